' Runs the options window. It connects two serial devices, a scale on sppuerto and a document
' reader on sppuerto2, and saves many option choices in My.Settings, some also through
' Form1.insertar_CONFIGURACION. Scale frames are read on the port's thread in
' sppuerto_DataReceived, then cleaned and parsed into a weight shown in Ult_lectura. Reader data
' goes from DataReceviedHandler through BeginInvoke to DATA_RECI, which buffers the pieces in
' temp_ddd_dni and fills the altacliente form from the joined text. The connect methods take their
' port names from cmbPort and cmbPort2, which buscapuerto fills.
Partial Public Class opciones
    Inherits System.Windows.Forms.Form

    '
    ' Envía un mensaje al servidor entre los caracteres STX y ETX
    '
    Public Sub enviar_mensaje()
        ' Any exception from the send is shown in a message box and goes no further, so a caller
        ' can't tell that nothing was sent.
        Try
            Dim mensaje$ = txtMensaje.Text
            socketCliente.EnviarDatos(Chr(2) & mensaje & Chr(3))
        Catch exc As Exception
            MsgBox("Error al enviar mensaje al servidor." & vbNewLine & vbNewLine & exc.Message)
        End Try

    End Sub

    Private Sub tp3_TextChanged(sender As Object, e As EventArgs) Handles tp3.TextChanged

    End Sub

    ''' <summary>
    ''' Turning the option on calls conectar_Cash_cube, enables fpago.Button7 and TPV.Cantidad, and
    ''' disables fpago.Button3. Turning it off calls desconectar_cash_cube and reverses all three.
    ''' </summary>
    Private Sub CheckBox62_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox62.CheckedChanged
        Dim cash_cube As String
        If CheckBox62.Checked = True Then
            cash_cube = "1"

            conectar_Cash_cube()
            fpago.Button7.Enabled = True
            fpago.Button3.Enabled = False
            TPV.Cantidad.Enabled = True
        Else
            cash_cube = "0"
            desconectar_cash_cube()
            fpago.Button7.Enabled = False
            fpago.Button3.Enabled = True

            TPV.Cantidad.Enabled = False

        End If
        ' The flag is kept as the string "1" or "0" and saved at once. If the connect or
        ' disconnect call throws, the method stops before this line and the earlier stored value
        ' stays.
        My.Settings.usa_cash_cube = cash_cube
        My.Settings.Save()

    End Sub

    Private Sub Button32_Click(sender As Object, e As EventArgs) Handles Button32.Click
        Dim resp As String
        ' TPV sends the DEVICELIST command and returns the reply. The reply is appended on a new
        ' line of Label25, so repeated clicks keep adding replies below the earlier ones.
        resp = TPV.Enviar_comando_con_respuesta_cas_cube("DEVICELIST")

        Label25.Text = Label25.Text & vbCrLf & resp

    End Sub

    ''' <summary>
    ''' Stores the reconstruir_huellas flag as "1" or "0" and saves it at once, as most option boxes
    ''' in this class do.
    ''' </summary>
    Private Sub CheckBox63_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox63.CheckedChanged
        Dim reconstruir_huellas As String
        If CheckBox63.Checked = True Then
            reconstruir_huellas = "1"
        Else
            reconstruir_huellas = "0"
        End If
        My.Settings.reconstruir_huellas = reconstruir_huellas
        My.Settings.Save()
    End Sub

    Private Sub opciones_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' CheckForIllegalCrossThreadCalls is a Shared property of Control, so this applies to
        ' every control in the program. It lets sppuerto_DataReceived, which runs on the serial
        ' port's thread, write to txtrecibe and Ult_lectura directly. DATA_RECI instead reaches
        ' the window's thread through BeginInvoke.
        Control.CheckForIllegalCrossThreadCalls = False
    End Sub

    ''' <summary>
    ''' Fills all four port lists with the same names from the system. Every list is cleared first,
    ''' so calling it again shows ports that have appeared or gone since the last call.
    ''' </summary>
    Sub buscapuerto()
        Try
            cmbPort.Items.Clear()
            cmbPort2.Items.Clear()
            cmbPort3.Items.Clear()
            cmbPort4.Items.Clear()

            For Each item As String In My.Computer.Ports.SerialPortNames
                cmbPort.Items.Add(item)
                cmbPort2.Items.Add(item)
                cmbPort3.Items.Add(item)
                cmbPort4.Items.Add(item)

            Next

            ' Only cmbPort gets a default selection; the other three lists start with nothing
            ' selected. When the system has no ports, a notification is posted through Form1
            ' instead.
            If cmbPort.Items.Count > 0 Then
                cmbPort.SelectedIndex = 0
            Else
                Form1.insertar_notificacion("No hay puertos COM disponibles en su sistema.")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try

    End Sub


    Private Sub btnconectar_Click(sender As Object, e As EventArgs) Handles btnconectar.Click
        conectar_balanza()
    End Sub

    ''' <summary>
    ''' Opens the scale port on the name in cmbPort at 9600 baud, 8 data bits, no parity and one
    ''' stop bit. Open throws when the port is missing or in use, so those failures reach the Catch
    ''' rather than the Else. Connecting again while the port is open throws at the PortName
    ''' assignment, because an open port's name can't change; that message is shown too.
    ''' </summary>
    Sub conectar_balanza()
        Try

            With sppuerto
                .BaudRate = 9600
                .DataBits = 8
                .Parity = IO.Ports.Parity.None
                .StopBits = IO.Ports.StopBits.One
                .PortName = cmbPort.Text
                .Open()

                If .IsOpen = True Then
                    lblestado.Text = "CONECTADO"
                Else
                    MsgBox("CONEXION FALLIDA!", MsgBoxStyle.Critical)
                End If
            End With


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)

        End Try
    End Sub
    ''' <summary>
    ''' Opens the reader port on cmbPort2 with the same line settings plus a 4000 ms read timeout.
    ''' When Open throws, the handler lines after the With block are skipped, so a failed connect
    ''' leaves no handler attached.
    ''' </summary>
    Sub conectar_dni()
        Try

            With sppuerto2
                .BaudRate = 9600
                .DataBits = 8
                .ReadTimeout = 4000
                .Parity = IO.Ports.Parity.None
                .StopBits = IO.Ports.StopBits.One
                .PortName = cmbPort2.Text
                .Open()

                If .IsOpen = True Then
                    lblestado2.Text = "CONECTADO"
                Else
                    MsgBox("CONEXION FALLIDA!", MsgBoxStyle.Critical)
                End If
            End With

            ' Removing the handler first keeps DataReceviedHandler attached only once, however
            ' many times the reader is connected. Each data event then runs it a single time
            ' rather than once per earlier connect.
            RemoveHandler sppuerto2.DataReceived, AddressOf DataReceviedHandler
            AddHandler sppuerto2.DataReceived, New IO.Ports.SerialDataReceivedEventHandler(AddressOf DataReceviedHandler)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)

        End Try
    End Sub
    ''' <summary>
    ''' Only the scale port is closed and marked as disconnected; sppuerto2 is left as it is.
    ''' </summary>
    Private Sub btndesconectar_Click(sender As Object, e As EventArgs) Handles btndesconectar.Click
        sppuerto.Close()
        lblestado.Text = "DESCONECTADO"
    End Sub
    ''' <summary>
    ''' Waits nSecs seconds by looping until the clock passes a target time.
    ''' </summary>
    Private Sub WaitSeconds(nSecs As Double)
        ' Crea un intervalo de TimeSpan a partir de la cantidad de segundos, asegurándose que el separador sea un punto (.)
        Dim intervaloStr As String = "0.00:00:" & nSecs.ToString().Replace(",", ".")
        ' For nSecs = 1 the string is "0.00:00:1", read as 0 days, 0 hours, 0 minutes and 1
        ' second. For 1.5 in a culture that prints "1,5", the string becomes "0.00:00:1.5", which
        ' adds half a second.
        Dim intervalo As TimeSpan = TimeSpan.Parse(intervaloStr)

        ' Calcula el momento hasta el que esperará
        Dim tiempoEspera As DateTime = DateTime.Now.Add(intervalo)

        ' Mientras no llegue el momento, ejecutará DoEvents
        Do While DateTime.Compare(DateTime.Now, tiempoEspera) < 0
            ' On each pass, DoEvents processes the calling thread's pending window messages, so
            ' other handlers can run before the wait ends.
            Application.DoEvents()
        Loop
    End Sub

    ''' <summary>
    ''' Replaces line feeds and then carriage returns with caracterReemplazar, so a CR LF pair gives
    ''' two copies. For example, "a" CR LF "b" with "|" returns "a||b".
    ''' </summary>
    Private Function EliminarSaltosLinea(ByVal texto As String, ByVal caracterReemplazar As String) As String
        Return Replace(Replace(texto, vbLf, caracterReemplazar), vbCr, caracterReemplazar)
    End Function

    ''' <summary>
    ''' Runs on the serial port's thread each time bytes arrive. It reads what is buffered, waits
    ''' one second and reads again, so a weight frame that arrives in two parts is joined before
    ''' parsing.
    ''' </summary>
    Private Sub sppuerto_DataReceived(sender As Object, e As IO.Ports.SerialDataReceivedEventArgs) Handles sppuerto.DataReceived
        Dim recibe As String
        Dim reciber As Double

        Try
            txtrecibe.Text = txtrecibe.Text & vbNewLine & "= Recibiendo " & Now.ToString
            ' If this read throws, recibe stays Nothing, and adding the second read gives just
            ' that read's text.
            recibe = sppuerto.ReadExisting
        Catch ex As Exception
            Form1.insertar_notificacion("Error recibiendo datos 1: " & ex.ToString)
        End Try

        WaitSeconds(1)
        Try
            recibe = recibe & sppuerto.ReadExisting
        Catch ex As Exception
            Form1.insertar_notificacion("Error recibiendo datos 2: " & ex.ToString)
        End Try

        ' CR becomes a space, the last character (the trailing LF in a CR LF frame) is cut, then
        ' all spaces are removed. Example: "+0001.250g" CR LF becomes "+0001.250g". An empty read
        ' skips the cut, because Mid rejects the negative length it would give.
        recibe = Replace(recibe, vbCr, " ")
        If Len(recibe) > 0 Then recibe = Mid(recibe, 1, Len(recibe) - 1)
        recibe = Replace(recibe, " ", "")

        Try
            txtrecibe.Text = txtrecibe.Text & vbNewLine & " <-> " & recibe
        Catch ex As Exception
            Form1.insertar_notificacion("Error recibiendo datos 3: " & ex.ToString)
        End Try


        ' Three frame shapes are parsed: one starting with "+", "A" or "B"; one whose second
        ' character is "A" or "B"; and one starting with "WTST". Any other frame is only logged,
        ' and Ult_lectura keeps its previous value.
        If Mid(recibe, 1, 1) = "+" Or Mid(recibe, 1, 1) = "A" Or Mid(recibe, 1, 1) = "B" Then
            recibe = Replace(recibe, "g", "")
            ' CDbl parses with the current culture. In a culture whose decimal separator is a
            ' comma, "+0001.250g" ends up as "0001,250" and reads as 1.25.
            recibe = Replace(recibe, ".", ",")
            recibe = Replace(recibe, "+", "")
            ' CDbl needs the remainder to be a number in the current culture; otherwise it throws
            ' out of this handler.
            reciber = CDbl(recibe)
            txtrecibe.Text = txtrecibe.Text & vbNewLine & " -> " & CStr(reciber)
            Ult_lectura.Text = CStr(reciber)
        Else
            If Mid(recibe, 2, 1) = "A" Or Mid(recibe, 2, 1) = "B" Then
                ' Drops the leading character and keeps the rest. For example, "xA+0001.250g"
                ' becomes "A+0001.250g"; removing A, B, g and + and turning the dot into a comma
                ' leaves "0001,250", which is 1.25.
                recibe = Mid(recibe, 2, Len(recibe) - 1)
                recibe = Replace(recibe, "A", "")
                recibe = Replace(recibe, "B", "")
                recibe = Replace(recibe, "g", "")
                recibe = Replace(recibe, ".", ",")
                recibe = Replace(recibe, "+", "")
                reciber = CDbl(recibe)
                txtrecibe.Text = txtrecibe.Text & vbNewLine & " -> " & CStr(reciber)
                Ult_lectura.Text = CStr(reciber)
            Else

                ' For "WTST+0001.250g", the prefix, unit and sign are removed and the dot becomes
                ' a comma. That leaves "0001,250", which is 1.25.
                If Mid(recibe, 1, 4) = "WTST" Then
                    recibe = Replace(recibe, "WTST", "")
                    recibe = Replace(recibe, "g", "")
                    recibe = Replace(recibe, "+", "")
                    recibe = Replace(recibe, ".", ",")
                    reciber = CDbl(recibe)
                    txtrecibe.Text = txtrecibe.Text & vbNewLine & " -> " & CStr(reciber)
                    Ult_lectura.Text = CStr(reciber)

                End If
            End If
        End If

    End Sub

    Private Sub sppuerto2_DataReceived(sender As Object, e As IO.Ports.SerialDataReceivedEventArgs)
        Dim recibe As String


        Try
            txtrecibe2.Text = txtrecibe2.Text & vbNewLine & "= Recibiendo " & Now.ToString & sppuerto2.BytesToRead
            recibe = sppuerto2.ReadExisting
        Catch ex As Exception
            Form1.insertar_notificacion("Error recibiendo datos 1: " & ex.ToString)
        End Try
        While sppuerto2.ReadExisting <> Nothing
            Try
                recibe = recibe & sppuerto2.ReadExisting
            Catch ex As Exception
                Form1.insertar_notificacion("Error recibiendo datos 2: " & ex.ToString)
            End Try
        End While
        Try
            txtrecibe2.Text = txtrecibe2.Text & vbNewLine & " <-> " & recibe
        Catch ex As Exception
            Form1.insertar_notificacion("Error recibiendo datos 3: " & ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Holds the reader pieces received so far for the document in progress. It is used only in
    ''' DATA_RECI, which runs on the window's thread, and is cleared each time a full document is
    ''' taken.
    ''' </summary>
    Dim temp_ddd_dni As String
    ''' <summary>
    ''' Called once per serial read through BeginInvoke. It adds the piece to temp_ddd_dni and, once
    ''' enough characters have arrived, reads the joined text by fixed positions.
    ''' </summary>
    Sub DATA_RECI(DATA As String)
        ' Reads of 5 characters or fewer are not logged, but they still count toward the document.
        If Len(DATA) > 5 Then
            txtrecibe2.Text = Now.Date & " ->" & DATA
        End If

        ' The reader sends a document in several pieces: they are joined, without their carriage
        ' returns, until the whole document has arrived (88 characters for a passport, 90 for an
        ' ID card), and parsed together; the next piece starts a new document.
        temp_ddd_dni = temp_ddd_dni & Replace(DATA, vbCr, "")
        ' Text starting with "P" is complete at 88 characters, two lines of 44; anything else
        ' waits for 90, three lines of 30. For example, pieces of 30, 30 and 30 exit after the
        ' first two and are parsed on the third. Characters beyond the threshold are parsed along
        ' with the rest rather than kept for the next document.
        If Len(temp_ddd_dni) < If(Mid(temp_ddd_dni, 1, 1) = "P", 88, 90) Then Exit Sub
        DATA = temp_ddd_dni
        temp_ddd_dni = ""

        Dim solicitado As String
        ' Only the value "altacliente" leads anywhere. With any other value the document is
        ' consumed and discarded, since the buffer has already been cleared.
        solicitado = Me.solicitado

        Dim pais_expedicion, nombre, apellidosalta As String
        Dim apellidos2, tip_doc, shombre, DNI, sfnacimiento, nacionalidad As String
        Dim s_sexo, sfcaducidad As String
        Dim mes_nac, dia_nac, mes_cad, dia_cad As String
        Dim ano_nac, ano_cad, ano_actual As Integer

        Select Case solicitado

            Case "altacliente"

                ' Positions follow the ICAO 9303 card layout: characters 1 to 30 are the first
                ' line, 31 to 60 the second and 61 to 90 the names. The first two characters are
                ' the document code with the "<" filler removed.
                tip_doc = Mid(DATA, 1, 2)
                tip_doc = Replace(tip_doc, "<", "")

                ' For any code other than "ID", passports included, no fields are read. The With
                ' block below still runs, writing empty names and dates that read "0//".
                If tip_doc = "ID" Then
                    altacliente.tip_doc_dni.SelectedIndex = 1
                    ' Characters 3 to 5 are the issuing country. sfnacimiento takes 6 to 14, the
                    ' document number field, and DNI takes 16 to 25, the start of the optional
                    ' data field; the "<" filler is removed from each.
                    pais_expedicion = Mid(DATA, 3, 3)
                    pais_expedicion = Replace(pais_expedicion, "<", "")
                    sfnacimiento = Mid(DATA, 6, 9)
                    sfnacimiento = Replace(sfnacimiento, "<", "")
                    DNI = Mid(DATA, 16, 10)
                    DNI = Replace(DNI, "<", "")
                    ' The two-digit birth year is placed in a century by comparing it with the
                    ' current year's last two digits. When those are 30, a field of 45 gives 1900
                    ' + 45, while 30 or 12 gives 2000 + 30 or 2000 + 12.
                    ano_nac = CInt(Mid(DATA, 31, 2))
                    ano_actual = CInt(Mid(Now.Year.ToString, 3, 2))
                    If ano_nac > ano_actual Then
                        ano_nac = 1900 + ano_nac
                    Else
                        ano_nac = 2000 + ano_nac
                    End If
                    mes_nac = Mid(DATA, 33, 2)
                    dia_nac = Mid(DATA, 35, 2)

                    ' Position 38 is the sex and 39 to 44 the expiry as YYMMDD, whose year is
                    ' always placed in the 2000s. Positions 46 to 48 are the nationality code.
                    s_sexo = Mid(DATA, 38, 1)
                    ano_cad = CInt(Mid(DATA, 39, 2))
                    ano_cad = 2000 + ano_cad
                    mes_cad = Mid(DATA, 41, 2)
                    dia_cad = Mid(DATA, 43, 2)
                    nacionalidad = Mid(DATA, 46, 3)
                    nacionalidad = Replace(nacionalidad, "<", "")

                    ' Takes everything from position 61 to the end, because Mid stops at the end
                    ' of the text. On a 90-character document that is the 30-character name line.
                    shombre = Mid(DATA, 61, 89)

                    Dim lon As Integer
                    Dim Ca1, ca2 As String
                    Dim pos, paso3, paso4 As Integer

                    lon = Len(shombre)

                    ' Walks the name line once and splits it at "<". The first token goes to
                    ' nombre, the second to apellidosalta, and the text after "<<" to apellidos2.
                    ' For example, "AAA<BB<<CC<DD<<<" gives "AAA" and "BB", and the third part
                    ' becomes "CC DD" once "<<" is removed and "<" is turned into spaces.
                    For i = 1 To lon
                        Ca1 = Mid(shombre, i, 1)
                        ca2 = Mid(shombre, i, 2)

                        ' This test comes first so it runs on the pass after the second separator,
                        ' whatever character that is. Its length, lon - paso4, stops one short of
                        ' the line's end.
                        If paso3 = 2 Then
                            pos = i - paso4
                            apellidos2 = Mid(shombre, paso4, lon - paso4)
                            apellidos2 = Replace(apellidos2, "<<", "")
                            apellidos2 = Replace(apellidos2, "<", " ")
                            Exit For
                        End If

                        ' This test comes before the one for paso3 = 0. That way the "<" ending
                        ' the first token, which sets paso3 to 1 further down, isn't also taken as
                        ' the end of the second token.
                        If Ca1 = "<" And paso3 = 1 Then
                            pos = i - paso4

                            apellidosalta = Mid(shombre, paso4, pos)
                            paso3 = 2
                            ' paso4 + pos is the position of the closing "<", so adding 2 skips
                            ' the "<<" that follows the second token. When the second token is
                            ' empty, paso4 already points at the second "<", so adding 1 skips it.
                            If pos = 0 Then
                                paso4 = paso4 + 1
                            Else
                                paso4 = paso4 + pos + 2
                            End If

                        End If

                        If Ca1 = "<" And paso3 = 0 Then
                            pos = i - 1
                            nombre = Mid(shombre, 1, pos)
                            paso3 = 1
                            ' paso4 becomes the start of the second token, one position past this
                            ' separator.
                            paso4 = pos + 2
                        End If


                    Next


                End If


                ' Form fields are filled by what each variable holds, not by its name: nombrealta
                ' gets the text after "<<", apellidosalta the first token and apellidosalta2 the
                ' second.
                With altacliente
                    .nombrealta.Text = apellidos2
                    .apellidosalta.Text = nombre
                    .apellidosalta2.Text = apellidosalta
                    .paisexpedicion.Text = pais_expedicion
                    .DNI.Text = DNI
                    ' Dates are written year/month/day, with the month and day kept as their two
                    ' digits from the document.
                    .F_NACIMIENTO.Text = CStr(ano_nac & "/" & mes_nac & "/" & dia_nac)
                    .fcaducidad.Text = CStr(ano_cad & "/" & mes_cad & "/" & dia_cad)
                    .iso_nacionalidad.Text = nacionalidad
                    ' Any sex code other than "M", such as "F" or the "<" filler, selects
                    ' RadioButton2.
                    If s_sexo = "M" Then
                        .RadioButton1.Checked = True
                    Else
                        .RadioButton2.Checked = True
                    End If

                End With

        End Select

    End Sub
    Public Sub DataReceviedHandler(sender As Object,
                               e As System.IO.Ports.SerialDataReceivedEventArgs)

        ' Casting sender lets this handler serve whichever port it is attached to. Each event does
        ' a single ReadExisting and hands it to DATA_RECI, which joins the pieces of a card. This
        ' runs on the port's thread: DATA_RECI runs on the window's thread, whose altacliente is
        ' the one the user has open (each thread has its own default instances).
        Dim sp As System.IO.Ports.SerialPort = DirectCast(sender, System.IO.Ports.SerialPort)
        Dim datain As String = sp.ReadExisting()

        ' BeginInvoke queues the call and returns at once, so the port thread never waits for
        ' parsing. Queued calls run in order, which keeps the pieces in sequence for DATA_RECI.
        BeginInvoke(Sub() DATA_RECI(datain))

    End Sub

    Private Sub btnenviar_Click(sender As Object, e As EventArgs) Handles btnenviar.Click
        If sppuerto.IsOpen Then
            ' Sends only when the scale port is open. WriteLine adds the port's NewLine, which is
            ' a line feed by default.
            sppuerto.WriteLine(txtenvia.Text)
        Else
            MsgBox("NO ESTAS CONECTADO", vbExclamation)
        End If
    End Sub

    ''' <summary>
    ''' Stores whether the scale is used as "1" or "0"; this method neither opens nor closes the
    ''' port.
    ''' </summary>
    Private Sub CheckBox64_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox64.CheckedChanged
        Dim usar_balanza As String
        If CheckBox64.Checked = True Then
            usar_balanza = "1"
        Else
            usar_balanza = "0"
        End If
        My.Settings.usar_balanza = usar_balanza
        My.Settings.Save()
    End Sub

    Private Sub Button33_Click(sender As Object, e As EventArgs) Handles Button33.Click
        ' Saves the port name shown in cmbPort, whether or not a connection was made with it.
        My.Settings.Puerto_Balanza = cmbPort.Text
        My.Settings.Save()
    End Sub

    Private Sub Button34_Click(sender As Object, e As EventArgs) Handles Button34.Click
        renombrar_campos_ticket.Show()
    End Sub

    Private Sub CheckBox65_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox65.CheckedChanged
        Dim redondear_5cent As String
        If CheckBox65.Checked = True Then
            redondear_5cent = "1"
        Else
            redondear_5cent = "0"
        End If
        My.Settings.redondear_5cent = redondear_5cent
        My.Settings.Save()
    End Sub

    Private Sub CheckBox66_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox66.CheckedChanged
        Dim multi_combi As String
        If CheckBox66.Checked = True Then
            multi_combi = "1"
        Else
            multi_combi = "0"
        End If
        My.Settings.multi_combi = multi_combi
        My.Settings.Save()
    End Sub

    Private Sub CheckBox67_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox67.CheckedChanged

        Dim usa_lotes As String
        If CheckBox67.Checked = True Then
            usa_lotes = "1"
        Else
            usa_lotes = "0"
        End If
        My.Settings.usa_lotes = usa_lotes
        My.Settings.Save()

    End Sub

    Private Sub CheckBox68_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox68.CheckedChanged
        Dim usa_fecha_caducidad As String
        If CheckBox68.Checked = True Then
            usa_fecha_caducidad = "1"
        Else
            usa_fecha_caducidad = "0"
        End If
        My.Settings.usa_fecha_caducidad = usa_fecha_caducidad
        My.Settings.Save()
    End Sub

    Private Sub CheckBox69_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox69.CheckedChanged
        Dim impr_rece As String
        If CheckBox69.Checked = True Then
            impr_rece = "1"
        Else
            impr_rece = "0"
        End If
        My.Settings.impr_rece = impr_rece
        My.Settings.Save()
    End Sub

    Private Sub CheckBox70_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox70.CheckedChanged
        Dim no_teclado_en_pantalla As String
        If CheckBox70.Checked = True Then
            no_teclado_en_pantalla = "1"
        Else
            no_teclado_en_pantalla = "0"
        End If
        My.Settings.no_teclado_en_pantalla = no_teclado_en_pantalla
        My.Settings.Save()
    End Sub

    Private Sub GroupBox23_Enter(sender As Object, e As EventArgs) Handles GroupBox23.Enter

    End Sub

    ''' <summary>
    ''' Each of the four values is copied from its text box into My.Settings and also passed to
    ''' Form1.insertar_CONFIGURACION under a key ending in ".dp". The settings file is saved once,
    ''' after all four.
    ''' </summary>
    Private Sub Button3_Click_2(sender As Object, e As EventArgs) Handles Button3.Click
        My.Settings.ip_paytef = ip_paytef.Text
        Form1.insertar_CONFIGURACION("ip_paytef.dp", My.Settings.ip_paytef, True)
        My.Settings.port_paytef = port_paytef.Text
        Form1.insertar_CONFIGURACION("port_paytef.dp", My.Settings.port_paytef, True)
        My.Settings.cod_term_paytef = cod_term_paytef.Text
        Form1.insertar_CONFIGURACION("cod_term_paytef.dp", My.Settings.cod_term_paytef, True)

        My.Settings.tcod_paytef = tcod_paytef.Text
        Form1.insertar_CONFIGURACION("tcod_paytef.dp", My.Settings.tcod_paytef, True)

        My.Settings.Save()
        MsgBox("Guardado")
    End Sub

    Private Sub CheckBox71_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox71.CheckedChanged
        Dim usar_paytef As String
        If CheckBox71.Checked = True Then
            usar_paytef = "1"
        Else
            usar_paytef = "0"
        End If
        My.Settings.usar_paytef = usar_paytef
        My.Settings.Save()
        ' Unlike most flags here, this one is also passed to Form1.insertar_CONFIGURACION after
        ' saving.
        Form1.insertar_CONFIGURACION("usar_paytef.dp", My.Settings.usar_paytef, True)
    End Sub


    Private Sub ip_paytef_TextChanged(sender As Object, e As EventArgs) Handles ip_paytef.TextChanged

    End Sub

    Private Sub CheckBox72_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox72.CheckedChanged
        Dim impri_paytef As String
        If CheckBox72.Checked = True Then
            impri_paytef = "1"
        Else
            impri_paytef = "0"
        End If
        My.Settings.impri_paytef = impri_paytef
        My.Settings.Save()
        Form1.insertar_CONFIGURACION("impri_paytef.dp", My.Settings.impri_paytef, True)
    End Sub

    Private Sub Button35_Click(sender As Object, e As EventArgs) Handles Button35.Click
        ' The copy count is stored as typed in n_copias_recibo; no check is made on it here.
        My.Settings.n_copias_recibo = n_copias_recibo.Text
        My.Settings.Save()
        MsgBox("Memorizado")
    End Sub

    Private Sub CheckBox73_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox73.CheckedChanged
        Dim impri_logo_paytef As String
        If CheckBox73.Checked = True Then
            impri_logo_paytef = "1"
        Else
            impri_logo_paytef = "0"
        End If
        My.Settings.impri_logo_paytef = impri_logo_paytef
        My.Settings.Save()
    End Sub

    Private Sub CheckBox75_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox75.CheckedChanged
        Dim impr_ticket_separado_grupo As String
        If CheckBox75.Checked = True Then
            impr_ticket_separado_grupo = "1"
        Else
            impr_ticket_separado_grupo = "0"
        End If
        My.Settings.impr_ticket_separado_grupo = impr_ticket_separado_grupo
        My.Settings.Save()
    End Sub

    Private Sub Button37_Click(sender As Object, e As EventArgs) Handles Button37.Click
        ' Sends PrintDocument1 to the printer whose name Button36 stored.
        PrintDocument1.PrinterSettings.PrinterName = My.Settings.impresora_cocina_2
        PrintDocument1.Print()

    End Sub

    Private Sub Button36_Click(sender As Object, e As EventArgs) Handles Button36.Click
        ' On OK, the chosen printer is applied to PrintDocument1, its name is saved, and Button37
        ' is enabled.
        If prtDialog.ShowDialog() = DialogResult.OK Then
            PrintDocument1.PrinterSettings = prtDialog.PrinterSettings
            My.Settings.impresora_cocina_2 = prtDialog.PrinterSettings.PrinterName
            My.Settings.Save()
            Button37.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Stored as a Boolean and applied to TPV at once, showing or hiding ped_n and
    ''' ToolStripStatusLabel10.
    ''' </summary>
    Private Sub CheckBox74_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox74.CheckedChanged
        If CheckBox74.Checked = True Then
            My.Settings.impr_num_ped = True
            TPV.ped_n.Visible = True
            TPV.ToolStripStatusLabel10.Visible = True
        Else
            My.Settings.impr_num_ped = False
            TPV.ped_n.Visible = False
            TPV.ToolStripStatusLabel10.Visible = False
        End If
        My.Settings.Save()
    End Sub

    Private Sub Button38_Click(sender As Object, e As EventArgs) Handles Button38.Click
        ' The text of p_n_p is passed on as typed, with no check made here.
        Form1.UPDATE_CONFIGURACION(p_n_p.Text, 32)
        Form1.Msg_temp(2, "Memorizado", "", 2)



    End Sub

    Private Sub CheckBox76_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox76.CheckedChanged
        Dim anchocheck As Boolean

        If CheckBox76.Checked = True Then
            anchocheck = True
        Else
            anchocheck = False
        End If
        ' CStr of a Boolean gives "True" or "False", so this option is stored that way rather than
        ' as "1" or "0" like most flags here.
        My.Settings.impr_58mm = CStr(anchocheck)
        My.Settings.Save()
        Form1.insertar_CONFIGURACION("impr_58mm.dp", My.Settings.impr_58mm, True)
    End Sub

    Private Sub CheckBox77_CheckedChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Stored as a Boolean rather than as a "1" or "0" string.
    ''' </summary>
    Private Sub CheckBox77_CheckedChanged_1(sender As Object, e As EventArgs) Handles CheckBox77.CheckedChanged
        If CheckBox77.Checked = True Then
            My.Settings.impr_direc_tel = True
        Else
            My.Settings.impr_direc_tel = False
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Stored as "1" or "0", like the earlier flags.
    ''' </summary>
    Private Sub CheckBox78_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox78.CheckedChanged
        If CheckBox78.Checked = True Then
            My.Settings.imp_mov_caja = "1"
        Else
            My.Settings.imp_mov_caja = "0"
        End If
        My.Settings.Save()

    End Sub

    Private Sub CheckBox79_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox79.CheckedChanged
        If CheckBox79.Checked = True Then
            My.Settings.no_imp_ano_caja = "1"

        Else
            My.Settings.no_imp_ano_caja = "0"

        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Stored as a Boolean and applied at once by enabling or disabling TPV.Button16.
    ''' </summary>
    Private Sub CheckBox80_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox80.CheckedChanged
        Dim usar_boton_ult_ticket As Boolean
        If CheckBox80.Checked = True Then
            usar_boton_ult_ticket = True
            TPV.Button16.Enabled = True

        Else
            usar_boton_ult_ticket = False
            TPV.Button16.Enabled = False

        End If
        My.Settings.usar_boton_ult_ticket = usar_boton_ult_ticket
        My.Settings.Save()
    End Sub
End Class
