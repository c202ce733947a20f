' Reads identity documents and card data from serial readers into the client form, and attaches a
' document image to the client. Reader text is buffered by DATA_RECI, which cuts fixed positions
' out of an ID card or passport text, splits the name field into first surname, second surname and
' given names, stores everything in shared fields and sets LISTO to "1". Timer1_Tick polls that
' flag and copies the fields into the controls, or gives up after 50 idle ticks. conectar_pcr
' opens sppuerto3, whose handler feeds DATA_RECI_3 to collect a fixed number of characters into
' ddd_recib_2. The buttons attach a webcam capture or a chosen JPEG, and validate_dni checks
' duplicates and check characters before enabling the document group.
Imports System.IO.Ports
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports System.Drawing.Imaging
Imports System.Web
Imports ThoughtWorks.QRCode.Codec
Imports ThoughtWorks.QRCode.Codec.Data
Imports ThoughtWorks.QRCode.Codec.Util

Partial Public Class listclie
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Chunks accumulate in the shared field temp_ddd_rec_1 across calls, so a document may arrive
    ''' split over any number of calls. Results go to shared fields rather than being returned, and
    ''' LISTO = "1" is the only signal that they are complete.
    ''' </summary>
    Sub DATA_RECI(ByVal DATA As String)
        ' num is the state of the name scan below: 0 first surname, 1 second surname, 2 rest of
        ' the surnames up to "<<", 3 given names. p1 is the start of the next name part and p2 the
        ' length of the current one. These are locals, so each call starts at state 0.
        Dim num, p1, p2 As Integer
        Dim letra, letra2 As String
        temp_ddd_rec_1 = temp_ddd_rec_1 + Replace(DATA, Chr(13), "")
        ' Once the buffer holds the whole document (after the reader's prefix, if any: 88
        ' characters for a passport, 90 for an ID card; carriage returns not kept), it is parsed as
        ' one document and the buffer is cleared. Later characters start a new buffer.
        Dim inicio As Integer = If(Mid(temp_ddd_rec_1, 3, 1) = "]" Or Mid(temp_ddd_rec_1, 3, 1) = "[", 4, 1)
        ' Example: "xx]ID..." has a bracket at position 3, so inicio is 4 and 93 characters are
        ' needed; a bare "P<..." needs 88.
        If Len(temp_ddd_rec_1) >= inicio - 1 + If(Mid(temp_ddd_rec_1, inicio, 1) = "P", 88, 90) Then
            ' Characters that arrived in the same chunk beyond the required length stay at the end
            ' of ddd_recib_1 rather than starting the next buffer.
            ddd_recib_1 = temp_ddd_rec_1

            temp_ddd_rec_1 = ""

            LEN_DATA = Len(ddd_recib_1)

            ' Drops the three-character prefix, so that position 1 is the first character of the
            ' document and all offsets below are relative to it.
            If Mid(ddd_recib_1, 3, 1) = "]" Or Mid(ddd_recib_1, 3, 1) = "[" Then
                ddd_recib_1 = Mid(ddd_recib_1, 4, LEN_DATA - 3)
            End If

            ' The type is the first two characters with "<" removed: "ID" stays "ID" and "P<"
            ' becomes "P". Any other code matches no case below, so the buffer is dropped without
            ' setting LISTO or touching the shared fields.
            tipo = Mid(ddd_recib_1, 1, 2)

            tipo = Replace(tipo, "<", "")

            ' Spaces are removed only now, after the length test. The offsets below therefore
            ' count positions in the space-free text, while the threshold counted the spaces too.
            ddd_recib_1 = Replace(ddd_recib_1, " ", "")
            ddd_recib_1 = Replace(ddd_recib_1, Chr(13), "")

            Select Case tipo
                Case "ID"

                    ' Timer1_Tick uses TIPO_DOC_L as the index into tip_doc_dni: 1 here, 2 for a
                    ' passport.
                    TIPO_DOC_L = "1"

                    ' The ID text is three 30-character lines run together: 1-30, 31-60 and 61-90.
                    ' The first line gives the issuing country (3-5), the document number (6-14)
                    ' and the text at 16-25.
                    pais_exp = Mid(ddd_recib_1, 3, 3)
                    pais_exp = Replace(pais_exp, "<", "")

                    n_serie = Mid(ddd_recib_1, 6, 9)
                    n_serie = Replace(n_serie, "<", "")

                    ELdni = Mid(ddd_recib_1, 16, 10)
                    ELdni = Replace(ELdni, "<", "")

                    ' A two-digit year gets a century by comparison with the last two digits of
                    ' the current year. With a_act = 24, a year of 85 becomes 1985, while 10 and
                    ' 24 become 2010 and 2024.
                    a_na = Mid(ddd_recib_1, 31, 2)
                    a_act = Mid(Now.Year.ToString, 3, 2)


                    If a_na > a_act Then
                        a_na = 1900 + a_na
                    Else
                        a_na = 2000 + a_na
                    End If
                    ' Birth month and day follow the year at 33-36; position 37 is not read.
                    m_na = Mid(ddd_recib_1, 33, 2)
                    d_na = Mid(ddd_recib_1, 35, 2)


                    ' Sex is at 38. The expiry date at 39-44 always has its year put in the 2000s.
                    sex = Mid(ddd_recib_1, 38, 1)

                    a_ca = Mid(ddd_recib_1, 39, 2)
                    a_ca = 2000 + a_ca
                    m_ca = Mid(ddd_recib_1, 41, 2)
                    d_ca = Mid(ddd_recib_1, 43, 2)


                    nacionalidad = Mid(ddd_recib_1, 46, 3)
                    nacionalidad = Replace(nacionalidad, "<", "")


                    todo_nom_app = Mid(ddd_recib_1, 61, 89)

                    ' Scans the name once, left to right. The checks run in reverse state order,
                    ' so a state change on one character is acted on only from the next character.
                    ' Traced on "GARCIA<LOPEZ<<JUAN<CARLOS<<<<<": the "<" at 7 sets apell_1 to
                    ' GARCIA, the "<" at 13 sets apell_2 to LOPEZ, the "<<" ending at 14 closes
                    ' the surnames, and at 15 nombredn becomes "JUAN CARLOS".
                    For i = 1 To Len(todo_nom_app)
                        letra = Mid(todo_nom_app, i, 1)
                        ' Mid throws when its start is 0, so on the first character letra2 keeps
                        ' its earlier value (Nothing at the start of a call).
                        Try
                            letra2 = Mid(todo_nom_app, i - 1, 2)
                        Catch
                        End Try

                        ' Given names run from p1 - 1 to the end. Each "<<" pair is deleted, which
                        ' removes the trailing filler, and single "<" become spaces. nombredn is
                        ' assigned only here, so if no character follows the move to state 3 it
                        ' keeps its previous value.
                        If num = 3 Then
                            p2 = i - p1
                            Try
                                nombredn = Mid(todo_nom_app, p1 - 1, Len(todo_nom_app) - p1 + 2)
                            Catch
                                nombredn = Mid(todo_nom_app, p1 - 1, Len(todo_nom_app) - p1 + 1)
                            End Try
                            nombredn = Replace(nombredn, "<<", "")
                            nombredn = Replace(nombredn, "<", " ")
                            nombredn = nombredn.Trim()

                            num = 0

                            Exit For
                        End If


                        ' A "<<" in state 2 ends the surnames: the text from p1 - 1 up to the
                        ' current character is added to apell_2. For example, DE<LA<CRUZ gives
                        ' apell_1 DE and apell_2 LA CRUZ.
                        If num = 2 And letra2 = "<<" Then
                            p1 = p1 - 1
                            p2 = i - p1
                            apell_2 = apell_2 + " " + Mid(todo_nom_app, p1, p2)
                            apell_2 = Replace(apell_2, "<", " ")
                            apell_2 = apell_2.Trim()
                            num = 3
                            ' p1 ends one past the first character of the given names, which is
                            ' why state 3 reads from p1 - 1.
                            p1 = p1 + p2 + 2

                        End If

                        ' The second word becomes apell_2. When that word is empty, as at the
                        ' second "<" of "SMITH<<JOHN", p2 is 0, there is no second surname, and
                        ' the scan goes straight to state 3.
                        If letra = "<" And num = 1 Then

                            p2 = i - p1
                            apell_2 = Mid(todo_nom_app, p1, p2)
                            apell_2 = apell_2.Trim()
                            num = 2
                            If p2 = 0 Then num = 3
                            p1 = p1 + p2 + 2
                        End If

                        ' The first "<" ends the first word, and that word alone becomes apell_1;
                        ' p1 moves to the character after the "<".
                        If letra = "<" And num = 0 Then
                            p2 = i - 1

                            apell_1 = Mid(todo_nom_app, 1, p2)
                            apell_1 = apell_1.Trim()
                            num = 1
                            p1 = p2 + 2
                        End If


                    Next


                    ' Set only after every field has been written; Timer1_Tick reads the fields
                    ' once it sees this value.
                    LISTO = "1"

                Case "P"

                    ' n_serie is not assigned in this branch, so it keeps its previous value.
                    TIPO_DOC_L = "2"


                    pais_exp = Mid(ddd_recib_1, 3, 3)
                    pais_exp = Replace(pais_exp, "<", "")

                    ' Offsets from 45 on assume a 44-character first line followed directly by the
                    ' second. Here pais_exp comes from 3-5 and nacionalidad from 55-57.
                    ELdni = Mid(ddd_recib_1, 45, 9)
                    ELdni = Replace(ELdni, "<", "")

                    ' Birth date is at 58-63 and sex at 65 (64 is not read), using the same
                    ' century rule as the ID branch.
                    a_na = Mid(ddd_recib_1, 58, 2)
                    a_act = Mid(Now.Year.ToString, 3, 2)
                    If a_na > a_act Then
                        a_na = 1900 + a_na
                    Else
                        a_na = 2000 + a_na
                    End If
                    m_na = Mid(ddd_recib_1, 60, 2)
                    d_na = Mid(ddd_recib_1, 62, 2)

                    sex = Mid(ddd_recib_1, 65, 1)


                    a_ca = Mid(ddd_recib_1, 66, 2)
                    a_ca = 2000 + a_ca

                    m_ca = Mid(ddd_recib_1, 68, 2)
                    d_ca = Mid(ddd_recib_1, 70, 2)


                    nacionalidad = Mid(ddd_recib_1, 55, 3)
                    nacionalidad = Replace(nacionalidad, "<", "")


                    todo_nom_app = Mid(ddd_recib_1, 6, 39)

                    For i = 1 To Len(todo_nom_app)
                        letra = Mid(todo_nom_app, i, 1)
                        Try
                            letra2 = Mid(todo_nom_app, i - 1, 2)
                        Catch
                        End Try

                        If num = 3 Then
                            p2 = i - p1
                            Try
                                nombredn = Mid(todo_nom_app, p1 - 1, Len(todo_nom_app) - p1 + 2)
                            Catch
                                nombredn = Mid(todo_nom_app, p1 - 1, Len(todo_nom_app) - p1 + 1)
                            End Try
                            nombredn = Replace(nombredn, "<<", "")
                            nombredn = Replace(nombredn, "<", " ")
                            nombredn = nombredn.Trim()

                            num = 0

                            Exit For
                        End If


                        If num = 2 And letra2 = "<<" Then
                            p1 = p1 - 1
                            p2 = i - p1
                            apell_2 = apell_2 + " " + Mid(todo_nom_app, p1, p2)
                            apell_2 = Replace(apell_2, "<", " ")
                            apell_2 = apell_2.Trim()
                            num = 3
                            p1 = p1 + p2 + 2

                        End If

                        If letra = "<" And num = 1 Then

                            p2 = i - p1
                            apell_2 = Mid(todo_nom_app, p1, p2)
                            apell_2 = apell_2.Trim()
                            num = 2
                            If p2 = 0 Then num = 3
                            p1 = p1 + p2 + 2

                        End If

                        If letra = "<" And num = 0 Then
                            p2 = i - 1

                            apell_1 = Mid(todo_nom_app, 1, p2)
                            apell_1 = apell_1.Trim()
                            num = 1
                            p1 = p2 + 2


                        End If

                    Next

                    LISTO = "1"
            End Select
        Else

        End If

    End Sub


    ''' <summary>
    ''' Opens sppuerto3 at 9600 baud, 8 data bits, no parity and one stop bit, on the port chosen in
    ''' opciones.cmbPort3. Close comes first because PortName cannot be changed while the port is
    ''' open; any error from Close is ignored.
    ''' </summary>
    Sub conectar_pcr()
        Try
            sppuerto3.Close()
        Catch ex As Exception

        End Try

        Try

            With sppuerto3
                .BaudRate = 9600
                .DataBits = 8
                .ReadTimeout = 4000
                .Parity = Parity.None
                .StopBits = StopBits.One
                .PortName = opciones.cmbPort3.Text


                ' Open throws when the port is missing or busy. The Catch then shows that message,
                ' and the handler below is not attached.
                .Open()
                If .IsOpen = True Then
                Else
                    MsgBox("CONEXION FALLIDA!", vbCritical)
                End If
            End With

            ' Any earlier subscription is removed before the handler is added, so only one
            ' remains.
            RemoveHandler sppuerto3.DataReceived, AddressOf DataReceviedHandler_3
            AddHandler sppuerto3.DataReceived, AddressOf DataReceviedHandler_3

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical)
        End Try

    End Sub

    ''' <summary>
    ''' SerialPort raises DataReceived on a secondary thread, so this handler and DATA_RECI_3 run
    ''' off the UI thread. ReadExisting returns only what has arrived so far, which is why
    ''' DATA_RECI_3 accumulates the text.
    ''' </summary>
    Sub DataReceviedHandler_3(sender As Object, e As SerialDataReceivedEventArgs)
        Dim sp As SerialPort = CType(sender, SerialPort)
        Dim msg As String = sp.ReadExisting()
        DATA_RECI_3(msg)

    End Sub

    Sub DATA_RECI_3(ByVal DATA As String)

        temp_ddd_rec_2 = temp_ddd_rec_2 + DATA

        Dim stx As String
        Dim etx As String
        Dim quit As String
        Dim esc As String

        ' Characters 2, 10, 13 and 27 and spaces are removed from the whole buffer on every call,
        ' so the length test counts only the remaining characters.
        stx = Chr(2)
        etx = Chr(10)
        quit = Chr(13)
        esc = Chr(27)


        ' Carriage returns are removed by these replacements along with the other control
        ' characters.
        temp_ddd_rec_2 = Replace(temp_ddd_rec_2, stx, "")
        temp_ddd_rec_2 = Replace(temp_ddd_rec_2, quit, "")
        temp_ddd_rec_2 = Replace(temp_ddd_rec_2, etx, "")
        temp_ddd_rec_2 = Replace(temp_ddd_rec_2, Chr(10), "")
        temp_ddd_rec_2 = Replace(temp_ddd_rec_2, esc, "")
        temp_ddd_rec_2 = Replace(temp_ddd_rec_2, " ", "")


        ' Example: with tam_tarj = 10 and buffer "12345678901", ddd_recib_2 gets "1234567890", and
        ' the trailing "1" is lost when the buffer is cleared.
        If Len(temp_ddd_rec_2) >= Int(My.Settings.tam_tarj) Then
            ddd_recib_2 = temp_ddd_rec_2

            ddd_recib_2 = ddd_recib_2.Trim
            ddd_recib_2 = Mid(ddd_recib_2, 1, Int(My.Settings.tam_tarj))

            temp_ddd_rec_2 = ""

        Else

        End If

    End Sub


    ''' <summary>
    ''' On success the parsed fields are copied into the form, the counter resets and the timer
    ''' stops. Otherwise XT counts idle ticks.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        If LISTO = "1" Then

            importado_dni = True

            nombre.Text = nombredn
            apellidos.Text = apell_1
            apellidos2.Text = apell_2

            paisexpedicion.Text = pais_exp
            DNI.Text = ELdni


            ' Built in day/month/year order from the parts that DATA_RECI cut out.
            F_NACIMIENTO.Text = d_na & "/" & m_na & "/" & a_na
            fcaducidad.Text = d_ca & "/" & m_ca & "/" & a_ca

            iso_nacionalidad.Text = nacionalidad

            ' Only "M" selects RadioButton1; any other character, including "<", selects
            ' RadioButton2.
            If sex = "M" Then
                RadioButton1.Checked = True
            Else
                RadioButton2.Checked = True
            End If
            tip_doc_dni.SelectedIndex = Int(TIPO_DOC_L)
            LISTO = "0"

            XT = 0

            Button15.Enabled = True

            Timer1.Enabled = False
        Else


            XT = XT + 1
        End If
        ' After 50 ticks without a document, the timer stops, sppuerto2 is closed and Button15 is
        ' enabled again. A successful read resets XT first, so this branch does not run on that
        ' tick.
        If XT = 50 Then

            Timer1.Enabled = False

            sppuerto2.Close()

            Button15.Enabled = True
            XT = 0
        End If
    End Sub
    Private Sub Button4b_Click(sender As Object, e As EventArgs) Handles Button4b.Click


        If DNI.Text = "" Then
            MsgBox("Primero introduzca el numero de documento de identidad")
        Else
            Captura_WebCam.DNI = DNI.Text
            Captura_WebCam.picCapture.Visible = True
            Captura_WebCam.Show()

            ' tipo_doc index 1 shows the two-panel layout; any other index shows the single panel.
            ' The same choice is applied again after INCIAR_cAM, so it holds whatever that call
            ' changes.
            If tipo_doc.SelectedIndex = 1 Then

                Captura_WebCam.Panel_dos.Visible = True
                Captura_WebCam.Panel_si_dos.Visible = True
                Captura_WebCam.Panel_uno.Visible = False

            Else
                Captura_WebCam.Panel_dos.Visible = False
                Captura_WebCam.Panel_si_dos.Visible = False
                Captura_WebCam.Panel_uno.Visible = True
            End If


            Captura_WebCam.INCIAR_cAM()

            If tipo_doc.SelectedIndex = 1 Then

                Captura_WebCam.Panel_dos.Visible = True
                Captura_WebCam.Panel_si_dos.Visible = True
                Captura_WebCam.Panel_uno.Visible = False

            Else
                Captura_WebCam.Panel_dos.Visible = False
                Captura_WebCam.Panel_si_dos.Visible = False
                Captura_WebCam.Panel_uno.Visible = True
            End If

            ' Busy-waits until the capture form sets FINALIZADO. DoEvents keeps the UI responsive,
            ' and other events, including further clicks, are handled before this handler returns.
            Do Until Captura_WebCam.FINALIZADO = True
                Application.DoEvents()

            Loop

            Try

                docu_esca.Load(Captura_WebCam.Label2.Text)
                check_pendiente_escaneo.Checked = False

                imagenred.Image = docu_esca.Image

                Label51.Text = Captura_WebCam.Label2.Text
                Dim js As Integer
                ' Example: for C:\img\ABC.jpg, js is 14, so Mid(1, 10) gives C:\img\ABC and nom2_d
                ' becomes C:\img\ABCmini.jpg. Save writes the loaded image as is, with no
                ' resizing.
                js = Len(Label51.Text)
                nom2_d.Text = Mid(Label51.Text, 1, js - 4) + "mini" + Mid(Label51.Text, js - 3, js)

                docu_esca.Image.Save(nom2_d.Text)
                ' Keeps only the file name. That is the last 44 characters when the "." sits at js
                ' - 3 (a three-letter extension) and the last 45 otherwise, which fits the
                ' 40-character names Button12 builds. A shorter path makes Mid throw, which ends
                ' in the Catch.
                If Mid(Label51.Text, js - 3, 1) = "." Then
                    Label51.Text = Mid(Label51.Text, js - 43, 44)
                Else
                    Label51.Text = Mid(Label51.Text, js - 44, 45)
                End If

                docu_esca.Load(nom2_d.Text)

                ' A value other than "0" means a PDF is attached instead. A placeholder picture is
                ' shown (load errors ignored), and the stored path and name point at the PDF.
                If nom_pdf_dni <> "0" Then
                    Try

                        docu_esca.Load(Form1.AppPath + "\Resources\pdf-3383632_960_720.png")
                    Catch
                    End Try
                    RUT_DO_AD.Text = RUT_pdf_dni
                    Label51.Text = nom_pdf_dni + ".pdf"
                Else

                    RUT_DO_AD.Text = nom2_d.Text

                End If


            Catch ex As Exception


                ' The message language follows My.Settings.idioma: 1 Spanish, 2 French, 3 English,
                ' anything else Spanish.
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
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click

        If DNI.Text = "" Then
            MsgBox("Primero introduzca el numero de documento de identidad")
        Else
            OpenFileDialog1.Filter = "Archivos jpg|*.jpg"
            ' Cancelling the dialog leaves the image, path and name unchanged.
            If OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then
                Exit Sub
            End If

            Try

                docu_esca.Load(OpenFileDialog1.FileName)
                check_pendiente_escaneo.Checked = False
                Dim an, [me], di, hor, minu, seg As String
                Dim Resul As String
                ' The name is the year, then month, day, hour, minute and second (each padded to
                ' two digits), followed by the document number.
                an = Now.Year
                [me] = Now.Month
                di = Now.Day
                hor = Now.Hour
                minu = Now.Minute
                seg = Now.Second

                If Len([me]) < 2 Then
                    [me] = "0" + [me]
                End If

                If Len(di) < 2 Then
                    di = "0" + di
                End If

                If Len(hor) < 2 Then
                    hor = "0" + hor
                End If

                If Len(minu) < 2 Then
                    minu = "0" + minu
                End If

                If Len(seg) < 2 Then
                    seg = "0" + seg
                End If

                Resul = an + [me] + di + hor + minu + seg + DNI.Text

                ' Separators are removed, then zeros pad the result to at least 40 characters;
                ' longer results are kept whole. Example: the 14-digit time prefix plus
                ' "12345678Z" makes 23 characters, so 17 zeros are added, giving a 44-character
                ' name with ".jpg".
                Resul = Replace(Resul, "/", "")
                Resul = Replace(Resul, "\", "")
                Resul = Replace(Resul, "-", "")
                Resul = Replace(Resul, ":", "")
                Resul = Replace(Resul, " ", "")
                Resul = Replace(Resul, ".", "")
                While Len(Resul) < 40
                    Resul = Resul + "0"
                End While

                Label51.Text = Resul + ".jpg"
                RUT_DO_AD.Text = OpenFileDialog1.FileName
                Button14.Enabled = True

            Catch ex As Exception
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

    End Sub

    Private Sub DNI_Validated(sender As Object, e As EventArgs) Handles DNI.Validated
        validate_dni()
    End Sub


    ''' <summary>
    ''' A duplicate of another client's number stops everything after the message. Otherwise
    ''' tip_doc_dni index 1 or 6 checks the final letter and index 7 checks the number as a CIF; a
    ''' failing check clears the field.
    ''' </summary>
    Public Sub validate_dni()

        If Form1.ex_dni_cli_mod(DNI.Text, ncod.Text) = True Then
            MsgBox("Ya existe otro usuario con ese numero de documento")
        Else

            ' The last character is the check letter and the rest goes to GetDcNif. Exceptions are
            ' ignored: an empty field gives Mid a length of -1, so no message appears.
            If tip_doc_dni.SelectedIndex = 1 Or tip_doc_dni.SelectedIndex = 6 Then

                Try
                    Dim long1 As Integer
                    Dim dni_num_man, dni_letra_custom As String
                    Dim letra_comprob, letra_man As String
                    long1 = Len(DNI.Text)
                    dni_num_man = Mid(DNI.Text, 1, long1 - 1)
                    dni_letra_custom = Mid(DNI.Text, long1, 1)
                    letra_comprob = dni_letra_custom

                    letra_man = LETRA_DNI.GetDcNif(dni_num_man)

                    If letra_comprob <> letra_man Then
                        MsgBox("DNI ERRONEO")
                        DNI.Text = ""
                    End If

                Catch

                End Try
            End If
            If tip_doc_dni.SelectedIndex = 7 Then
                Try

                    If LETRA_DNI.validar_CIF(DNI.Text) = False Then
                        MsgBox("CIF ERRONEO")
                        DNI.Text = ""
                    End If

                Catch

                End Try
            End If
            ' An empty field, whether never filled or cleared above, disables GroupBox2 and sets
            ' O_N_DOC to False. A filled field enables the group and is passed to
            ' Form1.showgrid_doc_alta_clie.
            If DNI.Text <> "" Then

                GroupBox2.Enabled = True
                Form1.showgrid_doc_alta_clie(DNI.Text)
                O_N_DOC = True
            Else
                GroupBox2.Enabled = False
                O_N_DOC = False
            End If

            If My.Settings.np = "1" Then
                RE_V_1()
            End If

        End If


    End Sub

    ''' <summary>
    ''' reset_datos clears the form first. If ncod is not a number or cargar_sig_clie throws, the
    ''' form is hidden already cleared.
    ''' </summary>
    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        Try
            reset_datos()
            CLIENTES.cargar_sig_clie(Int(ncod.Text) + 1)
        Catch
            MsgBox("No hay mas usuarios o hay un salto entre usuarios.")
            Me.Hide()
        End Try

    End Sub
End Class
