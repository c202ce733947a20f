' Runs a card payment on an external payment terminal over TCP and then stores, prints and clears
' the result. enviar_venta builds a fixed-width request, sends it through socketCliente, and then
' waits on the UI thread. While it waits, the DatosRecibidos handler collects reply chunks in
' los_datos and the wait loop appends them to TextBox2. Once the reply is long enough, its fixed
' positions are copied into the public fields and guardar_operacion_pago runs. That method inserts
' one OPERACIONES_PAGO row and can call imprimir_recibo, whose page handlers read and rewrite the
' same fields. It then blanks the fields and disconnects, so each sale opens its own connection.
Imports MySql.Data.MySqlClient
Imports System.Data.Odbc
Imports System.Data.OleDb
Imports System.IO
Imports System.Drawing.Printing
Imports System.Management
Imports System.Net.Sockets
Imports System.Net

Public Class Cobro_Paytef
    ''' <summary>
    ''' Result fields are filled by slicing the terminal reply in enviar_venta, then inserted as raw
    ''' codes by guardar_operacion_pago. The print handlers then overwrite several of them with
    ''' readable words, and guardar_operacion_pago blanks them all afterwards.
    ''' </summary>
    Public Tipo_operacion As String
    Public N_comercio As String
    Public TCod As String
    Public Fecha As String
    Public Hora As String
    Public Resultado As String
    Public Codigo_resultado As String
    Public N_autorizacion As String
    Public noppaytef As String
    Public el_Importe As String
    Public N_tarjeta As String
    Public Firma As String
    Public Texto_resultado As String
    Public Modo_autorizacion As String
    Public Respuesta_autorizacion As String
    Public Modo_entrada_datos As String
    Public Modo_verificacion_usuario As String
    Public HCP As String
    Public Id_aplicacion As String
    Public Etiq_aplicacion As String
    Public Tipo_tarjeta As String

    ''' <summary>
    ''' Reset to empty at the start of each sale, then set to the single signature character read at
    ''' reply position 122.
    ''' </summary>
    Public hay_Que_firmar As String

    ''' <summary>
    ''' Shared between the DatosRecibidos handler, which appends chunks, and the wait loop in
    ''' enviar_venta, which moves them into TextBox2 and empties this buffer. Button1 puts the
    ''' marker "Cancelada" here to stop the wait.
    ''' </summary>
    Public los_datos As String

    Dim senderSocket As New Socket(System.Net.Sockets.AddressFamily.InterNetwork, System.Net.Sockets.SocketType.Stream, System.Net.Sockets.ProtocolType.Tcp)
    Dim senderEndPoint = New System.Net.IPEndPoint(System.Net.IPAddress.Parse("127.0.0.1"), 2233)
    ''' <summary>
    ''' Declared WithEvents so that socketCliente_DatosRecibidos is wired to it. It is created once
    ''' with the form and reused for every sale, with the address and port set again before each
    ''' connect.
    ''' </summary>
    Private WithEvents socketCliente As New ClaseClienteSocket

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    ''' <summary>
    ''' Returns the one-character result code from the reply, read at position 51, or Nothing when
    ''' the connection fails or the wait is cancelled. Storing and printing happen inside the call,
    ''' before it returns.
    ''' </summary>
    Public Function enviar_venta(tip_ope As String, importe As String, referencia As String) As String
        ' Both values are cleared so that leftovers from an earlier sale cannot end the new wait
        ' loop or be read as a signature flag.
        los_datos = ""
        hay_Que_firmar = ""
        ' The sign and both separators are removed, and the digits are kept as given. "12,50"
        ' becomes "1250" and "-3.00" becomes "300", so the sign is lost. The caller must pass two
        ' decimal digits, because "12,5" gives "125", which the receipt would later show as 1.25.
        importe = Replace(importe, "-", "")
        importe = Replace(importe, ",", "")
        importe = Replace(importe, ".", "")
        ' Zeros are added on the left to reach 10 digits: "1250" becomes "0000001250". A value
        ' that already has more than 10 digits is left as it is, which widens every later field in
        ' the request.
        While Len(importe) < 10
            importe = "0" & importe
        End While

        Dim mi_ret, mmsj_cod, mmsj_body, mmsj_env As String
        Dim tcod_relleno As String = My.Settings.tcod_paytef

        ' Spaces are added on the right up to 84 characters. A longer reference is not cut and
        ' shifts the field that follows it.
        While Len(referencia) < 84
            referencia = referencia & " "
        End While

        ' The configured code gets spaces on the left to reach 10 characters, so "123" becomes
        ' seven spaces followed by "123".
        While Len(tcod_relleno) < 10
            tcod_relleno = " " & tcod_relleno
        End While

        ' Request layout: the seven-character prefix, then tip_ope and the terminal code, both
        ' unpadded. A run of spaces follows, then the 10-digit amount, the 84-character reference
        ' and the 10-character code. Because tip_ope and the terminal code are not padded, a
        ' change in their length moves every later field.
        mmsj_body = "#EMV01#" & tip_ope & My.Settings.cod_term_paytef & "                                                                                                                                        " & importe & referencia & tcod_relleno
        mmsj_env = mmsj_body

        ' The outgoing message is shown before sending, so it is visible even when the connection
        ' fails.
        TextBox1.Text = mmsj_env

        ' The address and port are read from settings on every sale, so a settings change takes
        ' effect on the next payment without restarting the form.
        Try
            ' -----  CONEXION 
            socketCliente.IP = My.Settings.ip_paytef
            socketCliente.Puerto = My.Settings.port_paytef
            socketCliente.Conectar()
            mMemo.Text = mMemo.Text + Chr(13) + Chr(10) + "CONECTADO AL TERMINAL"
            mMemo.Text = mMemo.Text + Chr(13) + Chr(10) + "PASE LA TARJETA"
        Catch ex As Exception
            mMemo.Text = mMemo.Text + Chr(13) + Chr(10) + "DESCONECTADO"
            ' On a connect failure, a message is shown, the form hides and the function returns
            ' without sending. Its result is then Nothing, because mi_resultado is never assigned
            ' on this path.
            Form1.Msg_temp(5, "Error al conectar al servidor " & My.Settings.ip_paytef, ex.Message, 2)
            Me.Hide()
            Exit Function
        End Try

        ' A send error only shows a message. Execution still enters the wait loop, which can then
        ' end only when a reply arrives or Button1 cancels.
        Try
            Dim mensaje As String = Chr(2) & mmsj_env & Chr(3)

            ' -----  ENVIAR
            socketCliente.EnviarDatos(mmsj_env)
        Catch ex As Exception
            Form1.Msg_temp(5, "Error al enviar mensaje al servidor.", ex.Message, 2)
        End Try

        ' This starts as Nothing and is set only when a complete reply is parsed, so a cancelled
        ' wait returns Nothing to the caller.
        Dim mi_resultado As String


        ' Busy-wait on the UI thread. DoEvents lets the DatosRecibidos handler and the Cancel
        ' button run while the loop waits. The loop ends when mi_ret is set from a complete
        ' reply, or when the operation is cancelled.
        While mi_ret = ""
            Application.DoEvents()
            Me.Refresh()

            ' mi_ret is declared with no value, and in Visual Basic Nothing compares equal to "".
            ' That is why the loop condition above is True on entry.
            If los_datos <> "" Then
                ' The cancel marker is checked before anything is appended, so the word
                ' "Cancelada" never reaches TextBox2 or the field slicing.
                If los_datos = "Cancelada" Then
                    los_datos = ""
                    TextBox2.Text = ""
                    Me.Hide()
                    Exit While
                End If
                ' The reply may arrive in several chunks. TextBox2 holds everything received so
                ' far, and los_datos is emptied so the same chunk is not appended twice on the
                ' next pass.
                TextBox2.Text = TextBox2.Text + los_datos
                los_datos = ""

                mmsj_cod = TextBox2.Text

                ' Shows the running length of the received reply, which helps when watching a
                ' reply arrive in parts.
                Label2.Text = Len(mmsj_cod)
                ' The last field read is two characters at position 238, so it ends at character
                ' 239. Requiring more than 238 characters means at least 239 have arrived. A
                ' shorter reply keeps the loop waiting, and any characters past 239 are ignored.
                If Len(mmsj_cod) > 238 Then
                    mMemo.Text = mMemo.Text + Chr(13) + Chr(10)
                    mMemo.Text = mMemo.Text + Chr(13) + Chr(10) + "RECIBIDO"

                    ' Mid is 1-based, so Mid(mmsj_cod, 8, 1) is the eighth character and the first
                    ' seven are not read. Each value is logged to mMemo and also kept in its
                    ' field.
                    mMemo.Text = mMemo.Text + Chr(13) + Chr(10) + "Tipo operación :" & Mid(mmsj_cod, 8, 1)
                    Tipo_operacion = Mid(mmsj_cod, 8, 1)
                    mMemo.Text = mMemo.Text + Chr(13) + Chr(10) + "Nº comercio :" & Mid(mmsj_cod, 9, 20)
                    N_comercio = Mid(mmsj_cod, 9, 20)
                    mMemo.Text = mMemo.Text + Chr(13) + Chr(10) + "TCod :" & Mid(mmsj_cod, 29, 10)
                    TCod = Mid(mmsj_cod, 29, 10)
                    mMemo.Text = mMemo.Text + Chr(13) + Chr(10) + "Fecha :" & Mid(mmsj_cod, 39, 8)
                    Fecha = Mid(mmsj_cod, 39, 8)
                    mMemo.Text = mMemo.Text + Chr(13) + Chr(10) + "Hora :" & Mid(mmsj_cod, 47, 4)
                    Hora = Mid(mmsj_cod, 47, 4)
                    mMemo.Text = mMemo.Text + Chr(13) + Chr(10) + "Resultado :" & Mid(mmsj_cod, 51, 1)
                    Resultado = Mid(mmsj_cod, 51, 1)
                    ' Kept as the raw one-character code. The print handlers later replace the
                    ' field Resultado with a word, but this local copy stays as received.
                    mi_resultado = Resultado
                    mMemo.Text = mMemo.Text + Chr(13) + Chr(10) + "Codigo resultado :" & Mid(mmsj_cod, 52, 10)
                    Codigo_resultado = Mid(mmsj_cod, 52, 10)
                    mMemo.Text = mMemo.Text + Chr(13) + Chr(10) + "Nº autorización :" & Mid(mmsj_cod, 62, 10)
                    N_autorizacion = Mid(mmsj_cod, 62, 10)
                    mMemo.Text = mMemo.Text + Chr(13) + Chr(10) + "noppaytef :" & Mid(mmsj_cod, 72, 10)
                    noppaytef = Mid(mmsj_cod, 72, 10)
                    ' Characters 82 to 91 are not read. The amount comes from positions 92 to 101
                    ' and keeps its leading zeros, for example "0000001250".
                    mMemo.Text = mMemo.Text + Chr(13) + Chr(10) + "Importe :" & Mid(mmsj_cod, 92, 10)
                    el_Importe = Mid(mmsj_cod, 92, 10)
                    mMemo.Text = mMemo.Text + Chr(13) + Chr(10) + "Nº tarjeta:" & Mid(mmsj_cod, 102, 20)
                    N_tarjeta = Mid(mmsj_cod, 102, 20)
                    mMemo.Text = mMemo.Text + Chr(13) + Chr(10) + "Firma :" & Mid(mmsj_cod, 122, 1)
                    Firma = Mid(mmsj_cod, 122, 1)
                    ' The raw signature character is copied here before any printing runs.
                    hay_Que_firmar = Firma
                    mMemo.Text = mMemo.Text + Chr(13) + Chr(10) + "Texto resultado :" & Mid(mmsj_cod, 123, 50)
                    Texto_resultado = Mid(mmsj_cod, 123, 50)
                    mMemo.Text = mMemo.Text + Chr(13) + Chr(10) + "Modo autorización :" & Mid(mmsj_cod, 173, 1)
                    Modo_autorizacion = Mid(mmsj_cod, 173, 1)
                    mMemo.Text = mMemo.Text + Chr(13) + Chr(10) + "Respuesta autorización :" & Mid(mmsj_cod, 174, 2)
                    Respuesta_autorizacion = Mid(mmsj_cod, 174, 2)
                    mMemo.Text = mMemo.Text + Chr(13) + Chr(10) + "Modo entrada datos :" & Mid(mmsj_cod, 176, 1)
                    Modo_entrada_datos = Mid(mmsj_cod, 176, 1)
                    mMemo.Text = mMemo.Text + Chr(13) + Chr(10) + "Modo verificación usuario :" & Mid(mmsj_cod, 177, 1)
                    Modo_verificacion_usuario = Mid(mmsj_cod, 177, 1)
                    mMemo.Text = mMemo.Text + Chr(13) + Chr(10) + "HCP :" & Mid(mmsj_cod, 178, 20)
                    HCP = Mid(mmsj_cod, 178, 20)
                    mMemo.Text = mMemo.Text + Chr(13) + Chr(10) + "Id aplicación :" & Mid(mmsj_cod, 198, 20)
                    Id_aplicacion = Mid(mmsj_cod, 198, 20)
                    mMemo.Text = mMemo.Text + Chr(13) + Chr(10) + "Etiq aplicación :" & Mid(mmsj_cod, 218, 20)
                    Etiq_aplicacion = Mid(mmsj_cod, 218, 20)
                    mMemo.Text = mMemo.Text + Chr(13) + Chr(10) + "Tipo tarjeta :" & Mid(mmsj_cod, 238, 2)
                    ' Position 238 with length 2 reads characters 238 and 239, the two highest
                    ' positions that the length check guarantees.
                    Tipo_tarjeta = Mid(mmsj_cod, 238, 2)

                    ' A non-empty mi_ret ends the wait loop.
                    mi_ret = TextBox2.Text

                    ' aqui si grabo en mysql
                    guardar_operacion_pago()

                    ' guardar_operacion_pago has already stored, printed, cleared the fields and
                    ' disconnected by this point. The loop then ends on its next check, because
                    ' mi_ret now holds the reply.
                    Me.Hide()
                ElseIf los_datos = "Cancelada" Then
                    Me.Hide()
                End If
            End If
        End While

        ' The value assigned is the local copy taken before guardar_operacion_pago blanked the
        ' field Resultado.
        enviar_venta = mi_resultado
    End Function

    ''' <summary>
    ''' Prints the receipts from the current field values, so it must run before
    ''' guardar_operacion_pago clears them. Each round prints the customer page first and the
    ''' establishment page second.
    ''' </summary>
    Public Sub imprimir_recibo()
        Dim MyPrintDocument_establecimiento As New PrintDocument()
        Dim MyPrintDocument_cliente As New PrintDocument()
        Dim i As Integer

        ' The copy count comes from the options form text. "0" prints nothing and "2" prints two
        ' rounds of both pages. Non-numeric text makes Int raise an error, which the caller's Try
        ' turns into a message.
        Dim total_copias As Integer = Int(opciones.n_copias_recibo.Text)
        For i = 1 To total_copias Step 1
            ' imrpimir ejemplar cliente
            AddHandler MyPrintDocument_cliente.PrintPage, AddressOf prt_PrintPage_cliente
            ' Print runs the page event before returning, so the handler is removed right after
            ' it. If it stayed attached, the next AddHandler would add a second subscription and
            ' the page would be drawn twice.
            MyPrintDocument_cliente.Print()
            RemoveHandler MyPrintDocument_cliente.PrintPage, AddressOf prt_PrintPage_cliente

            ' imrpimir ejemplar establecimiento
            AddHandler MyPrintDocument_establecimiento.PrintPage, AddressOf prt_PrintPage_establecimiento
            ' This must follow the customer page. The customer handler turns single-letter
            ' verification codes into the words that this handler's signature checks compare
            ' against.
            MyPrintDocument_establecimiento.Print()
            RemoveHandler MyPrintDocument_establecimiento.PrintPage, AddressOf prt_PrintPage_establecimiento

        Next
    End Sub

    ''' <summary>
    ''' Draws the establishment copy. Positions come from i_salto, which starts at 0 unless the
    ''' contactless logo is drawn, and x is always 10. Text lines step down by 15, and the signature
    ''' box needs 95. This handler reads Modo_verificacion_usuario only as the words FIRMA, PIN or
    ''' CONTACTLESS, which the customer page has already written into the shared field.
    ''' </summary>
    Private Sub prt_PrintPage_establecimiento(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)
        Dim i_salto As Integer
        Dim ww As Single
        Dim yPos As Single = e.MarginBounds.Top
        Dim leftMargin As Single = e.MarginBounds.Left

        ' fuentes
        Dim tipoletra As Font
        Dim MyFont As Font
        MyFont = New Font("Arial", 8, FontStyle.Regular)
        Dim MyFont_cpn As Font
        MyFont_cpn = New Font("Arial", 6, FontStyle.Regular)
        Dim nombre_empre As Font


        Dim resp_aut_arc As Integer

        Dim mi_autorizacion As String
        mi_autorizacion = N_autorizacion
        Dim num_articulos As Integer

        Dim base_tipo, base_2, cuotas As Double

        ' ----------------------------------------------  EMISION DEL TICKET ----------------------------------------------

        ' -------------------------- CABECERA --------------------------

        Dim tipo_operacion_fuente As Font
        Dim tipo_operacion_fuente_min As Font

        ' This block runs only when the customer page has already translated the verification code
        ' to "CONTACTLESS". The logo is drawn at a fixed 35 by 45 size, whatever the size of the
        ' image.
        If Modo_verificacion_usuario = "CONTACTLESS" Then
            Dim Mi_Logo_tick_ancho_contactless, Mi_Logo_tick_alto_contactless As Integer
            Dim Margen_horizontal_logo_contactless As Integer

            Mi_Logo_tick_ancho_contactless = (PictureBox3.Image.Width)
            Mi_Logo_tick_alto_contactless = (PictureBox3.Image.Height)


            ' Centres the logo on a 270-unit line by its drawn width: (270 - 35) / 2 = 117.5,
            ' which the Integer stores as 118.
            Margen_horizontal_logo_contactless = ((270 - 35) / 2)

            e.Graphics.DrawImage(PictureBox3.Image, Margen_horizontal_logo_contactless, 10, 35, 45)
            ' The text starts 10 units below the logo's drawn height of 45.
            i_salto = 45 + 10
        End If

        ' Card codes become names, so "VI" prints as "VISA". An unknown code prints unchanged. The
        ' field keeps the name, so later copies skip every branch and print the same name.
        If Tipo_tarjeta = "VI" Then
            Tipo_tarjeta = "VISA"
        ElseIf Tipo_tarjeta = "JC" Then
            Tipo_tarjeta = "JCB"
        ElseIf Tipo_tarjeta = "MC" Then
            Tipo_tarjeta = "MASTER CARD"
        ElseIf Tipo_tarjeta = "MA" Then
            Tipo_tarjeta = "MAESTRO"
        ElseIf Tipo_tarjeta = "AX" Then
            Tipo_tarjeta = "AMEX"
        ElseIf Tipo_tarjeta = "DC" Then
            Tipo_tarjeta = "DINERS CLUB"
        End If

        If Modo_entrada_datos = "C" Then
            Modo_entrada_datos = "CHIP"
        ElseIf Modo_verificacion_usuario = "B" Then
            Modo_entrada_datos = "BANDA MAGNETICA"
        ElseIf Modo_verificacion_usuario = "M" Then
            Modo_entrada_datos = "MANUAL"
        End If

        If Resultado = "A" Then
            Resultado = "AUTORIZADA"
        ElseIf Modo_verificacion_usuario = "D" Then
            Resultado = "DENEGADA"
        ElseIf Modo_verificacion_usuario = "F" Then
            Resultado = "FALLIDA"
        End If

        '  ------------------- TIPO DE OPERACION

        If Tipo_operacion = "V" Then
            ' Only "V" and "D" are translated. Any other code is printed as received at the top of
            ' the page.
            Tipo_operacion = "VENTA"
        ElseIf Tipo_operacion = "D" Then
            Tipo_operacion = "DEVOLUCION"
        End If

        ' The regular 8-point font is used for every body line. The bold 9-point font is used for
        ' the operation type and company name, and the 5-point font for the version line.
        tipoletra = MyFont
        ww = tipoletra.GetHeight(e.Graphics)

        tipo_operacion_fuente = New Font("Arial", 9, FontStyle.Bold)
        tipo_operacion_fuente_min = New Font("Arial", 5, FontStyle.Regular)

        ' Without the contactless logo, i_salto starts at 0, so the operation type is drawn at the
        ' very top of the page.
        e.Graphics.DrawString(Tipo_operacion, tipo_operacion_fuente, Brushes.Black, 10, i_salto)
        i_salto = i_salto + 20

        ' The company name is taken from a control on the TPV form, so that form must exist when
        ' the page is printed.
        e.Graphics.DrawString((TPV.nempresa.Text), tipo_operacion_fuente, Brushes.Black, 10, i_salto)
        yPos = yPos + tipo_operacion_fuente.GetHeight(e.Graphics)
        i_salto = i_salto + 15

        ' *** ENCABEZADO TICKET 1ª linea
        yPos = yPos + ww

        '    ----------------------------------------   IDIOMAS  ----------------------------------------


        Select Case My.Settings.idioma
            ' The language setting selects one of four branches that draw the same lines in the
            ' same order. The only difference is that this branch prints "Autorizacion:" with a
            ' colon. A layout change has to be made in all four branches.
            Case "1"

                e.Graphics.DrawString((Form1.Local.Text) + " - " + My.Settings.TP_tpv_n + " " + (TPV.Ntpv.Text), tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww
                e.Graphics.DrawString("Fecha: " + Now.ToString, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15

                e.Graphics.DrawString("Comercio: " & N_comercio, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww


                e.Graphics.DrawString("Resp. Aut. (ARC): " + Respuesta_autorizacion, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("HCP: " + HCP, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww


                e.Graphics.DrawString("Aplicacion:" & Etiq_aplicacion, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("ID Aplicacion:" & Id_aplicacion, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("Tarjeta:  " & N_tarjeta, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("Tipo Tarjeta:  " & Tipo_tarjeta, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("Nº Ope. PAYTEF: " & noppaytef, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("Autorizacion: " & N_autorizacion, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                '  ------------------- TOTAL A PAGAR
                Dim IMPORTE As String = el_Importe / 100
                ' el_Importe is numeric text, and dividing it converts it with the current
                ' culture. "0000001250" / 100 gives 12.5, which prints as "12.5" with no trailing
                ' zero.
                e.Graphics.DrawString("Importe : " & IMPORTE & " €", tipoletra, Brushes.Black, 10, i_salto)

                '  ------------------- FIRMA 
                If Modo_verificacion_usuario = "FIRMA" And Firma = "S" Then
                    ' The signature box is drawn only when the verification word is FIRMA and the
                    ' reply's signature flag is "S". The box is 230 by 80, and the 95 step leaves
                    ' 15 below it.
                    i_salto = i_salto + 15

                    e.Graphics.DrawString("FIRMA :", tipoletra, Brushes.Black, 10, i_salto)
                    i_salto = i_salto + 15

                    ' espacio para la firma

                    e.Graphics.DrawRectangle(Pens.Black, New Rectangle(10, i_salto, 230, 80))
                    i_salto = i_salto + 95
                ElseIf Modo_verificacion_usuario = "PIN" Then
                    ' For PIN and contactless, one line states that no signature is needed, and no
                    ' box is drawn.
                    i_salto = i_salto + 15
                    e.Graphics.DrawString("Operación con PIN. Firma no requerida", tipoletra, Brushes.Black, 10, i_salto)
                ElseIf Modo_verificacion_usuario = "CONTACTLESS" Then
                    i_salto = i_salto + 15
                    e.Graphics.DrawString("Operación CONTACTLESS. Firma no requerida", tipoletra, Brushes.Black, 10, i_salto)
                End If

            ' This branch is the same as Case "1", except that the authorisation label has no
            ' colon.
            Case "2"

                e.Graphics.DrawString((Form1.Local.Text) + " - " + My.Settings.TP_tpv_n + " " + (TPV.Ntpv.Text), tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww
                e.Graphics.DrawString("Fecha: " + Now.ToString, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15

                e.Graphics.DrawString("Comercio: " & N_comercio, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww


                e.Graphics.DrawString("Resp. Aut. (ARC): " + Respuesta_autorizacion, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("HCP: " + HCP, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww


                e.Graphics.DrawString("Aplicacion:" & Etiq_aplicacion, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("ID Aplicacion:" & Id_aplicacion, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("Tarjeta:  " & N_tarjeta, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("Tipo Tarjeta:  " & Tipo_tarjeta, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("Nº Ope. PAYTEF: " & noppaytef, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("Autorizacion " & N_autorizacion, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                '  ------------------- TOTAL A PAGAR
                Dim IMPORTE As String = el_Importe / 100
                e.Graphics.DrawString("Importe : " & IMPORTE & " €", tipoletra, Brushes.Black, 10, i_salto)

                '  ------------------- FIRMA 
                If Modo_verificacion_usuario = "FIRMA" And Firma = "S" Then
                    i_salto = i_salto + 15

                    e.Graphics.DrawString("FIRMA :", tipoletra, Brushes.Black, 10, i_salto)
                    i_salto = i_salto + 15

                    ' espacio para la firma

                    e.Graphics.DrawRectangle(Pens.Black, New Rectangle(10, i_salto, 230, 80))
                    i_salto = i_salto + 95
                ElseIf Modo_verificacion_usuario = "PIN" Then
                    i_salto = i_salto + 15
                    e.Graphics.DrawString("Operación con PIN. Firma no requerida", tipoletra, Brushes.Black, 10, i_salto)
                ElseIf Modo_verificacion_usuario = "CONTACTLESS" Then
                    i_salto = i_salto + 15
                    e.Graphics.DrawString("Operación CONTACTLESS. Firma no requerida", tipoletra, Brushes.Black, 10, i_salto)
                End If

            ' This branch is the same as Case "2".
            Case "3"

                e.Graphics.DrawString((Form1.Local.Text) + " - " + My.Settings.TP_tpv_n + " " + (TPV.Ntpv.Text), tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww
                e.Graphics.DrawString("Fecha: " + Now.ToString, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15

                e.Graphics.DrawString("Comercio: " & N_comercio, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww


                e.Graphics.DrawString("Resp. Aut. (ARC): " + Respuesta_autorizacion, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("HCP: " + HCP, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww


                e.Graphics.DrawString("Aplicacion:" & Etiq_aplicacion, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("ID Aplicacion:" & Id_aplicacion, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("Tarjeta:  " & N_tarjeta, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("Tipo Tarjeta:  " & Tipo_tarjeta, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("Nº Ope. PAYTEF: " & noppaytef, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("Autorizacion " & N_autorizacion, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                '  ------------------- TOTAL A PAGAR
                Dim IMPORTE As String = el_Importe / 100
                e.Graphics.DrawString("Importe : " & IMPORTE & " €", tipoletra, Brushes.Black, 10, i_salto)

                '  ------------------- FIRMA 
                If Modo_verificacion_usuario = "FIRMA" And Firma = "S" Then
                    i_salto = i_salto + 15

                    e.Graphics.DrawString("FIRMA :", tipoletra, Brushes.Black, 10, i_salto)
                    i_salto = i_salto + 15

                    ' espacio para la firma

                    e.Graphics.DrawRectangle(Pens.Black, New Rectangle(10, i_salto, 230, 80))
                    i_salto = i_salto + 95
                ElseIf Modo_verificacion_usuario = "PIN" Then
                    i_salto = i_salto + 15
                    e.Graphics.DrawString("Operación con PIN. Firma no requerida", tipoletra, Brushes.Black, 10, i_salto)
                ElseIf Modo_verificacion_usuario = "CONTACTLESS" Then
                    i_salto = i_salto + 15
                    e.Graphics.DrawString("Operación CONTACTLESS. Firma no requerida", tipoletra, Brushes.Black, 10, i_salto)
                End If

            ' Any language value other than "1", "2" or "3" lands here, with the same lines as
            ' Case "2".
            Case Else

                e.Graphics.DrawString((Form1.Local.Text) + " - " + My.Settings.TP_tpv_n + " " + (TPV.Ntpv.Text), tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww
                e.Graphics.DrawString("Fecha: " + Now.ToString, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15

                e.Graphics.DrawString("Comercio: " & N_comercio, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww


                e.Graphics.DrawString("Resp. Aut. (ARC): " + Respuesta_autorizacion, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("HCP: " + HCP, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww


                e.Graphics.DrawString("Aplicacion:" & Etiq_aplicacion, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("ID Aplicacion:" & Id_aplicacion, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("Tarjeta:  " & N_tarjeta, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("Tipo Tarjeta:  " & Tipo_tarjeta, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("Nº Ope. PAYTEF: " & noppaytef, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("Autorizacion " & N_autorizacion, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                '  ------------------- TOTAL A PAGAR
                Dim IMPORTE As String = el_Importe / 100
                e.Graphics.DrawString("Importe : " & IMPORTE & " €", tipoletra, Brushes.Black, 10, i_salto)

                '  ------------------- FIRMA 
                If Modo_verificacion_usuario = "FIRMA" And Firma = "S" Then
                    i_salto = i_salto + 15

                    e.Graphics.DrawString("FIRMA :", tipoletra, Brushes.Black, 10, i_salto)
                    i_salto = i_salto + 15

                    ' espacio para la firma

                    e.Graphics.DrawRectangle(Pens.Black, New Rectangle(10, i_salto, 230, 80))
                    i_salto = i_salto + 95
                ElseIf Modo_verificacion_usuario = "PIN" Then
                    i_salto = i_salto + 15
                    e.Graphics.DrawString("Operación con PIN. Firma no requerida", tipoletra, Brushes.Black, 10, i_salto)
                ElseIf Modo_verificacion_usuario = "CONTACTLESS" Then
                    i_salto = i_salto + 15
                    e.Graphics.DrawString("Operación CONTACTLESS. Firma no requerida", tipoletra, Brushes.Black, 10, i_salto)
                End If

        End Select

        '  ------------------- COPIA 
        i_salto = i_salto + 20
        ' Twenty units below the last body line, this line marks the copy as the establishment's.
        e.Graphics.DrawString("Copia para el ESTABLECIMIENTO", tipoletra, Brushes.Black, 10, i_salto)

        '  ------------------- MOSTRAR VERSION DE LA TPV 
        i_salto = i_salto + 25
        ' The version text is read from a control on Form1 and drawn in the 5-point font.
        e.Graphics.DrawString("D-TPV 2 v." + Form1.ver.Text, tipo_operacion_fuente_min, Brushes.Black, 10, i_salto)
        ' ------------------------------

        i_salto = i_salto + 10
        i_salto = i_salto + 10
        ' Each receipt is a single page, so printing ends after this handler.
        e.HasMorePages = False

    End Sub

    ''' <summary>
    ''' Draws the customer copy. It runs before the establishment copy in every round and rewrites
    ''' the shared fields with readable words, which that copy then depends on. Unlike the
    ''' establishment copy, it never draws a signature box.
    ''' </summary>
    Private Sub prt_PrintPage_cliente(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)
        Dim i_salto As Integer
        Dim ww As Single
        Dim yPos As Single = e.MarginBounds.Top
        Dim leftMargin As Single = e.MarginBounds.Left

        ' fuentes
        Dim tipoletra As Font
        Dim MyFont As Font
        MyFont = New Font("Arial", 8, FontStyle.Regular)
        Dim MyFont_cpn As Font
        MyFont_cpn = New Font("Arial", 6, FontStyle.Regular)
        Dim nombre_empre As Font


        Dim resp_aut_arc As Integer

        Dim mi_autorizacion As String
        mi_autorizacion = N_autorizacion

        ' ------------------------------------- TRADUCIMOS VARIABLES 
        If Modo_verificacion_usuario = "F" Then
            ' "F" becomes FIRMA, "P" becomes PIN and "*" becomes CONTACTLESS. The words are
            ' written back into the shared field, where the establishment page reads them.
            Modo_verificacion_usuario = "FIRMA"
        ElseIf Modo_verificacion_usuario = "P" Then
            Modo_verificacion_usuario = "PIN"
        ElseIf Modo_verificacion_usuario = "*" Then
            Modo_verificacion_usuario = "CONTACTLESS"
        ElseIf Modo_verificacion_usuario <> "FIRMA" AndAlso Modo_verificacion_usuario <> "PIN" Then
            ' Any other code, for example "X", becomes CONTACTLESS. The check leaves values that
            ' are already FIRMA or PIN unchanged, so the second and later copies keep the word set
            ' by the first.
            Modo_verificacion_usuario = "CONTACTLESS"
        End If

        Dim num_articulos As Integer

        Dim base_tipo, base_2, cuotas As Double

        ' ----------------------------------------------  EMISION DEL TICKET ----------------------------------------------

        ' -------------------------- CABECERA --------------------------

        Dim tipo_operacion_fuente As Font
        Dim tipo_operacion_fuente_min As Font

        If Modo_verificacion_usuario = "CONTACTLESS" Then
            Dim Mi_Logo_tick_ancho_contactless, Mi_Logo_tick_alto_contactless As Integer
            Dim Margen_horizontal_logo_contactless As Integer

            Mi_Logo_tick_ancho_contactless = (PictureBox3.Image.Width)
            Mi_Logo_tick_alto_contactless = (PictureBox3.Image.Height)


            ' Centres the logo using the image's own width on a 270 line. A width of 50 gives 110,
            ' and a width of 51 gives 109.5, which the Integer rounds to 110, the even neighbour.
            ' The image is still drawn at 35 by 45.
            Margen_horizontal_logo_contactless = ((270 - Mi_Logo_tick_ancho_contactless) / 2)

            e.Graphics.DrawImage(PictureBox3.Image, Margen_horizontal_logo_contactless, 10, 35, 45)
            ' Text starts 10 below the image's own height rather than its drawn height of 45. An
            ' image 60 high starts the text at 70.
            i_salto = Mi_Logo_tick_alto_contactless + 10
        End If

        ' Card names are mapped as on the establishment copy. Because this page runs first, it is
        ' the one that actually changes the stored code into a name.
        If Tipo_tarjeta = "VI" Then
            Tipo_tarjeta = "VISA"
        ElseIf Tipo_tarjeta = "JC" Then
            Tipo_tarjeta = "JCB"
        ElseIf Tipo_tarjeta = "MC" Then
            Tipo_tarjeta = "MASTER CARD"
        ElseIf Tipo_tarjeta = "MA" Then
            Tipo_tarjeta = "MAESTRO"
        ElseIf Tipo_tarjeta = "AX" Then
            Tipo_tarjeta = "AMEX"
        ElseIf Tipo_tarjeta = "DC" Then
            Tipo_tarjeta = "DINERS CLUB"
        End If

        If Modo_entrada_datos = "C" Then
            Modo_entrada_datos = "CHIP"
        ElseIf Modo_verificacion_usuario = "B" Then
            Modo_entrada_datos = "BANDA MAGNETICA"
        ElseIf Modo_verificacion_usuario = "M" Then
            Modo_entrada_datos = "MANUAL"
        End If

        If Resultado = "A" Then
            Resultado = "AUTORIZADA"
        ElseIf Modo_verificacion_usuario = "D" Then
            Resultado = "DENEGADA"
        ElseIf Modo_verificacion_usuario = "F" Then
            Resultado = "FALLIDA"
        End If

        ' -------------------------------------
        '  ------------------- TIPO DE OPERACION

        If Tipo_operacion = "V" Then
            ' The translated word stays in the field, so the establishment copy prints the same
            ' word.
            Tipo_operacion = "VENTA"
        ElseIf Tipo_operacion = "D" Then
            Tipo_operacion = "DEVOLUCION"
        End If

        tipoletra = MyFont
        ww = tipoletra.GetHeight(e.Graphics)

        tipo_operacion_fuente = New Font("Arial", 9, FontStyle.Bold)
        tipo_operacion_fuente_min = New Font("Arial", 5, FontStyle.Regular)

        ' The operation type comes first, with 20 units before the company name and 15 after it.
        e.Graphics.DrawString(Tipo_operacion, tipo_operacion_fuente, Brushes.Black, 10, i_salto)
        i_salto = i_salto + 20

        e.Graphics.DrawString((TPV.nempresa.Text), tipo_operacion_fuente, Brushes.Black, 10, i_salto)
        yPos = yPos + tipo_operacion_fuente.GetHeight(e.Graphics)
        i_salto = i_salto + 15

        ' *** ENCABEZADO TICKET 1ª linea
        yPos = yPos + ww

        '    ----------------------------------------   IDIOMAS  ----------------------------------------

        Select Case My.Settings.idioma
            ' Four branches draw the same lines. Only this one prints "Autorizacion:" with a
            ' colon, so a change must be copied into every branch.
            Case "1"
                e.Graphics.DrawString((Form1.Local.Text) + " - " + My.Settings.TP_tpv_n + " " + (TPV.Ntpv.Text), tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww
                e.Graphics.DrawString("Fecha: " + Now.ToString, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15

                e.Graphics.DrawString("Comercio: " & N_comercio, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww


                e.Graphics.DrawString("Resp. Aut. (ARC): " + Respuesta_autorizacion, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("HCP: " + HCP, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww


                e.Graphics.DrawString("Aplicacion:" & Etiq_aplicacion, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("ID Aplicacion:" & Id_aplicacion, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("Tarjeta:  " & N_tarjeta, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("Tipo Tarjeta:  " & Tipo_tarjeta, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("Nº Ope. PAYTEF: " & noppaytef, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("Autorizacion: " & N_autorizacion, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                '  ------------------- TOTAL A PAGAR
                Dim IMPORTE As String = el_Importe / 100
                ' The amount text is divided by 100 using the current culture, so "0000000300"
                ' prints as "3".
                e.Graphics.DrawString("Importe : " & IMPORTE & " €", tipoletra, Brushes.Black, 10, i_salto)

                '  ------------------- FIRMA 
                If Modo_verificacion_usuario = "FIRMA" Then
                    ' For FIRMA, only the spacing is added. The customer copy prints no signature
                    ' box and no message.
                    i_salto = i_salto + 15
                ElseIf Modo_verificacion_usuario = "PIN" Then
                    i_salto = i_salto + 15
                    e.Graphics.DrawString("Operación con PIN. Firma no requerida", tipoletra, Brushes.Black, 10, i_salto)
                ElseIf Modo_verificacion_usuario = "CONTACTLESS" Then
                    i_salto = i_salto + 15
                    e.Graphics.DrawString("Operación CONTACTLESS. Firma no requerida", tipoletra, Brushes.Black, 10, i_salto)
                End If

            ' This branch is the same as Case "1", except that the authorisation label has no
            ' colon.
            Case "2"
                e.Graphics.DrawString((Form1.Local.Text) + " - " + My.Settings.TP_tpv_n + " " + (TPV.Ntpv.Text), tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww
                e.Graphics.DrawString("Fecha: " + Now.ToString, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15

                e.Graphics.DrawString("Comercio: " & N_comercio, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww


                e.Graphics.DrawString("Resp. Aut. (ARC): " + Respuesta_autorizacion, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("HCP: " + HCP, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww


                e.Graphics.DrawString("Aplicacion:" & Etiq_aplicacion, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("ID Aplicacion:" & Id_aplicacion, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("Tarjeta:  " & N_tarjeta, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("Tipo Tarjeta:  " & Tipo_tarjeta, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("Nº Ope. PAYTEF: " & noppaytef, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("Autorizacion " & N_autorizacion, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                '  ------------------- TOTAL A PAGAR
                Dim IMPORTE As String = el_Importe / 100
                e.Graphics.DrawString("Importe : " & IMPORTE & " €", tipoletra, Brushes.Black, 10, i_salto)

                '  ------------------- FIRMA 
                If Modo_verificacion_usuario = "FIRMA" Then
                    i_salto = i_salto + 15
                ElseIf Modo_verificacion_usuario = "PIN" Then
                    i_salto = i_salto + 15
                    e.Graphics.DrawString("Operación con PIN. Firma no requerida", tipoletra, Brushes.Black, 10, i_salto)
                ElseIf Modo_verificacion_usuario = "CONTACTLESS" Then
                    i_salto = i_salto + 15
                    e.Graphics.DrawString("Operación CONTACTLESS. Firma no requerida", tipoletra, Brushes.Black, 10, i_salto)
                End If

            ' This branch is the same as Case "2".
            Case "3"
                e.Graphics.DrawString((Form1.Local.Text) + " - " + My.Settings.TP_tpv_n + " " + (TPV.Ntpv.Text), tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww
                e.Graphics.DrawString("Fecha: " + Now.ToString, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15

                e.Graphics.DrawString("Comercio: " & N_comercio, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww


                e.Graphics.DrawString("Resp. Aut. (ARC): " + Respuesta_autorizacion, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("HCP: " + HCP, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww


                e.Graphics.DrawString("Aplicacion:" & Etiq_aplicacion, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("ID Aplicacion:" & Id_aplicacion, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("Tarjeta:  " & N_tarjeta, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("Tipo Tarjeta:  " & Tipo_tarjeta, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("Nº Ope. PAYTEF: " & noppaytef, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("Autorizacion " & N_autorizacion, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                '  ------------------- TOTAL A PAGAR
                Dim IMPORTE As String = el_Importe / 100
                e.Graphics.DrawString("Importe : " & IMPORTE & " €", tipoletra, Brushes.Black, 10, i_salto)

                '  ------------------- FIRMA 
                If Modo_verificacion_usuario = "FIRMA" Then
                    i_salto = i_salto + 15
                ElseIf Modo_verificacion_usuario = "PIN" Then
                    i_salto = i_salto + 15
                    e.Graphics.DrawString("Operación con PIN. Firma no requerida", tipoletra, Brushes.Black, 10, i_salto)
                ElseIf Modo_verificacion_usuario = "CONTACTLESS" Then
                    i_salto = i_salto + 15
                    e.Graphics.DrawString("Operación CONTACTLESS. Firma no requerida", tipoletra, Brushes.Black, 10, i_salto)
                End If

            ' Any language value not listed above uses these lines, which are the same as Case
            ' "2".
            Case Else
                e.Graphics.DrawString((Form1.Local.Text) + " - " + My.Settings.TP_tpv_n + " " + (TPV.Ntpv.Text), tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww
                e.Graphics.DrawString("Fecha: " + Now.ToString, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15

                e.Graphics.DrawString("Comercio: " & N_comercio, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww


                e.Graphics.DrawString("Resp. Aut. (ARC): " + Respuesta_autorizacion, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("HCP: " + HCP, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww


                e.Graphics.DrawString("Aplicacion:" & Etiq_aplicacion, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("ID Aplicacion:" & Id_aplicacion, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("Tarjeta:  " & N_tarjeta, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("Tipo Tarjeta:  " & Tipo_tarjeta, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("Nº Ope. PAYTEF: " & noppaytef, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                e.Graphics.DrawString("Autorizacion " & N_autorizacion, tipoletra, Brushes.Black, 10, i_salto)
                i_salto = i_salto + 15
                yPos = yPos + ww

                '  ------------------- TOTAL A PAGAR
                Dim IMPORTE As String = el_Importe / 100
                e.Graphics.DrawString("Importe : " & IMPORTE & " €", tipoletra, Brushes.Black, 10, i_salto)

                '  ------------------- FIRMA 
                If Modo_verificacion_usuario = "FIRMA" Then
                    i_salto = i_salto + 15
                ElseIf Modo_verificacion_usuario = "PIN" Then
                    i_salto = i_salto + 15
                    e.Graphics.DrawString("Operación con PIN. Firma no requerida", tipoletra, Brushes.Black, 10, i_salto)
                ElseIf Modo_verificacion_usuario = "CONTACTLESS" Then
                    i_salto = i_salto + 15
                    e.Graphics.DrawString("Operación CONTACTLESS. Firma no requerida", tipoletra, Brushes.Black, 10, i_salto)
                End If

        End Select

        '  ------------------- COPIA 
        i_salto = i_salto + 20
        ' Twenty units below the last body line, this line marks the copy as the cardholder's.
        e.Graphics.DrawString("Copia para el TITULAR", tipoletra, Brushes.Black, 10, i_salto)

        '  ------------------- MOSTRAR VERSION DE LA TPV 
        i_salto = i_salto + 25
        e.Graphics.DrawString("D-TPV 2 v." + Form1.ver.Text, tipo_operacion_fuente_min, Brushes.Black, 10, i_salto)
        ' ------------------------------

        i_salto = i_salto + 10
        i_salto = i_salto + 10
        ' A single page per customer copy ends the print job here.
        e.HasMorePages = False

    End Sub

    ''' <summary>
    ''' Runs once a full reply has been parsed. It inserts the raw reply fields into
    ''' OPERACIONES_PAGO, prints if the setting asks for it, then blanks the fields and TextBox2 and
    ''' disconnects from the terminal. The next sale therefore starts from empty state and a fresh
    ''' connection.
    ''' </summary>
    Public Sub guardar_operacion_pago()
        ' The shared connection is closed first so that Open always starts from a closed state.
        ' Opening a MySqlConnection that is already open raises an error.
        If Not Form1.dbCon4 Is Nothing Then
            Form1.dbCon4.Close()
        End If
        Try
            Form1.dbCon4.Open()
        Catch ex As Exception
            ' If the database cannot be opened, a message is shown, the reply buffer is emptied,
            ' the terminal is disconnected and the method returns. Nothing is stored or printed.
            Form1.Msg_temp(5, "Error al conectar con la base de datos.", ex.Message, 2)
            ' The reply buffer is emptied and the terminal is disconnected, but the parsed fields
            ' are kept until the next reply overwrites them.
            TextBox2.Text = ""
            socketCliente.Desconectar()
            Exit Sub
        End Try

        ' The command uses the shared Form1 connection that was just opened. That connection is
        ' closed again at the end of this method.
        Dim cmd_insert_operaciones_pago As New MySqlCommand()
        cmd_insert_operaciones_pago.Connection = Form1.dbCon4


        Dim fecha_sql As String

        ' The stored date is the local date at insert time, in year/month/day form, and not the
        ' date sent by the terminal. The terminal's own date stays in the field Fecha, which is
        ' not inserted.
        fecha_sql = Format(Now.Date, "yyyy/MM/dd")

        ' Every value is passed as a parameter, one for each of the 24 columns, so text from the
        ' reply is never placed directly into the SQL.
        cmd_insert_operaciones_pago.CommandText = "INSERT INTO OPERACIONES_PAGO (local,TPV,n_ticket,tipo_operacion,n_comercio,tcod,fecha,hora,resultado,codigo_resultado,n_autorizacion,noppaytef,importe,n_tarjeta,firma,texto_resultado,modo_autorizacion,respuesta_autorizacion,modo_entrada_datos,modo_verificacion_usuario,hcp,id_aplicacion,etiq_aplicacion,tipo_tarjeta) values(@local,@tpv,@n_ticket,@tipo_operacion,@n_comercio,@tcod,@fecha,@hora,@resultado,@codigo_resultado,@n_autorizacion,@noppaytef,@importe,@n_tarjeta,@firma,@texto_resultado,@modo_autorizacion,@respuesta_autorizacion,@modo_entrada_datos,@modo_verificacion_usuario,@hcp,@id_aplicacion,@etiq_aplicacion,@tipo_tarjeta)"
        With cmd_insert_operaciones_pago.Parameters
            ' Store, till and ticket numbers are read from controls on the TPV form, which links
            ' the payment row to the current ticket.
            .AddWithValue("@local", TPV.Nlocal.Text)
            .AddWithValue("@tpv", TPV.Ntpv.Text)
            .AddWithValue("@n_ticket", TPV.Nticket.Text)
            .AddWithValue("@tipo_operacion", Tipo_operacion)
            .AddWithValue("@n_comercio", N_comercio)
            .AddWithValue("@tcod", TCod)
            .AddWithValue("@fecha", fecha_sql)
            .AddWithValue("@hora", Hora)
            .AddWithValue("@resultado", Resultado)
            .AddWithValue("@codigo_resultado", Codigo_resultado)
            .AddWithValue("@n_autorizacion", N_autorizacion)
            .AddWithValue("@noppaytef", noppaytef)
            ' The amount is stored exactly as sliced, for example "0000001250", with no division
            ' by 100.
            .AddWithValue("@importe", el_Importe)
            .AddWithValue("@n_tarjeta", N_tarjeta)
            .AddWithValue("@firma", Firma)
            .AddWithValue("@texto_resultado", Texto_resultado)
            .AddWithValue("@modo_autorizacion", Modo_autorizacion)
            .AddWithValue("@respuesta_autorizacion", Respuesta_autorizacion)
            .AddWithValue("@modo_entrada_datos", Modo_entrada_datos)
            ' The insert runs before any printing, so this column gets the terminal's
            ' single-letter code, not the word the print handlers write into the field later.
            .AddWithValue("@modo_verificacion_usuario", Modo_verificacion_usuario)
            .AddWithValue("@hcp", HCP)
            .AddWithValue("@id_aplicacion", Id_aplicacion)
            .AddWithValue("@etiq_aplicacion", Etiq_aplicacion)
            .AddWithValue("@tipo_tarjeta", Tipo_tarjeta)
        End With
        cmd_insert_operaciones_pago.CommandType = CommandType.Text
        Try
            ' Printing is reached only after the insert succeeds. Errors from either step are
            ' shown in a message.
            cmd_insert_operaciones_pago.ExecuteNonQuery()
            ' IMPRIMIR RECIBO
            If My.Settings.impri_paytef = "1" Then
                ' imprimir 
                imprimir_recibo()
            End If

        Catch ex As Exception
            ' Insert and print errors share this handler. When the insert fails, nothing is
            ' printed.
            Form1.Msg_temp(5, "Error al guardar o imprimir la operación.", ex.Message, 2)
        End Try

        ' The fields are blanked even when the insert or printing failed, because this code runs
        ' after the Try. A later receipt can therefore never show values from this sale.
        Tipo_operacion = ""
        N_comercio = ""
        TCod = ""
        Fecha = ""
        Hora = ""
        Resultado = ""
        Codigo_resultado = ""
        N_autorizacion = ""
        noppaytef = ""
        el_Importe = ""
        N_tarjeta = ""
        Firma = ""
        Texto_resultado = ""
        Modo_autorizacion = ""
        Respuesta_autorizacion = ""
        Modo_entrada_datos = ""
        Modo_verificacion_usuario = ""
        HCP = ""
        Id_aplicacion = ""
        Etiq_aplicacion = ""
        Tipo_tarjeta = ""

        ' Emptying the buffer means the next reply is accumulated from nothing. Otherwise the
        ' length check and the slicing would start from old data.
        TextBox2.Text = ""

        ' The shared connection is released after each stored payment and reopened by the next
        ' call.
        Form1.dbCon4.Close()

        ' Closes the terminal connection opened in enviar_venta. The next sale connects again
        ' through the same object.
        socketCliente.Desconectar()
    End Sub

    ''' <summary>
    ''' Chunks are appended rather than assigned. That way, several chunks that arrive between two
    ''' passes of the wait loop are all kept until the loop moves them into TextBox2.
    ''' </summary>
    Private Sub socketCliente_DatosRecibidos(datos As String) Handles socketCliente.DatosRecibidos
        los_datos = los_datos + datos

    End Sub


    ''' <summary>
    ''' Puts the marker that the wait loop checks before appending, then disconnects from the
    ''' terminal. enviar_venta then hides the form and returns Nothing without storing or printing
    ''' anything.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        los_datos = "Cancelada"
        socketCliente.Desconectar()
    End Sub
End Class
