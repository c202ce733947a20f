' Lets the user lay out a printable card whose fields are labels on this form, and keeps each
' field's position, font family, font size and visibility in My.Settings. The toolbar combo boxes
' and menu items for the company fields write the choice to settings, save at once, and restyle,
' show or hide the matching label. Positions reach settings only through guardar_Cambios, which
' runs when the user answers Yes on closing. prt_PrintPage rebuilds every font from settings and
' draws each visible label's current text at the stored coordinates, so the printout follows the
' last saved layout, not the on-screen one.
Imports System.Drawing.Printing
Partial Public Class dise_tarj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the current Location of every field label, plus the Y of fondo, into settings as
    ''' text, then saves once at the end. These stored pairs are the exact coordinates prt_PrintPage
    ''' draws at, so a moved label still prints at its old place until this runs; e.g. empresa
    ''' dragged to (40, 25) prints at 40, 25 only after saving here.
    ''' </summary>
    Private Sub guardar_Cambios()
        ' Only the vertical offset of fondo is stored; its X is not kept.
        My.Settings.Sep_superior = fondo.Location.Y.ToString

        My.Settings.empre_x = empresa.Location.X.ToString
        My.Settings.empre_y = empresa.Location.Y.ToString
        My.Settings.cif_empre_x = cif_empre.Location.X.ToString
        My.Settings.cif_empre_y = cif_empre.Location.Y.ToString
        My.Settings.telefono_empre_x = telefono_empre.Location.X.ToString
        My.Settings.telefono_empre_y = telefono_empre.Location.Y.ToString
        My.Settings.direcc_empre_x = direcc_empre.Location.X.ToString
        My.Settings.direcc_empre_y = direcc_empre.Location.Y.ToString

        My.Settings.nombre_cli_x = nom_apel_cli.Location.X.ToString
        My.Settings.Nombre_cli_y = nom_apel_cli.Location.Y.ToString
        My.Settings.cif_clie_x = cif_cli.Location.X.ToString
        My.Settings.cif_clie_y = cif_cli.Location.Y.ToString
        My.Settings.direcc_cli_x = direccion_cliente.Location.X.ToString
        My.Settings.direcc_cli_y = direccion_cliente.Location.Y.ToString
        My.Settings.telefono_cli_x = telefono_cliente.Location.X.ToString
        My.Settings.telefono_cli_y = telefono_cliente.Location.Y.ToString

        My.Settings.fecha_hora_x = Fecha_hora.Location.X.ToString
        My.Settings.fecha_hora_y = Fecha_hora.Location.Y.ToString
        My.Settings.n_fact_x = n_fact.Location.X.ToString
        My.Settings.n_fact_y = n_fact.Location.Y.ToString

        My.Settings.loc_x = loc_tpv.Location.X.ToString
        My.Settings.loc_y = loc_tpv.Location.Y.ToString
        My.Settings.mesa_x = com_mes.Location.X.ToString
        My.Settings.mesa_y = com_mes.Location.Y.ToString

        My.Settings.n_comen_x = n_comen.Location.X.ToString
        My.Settings.n_comen_y = n_comen.Location.Y.ToString

        ' A single Save after every assignment commits the whole layout together.
        My.Settings.Save()
    End Sub
    Private Sub ToolStripComboBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.Click

    End Sub

    Private Sub ToolStripComboBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ToolStripComboBox1.KeyPress
        e.KeyChar = ""
    End Sub
    ''' <summary>
    ''' Font-size picker for empresa. Index 0 is passed over, so only later items change anything.
    ''' The chosen item's text becomes tama_fuen_empre and is saved before the label is restyled
    ''' with the stored family.
    ''' </summary>
    Private Sub ToolStripComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1.SelectedIndexChanged
        If Not ToolStripComboBox1.SelectedIndex = 0 Then
            My.Settings.tama_fuen_empre = ToolStripComboBox1.SelectedItem.ToString
            My.Settings.Save()
            ' The new size is already saved here. If building the Font fails, for example with a
            ' size the constructor rejects, the error is swallowed and the label keeps its
            ' previous font. The stored value still holds the new size, and prt_PrintPage will
            ' read it.
            Try
                empresa.Font = New Font(My.Settings.t_fuen_empre, My.Settings.tama_fuen_empre)
            Catch

            End Try

        Else

        End If

    End Sub

    Private Sub ToolStripComboBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox2.Click

    End Sub

    ''' <summary>
    ''' Font-family picker for empresa. It pairs the chosen family with the stored tama_fuen_empre,
    ''' so the two settings together define the label's font both on screen and when printing.
    ''' </summary>
    Private Sub ToolStripComboBox2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox2.SelectedIndexChanged
        If Not ToolStripComboBox2.SelectedIndex = 0 Then
            My.Settings.t_fuen_empre = ToolStripComboBox2.SelectedItem.ToString
            My.Settings.Save()
            Try
                empresa.Font = New Font(My.Settings.t_fuen_empre, My.Settings.tama_fuen_empre)
            Catch

            End Try
        End If
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Draws one page. All thirteen fonts are built from settings first. Then each field whose
    ''' visi_ flag is True is drawn in black with its label's current Text, at the coordinates saved
    ''' by guardar_Cambios.
    ''' </summary>
    Private Sub prt_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim posicionespacio As Single
        Dim Y As Single = e.MarginBounds.Top
        Dim X As Single = e.MarginBounds.Left

        ' A stored size that the Font constructor rejects throws here, before any field is drawn,
        ' so nothing of the page is printed by this handler.
        Dim fuenteempre As Font = New Font(My.Settings.t_fuen_empre, My.Settings.tama_fuen_empre)
        Dim fuente_cif_empre As Font = New Font(My.Settings.t_fuen_cif_empre, My.Settings.tama_fuen_cif_empre)
        Dim fuente_telefono_empre As Font = New Font(My.Settings.t_fuen_telefono_empre, My.Settings.tama_fuen_telefono_empre)
        Dim fuente_direcc_empre As Font = New Font(My.Settings.t_fuen_direcc_empre, My.Settings.tama_fuen_direcc_empre)

        Dim fuente_nom_cli As Font = New Font(My.Settings.t_fuen_nom_cli, My.Settings.tama_fuen_nom_cli)
        Dim fuente_cif_cli As Font = New Font(My.Settings.t_fuen_cif_clie, My.Settings.tama_fuen_cif_clie)
        Dim fuente_telefono_cli As Font = New Font(My.Settings.t_fuen_telefono_cli, My.Settings.tama_fuen_telefono_cli)
        Dim fuente_direcc_cli As Font = New Font(My.Settings.t_fuen_direcc_cli, My.Settings.tama_fuen_direcc_cli)

        Dim fuente_fecha_hora As Font = New Font(My.Settings.t_fuen_fecha_hora, My.Settings.tama_fuen_fecha_hora)
        Dim fuente_n_fact As Font = New Font(My.Settings.t_fuen_n_fact, My.Settings.tama_fuen_n_fact)

        Dim fuente_loc_tpv As Font = New Font(My.Settings.t_fuen_loc, My.Settings.tama_fuen_loc)
        Dim fuente_mesa As Font = New Font(My.Settings.t_fuen_mesa, My.Settings.tama_fuen_mesa)

        Dim fuente_n_comen As Font = New Font(My.Settings.t_fuen_n_comen, My.Settings.tama_fuen_n_comen)


        'Imprimimos empresa
        If My.Settings.visi_empre = True Then
            ' Coordinates come straight from settings, in the page units of the print Graphics and
            ' measured from its origin. MarginBounds, read above, does not shift them. E.g.
            ' empre_x 40 and empre_y 25 put the company name 40 units right and 25 units down.
            e.Graphics.DrawString(empresa.Text, fuenteempre, Brushes.Black, My.Settings.empre_x, My.Settings.empre_y)
            Y += fuenteempre.GetHeight(e.Graphics)
            Y += posicionespacio
        End If
        ' Imprimimos el codigo
        If My.Settings.visi_cif_empre = True Then
            ' Like every block here, the field is drawn only when its visibility flag is True; the
            ' menu toggles below set these flags.
            e.Graphics.DrawString(cif_empre.Text, fuente_cif_empre, Brushes.Black, My.Settings.cif_empre_x, My.Settings.cif_empre_y)
            Y += fuente_cif_empre.GetHeight(e.Graphics)
            Y += posicionespacio
        End If

        'Imprimos el telefono_empre_x
        If My.Settings.visi_telefono_empre = True Then
            e.Graphics.DrawString(telefono_empre.Text, fuente_telefono_empre, Brushes.Black, My.Settings.telefono_empre_x, My.Settings.telefono_empre_y)
            Y += fuente_telefono_empre.GetHeight(e.Graphics)
            Y += posicionespacio
        End If

        'Imprimimos el DIRECCION EMPRESA
        If My.Settings.visi_direcc_empre = True Then
            e.Graphics.DrawString(direcc_empre.Text, fuente_direcc_empre, Brushes.Black, My.Settings.direcc_empre_x, My.Settings.direcc_empre_y)
            Y += fuente_direcc_empre.GetHeight(e.Graphics)
            Y += posicionespacio
        End If


        'Imprimimos el nombre cliente
        If My.Settings.visi_nom_cli = True Then
            e.Graphics.DrawString(nom_apel_cli.Text, fuente_nom_cli, Brushes.Black, My.Settings.nombre_cli_x, My.Settings.Nombre_cli_y)
            Y += fuente_nom_cli.GetHeight(e.Graphics)
            Y += posicionespacio
        End If

        'Imprimamos el cif
        If My.Settings.visi_cif_clie = True Then
            e.Graphics.DrawString(cif_cli.Text, fuente_cif_cli, Brushes.Black, My.Settings.cif_clie_x, My.Settings.cif_clie_y)
            Y += fuente_cif_cli.GetHeight(e.Graphics)
            Y += posicionespacio
        End If

        'Imprimamos el telefono cli
        If My.Settings.visi_telefono_cli = True Then
            e.Graphics.DrawString(telefono_cliente.Text, fuente_telefono_cli, Brushes.Black, My.Settings.telefono_cli_x, My.Settings.telefono_cli_y)
            Y += fuente_telefono_cli.GetHeight(e.Graphics)
            Y += posicionespacio
        End If

        'Imprimamos el Direccion cli
        If My.Settings.visi_direcc_cli = True Then
            e.Graphics.DrawString(direccion_cliente.Text, fuente_direcc_cli, Brushes.Black, My.Settings.direcc_cli_x, My.Settings.direcc_cli_y)
            Y += fuente_direcc_cli.GetHeight(e.Graphics)
            Y += posicionespacio
        End If

        'Imprimamos la fecha hora
        If My.Settings.visi_fecha_hora = True Then
            e.Graphics.DrawString(Fecha_hora.Text, fuente_fecha_hora, Brushes.Black, My.Settings.fecha_hora_x, My.Settings.fecha_hora_y)
            Y += fuente_fecha_hora.GetHeight(e.Graphics)
            Y += posicionespacio
        End If

        'Imprimamos el n factura
        If My.Settings.visi_n_fact = True Then
            e.Graphics.DrawString(n_fact.Text, fuente_n_fact, Brushes.Black, My.Settings.n_fact_x, My.Settings.n_fact_y)
            Y += fuente_n_fact.GetHeight(e.Graphics)
            Y += posicionespacio
        End If

        ' Imprimation LOC TPV
        If My.Settings.visi_loc = True Then
            e.Graphics.DrawString(loc_tpv.Text, fuente_loc_tpv, Brushes.Black, My.Settings.loc_x, My.Settings.loc_y)
            Y += fuente_loc_tpv.GetHeight(e.Graphics)
            Y += posicionespacio
        End If

        ' Imprimation numero mesa
        If My.Settings.visi_mesa = True Then
            e.Graphics.DrawString(com_mes.Text, fuente_mesa, Brushes.Black, My.Settings.mesa_x, My.Settings.mesa_y)
            Y += fuente_mesa.GetHeight(e.Graphics)
            Y += posicionespacio
        End If

        ' Drawing order does not affect placement, because each field uses its own stored
        ' coordinates rather than a running offset.
        If My.Settings.visi_n_comen = True Then
            e.Graphics.DrawString(n_comen.Text, fuente_n_comen, Brushes.Black, My.Settings.n_comen_x, My.Settings.n_comen_y)
            Y += fuente_n_comen.GetHeight(e.Graphics)
            Y += posicionespacio
        End If

        e.HasMorePages = False 'No más páginas - cerramos el documento.

        ' The fonts are released only after every DrawString call has finished with them.
        For Each fuente As Font In New Font() {fuenteempre, fuente_cif_empre, fuente_telefono_empre, fuente_direcc_empre, _
                fuente_nom_cli, fuente_cif_cli, fuente_telefono_cli, fuente_direcc_cli, fuente_fecha_hora, fuente_n_fact, _
                fuente_loc_tpv, fuente_mesa, fuente_n_comen}
            fuente.Dispose()
        Next

    End Sub

    ''' <summary>
    ''' Close button. It asks whether to keep the moved positions, in the language chosen by the
    ''' idioma setting: "1" Spanish, "2" French, "3" English, anything else Spanish. Yes saves
    ''' through guardar_Cambios and then hides the form. No hides it without saving. Cancel leaves
    ''' it open.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Dim respuest As DialogResult
        Select Case My.Settings.idioma
            Case "1"
                respuest = MessageBox.Show("¿Desea guardar los cambios en la posicion de los campos?", "D-TPV", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Select Case respuest
                    Case Windows.Forms.DialogResult.No
                        ' Hiding keeps this form instance and its moved labels as they are; only
                        ' the stored coordinates, which printing uses, stay unchanged.
                        Me.Hide()
                    Case Windows.Forms.DialogResult.Yes
                        guardar_Cambios()
                        Me.Hide()
                    ' Cancel does nothing, so the form stays open with its unsaved positions for
                    ' further editing.
                    Case Windows.Forms.DialogResult.Cancel


                End Select
            Case "2"
                respuest = MessageBox.Show("Voulez-vous enregistrer les modifications dans la position des champs?", "D-TPV", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Select Case respuest
                    Case Windows.Forms.DialogResult.No
                        Me.Hide()
                    Case Windows.Forms.DialogResult.Yes
                        guardar_Cambios()
                        Me.Hide()
                    Case Windows.Forms.DialogResult.Cancel


                End Select
            Case "3"
                respuest = MessageBox.Show("Do you want to save the changes in the position of the fields?", "D-TPV", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Select Case respuest
                    Case Windows.Forms.DialogResult.No
                        Me.Hide()
                    Case Windows.Forms.DialogResult.Yes
                        guardar_Cambios()
                        Me.Hide()
                    Case Windows.Forms.DialogResult.Cancel


                End Select
            Case Else
                respuest = MessageBox.Show("¿Desea guardar los cambios en la posicion de los campos?", "D-TPV", MessageBoxButtons.YesNoCancel, MessageBoxIcon.Question)
                Select Case respuest
                    Case Windows.Forms.DialogResult.No
                        Me.Hide()
                    Case Windows.Forms.DialogResult.Yes
                        guardar_Cambios()
                        Me.Hide()
                    Case Windows.Forms.DialogResult.Cancel


                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Toggles cif_empre. The menu check, the label's visibility and visi_cif_empre flip together
    ''' and are saved immediately, and prt_PrintPage skips the field while the flag is False.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click

        If ToolStripMenuItem1.Checked = True Then
            ToolStripMenuItem1.Checked = False
            cif_empre.Visible = False
            My.Settings.visi_cif_empre = False
        Else
            ToolStripMenuItem1.Checked = True
            cif_empre.Visible = True
            My.Settings.visi_cif_empre = True
        End If
        My.Settings.Save()
    End Sub


    ''' <summary>
    ''' Size picker for cif_empre, with the same flow as the empresa size box: index 0 is ignored,
    ''' the setting is saved, then the label is restyled and any failure is swallowed.
    ''' </summary>
    Private Sub ToolStripComboBox4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox4.SelectedIndexChanged
        If Not ToolStripComboBox4.SelectedIndex = 0 Then
            My.Settings.tama_fuen_cif_empre = ToolStripComboBox4.SelectedItem.ToString
            My.Settings.Save()
            Try
                cif_empre.Font = New Font(My.Settings.t_fuen_cif_empre, My.Settings.tama_fuen_cif_empre)
            Catch

            End Try

        Else

        End If
    End Sub

    ''' <summary>
    ''' Family picker for cif_empre, combined with its stored size. The box numbers follow no single
    ''' pattern: for each field, check which box writes t_fuen_ (family) and which writes tama_fuen_
    ''' (size).
    ''' </summary>
    Private Sub ToolStripComboBox3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox3.SelectedIndexChanged
        If Not ToolStripComboBox3.SelectedIndex = 0 Then
            My.Settings.t_fuen_cif_empre = ToolStripComboBox3.SelectedItem.ToString
            My.Settings.Save()
            Try
                cif_empre.Font = New Font(My.Settings.t_fuen_cif_empre, My.Settings.tama_fuen_cif_empre)
            Catch

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Same toggle for telefono_empre, driving visi_telefono_empre, which the print handler reads
    ''' on the next page.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        If ToolStripMenuItem3.Checked = True Then
            ToolStripMenuItem3.Checked = False
            telefono_empre.Visible = False
            My.Settings.visi_telefono_empre = False

        Else
            ToolStripMenuItem3.Checked = True
            telefono_empre.Visible = True
            My.Settings.visi_telefono_empre = True


        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Family picker for telefono_empre. Here box 5 writes the family and box 6 the size, the
    ''' reverse of the cif_empre pair.
    ''' </summary>
    Private Sub ToolStripComboBox5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox5.SelectedIndexChanged
        If Not ToolStripComboBox5.SelectedIndex = 0 Then
            My.Settings.t_fuen_telefono_empre = ToolStripComboBox5.SelectedItem.ToString
            My.Settings.Save()
            Try
                ' If the Font cannot be built, the label keeps its old font while the saved family
                ' stays in settings for printing.
                telefono_empre.Font = New Font(My.Settings.t_fuen_telefono_empre, My.Settings.tama_fuen_telefono_empre)
            Catch

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Size picker for telefono_empre. Index 0 is ignored, and the new size is saved before the
    ''' label is restyled.
    ''' </summary>
    Private Sub ToolStripComboBox6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox6.SelectedIndexChanged
        If Not ToolStripComboBox6.SelectedIndex = 0 Then
            My.Settings.tama_fuen_telefono_empre = ToolStripComboBox6.SelectedItem.ToString
            My.Settings.Save()
            Try
                telefono_empre.Font = New Font(My.Settings.t_fuen_telefono_empre, My.Settings.tama_fuen_telefono_empre)
            Catch

            End Try
        Else

        End If
    End Sub

    ''' <summary>
    ''' Same toggle for direcc_empre, driving visi_direcc_empre and saved at once.
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        If ToolStripMenuItem4.Checked = True Then
            ToolStripMenuItem4.Checked = False
            direcc_empre.Visible = False
            My.Settings.visi_direcc_empre = False
        Else
            ToolStripMenuItem4.Checked = True
            direcc_empre.Visible = True
            My.Settings.visi_direcc_empre = True
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Size picker for direcc_empre. The item text is stored as tama_fuen_direcc_empre before the
    ''' Font is built.
    ''' </summary>
    Private Sub ToolStripComboBox8_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox8.SelectedIndexChanged
        If Not ToolStripComboBox8.SelectedIndex = 0 Then
            My.Settings.tama_fuen_direcc_empre = ToolStripComboBox8.SelectedItem.ToString
            My.Settings.Save()
            Try
                ' A swallowed failure here leaves the label's old font in place, but the rejected
                ' size stays stored and is used by prt_PrintPage.
                direcc_empre.Font = New Font(My.Settings.t_fuen_direcc_empre, My.Settings.tama_fuen_direcc_empre)
            Catch

            End Try
        Else

        End If
    End Sub

    ''' <summary>
    ''' Family picker for direcc_empre, paired with its stored size; index 0 changes nothing.
    ''' </summary>
    Private Sub ToolStripComboBox7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox7.SelectedIndexChanged
        If Not ToolStripComboBox7.SelectedIndex = 0 Then
            My.Settings.t_fuen_direcc_empre = ToolStripComboBox7.SelectedItem.ToString
            My.Settings.Save()
            Try
                direcc_empre.Font = New Font(My.Settings.t_fuen_direcc_empre, My.Settings.tama_fuen_direcc_empre)
            Catch

            End Try
        End If
    End Sub
End Class
