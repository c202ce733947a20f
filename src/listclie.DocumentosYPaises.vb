' Manages the client form's identity documents and its country and province fields. Clicking a row
' in the document grid stores that row's type code, storage key and id in form-level fields, and
' double-clicking downloads the file from a bucket chosen by type code and opens it from a local
' temp folder. One calendar control, MC3, serves several date boxes: each click handler sets
' solicitud_Calendario and shows MC3, and MC3's date events write into the box that field names.
' Saving a document inserts it through Form1, may upload the scan, updates accreditation fields
' and clears the entry controls. My.Settings.np chooses between the numeric country-code lookups
' and the LOCODE lookups.
Imports System.Data.SqlClient
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports System.Security
Imports System.Threading.Thread
Imports System.Web
Imports ThoughtWorks.QRCode
Imports System.Drawing.Drawing2D
Imports PdfSharp
Imports System.Management
Imports System.Security.Cryptography.X509Certificates
Imports FirmaXadesNet
Imports FirmaXadesNet.Signature
Imports FirmaXadesNet.Signature.Parameters
Imports FirmaXadesNet.Upgraders
Imports FirmaXadesNet.Crypto
Imports System.Security.Cryptography.Xml
Imports FirmaXadesNet.Upgraders.Offline.Parameters

Partial Public Class listclie
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Moves to the client whose code is one less than the current ncod value.
    ''' </summary>
    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        ' Any exception is caught, including a non-numeric ncod that makes Int fail or a failure
        ' inside the load call. The form then shows the message and hides itself.
        Try
            ' Clears the current fields before the lower-numbered client is loaded into them.
            reset_datos()
            CLIENTES.cargar_sig_clie((Int(ncod.Text) - 1))
        Catch
            MsgBox("No hay mas usuarios o hay un salto entre usuarios.")
            Me.Hide()
        End Try
    End Sub

    ''' <summary>
    ''' Records which document row is selected, for later actions that read ti_doc_data, A_VER and
    ''' a_eli.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        ' A RowIndex of -1 is the header row, so header clicks change nothing.
        If e.RowIndex < 0 Then Return

        Dim valor_columna_6 = DataGridView1.Rows(e.RowIndex).Cells(0).Value

        ' Rows with an empty column 0, such as the blank new-row line, keep the earlier selection.
        If valor_columna_6 Is Nothing OrElse valor_columna_6.ToString() = "" Then
            Exit Sub
        End If
        ' Column 6 holds the document type code and column 7 the storage key. Column 0 is the id
        ' kept in a_eli. Each value is trimmed so padded database text still matches.
        ti_doc_data = DataGridView1.Rows(e.RowIndex).Cells(6).Value
        ti_doc_data = ti_doc_data.Trim
        A_VER = DataGridView1.Rows(e.RowIndex).Cells(7).Value
        A_VER = A_VER.Trim
        a_eli = DataGridView1.Rows(e.RowIndex).Cells(0).Value
        a_eli = a_eli.Trim
    End Sub

    ''' <summary>
    ''' Same capture as CellClick, but without the Nothing check on column 0.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        If e.RowIndex < 0 Then Return

        Dim valor_columna_6 = DataGridView1.Rows(e.RowIndex).Cells(0).Value

        If valor_columna_6.ToString() = "" Then
            Exit Sub
        End If
        A_VER = DataGridView1.Rows(e.RowIndex).Cells(7).Value
        A_VER = A_VER.Trim
        ti_doc_data = DataGridView1.Rows(e.RowIndex).Cells(6).Value
        ti_doc_data = ti_doc_data.Trim
        a_eli = DataGridView1.Rows(e.RowIndex).Cells(0).Value
        a_eli = a_eli.Trim
    End Sub

    ''' <summary>
    ''' Downloads the double-clicked document and opens it in a viewer chosen by its file extension.
    ''' </summary>
    Private Sub DataGridView1_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentDoubleClick
        If e.RowIndex < 0 Then Return

        ' The guard here tests column 7, the storage key, because the download needs that value.
        Dim valor_columna_6 = DataGridView1.Rows(e.RowIndex).Cells(7).Value

        If valor_columna_6.ToString() = "" Then
            Exit Sub
        End If
        ti_doc_data = DataGridView1.Rows(e.RowIndex).Cells(6).Value
        ti_doc_data = ti_doc_data.Trim
        A_VER = DataGridView1.Rows(e.RowIndex).Cells(7).Value
        A_VER = A_VER.Trim
        ' Keeps the column 2 description in DESC_A_VER with the type and key.
        DESC_A_VER = DataGridView1.Rows(e.RowIndex).Cells(2).Value
        DESC_A_VER = DESC_A_VER.Trim

        Try
            ' Maps the document type code 1 to 13 to a bucket name. The same table is used for
            ' uploads in Button14_Click, so both must change together. An unlisted code leaves
            ' bucketName at its previous value.
            Select Case ti_doc_data
                Case 1
                    GetObject.bucketName = "mp-dni"
                Case 2
                    GetObject.bucketName = "mp-nie"
                Case 3
                    GetObject.bucketName = "mp-certificado-02"
                Case 4
                    GetObject.bucketName = "mp-certificado-03"
                Case 5
                    GetObject.bucketName = "mp-pasaporte"
                Case 6
                    GetObject.bucketName = "mp-carnet-conducir"
                Case 7
                    GetObject.bucketName = "mp-permiso-resi"
                Case 8
                    GetObject.bucketName = "mp-certificado-04"
                Case 9
                    GetObject.bucketName = "mp-senador"
                Case 10
                    GetObject.bucketName = "mp-certificado-06"
                Case 11
                    GetObject.bucketName = "mp-certificado-07"
                Case 12
                    GetObject.bucketName = "mp-carnet-fam-num"
                Case 13
                    GetObject.bucketName = "mp-no-ben-99"
            End Select
            GetObject.keyName = A_VER
            ' Builds a unique local file name from the current timestamp plus the key, then
            ' removes path, date and time separators. For example, a key of scan-1.pdf ends the
            ' name as scan1.pdf after the run of digits. The viewer then opens the file under this
            ' name.
            Dim N_NAME As String = Now.ToString() & A_VER
            N_NAME = Replace(N_NAME, "/", "")
            N_NAME = Replace(N_NAME, "\", "")
            N_NAME = Replace(N_NAME, "-", "")
            N_NAME = Replace(N_NAME, " ", "")
            N_NAME = Replace(N_NAME, ":", "")
            GetObject.N_NAME = N_NAME
            GetObject.Main()

            ' The folder where the downloaded copy is expected to be, under the name N_NAME.
            Dim DIRECTORIO_VER_imagen As String = "c:\infoLANMETO\img_temp\"
            Dim longitud As Integer = Len(A_VER)
            ' Takes the last four characters of the key. For example, x123.pdf has length 8, so
            ' Mid starts at 5 and returns .pdf.
            Dim EXTENCION As String = Mid(A_VER, longitud - 3, 4)
            If EXTENCION = ".pdf" Then
                Try
                    ' PDFs open with the shell's default handler. Keys with any other extension go
                    ' to the Windows image viewer in fullscreen. Failures from either launcher are
                    ' ignored.
                    System.Diagnostics.Process.Start(DIRECTORIO_VER_imagen & N_NAME)
                Catch
                End Try
            Else
                Try
                    Shell("rundll32.exe C:\WINDOWS\system32\shimgvw.dll,ImageView_Fullscreen " & DIRECTORIO_VER_imagen & N_NAME, AppWinStyle.MinimizedFocus)
                Catch
                End Try
            End If
        Catch ex As Exception
            MsgBox("No se pudo abrir el documento: " & ex.Message)

        End Try
    End Sub

    Private Sub fcaducidad_Click(sender As Object, e As EventArgs) Handles fcaducidad.Click

        ' When np is "1", clicking this box does not open the calendar.
        If My.Settings.np <> "1" Then
            ' Tells the MC3 date handlers that the chosen date belongs in fcaducidad.
            solicitud_Calendario = "caducidad"
            MC3.Visible = True

        End If
    End Sub

    Private Sub fcaducidad_TextChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Writes the date in dd-MM-yyyy form into the box named by solicitud_Calendario. This event
    ''' fires on every change of date, including keyboard moves, so the box follows the cursor.
    ''' </summary>
    Private Sub MC3_DateChanged(sender As Object, e As DateRangeEventArgs) Handles MC3.DateChanged

        Select Case solicitud_Calendario
            Case "caducidad"
                fcaducidad.Text = e.Start.ToString("dd-MM-yyyy")
            Case "nacimiento"
                F_NACIMIENTO.Text = e.Start.ToString("dd-MM-yyyy")
            Case "expedicion"
                fexpedicion.Text = e.Start.ToString("dd-MM-yyyy")
            Case "expedicion_doc"
                f_ex_doc.Text = e.Start.ToString("dd-MM-yyyy")
                ' For document types 3 and 4, the expiry date is filled in as the issue date plus
                ' six months. A day in January gives the same day in July. AddMonths clamps to the
                ' month's last day when that day does not exist.
                If Me.tipo_doc.SelectedIndex = 3 Or Me.tipo_doc.SelectedIndex = 4 Then
                    f_cad_doc.Text = e.Start.AddMonths(6).ToString("dd-MM-yyyy")
                End If
            Case "caducidad_doc"
                f_cad_doc.Text = e.Start.ToString("dd-MM-yyyy")
        End Select
    End Sub

    ''' <summary>
    ''' Fires when the user picks a date with the mouse. It fills the same boxes as DateChanged, but
    ''' it does not fill in the six-month expiry.
    ''' </summary>
    Private Sub MC3_DateSelected(sender As Object, e As DateRangeEventArgs) Handles MC3.DateSelected
        Select Case solicitud_Calendario
            Case "caducidad"
                fcaducidad.Text = e.Start.ToString("dd-MM-yyyy")
            Case "nacimiento"
                F_NACIMIENTO.Text = e.Start.ToString("dd-MM-yyyy")
            Case "expedicion"
                fexpedicion.Text = e.Start.ToString("dd-MM-yyyy")
            Case "expedicion_doc"
                f_ex_doc.Text = e.Start.ToString("dd-MM-yyyy")
            Case "caducidad_doc"
                f_cad_doc.Text = e.Start.ToString("dd-MM-yyyy")
        End Select
    End Sub

    ''' <summary>
    ''' Hides the shared calendar once it loses focus, so the next click handler can reopen it for
    ''' another box.
    ''' </summary>
    Private Sub MC3_LostFocus(sender As Object, e As EventArgs) Handles MC3.LostFocus
        MC3.Visible = False
    End Sub

    Private Sub fexpedicion_Click(sender As Object, e As EventArgs) Handles fexpedicion.Click

        If My.Settings.np <> "1" Then
            solicitud_Calendario = "expedicion"
            MC3.Visible = True

        End If
    End Sub

    Private Sub fexpedicion_TextChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' The document date boxes open the calendar whatever the np setting.
    ''' </summary>
    Private Sub f_ex_doc_Click(sender As Object, e As EventArgs) Handles f_ex_doc.Click
        solicitud_Calendario = "expedicion_doc"
        MC3.Visible = True
    End Sub

    Private Sub f_ex_doc_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub f_cad_doc_Click(sender As Object, e As EventArgs) Handles f_cad_doc.Click
        solicitud_Calendario = "caducidad_doc"
        MC3.Visible = True
    End Sub

    Private Sub f_cad_doc_TextChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Saves the document in the entry controls and then clears them for the next document.
    ''' </summary>
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        ' The pending-scan flag is passed to insertar_documento as "1" or "0".
        Dim quitar_prefijar As String
        If check_pendiente_escaneo.Checked = True Then
            quitar_prefijar = "1"
        Else
            quitar_prefijar = "0"
        End If
        ' For document type 12, the family-discount expiry box copies the document expiry date.
        If tipo_doc.SelectedIndex = 12 Then
            f_cad_dto_fam.Text = f_cad_doc.Text
        End If
        ' A document still waiting for its scan has no file or real dates. The label and image are
        ' cleared and both dates get a fixed placeholder, so the date parsing below still
        ' succeeds.
        If check_pendiente_escaneo.Checked = True Then
            Button14.Enabled = True
            Label51.Text = "---"
            docu_esca.Image = Nothing
            f_ex_doc.Text = "01-01-1970"
            f_cad_doc.Text = "01-01-1970"
        End If

        ' Both text dates must convert to Date. If either does not, the user is asked for dates
        ' and nothing is saved. The _M boxes get the same dates in yyyy-MM-dd form.
        Try
            Dim dat_ex_doc As Date
            Dim dat_cad_doc As Date
            dat_ex_doc = f_ex_doc.Text
            dat_cad_doc = f_cad_doc.Text
            f_ex_doc_M.Text = Format(dat_ex_doc, "yyyy-MM-dd")
            f_cad_doc_M.Text = Format(dat_cad_doc, "yyyy-MM-dd")

        Catch
            MsgBox("Introduzca fechas")
            Exit Sub

        End Try


        ' The insert receives the dd-MM-yyyy text and the tipo_doc index as the type code. That
        ' index is the same code the grid later shows in column 6.
        Form1.insertar_documento(DNI.Text, Me.tipo_doc.SelectedIndex, desc_tipo_doc.Text, Label51.Text, f_ex_doc.Text, f_cad_doc.Text, quitar_prefijar)

        ' The file is uploaded only for a scanned document and only when np is "1". RUT_DO_AD
        ' holds the local path and Label51 the key under which it is stored.
        If check_pendiente_escaneo.Checked <> True Then
            If My.Settings.np = "1" Then
                Select Case tipo_doc.SelectedIndex
                    Case 1
                        UploadObject.bucketName = "mp-dni"
                    Case 2
                        UploadObject.bucketName = "mp-nie"
                    Case 3
                        UploadObject.bucketName = "mp-certificado-02"
                    Case 4
                        UploadObject.bucketName = "mp-certificado-03"
                    Case 5
                        UploadObject.bucketName = "mp-pasaporte"
                    Case 6
                        UploadObject.bucketName = "mp-carnet-conducir"
                    Case 7
                        UploadObject.bucketName = "mp-permiso-resi"
                    Case 8
                        UploadObject.bucketName = "mp-certificado-04"
                    Case 9
                        UploadObject.bucketName = "mp-senador"
                    Case 10
                        UploadObject.bucketName = "mp-certificado-06"
                    Case 11
                        UploadObject.bucketName = "mp-certificado-07"
                    Case 12
                        UploadObject.bucketName = "mp-carnet-fam-num"
                    Case 13
                        UploadObject.bucketName = "mp-no-ben-99"
                End Select
                UploadObject.filePath = RUT_DO_AD.Text
                UploadObject.keyName = Label51.Text
                UploadObject.Main()
            End If
        End If

        If tipo_doc.SelectedIndex = 5 Then
        End If
        ' Types 3, 4, 8, 9, 10 and 11 set the residence validity to the document expiry and set a
        ' two-digit accreditation code: 3 gives "02", 4 gives "03", and 8 to 11 give "04" to "07".
        If tipo_doc.SelectedIndex = 3 Then
            validez_p_residencia.Text = f_cad_doc.Text
            TIPO_ACREDITACION.Text = "02"
        End If
        If tipo_doc.SelectedIndex = 4 Then
            validez_p_residencia.Text = f_cad_doc.Text
            TIPO_ACREDITACION.Text = "03"
        End If
        If tipo_doc.SelectedIndex = 8 Then
            validez_p_residencia.Text = f_cad_doc.Text
            TIPO_ACREDITACION.Text = "04"
        End If
        If tipo_doc.SelectedIndex = 9 Then
            validez_p_residencia.Text = f_cad_doc.Text
            TIPO_ACREDITACION.Text = "05"
        End If
        If tipo_doc.SelectedIndex = 10 Then
            validez_p_residencia.Text = f_cad_doc.Text
            TIPO_ACREDITACION.Text = "06"
        End If
        If tipo_doc.SelectedIndex = 11 Then
            validez_p_residencia.Text = f_cad_doc.Text
            TIPO_ACREDITACION.Text = "07"
        End If

        ' Resets the entry controls. The date boxes turn light coral and the save button is
        ' disabled until new data is entered. The grid is then reloaded for the same client so the
        ' new row appears.
        tipo_doc.SelectedIndex = 0
        desc_tipo_doc.Text = ""
        f_ex_doc.Text = ""
        f_cad_doc.Text = ""
        docu_esca.Image = Nothing
        Captura_WebCam.es_dni = False
        f_ex_doc.BackColor = Color.LightCoral
        f_cad_doc.BackColor = Color.LightCoral
        Button14.Enabled = False
        Form1.showgrid_doc_list_clie(DNI.Text)
    End Sub

    Private Sub TIPO_dto_fam_SelectedIndexChanged(sender As Object, e As EventArgs)
        ' Index 0 of TIPO_dto_fam turns the card-number box off. Any other index turns it on.
        If TIPO_dto_fam.SelectedIndex = 0 Then
            n_tar_dt_fam.Enabled = False
        Else
            n_tar_dt_fam.Enabled = True
        End If
    End Sub

    Private Sub PictureBox16_Click(sender As Object, e As EventArgs) Handles PictureBox16.Click
        entrdat.entdatos(telefonoalta2, Me, 0)
    End Sub

    Private Sub PictureBox17_Click(sender As Object, e As EventArgs) Handles PictureBox17.Click
        entrdat.entdatos(cod_postal, Me, 0)
    End Sub

    ''' <summary>
    ''' Keeps the country name and the province controls in step with the typed country code.
    ''' </summary>
    Private Sub cod_pais_TextChanged_1(sender As Object, e As EventArgs) Handles cod_pais.TextChanged
        If My.Settings.np <> "1" Then
            ' Only a full four-character code other than "0000" is looked up. Shorter input, or
            ' "0000", resets the country and province boxes to the prompt text in the current
            ' language.
            If Len(cod_pais.Text) = 4 And cod_pais.Text <> "0000" Then
                Dim cod_p As String
                cod_p = cod_pais.Text

                ' Removes leading zeros one at a time before the lookup. For example, "0034"
                ' becomes "034" and then "34", and the stripping stops at the non-zero "3".
                If Mid(cod_p, 1, 1) = "0" Then
                    cod_p = Mid(cod_p, 2, 3)
                    If Mid(cod_p, 1, 1) = "0" Then
                        cod_p = Mid(cod_p, 2, 2)
                        If Mid(cod_p, 1, 1) = "0" Then
                            cod_p = Mid(cod_p, 2, 1)
                            If Mid(cod_p, 1, 1) = "0" Then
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
                Else

                End If

                Form1.busqu_pais_list_Clie(cod_p)
            Else
                Select Case My.Settings.idioma
                    Case "1"
                        pais.Text = "Seleccione Pais"
                        prov.Enabled = False
                        BUS_PRO.Enabled = False
                        cod_prov.Text = "0000"
                        prov.Text = "Seleccione Provincia"
                    Case "2"
                        pais.Text = "Sélectionnez Pays"
                        prov.Enabled = False
                        BUS_PRO.Enabled = False
                        cod_prov.Text = "0000"
                        prov.Text = "Sélectionnez Province"
                    Case "3"
                        pais.Text = "Select Country"
                        prov.Enabled = False
                        BUS_PRO.Enabled = False
                        cod_prov.Text = "0000"
                        prov.Text = "Select Region"
                    Case Else
                        pais.Text = "Seleccione Pais"
                        prov.Enabled = False
                        BUS_PRO.Enabled = False
                        cod_prov.Text = "0000"
                        prov.Text = "Seleccione Provincia"

                End Select

            End If
        Else
            ' With np set to "1", the code is treated as a LOCODE. It fills the country name,
            ' turns the province box on and loads its provinces. "0000" changes nothing.
            If cod_pais.Text <> "0000" Then
                pais.Text = Form1.PAIS_POR_LOCODE(cod_pais.Text)
                prov.Enabled = True
                Form1.llenar_PROVINCIAS_list_CLIENTES_LOCODE(cod_pais.Text)

            End If

        End If
    End Sub

    ''' <summary>
    ''' Resolves the chosen country name back to its code through Form1.
    ''' </summary>
    Private Sub pais_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles pais.SelectedIndexChanged
        If My.Settings.np <> "1" Then
            Try

                ' The prompt text differs by language. Choosing the prompt itself sets the country
                ' code to "0000" and turns off and resets the province controls. Lookup errors are
                ' ignored.
                Select Case My.Settings.idioma
                    Case "1"
                        If pais.Text <> "Seleccione Pais" Then
                            Form1.busqu_pais_list_clie_nombre(pais.Text)
                        Else
                            cod_pais.Text = "0000"
                            cod_prov.Enabled = False
                            prov.Enabled = False
                            BUS_PRO.Enabled = False
                            cod_prov.Text = "0000"
                            prov.Text = "Seleccione Provincia"
                        End If
                    Case "2"
                        If pais.Text <> "Sélectionnez Pays" Then
                            Form1.busqu_pais_list_clie_nombre(pais.Text)
                        Else
                            cod_pais.Text = "0000"
                            cod_prov.Enabled = False
                            prov.Enabled = False
                            BUS_PRO.Enabled = False
                            cod_prov.Text = "0000"
                            prov.Text = "Sélectionnez Province"
                        End If
                    Case "3"
                        If pais.Text <> "Select Country" Then
                            Form1.busqu_pais_list_clie_nombre(pais.Text)
                        Else
                            cod_pais.Text = "0000"
                            cod_prov.Enabled = False
                            prov.Enabled = False
                            BUS_PRO.Enabled = False
                            cod_prov.Text = "0000"
                            prov.Text = "Select Region"
                        End If
                    Case Else
                        If pais.Text <> "Seleccione Pais" Then
                            Form1.busqu_pais_list_clie_nombre(pais.Text)
                        Else
                            cod_pais.Text = "0000"
                            cod_prov.Enabled = False
                            prov.Enabled = False
                            BUS_PRO.Enabled = False
                            cod_prov.Text = "0000"
                            prov.Text = "Seleccione Provincia"
                        End If
                End Select
            Catch
            End Try
        Else
            Try
                Form1.busqu_pais_list_clie_nombre_LOCODE(pais.Text)

            Catch

            End Try
        End If
    End Sub

    ''' <summary>
    ''' Opens the country picker and copies its answer into cod_pais. respuesta is preset to "0000"
    ''' so that closing without a choice yields "0000". If the assignment changes cod_pais.Text,
    ''' cod_pais_TextChanged_1 runs.
    ''' </summary>
    Private Sub Button2_Click_2(sender As Object, e As EventArgs) Handles Button2.Click
        PAISES.reclamado_por = Me
        Form1.llenar_PAISES_PAISES()
        PAISES.respuesta = "0000"
        PAISES.ShowDialog()
        cod_pais.Text = PAISES.respuesta


    End Sub

    ''' <summary>
    ''' Works like the country picker. The current country code is placed in the dialog's cod_pais
    ''' box before it opens, and "0000" comes back when nothing is chosen.
    ''' </summary>
    Private Sub BUS_PRO_Click_1(sender As Object, e As EventArgs) Handles BUS_PRO.Click
        PROVINCIAS.reclamado_por = Me
        PROVINCIAS.cod_pais.Text = cod_pais.Text
        PROVINCIAS.respuesta = "0000"
        PROVINCIAS.ShowDialog()
        cod_prov.Text = PROVINCIAS.respuesta
    End Sub

    ''' <summary>
    ''' Converts the ISO nationality to a LOCODE for N_COD_PAIS_ISO. An empty result or an exception
    ''' gives "-", "0000" and the prompt text.
    ''' </summary>
    Private Sub iso_nacionalidad_TextChanged(sender As Object, e As EventArgs) Handles iso_nacionalidad.TextChanged
        Try
            LOCODE.Text = Form1.CONVERSION_ISO_LOCODE(iso_nacionalidad.Text)
            If LOCODE.Text = "" Then
                LOCODE.Text = "-"
                N_COD_PAIS_ISO.Text = "0000"
                n_pais_iso.Text = "Seleccione pais"
            End If
            If LOCODE.Text <> "-" Then
                N_COD_PAIS_ISO.Text = LOCODE.Text
            End If
        Catch
            LOCODE.Text = "-"
            N_COD_PAIS_ISO.Text = "0000"
            n_pais_iso.Text = "Seleccione pais"
        End Try

        ' In np "1" mode, RE_V_1 runs after each nationality change.
        If My.Settings.np = "1" Then
            RE_V_1()
        End If
    End Sub

    ''' <summary>
    ''' Province names are resolved only in np "1" mode and only once CARGADO is true, so changes
    ''' made while the form is being filled do not trigger lookups.
    ''' </summary>
    Private Sub prov_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles prov.SelectedIndexChanged
        If My.Settings.np <> "1" Or CARGADO = False Then
            Exit Sub
        End If
        Try
            ' The prompt text and "Indeterminado" are not real provinces, so they give the code
            ' "0000" instead of a lookup.
            If prov.Text <> "Seleccione Provincia" And prov.Text <> "Indeterminado" Then
                Form1.busqu_prov_list_clie_nombre_LOCODE(prov.Text)
            Else
                cod_prov.Text = "0000"

            End If
        Catch

        End Try
    End Sub

End Class
