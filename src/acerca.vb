''' <summary>
''' Button31 hides this form without closing it.
''' </summary>
Public Class acerca

    Private Sub Button31_Click(sender As Object, e As EventArgs) Handles Button31.Click
        Me.Hide()
    End Sub
End Class
