''' <summary>
''' Small always-on-top window shown while the sales screen is minimised (option "ventana
''' emergente"): Button1 brings the sales screen back; Button4 and Button5 (shown only with the np
''' setting) open the customer windows. Its position is kept in V_E_X / V_E_Y.
''' </summary>
Public Class Ventana_emergente
    Inherits Form

    Friend WithEvents Button1 As New Button With {.Text = "TPV", .Location = New Point(5, 5), .Size = New Size(90, 40)}
    Friend WithEvents Button4 As New Button With {.Text = "Clientes", .Location = New Point(100, 5), .Size = New Size(90, 40)}
    Friend WithEvents Button5 As New Button With {.Text = "Lista clientes", .Location = New Point(195, 5), .Size = New Size(90, 40)}

    Public Sub New()
        Text = "TPV"
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        StartPosition = FormStartPosition.Manual
        ShowInTaskbar = False
        ClientSize = New Size(290, 50)
        Controls.AddRange({Button1, Button4, Button5})
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        TPV.Show()
        TPV.WindowState = FormWindowState.Maximized
        TPV.BringToFront()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        CLIENTES.Show()
        CLIENTES.BringToFront()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        listclie.Show()
        listclie.BringToFront()
    End Sub

    Private Sub Ventana_emergente_Move(sender As Object, e As EventArgs) Handles Me.Move
        If Not Visible Then Exit Sub
        My.Settings.V_E_X = Left.ToString
        My.Settings.V_E_Y = Top.ToString
    End Sub
End Class
