' Validates the required personal fields on the client form and links country names with their
' codes. Each edit sets a flag (O_NOM, O_APP, o_sexo, O_f_nac) and often a red or white
' background, then calls RE_V_1 when setting np is "1". For country fields, a chosen name is
' looked up through Form1, a LOCODE code fills the name and ISO boxes, and the ISO text is
' converted back into a LOCODE, with "0000" and "-" marking no code. The scan button opens
' combinar_imagenes, waits for it to finish, then reads nom_pdf_dni and RUT_pdf_dni.
Partial Public Class listclie
    Inherits System.Windows.Forms.Form

    Private Sub apellidos_TextChanged(sender As Object, e As EventArgs) Handles apellidos.TextChanged
        ' Any non-empty text, even spaces, counts as filled; unlike nombre, no background colour
        ' is set here.
        If apellidos.Text <> "" Then
            O_APP = True
        Else
            O_APP = False
        End If
        If My.Settings.np = "1" Then
            RE_V_1()
        End If
    End Sub

    Private Sub F_NACIMIENTO_MaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs) Handles F_NACIMIENTO.MaskInputRejected

    End Sub

    Private Sub check_pendiente_escaneo_CheckedChanged(sender As Object, e As EventArgs) Handles check_pendiente_escaneo.CheckedChanged
        ' Checking puts the placeholder date "01-01-1970" in both document date boxes and clears
        ' the scanned image and file label.
        If check_pendiente_escaneo.Checked = True Then
            Button14.Enabled = True
            Label51.Text = "---"
            docu_esca.Image = Nothing
            f_ex_doc.Text = "01-01-1970"
            f_cad_doc.Text = "01-01-1970"
        Else
            ' Unchecking clears the dates only if both still hold the placeholder, so a date typed
            ' after checking is kept: "01-01-1970" with "15-03-2030" leaves both unchanged.
            If f_ex_doc.Text = "01-01-1970" And f_cad_doc.Text = "01-01-1970" Then
                f_ex_doc.Text = ""
                f_cad_doc.Text = ""
            End If
        End If
    End Sub

    Private Sub N_paisexpedicion_SelectedIndexChanged(sender As Object, e As EventArgs) Handles N_paisexpedicion.SelectedIndexChanged
        ' The whole handler does nothing unless np is "1".
        If My.Settings.np <> "1" Then
            Exit Sub
        End If
        ' Index 0 means no country: the box turns LightCoral and the ISO text is cleared.
        If Me.N_paisexpedicion.SelectedIndex = 0 Then
            Me.N_paisexpedicion.BackColor = Color.LightCoral
            Me.paisexpedicion.Text = ""
        Else
            Me.N_paisexpedicion.BackColor = Color.White
        End If

        Try
            ' The lookup is skipped for index 0, and any exception from it is swallowed, so
            ' changing the selection never raises an error.
            If Me.N_paisexpedicion.SelectedIndex = 0 Then
                Exit Sub
            End If
            Form1.busqu_pais_list_clie_nombre_LOCODE_EX(Me.N_paisexpedicion.Text)
        Catch

        End Try
    End Sub

    Private Sub n_pais_iso_SelectedIndexChanged(sender As Object, e As EventArgs) Handles n_pais_iso.SelectedIndexChanged
        If My.Settings.np <> "1" Then
            Exit Sub
        End If
        If Me.n_pais_iso.SelectedIndex = 0 Then
            Me.n_pais_iso.BackColor = Color.LightCoral
            Me.iso_nacionalidad.Text = ""
        Else
            Me.n_pais_iso.BackColor = Color.White
        End If

        Try
            If Me.n_pais_iso.SelectedIndex = 0 Then
                Exit Sub
            End If
            Form1.busqu_pais_list_clie_nombre_LOCODE_ISO(Me.n_pais_iso.Text)
        Catch

        End Try
    End Sub

    Private Sub n_cod_PAISEXPEDICION_TextChanged(sender As Object, e As EventArgs) Handles n_cod_PAISEXPEDICION.TextChanged
        If My.Settings.np <> "1" Then

            Exit Sub
        End If
        ' "0000" is what paisexpedicion_TextChanged writes when no code is found; leaving here
        ' keeps the "Seleccione pais" text and the ISO box as they are.
        If n_cod_PAISEXPEDICION.Text = "0000" Then
            Exit Sub
        Else
            ' Setting paisexpedicion.Text raises paisexpedicion_TextChanged, which writes the
            ' converted code back into n_cod_PAISEXPEDICION, so the conversions have to stay
            ' consistent in both directions.
            Me.N_paisexpedicion.Text = Form1.PAIS_POR_LOCODE(n_cod_PAISEXPEDICION.Text)
            Me.paisexpedicion.Text = Form1.CONVERSION_LOCODE_ISO(n_cod_PAISEXPEDICION.Text)
        End If
    End Sub

    Private Sub N_COD_PAIS_ISO_TextChanged(sender As Object, e As EventArgs) Handles N_COD_PAIS_ISO.TextChanged
        If My.Settings.np <> "1" Then
            Exit Sub
        End If
        ' Same "0000" rule as for the issuing country, applied to nationality.
        If N_COD_PAIS_ISO.Text = "0000" Then
            Exit Sub
        Else
            Me.n_pais_iso.Text = Form1.PAIS_POR_LOCODE(N_COD_PAIS_ISO.Text)
            Me.iso_nacionalidad.Text = Form1.CONVERSION_LOCODE_ISO(N_COD_PAIS_ISO.Text)
        End If
    End Sub

    Private Sub paisexpedicion_TextChanged(sender As Object, e As EventArgs) Handles paisexpedicion.TextChanged
        Try

            ' The ISO to LOCODE conversion runs whatever np is. An empty result and an exception
            ' both reset the fields to "-", "0000" and "Seleccione pais".
            LOCODE_EX.Text = Form1.CONVERSION_ISO_LOCODE(paisexpedicion.Text)
            If LOCODE_EX.Text = "" Then
                LOCODE_EX.Text = "-"
                n_cod_PAISEXPEDICION.Text = "0000"
                N_paisexpedicion.Text = "Seleccione pais"

            End If

            ' "-" marks no code. Any other result is copied into the code box, which raises
            ' n_cod_PAISEXPEDICION_TextChanged.
            If LOCODE_EX.Text = "-" Then
            Else
                n_cod_PAISEXPEDICION.Text = LOCODE_EX.Text
            End If
        Catch
            LOCODE_EX.Text = "-"
            n_cod_PAISEXPEDICION.Text = "0000"
            N_paisexpedicion.Text = "Seleccione pais"
        End Try

    End Sub

    Private Sub LOCODE_EX_Click(sender As Object, e As EventArgs) Handles LOCODE_EX.Click


    End Sub

    Private Sub nombre_TextChanged(sender As Object, e As EventArgs) Handles nombre.TextChanged
        ' Only a truly empty name turns the box red and clears O_NOM.
        If nombre.Text = "" Then
            nombre.BackColor = Color.LightCoral
            O_NOM = False

        Else
            nombre.BackColor = Color.White
            O_NOM = True
        End If
        If My.Settings.np = "1" Then
            RE_V_1()
        End If

    End Sub

    Private Sub apellidos2_TextChanged(sender As Object, e As EventArgs) Handles apellidos2.TextChanged
        If apellidos2.Text <> "" Then

        Else


        End If
        If My.Settings.np = "1" Then
            RE_V_1()
        End If

    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged

        ' Red only when neither button is checked and np is "1". Every other case sets o_sexo to
        ' true, and nothing in this class sets it back to false.
        If RadioButton1.Checked = False And RadioButton2.Checked = False And My.Settings.np = "1" Then
            GroupBox5.BackColor = Color.LightCoral
        Else
            GroupBox5.BackColor = Color.White
            o_sexo = True
            If My.Settings.np = "1" Then
                RE_V_1()
            End If

        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged

        If RadioButton1.Checked = False And RadioButton2.Checked = False And My.Settings.np = "1" Then
            GroupBox3.BackColor = Color.LightCoral

        Else
            GroupBox3.BackColor = Color.White
            o_sexo = True
            If My.Settings.np = "1" Then
                RE_V_1()
            End If
        End If
    End Sub

    Private Sub F_NACIMIENTO_TextChanged1(sender As Object, e As EventArgs) Handles F_NACIMIENTO.TextChanged

        If My.Settings.np = "1" Then

            ' Spaces are removed, so an unfilled date mask such as "  /  /    " becomes "//" and
            ' counts as a missing birth date.
            Dim tmpcajatexto1 As String = F_NACIMIENTO.Text
            tmpcajatexto1 = Replace(tmpcajatexto1, " ", "")
            If tmpcajatexto1.Trim = "//" Then
                F_NACIMIENTO.BackColor = Color.LightCoral
                O_f_nac = False
            Else
                O_f_nac = True
                F_NACIMIENTO.BackColor = Color.White
            End If

        End If

        If My.Settings.np = "1" Then
            RE_V_1()
        End If

    End Sub


    Private Sub Button41_Click(sender As Object, e As EventArgs) Handles Button41.Click
        ' A document number is required before the scan window opens, because it is passed in as
        ' DNI.
        If DNI.Text = "" Then
            MsgBox("Primero introduzca el numero de documento de identidad")
        Else
            ' The window is reset and FINALIZADO is cleared before Show, so the loop below waits
            ' for this session and not an earlier one.
            combinar_imagenes.reset()
            combinar_imagenes.FINALIZADO = False


            combinar_imagenes.DNI = DNI.Text
            combinar_imagenes.Show()

            ' Messages keep being processed so combinar_imagenes stays usable, but this handler
            ' does not return until that window sets FINALIZADO.
            While combinar_imagenes.FINALIZADO = False

                Application.DoEvents()
            End While

            Try
                ' nom_pdf_dni "0" means no PDF was produced. Otherwise a PDF icon is shown, the
                ' pending box is unchecked (which clears placeholder dates), and the path and file
                ' name are stored.
                If Not (nom_pdf_dni = "0") Then


                    Try
                        docu_esca.Load(Form1.AppPath & "\Resources\pdf-3383632_960_720.png")

                        check_pendiente_escaneo.Checked = False

                    Catch

                    End Try

                    RUT_DO_AD.Text = RUT_pdf_dni
                    Label51.Text = nom_pdf_dni & ".pdf"
                End If
                ' Button14 is enabled whether or not a PDF was produced.
                Button14.Enabled = True


            Catch ex As Exception

                ' The message language follows setting idioma, and any unknown value falls back to
                ' Spanish.
                Select Case My.Settings.idioma
                    Case "1"
                        Form1.Msg_temp(5, "No se cargo la imagen", "", 2)
                    Case "2"
                        Form1.Msg_temp(5, "Pas de charge image", "", 2)
                    Case "3"
                        Form1.Msg_temp(5, "No image charge", "", 2)
                    Case Else
                        Form1.Msg_temp(5, "No se cargo la imagen", "", 2)

                End Select

            End Try
        End If
        ' Reset after every click, including the empty-DNI path, so an old result is never reused
        ' on the next scan.
        nom_pdf_dni = "0"
    End Sub

    Private Sub Panel_tipo_invi_Paint(sender As Object, e As PaintEventArgs) Handles Panel_tipo_invi.Paint

    End Sub

End Class
