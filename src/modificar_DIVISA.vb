' Edits a currency's description and symbol, then saves them to the DIVISAS table through Form1's
' shared MySQL connection. After a successful update, it tells the user in their language, reloads
' Form1's currency list and hides itself. The other button hides the form without saving.
Imports MySql.Data.MySqlClient

Public Class MODIFICAR_DIVISA


    Private Sub MODIFICAR_DIVISA_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        ' An empty description blocks the save; messages pick their language from
        ' My.Settings.idioma, and any unlisted value falls back to Spanish.
        If div.Text = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Por favor introduzca una descripcion.")
                Case "2"
                    MsgBox("S'il vous plaît entrer une description.")
                Case "3"
                    MsgBox("Please enter a description.")
                Case Else
                    MsgBox("Por favor introduzca una descripcion.")
            End Select
        Else
            Dim codn As String

            codn = cod_div.Text

            ' Strips up to three leading zeros from the code to get the row ID, e.g. "0042"
            ' becomes "042", then "42"; "0000" reaches "0" and is rejected.
            If Mid(codn, 1, 1) = 0 Then
                codn = Mid(codn, 2, 3)
                If Mid(codn, 1, 1) = 0 Then
                    codn = Mid(codn, 2, 2)
                    If Mid(codn, 1, 1) = 0 Then
                        codn = Mid(codn, 2, 1)
                        If Mid(codn, 1, 1) = 0 Then
                            Select Case My.Settings.idioma
                                Case "1"
                                    MsgBox("Introduzca un codigo de divisa valido")
                                Case "2"
                                    MsgBox("Entrez un code devise valide")
                                Case "3"
                                    MsgBox("Enter a valid currency code")
                                Case Else
                                    MsgBox("Introduzca un codigo de divisa valido")
                            End Select
                            Exit Sub
                        End If
                    End If
                End If
            Else

            End If
            ' Closing first means Open below does not meet an already-open shared connection.
            If Form1.dbCon IsNot Nothing Then
                Form1.dbCon.Close()
            End If
            Try
                Form1.dbCon.Open()
                Using com3 As New MySqlCommand
                    com3.CommandText = "uPDAte DIVISAS set descripcion= @descripcion, simbolo = @simbolo Where ID = @id"
                    com3.Parameters.AddWithValue("@descripcion", Me.div.Text)
                    com3.Parameters.AddWithValue("@simbolo", simbolo_divisa.Text)
                    com3.Parameters.AddWithValue("@id", codn)
                    com3.CommandType = CommandType.Text
                    com3.Connection = Form1.dbCon
                    com3.ExecuteNonQuery()
                End Using
            Catch ex As Exception
                MsgBox(ex.Message)
                ' Leaving here skips the success message and list reload; Finally still closes the
                ' connection.
                Exit Sub
            Finally
                Form1.dbCon.Close()
            End Try
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Cambios Guardados")
                Case "2"
                    MsgBox("Changements sauvegardés")
                Case "3"
                    MsgBox("Changes Saved")
                Case Else
                    MsgBox("Cambios Guardados")
            End Select
            ' Reloads Form1's currency list so it shows the edited row.
            Form1.llenar_DIVISAS_divisa_Cuadro()
            Me.Hide()
        End If
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Me.Hide()
    End Sub
End Class
