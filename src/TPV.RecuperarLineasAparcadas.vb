' Moves a parked ticket's lines back into the working ticket, checks whether a parked ticket has
' lines so a room indicator can be shown, and stops invoice printing until a printer is chosen.
' Parked lines are read from L_TICKETS_APAR over Form1.dbCon and copied row by row into a
' per-ticket temporary line table. The copies go over a second connection, Form1.dbCon6_2 or
' Form1.dbCon2, chosen from the server settings. After copying, the parked header in TICKETS_APAR
' and the row in TICKETS are deleted. Both database methods close and reopen the shared Form1
' connections themselves, so callers need not open them first.
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports System.Math
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.Management
Imports Newtonsoft.Json
Imports PdfSharp
Imports PdfSharp.Fonts
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Imports System.Runtime.InteropServices
Imports System.Web
Imports Newtonsoft.Json.Linq
Imports ThoughtWorks.QRCode.Codec
Imports ThoughtWorks.QRCode.Codec.QRCodeEncoder


Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Restores parked ticket id_tick. It fills in a default customer code and name, copies each
    ''' parked line into the temporary line table of the current ticket, then removes the parked
    ''' header and the TICKETS row for that id. An exception while copying closes the reader and all
    ''' three connections and is rethrown, so the deletes below run only if the loop finishes
    ''' without an exception.
    ''' </summary>
    Public Sub pasar_lineas_aparcadas_A_temporales(ByVal id_tick As String)

        ' An empty or placeholder customer code becomes "0", so the restored ticket has a code
        ' rather than a blank or "---".
        If codcli.Text = "" Or codcli.Text = "---" Then
            codcli.Text = "0"
        End If

        ' An empty or "no customer" name is replaced with the cash-sale label in the interface
        ' language. Settings 2 and 3 use "Cash"; 1 and any other value use "Contado".
        Select Case My.Settings.idioma
            Case "1"
                If Ncliente.Text = "" Or Ncliente.Text = "Ninguno" Or Ncliente.Text = "Por defecto" Then
                    Ncliente.Text = "Contado"
                End If
            Case "2"
                If Ncliente.Text = "" Or Ncliente.Text = "Aucun" Or Ncliente.Text = "Par défaut" Then
                    Ncliente.Text = "Cash"
                End If
            Case "3"
                If Ncliente.Text = "" Or Ncliente.Text = "None" Or Ncliente.Text = "Default" Then
                    Ncliente.Text = "Cash"
                End If
            Case Else
                If Ncliente.Text = "" Or Ncliente.Text = "Ninguno" Or Ncliente.Text = "Por defecto" Then
                    Ncliente.Text = "Contado"
                End If
        End Select

        Dim ahora As Date = Now
        Dim fecha = Format(ahora.Date, "yyyy/MM/dd")
        Dim hora As String
        Dim minuto As String
        Dim segundo As String

        Dim tabla_tick_aparcados = "L_TICKETS_APAR"
        Select Case Form1.conn.Text
            Case "1"
                tabla_tick_aparcados = "L_TICKETS_APAR"
            Case "2"
                tabla_tick_aparcados = "L_TICKETS_APAR"
        End Select

        hora = ahora.Hour.ToString
        minuto = ahora.Minute.ToString
        segundo = ahora.Second.ToString

        ' Each part is padded to two digits. For example, at 9:05:03 the hour "9" becomes "09" and
        ' the minute "5" becomes "05", so hora2 reads "09:05:03".
        If Len(hora) = 1 Then
            hora = "0" & hora
        End If

        If Len(minuto) = 1 Then
            minuto = "0" & minuto
        End If

        If Len(segundo) = 1 Then
            segundo = "0" & segundo
        End If

        Dim hora2 = hora & ":" & minuto & ":" & segundo

        Dim conexion_ok As Boolean

        ' Closing before opening resets the shared connection whatever state it was left in. If
        ' Open fails, Form1.Conexion is called instead.
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If

        Try
            Form1.dbCon.Open()
        Catch ex As Exception
            Form1.Conexion()
        End Try

        Try
        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            Form1.insertar_notificacion(" Error " & myerror.Message.ToString)
            Form1.gestion_de_error(myerror.Message.ToString)
            conexion_ok = False
        End Try

        Dim comando3 As MySqlCommand
        Dim comando As MySqlCommand

        Dim dataread As IDataReader 'lo uso para leer

        ' The target table name is built from the terminal, session and ticket numbers. For
        ' example, terminal 1, session 5 and ticket 120 give temp_linea_1_5_120.
        Dim tabla_temporal_aparcado = "temp_linea" & "_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text

        comando = New MySqlCommand()

        comando3 = New MySqlCommand()


        'parte de aramcenar los datos para los ticket

        comando.Connection = Form1.dbCon

        ' The reader stays open on dbCon for the whole loop, which is why each insert runs on a
        ' different connection.
        comando.CommandText = "SELECT * FROM L_TICKETS_APAR where N_ticket = @id_tick;"
        comando.Parameters.AddWithValue("@id_tick", id_tick)

        comando.CommandType = CommandType.Text
        dataread = comando.ExecuteReader()

        Dim sql_cadena_penultima_parte As String
        Try
        While dataread.Read()

            ' A fresh command is made for each line, so no connection or text from the previous
            ' row carries over.
            comando3 = New MySqlCommand()
            ' The dbCon6_2 connection is used only when the main server is not localhost (in the
            ' three spellings checked), op_line is "1" and server2 is set; otherwise dbCon2 is
            ' used. TextBox4 turns light cyan or white to show which one was used.
            If Not Form1.server.Text = "Localhost" And Not Form1.server.Text = "localhost" And Not Form1.server.Text = "LOCALHOST" And My.Settings.op_line = "1" And Not Form1.server2.Text = "" Then

                If Not Form1.dbCon6_2 Is Nothing Then
                    Form1.dbCon6_2.Close()
                End If


                ' The chosen connection is reopened for every line and closed again right after
                ' that line's insert.
                Form1.dbCon6_2.Open()

                comando3.Connection = Form1.dbCon6_2

                TextBox4.BackColor = Color.LightCyan

            Else

                If Not Form1.dbCon2 Is Nothing Then
                    Form1.dbCon2.Close()
                End If

                Form1.dbCon2.Open()

                comando3.Connection = Form1.dbCon2

                TextBox4.BackColor = Color.White
            End If

            Try
                ' The widest column set is tried first. If the reader lacks any of these columns,
                ' the lookup throws and the narrower sets of 14 and then 6 columns are tried in
                ' turn, each paired with an INSERT naming the same columns.
                agregar_parametros_linea(comando3, dataread, New String() {"cod_art", "desc_art", "num_art", "total_importe", "GRUPO", "iva_art", "dto", "total_importe_Sdto", "id_tag_serie", "tag_serie", "mr", "dr", "tp", "lote", "tipo_iva", "precio_siva"})
                sql_cadena_penultima_parte = "INSERT INTO " & tabla_temporal_aparcado & "(Cod_Articulo,Articulo,cant,importe,GRUPO,iva,dto_linea,imp_sin_dto,id_tag_serie,tag_serie,mr,dr,tp,lote,tipo_iva,importe_siva) values( @cod_art,@desc_art,@num_art,@total_importe,@GRUPO,@iva_art,@dto,@total_importe_Sdto,@id_tag_serie,@tag_serie,@mr,@dr,@tp,@lote,@tipo_iva,@precio_siva)"

            Catch ex As Exception


                Try
                    agregar_parametros_linea(comando3, dataread, New String() {"cod_art", "desc_art", "num_art", "total_importe", "GRUPO", "iva_art", "dto", "total_importe_Sdto", "id_tag_serie", "tag_serie", "mr", "dr", "tp", "lote"})
                    sql_cadena_penultima_parte = "INSERT INTO " & tabla_temporal_aparcado & "(Cod_Articulo,Articulo,cant,importe,GRUPO,iva,dto_linea,imp_sin_dto,id_tag_serie,tag_serie,mr,dr,tp,lote) values( @cod_art,@desc_art,@num_art,@total_importe,@GRUPO,@iva_art,@dto,@total_importe_Sdto,@id_tag_serie,@tag_serie,@mr,@dr,@tp,@lote)"

                Catch ex2 As Exception

                    Try
                        agregar_parametros_linea(comando3, dataread, New String() {"cod_art", "desc_art", "num_art", "total_importe", "GRUPO", "iva_art"})
                        sql_cadena_penultima_parte = "INSERT INTO " & tabla_temporal_aparcado & "(Cod_Articulo,Articulo,cant,importe,GRUPO,iva) values( @cod_art,@desc_art,@num_art,@total_importe,@GRUPO,@iva_art )"


                    Catch ex3 As Exception

                    End Try
                End Try
            End Try


            ' The insert text comes from whichever column set filled its parameters without an
            ' exception.
            comando3.CommandText = sql_cadena_penultima_parte

            comando3.CommandType = CommandType.Text

            comando3.ExecuteNonQuery()

            ' The same condition as above decides which connection to close, matching the one
            ' opened for this line.
            If Not Form1.server.Text = "Localhost" And Not Form1.server.Text = "localhost" And Not Form1.server.Text = "LOCALHOST" And My.Settings.op_line = "1" And Not Form1.server2.Text = "" Then
                Form1.dbCon6_2.Close()
            Else
                Form1.dbCon2.Close()
            End If


        End While
        Catch exLinea As Exception
            ' On any failure the reader is closed first, then every connection. The exception is
            ' then rethrown, so the caller sees the original error and no delete runs.
            dataread.Close()
            Form1.dbCon.Close()
            If Not Form1.dbCon6_2 Is Nothing Then
                Form1.dbCon6_2.Close()
            End If
            If Not Form1.dbCon2 Is Nothing Then
                Form1.dbCon2.Close()
            End If
            Throw
        End Try

        ' The reader must be closed before dbCon can run the delete commands below, because a
        ' MySQL connection allows only one open reader at a time.
        dataread.Close()
        dataread = Nothing


        ' Removes the parked header for this ticket; this method does not delete the line rows in
        ' L_TICKETS_APAR.
        Dim sql_eliminar As String = "DELETE FROM TICKETS_APAR WHERE ticket = @id_tick;"

        Dim comando4 As MySqlCommand

        comando4 = New MySqlCommand()

        comando4.CommandText = sql_eliminar
        comando4.Parameters.AddWithValue("@id_tick", id_tick)

        comando4.CommandType = CommandType.Text

        comando4.Connection = Form1.dbCon

        comando4.ExecuteNonQuery()


        ' Also deletes the ticket's row in TICKETS, matched on n_ticket.
        Dim sql_eliminar22 As String = "DELETE FROM TICKETS WHERE n_ticket = @id_tick;"

        Dim comando44 As MySqlCommand

        comando44 = New MySqlCommand()

        comando44.CommandText = sql_eliminar22
        comando44.Parameters.AddWithValue("@id_tick", id_tick)

        comando44.CommandType = CommandType.Text

        comando44.Connection = Form1.dbCon

        comando44.ExecuteNonQuery()


        Form1.dbCon.Close()

    End Sub

    Private Sub agregar_parametros_linea(ByVal comando As MySqlCommand, ByVal dataread As IDataReader, ByVal columnas As String())
        comando.Parameters.Clear()
        For Each columna As String In columnas
            comando.Parameters.AddWithValue("@" & columna, dataread(columna) & "")
        Next
    End Sub

    ''' <summary>
    ''' For ha "1" to "9", shows indicator e1 to e9 on hostal_inicio only when parked ticket id_tick
    ''' has at least one line. Any other ha still runs the query but changes no indicator.
    ''' </summary>
    Public Sub hay_lineas_A_temporales(ByVal id_tick As String, ByVal ha As String)

        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If

        Try
            Form1.dbCon.Open()
        Catch ex As Exception
            Form1.Conexion()
        End Try

        Dim conexion_ok As Boolean

        Try
        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            Form1.insertar_notificacion(" Error " & myerror.Message.ToString)
            Form1.gestion_de_error(myerror.Message.ToString)
            conexion_ok = False
        End Try


        ' The indicator is hidden first so it ends up hidden when the query returns no rows.
        Select Case ha
            Case "1"
                hostal_inicio.e1.Visible = False
            Case "2"
                hostal_inicio.e2.Visible = False
            Case "3"
                hostal_inicio.e3.Visible = False
            Case "4"
                hostal_inicio.e4.Visible = False
            Case "5"
                hostal_inicio.e5.Visible = False
            Case "6"
                hostal_inicio.e6.Visible = False
            Case "7"
                hostal_inicio.e7.Visible = False
            Case "8"
                hostal_inicio.e8.Visible = False
            Case "9"
                hostal_inicio.e9.Visible = False
        End Select

        Dim comando As MySqlCommand
        Dim comando3 As MySqlCommand

        Dim dataread As IDataReader 'lo uso para leer


        comando = New MySqlCommand()

        comando3 = New MySqlCommand()


        'parte de aramcenar los datos para los ticket

        comando.Connection = Form1.dbCon

        comando.CommandText = "SELECT * FROM L_TICKETS_APAR where N_ticket = @id_tick;"
        comando.Parameters.AddWithValue("@id_tick", id_tick)

        comando.CommandType = CommandType.Text
        dataread = comando.ExecuteReader()


        ' Each row sets the same indicator visible again. For example, with ha "3" and two parked
        ' lines, e3 becomes visible on the first row and the second row changes nothing.
        While dataread.Read()
            Select Case ha
                Case "1"
                    hostal_inicio.e1.Visible = True
                Case "2"
                    hostal_inicio.e2.Visible = True
                Case "3"
                    hostal_inicio.e3.Visible = True
                Case "4"
                    hostal_inicio.e4.Visible = True
                Case "5"
                    hostal_inicio.e5.Visible = True
                Case "6"
                    hostal_inicio.e6.Visible = True
                Case "7"
                    hostal_inicio.e7.Visible = True
                Case "8"
                    hostal_inicio.e8.Visible = True
                Case "9"
                    hostal_inicio.e9.Visible = True
            End Select
        End While

        dataread.Close()
        dataread = Nothing


        Form1.dbCon.Close()

    End Sub

    ''' <summary>
    ''' Stops with a message in the interface language when no invoice printer is chosen; otherwise
    ''' prints through imprimir_Ticket_como_Factura. Languages 2 and 3 treat "Aucun" and "None" as
    ''' no printer, while 1 and any other value treat "Ninguna" that way.
    ''' </summary>
    Public Sub imprimir_un_ticket_como_factura()

        Select Case My.Settings.idioma
            Case "1"
                If impresora_facturas.Text = "" Or impresora_facturas.Text = "Ninguna" Then
                    MsgBox("Por favor, primero seleccione impresora")
                    Exit Sub
                End If
            Case "2"
                If impresora_facturas.Text = "" Or impresora_facturas.Text = "Aucun" Then
                    MsgBox("S'il vous plaît première imprimante select")
                    Exit Sub
                End If
            Case "3"
                If impresora_facturas.Text = "" Or impresora_facturas.Text = "None" Then
                    MsgBox("Please first select printer")
                    Exit Sub
                End If
            Case Else
                If impresora_facturas.Text = "" Or impresora_facturas.Text = "Ninguna" Then
                    MsgBox("Por favor, primero seleccione impresora")
                    Exit Sub
                End If
        End Select

        imprimir_Ticket_como_Factura()

    End Sub

End Class
