' Prints a gift receipt for the current ticket through a System.Drawing PrintPage handler that is
' part of the TPV form class. It reads shop, terminal, seller and customer details from the form's
' controls, and the ticket lines from a per-ticket MySQL table. The ticket lines are printed
' without prices. A running vertical position (posy) carries the layout from the optional logo
' through the header, column titles, lines, total, footer texts and an optional barcode, so blocks
' cannot be reordered without moving everything below them. My.Settings.idioma selects Spanish
' ("1" and any other value), French ("2") or English ("3") labels. My.Settings.impr_ticket_enri
' selects the narrow layout with a barcode or the wide layout without one.
Imports System.Drawing.Graphics
Imports MySql.Data.Types
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports ThoughtWorks.QRCode.Codec
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging

Imports Amazon.S3
Imports Amazon.S3.Model
Imports Amazon.S3.Transfer
Imports Amazon


Imports System.Xml.Serialization

Partial Public Class TPV


    ''' <summary>
    ''' Draws the whole gift receipt on one page and always sets HasMorePages to False at the end,
    ''' so content that runs past the paper is cut off rather than carried to a second page. Every
    ''' element is placed at an absolute X and at the current posy, which each step advances by a
    ''' fixed amount (usually 15). Besides drawing, it rewrites dto.Text, ndto.Text and
    ''' Cantidad.Text on the form, so printing changes what those controls show afterwards.
    ''' </summary>
    Private Sub prt_PrintPage_regalo(sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' The value is fixed at True, so each "Case condicion_imprimir_camiseta" below matches
        ' when My.Settings.impr_ticket_enri is True, and "Case False" covers the other layout.
        Dim condicion_imprimir_camiseta = True
        Dim cont_lin As Single
        Dim c_header As Single
        ' c_header starts at the top margin and grows by real font heights as header lines are
        ' drawn. The drawing itself uses posy with fixed 15-unit steps.
        c_header = e.MarginBounds.Top
        Dim c_marca As Single
        c_marca = e.MarginBounds.Left

        Dim font As System.Drawing.Font
        Dim fontBold As System.Drawing.Font
        Dim fontBLETO As New System.Drawing.Font("Arial", 8, FontStyle.Regular)
        Dim fontTXT_PR As New System.Drawing.Font("Arial", 6, FontStyle.Regular)
        ' The ticket number is read once here and shown in the header line for every language.
        Dim num_tick_apar = Nticket.Text
        Dim posy As Integer
        Dim tot_dto As Integer
        Dim total_dto As Integer
        Dim espacio_linea As Double
        Dim tot_impdto As Double
        Dim tmptotal As Double


        '******* imprimir imagen 
        If impri_image.Text = "1" Then
            Dim ancho_img As Integer
            Dim ancho_borde_iz As Integer
            Dim alto_img As Integer


            alto_img = PictureBox3.Image.Height
            ancho_img = PictureBox3.Image.Width

            If impri_image_200.Text <> "1" Then
                ' The logo is drawn stretched to 100x100, or 200x100 when impri_image_200 is
                ' "1", and centred in a 270-wide band by that drawn width: (270-100)/2 = 85.
                ancho_borde_iz = (270 - 100) / 2
                e.Graphics.DrawImage(PictureBox3.Image, ancho_borde_iz, 10, 100, 100)
            Else
                ancho_borde_iz = (270 - 200) / 2
                e.Graphics.DrawImage(PictureBox3.Image, ancho_borde_iz, 10, 200, 100)
            End If
            ' The text starts 20 below the drawn height of 100.
            posy = 100 + 20
        Else
            ' Without a logo the header starts 10 units from the top of the page.
            posy = 10
        End If


        '*************IMPRIMIR CABECERA DEL TICKET********************************
        '**suponiendo que no hay logo los datos de la empresa llevarna una margen de 0.5 cm (10 de pixel)

        'poner de margen a la izquierda 10
        'alli va acabar el   header


        font = fontBLETO
        ' cont_lin is the measured height of the 8-point body font on this Graphics. It only feeds
        ' c_header.
        cont_lin = font.GetHeight(e.Graphics)

        ' These fonts are created per page and disposed at the end of the handler together with
        ' the other fonts made here.
        Dim font_header As New System.Drawing.Font("Arial", 9, FontStyle.Bold)
        Dim m_head As New System.Drawing.Font("Arial", 5, FontStyle.Regular)

        'empresa
        e.Graphics.DrawString(nempresa.Text, font_header, Brushes.Black, 10, posy)
        ' The shop name uses the 9-point bold font, yet posy advances a fixed 15 like the smaller
        ' lines below.
        c_header = c_header + font_header.GetHeight(e.Graphics)
        posy = posy + 15
        c_header = c_header + cont_lin
        ' Each language branch draws the same block in the same order: local and terminal, current
        ' date and time, ticket number, tax id, address, phone, seller and customer. Only the
        ' Spanish branch "1" adds the city line.
        Select Case My.Settings.idioma

            Case "1"
                e.Graphics.DrawString(Form1.Local.Text + " - TPV Nº " + Ntpv.Text, font, Brushes.Black, 10, posy)
                posy = posy + 15
                c_header = c_header + cont_lin
                e.Graphics.DrawString(Now.ToString, font, Brushes.Black, 10, posy)
                posy = posy + 15
                e.Graphics.DrawString("Ticket Regalo Nº: " + num_tick_apar, font, Brushes.Black, 10, posy)
                posy = posy + 15
                c_header = c_header + cont_lin



                e.Graphics.DrawString("NIF: " + nif.Text, font, Brushes.Black, 10, posy)
                posy = posy + 15
                c_header = c_header + cont_lin

                e.Graphics.DrawString(direccion.Text, font, Brushes.Black, 10, posy)
                posy = posy + 15
                c_header = c_header + cont_lin

                e.Graphics.DrawString(ciudad.Text, font, Brushes.Black, 10, posy)
                posy = posy + 15
                c_header = c_header + cont_lin

                e.Graphics.DrawString("TFNO: " + telefono.Text, font, Brushes.Black, 10, posy)

                posy = posy + 15
                c_header = c_header + cont_lin
                e.Graphics.DrawString("Le atendio: " + Nvend.Text, font, Brushes.Black, 10, posy)
                posy = posy + 15
                ' The "no customer" value is compared against the word for that language, so a
                ' ticket with no customer in another language prints the sentinel word as a name.
                If ncli.Text = "Ninguno" Then

                    e.Graphics.DrawString("Cliente: Contado", font, Brushes.Black, 10, posy)
                Else
                    e.Graphics.DrawString("Cliente: " + ncli.Text + " " + APEL_CLI.Text, font, Brushes.Black, 10, posy)

                End If


            Case "2"

                e.Graphics.DrawString(Form1.Local.Text + " - POS: " + Ntpv.Text, font, Brushes.Black, 10, posy)
                posy = posy + 15
                c_header = c_header + cont_lin
                e.Graphics.DrawString(Now.ToString, font, Brushes.Black, 10, posy)
                posy = posy + 15
                e.Graphics.DrawString("Numéro de billet: " + num_tick_apar, font, Brushes.Black, 10, posy)
                posy = posy + 15
                c_header = c_header + cont_lin
                e.Graphics.DrawString("Document d'identité: " + nif.Text, font, Brushes.Black, 10, posy)
                posy = posy + 15
                c_header = c_header + cont_lin
                e.Graphics.DrawString(direccion.Text, font, Brushes.Black, 10, posy)
                posy = posy + 15
                c_header = c_header + cont_lin
                e.Graphics.DrawString("Téléphone: " + telefono.Text, font, Brushes.Black, 10, posy)
                posy = posy + 15
                c_header = c_header + cont_lin
                e.Graphics.DrawString("Vendeur: " + Nvend.Text, font, Brushes.Black, 10, posy)
                posy = posy + 15
                ' The French branch checks for "Aucun" rather than "Ninguno". The no-customer text
                ' that a ticket carries must match the active language for the cash line to
                ' appear.
                If ncli.Text = "Aucun" Then
                    e.Graphics.DrawString("Client: Cash", font, Brushes.Black, 10, posy)
                Else
                    e.Graphics.DrawString("Client: " + ncli.Text + " " + APEL_CLI.Text, font, Brushes.Black, 10, posy)
                End If
            Case "3"
                e.Graphics.DrawString(Form1.Local.Text + "- POS No." + Ntpv.Text, font, Brushes.Black, 10, posy)
                posy = posy + 15
                c_header = c_header + cont_lin
                e.Graphics.DrawString(Now.ToString, font, Brushes.Black, 10, posy)
                posy = posy + 15
                e.Graphics.DrawString("Ticket Number:" + num_tick_apar, font, Brushes.Black, 10, posy)
                posy = posy + 15
                c_header = c_header + cont_lin
                e.Graphics.DrawString("Identify Card" + nif.Text, font, Brushes.Black, 10, posy)
                posy = posy + 15
                c_header = c_header + cont_lin
                e.Graphics.DrawString(direccion.Text, font, Brushes.Black, 10, posy)
                posy = posy + 15
                c_header = c_header + cont_lin
                e.Graphics.DrawString("Phone:" + telefono.Text, font, Brushes.Black, 10, posy)
                posy = posy + 15
                c_header = c_header + cont_lin
                e.Graphics.DrawString("Vendor:" + Nvend.Text, font, Brushes.Black, 10, posy)
                posy = posy + 15
                If ncli.Text = "None" Then
                    e.Graphics.DrawString("Client: Cash", font, Brushes.Black, 10, posy)
                Else
                    e.Graphics.DrawString("Client:" + ncli.Text + " " + APEL_CLI.Text, font, Brushes.Black, 10, posy)
                End If


            ' Any idioma value other than "1", "2" or "3" falls back to Spanish labels. The
            ' ticket-number label here comes from opciones.txt_ticket instead of a fixed text.
            Case Else
                e.Graphics.DrawString(Form1.Local.Text + " - TPV Nº " + Ntpv.Text, font, Brushes.Black, 10, posy)
                posy = posy + 15
                c_header = c_header + cont_lin
                e.Graphics.DrawString(Now.ToString, font, Brushes.Black, 10, posy)
                posy = posy + 15
                e.Graphics.DrawString(opciones.txt_ticket.Text + " " + num_tick_apar, font, Brushes.Black, 10, posy)
                posy = posy + 15
                c_header = c_header + cont_lin
                e.Graphics.DrawString("NIF: " + nif.Text, font, Brushes.Black, 10, posy)
                posy = posy + 15
                c_header = c_header + cont_lin
                e.Graphics.DrawString(direccion.Text, font, Brushes.Black, 10, posy)
                posy = posy + 15
                c_header = c_header + cont_lin
                e.Graphics.DrawString("TFNO: " + telefono.Text, font, Brushes.Black, 10, posy)
                posy = posy + 15
                c_header = c_header + cont_lin
                e.Graphics.DrawString("Le atendio: " + Nvend.Text, font, Brushes.Black, 10, posy)
                posy = posy + 15

                If ncli.Text = "Ninguno" Then
                    e.Graphics.DrawString("Cliente: Contado", font, Brushes.Black, 10, posy)
                Else
                    e.Graphics.DrawString("Cliente: " + ncli.Text + " " + APEL_CLI.Text, font, Brushes.Black, 10, posy)
                End If
        End Select


        ' Leaves a 35-unit gap between the header block and the column titles.
        posy = posy + 35
        c_header = c_header + cont_lin
        ' Column titles follow the same language choice as the header. The layout switch then
        ' moves the quantity and amount titles: 250 and 330 in the False layout, 175 and 210 in
        ' the True layout.
        Select Case My.Settings.idioma


            Case "1"

                e.Graphics.DrawString("Articulo", font, Brushes.Black, 10, posy)
                Select Case My.Settings.impr_ticket_enri
                    Case False
                        e.Graphics.DrawString("Cant", font, Brushes.Black, 250, posy)
                        e.Graphics.DrawString("Importe", font, Brushes.Black, 330, posy)
                        ' In the False layout the rule is drawn through the titles at the same Y
                        ' and only reaches X 160.
                        e.Graphics.DrawLine(Pens.Black, 5, posy, 160, posy)
                    Case condicion_imprimir_camiseta
                        e.Graphics.DrawString("Cant", font, Brushes.Black, 175, posy)
                        e.Graphics.DrawString("Importe", font, Brushes.Black, 210, posy)
                        posy = posy + 15
                        ' In the True layout the rule sits 15 below the titles and spans 5 to 270,
                        ' the same width used to centre the logo.
                        e.Graphics.DrawLine(Pens.Black, 5, posy, 270, posy)
                End Select


            Case "2"
                e.Graphics.DrawString("Produit", font, Brushes.Black, 10, posy)
                Select Case My.Settings.impr_ticket_enri
                    Case False
                        e.Graphics.DrawString("Quantité", font, Brushes.Black, 250, posy)
                        e.Graphics.DrawString("Montant", font, Brushes.Black, 330, posy)
                        e.Graphics.DrawLine(Pens.Black, 5, posy, 160, posy)
                    Case condicion_imprimir_camiseta
                        '**************************************camiseta****************************
                        e.Graphics.DrawString("Quantité", font, Brushes.Black, 175, posy)
                        e.Graphics.DrawString("Montant", font, Brushes.Black, 210, posy)
                        posy = posy + 15
                        e.Graphics.DrawLine(Pens.Black, 5, posy, 270, posy)
                End Select

            Case "3"

                e.Graphics.DrawString("Item", font, Brushes.Black, 10, posy)
                Select Case My.Settings.impr_ticket_enri
                    Case False
                        e.Graphics.DrawString("Qty", font, Brushes.Black, 250, posy)
                        e.Graphics.DrawString("Amount", font, Brushes.Black, 330, posy)
                        e.Graphics.DrawLine(Pens.Black, 5, posy, 160, posy)
                    Case condicion_imprimir_camiseta
                        '**************************************camiseta****************************
                        e.Graphics.DrawString("Qty", font, Brushes.Black, 175, posy)
                        e.Graphics.DrawString("Amount", font, Brushes.Black, 210, posy)
                        posy = posy + 15
                        e.Graphics.DrawLine(Pens.Black, 5, posy, 270, posy)
                End Select
            Case Else
                e.Graphics.DrawString("Articulo", font, Brushes.Black, 10, posy)
                Select Case My.Settings.impr_ticket_enri
                    Case False
                        e.Graphics.DrawString("Cant", font, Brushes.Black, 250, posy)
                        e.Graphics.DrawString("Importe", font, Brushes.Black, 330, posy)
                        e.Graphics.DrawLine(Pens.Black, 5, posy, 160, posy)
                    Case condicion_imprimir_camiseta
                        '**************************************camiseta****************************
                        e.Graphics.DrawString("Cant", font, Brushes.Black, 175, posy)
                        e.Graphics.DrawString("Importe", font, Brushes.Black, 210, posy)
                        posy = posy + 15
                        e.Graphics.DrawLine(Pens.Black, 5, posy, 270, posy)
                End Select
        End Select

        ' The first ticket line starts 15 below the titles, or 15 below the rule in the True
        ' layout.
        posy = posy + 15

        '******************************************************

        Dim fecha_str As String

        fecha_str = Format(Now.Date, "yyyy/MM/dd")  ' cambiado 20-11-2019

        Dim tabla_ventas_linea As String
        Dim tabla_ventas_tickets As String
        Dim TABLA_ART As String


        ' Both known connection modes select the same table name. Any other value leaves
        ' tabla_ventas_tickets unset.
        Select Case Form1.conn.Text

            Case "1"    '************************************ACES
                tabla_ventas_tickets = "L_TICKETS_APAR"

            Case "2" '***********************UTILISADO EN EL TPVPC

                tabla_ventas_tickets = "L_TICKETS_APAR"

        End Select


        ' The shared connection is closed and reopened before every print, so a reader another
        ' routine left open on it is gone by the time the query runs.
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If

        ' If dbCon is Nothing, Open throws a NullReferenceException, which lands in this Catch. A
        ' failed open does the same. In both cases Form1.Conexion() is left to rebuild the
        ' connection.
        Try
            Form1.dbCon.Open()

        Catch ex As Exception
            Form1.Conexion()

        End Try

        Dim existen_lin As Boolean

        Try
            '***********************  BUSCAMOS LAS LINEAS DE LA VENTA ************
        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            Form1.insertar_notificacion(" Error " + myerror.Message.ToString)
            Form1.gestion_de_error(myerror.Message.ToString)

            existen_lin = False

        End Try
        '********************
        '**** (TOTAL - SUMA DE LAS LINEAS ) 

        Dim tabla_ventas As String
        ' The lines come from a table named per terminal, session and ticket. For example,
        ' terminal 3, session 12 and ticket 45 read temp_linea_3_12_45.
        tabla_ventas = "temp_linea_" + Ntpv.Text + "_" + Nsesion.Text + "_" + Nticket.Text
        Dim comsel_t As New MySqlCommand      'comando de seleccion 
        Dim insert_me As New MySqlCommand      ' comando de insercion 
        comsel_t.Connection = Form1.dbCon
        ' Sorting by id DESC prints the most recently added line first.
        comsel_t.CommandText = "SELECT * FROM " + tabla_ventas + " ORDER BY id DESC"
        comsel_t.CommandType = CommandType.Text
        Dim lectortick As System.Data.IDataReader
        Try
            ' If the query fails, the error is shown, notified and logged. lectortick stays
            ' Nothing, so the loop below is skipped and the receipt is printed with no lines.
            lectortick = comsel_t.ExecuteReader
        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            Form1.insertar_notificacion(" Error " + myerror.Message.ToString)
            Form1.gestion_de_error(myerror.Message.ToString)

        End Try
        Dim TORRE_PUBLI As String

        ' Each row prints the article text, its quantity and a placeholder instead of the price,
        ' then moves posy down 15. A serial tag adds a second row beneath it.
        While lectortick IsNot Nothing AndAlso lectortick.Read

            ' A row with an empty CANT is printed as a sub-line: "-> " plus the name, cut to 26
            ' characters. A code starting with "I-" gets the same prefix, indented 2 units
            ' further.
            If (lectortick("CANT")) = "" Then

                e.Graphics.DrawString(Mid$("-> " & lectortick("articulo"), 1, 26), font, Brushes.Black, 10, posy)
            ElseIf Mid$(lectortick("Cod_Articulo"), 1, 2) = "I-" Then

                e.Graphics.DrawString(Mid$("-> " & lectortick("articulo"), 1, 26), font, Brushes.Black, 12, posy)

            Else
                ' Plain articles print the first 29 characters of the name.
                e.Graphics.DrawString(Mid(lectortick("articulo"), 1, 29), font, Brushes.Black, 10, posy)
            End If
            ' Quantities sit at X 270 in the False layout and at X 195 in the True layout. Just
            ' before the discount check, tot_dto is set to 215 and the "??????" placeholder is
            ' drawn there in the amount column.
            Select Case My.Settings.impr_ticket_enri
                Case False
                    e.Graphics.DrawString(lectortick("cant"), font, Brushes.Black, 270, posy)
                Case condicion_imprimir_camiseta
                    e.Graphics.DrawString(lectortick("cant"), font, Brushes.Black, 195, posy)

            End Select


            '**********************************************************************
            '**************** TOTAL DE LAS LINEAS (Hay que sacar el IVA)**********

            tot_dto = 215

            '**************************************************************
            '** hacer una suma  de los total de los descuento   *****
            e.Graphics.DrawString("??????", font, Brushes.Black, tot_dto, posy)

            ' Lines with a discount add their pre-discount price to tmptotal and the amount saved
            ' to tot_impdto. For example, imp_sin_dto 10 and importe 8 adds 10 to tmptotal and 2
            ' to tot_impdto. Other lines add importe to tmptotal.
            If lectortick("dto_linea") <> "0" Then

                ' total_dto keeps the largest whole-number line discount seen so far. It starts at
                ' 0, so it stays 0 when no line has a discount.
                If Int(lectortick("dto_linea")) > total_dto Then
                    total_dto = Int(lectortick("dto_linea"))

                End If

                espacio_linea = lectortick("imp_sin_dto") - lectortick("importe")

                tot_impdto = tot_impdto + espacio_linea
                espacio_linea = 0
                tmptotal = tmptotal + lectortick("imp_sin_dto")

            Else
                tmptotal = tmptotal + lectortick("importe")


            End If


            posy = posy + 15
            ' A non-zero tag_serie prints as "[value]" on its own row under the article.
            If lectortick("tag_Serie") <> 0 Then
                e.Graphics.DrawString("[" & lectortick("tag_serie") & "]", font, Brushes.Black, 10, posy)
                posy = posy + 15
            End If

        End While

        ' The reader is closed before the connection is used again. It is Nothing when the query
        ' failed.
        If lectortick IsNot Nothing Then lectortick.Close()

        '************* VER SI ES NECESARIO PONER EL DESCUANTO TOTAL
        posy = posy + 15


        'calculnado decimales del descuento total

        If dto.Text = "--" Then
            ' "--" in the discount box is turned into "0" so the CDbl conversions below do not
            ' fail on it. This also changes what the form shows.
            dto.Text = "0"
        End If
        ' ndto is raised to dto only when ndto is already non-zero. For example, dto 15 with ndto
        ' 10 sets ndto to 15, while ndto "0" stays "0".
        If CDbl(dto.Text) > CDbl(ndto.Text) And ndto.Text <> "0" Then
            ndto.Text = dto.Text
        End If

        Dim caracter_total As String
        Dim long_total As Integer
        Dim decimales_valor_total As Integer

        Dim puntocomadto As Boolean

        Dim di_valor_total As String

        Dim di_puntocomadto As String

        ' When ndto is non-zero, the difference between total and imp_sdto is formatted here and
        ' posy moves down 25, leaving space in the layout.
        If ndto.Text <> "0" Then


            Select Case My.Settings.idioma

                Case "1"

                Case "2"

                Case "3"

                Case Else


            End Select


            di_valor_total = CDbl(total.Text) - CDbl(imp_sdto.Text)
            decimales_valor_total = 0
            ' _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _
            '*****************************hay que saber cuantas posiciones tien el entero

            long_total = Len(Int(di_valor_total))

            For xo = 1 To long_total
                caracter_total = Mid(di_valor_total, xo, 1)

                If caracter_total = "," Or puntocomadto = True Then

                    If caracter_total <> "" And caracter_total <> " " Then
                        decimales_valor_total = decimales_valor_total + 1
                        puntocomadto = True
                        di_puntocomadto = di_puntocomadto + caracter_total
                    End If
                End If
            Next


            If decimales_valor_total = 2 Then
                di_valor_total = di_valor_total & "0"
            End If


            If decimales_valor_total = 1 Then
                di_valor_total = di_valor_total & "00"
            End If

            If decimales_valor_total = 0 Then
                di_valor_total = di_valor_total & ",00"
            End If

            posy = posy + 25
        End If

        Dim imp_str As String

        Dim imp_cad As String
        Dim imp_posi As Integer
        Dim long_tt As Integer
        Dim caracter_tt As String

        Dim imp_id_head As Boolean


        ' When any line had a discount, tot_impdto is converted to text, formatted, and another 25
        ' units of space are added.
        If total_dto <> 0 Then
            imp_cad = tot_impdto
            imp_posi = 0
            long_tt = Len(Int(imp_cad))
            For xo = 1 To long_tt
                caracter_tt = Mid(imp_cad, xo, 1)
                If caracter_tt = "," Or imp_id_head = True Then
                    If caracter_tt <> "" And caracter_tt <> " " Then
                        imp_posi = imp_posi + 1
                        imp_id_head = True
                        imp_str = imp_str + caracter_tt
                    End If
                End If
            Next
            If imp_posi = 2 Then
                imp_cad = imp_cad + "0"
            End If
            If imp_posi = 1 Then
                imp_cad = imp_cad + "00"
            End If
            If imp_posi = 0 Then
                imp_cad = imp_cad + ",00"
            End If
            posy = posy + 25
        End If

        Dim iarray As String

        Select Case My.Settings.idioma

            Case "1"

                ' "TOTAL IMPORTE:" is followed by the word for "gift" instead of a figure, drawn
                ' at tot_dto. That is 215 after at least one line was read and 0 when no line was
                ' read.
                e.Graphics.DrawString("TOTAL IMPORTE:", font_header, Brushes.Black, 10, posy)
                e.Graphics.DrawString("Regalo", font_header, Brushes.Black, tot_dto, posy)
                posy = posy + 20

            Case "2"


                e.Graphics.DrawString("MONTANT TOTAL:", font_header, Brushes.Black, 10, posy)
                e.Graphics.DrawString("Cadeau", font_header, Brushes.Black, tot_dto, posy)
                posy = posy + 20

            Case "3"

                e.Graphics.DrawString("TOTAL AMOUNT: ", font_header, Brushes.Black, 10, posy)
                e.Graphics.DrawString("Gift", font_header, Brushes.Black, tot_dto, posy)

                posy = posy + 20
            Case Else


                e.Graphics.DrawString("TOTAL IMPORTE:", font_header, Brushes.Black, 10, posy)
                e.Graphics.DrawString("Regalo", font_header, Brushes.Black, tot_dto, posy)
                posy = posy + 20

        End Select

        '********************************************************
        '************************ barra printer descuento
        Dim cad As String
        Dim posi As Integer
        Dim long_tt2 As Integer
        Dim sr As Integer


        ' The amount in Cantidad is padded to two decimals with a comma and printed right-aligned
        ' next to the currency symbol. With an empty box, the padding, the amount, the value
        ' computed from it and their 40 units of spacing are all skipped.
        If Cantidad.Text <> "" Then
            Dim id_head_efecto As Boolean

            posi = 0
            ' The scan covers as many characters as the integer part has. For a whole number such
            ' as "5", no comma is found, posi stays 0, and the text becomes "5,00".
            long_tt2 = Len(Int(Cantidad.Text))
            For sr = 1 To long_tt2
                cad = Mid(Cantidad.Text, sr, 1)

                If cad = "," Or id_head_efecto = True Then

                    If cad <> "" And cad <> " " Then
                        posi = posi + 1
                        id_head_efecto = True
                        iarray = iarray + cad
                    End If
                End If
            Next

            ' posi counts the characters from the comma on, and the pad brings the text to two
            ' decimals. For example, "5,5" has two such characters (",5") and gets one "0".
            If posi = 2 Then
                Cantidad.Text = Cantidad.Text & "0"
            End If

            If posi = 1 Then
                Cantidad.Text = Cantidad.Text & "00"
            End If
            If posi = 0 Then
                Cantidad.Text = Cantidad.Text & ",00"
            End If

            ' The start X shrinks as the text grows so that the right edge stays put. For example,
            ' "5,00" (4 characters) starts at 210 in the True layout or 345 in the False layout,
            ' while "125,00" (6) starts at 197 or 332. Lengths outside 4 to 8 keep the previous
            ' tot_dto.
            Select Case My.Settings.impr_ticket_enri

                Case False
                    Select Case Len(Cantidad.Text)
                        Case 4
                            tot_dto = 345

                        Case 5
                            tot_dto = 339

                        Case 6
                            tot_dto = 332

                        Case 7
                            tot_dto = 325

                        Case 8
                            tot_dto = 320

                    End Select

                Case condicion_imprimir_camiseta
                    Select Case Len(Cantidad.Text)
                        Case 4
                            tot_dto = 210

                        Case 5
                            tot_dto = 204

                        Case 6
                            tot_dto = 197

                        Case 7
                            tot_dto = 190

                        Case 8
                            tot_dto = 185

                    End Select

            End Select

            ' This draws the amount in Cantidad and rewrites the control with the padded text as a
            ' side effect.
            e.Graphics.DrawString(Cantidad.Text + " " + Form1.simbolo_moneda.Text, font_header, Brushes.Black, tot_dto, posy)

            posy = posy + 20

            '********* circutos valor 
            Dim valor_entrega_regalo As String

            ' _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _ _

            valor_entrega_regalo = -Math.Round(CDbl(total.Text) - CDbl(Cantidad.Text), 2)
            '_ _ _ 
            '***************************************************************************
            '***** deciamles sobre el valor
            posi = 0
            ' valor_entrega_regalo was set just above to the negated difference between total and
            ' Cantidad, rounded to 2 decimals, which equals Cantidad minus total. For example,
            ' total 20 and Cantidad 50 gives 30. The padding below then reuses posi and the flag
            ' from the amount above, which is why both are reset first.
            id_head_efecto = False
            long_tt2 = Len(Int(valor_entrega_regalo))

            For sr = 1 To long_tt2
                cad = Mid(valor_entrega_regalo, sr, 1)

                If cad = "," Or id_head_efecto = True Then

                    If cad <> "" And cad <> " " Then
                        posi = posi + 1
                        id_head_efecto = True
                        iarray = iarray + cad
                    End If
                End If
            Next

            If posi = 2 Then
                valor_entrega_regalo = valor_entrega_regalo + "0"
            End If

            If posi = 1 Then
                valor_entrega_regalo = valor_entrega_regalo + "00"
            End If

            If posi = 0 Then
                valor_entrega_regalo = valor_entrega_regalo + ",00"
            End If

            '**************************************************************************efecto printer
            Select Case My.Settings.impr_ticket_enri
                Case False

                    ' Picks an X for the padded value with the same length table as the amount
                    ' above.
                    Select Case Len(valor_entrega_regalo)

                        Case 4
                            tot_dto = 345

                        Case 5
                            tot_dto = 339

                        Case 6
                            tot_dto = 332

                        Case 7
                            tot_dto = 325

                        Case 8
                            tot_dto = 320

                    End Select
                Case condicion_imprimir_camiseta

                    Select Case Len(valor_entrega_regalo)

                        Case 4
                            tot_dto = 210

                        Case 5
                            tot_dto = 204

                        Case 6
                            tot_dto = 197

                        Case 7
                            tot_dto = 190

                        Case 8
                            tot_dto = 185

                    End Select
            End Select

            posy = posy + 20
        End If

        Dim iva_str As String

        ' The default tax setting is used as a zero-based option, hence the +1 when indexing
        ' Form1.tipo_iva_indice.
        iva_str = Form1.tipo_iva_indice(CInt(My.Settings.iva_defecto) + 1)

        posy = posy + 5


        posy = posy + 15
        '**********************************************************************************************************
        '**** IMprimir algunas líneas del ticket a pero
        '***********************************************************************************************************
        If My.Settings.tp1 <> "" Then

            ' Up to eight footer lines come from the settings tp1 to tp8. Empty ones are skipped
            ' without leaving a gap, and each printed one takes 15 units.
            e.Graphics.DrawString(My.Settings.tp1, font, Brushes.Black, 5, posy)
            posy = posy + 15

        End If


        If My.Settings.tp2 <> "" Then

            e.Graphics.DrawString(My.Settings.tp2, font, Brushes.Black, 5, posy)
            posy = posy + 15

        End If

        If My.Settings.tp3 <> "" Then

            e.Graphics.DrawString(My.Settings.tp3, font, Brushes.Black, 5, posy)
            posy = posy + 15

        End If

        If My.Settings.tp4 <> "" Then

            e.Graphics.DrawString(My.Settings.tp4, font, Brushes.Black, 5, posy)
            posy = posy + 15

        End If

        If My.Settings.tp5 <> "" Then

            e.Graphics.DrawString(My.Settings.tp5, font, Brushes.Black, 5, posy)
            posy = posy + 15

        End If

        If My.Settings.tp6 <> "" Then

            e.Graphics.DrawString(My.Settings.tp6, font, Brushes.Black, 5, posy)
            posy = posy + 15

        End If


        If My.Settings.tp7 <> "" Then

            e.Graphics.DrawString(My.Settings.tp7, font, Brushes.Black, 5, posy)
            posy = posy + 15

        End If

        If My.Settings.tp8 <> "" Then

            e.Graphics.DrawString(My.Settings.tp8, font, Brushes.Black, 5, posy)
            posy = posy + 15

        End If
        ' After the footer come the program version and the company name in the 5-point font,
        ' placed 15 and then 10 apart.
        e.Graphics.DrawString("D-TPV v." + Form1.ver.Text, m_head, Brushes.Black, 9, posy)
        posy = posy + 15
        e.Graphics.DrawString(EMPRESA.nempresa.Text, m_head, Brushes.Black, 10, posy)
        posy = posy + 10

        '******************************************************************
        'imprimir barra


        Select Case My.Settings.impr_ticket_enri

            ' The False layout prints no barcode.
            Case False
                'No es necesario imprimir la barra de codigos de baarras la papeleta es mas pequeña
                posy = posy + 150
                ' A single dot drawn 150 units further down extends the printed area past the
                ' footer.
                e.Graphics.DrawString(".", m_head, Brushes.Black, 100, posy)
            Case condicion_imprimir_camiseta

                Dim ar_local As String
                Dim ar_ntpv As String
                Dim ar_nsesion As String
                Dim ar_nticket As String

                ' The code printed as a barcode and as text joins the local, the terminal padded
                ' to 2 digits, the session padded to 4 and the ticket padded to 7. For example,
                ' local "1", terminal 3, session 12 and ticket 45 give "1030012" + "0000045",
                ' which is "10300120000045".
                ar_local = Nlocal.Text
                ar_ntpv = Ntpv.Text
                ar_nsesion = Nsesion.Text
                ar_nticket = Nticket.Text


                ' Values already at or above the width are left as they are, so a longer number
                ' makes the code longer rather than being cut.
                Do While Len(ar_ntpv) < 2
                    ar_ntpv = "0" & ar_ntpv
                Loop

                Do While Len(ar_nsesion) < 4
                    ar_nsesion = "0" & ar_nsesion
                Loop

                Do While Len(ar_nticket) < 7
                    ar_nticket = "0" & ar_nticket
                Loop

                ' GenerarBarrasImpresora receives the joined code and Code 128 type A.
                Dim bBarra As New BarCode128

                With bBarra
                    'imprimimos la imagen en la impresora
                    Call .GenerarBarrasImpresora(ar_local & ar_ntpv & ar_nsesion & ar_nticket, _
                                            BarCode128.eTipoDeCódigo128.A_, _
                                            -1, _
                                            2, _
                                            10, _
                                            250, _
                                            0, _
                                            "System", _
                                                   4)


                End With

                ' Each bar is 25 high and starts 5 below the current posy. Each width unit moves
                ' 1.2 to the right, starting at X 20.
                Dim alto As Integer = 25
                Dim Opx As Double = 1.2
                Dim saltoy As Integer
                saltoy = posy + 5


                Dim x1 As Single '------>Valor de X para la primera linea
                x1 = 20.0

                Dim myPen As Pen
                Dim myPen1 As Pen

                ' Pens are 2 wide while the step is 1.2, so neighbouring strokes overlap. White
                ' runs are drawn with a white pen over the page.
                myPen = New Pen(Drawing.Color.White, 2)
                myPen1 = New Pen(Drawing.Color.Black, 2)

                ' etiquetas.tomate is read as a string of digits, one per run. The digit is the
                ' run width in units, and runs alternate black (odd position) and white (even
                ' position). For example, "2131" draws 2 black units, 1 white, 3 black and 1
                ' white, moving X by 8.4 in total.
                For i = 1 To Len(etiquetas.tomate)

                    Dim iDigito As Short '*Cadena que representa el dígito
                    ' Val of a non-digit character gives 0, so such a character draws nothing and
                    ' does not move X. It still takes a colour slot, shifting which colour the
                    ' following runs get.
                    iDigito = Val(Mid$(etiquetas.tomate, i, 1))
                    For ii = 1 To iDigito  '*Pintado de barras consecutivo
                        If i Mod 2 = 0 Then
                            e.Graphics.DrawLine(myPen, x1, saltoy, x1, saltoy + alto)
                        Else
                            e.Graphics.DrawLine(myPen1, x1, saltoy, x1, saltoy + alto)
                        End If
                        x1 += Opx
                    Next
                Next
                myPen.Dispose()
                myPen1.Dispose()

                posy = posy + 40
                ' The same code is printed in readable form 40 below the barcode's top line,
                ' starting at X 80.
                e.Graphics.DrawString(ar_local & ar_ntpv & ar_nsesion & ar_nticket, font, Brushes.Black, 80, posy)

        End Select

        posy = posy + 10
        ' The handler always ends the job after this single page.
        e.HasMorePages = False
        ' font points to fontBLETO, so disposing fontBLETO also releases the body font. The
        ' Graphics and the stock brushes and pens are not disposed here.
        fontBLETO.Dispose()
        fontTXT_PR.Dispose()
        font_header.Dispose()
        m_head.Dispose()


    End Sub


End Class
