' Form for maintaining dining-room tables. The upper fields (depsec, descseccion, n_mesa and
' comensales) feed a new record to Form1.nuevamesa. Clicking a row in DataGrid3 reads that row
' from the MESAS table into the second set of fields, whose names end in n, and guarsec then
' passes those edits to Form1.guardarMESAS. Every query uses the shared connection Form1.dbCon,
' which each grid handler closes, reopens and closes again around its work. Validation messages
' follow My.Settings.idioma, where "1" and any unknown value give Spanish, "2" French and "3"
' English.
Imports MySql.Data.MySqlClient
Public Class MESAS
    ''' <summary>
    ''' Checks the new-table fields in a fixed order (dining room, description, table number,
    ''' guests) and reports only the first gap found. Index 0 of depsec counts as no dining room
    ''' chosen. Only when all four checks pass is the record created.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If depsec.SelectedIndex = 0 Then
            Select Case My.Settings.idioma
                Case Is = "1"
                    MsgBox("Seleccione Comedor, por favor")
                Case Is = "2"
                    MsgBox("Sélectionnez manger, s'il vous plaît")
                Case Is = "3"
                    MsgBox("Select Dining room, please")
                Case Else
                    MsgBox("Seleccione Comedor, por favor")
            End Select
        Else
            If descseccion.Text = "" Then
                Select Case My.Settings.idioma
                    Case Is = "1"
                        MsgBox("Introduzca Descripccion de la Mesa, por favor")
                    Case Is = "2"
                        MsgBox("Entrez Description complète du Bureau, s'il vous plaît")
                    Case Is = "3"
                        MsgBox("Enter Full Description of the Bureau, please")
                    Case Else
                        MsgBox("Introduzca Descripccion de la Mesa, por favor")
                End Select
            Else
                If n_mesa.Text = "" Then
                    Select Case My.Settings.idioma
                        Case Is = "1"
                            MsgBox("Introduzca Nº de mesa, por favor")
                        Case Is = "2"
                            MsgBox("Entrez le numéro de la table, s'il vous plaît")
                        Case Is = "3"
                            MsgBox("Enter table number, please")
                        Case Else
                            MsgBox("Introduzca Nº de mesa, por favor")
                    End Select
                Else
                    If comensales.Text = "" Then
                        Select Case My.Settings.idioma
                            Case Is = "1"
                                MsgBox("Introduzca Nº de comensales, por favor")
                            Case Is = "2"
                                MsgBox("Entrez le nombre de personnes, s'il vous plaît")
                            Case Is = "3"
                                MsgBox("Enter number of guests, please")
                            Case Else
                                MsgBox("Introduzca Nº de comensales, por favor")
                        End Select
                    Else
                        ' Label10 is made visible just before the insert and grid refresh and
                        ' hidden again after them.
                        Label10.Visible = True
                        ' The form is reset only after nuevamesa returns. The numeric fields go
                        ' back to "0" rather than empty, so on the next click they already pass
                        ' the empty-text checks. For example, a click with only a dining room and
                        ' a description entered still creates a record.
                        Form1.nuevamesa()
                        codseccion.Text = ""
                        descseccion.Text = ""
                        n_mesa.Text = "0"
                        comensales.Text = "0"
                        Form1.showgridMESAS()
                        Label10.Visible = False
                        ' codseccion is refilled from Form1.ultmesa after the grid refresh, so the
                        ' code field is not left blank after an insert.
                        codseccion.Text = Form1.ultmesa()
                    End If
                End If
            End If
        End If
    End Sub

    ''' <summary>
    ''' Hides instead of closing, so the form instance and whatever its fields hold remain for the
    ''' next time it is shown.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Loads the clicked row's record by the ID in its first cell. Header clicks give RowIndex -1
    ''' and are skipped. The same body also runs for CellContentClick, CellDoubleClick and
    ''' CellContentDoubleClick, so a single click on cell content raises both this event and
    ''' CellContentClick.
    ''' </summary>
    Private Sub DataGrid3_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid3.CellClick
        If e.RowIndex >= 0 Then
            Dim idseccionseleccionado As Object
            idseccionseleccionado = DataGrid3.Rows.Item(e.RowIndex).Cells(0).Value
            Dim ok As Boolean = True
            ' The shared connection is closed first because opening an already open
            ' MySqlConnection throws.
            If Form1.dbCon IsNot Nothing Then
                Form1.dbCon.Close()
            End If

            Try
                Form1.dbCon.Open()
            Catch myerror As MySqlException
                MsgBox(myerror.Message.ToString)
                ok = False
            End Try
            ' If the open failed, the handler stops here and the edit fields keep their previous
            ' contents.
            If Not ok Then Exit Sub

            Dim micon1 As New MySqlCommand

            micon1.Connection = Form1.dbCon
            micon1.CommandText = "SELECT * FROM `MESAS` WHERE `ID`=@id;"
            ' Str turns the cell value into text, and for a non-negative number it adds a leading
            ' space: Str(12) gives " 12". The ID is therefore sent as a string parameter, and
            ' MySQL converts it when comparing it with the ID column.
            micon1.Parameters.AddWithValue("@id", Str(idseccionseleccionado))
            micon1.CommandType = CommandType.Text
            Try
                Dim lector As IDataReader = micon1.ExecuteReader

                ' If several rows matched, each one would overwrite the fields in turn and the
                ' last row read would remain shown.
                While lector.Read()

                    Try
                        codseccionn.Text = lector.Item("ID")
                        ' N_comedor is used directly as the combo box index, so stored dining-room
                        ' numbers must match the item positions in depsecn. Val yields 0 for text
                        ' that does not start with a number.
                        depsecn.SelectedIndex = Val(lector.Item("N_comedor"))
                        n_mesan.Text = lector.Item("n_mesa")
                        comensalesn.Text = lector.Item("n_comensales")
                        descseccionn.Text = lector.Item("descripcion")
                        ' guarsec is enabled only here, after a row's fields have been copied into
                        ' the edit controls.
                        guarsec.Enabled = True
                    Catch myerror As Exception
                        MessageBox.Show(myerror.Message)
                        ' Leaving here skips the Close below, and fields filled before the failing
                        ' one stay filled. The connection is closed again at the start of the next
                        ' grid handler.
                        Exit Sub
                    End Try


                End While
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
            ' Closing the connection here also ends the reader, which is not closed separately.
            Form1.dbCon.Close()
        End If
    End Sub

    ''' <summary>
    ''' Same lookup as DataGrid3_CellClick, raised when the click lands on a cell's content.
    ''' </summary>
    Private Sub DataGrid3_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid3.CellContentClick
        If e.RowIndex >= 0 Then
            Dim idseccionseleccionado As Object
            idseccionseleccionado = DataGrid3.Rows.Item(e.RowIndex).Cells(0).Value
            Dim ok As Boolean = True
            If Form1.dbCon IsNot Nothing Then
                Form1.dbCon.Close()
            End If

            Try
                Form1.dbCon.Open()
            Catch myerror As MySqlException
                MsgBox(myerror.Message.ToString)
                ok = False
            End Try
            If Not ok Then Exit Sub

            Dim micon1 As New MySqlCommand

            micon1.Connection = Form1.dbCon
            micon1.CommandText = "SELECT * FROM `MESAS` WHERE `ID`=@id;"
            micon1.Parameters.AddWithValue("@id", Str(idseccionseleccionado))
            micon1.CommandType = CommandType.Text
            Try
                Dim lector As IDataReader = micon1.ExecuteReader

                While lector.Read()

                    Try
                        codseccionn.Text = lector.Item("ID")
                        depsecn.SelectedIndex = Val(lector.Item("N_comedor"))
                        n_mesan.Text = lector.Item("n_mesa")
                        comensalesn.Text = lector.Item("n_comensales")
                        descseccionn.Text = lector.Item("descripcion")
                        guarsec.Enabled = True
                    Catch myerror As Exception
                        MessageBox.Show(myerror.Message)
                        Exit Sub
                    End Try


                End While
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
            Form1.dbCon.Close()
        End If
    End Sub

    ''' <summary>
    ''' Changing the dining room only asks Form1.showgridMESAS to redraw the grid; this handler
    ''' applies no filter of its own.
    ''' </summary>
    Private Sub depsec_SelectedIndexChanged(sender As Object, e As EventArgs) Handles depsec.SelectedIndexChanged
        Form1.showgridMESAS()
    End Sub

    ''' <summary>
    ''' Same lookup as DataGrid3_CellClick, raised on a double click on cell content.
    ''' </summary>
    Private Sub DataGrid3_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid3.CellContentDoubleClick
        If e.RowIndex >= 0 Then
            Dim idseccionseleccionado As Object
            idseccionseleccionado = DataGrid3.Rows.Item(e.RowIndex).Cells(0).Value
            Dim ok As Boolean = True
            If Form1.dbCon IsNot Nothing Then
                Form1.dbCon.Close()
            End If

            Try
                Form1.dbCon.Open()
            Catch myerror As MySqlException
                MsgBox(myerror.Message.ToString)
                ok = False
            End Try
            If Not ok Then Exit Sub

            Dim micon1 As New MySqlCommand

            micon1.Connection = Form1.dbCon
            micon1.CommandText = "SELECT * FROM `MESAS` WHERE `ID`=@id;"
            micon1.Parameters.AddWithValue("@id", Str(idseccionseleccionado))
            micon1.CommandType = CommandType.Text
            Try
                Dim lector As IDataReader = micon1.ExecuteReader

                While lector.Read()

                    Try
                        codseccionn.Text = lector.Item("ID")
                        depsecn.SelectedIndex = Val(lector.Item("N_comedor"))
                        n_mesan.Text = lector.Item("n_mesa")
                        comensalesn.Text = lector.Item("n_comensales")
                        descseccionn.Text = lector.Item("descripcion")
                        guarsec.Enabled = True
                    Catch myerror As Exception
                        MessageBox.Show(myerror.Message)
                        Exit Sub
                    End Try


                End While
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
            Form1.dbCon.Close()
        End If
    End Sub

    ''' <summary>
    ''' Same lookup as DataGrid3_CellClick, raised on a double click anywhere in a cell.
    ''' </summary>
    Private Sub DataGrid3_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid3.CellDoubleClick
        If e.RowIndex >= 0 Then
            Dim idseccionseleccionado As Object
            idseccionseleccionado = DataGrid3.Rows.Item(e.RowIndex).Cells(0).Value
            Dim ok As Boolean = True
            If Form1.dbCon IsNot Nothing Then
                Form1.dbCon.Close()
            End If

            Try
                Form1.dbCon.Open()
            Catch myerror As MySqlException
                MsgBox(myerror.Message.ToString)
                ok = False
            End Try
            If Not ok Then Exit Sub

            Dim micon1 As New MySqlCommand

            micon1.Connection = Form1.dbCon
            micon1.CommandText = "SELECT * FROM `MESAS` WHERE `ID`=@id;"
            micon1.Parameters.AddWithValue("@id", Str(idseccionseleccionado))
            micon1.CommandType = CommandType.Text
            Try
                Dim lector As IDataReader = micon1.ExecuteReader

                While lector.Read()

                    Try
                        codseccionn.Text = lector.Item("ID")
                        depsecn.SelectedIndex = Val(lector.Item("N_comedor"))
                        n_mesan.Text = lector.Item("n_mesa")
                        comensalesn.Text = lector.Item("n_comensales")
                        descseccionn.Text = lector.Item("descripcion")
                        guarsec.Enabled = True
                    Catch myerror As Exception
                        MessageBox.Show(myerror.Message)
                        Exit Sub
                    End Try


                End While
            Catch ex As Exception
                MessageBox.Show(ex.Message)
            End Try
            Form1.dbCon.Close()
        End If
    End Sub

    ''' <summary>
    ''' Saves the edited record. Only the description is checked, so an empty table number or guest
    ''' count reaches Form1.guardarMESAS unchanged. The grid is refreshed only after that save call
    ''' returns.
    ''' </summary>
    Private Sub guarsec_Click(sender As Object, e As EventArgs) Handles guarsec.Click
        If descseccionn.Text = "" Then
            Select Case My.Settings.idioma
                Case Is = "1"
                    MsgBox("Introduzca Descripcion de la mesa, por favor")
                Case Is = "2"
                    MsgBox("Entrez Description de la table, s'il vous plaît")
                Case Is = "3"
                    MsgBox("Enter Description of the table, please")
                Case Else
                    MsgBox("Introduzca Descripcion de la mesa, por favor")
            End Select
        Else
            Form1.guardarMESAS()
            Form1.showgridMESAS()
        End If
    End Sub

    ''' <summary>
    ''' Nothing runs on load; the grid and fields are filled only by the handlers in this form.
    ''' </summary>
    Private Sub MESAS_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Each picture box hands one text box to entrdat.entdatos along with this form and 0.
    ''' PictureBox5, 1, 2 and 3 serve the new-table fields.
    ''' </summary>
    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click
        entrdat.entdatos(codseccion, Me, 0)
    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        entrdat.entdatos(n_mesa, Me, 0)
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        entrdat.entdatos(comensales, Me, 0)
    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        entrdat.entdatos(descseccion, Me, 0)
    End Sub

    ''' <summary>
    ''' PictureBox6 to PictureBox9 do the same for the edit fields that the grid lookup fills.
    ''' </summary>
    Private Sub PictureBox6_Click(sender As Object, e As EventArgs) Handles PictureBox6.Click
        entrdat.entdatos(codseccionn, Me, 0)
    End Sub

    Private Sub PictureBox7_Click(sender As Object, e As EventArgs) Handles PictureBox7.Click
        entrdat.entdatos(n_mesan, Me, 0)
    End Sub

    Private Sub PictureBox8_Click(sender As Object, e As EventArgs) Handles PictureBox8.Click
        entrdat.entdatos(comensalesn, Me, 0)
    End Sub

    Private Sub PictureBox9_Click(sender As Object, e As EventArgs) Handles PictureBox9.Click
        entrdat.entdatos(descseccionn, Me, 0)
    End Sub
End Class
