''' <summary>
''' Data-entry dialog: entdatos copies the text of a box of the calling form into TextBox1, lets
''' the user type (or swipe a card) and, on Aceptar, writes the text back into that box.
''' modo_numeros limits the keys to numbers; tipo 1 masks the text (identification numbers).
''' </summary>
Public Class entrdat
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As Label
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button

    Public modo_numeros As Boolean

    Public Sub New()
        Label1 = New Label With {.Location = New Point(12, 9), .Size = New Size(420, 40)}
        TextBox1 = New TextBox With {.Location = New Point(12, 55), .Size = New Size(420, 26)}
        Button1 = New Button With {.Location = New Point(250, 95), .Size = New Size(88, 30), .Text = "Aceptar", .DialogResult = DialogResult.OK}
        Button2 = New Button With {.Location = New Point(344, 95), .Size = New Size(88, 30), .Text = "Cancelar", .DialogResult = DialogResult.Cancel}
        Controls.AddRange(New Control() {Label1, TextBox1, Button1, Button2})
        AcceptButton = Button1
        CancelButton = Button2
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        ClientSize = New Size(444, 135)
        Text = "Introducir datos"
    End Sub

    Public Sub entdatos(ByVal destino As Control, ByVal formulario As Form, ByVal tipo As Integer)
        TextBox1.Text = destino.Text
        TextBox1.PasswordChar = If(tipo = 1, "*"c, Nothing)
        TextBox1.SelectAll()
        ' Callers make the dialog transparent (Opacity 0) while the window that follows an entry opens; it shows again for the next entry.
        Opacity = 1
        If ShowDialog() = DialogResult.OK Then
            destino.Text = TextBox1.Text
        End If
        TextBox1.PasswordChar = Nothing
    End Sub

    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox1.KeyPress
        If modo_numeros AndAlso Modsolonumeros.SoloNumeros(Asc(e.KeyChar)) = 0 Then e.Handled = True
    End Sub
End Class
