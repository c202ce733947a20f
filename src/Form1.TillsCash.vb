Imports MySql.Data.MySqlClient

''' <summary>
''' Form1 members for tills and cash: tills (TPV), drawer openings, voucher and invoice filters,
''' balance analysis, top-ups, sellers; and the menu that opens these windows.
''' </summary>
Partial Public Class Form1

    ''' <summary>Code and name of the user signed in at this station (read by the top-up windows).</summary>
    Public ID_Usuario As String = ""
    Public N_usuario As String = ""

    ''' <summary>The text before the first space of a list entry ("3 - Barra" gives "3").</summary>
    Private Function codigo_de(ByVal entrada As Object) As String
        Dim t As String = If(entrada, "").ToString
        Dim p As Integer = t.IndexOf(" "c)
        Return If(p < 0, t, t.Substring(0, p))
    End Function

    ''' <summary>
    ''' The grid DataGrid4 of the open window with that name (the list window that opened the
    ''' filter); Nothing when that window is not open.
    ''' </summary>
    Private Function rejilla_abierta(ByVal ventana As String) As DataGridView
        Dim f As Form = Application.OpenForms(ventana)
        If f Is Nothing Then Return Nothing
        Return TryCast(f.Controls.Find("DataGrid4", True).FirstOrDefault, DataGridView)
    End Function

    ''' <summary>
    ''' Fills the store lists of the till, drawer opening, voucher and invoice windows, and those of the
    ''' ticket and cash count filters (llenarLOCALES_tickets_cash). The position of a store in a list is its
    ''' number (the windows pass SelectedIndex on as the store), entry 0 is "all" or "choose".
    ''' </summary>
    Public Sub llenarLOCALES()
        Dim locales = tabla_sql("SELECT id, descripcion FROM LOCALES ORDER BY id")
        Dim llenar = Sub(combo As ComboBox, primera As String)
                         combo.Items.Clear()
                         combo.Items.Add(primera)
                         For Each r As DataRow In locales.Rows
                             combo.Items.Add(r("id").ToString & " - " & r("descripcion").ToString)
                         Next
                     End Sub
        llenar(TPVs.depsec, "0 - Todos los Locales")
        llenar(alta_TPVs.depsec, "Seleccione Local")
        llenar(MOD_TPV.local, "Seleccione Local")
        llenar(selecTPV.depsec, "Seleccione Local")
        llenar(aperturas_cajon.ComboBox1, "0 - Todos los Locales")
        llenar(Filtro_busqueda_VALES.ComboBox1, "0 - Todos los Locales")
        llenar(Filtro_busqueda_FACTURAS_DE_CLIENTES.ComboBox1, "0 - Todos los Locales")
        For Each c In {TPVs.depsec, aperturas_cajon.ComboBox1, Filtro_busqueda_VALES.ComboBox1, Filtro_busqueda_FACTURAS_DE_CLIENTES.ComboBox1}
            c.SelectedIndex = 0
        Next
        llenarLOCALES_tickets_cash()
    End Sub

    ''' <summary>Families for the new till's main family: "code description", entry 0 is "choose".</summary>
    Public Sub llenarfamTPV()
        alta_TPVs.ComboBox2.Items.Clear()
        alta_TPVs.ComboBox2.Items.Add("Seleccionar Familia")
        For Each r As DataRow In tabla_sql("SELECT id, descripcion FROM FAMILIAS ORDER BY id").Rows
            alta_TPVs.ComboBox2.Items.Add(r("id").ToString & " " & r("descripcion").ToString)
        Next
        alta_TPVs.ComboBox2.SelectedIndex = 0
    End Sub

    ''' <summary>The code proposed for a new till: the highest code plus one.</summary>
    Public Function ultTPV() As String
        Return siguiente_codigo("TPV")
    End Function

    ''' <summary>Fills TPVs' grid with the tills of the store chosen in its list (0 = all).</summary>
    Public Sub showgrid3()
        Dim local As Integer = Math.Max(0, TPVs.depsec.SelectedIndex)
        TPVs.DataGrid4.DataSource = tabla_sql("SELECT id AS ID, descripcion, n_local AS Local, euros_punto FROM TPV WHERE @p0 = 0 OR n_local = @p0 ORDER BY id", local)
    End Sub

    ''' <summary>Saves the till typed in alta_TPVs.</summary>
    Public Sub nuevaTPV()
        With alta_TPVs
            ejecutar_sql("INSERT INTO TPV (id, descripcion, n_local, euros_punto, es_Servidor_bolsa, usa_bolsa) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)",
                         .codseccion.Text, .descseccion.Text, CStr(.depsec.SelectedIndex), .eur_punt.Text,
                         If(.es_Serv_bolsa.Checked, "1", "0"), If(.es_tpv_usa_bolsa.Checked, "1", "0"))
        End With
    End Sub

    ''' <summary>
    ''' Makes the till's price table: one row for each weekday (1 Monday … 7 Sunday) and hour (0 … 23)
    ''' with the default price list, main family and VIP discount, as the sales screen reads it.
    ''' </summary>
    Public Sub crear_tabla_tarifas(ByVal tabla As String, ByVal tarifa As Object, ByVal familia As String, ByVal dto As String)
        ejecutar_sql("CREATE TABLE IF NOT EXISTS `" & tabla & "` (`id` int(11) NOT NULL AUTO_INCREMENT, `Dia_Semana` varchar(20) NULL DEFAULT 0, `Tramo_horario` varchar(20) NULL DEFAULT 0, `tarifa` varchar(10) NULL DEFAULT 0, `familia` varchar(10) NULL DEFAULT 0, `dto` varchar(10) NULL DEFAULT 0, PRIMARY KEY (`id`)) ENGINE=InnoDB;")
        Using con As New MySqlConnection(constr), cmd As New MySqlCommand("INSERT INTO `" & tabla & "` (Dia_Semana, Tramo_horario, tarifa, familia, dto) VALUES (@d, @h, @t, @f, @dto)", con)
            con.Open()
            For d = 1 To 7
                For h = 0 To 23
                    cmd.Parameters.Clear()
                    cmd.Parameters.AddWithValue("@d", CStr(d))
                    cmd.Parameters.AddWithValue("@h", CStr(h))
                    cmd.Parameters.AddWithValue("@t", CStr(tarifa))
                    cmd.Parameters.AddWithValue("@f", If(familia, ""))
                    cmd.Parameters.AddWithValue("@dto", dto)
                    cmd.ExecuteNonQuery()
                Next
            Next
        End Using
    End Sub

    ''' <summary>Saves the till changed in MOD_TPV.</summary>
    Public Sub guardardseccion()
        With MOD_TPV
            ejecutar_sql("UPDATE TPV SET descripcion = @p0, n_local = @p1, euros_punto = @p2, es_Servidor_bolsa = @p3, usa_bolsa = @p4 WHERE id = @p5",
                         .descripcion.Text, CStr(.local.SelectedIndex), .eur_punt.Text,
                         If(.es_serv_bolsa.Checked, "1", "0"), If(.Es_tpv_usa_bolsa.Checked, "1", "0"), .cod_tpv.Text)
        End With
    End Sub

    ''' <summary>selecTPV: the tills of the chosen store, "code description", entry 0 is "choose".</summary>
    Public Sub llenarTPVs()
        selecTPV.ComboBox1.Items.Clear()
        selecTPV.ComboBox1.Items.Add("Seleccione TPV")
        For Each r As DataRow In tabla_sql("SELECT id, descripcion FROM TPV WHERE n_local = @p0 ORDER BY id", CStr(selecTPV.depsec.SelectedIndex)).Rows
            selecTPV.ComboBox1.Items.Add(r("id").ToString & " " & r("descripcion").ToString)
        Next
        selecTPV.ComboBox1.SelectedIndex = 0
    End Sub

    Private Sub llenar_tpvs_de(ByVal combo As ComboBox, ByVal local As Object, ByVal todas As String)
        combo.Items.Clear()
        combo.Items.Add(todas)
        For Each r As DataRow In tabla_sql("SELECT id, descripcion FROM TPV WHERE n_local = @p0 ORDER BY id", CStr(local)).Rows
            combo.Items.Add(r("id").ToString & " - " & r("descripcion").ToString)
        Next
        combo.SelectedIndex = 0
    End Sub

    Public Sub llenarTPV_list_apert(ByVal local As String)
        llenar_tpvs_de(aperturas_cajon.usuarioslistados, local, "Todas las TPV")
    End Sub

    Public Sub llenarTPV_list_vale(ByVal local As Object)
        llenar_tpvs_de(Filtro_busqueda_VALES.usuarioslistados, local, "0 - Todas las TPV")
    End Sub

    Public Sub llenarTPV_listfact(ByVal local As Object)
        llenar_tpvs_de(Filtro_busqueda_FACTURAS_DE_CLIENTES.usuarioslistados, local, "Todas las TPV")
    End Sub

    ''' <summary>
    ''' Fills aperturas_cajon's grid with the drawer openings of the chosen store, till and seller
    ''' (position 0 = all) between the two dates of the window (empty = no limit).
    ''' </summary>
    Public Sub showgrid_aper(ByVal local As String, ByVal tpv As String, ByVal vendedor As String)
        With aperturas_cajon
            Dim n_tpv As String = If(Val(tpv) > 0, codigo_de(.usuarioslistados.SelectedItem), "")
            Dim n_vend As String = If(Val(vendedor) > 0, .vendedor.SelectedItem.ToString, "")
            .DataGrid4.DataSource = tabla_sql("SELECT local, TPV, id_vendedor, vendedor, fecha, hora FROM APERTURA_DE_CAJON " &
                "WHERE (@p0 = '0' OR local = @p0) AND (@p1 = '' OR TPV = @p1) AND (@p2 = '' OR vendedor = @p2) " &
                "AND (@p3 = '' OR fecha >= @p3) AND (@p4 = '' OR fecha <= @p4) ORDER BY fecha, hora",
                If(local = "", "0", local), n_tpv, n_vend, .fechalistados1.Text, .fechalistados2.Text)
        End With
    End Sub

    ''' <summary>
    ''' Vouchers of the chosen store, till and seller ("0" or empty = all), used or not and cancelled
    ''' or not as ticked, between the filter's dates; shown in the voucher list that opened the filter.
    ''' </summary>
    Public Sub showgridval(ByVal local As String, ByVal tpv As String, ByVal vendedor As String, ByVal usado As String, ByVal anulado As String)
        Dim tabla = tabla_sql("SELECT n_vale, local, TPV, vendedor, cliente, fecha, importe_total, usado, anulado FROM VALES " &
            "WHERE (@p0 = '0' OR local = @p0) AND (@p1 = '0' OR TPV = @p1) AND (@p2 = '0' OR vendedor = @p2) " &
            "AND usado = @p3 AND anulado = @p4 AND (@p5 = '' OR fecha >= @p5) AND (@p6 = '' OR fecha <= @p6) ORDER BY fecha, n_vale",
            If(local, "0"), If(tpv, "0"), If(vendedor, "0"), usado, anulado,
            Filtro_busqueda_VALES.fechalistados1.Text, Filtro_busqueda_VALES.fechalistados2.Text)
        Dim rejilla = rejilla_abierta("Listado_VALES")
        If rejilla IsNot Nothing Then rejilla.DataSource = tabla
    End Sub

    ''' <summary>
    ''' Invoices of the chosen store and till (position 0 = all) and customer (entry 0 = all),
    ''' cancelled ones only when ticked, between the filter's dates; shown in FACTURAS_DE_CLIENTES_TPV.
    ''' </summary>
    Public Sub showgrid_FACTURAS_A_CLIENTES_CON_filtro(ByVal local As Integer, ByVal tpv As Integer, ByVal cliente As String, ByVal anuladas As CheckState)
        With Filtro_busqueda_FACTURAS_DE_CLIENTES
            Dim n_tpv As String = If(tpv > 0, codigo_de(.usuarioslistados.SelectedItem), "")
            Dim n_cli As String = If(.vendedor.SelectedIndex > 0, cliente, "")
            FACTURAS_DE_CLIENTES_TPV.DataGrid4.DataSource = tabla_sql("SELECT serie, n_factura, fecha, hora, local, TPV, cliente, base_imponible, importe_iva, importe, estado FROM FACTURAS " &
                "WHERE (@p0 = 0 OR local = @p0) AND (@p1 = '' OR TPV = @p1) AND (@p2 = '' OR cliente = @p2) " &
                "AND (@p3 = 1 OR IFNULL(estado, '') <> 'Anulada') AND (@p4 = '' OR fecha >= @p4) AND (@p5 = '' OR fecha <= @p5) ORDER BY fecha, n_factura",
                Math.Max(0, local), n_tpv, n_cli, If(anuladas = CheckState.Checked, 1, 0), .fechalistados1.Text, .fechalistados2.Text)
        End With
    End Sub

    ''' <summary>analisis_Saldos: every ticket, its ID in column 0.</summary>
    Public Sub showgridanalisis()
        analisis_Saldos.DataGrid4.DataSource = tabla_sql("SELECT ID, fecha, hora, cliente, nombre_cliente, tipo, f_pago, importe_total, importe_entregado_fp1, saldo_regalo FROM TICKETS ORDER BY ID")
    End Sub

    ''' <summary>
    ''' Gift credit for a top-up by the CONF_REC_GRAT rule of today (ID 1 Monday … 7 Sunday): when
    ''' in use and the time is within its hours, imp_rec_grat for every full cada_x_euros.
    ''' </summary>
    Private Function recarga_gratuita(ByVal importe As Double, ByVal momento As Date) As Double
        Dim dia As Integer = If(momento.DayOfWeek = DayOfWeek.Sunday, 7, CInt(momento.DayOfWeek))
        Dim t = tabla_sql("SELECT en_uso, h_desde, h_hasta, cada_x_euros, imp_rec_grat FROM CONF_REC_GRAT WHERE ID = @p0", dia)
        If t.Rows.Count = 0 Then Return 0
        Dim r = t.Rows(0)
        If r("en_uso").ToString <> "1" Then Return 0
        Dim hora As String = momento.ToString("HH:mm")
        If String.CompareOrdinal(hora, r("h_desde").ToString) < 0 Or String.CompareOrdinal(hora, r("h_hasta").ToString) > 0 Then Return 0
        Dim cada As Double = Val(Replace(r("cada_x_euros").ToString, ",", "."))
        Dim regalo As Double = Val(Replace(r("imp_rec_grat").ToString, ",", "."))
        If cada <= 0 Then Return 0
        Return Int(importe / cada) * regalo
    End Function

    ''' <summary>
    ''' Tops up a customer's balance: records a "Recarga" ticket of the till's session and the seller,
    ''' paid as tipo_pago, and adds the amount (and the gift credit of the free top-up rules) to the
    ''' customer.
    ''' </summary>
    Public Sub realizar_recarga(ByVal codigo As String, ByVal cliente As String, ByVal id_vendedor As String, ByVal vendedor As String, ByVal importe As String, ByVal tpv As String, ByVal local As String, ByVal tipo_pago As String)
        Dim imp As Double
        If Not Double.TryParse(importe, imp) OrElse imp = 0 Then
            MsgBox("Introduzca el importe a recargar")
            Exit Sub
        End If
        Dim cli = tabla_sql("SELECT saldo, saldo_regalo FROM CLIENTES WHERE id = @p0", codigo)
        If cli.Rows.Count = 0 Then
            MsgBox("Seleccione Cliente, por favor")
            Exit Sub
        End If
        Dim ahora As Date = Now
        Dim regalo As Double = recarga_gratuita(imp, ahora)
        Dim saldo As Double = Val(Replace(cli.Rows(0)("saldo").ToString, ",", ".")) + imp
        Dim saldo_regalo As Double = Val(Replace(cli.Rows(0)("saldo_regalo").ToString, ",", ".")) + regalo
        ' The till's open session (opened when it has none, as a closed sale leaves one), so that its cash count includes the top-up.
        If Not tiene_sesion_Abierta(tpv) Then abrir_sesion(tpv)
        Dim sesion As String = If(tiene_sesion_Abierta(tpv), n_d_sesion, "0")
        ejecutar_sql("INSERT INTO TICKETS (local, TPV, vendedor, cliente, nombre_cliente, f_pago, fecha, hora, importe_entregado_fp1, importe_total, tipo, saldo_regalo, sesion) " &
                     "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p8, 'Recarga', @p9, @p10)",
                     local, tpv, id_vendedor, codigo, cliente, tipo_pago, ahora.ToString("yyyy-MM-dd"), ahora.ToString("HH:mm:ss"), CStr(imp), CStr(regalo), sesion)
        ejecutar_sql("UPDATE CLIENTES SET saldo = @p0, saldo_regalo = @p1 WHERE id = @p2", CStr(saldo), CStr(saldo_regalo), codigo)
    End Sub

    ''' <summary>Saves the seller edited in listvend; "Si" also stores the chosen picture.</summary>
    Public Sub Modificar_CAMAREROS(ByVal id As String, ByVal archivo As String, ByVal nueva_imagen As String)
        With listvend
            ejecutar_sql("UPDATE CAMAREROS SET nombre = @p0, apellidos = @p1, email = @p2, telefono = @p3, usuario = @p4, password = @p5, n_tarjeta = @p6, " &
                         "activo = @p7, encargado = @p8, gestion = @p9, dtpva_m_mesas = @p10, dtpva_m_varios = @p11, dtpva_m_recargar = @p12, dtpva_m_mod_lin = @p13, " &
                         "direccion = @p14, poblacion = @p15, codigo = @p16, filename = @p17 WHERE id = @p18",
                         .nombre.Text, .apellidos.Text, .email.Text, .telefono.Text, .usuario.Text, .pw1.Text, .ntarjeta.Text,
                         If(.checkbox1.Checked, "1", "0"), If(.CheckBox2.Checked, "1", "0"), If(.CheckBox3.Checked, "1", "0"),
                         If(.CheckBox_dtpva_m_mesas.Checked, "1", "0"), If(.CheckBox_dtpva_m_varios.Checked, "1", "0"),
                         If(.CheckBox_dtpva_m_recargar.Checked, "1", "0"), If(.CheckBox_dtpva_m_mod_lin.Checked, "1", "0"),
                         .direcc.Text, .pobla.Text, .cod.Text, archivo, id)
        End With
        If nueva_imagen = "Si" Then
            Try
                ejecutar_sql("UPDATE CAMAREROS SET imagen = @p0 WHERE id = @p1", IO.File.ReadAllBytes(archivo), id)
            Catch ex As Exception
                gestion_de_error(ex.Message)
            End Try
        End If
    End Sub

    ''' <summary>Refills the sellers list window (vendedores, when open).</summary>
    Public Sub llenarvendedores()
        Dim rejilla = rejilla_abierta("vendedores")
        If rejilla IsNot Nothing Then rejilla.DataSource = tabla_sql("SELECT id, nombre, apellidos, telefono, email, activo, encargado FROM CAMAREROS ORDER BY id")
    End Sub

    ''' <summary>Menu "TPV y caja": the till and cash windows that no other window opens.</summary>
    Public Sub menu_tills_cash()
        Dim menu As New ToolStripMenuItem("TPV y caja") With {.Name = "menu_tills_cash"}
        Dim item = Sub(texto As String, accion As Action)
                       Dim m As New ToolStripMenuItem(texto)
                       AddHandler m.Click, Sub() accion()
                       menu.DropDownItems.Add(m)
                   End Sub
        item("TPV's", Sub()
                          llenarLOCALES()
                          showgrid3()
                          TPVs.Show()
                      End Sub)
        item("Seleccionar TPV de este puesto", Sub()
                                                   llenarLOCALES()
                                                   selecTPV.Show()
                                               End Sub)
        item("Display secundario", Sub() display_Secundario.Show())
        item("Aperturas de cajón", Sub()
                                       llenarLOCALES()
                                       aperturas_cajon.Show()
                                   End Sub)
        item("Conteo de monedas y billetes", Sub()
                                                 Conteo_monedas_billeteas_Arqueo.RESET_DATOS()
                                                 Conteo_monedas_billeteas_Arqueo.Show()
                                             End Sub)
        item("Facturas de clientes TPV", Sub() FACTURAS_DE_CLIENTES_TPV.Show())
        item("Factura de cliente (gestión)", Sub() alta_Factura_cliente_gestion.Show())
        item("Facturas recibidas", Sub() Facturas_recibidas.Show())
        item("Análisis de saldos", Sub() analisis_Saldos.Show())
        item("Recargar saldo de cliente", Sub()
                                              Dim codigo As String = InputBox("Código de cliente")
                                              If codigo = "" Then Exit Sub
                                              Dim t = tabla_sql("SELECT nombre, apellidos, saldo FROM CLIENTES WHERE id = @p0", codigo)
                                              recargar.codigo.Text = codigo
                                              If t.Rows.Count > 0 Then
                                                  recargar.cliente.Text = t.Rows(0)("nombre").ToString & " " & t.Rows(0)("apellidos").ToString
                                                  recargar.saldo.Text = t.Rows(0)("saldo").ToString
                                              End If
                                              recargar.Show()
                                          End Sub)
        item("Recargas gratuitas", Sub() recargas_gratuitas.Show())
        ' The ferry-ticket choice: v_e_1 (Más → Venta de billetes) sends the sale to the operator's web page and opens no window.
        item("Selección de billete", Sub() v_e_2.Show())
        MenuStrip1.Items.Add(menu)
    End Sub
End Class
