Imports MySql.Data.MySqlClient
Public Class modificar_pais


    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If pais.Text = "" Then
            ' The language setting picks the message text: "1" Spanish, "2" French, "3" English,
            ' and any other value falls back to Spanish.
            Select Case My.Settings.idioma
                Case "1" : MsgBox("Por favor introduzca una descripcion.")
                Case "2" : MsgBox("S'il vous plaît entrer une description.")
                Case "3" : MsgBox("Please enter a description.")
                Case Else : MsgBox("Por favor introduzca una descripcion.")
            End Select

        Else
            Dim q As String = cod_pais.Text
            ' Up to three leading zeros are stripped so the code matches the row ID; for example
            ' "007" becomes "07" and then "7". A code that is still "0" after three strips, such
            ' as "0000", is rejected.
            If Mid(q, 1, 1) = 0 Then
                q = Mid(q, 2, 3)
                If Mid(q, 1, 1) = 0 Then
                    q = Mid(q, 2, 2)
                    If Mid(q, 1, 1) = 0 Then
                        q = Mid(q, 2, 1)
                        If Mid(q, 1, 1) = 0 Then
                            Select Case My.Settings.idioma
                                Case "1" : MsgBox("Introduzca un codigo de pais valido")
                                Case "2" : MsgBox("Entrez un code de pays valide")
                                Case "3" : MsgBox("Enter a valid country code")
                                Case Else : MsgBox("Introduzca un codigo de pais valido")
                            End Select

                            Exit Sub
                        End If
                    End If
                End If
            End If

            ' The shared connection is closed first so the Open below starts from a closed state.
            If Form1.dbCon IsNot Nothing Then
                Form1.dbCon.Close()
            End If

            Form1.dbCon.Open()

            ' Finally closes the connection even if the update throws; in that case the
            ' confirmation, list refresh and hide do not run.
            Try
            Using dbCmd As MySqlCommand = New MySqlCommand()
            dbCmd.CommandText = "uPDAte PAISES set descripcion= @descripcion Where ID = @id"
            dbCmd.Parameters.AddWithValue("@descripcion", pais.Text)
            ' The ID is bound as the stripped string, not converted to a number.
            dbCmd.Parameters.AddWithValue("@id", q)

            dbCmd.CommandType = CommandType.Text
            dbCmd.Connection = Form1.dbCon
            dbCmd.ExecuteNonQuery()
            End Using
            Finally
            Form1.dbCon.Close()
            End Try

            Select Case My.Settings.idioma
                Case "1" : MsgBox("Cambios Guardados")
                Case "2" : MsgBox("Changements sauvegardés")
                Case "3" : MsgBox("Changes Saved")
                Case Else : MsgBox("Cambios Guardados")
            End Select
            ' Reloads the country list on Form1 so it shows the new description.
            Form1.llenar_PAISES_PAISES()
            Me.Hide()

        End If
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' Cancel hides the form without saving anything.
        Me.Hide()
    End Sub

    Private Sub modificar_pais_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
