' Identifies customers from identity documents and cards read on two serial ports, and starts
' other identification and ferry-booking actions from its buttons. For documents, conectar_dni
' opens the port, sends a read request and starts Timer1. DataReceviedHandler passes each chunk to
' DATA_RECI, which assembles and parses the document into the form's fields and sets LISTO to "1".
' Timer1_Tick then looks up the customer by ELdni. Cards arrive the same way through
' DataReceviedHandler_3 and DATA_RECI_3, which leave one complete card in ddd_recib_2 under
' bloqueo_tarj for Timer2_Tick to consume.
Imports System.IO.Ports
Public Class v_e_1
    ''' <summary>
    ''' Fields from the last document that DATA_RECI parsed; they keep their values until the next
    ''' document overwrites them, and Timer1_Tick reads ELdni from here.
    ''' </summary>
    Dim tipo, TIPO_DOC_L, pais_exp, n_serie, ELdni, f_nac, sex, f_cad, nacionalidad, apell_1, apell_2, nombre, todo_nom_app As String
    Dim m_ca, d_ca, m_na, d_na As String
    ''' <summary>
    ''' Hand-off flag: DATA_RECI sets it to "1" after parsing an ID card or passport, and
    ''' Timer1_Tick acts on it and sets it back to "0".
    ''' </summary>
    Dim LISTO As String
    Dim a_act, a_na, a_ca As Integer
    ''' <summary>
    ''' XT counts Timer1 ticks without a parsed document; at 50 the wait ends.
    ''' </summary>
    Dim LEN_DATA, XT As Integer
    ''' <summary>
    ''' Closes the port before reconfiguring it, so calling again on an open port reopens it with
    ''' the name currently chosen in opciones.cmbPort3; the close error is ignored.
    ''' </summary>
    Public Sub conectar_pcr()
        Try
            SPPUERTO3.Close()
        Catch ex As Exception

        End Try
        Try
            With SPPUERTO3
                .BaudRate = 9600
                .DataBits = 8
                .ReadTimeout = 4000
                .Parity = IO.Ports.Parity.None
                .StopBits = IO.Ports.StopBits.One
                .PortName = opciones.cmbPort3.Text
                .Open()
                If (.IsOpen = True) Then
                Else
                    MsgBox("CONEXION FALLIDA!", MsgBoxStyle.Critical)
                End If
            End With

            ' From here on, card data goes to DATA_RECI_3.
            AddHandler SPPUERTO3.DataReceived, AddressOf DataReceviedHandler_3

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    ''' <summary>
    ''' SerialPort raises DataReceived on a secondary thread, and ReadExisting returns only what is
    ''' buffered, so a card can arrive in several chunks that DATA_RECI_3 joins.
    ''' </summary>
    Public Sub DataReceviedHandler_3(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs)
        Dim sp As SerialPort = CType(sender, SerialPort)
        Dim indata As String = sp.ReadExisting()
        DATA_RECI_3(indata)
    End Sub
    ''' <summary>
    ''' Closes the card port and hides the form rather than closing it, so the form can be shown and
    ''' connected again.
    ''' </summary>
    Private Sub Button14_Click(sender As System.Object, e As System.EventArgs) Handles Button14.Click
        Try
            SPPUERTO3.Close()
        Catch ex As Exception

        End Try
        Me.Hide()
    End Sub

    ''' <summary>
    ''' When np is "1", an external program at rut_ide_bio is launched and a failure shows that
    ''' path; otherwise TPV's payment and operation fields are set before TPV.ident_huella is
    ''' called.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        If My.Settings.np = "1" Then
            Try
                Process.Start(My.Settings.rut_ide_bio & "")
            Catch ex As Exception
                MsgBox("Error lanzando motor de huellas alternativo: " & My.Settings.rut_ide_bio & "")
            End Try
        Else
            TPV.formapago.Text = "Huella"
            TPV.tipooperacion.Text = "ident_piti"
            TPV.ident_huella()
        End If
    End Sub
    ''' <summary>
    ''' Asks for sailings on route FRM-IBZ for today (yyyy-MM-dd) as provider 11; sign is the
    ''' SHA-256 string of out_date, num and the key joined in that order.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Dim fecha_default As String = Format(Now.Date, "yyyy-MM-dd")
        Dim Route, num As String
        num = "11"
        Route = "FRM-IBZ"
        Dim Secret_key, out_date As String
        out_date = fecha_default
        Secret_key = SHA.GenerateSHA256String(out_date & num & "YOUR_API_SECRET")
        Dim url, consulta As String
        url = My.Settings.url_ferry & "/index.php?option=com_reservas&view=api&format=raw&method=getSailings&route=" & Route & "&out_date=" & out_date & "&provider_id=" & num & "&sign=" & Secret_key
        Form1.consulta_zenbera(url)
    End Sub

    ''' <summary>
    ''' Clears the result box before posting TextBox1's text through Form1.rest_post.
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        TextBox2.Text = ""
        Form1.rest_post(TextBox1.Text)
    End Sub

    ''' <summary>
    ''' With USAR_PCR set to "1", card reading is handed to lee_t_prox_com; otherwise this form
    ''' hides and TPV.ident_tarj runs with the card fields set.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        If My.Settings.USAR_PCR = "1" Then
            lee_t_prox_com.Show()
            lee_t_prox_com.iniciar_todo()

        Else
            Me.Hide()
            TPV.formapago.Text = "Tarjeta"
            TPV.tipooperacion.Text = "ident_piti"
            TPV.ident_tarj()
        End If
    End Sub
    ''' <summary>
    ''' ddd_recib_2 holds one complete card waiting for Timer2_Tick; temp_ddd_rec_2 collects partial
    ''' chunks.
    ''' </summary>
    Dim ddd_recib_2, temp_ddd_rec_2 As String
    ''' <summary>
    ''' Lock shared by DATA_RECI_3, which runs on the serial event thread, and Timer2_Tick, so a
    ''' card is never read while it is half written.
    ''' </summary>
    Private ReadOnly bloqueo_tarj As New Object
    ''' <summary>
    ''' Polls for a card completed by DATA_RECI_3; an error is shown and the next tick tries again.
    ''' </summary>
    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles Timer2.Tick
        Try
            ' An empty string means no complete card is waiting. The card is taken and cleared
            ' under the lock before handing it over, so the same card is not identified twice.
            Dim tarjeta As String = ""
            SyncLock bloqueo_tarj
                tarjeta = ddd_recib_2
                ddd_recib_2 = ""
            End SyncLock
            If tarjeta <> "" Then
                TPV.formapago.Text = "Tarjeta"
                TPV.tipooperacion.Text = "ident_piti"
                Form1.identificacion_cliente_TARJETA(tarjeta)
            End If
        Catch ex As Exception
            MsgBox("Error timer 2: " & ex.ToString)
        End Try
    End Sub
    ''' <summary>
    ''' Appends the chunk, cleans the whole buffer, and publishes a card once tam_tarj characters
    ''' are present; errors are swallowed and the partial buffer is kept.
    ''' </summary>
    Public Sub DATA_RECI_3(ByVal DATA As String)
        Try
            SyncLock bloqueo_tarj
            temp_ddd_rec_2 = temp_ddd_rec_2 & DATA
            Dim sTX As String = Chr(&H2)
            Dim LF As String = Chr(&HA)
            Dim CR As String = Chr(&HD)
            Dim ESC As String = Chr(&H1B)
            Dim AGUDO As String = Chr(&HC0)
            ' STX, LF, ESC, the AGUDO character and all spaces are removed; Trim then strips
            ' leading and trailing whitespace such as a trailing CR.
            temp_ddd_rec_2 = Replace(temp_ddd_rec_2, sTX, "")
            temp_ddd_rec_2 = Replace(temp_ddd_rec_2, LF, "")
            temp_ddd_rec_2 = Replace(temp_ddd_rec_2, vbLf, "")
            temp_ddd_rec_2 = Replace(temp_ddd_rec_2, ESC, "")
            temp_ddd_rec_2 = Replace(temp_ddd_rec_2, AGUDO, "")
            temp_ddd_rec_2 = Replace(temp_ddd_rec_2, " ", "")
            temp_ddd_rec_2 = temp_ddd_rec_2.Trim()

            ' Example with tam_tarj = 10: chunks STX+"123456" and "7890AB"+CR clean to
            ' "1234567890AB" (12 characters), so ddd_recib_2 becomes "1234567890".
            If Len(temp_ddd_rec_2) >= Int(My.Settings.tam_tarj) Then
                ddd_recib_2 = temp_ddd_rec_2
                ddd_recib_2 = ddd_recib_2.Trim()
                ' Characters beyond tam_tarj, such as "AB" above, are dropped with the buffer
                ' rather than starting the next card.
                ddd_recib_2 = Mid(ddd_recib_2, 1, Int(My.Settings.tam_tarj))
                temp_ddd_rec_2 = ""
            Else
                ' Leaving inside SyncLock still releases the lock; the partial buffer waits for
                ' more data.
                Exit Sub
            End If
            End SyncLock

        Catch ex As Exception

        End Try
    End Sub

    Private Sub Panel1_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Panel1.Paint

    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click

    End Sub

    ''' <summary>
    ''' Document reading only starts when usar_dni is "1".
    ''' </summary>
    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        If My.Settings.usar_dni = "1" Then
            conectar_dni()
        End If
    End Sub
    ''' <summary>
    ''' ddd_recib_1 is the complete document being parsed; temp_ddd_rec_1 joins chunks until it is
    ''' long enough.
    ''' </summary>
    Dim ddd_recib_1, temp_ddd_rec_1 As String
    ''' <summary>
    ''' Button6 stays disabled until the read ends: on connection failure, when Timer1_Tick handles
    ''' a result, or on timeout. The partial buffer is cleared so leftovers from an earlier read are
    ''' not merged.
    ''' </summary>
    Public Sub conectar_dni()
        Button6.Enabled = False
        temp_ddd_rec_1 = ""
        Try
            sppuerto2.Close()
        Catch ex As Exception

        End Try
        Try
            With sppuerto2
                .BaudRate = 9600
                .DataBits = 8
                .ReadTimeout = 4000
                .Parity = IO.Ports.Parity.None
                .StopBits = IO.Ports.StopBits.One

                .PortName = opciones.cmbPort2.Text
                .Open()
                Form1.insertar_notificacion("Lector DNI abierto")
                If (.IsOpen = True) Then
                    ' Timer1 starts before the request is sent, so its tick count covers the whole
                    ' wait for the document.
                    Timer1.Enabled = True
                    leer_mrz()
                Else
                    Button6.Enabled = True
                    MsgBox("CONEXION FALLIDA!", MsgBoxStyle.Critical)
                End If
            End With

            ' Removing first keeps a single subscription however often conectar_dni runs; removing
            ' a handler that is not attached does nothing.
            RemoveHandler sppuerto2.DataReceived, AddressOf DataReceviedHandler
            AddHandler sppuerto2.DataReceived, AddressOf DataReceviedHandler

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub
    ''' <summary>
    ''' Sends the reader a fixed four-byte command; the array's last element is left at zero. A
    ''' closed port is reopened through conectar_dni, which sends the command again.
    ''' </summary>
    Public Sub leer_mrz()
        If sppuerto2.IsOpen = True Then
            Dim buffer4(3) As Byte
            buffer4(0) = &H49
            buffer4(1) = &H0
            buffer4(2) = &H0
            sppuerto2.Write(buffer4, 0, buffer4.Length)
        Else
            Button6.Enabled = True
            conectar_dni()
        End If


    End Sub
    ''' <summary>
    ''' Errors raised while parsing in DATA_RECI, such as a non-numeric year converted to Integer,
    ''' are shown here in a message box.
    ''' </summary>
    Public Sub DataReceviedHandler(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs)
        Try
            Dim sp As SerialPort = CType(sender, SerialPort)
            Dim indata As String = sp.ReadExisting()
            DATA_RECI(indata)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub
    Public Sub DATA_RECI(ByVal DATA As String)

        temp_ddd_rec_1 = temp_ddd_rec_1 & Replace(DATA, Chr(13), "")
        ' Chunks are joined, without their carriage returns, until the whole document has arrived
        ' (after the reader's prefix, if any: 88 characters for a passport, 90 for an ID card), and
        ' then the whole buffer is parsed as one document. Anything after that starts a new buffer.
        Dim inicio As Integer = If(Mid(temp_ddd_rec_1, 3, 1) = "]" Or Mid(temp_ddd_rec_1, 3, 1) = "[", 4, 1)
        ' Needed length: an unprefixed ID card needs 90 characters, and a prefixed passport
        ' ("xx]P<...") needs 3 + 88 = 91. Shorter buffers wait for the next chunk.
        If Len(temp_ddd_rec_1) >= inicio - 1 + If(Mid(temp_ddd_rec_1, inicio, 1) = "P", 88, 90) Then
            ddd_recib_1 = temp_ddd_rec_1
            temp_ddd_rec_1 = ""
            LEN_DATA = Len(ddd_recib_1)
            If Mid(ddd_recib_1, 3, 1) = "]" Or Mid(ddd_recib_1, 3, 1) = "[" Then
                ' Drops the prefix so that all positions below count from the document's first
                ' character.
                ddd_recib_1 = Mid(ddd_recib_1, 4, LEN_DATA - 3)
            End If
            tipo = Mid(ddd_recib_1, 1, 2)
            ' "ID" stays "ID" and "P<" becomes "P"; any other type falls to Case Else, so LISTO
            ' stays unset and Timer1 keeps counting.
            tipo = Replace(tipo, "<", "")
            ' Spaces are removed after the length check, so the positions below count only
            ' non-space characters.
            ddd_recib_1 = Replace(ddd_recib_1, " ", "")
            ddd_recib_1 = Replace(ddd_recib_1, Chr(13), "")
            Select Case tipo
                ' ID card positions: issuer 3-5, number 6-14, ELdni from 16, birth date 31-36, sex
                ' 38, expiry 39-44, nationality 46-48, names from 61.
                Case "ID"
                    TIPO_DOC_L = "1"
                    pais_exp = Mid(ddd_recib_1, 3, 3)
                    pais_exp = Replace(pais_exp, "<", "")
                    n_serie = Mid(ddd_recib_1, 6, 9)
                    n_serie = Replace(n_serie, "<", "")
                    ELdni = Mid(ddd_recib_1, 16, 10)
                    ELdni = Replace(ELdni, "<", "")
                    ' Two-digit birth years are pivoted on the current year's last two digits:
                    ' with a_act = 24, "85" gives 1985 and "10" gives 2010.
                    a_na = Mid(ddd_recib_1, 31, 2)
                    a_act = Mid(Now.Year.ToString, 3, 2)
                    If a_na > a_act Then
                        a_na = 1900 + a_na
                    Else
                        a_na = 2000 + a_na
                    End If
                    m_na = Mid(ddd_recib_1, 33, 2)
                    d_na = Mid(ddd_recib_1, 35, 2)
                    sex = Mid(ddd_recib_1, 38, 1)
                    a_ca = Mid(ddd_recib_1, 39, 2)
                    ' Expiry years are always placed in the 2000s.
                    a_ca = 2000 + a_ca
                    m_ca = Mid(ddd_recib_1, 41, 2)
                    d_ca = Mid(ddd_recib_1, 43, 2)
                    nacionalidad = Mid(ddd_recib_1, 46, 3)
                    nacionalidad = Replace(nacionalidad, "<", "")
                    todo_nom_app = Mid(ddd_recib_1, 61, 89)
                    Dim A_leer As String
                    Dim inicio_reco_apell_2 As Integer
                    Dim final_apell_2, estado As Integer
                    Dim fi_nom As Integer
                    Dim z As String
                    Dim LEN_TODO_X2 As Integer = Len(todo_nom_app)
                    ' Scans the name field with estado: 0 finds the first surname, 1 the second, 2
                    ' waits for "<<", and 3 takes the rest as the given names. Example
                    ' "AAA<BBB<<CCC<DDD<<<" gives apell_1 "AAA" (i=4), apell_2 "BBB" (i=8,
                    ' confirmed at i=9), and nombre "CCC DDD" (i=10).
                    For i = 1 To LEN_TODO_X2
                        A_leer = Mid(todo_nom_app, i, 1)
                        Try
                            z = Mid(todo_nom_app, i - 1, 2)
                        Catch
                        End Try

                        ' inicio_reco_apell_2 points just past the "<<", so nombre runs from the
                        ' position before it to the end; then "<<" runs are removed and single "<"
                        ' become spaces.
                        If estado = 3 Then
                            final_apell_2 = i - inicio_reco_apell_2
                            Try
                                nombre = Mid(todo_nom_app, inicio_reco_apell_2 - 1, LEN_TODO_X2 - inicio_reco_apell_2 + 2)
                            Catch
                                nombre = Mid(todo_nom_app, inicio_reco_apell_2 - 1, LEN_TODO_X2 - inicio_reco_apell_2 + 1)
                            End Try
                            nombre = Replace(nombre, "<<", "")
                            nombre = Replace(nombre, "<", " ")
                            nombre = nombre.Trim()
                            estado = 0
                            Exit For
                        End If

                        ' z is the character pair ending at i, so "<<" marks the end of the
                        ' surnames; any text between the second surname and "<<" is appended to
                        ' apell_2.
                        If estado = 2 And z = "<<" Then
                            inicio_reco_apell_2 = inicio_reco_apell_2 - 1
                            final_apell_2 = i - inicio_reco_apell_2
                            apell_2 = apell_2 & " " & Mid(todo_nom_app, inicio_reco_apell_2, final_apell_2)
                            apell_2 = Replace(apell_2, "<", " ")
                            apell_2 = apell_2.Trim()
                            estado = 3
                            inicio_reco_apell_2 = inicio_reco_apell_2 + final_apell_2 + 2
                        End If

                        ' The second surname runs from just after the first "<" up to this "<".
                        If A_leer = "<" And estado = 1 Then
                            final_apell_2 = i - inicio_reco_apell_2
                            apell_2 = Mid(todo_nom_app, inicio_reco_apell_2, final_apell_2)
                            apell_2 = apell_2.Trim()
                            estado = 2
                            inicio_reco_apell_2 = inicio_reco_apell_2 + final_apell_2 + 2
                        End If
                        ' The checks run from the latest state back to the first, so a state set
                        ' in one iteration is not acted on again in that same iteration.
                        If A_leer = "<" And estado = 0 Then
                            fi_nom = i - 1
                            apell_1 = Mid(todo_nom_app, 1, fi_nom)
                            apell_1 = apell_1.Trim()
                            estado = 1
                            inicio_reco_apell_2 = fi_nom + 2
                        End If
                    Next
                    ' Parsing is done; Timer1_Tick will pick up ELdni on its next tick.
                    LISTO = "1"

                    ddd_recib_1 = ""

                ' Passport positions: issuer 3-5, names 6-44, number 45-53, nationality 55-57,
                ' birth date 58-63, sex 65, expiry 66-71.
                Case "P"
                    TIPO_DOC_L = "2"
                    pais_exp = Mid(ddd_recib_1, 3, 3)
                    pais_exp = Replace(pais_exp, "<", "")
                    ELdni = Mid(ddd_recib_1, 45, 9)
                    ELdni = Replace(ELdni, "<", "")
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
                    ' The 39-character name field is scanned with the same state machine as the ID
                    ' card.
                    todo_nom_app = Mid(ddd_recib_1, 6, 39)
                    Dim A_leer As String
                    Dim inicio_reco_apell_2 As Integer
                    Dim final_apell_2, estado As Integer
                    Dim fi_nom As Integer
                    Dim z As String
                    Dim LEN_TODO_X2 As Integer = Len(todo_nom_app)
                    For i = 1 To LEN_TODO_X2
                        A_leer = Mid(todo_nom_app, i, 1)
                        Try
                            z = Mid(todo_nom_app, i - 1, 2)
                        Catch
                        End Try

                        If estado = 3 Then
                            final_apell_2 = i - inicio_reco_apell_2
                            Try
                                nombre = Mid(todo_nom_app, inicio_reco_apell_2 - 1, LEN_TODO_X2 - inicio_reco_apell_2 + 2)
                            Catch
                                nombre = Mid(todo_nom_app, inicio_reco_apell_2 - 1, LEN_TODO_X2 - inicio_reco_apell_2 + 1)
                            End Try
                            nombre = Replace(nombre, "<<", "")
                            nombre = Replace(nombre, "<", " ")
                            nombre = nombre.Trim()
                            estado = 0
                            Exit For
                        End If

                        If estado = 2 And z = "<<" Then
                            inicio_reco_apell_2 = inicio_reco_apell_2 - 1
                            final_apell_2 = i - inicio_reco_apell_2
                            apell_2 = apell_2 & " " & Mid(todo_nom_app, inicio_reco_apell_2, final_apell_2)
                            apell_2 = Replace(apell_2, "<", " ")
                            apell_2 = apell_2.Trim()
                            estado = 3
                            inicio_reco_apell_2 = inicio_reco_apell_2 + final_apell_2 + 2
                        End If

                        If A_leer = "<" And estado = 1 Then
                            final_apell_2 = i - inicio_reco_apell_2
                            apell_2 = Mid(todo_nom_app, inicio_reco_apell_2, final_apell_2)
                            apell_2 = apell_2.Trim()
                            estado = 2
                            inicio_reco_apell_2 = inicio_reco_apell_2 + final_apell_2 + 2
                        End If
                        If A_leer = "<" And estado = 0 Then
                            fi_nom = i - 1
                            apell_1 = Mid(todo_nom_app, 1, fi_nom)
                            apell_1 = apell_1.Trim()
                            estado = 1
                            inicio_reco_apell_2 = fi_nom + 2
                        End If
                    Next
                    LISTO = "1"

                    ddd_recib_1 = ""
                ' Unknown document types are dropped without setting LISTO.
                Case Else

            End Select


        Else

        End If


    End Sub

    ''' <summary>
    ''' Acts once a document is parsed; otherwise it counts ticks toward the 50-tick timeout.
    ''' </summary>
    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        If LISTO = "1" Then
            Dim resultado_buscar As Integer

            ' A result above zero means a customer exists with this document number.
            resultado_buscar = Form1.ex_dni_cli(ELdni)
            If resultado_buscar > 0 Then
                Timer1.Enabled = False
                Button6.Enabled = True
                LISTO = "0"
                Dim objProceso As New Process

                With objProceso
                    ' Hands the booking address, built with the customer id from Form1.id_usu_dni,
                    ' to the shell through Process.Start.
                    .StartInfo.FileName = My.Settings.url_ferry & "/administrator/index.php?option=com_reservas&view=venta&layout=venta30&id_cliente=" & Form1.id_usu_dni(ELdni)
                    .Start()
                End With
                Try
                    sppuerto2.Close()
                Catch ex As Exception

                End Try
                Me.Close()

            Else

                Timer1.Enabled = False
                Button6.Enabled = True
                LISTO = "0"
                Try
                    sppuerto2.Close()
                Catch ex As Exception

                End Try
                ' The form closes before the sign-up question, so a new customer is created
                ' through CLIENTES.alta_Cliente with the form already closed.
                Me.Close()
                'si no hay nadie preguntar si se quiere dar de alta
                If MsgBox("No existe ningun cliente con ese numero de documento, ¿ Desea realizar un alta ?", MsgBoxStyle.Information + MsgBoxStyle.YesNo) = vbYes Then

                    CLIENTES.alta_Cliente("0")
                End If

            End If
            ' Both branches end here, stopping the timer and re-enabling Button6 again.
            Timer1.Enabled = False
            Button6.Enabled = True
            Me.Close()
        Else
            ' Only ticks without a parsed document advance the timeout count.
            XT = XT + 1
        End If
        'control timer parada
        If XT = 50 Then
            ' After 50 empty ticks the wait is abandoned: the port closes, the count resets and
            ' Button6 is enabled for a new read.
            Form1.insertar_notificacion("No Recibidio DNI: Timer timeout")
            Timer1.Enabled = False
            XT = 0
            sppuerto2.Close()
            Button6.Enabled = True
        End If
    End Sub


End Class
