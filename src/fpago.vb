''' <summary>
''' Payment choice when a ticket is closed without cash handed over: Button3 pays in cash (the cash
''' window metalico, as the sales screen does for cash), Button5 by card (the ticket is closed for
''' its total with payment "Tarjeta"), Button7 in cash through the cash machine (enabled instead of
''' Button3 when the cash machine is in use; it goes through the same cash window).
''' </summary>
Public Class fpago
    Inherits Form

    Friend WithEvents Label1 As New Label With {.Text = "Forma de pago", .Location = New Point(10, 10), .AutoSize = True, .Font = New Font("Arial", 12, FontStyle.Bold)}
    Friend WithEvents Button3 As New Button With {.Text = "Pago en Efectivo", .Location = New Point(10, 40), .Size = New Size(250, 50)}
    Friend WithEvents Button5 As New Button With {.Text = "Pago con Tarjeta Credito", .Location = New Point(10, 95), .Size = New Size(250, 50)}
    Friend WithEvents Button7 As New Button With {.Text = "Pago en Efectivo (Cajero)", .Location = New Point(10, 150), .Size = New Size(250, 50), .Enabled = False}
    Friend WithEvents Button1 As New Button With {.Text = "Cancelar", .Location = New Point(10, 210), .Size = New Size(250, 35)}

    Public Sub New()
        Text = "Forma de pago"
        ClientSize = New Size(270, 255)
        StartPosition = FormStartPosition.CenterScreen
        Controls.AddRange({Label1, Button3, Button5, Button7, Button1})
        CancelButton = Button1
    End Sub

    Private Sub pago_efectivo()
        Hide()
        TPV.formapago.Text = "Contado"
        TPV.tipooperacion.Text = "Venta"
        metalico.fp1.Text = "Contado"
        metalico.fp2.Text = ""
        metalico.Button1.Visible = True
        metalico.Button2.Visible = False
        metalico.impt.Text = TPV.total.Text
        metalico.impfp1.Text = "0"
        metalico.impfp2.Text = "0"
        metalico.impe.Text = "0"
        metalico.impp.Text = Math.Round(CDbl(TPV.total.Text), 2)
        If TPV.codcli.Text = "" Or TPV.codcli.Text = "0" Or TPV.codcli.Text = "----" Then
            metalico.codcli.Text = "0"
            metalico.cli.Text = "Contado"
        Else
            metalico.codcli.Text = TPV.codcli.Text
            metalico.cli.Text = TPV.cliente.Text
        End If
        metalico.ShowDialog()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        pago_efectivo()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        pago_efectivo()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Hide()
        TPV.formapago.Text = "Tarjeta"
        TPV.tipooperacion.Text = "Venta"
        TPV.Cantidad.Text = TPV.total.Text
        metalico.impfp1.Text = TPV.total.Text
        metalico.impfp2.Text = "0"
        TPV.pasar_lineas_temporales_Afinales(True)
        If My.Settings.controlar_stock = "1" Then TPV.pasar_scan_temporales_Afinales()
        TPV.cerrar_ticket_me()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Hide()
    End Sub
End Class
