''' <summary>
''' Manager check: comprobar_encargado asks for a waiter's card number or password (table
''' CAMAREROS, active ones) and writes the answer into the caller's control: "E" when that waiter
''' is a manager (encargado = '1'), "N" otherwise or when cancelled.
''' </summary>
Public Class IDentificacion_encargado
    Inherits Form

    Friend WithEvents Label1 As New Label With {.Text = "IDENTIFICACION DE ENCARGADO - Pase la Tarjeta o teclee su numero", .Location = New Point(10, 10), .AutoSize = True}
    Friend WithEvents TextBox1 As New TextBox With {.Location = New Point(10, 35), .Width = 300, .PasswordChar = "*"c}
    Friend WithEvents Button1 As New Button With {.Text = "Aceptar", .Location = New Point(10, 70), .Size = New Size(100, 30)}
    Friend WithEvents Button2 As New Button With {.Text = "Cancelar", .Location = New Point(120, 70), .Size = New Size(100, 30)}

    Public Sub New()
        Text = "Encargado"
        ClientSize = New Size(420, 110)
        StartPosition = FormStartPosition.CenterScreen
        Controls.AddRange({Label1, TextBox1, Button1, Button2})
        AcceptButton = Button1
        CancelButton = Button2
    End Sub

    ''' <summary>Asks for the manager and puts "E" or "N" in destino.Text.</summary>
    Public Sub comprobar_encargado(ByVal destino As Control, ByVal formulario As Form, ByVal tipo As Integer)
        TextBox1.Text = ""
        Dim respuesta As String = "N"
        If ShowDialog(formulario) = DialogResult.OK AndAlso TextBox1.Text <> "" Then
            For Each fila As DataRow In Form1.tabla_sql("SELECT encargado FROM CAMAREROS WHERE activo = '1' AND (n_tarjeta = @p0 OR password = @p0)", TextBox1.Text).Rows
                If fila("encargado").ToString = "1" Then respuesta = "E"
            Next
        End If
        TextBox1.Text = ""
        destino.Text = respuesta
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        DialogResult = DialogResult.OK
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        DialogResult = DialogResult.Cancel
    End Sub
End Class
