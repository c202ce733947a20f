' Rebuilds the on-screen ticket from a table named after the terminal, session and ticket numbers.
' actualizar_ticket first reprices time-billed lines, then loads every line into the main grid,
' the grid on display_Secundario and, when the hostal skin is on, the grid on hostal_inicio. It
' then sums the totals and counts kitchen flags. actualizar_lineas_factura loads the same table
' into the invoice form and splits the total into base and tax. Both methods share Form1's
' connections, closing each one before reopening it, and jump back to inicio after calling
' reintento whenever a Fill fails.
Option Strict Off

Imports System.ComponentModel
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.Net.Mail
Imports Newtonsoft.Json
Imports LANMETO.tactil_imagenes.tactil.io


Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    Public WithEvents Cantidad As System.Windows.Forms.TextBox


#Region "ACTINAR TICKET"
    Sub actualizar_ticket()
inicio:
        ' With Ntpv "1", Nsesion "3" and Nticket "17", the table is temp_linea_1_3_17.
        Dim reb As String = "temp_linea_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text
        Dim DBCOM As New MySql.Data.MySqlClient.MySqlCommand
        'comprobat no hay articulos pendientes ppor enviar'

        Dim id, cod, desc, l_pen_hora, t_min, hora_pen, minutos, zero As String
        Dim dif_min, min_min, min_grat As Integer
        'PARA los articulos pendientes
        Dim total_pen As String

        Try
            ' The remote pair (dbCon6_2 for reading, dbCon6 for writing) is used only when server
            ' is not localhost in any of the three casings tested, op_line is "1" and server2 is
            ' not empty. Otherwise dbCon3 and dbCon are used. Every later block repeats this same
            ' test, so both halves must stay alike.
            If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                ' Closing first lets Open succeed even if the connection was left open, because
                ' ADO.NET throws when Open is called on an open connection; any failure here falls
                ' to Form1.Conexion.
                If Not Form1.dbCon6_2 Is Nothing Then Form1.dbCon6_2.Close()

                Form1.dbCon6_2.Open()
                DBCOM.Connection = Form1.dbCon6_2
                ' The TextBox4 colour shows which pair is in use: LightCyan for remote, White for
                ' local.
                TextBox4.BackColor = Color.LightCyan
            Else

                If Not Form1.dbCon3 Is Nothing Then Form1.dbCon3.Close()

                Form1.dbCon3.Open()
                DBCOM.Connection = Form1.dbCon3
                TextBox4.BackColor = Color.White

            End If
        Catch ex As Exception
            Form1.Conexion()
        End Try

        ' Picks the lines whose Articulo begins with "[" and whose TP is '0'; these are the
        ' time-billed lines that get repriced.
        DBCOM.CommandText = "SELECT * FROM `" & reb & "` WHERE (Articulo LIKE '[%') and (TP ='0');"
        DBCOM.CommandType = System.Data.CommandType.Text

        Try

            ' The reader keeps this connection busy until it is closed, so each update inside the
            ' loop goes through the other connection of the pair.
            Dim DR As IDataReader = DBCOM.ExecuteReader ' data has been read
            While DR.Read
                id = DR("id")
                cod = DR("cod_Articulo")
                desc = DR("Articulo")
                ' Per-minute rate: importe divided by cant, because cant holds billed minutes
                ' after each update. An importe of 2,00 over a cant of 40 gives 0,05.
                t_min = CDbl(DR("importe")) / CDbl(DR("cant"))
                ' The start time comes from the line text through sacar_h_desde and is written
                ' back unchanged as the first bracketed field.
                l_pen_hora = sacar_h_desde(desc)
                Dim ahora As Date = Now
                ' Builds the current time as zero-padded HH:mm; 9:05 becomes "09:05".
                hora_pen = ahora.Minute
                If Len(hora_pen) = 1 Then hora_pen = "0" & hora_pen
                zero = ahora.Hour
                If Len(zero) = 1 Then zero = "0" & zero
                minutos = zero & ":" & hora_pen
                ' A start of 23:50 and a current time of 00:20 give -1410 minutes, and adding 1440
                ' gives 30.
                dif_min = DateDiff("n", l_pen_hora, minutos)
                If dif_min < 0 Then dif_min = dif_min + 1440
                'buscamos los minutos gratis y minimo
                solo_sacar_Dat_art(cod)
                ' The free-minute and minimum values are read from dat_Art_temp's text boxes after
                ' solo_sacar_Dat_art(cod).
                min_grat = dat_Art_temp.min_gratu.Text
                min_min = dat_Art_temp.min_min.Text
                ' Free minutes come off first, then the result is raised to the minimum. With 0,05
                ' a minute, 10 free and a 30 minute minimum, 50 elapsed minutes bill 40 (2,00),
                ' and 15 elapsed minutes bill 30. A start that reads later than the current time
                ' was taken before midnight and is moved back one day.
                dif_min = dif_min - min_grat
                If dif_min < min_min Then
                    dif_min = min_min
                End If
                total_pen = t_min * dif_min
                total_pen = Form1.poner_ceros_importes(total_pen)

                ' A new command is made for each row, so parameters from earlier rows are not
                ' carried over.
                Dim DBCOM_pen2 As New MySql.Data.MySqlClient.MySqlCommand
                Try
                    If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                        If Not Form1.dbCon6 Is Nothing Then Form1.dbCon6.Close()
                        Form1.dbCon6.Open()
                        DBCOM_pen2.Connection = Form1.dbCon6
                        TextBox4.BackColor = Color.LightCyan
                    Else

                        If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()

                        Form1.dbCon.Open()
                        DBCOM_pen2.Connection = Form1.dbCon
                        TextBox4.BackColor = Color.White

                    End If
                Catch ex As Exception
                    Form1.Conexion()
                End Try

                ' The rewritten text keeps the "[start][now]" prefix, so the line matches the '[%'
                ' filter again on the next refresh and restarts from the same start time. cant now
                ' holds the billed minutes.
                DBCOM_pen2.CommandText = "uPDAte " & reb & " set articulo = @articulo, cant= @cant, importe = @importe Where ID = @id"
                DBCOM_pen2.CommandType = System.Data.CommandType.Text
                DBCOM_pen2.Parameters.AddWithValue("@articulo", "[" & l_pen_hora & "][" & minutos & "] " & dat_Art_temp.desc.Text)
                DBCOM_pen2.Parameters.AddWithValue("@cant", CStr(dif_min))
                DBCOM_pen2.Parameters.AddWithValue("@importe", total_pen)
                DBCOM_pen2.Parameters.AddWithValue("@id", id)
                DBCOM_pen2.ExecuteNonQuery()

                ' The write connection is closed after each row and reopened at the top of the
                ' next iteration.
                If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                    Form1.dbCon6.Close()
                Else
                    Form1.dbCon.Close()
                End If
            End While
        Catch myerror As Exception
        End Try
        ' Closes the connection the reader used.
        If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then

            Form1.dbCon6_2.Close()

        Else

            Form1.dbCon3.Close()

        End If

        Dim verTodo As New MySql.Data.MySqlClient.MySqlCommand
        Try
            If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                If Not Form1.dbCon6 Is Nothing Then Form1.dbCon6.Close()

                Form1.dbCon6.Open()
                verTodo.Connection = Form1.dbCon6
                TextBox4.BackColor = Color.LightCyan
            Else


                If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()

                Form1.dbCon.Open()
                verTodo.Connection = Form1.dbCon
                TextBox4.BackColor = Color.White


            End If
        Catch ex As Exception
            Form1.Conexion()

        End Try

        Dim ad As MySqlDataAdapter
        ' The column order fixes the indexes used below: 0 ID, 1 Articulo, 2 Cant, 3 Importe, 4
        ' impr_coci, 5 Cod_Articulo, 6 mr.
        verTodo.CommandText = "SELECT ID,Articulo,Cant,Importe,impr_coci,Cod_Articulo,mr FROM " & reb
        verTodo.CommandType = CommandType.Text
        ad = New MySqlDataAdapter(verTodo)
        Dim ds As DataSet = New DataSet()
        ' A failed Fill calls reintento and restarts from inicio, which also reruns the repricing.
        ' There is no retry limit.
        Try
            ad.Fill(ds)
        Catch ex As Exception
            reintento()
            GoTo inicio
        End Try

        ' The hostal grid gets the same view and sizes. Its total is reset here and set to the
        ' padded total further down.
        If My.Settings.usar_skin_hostal = True Then
            hostal_inicio.DataGridView1.DataSource = ds.Tables(0).DefaultView
            hostal_inicio.DataGridView1.Columns(0).Width = 5
            hostal_inicio.DataGridView1.Columns(1).Width = 142 'articulo
            hostal_inicio.DataGridView1.Columns(2).Width = 40
            hostal_inicio.DataGridView1.Columns(3).Width = 43
            hostal_inicio.DataGridView1.Columns(0).Visible = False
            hostal_inicio.DataGridView1.Columns(4).Visible = False
            hostal_inicio.DataGridView1.Columns(5).Visible = False
            hostal_inicio.DataGridView1.Columns(6).Visible = False
            Try
                hostal_inicio.DataGridView1.Columns(4).Width = 5
            Catch
            End Try
            Try
                hostal_inicio.DataGridView1.Columns(5).Width = 5
            Catch
            End Try
            Try
                hostal_inicio.DataGridView1.Columns(6).Width = 5
            Catch
            End Try
            hostal_inicio.total.Text = "0,00"
        End If



        ' Hidden columns take 5, the least width a column takes (Mono refuses a smaller one).
        DataGridView1.DataSource = ds.Tables(0).DefaultView
        DataGridView1.Columns(0).Width = 5
        DataGridView1.Columns(1).Width = 142 'articulo
        DataGridView1.Columns(2).Width = 40
        DataGridView1.Columns(3).Width = 43
        DataGridView1.Columns(0).Visible = False
        DataGridView1.Columns(4).Visible = False

        DataGridView1.Columns(5).Visible = False
        DataGridView1.Columns(6).Visible = False

        ' The secondary display is bound to the same DefaultView, with wider columns.
        display_Secundario.DataGridView1.DataSource = ds.Tables(0).DefaultView
        display_Secundario.DataGridView1.Columns(0).Width = 5
        display_Secundario.DataGridView1.Columns(1).Width = 280 'articulo
        display_Secundario.DataGridView1.Columns(2).Width = 80
        display_Secundario.DataGridView1.Columns(3).Width = 85
        display_Secundario.DataGridView1.Columns(0).Visible = False
        display_Secundario.DataGridView1.Columns(4).Visible = False
        display_Secundario.DataGridView1.Columns(5).Visible = False
        display_Secundario.DataGridView1.Columns(6).Visible = False


        ' A failure while setting these widths is ignored.
        Try
            DataGridView1.Columns(4).Width = 5
        Catch
        End Try
        Try
            DataGridView1.Columns(5).Width = 5
        Catch
        End Try

        Try
            DataGridView1.Columns(6).Width = 5
        Catch
        End Try
        Try
            display_Secundario.DataGridView1.Columns(4).Width = 5
        Catch
        End Try
        Try
            display_Secundario.DataGridView1.Columns(5).Width = 5
        Catch
        End Try

        Try
            display_Secundario.DataGridView1.Columns(6).Width = 5
        Catch
        End Try

        ' t_mr, total and both kitchen counters restart from zero before they are summed again
        ' from the grid.
        t_mr.Text = "0"

        total.Text = "0,00"
        display_Secundario.total.Text = total.Text
        hay_Art_coci.Text = "0"
        hay_art_coci_2.Text = "0"

        Dim i, j As Integer
        ' Adds Importe (column 3) into total and mr (column 6) into t_mr, row by row. Line amounts
        ' of 2,00 and 1,50 give 3,5, and the padding below adds the missing decimals.
        For j = 0 To DataGridView1.RowCount - 1
            total.Text = CDbl(total.Text) + CDbl(DataGridView1.Item(3, j).Value)
            display_Secundario.total.Text = total.Text
            t_mr.Text = CDbl(t_mr.Text) + CDbl(DataGridView1.Item(6, j).Value)

        Next
        Try

            ' Each matching row adds its own flag value, so two rows flagged "2" make
            ' hay_art_coci_2 equal 4. An exception stops the counting and is ignored.
            For k As Integer = 0 To DataGridView1.RowCount - 1
                If DataGridView1.Item(4, k).Value = "1" Then
                    hay_Art_coci.Text = CDbl(hay_Art_coci.Text) + CDbl(DataGridView1.Item(4, k).Value)

                End If
                If DataGridView1.Item(4, k).Value = "2" Then
                    hay_art_coci_2.Text = CDbl(hay_art_coci_2.Text) + CDbl(DataGridView1.Item(4, k).Value)

                End If

            Next


        Catch
        End Try

        ' limpiamos por si nos hubieran echo un punto en el importe

        Dim string1, valor As String
        Dim variable As Integer
        Dim coincidencias As Integer = 0
        Dim reemp As Boolean = False
        Dim nue_imp As String
        string1 = total.Text
        ' The scan covers only as many characters as the integer part has digits. coincidencias
        ' counts the characters from a comma onward and decides the padding: 2 adds "0", 1 adds
        ' "00", 0 adds ",00". A total of "12" has no comma in its two characters and becomes
        ' "12,00".
        variable = Len(Int(string1))
        For i = 1 To variable
            valor = Mid(string1, i, 1) ' Recorta el texto desde la posición que le indicamos (el segundo valor indica cuantos carácteres recortará).

            If valor = "," Or reemp = True Then
                If valor <> "" And valor <> " " Then
                    coincidencias = coincidencias + 1
                    reemp = True
                    nue_imp = nue_imp + valor
                Else

                End If
            Else

            End If

        Next
        If coincidencias = 2 Then
            string1 = string1 + "0"
        End If
        If coincidencias = 1 Then
            string1 = string1 + "00"
        End If
        If coincidencias = 0 Then
            string1 = string1 + ",00"
        End If


        ' With more than one row, both grids are sorted by ID descending, so the highest ID is
        ' shown first.
        If DataGridView1.Rows.Count > 1 Then
            DataGridView1.Sort(DataGridView1.Columns("ID"), ListSortDirection.Descending)
            display_Secundario.DataGridView1.Sort(display_Secundario.DataGridView1.Columns("ID"), ListSortDirection.Descending)

        Else

        End If

        If My.Settings.usar_skin_hostal = True Then
            hostal_inicio.total.Text = string1
        End If


        total.Text = string1
        display_Secundario.total.Text = total.Text
        GroupBox1.Visible = False

        If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then

            Form1.dbCon6.Close()

        Else

            Form1.dbCon.Close()

        End If



        ' Clears the quantity input and moves focus to Button19 once the refresh is finished.
        Cantidad.Text = ""
        Button19.Select()
    End Sub
#End Region

    ''' <summary>
    ''' Loads the ticket lines into the invoice form's grid, always through dbCon. It sets total and
    ''' imp_sdto to the padded sum of importe, then derives base_i and imp_iva from the iva field.
    ''' </summary>
    Sub actualizar_lineas_factura()
        Dim reb As String
inicio:
        reb = "temp_linea_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text

        Dim DA As MySqlDataAdapter

        If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()
        Try
            Form1.dbCon.Open()
        Catch
            Form1.Conexion()
        End Try
        Dim DBCOM As New MySql.Data.MySqlClient.MySqlCommand
        DBCOM.Connection = Form1.dbCon
        ' Column 3 is importe, which the loop below sums.
        DBCOM.CommandText = "SELECT ID,Articulo,cant,importe,GRUPO FROM " & reb
        DBCOM.CommandType = CommandType.Text
        DBCOM.Connection = Form1.dbCon
        DA = New MySqlDataAdapter(DBCOM)
        Dim ds As DataSet = New DataSet()
        Try
            DA.Fill(ds)
        Catch
            ' Same retry as in actualizar_ticket: reintento, then restart from inicio with no
            ' limit.
            reintento()
            GoTo inicio
        End Try

        alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.DataSource = ds.Tables(0).DefaultView
        ' Gestion de codigo y descripcion 
        alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Columns(0).Width = 1
        alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Columns(1).Width = 355
        alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Columns(2).Width = 132
        alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Columns(3).Width = 145
        alta_FACTURAS_A_CLIENTES_TPV.imp_sdto.Text = "0,00"
        alta_FACTURAS_A_CLIENTES_TPV.total.Text = "0,00"

        Dim j As Integer
        ' Sums the importe column (index 3) into total before padding.
        For j = 0 To alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.RowCount - 1
            alta_FACTURAS_A_CLIENTES_TPV.total.Text = CDbl(alta_FACTURAS_A_CLIENTES_TPV.total.Text) + CDbl(alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Item(3, j).Value)
        Next
        If alta_FACTURAS_A_CLIENTES_TPV.total.Text = "" Then
            alta_FACTURAS_A_CLIENTES_TPV.total.Text = "0"
        End If
        alta_FACTURAS_A_CLIENTES_TPV.total.Text = Form1.poner_ceros_importes(alta_FACTURAS_A_CLIENTES_TPV.total.Text)
        alta_FACTURAS_A_CLIENTES_TPV.imp_sdto.Text = alta_FACTURAS_A_CLIENTES_TPV.total.Text
        ' vereficamos que la base imponible es correcta
        Dim iva_par As String
        Dim iva_ff As String
        ' A one-digit iva is zero-padded so the divisor has two decimals: iva 4 gives "1,04" and
        ' iva 21 gives "1,21".
        If Len(alta_FACTURAS_A_CLIENTES_TPV.iva.Text) = 1 Then
            iva_par = "0" & alta_FACTURAS_A_CLIENTES_TPV.iva.Text
        Else
            iva_par = alta_FACTURAS_A_CLIENTES_TPV.iva.Text
        End If
        iva_ff = "1," & iva_par
        ' The string divisor is converted to a number at the division. A total of 121,00 with iva
        ' 21 gives a base of 100 and a tax of 21, each rounded to 2 decimals.
        alta_FACTURAS_A_CLIENTES_TPV.base_i.Text = Math.Round(alta_FACTURAS_A_CLIENTES_TPV.total.Text / iva_ff, 2)
        alta_FACTURAS_A_CLIENTES_TPV.imp_iva.Text = Math.Round(alta_FACTURAS_A_CLIENTES_TPV.total.Text - alta_FACTURAS_A_CLIENTES_TPV.base_i.Text, 2)
        ' Closes the connection opened at the start of the method.
        Form1.dbCon.Close()

    End Sub


End Class
