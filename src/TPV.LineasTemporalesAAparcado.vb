' Parks the ticket currently open on the TPV form: every line in its per-ticket temporary table is
' copied into the shared parked-lines table, and then that temporary table is dropped. One routine
' does all of it. It first fills in defaults for the client, stamps the current date and time, and
' opens connections from Form1. It then deletes any parked lines already stored under the same
' ticket number and inserts the lines again, one row per temporary line. If an insert fails, it
' retries with shorter column lists. The copy reads through one connection, inserts through dbCon2
' and deletes through dbCon3.
Imports MySql.Data.MySqlClient
Imports System.IO.Ports
Imports Microsoft.Win32
Imports System.Data
Imports System.Data.OleDb
Imports System.Drawing.Printing
Imports Printer_Test.Namespace_de_impresoras


Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Reads its input only from the form's controls and Form1's connections. It also writes back
    ''' to codcli, Ncliente and TextBox4, so the form shows the defaults it applied.
    ''' </summary>
    Sub pasar_lineas_temporales_A_aparcado()


        ' A blank client code, or the "---" placeholder, is stored as "0", so every parked line
        ' gets a client code.
        If codcli.Text = "" Or codcli.Text = "---" Then codcli.Text = "0"
        ' The idioma setting picks the language of the default client name. An empty or "no
        ' client" name becomes that language's cash-client name. Any value other than "1", "2" or
        ' "3" falls back to the same texts as "1".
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


        'sacamos la fecha y la hora
        Dim fecha As String
        Dim hora As String
        Dim hora0 As String
        Dim minutos0 As String
        Dim segundos0 As String
        Dim tabla_temporal As String
        Dim observaciones As String
        Dim oscuro As Boolean
        Dim consulta As String
        Dim ahora As Date = Now
        ' Date and time are taken once from the same Now, so every line parked in this call
        ' carries an identical fecha and hora.
        fecha = Format(ahora.Date, "yyyy/MM/dd")

        ' Both connection modes write to the same parked table. The Select is kept so each mode
        ' could name its own table.
        Select Case Form1.conn.Text
            Case "1"
                tabla_temporal = "L_TICKETS_APAR"
            Case "2"
                tabla_temporal = "L_TICKETS_APAR"

        End Select

        hora0 = ahora.Hour.ToString
        minutos0 = ahora.Minute.ToString
        segundos0 = ahora.Second.ToString
        ' Pads each part to two digits. For example, 9:05:07 gives "9", "5", "7", which become
        ' "09:05:07".
        If Len(hora0) = 1 Then hora0 = "0" & hora0
        If Len(minutos0) = 1 Then minutos0 = "0" & minutos0
        If Len(segundos0) = 1 Then segundos0 = "0" & segundos0
        hora = hora0 & ":" & minutos0 & ":" & segundos0
        '------------------------


        'nos conectamos a la BBDD
        Dim inserta As New MySqlCommand
        Dim actualizar As New MySqlCommand
        Dim error_handler As MySqlException
        Dim insertado_correctamente As Boolean

        ' Chooses where the temporary table is read. The remote connection dbCon6 is used only
        ' when all of these hold: the server name is none of the three exact spellings
        ' "Localhost", "localhost" or "LOCALHOST", op_line is "1", and server2 is filled in.
        ' Otherwise dbCon is used. TextBox4 turns light cyan or white to show which was chosen.
        ' Each connection is closed before it is opened, so Open is not called on one that is
        ' already open.
        Try

            If Not Form1.server.Text = "Localhost" And Not Form1.server.Text = "localhost" And Not Form1.server.Text = "LOCALHOST" And My.Settings.op_line = "1" And Not Form1.server2.Text = "" Then
                If Not Form1.dbCon6 Is Nothing Then
                    Form1.dbCon6.Close()
                End If
                Form1.dbCon6.Open()
                actualizar.Connection = Form1.dbCon6
                TextBox4.BackColor = Color.LightCyan
            Else
                If Not Form1.dbCon Is Nothing Then
                    Form1.dbCon.Close()
                End If
                Form1.dbCon.Open()
                actualizar.Connection = Form1.dbCon
                TextBox4.BackColor = Color.White
            End If
        Catch
            ' Any failure while closing or opening either connection is handed to Form1.Conexion,
            ' and the method carries on.
            Form1.Conexion()

        End Try
        '-----------------------
        'INSERTAMOS EL REGISTRO EN EL ARCHIVO DE MESAS
        Try

        Catch error_handler
            ' Shows the message, records it as a notification and passes it to Form1's error
            ' routine, then marks the insert as failed.
            MsgBox(error_handler.Message.ToString)
            Form1.insertar_notificacion(" Error " & error_handler.Message.ToString)
            Form1.gestion_de_error(error_handler.Message.ToString)
            insertado_correctamente = False
        End Try

        '--------------------------------------------
        Dim nombre_tabla_temp = "temp_linea_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text
        Dim codigo_camarero As String
        Dim articulo_seleccionado2 As MySqlDataReader

        ' Reads every column of the per-ticket table. Its name joins terminal, session and ticket:
        ' terminal 2, session 15 and ticket 340 give temp_linea_2_15_340.
        actualizar.CommandText = "SELECT * FROM " & nombre_tabla_temp
        actualizar.CommandType = CommandType.Text

        ' The reader keeps its own connection busy until it is closed. The inserts therefore run
        ' on dbCon2 and the delete on dbCon3, each closed and reopened here first.
        If Not Form1.dbCon2 Is Nothing Then
            Form1.dbCon2.Close()
        End If
        Form1.dbCon2.Open()

        'borramos el ticket si existe ya en la taba aparcada global
        If Not Form1.dbCon3 Is Nothing Then
            Form1.dbCon3.Close()
        End If
        Form1.dbCon3.Open()

        Try


        Catch error_handler
            ' Reports the same way as the earlier handler, but leaves insertado_correctamente
            ' unchanged.
            MsgBox(error_handler.Message.ToString)
            Form1.insertar_notificacion(" Error " & error_handler.Message.ToString)
            Form1.gestion_de_error(error_handler.Message.ToString)
        End Try

        ' The temporary table is read before the parked lines are deleted, so a read that fails
        ' leaves the ticket parked as it was.
        articulo_seleccionado2 = actualizar.ExecuteReader

        'BORRAMOS EL TICKET DE LA TABLA APARCADA GLOBAL
        Try
            Dim consulta_borrar As String
            consulta_borrar = ""
            ' Removes the lines already parked under this ticket number, so parking the same
            ' ticket again replaces its lines instead of doubling them. The ticket number is
            ' passed as a parameter, while the table name is concatenated.
            consulta_borrar = "DELETE FROM " & tabla_temporal & " WHERE N_Ticket = @n_ticket;"
            Dim cmd2 As New MySqlCommand
            cmd2.CommandText = consulta_borrar
            cmd2.CommandType = CommandType.Text
            cmd2.Parameters.AddWithValue("@n_ticket", Nticket.Text)
            cmd2.Connection = Form1.dbCon3
            cmd2.ExecuteNonQuery()
        Catch ex1 As Exception
            ' A failed delete is shown and logged, but the copy still goes ahead, so the old and
            ' new lines could then sit side by side.
            MsgBox(ex1.ToString)
            Form1.gestion_de_error(ex1.ToString)
        End Try

        ' One INSERT per temporary line. Each row repeats the header values taken from the form
        ' (room, table, ticket, client, waiter, tariff, local) next to that line's own fields.
        While articulo_seleccionado2.Read
            ' The fullest form, with 28 columns, including the serial tag, mr, dr, tp, lot and VAT
            ' type fields.
            consulta = "INSERT INTO " & tabla_temporal & "(comedor,mesa,N_ticket,cod_art,desc_Art,num_Art,Cod_cliente,Nombre_cliente,fecha,hora,Cod_Camarero,Nombre_camarero,tarifa,precio_SIVA,precio_CIVA,dto,TOTAL_IMPORTE_SDTO,TOTAL_IMPORTE,GRUPO,iva_art,id_tag_serie,tag_serie,local,mr,dr,tp,lote,tipo_iva) values( @comedor,@mesa,@n_ticket,@cod_art,@desc_art,@num_art,@cod_cliente,@nombre_cliente,@fecha,@hora,@cod_camarero,@nombre_camarero,@tarifa,@precio_siva,@precio_civa,@dto,@total_sdto,@total,@grupo,@iva_art,@id_tag_serie,@tag_serie,@local,@mr,@dr,@tp,@lote,@tipo_iva)"
            Try
                inserta = New MySqlCommand
                inserta.CommandText = consulta
                inserta.CommandType = CommandType.Text
                inserta.Parameters.AddWithValue("@comedor", comedor.Text)
                inserta.Parameters.AddWithValue("@mesa", nmesa.Text)
                inserta.Parameters.AddWithValue("@n_ticket", Nticket.Text)
                ' Appending "" turns a DBNull field into an empty string before it is bound, so a
                ' null column does not stop the insert. The reader's column names differ from the
                ' target's: cant goes to num_Art, and importe feeds both precio_CIVA and
                ' TOTAL_IMPORTE.
                inserta.Parameters.AddWithValue("@cod_art", articulo_seleccionado2("cod_Articulo") & "")
                inserta.Parameters.AddWithValue("@desc_art", articulo_seleccionado2("articulo") & "")
                inserta.Parameters.AddWithValue("@num_art", articulo_seleccionado2("cant") & "")
                inserta.Parameters.AddWithValue("@cod_cliente", codcli.Text)
                inserta.Parameters.AddWithValue("@nombre_cliente", Ncliente.Text)
                inserta.Parameters.AddWithValue("@fecha", fecha)
                inserta.Parameters.AddWithValue("@hora", hora)
                inserta.Parameters.AddWithValue("@cod_camarero", codcam.Text)
                inserta.Parameters.AddWithValue("@nombre_camarero", Nvend.Text)
                inserta.Parameters.AddWithValue("@tarifa", ntarifa.Text)
                inserta.Parameters.AddWithValue("@precio_siva", articulo_seleccionado2("importe_siva") & "")
                inserta.Parameters.AddWithValue("@precio_civa", articulo_seleccionado2("importe") & "")
                inserta.Parameters.AddWithValue("@dto", articulo_seleccionado2("dto_linea") & "")
                inserta.Parameters.AddWithValue("@total_sdto", articulo_seleccionado2("imp_sin_dto") & "")
                inserta.Parameters.AddWithValue("@total", articulo_seleccionado2("importe") & "")
                inserta.Parameters.AddWithValue("@grupo", articulo_seleccionado2("GRUPO") & "")
                inserta.Parameters.AddWithValue("@iva_art", articulo_seleccionado2("iva") & "")
                inserta.Parameters.AddWithValue("@id_tag_serie", articulo_seleccionado2("id_tag_serie") & "")
                inserta.Parameters.AddWithValue("@tag_serie", articulo_seleccionado2("tag_Serie") & "")
                inserta.Parameters.AddWithValue("@local", Nlocal.Text)
                inserta.Parameters.AddWithValue("@mr", articulo_seleccionado2("mr") & "")
                inserta.Parameters.AddWithValue("@dr", articulo_seleccionado2("dr") & "")
                inserta.Parameters.AddWithValue("@tp", articulo_seleccionado2("tp") & "")
                inserta.Parameters.AddWithValue("@lote", articulo_seleccionado2("lote") & "")
                inserta.Parameters.AddWithValue("@tipo_iva", articulo_seleccionado2("tipo_iva") & "")
                ' Uses dbCon2, because the reader still holds its own connection open during the
                ' loop.
                inserta.Connection = Form1.dbCon2
                inserta.ExecuteNonQuery()
            Catch
                ' Runs after any failure of the first insert. It drops tipo_iva and writes a
                ' literal '0' for precio_SIVA, leaving 27 columns.
                consulta = "INSERT INTO " & tabla_temporal & "(comedor,mesa,N_ticket,cod_art,desc_Art,num_Art,Cod_cliente,Nombre_cliente,fecha,hora,Cod_Camarero,Nombre_camarero,tarifa,precio_SIVA,precio_CIVA,dto,TOTAL_IMPORTE_SDTO,TOTAL_IMPORTE,GRUPO,iva_art,id_tag_serie,tag_serie,local,mr,dr,tp,lote) values( @comedor,@mesa,@n_ticket,@cod_art,@desc_art,@num_art,@cod_cliente,@nombre_cliente,@fecha,@hora,@cod_camarero,@nombre_camarero,@tarifa,'0',@precio_civa,@dto,@total_sdto,@total,@grupo,@iva_art,@id_tag_serie,@tag_serie,@local,@mr,@dr,@tp,@lote)"
                Try
                    inserta = New MySqlCommand
                    inserta.CommandText = consulta
                    inserta.CommandType = CommandType.Text
                    inserta.Parameters.AddWithValue("@comedor", comedor.Text)
                    inserta.Parameters.AddWithValue("@mesa", nmesa.Text)
                    inserta.Parameters.AddWithValue("@n_ticket", Nticket.Text)
                    inserta.Parameters.AddWithValue("@cod_art", articulo_seleccionado2("cod_Articulo") & "")
                    inserta.Parameters.AddWithValue("@desc_art", articulo_seleccionado2("articulo") & "")
                    inserta.Parameters.AddWithValue("@num_art", articulo_seleccionado2("cant") & "")
                    inserta.Parameters.AddWithValue("@cod_cliente", codcli.Text)
                    inserta.Parameters.AddWithValue("@nombre_cliente", Ncliente.Text)
                    inserta.Parameters.AddWithValue("@fecha", fecha)
                    inserta.Parameters.AddWithValue("@hora", hora)
                    inserta.Parameters.AddWithValue("@cod_camarero", codcam.Text)
                    inserta.Parameters.AddWithValue("@nombre_camarero", Nvend.Text)
                    inserta.Parameters.AddWithValue("@tarifa", ntarifa.Text)
                    inserta.Parameters.AddWithValue("@precio_civa", articulo_seleccionado2("importe") & "")
                    inserta.Parameters.AddWithValue("@dto", articulo_seleccionado2("dto_linea") & "")
                    inserta.Parameters.AddWithValue("@total_sdto", articulo_seleccionado2("imp_sin_dto") & "")
                    inserta.Parameters.AddWithValue("@total", articulo_seleccionado2("importe") & "")
                    inserta.Parameters.AddWithValue("@grupo", articulo_seleccionado2("GRUPO") & "")
                    inserta.Parameters.AddWithValue("@iva_art", articulo_seleccionado2("iva") & "")
                    inserta.Parameters.AddWithValue("@id_tag_serie", articulo_seleccionado2("id_tag_serie") & "")
                    inserta.Parameters.AddWithValue("@tag_serie", articulo_seleccionado2("tag_Serie") & "")
                    inserta.Parameters.AddWithValue("@local", Nlocal.Text)
                    inserta.Parameters.AddWithValue("@mr", articulo_seleccionado2("mr") & "")
                    inserta.Parameters.AddWithValue("@dr", articulo_seleccionado2("dr") & "")
                    inserta.Parameters.AddWithValue("@tp", articulo_seleccionado2("tp") & "")
                    inserta.Parameters.AddWithValue("@lote", articulo_seleccionado2("lote") & "")
                    inserta.Connection = Form1.dbCon2
                    inserta.ExecuteNonQuery()
                Catch
                    ' Runs if the second attempt also fails. It keeps 20 columns up to iva_art,
                    ' and writes '0' for precio_SIVA, dto and TOTAL_IMPORTE_SDTO, so discount data
                    ' is lost for that line.
                    consulta = "INSERT INTO " & tabla_temporal & "(comedor,mesa,N_ticket,cod_art,desc_Art,num_Art,Cod_cliente,Nombre_cliente,fecha,hora,Cod_Camarero,Nombre_camarero,tarifa,precio_SIVA,precio_CIVA,dto,TOTAL_IMPORTE_SDTO,TOTAL_IMPORTE,GRUPO,iva_art) values( @comedor,@mesa,@n_ticket,@cod_art,@desc_art,@num_art,@cod_cliente,@nombre_cliente,@fecha,@hora,@cod_camarero,@nombre_camarero,@tarifa,'0',@precio_civa,'0','0',@total,@grupo,@iva_art )"
                    Try
                        inserta = New MySqlCommand
                        inserta.CommandText = consulta
                        inserta.CommandType = CommandType.Text
                        inserta.Parameters.AddWithValue("@comedor", comedor.Text)
                        inserta.Parameters.AddWithValue("@mesa", nmesa.Text)
                        inserta.Parameters.AddWithValue("@n_ticket", Nticket.Text)
                        inserta.Parameters.AddWithValue("@cod_art", articulo_seleccionado2("cod_Articulo") & "")
                        inserta.Parameters.AddWithValue("@desc_art", articulo_seleccionado2("articulo") & "")
                        inserta.Parameters.AddWithValue("@num_art", articulo_seleccionado2("cant") & "")
                        inserta.Parameters.AddWithValue("@cod_cliente", codcli.Text)
                        inserta.Parameters.AddWithValue("@nombre_cliente", Ncliente.Text)
                        inserta.Parameters.AddWithValue("@fecha", fecha)
                        inserta.Parameters.AddWithValue("@hora", hora)
                        inserta.Parameters.AddWithValue("@cod_camarero", codcam.Text)
                        inserta.Parameters.AddWithValue("@nombre_camarero", Nvend.Text)
                        inserta.Parameters.AddWithValue("@tarifa", ntarifa.Text)
                        inserta.Parameters.AddWithValue("@precio_civa", articulo_seleccionado2("importe") & "")
                        inserta.Parameters.AddWithValue("@total", articulo_seleccionado2("importe") & "")
                        inserta.Parameters.AddWithValue("@grupo", articulo_seleccionado2("GRUPO") & "")
                        inserta.Parameters.AddWithValue("@iva_art", articulo_seleccionado2("iva") & "")
                        inserta.Connection = Form1.dbCon2
                        inserta.ExecuteNonQuery()
                    Catch
                        ' The last attempt stops at GRUPO and omits the VAT column. It has no
                        ' Catch, so an error here leaves the method before the reader is closed
                        ' and the temporary table is dropped.
                        consulta = "INSERT INTO " & tabla_temporal & "(comedor,mesa,N_ticket,cod_art,desc_Art,num_Art,Cod_cliente,Nombre_cliente,fecha,hora,Cod_Camarero,Nombre_camarero,tarifa,precio_SIVA,precio_CIVA,dto,TOTAL_IMPORTE_SDTO,TOTAL_IMPORTE,GRUPO) values( @comedor,@mesa,@n_ticket,@cod_art,@desc_art,@num_art,@cod_cliente,@nombre_cliente,@fecha,@hora,@cod_camarero,@nombre_camarero,@tarifa,'0',@precio_civa,'0','0',@total,@grupo )"
                        ' Each attempt builds a new command, so no parameters from a failed
                        ' attempt carry over into the next one.
                        inserta = New MySqlCommand
                        inserta.CommandText = consulta
                        inserta.CommandType = CommandType.Text
                        inserta.Parameters.AddWithValue("@comedor", comedor.Text)
                        inserta.Parameters.AddWithValue("@mesa", nmesa.Text)
                        inserta.Parameters.AddWithValue("@n_ticket", Nticket.Text)
                        inserta.Parameters.AddWithValue("@cod_art", articulo_seleccionado2("cod_Articulo") & "")
                        inserta.Parameters.AddWithValue("@desc_art", articulo_seleccionado2("articulo") & "")
                        inserta.Parameters.AddWithValue("@num_art", articulo_seleccionado2("cant") & "")
                        inserta.Parameters.AddWithValue("@cod_cliente", codcli.Text)
                        inserta.Parameters.AddWithValue("@nombre_cliente", Ncliente.Text)
                        inserta.Parameters.AddWithValue("@fecha", fecha)
                        inserta.Parameters.AddWithValue("@hora", hora)
                        inserta.Parameters.AddWithValue("@cod_camarero", codcam.Text)
                        inserta.Parameters.AddWithValue("@nombre_camarero", Nvend.Text)
                        inserta.Parameters.AddWithValue("@tarifa", ntarifa.Text)
                        inserta.Parameters.AddWithValue("@precio_civa", articulo_seleccionado2("importe") & "")
                        inserta.Parameters.AddWithValue("@total", articulo_seleccionado2("importe") & "")
                        inserta.Parameters.AddWithValue("@grupo", articulo_seleccionado2("GRUPO") & "")
                        inserta.Connection = Form1.dbCon2
                        inserta.ExecuteNonQuery()
                    End Try

                End Try

            End Try
        End While


        ' The reader must be closed before its connection is reused for the DROP below.
        articulo_seleccionado2.Close()

        'BORRAMOS LA TABLA TEMPORAL
        actualizar = New MySqlCommand

        ' Same rule as at the start for picking between dbCon6 and dbCon. The connection is
        ' reopened, so the DROP runs where the temporary table was read.
        If Not Form1.server.Text = "Localhost" And Not Form1.server.Text = "localhost" And Not Form1.server.Text = "LOCALHOST" And My.Settings.op_line = "1" And Not Form1.server2.Text = "" Then
            If Not Form1.dbCon6 Is Nothing Then
                Form1.dbCon6.Close()
            End If
            Form1.dbCon6.Open()
            actualizar.Connection = Form1.dbCon6
            TextBox4.BackColor = Color.LightCyan
        Else
            If Not Form1.dbCon Is Nothing Then
                Form1.dbCon.Close()
            End If
            Form1.dbCon.Open()
            actualizar.Connection = Form1.dbCon
            TextBox4.BackColor = Color.White
        End If

        ' Drops the per-ticket table once its lines have been copied. After this, the ticket's
        ' lines exist only in the parked table.
        consulta = "drop table " & nombre_tabla_temp & ";"
        actualizar.CommandText = consulta
        actualizar.CommandType = CommandType.Text
        actualizar.ExecuteNonQuery()


        'cerramos la conexion a la bbdd
        If Not Form1.server.Text = "Localhost" And Not Form1.server.Text = "localhost" And Not Form1.server.Text = "LOCALHOST" And My.Settings.op_line = "1" And Not Form1.server2.Text = "" Then
            ' Closes the same connection chosen above for the read and the DROP.
            Form1.dbCon6.Close()
        Else
            Form1.dbCon.Close()
        End If

        ' Also releases the insert and delete connections, since both stayed open through the
        ' loop.
        Form1.dbCon2.Close()
        Form1.dbCon3.Close()

    End Sub

End Class
