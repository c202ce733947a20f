' Loads, edits and saves a customer-card design in which each printed field has a visibility flag,
' font, font size and X/Y position. Loading reads one row of D_TAR2 through Form1's shared dbCon,
' copies its columns into My.Settings, writes any stored background image to a file and then calls
' cargar_posiciones. Saving goes through Form1: nuevODISENO2 and llenardiseños2 for a new design,
' guardardiseno2 for the loaded one. The remaining menu handlers move single preview controls,
' either to fixed coordinates or to ones typed into paired toolbar text boxes, without touching
' My.Settings.
Imports MySql.Data.MySqlClient

Partial Public Class dise_tarj2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The row is chosen by list position: disenos.SelectedIndex is sent as the ID string, so
    ''' picking the third entry queries ID "2". The list order must therefore match the table's IDs.
    ''' </summary>
    Private Sub CargarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CargarToolStripMenuItem.Click

        ' The shared connection is closed first because opening a MySqlConnection that is already
        ' open throws, and another handler may have left it open.
        If (Form1.dbCon Is Nothing) = False Then
            Form1.dbCon.Close()

        End If
        Form1.dbCon.Open()
        Dim dise_tarj_dato() As Byte
        Dim command As New MySqlCommand
        command.Connection = Form1.dbCon
        command.CommandText = "SELECT * FROM `D_TAR2` WHERE `ID`=@id;"
        ' With nothing selected SelectedIndex is -1, so no row matches, the loop below never runs
        ' and the current settings stay unchanged.
        command.Parameters.AddWithValue("@id", CStr(disenos.SelectedIndex))
        command.CommandType = CommandType.Text

        Dim reader As IDataReader
        Try


            reader = command.ExecuteReader()
            ' If several rows share the ID, each overwrites the same settings and the last one
            ' read wins.
            While reader.Read()
                Try

                    My.Settings.id_d_t = reader("ID")
                    My.Settings.n_d_T = reader("NOMBRE")

                    ' The text boxes are filled from the settings just written, so they show the
                    ' values as converted to the settings' types.
                    id_d_t.Text = My.Settings.id_d_t
                    n_d_t.Text = My.Settings.n_d_T

                    My.Settings.visi_nom = reader("VISI_NOM")
                    My.Settings.t_fuen_nom = reader("T_FUEN_NOM")
                    ' Val reads only the leading number of the text. For example, "12.5pt" gives
                    ' 12.5 and a non-numeric size gives 0 instead of an error.
                    My.Settings.tama_fuen_nom = Val(reader("TAMA_FUEN_NOM"))
                    My.Settings.nom_x = reader("NOM_X")
                    My.Settings.nom_y = reader("NOM_Y")
                    My.Settings.visi_apell = reader("VISI_APELL")
                    My.Settings.t_fuen_apell = reader("T_FUEN_APELL")
                    My.Settings.tama_fuen_apell = Val(reader("TAMA_FUEN_APELL"))
                    My.Settings.apell_x = reader("APELL_X")
                    My.Settings.apell_y = reader("APELL_Y")
                    My.Settings.visi_id_cli = reader("VISI_ID_CLI")
                    My.Settings.t_fuen_id_cli = reader("T_FUEN_ID_CLI")
                    My.Settings.tama_fuen_id_cli = Val(reader("TAMA_FUEN_ID_CLI"))
                    My.Settings.id_cli_x = reader("ID_CLI_X")
                    My.Settings.id_cli_y = reader("ID_CLI_Y")
                    My.Settings.visi_n_soc = reader("VISI_N_SOC")
                    My.Settings.t_fuen_n_soc = reader("T_FUEN_N_SOC")
                    My.Settings.tama_fuen_n_soc = Val(reader("TAMA_FUEN_N_SOC"))
                    My.Settings.n_soc_x = reader("N_SOC_X")
                    My.Settings.n_soc_y = reader("N_SOC_Y")
                    My.Settings.visi_f_alta = reader("VISI_F_ALTA")
                    My.Settings.t_fuen_f_alta = reader("T_FUEN_F_ALTA")
                    My.Settings.tama_fuen_f_alta = Val(reader("TAMA_FUEN_F_ALTA"))
                    My.Settings.f_alta_x = reader("F_ALTA_X")
                    My.Settings.f_alta_y = reader("F_ALTA_Y")
                    My.Settings.visi_email = reader("VISI_EMAIL")
                    My.Settings.t_fuen_email = reader("T_FUEN_EMAIL")
                    My.Settings.tama_fuen_email = Val(reader("TAMA_FUEN_EMAIL"))
                    My.Settings.email_x = reader("EMAIL_X")
                    My.Settings.email_y = reader("EMAIL_Y")
                    My.Settings.visi_tele = reader("VISI_TELE")
                    My.Settings.t_fuen_tele = reader("T_FUEN_TELE")
                    My.Settings.tama_fuen_tele = Val(reader("TAMA_FUEN_TELE"))
                    My.Settings.tele_x = reader("TELE_X")
                    My.Settings.tele_y = reader("TELE_Y")
                    My.Settings.visi_t_cli = reader("VISI_T_CLI")
                    My.Settings.t_fuen_t_cli = reader("T_FUEN_T_CLI")
                    My.Settings.tama_fuen_t_cli = Val(reader("TAMA_FUEN_T_CLI"))
                    My.Settings.t_cli_x = reader("T_CLI_X")
                    My.Settings.t_cli_y = reader("T_CLI_Y")
                    My.Settings.visi_empre = reader("VISI_EMPRE")
                    My.Settings.t_fuen_empre = reader("T_FUEN_EMPRE")
                    My.Settings.tama_fuen_empre = Val(reader("TAMA_FUEN_EMPRE"))
                    My.Settings.empre_x = reader("EMPRE_X")
                    My.Settings.empre_y = reader("EMPRE_Y")
                    My.Settings.visi_esta = reader("VISI_ESTA")
                    My.Settings.t_fuen_esta = reader("T_FUEN_ESTA")
                    My.Settings.tama_fuen_esta = Val(reader("TAMA_FUEN_ESTA"))
                    My.Settings.esta_x = reader("ESTA_X")
                    My.Settings.esta_y = reader("ESTA_Y")
                    ' This Save covers only what has been assigned so far. The barcode and photo
                    ' values set below are persisted by the Save in either branch of the image
                    ' check that follows.
                    My.Settings.Save()
                    My.Settings.visi_c_b_ns = reader("VISI_C_B_NS")
                    My.Settings.c_b_ns_x = reader("C_B_NS_X")
                    My.Settings.c_b_ns_y = reader("C_B_NS_Y")


                    My.Settings.visi_foto = reader("VISI_foto")
                    My.Settings.foto_x = reader("foto_X")
                    My.Settings.foto_y = reader("foto_Y")

                    ' "---" in filename marks a design without a background image.
                    If reader("filename") <> "---" Then
                        Try
                            dise_tarj_dato = reader("imagen")

                            Form1.Bytes_imagen(dise_tarj_dato, Label11.Text, PictureBox1)
                            ' The last four characters of Label11.Text become the file extension.
                            ' For "fondo_azul.jpg" (length 14), Mid(text, 11, 4) gives ".jpg", so
                            ' the image is written as C:\infoLANMETO\fondo.jpg.
                            Dim Long_nombre_fondo As Integer = Len(Label11.Text)
                            Dim recortado As String = Mid(Label11.Text, Long_nombre_fondo - 3, 4)
                            ' Every design reuses the same base path, so loading another design
                            ' overwrites the previous background file. The folder must already
                            ' exist, or Save throws and the catch below runs.
                            PictureBox1.Image.Save("C:\infoLANMETO\fondo" & recortado)
                            My.Settings.nombre_fondo = "C:\infoLANMETO\fondo" & recortado
                            My.Settings.Save()

                        Catch ex As Exception
                            ' On any failure here the preview is cleared, but nombre_fondo keeps
                            ' its earlier value and positions are still applied below.
                            PictureBox1.Image = Nothing
                        End Try
                    Else
                        My.Settings.nombre_fondo = "---"
                        My.Settings.Save()

                    End If

                    ' This runs once per row read, after all the settings for that row are in
                    ' place.
                    cargar_posiciones()
                Catch ex As Exception
                    ' A failure while reading a column, such as a missing name or a value that
                    ' cannot be converted, stops the load. Settings already assigned keep their
                    ' new values, though only the ones saved so far persist.
                    MessageBox.Show(ex.Message)
                    reader.Close()
                    Form1.dbCon.Close()
                    Exit Sub
                End Try
            End While
        Catch ex As Exception
            ' This catches failures of ExecuteReader itself. The connection is then closed by the
            ' line after this block.
            MessageBox.Show(ex.Message)
        End Try
        Form1.dbCon.Close()


    End Sub

    ''' <summary>
    ''' A new design needs a name in N_N_DISE. The prompt's language follows My.Settings.idioma ("1"
    ''' Spanish, "2" French, "3" English, anything else Spanish), and the Form1 calls run only once
    ''' the name is present.
    ''' </summary>
    Private Sub GuardarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuardarToolStripMenuItem.Click

        Select Case My.Settings.idioma
            Case "1"
                If N_N_DISE.Text = "" Then


                    MsgBox("Introduzca nombre para el nuevo diseño de Tarjeta de Cliente")
                    Exit Sub

                End If


            Case "2"
                If N_N_DISE.Text = "" Then


                    MsgBox("Entrez le nom de la clientèle, nouveau design")
                    Exit Sub
                End If


            Case "3"
                If N_N_DISE.Text = "" Then


                    MsgBox("Enter name for the new design Customer Card")
                    Exit Sub

                End If
            Case Else
                If N_N_DISE.Text = "" Then

                    MsgBox("Introduzca nombre para el nuevo diseño de Tarjeta de Cliente")
                    Exit Sub
                End If
        End Select
        Form1.nuevODISENO2()
        Form1.llenardiseños2()
    End Sub

    ''' <summary>
    ''' The overwrite menu item is enabled only when n_d_t holds a real design name. Empty text, or
    ''' that language's word for "none", disables it. The check runs when n_d_t is clicked, not when
    ''' its text changes.
    ''' </summary>
    Private Sub n_d_t_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles n_d_t.Click

        Select Case My.Settings.idioma
            Case "1"
                If n_d_t.Text = "Ninguno" Or n_d_t.Text = "" Then
                    GuardarDiseñoDeTarjetaToolStripMenuItem.Enabled = False
                Else
                    GuardarDiseñoDeTarjetaToolStripMenuItem.Enabled = True
                End If
            Case "2"
                If n_d_t.Text = "Aucun" Or n_d_t.Text = "" Then
                    GuardarDiseñoDeTarjetaToolStripMenuItem.Enabled = False
                Else
                    GuardarDiseñoDeTarjetaToolStripMenuItem.Enabled = True
                End If
            Case "3"
                If n_d_t.Text = "None" Or n_d_t.Text = "" Then
                    GuardarDiseñoDeTarjetaToolStripMenuItem.Enabled = False
                Else
                    GuardarDiseñoDeTarjetaToolStripMenuItem.Enabled = True
                End If
            Case Else
                If n_d_t.Text = "Ninguno" Or n_d_t.Text = "" Then
                    GuardarDiseñoDeTarjetaToolStripMenuItem.Enabled = False
                Else
                    GuardarDiseñoDeTarjetaToolStripMenuItem.Enabled = True
                End If
        End Select
    End Sub

    Private Sub GuardarDiseñoDeTarjetaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuardarDiseñoDeTarjetaToolStripMenuItem.Click

        ' Overwrites the design whose ID was put in id_d_t by the last load.
        Form1.guardardiseno2(id_d_t.Text)
    End Sub

    ''' <summary>
    ''' Toggles the member-number barcode. Its flag is stored as 0 or 1 and saved at once, unlike
    ''' position edits, which change only the preview.
    ''' </summary>
    Private Sub CodigoDeBarrasDelNºDeSocioToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CodigoDeBarrasDelNºDeSocioToolStripMenuItem.Click
        If CodigoDeBarrasDelNºDeSocioToolStripMenuItem.Checked = True Then
            CodigoDeBarrasDelNºDeSocioToolStripMenuItem.Checked = False
            Codigo_barras_n_socio.Visible = False
            My.Settings.visi_c_b_ns = 0
        Else
            CodigoDeBarrasDelNºDeSocioToolStripMenuItem.Checked = True
            Codigo_barras_n_socio.Visible = True
            My.Settings.visi_c_b_ns = 1
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Each reset puts its control back at x = 3 in a single column. From n_socio to foto the Y
    ''' values step by 12 (48, 60, 72, …, 132), written as 15·k minus or plus an offset, where k is
    ''' the field's position in the column.
    ''' </summary>
    Private Sub ResetPosicionToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetPosicionToolStripMenuItem.Click
        Nombre.Location = New Point(3, 1)
    End Sub

    Private Sub ResetPosicionToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetPosicionToolStripMenuItem1.Click
        Apellidos.Location = New Point(3, 15 + 1)
    End Sub

    Private Sub ResetPosicionToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetPosicionToolStripMenuItem2.Click
        ' Here the Y value comes from the SWP_DRAWFRAME constant rather than a literal like the
        ' other resets.
        id_cliente.Location = New Point(3, SWP_DRAWFRAME)

    End Sub

    Private Sub ResetPosicionToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetPosicionToolStripMenuItem3.Click
        n_socio.Location = New Point(3, 45 + 3)
    End Sub

    Private Sub ResetPosicionToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetPosicionToolStripMenuItem4.Click
        f_alta.Location = New Point(3, 60)
    End Sub

    Private Sub ResetPosicionToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetPosicionToolStripMenuItem5.Click
        email.Location = New Point(3, 75 - 3)
    End Sub

    Private Sub ResetPosicionToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetPosicionToolStripMenuItem6.Click
        telefono.Location = New Point(3, 90 - 6)
    End Sub

    Private Sub ResetPosicionToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetPosicionToolStripMenuItem7.Click
        t_cliente.Location = New Point(3, 105 - 9)
    End Sub

    Private Sub ResetPosicionToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetPosicionToolStripMenuItem8.Click
        empresa.Location = New Point(3, 120 - 12)
    End Sub

    Private Sub ResetPosicionToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetPosicionToolStripMenuItem9.Click
        establecimiento.Location = New Point(3, 135 - 15)
    End Sub

    Private Sub ResetPosicionToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ResetPosicionToolStripMenuItem10.Click
        foto.Location = New Point(3, 150 - 18)
    End Sub

    ''' <summary>
    ''' Each text box pair supplies X then Y. The strings are converted implicitly, so "12.7"
    ''' becomes 13, while empty or non-numeric text throws InvalidCastException. That exception is
    ''' swallowed here, leaving the control where it was.
    ''' </summary>
    Private Sub EstablecerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EstablecerToolStripMenuItem.Click
        Try

            establecimiento.Location = New Point(ToolStripTextBox19.Text, ToolStripTextBox20.Text)
        Catch ex As Exception

        End Try


    End Sub

    ''' <summary>
    ''' Boxes 17 and 18 give empresa's X and Y. Bad input is ignored, as in the handler above.
    ''' </summary>
    Private Sub EstablecerToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EstablecerToolStripMenuItem1.Click
        Try


            empresa.Location = New Point(ToolStripTextBox17.Text, ToolStripTextBox18.Text)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Boxes 15 and 16 position t_cliente.
    ''' </summary>
    Private Sub EstablecerToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EstablecerToolStripMenuItem2.Click
        Try


            t_cliente.Location = New Point(ToolStripTextBox15.Text, ToolStripTextBox16.Text)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Boxes 13 and 14 position telefono.
    ''' </summary>
    Private Sub EstablecerToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EstablecerToolStripMenuItem3.Click
        Try


            telefono.Location = New Point(ToolStripTextBox13.Text, ToolStripTextBox14.Text)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Although this handler is named Establecimiento, it moves email, using boxes 11 and 12.
    ''' </summary>
    Private Sub EstablecimientoToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EstablecimientoToolStripMenuItem.Click
        Try


            email.Location = New Point(ToolStripTextBox11.Text, ToolStripTextBox12.Text)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Boxes 9 and 10 position f_alta.
    ''' </summary>
    Private Sub EstablecimientoToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EstablecimientoToolStripMenuItem1.Click
        Try


            f_alta.Location = New Point(ToolStripTextBox9.Text, ToolStripTextBox10.Text)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Boxes 7 and 8 position n_socio.
    ''' </summary>
    Private Sub EstablecimientoToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EstablecimientoToolStripMenuItem2.Click
        Try


            n_socio.Location = New Point(ToolStripTextBox7.Text, ToolStripTextBox8.Text)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Boxes 5 and 6 position id_cliente.
    ''' </summary>
    Private Sub EstablecerToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EstablecerToolStripMenuItem4.Click
        Try


            id_cliente.Location = New Point(ToolStripTextBox5.Text, ToolStripTextBox6.Text)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Boxes 3 and 4 position Apellidos.
    ''' </summary>
    Private Sub EstablecerToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EstablecerToolStripMenuItem5.Click
        Try


            Apellidos.Location = New Point(ToolStripTextBox3.Text, ToolStripTextBox4.Text)
        Catch ex As Exception

        End Try

    End Sub

    ''' <summary>
    ''' Boxes 1 and 2 position Nombre.
    ''' </summary>
    Private Sub EstablecerToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EstablecerToolStripMenuItem6.Click
        Try


            Nombre.Location = New Point(ToolStripTextBox1.Text, ToolStripTextBox2.Text)
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Boxes 21 and 22 position foto, the photo control. Like the other handlers, this moves only
    ''' the preview and does not update foto_x or foto_y in My.Settings.
    ''' </summary>
    Private Sub EstablecimientoToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EstablecimientoToolStripMenuItem3.Click
        Try


            foto.Location = New Point(ToolStripTextBox21.Text, ToolStripTextBox22.Text)
        Catch ex As Exception

        End Try
    End Sub
End Class
