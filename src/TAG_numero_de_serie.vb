Imports MySql.Data.MySqlClient
Public Class TAG_numero_de_serie
    ''' <summary>
    ''' Every change to the search box passes its full current text to
    ''' Form1.showgridbus_TPV_tag_que, so the work runs once per keystroke.
    ''' </summary>
    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles que.TextChanged
        Form1.showgridbus_TPV_tag_que(que.Text)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        noexiste.Visible = False

        ' Hides the not-found label, then calls entrdat.entdatos on id_tag_m with mode 4; Button3
        ' makes the same call with mode 0.
        entrdat.entdatos(id_tag_m, Me, 4)
    End Sub

    Private Sub TextBox1_ImeModeChanged(sender As Object, e As EventArgs) Handles id_tag_m.ImeModeChanged

    End Sub

    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles id_tag_m.KeyPress
        e.KeyChar = ""


    End Sub

    Private Sub TextBox1_TextChanged_1(sender As Object, e As EventArgs) Handles id_tag_m.TextChanged
        ' "0" is the reset value that Button5 and the empty-input branches write back, so Button4
        ' is enabled only when a real tag or serial number is present.
        If ((Me.id_tag_m.Text <> "0") And (Me.id_tag_m.Text <> "")) Then
            Button4.Enabled = True
        Else
            Button4.Enabled = False

        End If
    End Sub

    Private Sub TAG_numero_de_serie_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub


    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        noexiste.Visible = False
        entrdat.entdatos(id_tag_m, Me, 0)
        Button1.Visible = True
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Before inserting, Form1.ex_tag_nun is checked; a count above zero means the number
        ' already exists, and the handler stops without writing anything.
        If (id_tag_m.Text <> "0" And id_tag_m.Text <> "") Then
            If (id_tag_m.Text <> "") Then
                If Form1.ex_tag_nun(id_tag_m.Text) > 0 Then
                    MsgBox("Ese TAG / Numero de Serie ya esta introducido en la base de datos.")
                    Return
                End If

                ' After the insert, id_tag gets the value that Form1.ex_tag_nunen_art returns for
                ' this article code and number, which links the form to the new row.
                Form1.nuevo_tag_numero(dat_Art_temp.cod.Text, id_tag_m.Text, "0")
                id_tag.Text = Form1.ex_tag_nunen_art(dat_Art_temp.cod.Text, id_tag_m.Text)
            Else
            End If
        Else
            ' An empty or "0" entry resets both boxes to "0" and hides Button1 again, so a new
            ' save needs Button3 first.
            id_tag.Text = "0"
            id_tag_m.Text = "0"
            MsgBox("No introdujo numero de TAG / Serie")
            Button1.Visible = False
        End If
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        ' Clicks on the header row have RowIndex -1 and are ignored; the first cell of a clicked
        ' row holds the ID used in the lookup.
        If e.RowIndex < 0 Then Return
        Dim Dato As Object = DataGridView1.Rows(e.RowIndex).Cells(0).Value

        Dim estado As Boolean = True
        ' The shared connection is closed before it is reopened, because opening a connection that
        ' is already open would throw.
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open()
        Catch ex As MySqlException
            MsgBox(ex.Message.ToString)
            estado = False
        End Try

        Dim command As New MySqlCommand
        command.Connection = Form1.dbCon
        command.CommandText = "SELECT * FROM `TAGS_NUMEROS` WHERE `ID`=@id;"
        command.Parameters.AddWithValue("@id", Str(Dato))
        command.CommandType = CommandType.Text
        Dim reader As IDataReader
        Try
            reader = command.ExecuteReader
            ' Each row read overwrites both boxes, so if several rows came back, the last one
            ' would win.
            While reader.Read

                Try
                    id_tag.Text = reader("ID")
                    id_tag_m.Text = reader("N_TAG_Serie")
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Exit While

                End Try
            End While
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' Read errors are caught above, so this close is reached whether or not the query
        ' succeeded.
        Form1.dbCon.Close()




    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        id_tag.Text = "0"
        id_tag_m.Text = "0"
        Me.Hide()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' A new record is inserted only while id_tag is still "0", meaning no grid row was picked
        ' and nothing was created yet. The form hides in every case, duplicates included.
        If ((id_tag.Text = "0") And (id_tag_m.Text <> "0")) Then


            If (id_tag_m.Text <> "0" Or id_tag_m.Text <> "") Then
                If (id_tag_m.Text <> "") Then
                    If Form1.ex_tag_nun(id_tag_m.Text) > 0 Then
                        MsgBox("Ese TAG / Numero de Serie ya esta introducido en la base de datos.")
                    Else
                        Form1.nuevo_tag_numero(dat_Art_temp.cod.Text, id_tag_m.Text, "0")
                        id_tag.Text = Form1.ex_tag_nunen_art(dat_Art_temp.cod.Text, id_tag_m.Text)
                    End If
                Else
                End If

            Else
                id_tag.Text = "0"
                id_tag_m.Text = "0"
                MsgBox("No introdujo numero de TAG / Serie")
                Button1.Visible = False
            End If

        End If
        Me.Hide()

    End Sub
End Class
