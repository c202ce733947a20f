''' <summary>
''' Edits the selected line of the open ticket: TPV fills Desc, cant, importe and t_iva (the line's
''' tax type id) and shows this window; Aceptar stores the new quantity and amount through
''' TPV.modificar_linea.
''' </summary>
Public Class mod_lin
    Inherits Form

    Friend WithEvents Desc As New Label With {.Location = New Point(10, 10), .Size = New Size(380, 20), .Font = New Font("Arial", 11, FontStyle.Bold)}
    Friend WithEvents Label1 As New Label With {.Text = "Cantidad", .Location = New Point(10, 40), .AutoSize = True}
    Friend WithEvents cant As New TextBox With {.Location = New Point(10, 60), .Width = 120}
    Friend WithEvents Label2 As New Label With {.Text = "Importe", .Location = New Point(150, 40), .AutoSize = True}
    Friend WithEvents importe As New TextBox With {.Location = New Point(150, 60), .Width = 120}
    Friend WithEvents t_iva As New Label With {.Visible = False}
    Friend WithEvents Button1 As New Button With {.Text = "Aceptar", .Location = New Point(10, 100), .Size = New Size(100, 30)}
    Friend WithEvents Button2 As New Button With {.Text = "Cancelar", .Location = New Point(120, 100), .Size = New Size(100, 30)}

    Public Sub New()
        Text = "Modificar linea"
        ClientSize = New Size(400, 145)
        StartPosition = FormStartPosition.CenterScreen
        Controls.AddRange({Desc, Label1, cant, Label2, importe, t_iva, Button1, Button2})
        AcceptButton = Button1
        CancelButton = Button2
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Hide()
        TPV.modificar_linea()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Hide()
    End Sub
End Class
