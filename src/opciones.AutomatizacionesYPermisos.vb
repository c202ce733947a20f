' Options-form event handlers that save each setting the moment its control changes, mostly as a
' "1" or "0" string from a check box (the flags behind CheckBox39 and CheckBox50 are Boolean
' instead). Most values go into My.Settings followed by an immediate Save, and many are then
' passed on to Form1.insertar_CONFIGURACION under a short ".dp" key. A separate group goes only to
' Form1.UPDATE_CONFIGURACION with a numeric slot from 11 to 27. Several handlers also show, hide,
' enable or tick controls on the TPV and altacliente forms straight away. The last region drives
' socketCliente and switches the server fields and buttons between a connected and a disconnected
' layout.
Imports System.Drawing.Printing
Imports System.Math

Partial Public Class opciones
    Inherits System.Windows.Forms.Form

#Region "Pestaña opciones mis datos"

    ''' <summary>
    ''' CheckedChanged also fires when code assigns Checked, so any programmatic change to these
    ''' boxes saves the setting again, just as a click does. This flag is stored only in
    ''' My.Settings, with no insertar_CONFIGURACION copy.
    ''' </summary>
    Private Sub CheckBox23_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox23.CheckedChanged
        Dim texto_Boton21 As String
        If CheckBox23.Checked = True Then
            texto_Boton21 = "1"
        Else
            texto_Boton21 = "0"
        End If
        My.Settings.guardar_Aperturas_cajon = texto_Boton21
        My.Settings.Save()
    End Sub

#End Region

#Region "Pestaña mis opciones"

    Private Sub CheckBox24_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox24.CheckedChanged

        Dim texto_Boton24 As String

        If CheckBox24.Checked = True Then
            texto_Boton24 = "1"
            ' start_Up runs before the flag is stored, so if it throws, the saved
            ' iniciar_con_windows setting keeps its old value while the box shows the new one.
            Form1.start_Up(True)
        Else
            texto_Boton24 = "0"
            Form1.start_Up(False)
        End If

        My.Settings.iniciar_con_windows = texto_Boton24
        My.Settings.Save()
    End Sub

    Private Sub CheckBox16_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox16.CheckedChanged

        Dim automatizar As String
        If CheckBox16.Checked = True Then
            automatizar = "1"
        Else
            automatizar = "0"
        End If
        My.Settings.automatizar_crear_ingrediente = automatizar
        My.Settings.Save()
        ' The value sent is read back from My.Settings after Save, under the key "auto_ing.dp".
        ' Every insertar_CONFIGURACION call in this file follows this pattern: a fixed key, the
        ' just-saved setting, and True as the third argument.
        Form1.insertar_CONFIGURACION("auto_ing.dp", My.Settings.automatizar_crear_ingrediente, True)
    End Sub

    Private Sub CheckBox17_CheckedChanged_2(sender As Object, e As EventArgs) Handles CheckBox17.CheckedChanged
        Dim autogenerar As String
        If CheckBox17.Checked = True Then
            autogenerar = "1"
        Else
            autogenerar = "0"
        End If
        My.Settings.autogenerar_cb = autogenerar
        My.Settings.Save()
        ' Same save-then-mirror order as above, using the "autocb.dp" key.
        Form1.insertar_CONFIGURACION("autocb.dp", My.Settings.autogenerar_cb, True)
    End Sub

    Private Sub Check1_CheckedChanged_1(sender As Object, e As EventArgs) Handles Check1.CheckedChanged
        Dim impresora_auto As String
        If Check1.Checked = True Then
            impresora_auto = "1"
        Else
            impresora_auto = "0"
        End If
        My.Settings.impr_ticket_auto = impresora_auto
        My.Settings.Save()
        Form1.insertar_CONFIGURACION("impr_t_auto.dp", My.Settings.impr_ticket_auto, True)
    End Sub

    Private Sub CheckBox1_CheckedChanged_3(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        Dim impresora_ARQUEO As String
        If CheckBox1.Checked = True Then
            impresora_ARQUEO = "1"
        Else
            impresora_ARQUEO = "0"
        End If
        My.Settings.impr_arqueo_auto = impresora_ARQUEO
        My.Settings.Save()
        Form1.insertar_CONFIGURACION("impr_a_auto.dp", My.Settings.impr_arqueo_auto, True)
    End Sub

    Private Sub GroupBox5_Enter(sender As Object, e As EventArgs) Handles GroupBox5.Enter

    End Sub

    ''' <summary>
    ''' Stored only locally. Like the manager-only and printing flags further down, it has no
    ''' insertar_CONFIGURACION copy.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged_2(sender As Object, e As EventArgs) Handles CheckBox5.CheckedChanged
        Dim factura_obligatoria As String
        If CheckBox5.Checked = True Then
            factura_obligatoria = "1"
        Else
            factura_obligatoria = "0"
        End If
        My.Settings.obligatoria_factura = factura_obligatoria
        My.Settings.Save()
    End Sub

    Private Sub CheckBox10_CheckedChanged_2(sender As Object, e As EventArgs) Handles CheckBox10.CheckedChanged
        Dim agrupar_lineas As String
        If CheckBox10.Checked = True Then
            agrupar_lineas = "1"
            ' Grouping equal lines and the 3x2 promotion exclude each other. Unticking CheckBox47
            ' fires its own handler, which saves "0" for usar_promo3x2. Unticking never touches
            ' the other box, so the two handlers cannot loop.
            CheckBox47.Checked = False
        Else
            agrupar_lineas = "0"
        End If

        My.Settings.agrupar_lineas_iguales = agrupar_lineas
        My.Settings.Save()
        Form1.insertar_CONFIGURACION("ag_lv_i.dp", My.Settings.agrupar_lineas_iguales, True)
    End Sub

    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click
        ' The dialog result is not checked, so the text box receives whatever SelectedPath holds
        ' after any close of the dialog.
        fbd.ShowDialog()
        rut_cop_Seg.Text = fbd.SelectedPath

    End Sub

    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        Dim rut As String
        rut = rut_cop_Seg.Text
        ' Spaces become underscores before the folder is created and saved. For example, "D:\Mis
        ' copias" is stored as "D:\Mis_copias".
        rut = Replace(rut, " ", "_")
        Try
            ' MkDir raises an error when the folder already exists. That error is ignored, but if
            ' the folder still does not exist afterwards the path is not saved.
            MkDir(rut)
        Catch ex As Exception
            If Not IO.Directory.Exists(rut) Then
                MsgBox(ex.Message, MsgBoxStyle.Critical)
                Exit Sub
            End If
        End Try
        ' The box is rewritten so it shows the underscored path that was actually saved.
        rut_cop_Seg.Text = rut
        My.Settings.rut_cop_seg = rut_cop_Seg.Text
        My.Settings.Save()
        Form1.insertar_CONFIGURACION("rut_c_seg.dp", My.Settings.rut_cop_seg, True)
        ' idioma selects the message language: "2" gives French, "3" gives English, and "1" or any
        ' other value gives Spanish. The same block is repeated after each multi-field save below.
        Select Case My.Settings.idioma
            Case "1"
                MsgBox("Memorizado")
            Case "2"
                MsgBox("Données sauvegardées")
            Case "3"
                MsgBox("Data Saved")
            Case Else
                MsgBox("Memorizado")
        End Select
    End Sub

    Private Sub CheckBox25_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox25.CheckedChanged
        Dim hacer_copia As String

        If CheckBox25.Checked = True Then
            hacer_copia = "1"
        Else
            hacer_copia = "0"
        End If
        My.Settings.hacer_copia_Automatica = hacer_copia
        My.Settings.Save()
        Form1.insertar_CONFIGURACION("h_cop_seg.dp", My.Settings.hacer_copia_Automatica, True)
    End Sub

    ''' <summary>
    ''' Blinks Label11 between red and green on each tick. A starting colour other than red moves to
    ''' red on the first tick.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If Label11.ForeColor = Color.Red Then
            Label11.ForeColor = Color.Green

        Else
            Label11.ForeColor = Color.Red
        End If
    End Sub

    Private Sub CheckBox26_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox26.CheckedChanged
        Dim texto_Boton26 As String
        If CheckBox26.Checked = True Then
            texto_Boton26 = "1"
        Else
            texto_Boton26 = "0"
        End If
        My.Settings.imprimir_saldo_clientes_al_arquear = texto_Boton26
        My.Settings.Save()
    End Sub

    Private Sub CheckBox27_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox27.CheckedChanged
        Dim texto_Boton27 As String
        If CheckBox27.Checked = True Then
            texto_Boton27 = "1"
        Else
            texto_Boton27 = "0"
        End If
        My.Settings.mostrar_resumen_ventas = texto_Boton27
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' GroupBox16 is enabled only while this box is ticked, so its fields can be edited only while
    ''' the feature is on. The flag goes to configuration slot 13 and not to My.Settings.
    ''' </summary>
    Private Sub CheckBox30_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox30.CheckedChanged
        Dim texto_Boton30 As String
        If CheckBox30.Checked = True Then
            GroupBox16.Enabled = True
            texto_Boton30 = "1"
        Else
            GroupBox16.Enabled = False
            texto_Boton30 = "0"
        End If

        ' In this file each numeric slot is written by exactly one control: 11 by CheckBox28, 12
        ' and 15 to 19 by Button24, 13 by CheckBox30, 14 by CheckBox29, and 20 to 27 by Button23.
        Form1.UPDATE_CONFIGURACION(texto_Boton30, 13)

    End Sub

    ''' <summary>
    ''' TA1 to TA8 map in order onto slots 20 to 27. The text is sent exactly as typed, with no
    ''' validation, and the confirmation appears only after all eight calls return.
    ''' </summary>
    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        Form1.UPDATE_CONFIGURACION(TA1.Text, 20)
        Form1.UPDATE_CONFIGURACION(TA2.Text, 21)
        Form1.UPDATE_CONFIGURACION(TA3.Text, 22)
        Form1.UPDATE_CONFIGURACION(TA4.Text, 23)
        Form1.UPDATE_CONFIGURACION(TA5.Text, 24)
        Form1.UPDATE_CONFIGURACION(TA6.Text, 25)
        Form1.UPDATE_CONFIGURACION(TA7.Text, 26)
        Form1.UPDATE_CONFIGURACION(TA8.Text, 27)
        Select Case My.Settings.idioma
            Case "1"
                MsgBox("Memorizado")
            Case "2"
                MsgBox("Données sauvegardées")
            Case "3"
                MsgBox("Data Saved")
            Case Else
                MsgBox("Memorizado")
        End Select
    End Sub

    ''' <summary>
    ''' Six fields are saved together into slots 12 and 15 to 19. A failure in one call stops the
    ''' remaining ones, and no message is shown.
    ''' </summary>
    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click
        Form1.UPDATE_CONFIGURACION(t_ocultar_Asis.Text, 12)
        Form1.UPDATE_CONFIGURACION(h_desde_invi.Text, 15)
        Form1.UPDATE_CONFIGURACION(h_hasta_invi.Text, 16)
        Form1.UPDATE_CONFIGURACION(entr_gratis_cada.Text, 17)
        Form1.UPDATE_CONFIGURACION(text_necesita.Text, 18)
        Form1.UPDATE_CONFIGURACION(text_gratuita.Text, 19)
        Select Case My.Settings.idioma
            Case "1"
                MsgBox("Memorizado")
            Case "2"
                MsgBox("Données sauvegardées")
            Case "3"
                MsgBox("Data Saved")
            Case Else
                MsgBox("Memorizado")
        End Select
    End Sub

    Private Sub CheckBox28_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox28.CheckedChanged
        Dim texto_Boton28 As String
        If CheckBox28.Checked = True Then
            texto_Boton28 = "1"
        Else
            texto_Boton28 = "0"
        End If
        Form1.UPDATE_CONFIGURACION(texto_Boton28, 11)
    End Sub

    Private Sub CheckBox29_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox29.CheckedChanged
        Dim texto_Boton29 As String
        If CheckBox29.Checked = True Then
            texto_Boton29 = "1"
        Else
            texto_Boton29 = "0"
        End If
        Form1.UPDATE_CONFIGURACION(texto_Boton29, 14)
    End Sub

    Private Sub CheckBox31_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox31.CheckedChanged

        Dim texto_Boton31 As String

        If CheckBox31.Checked = True Then
            texto_Boton31 = "1"
        Else
            texto_Boton31 = "0"
        End If
        My.Settings.usa_puntos = texto_Boton31
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Ticking this box also ticks altacliente.CheckBox2 and disables altacliente.Button4b at once.
    ''' Unticking it saves "0" but leaves those two altacliente controls as they are.
    ''' </summary>
    Private Sub CheckBox32_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox32.CheckedChanged
        Dim texto_Boton32 As String
        If CheckBox32.Checked = True Then
            texto_Boton32 = "1"
            altacliente.CheckBox2.Checked = True
            altacliente.Button4b.Enabled = False

        Else
            texto_Boton32 = "0"
        End If
        My.Settings.no_usa_huella = texto_Boton32
        My.Settings.Save()
    End Sub

    Private Sub CheckBox33_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox33.CheckedChanged
        Dim texto_Boton33 As String
        If CheckBox33.Checked = True Then
            texto_Boton33 = "1"
        Else
            texto_Boton33 = "0"
        End If
        My.Settings.solo_encargado_restar = texto_Boton33
        My.Settings.Save()
    End Sub

    Private Sub CheckBox34_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox34.CheckedChanged
        Dim texto_Boton34 As String
        If CheckBox34.Checked = True Then
            texto_Boton34 = "1"
        Else
            texto_Boton34 = "0"
        End If
        My.Settings.solo_encargado_descuentos = texto_Boton34
        My.Settings.Save()
    End Sub

    Private Sub CheckBox35_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox35.CheckedChanged
        Dim texto_Boton35 As String
        If CheckBox35.Checked = True Then
            texto_Boton35 = "1"
        Else
            texto_Boton35 = "0"
        End If
        My.Settings.solo_encargado_invitaciones = texto_Boton35
        My.Settings.Save()
    End Sub

    Private Sub CheckBox36_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox36.CheckedChanged
        Dim texto_Boton36 As String
        If CheckBox36.Checked = True Then
            texto_Boton36 = "1"
        Else
            texto_Boton36 = "0"
        End If
        My.Settings.solo_encargado_modificar = texto_Boton36
        My.Settings.Save()
    End Sub

    Private Sub CheckBox37_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox37.CheckedChanged
        Dim texto_Boton37 As String
        If CheckBox37.Checked = True Then
            texto_Boton37 = "1"
        Else
            texto_Boton37 = "0"
        End If
        My.Settings.solo_encargado_eliminar = texto_Boton37
        My.Settings.Save()
    End Sub

    Private Sub CheckBox38_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox38.CheckedChanged
        Dim texto_Boton38 As String
        If CheckBox38.Checked = True Then
            texto_Boton38 = "1"
        Else
            texto_Boton38 = "0"
        End If
        My.Settings.impr_cocina_Auto_barra = texto_Boton38
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' The colour is applied in one step to the Panel6 preview, to Button26's text and to the whole
    ''' TPV form's ForeColor. It is saved only when the dialog returns OK, so Cancel changes
    ''' nothing.
    ''' </summary>
    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles Button25.Click
        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Panel6.BackColor = ColorDialog1.Color
            My.Settings.color_texto_boton_tpv = ColorDialog1.Color
            Button26.ForeColor = ColorDialog1.Color
            TPV.ForeColor = My.Settings.color_texto_boton_tpv
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' This flag is stored as a Boolean rather than the "1"/"0" string used by the neighbouring
    ''' handlers.
    ''' </summary>
    Private Sub CheckBox39_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox39.CheckedChanged
        Dim texto_vb6 As Boolean
        If CheckBox39.Checked = True Then
            texto_vb6 = True
        Else
            texto_vb6 = False
        End If
        My.Settings.IMPR_TICK_REC = texto_vb6
        My.Settings.Save()

    End Sub

    Private Sub GroupBox9_Enter(sender As Object, e As EventArgs) Handles GroupBox9.Enter

    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged
        ' SelectedIndex (the position in the list) is stored, not the port name, so the saved
        ' value only maps back while the list order stays the same. Any port picked, COM1 too,
        ' is saved; a cleared list (no item) leaves the previous value saved.
        If ComboBox3.SelectedItem <> "" Then
            My.Settings.Puerto_visor = ComboBox3.SelectedIndex
            My.Settings.Save()
        Else
        End If
    End Sub

    ''' <summary>
    ''' Sends the fixed lines "Test 1" and "Test 2" through Form1.escribir_lineas_texto, so the
    ''' output can be checked without real data.
    ''' </summary>
    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles Button27.Click
        Form1.escribir_lineas_texto("Test 1", "Test 2")
    End Sub

    Private Sub CheckBox39_ControlAdded(sender As Object, e As ControlEventArgs) Handles CheckBox39.ControlAdded

    End Sub

#End Region

#Region "Pestaña mis la impresora"
    ''' <summary>
    ''' This is the only handler in the file that starts an external program when its box is ticked.
    ''' </summary>
    Private Sub CheckBox40_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox40.CheckedChanged
        Dim texto_Boton39 As String
        If CheckBox40.Checked = True Then
            texto_Boton39 = "1"
            Try
                ' Shell waits up to 2000 ms for the batch file to finish and then carries on. Any
                ' error, such as the file not existing, is swallowed, so the flag below is saved
                ' either way.
                Shell("c:\ConexionImpresora.bat", AppWinStyle.MinimizedFocus, True, 2000)
            Catch
            End Try
        Else
            texto_Boton39 = "0"
        End If

        My.Settings.emular_lpt1 = texto_Boton39
        My.Settings.Save()
    End Sub

    Private Sub TabPage4_Click(sender As Object, e As EventArgs) Handles TabPage4.Click

    End Sub

    ''' <summary>
    ''' The dialog is modal, so this form waits until it is closed.
    ''' </summary>
    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Button28.Click
        datos_establecimiento_melrotro.ShowDialog()
    End Sub

    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles Button29.Click
        ' The dialog is told which form opened it, and Form1 fills the VAT list before the dialog
        ' is shown.
        IVAs.reclamado_por = Me
        Form1.llenar_ivas_ivas()
        ' respuesta is reset to "0" before showing the dialog, so closing it without a choice
        ' selects index 0 in iva. The returned string is converted implicitly to the integer
        ' index.
        IVAs.respuesta = "0"
        IVAs.ShowDialog()
        iva.SelectedIndex = IVAs.respuesta
    End Sub

#End Region

    Private Sub CheckBox41_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox41.CheckedChanged
        Dim texto_añadir As String
        If CheckBox41.Checked = True Then
            texto_añadir = "1"
        Else
            texto_añadir = "0"
        End If
        My.Settings.añadir_recargas = texto_añadir
        My.Settings.Save()
        ' Mirrored under the "an_rec.dp" key using the same save-then-insert order.
        Form1.insertar_CONFIGURACION("an_rec.dp", My.Settings.añadir_recargas, True)
    End Sub

    Private Sub TabPage1_Click(sender As Object, e As EventArgs) Handles TabPage1.Click

    End Sub

    Private Sub CheckBox42_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox42.CheckedChanged
        Dim texto_controlar_t As String
        If CheckBox42.Checked = True Then
            texto_controlar_t = "1"
        Else
            texto_controlar_t = "0"
        End If

        My.Settings.controlar_tags = texto_controlar_t
        My.Settings.Save()
        ' Mirrored under "c_t_ns.dp" after the local save.
        Form1.insertar_CONFIGURACION("c_t_ns.dp", My.Settings.controlar_tags, True)
    End Sub

    Private Sub CheckBox43_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox43.CheckedChanged
        Dim texto_solo_encargado As String
        If CheckBox43.Checked = True Then
            texto_solo_encargado = "1"
        Else
            texto_solo_encargado = "0"
        End If
        ' Stored locally only, like the other solo_encargado_* flags in this file.
        My.Settings.solo_encargado_recargar = texto_solo_encargado
        My.Settings.Save()
    End Sub

    Private Sub CheckBox44_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox44.CheckedChanged
        Dim texto_usa_rec_Grat As String
        If CheckBox44.Checked = True Then
            texto_usa_rec_Grat = "1"
        Else
            texto_usa_rec_Grat = "0"
        End If
        My.Settings.usa_rec_Grat = texto_usa_rec_Grat
        My.Settings.Save()
    End Sub

    Private Sub Button30_Click(sender As Object, e As EventArgs) Handles Button30.Click
        ' The copy count is saved from the text box as typed, and the confirmation is always in
        ' Spanish whatever idioma holds.
        My.Settings.n_copias = n_copias.Text
        My.Settings.Save()
        MsgBox("Memorizado")
    End Sub

    Private Sub CheckBox45_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox45.CheckedChanged
        Dim usar_pirotecnia As String
        If CheckBox45.Checked = True Then
            usar_pirotecnia = "1"
        Else
            usar_pirotecnia = "0"
        End If

        My.Settings.usar_pirotecnia = usar_pirotecnia
        My.Settings.Save()
        Form1.insertar_CONFIGURACION("u_piro.dp", My.Settings.usar_pirotecnia, True)
    End Sub

    Private Sub CheckBox46_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox46.CheckedChanged
        Dim usar_LOTES As String
        If CheckBox46.Checked = True Then
            usar_LOTES = "1"
        Else
            usar_LOTES = "0"
        End If

        My.Settings.usar_lotes = usar_LOTES
        My.Settings.Save()
        ' Mirrored under "u_LOTES.dp" after the local save.
        Form1.insertar_CONFIGURACION("u_LOTES.dp", My.Settings.usar_lotes, True)
    End Sub

    Private Sub CheckBox47_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox47.CheckedChanged
        Dim texto_promo3x2 As String
        If CheckBox47.Checked = True Then
            texto_promo3x2 = "1"
            ' This is the other half of the exclusion with CheckBox10. Unticking that box runs its
            ' handler, which saves "0" and mirrors it under "ag_lv_i.dp".
            CheckBox10.Checked = False
        Else
            texto_promo3x2 = "0"
        End If

        My.Settings.usar_promo3x2 = texto_promo3x2
        My.Settings.Save()
        Form1.insertar_CONFIGURACION("u_promo3x2.dp", My.Settings.usar_promo3x2, True)
    End Sub

    Private Sub CheckBox48_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox48.CheckedChanged
        Dim texto_solo_encargado As String
        If CheckBox48.Checked = True Then
            texto_solo_encargado = "1"
        Else
            texto_solo_encargado = "0"
        End If
        My.Settings.solo_encargado_arquear = texto_solo_encargado
        My.Settings.Save()
    End Sub

    Private Sub CheckBox49_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox49.CheckedChanged
        Dim no_mos_anot_ini As String
        If CheckBox49.Checked = True Then
            no_mos_anot_ini = "1"
        Else
            no_mos_anot_ini = "0"
        End If
        My.Settings.no_mos_anot_ini = no_mos_anot_ini
        My.Settings.Save()
    End Sub

    Private Sub CheckBox50_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox50.CheckedChanged
        Dim usar_boton_cierre_rapido As Boolean
        If CheckBox50.Checked = True Then
            usar_boton_cierre_rapido = True
            ' TPV.BUTTONCR follows the flag immediately, so the change shows on the sales screen
            ' without reopening it.
            TPV.BUTTONCR.Enabled = True
        Else
            usar_boton_cierre_rapido = False
            TPV.BUTTONCR.Enabled = False
        End If
        My.Settings.usar_boton_cierre_rapido = usar_boton_cierre_rapido
        My.Settings.Save()

    End Sub

    Private Sub Button31_Click(sender As Object, e As EventArgs) Handles Button31.Click
        ' The ticket text is saved as typed, including any line breaks from the text box.
        My.Settings.texto_ticket = txt_ticket.Text
        My.Settings.Save()
        MsgBox("Datos memorizados")
    End Sub

    Private Sub CheckBox51_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox51.CheckedChanged

        Dim no_not_int As String
        If CheckBox51.Checked = True Then
            no_not_int = "1"
        Else
            no_not_int = "0"
        End If
        My.Settings.no_not_int = no_not_int
        My.Settings.Save()
    End Sub

    Private Sub CheckBox52_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox52.CheckedChanged
        Dim op_vent As String
        If CheckBox52.Checked = True Then
            op_vent = "1"
        Else
            op_vent = "0"
        End If
        My.Settings.op_vent = op_vent
        My.Settings.Save()
    End Sub

    Private Sub CheckBox53_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox53.CheckedChanged

        Dim op_fam As String
        If CheckBox53.Checked = True Then
            op_fam = "1"
        Else
            op_fam = "0"
        End If
        My.Settings.op_fam = op_fam
        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' Same "1"/"0" convention, assigned straight to the setting without a local variable.
    ''' </summary>
    Private Sub CheckBox54_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox54.CheckedChanged

        If CheckBox54.Checked = True Then
            My.Settings.nom_loc_arq = "1"
        Else
            My.Settings.nom_loc_arq = "0"
        End If

        My.Settings.Save()

    End Sub

    Private Sub CheckBox55_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox55.CheckedChanged
        If CheckBox55.Checked = True Then
            My.Settings.nom_sum_cont_y_rec = "1"
        Else
            My.Settings.nom_sum_cont_y_rec = "0"
        End If
        My.Settings.Save()
    End Sub

    Private Sub CheckBox56_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox56.CheckedChanged
        Dim no_00_100 As String
        If CheckBox56.Checked = True Then
            no_00_100 = "1"
        Else
            no_00_100 = "0"
        End If
        My.Settings.no_00_100 = no_00_100
        My.Settings.Save()
    End Sub

    Private Sub CheckBox57_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox57.CheckedChanged
        Dim alta_Stock_Alta As String
        If CheckBox57.Checked = True Then
            alta_Stock_Alta = "1"
        Else
            alta_Stock_Alta = "0"
        End If
        My.Settings.alta_Stock_Alta = alta_Stock_Alta
        My.Settings.Save()
    End Sub

    Private Sub CheckBox58_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox58.CheckedChanged
        Dim insertar_etiquetas_lista_a_Stock As String
        If CheckBox58.Checked = True Then
            insertar_etiquetas_lista_a_Stock = "1"
        Else
            insertar_etiquetas_lista_a_Stock = "0"
        End If
        My.Settings.insertar_etiquetas_lista_a_Stock = insertar_etiquetas_lista_a_Stock
        My.Settings.Save()
    End Sub

    Private Sub CheckBox59_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox59.CheckedChanged
        Dim op_line As String
        If CheckBox59.Checked = True Then
            op_line = "1"
        Else
            op_line = "0"
        End If
        My.Settings.op_line = op_line
        My.Settings.Save()
    End Sub

    Private Sub GroupBox4_Enter(sender As Object, e As EventArgs) Handles GroupBox4.Enter

    End Sub

    Private Sub CheckBox60_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox60.CheckedChanged
        Dim no_mesas As String

        If CheckBox60.Checked = True Then
            no_mesas = "1"
            ' Hiding TPV.Button14 takes effect at once. Unticking makes the button visible again.
            TPV.Button14.Visible = False
        Else
            no_mesas = "0"
            TPV.Button14.Visible = True
        End If
        My.Settings.no_mesas = no_mesas
        My.Settings.Save()
    End Sub

    Private Sub CheckBox61_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox61.CheckedChanged
        Dim no_rec_saldo_Alta As String

        ' Stored only in My.Settings; no other form's controls are changed here.
        If CheckBox61.Checked = True Then
            no_rec_saldo_Alta = "1"
        Else
            no_rec_saldo_Alta = "0"
        End If
        My.Settings.no_rec_saldo_Alta = no_rec_saldo_Alta
        My.Settings.Save()
    End Sub

#Region "Cash cube"

    Private Sub btConectar_Click(sender As Object, e As EventArgs) Handles btConectar.Click
        conectar_Cash_cube()

    End Sub

    Private Sub btDesconectar_Click(sender As Object, e As EventArgs) Handles btDesconectar.Click
        desconectar_cash_cube()
    End Sub

    ''' <summary>
    ''' The controls switch back to the disconnected layout before the socket call, so the form
    ''' looks disconnected even when Desconectar throws and an error is shown.
    ''' </summary>
    Sub desconectar_cash_cube()
        txtServidor.Enabled = True
        txtPuerto.Enabled = True
        btConectar.Enabled = True
        btEnviar.Enabled = False
        txtMensaje.Enabled = False
        btDesconectar.Enabled = False

        Try
            socketCliente.Desconectar()

        Catch ex As Exception
            MsgBox("Error al desconectar del servidor " & txtServidor.Text & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' The command goes through TPV.Enviar_comando_con_respuesta_cas_cube rather than this form's
    ''' socketCliente, and the reply string is shown as it comes back.
    ''' </summary>
    Private Sub btEnviar_Click(sender As Object, e As EventArgs) Handles btEnviar.Click
        Dim respuesta As String
        respuesta = TPV.Enviar_comando_con_respuesta_cas_cube(txtMensaje.Text)
        txtMensajeRecibido.Text = respuesta
    End Sub

    Sub conectar_Cash_cube()
        ' Both fields must be non-empty. Nothing else is checked here, so a non-numeric port fails
        ' only when it is assigned or used inside the Try.
        If txtServidor.Text = "" Or txtPuerto.Text = "" Then
            MsgBox("Debe indicar el servidor (IP o hostname) y el puerto al que realizar la conexión.", MsgBoxStyle.Information)
            txtServidor.Focus()
            Exit Sub
        End If

        ' The controls switch to the connected layout only after Conectar returns without an
        ' exception. On failure they stay as they were, and the status reads "No conectado".
        Try
            socketCliente.IP = txtServidor.Text
            socketCliente.Puerto = txtPuerto.Text

            socketCliente.Conectar()

            txtServidor.Enabled = False
            txtPuerto.Enabled = False
            btConectar.Enabled = False
            btEnviar.Enabled = True
            txtMensaje.Enabled = True
            btDesconectar.Enabled = True


            bePanel1.Text = "Conectado"
            ' The status text ends up showing the server and port that the connection was made to.
            bePanel1.Text = "Conexión establecida a " & txtServidor.Text & ":" & txtPuerto.Text

        Catch ex As Exception
            bePanel1.Text = "No conectado"
            MsgBox("Error al conectar al servidor " & txtServidor.Text & vbCrLf & vbCrLf & ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

#End Region

End Class
