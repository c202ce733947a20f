''' <summary>
''' Tills, secondary display, drawer openings, coin count, voucher and invoice
''' filters, balance analysis, top-ups, sellers, the ferry-ticket window and the TicketBAI register.
''' </summary>
<Collection("programa")>
Public Class TillsCash

    ''' <summary>Clicks an item of Form1's "TPV y caja" menu.</summary>
    Private Sub Menu(texto As String)
        Ui(Sub()
               Dim m = CType(F.Form1.MenuStrip1.Items("menu_tills_cash"), ToolStripMenuItem)
               m.DropDownItems.Cast(Of ToolStripItem).First(Function(i) i.Text = texto).PerformClick()
           End Sub)
    End Sub

    ''' <summary>Clicks an item of a menu of Form1 by the menu's name.</summary>
    Private Sub MenuDe(menu As String, texto As String)
        Ui(Sub()
               Dim m = CType(F.Form1.MenuStrip1.Items(menu), ToolStripMenuItem)
               m.DropDownItems.Cast(Of ToolStripItem).First(Function(i) i.Text = texto).PerformClick()
           End Sub)
    End Sub

    ''' <summary>Answers the seller identification prompt (entrdat) with a card number.</summary>
    Private Sub Identificarse(tarjeta As String)
        Ui(Sub()
               F.entrdat.TextBox1.Text = tarjeta
               F.entrdat.Button1.PerformClick()
           End Sub)
    End Sub

    ''' <summary>Clicks without waiting: for buttons that open a modal dialog.</summary>
    Private Sub ClicSinEsperar(clic As Action)
        Ui(Sub() F.Form1.BeginInvoke(clic))
    End Sub

    Private Sub EsperarA(condicion As Func(Of Boolean), Optional que As String = "la ventana no llegó a mostrarse")
        For i = 1 To 100
            If Ui(condicion) Then Exit Sub
            Esperar(100)
        Next
        Assert.True(False, que)
    End Sub

    ''' <summary>
    ''' Opens a modal dialog with a posted click, drives it with later steps and waits until
    ''' ShowDialog has returned and the program has enabled the windows behind it again.
    ''' </summary>
    Private Sub Dialogo(clic As Action, abierto As Func(Of Boolean), manejar As Action)
        Dim cerrado = False
        ClicSinEsperar(Sub()
                           clic()
                           cerrado = True
                       End Sub)
        EsperarA(abierto)
        manejar()
        EsperarA(Function() cerrado, "el diálogo no terminó")
        Esperar(300)
    End Sub

    Private Function Indice(combo As Func(Of ComboBox), codigo As String) As Integer
        Return Ui(Function() combo().Items.Cast(Of Object).ToList().FindIndex(Function(x) x.ToString.StartsWith(codigo & " ")))
    End Function

    Private Function NMensajes() As Integer
        SyncLock Mensajes
            Return Mensajes.Count
        End SyncLock
    End Function

    ' True when a message box (closed by the test program) was shown since count n.
    Private Function HuboMensaje(n As Integer) As Boolean
        Esperar(500)
        Return NMensajes() > n
    End Function

    Private Sub Locales()
        Ejecutar("INSERT INTO LOCALES (id, descripcion) VALUES (1, 'Local uno'), (2, 'Local dos') ON DUPLICATE KEY UPDATE id = id")
    End Sub

    <Fact>
    Sub Tpvs_alta_modificacion_y_tpv_del_puesto()
        Locales()
        Ejecutar("INSERT INTO FAMILIAS (id, descripcion) VALUES (9101, 'Bebidas') ON DUPLICATE KEY UPDATE id = id")
        ' Price tables of tills left by an earlier run (only existing ones: a DROP of a missing
        ' table answers with a warning that the client library can't read).
        Dim viejas = Valor("SELECT CONVERT(GROUP_CONCAT(t.table_name) USING utf8mb4) FROM information_schema.tables t JOIN TPV ON LOWER(t.table_name) = CONCAT('t_tarifas_', TPV.id) WHERE t.table_schema = DATABASE() AND TPV.descripcion LIKE 'PruebaTC%'")
        If Not IsDBNull(viejas) Then
            For Each t In viejas.ToString.Split(","c)
                Ejecutar("DROP TABLE `" & t & "`")
            Next
        End If
        Ejecutar("DELETE FROM TPV WHERE descripcion LIKE 'PruebaTC%'")
        Menu("TPV's")
        Assert.True(Ui(Function() F.TPVs.Visible))
        Dim codigos As New List(Of String)
        ' Two tills in one run: the default edition sets no limit on their number.
        For Each desc In {"PruebaTC Terraza", "PruebaTC Barra"}
            Dialogo(Sub() F.TPVs.ToolStripMenuItem1.PerformClick(), Function() F.alta_TPVs.Visible,
                    Sub()
                        ' Default edition: the paid-tier option stays off and the notice shows.
                        Assert.DoesNotContain(Ui(Function() LANMETO.My.Settings.Tipo_licencia), {"Professional", "Demo"})
                        Assert.True(Ui(Function() F.alta_TPVs.aviso_version.Visible))
                        Assert.False(Ui(Function() F.alta_TPVs.es_Serv_bolsa.Enabled))
                        Dim fam = Indice(Function() F.alta_TPVs.ComboBox2, "9101")
                        codigos.Add(Ui(Function() F.alta_TPVs.codseccion.Text))
                        Dim n1 = NMensajes()
                        Ui(Sub()
                               F.alta_TPVs.depsec.SelectedIndex = 2
                               F.alta_TPVs.descseccion.Text = ""
                               F.alta_TPVs.ComboBox1.SelectedIndex = 3
                               F.alta_TPVs.ComboBox2.SelectedIndex = fam
                               F.alta_TPVs.TextBox1.Text = "5"
                               F.alta_TPVs.guarsec.PerformClick()
                           End Sub)
                        Assert.True(HuboMensaje(n1))
                        Assert.Equal(0L, Valor("SELECT COUNT(*) FROM TPV WHERE id=@p0", codigos.Last()))
                        Ui(Sub()
                               F.alta_TPVs.descseccion.Text = desc
                               F.alta_TPVs.guarsec.PerformClick()
                           End Sub)
                    End Sub)
        Next
        Assert.Equal(CInt(codigos(0)) + 1, CInt(codigos(1)))
        Assert.Equal("2", Valor("SELECT n_local FROM TPV WHERE id=@p0", codigos(1)))
        Assert.Equal(168L, Valor("SELECT COUNT(*) FROM T_TARIFAS_" & CInt(codigos(1)) & " WHERE tarifa='3' AND familia='9101' AND dto='5'"))
        ' Change: a click on the second till's row picks it; MOD_TPV loads it by its timer.
        Ui(Sub()
               Dim fila = F.TPVs.DataGrid4.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value.ToString = codigos(1)).Index
               GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.TPVs.DataGrid4, {New DataGridViewCellEventArgs(1, fila)})
           End Sub)
        Dialogo(Sub() F.TPVs.ToolStripMenuItem2.PerformClick(), Function() F.MOD_TPV.Visible AndAlso F.MOD_TPV.descripcion.Text = "PruebaTC Barra",
                Sub()
                    Assert.Equal(2, Ui(Function() F.MOD_TPV.local.SelectedIndex))
                    Dim n3 = NMensajes()
                    Ui(Sub()
                           F.MOD_TPV.descripcion.Text = ""
                           F.MOD_TPV.Button5.PerformClick()
                       End Sub)
                    Assert.True(HuboMensaje(n3))
                    Ui(Sub()
                           F.MOD_TPV.descripcion.Text = "PruebaTC Barra 2"
                           F.MOD_TPV.local.SelectedIndex = 1
                           F.MOD_TPV.eur_punt.Text = "20"
                           F.MOD_TPV.Button5.PerformClick()
                       End Sub)
                End Sub)
        Assert.Equal("PruebaTC Barra 2|1|20", Valor("SELECT CONCAT_WS('|', descripcion, n_local, euros_punto) FROM TPV WHERE id=@p0", codigos(1)))
        Dim enLista = Ui(Function() F.TPVs.DataGrid4.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value.ToString).ToList())
        Assert.Contains("PruebaTC Terraza", enLista)
        Assert.Contains("PruebaTC Barra 2", enLista)
        ' Choose the till of this station: first without a store (refused), then the changed till.
        Dim antes = Ui(Function() {LANMETO.My.Settings.n_tpv, LANMETO.My.Settings.n_local})
        Try
            Menu("Seleccionar TPV de este puesto")
            Dim n4 = NMensajes()
            Ui(Sub()
                   F.selecTPV.depsec.SelectedIndex = 0
                   F.selecTPV.Button1.PerformClick()
               End Sub)
            Assert.True(HuboMensaje(n4))
            Ui(Sub() F.selecTPV.depsec.SelectedIndex = 1)
            Dim i = Indice(Function() F.selecTPV.ComboBox1, codigos(1))
            Ui(Sub()
                   F.selecTPV.ComboBox1.SelectedIndex = i
                   F.selecTPV.Button1.PerformClick()
               End Sub)
            Assert.Equal(codigos(1), Ui(Function() F.Form1.ntpv.Text))
            Assert.Equal(codigos(1), Valor("SELECT VALOR FROM CONFIGURACION WHERE id='s_tp.dp'"))
            Assert.False(Ui(Function() F.selecTPV.Visible))
        Finally
            Ui(Sub()
                   LANMETO.My.Settings.n_tpv = antes(0)
                   LANMETO.My.Settings.n_local = antes(1)
                   LANMETO.My.Settings.Save()
                   F.Form1.ntpv.Text = antes(0)
                   F.Form1.Nlocal.Text = antes(1)
               End Sub)
        End Try
    End Sub

    <Fact>
    Sub Display_secundario_muestra_el_total()
        Menu("Display secundario")
        Ui(Sub() F.display_Secundario.total.Text = "12,50")
        Assert.True(Ui(Function() F.display_Secundario.Visible))
        Assert.Equal("12,50", Ui(Function() F.display_Secundario.total.Text))
        Ui(Sub() F.display_Secundario.Hide())
    End Sub

    <Fact>
    Sub Aperturas_de_cajon_lista_las_del_filtro()
        Locales()
        Ejecutar("REPLACE INTO TPV (id, descripcion, n_local) VALUES (9802, 'PruebaTC Cajon', '2')")
        Ejecutar("DELETE FROM APERTURA_DE_CAJON WHERE TPV='9802'")
        Ejecutar("INSERT INTO APERTURA_DE_CAJON (local,TPV,id_vendedor,vendedor,fecha,hora) VALUES ('2','9802','1','Ana','2024/03/01','10:00:00'), ('2','9802','2','Luis','2024/03/02','11:00:00'), ('2','9802','1','Ana','2024/04/01','12:00:00')")
        Menu("Aperturas de cajón")
        Ui(Sub() F.aperturas_cajon.ComboBox1.SelectedIndex = 2)
        Dim i = Indice(Function() F.aperturas_cajon.usuarioslistados, "9802")
        Ui(Sub()
               F.aperturas_cajon.usuarioslistados.SelectedIndex = i
               F.aperturas_cajon.fechalistados1.Text = "2024-03-01"
               F.aperturas_cajon.fechalistados2.Text = "2024-03-31"
               F.aperturas_cajon.Button1.PerformClick()
           End Sub)
        Dim filas = Ui(Function() F.aperturas_cajon.DataGrid4.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("vendedor").Value.ToString).ToList())
        Assert.Equal({"Ana", "Luis"}, filas)
        Assert.True(Ui(Function() F.aperturas_cajon.Button2.Enabled))
    End Sub

    <Fact>
    Sub Abrir_cajon_desde_el_TPV_queda_registrado_y_listado()
        Ejecutar("REPLACE INTO CAMAREROS (id,nombre,apellidos,telefono,email,fechaalta,usuario,password,n_tarjeta,filename,activo,encargado,gestion,codigo,direccion,dtpva_m_mesas,dtpva_m_mod_lin,dtpva_m_recargar,dtpva_m_varios,poblacion) " &
                 "VALUES (9311,'PruebaTC Eva','Sanz','600','e@b.c','2024-01-01','eva','1','TC9311','','1','0','0','','','0','0','0','0','')")
        Ejecutar("DELETE FROM APERTURA_DE_CAJON WHERE id_vendedor='9311'")
        Dim antes = Ui(Function() LANMETO.My.Settings.guardar_Aperturas_cajon)
        Try
            ' The option "Registrar Aperturas de Cajon" (opciones.CheckBox23): the options window
            ' builds no controls yet, so its setting is set as its box sets it.
            Ui(Sub() LANMETO.My.Settings.guardar_Aperturas_cajon = "1")
            ' Venta → TPV: the sales screen asks first who sells; an unknown card is asked again.
            Ui(Sub() If Application.OpenForms.OfType(Of LANMETO.TPV).Any() Then F.TPV.Close())
            Dialogo(Sub() MenuDe("menu_tpv", "TPV"), Function() F.entrdat.Visible,
                    Sub()
                        Identificarse("TC0000")
                        EsperarA(Function() F.entrdat.Visible AndAlso F.entrdat.Label1.Text.EndsWith("Incorrecta"))
                        Identificarse("TC9311")
                    End Sub)
            EsperarA(Function() F.TPV.Visible)
            Assert.Equal("PruebaTC Eva", Ui(Function() F.TPV.Nvend.Text))
            ' "Abrir Cajon": the opening is recorded, then the seller is asked again.
            Dialogo(Sub() F.TPV.Button13.PerformClick(), Function() F.entrdat.Visible, Sub() Identificarse("TC9311"))
            ' The till of this station, the seller and today.
            Dim tpv = Ui(Function() F.Form1.ntpv.Text)
            Assert.Equal(tpv & "|PruebaTC Eva|" & Format(Today, "yyyy-MM-dd"),
                         Valor("SELECT CONCAT_WS('|', TPV, vendedor, fecha) FROM APERTURA_DE_CAJON WHERE id_vendedor='9311'"))
            Ui(Sub() F.TPV.Hide())
            ' TPV y caja → Aperturas de cajón lists it.
            Menu("Aperturas de cajón")
            Ui(Sub()
                   F.aperturas_cajon.ComboBox1.SelectedIndex = 0
                   F.aperturas_cajon.fechalistados1.Text = Format(Today, "yyyy-MM-dd")
                   F.aperturas_cajon.fechalistados2.Text = Format(Today, "yyyy-MM-dd")
                   F.aperturas_cajon.Button1.PerformClick()
               End Sub)
            Dim filas = Ui(Function() F.aperturas_cajon.DataGrid4.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("vendedor").Value.ToString).ToList())
            Assert.Contains("PruebaTC Eva", filas)
        Finally
            Ui(Sub()
                   LANMETO.My.Settings.guardar_Aperturas_cajon = antes
                   LANMETO.My.Settings.Save()
               End Sub)
        End Try
    End Sub

    <Fact>
    Sub Conteo_de_monedas_pasa_el_importe_a_la_caja()
        Menu("Conteo de monedas y billetes")
        Dim n4 = NMensajes()
        Ui(Sub()
               ' Zero in the box asks for confirmation; the dialog is closed, so nothing is passed on.
               F.intro_imp_caja.TextBox1.Text = "sin contar"
               F.Conteo_monedas_billeteas_Arqueo.Button2.PerformClick()
           End Sub)
        Assert.True(HuboMensaje(n4))
        Assert.Equal("sin contar", Ui(Function() F.intro_imp_caja.TextBox1.Text))
        Ui(Sub()
               F.Conteo_monedas_billeteas_Arqueo.m_1.Text = "3"
               F.Conteo_monedas_billeteas_Arqueo.M_7.Text = "4"
               F.Conteo_monedas_billeteas_Arqueo.B_2.Text = "2"
               F.Conteo_monedas_billeteas_Arqueo.Button3.PerformClick()
               F.Conteo_monedas_billeteas_Arqueo.Button2.PerformClick()
           End Sub)
        Assert.Equal("24,03", Ui(Function() F.intro_imp_caja.TextBox1.Text))
        Assert.False(Ui(Function() F.Conteo_monedas_billeteas_Arqueo.Visible))
    End Sub

    <Fact>
    Sub Conteo_de_monedas_con_una_cuenta_borrada_no_la_suma()
        Menu("Conteo de monedas y billetes")
        Ui(Sub()
               F.Conteo_monedas_billeteas_Arqueo.M_7.Text = "4"
               F.Conteo_monedas_billeteas_Arqueo.B_2.Text = "2"
               F.Conteo_monedas_billeteas_Arqueo.B_2.Text = ""
           End Sub)
        Assert.Equal(4.0, CDbl(Ui(Function() F.Conteo_monedas_billeteas_Arqueo.tot.Text)), 2)
        Ui(Sub() F.Conteo_monedas_billeteas_Arqueo.Hide())
    End Sub

    <Fact>
    Sub Conteo_de_monedas_con_punto_decimal_cuenta_centimos()
        Menu("Conteo de monedas y billetes")
        Dim cultura = Ui(Function() Threading.Thread.CurrentThread.CurrentCulture)
        Try
            Ui(Sub()
                   Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
                   F.Conteo_monedas_billeteas_Arqueo.m_1.Text = "3"
               End Sub)
            Assert.Equal("0.03", Ui(Function() F.Conteo_monedas_billeteas_Arqueo.tot.Text))
        Finally
            Ui(Sub()
                   Threading.Thread.CurrentThread.CurrentCulture = cultura
                   F.Conteo_monedas_billeteas_Arqueo.Hide()
               End Sub)
        End Try
    End Sub

    <Fact>
    Sub Filtro_de_vales_devuelve_los_vales_que_cumplen()
        Locales()
        Ejecutar("REPLACE INTO TPV (id, descripcion, n_local) VALUES (9803, 'PruebaTC Vales', '1')")
        Ejecutar("DELETE FROM VALES WHERE TPV='9803'")
        Ejecutar("INSERT INTO VALES (n_vale,local,TPV,sesion,vendedor,cliente,fecha,importe_total,usado,anulado,ilimitado) VALUES " &
                 "('TC1','1','9803','1','7','0','2024-05-02','10','0','0','0'), ('TC2','1','9803','1','7','0','2024-05-03','20','0','0','0'), ('TC3','1','9803','1','7','0','2024-05-03','30','1','0','0')")
        ' Más → Listado de vales; its menu "Filtro de Busqueda" opens the filter as a dialog.
        MenuDe("menu_mas", "Listado de vales")
        Dialogo(Sub() F.Listado_VALES.FiltroToolStripMenuItem.PerformClick(), Function() F.Filtro_busqueda_VALES.Visible,
                Sub()
                    Ui(Sub() F.Filtro_busqueda_VALES.ComboBox1.SelectedIndex = Indice(Function() F.Filtro_busqueda_VALES.ComboBox1, "1"))
                    Dim i = Indice(Function() F.Filtro_busqueda_VALES.usuarioslistados, "9803")
                    Ui(Sub()
                           F.Filtro_busqueda_VALES.usuarioslistados.SelectedIndex = i
                           F.Filtro_busqueda_VALES.fechalistados1.Text = "2024-05-01"
                           F.Filtro_busqueda_VALES.fechalistados2.Text = "2024-05-31"
                           F.Filtro_busqueda_VALES.Button1.PerformClick()
                       End Sub)
                End Sub)
        Dim vales = Ui(Function() F.Listado_VALES.DataGrid4.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells("n_vale").Value.ToString).ToList())
        Assert.Equal({"TC1", "TC2"}, vales)
        Assert.False(Ui(Function() F.Filtro_busqueda_VALES.Visible))
        Ui(Sub() F.Listado_VALES.Hide())
    End Sub

    <Fact>
    Sub Filtro_de_facturas_lista_y_suma_las_facturas()
        Locales()
        Ejecutar("REPLACE INTO TPV (id, descripcion, n_local) VALUES (9804, 'PruebaTC Facturas', '2')")
        Ejecutar("DELETE FROM FACTURAS WHERE TPV='9804'")
        Ejecutar("INSERT INTO FACTURAS (estado,local,TPV,cliente,fecha,hora,base_imponible,importe_iva,importe,serie,n_factura) VALUES " &
                 "('Cerrada','2','9804','Eva Ruiz','2024-06-01','10:00','10','2,1','12,1','T','1'), ('Cerrada','2','9804','Eva Ruiz','2024-06-02','10:00','20','4,2','24,2','T','2'), ('Anulada','2','9804','Eva Ruiz','2024-06-03','10:00','5','1,05','6,05','T','3')")
        Menu("Facturas de clientes TPV")
        ClicSinEsperar(Sub() F.FACTURAS_DE_CLIENTES_TPV.Button1.PerformClick())
        EsperarA(Function() F.Filtro_busqueda_FACTURAS_DE_CLIENTES.Visible)
        Ui(Sub() F.Filtro_busqueda_FACTURAS_DE_CLIENTES.ComboBox1.SelectedIndex = 2)
        Dim i = Indice(Function() F.Filtro_busqueda_FACTURAS_DE_CLIENTES.usuarioslistados, "9804")
        Ui(Sub()
               F.Filtro_busqueda_FACTURAS_DE_CLIENTES.usuarioslistados.SelectedIndex = i
               F.Filtro_busqueda_FACTURAS_DE_CLIENTES.CheckBox1.Checked = False
               F.Filtro_busqueda_FACTURAS_DE_CLIENTES.Button1.PerformClick()
           End Sub)
        EsperarA(Function() Not F.Filtro_busqueda_FACTURAS_DE_CLIENTES.Visible)
        Assert.Equal(2, Ui(Function() F.FACTURAS_DE_CLIENTES_TPV.DataGrid4.Rows.Count))
        Assert.Equal("36,30", Ui(Function() F.FACTURAS_DE_CLIENTES_TPV.totimp.Text))
    End Sub

    <Fact>
    Sub Analisis_de_saldos_cuadra_recargas_consumos_y_saldos()
        Ejecutar("REPLACE INTO CLIENTES (id, nombre, apellidos, saldo, saldo_regalo) VALUES (9901, 'Saldo', 'Prueba', '15', '1')")
        Ejecutar("INSERT INTO TICKETS (cliente, f_pago, fecha, tipo, importe_total, importe_entregado_fp1, saldo_regalo) VALUES ('9901','Contado','2024-07-01','Recarga','20','20','0'), ('9901','Tarjeta','2024-07-02','Venta','5','5','0')")
        Menu("Análisis de saldos")
        Ui(Sub() F.analisis_Saldos.Button1.PerformClick())
        Dim recargado = CDbl(Valor("SELECT IFNULL(SUM(importe_total),0) FROM TICKETS WHERE tipo='Recarga'"))
        Dim saldos = CDbl(Valor("SELECT IFNULL(SUM(REPLACE(saldo, ',', '.')),0) FROM CLIENTES"))
        Assert.Equal(recargado, CDbl(Ui(Function() F.analisis_Saldos.impre.Text)))
        Assert.Equal(saldos, CDbl(Ui(Function() F.analisis_Saldos.impsal.Text)), 6)
        Assert.Equal(CDbl(Ui(Function() F.analisis_Saldos.impre.Text)) - (CDbl(Ui(Function() F.analisis_Saldos.impcom.Text)) + saldos), CDbl(Ui(Function() F.analisis_Saldos.descu.Text)), 6)
        Assert.Equal(Valor("SELECT COUNT(*) FROM CLIENTES").ToString, Ui(Function() F.analisis_Saldos.ncli.Text))
    End Sub

    <Fact>
    Sub Analisis_de_saldos_da_por_error_un_descuadre_grande_en_negativo()
        ' A balance that no top-up covers: the shortfall is far below zero, not a rounding matter.
        Ejecutar("REPLACE INTO CLIENTES (id, nombre, apellidos, saldo, saldo_regalo) VALUES (9902, 'Saldo', 'Sin recarga', '100000', '0')")
        Ejecutar("INSERT INTO TICKETS (cliente, f_pago, fecha, tipo, importe_total, importe_entregado_fp1, saldo_regalo) VALUES ('9902','Contado','2024-07-03','Venta','1','1','0')")
        Try
            Menu("Análisis de saldos")
            Ui(Sub() F.analisis_Saldos.Button1.PerformClick())
            Assert.True(CDbl(Ui(Function() F.analisis_Saldos.descu.Text)) <= -1)
            Assert.Equal("¡¡ Error en el redondeo de decimales !!", Ui(Function() F.analisis_Saldos.como.Text))
        Finally
            Ejecutar("DELETE FROM CLIENTES WHERE id = 9902")
            Ejecutar("DELETE FROM TICKETS WHERE cliente = '9902'")
        End Try
    End Sub

    <Fact>
    Sub Recargas_y_recargas_gratuitas()
        Dim hoy As Integer = If(Today.DayOfWeek = DayOfWeek.Sunday, 7, CInt(Today.DayOfWeek))
        Dim conf = Valor("SELECT CONCAT_WS('|', en_uso, h_desde, h_hasta, cada_x_euros, imp_rec_grat) FROM CONF_REC_GRAT WHERE ID=@p0", hoy).ToString.Split("|"c)
        Try
            ' Free top-up rules: every day the same here, 2 € of gift for every 10 € topped up.
            Menu("Recargas gratuitas")
            Dim n5 = NMensajes()
            Ui(Sub()
                   With F.recargas_gratuitas
                       For Each d In {"l", "m", "x", "j", "v", "s", "d"}
                           CType(.Controls.Find("usa_" & d, True)(0), CheckBox).Checked = True
                           .Controls.Find("hd_" & d, True)(0).Text = "00:00"
                           .Controls.Find("hh_" & d, True)(0).Text = "23:59"
                           .Controls.Find("e_r_" & d, True)(0).Text = "10,00"
                           .Controls.Find("r_g_" & d, True)(0).Text = "2,00"
                       Next
                       .Button2.PerformClick()
                   End With
               End Sub)
            Assert.True(HuboMensaje(n5))
            Assert.Equal("10,00", Valor("SELECT cada_x_euros FROM CONF_REC_GRAT WHERE ID=@p0", hoy))
            Ejecutar("REPLACE INTO CLIENTES (id, nombre, apellidos, saldo, saldo_regalo) VALUES (9902, 'Rec', 'Prueba', '5', '0')")
            Ejecutar("DELETE FROM TICKETS WHERE cliente='9902'")
            Dim n6 = NMensajes()
            Ui(Sub()
                   F.recargar.Show()
                   F.recargar.codigo.Text = "9902"
                   F.recargar.TextBox1.Text = ""
                   F.recargar.Button31.PerformClick()
               End Sub)
            Assert.True(HuboMensaje(n6))
            Ui(Sub()
                   F.recargar.Show()
                   F.recargar.codigo.Text = "9902"
                   F.recargar.Button37.PerformClick()
                   F.recargar.Button33.PerformClick()
                   F.recargar.RadioButton2.Checked = True
                   F.recargar.Button31.PerformClick()
               End Sub)
            Assert.Equal(18.0, CDbl(Valor("SELECT saldo FROM CLIENTES WHERE id=9902")))
            Assert.Equal(2.0, CDbl(Valor("SELECT saldo_regalo FROM CLIENTES WHERE id=9902")))
            Assert.Equal("Recarga|TC|13", Valor("SELECT CONCAT_WS('|', tipo, f_pago, importe_total) FROM TICKETS WHERE cliente='9902'"))
            Assert.Equal("Contado", Ui(Function() F.recargar.tipo_pago))
        Finally
            Ejecutar("UPDATE CONF_REC_GRAT SET en_uso=@p0, h_desde=@p1, h_hasta=@p2, cada_x_euros=@p3, imp_rec_grat=@p4 WHERE ID=@p5", conf(0), conf(1), conf(2), conf(3), conf(4), hoy)
        End Try
    End Sub

    <Fact>
    Sub Recarga_cancelada_no_pasa_a_la_siguiente()
        Ejecutar("REPLACE INTO CLIENTES (id, nombre, apellidos, saldo, saldo_regalo) VALUES (9903, 'Rec', 'Cancelada', '5', '0')")
        Ejecutar("DELETE FROM TICKETS WHERE cliente='9903'")
        Ui(Sub()
               ' 5 typed on the keypad, then Cancelar.
               F.recargar.Show()
               F.recargar.codigo.Text = "9903"
               F.recargar.TextBox1.Text = ""
               F.recargar.Button39.PerformClick()
               F.recargar.Button1.PerformClick()
               ' The next top-up: 13.
               F.recargar.Show()
               F.recargar.codigo.Text = "9903"
               F.recargar.Button37.PerformClick()
               F.recargar.Button33.PerformClick()
               F.recargar.Button31.PerformClick()
           End Sub)
        Assert.Equal("Recarga|13", Valor("SELECT CONCAT_WS('|', tipo, importe_total) FROM TICKETS WHERE cliente='9903'"))
        Ejecutar("DELETE FROM TICKETS WHERE cliente='9903'")
        Ejecutar("DELETE FROM CLIENTES WHERE id = 9903")
    End Sub

    <Fact>
    Sub Listvend_guarda_el_vendedor()
        Ejecutar("REPLACE INTO CAMAREROS (id,nombre,apellidos,telefono,email,fechaalta,usuario,password,n_tarjeta,filename,activo,encargado,gestion,codigo,direccion,dtpva_m_mesas,dtpva_m_mod_lin,dtpva_m_recargar,dtpva_m_varios,poblacion) " &
                 "VALUES (9301,'Ana','Gil','600','a@b.c','2024-01-01','ana','1','','','1','0','0','','','0','0','0','0','')")
        ' Más → Vendedores: a click on the seller's row, then its menu "Modificar" opens listvend as a dialog.
        MenuDe("menu_mas", "Vendedores")
        Ui(Sub()
               Dim fila = F.vendedores.DataGrid4.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value.ToString = "9301").Index
               GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.vendedores.DataGrid4, {New DataGridViewCellEventArgs(1, fila)})
           End Sub)
        Dialogo(Sub() F.vendedores.Modificar.PerformClick(), Function() F.listvend.Visible AndAlso F.listvend.nombre.Text = "Ana",
                Sub()
                    Ui(Sub()
                           F.listvend.nombre.Text = "Ana María"
                           F.listvend.ntarjeta.Text = "%1234_"
                           F.listvend.CheckBox2.Checked = True
                           F.listvend.guar.PerformClick()
                       End Sub)
                End Sub)
        Assert.Equal("Ana María|1234|1", Valor("SELECT CONCAT_WS('|', nombre, n_tarjeta, encargado) FROM CAMAREROS WHERE id=9301"))
        Assert.False(Ui(Function() F.listvend.Visible))
        Assert.Contains("Ana María", Ui(Function() F.vendedores.DataGrid4.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value.ToString).ToList()))
        Ui(Sub() F.vendedores.Hide())
    End Sub

    <Fact>
    Sub Listvend_no_pone_a_un_vendedor_la_foto_del_anterior()
        For Each id In {9302, 9303}
            Ejecutar("REPLACE INTO CAMAREROS (id, nombre, fechaalta, activo) VALUES (@p0, @p1, '2024-01-01', '1')", id, "Foto" & id)
        Next
        Dim foto = IO.Path.Combine(IO.Path.GetTempPath(), "listvend-foto.jpg")
        IO.File.WriteAllBytes(foto, {1, 2, 3, 4})
        MenuDe("menu_mas", "Vendedores")
        ' Two sellers saved in turn: the first with a picture chosen (the file window leaves its
        ' name), the second as it is.
        For Each id In {9302, 9303}
            Ui(Sub()
                   Dim fila = F.vendedores.DataGrid4.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value.ToString = id.ToString).Index
                   GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.vendedores.DataGrid4, {New DataGridViewCellEventArgs(1, fila)})
               End Sub)
            Dialogo(Sub() F.vendedores.Modificar.PerformClick(), Function() F.listvend.Visible AndAlso F.listvend.nombre.Text = "Foto" & id,
                    Sub()
                        Ui(Sub()
                               If id = 9302 Then F.listvend.OpenFileDialog1.FileName = foto
                               F.listvend.guar.PerformClick()
                           End Sub)
                    End Sub)
        Next
        Assert.Equal(1L, CLng(Valor("SELECT COUNT(*) FROM CAMAREROS WHERE id=9302 AND imagen IS NOT NULL")))
        Assert.Equal(0L, CLng(Valor("SELECT COUNT(*) FROM CAMAREROS WHERE id=9303 AND imagen IS NOT NULL")))
        Ejecutar("DELETE FROM CAMAREROS WHERE id IN (9302, 9303)")
        Ui(Sub() F.vendedores.Hide())
    End Sub

    <Fact>
    Sub Alta_de_vendedor_no_pasa_sus_permisos_al_siguiente()
        Ejecutar("DELETE FROM CAMAREROS WHERE usuario IN ('altaTC1', 'altaTC2')")
        MenuDe("menu_mas", "Vendedores")
        ' Two sellers registered in turn: the first inactive, manager and with management access,
        ' the second with its boxes as the window shows them.
        For Each usuario In {"altaTC1", "altaTC2"}
            Dialogo(Sub() F.vendedores.Button1.PerformClick(), Function() F.alta_vendedor.Visible,
                    Sub()
                        Ui(Sub()
                               With F.alta_vendedor
                                   .usuario.Text = usuario : .nombrealta.Text = usuario
                                   .pw1.Text = "1" : .pw2.Text = "1"
                                   If usuario = "altaTC1" Then
                                       .CheckBox1.Checked = False : .CheckBox2.Checked = True : .CheckBox3.Checked = True
                                   End If
                                   Venta.Clic(.Button1)
                               End With
                           End Sub)
                    End Sub)
        Next
        Ui(Sub() F.vendedores.Hide())
        Dim permisos = {"altaTC1", "altaTC2"}.Select(Function(u) CStr(Valor("SELECT CONCAT_WS('|', activo, encargado, gestion) FROM CAMAREROS WHERE usuario = @p0", u))).ToList()
        Ejecutar("DELETE FROM CAMAREROS WHERE usuario IN ('altaTC1', 'altaTC2')")
        Assert.Equal({"0|1|1", "1|0|0"}, permisos)
    End Sub

    <Fact>
    Sub Vendedor_se_borra_con_el_idioma_ingles()
        Ejecutar("REPLACE INTO CAMAREROS (id, nombre, fechaalta, activo) VALUES (9304, 'Borrar', '2024-01-01', '1')")
        MenuDe("menu_mas", "Vendedores")
        Dim idioma = Ui(Function() LANMETO.My.Settings.idioma)
        ContestarSi = True
        Try
            Ui(Sub()
                   LANMETO.My.Settings.idioma = "3"
                   Dim fila = F.vendedores.DataGrid4.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value.ToString = "9304").Index
                   GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.vendedores.DataGrid4, {New DataGridViewCellEventArgs(1, fila)})
                   F.vendedores.EliminarToolStripMenuItem.PerformClick()
               End Sub)
        Finally
            ContestarSi = False
            Ui(Sub() LANMETO.My.Settings.idioma = idioma)
        End Try
        Ui(Sub() F.vendedores.Hide())
        Assert.Equal(0L, CLng(Valor("SELECT COUNT(*) FROM CAMAREROS WHERE id=9304")))
    End Sub

    <Fact>
    Sub Ventanas_sin_codigo_abren_y_cierran()
        Menu("Facturas recibidas")
        Menu("Factura de cliente (gestión)")
        Menu("Selección de billete")
        Assert.True(Ui(Function() F.Facturas_recibidas.Visible AndAlso F.alta_Factura_cliente_gestion.Visible AndAlso F.v_e_2.Visible))
        Ui(Sub()
               F.Facturas_recibidas.Close()
               F.alta_Factura_cliente_gestion.Close()
               F.v_e_2.Close()
           End Sub)
        Assert.False(Ui(Function() F.v_e_2.Visible))
    End Sub

    <Fact>
    Sub Registro_tbai_lee_la_respuesta()
        Dim xml = "<registro_tbai><SerieFactura>7</SerieFactura><NumFactura>12</NumFactura><EstadoRegistro>Correcto</EstadoRegistro></registro_tbai>"
        Dim r = CType(New Xml.Serialization.XmlSerializer(GetType(registro_tbai)).Deserialize(New IO.StringReader(xml)), registro_tbai)
        Assert.Equal("Correcto", r.EstadoRegistro)
        Assert.Equal("12", r.elnumerofactura)
    End Sub
End Class
