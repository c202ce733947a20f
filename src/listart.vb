Imports MySql.Data.MySqlClient

''' <summary>
''' Article window opened with an article's code in cod (Timer1 loads it): shows the article, its VAT
''' rate in iva (the list position stored in ARTICULOS.iva) and its veterinary treatments, which
''' alta_tratamiento_list adds to. Other windows also use iva to turn a stored position into a rate.
''' </summary>
Public Class listart
    Inherits Form

    Friend WithEvents cod As New TextBox With {.Location = New Point(110, 12), .Size = New Size(80, 20), .ReadOnly = True}
    Friend WithEvents desc As New TextBox With {.Location = New Point(110, 40), .Size = New Size(300, 20), .ReadOnly = True}
    Friend WithEvents iva As New ComboBox With {.Location = New Point(110, 68), .Size = New Size(60, 21), .DropDownStyle = ComboBoxStyle.DropDownList}
    Friend WithEvents subfam As New ComboBox With {.Location = New Point(250, 68), .Size = New Size(160, 21)}
    Friend WithEvents RadioButton12 As New RadioButton With {.Location = New Point(420, 12), .Size = New Size(160, 20), .Text = "Solo con stock"}
    Friend WithEvents DataGrid1 As New DataGridView With {.Location = New Point(12, 130), .Size = New Size(570, 200), .ReadOnly = True, .AllowUserToAddRows = False}
    Friend WithEvents Button1 As New Button With {.Location = New Point(12, 340), .Size = New Size(160, 28), .Text = "Añadir tratamiento"}
    Friend WithEvents Button4 As New Button With {.Location = New Point(482, 340), .Size = New Size(100, 28), .Text = "Cerrar"}
    Friend WithEvents Timer1 As New Timer With {.Interval = 100}

    Public Sub New()
        Text = "Artículo"
        ClientSize = New Size(600, 380)
        iva.Items.AddRange(New Object() {"21", "10", "4", "21", "22", "0", "5"})
        Controls.Add(New Label With {.Text = "Código", .Location = New Point(12, 15), .AutoSize = True})
        Controls.Add(New Label With {.Text = "Descripción", .Location = New Point(12, 43), .AutoSize = True})
        Controls.Add(New Label With {.Text = "IVA", .Location = New Point(12, 71), .AutoSize = True})
        Controls.Add(New Label With {.Text = "Subfamilia", .Location = New Point(180, 71), .AutoSize = True})
        Controls.Add(New Label With {.Text = "Tratamientos", .Location = New Point(12, 110), .AutoSize = True})
        Controls.AddRange(New Control() {cod, desc, iva, subfam, RadioButton12, DataGrid1, Button1, Button4})
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Using con As New MySqlConnection(Form1.constr), cmd As New MySqlCommand("SELECT descripcion, iva FROM ARTICULOS WHERE ID=@id", con)
            cmd.Parameters.AddWithValue("@id", cod.Text)
            con.Open()
            Using r = cmd.ExecuteReader()
                If r.Read() Then
                    desc.Text = r("descripcion").ToString
                    If Val(r("iva").ToString) < iva.Items.Count Then iva.SelectedIndex = CInt(Val(r("iva").ToString))
                End If
            End Using
        End Using
        Form1.showgrid_veterinaria_list_art(cod.Text)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        alta_tratamiento_list.ShowDialog()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Hide()
    End Sub
End Class
