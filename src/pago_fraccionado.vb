''' <summary>
''' Split payment: of the total (tot_compra) the part typed in TextBox1 is paid by card and the rest
''' in cash; Aceptar hands both to the cash window metalico (card as second payment "TC"), where
''' the cash is taken and the ticket closed.
''' </summary>
Public Class pago_fraccionado
    Inherits Form

    Friend WithEvents Label1 As New Label With {.Text = "Total", .Location = New Point(10, 10), .AutoSize = True}
    Friend WithEvents tot_compra As New Label With {.Location = New Point(120, 10), .AutoSize = True, .Font = New Font("Arial", 12, FontStyle.Bold)}
    Friend WithEvents Label2 As New Label With {.Text = "Con tarjeta", .Location = New Point(10, 45), .AutoSize = True}
    Friend WithEvents TextBox1 As New TextBox With {.Location = New Point(120, 42), .Width = 120}
    Friend WithEvents Label3 As New Label With {.Text = "En efectivo", .Location = New Point(10, 75), .AutoSize = True}
    Friend WithEvents efectivo As New Label With {.Location = New Point(120, 75), .AutoSize = True}
    Friend WithEvents Button1 As New Button With {.Text = "Aceptar", .Location = New Point(10, 110), .Size = New Size(100, 30)}
    Friend WithEvents Button2 As New Button With {.Text = "Cancelar", .Location = New Point(120, 110), .Size = New Size(100, 30)}

    Public Sub New()
        Text = "Pago fraccionado"
        ClientSize = New Size(260, 150)
        StartPosition = FormStartPosition.CenterScreen
        Controls.AddRange({Label1, tot_compra, Label2, TextBox1, Label3, efectivo, Button1, Button2})
        AcceptButton = Button1
        CancelButton = Button2
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged, tot_compra.TextChanged
        If IsNumeric(TextBox1.Text) And IsNumeric(tot_compra.Text) Then
            efectivo.Text = Form1.poner_ceros_importes(Math.Round(CDbl(tot_compra.Text) - CDbl(TextBox1.Text), 2))
        Else
            efectivo.Text = tot_compra.Text
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Not IsNumeric(TextBox1.Text) Then Exit Sub
        Dim tarjeta As Double = Math.Round(CDbl(TextBox1.Text), 2)
        Hide()
        TPV.formapago.Text = "Contado"
        TPV.tipooperacion.Text = "Venta"
        metalico.fp1.Text = "Contado"
        metalico.fp2.Text = "TC"
        ' The cash is entered as the first amount (the card part is the second), as fpago sets the window.
        metalico.Button1.Visible = True
        metalico.Button2.Visible = False
        metalico.impfp2.Text = Form1.poner_ceros_importes(tarjeta)
        metalico.impt.Text = tot_compra.Text
        metalico.impfp1.Text = "0"
        metalico.impe.Text = Form1.poner_ceros_importes(tarjeta)
        metalico.impp.Text = Math.Round(CDbl(tot_compra.Text) - tarjeta, 2)
        If TPV.codcli.Text = "" Or TPV.codcli.Text = "0" Or TPV.codcli.Text = "----" Then
            metalico.codcli.Text = "0"
            metalico.cli.Text = "Contado"
        Else
            metalico.codcli.Text = TPV.codcli.Text
            metalico.cli.Text = TPV.cliente.Text
        End If
        TextBox1.Text = ""
        metalico.ShowDialog()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Hide()
    End Sub
End Class
