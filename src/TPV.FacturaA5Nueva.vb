' Draws a client invoice on a print page, as a PrintPage handler of the TPV form. The header comes
' from controls on this form, on Form1, on the invoice form alta_FACTURAS_A_CLIENTES_TPV and on
' EMPRESA. The item lines come from MySQL, one section per row of the GRUPO table, read either
' from the open ticket's temporary table or from the saved L_TICKETS lines, depending on the
' invoice form's tipo. The group reader holds Form1.dbCon while each group's items are fetched on
' Form1.dbCon2. After the sections it prints the discount, up to four tax bands, the total,
' optional bank details and a footer, all on a single page. Every figure is padded to two comma
' decimals by the same character scan, then right-aligned by an x position looked up from its
' length.
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports System.Drawing.Printing
Imports System.IO.Ports
Imports System.Drawing.Text
Imports System.Math
Imports CLEMPVB
Imports System.Threading.Thread
Imports System.Drawing.Imaging
Imports AxSTPadCaptLib
Imports STPadCaptLib
Imports AxSIGNVIEWLib
Imports SIGNVIEWLib
Imports System.Net.Mail
Imports Newtonsoft
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports QRCoder
Imports System.Web.HttpUtility

Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    'DISEÑO Y PAGINA Imprimir facturas 
    Private Sub prt_PrintFactura_A5_nuevo(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)
        ' Handles one PrintPage event and draws the whole invoice on the Graphics it is given, in
        ' page units. The header uses hard-coded heights. The item area grows downward through
        ' posicion_y and posy_importe.
        Dim y, distancia, distancia_rayas As Single
        distancia = e.MarginBounds.Top
        Dim x As Single = e.MarginBounds.Left
        Dim consulta, consulta_1, consulta_lineas, tabla As String
        Dim posicion_y As Integer
        Dim lineas As Integer
        Dim articulo, barra, descuento, unidades, impo, cant, descuent, obse As String
        Dim importe As String
        Dim posx_impo, long_importe, posy_importe As Integer
        Dim long_cantidad, long_importe_percent As Integer
        Dim variable_iva, variable_ntfno, variable_iva2 As String
        Dim base_im, cuota_ip, datos_cliente, datos_empresa As String
        Dim fuente_descri, fuente_dcha, fuente_agrande, fuente_letrapeque As Font
        Dim fuente_ticket As Font
        Dim numlineas_descri_cobro, numlineas_tarjeta_banco, cont_lineas, limite_lineas_cobro As Integer
        Dim resto_descri_cobro, kver1, resto_tarjeta_banco, variable_num_fact As String
        ' Four fonts are created on each call and disposed at the end. They are 8pt regular for
        ' body text, 5pt for the version and company footer, and 9pt bold for the invoice number
        ' and the total.
        fuente_descri = New Font("Arial", 8, FontStyle.Regular)
        fuente_letrapeque = New Font("Arial", 5, FontStyle.Regular)
        Dim fue_cofra As Single
        ' factura is the default instance of the invoice form. Every invoice-specific value
        ' (series, number, client, table, tax bands, total) is read from its controls' Text, so
        ' that form must be filled in before printing starts. The number prints as series, slash,
        ' number: series "A" and number "15" give "A/15".
        Dim factura As alta_FACTURAS_A_CLIENTES_TPV = alta_FACTURAS_A_CLIENTES_TPV
        variable_num_fact = factura.serie_f.Text & "/" & factura.n_fact.Text

        fue_cofra = fuente_descri.GetHeight(e.Graphics)
        fuente_agrande = New Font("Arial", 9, FontStyle.Bold)
        fuente_ticket = New Font("Arial", 5, FontStyle.Regular)
        ' idioma selects the label language: "1" Spanish, "2" French, "3" English. Any other
        ' value, including an empty setting, falls back to the Spanish labels. The same switch
        ' repeats for every translated label below.
        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString("Factura Nº:" & variable_num_fact, fuente_agrande, Brushes.Black, 10, 35)
            Case "2"
                e.Graphics.DrawString("N ° de facture:" & variable_num_fact, fuente_agrande, Brushes.Black, 10, 35)
            Case "3"
                e.Graphics.DrawString("Invoice Number:" & variable_num_fact, fuente_agrande, Brushes.Black, 10, 35)
            Case Else
                e.Graphics.DrawString("Factura Nº:" & variable_num_fact, fuente_agrande, Brushes.Black, 10, 35)
        End Select
        distancia += fuente_agrande.GetHeight(e.Graphics)
        distancia += fue_cofra
        Select Case My.Settings.idioma
            Case "1"
                ' The second header line joins the store name from Form1 with this terminal's
                ' number. Store "Centro" on terminal "3" prints "Centro - TPV Nº 3".
                e.Graphics.DrawString(Form1.Local.Text & " - TPV Nº " & Ntpv.Text, fuente_descri, Brushes.Black, 10, 50)
            Case "2"
                e.Graphics.DrawString(Form1.Local.Text & " - POS: " & Ntpv.Text, fuente_descri, Brushes.Black, 10, 50)
            Case "3"
                e.Graphics.DrawString(Form1.Local.Text & "- POS No." & Ntpv.Text, fuente_descri, Brushes.Black, 10, 50)
            Case Else
                e.Graphics.DrawString(Form1.Local.Text & " - TPV Nº " & Ntpv.Text, fuente_descri, Brushes.Black, 10, 50)
        End Select
        distancia += fue_cofra
        ' The timestamp is the moment of printing, formatted by the current culture. It is not a
        ' date stored with the invoice.
        e.Graphics.DrawString(Now.ToString, fuente_descri, Brushes.Black, 10, 65)
        distancia += fue_cofra
        ' The issuer block prints name, tax id, phone and address from this form's controls, 15
        ' units apart down the left column. It ends at 125 so the table line at 140 fits below it.
        e.Graphics.DrawString(nempresa.Text, fuente_descri, Brushes.Black, 10, 80)
        distancia += fue_cofra
        e.Graphics.DrawString(nif.Text, fuente_descri, Brushes.Black, 10, 95)
        distancia += fue_cofra
        e.Graphics.DrawString(telefono.Text, fuente_descri, Brushes.Black, 10, 110)
        distancia += fue_cofra
        e.Graphics.DrawString(direccion.Text, fuente_descri, Brushes.Black, 10, 125)
        distancia += fue_cofra
        Select Case My.Settings.idioma
            Case "1"
                ' The client block sits in a right column at x 300, at the same heights as the
                ' issuer block. When ncli holds the placeholder for no client, only the label
                ' prints.
                e.Graphics.DrawString("Cliente: ", fuente_descri, Brushes.Black, 300, 80)
                distancia += fue_cofra
                ' The placeholder checked depends on the language: "Ninguno" here, "Aucun" for
                ' French and "None" for English. ncli must hold the text for the active language
                ' for the client details to be skipped.
                If ncli.Text = "Ninguno" Then

                Else
                    ' Name and surname are joined by a space, then the id and address follow. All
                    ' come from the invoice form rather than from ncli.
                    e.Graphics.DrawString(factura.N_CLI.Text & " " & factura.APE_CLI.Text, fuente_descri, Brushes.Black, 300, 95)
                    distancia += fue_cofra

                    e.Graphics.DrawString(factura.DNI_CLI.Text, fuente_descri, Brushes.Black, 300, 110)
                    distancia += fue_cofra

                    e.Graphics.DrawString(factura.DIRECC_CLI.Text, fuente_descri, Brushes.Black, 300, 125)
                End If
            Case "2"
                e.Graphics.DrawString("Client: ", fuente_descri, Brushes.Black, 300, 80)
                distancia += fue_cofra
                If ncli.Text = "Aucun" Then

                Else

                    e.Graphics.DrawString(factura.N_CLI.Text & " " & factura.APE_CLI.Text, fuente_descri, Brushes.Black, 300, 95)
                    distancia += fue_cofra
                    e.Graphics.DrawString(factura.DNI_CLI.Text, fuente_descri, Brushes.Black, 300, 110)
                    distancia += fue_cofra
                    e.Graphics.DrawString(factura.DIRECC_CLI.Text, fuente_descri, Brushes.Black, 300, 125)
                End If
            Case "3"
                e.Graphics.DrawString("Customer", fuente_descri, Brushes.Black, 300, 80)
                distancia += fue_cofra
                If ncli.Text = "None" Then

                Else

                    e.Graphics.DrawString(factura.N_CLI.Text & " " & factura.APE_CLI.Text, fuente_descri, Brushes.Black, 300, 95)
                    distancia += fue_cofra

                    e.Graphics.DrawString(factura.DNI_CLI.Text, fuente_descri, Brushes.Black, 300, 110)
                    distancia += fue_cofra

                    e.Graphics.DrawString(factura.DIRECC_CLI.Text, fuente_descri, Brushes.Black, 300, 125)

                End If
            Case Else
                e.Graphics.DrawString("Cliente: ", fuente_descri, Brushes.Black, 300, 80)
                distancia += fue_cofra
                If ncli.Text = "Ninguno" Then

                Else
                    e.Graphics.DrawString(factura.N_CLI.Text & " " & factura.APE_CLI.Text, fuente_descri, Brushes.Black, 300, 95)
                    distancia += fue_cofra
                    e.Graphics.DrawString(factura.DNI_CLI.Text, fuente_descri, Brushes.Black, 300, 110)
                    distancia += fue_cofra
                    e.Graphics.DrawString(factura.DIRECC_CLI.Text, fuente_descri, Brushes.Black, 300, 125)
                End If
        End Select
        distancia += fue_cofra
        Select Case My.Settings.idioma
            Case "1"
                ' Dining room and table come from the invoice form, joined by a slash: room "2"
                ' and table "14" print "Mesa: 2/14".
                e.Graphics.DrawString("Mesa: " & factura.comedor.Text & "/" & factura.mesa.Text, fuente_descri, Brushes.Black, 10, 140)

            Case "2"
                e.Graphics.DrawString("Table: " & factura.comedor.Text & "/" & factura.mesa.Text, fuente_descri, Brushes.Black, 10, 140)
            Case "3"
                e.Graphics.DrawString("Table:" & factura.comedor.Text & "/" & factura.mesa.Text, fuente_descri, Brushes.Black, 10, 140)
            Case Else
                e.Graphics.DrawString("Mesa: " & factura.comedor.Text & "/" & factura.mesa.Text, fuente_descri, Brushes.Black, 10, 140)
        End Select
        ' posicion_y tracks where the next group header goes and posy_importe where the next item
        ' row goes. The first group starts at 155, just below the table line at 140.
        posy_importe = 195
        posicion_y = 155
        ' The group query runs on Form1.dbCon. Closing it first means Open never runs on an
        ' already open connection. If it is Nothing or fails to open, the exception is caught and
        ' Form1.Conexion() is called instead.
        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open()
        Catch
            Form1.Conexion()

        End Try


        With Me
            ' Every row of GRUPO becomes one section of the invoice. Sections follow the order the
            ' server returns rows in, since the query has no ORDER BY.
            tabla = "GRUPO"
        End With
        Dim cmd As New MySqlCommand()
        Dim cmd1 As New MySqlCommand()
        Dim reader As MySqlDataReader
        Dim reader1 As MySqlDataReader
        cmd.Connection = Form1.dbCon
        'Si no quiero poner todos los campos podemos poner * para que coja todos
        cmd.CommandText = "SELECT * FROM " & tabla & ";"
        cmd.CommandType = CommandType.Text
        ' This reader stays open on dbCon while each group's items are read. That is why the items
        ' use a second connection, dbCon2: a MySQL connection carries only one open reader at a
        ' time.
        reader = cmd.ExecuteReader()
        Dim Importe_Grupo As Double
        Dim dato As Integer
        Dim tabla_id, tabla_lin As String
        ' Each group prints its header with description and column titles, a rule, its item rows,
        ' then its subtotal. A group with no items still prints its header and a subtotal of 0,00.
        While reader.Read()
            distancia += fue_cofra
            e.Graphics.DrawString(reader("descripcion"), fuente_descri, Brushes.Black, 10, posicion_y)
            Select Case My.Settings.idioma
                Case "1"
                    ' Column titles sit at x 320, 380 and 440. The figures below are aligned near
                    ' them by the position tables further down.
                    e.Graphics.DrawString("Cant", fuente_descri, Brushes.Black, 320, posicion_y)
                    e.Graphics.DrawString("Unidad", fuente_descri, Brushes.Black, 380, posicion_y)
                    e.Graphics.DrawString("Importe", fuente_descri, Brushes.Black, 440, posicion_y)
                Case "2"
                    e.Graphics.DrawString("Quantité", fuente_descri, Brushes.Black, 320, posicion_y)
                    e.Graphics.DrawString("Unité", fuente_descri, Brushes.Black, 380, posicion_y)
                    e.Graphics.DrawString("Montant", fuente_descri, Brushes.Black, 440, posicion_y)
                Case "3"
                    e.Graphics.DrawString("Qty", fuente_descri, Brushes.Black, 320, posicion_y)
                    e.Graphics.DrawString("Unity", fuente_descri, Brushes.Black, 380, posicion_y)
                    e.Graphics.DrawString("Amount", fuente_descri, Brushes.Black, 440, posicion_y)
                Case Else
                    e.Graphics.DrawString("Cant", fuente_descri, Brushes.Black, 320, posicion_y)
                    e.Graphics.DrawString("Unidad", fuente_descri, Brushes.Black, 380, posicion_y)
                    e.Graphics.DrawString("Importe", fuente_descri, Brushes.Black, 440, posicion_y)
            End Select

            ' The rule is drawn 20 below the header across x 10 to 560, and the first item row 5
            ' below it.
            posicion_y = posicion_y + 20
            e.Graphics.DrawLine(Pens.Black, 10, posicion_y, 560, posicion_y)
            posy_importe = posicion_y + 5
            Dim fechas_h As String
            fechas_h = Format((Now.Date), "yyyy/MM/dd")
            Select Case Form1.conn.Text
                Case "1"
                    tabla = "L_TICKETS_APAR"
                Case "2"
                    tabla = "L_TICKETS_APAR"
            End Select
            ' Items of a ticket still in progress live in a per-ticket table named from terminal,
            ' session and ticket. Terminal "1", session "7" and ticket "42" give
            ' temp_linea_1_7_42. The name is concatenated into the SQL, while the group id goes in
            ' as a parameter.
            tabla_lin = "temp_linea_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text
            Dim cmd2 As New MySqlCommand()
            Dim cmd3 As New MySqlCommand()
            Dim reader2 As MySqlDataReader
            ' dbCon2 is closed and reopened for each group, and closed at the end.
            If Form1.dbCon2 Is Nothing = False Then
                Form1.dbCon2.Close()
            End If
            Form1.dbCon2.Open()
            cmd2.Connection = Form1.dbCon2
            ' tipo picks the source of the lines. "N" reads the open ticket's temporary table,
            ' with columns articulo, cant and importe. "R" reads saved lines from L_TICKETS for
            ' the ticket id in ultitick, with Desc_art, num_art and total_importe. Both filter by
            ' the current group's id.
            Select Case alta_FACTURAS_A_CLIENTES_TPV.tipo.Text
                Case "N"
                    cmd2.CommandText = "SELECT * FROM " & tabla_lin & " where GRUPO = @grupo;"
                    cmd2.Parameters.AddWithValue("@grupo", reader("id").ToString())
                Case "R"
                    cmd2.CommandText = "SELECT ID,Desc_art,num_art,total_importe FROM L_TICKETS where (n_ticket = @ticket) and ( GRUPO = @grupo);"
                    cmd2.Parameters.AddWithValue("@ticket", ultitick.id_t.Text)
                    cmd2.Parameters.AddWithValue("@grupo", reader("id").ToString())
            End Select

            cmd2.CommandType = CommandType.Text
            reader2 = cmd2.ExecuteReader()

            ' Each item row is drawn at posy_importe, which then moves down 15. The description
            ' goes at x 10 and the quantity at 340; the unit price and amount are aligned by their
            ' length.
            While reader2.Read()
                Select Case alta_FACTURAS_A_CLIENTES_TPV.tipo.Text
                    Case "N"
                        ' An empty quantity marks a line without its own count, drawn with a "-> "
                        ' prefix. Mid keeps the first 30 characters of the prefixed text, so such
                        ' a line shows at most 27 characters of description.
                        If reader2("CANT") = "" Then

                            e.Graphics.DrawString(Mid("-> " & reader2("articulo"), 1, 30), fuente_descri, Brushes.Black, 10, posy_importe)
                        Else
                            e.Graphics.DrawString(Mid(reader2("articulo"), 1, 30), fuente_descri, Brushes.Black, 10, posy_importe)
                        End If

                        e.Graphics.DrawString(reader2("cant"), fuente_descri, Brushes.Black, 340, posy_importe)
                        posx_impo = 445
                        ' importe is the row's amount as text. It is padded to two decimals below
                        ' for display, while the subtotal uses its numeric value.
                        importe = reader2("importe")

                        ' The group subtotal adds each amount rounded to 2 decimals after CDbl
                        ' parses it in the current culture. Amounts 3,456 and 2,344 contribute
                        ' 3,46 and 2,34, for 5,80.
                        Importe_Grupo = Importe_Grupo + Math.Round(CDbl(importe), 2)
                        long_importe_percent = 0
                        Dim ver_c, ver_c1, ver_c4, ver_c5 As String
                        Dim ver_c2 As Integer
                        Dim long_irpf_percent As Integer
                        Dim x1 As Boolean
                        Dim total_porcen_c2 As String
                        'longitud del importe
                        long_importe_percent = Len(Int(importe))
                        ver_c2 = 0
                        x1 = False
                        ver_c5 = ""
                        total_porcen_c2 = ""
                        For long_irpf_percent = 1 To long_importe_percent ''tenemos la longitud we
                            ver_c5 = Mid(importe, long_irpf_percent, 1)

                            If ver_c5 = "," Or x1 Then
                                If ver_c5 <> "" And ver_c5 <> " " Then

                                    ver_c2 = ver_c2 + 1

                                    x1 = True
                                    total_porcen_c2 = total_porcen_c2 & ver_c5
                                Else
                                End If
                            Else
                            End If
                        Next
                        ' A count of 2 (comma plus one digit) adds one zero, so "7,5" becomes
                        ' "7,50". A count of 1 (a trailing comma) adds "00". A count of 3 or more
                        ' leaves the text unchanged.
                        If ver_c2 = 2 Then
                            importe = importe & "0"

                        End If
                        If ver_c2 = 1 Then
                            importe = importe & "00"

                        End If
                        If ver_c2 = 0 Then
                            importe = importe & ",00"

                        End If

                        If CStr(reader2("cant")) <> "" AndAlso CDbl(reader2("cant")) <> 0 Then
                            ' The unit price is the amount divided by the quantity, rounded to 2
                            ' decimals, so 10 / 3 gives 3,33. A quantity of 0 gets none.
                            Dim imp As String = Math.Round(CDbl(importe) / CDbl(reader2("cant")), 2)
                            '-------------------------------------------------------
                            long_importe_percent = 0
                            long_irpf_percent = 0
                            'longitud del importe
                            long_importe_percent = Len(Int(imp))
                            ver_c2 = 0
                            x1 = False
                            ver_c5 = ""
                            total_porcen_c2 = ""
                            For long_irpf_percent = 1 To long_importe_percent ''tenemos la longitud we
                                ver_c5 = Mid(imp, long_irpf_percent, 1)

                                If ver_c5 = "," Or x1 Then
                                    If ver_c5 <> "" And ver_c5 <> " " Then

                                        ver_c2 = ver_c2 + 1

                                        x1 = True
                                        total_porcen_c2 = total_porcen_c2 & ver_c5
                                    Else
                                    End If
                                Else
                                End If
                            Next

                            If ver_c2 = 2 Then
                                imp = imp & "0"

                            End If
                            If ver_c2 = 1 Then
                                imp = imp & "00"

                            End If
                            If ver_c2 = 0 Then
                                imp = imp & ",00"

                            End If

                            ' Right-aligns the unit price by character count, about 6 units
                            ' further left for each extra character: "5,00" (4) goes at 393 and
                            ' "12,50" (5) at 387. A length outside 4 to 8 goes at 370.
                            Select Case Len(imp)
                                Case 4
                                    long_cantidad = 393
                                Case 5
                                    long_cantidad = 387
                                Case 6
                                    long_cantidad = 380
                                Case 7
                                    long_cantidad = 375
                                Case 8
                                    long_cantidad = 370
                                Case Else
                                    long_cantidad = 370
                            End Select
                            e.Graphics.DrawString(imp, fuente_descri, Brushes.Black, long_cantidad, posy_importe)

                            '-----------------------------------------------------------
                        End If

                        'longitud del importe -----------------------------------------------------------------------------------------
                        Select Case Len(importe)
                            Case 4
                                posx_impo = 468
                            Case 5
                                posx_impo = 462
                            Case 6
                                posx_impo = 455
                            Case 7
                                posx_impo = 450
                            Case 8
                                posx_impo = 445
                        End Select
                        e.Graphics.DrawString(importe, fuente_descri, Brushes.Black, posx_impo, posy_importe)
                        '---------fin de longitud de importe-----------------------------------------------------------------------------
                        posy_importe = posy_importe + 15
                    Case "R"

                        ' Saved lines use the same layout as "N". An empty Num_art gets the "-> "
                        ' prefix, and Num_art is printed in the quantity column.
                        If reader2("Num_art") = "" Then

                            e.Graphics.DrawString(Mid("-> " & reader2("desc_Art"), 1, 30), fuente_descri, Brushes.Black, 10, posy_importe)
                        Else
                            e.Graphics.DrawString(Mid(reader2("desc_Art"), 1, 30), fuente_descri, Brushes.Black, 10, posy_importe)
                        End If

                        e.Graphics.DrawString(reader2("Num_art"), fuente_descri, Brushes.Black, 340, posy_importe)
                        posx_impo = 445
                        ' total_importe is the line's amount. It feeds the subtotal and is padded
                        ' and positioned exactly like importe in the "N" branch.
                        importe = reader2("total_importe")

                        Importe_Grupo = Importe_Grupo + Math.Round(CDbl(importe), 2)
                        long_importe_percent = 0
                        Dim ver_c5 As String
                        Dim long_irpf_percent, ver_c2 As Integer
                        long_irpf_percent = 0
                        Dim x1 As Boolean
                        Dim total_porcen_c2 As String
                        'longitud del importe
                        long_importe_percent = Len(Int(importe))
                        ver_c2 = 0
                        x1 = False
                        ver_c5 = ""
                        total_porcen_c2 = ""
                        ' The unit price is printed only when num_art is neither empty nor "0",
                        ' which keeps the division below from running on a zero quantity.
                        Select Case CStr(reader2("num_art"))
                            Case "", "0"

                            Case Else
                                ' This uses the same rounding as the "N" branch: an amount of 300
                                ' over 2 units gives 150, which the scan pads to 150,00 and the
                                ' table places at 380.
                                Dim imp As String = Math.Round(CDbl(importe) / CDbl(reader2("Num_art")), 2)
                                '-------------------------------------------------------
                                Dim long_imp_percent, long_imp_pos, imp_c2 As Integer
                                Dim imp_x1 As Boolean
                                Dim imp_c5, imp_total As String
                                long_imp_percent = 0
                                long_imp_pos = 0
                                'longitud del importe
                                long_imp_percent = Len(Int(imp))
                                imp_c2 = 0
                                imp_x1 = False
                                imp_c5 = ""
                                imp_total = ""
                                For long_imp_pos = 1 To long_imp_percent ''tenemos la longitud we
                                    imp_c5 = Mid(imp, long_imp_pos, 1)

                                    If imp_c5 = "," Or imp_x1 Then
                                        If imp_c5 <> "" And imp_c5 <> " " Then

                                            imp_c2 = imp_c2 + 1

                                            imp_x1 = True
                                            imp_total = imp_total & imp_c5
                                        Else
                                        End If
                                    Else
                                    End If
                                Next

                                If imp_c2 = 2 Then
                                    imp = imp & "0"

                                End If
                                If imp_c2 = 1 Then
                                    imp = imp & "00"

                                End If
                                If imp_c2 = 0 Then
                                    imp = imp & ",00"

                                End If

                                Select Case Len(imp)
                                    Case 4
                                        long_cantidad = 393
                                    Case 5
                                        long_cantidad = 387
                                    Case 6
                                        long_cantidad = 380
                                    Case 7
                                        long_cantidad = 375
                                    Case 8
                                        long_cantidad = 370
                                    Case Else
                                        long_cantidad = 370
                                End Select
                                e.Graphics.DrawString(imp, fuente_descri, Brushes.Black, long_cantidad, posy_importe)

                                '-----------------------------------------------------------
                        End Select

                        'longitud del importe -----------------------------------------------------------------------------------------

                        For long_irpf_percent = 1 To long_importe_percent ''tenemos la longitud we
                            ver_c5 = Mid(importe, long_irpf_percent, 1)

                            If ver_c5 = "," Or x1 Then
                                If ver_c5 <> "" And ver_c5 <> " " Then

                                    ver_c2 = ver_c2 + 1

                                    x1 = True
                                    total_porcen_c2 = total_porcen_c2 & ver_c5
                                Else
                                End If
                            Else
                            End If
                        Next
                        If ver_c2 = 2 Then
                            importe = importe & "0"

                        End If
                        If ver_c2 = 1 Then
                            importe = importe & "00"

                        End If
                        If ver_c2 = 0 Then
                            importe = importe & ",00"

                        End If
                        ' This is the same x table as the amount column of the "N" branch.
                        Select Case Len(importe)
                            Case 4
                                posx_impo = 468
                            Case 5
                                posx_impo = 462
                            Case 6
                                posx_impo = 455
                            Case 7
                                posx_impo = 450
                            Case 8
                                posx_impo = 445
                        End Select
                        e.Graphics.DrawString(importe, fuente_descri, Brushes.Black, posx_impo, posy_importe)
                        '---------fin de longitud de importe-----------------------------------------------------------------------------
                        posy_importe = posy_importe + 15
                End Select
            End While
            ' reader2 must be closed before the next group, because dbCon2 is closed, reopened and
            ' given a new command for each group.
            reader2.Close()
            reader2 = Nothing
            ' The subtotal text comes from CStr of a Double rounded to two decimals, so its decimal
            ' separator follows the current culture. The padding scan only recognizes a comma.
            Dim texto_grupo As String = CStr(Math.Round(Importe_Grupo, 2))
            Dim XDP5, long_dec5 As String
            Dim XDEC5 As Boolean
            Dim long_enter5, to_dec5 As Integer
            XDEC5 = False
            long_dec5 = ""
            long_enter5 = 0
            to_dec5 = 0
            XDP5 = ""
            ' The subtotal text goes through the same padding scan, so a whole subtotal such as 15
            ' gets ",00" and prints 15,00.
            long_enter5 = Len(Int(texto_grupo)) ' ponemos la longitud del numero	
            For dato = 1 To long_enter5 ' hace el bucle hasta encontrar la coma

                long_dec5 = Mid(texto_grupo, dato, 1)
                If long_dec5 = "," Or XDEC5 Then
                    If long_dec5 <> "" And long_dec5 <> " " Then
                        to_dec5 = to_dec5 + 1	 'suma cada numero mas
                        XDEC5 = True	' activa la variable para que siga
                        XDP5 = XDP5 & long_dec5
                    Else
                    End If
                Else
                End If

            Next

            If to_dec5 = 2 Then
                texto_grupo = texto_grupo & "0"
            End If
            If to_dec5 = 1 Then
                texto_grupo = texto_grupo & "00"
            End If
            If to_dec5 = 0 Then
                texto_grupo = texto_grupo & ",00"
            End If
            ' The subtotal line is drawn at x 60, at the height the row after the group's last
            ' item would take. It carries the group description and the currency symbol from
            ' Form1.
            e.Graphics.DrawString("Sub Total " & reader("descripcion") & " = " & texto_grupo & " " & Form1.simbolo_moneda.Text, fuente_descri, Brushes.Black, 60, posy_importe)
            ' Resetting the sum keeps each group's subtotal separate. Without it, each subtotal
            ' would include every group before it.
            Importe_Grupo = 0
            ' The next group header starts 20 below the subtotal line.
            posicion_y = posy_importe + 20

        End While

        ' With all groups drawn, dbCon's reader is closed; the connection itself stays open.
        reader.Close()

        ' The totals start at y 635 at the earliest, and below the last item line otherwise.
        posicion_y = Math.Max(620, posicion_y)
        posicion_y = posicion_y + 15
        ' A discount of "--" is written back to the dto control as "0" so CDbl below can parse it.
        ' The change stays on the form after printing.
        If dto.Text = "--" Then
            dto.Text = "0"
        End If
        '-----------subtotal y dto
        If CDbl(dto.Text) > CDbl(ndto.Text) And ndto.Text <> "0" Then
            ndto.Text = dto.Text
        End If

        ' The discount line prints only when ndto is not exactly "0". The text goes out as typed,
        ' followed by %.
        If ndto.Text <> "0" Then
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("Dto: " & ndto.Text & "%", fuente_descri, Brushes.Black, 10, posicion_y)
                Case "2"
                    e.Graphics.DrawString("Rabais: " & ndto.Text & "%", fuente_descri, Brushes.Black, 10, posicion_y)
                Case "3"
                    e.Graphics.DrawString("Discount: " & ndto.Text & "%", fuente_descri, Brushes.Black, 10, posicion_y)
                Case Else
                    e.Graphics.DrawString("Dto: " & ndto.Text & "%", fuente_descri, Brushes.Black, 10, posicion_y)
            End Select

            posicion_y = posicion_y + 15
        End If
        ' Up to four tax bands follow, each with its own base, rate and tax amount from the
        ' invoice form. A band prints two lines, base then tax, only when its base text is neither
        ' empty nor exactly "0", so "0,00" still prints. Bands are checked independently, so band
        ' 3 can print while band 2 is skipped.
        If factura.base_i.Text <> "" And factura.base_i.Text <> "0" Then
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("Base Imponible: " & factura.base_i.Text & " " & Form1.simbolo_moneda.Text, fuente_descri, Brushes.Black, 10, posicion_y)
                Case "2"
                    e.Graphics.DrawString("Base fiscale: " & factura.base_i.Text & " " & Form1.simbolo_moneda.Text, fuente_descri, Brushes.Black, 10, posicion_y)
                Case "3"
                    e.Graphics.DrawString("Taxable: " & factura.base_i.Text & " " & Form1.simbolo_moneda.Text, fuente_descri, Brushes.Black, 10, posicion_y)
                Case Else
                    e.Graphics.DrawString("Base Imponible: " & factura.base_i.Text & " " & Form1.simbolo_moneda.Text, fuente_descri, Brushes.Black, 10, posicion_y)
            End Select

            posicion_y = posicion_y + 15
            Select Case My.Settings.idioma
                Case "1"
                    ' Rate and tax amount print as stored in the form: rate "21" and tax "4,20"
                    ' give "Iva (21 %): 4,20" followed by the currency symbol.
                    e.Graphics.DrawString("Iva (" & factura.iva.Text & " %): " & factura.imp_iva.Text & " " & Form1.simbolo_moneda.Text, fuente_descri, Brushes.Black, 10, posicion_y)
                Case "2"
                    e.Graphics.DrawString("Impôt (" & factura.iva.Text & " %): " & factura.imp_iva.Text & " " & Form1.simbolo_moneda.Text, fuente_descri, Brushes.Black, 10, posicion_y)
                Case "3"
                    e.Graphics.DrawString("VAT (" & factura.iva.Text & " %): " & factura.imp_iva.Text & " " & Form1.simbolo_moneda.Text, fuente_descri, Brushes.Black, 10, posicion_y)
                Case Else
                    e.Graphics.DrawString("Iva (" & factura.iva.Text & " %): " & factura.imp_iva.Text & " " & Form1.simbolo_moneda.Text, fuente_descri, Brushes.Black, 10, posicion_y)
            End Select

            posicion_y = posicion_y + 15
        End If
        ' The second band has the same two-line layout as the first, from base_i2, iva2 and
        ' imp_iva2.
        If factura.base_i2.Text <> "" And factura.base_i2.Text <> "0" Then
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("Base Imponible : " & factura.base_i2.Text & " " & Form1.simbolo_moneda.Text, fuente_descri, Brushes.Black, 10, posicion_y)
                Case "2"
                    e.Graphics.DrawString("Base fiscale: " & factura.base_i2.Text & " " & Form1.simbolo_moneda.Text, fuente_descri, Brushes.Black, 10, posicion_y)
                Case "3"
                    e.Graphics.DrawString("Taxable: " & factura.base_i2.Text & " " & Form1.simbolo_moneda.Text, fuente_descri, Brushes.Black, 10, posicion_y)
                Case Else
                    e.Graphics.DrawString("Base Imponible: " & factura.base_i2.Text & " " & Form1.simbolo_moneda.Text, fuente_descri, Brushes.Black, 10, posicion_y)
            End Select

            posicion_y = posicion_y + 15
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("Iva (" & factura.iva2.Text & " %): " & factura.imp_iva2.Text & " " & Form1.simbolo_moneda.Text, fuente_descri, Brushes.Black, 10, posicion_y)
                Case "2"
                    e.Graphics.DrawString("Impôt (" & factura.iva2.Text & " %): " & factura.imp_iva2.Text & " " & Form1.simbolo_moneda.Text, fuente_descri, Brushes.Black, 10, posicion_y)
                Case "3"
                    e.Graphics.DrawString("VAT (" & factura.iva2.Text & " %): " & factura.imp_iva2.Text & " " & Form1.simbolo_moneda.Text, fuente_descri, Brushes.Black, 10, posicion_y)
                Case Else
                    e.Graphics.DrawString("Iva (" & factura.iva2.Text & " %): " & factura.imp_iva2.Text & " " & Form1.simbolo_moneda.Text, fuente_descri, Brushes.Black, 10, posicion_y)
            End Select

            posicion_y = posicion_y + 15
        End If

        ' The third band reads base_i3, iva3 and imp_iva3, with the same rule for skipping an
        ' empty or "0" base.
        If factura.base_i3.Text <> "" And factura.base_i3.Text <> "0" Then
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("Base Imponible : " & factura.base_i3.Text & " " & Form1.simbolo_moneda.Text, fuente_descri, Brushes.Black, 10, posicion_y)
                Case "2"
                    e.Graphics.DrawString("Base fiscale: " & factura.base_i3.Text & " " & Form1.simbolo_moneda.Text, fuente_descri, Brushes.Black, 10, posicion_y)
                Case "3"
                    e.Graphics.DrawString("Taxable: " & factura.base_i3.Text & " " & Form1.simbolo_moneda.Text, fuente_descri, Brushes.Black, 10, posicion_y)
                Case Else
                    e.Graphics.DrawString("Base Imponible: " & factura.base_i3.Text & " " & Form1.simbolo_moneda.Text, fuente_descri, Brushes.Black, 10, posicion_y)
            End Select

            posicion_y = posicion_y + 15
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("Iva (" & factura.iva3.Text & " %): " & factura.imp_iva3.Text & " " & Form1.simbolo_moneda.Text, fuente_descri, Brushes.Black, 10, posicion_y)
                Case "2"
                    e.Graphics.DrawString("Impôt (" & factura.iva3.Text & " %): " & factura.imp_iva3.Text & " " & Form1.simbolo_moneda.Text, fuente_descri, Brushes.Black, 10, posicion_y)
                Case "3"
                    e.Graphics.DrawString("VAT (" & factura.iva3.Text & " %): " & factura.imp_iva3.Text & " " & Form1.simbolo_moneda.Text, fuente_descri, Brushes.Black, 10, posicion_y)
                Case Else
                    e.Graphics.DrawString("Iva (" & factura.iva3.Text & " %): " & factura.imp_iva3.Text & " " & Form1.simbolo_moneda.Text, fuente_descri, Brushes.Black, 10, posicion_y)
            End Select

            posicion_y = posicion_y + 15
        End If

        ' The fourth band reads base_i4, iva4 and imp_iva4, and moves posicion_y down 15 per
        ' printed line like the others.
        If factura.base_i4.Text <> "" And factura.base_i4.Text <> "0" Then
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("Base Imponible : " & factura.base_i4.Text & " " & Form1.simbolo_moneda.Text, fuente_descri, Brushes.Black, 10, posicion_y)
                Case "2"
                    e.Graphics.DrawString("Base fiscale: " & factura.base_i4.Text & " " & Form1.simbolo_moneda.Text, fuente_descri, Brushes.Black, 10, posicion_y)
                Case "3"
                    e.Graphics.DrawString("Taxable: " & factura.base_i4.Text & " " & Form1.simbolo_moneda.Text, fuente_descri, Brushes.Black, 10, posicion_y)
                Case Else
                    e.Graphics.DrawString("Base Imponible: " & factura.base_i4.Text & " " & Form1.simbolo_moneda.Text, fuente_descri, Brushes.Black, 10, posicion_y)
            End Select

            posicion_y = posicion_y + 15
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("Iva (" & factura.iva4.Text & " %): " & factura.imp_iva4.Text & " " & Form1.simbolo_moneda.Text, fuente_descri, Brushes.Black, 10, posicion_y)
                Case "2"
                    e.Graphics.DrawString("Impôt (" & factura.iva4.Text & " %): " & factura.imp_iva4.Text & " " & Form1.simbolo_moneda.Text, fuente_descri, Brushes.Black, 10, posicion_y)
                Case "3"
                    e.Graphics.DrawString("VAT (" & factura.iva4.Text & " %): " & factura.imp_iva4.Text & " " & Form1.simbolo_moneda.Text, fuente_descri, Brushes.Black, 10, posicion_y)
                Case Else
                    e.Graphics.DrawString("Iva (" & factura.iva4.Text & " %): " & factura.imp_iva4.Text & " " & Form1.simbolo_moneda.Text, fuente_descri, Brushes.Black, 10, posicion_y)
            End Select

            posicion_y = posicion_y + 15
        End If
        ' One blank row separates the tax lines from the total.
        posicion_y = posicion_y + 15

        Dim vvv As String
        ' The total is padded like the other figures, but points are first turned into commas, so
        ' a total written as 25.5 is handled as 25,5.
        vvv = factura.total.Text
        'To decimals
        Dim cont5 = 0, longl5 As Integer
        Dim digito5, deci5 As String
        Dim xdef5 As Boolean
        Dim parte_deci5 As Integer
        digito5 = ""
        parte_deci5 = 0
        xdef5 = False
        deci5 = ""
        longl5 = 0
        longl5 = Len(Int(vvv))
        vvv = Replace(vvv, ".", ",")
        For cont5 = 1 To longl5
            digito5 = Mid(vvv, cont5, 1)
            If digito5 = "," Or xdef5 Then
                If digito5 <> "" And digito5 <> " " Then
                    parte_deci5 = parte_deci5 + 1
                    xdef5 = True
                    deci5 = deci5 & digito5
                End If
            End If
        Next
        If parte_deci5 = 2 Then
            vvv = vvv & "0"
        End If
        If parte_deci5 = 1 Then
            vvv = vvv & "00"
        End If
        ' A total with no separator at all, such as 25, becomes 25,00.
        If parte_deci5 = 0 Then
            vvv = vvv & ",00"
        End If

        'Fin poner decimales

        Select Case My.Settings.idioma
            Case "1"
                ' Besides the invoice number, the total is the only text drawn in the 9pt bold
                ' font.
                e.Graphics.DrawString("TOTAL IMPORTE: " & vvv & " " & Form1.simbolo_moneda.Text, fuente_agrande, Brushes.Black, 10, posicion_y)
            Case "2"
                e.Graphics.DrawString("MONTANT TOTAL: " & vvv & " " & Form1.simbolo_moneda.Text, fuente_agrande, Brushes.Black, 10, posicion_y)
            Case "3"
                e.Graphics.DrawString("TOTAL AMOUNT: " & vvv & " " & Form1.simbolo_moneda.Text, fuente_agrande, Brushes.Black, 10, posicion_y)
            Case Else
                e.Graphics.DrawString("TOTAL IMPORTE: " & vvv & " " & Form1.simbolo_moneda.Text, fuente_agrande, Brushes.Black, 10, posicion_y)
        End Select

        posicion_y = posicion_y + 15
        ' Bank details from the EMPRESA form print only when the Impri_n_cuenta setting is "1".
        ' The five fields are joined with single spaces in the order shown.
        If My.Settings.Impri_n_cuenta = "1" Then
            e.Graphics.DrawString(EMPRESA.desc_banco.Text & " " & EMPRESA.entidad.Text & " " & EMPRESA.oficina.Text & " " & EMPRESA.dc.Text & " " & EMPRESA.ncuenta.Text, fuente_descri, Brushes.Black, 10, posicion_y)
            posicion_y = posicion_y + 15
        End If
        ' The footer shows a fixed "D-TPV " prefix with Form1's version text, then the company
        ' name from EMPRESA, both in 5pt.
        e.Graphics.DrawString("D-TPV " & Form1.ver.Text, fuente_letrapeque, Brushes.Black, 10, posicion_y)
        posicion_y = posicion_y + 15

        e.Graphics.DrawString(EMPRESA.nempresa.Text, fuente_ticket, Brushes.Black, 10, posicion_y)

        posicion_y = posicion_y + 10

        ' After a gap of 150 a single "." is drawn, the last mark placed on the page.
        posicion_y = posicion_y + 150
        e.Graphics.DrawString(".", fuente_ticket, Brushes.Black, 10, posicion_y)

        posicion_y = posicion_y + 10

        ' The invoice is always one page, since this handler never asks for another. The print job
        ' ends after this call.
        e.HasMorePages = False
        ' dbCon2, which was reopened for each group, is closed here; dbCon is left open.
        Form1.dbCon2.Close()
        factura = Nothing
        ' The four fonts created at the start are released. The brushes and pens used are shared
        ' system objects and are not disposed.
        fuente_descri.Dispose()
        fuente_letrapeque.Dispose()
        fuente_agrande.Dispose()
        fuente_ticket.Dispose()

    End Sub


End Class
