Imports MySql.Data.MySqlClient

''' <summary>
''' Picks an article to add to the lot being entered in alta_articulo: the articles whose
''' description or reference hold the text; Añadir stores the line (the lot's code, the article
''' and the quantity) in LOTES and refreshes alta_articulo's lot grid.
''' </summary>
Public Class Busc_Art_lote
    Inherits Form

    Friend WithEvents que As New TextBox With {.Location = New Point(80, 12), .Size = New Size(250, 20)}
    Friend WithEvents DataGrid1 As New DataGridView With {.Location = New Point(12, 42), .Size = New Size(500, 260), .ReadOnly = True, .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .MultiSelect = False}
    Friend WithEvents cantidad As New TextBox With {.Location = New Point(80, 312), .Size = New Size(60, 20), .Text = "1"}
    Friend WithEvents Button1 As New Button With {.Location = New Point(300, 310), .Size = New Size(100, 28), .Text = "Añadir"}
    Friend WithEvents Button2 As New Button With {.Location = New Point(412, 310), .Size = New Size(100, 28), .Text = "Cerrar"}

    Public Sub New()
        Text = "Añadir artículo al lote"
        ClientSize = New Size(525, 350)
        Controls.Add(New Label With {.Text = "Buscar", .Location = New Point(12, 15), .AutoSize = True})
        Controls.Add(New Label With {.Text = "Cantidad", .Location = New Point(12, 315), .AutoSize = True})
        Controls.AddRange(New Control() {que, DataGrid1, cantidad, Button1, Button2})
    End Sub

    Private Sub buscar() Handles que.TextChanged, Me.Shown
        Dim tabla As New DataTable
        Using con As New MySqlConnection(Form1.constr), cmd As New MySqlCommand("SELECT ID, codigo, descripcion FROM ARTICULOS WHERE descripcion LIKE @q OR codigo LIKE @q ORDER BY ID", con)
            cmd.Parameters.AddWithValue("@q", "%" & que.Text & "%")
            Using da As New MySqlDataAdapter(cmd)
                da.Fill(tabla)
            End Using
        End Using
        DataGrid1.DataSource = tabla
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If DataGrid1.CurrentRow Is Nothing Then Exit Sub
        Using con As New MySqlConnection(Form1.constr), cmd As New MySqlCommand("INSERT INTO LOTES (id_articulo_lote, id_articulo, cant_articulo_lote) VALUES (@lote, @art, @cant)", con)
            cmd.Parameters.AddWithValue("@lote", alta_articulo.cod.Text)
            cmd.Parameters.AddWithValue("@art", DataGrid1.CurrentRow.Cells(0).Value.ToString)
            cmd.Parameters.AddWithValue("@cant", cantidad.Text)
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
        Form1.showgrid_lote_alta_art(alta_articulo.cod.Text)
        Me.Hide()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub
End Class
