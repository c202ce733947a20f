' Manages the ingredient list window. The search box and its button refresh DataGrid4 through
' Form1.showgridbus_list_ingre, and clicking any row records its ID and description in a_modificar
' and desc_a_modificar. Those two fields are shared state for the edit and delete handlers, which
' refuse to act while a_modificar is empty. Adding opens altaINGREDIENTES with a code from
' Form1.ulting, and editing opens Listingre with the selected ID. Deleting runs a parameterized
' DELETE on the INGREDIENTES table over the shared Form1.dbCon connection, then clears the
' selection and reloads the grid; export hands the grid to Form1.Exportar.
Imports MySql.Data.MySqlClient

Public Class INGREDIENTES
    ''' <summary>
    ''' Defaults to this form instance itself.
    ''' </summary>
    Public reclamado_por As Form = Me
    Public ORIGEN As String
    Public respuesta_desc As String
    Public respuesta_ref As String
    Public respuesta_precio_sin_iva As String
    Public respuesta_tipo_iva As String
    Public respuesta_id As String
    ''' <summary>
    ''' ID of the row last clicked, trimmed; the empty string means nothing is selected and is what
    ''' the edit and delete handlers test, and a successful delete resets it to empty.
    ''' </summary>
    Public a_modificar As String = ""
    ''' <summary>
    ''' Trimmed description from column 1 of the selected row, used only inside the delete
    ''' confirmation text.
    ''' </summary>
    Public desc_a_modificar As String

    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        ' Reruns the grid query with the current search box text, the same call made on every
        ' keystroke.
        Form1.showgridbus_list_ingre(que.Text)
    End Sub

    Private Sub que_TextChanged(sender As Object, e As EventArgs) Handles que.TextChanged
        ' Fires on each change to the search box, so the grid follows the typed text, including
        ' when it is emptied.
        Form1.showgridbus_list_ingre(que.Text)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Hides rather than closes, so the form instance and its current selection fields survive
        ' until it is shown again.
        Me.Hide()
    End Sub


    ''' <summary>
    ''' Four grid events (click, content click and their double-click forms) run this same selection
    ''' logic, so any way of picking a row updates a_modificar and desc_a_modificar.
    ''' </summary>
    Private Sub DataGrid4_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellClick
        ' Clicks on the column header arrive with RowIndex -1 and are ignored.
        If e.RowIndex >= 0 Then
            Dim oo As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
            ' A database null in the ID cell converts to an empty string, so blank rows exit here
            ' and leave the previous selection unchanged.
            If oo.ToString = "" Then Exit Sub
            ' Str adds a leading space for non-negative numbers, e.g. 7 becomes " 7", which the
            ' following Trim removes to give "7".
            a_modificar = Str(DataGrid4.Rows(e.RowIndex).Cells(0).Value)
            a_modificar = a_modificar.Trim
            ' Column 1 is taken as the description and trimmed so the confirmation message has no
            ' padding around it.
            desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
            desc_a_modificar = desc_a_modificar.Trim
        End If
    End Sub

    Private Sub DataGrid4_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick
        If e.RowIndex >= 0 Then
            Dim oo As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
            ' Same empty-ID guard and extraction as in CellClick.
            If oo.ToString = "" Then Exit Sub
            a_modificar = Str(DataGrid4.Rows(e.RowIndex).Cells(0).Value)
            a_modificar = a_modificar.Trim
            desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
            desc_a_modificar = desc_a_modificar.Trim
        End If
    End Sub

    Private Sub DataGrid4_CellContentDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellContentDoubleClick
        If e.RowIndex >= 0 Then
            Dim oo As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
            ' Same empty-ID guard and extraction as in CellClick.
            If oo.ToString = "" Then Exit Sub
            a_modificar = Str(DataGrid4.Rows(e.RowIndex).Cells(0).Value)
            a_modificar = a_modificar.Trim
            desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
            desc_a_modificar = desc_a_modificar.Trim
        End If
    End Sub

    Private Sub DataGrid4_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellDoubleClick
        If e.RowIndex >= 0 Then
            Dim oo As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
            ' Same empty-ID guard and extraction as in CellClick.
            If oo.ToString = "" Then Exit Sub
            a_modificar = Str(DataGrid4.Rows(e.RowIndex).Cells(0).Value)
            a_modificar = a_modificar.Trim
            desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
            desc_a_modificar = desc_a_modificar.Trim
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The new-item dialog's cod box is filled from Form1.ulting, and the
        ' Form1.llenar_TALLAS_ventanas and llenar_COLORES_ventanas calls run before ShowDialog so
        ' their work is done before the dialog appears.
        altaINGREDIENTES.cod.Text = Form1.ulting()
        Form1.llenar_TALLAS_ventanas()
        Form1.llenar_COLORES_ventanas()
        ' ShowDialog blocks here until altaINGREDIENTES is closed.
        altaINGREDIENTES.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        ' Menu equivalent of Button1, with identical steps in the same order.
        altaINGREDIENTES.cod.Text = Form1.ulting()
        Form1.llenar_TALLAS_ventanas()
        Form1.llenar_COLORES_ventanas()
        altaINGREDIENTES.ShowDialog()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Editing needs a selection; the prompt language follows My.Settings.idioma, where "1" is
        ' Spanish, "2" French, "3" English and any other value falls back to Spanish.
        If a_modificar = "" Then
            Select Case My.Settings.idioma
                Case Is = "1"
                    MsgBox("Seleccione Ingrediente a Modificar")
                Case Is = "2"
                    MsgBox("Sélectionnez item pour modifier")
                Case Is = "3"
                    MsgBox("Select Item to Modify")
                Case Else
                    MsgBox("Seleccione Ingrediente a Modificar")
            End Select
            Exit Sub
        End If
        Form1.llenar_TALLAS_ventanas()
        Form1.llenar_COLORES_ventanas()
        ' The selected ID is passed through Listingre's cod box, and Timer1 is enabled before
        ' ShowDialog because ShowDialog does not return until the dialog closes, so the timer must
        ' already be running when the modal dialog starts.
        Listingre.cod.Text = a_modificar
        Listingre.Timer1.Enabled = True
        Listingre.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        ' Menu counterpart of Button2, with the same guard and dialog setup.
        If a_modificar = "" Then
            Select Case My.Settings.idioma
                Case Is = "1"
                    MsgBox("Seleccione Ingrediente a Modificar")
                Case Is = "2"
                    MsgBox("Sélectionnez item pour modifier")
                Case Is = "3"
                    MsgBox("Select Item to Modify")
                Case Else
                    MsgBox("Seleccione Ingrediente a Modificar")
            End Select
            Exit Sub
        End If
        Form1.llenar_TALLAS_ventanas()
        Form1.llenar_COLORES_ventanas()
        Listingre.cod.Text = a_modificar
        Listingre.Timer1.Enabled = True
        Listingre.ShowDialog()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Deleting also requires a selection; without one only a localized prompt is shown and
        ' nothing is touched.
        If a_modificar = "" Then
            Select Case My.Settings.idioma
                Case Is = "1"
                    MsgBox("Seleccione el Ingrediente a Eliminar")
                Case Is = "2"
                    MsgBox("Sélectionnez l'élément à supprimer")
                Case Is = "3"
                    MsgBox("Select the item to delete")
                Case Else
                    MsgBox("Seleccione el Ingrediente a Eliminar")
            End Select
            Exit Sub
        End If
        ' Left-pads a copy of the ID with zeros to at least four characters for display only, e.g.
        ' "7" becomes "0007" and "12345" stays as is; the DELETE still binds the unpadded
        ' a_modificar.
        Dim a As String = a_modificar
        While Len(a) < 4
            a = "0" & a
        End While
        ' The language branches differ only in the confirmation and success texts; answering No
        ' does nothing and keeps the current selection.
        Select Case My.Settings.idioma
            Case Is = "1"
                If MessageBox.Show("¿Esta seguro de que desea eliminar " & desc_a_modificar & " con ID " & a & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                    ' Closing first means Open does not fail on a connection left open elsewhere;
                    ' Close on an already closed MySqlConnection has no effect.
                    If Not Form1.dbCon Is Nothing Then
                        Form1.dbCon.Close()
                    End If
                    Try
                        Form1.dbCon.Open()
                        Dim consulta As String
                        ' The ID is bound as the @id parameter rather than concatenated into the
                        ' SQL text.
                        consulta = "DELETE FROM INGREDIENTES WHERE id = @id;"
                        Dim cmd2 As New MySqlCommand
                        cmd2.CommandText = consulta
                        cmd2.CommandType = CommandType.Text
                        cmd2.Parameters.AddWithValue("@id", a_modificar)
                        cmd2.Connection = Form1.dbCon
                        ' The affected row count returned here is discarded, so the success
                        ' message appears whenever no exception is thrown, even if zero rows
                        ' matched.
                        cmd2.ExecuteNonQuery()
                        ' Clearing the selection only after a successful delete forces a new row
                        ' pick before the next edit or delete; on a MySqlException the selection
                        ' stays set.
                        a_modificar = ""
                        MsgBox("Datos Borrados.")
                        ' Reloads the grid with the current search text so the list reflects the
                        ' deletion.
                        Form1.showgridbus_list_ingre(que.Text)
                    Catch myerror As MySqlException
                        ' Only MySqlException is caught and its message shown; other exceptions
                        ' propagate after the Finally runs.
                        MsgBox(myerror.Message.ToString)
                    Finally
                        ' Closes the shared connection whether the delete succeeded or failed.
                        Form1.dbCon.Close()
                    End Try
                Else

                End If
            Case Is = "2"
                ' French branch: the same close, open, delete, clear and reload sequence, with
                ' only the texts changed.
                If MessageBox.Show("Etes-vous sûr que vous voulez supprimer " & desc_a_modificar & " ID con " & a & " ?", "D-TPV - Suppression des données", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                    If Not Form1.dbCon Is Nothing Then
                        Form1.dbCon.Close()
                    End If
                    Try
                        Form1.dbCon.Open()
                        Dim consulta As String
                        consulta = "DELETE FROM INGREDIENTES WHERE id = @id;"
                        Dim cmd2 As New MySqlCommand
                        cmd2.CommandText = consulta
                        cmd2.CommandType = CommandType.Text
                        cmd2.Parameters.AddWithValue("@id", a_modificar)
                        cmd2.Connection = Form1.dbCon
                        cmd2.ExecuteNonQuery()
                        a_modificar = ""
                        MsgBox("Supprimé de données.")
                        Form1.showgridbus_list_ingre(que.Text)
                    Catch myerror As MySqlException
                        MsgBox(myerror.Message.ToString)
                    Finally
                        Form1.dbCon.Close()
                    End Try
                Else

                End If
            Case Is = "3"
                ' English branch, following the same sequence as the Spanish one.
                If MessageBox.Show("Are you sure you want to delete" & desc_a_modificar & "with ID" & a & "?", "D-TPV - Deleting data", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                    If Not Form1.dbCon Is Nothing Then
                        Form1.dbCon.Close()
                    End If
                    Try
                        Form1.dbCon.Open()
                        Dim consulta As String
                        consulta = "DELETE FROM INGREDIENTES WHERE id = @id;"
                        Dim cmd2 As New MySqlCommand
                        cmd2.CommandText = consulta
                        cmd2.CommandType = CommandType.Text
                        cmd2.Parameters.AddWithValue("@id", a_modificar)
                        cmd2.Connection = Form1.dbCon
                        cmd2.ExecuteNonQuery()
                        a_modificar = ""
                        MsgBox("deleted data.")
                        Form1.showgridbus_list_ingre(que.Text)
                    Catch myerror As MySqlException
                        MsgBox(myerror.Message.ToString)
                    Finally
                        Form1.dbCon.Close()
                    End Try
                Else

                End If
            Case Else
                ' Unrecognized idioma values use the Spanish texts and the same delete sequence.
                If MessageBox.Show("¿Esta seguro de que desea eliminar " & desc_a_modificar & " con ID " & a & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                    If Not Form1.dbCon Is Nothing Then
                        Form1.dbCon.Close()
                    End If
                    Try
                        Form1.dbCon.Open()
                        Dim consulta As String
                        consulta = "DELETE FROM INGREDIENTES WHERE id = @id;"
                        Dim cmd2 As New MySqlCommand
                        cmd2.CommandText = consulta
                        cmd2.CommandType = CommandType.Text
                        cmd2.Parameters.AddWithValue("@id", a_modificar)
                        cmd2.Connection = Form1.dbCon
                        cmd2.ExecuteNonQuery()
                        a_modificar = ""
                        MsgBox("Datos Borrados.")
                        ' In the fallback language branch, as in the others, the grid is refreshed
                        ' with the current search text.
                        Form1.showgridbus_list_ingre(que.Text)
                    Catch myerror As MySqlException
                        MsgBox(myerror.Message.ToString)
                    Finally
                        Form1.dbCon.Close()
                    End Try
                Else

                End If
        End Select

    End Sub

    Private Sub EliminarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EliminarToolStripMenuItem.Click
        ' Context-menu version of Button3, repeating its validation, padding and per-language
        ' delete.
        If a_modificar = "" Then
            Select Case My.Settings.idioma
                Case Is = "1"
                    MsgBox("Seleccione el Ingrediente a Eliminar")
                Case Is = "2"
                    MsgBox("Sélectionnez l'élément à supprimer")
                Case Is = "3"
                    MsgBox("Select the item to delete")
                Case Else
                    MsgBox("Seleccione el Ingrediente a Eliminar")
            End Select
            Exit Sub
        End If
        Dim a As String = a_modificar
        ' Same display-only four-digit padding as in Button3, e.g. "42" becomes "0042".
        While Len(a) < 4
            a = "0" & a
        End While
        Select Case My.Settings.idioma
            Case Is = "1"
                If MessageBox.Show("¿Esta seguro de que desea eliminar " & desc_a_modificar & " con ID " & a & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                    If Not Form1.dbCon Is Nothing Then
                        Form1.dbCon.Close()
                    End If
                    Try
                        Form1.dbCon.Open()
                        Dim consulta As String
                        consulta = "DELETE FROM INGREDIENTES WHERE id = @id;"
                        Dim cmd2 As New MySqlCommand
                        cmd2.CommandText = consulta
                        cmd2.CommandType = CommandType.Text
                        cmd2.Parameters.AddWithValue("@id", a_modificar)
                        cmd2.Connection = Form1.dbCon
                        cmd2.ExecuteNonQuery()
                        ' Selection is cleared only once the DELETE has run without an exception.
                        a_modificar = ""
                        MsgBox("Datos Borrados.")
                        Form1.showgridbus_list_ingre(que.Text)
                    Catch myerror As MySqlException
                        MsgBox(myerror.Message.ToString)
                    Finally
                        ' The shared connection is closed in every outcome of this branch.
                        Form1.dbCon.Close()
                    End Try
                Else

                End If
            Case Is = "2"
                If MessageBox.Show("Etes-vous sûr que vous voulez supprimer " & desc_a_modificar & " ID con " & a & " ?", "D-TPV - Suppression des données", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                    If Not Form1.dbCon Is Nothing Then
                        Form1.dbCon.Close()
                    End If
                    Try
                        Form1.dbCon.Open()
                        Dim consulta As String
                        consulta = "DELETE FROM INGREDIENTES WHERE id = @id;"
                        Dim cmd2 As New MySqlCommand
                        cmd2.CommandText = consulta
                        cmd2.CommandType = CommandType.Text
                        cmd2.Parameters.AddWithValue("@id", a_modificar)
                        cmd2.Connection = Form1.dbCon
                        cmd2.ExecuteNonQuery()
                        a_modificar = ""
                        MsgBox("Supprimé de données.")
                        Form1.showgridbus_list_ingre(que.Text)
                    Catch myerror As MySqlException
                        MsgBox(myerror.Message.ToString)
                    Finally
                        Form1.dbCon.Close()
                    End Try
                Else

                End If
            Case Is = "3"
                If MessageBox.Show("Are you sure you want to delete" & desc_a_modificar & "with ID" & a & "?", "D-TPV - Deleting data", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                    If Not Form1.dbCon Is Nothing Then
                        Form1.dbCon.Close()
                    End If
                    Try
                        Form1.dbCon.Open()
                        Dim consulta As String
                        consulta = "DELETE FROM INGREDIENTES WHERE id = @id;"
                        Dim cmd2 As New MySqlCommand
                        cmd2.CommandText = consulta
                        cmd2.CommandType = CommandType.Text
                        cmd2.Parameters.AddWithValue("@id", a_modificar)
                        cmd2.Connection = Form1.dbCon
                        cmd2.ExecuteNonQuery()
                        a_modificar = ""
                        MsgBox("deleted data.")
                        Form1.showgridbus_list_ingre(que.Text)
                    Catch myerror As MySqlException
                        MsgBox(myerror.Message.ToString)
                    Finally
                        Form1.dbCon.Close()
                    End Try
                Else

                End If
            Case Else
                If MessageBox.Show("¿Esta seguro de que desea eliminar " & desc_a_modificar & " con ID " & a & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                    If Not Form1.dbCon Is Nothing Then
                        Form1.dbCon.Close()
                    End If
                    Try
                        ' Open follows the Close above, so a connection left open by other code is
                        ' reset first.
                        Form1.dbCon.Open()
                        Dim consulta As String
                        consulta = "DELETE FROM INGREDIENTES WHERE id = @id;"
                        Dim cmd2 As New MySqlCommand
                        cmd2.CommandText = consulta
                        cmd2.CommandType = CommandType.Text
                        cmd2.Parameters.AddWithValue("@id", a_modificar)
                        cmd2.Connection = Form1.dbCon
                        cmd2.ExecuteNonQuery()
                        a_modificar = ""
                        MsgBox("Datos Borrados.")
                        Form1.showgridbus_list_ingre(que.Text)
                    Catch myerror As MySqlException
                        MsgBox(myerror.Message.ToString)
                    Finally
                        Form1.dbCon.Close()
                    End Try
                Else

                End If
        End Select
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' The grid control itself, with whatever rows it currently holds, is handed to
        ' Form1.Exportar.
        Form1.Exportar(DataGrid4)
    End Sub

    Private Sub ExportarAExcelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportarAExcelToolStripMenuItem.Click
        ' Menu duplicate of Button6, exporting the same grid.
        Form1.Exportar(DataGrid4)
    End Sub
End Class
