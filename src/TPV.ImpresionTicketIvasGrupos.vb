' Prints one sales ticket on a PrintPage event, drawing every row at absolute coordinates with the
' item lines grouped under their product group and a tax breakdown per rate near the end. The
' header comes from form controls and settings, with labels chosen by My.Settings.idioma. Item
' lines come from a nested read: every GRUPO row is read over Form1.dbCon2, and for each group the
' ticket's temporary line table is queried over Form1.dbCon or Form1.dbCon6. While the lines are
' drawn, the code adds up per-rate totals and line-discount totals, and later blocks print those
' sums. The blocks run in a fixed order (header, column titles, lines, discounts, balance and
' points, total, payment and change, tax bases, footer texts, signature, then a barcode and
' optional QR code), and they share the vertical cursor altura_img.
Imports MySql.Data.MySqlClient
Imports System.Text

Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the whole ticket in a single pass and always sets e.HasMorePages to False, so nothing
    ''' drawn below the page is carried to another page. Every block draws at altura_img and then
    ''' advances it, mostly by 15 per row, so adding or removing a row moves everything after it.
    ''' The method reads many controls on this form and on Form1, opciones, metalico, EMPRESA and
    ''' etiquetas, and it writes back to Cantidad.Text, PictureBox4.Image and ImgQR.Image.
    ''' </summary>
    Private Sub prt_PrintPage_ivas_por_GRUPOs(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim posi As Integer
        Dim ceros As String
        ' porcen_dto_ln_max keeps the largest integer part of any line's dto_linea. tot_dto_art
        ' adds up imp_sin_dto minus importe over the discounted lines. imp_settotal adds up each
        ' line's amount before its line discount. The line-discount section prints only when
        ' porcen_dto_ln_max ends up non-zero.
        Dim porcen_dto_ln_max As Integer
        Dim tot_dto_art As Double
        Dim imp_settotal As Double
        ' These sums start at zero and are only filled in the group loop. imp_s collects iva code
        ' "0", imp_sa to imp_se collect codes "1" to "5", and imp_igic collects code "6". After
        ' the payment block, every sum above zero prints a base line and a tax line.
        Dim imp_s, imp_sa, imp_sb, imp_sc, imp_sd, imp_se, imp_igic As Double
        Dim posi_punto As Boolean
        Dim letra_dto As String
        Dim punto_eu As Boolean
        Dim letra_cant As String
        ' This is never assigned in this method, so the barcode generator receives the enum's
        ' default value.
        Dim e_TipoCódigo128 As BarCode128.eTipoDeCódigo128
        Dim COD_QR As String
        Dim sep As Single
        Dim ancho As Integer
        Dim topmargin As Single = e.MarginBounds.Top
        Dim columnax As Single = e.MarginBounds.Left
        Dim font As Font
        ' Despite its name this font is Arial 8 regular. It becomes `font`, the body font used for
        ' nearly every row.
        Dim font_Arial_Bold_10 As New Font("Arial", 8, FontStyle.Regular)
        Dim font_Arial_8 As New Font("Arial", 7, FontStyle.Regular)
        Dim pos_s, pos_imp As Integer
        Dim iva As String
        Dim tas As String
        ' Ticket reference printed in the header, in the form terminal-ticket: Ntpv "2" and
        ' Nticket "145" give "2-145".
        Dim nTick As String = Ntpv.Text + "-" + Nticket.Text

        ' ancho is the usable ticket width: 200 for 58 mm paper, 270 otherwise. It is used to
        ' centre the logo.
        If My.Settings.impr_58mm = True Then
            ancho = 200
        Else
            ancho = 270
        End If

        Dim altura_img As Integer
        Dim importe_art As Double
        Dim indice_iva As String
        Dim estado_cobro_ticket As Boolean
        Dim ancho_1, alto_1, centrado_x, centrado_x_200 As Integer

        ' The logo is PictureBox3's image, printed only when impri_image holds "1". It is drawn at
        ' y 10, and the header text then starts at y 120. Without a logo the header starts at y
        ' 10.
        If impri_image.Text = "1" Then 'Imprime Logo Empresa o Negocio en Central TPV
            If My.Settings.impr_58mm = True Then
                ancho = 200
            Else
                ancho = 270
            End If
            ' These native dimensions only matter in the 200-wide branch, where the centring uses
            ' the native width rather than the drawn width.
            ancho_1 = PictureBox3.Image.Width
            alto_1 = PictureBox3.Image.Height

            If impri_image_200.Text <> "1" Then
                ' Centring uses the drawn width of 100, since the image is drawn scaled to 100
                ' × 100. For example, ancho 270 gives x = 85.
                centrado_x = CInt((ancho - 100) / 2)
                e.Graphics.DrawImage(PictureBox3.Image, centrado_x, 10, 100, 100)
            Else
                ' The x position is taken from 270 minus the image's native width. For example, a
                ' 150-wide image gives x = 60, although the image is drawn scaled to 200 × 100.
                centrado_x_200 = CInt((270 - ancho_1) / 2)
                e.Graphics.DrawImage(PictureBox3.Image, centrado_x_200, 10, 200, 100)
            End If

            ' Header text starts 20 units below the drawn height of 100.
            altura_img = 100 + 20
        Else
            altura_img = 10
        End If

        font = font_Arial_Bold_10
        sep = font.GetHeight(e.Graphics)

        ' font_El (Arial 9 bold) is used for the business name, the total, and the payment and
        ' change rows. font_2 (Arial 5) is used for the tax breakdown and the version footer.
        Dim font_El As Font = New Font("Arial", 9, FontStyle.Bold)
        Dim font_2 As Font = New Font("Arial", 5, FontStyle.Regular)

        e.Graphics.DrawString(nempresa.Text, font_El, Brushes.Black, 10, altura_img)
        topmargin = topmargin + font_El.GetHeight(e.Graphics)
        altura_img = altura_img + 15
        ' The order-number row is printed only when impr_num_ped is set. The 15-unit advance that
        ' follows happens either way, so its slot stays blank when the setting is off.
        If My.Settings.impr_num_ped Then e.Graphics.DrawString("Comanda:: " + ped_n.Text, font_El, Brushes.Black, 10, altura_img)

        altura_img = altura_img + 15
        topmargin = topmargin + sep

        ' Language "1" and every other value except "2" and "3" take their labels from
        ' My.Settings.TP_* strings. "2" and "3" use fixed French and English labels. Every branch
        ' prints the same sequence: location and terminal, current date and time, ticket number,
        ' tax id, address, city, phone, seller, client and, when set, dining room and table.
        Select Case My.Settings.idioma

            Case "1"
                e.Graphics.DrawString(Form1.Local.Text + " - " + My.Settings.TP_tpv_n + " " + Ntpv.Text, font, Brushes.Black, 10, altura_img)
                altura_img = altura_img + 15
                topmargin = topmargin + sep
                e.Graphics.DrawString(Now.ToString, font, Brushes.Black, 10, altura_img)

                altura_img = altura_img + 15

                e.Graphics.DrawString(opciones.txt_ticket.Text + " " + nTick, font, Brushes.Black, 10, altura_img)
                altura_img = altura_img + 15
                topmargin = topmargin + sep

                e.Graphics.DrawString(My.Settings.TP_NIF + "  " + nif.Text, font, Brushes.Black, 10, altura_img)
                altura_img = altura_img + 15
                topmargin = topmargin + sep

                e.Graphics.DrawString(direccion.Text, font, Brushes.Black, 10, altura_img)
                altura_img = altura_img + 15
                topmargin = topmargin + sep

                e.Graphics.DrawString(ciudad.Text, font, Brushes.Black, 10, altura_img)
                altura_img = altura_img + 15
                topmargin = topmargin + sep

                e.Graphics.DrawString(My.Settings.TP_Telefono + " " + telefono.Text, font, Brushes.Black, 10, altura_img)
                altura_img = altura_img + 15
                topmargin = topmargin + sep

                e.Graphics.DrawString(My.Settings.TP_le_atendio + " " + Nvend.Text, font, Brushes.Black, 10, altura_img)
                altura_img = altura_img + 15

                ' A client name equal to the "no client" text for the language ("Ninguno" here and
                ' in Case Else, "Aucun" for "2", "None" for "3") prints the cash-sale label
                ' instead. Only language "1" and Case Else add the client's address, town and
                ' phone lines, and only when impr_direc_tel is set.
                If ncli.Text = "Ninguno" Then
                    e.Graphics.DrawString(My.Settings.TP_cliente + ": " + My.Settings.TP_contado, font, Brushes.Black, 10, altura_img)
                Else
                    e.Graphics.DrawString(My.Settings.TP_cliente + ": " + ncli.Text + " " + APEL_CLI.Text, font, Brushes.Black, 10, altura_img)
                    If My.Settings.impr_direc_tel = True Then
                        altura_img = altura_img + 15
                        e.Graphics.DrawString(direc_Cli.Text, font, Brushes.Black, 10, altura_img)

                        altura_img = altura_img + 15

                        e.Graphics.DrawString(municipio_cli.Text, font, Brushes.Black, 10, altura_img)

                        altura_img = altura_img + 15

                        e.Graphics.DrawString(telefono_cli.Text, font, Brushes.Black, 10, altura_img)
                    End If
                End If
                ' A comedor value of "0" means no dining room, so the room and table row is
                ' skipped along with its 15-unit advance.
                If comedor.Text <> "0" Then
                    altura_img = altura_img + 15

                    e.Graphics.DrawString("Comedor: " + comedor.Text + " | Mesa: " + nmesa.Text, font, Brushes.Black, 10, altura_img)
                End If

            Case "2"
                e.Graphics.DrawString(Form1.Local.Text + " - POS: " + Ntpv.Text, font, Brushes.Black, 10, altura_img)
                altura_img = altura_img + 15
                topmargin = topmargin + sep
                e.Graphics.DrawString(Now.ToString, font, Brushes.Black, 10, altura_img)

                altura_img = altura_img + 15

                e.Graphics.DrawString("Numéro de billet: " + nTick, font, Brushes.Black, 10, altura_img)

                altura_img = altura_img + 15
                topmargin = topmargin + sep
                e.Graphics.DrawString("Document d'identité: " + nif.Text, font, Brushes.Black, 10, altura_img)
                altura_img = altura_img + 15
                topmargin = topmargin + sep
                e.Graphics.DrawString(direccion.Text, font, Brushes.Black, 10, altura_img)
                altura_img = altura_img + 15
                topmargin = topmargin + sep
                e.Graphics.DrawString(ciudad.Text, font, Brushes.Black, 10, altura_img)
                altura_img = altura_img + 15
                topmargin = topmargin + sep
                e.Graphics.DrawString("Téléphone: " + telefono.Text, font, Brushes.Black, 10, altura_img)
                altura_img = altura_img + 15
                topmargin = topmargin + sep
                e.Graphics.DrawString("Vendeur: " + Nvend.Text, font, Brushes.Black, 10, altura_img)
                altura_img = altura_img + 15

                ' The French branch compares the client name against "Aucun", so a ticket whose
                ' ncli holds "Ninguno" prints that text as a client name here.
                If ncli.Text = "Aucun" Then
                    e.Graphics.DrawString("Client: Cash", font, Brushes.Black, 10, altura_img)
                Else
                    e.Graphics.DrawString("Client: " + ncli.Text + " " + APEL_CLI.Text, font, Brushes.Black, 10, altura_img)
                End If
                If comedor.Text <> "0" Then
                    altura_img = altura_img + 15

                    e.Graphics.DrawString("Comedor: " + comedor.Text + " | Mesa: " + nmesa.Text, font, Brushes.Black, 10, altura_img)
                End If
            Case "3" 'INGLS
                e.Graphics.DrawString(Form1.Local.Text + "- POS No." + Ntpv.Text, font, Brushes.Black, 10, altura_img)
                altura_img = altura_img + 15
                topmargin = topmargin + sep
                e.Graphics.DrawString(Now.ToString, font, Brushes.Black, 10, altura_img)

                altura_img = altura_img + 15

                e.Graphics.DrawString("Ticket Number:" + nTick, font, Brushes.Black, 10, altura_img)
                altura_img = altura_img + 15
                topmargin = topmargin + sep
                e.Graphics.DrawString("Identify Card" + nif.Text, font, Brushes.Black, 10, altura_img)
                altura_img = altura_img + 15
                topmargin = topmargin + sep
                e.Graphics.DrawString(direccion.Text, font, Brushes.Black, 10, altura_img)
                altura_img = altura_img + 15
                topmargin = topmargin + sep
                e.Graphics.DrawString(ciudad.Text, font, Brushes.Black, 10, altura_img)
                altura_img = altura_img + 15
                topmargin = topmargin + sep
                e.Graphics.DrawString("Phone:" + telefono.Text, font, Brushes.Black, 10, altura_img)
                altura_img = altura_img + 15
                topmargin = topmargin + sep
                e.Graphics.DrawString("Vendor:" + Nvend.Text, font, Brushes.Black, 10, altura_img)
                altura_img = altura_img + 15

                If ncli.Text = "None" Then
                    e.Graphics.DrawString("Client: Cash", font, Brushes.Black, 10, altura_img)
                Else
                    e.Graphics.DrawString("Client:" + ncli.Text + " " + APEL_CLI.Text, font, Brushes.Black, 10, altura_img)
                End If
                If comedor.Text <> "0" Then
                    altura_img = altura_img + 15

                    e.Graphics.DrawString("Comedor: " + comedor.Text + " | Mesa: " + nmesa.Text, font, Brushes.Black, 10, altura_img)
                End If
            Case Else
                e.Graphics.DrawString(Form1.Local.Text + " - " + My.Settings.TP_tpv_n + " " + Ntpv.Text, font, Brushes.Black, 10, altura_img)
                altura_img = altura_img + 15
                topmargin = topmargin + sep
                e.Graphics.DrawString(Now.ToString, font, Brushes.Black, 10, altura_img)

                altura_img = altura_img + 15

                e.Graphics.DrawString(opciones.txt_ticket.Text + " " + nTick, font, Brushes.Black, 10, altura_img)

                altura_img = altura_img + 15

                topmargin = topmargin + sep
                e.Graphics.DrawString(My.Settings.TP_NIF + "  " + nif.Text, font, Brushes.Black, 10, altura_img)

                altura_img = altura_img + 15
                topmargin = topmargin + sep
                e.Graphics.DrawString(direccion.Text, font, Brushes.Black, 10, altura_img)

                altura_img = altura_img + 15

                topmargin = topmargin + sep
                e.Graphics.DrawString(ciudad.Text, font, Brushes.Black, 10, altura_img)
                altura_img = altura_img + 15
                topmargin = topmargin + sep
                e.Graphics.DrawString(My.Settings.TP_Telefono + " " + telefono.Text, font, Brushes.Black, 10, altura_img)
                altura_img = altura_img + 15
                topmargin = topmargin + sep
                e.Graphics.DrawString(My.Settings.TP_le_atendio + " " + Nvend.Text, font, Brushes.Black, 10, altura_img)
                altura_img = altura_img + 15
                If ncli.Text = "Ninguno" Then
                    e.Graphics.DrawString(My.Settings.TP_cliente + ": " + My.Settings.TP_contado, font, Brushes.Black, 10, altura_img)
                Else
                    e.Graphics.DrawString(My.Settings.TP_cliente + ": " + ncli.Text + " " + APEL_CLI.Text, font, Brushes.Black, 10, altura_img)
                    If My.Settings.impr_direc_tel = True Then
                        altura_img = altura_img + 15
                        e.Graphics.DrawString(direc_Cli.Text, font, Brushes.Black, 10, altura_img)

                        altura_img = altura_img + 15

                        e.Graphics.DrawString(municipio_cli.Text, font, Brushes.Black, 10, altura_img)

                        altura_img = altura_img + 15

                        e.Graphics.DrawString(telefono_cli.Text, font, Brushes.Black, 10, altura_img)
                    End If
                End If

                If comedor.Text <> "0" Then
                    altura_img = altura_img + 15

                    e.Graphics.DrawString("Comedor: " + comedor.Text + " | Mesa: " + nmesa.Text, font, Brushes.Black, 10, altura_img)
                End If
        End Select
        ' A 35-unit gap separates the header from the column titles.
        altura_img = altura_img + 35
        topmargin = topmargin + sep

        ' Sets the column titles and the x positions pos_s (quantity) and pos_imp (amount). The
        ' item loop later uses its own quantity and amount positions.
        Select Case My.Settings.idioma

            Case "1"
                e.Graphics.DrawString(My.Settings.TP_Articulo, font, Brushes.Black, 10, altura_img)
                ' The plain layout puts quantity at x 250 and amount at x 330 (210 and 270 on 58
                ' mm paper), with the rule from x 5 to 160 drawn at the titles' own y. The
                ' enriched layout uses 175 and 210 (110 and 155 on 58 mm), moves down 15 and then
                ' draws the rule from x 5 to 270.
                If My.Settings.impr_ticket_enri = False Then
                    If My.Settings.impr_58mm = True Then
                        pos_s = 210
                        pos_imp = 270
                    Else
                        pos_s = 250
                        pos_imp = 330
                    End If
                    e.Graphics.DrawString(My.Settings.TP_cant, font, Brushes.Black, pos_s, altura_img)
                    e.Graphics.DrawString(My.Settings.TP_importe, font, Brushes.Black, pos_imp, altura_img)
                    e.Graphics.DrawLine(Pens.Black, 5, altura_img, 160, altura_img)
                Else
                    If My.Settings.impr_ticket_enri = True Then
                        If My.Settings.impr_58mm = True Then
                            pos_s = 110
                            pos_imp = 155
                        Else
                            pos_s = 175
                            pos_imp = 210
                        End If
                        e.Graphics.DrawString(My.Settings.TP_cant, font, Brushes.Black, pos_s, altura_img)
                        e.Graphics.DrawString(My.Settings.TP_importe, font, Brushes.Black, pos_imp, altura_img)
                        altura_img = altura_img + 15
                        e.Graphics.DrawLine(Pens.Black, 5, altura_img, 270, altura_img)
                    End If
                End If

            Case "2"
                e.Graphics.DrawString("Produit", font, Brushes.Black, 10, altura_img)
                If My.Settings.impr_ticket_enri = False Then
                    If My.Settings.impr_58mm = True Then
                        pos_s = 210
                        pos_imp = 270
                    Else
                        pos_s = 250
                        pos_imp = 330
                    End If
                    e.Graphics.DrawString("Quantité", font, Brushes.Black, pos_s, altura_img)
                    e.Graphics.DrawString("Montant", font, Brushes.Black, pos_imp, altura_img)
                    e.Graphics.DrawLine(Pens.Black, 5, altura_img, 160, altura_img)
                Else
                    If My.Settings.impr_ticket_enri = True Then
                        If My.Settings.impr_58mm = True Then
                            pos_s = 110
                            pos_imp = 155
                        Else
                            pos_s = 175
                            pos_imp = 210
                        End If
                        e.Graphics.DrawString("Quantité", font, Brushes.Black, pos_s, altura_img)
                        e.Graphics.DrawString("Montant", font, Brushes.Black, pos_imp, altura_img)
                        altura_img = altura_img + 15
                        e.Graphics.DrawLine(Pens.Black, 5, altura_img, 270, altura_img)
                    End If
                End If

            Case "3"
                e.Graphics.DrawString("Item", font, Brushes.Black, 10, altura_img)
                If My.Settings.impr_ticket_enri = False Then
                    If My.Settings.impr_58mm = True Then
                        pos_s = 210
                        pos_imp = 270
                    Else
                        pos_s = 250
                        pos_imp = 330
                    End If
                    e.Graphics.DrawString("Qty", font, Brushes.Black, pos_s, altura_img)
                    e.Graphics.DrawString("Amount", font, Brushes.Black, pos_imp, altura_img)
                    e.Graphics.DrawLine(Pens.Black, 5, altura_img, 160, altura_img)
                Else
                    If My.Settings.impr_ticket_enri = True Then
                        If My.Settings.impr_58mm = True Then
                            pos_s = 110
                            pos_imp = 155
                        Else
                            pos_s = 175
                            pos_imp = 210
                        End If
                        e.Graphics.DrawString("Qty", font, Brushes.Black, pos_s, altura_img)
                        e.Graphics.DrawString("Amount", font, Brushes.Black, pos_imp, altura_img)
                        altura_img = altura_img + 15
                        e.Graphics.DrawLine(Pens.Black, 5, altura_img, 270, altura_img)
                    End If
                End If

            Case Else
                e.Graphics.DrawString(My.Settings.TP_Articulo, font, Brushes.Black, 10, altura_img)
                If My.Settings.impr_ticket_enri = False Then
                    If My.Settings.impr_58mm = True Then
                        pos_s = 210
                        pos_imp = 270
                    Else
                        pos_s = 250
                        pos_imp = 330
                    End If
                    e.Graphics.DrawString(My.Settings.TP_cant, font, Brushes.Black, pos_s, altura_img)
                    e.Graphics.DrawString(My.Settings.TP_importe, font, Brushes.Black, pos_imp, altura_img)
                    e.Graphics.DrawLine(Pens.Black, 5, altura_img, 160, altura_img)
                Else
                    If My.Settings.impr_ticket_enri = True Then
                        If My.Settings.impr_58mm = True Then
                            pos_s = 110
                            pos_imp = 155
                        Else
                            pos_s = 175
                            pos_imp = 210
                        End If
                        e.Graphics.DrawString(My.Settings.TP_cant, font, Brushes.Black, pos_s, altura_img)
                        e.Graphics.DrawString(My.Settings.TP_importe, font, Brushes.Black, pos_imp, altura_img)
                        altura_img = altura_img + 15
                        e.Graphics.DrawLine(Pens.Black, 5, altura_img, 270, altura_img)
                    End If
                End If

        End Select

        altura_img = altura_img + 15

        Dim ano1 As String = Format(Now.Date, "yyyy/MM/dd")

        Dim nom_ticket As String

        Select Case Form1.conn.Text
            Case Is = "1" 'MDB

                nom_ticket = "L_TICKETS_APAR"

            Case Is = "2" 'MYSQL
                nom_ticket = "L_TICKETS_APAR"

        End Select

        ' cmd reads the groups over dbCon2, and cmd31 is reused for every group's line query.
        Dim cmd, cmd31, cmd21 As MySqlCommand
        cmd = New MySqlCommand
        cmd31 = New MySqlCommand
        cmd21 = New MySqlCommand

        ' The connection is closed before Open because opening a connection that is already open
        ' throws.
        If Form1.dbCon2 IsNot Nothing Then
            Form1.dbCon2.Close()
        End If
        Form1.dbCon2.Open()
        cmd.Connection = Form1.dbCon2
        cmd.CommandText = "SELECT * FROM GRUPO"

        cmd.CommandType = CommandType.Text

        ' The group reader stays open on dbCon2 for the whole loop, and a connection can carry
        ' only one open reader. For that reason the per-group line query runs on a different
        ' connection, dbCon or dbCon6.
        Dim rdr As IDataReader = cmd.ExecuteReader()
        While rdr.Read()
            Try
                ' The line query goes to dbCon6 only when the server name is not a localhost
                ' spelling, op_line is "1" and server2 is not empty. Otherwise it goes to dbCon.
                ' Each connection is closed and then reopened for every group.
                If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                    If Form1.dbCon6 IsNot Nothing Then Form1.dbCon6.Close()
                    Form1.dbCon6.Open()
                    cmd31.Connection = Form1.dbCon6
                Else
                    If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
                    Form1.dbCon.Open()
                    cmd31.Connection = Form1.dbCon
                End If
            Catch
                ' If the close or open fails, Form1.Conexion() is called. The connection is then
                ' picked by the same test and opened only if it is not already open.
                Form1.Conexion()
                If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                    cmd31.Connection = Form1.dbCon6
                Else
                    cmd31.Connection = Form1.dbCon
                End If
                If cmd31.Connection.State <> ConnectionState.Open Then cmd31.Connection.Open()
            End Try
            Try

            Catch myerror As MySqlException
                MsgBox(myerror.Message.ToString)
                Form1.insertar_notificacion(" Error " + myerror.Message.ToString)
                Form1.gestion_de_error(myerror.Message.ToString)

                estado_cobro_ticket = False
            End Try

            ' The item lines live in a table named after terminal, session and ticket, for example
            ' temp_linea_2_37_145. Because of that, the table name is concatenated into the SQL
            ' while the group is passed as a parameter.
            Dim nombre_tabla_lin1 As String = "temp_linea_" + Ntpv.Text + "_" + Nsesion.Text + "_" + Nticket.Text
            cmd31.CommandText = "SELECT * FROM " + nombre_tabla_lin1 + " where GRUPO=@grupo ORDER BY id DESC"
            cmd31.CommandType = CommandType.Text
            cmd31.Parameters.Clear()
            ' cmd31 is reused for every group, so its parameters are cleared first. Without the
            ' Clear, each pass would add another @grupo. Rows come back newest id first.
            cmd31.Parameters.AddWithValue("@grupo", rdr.Item("id").ToString)

            ' The group title is printed just before the group's first line, so a group with no
            ' lines on this ticket prints no title.
            Dim titulo_grupo As Boolean = False
            Try

            Catch myerror As MySqlException
                MsgBox(myerror.Message.ToString)
                Form1.insertar_notificacion(" Error " + myerror.Message.ToString)
                Form1.gestion_de_error(myerror.Message.ToString)

            End Try

            Dim rdr3 As IDataReader = cmd31.ExecuteReader()

            While rdr3.Read()
                If titulo_grupo = False Then
                    ' The group description is cut to 29 characters, then underlined from x 5 to
                    ' 160, with a further 10-unit gap before the first line.
                    e.Graphics.DrawString(Mid(rdr.Item("descripcion"), 1, 29), font, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawLine(Pens.Black, 5, altura_img, 160, altura_img)
                    altura_img = altura_img + 10
                    titulo_grupo = True
                End If

                ' A line with an empty CANT, or a Cod_Articulo starting with "I-", prints as "-> "
                ' plus the article name cut to 26 characters. The "I-" lines start at x 12. Other
                ' lines print the name cut to 29 characters at x 10.
                If rdr3.Item("CANT") = "" Then
                    e.Graphics.DrawString(Mid("-> " & rdr3.Item("articulo"), 1, 26), font, Brushes.Black, 10, altura_img)
                Else
                    If Mid(rdr3.Item("Cod_Articulo"), 1, 2) = "I-" Then
                        e.Graphics.DrawString(Mid("-> " & rdr3.Item("articulo"), 1, 26), font, Brushes.Black, 12, altura_img)
                    Else
                        e.Graphics.DrawString(Mid(rdr3.Item("articulo"), 1, 29), font, Brushes.Black, 10, altura_img)
                    End If

                End If

                ' Each line's importe is added to the sum for its iva code, and that sum later
                ' gives the tax lines. A code outside "0" to "6" is added to no sum, so that line
                ' appears in no tax breakdown.
                Select Case rdr3.Item("iva")
                    Case "0"
                        imp_s = imp_s + CDbl(rdr3.Item("importe"))
                    Case "1"
                        imp_sa = imp_sa + CDbl(rdr3.Item("importe"))
                    Case "2"
                        imp_sb = imp_sb + CDbl(rdr3.Item("importe"))
                    Case "3"
                        imp_sc = imp_sc + CDbl(rdr3.Item("importe"))
                    Case "4"
                        imp_sd = imp_sd + CDbl(rdr3.Item("importe"))
                    Case "5"
                        imp_se = imp_se + CDbl(rdr3.Item("importe"))
                    Case "6"
                        imp_igic = imp_igic + CDbl(rdr3.Item("importe"))
                End Select

                ' The quantity is drawn at x 270 in the plain layout and at x 175 in the enriched
                ' layout. On 58 mm paper these become 230 and 150.
                If My.Settings.impr_ticket_enri = False Then
                    If My.Settings.impr_58mm = True Then
                        pos_s = 230
                    Else
                        pos_s = 270
                    End If
                    e.Graphics.DrawString(rdr3.Item("cant"), font, Brushes.Black, pos_s, altura_img)
                Else
                    If My.Settings.impr_ticket_enri = True Then
                        If My.Settings.impr_58mm = True Then
                            pos_s = 150
                        Else
                            pos_s = 175
                        End If
                        e.Graphics.DrawString(rdr3.Item("cant"), font, Brushes.Black, pos_s, altura_img)
                    End If
                End If

                ' Amounts are pushed right by picking x from the text length. In the plain layout,
                ' "12,50" has 5 characters and gives 349, while "1.234,50" has 8 and gives 330.
                ' Lengths outside 4 to 8 leave posi unchanged.
                If My.Settings.impr_ticket_enri = False Then
                    Select Case Len(rdr3.Item("Importe"))
                        Case 4
                            posi = 355
                        Case 5
                            posi = 349
                        Case 6
                            posi = 342
                        Case 7
                            posi = 335
                        Case 8
                            posi = 330
                    End Select
                Else
                    If My.Settings.impr_ticket_enri = True Then
                        Select Case Len(rdr3.Item("Importe"))
                            Case 4
                                posi = 225
                            Case 5
                                posi = 219
                            Case 6
                                posi = 212
                            Case 7
                                posi = 205
                            Case 8
                                posi = 200
                        End Select
                    End If
                End If

                ' On 58 mm paper the whole amount column moves left by 65, so 349 becomes 284.
                If My.Settings.impr_58mm = True Then
                    posi = posi - 65
                End If
                e.Graphics.DrawString(rdr3.Item("Importe"), font, Brushes.Black, posi, altura_img)

                ' For a discounted line, for example imp_sin_dto 10 and importe 8 at 20 %,
                ' tot_dto_art gains 2 and imp_settotal gains 10. An undiscounted line adds its
                ' importe to imp_settotal.
                If rdr3.Item("dto_linea") <> "0" Then

                    ' Int of the dto_linea text is what gets compared. Under a comma-decimal
                    ' culture, a value such as "0,5" gives 0, so that line counts toward
                    ' tot_dto_art but leaves the maximum at 0.
                    If Int(rdr3.Item("dto_linea")) > porcen_dto_ln_max Then
                        porcen_dto_ln_max = Int(rdr3.Item("dto_linea"))
                    End If

                    ' descuento por linea
                    importe_art = CDbl(rdr3.Item("imp_sin_dto")) - CDbl(rdr3.Item("importe"))
                    ' acumulador de ahorro en dto por linea
                    tot_dto_art = tot_dto_art + importe_art
                    'metemos a cero para el calculo de descuento final
                    importe_art = 0
                    ' After the loop, imp_settotal is the ticket total with all line discounts
                    ' undone, and it is printed in the line-discount section.
                    imp_settotal = imp_settotal + CDbl(rdr3.Item("imp_sin_dto"))

                Else

                    imp_settotal = imp_settotal + CDbl(rdr3.Item("importe"))
                End If

                altura_img = altura_img + 15
                'Bloque de la Serie del producto
                If rdr3.Item("tag_Serie") <> 0 Then
                    ' A non-zero tag_Serie prints the serial in brackets on its own row under the
                    ' article.
                    e.Graphics.DrawString("[" & rdr3.Item("tag_serie") & "]", font, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                End If
            End While
            ' The line reader is closed before its connection is closed, because the connection
            ' cannot be closed while a reader is still using it.
            rdr3.Close()

            ' The per-group connection is closed here, and the next pass reopens it. If the close
            ' fails, Form1.Conexion() is called.
            Try
                If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                    Form1.dbCon6.Close()
                Else
                    Form1.dbCon.Close()
                End If
            Catch
                Form1.Conexion()
            End Try
            ' Every group adds a 15-unit gap, including groups that printed no lines.
            altura_img = altura_img + 15
        End While
        rdr.Close()
        Form1.dbCon2.Close()

        ' ndto holds the ticket-wide discount percentage. When it is not "0", the amount before
        ' that discount (imp_sdto) and the percentage are printed.
        If ndto.Text <> "0" Then

            Select Case My.Settings.idioma

                Case "1"
                    e.Graphics.DrawString(My.Settings.TP_importe_sin_descuento + ": " + imp_sdto.Text + " " + Form1.simbolo_moneda.Text, font, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString(My.Settings.TP_dto + ": " + ndto.Text + " %", font, Brushes.Black, 10, altura_img)

                    altura_img = altura_img + 15

                Case "2"
                    e.Graphics.DrawString("Montant sans appliquer Rabais: " + imp_sdto.Text + " " + Form1.simbolo_moneda.Text, font, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString("Rabais: " + ndto.Text + " %", font, Brushes.Black, 10, altura_img)

                    altura_img = altura_img + 15

                Case "3"
                    e.Graphics.DrawString("Without Discount Amount: " + imp_sdto.Text + Form1.simbolo_moneda.Text, font, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString("Discount: " + ndto.Text + " %", font, Brushes.Black, 10, altura_img)

                    altura_img = altura_img + 15
                Case Else
                    e.Graphics.DrawString(My.Settings.TP_importe_sin_descuento + ": " + imp_sdto.Text + " " + Form1.simbolo_moneda.Text, font, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString(My.Settings.TP_dto + ": " + ndto.Text + " %", font, Brushes.Black, 10, altura_img)

                    altura_img = altura_img + 15
            End Select
        End If

        ' The line-discount section prints the largest line percentage, the total saved and the
        ' total before line discounts. It appears only when at least one line had a discount of 1
        ' % or more.
        If porcen_dto_ln_max <> 0 Then

            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("   ----- >   Descuentos de Lineas   < -----", font, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString("Dto Maximo: " & porcen_dto_ln_max & " %", font, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                Case "2"
                    e.Graphics.DrawString("   ----- >   Rabais in lignes   < -----", font, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString("Rabais maximales: " & porcen_dto_ln_max & " %", font, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                Case "3"
                    e.Graphics.DrawString("-----> Discounts Lines <-----", font, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString("Maximum Discount: " & porcen_dto_ln_max & " %", font, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                Case Else
                    e.Graphics.DrawString("   ----- >   Descuentos de Lineas   < -----", font, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString("Dto Maximo: " & porcen_dto_ln_max & " %", font, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
            End Select

            ' The Double is converted to text with the current culture, so 3.5 becomes "3,5" under
            ' a comma-decimal culture.
            Dim cadena As String = tot_dto_art
            Dim punto As Integer = 0
            Dim punto_des As String
            Dim cad_desci As Integer = Len(Int(cadena))
            Dim ii As Integer

            ' punto counts the comma plus each non-blank character after it among the scanned
            ' positions. Once a comma is seen, posi_punto stays True for the rest of the loop.
            For ii = 1 To cad_desci
                punto_des = Mid(cadena, ii, 1)
                If punto_des = "," Or posi_punto = True Then
                    If punto_des <> "" And punto_des <> " " Then
                        punto = punto + 1
                        posi_punto = True
                        letra_dto = letra_dto + punto_des
                    Else
                    End If
                Else

                End If
            Next
            ' If "3,5" is scanned in full, punto is 2 and one zero is added to give "3,50". A
            ' count of 1 means only the comma was found, so two zeros are added. A count of 0 adds
            ' ",00".
            If punto = 2 Then
                cadena = cadena + "0"

            End If
            If punto = 1 Then
                cadena = cadena + "00"

            End If

            If punto = 0 Then
                cadena = cadena + ",00"

            End If

            ' Both amounts are printed as Math.Round of a Double joined with &, so their text
            ' follows the current culture's number format.
            Select Case My.Settings.idioma

                Case "1"
                    e.Graphics.DrawString(My.Settings.TP_importe_ahorrado_en_dto_linea & ": " & Math.Round(CDbl(cadena), 2) & " " & Form1.simbolo_moneda.Text, font, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString(My.Settings.TP_importe_sin_dto_de_lineas & ": " & Math.Round(imp_settotal, 2) & " " & Form1.simbolo_moneda.Text, font, Brushes.Black, 10, altura_img)

                Case "2"
                    e.Graphics.DrawString("Montant épargné en ligne discount: " & Math.Round(CDbl(cadena), 2) & " " & Form1.simbolo_moneda.Text, font, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString("Montant sans appliquer de rabais: " & Math.Round(imp_settotal, 2) & " " & Form1.simbolo_moneda.Text, font, Brushes.Black, 10, altura_img)

                Case "3"
                    e.Graphics.DrawString("Amount Saved on line discount:" & Math.Round(CDbl(cadena), 2) & " " & Form1.simbolo_moneda.Text, font, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString("No-line discount Amount:" & Math.Round(imp_settotal, 2) & " " & Form1.simbolo_moneda.Text, font, Brushes.Black, 10, altura_img)

                Case Else
                    e.Graphics.DrawString(My.Settings.TP_importe_ahorrado_en_dto_linea & ": " & Math.Round(CDbl(cadena), 2) & " " & Form1.simbolo_moneda.Text, font, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString(My.Settings.TP_importe_sin_dto_de_lineas & ": " & Math.Round(imp_settotal, 2) & " " & Form1.simbolo_moneda.Text, font, Brushes.Black, 10, altura_img)
            End Select

            altura_img = altura_img + 25

        Else

        End If

        ' The balance row is printed only when scli is not exactly "0,00". The points rows need
        ' usa_puntos "1" and a client name that is not the language's no-client or cash text.
        Select Case My.Settings.idioma

            Case "1"
                If scli.Text <> "0,00" Then
                    e.Graphics.DrawString(My.Settings.TP_saldo + " : " + scli.Text + " " + Form1.simbolo_moneda.Text, font, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 20
                Else

                End If

                If My.Settings.usa_puntos = "1" And ncli.Text <> "Ninguno" And ncli.Text <> "Contado" Then
                    e.Graphics.DrawString(My.Settings.TP_consiguio + " " + punto_ob.Text + " " + My.Settings.TP_puntos_con_la_compra_Actual, font, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString(My.Settings.TP_saldo_Actual + ": " + n_punt.Text + " " + My.Settings.TP_puntos, font, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 20
                Else

                End If

            Case "2"
                If scli.Text <> "0,00" Then
                    e.Graphics.DrawString("Solde du compte: " + scli.Text + " " + Form1.simbolo_moneda.Text, font, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 20
                Else

                End If

                If My.Settings.usa_puntos = "1" And ncli.Text <> "Aucun" And ncli.Text <> "Cash" Then
                    e.Graphics.DrawString(punto_ob.Text + " points avec votre achat aujourd'hui", font, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString("Solde du compte maintenant: " + n_punt.Text + " Points", font, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 20
                Else

                End If
            Case "3"
                If scli.Text <> "0,00" Then
                    e.Graphics.DrawString("Balance: " + scli.Text + " " + Form1.simbolo_moneda.Text, font, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 20
                Else

                End If

                If My.Settings.usa_puntos = "1" And ncli.Text <> "None" And ncli.Text <> "Cash" Then
                    e.Graphics.DrawString("GOT " + punto_ob.Text + " Points with your purchase now", font, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString("Current Balance:" + n_punt.Text + " Points", font, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 20
                Else

                End If
            Case Else
                If scli.Text <> "0,00" Then
                    e.Graphics.DrawString(My.Settings.TP_saldo + " : " + scli.Text + " " + Form1.simbolo_moneda.Text, font, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 20
                Else

                End If

                If My.Settings.usa_puntos = "1" And ncli.Text <> "Ninguno" And ncli.Text <> "Contado" Then
                    e.Graphics.DrawString(My.Settings.TP_consiguio + " " + punto_ob.Text + " " + My.Settings.TP_puntos_con_la_compra_Actual, font, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString(My.Settings.TP_saldo_Actual + ": " + n_punt.Text + " " + My.Settings.TP_puntos, font, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 20
                Else

                End If
        End Select

        ' The total's x position comes from the same length table as the line amounts, with values
        ' 10 lower (for example, "25,00" gives 339), and it is shifted left 65 on 58 mm paper.
        If My.Settings.impr_ticket_enri = False Then
            Select Case Len(total.Text)
                Case 4
                    posi = 345
                Case 5
                    posi = 339
                Case 6
                    posi = 332
                Case 7
                    posi = 325
                Case 8
                    posi = 320
            End Select
        Else
            If My.Settings.impr_ticket_enri = True Then
                Select Case Len(total.Text)
                    Case 4
                        posi = 210
                    Case 5
                        posi = 204
                    Case 6
                        posi = 197
                    Case 7
                        posi = 190
                    Case 8
                        posi = 185
                End Select
            End If
        End If
        If My.Settings.impr_58mm = True Then
            posi = posi - 65
        End If

        'cabeza Total
        Select Case My.Settings.idioma

            ' The total label is printed at x 10 in the bold font, and the amount is printed on
            ' the same row at posi.
            Case "1"
                e.Graphics.DrawString(My.Settings.TP_total_importe, font_El, Brushes.Black, 10, altura_img)

            Case "2"
                e.Graphics.DrawString("Montant TOTAL:", font_El, Brushes.Black, 10, altura_img)
            Case "3"
                e.Graphics.DrawString("TOTAL AMOUNT: ", font_El, Brushes.Black, 10, altura_img)
            Case Else
                e.Graphics.DrawString(My.Settings.TP_total_importe, font_El, Brushes.Black, 10, altura_img)
        End Select

        e.Graphics.DrawString(total.Text + " " + Form1.simbolo_moneda.Text, font_El, Brushes.Black, posi, altura_img)
        altura_img = altura_img + 20

        ' A non-empty Cantidad means a tendered amount was entered, so the tendered amount and the
        ' change are printed. Otherwise only the payment method is printed.
        If Cantidad.Text <> "" Then
            Dim stp As String
            Dim long_cant, puntos, i_cant As Integer

            puntos = 0
            ' The comma-padding scan runs on Cantidad.Text itself, so the control keeps the padded
            ' text after printing.
            long_cant = Len(Int(Cantidad.Text))
            For i_cant = 1 To long_cant

                stp = Mid(Cantidad.Text, i_cant, 1)
                If stp = "," Or punto_eu = True Then
                    If stp <> "" And stp <> " " Then
                        puntos = puntos + 1
                        punto_eu = True
                        letra_cant = letra_cant + stp
                    Else

                    End If

                Else

                End If

            Next

            If puntos = 2 Then
                Cantidad.Text = Cantidad.Text + "0"
            End If
            If puntos = 1 Then
                Cantidad.Text = Cantidad.Text + "00"
            End If

            If puntos = 0 Then
                Cantidad.Text = Cantidad.Text + ",00"
            End If

            ' The x position for the tendered amount is chosen from the padded length of
            ' Cantidad.Text, and that position is reused for every amount in the payment rows.
            If My.Settings.impr_ticket_enri = False Then
                Select Case Len(Cantidad.Text)
                    Case 4
                        posi = 345
                    Case 5
                        posi = 339
                    Case 6
                        posi = 332
                    Case 7
                        posi = 325
                    Case 8
                        posi = 320
                End Select
            Else
                If My.Settings.impr_ticket_enri = True Then
                    Select Case Len(Cantidad.Text)
                        Case 4
                            posi = 210
                        Case 5
                            posi = 204
                        Case 6
                            posi = 197
                        Case 7
                            posi = 190
                        Case 8
                            posi = 185
                    End Select
                End If
            End If
            If My.Settings.impr_58mm = True Then
                posi = posi - 65
            End If

            Select Case My.Settings.idioma

                Case "1"
                    ' With one payment method, Cantidad is shown as the tendered amount. With a
                    ' second method, the first amount is metalico.impfp1 minus metalico.impp,
                    ' passed through Form1.poner_ceros_importes (for example 20 minus 1,5 gives
                    ' 18.5 before formatting), and the second amount is metalico.impfp2 as typed.
                    If formapago2.Text = "" Then
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado + ": ", font_El, Brushes.Black, 10, altura_img)
                        e.Graphics.DrawString(Cantidad.Text + " " + Form1.simbolo_moneda.Text, font_El, Brushes.Black, posi, altura_img)
                        altura_img = altura_img + 15
                        e.Graphics.DrawString("Forma de Pago: " + formapago.Text, font_El, Brushes.Black, 10, altura_img)
                    Else

                        e.Graphics.DrawString("Forma de Pago: " + formapago.Text, font_El, Brushes.Black, 10, altura_img)
                        altura_img = altura_img + 15
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado + ": ", font_El, Brushes.Black, 10, altura_img)
                        e.Graphics.DrawString(Form1.poner_ceros_importes(CDbl(metalico.impfp1.Text) - CDbl(metalico.impp.Text)) + " " + Form1.simbolo_moneda.Text, font_El, Brushes.Black, posi, altura_img)

                        altura_img = altura_img + 15
                        e.Graphics.DrawString("Forma de Pago: " + formapago2.Text, font_El, Brushes.Black, 10, altura_img)

                        altura_img = altura_img + 15
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado + ": ", font_El, Brushes.Black, 10, altura_img)
                        e.Graphics.DrawString(metalico.impfp2.Text + " " + Form1.simbolo_moneda.Text, font_El, Brushes.Black, posi, altura_img)

                        altura_img = altura_img + 15
                    End If

                Case "2"
                    If formapago2.Text = "" Then
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado + ": ", font_El, Brushes.Black, 10, altura_img)
                        e.Graphics.DrawString(Cantidad.Text + " " + Form1.simbolo_moneda.Text, font_El, Brushes.Black, posi, altura_img)
                        altura_img = altura_img + 15
                        e.Graphics.DrawString("Forma de Pago: " + formapago.Text, font_El, Brushes.Black, 10, altura_img)
                    Else

                        e.Graphics.DrawString("Forma de Pago: " + formapago.Text, font_El, Brushes.Black, 10, altura_img)
                        altura_img = altura_img + 15
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado + ": ", font_El, Brushes.Black, 10, altura_img)
                        e.Graphics.DrawString(Form1.poner_ceros_importes(CDbl(metalico.impfp1.Text) - CDbl(metalico.impp.Text)) + " " + Form1.simbolo_moneda.Text, font_El, Brushes.Black, posi, altura_img)

                        altura_img = altura_img + 15
                        e.Graphics.DrawString("Forma de Pago: " + formapago2.Text, font_El, Brushes.Black, 10, altura_img)

                        altura_img = altura_img + 15
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado + ": ", font_El, Brushes.Black, 10, altura_img)
                        e.Graphics.DrawString(metalico.impfp2.Text + " " + Form1.simbolo_moneda.Text, font_El, Brushes.Black, posi, altura_img)

                        altura_img = altura_img + 15
                    End If
                Case "3"
                    If formapago2.Text = "" Then
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado + ": ", font_El, Brushes.Black, 10, altura_img)
                        e.Graphics.DrawString(Cantidad.Text + " " + Form1.simbolo_moneda.Text, font_El, Brushes.Black, posi, altura_img)
                        altura_img = altura_img + 15
                        e.Graphics.DrawString("Forma de Pago: " + formapago.Text, font_El, Brushes.Black, 10, altura_img)
                    Else

                        e.Graphics.DrawString("Forma de Pago: " + formapago.Text, font_El, Brushes.Black, 10, altura_img)
                        altura_img = altura_img + 15
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado + ": ", font_El, Brushes.Black, 10, altura_img)
                        e.Graphics.DrawString(Form1.poner_ceros_importes(CDbl(metalico.impfp1.Text) - CDbl(metalico.impp.Text)) + " " + Form1.simbolo_moneda.Text, font_El, Brushes.Black, posi, altura_img)

                        altura_img = altura_img + 15
                        e.Graphics.DrawString("Forma de Pago: " + formapago2.Text, font_El, Brushes.Black, 10, altura_img)

                        altura_img = altura_img + 15
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado + ": ", font_El, Brushes.Black, 10, altura_img)
                        e.Graphics.DrawString(metalico.impfp2.Text + " " + Form1.simbolo_moneda.Text, font_El, Brushes.Black, posi, altura_img)

                        altura_img = altura_img + 15
                    End If
                Case Else
                    If formapago2.Text = "" Then
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado + ": ", font_El, Brushes.Black, 10, altura_img)
                        e.Graphics.DrawString(Cantidad.Text + " " + Form1.simbolo_moneda.Text, font_El, Brushes.Black, posi, altura_img)
                        altura_img = altura_img + 15
                        e.Graphics.DrawString("Forma de Pago: " + formapago.Text, font_El, Brushes.Black, 10, altura_img)
                    Else

                        e.Graphics.DrawString("Forma de Pago: " + formapago.Text, font_El, Brushes.Black, 10, altura_img)
                        altura_img = altura_img + 15
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado + ": ", font_El, Brushes.Black, 10, altura_img)
                        e.Graphics.DrawString(Form1.poner_ceros_importes(CDbl(metalico.impfp1.Text) - CDbl(metalico.impp.Text)) + " " + Form1.simbolo_moneda.Text, font_El, Brushes.Black, posi, altura_img)

                        altura_img = altura_img + 15
                        e.Graphics.DrawString("Forma de Pago: " + formapago2.Text, font_El, Brushes.Black, 10, altura_img)

                        altura_img = altura_img + 15
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado + ": ", font_El, Brushes.Black, 10, altura_img)
                        e.Graphics.DrawString(metalico.impfp2.Text + " " + Form1.simbolo_moneda.Text, font_El, Brushes.Black, posi, altura_img)

                        altura_img = altura_img + 15
                    End If
            End Select

            altura_img = altura_img + 20

            Dim cadena_vuelta As String
            ' With a single payment method and impp equal to "0,00", the change is Cantidad minus
            ' total. For example, total 8,50 and tendered 10,00 give -(8,5 - 10) = 1,5. In every
            ' other case, the change is the negated impp.
            If formapago2.Text = "" Then
                If metalico.impp.Text = "0,00" Then
                    cadena_vuelta = -Math.Round(CDbl(total.Text) - CDbl(Cantidad.Text), 2)
                Else
                    cadena_vuelta = -Math.Round(CDbl(metalico.impp.Text), 2)
                End If

            Else
                cadena_vuelta = -Math.Round(CDbl(metalico.impp.Text), 2)
            End If

            ' The padding scan is reused for the change text, so the counter and the comma flag
            ' are reset first. cadena_vuelta holds the Double as culture-formatted text.
            puntos = 0
            punto_eu = False
            long_cant = Len(Int(cadena_vuelta))

            For i_cant = 1 To long_cant
                stp = Mid(cadena_vuelta, i_cant, 1)
                If stp = "," Or punto_eu = True Then
                    If stp <> "" And stp <> " " Then
                        puntos = puntos + 1
                        punto_eu = True
                        letra_cant = letra_cant + stp
                    Else
                    End If
                Else

                End If
            Next

            ' A change value of "1,5" becomes "1,50", and a value of "2" becomes "2,00".
            If puntos = 2 Then
                cadena_vuelta = cadena_vuelta + "0"

            End If
            If puntos = 1 Then
                cadena_vuelta = cadena_vuelta + "00"

            End If

            If puntos = 0 Then
                cadena_vuelta = cadena_vuelta + ",00"

            End If

            ' The change amount is placed with the same length table as the total, so both amounts
            ' right-align on the same column.
            If My.Settings.impr_ticket_enri = False Then
                Select Case Len(cadena_vuelta)
                    Case 4
                        posi = 345
                    Case 5
                        posi = 339
                    Case 6
                        posi = 332
                    Case 7
                        posi = 325
                    Case 8
                        posi = 320
                End Select
            Else
                If My.Settings.impr_ticket_enri = True Then
                    Select Case Len(cadena_vuelta)
                        Case 4
                            posi = 210
                        Case 5
                            posi = 204
                        Case 6
                            posi = 197
                        Case 7
                            posi = 190
                        Case 8
                            posi = 185
                    End Select
                End If
            End If
            If My.Settings.impr_58mm = True Then
                posi = posi - 65
            End If

            Select Case My.Settings.idioma

                Case "1"
                    e.Graphics.DrawString(My.Settings.TP_vueltas + " :", font_El, Brushes.Black, 10, altura_img)

                Case "2"
                    e.Graphics.DrawString("Remboursement:", font_El, Brushes.Black, 10, altura_img)

                Case "3"
                    e.Graphics.DrawString("COIN RETURN: ", font_El, Brushes.Black, 10, altura_img)
                Case Else
                    e.Graphics.DrawString(My.Settings.TP_vueltas + " :", font_El, Brushes.Black, 10, altura_img)
            End Select
            e.Graphics.DrawString(cadena_vuelta + " " + Form1.simbolo_moneda.Text, font_El, Brushes.Black, posi, altura_img)
            altura_img = altura_img + 20

        Else 'Cantidad.Text <> "" sin vuelta

            ' When no tendered amount was entered, every language prints the same payment-method
            ' row and no change.
            Select Case My.Settings.idioma

                Case "1"
                    e.Graphics.DrawString("Forma de Pago: " + formapago.Text, font_El, Brushes.Black, 10, altura_img)

                Case "2"
                    e.Graphics.DrawString("Forma de Pago: " + formapago.Text, font_El, Brushes.Black, 10, altura_img)

                Case "3"
                    e.Graphics.DrawString("Forma de Pago: " + formapago.Text, font_El, Brushes.Black, 10, altura_img)

                Case Else
                    e.Graphics.DrawString("Forma de Pago: " + formapago.Text, font_El, Brushes.Black, 10, altura_img)
            End Select
            altura_img = altura_img + 15
        End If

        altura_img = altura_img + 5
        ' The rate comes from Form1.tipo_iva_indice(1) and is padded to two digits, so "4" becomes
        ' "04". The string "1," + rate (for example "1,21") is used as a divisor, which relies on
        ' the current culture reading the comma as the decimal mark.
        If imp_s > 0 Then
            indice_iva = Form1.tipo_iva_indice(1)
            If Len(indice_iva) = 1 Then
                ceros = "0" + indice_iva
            Else
                ceros = indice_iva
            End If

            iva = "1," + ceros
            ' Worked case: imp_s 12,10 at rate 21 gives a base of 12.10 / 1.21 = 10.00. tas holds
            ' that base as text, and the tax line prints 12.10 - 10.00 = 2.10.
            tas = Form1.poner_ceros_importes(Math.Round(CDbl(imp_s) / iva, 2))
            Select Case My.Settings.idioma

                Case "1"
                    e.Graphics.DrawString("Base Imponible IVA " + indice_iva + " % = " + tas + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    ' tas is text, so it is converted back to a number before the subtraction. The
                    ' tax shown is therefore the gross amount minus the rounded base, and base
                    ' plus tax always equals the gross.
                    e.Graphics.DrawString("IVA " + indice_iva + " % = " + Form1.poner_ceros_importes(Math.Round(CDbl(imp_s) - tas, 2)) + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 20
                Case "2"
                    e.Graphics.DrawString("Assiette fiscale " + indice_iva + " % = " + tas + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString("Impôt " + indice_iva + " % = " + Form1.poner_ceros_importes(Math.Round(CDbl(imp_s) - tas, 2)) + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 20
                Case "3"
                    e.Graphics.DrawString("VAT base" + indice_iva + " % = " + tas + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString("VAT " + indice_iva + " % = " + Form1.poner_ceros_importes(Math.Round(CDbl(imp_s) - tas, 2)) + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 20
                Case Else
                    e.Graphics.DrawString("Base Imponible IVA " + indice_iva + " % = " + tas + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString("IVA " + indice_iva + " % = " + Form1.poner_ceros_importes(Math.Round(CDbl(imp_s) - tas, 2)) + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 20
            End Select
        End If

        ' Code "1" sums use the second rate, tipo_iva_indice(2). The calculation matches the first
        ' block, but here the 20-unit gap is added after the language Select.
        If imp_sa > 0 Then
            indice_iva = Form1.tipo_iva_indice(2)
            If Len(indice_iva) = 1 Then
                ceros = "0" + indice_iva
            Else
                ceros = indice_iva
            End If
            iva = "1," + ceros
            tas = Form1.poner_ceros_importes(Math.Round(CDbl(imp_sa) / iva, 2))
            Select Case My.Settings.idioma

                Case "1"
                    e.Graphics.DrawString("Base Imponible IVA " + indice_iva + " % = " + tas + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString("IVA " + indice_iva + " % = " + Form1.poner_ceros_importes(Math.Round(CDbl(imp_sa) - tas, 2)) + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                Case "2"
                    e.Graphics.DrawString("Assiette fiscale " + indice_iva + " % = " + tas + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString("Impôt  " + indice_iva + " % = " + Form1.poner_ceros_importes(Math.Round(CDbl(imp_sa) - tas, 2)) + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                Case "3"
                    e.Graphics.DrawString("VAT base" + indice_iva + " % = " + tas + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString("VAT " + indice_iva + " % = " + Form1.poner_ceros_importes(Math.Round(CDbl(imp_sa) - tas, 2)) + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                Case Else
                    e.Graphics.DrawString("Base Imponible IVA " + indice_iva + " % = " + tas + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString("IVA " + indice_iva + " % = " + Form1.poner_ceros_importes(Math.Round(CDbl(imp_sa) - tas, 2)) + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
            End Select
            altura_img = altura_img + 20

        End If

        ' Code "2" sums use tipo_iva_indice(3).
        If imp_sb > 0 Then
            indice_iva = Form1.tipo_iva_indice(3)
            If Len(indice_iva) = 1 Then
                ceros = "0" + indice_iva
            Else
                ceros = indice_iva
            End If
            iva = "1," + ceros
            tas = Form1.poner_ceros_importes(Math.Round(CDbl(imp_sb) / iva, 2))
            Select Case My.Settings.idioma

                Case "1"
                    e.Graphics.DrawString("Base Imponible IVA " + indice_iva + " % = " + tas + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString("IVA " + indice_iva + " % = " + Form1.poner_ceros_importes(Math.Round(CDbl(imp_sb) - tas, 2)) + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                Case "2"
                    e.Graphics.DrawString("Assiette fiscale " + indice_iva + " % = " + tas + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString("Impôt " + indice_iva + " % = " + Form1.poner_ceros_importes(Math.Round(CDbl(imp_sb) - tas, 2)) + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                Case "3"
                    e.Graphics.DrawString("VAT base" + indice_iva + " % = " + tas + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString("VAT " + indice_iva + " % = " + Form1.poner_ceros_importes(Math.Round(CDbl(imp_sb) - tas, 2)) + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                Case Else
                    e.Graphics.DrawString("Base Imponible IVA " + indice_iva + " % = " + tas + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString("IVA " + indice_iva + " % = " + Form1.poner_ceros_importes(Math.Round(CDbl(imp_sb) - tas, 2)) + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
            End Select
            altura_img = altura_img + 20
        End If

        ' Code "3" sums use tipo_iva_indice(4).
        If imp_sc > 0 Then
            indice_iva = Form1.tipo_iva_indice(4)
            If Len(indice_iva) = 1 Then
                ceros = "0" + indice_iva
            Else
                ceros = indice_iva
            End If
            iva = "1," + ceros
            tas = Form1.poner_ceros_importes(Math.Round(CDbl(imp_sc) / iva, 2))
            Select Case My.Settings.idioma

                Case "1"
                    e.Graphics.DrawString("Base Imponible IVA " + indice_iva + " % = " + tas + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString("IVA " + indice_iva + " % = " + Form1.poner_ceros_importes(Math.Round(CDbl(imp_sc) - tas, 2)) + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                Case "2"
                    e.Graphics.DrawString("Assiette fiscale " + indice_iva + " % = " + tas + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString("Impôt " + indice_iva + " % = " + Form1.poner_ceros_importes(Math.Round(CDbl(imp_sc) - tas, 2)) + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                Case "3"
                    e.Graphics.DrawString("VAT base " + indice_iva + " % = " + tas + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString("VAT " + indice_iva + " % = " + Form1.poner_ceros_importes(Math.Round(CDbl(imp_sc) - tas, 2)) + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                Case Else
                    e.Graphics.DrawString("Base Imponible IVA " + indice_iva + " % = " + tas + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString("IVA " + indice_iva + " % = " + Form1.poner_ceros_importes(Math.Round(CDbl(imp_sc) - tas, 2)) + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
            End Select
            altura_img = altura_img + 20
        End If

        ' Code "4" sums use tipo_iva_indice(5).
        If imp_sd > 0 Then
            indice_iva = Form1.tipo_iva_indice(5)
            If Len(indice_iva) = 1 Then
                ceros = "0" + indice_iva
            Else
                ceros = indice_iva
            End If
            iva = "1," + ceros
            tas = Form1.poner_ceros_importes(Math.Round(CDbl(imp_sd) / iva, 2))
            Select Case My.Settings.idioma

                Case "1"
                    e.Graphics.DrawString("Base Imponible IVA " + indice_iva + " % = " + tas + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString("IVA " + indice_iva + " % = " + Form1.poner_ceros_importes(Math.Round(CDbl(imp_sd) - tas, 2)) + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                Case "2"
                    e.Graphics.DrawString("Assiette fiscale " + indice_iva + " % = " + tas + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString("Impôt " + indice_iva + " % = " + Form1.poner_ceros_importes(Math.Round(CDbl(imp_sd) - tas, 2)) + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                Case "3"
                    e.Graphics.DrawString("VAT base " + indice_iva + " % = " + tas + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString("VAT " + indice_iva + " % = " + Form1.poner_ceros_importes(Math.Round(CDbl(imp_sd) - tas, 2)) + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                Case Else
                    e.Graphics.DrawString("Base Imponible IVA " + indice_iva + " % = " + tas + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString("IVA " + indice_iva + " % = " + Form1.poner_ceros_importes(Math.Round(CDbl(imp_sd) - tas, 2)) + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
            End Select
            altura_img = altura_img + 20
        End If

        ' Code "5" sums use tipo_iva_indice(6).
        If imp_se > 0 Then
            indice_iva = Form1.tipo_iva_indice(6)
            If Len(indice_iva) = 1 Then
                ceros = "0" + indice_iva
            Else
                ceros = indice_iva
            End If
            iva = "1," + ceros
            tas = Form1.poner_ceros_importes(Math.Round(CDbl(imp_se) / iva, 2))
            Select Case My.Settings.idioma

                Case "1"
                    e.Graphics.DrawString("Base Imponible IVA " + indice_iva + " % = " + tas + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString("IVA " + indice_iva + " % = " + Form1.poner_ceros_importes(Math.Round(CDbl(imp_se) - tas, 2)) + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                Case "2"
                    e.Graphics.DrawString("Assiette fiscale " + indice_iva + " % = " + tas + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString("Impôt " + indice_iva + " % = " + Form1.poner_ceros_importes(Math.Round(CDbl(imp_se) - tas, 2)) + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                Case "3"
                    e.Graphics.DrawString("VAT base " + indice_iva + " % = " + tas + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString("VAT " + indice_iva + " % = " + Form1.poner_ceros_importes(Math.Round(CDbl(imp_se) - tas, 2)) + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                Case Else
                    e.Graphics.DrawString("Base Imponible IVA " + indice_iva + " % = " + tas + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
                    altura_img = altura_img + 15
                    e.Graphics.DrawString("IVA " + indice_iva + " % = " + Form1.poner_ceros_importes(Math.Round(CDbl(imp_se) - tas, 2)) + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
            End Select
            altura_img = altura_img + 20
        End If

        ' IGIC lines are printed the same way in every language.
        If imp_igic > 0 Then
            ' Code "6" sums use tipo_iva_indice(7), with the same base and tax calculation as the
            ' other rates.
            indice_iva = Form1.tipo_iva_indice(7)
            If Len(indice_iva) = 1 Then
                ceros = "0" + indice_iva
            Else
                ceros = indice_iva
            End If
            iva = "1," + ceros
            tas = Form1.poner_ceros_importes(Math.Round(CDbl(imp_igic) / iva, 2))
            e.Graphics.DrawString("Base Imponible IGIC " + indice_iva + " % = " + tas + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)
            altura_img = altura_img + 15
            e.Graphics.DrawString("IGIC " + indice_iva + " % = " + Form1.poner_ceros_importes(Math.Round(CDbl(imp_igic) - tas, 2)) + " " + Form1.simbolo_moneda.Text, font_2, Brushes.Black, 10, altura_img)

            altura_img = altura_img + 20

        End If

        altura_img = altura_img + 5

        altura_img = altura_img + 15

        ' The footer texts tp1 to tp8 are each printed at x 5 only when not empty. An empty text
        ' takes no space.
        If My.Settings.tp1 <> "" Then
            e.Graphics.DrawString(My.Settings.tp1, font, Brushes.Black, 5, altura_img)

            altura_img = altura_img + 15
        Else

        End If

        If My.Settings.tp2 <> "" Then
            e.Graphics.DrawString(My.Settings.tp2, font, Brushes.Black, 5, altura_img)
            altura_img = altura_img + 15
        Else

        End If

        If My.Settings.tp3 <> "" Then
            e.Graphics.DrawString(My.Settings.tp3, font, Brushes.Black, 5, altura_img)
            altura_img = altura_img + 15
        Else

        End If

        If My.Settings.tp4 <> "" Then
            e.Graphics.DrawString(My.Settings.tp4, font, Brushes.Black, 5, altura_img)
            altura_img = altura_img + 15
        Else

        End If

        If My.Settings.tp5 <> "" Then
            e.Graphics.DrawString(My.Settings.tp5, font, Brushes.Black, 5, altura_img)

            altura_img = altura_img + 15
        Else

        End If

        If My.Settings.tp6 <> "" Then
            e.Graphics.DrawString(My.Settings.tp6, font, Brushes.Black, 5, altura_img)

            altura_img = altura_img + 15
        Else

        End If

        If My.Settings.tp7 <> "" Then
            e.Graphics.DrawString(My.Settings.tp7, font, Brushes.Black, 5, altura_img)

            altura_img = altura_img + 15
        Else

        End If

        If My.Settings.tp8 <> "" Then
            e.Graphics.DrawString(My.Settings.tp8, font, Brushes.Black, 5, altura_img)

            altura_img = altura_img + 15
        Else

        End If

        Dim ancho_img1 As Integer
        Dim alto_img1 As Integer
        Dim centrado_x1 As Integer

        ' When usar_firma is set, the signature caption is printed and the image named by
        ' MainWindow.nombre_img is loaded from the signatures folder. Any failure shows a message
        ' box, and the 105-unit space is reserved whether or not the image printed.
        If My.Settings.usar_firma = True Then
            Try
                e.Graphics.DrawString(opciones.Text_firma.Text, font, Brushes.Black, 5, altura_img)

                altura_img = altura_img + 15
                ' The file is copied into a new Bitmap inside Using, so the file is released once
                ' loaded. The old PictureBox4 image is disposed only after the new one replaces
                ' it.
                Dim img_anterior As Image = PictureBox4.Image
                Using img_firma As Image = Image.FromFile("c:\infodTPV2\firmas\" + MainWindow.nombre_img)
                    PictureBox4.Image = New Bitmap(img_firma)
                End Using
                If img_anterior IsNot Nothing Then img_anterior.Dispose()
                ancho_img1 = PictureBox3.Image.Width
                alto_img1 = PictureBox3.Image.Height
                centrado_x1 = CInt((ancho - ancho_img1) / 2)
                ' The signature is drawn stretched to 200 × 80 at x 20.
                e.Graphics.DrawImage(PictureBox4.Image, 20, altura_img, 200, 80)
            Catch ex As Exception
                Try
                    MsgBox("Error imprimiendo firma:" + ex.ToString + " - c:\infodTPV2\firmas\" + MainWindow.nombre_img)
                Catch

                End Try

            End Try
            altura_img = altura_img + 105
        End If

        ' The program version from Form1.ver and the business name from EMPRESA are printed in the
        ' small font as the last text rows.
        e.Graphics.DrawString("D-TPV v." + Form1.ver.Text, font_2, Brushes.Black, 10, altura_img)
        altura_img = altura_img + 15
        e.Graphics.DrawString(EMPRESA.nempresa.Text, font_2, Brushes.Black, 10, altura_img)

        altura_img = altura_img + 10

        ' The plain layout ends with a single dot drawn 150 units below the footer. Only the
        ' enriched layout gets the barcode and the QR code.
        If My.Settings.impr_ticket_enri = False Then
            altura_img = altura_img + 150
            e.Graphics.DrawString(".", font_2, Brushes.Black, 100, altura_img)
        Else
            If My.Settings.impr_ticket_enri = True Then

                ' The barcode text is Nlocal followed by the terminal padded to 2 digits, the
                ' session padded to 4 and the ticket padded to 7. For example, terminal "3",
                ' session "12" and ticket "456" give "03", "0012" and "0000456" after the local
                ' name.
                Dim Lnomempres As String = Nlocal.Text
                Dim Lpos As String = Ntpv.Text
                Dim Lnumcaja As String = Nsesion.Text
                Dim Lnumtick As String = Nticket.Text

                While Len(Lpos) < 2
                    Lpos = "0" + Lpos
                End While
                While Len(Lnumcaja) < 4
                    Lnumcaja = "0" + Lnumcaja
                End While
                While Len(Lnumtick) < 7
                    Lnumtick = "0" + Lnumtick
                End While

                Dim barCode_N_Ticket As New BarCode128

                ' The generator receives the same joined text that is printed under the bars.
                barCode_N_Ticket.GenerarBarrasImpresora(Lnomempres + Lpos + Lnumcaja + Lnumtick, e_TipoCódigo128, -1, 2, 10, 250, False, "System", 4)
                Dim altoD As Integer = 25
                Dim espos As Double = 1.2
                Dim alt_codebra As Integer = altura_img + 5
                Dim espacio_cadena As Single
                espacio_cadena = 20
                Dim posx As Single
                posx = espacio_cadena
                Dim oli1 As Pen = New Pen(Color.White, 2)
                Dim oli2 As Pen = New Pen(Color.Black, 2)
                Dim cont_ast As Short

                Dim imp_asterisk As Short
                Dim cont_a As Short
                ' Each digit of etiquetas.tomate is a run length. Odd positions draw black strokes
                ' and even positions draw white strokes, each stroke 2 wide and 25 tall, stepping
                ' 1.2 units right, so a run of "3" covers 3.6 units.
                For cont_a = 1 To Len(etiquetas.tomate)

                    imp_asterisk = Val(Mid(etiquetas.tomate, cont_a, 1))
                    For cont_ast = 1 To imp_asterisk

                        If cont_a Mod 2 = 0 Then
                            e.Graphics.DrawLine(oli1, posx, alt_codebra, posx, alt_codebra + altoD) ' vertical
                        Else
                            e.Graphics.DrawLine(oli2, posx, alt_codebra, posx, alt_codebra + altoD) ' vertical
                        End If

                        posx = posx + espos

                    Next

                Next
                ' The two pens are created here, so they are disposed here once the bars are
                ' drawn.
                oli1.Dispose()
                oli2.Dispose()

                altura_img = altura_img + 40
                ' The same text is printed in readable form at x 80, 40 units below the barcode's
                ' top.
                e.Graphics.DrawString(Lnomempres + Lpos + Lnumcaja + Lnumtick, font, Brushes.Black, 80, altura_img)
                'Código QR - ticketbai
                If My.Settings.usa_Ticketbai = "1" Then
                    ' The QR encoder uses byte mode, error-correction level M and a module scale
                    ' of 3. QRCodeVersion is set to Nothing so the encoder picks the version
                    ' itself.
                    Dim QR As ThoughtWorks.QRCode.Codec.QRCodeEncoder = New ThoughtWorks.QRCode.Codec.QRCodeEncoder
                    QR.QRCodeEncodeMode = ThoughtWorks.QRCode.Codec.QRCodeEncoder.ENCODE_MODE.BYTE
                    QR.QRCodeScale = Integer.Parse(3)
                    QR.QRCodeErrorCorrect = ThoughtWorks.QRCode.Codec.QRCodeEncoder.ERROR_CORRECTION.M
                    Dim cadena As String

                    ' The date is day, month and two-digit year with the slashes removed, giving
                    ' six digits.
                    Dim sdFecha As String = Format(Now.Date, "dd/MM/yy")
                    Dim sdFecha1 As String = sdFecha.Replace("/", "")

                    QR.QRCodeVersion = Nothing
                    ' The identifier joins a fixed prefix, the issuer's tax id from EMPRESA, the
                    ' six-digit date and the first 13 characters of Form1.ant_firma_fact_ant_tbai,
                    ' each separated by hyphens.
                    Dim num_firma As String = Mid(Form1.ant_firma_fact_ant_tbai, 1, 13)
                    Dim NIF_EMI As String = EMPRESA.nif.Text
                    cadena = "TBAI-" + NIF_EMI + "-" + sdFecha1 + "-" + num_firma + "-"
                    Dim Reader2, reader As String
                    Dim cadena2 As String = "action_post=CR8&trama=" + cadena
                    Dim url2 As String = "https://www.tpv-servicio.example/gestion/existe.php"
                    Dim byteData As Byte() = Encoding.UTF8.GetBytes(cadena2)
                    ' getrequest_24 is called with the identifier, and its reply is appended to
                    ' cadena in both the printed identifier and the QR address.
                    reader = getrequest_24(New Uri(url2 + "?" + cadena2))

                    ' The total is given a dot as its decimal mark, so "12,50" becomes "12.50" in
                    ' the QR address.
                    Dim importe2 As String = total.Text

                    importe2 = Replace(importe2, ",", ".")
                    Dim byteData2 As Byte()

                    ' hacienda_foral values "1" to "3" pick one of three base addresses. This
                    ' first, pipe-separated form is only sent as the payload of a second request,
                    ' and that request's reply becomes the cr parameter.
                    Select Case My.Settings.hacienda_foral
                        Case "1"
                            COD_QR = "https://batuz.eus/QRTBAI/?id=" + cadena + reader + "|s=" + Nsesion.Text + "|nf=" + Nticket.Text + "|i=" + importe2
                        Case "2"
                            COD_QR = "https://tbai.egoitza.gipuzkoa.eus/qr/?id=" + cadena + reader + "|s=" + Nsesion.Text + "|nf=" + Nticket.Text + "|i=" + importe2
                        Case "3"
                            COD_QR = "https://ticketbai.araba.eus/tbai/qrtbai/?id=" + cadena + reader + "|s=" + Nsesion.Text + "|nf=" + Nticket.Text + "|i=" + importe2
                    End Select
                    cadena2 = "action_post=CR8&trama=" + COD_QR
                    byteData2 = Encoding.UTF8.GetBytes(cadena2)
                    Reader2 = getrequest_24(New Uri(url2 + "?" + cadena2))

                    ' The final QR address uses the same base with & separators for session,
                    ' ticket number, amount and the cr value. hacienda_foral values other than "1"
                    ' to "3" set no address here.
                    Select Case My.Settings.hacienda_foral
                        Case "1"
                            COD_QR = "https://batuz.eus/QRTBAI/?id=" + cadena + reader + "&s=" + Nsesion.Text + "&nf=" + Nticket.Text + "&i=" + importe2 + "&cr=" + Reader2

                        Case "2"
                            COD_QR = "https://tbai.egoitza.gipuzkoa.eus/qr/?id=" + cadena + reader + "&s=" + Nsesion.Text + "&nf=" + Nticket.Text + "&i=" + importe2 + "&cr=" + Reader2

                        Case "3"
                            COD_QR = "https://ticketbai.araba.eus/tbai/qrtbai/?id=" + cadena + reader + "&s=" + Nsesion.Text + "&nf=" + Nticket.Text + "&i=" + importe2 + "&cr=" + Reader2

                    End Select

                    ' The full identifier text is printed 30 units down and the QR code 30 units
                    ' below it at x 70. A failure shows a message box and printing continues.
                    Try
                        altura_img = altura_img + 30
                        e.Graphics.DrawString(cadena + reader, font, Brushes.Black, 10, altura_img)

                        altura_img = altura_img + 30
                        ImgQR.Image = QR.Encode(COD_QR)
                        e.Graphics.DrawImage(ImgQR.Image, 70, altura_img)

                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    End Try

                    ' DrawImage is inside the Try, so after a failed Encode no QR image is drawn.

                    altura_img = altura_img + 220
                End If

            End If
        End If
        altura_img = altura_img + 10

        ' No further page is requested, so the ticket always prints on one page.
        e.HasMorePages = False
        ' `font` is the same object as font_Arial_Bold_10, so disposing that font also disposes
        ' the body font.
        font_El.Dispose()
        font_2.Dispose()
        font_Arial_Bold_10.Dispose()
        font_Arial_8.Dispose()
    End Sub

End Class
