' Stand-in for the TicketBAI reception service of the tax authority: a small HTTP server on
' 127.0.0.1 that takes the signed TicketBAI record posted to it and answers as the service does,
' <TicketBaiResponse><Salida><Estado>00</Estado><IdentificadorTBAI>…</IdentificadorTBAI>…: state
' "00" (received) when the record is a TicketBai document carrying an XML signature, "01" with a
' Descripcion otherwise. The program reaches it through the settings url_tbai_gipuzkoa and
' url_tbai_araba. It keeps the records it received.
Imports System.Net

Public Class HaciendaTicketBAI
    Private ReadOnly oyente As New HttpListener()
    Public ReadOnly Recibidos As New List(Of XDocument)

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
            Dim salida As XElement
            Try
                Dim doc = XDocument.Load(ctx.Request.InputStream)
                Dim firma = doc.Descendants().FirstOrDefault(Function(x) x.Name.LocalName = "SignatureValue")
                If doc.Root.Name.LocalName <> "TicketBai" OrElse firma Is Nothing Then Throw New Exception("Fichero no firmado o no es TicketBai")
                SyncLock Recibidos
                    Recibidos.Add(doc)
                End SyncLock
                Dim nif = doc.Descendants("Emisor").Elements("NIF").FirstOrDefault()?.Value
                Dim fecha = doc.Descendants("FechaExpedicionFactura").FirstOrDefault()?.Value
                salida = New XElement("Salida", New XElement("IdentificadorTBAI", "TBAI-" & nif & "-" & Replace(Left(fecha, 6) & Right(fecha, 2), "-", "") & "-" & Left(firma.Value, 13) & "-"),
                                      New XElement("FechaRecepcion", Now.ToString("dd-MM-yyyy HH:mm:ss")), New XElement("Estado", "00"), New XElement("Descripcion", "Recibido"))
            Catch ex As Exception
                salida = New XElement("Salida", New XElement("Estado", "01"), New XElement("Descripcion", ex.Message))
            End Try
            Dim respuesta = Text.Encoding.UTF8.GetBytes(New XElement("TicketBaiResponse", salida).ToString())
            ctx.Response.ContentType = "application/xml; charset=utf-8"
            ctx.Response.OutputStream.Write(respuesta, 0, respuesta.Length)
            ctx.Response.Close()
        End While
    End Sub
End Class
