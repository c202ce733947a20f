' Draws a one-page A4 customer invoice for the current ticket, as a PrintPage handler on the TPV
' form. The invoice number, customer, table, tax bands and total come from the controls of the
' alta_FACTURAS_A_CLIENTES_TPV form. The line items come from the database in two nested reads. An
' outer reader on Form1.dbCon walks every row of the GRUPO table. For each group, an inner reader
' on Form1.dbCon2 fetches that group's lines, from a per-ticket temp_linea table or from L_TICKETS
' depending on the invoice tipo. Amounts are padded to two decimals after a comma and placed at x
' positions picked from the string length. Labels follow My.Settings.idioma: "2" gives French, "3"
' English, and "1" or any other value Spanish.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System
Imports System.Data
Imports System.IO.Ports
Imports System.Drawing
Imports System.Drawing.Text
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports System.Security.Cryptography
Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The page is built top to bottom. The header is drawn at fixed coordinates, with the customer
    ''' block in a second column at x 300. Group tables then run from y 155 downward, and the totals
    ''' start at 935 or lower. HasMorePages is set to False, so every line is drawn on this single
    ''' page however many there are. The handler also writes back to the dto and ndto controls of
    ''' this form, so printing can change their text.
    ''' </summary>
    Private Sub prt_PrintFactura_A4_nuevo(sender As Object, e As Printing.PrintPageEventArgs)

        ' Running subtotal of the current group only. It adds each line amount rounded to 2
        ' decimals and is reset to 0 after the group's subtotal is drawn.
        Dim Impor As Double
        ' X position of the unit price. It is declared at method level, so a price string whose
        ' length is outside 4 to 8 is drawn where the previous price went, or at 0 if no earlier
        ' price set it.
        Dim XPC As Integer

        Dim YP As Single
        Dim XP As Single
        YP = e.MarginBounds.Top
        XP = e.MarginBounds.Left

        Dim fntEmp1 As New Font("Arial", 8, FontStyle.Regular)
        Dim fntEmp2 As New Font("Arial", 5, FontStyle.Regular)
        ' The invoice form's controls must already hold the invoice data when the page prints,
        ' because every invoice-specific value below is read from them.
        Dim ALTA_F As alta_FACTURAS_A_CLIENTES_TPV = alta_FACTURAS_A_CLIENTES_TPV

        ' Series and number are joined with a slash, e.g. series "A" and number "17" give "A/17".
        Dim NUM_FACT As String = ALTA_F.serie_f.Text & "/" & ALTA_F.n_fact.Text

        Dim ALTURA As Single
        ALTURA = fntEmp1.GetHeight(e.Graphics)

        Dim fntPeq As New Font("Arial", 9, FontStyle.Bold)
        Dim fntPeq2 As New Font("Arial", 5, FontStyle.Regular)

        Dim x As Integer
        Dim y As Integer
        Dim dbCon As MySqlConnection
        Dim x1 As Boolean


        ' Header items ignore the margins and use absolute positions at x 10, stepping 15 units
        ' from y 35 to 125: number, shop and TPV, date and time, company name, NIF, phone and
        ' address.
        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString("Factura Nº:" & NUM_FACT, fntPeq, System.Drawing.Brushes.Black, 10, 35)
            Case "2"
                e.Graphics.DrawString("N ° de facture:" & NUM_FACT, fntPeq, System.Drawing.Brushes.Black, 10, 35)
            Case "3"
                e.Graphics.DrawString("Invoice Number:" & NUM_FACT, fntPeq, System.Drawing.Brushes.Black, 10, 35)
            Case Else
                e.Graphics.DrawString("Factura Nº:" & NUM_FACT, fntPeq, System.Drawing.Brushes.Black, 10, 35)
        End Select
        YP = YP + fntPeq.GetHeight(e.Graphics)

        YP = YP + ALTURA

        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString(Form1.Local.Text & " - " & "TPV Nº " & Ntpv.Text, fntEmp1, System.Drawing.Brushes.Black, 10, 50)
            Case "2"
                e.Graphics.DrawString(Form1.Local.Text & " - " & "POS:" & " " & Ntpv.Text, fntEmp1, System.Drawing.Brushes.Black, 10, 50)
            Case "3"
                e.Graphics.DrawString(Form1.Local.Text & "-" & " " & "POS No." & Ntpv.Text, fntEmp1, System.Drawing.Brushes.Black, 10, 50)
            Case Else
                e.Graphics.DrawString(Form1.Local.Text & " - " & "TPV Nº " & Ntpv.Text, fntEmp1, System.Drawing.Brushes.Black, 10, 50)
        End Select
        YP = YP + ALTURA

        ' Now.ToString prints the current date and time in the machine's culture format, not the
        ' date of the ticket.
        e.Graphics.DrawString(Now.ToString, fntEmp1, System.Drawing.Brushes.Black, 10, 65)
        YP = YP + ALTURA
        e.Graphics.DrawString(nempresa.Text, fntEmp1, System.Drawing.Brushes.Black, 10, 80)
        YP = YP + ALTURA
        e.Graphics.DrawString(nif.Text, fntEmp1, System.Drawing.Brushes.Black, 10, 95)
        YP = YP + ALTURA
        e.Graphics.DrawString(telefono.Text, fntEmp1, System.Drawing.Brushes.Black, 10, 110)
        YP = YP + ALTURA
        e.Graphics.DrawString(direccion.Text, fntEmp1, System.Drawing.Brushes.Black, 10, 125)
        YP = YP + ALTURA

        ' When this form's ncli holds the "none" word of the current language (Ninguno, Aucun or
        ' None), only the label is drawn. Otherwise name and surname, DNI and address from the
        ' invoice form go at y 95, 110 and 125.
        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString("Cliente: ", fntEmp1, System.Drawing.Brushes.Black, 300, 80)
                YP = YP + ALTURA
                If ncli.Text = "Ninguno" Then
                Else
                    e.Graphics.DrawString(ALTA_F.N_CLI.Text & " " & ALTA_F.APE_CLI.Text, fntEmp1, System.Drawing.Brushes.Black, 300, 95)
                    YP = YP + ALTURA
                    e.Graphics.DrawString(ALTA_F.DNI_CLI.Text, fntEmp1, System.Drawing.Brushes.Black, 300, 110)
                    YP = YP + ALTURA
                    e.Graphics.DrawString(ALTA_F.DIRECC_CLI.Text, fntEmp1, System.Drawing.Brushes.Black, 300, 125)
                End If
            Case "2"
                e.Graphics.DrawString("Client: ", fntEmp1, System.Drawing.Brushes.Black, 300, 80)
                YP = YP + ALTURA
                If ncli.Text = "Aucun" Then
                Else
                    e.Graphics.DrawString(ALTA_F.N_CLI.Text & " " & ALTA_F.APE_CLI.Text, fntEmp1, System.Drawing.Brushes.Black, 300, 95)
                    YP = YP + ALTURA
                    e.Graphics.DrawString(ALTA_F.DNI_CLI.Text, fntEmp1, System.Drawing.Brushes.Black, 300, 110)
                    YP = YP + ALTURA
                    e.Graphics.DrawString(ALTA_F.DIRECC_CLI.Text, fntEmp1, System.Drawing.Brushes.Black, 300, 125)
                End If
            Case "3"
                e.Graphics.DrawString("Customer", fntEmp1, System.Drawing.Brushes.Black, 300, 80)
                YP = YP + ALTURA
                If ncli.Text = "None" Then
                Else
                    e.Graphics.DrawString(ALTA_F.N_CLI.Text & " " & ALTA_F.APE_CLI.Text, fntEmp1, System.Drawing.Brushes.Black, 300, 95)
                    YP = YP + ALTURA
                    e.Graphics.DrawString(ALTA_F.DNI_CLI.Text, fntEmp1, System.Drawing.Brushes.Black, 300, 110)
                    YP = YP + ALTURA
                    e.Graphics.DrawString(ALTA_F.DIRECC_CLI.Text, fntEmp1, System.Drawing.Brushes.Black, 300, 125)
                End If
            Case Else
                e.Graphics.DrawString("Cliente: ", fntEmp1, System.Drawing.Brushes.Black, 300, 80)
                YP = YP + ALTURA
                If ncli.Text = "Ninguno" Then
                Else
                    e.Graphics.DrawString(ALTA_F.N_CLI.Text & " " & ALTA_F.APE_CLI.Text, fntEmp1, System.Drawing.Brushes.Black, 300, 95)
                    YP = YP + ALTURA
                    e.Graphics.DrawString(ALTA_F.DNI_CLI.Text, fntEmp1, System.Drawing.Brushes.Black, 300, 110)
                    YP = YP + ALTURA
                    e.Graphics.DrawString(ALTA_F.DIRECC_CLI.Text, fntEmp1, System.Drawing.Brushes.Black, 300, 125)
                End If
        End Select
        YP = YP + ALTURA
        ' The table line is drawn only when both comedor and mesa differ from "0". It shows as
        ' comedor/mesa, e.g. "2/14", at y 140, just under the header.
        If ALTA_F.comedor.Text <> "0" And ALTA_F.mesa.Text <> "0" Then
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("Mesa: " & ALTA_F.comedor.Text & "/" & ALTA_F.mesa.Text, fntEmp1, System.Drawing.Brushes.Black, 10, 140)
                Case "2"
                    e.Graphics.DrawString("Table: " & ALTA_F.comedor.Text & "/" & ALTA_F.mesa.Text, fntEmp1, System.Drawing.Brushes.Black, 10, 140)
                Case "3"
                    e.Graphics.DrawString("Table:" & ALTA_F.comedor.Text & "/" & ALTA_F.mesa.Text, fntEmp1, System.Drawing.Brushes.Black, 10, 140)
                Case Else
                    e.Graphics.DrawString("Mesa: " & ALTA_F.comedor.Text & "/" & ALTA_F.mesa.Text, fntEmp1, System.Drawing.Brushes.Black, 10, 140)
            End Select
        End If

        ' y holds the top of the current group heading and x the y of the next row inside the
        ' group. The group table starts at 155, below the header and table line.
        x = 195
        y = 155

        ' dbCon is closed if it exists and then reopened. If Open throws, Form1.Conexion is called
        ' instead, so the GRUPO query below runs on whatever connection that leaves.
        If Form1.dbCon Is Nothing = False Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open()
        Catch
            Form1.Conexion()
        End Try
        Try

        Catch ex As MySqlException
            MsgBox(ex.Message.ToString)
            Form1.insertar_notificacion(" Error " & ex.Message.ToString)
            Form1.gestion_de_error(ex.Message.ToString)

            x1 = False
        End Try

        ' Each GRUPO row yields one heading, its lines and a subtotal, in the order the reader
        ' returns them. This reader stays open on dbCon for the whole loop, so the line queries
        ' need the second connection, dbCon2: a MySqlConnection allows only one open reader at a
        ' time.
        Dim VAR2 As String = "GRUPO"
        Dim MSC22 As New MySqlCommand
        Dim MSC32 As New MySqlCommand
        MSC22.Connection = Form1.dbCon
        MSC22.CommandText = "SELECT * FROM " & VAR2 & ";"
        MSC22.CommandType = CommandType.Text
        Dim MR42 As IDataReader
        MR42 = MSC22.ExecuteReader
        While MR42.Read

            YP = YP + ALTURA
            ' The group description sits at x 10 on the heading row. The Qty, Unit and Amount
            ' headers go at x 440, 500 and 560 on the same row.
            e.Graphics.DrawString(MR42.Item("descripcion"), fntEmp1, System.Drawing.Brushes.Black, 10, y)

            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("Cant", fntEmp1, System.Drawing.Brushes.Black, 440, y)
                    e.Graphics.DrawString("Unidad", fntEmp1, System.Drawing.Brushes.Black, 500, y)
                    e.Graphics.DrawString("Importe", fntEmp1, System.Drawing.Brushes.Black, 560, y)
                Case "2"
                    e.Graphics.DrawString("Quantité", fntEmp1, System.Drawing.Brushes.Black, 440, y)
                    e.Graphics.DrawString("Unité", fntEmp1, System.Drawing.Brushes.Black, 500, y)
                    e.Graphics.DrawString("Montant", fntEmp1, System.Drawing.Brushes.Black, 560, y)
                Case "3"
                    e.Graphics.DrawString("Qty", fntEmp1, System.Drawing.Brushes.Black, 440, y)
                    e.Graphics.DrawString("Unity", fntEmp1, System.Drawing.Brushes.Black, 500, y)
                    e.Graphics.DrawString("Amount", fntEmp1, System.Drawing.Brushes.Black, 560, y)
                Case Else
                    e.Graphics.DrawString("Cant", fntEmp1, System.Drawing.Brushes.Black, 440, y)
                    e.Graphics.DrawString("Unidad", fntEmp1, System.Drawing.Brushes.Black, 500, y)
                    e.Graphics.DrawString("Importe", fntEmp1, System.Drawing.Brushes.Black, 560, y)
            End Select
            ' Rows start 25 below the heading: a rule at heading+20 and the first row at
            ' heading+25. For example, heading 155 puts the rule at 175 and the first row at 180;
            ' with two rows the subtotal lands at 210 and the next heading at 230.
            y = y + 20
            e.Graphics.DrawLine(Pens.Black, 10, y, 680, y)
            x = y + 5
            Dim FECHA_DIA As String = Format(DateAndTime.Now.Date, "yyyy/MM/dd")
            Dim TABLA As String

            Dim VAR1 As String
            Select Case Form1.conn.Text
                Case "1"
                    VAR1 = "L_TICKETS_APAR"
                Case "2"
                    VAR1 = "L_TICKETS_APAR"
            End Select
            ' Temp table name built from TPV, session and ticket numbers, e.g. TPV 1, session 5
            ' and ticket 42 give temp_linea_1_5_42. A table name cannot be passed as a command
            ' parameter, so it is concatenated, while the group id goes in as @grupo.
            TABLA = "temp_linea_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text
            Dim MSC2 As New MySqlCommand
            Dim MSC3 As New MySqlCommand
            ' dbCon2 is closed and reopened at the start of every group. The previous group's MR4
            ' reader has already been closed by then, so the connection is free for the new query.
            If Form1.dbCon2 Is Nothing = False Then
                Form1.dbCon2.Close()
            End If
            Form1.dbCon2.Open()
            MSC2.Connection = Form1.dbCon2
            ' tipo "N" reads the lines of the ticket in progress from its temp table. "R" reads
            ' stored lines from L_TICKETS for the ticket id held in ultitick.id_t. The two sources
            ' use different column names, so the row loop below switches on tipo again.
            Select Case alta_FACTURAS_A_CLIENTES_TPV.tipo.Text
                Case "N"
                    MSC2.CommandText = "SELECT * FROM " & TABLA & " where GRUPO = @grupo;"
                    MSC2.Parameters.AddWithValue("@grupo", MR42.Item("id").ToString())
                Case "R"
                    MSC2.CommandText = "SELECT ID,Desc_art,num_art,total_importe FROM L_TICKETS where (n_ticket = @n_ticket) and ( GRUPO = @grupo);"
                    MSC2.Parameters.AddWithValue("@n_ticket", ultitick.id_t.Text)
                    MSC2.Parameters.AddWithValue("@grupo", MR42.Item("id").ToString())
            End Select

            MSC2.CommandType = CommandType.Text
            Dim MR4 As IDataReader
            MR4 = MSC2.ExecuteReader
            While MR4.Read
                Select Case alta_FACTURAS_A_CLIENTES_TPV.tipo.Text
                    Case "N"
                        ' An empty quantity marks a line drawn with a "-> " prefix. The
                        ' 30-character cut is applied after the prefix is added, so such a line
                        ' shows at most 27 characters of the article text.
                        If MR4.Item("CANT") = "" Then
                            e.Graphics.DrawString(Mid("-> " & MR4.Item("articulo"), 1, 30), fntEmp1, System.Drawing.Brushes.Black, 10, x)
                        Else
                            e.Graphics.DrawString(Mid(MR4.Item("articulo"), 1, 30), fntEmp1, System.Drawing.Brushes.Black, 10, x)
                        End If
                        ' The quantity is drawn at x 460, slightly right of its header at 440.
                        e.Graphics.DrawString(MR4.Item("cant"), fntEmp1, System.Drawing.Brushes.Black, 460, x)

                        Dim XL As Integer = 445
                        Dim IMPO2 As String
                        IMPO2 = MR4.Item("importe")


                        ' The subtotal adds the rounded amount, parsed by CDbl under the current
                        ' culture. It does not use the padded text built below.
                        Impor = Impor + Math.Round(CDbl(IMPO2), 2)


                        Dim i As Integer = 0
                        Dim cadena As String = ""
                        Dim cuenta As Integer = 0
                        Dim decimales As Integer = 0
                        Dim cuentadecimales As Boolean = False
                        Dim decimal1 As String = ""
                        ' The padding scan walks the first cuenta characters of the amount. Once
                        ' it meets a comma, it counts that comma and every non-blank character
                        ' after it. A count of 2 (comma plus one digit) appends "0", 1 appends
                        ' "00", 0 appends ",00", and 3 or more leaves the string unchanged. For
                        ' example, "12,5" gives 2 and becomes "12,50" when the comma falls inside
                        ' the scanned range.
                        cuenta = Len(Int(IMPO2))
                        For i = 1 To cuenta Step 1
                            cadena = Mid(IMPO2, i, 1)
                            If cadena = "," Or cuentadecimales = True Then
                                If cadena <> "" And cadena <> " " Then
                                    decimales = decimales + 1
                                    cuentadecimales = True
                                    decimal1 = decimal1 + cadena
                                Else
                                End If
                            Else
                            End If
                        Next
                        If decimales = 2 Then
                            IMPO2 = IMPO2 + "0"
                        End If
                        If decimales = 1 Then
                            IMPO2 = IMPO2 + "00"
                        End If
                        If decimales = 0 Then
                            IMPO2 = IMPO2 + ",00"
                        End If
                        Dim T1 As String = MR4.Item("cant")
                        ' AndAlso stops CDbl from running on an empty quantity, which would
                        ' otherwise throw before the zero test.
                        If T1 <> "" AndAlso CDbl(T1) <> 0 Then
                            ' The unit price is the line amount divided by the quantity, rounded
                            ' to 2 decimals, e.g. amount 9 with quantity 3 gives 3. A quantity of
                            ' "0" gets no unit price.
                            Dim PC As String = Math.Round(CDbl(IMPO2) / CDbl(MR4.Item("cant")), 2)

                            Dim I6 As Integer = 0
                            Dim cadena6 As String = ""
                            Dim cuenta6 As Integer = 0
                            Dim decimales6 As Integer = 0
                            Dim cuentadecimales6 As Boolean = False
                            Dim decimal6 As String = ""
                            ' The unit price is padded to two decimals by the same comma-counting
                            ' rule as the amount above.
                            cuenta6 = Len(Int(PC))
                            For I6 = 1 To cuenta6 Step 1
                                cadena6 = Mid(PC, I6, 1)
                                If cadena6 = "," Or cuentadecimales6 = True Then
                                    If cadena6 <> "" And cadena6 <> " " Then
                                        decimales6 = decimales6 + 1
                                        cuentadecimales6 = True
                                        decimal6 = decimal6 + cadena6
                                    Else
                                    End If

                                Else

                                End If
                            Next
                            If decimales6 = 2 Then
                                PC = PC + "0"
                            End If
                            If decimales6 = 1 Then
                                PC = PC + "00"
                            End If
                            If decimales6 = 0 Then
                                PC = PC + ",00"
                            End If


                            ' Unit prices are pulled left as the string grows, so they end near x
                            ' 520. For example, "3,00" (length 4) goes to 513, "12,50" to 507 and
                            ' "125,00" to 500.
                            Select Case Len(PC)
                                Case 4
                                    XPC = 520 - 7
                                Case 5
                                    XPC = 520 - 13
                                Case 6
                                    XPC = 520 - 20
                                Case 7
                                    XPC = 520 - 25
                                Case 8
                                    XPC = 520 - 30
                            End Select
                            e.Graphics.DrawString(PC, fntEmp1, System.Drawing.Brushes.Black, XPC, x)

                        Else
                        End If

                        ' Amounts are aligned against 608 in the same way, e.g. "12,50" (length 5)
                        ' goes to 582 and "1250,00" to 570. A length outside 4 to 8 leaves XL at
                        ' 445, which is left of the quantity column.
                        Select Case Len(IMPO2)
                            Case 4
                                XL = 608 - 20
                            Case 5
                                XL = 608 - 26
                            Case 6
                                XL = 608 - 33
                            Case 7
                                XL = 608 - 38
                            Case 8
                                XL = 608 - 43
                        End Select

                        e.Graphics.DrawString(IMPO2, fntEmp1, System.Drawing.Brushes.Black, XL, x)
                        ' Each line advances the row position by 15. Nothing checks the page
                        ' bottom, so long groups run past the printable area.
                        x = x + 15
                    Case "R"
                        ' Stored lines map Num_art to the quantity, desc_Art to the text and
                        ' total_importe to the amount, and use the same columns and prefix rule as
                        ' the temp-table lines.
                        If MR4.Item("Num_art") = "" Then
                            e.Graphics.DrawString(Mid("-> " & MR4.Item("desc_Art"), 1, 30), fntEmp1, System.Drawing.Brushes.Black, 10, x)
                        Else
                            e.Graphics.DrawString(Mid(MR4.Item("desc_Art"), 1, 30), fntEmp1, System.Drawing.Brushes.Black, 10, x)
                        End If
                        e.Graphics.DrawString(MR4.Item("Num_art"), fntEmp1, System.Drawing.Brushes.Black, 460, x)

                        Dim XL As Integer = 445
                        Dim IMPO2 As String
                        IMPO2 = MR4.Item("total_importe")

                        Impor = Impor + Math.Round(CDbl(IMPO2), 2)


                        Dim i As Integer = 0
                        Dim cadena As String = ""
                        Dim cuenta As Integer = 0
                        Dim decimales As Integer = 0
                        Dim cuentadecimales As Boolean = False
                        Dim decimal1 As String = ""
                        ' Here the scan length is taken before the unit price, and the padding
                        ' runs only afterward. The unit price therefore divides the raw
                        ' total_importe text rather than the padded one.
                        cuenta = Len(Int(IMPO2))

                        Dim T1 As String = MR4.Item("num_art")
                        If T1 <> "" AndAlso CDbl(T1) <> 0 Then
                            Dim PC As String = Math.Round(CDbl(IMPO2) / CDbl(MR4.Item("Num_art")), 2)

                            Dim I6 As Integer = 0
                            Dim cadena6 As String = ""
                            Dim cuenta6 As Integer = 0
                            Dim decimales6 As Integer = 0
                            Dim cuentadecimales6 As Boolean = False
                            Dim decimal6 As String = ""
                            cuenta6 = Len(Int(PC))
                            For I6 = 1 To cuenta6 Step 1
                                cadena6 = Mid(PC, I6, 1)
                                If cadena6 = "," Or cuentadecimales6 = True Then
                                    If cadena6 <> "" And cadena6 <> " " Then
                                        decimales6 = decimales6 + 1
                                        cuentadecimales6 = True
                                        decimal6 = decimal6 + cadena6
                                    Else
                                    End If

                                Else

                                End If
                            Next
                            If decimales6 = 2 Then
                                PC = PC + "0"
                            End If
                            If decimales6 = 1 Then
                                PC = PC + "00"
                            End If
                            If decimales6 = 0 Then
                                PC = PC + ",00"
                            End If

                            Select Case Len(PC)
                                Case 4
                                    XPC = 520 - 7
                                Case 5
                                    XPC = 520 - 13
                                Case 6
                                    XPC = 520 - 20
                                Case 7
                                    XPC = 520 - 25
                                Case 8
                                    XPC = 520 - 30
                            End Select
                            e.Graphics.DrawString(PC, fntEmp1, System.Drawing.Brushes.Black, XPC, x)
                        Else
                        End If

                        ' Padding for stored lines happens after the unit price is drawn. It uses
                        ' the same comma-counting rule as the temp-table branch.
                        For i = 1 To cuenta Step 1
                            cadena = Mid(IMPO2, i, 1)
                            If cadena = "," Or cuentadecimales = True Then
                                If cadena <> "" And cadena <> " " Then
                                    decimales = decimales + 1
                                    cuentadecimales = True
                                    decimal1 = decimal1 + cadena
                                Else
                                End If
                            Else
                            End If
                        Next
                        If decimales = 2 Then
                            IMPO2 = IMPO2 + "0"
                        End If
                        If decimales = 1 Then
                            IMPO2 = IMPO2 + "00"
                        End If
                        If decimales = 0 Then
                            IMPO2 = IMPO2 + ",00"
                        End If


                        ' Stored lines align their amount against 608: "1,00" goes to 588,
                        ' "123,00" to 575. A length outside 4 to 8 keeps XL at 445.
                        Select Case Len(IMPO2)
                            Case 4
                                XL = 608 - 20
                            Case 5
                                XL = 608 - 26
                            Case 6
                                XL = 608 - 33
                            Case 7
                                XL = 608 - 38
                            Case 8
                                XL = 608 - 43
                        End Select
                        e.Graphics.DrawString(IMPO2, fntEmp1, System.Drawing.Brushes.Black, XL, x)
                        x = x + 15
                End Select

            End While
            ' The line reader is closed before the next group so that dbCon2 can be closed and
            ' reopened safely for it.
            MR4.Close()
            MR4 = Nothing

            Dim ALPRO As String
            Dim LONG2 As Integer = 0
            Dim CADENA2 As String = ""
            Dim CUENTA2 As Integer = 0
            Dim DECIMALES2 As Integer = 0
            Dim CUENTADECIMALES2 As Boolean = False
            Dim DECIMAL3 As String = ""

            ' The Double subtotal, rounded to two decimals, becomes a string in the current
            ' culture's number format. The comma checks below depend on that format.
            ALPRO = Math.Round(Impor, 2)



            ' The subtotal is padded the same way. A group with no lines still gets a heading and
            ' a subtotal: Impor is 0, ALPRO becomes "0", no comma is found, and it prints "0,00".
            CUENTA2 = Len(Int(ALPRO))

            For LONG2 = 1 To CUENTA2 Step 1
                CADENA2 = Mid(ALPRO, LONG2, 1)
                If CADENA2 = "," Or CUENTADECIMALES2 = True Then
                    If CADENA2 <> "" And CADENA2 <> " " Then
                        DECIMALES2 = DECIMALES2 + 1
                        CUENTADECIMALES2 = True
                        DECIMAL3 = DECIMAL3 + CADENA2
                    Else
                    End If
                Else
                End If
            Next

            If DECIMALES2 = 2 Then
                ALPRO = ALPRO + "0"

            End If
            If DECIMALES2 = 1 Then
                ALPRO = ALPRO + "00"
            End If

            If DECIMALES2 = 0 Then
                ALPRO = ALPRO + ",00"
            End If

            ' The subtotal goes at x 60 on the row after the group's last line and carries the
            ' group description and the currency symbol from Form1.
            e.Graphics.DrawString("Sub Total " & MR42.Item("descripcion") & " = " & ALPRO & " " & Form1.simbolo_moneda.Text, fntEmp1, System.Drawing.Brushes.Black, 60, x)
            Impor = 0
            ' The next group heading starts 20 units below this subtotal.
            y = x + 20
        End While
        ' Only the GRUPO reader is closed here. dbCon itself stays open after printing.
        MR42.Close()

        ' The totals block starts at 935 at the earliest, and below the last group otherwise.
        x = Math.Max(920, y)

        x = x + 15
        ' "--" in the discount field is turned into "0" on the control itself, so the CDbl call
        ' below gets a number instead of throwing.
        If dto.Text = "--" Then
            dto.Text = "0"
        End If
        ' ndto is raised to dto when dto is larger, unless ndto is "0". For example, dto 10 with
        ' ndto 5 sets ndto to 10. An ndto of "0" stays "0", and then no discount line is printed
        ' whatever dto holds.
        If CDbl(dto.Text) > CDbl(ndto.Text) And ndto.Text <> "0" Then
            ndto.Text = dto.Text
        End If
        If ndto.Text <> "0" Then
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("Dto: " & ndto.Text & "%", fntEmp1, System.Drawing.Brushes.Black, 10, x)
                Case "2"
                    e.Graphics.DrawString("Rabais: " & ndto.Text & "%", fntEmp1, System.Drawing.Brushes.Black, 10, x)
                Case "3"
                    e.Graphics.DrawString("Discount: " & ndto.Text & "%", fntEmp1, System.Drawing.Brushes.Black, 10, x)
                Case Else
                    e.Graphics.DrawString("Dto: " & ndto.Text & "%", fntEmp1, System.Drawing.Brushes.Black, 10, x)
            End Select

            x = x + 15
        Else
        End If
        If ALTA_F.base_i.Text <> "" And ALTA_F.base_i.Text <> "0" Then
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("Base Imponible: " & ALTA_F.base_i.Text & " " & Form1.simbolo_moneda.Text, fntEmp1, System.Drawing.Brushes.Black, 10, x)
                Case "2"
                    e.Graphics.DrawString("Base fiscale: " & ALTA_F.base_i.Text & " " & Form1.simbolo_moneda.Text, fntEmp1, System.Drawing.Brushes.Black, 10, x)
                Case "3"
                    e.Graphics.DrawString("Taxable: " & ALTA_F.base_i.Text & " " & Form1.simbolo_moneda.Text, fntEmp1, System.Drawing.Brushes.Black, 10, x)
                Case Else
                    e.Graphics.DrawString("Base Imponible: " & ALTA_F.base_i.Text & " " & Form1.simbolo_moneda.Text, fntEmp1, System.Drawing.Brushes.Black, 10, x)
            End Select

            x = x + 15
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("Iva (" & ALTA_F.iva.Text & " %): " & ALTA_F.imp_iva.Text & " " & Form1.simbolo_moneda.Text, fntEmp1, System.Drawing.Brushes.Black, 10, x)
                Case "2"
                    e.Graphics.DrawString("Impôt (" & ALTA_F.iva.Text & " %): " & ALTA_F.imp_iva.Text & " " & Form1.simbolo_moneda.Text, fntEmp1, System.Drawing.Brushes.Black, 10, x)
                Case Else
                    e.Graphics.DrawString("Iva (" & ALTA_F.iva.Text & " %): " & ALTA_F.imp_iva.Text & " " & Form1.simbolo_moneda.Text, fntEmp1, System.Drawing.Brushes.Black, 10, x)
            End Select

            x = x + 15
        Else
        End If

        ' The second band reads base_i2, iva2 and imp_iva2, and uses the same skip rule as the
        ' first.
        If ALTA_F.base_i2.Text <> "" And ALTA_F.base_i2.Text <> "0" Then
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("Base Imponible : " & ALTA_F.base_i2.Text & " " & Form1.simbolo_moneda.Text, fntEmp1, System.Drawing.Brushes.Black, 10, x)
                Case "2"
                    e.Graphics.DrawString("Base fiscale: " & ALTA_F.base_i2.Text & " " & Form1.simbolo_moneda.Text, fntEmp1, System.Drawing.Brushes.Black, 10, x)
                Case "3"
                    e.Graphics.DrawString("Taxable: " & ALTA_F.base_i2.Text & " " & Form1.simbolo_moneda.Text, fntEmp1, System.Drawing.Brushes.Black, 10, x)
                Case Else
                    e.Graphics.DrawString("Base Imponible: " & ALTA_F.base_i2.Text & " " & Form1.simbolo_moneda.Text, fntEmp1, System.Drawing.Brushes.Black, 10, x)
            End Select

            x = x + 15
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("Iva (" & ALTA_F.iva2.Text & " %): " & ALTA_F.imp_iva2.Text & " " & Form1.simbolo_moneda.Text, fntEmp1, System.Drawing.Brushes.Black, 10, x)
                Case "2"
                    e.Graphics.DrawString("Impôt (" & ALTA_F.iva2.Text & " %): " & ALTA_F.imp_iva2.Text & " " & Form1.simbolo_moneda.Text, fntEmp1, System.Drawing.Brushes.Black, 10, x)
                Case Else
                    e.Graphics.DrawString("Iva (" & ALTA_F.iva2.Text & " %): " & ALTA_F.imp_iva2.Text & " " & Form1.simbolo_moneda.Text, fntEmp1, System.Drawing.Brushes.Black, 10, x)
            End Select

            x = x + 15
        Else
        End If
        ' The third band reads base_i3, iva3 and imp_iva3, and is skipped when its base is empty
        ' or "0".
        If ALTA_F.base_i3.Text <> "" And ALTA_F.base_i3.Text <> "0" Then
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("Base Imponible : " & ALTA_F.base_i3.Text & " " & Form1.simbolo_moneda.Text, fntEmp1, System.Drawing.Brushes.Black, 10, x)
                Case "2"
                    e.Graphics.DrawString("Base fiscale: " & ALTA_F.base_i3.Text & " " & Form1.simbolo_moneda.Text, fntEmp1, System.Drawing.Brushes.Black, 10, x)
                Case "3"
                    e.Graphics.DrawString("Taxable: " & ALTA_F.base_i3.Text & " " & Form1.simbolo_moneda.Text, fntEmp1, System.Drawing.Brushes.Black, 10, x)
                Case Else
                    e.Graphics.DrawString("Base Imponible: " & ALTA_F.base_i3.Text & " " & Form1.simbolo_moneda.Text, fntEmp1, System.Drawing.Brushes.Black, 10, x)
            End Select
            x = x + 15
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("Iva (" & ALTA_F.iva3.Text & " %): " & ALTA_F.imp_iva3.Text & " " & Form1.simbolo_moneda.Text, fntEmp1, System.Drawing.Brushes.Black, 10, x)
                Case "2"
                    e.Graphics.DrawString("Impôt (" & ALTA_F.iva3.Text & " %): " & ALTA_F.imp_iva3.Text & " " & Form1.simbolo_moneda.Text, fntEmp1, System.Drawing.Brushes.Black, 10, x)
                Case Else
                    e.Graphics.DrawString("Iva (" & ALTA_F.iva3.Text & " %): " & ALTA_F.imp_iva3.Text & " " & Form1.simbolo_moneda.Text, fntEmp1, System.Drawing.Brushes.Black, 10, x)
            End Select

            x = x + 15
        Else
        End If
        ' The fourth band reads base_i4, iva4 and imp_iva4, and is skipped under the same
        ' condition.
        If ALTA_F.base_i4.Text <> "" And ALTA_F.base_i4.Text <> "0" Then
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("Base Imponible : " & ALTA_F.base_i4.Text & " " & Form1.simbolo_moneda.Text, fntEmp1, System.Drawing.Brushes.Black, 10, x)
                Case "2"
                    e.Graphics.DrawString("Base fiscale: " & ALTA_F.base_i4.Text & " " & Form1.simbolo_moneda.Text, fntEmp1, System.Drawing.Brushes.Black, 10, x)
                Case "3"
                    e.Graphics.DrawString("Taxable: " & ALTA_F.base_i4.Text & " " & Form1.simbolo_moneda.Text, fntEmp1, System.Drawing.Brushes.Black, 10, x)
                Case Else
                    e.Graphics.DrawString("Base Imponible: " & ALTA_F.base_i4.Text & " " & Form1.simbolo_moneda.Text, fntEmp1, System.Drawing.Brushes.Black, 10, x)
            End Select
            x = x + 15
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("Iva (" & ALTA_F.iva4.Text & " %): " & ALTA_F.imp_iva4.Text & " " & Form1.simbolo_moneda.Text, fntEmp1, System.Drawing.Brushes.Black, 10, x)
                Case "2"
                    e.Graphics.DrawString("Impôt (" & ALTA_F.iva4.Text & " %): " & ALTA_F.imp_iva4.Text & " " & Form1.simbolo_moneda.Text, fntEmp1, System.Drawing.Brushes.Black, 10, x)
                Case Else
                    e.Graphics.DrawString("Iva (" & ALTA_F.iva4.Text & " %): " & ALTA_F.imp_iva4.Text & " " & Form1.simbolo_moneda.Text, fntEmp1, System.Drawing.Brushes.Black, 10, x)
            End Select

            x = x + 15
        Else
        End If

        ' An extra 15 units separate the tax lines from the grand total.
        x = x + 15

        Dim ALPRO2 As String
        Dim LONG5 As Integer = 0
        Dim CADENA5 As String = ""
        Dim CUENTA5 As Integer = 0
        Dim DECIMALES5 As Integer = 0
        Dim CUENTADECIMALES5 As Boolean = False
        Dim DECIMAL5 As String = ""


        ' The grand total is taken as text from the invoice form, not summed from the group
        ' subtotals drawn above.
        ALPRO2 = ALTA_F.total.Text

        ' The scan length is taken before dots become commas. The replace lets a total written
        ' with a dot be padded by the comma rule, e.g. "15.5" becomes "15,5" and then "15,50" when
        ' the comma lies within the scanned range.
        CUENTA5 = Len(Int(ALPRO2))
        ALPRO2 = Replace(ALPRO2, ".", ",")
        For LONG5 = 1 To CUENTA5 Step 1
            CADENA5 = Mid(ALPRO2, LONG5, 1)
            If CADENA5 = "," Or CUENTADECIMALES5 = True Then
                If CADENA5 <> "" And CADENA5 <> " " Then
                    DECIMALES5 = DECIMALES5 + 1
                    CUENTADECIMALES5 = True
                    DECIMAL5 = DECIMAL5 + CADENA5
                Else

                End If

            Else

            End If
        Next

        If DECIMALES5 = 2 Then
            ALPRO2 = ALPRO2 + "0"

        End If
        If DECIMALES5 = 1 Then
            ALPRO2 = ALPRO2 + "00"

        End If

        If DECIMALES5 = 0 Then
            ALPRO2 = ALPRO2 + ",00"
        End If

        ' The grand total uses the 9-point bold font, the same one as the invoice number.
        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString("TOTAL IMPORTE: " & ALPRO2 & " " & Form1.simbolo_moneda.Text, fntPeq, System.Drawing.Brushes.Black, 10, x)
            Case "2"
                e.Graphics.DrawString("MONTANT TOTAL: " & ALPRO2 & " " & Form1.simbolo_moneda.Text, fntPeq, System.Drawing.Brushes.Black, 10, x)
            Case "3"
                e.Graphics.DrawString("TOTAL AMOUNT: " & ALPRO2 & " " & Form1.simbolo_moneda.Text, fntPeq, System.Drawing.Brushes.Black, 10, x)
            Case Else
                e.Graphics.DrawString("TOTAL IMPORTE: " & ALPRO2 & " " & Form1.simbolo_moneda.Text, fntPeq, System.Drawing.Brushes.Black, 10, x)
        End Select
        x = x + 15
        ' With the Impri_n_cuenta setting at "1", the bank line is printed from the EMPRESA form:
        ' bank description, entidad, oficina, dc and ncuenta, separated by spaces.
        If My.Settings.Impri_n_cuenta = "1" Then
            e.Graphics.DrawString(EMPRESA.desc_banco.Text & " " & EMPRESA.entidad.Text & " " & EMPRESA.oficina.Text & " " & EMPRESA.dc.Text & " " & EMPRESA.ncuenta.Text, fntEmp1, System.Drawing.Brushes.Black, 10, x)
            x = x + 15
        End If

        ' The footer uses the 5-point fonts. It holds the version text from Form1, then the
        ' company name from the EMPRESA form rather than from this form's nempresa control.
        e.Graphics.DrawString("D-TPV " & Form1.ver.Text, fntEmp2, System.Drawing.Brushes.Black, 10, x)
        x = x + 15
        e.Graphics.DrawString(EMPRESA.nempresa.Text, fntPeq2, System.Drawing.Brushes.Black, 10, x)
        x = x + 10

        x = x + 150
        e.Graphics.DrawString(".", fntPeq2, System.Drawing.Brushes.Black, 10, x)
        x = x + 10
        ' No second page is ever requested, so the print job always ends after this page.
        e.HasMorePages = False
        ' dbCon2 is closed once after the last group, which leaves it in the same closed state
        ' whether or not any group ran.
        Form1.dbCon2.Close()

        ALTA_F = Nothing

        ' The four fonts created at the top are released here. The brushes and pens come from the
        ' shared Brushes and Pens classes and are not disposed.
        fntEmp1.Dispose()
        fntEmp2.Dispose()
        fntPeq.Dispose()
        fntPeq2.Dispose()

    End Sub

End Class
