' Stand-in for the establishment web service that the program posts its XML commands to
' (<ws-v1c> with <login>, <pass> and <comando nombre="...">). It answers the command
' LoginComercio and CompraRegistrar: <ws-v1c><respuesta estado="OK"/></ws-v1c> when login and
' password are those of an account it was given, estado="ERROR" otherwise. The program reaches it through the setting
' url_melrotro.
Imports System.Net

Public Class ServicioMelrotro
    Private ReadOnly oyente As New HttpListener()
    Private ReadOnly cuentas As Dictionary(Of String, String)

    Public Sub New(url As String, cuentas As Dictionary(Of String, String))
        Me.cuentas = cuentas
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
            Dim estado = "ERROR"
            Try
                Dim doc = XDocument.Load(ctx.Request.InputStream)
                Dim login = CStr(doc.Root.Element("login"))
                Dim pass = CStr(doc.Root.Element("pass"))
                Dim comando = CStr(doc.Root.Element("comando")?.Attribute("nombre"))
                If (comando = "LoginComercio" OrElse comando = "CompraRegistrar") AndAlso login <> "" AndAlso cuentas.ContainsKey(login) AndAlso cuentas(login) = pass Then estado = "OK"
            Catch
            End Try
            Dim respuesta = Text.Encoding.UTF8.GetBytes("<?xml version=""1.0"" encoding=""UTF-8""?><ws-v1c><respuesta estado=""" & estado & """/></ws-v1c>")
            ctx.Response.ContentType = "text/xml; charset=utf-8"
            ctx.Response.OutputStream.Write(respuesta, 0, respuesta.Length)
            ctx.Response.Close()
        End While
    End Sub
End Class
