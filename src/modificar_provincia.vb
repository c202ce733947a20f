''' <summary>
''' Edits an existing province: the user changes its description and picks a country by typing a
''' four-digit code, choosing a name from the list or using the country dialog, and the save button
''' writes both to the PROVINCIAS row. The code box and name list are kept in step by their change
''' handlers, which call lookups on Form1. The text "0000" marks "no country" and is written when
''' the localized placeholder is selected. Codes are stored with leading zeros removed. Messages
''' follow My.Settings.idioma: "1" Spanish, "2" French, "3" English, and any other value Spanish.
''' </summary>
Public Class modificar_provincia

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' Hides rather than closes, so the form instance and its field values are kept for the
        ' next Show.
        Me.Hide()

    End Sub

    Private Sub cod_pais_TextChanged(sender As Object, e As EventArgs) Handles cod_pais.TextChanged
        ' Acts only on a full four-character code other than "0000". A shorter or longer code, or
        ' "0000", resets the country list to its localized placeholder.
        If Len(cod_pais.Text) = 4 And cod_pais.Text <> "0000" Then
            Dim c As String
            c = cod_pais.Text
            ' Strips up to three leading zeros one at a time. For example, "0042" becomes "042"
            ' and then "42", and stops at the "4". A code reduced to "0" is rejected.
            If Mid(c, 1, 1) = "0" Then
                c = Mid(c, 2, 3)
                If Mid(c, 1, 1) = "0" Then
                    c = Mid(c, 2, 2)
                    If Mid(c, 1, 1) = "0" Then
                        c = Mid(c, 2, 1)
                        If Mid(c, 1, 1) = "0" Then
                            Select Case My.Settings.idioma
                                Case "1"
                                    MsgBox("Introduzca un codigo de pais valido")
                                Case "2"
                                    MsgBox("Entrez un code de pays valide")
                                Case "3"
                                    MsgBox("Enter a valid country code")
                                Case Else
                                    MsgBox("Introduzca un codigo de pais valido")
                            End Select
                            Exit Sub
                        End If
                    End If
                End If
            End If
            ' Passes the zero-stripped code to Form1's lookup.
            Form1.busqu_pais_mod_provee(c)

        Else
            ' Also reached when pais_SelectedIndexChanged writes "0000", so the list goes back to
            ' showing the placeholder.
            Select Case My.Settings.idioma
                Case "1"
                    pais.Text = "Seleccione Pais"
                Case "2"
                    pais.Text = "Sélectionnez Pays"
                Case "3"
                    pais.Text = "Select Country"
                Case Else
                    pais.Text = "Seleccione Pais"
            End Select

        End If
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim c As String
        ' Checks run in order: description, country, province code, country code. The first
        ' failure shows a message and exits, so nothing is saved.
        If prov.Text = "" Then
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
            Exit Sub
        End If
        ' "0000" is the no-country marker, set when the placeholder is selected or when the
        ' country dialog returns no choice.
        If cod_pais.Text = "0000" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Por favor Seleccione un pais.")
                Case "2"
                    MsgBox("S'il vous plaît sélectionner un pays.")
                Case "3"
                    MsgBox("Please select a country.")
                Case Else
                    MsgBox("Por favor Seleccione un pais.")
            End Select
            Exit Sub
        End If
        ' Uses the same leading-zero stripping as the country code. For example, province "0105"
        ' becomes "105", which is the ID matched in the update.
        c = cod_prov.Text
        If Mid(c, 1, 1) = 0 Then
            c = Mid(c, 2, 3)
            If Mid(c, 1, 1) = 0 Then
                c = Mid(c, 2, 2)
                If Mid(c, 1, 1) = 0 Then
                    c = Mid(c, 2, 1)
                    If Mid(c, 1, 1) = 0 Then
                        Select Case My.Settings.idioma
                            Case "1"
                                MsgBox("Introduzca un codigo de provincia valido")
                            Case "2"
                                MsgBox("Entrez un code de province valide")
                            Case "3"
                                MsgBox("Enter a valid province code")
                            Case Else
                                MsgBox("Introduzca un codigo de provincia valido")
                        End Select
                        Exit Sub
                    End If
                End If
            End If
        End If
        Dim f As String
        f = cod_pais.Text
        ' Strips the country code the same way, so the stored cod_pais has no leading zeros.
        If Mid(f, 1, 1) = "0" Then
            f = Mid(f, 2, 3)
            If Mid(f, 1, 1) = "0" Then
                f = Mid(f, 2, 2)
                If Mid(f, 1, 1) = "0" Then
                    f = Mid(f, 2, 1)
                    If Mid(f, 1, 1) = "0" Then
                        Select Case My.Settings.idioma
                            Case "1"
                                MsgBox("Introduzca un codigo de pais valido")
                            Case "2"
                                MsgBox("Entrez un code de pays valide")
                            Case "3"
                                MsgBox("Enter a valid country code")
                            Case Else
                                MsgBox("Introduzca un codigo de pais valido")
                        End Select
                        Exit Sub
                    End If
                End If
            End If
        End If

        ' Closes the shared connection first so that Open starts from a closed state, because
        ' opening an already open MySqlConnection throws.
        If Not (Form1.dbCon Is Nothing) Then
            Form1.dbCon.Close()
        End If
        Form1.dbCon.Open()
        Dim sSQL As MySql.Data.MySqlClient.MySqlCommand = New MySql.Data.MySqlClient.MySqlCommand()
        ' Parameterized update: the description comes from prov, the country from the stripped f,
        ' and the row is chosen by the stripped c.
        sSQL.CommandText = "uPDAte PROVINCIAS set descripcion= @descripcion, cod_pais =@cod_pais Where ID = @id"
        sSQL.Parameters.AddWithValue("@descripcion", prov.Text)
        sSQL.Parameters.AddWithValue("@cod_pais", f)
        sSQL.Parameters.AddWithValue("@id", c)
        sSQL.CommandType = CommandType.Text
        sSQL.Connection = Form1.dbCon
        sSQL.ExecuteNonQuery()
        Form1.dbCon.Close()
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

        ' Reached only after ExecuteNonQuery returns. If the update throws, the form stays
        ' visible.
        Me.Hide()
    End Sub

    Private Sub pais_SelectedIndexChanged(sender As Object, e As EventArgs) Handles pais.SelectedIndexChanged
        ' Compares the selected text with the placeholder for the current language. A real name
        ' goes to Form1's name lookup, and the placeholder writes "0000" into cod_pais. The empty
        ' Catch discards any exception from either path.
        Try
            Select Case My.Settings.idioma
                Case "1"
                    If pais.Text <> "Seleccione Pais" Then
                        Form1.busqu_pais_MOD_provee_nombre(pais.Text)
                    Else
                        cod_pais.Text = "0000"
                    End If
                Case "2"
                    If pais.Text <> "Sélectionnez Pays" Then
                        Form1.busqu_pais_MOD_provee_nombre(pais.Text)
                    Else
                        cod_pais.Text = "0000"
                    End If
                Case "3"
                    If pais.Text <> "Select Country" Then
                        Form1.busqu_pais_MOD_provee_nombre(pais.Text)
                    Else
                        cod_pais.Text = "0000"
                    End If
                Case Else
                    If pais.Text <> "Seleccione Pais" Then
                        Form1.busqu_pais_MOD_provee_nombre(pais.Text)
                    Else
                        cod_pais.Text = "0000"
                    End If
            End Select

        Catch
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Tells PAISES which form asked and fills its list through Form1. It then presets
        ' respuesta to "0000", so closing the dialog without a choice clears the country.
        PAISES.reclamado_por = Me
        Form1.llenar_PAISES_PAISES()
        PAISES.respuesta = "0000"
        PAISES.ShowDialog()
        ' Assigning cod_pais fires cod_pais_TextChanged, which updates the country name or resets
        ' the placeholder.
        cod_pais.Text = PAISES.respuesta
    End Sub

    ''' <summary>
    ''' Left empty; the province code is read only when saving.
    ''' </summary>
    Private Sub cod_prov_TextChanged(sender As Object, e As EventArgs) Handles cod_prov.TextChanged

    End Sub

    Private Sub modificar_provincia_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
