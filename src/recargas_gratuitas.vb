' Edits seven rows of the CONF_REC_GRAT table, IDs 1 through 7, from seven matching groups of
' controls on this form. Button2 triggers guardar_Cambios. That method uses the connection held by
' Form1.dbCon and a single MySqlCommand to run the same parameterized UPDATE once per ID. Each
' group supplies a checkbox for en_uso and four text boxes for h_desde, h_hasta, cada_x_euros and
' imp_rec_grat. Button1 only hides the form, so its control values remain for the next time it is
' shown.
Imports MySql.Data.MySqlClient
Public Class recargas_gratuitas


    Private Sub recargas_gratuitas_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub

    Private Sub ps1_TextChanged(sender As Object, e As EventArgs) Handles e_r_l.TextChanged

    End Sub

    ''' <summary>
    ''' Saves every row at once; there is no per-row save, so all seven groups are written even if
    ''' only one was edited.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        guardar_Cambios()

    End Sub

    ''' <summary>
    ''' Hide keeps the form instance and its typed values alive, unlike Close, and writes nothing to
    ''' the database.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Hide()


    End Sub


    ''' <summary>
    ''' Runs seven UPDATE statements in order, one per ID, on the shared connection with no
    ''' transaction: if one statement throws, the rows before it stay updated, later ones are not
    ''' touched, and the confirmation message never appears.
    ''' </summary>
    Sub guardar_Cambios()
        ' Closing first makes sure Open below starts from a closed connection, since
        ' MySqlConnection.Open on a connection that is already open throws an exception.
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()

        End If

        Form1.dbCon.Open()

        ' One command object serves every ID; its text, parameters and connection are set again
        ' inside each branch before execution.
        Dim sqlCmd2 As New MySqlCommand
        Dim activo As String

        ' The loop counter doubles as the row ID and picks one control group by suffix: for
        ' example i = 3 reads usa_x, hd_x, hh_x, e_r_x and r_g_x and updates the row with ID 3.
        For i As Integer = 1 To 7


            If i = 1 Then

                ' The checkbox becomes the string "1" or "0" written to en_uso; an unchecked box
                ' stores 0 rather than skipping the row.
                If usa_l.Checked = True Then
                    activo = "1"
                Else
                    activo = "0"
                End If

                sqlCmd2.CommandText = "uPDAte CONF_REC_GRAT  set en_uso =@en_uso, h_desde=@h_desde, h_hasta=@h_hasta, cada_x_euros=@cada_x_euros, imp_rec_grat=@imp_rec_grat Where ID = @id"
                ' Clearing is required because the command is reused across iterations; without it
                ' AddWithValue would add @en_uso and the other names a second time alongside the
                ' previous ones.
                sqlCmd2.Parameters.Clear()
                sqlCmd2.Parameters.AddWithValue("@en_uso", activo)
                ' Text box contents are sent as strings exactly as typed, with no checking here;
                ' any conversion to the column types, and any rejection of empty or malformed
                ' text, is left to MySQL.
                sqlCmd2.Parameters.AddWithValue("@h_desde", hd_l.Text)
                sqlCmd2.Parameters.AddWithValue("@h_hasta", hh_l.Text)
                sqlCmd2.Parameters.AddWithValue("@cada_x_euros", e_r_l.Text)
                sqlCmd2.Parameters.AddWithValue("@imp_rec_grat", r_g_l.Text)
                ' The ID is sent as text, e.g. "1" for i = 1, leaving MySQL to compare it with the
                ' ID column.
                sqlCmd2.Parameters.AddWithValue("@id", CStr(i))

                sqlCmd2.CommandType = CommandType.Text

                sqlCmd2.Connection = Form1.dbCon

                ' Affects only the row whose ID equals i; if no such row exists the statement
                ' changes nothing and raises no error.
                sqlCmd2.ExecuteNonQuery()

            End If
            ' The branches for IDs 2 to 7 repeat the ID 1 update with the _m, _x, _j, _v, _s and
            ' _d controls in turn, so a change to the statement or its parameters must be made in
            ' all seven copies.
            If i = 2 Then

                If usa_m.Checked = True Then
                    activo = "1"
                Else
                    activo = "0"
                End If

                sqlCmd2.CommandText = "uPDAte CONF_REC_GRAT  set en_uso =@en_uso, h_desde=@h_desde, h_hasta=@h_hasta, cada_x_euros=@cada_x_euros, imp_rec_grat=@imp_rec_grat Where ID = @id"
                sqlCmd2.Parameters.Clear()
                sqlCmd2.Parameters.AddWithValue("@en_uso", activo)
                sqlCmd2.Parameters.AddWithValue("@h_desde", hd_m.Text)
                sqlCmd2.Parameters.AddWithValue("@h_hasta", hh_m.Text)
                sqlCmd2.Parameters.AddWithValue("@cada_x_euros", e_r_m.Text)
                sqlCmd2.Parameters.AddWithValue("@imp_rec_grat", r_g_m.Text)
                sqlCmd2.Parameters.AddWithValue("@id", CStr(i))

                sqlCmd2.CommandType = CommandType.Text

                sqlCmd2.Connection = Form1.dbCon

                sqlCmd2.ExecuteNonQuery()

            End If
            If i = 3 Then

                If usa_x.Checked = True Then
                    activo = "1"
                Else
                    activo = "0"
                End If

                sqlCmd2.CommandText = "uPDAte CONF_REC_GRAT  set en_uso =@en_uso, h_desde=@h_desde, h_hasta=@h_hasta, cada_x_euros=@cada_x_euros, imp_rec_grat=@imp_rec_grat Where ID = @id"
                sqlCmd2.Parameters.Clear()
                sqlCmd2.Parameters.AddWithValue("@en_uso", activo)
                sqlCmd2.Parameters.AddWithValue("@h_desde", hd_x.Text)
                sqlCmd2.Parameters.AddWithValue("@h_hasta", hh_x.Text)
                sqlCmd2.Parameters.AddWithValue("@cada_x_euros", e_r_x.Text)
                sqlCmd2.Parameters.AddWithValue("@imp_rec_grat", r_g_x.Text)
                sqlCmd2.Parameters.AddWithValue("@id", CStr(i))

                sqlCmd2.CommandType = CommandType.Text

                sqlCmd2.Connection = Form1.dbCon

                sqlCmd2.ExecuteNonQuery()

            End If
            If i = 4 Then

                If usa_j.Checked = True Then
                    activo = "1"
                Else
                    activo = "0"
                End If

                sqlCmd2.CommandText = "uPDAte CONF_REC_GRAT  set en_uso =@en_uso, h_desde=@h_desde, h_hasta=@h_hasta, cada_x_euros=@cada_x_euros, imp_rec_grat=@imp_rec_grat Where ID = @id"
                sqlCmd2.Parameters.Clear()
                sqlCmd2.Parameters.AddWithValue("@en_uso", activo)
                sqlCmd2.Parameters.AddWithValue("@h_desde", hd_j.Text)
                sqlCmd2.Parameters.AddWithValue("@h_hasta", hh_j.Text)
                sqlCmd2.Parameters.AddWithValue("@cada_x_euros", e_r_j.Text)
                sqlCmd2.Parameters.AddWithValue("@imp_rec_grat", r_g_j.Text)
                sqlCmd2.Parameters.AddWithValue("@id", CStr(i))

                sqlCmd2.CommandType = CommandType.Text

                sqlCmd2.Connection = Form1.dbCon

                sqlCmd2.ExecuteNonQuery()

            End If
            If i = 5 Then

                If usa_v.Checked = True Then
                    activo = "1"
                Else
                    activo = "0"
                End If

                sqlCmd2.CommandText = "uPDAte CONF_REC_GRAT  set en_uso =@en_uso, h_desde=@h_desde, h_hasta=@h_hasta, cada_x_euros=@cada_x_euros, imp_rec_grat=@imp_rec_grat Where ID = @id"
                sqlCmd2.Parameters.Clear()
                sqlCmd2.Parameters.AddWithValue("@en_uso", activo)
                sqlCmd2.Parameters.AddWithValue("@h_desde", hd_v.Text)
                sqlCmd2.Parameters.AddWithValue("@h_hasta", hh_v.Text)
                sqlCmd2.Parameters.AddWithValue("@cada_x_euros", e_r_v.Text)
                sqlCmd2.Parameters.AddWithValue("@imp_rec_grat", r_g_v.Text)
                sqlCmd2.Parameters.AddWithValue("@id", CStr(i))

                sqlCmd2.CommandType = CommandType.Text

                sqlCmd2.Connection = Form1.dbCon

                sqlCmd2.ExecuteNonQuery()

            End If
            If i = 6 Then

                If usa_s.Checked = True Then
                    activo = "1"
                Else
                    activo = "0"
                End If

                sqlCmd2.CommandText = "uPDAte CONF_REC_GRAT  set en_uso =@en_uso, h_desde=@h_desde, h_hasta=@h_hasta, cada_x_euros=@cada_x_euros, imp_rec_grat=@imp_rec_grat Where ID = @id"
                sqlCmd2.Parameters.Clear()
                sqlCmd2.Parameters.AddWithValue("@en_uso", activo)
                sqlCmd2.Parameters.AddWithValue("@h_desde", hd_s.Text)
                sqlCmd2.Parameters.AddWithValue("@h_hasta", hh_s.Text)
                sqlCmd2.Parameters.AddWithValue("@cada_x_euros", e_r_s.Text)
                sqlCmd2.Parameters.AddWithValue("@imp_rec_grat", r_g_s.Text)
                sqlCmd2.Parameters.AddWithValue("@id", CStr(i))

                sqlCmd2.CommandType = CommandType.Text

                sqlCmd2.Connection = Form1.dbCon

                sqlCmd2.ExecuteNonQuery()

            End If
            ' Last branch, ID 7, uses the _d controls; the loop ends after it, so another row
            ' would need both a new branch and a higher loop bound.
            If i = 7 Then

                If usa_d.Checked = True Then
                    activo = "1"
                Else
                    activo = "0"
                End If

                sqlCmd2.CommandText = "uPDAte CONF_REC_GRAT  set en_uso =@en_uso, h_desde=@h_desde, h_hasta=@h_hasta, cada_x_euros=@cada_x_euros, imp_rec_grat=@imp_rec_grat Where ID = @id"
                sqlCmd2.Parameters.Clear()
                sqlCmd2.Parameters.AddWithValue("@en_uso", activo)
                sqlCmd2.Parameters.AddWithValue("@h_desde", hd_d.Text)
                sqlCmd2.Parameters.AddWithValue("@h_hasta", hh_d.Text)
                sqlCmd2.Parameters.AddWithValue("@cada_x_euros", e_r_d.Text)
                sqlCmd2.Parameters.AddWithValue("@imp_rec_grat", r_g_d.Text)
                sqlCmd2.Parameters.AddWithValue("@id", CStr(i))

                sqlCmd2.CommandType = CommandType.Text

                sqlCmd2.Connection = Form1.dbCon

                sqlCmd2.ExecuteNonQuery()

            End If
        Next
        ' Reached only after all seven statements ran without an exception.
        MsgBox("Guardado")

    End Sub

End Class
