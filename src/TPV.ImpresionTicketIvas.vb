' Draws a complete point-of-sale receipt with a per-rate tax breakdown on one printed page. Header
' data comes from this form's and other forms' controls, and the item lines come from a per-ticket
' MySQL table. The handler works down the page, keeping the vertical position in r and adding a
' fixed step after each row, so the order of blocks in the code is their order on paper: logo,
' shop header, column headings, item lines, discounts, balance and points, total, amount delivered
' and change, tax bases, footer, signature, version, then a barcode and an optional TicketBAI QR.
' While it reads the item lines it fills seven rate buckets and the line-discount totals that the
' later blocks print. Connection selection follows Form1's settings, and if the connection cannot
' be opened the print job is cancelled.
#Region "Imports"

Imports System.Text
Imports System.Drawing.Printing
Imports MySql.Data.MySqlClient

#End Region


Partial Public Class TPV
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Handles PrintPage and draws everything in this one call. At the end it sets HasMorePages to
    ''' False, so the receipt never continues onto a second page and anything drawn below the page
    ''' is lost. It reads labels from My.Settings and values from this form and from Form1,
    ''' opciones, metalico, EMPRESA, etiquetas and MainWindow.
    ''' </summary>
    Private Sub prt_PrintPage_ivas(ByVal sender As Object, ByVal e As PrintPageEventArgs)

        Dim y, c, margen_izq As Single
        ' r is the vertical position that every DrawString and DrawImage uses. Each block adds 15
        ' per text row, and 20 or more for spacing, so a new row needs its own r step or it will
        ' overprint the next one.
        Dim r As Integer
        Dim simb, base1, base2, base3, baseO As String

        'Dimension de las variables necesarias para la conexcion a MySQL
        Dim MCommand As MySqlCommand
        Dim MConnection As MySqlCommand
        'Dimension de las variables necesarias para leer la tabla de la BD
        Dim reader As IDataReader
        Dim ins_bd As Boolean
        Dim tipo_iva As String
        Dim tabla_tickets As String
        Dim tabla_temp As String
        Dim ancho_papel As Integer

        Dim iv As Integer
        Dim solotitulos As String
        Dim base_0_ped As Double
        Dim base_1_ped As Double
        Dim base_2_ped As Double
        Dim base_3_ped As Double
        Dim base_4_ped As Double
        Dim base_5_ped As Double
        Dim base_6_ped As Double
        Dim dto_lineas As String
        Dim suma_dto_lin As Double
        Dim imp_sin_dto_lin As Double
        Dim imp_sin_dto_lin_00 As Double
        Dim ticket As String

        Dim columnas, pos_coma, valor, col_importe As Integer
        Dim coma_dto, coma_cant As Boolean
        Dim entero_dto, entero As String
        Dim tipo_codigo As BarCode128.eTipoDeCódigo128

        y = e.MarginBounds.Top
        margen_izq = e.MarginBounds.Left

        Dim ticket_4lin As Boolean = True
        Dim printfont As Drawing.Font
        ' printfont_8 becomes the body font (printfont). It is disposed at the end together with
        ' the other fonts created here.
        Dim printfont_8 As New Drawing.Font("Arial", 8, FontStyle.Regular)
        Dim printfont_dir As New Drawing.Font("Arial", 7, FontStyle.Regular)
        Dim encabezado, cadena, llave_ticket As String

        ' This is the ticket key shown in the header. For example, TPV "2" and ticket "307" give
        ' "2-307".
        llave_ticket = Ntpv.Text & "-" & Nticket.Text

        ' Paper width in page units, used to centre images: 200 when the 58 mm setting is on, 270
        ' otherwise.
        If My.Settings.impr_58mm Then ancho_papel = 200 Else ancho_papel = 270

        'imprimimos el logo
        If impri_image.Text = "1" Then
            Dim width As Integer = PictureBox3.Image.Width
            Dim height As Integer = PictureBox3.Image.Height
            ' When impri_image_200 is "1", the logo is stretched to 200 by 100 instead of 100 by
            ' 100. That centres it at (270 - 200) / 2 = 35 on wide paper and at 0 on 200-wide
            ' paper.
            If impri_image_200.Text <> "1" Then
                ' Centring uses the 100 units drawn, so 270 wide paper gives (270 - 100) / 2
                ' = 85.
                Dim xp As Integer = ((ancho_papel - 100) / 2)
                e.Graphics.DrawImage(PictureBox3.Image, xp, 10, 100, 100)
            Else
                Dim xp As Integer = ((ancho_papel - 200) / 2)
                e.Graphics.DrawImage(PictureBox3.Image, xp, 10, 200, 100)
            End If

            ' Text starts 20 units below the 100 units the logo is drawn at.
            r = 100 + 20

        Else
            ' Without a logo the header starts 10 units from the top of the page.
            r = 10
        End If

        printfont = printfont_8
        ' c is the body font's line height on this Graphics. It only advances y; the row positions
        ' drawn below all come from r.
        c = printfont.GetHeight(e.Graphics)

        ' ENCABEZADOS
        Dim printfontimp = New Drawing.Font("Arial", 9, FontStyle.Bold)
        ' printfontimp (9 pt bold) is used for the shop name, order number, total, delivered
        ' amount, payment and change rows. printfontiva (5 pt) is used for the tax breakdown and
        ' the version and company lines at the end.
        Dim printfontiva = New Drawing.Font("Arial", 5, FontStyle.Regular)
        e.Graphics.DrawString(nempresa.Text, printfontimp, Brushes.Black, 10, r)
        y = y + printfontimp.GetHeight(e.Graphics)

        r = r + 15

        ' The row after the shop name is reserved by the step above and the one below whether or
        ' not impr_num_ped is on. With the setting off, a blank row stays there instead of the
        ' header moving up.
        If (My.Settings.impr_num_ped) Then
            e.Graphics.DrawString("Comanda: " & ped_n.Text, printfontimp, Brushes.Black, 10, r)
        End If

        r = r + 15
        y = y + c

        '-----------------------------------
        'IDIOMA 1 - CASTELLANO
        '-----------------------------------
        Select Case My.Settings.idioma
            ' Language "1" and Case Else draw the same header with labels from My.Settings, while
            ' "2" and "3" use fixed French and English text. When adding a header row, all four
            ' branches need it, with matching r steps.
            Case "1"
                e.Graphics.DrawString(Form1.Local.Text & " - " & My.Settings.TP_tpv_n & " " & Ntpv.Text, printfont, Brushes.Black, 10, r)
                r = r + 15
                y = y + c

                e.Graphics.DrawString(Now.ToString, printfont, Brushes.Black, 10, r)
                r = r + 15

                e.Graphics.DrawString(opciones.txt_ticket.Text & " " & llave_ticket, printfont, Brushes.Black, 10, r)
                r = r + 15

                y = y + c

                e.Graphics.DrawString(My.Settings.TP_NIF & "  " & nif.Text, printfont, Brushes.Black, 10, r)
                r = r + 15
                y = y + c

                e.Graphics.DrawString(direccion.Text, printfont, Brushes.Black, 10, r)
                r = r + 15
                y = y + c

                e.Graphics.DrawString(ciudad.Text, printfont, Brushes.Black, 10, r)
                r = r + 15
                y = y + c

                e.Graphics.DrawString(My.Settings.TP_Telefono & " " & telefono.Text, printfont, Brushes.Black, 10, r)
                r = r + 15

                y = y + c

                e.Graphics.DrawString(My.Settings.TP_le_atendio & " " & Nvend.Text, printfont, Brushes.Black, 10, r)
                r = r + 15


                ' The cash-sale test compares ncli.Text with this language's placeholder,
                ' "Ninguno" here. Branch "2" looks for "Aucun" and branch "3" for "None", so if
                ' the text in ncli does not match the language setting, the client name row is
                ' printed instead of the cash label.
                If ncli.Text = "Ninguno" Then
                    e.Graphics.DrawString(My.Settings.TP_cliente & ": " & My.Settings.TP_contado, printfont, Brushes.Black, 10, r)
                Else
                    e.Graphics.DrawString(My.Settings.TP_cliente & ": " & ncli.Text & " " & APEL_CLI.Text, printfont, Brushes.Black, 10, r)

                    ' With impr_direc_tel set, the client's address, town and phone add three rows
                    ' after the name. Only branch "1" and Case Else print them.
                    If (My.Settings.impr_direc_tel) Then
                        r = r + 15
                        e.Graphics.DrawString(direc_Cli.Text, printfont, Brushes.Black, 10, r)
                        r = r + 15
                        e.Graphics.DrawString(municipio_cli.Text, printfont, Brushes.Black, 10, r)
                        r = r + 15
                        e.Graphics.DrawString(telefono_cli.Text, printfont, Brushes.Black, 10, r)
                    End If

                End If

                ' A dining-room value other than "0" adds a row with room and table number. Its
                ' labels are Spanish in every language branch.
                If comedor.Text <> "0" Then
                    r = r + 15
                    e.Graphics.DrawString("Comedor: " & comedor.Text & " | Mesa: " & nmesa.Text, printfont, Brushes.Black, 10, r)
                End If

                '-----------------------------------
                'IDIOMA 2 - FRANCES
                '-----------------------------------
            Case "2"
                ' Same rows as branch "1", but with fixed French labels, a fixed POS label instead
                ' of My.Settings.TP_tpv_n, and no client address rows.
                e.Graphics.DrawString(Form1.Local.Text & " - POS: " & Ntpv.Text, printfont, Brushes.Black, 10, r)
                r = r + 15
                y = y + c

                e.Graphics.DrawString(Now.ToString, printfont, Brushes.Black, 10, r)
                r = r + 15

                e.Graphics.DrawString("Numéro de billet: " & llave_ticket, printfont, Brushes.Black, 10, r)
                r = r + 15

                y = y + c


                e.Graphics.DrawString("Document d'identité: " & nif.Text, printfont, Brushes.Black, 10, r)
                r = r + 15
                y = y + c

                e.Graphics.DrawString(direccion.Text, printfont, Brushes.Black, 10, r)
                r = r + 15
                y = y + c

                e.Graphics.DrawString(ciudad.Text, printfont, Brushes.Black, 10, r)
                r = r + 15
                y = y + c

                e.Graphics.DrawString("Téléphone: " & telefono.Text, printfont, Brushes.Black, 10, r)
                r = r + 15
                y = y + c

                e.Graphics.DrawString("Vendeur: " & Nvend.Text, printfont, Brushes.Black, 10, r)
                r = r + 15


                ' "Aucun" is the French no-client placeholder; when it matches, the client row
                ' shows a fixed cash label.
                If ncli.Text = "Aucun" Then
                    e.Graphics.DrawString("Client: Cash", printfont, Brushes.Black, 10, r)
                Else
                    e.Graphics.DrawString("Client: " & ncli.Text & " " & APEL_CLI.Text, printfont, Brushes.Black, 10, r)
                End If


                If comedor.Text <> "0" Then
                    r = r + 15
                    e.Graphics.DrawString("Comedor: " & comedor.Text & " | Mesa: " & nmesa.Text, printfont, Brushes.Black, 10, r)
                End If


                '-----------------------------------
                'IDIOMA 3 - INGLES 
                '-----------------------------------
            Case "3"
                ' English header. Labels are fixed strings joined straight to the values, and the
                ' no-client placeholder is "None".
                e.Graphics.DrawString(Form1.Local.Text & "- POS No." & Ntpv.Text, printfont, Brushes.Black, 10, r)
                r = r + 15
                y = y + c

                e.Graphics.DrawString(Now.ToString, printfont, Brushes.Black, 10, r)
                r = r + 15

                e.Graphics.DrawString("Ticket Number:" & llave_ticket, printfont, Brushes.Black, 10, r)
                r = r + 15
                y = y + c


                e.Graphics.DrawString("Identify Card" & nif.Text, printfont, Brushes.Black, 10, r)
                r = r + 15
                y = y + c

                e.Graphics.DrawString(direccion.Text, printfont, Brushes.Black, 10, r)
                r = r + 15
                y = y + c

                e.Graphics.DrawString(ciudad.Text, printfont, Brushes.Black, 10, r)
                r = r + 15
                y = y + c

                e.Graphics.DrawString("Phone:" & telefono.Text, printfont, Brushes.Black, 10, r)
                r = r + 15
                y = y + c

                e.Graphics.DrawString("Vendor:" & Nvend.Text, printfont, Brushes.Black, 10, r)
                r = r + 15

                If ncli.Text = "None" Then
                    e.Graphics.DrawString("Client: Cash", printfont, Brushes.Black, 10, r)
                Else
                    e.Graphics.DrawString("Client:" & ncli.Text & " " & APEL_CLI.Text, printfont, Brushes.Black, 10, r)
                End If

                If comedor.Text <> "0" Then
                    r = r + 15
                    e.Graphics.DrawString("Comedor: " & comedor.Text & " | Mesa: " & nmesa.Text, printfont, Brushes.Black, 10, r)
                End If


                '-----------------------------------
                'IDIOMA POR DEFECTO
                '-----------------------------------
            Case Else
                ' Identical to branch "1", so any setting value other than "1", "2" or "3" prints
                ' the Spanish-configured labels.
                e.Graphics.DrawString(Form1.Local.Text & " - " & My.Settings.TP_tpv_n & " " & Ntpv.Text, printfont, Brushes.Black, 10, r)
                r = r + 15
                y = y + c

                e.Graphics.DrawString(Now.ToString, printfont, Brushes.Black, 10, r)
                r = r + 15

                e.Graphics.DrawString(opciones.txt_ticket.Text & " " & llave_ticket, printfont, Brushes.Black, 10, r)
                r = r + 15
                y = y + c

                e.Graphics.DrawString(My.Settings.TP_NIF & "  " & nif.Text, printfont, Brushes.Black, 10, r)
                r = r + 15
                y = y + c

                e.Graphics.DrawString(direccion.Text, printfont, Brushes.Black, 10, r)
                r = r + 15
                y = y + c

                e.Graphics.DrawString(ciudad.Text, printfont, Brushes.Black, 10, r)
                r = r + 15
                y = y + c

                e.Graphics.DrawString(My.Settings.TP_Telefono & " " & telefono.Text, printfont, Brushes.Black, 10, r)
                r = r + 15

                y = y + c

                e.Graphics.DrawString(My.Settings.TP_le_atendio & " " & Nvend.Text, printfont, Brushes.Black, 10, r)
                r = r + 15

                If ncli.Text = "Ninguno" Then
                    e.Graphics.DrawString(My.Settings.TP_cliente & ": " & My.Settings.TP_contado, printfont, Brushes.Black, 10, r)
                Else
                    e.Graphics.DrawString(My.Settings.TP_cliente & ": " & ncli.Text & " " & APEL_CLI.Text, printfont, Brushes.Black, 10, r)

                    If (My.Settings.impr_direc_tel) Then
                        r = r + 15
                        e.Graphics.DrawString(direc_Cli.Text, printfont, Brushes.Black, 10, r)
                        r = r + 15
                        e.Graphics.DrawString(municipio_cli.Text, printfont, Brushes.Black, 10, r)
                        r = r + 15
                        e.Graphics.DrawString(telefono_cli.Text, printfont, Brushes.Black, 10, r)
                    End If

                End If

                If comedor.Text <> "0" Then
                    r = r + 15
                    e.Graphics.DrawString("Comedor: " & comedor.Text & " | Mesa: " & nmesa.Text, printfont, Brushes.Black, 10, r)
                End If

        End Select

        ' ESPACIO

        r = r + 35
        y = y + c

        ' BLOQUE IMPORTES PEDIDO
        '-----------------------------------
        'IDIOMA 1 - CASTELLANO
        '-----------------------------------
        Select Case My.Settings.idioma
            ' Column headings. The item label is at x 10; the quantity and amount headings sit at
            ' x positions chosen by impr_ticket_enri and the 58 mm setting. Plain layout: quantity
            ' at 210 and amount at 270 on 58 mm, otherwise 250 and 330. Enriched layout: 110 and
            ' 155, or 175 and 210.
            Case "1"
                e.Graphics.DrawString(My.Settings.TP_Articulo, printfont, Brushes.Black, 10, r)

                Select Case My.Settings.impr_ticket_enri
                    Case False
                        If My.Settings.impr_58mm Then
                            columnas = 210
                            valor = 270
                        Else
                            columnas = 250
                            valor = 330
                        End If
                        e.Graphics.DrawString(My.Settings.TP_cant, printfont, Brushes.Black, columnas, r)
                        e.Graphics.DrawString(My.Settings.TP_importe, printfont, Brushes.Black, valor, r)
                        ' On the plain layout the rule is drawn at the headings' own y, from x 5
                        ' to 160, and r does not move yet.
                        e.Graphics.DrawLine(Pens.Black, 5, r, 160, r)

                    ' On the enriched layout r moves down one row first, and the rule then spans x
                    ' 5 to 270 below the headings.
                    Case True

                        If My.Settings.impr_58mm Then
                            columnas = 110
                            valor = 155
                        Else
                            columnas = 175
                            valor = 210
                        End If
                        e.Graphics.DrawString(My.Settings.TP_cant, printfont, Brushes.Black, columnas, r)
                        e.Graphics.DrawString(My.Settings.TP_importe, printfont, Brushes.Black, valor, r)
                        r = r + 15
                        e.Graphics.DrawLine(Pens.Black, 5, r, 270, r)

                End Select

                '-----------------------------------
                'IDIOMA 2 - FRANCES
                '-----------------------------------
            Case "2"
                ' French headings, with the same x positions and rule as branch "1".
                e.Graphics.DrawString("Produit", printfont, Brushes.Black, 10, r)
                Select Case My.Settings.impr_ticket_enri
                    Case False
                        If My.Settings.impr_58mm Then
                            columnas = 210
                            valor = 270
                        Else
                            columnas = 250
                            valor = 330
                        End If
                        e.Graphics.DrawString("Quantité", printfont, Brushes.Black, columnas, r)
                        e.Graphics.DrawString("Montant", printfont, Brushes.Black, valor, r)
                        e.Graphics.DrawLine(Pens.Black, 5, r, 160, r)

                    Case True

                        If My.Settings.impr_58mm Then
                            columnas = 110
                            valor = 155
                        Else
                            columnas = 175
                            valor = 210
                        End If
                        e.Graphics.DrawString("Quantité", printfont, Brushes.Black, columnas, r)
                        e.Graphics.DrawString("Montant", printfont, Brushes.Black, valor, r)
                        r = r + 15
                        e.Graphics.DrawLine(Pens.Black, 5, r, 270, r)

                End Select

                '-----------------------------------
                'IDIOMA 3 - INGLES
                '-----------------------------------          
            Case "3"
                ' English headings, with the same x positions and rule as branch "1".
                e.Graphics.DrawString("Item", printfont, Brushes.Black, 10, r)

                Select Case My.Settings.impr_ticket_enri

                    Case False
                        If My.Settings.impr_58mm Then
                            columnas = 210
                            valor = 270
                        Else
                            columnas = 250
                            valor = 330
                        End If
                        e.Graphics.DrawString("Qty", printfont, Brushes.Black, columnas, r)
                        e.Graphics.DrawString("Amount", printfont, Brushes.Black, valor, r)
                        e.Graphics.DrawLine(Pens.Black, 5, r, 160, r)

                    Case True
                        If My.Settings.impr_58mm Then
                            columnas = 110
                            valor = 155
                        Else
                            columnas = 175
                            valor = 210
                        End If
                        e.Graphics.DrawString("Qty", printfont, Brushes.Black, columnas, r)
                        e.Graphics.DrawString("Amount", printfont, Brushes.Black, valor, r)
                        r = r + 15
                        e.Graphics.DrawLine(Pens.Black, 5, r, 270, r)
                End Select


            Case Else
                ' Default headings use the My.Settings labels, as branch "1" does.
                e.Graphics.DrawString(My.Settings.TP_Articulo, printfont, Brushes.Black, 10, r)

                Select Case My.Settings.impr_ticket_enri
                    Case False
                        If My.Settings.impr_58mm Then
                            columnas = 210
                            valor = 270
                        Else
                            columnas = 250
                            valor = 330
                        End If
                        e.Graphics.DrawString(My.Settings.TP_cant, printfont, Brushes.Black, columnas, r)
                        e.Graphics.DrawString(My.Settings.TP_importe, printfont, Brushes.Black, valor, r)
                        e.Graphics.DrawLine(Pens.Black, 5, r, 160, r)
                    Case True
                        If My.Settings.impr_58mm Then
                            columnas = 110
                            valor = 155
                        Else
                            columnas = 175
                            valor = 210
                        End If
                        e.Graphics.DrawString(My.Settings.TP_cant, printfont, Brushes.Black, columnas, r)
                        e.Graphics.DrawString(My.Settings.TP_importe, printfont, Brushes.Black, valor, r)
                        r = r + 15
                        e.Graphics.DrawLine(Pens.Black, 5, r, 270, r)
                End Select


        End Select

        ' The item lines start one row below the heading row on the plain layout. On the enriched
        ' layout they start one row below the rule, which already sits a row lower.
        r = r + 15

        ' BLOQUE IMPORTES PEDIDO
        Dim sd As String = Format(Now.Date, "yyyy/MM/dd")

        Select Case Form1.conn.Text

            Case "1" ' STOCK NO
                tabla_tickets = "L_TICKETS_APAR"

            Case "2" ' STOCK SI
                tabla_tickets = "L_TICKETS_APAR"

        End Select

        ' MCommand carries the item query. Its connection is one of Form1's shared connection
        ' objects, so this handler closes and reopens a connection that the rest of the program
        ' also uses.
        MCommand = New MySqlCommand
        MConnection = New MySqlCommand

        'Abrimos la conexcion con la base de datos
        Try
            ' The remote connection dbCon6 is chosen only when the server name is none of the
            ' three tested spellings of localhost, op_line is "1" and server2 is filled in; every
            ' other case uses dbCon. The same test appears in the Catch below and when closing
            ' after the read, so all three copies must change together.
            If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And
                My.Settings.op_line = "1" And Form1.server2.Text <> "" Then

                ' Closing first means Open is not called on a connection that is already open,
                ' which would throw.
                If Form1.dbCon6 IsNot Nothing Then Form1.dbCon6.Close()
                ' estamos en el pinbal y hay servidor externo máquina virtual
                Form1.dbCon6.Open()
                MCommand.Connection = Form1.dbCon6
            Else
                ' The local branch closes and reopens dbCon in the same way.
                If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
                Form1.dbCon.Open()
                MCommand.Connection = Form1.dbCon
            End If
        Catch
            ' A failure to close or open is not rethrown. Form1.Conexion() makes the connections
            ' anew and the command opens the one the test above picks in the Try below; if that
            ' fails too, the error is shown and the print is cancelled.
            Form1.Conexion()
            MCommand.Connection = If(Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "", Form1.dbCon6, Form1.dbCon)
        End Try


        Try
            ' If the chosen connection is still not open, it is opened here. A MySqlException at
            ' this point shows the message, passes it to Form1's notification and error routines,
            ' cancels the print job and returns before any item lines are drawn. Other exception
            ' types are not caught here.
            If MCommand.Connection.State <> ConnectionState.Open Then MCommand.Connection.Open()
        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            Form1.insertar_notificacion(" Error " & myerror.Message.ToString)
            Form1.gestion_de_error(myerror.Message.ToString)
            ins_bd = False
            e.Cancel = True
            Exit Sub
        End Try

        ' The item table name is built from the TPV, session and ticket numbers. For example, Ntpv
        ' "2", Nsesion "15" and Nticket "307" give temp_linea_2_15_307.
        tabla_temp = "temp_linea_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text
        ' Backticks inside the name are doubled so it stays one quoted identifier. Rows come back
        ' in descending id order, which is the order they are printed.
        MCommand.CommandText = "SELECT * FROM `" & tabla_temp.Replace("`", "``") & "` ORDER BY id DESC"

        MCommand.CommandType = CommandType.Text

        Try

        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            Form1.insertar_notificacion(" Error " & myerror.Message.ToString)
            Form1.gestion_de_error(myerror.Message.ToString)
        End Try

        ' The reader holds the connection until reader.Close after the loop, so no other command
        ' can use that connection while the lines are printed.
        reader = MCommand.ExecuteReader

        Do While reader.Read

            ' Each row prints one ticket line, with description, quantity and amount all on the
            ' same r. An empty CANT marks a line without quantity. It gets a "-> " prefix and is
            ' cut to 26 characters in total, so 23 of the description.
            If reader.Item("CANT") = "" Then
                e.Graphics.DrawString(Mid("-> " & reader.Item("articulo"), 1, 26), printfont, Brushes.Black, 10, r)
            Else
                ' Lines whose Cod_Articulo starts with "I-" get the same prefix and cut, but are
                ' drawn at x 12 instead of 10.
                If Mid(reader.Item("Cod_Articulo"), 1, 2) = "I-" Then
                    e.Graphics.DrawString(Mid("-> " & reader.Item("articulo"), 1, 26), printfont, Brushes.Black, 12, r)
                Else
                    ' Ordinary descriptions are cut to their first 29 characters. Mid returns the
                    ' whole text when it is shorter.
                    e.Graphics.DrawString(Mid(reader.Item("articulo"), 1, 29), printfont, Brushes.Black, 10, r)
                End If

            End If

            'tipo iva
            Select Case reader.Item("iva")
                ' Each line's importe is added to one of seven buckets chosen by its iva code, "0"
                ' to "6", and those buckets feed the tax breakdown later. A code outside that
                ' range adds to no bucket, so it shows in no tax row, while the total row still
                ' comes from Total.Text.
                Case "0"
                    base_0_ped = base_0_ped + CDbl(reader.Item("importe"))
                Case "1"
                    base_1_ped = base_1_ped + CDbl(reader.Item("importe"))
                Case "2"
                    base_2_ped = base_2_ped + CDbl(reader.Item("importe"))
                Case "3"
                    base_3_ped = base_3_ped + CDbl(reader.Item("importe"))
                Case "4"
                    base_4_ped = base_4_ped + CDbl(reader.Item("importe"))
                Case "5"
                    base_5_ped = base_5_ped + CDbl(reader.Item("importe"))
                Case "6"
                    base_6_ped = base_6_ped + CDbl(reader.Item("importe"))

            End Select

            ' imprimimos el importe con calculo de los espacios
            Select Case My.Settings.impr_ticket_enri
                ' Quantity x position. Plain layout: 230 on 58 mm, otherwise 270. Enriched layout:
                ' 150 or 175.
                Case False
                    If My.Settings.impr_58mm Then
                        columnas = 230
                    Else
                        columnas = 270
                    End If
                    e.Graphics.DrawString(reader.Item("cant"), printfont, Brushes.Black, columnas, r)

                Case True
                    If My.Settings.impr_58mm Then
                        columnas = 150
                    Else
                        columnas = 175

                    End If
                    e.Graphics.DrawString(reader.Item("cant"), printfont, Brushes.Black, columnas, r)
            End Select

            Select Case My.Settings.impr_ticket_enri
                Case False
                    ' The amount is right-aligned by choosing its x from its text length, and each
                    ' extra character moves it about 6 to 7 units left. For example, on the plain
                    ' layout "9,50" (length 4) goes to 355 and "12,50" (length 5) to 349. Lengths
                    ' outside 4 to 8 match no case and keep col_importe from the previous line, or
                    ' 0 before the first line.
                    Select Case Len(reader.Item("Importe"))

                        Case 4
                            col_importe = 355
                        Case 5
                            col_importe = 349
                        Case 6
                            col_importe = 342
                        Case 7
                            col_importe = 335
                        Case 8
                            col_importe = 330
                    End Select


                Case True
                    Select Case Len(reader.Item("Importe"))

                        Case 4
                            col_importe = 225
                        Case 5
                            col_importe = 219
                        Case 6
                            col_importe = 212
                        Case 7
                            col_importe = 205
                        Case 8
                            col_importe = 200
                    End Select

            End Select

            ' On 58 mm paper every amount column shifts 65 units left after the table lookup. For
            ' example, "12,50" on the plain layout moves from 349 to 284.
            If My.Settings.impr_58mm Then
                col_importe = col_importe - 65
            End If

            e.Graphics.DrawString(reader.Item("Importe"), printfont, Brushes.Black, col_importe, r)


            ' For a discounted line, iv keeps the largest whole-number line discount seen so far;
            ' Int cuts a value such as 12,5 to 12. The saving (imp_sin_dto minus importe) is added
            ' to suma_dto_lin, and imp_sin_dto to imp_sin_dto_lin_00.
            If (reader.Item("dto_linea") <> "0") Then
                If Int(reader.Item("dto_linea")) > iv Then
                    iv = Int(reader.Item("dto_linea"))
                End If


                ' Example: imp_sin_dto 10,00 and importe 8,00 with dto_linea 20 add 2,00 to
                ' suma_dto_lin and 10,00 to imp_sin_dto_lin_00, and they set iv to 20 if it was
                ' lower.
                imp_sin_dto_lin = CDbl(reader.Item("imp_sin_dto")) - CDbl(reader.Item("importe"))
                suma_dto_lin = suma_dto_lin + imp_sin_dto_lin
                imp_sin_dto_lin = 0
                imp_sin_dto_lin_00 = imp_sin_dto_lin_00 + CDbl(reader.Item("imp_sin_dto"))
            Else
                ' Lines without a discount add their importe, so imp_sin_dto_lin_00 ends as the
                ' sum of all lines before line discounts.
                imp_sin_dto_lin_00 = imp_sin_dto_lin_00 + CDbl(reader.Item("importe"))
            End If

            ' r steps once per item line, after all of that line's columns are drawn.
            r = r + 15

            ' imprimimos la descripcione tag/serie de moviles
            If reader.Item("tag_Serie") <> 0 Then
                e.Graphics.DrawString("[" & reader.Item("tag_serie") & "]", printfont, Brushes.Black, 10, r)
                r = r + 15
            End If


        Loop


        ' The reader is closed before the connection below, which releases the connection for the
        ' close.
        reader.Close()

        ' cerramos comexion con la base de datos
        Try

            ' Closes the same connection the query used, chosen by the same test. If closing
            ' throws, Form1.Conexion() is called and the error is not shown.
            If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And
                My.Settings.op_line = "1" And Form1.server2.Text <> "" Then

                ' estamos en el pinbal y hay servidor externo máquina virtual

                Form1.dbCon6.Close()
            Else
                Form1.dbCon.Close()
            End If

        Catch
            Form1.Conexion()
        End Try

        ' One blank row separates the item lines from the discount and total blocks.
        r = r + 15

        ' The whole-ticket discount block appears when ndto is not "0". It prints imp_sdto, the
        ' amount before discount, and the percentage exactly as the form holds them; neither value
        ' is recomputed from the item lines.
        If ndto.Text <> "0" Then
            '-----------------------------------
            'IDIOMA 1 - CASTELLANO
            '-----------------------------------
            Select Case My.Settings.idioma

                Case "1"

                    ' Spanish-configured labels. Each row ends with the currency symbol from
                    ' Form1.
                    e.Graphics.DrawString(My.Settings.TP_importe_sin_descuento & ": " & imp_sdto.Text & " " & Form1.simbolo_moneda.Text, printfont, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString(My.Settings.TP_dto & ": " & ndto.Text & " %", printfont, Brushes.Black, 10, r)
                    r = r + 15

                    '-----------------------------------
                    'IDIOMA 2 - FRANCES
                    '-----------------------------------
                Case "2"

                    ' French fixed labels, with the same two rows as branch "1".
                    e.Graphics.DrawString("Montant sans appliquer Rabais: " & imp_sdto.Text & " " & Form1.simbolo_moneda.Text, printfont, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString("Rabais: " & ndto.Text & " %", printfont, Brushes.Black, 10, r)
                    r = r + 15


                    '-----------------------------------
                    'IDIOMA 3 - INGLES
                    '-----------------------------------
                Case "3"

                    ' English fixed labels. Here the currency symbol follows the amount without a
                    ' space.
                    e.Graphics.DrawString("Without Discount Amount: " & imp_sdto.Text & Form1.simbolo_moneda.Text, printfont, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString("Discount: " & ndto.Text & " %", printfont, Brushes.Black, 10, r)
                    r = r + 15

                    '-----------------------------------
                    'IDIOMA POR DEFECTO
                    '-----------------------------------
                Case Else

                    e.Graphics.DrawString(My.Settings.TP_importe_sin_descuento & ": " & imp_sdto.Text & " " & Form1.simbolo_moneda.Text, printfont, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString(My.Settings.TP_dto & ": " & ndto.Text & " %", printfont, Brushes.Black, 10, r)
                    r = r + 15

            End Select
        End If

        'mostramos descuentos de lineas
        If iv <> 0 Then

            '-----------------------------------
            'IDIOMA 1 - CASTELLANO
            '-----------------------------------
            Select Case My.Settings.idioma

                ' The line-discount block is printed only when at least one item line had a
                ' whole-number discount of 1 % or more, since iv holds the largest one. It prints
                ' that maximum, then the saving and the pre-discount total gathered in the item
                ' loop.
                Case "1"
                    e.Graphics.DrawString("   ----- >   Descuentos de Lineas   < -----", printfont, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString("Dto Maximo: " & iv & " %", printfont, Brushes.Black, 10, r)
                    r = r + 15

                    '-----------------------------------
                    'IDIOMA 2 - FRANCES
                    '-----------------------------------
                Case "2"

                    e.Graphics.DrawString("   ----- >   Rabais in lignes   < -----", printfont, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString("Rabais maximales: " & iv & " %", printfont, Brushes.Black, 10, r)
                    r = r + 15


                    '-----------------------------------
                    'IDIOMA 3 - INGLES
                    '-----------------------------------
                Case "3"
                    e.Graphics.DrawString("-----> Discounts Lines <-----", printfont, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString("Maximum Discount: " & iv & " %", printfont, Brushes.Black, 10, r)
                    r = r + 15


                Case Else

                    e.Graphics.DrawString("   ----- >   Descuentos de Lineas   < -----", printfont, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString("Dto Maximo: " & iv & " %", printfont, Brushes.Black, 10, r)
                    r = r + 15

            End Select

            ' dto_lineas receives the summed saving as text, converted with the current culture,
            ' for example "2,5".
            dto_lineas = suma_dto_lin

            'ponemos ceros si falta
            pos_coma = 0
            ' Scans the first columnas characters. From the first comma on, it counts the comma
            ' and every non-blank character after it, so pos_coma is 1 plus the number of decimals
            ' seen. If the scan reaches the comma in "2,5", pos_coma becomes 2.
            columnas = Len(Int(dto_lineas))
            For x = 1 To columnas
                cadena = Mid(dto_lineas, x, 1)
                If cadena = "," Or coma_dto Then
                    If cadena <> "" And cadena <> " " Then
                        pos_coma = pos_coma + 1
                        coma_dto = True
                        entero_dto = entero_dto & cadena
                    End If
                End If
            Next

            ' Padding to two decimals: pos_coma 2 adds one "0" ("2,5" becomes "2,50"), pos_coma 1
            ' adds "00", and pos_coma 0 (no comma seen) adds ",00".
            If pos_coma = 2 Then
                dto_lineas = dto_lineas & "0"
            End If

            If pos_coma = 1 Then
                dto_lineas = dto_lineas & "00"
            End If

            If pos_coma = 0 Then
                dto_lineas = dto_lineas & ",00"
            End If

            'redondeamos
            '-----------------------------------
            'IDIOMA 1 - CASTELLANO
            '-----------------------------------
            Select Case My.Settings.idioma
                Case "1"
                    ' Both amounts are parsed with CDbl, rounded to two decimals and printed in
                    ' the current culture's number format, followed by the currency symbol.
                    e.Graphics.DrawString(My.Settings.TP_importe_ahorrado_en_dto_linea & ": " & Math.Round(CDbl(dto_lineas), 2) & " " & Form1.simbolo_moneda.Text, printfont, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString(My.Settings.TP_importe_sin_dto_de_lineas & ": " & Math.Round(CDbl(imp_sin_dto_lin_00), 2) & " " & Form1.simbolo_moneda.Text, printfont, Brushes.Black, 10, r)

                    '-----------------------------------
                    'IDIOMA 2 - FRANCES
                    '-----------------------------------
                Case "2"

                    ' French labels for the same two amounts.
                    e.Graphics.DrawString("Montant épargné en ligne discount: " & Math.Round(CDbl(dto_lineas), 2) & " " & Form1.simbolo_moneda.Text, printfont, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString("Montant sans appliquer de rabais: " & Math.Round(CDbl(imp_sin_dto_lin_00), 2) & " " & Form1.simbolo_moneda.Text, printfont, Brushes.Black, 10, r)

                    '-----------------------------------
                    'IDIOMA 3 - INGLES
                    '-----------------------------------
                Case "3"
                    ' English labels for the same two amounts.
                    e.Graphics.DrawString("Amount Saved on line discount:" & Math.Round(CDbl(dto_lineas), 2) & " " & Form1.simbolo_moneda.Text, printfont, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString("No-line discount Amount:" & Math.Round(CDbl(imp_sin_dto_lin_00), 2) & " " & Form1.simbolo_moneda.Text, printfont, Brushes.Black, 10, r)

                    '-----------------------------------
                    'IDIOMA POR DEFECTO
                    '-----------------------------------
                Case Else
                    e.Graphics.DrawString(My.Settings.TP_importe_ahorrado_en_dto_linea & ": " & Math.Round(CDbl(dto_lineas), 2) & " " & Form1.simbolo_moneda.Text, printfont, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString(My.Settings.TP_importe_sin_dto_de_lineas & ": " & Math.Round(CDbl(imp_sin_dto_lin_00), 2) & " " & Form1.simbolo_moneda.Text, printfont, Brushes.Black, 10, r)

            End Select

            ' After the line-discount block, 25 units of space are left before the balance rows.
            r = r + 25
        Else

        End If

        '-----------------------------------
        'IDIOMA 1 - CASTELLANO
        '-----------------------------------
        Select Case My.Settings.idioma

            Case "1"
                ' The client balance row is skipped only when scli reads exactly "0,00"; any other
                ' text is printed, including an empty one.
                If scli.Text <> "0,00" Then
                    e.Graphics.DrawString(My.Settings.TP_saldo & " : " & scli.Text & " " & Form1.simbolo_moneda.Text, printfont, Brushes.Black, 10, r)
                    r = r + 20
                Else
                End If

                ' The points rows need usa_puntos "1" and a real client, so both "Ninguno" and
                ' "Contado" are excluded. punto_ob and n_punt are printed as they stand, with
                ' labels from My.Settings.
                If My.Settings.usa_puntos = "1" And ncli.Text <> "Ninguno" And ncli.Text <> "Contado" Then
                    e.Graphics.DrawString(My.Settings.TP_consiguio & " " & punto_ob.Text & " " & My.Settings.TP_puntos_con_la_compra_Actual, printfont, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString(My.Settings.TP_saldo_Actual & ": " & n_punt.Text & " " & My.Settings.TP_puntos, printfont, Brushes.Black, 10, r)

                    r = r + 20

                Else
                End If

                '-----------------------------------
                'IDIOMA 2 - FRANCES
                '-----------------------------------

            Case "2"
                If scli.Text <> "0,00" Then
                    e.Graphics.DrawString("Solde du compte: " & scli.Text & " " & Form1.simbolo_moneda.Text, printfont, Brushes.Black, 10, r)
                    r = r + 20
                Else
                End If

                ' The French branch excludes "Aucun" and "Cash" instead.
                If My.Settings.usa_puntos = "1" And ncli.Text <> "Aucun" And ncli.Text <> "Cash" Then
                    e.Graphics.DrawString(punto_ob.Text & " points avec votre achat aujourd'hui", printfont, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString("Solde du compte maintenant: " & n_punt.Text & " Points", printfont, Brushes.Black, 10, r)
                    r = r + 20
                Else
                End If


                '-----------------------------------
                'IDIOMA 3 - INGLES
                '-----------------------------------
            Case "3"
                If scli.Text <> "0,00" Then
                    e.Graphics.DrawString("Balance: " & scli.Text & " " & Form1.simbolo_moneda.Text, printfont, Brushes.Black, 10, r)
                    r = r + 20
                Else
                End If

                ' The English branch excludes "None" and "Cash".
                If My.Settings.usa_puntos = "1" And ncli.Text <> "None" And ncli.Text <> "Cash" Then
                    e.Graphics.DrawString("GOT " & punto_ob.Text & " Points with your purchase now", printfont, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString("Current Balance:" & n_punt.Text & " Points", printfont, Brushes.Black, 10, r)
                    r = r + 20
                Else
                End If


                '-----------------------------------
                'IDIOMA POR DEFECTO
                '-----------------------------------
            Case Else
                If scli.Text <> "0,00" Then
                    e.Graphics.DrawString(My.Settings.TP_saldo & " : " & scli.Text & " " & Form1.simbolo_moneda.Text, printfont, Brushes.Black, 10, r)
                    r = r + 20
                Else
                End If

                If My.Settings.usa_puntos = "1" And ncli.Text <> "Ninguno" And ncli.Text <> "Contado" Then
                    e.Graphics.DrawString(My.Settings.TP_consiguio & " " & punto_ob.Text & " " & My.Settings.TP_puntos_con_la_compra_Actual, printfont, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString(My.Settings.TP_saldo_Actual & ": " & n_punt.Text & " " & My.Settings.TP_puntos, printfont, Brushes.Black, 10, r)

                    r = r + 20

                Else
                End If
        End Select


        ' The total's x comes from the length of Total.Text, using the same scheme as the item
        ' amounts but 10 units further left (345 against 355 for four characters on the plain
        ' layout). The currency symbol is appended after the number.
        Select Case My.Settings.impr_ticket_enri
            Case False
                Select Case Len(Total.Text)

                    Case 4
                        col_importe = 345
                    Case 5
                        col_importe = 339
                    Case 6
                        col_importe = 332
                    Case 7
                        col_importe = 325
                    Case 8
                        col_importe = 320
                End Select

            Case True
                Select Case Len(Total.Text)

                    Case 4
                        col_importe = 210
                    Case 5
                        col_importe = 204
                    Case 6
                        col_importe = 197
                    Case 7
                        col_importe = 190
                    Case 8
                        col_importe = 185
                End Select
        End Select


        ' Same 65-unit shift for 58 mm paper, so for example a five-character total lands at 339 -
        ' 65 = 274 on the plain layout.
        If My.Settings.impr_58mm Then
            col_importe = col_importe - 65
        End If

        '-----------------------------------
        'IDIOMA 1 - CASTELLANO
        '-----------------------------------
        Select Case My.Settings.idioma

            Case "1"
                ' Total label in bold; the figure goes on the same row at col_importe.
                e.Graphics.DrawString(My.Settings.TP_total_importe, printfontimp, Brushes.Black, 10, r)
                '-----------------------------------
                'IDIOMA 2 - FRANCES
                '-----------------------------------
            Case "2"
                e.Graphics.DrawString("Montant TOTAL:", printfontimp, Brushes.Black, 10, r)
                '-----------------------------------
                'IDIOMA 3 - INGLES
                '-----------------------------------
            Case "3"

                e.Graphics.DrawString("TOTAL AMOUNT: ", printfontimp, Brushes.Black, 10, r)
                '-----------------------------------
                'IDIOMA POR DEFECTO
                '-----------------------------------
            Case Else

                e.Graphics.DrawString(My.Settings.TP_total_importe, printfontimp, Brushes.Black, 10, r)
        End Select

        ' Total.Text is printed as it stands, not recomputed from the item lines or the tax
        ' buckets.
        e.Graphics.DrawString(Total.Text & " " & Form1.simbolo_moneda.Text, printfontimp, Brushes.Black, col_importe, r)

        r = r + 20


        ' entrega

        If Cantidad.Text <> "" Then
            ' ponemos espacios

            pos_coma = 0

            ' The delivered amount is padded to two decimals the same way as the line saving. The
            ' padded text is written back into Cantidad.Text, so the control itself changes.
            columnas = Len(Int(Cantidad.Text))

            For x = 1 To columnas
                cadena = Mid(Cantidad.Text, x, 1)
                If cadena = "," Or coma_cant Then
                    If cadena <> "" And cadena <> " " Then
                        pos_coma = pos_coma + 1
                        coma_cant = True
                        entero = entero & cadena
                    End If
                End If
            Next

            ' For example, "20" becomes "20,00" and "20,5" becomes "20,50", when the scan reaches
            ' the comma.
            If pos_coma = 2 Then
                Cantidad.Text = Cantidad.Text & "0"
            End If

            If pos_coma = 1 Then
                Cantidad.Text = Cantidad.Text & "00"
            End If

            If pos_coma = 0 Then
                Cantidad.Text = Cantidad.Text & ",00"
            End If


            ' The x for the delivered amount comes from the padded length. For example, "20,00"
            ' (length 5) gives 339 on the plain layout, or 274 on 58 mm paper.
            Select Case My.Settings.impr_ticket_enri
                Case False
                    Select Case Len(Cantidad.Text)

                        Case 4
                            col_importe = 345
                        Case 5
                            col_importe = 339
                        Case 6
                            col_importe = 332
                        Case 7
                            col_importe = 325
                        Case 8
                            col_importe = 320
                    End Select

                Case True
                    Select Case Len(Cantidad.Text)

                        Case 4
                            col_importe = 210
                        Case 5
                            col_importe = 204
                        Case 6
                            col_importe = 197
                        Case 7
                            col_importe = 190
                        Case 8
                            col_importe = 185
                    End Select

            End Select
            If My.Settings.impr_58mm Then col_importe = col_importe - 65

            '-----------------------------------
            'IDIOMA 1 - CASTELLANO
            '-----------------------------------
            Select Case My.Settings.idioma

                Case "1"

                    ' With no second payment method, the delivered amount is Cantidad and one
                    ' payment row follows on the next row. With two methods, each method row is
                    ' followed by its own amount. The "Forma de Pago" label is Spanish in every
                    ' language.
                    If formapago2.Text = "" Then

                        e.Graphics.DrawString(My.Settings.TP_importe_entregado & ": ", printfontimp, Brushes.Black, 10, r)
                        e.Graphics.DrawString(Cantidad.Text & " " & Form1.simbolo_moneda.Text, printfontimp, Brushes.Black, col_importe, r)
                        r = r + 15
                        e.Graphics.DrawString("Forma de Pago: " & formapago.Text, printfontimp, Brushes.Black, 10, r)
                    Else
                        e.Graphics.DrawString("Forma de Pago: " & formapago.Text, printfontimp, Brushes.Black, 10, r)
                        r = r + 15
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado & ": ", printfontimp, Brushes.Black, 10, r)

                        ' The first method's amount is impfp1 minus impp, both parsed with CDbl,
                        ' and the difference is passed through Form1.poner_ceros_importes. For
                        ' example, impfp1 50,00 and impp 7,50 give 42.5.
                        e.Graphics.DrawString(Form1.poner_ceros_importes(CDbl(metalico.impfp1.Text) - CDbl(metalico.impp.Text)) & " " & Form1.simbolo_moneda.Text, printfontimp, Brushes.Black, col_importe, r)

                        r = r + 15
                        e.Graphics.DrawString("Forma de Pago: " & formapago2.Text, printfontimp, Brushes.Black, 10, r)
                        r = r + 15

                        e.Graphics.DrawString(My.Settings.TP_importe_entregado & ": ", printfontimp, Brushes.Black, 10, r)
                        ' The second method's amount is metalico.impfp2 printed as text, without
                        ' being parsed.
                        e.Graphics.DrawString(metalico.impfp2.Text & " " & Form1.simbolo_moneda.Text, printfontimp, Brushes.Black, col_importe, r)

                        r = r + 15
                    End If

                    '-----------------------------------
                    'IDIOMA 2 - FRANCES
                    '-----------------------------------
                Case "2"

                    ' The French branch uses the same My.Settings label for the delivered amount
                    ' as branch "1".
                    If formapago2.Text = "" Then

                        e.Graphics.DrawString(My.Settings.TP_importe_entregado & ": ", printfontimp, Brushes.Black, 10, r)
                        e.Graphics.DrawString(Cantidad.Text & " " & Form1.simbolo_moneda.Text, printfontimp, Brushes.Black, col_importe, r)
                        r = r + 15
                        e.Graphics.DrawString("Forma de Pago: " & formapago.Text, printfontimp, Brushes.Black, 10, r)
                    Else
                        e.Graphics.DrawString("Forma de Pago: " & formapago.Text, printfontimp, Brushes.Black, 10, r)
                        r = r + 15
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado & ": ", printfontimp, Brushes.Black, 10, r)

                        e.Graphics.DrawString(Form1.poner_ceros_importes(CDbl(metalico.impfp1.Text) - CDbl(metalico.impp.Text)) & " " & Form1.simbolo_moneda.Text, printfontimp, Brushes.Black, col_importe, r)

                        r = r + 15
                        e.Graphics.DrawString("Forma de Pago: " & formapago2.Text, printfontimp, Brushes.Black, 10, r)
                        r = r + 15

                        e.Graphics.DrawString(My.Settings.TP_importe_entregado & ": ", printfontimp, Brushes.Black, 10, r)
                        e.Graphics.DrawString(metalico.impfp2.Text & " " & Form1.simbolo_moneda.Text, printfontimp, Brushes.Black, col_importe, r)

                        r = r + 15
                    End If
                    '-----------------------------------
                    'IDIOMA 3 - INGLES
                    '-----------------------------------
                Case "3"
                    ' The English branch also uses the My.Settings label for the delivered amount.
                    If formapago2.Text = "" Then

                        e.Graphics.DrawString(My.Settings.TP_importe_entregado & ": ", printfontimp, Brushes.Black, 10, r)
                        e.Graphics.DrawString(Cantidad.Text & " " & Form1.simbolo_moneda.Text, printfontimp, Brushes.Black, col_importe, r)
                        r = r + 15
                        e.Graphics.DrawString("Forma de Pago: " & formapago.Text, printfontimp, Brushes.Black, 10, r)
                    Else
                        e.Graphics.DrawString("Forma de Pago: " & formapago.Text, printfontimp, Brushes.Black, 10, r)
                        r = r + 15
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado & ": ", printfontimp, Brushes.Black, 10, r)

                        e.Graphics.DrawString(Form1.poner_ceros_importes(CDbl(metalico.impfp1.Text) - CDbl(metalico.impp.Text)) & " " & Form1.simbolo_moneda.Text, printfontimp, Brushes.Black, col_importe, r)

                        r = r + 15
                        e.Graphics.DrawString("Forma de Pago: " & formapago2.Text, printfontimp, Brushes.Black, 10, r)
                        r = r + 15

                        e.Graphics.DrawString(My.Settings.TP_importe_entregado & ": ", printfontimp, Brushes.Black, 10, r)
                        e.Graphics.DrawString(metalico.impfp2.Text & " " & Form1.simbolo_moneda.Text, printfontimp, Brushes.Black, col_importe, r)

                        r = r + 15
                    End If

                    '-----------------------------------
                    'IDIOMA POR DEFECTO
                    '-----------------------------------
                Case Else
                    ' The default branch matches branch "1".
                    If formapago2.Text = "" Then

                        e.Graphics.DrawString(My.Settings.TP_importe_entregado & ": ", printfontimp, Brushes.Black, 10, r)
                        e.Graphics.DrawString(Cantidad.Text & " " & Form1.simbolo_moneda.Text, printfontimp, Brushes.Black, col_importe, r)
                        r = r + 15
                        e.Graphics.DrawString("Forma de Pago: " & formapago.Text, printfontimp, Brushes.Black, 10, r)
                    Else
                        e.Graphics.DrawString("Forma de Pago: " & formapago.Text, printfontimp, Brushes.Black, 10, r)
                        r = r + 15
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado & ": ", printfontimp, Brushes.Black, 10, r)

                        e.Graphics.DrawString(Form1.poner_ceros_importes(CDbl(metalico.impfp1.Text) - CDbl(metalico.impp.Text)) & " " & Form1.simbolo_moneda.Text, printfontimp, Brushes.Black, col_importe, r)

                        r = r + 15
                        e.Graphics.DrawString("Forma de Pago: " & formapago2.Text, printfontimp, Brushes.Black, 10, r)
                        r = r + 15

                        e.Graphics.DrawString(My.Settings.TP_importe_entregado & ": ", printfontimp, Brushes.Black, 10, r)
                        e.Graphics.DrawString(metalico.impfp2.Text & " " & Form1.simbolo_moneda.Text, printfontimp, Brushes.Black, col_importe, r)

                        r = r + 15
                    End If

            End Select

            ' Gap between the payment rows and the change row.
            r = r + 20



            ' vueltas
            If formapago2.Text = "" Then

                ' Change owed to the customer. With a single payment method and impp "0,00", it is
                ' the negative of (Total - Cantidad); otherwise it is the negative of impp. Both
                ' are rounded to two decimals.
                If metalico.impp.Text = "0,00" Then
                    ' Example: Total 12,50 and Cantidad 20,00 give -(12.5 - 20) = 7.5. Assigning
                    ' that Double to the String solotitulos converts it with the current culture,
                    ' giving "7,5".
                    solotitulos = -Math.Round(CDbl(Total.Text) - CDbl(Cantidad.Text), 2)
                Else
                    solotitulos = -Math.Round(CDbl(metalico.impp.Text), 2)
                End If

            Else

                solotitulos = -Math.Round(CDbl(metalico.impp.Text), 2)

            End If

            ' ponemos espacios

            pos_coma = 0
            ' coma_cant may still be True from the delivered-amount scan, so it is reset here;
            ' otherwise characters before the comma would also be counted.
            coma_cant = False
            columnas = Len(Int(solotitulos))

            For x = 1 To columnas
                cadena = Mid(solotitulos, x, 1)
                If cadena = "," Or coma_cant Then
                    If cadena <> "" And cadena <> " " Then
                        pos_coma = pos_coma + 1
                        coma_cant = True
                        entero = entero & cadena
                    End If
                End If
            Next

            ' Padding works as above: "7,5" becomes "7,50", and "7" becomes "7,00".
            If pos_coma = 2 Then
                solotitulos = solotitulos & "0"
            End If

            If pos_coma = 1 Then
                solotitulos = solotitulos & "00"
            End If

            If pos_coma = 0 Then
                solotitulos = solotitulos & ",00"
            End If


            ' The x for the change comes from its padded length. For example, "7,50" (length 4)
            ' gives 345 on the plain layout, or 280 on 58 mm paper.
            Select Case My.Settings.impr_ticket_enri
                Case False
                    Select Case Len(solotitulos)

                        Case 4
                            col_importe = 345
                        Case 5
                            col_importe = 339
                        Case 6
                            col_importe = 332
                        Case 7
                            col_importe = 325
                        Case 8
                            col_importe = 320
                    End Select

                Case True
                    Select Case Len(solotitulos)

                        Case 4
                            col_importe = 210
                        Case 5
                            col_importe = 204
                        Case 6
                            col_importe = 197
                        Case 7
                            col_importe = 190
                        Case 8
                            col_importe = 185
                    End Select

            End Select
            If My.Settings.impr_58mm Then col_importe = col_importe - 65
            '-----------------------------------
            'IDIOMA 1 - CASTELLANO
            '-----------------------------------
            Select Case My.Settings.idioma

                Case "1"
                    ' Change label from My.Settings for languages "1" and default; fixed text for
                    ' French and English.
                    e.Graphics.DrawString(My.Settings.TP_vueltas & " :", printfontimp, Brushes.Black, 10, r)
                    '-----------------------------------
                    'IDIOMA 2 - FRANCES
                    '-----------------------------------
                Case "2"

                    e.Graphics.DrawString("Remboursement:", printfontimp, Brushes.Black, 10, r)
                    '-----------------------------------
                    'IDIOMA 3 - INGLES
                    '-----------------------------------
                Case "3"

                    e.Graphics.DrawString("COIN RETURN: ", printfontimp, Brushes.Black, 10, r)
                    '-----------------------------------
                    'IDIOMA POR DEFECTO
                    '-----------------------------------
                Case Else

                    e.Graphics.DrawString(My.Settings.TP_vueltas & " :", printfontimp, Brushes.Black, 10, r)
            End Select

            ' The change figure is printed in bold with the currency symbol on the same row as its
            ' label.
            e.Graphics.DrawString(solotitulos & " " & Form1.simbolo_moneda.Text, printfontimp, Brushes.Black, col_importe, r)

            r = r + 20

        Else

            '-----------------------------------
            'IDIOMA 1 - CASTELLANO
            '-----------------------------------
            Select Case My.Settings.idioma

                ' With no delivered amount, only the payment method is printed, in Spanish for
                ' every language, and no change row is drawn.
                Case "1"
                    e.Graphics.DrawString("Forma de Pago: " & formapago.Text, printfontimp, Brushes.Black, 10, r)
                    '-----------------------------------
                    'IDIOMA 2 - FRANCES
                    '-----------------------------------
                Case "2"

                    e.Graphics.DrawString("Forma de Pago: " & formapago.Text, printfontimp, Brushes.Black, 10, r)
                    '-----------------------------------
                    'IDIOMA 3 - INGLES
                    '-----------------------------------
                Case "3"

                    e.Graphics.DrawString("Forma de Pago: " & formapago.Text, printfontimp, Brushes.Black, 10, r)
                    '-----------------------------------
                    'IDIOMA POR DEFECTO
                    '-----------------------------------
                Case Else

                    e.Graphics.DrawString("Forma de Pago: " & formapago.Text, printfontimp, Brushes.Black, 10, r)
            End Select

            r = r + 15
        End If

        ' A small gap precedes the tax breakdown.
        r = r + 5

        ' imprimimos iva
        ' ESPACIO IVAS

        If base_0_ped > 0 Then
            ' The tax breakdown prints one block for each bucket whose sum is above zero. The rate
            ' text comes from Form1.tipo_iva_indice at the bucket's index, so bucket i prints with
            ' the rate stored at index i.
            tipo_iva = Form1.tipo_iva_indice(0)
            ' A one-character rate gets a leading zero so that the divisor is built correctly. For
            ' example, 4 becomes "04" and then "1,04", which is 1.04 and not 1.4; a two-character
            ' rate such as 21 gives "1,21".
            If Len(tipo_iva) = 1 Then
                baseO = "0" & tipo_iva
            Else
                baseO = tipo_iva
            End If
            ' multiplicamos
            base1 = "1," & baseO
            ' Base = bucket sum / (1 + rate), rounded to two decimals. For example, 121 at rate 21
            ' gives 121 / 1,21 = 100,00. CDbl parses "1,21" with the current culture, so this
            ' depends on a comma decimal separator.
            base2 = Form1.poner_ceros_importes(CStr(Math.Round((CDbl(base_0_ped) / CDbl(base1)), 2)))

            '-----------------------------------
            'IDIOMA 1 - CASTELLANO
            '-----------------------------------
            Select Case My.Settings.idioma

                Case "1"
                    e.Graphics.DrawString("Base Imponible IVA " & tipo_iva & " % = " & base2 & " " &
                                          Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)
                    r = r + 15
                    ' Tax = bucket sum minus the rounded base, which is parsed back from the
                    ' string returned by poner_ceros_importes. Using that rounded base keeps base
                    ' plus tax equal to the bucket sum: 121 - 100 = 21.
                    e.Graphics.DrawString("IVA " & tipo_iva & " % = " & Form1.poner_ceros_importes(
                                          CStr(Math.Round(CDbl(base_0_ped) - CDbl(base2), 2))) & " " &
                                          Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)
                    ' Bucket 0 steps r inside each language branch; buckets 1 to 5 step it once
                    ' after the Select, with the same result.
                    r = r + 20
                    '-----------------------------------
                    'IDIOMA 2 - FRANCES
                    '-----------------------------------
                Case "2"
                    e.Graphics.DrawString("Assiette fiscale " & tipo_iva & " % = " & base2 & " " &
                                          Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString("Impôt " & tipo_iva & " % = " & Form1.poner_ceros_importes(
                                          CStr(Math.Round(CDbl(base_0_ped) - CDbl(base2), 2))) & " " &
                                          Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)
                    r = r + 20
                    '-----------------------------------
                    'IDIOMA 3 - INGLES
                    '-----------------------------------
                Case "3"
                    e.Graphics.DrawString("VAT base" & tipo_iva & " % = " & base2 & " " &
                                          Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString("VAT " & tipo_iva & " % = " & Form1.poner_ceros_importes(
                                          CStr(Math.Round(CDbl(base_0_ped) - CDbl(base2), 2))) & " " &
                                          Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)
                    r = r + 20
                    '-----------------------------------
                    'IDIOMA POR DEFECTO
                    '-----------------------------------
                Case Else
                    e.Graphics.DrawString("Base Imponible IVA " & tipo_iva & " % = " & base2 & " " &
                                          Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString("IVA " & tipo_iva & " % = " & Form1.poner_ceros_importes(
                                          CStr(Math.Round(CDbl(base_0_ped) - CDbl(base2), 2))) & " " &
                                          Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)
                    r = r + 20
            End Select

        End If

        ' Bucket 1 uses index 1 with the same formula. For example, 10,40 at rate 4 gives a base
        ' of 10,40 / 1,04 = 10,00 and a tax of 0,40.
        If base_1_ped > 0 Then

            tipo_iva = Form1.tipo_iva_indice(1)
            If Len(tipo_iva) = 1 Then
                baseO = "0" & tipo_iva
            Else
                baseO = tipo_iva
            End If
            ' multiplicamos
            base1 = "1," & baseO
            ' The base text is kept in base2 and reused both for printing and for the tax
            ' subtraction below.
            base2 = Form1.poner_ceros_importes(CStr(Math.Round((CDbl(base_1_ped) / CDbl(base1)), 2)))

            '-----------------------------------
            'IDIOMA 1 - CASTELLANO
            '-----------------------------------
            Select Case My.Settings.idioma

                Case "1"
                    e.Graphics.DrawString("Base Imponible IVA " & tipo_iva & " % = " & base2 & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString("IVA " & tipo_iva & " % = " & Form1.poner_ceros_importes(CStr(Math.Round(CDbl(base_1_ped) - CDbl(base2), 2))) & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)
                    '-----------------------------------
                    'IDIOMA 2 - FRANCES
                    '-----------------------------------
                Case "2"
                    e.Graphics.DrawString("Assiette fiscale " & tipo_iva & " % = " & base2 & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString("Impôt  " & tipo_iva & " % = " & Form1.poner_ceros_importes(CStr(Math.Round(CDbl(base_1_ped) - CDbl(base2), 2))) & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)
                    '-----------------------------------
                    'IDIOMA 3 - INGLES
                    '-----------------------------------
                Case "3"
                    e.Graphics.DrawString("VAT base" & tipo_iva & " % = " & base2 & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString("VAT " & tipo_iva & " % = " & Form1.poner_ceros_importes(CStr(Math.Round(CDbl(base_1_ped) - CDbl(base2), 2))) & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)
                    '-----------------------------------
                    'IDIOMA POR DEFECTO
                    '-----------------------------------
                Case Else
                    e.Graphics.DrawString("Base Imponible IVA " & tipo_iva & " % = " & base2 & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString("IVA " & tipo_iva & " % = " & Form1.poner_ceros_importes(CStr(Math.Round(CDbl(base_1_ped) - CDbl(base2), 2))) & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)

            End Select
            r = r + 20

        End If

        ' Bucket 2 repeats the block with index 2.
        If base_2_ped > 0 Then

            tipo_iva = Form1.tipo_iva_indice(2)
            If Len(tipo_iva) = 1 Then
                baseO = "0" & tipo_iva
            Else
                baseO = tipo_iva
            End If
            ' multiplicamos
            base1 = "1," & baseO
            base2 = Form1.poner_ceros_importes(CStr(Math.Round((CDbl(base_2_ped) / CDbl(base1)), 2)))

            '-----------------------------------
            'IDIOMA 1 - CASTELLANO
            '-----------------------------------
            Select Case My.Settings.idioma

                Case "1"
                    e.Graphics.DrawString("Base Imponible IVA " & tipo_iva & " % = " & base2 & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString("IVA " & tipo_iva & " % = " & Form1.poner_ceros_importes(CStr(Math.Round(CDbl(base_2_ped) - CDbl(base2), 2))) & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)

                    '-----------------------------------
                    'IDIOMA 2 - FRANCES
                    '-----------------------------------
                Case "2"
                    e.Graphics.DrawString("Assiette fiscale " & tipo_iva & " % = " & base2 & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString("Impôt " & tipo_iva & " % = " & Form1.poner_ceros_importes(CStr(Math.Round(CDbl(base_2_ped) - CDbl(base2), 2))) & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)

                    '-----------------------------------
                    'IDIOMA 3 - INGLES
                    '-----------------------------------
                Case "3"
                    e.Graphics.DrawString("VAT base" & tipo_iva & " % = " & base2 & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString("VAT " & tipo_iva & " % = " & Form1.poner_ceros_importes(CStr(Math.Round(CDbl(base_2_ped) - CDbl(base2), 2))) & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)

                    '-----------------------------------
                    'IDIOMA POR DEFECTO
                    '-----------------------------------
                Case Else
                    e.Graphics.DrawString("Base Imponible IVA " & tipo_iva & " % = " & base2 & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString("IVA " & tipo_iva & " % = " & Form1.poner_ceros_importes(CStr(Math.Round(CDbl(base_2_ped) - CDbl(base2), 2))) & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)

            End Select
            r = r + 20


        End If
        ' Bucket 3 repeats the block with index 3.
        If base_3_ped > 0 Then

            tipo_iva = Form1.tipo_iva_indice(3)
            If Len(tipo_iva) = 1 Then
                baseO = "0" & tipo_iva
            Else
                baseO = tipo_iva
            End If
            ' multiplicamos
            base1 = "1," & baseO
            base2 = Form1.poner_ceros_importes(CStr(Math.Round((CDbl(base_3_ped) / CDbl(base1)), 2)))

            '-----------------------------------
            'IDIOMA 1 - CASTELLANO
            '-----------------------------------
            Select Case My.Settings.idioma

                Case "1"
                    e.Graphics.DrawString("Base Imponible IVA " & tipo_iva & " % = " & base2 & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString("IVA " & tipo_iva & " % = " & Form1.poner_ceros_importes(CStr(Math.Round(CDbl(base_3_ped) - CDbl(base2), 2))) & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)

                    '-----------------------------------
                    'IDIOMA 2 - FRANCES
                    '-----------------------------------
                Case "2"
                    e.Graphics.DrawString("Assiette fiscale " & tipo_iva & " % = " & base2 & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString("Impôt " & tipo_iva & " % = " & Form1.poner_ceros_importes(CStr(Math.Round(CDbl(base_3_ped) - CDbl(base2), 2))) & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)

                    '-----------------------------------
                    'IDIOMA 3 - INGLES
                    '-----------------------------------
                Case "3"
                    e.Graphics.DrawString("VAT base " & tipo_iva & " % = " & base2 & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString("VAT " & tipo_iva & " % = " & Form1.poner_ceros_importes(CStr(Math.Round(CDbl(base_3_ped) - CDbl(base2), 2))) & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)

                    '-----------------------------------
                    'IDIOMA POR DEFECTO
                    '-----------------------------------
                Case Else
                    e.Graphics.DrawString("Base Imponible IVA " & tipo_iva & " % = " & base2 & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString("IVA " & tipo_iva & " % = " & Form1.poner_ceros_importes(CStr(Math.Round(CDbl(base_3_ped) - CDbl(base2), 2))) & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)

            End Select
            r = r + 20

        End If

        ' Bucket 4 repeats the block with index 4.
        If base_4_ped > 0 Then

            tipo_iva = Form1.tipo_iva_indice(4)
            If Len(tipo_iva) = 1 Then
                baseO = "0" & tipo_iva
            Else
                baseO = tipo_iva
            End If
            ' multiplicamos
            base1 = "1," & baseO
            base2 = Form1.poner_ceros_importes(CStr(Math.Round((CDbl(base_4_ped) / CDbl(base1)), 2)))

            '-----------------------------------
            'IDIOMA 1 - CASTELLANO
            '-----------------------------------
            Select Case My.Settings.idioma

                Case "1"
                    e.Graphics.DrawString("Base Imponible IVA " & tipo_iva & " % = " & base2 & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString("IVA " & tipo_iva & " % = " & Form1.poner_ceros_importes(CStr(Math.Round(CDbl(base_4_ped) - CDbl(base2), 2))) & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)

                    '-----------------------------------
                    'IDIOMA 2 - FRANCES
                    '-----------------------------------
                Case "2"
                    e.Graphics.DrawString("Assiette fiscale " & tipo_iva & " % = " & base2 & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString("Impôt " & tipo_iva & " % = " & Form1.poner_ceros_importes(CStr(Math.Round(CDbl(base_4_ped) - CDbl(base2), 2))) & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)

                    '-----------------------------------
                    'IDIOMA 3 - INGLES
                    '-----------------------------------
                Case "3"
                    e.Graphics.DrawString("VAT base " & tipo_iva & " % = " & base2 & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString("VAT " & tipo_iva & " % = " & Form1.poner_ceros_importes(CStr(Math.Round(CDbl(base_4_ped) - CDbl(base2), 2))) & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)

                    '-----------------------------------
                    'IDIOMA POR DEFECTO
                    '-----------------------------------
                Case Else
                    e.Graphics.DrawString("Base Imponible IVA " & tipo_iva & " % = " & base2 & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString("IVA " & tipo_iva & " % = " & Form1.poner_ceros_importes(CStr(Math.Round(CDbl(base_4_ped) - CDbl(base2), 2))) & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)

            End Select
            r = r + 20

        End If
        ' Bucket 5 repeats the block with index 5.
        If base_5_ped > 0 Then

            tipo_iva = Form1.tipo_iva_indice(5)
            If Len(tipo_iva) = 1 Then
                baseO = "0" & tipo_iva
            Else
                baseO = tipo_iva
            End If
            base1 = "1," & baseO
            base2 = Form1.poner_ceros_importes(CStr(Math.Round((CDbl(base_5_ped) / CDbl(base1)), 2)))

            '-----------------------------------
            'IDIOMA 1 - CASTELLANO
            '-----------------------------------
            Select Case My.Settings.idioma

                Case "1"
                    e.Graphics.DrawString("Base Imponible IVA " & tipo_iva & " % = " & base2 & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString("IVA " & tipo_iva & " % = " & Form1.poner_ceros_importes(CStr(Math.Round(CDbl(base_5_ped) - CDbl(base2), 2))) & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)
                    '-----------------------------------
                    'IDIOMA 2 - FRANCES
                    '-----------------------------------
                Case "2"
                    e.Graphics.DrawString("Assiette fiscale " & tipo_iva & " % = " & base2 & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString("Impôt " & tipo_iva & " % = " & Form1.poner_ceros_importes(CStr(Math.Round(CDbl(base_5_ped) - CDbl(base2), 2))) & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)

                    '-----------------------------------
                    'IDIOMA 3 - INGLES
                    '-----------------------------------
                Case "3"
                    e.Graphics.DrawString("VAT base " & tipo_iva & " % = " & base2 & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString("VAT " & tipo_iva & " % = " & Form1.poner_ceros_importes(CStr(Math.Round(CDbl(base_5_ped) - CDbl(base2), 2))) & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)
                    '-----------------------------------
                    'IDIOMA POR DEFECTO
                    '-----------------------------------
                Case Else
                    e.Graphics.DrawString("Base Imponible IVA " & tipo_iva & " % = " & base2 & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)
                    r = r + 15
                    e.Graphics.DrawString("IVA " & tipo_iva & " % = " & Form1.poner_ceros_importes(CStr(Math.Round(CDbl(base_5_ped) - CDbl(base2), 2))) & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)

            End Select
            r = r + 20

        End If

        '             IGIC IMPRESION TICKET
        If base_6_ped > 0 Then

            ' Index 6 is labelled IGIC. Its labels stay in Spanish whatever the language setting.
            tipo_iva = Form1.tipo_iva_indice(6)
            If Len(tipo_iva) = 1 Then
                baseO = "0" & tipo_iva
            Else
                baseO = tipo_iva
            End If
            base1 = "1," & baseO
            ' The IGIC block uses the same formula with index 6. For example, 107 at rate 7 gives
            ' "1,07", a base of 100,00 and a tax of 7,00.
            base2 = Form1.poner_ceros_importes(CStr(Math.Round((CDbl(base_6_ped) / CDbl(base1)), 2)))

            e.Graphics.DrawString("Base Imponible IGIC " & tipo_iva & " % = " & base2 & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)
            r = r + 15
            e.Graphics.DrawString("IGIC " & tipo_iva & " % = " & Form1.poner_ceros_importes(CStr(Math.Round(CDbl(base_6_ped) - CDbl(base2), 2))) & " " & Form1.simbolo_moneda.Text, printfontiva, Brushes.Black, 10, r)
            r = r + 20

        End If
        '           FIN IGIC IMPRESION

        ' FIN IVA
        r = r + 5


        ' Space before the footer text.
        r = r + 15


        ' PIE
        If My.Settings.tp1 <> "" Then
            ' Footer: up to eight free-text lines from settings tp1 to tp8, each drawn at x 5.
            ' Empty ones are skipped without leaving a gap.
            e.Graphics.DrawString(My.Settings.tp1, printfont, Brushes.Black, 5, r)
            r = r + 15

        End If


        If My.Settings.tp2 <> "" Then
            e.Graphics.DrawString(My.Settings.tp2, printfont, Brushes.Black, 5, r)
            r = r + 15
        End If


        If My.Settings.tp3 <> "" Then
            e.Graphics.DrawString(My.Settings.tp3, printfont, Brushes.Black, 5, r)
            r = r + 15

        End If


        If My.Settings.tp4 <> "" Then
            e.Graphics.DrawString(My.Settings.tp4, printfont, Brushes.Black, 5, r)
            r = r + 15
        End If


        If My.Settings.tp5 <> "" Then
            e.Graphics.DrawString(My.Settings.tp5, printfont, Brushes.Black, 5, r)
            r = r + 15
        End If


        If My.Settings.tp6 <> "" Then
            e.Graphics.DrawString(My.Settings.tp6, printfont, Brushes.Black, 5, r)
            r = r + 15
        End If


        If My.Settings.tp7 <> "" Then
            e.Graphics.DrawString(My.Settings.tp7, printfont, Brushes.Black, 5, r)
            r = r + 15
        End If

        ' The last footer line; the signature block, if any, follows directly below.
        If My.Settings.tp8 <> "" Then
            e.Graphics.DrawString(My.Settings.tp8, printfont, Brushes.Black, 5, r)
            r = r + 15
        End If

        ' imprimimos la firma

        If My.Settings.usar_firma = True Then

            Try
                ' Signature text from opciones.Text_firma on one row. A failure only shows a
                ' message box, which is itself wrapped so that a second failure is ignored, and
                ' printing continues.
                e.Graphics.DrawString(opciones.Text_firma.Text, printfont, Brushes.Black, 5, r)
            Catch error5 As Exception
                Try
                    MsgBox("Error imprimiendo firma Picturebox:" & error5.ToString & " - c:\infodTPV2\firmas\" & MainWindow.nombre_img)
                Catch
                End Try
            End Try

            ' The signature image starts one row below the signature text.
            r = r + 15

            Try
                ' If loading fails, a message box is shown and PictureBox4 keeps whatever
                ' image it held, which is then printed. The file is copied into a new bitmap,
                ' so it is not kept open, and the previous image is released.
                Using firma_archivo As Image = Image.FromFile("c:\infodTPV2\firmas\" & MainWindow.nombre_img)
                    Dim firma_anterior As Image = PictureBox4.Image
                    PictureBox4.Image = New Bitmap(firma_archivo)
                    If firma_anterior IsNot Nothing Then firma_anterior.Dispose()
                End Using
            Catch error_f As Exception
                Try
                    MsgBox("Error imprimiendo firma Picturebox:" & error_f.ToString & " - c:\infodTPV2\firmas\" & MainWindow.nombre_img)
                Catch
                End Try
            End Try

            Dim width As Integer = PictureBox4.Image.Width
            Dim height As Integer = PictureBox4.Image.Height

            Dim xp As Integer = ((ancho_papel - width) / 2)

            Try
                ' The image is stretched to 200 by 80 at x 20, whatever its own size. A drawing
                ' failure shows a message and printing continues.
                e.Graphics.DrawImage(PictureBox4.Image, 20, r, 200, 80)
            Catch error_f As Exception
                Try
                    MsgBox("Error imprimiendo firma Final:" & error_f.ToString & " - c:\infodTPV2\firmas\" & MainWindow.nombre_img)
                Catch
                End Try
            End Try

            ' The 105-unit step covers the 80-unit image plus a gap.
            r = r + 105

        End If

        ' imprimimos version de programa --
        e.Graphics.DrawString("D-TPV v." & Form1.ver.Text, printfontiva, Brushes.Black, 10, r)

        r = r + 15

        ' Company name from the EMPRESA form in 5 pt, below the program version line.
        e.Graphics.DrawString(EMPRESA.nempresa.Text, printfontiva, Brushes.Black, 10, r)

        r = r + 10
        ' imprimimos codigo barras y codigo qr
        If My.Settings.impr_ticket_enri = False Then
            ' Plain layout: no barcode or QR. A dot drawn 150 units lower makes the drawn content
            ' reach that far below the last text line.
            r = r + 150
            e.Graphics.DrawString(".", printfontiva, Brushes.Black, 100, r)

        ElseIf My.Settings.impr_ticket_enri = True Then

            Dim llave_ticket_b, cadcod As String
            Dim cadena_qr_tbai As String
            Dim cadena_qr_hash_prod As String

            ' Barcode key: Nlocal, then Ntpv padded to 2 digits, Nsesion to 4 and Nticket to 7.
            ' For example, local "3", TPV "2", session "15" and ticket "307" give
            ' "30200150000307".
            llave_ticket_b = Nlocal.Text
            cadcod = Ntpv.Text
            cadena_qr_tbai = Nsesion.Text
            cadena_qr_hash_prod = Nticket.Text
            ' The loops only add leading zeros. Values longer than their width are kept whole,
            ' which makes the key longer.
            Do While Len(cadcod) < 2
                cadcod = "0" & cadcod
            Loop
            Do While Len(cadena_qr_tbai) < 4
                cadena_qr_tbai = "0" & cadena_qr_tbai
            Loop
            Do While Len(cadena_qr_hash_prod) < 7
                cadena_qr_hash_prod = "0" & cadena_qr_hash_prod
            Loop
            Dim bc As New BarCode128
            ' bc.GenerarBarrasImpresora is given the key and fixed layout arguments. The bars
            ' below are then drawn from etiquetas.tomate.
            bc.GenerarBarrasImpresora(llave_ticket_b & cadcod & cadena_qr_tbai & cadena_qr_hash_prod,
                                      tipo_codigo, -1, 2, 10,
                                      250, False, "System", 4)

            ' Bar geometry: each bar is 25 units tall, drawn from 5 units below r, with lines
            ' placed 1.2 units apart starting at x 20.
            Dim PBarras As Integer = 25
            Dim RDeSeparaciónDeLasBarras As Object = 1.2
            Dim PosiciónDesdeArribaImpresión As Integer
            PosiciónDesdeArribaImpresión = r + 5
            Dim x As Single
            x = 20
            x = x


            'Para crear cada barra del código de barras, debemos usar objetos derivados del objeto Pen.

            'Creamos los bolígrafos para crear las barras. Estableceremos un bolígrafo negro para estraerlo cuando haya que dibujar una
            'barra negra y uno blanco para extraerlo cuando haya que dibujar una barra blanca

            Dim bolígrafoBlanco As New Pen(Color.White, 2), bolígrafoNegro As New Pen(Color.Black, 2)

            'Creamos un bucle con el que controlaremos el punto del Eje X en el que vamos a dibujar la barra en el papel y el propio dibujado de la barra

            Dim codificacionR As Int16
            Dim conteoIntern As Int16
            Dim numero As Int16
            ' Each digit of etiquetas.tomate is the number of lines in one run; odd positions are
            ' black and even ones white. For example, "2131" draws 2 black lines, 1 white, 3 black
            ' and 1 white, moving x by 1.2 each time, so 7 lines span 8.4 units. Val turns a
            ' non-digit into 0, which draws nothing.
            For codificacionR = 1 To Len(etiquetas.tomate)
                numero = Val(Mid(etiquetas.tomate, codificacionR, 1))
                For conteoIntern = 1 To numero
                    If codificacionR Mod 2 = 0 Then
                        e.Graphics.DrawLine(bolígrafoBlanco, x, PosiciónDesdeArribaImpresión, x, PosiciónDesdeArribaImpresión + PBarras)
                    Else
                        e.Graphics.DrawLine(bolígrafoNegro, x, PosiciónDesdeArribaImpresión, x, PosiciónDesdeArribaImpresión + PBarras)
                    End If
                    x = x + RDeSeparaciónDeLasBarras
                Next
            Next

            ' The two pens are disposed once all bars are drawn.
            bolígrafoBlanco.Dispose()
            bolígrafoNegro.Dispose()

            r = r + 40
            ' The same key is printed as text 40 units lower, at x 80.
            e.Graphics.DrawString(llave_ticket_b & cadcod & cadena_qr_tbai & cadena_qr_hash_prod, printfont, Brushes.Black, 80, r)

            Dim qr As String

            ' The TicketBAI QR is drawn only when usa_Ticketbai is "1". It makes two calls to
            ' getrequest_24 and uses both replies in the printed identifier and the QR address.
            If My.Settings.usa_Ticketbai = "1" Then

                Dim qrEncoder As New ThoughtWorks.QRCode.Codec.QRCodeEncoder
                ' The encoder runs in byte mode with scale 3 and error correction level M.
                qrEncoder.QRCodeEncodeMode = ThoughtWorks.QRCode.Codec.QRCodeEncoder.ENCODE_MODE.BYTE
                qrEncoder.QRCodeScale = Integer.Parse(3)
                qrEncoder.QRCodeErrorCorrect = ThoughtWorks.QRCode.Codec.QRCodeEncoder.ERROR_CORRECTION.M
                Dim qr_cadena_url As String
                Dim fecha_qr, fecha_qr_tbai As String
                ' Today's date as dd/MM/yy with the slashes removed, which gives six digits: day,
                ' month and two-digit year.
                fecha_qr = Format(Now.Date, "dd/MM/yy")
                fecha_qr_tbai = fecha_qr.Replace("/", "")
                Const magic_debug As Integer = 0

                qrEncoder.QRCodeVersion = magic_debug
                ' First 13 characters of Form1.ant_firma_fact_ant_tbai; Mid returns all of it if
                ' it is shorter.
                Dim car_2 As String = Mid(Form1.ant_firma_fact_ant_tbai, 1, 13)
                Dim nif_emisor = EMPRESA.nif.Text
                ' carac is "TBAI-", then the company NIF from EMPRESA, the six-digit date and
                ' those 13 characters, each followed by "-".
                Dim carac As String = "TBAI-" & nif_emisor & "-" & fecha_qr_tbai & "-" & car_2 & "-"

                Dim cambio_num As String

                ' se verifica si ya ha sido enviado el envio.........
                Dim postData = "action_post=CR8" & "&trama=" & carac
                Dim url = "https://tbai-gateway.example/gestion/existe.php"
                Dim data() As Byte = Encoding.UTF8.GetBytes(postData)
                ' The first reply, resp, is appended straight after carac. That string is the
                ' identifier used in both QR addresses and printed above the QR.
                Dim resp As String = getrequest_24(New Uri(url + "?" + postData))

                ' The total with its comma turned into a dot, for example "12,50" becomes "12.50",
                ' for the i parameter.
                cambio_num = Total.Text
                cambio_num = Replace(cambio_num, ",", ".")

                Dim KeyByte() As Byte
                Dim resp_2 As String

                ' hacienda_foral "1", "2" or "3" picks one of three base addresses; any other
                ' value leaves qr_cadena_url unset. This first form joins the parameters with "|"
                ' and is only sent in the next request.
                Select Case My.Settings.hacienda_foral
                    Case "1"
                        qr_cadena_url = "https://batuz.eus/QRTBAI/?id=" & carac & resp & "|s=" & Nsesion.Text & "|nf=" & Nticket.Text & "|i=" & cambio_num
                    Case "2"
                        qr_cadena_url = "https://tbai.egoitza.gipuzkoa.eus/qr/?id=" & carac & resp & "|s=" & Nsesion.Text & "|nf=" & Nticket.Text & "|i=" & cambio_num
                    Case "3"
                        qr_cadena_url = "https://ticketbai.araba.eus/tbai/qrtbai/?id=" & carac & resp & "|s=" & Nsesion.Text & "|nf=" & Nticket.Text & "|i=" & cambio_num
                End Select

                ' cargamos variable me return del QR-TBAI
                ' se verifica si ya ha sido enviado el envio.........
                postData = "action_post=CR8" & "&trama=" & qr_cadena_url
                ' postData is rebuilt around the pipe-joined address before the second request.
                KeyByte = Encoding.UTF8.GetBytes(postData)
                ' The second reply, resp_2, becomes the cr parameter of the final address.
                resp_2 = getrequest_24(New Uri(url + "?" + postData))

                ' Final QR address for the same three values, now joining id, s, nf, i and cr with
                ' "&".
                Select Case My.Settings.hacienda_foral
                    Case "1"
                        qr_cadena_url = "https://batuz.eus/QRTBAI/?id=" & carac & resp & "&s=" & Nsesion.Text & "&nf=" & Nticket.Text & "&i=" & cambio_num & "&cr=" + resp_2
                    Case "2"
                        qr_cadena_url = "https://tbai.egoitza.gipuzkoa.eus/qr/?id=" & carac & resp & "&s=" & Nsesion.Text & "&nf=" & Nticket.Text & "&i=" & cambio_num & "&cr=" + resp_2
                    Case "3"
                        qr_cadena_url = "https://ticketbai.araba.eus/tbai/qrtbai/?id=" & carac & resp & "&s=" & Nsesion.Text & "&nf=" & Nticket.Text & "&i=" & cambio_num & "&cr=" + resp_2
                End Select


                Try
                    ' Prints the identifier, then 30 units lower encodes the final address and
                    ' draws the QR at x 70. The image is also kept in ImgQR; if encoding fails, a
                    ' message is shown and no QR is drawn.
                    r = r + 30
                    e.Graphics.DrawString(carac & resp, printfont, Brushes.Black, 10, r)
                    r = r + 30

                    ' If encoding fails, a message is shown and no QR is drawn.
                    ImgQR.Image = qrEncoder.Encode(qr_cadena_url)
                    e.Graphics.DrawImage(ImgQR.Image, 70, r)
                Catch error_tik As Exception
                    MsgBox(error_tik.Message, MsgBoxStyle.Critical)
                End Try

                ' 220 units are reserved after the QR, whether or not it was drawn.
                r = r + 220

            End If

        End If

        r = r + 10

        ' The receipt always ends on this page.
        e.HasMorePages = False

        ' printfont refers to printfont_8, so disposing these four releases every font created in
        ' this handler.
        printfont_8.Dispose()
        printfont_dir.Dispose()
        printfontimp.Dispose()
        printfontiva.Dispose()
    End Sub


End Class
