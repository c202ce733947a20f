' Renders a one-page cash-closing slip for the session in sesion_arqueo, using GDI+ text calls
' inside a PrintPage-style handler. Figures already shown in the form's text boxes fill a fixed
' header. Three MySQL reads on the shared Form1.dbCon add an hourly sales table, the session's
' cash movements and the balance of every client. My.Settings chooses the language ("1" Spanish,
' "2" French, "3" English, anything else Spanish), and a value of "1" turns each optional section
' on. Below the header, one Integer cursor, posY_li, places each line. Each database section
' closes the connection when it finishes, and the next section reopens it.
Imports MySql.Data.MySqlClient

Imports System.Drawing.Printing
Imports System.Math
Imports System.Drawing.Image
Imports System.Security.Cryptography

Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the whole slip in a single call. The header goes at fixed coordinates: x=10, with y
    ''' starting at 20 and growing in steps of 15, without regard to e.MarginBounds. Everything
    ''' after the header is placed by posY_li. Many label values are read straight from the form's
    ''' text boxes with CDbl or Int. A box holding non-numeric text throws InvalidCastException, and
    ''' that stops the drawing partway through.
    ''' </summary>
    Private Sub prt_PrintArqueo(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        Dim posY As Single = e.MarginBounds.Top
        Dim posX As Single = e.MarginBounds.Left
        ' font7 is 8-point Arial and is used for the body text. font9 is bold and used for the
        ' title, and peque is 5-point and used for the client list and footer. All three are
        ' created for each page and disposed at the end of the method.
        Dim font7 As New Font("Arial", 8, FontStyle.Regular)
        ' The session text is read once for the title. The same sesion_arqueo box is bound again
        ' as @sesion in the ticket query and the cash-movement query, so the heading and the
        ' queried rows always refer to the same session value.
        Dim sesion As String = sesion_arqueo.Text
        Dim med As Single = font7.GetHeight(e.Graphics) ' med = medida para incrementar las lineas en el lugar correcto
        Dim font9 As New Font("Arial", 9, FontStyle.Bold)
        Dim peque As New Font("Arial", 5, FontStyle.Regular)

        ' The language value only changes the wording. Cases "1" and Else draw the same Spanish
        ' lines at the same y positions, so a language value that is missing or unknown falls back
        ' to Spanish.
        Select Case My.Settings.idioma

            Case "1"   ' español
                e.Graphics.DrawString("Arqueo de Sesion Nº" & sesion, font9, Brushes.Black, 10, 20)
                posY = posY + font9.GetHeight(e.Graphics)
                posY = posY + med
                ' When nom_loc_arq is "1", the name from Form1.Local is added between the shop
                ' number and the TPV number. Only the two Spanish branches test this setting; the
                ' French and English branches always print the short form.
                If My.Settings.nom_loc_arq <> "1" Then
                    e.Graphics.DrawString("Local Nº " & Nlocal.Text & " - TPV Nº " & Ntpv.Text, font7, Brushes.Black, 10, 35)
                Else
                    e.Graphics.DrawString("Local Nº " & Nlocal.Text & " " & Form1.Local.Text & " - TPV Nº " & Ntpv.Text, font7, Brushes.Black, 10, 35)
                End If
                posY = posY + med
                e.Graphics.DrawString("Fecha = " & Now.ToString, font7, Brushes.Black, 10, 50)
                posY = posY + med
                e.Graphics.DrawString("EMPRESA = " & nempresa.Text, font7, Brushes.Black, 10, 65)
                posY = posY + med
                e.Graphics.DrawString("NIF = " & nif.Text, font7, Brushes.Black, 10, 80)
                posY = posY + med
                e.Graphics.DrawString(direccion.Text, font7, Brushes.Black, 10, 95)
                posY = posY + med
                e.Graphics.DrawString("Telefono = " & telefono.Text, font7, Brushes.Black, 10, 110)
                posY = posY + med
                e.Graphics.DrawString("Realizado por = " & Nvend.Text, font7, Brushes.Black, 10, 125)
                posY = posY + med
                ' Invoice and ticket counts are printed as raw text. The monetary amounts on the
                ' following lines go through Form1.poner_ceros_importes, so only the amounts get
                ' its formatting.
                e.Graphics.DrawString("Total FACTURAS = " & totfact.Text, font7, Brushes.Black, 10, 140)
                posY = posY + med
                e.Graphics.DrawString("Total TICKETS = " & totti.Text, font7, Brushes.Black, 10, 155)
                e.Graphics.DrawString("Total Ventas Contado = " & Form1.poner_ceros_importes(totvc.Text), font7, Brushes.Black, 10, 170)
                e.Graphics.DrawString("Total Ventas Tarjeta Credito = " & Form1.poner_ceros_importes(totc.Text), font7, Brushes.Black, 10, 185)
                ' The loyalty total is computed here, not read from a box: the card and
                ' fingerprint totals are converted with CDbl under the current culture and added.
                ' For example, "20,50" plus "10" gives 30.5 on a comma-decimal system. The two
                ' "->" lines that follow print the parts of this sum.
                e.Graphics.DrawString("Total Ventas Fidelizacion = " & Form1.poner_ceros_importes(CDbl(totvt.Text) + CDbl(totvh.Text)), font7, Brushes.Black, 10, 200)
                e.Graphics.DrawString("-> Total Ventas Tarjeta = " & Form1.poner_ceros_importes(totvt.Text), font7, Brushes.Black, 10, 215)
                e.Graphics.DrawString("-> Total Ventas Huella = " & Form1.poner_ceros_importes(totvh.Text), font7, Brushes.Black, 10, 230)
                ' Unlike the other branches, this Spanish branch has no credit-card reload
                ' (totrtc) line. Free reloads and invitations therefore sit at y=275 and y=290,
                ' and its last header line ends at 290 instead of 305.
                e.Graphics.DrawString("Total Ventas Saldo Regalo = " & Form1.poner_ceros_importes(tot_sal_reg.Text), font7, Brushes.Black, 10, 245)
                e.Graphics.DrawString("Total Recargas = " & Form1.poner_ceros_importes(totr.Text), font7, Brushes.Black, 10, 260)
                e.Graphics.DrawString("Total Recargas Gratuitas= " & Form1.poner_ceros_importes(totrg.Text), font7, Brushes.Black, 10, 275)
                e.Graphics.DrawString("Total Invitaciones = " & Form1.poner_ceros_importes(toti.Text), font7, Brushes.Black, 10, 290)

            Case "2"  'francés
                ' The French branch keeps the Spanish layout but has no local-name option. It adds
                ' the totrtc reload line at y=275, which moves free reloads and invitations down
                ' to y=290 and y=305.
                e.Graphics.DrawString("Quotidien fermeture nombre: " & sesion, font9, Brushes.Black, 10, 20)
                posY = posY + font9.GetHeight(e.Graphics)
                posY = posY + med
                e.Graphics.DrawString("Local Nombre: " & Nlocal.Text & " - TPV Nº " & Ntpv.Text, font7, Brushes.Black, 10, 35)
                posY = posY + med
                e.Graphics.DrawString("Date: " & Now.ToString, font7, Brushes.Black, 10, 50)
                posY = posY + med
                e.Graphics.DrawString("Société: " & nempresa.Text, font7, Brushes.Black, 10, 65)
                posY = posY + med
                e.Graphics.DrawString("Document d'identité: " & nif.Text, font7, Brushes.Black, 10, 80)
                posY = posY + med
                e.Graphics.DrawString(direccion.Text, font7, Brushes.Black, 10, 95)
                posY = posY + med
                e.Graphics.DrawString("Telephone: " & telefono.Text, font7, Brushes.Black, 10, 110)
                posY = posY + med
                e.Graphics.DrawString("Vendeur: " & Nvend.Text, font7, Brushes.Black, 10, 125)
                posY = posY + med
                e.Graphics.DrawString("Total des factures: " & totfact.Text, font7, Brushes.Black, 10, 140)
                posY = posY + med
                e.Graphics.DrawString("Total de billets = " & totti.Text, font7, Brushes.Black, 10, 155)
                e.Graphics.DrawString("Total des ventes au comptant: " & Form1.poner_ceros_importes(totvc.Text), font7, Brushes.Black, 10, 170)
                e.Graphics.DrawString("Total des ventes carte de crédit: " & Form1.poner_ceros_importes(totc.Text), font7, Brushes.Black, 10, 185)
                e.Graphics.DrawString("Total des ventes de fidélisation: " & Form1.poner_ceros_importes(CDbl(totvt.Text) + CDbl(totvh.Text)), font7, Brushes.Black, 10, 200)
                e.Graphics.DrawString("-> Total ventes de carte: " & Form1.poner_ceros_importes(totvt.Text), font7, Brushes.Black, 10, 215)
                e.Graphics.DrawString("-> Total ventes avec empreintes digitales: " & Form1.poner_ceros_importes(totvh.Text), font7, Brushes.Black, 10, 230)
                e.Graphics.DrawString("-> Total Ventes Saldo Regalo = " & Form1.poner_ceros_importes(tot_sal_reg.Text), font7, Brushes.Black, 10, 245)
                e.Graphics.DrawString("Recharge totales: " & Form1.poner_ceros_importes(totr.Text), font7, Brushes.Black, 10, 260)
                ' The card-reload amount comes from totrtc, a separate box from totr. This line is
                ' what pushes the French header one step lower than the Spanish branch "1".
                e.Graphics.DrawString("Recharge totales TC " & Form1.poner_ceros_importes(totrtc.Text), font7, Brushes.Black, 10, 275)
                e.Graphics.DrawString("Total Recargas Gratuitas= " & Form1.poner_ceros_importes(totrg.Text), font7, Brushes.Black, 10, 290)
                e.Graphics.DrawString("Total Invitaciones = " & Form1.poner_ceros_importes(toti.Text), font7, Brushes.Black, 10, 305)

            Case "3"
                ' The English branch uses the same coordinates as the French one. Its last two
                ' labels stay in Spanish, as written.
                e.Graphics.DrawString("Daily cash closing: " & sesion, font9, Brushes.Black, 10, 20)
                posY = posY + font9.GetHeight(e.Graphics)
                posY = posY + med
                e.Graphics.DrawString("Shop No.: " & Nlocal.Text & " - POS No.:" & Ntpv.Text, font7, Brushes.Black, 10, 35)
                posY = posY + med
                e.Graphics.DrawString("Date: " & Now.ToString, font7, Brushes.Black, 10, 50)
                posY = posY + med
                e.Graphics.DrawString("Company: " & nempresa.Text, font7, Brushes.Black, 10, 65)
                posY = posY + med
                e.Graphics.DrawString("IDentify Card: " & nif.Text, font7, Brushes.Black, 10, 80)
                posY = posY + med
                e.Graphics.DrawString(direccion.Text, font7, Brushes.Black, 10, 95)
                posY = posY + med
                e.Graphics.DrawString("Phone: " & telefono.Text, font7, Brushes.Black, 10, 110)
                posY = posY + med
                e.Graphics.DrawString("Made by: " & Nvend.Text, font7, Brushes.Black, 10, 125)
                posY = posY + med
                e.Graphics.DrawString("Total Invoices: " & totfact.Text, font7, Brushes.Black, 10, 140)
                posY = posY + med
                e.Graphics.DrawString("Total TICKETS: " & totti.Text, font7, Brushes.Black, 10, 155)
                e.Graphics.DrawString("Total Cash Sales: " & Form1.poner_ceros_importes(totvc.Text), font7, Brushes.Black, 10, 170)
                e.Graphics.DrawString("Credit Card Sales Total: " & Form1.poner_ceros_importes(totc.Text), font7, Brushes.Black, 10, 185)
                e.Graphics.DrawString("Total Sales Loyalty: " & Form1.poner_ceros_importes(CDbl(totvt.Text) + CDbl(totvh.Text)), font7, Brushes.Black, 10, 200)
                e.Graphics.DrawString("-> Card Sales Total: " & Form1.poner_ceros_importes(totvt.Text), font7, Brushes.Black, 10, 215)
                e.Graphics.DrawString("-> Total Sales Fingerprint: " & Form1.poner_ceros_importes(totvh.Text), font7, Brushes.Black, 10, 230)
                e.Graphics.DrawString("-> Total Sales Free = " & Form1.poner_ceros_importes(tot_sal_reg.Text), font7, Brushes.Black, 10, 245)
                e.Graphics.DrawString("Total Reloads: " & Form1.poner_ceros_importes(totr.Text), font7, Brushes.Black, 10, 260)
                e.Graphics.DrawString("Total Reloads Credit card: " & Form1.poner_ceros_importes(totrtc.Text), font7, Brushes.Black, 10, 275)
                e.Graphics.DrawString("Total Recargas Gratuitas= " & Form1.poner_ceros_importes(totrg.Text), font7, Brushes.Black, 10, 290)
                e.Graphics.DrawString("Total Invitaciones = " & Form1.poner_ceros_importes(toti.Text), font7, Brushes.Black, 10, 305)

            ' The fallback branch matches case "1" in the top part, including the nom_loc_arq
            ' check. Its reload section differs: it labels totr as cash reloads and adds the
            ' totrtc line, so it also ends at y=305.
            Case Else   ' español
                e.Graphics.DrawString("Arqueo de Sesion Nº" & sesion, font9, Brushes.Black, 10, 20)
                posY = posY + font9.GetHeight(e.Graphics)
                posY = posY + med
                If My.Settings.nom_loc_arq <> "1" Then
                    e.Graphics.DrawString("Local Nº " & Nlocal.Text & " - TPV Nº " & Ntpv.Text, font7, Brushes.Black, 10, 35)
                Else
                    e.Graphics.DrawString("Local Nº " & Nlocal.Text & " " & Form1.Local.Text & " - TPV Nº " & Ntpv.Text, font7, Brushes.Black, 10, 35)
                End If
                posY = posY + med
                e.Graphics.DrawString("Fecha = " & Now.ToString, font7, Brushes.Black, 10, 50)
                posY = posY + med
                e.Graphics.DrawString("EMPRESA = " & nempresa.Text, font7, Brushes.Black, 10, 65)
                posY = posY + med
                e.Graphics.DrawString("NIF = " & nif.Text, font7, Brushes.Black, 10, 80)
                posY = posY + med
                e.Graphics.DrawString(direccion.Text, font7, Brushes.Black, 10, 95)
                posY = posY + med
                e.Graphics.DrawString("Telefono = " & telefono.Text, font7, Brushes.Black, 10, 110)
                posY = posY + med
                e.Graphics.DrawString("Realizado por = " & Nvend.Text, font7, Brushes.Black, 10, 125)
                posY = posY + med
                e.Graphics.DrawString("Total FACTURAS = " & totfact.Text, font7, Brushes.Black, 10, 140)
                posY = posY + med
                e.Graphics.DrawString("Total TICKETS = " & totti.Text, font7, Brushes.Black, 10, 155)
                e.Graphics.DrawString("Total Ventas Contado = " & Form1.poner_ceros_importes(totvc.Text), font7, Brushes.Black, 10, 170)
                e.Graphics.DrawString("Total Ventas Tarjeta Credito = " & Form1.poner_ceros_importes(totc.Text), font7, Brushes.Black, 10, 185)
                e.Graphics.DrawString("Total Ventas Fidelizacion = " & Form1.poner_ceros_importes(CDbl(totvt.Text) + CDbl(totvh.Text)), font7, Brushes.Black, 10, 200)
                e.Graphics.DrawString("-> Total Ventas Tarjeta = " & Form1.poner_ceros_importes(totvt.Text), font7, Brushes.Black, 10, 215)
                e.Graphics.DrawString("-> Total Ventas Huella = " & Form1.poner_ceros_importes(totvh.Text), font7, Brushes.Black, 10, 230)
                e.Graphics.DrawString("-> Total Ventas Saldo Regalo = " & Form1.poner_ceros_importes(tot_sal_reg.Text), font7, Brushes.Black, 10, 245)
                e.Graphics.DrawString("Total Recargas Metalico= " & Form1.poner_ceros_importes(totr.Text), font7, Brushes.Black, 10, 260)
                e.Graphics.DrawString("Total Recargas TC= " & Form1.poner_ceros_importes(totrtc.Text), font7, Brushes.Black, 10, 275)
                e.Graphics.DrawString("Total Recargas Gratuitas= " & Form1.poner_ceros_importes(totrg.Text), font7, Brushes.Black, 10, 290)
                e.Graphics.DrawString("Total Invitaciones = " & Form1.poner_ceros_importes(toti.Text), font7, Brushes.Black, 10, 305)
        End Select
        'enumerar las ventas realizadas por tramo de hora.
        Dim posY_li As Integer = 335
        ' =======================================================================================================
        Dim Fecha As String = Format(Now.Date, "yyyy/MM/dd")
        ' Any existing connection is closed first so the Open below starts from a closed state. If
        ' dbCon is Nothing, the Open call throws NullReferenceException, and the Catch then falls
        ' through to Form1.Conexion().
        If Form1.dbCon Is Nothing Then
        Else
            Form1.dbCon.Close()
        End If
        ' Any exception while opening, not only a MySqlException, sends control to
        ' Form1.Conexion(). The code after this point assumes dbCon is usable once either path has
        ' run.
        Try
            Form1.dbCon.Open()
        Catch ex As Exception
            Form1.Conexion()
        End Try

        Try

        Catch myerror As MySqlException
            ' MySQL errors are reported three ways: a message box, a notification through
            ' Form1.insertar_notificacion, and the text passed to Form1.gestion_de_error.
            MsgBox(myerror.Message.ToString)
            Form1.insertar_notificacion(" Error " & myerror.Message.ToString)
            Dim error_p As String = myerror.Message.ToString
            Form1.gestion_de_error(error_p)
            Dim correcto As Boolean = False
        End Try
        ' *********************   tabla de registros del arqueo en la tabla de tickets *************************
        Dim consulta_tir As MySqlCommand
        Dim registros_tir As MySqlDataReader
        Dim tabla_tir As String = "TICKETS"
        Dim cabeceras_tir As String
        ' ====================================================================================================================

        cabeceras_tir = "*"
        consulta_tir = New MySqlCommand()
        Dim total_tir As New MySqlCommand()
        consulta_tir.Connection = Form1.dbCon
        ' The query selects every column of TICKETS for this session, excluding cancelled rows.
        ' Rows whose anulado is NULL are also left out, because NULL <> '1' is not true in SQL.
        ' The table name and column list are joined from local constants; only the session is sent
        ' as a parameter.
        consulta_tir.CommandText = "SELECT " & cabeceras_tir & " FROM " & tabla_tir & " where (sesion = @sesion) and ( anulado <> '1');"
        consulta_tir.CommandType = CommandType.Text
        ' AddWithValue binds the session as the string from the text box, so the comparison with
        ' the sesion column happens on the server side.
        consulta_tir.Parameters.AddWithValue("@sesion", sesion_arqueo.Text)
        Try

        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            Form1.insertar_notificacion(" Error " & myerror.Message.ToString)
            Dim error_p As String = myerror.Message.ToString
            Form1.gestion_de_error(error_p)
        End Try

        ' total_tramos receives the sum of the 24 hourly buckets after the loop. It is later used
        ' both for the "total by slot" line and as the numerator of the average ticket.
        Dim total_tramos As Double
        ' t1 to t24 hold the importe_total sums for each hour of the day, shifted by one: t1 holds
        ' hour 0 (00:00-00:59) and t24 holds hour 23. VB starts them at 0.
        Dim t1 As Double
        Dim t2 As Double
        Dim t3 As Double
        Dim t4 As Double
        Dim t5 As Double
        Dim t6 As Double
        Dim t7 As Double
        Dim t8 As Double
        Dim t9 As Double
        Dim t10 As Double
        Dim t11 As Double
        Dim t12 As Double
        Dim t13 As Double
        Dim t14 As Double
        Dim t15 As Double
        Dim t16 As Double
        Dim t17 As Double
        Dim t18 As Double
        Dim t19 As Double
        Dim t20 As Double
        Dim t21 As Double
        Dim t22 As Double
        Dim t23 As Double
        Dim t24 As Double
        ' c1 to c24 count tickets in the same 24 buckets, so c15 is the number of tickets whose
        ' hour is 14.
        Dim c1 As Integer = 0
        Dim c2 As Integer = 0
        Dim c3 As Integer = 0
        Dim c4 As Integer = 0
        Dim c5 As Integer = 0
        Dim c6 As Integer = 0
        Dim c7 As Integer = 0
        Dim c8 As Integer = 0
        Dim c9 As Integer = 0
        Dim c10 As Integer = 0
        Dim c11 As Integer = 0
        Dim c12 As Integer = 0
        Dim c13 As Integer = 0
        Dim c14 As Integer = 0
        Dim c15 As Integer = 0
        Dim c16 As Integer = 0
        Dim c17 As Integer = 0
        Dim c18 As Integer = 0
        Dim c19 As Integer = 0
        Dim c20 As Integer = 0
        Dim c21 As Integer = 0
        Dim c22 As Integer = 0
        Dim c23 As Integer = 0
        Dim c24 As Integer = 0

        ' Only the Hour part of this value is used, so the date stored in the "hora" column has no
        ' effect on the bucket.
        Dim fecha_in As DateTime

        ' The reader holds Form1.dbCon until it is closed after the loop. No other command can run
        ' on that connection while the rows are being read.
        registros_tir = consulta_tir.ExecuteReader

        While registros_tir.Read()

            Try
                ' If reading "hora" fails, the message is shown and the row is skipped, so the
                ' ticket is not added to any hour's bucket below.
                fecha_in = registros_tir.Item("hora")

            Catch mErr As Exception
                Form1.Msg_temp(5, "Error de CONFIGURACION de fecha/hora. ", mErr.ToString, 2)
                Continue While
            End Try


            ' Hour is between 0 and 23, so every row that gets past the Try falls into exactly one
            ' case. For example, a ticket with hora 14:35 and importe_total 12,50 adds 12.5 to t15
            ' and 1 to c15, and later prints on the "14:00 a 14:59" row. A DBNull importe_total
            ' makes CDbl throw InvalidCastException, which is outside the Try.
            Select Case fecha_in.Hour
                Case 0
                    t1 = t1 + (CDbl(registros_tir.Item("importe_total")))
                    c1 = c1 + 1
                Case 1
                    t2 = t2 + (CDbl(registros_tir.Item("importe_total")))
                    c2 = c2 + 1
                Case 2
                    t3 = t3 + (CDbl(registros_tir.Item("importe_total")))
                    c3 = c3 + 1
                Case 3
                    t4 = t4 + (CDbl(registros_tir.Item("importe_total")))
                    c4 = c4 + 1
                Case 4
                    t5 = t5 + (CDbl(registros_tir.Item("importe_total")))
                    c5 = c5 + 1
                Case 5
                    t6 = t6 + (CDbl(registros_tir.Item("importe_total")))
                    c6 = c6 + 1
                Case 6
                    t7 = t7 + (CDbl(registros_tir.Item("importe_total")))
                    c7 = c7 + 1
                Case 7
                    t8 = t8 + (CDbl(registros_tir.Item("importe_total")))
                    c8 = c8 + 1
                Case 8
                    t9 = t9 + (CDbl(registros_tir.Item("importe_total")))
                    c9 = c9 + 1
                Case 9
                    t10 = t10 + (CDbl(registros_tir.Item("importe_total")))
                    c10 = c10 + 1
                Case 10
                    t11 = t11 + (CDbl(registros_tir.Item("importe_total")))
                    c11 = c11 + 1
                Case 11
                    t12 = t12 + (CDbl(registros_tir.Item("importe_total")))
                    c12 = c12 + 1
                Case 12
                    t13 = t13 + (CDbl(registros_tir.Item("importe_total")))
                    c13 = c13 + 1
                Case 13
                    t14 = t14 + (CDbl(registros_tir.Item("importe_total")))
                    c14 = c14 + 1
                Case 14
                    t15 = t15 + (CDbl(registros_tir.Item("importe_total")))
                    c15 = c15 + 1
                Case 15
                    t16 = t16 + (CDbl(registros_tir.Item("importe_total")))
                    c16 = c16 + 1
                Case 16
                    t17 = t17 + (CDbl(registros_tir.Item("importe_total")))
                    c17 = c17 + 1
                Case 17
                    t18 = t18 + (CDbl(registros_tir.Item("importe_total")))
                    c18 = c18 + 1
                Case 18
                    t19 = t19 + (CDbl(registros_tir.Item("importe_total")))
                    c19 = c19 + 1
                Case 19
                    t20 = t20 + (CDbl(registros_tir.Item("importe_total")))
                    c20 = c20 + 1
                Case 20
                    t21 = t21 + (CDbl(registros_tir.Item("importe_total")))
                    c21 = c21 + 1
                Case 21
                    t22 = t22 + (CDbl(registros_tir.Item("importe_total")))
                    c22 = c22 + 1
                Case 22
                    t23 = t23 + (CDbl(registros_tir.Item("importe_total")))
                    c23 = c23 + 1
                Case 23
                    t24 = t24 + (CDbl(registros_tir.Item("importe_total")))
                    c24 = c24 + 1
            End Select
        End While

        ' The reader is closed before the connection it uses. The connection is then left closed,
        ' which is why later sections open it again.
        registros_tir.Close()
        Form1.dbCon.Close()

        ' The hourly table header puts the slot and amount label at x=10 and the ticket-count
        ' label at x=180. The counts themselves are drawn at x=200, below and slightly to the
        ' right of their label.
        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString("Tramo Horario          Importe", font7, Brushes.Black, 10, posY_li)
                e.Graphics.DrawString("Nº TICKETS", font7, Brushes.Black, 180, posY_li)
            Case "2"
                e.Graphics.DrawString("L'intervalle de temps   Montant", font7, Brushes.Black, 10, posY_li)
                e.Graphics.DrawString("Nº TICKETS", font7, Brushes.Black, 180, posY_li)

            Case "3"
                e.Graphics.DrawString("Tranche Hours           Amount", font7, Brushes.Black, 10, posY_li)
                e.Graphics.DrawString("Ticket No.", font7, Brushes.Black, 180, posY_li)

            Case Else
                e.Graphics.DrawString("Tramo Horario          Importe", font7, Brushes.Black, 10, posY_li)
                e.Graphics.DrawString("Nº TICKETS", font7, Brushes.Black, 180, posY_li)
        End Select

        ' The first hourly row goes 25 units below the header, at y=360.
        posY_li = posY_li + 25

        ' A row is drawn only when the hour's total is above zero. Hours with no tickets, or whose
        ' amounts net to zero or less, leave no row and no gap. For example, tickets only at 09
        ' and 14 give rows at y=360 and y=375.
        If t1 > 0 Then
            e.Graphics.DrawString("00:00 a 00:59           " & Form1.poner_ceros_importes(CStr(t1)), font7, Brushes.Black, 10, posY_li)
            e.Graphics.DrawString(CStr(c1), font7, Brushes.Black, 200, posY_li)
            posY_li = posY_li + 15
        Else

        End If
        If t2 > 0 Then
            e.Graphics.DrawString("01:00 a 01:59           " & Form1.poner_ceros_importes(CStr(t2)), font7, Brushes.Black, 10, posY_li)
            e.Graphics.DrawString(CStr(c2), font7, Brushes.Black, 200, posY_li)
            posY_li = posY_li + 15
        Else

        End If
        If t3 > 0 Then
            e.Graphics.DrawString("02:00 a 02:59           " & Form1.poner_ceros_importes(CStr(t3)), font7, Brushes.Black, 10, posY_li)
            e.Graphics.DrawString(CStr(c3), font7, Brushes.Black, 200, posY_li)
            posY_li = posY_li + 15
        Else

        End If
        If t4 > 0 Then
            e.Graphics.DrawString("03:00 a 03:59           " & Form1.poner_ceros_importes(CStr(t4)), font7, Brushes.Black, 10, posY_li)
            e.Graphics.DrawString(CStr(c4), font7, Brushes.Black, 200, posY_li)
            posY_li = posY_li + 15
        Else

        End If

        If t5 > 0 Then
            e.Graphics.DrawString("04:00 a 04:59           " & Form1.poner_ceros_importes(CStr(t5)), font7, Brushes.Black, 10, posY_li)
            e.Graphics.DrawString(CStr(c5), font7, Brushes.Black, 200, posY_li)
            posY_li = posY_li + 15
        Else

        End If
        If t6 > 0 Then
            e.Graphics.DrawString("05:00 a 05:59           " & Form1.poner_ceros_importes(CStr(t6)), font7, Brushes.Black, 10, posY_li)
            e.Graphics.DrawString(CStr(c6), font7, Brushes.Black, 200, posY_li)
            posY_li = posY_li + 15
        Else

        End If
        If t7 > 0 Then
            e.Graphics.DrawString("06:00 a 06:59           " & Form1.poner_ceros_importes(CStr(t7)), font7, Brushes.Black, 10, posY_li)
            e.Graphics.DrawString(CStr(c7), font7, Brushes.Black, 200, posY_li)
            posY_li = posY_li + 15
        Else

        End If
        If t8 > 0 Then
            e.Graphics.DrawString("07:00 a 07:59           " & Form1.poner_ceros_importes(CStr(t8)), font7, Brushes.Black, 10, posY_li)
            e.Graphics.DrawString(CStr(c8), font7, Brushes.Black, 200, posY_li)
            posY_li = posY_li + 15
        Else

        End If
        If t9 > 0 Then
            e.Graphics.DrawString("08:00 a 08:59           " & Form1.poner_ceros_importes(CStr(t9)), font7, Brushes.Black, 10, posY_li)
            e.Graphics.DrawString(CStr(c9), font7, Brushes.Black, 200, posY_li)
            posY_li = posY_li + 15
        Else

        End If
        If t10 > 0 Then
            e.Graphics.DrawString("09:00 a 09:59           " & Form1.poner_ceros_importes(CStr(t10)), font7, Brushes.Black, 10, posY_li)
            e.Graphics.DrawString(CStr(c10), font7, Brushes.Black, 200, posY_li)
            posY_li = posY_li + 15
        Else

        End If
        If t11 > 0 Then
            e.Graphics.DrawString("10:00 a 10:59           " & Form1.poner_ceros_importes(CStr(t11)), font7, Brushes.Black, 10, posY_li)
            e.Graphics.DrawString(CStr(c11), font7, Brushes.Black, 200, posY_li)
            posY_li = posY_li + 15
        Else

        End If
        If t12 > 0 Then
            e.Graphics.DrawString("11:00 a 11:59           " & Form1.poner_ceros_importes(CStr(t12)), font7, Brushes.Black, 10, posY_li)
            e.Graphics.DrawString(CStr(c12), font7, Brushes.Black, 200, posY_li)
            posY_li = posY_li + 15
        Else

        End If
        If t13 > 0 Then
            e.Graphics.DrawString("12:00 a 12:59           " & Form1.poner_ceros_importes(CStr(t13)), font7, Brushes.Black, 10, posY_li)
            e.Graphics.DrawString(CStr(c13), font7, Brushes.Black, 200, posY_li)
            posY_li = posY_li + 15
        Else

        End If
        If t14 > 0 Then
            e.Graphics.DrawString("13:00 a 13:59           " & Form1.poner_ceros_importes(CStr(t14)), font7, Brushes.Black, 10, posY_li)
            e.Graphics.DrawString(CStr(c14), font7, Brushes.Black, 200, posY_li)
            posY_li = posY_li + 15
        Else

        End If
        If t15 > 0 Then
            e.Graphics.DrawString("14:00 a 14:59           " & Form1.poner_ceros_importes(CStr(t15)), font7, Brushes.Black, 10, posY_li)
            e.Graphics.DrawString(CStr(c15), font7, Brushes.Black, 200, posY_li)
            posY_li = posY_li + 15
        Else

        End If
        If t16 > 0 Then
            e.Graphics.DrawString("15:00 a 15:59           " & Form1.poner_ceros_importes(CStr(t16)), font7, Brushes.Black, 10, posY_li)
            e.Graphics.DrawString(CStr(c16), font7, Brushes.Black, 200, posY_li)
            posY_li = posY_li + 15
        Else

        End If
        If t17 > 0 Then
            e.Graphics.DrawString("16:00 a 16:59           " & Form1.poner_ceros_importes(CStr(t17)), font7, Brushes.Black, 10, posY_li)
            e.Graphics.DrawString(CStr(c17), font7, Brushes.Black, 200, posY_li)
            posY_li = posY_li + 15
        Else

        End If
        If t18 > 0 Then
            e.Graphics.DrawString("17:00 a 17:59           " & Form1.poner_ceros_importes(CStr(t18)), font7, Brushes.Black, 10, posY_li)
            e.Graphics.DrawString(CStr(c18), font7, Brushes.Black, 200, posY_li)
            posY_li = posY_li + 15
        Else

        End If
        If t19 > 0 Then
            e.Graphics.DrawString("18:00 a 18:59           " & Form1.poner_ceros_importes(CStr(t19)), font7, Brushes.Black, 10, posY_li)
            e.Graphics.DrawString(CStr(c19), font7, Brushes.Black, 200, posY_li)
            posY_li = posY_li + 15
        Else

        End If
        If t20 > 0 Then
            e.Graphics.DrawString("19:00 a 19:59           " & Form1.poner_ceros_importes(CStr(t20)), font7, Brushes.Black, 10, posY_li)
            e.Graphics.DrawString(CStr(c20), font7, Brushes.Black, 200, posY_li)
            posY_li = posY_li + 15
        Else

        End If
        If t21 > 0 Then
            e.Graphics.DrawString("20:00 a 20:59           " & Form1.poner_ceros_importes(CStr(t21)), font7, Brushes.Black, 10, posY_li)
            e.Graphics.DrawString(CStr(c21), font7, Brushes.Black, 200, posY_li)
            posY_li = posY_li + 15
        Else

        End If
        If t22 > 0 Then
            e.Graphics.DrawString("21:00 a 21:59           " & Form1.poner_ceros_importes(CStr(t22)), font7, Brushes.Black, 10, posY_li)
            e.Graphics.DrawString(CStr(c22), font7, Brushes.Black, 200, posY_li)
            posY_li = posY_li + 15
        Else

        End If
        If t23 > 0 Then
            e.Graphics.DrawString("22:00 a 22:59           " & Form1.poner_ceros_importes(CStr(t23)), font7, Brushes.Black, 10, posY_li)
            e.Graphics.DrawString(CStr(c23), font7, Brushes.Black, 200, posY_li)
            posY_li = posY_li + 15
        Else

        End If
        ' The last possible row is 23:00. When all 24 hours have sales, posY_li ends at 360 +
        ' 24×15 = 720.
        If t24 > 0 Then
            e.Graphics.DrawString("23:00 a 23:59           " & Form1.poner_ceros_importes(CStr(t24)), font7, Brushes.Black, 10, posY_li)
            e.Graphics.DrawString(CStr(c24), font7, Brushes.Black, 200, posY_li)
            posY_li = posY_li + 15
        Else

        End If
        ' An extra 15-unit gap separates the hourly rows from their total.
        posY_li = posY_li + 15
        ' The sum adds all 24 buckets, including ones with no printed row. A bucket with a
        ' negative total therefore lowers this figure without showing a line, and the printed
        ' total can differ from the sum of the visible rows.
        total_tramos = t1 + t2 + t3 + t4 + t5 + t6 + t7 + t8 + t9 + t10 + t11 + t12 + t13 + t14 + t15 + t16 + _
                        t17 + t18 + t19 + t20 + t21 + t22 + t23 + t24

        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString("Total Importes Tramos = " & Form1.poner_ceros_importes(total_tramos), font7, Brushes.Black, 10, posY_li)

            Case "2"
                e.Graphics.DrawString("Montants Total intervalles de temps: " & Form1.poner_ceros_importes(total_tramos), font7, Brushes.Black, 10, posY_li)

            Case "3"
                e.Graphics.DrawString("Total Amount Tranches: " & Form1.poner_ceros_importes(total_tramos), font7, Brushes.Black, 10, posY_li)

            Case Else
                e.Graphics.DrawString("Total Importes Tramos = " & Form1.poner_ceros_importes(total_tramos), font7, Brushes.Black, 10, posY_li)
        End Select

        posY_li = posY_li + 15
        Dim idioma As String

        ' When nom_sum_cont_y_rec is "1", a combined cash-plus-reloads line is printed. Its value
        ' is taken as-is from the sum_cont_rec box; it is not computed from the totals in this
        ' method.
        If My.Settings.nom_sum_cont_y_rec = "1" Then

            idioma = My.Settings.idioma
            Select Case idioma
                Case "1"
                    e.Graphics.DrawString("Total Ventas ( Contado + Recargas ) = " & Form1.poner_ceros_importes(sum_cont_rec.Text), font7, Brushes.Black, 10, posY_li)
                Case "2"
                    e.Graphics.DrawString("Total Ventes + Reloads: " & Form1.poner_ceros_importes(sum_cont_rec.Text), font7, Brushes.Black, 10, posY_li)
                Case "3"
                    e.Graphics.DrawString("Total Sales + Reloads: " & Form1.poner_ceros_importes(sum_cont_rec.Text), font7, Brushes.Black, 10, posY_li)
                Case Else
                    e.Graphics.DrawString("Total Ventas ( Contado + Recargas ) = " & Form1.poner_ceros_importes(sum_cont_rec.Text), font7, Brushes.Black, 10, posY_li)
            End Select


            posY_li = posY_li + 15
        End If

        ' When imp_mov_caja is "1", the session's cash entries are listed. The "MOVIMIENTOS de
        ' Caja:" heading is drawn in Spanish whatever the language setting.
        If My.Settings.imp_mov_caja = "1" Then
            'comprobar si hay apuntes o no
            posY_li = posY_li + 5
            e.Graphics.DrawString("MOVIMIENTOS de Caja:", font7, Brushes.Black, 10, posY_li)
            posY_li = posY_li + 15
            ' This is the same close-then-open pattern as the ticket query, needed because dbCon
            ' was closed once the hourly table was built.
            If Form1.dbCon Is Nothing Then
            Else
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
                Dim error_p As String = myerror.Message.ToString
                Form1.gestion_de_error(error_p)
                Dim correcto As Boolean = False
            End Try
            Dim consulta_apuntes As New MySqlCommand()
            consulta_apuntes.Connection = Form1.dbCon
            ' All columns of ANOTACIONES_DE_CAJA are read for the session, with the session bound
            ' as a parameter. No ORDER BY is given, so the listing follows whatever order the
            ' server returns.
            consulta_apuntes.CommandText = "SELECT * FROM ANOTACIONES_DE_CAJA where (Sesion = @sesion);"
            consulta_apuntes.CommandType = CommandType.Text
            consulta_apuntes.Parameters.AddWithValue("@sesion", sesion_arqueo.Text)
            Try

            Catch myerror As MySqlException
                MsgBox(myerror.Message.ToString)
                Form1.insertar_notificacion(" Error " & myerror.Message.ToString)
                Dim error_p As String = myerror.Message.ToString
                Form1.gestion_de_error(error_p)
            End Try
            Dim registros_apuntes As MySqlDataReader
            registros_apuntes = consulta_apuntes.ExecuteReader
            Dim Result As Object
            While registros_apuntes.Read()
                ' Each entry's description is drawn at x=10 and its amount at x=180 on the same
                ' line. The values are passed as returned by the reader, without
                ' poner_ceros_importes, so their decimals appear exactly as the database returns
                ' them.
                e.Graphics.DrawString(registros_apuntes.Item("descripcion"), font7, Brushes.Black, 10, posY_li)
                Result = registros_apuntes.Item("Tipo_Movimiento")
                ' The movement type sets the sign shown. "Entrada" adds a leading "+" (50 prints
                ' as "+50"), "Salida" adds "-", and any other type prints the bare amount.
                Select Case Result
                    Case Is = "Entrada"
                        e.Graphics.DrawString("+" & registros_apuntes.Item("importe"), font7, Brushes.Black, 180, posY_li)
                    Case Is = "Salida"
                        e.Graphics.DrawString("-" & registros_apuntes.Item("importe"), font7, Brushes.Black, 180, posY_li)
                    Case Else
                        e.Graphics.DrawString(registros_apuntes.Item("importe"), font7, Brushes.Black, 180, posY_li)
                End Select
                posY_li = posY_li + 15
            End While
            registros_apuntes = Nothing
            ' The connection is closed once every movement has been drawn. A 5-unit gap follows,
            ' so the next section starts clear of the list.
            Form1.dbCon.Close()
            posY_li = posY_li + 5
        End If


        'si arqueamos con saldo inicial de caja lo ponemos en el ticket para que no se desvirtue
        If anot_ini.TextBox1.Text <> "0" And anot_ini.TextBox1.Text <> "0,00" Then
            ' The opening cash balance is printed only when anot_ini's box holds neither "0" nor
            ' "0,00". Spacing here is 20 units instead of 15, leaving a wider gap before the
            ' counted-cash lines.
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("Saldo Caja = " & Form1.poner_ceros_importes(anot_ini.TextBox1.Text), font7, Brushes.Black, 10, posY_li)
                Case "2"
                    e.Graphics.DrawString("Solde du fonds: " & Form1.poner_ceros_importes(anot_ini.TextBox1.Text), font7, Brushes.Black, 10, posY_li)
                Case "3"
                    e.Graphics.DrawString("Cash Balance: " & Form1.poner_ceros_importes(anot_ini.TextBox1.Text), font7, Brushes.Black, 10, posY_li)

                Case Else
                    e.Graphics.DrawString("Saldo Caja = " & Form1.poner_ceros_importes(anot_ini.TextBox1.Text), font7, Brushes.Black, 10, posY_li)
            End Select
            posY_li = posY_li + 20
        Else
        End If


        ' These scan variables are declared outside the If, so decimales starts at 0 and bandera
        ' at False each time the page is drawn.
        Dim leng As Integer
        Dim j As Integer
        Dim letra_importe As String
        Dim result_f As String
        Dim decimales As Integer
        Dim bandera As Boolean

        'si usamos intro de cantidad metalico en caja ponemos error de caja.. etc canjear por el ticket
        If My.Settings.intro_imp_caja = "1" Then
            ' suma_text starts as the counted cash typed into the intro_imp_caja form. The steps
            ' below add zeros to it and then use it in the cash-difference arithmetic.
            Dim suma_text As String
            'pasar a suma_text el importe ponerle dos decimlaes si es preciso y calcular el error de caja
            suma_text = intro_imp_caja.TextBox1.Text 'convertimos el metalico introducido en la caja ahora a su contabilidad 
            '************************************************************+
            'parseamos hasta encontrar coma
            leng = Len(Int(suma_text)) 'longitud parte entera
            ' The scan covers the first leng characters, where leng is the length of
            ' Int(suma_text). From the first comma onward, bandera stays True, and every non-blank
            ' character, including the comma itself, adds one to decimales.
            For j = 1 To leng
                letra_importe = Mid(suma_text, j, 1)
                If letra_importe = "," Or bandera = True Then
                    If letra_importe <> "" And letra_importe <> " " Then
                        decimales += 1
                        bandera = True
                        result_f = result_f + letra_importe
                    Else
                    End If
                Else
                End If
            Next
            ' The count decides the padding. A count of 2 (comma plus one digit) appends "0". A
            ' count of 1 (a bare comma) appends "00". A count of 0 (no comma seen) appends ",00".
            ' Larger counts leave the text unchanged.
            If decimales = 2 Then
                suma_text = suma_text + "0"
            End If
            If decimales = 1 Then
                suma_text = suma_text + "00"
            End If
            If decimales = 0 Then
                suma_text = suma_text + ",00"
            End If
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("Total Metalico en Caja: " & suma_text, font7, Brushes.Black, 10, posY_li)
                Case "2"
                    e.Graphics.DrawString("Cajon Total de la trésorerie: " & suma_text, font7, Brushes.Black, 10, posY_li)
                Case "3"
                    e.Graphics.DrawString("Total Cash: " & suma_text, font7, Brushes.Black, 10, posY_li)
                Case Else
                    e.Graphics.DrawString("Total Metalico en Caja: " & suma_text, font7, Brushes.Black, 10, posY_li)
            End Select

            posY_li = posY_li + 15
            Dim error_caja As String
            Dim result_par As String
            Dim contador As Integer = 0
            Dim bandera_error As Boolean

            ' Strings are converted implicitly under the current culture. Cash sales and the
            ' opening balance are subtracted from the counted cash, plus cash reloads when
            ' añadir_recargas is "1". The result is rounded to 2 decimals and stored back as a
            ' String. For example, "500,00" − "420,00" − "50,00" gives 30.
            If My.Settings.añadir_recargas = "1" Then
                error_caja = Round(suma_text - totvc.Text - anot_ini.TextBox1.Text - totr.Text, 2)
            Else
                error_caja = Round(suma_text - totvc.Text - anot_ini.TextBox1.Text, 2)
            End If

            ' The same count-and-pad scan runs on the difference. For example, "30" gives leng 2,
            ' no comma is found in "30", the count is 0, and the line prints "30,00".
            leng = Len(Int(error_caja)) 'longitud parte entera
            For j = 1 To leng
                letra_importe = Mid(error_caja, j, 1)
                If letra_importe = "," Or bandera_error = True Then
                    If letra_importe <> "" And letra_importe <> " " Then
                        contador += 1
                        bandera_error = True
                        result_par = result_par + letra_importe
                    Else
                    End If
                Else
                End If
            Next
            If contador = 2 Then
                error_caja = error_caja + "0"
            End If
            If contador = 1 Then
                error_caja = error_caja + "00"
            End If
            If contador = 0 Then
                error_caja = error_caja + ",00"
            End If
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("Error de Caja = " & error_caja, font7, Brushes.Black, 10, posY_li)
                Case "2"
                    e.Graphics.DrawString("Trésorerie de clôture d'erreur: " & error_caja, font7, Brushes.Black, 10, posY_li)
                Case "3"
                    e.Graphics.DrawString("Cash Error: " & error_caja, font7, Brushes.Black, 10, posY_li)

                Case Else
                    e.Graphics.DrawString("Error de Caja = " & error_caja, font7, Brushes.Black, 10, posY_li)
            End Select
        Else
        End If
        posY_li = posY_li + 15
        '  ****************************************************************************
        ' incluimos los totales por tipo de pago
        ' *******************************************************
        posY_li = posY_li + 15
        Select Case My.Settings.idioma
            Case "1"
                If Int(n_fact_c.Text) > 0 Then
                    e.Graphics.DrawString("Nº FACTURAS Contado = " & n_fact_c.Text, font7, Brushes.Black, 10, posY_li)
                    posY_li = posY_li + 15
                    e.Graphics.DrawString("Importe FACTURAS Contado = " & Form1.poner_ceros_importes(imp_fact_cont.Text), font7, Brushes.Black, 10, posY_li)
                    posY_li = posY_li + 15
                End If
                If Int(n_fact_TC.Text) > 0 Then
                    e.Graphics.DrawString("Nº FACTURAS TC = " & n_fact_TC.Text, font7, Brushes.Black, 10, posY_li)
                    posY_li = posY_li + 15
                    e.Graphics.DrawString("Importe FACTURAS TC = " & Form1.poner_ceros_importes(imp_fact_TC.Text), font7, Brushes.Black, 10, posY_li)
                    posY_li = posY_li + 15
                End If
                If Int(n_fact_f.Text) > 0 Then
                    e.Graphics.DrawString("Nº FACTURAS Fidelizacion = " & n_fact_f.Text, font7, Brushes.Black, 10, posY_li)
                    posY_li = posY_li + 15
                    e.Graphics.DrawString("Importe FACTURAS Fidelizacion = " & Form1.poner_ceros_importes(imp_fact_fide.Text), font7, Brushes.Black, 10, posY_li)
                    posY_li = posY_li + 15
                End If
                ' The average ticket is the hourly total divided by Int(totti.Text). For example,
                ' 300 / 40 gives 7.5, which is formatted before printing. The raw total_tramos
                ' appears unformatted in the parentheses, followed by Form1's currency symbol.
                ' With totti at 0, this Double division gives Infinity (or NaN when the total is
                ' also 0) instead of raising an exception.
                e.Graphics.DrawString("Media TICKETS (" & total_tramos & " " & Form1.simbolo_moneda.Text & " / " & totti.Text & " TICKETS) = " & Form1.poner_ceros_importes(total_tramos / Int(totti.Text)) & " " & Form1.simbolo_moneda.Text, font7, Brushes.Black, 10, posY_li)
                posY_li = posY_li + 15


            ' The French branch has the same three conditional invoice groups and the same average
            ' formula as the Spanish one; only the labels differ.
            Case "2"
                If Int(n_fact_c.Text) > 0 Then
                    e.Graphics.DrawString("Numéro de facture en espèces: " & n_fact_c.Text, font7, Brushes.Black, 10, posY_li)
                    posY_li = posY_li + 15
                    e.Graphics.DrawString("Montant liquidités facture: " & Form1.poner_ceros_importes(imp_fact_cont.Text), font7, Brushes.Black, 10, posY_li)
                    posY_li = posY_li + 15
                End If
                If Int(n_fact_TC.Text) > 0 Then
                    e.Graphics.DrawString("Numéro de facture carte bancaire: " & n_fact_TC.Text, font7, Brushes.Black, 10, posY_li)
                    posY_li = posY_li + 15
                    e.Graphics.DrawString("Montant facture de carte de crédit: " & Form1.poner_ceros_importes(imp_fact_TC.Text), font7, Brushes.Black, 10, posY_li)
                    posY_li = posY_li + 15
                End If
                If Int(n_fact_f.Text) > 0 Then
                    e.Graphics.DrawString("Numéro de la facture de loyauté: " & n_fact_f.Text, font7, Brushes.Black, 10, posY_li)
                    posY_li = posY_li + 15
                    e.Graphics.DrawString("Montant de la facture de fidélisation: " & Form1.poner_ceros_importes(imp_fact_fide.Text), font7, Brushes.Black, 10, posY_li)
                    posY_li = posY_li + 15
                End If
                e.Graphics.DrawString("statistiques moyenne billets (" & total_tramos & " " & Form1.simbolo_moneda.Text & " / " & totti.Text & " Billets) = " & Form1.poner_ceros_importes(total_tramos / Int(totti.Text)) & " " & Form1.simbolo_moneda.Text, font7, Brushes.Black, 10, posY_li)
                posY_li = posY_li + 15

            ' The English branch matches the others, except its average line has no spaces around
            ' the "/" and "=" separators.
            Case "3"
                If Int(n_fact_c.Text) > 0 Then
                    e.Graphics.DrawString("Cash Invoice No. =" & n_fact_c.Text, font7, Brushes.Black, 10, posY_li)
                    posY_li = posY_li + 15
                    e.Graphics.DrawString("Bill Cash Amount =" & Form1.poner_ceros_importes(imp_fact_cont.Text), font7, Brushes.Black, 10, posY_li)
                    posY_li = posY_li + 15
                End If
                If Int(n_fact_TC.Text) > 0 Then
                    e.Graphics.DrawString("Invoice No. TC =" & n_fact_TC.Text, font7, Brushes.Black, 10, posY_li)
                    posY_li = posY_li + 15
                    e.Graphics.DrawString("Credit Card Invoice Amount =" & Form1.poner_ceros_importes(imp_fact_TC.Text), font7, Brushes.Black, 10, posY_li)
                    posY_li = posY_li + 15
                End If
                If Int(n_fact_f.Text) > 0 Then
                    e.Graphics.DrawString("Invoice No. Loyalty =" & n_fact_f.Text, font7, Brushes.Black, 10, posY_li)
                    posY_li = posY_li + 15
                    e.Graphics.DrawString("Invoice Amount Loyalty =" & Form1.poner_ceros_importes(imp_fact_fide.Text), font7, Brushes.Black, 10, posY_li)
                    posY_li = posY_li + 15
                End If
                e.Graphics.DrawString("Media TICKETS (" & total_tramos & " " & Form1.simbolo_moneda.Text & "/" & totti.Text & " TICKETS) =" & Form1.poner_ceros_importes(total_tramos / Int(totti.Text)) & " " & Form1.simbolo_moneda.Text, font7, Brushes.Black, 10, posY_li)
                posY_li = posY_li + 15

            ' The fallback branch is the Spanish branch "1" repeated, so an unknown language value
            ' prints the same invoice and average lines.
            Case Else

                If Int(n_fact_c.Text) > 0 Then
                    e.Graphics.DrawString("Nº FACTURAS Contado = " & n_fact_c.Text, font7, Brushes.Black, 10, posY_li)
                    posY_li = posY_li + 15
                    e.Graphics.DrawString("Importe FACTURAS Contado = " & Form1.poner_ceros_importes(imp_fact_cont.Text), font7, Brushes.Black, 10, posY_li)
                    posY_li = posY_li + 15
                End If
                If Int(n_fact_TC.Text) > 0 Then
                    e.Graphics.DrawString("Nº FACTURAS TC = " & n_fact_TC.Text, font7, Brushes.Black, 10, posY_li)
                    posY_li = posY_li + 15
                    e.Graphics.DrawString("Importe FACTURAS TC = " & Form1.poner_ceros_importes(imp_fact_TC.Text), font7, Brushes.Black, 10, posY_li)
                    posY_li = posY_li + 15
                End If
                If Int(n_fact_f.Text) > 0 Then
                    e.Graphics.DrawString("Nº FACTURAS Fidelizacion = " & n_fact_f.Text, font7, Brushes.Black, 10, posY_li)
                    posY_li = posY_li + 15
                    e.Graphics.DrawString("Importe FACTURAS Fidelizacion = " & Form1.poner_ceros_importes(imp_fact_fide.Text), font7, Brushes.Black, 10, posY_li)
                    posY_li = posY_li + 15
                End If
                e.Graphics.DrawString("Media TICKETS (" & total_tramos & " " & Form1.simbolo_moneda.Text & " / " & totti.Text & " TICKETS) = " & Form1.poner_ceros_importes(total_tramos / Int(totti.Text)) & " " & Form1.simbolo_moneda.Text, font7, Brushes.Black, 10, posY_li)
                posY_li = posY_li + 15


        End Select
        '****************************************************
        If My.Settings.imprimir_saldo_clientes_al_arquear = "1" Then
            ' When imprimir_saldo_clientes_al_arquear is "1", a client balance list is added. It
            ' starts with a title line, then a small-font column header: ID at x=10, name at x=30,
            ' balance at x=200.
            posY_li = posY_li + 15

            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("Saldo de CLIENTES al Arquear", font7, Brushes.Black, 10, posY_li)
                    posY_li = posY_li + 15
                    e.Graphics.DrawString("ID", peque, Brushes.Black, 10, posY_li)
                    ' Mid with length 30 leaves this header text whole, because the literal is
                    ' shorter than 30 characters.
                    e.Graphics.DrawString(Mid("Nombre y Apellidos", 1, 30), peque, Brushes.Black, 30, posY_li)
                    e.Graphics.DrawString("Saldo", peque, Brushes.Black, 200, posY_li)
                    posY_li = posY_li + 15
                Case "2"
                    e.Graphics.DrawString("Solde de fermeture à la clientèle Quotidien:", font7, Brushes.Black, 10, posY_li)
                    posY_li = posY_li + 15
                    e.Graphics.DrawString("ID", peque, Brushes.Black, 10, posY_li)
                    e.Graphics.DrawString(Mid("Nom et Prénom", 1, 30), peque, Brushes.Black, 30, posY_li)
                    e.Graphics.DrawString("Solde", peque, Brushes.Black, 200, posY_li)
                    posY_li = posY_li + 15
                Case "3"
                    e.Graphics.DrawString("CCustomer Balance cash daily closing", font7, Brushes.Black, 10, posY_li)
                    posY_li = posY_li + 15
                    e.Graphics.DrawString("ID", peque, Brushes.Black, 10, posY_li)
                    e.Graphics.DrawString(Mid("Full Name", 1, 30), peque, Brushes.Black, 30, posY_li)
                    e.Graphics.DrawString("Balance", peque, Brushes.Black, 200, posY_li)
                    posY_li = posY_li + 15
                Case Else
                    e.Graphics.DrawString("Saldo de CLIENTES al Arquear", font7, Brushes.Black, 10, posY_li)
                    posY_li = posY_li + 15
                    ' cabecera 
                    e.Graphics.DrawString("ID", peque, Brushes.Black, 10, posY_li)
                    e.Graphics.DrawString(Mid("Nombre y Apellidos", 1, 30), peque, Brushes.Black, 30, posY_li)
                    e.Graphics.DrawString("Saldo", peque, Brushes.Black, 200, posY_li)
                    posY_li = posY_li + 15
            End Select

            '---------------------------------------------------------------------
            If Form1.dbCon Is Nothing Then
            Else
                ' The connection is reopened here because the earlier section closed it after its
                ' read.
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
                Dim error_p As String = myerror.Message.ToString
                Form1.gestion_de_error(error_p)
                Dim correcto As Boolean = False
            End Try
            ' *********************   tabla de saldos de clientes *************************
            Dim consulta_tira_BBDD As MySqlCommand
            Dim registros_BBDD As MySqlDataReader
            Dim tabla_BBDD As String = "CLIENTES"
            Dim cabeceras_BBDD As String
            ' =======================================================================================================

            cabeceras_BBDD = "id,nombre,apellidos,saldo"
            consulta_tira_BBDD = New MySqlCommand()
            Dim total_tira_BBDD As New MySqlCommand()

            consulta_tira_BBDD.Connection = Form1.dbCon
            ' The query has no WHERE clause, so every row of CLIENTES is printed, one 10-unit line
            ' each, and all of them go on this single page.
            consulta_tira_BBDD.CommandText = "SELECT " & cabeceras_BBDD & " FROM " & tabla_BBDD & ";"
            consulta_tira_BBDD.CommandType = CommandType.Text
            Try

            Catch myerror As MySqlException
                MsgBox(myerror.Message.ToString)
                Form1.insertar_notificacion(" Error " & myerror.Message.ToString)
                Dim error_p As String = myerror.Message.ToString
                Form1.gestion_de_error(error_p)
            End Try

            registros_BBDD = consulta_tira_BBDD.ExecuteReader

            While registros_BBDD.Read()

                ' id and saldo are drawn as returned by the reader, so a balance prints with
                ' whatever decimals the column yields, not through poner_ceros_importes.
                e.Graphics.DrawString(registros_BBDD.Item("id"), peque, Brushes.Black, 10, posY_li)
                ' Name and surname are joined with a space and cut to 50 characters, starting at
                ' x=30 and running toward the balance column at x=200.
                e.Graphics.DrawString(Mid(registros_BBDD.Item("nombre") & " " & registros_BBDD.Item("apellidos"), 1, 50), peque, Brushes.Black, 30, posY_li)
                e.Graphics.DrawString(registros_BBDD.Item("saldo"), peque, Brushes.Black, 200, posY_li)
                posY_li = posY_li + 10


            End While

            ' The reader is closed before the connection, the same order used in the ticket
            ' section.
            registros_BBDD.Close()
            Form1.dbCon.Close()
            posY_li = posY_li + 10
        Else
        End If

        ' Y SI USAMOS PIROTECNIA TAMBIEN
        ' SON 6 LINEAS QUE PODEMOS SACAR EL TOTAL
        If My.Settings.usar_pirotecnia = "1" Then
            ' When usar_pirotecnia is "1", up to seven totals are printed: M.R. and types 1.1 to
            ' 1.6. Each is printed only when its box is neither "0,00" nor empty. Labels go at
            ' x=10, values at x=180, and lines are 10 units apart.
            posY_li = posY_li + 10
            If tmr.Text <> "0,00" And tmr.Text <> "" Then
                e.Graphics.DrawString("Total M.R.=", font7, Brushes.Black, 10, posY_li)
                e.Graphics.DrawString(tmr.Text, font7, Brushes.Black, 180, posY_li)
                posY_li = posY_li + 10
            End If
            If t_t1.Text <> "0,00" And t_t1.Text <> "" Then
                e.Graphics.DrawString("Total Tipo 1.1 =", font7, Brushes.Black, 10, posY_li)
                e.Graphics.DrawString(t_t1.Text, font7, Brushes.Black, 180, posY_li)
                posY_li = posY_li + 10
            End If
            If t_t2.Text <> "0,00" And t_t2.Text <> "" Then
                e.Graphics.DrawString("Total Tipo 1.2 =", font7, Brushes.Black, 10, posY_li)
                e.Graphics.DrawString(t_t2.Text, font7, Brushes.Black, 180, posY_li)
                posY_li = posY_li + 10
            End If
            If t_t3.Text <> "0,00" And t_t3.Text <> "" Then
                e.Graphics.DrawString("Total Tipo 1.3 =", font7, Brushes.Black, 10, posY_li)
                e.Graphics.DrawString(t_t3.Text, font7, Brushes.Black, 180, posY_li)
                posY_li = posY_li + 10
            End If
            If t_t4.Text <> "0,00" And t_t4.Text <> "" Then
                e.Graphics.DrawString("Total Tipo 1.4 =", font7, Brushes.Black, 10, posY_li)
                e.Graphics.DrawString(t_t4.Text, font7, Brushes.Black, 180, posY_li)
                posY_li = posY_li + 10
            End If
            If t_t5.Text <> "0,00" And t_t5.Text <> "" Then
                e.Graphics.DrawString("Total Tipo 1.5 =", font7, Brushes.Black, 10, posY_li)
                e.Graphics.DrawString(t_t5.Text, font7, Brushes.Black, 180, posY_li)
                posY_li = posY_li + 10
            End If

            If t_t6.Text <> "0,00" And t_t6.Text <> "" Then
                e.Graphics.DrawString("Total Tipo 1.6 =", font7, Brushes.Black, 10, posY_li)
                e.Graphics.DrawString(t_t6.Text, font7, Brushes.Black, 180, posY_li)
                posY_li = posY_li + 10
            End If
        Else
        End If
        posY_li = posY_li + 10
        ' The footer starts with the version text from Form1.ver. The company name in the footer
        ' comes from the EMPRESA form's nempresa box, not from the nempresa box used in the
        ' header.
        e.Graphics.DrawString("D-TPV v." & Form1.ver.Text, peque, Brushes.Black, 10, posY_li)
        posY_li = posY_li + 15
        e.Graphics.DrawString(EMPRESA.nempresa.Text, peque, Brushes.Black, 10, posY_li)
        posY_li = posY_li + 10
        e.Graphics.DrawString("Velnenix Biometry - www.velnenix.com", peque, Brushes.Black, 8, posY_li)

        ' A single dot is drawn 150 units below the footer, so the printed area reaches that far
        ' past the last text line.
        posY_li = posY_li + 150
        e.Graphics.DrawString(".", peque, Brushes.Black, 10, posY_li)
        posY_li = posY_li + 10
        ' Setting HasMorePages to False means the PrintPage event is not raised again for this
        ' job. Anything placed below the page's bottom edge is not printed.
        e.HasMorePages = False 'solo queremos un ticket
        ' The three fonts are disposed here because the method creates new ones on every call;
        ' without this, their GDI handles would build up each time the slip is printed.
        font7.Dispose()
        font9.Dispose()
        peque.Dispose()

    End Sub


End Class
