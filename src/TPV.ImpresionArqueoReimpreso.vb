' Prints a reprinted cash-session closing report onto one page, in Spanish, French or English
' according to My.Settings.idioma, with Spanish used for any value it does not recognise. The
' handler takes the header and the totals from text boxes on this form and on
' seleccion_impresion_arqueos. When seleccion_impresion_arqueos.desv is set, it lowers each
' monetary total by that percentage and writes the lowered figures back into totvc, totvt, totvh
' and totr. It then reads every TICKETS row for the chosen session, local and TPV through
' Form1.dbCon, and sums importe_total into 24 hourly buckets by the hour of each row's hora
' column. The buckets, their sum, optional extra totals and a footer are drawn below the header,
' with the running vertical position kept in k.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports System.Threading.Thread
Imports PdfSharp
Imports PdfSharp.Pdf
Imports PdfSharp.Drawing
Imports System.Security.Cryptography
Imports System.Web

Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles a single PrintPage call and always ends with HasMorePages = False, so the whole
    ''' report must fit on one page. The header and the totals use fixed Y coordinates from 20 to
    ''' 260. Everything after them is placed by the running value k. Besides drawing, the handler
    ''' rewrites totvc, totvt, totvh and totr, and it may clear Form1.reim_a_mano, so printing the
    ''' report changes state that other code can read afterwards.
    ''' </summary>
    Private Sub prt_PrintArqueo_re(sender As System.Object, ByVal e As PrintPageEventArgs)
        'Imprimir arqueo reimpreso --> para reiniciar el arqueo

        Dim currentY As Single, currentX As Single, sumatot_tramos As Double, sumatot_toda_sesion As Double, total_tramos As Double
        ' tram1 to tram23 plus propina_q form 24 hourly accumulators. tram1 receives hour 0, tramN
        ' receives hour N-1, and propina_q receives hour 23. Double locals start at zero, so a
        ' bucket with no tickets stays 0 and is not printed.
        Dim tram1 As Double, tram2 As Double, tram3 As Double, tram4 As Double, tram5 As Double, tram6 As Double, tram7 As Double, tram8 As Double, tram9 As Double, tram10 As Double
        Dim tram11 As Double, tram12 As Double, tram13 As Double, tram14 As Double, tram15 As Double, tram16 As Double, tram17 As Double, tram18 As Double, tram19 As Double, tram20 As Double
        Dim tram21 As Double, tram22 As Double, tram23 As Double, propina_q As Double
        'el print siempre empieza en 0 --> el sistema entiende que siempre va  imprimir pagina 1, aunque le diga que imprimas del 1 al 10
        currentX = e.MarginBounds.Left
        currentY = e.MarginBounds.Top
        ' tamaño at 8 pt is the body font and is also referred to as size below. bfont at 9 pt
        ' bold is the title font. tamaño2 at 5 pt is used for the company name in the footer and
        ' for the final dot. All three are disposed at the end of the handler.
        Dim tamaño As New System.Drawing.Font("Arial", 8, FontStyle.Regular)

        Dim id_arqueo As String

        ' A session number typed into id_arq_man takes priority over
        ' seleccion_impresion_arqueos._nsesion, unless it is "0" or empty. It only changes the
        ' printed title. The ticket query below filters by
        ' seleccion_impresion_arqueos.sesion_arqueo instead.
        If id_arq_man.Text <> "0" And id_arq_man.Text <> "" Then
            id_arqueo = id_arq_man.Text
        Else
            id_arqueo = seleccion_impresion_arqueos._nsesion
        End If

        Dim size = tamaño
        Dim fontHeight As Single
        ' GetHeight gives the line height of the 8 pt font in the units of this Graphics object.
        fontHeight = size.GetHeight(e.Graphics) 'escribir en la impresora con  determinado tamaño


        Dim bfont As New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Bold)
        ' The 5 pt font keeps the footer company name small, so a long name is less likely to run
        ' past the width of a narrow receipt.
        Dim tamaño2 As New System.Drawing.Font("Arial", 5, FontStyle.Regular)


        Dim txt_query As String, fecha_actual As DateTime, k As Integer, tr As String, local As String, TPV As String


        Dim hora As DateTime


        Dim hubo_errores As Boolean

        ' idioma "1" and any unknown value produce the same Spanish header. "2" produces French
        ' and "3" produces English.
        Select Case My.Settings.idioma

            Case Is = "1" 'ESPAÑOL
                e.Graphics.DrawString("Arqueo de Sesion Nº" & id_arqueo, bfont, Brushes.Black, 10, 20)

                currentY = currentY + bfont.GetHeight(e.Graphics)
                currentY = currentY + fontHeight
                ' When nom_loc_arq is "1", the local description desc_local is printed between the
                ' local number and the TPV number. Any other value prints the numbers only.
                If My.Settings.nom_loc_arq <> "1" Then
                    e.Graphics.DrawString("Local Nº " & seleccion_impresion_arqueos.ellocal_.Text & " - TPV Nº " & seleccion_impresion_arqueos.latpv_.Text, size, Brushes.Black, 10, 35)
                Else
                    e.Graphics.DrawString("Local Nº " & seleccion_impresion_arqueos.ellocal_.Text & " " & seleccion_impresion_arqueos.desc_local.Text & " - TPV Nº " & seleccion_impresion_arqueos.latpv_.Text, size, Brushes.Black, 10, 35)
                End If
                currentY = currentY + fontHeight
                ' The printed date comes from Form1.fecha_de_arqueo_reimprimido rather than from
                ' the current clock.
                e.Graphics.DrawString("Fecha: " & Form1.fecha_de_arqueo_reimprimido, size, Brushes.Black, 10, 50)

                currentY = currentY + fontHeight
                ' The company, NIF, address and phone come from text boxes on this form and are
                ' printed exactly as typed.
                e.Graphics.DrawString("EMPRESA: " & nempresa.Text, size, Brushes.Black, 10, 65)
                currentY = currentY + fontHeight
                e.Graphics.DrawString("NIF: " & nif.Text, size, Brushes.Black, 10, 80)
                currentY = currentY + fontHeight
                e.Graphics.DrawString(direccion.Text, size, Brushes.Black, 10, 95)
                currentY = currentY + fontHeight
                e.Graphics.DrawString("Telefono: " & telefono.Text, size, Brushes.Black, 10, 110)
                currentY = currentY + fontHeight
                e.Graphics.DrawString("Realizado por: " & Nvend.Text, size, Brushes.Black, 10, 125)
                ' The invoice and ticket totals are hidden only when their text is exactly "0". A
                ' value such as "0,00", or an empty box, still prints. Skipping a line leaves a
                ' gap at its fixed Y instead of moving the later lines up.
                If totfact.Text <> "0" Then
                    currentY = currentY + fontHeight
                    e.Graphics.DrawString("Total FACTURAS: " & totfact.Text, size, Brushes.Black, 10, 140)
                End If
                If totti.Text <> "0" Then
                    currentY = currentY + fontHeight
                    e.Graphics.DrawString("Total TICKETS: " & totti.Text, size, Brushes.Black, 10, 155)
                End If

            Case Is = "2" 'frances
                e.Graphics.DrawString("Quotidien fermeture nombre: " & id_arqueo, bfont, Brushes.Black, 10, 20)
                currentY = currentY + bfont.GetHeight(e.Graphics)
                currentY = currentY + fontHeight
                ' Unlike the Spanish layout, the French header takes the local and TPV from Nlocal
                ' and Ntpv on this form and does not check nom_loc_arq. It also prints the invoice
                ' and ticket totals even when they are "0".
                e.Graphics.DrawString("Local Nombre " & Nlocal.Text & " - TPV Nº " & Ntpv.Text, size, Brushes.Black, 10, 35)
                currentY = currentY + fontHeight
                e.Graphics.DrawString("Date: " & Form1.fecha_de_arqueo_reimprimido, size, Brushes.Black, 10, 50)
                currentY = currentY + fontHeight
                e.Graphics.DrawString("Société: " & nempresa.Text, size, Brushes.Black, 10, 65)
                currentY = currentY + fontHeight
                e.Graphics.DrawString("Document d'identité: " & nif.Text, size, Brushes.Black, 10, 80)
                currentY = currentY + fontHeight
                e.Graphics.DrawString(direccion.Text, size, Brushes.Black, 10, 95)
                currentY = currentY + fontHeight
                e.Graphics.DrawString("Telephone: " & telefono.Text, size, Brushes.Black, 10, 110)
                currentY = currentY + fontHeight
                e.Graphics.DrawString("Vendeur: " & Nvend.Text, size, Brushes.Black, 10, 125)
                currentY = currentY + fontHeight
                e.Graphics.DrawString("Total des factures: " & totfact.Text, size, Brushes.Black, 10, 140)
                currentY = currentY + fontHeight
                e.Graphics.DrawString("Total de billets: " & totti.Text, size, Brushes.Black, 10, 155)
            Case Is = "3" 'ingles
                e.Graphics.DrawString("Closing cash journal No.: " & id_arqueo, bfont, Brushes.Black, 10, 20)

                currentY = currentY + bfont.GetHeight(e.Graphics)
                currentY = currentY + fontHeight
                ' The English header works like the French one: it uses Nlocal and Ntpv, does not
                ' check nom_loc_arq, and always prints both totals.
                e.Graphics.DrawString("Shop No. " & Nlocal.Text & "- POS No. " & Ntpv.Text, size, Brushes.Black, 10, 35)
                currentY = currentY + fontHeight
                e.Graphics.DrawString("Date:" & Form1.fecha_de_arqueo_reimprimido, size, Brushes.Black, 10, 50)
                currentY = currentY + fontHeight
                e.Graphics.DrawString("Company:" & nempresa.Text, size, Brushes.Black, 10, 65)
                currentY = currentY + fontHeight
                e.Graphics.DrawString("Identify Card:" & nif.Text, size, Brushes.Black, 10, 80)
                currentY = currentY + fontHeight
                e.Graphics.DrawString(direccion.Text, size, Brushes.Black, 10, 95)
                currentY = currentY + fontHeight
                e.Graphics.DrawString("Phone:" & telefono.Text, size, Brushes.Black, 10, 110)
                currentY = currentY + fontHeight
                e.Graphics.DrawString("Made by:" & Nvend.Text, size, Brushes.Black, 10, 125)
                currentY = currentY + fontHeight
                e.Graphics.DrawString("Total Invoices" & totfact.Text, size, Brushes.Black, 10, 140)
                currentY = currentY + fontHeight
                e.Graphics.DrawString("Total TICKETS:" & totti.Text, size, Brushes.Black, 10, 155)

            Case Else
                ' Fallback for unknown idioma values, with the same text and positions as the
                ' Spanish case.
                e.Graphics.DrawString("Arqueo de Sesion Nº" & id_arqueo, bfont, Brushes.Black, 10, 20)

                currentY = currentY + bfont.GetHeight(e.Graphics)
                currentY = currentY + fontHeight
                If My.Settings.nom_loc_arq <> "1" Then
                    e.Graphics.DrawString("Local Nº " & seleccion_impresion_arqueos.ellocal_.Text & " - TPV Nº " & seleccion_impresion_arqueos.latpv_.Text, size, Brushes.Black, 10, 35)
                Else
                    e.Graphics.DrawString("Local Nº " & seleccion_impresion_arqueos.ellocal_.Text & " " & seleccion_impresion_arqueos.desc_local.Text & " - TPV Nº " & seleccion_impresion_arqueos.latpv_.Text, size, Brushes.Black, 10, 35)
                End If
                currentY = currentY + fontHeight
                e.Graphics.DrawString("Fecha: " & Form1.fecha_de_arqueo_reimprimido, size, Brushes.Black, 10, 50)

                currentY = currentY + fontHeight
                e.Graphics.DrawString("EMPRESA: " & nempresa.Text, size, Brushes.Black, 10, 65)
                currentY = currentY + fontHeight
                e.Graphics.DrawString("NIF: " & nif.Text, size, Brushes.Black, 10, 80)
                currentY = currentY + fontHeight
                e.Graphics.DrawString(direccion.Text, size, Brushes.Black, 10, 95)
                currentY = currentY + fontHeight
                e.Graphics.DrawString("Telefono: " & telefono.Text, size, Brushes.Black, 10, 110)
                currentY = currentY + fontHeight
                e.Graphics.DrawString("Realizado por: " & Nvend.Text, size, Brushes.Black, 10, 125)
                If totfact.Text <> "0" Then
                    currentY = currentY + fontHeight
                    e.Graphics.DrawString("Total FACTURAS: " & totfact.Text, size, Brushes.Black, 10, 140)
                End If
                If totti.Text <> "0" Then
                    currentY = currentY + fontHeight
                    e.Graphics.DrawString("Total TICKETS: " & totti.Text, size, Brushes.Black, 10, 155)
                End If

        End Select

        '#################################################################


        If seleccion_impresion_arqueos.desv.Text = "0" Or seleccion_impresion_arqueos.desv.Text = "" Then
            ' A desv of "0" or empty means no reduction, so the cash total only passes through
            ' Form1.poner_ceros_importes before it is shown.
            totvc.Text = Form1.poner_ceros_importes(totvc.Text)
        Else
            ' Otherwise the amount is lowered by desv percent and rounded to two decimals. For
            ' example, totvc 200 with desv 10 gives 200 - 200*10/100 = 180. Math.Round with two
            ' digits rounds exact midpoints to the even digit. The result is written back into
            ' totvc, so the box holds the reduced figure after printing. CDbl needs both texts to
            ' be numbers in the current culture, or it throws.
            totvc.Text = Form1.poner_ceros_importes(Math.Round(CDbl(totvc.Text) - ((CDbl(totvc.Text) * CDbl(seleccion_impresion_arqueos.desv.Text)) / 100), 2))
        End If



        ' The second language switch draws the cash, credit-card and loyalty lines at Y 170, 185
        ' and 200.
        Select Case My.Settings.idioma
            Case Is = "1" 'Español

                ' totc is printed as it stands and is never reduced by desv.
                e.Graphics.DrawString("Total Ventas Contado: " & totvc.Text, size, Brushes.Black, 10, 170)
                e.Graphics.DrawString("Total Ventas Tarjeta Credito: " & totc.Text, size, Brushes.Black, 10, 185)
                If seleccion_impresion_arqueos.desv.Text = "0" Or seleccion_impresion_arqueos.desv.Text = "" Then
                    ' The loyalty line is the sum of totvt and totvh. It is computed here, before
                    ' totvt and totvh are reduced further down. Moving this block after those
                    ' steps would apply the percentage twice.
                    e.Graphics.DrawString("Total Ventas Fidelizacion: " & Form1.poner_ceros_importes(CDbl(totvt.Text) + CDbl(totvh.Text)), size, Brushes.Black, 10, 200)
                Else
                    ' With desv 10, totvt 50 and totvh 30 give (50 + 30) - 80*10/100 = 72, rounded
                    ' to two decimals and then passed through Form1.poner_ceros_importes.
                    e.Graphics.DrawString("Total Ventas Fidelizacion: " & Form1.poner_ceros_importes(Math.Round((CDbl(totvt.Text) + CDbl(totvh.Text)) - (((CDbl(totvt.Text) + CDbl(totvh.Text)) * CDbl(seleccion_impresion_arqueos.desv.Text)) / 100), 2)), size, Brushes.Black, 10, 200)
                End If

            Case Is = "2" 'francés
                e.Graphics.DrawString("Total des ventes au comptant: " & totvc.Text, size, Brushes.Black, 10, 170)
                e.Graphics.DrawString("Total des ventes carte de crédit: " & totc.Text, size, Brushes.Black, 10, 185)
                If seleccion_impresion_arqueos.desv.Text = "0" Or seleccion_impresion_arqueos.desv.Text = "" Then
                    e.Graphics.DrawString("Total des ventes de fidélisation: " & Form1.poner_ceros_importes(CDbl(totvt.Text) + CDbl(totvh.Text)), size, Brushes.Black, 10, 200)
                Else
                    ' Same calculation as in the Spanish case; only the label differs.
                    e.Graphics.DrawString("Total des ventes de fidélisation: " & Form1.poner_ceros_importes(Math.Round((CDbl(totvt.Text) + CDbl(totvh.Text)) - (((CDbl(totvt.Text) + CDbl(totvh.Text)) * CDbl(seleccion_impresion_arqueos.desv.Text)) / 100), 2)), size, Brushes.Black, 10, 200)
                End If

            Case Is = "3" 'ingles
                e.Graphics.DrawString("Total Sales Cash:" & totvc.Text, size, Brushes.Black, 10, 170)
                e.Graphics.DrawString("Credit Card Sales Total:" & totc.Text, size, Brushes.Black, 10, 185)
                If seleccion_impresion_arqueos.desv.Text = "0" Or seleccion_impresion_arqueos.desv.Text = "" Then
                    e.Graphics.DrawString("Total Sales Loyalty:" & Form1.poner_ceros_importes(CDbl(totvt.Text) + CDbl(totvh.Text)), size, Brushes.Black, 10, 200)
                Else
                    e.Graphics.DrawString("Total Sales Loyalty:" & Form1.poner_ceros_importes(Math.Round((CDbl(totvt.Text) + CDbl(totvh.Text)) - (((CDbl(totvt.Text) + CDbl(totvh.Text)) * CDbl(seleccion_impresion_arqueos.desv.Text)) / 100), 2)), size, Brushes.Black, 10, 200)
                End If

            Case Else

                e.Graphics.DrawString("Total Ventas Contado: " & totvc.Text, size, Brushes.Black, 10, 170)
                e.Graphics.DrawString("Total Ventas Tarjeta Credito: " & totc.Text, size, Brushes.Black, 10, 185)
                If seleccion_impresion_arqueos.desv.Text = "0" Or seleccion_impresion_arqueos.desv.Text = "" Then
                    e.Graphics.DrawString("Total Ventas Fidelizacion: " & Form1.poner_ceros_importes(CDbl(totvt.Text) + CDbl(totvh.Text)), size, Brushes.Black, 10, 200)
                Else
                    e.Graphics.DrawString("Total Ventas Fidelizacion: " & Form1.poner_ceros_importes(Math.Round((CDbl(totvt.Text) + CDbl(totvh.Text)) - (((CDbl(totvt.Text) + CDbl(totvh.Text)) * CDbl(seleccion_impresion_arqueos.desv.Text)) / 100), 2)), size, Brushes.Black, 10, 200)
                End If

        End Select

        ''#####################################


        If seleccion_impresion_arqueos.desv.Text = "0" Or seleccion_impresion_arqueos.desv.Text = "" Then
            ' totvt is reduced and written back only after the loyalty line has already used its
            ' original value.
            totvt.Text = Form1.poner_ceros_importes(totvt.Text)
        Else
            totvt.Text = Form1.poner_ceros_importes(Math.Round(CDbl(totvt.Text) - ((CDbl(totvt.Text) * CDbl(seleccion_impresion_arqueos.desv.Text)) / 100), 2))
        End If


        Select Case My.Settings.idioma
            Case Is = "1" 'español
                ' The two "->" lines split the loyalty total into its parts, totvt at Y 215 and
                ' totvh at Y 230. Their sum matches the loyalty line apart from rounding.
                e.Graphics.DrawString("-> Total Ventas Tarjeta: " & totvt.Text, size, Brushes.Black, 10, 215)

            Case Is = "2" 'francés
                e.Graphics.DrawString("-> Total ventes de carte: " & totvt.Text, size, Brushes.Black, 10, 215)

            Case Is = "3" 'ingles
                e.Graphics.DrawString("-> Card Sales Total:" & totvt.Text, size, Brushes.Black, 10, 215)

            Case Else
                e.Graphics.DrawString("-> Total Ventas Tarjeta: " & totvt.Text, size, Brushes.Black, 10, 215)

        End Select
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''

        If seleccion_impresion_arqueos.desv.Text = "0" Or seleccion_impresion_arqueos.desv.Text = "" Then
            totvh.Text = Form1.poner_ceros_importes(totvh.Text)
        Else
            ' Same reduction as for totvt, applied to totvh. For example, 30 with desv 10 becomes
            ' 27.
            totvh.Text = Form1.poner_ceros_importes(Math.Round(CDbl(totvh.Text) - ((CDbl(totvh.Text) * CDbl(seleccion_impresion_arqueos.desv.Text)) / 100), 2))
        End If
        Select Case My.Settings.idioma
            Case Is = "1" 'español
                e.Graphics.DrawString("-> Total Ventas Huella: " & totvh.Text, size, Brushes.Black, 10, 230)

            Case Is = "2" 'frances
                e.Graphics.DrawString("-> Total ventes avec empreintes digitales: " & totvh.Text, size, Brushes.Black, 10, 230)

            Case Is = "3" 'ingles
                e.Graphics.DrawString("-> Total Sales Fingerprint" & totvh.Text, size, Brushes.Black, 10, 230)

            Case Else
                e.Graphics.DrawString("-> Total Ventas Huella: " & totvh.Text, size, Brushes.Black, 10, 230)

        End Select
        '#################################################################
        If seleccion_impresion_arqueos.desv.Text = "0" Or seleccion_impresion_arqueos.desv.Text = "" Then
            totr.Text = Form1.poner_ceros_importes(totr.Text)
        Else
            ' totr is reduced in the same way. toti, printed just below it, is used untouched,
            ' with neither reduction nor poner_ceros_importes.
            totr.Text = Form1.poner_ceros_importes(Math.Round(CDbl(totr.Text) - ((CDbl(totr.Text) * CDbl(seleccion_impresion_arqueos.desv.Text)) / 100), 2))
        End If

        Select Case My.Settings.idioma
            Case Is = "1" 'español
                e.Graphics.DrawString("Total Recargas: " & totr.Text, size, Brushes.Black, 10, 245)
                ' Recharges and invitations sit at Y 245 and Y 260, the last fixed position. The
                ' hourly breakdown starts below them from k.
                e.Graphics.DrawString("Total Invitaciones: " & toti.Text, size, Brushes.Black, 10, 260)
            Case Is = "2" 'frances
                e.Graphics.DrawString("Recharge totales: " & totr.Text, size, Brushes.Black, 10, 245)
                e.Graphics.DrawString("Invitations totales: " & toti.Text, size, Brushes.Black, 10, 260)
            Case Is = "3" 'ingles
                e.Graphics.DrawString("Total Reloads:" & totr.Text, size, Brushes.Black, 10, 245)
                e.Graphics.DrawString("Total Invitations:" & toti.Text, size, Brushes.Black, 10, 260)


            Case Else
                e.Graphics.DrawString("Total Recargas: " & totr.Text, size, Brushes.Black, 10, 245)
                e.Graphics.DrawString("Total Invitaciones: " & toti.Text, size, Brushes.Black, 10, 260)
        End Select

        '##########################################################################################
        'DESGLOSE POR INTERVALOS DE LA JORNADA
        '#########################################################################################
        k = 290
        'con k podré ir cambiando la posición del print en el reporte

        tr = Format(Now.Date, "yyyy/MM/dd")

        ' Conectando con la BBDD MySql

        If Not Form1.dbCon Is Nothing Then
            ' An existing Form1.dbCon is closed first so that Open starts again from a closed
            ' connection.
            Form1.dbCon.Close()
        End If
        Try

            Form1.dbCon.Open()
        Catch ex As Exception

            ' If Open throws, Form1.Conexion is called and the code continues with Form1.dbCon as
            ' it then stands.
            Form1.Conexion()
        End Try


        Try

        Catch myerror As MySqlException
            'gestion con errores que devuelva MySql
            MsgBox(myerror.Message.ToString)
            Form1.insertar_notificacion(" Error " & myerror.Message.ToString)
            Form1.gestion_de_error(myerror.Message.ToString)
            hubo_errores = False
        End Try
        ' tr holds the table name, which is joined into the SQL text. The session, local and TPV
        ' filters are sent as parameters.
        tr = "TICKETS"

        Dim cmd As MySqlCommand
        Dim cmd2 As MySqlCommand

        cmd = New MySqlCommand
        cmd2 = New MySqlCommand

        Dim rd As IDataReader


        ' The command runs on the shared Form1.dbCon, which must be open before ExecuteReader is
        ' called.
        cmd.Connection = Form1.dbCon

        cmd.CommandText = "SELECT * FROM " & tr & " where (sesion = @sesion) and (local = @local) and (TPV = @tpv);"
        ' AddWithValue sends the text box contents as strings. All three filter values come from
        ' seleccion_impresion_arqueos, not from id_arqueo.
        cmd.Parameters.AddWithValue("@sesion", seleccion_impresion_arqueos.sesion_arqueo.Text)
        cmd.Parameters.AddWithValue("@local", seleccion_impresion_arqueos.ellocal_.Text)
        cmd.Parameters.AddWithValue("@tpv", seleccion_impresion_arqueos.latpv_.Text)
        cmd.CommandType = CommandType.Text
        Try

        Catch myerror As MySqlException
            'gestion con errores que devuelva MySql
            MsgBox(myerror.Message.ToString)
            Form1.insertar_notificacion(" Error " & myerror.Message.ToString)
            Form1.gestion_de_error(myerror.Message.ToString)

        End Try
        ' The reader returns every matching row. Each row is used once in the loop below, and the
        ' reader is closed before drawing resumes.
        rd = cmd.ExecuteReader

        While rd.Read()
            ''#####################################


            fecha_actual = (rd("hora"))
            ' The hour of the hora column picks the bucket, and hours 0 to 23 each match exactly
            ' one case. For example, a ticket stamped 14:35 with importe_total 12.50 adds 12.50 to
            ' tram15, which prints as "Tramo 14:00 a 14:59". Both columns must convert to DateTime
            ' and Double, or the assignment or CDbl throws.
            Select Case fecha_actual.Hour
                Case Is = 0
                    If seleccion_impresion_arqueos.desv.Text = "0" Or seleccion_impresion_arqueos.desv.Text = "" Then
                        tram1 = tram1 + CDbl(rd("importe_total"))
                    Else
                        ' With a percentage set, each ticket is reduced and rounded on its own
                        ' before it is added. A bucket sum can therefore differ by a cent from
                        ' reducing the bucket total once.
                        tram1 = tram1 + Math.Round(CDbl(rd("importe_total")) - ((CDbl(rd("importe_total")) * CDbl(seleccion_impresion_arqueos.desv.Text)) / 100), 2)
                    End If
                ' Every case from here to hour 22 repeats the same pattern, shifted one bucket:
                ' hour N goes to tram(N+1).
                Case Is = 1
                    If seleccion_impresion_arqueos.desv.Text = "0" Or seleccion_impresion_arqueos.desv.Text = "" Then
                        tram2 = tram2 + CDbl(rd("importe_total"))
                    Else

                        tram2 = tram2 + Math.Round(CDbl(rd("importe_total")) - ((CDbl(rd("importe_total")) * CDbl(seleccion_impresion_arqueos.desv.Text)) / 100), 2)
                    End If
                Case Is = 2
                    If seleccion_impresion_arqueos.desv.Text = "0" Or seleccion_impresion_arqueos.desv.Text = "" Then
                        tram3 = tram3 + CDbl(rd("importe_total"))
                    Else
                        tram3 = tram3 + Math.Round(CDbl(rd("importe_total")) - ((CDbl(rd("importe_total")) * CDbl(seleccion_impresion_arqueos.desv.Text)) / 100), 2)
                    End If
                Case Is = 3
                    If seleccion_impresion_arqueos.desv.Text = "0" Or seleccion_impresion_arqueos.desv.Text = "" Then
                        tram4 = tram4 + CDbl(rd("importe_total"))
                    Else
                        tram4 = tram4 + Math.Round(CDbl(rd("importe_total")) - ((CDbl(rd("importe_total")) * CDbl(seleccion_impresion_arqueos.desv.Text)) / 100), 2)
                    End If
                Case Is = 4
                    If seleccion_impresion_arqueos.desv.Text = "0" Or seleccion_impresion_arqueos.desv.Text = "" Then
                        tram5 = tram5 + CDbl(rd("importe_total"))
                    Else
                        tram5 = tram5 + Math.Round(CDbl(rd("importe_total")) - ((CDbl(rd("importe_total")) * CDbl(seleccion_impresion_arqueos.desv.Text)) / 100), 2)
                    End If
                Case Is = 5
                    If seleccion_impresion_arqueos.desv.Text = "0" Or seleccion_impresion_arqueos.desv.Text = "" Then
                        tram6 = tram6 + CDbl(rd("importe_total"))
                    Else
                        tram6 = tram6 + Math.Round(CDbl(rd("importe_total")) - ((CDbl(rd("importe_total")) * CDbl(seleccion_impresion_arqueos.desv.Text)) / 100), 2)
                    End If
                Case Is = 6
                    If seleccion_impresion_arqueos.desv.Text = "0" Or seleccion_impresion_arqueos.desv.Text = "" Then
                        tram7 = tram7 + CDbl(rd("importe_total"))
                    Else
                        tram7 = tram7 + Math.Round(CDbl(rd("importe_total")) - ((CDbl(rd("importe_total")) * CDbl(seleccion_impresion_arqueos.desv.Text)) / 100), 2)
                    End If
                Case Is = 7
                    If seleccion_impresion_arqueos.desv.Text = "0" Or seleccion_impresion_arqueos.desv.Text = "" Then
                        tram8 = tram8 + CDbl(rd("importe_total"))
                    Else
                        tram8 = tram8 + Math.Round(CDbl(rd("importe_total")) - ((CDbl(rd("importe_total")) * CDbl(seleccion_impresion_arqueos.desv.Text)) / 100), 2)
                    End If
                Case Is = 8
                    If seleccion_impresion_arqueos.desv.Text = "0" Or seleccion_impresion_arqueos.desv.Text = "" Then
                        tram9 = tram9 + CDbl(rd("importe_total"))
                    Else
                        tram9 = tram9 + Math.Round(CDbl(rd("importe_total")) - ((CDbl(rd("importe_total")) * CDbl(seleccion_impresion_arqueos.desv.Text)) / 100), 2)
                    End If
                Case Is = 9
                    If seleccion_impresion_arqueos.desv.Text = "0" Or seleccion_impresion_arqueos.desv.Text = "" Then
                        tram10 = tram10 + CDbl(rd("importe_total"))
                    Else
                        tram10 = tram10 + Math.Round(CDbl(rd("importe_total")) - ((CDbl(rd("importe_total")) * CDbl(seleccion_impresion_arqueos.desv.Text)) / 100), 2)
                    End If
                Case Is = 10
                    If seleccion_impresion_arqueos.desv.Text = "0" Or seleccion_impresion_arqueos.desv.Text = "" Then
                        tram11 = tram11 + CDbl(rd("importe_total"))
                    Else
                        tram11 = tram11 + Math.Round(CDbl(rd("importe_total")) - ((CDbl(rd("importe_total")) * CDbl(seleccion_impresion_arqueos.desv.Text)) / 100), 2)
                    End If
                Case Is = 11
                    If seleccion_impresion_arqueos.desv.Text = "0" Or seleccion_impresion_arqueos.desv.Text = "" Then
                        tram12 = tram12 + CDbl(rd("importe_total"))
                    Else
                        tram12 = tram12 + Math.Round(CDbl(rd("importe_total")) - ((CDbl(rd("importe_total")) * CDbl(seleccion_impresion_arqueos.desv.Text)) / 100), 2)
                    End If
                Case Is = 12
                    If seleccion_impresion_arqueos.desv.Text = "0" Or seleccion_impresion_arqueos.desv.Text = "" Then
                        tram13 = tram13 + CDbl(rd("importe_total"))
                    Else
                        tram13 = tram13 + Math.Round(CDbl(rd("importe_total")) - ((CDbl(rd("importe_total")) * CDbl(seleccion_impresion_arqueos.desv.Text)) / 100), 2)
                    End If
                Case Is = 13
                    If seleccion_impresion_arqueos.desv.Text = "0" Or seleccion_impresion_arqueos.desv.Text = "" Then
                        tram14 = tram14 + CDbl(rd("importe_total"))
                    Else
                        tram14 = tram14 + Math.Round(CDbl(rd("importe_total")) - ((CDbl(rd("importe_total")) * CDbl(seleccion_impresion_arqueos.desv.Text)) / 100), 2)
                    End If
                Case Is = 14
                    If seleccion_impresion_arqueos.desv.Text = "0" Or seleccion_impresion_arqueos.desv.Text = "" Then
                        tram15 = tram15 + CDbl(rd("importe_total"))
                    Else
                        tram15 = tram15 + Math.Round(CDbl(rd("importe_total")) - ((CDbl(rd("importe_total")) * CDbl(seleccion_impresion_arqueos.desv.Text)) / 100), 2)
                    End If
                Case Is = 15
                    If seleccion_impresion_arqueos.desv.Text = "0" Or seleccion_impresion_arqueos.desv.Text = "" Then
                        tram16 = tram16 + CDbl(rd("importe_total"))
                    Else
                        tram16 = tram16 + Math.Round(CDbl(rd("importe_total")) - ((CDbl(rd("importe_total")) * CDbl(seleccion_impresion_arqueos.desv.Text)) / 100), 2)
                    End If
                Case Is = 16
                    If seleccion_impresion_arqueos.desv.Text = "0" Or seleccion_impresion_arqueos.desv.Text = "" Then
                        tram17 = tram17 + CDbl(rd("importe_total"))
                    Else
                        tram17 = tram17 + Math.Round(CDbl(rd("importe_total")) - ((CDbl(rd("importe_total")) * CDbl(seleccion_impresion_arqueos.desv.Text)) / 100), 2)
                    End If
                Case Is = 17
                    If seleccion_impresion_arqueos.desv.Text = "0" Or seleccion_impresion_arqueos.desv.Text = "" Then
                        tram18 = tram18 + CDbl(rd("importe_total"))
                    Else
                        tram18 = tram18 + Math.Round(CDbl(rd("importe_total")) - ((CDbl(rd("importe_total")) * CDbl(seleccion_impresion_arqueos.desv.Text)) / 100), 2)
                    End If
                Case Is = 18
                    If seleccion_impresion_arqueos.desv.Text = "0" Or seleccion_impresion_arqueos.desv.Text = "" Then
                        tram19 = tram19 + CDbl(rd("importe_total"))
                    Else
                        tram19 = tram19 + Math.Round(CDbl(rd("importe_total")) - ((CDbl(rd("importe_total")) * CDbl(seleccion_impresion_arqueos.desv.Text)) / 100), 2)
                    End If
                Case Is = 19
                    If seleccion_impresion_arqueos.desv.Text = "0" Or seleccion_impresion_arqueos.desv.Text = "" Then
                        tram20 = tram20 + CDbl(rd("importe_total"))
                    Else
                        tram20 = tram20 + Math.Round(CDbl(rd("importe_total")) - ((CDbl(rd("importe_total")) * CDbl(seleccion_impresion_arqueos.desv.Text)) / 100), 2)
                    End If
                Case Is = 20
                    If seleccion_impresion_arqueos.desv.Text = "0" Or seleccion_impresion_arqueos.desv.Text = "" Then
                        tram21 = tram21 + CDbl(rd("importe_total"))
                    Else
                        tram21 = tram21 + Math.Round(CDbl(rd("importe_total")) - ((CDbl(rd("importe_total")) * CDbl(seleccion_impresion_arqueos.desv.Text)) / 100), 2)
                    End If
                Case Is = 21
                    If seleccion_impresion_arqueos.desv.Text = "0" Or seleccion_impresion_arqueos.desv.Text = "" Then
                        tram22 = tram22 + CDbl(rd("importe_total"))
                    Else
                        tram22 = tram22 + Math.Round(CDbl(rd("importe_total")) - ((CDbl(rd("importe_total")) * CDbl(seleccion_impresion_arqueos.desv.Text)) / 100), 2)
                    End If
                Case Is = 22
                    If seleccion_impresion_arqueos.desv.Text = "0" Or seleccion_impresion_arqueos.desv.Text = "" Then
                        tram23 = tram23 + CDbl(rd("importe_total"))
                    Else
                        tram23 = tram23 + Math.Round(CDbl(rd("importe_total")) - ((CDbl(rd("importe_total")) * CDbl(seleccion_impresion_arqueos.desv.Text)) / 100), 2)
                    End If
                Case Is = 23
                    If seleccion_impresion_arqueos.desv.Text = "0" Or seleccion_impresion_arqueos.desv.Text = "" Then
                        ' Hour 23 goes to propina_q, the 24th bucket, printed as "Tramo 23:00 a
                        ' 23:59".
                        propina_q = propina_q + CDbl(rd("importe_total"))
                    Else
                        propina_q = propina_q + Math.Round(CDbl(rd("importe_total")) - ((CDbl(rd("importe_total")) * CDbl(seleccion_impresion_arqueos.desv.Text)) / 100), 2)
                    End If

            End Select

        End While
        ' Closing the reader lets Form1.dbCon run other commands again, because a MySQL connection
        ' serves only one open reader at a time.
        rd.Close()

        ' When CheckBox3 is checked, the hourly lines are left out. The total below is still
        ' computed from all 24 buckets.
        If seleccion_impresion_arqueos.CheckBox3.Checked = True Then
        Else

            ' k started at 290, so the first hourly line lands at Y 305.
            k = k + 15
            ' Only buckets above zero are printed, each 15 units below the previous one. For
            ' example, a session with sales only at 10 h and 14 h prints two lines, at Y 305 and Y
            ' 320. A bucket at zero or below prints nothing but still counts in total_tramos. The
            ' amounts are joined as raw Doubles.
            If tram1 > 0 Then
                e.Graphics.DrawString("Tramo 00:00 a 00:59: " & tram1, size, Brushes.Black, 10, k)
                k = k + 15
            Else
            End If
            If tram2 > 0 Then
                e.Graphics.DrawString("Tramo 01:00 a 01:59: " & tram2, size, Brushes.Black, 10, k)
                k = k + 15
            Else
            End If
            If tram3 > 0 Then
                e.Graphics.DrawString("Tramo 02:00 a 02:59: " & tram3, size, Brushes.Black, 10, k)
                k = k + 15
            Else
            End If
            If tram4 > 0 Then
                e.Graphics.DrawString("Tramo 03:00 a 03:59: " & tram4, size, Brushes.Black, 10, k)
                k = k + 15
            Else
            End If
            If tram5 > 0 Then
                e.Graphics.DrawString("Tramo 04:00 a 04:59: " & tram5, size, Brushes.Black, 10, k)
                k = k + 15
            Else
            End If
            If tram6 > 0 Then
                e.Graphics.DrawString("Tramo 05:00 a 05:59: " & tram6, size, Brushes.Black, 10, k)
                k = k + 15
            Else
            End If
            If tram7 > 0 Then
                e.Graphics.DrawString("Tramo 06:00 a 06:59: " & tram7, size, Brushes.Black, 10, k)
                k = k + 15
            Else
            End If
            If tram8 > 0 Then
                e.Graphics.DrawString("Tramo 07:00 a 07:59: " & tram8, size, Brushes.Black, 10, k)
                k = k + 15
            Else
            End If
            If tram9 > 0 Then
                e.Graphics.DrawString("Tramo 08:00 a 08:59: " & tram9, size, Brushes.Black, 10, k)
                k = k + 15
            Else
            End If
            If tram10 > 0 Then
                e.Graphics.DrawString("Tramo 09:00 a 09:59: " & tram10, size, Brushes.Black, 10, k)
                k = k + 15
            Else
            End If
            If tram11 > 0 Then
                e.Graphics.DrawString("Tramo 10:00 a 10:59: " & tram11, size, Brushes.Black, 10, k)
                k = k + 15
            Else
            End If
            If tram12 > 0 Then
                e.Graphics.DrawString("Tramo 11:00 a 11:59: " & tram12, size, Brushes.Black, 10, k)
                k = k + 15
            Else
            End If
            If tram13 > 0 Then
                e.Graphics.DrawString("Tramo 12:00 a 12:59: " & tram13, size, Brushes.Black, 10, k)
                k = k + 15
            Else
            End If
            If tram14 > 0 Then

                e.Graphics.DrawString("Tramo 13:00 a 13:59: " & tram14, size, Brushes.Black, 10, k)
                k = k + 15
            Else
            End If
            If tram15 > 0 Then
                e.Graphics.DrawString("Tramo 14:00 a 14:59: " & tram15, size, Brushes.Black, 10, k)
                k = k + 15
            Else
            End If
            If tram16 > 0 Then
                e.Graphics.DrawString("Tramo 15:00 a 15:59: " & tram16, size, Brushes.Black, 10, k)
                k = k + 15
            Else
            End If
            If tram17 > 0 Then
                e.Graphics.DrawString("Tramo 16:00 a 16:59: " & tram17, size, Brushes.Black, 10, k)
                k = k + 15
            Else
            End If
            If tram18 > 0 Then
                e.Graphics.DrawString("Tramo 17:00 a 17:59: " & tram18, size, Brushes.Black, 10, k)
                k = k + 15
            Else
            End If
            If tram19 > 0 Then
                e.Graphics.DrawString("Tramo 18:00 a 18:59: " & tram19, size, Brushes.Black, 10, k)
                k = k + 15
            Else
            End If
            If tram20 > 0 Then
                e.Graphics.DrawString("Tramo 19:00 a 19:59: " & tram20, size, Brushes.Black, 10, k)
                k = k + 15
            Else
            End If

            If tram21 > 0 Then
                e.Graphics.DrawString("Tramo 20:00 a 20:59: " & tram21, size, Brushes.Black, 10, k)
                k = k + 15
            Else
            End If
            If tram22 > 0 Then
                e.Graphics.DrawString("Tramo 21:00 a 21:59: " & tram22, size, Brushes.Black, 10, k)
                k = k + 15
            Else
            End If
            If tram23 > 0 Then
                e.Graphics.DrawString("Tramo 22:00 a 22:59: " & tram23, size, Brushes.Black, 10, k)
                k = k + 15
            Else
            End If
            ' propina_q is the hour-23 bucket and is printed the same way as the others.
            If propina_q > 0 Then
                e.Graphics.DrawString("Tramo 23:00 a 23:59: " & propina_q, size, Brushes.Black, 10, k)
                k = k + 15
            Else
            End If


        End If

        ' There is one extra 15-unit gap whether or not any hourly lines were printed.
        k = k + 15
        ' total_tramos sums all 24 buckets, which have already been reduced when desv is set.
        total_tramos = tram1 + tram2 + tram3 + tram4 + tram5 + tram6 + tram7 + tram8 + tram9 + tram10 + tram11 + tram12 + tram13 + tram14 + tram15 + tram16 + tram17 + tram18 + tram19 + tram20 + tram21 + tram22 + tram23 + propina_q
        ' When Form1.reim_a_mano is set, Form1.totventas_a_mano replaces the computed total. The
        ' flag is then cleared, so the override applies to this printout only.
        If Form1.reim_a_mano = True Then
            total_tramos = Form1.totventas_a_mano
            Form1.reim_a_mano = False
        End If

        Select Case My.Settings.idioma
            Case Is = "1"
                ' total_tramos is joined as a raw Double and does not go through
                ' Form1.poner_ceros_importes.
                e.Graphics.DrawString("Total Tramos: " & total_tramos, size, Brushes.Black, 10, k)
            Case Is = "2"
                e.Graphics.DrawString("Montants Total intervalles de temps: " & total_tramos, size, Brushes.Black, 10, k)
            Case Is = "3"
                e.Graphics.DrawString("Total Segments" & total_tramos, size, Brushes.Black, 10, k)
            Case Else
                e.Graphics.DrawString("Total Tramos: " & total_tramos, size, Brushes.Black, 10, k)
        End Select


        k = k + 15
        ' When nom_sum_cont_y_rec is "1", one more line prints sum_cont_rec, and k moves 15
        ' further only in that case.
        If My.Settings.nom_sum_cont_y_rec = "1" Then

            'con recargas
            Select Case My.Settings.idioma
                Case Is = "1"
                    e.Graphics.DrawString("Total Ventas ( Contado + Recargas ) = " & Form1.poner_ceros_importes(sum_cont_rec.Text), size, Brushes.Black, 10, k)
                Case Is = "2"
                    e.Graphics.DrawString("Total Ventes + Reloads: " & Form1.poner_ceros_importes(sum_cont_rec.Text), size, Brushes.Black, 10, k)
                Case Is = "3"
                    e.Graphics.DrawString("Total Sales + Reloads: " & Form1.poner_ceros_importes(sum_cont_rec.Text), size, Brushes.Black, 10, k)
                Case Else
                    e.Graphics.DrawString("Total Ventas ( Contado + Recargas ) = " & Form1.poner_ceros_importes(sum_cont_rec.Text), size, Brushes.Black, 10, k)

            End Select

            k = k + 15

        End If
        ' When usar_pirotecnia is "1", up to seven extra lines print at a tighter 10-unit spacing,
        ' with the label at X 10 and the value at X 180.
        If My.Settings.usar_pirotecnia = "1" Then

            k = k + 10
            ' Each value is skipped when it is empty or exactly "0,00". Other ways of writing
            ' zero, such as "0", still print a line.
            If tmr.Text <> "0,00" And tmr.Text <> "" Then
                e.Graphics.DrawString("Total M.R.=", size, Brushes.Black, 10, k)
                e.Graphics.DrawString(tmr.Text, size, Brushes.Black, 180, k)
                k = k + 10
            End If

            ' t_t1 to t_t6 follow the same rule as tmr. Each printed line pushes later lines down
            ' by 10.
            If t_t1.Text <> "0,00" And t_t1.Text <> "" Then
                e.Graphics.DrawString("Total Tipo 1.1 =", size, Brushes.Black, 10, k)
                e.Graphics.DrawString(t_t1.Text, size, Brushes.Black, 180, k)
                k = k + 10
            End If
            If t_t2.Text <> "0,00" And t_t2.Text <> "" Then
                e.Graphics.DrawString("Total Tipo 1.2 =", size, Brushes.Black, 10, k)
                e.Graphics.DrawString(t_t2.Text, size, Brushes.Black, 180, k)
                k = k + 10
            End If
            If t_t3.Text <> "0,00" And t_t3.Text <> "" Then
                e.Graphics.DrawString("Total Tipo 1.3 =", size, Brushes.Black, 10, k)
                e.Graphics.DrawString(t_t3.Text, size, Brushes.Black, 180, k)
                k = k + 10
            End If
            If t_t4.Text <> "0,00" And t_t4.Text <> "" Then
                e.Graphics.DrawString("Total Tipo 1.4 =", size, Brushes.Black, 10, k)
                e.Graphics.DrawString(t_t4.Text, size, Brushes.Black, 180, k)
                k = k + 10
            End If
            If t_t5.Text <> "0,00" And t_t5.Text <> "" Then

                e.Graphics.DrawString("Total Tipo 1.5 =", size, Brushes.Black, 10, k)
                e.Graphics.DrawString(t_t5.Text, size, Brushes.Black, 180, k)
                k = k + 10
            End If
            If t_t6.Text <> "0,00" And t_t6.Text <> "" Then
                e.Graphics.DrawString("Total Tipo 1.6 =", size, Brushes.Black, 10, k)
                e.Graphics.DrawString(t_t6.Text, size, Brushes.Black, 180, k)
                k = k + 10
            End If
        End If
        k = k + 15
        ' The footer starts with the version from Form1.ver. It always prints, whichever optional
        ' blocks came before it.
        e.Graphics.DrawString("D-TPV v." & Form1.ver.Text, size, Brushes.Black, 10, k)
        k = k + 15

        ' This name comes from EMPRESA.nempresa, not from the nempresa box on this form that the
        ' header uses.
        e.Graphics.DrawString(EMPRESA.nempresa.Text, tamaño2, Brushes.Black, 10, k)

        k = k + 10
        k = k + 10
        ' A fixed text line placed at X 8, 20 units below the company name.
        e.Graphics.DrawString("Velnenix Biometry  -www.velnenix.example", size, Brushes.Black, 8, k)


        ' A single dot 150 units below the footer extends the drawn area, so the printed output
        ' runs that far past the last line.
        k = k + 150
        e.Graphics.DrawString(".", tamaño2, Brushes.Black, 10, k)
        k = k + 10

        ' Always a single page, however far k has advanced.
        e.HasMorePages = False

        ' The fonts are created anew on every call and disposed here. size is the same object as
        ' tamaño, so it must not be used after this line.
        tamaño.Dispose()
        bfont.Dispose()
        tamaño2.Dispose()

    End Sub

End Class
