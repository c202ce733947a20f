''' <summary>
''' Opened from upgrade_licencia ("see the differences"): the editions, from the smallest up, and
''' the upgrade prices that upgrade_licencia offers.
''' </summary>
Public Class diferencias_versiones
    Inherits Form

    Friend TextBox1 As New TextBox With {.Multiline = True, .ReadOnly = True, .Dock = DockStyle.Fill, .ScrollBars = ScrollBars.Vertical}
    Friend WithEvents Button1 As New Button With {.Text = "Cerrar", .Dock = DockStyle.Bottom}

    Public Sub New()
        Text = "Diferencias entre versiones"
        ClientSize = New Size(420, 260)
        TextBox1.Text = "Versiones de LANMETO: Free, Basic, Standart y Professional." & vbCrLf & vbCrLf &
                        "Upgrade de Basic a Standart: 156,00 € + IVA" & vbCrLf &
                        "Upgrade de Basic a Professional: 566,00 € + IVA" & vbCrLf &
                        "Upgrade de Standart a Professional: 410,00 € + IVA" & vbCrLf & vbCrLf &
                        "Version actual: " & Form1.tipo_licencia.Text
        Controls.Add(TextBox1)
        Controls.Add(Button1)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Hide()
    End Sub
End Class
