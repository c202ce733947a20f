' Adds and edits categories stored in the CATEGORIAS_PUNTOS table on a form with two sets of
' boxes: nempresa and coddepartamento for a new entry, nempresan and coddepartamenton for the
' selected one. Any click on a DataGrid2 row reads that row's ID from column 0, queries the table
' through the connection shared as Form1.dbCon, and fills the edit boxes. Button1 and guardep
' check that their description box is filled, then hand off to Form1.nuevACATEGORIA and
' Form1.guardarCATEGORIA. Option Strict Off lets reader fields, typed Object, be assigned straight
' to Text.
Option Strict Off


Public Class cat_catalogo
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' An empty description stops the add. The message follows My.Settings.idioma: "1", "2" and
        ' "3" pick a text, and any other value falls back to the first text.
        If nempresa.Text = "" Then

            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Introduzca Descripcion de la Categoria, por favor")
                Case "2"
                    MsgBox("Entrez description de la catégorie, s'il vous plaît")
                Case "3"
                    MsgBox("Enter category description, please")
                Case Else
                    MsgBox("Introduzca Descripcion de la Categoria, por favor")
            End Select
            Exit Sub
        End If

        ' The boxes are cleared only after this call returns, so their typed values are still
        ' present while it runs.
        Form1.nuevACATEGORIA()
        coddepartamento.Text = ""
        nempresa.Text = ""
    End Sub

    Private Sub DataGrid2_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid2.CellClick
        If e.RowIndex < 0 Then Exit Sub
        Dim vv As Object
        ' Column 0 of the grid must hold the category ID, because it becomes the query key.
        vv = DataGrid2.Rows(e.RowIndex).Cells(0).Value

        Dim hay As Boolean = True
        ' Closing first ensures Open below starts from a closed connection, since the connection
        ' is shared with Form1 and may have been left open.
        If Form1.dbCon Is Nothing = False Then
            Form1.dbCon.Close()
        End If

        Form1.dbCon.Open()
        Dim reader As MySql.Data.MySqlClient.MySqlDataReader
        Dim cmd As MySql.Data.MySqlClient.MySqlCommand
        cmd = New MySql.Data.MySqlClient.MySqlCommand
        cmd.Connection = Form1.dbCon
        cmd.CommandText = "SELECT * FROM `CATEGORIAS_PUNTOS` WHERE `ID`=@id;"
        ' Str turns a positive number into text with a leading space, so an ID of 12 is sent as "
        ' 12". MySQL then converts that text when comparing it to ID.
        cmd.Parameters.AddWithValue("@id", Str(vv))
        cmd.CommandType = CommandType.Text

        Try
            reader = cmd.ExecuteReader
            ' Every matching row overwrites the two boxes, so if several rows share the ID, the
            ' last one read wins.
            Do While reader.Read = True
                Try


                    coddepartamenton.Text = reader("ID")
                    nempresan.Text = reader("DESCRIPCION")

                Catch ex As Exception

                    MessageBox.Show(ex.Message)
                    Exit Sub
                End Try
            Loop
        Catch
        End Try

        Form1.dbCon.Close()


    End Sub
    ''' <summary>
    ''' Same lookup as DataGrid2_CellClick. A click on cell content raises both events, so one click
    ''' can run the query twice.
    ''' </summary>
    Private Sub DataGrid2_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid2.CellContentClick
        If e.RowIndex < 0 Then Exit Sub
        Dim vv As Object
        vv = DataGrid2.Rows(e.RowIndex).Cells(0).Value


        Dim hay As Boolean = True
        If Form1.dbCon Is Nothing = False Then
            Form1.dbCon.Close()
        End If

        Form1.dbCon.Open()
        Dim reader As MySql.Data.MySqlClient.MySqlDataReader
        Dim cmd As MySql.Data.MySqlClient.MySqlCommand
        cmd = New MySql.Data.MySqlClient.MySqlCommand
        cmd.Connection = Form1.dbCon
        cmd.CommandText = "SELECT * FROM `CATEGORIAS_PUNTOS` WHERE `ID`=@id;"
        cmd.Parameters.AddWithValue("@id", Str(vv))
        cmd.CommandType = CommandType.Text

        Try
            reader = cmd.ExecuteReader
            Do While reader.Read = True
                Try

                    coddepartamenton.Text = reader("ID")
                    nempresan.Text = reader("DESCRIPCION")

                Catch ex As Exception

                    MessageBox.Show(ex.Message)
                    Exit Sub
                End Try
            Loop
        Catch
        End Try

        Form1.dbCon.Close()

    End Sub

    ''' <summary>
    ''' Same lookup again, run on a double click of cell content, so it adds to the lookups already
    ''' done by the single-click events.
    ''' </summary>
    Private Sub DataGrid2_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid2.CellContentDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Dim vv As Object
        vv = DataGrid2.Rows(e.RowIndex).Cells(0).Value


        Dim hay As Boolean = True
        If Form1.dbCon Is Nothing = False Then
            Form1.dbCon.Close()
        End If

        Form1.dbCon.Open()
        Dim reader As MySql.Data.MySqlClient.MySqlDataReader
        Dim cmd As MySql.Data.MySqlClient.MySqlCommand
        cmd = New MySql.Data.MySqlClient.MySqlCommand
        cmd.Connection = Form1.dbCon
        cmd.CommandText = "SELECT * FROM `CATEGORIAS_PUNTOS` WHERE `ID`=@id;"
        cmd.Parameters.AddWithValue("@id", Str(vv))
        cmd.CommandType = CommandType.Text

        Try
            reader = cmd.ExecuteReader
            Do While reader.Read = True
                Try

                    coddepartamenton.Text = reader("ID")
                    nempresan.Text = reader("DESCRIPCION")

                Catch ex As Exception

                    MessageBox.Show(ex.Message)
                    Exit Sub
                End Try
            Loop
        Catch
        End Try

        Form1.dbCon.Close()

    End Sub

    ''' <summary>
    ''' Same lookup once more, for a double click anywhere in a data row. Header rows are skipped by
    ''' the RowIndex check.
    ''' </summary>
    Private Sub DataGrid2_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid2.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub

        Dim vv As Object
        vv = DataGrid2.Rows(e.RowIndex).Cells(0).Value
        Dim hay As Boolean = True

        If Form1.dbCon Is Nothing = False Then
            Form1.dbCon.Close()
        End If

        Form1.dbCon.Open()
        Dim reader As MySql.Data.MySqlClient.MySqlDataReader
        Dim cmd As MySql.Data.MySqlClient.MySqlCommand
        cmd = New MySql.Data.MySqlClient.MySqlCommand
        cmd.Connection = Form1.dbCon
        cmd.CommandText = "SELECT * FROM `CATEGORIAS_PUNTOS` WHERE `ID`=@id;"
        cmd.Parameters.AddWithValue("@id", Str(vv))
        cmd.CommandType = CommandType.Text
        Try
            reader = cmd.ExecuteReader
            Do While reader.Read = True

                Try

                    coddepartamenton.Text = reader("ID")
                    nempresan.Text = reader("DESCRIPCION")

                Catch ex As Exception

                    MessageBox.Show(ex.Message)
                    Exit Sub
                End Try
            Loop
        Catch
        End Try
        Form1.dbCon.Close()

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Hiding instead of closing keeps this form instance and its box contents for the next
        ' time it is shown.
        Me.Hide()
    End Sub


    Private Sub guardep_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles guardep.Click
        ' The save checks the edit box nempresan, which is filled by the grid lookups, not the
        ' new-entry box nempresa.
        If nempresan.Text = "" Then

            Select Case My.Settings.idioma

                Case "1"
                    MsgBox("Introduzca el nombre de la Categoria")
                Case "2"
                    MsgBox("Entrez le nom de la catégorie")
                Case "3"
                    MsgBox("Enter the name of the category")
                Case Else
                    MsgBox("Introduzca el nombre de la Categoria")
            End Select
            Exit Sub
        End If


        Form1.guardarCATEGORIA()
    End Sub

    ''' <summary>
    ''' No setup runs on load, so the grid's contents must come from elsewhere.
    ''' </summary>
    Private Sub cat_catalogo_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
