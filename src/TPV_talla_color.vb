''' <summary>
''' Size/colour choice for an article sold by size and colour: cod holds the article id (its data
''' are already in dat_Art_temp), DataGridView1 the sizes/colours to choose from. The chosen row is
''' added to the ticket as one line, size and colour after the article's description, and taken
''' from stock when stock is controlled.
''' </summary>
Public Class TPV_talla_color
    Inherits Form

    Friend WithEvents cod As New Label With {.Visible = False}
    Friend WithEvents Label1 As New Label With {.Text = "Elija talla / color", .Location = New Point(10, 10), .AutoSize = True}
    Friend WithEvents DataGridView1 As New DataGridView With {.Location = New Point(10, 35), .Size = New Size(460, 300), .ReadOnly = True,
        .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
    Friend WithEvents Button1 As New Button With {.Text = "Aceptar", .Location = New Point(260, 345), .Size = New Size(100, 30)}
    Friend WithEvents Button2 As New Button With {.Text = "Cancelar", .Location = New Point(370, 345), .Size = New Size(100, 30)}

    Public Sub New()
        Text = "Talla y color"
        ClientSize = New Size(480, 385)
        StartPosition = FormStartPosition.CenterScreen
        Controls.AddRange({cod, Label1, DataGridView1, Button1, Button2})
        CancelButton = Button2
    End Sub

    Private Sub elegir()
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        Dim fila As DataGridViewRow = DataGridView1.CurrentRow
        Dim partes As New List(Of String)
        For Each columna In {"Talla", "Color"}
            If DataGridView1.Columns.Contains(columna) AndAlso fila.Cells(columna).Value IsNot Nothing Then partes.Add(fila.Cells(columna).Value.ToString)
        Next
        Hide()
        Dim cantidad As String = TPV.Cantidad.Text
        If cantidad = "" Or cantidad = "0" Then cantidad = "1"
        Dim importe As String = Form1.poner_ceros_importes(Math.Round(CDbl(cantidad) * CDbl(TPV.pc.Text), 2))
        TPV.añadir_linea(cod.Text, dat_Art_temp.desc.Text & " " & String.Join(" ", partes), cantidad, importe, TPV.grupo.Text, dat_Art_temp.iva.SelectedIndex, "0", "0", importe)
        ' The size/colour row (cell 0 its id) is the stock unit that is sold.
        If My.Settings.controlar_stock = "1" Then TPV.añadir_scan(fila.Cells(0).Value.ToString, cantidad)
    End Sub

    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex >= 0 Then elegir()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        elegir()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Hide()
    End Sub
End Class
