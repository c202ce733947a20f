''' <summary>
''' Virtual menu for a table: lists the articles marked "mostrar en carta virtual" and adds the one
''' chosen (double-click) to the sales screen's ticket. comedor and nmesa show the dining room and
''' table the ticket belongs to (set by the table screen).
''' </summary>
Public Class Carta_Virtual
    Inherits Form

    Friend WithEvents Label1 As New Label With {.Text = "Comedor", .Location = New Point(10, 10), .AutoSize = True}
    Friend WithEvents comedor As New Label With {.Text = "-", .Location = New Point(80, 10), .AutoSize = True}
    Friend WithEvents Label2 As New Label With {.Text = "Mesa", .Location = New Point(200, 10), .AutoSize = True}
    Friend WithEvents nmesa As New Label With {.Text = "-", .Location = New Point(250, 10), .AutoSize = True}
    Friend WithEvents DataGridView1 As New DataGridView With {.Location = New Point(10, 35), .Size = New Size(560, 380), .ReadOnly = True,
        .AllowUserToAddRows = False, .SelectionMode = DataGridViewSelectionMode.FullRowSelect, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
    Friend WithEvents Button1 As New Button With {.Text = "Cerrar", .Location = New Point(470, 425), .Size = New Size(100, 30)}

    Public Sub New()
        Text = "Carta"
        ClientSize = New Size(580, 465)
        StartPosition = FormStartPosition.CenterScreen
        Controls.AddRange({Label1, comedor, Label2, nmesa, DataGridView1, Button1})
        CancelButton = Button1
    End Sub

    Private Sub Carta_Virtual_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        DataGridView1.DataSource = Form1.tabla_sql("SELECT ID, descripcion, descripcion_alta FROM ARTICULOS WHERE mostrar_en_carta_virtual = @p0 ORDER BY descripcion", "1")
    End Sub

    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        TPV.cargar_Datos_art(DataGridView1.Rows(e.RowIndex).Cells("ID").Value.ToString, "TPV")
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Hide()
    End Sub
End Class
