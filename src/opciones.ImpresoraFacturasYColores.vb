' Event handlers for an options form that turn each control change into a persisted user setting.
' A checkbox, combo box, text box or dialog result is written to My.Settings and saved right away
' with My.Settings.Save(), so no separate accept step is needed. Many handlers also push the new
' value into the other forms (Form1, TPV, ASISTENCIAS) so the change shows without a restart, and
' some mirror it through Form1.insertar_CONFIGURACION under a short key. Flags use two
' conventions, the strings "1"/"0" or a Boolean, and the handler for a given setting always writes
' the same one. Colours are picked into swatch panels, and the panels' own handlers copy the
' colour into preview controls.
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports System.Media
Imports ThoughtWorks.QRCode.Codec

Partial Public Class opciones
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Stores forzar_forma_de_pago as "1" when checked and "0" otherwise. CheckedChanged is raised
    ''' whenever Checked changes, including when code sets it, so assigning the checkbox from code
    ''' also saves the setting again.
    ''' </summary>
    Private Sub CheckBox4_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        Dim estado As String
        If CheckBox4.Checked = True Then
            estado = "1"
        Else
            estado = "0"
        End If
        My.Settings.forzar_forma_de_pago = estado
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' On OK the chosen printer settings go to PrintDocument1 for this session, but only the
    ''' printer name is persisted, so other choices made in the dialog are not kept across restarts.
    ''' Cancel leaves both untouched.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        If prtDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            'Guardar Impresora por defecto en el perfil
            PrintDocument1.PrinterSettings = prtDialog.PrinterSettings
            My.Settings.impresora_facturas = prtDialog.PrinterSettings.PrinterName
            My.Settings.Save()

        Else

        End If
    End Sub

    ''' <summary>
    ''' Replaces every typed character with Chr(0) so the combo box accepts no typing and a value
    ''' can only be picked from the list.
    ''' </summary>
    Private Sub ComboBox2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox2.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    ''' <summary>
    ''' Stores the selected index in tipo_impr_fact unless the selected entry is the placeholder
    ''' prompt for the current idioma value ("1", "2", "3", or anything else, which uses the Spanish
    ''' prompt). The index is saved, not the text, so the meaning of the stored number depends on
    ''' the list's item order.
    ''' </summary>
    Private Sub ComboBox2_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox2.SelectedIndexChanged
        Select Case My.Settings.idioma
            Case "1"

                If ComboBox2.SelectedItem <> "Seleccionar Tipo" Then
                    My.Settings.tipo_impr_fact = ComboBox2.SelectedIndex
                Else
                End If


            Case "2"
                ' For "2" both the French and the Spanish prompt texts are rejected, so neither is
                ' stored as a print type.
                If ComboBox2.SelectedItem <> "Sélectionnez type" And ComboBox2.SelectedItem <> "Seleccionar Tipo" Then
                    My.Settings.tipo_impr_fact = ComboBox2.SelectedIndex
                Else
                End If

            Case "3"


                If ComboBox2.SelectedItem <> "Select Type" Then
                    My.Settings.tipo_impr_fact = ComboBox2.SelectedIndex
                Else
                End If


            Case Else

                If ComboBox2.SelectedItem <> "Seleccionar Tipo" Then
                    My.Settings.tipo_impr_fact = ComboBox2.SelectedIndex
                Else
                End If


        End Select
        ' Save runs on every selection change, including when a placeholder was picked and the
        ' setting was left as it was.
        My.Settings.Save()
    End Sub

    Private Sub CheckBox5_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' Saves the currency choice as the selected index and shows the matching symbol on Form1.
    ''' Example: index 1 is read back as "1" and shows "$"; an index outside 0–2, such as -1 when
    ''' nothing is selected, falls to Case Else and shows "€".
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        My.Settings.Simbolo_moneda = s_moneda.SelectedIndex
        ' Reads the stored value back as a string so the Select Case below compares it with "0",
        ' "1" and "2".
        Dim tecnia As String = My.Settings.Simbolo_moneda

        Select Case tecnia

            Case "0"
                Form1.simbolo_moneda.Text = "€"
            Case "1"
                Form1.simbolo_moneda.Text = "$"
            Case "2"
                Form1.simbolo_moneda.Text = "Cred."
            Case Else
                Form1.simbolo_moneda.Text = "€"
        End Select

        My.Settings.Save()
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ' The text is also copied into Form1's field of the same name, so the new value applies
        ' there without reloading settings.
        My.Settings.text_def_p_f = text_def_p_f.Text
        Form1.text_def_p_f.Text = text_def_p_f.Text
        My.Settings.Save()
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        ' Form1's design list is refilled and dise_tarj loads its positions and fonts before
        ' ShowDialog, so the modal editor opens with current data; ShowDialog blocks this handler
        ' until the editor closes.
        Form1.llenardiseños()

        dise_tarj.cargar_posiciones()
        dise_tarj.cargar_fuentes()
        dise_tarj.ShowDialog()
    End Sub

    Private Sub diser_per_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles diser_per.CheckedChanged
        Dim estado As String
        If diser_per.Checked = True Then
            estado = "1"
        Else
            estado = "0"
        End If
        ' The "1"/"0" flag is also written into Form1.dise_per.Text so the value there matches the
        ' saved setting.
        My.Settings.dise_per = estado
        Form1.dise_per.Text = estado
        My.Settings.Save()

    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        ' Each of the three collaborator codes is checked on its own, and a mismatch switches that
        ' collaborator off. Entering the second code turns beldaro on and obvitix and norlevio
        ' off; an empty or unknown code turns all three off. The logos on Form1 and ASISTENCIAS
        ' follow each flag at once.
        If cola.Text = "CODIGO_COLABORADOR_1" Then
            My.Settings.colaborador_obvitix = True
            Form1.obvitix.Visible = True
        Else
            My.Settings.colaborador_obvitix = False
            Form1.obvitix.Visible = False
        End If


        If cola.Text = "CODIGO_COLABORADOR_2" Then
            My.Settings.colaborador_beldaro = True
            Form1.beldaro.Visible = True
        Else
            My.Settings.colaborador_beldaro = False
            Form1.beldaro.Visible = False
        End If

        If cola.Text = "CODIGO_COLABORADOR_3" Then
            My.Settings.colaborador_norlevio = True
            ASISTENCIAS.logo_norlevio.Visible = True
            ASISTENCIAS.logo_norlevio_2.Visible = True
        Else
            My.Settings.colaborador_norlevio = False
            ASISTENCIAS.logo_norlevio.Visible = False
            ASISTENCIAS.logo_norlevio_2.Visible = False
        End If

        ' One Save covers all three collaborator flags.
        My.Settings.Save()
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        ' Stores pde's text exactly as typed, with no check that it is numeric.
        My.Settings.dig_c_b_esp = pde.Text

        My.Settings.Save()
    End Sub

    Private Sub CheckBox6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox6.CheckedChanged
        Dim estado As String
        If CheckBox6.Checked = True Then
            estado = "1"
        Else
            estado = "0"
        End If
        ' Saved first, then the value just assigned is passed to Form1.insertar_CONFIGURACION
        ' under key "c_of.dp" with True as the third argument.
        My.Settings.controlar_ofertas = estado
        My.Settings.Save()
        Form1.insertar_CONFIGURACION("c_of.dp", My.Settings.controlar_ofertas, True)
    End Sub

    Private Sub CheckBox7_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox7.CheckedChanged
        'Gestiona si desea mostar la caja de texto de cod barras en tiempo real o no

        Dim estado As String
        If CheckBox7.Checked = True Then
            estado = "1"

        Else
            estado = "0"
        End If
        My.Settings.cod_barr_def = estado

        ' The same "1"/"0" text is written into TPV.cod_bar_s, keeping the TPV form's copy in step
        ' with the setting.
        TPV.cod_bar_s.Text = estado
        My.Settings.Save()
    End Sub

    Private Sub CheckBox8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox8.CheckedChanged
        Dim estado As Boolean
        If CheckBox8.Checked = True Then
            estado = True

            ' The TPV button's Enabled state follows the Boolean setting immediately, in both
            ' branches.
            TPV.btn_varios.Enabled = True
        Else

            estado = False
            TPV.btn_varios.Enabled = False
        End If


        My.Settings.usar_boton_varios = estado

        My.Settings.Save()
    End Sub

    Private Sub CheckBox9_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox9.CheckedChanged
        Dim estado As Boolean
        If CheckBox9.Checked = True Then
            estado = True

        Else

            estado = False

        End If


        ' Boolean here, so insertar_CONFIGURACION below receives a Boolean under "impr_t_enri.dp",
        ' unlike the "1"/"0" strings passed for other keys.
        My.Settings.impr_ticket_enri = estado

        My.Settings.Save()
        Form1.insertar_CONFIGURACION("impr_t_enri.dp", My.Settings.impr_ticket_enri, True)

    End Sub

    Private Sub CheckBox10_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub TabPage5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CheckBox11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub CheckBox12_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox12.CheckedChanged
        Dim estado As Boolean
        If CheckBox12.Checked = True Then
            estado = True
        Else
            estado = False
        End If


        ' Boolean setting, saved only; no other form is updated here.
        My.Settings.resolucion = estado
        My.Settings.Save()
    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        'Guardamos digitos para codigo de barras
        My.Settings.dig_c_b_esp_Art = pdea.Text

        My.Settings.Save()
    End Sub

    Private Sub CheckBox13_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CheckBox14_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CheckBox13_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CheckBox14_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        ' Copies the eight text boxes into tp1 to tp8, with a single Save after all of them, then
        ' confirms.
        My.Settings.tp1 = tp1.Text


        My.Settings.tp2 = tp2.Text
        My.Settings.tp3 = tp3.Text

        My.Settings.tp4 = tp4.Text

        My.Settings.tp5 = tp5.Text

        My.Settings.tp6 = tp6.Text

        My.Settings.tp7 = tp7.Text

        My.Settings.tp8 = tp8.Text


        My.Settings.Save()


        ' Message language follows idioma: "1" Spanish, "2" French, "3" English, and any other
        ' value falls back to Spanish, the same mapping the print type combo uses.
        Select Case My.Settings.idioma
            Case "1"
                MsgBox("Datos Guardados.")
            Case "2"
                MsgBox("Données sauvegardées.")
            Case "3"
                MsgBox("Data Saved.")
            Case Else
                MsgBox("Datos Guardados.")
        End Select

    End Sub

    Private Sub CheckBox15_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox15.CheckedChanged
        'ACTIVAR EL DESACTIVAR QUE SE MUESTREN EN EL TICKET LAS BASES IMPONIBLES Y LOS IVAS
        If CheckBox15.Checked = True Then
            My.Settings.ticket_ivas = True
        Else
            My.Settings.ticket_ivas = False
        End If
        My.Settings.Save()
    End Sub

    Private Sub CheckBox16_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CheckBox17_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CheckBox18_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox18.CheckedChanged
        Dim estado As String
        If CheckBox18.Checked = True Then
            estado = "1"

        Else
            estado = "0"
        End If


        ' Stored as "1"/"0" and mirrored through insertar_CONFIGURACION under "u_pro_imp.dp" after
        ' saving.
        My.Settings.esta_tpv_usa_promo_imp = estado
        My.Settings.Save()
        Form1.insertar_CONFIGURACION("u_pro_imp.dp", My.Settings.esta_tpv_usa_promo_imp, True)
    End Sub

    Private Sub CheckBox19_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox19.CheckedChanged
        Dim estado As String
        If CheckBox19.Checked = True Then
            estado = "1"
        Else
            estado = "0"
        End If
        ' Stored as "1"/"0" and saved only; no form is updated here.
        My.Settings.chequear_aparcados = estado
        My.Settings.Save()
    End Sub

    Private Sub Button8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' Panel1 is the swatch: setting its BackColor raises Panel1_BackColorChanged, which
        ' updates the fondo preview, and the TPV form takes the colour from the saved setting.
        ' Cancelling the dialog changes nothing.
        If (ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Panel1.BackColor = ColorDialog1.Color
            My.Settings.color_fondo_tpv = ColorDialog1.Color
            TPV.BackColor = My.Settings.color_fondo_tpv
            My.Settings.Save()
        End If
    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click

        ' Sets a fixed scheme: background RGB 64,64,64, fixed text white, button text black, value
        ' text light gray, total white. Each swatch panel is set together with its setting, so the
        ' panel handlers refresh the previews.
        Panel1.BackColor = Color.FromArgb(64, 64, 64)
        My.Settings.color_fondo_tpv = Color.FromArgb(64, 64, 64)
        TPV.BackColor = My.Settings.color_fondo_tpv

        ' Fixed-text colour goes to the TPV labels and company details listed below; the button
        ' text colour is shown in the Panel6 swatch.
        Panel2.BackColor = Color.White
        My.Settings.color_texto_fijo_tpv = Color.White
        My.Settings.color_texto_boton_tpv = Color.Black
        Panel6.BackColor = Color.Black
        TPV.Label2.ForeColor = My.Settings.color_texto_fijo_tpv
        TPV.Label3.ForeColor = My.Settings.color_texto_fijo_tpv
        TPV.Label5.ForeColor = My.Settings.color_texto_fijo_tpv
        TPV.Label9.ForeColor = My.Settings.color_texto_fijo_tpv
        TPV.Label10.ForeColor = My.Settings.color_texto_fijo_tpv
        TPV.Label13.ForeColor = My.Settings.color_texto_fijo_tpv
        TPV.Label14.ForeColor = My.Settings.color_texto_fijo_tpv
        TPV.Label15.ForeColor = My.Settings.color_texto_fijo_tpv
        TPV.Label16.ForeColor = My.Settings.color_texto_fijo_tpv
        TPV.Label17.ForeColor = My.Settings.color_texto_fijo_tpv
        TPV.version.ForeColor = My.Settings.color_texto_fijo_tpv
        TPV.nempresa.ForeColor = My.Settings.color_texto_fijo_tpv
        TPV.direccion.ForeColor = My.Settings.color_texto_fijo_tpv
        TPV.nif.ForeColor = My.Settings.color_texto_fijo_tpv
        TPV.telefono.ForeColor = My.Settings.color_texto_fijo_tpv

        Panel3.BackColor = Color.LightGray
        My.Settings.color_Text_valores_tpv = Color.LightGray
        TPV.atotal.ForeColor = My.Settings.color_Text_valores_tpv
        TPV.ancli.ForeColor = My.Settings.color_Text_valores_tpv
        TPV.vueltas.ForeColor = My.Settings.color_Text_valores_tpv
        TPV.ascli.ForeColor = My.Settings.color_Text_valores_tpv
        TPV.andto.ForeColor = My.Settings.color_Text_valores_tpv
        TPV.ncli.ForeColor = My.Settings.color_Text_valores_tpv
        TPV.scli.ForeColor = My.Settings.color_Text_valores_tpv
        TPV.ndto.ForeColor = My.Settings.color_Text_valores_tpv

        Panel4.BackColor = Color.White
        My.Settings.color_texto_importe_total_tpv = Color.White
        ' Panel4's preview is refreshed by its Paint handler on the repaint that the BackColor
        ' change causes.
        TPV.total.ForeColor = My.Settings.color_texto_importe_total_tpv

        ' The button text colour is applied as the TPV form's ForeColor, which child controls
        ' inherit unless they set their own.
        TPV.ForeColor = My.Settings.color_texto_boton_tpv
        ' One Save covers every colour set above.
        My.Settings.Save()
    End Sub

    Private Sub Button9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        ' Picks the fixed-text colour; the Panel2 swatch updates the textosfijos preview, then the
        ' colour is applied to TPV's static labels, licence type and company details.
        If (ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Panel2.BackColor = ColorDialog1.Color
            My.Settings.color_texto_fijo_tpv = ColorDialog1.Color

            TPV.Label2.ForeColor = My.Settings.color_texto_fijo_tpv
            TPV.Label3.ForeColor = My.Settings.color_texto_fijo_tpv
            TPV.Label5.ForeColor = My.Settings.color_texto_fijo_tpv
            TPV.Label6.ForeColor = My.Settings.color_texto_fijo_tpv
            TPV.Label9.ForeColor = My.Settings.color_texto_fijo_tpv
            TPV.Label10.ForeColor = My.Settings.color_texto_fijo_tpv
            TPV.Label13.ForeColor = My.Settings.color_texto_fijo_tpv
            TPV.tipo_licencia.ForeColor = My.Settings.color_texto_fijo_tpv
            TPV.Label19.ForeColor = My.Settings.color_texto_fijo_tpv
            TPV.Label24.ForeColor = My.Settings.color_texto_fijo_tpv
            TPV.Label14.ForeColor = My.Settings.color_texto_fijo_tpv
            TPV.Label15.ForeColor = My.Settings.color_texto_fijo_tpv
            TPV.Label16.ForeColor = My.Settings.color_texto_fijo_tpv
            TPV.Label17.ForeColor = My.Settings.color_texto_fijo_tpv
            TPV.version.ForeColor = My.Settings.color_texto_fijo_tpv
            TPV.nempresa.ForeColor = My.Settings.color_texto_fijo_tpv
            TPV.direccion.ForeColor = My.Settings.color_texto_fijo_tpv
            TPV.nif.ForeColor = My.Settings.color_texto_fijo_tpv
            TPV.telefono.ForeColor = My.Settings.color_texto_fijo_tpv


            My.Settings.Save()

        End If
    End Sub

    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        ' Picks the colour for value fields; the Panel3 swatch updates the textosvariables preview
        ' before the TPV value labels are recoloured.
        If (ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Panel3.BackColor = ColorDialog1.Color
            My.Settings.color_Text_valores_tpv = ColorDialog1.Color

            TPV.atotal.ForeColor = My.Settings.color_Text_valores_tpv
            TPV.ancli.ForeColor = My.Settings.color_Text_valores_tpv
            TPV.vueltas.ForeColor = My.Settings.color_Text_valores_tpv
            TPV.ascli.ForeColor = My.Settings.color_Text_valores_tpv
            TPV.andto.ForeColor = My.Settings.color_Text_valores_tpv
            TPV.ncli.ForeColor = My.Settings.color_Text_valores_tpv
            TPV.scli.ForeColor = My.Settings.color_Text_valores_tpv
            TPV.ndto.ForeColor = My.Settings.color_Text_valores_tpv
            TPV.antnpto.ForeColor = My.Settings.color_Text_valores_tpv
            TPV.npto.ForeColor = My.Settings.color_Text_valores_tpv
            My.Settings.Save()

        End If
    End Sub

    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        ' Picks the total amount colour; only TPV.total is recoloured, and the Total preview
        ' follows when Panel4 repaints.
        If (ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK) Then
            Panel4.BackColor = ColorDialog1.Color
            My.Settings.color_texto_importe_total_tpv = ColorDialog1.Color

            TPV.total.ForeColor = My.Settings.color_texto_importe_total_tpv

            My.Settings.Save()

        End If
    End Sub

    Private Sub Panel1_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel1.BackColorChanged
        ' Keeps the fondo preview in step with the background swatch, whether the colour came from
        ' the dialog or from the fixed scheme.
        fondo.BackColor = Panel1.BackColor
    End Sub

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub Panel2_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel2.BackColorChanged
        ' The swatch's BackColor becomes the preview text's ForeColor, so the preview shows fixed
        ' text in the chosen colour.
        textosfijos.ForeColor = Panel2.BackColor
    End Sub

    Private Sub Panel2_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub

    Private Sub Panel3_BackColorChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Panel3.BackColorChanged
        ' Same pattern for value text: the swatch colour becomes textosvariables' ForeColor.
        textosvariables.ForeColor = Panel3.BackColor
    End Sub

    Private Sub Panel3_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel3.Paint

    End Sub

    Private Sub Panel4_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel4.Paint
        ' Copied on every repaint of Panel4 rather than on BackColorChanged; a BackColor change
        ' invalidates the panel, so the copy happens on the repaint that follows.
        Total.ForeColor = Panel4.BackColor
    End Sub

    Private Sub CheckBox20_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox20.CheckedChanged
        Dim estado As Boolean
        If CheckBox20.Checked = True Then
            estado = True
        Else
            estado = False
        End If


        ' Boolean setting, saved only.
        My.Settings.No_modificar_Resolucion = estado
        My.Settings.Save()
    End Sub

    Private Sub CheckBox21_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox21.CheckedChanged
        Dim estado As Boolean
        If CheckBox21.Checked = True Then
            estado = True
            ' TPV.Button4's Enabled state follows the Boolean setting in both branches.
            TPV.Button4.Enabled = True
        Else

            estado = False
            TPV.Button4.Enabled = False
        End If


        My.Settings.usar_boton_impri_ticket = estado


        My.Settings.Save()
    End Sub
    Private Sub CheckBox22_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox22.CheckedChanged
        Dim estado As String
        If CheckBox22.Checked = True Then
            estado = "1"

        Else
            estado = "0"
        End If


        ' Stored as "1"/"0" and saved only.
        My.Settings.usar_display = estado

        My.Settings.Save()

    End Sub


    Private Sub TabPage7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage7.Click

    End Sub

    Private Sub CheckBox3_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        Dim estado As String
        If CheckBox3.Checked = True Then
            estado = "1"

        Else
            estado = "0"

        End If
        ' Saved first, then mirrored through insertar_CONFIGURACION under "no_id_v.dp" with the
        ' "1"/"0" string.
        My.Settings.no_ident_cama_tpv = estado
        My.Settings.Save()
        Form1.insertar_CONFIGURACION("no_id_v.dp", My.Settings.no_ident_cama_tpv, True)
    End Sub

    Private Sub CheckBox11_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged

        Dim estado As String
        If CheckBox11.Checked = True Then
            estado = "1"

        Else
            estado = "0"
        End If
        ' Stored as "1"/"0" and saved only.
        My.Settings.intro_imp_caja = estado
        My.Settings.Save()
    End Sub

    Private Sub CheckBox13_CheckedChanged_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox13.CheckedChanged
        Dim estado As Boolean
        If CheckBox13.Checked = True Then
            estado = True
            ' Form1's menu item is shown or hidden in step with the Boolean setting.
            Form1.IniciarModoCartaVirtualToolStripMenuItem.Visible = True
        Else
            estado = False
            Form1.IniciarModoCartaVirtualToolStripMenuItem.Visible = False
        End If


        My.Settings.usa_carta_virtual = estado
        My.Settings.Save()
    End Sub

    Private Sub CheckBox17_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Check1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim estado As String
        If Check1.Checked = True Then
            estado = "1"

        Else
            estado = "0"
        End If


        My.Settings.impr_ticket_auto = estado

    End Sub

    Private Sub CheckBox1_CheckedChanged_2(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CheckBox5_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CheckBox10_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub CheckBox14_CheckedChanged_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox14.CheckedChanged
        Dim estado As Boolean
        If CheckBox14.Checked = True Then
            estado = True

        Else

            estado = False

        End If
        ' Boolean setting, saved only; no form is updated here.
        My.Settings.carta_virtual_Ext = estado

        My.Settings.Save()
    End Sub

    Private Sub Button16_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        'Guardamos password en cv
        My.Settings.pass_cv = pass.Text

        My.Settings.Save()
    End Sub
End Class
