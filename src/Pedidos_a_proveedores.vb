' Lists purchase orders placed with suppliers in DataGrid4 and lets the user add, modify or delete
' them from buttons or from the Opciones context menu. Clicking a row stores that order's id in
' a_modificar and its description in desc_a_modificar. The modify and delete actions refuse to run
' while a_modificar is empty. Adding and modifying fill the target dialog's lists through Form1
' routines, set its dates and order code, and then show it modally. Deleting removes the order's
' lines and then its header through the shared Form1.dbCon connection, reloads the list and clears
' the selection.
Imports MySql.Data.MySqlClient

Public Class PEDIDOS_A_PROVEEDORES
    'vbles para modificar    
    Public reclamado_por As System.Windows.Forms.Form = Me
    Public respuesta_desc As String
    Public respuesta_ref As String
    Public respuesta_precio_sin_iva As String
    Public respuesta_tipo_iva As String
    Public respuesta_id As String

    ''' <summary>
    ''' Id of the selected order, stored trimmed. An empty string means nothing is selected, and it
    ''' is reset to empty after a successful delete.
    ''' </summary>
    Public a_modificar As String = ""
    Public desc_a_modificar As String
    ''' <summary>
    ''' Prepares the new-order dialog. The supplier, payment-form, local and currency lists are
    ''' filled, both date fields are set to today, and the new order code comes from
    ''' Form1.ultpedido_prove.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form1.llenar_Proveedores_alta_pedido_a_prove()
        alta_pedido_a_proveedores.fechalistados1.Text = Format(Now.Date, "yyyy-MM-dd")
        alta_pedido_a_proveedores.fechalistados2.Text = Format(Now.Date, "yyyy-MM-dd")
        Form1.llenar_FORMAS_DE_PAGO_Alta_pedido_prove()
        alta_pedido_a_proveedores.cod_pedido.Text = Form1.ultpedido_prove()
        Form1.llenar_LOCALES_Alta_pedido_prove()
        Form1.llenar_DIVISAS_alta_pedido_prove()
        ' This runs after cod_pedido is set, because the lines to load are looked up by that code.
        Form1.llenar_lineas_pedido_A_Proveedores(alta_pedido_a_proveedores.cod_pedido.Text)

        ' ShowDialog blocks here until the dialog is closed.
        alta_pedido_a_proveedores.ShowDialog()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Hide()

    End Sub

    Private Sub DataGrid4_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellClick
        Dim idx As Int32 = e.RowIndex
        ' A click on the column header gives RowIndex -1, so returning here avoids indexing
        ' Rows(-1).
        If idx < 0 Then
            Return
        End If

        Dim op As Object
        op = Me.DataGrid4.Rows(e.RowIndex).Cells(0).Value
        ' A row whose first cell is empty leaves the previous selection unchanged.
        If op.ToString = "" Then
            Exit Sub
        End If

        Dim mm As Object
        mm = Me.DataGrid4.Rows(e.RowIndex).Cells(0).Value
        ' Str puts a leading space before non-negative numbers; for example, 25 becomes " 25",
        ' which Trim turns into "25".
        a_modificar = Str(mm)
        a_modificar = a_modificar.Trim

        ' The second column holds the description, which is also trimmed.
        desc_a_modificar = Me.DataGrid4.Rows(e.RowIndex).Cells(1).Value
        desc_a_modificar = desc_a_modificar.Trim


    End Sub

    ''' <summary>
    ''' Uses the same selection logic as CellClick, so clicking a cell's content stores the same id
    ''' and description.
    ''' </summary>
    Private Sub DataGrid4_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick
        Dim idx As Int32 = e.RowIndex
        If idx < 0 Then
            Return
        End If

        Dim op As Object
        op = Me.DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If op.ToString = "" Then
            Exit Sub
        End If

        Dim mm As Object
        mm = Me.DataGrid4.Rows(e.RowIndex).Cells(0).Value
        a_modificar = Str(mm)
        a_modificar = a_modificar.Trim

        desc_a_modificar = Me.DataGrid4.Rows(e.RowIndex).Cells(1).Value
        desc_a_modificar = desc_a_modificar.Trim

    End Sub

    Private Sub DataGrid4_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellContentDoubleClick

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Without a selected row there is no order code to open, so the user is prompted instead.
        If a_modificar = "" Then
            MsgBox("Seleccione Pedido a Modificar")
            Exit Sub
        End If

        ' cod_pedido is set first because the line-loading call below reads it from the dialog.
        modificar_pedido_a_proveedores.cod_pedido.Text = a_modificar
        Form1.llenar_Proveedores_mod_pedido_a_prove()
        modificar_pedido_a_proveedores.fechalistados1.Text = Format(Now.Date, "yyyy-MM-dd")
        modificar_pedido_a_proveedores.fechalistados2.Text = Format(Now.Date, "yyyy-MM-dd")
        Form1.llenar_FORMAS_DE_PAGO_mod_pedido_prove()
        Form1.llenar_LOCALES_mod_pedido_prove()
        Form1.llenar_DIVISAS_mod_pedido_prove()
        Form1.llenar_lineas_mod_pedido_A_Proveedores(modificar_pedido_a_proveedores.cod_pedido.Text)
        ' The dialog's Timer1 is switched on before showing, so its ticks run while the modal
        ' dialog is open.
        modificar_pedido_a_proveedores.Timer1.Enabled = True
        modificar_pedido_a_proveedores.ShowDialog()
    End Sub

    ''' <summary>
    ''' Deletes the selected order after a Yes/No confirmation; choosing No leaves everything
    ''' untouched.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim codi As String

        If a_modificar = "" Then
            MsgBox("Seleccione Pedido a Eliminar")
            Exit Sub
        End If

        codi = a_modificar

        If MessageBox.Show("¿Esta seguro de que desea eliminar el pedido Nº " & a_modificar & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = System.Windows.Forms.DialogResult.Yes Then


            ' Closing any existing connection first means the Open below always starts from a
            ' closed connection.
            If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()

            Dim query As String
            Dim command As MySqlCommand
            Try
                Form1.dbCon.Open()


            ' Lines are matched by codigo_pedido and removed before the header row, which is
            ' matched by id; both deletes bind the same selected value as a parameter.
            query = "DELETE FROM LINEAS_PEDIDOS_A_PROVEEDORES WHERE codigo_pedido= @codigo;"

            command = New MySqlCommand
            command.CommandText = query
            command.CommandType = CommandType.Text
            command.Parameters.AddWithValue("@codigo", a_modificar)
            command.Connection = Form1.dbCon
            command.ExecuteNonQuery()

            query = "DELETE FROM PEDIDOS_A_PROVEEDORES WHERE id = @codigo;"

            command = New MySqlCommand
            command.CommandText = query
            command.CommandType = CommandType.Text
            command.Parameters.AddWithValue("@codigo", a_modificar)

            command.Connection = Form1.dbCon
            command.ExecuteNonQuery()
            MsgBox("Datos Borrados.")
            ' Reloads the order list so the deleted order disappears from the grid.
            Form1.llenar_PEDIDOS_A_Proveedores()
            ' Clearing the selection forces a new row click before another modify or delete.
            a_modificar = ""

            Catch ex As MySqlException
                MsgBox(ex.Message.ToString)
            Finally
                ' Runs whether the deletes succeeded or failed, so the shared connection is left
                ' closed.
                Form1.dbCon.Close()
            End Try


        Else


        End If

    End Sub

    Private Sub ContextMenuStrip1_Opening(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Opciones.Opening

    End Sub

    ''' <summary>
    ''' The context-menu version of Button1; it prepares and shows the new-order dialog in the same
    ''' steps.
    ''' </summary>
    Private Sub Añadir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Añadir.Click
        Form1.llenar_Proveedores_alta_pedido_a_prove()
        alta_pedido_a_proveedores.fechalistados1.Text = Format(Now.Date, "yyyy-MM-dd")
        alta_pedido_a_proveedores.fechalistados2.Text = Format(Now.Date, "yyyy-MM-dd")
        Form1.llenar_FORMAS_DE_PAGO_Alta_pedido_prove()
        alta_pedido_a_proveedores.cod_pedido.Text = Form1.ultpedido_prove()
        Form1.llenar_LOCALES_Alta_pedido_prove()
        Form1.llenar_DIVISAS_alta_pedido_prove()
        Form1.llenar_lineas_pedido_A_Proveedores(alta_pedido_a_proveedores.cod_pedido.Text)

        alta_pedido_a_proveedores.ShowDialog()
    End Sub

    ''' <summary>
    ''' The context-menu version of Button3; it uses the same confirmation, the same
    ''' lines-then-header delete order, and the same refresh and selection reset.
    ''' </summary>
    Private Sub Eliminar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Eliminar.Click
        Dim codi As String

        If a_modificar = "" Then
            MsgBox("Seleccione Pedido a Eliminar")
            Exit Sub
        End If

        codi = a_modificar

        If MessageBox.Show("¿Esta seguro de que desea eliminar el pedido Nº " & a_modificar & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = System.Windows.Forms.DialogResult.Yes Then


            If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()

            Dim query As String
            Dim command As MySqlCommand
            Try
                Form1.dbCon.Open()


            query = "DELETE FROM LINEAS_PEDIDOS_A_PROVEEDORES WHERE codigo_pedido= @codigo;"

            command = New MySqlCommand
            command.CommandText = query
            command.CommandType = CommandType.Text
            command.Parameters.AddWithValue("@codigo", a_modificar)
            command.Connection = Form1.dbCon
            command.ExecuteNonQuery()

            query = "DELETE FROM PEDIDOS_A_PROVEEDORES WHERE id = @codigo;"

            command = New MySqlCommand
            command.CommandText = query
            command.CommandType = CommandType.Text
            command.Parameters.AddWithValue("@codigo", a_modificar)

            command.Connection = Form1.dbCon
            command.ExecuteNonQuery()
            MsgBox("Datos Borrados.")
            Form1.llenar_PEDIDOS_A_Proveedores()
            a_modificar = ""

            Catch ex As MySqlException
                MsgBox(ex.Message.ToString)
            Finally
                Form1.dbCon.Close()
            End Try


        Else


        End If

    End Sub

    ''' <summary>
    ''' The context-menu version of Button2; it needs a selected order and fills the modify dialog
    ''' the same way before showing it.
    ''' </summary>
    Private Sub Modificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Modificar.Click
        If a_modificar = "" Then
            MsgBox("Seleccione Pedido a Modificar")
            Exit Sub
        End If

        modificar_pedido_a_proveedores.cod_pedido.Text = a_modificar
        Form1.llenar_Proveedores_mod_pedido_a_prove()
        modificar_pedido_a_proveedores.fechalistados1.Text = Format(Now.Date, "yyyy-MM-dd")
        modificar_pedido_a_proveedores.fechalistados2.Text = Format(Now.Date, "yyyy-MM-dd")
        Form1.llenar_FORMAS_DE_PAGO_mod_pedido_prove()
        Form1.llenar_LOCALES_mod_pedido_prove()
        Form1.llenar_DIVISAS_mod_pedido_prove()
        Form1.llenar_lineas_mod_pedido_A_Proveedores(modificar_pedido_a_proveedores.cod_pedido.Text)
        modificar_pedido_a_proveedores.Timer1.Enabled = True
        modificar_pedido_a_proveedores.ShowDialog()
    End Sub

    Private Sub PasarAAlbaranToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PasarAAlbaranToolStripMenuItem.Click
        ' Prompts the user when no order is selected; this check reads the same a_modificar field
        ' as the other actions.
        If a_modificar = "" Then
            MsgBox("Seleccione Pedido a pasar al Albaran")
            Exit Sub
        End If

    End Sub

    Private Sub PEDIDOS_A_PROVEEDORES_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
    End Sub
End Class
