''' <summary>
''' Customer data from the sales screen: Button1 registers a new customer, Button2 opens the
''' customer list (listclie, whose print button the caller has enabled when a printer is set).
''' The caller puts the sale back on the default customer when this window closes.
''' </summary>
Public Class moddat
    Inherits Form

    Friend WithEvents Button1 As New Button With {.Text = "Alta de cliente", .Location = New Point(10, 10), .Size = New Size(200, 45)}
    Friend WithEvents Button2 As New Button With {.Text = "Listado de clientes", .Location = New Point(10, 60), .Size = New Size(200, 45)}
    Friend WithEvents Button3 As New Button With {.Text = "Cerrar", .Location = New Point(10, 110), .Size = New Size(200, 35)}

    Public Sub New()
        Text = "Clientes"
        ClientSize = New Size(220, 155)
        StartPosition = FormStartPosition.CenterScreen
        Controls.AddRange({Button1, Button2, Button3})
        CancelButton = Button3
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        CLIENTES.alta_Cliente()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        listclie.ShowDialog()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Hide()
    End Sub
End Class
