Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography.Xml

''' <summary>
''' Form1 members for tickets and cash counts: ticket lists and their filters, ticket details, cash
''' counts (ARQUEOS) and their reprint, customer invoices made from tickets, vouchers and the
''' identification of a customer in the sales screen.
''' </summary>
Partial Public Class Form1

    ''' <summary>Set while a customer chosen elsewhere must fill the invoice being made (CodeSearch).</summary>
    Public modo_rellenar_dat_fact As Boolean = False
    ''' <summary>True once a certificate for the external sales service has been chosen.</summary>
    Public seleccionado_certificado As Boolean = False

    Private ReadOnly iva_s_caja As New TextBox

    ''' <summary>The default VAT rate (the one chosen in the options), as text.</summary>
    Public ReadOnly Property IVA_s As TextBox
        Get
            Dim i As Integer = CInt(Val(My.Settings.iva_defecto)) + 1
            iva_s_caja.Text = If(i >= 0 And i <= 7, tipo_iva_indice(i), "")
            Return iva_s_caja
        End Get
    End Property

    ''' <summary>The open window of that type, or Nothing.</summary>
    Private Function abierta(Of T As Form)() As T
        Return Application.OpenForms.OfType(Of T)().FirstOrDefault()
    End Function


    ''' <summary>An amount as the program writes it ("12,50"), 0 when empty.</summary>
    Private Function importe_de(ByVal texto As String) As Double
        Return If(IsNumeric(texto), CDbl(texto), 0)
    End Function

    Private Sub llenar_lista_y_elegir_primera(ByVal combo As ComboBox, ByVal primera As String, ByVal sql As String)
        llenar_lista(combo, primera, sql)
        combo.SelectedIndex = 0
    End Sub

    '--------------------------------------------------------------- ticket lists

    ''' <summary>The stores of the ticket and cash count filters ("id - descripcion", entry 0 = all). Called with llenarLOCALES.</summary>
    Public Sub llenarLOCALES_tickets_cash()
        llenar_lista_y_elegir_primera(Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES.ComboBox1, "0 - Todos los Locales", "SELECT CONCAT(id, ' - ', descripcion) FROM LOCALES ORDER BY id")
        llenar_lista_y_elegir_primera(Filtro_Busqueda_ARQUEOS.ComboBox1, "0 - Todos los Locales", "SELECT CONCAT(id, ' - ', descripcion) FROM LOCALES ORDER BY id")
    End Sub

    ''' <summary>Modtick's till list: entry n is till n, as the ticket rows give it.</summary>
    Public Sub llenarTPV_mod()
        llenar_lista_y_elegir_primera(Modtick.tpv, "Escoja TPV", "SELECT CONCAT(id, ' - ', descripcion) FROM TPV ORDER BY id")
    End Sub

    ''' <summary>The tills of a store in the ticket filter (and in listtick when open).</summary>
    Public Sub llenarTPV_list(ByVal local As Object)
        llenar_tpvs_de(Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES.usuarioslistados, local, "Todas las TPV")
        Dim lista = abierta(Of listtick)()
        If lista IsNot Nothing Then llenar_tpvs_de(lista.usuarioslistados, local, "Todas las TPV")
    End Sub

    ''' <summary>The customers of the ticket filter: "id - nombre apellidos", entry 0 = all.</summary>
    Public Sub llenartodos_CLIENTES()
        llenar_lista_y_elegir_primera(Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES.cliente, "Todos los Clientes", "SELECT CONCAT(id, ' - ', nombre, ' ', apellidos) FROM CLIENTES ORDER BY id")
        Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES.llenar_vendedores()
    End Sub

    Private Const columnas_tickets As String = "SELECT ID, n_ticket, TPV, sesion, local, cliente, nombre_cliente, vendedor, fecha, hora, f_pago, f_pago_2, " &
        "importe_entregado_fp1, importe_entregado_fp2, importe_devuelto, importe_total, Importe_base_Total, tipo, saldo_regalo, serie, anulado, " &
        "numero_factura, facturado, firma, '' AS estado_envio FROM TICKETS "

    ''' <summary>
    ''' Tickets of the chosen store and till (positions, 0 = all), seller (position = its id, 0 = all),
    ''' customer code ("0" = all), cancelled ones only when ticked, between the dates of the window
    ''' that asks: listtick when it is open and the filter is not shown, else the filter, whose
    ''' result goes to TICKETS_ventas_de_CLIENTES.
    ''' </summary>
    Public Sub showgrid4(ByVal local As Integer, ByVal n_pos As Integer, ByVal vendedor As Integer, ByVal cliente As String, ByVal anulados As Integer)
        Dim lista = abierta(Of listtick)()
        Dim filtro = Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES
        Dim desde, hasta, n_tpv As String
        Dim rejilla As DataGridView
        If lista IsNot Nothing AndAlso Not filtro.Visible Then
            desde = lista.fechalistados1.Text : hasta = lista.fechalistados2.Text
            n_tpv = If(n_pos > 0, codigo_de(lista.usuarioslistados.SelectedItem), "")
            rejilla = lista.DataGrid4
        Else
            desde = filtro.fechalistados1.Text : hasta = filtro.fechalistados2.Text
            n_tpv = If(n_pos > 0, codigo_de(filtro.usuarioslistados.SelectedItem), "")
            rejilla = TICKETS_ventas_de_CLIENTES.DataGrid4
        End If
        rejilla.DataSource = tabla_sql(columnas_tickets &
            "WHERE (@p0 = 0 OR local = @p0) AND (@p1 = '' OR TPV = @p1) AND (@p2 = 0 OR vendedor = @p2) AND (@p3 = '0' OR cliente = @p3) " &
            "AND (@p4 = 1 OR IFNULL(anulado, '0') <> '1') AND (@p5 = '' OR fecha >= @p5) AND (@p6 = '' OR fecha <= @p6) ORDER BY fecha, hora, ID",
            Math.Max(0, local), n_tpv, Math.Max(0, vendedor), If(cliente, "0"), If(anulados = 0, 0, 1), desde, hasta)
    End Sub

    ''' <summary>TICKETS_ventas_de_CLIENTES: the tickets of a session.</summary>
    Public Sub showgrid4_tick_sesi(ByVal sesion As String)
        TICKETS_ventas_de_CLIENTES.DataGrid4.DataSource = tabla_sql(columnas_tickets & "WHERE sesion = @p0 ORDER BY fecha, hora, ID", sesion)
    End Sub

    ''' <summary>TICKETS_ventas_de_CLIENTES: the tickets whose number, customer code or name holds the text (empty = all).</summary>
    Public Sub showgridbus_list_tick_alba_cliente(ByVal texto As String)
        TICKETS_ventas_de_CLIENTES.DataGrid4.DataSource = tabla_sql(columnas_tickets &
            "WHERE @p0 = '' OR n_ticket LIKE @p1 OR cliente LIKE @p1 OR nombre_cliente LIKE @p1 ORDER BY fecha, hora, ID", If(texto, ""), "%" & texto & "%")
    End Sub

    ''' <summary>Saves the total and payment method changed in Modtick for its ticket (number, store and till).</summary>
    Public Sub UPDATE_importe_Ticket(ByVal importe As String, ByVal f_pago As String, ByVal n_ticket As Integer)
        ejecutar_sql("UPDATE TICKETS SET importe_total = @p0, f_pago = @p1 WHERE n_ticket = @p2 AND local = @p3 AND TPV = @p4",
                     importe, f_pago, CStr(n_ticket), CStr(Modtick.local.SelectedIndex), CStr(Modtick.tpv.SelectedIndex))
    End Sub

    ''' <summary>Deletes a ticket of this till (ultitick lists the tickets of TPV's store and till).</summary>
    Public Sub eliminar_TICKETS(ByVal n_ticket As String)
        ejecutar_sql("DELETE FROM TICKETS WHERE n_ticket = @p0 AND local = @p1 AND TPV = @p2", n_ticket.Trim, TPV.Nlocal.Text, TPV.Ntpv.Text)
    End Sub

    Public Sub eliminar_linea_TICKETS(ByVal n_ticket As String)
        ejecutar_sql("DELETE FROM L_TICKETS WHERE n_ticket = @p0 AND local = @p1 AND TPV = @p2", n_ticket.Trim, TPV.Nlocal.Text, TPV.Ntpv.Text)
    End Sub

    '--------------------------------------------------------------- customer delivery notes made from tickets

    Private Const clientes_combo As String = "SELECT TRIM(CONCAT(nombre, ' ', apellidos)) FROM CLIENTES ORDER BY id"

    Public Sub llenar_CLIENTES_alta_albaran_de_cliente()
        llenar_lista_y_elegir_primera(alta_albaran_de_clientes.prove, "Seleccione Cliente", clientes_combo)
    End Sub

    Public Sub llenar_FORMAS_DE_PAGO_Alta_albaran_cliente()
        llenar_lista_y_elegir_primera(alta_albaran_de_clientes.F_PAGO, "Seleccione Forma de Pago", "SELECT descripcion FROM FORMAS_DE_PAGO ORDER BY id")
    End Sub

    Public Sub llenar_LOCALES_Alta_albaran_cliente()
        llenar_lista_y_elegir_primera(alta_albaran_de_clientes.loc, "Seleccione Local", "SELECT descripcion FROM LOCALES ORDER BY id")
    End Sub

    Public Sub llenar_DIVISAS_alta_albaran_cliente()
        llenar_lista_y_elegir_primera(alta_albaran_de_clientes.div, "Seleccione Divisa", "SELECT descripcion FROM DIVISAS ORDER BY id")
    End Sub

    '--------------------------------------------------------------- customer invoices

    Public Sub llenar_CLIENTES_alta_factura_de_cliente()
        llenar_lista_y_elegir_primera(alta_FACTURAS_A_CLIENTES_TPV.prove, "Seleccione Cliente", clientes_combo)
    End Sub

    ''' <summary>The next invoice number of a series.</summary>
    Public Function ultfact(ByVal serie As String) As Integer
        Return CInt(valor_sql("SELECT IFNULL(MAX(CAST(n_factura AS UNSIGNED)), 0) + 1 FROM FACTURAS WHERE serie = @p0", If(serie, "")))
    End Function

    ''' <summary>Number of closed invoices made on that ticket.</summary>
    Public Function ex_Fact_cerrada(ByVal ticket As String) As Integer
        Return CInt(valor_sql("SELECT COUNT(*) FROM FACTURAS WHERE ticket = @p0 AND estado = 'Cerrada'", ticket.Trim))
    End Function

    ''' <summary>Saves the header of the invoice shown in alta_FACTURAS_A_CLIENTES_TPV (as TPV.guardar_Factura writes it).</summary>
    Public Sub Modificar_Factura(ByVal n_factura As String)
        With alta_FACTURAS_A_CLIENTES_TPV
            ejecutar_sql("UPDATE FACTURAS SET cliente = @p0, n_cliente = @p1, base_imponible = @p2, importe_iva = @p3, importe = @p4 WHERE serie = @p5 AND n_factura = @p6",
                         .N_CLI.Text & " " & .APE_CLI.Text, .ID_CLI.Text, .base_i.Text, .imp_iva.Text, .total.Text, .serie_f.Text, n_factura)
        End With
    End Sub

    ''' <summary>
    ''' An invoice made from the ticket list (the sales screen's ticket, session and till are not
    ''' the ticket's): stores the chosen ticket's number, session and till in it.
    ''' </summary>
    Public Sub poner_ticket_Factura(ByVal serie As String, ByVal n_factura As String, ByVal ticket As String, ByVal sesion As String, ByVal n_tpv As String)
        ejecutar_sql("UPDATE FACTURAS SET ticket = @p0, sesion = @p1, TPV = @p2 WHERE serie = @p3 AND n_factura = @p4", ticket, sesion, n_tpv, serie, n_factura)
    End Sub

    ''' <summary>Closes an invoice: it can then only be reprinted.</summary>
    Public Sub cerrar_Factura(ByVal n_factura As String)
        ejecutar_sql("UPDATE FACTURAS SET estado = 'Cerrada' WHERE n_factura = @p0 AND estado <> 'Anulada'", n_factura)
    End Sub

    ''' <summary>Number of the invoice made on a ticket ("" when none).</summary>
    Public Function sacar_numero_Factura(ByVal ticket As String) As String
        Return valor_sql("SELECT n_factura FROM FACTURAS WHERE ticket = @p0 ORDER BY fecha DESC, hora DESC", ticket.Trim)
    End Function

    Public Sub anular_Factura(ByVal n_factura As String)
        If n_factura = "" Then Exit Sub
        ejecutar_sql("UPDATE FACTURAS SET estado = 'Anulada' WHERE n_factura = @p0", n_factura)
    End Sub

    ''' <summary>alta_FACTURAS_A_CLIENTES_TPV: the customer of that code in its list.</summary>
    Public Sub busqu_cliente_añadir_fact(ByVal codigo As String)
        Dim nombre = valor_sql("SELECT TRIM(CONCAT(nombre, ' ', apellidos)) FROM CLIENTES WHERE id = @p0", codigo)
        If nombre = "" Then
            alta_FACTURAS_A_CLIENTES_TPV.prove.Text = "Seleccione Cliente"
        Else
            alta_FACTURAS_A_CLIENTES_TPV.prove.Text = nombre
        End If
    End Sub

    ''' <summary>alta_FACTURAS_A_CLIENTES_TPV: the six-digit code of the customer chosen by name.</summary>
    Public Sub busqu_añad_fact_cliente_nombre(ByVal nombre As String)
        Dim codigo = valor_sql("SELECT id FROM CLIENTES WHERE TRIM(CONCAT(nombre, ' ', apellidos)) = @p0 ORDER BY id", nombre)
        If codigo <> "" Then alta_FACTURAS_A_CLIENTES_TPV.cod_prove.Text = codigo.PadLeft(6, "0"c)
    End Sub

    ''' <summary>
    ''' Gives the sales screen its store and till when it has not been started ("---", as it is made;
    ''' invoices read them), the company data its prints head with, and the printers, drawer and
    ''' logo choices of Opciones ("Imprimir en Otra" needs the kitchen printer); the VIP card button
    ''' ("Tarjeta Cliente") once an establishment account is saved.
    ''' </summary>
    Public Sub inicializar_TPVp()
        If TPV.Nlocal.Text = "" Or TPV.Nlocal.Text = "---" Then TPV.Nlocal.Text = Nlocal.Text
        If TPV.Ntpv.Text = "" Or TPV.Ntpv.Text = "---" Then TPV.Ntpv.Text = ntpv.Text
        TPV.nempresa.Text = EMPRESA.nempresa.Text : TPV.nif.Text = EMPRESA.nif.Text : TPV.direccion.Text = EMPRESA.direccion.Text : TPV.telefono.Text = EMPRESA.telefono.Text
        TPV.impresora_facturas.Text = My.Settings.impresora_facturas
        TPV.tipo_impresora_facturas.Text = My.Settings.tipo_impr_fact
        TPV.tiene_impre_coci.Text = My.Settings.tiene_impre_cocina
        TPV.n_impre_coci.Text = My.Settings.impresora_cocina
        TPV.Button20.Enabled = TPV.tiene_impre_coci.Text = "1"
        TPV.impri_image.Text = My.Settings.impr_imagen
        TPV.impri_image_200.Text = My.Settings.impr_imagen_200
        TPV.tiene_Cajon.Text = My.Settings.cajon_conectado
        TPV.puerto_cajon.Text = My.Settings.Puerto_cajon
        TPV.viponecar_botton.Visible = identificador_vip <> "" : TPV.viponecar_botton.Enabled = identificador_vip <> ""
    End Sub

    ''' <summary>Loads a customer (by id) into the sales screen.</summary>
    Public Sub identificacion_cliente_ID_Aparcado(ByVal codigo As String)
        If codigo Is Nothing OrElse codigo.Trim = "" OrElse codigo.Trim = "0" Then Exit Sub
        Dim t = tabla_sql("SELECT * FROM CLIENTES WHERE id = @p0", codigo.Trim)
        If t.Rows.Count = 0 Then Exit Sub
        Dim r = t.Rows(0)
        TPV.codcli.Text = r("id").ToString
        TPV.ncli.Text = r("nombre").ToString
        TPV.APEL_CLI.Text = r("apellidos").ToString
        TPV.Ncliente.Text = (r("nombre").ToString & " " & r("apellidos").ToString).Trim
        TPV.DIRECC_CLI.Text = r("direccion").ToString
        TPV.dni_cli.Text = r("dni").ToString
        TPV.scli.Text = If(r("saldo").ToString = "", "0", r("saldo").ToString)
        TPV.scli_reg.Text = If(r("saldo_regalo").ToString = "", "0", r("saldo_regalo").ToString)
    End Sub

    ''' <summary>
    ''' A customer has been identified (code, name), by fingerprint, card or search. While an
    ''' invoice is being made its customer data fill the invoice; otherwise the customer goes to the
    ''' sales screen and the operation under way goes on: a sale is paid from the balance, a balance
    ''' check shows it (cont_compo), a top-up opens its window (cont_rec), a points exchange gets
    ''' its customer.
    ''' </summary>
    Public Sub CodeSearch(ByVal codigo As String, ByVal nombre As String, ByVal codigo2 As String)
        If modo_rellenar_dat_fact Then
            Dim t = tabla_sql("SELECT * FROM CLIENTES WHERE id = @p0", codigo.Trim)
            If t.Rows.Count = 0 Then Exit Sub
            Dim r = t.Rows(0)
            With alta_FACTURAS_A_CLIENTES_TPV
                .ID_CLI.Text = r("id").ToString : .N_CLI.Text = r("nombre").ToString : .APE_CLI.Text = r("apellidos").ToString
                .DNI_CLI.Text = r("dni").ToString : .DIRECC_CLI.Text = r("direccion").ToString : .tel_cli.Text = r("telefono").ToString
            End With
            Dim cf = abierta(Of crear_factura)()
            If cf IsNot Nothing Then
                cf.ID_CLI.Text = r("id").ToString : cf.N_CLI.Text = r("nombre").ToString : cf.APE_CLI.Text = r("apellidos").ToString
                cf.DNI_CLI.Text = r("dni").ToString : cf.DIRECC_CLI.Text = r("direccion").ToString : cf.tel_cli.Text = r("telefono").ToString
            End If
            Exit Sub
        End If
        identificacion_cliente_ID_Aparcado(codigo)
        Select Case TPV.tipooperacion.Text
            Case "Venta"
                TPV.finalizar_pago_huella()
            Case "ident_CANJEO"
                With canjeO_puntos
                    .ids.Text = TPV.codcli.Text
                    .socio.Text = TPV.codcli.Text
                    .nombre.Text = TPV.ncli.Text
                    .apellidos.Text = TPV.APEL_CLI.Text
                    .puntos.Text = valor_sql("SELECT puntos FROM CLIENTES WHERE id = @p0", TPV.codcli.Text)
                End With
            Case "Comprobacion"
                TPV.cont_compo()
            Case "Recarga"
                TPV.cont_rec()
        End Select
    End Sub

    '--------------------------------------------------------------- TicketBAI cancellation of a ticket

    Private Const carpeta_anulacion_tbai As String = "c:\infoLANMETO\TicketBAI\pendientes_anulacion\"

    ''' <summary>
    ''' Writes the TicketBAI cancellation record of an invoice (series, number, date dd/MM/yyyy)
    ''' into the pending-cancellation folder and gives the file's name.
    ''' </summary>
    Public Function crear_anulacion_ticket_bai_xml(ByVal serie As String, ByVal numero As String, ByVal fecha As String) As String
        Dim nombre As String = "Anulacion_" & serie & "_" & numero & ".xml"
        Dim x As XNamespace = "urn:ticketbai:anulacion"
        Dim doc As New XDocument(New XElement(x + "AnulaTicketBai", New XAttribute(XNamespace.Xmlns + "T", x.NamespaceName),
            New XElement("Cabecera", New XElement("IDVersion", "1.2")),
            New XElement("IDFactura",
                New XElement("Emisor", New XElement("NIF", TPV.nif.Text), New XElement("ApellidosNombreRazonSocial", TPV.nempresa.Text)),
                New XElement("CabeceraFactura", New XElement("SerieFactura", serie), New XElement("NumFactura", numero),
                             New XElement("FechaExpedicionFactura", fecha.Replace("/", "-")))),
            New XElement("HuellaTBAI", New XElement("Software", New XElement("Nombre", Application.ProductName), New XElement("Version", Application.ProductVersion)))))
        Directory.CreateDirectory(carpeta_anulacion_tbai)
        doc.Save(carpeta_anulacion_tbai & nombre)
        Return nombre
    End Function

    ''' <summary>
    ''' Signs (enveloped XML signature) the cancellation record with the first certificate of the
    ''' user's store that has a private key, as NAME_xml_signed.xml in the same folder.
    ''' </summary>
    Public Sub solo_firmar_anulacion(ByVal carpeta As String, ByVal archivo As String)
        Dim almacen As New X509Store(StoreName.My, StoreLocation.CurrentUser)
        almacen.Open(OpenFlags.ReadOnly)
        Dim certificado = almacen.Certificates.Cast(Of X509Certificate2).FirstOrDefault(Function(c) c.HasPrivateKey)
        almacen.Close()
        If certificado Is Nothing Then
            insertar_notificacion("TicketBAI: no hay certificado para firmar " & archivo)
            Exit Sub
        End If
        Dim doc As New Xml.XmlDocument With {.PreserveWhitespace = True}
        doc.Load(carpeta & archivo)
        Dim firma As New SignedXml(doc) With {.SigningKey = certificado.GetRSAPrivateKey()}
        firma.SignedInfo.SignatureMethod = SignedXml.XmlDsigRSASHA256Url
        Dim referencia As New Reference("") With {.DigestMethod = SignedXml.XmlDsigSHA256Url}
        referencia.AddTransform(New XmlDsigEnvelopedSignatureTransform())
        firma.AddReference(referencia)
        firma.KeyInfo = New KeyInfo()
        firma.KeyInfo.AddClause(New KeyInfoX509Data(certificado))
        firma.ComputeSignature()
        doc.DocumentElement.AppendChild(doc.ImportNode(firma.GetXml(), True))
        doc.Save(carpeta & Mid(archivo, 1, Len(archivo) - 4) & "_xml_signed.xml")
    End Sub

    '--------------------------------------------------------------- vouchers, sales import

    ''' <summary>The number of the next voucher.</summary>
    Public Function ultvale() As String
        Return valor_sql("SELECT IFNULL(MAX(CAST(n_vale AS UNSIGNED)), 0) + 1 FROM VALES")
    End Function

    ''' <summary>Sends one imported sale to the external certification service, which this program does not include.</summary>
    Public Sub gestion_api_9(ByVal codigo As String, ByVal nombre As String, ByVal apellidos As String, ByVal cif As String, ByVal fecha As String,
                             ByVal codigo_servicio As String, ByVal servicio As String, ByVal cantidad As String, ByVal precio As String,
                             ByVal descuento As String, ByVal iva As String, ByVal codcom As String, ByVal tipo_gestion As String)
        Throw New NotSupportedException("El servicio externo de gestion de ventas no esta disponible.")
    End Sub

    '--------------------------------------------------------------- article lookups of invoice and delivery lines

    Private Sub poner_articulo(ByVal ventana As Object, ByVal r As DataRow, ByVal con_descripcion As Boolean)
        If con_descripcion Then ventana.articulo.Text = r("descripcion").ToString
        ventana.referencia_articulo.Text = r("codigo").ToString
        ventana.precio_unidad.Text = poner_ceros_importes(r("ps1"))
        ventana.iva.SelectedIndex = CInt(Val(r("iva").ToString))
        ventana.id.Text = r("ID").ToString
    End Sub

    ''' <summary>Linea_factura_a_cliente: the article of that reference.</summary>
    Public Sub busqu_articulo_linea_factura_Cliente(ByVal referencia As String)
        Dim t = tabla_sql("SELECT ID, codigo, descripcion, ps1, iva FROM ARTICULOS WHERE codigo = @p0", referencia)
        If t.Rows.Count = 0 Then
            MsgBox("Articulo no encontrado")
            Exit Sub
        End If
        poner_articulo(Linea_factura_a_cliente, t.Rows(0), True)
    End Sub

    ''' <summary>The line window that is open (invoice or delivery note line): the article of that name.</summary>
    Public Sub busqu_art_linea_pedido_cliente_nombre(ByVal nombre As String)
        Dim t = tabla_sql("SELECT ID, codigo, descripcion, ps1, iva FROM ARTICULOS WHERE descripcion = @p0 ORDER BY ID", nombre)
        If t.Rows.Count = 0 Then Exit Sub
        Dim ventana As Object = abierta(Of linea_de_albaran_de_CLIENTES)()
        If ventana Is Nothing Then ventana = Linea_factura_a_cliente
        poner_articulo(ventana, t.Rows(0), False)
    End Sub

    '--------------------------------------------------------------- cash counts (ARQUEOS)

    Public Function ultarqueo() As String
        Return siguiente_codigo("ARQUEOS")
    End Function

    ''' <summary>modarq's till list: entry n is till n, as the cash count rows give it.</summary>
    Public Sub llenarTPV_modarq()
        llenar_lista_y_elegir_primera(modarq.n_tpv, "Escoja TPV", "SELECT CONCAT(id, ' - ', descripcion) FROM TPV ORDER BY id")
    End Sub

    Public Sub llenarTPVs_ARQUEOS_todas()
        llenarTPV_modarq()
    End Sub

    ''' <summary>The tills of a store in the cash count filter (and in listARQUEOS when open).</summary>
    Public Sub llenarTPV_listarq(ByVal local As Object)
        llenar_tpvs_de(Filtro_Busqueda_ARQUEOS.usuarioslistados, local, "Todas las TPV")
        Dim lista = abierta(Of listARQUEOS)()
        If lista IsNot Nothing Then llenar_tpvs_de(lista.usuarioslistados, local, "Todas las TPV")
    End Sub

    ''' <summary>
    ''' Cash counts of the chosen store and till (positions, 0 = all) and seller ("id - nombre", or
    ''' the "all" entry), between the dates of the window that asks: listARQUEOS when it is open and
    ''' the filter is not shown, else the filter, whose result goes to ARQUEOS.
    ''' </summary>
    Public Sub showgridarq(ByVal local As Integer, ByVal n_pos As Integer, ByVal vendedor As String)
        Dim lista = abierta(Of listARQUEOS)()
        Dim filtro = Filtro_Busqueda_ARQUEOS
        Dim desde, hasta, n_tpv As String
        Dim rejilla As DataGridView
        If lista IsNot Nothing AndAlso Not filtro.Visible Then
            desde = lista.fechalistados1.Text : hasta = lista.fechalistados2.Text
            n_tpv = If(n_pos > 0, codigo_de(lista.usuarioslistados.SelectedItem), "")
            rejilla = lista.DataGrid4
        Else
            desde = filtro.fechalistados1.Text : hasta = filtro.fechalistados2.Text
            n_tpv = If(n_pos > 0, codigo_de(filtro.usuarioslistados.SelectedItem), "")
            rejilla = ARQUEOS.DataGrid4
        End If
        Dim vend As String = If(vendedor, "")
        Dim n_vend As String = If(vend <> "" AndAlso Char.IsDigit(vend(0)), codigo_de(vend), "")
        rejilla.DataSource = tabla_sql("SELECT id, sesion, fecha_arqueo, local, TPV, empleado, Numero_de_TICKETS, total_Ventas, total_ventas_contado, " &
            "total_ventas_tarjeta, total_ventas_huella, Total_Ventas_Tarjeta_Credito, total_ventas_recargas, total_invitaciones, id_arq_manual FROM ARQUEOS " &
            "WHERE (@p0 = 0 OR local = @p0) AND (@p1 = '' OR TPV = @p1) AND (@p2 = '' OR empleado = @p2 OR empleado = @p3) " &
            "AND (@p4 = '' OR fecha_arqueo >= @p4) AND (@p5 = '' OR fecha_arqueo <= @p5) ORDER BY fecha_arqueo, id",
            Math.Max(0, local), n_tpv, n_vend, vend, desde, hasta)
    End Sub

    Public Function num_TICKETS(ByVal id As String) As Integer
        Return CInt(Val(valor_sql("SELECT Numero_de_TICKETS FROM ARQUEOS WHERE id = @p0", id)))
    End Function

    Public Function loc_arq(ByVal id As String) As String
        Return valor_sql("SELECT local FROM ARQUEOS WHERE id = @p0", id)
    End Function

    Public Function loc_desc(ByVal local As String) As String
        Return valor_sql("SELECT descripcion FROM LOCALES WHERE id = @p0", local)
    End Function

    Public Function TPV_arq(ByVal id As String) As String
        Return valor_sql("SELECT TPV FROM ARQUEOS WHERE id = @p0", id)
    End Function

    Public Function sesion_arq(ByVal id As String) As String
        Return valor_sql("SELECT sesion FROM ARQUEOS WHERE id = @p0", id)
    End Function

    Public Function TPV_id_arq_man(ByVal id As String) As String
        Return valor_sql("SELECT id_arq_manual FROM ARQUEOS WHERE id = @p0", id)
    End Function

    ''' <summary>Reprint of a cash count with no tickets: the sales screen's totals are those stored in it.</summary>
    Public Sub reimprimir_arq_a_mano(ByVal id As String)
        Dim t = tabla_sql("SELECT * FROM ARQUEOS WHERE id = @p0", id)
        If t.Rows.Count = 0 Then Exit Sub
        Dim r = t.Rows(0)
        TPV.totvc.Text = r("total_ventas_contado").ToString
        TPV.totvt.Text = r("total_ventas_tarjeta").ToString
        TPV.totvh.Text = r("total_ventas_huella").ToString
        TPV.totc.Text = r("Total_Ventas_Tarjeta_Credito").ToString
        TPV.totr.Text = r("total_ventas_recargas").ToString
        TPV.toti.Text = r("total_invitaciones").ToString
        TPV.totti.Text = r("Numero_de_TICKETS").ToString
        TPV.totfact.Text = "0"
        TPV.Nvend.Text = r("empleado").ToString
    End Sub

    ''' <summary>
    ''' Reprint of a cash count: the sales screen's totals are summed again from the tickets of its
    ''' session, store and till, by payment method (as the ticket list sums them).
    ''' </summary>
    Public Sub sacar_totales_re(ByVal sesion As String, ByVal local_arq As String, ByVal tpv_arq As String)
        Dim contado, tarjeta, huella, credito, recargas, invitaciones As Double
        Dim n As Integer
        For Each r As DataRow In tabla_sql("SELECT * FROM TICKETS WHERE sesion = @p0 AND local = @p1 AND TPV = @p2", sesion, local_arq, tpv_arq).Rows
            Dim fp1 = importe_de(r("importe_entregado_fp1").ToString), fp2 = importe_de(r("importe_entregado_fp2").ToString)
            Select Case r("f_pago").ToString
                Case "Contado"
                    If r("tipo").ToString <> "Recarga" Then contado += fp1
                Case "Tarjeta"
                    tarjeta += fp1 : If r("f_pago_2").ToString <> "TC" Then contado += fp2
                Case "Huella"
                    huella += fp1 : If r("f_pago_2").ToString <> "TC" Then contado += fp2
                Case "TC"
                    If r("tipo").ToString <> "Recarga" Then credito += fp1
            End Select
            If r("f_pago_2").ToString = "TC" Then credito += fp2
            Select Case r("tipo").ToString
                Case "Recarga" : recargas += importe_de(r("importe_total").ToString)
                Case "Invitacion" : invitaciones += importe_de(r("importe_total").ToString)
            End Select
            n += 1
        Next
        TPV.totvc.Text = CStr(contado)
        TPV.totvt.Text = CStr(tarjeta)
        TPV.totvh.Text = CStr(huella)
        TPV.totc.Text = CStr(credito)
        TPV.totr.Text = CStr(recargas)
        TPV.toti.Text = CStr(invitaciones)
        TPV.totti.Text = CStr(n)
        TPV.totfact.Text = valor_sql("SELECT COUNT(*) FROM FACTURAS WHERE sesion = @p0 AND local = @p1 AND TPV = @p2", sesion, local_arq, tpv_arq)
    End Sub


    ''' <summary>Menu "Tickets y arqueos": the ticket, cash count and invoice windows that no other window opens.</summary>
    Public Sub menu_tickets_cash()
        Dim menu As New ToolStripMenuItem("Tickets y arqueos") With {.Name = "menu_tickets_cash"}
        menu.DropDownItems.Add("Tickets de venta", Nothing, Sub() TICKETS_ventas_de_CLIENTES.Show())
        menu.DropDownItems.Add("Arqueos", Nothing, Sub() ARQUEOS.Show())
        menu.DropDownItems.Add("Crear factura", Nothing, Sub() crear_factura.Show())
        MenuStrip1.Items.Add(menu)
    End Sub
End Class
