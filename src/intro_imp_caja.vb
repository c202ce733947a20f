''' <summary>
''' Cash in the drawer at the cash count: TextBox1 holds the amount the coin and note count
''' (Conteo_monedas_billeteas_Arqueo) passes on; the cash count reads it from there.
''' </summary>
Public Class intro_imp_caja
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox1 As New TextBox With {.Location = New Point(20, 40), .Width = 160, .Text = "0,00"}
    Friend WithEvents Button1 As New Button With {.Location = New Point(190, 38), .Text = "Aceptar"}

    Public Sub New()
        Text = "     Importe en caja"
        ClientSize = New Size(290, 90)
        Controls.Add(New Label With {.Location = New Point(20, 15), .AutoSize = True, .Text = "Importe en metálico en la caja"})
        Controls.Add(TextBox1)
        Controls.Add(Button1)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Hide()
    End Sub
End Class
