' Stand-in for the guest-register service listclie posts its guest data to (Form1.rest_post3, form
' fields Nombre, NumDoc, Firma ...). It answers "OK" when Firma is the SHA-256 (hex) of Nombre,
' NumDoc and the signing suffix the program uses, joined with no separator; "ERROR" otherwise.
' The program reaches it through the setting url_registro_viajeros.
Imports System.Net

Public Class RegistroViajeros
    Private ReadOnly oyente As New HttpListener()
    Private ReadOnly sufijo As String

    Public Sub New(url As String, sufijo As String)
        Me.sufijo = sufijo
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
            Dim cuerpo As String
            Using r As New IO.StreamReader(ctx.Request.InputStream)
                cuerpo = r.ReadToEnd()
            End Using
            Dim campos = Web.HttpUtility.ParseQueryString(cuerpo)
            Dim esperada As String
            Using sha As System.Security.Cryptography.SHA256 = System.Security.Cryptography.SHA256.Create()
                esperada = String.Concat(sha.ComputeHash(Text.Encoding.UTF8.GetBytes(campos("Nombre") & campos("NumDoc") & sufijo)).Select(Function(b) b.ToString("x2")))
            End Using
            Dim respuesta = If(String.Equals(campos("Firma"), esperada, StringComparison.OrdinalIgnoreCase), "OK", "ERROR")
            Dim datos = Text.Encoding.UTF8.GetBytes(respuesta)
            ctx.Response.OutputStream.Write(datos, 0, datos.Length)
            ctx.Response.Close()
        End While
    End Sub
End Class
