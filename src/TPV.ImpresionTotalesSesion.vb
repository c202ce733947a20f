' Prints a one-page session closing report by drawing straight onto the page supplied by a print
' event. The header block takes the session number, shop, terminal, company data and the session's
' sales totals from controls already filled on the form, and prints them in Spanish, French or
' English according to My.Settings.idioma. The method then reads every non-cancelled ticket of
' that session from the TICKETS table through the shared Form1.dbCon connection and adds each
' ticket's amount and count to one of 24 hourly buckets. After that it prints the hourly table,
' the sum of the buckets, the cash balance, the invoice breakdown, the average ticket, an optional
' block of typed totals and a small footer. All drawing uses fixed coordinates, and one running Y
' value, ty, is advanced after each printed row.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports System.Management
Imports System.Data.OleDb
Imports ThoughtWorks.QRCode
Imports System.Drawing.Imaging

Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Print-page handler for the session report. It takes no data from its caller except the
    ''' page's Graphics and margins, and it reads everything else from this form, from Form1, from
    ''' anot_ini and from EMPRESA at the moment the page is rendered. The controls must therefore
    ''' hold the session's figures before printing starts. It sets HasMorePages to False, so the
    ''' whole report must fit on one page.
    ''' </summary>
    Private Sub prt_PrintArqueo_ver(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' n_tot1 through n_tot24 hold the summed importe_total per hour of day, and the index is
        ' the hour plus one. n_tot1 covers 00:00 to 00:59 and n_tot24 covers 23:00 to 23:59. As
        ' Double locals they start at 0 on every call, so no total carries over between prints.
        Dim n_tot1 As Double
        Dim n_tot2 As Double
        Dim n_tot3 As Double
        Dim n_tot4 As Double
        Dim n_tot5 As Double
        Dim n_tot6 As Double
        Dim n_tot7 As Double
        Dim n_tot8 As Double
        Dim n_tot9 As Double
        Dim n_tot10 As Double
        Dim n_tot11 As Double
        Dim n_tot12 As Double
        Dim n_tot13 As Double
        Dim n_tot14 As Double
        Dim n_tot15 As Double
        Dim n_tot16 As Double
        Dim n_tot17 As Double
        Dim n_tot18 As Double
        Dim n_tot19 As Double
        Dim n_tot20 As Double
        Dim n_tot21 As Double
        Dim n_tot22 As Double
        Dim n_tot23 As Double
        Dim n_tot24 As Double
        ' n_con1 through n_con24 count the tickets that fell into the matching n_tot bucket, with
        ' the same hour-plus-one indexing. Each starts at 0 on each call.
        Dim n_con1 As Integer
        Dim n_con2 As Integer
        Dim n_con3 As Integer
        Dim n_con4 As Integer
        Dim n_con5 As Integer
        Dim n_con6 As Integer
        Dim n_con7 As Integer
        Dim n_con8 As Integer
        Dim n_con9 As Integer
        Dim n_con10 As Integer
        Dim n_con11 As Integer
        Dim n_con12 As Integer
        Dim n_con13 As Integer
        Dim n_con14 As Integer
        Dim n_con15 As Integer
        Dim n_con16 As Integer
        Dim n_con17 As Integer
        Dim n_con18 As Integer
        Dim n_con19 As Integer
        Dim n_con20 As Integer
        Dim n_con21 As Integer
        Dim n_con22 As Integer
        Dim n_con23 As Integer
        Dim n_con24 As Integer
        ' The draw calls use absolute positions: x is 10 for labels, and the header's y runs from
        ' 20 in steps of 15. The page margins are read, but they do not move any printed text.
        Dim yPos As Single
        Dim topMargin As Single
        Dim leftMargin As Single
        Dim texto As String
        Dim lineHeight As Single
        ' Three fonts are created here: an 8-point body font, a 5-point footer font and a 9-point
        ' bold title font. All three are disposed at the end of the method. fnt2 is only a second
        ' reference to fnt, not a separate font.
        Dim fnt As New Font("Arial", 8, FontStyle.Regular)
        Dim fnt2 As Font
        Dim fntt As New Font("Arial", 5, FontStyle.Regular)
        Dim fntTitulo As New Font("Arial", 9, FontStyle.Bold)
        Dim conectado As Boolean

        topMargin = e.MarginBounds.Top
        leftMargin = e.MarginBounds.Left
        ' The session number shown in the title is the same text that filters the ticket query
        ' further down, so the heading and the hourly figures always refer to the same session.
        texto = sesion_arqueo.Text
        fnt2 = fnt
        lineHeight = fnt2.GetHeight(e.Graphics)

        Dim ty As Integer
        ' ty is the starting Y for the hourly table. At 305 it sits one 30-unit step below the
        ' last header line, which every language branch draws at y 275.
        ty = 305

        Dim idi As String
        ' The language code is a string setting. "1" selects Spanish, "2" French and "3" English,
        ' and any other value, including an empty one, falls to the Case Else branch.
        idi = My.Settings.idioma
        Select Case idi
            Case "1"
                ' Each header row in this branch is drawn at the same y as in the other three
                ' branches, from 20 to 275 in steps of 15. Changing the language therefore never
                ' shifts the later sections.
                e.Graphics.DrawString("Ventas de Sesion Nº" + texto, fntTitulo, Brushes.Black, 10, 20)
                yPos = topMargin + (fntTitulo.GetHeight(e.Graphics))
                yPos = yPos + lineHeight

                e.Graphics.DrawString("Local Nº " + Nlocal.Text + " - TPV Nº " + Ntpv.Text, fnt, Brushes.Black, 10, 35)
                yPos = yPos + lineHeight

                e.Graphics.DrawString("Fecha = " + Now.ToString, fnt, Brushes.Black, 10, 50)
                yPos = yPos + lineHeight

                e.Graphics.DrawString("EMPRESA = " + nempresa.Text, fnt, Brushes.Black, 10, 65)
                yPos = yPos + lineHeight

                e.Graphics.DrawString("NIF = " + nif.Text, fnt, Brushes.Black, 10, 80)
                yPos = yPos + lineHeight

                e.Graphics.DrawString(direccion.Text, fnt, Brushes.Black, 10, 95)
                yPos = yPos + lineHeight

                e.Graphics.DrawString("Telefono = " + telefono.Text, fnt, Brushes.Black, 10, 110)
                yPos = yPos + lineHeight

                e.Graphics.DrawString("Realizado por = " + Nvend.Text, fnt, Brushes.Black, 10, 125)
                yPos = yPos + lineHeight

                ' The invoice and ticket totals are printed as raw text without amount formatting.
                ' totti is read again later as the divisor of the average ticket.
                e.Graphics.DrawString("Total FACTURAS = " + totfact.Text, fnt, Brushes.Black, 10, 140)
                yPos = yPos + lineHeight

                e.Graphics.DrawString("Total TICKETS = " + totti.Text, fnt, Brushes.Black, 10, 155)

                ' Every amount in the header goes through Form1.poner_ceros_importes before it is
                ' drawn, so all amount lines are printed in the same way.
                e.Graphics.DrawString("Total Ventas Contado = " + Form1.poner_ceros_importes(totvc.Text), fnt, Brushes.Black, 10, 170)
                e.Graphics.DrawString("Total Ventas Tarjeta Credito = " + Form1.poner_ceros_importes(totc.Text), fnt, Brushes.Black, 10, 185)
                ' The loyalty line is the numeric sum of the two following lines, totvt and totvh,
                ' converted with CDbl under the current culture. For example, "12,50" plus "7,50"
                ' under a comma-decimal culture gives 20 before formatting. Text that does not
                ' convert throws and ends the page.
                e.Graphics.DrawString("Total Ventas Fidelizacion = " + Form1.poner_ceros_importes(CDbl(totvt.Text) + CDbl(totvh.Text)), fnt, Brushes.Black, 10, 200)
                e.Graphics.DrawString("-> Total Ventas Tarjeta = " + Form1.poner_ceros_importes(totvt.Text), fnt, Brushes.Black, 10, 215)
                e.Graphics.DrawString("-> Total Ventas Huella = " + Form1.poner_ceros_importes(totvh.Text), fnt, Brushes.Black, 10, 230)
                e.Graphics.DrawString(" Total Ventas Saldo Regalo = " + Form1.poner_ceros_importes(tot_sal_reg.Text), fnt, Brushes.Black, 10, 245)
                e.Graphics.DrawString("Total Recargas = " + Form1.poner_ceros_importes(totr.Text), fnt, Brushes.Black, 10, 260)
                e.Graphics.DrawString("Total Invitaciones = " + Form1.poner_ceros_importes(toti.Text), fnt, Brushes.Black, 10, 275)

            ' The French branch repeats the Spanish layout line for line with translated labels.
            ' The coordinates and source controls are unchanged.
            Case "2"
                e.Graphics.DrawString("Quotidien fermeture nombre: " + texto, fntTitulo, Brushes.Black, 10, 20)
                yPos = topMargin + (fntTitulo.GetHeight(e.Graphics))
                yPos = yPos + lineHeight

                e.Graphics.DrawString("Local Nombre: " + Nlocal.Text + " - TPV Nº " + Ntpv.Text, fnt, Brushes.Black, 10, 35)
                yPos = yPos + lineHeight

                e.Graphics.DrawString("Date: " + Now.ToString, fnt, Brushes.Black, 10, 50)
                yPos = yPos + lineHeight

                e.Graphics.DrawString("Société: " + nempresa.Text, fnt, Brushes.Black, 10, 65)
                yPos = yPos + lineHeight

                e.Graphics.DrawString("Document d'identité: " + nif.Text, fnt, Brushes.Black, 10, 80)
                yPos = yPos + lineHeight

                e.Graphics.DrawString(direccion.Text, fnt, Brushes.Black, 10, 95)
                yPos = yPos + lineHeight

                e.Graphics.DrawString("Telephone: " + telefono.Text, fnt, Brushes.Black, 10, 110)
                yPos = yPos + lineHeight

                e.Graphics.DrawString("Vendeur: " + Nvend.Text, fnt, Brushes.Black, 10, 125)
                yPos = yPos + lineHeight

                e.Graphics.DrawString("Total des factures: " + totfact.Text, fnt, Brushes.Black, 10, 140)
                yPos = yPos + lineHeight

                e.Graphics.DrawString("Total de billets = " + totti.Text, fnt, Brushes.Black, 10, 155)

                e.Graphics.DrawString("Total des ventes au comptant: " + Form1.poner_ceros_importes(totvc.Text), fnt, Brushes.Black, 10, 170)
                e.Graphics.DrawString("Total des ventes carte de crédit: " + Form1.poner_ceros_importes(totc.Text), fnt, Brushes.Black, 10, 185)
                e.Graphics.DrawString("Total des ventes de fidélisation: " + Form1.poner_ceros_importes((CDbl(totvt.Text) + CDbl(totvh.Text))), fnt, Brushes.Black, 10, 200)
                e.Graphics.DrawString("-> Total ventes de carte: " + Form1.poner_ceros_importes(totvt.Text), fnt, Brushes.Black, 10, 215)
                e.Graphics.DrawString("-> Total ventes avec empreintes digitales: " + Form1.poner_ceros_importes(totvh.Text), fnt, Brushes.Black, 10, 230)
                e.Graphics.DrawString("Total Ventes Saldo Regalo = " + Form1.poner_ceros_importes(tot_sal_reg.Text), fnt, Brushes.Black, 10, 245)
                e.Graphics.DrawString("Recharge totales: " + Form1.poner_ceros_importes(totr.Text), fnt, Brushes.Black, 10, 260)
                e.Graphics.DrawString("Invitations totales: " + Form1.poner_ceros_importes(toti.Text), fnt, Brushes.Black, 10, 275)

            ' The English branch uses the same controls and positions as the others, so any new
            ' header line must be added to all four branches at the same y.
            Case "3"
                e.Graphics.DrawString("Daily cash : " + texto, fntTitulo, Brushes.Black, 10, 20)
                yPos = topMargin + (fntTitulo.GetHeight(e.Graphics))
                yPos = yPos + lineHeight

                e.Graphics.DrawString("Shop No.: " + Nlocal.Text + " - POS No.:" + Ntpv.Text, fnt, Brushes.Black, 10, 35)
                yPos = yPos + lineHeight

                e.Graphics.DrawString("Date: " + Now.ToString, fnt, Brushes.Black, 10, 50)
                yPos = yPos + lineHeight

                e.Graphics.DrawString("Company: " + nempresa.Text, fnt, Brushes.Black, 10, 65)
                yPos = yPos + lineHeight

                e.Graphics.DrawString("IDentify Card: " + nif.Text, fnt, Brushes.Black, 10, 80)
                yPos = yPos + lineHeight

                e.Graphics.DrawString(direccion.Text, fnt, Brushes.Black, 10, 95)
                yPos = yPos + lineHeight

                e.Graphics.DrawString("Phone: " + telefono.Text, fnt, Brushes.Black, 10, 110)
                yPos = yPos + lineHeight

                e.Graphics.DrawString("Made by: " + Nvend.Text, fnt, Brushes.Black, 10, 125)
                yPos = yPos + lineHeight

                e.Graphics.DrawString("Total Invoices: " + totfact.Text, fnt, Brushes.Black, 10, 140)
                yPos = yPos + lineHeight

                e.Graphics.DrawString("Total TICKETS: " + totti.Text, fnt, Brushes.Black, 10, 155)

                e.Graphics.DrawString("Total Cash Sales: " + Form1.poner_ceros_importes(totvc.Text), fnt, Brushes.Black, 10, 170)
                e.Graphics.DrawString("Credit Card Sales Total: " + Form1.poner_ceros_importes(totc.Text), fnt, Brushes.Black, 10, 185)
                e.Graphics.DrawString("Total Sales Loyalty: " + Form1.poner_ceros_importes(CDbl(totvt.Text) + CDbl(totvh.Text)), fnt, Brushes.Black, 10, 200)
                e.Graphics.DrawString("-> Card Sales Total: " + Form1.poner_ceros_importes(totvt.Text), fnt, Brushes.Black, 10, 215)
                e.Graphics.DrawString("-> Total Sales Fingerprint: " + Form1.poner_ceros_importes(totvh.Text), fnt, Brushes.Black, 10, 230)
                e.Graphics.DrawString("Total Sales Free = " + Form1.poner_ceros_importes(tot_sal_reg.Text), fnt, Brushes.Black, 10, 245)
                e.Graphics.DrawString("Total Reloads: " + Form1.poner_ceros_importes(totr.Text), fnt, Brushes.Black, 10, 260)
                e.Graphics.DrawString("Total Invitations: " + Form1.poner_ceros_importes(toti.Text), fnt, Brushes.Black, 10, 275)

            ' Case Else repeats the Spanish text of case "1", so an unknown or unset language code
            ' still prints a complete Spanish header.
            Case Else

                e.Graphics.DrawString("Ventas de Sesion Nº" + texto, fntTitulo, Brushes.Black, 10, 20)
                yPos = topMargin + (fntTitulo.GetHeight(e.Graphics))
                yPos = yPos + lineHeight

                e.Graphics.DrawString("Local Nº " + Nlocal.Text + " - TPV Nº " + Ntpv.Text, fnt, Brushes.Black, 10, 35)
                yPos = yPos + lineHeight

                e.Graphics.DrawString("Fecha = " + Now.ToString, fnt, Brushes.Black, 10, 50)
                yPos = yPos + lineHeight

                e.Graphics.DrawString("EMPRESA = " + nempresa.Text, fnt, Brushes.Black, 10, 65)
                yPos = yPos + lineHeight

                e.Graphics.DrawString("NIF = " + nif.Text, fnt, Brushes.Black, 10, 80)
                yPos = yPos + lineHeight

                e.Graphics.DrawString(direccion.Text, fnt, Brushes.Black, 10, 95)
                yPos = yPos + lineHeight

                e.Graphics.DrawString("Telefono = " + telefono.Text, fnt, Brushes.Black, 10, 110)
                yPos = yPos + lineHeight

                e.Graphics.DrawString("Realizado por = " + Nvend.Text, fnt, Brushes.Black, 10, 125)
                yPos = yPos + lineHeight

                e.Graphics.DrawString("Total FACTURAS = " + totfact.Text, fnt, Brushes.Black, 10, 140)
                yPos = yPos + lineHeight

                e.Graphics.DrawString("Total TICKETS = " + totti.Text, fnt, Brushes.Black, 10, 155)

                e.Graphics.DrawString("Total Ventas Contado = " + Form1.poner_ceros_importes(totvc.Text), fnt, Brushes.Black, 10, 170)
                e.Graphics.DrawString("Total Ventas Tarjeta Credito = " + Form1.poner_ceros_importes(totc.Text), fnt, Brushes.Black, 10, 185)
                e.Graphics.DrawString("Total Ventas Fidelizacion = " + Form1.poner_ceros_importes(CDbl(totvt.Text) + CDbl(totvh.Text)), fnt, Brushes.Black, 10, 200)
                e.Graphics.DrawString("-> Total Ventas Tarjeta = " + Form1.poner_ceros_importes(totvt.Text), fnt, Brushes.Black, 10, 215)
                e.Graphics.DrawString("-> Total Ventas Huella = " + Form1.poner_ceros_importes(totvh.Text), fnt, Brushes.Black, 10, 230)
                e.Graphics.DrawString("Total Ventas Saldo Regalo = " + Form1.poner_ceros_importes(tot_sal_reg.Text), fnt, Brushes.Black, 10, 245)
                e.Graphics.DrawString("Total Recargas = " + Form1.poner_ceros_importes(totr.Text), fnt, Brushes.Black, 10, 260)
                e.Graphics.DrawString("Total Invitaciones = " + Form1.poner_ceros_importes(toti.Text), fnt, Brushes.Black, 10, 275)

        End Select


        'a partir de aqui miraremos los importes vendidos por tramos horarios 

        Dim fecha_b As String

        fecha_b = Format(Now.Date(), "yyyy/MM/dd")


        ' The shared connection is closed first so that Open below always starts from a closed
        ' state. Calling Open on a MySqlConnection that is already open throws.
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()

        End If

        Try

            ' If Open throws for any reason, including dbCon being Nothing so that the call raises
            ' a NullReferenceException, the Catch hands over to Form1.Conexion instead. Either
            ' way, the command below uses whatever Form1.dbCon refers to afterwards.
            Form1.dbCon.Open()

        Catch

            Form1.Conexion()

        End Try
        ' A single MySqlException variable is declared here and reused by the Catch clauses that
        ' follow.
        Dim MySqlE As MySqlException
        Try

        Catch MySqlE

            MsgBox(MySqlE.Message.ToString)

            Form1.insertar_notificacion(" Error " & MySqlE.Message.ToString)

            Form1.gestion_de_error(MySqlE.Message.ToString)

            conectado = False

        End Try
        Dim tabla As String
        ' The table name is joined into the SQL text, while the session value travels as a
        ' parameter. Only the table name has to be a literal.
        tabla = "TICKETS"

        Dim comando As New MySqlCommand
        Dim comando2 As New MySqlCommand
        Dim Dr As IDataReader
        ' The command is bound to Form1.dbCon, so it uses the connection that was opened or
        ' recreated just above.
        comando.Connection = Form1.dbCon

        ' The query selects the session's tickets whose anulado value differs from '1'. Under SQL
        ' comparison rules, a row whose anulado is NULL gives an unknown result for <> '1' and is
        ' also left out.
        comando.CommandText = "SELECT * FROM " & tabla & " where (sesion = @sesion) and ( anulado <> '1');"
        ' The session number is passed as the text of sesion_arqueo, the same text printed in the
        ' title.
        comando.Parameters.AddWithValue("@sesion", sesion_arqueo.Text)
        comando.CommandType = CommandType.Text

        Try

        Catch MySqlE
            MsgBox(MySqlE.Message.ToString)
            Form1.insertar_notificacion(" Error " & MySqlE.Message.ToString)
            Form1.gestion_de_error(MySqlE.Message.ToString)

        End Try

        ' ExecuteReader runs outside any Try. If the query itself fails, the exception leaves this
        ' handler and nothing more is drawn on the page.
        Dr = comando.ExecuteReader
        Dim hora_t As DateTime

        ' hora_t is declared outside the loop. When reading "hora" throws, the message is shown
        ' and the row is skipped, so its amount enters no bucket.
        While Dr.Read()
            Try

                ' The hora column is converted to DateTime on assignment. A value that does not
                ' convert throws, and the Catch below shows it through Form1.Msg_temp with the
                ' full exception text.
                hora_t = Dr("hora")
            Catch ex As Exception

                ' The Continue While skips the rest of the loop body, so that ticket is neither
                ' summed nor counted in any bucket.
                Form1.Msg_temp(5, "Error de CONFIGURACION de fecha/hora. ", ex.ToString, 2)
                Continue While
            End Try

            ' Hour is always 0 to 23, so every row that reaches this point lands in exactly one
            ' Case. For example, a ticket with hora 14:37 and importe_total 8.50 matches Case 14:
            ' it adds 8.50 to n_tot15 and 1 to n_con15, and it later prints on the "14:00 a 14:59"
            ' row.
            Select Case hora_t.Hour

                Case 0
                    ' CDbl on importe_total throws for DBNull or non-numeric data. The Try above
                    ' wraps only the hora read, so such a value ends the whole handler rather than
                    ' skipping the row.
                    n_tot1 = n_tot1 + CDbl(Dr("importe_total"))
                    n_con1 = n_con1 + 1
                Case 1
                    n_tot2 = n_tot2 + CDbl(Dr("importe_total"))
                    n_con2 = n_con2 + 1
                Case 2
                    n_tot3 = n_tot3 + CDbl(Dr("importe_total"))
                    n_con3 = n_con3 + 1
                Case 3
                    n_tot4 = n_tot4 + CDbl(Dr("importe_total"))
                    n_con4 = n_con4 + 1
                Case 4
                    n_tot5 = n_tot5 + CDbl(Dr("importe_total"))
                    n_con5 = n_con5 + 1
                Case 5
                    n_tot6 = n_tot6 + CDbl(Dr("importe_total"))
                    n_con6 = n_con6 + 1
                Case 6
                    n_tot7 = n_tot7 + CDbl(Dr("importe_total"))
                    n_con7 = n_con7 + 1
                Case 7
                    n_tot8 = n_tot8 + CDbl(Dr("importe_total"))
                    n_con8 = n_con8 + 1
                Case 8
                    n_tot9 = n_tot9 + CDbl(Dr("importe_total"))
                    n_con9 = n_con9 + 1
                Case 9
                    n_tot10 = n_tot10 + CDbl(Dr("importe_total"))
                    n_con10 = n_con10 + 1
                Case 10
                    n_tot11 = n_tot11 + CDbl(Dr("importe_total"))
                    n_con11 = n_con11 + 1
                Case 11
                    n_tot12 = n_tot12 + CDbl(Dr("importe_total"))
                    n_con12 = n_con12 + 1
                Case 12
                    n_tot13 = n_tot13 + CDbl(Dr("importe_total"))
                    n_con13 = n_con13 + 1
                Case 13
                    n_tot14 = n_tot14 + CDbl(Dr("importe_total"))
                    n_con14 = n_con14 + 1
                Case 14
                    n_tot15 = n_tot15 + CDbl(Dr("importe_total"))
                    n_con15 = n_con15 + 1
                Case 15
                    n_tot16 = n_tot16 + CDbl(Dr("importe_total"))
                    n_con16 = n_con16 + 1
                Case 16
                    n_tot17 = n_tot17 + CDbl(Dr("importe_total"))
                    n_con17 = n_con17 + 1
                Case 17
                    n_tot18 = n_tot18 + CDbl(Dr("importe_total"))
                    n_con18 = n_con18 + 1
                Case 18
                    n_tot19 = n_tot19 + CDbl(Dr("importe_total"))
                    n_con19 = n_con19 + 1

                Case 19
                    n_tot20 = n_tot20 + CDbl(Dr("importe_total"))
                    n_con20 = n_con20 + 1
                Case 20
                    n_tot21 = n_tot21 + CDbl(Dr("importe_total"))
                    n_con21 = n_con21 + 1
                Case 21
                    n_tot22 = n_tot22 + CDbl(Dr("importe_total"))
                    n_con22 = n_con22 + 1
                Case 22
                    n_tot23 = n_tot23 + CDbl(Dr("importe_total"))
                    n_con23 = n_con23 + 1

                Case 23
                    n_tot24 = n_tot24 + CDbl(Dr("importe_total"))
                    n_con24 = n_con24 + 1
            End Select

        End While


        ' The reader is closed before the connection, which leaves the connection free for later
        ' use elsewhere. After this point no database access happens in this method.
        Dr.Close()
        Form1.dbCon.Close()

        ' The setting is read again before each localized section. All four selects in this method
        ' use the same code unless the setting changes during printing.
        idi = My.Settings.idioma

        Select Case idi
            Case "1"
                ' The header row puts the hour range and amount at x 10 and the ticket-count
                ' heading at x 180. The counts themselves are drawn at x 200 under that heading.
                e.Graphics.DrawString("Tramo Horario          Importe", fnt, Brushes.Black, 10, ty)
                e.Graphics.DrawString("Nº TICKETS", fnt, Brushes.Black, 180, ty)

            Case "2"
                e.Graphics.DrawString("L'intervalle de temps   Montant", fnt, Brushes.Black, 10, ty)
                e.Graphics.DrawString("Nº TICKETS", fnt, Brushes.Black, 180, ty)

            Case "3"
                e.Graphics.DrawString("Tranche Hours           Amount", fnt, Brushes.Black, 10, ty)
                e.Graphics.DrawString("Ticket No.", fnt, Brushes.Black, 180, ty)

            Case Else
                e.Graphics.DrawString("Tramo Horario          Importe", fnt, Brushes.Black, 10, ty)
                e.Graphics.DrawString("Nº TICKETS", fnt, Brushes.Black, 180, ty)

        End Select

        ' A 25-unit gap separates the column headings from the first hourly row.
        ty = ty + 25

        ' A row is printed only when its bucket total is above zero, and each printed row moves ty
        ' down 15. If sales happened only at 9 and 10, just two rows appear, at y 330 and 345. An
        ' hour whose tickets sum to zero or less is not printed, although its tickets were
        ' counted.
        If n_tot1 > 0 Then
            e.Graphics.DrawString("00:00 a 00:59           " & Form1.poner_ceros_importes(n_tot1), fnt, Brushes.Black, 10, ty)
            ' The Integer count is passed directly as the text argument and relies on implicit
            ' conversion to String.
            e.Graphics.DrawString(n_con1, fnt, Brushes.Black, 200, ty)
            ty = ty + 15
        Else

        End If
        If n_tot2 > 0 Then
            e.Graphics.DrawString("01:00 a 01:59           " & Form1.poner_ceros_importes(n_tot2), fnt, Brushes.Black, 10, ty)
            e.Graphics.DrawString(n_con2, fnt, Brushes.Black, 200, ty)
            ty = ty + 15
        Else

        End If
        If n_tot3 > 0 Then
            e.Graphics.DrawString("02:00 a 02:59           " & Form1.poner_ceros_importes(n_tot3), fnt, Brushes.Black, 10, ty)
            e.Graphics.DrawString(n_con3, fnt, Brushes.Black, 200, ty)
            ty = ty + 15
        Else

        End If
        If n_tot4 > 0 Then
            e.Graphics.DrawString("03:00 a 03:59           " & Form1.poner_ceros_importes(n_tot4), fnt, Brushes.Black, 10, ty)
            e.Graphics.DrawString(n_con4, fnt, Brushes.Black, 200, ty)
            ty = ty + 15
        Else

        End If
        If n_tot5 > 0 Then
            e.Graphics.DrawString("04:00 a 04:59           " & Form1.poner_ceros_importes(n_tot5), fnt, Brushes.Black, 10, ty)
            e.Graphics.DrawString(n_con5, fnt, Brushes.Black, 200, ty)
            ty = ty + 15
        Else

        End If
        If n_tot6 > 0 Then
            e.Graphics.DrawString("05:00 a 05:59           " & Form1.poner_ceros_importes(n_tot6), fnt, Brushes.Black, 10, ty)
            e.Graphics.DrawString(n_con6, fnt, Brushes.Black, 200, ty)
            ty = ty + 15
        Else

        End If
        If n_tot7 > 0 Then
            e.Graphics.DrawString("06:00 a 06:59           " & Form1.poner_ceros_importes(n_tot7), fnt, Brushes.Black, 10, ty)
            e.Graphics.DrawString(n_con7, fnt, Brushes.Black, 200, ty)
            ty = ty + 15
        Else

        End If
        If n_tot8 > 0 Then
            e.Graphics.DrawString("07:00 a 07:59           " & Form1.poner_ceros_importes(n_tot8), fnt, Brushes.Black, 10, ty)
            e.Graphics.DrawString(n_con8, fnt, Brushes.Black, 200, ty)
            ty = ty + 15
        Else

        End If
        If n_tot9 > 0 Then
            e.Graphics.DrawString("08:00 a 08:59           " & Form1.poner_ceros_importes(n_tot9), fnt, Brushes.Black, 10, ty)
            e.Graphics.DrawString(n_con9, fnt, Brushes.Black, 200, ty)
            ty = ty + 15
        Else

        End If
        If n_tot10 > 0 Then
            e.Graphics.DrawString("09:00 a 09:59           " & Form1.poner_ceros_importes(n_tot10), fnt, Brushes.Black, 10, ty)
            e.Graphics.DrawString(n_con10, fnt, Brushes.Black, 200, ty)
            ty = ty + 15
        Else

        End If
        If n_tot11 > 0 Then
            e.Graphics.DrawString("10:00 a 10:59           " & Form1.poner_ceros_importes(n_tot11), fnt, Brushes.Black, 10, ty)
            e.Graphics.DrawString(n_con11, fnt, Brushes.Black, 200, ty)
            ty = ty + 15
        Else

        End If
        If n_tot12 > 0 Then
            e.Graphics.DrawString("11:00 a 11:59           " & Form1.poner_ceros_importes(n_tot12), fnt, Brushes.Black, 10, ty)
            e.Graphics.DrawString(n_con12, fnt, Brushes.Black, 200, ty)
            ty = ty + 15
        Else

        End If
        If n_tot13 > 0 Then
            e.Graphics.DrawString("12:00 a 12:59           " & Form1.poner_ceros_importes(n_tot13), fnt, Brushes.Black, 10, ty)
            e.Graphics.DrawString(n_con13, fnt, Brushes.Black, 200, ty)
            ty = ty + 15
        Else

        End If
        If n_tot14 > 0 Then
            e.Graphics.DrawString("13:00 a 13:59           " & Form1.poner_ceros_importes(n_tot14), fnt, Brushes.Black, 10, ty)
            e.Graphics.DrawString(n_con14, fnt, Brushes.Black, 200, ty)
            ty = ty + 15
        Else

        End If
        If n_tot15 > 0 Then
            e.Graphics.DrawString("14:00 a 14:59           " & Form1.poner_ceros_importes(n_tot15), fnt, Brushes.Black, 10, ty)
            e.Graphics.DrawString(n_con15, fnt, Brushes.Black, 200, ty)
            ty = ty + 15
        Else

        End If
        If n_tot16 > 0 Then
            e.Graphics.DrawString("15:00 a 15:59           " & Form1.poner_ceros_importes(n_tot16), fnt, Brushes.Black, 10, ty)
            e.Graphics.DrawString(n_con16, fnt, Brushes.Black, 200, ty)
            ty = ty + 15
        Else

        End If
        If n_tot17 > 0 Then
            e.Graphics.DrawString("16:00 a 16:59           " & Form1.poner_ceros_importes(n_tot17), fnt, Brushes.Black, 10, ty)
            e.Graphics.DrawString(n_con17, fnt, Brushes.Black, 200, ty)
            ty = ty + 15
        Else

        End If
        If n_tot18 > 0 Then
            e.Graphics.DrawString("17:00 a 17:59           " & Form1.poner_ceros_importes(n_tot18), fnt, Brushes.Black, 10, ty)
            e.Graphics.DrawString(n_con18, fnt, Brushes.Black, 200, ty)
            ty = ty + 15
        Else

        End If
        If n_tot19 > 0 Then
            e.Graphics.DrawString("18:00 a 18:59           " & Form1.poner_ceros_importes(n_tot19), fnt, Brushes.Black, 10, ty)
            e.Graphics.DrawString(n_con19, fnt, Brushes.Black, 200, ty)
            ty = ty + 15
        Else

        End If
        If n_tot20 > 0 Then
            e.Graphics.DrawString("19:00 a 19:59           " & Form1.poner_ceros_importes(n_tot20), fnt, Brushes.Black, 10, ty)
            e.Graphics.DrawString(n_con20, fnt, Brushes.Black, 200, ty)
            ty = ty + 15
        Else

        End If
        If n_tot21 > 0 Then
            e.Graphics.DrawString("20:00 a 20:59           " & Form1.poner_ceros_importes(n_tot21), fnt, Brushes.Black, 10, ty)
            e.Graphics.DrawString(n_con21, fnt, Brushes.Black, 200, ty)
            ty = ty + 15
        Else

        End If
        If n_tot22 > 0 Then
            e.Graphics.DrawString("21:00 a 21:59           " & Form1.poner_ceros_importes(n_tot22), fnt, Brushes.Black, 10, ty)
            e.Graphics.DrawString(n_con22, fnt, Brushes.Black, 200, ty)
            ty = ty + 15
        Else

        End If
        If n_tot23 > 0 Then
            e.Graphics.DrawString("22:00 a 22:59           " & Form1.poner_ceros_importes(n_tot23), fnt, Brushes.Black, 10, ty)
            e.Graphics.DrawString(n_con23, fnt, Brushes.Black, 200, ty)
            ty = ty + 15
        Else

        End If
        If n_tot24 > 0 Then
            e.Graphics.DrawString("23:00 a 23:59           " & Form1.poner_ceros_importes(n_tot24), fnt, Brushes.Black, 10, ty)
            e.Graphics.DrawString(n_con24, fnt, Brushes.Black, 200, ty)
            ty = ty + 15
        Else

        End If
        ' This adds a blank 15-unit gap between the last hourly row, or the column headings when
        ' no hour qualified, and the total line.
        ty = ty + 15

        Dim importe_por_tramos As Double

        ' The sum covers all 24 buckets, including hours that were not printed because their total
        ' was zero or negative. It therefore equals the sum of importe_total over every ticket
        ' whose hora was read. This figure comes from the database rows, whereas the header totals
        ' come from form fields, so the two can differ.
        importe_por_tramos = n_tot1 + n_tot2 + n_tot3 + n_tot4 + n_tot5 + n_tot6 + n_tot7 + n_tot8 + n_tot9 + n_tot10 + n_tot11 + n_tot12 + n_tot13 + n_tot14 + n_tot15 + n_tot16 + n_tot17 + n_tot18 + n_tot19 + n_tot20 + n_tot21 + n_tot22 + n_tot23 + n_tot24
        idi = My.Settings.idioma
        Select Case idi
            Case "1"
                ' The total of the hourly amounts is formatted like every other amount and drawn
                ' on a single line at the current ty.
                e.Graphics.DrawString("Total Importes Tramos = " & Form1.poner_ceros_importes(importe_por_tramos), fnt, Brushes.Black, 10, ty)
            Case "2"
                e.Graphics.DrawString("Montants Total intervalles de temps: " & Form1.poner_ceros_importes(importe_por_tramos), fnt, Brushes.Black, 10, ty)
            Case "3"
                e.Graphics.DrawString("Total Amount Tranches: " & Form1.poner_ceros_importes(importe_por_tramos), fnt, Brushes.Black, 10, ty)
            Case Else
                e.Graphics.DrawString("Total Importes Tramos = " & Form1.poner_ceros_importes(importe_por_tramos), fnt, Brushes.Black, 10, ty)
        End Select

        ty = ty + 15


        idi = My.Settings.idioma
        Select Case idi
            Case "1"
                ' The cash balance is taken from a text box on the anot_ini form, as it stands
                ' when the page is drawn, and is not recomputed here.
                e.Graphics.DrawString("Saldo Caja = " & Form1.poner_ceros_importes(anot_ini.TextBox1.Text), fnt, Brushes.Black, 10, ty)
            Case "2"
                e.Graphics.DrawString("Solde du fonds: " & Form1.poner_ceros_importes(anot_ini.TextBox1.Text), fnt, Brushes.Black, 10, ty)
            Case "3"
                e.Graphics.DrawString("Cash Balance: " & Form1.poner_ceros_importes(anot_ini.TextBox1.Text), fnt, Brushes.Black, 10, ty)
            Case Else
                e.Graphics.DrawString("Saldo Caja = " & Form1.poner_ceros_importes(anot_ini.TextBox1.Text), fnt, Brushes.Black, 10, ty)
        End Select


        ty = ty + 15


        ' Together with the step before it, this leaves a 30-unit gap before the invoice block.
        ty = ty + 15
        idi = My.Settings.idioma
        Select Case idi
            Case "1"
                ' Int on the count text converts it to a number and truncates it, and empty or
                ' non-numeric text throws. Each invoice group, cash, card or loyalty, adds two
                ' 15-unit lines only when its count is above zero, so an absent group takes up no
                ' space.
                If Int(n_fact_c.Text) > 0 Then
                    e.Graphics.DrawString("Nº FACTURAS Contado = " + n_fact_c.Text, fnt, Brushes.Black, 10, ty)
                    ty = ty + 15

                    e.Graphics.DrawString("Importe FACTURAS Contado = " + Form1.poner_ceros_importes(imp_fact_cont.Text), fnt, Brushes.Black, 10, ty)
                    ty = ty + 15
                Else

                End If

                If Int(n_fact_TC.Text) > 0 Then

                    e.Graphics.DrawString("Nº FACTURAS TC = " + n_fact_TC.Text, fnt, Brushes.Black, 10, ty)
                    ty = ty + 15
                    e.Graphics.DrawString("Importe FACTURAS TC = " + Form1.poner_ceros_importes(imp_fact_TC.Text), fnt, Brushes.Black, 10, ty)
                    ty = ty + 15
                Else

                End If

                If Int(n_fact_f.Text) > 0 Then

                    e.Graphics.DrawString("Nº FACTURAS Fidelizacion = " + n_fact_f.Text, fnt, Brushes.Black, 10, ty)
                    ty = ty + 15
                    e.Graphics.DrawString("Importe FACTURAS Fidelizacion = " + Form1.poner_ceros_importes(imp_fact_fide.Text), fnt, Brushes.Black, 10, ty)
                    ty = ty + 15
                Else

                End If
                ' The average divides the database-derived importe_por_tramos by the ticket count
                ' shown in totti. The numerator inside the parentheses is the unformatted Double,
                ' while the result is formatted. For 150 over 12 tickets, the line reads "(150
                ' symbol / 12 TICKETS) =" followed by the formatted 12.5 and the currency symbol
                ' from Form1.simbolo_moneda.
                e.Graphics.DrawString("Media TICKETS (" & importe_por_tramos & " " & Form1.simbolo_moneda.Text & " / " & totti.Text & " TICKETS) = " & Form1.poner_ceros_importes(importe_por_tramos / Int(totti.Text)) & " " & Form1.simbolo_moneda.Text, fnt, Brushes.Black, 10, ty)
                ty = ty + 15

            Case "2"
                If Int(n_fact_c.Text) > 0 Then
                    e.Graphics.DrawString("Numéro de facture en espèces: " + n_fact_c.Text, fnt, Brushes.Black, 10, ty)
                    ty = ty + 15

                    e.Graphics.DrawString("Montant liquidités facture: " + Form1.poner_ceros_importes(imp_fact_cont.Text), fnt, Brushes.Black, 10, ty)
                    ty = ty + 15
                Else

                End If

                If Int(n_fact_TC.Text) > 0 Then

                    e.Graphics.DrawString("Numéro de facture carte bancaire: " + n_fact_TC.Text, fnt, Brushes.Black, 10, ty)
                    ty = ty + 15
                    e.Graphics.DrawString("Montant facture de carte de crédit: " + Form1.poner_ceros_importes(imp_fact_TC.Text), fnt, Brushes.Black, 10, ty)
                    ty = ty + 15
                Else

                End If

                If Int(n_fact_f.Text) > 0 Then

                    e.Graphics.DrawString("Numéro de la facture de loyauté: " + n_fact_f.Text, fnt, Brushes.Black, 10, ty)
                    ty = ty + 15
                    e.Graphics.DrawString("Montant de la facture de fidélisation: " + Form1.poner_ceros_importes(imp_fact_fide.Text), fnt, Brushes.Black, 10, ty)
                    ty = ty + 15
                Else

                End If
                ' This is the same average as in the Spanish branch with French wording. The
                ' numerator, divisor and formatting are unchanged.
                e.Graphics.DrawString("statistiques moyenne billets (" & importe_por_tramos & " " & Form1.simbolo_moneda.Text & " / " & totti.Text & " Billets) = " & Form1.poner_ceros_importes(importe_por_tramos / Int(totti.Text)) & " " & Form1.simbolo_moneda.Text, fnt, Brushes.Black, 10, ty)
                ty = ty + 15

            Case "3"

                If Int(n_fact_c.Text) > 0 Then
                    e.Graphics.DrawString("Cash Invoice No. =" + n_fact_c.Text, fnt, Brushes.Black, 10, ty)
                    ty = ty + 15

                    e.Graphics.DrawString("Bill Cash Amount =" + Form1.poner_ceros_importes(imp_fact_cont.Text), fnt, Brushes.Black, 10, ty)
                    ty = ty + 15
                Else

                End If

                If Int(n_fact_TC.Text) > 0 Then

                    e.Graphics.DrawString("Invoice No. TC =" + n_fact_TC.Text, fnt, Brushes.Black, 10, ty)
                    ty = ty + 15
                    e.Graphics.DrawString("Credit Card Invoice Amount =" + Form1.poner_ceros_importes(imp_fact_TC.Text), fnt, Brushes.Black, 10, ty)
                    ty = ty + 15
                Else

                End If

                If Int(n_fact_f.Text) > 0 Then

                    e.Graphics.DrawString("Invoice No. Loyalty =" + n_fact_f.Text, fnt, Brushes.Black, 10, ty)
                    ty = ty + 15
                    e.Graphics.DrawString("Invoice Amount Loyalty =" + Form1.poner_ceros_importes(imp_fact_fide.Text), fnt, Brushes.Black, 10, ty)
                    ty = ty + 15
                Else

                End If
                ' The English average line has no spaces around the slash and before the formatted
                ' result, but it computes the same value.
                e.Graphics.DrawString("Media TICKETS (" & importe_por_tramos & " " & Form1.simbolo_moneda.Text & "/" & totti.Text & " TICKETS) =" & Form1.poner_ceros_importes(importe_por_tramos / Int(totti.Text)) & " " & Form1.simbolo_moneda.Text, fnt, Brushes.Black, 10, ty)
                ty = ty + 15

            Case Else

                If Int(n_fact_c.Text) > 0 Then
                    e.Graphics.DrawString("Nº FACTURAS Contado = " + n_fact_c.Text, fnt, Brushes.Black, 10, ty)
                    ty = ty + 15

                    e.Graphics.DrawString("Importe FACTURAS Contado = " + Form1.poner_ceros_importes(imp_fact_cont.Text), fnt, Brushes.Black, 10, ty)
                    ty = ty + 15
                Else

                End If

                If Int(n_fact_TC.Text) > 0 Then

                    e.Graphics.DrawString("Nº FACTURAS TC = " + n_fact_TC.Text, fnt, Brushes.Black, 10, ty)
                    ty = ty + 15
                    e.Graphics.DrawString("Importe FACTURAS TC = " + Form1.poner_ceros_importes(imp_fact_TC.Text), fnt, Brushes.Black, 10, ty)
                    ty = ty + 15
                Else

                End If

                If Int(n_fact_f.Text) > 0 Then

                    e.Graphics.DrawString("Nº FACTURAS Fidelizacion = " + n_fact_f.Text, fnt, Brushes.Black, 10, ty)
                    ty = ty + 15
                    e.Graphics.DrawString("Importe FACTURAS Fidelizacion = " + Form1.poner_ceros_importes(imp_fact_fide.Text), fnt, Brushes.Black, 10, ty)
                    ty = ty + 15
                Else

                End If
                ' The fallback branch repeats the Spanish invoice block and average exactly, so
                ' any change to case "1" has to be copied here.
                e.Graphics.DrawString("Media TICKETS (" & importe_por_tramos & " " & Form1.simbolo_moneda.Text & " / " & totti.Text & " TICKETS) = " & Form1.poner_ceros_importes(importe_por_tramos / Int(totti.Text)) & " " & Form1.simbolo_moneda.Text, fnt, Brushes.Black, 10, ty)
                ty = ty + 15
        End Select

        ' This block is printed only when the usar_pirotecnia setting is the exact string "1". It
        ' adds up to seven label and value rows, with the label at x 10 and the value at x 180,
        ' and it advances 10 units per row instead of the 15 used elsewhere.
        If My.Settings.usar_pirotecnia = "1" Then
            ty = ty + 10
            ' A total is skipped only when its text is empty or literally "0,00". This is a text
            ' comparison, so "0" or "0.00" would still print a row.
            If tmr.Text <> "0,00" And tmr.Text <> "" Then
                e.Graphics.DrawString("Total M.R.=", fnt, Brushes.Black, 10, ty)
                e.Graphics.DrawString(tmr.Text, fnt, Brushes.Black, 180, ty)
                ty = ty + 10

            End If
            If t_t1.Text <> "0,00" And t_t1.Text <> "" Then
                e.Graphics.DrawString("Total Tipo 1.1 =", fnt, Brushes.Black, 10, ty)
                e.Graphics.DrawString(t_t1.Text, fnt, Brushes.Black, 180, ty)
                ty = ty + 10

            End If
            If t_t2.Text <> "0,00" And t_t2.Text <> "" Then
                e.Graphics.DrawString("Total Tipo 1.2 =", fnt, Brushes.Black, 10, ty)
                e.Graphics.DrawString(t_t2.Text, fnt, Brushes.Black, 180, ty)
                ty = ty + 10

            End If

            If t_t3.Text <> "0,00" And t_t3.Text <> "" Then
                e.Graphics.DrawString("Total Tipo 1.3 =", fnt, Brushes.Black, 10, ty)
                e.Graphics.DrawString(t_t3.Text, fnt, Brushes.Black, 180, ty)
                ty = ty + 10

            End If

            If t_t4.Text <> "0,00" And t_t4.Text <> "" Then
                e.Graphics.DrawString("Total Tipo 1.4 =", fnt, Brushes.Black, 10, ty)
                e.Graphics.DrawString(t_t4.Text, fnt, Brushes.Black, 180, ty)
                ty = ty + 10

            End If

            If t_t5.Text <> "0,00" And t_t5.Text <> "" Then
                e.Graphics.DrawString("Total Tipo 1.5 =", fnt, Brushes.Black, 10, ty)
                e.Graphics.DrawString(t_t5.Text, fnt, Brushes.Black, 180, ty)
                ty = ty + 10

            End If

            If t_t6.Text <> "0,00" And t_t6.Text <> "" Then
                e.Graphics.DrawString("Total Tipo 1.6 =", fnt, Brushes.Black, 10, ty)
                e.Graphics.DrawString(t_t6.Text, fnt, Brushes.Black, 180, ty)

                ty = ty + 10
            End If
        End If


        ' A 10-unit gap separates the report body from the footer.
        ty = ty + 10

        ' The footer uses the 5-point font and shows the version text from Form1.ver after a fixed
        ' prefix.
        e.Graphics.DrawString("D-TPV v." + Form1.ver.Text, fntt, Brushes.Black, 10, ty)
        ty = ty + 15

        ' The company name here comes from the EMPRESA form. It is a different control from this
        ' form's nempresa used in the header, so the two can show different text.
        e.Graphics.DrawString(EMPRESA.nempresa.Text, fntt, Brushes.Black, 10, ty)
        ty = ty + 10

        ' This is a fixed credit line drawn at x 8, slightly left of the other rows.
        e.Graphics.DrawString("Velnenix Biometry - www.velnenix.example", fntt, Brushes.Black, 8, ty)
        ' A 150-unit jump followed by a single dot makes the printed area reach that far below the
        ' footer.
        ty = ty + 150

        e.Graphics.DrawString(".", fntt, Brushes.Black, 10, ty)
        ty = ty + 10

        ' No further page is requested, so anything positioned beyond the printable area is simply
        ' cut off rather than continued on another page.
        e.HasMorePages = False

        ' Only the three fonts created in this method are disposed. fnt2 refers to the same object
        ' as fnt and needs no separate Dispose.
        fnt.Dispose()
        fntt.Dispose()
        fntTitulo.Dispose()

    End Sub

End Class
