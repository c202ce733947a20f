' Stand-in for the proximity card reader on a serial port (not on this machine): a small window in
' which the card number is typed as the reader would send it. Enter identifies the customer by
' that card for the sale, as a card read by the reader does.
Public Class lee_t_prox_com
    Inherits Form

    Friend WithEvents Label1 As New Label With {.Text = "Acerque la tarjeta al lector", .Location = New Point(10, 10), .AutoSize = True}
    Friend WithEvents TextBox1 As New TextBox With {.Location = New Point(10, 35), .Width = 300}
    Friend WithEvents Button1 As New Button With {.Text = "Cerrar", .Location = New Point(10, 70), .Size = New Size(100, 30)}

    Public Sub New()
        Text = "Lector de proximidad"
        ClientSize = New Size(330, 110)
        StartPosition = FormStartPosition.CenterScreen
        TopMost = True
        Controls.AddRange({Label1, TextBox1, Button1})
        CancelButton = Button1
    End Sub

    ''' <summary>Starts a reading: clears the number and waits for the card.</summary>
    Public Sub iniciar_todo()
        TextBox1.Text = ""
        TextBox1.Focus()
    End Sub

    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        e.SuppressKeyPress = True
        Dim tarjeta As String = Trim(TextBox1.Text)
        If tarjeta = "" Then Exit Sub
        Hide()
        TPV.formapago.Text = "Tarjeta"
        TPV.tipooperacion.Text = "ident_piti"
        Form1.identificacion_cliente_TARJETA(tarjeta)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Hide()
    End Sub
End Class
