''' <summary>
''' Windows form that lists LOCALES rows in DataGrid4 and lets the user add, edit, delete or pick
''' one. Single clicks store the clicked row's first-column code in a_modificar and its
''' second-column text in desc_a_modificar. The edit and delete handlers, reached from buttons or
''' menu items, read those fields, so a row must be clicked first. Double-clicks act as a picker
''' only while reclamado_por refers to another form: they put the zero-padded code in respuesta,
''' reset reclamado_por to Me and hide the form. Every edit and delete handler uses the shared
''' connection Form1.dbCon, closing it before opening it, and codes shown or handed on are
''' left-padded with zeros to four characters.
''' </summary>
Public Class LOCALES
    ''' <summary>
    ''' Starts as Me, meaning no other form is waiting for a pick; while it refers to another form,
    ''' a double-click on a row fills respuesta and hides this form, and the double-click handlers
    ''' set it back to Me afterwards.
    ''' </summary>
    Public reclamado_por As Form = Me
    ''' <summary>
    ''' Result of a double-click pick: the row's code trimmed and zero-padded to at least four
    ''' characters, e.g. 12 gives "0012". It is left unchanged when reclamado_por is Me.
    ''' </summary>
    Public respuesta As String
    ''' <summary>
    ''' Code of the last clicked row, trimmed but not padded; empty means nothing is selected, which
    ''' is exactly what the edit and delete handlers test. A successful delete resets it to empty.
    ''' </summary>
    Public a_modificar As String = ""
    ''' <summary>
    ''' Trimmed second-column text of the last clicked row, used only inside the delete confirmation
    ''' text; a delete does not clear it.
    ''' </summary>
    Public desc_a_modificar As String
    ''' <summary>
    ''' Prefills alta_LOCALES with the string from Form1.ultloc padded with leading zeros to four
    ''' characters, then opens it modally, so this handler resumes only after that dialog closes.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim cod_r As String = Form1.ultloc()

        ' Pads on the left until the length is four: "7" becomes "0007", while a value already
        ' four or more characters long, e.g. "12345", is left as is.
        While Len(cod_r) < 4
            cod_r = "0" & cod_r
        End While

        ' The code is set before ShowDialog so alta_LOCALES already shows it when it appears.
        alta_LOCALES.cod.Text = cod_r
        alta_LOCALES.ShowDialog()
    End Sub

    ''' <summary>
    ''' Records the clicked row as the current selection for edit and delete; nothing is read from
    ''' the database, only the grid's own cell values.
    ''' </summary>
    Private Sub DataGrid4_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellClick
        ' Clicks on the column header row report RowIndex -1, which has no data row to read.
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        Dim cell3 As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value

        ' A row whose first cell converts to an empty string is ignored, leaving the earlier
        ' selection in place.
        If cell3.ToString = "" Then
            Exit Sub
        End If

        Dim cell As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value

        ' Str puts a leading space in front of a non-negative number, so the following Trim is
        ' needed; e.g. 5 becomes " 5" and then "5".
        a_modificar = Str(cell)
        a_modificar = a_modificar.Trim
        ' The description is read straight from column 1 and trimmed; it is only shown to the
        ' user, never sent to the database.
        desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        desc_a_modificar = desc_a_modificar.Trim

    End Sub

    ''' <summary>
    ''' Clicking a cell's content raises both CellClick and this event, so both run the same steps
    ''' and store the same values; a change to one should be mirrored in the other.
    ''' </summary>
    Private Sub DataGrid4_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        Dim cell3 As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value

        If cell3.ToString = "" Then
            Exit Sub
        End If

        Dim cell As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value

        a_modificar = Str(cell)
        a_modificar = a_modificar.Trim
        desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        desc_a_modificar = desc_a_modificar.Trim

    End Sub

    ''' <summary>
    ''' Picker path: with reclamado_por still Me the double-click does nothing beyond the checks,
    ''' otherwise the row's code is handed back through respuesta.
    ''' </summary>
    Private Sub DataGrid4_CellContentDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellContentDoubleClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        Dim cell3 As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value

        If cell3.ToString = "" Then
            Exit Sub
        End If

        Dim cell As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value

        ' Empty branch: when no other form has asked for a pick, a double-click changes no state.
        If reclamado_por Is Me Then
        Else
            respuesta = Str(cell)
            respuesta = respuesta.Trim

            ' Same four-character zero padding as the other handlers, so respuesta holds e.g.
            ' "0042" rather than "42".
            While Len(respuesta) < 4
                respuesta = "0" & respuesta
            End While

            ' Resetting before hiding means a later double-click, once the form is shown again,
            ' does nothing unless reclamado_por is set to another form again.
            reclamado_por = Me

            ' Hide rather than Close keeps this instance alive, so respuesta and the other public
            ' fields stay readable after the form disappears.
            Me.Hide()

        End If
    End Sub

    ''' <summary>
    ''' Same picker steps as CellContentDoubleClick; when a double-click raises both events,
    ''' whichever runs second finds reclamado_por already reset to Me and returns without changes.
    ''' </summary>
    Private Sub DataGrid4_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellDoubleClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        Dim cell3 As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value

        If cell3.ToString = "" Then
            Exit Sub
        End If

        Dim cell As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value

        If reclamado_por Is Me Then
        Else
            respuesta = Str(cell)
            respuesta = respuesta.Trim

            While Len(respuesta) < 4
                respuesta = "0" & respuesta
            End While

            reclamado_por = Me

            Me.Hide()

        End If
    End Sub

    ''' <summary>
    ''' Loads the selected row into modificar_local and opens it modally; without a prior row click
    ''' it only shows a prompt in the language chosen by My.Settings.idioma ("1" Spanish, "2"
    ''' French, "3" English, anything else Spanish).
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        If a_modificar = "" Then

            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione Local a Modificar")
                Case "2"
                    MsgBox("Sélectionnez Local pour modifier")
                Case "3"
                    MsgBox("Select Local to Modify")
                Case Else
                    MsgBox("Seleccione Local a Modificar")
            End Select
        Else

            ' The connection is shared through Form1, so it is closed first so that the following
            ' Open starts from a closed state, whatever another handler left behind.
            If (Not Form1.dbCon Is Nothing) Then
                Form1.dbCon.Close()
            End If

            Form1.dbCon.Open()

            Dim cmd As New MySql.Data.MySqlClient.MySqlCommand
            cmd.Connection = Form1.dbCon
            cmd.CommandText = "SELECT * FROM `LOCALES` WHERE `ID`=@id;"
            ' The unpadded code is bound as the parameter, so e.g. "12" is sent, not "0012".
            cmd.Parameters.AddWithValue("@id", a_modificar)
            cmd.CommandType = CommandType.Text
            Dim readerlocales As IDataReader = cmd.ExecuteReader()

            ' Only the first matching row is used because of the Exit While; if no row matches,
            ' modificar_local opens with whatever its fields already held.
            While readerlocales.Read
                With modificar_local
                    .local.Text = readerlocales.Item("descripcion")
                    .ref.Text = readerlocales.Item("REFERENCIA")
                    .pw.Text = readerlocales.Item("PASSWORD")

                    ' The edit form gets the padded code for display, while a_modificar itself
                    ' stays unpadded.
                    .cod_local.Text = a_modificar
                    While Len(.cod_local.Text) < 4
                        .cod_local.Text = "0" & .cod_local.Text
                    End While

                End With
                Exit While
            End While

            ' Reader and connection are closed before the modal dialog opens, so the shared
            ' connection is not held open while the user edits.
            readerlocales.Close()
            readerlocales = Nothing
            Form1.dbCon.Close()

            modificar_local.ShowDialog()

        End If
    End Sub

    ''' <summary>
    ''' Hides instead of closing, so the current selection in a_modificar and desc_a_modificar
    ''' survives until the form is shown again.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Menu twin of Button1_Click with identical steps; a change to one belongs in the other too.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim cod_r As String = Form1.ultloc()

        While Len(cod_r) < 4
            cod_r = "0" & cod_r
        End While

        alta_LOCALES.cod.Text = cod_r
        alta_LOCALES.ShowDialog()
    End Sub

    ''' <summary>
    ''' Menu twin of Button2_Click: same selection check, same single-row lookup and the same modal
    ''' edit form.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem2.Click
        If a_modificar = "" Then

            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione Local a Modificar")
                Case "2"
                    MsgBox("Sélectionnez Local pour modifier")
                Case "3"
                    MsgBox("Select Local to Modify")
                Case Else
                    MsgBox("Seleccione Local a Modificar")
            End Select
        Else

            If (Not Form1.dbCon Is Nothing) Then
                Form1.dbCon.Close()
            End If

            Form1.dbCon.Open()

            Dim cmd As New MySql.Data.MySqlClient.MySqlCommand
            cmd.Connection = Form1.dbCon
            cmd.CommandText = "SELECT * FROM `LOCALES` WHERE `ID`=@id;"
            cmd.Parameters.AddWithValue("@id", a_modificar)
            cmd.CommandType = CommandType.Text
            Dim readerlocales As IDataReader = cmd.ExecuteReader()

            While readerlocales.Read
                With modificar_local
                    .local.Text = readerlocales.Item("descripcion")
                    .ref.Text = readerlocales.Item("REFERENCIA")
                    .pw.Text = readerlocales.Item("PASSWORD")
                    .cod_local.Text = a_modificar
                    While Len(.cod_local.Text) < 4
                        .cod_local.Text = "0" & .cod_local.Text
                    End While

                End With
                Exit While
            End While

            readerlocales.Close()
            readerlocales = Nothing
            Form1.dbCon.Close()

            modificar_local.ShowDialog()

        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected row after a Yes/No confirmation worded per My.Settings.idioma; the four
    ''' language branches differ only in their texts.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim f_cod_local As String

        If a_modificar = "" Then

            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione Local a Eliminar")
                Case "2"
                    MsgBox("Sélectionnez Local pour Delete")
                Case "3"
                    MsgBox("Select Local to Delete")
                Case Else
                    MsgBox("Seleccione Local a Eliminar")
            End Select
        Else
            ' f_cod_local is the padded code used only in the confirmation text; the DELETE itself
            ' binds the unpadded a_modificar.
            f_cod_local = a_modificar
            While Len(f_cod_local) < 4
                f_cod_local = "0" & f_cod_local
            End While

            Select Case My.Settings.idioma
                Case "1"
                    ' Answering No skips everything, leaving the connection untouched and the
                    ' selection intact.
                    If MessageBox.Show("¿Esta seguro de que desea eliminar " & desc_a_modificar & " con ID " & f_cod_local & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                        If (Not Form1.dbCon Is Nothing) Then
                            Form1.dbCon.Close()
                        End If

                        Form1.dbCon.Open()
                        Try
                            Dim sQuery As String
                            Dim cmd As MySql.Data.MySqlClient.MySqlCommand

                            sQuery = "DELETE FROM LOCALES WHERE id = @id;"
                            cmd = New MySql.Data.MySqlClient.MySqlCommand
                            cmd.CommandText = sQuery
                            cmd.Parameters.AddWithValue("@id", a_modificar)
                            cmd.CommandType = CommandType.Text
                            cmd.Connection = Form1.dbCon

                            ' The message follows ExecuteNonQuery without looking at its returned
                            ' row count, so it also appears when no row had that id.
                            cmd.ExecuteNonQuery()
                            MsgBox("Datos Borrados.")
                            ' Clearing the selection makes a second Delete or Modify ask for a new
                            ' row click instead of reusing the deleted code.
                            a_modificar = ""

                            Form1.dbCon.Close()

                        Catch ex As MySql.Data.MySqlClient.MySqlException
                            ' Only MySqlException is caught; because Close sits inside the Try,
                            ' after such an error the connection stays open until the next handler
                            ' closes it before its own Open.
                            MsgBox(ex.Message.ToString)
                        End Try
                    Else
                    End If
                ' French branch: the same delete steps, only the dialog and result texts change.
                Case "2"
                    If MessageBox.Show("Etes-vous sûr que vous voulez supprimer " & desc_a_modificar & " ID con " & f_cod_local & " ?", "D-TPV - Suppression des données", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                        If (Not Form1.dbCon Is Nothing) Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                            Dim sQuery As String
                            Dim cmd As MySql.Data.MySqlClient.MySqlCommand

                            sQuery = "DELETE FROM LOCALES WHERE id = @id;"
                            cmd = New MySql.Data.MySqlClient.MySqlCommand
                            cmd.CommandText = sQuery
                            cmd.Parameters.AddWithValue("@id", a_modificar)
                            cmd.CommandType = CommandType.Text
                            cmd.Connection = Form1.dbCon

                            cmd.ExecuteNonQuery()
                            MsgBox("Supprimé des données.")
                            a_modificar = ""

                            Form1.dbCon.Close()

                        Catch ex As MySql.Data.MySqlClient.MySqlException
                            MsgBox(ex.Message.ToString)
                        End Try
                    Else
                    End If
                ' English branch, identical to the others apart from its texts.
                Case "3"
                    If MessageBox.Show("Are you sure you want to delete " & desc_a_modificar & " with ID " & f_cod_local & "?", "D-TPV - Deleting data", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                        If (Not Form1.dbCon Is Nothing) Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                            Dim sQuery As String
                            Dim cmd As MySql.Data.MySqlClient.MySqlCommand

                            sQuery = "DELETE FROM LOCALES WHERE id = @id;"
                            cmd = New MySql.Data.MySqlClient.MySqlCommand
                            cmd.CommandText = sQuery
                            cmd.Parameters.AddWithValue("@id", a_modificar)
                            cmd.CommandType = CommandType.Text
                            cmd.Connection = Form1.dbCon

                            cmd.ExecuteNonQuery()
                            MsgBox("deleted data.")
                            a_modificar = ""
                            Form1.dbCon.Close()

                        Catch ex As MySql.Data.MySqlClient.MySqlException
                            MsgBox(ex.Message.ToString)
                        End Try
                    Else
                    End If
                ' Any other idioma value falls back to the Spanish texts.
                Case Else
                    If MessageBox.Show("¿Esta seguro de que desea eliminar " & desc_a_modificar & " con ID " & f_cod_local & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                        If (Not Form1.dbCon Is Nothing) Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                            Dim sQuery As String
                            Dim cmd As MySql.Data.MySqlClient.MySqlCommand

                            sQuery = "DELETE FROM LOCALES WHERE id = @id;"
                            cmd = New MySql.Data.MySqlClient.MySqlCommand
                            cmd.CommandText = sQuery
                            cmd.Parameters.AddWithValue("@id", a_modificar)
                            cmd.CommandType = CommandType.Text
                            cmd.Connection = Form1.dbCon

                            cmd.ExecuteNonQuery()
                            MsgBox("Datos Borrados.")
                            a_modificar = ""
                            Form1.dbCon.Close()

                        Catch ex As MySql.Data.MySqlClient.MySqlException
                            MsgBox(ex.Message.ToString)
                        End Try
                    Else
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Menu twin of Button3_Click with the same checks, confirmation texts and delete steps per
    ''' language; keep the two in step when editing either.
    ''' </summary>
    Private Sub EliminarToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EliminarToolStripMenuItem.Click
        Dim f_cod_local As String

        If a_modificar = "" Then

            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione Local a Eliminar")
                Case "2"
                    MsgBox("Sélectionnez Local pour Delete")
                Case "3"
                    MsgBox("Select Local to Delete")
                Case Else
                    MsgBox("Seleccione Local a Eliminar")
            End Select
        Else
            ' Padding here feeds only the confirmation text, e.g. "3" shows as "0003", while the
            ' DELETE below binds "3".
            f_cod_local = a_modificar
            While Len(f_cod_local) < 4
                f_cod_local = "0" & f_cod_local
            End While
            Select Case My.Settings.idioma
                Case "1"
                    If MessageBox.Show("¿Esta seguro de que desea eliminar " & desc_a_modificar & " con ID " & f_cod_local & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                        If (Not Form1.dbCon Is Nothing) Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                            Dim sQuery As String
                            Dim cmd As MySql.Data.MySqlClient.MySqlCommand

                            sQuery = "DELETE FROM LOCALES WHERE id = @id;"
                            cmd = New MySql.Data.MySqlClient.MySqlCommand
                            cmd.CommandText = sQuery
                            cmd.Parameters.AddWithValue("@id", a_modificar)
                            cmd.CommandType = CommandType.Text
                            cmd.Connection = Form1.dbCon

                            cmd.ExecuteNonQuery()
                            MsgBox("Datos Borrados.")
                            ' As in Button3_Click, clearing the selection forces a new row click
                            ' before the next edit or delete.
                            a_modificar = ""
                            Form1.dbCon.Close()

                        Catch ex As MySql.Data.MySqlClient.MySqlException
                            MsgBox(ex.Message.ToString)
                        End Try
                    Else
                    End If
                Case "2"
                    If MessageBox.Show("Etes-vous sûr que vous voulez supprimer " & desc_a_modificar & " ID con " & f_cod_local & " ?", "D-TPV - Suppression de données", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                        If (Not Form1.dbCon Is Nothing) Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                            Dim sQuery As String
                            Dim cmd As MySql.Data.MySqlClient.MySqlCommand

                            sQuery = "DELETE FROM LOCALES WHERE id = @id;"
                            cmd = New MySql.Data.MySqlClient.MySqlCommand
                            cmd.CommandText = sQuery
                            cmd.Parameters.AddWithValue("@id", a_modificar)
                            cmd.CommandType = CommandType.Text
                            cmd.Connection = Form1.dbCon

                            cmd.ExecuteNonQuery()
                            MsgBox("Supprimé des données.")
                            a_modificar = ""
                            Form1.dbCon.Close()

                        Catch ex As MySql.Data.MySqlClient.MySqlException
                            MsgBox(ex.Message.ToString)
                        End Try
                    Else
                    End If
                Case "3"
                    If MessageBox.Show("Are you sure you want to delete " & desc_a_modificar & " with ID " & f_cod_local & "?", "D-TPV - Deleting data", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                        If (Not Form1.dbCon Is Nothing) Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                            Dim sQuery As String
                            Dim cmd As MySql.Data.MySqlClient.MySqlCommand

                            sQuery = "DELETE FROM LOCALES WHERE id = @id;"
                            cmd = New MySql.Data.MySqlClient.MySqlCommand
                            cmd.CommandText = sQuery
                            cmd.Parameters.AddWithValue("@id", a_modificar)
                            cmd.CommandType = CommandType.Text
                            cmd.Connection = Form1.dbCon

                            cmd.ExecuteNonQuery()
                            MsgBox("Deleted data.")
                            a_modificar = ""
                            Form1.dbCon.Close()

                        Catch ex As MySql.Data.MySqlClient.MySqlException
                            MsgBox(ex.Message.ToString)
                        End Try
                    Else
                    End If
                ' Fallback branch for unknown idioma values, using the Spanish texts exactly as
                ' Button3_Click does.
                Case Else
                    If MessageBox.Show("¿Esta seguro de que desea eliminar " & desc_a_modificar & " con ID " & f_cod_local & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                        If (Not Form1.dbCon Is Nothing) Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                            Dim sQuery As String
                            Dim cmd As MySql.Data.MySqlClient.MySqlCommand

                            sQuery = "DELETE FROM LOCALES WHERE id = @id;"
                            cmd = New MySql.Data.MySqlClient.MySqlCommand
                            cmd.CommandText = sQuery
                            cmd.Parameters.AddWithValue("@id", a_modificar)
                            cmd.CommandType = CommandType.Text
                            cmd.Connection = Form1.dbCon

                            cmd.ExecuteNonQuery()
                            MsgBox("Datos Borrados.")
                            a_modificar = ""
                            Form1.dbCon.Close()

                        Catch ex As MySql.Data.MySqlClient.MySqlException
                            MsgBox(ex.Message.ToString)
                        End Try
                    Else
                    End If
            End Select
        End If
    End Sub


    Private Sub LOCALES_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
