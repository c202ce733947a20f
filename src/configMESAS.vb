''' <summary>
''' Maintains dining-room records: new ones are entered in one pair of fields, and existing ones are
''' picked from DataGrid2 and edited in a second pair. A click or double-click on a grid cell or its
''' content runs the same lookup against the COMEDORES table over Form1's shared dbCon connection.
''' The lookup copies the row's ID and description into the edit fields and enables guardep. Both
''' creating and saving check that the relevant description is not empty and then hand off to Form1.
''' Validation messages use the language chosen in My.Settings.idioma.
''' </summary>
Public Class configMESAS
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Only the new-entry description is checked; an empty coddepartamento does not block
        ' creation.
        If descdepartamento.Text = "" Then
            ' Languages "1", "2" and "3" get their own text, and any other setting falls back to
            ' the same text as "1".
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Introduzca Descripdion del Comedor, por favor")
                Case "2"
                    MsgBox("Entrez le Descripdion à manger, s'il vous plaît")
                Case "3"
                    MsgBox("Enter the Dining Descripdion, please")
                Case Else
                    MsgBox("Introduzca Descripdion del Comedor, por favor")
            End Select
        Else
            Form1.nuevocomedor()
            ' The new-entry fields are cleared only after Form1.nuevocomedor() returns, so that
            ' call runs while both boxes still hold the entered text.
            coddepartamento.Text = ""
            descdepartamento.Text = ""
        End If
    End Sub
    Private Sub DataGrid2_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGrid2.CellClick
        '<------------------------------------------------------ capturando valores de la fila del grid ------------------------->
        If e.RowIndex < 0 Then Exit Sub
        ' Column 0 holds the record ID that keys the lookup below.
        Dim Valor_Columna_Codigo = DataGrid2.Rows.Item(e.RowIndex).Cells(0).Value
        If Valor_Columna_Codigo.ToString = "" Then Exit Sub
        Dim codigo As Object = DataGrid2.Rows(e.RowIndex).Cells(0).Value
        Dim todoOK As Boolean = True

        ' The shared connection is closed first so that Open below starts from a closed
        ' connection, whatever state an earlier caller left it in.
        If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()

        Try
            Form1.dbCon.Open()
        Catch myerror As MySql.Data.MySqlClient.MySqlException
            MsgBox(myerror.Message.ToString)
            todoOK = False
        End Try
        ' If the connection cannot be opened, the error text is shown and the edit fields keep
        ' their previous contents.
        If Not todoOK Then Exit Sub

        Dim cmd As New MySql.Data.MySqlClient.MySqlCommand
        Dim reader As System.Data.IDataReader

        cmd.Connection = Form1.dbCon
        cmd.CommandText = "SELECT * FROM `COMEDORES` WHERE `ID`=@id;"
        ' Str turns the numeric ID into text, with a leading space for non-negative values (7
        ' becomes " 7"), and it is sent as a parameter rather than spliced into the SQL.
        cmd.Parameters.AddWithValue("@id", Str(codigo))
        cmd.CommandType = CommandType.Text
        reader = cmd.ExecuteReader

        ' Each returned row overwrites the edit fields, so if several rows came back, the last one
        ' read would be the one left showing.
        While reader.Read()
            Try
                coddepartamenton.Text = reader.Item("ID")
                descdepartamenton.Text = reader.Item("descripcion")
                ' The save button is only enabled once a record has actually been loaded into the
                ' edit fields.
                guardep.Enabled = True
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                ' If a field cannot be read or converted, reading stops at the first failure, but
                ' the reader and connection are still closed below.
                Exit While
            End Try
        End While

        ' The reader is closed before the connection it reads from.
        reader.Close()
        cmd.Dispose()
        Form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' Same lookup as DataGrid2_CellClick, wired to a click on the cell's content.
    ''' </summary>
    Private Sub DataGrid2_CellContentClick_1(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGrid2.CellContentClick
        '<------------------------------------------------------ capturando valores de la fila del grid ------------------------->
        If e.RowIndex < 0 Then Exit Sub
        Dim Valor_Columna_Codigo = DataGrid2.Rows.Item(e.RowIndex).Cells(0).Value
        If Valor_Columna_Codigo.ToString = "" Then Exit Sub
        Dim codigo As Object = DataGrid2.Rows(e.RowIndex).Cells(0).Value
        Dim todoOK As Boolean = True

        If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()

        Try
            Form1.dbCon.Open()
        Catch myerror As MySql.Data.MySqlClient.MySqlException
            MsgBox(myerror.Message.ToString)
            todoOK = False
        End Try
        If Not todoOK Then Exit Sub

        Dim cmd As New MySql.Data.MySqlClient.MySqlCommand
        Dim reader As System.Data.IDataReader

        cmd.Connection = Form1.dbCon
        cmd.CommandText = "SELECT * FROM `COMEDORES` WHERE `ID`=@id;"
        cmd.Parameters.AddWithValue("@id", Str(codigo))
        cmd.CommandType = CommandType.Text
        reader = cmd.ExecuteReader

        While reader.Read()
            Try
                coddepartamenton.Text = reader.Item("ID")
                descdepartamenton.Text = reader.Item("descripcion")
                guardep.Enabled = True
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Exit While
            End Try
        End While

        reader.Close()
        cmd.Dispose()
        Form1.dbCon.Close()
    End Sub

    Private Sub guardep_Click(sender As Object, e As EventArgs) Handles guardep.Click
        ' This checks the edit description, not the new-entry one, before Form1.guardarcomedor()
        ' is called.
        If descdepartamenton.Text = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Introduzca Descripcion del comedor, por favor")
                Case "2"
                    MsgBox("Entrez Description de la chambre, s'il vous plaît")
                Case "3"
                    MsgBox("Enter Description of room, please")
                Case Else
                    MsgBox("Introduzca Descripcion del comedor, por favor")
            End Select
        Else
            Form1.guardarcomedor()
        End If
    End Sub

    ''' <summary>
    ''' Same lookup as DataGrid2_CellClick, wired to a double-click on cell content.
    ''' </summary>
    Private Sub DataGrid2_CellContentDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGrid2.CellContentDoubleClick
        '<------------------------------------------------------ capturando valores de la fila del grid ------------------------->
        If e.RowIndex < 0 Then Exit Sub
        Dim Valor_Columna_Codigo = DataGrid2.Rows.Item(e.RowIndex).Cells(0).Value
        If Valor_Columna_Codigo.ToString = "" Then Exit Sub
        Dim codigo As Object = DataGrid2.Rows(e.RowIndex).Cells(0).Value
        Dim todoOK As Boolean = True

        If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()

        Try
            Form1.dbCon.Open()
        Catch myerror As MySql.Data.MySqlClient.MySqlException
            MsgBox(myerror.Message.ToString)
            todoOK = False
        End Try
        If Not todoOK Then Exit Sub

        Dim cmd As New MySql.Data.MySqlClient.MySqlCommand
        Dim reader As System.Data.IDataReader

        cmd.Connection = Form1.dbCon
        cmd.CommandText = "SELECT * FROM `COMEDORES` WHERE `ID`=@id;"
        cmd.Parameters.AddWithValue("@id", Str(codigo))
        cmd.CommandType = CommandType.Text
        reader = cmd.ExecuteReader

        While reader.Read()
            Try
                coddepartamenton.Text = reader.Item("ID")
                descdepartamenton.Text = reader.Item("descripcion")
                guardep.Enabled = True
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Exit While
            End Try
        End While

        reader.Close()
        cmd.Dispose()
        Form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' Same lookup as DataGrid2_CellClick, wired to a double-click anywhere in a cell.
    ''' </summary>
    Private Sub DataGrid2_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGrid2.CellDoubleClick
        '<------------------------------------------------------ capturando valores de la fila del grid ------------------------->
        If e.RowIndex < 0 Then Exit Sub
        Dim Valor_Columna_Codigo = DataGrid2.Rows.Item(e.RowIndex).Cells(0).Value
        If Valor_Columna_Codigo.ToString = "" Then Exit Sub
        Dim codigo As Object = DataGrid2.Rows(e.RowIndex).Cells(0).Value
        Dim todoOK As Boolean = True

        If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()

        Try
            Form1.dbCon.Open()
        Catch myerror As MySql.Data.MySqlClient.MySqlException
            MsgBox(myerror.Message.ToString)
            todoOK = False
        End Try
        If Not todoOK Then Exit Sub

        Dim cmd As New MySql.Data.MySqlClient.MySqlCommand
        Dim reader As System.Data.IDataReader

        cmd.Connection = Form1.dbCon
        cmd.CommandText = "SELECT * FROM `COMEDORES` WHERE `ID`=@id;"
        cmd.Parameters.AddWithValue("@id", Str(codigo))
        cmd.CommandType = CommandType.Text
        reader = cmd.ExecuteReader

        While reader.Read()
            Try
                coddepartamenton.Text = reader.Item("ID")
                descdepartamenton.Text = reader.Item("descripcion")
                guardep.Enabled = True
            Catch ex As Exception
                MessageBox.Show(ex.Message)
                Exit While
            End Try
        End While

        reader.Close()
        cmd.Dispose()
        Form1.dbCon.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Hiding instead of closing keeps this form instance and its field contents for the next
        ' time it is shown.
        Me.Hide()
    End Sub

    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click
        ' Passes the new-entry description box and this form to entrdat.entdatos, with 0 as the
        ' third argument.
        entrdat.entdatos(descdepartamento, Me, 0)
    End Sub

    Private Sub PictureBox6_Click(sender As Object, e As EventArgs) Handles PictureBox6.Click
        ' Same call as PictureBox5_Click, but aimed at the edit description box.
        entrdat.entdatos(descdepartamenton, Me, 0)
    End Sub

    Private Sub configMESAS_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
