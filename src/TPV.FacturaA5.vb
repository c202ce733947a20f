' Draws a one-page A5 customer invoice from a print-page event. Header data comes from the invoice
' form `alta_FACTURAS_A_CLIENTES_TPV` and from this TPV form. The body loops over every row of the
' GRUPO table on `Form1.dbCon` and prints a header and a subtotal for each group. Inside that
' loop, a second query on `Form1.dbCon2` fetches the group's lines, so both connections are busy
' at the same time. The lines come from a per-ticket temporary table for type "N", or from
' `L_TICKETS` for type "R". Labels follow `My.Settings.idioma`, where "1", "2" and "3" pick
' Spanish, French and English, and any other value falls back to Spanish. Amounts are turned into
' text with a comma decimal separator, padded to two decimals by a repeated character scan, and
' right-aligned by choosing an X position from the text length.
Imports MySql.Data.MySqlClient

Partial Public Class TPV
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Handler for a `PrintPageEventArgs` page. It draws at mostly fixed coordinates rather than
    ''' from the margin bounds. It works because the `With` target gives the invoice fields (names
    ''' with a leading dot), while names without a dot (`Ntpv`, `nempresa`, `nif`, `ncli`, `ndto`,
    ''' `dto`) are controls on this TPV form.
    ''' </summary>
    Private Sub prt_PrintFactura_A5(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs)
        Dim pos_Y As Single = e.MarginBounds.Top
        Dim pos_X As Single = e.MarginBounds.Left
        Dim drawFont As New System.Drawing.Font("Arial", 8, System.Drawing.FontStyle.Regular)
        Dim drawFont2 As New System.Drawing.Font("Arial", 5, System.Drawing.FontStyle.Regular)
        ' Inside this block, a member written with a leading dot belongs to the invoice form;
        ' everything else resolves against TPV, `Form1` or `My.Settings`.
        With alta_FACTURAS_A_CLIENTES_TPV
            ' The invoice number printed is the series and the number joined by a slash, for
            ' example series "A" and number "25" give "A/25".
            Dim numfact As String = .serie_f.Text + "/" + .n_fact.Text
            Dim f_font As Font = drawFont
            Dim altofont As Single = drawFont.GetHeight(e.Graphics)
            Dim drawFont3 As New System.Drawing.Font("Arial", 9, System.Drawing.FontStyle.Bold)
            Dim drawFont4 As New System.Drawing.Font("Arial", 5, System.Drawing.FontStyle.Regular)
            ' The number is drawn in bold 9-point at (10,35). Every language branch uses the same
            ' position, so only the label text changes.
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("Factura Nº:" + numfact, drawFont3, Brushes.Black, 10, 35)
                Case "2"
                    e.Graphics.DrawString("Numéro de facture:" + numfact, drawFont3, Brushes.Black, 10, 35)
                Case "3"
                    e.Graphics.DrawString("Invoice Number:" + numfact, drawFont3, Brushes.Black, 10, 35)
                Case Else
                    e.Graphics.DrawString("Factura Nº:" + numfact, drawFont3, Brushes.Black, 10, 35)
            End Select
            pos_Y += drawFont3.GetHeight(e.Graphics)
            pos_Y += altofont
            Select Case My.Settings.idioma
                Case "1"
                    ' Shows the local name from `Form1` followed by this terminal's number, placed
                    ' 15 units below the invoice number.
                    e.Graphics.DrawString(Form1.Local.Text + " - TPV Nº " + Ntpv.Text, f_font, Brushes.Black, 10, 50)
                Case "2"
                    e.Graphics.DrawString(Form1.Local.Text + " - POS: " + Ntpv.Text, f_font, Brushes.Black, 10, 50)
                Case "3"
                    e.Graphics.DrawString(Form1.Local.Text + "- POS No." + Ntpv.Text, f_font, Brushes.Black, 10, 50)
                Case Else
                    e.Graphics.DrawString(Form1.Local.Text + " - TPV Nº " + Ntpv.Text, f_font, Brushes.Black, 10, 50)
            End Select
            pos_Y += altofont
            ' `Date.Now` is printed in the current culture's default format, so this is the print
            ' time, not a date stored with the invoice.
            e.Graphics.DrawString(Date.Now.ToString, f_font, Brushes.Black, 10, 65)
            pos_Y += altofont
            ' The issuer's company name, tax ID, phone and address stack at X 10, stepping 15
            ' units each, from Y 80 to Y 125.
            e.Graphics.DrawString(nempresa.Text, f_font, Brushes.Black, 10, 80)
            pos_Y += altofont
            e.Graphics.DrawString(nif.Text, f_font, Brushes.Black, 10, 95)
            pos_Y += altofont
            e.Graphics.DrawString(telefono.Text, f_font, Brushes.Black, 10, 110)
            pos_Y += altofont
            e.Graphics.DrawString(direccion.Text, f_font, Brushes.Black, 10, 125)
            pos_Y += altofont
            Select Case My.Settings.idioma
                Case "1"
                    ' The customer block sits in a second column at X 300, level with the issuer
                    ' data.
                    e.Graphics.DrawString("Cliente: ", f_font, Brushes.Black, 300, 80)
                Case "2"
                    e.Graphics.DrawString("Client: ", f_font, Brushes.Black, 300, 80)
                Case "3"
                    e.Graphics.DrawString("Customer: ", f_font, Brushes.Black, 300, 80)
                Case Else
                    e.Graphics.DrawString("Cliente: ", f_font, Brushes.Black, 300, 80)
            End Select
            pos_Y += altofont
            Select Case My.Settings.idioma
                Case "1"
                    ' The customer is skipped only when TPV's `ncli` holds the word for "none" in
                    ' the current language ("Ninguno", "Aucun" or "None"). A value in another
                    ' language does not match, so the block is still printed. The name, surname,
                    ' ID and address printed come from the invoice form, not from `ncli`.
                    If ncli.Text = "Ninguno" Then
                    Else
                        e.Graphics.DrawString(.N_CLI.Text + " " + .APE_CLI.Text, f_font, Brushes.Black, 300, 95)
                        pos_Y += altofont
                        e.Graphics.DrawString(.DNI_CLI.Text, f_font, Brushes.Black, 300, 110)
                        pos_Y += altofont
                        e.Graphics.DrawString(.DIRECC_CLI.Text, f_font, Brushes.Black, 300, 125)
                    End If
                    pos_Y += altofont
                    ' The dining room and table pair, such as "Mesa: 1/4", is printed at Y 140
                    ' whether or not a customer was shown.
                    e.Graphics.DrawString("Mesa: " + .comedor.Text + "/" + .mesa.Text, f_font, Brushes.Black, 10, 140)
                Case "2"
                    If ncli.Text = "Aucun" Then
                    Else
                        e.Graphics.DrawString(.N_CLI.Text + " " + .APE_CLI.Text, f_font, Brushes.Black, 300, 95)
                        pos_Y += altofont
                        e.Graphics.DrawString(.DNI_CLI.Text, f_font, Brushes.Black, 300, 110)
                        pos_Y += altofont
                        e.Graphics.DrawString(.DIRECC_CLI.Text, f_font, Brushes.Black, 300, 125)
                    End If
                    pos_Y += altofont
                    e.Graphics.DrawString("Table: " + .comedor.Text + "/" + .mesa.Text, f_font, Brushes.Black, 10, 140)
                Case "3"
                    If ncli.Text = "None" Then
                    Else
                        e.Graphics.DrawString(.N_CLI.Text + " " + .APE_CLI.Text, f_font, Brushes.Black, 300, 95)
                        pos_Y += altofont
                        e.Graphics.DrawString(.DNI_CLI.Text, f_font, Brushes.Black, 300, 110)
                        pos_Y += altofont
                        e.Graphics.DrawString(.DIRECC_CLI.Text, f_font, Brushes.Black, 300, 125)
                    End If
                    pos_Y += altofont
                    e.Graphics.DrawString("Table:" + .comedor.Text + "/" + .mesa.Text, f_font, Brushes.Black, 10, 140)
                Case Else
                    If ncli.Text = "Ninguno" Then
                    Else
                        e.Graphics.DrawString(.N_CLI.Text + " " + .APE_CLI.Text, f_font, Brushes.Black, 300, 95)
                        pos_Y += altofont
                        e.Graphics.DrawString(.DNI_CLI.Text, f_font, Brushes.Black, 300, 110)
                        pos_Y += altofont
                        e.Graphics.DrawString(.DIRECC_CLI.Text, f_font, Brushes.Black, 300, 125)
                    End If
                    pos_Y += altofont
                    e.Graphics.DrawString("Mesa: " + .comedor.Text + "/" + .mesa.Text, f_font, Brushes.Black, 10, 140)
            End Select
            ' `mun` holds the X position of the unit price. It is not reset for each row, so a
            ' price text whose length falls outside 4–8 is drawn at the previous row's position,
            ' or at 0 on the first row.
            Dim mun As Integer
            ' `total` is the running Y coordinate of the body. It is overwritten at the first
            ' group, then advances 15 per line and 20 between groups.
            Dim total As Integer = 195
            ' `pasador` is the Y of the next group header; 155 places the first header just below
            ' the table line at 140.
            Dim pasador As Integer = 155

            ' The variables below are counters and buffers for the decimal-padding scans. Each
            ' scan resets the ones it uses before it runs, because they are shared across rows and
            ' groups.
            Dim total1 As String
            Dim total_sin_cent As String
            Dim coma1 As Integer
            Dim cont1 As Integer
            Dim coma_sep1 As Boolean
            Dim texto_decimal1 As String


            Dim donde_buscar_insert As String
            Dim txtdecimal As String
            Dim cont_cent As Integer


            Dim coma As Integer
            Dim total_sin_cent2 As String
            Dim cont3 As Integer
            Dim coma_sep As Boolean
            Dim texto_decimal As String

            Dim TOTALTICKET As Double
            Dim decimalesfact As String

            Dim cont2_a As Integer
            Dim nombre As String

            Dim cont_letra As Integer
            Dim coma_iva As Integer
            Dim cont_sep As Boolean
            Dim letras As Integer
            Dim txtlargo2 As String

            Dim correcto As Boolean


            ' The main connection is closed and reopened so that printing starts with a fresh
            ' connection. If `Open` throws, `Form1.Conexion` is called instead to set the
            ' connection up.
            If Form1.dbCon IsNot Nothing Then
                Form1.dbCon.Close()
            End If
            Try
                Form1.dbCon.Open()
            Catch myerror As Exception
                Form1.Conexion()
            End Try
            Try
            Catch myerror As MySqlException
                MsgBox(myerror.Message.ToString)
                Form1.insertar_notificacion(" Error " + myerror.Message.ToString)
                Form1.gestion_de_error(myerror.Message.ToString)
                correcto = False
            End Try
            Dim sql As String
            Dim cmd As New MySqlCommand
            Dim cmd_2 As New MySqlCommand
            ' The table name is concatenated into the SQL text; GRUPO is read in its stored order
            ' with no `ORDER BY`.
            sql = "GRUPO"

            cmd.Connection = Form1.dbCon
            cmd.CommandText = "SELECT * FROM " + sql + ";"
            cmd.CommandType = CommandType.Text
            ' This reader stays open on `dbCon` until the outer loop ends. That is why each
            ' group's lines are queried through `dbCon2` instead of the same connection.
            Dim sqldr As IDataReader = cmd.ExecuteReader()

            ' Each GRUPO row produces one section: a header with the group description and column
            ' titles, its lines, and a subtotal line. Groups with no lines still print their
            ' header and a zero subtotal.
            While sqldr.Read()
                Select Case My.Settings.idioma
                    Case "1"

                        pos_Y += altofont
                        ' The description is at X 10 and the quantity, unit and amount titles at X
                        ' 320, 380 and 440. A rule from X 10 to 560 is then drawn 20 units lower.
                        e.Graphics.DrawString(sqldr("descripcion"), drawFont, Brushes.Black, 10, pasador)
                        e.Graphics.DrawString("Cant", drawFont, Brushes.Black, 320, pasador)
                        e.Graphics.DrawString("Unidad", drawFont, Brushes.Black, 380, pasador)
                        e.Graphics.DrawString("Importe", drawFont, Brushes.Black, 440, pasador)
                        pasador += 20
                        e.Graphics.DrawLine(Pens.Black, 10, pasador, 560, pasador)
                    Case "2"

                        pos_Y += altofont
                        e.Graphics.DrawString(sqldr("descripcion"), drawFont, Brushes.Black, 10, pasador)
                        e.Graphics.DrawString("Quantité", drawFont, Brushes.Black, 320, pasador)
                        e.Graphics.DrawString("Unité", drawFont, Brushes.Black, 380, pasador)
                        e.Graphics.DrawString("Montant", drawFont, Brushes.Black, 440, pasador)
                        pasador += 20
                        e.Graphics.DrawLine(Pens.Black, 10, pasador, 560, pasador)
                    Case "3"

                        pos_Y += altofont
                        e.Graphics.DrawString(sqldr("descripcion"), drawFont, Brushes.Black, 10, pasador)
                        e.Graphics.DrawString("Qty", drawFont, Brushes.Black, 320, pasador)
                        e.Graphics.DrawString("Unity", drawFont, Brushes.Black, 380, pasador)
                        e.Graphics.DrawString("Amount", drawFont, Brushes.Black, 440, pasador)
                        pasador += 20
                        e.Graphics.DrawLine(Pens.Black, 10, pasador, 560, pasador)
                    Case Else

                        pos_Y += altofont
                        e.Graphics.DrawString(sqldr("descripcion"), drawFont, Brushes.Black, 10, pasador)
                        e.Graphics.DrawString("Cant", drawFont, Brushes.Black, 320, pasador)
                        e.Graphics.DrawString("Unidad", drawFont, Brushes.Black, 380, pasador)
                        e.Graphics.DrawString("Importe", drawFont, Brushes.Black, 440, pasador)
                        pasador += 20
                        e.Graphics.DrawLine(Pens.Black, 10, pasador, 560, pasador)
                End Select
                ' The first item of the group is drawn 5 units below the header rule.
                total = pasador + 5
                Dim fechaa As String = Format(Date.Now.Date, "yyyy/MM/dd")
                Select Case Form1.conn.Text
                    Case "1"
                        donde_buscar_insert = "L_TICKETS_APAR"
                    Case "2"
                        donde_buscar_insert = "L_TICKETS_APAR"
                End Select
                ' Type "N" lines live in a per-ticket table named from the terminal, session and
                ' ticket numbers. For example, terminal 2, session 7 and ticket 15 give
                ' `temp_linea_2_7_15`.
                Dim tabla As String = "temp_linea_" + Ntpv.Text + "_" + Nsesion.Text + "_" + Nticket.Text
                Dim cmd2 As New MySqlCommand
                Dim cmd2_2 As New MySqlCommand
                ' `dbCon2` is used here without being opened and is closed at the end of printing.
                ' It must therefore already be open when the page is printed.
                cmd2.Connection = Form1.dbCon2
                ' "N" reads the open ticket's temporary lines filtered by group. "R" reads the
                ' stored lines of the ticket whose ID is in `ultitick.id_t`, selecting only
                ' description, quantity and amount.
                Select Case alta_FACTURAS_A_CLIENTES_TPV.tipo.Text
                    Case "N"
                        cmd2.CommandText = "SELECT * FROM " + tabla + " where GRUPO = @grupo;"
                        cmd2.Parameters.AddWithValue("@grupo", sqldr("id").ToString)
                    Case "R"
                        cmd2.CommandText = "SELECT ID,Desc_art,num_art,total_importe FROM L_TICKETS where (n_ticket = @n_ticket) and ( GRUPO = @grupo);"
                        cmd2.Parameters.AddWithValue("@n_ticket", ultitick.id_t.Text)
                        cmd2.Parameters.AddWithValue("@grupo", sqldr("id").ToString)
                    Case Else
                End Select
                cmd2.CommandType = CommandType.Text
                Dim sqldr2 As IDataReader = cmd2.ExecuteReader()

                While sqldr2.Read()

                    Select Case alta_FACTURAS_A_CLIENTES_TPV.tipo.Text
                        Case "N"
                            ' A line with an empty quantity is printed with a "-> " prefix and
                            ' gets no unit price. The 30-character cut from `Mid` counts the
                            ' prefix.
                            If sqldr2("CANT") = "" Then
                                e.Graphics.DrawString(Mid("-> " & sqldr2("articulo"), 1, 30), drawFont, Brushes.Black, 10, total)
                            Else
                                e.Graphics.DrawString(Mid(sqldr2("articulo"), 1, 30), drawFont, Brushes.Black, 10, total)
                            End If
                            e.Graphics.DrawString(sqldr2("cant"), drawFont, Brushes.Black, 340, total)
                            Dim pasador_importe As Integer = 445
                            total1 = sqldr2("importe")
                            ' `TOTALTICKET` adds up the group's amounts, each rounded to 2
                            ' decimals before adding. It is printed as the subtotal and then reset
                            ' to 0 after each group.
                            TOTALTICKET += Math.Round(CDbl(total1), 2)
                            coma1 = 0
                            total_sin_cent = ""
                            cont1 = 0
                            cont_cent = 0
                            coma_sep1 = False
                            texto_decimal1 = ""
                            cont1 = Len(total1)
                            ' The scan counts the comma plus every non-blank character after it,
                            ' so the count is one more than the number of decimals. For example,
                            ' "12,5" gives a count of 2 and becomes "12,50", "12," gives 1 and
                            ' becomes "12,00", and "12" gives 0 and becomes "12,00". Text that
                            ' already has two decimals is left unchanged. Only a comma is treated
                            ' as the decimal separator.
                            For coma1 = 1 To cont1
                                total_sin_cent = Mid(total1, coma1, 1)
                                If total_sin_cent = "," Or coma_sep1 = True Then
                                    If total_sin_cent <> "" And total_sin_cent <> " " Then
                                        cont_cent += 1
                                        coma_sep1 = True
                                        texto_decimal1 = texto_decimal1 + total_sin_cent
                                    Else
                                        GoTo sigo
                                    End If
                                Else
                                    GoTo sigo
                                End If
sigo:
                            Next
                            If cont_cent = 2 Then
                                total1 = total1 + "0"
                            End If
                            If cont_cent = 1 Then
                                total1 = total1 + "00"
                            End If
                            If cont_cent = 0 Then
                                total1 = total1 + ",00"
                            End If
                            Dim cantpuntos As String = sqldr2("cant")
                            ' The unit price is computed and drawn only when the quantity text is
                            ' not empty. Its text comes from the current culture's conversion of
                            ' the rounded `Double`.
                            If cantpuntos <> "" Then

                                ' The unit price is the row amount divided by the quantity, rounded
                                ' to 2 decimals. For example, 10,00 / 3 gives "3,33". A
                                ' quantity of 0 gives a non-finite Double, not an exception.
                                Dim cantpuntos1 As String = Math.Round(CDbl(total1) / CDbl(sqldr2("cant")), 2)

                                Dim coma1cant As Integer
                                Dim txt1cant As String
                                Dim cont1cant As Integer
                                Dim mun_sin_cent As Integer
                                Dim coma_sep1cant As Boolean
                                Dim texto_decimal1cant As String



                                coma1cant = 0
                                txt1cant = ""
                                cont1cant = 0
                                mun_sin_cent = 0
                                coma_sep1cant = False
                                texto_decimal1cant = ""
                                cont1cant = Len(cantpuntos1)
                                ' Same comma-count padding as the amount, applied to the unit
                                ' price text. For example, "3,3" becomes "3,30" and "4" becomes
                                ' "4,00".
                                For coma1cant = 1 To cont1cant
                                    txt1cant = Mid(cantpuntos1, coma1cant, 1)
                                    If txt1cant = "," Or coma_sep1cant = True Then
                                        If txt1cant <> "" And txt1cant <> " " Then
                                            mun_sin_cent += 1
                                            coma_sep1cant = True
                                            texto_decimal1cant += txt1cant
                                        Else
                                            GoTo sigocantpuntos
                                        End If
                                    Else
                                        GoTo sigocantpuntos
                                    End If
sigocantpuntos:
                                Next
                                If mun_sin_cent = 2 Then
                                    cantpuntos1 = cantpuntos1 + "0"
                                End If
                                If mun_sin_cent = 1 Then
                                    cantpuntos1 = cantpuntos1 + "00"
                                End If
                                If mun_sin_cent = 0 Then
                                    cantpuntos1 = cantpuntos1 + ",00"
                                End If
                                ' This imitates right-alignment. Each extra character moves the
                                ' start left by about 6 units, from 393 for a length of 4 ("3,30")
                                ' down to 370 for a length of 8.
                                Select Case Len(cantpuntos1)
                                    Case 4
                                        mun = 393
                                    Case 5
                                        mun = 387
                                    Case 6
                                        mun = 380
                                    Case 7
                                        mun = 375
                                    Case 8
                                        mun = 370
                                End Select
                                e.Graphics.DrawString(cantpuntos1, drawFont, Brushes.Black, mun, total)
                            Else
                            End If
                            ' `pasador_importe` was set to 445 for this row, so amounts longer
                            ' than 8 characters start at 445. A length of 4 ("5,00") starts at
                            ' 468, and each added digit moves it roughly 6 units left.
                            Select Case Len(total1)
                                Case 4
                                    pasador_importe = 468
                                Case 5
                                    pasador_importe = 462
                                Case 6
                                    pasador_importe = 455
                                Case 7
                                    pasador_importe = 450
                                Case 8
                                    pasador_importe = 445
                            End Select
                            e.Graphics.DrawString(total1, drawFont, Brushes.Black, pasador_importe, total)
                            ' Item rows are spaced 15 units apart; the group's subtotal is drawn
                            ' on the row after the last item.
                            total += 15
                        Case "R"
                            ' Type "R" rows use the stored-ticket column names. Otherwise they
                            ' follow the "N" rules: an empty quantity gets the arrow prefix and no
                            ' unit price.
                            If sqldr2("Num_art") = "" Then
                                e.Graphics.DrawString(Mid("-> " & sqldr2("desc_Art"), 1, 30), drawFont, Brushes.Black, 10, total)
                            Else
                                e.Graphics.DrawString(Mid(sqldr2("desc_Art"), 1, 30), drawFont, Brushes.Black, 10, total)
                            End If
                            e.Graphics.DrawString(sqldr2("Num_art"), drawFont, Brushes.Black, 340, total)
                            Dim pasador_importe As Integer = 445
                            Dim total2r As String
                            total2r = sqldr2("total_importe")
                            TOTALTICKET += Math.Round(CDbl(total2r), 2)
                            cont3 = 0
                            total_sin_cent2 = ""
                            cont2_a = 0
                            cont_cent = 0
                            coma_sep = False
                            texto_decimal = ""
                            cont2_a = Len(total2r)
                            ' `nombre` holds the quantity text. An empty value skips both the
                            ' division and the unit-price drawing.
                            nombre = sqldr2("num_art")
                            If nombre <> "" Then
                                ' The unit price is divided from the raw stored amount before that
                                ' amount is padded. Padding only appends characters, so the result
                                ' would be the same either way.
                                Dim cantpuntos1 As String = Math.Round(CDbl(total2r) / CDbl(sqldr2("Num_art")), 2)
                                Dim coma_r As Integer
                                Dim txt_r As String
                                Dim cont_r As Integer
                                Dim mun_sin_cent2 As Integer
                                Dim coma_sep_r As Boolean
                                Dim texto_decimal_r As String
                                coma_r = 0
                                txt_r = ""
                                cont_r = 0
                                mun_sin_cent2 = 0
                                coma_sep_r = False
                                texto_decimal_r = ""
                                cont_r = Len(cantpuntos1)

                                For coma_r = 1 To cont_r
                                    txt_r = Mid(cantpuntos1, coma_r, 1)
                                    If txt_r = "," Or coma_sep_r = True Then
                                        If txt_r <> "" And txt_r <> " " Then
                                            mun_sin_cent2 += 1
                                            coma_sep_r = True
                                            texto_decimal_r += txt_r
                                        Else
                                            GoTo sigr
                                        End If
                                    Else
                                        GoTo sigr
                                    End If
sigr:
                                Next
                                If mun_sin_cent2 = 2 Then
                                    cantpuntos1 = cantpuntos1 + "0"
                                End If
                                If mun_sin_cent2 = 1 Then
                                    cantpuntos1 = cantpuntos1 + "00"
                                End If
                                If mun_sin_cent2 = 0 Then
                                    cantpuntos1 = cantpuntos1 + ",00"
                                End If
                                ' Same length-to-X table as the "N" branch, so unit prices of both
                                ' ticket types line up in the same column.
                                Select Case Len(cantpuntos1)
                                    Case 4
                                        mun = 393
                                    Case 5
                                        mun = 387
                                    Case 6
                                        mun = 380
                                    Case 7
                                        mun = 375
                                    Case 8
                                        mun = 370
                                End Select
                                e.Graphics.DrawString(cantpuntos1, drawFont, Brushes.Black, mun, total)
                            Else
                            End If

                            ' Pads the stored amount with the same comma-count rule. For example,
                            ' "8" becomes "8,00" and "8,5" becomes "8,50".
                            For cont3 = 1 To cont2_a
                                total_sin_cent2 = Mid(total2r, cont3, 1)
                                If total_sin_cent2 = "," Or coma_sep = True Then
                                    If total_sin_cent2 <> "" And total_sin_cent2 <> " " Then
                                        cont_cent += 1
                                        coma_sep = True
                                        texto_decimal += total_sin_cent2
                                    Else
                                        GoTo sigo20
                                    End If
                                Else
                                    GoTo sigo20
                                End If
sigo20:
                            Next
                            If cont_cent = 2 Then
                                total2r = total2r + "0"
                            End If
                            If cont_cent = 1 Then
                                total2r = total2r + "00"
                            End If
                            If cont_cent = 0 Then
                                total2r = total2r + ",00"
                            End If
                            Select Case Len(total2r)
                                Case 4
                                    pasador_importe = 468
                                Case 5
                                    pasador_importe = 462
                                Case 6
                                    pasador_importe = 455
                                Case 7
                                    pasador_importe = 450
                                Case 8
                                    pasador_importe = 445
                            End Select
                            e.Graphics.DrawString(total2r, drawFont, Brushes.Black, pasador_importe, total)
                            total += 15
                        Case Else
                    End Select
                End While
                ' Closing the line reader frees `dbCon2` for the next group's query while the
                ' GRUPO reader keeps going.
                sqldr2.Close()
                sqldr2 = Nothing
                ' The rounded subtotal `Double` is turned into text in the current culture and
                ' then padded. For example, 4,5 becomes "4,5" and then "4,50".
                total_sin_cent = Math.Round(TOTALTICKET, 2)
                coma = 0
                total_sin_cent2 = ""
                cont3 = 0
                cont_cent = 0
                coma_sep = False
                texto_decimal = ""
                cont3 = Len(total_sin_cent)

                For coma = 1 To cont3
                    total_sin_cent2 = Mid(total_sin_cent, coma, 1)
                    If total_sin_cent2 = "," Or coma_sep = True Then
                        If total_sin_cent2 <> "" And total_sin_cent2 <> " " Then
                            cont_cent += 1
                            coma_sep = True
                            texto_decimal = texto_decimal + total_sin_cent2
                        Else
                            GoTo sigo4
                        End If
                    Else
                        GoTo sigo4
                    End If
sigo4:
                Next

                If cont_cent = 2 Then
                    total_sin_cent = total_sin_cent + "0"
                End If
                If cont_cent = 1 Then
                    total_sin_cent = total_sin_cent + "00"
                End If
                If cont_cent = 0 Then
                    total_sin_cent = total_sin_cent + ",00"
                End If
                ' The subtotal is indented to X 60 on the row after the group's last item,
                ' followed by the currency symbol from `Form1`.
                e.Graphics.DrawString("Sub Total " & sqldr("descripcion") & " = " & total_sin_cent & " " & Form1.simbolo_moneda.Text, drawFont, Brushes.Black, 60, total)
                TOTALTICKET = 0
                ' The next group header starts 20 units below the subtotal row.
                pasador = total + 20
            End While
            ' Closing the GRUPO reader releases `dbCon`. `dbCon` itself is not closed here.
            sqldr.Close()
            ' The totals block starts at 735 at the earliest, and below the last subtotal otherwise.
            ' The output is never split across pages.
            total = Math.Max(720, total)
            total += 15
            ' When the general discount `dto` is larger than the current `ndto`, and `ndto` is not
            ' "0", `ndto` is overwritten on the form. The larger value is printed and stays in the
            ' control after printing. Both fields must hold numeric text, or `CDbl` throws.
            If CDbl(dto.Text) > CDbl(ndto.Text) And ndto.Text <> "0" Then
                ndto.Text = dto.Text
            End If
            ' The discount line, and its 15-unit step, appear only when `ndto` is not exactly "0".
            If ndto.Text <> "0" Then
                Select Case My.Settings.idioma
                    Case "1"

                        e.Graphics.DrawString("Dto: " + ndto.Text + "%", drawFont, Brushes.Black, 10, total)
                    Case "2"

                        e.Graphics.DrawString("Rabais: " + ndto.Text + "%", drawFont, Brushes.Black, 10, total)
                    Case "3"

                        e.Graphics.DrawString("Discount: " + ndto.Text + "%", drawFont, Brushes.Black, 10, total)
                    Case Else
                        e.Graphics.DrawString("Dto: " + ndto.Text + "%", drawFont, Brushes.Black, 10, total)

                End Select
                total += 15
            Else

            End If
            Select Case My.Settings.idioma
                Case "1"
                    ' The tax base and tax amount are printed exactly as the invoice form shows
                    ' them, with no decimal padding. Only the grand total is normalised.
                    e.Graphics.DrawString("Base Imponible: " + .base_i.Text + " " + Form1.simbolo_moneda.Text, drawFont, Brushes.Black, 10, total)
                Case "2"
                    e.Graphics.DrawString("Assiette fiscale: " + .base_i.Text + " " + Form1.simbolo_moneda.Text, drawFont, Brushes.Black, 10, total)
                Case "3"
                    e.Graphics.DrawString("Taxable: " + .base_i.Text + Form1.simbolo_moneda.Text, drawFont, Brushes.Black, 10, total)
                Case Else
                    e.Graphics.DrawString("Base Imponible: " + .base_i.Text + " " + Form1.simbolo_moneda.Text, drawFont, Brushes.Black, 10, total)
            End Select
            total += 15
            Select Case My.Settings.idioma
                Case "1"
                    ' The tax line shows the rate and the amount side by side, for example "Iva
                    ' (21 %): 4,20" followed by the currency symbol.
                    e.Graphics.DrawString("Iva (" + .iva.Text + " %): " + .imp_iva.Text + " " + Form1.simbolo_moneda.Text, drawFont, Brushes.Black, 10, total)
                Case "2"
                    e.Graphics.DrawString("Impôt (" + .iva.Text + " %): " + .imp_iva.Text + " " + Form1.simbolo_moneda.Text, drawFont, Brushes.Black, 10, total)
                Case "3"
                    e.Graphics.DrawString("TAX (" + .iva.Text + " %): " + .imp_iva.Text + " " + Form1.simbolo_moneda.Text, drawFont, Brushes.Black, 10, total)
                Case Else
                    e.Graphics.DrawString("Iva (" + .iva.Text + " %): " + .imp_iva.Text + " " + Form1.simbolo_moneda.Text, drawFont, Brushes.Black, 10, total)
            End Select
            total += 15
            ' The grand total is taken from the invoice form's `total` field, not from the group
            ' subtotals computed above.
            txtlargo2 = .total.Text
            cont_letra = 0
            txtdecimal = ""
            letras = 0
            coma_iva = 0
            cont_sep = False
            decimalesfact = ""
            letras = Len(txtlargo2)
            ' Dots become commas before the scan, so "15.5" is treated like "15,5" and printed as
            ' "15,50". The length taken just before stays valid because each replacement swaps one
            ' character for one.
            txtlargo2 = Replace(txtlargo2, ".", ",")
            For cont_letra = 1 To letras
                txtdecimal = Mid(txtlargo2, cont_letra, 1)
                If txtdecimal = "," Or cont_sep = True Then
                    If txtdecimal <> "" And txtdecimal <> " " Then
                        coma_iva += 1
                        cont_sep = True
                        decimalesfact += txtdecimal
                    Else
                        GoTo sigo8
                    End If
                Else
                    GoTo sigo8
                End If
sigo8:
            Next
            If coma_iva = 2 Then
                txtlargo2 = txtlargo2 + "0"
            End If
            If coma_iva = 1 Then
                txtlargo2 = txtlargo2 + "00"
            End If
            If coma_iva = 0 Then
                txtlargo2 = txtlargo2 + ",00"
            End If
            Select Case My.Settings.idioma
                Case "1"
                    ' The grand total uses the bold 9-point font, like the invoice number.
                    e.Graphics.DrawString("TOTAL IMPORTE: " + txtlargo2 + " " + Form1.simbolo_moneda.Text, drawFont3, Brushes.Black, 10, total)
                Case "2"
                    e.Graphics.DrawString("MONTANT TOTAL: " + txtlargo2 + " " + Form1.simbolo_moneda.Text, drawFont3, Brushes.Black, 10, total)
                Case "3"
                    e.Graphics.DrawString("TOTAL AMOUNT: " + txtlargo2 + " " + Form1.simbolo_moneda.Text, drawFont3, Brushes.Black, 10, total)
                Case Else
                    e.Graphics.DrawString("TOTAL IMPORTE: " + txtlargo2 + " " + Form1.simbolo_moneda.Text, drawFont3, Brushes.Black, 10, total)
            End Select
            total = total + 20
            ' The footer shows the program label and `Form1`'s version in 5-point text, 20 units
            ' below the total, with the company name from the `EMPRESA` form 15 units further
            ' down.
            e.Graphics.DrawString("D-TPV " + Form1.ver.Text, drawFont2, Brushes.Black, 10, total)
            total = total + 15
            e.Graphics.DrawString(EMPRESA.nempresa.Text, drawFont4, Brushes.Black, 10, total)
            total = total + 10
            ' After a 150-unit gap, a single dot is drawn 160 units below the company name line.
            total += 150
            e.Graphics.DrawString(".", drawFont4, Brushes.Black, 10, total)
            total = total + 10
            e.HasMorePages = False
            ' `dbCon2` is closed here, which is why it has to be opened again before the next
            ' print.
            Form1.dbCon2.Close()
            drawFont3.Dispose()
            drawFont4.Dispose()
        End With
        drawFont.Dispose()
        drawFont2.Dispose()
    End Sub


End Class
