' Moves the current ticket's lines from a temporary table into the permanent ticket-lines table,
' then closes out the sale. Before the copy, it normalises the customer fields, may open the cash
' drawer, credits points and prints the ticket. It then resets the class-level per-tax-type
' totals, which the copy loop rebuilds from each line. One connection keeps a reader open over the
' temp table while the delete and the inserts run on two other connections. Afterwards any pending
' offer quantities are posted as XML to a remote service, the related labels are cleared, and the
' temp table is dropped unless some line failed to copy.
Imports MySql.Data.MySqlClient
Imports System.Data
Imports System.Data.SqlClient
Imports System.Xml
Imports System.Security.Cryptography
Imports PdfSharp
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Imports System.Text
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Runtime.InteropServices
Imports System.Management
Imports Newtonsoft
Imports AxSTPadCaptLib.AxSTPadCapt
Imports AxSignViewLib.AxSignView
Imports ThoughtWorks.QRCode
Imports System.Data.SqlTypes
Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' ABRIR_EL_cAJON lets the caller suppress the drawer for this call. The drawer opens only when
    ''' this argument is True and the terminal's tiene_Cajon flag is "1".
    ''' </summary>
    Public Sub pasar_lineas_temporales_Afinales(ByVal ABRIR_EL_cAJON As Boolean)
        ' A blank or "---" customer code becomes "0", which later code treats as no customer. For
        ' example, points are only credited when the code differs from "0".
        If codcli.Text = "" Or codcli.Text = "---" Then
            codcli.Text = "0"
        End If
        ' The language setting decides which placeholder names count as no customer. For example,
        ' with setting "2" a name of "Aucun" becomes "Cash". Any unrecognised setting uses the
        ' same Spanish set as "1".
        Select Case My.Settings.idioma
            Case "1"
                If Ncliente.Text = "" Or Ncliente.Text = "Ninguno" Or Ncliente.Text = "Por defecto" Then Ncliente.Text = "Contado"
            Case "2"
                If Ncliente.Text = "" Or Ncliente.Text = "Aucun" Or Ncliente.Text = "Par défaut" Then Ncliente.Text = "Cash"
            Case "3"
                If Ncliente.Text = "" Or Ncliente.Text = "None" Or Ncliente.Text = "Default" Then Ncliente.Text = "Cash"
            Case Else
                If Ncliente.Text = "" Or Ncliente.Text = "Ninguno" Or Ncliente.Text = "Por defecto" Then Ncliente.Text = "Contado"
        End Select

        If tiene_Cajon.Text = "1" And ABRIR_EL_cAJON = True Then

            abrir_cajon()
        End If


        ' Points are credited from the ticket's displayed total text, before any line is copied,
        ' so this happens even if the copy later fails.
        If codcli.Text <> "0" And My.Settings.usa_puntos = "1" Then
            Form1.introducir_puntos(codcli.Text, total.Text)
        End If

        ' Printing runs before the tax accumulators below are reset and rebuilt.
        ' no_imprimir_Este_ticket set to anything other than "0" skips printing even when
        ' automatic printing is on.
        If My.Settings.impr_ticket_auto = "1" And no_imprimir_Este_ticket.Text = "0" Then

            imprimir_ticket()
        End If


        ' These six taxable-base and six tax-amount accumulators are shared class state. They are
        ' zeroed here so the copy loop sums only this ticket's lines.
        ps_iva_1 = 0
        ps_iva_2 = 0
        ps_iva_3 = 0
        ps_iva_4 = 0
        ps_iva_5 = 0
        ps_iva_6 = 0

        cuot_iva_1 = 0
        cuot_iva_2 = 0
        cuot_iva_3 = 0
        cuot_iva_4 = 0
        cuot_iva_5 = 0
        cuot_iva_6 = 0
        total_bases_imponibles = 0


        Dim readr13 As System.Data.IDataReader
        Dim A_fecha1, numlocal, fecha_s As String
        ' The line date is stored as a zero-padded year/month/day string, and the time as
        ' zero-padded hour:minute:second.
        A_fecha1 = Format(Now.Date, "yyyy/MM/dd")

        fecha_s = Format(Now.Date, "dd-MM-yyyy")
        ' conn "1" targets L_TICKETS and "2" targets L_TICKETS_TEMP. The table name is
        ' concatenated into SQL because it cannot be passed as a parameter.
        If Form1.conn.Text = "1" Then
            numlocal = "L_TICKETS"
        ElseIf Form1.conn.Text = "2" Then
            numlocal = "L_TICKETS_TEMP"
        End If

        Dim subida As Boolean
        Dim hora, minutos, segundos, lhora As String
        hora = Now.Hour.ToString
        minutos = Now.Minute.ToString
        segundos = Now.Second.ToString
        ' Each time part is padded to two digits, so a time of 9:05:07 gives "09:05:07" rather
        ' than "9:5:7".
        If Len(hora) = 1 Then
            hora = "0" + hora
        End If
        If Len(minutos) = 1 Then
            minutos = "0" + minutos
        End If
        If Len(segundos) = 1 Then
            segundos = "0" + segundos
        End If
        lhora = hora + ":" + minutos + ":" + segundos
        ' The main connection is closed and reopened to get a fresh session. If reopening throws,
        ' Form1.Conexion is called instead.
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Try

            Form1.dbCon.Open()
        Catch
            Form1.Conexion()
        End Try
        Try

        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            Form1.insertar_notificacion(" Error " + myerror.Message.ToString)
            Form1.gestion_de_error(myerror.Message.ToString)
            subida = False
        End Try
        Dim consultaSQL_Tem As String

        ' The temp table name combines terminal, session and ticket numbers. Terminal 1, session
        ' 12 and ticket 345 give temp_linea_1_12_345. It must match the name under which the lines
        ' were written.
        consultaSQL_Tem = "temp_linea_" + Ntpv.Text + "_" + Nsesion.Text + "_" + Nticket.Text
        Dim objcmd11 As New MySqlCommand
        Dim objcmd10 As New MySqlCommand

        ' A non-local server, in any of three casings, with op_line "1" and a second server
        ' configured routes the read through dbCon6 and tints TextBox4 light cyan. Otherwise dbCon
        ' is used and TextBox4 is white. The same test recurs for the drop and the final close, so
        ' all three use the same server.
        If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
            If Not Form1.dbCon6 Is Nothing Then
                Form1.dbCon6.Close()
            End If
            Form1.dbCon6.Open()
            objcmd11.Connection = Form1.dbCon6

            TextBox4.BackColor = Color.LightCyan
        Else
            If Not Form1.dbCon Is Nothing Then
                Form1.dbCon.Close()
            End If
            Form1.dbCon.Open()


            objcmd11.Connection = Form1.dbCon
            TextBox4.BackColor = Color.White
        End If
        objcmd11.CommandText = "SELECT * FROM " & consultaSQL_Tem
        objcmd11.CommandType = CommandType.Text
        ' Inserts use dbCon2 and the delete uses dbCon3. The reading connection cannot run other
        ' commands while its data reader is open.
        If Not Form1.dbCon2 Is Nothing Then
            Form1.dbCon2.Close()
        End If

        Form1.dbCon2.Open()
        If Not Form1.dbCon3 Is Nothing Then
            Form1.dbCon3.Close()
        End If

        Form1.dbCon3.Open()
        ' The reader stays open for the whole loop, so its connection is busy until the reader is
        ' closed after the loop.
        readr13 = objcmd11.ExecuteReader() 'Donde objcmd contiene toda la consulta para buscarlo


        Try
            Dim Borr_sql As String
            ' Any lines already stored for this ticket, shop and terminal are deleted first.
            ' Running the transfer again for the same ticket then replaces its lines instead of
            ' duplicating them. A failed delete is shown and logged, and the copy still proceeds.
            Borr_sql = "DELETE FROM " + numlocal + " WHERE (n_ticket = @n_ticket) and (local = @local) and (TPV = @tpv);"


            Dim objcmd_del_numl As New MySqlCommand
            objcmd_del_numl.CommandText = Borr_sql
            objcmd_del_numl.CommandType = CommandType.Text
            objcmd_del_numl.Parameters.AddWithValue("@n_ticket", Nticket.Text)
            objcmd_del_numl.Parameters.AddWithValue("@local", Nlocal.Text)
            objcmd_del_numl.Parameters.AddWithValue("@tpv", Ntpv.Text)
            objcmd_del_numl.Connection = Form1.dbCon3
            objcmd_del_numl.ExecuteNonQuery()
        Catch ex As Exception
            MsgBox(ex.ToString)
            Form1.gestion_de_error(ex.ToString)
        End Try


        ' Set to True when any row ends without being inserted. It alone decides whether the temp
        ' table is dropped afterwards.
        Dim lineas_pendientes As Boolean = False
        While readr13.Read()
            ' Tracks per row whether some insert succeeded. This separates a failed insert from a
            ' later failure in the tax accumulation.
            Dim insertado As Boolean = False
            Try
                Dim consulta1 As String
                Try
                    ' The first attempt writes all 26 columns, including lote and tipo_iva. Both
                    ' precio_CIVA and TOTAL_IMPORTE take the line's importe.
                    consulta1 = "INSERT INTO " _
                                       & numlocal & "(N_ticket,cod_art,desc_Art,num_Art,Cod_cliente,Nombre_cliente,fecha,hora,Cod_Camarero,Nombre_camarero,tarifa,precio_SIVA,precio_CIVA,dto,TOTAL_IMPORTE_SDTO,TOTAL_IMPORTE,GRUPO,iva_art,id_tag_serie,tag_serie,local,mr,dr,TPV,lote,tipo_iva) values(" _
                                    & "@n_ticket,@cod_art,@desc_art,@num_art,@cod_cliente,@nombre_cliente,@fecha,@hora,@cod_camarero,@nombre_camarero,@tarifa,@precio_siva,@precio_civa,@dto,@total_importe_sdto,@total_importe,@grupo,@iva_art,@id_tag_serie,@tag_serie,@local,@mr,@dr,@tpv,@lote,@tipo_iva)"

                    'Enviamos a insertar lineas de tick al local

                    Dim objcmd_L_ticket As New MySqlCommand
                    objcmd_L_ticket.CommandText = consulta1
                    objcmd_L_ticket.CommandType = CommandType.Text
                    objcmd_L_ticket.Parameters.AddWithValue("@n_ticket", Nticket.Text)
                    objcmd_L_ticket.Parameters.AddWithValue("@cod_art", readr13("cod_Articulo"))
                    objcmd_L_ticket.Parameters.AddWithValue("@desc_art", readr13("articulo"))
                    objcmd_L_ticket.Parameters.AddWithValue("@num_art", readr13("cant"))
                    objcmd_L_ticket.Parameters.AddWithValue("@cod_cliente", codcli.Text)
                    objcmd_L_ticket.Parameters.AddWithValue("@nombre_cliente", Ncliente.Text)
                    objcmd_L_ticket.Parameters.AddWithValue("@fecha", A_fecha1)
                    objcmd_L_ticket.Parameters.AddWithValue("@hora", lhora)
                    objcmd_L_ticket.Parameters.AddWithValue("@cod_camarero", codcam.Text)
                    objcmd_L_ticket.Parameters.AddWithValue("@nombre_camarero", Nvend.Text)
                    objcmd_L_ticket.Parameters.AddWithValue("@tarifa", ntarifa.Text)
                    objcmd_L_ticket.Parameters.AddWithValue("@precio_siva", readr13("importe_siva"))
                    objcmd_L_ticket.Parameters.AddWithValue("@precio_civa", readr13("importe"))
                    objcmd_L_ticket.Parameters.AddWithValue("@dto", readr13("dto_linea"))
                    objcmd_L_ticket.Parameters.AddWithValue("@total_importe_sdto", readr13("imp_sin_dto"))
                    objcmd_L_ticket.Parameters.AddWithValue("@total_importe", readr13("importe"))
                    objcmd_L_ticket.Parameters.AddWithValue("@grupo", readr13("GRUPO"))
                    objcmd_L_ticket.Parameters.AddWithValue("@iva_art", readr13("iva"))
                    objcmd_L_ticket.Parameters.AddWithValue("@id_tag_serie", readr13("id_tag_serie"))
                    objcmd_L_ticket.Parameters.AddWithValue("@tag_serie", readr13("Tag_Serie"))
                    objcmd_L_ticket.Parameters.AddWithValue("@local", Nlocal.Text)
                    objcmd_L_ticket.Parameters.AddWithValue("@mr", readr13("mr"))
                    objcmd_L_ticket.Parameters.AddWithValue("@dr", readr13("dr"))
                    objcmd_L_ticket.Parameters.AddWithValue("@tpv", Ntpv.Text)
                    objcmd_L_ticket.Parameters.AddWithValue("@lote", readr13("lote"))
                    objcmd_L_ticket.Parameters.AddWithValue("@tipo_iva", readr13("tipo_iva"))
                    objcmd_L_ticket.Connection = Form1.dbCon2
                    objcmd_L_ticket.ExecuteNonQuery()
                    ' Set immediately after the insert. An exception in the tax accumulation below
                    ' is then only logged and does not trigger the fallback inserts, which would
                    ' store the line twice.
                    insertado = True

                    ' tipo_iva 1 to 6 selects the accumulator pair. The base adds importe_siva and
                    ' the tax adds importe minus importe_siva. For example, importe 12.10 with
                    ' importe_siva 10.00 adds 10.00 to the base and 2.10 to the tax. Any other
                    ' value adds nothing. The t_iva rate is looked up again for each line and
                    ' overwritten.
                    Select Case readr13("tipo_iva")
                        Case 1

                            ps_iva_1 = ps_iva_1 + readr13("importe_siva")
                            cuot_iva_1 = cuot_iva_1 + (readr13("importe") - readr13("importe_siva"))
                            t_iva_1 = Form1.tipo_iva_indice(readr13("tipo_iva"))
                        Case 2
                            ps_iva_2 = ps_iva_2 + readr13("importe_siva")
                            cuot_iva_2 = cuot_iva_2 + (readr13("importe") - readr13("importe_siva"))
                            t_iva_2 = Form1.tipo_iva_indice(readr13("tipo_iva"))
                        Case 3

                            ps_iva_3 = ps_iva_3 + readr13("importe_siva")
                            cuot_iva_3 = cuot_iva_3 + (readr13("importe") - readr13("importe_siva"))
                            t_iva_3 = Form1.tipo_iva_indice(readr13("tipo_iva"))
                        Case 4

                            ps_iva_4 = ps_iva_4 + readr13("importe_siva")
                            cuot_iva_4 = cuot_iva_4 + (readr13("importe") - readr13("importe_siva"))
                            t_iva_4 = Form1.tipo_iva_indice(readr13("tipo_iva"))
                        Case 5
                            ps_iva_5 = ps_iva_5 + readr13("importe_siva")
                            cuot_iva_5 = cuot_iva_5 + (readr13("importe") - readr13("importe_siva"))
                            t_iva_5 = Form1.tipo_iva_indice(readr13("tipo_iva"))
                        Case 6
                            ps_iva_6 = ps_iva_6 + readr13("importe_siva")
                            cuot_iva_6 = cuot_iva_6 + (readr13("importe") - readr13("importe_siva"))
                            t_iva_6 = Form1.tipo_iva_indice(readr13("tipo_iva"))
                    End Select

                    ' Recomputed after every successfully inserted line, so after the last row it
                    ' holds the sum of all six bases.
                    total_bases_imponibles = ps_iva_1 + ps_iva_2 + ps_iva_3 + ps_iva_4 + ps_iva_5 + ps_iva_6



                Catch ex As Exception
                    ' The fallback inserts run only when the full insert failed. Lines stored
                    ' through a fallback add nothing to the tax accumulators or to
                    ' total_bases_imponibles.
                    If Not insertado Then
                    Try

                        ' The second attempt drops the tipo_iva column and writes a literal '0'
                        ' for precio_SIVA. Everything else matches the first attempt.
                        consulta1 = "INSERT INTO " _
                                           & numlocal & "(N_ticket,cod_art,desc_Art,num_Art,Cod_cliente,Nombre_cliente,fecha,hora,Cod_Camarero,Nombre_camarero,tarifa,precio_SIVA,precio_CIVA,dto,TOTAL_IMPORTE_SDTO,TOTAL_IMPORTE,GRUPO,iva_art,id_tag_serie,tag_serie,local,mr,dr,TPV,lote) values(" _
                                        & "@n_ticket,@cod_art,@desc_art,@num_art,@cod_cliente,@nombre_cliente,@fecha,@hora,@cod_camarero,@nombre_camarero,@tarifa,'0',@precio_civa,@dto,@total_importe_sdto,@total_importe,@grupo,@iva_art,@id_tag_serie,@tag_serie,@local,@mr,@dr,@tpv,@lote)"
                        'Enviamos a insertar lineas de tick al local

                        Dim objcmd_L_ticket As New MySqlCommand
                        objcmd_L_ticket.CommandText = consulta1
                        objcmd_L_ticket.CommandType = CommandType.Text
                        objcmd_L_ticket.Parameters.AddWithValue("@n_ticket", Nticket.Text)
                        objcmd_L_ticket.Parameters.AddWithValue("@cod_art", readr13("cod_Articulo"))
                        objcmd_L_ticket.Parameters.AddWithValue("@desc_art", readr13("articulo"))
                        objcmd_L_ticket.Parameters.AddWithValue("@num_art", readr13("cant"))
                        objcmd_L_ticket.Parameters.AddWithValue("@cod_cliente", codcli.Text)
                        objcmd_L_ticket.Parameters.AddWithValue("@nombre_cliente", Ncliente.Text)
                        objcmd_L_ticket.Parameters.AddWithValue("@fecha", A_fecha1)
                        objcmd_L_ticket.Parameters.AddWithValue("@hora", lhora)
                        objcmd_L_ticket.Parameters.AddWithValue("@cod_camarero", codcam.Text)
                        objcmd_L_ticket.Parameters.AddWithValue("@nombre_camarero", Nvend.Text)
                        objcmd_L_ticket.Parameters.AddWithValue("@tarifa", ntarifa.Text)
                        objcmd_L_ticket.Parameters.AddWithValue("@precio_civa", readr13("importe"))
                        objcmd_L_ticket.Parameters.AddWithValue("@dto", readr13("dto_linea"))
                        objcmd_L_ticket.Parameters.AddWithValue("@total_importe_sdto", readr13("imp_sin_dto"))
                        objcmd_L_ticket.Parameters.AddWithValue("@total_importe", readr13("importe"))
                        objcmd_L_ticket.Parameters.AddWithValue("@grupo", readr13("GRUPO"))
                        objcmd_L_ticket.Parameters.AddWithValue("@iva_art", readr13("iva"))
                        objcmd_L_ticket.Parameters.AddWithValue("@id_tag_serie", readr13("id_tag_serie"))
                        objcmd_L_ticket.Parameters.AddWithValue("@tag_serie", readr13("Tag_Serie"))
                        objcmd_L_ticket.Parameters.AddWithValue("@local", Nlocal.Text)
                        objcmd_L_ticket.Parameters.AddWithValue("@mr", readr13("mr"))
                        objcmd_L_ticket.Parameters.AddWithValue("@dr", readr13("dr"))
                        objcmd_L_ticket.Parameters.AddWithValue("@tpv", Ntpv.Text)
                        objcmd_L_ticket.Parameters.AddWithValue("@lote", readr13("lote"))
                        objcmd_L_ticket.Connection = Form1.dbCon2
                        objcmd_L_ticket.ExecuteNonQuery()
                        insertado = True


                    Catch

                        ' The third attempt also omits local, mr, dr and lote, and writes '0' for
                        ' precio_SIVA, dto and TOTAL_IMPORTE_SDTO. If this insert throws, the
                        ' exception reaches the outer Catch and the row is marked pending.
                        consulta1 = "INSERT INTO " _
                                           & numlocal & "(N_ticket,cod_art,desc_Art,num_Art,Cod_cliente,Nombre_cliente,fecha,hora,Cod_Camarero,Nombre_camarero,tarifa,precio_SIVA,precio_CIVA,dto,TOTAL_IMPORTE_SDTO,TOTAL_IMPORTE,GRUPO,iva_art,id_tag_serie,tag_serie,TPV) values(" _
                                        & "@n_ticket,@cod_art,@desc_art,@num_art,@cod_cliente,@nombre_cliente,@fecha,@hora,@cod_camarero,@nombre_camarero,@tarifa,'0',@precio_civa,'0','0',@total_importe,@grupo,@iva_art,@id_tag_serie,@tag_serie,@tpv)"
                        'Enviamos a insertar lineas de tick al local

                        Dim objcmd_L_ticket As New MySqlCommand
                        objcmd_L_ticket.CommandText = consulta1
                        objcmd_L_ticket.CommandType = CommandType.Text
                        objcmd_L_ticket.Parameters.AddWithValue("@n_ticket", Nticket.Text)
                        objcmd_L_ticket.Parameters.AddWithValue("@cod_art", readr13("cod_Articulo"))
                        objcmd_L_ticket.Parameters.AddWithValue("@desc_art", readr13("articulo"))
                        objcmd_L_ticket.Parameters.AddWithValue("@num_art", readr13("cant"))
                        objcmd_L_ticket.Parameters.AddWithValue("@cod_cliente", codcli.Text)
                        objcmd_L_ticket.Parameters.AddWithValue("@nombre_cliente", Ncliente.Text)
                        objcmd_L_ticket.Parameters.AddWithValue("@fecha", A_fecha1)
                        objcmd_L_ticket.Parameters.AddWithValue("@hora", lhora)
                        objcmd_L_ticket.Parameters.AddWithValue("@cod_camarero", codcam.Text)
                        objcmd_L_ticket.Parameters.AddWithValue("@nombre_camarero", Nvend.Text)
                        objcmd_L_ticket.Parameters.AddWithValue("@tarifa", ntarifa.Text)
                        objcmd_L_ticket.Parameters.AddWithValue("@precio_civa", readr13("importe"))
                        objcmd_L_ticket.Parameters.AddWithValue("@total_importe", readr13("importe"))
                        objcmd_L_ticket.Parameters.AddWithValue("@grupo", readr13("GRUPO"))
                        objcmd_L_ticket.Parameters.AddWithValue("@iva_art", readr13("iva"))
                        objcmd_L_ticket.Parameters.AddWithValue("@id_tag_serie", readr13("id_tag_serie"))
                        objcmd_L_ticket.Parameters.AddWithValue("@tag_serie", readr13("Tag_Serie"))
                        objcmd_L_ticket.Parameters.AddWithValue("@tpv", Ntpv.Text)
                        objcmd_L_ticket.Connection = Form1.dbCon2
                        objcmd_L_ticket.ExecuteNonQuery()
                        insertado = True
                    End Try
                    Else
                        ' The line was stored, but the tax accumulation or a later step threw. The
                        ' error is only logged and the row does not count as pending.
                        Form1.gestion_de_error(ex.ToString)
                    End If
                End Try

                ' A series tag is recorded only when both its id and value differ from "0". This
                ' step is skipped when all three inserts failed, because that exception jumps
                ' straight to the outer Catch.
                If readr13("id_tag_serie") <> "0" And readr13("Tag_Serie") <> "0" Then
                    Form1.guardartag_numero(readr13("id_tag_serie"), readr13("Tag_Serie"), "1")
                End If
            Catch ex As Exception
                ' Any row that never reached an insert marks the ticket as pending. Its lines then
                ' stay in the temp table instead of being lost by the drop.
                If Not insertado Then lineas_pendientes = True
                Form1.gestion_de_error(ex.ToString)
            End Try

        End While

        ' The reader is closed here so its connection is free for the drop command below.
        readr13.Close()

        'PASAR DATOS AL VIP 
        If l_ofertas_Cantidades.Text <> "" Then
            'INTENTAMOS LA TRANSACCION DE PUNTOS Y MARCA EN ELVIP

            Dim XML As String


            ' Login, password, card id and the pre-built offer fragment are concatenated into the
            ' request without escaping. The card text and l_ofertas_Cantidades must therefore
            ' already be valid XML content. The password is wrapped in CDATA.
            XML = "<?xml version=""1.0"" encoding=""UTF-8""?> <ws-v1c> <login>" & Form1.identificador_vip & "</login> <pass><![CDATA[" & Form1.contraseña_vip & "]]></pass> <comando nombre=""CompraRegistrar"" > <tarjeta>" & L_ID_USU_VIPIS.Text & "</tarjeta> " & l_ofertas_Cantidades.Text & "  </comando> </ws-v1c>"

            ' A failed post only shows a temporary message. There is no retry, and the sale is not
            ' rolled back.
            If Form1.PostData_CompraRegistrar(XML, "https://melrotro.com/ws") = True Then

            Else

                Form1.Msg_temp(5, "Error en el envio de datos a MelroTro", "", 2)
            End If
        Else
            'No hay venta en vip
        End If
        ' These fields are cleared whether or not the post succeeded, so the offer data cannot be
        ' resent with the next ticket.
        L_vipis.Text = "0"
        l_cardis.Text = "0"
        l_ofertas_Cantidades.Text = ""
        L_ID_USU_VIPIS.Text = ""
        l_Nombre_Apellidos_VIPIS.Text = ""
        l_ant_cardis.Text = ""
        l_ant_vipis.Text = ""


        ' The drop gets a fresh command routed by the same server test as the read, so it targets
        ' the server that holds the temp table. If opening fails, Form1.Conexion is called.
        objcmd10 = New MySqlCommand
        Try

            If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                If Not Form1.dbCon6 Is Nothing Then
                    Form1.dbCon6.Close()
                End If
                Form1.dbCon6.Open()
                objcmd10.Connection = Form1.dbCon6
                TextBox4.BackColor = Color.LightCyan
            Else
                If Not Form1.dbCon Is Nothing Then
                    Form1.dbCon.Close()
                End If
                Form1.dbCon.Open()
                objcmd10.Connection = Form1.dbCon
                TextBox4.BackColor = Color.White
            End If
        Catch
            Form1.Conexion()
        End Try

        ' The temp table is dropped only after every line has been read and copied. Once dropped,
        ' the lines cannot be copied again, so it is kept when any line could not be stored.
        consultaSQL_Tem = "drop table " + consultaSQL_Tem + ";"
        objcmd10.CommandText = consultaSQL_Tem
        objcmd10.CommandType = CommandType.Text
        ' Drop errors are only logged, and the table is then left in place.
        If Not lineas_pendientes Then
            Try
                objcmd10.ExecuteNonQuery()
            Catch ex As Exception
                Form1.gestion_de_error(ex.ToString)
            End Try
        End If
        ' Closes whichever connection the server test selected for the read and the drop.
        If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
            Form1.dbCon6.Close()
        Else
            Form1.dbCon.Close()
        End If

        ' The insert and delete connections are closed last, after the loop and the drop have
        ' finished with them.
        Form1.dbCon2.Close()
        Form1.dbCon3.Close()
    End Sub


End Class
