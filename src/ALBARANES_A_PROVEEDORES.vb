' Lists supplier delivery notes and lets the user add, modify or delete one. Clicking a row in
' DataGrid4 stores that row's first cell in a_modificar and its second cell in desc_a_modificar.
' The modify and delete handlers read a_modificar, so a row must be selected first. Add and modify
' ask Form1 to fill the combo lists and line grid of the target form before showing it modally.
' Delete removes the lines, then the header, through the shared Form1.dbCon connection, and then
' asks Form1 to reload the list. The buttons and the Opciones menu items repeat the same three
' flows.
Imports MySql.Data.MySqlClient


Public Class ALBARANES_A_PROVEEDORES
    Public reclamado_por As Form = Me
    Public respuesta_desc As String
    Public respuesta_ref As String
    Public respuesta_precio_sin_iva As String
    Public respuesta_tipo_iva As String
    Public respuesta_id As String

    ''' <summary>
    ''' Holds the trimmed code of the selected row. An empty string means nothing is selected, and
    ''' it is reset to empty after a successful delete.
    ''' </summary>
    Public a_modificar As String = ""
    Public desc_a_modificar As String

    ''' <summary>
    ''' Prepares the new-note form: today's date as yyyy-MM-dd, the next code from Form1.ultalbaran,
    ''' and supplier, payment, location and currency lists. The line grid is loaded for that code
    ''' only after the code box is set. ShowDialog blocks until the form closes.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Form1.llenar_Proveedores_alta_albaran_a_prove()
        alta_albaran_a_PROVEEDORES.fechalistados1.Text = Format(Now.Date, "yyyy-MM-dd")
        Form1.llenar_FORMAS_DE_PAGO_Alta_albaran_prove()
        alta_albaran_a_PROVEEDORES.cod_albaran.Text = Form1.ultalbaran
        Form1.llenar_LOCALES_Alta_albaran_prove()
        Form1.llenar_DIVISAS_alta_albaran_prove()
        Form1.llenar_lineas_albaran_A_Proveedores(alta_albaran_a_PROVEEDORES.cod_albaran.Text)
        alta_albaran_a_PROVEEDORES.ShowDialog()

        
    End Sub

    ''' <summary>
    ''' Hide keeps this instance alive, so the current selection in a_modificar survives until the
    ''' form is shown again.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Hide()
    End Sub

    Private Sub DataGrid4_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellClick
        ' A click on the column header gives RowIndex -1 and is ignored.
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        Dim var = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        ' A row whose first cell reads as empty leaves the previous selection unchanged.
        If var.ToString() = "" Then
            Exit Sub
        End If
        Dim cod_producto = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        ' For a numeric code, Str adds a leading space for the sign, so 17 becomes " 17"; the Trim
        ' below turns it back into "17".
        a_modificar = Str(cod_producto)
        a_modificar = a_modificar.Trim()
        desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        desc_a_modificar = desc_a_modificar.Trim()

    End Sub

    ''' <summary>
    ''' Repeats the CellClick selection logic, so a click on the cell content updates the selection
    ''' in the same way.
    ''' </summary>
    Private Sub DataGrid4_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick

        If e.RowIndex < 0 Then
            Exit Sub
        End If
        Dim var = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If var.ToString() = "" Then
            Exit Sub
        End If
        Dim cod_producto = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        a_modificar = Str(cod_producto)
        a_modificar = a_modificar.Trim()
        desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        desc_a_modificar = desc_a_modificar.Trim()
    End Sub

    Private Sub DataGrid4_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellContentDoubleClick


    End Sub

    ''' <summary>
    ''' Writes the selected code into the modify form before the line grid is loaded, because the
    ''' line loader reads it back from that text box. Timer1 is switched on before ShowDialog so it
    ''' is already running while the dialog is open.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If a_modificar = "" Then
            MsgBox("Seleccione Albaran a Modificar")
            Exit Sub
        End If
        Modificar_Albaran_a_Proveedores.cod_albaran.Text = a_modificar
        Form1.llenar_Proveedores_mod_albaran_a_prove()
        Modificar_Albaran_a_Proveedores.fechalistados1.Text = Format(Now.Date, "yyyy-MM-dd")
        Form1.llenar_FORMAS_DE_PAGO_mod_albaran_prove()
        Form1.llenar_LOCALES_mod_albaran_prove()
        Form1.llenar_DIVISAS_mod_albaran_prove()
        Form1.llenar_lineas_mod_albaran_A_Proveedores(Modificar_Albaran_a_Proveedores.cod_albaran.Text)
        Modificar_Albaran_a_Proveedores.Timer1.Enabled = True
        Modificar_Albaran_a_Proveedores.ShowDialog()


    End Sub

    ''' <summary>
    ''' Deletes the selected note after the user confirms. Only Yes proceeds; No and closing the
    ''' dialog do nothing.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If a_modificar = "" Then
            MsgBox("Seleccione Albaran a Eliminar")
            Exit Sub
        End If

        Dim eliminar_cod As String = a_modificar
        Dim resultado As DialogResult = MessageBox.Show("¿Esta seguro de que desea eliminar el albaran Nº " & a_modificar & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)


        If (resultado = Windows.Forms.DialogResult.Yes) Then

            ' The shared connection may still be open from earlier work. Closing it first lets the
            ' Open below start from a closed state.
            If Not (Form1.dbCon Is Nothing) Then

                Form1.dbCon.Close()

            End If

            ' Declared outside the Try block so the Finally block can dispose whichever command
            ' was created last.
            Dim query As MySqlCommand = Nothing
            Try
            Form1.dbCon.Open()

            ' The lines are removed first, matched on codigo_albaran. The header follows, matched
            ' on id, using the same selected code.
            Dim sql As String = "DELETE FROM LINEAS_ALBARANES_A_PROVEEDORES WHERE codigo_albaran= @codigo;"

            query = New MySqlCommand
            query.CommandText = sql
            query.CommandType = CommandType.Text
            query.Connection = Form1.dbCon
            query.Parameters.AddWithValue("@codigo", a_modificar)
            query.ExecuteNonQuery()
            query.Dispose()

            sql = "DELETE FROM ALBARANES_A_PROVEEDORES WHERE id = @codigo;"

            query = New MySqlCommand
            query.CommandText = sql
            query.CommandType = CommandType.Text
            query.Connection = Form1.dbCon
            query.Parameters.AddWithValue("@codigo", a_modificar)
            query.ExecuteNonQuery()


            MsgBox("Datos eliminados")
            ' The selection is cleared only when both deletes succeed. After a MySqlException it
            ' stays set, so the user can retry.
            a_modificar = ""
            Catch ex As MySqlException
                ' Only MySqlException is caught here; any other exception leaves the handler,
                ' after the Finally block has closed the connection.
                MsgBox(ex.Message.ToString)
            Finally
                If query IsNot Nothing Then query.Dispose()
                Form1.dbCon.Close()
            End Try

            ' The list is reloaded whether or not the delete succeeded, once the connection has
            ' been closed.
            Form1.llenar_ALBARANES_A_Proveedores()

        ElseIf resultado = DialogResult.No Then
        End If


    End Sub

    Private Sub ContextMenuStrip1_Opening(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Opciones.Opening



    End Sub

    ''' <summary>
    ''' Same preparation as Button1: the code comes from Form1.ultalbaran and the line grid is
    ''' loaded for it before the dialog opens.
    ''' </summary>
    Private Sub Añadir_Click(sender As Object, e As EventArgs) Handles Añadir.Click
        Form1.llenar_Proveedores_alta_albaran_a_prove()
        alta_albaran_a_PROVEEDORES.fechalistados1.Text = Format(Now.Date, "yyyy-MM-dd")
        Form1.llenar_FORMAS_DE_PAGO_Alta_albaran_prove()
        alta_albaran_a_PROVEEDORES.cod_albaran.Text = Form1.ultalbaran
        Form1.llenar_LOCALES_Alta_albaran_prove()
        Form1.llenar_DIVISAS_alta_albaran_prove()
        Form1.llenar_lineas_albaran_A_Proveedores(alta_albaran_a_PROVEEDORES.cod_albaran.Text)
        alta_albaran_a_PROVEEDORES.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same delete flow as Button3, but neither command is disposed explicitly; only the connection
    ''' is closed in Finally.
    ''' </summary>
    Private Sub Eliminar_Click(sender As Object, e As EventArgs) Handles Eliminar.Click
        If a_modificar = "" Then
            MsgBox("Seleccione Albaran a Eliminar")
            Exit Sub
        End If

        Dim eliminar_cod As String = a_modificar
        Dim resultado As DialogResult = MessageBox.Show("¿Esta seguro de que desea eliminar el albaran Nº " & a_modificar & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)


        If (resultado = Windows.Forms.DialogResult.Yes) Then

            If Not (Form1.dbCon Is Nothing) Then

                Form1.dbCon.Close()

            End If

            Try
            Form1.dbCon.Open()

            Dim sql As String = "DELETE FROM LINEAS_ALBARANES_A_PROVEEDORES WHERE codigo_albaran= @codigo;"

            ' The same variable is reused for the header delete, replacing this command without
            ' disposing it.
            Dim query = New MySqlCommand
            query.CommandText = sql
            query.CommandType = CommandType.Text
            query.Connection = Form1.dbCon
            query.Parameters.AddWithValue("@codigo", a_modificar)
            query.ExecuteNonQuery()

            sql = "DELETE FROM ALBARANES_A_PROVEEDORES WHERE id = @codigo;"

            query = New MySqlCommand
            query.CommandText = sql
            query.CommandType = CommandType.Text
            query.Connection = Form1.dbCon
            query.Parameters.AddWithValue("@codigo", a_modificar)
            query.ExecuteNonQuery()


            MsgBox("Datos eliminados")
            a_modificar = ""
            Catch ex As MySqlException
                MsgBox(ex.Message.ToString)
            Finally
                Form1.dbCon.Close()
            End Try

            ' Reloads the note list after the Finally block, whatever the outcome.
            Form1.llenar_ALBARANES_A_Proveedores()

        ElseIf resultado = DialogResult.No Then
        End If

    End Sub

    ''' <summary>
    ''' Same as Button2: the selected code must be set in the modify form before its lines are
    ''' loaded.
    ''' </summary>
    Private Sub Modificar_Click(sender As Object, e As EventArgs) Handles Modificar.Click
        If a_modificar = "" Then
            MsgBox("Seleccione Albaran a Modificar")
            Exit Sub
        End If
        Modificar_Albaran_a_Proveedores.cod_albaran.Text = a_modificar
        Form1.llenar_Proveedores_mod_albaran_a_prove()
        Modificar_Albaran_a_Proveedores.fechalistados1.Text = Format(Now.Date, "yyyy-MM-dd")
        Form1.llenar_FORMAS_DE_PAGO_mod_albaran_prove()
        Form1.llenar_LOCALES_mod_albaran_prove()
        Form1.llenar_DIVISAS_mod_albaran_prove()
        Form1.llenar_lineas_mod_albaran_A_Proveedores(Modificar_Albaran_a_Proveedores.cod_albaran.Text)
        Modificar_Albaran_a_Proveedores.Timer1.Enabled = True
        Modificar_Albaran_a_Proveedores.ShowDialog()

    End Sub

    ''' <summary>
    ''' A third copy of the delete flow. The lines are deleted before the header, the selection is
    ''' cleared on success, and the list is reloaded afterwards.
    ''' </summary>
    Private Sub EliminarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EliminarToolStripMenuItem.Click
        If a_modificar = "" Then
            MsgBox("Seleccione Albaran a Eliminar")
            Exit Sub
        End If

        Dim eliminar_cod As String = a_modificar
        Dim resultado As DialogResult = MessageBox.Show("¿Esta seguro de que desea eliminar el albaran Nº " & a_modificar & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)


        If (resultado = Windows.Forms.DialogResult.Yes) Then

            If Not (Form1.dbCon Is Nothing) Then

                Form1.dbCon.Close()

            End If

            Try
            ' Runs after any open connection has been closed above, so Open starts from a closed
            ' state.
            Form1.dbCon.Open()

            Dim sql As String = "DELETE FROM LINEAS_ALBARANES_A_PROVEEDORES WHERE codigo_albaran= @codigo;"

            Dim query = New MySqlCommand
            query.CommandText = sql
            query.CommandType = CommandType.Text
            query.Connection = Form1.dbCon
            query.Parameters.AddWithValue("@codigo", a_modificar)
            query.ExecuteNonQuery()

            sql = "DELETE FROM ALBARANES_A_PROVEEDORES WHERE id = @codigo;"

            query = New MySqlCommand
            query.CommandText = sql
            query.CommandType = CommandType.Text
            query.Connection = Form1.dbCon
            query.Parameters.AddWithValue("@codigo", a_modificar)
            query.ExecuteNonQuery()


            MsgBox("Datos eliminados")
            ' Cleared only after both DELETE statements have run without error.
            a_modificar = ""
            Catch ex As MySqlException
                MsgBox(ex.Message.ToString)
            Finally
                Form1.dbCon.Close()
            End Try

            Form1.llenar_ALBARANES_A_Proveedores()

        ElseIf resultado = DialogResult.No Then
        End If
    End Sub
End Class
