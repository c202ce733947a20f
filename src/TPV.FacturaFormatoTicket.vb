' Draws a sales invoice in narrow ticket layout as a print-page handler on the TPV form, with
' every label chosen by My.Settings.idioma. The header comes from this form's controls and from
' the alta_FACTURAS_A_CLIENTES_TPV form. The body reopens Form1's two MySQL connections and walks
' the GRUPO table on dbCon. For each group it reads that group's lines on dbCon2, from either a
' per-session temp table or L_TICKETS, and prints quantity, unit price, amount and a group
' subtotal. Amounts are padded to two decimals by counting characters from the comma, and their x
' position is picked from the text length so columns line up on the right. Discount, up to four
' tax bands, the total and a footer follow, all on a single page.
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports System.Net.Mail
Imports System.Security.Cryptography
Imports MySql.Data.MySqlClient
Imports System.Management
Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Meant to be attached to a PrintDocument's PrintPage event. It reads the invoice form, this
    ''' form's controls and Form1's shared connections, so all of them must be filled and reachable
    ''' before printing starts.
    ''' </summary>
    Private Sub prt_PrintFactura_ticket(sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' linea starts at the top margin and grows by one line height per header row. sangria
        ' holds the left margin.
        Dim linea As Single = e.MarginBounds.Top
        Dim sangria As Single = e.MarginBounds.Left

        Dim sql As String

        ' fuenterin (Arial 8) is the body font, fuenteEncabezado (Arial 9 bold) is for the invoice
        ' number and the total, and fuente (Arial 5) is for the footer company line; all three are
        ' disposed at the end.
        Dim fuenterin As New Font("Arial", 8, FontStyle.Regular)
        ' The invoice number is the series and the number joined by a slash, so series "A" and
        ' number "125" print as "A/125".
        Dim N_FACT As String = alta_FACTURAS_A_CLIENTES_TPV.serie_f.Text & "/" & alta_FACTURAS_A_CLIENTES_TPV.n_fact.Text
        ' fa points to the same Font object as fuenterin, so disposing fuenterin at the end also
        ' releases fa.
        Dim fa As Font = fuenterin
        ' Line height of the 8-point font as measured on this printer's Graphics, used to advance
        ' linea.
        Dim numeroLetras As Single = fa.GetHeight(e.Graphics)
        Dim fuenteEncabezado As New Font("Arial", 9, FontStyle.Bold)

        Dim fuente As New Font("Arial", 5, FontStyle.Regular)
        ' y is the x position of the unit price. It is declared at method scope, so it keeps its
        ' value from one row to the next.
        Dim y As Integer
        Dim lineaTicket, lineaGrupo As Integer
        Dim dataTickets As String
        Dim fecha, tabla_tickets_linea, nom_tabla, tipo_t As String
        ' Running sum of the current group's line amounts, reset to zero after each group's
        ' subtotal is drawn.
        Dim v_total_importe As Double
        Dim correcto, correcto1 As Boolean
        Dim carrobj, carrProd As MySqlCommand
        Dim dataReadproc As IDataReader

        ' Each language switch maps "1" to Spanish, "2" to French and "3" to English, and any
        ' other value falls back to the Spanish text. Header rows sit at fixed y coordinates, 15
        ' units apart from 20, whatever the page margins are.
        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString("Factura Nº " & N_FACT, fuenteEncabezado, Brushes.Black, 10, 20)
            Case "2"
                e.Graphics.DrawString("Numéro de facture " & N_FACT, fuenteEncabezado, Brushes.Black, 10, 20)
            Case "3"
                e.Graphics.DrawString("Invoice Number " & N_FACT, fuenteEncabezado, Brushes.Black, 10, 20)
            Case Else
                e.Graphics.DrawString("Factura Nº " & N_FACT, fuenteEncabezado, Brushes.Black, 10, 20)
        End Select


        linea = linea + fuenteEncabezado.GetHeight(e.Graphics)
        linea = linea + numeroLetras
        Select Case My.Settings.idioma
            Case "1"
                ' The location name comes from Form1.Local and the terminal number from Ntpv.
                e.Graphics.DrawString("" & Form1.Local.Text & " - TPV Nº " & Ntpv.Text, fa, Brushes.Black, 10, 35)
            Case "2"
                e.Graphics.DrawString(Form1.Local.Text & " - POS: " & Ntpv.Text, fa, Brushes.Black, 10, 35)
            Case "3"
                e.Graphics.DrawString(Form1.Local.Text & " - POS No." & Ntpv.Text, fa, Brushes.Black, 10, 35)
            Case Else
                e.Graphics.DrawString(Form1.Local.Text & " - TPV Nº " & Ntpv.Text, fa, Brushes.Black, 10, 35)
        End Select
        linea = linea + numeroLetras
        Select Case My.Settings.idioma
            Case "1"
                ' Prints the current local time at the moment of printing, formatted by the
                ' current culture.
                e.Graphics.DrawString("Fecha: " & Now.ToString, fa, Brushes.Black, 10, 50)
            Case "2"
                e.Graphics.DrawString("Date: " & Now.ToString, fa, Brushes.Black, 10, 50)
            Case "3"
                e.Graphics.DrawString("Date:" & Now.ToString, fa, Brushes.Black, 10, 50)
            Case Else
                e.Graphics.DrawString("Fecha: " & Now.ToString, fa, Brushes.Black, 10, 50)
        End Select
        linea = linea + numeroLetras
        ' Company name, tax ID, address and phone come from this form's own controls, on
        ' consecutive 15-unit rows ending at 110.
        e.Graphics.DrawString(nempresa.Text, fa, Brushes.Black, 10, 65)
        linea = linea + numeroLetras
        e.Graphics.DrawString(nif.Text, fa, Brushes.Black, 10, 80)
        linea = linea + numeroLetras
        e.Graphics.DrawString(direccion.Text, fa, Brushes.Black, 10, 95)
        linea = linea + numeroLetras
        e.Graphics.DrawString(telefono.Text, fa, Brushes.Black, 10, 110)

        linea = linea + numeroLetras
        Select Case My.Settings.idioma
            Case "1"
                ' The attendant line is at 140, leaving an empty row after the phone.
                e.Graphics.DrawString("Le atendio: " & Nvend.Text, fa, Brushes.Black, 10, 140)
            Case "2"
                e.Graphics.DrawString("Vendeur: " & Nvend.Text, fa, Brushes.Black, 10, 140)
            Case "3"
                e.Graphics.DrawString("Vendor:" & Nvend.Text, fa, Brushes.Black, 10, 140)
            Case Else
                e.Graphics.DrawString("Le atendio: " & Nvend.Text, fa, Brushes.Black, 10, 140)
        End Select

        linea = linea + numeroLetras
        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString("Cliente: ", fa, Brushes.Black, 10, 170)
            Case "2"
                e.Graphics.DrawString("Client: ", fa, Brushes.Black, 10, 170)
            Case "3"
                e.Graphics.DrawString("Customer: ", fa, Brushes.Black, 10, 170)
            Case Else
                e.Graphics.DrawString("Cliente: ", fa, Brushes.Black, 10, 170)
        End Select
        linea = linea + numeroLetras
        ' Under each language, ncli.Text is compared with that language's word for no customer.
        ' Only an exact match prints the cash label; any other text prints name, ID and address
        ' from the invoice form. For example, "Ninguno" under language "2" prints the customer
        ' fields, because that branch compares against "Aucun".
        Select Case My.Settings.idioma
            Case "1"
                If ncli.Text = "Ninguno" Then
                    e.Graphics.DrawString("Contado", fa, Brushes.Black, 10, 185)
                Else
                    e.Graphics.DrawString(alta_FACTURAS_A_CLIENTES_TPV.N_CLI.Text & " " & alta_FACTURAS_A_CLIENTES_TPV.APE_CLI.Text, fa, Brushes.Black, 10, 185)
                    linea = linea + numeroLetras
                    e.Graphics.DrawString(alta_FACTURAS_A_CLIENTES_TPV.DNI_CLI.Text, fa, Brushes.Black, 10, 200)
                    linea = linea + numeroLetras
                    e.Graphics.DrawString(alta_FACTURAS_A_CLIENTES_TPV.DIRECC_CLI.Text, fa, Brushes.Black, 10, 215)
                End If
            Case "2"
                If ncli.Text = "Aucun" Then
                    e.Graphics.DrawString("Cash", fa, Brushes.Black, 10, 185)
                Else
                    e.Graphics.DrawString(alta_FACTURAS_A_CLIENTES_TPV.N_CLI.Text & " " & alta_FACTURAS_A_CLIENTES_TPV.APE_CLI.Text, fa, Brushes.Black, 10, 185)
                    linea = linea + numeroLetras
                    e.Graphics.DrawString(alta_FACTURAS_A_CLIENTES_TPV.DNI_CLI.Text, fa, Brushes.Black, 10, 200)
                    linea = linea + numeroLetras
                    e.Graphics.DrawString(alta_FACTURAS_A_CLIENTES_TPV.DIRECC_CLI.Text, fa, Brushes.Black, 10, 215)
                End If
            Case "3"
                If ncli.Text = "None" Then
                    e.Graphics.DrawString("Cash", fa, Brushes.Black, 10, 185)
                Else
                    e.Graphics.DrawString(alta_FACTURAS_A_CLIENTES_TPV.N_CLI.Text & " " & alta_FACTURAS_A_CLIENTES_TPV.APE_CLI.Text, fa, Brushes.Black, 10, 185)
                    linea = linea + numeroLetras
                    e.Graphics.DrawString(alta_FACTURAS_A_CLIENTES_TPV.DNI_CLI.Text, fa, Brushes.Black, 10, 200)
                    linea = linea + numeroLetras
                    e.Graphics.DrawString(alta_FACTURAS_A_CLIENTES_TPV.DIRECC_CLI.Text, fa, Brushes.Black, 10, 215)
                End If
            Case Else
                If ncli.Text = "Ninguno" Then
                    e.Graphics.DrawString("Contado", fa, Brushes.Black, 10, 185)
                Else
                    e.Graphics.DrawString(alta_FACTURAS_A_CLIENTES_TPV.N_CLI.Text & " " & alta_FACTURAS_A_CLIENTES_TPV.APE_CLI.Text, fa, Brushes.Black, 10, 185)
                    linea = linea + numeroLetras
                    e.Graphics.DrawString(alta_FACTURAS_A_CLIENTES_TPV.DNI_CLI.Text, fa, Brushes.Black, 10, 200)
                    linea = linea + numeroLetras
                    e.Graphics.DrawString(alta_FACTURAS_A_CLIENTES_TPV.DIRECC_CLI.Text, fa, Brushes.Black, 10, 215)
                End If
        End Select

        ' Prints the dining room and table at 245 and the detail title at 260. Languages "2" and
        ' "3" also print a column header row at 275 and a rule at 295. The Else branch draws the
        ' rule without headers, and "1" draws neither.
        Select Case My.Settings.idioma
            Case "1"
                linea = linea + numeroLetras
                e.Graphics.DrawString("Comedor: " & alta_FACTURAS_A_CLIENTES_TPV.comedor.Text & " Mesa: " & alta_FACTURAS_A_CLIENTES_TPV.mesa.Text, fa, Brushes.Black, 10, 245)
                linea = linea + numeroLetras
                e.Graphics.DrawString("Detalle de la Factura: ", fa, Brushes.Black, 10, 260)
            Case "2"

                linea = linea + numeroLetras
                e.Graphics.DrawString("Salle à manger: " & alta_FACTURAS_A_CLIENTES_TPV.comedor.Text & " Table: " & alta_FACTURAS_A_CLIENTES_TPV.mesa.Text, fa, Brushes.Black, 10, 245)
                linea = linea + numeroLetras
                e.Graphics.DrawString("Détail facture: ", fa, Brushes.Black, 10, 260)
                linea = linea + numeroLetras
                e.Graphics.DrawString("Produit", fa, Brushes.Black, 10, 275)
                e.Graphics.DrawString("Quantité", fa, Brushes.Black, 175, 275)
                e.Graphics.DrawString("Prix", fa, Brushes.Black, 212, 275)
                e.Graphics.DrawLine(Pens.Black, 5, 295, 260, 295)
            Case "3"
                linea = linea + numeroLetras
                e.Graphics.DrawString("Diner room " & alta_FACTURAS_A_CLIENTES_TPV.comedor.Text & " Table:" & alta_FACTURAS_A_CLIENTES_TPV.mesa.Text, fa, Brushes.Black, 10, 245)
                linea = linea + numeroLetras
                e.Graphics.DrawString("Invoice Detail", fa, Brushes.Black, 10, 260)
                linea = linea + numeroLetras
                e.Graphics.DrawString("Item", fa, Brushes.Black, 10, 275)
                e.Graphics.DrawString("Qty", fa, Brushes.Black, 175, 275)
                e.Graphics.DrawString("Amount", fa, Brushes.Black, 212, 275)
                e.Graphics.DrawLine(Pens.Black, 5, 295, 260, 295)
            Case Else
                linea = linea + numeroLetras
                e.Graphics.DrawString("Comedor: " & alta_FACTURAS_A_CLIENTES_TPV.comedor.Text & " Mesa: " & alta_FACTURAS_A_CLIENTES_TPV.mesa.Text, fa, Brushes.Black, 10, 245)
                linea = linea + numeroLetras
                e.Graphics.DrawString("Detalle de la Factura: ", fa, Brushes.Black, 10, 260)

                linea = linea + numeroLetras
                e.Graphics.DrawLine(Pens.Black, 5, 295, 260, 295)
        End Select


        ' The first item row would start at 300, just under the rule at 295. Inside the group loop
        ' it is moved below each group header.
        lineaTicket = 300
        fecha = Format(Now.Date, "yyyy/MM/dd")

        Select Case Form1.conn.Text
            Case "1"
                tipo_t = "L_TICKETS_APAR"
            Case "2"
                tipo_t = "L_TICKETS_APAR"
        End Select

        ' Both shared connections are closed and reopened, so each print works on freshly opened
        ' connections. Any exception from Open, including a connection object that is Nothing,
        ' falls back to Form1.Conexion().
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open()
        Catch ex As Exception
            Form1.Conexion()
        End Try
        ' A second connection is needed because the group reader stays open on dbCon while each
        ' group's line query runs. MySQL Connector/NET allows only one open reader per connection.
        If Not Form1.dbCon2 Is Nothing Then
            Form1.dbCon2.Close()
        End If
        Try
            Form1.dbCon2.Open()
        Catch ex As Exception
            Form1.Conexion()

        End Try
        Try

        Catch ex As MySqlException
            MsgBox(ex.Message.ToString)
            Form1.insertar_notificacion(" Error " + ex.Message.ToString)
            Form1.gestion_de_error(ex.Message.ToString)
            correcto = False

        End Try
        correcto1 = True
        dataTickets = "1"
        ' lineaGrupo is the y of the first group header. Each later group starts 20 units below
        ' the previous group's subtotal.
        lineaGrupo = 310
        tabla_tickets_linea = "GRUPO"
        carrobj = New MySqlCommand()
        carrProd = New MySqlCommand()
        carrobj.Connection = Form1.dbCon
        ' Every row of GRUPO becomes a section, in the order the server returns them. A group with
        ' no matching lines still prints its header, rule and a zero subtotal, "0,00".
        carrobj.CommandText = "SELECT * FROM " + tabla_tickets_linea + ";"
        carrobj.CommandType = CommandType.Text
        dataReadproc = carrobj.ExecuteReader()
        While dataReadproc.Read
            ' Each group header shows the group description at the left, then quantity, unit and
            ' amount labels at x 155, 185 and 230.
            e.Graphics.DrawString(dataReadproc.Item("descripcion"), fa, Brushes.Black, 10, lineaGrupo)
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("Cant", fa, Brushes.Black, 155, lineaGrupo)
                    e.Graphics.DrawString("Unidad", fa, Brushes.Black, 185, lineaGrupo)
                    e.Graphics.DrawString("Importe", fa, Brushes.Black, 230, lineaGrupo)
                Case "2"
                    e.Graphics.DrawString("Quantité", fa, Brushes.Black, 155, lineaGrupo)
                    e.Graphics.DrawString("Unité", fa, Brushes.Black, 185, lineaGrupo)
                    e.Graphics.DrawString("Montant", fa, Brushes.Black, 230, lineaGrupo)
                Case "3"
                    e.Graphics.DrawString("Qty", fa, Brushes.Black, 155, lineaGrupo)
                    e.Graphics.DrawString("Unity", fa, Brushes.Black, 185, lineaGrupo)
                    e.Graphics.DrawString("Amount", fa, Brushes.Black, 230, lineaGrupo)
                Case Else
                    e.Graphics.DrawString("Cant", fa, Brushes.Black, 155, lineaGrupo)
                    e.Graphics.DrawString("Unidad", fa, Brushes.Black, 185, lineaGrupo)
                    e.Graphics.DrawString("Importe", fa, Brushes.Black, 230, lineaGrupo)
            End Select
            ' The rule is drawn 20 units below the header, and the group's first item row starts 5
            ' units below the rule.
            lineaGrupo = lineaGrupo + 20
            e.Graphics.DrawLine(Pens.Black, 10, lineaGrupo, 260, lineaGrupo)

            lineaTicket = lineaGrupo + 5
            fecha = Format(Now.Date, "yyyy/MM/dd")
            Select Case Form1.conn.Text
                Case "1"
                    tipo_t = "L_TICKETS_APAR"
                Case "2"
                    tipo_t = "L_TICKETS_APAR"
            End Select

            ' The temp table name is built from the terminal, session and ticket numbers: terminal
            ' "1", session "7" and ticket "42" give temp_linea_1_7_42. A table name cannot be a
            ' query parameter, so it is concatenated, while the group id goes through @grupo.
            nom_tabla = "temp_linea_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text & ""


            Dim tickets, tickets_num_art As MySqlCommand
            Dim dataReadtickets As IDataReader
            tickets = New MySqlCommand()
            tickets_num_art = New MySqlCommand()
            tickets.Connection = Form1.dbCon2
            ' Type "N" reads the current ticket's lines from the temp table. Type "R" reads the
            ' stored lines of ticket ultitick.id_t from L_TICKETS. Both filter by the current
            ' group's id. The two sources use different column names, which is why the row loop
            ' repeats its logic for each type.
            Select Case alta_FACTURAS_A_CLIENTES_TPV.tipo.Text
                Case "N"

                    tickets.CommandText = "SELECT * FROM " & nom_tabla & " where GRUPO = @grupo;"
                    tickets.Parameters.AddWithValue("@grupo", dataReadproc.Item("id").ToString)

                Case "R"
                    tickets.CommandText = "SELECT ID,Desc_art,num_art,total_importe FROM L_TICKETS where (n_ticket = @n_ticket) and ( GRUPO = @grupo);"
                    tickets.Parameters.AddWithValue("@n_ticket", ultitick.id_t.Text)
                    tickets.Parameters.AddWithValue("@grupo", dataReadproc.Item("id").ToString)

                Case Else

            End Select
            tickets.CommandType = CommandType.Text
            dataReadtickets = tickets.ExecuteReader

            While dataReadtickets.Read
                Select Case alta_FACTURAS_A_CLIENTES_TPV.tipo.Text
                    Case "N"
                        ' A row with an empty quantity is drawn after an arrow and gets no unit
                        ' price. The description is cut to 30 characters, and the arrow prefix
                        ' counts toward those 30.
                        If dataReadtickets.Item("CANT") = "" Then
                            e.Graphics.DrawString(Mid("-> " & dataReadtickets.Item("articulo"), 1, 30), fa, Brushes.Black, 10, lineaTicket)

                        Else
                            e.Graphics.DrawString(Mid(dataReadtickets.Item("articulo"), 1, 30), fa, Brushes.Black, 10, lineaTicket)
                        End If
                        e.Graphics.DrawString(dataReadtickets.Item("cant"), fa, Brushes.Black, 175, lineaTicket)
                        Dim cuerpoimporte As Integer
                        cuerpoimporte = 230
                        Dim direc As String
                        ' The amount is read as text. The subtotal adds it rounded to two
                        ' decimals, before any padding is appended.
                        direc = dataReadtickets.Item("importe")
                        v_total_importe = v_total_importe + Math.Round(CDbl(direc), 2)

                        Dim fila As Integer
                        fila = 0
                        Dim codigo As String
                        codigo = ""
                        Dim lon As Integer
                        lon = 0
                        Dim c As Integer
                        c = 0
                        Dim existe_coma As Boolean
                        existe_coma = False
                        Dim codtel, concod As String
                        concod = ""
                        ' Padding scan: lon sets how many characters are inspected. From the first
                        ' comma on, every non-blank character counts in c, the comma included. Mid
                        ' past the end of the text returns "", which is skipped.
                        lon = Len(Int(direc))
                        For i As Integer = 1 To lon
                            codigo = Mid(direc, i, 1)

                            If codigo = "," Or existe_coma = True Then

                                If codigo = "" Or codigo = " " Then

                                Else
                                    c = c + 1
                                    existe_coma = True
                                    concod = concod & codigo
                                End If
                            Else
                            End If
                        Next
                        ' When the scan reaches a comma, c = 2 means one decimal, so "12,5"
                        ' becomes "12,50". c = 1 is a bare comma, which gets "00". c = 0 means no
                        ' comma, so "12" becomes "12,00". Three or more leaves the text unchanged.
                        ' Only a comma is recognised, so this matches numbers written with a comma
                        ' decimal separator.
                        If c = 2 Then
                            direc = direc & "0"
                        End If
                        If c = 1 Then
                            direc = direc & "00"
                        End If

                        If c = 0 Then
                            direc = direc & ",00"
                        End If

                        Dim yy As String
                        yy = dataReadtickets.Item("cant")
                        If yy <> "" Then
                            Dim importe_uni1 As String
                            ' Unit price is amount divided by quantity, rounded to two decimals,
                            ' then padded the same way. For example, "10,00" with quantity "4"
                            ' gives 2.5, which is text "2,5" under a comma culture and is padded
                            ' to "2,50".
                            importe_uni1 = Math.Round(direc / CDbl(dataReadtickets.Item("cant")), 2)
                            Dim fila1 As Integer
                            fila1 = 0
                            Dim codigo1 As String
                            codigo1 = ""
                            Dim lon1 As Integer
                            lon1 = 0
                            Dim c1 As Integer
                            c1 = 0
                            Dim existe_coma1 As Boolean
                            existe_coma1 = False
                            Dim concod1 As String
                            concod1 = ""
                            lon1 = Len(Int(importe_uni1))
                            For i As Integer = 1 To lon1
                                codigo1 = Mid(importe_uni1, i, 1)

                                If codigo1 = "," Or existe_coma1 = True Then

                                    If codigo1 = "" Or codigo1 = " " Then

                                    Else
                                        c1 = c1 + 1
                                        existe_coma1 = True
                                        concod1 = concod1 & codigo1
                                    End If
                                Else
                                End If
                            Next
                            If c1 = 2 Then
                                importe_uni1 = importe_uni1 & "0"
                            End If
                            If c1 = 1 Then
                                importe_uni1 = importe_uni1 & "00"
                            End If

                            If c1 = 0 Then
                                importe_uni1 = importe_uni1 & ",00"
                            End If
                            ' The x position is chosen from the text length, so longer values
                            ' start further left and right edges roughly align. "2,50" (length 4)
                            ' goes at 195 and "12,50" (length 5) at 189. Lengths outside 4 to 8
                            ' leave y at its previous value, or 0 on the first row printed.
                            Select Case Len(importe_uni1)
                                Case 4
                                    y = 195
                                Case 5
                                    y = 189
                                Case 6
                                    y = 182
                                Case 7
                                    y = 175
                                Case 8
                                    y = 170

                            End Select
                            e.Graphics.DrawString(importe_uni1, fa, Brushes.Black, y, lineaTicket)


                        End If
                        ' Same right alignment for the amount column: "12,50" is placed at 219 and
                        ' "123,45" at 212. Lengths outside 4 to 8 keep the default of 230.
                        Select Case Len(direc)
                            Case 4
                                cuerpoimporte = 225
                            Case 5
                                cuerpoimporte = 219
                            Case 6
                                cuerpoimporte = 212
                            Case 7
                                cuerpoimporte = 205
                            Case 8
                                cuerpoimporte = 200

                        End Select
                        e.Graphics.DrawString(direc, fa, Brushes.Black, cuerpoimporte, lineaTicket)
                        ' Each item row is 15 units tall, and the group subtotal is drawn at the y
                        ' reached after the last row.
                        lineaTicket = lineaTicket + 15

                    ' Same output as the "N" branch, using Num_art, desc_Art and total_importe.
                    ' Here the unit price is computed before the amount is padded, which divides
                    ' the same number because padding adds only zeros.
                    Case "R"
                        If dataReadtickets.Item("Num_art") = "" Then
                            e.Graphics.DrawString(Mid("-> " & dataReadtickets.Item("desc_Art"), 1, 30), fa, Brushes.Black, 10, lineaTicket)
                        Else
                            e.Graphics.DrawString(Mid(dataReadtickets.Item("desc_Art"), 1, 30), fa, Brushes.Black, 10, lineaTicket)
                        End If

                        e.Graphics.DrawString(dataReadtickets.Item("Num_art"), fa, Brushes.Black, 175, lineaTicket)
                        Dim cuerpoimporte As Integer
                        cuerpoimporte = 230

                        Dim direc As String
                        direc = dataReadtickets.Item("total_importe")
                        v_total_importe = v_total_importe + Math.Round(CDbl(direc), 2)
                        Dim fila As Integer
                        fila = 0
                        Dim codigo As String
                        codigo = ""
                        Dim lon As Integer
                        lon = 0
                        Dim c As Integer
                        c = 0
                        Dim existe_coma As Boolean
                        existe_coma = False
                        Dim codtel, concod As String
                        concod = ""
                        lon = Len(Int(direc))
                        Dim yy As String
                        yy = dataReadtickets.Item("num_art")
                        If yy <> "" Then
                            Dim importe_uni1 As String
                            importe_uni1 = Math.Round(direc / CDbl(dataReadtickets.Item("Num_art")), 2)
                            Dim fila1 As Integer
                            fila1 = 0
                            Dim codigo1 As String
                            codigo1 = ""
                            Dim lon1 As Integer
                            lon1 = 0
                            Dim c1 As Integer
                            c1 = 0
                            Dim existe_coma1 As Boolean
                            existe_coma1 = False
                            Dim concod1 As String
                            concod1 = ""
                            lon1 = Len(Int(importe_uni1))
                            For i As Integer = 1 To lon1
                                codigo1 = Mid(importe_uni1, i, 1)

                                If codigo1 = "," Or existe_coma1 = True Then

                                    If codigo1 = "" Or codigo1 = " " Then

                                    Else
                                        c1 = c1 + 1
                                        existe_coma1 = True
                                        concod1 = concod1 & codigo1
                                    End If
                                Else
                                End If
                            Next
                            If c1 = 2 Then
                                importe_uni1 = importe_uni1 & "0"
                            End If
                            If c1 = 1 Then
                                importe_uni1 = importe_uni1 & "00"
                            End If

                            If c1 = 0 Then
                                importe_uni1 = importe_uni1 & ",00"
                            End If
                            Select Case Len(importe_uni1)
                                Case 4
                                    y = 195
                                Case 5
                                    y = 189
                                Case 6
                                    y = 182
                                Case 7
                                    y = 175
                                Case 8
                                    y = 170

                            End Select
                            e.Graphics.DrawString(importe_uni1, fa, Brushes.Black, y, lineaTicket)
                        End If


                        For i As Integer = 1 To lon
                            codigo = Mid(direc, i, 1)

                            If codigo = "," Or existe_coma = True Then

                                If codigo = "" Or codigo = " " Then

                                Else
                                    c = c + 1
                                    existe_coma = True
                                    concod = concod & codigo
                                End If
                            Else
                            End If
                        Next

                        If c = 2 Then
                            direc = direc & "0"
                        End If
                        If c = 1 Then
                            direc = direc & "00"
                        End If

                        If c = 0 Then
                            direc = direc & ",00"
                        End If
                        Select Case Len(direc)
                            Case 4
                                cuerpoimporte = 225
                            Case 5
                                cuerpoimporte = 219
                            Case 6
                                cuerpoimporte = 212
                            Case 7
                                cuerpoimporte = 205
                            Case 8
                                cuerpoimporte = 200

                        End Select
                        e.Graphics.DrawString(direc, fa, Brushes.Black, cuerpoimporte, lineaTicket)

                        lineaTicket = lineaTicket + 15

                    Case Else

                End Select
            End While

            ' The line reader is closed before the next group so dbCon2 is free for the next
            ' group's query.
            dataReadtickets.Close()
            dataReadtickets = Nothing
            Dim Codigospostales, con1, Codigospostales1, codtel1, concod2 As String
            Dim fila2, lon2, c2 As Integer
            ' The subtotal is turned from Double to text and padded like the amounts: 0 gives
            ' "0,00" and 12.5 gives "12,5" and then "12,50". It is drawn at x 60 with the group
            ' description and Form1.simbolo_moneda.
            con1 = v_total_importe
            fila2 = 0
            Codigospostales1 = ""
            lon2 = 0
            c2 = 0
            Dim existe_coma2 As Boolean
            existe_coma2 = False
            concod2 = ""
            lon2 = Len(Int(con1))


            For fila2 = 1 To lon2
                Codigospostales1 = Mid(con1, fila2, 1)

                If Codigospostales1 = "," Or existe_coma2 = True Then

                    If Codigospostales1 = "" Or Codigospostales1 = " " Then

                    Else
                        c2 = c2 + 1
                        existe_coma2 = True
                        concod2 = concod2 & Codigospostales1
                    End If
                Else
                End If
            Next
            If c2 = 2 Then
                con1 = con1 & "0"
            End If

            If c2 = 1 Then
                con1 = con1 & "00"
            End If

            If c2 = 0 Then
                con1 = con1 & ",00"
            End If
            e.Graphics.DrawString("Sub Total " & dataReadproc.Item("descripcion") & " = " & con1 & " " & Form1.simbolo_moneda.Text, fa, Brushes.Black, 60, lineaTicket)

            ' Resetting the sum makes each subtotal cover only its own group. The next group
            ' header goes 20 units below this subtotal.
            v_total_importe = 0
            lineaGrupo = lineaTicket + 20
        End While
        ' Once every group is done, the group reader and both connections are closed; the next
        ' print reopens them at the top.
        dataReadproc.Close()

        Form1.dbCon2.Close()
        Form1.dbCon.Close()
        lineaTicket = lineaTicket + 15
        ' A dto value of "--" is written back to the control as "0". When dto exceeds ndto and
        ' ndto is not "0", ndto takes dto's value, so dto 10 and ndto 5 print "Dto: 10%". An ndto
        ' of "0" stays "0" whatever dto holds, and then no discount line is printed. Both controls
        ' keep these changes after printing, and CDbl throws on non-numeric text.
        If dto.Text = "--" Then
            dto.Text = "0"
        End If
        If CDbl(dto.Text) > CDbl(ndto.Text) And ndto.Text <> "0" Then
            ndto.Text = dto.Text
        End If

        If ndto.Text <> "0" Then
            e.Graphics.DrawString("Dto: " & ndto.Text & "%", fa, Brushes.Black, 10, lineaTicket)
            lineaTicket = lineaTicket + 15
        Else

        End If


        ' Up to four tax bands follow. Each prints a base line and a tax line only when its base
        ' is neither empty nor "0". The values are printed as text from the invoice form, not
        ' recalculated here. The tax-line switch has no case "3", so English uses the "Iva" label.
        If alta_FACTURAS_A_CLIENTES_TPV.base_i.Text <> "" And alta_FACTURAS_A_CLIENTES_TPV.base_i.Text <> "0" Then

            Select Case My.Settings.idioma
                Case "1"

                    e.Graphics.DrawString("Base Imponible: " & alta_FACTURAS_A_CLIENTES_TPV.base_i.Text & " " & Form1.simbolo_moneda.Text, fa, Brushes.Black, 10, lineaTicket)
                Case "2"

                    e.Graphics.DrawString("Base fiscale: " & alta_FACTURAS_A_CLIENTES_TPV.base_i.Text & " " & Form1.simbolo_moneda.Text, fa, Brushes.Black, 10, lineaTicket)
                Case "3"

                    e.Graphics.DrawString("Taxable: " & alta_FACTURAS_A_CLIENTES_TPV.base_i.Text & " " & Form1.simbolo_moneda.Text, fa, Brushes.Black, 10, lineaTicket)
                Case Else

                    e.Graphics.DrawString("Base Imponible: " & alta_FACTURAS_A_CLIENTES_TPV.base_i.Text & " " & Form1.simbolo_moneda.Text, fa, Brushes.Black, 10, lineaTicket)
            End Select

            lineaTicket = lineaTicket + 15
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("Iva (" & alta_FACTURAS_A_CLIENTES_TPV.iva.Text & " %): " & alta_FACTURAS_A_CLIENTES_TPV.imp_iva.Text & " " & Form1.simbolo_moneda.Text, fa, Brushes.Black, 10, lineaTicket)

                Case "2"
                    e.Graphics.DrawString("Impôt (" & alta_FACTURAS_A_CLIENTES_TPV.iva.Text & " %): " & alta_FACTURAS_A_CLIENTES_TPV.imp_iva.Text & " " & Form1.simbolo_moneda.Text, fa, Brushes.Black, 10, lineaTicket)
                Case Else
                    e.Graphics.DrawString("Iva (" & alta_FACTURAS_A_CLIENTES_TPV.iva.Text & " %): " & alta_FACTURAS_A_CLIENTES_TPV.imp_iva.Text & " " & Form1.simbolo_moneda.Text, fa, Brushes.Black, 10, lineaTicket)

            End Select
            lineaTicket = lineaTicket + 15
        End If

        ' Second band, same rule, from base_i2, iva2 and imp_iva2. Each printed band adds 30 units
        ' to lineaTicket.
        If alta_FACTURAS_A_CLIENTES_TPV.base_i2.Text <> "" And alta_FACTURAS_A_CLIENTES_TPV.base_i2.Text <> "0" Then

            Select Case My.Settings.idioma
                Case "1"

                    e.Graphics.DrawString("Base Imponible : " & alta_FACTURAS_A_CLIENTES_TPV.base_i2.Text & " " & Form1.simbolo_moneda.Text, fa, Brushes.Black, 10, lineaTicket)
                Case "2"

                    e.Graphics.DrawString("Base fiscale: " & alta_FACTURAS_A_CLIENTES_TPV.base_i2.Text & " " & Form1.simbolo_moneda.Text, fa, Brushes.Black, 10, lineaTicket)
                Case "3"

                    e.Graphics.DrawString("Taxable: " & alta_FACTURAS_A_CLIENTES_TPV.base_i2.Text & " " & Form1.simbolo_moneda.Text, fa, Brushes.Black, 10, lineaTicket)

                Case Else

                    e.Graphics.DrawString("Base Imponible: " & alta_FACTURAS_A_CLIENTES_TPV.base_i2.Text & " " & Form1.simbolo_moneda.Text, fa, Brushes.Black, 10, lineaTicket)
            End Select


            lineaTicket = lineaTicket + 15
            Select Case My.Settings.idioma
                Case "1"

                    e.Graphics.DrawString("Iva (" & alta_FACTURAS_A_CLIENTES_TPV.iva2.Text & " %): " & alta_FACTURAS_A_CLIENTES_TPV.imp_iva2.Text & " " & Form1.simbolo_moneda.Text, fa, Brushes.Black, 10, lineaTicket)

                Case "2"
                    e.Graphics.DrawString("Impôt (" & alta_FACTURAS_A_CLIENTES_TPV.iva2.Text & " %): " & alta_FACTURAS_A_CLIENTES_TPV.imp_iva2.Text & " " & Form1.simbolo_moneda.Text, fa, Brushes.Black, 10, lineaTicket)
                Case Else
                    e.Graphics.DrawString("Iva (" & alta_FACTURAS_A_CLIENTES_TPV.iva2.Text & " %): " & alta_FACTURAS_A_CLIENTES_TPV.imp_iva2.Text & " " & Form1.simbolo_moneda.Text, fa, Brushes.Black, 10, lineaTicket)

            End Select
            lineaTicket = lineaTicket + 15
        End If


        ' Third band, same rule, from base_i3, iva3 and imp_iva3.
        If alta_FACTURAS_A_CLIENTES_TPV.base_i3.Text <> "" And alta_FACTURAS_A_CLIENTES_TPV.base_i3.Text <> "0" Then

            Select Case My.Settings.idioma
                Case "1"

                    e.Graphics.DrawString("Base Imponible : " & alta_FACTURAS_A_CLIENTES_TPV.base_i3.Text & " " & Form1.simbolo_moneda.Text, fa, Brushes.Black, 10, lineaTicket)
                Case "2"

                    e.Graphics.DrawString("Base fiscale: " & alta_FACTURAS_A_CLIENTES_TPV.base_i3.Text & " " & Form1.simbolo_moneda.Text, fa, Brushes.Black, 10, lineaTicket)
                Case "3"

                    e.Graphics.DrawString("Taxable: " & alta_FACTURAS_A_CLIENTES_TPV.base_i3.Text & " " & Form1.simbolo_moneda.Text, fa, Brushes.Black, 10, lineaTicket)

                Case Else

                    e.Graphics.DrawString("Base Imponible: " & alta_FACTURAS_A_CLIENTES_TPV.base_i3.Text & " " & Form1.simbolo_moneda.Text, fa, Brushes.Black, 10, lineaTicket)
            End Select

            lineaTicket = lineaTicket + 15
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("Iva (" & alta_FACTURAS_A_CLIENTES_TPV.iva3.Text & " %): " & alta_FACTURAS_A_CLIENTES_TPV.imp_iva3.Text & " " & Form1.simbolo_moneda.Text, fa, Brushes.Black, 10, lineaTicket)

                Case "2"
                    e.Graphics.DrawString("Impôt (" & alta_FACTURAS_A_CLIENTES_TPV.iva3.Text & " %): " & alta_FACTURAS_A_CLIENTES_TPV.imp_iva3.Text & " " & Form1.simbolo_moneda.Text, fa, Brushes.Black, 10, lineaTicket)
                Case Else
                    e.Graphics.DrawString("Iva (" & alta_FACTURAS_A_CLIENTES_TPV.iva3.Text & " %): " & alta_FACTURAS_A_CLIENTES_TPV.imp_iva3.Text & " " & Form1.simbolo_moneda.Text, fa, Brushes.Black, 10, lineaTicket)

            End Select
            lineaTicket = lineaTicket + 15
        End If

        ' Fourth band, same rule, from base_i4, iva4 and imp_iva4.
        If alta_FACTURAS_A_CLIENTES_TPV.base_i4.Text <> "" And alta_FACTURAS_A_CLIENTES_TPV.base_i4.Text <> "0" Then

            Select Case My.Settings.idioma
                Case "1"

                    e.Graphics.DrawString("Base Imponible : " & alta_FACTURAS_A_CLIENTES_TPV.base_i4.Text & " " & Form1.simbolo_moneda.Text, fa, Brushes.Black, 10, lineaTicket)
                Case "2"

                    e.Graphics.DrawString("Base fiscale: " & alta_FACTURAS_A_CLIENTES_TPV.base_i4.Text & " " & Form1.simbolo_moneda.Text, fa, Brushes.Black, 10, lineaTicket)
                Case "3"

                    e.Graphics.DrawString("Taxable: " & alta_FACTURAS_A_CLIENTES_TPV.base_i4.Text & " " & Form1.simbolo_moneda.Text, fa, Brushes.Black, 10, lineaTicket)

                Case Else

                    e.Graphics.DrawString("Base Imponible: " & alta_FACTURAS_A_CLIENTES_TPV.base_i4.Text & " " & Form1.simbolo_moneda.Text, fa, Brushes.Black, 10, lineaTicket)
            End Select

            lineaTicket = lineaTicket + 15
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("Iva (" & alta_FACTURAS_A_CLIENTES_TPV.iva4.Text & " %): " & alta_FACTURAS_A_CLIENTES_TPV.imp_iva4.Text & " " & Form1.simbolo_moneda.Text, fa, Brushes.Black, 10, lineaTicket)

                Case "2"
                    e.Graphics.DrawString("Impôt (" & alta_FACTURAS_A_CLIENTES_TPV.iva4.Text & " %): " & alta_FACTURAS_A_CLIENTES_TPV.imp_iva4.Text & " " & Form1.simbolo_moneda.Text, fa, Brushes.Black, 10, lineaTicket)
                Case Else
                    e.Graphics.DrawString("Iva (" & alta_FACTURAS_A_CLIENTES_TPV.iva4.Text & " %): " & alta_FACTURAS_A_CLIENTES_TPV.imp_iva4.Text & " " & Form1.simbolo_moneda.Text, fa, Brushes.Black, 10, lineaTicket)

            End Select
            lineaTicket = lineaTicket + 15
        End If
        ' The total printed is the invoice form's total.Text, not the sum of the group subtotals
        ' above. It uses the bold header font after an extra 15-unit gap.
        lineaTicket = lineaTicket + 15
        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString("TOTAL IMPORTE: " & alta_FACTURAS_A_CLIENTES_TPV.total.Text & " " & Form1.simbolo_moneda.Text, fuenteEncabezado, Brushes.Black, 10, lineaTicket)
            Case "2"
                e.Graphics.DrawString("MONTANT TOTAL: " & alta_FACTURAS_A_CLIENTES_TPV.total.Text & " " & Form1.simbolo_moneda.Text, fuenteEncabezado, Brushes.Black, 10, lineaTicket)
            Case "3"
                e.Graphics.DrawString("TOTAL AMOUNT:" & alta_FACTURAS_A_CLIENTES_TPV.total.Text & "" & Form1.simbolo_moneda.Text, fuenteEncabezado, Brushes.Black, 10, lineaTicket)
            Case Else
                e.Graphics.DrawString("TOTAL IMPORTE: " & alta_FACTURAS_A_CLIENTES_TPV.total.Text & " " & Form1.simbolo_moneda.Text, fuenteEncabezado, Brushes.Black, 10, lineaTicket)

        End Select
        lineaTicket = lineaTicket + 20
        ' Footer: the program label with Form1.ver, then EMPRESA.nempresa in the 5-point font. The
        ' header company name comes from this form's nempresa instead.
        e.Graphics.DrawString("D-TPV " & Form1.ver.Text, fa, Brushes.Black, 10, lineaTicket)
        lineaTicket = lineaTicket + 15
        e.Graphics.DrawString("" & EMPRESA.nempresa.Text & "", fuente, Brushes.Black, 10, lineaTicket)
        lineaTicket = lineaTicket + 15
        ' After a 150-unit gap a single dot is drawn, so the printed content reaches that far
        ' below the footer.
        lineaTicket = lineaTicket + 150
        e.Graphics.DrawString(".", fuente, Brushes.Black, 8, lineaTicket)
        lineaTicket = lineaTicket + 10
        ' All content goes on one page. Rows that run past the page bottom are not carried over to
        ' a second page.
        e.HasMorePages = False
        ' Only the fonts created in this handler are disposed. fa is the same object as fuenterin,
        ' so it needs no separate call.
        fuenterin.Dispose()
        fuenteEncabezado.Dispose()
        fuente.Dispose()

    End Sub
End Class
