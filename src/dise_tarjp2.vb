' Lets the user lay out and style the fields of a card or ticket design and keeps those choices in
' My.Settings. Each font combo box writes either a font name (t_fuen_*) or a size (tama_fuen_*)
' into settings. It then rebuilds the target control's Font from that name and size pair, so each
' handler changes one half and reads the other. Checked menu items toggle a field's visibility and
' store the flag. Paired text boxes move fields to typed coordinates. The printer chosen in a
' dialog is stored and shown in impre, and the test print reads impre, calls guardar_Cambios, then
' prints through prt_PrintPage.
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports System.Drawing
Imports PdfSharp
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Imports System.Management


Partial Public Class dise_tarj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sets the client phone size. Index 0 is skipped, so picking the first entry changes nothing.
    ''' Any other entry is saved as text and applied with the stored font name; for example "12"
    ''' with a stored name of Arial gives Font("Arial", 12.0F).
    ''' </summary>
    Private Sub ToolStripComboBox6c_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ToolStripComboBox6c.SelectedIndexChanged
        Dim result = ToolStripComboBox6c.SelectedIndex
        ' The size is saved before the Font is built, so a value that CSng cannot convert stays in
        ' settings even though the silent Catch leaves the control's font unchanged.
        If result <> 0 Then
            My.Settings.tama_fuen_telefono_cli = ToolStripComboBox6c.SelectedItem.ToString
            My.Settings.Save()
            Try
                telefono_cliente.Font = New Font(My.Settings.t_fuen_telefono_cli, CSng(My.Settings.tama_fuen_telefono_cli))
            Catch

            End Try

        Else

        End If
    End Sub
    Private Sub ToolStripComboBox7c_Click(sender As Object, e As System.EventArgs) Handles ToolStripComboBox7c.Click

    End Sub

    ''' <summary>
    ''' Sets the client address font name. The size half of the pair comes from
    ''' tama_fuen_direcc_cli, which ToolStripComboBox8c sets, so both handlers must keep building
    ''' the Font the same way.
    ''' </summary>
    Private Sub ToolStripComboBox7c_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ToolStripComboBox7c.SelectedIndexChanged
        Dim result = ToolStripComboBox7c.SelectedIndex
        If result <> 0 Then
            My.Settings.t_fuen_direcc_cli = ToolStripComboBox7c.SelectedItem.ToString
            My.Settings.Save()
            Try
                ' CSng converts the stored size text using the current culture. If it or the Font
                ' constructor throws, the error is swallowed and the old font stays on the
                ' control.
                direccion_cliente.Font = New Font(My.Settings.t_fuen_direcc_cli, CSng(My.Settings.tama_fuen_direcc_cli))
            Catch

            End Try
        End If
    End Sub

    Private Sub ToolStripComboBox8c_Click(sender As Object, e As System.EventArgs) Handles ToolStripComboBox8c.Click

    End Sub

    ''' <summary>
    ''' Sets the client address size. It mirrors the name handler above: it saves the size text,
    ''' then rebuilds the Font from the stored name and the new size.
    ''' </summary>
    Private Sub ToolStripComboBox8c_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ToolStripComboBox8c.SelectedIndexChanged
        Dim result = ToolStripComboBox8c.SelectedIndex
        If result <> 0 Then
            My.Settings.tama_fuen_direcc_cli = ToolStripComboBox8c.SelectedItem.ToString
            My.Settings.Save()
            Try
                direccion_cliente.Font = New Font(My.Settings.t_fuen_direcc_cli, CSng(My.Settings.tama_fuen_direcc_cli))
            Catch

            End Try
        Else

        End If
    End Sub

    ''' <summary>
    ''' Toggles by hand rather than through CheckOnClick. The menu check mark, the control's Visible
    ''' flag and visi_fecha_hora are set together in both branches so the three never disagree.
    ''' </summary>
    Private Sub ToolStripMenuItem2f_Click(sender As Object, e As System.EventArgs) Handles ToolStripMenuItem2f.Click
        If ToolStripMenuItem2f.Checked = True Then
            ToolStripMenuItem2f.Checked = False
            Fecha_hora.Visible = False
            My.Settings.visi_fecha_hora = False
        Else
            ToolStripMenuItem2f.Checked = True
            Fecha_hora.Visible = True
            My.Settings.visi_fecha_hora = True
        End If
        ' Saves after either branch, so the visibility choice persists across restarts.
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Same toggle pattern for the invoice-number field, kept in visi_n_fact.
    ''' </summary>
    Private Sub ToolStripMenuItem1f_Click(sender As Object, e As System.EventArgs) Handles ToolStripMenuItem1f.Click
        If ToolStripMenuItem1f.Checked = True Then
            ToolStripMenuItem1f.Checked = False
            n_fact.Visible = False
            My.Settings.visi_n_fact = False
        Else
            ToolStripMenuItem1f.Checked = True
            n_fact.Visible = True
            My.Settings.visi_n_fact = True
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Same toggle pattern for the loc_tpv field, kept in visi_loc.
    ''' </summary>
    Private Sub ToolStripMenuItem3f_Click(sender As Object, e As System.EventArgs) Handles ToolStripMenuItem3f.Click
        If ToolStripMenuItem3f.Checked = True Then
            ToolStripMenuItem3f.Checked = False
            loc_tpv.Visible = False
            My.Settings.visi_loc = False
        Else
            ToolStripMenuItem3f.Checked = True
            loc_tpv.Visible = True
            My.Settings.visi_loc = True
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Toggles the com_mes field and visi_mesa. No My.Settings.Save runs here, so the new flag only
    ''' reaches disk when some later Save call writes all settings.
    ''' </summary>
    Private Sub ToolStripMenuItem4f_Click(sender As Object, e As System.EventArgs) Handles ToolStripMenuItem4f.Click
        If ToolStripMenuItem4f.Checked = True Then
            ToolStripMenuItem4f.Checked = False
            com_mes.Visible = False
            My.Settings.visi_mesa = False
        Else
            ToolStripMenuItem4f.Checked = True
            com_mes.Visible = True
            My.Settings.visi_mesa = True
        End If

    End Sub

    Private Sub ToolStripButton4_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripButton4.Click

    End Sub

    Private Sub ToolStripComboBox2f_Click(sender As Object, e As System.EventArgs) Handles ToolStripComboBox2f.Click

    End Sub

    ''' <summary>
    ''' Sets the date/time font name. The size is read from tama_fuen_fecha_hora, which
    ''' ToolStripComboBox1f writes.
    ''' </summary>
    Private Sub ToolStripComboBox2f_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ToolStripComboBox2f.SelectedIndexChanged
        Dim result = ToolStripComboBox2f.SelectedIndex
        If result <> 0 Then
            My.Settings.t_fuen_fecha_hora = ToolStripComboBox2f.SelectedItem.ToString
            My.Settings.Save()
            Try
                Fecha_hora.Font = New Font(My.Settings.t_fuen_fecha_hora, CSng(My.Settings.tama_fuen_fecha_hora))
            Catch

            End Try
        Else

        End If
    End Sub

    Private Sub ToolStripComboBox1f_Click(sender As Object, e As System.EventArgs) Handles ToolStripComboBox1f.Click

    End Sub

    ''' <summary>
    ''' Sets the date/time size and rebuilds the Font with the stored date/time font name.
    ''' </summary>
    Private Sub ToolStripComboBox1f_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ToolStripComboBox1f.SelectedIndexChanged
        Dim result = ToolStripComboBox1f.SelectedIndex
        If result <> 0 Then
            My.Settings.tama_fuen_fecha_hora = ToolStripComboBox1f.SelectedItem.ToString
            My.Settings.Save()
            Try
                Fecha_hora.Font = New Font(My.Settings.t_fuen_fecha_hora, CSng(My.Settings.tama_fuen_fecha_hora))
            Catch

            End Try

        Else

        End If
    End Sub

    Private Sub ToolStripComboBox3f_Click(sender As Object, e As System.EventArgs) Handles ToolStripComboBox3f.Click

    End Sub

    ''' <summary>
    ''' Sets the invoice-number font name and pairs it with tama_fuen_n_fact.
    ''' </summary>
    Private Sub ToolStripComboBox3f_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ToolStripComboBox3f.SelectedIndexChanged
        Dim result = ToolStripComboBox3f.SelectedIndex
        If result <> 0 Then
            My.Settings.t_fuen_n_fact = ToolStripComboBox3f.SelectedItem.ToString
            My.Settings.Save()

            Try
                n_fact.Font = New Font(My.Settings.t_fuen_n_fact, CSng(My.Settings.tama_fuen_n_fact))
            Catch

            End Try

        Else

        End If
    End Sub

    Private Sub ToolStripComboBox4f_Click(sender As Object, e As System.EventArgs) Handles ToolStripComboBox4f.Click

    End Sub

    ''' <summary>
    ''' Sets the invoice-number size and pairs it with t_fuen_n_fact.
    ''' </summary>
    Private Sub ToolStripComboBox4f_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ToolStripComboBox4f.SelectedIndexChanged
        Dim result = ToolStripComboBox4f.SelectedIndex
        If result <> 0 Then
            My.Settings.tama_fuen_n_fact = ToolStripComboBox4f.SelectedItem.ToString
            My.Settings.Save()

            Try
                n_fact.Font = New Font(My.Settings.t_fuen_n_fact, CSng(My.Settings.tama_fuen_n_fact))
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try

        Else

        End If
    End Sub

    Private Sub ToolStripComboBox5f_Click(sender As Object, e As System.EventArgs) Handles ToolStripComboBox5f.Click

    End Sub

    ''' <summary>
    ''' Sets the loc_tpv font name and pairs it with tama_fuen_loc.
    ''' </summary>
    Private Sub ToolStripComboBox5f_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ToolStripComboBox5f.SelectedIndexChanged
        Dim result = ToolStripComboBox5f.SelectedIndex
        If result <> 0 Then
            My.Settings.t_fuen_loc = ToolStripComboBox5f.SelectedItem.ToString
            My.Settings.Save()

            Try
                loc_tpv.Font = New Font(My.Settings.t_fuen_loc, CSng(My.Settings.tama_fuen_loc))
            Catch

            End Try
        Else

        End If
    End Sub

    Private Sub ToolStripComboBox6f_Click(sender As Object, e As System.EventArgs) Handles ToolStripComboBox6f.Click

    End Sub

    ''' <summary>
    ''' Sets the loc_tpv size and pairs it with t_fuen_loc.
    ''' </summary>
    Private Sub ToolStripComboBox6f_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ToolStripComboBox6f.SelectedIndexChanged
        Dim result = ToolStripComboBox6f.SelectedIndex
        If result <> 0 Then
            My.Settings.tama_fuen_loc = ToolStripComboBox6f.SelectedItem.ToString
            My.Settings.Save()
            Try
                loc_tpv.Font = New Font(My.Settings.t_fuen_loc, CSng(My.Settings.tama_fuen_loc))
            Catch

            End Try
        Else

        End If
    End Sub

    Private Sub ToolStripComboBox7f_Click(sender As Object, e As System.EventArgs) Handles ToolStripComboBox7f.Click

    End Sub

    ''' <summary>
    ''' Sets the com_mes font name and pairs it with tama_fuen_mesa, which ToolStripComboBox8f
    ''' writes.
    ''' </summary>
    Private Sub ToolStripComboBox7f_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ToolStripComboBox7f.SelectedIndexChanged
        Dim result = ToolStripComboBox7f.SelectedIndex
        If result <> 0 Then
            My.Settings.t_fuen_mesa = ToolStripComboBox7f.SelectedItem.ToString
            My.Settings.Save()


            Try
                com_mes.Font = New Font(My.Settings.t_fuen_mesa, CSng(My.Settings.tama_fuen_mesa))
            Catch

            End Try


        Else

        End If
    End Sub

    ''' <summary>
    ''' Opens the printer dialog. Cancelling changes nothing.
    ''' </summary>
    Private Sub SeleccionarImpresoraDeFACTURASToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles SeleccionarImpresoraDeFacturasToolStripMenuItem.Click
        If prtDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' set printer to the printdocument object
            PrintDocument1.PrinterSettings = Me.prtDialog.PrinterSettings
            ' Only the printer name is stored, not the full PrinterSettings. impre shows the same
            ' name, and the test print later reads it from there.
            My.Settings.impresora_facturas = prtDialog.PrinterSettings.PrinterName
            impre.Text = prtDialog.PrinterSettings.PrinterName
            My.Settings.Save()
        End If
    End Sub

    ''' <summary>
    ''' Sends one test page to the printer named in impre.
    ''' </summary>
    Private Sub ImprimirPruebaToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles ImprimirPruebaToolStripMenuItem.Click

        ' idioma picks the message language: "1" Spanish, "2" French, "3" English, anything else
        ' Spanish. Each case compares impre against the no-printer word in that language, so the
        ' check depends on impre showing the word that matches idioma.
        Select Case My.Settings.idioma
            Case "1"
                ' Or evaluates both comparisons. For two string tests that costs nothing and gives
                ' the same result as OrElse.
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

        ' guardar_Cambios runs before the print job is built, so whatever it stores is in place
        ' when prt_PrintPage draws the page.
        guardar_Cambios()

        'Imprimir Factura------------------
        Dim prt As PrintDocument
        ' A new PrintDocument is made on every test print, and its handler is attached to that
        ' instance only, so repeated test prints never add handlers to one shared document. It
        ' also means PrintDocument1's settings from the dialog are not used here; only the name in
        ' impre carries over.
        prt = New PrintDocument
        prt.PrinterSettings.PrinterName = impre.Text
        AddHandler prt.PrintPage, AddressOf prt_PrintPage

        Try
            ' Print raises PrintPage for each page. Errors such as an invalid or offline printer
            ' name are caught and shown as full exception text.
            prt.Print()

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Sets the com_mes size. It saves the size text and rebuilds the Font with t_fuen_mesa.
    ''' </summary>
    Private Sub ToolStripComboBox8f_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ToolStripComboBox8f.SelectedIndexChanged
        Dim result = ToolStripComboBox8f.SelectedIndex

        If result <> 0 Then
            My.Settings.tama_fuen_mesa = ToolStripComboBox8f.SelectedItem.ToString
            My.Settings.Save()


            Try
                com_mes.Font = New Font(My.Settings.t_fuen_mesa, CSng(My.Settings.tama_fuen_mesa))
            Catch

            End Try

        Else

        End If


    End Sub

    Private Sub ToolStripComboBox8f_Click(sender As Object, e As System.EventArgs) Handles ToolStripComboBox8f.Click

    End Sub

    Private Sub CargarDiseñoDeTarjetaToolStripMenuItem_Click(sender As Object, e As System.EventArgs) Handles CargarDiseñoDeTarjetaToolStripMenuItem.Click


    End Sub

    ''' <summary>
    ''' Toggles the n_comen field and visi_n_comen, handling ToolStripMenuItem6f despite the method
    ''' name. Like the com_mes toggle it does not call Save, so the flag stays in memory until some
    ''' later Save call.
    ''' </summary>
    Private Sub ToolStripMenuItem5_Click(sender As Object, e As System.EventArgs) Handles ToolStripMenuItem6f.Click
        If ToolStripMenuItem6f.Checked = True Then
            ToolStripMenuItem6f.Checked = False
            n_comen.Visible = False
            My.Settings.visi_n_comen = False
        Else
            ToolStripMenuItem6f.Checked = True
            n_comen.Visible = True
            My.Settings.visi_n_comen = True
        End If

    End Sub

    Private Sub ToolStripComboBox9_Click(sender As Object, e As System.EventArgs) Handles ToolStripComboBox9.Click

    End Sub

    ''' <summary>
    ''' Sets the n_comen font name and pairs it with tama_fuen_n_comen.
    ''' </summary>
    Private Sub ToolStripComboBox9_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ToolStripComboBox9.SelectedIndexChanged
        Dim result = ToolStripComboBox9.SelectedIndex
        If result <> 0 Then
            My.Settings.t_fuen_n_comen = ToolStripComboBox9.SelectedItem.ToString
            My.Settings.Save()
            Try
                n_comen.Font = New Font(My.Settings.t_fuen_n_comen, CSng(My.Settings.tama_fuen_n_comen))
            Catch

            End Try

        Else

        End If


    End Sub

    Private Sub ToolStripComboBox10_Click(sender As Object, e As System.EventArgs) Handles ToolStripComboBox10.Click

    End Sub

    ''' <summary>
    ''' Sets the n_comen size and pairs it with t_fuen_n_comen.
    ''' </summary>
    Private Sub ToolStripComboBox10_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ToolStripComboBox10.SelectedIndexChanged
        Dim result = ToolStripComboBox10.SelectedIndex
        If result <> 0 Then
            My.Settings.tama_fuen_n_comen = ToolStripComboBox10.SelectedItem.ToString
            My.Settings.Save()

            Try
                n_comen.Font = New Font(My.Settings.t_fuen_n_comen, CSng(My.Settings.tama_fuen_n_comen))
            Catch

            End Try
        Else

        End If
    End Sub

    Private Sub fondo_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles fondo.Paint

    End Sub

    ''' <summary>
    ''' Stores "1" or "0" as text rather than a Boolean, so code that reads Impri_total_Abajo must
    ''' compare against those strings.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBox1.CheckedChanged
        Dim x As String
        If CheckBox1.Checked = True Then
            x = "1"
        Else
            x = "0"
        End If
        My.Settings.Impri_total_Abajo = x
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Same "1"/"0" text encoding for Impri_n_cuenta, saved on every change, including changes made
    ''' in code when the box is loaded.
    ''' </summary>
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As System.EventArgs) Handles CheckBox2.CheckedChanged
        Dim x As String
        If CheckBox2.Checked = True Then
            x = "1"
        Else
            x = "0"
        End If
        My.Settings.Impri_n_cuenta = x
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Moves nom_apel_cli to the X and Y typed in two text boxes, relative to its parent's client
    ''' area. For example, "120" and "45" give Point(120, 45).
    ''' </summary>
    Private Sub ToolStripMenuItem38_Click(sender As Object, e As System.EventArgs) Handles ToolStripMenuItem38.Click
        Try
            ' CInt rounds decimal text with banker's rounding, so "12.5" becomes 12 and "13.5"
            ' becomes 14. Empty or non-numeric text throws, the error is swallowed and the control
            ' stays where it was. The new position is not written to settings here.
            nom_apel_cli.Location = New System.Drawing.Point(CInt(ToolStripTextBox9.Text), CInt(ToolStripTextBox10.Text))
        Catch ex As Exception

        End Try
    End Sub

    Private Sub ToolStripTextBox10_Click(sender As Object, e As System.EventArgs) Handles ToolStripTextBox10.Click

    End Sub

    ''' <summary>
    ''' Same coordinate move for empresa, using ToolStripTextBox1 for X and ToolStripTextBox2 for Y.
    ''' </summary>
    Private Sub EstablecerToolStripMenuItem6_Click(sender As Object, e As System.EventArgs) Handles EstablecerToolStripMenuItem6.Click
        Try
            empresa.Location = New System.Drawing.Point(CInt(ToolStripTextBox1.Text), CInt(ToolStripTextBox2.Text))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same coordinate move for cif_empre, using boxes 3 and 4.
    ''' </summary>
    Private Sub ToolStripMenuItem23_Click(sender As Object, e As System.EventArgs) Handles ToolStripMenuItem23.Click
        Try
            cif_empre.Location = New System.Drawing.Point(CInt(ToolStripTextBox3.Text), CInt(ToolStripTextBox4.Text))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same coordinate move for telefono_empre, using boxes 5 and 6.
    ''' </summary>
    Private Sub ToolStripMenuItem26_Click(sender As Object, e As System.EventArgs) Handles ToolStripMenuItem26.Click
        Try
            telefono_empre.Location = New System.Drawing.Point(CInt(ToolStripTextBox5.Text), CInt(ToolStripTextBox6.Text))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same coordinate move for direcc_empre, using boxes 7 and 8.
    ''' </summary>
    Private Sub ToolStripMenuItem29_Click(sender As Object, e As System.EventArgs) Handles ToolStripMenuItem29.Click
        Try
            direcc_empre.Location = New System.Drawing.Point(CInt(ToolStripTextBox7.Text), CInt(ToolStripTextBox8.Text))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same coordinate move for cif_cli, using boxes 11 and 12.
    ''' </summary>
    Private Sub ToolStripMenuItem43_Click(sender As Object, e As System.EventArgs) Handles ToolStripMenuItem43.Click
        Try
            cif_cli.Location = New System.Drawing.Point(CInt(ToolStripTextBox11.Text), CInt(ToolStripTextBox12.Text))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same coordinate move for telefono_cliente, using boxes 13 and 14.
    ''' </summary>
    Private Sub ToolStripMenuItem46_Click(sender As Object, e As System.EventArgs) Handles ToolStripMenuItem46.Click
        Try
            telefono_cliente.Location = New System.Drawing.Point(CInt(ToolStripTextBox13.Text), CInt(ToolStripTextBox14.Text))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same coordinate move for direccion_cliente, using boxes 15 and 16.
    ''' </summary>
    Private Sub ToolStripMenuItem49_Click(sender As Object, e As System.EventArgs) Handles ToolStripMenuItem49.Click
        Try
            direccion_cliente.Location = New System.Drawing.Point(CInt(ToolStripTextBox15.Text), CInt(ToolStripTextBox16.Text))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same coordinate move for Fecha_hora, using boxes 17 and 18. It applies even while the field
    ''' is hidden by its visibility toggle.
    ''' </summary>
    Private Sub ToolStripMenuItem52_Click(sender As Object, e As System.EventArgs) Handles ToolStripMenuItem52.Click
        Try
            Fecha_hora.Location = New System.Drawing.Point(CInt(ToolStripTextBox17.Text), CInt(ToolStripTextBox18.Text))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same coordinate move for n_fact, using boxes 19 and 20.
    ''' </summary>
    Private Sub ToolStripMenuItem55_Click(sender As Object, e As System.EventArgs) Handles ToolStripMenuItem55.Click
        Try
            n_fact.Location = New System.Drawing.Point(CInt(ToolStripTextBox19.Text), CInt(ToolStripTextBox20.Text))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same coordinate move for loc_tpv, using boxes 21 and 22.
    ''' </summary>
    Private Sub ToolStripMenuItem58_Click(sender As Object, e As System.EventArgs) Handles ToolStripMenuItem58.Click
        Try
            loc_tpv.Location = New System.Drawing.Point(CInt(ToolStripTextBox21.Text), CInt(ToolStripTextBox22.Text))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same coordinate move for com_mes, using boxes 23 and 24.
    ''' </summary>
    Private Sub ToolStripMenuItem61_Click(sender As Object, e As System.EventArgs) Handles ToolStripMenuItem61.Click
        Try
            com_mes.Location = New System.Drawing.Point(CInt(ToolStripTextBox23.Text), CInt(ToolStripTextBox24.Text))
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Same coordinate move for n_comen, using boxes 25 and 26. Negative numbers are accepted and
    ''' can place the field outside the visible area.
    ''' </summary>
    Private Sub ToolStripMenuItem64_Click(sender As Object, e As System.EventArgs) Handles ToolStripMenuItem64.Click
        Try
            n_comen.Location = New System.Drawing.Point(CInt(ToolStripTextBox25.Text), CInt(ToolStripTextBox26.Text))
        Catch ex As Exception

        End Try
    End Sub


End Class
