' Renders two small single-page printouts through PrintPage-shaped handlers on the TPV form. The
' first is a drawer-opening slip stamped with the current time. The second is a one-item ticket
' for one fraction of a sale. Both pick their wording from My.Settings.idioma, where "2" gives
' French, "3" gives English on the ticket, and "1" or any unrecognised value gives Spanish. The
' ticket reads its description, amount and number suffix from the form-level fields
' descripcion_ticket_impr, importe_ticket_impr and N_numero_ticket_impr, so those must hold the
' fraction's values before the print job starts. Header text is read from controls on this form
' and on Form1, opciones and EMPRESA.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing 'libreria para imprimir
Imports System.Data.SqlClient
Partial Public Class TPV
    Inherits System.Windows.Forms.Form

#Region "impresiones"
    ''' <summary>
    ''' Draws one line of text and ends the job. The text sits at the fixed point 10,10 in the
    ''' page's units, so the margin values read below do not move it.
    ''' </summary>
    Private Sub prt_Print_ABRIR2(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim vLinea As Single            'Establece la propiedad de vLinea a un nuevo tipo.
        Dim vMargenSupe As Single = e.MarginBounds.Top   'Establece la propiedad de vMargenSupe a la zona superior de la pagina a imprimir
        Dim vMargenIzqui As Single = e.MarginBounds.Left 'Establece la propiedad de vMargenSupe a la zona izquierp de la pagina a imprimir
        'Seleccionado los tipos de letras a imprimir
        Dim vLetra09 As New Font("Arial", 8, FontStyle.Regular)
        Dim vLetra12 As Drawing.Font
        ' vLetra12 refers to the same Font object as vLetra09, not a copy, so disposing vLetra09
        ' at the end also releases vLetra12.
        vLetra12 = vLetra09

        ' GetHeight gives the font's line spacing in the Graphics object's current units. It is
        ' added to the top margin, but the drawing below does not use either value.
        vLinea = vLetra12.GetHeight(e.Graphics)
        vMargenSupe += vLinea
        'imprimimos el ticket de venta

        Select Case My.Settings.idioma
            Case "1"
                'imprimimos el ticket de venta

                e.Graphics.DrawString(" Apertura de Cajon: " & Now.ToString, vLetra12, Brushes.Black, 10, 10)

            ' French is chosen only by "2". Every other value, including "3", prints the Spanish
            ' wording.
            Case "2"
                'imprimimos el ticket de venta

                e.Graphics.DrawString(" Ouverture Cajon:" & Now.ToString, vLetra12, Brushes.Black, 10, 10)


            ' Unlike the ticket handler, "3" here prints the Spanish text, not English.
            Case "3"
                e.Graphics.DrawString(" Apertura de Cajon: " & Now.ToString, vLetra12, Brushes.Black, 10, 10)

            Case Else
                e.Graphics.DrawString(" Apertura de Cajon: " & Now.ToString, vLetra12, Brushes.Black, 10, 10)

        End Select


        ' Ending with HasMorePages False makes this event run once, so the slip is always a single
        ' page.
        e.HasMorePages = False
        vLetra09.Dispose()
    End Sub

    ''' <summary>
    ''' Lays out the ticket top to bottom in four parts. A header block runs at literal y values 20
    ''' to 155 in steps of 15, column headings sit at y 175 with a rule at 195, and the single item
    ''' row is at 200. The total, VAT line and footer then follow from the running offset linea_imp.
    ''' </summary>
    Private Sub prt_Print_ticket_fraccionado(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        'DESCRIPCION DE ARTICULO
        'CANTIDAD
        'IMPORTE
        Dim vLinea As Single            'Establece la propiedad de vLinea a un nuevo tipo.
        Dim vMargenSupe As Single = e.MarginBounds.Top   'Establece la propiedad de vMargenSupe a la zona superior de la pagina a imprimir
        Dim vMargenIzqui As Single = e.MarginBounds.Left 'Establece la propiedad de vMargenSupe a la zona izquierp de la pagina a imprimir
        'Seleccionado los tipos de letras a imprimir
        Dim vLetra09 As New Font("Arial", 8, FontStyle.Regular)
        ' Joins the form's ticket number and the fraction suffix with a dash. For example, Nticket
        ' "105" and suffix 2 give "105-2".
        Dim n_ticket_2 As String = Nticket.Text & "-" & N_numero_ticket_impr
        Dim vLetra12 As Drawing.Font
        vLetra12 = vLetra09

        vLinea = vLetra12.GetHeight(e.Graphics)
        ' The 9-point bold font is used for the title and the total. The 5-point font is used for
        ' the footer company name and the final dot.
        Dim vLetra09_tit As New Font("Arial", 9, FontStyle.Bold)
        Dim vLetra09_art As New Font("Arial", 5, FontStyle.Regular)
        Dim linea_imp As Integer
        Dim fecha As String
        Dim tipo_iva As String

        Select Case My.Settings.idioma

            ' Each header row is drawn at a literal y coordinate. The running vMargenSupe total is
            ' never passed to DrawString, so changing a font size means adjusting these numbers by
            ' hand.
            Case "1"
                'imprimimos el ticket de venta
                e.Graphics.DrawString(opciones.txt_ticket.Text + " " & n_ticket_2, vLetra09_tit, Brushes.Black, 10, 20)
                vMargenSupe = vMargenSupe + vLetra09_tit.GetHeight(e.Graphics)
                vMargenSupe = vMargenSupe + vLinea
                e.Graphics.DrawString(Form1.Local.Text + " - " + "TPV Nº " + Ntpv.Text, vLetra12, Brushes.Black, 10, 35)
                vMargenSupe = vMargenSupe + vLinea
                e.Graphics.DrawString("Fecha: " & Now.ToString, vLetra12, Brushes.Black, 10, 50)
                vMargenSupe = vMargenSupe + vLinea
                e.Graphics.DrawString("EMPRESA: " & nempresa.Text, vLetra12, Brushes.Black, 10, 65)
                vMargenSupe = vMargenSupe + vLinea
                e.Graphics.DrawString("NIF: " & nif.Text, vLetra12, Brushes.Black, 10, 80)
                vMargenSupe = vMargenSupe + vLinea
                e.Graphics.DrawString(direccion.Text, vLetra12, Brushes.Black, 10, 95)
                vMargenSupe = vMargenSupe + vLinea
                e.Graphics.DrawString("Telefono: " & telefono.Text, vLetra12, Brushes.Black, 10, 110)
                vMargenSupe = vMargenSupe + vLinea
                e.Graphics.DrawString("Le atendio: " & Nvend.Text, vLetra12, Brushes.Black, 10, 125)
                ' A customer equal to the Spanish "none" label prints as a cash sale. Any other
                ' text, including the French or English label, prints as the customer name.
                If ncli.Text = "Ninguno" Then
                    e.Graphics.DrawString("Cliente: " & "Contado", vLetra12, Brushes.Black, 10, 140)
                Else
                    e.Graphics.DrawString("Cliente: " & ncli.Text, vLetra12, Brushes.Black, 10, 140)
                End If
                vMargenSupe = vMargenSupe + vLinea
                e.Graphics.DrawString("Articulo", vLetra12, Brushes.Black, 10, 155)


            Case "2"
                'imprimimos el ticket de venta
                e.Graphics.DrawString("Numéro du billet:" + n_ticket_2, vLetra09_tit, Brushes.Black, 10, 20)
                vMargenSupe = vMargenSupe + vLetra09_tit.GetHeight(e.Graphics)
                vMargenSupe = vMargenSupe + vLinea
                e.Graphics.DrawString(Form1.Local.Text + " - " + "POS: " + Ntpv.Text, vLetra12, Brushes.Black, 10, 35)
                vMargenSupe = vMargenSupe + vLinea
                e.Graphics.DrawString("Date: " & Now.ToString, vLetra12, Brushes.Black, 10, 50)
                vMargenSupe = vMargenSupe + vLinea
                e.Graphics.DrawString("Société: " & nempresa.Text, vLetra12, Brushes.Black, 10, 65)
                vMargenSupe = vMargenSupe + vLinea
                e.Graphics.DrawString("Document d'identité: " + nif.Text, vLetra12, Brushes.Black, 10, 80)
                vMargenSupe = vMargenSupe + vLinea
                e.Graphics.DrawString(direccion.Text, vLetra12, Brushes.Black, 10, 95)
                vMargenSupe = vMargenSupe + vLinea
                e.Graphics.DrawString("Téléphone: " & telefono.Text, vLetra12, Brushes.Black, 10, 110)
                vMargenSupe = vMargenSupe + vLinea
                e.Graphics.DrawString("Vendeur: " & Nvend.Text, vLetra12, Brushes.Black, 10, 125)
                ' Here the cash case matches the French label "Aucun". Under this language,
                ' "Ninguno" would be printed literally.
                If ncli.Text = "Aucun" Then
                    e.Graphics.DrawString("Client: " & "Cash", vLetra12, Brushes.Black, 10, 140)

                Else
                    e.Graphics.DrawString("Client: " & ncli.Text, vLetra12, Brushes.Black, 10, 140)
                End If
                vMargenSupe = vMargenSupe + vLinea
                e.Graphics.DrawString("Produit", vLetra12, Brushes.Black, 10, 155)

            Case "3"
                'imprimimos el ticket de venta
                e.Graphics.DrawString("Ticket No." + n_ticket_2, vLetra09_tit, Brushes.Black, 10, 20)
                vMargenSupe = vMargenSupe + vLetra09_tit.GetHeight(e.Graphics)
                vMargenSupe = vMargenSupe + vLinea
                e.Graphics.DrawString(Form1.Local.Text + "- POS No." + Ntpv.Text, vLetra12, Brushes.Black, 10, 35)
                vMargenSupe = vMargenSupe + vLinea
                e.Graphics.DrawString("Date:" & Now.ToString, vLetra12, Brushes.Black, 10, 50)
                vMargenSupe = vMargenSupe + vLinea
                e.Graphics.DrawString("Company:" & nempresa.Text, vLetra12, Brushes.Black, 10, 65)
                vMargenSupe = vMargenSupe + vLinea
                e.Graphics.DrawString("Identifiy Card:" & nif.Text, vLetra12, Brushes.Black, 10, 80)
                vMargenSupe = vMargenSupe + vLinea
                e.Graphics.DrawString(direccion.Text, vLetra12, Brushes.Black, 10, 95)
                vMargenSupe = vMargenSupe + vLinea
                e.Graphics.DrawString("Phone:" & telefono.Text, vLetra12, Brushes.Black, 10, 110)
                vMargenSupe = vMargenSupe + vLinea
                e.Graphics.DrawString("Vendor:" & Nvend.Text, vLetra12, Brushes.Black, 10, 125)
                ' The English branch matches "None" for the cash-customer case.
                If ncli.Text = "None" Then
                    e.Graphics.DrawString("Client: " & "Cash", vLetra12, Brushes.Black, 10, 140)
                Else
                    e.Graphics.DrawString("Client:" & ncli.Text, vLetra12, Brushes.Black, 10, 140)
                End If
                vMargenSupe = vMargenSupe + vLinea
                e.Graphics.DrawString("Item", vLetra12, Brushes.Black, 10, 155)

            ' Repeats the Spanish layout of case "1", so any unknown idioma value prints Spanish.
            Case Else
                'imprimimos el ticket de venta
                e.Graphics.DrawString(opciones.txt_ticket.Text + " " & n_ticket_2, vLetra09_tit, Brushes.Black, 10, 20)
                vMargenSupe = vMargenSupe + vLetra09_tit.GetHeight(e.Graphics)
                vMargenSupe = vMargenSupe + vLinea
                e.Graphics.DrawString(Form1.Local.Text + " - " + "TPV Nº " + Ntpv.Text, vLetra12, Brushes.Black, 10, 35)
                vMargenSupe = vMargenSupe + vLinea
                e.Graphics.DrawString("Fecha: " & Now.ToString, vLetra12, Brushes.Black, 10, 50)
                vMargenSupe = vMargenSupe + vLinea
                e.Graphics.DrawString("EMPRESA: " & nempresa.Text, vLetra12, Brushes.Black, 10, 65)
                vMargenSupe = vMargenSupe + vLinea
                e.Graphics.DrawString("NIF: " & nif.Text, vLetra12, Brushes.Black, 10, 80)
                vMargenSupe += vLinea
                e.Graphics.DrawString(direccion.Text, vLetra12, Brushes.Black, 10, 95)
                vMargenSupe = vMargenSupe + vLinea
                e.Graphics.DrawString("Telefono: " & telefono.Text, vLetra12, Brushes.Black, 10, 110)
                vMargenSupe = vMargenSupe + vLinea
                e.Graphics.DrawString("Le atendio: " & Nvend.Text, vLetra12, Brushes.Black, 10, 125)
                If ncli.Text = "Ninguno" Then
                    e.Graphics.DrawString("Cliente: " & "Contado", vLetra12, Brushes.Black, 10, 140)
                Else
                    e.Graphics.DrawString("Cliente: " & ncli.Text, vLetra12, Brushes.Black, 10, 140)
                End If
                vMargenSupe = vMargenSupe + vLinea
                e.Graphics.DrawString("Articulo", vLetra12, Brushes.Black, 10, 155)

        End Select

        ' The impr_ticket_enri setting picks between two column layouts. False puts quantity at x
        ' 250 and amount at x 330, with a rule from x 5 to 160. True puts them at x 175 and 225,
        ' with the rule from x 5 to 270.
        Select Case My.Settings.idioma

            Case "1"
                'imprimimos el ticket de venta

                If My.Settings.impr_ticket_enri = False Then

                    e.Graphics.DrawString("Cant", vLetra12, Brushes.Black, 250, 175)
                    e.Graphics.DrawString("Importe", vLetra12, Brushes.Black, 330, 175)
                    ' The If and ElseIf test both values of the Boolean setting, so exactly one
                    ' layout is drawn for each language.
                    e.Graphics.DrawLine(Pens.Black, 5, 195, 160, 195)

                ElseIf My.Settings.impr_ticket_enri = True Then
                    e.Graphics.DrawString("Cant", vLetra12, Brushes.Black, 175, 175)
                    e.Graphics.DrawString("Importe", vLetra12, Brushes.Black, 225, 175)
                    e.Graphics.DrawLine(Pens.Black, 5, 195, 270, 195)


                End If


            Case "2"
                'imprimimos el ticket de venta


                If My.Settings.impr_ticket_enri = False Then

                    e.Graphics.DrawString("Quantité", vLetra12, Brushes.Black, 250, 175)
                    e.Graphics.DrawString("Montant", vLetra12, Brushes.Black, 330, 175)
                    e.Graphics.DrawLine(Pens.Black, 5, 195, 160, 195)

                ElseIf My.Settings.impr_ticket_enri = True Then
                    e.Graphics.DrawString("Quantité", vLetra12, Brushes.Black, 175, 175)
                    e.Graphics.DrawString("Montant", vLetra12, Brushes.Black, 225, 175)
                    e.Graphics.DrawLine(Pens.Black, 5, 195, 270, 195)


                End If

            Case "3"
                'imprimimos el ticket de venta


                If My.Settings.impr_ticket_enri = False Then

                    e.Graphics.DrawString("Qty", vLetra12, Brushes.Black, 250, 175)
                    e.Graphics.DrawString("Amount", vLetra12, Brushes.Black, 330, 175)
                    e.Graphics.DrawLine(Pens.Black, 5, 195, 160, 195)

                ElseIf My.Settings.impr_ticket_enri = True Then
                    ' The item row below always uses x 270 for quantity and x 355 for amount,
                    ' whichever heading layout was drawn here.
                    e.Graphics.DrawString("Qty", vLetra12, Brushes.Black, 175, 175)
                    e.Graphics.DrawString("Amount", vLetra12, Brushes.Black, 225, 175)
                    e.Graphics.DrawLine(Pens.Black, 5, 195, 270, 195)


                End If


            Case Else
                'imprimimos el ticket de venta

                If My.Settings.impr_ticket_enri = False Then

                    e.Graphics.DrawString("Cant", vLetra12, Brushes.Black, 250, 175)
                    e.Graphics.DrawString("Importe", vLetra12, Brushes.Black, 330, 175)
                    e.Graphics.DrawLine(Pens.Black, 5, 195, 160, 195)

                ElseIf My.Settings.impr_ticket_enri = True Then
                    e.Graphics.DrawString("Cant", vLetra12, Brushes.Black, 175, 175)
                    e.Graphics.DrawString("Importe", vLetra12, Brushes.Black, 225, 175)
                    e.Graphics.DrawLine(Pens.Black, 5, 195, 270, 195)


                End If

        End Select


        ' Starting y for the item row, just below the rule drawn at y 195.
        linea_imp = 200

        fecha = Format(Now.Date, "yyyy/MM/dd")

        ' Mid keeps at most the first 14 characters of the description, so "Chocolate caliente"
        ' prints as "Chocolate cali". Shorter text is printed whole.
        e.Graphics.DrawString(Mid(descripcion_ticket_impr, 1, 14), vLetra12, Brushes.Black, 10, linea_imp)
        ' The quantity is always the literal "1", because the ticket covers a single fraction
        ' line.
        e.Graphics.DrawString("1", vLetra12, Brushes.Black, 270, linea_imp)
        ' The amount is drawn as the stored text, with no number formatting applied here.
        e.Graphics.DrawString(importe_ticket_impr, vLetra12, Brushes.Black, 355, linea_imp)
        ' Moves down by 15 units, one row at this font size, so the total sits at y 215.
        linea_imp = linea_imp + 15

        'imprimimos el total de compra
        Select Case My.Settings.idioma

            ' With one line on the ticket, the total shown equals that line's amount.
            Case "1"
                'imprimimos el ticket de venta

                e.Graphics.DrawString("TOTAL IMPORTE: " & importe_ticket_impr, vLetra09_tit, Brushes.Black, 10, linea_imp)

            Case "2"
                'imprimimos el ticket de venta

                e.Graphics.DrawString("MONTANT TOTAL: " & importe_ticket_impr, vLetra09_tit, Brushes.Black, 10, linea_imp)

            Case "3"
                'imprimimos el ticket de venta

                e.Graphics.DrawString("TOTAL AMOUNT: " & importe_ticket_impr, vLetra09_tit, Brushes.Black, 10, linea_imp)

            Case Else
                'imprimimos el ticket de venta

                e.Graphics.DrawString("TOTAL IMPORTE: " & importe_ticket_impr, vLetra09_tit, Brushes.Black, 10, linea_imp)

        End Select
        ' Leaves 20 units below the bold total before the VAT line, so the VAT line lands at y
        ' 235.
        linea_imp = linea_imp + 20
        ' Indexes the VAT table at the default setting plus one, so iva_defecto "0" reads element
        ' 1. CInt throws if the setting is not numeric, and the array must have at least
        ' iva_defecto + 2 elements.
        tipo_iva = Form1.tipo_iva_indice(CInt(My.Settings.iva_defecto) + 1)
        'descripcion IVA
        Select Case My.Settings.idioma

            Case "1"
                'imprimimos el ticket de venta
                e.Graphics.DrawString("Iva Incluido " & tipo_iva, vLetra12, Brushes.Black, 10, linea_imp)

            Case "2"
                'imprimimos el ticket de venta
                e.Graphics.DrawString("TVA incluse " & tipo_iva, vLetra12, Brushes.Black, 10, linea_imp)


            Case "3"
                'imprimimos el ticket de venta
                e.Graphics.DrawString("VAT included " & tipo_iva, vLetra12, Brushes.Black, 10, linea_imp)

            Case Else
                'imprimimos el ticket de venta
                e.Graphics.DrawString("Iva Incluido " & tipo_iva, vLetra12, Brushes.Black, 10, linea_imp)

        End Select
        ' The footer starts at y 250. The next two steps place the version line and then the
        ' 5-point company name.
        linea_imp = linea_imp + 15

        ' imprimir pie de pagina
        e.Graphics.DrawString("D-TPV " & Form1.ver.Text, vLetra12, Brushes.Black, 10, linea_imp)
        linea_imp = linea_imp + 15
        ' This reads the company name from the EMPRESA form's control, not from the nempresa
        ' control on this form used in the header.
        e.Graphics.DrawString(EMPRESA.nempresa.Text, vLetra09_art, Brushes.Black, 10, linea_imp)
        ' Only 10 units are added after the 5-point line, matching its smaller height.
        linea_imp = linea_imp + 10
        e.Graphics.DrawString("Velnenix Biometry -www.velnenix.com", vLetra12, Brushes.Black, 8, linea_imp)

        ' Adds 150 units of blank space below the footer line.
        linea_imp = linea_imp + 150

        ' A dot far below the last text is the lowest mark on the page, so the printed content
        ' extends that distance past the footer.
        e.Graphics.DrawString(".", vLetra09_art, Brushes.Black, 10, linea_imp)
        linea_imp = linea_imp + 10
        ' A single page is printed, so this handler also runs only once per job.
        e.HasMorePages = False
        ' Disposes the three fonts created here. vLetra12 is the same object as vLetra09 and is
        ' released with it.
        vLetra09.Dispose()
        vLetra09_tit.Dispose()
        vLetra09_art.Dispose()

    End Sub


#End Region

End Class
