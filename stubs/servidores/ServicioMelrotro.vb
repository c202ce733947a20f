' Stand-in for the establishment web service that the program posts its XML commands to
' (<ws-v1c> with <login>, <pass> and <comando nombre="...">) through the setting url_melrotro. For an
' account it was given (login and password) it answers <ws-v1c><respuesta estado="OK"/>…</ws-v1c> to:
' - LoginComercio;
' - OFERTASListado: its offers, <oferta id="…" titulo="…"/> each;
' - OfertaDetalle (<id>): that offer with all its data;
' - CompraRegistrar (<tarjeta>, then <oferta><id_oferta/><cantidad/></oferta> for each offer bought):
'   a purchase with the card of one of its customers, of its offers; it keeps each offer bought as
'   a line (date, login, card, offer, quantity, tab-separated) in the purchases file it was given.
' Any other command, card or offer, or another account: <respuesta estado="ERROR"/>.
Imports System.Net

Public Class ServicioMelrotro
    Private ReadOnly oyente As New HttpListener()
    Private ReadOnly cuentas As Dictionary(Of String, String)
    Private ReadOnly compras As String
    Private Shared ReadOnly tarjetas As String() = {"5550001", "5550002"}
    Private Shared ReadOnly ofertas As XElement() = {
        <oferta id="11" titulo="Menú del día" descripcion="Primero, segundo, postre y bebida" condiciones="De lunes a viernes"
            precio_normal="15,00" precio_oferta="12,00" descuento="20" f_inicio="01/01/2024" f_fin="31/12/2030" caducidad="31/12/2030"/>,
        <oferta id="12" titulo="Café y tostada" descripcion="Café con leche y tostada con tomate" condiciones="Hasta las 12:00"
            precio_normal="4,00" precio_oferta="3,00" descuento="25" f_inicio="01/01/2024" f_fin="31/12/2030" caducidad="31/12/2030"/>}

    Public Sub New(url As String, cuentas As Dictionary(Of String, String), compras As String)
        Me.cuentas = cuentas
        Me.compras = compras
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
            Dim datos As XElement() = Nothing
            Try
                Dim doc = XDocument.Load(ctx.Request.InputStream)
                Dim login = CStr(doc.Root.Element("login"))
                Dim pass = CStr(doc.Root.Element("pass"))
                If login <> "" AndAlso cuentas.ContainsKey(login) AndAlso cuentas(login) = pass Then datos = Responder(login, doc.Root.Element("comando"))
            Catch
            End Try
            Dim respuesta As New XElement("ws-v1c", New XElement("respuesta", New XAttribute("estado", If(datos Is Nothing, "ERROR", "OK"))), datos)
            Dim bytes = Text.Encoding.UTF8.GetBytes("<?xml version=""1.0"" encoding=""UTF-8""?>" & respuesta.ToString(SaveOptions.DisableFormatting))
            ctx.Response.ContentType = "text/xml; charset=utf-8"
            ctx.Response.OutputStream.Write(bytes, 0, bytes.Length)
            ctx.Response.Close()
        End While
    End Sub

    ''' <summary>What follows the answer's estado="OK" for an accepted account's command; Nothing for estado="ERROR".</summary>
    Private Function Responder(login As String, comando As XElement) As XElement()
        Select Case comando.@nombre
            Case "LoginComercio"
                Return {}
            Case "OFERTASListado"
                Return ofertas.Select(Function(o) <oferta id=<%= o.@id %> titulo=<%= o.@titulo %>/>).ToArray()
            Case "OfertaDetalle"
                Dim oferta = ofertas.Where(Function(o) o.@id = CStr(comando.Element("id")).Trim()).ToArray()
                Return If(oferta.Length = 0, Nothing, oferta)
            Case "CompraRegistrar"
                Dim tarjeta = CStr(comando.Element("tarjeta")).Trim()
                Dim compradas = comando.Elements("oferta").Select(Function(o) {CStr(o.Element("id_oferta")).Trim(), CStr(o.Element("cantidad")).Trim()}).ToArray()
                If Not tarjetas.Contains(tarjeta) OrElse compradas.Length = 0 OrElse compradas.Any(Function(c) Not ofertas.Any(Function(o) o.@id = c(0))) Then Return Nothing
                IO.File.AppendAllLines(compras, compradas.Select(Function(c) String.Join(vbTab, Now.ToString("yyyy-MM-dd HH:mm:ss"), login, tarjeta, c(0), c(1))))
                Return {}
        End Select
        Return Nothing
    End Function
End Class
