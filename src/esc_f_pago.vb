''' <summary>
''' Asks for the payment method when a ticket is about to be stored without one: the chosen method
''' goes into TPV.formapago (and the operation type "Venta" when it is blank).
''' </summary>
Public Class esc_f_pago
    Inherits Form

    Friend WithEvents Label1 As New Label With {.Text = "Elija la forma de pago", .Location = New Point(10, 10), .AutoSize = True}
    Friend WithEvents Button1 As New Button With {.Text = "Contado", .Location = New Point(10, 35), .Size = New Size(200, 45)}
    Friend WithEvents Button2 As New Button With {.Text = "Tarjeta", .Location = New Point(10, 85), .Size = New Size(200, 45)}

    Public Sub New()
        Text = "Forma de pago"
        ClientSize = New Size(220, 140)
        StartPosition = FormStartPosition.CenterScreen
        Controls.AddRange({Label1, Button1, Button2})
    End Sub

    Private Sub elegir(ByVal forma As String)
        TPV.formapago.Text = forma
        If Trim(TPV.tipooperacion.Text) = "" Then TPV.tipooperacion.Text = "Venta"
        Hide()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        elegir("Contado")
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        elegir("Tarjeta")
    End Sub
End Class
