''' <summary>
''' Shows help text in a box where every keypress is turned into Chr(0), so typing cannot change it.
''' The button hides the form, which keeps the instance and lets it be shown again.
''' </summary>
Public Class Ayuda

    Private Sub explicacion_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles explicacion.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    Private Sub explicacion_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles explicacion.TextChanged

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Hide()

    End Sub

    Private Sub tema_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tema.Click

    End Sub

    Private Sub Ayuda_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
