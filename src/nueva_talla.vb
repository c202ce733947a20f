Public Class nueva_talla
    Private Sub guardep_Click(sender As Object, e As EventArgs) Handles guardep.Click


        ' An empty description blocks saving. Unknown idioma values fall back to the Spanish
        ' message.
        If descdepartamento.Text = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    Form1.Msg_temp(5, "Introduzca Descripcion de la talla, por favor", "", 2)
                Case "2"
                    Form1.Msg_temp(5, "Entrez description s'il vous plaît", "", 2)
                Case "3"
                    Form1.Msg_temp(5, "Enter description, please", "", 2)
                Case Else
                    Form1.Msg_temp(5, "Introduzca Descripcion, por favor", "", 2)
            End Select
        Else
            Form1.nuevatalla()
            ' Fields are cleared after Form1.nuevatalla and before hiding, so the reused form
            ' reopens empty.
            cod.Text = "0"
            descdepartamento.Text = ""
            Me.Hide()
            Form1.showgrid_TALLAS()
        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub

End Class
