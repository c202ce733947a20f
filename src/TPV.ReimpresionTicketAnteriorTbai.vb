' Prints a one-page duplicate of an earlier sale as the PrintPage handler of a print document. It
' reads the ticket header from TICKETS and its lines from L_TICKETS, using the class-level
' el_ant_ticket and id_TPV_ant, so both must be set before printing starts. The header pass draws
' shop and customer data and tracks its height in intY. The line pass tracks height in intY_env,
' draws each item and sums its prices per tax type; the totals pass then turns those sums into
' base and tax lines. After the total and the duplicate banner it can draw a TBAI QR code built
' from two getrequest_24 calls, then a stored signature image and a footer, with labels set by
' My.Settings.idioma and column positions by My.Settings.impr_ticket_enri.
Imports MySql.Data.MySqlClient
Imports System.Text
Imports ThoughtWorks.QRCode.Codec

Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the whole ticket on one page, so all content must fit that page. Positions are in the
    ''' Graphics units of e and only grow downward. total_ticket, serie, n_ticket_rec,
    ''' fecha_ticket_rec and firm are captured from the header row and used later for the total, the
    ''' QR identifier and the signature.
    ''' </summary>
    Public Sub prt_PrintPage_ant_tick_QR_Tbai(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim intY As Single
        Dim intHeight As Single
        Dim intX As Single
        Dim fFont As Font
        Dim font_Encabezado_1 As Font


        ' X position for right-side amounts, taken from a table keyed on the text length of the
        ' amount. It starts at 0 and keeps its last value whenever a length falls outside 4 to 8.
        Dim total_art As Integer
        Dim safedata As Boolean = True
        Dim factura As String
        Dim n_ticket_rec As String
        Dim serie As String
        Dim fecha_ticket_rec As Date

        intY = e.MarginBounds.Top
        intX = e.MarginBounds.Left

        Dim font_0 As New Font("Arial", 8, FontStyle.Regular)
        fFont = font_0
        ' Line step for the 8 pt body font, measured on the printer's Graphics so that spacing
        ' matches the output device rather than the screen.
        intHeight = fFont.GetHeight(e.Graphics)

        Dim font_1 As New Font("Arial", 9, FontStyle.Bold)
        font_Encabezado_1 = font_1

        Dim font_2 As New Font("Arial", 6, FontStyle.Regular)


        Dim font_3 As New Font("Arial", 5, FontStyle.Regular)

        Dim DBnum_art As String

        Dim total_tickets_dia As String
        Dim cant As Double
        Dim t_tickets_ncliente_ncliente As Double
        Dim semaforo As Boolean = True
        Dim total_ticket As Double
        Dim total_importe As Double


        ' Per-tax-type sums of Precio_CIVA, filled in the line loop for types "1" to "5" and
        ' turned into tax amounts in the totals pass.
        Dim iva_factura_21 As Double
        Dim iva_factura_10 As Double
        Dim iva_factura_4 As Double
        Dim iva_factura_2 As Double
        Dim iva_factura_0 As Double
        Dim firm As String


        Dim fact_ant As String

        ' For tax type "6", iva_eqv sums Precio_CIVA and iva_incluido sums Precio_SIVA; the totals
        ' pass prints iva_incluido as the base and the difference as the tax.
        Dim iva_eqv As Double
        Dim iva_irpf As Double
        Dim iva_incluido As Double


        ' Per-tax-type sums of Precio_SIVA. Going by the code and not the numbers in the names,
        ' base_imp_mas21 takes type "1", base_imp_21 type "2", base_imp_0 type "3", base_imp_mas2
        ' type "4" and final_base_imp_mas0 type "5".
        Dim base_imp_mas21 As Double
        Dim base_imp_mas10 As Double
        Dim base_imp_mas2 As Double
        Dim final_base_imp_mas0 As Double

        ' Tax per bucket, computed in the totals pass as that bucket's price-with-tax sum minus
        ' its base sum.
        Dim final_iva_21 As Double
        Dim final_iva_10 As Double
        Dim final_iva_4 As Double
        Dim final_iva_2 As Double
        Dim final_iva_0 As Double
        Dim final_iva_eqv As Double

        Dim base_imp_21 As Double
        Dim base_imp_0 As Double

        Dim cadenaqr As String

        Dim ult_len As Integer


        ' Any existing connection is closed first so that Open starts from a closed state. If Open
        ' throws, Form1.Conexion() is called instead, and the query below runs on whatever
        ' Form1.dbCon then holds.
        If Not (Form1.dbCon Is Nothing) Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open()
        Catch
            Form1.Conexion()
        End Try

        Try
        Catch myerror As MySql.Data.MySqlClient.MySqlException
            MsgBox(myerror.Message.ToString, MsgBoxStyle.OkOnly)
            Form1.insertar_notificacion(" Error " & myerror.Message.ToString)
            Form1.gestion_de_error(myerror.Message.ToString)
            semaforo = False
        End Try

        Dim sSQL As New MySqlCommand
        sSQL.Connection = Form1.dbCon
        ' Selects the header row of the ticket being reprinted. Both the ticket number and the
        ' terminal id must match, so a ticket with the same number from another terminal is not
        ' picked up.
        sSQL.CommandText = "SELECT * FROM `TICKETS` WHERE (`n_ticket`=@n_ticket) and (TPV =@tpv)"
        sSQL.Parameters.AddWithValue("@n_ticket", el_ant_ticket)
        sSQL.Parameters.AddWithValue("@tpv", id_TPV_ant)

        sSQL.CommandType = CommandType.Text
        Dim result As IDataReader
        result = sSQL.ExecuteReader()
        ' The reader is closed in Finally so the connection can be closed below even if drawing a
        ' row throws. With no matching row nothing in the header is drawn, and total_ticket stays
        ' 0 for the totals.
        Try
        While result.Read()
            total_ticket = result.Item("importe_total")
            firm = result.Item("firma")
            n_ticket_rec = result.Item("N_Ticket")
            serie = result.Item("serie")
            fecha_ticket_rec = result.Item("fecha")
            ' The invoice label joins serie and number with no separator; for example, serie "A"
            ' and number 123 give "A123".
            factura = result.Item("serie") & result.Item("n_ticket")
            fFont = font_0
            intHeight = fFont.GetHeight(e.Graphics)


            ' idioma "1", "2" and "3" select Spanish, French and English text, and any other value
            ' falls back to the Spanish text. Every language switch below follows this same
            ' pattern.
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("Factura Nº:" & factura, font_Encabezado_1, Brushes.Black, 10, 35)
                Case "2"
                    e.Graphics.DrawString("N ° de facture:" & factura, font_Encabezado_1, Brushes.Black, 10, 35)
                Case "3"
                    e.Graphics.DrawString("Invoice Number:" & factura, font_Encabezado_1, Brushes.Black, 10, 35)
                Case Else
                    e.Graphics.DrawString("Factura Nº:" & factura, font_Encabezado_1, Brushes.Black, 10, 35)
            End Select

            ' The heading sits at the fixed point (10, 35), while intY started at the top margin.
            ' This step puts the next line one heading-font height below that margin.
            intY = intY + font_Encabezado_1.GetHeight(e.Graphics)

            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString(result.Item("local") & " - TPV Nº " & result.Item("TPV"), fFont, Brushes.Black, 10, intY)
                Case "2"
                    e.Graphics.DrawString(result.Item("local") & " - POS " & result.Item("TPV"), fFont, Brushes.Black, 10, intY)
                Case "3"
                    e.Graphics.DrawString(result.Item("local") & "- POS No." & result.Item("TPV"), fFont, Brushes.Black, 10, intY)
                Case Else
                    e.Graphics.DrawString(result.Item("local") & " - TPV Nº " & result.Item("TPV"), fFont, Brushes.Black, 10, intY)
            End Select

            intY = intY + intHeight

            ' Date and time are printed from the stored ticket row, so the duplicate shows when
            ' the sale happened, not when it was reprinted.
            e.Graphics.DrawString(result.Item("fecha") & " " & result.Item("hora"), fFont, Brushes.Black, 10, intY)


            intY = intY + intHeight
            ' Company name, NIF, address, city and phone come from this form's text fields at
            ' print time, not from the stored ticket, so they show whatever those fields hold now.
            e.Graphics.DrawString(nempresa.Text, fFont, Brushes.Black, 10, intY)

            intY = intY + intHeight




            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("NIF: " & nif.Text, fFont, Brushes.Black, 10, intY)
                Case "2"
                    e.Graphics.DrawString("Document d'identité: " & nif.Text, fFont, Brushes.Black, 10, intY)
                Case "3"
                    e.Graphics.DrawString("Idenfity Card: " & nif.Text, fFont, Brushes.Black, 10, intY)
                Case Else
                    e.Graphics.DrawString("NIF: " & nif.Text, fFont, Brushes.Black, 10, intY)
            End Select

            intY = intY + intHeight

            e.Graphics.DrawString(direccion.Text & " " & ciudad.Text, fFont, Brushes.Black, 10, intY)
            intY = intY + intHeight


            ' Each language prints the phone, the seller from the vendedor column and the
            ' customer, advancing one body line between each.
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("Telefono: " & telefono.Text, fFont, Brushes.Black, 10, intY)
                    intY = intY + intHeight
                    e.Graphics.DrawString("Le atendio: " & result.Item("vendedor"), fFont, Brushes.Black, 10, intY)
                    intY = intY + intHeight


                    ' Only the stored word for the active language ("Ninguno", "Aucun" or "None")
                    ' becomes the cash label. A ticket saved with another language's word prints
                    ' that word as the customer name.
                    If result.Item("cliente") = "Ninguno" Then
                        e.Graphics.DrawString("Cliente: Contado", fFont, Brushes.Black, 10, intY)
                    Else
                        e.Graphics.DrawString("Cliente: " & result.Item("cliente"), fFont, Brushes.Black, 10, intY)
                    End If
                Case "2"
                    e.Graphics.DrawString("Téléphone: " & telefono.Text, fFont, Brushes.Black, 10, intY)
                    intY = intY + intHeight
                    e.Graphics.DrawString("Vendeur: " & result.Item("vendedor"), fFont, Brushes.Black, 10, intY)
                    intY = intY + intHeight

                    If result.Item("cliente") = "Aucun" Then
                        e.Graphics.DrawString("Client: Cash", fFont, Brushes.Black, 10, intY)
                    Else
                        e.Graphics.DrawString("Client: " & result.Item("cliente"), fFont, Brushes.Black, 10, intY)
                    End If
                Case "3"
                    e.Graphics.DrawString("Phone:" & telefono.Text, fFont, Brushes.Black, 10, intY)
                    intY = intY + intHeight
                    e.Graphics.DrawString("Vendor:" & result.Item("vendedor"), fFont, Brushes.Black, 10, intY)
                    intY = intY + intHeight

                    If result.Item("Cliente") = "None" Then
                        e.Graphics.DrawString("Client: Cash", fFont, Brushes.Black, 10, intY)
                    Else
                        e.Graphics.DrawString("Client:" & result.Item("cliente"), fFont, Brushes.Black, 10, intY)
                    End If

                Case Else
                    e.Graphics.DrawString("Telefono: " & telefono.Text, fFont, Brushes.Black, 10, intY)
                    intY = intY + intHeight
                    e.Graphics.DrawString("Le atendio: " & result.Item("vendedor"), fFont, Brushes.Black, 10, intY)
                    intY = intY + intHeight


                    If result.Item("cliente") = "Ninguno" Then
                        e.Graphics.DrawString("Cliente: Contado", fFont, Brushes.Black, 10, intY)
                    Else

                        e.Graphics.DrawString("Cliente: " & result.Item("cliente"), fFont, Brushes.Black, 10, intY)
                    End If
            End Select
        End While
        Finally
        result.Close()
        End Try
        result = Nothing

        ' Header reading is finished, so the connection is closed here and reopened below for the
        ' line query.
        Form1.dbCon.Close()

        intY = intY + intHeight
        intY = intY + intHeight

        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString("Articulo", fFont, Brushes.Black, 10, intY)
            Case "2"
                e.Graphics.DrawString("Produit", fFont, Brushes.Black, 10, intY)
            Case "3"
                e.Graphics.DrawString("Item", fFont, Brushes.Black, 10, intY)

            Case Else
                e.Graphics.DrawString("Articulo", fFont, Brushes.Black, 10, intY)
        End Select


        Dim intY_env As Integer
        intY_env = 190
        ' There are two column layouts. The standard one puts the quantity and amount headers at
        ' 250 and 330 with a separator line to x 160; the enriched one puts them at 175 and 210
        ' with the separator to 270. The item loop uses the matching positions for each layout.
        Select Case My.Settings.idioma
            Case "1"
                If My.Settings.impr_ticket_enri = False Then
                    e.Graphics.DrawString("Cant", fFont, Brushes.Black, 250, intY)
                    e.Graphics.DrawString("Importe", fFont, Brushes.Black, 330, intY)
                    intY = intY + intHeight
                    e.Graphics.DrawLine(Pens.Black, 5, intY, 160, intY)
                ElseIf My.Settings.impr_ticket_enri = True Then
                    e.Graphics.DrawString("Cant", fFont, Brushes.Black, 175, intY)
                    e.Graphics.DrawString("Importe", fFont, Brushes.Black, 210, intY)
                    intY_env = intY_env + 15
                    intY = intY + intHeight
                    e.Graphics.DrawLine(Pens.Black, 5, intY, 270, intY)
                End If

            Case "2"

                If My.Settings.impr_ticket_enri = False Then
                    e.Graphics.DrawString("Quantité", fFont, Brushes.Black, 250, intY)
                    e.Graphics.DrawString("Montant", fFont, Brushes.Black, 330, intY)
                    intY = intY + intHeight
                    e.Graphics.DrawLine(Pens.Black, 5, intY, 160, intY)
                ElseIf My.Settings.impr_ticket_enri = True Then
                    e.Graphics.DrawString("Quantité", fFont, Brushes.Black, 175, intY)
                    e.Graphics.DrawString("Montant", fFont, Brushes.Black, 210, intY)
                    intY_env = intY_env + 15
                    intY = intY + intHeight
                    e.Graphics.DrawLine(Pens.Black, 5, intY, 270, intY)
                End If

            Case "3"

                If My.Settings.impr_ticket_enri = False Then
                    e.Graphics.DrawString("Qty", fFont, Brushes.Black, 250, intY)
                    e.Graphics.DrawString("Amount", fFont, Brushes.Black, 330, intY)
                    intY = intY + intHeight
                    e.Graphics.DrawLine(Pens.Black, 5, intY, 160, intY)
                ElseIf My.Settings.impr_ticket_enri = True Then
                    e.Graphics.DrawString("Qty", fFont, Brushes.Black, 175, intY)
                    e.Graphics.DrawString("Amount", fFont, Brushes.Black, 210, intY)
                    intY = intY + intHeight
                    intY_env = intY_env + 15
                    e.Graphics.DrawLine(Pens.Black, 5, intY, 270, intY)
                End If

            Case Else

                If My.Settings.impr_ticket_enri = False Then
                    e.Graphics.DrawString("Cant", fFont, Brushes.Black, 250, intY)
                    e.Graphics.DrawString("Importe", fFont, Brushes.Black, 330, intY)
                    intY = intY + intHeight
                    e.Graphics.DrawLine(Pens.Black, 5, intY, 160, intY)
                ElseIf My.Settings.impr_ticket_enri = True Then
                    e.Graphics.DrawString("Cant", fFont, Brushes.Black, 175, intY)
                    e.Graphics.DrawString("Importe", fFont, Brushes.Black, 210, intY)
                    intY_env = intY_env + 15
                    intY = intY + intHeight
                    e.Graphics.DrawLine(Pens.Black, 5, intY, 270, intY)
                End If

        End Select

        fact_ant = Format(DateTime.Now.Date, "yyyy/MM/dd")

        ' The connection is closed and reopened in the same way as before the header query, with
        ' Form1.Conexion() as the fallback if Open throws.
        If Not (Form1.dbCon Is Nothing) Then
            Form1.dbCon.Close()
        End If

        Try
            Form1.dbCon.Open()
        Catch
            Form1.Conexion()
        End Try

        Try
        Catch myerror As MySql.Data.MySqlClient.MySqlException
            MsgBox(myerror.Message.ToString, MsgBoxStyle.OkOnly)
            Form1.insertar_notificacion(" Error " & myerror.Message.ToString)
            Form1.gestion_de_error(myerror.Message.ToString)
            semaforo = False
        End Try


        Dim sSQL_ant As New MySqlCommand
        Dim sSQL_lants As New MySqlCommand
        sSQL_ant.Connection = Form1.dbCon
        ' Lines are matched by ticket number and terminal, as the header is, and come newest id
        ' first, so items print in reverse insertion order.
        sSQL_ant.CommandText = "SELECT * FROM L_TICKETS where n_ticket = @n_ticket and TPV = @tpv ORDER BY id DESC"
        sSQL_ant.Parameters.AddWithValue("@n_ticket", el_ant_ticket)
        sSQL_ant.Parameters.AddWithValue("@tpv", id_TPV_ant)
        sSQL_ant.CommandType = CommandType.Text

        ' Item rows start at the current intY, just under the separator line. From here on only
        ' intY_env tracks the vertical position.
        intY_env = CInt(intY)
        Try

        Catch myerror As MySql.Data.MySqlClient.MySqlException
            MsgBox(myerror.Message.ToString, MsgBoxStyle.OkOnly)
            Form1.insertar_notificacion(" Error " & myerror.Message.ToString)
            Form1.gestion_de_error(myerror.Message.ToString)
        End Try
        ' This reader uses the same Form1.dbCon that was reopened above. It is closed after the
        ' loop, before any totals are drawn.
        Dim readert As IDataReader = sSQL_ant.ExecuteReader
        While readert.Read()

            ' When num_art is blank, the description gets an "-> " prefix, and Mid keeps the first
            ' 14 characters of the combined text. For example, "Extra cheese topping" prints as
            ' "-> Extra chees".
            Select Case readert.Item("num_art")
                Case Is = ""
                    e.Graphics.DrawString(Mid("-> " & readert.Item("desc_art"), 1, 14), fFont, Brushes.Black, 10, intY_env)
                Case Else
                    e.Graphics.DrawString(Mid(readert.Item("desc_art"), 1, 14), fFont, Brushes.Black, 10, intY_env)
            End Select

            ' num_art is drawn in the quantity column, at x 270 in the standard layout or 195 in
            ' the enriched one.
            Select Case My.Settings.impr_ticket_enri
                Case False
                    e.Graphics.DrawString(readert.Item("num_art"), fFont, Brushes.Black, 270, intY_env)
                Case True
                    e.Graphics.DrawString(readert.Item("num_art"), fFont, Brushes.Black, 195, intY_env)
            End Select

            ' The amount moves left about 6 to 7 units per extra character so that amounts end
            ' near the same right edge. For example, "12.50" has length 5 and lands at 349
            ' standard or 219 enriched, while "125.00" lands at 342 or 212.
            Select Case My.Settings.impr_ticket_enri
                Case False
                    Select Case Len(readert.Item("total_importe"))
                        Case 4
                            total_art = 355
                        Case 5
                            total_art = 349
                        Case 6
                            total_art = 342
                        Case 7
                            total_art = 335
                        Case 8
                            total_art = 330
                    End Select
                Case True
                    Select Case Len(readert.Item("total_importe"))
                        Case 4
                            total_art = 225
                        Case 5
                            total_art = 219
                        Case 6
                            total_art = 212
                        Case 7
                            total_art = 205
                        Case 8
                            total_art = 200
                    End Select
            End Select

            e.Graphics.DrawString(readert.Item("total_importe"), fFont, Brushes.Black, total_art, intY_env)
            ' Each item row takes 15 units, and a tag line, when drawn, takes another 15.
            intY_env = intY_env + 15

            ' tag_Serie is printed in brackets when it is non-zero. If reading or comparing it
            ' throws, the empty Catch skips the tag and the loop goes on to the tax step.
            Try
                If readert.Item("tag_Serie") <> 0 Then
                    e.Graphics.DrawString("[" & readert.Item("tag_serie") & "]", fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                End If
            Catch
            End Try

            ' Types "1" to "4" add to their buckets and draw the rate text from opciones.iva.Items
            ' at x 640 on the current intY_env. Types "5" and "6" only accumulate, and any other
            ' value adds to no bucket.
            Dim iva_fvc As Object = readert.Item("tipo_Iva")
            Select Case iva_fvc

                Case Is = "1"
                    iva_factura_21 = iva_factura_21 + readert.Item("Precio_CIVA")
                    base_imp_mas21 = base_imp_mas21 + readert.Item("Precio_SIVA")
                    e.Graphics.DrawString(opciones.iva.Items(1) & "%", fFont, Brushes.Black, 640, intY_env)
                Case Is = "2"
                    iva_factura_10 = iva_factura_10 + readert.Item("Precio_CIVA")
                    base_imp_21 = base_imp_21 + readert.Item("Precio_SIVA")
                    e.Graphics.DrawString(opciones.iva.Items(2) & "%", fFont, Brushes.Black, 640, intY_env)
                Case Is = "3"
                    iva_factura_4 = iva_factura_4 + readert.Item("Precio_CIVA")
                    base_imp_0 = base_imp_0 + readert.Item("Precio_SIVA")
                    e.Graphics.DrawString(opciones.iva.Items(3) & "%", fFont, Brushes.Black, 640, intY_env)
                Case Is = "4"
                    iva_factura_2 = iva_factura_2 + readert.Item("Precio_CIVA")
                    base_imp_mas2 = base_imp_mas2 + readert.Item("Precio_SIVA")
                    e.Graphics.DrawString(opciones.iva.Items(4) & "%", fFont, Brushes.Black, 640, intY_env)

                Case Is = "5"
                    final_base_imp_mas0 = final_base_imp_mas0 + readert.Item("Precio_SIVA")
                    iva_factura_0 = iva_factura_0 + readert.Item("Precio_CIVA")
                Case Is = "6"
                    iva_eqv = iva_eqv + readert.Item("Precio_CIVA")
                    iva_incluido = iva_incluido + readert.Item("Precio_SIVA")

            End Select
        End While
        readert.Close()

        ' Leaves one blank step between the last item and the discount and tax block.
        intY_env = intY_env + 15


        ' Uses the same right-alignment idea as the item amounts, shifted further left, for the
        ' ticket total. CStr follows the current culture, so 25.5 becomes "25.5" or "25,5" (length
        ' 4), giving x 345 standard or 210 enriched.
        Select Case My.Settings.impr_ticket_enri
            Case False
                Select Case Len(CStr(total_ticket))
                    Case 4
                        total_art = 345
                    Case 5
                        total_art = 339
                    Case 6
                        total_art = 332
                    Case 7
                        total_art = 325
                    Case 8
                        total_art = 320
                End Select
            Case True
                Select Case Len(CStr(total_ticket))
                    Case 4
                        total_art = 210
                    Case 5
                        total_art = 204
                    Case 6
                        total_art = 197
                    Case 7
                        total_art = 190
                    Case 8
                        total_art = 185
                End Select
        End Select

        Select Case My.Settings.idioma
            Case "1"

                ' The discount comes from this form's ndto field, not from the stored ticket, and
                ' prints unless that text is exactly "0".
                If ndto.Text <> "0" Then
                    e.Graphics.DrawString("Dto: " & ndto.Text & "%", fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                Else

                End If


                ' Each bucket's tax is its summed prices with tax minus its summed bases; for
                ' example, CIVA 12.10 and SIVA 10.00 give 2.10. A bucket prints only when its base
                ' is non-zero, labelled with the rate at the same opciones.iva index the line loop
                ' used for that type.
                If base_imp_mas21 <> 0 Then
                    e.Graphics.DrawString("Base Imponible: " & base_imp_mas21 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                    final_iva_21 = iva_factura_21 - base_imp_mas21
                    e.Graphics.DrawString("Iva (" & opciones.iva.Items(1).ToString & " %): " & final_iva_21 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                End If
                If base_imp_21 <> 0 Then
                    e.Graphics.DrawString("Base Imponible: " & base_imp_21 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                    final_iva_10 = iva_factura_10 - base_imp_21
                    e.Graphics.DrawString("Iva (" & opciones.iva.Items(2).ToString & " %): " & final_iva_10 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                End If
                If base_imp_0 <> 0 Then
                    e.Graphics.DrawString("Base Imponible: " & base_imp_0 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                    final_iva_4 = iva_factura_4 - base_imp_0
                    e.Graphics.DrawString("Iva (" & opciones.iva.Items(3).ToString & " %): " & final_iva_4 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                End If
                If base_imp_mas2 <> 0 Then
                    e.Graphics.DrawString("Base Imponible: " & base_imp_mas2 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                    final_iva_2 = iva_factura_2 - base_imp_mas2
                    e.Graphics.DrawString("Iva (" & opciones.iva.Items(4).ToString & " %): " & final_iva_2 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                End If


                ' Type "5" prints its base and tax with the rate text from opciones.iva.Items(5),
                ' even though the line loop drew no rate next to those items.
                If final_base_imp_mas0 <> 0 Then
                    e.Graphics.DrawString("Base Imponible: " & final_base_imp_mas0 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                    final_iva_0 = iva_factura_0 - final_base_imp_mas0
                    e.Graphics.DrawString("Iva (" & opciones.iva.Items(5).ToString & " %): " & final_iva_0 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                End If

                If iva_incluido <> 0 Then
                    e.Graphics.DrawString("Base Imponible: " & iva_incluido & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                    final_iva_eqv = iva_eqv - iva_incluido
                    e.Graphics.DrawString("Iva (" & opciones.iva.Items(6).ToString & " %): " & final_iva_eqv & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                End If

                ' The Spanish branch and the default branch add an extra blank step before the
                ' total; the French and English branches do not.
                intY_env = intY_env + 15

            Case "2"

                ' Uses the same discount rule as the Spanish branch, with the French label.
                If ndto.Text <> "0" Then
                    e.Graphics.DrawString("Rabais: " & ndto.Text & "%", fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                Else

                End If

                ' In French bucket 1 is printed unconditionally, even when its base is zero. Buckets
                ' 2 to 6 print when their base is non-zero, as in Spanish.
                e.Graphics.DrawString("Assiette fiscale: " & base_imp_mas21 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                intY_env = intY_env + 15
                final_iva_21 = iva_factura_21 - base_imp_mas21
                e.Graphics.DrawString("Impôt (" & opciones.iva.Items(1).ToString & " %): " & final_iva_21 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                intY_env = intY_env + 15
                If base_imp_21 <> 0 Then
                    e.Graphics.DrawString("Assiette fiscale: " & base_imp_21 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                    final_iva_10 = iva_factura_10 - base_imp_21
                    e.Graphics.DrawString("Impôt (" & opciones.iva.Items(2).ToString & " %): " & final_iva_10 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                End If
                If base_imp_0 <> 0 Then
                    e.Graphics.DrawString("Assiette fiscale: " & base_imp_0 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                    final_iva_4 = iva_factura_4 - base_imp_0
                    e.Graphics.DrawString("Impôt (" & opciones.iva.Items(3).ToString & " %): " & final_iva_4 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                End If
                If base_imp_mas2 <> 0 Then
                    e.Graphics.DrawString("Assiette fiscale: " & base_imp_mas2 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                    final_iva_2 = iva_factura_2 - base_imp_mas2
                    e.Graphics.DrawString("Impôt (" & opciones.iva.Items(4).ToString & " %): " & final_iva_2 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                End If
                If final_base_imp_mas0 <> 0 Then
                    e.Graphics.DrawString("Assiette fiscale: " & final_base_imp_mas0 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                    final_iva_0 = iva_factura_0 - final_base_imp_mas0
                    e.Graphics.DrawString("Impôt (" & opciones.iva.Items(5).ToString & " %): " & final_iva_0 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                End If
                If iva_incluido <> 0 Then
                    e.Graphics.DrawString("Assiette fiscale: " & iva_incluido & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                    final_iva_eqv = iva_eqv - iva_incluido
                    e.Graphics.DrawString("Impôt (" & opciones.iva.Items(6).ToString & " %): " & final_iva_eqv & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                End If


            Case "3"

                ' Uses the same discount rule as the Spanish branch, with the English label and no
                ' space after the colon.
                If ndto.Text <> "0" Then
                    e.Graphics.DrawString("Discount:" & ndto.Text & "%", fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                Else

                End If


                ' In English bucket 1 amounts are printed unconditionally, and buckets 2 to 6 when
                ' their base is non-zero.
                e.Graphics.DrawString("Taxable: " & base_imp_mas21 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                intY_env = intY_env + 15
                final_iva_21 = iva_factura_21 - base_imp_mas21
                e.Graphics.DrawString("VAT (" & opciones.iva.Items(1).ToString & "%): " & final_iva_21 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                intY_env = intY_env + 15
                If base_imp_21 <> 0 Then
                    e.Graphics.DrawString("Taxable: " & base_imp_21 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                    final_iva_10 = iva_factura_10 - base_imp_21
                    e.Graphics.DrawString("VAT (" & opciones.iva.Items(2).ToString & "%): " & final_iva_10 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                End If
                If base_imp_0 <> 0 Then
                    e.Graphics.DrawString("Taxable: " & base_imp_0 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                    final_iva_4 = iva_factura_4 - base_imp_0
                    e.Graphics.DrawString("VAT (" & opciones.iva.Items(3).ToString & "%): " & final_iva_4 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                End If
                If base_imp_mas2 <> 0 Then
                    e.Graphics.DrawString("Taxable: " & base_imp_mas2 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                    final_iva_2 = iva_factura_2 - base_imp_mas2
                    e.Graphics.DrawString("VAT (" & opciones.iva.Items(4).ToString & "%): " & final_iva_2 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                End If
                If final_base_imp_mas0 <> 0 Then
                    e.Graphics.DrawString("Taxable: " & final_base_imp_mas0 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                    final_iva_0 = iva_factura_0 - final_base_imp_mas0
                    e.Graphics.DrawString("VAT (" & opciones.iva.Items(5).ToString & "%): " & final_iva_0 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                End If
                If iva_incluido <> 0 Then
                    e.Graphics.DrawString("Taxable: " & iva_incluido & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                    final_iva_eqv = iva_eqv - iva_incluido
                    e.Graphics.DrawString("VAT (" & opciones.iva.Items(6).ToString & "%): " & final_iva_eqv & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                End If

            ' Repeats the Spanish branch exactly, for any idioma value other than "1", "2" or "3".
            Case Else

                If ndto.Text <> "0" Then
                    e.Graphics.DrawString("Dto: " & ndto.Text & "%", fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                Else

                End If


                If base_imp_mas21 <> 0 Then
                    e.Graphics.DrawString("Base Imponible: " & base_imp_mas21 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                    final_iva_21 = iva_factura_21 - base_imp_mas21
                    e.Graphics.DrawString("Iva (" & opciones.iva.Items(1).ToString & " %): " & final_iva_21 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                End If
                If base_imp_21 <> 0 Then
                    e.Graphics.DrawString("Base Imponible: " & base_imp_21 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                    final_iva_10 = iva_factura_10 - base_imp_21
                    e.Graphics.DrawString("Iva (" & opciones.iva.Items(2).ToString & " %): " & final_iva_10 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                End If
                If base_imp_0 <> 0 Then
                    e.Graphics.DrawString("Base Imponible: " & base_imp_0 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                    final_iva_4 = iva_factura_4 - base_imp_0
                    e.Graphics.DrawString("Iva (" & opciones.iva.Items(3).ToString & " %): " & final_iva_4 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                End If
                If base_imp_mas2 <> 0 Then
                    e.Graphics.DrawString("Base Imponible: " & base_imp_mas2 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                    final_iva_2 = iva_factura_2 - base_imp_mas2
                    e.Graphics.DrawString("Iva (" & opciones.iva.Items(4).ToString & " %): " & final_iva_2 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                End If
                If final_base_imp_mas0 <> 0 Then
                    e.Graphics.DrawString("Base Imponible: " & final_base_imp_mas0 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                    final_iva_0 = iva_factura_0 - final_base_imp_mas0
                    e.Graphics.DrawString("Iva (" & opciones.iva.Items(5).ToString & " %): " & final_iva_0 & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                End If

                If iva_incluido <> 0 Then
                    e.Graphics.DrawString("Base Imponible: " & iva_incluido & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                    final_iva_eqv = iva_eqv - iva_incluido
                    e.Graphics.DrawString("Iva (" & opciones.iva.Items(6).ToString & " %): " & final_iva_eqv & " " & Form1.simbolo_moneda.Text, fFont, Brushes.Black, 10, intY_env)
                    intY_env = intY_env + 15
                End If

                intY_env = intY_env + 15
        End Select

        ' The total label and the amount share one row, both in the heading font. The amount uses
        ' the x chosen by the total table above.
        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString("TOTAL IMPORTE:", font_Encabezado_1, Brushes.Black, 10, intY_env)
            Case "2"
                e.Graphics.DrawString("MONTANT TOTAL:", font_Encabezado_1, Brushes.Black, 10, intY_env)
            Case "3"
                e.Graphics.DrawString("TOTAL AMOUNT: ", font_Encabezado_1, Brushes.Black, 10, intY_env)
            Case Else
                e.Graphics.DrawString("TOTAL IMPORTE:", font_Encabezado_1, Brushes.Black, 10, intY_env)
        End Select

        ' The printed total is importe_total from the header row. It is not recomputed from the
        ' item lines, so it can differ from the sum of the printed bucket amounts.
        e.Graphics.DrawString(total_ticket & " " & Form1.simbolo_moneda.Text, font_Encabezado_1, Brushes.Black, total_art, intY_env)
        intY_env = intY_env + 20


        intY_env = intY_env + 15




        ' A fixed "VAT included" note follows the total, 35 units below it.
        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString("Iva Incluido ", fFont, Brushes.Black, 10, intY_env)
            Case "2"
                e.Graphics.DrawString("TVA incluse ", fFont, Brushes.Black, 10, intY_env)
            Case "3"
                e.Graphics.DrawString("VAT included", fFont, Brushes.Black, 10, intY_env)
            Case Else
                e.Graphics.DrawString("Iva Incluido ", fFont, Brushes.Black, 10, intY_env)
        End Select
        intY_env = intY_env + 20

        ' The duplicate banner marks this print as a copy; it is drawn in the heading font in
        ' every language.
        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString("---> ---> DUPLICADO <--- <---", font_Encabezado_1, Brushes.Black, 10, intY_env)
            Case "2"
                e.Graphics.DrawString("---> --->    COPIE BILLET    <--- <---", font_Encabezado_1, Brushes.Black, 10, intY_env)

            Case "3"
                e.Graphics.DrawString("---> ---> DUPLICATE TICKET <--- <---", font_Encabezado_1, Brushes.Black, 10, intY_env)
            Case Else
                e.Graphics.DrawString("---> ---> DUPLICADO <--- <---", font_Encabezado_1, Brushes.Black, 10, intY_env)

        End Select

        ' The QR block runs only when usa_Ticketbai is exactly "1"; otherwise no remote requests
        ' are made and the signature follows the banner directly.
        If My.Settings.usa_Ticketbai = "1" Then
            Dim genera_qr As QRCodeEncoder = New QRCodeEncoder()
            ' The encoder is set to byte mode, a module scale of 3 and error correction level M.
            ' The image size then follows from the data length and these settings.
            genera_qr.QRCodeEncodeMode = QRCodeEncoder.ENCODE_MODE.BYTE
            genera_qr.QRCodeScale = Integer.Parse(3)
            genera_qr.QRCodeErrorCorrect = QRCodeEncoder.ERROR_CORRECTION.M

            Dim tbai As String
            ' dd/MM/yy with the slashes removed gives six digits, day first, taken from the
            ' ticket's own date, as on the original.
            Dim string_qr As String = Format(fecha_ticket_rec, "dd/MM/yy")
            Dim fecha_ticket = string_qr.Replace("/", "")
            genera_qr.QRCodeVersion = 0
            ' The identifier takes the first 13 characters of Form1.ant_firma_fact_ant_tbai,
            ' whatever that field holds at print time.
            Dim tbai_id_ticket As String = Mid(Form1.ant_firma_fact_ant_tbai, 1, 13)

            Dim nif_ticket As String = EMPRESA.nif.Text
            ' tbai ends with a dash. The text returned by the first request is appended after it
            ' to complete the identifier used in both the QR content and the caption.
            tbai = "TBAI-" & nif_ticket & "-" & fecha_ticket & "-" & tbai_id_ticket & "-"
            Dim result_qr_2 As String
            Dim result_qr As String
            Dim p_Data As String
            Dim address As String



            ' The first request sends tbai as the trama query value, and its response text becomes
            ' result_qr_2.
            p_Data = "action_post=CR8&trama=" & tbai
            address = "https://www.velnenix.com/gestion/existe.php"
            Dim data As Byte() = Encoding.UTF8.GetBytes(p_Data)
            result_qr_2 = getrequest_24(New Uri(address & "?" & p_Data))

            Dim importe As String
            ' The header total is turned into text and any comma becomes a dot; for example, 12,5
            ' under a comma-decimal culture becomes "12.5".
            importe = CStr(total_ticket)
            importe = Replace(importe, ",", ".")

            ' hacienda_foral picks one of three verification base URLs. This first string joins
            ' the fields with "|" and is only sent to the service; the QR itself uses the "&" form
            ' built afterwards.
            Select Case My.Settings.hacienda_foral
                Case "1"
                    cadenaqr = "https://batuz.eus/QRTBAI/?id=" & tbai & result_qr_2 & "|s=" & serie & "|nf=" & n_ticket_rec & "|i=" & importe
                Case "2"
                    cadenaqr = "https://tbai.egoitza.gipuzkoa.eus/qr/?id=" & tbai & result_qr_2 & "|s=" & serie & "|nf=" & n_ticket_rec & "|i=" & importe
                Case "3"
                    cadenaqr = "https://ticketbai.araba.eus/tbai/qrtbai/?id=" & tbai & result_qr_2 & "|s=" & serie & "|nf=" & n_ticket_rec & "|i=" & importe
                Case Else

            End Select


            p_Data = "action_post=CR8&trama=" & cadenaqr
            data = Encoding.UTF8.GetBytes(p_Data)
            ' The second response, result_qr, becomes the cr parameter of the final QR content.
            result_qr = getrequest_24(New Uri(address & "?" & p_Data))

            ' The final QR content repeats the same id, serie, number and amount as query
            ' parameters and adds cr.
            Select Case My.Settings.hacienda_foral
                Case "1"
                    cadenaqr = "https://batuz.eus/QRTBAI/?id=" & tbai & result_qr_2 & "&s=" & serie & "&nf=" & n_ticket_rec & "&i=" & importe & "&cr=" & result_qr
                Case "2"
                    cadenaqr = "https://tbai.egoitza.gipuzkoa.eus/qr/?id=" & tbai & result_qr_2 & "&s=" & serie & "&nf=" & n_ticket_rec & "&i=" & importe & "&cr=" & result_qr
                Case "3"
                    cadenaqr = "https://ticketbai.araba.eus/tbai/qrtbai/?id=" & tbai & result_qr_2 & "&s=" & serie & "&nf=" & n_ticket_rec & "&i=" & importe & "&cr=" & result_qr
                Case Else

            End Select

            ' Only the caption and the encoding are guarded. If Encode fails, a message is shown
            ' and no code is drawn below.
            ImgQR.Image = Nothing
            Try
                ' The caption printed 30 units below the banner is the full identifier, tbai plus
                ' result_qr_2, with the code drawn a further 30 units down.
                intY_env = intY_env + 30
                e.Graphics.DrawString(tbai & result_qr_2, fFont, Brushes.Black, 10, intY_env)
                intY_env = intY_env + 30
                ImgQR.Image = genera_qr.Encode(cadenaqr)
            Catch dexc As Exception
                MsgBox(dexc.Message, MsgBoxStyle.Critical)
            End Try
            ' The code image is drawn at x 70. 220 units are reserved after it whether or not it
            ' was drawn.
            If ImgQR.Image IsNot Nothing Then e.Graphics.DrawImage(ImgQR.Image, 70, intY_env)
            intY_env = intY_env + 220
        End If
        intY_env = intY_env + 20

        ' firm holds the signature file name from the header row. The block runs for any value
        ' other than "0".
        If firm <> "0" Then

            Try

                ' The caption above the signature comes from opciones.Text_firma.
                e.Graphics.DrawString(opciones.Text_firma.Text, fFont, Brushes.Black, 5, intY_env)
                intY_env = intY_env + 15

                ' The file is copied into a new Bitmap inside Using so the file is released at
                ' once, and the previous PictureBox4 image is disposed only after the new one
                ' replaces it. The copy is drawn scaled into 200 by 100, and any failure here
                ' skips the rest of the signature.
                Dim firma_previa As Image = PictureBox4.Image
                Using firma_archivo As Image = System.Drawing.Bitmap.FromFile("c:\infodTPV2\firmas\" & firm)
                    PictureBox4.Image = New Bitmap(firma_archivo)
                End Using
                If firma_previa IsNot Nothing Then firma_previa.Dispose()
                Dim ancho_firma As Integer
                Dim alto_firma As Integer
                ancho_firma = PictureBox4.Image.Width
                alto_firma = PictureBox4.Image.Height
                e.Graphics.DrawImage(PictureBox4.Image, 20, intY_env, 200, 100)


            Catch
            End Try
            ' 105 units are reserved after the signature block even when the image failed to load.
            intY_env = intY_env + 105
        End If

        ' The footer lines use the 6 pt font: the version text from Form1.ver, the company name
        ' from EMPRESA, then a fixed credit line.
        e.Graphics.DrawString("D-TPV " & Form1.ver.Text, font_2, Brushes.Black, 10, intY_env)
        intY_env = intY_env + 15

        e.Graphics.DrawString(EMPRESA.nempresa.Text, font_2, Brushes.Black, 10, intY_env)
        intY_env = intY_env + 15


        e.Graphics.DrawString("Velnenix Biometria - www.velnenix.com", font_2, Brushes.Black, 8, intY_env)



        ' A single dot 150 units below the footer gives the page content down to that point, so
        ' the printout runs on past the footer.
        intY_env = intY_env + 150

        e.Graphics.DrawString(".", font_2, Brushes.Black, 10, intY_env)


        intY_env = intY_env + 10
        ' Printing always stops after this page.
        e.HasMorePages = False

        ' These fonts are created on each call, so they are disposed here once drawing is done.
        font_0.Dispose()
        font_1.Dispose()
        font_2.Dispose()
        font_3.Dispose()


    End Sub

End Class
