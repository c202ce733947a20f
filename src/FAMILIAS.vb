' Lists product families in the DataGrid4 grid and lets the user add, edit, delete, export and
' import them, and can also act as a picker that hands a chosen family code back to another form.
' Grid clicks store the selected row's id and description in fields that the edit and delete
' handlers read later. Adding and editing open the altafamilia and listfam dialogs after shared
' data on Form1 has filled their combo boxes. Deletion runs a parameterised DELETE over Form1's
' shared dbCon connection and then reloads the grid through Form1.llenarFAMILIAS. The shown
' messages are picked by My.Settings.idioma: "1", "2" and "3" get their own texts, and any other
' value gets the Spanish ones.
Imports MySql.Data.MySqlClient
Imports System.Web

Public Class FAMILIAS
    ''' <summary>
    ''' Picker switch. While it still refers to this form, double-clicks do nothing; another form
    ''' must assign itself here before showing this one for a double-click to return a code.
    ''' </summary>
    Public reclamado_por As Form = Me
    ''' <summary>
    ''' Code returned in picker mode, left-padded with zeros to at least four characters.
    ''' </summary>
    Public respuesta As String
    ''' <summary>
    ''' Trimmed id of the last clicked row; an empty string means no selection, and the edit and
    ''' delete handlers refuse to act in that case.
    ''' </summary>
    Public a_modificar As String = ""
    ''' <summary>
    ''' Trimmed description from column 1 of the same row as a_modificar.
    ''' </summary>
    Public desc_a_modificar As String
    ''' <summary>
    ''' Opens altafamilia for a new family: fills its groups and VAT lists, preselects a VAT entry
    ''' and proposes a code from Form1.ultfam.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Form1.llenarGRUPOs()
        Form1.llenar_ivas_ventanas()
        Try
            ' Int of a non-numeric index_iva_d text, or an index outside the combo's range,
            ' throws; the empty Catch keeps the default selection and still opens the dialog.
            altafamilia.iva.SelectedIndex = Int(Form1.index_iva_d.Text)
        Catch
        End Try

        altafamilia.cod.Text = Form1.ultfam()
        ' ShowDialog is modal, so this handler resumes only after altafamilia closes.
        altafamilia.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens listfam to edit the selected family, but first runs the family-count limit check
    ''' below.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If a_modificar = "" Then

            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione Familia a Modificar")
                Case "2"
                    MsgBox("Sélectionnez la famille pour le changement ")
                Case "3"
                    MsgBox("Select Family to Change")
                Case Else
                    MsgBox("Seleccione Familia a Modificar")
            End Select

        Else

            ' The VAT list is refilled before the index is set, so SelectedIndex points into the
            ' current items.
            Form1.llenar_ivas_ventanas()
            listfam.iva.SelectedIndex = Int(Form1.index_iva_d.Text)
            Form1.llenarGRUPOs_list_fam()
            ' listfam receives the unpadded id, for example "7" rather than "0007".
            listfam.cod.Text = a_modificar

            ' Each language branch skips the check when n_max_fam shows that language's own word
            ' for unlimited; for example, with a limit of 50 and altafamilia.cod at 51, the
            ' message shows and listfam is not opened.
            Select Case My.Settings.idioma
                Case "1"
                    If altafamilia.n_max_fam.Text <> "Ilimitado" Then
                        ' Compares the code held in altafamilia, not the code being edited; Int
                        ' raises on non-numeric text.
                        If Int(altafamilia.cod.Text) > Int(altafamilia.n_max_fam.Text) Then
                            MsgBox("Alcanzo el Numero maximo de FAMILIAS." & vbNewLine & "Si desea Aumentar sus capacidades adquiera una version superior de su D-TPV." & vbNewLine & "Pongase en contacto con Velnenix.")
                            Exit Sub
                        End If
                    Else

                    End If

                Case "2"
                    If altafamilia.n_max_fam.Text <> "Illimité" Then
                        If Int(altafamilia.cod.Text) > Int(altafamilia.n_max_fam.Text) Then
                            MsgBox("Atteint le nombre maximum de familles." & vbNewLine & "Si vous voulez augmenter votre capacité d'acquérir une version supérieure de son D-TPV." & vbNewLine & "S'il vous plaît contacter Velnenix.")
                            Exit Sub
                        End If
                    Else

                    End If
                Case "3"
                    If altafamilia.n_max_fam.Text <> "Unlimited" Then
                        If Int(altafamilia.cod.Text) > Int(altafamilia.n_max_fam.Text) Then
                            MsgBox("reached the maximum number of families." & vbNewLine & "If you want to increase your capacity to acquire a superior version of its D-TPV." & vbNewLine & "Please contact Velnenix.")
                            Exit Sub
                        End If
                    Else

                    End If
                Case Else
                    If altafamilia.n_max_fam.Text <> "Ilimitado" Then
                        If Int(altafamilia.cod.Text) > Int(altafamilia.n_max_fam.Text) Then
                            MsgBox("Alcanzo el Numero maximo de FAMILIAS." & vbNewLine & "Si desea Aumentar sus capacidades adquiera una version superior de su D-TPV." & vbNewLine & "Pongase en contacto con Velnenix.")
                            Exit Sub
                        End If
                    Else

                    End If
            End Select
            ' Timer1 is enabled before the modal ShowDialog so that it already runs while the
            ' dialog is open.
            listfam.Timer1.Enabled = True
            listfam.ShowDialog()
        End If
    End Sub
   
    ''' <summary>
    ''' Single click stores the row's id and description for the edit and delete actions.
    ''' </summary>
    Private Sub DataGrid4_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellClick
        ' RowIndex is -1 for the column header row, which has no data.
        If e.RowIndex < 0 Then Exit Sub
        Dim celda0 As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If celda0.ToString = "" Then Exit Sub
        ' Str puts a leading space before non-negative numbers, for example " 12", so the Trim on
        ' the next line is required before the value is used as an id.
        a_modificar = Str(DataGrid4.Rows(e.RowIndex).Cells(0).Value)
        a_modificar = a_modificar.Trim
        ' Column 1 is taken to hold the description. Trimming it does not depend on the id check
        ' above.
        desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        desc_a_modificar = desc_a_modificar.Trim

    End Sub

    ''' <summary>
    ''' Same selection logic as CellClick; both events can fire on one click, and they store the
    ''' same values.
    ''' </summary>
    Private Sub DataGrid4_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick
        If e.RowIndex < 0 Then Exit Sub
        Dim celda0 As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If celda0.ToString = "" Then Exit Sub
        a_modificar = Str(DataGrid4.Rows(e.RowIndex).Cells(0).Value)

        a_modificar = a_modificar.Trim
        desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        desc_a_modificar = desc_a_modificar.Trim

    End Sub

    ''' <summary>
    ''' In picker mode, double-clicking a row returns its padded id in respuesta and hides the form.
    ''' </summary>
    Private Sub DataGrid4_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellContentDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Dim celda0 As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If celda0.ToString = "" Then Exit Sub
        Dim celda As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        ' Outside picker mode, only the selection from the click handlers remains in effect.
        If reclamado_por Is Me Then Exit Sub
        respuesta = Str(celda)
        respuesta = respuesta.Trim
        ' Pads on the left to four characters: id 7 becomes " 7", then "7", then "0007". Ids of
        ' four or more digits stay unchanged.
        While Len(respuesta) < 4
            respuesta = "0" & respuesta
        End While
        ' Reset before hiding so a later double-click does nothing until a caller assigns itself
        ' again.
        reclamado_por = Me
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Same as CellContentDoubleClick, for double-clicks outside the cell content; whichever
    ''' handler runs first resets reclamado_por, so the other one exits early.
    ''' </summary>
    Private Sub DataGrid4_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Dim celda0 As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If celda0.ToString = "" Then Exit Sub
        Dim celda As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value

        If reclamado_por Is Me Then Exit Sub

        respuesta = Str(celda)
        respuesta = respuesta.Trim
        While Len(respuesta) < 4
            respuesta = "0" & respuesta
        End While
        reclamado_por = Me
        Me.Hide()


    End Sub

    ''' <summary>
    ''' Deletes the selected family after a Yes/No confirmation in the current language.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If a_modificar = "" Then

            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione Familia a Eliminar")
                Case "2"

                    MsgBox("Sélectionnez la famille de suppression")
                Case "3"
                    MsgBox("Select Family to Remove")
                Case Else
                    MsgBox("Seleccione Familia a Eliminar")
            End Select

        Else
            ' The padded copy is used only in the confirmation text; the DELETE uses the unpadded
            ' a_modificar.
            Dim cod As String = a_modificar
            While Len(cod) < 4
                cod = "0" & cod
            End While


            Select Case My.Settings.idioma
                Case "1"

                    If MessageBox.Show("¿Esta seguro de que desea eliminar la Familia con ID " + cod + " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                        Try
                        ' The connection is closed first so Open does not fail on a connection
                        ' left open elsewhere. This line skips Close when dbCon is Nothing, but
                        ' the Open on the next line still needs it to exist.
                        If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()
                        Form1.dbCon.Open()

                        ' The id goes in as a parameter, not concatenated into the SQL text.
                        Dim sSQL1 As String = "DELETE FROM FAMILIAS WHERE id = @id;"
                        Dim cmd = New MySqlCommand

                        cmd.CommandText = sSQL1
                        cmd.CommandType = CommandType.Text
                        cmd.Connection = Form1.dbCon
                        cmd.Parameters.AddWithValue("@id", a_modificar)

                        cmd.ExecuteNonQuery()

                        ' The message shows after ExecuteNonQuery returns, even if no row matched
                        ' the id.
                        MsgBox("Datos Borrados.")
                        Form1.dbCon.Close()
                        Form1.llenarFAMILIAS()
                        ' Clearing the selection means the row that was just removed can't be
                        ' deleted or edited again until another row is clicked.
                        a_modificar = ""
                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString)
                            Form1.dbCon.Close()
                        End Try

                    Else

                    End If

                ' French texts; the database steps match the Spanish branch.
                Case "2"

                    If MessageBox.Show("Etes-vous sûr que vous voulez supprimer de la famille avec l'ID " + cod + " ?", "D-TPV - Suppression des données", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                        Try
                        If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()
                        Form1.dbCon.Open()

                        Dim sSQL1 As String = "DELETE FROM FAMILIAS WHERE id = @id;"
                        Dim cmd = New MySqlCommand

                        cmd.CommandText = sSQL1
                        cmd.CommandType = CommandType.Text
                        cmd.Connection = Form1.dbCon
                        cmd.Parameters.AddWithValue("@id", a_modificar)

                        cmd.ExecuteNonQuery()

                        MsgBox("Supprimé des données.")
                        Form1.dbCon.Close()
                        Form1.llenarFAMILIAS()
                        a_modificar = ""
                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString)
                            Form1.dbCon.Close()
                        End Try

                    Else

                    End If

                ' English texts; the database steps match the Spanish branch.
                Case "3"


                    If MessageBox.Show("Are you sure you want to delete the Family with ID " + cod + " ?", "D-TPV - Deleting data ", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                        Try
                        If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()
                        Form1.dbCon.Open()

                        Dim sSQL1 As String = "DELETE FROM FAMILIAS WHERE id = @id;"
                        Dim cmd = New MySqlCommand

                        cmd.CommandText = sSQL1
                        cmd.CommandType = CommandType.Text
                        cmd.Connection = Form1.dbCon
                        cmd.Parameters.AddWithValue("@id", a_modificar)

                        cmd.ExecuteNonQuery()

                        MsgBox("deleted data.")
                        Form1.dbCon.Close()
                        Form1.llenarFAMILIAS()
                        a_modificar = ""
                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString)
                            Form1.dbCon.Close()
                        End Try

                    Else

                    End If

                ' Any language code other than 1 to 3 falls back to the Spanish texts.
                Case Else
                    If MessageBox.Show("¿Esta seguro de que desea eliminar la Familia con ID " + cod + " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                        Try
                        If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()
                        Form1.dbCon.Open()

                        Dim sSQL1 As String = "DELETE FROM FAMILIAS WHERE id = @id;"
                        Dim cmd = New MySqlCommand

                        cmd.CommandText = sSQL1
                        cmd.CommandType = CommandType.Text
                        cmd.Connection = Form1.dbCon
                        cmd.Parameters.AddWithValue("@id", a_modificar)

                        cmd.ExecuteNonQuery()

                        MsgBox("Datos Borrados.")
                        Form1.dbCon.Close()
                        Form1.llenarFAMILIAS()
                        a_modificar = ""
                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString)
                            Form1.dbCon.Close()
                        End Try

                    Else

                    End If
            End Select


        End If
    End Sub

    ''' <summary>
    ''' Hides the form rather than closing it, so its fields and grid keep their state for the next
    ''' time it is shown.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Menu equivalent of Button1, except that llenar_ivas_ventanas is not called before the VAT
    ''' index is set.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        Form1.llenarGRUPOs()
        Try
            altafamilia.iva.SelectedIndex = Int(Form1.index_iva_d.Text)
        Catch
        End Try

        altafamilia.cod.Text = Form1.ultfam()
        altafamilia.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same steps as ToolStripMenuItem1_Click.
    ''' </summary>
    Private Sub Añadir_Click(sender As Object, e As EventArgs) Handles Añadir.Click
        Form1.llenarGRUPOs()
        Try
            altafamilia.iva.SelectedIndex = Int(Form1.index_iva_d.Text)
        Catch
        End Try

        altafamilia.cod.Text = Form1.ultfam()
        altafamilia.ShowDialog()
    End Sub

    ''' <summary>
    ''' Menu route to editing. Unlike Button2 it neither refills the VAT list nor runs the
    ''' family-limit check.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        If a_modificar = "" Then

            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione Familia a Modificar")
                Case "2"

                    MsgBox("Sélectionnez la famille de modification")
                Case "3"
                    MsgBox("Select Family to Change")
                Case Else
                    MsgBox("Seleccione Familia a Modificar")
            End Select

        Else


            ' Int raises here if index_iva_d is not numeric, because there is no Try around this
            ' step.
            listfam.iva.SelectedIndex = Int(Form1.index_iva_d.Text)

            Form1.llenarGRUPOs_list_fam()
            listfam.cod.Text = a_modificar
            listfam.Timer1.Enabled = True

            listfam.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Same steps as ToolStripMenuItem2_Click.
    ''' </summary>
    Private Sub Modificar_Click(sender As Object, e As EventArgs) Handles Modificar.Click
        If a_modificar = "" Then

            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione Familia a Modificar")
                Case "2"

                    MsgBox("Sélectionnez la famille de modification")
                Case "3"
                    MsgBox("Select Family to Change")
                Case Else
                    MsgBox("Seleccione Familia a Modificar")
            End Select

        Else


            listfam.iva.SelectedIndex = Int(Form1.index_iva_d.Text)

            Form1.llenarGRUPOs_list_fam()
            listfam.cod.Text = a_modificar
            listfam.Timer1.Enabled = True

            listfam.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Exports every family. The grid is loaded with the full set first, passed to the export, and
    ''' then reloaded with the normal list.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' Must run before the export, because Exportar_esp_FAMILIAS reads whatever DataGrid4 holds
        ' at the time of the call.
        Form1.llenarFAMILIAS_TOTAL_nuevo()

        Form1.Exportar_esp_FAMILIAS(DataGrid4)
        ' Restores the grid after the export; the rows selected earlier keep their stored ids in
        ' a_modificar.
        Form1.llenarFAMILIAS()
    End Sub

    ''' <summary>
    ''' Menu equivalent of Button5_Click, with the same three steps in the same order.
    ''' </summary>
    Private Sub ExportarAExcelTOTALToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportarAExcelTOTALToolStripMenuItem.Click
        Form1.llenarFAMILIAS_TOTAL_nuevo()

        Form1.Exportar_esp_FAMILIAS(DataGrid4)
        Form1.llenarFAMILIAS()
    End Sub

    ''' <summary>
    ''' Opens the import dialog modally; this form does not reload the grid afterwards.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Importar_Familias_desde_Excel.ShowDialog()
    End Sub

    ''' <summary>
    ''' Menu equivalent of Button7_Click.
    ''' </summary>
    Private Sub ImportarDesdeExcelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImportarDesdeExcelToolStripMenuItem.Click
        Importar_Familias_desde_Excel.ShowDialog()
    End Sub

    ''' <summary>
    ''' The grid is filled by Form1's methods, not by this handler, which does nothing.
    ''' </summary>
    Private Sub FAMILIAS_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub

    ''' <summary>
    ''' Menu equivalent of Button3_Click, with the same confirmation, DELETE and refresh in each
    ''' language branch.
    ''' </summary>
    Private Sub EliminarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EliminarToolStripMenuItem.Click
        If a_modificar = "" Then

            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione Familia a Eliminar")
                Case "2"

                    MsgBox("Sélectionnez la famille de suppression")
                Case "3"
                    MsgBox("Select Family to Remove")
                Case Else
                    MsgBox("Seleccione Familia a Eliminar")
            End Select

        Else
            ' Four-digit padding for display only, as in Button3_Click.
            Dim cod As String = a_modificar
            While Len(cod) < 4
                cod = "0" & cod
            End While


            Select Case My.Settings.idioma
                Case "1"

                    If MessageBox.Show("¿Esta seguro de que desea eliminar la Familia con ID " + cod + " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                        Try
                        ' Close before Open, as in Button3_Click; only MySqlException is caught,
                        ' and it leaves a_modificar set.
                        If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()
                        Form1.dbCon.Open()

                        Dim sSQL1 As String = "DELETE FROM FAMILIAS WHERE id = @id;"
                        Dim cmd = New MySqlCommand

                        cmd.CommandText = sSQL1
                        cmd.CommandType = CommandType.Text
                        cmd.Connection = Form1.dbCon
                        ' The parameter value is the trimmed, unpadded id string taken from the
                        ' grid.
                        cmd.Parameters.AddWithValue("@id", a_modificar)

                        cmd.ExecuteNonQuery()

                        MsgBox("Datos Borrados.")
                        Form1.dbCon.Close()
                        Form1.llenarFAMILIAS()
                        ' Cleared only on success, so after a database error the same row can be
                        ' retried.
                        a_modificar = ""
                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString)
                            Form1.dbCon.Close()
                        End Try

                    Else

                    End If

                Case "2"

                    If MessageBox.Show("Etes-vous sûr que vous voulez supprimer de la famille avec l'ID " + cod + " ?", "D-TPV - Suppression des données", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                        Try
                        If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()
                        Form1.dbCon.Open()

                        Dim sSQL1 As String = "DELETE FROM FAMILIAS WHERE id = @id;"
                        Dim cmd = New MySqlCommand

                        cmd.CommandText = sSQL1
                        cmd.CommandType = CommandType.Text
                        cmd.Connection = Form1.dbCon
                        cmd.Parameters.AddWithValue("@id", a_modificar)

                        cmd.ExecuteNonQuery()

                        MsgBox("Supprimé des données.")
                        Form1.dbCon.Close()
                        Form1.llenarFAMILIAS()
                        a_modificar = ""
                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString)
                            Form1.dbCon.Close()
                        End Try

                    Else

                    End If

                Case "3"


                    If MessageBox.Show("Are you sure you want to delete the Family with ID " + cod + " ?", "D-TPV - Deleting data ", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                        Try
                        If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()
                        Form1.dbCon.Open()

                        Dim sSQL1 As String = "DELETE FROM FAMILIAS WHERE id = @id;"
                        Dim cmd = New MySqlCommand

                        cmd.CommandText = sSQL1
                        cmd.CommandType = CommandType.Text
                        cmd.Connection = Form1.dbCon
                        cmd.Parameters.AddWithValue("@id", a_modificar)

                        cmd.ExecuteNonQuery()

                        MsgBox("deleted data.")
                        Form1.dbCon.Close()
                        Form1.llenarFAMILIAS()
                        a_modificar = ""
                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString)
                            Form1.dbCon.Close()
                        End Try

                    Else

                    End If

                Case Else
                    If MessageBox.Show("¿Esta seguro de que desea eliminar la Familia con ID " + cod + " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                        Try
                        If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()
                        Form1.dbCon.Open()

                        Dim sSQL1 As String = "DELETE FROM FAMILIAS WHERE id = @id;"
                        Dim cmd = New MySqlCommand

                        cmd.CommandText = sSQL1
                        cmd.CommandType = CommandType.Text
                        cmd.Connection = Form1.dbCon
                        cmd.Parameters.AddWithValue("@id", a_modificar)

                        cmd.ExecuteNonQuery()

                        MsgBox("Datos Borrados.")
                        Form1.dbCon.Close()
                        Form1.llenarFAMILIAS()
                        a_modificar = ""
                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString)
                            Form1.dbCon.Close()
                        End Try

                    Else

                    End If
            End Select


        End If
    End Sub
End Class
