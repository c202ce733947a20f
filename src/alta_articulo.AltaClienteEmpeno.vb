' Handles events on an article form that also prepares and opens the shared altacliente customer
' form. Button34 works through altacliente's controls in a fixed order: visibility from the np and
' USAR_PCR settings, then list fills through Form1, then a customer-count check that can end the
' handler before the dialog shows. Around the modal ShowDialog it raises
' Form1.modo_rellenar_dat_al_empe, so other code can tell when the customer dialog was opened from
' here. The rest of the file fills the F_m_desempeño date box from a pop-up month calendar or a
' 30-day shortcut, loads subfamily lists when a family combo changes, and drops single quotes
' typed into desc.
Partial Public Class alta_articulo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Everything before ShowDialog only sets up altacliente. If the customer-count check exits
    ''' early, the form keeps that setup but is never shown, and Form1.modo_rellenar_dat_al_empe is
    ''' never set.
    ''' </summary>
    Private Sub Button34_Click(sender As Object, e As EventArgs) Handles Button34.Click
        altacliente.Panel_RESIDENTE.Visible = False
        altacliente.Panel_fidelizacion.Visible = False
        altacliente.Panel_generales.Visible = True
        altacliente.Panel_controles.Visible = False
        ' With np "1", Panel_EV2 and its next button are shown, and a block of pictures, labels,
        ' date and address fields, GroupBox8, CheckBox2, Label24 and Button4 are hidden. Any other
        ' value does the reverse. Label42 and Label43 are hidden in the first branch but shown in
        ' the second.
        If My.Settings.np = "1" Then
            altacliente.Panel_EV2.Visible = True
            altacliente.Label_EVO_RESI.Visible = True
            altacliente.Button_sig_2.Visible = True
            altacliente.PictureBox18.Visible = False
            altacliente.PictureBox19.Visible = False
            altacliente.PictureBox20.Visible = False
            altacliente.PictureBox21.Visible = False
            altacliente.PictureBox22.Visible = False
            altacliente.PictureBox23.Visible = False

            altacliente.Label83.Visible = False
            altacliente.n_max_cli.Visible = False
            altacliente.Label42.Visible = False
            altacliente.Label43.Visible = False
            altacliente.fexpedicion.Visible = False
            altacliente.fcaducidad.Visible = False
            altacliente.Label15.Visible = False
            altacliente.direccion.Visible = False
            altacliente.Label45.Visible = False
            altacliente.cod_postal.Visible = False
            altacliente.PictureBox17.Visible = False
            altacliente.Label5.Visible = False
            altacliente.faltaalta.Visible = False
            altacliente.GroupBox8.Visible = False
            altacliente.CheckBox2.Visible = False
            altacliente.Label24.Visible = False
            altacliente.Button4.Visible = False
        Else
            altacliente.CheckBox2.Visible = True
            altacliente.Label24.Visible = True
            altacliente.Button4.Visible = True

            altacliente.Panel_EV2.Visible = False
            altacliente.Label_EVO_RESI.Visible = False
            altacliente.Button_sig_2.Visible = False
            altacliente.PictureBox18.Visible = True
            altacliente.PictureBox19.Visible = True
            altacliente.PictureBox20.Visible = True
            altacliente.PictureBox21.Visible = True
            altacliente.PictureBox22.Visible = True
            altacliente.PictureBox23.Visible = True

            altacliente.Label83.Visible = True
            altacliente.n_max_cli.Visible = True

            altacliente.Label43.Visible = True
            altacliente.Label42.Visible = True
            altacliente.fexpedicion.Visible = True
            altacliente.fcaducidad.Visible = True
            altacliente.Label15.Visible = True
            altacliente.direccion.Visible = True
            altacliente.Label45.Visible = True
            altacliente.cod_postal.Visible = True
            altacliente.PictureBox17.Visible = True
            altacliente.Label5.Visible = True
            altacliente.faltaalta.Visible = True
            altacliente.GroupBox8.Visible = True
        End If
        ' Timer2 is switched on only after conectar_pcr returns, so its ticks run after that call.
        If My.Settings.USAR_PCR = "1" Then
            altacliente.conectar_pcr()
            altacliente.Timer2.Enabled = True
        End If
        ' With np "1", the result_sara box is reset to its unchecked text and a white background
        ' on every opening, and the invitation-type list is refilled.
        If My.Settings.np = "1" Then
            altacliente.GroupBox5.Visible = False
            altacliente.Panel_invi_sara.Visible = True
            altacliente.result_sara.Text = "Sin comprobar"
            altacliente.result_sara.BackColor = Color.White
            Form1.llenar_tipo_invitacion_alta()
        End If
        ' Any exception from filling the provinces is swallowed, so a failure there does not stop
        ' the dialog from opening.
        Try
            Form1.llenar_PROVINCIAS_alta_nacimientos_CLIENTES_LOCODE("ES")
        Catch ex As Exception
        End Try
        If My.Settings.impri_hoja_alta = "1" Then
            altacliente.impr_hoja.Checked = True
        Else
            altacliente.impr_hoja.Checked = False
        End If
        ' Button_sig1 is only disabled here and is never re-enabled in this handler.
        If My.Settings.np = "1" Then
            altacliente.p_n_n_1.Visible = False
            altacliente.Button_sig1.Enabled = False
        Else
            altacliente.p_n_n_1.Visible = True
        End If
        ' The four branches differ only in the printer "none" text, the unlimited-limit text and
        ' the message language. Case Else uses the Spanish strings, so an unknown idioma value
        ' behaves like "1".
        Select Case My.Settings.idioma
            Case "1" ' CASTELLANO
                ' Button5 is enabled when the printer setting is non-empty and not the Spanish
                ' "none" text. It is never disabled in this handler.
                If My.Settings.impresora <> "" And My.Settings.impresora <> "Ninguna" Then
                    altacliente.Button5.Enabled = True
                End If

                Form1.llenarTIPO_CLIENTE()
                Form1.llenarFORMAS_DE_PAGO()
                If My.Settings.np <> "1" Then
                    Form1.llenar_PAISES_alta_cliente()
                Else
                    Form1.llenar_PAISES_alta_cliente_LOCODE()
                End If
                altacliente.faltaalta.Text = Format(Now.Date, "dd-MM-yyyy")
                altacliente.f_ex_doc.Text = ""
                altacliente.f_cad_doc.Text = ""

                ' ncod gets Form1.ultcli and is compared as a whole number with n_max_cli. For
                ' example, ncod 101 against n_max_cli 100 shows the limit message and exits
                ' without opening the dialog, while ncod 100 passes. The comparison is skipped
                ' when n_max_cli holds the localized unlimited text.
                altacliente.ncod.Text = Form1.ultcli
                If altacliente.n_max_cli.Text <> "Ilimitado" Then

                    If Int(altacliente.ncod.Text) > Int(altacliente.n_max_cli.Text) Then

                        MsgBox("Alcanzo el Numero maximo de Cliente" + vbNewLine + "Si desea Aumentar sus capacidades adquiera una version superior de su D-TPV." + vbNewLine + "Pongase en contacto con Velnenix.")
                        Exit Sub
                    End If
                Else
                End If
            Case "2" ' FRANCES
                ' Same check as the Spanish branch, but against the French "none" text.
                If My.Settings.impresora <> "" And My.Settings.impresora <> "Aucun" Then
                    altacliente.Button5.Enabled = True
                End If
                Form1.llenarTIPO_CLIENTE()
                Form1.llenarFORMAS_DE_PAGO()
                If My.Settings.np <> "1" Then
                    Form1.llenar_PAISES_alta_cliente()
                Else
                    Form1.llenar_PAISES_alta_cliente_LOCODE()
                End If
                altacliente.faltaalta.Text = Format(Now.Date, "dd-MM-yyyy")
                altacliente.f_ex_doc.Text = ""
                altacliente.f_cad_doc.Text = ""
                altacliente.ncod.Text = Form1.ultcli

                ' French unlimited text. Any other n_max_cli value goes through the numeric limit
                ' check below.
                If altacliente.n_max_cli.Text <> "Illimité" Then

                    If Int(altacliente.ncod.Text) > Int(altacliente.n_max_cli.Text) Then

                        MsgBox("Client maximum" + vbNewLine + "Si vous voulez augmenter votre capacité d'acquérir une version supérieure de son D-TPV." + vbNewLine + "S'il vous plaît contactez Velnenix.")
                        Exit Sub
                    End If
                Else
                End If


            Case "3" 'INGLES
                ' Same check as the Spanish branch, but against the English "none" text.
                If My.Settings.impresora <> "" And My.Settings.impresora <> "None" Then
                    altacliente.Button5.Enabled = True
                End If
                Form1.llenarTIPO_CLIENTE()
                Form1.llenarFORMAS_DE_PAGO()
                If My.Settings.np <> "1" Then
                    Form1.llenar_PAISES_alta_cliente()
                Else
                    Form1.llenar_PAISES_alta_cliente_LOCODE()
                End If
                altacliente.faltaalta.Text = Format(Now.Date, "dd-MM-yyyy")
                altacliente.f_ex_doc.Text = ""
                altacliente.f_cad_doc.Text = ""
                altacliente.ncod.Text = Form1.ultcli
                ' English unlimited text. Any other n_max_cli value goes through the numeric limit
                ' check below.
                If altacliente.n_max_cli.Text <> "Unlimited" Then

                    If Int(altacliente.ncod.Text) > Int(altacliente.n_max_cli.Text) Then

                        MsgBox("Hit Maximum Customer" + vbNewLine + "If you want to increase your capacity to acquire a superior version of its D-TPV." + vbNewLine + "Please contact Velnenix.")
                        Exit Sub
                    End If
                Else
                End If

            Case Else
                If My.Settings.impresora <> "" And My.Settings.impresora <> "Ninguna" Then
                    altacliente.Button5.Enabled = True
                End If
                Form1.llenarTIPO_CLIENTE()
                Form1.llenarFORMAS_DE_PAGO()
                If My.Settings.np <> "1" Then
                    Form1.llenar_PAISES_alta_cliente()
                Else
                    Form1.llenar_PAISES_alta_cliente_LOCODE()
                End If
                altacliente.faltaalta.Text = Format(Now.Date, "dd-MM-yyyy")
                altacliente.f_ex_doc.Text = ""
                altacliente.f_cad_doc.Text = ""
                altacliente.ncod.Text = Form1.ultcli

                If altacliente.n_max_cli.Text <> "Ilimitado" Then
                    If Int(altacliente.ncod.Text) > Int(altacliente.n_max_cli.Text) Then

                        MsgBox("Alcanzo el Numero maximo de Cliente" + vbNewLine + "Si desea Aumentar sus capacidades adquiera una version superior de su D-TPV." + vbNewLine + "Pongase en contacto con Velnenix.")
                        Exit Sub
                    End If
                Else
                End If
        End Select
        ' With no_usa_huella "1", CheckBox2 is forced checked and locked. Otherwise it is
        ' unchecked and editable.
        If My.Settings.no_usa_huella = "1" Then
            altacliente.CheckBox2.Checked = True
            altacliente.CheckBox2.Enabled = False
        Else
            altacliente.CheckBox2.Checked = False
            altacliente.CheckBox2.Enabled = True
        End If
        ' This step runs after the no_usa_huella step, so with np "1" CheckBox2 ends up checked
        ' even when that step had just cleared it. Its Enabled state is still the one set just
        ' above.
        If My.Settings.np = "1" Then
            altacliente.CheckBox2.Checked = True
            altacliente.permi_huella.Checked = False
        End If
        ' CheckBox3 is only ever set to checked here. A "0" setting leaves whatever state it
        ' already had.
        If My.Settings.no_usa_tarj = "1" Then
            altacliente.CheckBox3.Checked = True
        End If
        ' ShowDialog blocks until altacliente closes, so the flag is True only while the dialog is
        ' open.
        Form1.modo_rellenar_dat_al_empe = True
        altacliente.ShowDialog()
        Form1.modo_rellenar_dat_al_empe = False
    End Sub
    Private Sub Label168_Click(sender As Object, e As EventArgs) Handles Label168.Click

    End Sub


    ''' <summary>
    ''' Each click resets the calendar to today before showing it. MC1_LostFocus hides it again.
    ''' </summary>
    Private Sub PictureBox20_Click(sender As Object, e As EventArgs) Handles PictureBox20.Click
        MC1.SetDate(Now.Date)
        MC1.Visible = True
    End Sub

    ''' <summary>
    ''' Both DateChanged and DateSelected write the start of the range, so just browsing the
    ''' calendar also overwrites F_m_desempeño.
    ''' </summary>
    Private Sub MC1_DateChanged(sender As Object, e As DateRangeEventArgs) Handles MC1.DateChanged
        F_m_desempeño.Text = e.Start.ToString("dd-MM-yyyy")
    End Sub

    ''' <summary>
    ''' Proposes the date 30 days after the current date and writes it in the same dd-MM-yyyy format
    ''' the calendar uses.
    ''' </summary>
    Private Sub Button35_Click(sender As Object, e As EventArgs) Handles Button35.Click
        Dim propuesta As Date = Now

        propuesta = propuesta.AddDays(30)

        F_m_desempeño.Text = Format(propuesta, "dd-MM-yyyy")
    End Sub

    ''' <summary>
    ''' Index 0 is ignored. The key passed on is the item text before its first space: for "12
    ''' TOOLS" the space is at position 3, so final is 2 and dato_p is "12". An item with no space
    ''' leaves dato_p as Nothing, and that is what llenarsubfamart receives.
    ''' </summary>
    Private Sub fam8_SelectedIndexChanged(sender As Object, e As EventArgs) Handles fam8.SelectedIndexChanged
        If fam8.SelectedIndex = 0 Then
            Exit Sub
        Else
            Dim l1, final, i As Integer
            Dim dato As String
            Dim dato_p As String
            l1 = Len(fam8.SelectedItem.ToString())

            For i = 1 To l1 Step 1
                dato = Mid(fam8.SelectedItem.ToString(), i, 1)
                If dato = " " Then
                    final = i - 1
                    dato_p = Mid(fam8.SelectedItem.ToString(), 1, final)
                    Exit For
                End If
            Next
            ' The second argument is the combo's own number, matching fam9 and fam10, which pass
            ' "9" and "10".
            Form1.llenarsubfamart(dato_p, "8") 'se vincula mediante la referencia y mediante el nombre de la subfamilia cual corresponde a cada uno
        End If
    End Sub

    ''' <summary>
    ''' Same key extraction as fam8: the text before the first space, with index 0 ignored.
    ''' </summary>
    Private Sub fam9_SelectedIndexChanged(sender As Object, e As EventArgs) Handles fam9.SelectedIndexChanged
        If fam9.SelectedIndex = 0 Then
            Exit Sub
        Else
            Dim l1, final, i As Integer
            Dim dato As String
            Dim dato_p As String
            l1 = Len(fam9.SelectedItem.ToString())

            For i = 1 To l1 Step 1
                dato = Mid(fam9.SelectedItem.ToString(), i, 1)
                If dato = " " Then
                    final = i - 1
                    dato_p = Mid(fam9.SelectedItem.ToString(), 1, final)
                    Exit For
                End If
            Next
            Form1.llenarsubfamart(dato_p, "9") 'se vincula mediante la referencia y mediante el nombre de la subfamilia cual corresponde a cada uno
        End If
    End Sub

    Private Sub TabPage7_Click(sender As Object, e As EventArgs) Handles otr.Click

    End Sub
    ''' <summary>
    ''' Checking shows GroupBox3, clears CheckBox5 and warns that a negative-amount ticket will be
    ''' printed when the operation closes. Unchecking hides both GroupBox3 and GroupBox4.
    ''' </summary>
    Private Sub CheckBox14_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox14.CheckedChanged
        If CheckBox14.Checked = True Then
            GroupBox3.Visible = True
            CheckBox5.Checked = False
            MsgBox("Se imprimira un ticket con el importe negativo al cerrar la operacion para justificar la salida de dinero de la caja.")
        Else
            GroupBox3.Visible = False
            GroupBox4.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Same key extraction as fam8, tagged "10".
    ''' </summary>
    Private Sub fam10_SelectedIndexChanged(sender As Object, e As EventArgs) Handles fam10.SelectedIndexChanged
        If fam10.SelectedIndex = 0 Then
            Exit Sub
        Else
            Dim l1, final, i As Integer
            Dim dato As String
            Dim dato_p As String
            l1 = Len(fam10.SelectedItem.ToString())

            For i = 1 To l1 Step 1
                dato = Mid(fam10.SelectedItem.ToString(), i, 1)
                If dato = " " Then
                    final = i - 1
                    dato_p = Mid(fam10.SelectedItem.ToString(), 1, final)
                    Exit For
                End If
            Next
            Form1.llenarsubfamart(dato_p, "10") 'se vincula mediante la referencia y mediante el nombre de la subfamilia cual corresponde a cada uno
        End If
    End Sub

    Private Sub n_max_art_Click(sender As Object, e As EventArgs) Handles n_max_art.Click

    End Sub

    ''' <summary>
    ''' Closes the pop-up calendar as soon as focus moves elsewhere, whether or not a date was
    ''' picked.
    ''' </summary>
    Private Sub MC1_LostFocus(sender As Object, e As EventArgs) Handles MC1.LostFocus
        MC1.Visible = False
    End Sub

    ''' <summary>
    ''' Writes the chosen date into F_m_desempeño in the same format as DateChanged.
    ''' </summary>
    Private Sub MC1_DateSelected(sender As Object, e As DateRangeEventArgs) Handles MC1.DateSelected
        F_m_desempeño.Text = e.Start.ToString("dd-MM-yyyy")
    End Sub

    ''' <summary>
    ''' Chr(39) is the single quote. Marking it handled drops the keystroke, so typed apostrophes
    ''' never reach desc. KeyPress does not filter pasted text.
    ''' </summary>
    Private Sub desc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles desc.KeyPress
        If e.KeyChar = Chr(39) Then
            e.Handled = True
        End If
    End Sub

End Class
