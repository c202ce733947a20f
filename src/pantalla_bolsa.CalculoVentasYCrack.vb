' Adjusts an article's variable price from its recent ticket sales, animates the screen header and
' runs a countdown while crack mode is on. calculo_Ventas counts the units sold in a time window,
' moves the price down or up by a fixed step within a floor and a ceiling, and writes the result
' to ARTICULOS. Timer3 and Timer5 cycle the header through the normal and crack picture sets.
' Timer4 counts down to hora1 and, once that moment is reached, switches back to the normal
' animation. The four group image clicks toggle a marker and set a crack flag on eight articles
' each, with state shared through form fields such as numero_imagen, hora1, seg_crack, tiempo and
' Form1's dbCon2 connection.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Partial Public Class pantalla_bolsa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Prices and limits arrive as text and are converted only where they are compared, so a
    ''' non-numeric value throws inside the Try and nothing is written; an empty id returns before
    ''' any connection work.
    ''' </summary>
    Public Sub calculo_Ventas(ByVal id As String, ByVal precio_act As String, ByVal pr_min As String, ByVal pr_max As String, ByVal min_ven As String, ByVal max_ven As String, ByVal cant_var As String, ByVal tiempo As String)

        If id = "" Then Exit Sub

        ' The shared connection is closed first so that the Open below does not fail on a
        ' connection an earlier call left open.
        If Form1.dbCon2 Is Nothing = False Then Form1.dbCon2.Close()

        Form1.dbCon2.Open()


        Dim contador As Integer

        Dim COMANDO As New MySqlCommand

        COMANDO.Connection = Form1.dbCon2


        ' hora1 and hora2 here are locals and hide the form members of the same names that Timer4
        ' uses.
        Dim hora1 As Date
        Dim hora2 As Date
        Dim hora_ticket As Date
        Dim result As String

        Dim Dato_ACT As Date = Now.Date
        Dim nuevafecha As Date
        nuevafecha = Dato_ACT.AddDays(-1)
        ' The date filter spans yesterday and today, so tickets from late the previous day still
        ' reach the per-row minute check.
        Dim ayer As String = Format(nuevafecha, "yyyy-MM-dd")


        Dim AHORA As String = Format(Now.Date, "yyyy-MM-dd")

        ' Dates are passed as yyyy-MM-dd text, and BETWEEN includes both ends.
        COMANDO.CommandText = "SELECT * FROM `L_TICKETS` WHERE (cod_art = @id) and (local = @local)  and (fecha between @ayer And @ahora) "
        COMANDO.Parameters.AddWithValue("@id", id)
        ' Only tickets from the shop number shown in TPV.Nlocal are counted.
        COMANDO.Parameters.AddWithValue("@local", TPV.Nlocal.Text)
        COMANDO.Parameters.AddWithValue("@ayer", ayer)
        COMANDO.Parameters.AddWithValue("@ahora", AHORA)

        COMANDO.CommandType = CommandType.Text

        Try

            Dim LECTOR As IDataReader = COMANDO.ExecuteReader

            Do While LECTOR.Read()

                ' The ticket's date and time columns are joined and parsed, and the current moment
                ' is rebuilt the same way, so both go through the same culture-dependent CDate
                ' parsing.
                hora_ticket = CDate(LECTOR("fecha") & " " & LECTOR("hora"))
                hora2 = CDate(Now.Date & " " & Now.TimeOfDay.ToString)
                result = Form1.sTiempo_minutos(hora_ticket, hora2)

                ' Here tiempo is the parameter, not the form field set by the group clicks; a
                ' ticket counts when the value from Form1.sTiempo_minutos does not exceed it.
                If Int(result) <= Int(tiempo) Then

                    ' A num_art that cannot be converted is skipped instead of ending the loop.
                    Try : contador = contador + Int(LECTOR("num_art")) : Catch : End Try

                End If
            Loop


            Form1.dbCon2.Close()



            ' Both checks are independent, so when min_ven is not below max_ven one count can
            ' trigger a drop and then a rise. Example: min_ven 3, count 2, price 10, step 2,
            ' pr_min 9 gives 10 - 2 = 8, below the floor, so the price becomes 9.
            If contador <= Int(min_ven) Then
                ' These parameters are strings. Subtraction converts them to numbers; the result is
                ' stored back as a string.
                precio_act = precio_act - cant_var
                If CDbl(precio_act) < CDbl(pr_min) Then precio_act = pr_min
            End If

            If contador >= Int(max_ven) Then
                ' Example: max_ven 10, count 12, price 10, step 2, pr_max 11 gives 12, which is
                ' capped to 11.
                precio_act = CDbl(precio_act) + CDbl(cant_var)
                If CDbl(precio_act) > CDbl(pr_max) Then precio_act = pr_max
            End If

            If Form1.dbCon2 Is Nothing = False Then Form1.dbCon2.Close()


            Form1.dbCon2.Open()

            Dim modificacion As String
            ' The price is written even when the count falls between the two limits and it is
            ' unchanged; the row is found by ID using the same id that filtered tickets by
            ' cod_art.
            modificacion = "uPDAte ARTICULOS set pb_imp_vari = @precio Where ID = @id"

            Dim comando_mod As New MySqlCommand
            comando_mod.CommandText = modificacion
            comando_mod.Parameters.AddWithValue("@precio", precio_act)
            comando_mod.Parameters.AddWithValue("@id", id)
            comando_mod.CommandType = CommandType.Text
            comando_mod.Connection = Form1.dbCon2
            comando_mod.ExecuteNonQuery()

            Form1.dbCon2.Close()

        Catch

        End Try


    End Sub
    ''' <summary>
    ''' Shows the next of the four normal header pictures from configuracion_bolsa on each tick and
    ''' wraps after the fourth. A numero_imagen outside 0 to 3 is reset to 0 without changing the
    ''' picture on that tick.
    ''' </summary>
    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick

        Try

            Select Case numero_imagen

                Case 0
                    cabecero_bolsa.Image = configuracion_bolsa.pc1.Image
                    numero_imagen = numero_imagen + 1

                Case 1
                    cabecero_bolsa.Image = configuracion_bolsa.pc2.Image
                    numero_imagen = numero_imagen + 1

                Case 2
                    cabecero_bolsa.Image = configuracion_bolsa.pc3.Image
                    numero_imagen = numero_imagen + 1

                Case 3
                    cabecero_bolsa.Image = configuracion_bolsa.pc4.Image
                    numero_imagen = 0

                Case Else
                    numero_imagen = 0

            End Select
        Catch

        End Try

    End Sub
    Private Sub Timer4_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer4.Tick

        Try

            Dim tiempo_espera As Integer


            ' hora1 holds the moment crack mode ends, so this difference stays negative while that
            ' moment is still ahead.
            tiempo_espera = DateDiff(DateInterval.Second, hora1, Now)

            ' Once the end is reached, crack mode is switched off both in My.Settings and in
            ' configuration entry 31 through Form1. The countdown and crack animation stop, the
            ' normal animation restarts, and the status bar colours, panel and counters return to
            ' their idle values.
            If tiempo_espera >= 0 Then
                My.Settings.en_Crack = "0"
                Form1.UPDATE_CONFIGURACION("0", 31)
                Timer4.Enabled = False
                Timer3.Enabled = True
                Timer5.Enabled = False
                StatusStrip1.BackColor = Color.White
                ToolStripStatusLabel2.ForeColor = Color.Black
                FECHA_HORA.ForeColor = Color.Black
                Panel10.Visible = False
                CUENTA = 10
                la_revisando = False
                seg_crack = 0


            Else
                Try

                    Panel10.Visible = True
                    hora2 = Now

                    Dim tiempo_rest As String
                    ' Counts whole minutes to hora1, which is negative while hora1 is ahead, so
                    ' the minus sign is stripped from the text.
                    tiempo_rest = DateDiff(DateInterval.Minute, hora1, hora2)

                    tiempo_rest = Replace(tiempo_rest, "-", "")

                    Dim hora_rest As DateTime
                    ' Moving hora1 back by those minutes leaves only the seconds part. Example:
                    ' with 2 min 30 s left, the minutes are 2, hora_rest falls 30 s ahead and the
                    ' seconds are 30, so the label reads 02:30.
                    hora_rest = hora1.AddMinutes(-tiempo_rest)

                    Dim seg_rest As String
                    seg_rest = DateDiff(DateInterval.Second, hora_rest, hora2)

                    seg_rest = Replace(seg_rest, "-", "")

                    ' Padding only brings the text up to two characters, so minute counts of three
                    ' digits are left as they are.
                    While Len(tiempo_rest) < 2
                        tiempo_rest = "0" & tiempo_rest
                    End While

                    While Len(seg_rest) < 2
                        seg_rest = "0" & seg_rest
                    End While

                    ' The colour warns near the end: dark red with one whole minute left, red
                    ' under a minute, and black otherwise.
                    If tiempo_rest = "01" Then

                        HORA_CRACK.ForeColor = Color.DarkRed

                    ElseIf tiempo_rest = "00" Then

                        HORA_CRACK.ForeColor = Color.Red
                    Else

                        HORA_CRACK.ForeColor = Color.Black

                    End If

                    HORA_CRACK.Text = tiempo_rest & ":" & seg_rest
                Catch ex As Exception
                    ' An error here is reported with the tick count and does not stop the counter
                    ' increment below.
                    Form1.insertar_notificacion("ERROR EN TIMER 4 CRACK " & ex.ToString & " Seg. " & seg_crack)

                End Try
                ' seg_crack counts countdown ticks, is reported in both error notifications and
                ' returns to 0 when crack mode ends.
                seg_crack += 1
            End If

        Catch ex As Exception
            Form1.insertar_notificacion("Error en Timer 4 fuera - crack & " & ex.ToString & " Seg. " & seg_crack)
        End Try

    End Sub
    ''' <summary>
    ''' The crack-mode counterpart of Timer3 cycles pcr1 to pcr4 with its own index
    ''' numero_imagen_crack, so the normal sequence keeps its position; Timer4 disables this timer
    ''' when crack mode ends.
    ''' </summary>
    Private Sub Timer5_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer5.Tick

        Select Case numero_imagen_crack
            Case 0
                cabecero_bolsa.Image = configuracion_bolsa.pcr1.Image
                numero_imagen_crack += 1
            Case 1
                cabecero_bolsa.Image = configuracion_bolsa.pcr2.Image
                numero_imagen_crack += 1
            Case 2
                cabecero_bolsa.Image = configuracion_bolsa.pcr3.Image
                numero_imagen_crack += 1
            Case 3
                cabecero_bolsa.Image = configuracion_bolsa.pcr4.Image
                numero_imagen_crack = 0
        End Select

    End Sub
    ''' <summary>
    ''' Toggles group 1, using the visibility of c_g_1 as its on/off state. The articles whose ids
    ''' are in gr1_id_1 to gr1_id_8 get crack flag "0" when switched off and "1" when switched on.
    ''' </summary>
    Private Sub g1_imagen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gr1_imagen.Click


        ' Any group click sets the form field tiempo back to 10.
        tiempo = 10

        If c_g_1.Visible = True Then
            ' The marker flips before the database calls, so it changes even if they fail.
            c_g_1.Visible = False

            ' All eight calls share one Try, so a label that CInt cannot convert stops the
            ' remaining calls. The earlier articles stay changed and no error is shown.
            Try
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr1_id_1.Text), "0")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr1_id_2.Text), "0")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr1_id_3.Text), "0")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr1_id_4.Text), "0")


                Form1.Modificar_crack_GRUPO_articulo(CInt(gr1_id_5.Text), "0")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr1_id_6.Text), "0")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr1_id_7.Text), "0")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr1_id_8.Text), "0")
            Catch

            End Try

        Else
            c_g_1.Visible = True

            ' Turning on follows the same order and the same stop-at-first-failure behaviour as
            ' turning off.
            Try
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr1_id_1.Text), "1")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr1_id_2.Text), "1")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr1_id_3.Text), "1")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr1_id_4.Text), "1")


                Form1.Modificar_crack_GRUPO_articulo(CInt(gr1_id_5.Text), "1")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr1_id_6.Text), "1")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr1_id_7.Text), "1")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr1_id_8.Text), "1")
            Catch

            End Try
        End If

    End Sub
    ''' <summary>
    ''' Same toggle as group 1, applied to c_g_2 and the ids in the gr2_id labels.
    ''' </summary>
    Private Sub g2_imagen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gr2_imagen.Click
        tiempo = 10

        If c_g_2.Visible = True Then
            c_g_2.Visible = False

            Try
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr2_id_1.Text), "0")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr2_id_2.Text), "0")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr2_id_3.Text), "0")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr2_id_4.Text), "0")


                Form1.Modificar_crack_GRUPO_articulo(CInt(gr2_id_5.Text), "0")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr2_id_6.Text), "0")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr2_id_7.Text), "0")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr2_id_8.Text), "0")
            Catch

            End Try

        Else
            c_g_2.Visible = True

            Try
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr2_id_1.Text), "1")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr2_id_2.Text), "1")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr2_id_3.Text), "1")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr2_id_4.Text), "1")


                Form1.Modificar_crack_GRUPO_articulo(CInt(gr2_id_5.Text), "1")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr2_id_6.Text), "1")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr2_id_7.Text), "1")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr2_id_8.Text), "1")
            Catch

            End Try
        End If

    End Sub
    ''' <summary>
    ''' Same toggle as group 1, applied to c_g_3 and the ids in the gr3_id labels.
    ''' </summary>
    Private Sub g3_imagen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gr3_imagen.Click
        tiempo = 10

        If c_g_3.Visible = True Then
            c_g_3.Visible = False

            Try
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr3_id_1.Text), "0")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr3_id_2.Text), "0")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr3_id_3.Text), "0")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr3_id_4.Text), "0")


                Form1.Modificar_crack_GRUPO_articulo(CInt(gr3_id_5.Text), "0")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr3_id_6.Text), "0")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr3_id_7.Text), "0")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr3_id_8.Text), "0")
            Catch

            End Try

        Else
            c_g_3.Visible = True

            Try
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr3_id_1.Text), "1")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr3_id_2.Text), "1")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr3_id_3.Text), "1")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr3_id_4.Text), "1")


                Form1.Modificar_crack_GRUPO_articulo(CInt(gr3_id_5.Text), "1")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr3_id_6.Text), "1")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr3_id_7.Text), "1")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr3_id_8.Text), "1")
            Catch

            End Try
        End If

    End Sub
    ''' <summary>
    ''' Same toggle as group 1, applied to c_g_4 and the ids in the gr4_id labels.
    ''' </summary>
    Private Sub g4_imagen_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gr4_imagen.Click
        tiempo = 10

        If c_g_4.Visible = True Then
            c_g_4.Visible = False

            Try
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr4_id_1.Text), "0")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr4_id_2.Text), "0")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr4_id_3.Text), "0")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr4_id_4.Text), "0")


                Form1.Modificar_crack_GRUPO_articulo(CInt(gr4_id_5.Text), "0")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr4_id_6.Text), "0")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr4_id_7.Text), "0")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr4_id_8.Text), "0")
            Catch

            End Try

        Else
            c_g_4.Visible = True

            Try
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr4_id_1.Text), "1")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr4_id_2.Text), "1")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr4_id_3.Text), "1")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr4_id_4.Text), "1")


                Form1.Modificar_crack_GRUPO_articulo(CInt(gr4_id_5.Text), "1")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr4_id_6.Text), "1")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr4_id_7.Text), "1")
                Form1.Modificar_crack_GRUPO_articulo(CInt(gr4_id_8.Text), "1")
            Catch

            End Try
        End If


    End Sub

End Class
