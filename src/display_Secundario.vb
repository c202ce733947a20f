''' <summary>
''' Subscribes to its base class's Load and Move events with empty handlers, so it adds no behavior
''' of its own.
''' </summary>
Public Class display_Secundario

    Private Sub display_Secundario_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub

    Private Sub display_Secundario_Move(sender As Object, e As EventArgs) Handles MyBase.Move

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)

    End Sub
End Class
