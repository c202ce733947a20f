Imports MySql.Data.MySqlClient

''' <summary>
''' New country: PAISES puts the next code in cod_pais and opens this dialog; Guardar stores the
''' name under that code and reloads the country list.
''' </summary>
Public Class alta_pais
    Inherits Form

    Friend WithEvents cod_pais As New TextBox With {.Name = "cod_pais", .Location = New Point(105, 12), .Size = New Size(39, 20), .Text = "0000", .ReadOnly = True}
    Friend WithEvents pais As New TextBox With {.Name = "pais", .Location = New Point(105, 38), .Size = New Size(366, 20)}
    Friend WithEvents Button5 As New Button With {.Name = "Button5", .Location = New Point(10, 74), .Size = New Size(115, 30), .Text = "Guardar"}
    Friend WithEvents Button6 As New Button With {.Name = "Button6", .Location = New Point(356, 74), .Size = New Size(115, 30), .Text = "Cerrar"}

    Public Sub New()
        Text = "     Alta Pais"
        ClientSize = New Size(484, 116)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        Controls.Add(New Label With {.Text = "Codigo Pais:", .Location = New Point(10, 15), .AutoSize = True})
        Controls.Add(New Label With {.Text = "Nombre Pais:", .Location = New Point(10, 41), .AutoSize = True})
        Controls.AddRange({cod_pais, pais, Button5, Button6})
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If pais.Text = "" Then
            MsgBox("Por favor introduzca una descripcion.")
            Exit Sub
        End If
        Using con As New MySqlConnection(Form1.constr), cmd As New MySqlCommand("INSERT INTO PAISES (id, descripcion) VALUES (@id, @descripcion)", con)
            cmd.Parameters.AddWithValue("@id", CInt(Val(cod_pais.Text)))
            cmd.Parameters.AddWithValue("@descripcion", pais.Text)
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
        MsgBox("Datos Guardados")
        pais.Text = ""
        Form1.llenar_PAISES_PAISES()
        Hide()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Hide()
    End Sub
End Class
