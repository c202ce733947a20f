''' <summary>
''' Renames the texts printed on the ticket (the TP_… settings): one row per text, the second
''' column editable; Guardar stores them in the settings.
''' </summary>
Public Class renombrar_campos_ticket
    Inherits Form

    Private Shared ReadOnly campos As String() = {"TP_tpv_n", "TP_NIF", "TP_Telefono", "TP_le_atendio", "TP_cliente", "TP_contado", "TP_Articulo", "TP_cant",
        "TP_importe", "TP_importe_sin_descuento", "TP_dto", "TP_importe_Ahorrado", "TP_dto_de_lineas", "TP_dto_maximo", "TP_importe_ahorrado_en_dto_linea",
        "TP_importe_sin_dto_de_lineas", "TP_saldo", "TP_consiguio", "TP_puntos_con_la_compra_Actual", "TP_saldo_Actual", "TP_puntos", "TP_total_importe",
        "TP_importe_entregado", "TP_vueltas", "TP_IVA_incluido"}

    Friend WithEvents DataGridView1 As New DataGridView With {.Location = New Point(10, 10), .Size = New Size(520, 400), .AllowUserToAddRows = False,
        .AllowUserToDeleteRows = False, .AutoSizeColumnsMode = DataGridViewAutoSizeColumnsMode.Fill}
    Friend WithEvents Button1 As New Button With {.Text = "Guardar", .Location = New Point(320, 420), .Size = New Size(100, 30)}
    Friend WithEvents Button2 As New Button With {.Text = "Cerrar", .Location = New Point(430, 420), .Size = New Size(100, 30)}

    Public Sub New()
        Text = "Textos del ticket"
        ClientSize = New Size(540, 460)
        StartPosition = FormStartPosition.CenterScreen
        Controls.AddRange({DataGridView1, Button1, Button2})
        CancelButton = Button2
        DataGridView1.Columns.Add("campo", "Campo")
        DataGridView1.Columns.Add("texto", "Texto en el ticket")
        DataGridView1.Columns("campo").ReadOnly = True
    End Sub

    Private Sub renombrar_campos_ticket_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        DataGridView1.Rows.Clear()
        For Each campo In campos
            DataGridView1.Rows.Add(campo, My.Settings.Item(campo))
        Next
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        DataGridView1.EndEdit()
        For Each fila As DataGridViewRow In DataGridView1.Rows
            My.Settings.Item(fila.Cells(0).Value.ToString) = If(fila.Cells(1).Value, "").ToString
        Next
        My.Settings.Save()
        Hide()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Hide()
    End Sub
End Class
