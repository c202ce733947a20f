''' <summary>
''' Dialog whose save button passes the code box text to Form1.guardarcolor, refreshes Form1's
''' colour grid, then hides.
''' </summary>
Public Class modificar_Color
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub
    Private Sub guardep_Click(sender As Object, e As EventArgs) Handles guardep.Click
        Form1.guardarcolor(cod.Text)
        Form1.showgrid_COLORES()
        Me.Hide()
    End Sub
End Class
