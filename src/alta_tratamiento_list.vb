' Form that inserts a row into TRATAMIENTOS for the article code held by listart, then clears its
' fields, refreshes Form1's grid and hides; Button2 discards the input instead.
Imports MySql.Data.MySqlClient
Public Class alta_tratamiento_list

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click

        ' Cancel only clears and hides, so the same form instance is reused next time.
        t_e_c_h.Text = ""
        t_e_l.Text = ""
        p_tratamiento.Text = ""
        especie.Text = ""
        Me.Hide()

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Closing first lets Open succeed when an earlier handler left the shared connection open.
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Form1.dbCon.Open()
        Dim comm1 As New MySqlCommand
        comm1.CommandText = "INSERT INTO TRATAMIENTOS (id_articulo,carne_huevos,leche,tratamiento,especie) values(@id_articulo,@carne_huevos,@leche,@tratamiento,@especie)"
        comm1.Parameters.AddWithValue("@id_articulo", listart.cod.Text)
        comm1.Parameters.AddWithValue("@carne_huevos", t_e_c_h.Text)
        comm1.Parameters.AddWithValue("@leche", t_e_l.Text)
        comm1.Parameters.AddWithValue("@tratamiento", p_tratamiento.Text)
        comm1.Parameters.AddWithValue("@especie", especie.Text)
        comm1.CommandType = CommandType.Text
        comm1.Connection = Form1.dbCon
        comm1.ExecuteNonQuery()
        Form1.dbCon.Close()
        t_e_c_h.Text = ""
        t_e_l.Text = ""
        p_tratamiento.Text = ""
        especie.Text = ""
        ' Passes the same article code stored in id_articulo, after the connection is closed.
        Form1.showgrid_veterinaria_list_art(listart.cod.Text)

        Me.Hide()
    End Sub
End Class
