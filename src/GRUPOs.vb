' A Windows Forms window for adding and editing records of the MySQL table GRUPO. Adding checks
' the new-description box and hands the insert to Form1.nuevoGRUPO. Clicking or double-clicking a
' grid row reads that row's ID back from the table, fills the edit boxes and enables the save
' button. The save button checks the edited description and hands the update to
' Form1.guardarmod_GRUPO. Every database read goes through the shared connection Form1.dbCon,
' which each grid handler closes, reopens and closes again.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports System.Drawing.Bitmap

Public Class GRUPOs
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' An empty description stops the add. The message language follows My.Settings.idioma: "1"
        ' Spanish, "2" French, "3" English, and any other value falls back to Spanish.
        If descdepartamento.Text = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Introduzca Descripcion del GRUPO, por favor")
                Case "2"
                    MsgBox("Entrez la description du groupe, s'il vous plaît")
                Case "3"
                    MsgBox("Enter Group description, please")
                Case Else
                    MsgBox("Introduzca Descripcion del GRUPO, por favor")
            End Select
        Else
            Form1.nuevoGRUPO()
            ' The box is cleared only when the add branch runs, so a rejected empty entry leaves
            ' the form as it was.
            descdepartamento.Text = ""
        End If
    End Sub

    Private Sub DataGrid2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid2.CellClick
        ' RowIndex is -1 for a click on the column header, so header clicks load nothing.
        If e.RowIndex >= 0 Then
            Dim value As Object
            ' Column 0 of the grid is taken as the GRUPO ID that the query looks up.
            value = Me.DataGrid2.Rows(e.RowIndex).Cells(0).Value
            Dim loadOK As Boolean = True
            ' Open throws if the connection is already open, so it is closed first. That lets a
            ' click reuse the shared connection whatever state an earlier call left it in.
            If Not (Form1.dbCon Is Nothing) Then
                Form1.dbCon.Close()
            End If
            Try
                Form1.dbCon.Open()
            Catch myerror As MySqlException
                MsgBox(myerror.Message.ToString)
                loadOK = False
            End Try
            ' If the connection could not be opened, the error has already been shown and the
            ' handler stops before building the command.
            If Not loadOK Then Exit Sub

            ' now if all was well we set a MySqlCommand
            Dim CMD1 As New MySqlCommand
            CMD1.Connection = Form1.dbCon
            CMD1.CommandText = "SELECT * FROM `GRUPO` WHERE `ID`=@id;"
            ' Str turns a number into text with a leading space for non-negative values, so a cell
            ' value of 7 is sent as " 7". It goes in as the @id parameter and is not pasted into
            ' the SQL text.
            CMD1.Parameters.AddWithValue("@id", Str(value))
            CMD1.CommandType = CommandType.Text
            Dim reader As System.Data.IDataReader = Nothing

            Try
                reader = CMD1.ExecuteReader

                ' Each matching row overwrites the boxes, so the last row read wins. If no row
                ' matches, the boxes keep their old text and guardep stays as it was.
                While reader.Read
                    Try

                        coddepartamenton.Text = reader("ID")
                        descdepartamenton.Text = reader("descripcion")
                        guardep.Enabled = True
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                        ' Leaving here still runs the Finally block, so the reader and connection
                        ' are closed even on a conversion error.
                        Exit Sub
                    End Try
                End While
            Catch readError As Exception
                MessageBox.Show(readError.Message)
            Finally
                If reader IsNot Nothing Then reader.Close()
                Form1.dbCon.Close()
            End Try
            Form1.dbCon.Close()
        End If
    End Sub

    ''' <summary>
    ''' Same lookup as the CellClick handler. A click on cell content raises both CellClick and
    ''' CellContentClick, so the row is read twice.
    ''' </summary>
    Private Sub DataGrid2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid2.CellContentClick
        If e.RowIndex >= 0 Then
            Dim value As Object
            value = Me.DataGrid2.Rows(e.RowIndex).Cells(0).Value
            Dim loadOK As Boolean = True
            If Not (Form1.dbCon Is Nothing) Then
                Form1.dbCon.Close()
            End If
            Try
                Form1.dbCon.Open()
            Catch myerror As MySqlException
                MsgBox(myerror.Message.ToString)
                loadOK = False
            End Try
            If Not loadOK Then Exit Sub

            ' now if all was well we set a MySqlCommand
            Dim CMD1 As New MySqlCommand
            CMD1.Connection = Form1.dbCon
            CMD1.CommandText = "SELECT * FROM `GRUPO` WHERE `ID`=@id;"
            CMD1.Parameters.AddWithValue("@id", Str(value))
            CMD1.CommandType = CommandType.Text
            Dim reader As System.Data.IDataReader = Nothing

            Try
                reader = CMD1.ExecuteReader

                While reader.Read
                    Try

                        coddepartamenton.Text = reader("ID")
                        descdepartamenton.Text = reader("descripcion")
                        guardep.Enabled = True
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                        Exit Sub
                    End Try
                End While
            Catch readError As Exception
                MessageBox.Show(readError.Message)
            Finally
                If reader IsNot Nothing Then reader.Close()
                Form1.dbCon.Close()
            End Try
            Form1.dbCon.Close()
        End If
    End Sub

    ''' <summary>
    ''' Same lookup again, run when cell content is double-clicked. The single-click handlers have
    ''' already run for the clicks that make it up.
    ''' </summary>
    Private Sub DataGrid2_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid2.CellContentDoubleClick
        If e.RowIndex >= 0 Then
            Dim value As Object
            value = Me.DataGrid2.Rows(e.RowIndex).Cells(0).Value
            Dim loadOK As Boolean = True
            If Not (Form1.dbCon Is Nothing) Then
                Form1.dbCon.Close()
            End If
            Try
                Form1.dbCon.Open()
            Catch myerror As MySqlException
                MsgBox(myerror.Message.ToString)
                loadOK = False
            End Try
            If Not loadOK Then Exit Sub

            ' now if all was well we set a MySqlCommand
            Dim CMD1 As New MySqlCommand
            CMD1.Connection = Form1.dbCon
            CMD1.CommandText = "SELECT * FROM `GRUPO` WHERE `ID`=@id;"
            CMD1.Parameters.AddWithValue("@id", Str(value))
            CMD1.CommandType = CommandType.Text
            Dim reader As System.Data.IDataReader = Nothing

            Try
                reader = CMD1.ExecuteReader

                While reader.Read
                    Try

                        coddepartamenton.Text = reader("ID")
                        descdepartamenton.Text = reader("descripcion")
                        guardep.Enabled = True
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                        Exit Sub
                    End Try
                End While
            Catch readError As Exception
                MessageBox.Show(readError.Message)
            Finally
                If reader IsNot Nothing Then reader.Close()
                Form1.dbCon.Close()
            End Try
            Form1.dbCon.Close()
        End If
    End Sub

    ''' <summary>
    ''' Same lookup for a double-click anywhere in a cell.
    ''' </summary>
    Private Sub DataGrid2_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid2.CellDoubleClick
        If e.RowIndex >= 0 Then
            Dim value As Object
            value = Me.DataGrid2.Rows(e.RowIndex).Cells(0).Value
            Dim loadOK As Boolean = True
            If Not (Form1.dbCon Is Nothing) Then
                Form1.dbCon.Close()
            End If
            Try
                Form1.dbCon.Open()
            Catch myerror As MySqlException
                MsgBox(myerror.Message.ToString)
                loadOK = False
            End Try
            If Not loadOK Then Exit Sub

            ' now if all was well we set a MySqlCommand
            Dim CMD1 As New MySqlCommand
            CMD1.Connection = Form1.dbCon
            CMD1.CommandText = "SELECT * FROM `GRUPO` WHERE `ID`=@id;"
            CMD1.Parameters.AddWithValue("@id", Str(value))
            CMD1.CommandType = CommandType.Text
            Dim reader As System.Data.IDataReader = Nothing

            Try
                reader = CMD1.ExecuteReader

                While reader.Read
                    Try

                        coddepartamenton.Text = reader("ID")
                        descdepartamenton.Text = reader("descripcion")
                        guardep.Enabled = True
                    Catch ex As Exception
                        MessageBox.Show(ex.Message)
                        Exit Sub
                    End Try
                End While
            Catch readError As Exception
                MessageBox.Show(readError.Message)
            Finally
                If reader IsNot Nothing Then reader.Close()
                Form1.dbCon.Close()
            End Try
            Form1.dbCon.Close()
        End If
    End Sub

    Private Sub guardep_Click(sender As Object, e As EventArgs) Handles guardep.Click
        ' The save checks the edit box descdepartamenton, not the new-entry box descdepartamento.
        ' It shows the same language-selected message when the box is empty.
        If descdepartamenton.Text = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Introduzca Descripcion del GRUPO, por favor")
                Case "2"
                    MsgBox("Entrez la description du groupe, s'il vous plaît")
                Case "3"
                    MsgBox("Enter Group description, please")
                Case Else
                    MsgBox("Introduzca Descripcion del GRUPO, por favor")
            End Select
        Else
            ' The boxes are not cleared here, so the edited values stay visible after the call.
            Form1.guardarmod_GRUPO()
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Hide keeps the form instance and its box contents, so showing it again brings back the
        ' last state.
        Hide()
    End Sub

    ''' <summary>
    ''' Nothing runs on load, so the grid is not filled by this form's own code.
    ''' </summary>
    Private Sub GRUPOs_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click

    End Sub
End Class
