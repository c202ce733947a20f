' Copies the quantity typed into cant_ingre straight into TPV.cantpri on every change, and when
' the lote box becomes ticked asks Form1 to show the lot grid for the article code in cod. The
' remaining handlers are empty.
Partial Public Class dat_Art_temp
    Inherits System.Windows.Forms.Form

    Private Sub cant_ingre_TextChanged(sender As System.Object, e As System.EventArgs) Handles cant_ingre.TextChanged
        TPV.cantpri.Text = cant_ingre.Text
    End Sub

    Private Sub lote_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles lote.CheckedChanged
        ' Unticking does nothing, so the grid is requested only on the change to checked.
        If lote.Checked Then
            Form1.showgrid_lote_temp_art(cod.Text)
        End If
    End Sub

    Private Sub c1_TextChanged(sender As System.Object, e As System.EventArgs) Handles c1.TextChanged

    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub Label31_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub posicion_TextChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub dat_Art_temp_Load(sender As System.Object, e As System.EventArgs)
    End Sub

End Class
