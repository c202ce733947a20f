''' <summary>
''' Edits a ticket line: one button derives the pre-tax amount from the taxed amount and tax rate,
''' another sends the edited values to TPV and refreshes the ticket list, and a third hides the
''' form.
''' </summary>
Public Class Mod_lin_2


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        TPV.modificar_linea_2(cant.Text, importe.Text, ID_linea.Text, importe_siva.Text, iva.SelectedIndex)
        cant.Text = ""
        importe.Text = ""
        entrdat.modo_numeros = False
        Modtick.llenar_ltickect()
        Me.Hide()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If importe.Text = "" Then
            importe.Text = "0"
        End If

        Dim biva As String

        ' Pads a one-digit rate so that "4" gives the divisor "1,04" rather than "1,4".
        If Len(Me.iva.Text) = 1 Then
            biva = "0" & Me.iva.Text
        Else
            biva = Me.iva.Text
        End If

        Dim base As String

        base = "1," & biva

        Dim base_iva As String

        Dim importe_num As Double
        Dim divisor As Double

        If Not Double.TryParse(Me.importe.Text, importe_num) OrElse Not Double.TryParse(base, divisor) Then
            Exit Sub
        End If

        ' For example, importe 121 at rate 21 gives 121 / 1,21 = 100; a failed parse exits earlier
        ' and leaves importe_siva unchanged.
        base_iva = Math.Round(importe_num / divisor, 2)

        base_iva = Form1.poner_ceros_importes(base_iva)

        Me.importe_siva.Text = base_iva
    End Sub
End Class
