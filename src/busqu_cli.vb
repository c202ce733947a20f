''' <summary>
''' Customer search for redeeming points: typing in TextBox1 lists the customers whose name,
''' surname, DNI, phone or card contain it; the chosen one (double-click or Aceptar) is put on the
''' points window canjeO_puntos (id, name, surname, card, points).
''' </summary>
Public Class busqu_cli
    Inherits Form

    Friend WithEvents Label1 As New Label With {.Text = "Buscar", .Location = New Point(10, 12), .AutoSize = True}
    Friend WithEvents TextBox1 As New TextBox With {.Location = New Point(70, 10), .Width = 400}
    Friend WithEvents DataGridView1 As New DataGridView With {.Location = New Point(10, 40), .Size = New Size(660, 350), .ReadOnly = True,
        .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
    Friend WithEvents Button1 As New Button With {.Text = "Aceptar", .Location = New Point(460, 400), .Size = New Size(100, 30)}
    Friend WithEvents Button2 As New Button With {.Text = "Cancelar", .Location = New Point(570, 400), .Size = New Size(100, 30)}

    Public Sub New()
        Text = "Buscar cliente"
        ClientSize = New Size(680, 440)
        StartPosition = FormStartPosition.CenterScreen
        Controls.AddRange({Label1, TextBox1, DataGridView1, Button1, Button2})
        CancelButton = Button2
    End Sub

    Private Sub busqu_cli_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        TextBox1.Text = ""
        buscar()
        TextBox1.Focus()
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        buscar()
    End Sub

    Private Sub buscar()
        Dim patron As String = "%" & TextBox1.Text & "%"
        DataGridView1.DataSource = Form1.tabla_sql("SELECT ID, nombre, apellidos, dni, telefono, n_tarjeta, puntos FROM CLIENTES WHERE nombre LIKE @p0 OR apellidos LIKE @p0 OR dni LIKE @p0 OR telefono LIKE @p0 OR n_tarjeta LIKE @p0 ORDER BY nombre, apellidos LIMIT 200", patron)
    End Sub

    Private Sub elegir()
        If DataGridView1.CurrentRow Is Nothing Then Exit Sub
        Dim fila As DataGridViewRow = DataGridView1.CurrentRow
        With canjeO_puntos
            .ids.Text = fila.Cells("ID").Value.ToString
            .nombre.Text = fila.Cells("nombre").Value.ToString
            .apellidos.Text = fila.Cells("apellidos").Value.ToString
            .tarjeta.Text = fila.Cells("n_tarjeta").Value.ToString
            .puntos.Text = fila.Cells("puntos").Value.ToString
        End With
        Hide()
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
