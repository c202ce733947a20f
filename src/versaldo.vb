''' <summary>
''' Small dialog that hides itself on every button; two buttons also set TPV.formapago to "---" and
''' TPV.tipooperacion to "Comprobacion" before calling TPV.ident_huella or TPV.ident_tarj.
''' </summary>
Public Class versaldo

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Hide()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Both TPV fields are set before ident_huella runs, so that call sees the Comprobacion
        ' operation.
        Me.Hide()
        TPV.formapago.Text = "---"
        TPV.tipooperacion.Text = "Comprobacion"
        TPV.ident_huella()
    End Sub
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Hide()
        TPV.formapago.Text = "---"
        TPV.tipooperacion.Text = "Comprobacion"
        TPV.ident_tarj()
    End Sub

    Private Sub Panel2_Paint(sender As Object, e As PaintEventArgs) Handles Panel2.Paint

    End Sub

    Private Sub GroupBox1_Enter(sender As Object, e As EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub
End Class
