' Manages size records in the MySQL table TALLAS from a Windows Forms screen with a grid, buttons
' and a context menu. Clicking a grid row stores that row's ID and description in the public
' fields a_modificar and desc_a_modificar, and the modify and delete handlers read only those
' fields, so a row must be clicked first or they show a "select" message instead. Insert opens
' nueva_talla seeded with Form1.ulttal, modify loads the description with a parameterized SELECT
' and opens modificar_talla, and delete asks for confirmation, runs a parameterized DELETE, clears
' the selection and reloads the grid through Form1.showgrid_TALLAS. Every database step shares the
' single connection Form1.dbCon, closing it before opening and again after use, and all user
' messages follow the language code in My.Settings.idioma.
Imports MySql.Data.MySqlClient
Public Class TALLAS
    ''' <summary>
    ''' Public field that starts out referring to this form instance itself.
    ''' </summary>
    Public reclamado_por As Form = Me
    Public respuesta As String
    ''' <summary>
    ''' ID of the selected grid row as a trimmed string; the empty string means nothing is selected,
    ''' which is the test every modify and delete handler makes, and a successful delete resets it
    ''' to empty.
    ''' </summary>
    Public a_modificar As String = ""
    ''' <summary>
    ''' Trimmed description of the selected row, used only to build the delete confirmation text.
    ''' </summary>
    Public desc_a_modificar As String
    ''' <summary>
    ''' Insert: copies Form1.ulttal into the new-size dialog's code box before showing it, and
    ''' ShowDialog is modal, so this handler does not return until that dialog closes.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'INSERTAR
        nueva_talla.cod.Text = Form1.ulttal
        nueva_talla.ShowDialog()

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Hide keeps the form instance alive rather than disposing it, so a_modificar and
        ' desc_a_modificar still hold the last selection when the form is shown again.
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Records the clicked row as the current selection for the modify and delete handlers.
    ''' </summary>
    Private Sub DataGrid4_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellClick

        ' A negative row index means the column header was clicked, which has no data to select.
        If e.RowIndex < 0 Then Exit Sub

        Dim codigo = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        ' Skips rows whose ID cell is empty, such as a blank new-entry row, so the previous
        ' selection stays in place.
        If codigo Is Nothing OrElse codigo.ToString = "" Then Exit Sub

        ' Str puts a leading space before non-negative numbers, e.g. 7 becomes " 7", which is why
        ' the next line trims it.
        a_modificar = Str(DataGrid4.Rows(e.RowIndex).Cells(0).Value)
        a_modificar = a_modificar.Trim
        ' Column 1 is taken as the description; trimming removes any padding around the stored
        ' text.
        desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        desc_a_modificar = desc_a_modificar.Trim

    End Sub

    ''' <summary>
    ''' Same selection logic as CellClick; clicking on a cell's content raises both events, and they
    ''' write identical values, so the order does not matter.
    ''' </summary>
    Private Sub DataGrid4_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick
        If e.RowIndex < 0 Then Exit Sub

        Dim codigo = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If codigo Is Nothing OrElse codigo.ToString = "" Then Exit Sub

        a_modificar = Str(DataGrid4.Rows(e.RowIndex).Cells(0).Value)
        a_modificar = a_modificar.Trim
        desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        desc_a_modificar = desc_a_modificar.Trim

    End Sub

    ''' <summary>
    ''' Double-clicking cell content repeats the same selection; it does not open the modify dialog
    ''' by itself.
    ''' </summary>
    Private Sub DataGrid4_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellContentDoubleClick

        If e.RowIndex < 0 Then Exit Sub

        Dim codigo = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If codigo Is Nothing OrElse codigo.ToString = "" Then Exit Sub

        a_modificar = Str(DataGrid4.Rows(e.RowIndex).Cells(0).Value)
        a_modificar = a_modificar.Trim
        desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        desc_a_modificar = desc_a_modificar.Trim

    End Sub


    ''' <summary>
    ''' Modify: needs a selected row, reads its description from the database and opens the edit
    ''' dialog filled with it.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        'Modificar
        If a_modificar = "" Then
            ' Language codes: "1" Spanish, "2" French, "3" English; any other value falls back to
            ' the Spanish text.
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione talla a Modificar")
                Case "2"
                    MsgBox("Sélectionnez pour modifier")
                Case "3"
                    MsgBox("Select to Modify")
                Case Else
                    MsgBox("Seleccione talla a Modificar")
            End Select
        Else
            'conexion
            If Form1.dbCon IsNot Nothing Then
                ' The shared connection is closed first so the Open below does not fail on a
                ' connection that another part of the program left open.
                Form1.dbCon.Close()
            End If
            Form1.dbCon.Open()
            Dim cmd As MySqlCommand = New MySqlCommand
            cmd.Connection = Form1.dbCon
            cmd.CommandText = "SELECT * FROM `TALLAS` WHERE `ID`=@id;"
            ' The ID is bound as a parameter instead of being concatenated into the SQL text.
            cmd.Parameters.AddWithValue("@id", a_modificar)
            cmd.CommandType = CommandType.Text
            Dim dr As IDataReader = cmd.ExecuteReader()
            Try
                ' Only the first returned row is copied into the dialog; if no row matches,
                ' nothing is copied and the dialog still opens with whatever its fields already
                ' held.
                While dr.Read()
                    'comprobar si existe
                    With modificar_talla
                        ' The column named "descripcion" goes into the dialog's descdepartamento
                        ' box and the selected ID into its cod box.
                        .descdepartamento.Text = dr("descripcion")
                        .cod.Text = a_modificar
                    End With
                    Exit While
                End While
            Finally
                ' The Finally block closes the reader and the shared connection even if reading a
                ' row throws.
                dr.Close()
                dr = Nothing
                Form1.dbCon.Close()
            End Try
            ' The edit dialog is shown only after the reader and connection are closed, and it
            ' runs modally.
            modificar_talla.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Context-menu Modify: follows exactly the same steps as Button2, from the empty-selection
    ''' check through the SELECT to opening modificar_talla.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        'Modificar
        If a_modificar = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione talla a Modificar")
                Case "2"
                    MsgBox("Sélectionnez pour modifier")
                Case "3"
                    MsgBox("Select to Modify")
                Case Else
                    MsgBox("Seleccione talla a Modificar")
            End Select
        Else
            'conexion
            If Form1.dbCon IsNot Nothing Then
                Form1.dbCon.Close()
            End If
            Form1.dbCon.Open()
            Dim cmd As MySqlCommand = New MySqlCommand
            cmd.Connection = Form1.dbCon
            cmd.CommandText = "SELECT * FROM `TALLAS` WHERE `ID`=@id;"
            cmd.Parameters.AddWithValue("@id", a_modificar)
            cmd.CommandType = CommandType.Text
            Dim dr As IDataReader = cmd.ExecuteReader()
            Try
                While dr.Read()
                    'comprobar si existe
                    With modificar_talla
                        .descdepartamento.Text = dr("descripcion")
                        .cod.Text = a_modificar
                    End With
                    Exit While
                End While
            Finally
                dr.Close()
                dr = Nothing
                Form1.dbCon.Close()
            End Try
            modificar_talla.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Context-menu Insert: same as Button1, seeding the new-size dialog with Form1.ulttal and
    ''' showing it modally.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        'INSERTAR
        nueva_talla.cod.Text = Form1.ulttal
        nueva_talla.ShowDialog()
    End Sub

    ''' <summary>
    ''' Delete: needs a selected row, asks for confirmation in the configured language, deletes the
    ''' row by ID and reloads the grid.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        'Borrar
        Dim p As String
        If a_modificar = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione talla a Eliminar")
                Case "2"
                    MsgBox("Sélectionnez pour Delete")
                Case "3"
                    MsgBox("Select to Delete")
                Case Else
                    MsgBox("Seleccione talla a Eliminar")
            End Select
        Else
            ' The ID is left-padded with zeros to four characters only for the confirmation text,
            ' e.g. "7" becomes "0007" and "12345" stays as it is; the DELETE itself binds the
            ' unpadded a_modificar.
            p = a_modificar
            Do While Len(p) < 4
                p = "0" + p
            Loop
            ' The four language branches differ only in the confirmation and success texts; the
            ' database steps in each are the same.
            Select Case My.Settings.idioma
                Case "1"
                    If MessageBox.Show("¿Esta seguro de que desea eliminar " + desc_a_modificar + " con ID " + p + " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                        'Acciones cuando responden que Si
                        If Form1.dbCon IsNot Nothing Then
                            Form1.dbCon.Close()
                        End If
                        ' A MySqlException is caught and its message shown; in that case
                        ' a_modificar keeps its value, so the same row stays selected.
                        Try
                            Form1.dbCon.Open()
                            Dim strSQL As String
                            strSQL = "DELETE FROM TALLAS WHERE id = @id;"
                            Dim cmd As New MySqlCommand
                            cmd.CommandText = strSQL
                            cmd.CommandType = CommandType.Text
                            cmd.Connection = Form1.dbCon
                            cmd.Parameters.AddWithValue("@id", a_modificar)
                            ' ExecuteNonQuery removes every row whose id equals the selected
                            ' value; a value that matches no row deletes nothing and still reports
                            ' success.
                            cmd.ExecuteNonQuery()
                            MsgBox("Datos Borrados.")
                            ' Clearing the selection makes any later modify or delete ask for a
                            ' new row click instead of acting on a row that no longer exists.
                            a_modificar = ""
                            Form1.dbCon.Close()
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message.ToString)
                        End Try
                    Else
                        'Acciones cuando responden que No
                    End If
                Case "2"
                    ' French branch: same flow as the Spanish one, with French confirmation and
                    ' success texts.
                    If MessageBox.Show("Etes-vous sûr que vous voulez supprimer " + desc_a_modificar + " ID con " + p + " ?", "D-TPV - Suppression des données", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                        'Acciones cuando responden que Si
                        If Form1.dbCon IsNot Nothing Then
                            Form1.dbCon.Close()
                        End If

                        Try
                            Form1.dbCon.Open()
                            Dim strSQL As String
                            strSQL = "DELETE FROM TALLAS WHERE id = @id;"
                            Dim cmd As New MySqlCommand
                            cmd.CommandText = strSQL
                            cmd.CommandType = CommandType.Text
                            cmd.Connection = Form1.dbCon
                            cmd.Parameters.AddWithValue("@id", a_modificar)
                            cmd.ExecuteNonQuery()
                            MsgBox("Supprimé des données.")
                            a_modificar = ""
                            Form1.dbCon.Close()
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message.ToString)
                        End Try
                    Else
                        'Acciones cuando responden que No
                    End If
                Case "3"
                    ' English branch: same flow, with English texts.
                    If MessageBox.Show("Are you sure you want to delete " + desc_a_modificar + " with ID " + p + "?", "D-TPV - Deleting data", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                        'Acciones cuando responden que Si
                        If Form1.dbCon IsNot Nothing Then
                            Form1.dbCon.Close()
                        End If

                        Try
                            Form1.dbCon.Open()
                            Dim strSQL As String
                            strSQL = "DELETE FROM TALLAS WHERE id = @id;"
                            Dim cmd As New MySqlCommand
                            cmd.CommandText = strSQL
                            cmd.CommandType = CommandType.Text
                            cmd.Connection = Form1.dbCon
                            cmd.Parameters.AddWithValue("@id", a_modificar)
                            cmd.ExecuteNonQuery()
                            MsgBox("deleted data.")
                            a_modificar = ""
                            Form1.dbCon.Close()
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message.ToString)
                        End Try
                    Else
                        'Acciones cuando responden que No
                    End If
                Case Else
                    ' Unknown language codes fall back to the Spanish texts and the same delete
                    ' steps.
                    If MessageBox.Show("¿Esta seguro de que desea eliminar " + desc_a_modificar + " con ID " + p + " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                        'Acciones cuando responden que Si
                        If Form1.dbCon IsNot Nothing Then
                            Form1.dbCon.Close()
                        End If

                        Try
                            Form1.dbCon.Open()
                            Dim strSQL As String
                            strSQL = "DELETE FROM TALLAS WHERE id = @id;"
                            Dim cmd As New MySqlCommand
                            cmd.CommandText = strSQL
                            cmd.CommandType = CommandType.Text
                            cmd.Connection = Form1.dbCon
                            cmd.Parameters.AddWithValue("@id", a_modificar)
                            cmd.ExecuteNonQuery()
                            MsgBox("Datos Borrados.")
                            a_modificar = ""
                            Form1.dbCon.Close()
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message.ToString)
                        End Try
                    Else
                        'Acciones cuando responden que No
                    End If
            End Select
            ' Reloads the grid whenever a row was selected, whether the user answered Yes or No
            ' and whether the delete succeeded.
            Form1.showgrid_TALLAS()
        End If
    End Sub

    ''' <summary>
    ''' Context-menu Delete: follows the same steps as Button3, including the zero-padded ID in the
    ''' confirmation, the parameterized DELETE and the grid reload.
    ''' </summary>
    Private Sub EliminarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EliminarToolStripMenuItem.Click
        'Borrar
        Dim p As String
        If a_modificar = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione talla a Eliminar")
                Case "2"
                    MsgBox("Sélectionnez pour Delete")
                Case "3"
                    MsgBox("Select to Delete")
                Case Else
                    MsgBox("Seleccione talla a Eliminar")
            End Select
        Else
            ' Padding is for display only, e.g. "42" becomes "0042"; the DELETE binds the unpadded
            ' a_modificar.
            p = a_modificar
            Do While Len(p) < 4
                p = "0" + p
            Loop
            Select Case My.Settings.idioma
                Case "1"
                    If MessageBox.Show("¿Esta seguro de que desea eliminar " + desc_a_modificar + " con ID " + p + " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                        'Acciones cuando responden que Si
                        If Form1.dbCon IsNot Nothing Then
                            Form1.dbCon.Close()
                        End If

                        Try
                            ' The connection is opened inside the Try, so a MySqlException from
                            ' Open is also reported through the message box.
                            Form1.dbCon.Open()
                            Dim strSQL As String
                            strSQL = "DELETE FROM TALLAS WHERE id = @id;"
                            Dim cmd As New MySqlCommand
                            cmd.CommandText = strSQL
                            cmd.CommandType = CommandType.Text
                            cmd.Connection = Form1.dbCon
                            cmd.Parameters.AddWithValue("@id", a_modificar)
                            cmd.ExecuteNonQuery()
                            MsgBox("Datos Borrados.")
                            ' Reset only after ExecuteNonQuery returns, so a failed delete leaves
                            ' the selection unchanged.
                            a_modificar = ""
                            Form1.dbCon.Close()
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message.ToString)
                        End Try
                    Else
                        'Acciones cuando responden que No
                    End If
                Case "2"
                    If MessageBox.Show("Etes-vous sûr que vous voulez supprimer " + desc_a_modificar + " ID con " + p + " ?", "D-TPV - Suppression des données", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                        'Acciones cuando responden que Si
                        If Form1.dbCon IsNot Nothing Then
                            Form1.dbCon.Close()
                        End If

                        Try
                            Form1.dbCon.Open()
                            Dim strSQL As String
                            strSQL = "DELETE FROM TALLAS WHERE id = @id;"
                            Dim cmd As New MySqlCommand
                            cmd.CommandText = strSQL
                            cmd.CommandType = CommandType.Text
                            cmd.Connection = Form1.dbCon
                            cmd.Parameters.AddWithValue("@id", a_modificar)
                            cmd.ExecuteNonQuery()
                            MsgBox("Supprimé des données.")
                            a_modificar = ""
                            Form1.dbCon.Close()
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message.ToString)
                        End Try
                    Else
                        'Acciones cuando responden que No
                    End If
                Case "3"
                    If MessageBox.Show("Are you sure you want to delete " + desc_a_modificar + " with ID " + p + "?", "D-TPV - Deleting data", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                        'Acciones cuando responden que Si
                        If Form1.dbCon IsNot Nothing Then
                            Form1.dbCon.Close()
                        End If

                        Try
                            Form1.dbCon.Open()
                            Dim strSQL As String
                            strSQL = "DELETE FROM TALLAS WHERE id = @id;"
                            Dim cmd As New MySqlCommand
                            cmd.CommandText = strSQL
                            cmd.CommandType = CommandType.Text
                            cmd.Connection = Form1.dbCon
                            cmd.Parameters.AddWithValue("@id", a_modificar)
                            cmd.ExecuteNonQuery()
                            MsgBox("deleted data.")
                            a_modificar = ""
                            Form1.dbCon.Close()
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message.ToString)
                        End Try
                    Else
                        'Acciones cuando responden que No
                    End If
                Case Else
                    If MessageBox.Show("¿Esta seguro de que desea eliminar " + desc_a_modificar + " con ID " + p + " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                        'Acciones cuando responden que Si
                        If Form1.dbCon IsNot Nothing Then
                            Form1.dbCon.Close()
                        End If

                        Try
                            Form1.dbCon.Open()
                            Dim strSQL As String
                            strSQL = "DELETE FROM TALLAS WHERE id = @id;"
                            Dim cmd As New MySqlCommand
                            cmd.CommandText = strSQL
                            cmd.CommandType = CommandType.Text
                            cmd.Connection = Form1.dbCon
                            cmd.Parameters.AddWithValue("@id", a_modificar)
                            cmd.ExecuteNonQuery()
                            MsgBox("Datos Borrados.")
                            a_modificar = ""
                            Form1.dbCon.Close()
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message.ToString)
                        End Try
                    Else
                        'Acciones cuando responden que No
                    End If
            End Select

            ' Reloads the grid on every path that had a selection, including a No answer or a
            ' caught database error.
            Form1.showgrid_TALLAS()
        End If


    End Sub
End Class
