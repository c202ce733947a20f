' Manages the COLORES table in MySQL through a form: the user picks a row in DataGrid4, then adds,
' edits or deletes a colour. The grid click handlers store the chosen row's ID and description in
' the public fields a_modificar and desc_a_modificar. Every edit and delete handler reads those
' fields, treats an empty a_modificar as "nothing selected" and prompts in the language set by
' My.Settings.idioma. Database work goes through the shared connection Form1.dbCon, which each
' handler closes, reopens, uses and closes again within one click. Adding and editing open the
' modal forms nuevo_color and modificar_Color, while deleting runs here, reloads the grid through
' Form1.showgrid_COLORES and clears the selection.
Imports MySql.Data.MySqlClient

''' <summary>
''' Button and menu pairs run the same code, so a change to one handler must be copied to its twin
''' (Button1/ToolStripMenuItem1, Button2/ToolStripMenuItem2, Button3/EliminarToolStripMenuItem), and
''' the three grid handlers must stay alike too.
''' </summary>
Public Class colores
    Public reclamado_por As Form = Me 'Formulario que llama.
    Public respuesta As String 'Respuesta que deveulve el formulario.
    ''' <summary>
    ''' The empty string is the "no selection" marker tested by the modify and delete handlers; it
    ''' starts empty and is reset to empty after each delete attempt.
    ''' </summary>
    Public a_modificar As String = "" 'Id del color a Modificar
    ''' <summary>
    ''' Set together with a_modificar by the grid handlers and used only in the delete confirmation
    ''' text; it is never cleared, so it keeps the last clicked description.
    ''' </summary>
    Public desc_a_modificar As String 'descripción del color a Modificar

    ''' <summary>
    ''' Fills the code box of nuevo_color with the value from Form1.ultcol before the dialog opens,
    ''' so the dialog shows it from the start; ShowDialog blocks until that form closes.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click 'Botton Añadir
        nuevo_color.cod.Text = Form1.ultcol()
        nuevo_color.ShowDialog()
    End Sub

    ''' <summary>
    ''' Menu twin of Button1_Click, with the same two steps in the same order.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click 'Toolstrip añadir
        nuevo_color.cod.Text = Form1.ultcol()
        nuevo_color.ShowDialog()
    End Sub

    ''' <summary>
    ''' Records the clicked row as the current selection; CellContentClick and CellDoubleClick
    ''' repeat the same steps, so whichever of them fires, the stored values are the same.
    ''' </summary>
    Private Sub DataGrid4_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellClick
        'This event occurs when the user clicks on a DataGridView Cell

        If e.RowIndex < 0 Then 'This is the first row or negative
            ' A negative RowIndex comes from a click on the column header, which has no data to
            ' store.
            Exit Sub
        End If

        'Leemos y almacenamos el ID del color a modificar
        Dim code = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        ' A cell holding DBNull converts to an empty string here, so such a row leaves the
        ' previous selection unchanged instead of replacing it.
        If code.ToString = "" Then

            'no hacemos nada.
        Else
            ' Str puts a leading space before a non-negative number, so an ID of 7 becomes " 7",
            ' and the Trim on the next line turns it into "7"; the "" test elsewhere relies on
            ' this trimmed form.
            a_modificar = Str(DataGrid4.Rows(e.RowIndex).Cells(0).Value)
            a_modificar = a_modificar.Trim 'Mofificamos la variable con el Id del Registro seleccionado 

            ' Column 1 holds the description; the value is converted to String on assignment and
            ' trimmed so the confirmation message has no stray spaces.
            desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
            desc_a_modificar = desc_a_modificar.Trim ' modificamos la variable con la descrpcion del color a Modificar 

        End If
    End Sub

    ''' <summary>
    ''' Same selection logic as DataGrid4_CellClick; clicking on a cell's content raises this event
    ''' as well, and the repeated assignments give the same values.
    ''' </summary>
    Private Sub DataGrid4_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick
        'This event occurs when the user clicks on a DatadrigView Cell Content
        If e.RowIndex < 0 Then 'This is the first row or negative
            Exit Sub
        End If

        'Leemos y almacenamos el ID del color a modificar
        Dim code = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If code.ToString = "" Then

            'no hacemos nada.
        Else
            a_modificar = Str(DataGrid4.Rows(e.RowIndex).Cells(0).Value)
            a_modificar = a_modificar.Trim 'Mofificamos la variable con el Id del Registro seleccionado 

            desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
            desc_a_modificar = desc_a_modificar.Trim ' modificamos la variable con la descrpcion del color a Modificar 
        End If
    End Sub

    ''' <summary>
    ''' Same selection logic as DataGrid4_CellClick, so a double click also leaves the row chosen
    ''' for modify and delete.
    ''' </summary>
    Private Sub DataGrid4_CellDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellDoubleClick
        'This event occurs when the user clicks on a DataGridView Cell

        If e.RowIndex < 0 Then 'This is the first row or negative
            Exit Sub
        End If

        'Leemos y almacenamos el ID del color a modificar
        Dim code = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If code.ToString = "" Then

            'no hacemos nada.
        Else
            a_modificar = Str(DataGrid4.Rows(e.RowIndex).Cells(0).Value)
            a_modificar = a_modificar.Trim 'Mofificamos la variable con el Id del Registro seleccionado 

            desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
            desc_a_modificar = desc_a_modificar.Trim ' modificamos la variable con la descrpcion del color a Modificar 
        End If
    End Sub

    ''' <summary>
    ''' Loads the selected colour's description from the database into modificar_Color and opens it
    ''' modally; without a selection it only shows a prompt.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click 'Botton modificar
        ' Abre la ventana modificar_color con el registro a modificar  cargado.
        ' Comprobamos que se ha seleccionado un registro, sino lo pide:
        If a_modificar = "" Then

            ' idioma "1" is Spanish, "2" French and "3" English; any other value falls back to the
            ' Spanish text, the same as "1".
            Select Case My.Settings.idioma
                Case Is = "1"
                    MsgBox("Seleccione color a Modificar")
                Case Is = "2"
                    MsgBox("Sélectionnez pour modifier")
                Case Is = "3"
                    MsgBox("Select to Modify")
                Case Else
                    MsgBox("Seleccione color a Modificar")
            End Select


        Else
            'Se ha seleccionado un registro abrimos el formulario modificar_color.

            If Form1.dbCon IsNot Nothing Then
                ' The shared connection is closed first so the Open below starts from a closed
                ' state; calling Open on an already open connection raises an error.
                Form1.dbCon.Close()
            End If
            ' From here until the Close below, this handler has the shared connection to itself;
            ' the reader must be closed before the connection is reused.
            Form1.dbCon.Open()
            Dim consulta_modificar As New MySqlCommand
            consulta_modificar.Connection = Form1.dbCon
            ' The ID is passed as the @id parameter instead of being joined into the SQL text; it
            ' is sent as the trimmed string stored by the grid handlers.
            consulta_modificar.CommandText = "SELECT * FROM `COLORES` WHERE `ID`=@id;"
            consulta_modificar.Parameters.AddWithValue("@id", a_modificar)
            consulta_modificar.CommandType = CommandType.Text
            Dim resultado_modificar As IDataReader = consulta_modificar.ExecuteReader()
            ' Only the first returned row is used; if no row matches, the loop body never runs and
            ' modificar_Color keeps whatever text it held before.
            While resultado_modificar.Read()
                With modificar_Color
                    .descdepartamento.Text = resultado_modificar("descripcion")
                    .cod.Text = a_modificar
                End With
                ' ID is treated as unique, so one row is expected and the loop is left after
                ' copying it.
                Exit While 'hay solo un registro
            End While
            ' The reader is closed before the connection, and both are closed before the dialog
            ' opens, so modificar_Color gets the connection in a closed state.
            resultado_modificar.Close()
            resultado_modificar = Nothing
            Form1.dbCon.Close()
            ' Opened only after the text boxes are filled, so the dialog shows the loaded record;
            ' the call blocks until that dialog closes.
            modificar_Color.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Menu twin of Button2_Click; any change to the load or dialog steps must match there.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click 'Toolstrip modificar
        ' Abre la ventana modificar_color con el registro a modificar  cargado.
        ' Comprobamos que se ha seleccionado un registro, sino lo pide:
        If a_modificar = "" Then
            Select Case My.Settings.idioma
                Case Is = "1"
                    MsgBox("Seleccione color a Modificar")
                Case Is = "2"
                    MsgBox("Sélectionnez pour modifier")
                Case Is = "3"
                    MsgBox("Select to Modify")
                Case Else
                    MsgBox("Seleccione color a Modificar")
            End Select
        Else
            'Se ha seleccionado un registro abrimos el formulario modificar_color.

            If Form1.dbCon IsNot Nothing Then
                Form1.dbCon.Close()
            End If
            Form1.dbCon.Open()
            Dim consulta_modificar As New MySqlCommand
            consulta_modificar.Connection = Form1.dbCon
            consulta_modificar.CommandText = "SELECT * FROM `COLORES` WHERE `ID`=@id;"
            consulta_modificar.Parameters.AddWithValue("@id", a_modificar)
            consulta_modificar.CommandType = CommandType.Text
            Dim resultado_modificar As IDataReader = consulta_modificar.ExecuteReader()
            While resultado_modificar.Read()
                With modificar_Color
                    .descdepartamento.Text = resultado_modificar("descripcion")
                    .cod.Text = a_modificar
                End With
                Exit While 'hay solo un registro
            End While
            resultado_modificar.Close()
            resultado_modificar = Nothing
            Form1.dbCon.Close()
            modificar_Color.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Asks for confirmation in the configured language, deletes the selected colour if the user
    ''' answers Yes, then reloads the grid and clears the selection in every case.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click 'Bototon Eliminar
        Dim eliminar_ceros As String
        If a_modificar = "" Then
            Select Case My.Settings.idioma
                Case Is = "1"
                    MsgBox("Seleccione color a Eliminar")
                Case Is = "2"
                    MsgBox("Sélectionnez pour Delete")
                Case Is = "3"
                    MsgBox("Select to Delete")
                Case Else
                    MsgBox("Seleccione color a Eliminar")
            End Select
        Else
            ' The zero-padded copy is only for the confirmation text: "7" is shown as "0007",
            ' while a five-digit ID such as "12345" is left as is; the DELETE still uses the
            ' unpadded a_modificar.
            eliminar_ceros = a_modificar
            While Len(eliminar_ceros) < 4
                eliminar_ceros = "0" & eliminar_ceros
            End While
            ' The four branches differ only in message language; "1" and Case Else use identical
            ' Spanish text, so edits to the delete steps must be repeated in each branch.
            Select Case My.Settings.idioma
                Case Is = "1"
                    ' Only a Yes answer opens the connection and deletes; No skips straight to the
                    ' grid reload and reset below.
                    If MessageBox.Show("¿Esta seguro de que desea eliminar " & desc_a_modificar & " con ID " & eliminar_ceros & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                        If Form1.dbCon IsNot Nothing Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        ' A MySqlException from the DELETE is shown to the user instead of being
                        ' raised, and the code goes on to close the connection and reload the
                        ' grid.
                        Try
                            ' Procedemos al borrado
                            Dim borrar As String = "DELETE FROM COLORES WHERE id = @id;"
                            Dim comando_borrar = New MySqlCommand
                            comando_borrar.CommandText = borrar
                            comando_borrar.CommandType = CommandType.Text
                            comando_borrar.Connection = Form1.dbCon
                            ' Same parameterised form as the SELECT in the modify handler, with
                            ' the same trimmed ID string.
                            comando_borrar.Parameters.AddWithValue("@id", a_modificar)
                            comando_borrar.ExecuteNonQuery() 'Ejecutamos el comando de borrado
                            MsgBox("Datos Borrados.")
                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString)
                        End Try
                        ' Placed after the Try block so the connection is closed whether the
                        ' DELETE succeeded or raised a MySqlException.
                        Form1.dbCon.Close()
                    Else
                        ' no hay problema
                    End If

                Case Is = "2"
                    ' French branch; its steps match the Spanish branch above.
                    If MessageBox.Show("Etes-vous sûr que vous voulez supprimer " & desc_a_modificar & " ID con " & eliminar_ceros & " ?", "D-TPV - Suppression des données", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                        If Form1.dbCon IsNot Nothing Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                            ' Procedemos al borrado
                            Dim borrar As String = "DELETE FROM COLORES WHERE id = @id;"
                            Dim comando_borrar = New MySqlCommand
                            comando_borrar.CommandText = borrar
                            comando_borrar.CommandType = CommandType.Text
                            comando_borrar.Connection = Form1.dbCon
                            comando_borrar.Parameters.AddWithValue("@id", a_modificar)
                            comando_borrar.ExecuteNonQuery() 'Ejecutamos el comando de borrado
                            MsgBox("Supprimé des données.")
                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString)
                        End Try
                        Form1.dbCon.Close()
                    Else
                        ' no hay problema
                    End If

                Case Is = "3"

                    ' English branch; its steps match the Spanish branch above.
                    If MessageBox.Show("Are you sure you want to delete " & desc_a_modificar & " with ID " & eliminar_ceros & "?", "D-TPV - Deleting data", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                        If Form1.dbCon IsNot Nothing Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                            ' Procedemos al borrado
                            Dim borrar As String = "DELETE FROM COLORES WHERE id = @id;"
                            Dim comando_borrar = New MySqlCommand
                            comando_borrar.CommandText = borrar
                            comando_borrar.CommandType = CommandType.Text
                            comando_borrar.Connection = Form1.dbCon
                            comando_borrar.Parameters.AddWithValue("@id", a_modificar)
                            comando_borrar.ExecuteNonQuery() 'Ejecutamos el comando de borrado
                            MsgBox("deleted data.")
                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString)
                        End Try
                        Form1.dbCon.Close()
                    Else
                        ' no hay problema
                    End If
                Case Else

                    ' Fallback for unrecognised idioma values; it repeats the Spanish branch word
                    ' for word.
                    If MessageBox.Show("¿Esta seguro de que desea eliminar " & desc_a_modificar & " con ID " & eliminar_ceros & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                        If Form1.dbCon IsNot Nothing Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                            ' Procedemos al borrado
                            Dim borrar As String = "DELETE FROM COLORES WHERE id = @id;"
                            Dim comando_borrar = New MySqlCommand
                            comando_borrar.CommandText = borrar
                            comando_borrar.CommandType = CommandType.Text
                            comando_borrar.Connection = Form1.dbCon
                            comando_borrar.Parameters.AddWithValue("@id", a_modificar)
                            comando_borrar.ExecuteNonQuery() 'Ejecutamos el comando de borrado
                            MsgBox("Datos Borrados.")
                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString)
                        End Try
                        Form1.dbCon.Close()
                    Else
                        ' no hay problema
                    End If
            End Select
            ' Una vez eliminado, cargamos los registros que quedan
            Form1.showgrid_COLORES()
            ' Clearing the ID forces a new grid click before the next modify or delete, even when
            ' the user answered No and nothing was deleted.
            a_modificar = ""
        End If
    End Sub

    ''' <summary>
    ''' Menu twin of Button3_Click, with the same padding, confirmation, delete, reload and reset
    ''' steps.
    ''' </summary>
    Private Sub EliminarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EliminarToolStripMenuItem.Click 'ToolStrip Eliminar'
        ' Proceso de eliminación
        Dim eliminar_ceros As String
        If a_modificar = "" Then
            Select Case My.Settings.idioma
                Case Is = "1"
                    MsgBox("Seleccione color a Eliminar")
                Case Is = "2"
                    MsgBox("Sélectionnez pour Delete")
                Case Is = "3"
                    MsgBox("Select to Delete")
                Case Else
                    MsgBox("Seleccione color a Eliminar")
            End Select
        Else
            ' Display-only padding to four characters, as in Button3_Click; for example "42"
            ' becomes "0042".
            eliminar_ceros = a_modificar
            While Len(eliminar_ceros) < 4
                eliminar_ceros = "0" & eliminar_ceros
            End While
            ' Same language dispatch as Button3_Click; each branch must be kept in step with its
            ' twin there.
            Select Case My.Settings.idioma
                Case Is = "1"
                    If MessageBox.Show("¿Esta seguro de que desea eliminar " & desc_a_modificar & " con ID " & eliminar_ceros & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                        If Form1.dbCon IsNot Nothing Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                            ' Procedemos al borrado
                            Dim borrar As String = "DELETE FROM COLORES WHERE id = @id;"
                            Dim comando_borrar = New MySqlCommand
                            comando_borrar.CommandText = borrar
                            comando_borrar.CommandType = CommandType.Text
                            comando_borrar.Connection = Form1.dbCon
                            comando_borrar.Parameters.AddWithValue("@id", a_modificar)
                            ' Runs the parameterised DELETE on the connection opened just above; a
                            ' MySqlException is caught and shown.
                            comando_borrar.ExecuteNonQuery() 'Ejecutamos el comando de borrado
                            MsgBox("Datos Borrados.")
                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString)
                        End Try
                        ' Closed after the Try block, so this runs whether or not the delete
                        ' raised a MySqlException.
                        Form1.dbCon.Close()
                    Else
                        ' no hay problema
                    End If

                Case Is = "2"
                    If MessageBox.Show("Etes-vous sûr que vous voulez supprimer " & desc_a_modificar & " ID con " & eliminar_ceros & " ?", "D-TPV - Suppression des données", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                        If Form1.dbCon IsNot Nothing Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                            ' Procedemos al borrado
                            Dim borrar As String = "DELETE FROM COLORES WHERE id = @id;"
                            Dim comando_borrar = New MySqlCommand
                            comando_borrar.CommandText = borrar
                            comando_borrar.CommandType = CommandType.Text
                            comando_borrar.Connection = Form1.dbCon
                            comando_borrar.Parameters.AddWithValue("@id", a_modificar)
                            comando_borrar.ExecuteNonQuery() 'Ejecutamos el comando de borrado
                            MsgBox("Supprimé des données.")
                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString)
                        End Try
                        Form1.dbCon.Close()
                    Else
                        ' no hay problema
                    End If

                Case Is = "3"

                    If MessageBox.Show("Are you sure you want to delete " & desc_a_modificar & " with ID " & eliminar_ceros & "?", "D-TPV - Deleting data", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                        If Form1.dbCon IsNot Nothing Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                            ' Procedemos al borrado
                            Dim borrar As String = "DELETE FROM COLORES WHERE id = @id;"
                            Dim comando_borrar = New MySqlCommand
                            comando_borrar.CommandText = borrar
                            comando_borrar.CommandType = CommandType.Text
                            comando_borrar.Connection = Form1.dbCon
                            comando_borrar.Parameters.AddWithValue("@id", a_modificar)
                            comando_borrar.ExecuteNonQuery() 'Ejecutamos el comando de borrado
                            MsgBox("deleted data.")
                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString)
                        End Try
                        Form1.dbCon.Close()
                    Else
                        ' no hay problema
                    End If
                Case Else

                    If MessageBox.Show("¿Esta seguro de que desea eliminar " & desc_a_modificar & " con ID " & eliminar_ceros & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                        If Form1.dbCon IsNot Nothing Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                            ' Procedemos al borrado
                            Dim borrar As String = "DELETE FROM COLORES WHERE id = @id;"
                            Dim comando_borrar = New MySqlCommand
                            comando_borrar.CommandText = borrar
                            comando_borrar.CommandType = CommandType.Text
                            comando_borrar.Connection = Form1.dbCon
                            comando_borrar.Parameters.AddWithValue("@id", a_modificar)
                            comando_borrar.ExecuteNonQuery() 'Ejecutamos el comando de borrado
                            MsgBox("Datos Borrados.")
                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString)
                        End Try
                        Form1.dbCon.Close()
                    Else
                        ' no hay problema
                    End If
            End Select
            ' Una vez eliminado, cargamos los registros que quedan
            Form1.showgrid_COLORES()
            ' Clears the selection after every delete attempt, confirmed or not, as Button3_Click
            ' does.
            a_modificar = ""
        End If

    End Sub

    ''' <summary>
    ''' Closes the window by hiding it, so the form's fields, including the current selection, keep
    ''' their values.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click ' Bototon cerrar formulario
        ' Hide keeps the form instance, so a later Show brings back the same a_modificar and
        ' desc_a_modificar values instead of empty ones.
        Me.Hide()

    End Sub
End Class
