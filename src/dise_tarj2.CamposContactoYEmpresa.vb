' Lets the user choose which text controls appear on the form (f_alta, email, telefono, t_cliente,
' empresa, establecimiento) and set each one's font family and size, and lets them pick a printer.
' Each control has three handlers: a menu item that flips visibility, a combo box for the font
' family and a combo box for the size. Every choice is written to My.Settings and saved straight
' away, so it persists to the next run. Both combo handlers for a control rebuild its Font from
' the two saved settings together, so family and size can be changed in either order without one
' undoing the other.
Imports System.Drawing.Text

Partial Public Class dise_tarj2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Flips the menu check mark, the control's visibility and the saved flag together, so all
    ''' three always agree after a click.
    ''' </summary>
    Private Sub ToolStripMenuItem5_Click_1(sender As Object, e As EventArgs) Handles ToolStripMenuItem5.Click '-------F_ALTA-------
        If ToolStripMenuItem5.Checked = True Then
            ToolStripMenuItem5.Checked = False
            f_alta.Visible = False
            My.Settings.visi_f_alta = False
        Else
            ToolStripMenuItem5.Checked = True
            f_alta.Visible = True
            My.Settings.visi_f_alta = True
        End If

        ' Save runs after either branch, so showing and hiding both persist.
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Empty handler: clicking the combo does nothing, and its real work happens in
    ''' SelectedIndexChanged.
    ''' </summary>
    Private Sub ToolStripComboBox7_Click(sender As Object, e As EventArgs) Handles ToolStripComboBox7.Click

    End Sub
    Private Sub ToolStripComboBox9_Click(sender As Object, e As EventArgs) Handles ToolStripComboBox9.Click

    End Sub
    Private Sub ToolStripComboBox10_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolStripComboBox10.SelectedIndexChanged
        ' The entry at index 0 is never applied: no setting is saved and the font is left as it
        ' is.
        If ToolStripComboBox10.SelectedIndex <> 0 Then
            ' The size is stored as the item's text and converted to a number only when the Font
            ' is built.
            My.Settings.tama_fuen_f_alta = ToolStripComboBox10.SelectedItem.ToString
            My.Settings.Save()

            Try
                ' Takes the family from t_fuen_f_alta and the size from the setting just saved, so
                ' a chosen item "12" gives the saved family at 12 points. If the text does not
                ' convert, or the Font cannot be made, the exception is swallowed. The setting has
                ' already been saved, and the control keeps its old font.
                f_alta.Font = New System.Drawing.Font(My.Settings.t_fuen_f_alta, CType(My.Settings.tama_fuen_f_alta, Single))
            Catch
            End Try
        Else

        End If
    End Sub


    '--------------------------------------------------EMAIL---------------------------------------------
    Private Sub ToolStripMenuItem6_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem6.Click '-------EMAIL-------
        ' Same toggle pattern as f_alta, using the email control and visi_email.
        If ToolStripMenuItem6.Checked = True Then
            ToolStripMenuItem6.Checked = False
            email.Visible = False
            My.Settings.visi_email = False
        Else
            ToolStripMenuItem6.Checked = True
            email.Visible = True
            My.Settings.visi_email = True
        End If

        My.Settings.Save()
    End Sub


    ''' <summary>
    ''' Font-family combo for f_alta. It pairs with ToolStripComboBox10, which holds the size, and
    ''' both write into the same two settings.
    ''' </summary>
    Private Sub ToolStripComboBox9_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolStripComboBox9.SelectedIndexChanged
        If ToolStripComboBox9.SelectedIndex <> 0 Then
            My.Settings.t_fuen_f_alta = ToolStripComboBox9.SelectedItem.ToString
            My.Settings.Save()
            ' The saved value stays in place even when building the Font fails here. Later size
            ' changes will then try the same family name again.
            Try
                f_alta.Font = New System.Drawing.Font(My.Settings.t_fuen_f_alta, CType(My.Settings.tama_fuen_f_alta, Single))
            Catch
            End Try
        End If

    End Sub

    Private Sub ToolStripComboBox11_Click(sender As Object, e As EventArgs) Handles ToolStripComboBox11.Click

    End Sub

    ''' <summary>
    ''' Family combo for email. It rebuilds the font using the size already stored in
    ''' tama_fuen_email.
    ''' </summary>
    Private Sub ToolStripComboBox11_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolStripComboBox11.SelectedIndexChanged
        If ToolStripComboBox11.SelectedIndex <> 0 Then
            My.Settings.t_fuen_email = ToolStripComboBox11.SelectedItem.ToString
            My.Settings.Save()
            Try
                email.Font = New System.Drawing.Font(My.Settings.t_fuen_email, CType(My.Settings.tama_fuen_email, Single))
            Catch
            End Try
        End If
    End Sub

    Private Sub ToolStripComboBox10_Click(sender As Object, e As EventArgs) Handles ToolStripComboBox10.Click

    End Sub

    Private Sub ToolStripComboBox12_Click(sender As Object, e As EventArgs) Handles ToolStripComboBox12.Click

    End Sub

    ''' <summary>
    ''' Size combo for email, the counterpart of ToolStripComboBox11. Selecting either combo
    ''' reapplies both settings.
    ''' </summary>
    Private Sub ToolStripComboBox12_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolStripComboBox12.SelectedIndexChanged
        If ToolStripComboBox12.SelectedIndex <> 0 Then
            My.Settings.tama_fuen_email = ToolStripComboBox12.SelectedItem.ToString
            My.Settings.Save()
            Try
                email.Font = New System.Drawing.Font(My.Settings.t_fuen_email, CType(My.Settings.tama_fuen_email, Single))
            Catch
            End Try
        Else

        End If
    End Sub
    '==================================================TELEFONO================================================================
    Private Sub ToolStripMenuItem15_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem15.Click '-------TELEFONO-------
        ' Toggles the telefono control and saves the choice under visi_tele.
        If ToolStripMenuItem15.Checked = True Then
            ToolStripMenuItem15.Checked = False
            telefono.Visible = False
            My.Settings.visi_tele = False
        Else
            ToolStripMenuItem15.Checked = True
            telefono.Visible = True
            My.Settings.visi_tele = True
        End If

        My.Settings.Save()
    End Sub

    Private Sub ToolStripComboBox13_Click(sender As Object, e As EventArgs) Handles ToolStripComboBox13.Click

    End Sub

    ''' <summary>
    ''' Family combo for telefono. The size half of the Font comes from tama_fuen_tele, set by
    ''' ToolStripComboBox14.
    ''' </summary>
    Private Sub ToolStripComboBox13_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolStripComboBox13.SelectedIndexChanged
        If ToolStripComboBox13.SelectedIndex <> 0 Then
            My.Settings.t_fuen_tele = ToolStripComboBox13.SelectedItem.ToString
            My.Settings.Save()
            Try
                telefono.Font = New System.Drawing.Font(My.Settings.t_fuen_tele, CType(My.Settings.tama_fuen_tele, Single))
            Catch
            End Try
        End If
    End Sub

    Private Sub ToolStripComboBox14_Click(sender As Object, e As EventArgs) Handles ToolStripComboBox14.Click

    End Sub


    ''' <summary>
    ''' Size combo for telefono. CType turns the stored text into a Single point size, so an item
    ''' "10" gives 10.0.
    ''' </summary>
    Private Sub ToolStripComboBox14_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolStripComboBox14.SelectedIndexChanged
        If ToolStripComboBox14.SelectedIndex <> 0 Then
            My.Settings.tama_fuen_tele = ToolStripComboBox14.SelectedItem.ToString
            My.Settings.Save()
            Try
                telefono.Font = New System.Drawing.Font(My.Settings.t_fuen_tele, CType(My.Settings.tama_fuen_tele, Single))
            Catch
            End Try
        Else

        End If
    End Sub
    '==================================================================CLIENTE==============================================================
    Private Sub ToolStripMenuItem8_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem8.Click '-------NOMBRE DEL CLIENTE-------
        ' Toggles the client-name control t_cliente and saves the choice under visi_t_cli.
        If ToolStripMenuItem8.Checked = True Then
            ToolStripMenuItem8.Checked = False

            t_cliente.Visible = False

            My.Settings.visi_t_cli = False
        Else
            ToolStripMenuItem8.Checked = True
            t_cliente.Visible = True

            My.Settings.visi_t_cli = True
        End If
        My.Settings.Save()
    End Sub

    Private Sub ToolStripComboBox15_Click(sender As Object, e As EventArgs) Handles ToolStripComboBox15.Click

    End Sub
    ''' <summary>
    ''' Family combo for t_cliente. It combines the new family with tama_fuen_t_cli.
    ''' </summary>
    Private Sub ToolStripComboBox15_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolStripComboBox15.SelectedIndexChanged
        If ToolStripComboBox15.SelectedIndex <> 0 Then
            My.Settings.t_fuen_t_cli = ToolStripComboBox15.SelectedItem.ToString
            My.Settings.Save()
            Try

                t_cliente.Font = New System.Drawing.Font(My.Settings.t_fuen_t_cli, CType(My.Settings.tama_fuen_t_cli, Single))

            Catch
            End Try
        End If
    End Sub

    Private Sub ToolStripComboBox16_Click(sender As Object, e As EventArgs) Handles ToolStripComboBox16.Click

    End Sub


    ''' <summary>
    ''' Size combo for t_cliente, paired with ToolStripComboBox15 through the t_fuen_t_cli and
    ''' tama_fuen_t_cli settings.
    ''' </summary>
    Private Sub ToolStripComboBox16_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolStripComboBox16.SelectedIndexChanged
        If ToolStripComboBox16.SelectedIndex <> 0 Then
            My.Settings.tama_fuen_t_cli = ToolStripComboBox16.SelectedItem.ToString
            My.Settings.Save()
            Try

                t_cliente.Font = New System.Drawing.Font(My.Settings.t_fuen_t_cli, CType(My.Settings.tama_fuen_t_cli, Single))

            Catch
            End Try
        Else

        End If
    End Sub
    '==================================EMPRESA===================================
    Private Sub ToolStripMenuItem23_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem23.Click '-------EMPRESA-------
        ' Toggles the empresa control and saves the choice under visi_empre.
        If ToolStripMenuItem23.Checked = True Then
            ToolStripMenuItem23.Checked = False
            empresa.Visible = False
            My.Settings.visi_empre = False
        Else
            ToolStripMenuItem23.Checked = True
            empresa.Visible = True
            My.Settings.visi_empre = True
        End If
        My.Settings.Save()
    End Sub

    Private Sub ToolStripComboBox17_Click(sender As Object, e As EventArgs) Handles ToolStripComboBox17.Click

    End Sub

    ''' <summary>
    ''' Family combo for empresa. Any conversion or Font error is ignored, and the control keeps its
    ''' current font.
    ''' </summary>
    Private Sub ToolStripComboBox17_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolStripComboBox17.SelectedIndexChanged
        If ToolStripComboBox17.SelectedIndex <> 0 Then
            My.Settings.t_fuen_empre = ToolStripComboBox17.SelectedItem.ToString
            My.Settings.Save()
            Try


                empresa.Font = New System.Drawing.Font(My.Settings.t_fuen_empre, CType(My.Settings.tama_fuen_empre, Single))

            Catch
            End Try
        End If
    End Sub

    Private Sub ToolStripComboBox18_Click(sender As Object, e As EventArgs) Handles ToolStripComboBox18.Click

    End Sub


    ''' <summary>
    ''' Size combo for empresa, counterpart of ToolStripComboBox17. Index 0 leaves both the setting
    ''' and the font untouched.
    ''' </summary>
    Private Sub ToolStripComboBox18_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolStripComboBox18.SelectedIndexChanged
        If ToolStripComboBox18.SelectedIndex <> 0 Then
            My.Settings.tama_fuen_empre = ToolStripComboBox18.SelectedItem.ToString
            My.Settings.Save()
            Try

                empresa.Font = New System.Drawing.Font(My.Settings.t_fuen_empre, CType(My.Settings.tama_fuen_empre, Single))

            Catch
            End Try
        Else

        End If
    End Sub
    '=================================================ESTABLECIMIENTO============================================================
    Private Sub ToolStripMenuItem10_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem10.Click '-------ESTABLECIMIENTO-------
        ' Toggles the establecimiento control and saves the choice under visi_esta.
        If ToolStripMenuItem10.Checked = True Then
            ToolStripMenuItem10.Checked = False

            establecimiento.Visible = False

            My.Settings.visi_esta = False
        Else
            ToolStripMenuItem10.Checked = True
            establecimiento.Visible = True
            My.Settings.visi_esta = True
        End If
        My.Settings.Save()
    End Sub
    Private Sub ToolStripComboBox19_Click(sender As Object, e As EventArgs) Handles ToolStripComboBox19.Click

    End Sub

    ''' <summary>
    ''' Family combo for establecimiento, read together with tama_fuen_esta when the Font is built.
    ''' </summary>
    Private Sub ToolStripComboBox19_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolStripComboBox19.SelectedIndexChanged
        If ToolStripComboBox19.SelectedIndex <> 0 Then
            My.Settings.t_fuen_esta = ToolStripComboBox19.SelectedItem.ToString
            My.Settings.Save()

            Try

                establecimiento.Font = New System.Drawing.Font(My.Settings.t_fuen_esta, CType(My.Settings.tama_fuen_esta, Single))

            Catch
            End Try
        End If
    End Sub

    Private Sub ToolStripComboBox20_Click(sender As Object, e As EventArgs) Handles ToolStripComboBox20.Click

    End Sub

    ''' <summary>
    ''' Size combo for establecimiento, paired with ToolStripComboBox19 through t_fuen_esta and
    ''' tama_fuen_esta.
    ''' </summary>
    Private Sub ToolStripComboBox20_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ToolStripComboBox20.SelectedIndexChanged
        If ToolStripComboBox20.SelectedIndex <> 0 Then
            My.Settings.tama_fuen_esta = ToolStripComboBox20.SelectedItem.ToString
            My.Settings.Save()
            Try

                establecimiento.Font = New System.Drawing.Font(My.Settings.t_fuen_esta, CType(My.Settings.tama_fuen_esta, Single))

            Catch
            End Try
        Else

        End If
    End Sub

    ''' <summary>
    ''' Nothing changes unless the dialog returns OK, so cancelling keeps the current printer, the
    ''' saved name and the text box as they are.
    ''' </summary>
    Private Sub ToolStripButton4_Click(sender As Object, e As EventArgs) Handles ToolStripButton4.Click
        '        SELECCIONAR IMPRESORA
        If prtDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            ' Assigns the dialog's PrinterSettings to PrintDocument1, so later printing through it
            ' goes to the chosen printer with the dialog's options.
            PrintDocument1.PrinterSettings = prtDialog.PrinterSettings

            ' Only the printer name is persisted, not the full PrinterSettings, so other dialog
            ' options do not carry over to the next run.
            My.Settings.impresora = prtDialog.PrinterSettings.PrinterName 'GUARDO EL NOMBRE DE LA IMPRESROA PREDETEMINADA
            ' The impre box shows the same name that was just stored in settings.
            impre.Text = prtDialog.PrinterSettings.PrinterName 'PONGO EN LA CAJA DE TEXTO EL NOMBRE DE LA IMPRESION
            My.Settings.Save()

        End If

    End Sub
    ''' <summary>
    ''' The body is empty, and no Handles clause ties this method to an event in this class.
    ''' </summary>
    Private Sub GuardarComoNuevoDiseñoDeTarjetaToolStripMenuItem_Click(sender As Object, e As EventArgs)

    End Sub
End Class
