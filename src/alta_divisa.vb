Imports MySql.Data.MySqlClient

''' <summary>
''' New currency: DIVISAS puts the next code in cod_div and opens this dialog; Guardar stores the
''' name and symbol under that code and reloads the currency list.
''' </summary>
Public Class alta_divisa
    Inherits Form

    Friend WithEvents cod_div As New TextBox With {.Name = "cod_div", .Location = New Point(105, 12), .Size = New Size(39, 20), .Text = "0000", .ReadOnly = True}
    Friend WithEvents div As New TextBox With {.Name = "div", .Location = New Point(105, 38), .Size = New Size(366, 20)}
    Friend WithEvents simbolo_divisa As New TextBox With {.Name = "simbolo_divisa", .Location = New Point(105, 64), .Size = New Size(39, 20)}
    Friend WithEvents Button5 As New Button With {.Name = "Button5", .Location = New Point(10, 100), .Size = New Size(115, 30), .Text = "Guardar"}
    Friend WithEvents Button6 As New Button With {.Name = "Button6", .Location = New Point(356, 100), .Size = New Size(115, 30), .Text = "Cerrar"}

    Public Sub New()
        Text = "     Alta Divisa"
        ClientSize = New Size(484, 142)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        Controls.Add(New Label With {.Text = "Codigo Divisa:", .Location = New Point(10, 15), .AutoSize = True})
        Controls.Add(New Label With {.Text = "Nombre Divisa:", .Location = New Point(10, 41), .AutoSize = True})
        Controls.Add(New Label With {.Text = "Simbolo:", .Location = New Point(10, 67), .AutoSize = True})
        Controls.AddRange({cod_div, div, simbolo_divisa, Button5, Button6})
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If div.Text = "" Then
            MsgBox("Por favor introduzca una descripcion.")
            Exit Sub
        End If
        Using con As New MySqlConnection(Form1.constr), cmd As New MySqlCommand("INSERT INTO DIVISAS (id, descripcion, simbolo) VALUES (@id, @descripcion, @simbolo)", con)
            cmd.Parameters.AddWithValue("@id", CInt(Val(cod_div.Text)))
            cmd.Parameters.AddWithValue("@descripcion", div.Text)
            cmd.Parameters.AddWithValue("@simbolo", simbolo_divisa.Text)
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
        MsgBox("Datos Guardados")
        div.Text = ""
        simbolo_divisa.Text = ""
        Form1.llenar_DIVISAS_divisa_Cuadro()
        Hide()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Hide()
    End Sub
End Class
