''' <summary>
''' Adds cash to the till: an 'Entrada' row in ANOTACIONES_DE_CAJA (through TPV), with its slip.
''' TextBox1 is the amount, TextBox2 the description.
''' </summary>
Public Class añadir_saldo_caja
    Inherits Form

    Friend WithEvents Label1 As New Label With {.Text = "Importe", .Location = New Point(10, 10), .AutoSize = True}
    Friend WithEvents TextBox1 As New TextBox With {.Location = New Point(10, 30), .Width = 150}
    Friend WithEvents Label2 As New Label With {.Text = "Descripcion", .Location = New Point(10, 60), .AutoSize = True}
    Friend WithEvents TextBox2 As New TextBox With {.Location = New Point(10, 80), .Width = 300}
    Friend WithEvents Button1 As New Button With {.Text = "Aceptar", .Location = New Point(10, 115), .Size = New Size(100, 30)}
    Friend WithEvents Button2 As New Button With {.Text = "Cancelar", .Location = New Point(120, 115), .Size = New Size(100, 30)}

    Public Sub New()
        Text = "Añadir saldo a caja"
        ClientSize = New Size(330, 160)
        StartPosition = FormStartPosition.CenterScreen
        Controls.AddRange({Label1, TextBox1, Label2, TextBox2, Button1, Button2})
        AcceptButton = Button1
        CancelButton = Button2
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Not IsNumeric(TextBox1.Text) Then Exit Sub
        TextBox1.Text = Replace(TextBox1.Text, ".", ",")
        ' The till's balance after this movement (Form1 reads the current one before this window opens).
        Dim saldo As String = Form1.poner_ceros_importes(Math.Round(Form1.saldo_caja_actual + Val(Replace(TextBox1.Text, ",", ".")), 2))
        TPV.añadir_saldo_a_caja(TextBox1.Text, TextBox2.Text, saldo)
        TextBox1.Text = ""
        TextBox2.Text = ""
        Hide()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Hide()
    End Sub
End Class
