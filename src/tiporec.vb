''' <summary>
''' Choice of top-up from the sales screen: a normal top-up of a customer card (recargarTPV, once
''' the customer is identified) or a free one (recargas_gratuitas). Form1.tipo_rec tells which the
''' caller asks for; it is marked as the default button.
''' </summary>
Public Class tiporec
    Inherits Form

    Friend WithEvents Button1 As New Button With {.Text = "Recarga", .Location = New Point(10, 10), .Size = New Size(200, 45)}
    Friend WithEvents Button2 As New Button With {.Text = "Recarga gratuita", .Location = New Point(10, 60), .Size = New Size(200, 45)}
    Friend WithEvents Button3 As New Button With {.Text = "Cancelar", .Location = New Point(10, 110), .Size = New Size(200, 35)}

    Public Sub New()
        Text = "Tipo de recarga"
        ClientSize = New Size(220, 155)
        StartPosition = FormStartPosition.CenterScreen
        Controls.AddRange({Button1, Button2, Button3})
        CancelButton = Button3
    End Sub

    Private Sub tiporec_Shown(sender As Object, e As EventArgs) Handles Me.Shown
        AcceptButton = If(Form1.tipo_rec = "gratuita", Button2, Button1)
    End Sub

    ''' <summary>The customer is identified by card; the top-up window opens with its balances (TPV.cont_rec, through Form1.CodeSearch).</summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Hide()
        TPV.tipooperacion.Text = "Recarga"
        TPV.ident_tarj()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Hide()
        recargas_gratuitas.ShowDialog()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Hide()
    End Sub
End Class
