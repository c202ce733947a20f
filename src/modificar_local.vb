''' <summary>
''' Lets the user save a local's code and description. The description must be filled in first, and
''' any error message uses the language set in My.Settings.idioma. Up to three leading zeros are
''' then removed from the code before it is passed to Form1, which saves it and refreshes its grid.
''' The form is hidden afterwards.
''' </summary>
Public Class modificar_local


    ''' <summary>
    ''' Hides the form rather than closing it, so the form and its field values remain.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub

    Private Sub guardep_Click(sender As Object, e As EventArgs) Handles guardep.Click
        If local.Text = "" Then
            ' "1" shows Spanish, "2" French and "3" English; any other value falls back to
            ' Spanish.
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Introduzca Descripcion del Local, por favor")
                Case "2"
                    MsgBox("Entrez description de l'entreprise, s'il vous plaît")
                Case "3"
                    MsgBox("Enter business description, please")
                Case Else
                    MsgBox("Introduzca Descripcion del Local, por favor")

            End Select
            Exit Sub
        End If
        Dim cod As String
        cod = cod_local.Text
        ' Each level drops one leading zero, assuming a four-character code: "0042" becomes "042"
        ' and then "42", where "4" stops the loop. "0000" reaches "0" and is rejected.
        If Mid(cod, 1, 1) = 0 Then
            cod = Mid(cod, 2, 3)
            If Mid(cod, 1, 1) = 0 Then
                cod = Mid(cod, 2, 2)
                If Mid(cod, 1, 1) = 0 Then
                    cod = Mid(cod, 2, 1)
                    If Mid(cod, 1, 1) = 0 Then
                        Select Case My.Settings.idioma
                            Case "1"
                                MsgBox("Introduzca un codigo de Local valido")
                            Case "2"
                                MsgBox("Entrez un code valide local")
                            Case "3"
                                MsgBox("Enter a valid local code")
                            Case Else
                                MsgBox("Introduzca un codigo de Local valido")

                        End Select

                        Exit Sub
                    End If
                End If
            End If
        End If
        ' Form1 gets the code only after its zeros are removed, and its grid is refreshed before
        ' this form hides.
        Form1.guardardepartamento(cod)
        Form1.showgrid2()
        Me.Hide()

    End Sub

    Private Sub modificar_local_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
