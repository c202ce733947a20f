''' <summary>
''' Sets the till's cash balance (the opening amount the cash count subtracts). TextBox1 keeps the
''' balance for the count ticket; Aceptar records it in ANOTACIONES_DE_CAJA through TPV.
''' </summary>
Public Class anot_ini
    Inherits Form

    Friend WithEvents Label1 As New Label With {.Text = "Saldo de caja", .Location = New Point(10, 10), .AutoSize = True}
    Friend WithEvents TextBox1 As New TextBox With {.Text = "0", .Location = New Point(10, 30), .Width = 150}
    Friend WithEvents Label2 As New Label With {.Text = "Descripcion", .Location = New Point(10, 60), .AutoSize = True}
    Friend WithEvents TextBox2 As New TextBox With {.Location = New Point(10, 80), .Width = 300}
    Friend WithEvents Button1 As New Button With {.Text = "Aceptar", .Location = New Point(10, 115), .Size = New Size(100, 30)}
    Friend WithEvents Button2 As New Button With {.Text = "Cancelar", .Location = New Point(120, 115), .Size = New Size(100, 30)}

    Public Sub New()
        Text = "Saldo de caja"
        ClientSize = New Size(330, 160)
        StartPosition = FormStartPosition.CenterScreen
        Controls.AddRange({Label1, TextBox1, Label2, TextBox2, Button1, Button2})
        AcceptButton = Button1
        CancelButton = Button2
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Not IsNumeric(TextBox1.Text) Then Exit Sub
        TextBox1.Text = Replace(TextBox1.Text, ".", ",")
        TPV.ESTABLECER_saldo_a_caja(TextBox1.Text, TextBox2.Text, TextBox1.Text)
        Hide()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Hide()
    End Sub
End Class
