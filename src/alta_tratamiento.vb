''' <summary>
''' Captures treatment data for the article being registered in alta_articulo: Button1 inserts one
''' TRATAMIENTOS row keyed by that article's code, clears the inputs, refreshes Form1's veterinary
''' grid for that article and hides the form; Button2 only clears and hides.
''' </summary>
Public Class alta_tratamiento

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Clearing on cancel keeps the next showing of this hidden form from displaying stale
        ' values.
        t_e_c_h.Text = ""
        t_e_l.Text = ""
        p_tratamiento.Text = ""
        especie.Text = ""
        Me.Hide()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' Closing the shared connection first lets Open succeed when it was left open.
        If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
        Form1.dbCon.Open()
        Dim myCmd As New MySql.Data.MySqlClient.MySqlCommand
        myCmd.CommandText = "INSERT INTO TRATAMIENTOS (id_articulo,carne_huevos,leche,tratamiento,especie) values(@id_articulo,@carne_huevos,@leche,@tratamiento,@especie)"
        myCmd.Parameters.AddWithValue("@id_articulo", alta_articulo.cod.Text)
        myCmd.Parameters.AddWithValue("@carne_huevos", t_e_c_h.Text)
        myCmd.Parameters.AddWithValue("@leche", t_e_l.Text)
        myCmd.Parameters.AddWithValue("@tratamiento", p_tratamiento.Text)
        myCmd.Parameters.AddWithValue("@especie", especie.Text)
        myCmd.CommandType = CommandType.Text
        myCmd.Connection = Form1.dbCon
        myCmd.ExecuteNonQuery()
        Form1.dbCon.Close()
        t_e_c_h.Text = ""
        t_e_l.Text = ""
        p_tratamiento.Text = ""
        especie.Text = ""

        Form1.showgrid_veterinaria_alta_art(alta_articulo.cod.Text)

        Me.Hide()

    End Sub

    Private Sub alta_tratamiento_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
