' Stand-in for the ferry operator's booking service that Más → Venta de billetes (v_e_1,
' Form1.consulta_zenbera and Form1.rest_post) reaches through the setting url_ferry. From its own
' timetable (the departures of each route, every day) and the bookings it took:
' - GET /index.php?…&method=getSailings&route=R&out_date=yyyy-MM-dd&provider_id=P&sign=S answers
'   the sailings of the route on that date with the seats left;
' - POST /index.php?… with a JSON booking {"method":"setBooking", "provider_id", "route",
'   "out_date", "departure", "id_cliente", "passengers", "sign"} books the seats, answers the booking;
' - GET /administrator/index.php?…&view=venta&id_cliente=N is the customer's sale page: a list of
'   the bookings made for that customer.
' S is the SHA-256 (hex) of out_date, provider_id and the secret joined with no separator, as v_e_1
' signs. The answers are JSON: {"status":"OK", …} or {"status":"ERROR","message":…}.
Imports System.Net
Imports System.Web.Script.Serialization

Public Class ServicioFerry
    Private ReadOnly oyente As New HttpListener()
    Private ReadOnly secreto As String
    Private ReadOnly json As New JavaScriptSerializer()
    Private ReadOnly reservas As New List(Of Dictionary(Of String, Object))
    Private Shared ReadOnly horarios As New Dictionary(Of String, String()) From {
        {"IBZ-FRM", {"08:00", "10:30", "13:00", "17:30", "20:00"}},
        {"FRM-IBZ", {"07:15", "09:30", "12:00", "16:15", "19:00"}}}
    Private Const Duracion = 35, Capacidad = 300, Precio = 27.5

    Public Sub New(url As String, secreto As String)
        Me.secreto = secreto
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
            Dim texto As String, tipo = "application/json; charset=utf-8"
            Try
                Dim q = ctx.Request.QueryString
                If ctx.Request.Url.AbsolutePath.StartsWith("/administrator/") Then
                    texto = PaginaVenta(q("id_cliente"))
                    tipo = "text/html; charset=utf-8"
                ElseIf ctx.Request.HttpMethod = "POST" Then
                    Using r As New IO.StreamReader(ctx.Request.InputStream)
                        texto = json.Serialize(Reservar(json.Deserialize(Of Dictionary(Of String, Object))(r.ReadToEnd())))
                    End Using
                ElseIf q("method") = "getSailings" Then
                    texto = json.Serialize(Salidas(q("route"), q("out_date"), q("provider_id"), q("sign")))
                Else
                    texto = json.Serialize(Fallo("Unknown method"))
                End If
            Catch ex As Exception
                texto = json.Serialize(Fallo(ex.Message))
            End Try
            Dim datos = Text.Encoding.UTF8.GetBytes(texto)
            ctx.Response.ContentType = tipo
            ctx.Response.OutputStream.Write(datos, 0, datos.Length)
            ctx.Response.Close()
        End While
    End Sub

    Private Function Salidas(ruta As String, fecha As String, proveedor As String, firma As String) As Object
        Dim mal = Comprobar(ruta, fecha, proveedor, firma)
        If mal <> "" Then Return Fallo(mal)
        Return New Dictionary(Of String, Object) From {{"status", "OK"}, {"route", ruta}, {"out_date", fecha},
            {"sailings", horarios(ruta).Select(Function(h) New Dictionary(Of String, Object) From {
                {"departure", h}, {"arrival", Date.Parse(h).AddMinutes(Duracion).ToString("HH:mm")},
                {"price", Precio}, {"seats", Capacidad - Ocupadas(ruta, fecha, h)}}).ToList()}}
    End Function

    Private Function Reservar(d As Dictionary(Of String, Object)) As Object
        Dim campo = Function(k As String) If(d.ContainsKey(k), Convert.ToString(d(k), Globalization.CultureInfo.InvariantCulture), "")
        If campo("method") <> "setBooking" Then Return Fallo("Unknown method")
        Dim ruta = campo("route"), fecha = campo("out_date"), salida = campo("departure")
        Dim mal = Comprobar(ruta, fecha, campo("provider_id"), campo("sign"))
        If mal <> "" Then Return Fallo(mal)
        Dim pasajeros As Integer
        If Not horarios(ruta).Contains(salida) Then Return Fallo("Unknown sailing")
        If Not Integer.TryParse(campo("passengers"), pasajeros) OrElse pasajeros < 1 Then Return Fallo("Invalid passengers")
        SyncLock reservas
            If Ocupadas(ruta, fecha, salida) + pasajeros > Capacidad Then Return Fallo("No seats left")
            Dim reserva As New Dictionary(Of String, Object) From {{"status", "OK"}, {"booking_id", "FB" & (reservas.Count + 1).ToString("000000")},
                {"id_cliente", campo("id_cliente")}, {"route", ruta}, {"out_date", fecha}, {"departure", salida},
                {"passengers", pasajeros}, {"total", pasajeros * Precio}}
            reservas.Add(reserva)
            Return reserva
        End SyncLock
    End Function

    ''' <summary>Why a request is refused ("" when it is not): its signature, route or date.</summary>
    Private Function Comprobar(ruta As String, fecha As String, proveedor As String, firma As String) As String
        Dim esperada As String
        Using sha = System.Security.Cryptography.SHA256.Create()
            esperada = String.Concat(sha.ComputeHash(Text.Encoding.UTF8.GetBytes(fecha & proveedor & secreto)).Select(Function(b) b.ToString("x2")))
        End Using
        If Not String.Equals(firma, esperada, StringComparison.OrdinalIgnoreCase) Then Return "Invalid signature"
        If ruta Is Nothing OrElse Not horarios.ContainsKey(ruta) Then Return "Unknown route"
        If Not Date.TryParseExact(fecha, "yyyy-MM-dd", Nothing, Globalization.DateTimeStyles.None, Nothing) Then Return "Invalid date"
        Return ""
    End Function

    Private Function Ocupadas(ruta As String, fecha As String, salida As String) As Integer
        SyncLock reservas
            Return reservas.Where(Function(r) r("route") = ruta AndAlso r("out_date") = fecha AndAlso r("departure") = salida).Sum(Function(r) CInt(r("passengers")))
        End SyncLock
    End Function

    Private Function PaginaVenta(cliente As String) As String
        Dim filas As List(Of String)
        SyncLock reservas
            filas = reservas.Where(Function(r) r("id_cliente") = cliente).Select(Function(r) "<tr><td>" & String.Join("</td><td>",
                {"booking_id", "route", "out_date", "departure", "passengers", "total"}.Select(Function(k) WebUtility.HtmlEncode(Convert.ToString(r(k))))) & "</td></tr>").ToList()
        End SyncLock
        Return "<html><body><h1>Venta de billetes: cliente " & WebUtility.HtmlEncode(cliente) & "</h1><table>" &
            "<tr><th>Localizador</th><th>Ruta</th><th>Fecha</th><th>Salida</th><th>Pasajeros</th><th>Total</th></tr>" & String.Concat(filas) & "</table></body></html>"
    End Function

    Private Shared Function Fallo(mensaje As String) As Object
        Return New Dictionary(Of String, Object) From {{"status", "ERROR"}, {"message", mensaje}}
    End Function
End Class
