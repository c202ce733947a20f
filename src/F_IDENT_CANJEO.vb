''' <summary>
''' Starts a points redemption by identifying the customer in one of three ways. Each of the first
''' three buttons sets TPV's payment method to "PUNTOS" and its operation type to "ident_CANJEO",
''' then calls TPV.ident_huella, calls canjeO_puntos.ident_tarj, or opens busqu_cli. The fourth
''' button only hides the form.
''' </summary>
Public Class F_IDENT_CANJEO

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Hide()
        TPV.formapago.Text = "PUNTOS"
        TPV.tipooperacion.Text = "ident_CANJEO"
        Call TPV.ident_huella()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Hide()
        TPV.formapago.Text = "PUNTOS"
        TPV.tipooperacion.Text = "ident_CANJEO"
        Call canjeO_puntos.ident_tarj()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        TPV.formapago.Text = "PUNTOS"
        TPV.tipooperacion.Text = "ident_CANJEO"
        ' ShowDialog blocks, so this form stays visible until busqu_cli closes; the other buttons
        ' hide it first.
        busqu_cli.ShowDialog()
        Me.Hide()

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Hide()
    End Sub

    Private Sub Panel2_Paint(sender As Object, e As PaintEventArgs) Handles Panel2.Paint

    End Sub
End Class
