''' <summary>
''' Adds a relation: guardep rejects an empty description, otherwise delegates saving to
''' Form1.nuevA_RELACION, clears the field, hides the form and reloads Form1's relations grid.
''' </summary>
Public Class ALTA_RELACION
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub

    Private Sub guardep_Click(sender As System.Object, e As System.EventArgs) Handles guardep.Click
        ' An empty description aborts the save with a message in the idioma language; unknown
        ' settings fall back to Spanish.
        If (descdepartamento.Text = "") Then
            Select Case My.Settings.idioma
                Case "1"
                    Form1.Msg_temp(5, "Introduzca Descripcion, por favor", "", 2)
                Case "2"
                    Form1.Msg_temp(5, "Entrez description, s'il vous plaît", "", 2)
                Case "3"
                    Form1.Msg_temp(5, "Enter description, please", "", 2)
                Case Else
                    Form1.Msg_temp(5, "Introduzca Descripcion, por favor", "", 2)

            End Select
            Return
        End If

        Form1.nuevA_RELACION()
        descdepartamento.Text = ""
        Me.Hide()
        Form1.showgrid_relaciones()


    End Sub


End Class
