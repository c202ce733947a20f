Imports MySql.Data.MySqlClient
Imports System.Globalization
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography.Xml

''' <summary>
''' Form1 members of the sales screen (TPV): the till's sessions and ticket numbers, the state
''' flags the sales screen sets, the customer display, loyalty points, seller identification,
''' the invoices made from a ticket, and the TicketBAI record of each ticket (XML, signature,
''' chaining to the previous ticket and sending to the tax authority).
''' </summary>
Partial Public Class Form1

    ' ---- Connections and hidden fields read by the sales screen ----

    Private dbCon6_2_ As MySqlConnection
    Private dbCon6_2_cadena As String

    ''' <summary>
    ''' Second connection of the pair dbCon6/dbCon6_2 (one reads while the other writes), made
    ''' with the same settings as the core's connections and made anew when Conexion changes them.
    ''' It is closed: the callers open it.
    ''' </summary>
    Public ReadOnly Property dbCon6_2 As MySqlConnection
        Get
            If dbCon6_2_ Is Nothing OrElse dbCon6_2_cadena <> constr Then
                If dbCon6_2_ IsNot Nothing Then dbCon6_2_.Close()
                dbCon6_2_ = New MySqlConnection(constr)
                dbCon6_2_cadena = constr
            End If
            Return dbCon6_2_
        End Get
    End Property

    ''' <summary>Where the sales screen writes its tickets: "1" TICKETS/L_TICKETS, "2" the _TEMP tables.</summary>
    Public conn As New TextBox With {.Name = "conn", .Text = "1", .Visible = False}
    ''' <summary>Invoice layout: "1" the custom A4/A5 design, "0" or "" the standard one (set by opciones).</summary>
    Public dise_per As New TextBox With {.Name = "dise_per", .Text = My.Settings.dise_per, .Visible = False}
    ''' <summary>State of the technical support; only "Activa" lets the tickets be sent to TicketBAI.</summary>
    Public est_Asis As New TextBox With {.Name = "est_Asis", .Text = "", .Visible = False}
    ''' <summary>Check of the cash machine, stopped while it takes a payment.</summary>
    Public WithEvents Timer7 As New Timer

    Public MODO_TPV As Boolean
    Public CERRANDO_TICKET As Boolean
    Public modo_Carta As Boolean
    ''' <summary>"1" while the program runs with its management window, which shows the sales summaries.</summary>
    Public es_gestion As String = "1"
    Public codqr As String = ""
    Public tipo_rec As String = ""
    ''' <summary>Date printed on a reprinted cash count.</summary>
    Public fecha_de_arqueo_reimprimido As String = ""
    ''' <summary>With reim_a_mano the reprinted count shows totventas_a_mano as its total.</summary>
    Public reim_a_mano As Boolean
    Public totventas_a_mano As Double
    ''' <summary>Value read by recuperar_CONFIGURACION.</summary>
    Public tvalor As String = "0"
    ''' <summary>Session found by tiene_sesion_Abierta.</summary>
    Public n_d_sesion As String = ""
    ''' <summary>Cash in the till, read by show_anotacion_… for the cash entry windows.</summary>
    Public saldo_caja_actual As Double

    ''' <summary>TICKETS or TICKETS_TEMP, as conn says (the working copy has no annulment or signature).</summary>
    Private Function tabla_tickets_tpv() As String
        Return If(conn.Text = "2", "TICKETS_TEMP", "TICKETS")
    End Function

    ' ---- Sessions and ticket numbers ----

    ''' <summary>
    ''' A till has an open session when its latest session (SESIONES) has no cash count (ARQUEOS)
    ''' yet; its number is left in n_d_sesion.
    ''' </summary>
    Public Function tiene_sesion_Abierta(ByVal tpv As String) As Boolean
        Dim t = tabla_sql("SELECT s.id FROM SESIONES s WHERE s.TPV = @p0 AND NOT EXISTS (SELECT 1 FROM ARQUEOS a WHERE a.sesion = s.id AND a.TPV = s.TPV) ORDER BY s.id DESC LIMIT 1", tpv)
        If t.Rows.Count = 0 Then Return False
        n_d_sesion = t.Rows(0)(0).ToString
        Return True
    End Function

    ''' <summary>Opens a new session for the till; sessions are numbered across all tills.</summary>
    Public Sub abrir_sesion(ByVal tpv As String)
        ejecutar_sql("INSERT INTO SESIONES (TPV, local, fecha_apertura) VALUES (@p0, @p1, @p2)", tpv, Nlocal.Text, Now)
    End Sub

    ''' <summary>The number of the next ticket: one more than the highest closed or parked ticket.</summary>
    Public Function ultticket() As String
        Return tabla_sql("SELECT GREATEST(IFNULL((SELECT MAX(CAST(n_ticket AS UNSIGNED)) FROM " & tabla_tickets_tpv() & "), 0), IFNULL((SELECT MAX(CAST(ticket AS UNSIGNED)) FROM TICKETS_APAR), 0)) + 1").Rows(0)(0).ToString
    End Function

    ''' <summary>Leaves the value of a CONFIGURACION entry in tvalor ("0" for a new entry, which is stored).</summary>
    Public Sub recuperar_CONFIGURACION(ByVal id As Object)
        Dim t = tabla_sql("SELECT VALOR FROM CONFIGURACION WHERE id = @p0", CStr(id))
        If t.Rows.Count = 0 OrElse t.Rows(0)(0).ToString = "" Then
            insertar_CONFIGURACION(CStr(id), "0", False)
            tvalor = "0"
        Else
            tvalor = t.Rows(0)(0).ToString
        End If
    End Sub

    ''' <summary>The VAT rate (text) of a TIPOS_DE_IVA id.</summary>
    Public Function dime_tipo_iva_por_id(ByVal id As Object) As String
        Dim t = tabla_sql("SELECT tipo FROM TIPOS_DE_IVA WHERE ID = @p0", Val(id))
        Return If(t.Rows.Count = 0, "0", t.Rows(0)(0).ToString)
    End Function

    ''' <summary>Number of price exceptions of the till on that date.</summary>
    Public Function ex_excep(ByVal fecha As String, ByVal tpv As String) As Integer
        Return CInt(tabla_sql("SELECT COUNT(*) FROM EXCEPCIONES WHERE fecha = @p0 AND TPV = @p1", fecha, tpv).Rows(0)(0))
    End Function

    ' ---- Sales summaries ----

    Private Sub resumen_ventas_tpv(ByVal titulo As String, ByVal desde As Date)
        Dim t = tabla_sql("SELECT COUNT(*), IFNULL(SUM(REPLACE(importe_total, ',', '.')), 0) FROM TICKETS WHERE fecha >= @p0 AND local = @p1 AND anulado <> '1'", desde, Nlocal.Text)
        Msg_temp(8, titulo, t.Rows(0)(0).ToString & " tickets - " & poner_ceros_importes(t.Rows(0)(1)) & " " & simbolo_moneda.Text, 1)
    End Sub

    Public Sub SACAR_vENTAS_MES()
        resumen_ventas_tpv("Ventas del mes", New Date(Now.Year, Now.Month, 1))
    End Sub

    Public Sub SACAR_vENTAS_dia()
        resumen_ventas_tpv("Ventas del día", Now.Date)
    End Sub

    ''' <summary>
    ''' Totals of a session for its cash count and the count's preview, from its tickets by payment
    ''' as the ticket list sums them (a card or fingerprint payment's second amount is cash unless it
    ''' is paid "TC", a second payment "TC" is credit card; top-ups are counted apart, cash or "TC", with the gift
    ''' credit they gave), the invoices by the payment of their ticket, the regulated matter (M.R.)
    ''' of the lines by division and the till's cash balance: every box the count prints. Without
    ''' tickets there is nothing to count and realizar_Arqueo_con_tickers is cleared.
    ''' </summary>
    Public Sub sacar_totales_para_ver(ByVal sesion As String)
        Dim contado, tarjeta, huella, credito, recargas, recargas_tc, regalo_recargas, regalo_ventas, invitaciones As Double
        Dim n As Integer
        For Each r As DataRow In tabla_sql("SELECT * FROM TICKETS WHERE sesion = @p0 AND anulado <> '1'", sesion).Rows
            Dim fp1 = importe_de(r("importe_entregado_fp1").ToString), fp2 = importe_de(r("importe_entregado_fp2").ToString), total = importe_de(r("importe_total").ToString)
            Dim recarga As Boolean = r("tipo").ToString = "Recarga"
            Select Case r("f_pago").ToString
                Case "Contado"
                    If recarga Then recargas += total Else contado += fp1
                Case "Tarjeta"
                    tarjeta += fp1 : If r("f_pago_2").ToString <> "TC" Then contado += fp2
                Case "Huella"
                    huella += fp1 : If r("f_pago_2").ToString <> "TC" Then contado += fp2
                Case "TC"
                    If recarga Then recargas_tc += total Else credito += fp1
            End Select
            If r("f_pago_2").ToString = "TC" Then credito += fp2
            If recarga Then regalo_recargas += importe_de(r("saldo_regalo").ToString) Else regalo_ventas += importe_de(r("saldo_regalo").ToString)
            If r("tipo").ToString = "Invitacion" Or r("f_pago").ToString = "Invitacion" Then invitaciones += total
            n += 1
        Next
        TPV.sesion_arqueo.Text = sesion
        TPV.totti.Text = CStr(n)
        TPV.totvc.Text = poner_ceros_importes(contado)
        TPV.totvt.Text = poner_ceros_importes(tarjeta)
        TPV.totvh.Text = poner_ceros_importes(huella)
        TPV.totc.Text = poner_ceros_importes(credito)
        TPV.totr.Text = poner_ceros_importes(recargas)
        TPV.totrtc.Text = poner_ceros_importes(recargas_tc)
        TPV.totrg.Text = poner_ceros_importes(regalo_recargas)
        TPV.tot_sal_reg.Text = poner_ceros_importes(regalo_ventas)
        TPV.toti.Text = poner_ceros_importes(invitaciones)
        TPV.sum_cont_rec.Text = poner_ceros_importes(contado + recargas)

        ' Invoices: cash, credit card or loyalty (card or fingerprint) by the payment of their ticket.
        Dim facturas = tabla_sql("SELECT f.importe, IFNULL(t.f_pago, '') AS f_pago FROM FACTURAS f LEFT JOIN TICKETS t ON t.n_ticket = f.ticket AND t.TPV = f.TPV WHERE f.sesion = @p0", sesion)
        Dim n_fact(2) As Integer, imp_fact(2) As Double
        For Each r As DataRow In facturas.Rows
            Dim k As Integer = If(r("f_pago").ToString = "TC", 1, If(r("f_pago").ToString = "Tarjeta" Or r("f_pago").ToString = "Huella", 2, 0))
            n_fact(k) += 1 : imp_fact(k) += importe_de(r("importe").ToString)
        Next
        TPV.totfact.Text = CStr(facturas.Rows.Count)
        TPV.n_fact_c.Text = CStr(n_fact(0)) : TPV.imp_fact_cont.Text = poner_ceros_importes(imp_fact(0))
        TPV.n_fact_TC.Text = CStr(n_fact(1)) : TPV.imp_fact_TC.Text = poner_ceros_importes(imp_fact(1))
        TPV.n_fact_f.Text = CStr(n_fact(2)) : TPV.imp_fact_fide.Text = poner_ceros_importes(imp_fact(2))

        ' Regulated matter sold (article M.R. times units), in all and by division 1.1 to 1.6.
        Dim mr(6) As Double
        For Each r As DataRow In tabla_sql("SELECT l.mr, l.dr, l.num_art FROM L_TICKETS l JOIN TICKETS t ON t.n_ticket = l.n_ticket AND t.TPV = l.TPV WHERE t.sesion = @p0 AND t.anulado <> '1'", sesion).Rows
            Dim m = importe_de(r("mr").ToString) * importe_de(r("num_art").ToString)
            mr(0) += m
            Dim division = Array.IndexOf({"1.1", "1.2", "1.3", "1.4", "1.5", "1.6"}, r("dr").ToString)
            If division >= 0 Then mr(division + 1) += m
        Next
        TPV.tmr.Text = poner_ceros_importes(mr(0))
        TPV.t_t1.Text = poner_ceros_importes(mr(1)) : TPV.t_t2.Text = poner_ceros_importes(mr(2)) : TPV.t_t3.Text = poner_ceros_importes(mr(3))
        TPV.t_t4.Text = poner_ceros_importes(mr(4)) : TPV.t_t5.Text = poner_ceros_importes(mr(5)) : TPV.t_t6.Text = poner_ceros_importes(mr(6))

        ' The till's cash balance, which the count prints and takes off the cash counted.
        show_anotacion_act_caja()
        If TPV.totti.Text = "0" Then
            TPV.realizar_Arqueo_con_tickers = False
            Msg_temp(5, "No hay tickets en la sesión " & sesion, "", 2)
        End If
    End Sub

    ''' <summary>
    ''' Stores the session's cash count (ARQUEOS) with the totals sacar_totales_para_ver left on the
    ''' sales screen, made by its seller ("id - name", as modarq lists sellers); once stored the
    ''' session is closed (tiene_sesion_Abierta).
    ''' </summary>
    Public Sub guardar_arqueo(ByVal sesion As String)
        With TPV
            Dim recargas = importe_de(.totr.Text) + importe_de(.totrtc.Text)
            Dim total = importe_de(.totvc.Text) + importe_de(.totvt.Text) + importe_de(.totvh.Text) + importe_de(.totc.Text) + recargas
            ejecutar_sql("INSERT INTO ARQUEOS (local, TPV, sesion, empleado, fecha_arqueo, Numero_de_TICKETS, total_ventas_contado, Total_Ventas_Tarjeta_Credito, total_ventas_tarjeta, " &
                         "total_ventas_huella, total_ventas_recargas, total_invitaciones, total_Ventas) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12)",
                         .Nlocal.Text, .Ntpv.Text, sesion, .codcam.Text & " - " & .Nvend.Text, Now.Date, .totti.Text, .totvc.Text, .totc.Text, .totvt.Text,
                         .totvh.Text, poner_ceros_importes(recargas), .toti.Text, poner_ceros_importes(total))
        End With
    End Sub

    ' ---- Cash entries ----

    ''' <summary>The cash in the till: the balance of its latest cash entry.</summary>
    Private Function saldo_de_caja_tpv() As Double
        Dim t = tabla_sql("SELECT saldo_caja FROM ANOTACIONES_DE_CAJA WHERE TPV = @p0 AND local = @p1 ORDER BY fecha DESC, hora DESC LIMIT 1", TPV.Ntpv.Text, TPV.Nlocal.Text)
        If t.Rows.Count = 0 Then Return 0
        Return Val(Replace(t.Rows(0)(0).ToString, ",", "."))
    End Function

    ''' <summary>anot_ini shows the cash now in the till.</summary>
    Public Sub show_anotacion_act_caja()
        saldo_caja_actual = saldo_de_caja_tpv()
        anot_ini.TextBox1.Text = poner_ceros_importes(saldo_caja_actual)
    End Sub

    Public Sub show_anotacion_añadir_caja()
        saldo_caja_actual = saldo_de_caja_tpv()
    End Sub

    Public Sub show_anotacion_descontar_caja()
        saldo_caja_actual = saldo_de_caja_tpv()
    End Sub

    ' ---- Lists and grids of the sales screen ----

    ''' <summary>The ingredient lists of the article data window: "0 - Ninguno", then "id - description"; the position is the id.</summary>
    Public Sub llenaringTPVdatart()
        Dim ingredientes = tabla_sql("SELECT id, descripcion FROM INGREDIENTES ORDER BY id")
        With dat_Art_temp
            For Each lista In { .ingre_1, .ingre_2, .ingre_3, .ingre_4, .ingre_5, .ingre_6, .ingre_7, .ingre_8, .ingre_9,
                    .ci1, .ci2, .ci3, .ci4, .ci5, .ci6, .ci7, .ci8, .ci9, .ci10, .ci11, .ci12, .ci13, .ci14, .ci15, .ci16, .ci17,
                    .ci18, .ci19, .ci20, .ci21, .ci22, .ci23, .ci24, .ci25, .ci26, .ci27, .ci28, .ci29, .ci30}
                lista.Items.Clear()
                lista.Items.Add("0 - Ninguno")
                For Each r As DataRow In ingredientes.Rows
                    lista.Items.Add(r("id").ToString & " - " & r("descripcion").ToString)
                Next
            Next
        End With
    End Sub

    Public Sub llenarCOMEDORES()
        llenar_lista_comedores(RESERVAS.ComboBox1, "Todos")
        llenar_lista_comedores(RESERVAS.ComboBox2, "Seleccione comedor")
        llenar_lista_comedores(RESERVAS.comedor2, "Seleccione comedor")
    End Sub

    ''' <summary>The points catalogue categories; the position of a category is its number, entry 0 is "all".</summary>
    Public Sub llenarCATEGORIAS_Canjeo()
        canjeO_puntos.nempresa.Items.Clear()
        canjeO_puntos.nempresa.Items.Add("Todas")
        For Each r As DataRow In tabla_sql("SELECT DESCRIPCION FROM CATEGORIAS_PUNTOS ORDER BY ID").Rows
            canjeO_puntos.nempresa.Items.Add(r("DESCRIPCION").ToString)
        Next
    End Sub

    ''' <summary>The catalogue articles of the chosen category (all while none is chosen); cell 0 is the id.</summary>
    Public Sub showgridart_Canjeo()
        canjeO_puntos.DataGrid3.DataSource = tabla_sql("SELECT ID, REFERENCIA, DESCRIPCION, COSTE_PUNTOS FROM ARTICULOS_PUNTOS WHERE (@p0 <= 0 OR CATEGORIA = @p0) ORDER BY ID", canjeO_puntos.nempresa.SelectedIndex)
    End Sub

    ''' <summary>The stock list, every article.</summary>
    Public Sub comprobar_STOCK_listado()
        cons_stock.que.Text = ""
        showgridbus_compro_STOCK("")
    End Sub

    ''' <summary>The last tickets of the till's session in ultitick (cell 0 the ticket number).</summary>
    Public Sub showgridultitck(ByVal local As String, ByVal tpv As String, ByVal sesion As String)
        ultitick.DataGrid4.DataSource = tabla_sql("SELECT n_ticket AS Ticket, DATE_FORMAT(fecha, '%Y-%m-%d') AS Fecha, hora AS Hora, nombre_cliente AS Cliente, f_pago AS Pago, importe_total AS Importe FROM TICKETS WHERE local = @p0 AND TPV = @p1 AND sesion = @p2 AND anulado <> '1' ORDER BY ID DESC", local, tpv, sesion)
    End Sub

    ''' <summary>
    ''' The sizes and colours of an article (its INGREDIENTES rows, as the article windows make
    ''' them) in the grid of TPV_talla_color: the row's id, then the size and colour the chosen
    ''' line is described with.
    ''' </summary>
    Public Sub showgrid_talla_TPV_art(ByVal id As Object)
        TPV_talla_color.DataGridView1.DataSource = tabla_sql("SELECT id, talla AS Talla, color AS Color FROM INGREDIENTES WHERE id_articulo = @p0 AND id_articulo <> '0' ORDER BY talla, color, id", CStr(id))
    End Sub

    ' ---- Serial tags ----

    ''' <summary>Number of unsold tags of an article.</summary>
    Public Function ex_tag_en_art(ByVal cod_art As String) As Integer
        Return CInt(tabla_sql("SELECT COUNT(*) FROM TAGS_NUMEROS WHERE id_articulo = @p0 AND Vendido <> '1'", cod_art).Rows(0)(0))
    End Function

    ''' <summary>The unsold tags of the article being sold (cell 0 the tag's id).</summary>
    Public Sub showgridbus_TPV_tag()
        TAG_numero_de_serie.DataGridView1.DataSource = tabla_sql("SELECT ID, N_TAG_Serie, Vendido FROM TAGS_NUMEROS WHERE id_articulo = @p0 AND Vendido <> '1' ORDER BY ID", dat_Art_temp.cod.Text)
    End Sub

    ''' <summary>Stores a tag's number and whether it is sold.</summary>
    Public Sub guardartag_numero(ByVal id As Object, ByVal n_tag As Object, ByVal vendido As String)
        ejecutar_sql("UPDATE TAGS_NUMEROS SET N_TAG_Serie = @p1, Vendido = @p2 WHERE ID = @p0", CStr(id), CStr(n_tag), vendido)
    End Sub

    ' ---- Sellers and customers ----

    ''' <summary>Number of sellers with that card number or code.</summary>
    Public Function ex_TAR(ByVal tarjeta As String) As Integer
        Return CInt(tabla_sql("SELECT COUNT(*) FROM CAMAREROS WHERE n_tarjeta = @p0 OR id = @p0", tarjeta).Rows(0)(0))
    End Function

    ''' <summary>The seller with that card number or code becomes the seller of the sales screen.</summary>
    Public Sub identificacion_usuario_TARJETA(ByVal tarjeta As String)
        Dim t = tabla_sql("SELECT id, nombre FROM CAMAREROS WHERE n_tarjeta = @p0 OR id = @p0 ORDER BY (n_tarjeta = @p0) DESC LIMIT 1", tarjeta)
        If t.Rows.Count = 0 Then Exit Sub
        TPV.codcam.Text = t.Rows(0)("id").ToString
        TPV.Nvend.Text = t.Rows(0)("nombre").ToString
    End Sub

    ''' <summary>The customer whose enrolled fingerprint matches (empty when none does) goes on with the operation under way (CodeSearch).</summary>
    Public Function UserIdentify(ByVal huella As String) As String
        Dim id = NSDK.NDSK_IdentifyUser(huella, "5")
        If id <> "" Then CodeSearch(id, nom_apel_usu_id(id), id)
        Return id
    End Function

    ''' <summary>
    ''' Adds to the customer the points of the sale (one per euros_punto of the till) and leaves
    ''' the points earned and the new balance on the sales screen, for the ticket.
    ''' </summary>
    Public Sub introducir_puntos(ByVal codcli As String, ByVal total As String)
        Dim eur = tabla_sql("SELECT euros_punto FROM TPV WHERE id = @p0", TPV.Ntpv.Text)
        Dim por_punto As Double = If(eur.Rows.Count = 0, 0, Val(Replace(eur.Rows(0)(0).ToString, ",", ".")))
        If por_punto <= 0 Then Exit Sub
        Dim ganados As Integer = CInt(Math.Floor(CDbl(total) / por_punto))
        ejecutar_sql("UPDATE CLIENTES SET puntos = CAST(puntos AS SIGNED) + @p1 WHERE id = @p0", codcli, ganados)
        TPV.punto_ob.Text = ganados.ToString
        TPV.n_punt.Text = tabla_sql("SELECT puntos FROM CLIENTES WHERE id = @p0", codcli).Rows(0)(0).ToString
    End Sub

    ''' <summary>Posts a purchase (CompraRegistrar) to the establishment service; the setting url_melrotro stands for the address given.</summary>
    Public Function PostData_CompraRegistrar(ByVal datos As String, ByVal url As String) As Boolean
        Return PostData_login(datos, url)
    End Function

    ' ---- Invoices of a ticket ----

    ''' <summary>Whether the ticket has an invoice.</summary>
    Public Function ex_Fact(ByVal ticket As String) As Boolean
        Return CInt(tabla_sql("SELECT COUNT(*) FROM FACTURAS WHERE ticket = @p0", ticket).Rows(0)(0)) > 0
    End Function

    ''' <summary>Loads the series, number and customer of the ticket's invoice into the invoice window.</summary>
    Public Sub recuperar_numero_Factura_nuevo(ByVal ticket As String)
        Dim t = tabla_sql("SELECT serie, n_factura, n_cliente, cliente FROM FACTURAS WHERE ticket = @p0 LIMIT 1", ticket)
        If t.Rows.Count = 0 Then Exit Sub
        With alta_FACTURAS_A_CLIENTES_TPV
            .serie_f.Text = t.Rows(0)("serie").ToString
            .n_fact.Text = t.Rows(0)("n_factura").ToString
            .ID_CLI.Text = t.Rows(0)("n_cliente").ToString
            .N_CLI.Text = t.Rows(0)("cliente").ToString
            .APE_CLI.Text = ""
        End With
    End Sub

    ''' <summary>Saves the invoice window's data over the invoice with that number (of its series).</summary>
    Public Sub Modificar_Factura_nuevo(ByVal n_fact As String)
        With alta_FACTURAS_A_CLIENTES_TPV
            ejecutar_sql("UPDATE FACTURAS SET comedor=@p2, mesa=@p3, cliente=@p4, base_imponible=@p5, importe_iva=@p6, importe=@p7, n_cliente=@p8 WHERE n_factura=@p0 AND serie=@p1",
                         n_fact, .serie_f.Text, .comedor.Text, .mesa.Text, .N_CLI.Text & " " & .APE_CLI.Text, .base_i.Text, .imp_iva.Text, .total.Text, .ID_CLI.Text)
        End With
    End Sub

    ''' <summary>Stores the way of payment of an invoice.</summary>
    Public Sub Modificar_F_pago_Factura(ByVal n_fact As String, ByVal f_pago As String)
        ejecutar_sql("UPDATE FACTURAS SET f_pago=@p1 WHERE n_factura=@p0 AND serie=@p2", n_fact, f_pago, alta_FACTURAS_A_CLIENTES_TPV.serie_f.Text)
    End Sub

    ''' <summary>Stores the signature image taken for a ticket.</summary>
    Public Sub UPDATE_firma(ByVal ticket As String, ByVal nombre_img As String)
        ejecutar_sql("UPDATE TICKETS SET firma=@p1 WHERE n_ticket=@p0", ticket, nombre_img)
    End Sub

    ' ---- Customer display ----

    ''' <summary>A text cut or filled with spaces to the 20 characters of a display line.</summary>
    Private Function linea_visor_tpv(ByVal texto As String) As String
        Return Strings.Left(If(texto, "") & Space(20), 20)
    End Function

    ''' <summary>Text on the left, amount on the right of a display line.</summary>
    Private Function linea_visor_tpv(ByVal texto As String, ByVal importe As String) As String
        Dim derecha As String = Strings.Left(If(importe, ""), 20)
        Return Strings.Left(If(texto, "") & Space(20), 20 - Len(derecha)) & derecha
    End Function

    ''' <summary>The article sold (quantity and amount) and the ticket total.</summary>
    Public Sub escribir_lineas(ByVal articulo As Object, ByVal cantidad As Object, ByVal importe As Object, ByVal total As Object)
        Dim linea1 = linea_visor_tpv(Trim(CStr(cantidad) & " " & CStr(articulo)), " " & CStr(importe))
        Dim linea2 = linea_visor_tpv("TOTAL", CStr(total) & simbolo_moneda.Text)
        VisorCliente.Escribir(My.Settings.Puerto_visor, linea1, linea2)
    End Sub

    Public Sub escribir_lineas_texto(ByVal linea1 As String, ByVal linea2 As String)
        VisorCliente.Escribir(My.Settings.Puerto_visor, linea_visor_tpv(linea1), linea_visor_tpv(linea2))
    End Sub

    Public Sub escribir_lineas_total(ByVal linea1 As String, ByVal total As String)
        VisorCliente.Escribir(My.Settings.Puerto_visor, linea_visor_tpv(linea1), linea_visor_tpv("", total & simbolo_moneda.Text))
    End Sub

    ' ---- TicketBAI ----

    ''' <summary>Folder of the TicketBAI files still to be sent, as the sales screen names it.</summary>
    Private Const carpeta_tbai As String = "c:\infoLANMETO\TicketBAI\pendientes\"

    ' Data of the ticket being recorded, set by the sales screen before crear_ticket_bai_xml.
    ' Recipient
    Public el_NIF_destinatario, el_codigopais_destinatario, el_IDtype_destinatario, el_id_destinatario, el_apellidosnombrerazonsocial_destinatario, el_codigopostal_destinatario As String
    ' Invoice header
    Public el_facturasimplificada, el_seriefactura, el_numfactura, el_fechaaexpedicionfactura, el_horaexpedicionfactura, el_facturasustitucionsimplificada As String
    Public el_codigo_f_r, el_tipo_f_r, el_cuotarecargorectificada, el_seriefactura_sus, el_numfactura_sus, el_fechaexpedicionfactura_sus As String
    Public el_baserectificada, el_cuotarectificada As Double
    ' Invoice data
    Public el_fechaoperacion, el_descripcionfactura, el_claveregimenivaoptrascendencia As String
    Public el_importetotalfactura, el_Retencionsoportada, el_baseimponibleacoste As Double
    ' VAT breakdown: 1, 2 and 3 exempt; 1b, 2b and 3b not exempt; causa/importe not subject
    Public el_causaexcepcion_1, el_causaexcepcion_2, el_causaexencion_3 As String
    Public el_baseImponible_1, el_baseimponible_2, el_baseimponible_3 As Double
    Public el_tipoNoExento_1b, el_tiponoexenta_2b, el_tiponoexenta_3b As String
    Public el_baseImponible_1b, el_baseimponible_2b, el_baseimponible_3b As Double
    Public el_tipoImpositivo_1b, el_tipoimpositico_2b, el_tipoimpositivo_3b As Double
    Public el_cuotaImpuesto_1b, el_cuotaimpuesto_2b, el_cuotaimpuesto_3b As Double
    Public el_tiporecargoEquivalencia_1b, el_tiporecargoequivalencia_2b, el_tiporecargoequivalencia_3b As Double
    Public el_cuotarecargoEquivalencia_1b, el_cuotarecargoequivalencia_2b, el_cuotarecargoequivalencia_3b As Double
    Public el_operacionEmRecargoDeEquivalenciaORegimenSimplificado_1b, el_operacionenrecargodeequivalenciaoregimensimplificado_2b, el_operacionenrecargodeequivalenciaoregimensimplificado_3b As String
    Public el_causa_1b, el_causa_2, el_Causa_3b As String
    Public el_Importe_1b, el_importe_2, el_importe_3b As Double
    ' Previous ticket of the chain
    Public el_seriefacturaanterior, el_numFacturaAnterior, el_FechaExpedicionFacturaAnterior, el_signatureValueFirmaFacturaAnterior As String

    ''' <summary>The last ticket signed (series, number, date and signature), kept in the settings by solo_firmar.</summary>
    Public ReadOnly Property ant_serie_fact_ant_tbai As String
        Get
            Return My.Settings.ant_serie_fact_ant_tbai
        End Get
    End Property

    Public ReadOnly Property ant_tick_fact_ant_tbai As String
        Get
            Return My.Settings.ant_tick_fact_ant_tbai
        End Get
    End Property

    Public ReadOnly Property ant_fecha_fact_ant_tbai As String
        Get
            Return My.Settings.ant_fecha_fact_ant_tbai
        End Get
    End Property

    Public ReadOnly Property ant_firma_fact_ant_tbai As String
        Get
            Return My.Settings.ant_firma_fact_ant_tbai
        End Get
    End Property

    ''' <summary>An amount as TicketBAI writes it: two decimals, a point.</summary>
    Private Function importe_tbai(ByVal valor As Object) As String
        Return CDbl(If(valor, 0)).ToString("0.00", CultureInfo.InvariantCulture)
    End Function

    ''' <summary>
    ''' Writes the TicketBAI record of the ticket from the el_ fields into the pending folder and
    ''' gives its file name (T_series_number.xml).
    ''' </summary>
    Public Function crear_ticket_bai_xml(ByVal serie_id As Object, ByVal nticket As String) As String
        Dim T As XNamespace = "urn:ticketbai:emision"
        Dim sujetos As New XElement("Sujetos", New XElement("Emisor", New XElement("NIF", EMPRESA.nif.Text), New XElement("ApellidosNombreRazonSocial", EMPRESA.nempresa.Text)))
        If el_NIF_destinatario <> "" Then
            Dim id As XElement
            If el_codigopais_destinatario = "ES" AndAlso el_IDtype_destinatario = "02" Then
                id = New XElement("NIF", el_NIF_destinatario)
            Else
                id = New XElement("IDOtro", New XElement("CodigoPais", el_codigopais_destinatario), New XElement("IDType", el_IDtype_destinatario), New XElement("ID", el_id_destinatario))
            End If
            sujetos.Add(New XElement("Destinatarios", New XElement("IDDestinatario", id,
                New XElement("ApellidosNombreRazonSocial", el_apellidosnombrerazonsocial_destinatario),
                If(el_codigopostal_destinatario <> "", New XElement("CodigoPostal", el_codigopostal_destinatario), Nothing))))
        End If
        sujetos.Add(New XElement("VariosDestinatarios", "N"), New XElement("EmitidaPorTercerosODestinatario", "N"))

        Dim cabecera As New XElement("CabeceraFactura",
            New XElement("SerieFactura", el_seriefactura), New XElement("NumFactura", el_numfactura),
            New XElement("FechaExpedicionFactura", el_fechaaexpedicionfactura), New XElement("HoraExpedicionFactura", el_horaexpedicionfactura),
            New XElement("FacturaSimplificada", el_facturasimplificada), New XElement("FacturaEmitidaSustitucionSimplificada", el_facturasustitucionsimplificada))
        If el_codigo_f_r <> "" Then
            cabecera.Add(New XElement("FacturaRectificativa", New XElement("Codigo", el_codigo_f_r), New XElement("Tipo", el_tipo_f_r),
                New XElement("ImporteRectificacionSustitutiva", New XElement("BaseRectificada", importe_tbai(el_baserectificada)),
                    New XElement("CuotaRectificada", importe_tbai(el_cuotarectificada)),
                    If(el_cuotarecargorectificada <> "", New XElement("CuotaRecargoRectificada", importe_tbai(el_cuotarecargorectificada)), Nothing))))
        End If
        If el_numfactura_sus <> "" Then
            cabecera.Add(New XElement("FacturasRectificadasSustituidas", New XElement("IDFacturaRectificadaSustituida",
                New XElement("SerieFactura", el_seriefactura_sus), New XElement("NumFactura", el_numfactura_sus), New XElement("FechaExpedicionFactura", el_fechaexpedicionfactura_sus))))
        End If

        Dim datos As New XElement("DatosFactura",
            New XElement("FechaOperacion", el_fechaoperacion), New XElement("DescripcionFactura", el_descripcionfactura),
            New XElement("ImporteTotalFactura", importe_tbai(el_importetotalfactura)), New XElement("RetencionSoportada", importe_tbai(el_Retencionsoportada)),
            New XElement("BaseImponibleACoste", importe_tbai(el_baseimponibleacoste)),
            New XElement("Claves", New XElement("IDClave", New XElement("ClaveRegimenIvaOpTrascendencia", el_claveregimenivaoptrascendencia))))

        ' Exempt, not exempt (one line per rate) and not subject parts; a part without data is left out.
        Dim sujeta As New XElement("Sujeta")
        Dim exentas As New XElement("Exenta")
        For Each ex In {Tuple.Create(el_causaexcepcion_1, el_baseImponible_1), Tuple.Create(el_causaexcepcion_2, el_baseimponible_2), Tuple.Create(el_causaexencion_3, el_baseimponible_3)}
            If ex.Item1 <> "" Then exentas.Add(New XElement("DetalleExenta", New XElement("CausaExencion", ex.Item1), New XElement("BaseImponible", importe_tbai(ex.Item2))))
        Next
        If exentas.HasElements Then sujeta.Add(exentas)
        Dim noexentas As New XElement("NoExenta")
        Dim lineas = {
            New With {.tipo = el_tipoNoExento_1b, .base = el_baseImponible_1b, .tasa = el_tipoImpositivo_1b, .cuota = el_cuotaImpuesto_1b, .tre = el_tiporecargoEquivalencia_1b, .cre = el_cuotarecargoEquivalencia_1b, .op = el_operacionEmRecargoDeEquivalenciaORegimenSimplificado_1b},
            New With {.tipo = el_tiponoexenta_2b, .base = el_baseimponible_2b, .tasa = el_tipoimpositico_2b, .cuota = el_cuotaimpuesto_2b, .tre = el_tiporecargoequivalencia_2b, .cre = el_cuotarecargoequivalencia_2b, .op = el_operacionenrecargodeequivalenciaoregimensimplificado_2b},
            New With {.tipo = el_tiponoexenta_3b, .base = el_baseimponible_3b, .tasa = el_tipoimpositivo_3b, .cuota = el_cuotaimpuesto_3b, .tre = el_tiporecargoequivalencia_3b, .cre = el_cuotarecargoequivalencia_3b, .op = el_operacionenrecargodeequivalenciaoregimensimplificado_3b}}
        For Each grupo In lineas.Where(Function(l) l.tipo <> "" AndAlso (l.base <> 0 OrElse l.cuota <> 0)).GroupBy(Function(l) l.tipo)
            noexentas.Add(New XElement("DetalleNoExenta", New XElement("TipoNoExenta", grupo.Key), New XElement("DesgloseIVA",
                grupo.Select(Function(l) New XElement("DetalleIVA", New XElement("BaseImponible", importe_tbai(l.base)), New XElement("TipoImpositivo", importe_tbai(l.tasa)),
                    New XElement("CuotaImpuesto", importe_tbai(l.cuota)), New XElement("TipoRecargoEquivalencia", importe_tbai(l.tre)),
                    New XElement("CuotaRecargoEquivalencia", importe_tbai(l.cre)), New XElement("OperacionEnRecargoDeEquivalenciaORegimenSimplificado", l.op))))))
        Next
        If noexentas.HasElements Then sujeta.Add(noexentas)
        Dim desglose As New XElement("DesgloseFactura")
        If sujeta.HasElements Then desglose.Add(sujeta)
        Dim nosujetas As New XElement("NoSujeta")
        For Each ns In {Tuple.Create(el_causa_1b, el_Importe_1b), Tuple.Create(el_causa_2, el_importe_2), Tuple.Create(el_Causa_3b, el_importe_3b)}
            If ns.Item1 <> "" Then nosujetas.Add(New XElement("DetalleNoSujeta", New XElement("Causa", ns.Item1), New XElement("Importe", importe_tbai(ns.Item2))))
        Next
        If nosujetas.HasElements Then desglose.Add(nosujetas)

        Dim huella As New XElement("HuellaTBAI")
        If el_numFacturaAnterior <> "" Then
            huella.Add(New XElement("EncadenamientoFacturaAnterior",
                New XElement("SerieFacturaAnterior", el_seriefacturaanterior), New XElement("NumFacturaAnterior", el_numFacturaAnterior),
                New XElement("FechaExpedicionFacturaAnterior", el_FechaExpedicionFacturaAnterior),
                New XElement("SignatureValueFirmaFacturaAnterior", Strings.Left(el_signatureValueFirmaFacturaAnterior, 100))))
        End If
        huella.Add(New XElement("Software", New XElement("LicenciaTBAI", ""), New XElement("EntidadDesarrolladora", New XElement("NIF", EMPRESA.nif.Text)),
            New XElement("Nombre", Application.ProductName), New XElement("Version", Application.ProductVersion)))

        Dim documento As New XDocument(New XDeclaration("1.0", "utf-8", Nothing),
            New XElement(T + "TicketBai", New XAttribute(XNamespace.Xmlns + "T", T.NamespaceName),
                New XElement("Cabecera", New XElement("IDVersionTBAI", "1.2")), sujetos,
                New XElement("Factura", cabecera, datos, New XElement("TipoDesglose", desglose)), huella))

        Dim nombre As String = "T_" & el_seriefactura & "_" & nticket & ".xml"
        IO.Directory.CreateDirectory(carpeta_tbai)
        documento.Save(carpeta_tbai & nombre)
        Return nombre
    End Function

    ''' <summary>
    ''' Signs a TicketBAI record (enveloped XML signature with the certificate of the setting
    ''' cert_tbai) into name_xml_signed.xml in the same folder, and keeps its series, number, date
    ''' and signature as the previous ticket of the chain.
    ''' </summary>
    Public Sub solo_firmar(ByVal carpeta As String, ByVal nombre As String)
        Try
            Dim doc As New Xml.XmlDocument With {.PreserveWhitespace = True}
            doc.Load(carpeta & nombre)
            Dim certificado As New X509Certificate2(My.Settings.cert_tbai, My.Settings.pass_cert_tbai, X509KeyStorageFlags.Exportable)
            Dim firma As New SignedXml(doc) With {.SigningKey = certificado.PrivateKey}
            Dim referencia As New Reference("")
            referencia.AddTransform(New XmlDsigEnvelopedSignatureTransform())
            firma.AddReference(referencia)
            firma.KeyInfo = New KeyInfo()
            firma.KeyInfo.AddClause(New KeyInfoX509Data(certificado))
            firma.ComputeSignature()
            doc.DocumentElement.AppendChild(doc.ImportNode(firma.GetXml(), True))
            doc.Save(carpeta & Mid(nombre, 1, Len(nombre) - 4) & "_xml_signed.xml")

            Dim campo = Function(etiqueta As String) doc.GetElementsByTagName(etiqueta)(0)?.InnerText
            My.Settings.ant_serie_fact_ant_tbai = campo("SerieFactura")
            My.Settings.ant_tick_fact_ant_tbai = campo("NumFactura")
            My.Settings.ant_fecha_fact_ant_tbai = campo("FechaExpedicionFactura")
            My.Settings.ant_firma_fact_ant_tbai = Convert.ToBase64String(firma.SignatureValue)
            My.Settings.Save()
        Catch ex As Exception
            gestion_de_error("TicketBAI, firma de " & nombre & ": " & ex.Message)
        End Try
    End Sub

    ''' <summary>Records the signed file of a ticket (TICKETS_BAI), not yet sent.</summary>
    Public Sub INSERTAR_NOMBRE_TICKET_BAI_TICKET(ByVal nombre As String, ByVal serie As String, ByVal ticket As String)
        ejecutar_sql("INSERT INTO TICKETS_BAI (serie, n_ticket, fichero, fecha, enviado) VALUES (@p0, @p1, @p2, @p3, '0')", serie, ticket, nombre, Now)
    End Sub

    ''' <summary>
    ''' Posts a signed record to the tax authority and stores its answer; state "00" is accepted.
    ''' </summary>
    Private Function enviar_ticketbai_tpv(ByVal url As String, ByVal nombre As String, ByVal ticket As String, ByVal sesion As String) As Boolean
        Try
            Dim respuesta As XDocument
            Using cliente As New Net.WebClient()
                cliente.Headers(Net.HttpRequestHeader.ContentType) = "application/xml; charset=utf-8"
                respuesta = XDocument.Parse(System.Text.Encoding.UTF8.GetString(cliente.UploadData(url, IO.File.ReadAllBytes(carpeta_tbai & nombre))))
            End Using
            Dim estado = respuesta.Descendants().FirstOrDefault(Function(x) x.Name.LocalName = "Estado")?.Value
            ejecutar_sql("UPDATE TICKETS_BAI SET enviado=@p0, respuesta=@p1 WHERE fichero=@p2 AND serie=@p3 AND n_ticket=@p4", If(estado = "00", "1", "0"), respuesta.ToString, nombre, sesion, ticket)
            If estado <> "00" Then gestion_de_error("TicketBAI rechazó el ticket " & sesion & "-" & ticket & ": " & respuesta.Descendants().FirstOrDefault(Function(x) x.Name.LocalName = "Descripcion")?.Value)
            Return estado = "00"
        Catch ex As Exception
            gestion_de_error("TicketBAI, envío de " & nombre & ": " & ex.Message)
            Return False
        End Try
    End Function

    Public Function enviar_ticketbai_gipuzkoa(ByVal nombre As String, ByVal ticket As String, ByVal sesion As String) As Boolean
        Return enviar_ticketbai_tpv(My.Settings.url_tbai_gipuzkoa, nombre, ticket, sesion)
    End Function

    Public Function enviar_ticketbai_araba(ByVal nombre As String, ByVal ticket As String, ByVal sesion As String) As Boolean
        Return enviar_ticketbai_tpv(My.Settings.url_tbai_araba, nombre, ticket, sesion)
    End Function


    ''' <summary>Menu "Venta": the sales screen of this station's till and the virtual menu card.</summary>
    Public Sub menu_tpv()
        Dim menu As New ToolStripMenuItem("Venta") With {.Name = "menu_tpv"}
        menu.DropDownItems.Add("TPV", Nothing, Sub()
                                                   inicializar_TPVp()
                                                   cmdLoadDB_Click()
                                                   ' The station's till: its open session (opened when it has none) and the next ticket, as a closed ticket leaves them.
                                                   If TPV.Ntpv.Text.Trim("-"c) <> "" Then
                                                       If Not tiene_sesion_Abierta(TPV.Ntpv.Text) Then abrir_sesion(TPV.Ntpv.Text)
                                                       If tiene_sesion_Abierta(TPV.Ntpv.Text) Then TPV.Nsesion.Text = n_d_sesion
                                                       If TPV.Nticket.Text.Trim("-"c) = "" Then TPV.Nticket.Text = ultticket()
                                                   End If
                                                   TPV.Show()
                                               End Sub)
        menu.DropDownItems.Add("Carta virtual", Nothing, Sub() Carta_Virtual.Show())
        MenuStrip1.Items.Add(menu)
    End Sub
End Class
