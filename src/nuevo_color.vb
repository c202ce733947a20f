Public Class nuevo_color

    Private Sub guardep_Click(sender As Object, e As EventArgs) Handles guardep.Click
        If descdepartamento.Text = "" Then
            ' Any other language setting falls back to the Spanish message.
            Select Case My.Settings.idioma
                Case "1"
                    Form1.Msg_temp(5, "Introduzca Descripcion de la color, por favor", "", 2)
                Case "2"
                    Form1.Msg_temp(5, "Entrez description s'il vous plaît", "", 2)
                Case "3"
                    Form1.Msg_temp(5, "Enter description, please", "", 2)
                Case Else
                    Form1.Msg_temp(5, "Introduzca Descripcion, por favor", "", 2)
            End Select
        Else
            Form1.nuevocolor()
            ' The form is only hidden, never closed, so fields are reset here for the next time it
            ' opens.
            cod.Text = "0"
            descdepartamento.Text = ""
            Me.Hide()
            Form1.showgrid_COLORES()

        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub
End Class
