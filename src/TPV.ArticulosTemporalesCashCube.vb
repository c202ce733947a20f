' Handles several actions of the point-of-sale form. The main one switches a minute-billed article
' line between the two TP states ('0' and '1') in a per-ticket MySQL table and reprices it from
' the elapsed minutes, then refreshes the ticket through actualizar_ticket. Other handlers pick
' one of four series buttons, apply the discount and start a payment by sending text commands
' through Enviar_comando_con_respuesta_cas_cube, then hand the amount to Control_pago_Cash_Cube
' with Form1.Timer7 paused. The rest print a prescription, show or hide the help panels and switch
' between two client data panels.
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports System.Data
Imports System.Windows.Forms
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Drawing.Text
Imports System.Management
Imports Microsoft.Win32
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports Newtonsoft.Json

Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    Sub iniciar_parar_Art_temporales()
        Dim ID_elej As String
        Dim cod_Art As String
        Dim ARt As String
        Dim prec_uniarti As String
        Dim m As String
        Dim cant As Integer
        Dim importe As String
        Dim n As String
        Dim Sql As String
        ' The table name is built from three form fields and concatenated into the SQL, since a
        ' table name cannot be a parameter; Ntpv "1", Nsesion "5" and Nticket "12" give
        ' temp_linea_1_5_12.
        Dim tabla_tmp As String = "temp_linea_" + Ntpv.Text + "_" + Nsesion.Text + "_" + Nticket.Text
        Dim sqlcom20 As New MySqlCommand
        Dim sqlcom21 As New MySqlCommand

        Try
            ' The remote pair (dbCon6_2 for reading, dbCon6 for writing) is used only when the
            ' server is not localhost in any of three spellings, op_line is "1" and server2 is
            ' filled in. Otherwise dbCon3 and dbCon are used. TextBox4 turns light cyan or white
            ' to show which pair is active.
            If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                If Form1.dbCon6_2 IsNot Nothing Then
                    ' The connection is closed before it is opened, because Open on a connection
                    ' that is already open throws.
                    Form1.dbCon6_2.Close()
                End If
                Form1.dbCon6_2.Open()
                sqlcom20.Connection = Form1.dbCon6_2
                TextBox4.BackColor = Color.LightCyan
            Else
                If Form1.dbCon3 IsNot Nothing Then
                    Form1.dbCon3.Close()
                End If
                Form1.dbCon3.Open()
                sqlcom20.Connection = Form1.dbCon3
                TextBox4.BackColor = Color.White
            End If
        Catch ex As Exception
            ' If Open throws, the command gets no connection and Form1.Conexion() is called. The
            ' ExecuteReader below then throws, and the method leaves through error_lectura.
            Form1.Conexion()
        End Try

        ' In MySQL, LIKE '[%' matches any Articulo whose text starts with a literal "[". Only the
        ' selected line (seleccion) in state TP '0' is read.
        Sql = "SELECT * FROM `" + tabla_tmp + "` WHERE (Articulo LIKE '[%') and (TP ='0') and (ID = @id);"
        sqlcom20.CommandText = Sql
        sqlcom20.CommandType = CommandType.Text
        sqlcom20.Parameters.Clear()
        sqlcom20.Parameters.AddWithValue("@id", seleccion)
        Dim myreader41 As IDataReader
        Dim error_lectura As Boolean = False
        Try
            myreader41 = sqlcom20.ExecuteReader()

            ' The loop keeps the values of the last row read, so only one line is ever repriced.
            While myreader41.Read()
                ID_elej = myreader41("id")
                cod_Art = myreader41("cod_Articulo")
                ARt = myreader41("Articulo")
                ' The per-minute price comes from the stored amount and quantity: importe 3.00
                ' with cant 60 gives 0.05.
                prec_uniarti = CDbl(myreader41("importe")) / CDbl(myreader41("cant"))

                ' m is the start time taken from the article text by sacar_h_desde. It is later
                ' written back between brackets.
                m = sacar_h_desde(ARt)
                ' n is the current time as "HH:mm", with zero padding: 9:05 becomes "09:05".
                Dim ahora As Date = Now
                Dim minuto As String = ahora.Minute
                If Len(minuto) = 1 Then minuto = "0" + minuto
                Dim hora As String = ahora.Hour
                If Len(hora) = 1 Then hora = "0" + hora
                n = hora + ":" + minuto
                ' Both times are taken as times of the same day. A span from "23:50" to "00:10"
                ' therefore gives -1420, which is moved forward one day to 20.
                cant = DateDiff("n", m, n)
                If cant < 0 Then cant = cant + 1440
                ' solo_sacar_Dat_art fills dat_Art_temp for this article code, and the free and
                ' minimum minutes are then read from it. Both fields must hold integers, or the
                ' conversion throws and the read is abandoned.
                solo_sacar_Dat_art(cod_Art)
                Dim min_gra As Integer = dat_Art_temp.min_gratu.Text
                Dim min_min As Integer = dat_Art_temp.min_min.Text
                ' Free minutes are subtracted first, then the minimum applies. With 45 elapsed, 10
                ' free and a minimum of 30, the result is 35. With 25 elapsed, 15 remain and are
                ' raised to 30. At 0.05 a minute, 35 minutes gives importe 1.75 before
                ' Form1.poner_ceros_importes formats it.
                cant = cant - min_gra
                If cant < min_min Then cant = min_min
                importe = prec_uniarti * cant
                importe = Form1.poner_ceros_importes(importe)
            End While
        Catch
            ' Any failure in the read or in the conversions sets the flag. The connection is still
            ' closed before the method leaves.
            error_lectura = True
        End Try
        ' The same condition is repeated so that the connection closed is the one opened above.
        If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
            Form1.dbCon6_2.Close()
        Else
            Form1.dbCon3.Close()
        End If
        If error_lectura Then Exit Sub
        ' An empty read leaves ID_elej as Nothing, which VB compares equal to "". The
        ' line is then looked for in the other state.
        If ID_elej = "" Then
            GoTo insert_a_temp
        End If


        Try
            ' Writes go through dbCon6 or dbCon, not through the connections used for reading.
            If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                If Form1.dbCon6 IsNot Nothing Then
                    Form1.dbCon6.Close()
                End If
                Form1.dbCon6.Open()
                sqlcom21.Connection = Form1.dbCon6

                TextBox4.BackColor = Color.LightCyan
            Else
                If Form1.dbCon IsNot Nothing Then
                    Form1.dbCon.Close()
                End If
                Form1.dbCon.Open()
                sqlcom21.Connection = Form1.dbCon
                TextBox4.BackColor = Color.White
            End If
        Catch ex As Exception
            Form1.Conexion()
        End Try

        ' The row moves to TP '1' and its text becomes "[start]-[now] description", for example
        ' "[09:00]-[09:35] …", with the new quantity and amount.
        sqlcom21.CommandText = "uPDAte " + tabla_tmp + " set articulo = @articulo, cant= @cant, importe = @importe, TP ='1' Where ID = @id"
        sqlcom21.Parameters.Clear()
        sqlcom21.Parameters.AddWithValue("@articulo", "[" + m + "]-[" + n + "] " + dat_Art_temp.desc.Text)
        sqlcom21.Parameters.AddWithValue("@cant", CStr(cant))
        sqlcom21.Parameters.AddWithValue("@importe", importe)
        sqlcom21.Parameters.AddWithValue("@id", ID_elej)

        sqlcom21.CommandType = CommandType.Text

        sqlcom21.ExecuteNonQuery()
        If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
            Form1.dbCon6.Close()
        Else
            Form1.dbCon.Close()
        End If


        ' Without this jump, the second branch would find the row just set to TP '1' and switch it
        ' straight back.
        GoTo fin_art_temp

' Reached only when no TP '0' row matched the selection.
insert_a_temp:
        Try
            If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                If Form1.dbCon6_2 IsNot Nothing Then
                    Form1.dbCon6_2.Close()
                End If
                Form1.dbCon6_2.Open()
                sqlcom20.Connection = Form1.dbCon6_2
                TextBox4.BackColor = Color.LightCyan
            Else
                If Form1.dbCon3 IsNot Nothing Then
                    Form1.dbCon3.Close()
                End If
                Form1.dbCon3.Open()
                sqlcom20.Connection = Form1.dbCon3
                TextBox4.BackColor = Color.White
            End If

        Catch ex As Exception
            Form1.Conexion()
        End Try
        ' Same lookup as before, but for the selected line in state TP '1'.
        Sql = "SELECT * FROM `" + tabla_tmp + "` WHERE (Articulo LIKE '[%') and (TP ='1') and (ID = @id);"
        sqlcom20.CommandText = Sql
        sqlcom20.CommandType = CommandType.Text
        sqlcom20.Parameters.Clear()
        sqlcom20.Parameters.AddWithValue("@id", seleccion)

        Try
            myreader41 = sqlcom20.ExecuteReader()

            While myreader41.Read()
                ID_elej = myreader41("id")
                cod_Art = myreader41("cod_Articulo")
                ARt = myreader41("Articulo")
                prec_uniarti = CDbl(myreader41("importe")) / CDbl(myreader41("cant"))
                ' Here the start time is taken again from the text the other branch wrote.
                m = sacar_h_desde(ARt)
                Dim ahora As Date = Now
                Dim minuto As String = ahora.Minute
                If Len(minuto) = 1 Then minuto = "0" + minuto
                Dim hora As String = ahora.Hour
                If Len(hora) = 1 Then hora = "0" + hora
                n = hora + ":" + minuto
                cant = DateDiff("n", m, n)
                If cant < 0 Then cant = cant + 1440
                solo_sacar_Dat_art(cod_Art)
                Dim min_gra As Integer = dat_Art_temp.min_gratu.Text
                Dim min_min As Integer = dat_Art_temp.min_min.Text
                cant = cant - min_gra
                If cant < min_min Then cant = min_min
                importe = prec_uniarti * cant
                importe = Form1.poner_ceros_importes(importe)
            End While
        Catch
            error_lectura = True
        End Try

        If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
            Form1.dbCon6_2.Close()
        Else
            Form1.dbCon3.Close()
        End If
        ' A failed read leaves here, so actualizar_ticket is not called.
        If error_lectura Then Exit Sub

        Try
            If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                If Form1.dbCon6 IsNot Nothing Then
                    Form1.dbCon6.Close()
                End If
                Form1.dbCon6.Open()
                sqlcom21.Connection = Form1.dbCon6

                TextBox4.BackColor = Color.LightCyan
            Else
                If Form1.dbCon IsNot Nothing Then
                    Form1.dbCon.Close()
                End If
                Form1.dbCon.Open()
                sqlcom21.Connection = Form1.dbCon
                TextBox4.BackColor = Color.White
            End If
        Catch ex As Exception
            Form1.Conexion()
        End Try

        Dim nn As String = dat_Art_temp.desc.Text
        ' The row goes back to TP '0'. Its text becomes "[start][now] description" with no dash,
        ' which is the form the first branch reads.
        sqlcom21.CommandText = "uPDAte " + tabla_tmp + " set articulo = @articulo, cant= @cant, importe = @importe, TP ='0' Where ID = @id"
        sqlcom21.Parameters.Clear()
        sqlcom21.Parameters.AddWithValue("@articulo", "[" + m + "][" + n + "] " + nn)
        sqlcom21.Parameters.AddWithValue("@cant", CStr(cant))
        sqlcom21.Parameters.AddWithValue("@importe", importe)
        sqlcom21.Parameters.AddWithValue("@id", ID_elej)
        sqlcom21.CommandType = CommandType.Text
        sqlcom21.ExecuteNonQuery()

        If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
            Form1.dbCon6.Close()
        Else
            Form1.dbCon.Close()
        End If


fin_art_temp:
        ' The ticket display is refreshed after either branch has written its update.
        actualizar_ticket()


    End Sub


    Private Sub Button69_Click(sender As Object, e As EventArgs) Handles Button69.Click
        Dim abcdecimal As String
        ' Nothing can change until a line is selected. Messages follow idioma: "1" Spanish, "2"
        ' French, "3" English, anything else Spanish.
        If seleccion = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    Form1.Msg_temp(5, "Por favor seleccione una linea de la lista", "", 2)
                Case "2"
                    Form1.Msg_temp(5, "S'il vous plaît sélectionnez une ligne dans la liste", "", 2)
                Case "3"
                    Form1.Msg_temp(5, "Please select a line from the list", "", 2)
                Case Else
                    Form1.Msg_temp(5, "Por favor seleccione una linea de la lista", "", 2)
            End Select
        Else
            Select Case My.Settings.idioma
                Case "1"
                    abcdecimal = MsgBox("¿Seguro que desea modificar el estado [Pausar - Continuar ]?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "Confirmacion")
                Case "2"
                    abcdecimal = MsgBox("Etes-vous sûr de vouloir changer le statut [Pausar - Continuar ]?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "Confirmation")
                Case "3"
                    abcdecimal = MsgBox("Are you sure you want to change the status of [Pausar - Continuar ]?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "Confirmation")
                Case Else
                    abcdecimal = MsgBox("¿Seguro que desea modificar el estado de [Pausar - Continuar ] ?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "Confirmacion")
            End Select

            ' 6 is MsgBoxResult.Yes; No and Cancel leave the line untouched.
            If abcdecimal = 6 Then
                iniciar_parar_Art_temporales()
            End If

        End If

    End Sub


    ''' <summary>
    ''' All four series handlers share one pattern: the clicked button turns silver with red text
    ''' and the other three are reset to white and black.
    ''' </summary>
    Private Sub s3_Click(sender As Object, e As EventArgs) Handles s3.Click
        S1.BackColor = Color.White
        s2.BackColor = Color.White
        s3.BackColor = Color.Silver
        s4.BackColor = Color.White
        S1.ForeColor = Color.Black
        s2.ForeColor = Color.Black
        s3.ForeColor = Color.Red
        s4.ForeColor = Color.Black
        ' SERIE_F_ID takes the clicked button's caption, so the chosen series is whatever that
        ' button shows.
        SERIE_F_ID = s3.Text
    End Sub

    Private Sub S1_Click(sender As Object, e As EventArgs) Handles S1.Click
        S1.BackColor = Color.Silver
        s2.BackColor = Color.White
        s3.BackColor = Color.White
        s4.BackColor = Color.White
        S1.ForeColor = Color.Red
        s2.ForeColor = Color.Black
        s3.ForeColor = Color.Black
        s4.ForeColor = Color.Black
        SERIE_F_ID = S1.Text
    End Sub

    Private Sub s2_Click(sender As Object, e As EventArgs) Handles s2.Click
        S1.BackColor = Color.White
        s2.BackColor = Color.Silver
        s3.BackColor = Color.White
        s4.BackColor = Color.White
        S1.ForeColor = Color.Black
        s2.ForeColor = Color.Red
        s3.ForeColor = Color.Black
        s4.ForeColor = Color.Black
        SERIE_F_ID = s2.Text
    End Sub

    Private Sub s4_Click(sender As Object, e As EventArgs) Handles s4.Click
        S1.BackColor = Color.White
        s2.BackColor = Color.White
        s3.BackColor = Color.White
        s4.BackColor = Color.Silver
        S1.ForeColor = Color.Black
        s2.ForeColor = Color.Black
        s3.ForeColor = Color.Black
        s4.ForeColor = Color.Red
        SERIE_F_ID = s4.Text
    End Sub

    Private Sub boton_cc_Click(sender As Object, e As EventArgs) Handles boton_cc.Click
        ' A non-zero ndto lower than dto is raised to dto. When ndto is "0", no discount is
        ' applied.
        If CDbl(dto.Text) > CDbl(ndto.Text) And ndto.Text <> "0" Then ndto.Text = dto.Text
        ' descuento_aplicado lets the discount apply only once per payment attempt. imp_sdto keeps
        ' the total before the discount.
        If ndto.Text <> "0" And descuento_aplicado = False Then
            imp_sdto.Text = total.Text
            ' With total 50.00 and ndto 10, the result is 50 - 5 = 45, rounded to two decimals and
            ' then formatted.
            total.Text = Math.Round(CDbl(total.Text) - CDbl(total.Text) * CDbl(ndto.Text) / 100, 2)
            total.Text = Form1.poner_ceros_importes(total.Text)
            display_Secundario.total.Text = total.Text

            descuento_aplicado = True
        End If
        Dim importe_total As String
        ' Commas are stripped before the amount is sent, so "45,00" goes out as "4500".
        importe_total = Replace(total.Text, ",", "")

        ' realizar el pago con cash cube

        'paramos la verificacion del Timer7 mientras se realiza el pago
        Form1.Timer7.Enabled = False

        Dim respuesta As String
        ' The MACHINESTATUS and CLAIMDEVICE replies are overwritten; only the BEGINPAY reply
        ' decides the path taken.
        respuesta = Enviar_comando_con_respuesta_cas_cube("MACHINESTATUS")

        respuesta = Enviar_comando_con_respuesta_cas_cube("CLAIMDEVICE")

        ' The command is sent as text, for example "BEGINPAY;4500;1".
        respuesta = Enviar_comando_con_respuesta_cas_cube("BEGINPAY;" + importe_total + ";1")
        ' Mid starts at the second character, so the first character of the reply is skipped in
        ' every check here.
        If Mid(respuesta, 2, 10) = "BEGINPAY;1" Then
            'mostramos en pantalla el importe a pagar
            Control_pago_Cash_Cube.TopMost = True
            Control_pago_Cash_Cube.imp_total.Text = total.Text
            Control_pago_Cash_Cube.Timer1.Enabled = True
            ' On success Timer7 stays disabled here. Control_pago_Cash_Cube gets the displayed
            ' total and its own timer is started.
            Control_pago_Cash_Cube.Show()
        Else
            Form1.Msg_temp(5, "Reintentelo por favor.", "", 2)
            ' On failure the timer is turned back on and the payment is ended, so the device is
            ' not left mid-payment. The release is sent only if ENDPAY is acknowledged.
            Form1.Timer7.Enabled = True

            respuesta = Enviar_comando_con_respuesta_cas_cube("ENDPAY")
            If Mid(respuesta, 2, 8) = "ENDPAY;1" Then
                ' cerrar y liberar  ... para poder volver a realizar otras peticiones.
                respuesta = Enviar_comando_con_respuesta_cas_cube("RELEASEDEVICE")
                If Mid(respuesta, 2, 15) = "RELEASEDEVICE;1" Then
                Else
                    Exit Sub
                End If
            Else
                Exit Sub
            End If


        End If

    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged


        ' The panels are hidden and the setting saved on any change of the box, whether it is
        ' checked or unchecked.
        ocultar_Ayuda()
        My.Settings.ocultar_ayuda_tpv = "1"
        My.Settings.Save()
    End Sub

    Public Sub ocultar_Ayuda()
        Panel6.Visible = False
        Panel8.Visible = False
        Panel9.Visible = False
        Panel10.Visible = False
        Panel11.Visible = False
        Label29.Visible = False
        Label30.Visible = False
        Label31.Visible = False
        Label32.Visible = False
    End Sub
    Public Sub mostrar_Ayuda()
        ' Unchecking first matters: if the box was checked, this fires CheckBox1_CheckedChanged,
        ' which hides everything. The lines that follow then show the panels again.
        CheckBox1.Checked = False
        Panel6.Visible = True
        Panel8.Visible = True
        Panel9.Visible = True
        Panel10.Visible = True
        Panel11.Visible = True
        Label29.Visible = True
        Label30.Visible = True
        Label31.Visible = True
        Label32.Visible = True
    End Sub

    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Button28.Click
        impr_receta()

    End Sub

    Public Sub impr_receta()
        Dim respuesta As String
        ' Printing happens only when the grid has rows and tiene_receta is set; otherwise the call
        ' does nothing.
        If DataGridView1.RowCount > 0 And tiene_receta Then

            respuesta = MsgBox("¿Es una Prescripcion Excepcional?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question Or MsgBoxStyle.DefaultButton2, "Impresión de Receta")
            ' pres_excep is reset on every call so an earlier answer does not carry over. Only Yes
            ' (6) sets it.
            pres_excep = False
            If respuesta = 6 Then pres_excep = True
            Dim prt_doc = New System.Drawing.Printing.PrintDocument
            ' prt_PrintReceta draws each page, and Print sends the document to the default
            ' printer.
            AddHandler prt_doc.PrintPage, AddressOf prt_PrintReceta
            prt_doc.Print()
        End If

    End Sub

    Private Sub Button71_Click(sender As Object, e As EventArgs) Handles Button71.Click
        ' These two handlers swap which of the two client panels is visible, so exactly one is
        ' shown after each click.
        dat_contac_cliente.Visible = False
        dat_gen_cliente.Visible = True
    End Sub

    Private Sub Button46_Click_1(sender As Object, e As EventArgs) Handles Button46.Click
        dat_contac_cliente.Visible = True
        dat_gen_cliente.Visible = False
    End Sub


End Class
