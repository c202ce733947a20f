' Stand-in for the maker's online payment page (PayPal) that upgrade_licencia and Adquirir_licencia
' open in the browser. It answers every request with a page saying that no payment was made, so
' nothing is ever paid. The program reaches it through the setting url_cobro.
Imports System.Net

Public Class ServidorCobros
    Private ReadOnly oyente As New HttpListener()

    Public Sub New(url As String)
        oyente.Prefixes.Add(url)
    End Sub

    Public Sub Iniciar()
        oyente.Start()
        Dim hilo As New Threading.Thread(AddressOf Atender) With {.IsBackground = True}
        hilo.Start()
    End Sub

    Private Sub Atender()
        While oyente.IsListening
            Dim ctx As HttpListenerContext
            Try
                ctx = oyente.GetContext()
            Catch
                Exit Sub
            End Try
            Dim respuesta = Text.Encoding.UTF8.GetBytes("<html><body><p>Pago no realizado.</p></body></html>")
            ctx.Response.ContentType = "text/html; charset=utf-8"
            ctx.Response.OutputStream.Write(respuesta, 0, respuesta.Length)
            ctx.Response.Close()
        End While
    End Sub
End Class
