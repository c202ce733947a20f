' Draws a till receipt onto one printed page from the TPV form's fields, the user settings and the
' current ticket's line table in MySQL. prt_PrintPage lays everything out top to bottom with a
' single running Ypos, mostly in 15 px steps. The order is logo, shop header, column headings,
' item rows, discount and balance summaries, total, payment and change, footer texts and the
' optional signature; when impr_ticket_enri is True it ends with a barcode and an optional TBAI QR
' code. Labels come from localisable settings or from fixed French or English text, chosen by
' My.Settings.idioma, and column X positions depend on impr_58mm and impr_ticket_enri. Only the
' item rows are read from the database: the code opens Form1.dbCon or Form1.dbCon6, reads the rows
' and closes the connection again before drawing the rest. Totals, payments and change come from
' other controls on this form and on the metalico and opciones forms.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports ThoughtWorks.QRCode.Codec

Partial Public Class TPV
    Inherits System.Windows.Forms.Form

#Region "Imprimir Boton"
    ''' <summary>
    ''' Builds the whole receipt in one call and then sets HasMorePages to False, so anything that
    ''' runs below the page bounds is not carried to another page. Every DrawString and DrawImage
    ''' uses Ypos for its vertical position, so any block added or removed must also adjust Ypos by
    ''' its own height or the following blocks will overlap it.
    ''' </summary>
    Private Sub prt_PrintPage(ByVal sender As Object, ByVal e As PrintPageEventArgs)
        ' verdadero is fixed to True and serves as the True label in each Select Case on
        ' impr_ticket_enri, alongside the Case False branch.
        Dim verdadero As Boolean = True
        Dim Xtit_importe As Integer
        Dim Ymargen As Single = e.MarginBounds.Top
        Dim Xmargen As Single = e.MarginBounds.Left
        Dim MyFont_Ticket As New Font("Arial", 8, FontStyle.Regular)
        Dim MyFont_Ticket_small As New Font("Arial", 6, FontStyle.Regular)
        ' Ticket number shown in the header: terminal and ticket joined by a hyphen, e.g. terminal
        ' 2 and ticket 145 give "2-145".
        Dim n As String = Ntpv.Text + "-" + Nticket.Text
        Dim Ypos As Integer
        Dim Ximporte As Integer
        Dim Xcantidad As Integer
        ' Highest whole line-discount percentage seen in the item loop; it stays 0 when no row has
        ' a discount, and that hides the line-discount summary further down.
        Dim total_descuento As Integer
        Dim cadena, cadena_num2 As String
        ' total_descuento_linea sums the money taken off by line discounts and
        ' total_sin_dto_lineas sums every row's pre-discount amount; Total_sin_dto is a per-row
        ' scratch value that is reset after each use.
        Dim total_descuento_linea, Total_sin_dto, total_sin_dto_lineas As Double
        Dim ancho_papel As Integer
        ' impr_58mm is compared with the text "True". The 200 or 270 px width only sets the
        ' horizontal placement of the logo; the columns below have their own separate narrow and
        ' wide X values.
        If My.Settings.impr_58mm = "True" Then
            ancho_papel = 200
        Else : ancho_papel = 270
        End If
        Dim Y As Single
        Dim TipoLetra, TipoLetra_ As Font
        Dim sql, conectaa As String
        Dim cmd3 As MySqlCommand

        ' The logo is drawn at 100×100, or 200×100 when impri_image_200 is "1", and centred using
        ' the drawn width. The next Y comes from the drawn height plus 20. Example: 270 px paper
        ' and the 100 px drawn width give X = 85.
        If impri_image.Text = "1" Then
            Dim ancho_img As Integer
            Dim Alto_img As Integer
            ancho_img = PictureBox3.Image.Width
            Alto_img = PictureBox3.Image.Height

            If impri_image_200.Text <> "1" Then
                Dim posicionX As Integer = (ancho_papel - 100) / 2
                e.Graphics.DrawImage(PictureBox3.Image, posicionX, 10, 100, 100)
            Else
                Dim posicionX As Integer = (ancho_papel - 200) / 2
                e.Graphics.DrawImage(PictureBox3.Image, posicionX, 10, 200, 100)
            End If
            Ypos = 100 + 20
        Else
            Ypos = 10
        End If

        ' Y is the line height of the 8 pt font on this Graphics; the printed lines themselves
        ' advance Ypos by fixed pixel steps rather than by this height.
        Y = MyFont_Ticket.GetHeight(e.Graphics)
        TipoLetra = New Font("Arial", 9, FontStyle.Bold)
        'Cabecera
        Dim TPV_ticket As New Font("Arial", 5, FontStyle.Regular)
        ' Company name in bold 9 pt at x 10. Nearly all text starts at x 10; the footer texts and
        ' the signature caption use x 5.
        e.Graphics.DrawString(nempresa.Text, TipoLetra, Brushes.Black, 10, Ypos)
        Ymargen += TipoLetra.GetHeight(e.Graphics)
        Ypos += 15
        If My.Settings.impr_num_ped = True Then
            e.Graphics.DrawString("Comanda:: " & ped_n.Text, TipoLetra, Brushes.Black, 10, Ypos)
        End If

        ' This 15 px step happens whether or not the order line above was drawn, so a blank line
        ' is left when impr_num_ped is off.
        Ypos += 15
        Ymargen += Y
        ' The header depends on idioma. "1" and any value other than "2" or "3" use labels from
        ' My.Settings; "2" and "3" use fixed French and English text. Each branch prints the
        ' terminal, the date and time, the ticket number, the tax id, the address, the city, the
        ' phone, the seller and the client, one line every 15 px.
        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString(Form1.Local.Text + " - " + My.Settings.TP_tpv_n + " " + Ntpv.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Ypos += 15
                Ymargen += Y
                e.Graphics.DrawString(Now.ToString(), MyFont_Ticket, Brushes.Black, 10, Ypos)
                Ypos += 15
                e.Graphics.DrawString(opciones.txt_ticket.Text() & " " & n, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Ypos += 15
                Ymargen += Y
                e.Graphics.DrawString(My.Settings.TP_NIF + "  " + nif.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Ypos += 15
                Ymargen += Y
                e.Graphics.DrawString(direccion.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Ypos += 15
                Ymargen += Y
                e.Graphics.DrawString(ciudad.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Ypos += 15
                Ymargen += Y

                e.Graphics.DrawString(My.Settings.TP_Telefono + " " + telefono.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Ypos += 15
                Ymargen += Y
                e.Graphics.DrawString(My.Settings.TP_le_atendio + " " + Nvend.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Ypos += 15
                ' A client name equal to "Ninguno" counts as no client and prints the TP_contado
                ' label instead of a name; the French and English branches test "Aucun" and "None"
                ' for the same purpose.
                If ncli.Text = "Ninguno" Then
                    e.Graphics.DrawString(My.Settings.TP_cliente + ": " + My.Settings.TP_contado, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Else
                    e.Graphics.DrawString(My.Settings.TP_cliente + ": " + ncli.Text + " " + APEL_CLI.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                    ' With impr_direc_tel on, the client's street, town and phone follow on three
                    ' more lines at 15 px each, so a named client can add 45 px to the header.
                    If My.Settings.impr_direc_tel = True Then
                        Ypos += 15
                        e.Graphics.DrawString(direc_Cli.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                        Ypos += 15
                        e.Graphics.DrawString(municipio_cli.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                        Ypos += 15
                        e.Graphics.DrawString(telefono_cli.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                    End If
                End If
                ' A comedor value of "0" means no dining room. Otherwise one more line names the
                ' dining room and the table, and the 15 px step sits inside the test, so nothing
                ' is added when comedor is "0".
                If comedor.Text <> "0" Then
                    Ypos += 15
                    e.Graphics.DrawString("Comedor: " & comedor.Text & " | Mesa: " + nmesa.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                End If
            Case "2"
                e.Graphics.DrawString(Form1.Local.Text + " - POS: " + Ntpv.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Ypos += 15
                Ymargen += Y
                e.Graphics.DrawString(Now.ToString(), MyFont_Ticket, Brushes.Black, 10, Ypos)
                Ypos += 15
                e.Graphics.DrawString("Numéro de billet: " & n, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Ypos += 15
                Ymargen += Y
                e.Graphics.DrawString("Document d'identité: " + nif.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Ypos += 15
                Ymargen += Y
                e.Graphics.DrawString(direccion.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Ypos += 15
                Ymargen += Y
                e.Graphics.DrawString(ciudad.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Ypos += 15
                Ymargen += Y
                e.Graphics.DrawString("Téléphone: " + telefono.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Ypos += 15
                Ymargen += Y
                e.Graphics.DrawString("Vendeur: " + Nvend.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Ypos += 15
                ' Unlike case "1" and the default branch, this branch and case "3" print only the
                ' client's name, never the client's address lines.
                If ncli.Text = "Aucun" Then
                    e.Graphics.DrawString("Client: Cash", MyFont_Ticket, Brushes.Black, 10, Ypos)
                Else
                    e.Graphics.DrawString("Client: " + ncli.Text + " " + APEL_CLI.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                End If
                If comedor.Text <> "0" Then
                    Ypos += 15
                    e.Graphics.DrawString("Comedor: " & comedor.Text & " | Mesa: " + nmesa.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                End If
            Case "3"
                e.Graphics.DrawString(Form1.Local.Text + "- POS No." + Ntpv.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Ypos += 15
                Ymargen += Y
                e.Graphics.DrawString(Now.ToString(), MyFont_Ticket, Brushes.Black, 10, Ypos)
                Ypos += 15
                e.Graphics.DrawString("Ticket Number:" & n, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Ypos += 15
                Ymargen += Y
                e.Graphics.DrawString("Identify Card" + nif.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Ypos += 15
                Ymargen += Y
                e.Graphics.DrawString(direccion.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Ypos += 15
                Ymargen += Y
                e.Graphics.DrawString(ciudad.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Ypos += 15
                Ymargen += Y
                e.Graphics.DrawString("Phone:" + telefono.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Ypos += 15
                Ymargen += Y
                e.Graphics.DrawString("Vendor:" + Nvend.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Ypos += 15
                If ncli.Text = "None" Then
                    e.Graphics.DrawString("Client: Cash", MyFont_Ticket, Brushes.Black, 10, Ypos)
                Else
                    e.Graphics.DrawString("Client:" + ncli.Text + " " + APEL_CLI.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                End If
                If comedor.Text <> "0" Then
                    Ypos += 15
                    e.Graphics.DrawString("Comedor: " & comedor.Text & " | Mesa: " + nmesa.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                End If
            ' Same layout and labels as case "1"; every idioma value other than "1", "2" or "3" is
            ' handled here.
            Case Else
                e.Graphics.DrawString(Form1.Local.Text + " - " + My.Settings.TP_tpv_n + " " + Ntpv.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Ypos += 15
                Ymargen += Y
                e.Graphics.DrawString(Now.ToString(), MyFont_Ticket, Brushes.Black, 10, Ypos)
                Ypos += 15
                e.Graphics.DrawString(opciones.txt_ticket.Text() & " " & n, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Ypos += 15
                Ymargen += Y
                e.Graphics.DrawString(My.Settings.TP_NIF + "  " + nif.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Ypos += 15
                Ymargen += Y
                e.Graphics.DrawString(direccion.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Ypos += 15
                Ymargen += Y
                e.Graphics.DrawString(ciudad.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Ypos += 15
                Ymargen += Y

                e.Graphics.DrawString(My.Settings.TP_Telefono + " " + telefono.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Ypos += 15
                Ymargen += Y
                e.Graphics.DrawString(My.Settings.TP_le_atendio + " " + Nvend.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Ypos += 15
                If ncli.Text = "Ninguno" Then
                    e.Graphics.DrawString(My.Settings.TP_cliente + ": " + My.Settings.TP_contado, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Else
                    e.Graphics.DrawString(My.Settings.TP_cliente + ": " + ncli.Text + " " + APEL_CLI.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                    If My.Settings.impr_direc_tel = True Then
                        Ypos += 15
                        e.Graphics.DrawString(direc_Cli.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                        Ypos += 15
                        e.Graphics.DrawString(municipio_cli.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                        Ypos += 15
                        e.Graphics.DrawString(telefono_cli.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                    End If
                End If
                If comedor.Text <> "0" Then
                    Ypos += 15
                    e.Graphics.DrawString("Comedor: " & comedor.Text & " | Mesa: " + nmesa.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                End If
        End Select
        ' 35 px gap before the column headings. It also clears the last header line, which was
        ' drawn with no step after it.
        Ypos += 35

        Ymargen += Y
        ' Column headings. The X positions for the quantity and amount headings depend on
        ' impr_ticket_enri and impr_58mm; for example, wide paper gives 250 and 330 when
        ' impr_ticket_enri is False and 175 and 210 when it is True.
        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString(My.Settings.TP_Articulo, MyFont_Ticket, Brushes.Black, 10, Ypos)
                'imprime cantidad
                Select Case My.Settings.impr_ticket_enri
                    ' In this layout the rule runs from x 5 to 160 at the headings' own Y and Ypos
                    ' does not move, so only the 15 px step after the Select separates the
                    ' headings from the first item.
                    Case False
                        If My.Settings.impr_58mm = "True" Then
                            Xcantidad = 210
                            Xtit_importe = 270
                        Else
                            Xcantidad = 250
                            Xtit_importe = 330
                        End If
                        e.Graphics.DrawString(My.Settings.TP_cant, MyFont_Ticket, Brushes.Black, Xcantidad, Ypos)
                        e.Graphics.DrawString(My.Settings.TP_importe, MyFont_Ticket, Brushes.Black, Xtit_importe, Ypos)
                        e.Graphics.DrawLine(Pens.Black, 5, Ypos, 160, Ypos)
                    ' Ypos moves down 15 px before the rule is drawn, so the rule from x 5 to 270
                    ' runs under the headings and the first item starts 30 px below them.
                    Case verdadero
                        If My.Settings.impr_58mm = "True" Then
                            Xcantidad = 110
                            Xtit_importe = 155
                        Else
                            Xcantidad = 175
                            Xtit_importe = 210
                        End If
                        e.Graphics.DrawString(My.Settings.TP_cant, MyFont_Ticket, Brushes.Black, Xcantidad, Ypos)
                        e.Graphics.DrawString(My.Settings.TP_importe, MyFont_Ticket, Brushes.Black, Xtit_importe, Ypos)
                        Ypos += 15
                        e.Graphics.DrawLine(Pens.Black, 5, Ypos, 270, Ypos)
                End Select
            Case "2"
                e.Graphics.DrawString("Produit", MyFont_Ticket, Brushes.Black, 10, Ypos)
                'imprime cantidad
                Select Case My.Settings.impr_ticket_enri
                    ' For 58 mm paper with impr_ticket_enri False, the French and English branches
                    ' use 110 and 155, whereas case "1" and the default branch use 210 and 270.
                    Case False
                        If My.Settings.impr_58mm = "True" Then
                            Xcantidad = 110
                            Xtit_importe = 155
                        Else
                            Xcantidad = 250
                            Xtit_importe = 330
                        End If
                        e.Graphics.DrawString("Quantité", MyFont_Ticket, Brushes.Black, Xcantidad, Ypos)
                        e.Graphics.DrawString("Montant", MyFont_Ticket, Brushes.Black, Xtit_importe, Ypos)
                        e.Graphics.DrawLine(Pens.Black, 5, Ypos, 160, Ypos)
                    Case verdadero
                        If My.Settings.impr_58mm = "True" Then
                            Xcantidad = 110
                            Xtit_importe = 155
                        Else
                            Xcantidad = 175
                            Xtit_importe = 210
                        End If
                        e.Graphics.DrawString("Quantité", MyFont_Ticket, Brushes.Black, Xcantidad, Ypos)
                        e.Graphics.DrawString("Montant", MyFont_Ticket, Brushes.Black, Xtit_importe, Ypos)
                        Ypos += 15
                        e.Graphics.DrawLine(Pens.Black, 5, Ypos, 270, Ypos)
                End Select

            Case "3"
                e.Graphics.DrawString("Item", MyFont_Ticket, Brushes.Black, 10, Ypos)
                'imprime cantidad
                Select Case My.Settings.impr_ticket_enri
                    Case False
                        If My.Settings.impr_58mm = "True" Then
                            Xcantidad = 110
                            Xtit_importe = 155
                        Else
                            Xcantidad = 250
                            Xtit_importe = 330
                        End If

                        e.Graphics.DrawString("Qty", MyFont_Ticket, Brushes.Black, Xcantidad, Ypos)
                        e.Graphics.DrawString("Amount", MyFont_Ticket, Brushes.Black, Xtit_importe, Ypos)
                        e.Graphics.DrawLine(Pens.Black, 5, Ypos, 160, Ypos)
                    Case verdadero
                        If My.Settings.impr_58mm = "True" Then
                            Xcantidad = 110
                            Xtit_importe = 155
                        Else
                            Xcantidad = 175
                            Xtit_importe = 210
                        End If
                        e.Graphics.DrawString("Qty", MyFont_Ticket, Brushes.Black, Xcantidad, Ypos)
                        e.Graphics.DrawString("Amount", MyFont_Ticket, Brushes.Black, Xtit_importe, Ypos)
                        Ypos += 15
                        e.Graphics.DrawLine(Pens.Black, 5, Ypos, 270, Ypos)
                End Select
            Case Else
                e.Graphics.DrawString(My.Settings.TP_Articulo, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Select Case My.Settings.impr_ticket_enri
                    Case False
                        If My.Settings.impr_58mm = "True" Then
                            Xcantidad = 210
                            Xtit_importe = 270
                        Else
                            Xcantidad = 250
                            Xtit_importe = 330
                        End If
                        e.Graphics.DrawString(My.Settings.TP_cant, MyFont_Ticket, Brushes.Black, Xcantidad, Ypos)
                        e.Graphics.DrawString(My.Settings.TP_importe, MyFont_Ticket, Brushes.Black, Xtit_importe, Ypos)
                        e.Graphics.DrawLine(Pens.Black, 5, Ypos, 160, Ypos)
                    Case verdadero
                        If My.Settings.impr_58mm = "True" Then
                            Xcantidad = 110
                            Xtit_importe = 155
                        Else
                            Xcantidad = 175
                            Xtit_importe = 210
                        End If
                        e.Graphics.DrawString(My.Settings.TP_cant, MyFont_Ticket, Brushes.Black, Xcantidad, Ypos)
                        e.Graphics.DrawString(My.Settings.TP_importe, MyFont_Ticket, Brushes.Black, Xtit_importe, Ypos)
                        Ypos += 15
                        e.Graphics.DrawLine(Pens.Black, 5, Ypos, 270, Ypos)
                End Select
        End Select
        Ypos += 15
        Dim cmformat As String = Format(Date.Now.Date, "yyyy/MM/dd")
        Dim tabla_tik As String
        Select Case Form1.conn.Text
            Case "1"
                tabla_tik = "L_TICKETS_APAR"
            Case "2"
                tabla_tik = "L_TICKETS_APAR"
        End Select
        'Controlamos los posibles errores a la hora de leer la tabla
        cmd3 = New MySqlCommand()
        Try
            Try
                ' dbCon6 is used when server matches none of the three spellings of localhost,
                ' op_line is "1" and server2 is filled in; otherwise dbCon is used. The same test
                ' appears again in the Catch and in the close step below, so any change must be
                ' made in all three places.
                If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                    If Form1.dbCon6 IsNot Nothing Then
                        ' Closing first means Open is always called on a closed connection, since
                        ' MySqlConnection.Open throws when the connection is already open.
                        Form1.dbCon6.Close()
                    End If
                    Form1.dbCon6.Open()
                    cmd3.Connection = Form1.dbCon6
                Else
                    If Form1.dbCon IsNot Nothing Then
                        Form1.dbCon.Close()
                    End If
                    Form1.dbCon.Open()
                    cmd3.Connection = Form1.dbCon
                End If
            Catch
                ' If Open fails, Form1.Conexion() makes the connections anew and cmd3 opens the
                ' one the test above picks; if that fails too, the Catch below shows the error and
                ' the print is cancelled.
                Form1.Conexion()
                cmd3.Connection = If(Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "", Form1.dbCon6, Form1.dbCon)
                cmd3.Connection.Open()
            End Try

        Catch ex As MySqlException
            ' A MySqlException from the retry ends here. The message is shown, logged through
            ' insertar_notificacion and gestion_de_error, and e.Cancel cancels the print job
            ' before any item row is drawn.
            MsgBox(ex.Message.ToString())
            Form1.insertar_notificacion(" Error " + ex.Message.ToString)
            Form1.gestion_de_error(ex.Message.ToString())
            e.Cancel = True
            Exit Sub
        End Try

        ' The line table is specific to the terminal, the session and the ticket, e.g. terminal 1,
        ' session 12 and ticket 345 read temp_linea_1_12_345.
        Dim Tabla_temp_lin As String = "temp_linea_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text
        ' Backticks in the name are doubled so the whole name stays one quoted identifier; ORDER
        ' BY id DESC prints the row with the highest id first.
        cmd3.CommandText = "SELECT * FROM `" & Tabla_temp_lin.Replace("`", "``") & "` ORDER BY id DESC"
        cmd3.CommandType = CommandType.Text

        Dim DR3 As IDataReader
        Try
        Catch ex As MySqlException
            MsgBox(ex.Message.ToString())
            Form1.insertar_notificacion(" Error " + ex.Message.ToString)
            Form1.gestion_de_error(ex.Message.ToString())
        End Try
        DR3 = cmd3.ExecuteReader
        ' One pass per ticket row. Each row takes 15 px, plus another 15 px when it carries a
        ' series tag.
        While DR3.Read
            ' A row with an empty CANT, or a code starting with "I-", is printed with a "-> "
            ' prefix; the "I-" rows are nudged to x 12. Mid keeps 26 characters including the
            ' prefix, so 23 characters of the name remain; plain rows keep 29 characters of the
            ' name.
            If DR3.Item("CANT") = "" Then
                e.Graphics.DrawString(Mid("-> " & DR3.Item("articulo"), 1, 26), MyFont_Ticket, Brushes.Black, 10, Ypos)
            ElseIf Mid(DR3.Item("Cod_Articulo"), 1, 2) = "I-" Then
                e.Graphics.DrawString(Mid("-> " & DR3.Item("articulo"), 1, 26), MyFont_Ticket, Brushes.Black, 12, Ypos)
            Else
                e.Graphics.DrawString(Mid(DR3.Item("articulo"), 1, 29), MyFont_Ticket, Brushes.Black, 10, Ypos)
            End If
            ' Quantity X for each row: 230 or 270 when impr_ticket_enri is False and 130 or 175
            ' when it is True, the smaller value being for 58 mm paper.
            Select Case My.Settings.impr_ticket_enri
                Case False
                    If My.Settings.impr_58mm = "True" Then
                        Xcantidad = 230
                    Else
                        Xcantidad = 270
                    End If
                    e.Graphics.DrawString(DR3.Item("cant"), MyFont_Ticket, Brushes.Black, Xcantidad, Ypos)
                Case verdadero
                    If My.Settings.impr_58mm = "True" Then
                        Xcantidad = 130
                    Else
                        Xcantidad = 175
                    End If
                    e.Graphics.DrawString(DR3.Item("cant"), MyFont_Ticket, Brushes.Black, Xcantidad, Ypos)
            End Select
            ' The amount's X is picked from its text length, so longer amounts start further left
            ' and their right edges roughly line up. Example: a length of 6 gives 342 when
            ' impr_ticket_enri is False and 212 when it is True. Lengths not listed (2, 3, 9 or
            ' more) leave Ximporte at its previous value, which is the previous row's X or 0 on
            ' the first row.
            Select Case My.Settings.impr_ticket_enri
                Case False
                    Select Case Len(DR3.Item("Importe"))
                        Case 1
                            Ximporte = 355
                        Case 4
                            Ximporte = 355
                        Case 5
                            Ximporte = 349
                        Case 6
                            Ximporte = 342
                        Case 7 'hay 7 simbolos
                            Ximporte = 335
                        Case 8 'hay 8 Simbolos
                            Ximporte = 330
                    End Select
                Case verdadero
                    Select Case Len(DR3.Item("Importe"))
                        Case 1
                            Ximporte = 255
                        Case 4
                            Ximporte = 225
                        Case 5
                            Ximporte = 219
                        Case 6
                            Ximporte = 212
                        Case 7 'hay 7 simbolos
                            Ximporte = 205
                        Case 8 'hay 8 Simbolos
                            Ximporte = 200
                    End Select
            End Select
            ' On 58 mm paper every amount X moves 65 px left, e.g. 342 becomes 277.
            If My.Settings.impr_58mm = "True" Then Ximporte = Ximporte - 65
            e.Graphics.DrawString(DR3.Item("Importe"), MyFont_Ticket, Brushes.Black, Ximporte, Ypos)
            ' For a discounted row, the highest whole percentage is kept, the row's saving
            ' (imp_sin_dto minus importe) is added to total_descuento_linea, and the gross amount
            ' is added to total_sin_dto_lineas. Example: imp_sin_dto 10, importe 8 and dto_linea
            ' 20 add 2 to the savings and 10 to the gross total, and raise the maximum to 20
            ' unless it is already higher. An undiscounted row adds its charged amount to the
            ' gross total.
            If DR3.Item("dto_linea") <> "0" Then
                If Int(DR3.Item("dto_linea")) > total_descuento Then
                    total_descuento = Int(DR3.Item("dto_linea"))
                End If
                Total_sin_dto = CDbl(DR3.Item("imp_sin_dto")) - CDbl(DR3.Item("importe"))
                total_descuento_linea += Total_sin_dto
                Total_sin_dto = 0
                total_sin_dto_lineas += CDbl(DR3.Item("imp_sin_dto"))
            Else
                total_sin_dto_lineas += CDbl(DR3.Item("importe"))
            End If

            Ypos += 15
            ' A non-zero tag_Serie is printed in square brackets on its own line under the item.
            If DR3.Item("tag_Serie") <> 0 Then
                e.Graphics.DrawString("[" & DR3.Item("tag_serie") & "]", MyFont_Ticket, Brushes.Black, 10, Ypos)
                Ypos += 15
            End If

        End While
        ' The reader is closed before its connection, and any error while closing is ignored, so
        ' the rest of the receipt still prints.
        DR3.Close()

        Try

            If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                Form1.dbCon6.Close()
            Else
                Form1.dbCon.Close()
            End If
        Catch
        End Try

        ' Whatever follows the item rows starts 15 px below the last one.
        Ypos += 15
        ' "--" is turned into "0" so the CDbl comparison below can read it; the change is made on
        ' the control itself.
        If dto.Text = "--" Then
            dto.Text = "0"
        End If
        ' dto replaces ndto only when it is larger and ndto is not "0". Example: dto 15 and ndto
        ' 10 leave ndto at 15, but an ndto of "0" stays 0 and the whole ticket-discount block is
        ' skipped.
        If CDbl(dto.Text) > CDbl(ndto.Text) And ndto.Text <> "0" Then
            ndto.Text = dto.Text
        End If
        ' With a ticket discount, the receipt shows the amount before the discount, the percentage
        ' and the amount saved, followed by a 25 px gap.
        If ndto.Text <> "0" Then
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString(My.Settings.TP_importe_sin_descuento + ": " & imp_sdto.Text & " " & Form1.simbolo_moneda.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                    Ypos += 15
                    e.Graphics.DrawString(My.Settings.TP_dto + ": " & ndto.Text & " %", MyFont_Ticket, Brushes.Black, 10, Ypos)
                    Ypos += 15
                Case "2"
                    e.Graphics.DrawString("Montant sans appliquer Rabais: " & imp_sdto.Text & " " & Form1.simbolo_moneda.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                    Ypos += 15
                    e.Graphics.DrawString("Rabais: " & ndto.Text & " %", MyFont_Ticket, Brushes.Black, 10, Ypos)
                    Ypos += 15
                Case "3"
                    e.Graphics.DrawString("Without Discount Amount: " & imp_sdto.Text & Form1.simbolo_moneda.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                    Ypos += 15
                    e.Graphics.DrawString("Discount: " & ndto.Text & " %", MyFont_Ticket, Brushes.Black, 10, Ypos)
                    Ypos += 15
                Case Else
                    e.Graphics.DrawString(My.Settings.TP_importe_sin_descuento + ": " & imp_sdto.Text & " " & Form1.simbolo_moneda.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                    Ypos += 15
                    e.Graphics.DrawString(My.Settings.TP_dto + ": " & ndto.Text & " %", MyFont_Ticket, Brushes.Black, 10, Ypos)
                    Ypos += 15
            End Select

            Dim impdtocompra As String
            ' Both texts are converted to numbers for the subtraction and the result is stored
            ' back as text, e.g. imp_sdto 50 and total 45 give "5".
            impdtocompra = imp_sdto.Text - total.Text
            Dim cont3 As Integer = 0
            Dim comerror As Boolean
            Dim Long_array4 As Integer = Len(Int(impdtocompra))
            Dim f As Integer

            ' The first Long_array4 characters are scanned. From the first comma onward, each
            ' character that is not blank adds one to cont3, so cont3 counts the comma and the
            ' decimals found within that span.
            For f = 1 To Long_array4 Step 1
                cadena = Mid(impdtocompra, f, 1)
                If cadena = "," Or comerror = True Then
                    If cadena <> "" And cadena <> " " Then
                        cont3 = cont3 + 1
                        comerror = True
                        cadena_num2 = cadena_num2 + cadena
                    End If
                Else


                End If
            Next

            ' 2, 1 or 0 counted characters append "0", "00" or ",00". Example: when the scan meets
            ' ",5", cont3 is 2 and "12,5" becomes "12,50"; a scan that finds no comma turns "5"
            ' into "5,00".
            If cont3 = 2 Then
                impdtocompra = impdtocompra + "0"
            End If
            If cont3 = 1 Then
                impdtocompra = impdtocompra + "00"
            End If
            If cont3 = 0 Then
                impdtocompra = impdtocompra + ",00"
            End If

            Select Case My.Settings.idioma
                Case "1"
                    ' The padded text is read back with CDbl and rounded to two places, so the
                    ' receipt shows that number as converted to text, not the padded string
                    ' itself.
                    e.Graphics.DrawString(My.Settings.TP_importe_Ahorrado & " " & Math.Round(CDbl(impdtocompra), 2) & " " & Form1.simbolo_moneda.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Case "2"
                    e.Graphics.DrawString("Montant épargné: " & Math.Round(CDbl(impdtocompra), 2) & " " & Form1.simbolo_moneda.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Case "3"
                    e.Graphics.DrawString("Amount Saved: " & Math.Round(CDbl(impdtocompra), 2) & " " & Form1.simbolo_moneda.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Case Else
                    e.Graphics.DrawString(My.Settings.TP_importe_Ahorrado & " " & Math.Round(CDbl(impdtocompra), 2) & " " & Form1.simbolo_moneda.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
            End Select

            Ypos += 25
        Else
        End If
        ' The line-discount summary appears only when at least one row had a non-zero dto_linea.
        ' It shows the highest percentage, the money saved on lines and the gross amount, followed
        ' by a 25 px gap.
        If total_descuento <> 0 Then
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString(My.Settings.TP_dto_de_lineas, MyFont_Ticket, Brushes.Black, 10, Ypos)
                    Ypos += 15
                    e.Graphics.DrawString(My.Settings.TP_dto_maximo + ": " & total_descuento & " %", MyFont_Ticket, Brushes.Black, 10, Ypos)
                    Ypos += 15
                Case "2"
                    e.Graphics.DrawString("   ----- > Rabais sur les lignes   < -----", MyFont_Ticket, Brushes.Black, 10, Ypos)
                    Ypos += 15
                    e.Graphics.DrawString("Rabais maximum: " & total_descuento & " %", MyFont_Ticket, Brushes.Black, 10, Ypos)
                    Ypos += 15
                Case "3"
                    e.Graphics.DrawString("-----> Discounts Lines <-----", MyFont_Ticket, Brushes.Black, 10, Ypos)
                    Ypos += 15
                    e.Graphics.DrawString("Maximum Discount: " & total_descuento & " %", MyFont_Ticket, Brushes.Black, 10, Ypos)
                    Ypos += 15
                Case Else
                    e.Graphics.DrawString(My.Settings.TP_dto_de_lineas, MyFont_Ticket, Brushes.Black, 10, Ypos)
                    Ypos += 15
                    e.Graphics.DrawString(My.Settings.TP_dto_maximo + ": " & total_descuento & " %", MyFont_Ticket, Brushes.Black, 10, Ypos)
                    Ypos += 15
            End Select
            Dim impdtolinea As String
            ' The Double total becomes text here so that the same comma padding as for
            ' impdtocompra can be applied before printing.
            impdtolinea = total_descuento_linea
            Dim cont4 As Integer = 0

            Dim Long_array5 As Integer = Len(Int(impdtolinea))
            Dim h As Integer
            Dim cadena2 As String
            Dim cadena_num3 As String
            Dim comerror2 As Boolean

            For h = 1 To Long_array5 Step 1
                cadena2 = Mid(impdtolinea, h, 1)
                If cadena2 = "," Or comerror2 = True Then
                    If cadena2 <> "" And cadena2 <> " " Then
                        cont4 = cont4 + 1
                        comerror2 = True
                        cadena_num3 = cadena_num3 + cadena2
                    End If
                Else
                End If
            Next

            If cont4 = 2 Then
                impdtolinea = impdtolinea + "0"
            End If
            If cont4 = 1 Then
                impdtolinea = impdtolinea + "00"
            End If
            If cont4 = 0 Then
                impdtolinea = impdtolinea + ",00"
            End If
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString(My.Settings.TP_importe_ahorrado_en_dto_linea & ": " & Math.Round(CDbl(impdtolinea), 2) & " " & Form1.simbolo_moneda.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                    Ypos += 15
                    ' total_sin_dto_lineas covers every row: discounted rows count their
                    ' pre-discount amount and the others their charged amount.
                    e.Graphics.DrawString(My.Settings.TP_importe_sin_dto_de_lineas & ": " & Math.Round(total_sin_dto_lineas, 2) & " " & Form1.simbolo_moneda.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Case "2"
                    e.Graphics.DrawString("Montant épargné en ligne discount: " & Math.Round(CDbl(impdtolinea), 2) & " " & Form1.simbolo_moneda.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                    Ypos += 15
                    e.Graphics.DrawString("Montant sans appliquer de rabais: " & Math.Round(total_sin_dto_lineas, 2) & " " & Form1.simbolo_moneda.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Case "3"
                    e.Graphics.DrawString("Amount Saved on line discount:" & Math.Round(CDbl(impdtolinea), 2) & " " & Form1.simbolo_moneda.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                    Ypos += 15
                    e.Graphics.DrawString("No-line discount Amount:" & Math.Round(total_sin_dto_lineas, 2) & " " & Form1.simbolo_moneda.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                Case Else
                    e.Graphics.DrawString(My.Settings.TP_importe_ahorrado_en_dto_linea & ": " & Math.Round(CDbl(impdtolinea), 2) & " " & Form1.simbolo_moneda.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                    Ypos += 15
                    e.Graphics.DrawString(My.Settings.TP_importe_sin_dto_de_lineas & ": " & Math.Round(total_sin_dto_lineas, 2) & " " & Form1.simbolo_moneda.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
            End Select

            Ypos += 25
        Else
        End If

        ' Shown only when L_ID_USU_VIPIS has a value: the user number, the name, the two balances
        ' before this purchase and the two amounts earned with it, one line each, then a 25 px
        ' gap.
        If L_ID_USU_VIPIS.Text <> "" Then
            e.Graphics.DrawString("Usuario MelroTro Nº: " & L_ID_USU_VIPIS.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
            Ypos += 15
            e.Graphics.DrawString(l_Nombre_Apellidos_VIPIS.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
            Ypos += 15
            e.Graphics.DrawString("Sus Vipis antes de esta compra: " & l_ant_vipis.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
            Ypos += 15
            e.Graphics.DrawString("Sus Cardis antes de esta compra: " & l_ant_cardis.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
            Ypos += 15
            e.Graphics.DrawString("Vipis obtenidos en esta compra: " & L_vipis.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
            Ypos += 15
            e.Graphics.DrawString("Cardis obtenidos en esta compra: " & l_cardis.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
            Ypos += 25
        End If
        ' The client balance is the sum of scli and scli_reg, formatted by poner_ceros_importes.
        ' The balance line is left out only when that text equals "0,00" exactly.
        Dim scli_imp As String = Form1.poner_ceros_importes(CStr(CDbl(scli.Text) + CDbl(scli_reg.Text)))
        Select Case My.Settings.idioma

            Case "1"

                If scli_imp <> "0,00" Then
                    e.Graphics.DrawString(My.Settings.TP_saldo & " : " & scli_imp & " " & Form1.simbolo_moneda.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                    Ypos += 20
                Else

                End If

                ' Points lines are printed only when usa_puntos is "1" and the client is neither
                ' of the two names treated as no client ("Ninguno" or "Contado" here, other words
                ' in the French and English branches).
                If My.Settings.usa_puntos = "1" And ncli.Text <> "Ninguno" And ncli.Text <> "Contado" Then
                    e.Graphics.DrawString(My.Settings.TP_consiguio + " " + punto_ob.Text + " " + My.Settings.TP_puntos_con_la_compra_Actual, MyFont_Ticket, Brushes.Black, 10, Ypos)
                    Ypos += 15
                    e.Graphics.DrawString(My.Settings.TP_saldo_Actual & ": " + n_punt.Text + " " + My.Settings.TP_puntos, MyFont_Ticket, Brushes.Black, 10, Ypos)
                    Ypos += 20
                Else

                End If
            Case "2"
                If scli_imp <> "0,00" Then
                    e.Graphics.DrawString("Solde du compte: " & scli_imp & " " & Form1.simbolo_moneda.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                    Ypos += 20
                Else

                End If

                If My.Settings.usa_puntos = "1" And ncli.Text <> "Aucun" And ncli.Text <> "Cash" Then
                    e.Graphics.DrawString(punto_ob.Text & " points avec votre achat aujourd'hui", MyFont_Ticket, Brushes.Black, 10, Ypos)
                    Ypos += 15
                    e.Graphics.DrawString("Solde du compte maintenant: " + n_punt.Text + " Points", MyFont_Ticket, Brushes.Black, 10, Ypos)
                    Ypos += 20
                Else

                End If

            Case "3"

                If scli_imp <> "0,00" Then
                    e.Graphics.DrawString("Balance: " & scli_imp & " " & Form1.simbolo_moneda.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                    Ypos += 20
                Else

                End If


                If My.Settings.usa_puntos = "1" And ncli.Text <> "None" And ncli.Text <> "Cash" Then
                    e.Graphics.DrawString("GOT " & punto_ob.Text & " Points with your purchase now", MyFont_Ticket, Brushes.Black, 10, Ypos)
                    Ypos += 15
                    e.Graphics.DrawString("Current Balance:" & n_punt.Text & " Points", MyFont_Ticket, Brushes.Black, 10, Ypos)
                    Ypos += 20
                Else

                End If
            Case Else
                If scli_imp <> "0,00" Then
                    e.Graphics.DrawString(My.Settings.TP_saldo & " : " & scli_imp & " " & Form1.simbolo_moneda.Text, MyFont_Ticket, Brushes.Black, 10, Ypos)
                    Ypos += 20
                Else

                End If


                If My.Settings.usa_puntos = "1" And ncli.Text <> "Ninguno" And ncli.Text <> "Contado" Then
                    e.Graphics.DrawString(My.Settings.TP_consiguio + " " + punto_ob.Text + " " + My.Settings.TP_puntos_con_la_compra_Actual, MyFont_Ticket, Brushes.Black, 10, Ypos)
                    Ypos += 15
                    e.Graphics.DrawString(My.Settings.TP_saldo_Actual & ": " + n_punt.Text + " " + My.Settings.TP_puntos, MyFont_Ticket, Brushes.Black, 10, Ypos)
                    Ypos += 20
                Else

                End If

        End Select

        ' The X of the total is taken from the length of total.Text. Example: "123,45" has 6
        ' characters and gives 332 when impr_ticket_enri is False or 197 when it is True, and 65
        ' less again on 58 mm paper. Lengths outside 4 to 8 keep the X left by the last item row.
        Select Case My.Settings.impr_ticket_enri
            Case False
                Select Case Len(total.Text)
                    Case 4
                        Ximporte = 345
                    Case 5
                        Ximporte = 339
                    Case 6
                        Ximporte = 332
                    Case 7
                        Ximporte = 325
                    Case 8 'hay 8 Simbolos
                        Ximporte = 320
                End Select
            Case verdadero
                Select Case Len(total.Text)
                    Case 4
                        Ximporte = 210
                    Case 5
                        Ximporte = 204
                    Case 6
                        Ximporte = 197
                    Case 7
                        Ximporte = 190
                    Case 8 'hay 8 Simbolos
                        Ximporte = 185
                End Select
        End Select
        If My.Settings.impr_58mm = "True" Then Ximporte = Ximporte - 65
        Select Case My.Settings.idioma
            Case "1"
                ' The total label and amount use the bold 9 pt font, and the amount is drawn on
                ' the same line at the computed X.
                e.Graphics.DrawString(My.Settings.TP_total_importe + ": ", TipoLetra, Brushes.Black, 10, Ypos)
            Case "2"
                e.Graphics.DrawString("MONTANT TOTAL:", TipoLetra, Brushes.Black, 10, Ypos)
            Case "3"
                e.Graphics.DrawString("TOTAL AMOUNT: ", TipoLetra, Brushes.Black, 10, Ypos)
            Case Else
                e.Graphics.DrawString(My.Settings.TP_total_importe + ": ", TipoLetra, Brushes.Black, 10, Ypos)
        End Select

        e.Graphics.DrawString(total.Text + " " + Form1.simbolo_moneda.Text, TipoLetra, Brushes.Black, Ximporte, Ypos)
        Ypos += 20
        ' When an amount tendered is present, the receipt prints the tendered amount, the payment
        ' method(s) and the change; otherwise it prints only the payment method.
        If Cantidad.Text <> "" Then
            Dim cadena3 As String
            Dim cantidadc As String = Cantidad.Text
            Dim cont5 As Integer = 0
            Dim cadena_num4 As String
            Dim comerror3 As Boolean
            Dim Long_array6 As Integer = Len(Int(cantidadc))
            Dim j As Integer

            For j = 1 To Long_array6 Step 1
                cadena3 = Mid(cantidadc, j, 1)
                If cadena3 = "," Or comerror3 = True Then
                    If cadena3 <> "" And cadena3 <> " " Then
                        cont5 = cont5 + 1
                        comerror3 = True
                        cadena_num4 = cadena_num4 + cadena3
                    End If
                Else
                End If
            Next

            ' The padding is written back into Cantidad.Text itself, so the control keeps the
            ' padded value after printing, and the added characters count in the length used for
            ' its X below.
            If cont5 = 2 Then
                Cantidad.Text = Cantidad.Text & "0"
            End If
            If cont5 = 1 Then
                Cantidad.Text = Cantidad.Text & "00"
            End If
            If cont5 = 0 Then
                Cantidad.Text = Cantidad.Text & ",00"
            End If

            Select Case My.Settings.impr_ticket_enri
                Case False
                    Select Case Len(Cantidad.Text)
                        Case 4
                            Ximporte = 345
                        Case 5
                            Ximporte = 339
                        Case 6
                            Ximporte = 332
                        Case 7
                            Ximporte = 325
                        Case 8 'hay 8 Simbolos
                            Ximporte = 320
                    End Select
                Case verdadero
                    Select Case Len(Cantidad.Text)
                        Case 4
                            Ximporte = 210
                        Case 5
                            Ximporte = 204
                        Case 6
                            Ximporte = 197
                        Case 7
                            Ximporte = 190
                        Case 8 'hay 8 Simbolos
                            Ximporte = 185
                    End Select
            End Select
            If My.Settings.impr_58mm = "True" Then Ximporte = Ximporte - 65
            Select Case My.Settings.idioma
                Case "1"
                    ' An empty formapago2 means one payment: the tendered amount, then the method.
                    ' With two methods, each method is followed by its amount: impfp1 minus impp
                    ' for the first (e.g. 30 and 5 give 25, formatted by poner_ceros_importes) and
                    ' impfp2 as it stands for the second.
                    If formapago2.Text = "" Then
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado + ": ", TipoLetra, Brushes.Black, 10, Ypos)
                        e.Graphics.DrawString(Cantidad.Text + " " + Form1.simbolo_moneda.Text, TipoLetra, Brushes.Black, Ximporte, Ypos)
                        Ypos += 15
                        e.Graphics.DrawString("Forma de Pago: " + formapago.Text, TipoLetra, Brushes.Black, 10, Ypos)
                    Else
                        e.Graphics.DrawString("Forma de Pago: " + formapago.Text, TipoLetra, Brushes.Black, 10, Ypos)
                        Ypos += 15
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado + ": ", TipoLetra, Brushes.Black, 10, Ypos)
                        e.Graphics.DrawString(Form1.poner_ceros_importes(CStr(CDbl(metalico.impfp1.Text) + -CDbl(metalico.impp.Text))) + " " + Form1.simbolo_moneda.Text, TipoLetra, Brushes.Black, Ximporte, Ypos)
                        Ypos += 15
                        e.Graphics.DrawString("Forma de Pago: " + formapago2.Text, TipoLetra, Brushes.Black, 10, Ypos)
                        Ypos += 15
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado + ": ", TipoLetra, Brushes.Black, 10, Ypos)
                        e.Graphics.DrawString(metalico.impfp2.Text + " " + Form1.simbolo_moneda.Text, TipoLetra, Brushes.Black, Ximporte, Ypos)
                        Ypos += 15
                    End If
                ' Cases "2" and "3" and the default branch draw exactly the same lines as case
                ' "1", including the TP_importe_entregado label and the fixed "Forma de Pago"
                ' text.
                Case "2"

                    If formapago2.Text = "" Then
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado + ": ", TipoLetra, Brushes.Black, 10, Ypos)
                        e.Graphics.DrawString(Cantidad.Text + " " + Form1.simbolo_moneda.Text, TipoLetra, Brushes.Black, Ximporte, Ypos)
                        Ypos += 15
                        e.Graphics.DrawString("Forma de Pago: " + formapago.Text, TipoLetra, Brushes.Black, 10, Ypos)
                    Else
                        e.Graphics.DrawString("Forma de Pago: " + formapago.Text, TipoLetra, Brushes.Black, 10, Ypos)
                        Ypos += 15
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado + ": ", TipoLetra, Brushes.Black, 10, Ypos)
                        e.Graphics.DrawString(Form1.poner_ceros_importes(CStr(CDbl(metalico.impfp1.Text) + -CDbl(metalico.impp.Text))) + " " + Form1.simbolo_moneda.Text, TipoLetra, Brushes.Black, Ximporte, Ypos)
                        Ypos += 15
                        e.Graphics.DrawString("Forma de Pago: " + formapago2.Text, TipoLetra, Brushes.Black, 10, Ypos)
                        Ypos += 15
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado + ": ", TipoLetra, Brushes.Black, 10, Ypos)
                        e.Graphics.DrawString(metalico.impfp2.Text + " " + Form1.simbolo_moneda.Text, TipoLetra, Brushes.Black, Ximporte, Ypos)
                        Ypos += 15
                    End If


                Case "3"
                    If formapago2.Text = "" Then
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado + ": ", TipoLetra, Brushes.Black, 10, Ypos)
                        e.Graphics.DrawString(Cantidad.Text + " " + Form1.simbolo_moneda.Text, TipoLetra, Brushes.Black, Ximporte, Ypos)
                        Ypos += 15
                        e.Graphics.DrawString("Forma de Pago: " + formapago.Text, TipoLetra, Brushes.Black, 10, Ypos)
                    Else
                        e.Graphics.DrawString("Forma de Pago: " + formapago.Text, TipoLetra, Brushes.Black, 10, Ypos)
                        Ypos += 15
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado + ": ", TipoLetra, Brushes.Black, 10, Ypos)
                        e.Graphics.DrawString(Form1.poner_ceros_importes(CStr(CDbl(metalico.impfp1.Text) + -CDbl(metalico.impp.Text))) + " " + Form1.simbolo_moneda.Text, TipoLetra, Brushes.Black, Ximporte, Ypos)
                        Ypos += 15
                        e.Graphics.DrawString("Forma de Pago: " + formapago2.Text, TipoLetra, Brushes.Black, 10, Ypos)
                        Ypos += 15
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado + ": ", TipoLetra, Brushes.Black, 10, Ypos)
                        e.Graphics.DrawString(metalico.impfp2.Text + " " + Form1.simbolo_moneda.Text, TipoLetra, Brushes.Black, Ximporte, Ypos)
                        Ypos += 15
                    End If
                Case Else
                    If formapago2.Text = "" Then
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado + ": ", TipoLetra, Brushes.Black, 10, Ypos)
                        e.Graphics.DrawString(Cantidad.Text + " " + Form1.simbolo_moneda.Text, TipoLetra, Brushes.Black, Ximporte, Ypos)
                        Ypos += 15
                        e.Graphics.DrawString("Forma de Pago: " + formapago.Text, TipoLetra, Brushes.Black, 10, Ypos)
                    Else
                        e.Graphics.DrawString("Forma de Pago: " + formapago.Text, TipoLetra, Brushes.Black, 10, Ypos)
                        Ypos += 15
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado + ": ", TipoLetra, Brushes.Black, 10, Ypos)
                        e.Graphics.DrawString(Form1.poner_ceros_importes(CStr(CDbl(metalico.impfp1.Text) + -CDbl(metalico.impp.Text))) + " " + Form1.simbolo_moneda.Text, TipoLetra, Brushes.Black, Ximporte, Ypos)
                        Ypos += 15
                        e.Graphics.DrawString("Forma de Pago: " + formapago2.Text, TipoLetra, Brushes.Black, 10, Ypos)
                        Ypos += 15
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado + ": ", TipoLetra, Brushes.Black, 10, Ypos)
                        e.Graphics.DrawString(metalico.impfp2.Text + " " + Form1.simbolo_moneda.Text, TipoLetra, Brushes.Black, Ximporte, Ypos)
                        Ypos += 15
                    End If
            End Select


            ' 20 px below the payment lines. In the single-payment path the last "Forma de Pago"
            ' line had no step after it, so this gap also clears it.
            Ypos += 20
            'Calculamos la cantidad de vueltas
            Dim vuelta As String
            ' With one payment and impp equal to "0,00", the change is the amount tendered minus
            ' the total, e.g. total 45.30 and 50 tendered give -(45.30 - 50) = 4.70. In every
            ' other case the change is impp negated and rounded to two places.
            If formapago2.Text = "" Then
                If metalico.impp.Text = "0,00" Then
                    vuelta = -Math.Round((CDbl(total.Text) - CDbl(Cantidad.Text)), 2)
                Else
                    vuelta = -Math.Round(CDbl(metalico.impp.Text), 2)
                End If
            Else
                vuelta = -Math.Round(CDbl(metalico.impp.Text), 2)
            End If
            ' The counters from the tendered-amount padding are reset so that the same comma
            ' padding can run again on the change text.
            cont5 = 0
            comerror3 = False
            Long_array6 = Len(Int(vuelta))


            For j = 1 To Long_array6 Step 1
                cadena3 = Mid(vuelta, j, 1)
                If cadena3 = "," Or comerror3 = True Then
                    If cadena3 <> "" And cadena3 <> " " Then
                        cont5 = cont5 + 1
                        comerror3 = True
                        cadena_num4 = cadena_num4 + cadena3
                    End If
                Else


                End If
            Next

            If cont5 = 2 Then
                vuelta = vuelta + "0"
            End If
            If cont5 = 1 Then
                vuelta = vuelta + "00"
            End If

            If cont5 = 0 Then
                vuelta = vuelta + ",00"
            End If
            ' The change's X follows the same length table as the total, with the same 65 px shift
            ' for 58 mm paper.
            Select Case My.Settings.impr_ticket_enri
                Case False
                    Select Case Len(vuelta)
                        Case 4
                            Ximporte = 345
                        Case 5
                            Ximporte = 339
                        Case 6
                            Ximporte = 332
                        Case 7
                            Ximporte = 325
                        Case 8 'hay 8 Simbolos
                            Ximporte = 320
                    End Select
                Case verdadero
                    Select Case Len(vuelta)
                        Case 4
                            Ximporte = 210
                        Case 5
                            Ximporte = 204
                        Case 6
                            Ximporte = 197
                        Case 7
                            Ximporte = 190
                        Case 8 'hay 8 Simbolos
                            Ximporte = 185
                    End Select
            End Select
            If My.Settings.impr_58mm = "True" Then Ximporte = Ximporte - 65
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString(My.Settings.TP_vueltas + " :", TipoLetra, Brushes.Black, 10, Ypos)
                Case "2"
                    e.Graphics.DrawString("Remboursement:", TipoLetra, Brushes.Black, 10, Ypos)
                Case "3"
                    e.Graphics.DrawString("COIN RETURN: ", TipoLetra, Brushes.Black, 10, Ypos)
                Case Else
                    e.Graphics.DrawString(My.Settings.TP_vueltas + " :", TipoLetra, Brushes.Black, 10, Ypos)
            End Select

            ' The change amount is drawn in bold beside its label, then Ypos moves 20 px.
            e.Graphics.DrawString(vuelta + " " + Form1.simbolo_moneda.Text, TipoLetra, Brushes.Black, Ximporte, Ypos)
            Ypos += 20
        Else
            ' With no amount tendered, only the first payment method is printed; all four branches
            ' draw the same Spanish label.
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("Forma de Pago: " + formapago.Text, TipoLetra, Brushes.Black, 10, Ypos)
                Case "2"
                    e.Graphics.DrawString("Forma de Pago: " + formapago.Text, TipoLetra, Brushes.Black, 10, Ypos)
                Case "3"
                    e.Graphics.DrawString("Forma de Pago: " + formapago.Text, TipoLetra, Brushes.Black, 10, Ypos)
                Case Else
                    e.Graphics.DrawString("Forma de Pago: " + formapago.Text, TipoLetra, Brushes.Black, 10, Ypos)
            End Select
            Ypos += 15
        End If


        ' The VAT type is looked up at position iva_defecto plus one in Form1.tipo_iva_indice.
        Dim iva_tk_seleccionado As String = Form1.tipo_iva_indice(CInt(My.Settings.iva_defecto) + 1)
        Ypos += 5
        Select Case My.Settings.idioma
            Case "1"
                ' The leading spaces push the VAT-included note towards the middle of the line
                ' instead of using a computed X.
                e.Graphics.DrawString("                         " + My.Settings.TP_IVA_incluido, MyFont_Ticket, Brushes.Black, 10, Ypos)
            Case "2"
                e.Graphics.DrawString("                         TVA INCLUS", MyFont_Ticket, Brushes.Black, 10, Ypos)
            Case "3"
                e.Graphics.DrawString("                         VAT INCLUDED", MyFont_Ticket, Brushes.Black, 10, Ypos)
            Case Else
                e.Graphics.DrawString("                         " + My.Settings.TP_IVA_incluido, MyFont_Ticket, Brushes.Black, 10, Ypos)
        End Select

        Ypos += 15
        ' Up to eight footer texts, tp1 to tp8, are printed at x 5 in that order. An empty setting
        ' is skipped without leaving a gap.
        If My.Settings.tp1 <> "" Then
            e.Graphics.DrawString(My.Settings.tp1, MyFont_Ticket, Brushes.Black, 5, Ypos)
            Ypos += 15
        Else
        End If
        If My.Settings.tp2 <> "" Then
            e.Graphics.DrawString(My.Settings.tp2, MyFont_Ticket, Brushes.Black, 5, Ypos)
            Ypos += 15
        Else
        End If
        If My.Settings.tp3 <> "" Then
            e.Graphics.DrawString(My.Settings.tp3, MyFont_Ticket, Brushes.Black, 5, Ypos)
            Ypos += 15
        Else
        End If
        If My.Settings.tp4 <> "" Then
            e.Graphics.DrawString(My.Settings.tp4, MyFont_Ticket, Brushes.Black, 5, Ypos)
            Ypos += 15
        Else
        End If
        If My.Settings.tp5 <> "" Then
            e.Graphics.DrawString(My.Settings.tp5, MyFont_Ticket, Brushes.Black, 5, Ypos)
            Ypos += 15
        Else

        End If
        If My.Settings.tp6 <> "" Then
            e.Graphics.DrawString(My.Settings.tp6, MyFont_Ticket, Brushes.Black, 5, Ypos)
            Ypos += 15
        Else
        End If
        If My.Settings.tp7 <> "" Then
            e.Graphics.DrawString(My.Settings.tp7, MyFont_Ticket, Brushes.Black, 5, Ypos)
            Ypos += 15

        Else
        End If
        If My.Settings.tp8 <> "" Then
            e.Graphics.DrawString(My.Settings.tp8, MyFont_Ticket, Brushes.Black, 5, Ypos)
            Ypos += 15
        Else

        End If

        'FIRMA
        If My.Settings.usar_firma = True Then
            Try
                e.Graphics.DrawString(opciones.Text_firma.Text, MyFont_Ticket, Brushes.Black, 5, Ypos)
                Ypos += 15
                Dim firma_anterior As Image = PictureBox4.Image
                ' The file is copied into a new Bitmap inside Using, so the Image.FromFile handle,
                ' which keeps the file locked while open, is released straight away and the copy
                ' stays with PictureBox4.
                Using firma_archivo As Image = Image.FromFile("c:\infodTPV2\firmas\" & MainWindow.nombre_img)
                    PictureBox4.Image = New Bitmap(firma_archivo)
                End Using
                ' The previous image is disposed only after PictureBox4 holds the new one, so the
                ' control never shows a disposed image.
                If firma_anterior IsNot Nothing Then firma_anterior.Dispose()

                Dim ancho_img As Integer
                Dim Alto_img As Integer
                ancho_img = PictureBox3.Image.Width
                Alto_img = PictureBox3.Image.Height
                Dim posicionX As Integer = (ancho_papel - ancho_img) / 2
                e.Graphics.DrawImage(PictureBox4.Image, 20, Ypos, 200, 80)

            Catch ex As Exception
                ' A failed load or draw shows the error and the file path; the message box is
                ' itself wrapped in a Try, so the receipt carries on either way.
                Try
                    MsgBox("Error imprimiendo firma:" & ex.ToString & " - " & "c:\infodTPV2\firmas\" & MainWindow.nombre_img)
                Catch

                End Try
            End Try
            ' 105 px is reserved for the signature whether or not the image was drawn.
            Ypos += 105
        End If

        ' Product version and company name in 5 pt type at the bottom of the body.
        e.Graphics.DrawString("D-TPV 2 v." & Form1.ver.Text, TPV_ticket, Brushes.Black, 10, Ypos)
        Ypos += 15
        e.Graphics.DrawString(EMPRESA.nempresa.Text, TPV_ticket, Brushes.Black, 10, Ypos)
        Ypos += 10

        Select Case My.Settings.impr_ticket_enri
            Case False
                ' Without impr_ticket_enri, Ypos moves 150 px down and a single dot is drawn
                ' there, so the printed area reaches that point; no barcode follows in this
                ' layout.
                Ypos += 150

                e.Graphics.DrawString(".", TPV_ticket, Brushes.Black, 100, Ypos)
            Case verdadero
                'crear barcode propio
                'LOCAL
                Dim local_barcode As String
                local_barcode = Nlocal.Text
                'POS
                Dim pos_barcode As String
                pos_barcode = Ntpv.Text
                'Sesion
                Dim sesion_barcode As String
                sesion_barcode = Nsesion.Text
                'TICKET
                Dim ticket_barcode As String
                ticket_barcode = Nticket.Text

                ' The barcode number is padded with leading zeros: terminal to 2 digits, session
                ' to 4 and ticket to 7, while the shop number is used as it stands. Example: shop
                ' "3", terminal "1", session "12" and ticket "345" give 3 01 0012 0000345, i.e.
                ' "30100120000345".
                While Len(pos_barcode) < 2
                    pos_barcode = "0" + pos_barcode
                End While

                While Len(sesion_barcode) < 4
                    sesion_barcode = "0" + sesion_barcode
                End While

                While Len(ticket_barcode) < 7
                    ticket_barcode = "0" + ticket_barcode
                End While
                Dim barras As New BarCode128

                Dim numero, numsersim As String
                numero = local_barcode + pos_barcode + sesion_barcode + ticket_barcode
                ' GenerarBarrasImpresora is given the number with code set A; the bars drawn below
                ' are read from the digit string in etiquetas.tomate.
                barras.GenerarBarrasImpresora(numero, BarCode128.eTipoDeCódigo128.A, -1, 2, 10, 250, False, "System", 4)
                'GENERAMOS IMAGEN AQUI
                Dim EspBrr, Inx As Short
                Dim XCoord As Single
                Dim YCoord, Alto As Integer
                Dim Multiplica As Object
                Dim CodBarAux As Integer
                ' Each bar unit moves 1.2 px right, and the bars are 25 px tall and start at x 20,
                ' 5 px below the current Ypos.
                Alto = 25
                Multiplica = 1.2
                YCoord = Ypos + 5
                XCoord = 20
                Dim whitePen As New Pen(Color.White, 2)
                Dim blackPen As New Pen(Color.Black, 2)
                ' Each digit of etiquetas.tomate gives the width, in units, of one bar or gap. Odd
                ' positions are drawn black and even positions white. Example: "31" draws 3 black
                ' units then 1 white unit and moves X by 4 × 1.2 = 4.8 px.
                For EspBrr = 1 To Len(etiquetas.tomate)
                    CodBarAux = Val(Mid(etiquetas.tomate, EspBrr, 1))
                    For Inx = 1 To CodBarAux
                        If EspBrr Mod 2 = 0 Then
                            e.Graphics.DrawLine(whitePen, XCoord, YCoord, XCoord, YCoord + Alto)
                        Else
                            e.Graphics.DrawLine(blackPen, XCoord, YCoord, XCoord, YCoord + Alto)
                        End If
                        XCoord += Multiplica
                    Next
                Next
                ' The two pens are created for this drawing only and are disposed as soon as the
                ' bars are done.
                whitePen.Dispose()
                blackPen.Dispose()
                ' The barcode number is printed as text 40 px lower at x 80, under the bars.
                Ypos += 40
                e.Graphics.DrawString(local_barcode + pos_barcode + sesion_barcode + ticket_barcode, MyFont_Ticket, Brushes.Black, 80, Ypos)

                ' TBAI QR block, used only when usa_Ticketbai is "1". The QR encoder is set to
                ' byte mode, scale 3 and error correction level M.
                If My.Settings.usa_Ticketbai = "1" Then
                    Dim qrEncoder As New QRCodeEncoder
                    qrEncoder.QRCodeEncodeMode = QRCodeEncoder.ENCODE_MODE.BYTE
                    qrEncoder.QRCodeScale = Int32.Parse(3)
                    qrEncoder.QRCodeErrorCorrect = QRCodeEncoder.ERROR_CORRECTION.M
                    Dim TBAI_data As String
                    ' The date drops its slashes, leaving six digits for day, month and two-digit
                    ' year.
                    Dim Fecha_Hoy As String = Format(Date.Now.Date, "dd/MM/yy")
                    Dim Fecha_sin_barras As String = Fecha_Hoy.Replace("/", "")
                    qrEncoder.QRCodeVersion = 0
                    Dim Hash_qr As String
                    ' The TBAI identifier is built as "TBAI-", the company tax id, the date digits
                    ' and the first 13 characters of the stored previous signature, each followed
                    ' by a hyphen; the reply from the service is appended to it in what follows.
                    Hash_qr = Mid(Form1.ant_firma_fact_ant_tbai, 1, 13)
                    Dim nifqr As String = EMPRESA.nif.Text
                    TBAI_data = "TBAI-" & nifqr & "-" & Fecha_sin_barras & "-" & Hash_qr & "-"
                    Dim var3, var4, result, datos2, ruta_qr As String
                    Dim urlAddress As String = "https://www.tpv-servicios.example/gestion/existe.php"
                    datos2 = "action_post=CR8&trama=" & TBAI_data
                    Dim data2() As Byte = System.Text.Encoding.UTF8.GetBytes(datos2)
                    ' getrequest_24 sends the identifier to the service with action CR8, and its
                    ' reply becomes the last part of the identifier printed on the receipt and
                    ' placed in the QR.
                    result = getrequest_24(New Uri(urlAddress + "?" + datos2))
                    Dim importe_ti As String = total.Text
                    ' The total's decimal comma becomes a dot for the amount parameter, e.g.
                    ' "45,30" becomes "45.30".
                    importe_ti = Replace(importe_ti, ",", ".")

                    ' hacienda_foral picks one of three QR base addresses. This first form joins
                    ' session, ticket number and amount with "|", and any value other than "1",
                    ' "2" or "3" leaves ruta_qr without a value.
                    Select Case My.Settings.hacienda_foral
                        Case "1"
                            ruta_qr = "https://batuz.eus/QRTBAI/?id=" + TBAI_data + result + "|s=" & Nsesion.Text + "|nf=" & Nticket.Text + "|i=" & importe_ti
                        Case "2"
                            ruta_qr = "https://tbai.egoitza.gipuzkoa.eus/qr/?id=" + TBAI_data + result + "|s=" & Nsesion.Text + "|nf=" & Nticket.Text + "|i=" & importe_ti
                        Case "3"
                            ruta_qr = "https://ticketbai.araba.eus/tbai/qrtbai/?id=" + TBAI_data + result + "|s=" & Nsesion.Text + "|nf=" & Nticket.Text + "|i=" & importe_ti
                    End Select

                    var3 = "action_post=CR8&trama=" & ruta_qr
                    Dim data4() As Byte = System.Text.Encoding.UTF8.GetBytes(var3)

                    ' The "|" form is sent to the same service, and its reply var4 becomes the cr
                    ' parameter of the final QR address.
                    var4 = getrequest_24(New Uri(urlAddress + "?" + var3))
                    'QR pasado
                    Select Case My.Settings.hacienda_foral
                        Case "1"
                            ' The final QR address uses the same base chosen by hacienda_foral,
                            ' with "&" query parameters and cr added at the end.
                            ruta_qr = "https://batuz.eus/QRTBAI/?id=" + TBAI_data + result + "&s=" & Nsesion.Text + "&nf=" & Nticket.Text + "&i=" & importe_ti + "&cr=" & var4
                        Case "2"
                            ruta_qr = "https://tbai.egoitza.gipuzkoa.eus/qr/?id=" + TBAI_data + result + "&s=" & Nsesion.Text + "&nf=" & Nticket.Text + "&i=" & importe_ti + "&cr=" & var4
                        Case "3"
                            ruta_qr = "https://ticketbai.araba.eus/tbai/qrtbai/?id=" + TBAI_data + result + "&s=" & Nsesion.Text + "&nf=" & Nticket.Text + "&i=" & importe_ti + "&cr=" & var4
                    End Select

                    Try
                        ' The identifier text goes 30 px down, and the QR image goes another 30 px
                        ' below it at x 70.
                        Ypos += 30
                        e.Graphics.DrawString(TBAI_data + result, MyFont_Ticket, Brushes.Black, 10, Ypos)
                        Ypos += 30

                        ' On an encoding error the message is shown and printing carries on
                        ' without a QR.
                        ImgQR.Image = qrEncoder.Encode(ruta_qr)

                        e.Graphics.DrawImage(ImgQR.Image, 70, Ypos)
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    End Try

                    ' 220 px is reserved for the QR whether or not it was drawn.
                    Ypos += 220
                End If
        End Select

        Ypos += 10
        ' The fonts made in this handler are disposed here, and HasMorePages = False makes this
        ' the only page of the print job.
        MyFont_Ticket.Dispose()
        MyFont_Ticket_small.Dispose()
        TipoLetra.Dispose()
        TPV_ticket.Dispose()
        e.HasMorePages = False
    End Sub

#End Region

End Class
