''' <summary>
''' Windows form that lists RELACIONES records in DataGrid4 and deletes or edits the one the user
''' picks. Clicking any data cell stores that row's first-column value in a_modificar and its
''' second-column text in desc_a_modificar. The delete and modify handlers read those two fields, so
''' a row must be clicked before either one acts. Delete asks for confirmation in the language
''' chosen by My.Settings.idioma, runs a parameterized DELETE on the shared Form1.dbCon connection,
''' then calls Form1.showgrid_relaciones. Modify loads the row's descripcion into the
''' modificar_relacion form and shows it modally, while add just opens ALTA_RELACION modally.
''' </summary>
Public Class Tipos_relaciones
    ''' <summary>
    ''' Starts out referring to this same form instance.
    ''' </summary>
    Public reclamado_por As Windows.Forms.Form = Me
    Public respuesta As String
    ''' <summary>
    ''' Holds the selected row's id as trimmed text and is set only by the four grid click handlers
    ''' below. The empty default is what every delete and modify handler treats as no selection.
    ''' </summary>
    Public a_modificar As String = ""
    ''' <summary>
    ''' Trimmed second-column text of the selected row, used only inside the delete confirmation
    ''' prompt.
    ''' </summary>
    Public desc_a_modificar As String

    ''' <summary>
    ''' Delete button: needs a selection in a_modificar, asks for confirmation, deletes the
    ''' RELACIONES row with that id, then has Form1 rebuild its relations grid.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click


        ' Empty means no data row has been clicked since the form instance was created, so only a
        ' localized prompt is shown. idioma values "1", "2" and "3" pick Spanish, French and
        ' English texts, and any other value falls back to Spanish.
        If a_modificar = "" Then
            Dim aux As String
            aux = My.Settings.idioma
            Select Case aux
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

            Dim cod_aux As String = a_modificar

            ' Left-pads the id with zeros to at least four characters for display only. For
            ' example, "7" becomes "0007" and "12345" stays unchanged, while the DELETE below
            ' still binds the unpadded a_modificar.
            Do Until Len(cod_aux) >= 4
                cod_aux = "0" + cod_aux
            Loop

            Dim aux As String
            aux = My.Settings.idioma
            ' The four branches differ only in prompt and result texts; the database steps are the
            ' same in all of them.
            Select Case aux
                Case "1"
                    If MessageBox.Show("¿Esta seguro de que desea eliminar " + desc_a_modificar + " con ID " + cod_aux + " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                        ' Cerramos conexión.
                        If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
                        Try
                            ' The connection was just closed, so this Open starts from a known
                            ' state, since opening an already open connection throws. If Open or
                            ' the DELETE raises a MySqlException, its message is shown instead of
                            ' the success text.
                            Form1.dbCon.Open()
                            Dim query As String = "DELETE FROM RELACIONES WHERE id = @id;"
                            Dim command0 As New MySql.Data.MySqlClient.MySqlCommand
                            command0.CommandText = query
                            command0.CommandType = CommandType.Text
                            command0.Connection = Form1.dbCon
                            ' The id is bound as a parameter rather than concatenated into the SQL
                            ' text, so quote characters in it cannot change the statement.
                            command0.Parameters.AddWithValue("@id", a_modificar)
                            command0.ExecuteNonQuery()

                            MsgBox("Datos Borrados.")
                        Catch ex As MySql.Data.MySqlClient.MySqlException
                            MsgBox(ex.Message.ToString)
                        End Try


                        ' Runs after the Try whether or not a MySqlException was caught, leaving
                        ' the shared connection closed for the next handler that uses it.
                        Form1.dbCon.Close()

                    Else

                    End If
                Case "2"
                    If MessageBox.Show("Etes-vous sûr que vous voulez supprimer " + desc_a_modificar + " ID con " + cod_aux + " ?", "D-TPV - Suppression des données", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                        ' Cerramos conexión.
                        If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
                        Try
                            Form1.dbCon.Open()
                            Dim query As String = "DELETE FROM RELACIONES WHERE id = @id;"
                            Dim command0 As New MySql.Data.MySqlClient.MySqlCommand
                            command0.CommandText = query
                            command0.CommandType = CommandType.Text
                            command0.Connection = Form1.dbCon
                            command0.Parameters.AddWithValue("@id", a_modificar)
                            command0.ExecuteNonQuery()

                            MsgBox("Supprimé des données.")
                        Catch ex As MySql.Data.MySqlClient.MySqlException
                            MsgBox(ex.Message.ToString)
                        End Try

                        Form1.dbCon.Close()

                    Else

                    End If
                Case "3"
                    If MessageBox.Show("Are you sure you want to delete " + desc_a_modificar + " with ID " + cod_aux + "?", "D-TPV - Deleting data", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                        ' Cerramos conexión.
                        If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
                        Try
                            Form1.dbCon.Open()
                            Dim query As String = "DELETE FROM RELACIONES WHERE id = @id;"
                            Dim command0 As New MySql.Data.MySqlClient.MySqlCommand
                            command0.CommandText = query
                            command0.CommandType = CommandType.Text
                            command0.Connection = Form1.dbCon
                            command0.Parameters.AddWithValue("@id", a_modificar)
                            command0.ExecuteNonQuery()

                            MsgBox("deleted data.")
                        Catch ex As MySql.Data.MySqlClient.MySqlException
                            MsgBox(ex.Message.ToString)
                        End Try

                        Form1.dbCon.Close()

                    Else

                    End If
                ' Unrecognized idioma values reuse the Spanish texts of case "1".
                Case Else
                    If MessageBox.Show("¿Esta seguro de que desea eliminar " + desc_a_modificar + " con ID " + cod_aux + " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                        ' Cerramos conexión.
                        If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
                        Try
                            Form1.dbCon.Open()
                            Dim query As String = "DELETE FROM RELACIONES WHERE id = @id;"
                            Dim command0 As New MySql.Data.MySqlClient.MySqlCommand
                            command0.CommandText = query
                            command0.CommandType = CommandType.Text
                            command0.Connection = Form1.dbCon
                            command0.Parameters.AddWithValue("@id", a_modificar)
                            command0.ExecuteNonQuery()

                            MsgBox("Datos Borrados.")
                        Catch ex As MySql.Data.MySqlClient.MySqlException
                            MsgBox(ex.Message.ToString)
                        End Try


                        Form1.dbCon.Close()

                    Else

                    End If

            End Select

            ' Runs whenever a selection exists, whether the user answered Yes or No, so the grid
            ' is reloaded either way. a_modificar keeps its value afterwards.
            Form1.showgrid_relaciones()
        End If
    End Sub



    ''' <summary>
    ''' Records the clicked row as the current selection. CellContentClick, CellContentDoubleClick
    ''' and CellDoubleClick below repeat these exact steps, so any kind of click on a row selects
    ''' it.
    ''' </summary>
    Private Sub DataGrid4_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellClick
        ' RowIndex is -1 for the column header row, which holds no data.
        If e.RowIndex < 0 Then
            Exit Sub

        End If
        Dim aux As Object
        aux = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        ' A DBNull cell yields an empty string from ToString, so such a row leaves the previous
        ' selection unchanged.
        If aux.ToString = "" Then
            Exit Sub

        End If

        Dim P_aux = DataGrid4.Rows(e.RowIndex).Cells(0).Value

        ' Str puts a space in front of a non-negative number where the sign would go. For example,
        ' 12 becomes " 12", and the Trim on the next line removes that space.
        a_modificar = Str(P_aux)
        a_modificar = a_modificar.Trim
        ' Column 1 supplies the description shown in the delete confirmation.
        desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        desc_a_modificar = desc_a_modificar.Trim

    End Sub

    ''' <summary>
    ''' Same selection steps as DataGrid4_CellClick, raised when the click lands on the cell's
    ''' content.
    ''' </summary>
    Private Sub DataGrid4_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick
        If e.RowIndex < 0 Then
            Exit Sub

        End If
        Dim aux As Object
        aux = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If aux.ToString = "" Then
            Exit Sub

        End If

        Dim P_aux = DataGrid4.Rows(e.RowIndex).Cells(0).Value

        a_modificar = Str(P_aux)
        a_modificar = a_modificar.Trim
        desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        desc_a_modificar = desc_a_modificar.Trim
    End Sub

    ''' <summary>
    ''' The double-click variants also only update the selection; neither opens the edit form.
    ''' </summary>
    Private Sub DataGrid4_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellContentDoubleClick

        If e.RowIndex < 0 Then
            Exit Sub

        End If
        Dim aux As Object
        aux = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If aux.ToString = "" Then
            Exit Sub

        End If

        Dim P_aux = DataGrid4.Rows(e.RowIndex).Cells(0).Value

        a_modificar = Str(P_aux)
        a_modificar = a_modificar.Trim
        desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        desc_a_modificar = desc_a_modificar.Trim

    End Sub

    ''' <summary>
    ''' Same steps again for a double click anywhere in a cell.
    ''' </summary>
    Private Sub DataGrid4_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellDoubleClick
        If e.RowIndex < 0 Then
            Exit Sub

        End If
        Dim aux As Object
        aux = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If aux.ToString = "" Then
            Exit Sub

        End If

        Dim P_aux = DataGrid4.Rows(e.RowIndex).Cells(0).Value

        a_modificar = Str(P_aux)
        a_modificar = a_modificar.Trim
        desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        desc_a_modificar = desc_a_modificar.Trim

    End Sub

    ''' <summary>
    ''' Context-menu delete with the same flow as Button3_Click, step for step, so a change to one
    ''' must be copied to the other.
    ''' </summary>
    Private Sub EliminarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EliminarToolStripMenuItem.Click
        If a_modificar = "" Then
            Dim aux As String
            aux = My.Settings.idioma
            Select Case aux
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

            Dim cod_aux As String = a_modificar

            ' Same four-character display padding as in Button3_Click; the DELETE below binds
            ' a_modificar without it.
            Do Until Len(cod_aux) >= 4
                cod_aux = "0" + cod_aux
            Loop

            Dim aux As String
            aux = My.Settings.idioma
            Select Case aux
                Case "1"
                    If MessageBox.Show("¿Esta seguro de que desea eliminar " + desc_a_modificar + " con ID " + cod_aux + " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                        ' Cerramos conexión.
                        If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
                        Try
                            ' As in Button3_Click, the connection is closed just before this Open,
                            ' and a MySqlException here or from the DELETE is reported in a
                            ' message box.
                            Form1.dbCon.Open()
                            Dim query As String = "DELETE FROM RELACIONES WHERE id = @id;"
                            Dim command0 As New MySql.Data.MySqlClient.MySqlCommand
                            command0.CommandText = query
                            command0.CommandType = CommandType.Text
                            command0.Connection = Form1.dbCon
                            command0.Parameters.AddWithValue("@id", a_modificar)
                            command0.ExecuteNonQuery()

                            MsgBox("Datos Borrados.")
                        Catch ex As MySql.Data.MySqlClient.MySqlException
                            MsgBox(ex.Message.ToString)
                        End Try


                        Form1.dbCon.Close()

                    Else

                    End If
                Case "2"
                    If MessageBox.Show("Etes-vous sûr que vous voulez supprimer " + desc_a_modificar + " ID con " + cod_aux + " ?", "D-TPV - Suppression des données", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                        ' Cerramos conexión.
                        If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
                        Try
                            Form1.dbCon.Open()
                            Dim query As String = "DELETE FROM RELACIONES WHERE id = @id;"
                            Dim command0 As New MySql.Data.MySqlClient.MySqlCommand
                            command0.CommandText = query
                            command0.CommandType = CommandType.Text
                            command0.Connection = Form1.dbCon
                            command0.Parameters.AddWithValue("@id", a_modificar)
                            command0.ExecuteNonQuery()

                            MsgBox("Supprimé des données.")
                        Catch ex As MySql.Data.MySqlClient.MySqlException
                            MsgBox(ex.Message.ToString)
                        End Try

                        ' Reached after both success and a caught MySqlException, so the shared
                        ' connection always ends this branch closed.
                        Form1.dbCon.Close()

                    Else

                    End If
                Case "3"
                    If MessageBox.Show("Are you sure you want to delete " + desc_a_modificar + " with ID " + cod_aux + "?", "D-TPV - Deleting data", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                        ' Cerramos conexión.
                        If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
                        Try
                            Form1.dbCon.Open()
                            Dim query As String = "DELETE FROM RELACIONES WHERE id = @id;"
                            Dim command0 As New MySql.Data.MySqlClient.MySqlCommand
                            command0.CommandText = query
                            command0.CommandType = CommandType.Text
                            command0.Connection = Form1.dbCon
                            command0.Parameters.AddWithValue("@id", a_modificar)
                            command0.ExecuteNonQuery()

                            MsgBox("deleted data.")
                        Catch ex As MySql.Data.MySqlClient.MySqlException
                            MsgBox(ex.Message.ToString)
                        End Try

                        Form1.dbCon.Close()

                    Else

                    End If
                Case Else
                    If MessageBox.Show("¿Esta seguro de que desea eliminar " + desc_a_modificar + " con ID " + cod_aux + " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                        ' Cerramos conexión.
                        If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
                        Try
                            Form1.dbCon.Open()
                            Dim query As String = "DELETE FROM RELACIONES WHERE id = @id;"
                            Dim command0 As New MySql.Data.MySqlClient.MySqlCommand
                            command0.CommandText = query
                            command0.CommandType = CommandType.Text
                            command0.Connection = Form1.dbCon
                            command0.Parameters.AddWithValue("@id", a_modificar)
                            command0.ExecuteNonQuery()

                            MsgBox("Datos Borrados.")
                        Catch ex As MySql.Data.MySqlClient.MySqlException
                            MsgBox(ex.Message.ToString)
                        End Try


                        Form1.dbCon.Close()

                    Else

                    End If

            End Select

            ' Called even when the confirmation was declined, matching Button3_Click.
            Form1.showgrid_relaciones()
        End If

    End Sub

    ''' <summary>
    ''' Hide keeps the form instance alive, so a_modificar and desc_a_modificar still hold their
    ''' values when the form is shown again.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Hide()
    End Sub



    ''' <summary>
    ''' Opens the add form modally, so this handler returns only after ALTA_RELACION closes. Nothing
    ''' here reloads the grid afterwards.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ALTA_RELACION.ShowDialog()
    End Sub

    ''' <summary>
    ''' Menu counterpart of Button1_Click.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        ALTA_RELACION.ShowDialog()

    End Sub

    ''' <summary>
    ''' Edit button: reads the selected relation from RELACIONES, copies its description and id into
    ''' modificar_relacion, and shows that form modally.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' Same localized no-selection prompt as the delete handlers, with the wording switched to
        ' modify.
        If a_modificar = "" Then
            Dim aux As String
            aux = My.Settings.idioma
            Select Case aux
                Case "1"
                    MsgBox("Seleccione relacion a Modificar")
                Case "2"
                    MsgBox("Sélectionnez relacion pour modifier")
                Case "3"
                    MsgBox("Select relacion to Modify")
                Case Else
                    MsgBox("Seleccione relacion a Modificar")

            End Select

        Else
            If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()

            ' The connection was closed on the line above, so it is open exactly once for the
            ' reader. Open and ExecuteReader sit outside any Try here, so a MySqlException
            ' propagates out of the handler instead of appearing in a message box.
            Form1.dbCon.Open()


            Dim aux_a_modificar As New MySql.Data.MySqlClient.MySqlCommand
            aux_a_modificar.Connection = Form1.dbCon
            aux_a_modificar.CommandText = "SELECT * FROM `RELACIONES` WHERE `ID`=@id;"
            aux_a_modificar.CommandType = CommandType.Text
            ' The id is bound as a parameter and compared against the ID column of RELACIONES.
            aux_a_modificar.Parameters.AddWithValue("@id", a_modificar)
            Dim Reader As IDataReader = aux_a_modificar.ExecuteReader()

            ' Only the first matching row is used, because Exit Do leaves after it. If no row
            ' matches, the loop body never runs and modificar_relacion keeps whatever its fields
            ' held before ShowDialog.
            Do While Reader.Read()
                modificar_relacion.local.Text = CStr(Reader("descripcion"))
                ' cod_local receives the unpadded id text from a_modificar, not a value read from
                ' the reader.
                modificar_relacion.cod_local.Text = a_modificar
                Exit Do
            Loop

            ' The reader is closed before the connection, which frees the shared connection for
            ' the next command.
            Reader.Close()
            Reader = Nothing
            Form1.dbCon.Close()


            ' Modal, so this handler waits until modificar_relacion closes. Nothing here refreshes
            ' the grid afterwards.
            modificar_relacion.ShowDialog()


        End If


    End Sub

    ''' <summary>
    ''' Menu counterpart of Button2_Click with identical steps; keep the two in sync.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click

        If a_modificar = "" Then
            Dim aux As String
            aux = My.Settings.idioma
            Select Case aux
                Case "1"
                    MsgBox("Seleccione relacion a Modificar")
                Case "2"
                    MsgBox("Sélectionnez relacion pour modifier")
                Case "3"
                    MsgBox("Select relacion to Modify")
                Case Else
                    MsgBox("Seleccione relacion a Modificar")

            End Select

        Else
            If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()

            Form1.dbCon.Open()


            Dim aux_a_modificar As New MySql.Data.MySqlClient.MySqlCommand
            aux_a_modificar.Connection = Form1.dbCon
            aux_a_modificar.CommandText = "SELECT * FROM `RELACIONES` WHERE `ID`=@id;"
            aux_a_modificar.CommandType = CommandType.Text
            aux_a_modificar.Parameters.AddWithValue("@id", a_modificar)
            Dim Reader As IDataReader = aux_a_modificar.ExecuteReader()

            Do While Reader.Read()
                modificar_relacion.local.Text = CStr(Reader("descripcion"))
                ' As in Button2_Click, the id comes from a_modificar, and descripcion comes from
                ' the first matching row only.
                modificar_relacion.cod_local.Text = a_modificar
                Exit Do
            Loop

            Reader.Close()
            Reader = Nothing
            Form1.dbCon.Close()


            modificar_relacion.ShowDialog()


        End If
    End Sub
End Class
