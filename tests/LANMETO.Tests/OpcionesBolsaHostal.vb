''' <summary>The options window's saved values, the price board and the hostel's check-in.</summary>
<Collection("programa")>
Public Class OpcionesBolsaHostal

    Friend Shared Function Menu(texto As String) As ToolStripMenuItem
        Return F.Form1.MenuStrip1.Items.Cast(Of ToolStripItem).OfType(Of ToolStripMenuItem).
            SelectMany(Function(m) m.DropDownItems.OfType(Of ToolStripMenuItem)).First(Function(m) m.Text = texto)
    End Function

    Friend Shared Sub EsperarA(condicion As Func(Of Boolean), que As String, Optional segundos As Integer = 10)
        Dim fin = Now.AddSeconds(segundos)
        Do Until Ui(condicion)
            If Now > fin Then Assert.True(False, que)
            Esperar(200)
        Loop
    End Sub

    ''' <summary>A click as the user does it (a window a dialog has just left stays disabled under Mono).</summary>
    Private Shared Sub Clic(boton As Button)
        GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(boton, {EventArgs.Empty})
    End Sub

    ''' <summary>A key pressed on a window (its KeyDown handler).</summary>
    Private Shared Sub Tecla(ventana As Form, teclas As Keys)
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ventana, {New KeyEventArgs(teclas)})
    End Sub

    <Fact>
    Sub Pantalla_bolsa_muestra_los_articulos_de_la_bolsa()
        Ejecutar("DELETE FROM ARTICULOS WHERE codigo LIKE 'OBH%'")
        Ejecutar("INSERT INTO ARTICULOS (codigo, descripcion, pb_es_bolsa, pb_grupo, pb_imp_vari, pbt1cr) VALUES " &
                 "('OBH1', 'OBH cerveza', '1', '1', '2,50', '1,00'), ('OBH2', 'OBH vino', '1', '1', '3,20', '1,50'), ('OBH3', 'OBH agua', '0', '1', '1,00', '0,50')")
        Ui(Sub() Menu("Pantalla bolsa").PerformClick())
        ' The board reloads its prices every tenth tick of its one-second clock.
        Dim filas = Function() Enumerable.Range(1, 10).
            Select(Function(i) {F.pantalla_bolsa.Controls.Find("gr1_art" & i, True)(0), F.pantalla_bolsa.Controls.Find("gr1_precio_" & i, True)(0)}).
            Where(Function(par) par(0).Visible AndAlso par(1).Visible).Select(Function(par) par(0).Text & " " & par(1).Text).ToList()
        EsperarA(Function() filas().Contains("OBH vino 3,20"), "la bolsa no mostró sus artículos", 25)
        Dim vistas = Ui(filas)
        Assert.Contains("OBH cerveza 2,50", vistas)
        Assert.DoesNotContain(vistas, Function(v) v.StartsWith("OBH agua"))
        ' Ctrl+Shift+C closes the board and stops its clocks.
        Ui(Sub() Tecla(F.pantalla_bolsa, Keys.Control Or Keys.Shift Or Keys.C))
        Assert.False(Ui(Function() F.pantalla_bolsa.Visible))
        Assert.False(Ui(Function() F.pantalla_bolsa.Timer1.Enabled))
    End Sub

    ''' <summary>Marks the options read by the sales screen and the attendance window, and the seconds the latter stays open.</summary>
    Private Shared Sub Marcar(si As Boolean, segundos As String)
        Ui(Sub()
               With F.opciones
                   .CheckBox84.Checked = si
                   .CheckBox28.Checked = si
                   .CheckBox30.Checked = si
                   .t_ocultar_Asis.Text = segundos
                   .Button24.PerformClick()
               End With
               F.Ventana_emergente.Hide()
           End Sub)
    End Sub

    <Fact>
    Sub Opciones_guardadas_se_ven_al_abrirla_tras_reiniciar()
        Ejecutar("REPLACE INTO CAMAREROS (id, nombre, n_tarjeta, activo) VALUES (9816, 'OBH Caja', '981666', '1')")
        Ui(Sub() CType(F.Form1.MenuStrip1.Items("OpcionesToolStripMenuItem"), ToolStripMenuItem).PerformClick())
        Try
            Marcar(True, "45")
            ' As after a restart: the window is made anew from the saved settings and entries.
            Ui(Sub()
                   F.opciones.Dispose()
                   LANMETO.My.Settings.Reload()
               End Sub)
            ' What the attendance window reads, before the options are opened.
            Assert.True(Ui(Function() F.opciones.CheckBox28.Checked AndAlso F.opciones.CheckBox30.Checked))
            Ui(Sub() CType(F.Form1.MenuStrip1.Items("OpcionesToolStripMenuItem"), ToolStripMenuItem).PerformClick())
            Assert.True(Ui(Function() F.opciones.Visible AndAlso F.opciones.CheckBox84.Checked))
            Assert.Equal("45", Ui(Function() F.opciones.t_ocultar_Asis.Text))
            ' Leaving the sales screen shows the small window that brings it back.
            Ui(Sub() If Application.OpenForms.OfType(Of LANMETO.TPV).Any() Then F.TPV.Close())
            Dim hecho = False
            Ui(Sub() F.Form1.BeginInvoke(New Action(Sub()
                                                        CType(F.Form1.MenuStrip1.Items("menu_tpv"), ToolStripMenuItem).DropDownItems(0).PerformClick()
                                                        hecho = True
                                                    End Sub)))
            EsperarA(Function() F.entrdat.Visible, "no se pidió el vendedor")
            Ui(Sub()
                   F.entrdat.TextBox1.Text = "981666"
                   F.entrdat.Button1.PerformClick()
               End Sub)
            EsperarA(Function() hecho AndAlso F.TPV.Visible, "el TPV no se abrió")
            Assert.False(Ui(Function() F.Ventana_emergente.Visible))
            Ui(Sub() Clic(F.TPV.Button1))
            Assert.False(Ui(Function() F.TPV.Visible))
            Assert.True(Ui(Function() F.Ventana_emergente.Visible))
        Finally
            Marcar(False, "30")
            Ui(Sub() F.opciones.Hide())
        End Try
    End Sub

    <Fact>
    Sub Prueba_del_cajon_con_un_codigo_vacio_no_cierra_el_programa()
        Ui(Sub() CType(F.Form1.MenuStrip1.Items("OpcionesToolStripMenuItem"), ToolStripMenuItem).PerformClick())
        Dim fallo As Exception = Nothing
        ' The first of the drawer's five codes left empty, then the test print.
        Ui(Sub()
               Dim antes = F.opciones.TextBox1.Text
               F.opciones.TextBox1.Text = ""
               Try
                   Clic(F.opciones.Button4)
               Catch ex As Reflection.TargetInvocationException
                   fallo = ex.InnerException
               End Try
               F.opciones.TextBox1.Text = antes
               F.opciones.Hide()
           End Sub)
        Assert.Null(fallo)
    End Sub

    <Fact>
    Sub Copia_de_seguridad_en_una_carpeta_que_no_se_puede_crear_no_se_guarda()
        Ui(Sub() CType(F.Form1.MenuStrip1.Items("OpcionesToolStripMenuItem"), ToolStripMenuItem).PerformClick())
        Dim antes = Convert.ToString(Valor("SELECT VALOR FROM CONFIGURACION WHERE id = 'rut_c_seg.dp'"))
        Dim carpeta = Ui(Function() LANMETO.My.Settings.rut_cop_seg)
        ' The backup folder chosen inside a file, where no folder can be made, then saved.
        Ui(Sub()
               F.opciones.rut_cop_Seg.Text = "/dev/null/copias"
               Clic(F.opciones.Button22)
               F.opciones.Hide()
           End Sub)
        Assert.Equal(antes, Convert.ToString(Valor("SELECT VALOR FROM CONFIGURACION WHERE id = 'rut_c_seg.dp'")))
        Assert.Equal(carpeta, Ui(Function() LANMETO.My.Settings.rut_cop_seg))
    End Sub

    <Fact>
    Sub Lector_de_tarjetas_sin_longitud_de_tarjeta_no_cierra_el_programa()
        Ui(Sub() CType(F.Form1.MenuStrip1.Items("OpcionesToolStripMenuItem"), ToolStripMenuItem).PerformClick())
        Dim fallo As Exception = Nothing
        ' The card length left empty and saved, then a card from the proximity reader's port.
        Ui(Sub()
               Dim antes = F.opciones.tam_tarj.Text
               F.opciones.tam_tarj.Text = ""
               Clic(F.opciones.Button53)
               Try
                   F.opciones.DATA_RECI_3("12345678")
               Catch ex As Exception
                   fallo = ex
               End Try
               F.opciones.tam_tarj.Text = antes
               Clic(F.opciones.Button53)
               F.opciones.Hide()
           End Sub)
        Assert.Null(fallo)
    End Sub

    <Fact>
    Sub Visor_de_cliente_en_el_primer_puerto_se_guarda()
        Ui(Sub() CType(F.Form1.MenuStrip1.Items("OpcionesToolStripMenuItem"), ToolStripMenuItem).PerformClick())
        Dim antes = Ui(Function() LANMETO.My.Settings.Puerto_visor)
        Try
            ' The display's port list, COM2 picked and then COM1; then the display's test lines.
            Ui(Sub()
                   F.opciones.ComboBox3 = New ComboBox
                   F.opciones.ComboBox3.Items.AddRange({"COM1", "COM2", "COM3"})
                   F.opciones.ComboBox3.SelectedIndex = 1
                   F.opciones.ComboBox3.SelectedIndex = 0
                   F.Form1.escribir_lineas_texto("Test 1", "Test 2")
               End Sub)
            Assert.Equal(0, Ui(Function() LANMETO.My.Settings.Puerto_visor))
            Assert.Equal(0, Ui(Function() LANMETO.VisorCliente.Puerto))
        Finally
            Ui(Sub()
                   F.opciones.ComboBox3 = Nothing
                   LANMETO.My.Settings.Puerto_visor = antes
                   LANMETO.My.Settings.Save()
                   F.opciones.Hide()
               End Sub)
        End Try
    End Sub

    <Fact>
    Sub Hostal_antes_del_TPV_registra_la_entrada_en_una_habitacion()
        Ejecutar("DELETE FROM CLIENTES WHERE dni = '99887766H'")
        Ejecutar("REPLACE INTO CAMAREROS (id, nombre, n_tarjeta, activo) VALUES (9815, 'OBH Recepcion', '981555', '1')")
        ' The guest is registered as the second customer type: the shop has two, and the customer
        ' window that registers him is made anew to list them.
        Ejecutar("REPLACE INTO TIPO_CLIENTE (ID, codigo, descripcion) VALUES (9801, 'OBH1', 'OBH Particular'), (9802, 'OBH2', 'OBH Huesped')")
        Ui(Sub() F.altacliente.Dispose())
        ' Opciones, from the menu: every check box has a caption; the hostel's, found by it, is ticked.
        Ui(Sub() CType(F.Form1.MenuStrip1.Items("OpcionesToolStripMenuItem"), ToolStripMenuItem).PerformClick())
        Dim casillas As Func(Of Control, IEnumerable(Of CheckBox)) = Nothing
        casillas = Function(c) c.Controls.OfType(Of CheckBox).Concat(c.Controls.Cast(Of Control).SelectMany(Function(h) casillas(h)))
        Assert.DoesNotContain(Ui(Function() casillas(F.opciones).ToList()), Function(c) c.Text = "")
        Ui(Sub()
               casillas(F.opciones).Single(Function(c) c.Text = "usar_skin_hostal").Checked = True
               F.opciones.Hide()
               LANMETO.My.Settings.Reload()
           End Sub)
        Assert.True(Ui(Function() LANMETO.My.Settings.usar_skin_hostal))
        ' A sales screen not yet started (its till and session still "---").
        Ui(Sub() F.TPV.Dispose())
        Ui(Sub() Menu("Hostal").PerformClick())
        Assert.Equal(Ui(Function() F.Form1.ntpv.Text), Ui(Function() F.TPV.Ntpv.Text))
        ' Room 101: a new bill for the room, on an open session of this till.
        Ui(Sub() F.hostal_inicio.b_101.PerformClick())
        Dim ticket = Ui(Function() F.hostal_inicio.n_t.Text)
        Assert.True(Ui(Function() F.hostal_inicio.Panel2.Visible))
        Assert.NotEqual("---", Ui(Function() F.TPV.Nsesion.Text))
        ' The stay, as a free line, and the guest.
        Ui(Sub() F.Form1.BeginInvoke(New Action(Sub() F.hostal_inicio.Button12.PerformClick())))
        EsperarA(Function() F.Añadir_lina_libre.Visible, "la línea libre no se abrió")
        Ui(Sub()
               F.Añadir_lina_libre.desc.Text = "Habitacion 101"
               F.Añadir_lina_libre.precio.Text = "45,00"
               F.Añadir_lina_libre.Aceptar.PerformClick()
           End Sub)
        EsperarA(Function() Not F.Añadir_lina_libre.Visible, "la línea libre no se cerró")
        ' The sales screen writes the room's bill into the hostel window.
        Assert.Equal("Habitacion 101", Ui(Function() F.hostal_inicio.DataGridView1.Rows(0).Cells(1).Value.ToString))
        Assert.Equal("45,00", Ui(Function() F.hostal_inicio.total.Text))
        Ui(Sub()
               With F.hostal_inicio
                   .dni.Text = "99887766H"
                   .nombre.Text = "OBH Ana"
                   .apellidos.Text = "Huesped"
                   .telefono.Text = "600000000"
                   .email.Text = "ana@example.com"
               End With
           End Sub)
        ' Check-in: the guest is registered and the bill parked on room 101; then the sales screen
        ' asks who sells next.
        Dim hecho = False
        Ui(Sub() F.Form1.BeginInvoke(New Action(Sub()
                                                    Clic(F.hostal_inicio.Button13)
                                                    hecho = True
                                                End Sub)))
        EsperarA(Function() F.entrdat.Visible, "no se pidió el vendedor")
        Ui(Sub()
               F.entrdat.TextBox1.Text = "981555"
               F.entrdat.Button1.PerformClick()
           End Sub)
        EsperarA(Function() hecho, "la entrada no terminó")
        Dim cliente = Convert.ToString(Valor("SELECT id FROM CLIENTES WHERE dni = '99887766H'"))
        Assert.NotEqual("", cliente)
        Assert.Equal("1|1|" & cliente & "|OBH Ana|45,00", Convert.ToString(Valor("SELECT CONCAT(comedor, '|', mesa, '|', cliente, '|', n_cliente, '|', importe) FROM TICKETS_APAR WHERE ticket = @p0", ticket)))
        Assert.False(Ui(Function() F.hostal_inicio.Panel2.Visible))
        ' The customer window keeps the guest it registered: made anew for whoever opens it next.
        Ui(Sub()
               F.hostal_inicio.Hide()
               F.altacliente.Dispose()
               F.opciones.CheckBox95.Checked = False
           End Sub)
    End Sub

    <Fact>
    Sub Hostal_la_precuenta_no_toma_la_cuenta_de_la_habitacion_101()
        ' Room 101 has a parked bill of its own.
        Ejecutar("DELETE FROM TICKETS_APAR WHERE ticket = '981599'")
        Ejecutar("INSERT INTO TICKETS_APAR (cliente, n_cliente, comedor, mesa, ticket, importe) VALUES ('0', 'OBH Otro', '1', '1', '981599', '30,00')")
        Try
            Ui(Sub() Menu("Hostal").PerformClick())
            ' A pre-charge: a bill of its own, for the room number typed in its box, not room 101's.
            Ui(Sub() F.hostal_inicio.Button9.PerformClick())
            Assert.True(Ui(Function() F.hostal_inicio.Panel2.Visible))
            Assert.NotEqual("981599", Ui(Function() F.hostal_inicio.n_t.Text))
            Assert.NotEqual("101", Ui(Function() F.hostal_inicio.h_sel.Text))
        Finally
            ' Cancelled, so the room buttons are free again for the next bill.
            ContestarSi = True
            Try
                Ui(Sub() F.hostal_inicio.Button16.PerformClick())
            Finally
                ContestarSi = False
            End Try
            Ui(Sub() F.hostal_inicio.Hide())
            Ejecutar("DELETE FROM TICKETS_APAR WHERE ticket = '981599'")
        End Try
    End Sub

End Class
