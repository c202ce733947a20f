' Lays out and prints a member card: the user moves field controls, picks a font family and size
' per field from toolbar combo boxes and toggles fields on or off, then prints one page that
' redraws the background image, the visible text fields and the photo. My.Settings is the state
' shared between the design handlers and the print handler. Font, size and visibility choices are
' saved at the moment they are made, but field positions reach My.Settings only through
' guardar_Cambios when the user answers Yes on closing. Printing reads positions, fonts and flags
' from settings rather than from the controls, so moves that have not been saved still print at
' the old coordinates. Messages follow My.Settings.idioma, with "1", "2" and "3" picking Spanish,
' French and English, and any other value falling back to Spanish.
Imports ThoughtWorks.QRCode.Codec
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports System.Net.Mail

Partial Public Class dise_tarj2
    Inherits Form

    ''' <summary>
    ''' Copies each field control's current Location into paired X/Y string settings; prt_PrintPage
    ''' reads these same keys, so this is what makes a moved field print in its new place.
    ''' </summary>
    Private Sub guardar_Cambios()
        My.Settings.nom_x = Nombre.Location.X.ToString
        My.Settings.nom_y = Nombre.Location.Y.ToString
        My.Settings.apell_x = Apellidos.Location.X.ToString
        My.Settings.apell_y = Apellidos.Location.Y.ToString
        My.Settings.id_cli_x = id_cliente.Location.X.ToString
        My.Settings.id_cli_y = id_cliente.Location.Y.ToString
        My.Settings.n_soc_x = n_socio.Location.X.ToString
        My.Settings.n_soc_y = n_socio.Location.Y.ToString
        My.Settings.f_alta_x = f_alta.Location.X.ToString
        My.Settings.f_alta_y = f_alta.Location.Y.ToString
        My.Settings.email_x = email.Location.X.ToString
        My.Settings.email_y = email.Location.Y.ToString
        My.Settings.tele_x = telefono.Location.X.ToString
        My.Settings.tele_y = telefono.Location.Y.ToString
        My.Settings.t_cli_x = t_cliente.Location.X.ToString
        My.Settings.t_cli_y = t_cliente.Location.Y.ToString
        My.Settings.empre_x = empresa.Location.X.ToString
        My.Settings.empre_y = empresa.Location.Y.ToString
        My.Settings.esta_x = establecimiento.Location.X.ToString
        My.Settings.esta_y = establecimiento.Location.Y.ToString

        My.Settings.c_b_ns_x = Codigo_barras_n_socio.Location.X.ToString
        My.Settings.c_b_ns_y = Codigo_barras_n_socio.Location.Y.ToString

        My.Settings.foto_x = foto.Location.X.ToString
        My.Settings.foto_y = foto.Location.Y.ToString
        ' Persists the values; without Save they would be lost when the application exits.
        My.Settings.Save()
    End Sub


    Private Sub ToolStripComboBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.Click

    End Sub

    Private Sub ToolStripComboBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ToolStripComboBox1.KeyPress
        e.KeyChar = ""

    End Sub

    Private Sub ToolStripComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged
        ' Index 0 is treated as a non-choice entry, so selecting it leaves the setting and the
        ' label untouched; choosing, say, item 2 stores that item's text as the name size.
        If ToolStripComboBox1.SelectedIndex = 0 Then
        Else
            ' The setting is saved before the font is built, so the choice is kept even if the
            ' Font constructor below rejects it.
            My.Settings.tama_fuen_nom = ToolStripComboBox1.SelectedItem.ToString
            My.Settings.Save()
            ' A family/size pair that cannot form a Font, such as a size of zero or below, throws
            ' here and is ignored, leaving the label with its previous font.
            Try

                ' Pairs the new size with the stored family, so a family chosen earlier in
                ' ToolStripComboBox2 is kept.
                Nombre.Font = New Font(My.Settings.t_fuen_nom, My.Settings.tama_fuen_nom)

            Catch
            End Try
        End If

    End Sub

    Private Sub ToolStripComboBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox2.Click

    End Sub

    Private Sub ToolStripComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox2.SelectedIndexChanged
        If ToolStripComboBox2.SelectedIndex = 0 Then
        Else
            ' Family counterpart of the size handler: the new family is combined with the stored
            ' name size.
            My.Settings.t_fuen_nom = ToolStripComboBox2.SelectedItem.ToString
            My.Settings.Save()
            Try

                Nombre.Font = New Font(My.Settings.t_fuen_nom, My.Settings.tama_fuen_nom)

            Catch
            End Try

        End If
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        ' Each language compares impre against its own "no printer" placeholder text, so the check
        ' matches only when idioma agrees with the language the placeholder was written in.
        Select Case My.Settings.idioma
            Case "1"
                If impre.Text = "" Or impre.Text = "Ninguna" Then
                    MsgBox("Por favor, primero seleccione impresora")
                    Exit Sub


                End If
            Case "2"
                If impre.Text = "" Or impre.Text = "Aucun" Then
                    MsgBox("S'il vous plaît première imprimante select")
                    Exit Sub


                End If
            Case "3"
                If impre.Text = "" Or impre.Text = "None" Then
                    MsgBox("Please first select printer")
                    Exit Sub


                End If
            Case Else
                If impre.Text = "" Or impre.Text = "Ninguna" Then
                    MsgBox("Por favor, primero seleccione impresora")
                    Exit Sub


                End If
        End Select


        ' A new PrintDocument is aimed at the printer named in impre; Print raises PrintPage,
        ' which does all the drawing, and any failure is shown as the full exception text.
        Dim prt As New PrintDocument()
        prt.PrinterSettings.PrinterName = impre.Text
        AddHandler prt.PrintPage, AddressOf prt_PrintPage
        Try

            prt.Print()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub

    ''' <summary>
    ''' Builds one Font per field from the stored family and size, then draws each visible item at
    ''' its stored coordinates. Each Font is built in its own Try, so a bad pair leaves only that
    ''' variable Nothing. Each draw has its own Try as well, so a missing font or image skips that
    ''' one item and the rest of the card still prints.
    ''' </summary>
    Private Sub prt_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)

        Dim espace As Single
        Dim topMargin As Single = e.MarginBounds.Top
        Dim leftMargin As Single = e.MarginBounds.Left
        Dim font_nom As Font
        Try

            font_nom = New Font(My.Settings.t_fuen_nom, My.Settings.tama_fuen_nom)
        Catch

        End Try
        Dim font_apell As Font
        Try

            font_apell = New Font(My.Settings.t_fuen_apell, My.Settings.tama_fuen_apell)
        Catch

        End Try
        Dim font_id_cli As Font
        Try

            font_id_cli = New Font(My.Settings.t_fuen_id_cli, My.Settings.tama_fuen_id_cli)
        Catch

        End Try
        Dim font_n_socia As Font
        Try

            font_n_socia = New Font(My.Settings.t_fuen_n_soc, My.Settings.tama_fuen_n_soc)
        Catch

        End Try
        Dim font_f_alta As Font
        Try

            font_f_alta = New Font(My.Settings.t_fuen_f_alta, My.Settings.tama_fuen_f_alta)
        Catch

        End Try
        Dim font_email As Font
        Try
            font_email = New Font(My.Settings.t_fuen_email, My.Settings.tama_fuen_email)
        Catch

        End Try
        Dim font_tele As Font
        Try
            font_tele = New Font(My.Settings.t_fuen_tele, My.Settings.tama_fuen_tele)
        Catch

        End Try
        Dim font_t_socio As Font
        Try

            font_t_socio = New Font(My.Settings.t_fuen_t_cli, My.Settings.tama_fuen_t_cli)
        Catch

        End Try
        Dim font_empresa As Font
        Try

            font_empresa = New Font(My.Settings.t_fuen_empre, My.Settings.tama_fuen_empre)
        Catch

        End Try
        Dim font_establecimiento As Font
        Try

            font_establecimiento = New Font(My.Settings.t_fuen_esta, My.Settings.tama_fuen_esta)
        Catch

        End Try
        Try
            Dim p1 As Point = New Point(0, 0)
            ' The background is drawn first so that the text and photo land on top of it. It uses
            ' a fixed 332 by 212 size, which under the default printer page unit of hundredths of
            ' an inch is about 3.32 by 2.12 inches. If the picture box holds no image the error is
            ' swallowed and the card prints without a background.
            e.Graphics.DrawImage(PictureBox1.Image, p1.X, p1.Y, 332, 212)

        Catch EX As Exception
        End Try

        Try
            ' Visibility comes from the settings flag set by the menu toggles, not from the
            ' control's Visible property.
            If My.Settings.visi_nom Then
                ' Coordinates are the saved setting strings converted to numbers, so a label saved
                ' at Location (40, 25) is drawn at x=40, y=25 in page units.
                e.Graphics.DrawString(Nombre.Text, font_nom, Brushes.Black, My.Settings.nom_x, My.Settings.nom_y)
                topMargin += font_nom.GetHeight(e.Graphics)
                topMargin += espace
            End If

        Catch


        End Try

        Try
            If My.Settings.visi_apell Then
                e.Graphics.DrawString(Apellidos.Text, font_apell, Brushes.Black, My.Settings.apell_x, My.Settings.apell_y)
                topMargin += font_apell.GetHeight(e.Graphics)
                topMargin += espace
            End If

        Catch


        End Try
        Try

            If My.Settings.visi_id_cli Then
                e.Graphics.DrawString(id_cliente.Text, font_id_cli, Brushes.Black, My.Settings.id_cli_x, My.Settings.id_cli_y)
                topMargin += font_id_cli.GetHeight(e.Graphics)
                topMargin += espace
            End If

        Catch


        End Try
        Try

            If My.Settings.visi_n_soc Then
                e.Graphics.DrawString(n_socio.Text, font_n_socia, Brushes.Black, My.Settings.n_soc_x, My.Settings.n_soc_y)
                topMargin += font_n_socia.GetHeight(e.Graphics)
                topMargin += espace
            End If

        Catch


        End Try
        Try
            If My.Settings.visi_f_alta Then
                e.Graphics.DrawString(f_alta.Text, font_f_alta, Brushes.Black, My.Settings.f_alta_x, My.Settings.f_alta_y)
                topMargin += font_f_alta.GetHeight(e.Graphics)
                topMargin += espace
            End If


        Catch


        End Try
        Try

            If My.Settings.visi_email Then
                e.Graphics.DrawString(email.Text, font_email, Brushes.Black, My.Settings.email_x, My.Settings.email_y)
                topMargin += font_email.GetHeight(e.Graphics)
                topMargin += espace
            End If

        Catch


        End Try
        Try

            If My.Settings.visi_tele Then
                e.Graphics.DrawString(telefono.Text, font_tele, Brushes.Black, My.Settings.tele_x, My.Settings.tele_y)
                topMargin += font_tele.GetHeight(e.Graphics)
                topMargin += espace
            End If

        Catch


        End Try
        Try

            If My.Settings.visi_t_cli Then
                e.Graphics.DrawString(t_cliente.Text, font_t_socio, Brushes.Black, My.Settings.t_cli_x, My.Settings.t_cli_y)
                topMargin += font_t_socio.GetHeight(e.Graphics)
                topMargin += espace
            End If

        Catch


        End Try

        ' Imagen
        Try
            ' The point is parsed before the visibility test, so a stored photo position that Int
            ' cannot convert raises the message box even when the photo is hidden.
            Dim p As Point = New Point(Int(My.Settings.foto_x), Int(My.Settings.foto_y))
            If My.Settings.visi_foto Then

                ' The photo is always scaled to 100 by 100 page units; a missing image throws here
                ' and, unlike the text fields, is reported to the user.
                e.Graphics.DrawImage(foto.Image, p.X, p.Y, 100, 100)
            Else

            End If
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        Try

            If My.Settings.visi_empre Then

                ' The company text is read from the nempresa control of the TPV form, while its
                ' position comes from this form's empresa control as saved by guardar_Cambios.
                e.Graphics.DrawString(TPV.nempresa.Text, font_empresa, Brushes.Black, My.Settings.empre_x, My.Settings.empre_y)

                topMargin += font_empresa.GetHeight(e.Graphics)
                topMargin += espace
            End If
        Catch


        End Try
        Try

            If My.Settings.visi_esta Then

                ' The establishment name likewise comes from Form1's Local control, so it prints
                ' whatever that form currently shows.
                e.Graphics.DrawString(Form1.Local.Text, font_establecimiento, Brushes.Black, My.Settings.esta_x, My.Settings.esta_y)


                topMargin += font_establecimiento.GetHeight(e.Graphics)
                topMargin += espace
            End If

        Catch


        End Try



        ' Fonts are released once drawing is finished; the Nothing checks cover fonts whose
        ' construction failed above.
        If font_nom IsNot Nothing Then font_nom.Dispose()
        If font_apell IsNot Nothing Then font_apell.Dispose()
        If font_id_cli IsNot Nothing Then font_id_cli.Dispose()
        If font_n_socia IsNot Nothing Then font_n_socia.Dispose()
        If font_f_alta IsNot Nothing Then font_f_alta.Dispose()
        If font_email IsNot Nothing Then font_email.Dispose()
        If font_tele IsNot Nothing Then font_tele.Dispose()
        If font_t_socio IsNot Nothing Then font_t_socio.Dispose()
        If font_empresa IsNot Nothing Then font_empresa.Dispose()
        If font_establecimiento IsNot Nothing Then font_establecimiento.Dispose()

        ' Each Print call produces exactly one page.
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Yes saves the field positions and hides the form, No hides it without saving positions, and
    ''' Cancel keeps it open. Font and visibility changes are already saved either way. Hiding keeps
    ''' this instance alive, so unsaved moves remain on screen, yet printing still uses the saved
    ''' positions.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Select Case My.Settings.idioma
            Case "1"
                Dim result As Integer = MessageBox.Show("¿Desea guardar los cambios en la posicion de los campos?", "D-TPV", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                If result = DialogResult.No Then
                    Me.Hide()
                ElseIf result = DialogResult.Yes Then

                    guardar_Cambios()
                    Me.Hide()
                ElseIf result = DialogResult.Cancel Then
                End If
            Case "2"
                Dim result As Integer = MessageBox.Show("Voulez-vous enregistrer les modifications dans la position des champs?", "D-TPV", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                If result = DialogResult.No Then
                    Me.Hide()
                ElseIf result = DialogResult.Yes Then

                    guardar_Cambios()
                    Me.Hide()
                ElseIf result = DialogResult.Cancel Then
                End If
            Case "3"
                Dim result As Integer = MessageBox.Show("Do you want to save the changes in the position of the fields?", "D-TPV", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                If result = DialogResult.No Then
                    Me.Hide()
                ElseIf result = DialogResult.Yes Then

                    guardar_Cambios()
                    Me.Hide()
                ElseIf result = DialogResult.Cancel Then
                End If
            Case Else
                Dim result As Integer = MessageBox.Show("¿Desea guardar los cambios en la posicion de los campos?", "D-TPV", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                If result = DialogResult.No Then
                    Me.Hide()
                ElseIf result = DialogResult.Yes Then

                    guardar_Cambios()
                    Me.Hide()
                ElseIf result = DialogResult.Cancel Then
                End If
        End Select

    End Sub

    ''' <summary>
    ''' The menu check, the label's visibility and the visi_apell flag are flipped together and
    ''' saved at once, which keeps the designer view and the printout in step.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        If ToolStripMenuItem1.Checked = True Then
            ToolStripMenuItem1.Checked = False
            Apellidos.Visible = False
            My.Settings.visi_apell = False
        Else
            ToolStripMenuItem1.Checked = True
            Apellidos.Visible = True
            My.Settings.visi_apell = True
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Surname size handler; it follows the same index-0 rule and save-then-apply order as the name
    ''' size.
    ''' </summary>
    Private Sub ToolStripComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox4.SelectedIndexChanged
        If ToolStripComboBox4.SelectedIndex = 0 Then
        Else
            My.Settings.tama_fuen_apell = ToolStripComboBox4.SelectedItem.ToString
            My.Settings.Save()
            Try

                Apellidos.Font = New Font(My.Settings.t_fuen_apell, My.Settings.tama_fuen_apell)

            Catch
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Surname family handler, paired with the stored surname size.
    ''' </summary>
    Private Sub ToolStripComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox3.SelectedIndexChanged
        If ToolStripComboBox3.SelectedIndex = 0 Then
        Else
            My.Settings.t_fuen_apell = ToolStripComboBox3.SelectedItem.ToString
            My.Settings.Save()
            Try

                Apellidos.Font = New Font(My.Settings.t_fuen_apell, My.Settings.tama_fuen_apell)

            Catch
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Toggles the client id field the same way the surname toggle does; prt_PrintPage reads
    ''' visi_id_cli.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        If ToolStripMenuItem3.Checked = True Then
            ToolStripMenuItem3.Checked = False
            id_cliente.Visible = False
            My.Settings.visi_id_cli = False
        Else
            ToolStripMenuItem3.Checked = True
            id_cliente.Visible = True
            My.Settings.visi_id_cli = True
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Client id family, combined with the stored client id size; an invalid pair keeps the old
    ''' font.
    ''' </summary>
    Private Sub ToolStripComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox5.SelectedIndexChanged
        If ToolStripComboBox5.SelectedIndex = 0 Then
        Else
            My.Settings.t_fuen_id_cli = ToolStripComboBox5.SelectedItem.ToString
            My.Settings.Save()
            Try
                id_cliente.Font = New Font(My.Settings.t_fuen_id_cli, My.Settings.tama_fuen_id_cli)

            Catch
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Client id size, combined with the stored client id family.
    ''' </summary>
    Private Sub ToolStripComboBox6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox6.SelectedIndexChanged
        If ToolStripComboBox6.SelectedIndex = 0 Then
        Else
            My.Settings.tama_fuen_id_cli = ToolStripComboBox6.SelectedItem.ToString
            My.Settings.Save()
            Try
                id_cliente.Font = New Font(My.Settings.t_fuen_id_cli, My.Settings.tama_fuen_id_cli)

            Catch
            End Try

        End If

    End Sub

    ''' <summary>
    ''' Toggles the member number field, keeping the menu check, the label and visi_n_soc in step.
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        If ToolStripMenuItem4.Checked = True Then
            ToolStripMenuItem4.Checked = False
            n_socio.Visible = False
            My.Settings.visi_n_soc = False
        Else
            ToolStripMenuItem4.Checked = True
            n_socio.Visible = True
            My.Settings.visi_n_soc = True
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Member number size, saved before the font is rebuilt from it and the stored family.
    ''' </summary>
    Private Sub ToolStripComboBox8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox8.SelectedIndexChanged
        If ToolStripComboBox8.SelectedIndex = 0 Then
        Else
            My.Settings.tama_fuen_n_soc = ToolStripComboBox8.SelectedItem.ToString
            My.Settings.Save()
            Try
                n_socio.Font = New Font(My.Settings.t_fuen_n_soc, My.Settings.tama_fuen_n_soc)
            Catch
            End Try
        End If

    End Sub

    ''' <summary>
    ''' Member number family, combined with the stored member number size.
    ''' </summary>
    Private Sub ToolStripComboBox7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox7.SelectedIndexChanged
        If ToolStripComboBox7.SelectedIndex = 0 Then
        Else
            My.Settings.t_fuen_n_soc = ToolStripComboBox7.SelectedItem.ToString
            My.Settings.Save()
            Try
                n_socio.Font = New Font(My.Settings.t_fuen_n_soc, My.Settings.tama_fuen_n_soc)

            Catch
            End Try

        End If

    End Sub

End Class
