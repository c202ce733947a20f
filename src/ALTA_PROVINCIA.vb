' Adds a province linked to a country. The code box and the country list are kept in step: a
' four-digit code is looked up through Form1, and choosing a name looks up its code. The picker
' dialog writes its answer back into the code box, which starts the lookup again. "0000" means no
' country is chosen. Saving checks the description and the country, strips leading zeros from the
' code, inserts a row into PROVINCIAS over Form1's shared connection, and then hides the form.
Imports MySql.Data.MySqlClient
Public Class ALTA_PROVINCIA
    Private Sub cod_pais_TextChanged(sender As Object, e As EventArgs) Handles cod_pais.TextChanged
        Dim codig As String
        ' The lookup runs only when exactly four characters are present and they are not "0000".
        ' Shorter input, longer input or "0000" puts the localized prompt back into the list's
        ' text.
        If Len(cod_pais.Text) = 4 And cod_pais.Text <> "0000" Then
            codig = cod_pais.Text
            ' Mid returns a string, which is compared with "0". Leading zeros
            ' are stripped one at a time, so "0042" becomes "042" and then "42", stopping at the
            ' first non-zero digit.
            If Mid(codig, 1, 1) = "0" Then
                codig = Mid(codig, 2, 3)
                If Mid(codig, 1, 1) = "0" Then
                    codig = Mid(codig, 2, 2)
                    If Mid(codig, 1, 1) = "0" Then
                        codig = Mid(codig, 2, 1)
                        If Mid(codig, 1, 1) = "0" Then
                            Select Case My.Settings.idioma
                                Case "1"
                                    Form1.Msg_temp(5, "Introduzca un codigo de pais valido", "", 2)
                                Case "2"
                                    Form1.Msg_temp(5, "Entrez un code de pays valide", "", 2)
                                Case "3"
                                    Form1.Msg_temp(5, "Enter a valid country code", "", 2)
                                Case Else
                                    Form1.Msg_temp(5, "Introduzca un codigo de pais valido", "", 2)
                            End Select
                            Exit Sub
                        End If
                    End If
                End If

            Else
            End If
            ' The code is passed with its zeros stripped, so typing "0042" looks up "42".
            Form1.busqu_pais_alta_provee(codig)
        Else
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

    ''' <summary>
    ''' The placeholder entry depends on the language setting. Choosing it writes "0000" into the
    ''' code box, and cod_pais_TextChanged then resets the list text to the prompt. Any other name
    ''' is looked up by name. An exception from the lookup is discarded by the empty Catch, and the
    ''' fields stay as they were.
    ''' </summary>
    Private Sub pais_SelectedIndexChanged(sender As Object, e As EventArgs) Handles pais.SelectedIndexChanged
        Try
            Select Case My.Settings.idioma

                Case "1"
                    If pais.Text <> "Seleccione Pais" Then
                        Form1.busqu_pais_alta_provee_nombre(pais.Text)

                    Else
                        cod_pais.Text = "0000"
                    End If
                Case "2"
                    If pais.Text <> "Sélectionnez Pays" Then
                        Form1.busqu_pais_alta_provee_nombre(pais.Text)
                    Else
                        cod_pais.Text = "0000"
                    End If
                Case "3"
                    If pais.Text <> "Select Country" Then
                        Form1.busqu_pais_alta_provee_nombre(pais.Text)
                    Else
                        cod_pais.Text = "0000"
                    End If
                Case Else
                    If pais.Text <> "Seleccione Pais" Then
                        Form1.busqu_pais_alta_provee_nombre(pais.Text)
                    Else
                        cod_pais.Text = "0000"
                    End If
            End Select
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Me is recorded in PAISES.reclamado_por and the country list is filled before the dialog
    ''' opens modally.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        PAISES.reclamado_por = Me
        Form1.llenar_PAISES_PAISES()

        ' The answer is preset to the sentinel, so the code box gets "0000" unless the dialog
        ' changes the answer.
        PAISES.respuesta = "0000"
        PAISES.ShowDialog()
        ' Assigning the answer raises cod_pais.TextChanged, which does the country lookup.
        cod_pais.Text = PAISES.respuesta
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim codig As String
        ' The description is checked first and the country second. Each failure shows a localized
        ' message and leaves the form open without touching the database.
        If prov.Text = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    Form1.Msg_temp(5, "Por favor introduzca una descripcion.", "", 2)
                Case "2"
                    Form1.Msg_temp(5, "S'il vous plaît entrer une description.", "", 2)
                Case "3"
                    Form1.Msg_temp(5, "Please enter a description.", "", 2)
                Case Else
                    Form1.Msg_temp(5, "Por favor introduzca una descripcion.", "", 2)
            End Select
        Else
            If cod_pais.Text = "0000" Then
                Select Case My.Settings.idioma
                    Case "1"
                        Form1.Msg_temp(5, "Por favor Seleccione un pais.", "", 2)
                    Case "2"
                        Form1.Msg_temp(5, "S'il vous plaît sélectionner un pays.", "", 2)
                    Case "3"
                        Form1.Msg_temp(5, "Please select a country.", "", 2)
                    Case Else
                        Form1.Msg_temp(5, "Por favor Seleccione un pais.", "", 2)
                End Select
            Else
                ' The zeros are stripped the same way as in the code box handler, so the stored
                ' cod_pais has no leading zeros. For example, "0007" is saved as "7".
                codig = cod_pais.Text
                If Mid(codig, 1, 1) = "0" Then
                    codig = Mid(codig, 2, 3)
                    If Mid(codig, 1, 1) = "0" Then
                        codig = Mid(codig, 2, 2)
                        If Mid(codig, 1, 1) = "0" Then
                            codig = Mid(codig, 2, 1)
                            If Mid(codig, 1, 1) = "0" Then
                                Select Case My.Settings.idioma
                                    Case "1"
                                        Form1.Msg_temp(5, "Introduzca un codigo de pais valido", "", 2)
                                    Case "2"
                                        Form1.Msg_temp(5, "Entrez un code de pays valide", "", 2)
                                    Case "3"
                                        Form1.Msg_temp(5, "Enter a valid country code", "", 2)
                                    Case Else
                                        Form1.Msg_temp(5, "Introduzca un codigo de pais valido", "", 2)
                                End Select
                                Exit Sub
                            End If
                        End If
                    End If

                Else
                End If

                ' The shared connection is closed before Open, so Open never meets a connection
                ' that is already open.
                If Not Form1.dbCon Is Nothing Then
                    Form1.dbCon.Close()
                End If
                Form1.dbCon.Open()

                Dim DbCmd5 As MySqlCommand
                DbCmd5 = New MySqlCommand
                Try
                    ' Both values go in as parameters, so the text typed in prov is never spliced
                    ' into the SQL string.
                    DbCmd5.CommandText = "INSERT INTO PROVINCIAS (descripcion, cod_pais) values(@descripcion, @cod_pais)"
                    DbCmd5.Parameters.AddWithValue("@descripcion", prov.Text)
                    DbCmd5.Parameters.AddWithValue("@cod_pais", codig)

                    DbCmd5.CommandType = CommandType.Text
                    DbCmd5.Connection = Form1.dbCon
                    DbCmd5.ExecuteNonQuery()
                Finally
                    DbCmd5.Dispose()
                    Form1.dbCon.Close()
                End Try


                Select Case My.Settings.idioma
                    Case "1"
                        Form1.Msg_temp(5, "Datos Guardados", "", 1)
                    Case "2"
                        Form1.Msg_temp(5, "Données sauvegardées", "", 1)
                    Case "3"
                        Form1.Msg_temp(5, "Data Saved", "", 1)
                    Case Else
                        Form1.Msg_temp(5, "Datos Guardados", "", 1)
                End Select
                ' Hide keeps the form instance alive, so its fields still hold the values from
                ' this save the next time it is shown.
                Me.Hide()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Nothing runs at load, so a form shown again after Hide starts with the values it had before.
    ''' </summary>
    Private Sub ALTA_PROVINCIA_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
