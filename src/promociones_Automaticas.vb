' Manages the automatic amount-based promotions kept in the PROMO_IMPORTE table. Clicking or
' double-clicking a grid row reads that row's first cell as the ID, fetches the matching record
' and copies its columns into the edit fields. The add and update buttons hand the work to form1
' and then redraw the grid, while the delete button asks for confirmation in the language chosen
' by My.Settings.idioma and deletes by the ID shown in ID_M. Every database step goes through the
' shared form1.dbCon connection, which is closed before each open so it can be reopened whatever
' state earlier code left it in.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Public Class promociones_Automaticas
    Private Sub promociones_Automaticas_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        
    End Sub

    ''' <summary>
    ''' Hide keeps the form instance and its field contents alive, so reopening it shows the last
    ''' loaded promotion.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Header clicks give RowIndex -1 and are ignored. Otherwise the first cell's value becomes the
    ''' ID, and the record is loaded into the edit fields that update and delete read from.
    ''' </summary>
    Private Sub DataGrid1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid1.CellClick
        If e.RowIndex < 0 Then
            Return
        End If

        Dim xID = DataGrid1.Rows(e.RowIndex).Cells(0).Value
        Dim cando As Boolean = True


        ' MySqlConnection.Open throws if the connection is already open, so the shared connection
        ' is closed first. Closing one that is already closed does nothing.
        If Not form1.dbCon Is Nothing Then
            form1.dbCon.Close()
        End If

        ' Only MySqlException is caught here. The cando flag lets the handler show the message and
        ' return without running the query.
        Try
            form1.dbCon.Open()
        Catch myerror As MySql.Data.MySqlClient.MySqlException
            MsgBox(myerror.Message.ToString)
            cando = False
        End Try
        If Not cando Then
            Return
        End If

        Dim SQLcomando As New MySqlCommand
        SQLcomando.Connection = form1.dbCon
        SQLcomando.CommandText = "SELECT * FROM PROMO_IMPORTE WHERE ID = @ID;"
        ' AddWithValue takes its parameter type from the cell value as it comes from the grid, so
        ' the ID is sent as a parameter rather than joined into the SQL text.
        SQLcomando.Parameters.AddWithValue("@ID", xID)
        SQLcomando.CommandType = CommandType.Text

        ' If no row matches, the edit fields keep their earlier values. If several rows match,
        ' each one overwrites the fields and the last one read wins.
        Dim oDataReader As IDataReader = SQLcomando.ExecuteReader
        While oDataReader.Read

            ' Each column value is converted implicitly to String. A NULL column arrives as
            ' DBNull, and converting it throws InvalidCastException.
            DESC_VALE_M.Text = oDataReader("DESCRIPCION")
            IMP_DSD_M.Text = oDataReader("IMPORTE_DESDE")
            IMP_HST_M.Text = oDataReader("IMPORTE_HASTA")
            IMP_VALE_M.Text = oDataReader("IMPORTE_VALE")
            DIAS_VALE_M.Text = oDataReader("DIAS_VALIDO")
            ID_M.Text = oDataReader("ID")

        End While


        ' Closing returns the shared connection to a closed state, which the other handlers and
        ' form1 expect before they open it again.
        form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' Runs the same lookup as a cell click. Clicking content inside a cell raises both events, so
    ''' the record is fetched twice with the same result.
    ''' </summary>
    Private Sub DataGrid1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid1.CellContentClick
        If e.RowIndex < 0 Then
            Return
        End If

        Dim xID = DataGrid1.Rows(e.RowIndex).Cells(0).Value
        Dim cando As Boolean = True


        If Not form1.dbCon Is Nothing Then
            form1.dbCon.Close()
        End If

        Try
            form1.dbCon.Open()
        Catch myerror As MySql.Data.MySqlClient.MySqlException
            MsgBox(myerror.Message.ToString)
            cando = False
        End Try
        If Not cando Then
            Return
        End If

        Dim SQLcomando As New MySqlCommand
        SQLcomando.Connection = form1.dbCon
        SQLcomando.CommandText = "SELECT * FROM PROMO_IMPORTE WHERE ID = @ID;"
        SQLcomando.Parameters.AddWithValue("@ID", xID)
        SQLcomando.CommandType = CommandType.Text

        Dim oDataReader As IDataReader = SQLcomando.ExecuteReader
        While oDataReader.Read

            DESC_VALE_M.Text = oDataReader("DESCRIPCION")
            IMP_DSD_M.Text = oDataReader("IMPORTE_DESDE")
            IMP_HST_M.Text = oDataReader("IMPORTE_HASTA")
            IMP_VALE_M.Text = oDataReader("IMPORTE_VALE")
            DIAS_VALE_M.Text = oDataReader("DIAS_VALIDO")
            ID_M.Text = oDataReader("ID")

        End While


        form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' The promotion is created first and the grid is redrawn afterwards, so the new row is visible
    ''' when the refresh runs.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        form1.ALTA_PROMO()
        form1.showgridPROMO_AUT_IMPORTE()
    End Sub

    ''' <summary>
    ''' Runs the same lookup as a single click, so a double-click loads the record again and leaves
    ''' the fields unchanged.
    ''' </summary>
    Private Sub DataGrid1_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid1.CellContentDoubleClick
        If e.RowIndex < 0 Then
            Return
        End If

        Dim xID = DataGrid1.Rows(e.RowIndex).Cells(0).Value
        Dim cando As Boolean = True


        If Not form1.dbCon Is Nothing Then
            form1.dbCon.Close()
        End If

        Try
            form1.dbCon.Open()
        Catch myerror As MySql.Data.MySqlClient.MySqlException
            MsgBox(myerror.Message.ToString)
            cando = False
        End Try
        If Not cando Then
            Return
        End If

        Dim SQLcomando As New MySqlCommand
        SQLcomando.Connection = form1.dbCon
        SQLcomando.CommandText = "SELECT * FROM PROMO_IMPORTE WHERE ID = @ID;"
        SQLcomando.Parameters.AddWithValue("@ID", xID)
        SQLcomando.CommandType = CommandType.Text

        Dim oDataReader As IDataReader = SQLcomando.ExecuteReader
        While oDataReader.Read

            DESC_VALE_M.Text = oDataReader("DESCRIPCION")
            IMP_DSD_M.Text = oDataReader("IMPORTE_DESDE")
            IMP_HST_M.Text = oDataReader("IMPORTE_HASTA")
            IMP_VALE_M.Text = oDataReader("IMPORTE_VALE")
            DIAS_VALE_M.Text = oDataReader("DIAS_VALIDO")
            ID_M.Text = oDataReader("ID")

        End While


        form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' Runs the same lookup as the other grid handlers.
    ''' </summary>
    Private Sub DataGrid1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid1.CellDoubleClick
        If e.RowIndex < 0 Then
            Return
        End If

        Dim xID = DataGrid1.Rows(e.RowIndex).Cells(0).Value
        Dim cando As Boolean = True


        If Not form1.dbCon Is Nothing Then
            form1.dbCon.Close()
        End If

        Try
            form1.dbCon.Open()
        Catch myerror As MySql.Data.MySqlClient.MySqlException
            MsgBox(myerror.Message.ToString)
            cando = False
        End Try
        If Not cando Then
            Return
        End If

        Dim SQLcomando As New MySqlCommand
        SQLcomando.Connection = form1.dbCon
        SQLcomando.CommandText = "SELECT * FROM PROMO_IMPORTE WHERE ID = @ID;"
        SQLcomando.Parameters.AddWithValue("@ID", xID)
        SQLcomando.CommandType = CommandType.Text

        Dim oDataReader As IDataReader = SQLcomando.ExecuteReader
        While oDataReader.Read

            DESC_VALE_M.Text = oDataReader("DESCRIPCION")
            IMP_DSD_M.Text = oDataReader("IMPORTE_DESDE")
            IMP_HST_M.Text = oDataReader("IMPORTE_HASTA")
            IMP_VALE_M.Text = oDataReader("IMPORTE_VALE")
            DIAS_VALE_M.Text = oDataReader("DIAS_VALIDO")
            ID_M.Text = oDataReader("ID")

        End While


        form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' The update is applied before the grid is redrawn, so the grid shows the changed values.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        form1.ACTUALIZAR_PROMOCION()
        form1.showgridPROMO_AUT_IMPORTE()
    End Sub

    ''' <summary>
    ''' Deletes the promotion whose ID is currently in ID_M. This is the record last loaded from the
    ''' grid, or whatever was typed into the box since then.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        ' The idioma values "1", "2" and "3" choose the prompt language. Any other value falls to
        ' Case Else, which shows the same Spanish text as "1". Every branch runs the same DELETE
        ' statement.
        Select Case My.Settings.idioma
            Case "1"
                If MessageBox.Show("¿Desea eliminar la promocion " & DESC_VALE_M.Text & " con ID " & ID_M.Text & " ?", _
                     "D-TPV - Eliminacion de Promocion", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = _
                     Windows.Forms.DialogResult.Yes Then

                    If Not form1.dbCon Is Nothing Then
                        form1.dbCon.Close()
                    End If
                    ' This open is not wrapped in Try, so a connection failure propagates out of
                    ' the click handler instead of showing a message box.
                    form1.dbCon.Open()
                    Dim CmdtSQL As String
                    Dim comando As MySqlCommand
                    CmdtSQL = "DELETE FROM PROMO_IMPORTE WHERE id = @id;"
                    comando = New MySqlCommand()
                    comando.CommandText = CmdtSQL
                    ' The key comes from the text box rather than the selected grid row. Moving
                    ' the grid selection without clicking a row therefore does not change which
                    ' record is deleted.
                    comando.Parameters.AddWithValue("@id", ID_M.Text)
                    comando.CommandType = CommandType.Text
                    comando.Connection = form1.dbCon
                    comando.ExecuteNonQuery()
                    ' The grid is redrawn so the deleted row disappears.
                    form1.showgridPROMO_AUT_IMPORTE()

                Else

                    ' Answering No leaves the table and the edit fields untouched.
                    Exit Sub
                End If

            Case "2"
                ' French branch. It builds the same DELETE statement with its own locals.
                If MessageBox.Show("Retirez votre promotion " & DESC_VALE_M.Text & " ID con " & ID_M.Text & " ?", _
                     "D-TPV - Promotion élimination", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = _
                     Windows.Forms.DialogResult.Yes Then

                    If Not form1.dbCon Is Nothing Then
                        form1.dbCon.Close()
                    End If
                    form1.dbCon.Open()
                    Dim CmdtSQL2 As String
                    Dim comando2 As MySqlCommand
                    CmdtSQL2 = "DELETE FROM PROMO_IMPORTE WHERE id = @id;"
                    comando2 = New MySqlCommand()
                    comando2.CommandText = CmdtSQL2
                    comando2.Parameters.AddWithValue("@id", ID_M.Text)
                    comando2.CommandType = CommandType.Text
                    comando2.Connection = form1.dbCon
                    comando2.ExecuteNonQuery()
                    form1.showgridPROMO_AUT_IMPORTE()

                Else

                    Exit Sub
                End If
            Case "3"
                ' English branch. The statement and the refresh are the same as in the other
                ' branches.
                If MessageBox.Show("Delete promotion " & DESC_VALE_M.Text & " with ID " & ID_M.Text & "?", _
                     "D-TPV - Disposal of promotion,", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = _
                     Windows.Forms.DialogResult.Yes Then

                    If Not form1.dbCon Is Nothing Then
                        form1.dbCon.Close()
                    End If
                    form1.dbCon.Open()
                    Dim CmdtSQL3 As String
                    Dim comando3 As MySqlCommand
                    CmdtSQL3 = "DELETE FROM PROMO_IMPORTE WHERE id = @id;"
                    comando3 = New MySqlCommand()
                    comando3.CommandText = CmdtSQL3
                    comando3.Parameters.AddWithValue("@id", ID_M.Text)
                    comando3.CommandType = CommandType.Text
                    comando3.Connection = form1.dbCon
                    comando3.ExecuteNonQuery()
                    form1.showgridPROMO_AUT_IMPORTE()

                Else

                    Exit Sub
                End If
            Case Else
                ' Fallback for any idioma value not matched above. It uses the Spanish prompt.
                If MessageBox.Show("¿Desea eliminar la promocion " & DESC_VALE_M.Text & " con ID " & ID_M.Text & " ?", _
                     "D-TPV - Eliminacion de Promocion", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = _
                     Windows.Forms.DialogResult.Yes Then

                    If Not form1.dbCon Is Nothing Then
                        form1.dbCon.Close()
                    End If
                    form1.dbCon.Open()
                    Dim CmdtSQL4 As String
                    Dim comando4 As MySqlCommand
                    CmdtSQL4 = "DELETE FROM PROMO_IMPORTE WHERE id = @id;"
                    comando4 = New MySqlCommand()
                    comando4.CommandText = CmdtSQL4
                    comando4.Parameters.AddWithValue("@id", ID_M.Text)
                    comando4.CommandType = CommandType.Text
                    comando4.Connection = form1.dbCon
                    comando4.ExecuteNonQuery()
                    form1.showgridPROMO_AUT_IMPORTE()

                Else

                    Exit Sub
                End If
        End Select


    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub

End Class
