''' <summary>
''' Edits a relation record in a dialog. Saving requires a non-empty description field; otherwise it
''' shows a message in the language set by My.Settings.idioma, falling back to Spanish for unknown
''' values. Valid input goes to Form1.guardar_cambios_relacion with cod_local's text, then the
''' relations grid reloads before the form hides.
''' </summary>
Public Class modificar_relacion
    Private Sub Button2_Click(sender As Object, e As System.EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub

    Private Sub guardep_Click(sender As Object, e As System.EventArgs) Handles guardep.Click
        If local.Text = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Introduzca Descripcion, por favor")
                Case "2"
                    MsgBox("Entrez description, s'il vous plaît")
                Case "3"
                    MsgBox("Enter description, please")
                Case Else
                    MsgBox("Introduzca Descripcion, por favor")

            End Select
        Else
            Call Form1.guardar_cambios_relacion(cod_local.Text)
            Call Form1.showgrid_relaciones()
            Me.Hide()
        End If
    End Sub
End Class
