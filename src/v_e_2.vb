''' <summary>
''' Handles clicks on Label2 with an empty handler, so clicking changes nothing.
''' </summary>
Public Class v_e_2
    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

    End Sub
End Class
