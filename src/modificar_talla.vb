''' <summary>
''' Saves a size through Form1.guardartalla with cod's text, then reloads the sizes grid so it shows
''' the saved change, and hides; cancel only hides.
''' </summary>
Public Class modificar_talla
    Private Sub Button2_Click(sender As Object, e As System.EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub

    Private Sub guardep_Click(sender As Object, e As System.EventArgs) Handles guardep.Click
        Call Form1.guardartalla(cod.Text())
        Call Form1.showgrid_TALLAS()
        Me.Hide()
    End Sub
End Class
