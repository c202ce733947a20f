' Drives the price board's timed behaviour. calculo_Ventas reprices one article from its recent
' ticket sales and stores the new price and its direction on ARTICULOS. Timer3 and Timer5 rotate
' the header image through the normal and crash-mode sets, while Timer4 counts down to hora1
' during crash mode. Timer4 ends that mode by turning Timer5 off and Timer3 back on, so the two
' image timers take turns on cabecero_bolsa. Database work uses the shared Form1.dbCon2
' connection, which calculo_Ventas closes and reopens around each command.
Partial Public Class pantalla_bolsa_2
    Inherits System.Windows.Forms.Form

    Public Sub calculo_Ventas(ByVal id As String, ByVal precio_act As String, ByVal pr_min As String,
                             ByVal pr_max As String, ByVal min_ven As String, ByVal max_ven As String, ByVal cant_var As String,
                             ByVal tiempo As String)
        ' An empty id returns before any connection is touched.
        If id = "" Then Exit Sub
        ' The connection is closed first so the following Open starts from a closed state,
        ' whatever an earlier caller left it in.
        If Not Form1.dbCon2 Is Nothing Then
            Form1.dbCon2.Close()
        End If
        Form1.dbCon2.Open()
        Dim contador As Integer
        Dim sTiempo As String
        Dim fecha1 As Date
        Dim fecha2 As Date

        'cuantos numeros del mismo
        Dim cmd2 As New MySql.Data.MySqlClient.MySqlCommand
        cmd2.Connection = Form1.dbCon2

        Dim ayer As Date = Now.Date
        ayer = ayer.AddDays(-1)
        Dim fecha_inicio As String = Format(ayer, "yyyy-MM-dd")
        Dim fecha_final As String = Format(Now.Date, "yyyy-MM-dd")

        ' The date range covers yesterday and today, so shortly after midnight the previous
        ' evening's tickets are still read; the finer cut by tiempo happens in the loop.
        cmd2.CommandText = "SELECT * FROM `L_TICKETS` WHERE (cod_art =@cod_art) and (local =@local) " & " and (fecha between @fecha_inicio And @fecha_final) "
        cmd2.Parameters.AddWithValue("@cod_art", id)
        cmd2.Parameters.AddWithValue("@local", TPV.Nlocal.Text)
        cmd2.Parameters.AddWithValue("@fecha_inicio", fecha_inicio)
        cmd2.Parameters.AddWithValue("@fecha_final", fecha_final)
        cmd2.CommandType = CommandType.Text
        Dim reader2 As IDataReader
        Dim subir As String
        Try
            reader2 = cmd2.ExecuteReader()
            Do While reader2.Read()
                ' The ticket's date and hora columns are joined into one moment and measured
                ' against now; only tickets whose elapsed value from Form1.sTiempo_minutos is at
                ' most tiempo add their num_art to contador.
                fecha1 = reader2("fecha") & " " & reader2("hora")
                fecha2 = Now.Date & " " & Now.TimeOfDay.ToString
                sTiempo = Form1.sTiempo_minutos(fecha1, fecha2)

                If Int(sTiempo) <= Int(tiempo) Then
                    Try
                        ' A num_art that fails to convert is skipped instead of aborting the
                        ' count.
                        contador += Int(reader2("num_art"))
                    Catch
                    End Try
                End If
            Loop
            Form1.dbCon2.Close()

            ' Low sales lower the price but not below pr_min: with precio_act 2.50, cant_var 0.20,
            ' pr_min 2.40 and contador 3 against min_ven 5, 2.30 is raised to 2.40 and subir
            ' becomes "b".
            If contador <= Int(min_ven) Then
                precio_act = CDbl(precio_act) - CDbl(cant_var)
                If CDbl(precio_act) < CDbl(pr_min) Then
                    precio_act = pr_min
                End If

                subir = "b"
            End If
            ' High sales raise the price by cant_var, capped at pr_max, and set subir to "s"; this
            ' check runs after the low-sales one on the possibly changed price.
            If contador >= Int(max_ven) Then
                precio_act = CDbl(precio_act) + CDbl(cant_var)
                If CDbl(precio_act) > CDbl(pr_max) Then
                    precio_act = pr_max
                End If

                subir = "s"
            End If

            If Not Form1.dbCon2 Is Nothing Then
                Form1.dbCon2.Close()
            End If
            Form1.dbCon2.Open()

            Dim SQL2 As String = "uPDAte ARTICULOS set pb_imp_vari_s_b =@subir, pb_imp_vari = @precio_act Where ID = @id"
            Dim cmd3 As New MySql.Data.MySqlClient.MySqlCommand
            cmd3.CommandText = SQL2
            ' When contador lies strictly between min_ven and max_ven, subir stays Nothing, so an
            ' empty string is stored and precio_act is written back unchanged.
            cmd3.Parameters.AddWithValue("@subir", If(subir, ""))
            cmd3.Parameters.AddWithValue("@precio_act", If(precio_act, ""))
            cmd3.Parameters.AddWithValue("@id", id)
            cmd3.CommandType = CommandType.Text
            cmd3.Connection = Form1.dbCon2
            cmd3.ExecuteNonQuery()

            Form1.dbCon2.Close()

        Catch ex As Exception
            ' Failures in the query, the conversions or the update are logged with the article id,
            ' so no exception leaves this method.
            Form1.insertar_notificacion("ERROR EN CALCULO VENTAS " & id & " " & ex.ToString)
        End Try

    End Sub

    Private Sub Timer3_Tick(sender As System.Object, e As System.EventArgs) Handles Timer3.Tick
        Try
            ' numero_imagen steps from 0 to 3 through pc1 to pc4 and wraps to 0; an out-of-range
            ' value only resets, and the first image appears on the next tick.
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

    Private Sub Timer4_Tick(sender As System.Object, e As System.EventArgs) Handles Timer4.Tick
        Try
            Dim resta_en_segundos As Integer
            ' Zero or positive once Now has reached hora1, which ends the countdown.
            resta_en_segundos = DateDiff(DateInterval.Second, hora1, Now)

            ' Ending crack mode clears the setting, stores "0" through UPDATE_CONFIGURACION, swaps
            ' Timer5 for Timer3, restores the status bar colours and resets seg_crack, CUENTA and
            ' la_revisando.
            If resta_en_segundos >= 0 Then
                'acaba el tiempo y se apaga esta funcionalidad
                My.Settings.en_Crack = "0"

                Form1.UPDATE_CONFIGURACION("0", 31)

                Timer4.Enabled = False
                Timer3.Enabled = True
                Timer5.Enabled = False
                StatusStrip1.BackColor = Color.Black
                ToolStripStatusLabel2.ForeColor = Color.White
                FECHA_HORA.ForeColor = Color.White
                Panel10.Visible = False
                seg_crack = 0 'pongo a cero para los siguientes encendidos
                CUENTA = 9
                la_revisando = False

            Else

                Try
                    Panel10.Visible = True
                    hora2 = Now
                    ' Shows the remaining minutes and seconds: with hora1 2 min 30 s ahead, tiempo
                    ' is "-2" and becomes "2". nuevafecha is hora1 less 2 minutes, so tiempo_seg
                    ' is "30", and after padding the label reads "02:30".
                    Dim tiempo As String = DateDiff(DateInterval.Minute, hora1, hora2)
                    tiempo = Replace(tiempo, "-", "")

                    Dim nuevafecha As Date = hora1.AddMinutes(-tiempo)
                    Dim tiempo_seg As String = DateDiff(DateInterval.Second, nuevafecha, hora2)
                    tiempo_seg = Replace(tiempo_seg, "-", "")

                    Do While Len(tiempo) < 2
                        tiempo = "0" & tiempo
                    Loop
                    Do While Len(tiempo_seg) < 2
                        tiempo_seg = "0" & tiempo_seg
                    Loop

                    ' The colour darkens to dark red and then red during the last two minutes.
                    If tiempo = "01" Then
                        HORA_CRACK.ForeColor = Color.DarkRed
                    ElseIf tiempo = "00" Then
                        HORA_CRACK.ForeColor = Color.Red
                    Else
                        HORA_CRACK.ForeColor = Color.Black
                    End If

                    HORA_CRACK.Text = tiempo & ":" & tiempo_seg

                Catch ex As Exception
                    Form1.insertar_notificacion("ERROR EN TIMER 4 CRACK " & ex.ToString & " Seg. " & seg_crack)
                End Try
                ' seg_crack counts countdown ticks and appears in the error notifications.
                seg_crack += 1
            End If
        Catch ex As Exception

            Form1.insertar_notificacion("Error en Timer 4 fuera - crack & " & ex.ToString & " Seg. " & seg_crack)
        End Try
    End Sub


    Private Sub Timer5_Tick(sender As System.Object, e As System.EventArgs) Handles Timer5.Tick
        ' Rotates the header like Timer3, but with the crash images pcr1 to pcr4 and its own
        ' counter.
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
End Class
