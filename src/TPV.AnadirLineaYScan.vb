' Adds lines to the current ticket and records scanned codes, each in per-ticket MySQL tables
' named from the terminal, session and ticket numbers shown on the form, then refreshes the ticket
' and, if enabled, the customer display. añadir_linea tries progressively narrower inserts so that
' tables with fewer columns still take the row, and it retries once after reintento. When
' añadir_scan's insert fails, it creates the line and scan tables and tries again. Every insert
' binds its values through agregar_parametros, whose @pN numbering must match the SQL. The
' remaining members drive customer card entry, the top-up and redemption windows, and closing a
' ticket as an invitation.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.IO.Ports
Imports ThoughtWorks.QRCode
Imports System.Drawing
Imports Newtonsoft
Imports Newtonsoft.Json
Imports System.Security.Cryptography
Imports System.Xml.XPath
Imports System.Management
Imports System.IO.File
Imports System.Web
Imports System.Runtime.InteropServices
Imports AxSTPadCaptLib
Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''''''''''''''''''''''''''''''''
    '''''''''''AÑADIR LINEA''''''''''
    ''''''''''''''''''''''''''''''''
#Region "Añadir datos al ticket"

    ''' <summary>
    ''' Inserts one line into the ticket's temp_linea table. All amounts arrive as strings, and the
    ''' optional series, MR, DR and lote values default to "0". No row is added when
    ''' existia_art_en_lineas is set after the checks below. Otherwise the insert goes through the
    ''' fallback cascade and at most one retry, and the ticket and the display are refreshed
    ''' afterwards.
    ''' </summary>
    Public Sub añadir_linea(ByVal cod As String, ByVal articulo As String, ByVal cantidad As String, ByVal importe As String, ByVal GRUPO As String, ByVal iva As String, ByVal impri_coci As String,
                            ByVal dto_linea As String, ByVal imp_sin_dto As String, Optional ByVal id_tag_serie As String = "0", Optional ByVal tag_serie As String = "0", Optional ByVal MR As String = "0", Optional ByVal DR As String = "0", Optional ByVal Lote As String = "0")


        ' Arr records whether the single retry after reintento has been used. It is empty on the
        ' first pass and "1" after it, so the Do loop runs at most twice.
        Dim Arr As String = ""

        ' The table name joins the form's terminal, session and ticket numbers, so 2, 15 and 340
        ' give temp_linea_2_15_340.
        Dim nombre_tabla As String = "temp_linea_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text

        ' The grouping and 3x2 checks run before anything is written. Whatever they leave in
        ' existia_art_en_lineas decides, just below, whether the insert happens at all.
        If My.Settings.agrupar_lineas_iguales = "1" Then
            Call existe_cod_art_en_lineas(cod, articulo, cantidad, importe)
        End If


        ' And does not short-circuit in VB, so dat_Art_temp.promo3x2.Checked is read even when the
        ' setting is off.
        If My.Settings.usar_promo3x2 = "1" And dat_Art_temp.promo3x2.Checked = True Then
            Call revisar_promo3x2_cod_art_en_lineas(cod, articulo, cantidad, importe, GRUPO, iva, impri_coci, dto_linea, imp_sin_dto, id_tag_serie, tag_serie, MR, DR)
        End If

        ' existia_art_en_lineas is state shared across calls. When it is set, it is cleared before
        ' returning, so the next call starts with it False, and no row is inserted for this call.
        If existia_art_en_lineas = True Then
            existia_art_en_lineas = False
            Exit Sub
        End If

        Dim datetime1 As String
        Dim command2 As MySqlCommand
        ' Each pass builds a new command and reopens the connection. The GoTo at the bottom of the
        ' cascade jumps to OtherReintento, the last line of the loop body, which starts a second
        ' pass.
        Do
        command2 = New MySqlCommand
        Try
            ' dbCon6 is chosen only when the server is not localhost in one of the three spellings
            ' tested, op_line is "1" and server2 is filled. The same test later picks the
            ' connection to close. TextBox4 shows light cyan for dbCon6 and white for dbCon.
            If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                ' Closing first lets Open succeed on a connection left open by an earlier call. If
                ' the connection is Nothing, Open throws, the Catch calls Form1.Conexion, and
                ' command2 is left without a connection.
                If Form1.dbCon6 IsNot Nothing Then Form1.dbCon6.Close()
                Form1.dbCon6.Open()
                command2.Connection = Form1.dbCon6
                TextBox4.BackColor = Color.LightCyan
            Else
                If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
                Form1.dbCon.Open()
                command2.Connection = Form1.dbCon
                TextBox4.BackColor = Color.White
            End If

        Catch
            ' With no connection on command2, the first two inserts fail, and from the third one
            ' on conexion_linea falls back to Form1.dbCon.
            Call Form1.Conexion()
        End Try

        Try
                Dim tipo_iva As String = Form1.tipo_iva_indice(iva)
                Dim ini_tipo_iva, fin_tipo_iva As String
                ' An empty amount becomes "0" so the division does not fail on conversion, and "0"
                ' is also the value stored in the row.
                If importe = "" Then
                    importe = "0"
                End If
                ' The rate from tipo_iva_indice is padded to two digits and prefixed with "1,", so
                ' "21" gives "1,21" and "4" gives "1,04". The division converts that string with
                ' the current culture, which must read the comma as the decimal separator.
                If Len(tipo_iva) = 1 Then
                    ini_tipo_iva = "0" & tipo_iva
                Else
                    ini_tipo_iva = tipo_iva
                End If

                fin_tipo_iva = "1," & ini_tipo_iva
                Dim importe_sin_iva As String
                ' For example, importe "12,10" over "1,21" gives 10, and "5" over "1,10" gives
                ' 4.5454…, rounded to 4.55. Math.Round with a digit count rounds exact halves to
                ' even.
                importe_sin_iva = Math.Round(importe / fin_tipo_iva, 2)
                importe_sin_iva = Form1.poner_ceros_importes(importe_sin_iva)

                ' This widest insert has sixteen columns. @p14, the tipo_iva column, receives the
                ' iva argument again, and @p15 receives the net amount. Each Catch below retries
                ' with fewer columns (14, 9, 7, 6, 5 and finally 4), so a table lacking the later
                ' columns still accepts the line, and omitted columns are left to the table.
                datetime1 = "INSERT INTO " & nombre_tabla & " (Cod_Articulo,Articulo,cant,importe,GRUPO,iva,impr_coci,dto_linea,imp_sin_dto,ID_TAG_serie,Tag_Serie,mr,dr,lote,tipo_iva,importe_siva) values( @p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12,@p13,@p14,@p15)"
                command2.CommandText = datetime1
                command2.CommandType = CommandType.Text
                agregar_parametros(command2, cod, articulo, cantidad, importe, GRUPO, iva, impri_coci, dto_linea, imp_sin_dto, id_tag_serie, tag_serie, MR, DR, Lote, iva, importe_sin_iva)

                command2.ExecuteNonQuery()
        Catch ex As Exception
                Dim q As Exception = ex
                Try
                    ' This drops only tipo_iva and importe_siva. It reuses command2, and
                    ' agregar_parametros clears the earlier parameter list first.
                    datetime1 = "INSERT INTO " & nombre_tabla & " (Cod_Articulo,Articulo,cant,importe,GRUPO,iva,impr_coci,dto_linea,imp_sin_dto,ID_TAG_serie,Tag_Serie,mr,dr,lote) values( @p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12,@p13)"
                    command2.CommandText = datetime1
                    command2.CommandType = CommandType.Text
                    agregar_parametros(command2, cod, articulo, cantidad, importe, GRUPO, iva, impri_coci, dto_linea, imp_sin_dto, id_tag_serie, tag_serie, MR, DR, Lote)

                    command2.ExecuteNonQuery()

                Catch er As Exception
                    Dim w As Exception = er
                    Dim conexion_linea As MySqlConnection = command2.Connection
                    If conexion_linea Is Nothing Then conexion_linea = Form1.dbCon
                    Try
                        datetime1 = "INSERT INTO " & nombre_tabla & " (Cod_Articulo,Articulo,cant,importe,GRUPO,iva,impr_coci,dto_linea,imp_sin_dto) values( @p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8)"
                        ' From this attempt on, a fresh command is bound to the connection the
                        ' first two attempts used, or to Form1.dbCon when none was set.
                        command2 = New MySqlCommand
                        command2.CommandText = datetime1
                        command2.CommandType = CommandType.Text
                        agregar_parametros(command2, cod, articulo, cantidad, importe, GRUPO, iva, impri_coci, dto_linea, imp_sin_dto)
                        command2.Connection = conexion_linea

                        command2.ExecuteNonQuery()

                    Catch ex2 As Exception
                        Dim z As Exception = ex2
                        Try
                            datetime1 = "INSERT INTO " & nombre_tabla & " (Cod_Articulo,Articulo,cant,importe,GRUPO,iva,impr_coci) values( @p0,@p1,@p2,@p3,@p4,@p5,@p6)"
                            command2 = New MySqlCommand
                            command2.CommandText = datetime1
                            command2.CommandType = CommandType.Text
                            agregar_parametros(command2, cod, articulo, cantidad, importe, GRUPO, iva, impri_coci)
                            command2.Connection = conexion_linea

                            command2.ExecuteNonQuery()

                        Catch e As Exception
                            Try
                                datetime1 = "INSERT INTO " & nombre_tabla & " (Cod_Articulo,Articulo,cant,importe,GRUPO,iva) values( @p0,@p1,@p2,@p3,@p4,@p5)"
                                command2 = New MySqlCommand
                                command2.CommandText = datetime1
                                command2.CommandType = CommandType.Text
                                agregar_parametros(command2, cod, articulo, cantidad, importe, GRUPO, iva)
                                command2.Connection = conexion_linea

                                command2.ExecuteNonQuery()

                            Catch errr2 As Exception
                                Try
                                    datetime1 = "INSERT INTO " & nombre_tabla & " (Cod_Articulo,Articulo,cant,importe,GRUPO) values( @p0,@p1,@p2,@p3,@p4)"
                                    command2 = New MySqlCommand
                                    command2.CommandText = datetime1
                                    command2.CommandType = CommandType.Text
                                    agregar_parametros(command2, cod, articulo, cantidad, importe, GRUPO)
                                    command2.Connection = conexion_linea

                                    command2.ExecuteNonQuery()
                                Catch err3 As Exception
                                    Try
                                        datetime1 = "INSERT INTO " & nombre_tabla & " (Cod_Articulo,Articulo,cant,importe) values( @p0,@p1,@p2,@p3)"
                                        command2 = New MySqlCommand
                                        command2.CommandText = datetime1
                                        command2.CommandType = CommandType.Text
                                        agregar_parametros(command2, cod, articulo, cantidad, importe)
                                        command2.Connection = conexion_linea
                                        command2.ExecuteNonQuery()
                                    Catch err4 As Exception
                                        Dim z4 As Exception = err4
                                        ' Only the first complete failure runs reintento and a
                                        ' second pass. On the second pass Arr is "1", so the Catch
                                        ' simply ends, Exit Do leaves the loop, and the ticket is
                                        ' refreshed with no row added.
                                        If Arr = "" Then
                                            reintento()
                                            Arr = "1"
                                            GoTo OtherReintento
                                        End If
                                    End Try

                                End Try
                            End Try
                        End Try
                    End Try
                End Try
        End Try
            ' Reached once any insert in the cascade succeeds, or after a second pass has failed
            ' throughout.
            Exit Do
OtherReintento:
        Loop
        If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
            Form1.dbCon6.Close()
        Else
            Form1.dbCon.Close()
        End If
        ' The ticket is refreshed after the connection is closed, and total.Text is read for the
        ' display only after actualizar_ticket has run.
        Call actualizar_ticket()
        ' Display type "0" receives the line and the current total through Form1.escribir_lineas.
        ' Type "1" switches display_Secundario from its idle panel to its sale panel, and any
        ' other value changes nothing.
        If My.Settings.usar_display = "1" Then
            Dim tipo_usar_display As String
            tipo_usar_display = My.Settings.tipo_display_secundario
            If tipo_usar_display = "0" Then
                Call Form1.escribir_lineas(articulo, cantidad, importe, total.Text)
            ElseIf tipo_usar_display = "1" Then
                display_Secundario.Panel_reposo.Visible = False
                display_Secundario.Panel_venta.Visible = True
            End If
        End If
    End Sub


    ''' <summary>
    ''' Inserts a thirteen-column line (up to dr, without lote or the net-amount columns). It skips
    ''' the grouping and 3x2 checks, the fallback cascade and the retry of añadir_linea. An insert
    ''' error is not caught here, so it reaches the caller with the connection still open and the
    ''' ticket not refreshed.
    ''' </summary>
    Public Sub añadir_linea_tras_promo3x2(ByVal cod As String, ByVal articulo As String, ByVal cantidad As String, ByVal importe As String, ByVal GRUPO As String, ByVal iva As String, ByVal impri_coci As String,
                            ByVal dto_linea As String, ByVal imp_sin_dto As String, Optional ByVal id_tag_serie As String = "0", Optional ByVal tag_serie As String = "0", Optional ByVal MR As String = "0", Optional ByVal DR As String = "0")
        Dim Arr As String = ""
        Dim nombre_tabla As String = "temp_linea_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text
        Dim datetime1 As String
        ' The command is created once. If Open fails, the Catch calls Form1.Conexion and the
        ' command keeps no connection, so ExecuteNonQuery throws.
        Dim command2 As New MySqlCommand
        Try
            If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                If Form1.dbCon6 IsNot Nothing Then Form1.dbCon6.Close()
                Form1.dbCon6.Open()
                command2.Connection = Form1.dbCon6
                TextBox4.BackColor = Color.LightCyan
            Else
                If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
                Form1.dbCon.Open()
                command2.Connection = Form1.dbCon
                TextBox4.BackColor = Color.White
            End If
        Catch
            Call Form1.Conexion()
        End Try
        datetime1 = "INSERT INTO " & nombre_tabla & " (Cod_Articulo,Articulo,cant,importe,GRUPO,iva,impr_coci,dto_linea,imp_sin_dto,ID_TAG_serie,Tag_Serie,mr,dr) values( @p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p8,@p9,@p10,@p11,@p12)"

        command2.CommandText = datetime1
        command2.CommandType = CommandType.Text
        agregar_parametros(command2, cod, articulo, cantidad, importe, GRUPO, iva, impri_coci, dto_linea, imp_sin_dto, id_tag_serie, tag_serie, MR, DR)

        command2.ExecuteNonQuery()
        If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
            Form1.dbCon6.Close()
        Else
            Form1.dbCon.Close()
        End If

        Call actualizar_ticket()
        If My.Settings.usar_display = "1" Then
            Dim tipo_usar_display As String
            tipo_usar_display = My.Settings.tipo_display_secundario
            If tipo_usar_display = "0" Then
                Call Form1.escribir_lineas(articulo, cantidad, importe, total.Text)
            ElseIf tipo_usar_display = "1" Then
                display_Secundario.Panel_reposo.Visible = False
                display_Secundario.Panel_venta.Visible = True
            End If
        End If
    End Sub


    ''' <summary>
    ''' Records a scanned code and quantity in the ticket's temp_scan table, always on Form1.dbCon
    ''' and never on dbCon6, with the table qualified by the database name in nbd. When the insert
    ''' fails and the form holds real numbers, the line and scan tables are created and the insert
    ''' is tried once more.
    ''' </summary>
    Public Sub añadir_scan(ByVal cod As String, ByVal cant As String)
        Do
            Dim nombre_tabla As String = "temp_scan_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text
            Dim datetime1 As String
            If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
            Try
                Form1.dbCon.Open()
            Catch
                Call Form1.Conexion()
            End Try

            datetime1 = "INSERT INTO " & Form1.nbd.Text & "." & nombre_tabla & "(cod,cant) values( @p0,@p1 )"
            Dim command2 As New MySqlCommand
            command2.CommandText = datetime1
            command2.CommandType = CommandType.Text
            agregar_parametros(command2, cod, cant)
            command2.Connection = Form1.dbCon

            Try
                command2.ExecuteNonQuery()
                ' The connection is closed here only on success, because the Catch path closes and
                ' reopens it itself.
                Form1.dbCon.Close()

            Catch
                ' If any of the three boxes still shows "---" or "----", no table is built for
                ' that name and the method returns at once, which also skips actualizar_escan.
                If (Nticket.Text = "---") Or (Nsesion.Text = "---") Or (Ntpv.Text = "---") Or (Nticket.Text = "----") Or (Nsesion.Text = "----") Or (Ntpv.Text = "----") Then
                    Exit Sub

                Else
                    'crear tablas temporales login con ntpv, sesion y ticket, y escanear.

                    'primero cerramos la conexion anterior
                    If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
                    Try
                        Form1.dbCon.Open()
                    Catch
                        Call Form1.Conexion()
                    End Try
                    ' The table is created here with the columns of the seven-column insert in
                    ' añadir_linea; reintento below adds the rest, so the full insert succeeds.
                    nombre_tabla = "temp_linea_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text
                    Try
                        ' If temp_linea already exists, this CREATE fails and the outer Catch
                        ' skips every ALTER after it. GRUPO and impr_coci each have their own Try,
                        ' so a failure on either does not undo the other columns.
                        datetime1 = "CREATE TABLE `" & Form1.nbd.Text & "`.`" & nombre_tabla & "` (  `id` int(11) NOT NULL AUTO_INCREMENT,  PRIMARY KEY (`id`)) ENGINE=InnoDB;"
                        command2 = New MySqlCommand
                        command2.CommandText = datetime1
                        command2.CommandType = CommandType.Text
                        command2.Connection = Form1.dbCon

                        command2.ExecuteNonQuery()

                        datetime1 = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & nombre_tabla & "` ADD COLUMN `Cod_Articulo`  varchar(10) NULL DEFAULT 0;"
                        command2 = New MySqlCommand
                        command2.CommandText = datetime1
                        command2.CommandType = CommandType.Text
                        command2.Connection = Form1.dbCon

                        command2.ExecuteNonQuery()

                        datetime1 = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & nombre_tabla & "` ADD COLUMN `Articulo`  varchar(30) NULL DEFAULT 0;"
                        command2 = New MySqlCommand
                        command2.CommandText = datetime1
                        command2.CommandType = CommandType.Text
                        command2.Connection = Form1.dbCon

                        command2.ExecuteNonQuery()

                        datetime1 = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & nombre_tabla & "` ADD COLUMN `Cant` varchar(10) NULL DEFAULT 0;"
                        command2 = New MySqlCommand
                        command2.CommandText = datetime1
                        command2.CommandType = CommandType.Text
                        command2.Connection = Form1.dbCon

                        command2.ExecuteNonQuery()

                        datetime1 = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & nombre_tabla & "` ADD COLUMN `Importe` varchar(10) NULL DEFAULT 0;"
                        command2 = New MySqlCommand
                        command2.CommandText = datetime1
                        command2.CommandType = CommandType.Text
                        command2.Connection = Form1.dbCon

                        command2.ExecuteNonQuery()


                        datetime1 = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & nombre_tabla & "` ADD COLUMN `Iva` varchar(10) NULL DEFAULT 0;"
                        command2 = New MySqlCommand
                        command2.CommandText = datetime1
                        command2.CommandType = CommandType.Text
                        command2.Connection = Form1.dbCon

                        command2.ExecuteNonQuery()

                        Try
                            datetime1 = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & nombre_tabla & "` ADD COLUMN `GRUPO` varchar(5) NULL DEFAULT 0;"
                            command2 = New MySqlCommand
                            command2.CommandText = datetime1
                            command2.CommandType = CommandType.Text
                            command2.Connection = Form1.dbCon

                            command2.ExecuteNonQuery()
                        Catch
                        End Try
                        Try
                            datetime1 = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & nombre_tabla & "` ADD COLUMN `impr_coci` varchar(5) NULL DEFAULT 0;"
                            command2 = New MySqlCommand
                            command2.CommandText = datetime1
                            command2.CommandType = CommandType.Text
                            command2.Connection = Form1.dbCon

                            command2.ExecuteNonQuery()
                        Catch errr3 As Exception
                            Dim zx As Exception = errr3
                        End Try

                    Catch
                    End Try
                    Form1.dbCon.Close()
                    ' The rest of the columns, so that the retried insert stores the full line.
                    reintento()
                    ''crear la temporal de escanear.
                    nombre_tabla = "temp_scan_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text

                    If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
                    Try
                        Form1.dbCon.Open()
                    Catch
                        Call Form1.Conexion()
                    End Try
                    Try
                        ' Only a successful CREATE of the scan table leads to Continue Do and a
                        ' retried insert. If that retry fails, the table now exists, CREATE
                        ' throws, the empty Catch falls through and Exit Do ends the loop, so at
                        ' most two inserts are attempted.
                        datetime1 = "CREATE TABLE `" & Form1.nbd.Text & "`.`" & nombre_tabla & "` (  `id` int(11) NOT NULL AUTO_INCREMENT,  PRIMARY KEY (`id`)) ENGINE=InnoDB;"
                        command2 = New MySqlCommand
                        command2.CommandText = datetime1
                        command2.CommandType = CommandType.Text
                        command2.Connection = Form1.dbCon

                        command2.ExecuteNonQuery()

                        datetime1 = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & nombre_tabla & "` ADD COLUMN `Cod`  varchar(10) NULL DEFAULT 0;"
                        command2 = New MySqlCommand
                        command2.CommandText = datetime1
                        command2.CommandType = CommandType.Text
                        command2.Connection = Form1.dbCon

                        command2.ExecuteNonQuery()

                        datetime1 = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & nombre_tabla & "` ADD COLUMN `cant`  varchar(30) NULL DEFAULT 0;"
                        command2 = New MySqlCommand
                        command2.CommandText = datetime1
                        command2.CommandType = CommandType.Text
                        command2.Connection = Form1.dbCon

                        command2.ExecuteNonQuery()
                        Continue Do

                    Catch
                    End Try
                    Form1.dbCon.Close()

                End If

            End Try
            Exit Do
        Loop
        ' actualizar_escan runs after a success and after the bounded retry, but not after the
        ' early return for placeholder numbers.
        Call actualizar_escan()

    End Sub

    ''' <summary>
    ''' rc is untyped and tested as a Boolean. Zero or False shows nothing, and any other number is
    ''' shown through Form1.Msg_temp. A string that does not convert to Boolean throws
    ''' InvalidCastException.
    ''' </summary>
    Private Sub Err(ByVal rc)
        If (rc) Then Form1.Msg_temp(5, "Error:", rc, 2)
    End Sub

    Private Sub agregar_parametros(ByVal command As MySqlCommand, ByVal ParamArray valores() As String)
        command.Parameters.Clear()
        For i As Integer = 0 To valores.Length - 1
            command.Parameters.AddWithValue("@p" & i, valores(i))
        Next
    End Sub

#End Region

    ''' <summary>
    ''' Sets the entry prompt by the idioma setting: "1" Spanish, "2" French, "3" English, and any
    ''' other value Spanish. It then hands ntc to entrdat.entdatos, passing Carta_Virtual instead of
    ''' this form when Form1.modo_Carta is on.
    ''' </summary>
    Public Sub ident_tarj()
        'dentro llamada
        Select Case My.Settings.idioma
            Case "1"
                entrdat.Label1.Text = "IDENTIFICACION DE CLIENTE- Pase la Tarjeta o teclee su numero"
            Case "2"
                entrdat.Label1.Text = "ID client-glisser la carte ou clé de votre numéro"
            Case "3"
                entrdat.Label1.Text = "Customer ID-swipe the card or key in your number"
            Case Else
                entrdat.Label1.Text = "IDENTIFICACION DE CLIENTE- Pase la Tarjeta o teclee su numero"
        End Select
        If Form1.modo_Carta = False Then
            entrdat.entdatos(ntc, Me, 2)
        Else
            entrdat.entdatos(ntc, Carta_Virtual, 2)
        End If
    End Sub

    ''' <summary>
    ''' Fills the top-up window from the customer fields and shows it modally, so the call returns
    ''' only when that window closes. The total is scli plus scli_reg via CDbl in the current
    ''' culture; with a decimal comma, "10,50" and "2" give 12.5, while an empty or non-numeric
    ''' field throws InvalidCastException. entrdat is hidden through opacity rather than closed, and
    ''' its label is reset to the data-entry prompt.
    ''' </summary>
    Public Sub cont_rec()
        'llamada a recargarTPV
        recargarTPV.TextBox1.Text = ""
        recargarTPV.cliente.Text = ncli.Text & " " & APEL_CLI.Text
        recargarTPV.saldo.Text = scli.Text
        recargarTPV.s_regalo.Text = scli_reg.Text
        recargarTPV.s_total.Text = CDbl(scli.Text) + CDbl(scli_reg.Text)
        recargarTPV.codigo.Text = codcli.Text
        entrdat.Opacity = 0
        entrdat.ShowInTaskbar = False
        Select Case My.Settings.idioma
            Case "1"
                entrdat.Label1.Text = "Introduccion de datos"
            Case "2"
                entrdat.Label1.Text = "Enregistrement de données"
            Case "3"
                entrdat.Label1.Text = "Data introduction"
            Case Else
                entrdat.Label1.Text = "Introduccion de datos"
        End Select
        TextBox1.Text = ""
        recargarTPV.ShowDialog()
    End Sub
    ''' <summary>
    ''' The redemption window gets one balance, scli plus scli_reg rounded to two decimals, so 3.333
    ''' and 1 give 4.33. Unlike cont_rec, the entry label is not reset here.
    ''' </summary>
    Public Sub cont_compo()
        'llamada a canje de puntos o saldo
        comsal.cliente.Text = ncli.Text & " " & APEL_CLI.Text
        comsal.saldo.Text = Math.Round(CDbl(scli.Text) + CDbl(scli_reg.Text), 2)
        comsal.codigo.Text = codcli.Text
        entrdat.Opacity = 0
        entrdat.ShowInTaskbar = False
        comsal.ShowDialog()
    End Sub

    ''' <summary>The card number entered by ident_tarj identifies the customer; ntc is emptied, so the same card can be entered again.</summary>
    Private Sub ntc_TextChanged(sender As Object, e As EventArgs) Handles ntc.TextChanged
        ' Clearing ntc in the Finally raises TextChanged again, and this early return ends that
        ' nested call. The Finally clears the box even when identification throws.
        If ntc.Text = "" Then Exit Sub
        Try
            Form1.identificacion_cliente_TARJETA(ntc.Text)
        Finally
            ntc.Text = ""
        End Try
    End Sub

    ''' <summary>"Alta Cliente": the new-customer window, prepared as the customer list prepares it.</summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        CLIENTES.alta_Cliente()
    End Sub

    ''' <summary>"Ver Saldo": the balance is checked by fingerprint or card (versaldo).</summary>
    Private Sub Button8_Click_1(sender As Object, e As EventArgs) Handles Button8.Click
        versaldo.Show()
    End Sub

    ''' <summary>
    ''' "Invitacion": the ticket is closed as an invitation, for its total, with payment and type
    ''' "Invitacion", which the ticket list and the cash count total as invitations. As on closing,
    ''' an empty ticket is not closed.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If DataGridView1.RowCount = 0 Then Exit Sub
        ' The cash window first: when it is made, its payment choice sets the operation to "Venta".
        metalico.fp2.Text = ""
        metalico.impfp1.Text = total.Text
        metalico.impfp2.Text = "0"
        formapago.Text = "Invitacion"
        tipooperacion.Text = "Invitacion"
        Cantidad.Text = total.Text
        ' The lines are passed on before the scan rows, and both before cerrar_ticket_me. The scan
        ' transfer runs only when controlar_stock is "1".
        pasar_lineas_temporales_Afinales(True)
        If My.Settings.controlar_stock = "1" Then pasar_scan_temporales_Afinales()
        cerrar_ticket_me()
    End Sub

End Class
