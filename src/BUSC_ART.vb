''' <summary>
''' Article search for the sales screen: typing in TextBox1 lists the articles whose description,
''' code or barcode contain it; a double-click (or Enter) adds the chosen one to the ticket through
''' TPV.cargar_Datos_art and closes the window.
''' </summary>
Public Class BUSC_ART
    Inherits Form

    Friend WithEvents Label1 As New Label With {.Text = "Buscar", .Location = New Point(10, 12), .AutoSize = True}
    Friend WithEvents TextBox1 As New TextBox With {.Location = New Point(70, 10), .Width = 400}
    Friend WithEvents DataGridView1 As New DataGridView With {.Location = New Point(10, 40), .Size = New Size(660, 350), .ReadOnly = True,
        .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
    Friend WithEvents Button1 As New Button With {.Text = "Cerrar", .Location = New Point(570, 400), .Size = New Size(100, 30)}

    Public Sub New()
        Text = "Buscar articulo"
        ClientSize = New Size(680, 440)
        StartPosition = FormStartPosition.CenterScreen
        Controls.AddRange({Label1, TextBox1, DataGridView1, Button1})
        CancelButton = Button1
    End Sub

    Private Sub BUSC_ART_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        TextBox1.Text = ""
        buscar()
        TextBox1.Focus()
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        buscar()
    End Sub

    Private Sub buscar()
        Dim patron As String = "%" & TextBox1.Text & "%"
        DataGridView1.DataSource = Form1.tabla_sql("SELECT ID, codigo, codigo_de_barras, descripcion FROM ARTICULOS WHERE descripcion LIKE @p0 OR codigo LIKE @p0 OR codigo_de_barras LIKE @p0 ORDER BY descripcion LIMIT 200", patron)
    End Sub

    Private Sub elegir()
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        Dim id As String = DataGridView1.CurrentRow.Cells("ID").Value.ToString
        Hide()
        TPV.cargar_Datos_art(id, "TPV")
    End Sub

    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex >= 0 Then elegir()
    End Sub

    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown, DataGridView1.KeyDown
        If e.KeyCode = Keys.Enter Then
            e.SuppressKeyPress = True
            elegir()
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Hide()
    End Sub
End Class
