' Draws a sales ticket onto a PrintPage graphics surface, with the sale's lines listed under their
' product group. The one handler takes layout and language switches from My.Settings and the
' ticket data from this form's controls and from Form1, EMPRESA, opciones and metalico. A single
' vertical cursor, ypos, carries the position down the page, and each block moves it on. Lines
' come from two connections: one reader walks the GRUPO table, and for each group a second
' connection reads that group's rows from a per-ticket temporary table. After the lines come
' discounts, balances, total, payment and change, then the footer text, an optional signature, and
' either a blank feed or a barcode with an optional QR block, all on one page.
Imports MySql.Data.MySqlClient
Imports System.Runtime.InteropServices
Imports System.Drawing.Printing
Imports AxSTPadCaptLib
Imports STPadCaptLib
Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Renders the whole ticket in one call. Every element is placed with a fixed x value and the
    ''' running ypos. e.MarginBounds only seeds y and txtInvoice, so printer margins do not shift
    ''' what is drawn here.
    ''' </summary>
    Private Sub prt_PrintPage_por_GRUPO(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim margin_le As Boolean = True
        Dim txtInvoice As Single
        Dim y As Single
        y = e.MarginBounds.Top
        txtInvoice = e.MarginBounds.Left
        Dim prFont As New Font("Arial", 8, FontStyle.Regular)
        Dim pequ As New Font("Arial", 6, FontStyle.Regular)
        Dim fuente As String

        Dim ticket As String
        ' The ticket id on the header is the TPV number and the ticket number joined by a dash;
        ' TPV 3 and ticket 45 give "3-45".
        ticket = Ntpv.Text + "-" + Nticket.Text
        Dim ypos As Integer
        Dim scale As Integer
        Dim neto_total As Double
        Dim sum_dto As Double

        Dim e_col_1 As Integer
        Dim e_col_2 As Integer
        Dim e_col_cab As Integer
        Dim eTipoDeCódigo As BarCode128.eTipoDeCódigo128


        ' scale is the paper width assumed when centring the logo: 200 units for 58 mm printers
        ' and 270 for the wider ones.
        If My.Settings.impr_58mm = True Then ' si es impresora de 58mm
            scale = 200
        Else
            scale = 270

        End If

        ' The logo block runs only when impri_image holds "1". The PictureBox3 image is stretched
        ' to a fixed box 10 units from the top, so its own width and height do not change where or
        ' how large it lands.
        If impri_image.Text = "1" Then
            Dim imageWidth As Integer = Me.PictureBox3.Image.Width
            Dim imageHeight As Integer = Me.PictureBox3.Image.Height

            'A continuación, calculamos las coordenadas en las que centrar
            'la imagen. Restamos el ancho de la imagen, de la de la pág. para
            'determinar el espacio libre; lo dividimos entre 2 , para compartirlo
            '50/50, y así determinar la coordenada x.

            'aquí es donde se enganchan los pixels correctos para marcar los
            'márgenes de la izquierda y la derecha.

            'Los números en las coordenadas x e y, simplemente marcan el margen
            ' superior e izquierdo. Como queremos centrarla horizontalmente, basta
            'con calcular la coordenadas x

            If impri_image_200.Text <> "1" Then
                ' Centring uses the width the logo is drawn at, 100 (or 200). On 270-wide paper a
                ' 100-wide logo gives 85.
                Dim localizacionX As Integer = (scale - 100) / 2
                e.Graphics.DrawImage(Me.PictureBox3.Image, localizacionX, 10, 100, 100)
            Else
                ' The double-width logo is centred the same way. On 58 mm paper (200 - 200) / 2
                ' gives x 0, and on the wider paper (270 - 200) / 2 gives 35.
                Dim localizacionX As Integer = (scale - 200) / 2
                e.Graphics.DrawImage(Me.PictureBox3.Image, localizacionX, 10, 200, 100)
            End If


            ' The text starts below the 100 units the logo is drawn at, plus 20.
            ypos = 100 + 20
        Else

            ' Without a logo the header starts only 10 units from the top of the page.
            ypos = 10

        End If
        ' txtHeight is measured from the 8 pt body font on this printer's Graphics. The header
        ' itself still steps down by fixed amounts of 15, not by this height.
        Dim txtHeight As Single = prFont.GetHeight(e.Graphics)
        ' tamArial (bold 9 pt) is used for the shop name, order number, total, payment and change
        ' lines. pequeno (5 pt) is used for the two small footer lines.
        Dim tamArial As New Drawing.Font("Arial", 9, FontStyle.Bold)
        Dim pequeno As New Drawing.Font("Arial", 5, FontStyle.Regular)
        ' The shop name from nempresa is the first line under the logo, at x 10.
        e.Graphics.DrawString(nempresa.Text, tamArial, Brushes.Black, 10, ypos)
        y = y + tamArial.GetHeight(e.Graphics)
        ypos = ypos + 15
        ' The order line appears only when impr_num_ped is on.
        If My.Settings.impr_num_ped = True Then
            e.Graphics.DrawString("Comanda: " + ped_n.Text, tamArial, Brushes.Black, 10, ypos)

        End If
        ' This 15-unit step sits outside the If above, so the header keeps the same height whether
        ' or not the order number is printed.
        ypos = ypos + 15
        y = y + txtHeight

        ' idioma picks the header language. "1" and any value not listed print labels held in
        ' My.Settings, "2" prints French literals and "3" prints English ones. All four branches
        ' draw the same order of lines: shop and TPV, date and time, ticket id, tax id, address,
        ' city, phone, vendor and customer.
        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString(Form1.Local.Text + " - " + My.Settings.TP_tpv_n + " " + Ntpv.Text, prFont, Brushes.Black, 10, ypos)
                ypos = ypos + 15
                y = y + txtHeight
                ' Now.ToString prints the current date and time in the machine culture's format.
                e.Graphics.DrawString(Now.ToString, prFont, Brushes.Black, 10, ypos)
                ypos = ypos + 15
                ' The ticket label comes from opciones.txt_ticket, so the text can be changed
                ' without touching this code.
                e.Graphics.DrawString(opciones.txt_ticket.Text + " " + ticket, prFont, Brushes.Black, 10, ypos)
                ypos = ypos + 15
                y = y + txtHeight
                e.Graphics.DrawString(My.Settings.TP_NIF + "  " + nif.Text, prFont, Brushes.Black, 10, ypos)
                ypos = ypos + 15
                y = y + txtHeight
                e.Graphics.DrawString(direccion.Text, prFont, Brushes.Black, 10, ypos)
                ypos = ypos + 15
                y = y + txtHeight
                e.Graphics.DrawString(ciudad.Text, prFont, Brushes.Black, 10, ypos)
                ypos = ypos + 15
                y = y + txtHeight
                e.Graphics.DrawString(My.Settings.TP_Telefono + " " + telefono.Text, prFont, Brushes.Black, 10, ypos)
                ypos = ypos + 15
                y = y + txtHeight
                e.Graphics.DrawString(My.Settings.TP_le_atendio + " " + Nvend.Text, prFont, Brushes.Black, 10, ypos)
                ypos = ypos + 15
                ' The cash-sale test compares ncli with a fixed placeholder for each language:
                ' "Ninguno" here and in the default branch, "Aucun" for "2" and "None" for "3". A
                ' customer whose name is exactly that text prints as the cash customer.
                If ncli.Text = "Ninguno" Then
                    e.Graphics.DrawString(My.Settings.TP_cliente + ": " + My.Settings.TP_contado, prFont, Brushes.Black, 10, ypos)

                Else
                    e.Graphics.DrawString(My.Settings.TP_cliente + ": " + ncli.Text + " " + APEL_CLI.Text, prFont, Brushes.Black, 10, ypos)
                    ' The customer's address, town and phone print only for a named customer and
                    ' only when impr_direc_tel is on. Each adds 15 units before it, which leaves
                    ' ypos on the phone line.
                    If My.Settings.impr_direc_tel = True Then
                        ypos = ypos + 15
                        e.Graphics.DrawString(direc_Cli.Text, prFont, Brushes.Black, 10, ypos)
                        ypos = ypos + 15

                        e.Graphics.DrawString(municipio_cli.Text, prFont, Brushes.Black, 10, ypos)
                        ypos = ypos + 15
                        e.Graphics.DrawString(telefono_cli.Text, prFont, Brushes.Black, 10, ypos)

                    End If
                End If
                ' A comedor value of "0" skips the dining room and table line. Any other value
                ' adds it 15 units lower.
                If comedor.Text <> "0" Then
                    ypos = ypos + 15
                    e.Graphics.DrawString("Comedor: " + comedor.Text + " | Mesa: " + nmesa.Text, prFont, Brushes.Black, 10, ypos)
                End If

            ' The French branch has no customer address lines and uses fixed label text instead of
            ' the settings strings.
            Case "2"
                e.Graphics.DrawString(Form1.Local.Text + " - POS: " + Ntpv.Text, prFont, Brushes.Black, 10, ypos)
                ypos = ypos + 15
                y = y + txtHeight
                e.Graphics.DrawString(Now.ToString, prFont, Brushes.Black, 10, ypos)
                ypos = ypos + 15
                e.Graphics.DrawString("Numéro de billet: " + ticket, prFont, Brushes.Black, 10, ypos)
                ypos = ypos + 15
                y = y + txtHeight
                e.Graphics.DrawString("Document d'identité: " + nif.Text, prFont, Brushes.Black, 10, ypos)
                ypos = ypos + 15
                y = y + txtHeight
                e.Graphics.DrawString(direccion.Text, prFont, Brushes.Black, 10, ypos)
                ypos = ypos + 15
                y = y + txtHeight
                e.Graphics.DrawString(ciudad.Text, prFont, Brushes.Black, 10, ypos)
                ypos = ypos + 15
                y = y + txtHeight
                e.Graphics.DrawString("Téléphone: " + telefono.Text, prFont, Brushes.Black, 10, ypos)
                ypos = ypos + 15
                y = y + txtHeight
                e.Graphics.DrawString("Vendeur: " + Nvend.Text, prFont, Brushes.Black, 10, ypos)
                ypos = ypos + 15
                If ncli.Text = "Aucun" Then
                    e.Graphics.DrawString("Client: Cash", prFont, Brushes.Black, 10, ypos)
                Else
                    e.Graphics.DrawString("Client: " + ncli.Text + " " + APEL_CLI.Text, prFont, Brushes.Black, 10, ypos)

                End If
                If comedor.Text <> "0" Then
                    ypos = ypos + 15
                    e.Graphics.DrawString("Comedor: " + comedor.Text + " | Mesa: " + nmesa.Text, prFont, Brushes.Black, 10, ypos)
                End If
            ' The English branch follows the French layout, with no customer address lines.
            Case "3"
                e.Graphics.DrawString(Form1.Local.Text + "- POS No." + Ntpv.Text, prFont, Brushes.Black, 10, ypos)
                ypos = ypos + 15
                y = y + txtHeight
                e.Graphics.DrawString(Now.ToString, prFont, Brushes.Black, 10, ypos)
                ypos = ypos + 15
                e.Graphics.DrawString("Ticket Number:" + ticket, prFont, Brushes.Black, 10, ypos)
                ypos = ypos + 15
                y = y + txtHeight
                e.Graphics.DrawString("Identify Card" + nif.Text, prFont, Brushes.Black, 10, ypos)
                ypos = ypos + 15
                y = y + txtHeight
                e.Graphics.DrawString(direccion.Text, prFont, Brushes.Black, 10, ypos)
                ypos = ypos + 15
                y = y + txtHeight
                e.Graphics.DrawString(ciudad.Text, prFont, Brushes.Black, 10, ypos)
                ypos = ypos + 15
                y = y + txtHeight
                e.Graphics.DrawString("Phone:" + telefono.Text, prFont, Brushes.Black, 10, ypos)
                ypos = ypos + 15
                y = y + txtHeight
                e.Graphics.DrawString("Vendor:" + Nvend.Text, prFont, Brushes.Black, 10, ypos)
                ypos = ypos + 15
                If ncli.Text = "None" Then
                    e.Graphics.DrawString("Client: Cash", prFont, Brushes.Black, 10, ypos)

                Else
                    e.Graphics.DrawString("Client:" + ncli.Text + " " + APEL_CLI.Text, prFont, Brushes.Black, 10, ypos)

                End If
                If comedor.Text <> "0" Then
                    ypos = ypos + 15
                    e.Graphics.DrawString("Comedor: " + comedor.Text + " | Mesa: " + nmesa.Text, prFont, Brushes.Black, 10, ypos)
                End If
            ' The default branch repeats branch "1" line for line.
            Case Else
                e.Graphics.DrawString(Form1.Local.Text + " - " + My.Settings.TP_tpv_n + " " + Ntpv.Text, prFont, Brushes.Black, 10, ypos)
                ypos = ypos + 15
                y = y + txtHeight
                e.Graphics.DrawString(Now.ToString, prFont, Brushes.Black, 10, ypos)
                ypos = ypos + 15
                e.Graphics.DrawString(opciones.txt_ticket.Text + " " + ticket, prFont, Brushes.Black, 10, ypos)
                ypos = ypos + 15
                y = y + txtHeight
                e.Graphics.DrawString(My.Settings.TP_NIF + "  " + nif.Text, prFont, Brushes.Black, 10, ypos)
                ypos = ypos + 15
                y = y + txtHeight
                e.Graphics.DrawString(direccion.Text, prFont, Brushes.Black, 10, ypos)
                ypos = ypos + 15
                y = y + txtHeight
                e.Graphics.DrawString(ciudad.Text, prFont, Brushes.Black, 10, ypos)
                ypos = ypos + 15
                y = y + txtHeight
                e.Graphics.DrawString(My.Settings.TP_Telefono + " " + telefono.Text, prFont, Brushes.Black, 10, ypos)
                ypos = ypos + 15
                y = y + txtHeight
                e.Graphics.DrawString(My.Settings.TP_le_atendio + " " + Nvend.Text, prFont, Brushes.Black, 10, ypos)
                ypos = ypos + 15
                If ncli.Text = "Ninguno" Then
                    e.Graphics.DrawString(My.Settings.TP_cliente + ": " + My.Settings.TP_contado, prFont, Brushes.Black, 10, ypos)
                Else
                    e.Graphics.DrawString(My.Settings.TP_cliente + ": " + ncli.Text + " " + APEL_CLI.Text, prFont, Brushes.Black, 10, ypos)
                    If My.Settings.impr_direc_tel = True Then
                        ypos = ypos + 15
                        e.Graphics.DrawString(direc_Cli.Text, prFont, Brushes.Black, 10, ypos)
                        ypos = ypos + 15

                        e.Graphics.DrawString(municipio_cli.Text, prFont, Brushes.Black, 10, ypos)
                        ypos = ypos + 15
                        e.Graphics.DrawString(telefono_cli.Text, prFont, Brushes.Black, 10, ypos)

                    End If
                End If
                If comedor.Text <> "0" Then
                    ypos = ypos + 15
                    e.Graphics.DrawString("Comedor: " + comedor.Text + " | Mesa: " + nmesa.Text, prFont, Brushes.Black, 10, ypos)
                End If


        End Select

        '###########################################################################################
        '###########################################################################################

        ypos = ypos + 35
        y = y + txtHeight
        ' Column headers. The article label goes at x 10, and the quantity and amount labels go at
        ' e_col_1 and e_col_cab. Non-enriched tickets put them at 250 and 330 (210 and 270 on 58
        ' mm). Enriched ones put them at 175 and 210 (110 and 155 on 58 mm).
        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString(My.Settings.TP_Articulo, prFont, Brushes.Black, 10, ypos)
                Select Case My.Settings.impr_ticket_enri ' para cambiar los espacios en los ticket en funcion de la impresora .. y si es enriquecido o no
                    Case False
                        If My.Settings.impr_58mm = True Then
                            e_col_1 = 210
                            e_col_cab = 270
                        Else
                            e_col_1 = 250
                            e_col_cab = 330
                        End If

                        e.Graphics.DrawString(My.Settings.TP_cant, prFont, Brushes.Black, e_col_1, ypos)
                        e.Graphics.DrawString(My.Settings.TP_importe, prFont, Brushes.Black, e_col_cab, ypos)
                        ' In the non-enriched layout the rule runs through the header row itself,
                        ' from x 5 to 160, and ypos is not advanced. The enriched layout first
                        ' moves down 15 and then draws a longer rule to x 270.
                        e.Graphics.DrawLine(Pens.Black, 5, ypos, 160, ypos)
                    Case True
                        If My.Settings.impr_58mm = True Then
                            e_col_1 = 110
                            e_col_cab = 155
                        Else
                            e_col_1 = 175
                            e_col_cab = 210

                        End If

                        e.Graphics.DrawString(My.Settings.TP_cant, prFont, Brushes.Black, e_col_1, ypos)
                        e.Graphics.DrawString(My.Settings.TP_importe, prFont, Brushes.Black, e_col_cab, ypos)
                        ' The enriched header gets its own row before the rule, so the lines start
                        ' 15 units lower than in the non-enriched layout.
                        ypos = ypos + 15
                        e.Graphics.DrawLine(Pens.Black, 5, ypos, 270, ypos)
                End Select
            Case "2"
                e.Graphics.DrawString("Produit", prFont, Brushes.Black, 10, ypos)
                Select Case My.Settings.impr_ticket_enri ' para cambiar los espacios en los ticket en funcion de la impresora .. y si es enriquecido o no
                    Case False
                        If My.Settings.impr_58mm = True Then
                            e_col_1 = 210
                            e_col_cab = 270
                        Else
                            e_col_1 = 250
                            e_col_cab = 330
                        End If

                        e.Graphics.DrawString("Quantité", prFont, Brushes.Black, e_col_1, ypos)
                        e.Graphics.DrawString("Montant", prFont, Brushes.Black, e_col_cab, ypos)
                        e.Graphics.DrawLine(Pens.Black, 5, ypos, 160, ypos)
                    Case True
                        If My.Settings.impr_58mm = True Then
                            e_col_1 = 110
                            e_col_cab = 155
                        Else
                            e_col_1 = 175
                            e_col_cab = 210

                        End If

                        e.Graphics.DrawString("Quantité", prFont, Brushes.Black, e_col_1, ypos)
                        e.Graphics.DrawString("Montant", prFont, Brushes.Black, e_col_cab, ypos)
                        ypos = ypos + 15
                        e.Graphics.DrawLine(Pens.Black, 5, ypos, 270, ypos)
                End Select
            Case "3"
                e.Graphics.DrawString("Item", prFont, Brushes.Black, 10, ypos)
                Select Case My.Settings.impr_ticket_enri ' para cambiar los espacios en los ticket en funcion de la impresora .. y si es enriquecido o no
                    Case False
                        If My.Settings.impr_58mm = True Then
                            e_col_1 = 210
                            e_col_cab = 270
                        Else
                            e_col_1 = 250
                            e_col_cab = 330
                        End If

                        e.Graphics.DrawString("Qty", prFont, Brushes.Black, e_col_1, ypos)
                        e.Graphics.DrawString("Amount", prFont, Brushes.Black, e_col_cab, ypos)
                        e.Graphics.DrawLine(Pens.Black, 5, ypos, 160, ypos)
                    Case True
                        If My.Settings.impr_58mm = True Then
                            e_col_1 = 110
                            e_col_cab = 155
                        Else
                            e_col_1 = 175
                            e_col_cab = 210

                        End If

                        e.Graphics.DrawString("Qty", prFont, Brushes.Black, e_col_1, ypos)
                        e.Graphics.DrawString("Amount", prFont, Brushes.Black, e_col_cab, ypos)
                        ypos = ypos + 15
                        e.Graphics.DrawLine(Pens.Black, 5, ypos, 270, ypos)
                End Select

            Case Else
                e.Graphics.DrawString(My.Settings.TP_Articulo, prFont, Brushes.Black, 10, ypos)
                Select Case My.Settings.impr_ticket_enri ' para cambiar los espacios en los ticket en funcion de la impresora .. y si es enriquecido o no
                    Case False
                        If My.Settings.impr_58mm = True Then
                            e_col_1 = 210
                            e_col_cab = 270
                        Else
                            e_col_1 = 250
                            e_col_cab = 330
                        End If


                        e.Graphics.DrawString(My.Settings.TP_cant, prFont, Brushes.Black, e_col_1, ypos)
                        e.Graphics.DrawString(My.Settings.TP_importe, prFont, Brushes.Black, e_col_cab, ypos)
                        e.Graphics.DrawLine(Pens.Black, 5, ypos, 160, ypos)
                    Case True
                        If My.Settings.impr_58mm = True Then
                            e_col_1 = 110
                            e_col_cab = 155
                        Else
                            e_col_1 = 175
                            e_col_cab = 210

                        End If

                        e.Graphics.DrawString(My.Settings.TP_cant, prFont, Brushes.Black, e_col_1, ypos)
                        e.Graphics.DrawString(My.Settings.TP_importe, prFont, Brushes.Black, e_col_cab, ypos)
                        ypos = ypos + 15
                        e.Graphics.DrawLine(Pens.Black, 5, ypos, 270, ypos)
                End Select

        End Select

        ypos = ypos + 15 ' para dejar un renglon de hueco

        ''''''''''''''''''' conecta para coger los articulos que han pasado por linea
        fuente = Format(Now.Date, "yyyy/MM/dd")


        Dim server As String
        ' Form1.conn picks tabla2, and both listed values give the same name.
        server = Form1.conn.Text


        Dim tabla2 As String

        Select Case server
            Case "1" ''conn1   
                tabla2 = "L_TICKETS_APAR"
            Case "2" '''conn2
                tabla2 = "L_TICKETS_APAR"
        End Select

        ' cmd reads the groups over dbCon2, while cmdLinea_p_Grupos reads the lines over a second
        ' connection. A MySQL connection allows only one open data reader at a time, and the GRUPO
        ' reader stays open for the whole loop, so the lines need their own connection.
        Dim cmd As New MySqlCommand
        Dim cmdLinea As New MySqlCommand
        Dim cmdLinea_p_Grupos As New MySqlCommand
        ' linea_ret keeps the highest whole-number line discount percentage seen. It stays 0 when
        ' no line has a discount, and that later decides whether the line-discount summary prints.
        Dim linea_ret As Integer

        ' dbCon2 is closed before it is opened, so a connection left open by an earlier call does
        ' not make Open fail.
        If Form1.dbCon2 IsNot Nothing Then
            Form1.dbCon2.Close()
        End If

        Form1.dbCon2.Open()
        cmd.Connection = Form1.dbCon2
        ' Every GRUPO row is visited in the order the server returns them. A group prints nothing
        ' unless the ticket has lines in it.
        cmd.CommandText = "SELECT * FROM GRUPO"
        cmd.CommandType = CommandType.Text
        Dim linea_C As IDataReader
        ' This reader stays open until every group has been processed and is closed only after the
        ' loop.
        linea_C = cmd.ExecuteReader()
        Do While linea_C.Read

            Try
                Try


                    ' Line rows are read over dbCon6 when three things hold: Form1.server is none
                    ' of the three listed spellings of localhost, op_line is "1", and server2 is
                    ' set. Otherwise they are read over dbCon. Because And is used, every
                    ' condition is checked.
                    If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                        If Form1.dbCon6 IsNot Nothing Then
                            ' The chosen connection is closed and reopened for every group, so
                            ' each group's query starts on a freshly opened connection.
                            Form1.dbCon6.Close()
                        End If
                        Form1.dbCon6.Open()

                        cmdLinea_p_Grupos.Connection = Form1.dbCon6

                    Else

                        If Form1.dbCon IsNot Nothing Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()

                        cmdLinea_p_Grupos.Connection = Form1.dbCon

                    End If

                Catch ex As Exception

                    ' The inner Catch takes any exception raised while opening and calls
                    ' Form1.Conexion. The outer MySqlException handler therefore sees only errors
                    ' thrown by Form1.Conexion itself.
                    Form1.Conexion()

                End Try

            Catch ex As MySql.Data.MySqlClient.MySqlException
                MsgBox(ex.Message.ToString)
                Form1.insertar_notificacion(" Error " + ex.Message.ToString)
                Form1.gestion_de_error(ex.Message.ToString)
            End Try

            Dim tablaln As String
            ' Lines live in a temporary table per ticket, named from the TPV, session and ticket
            ' numbers; TPV 3, session 12 and ticket 45 give temp_linea_3_12_45. A table name
            ' cannot be a command parameter, so it is built into the text, and only the group id
            ' goes through @grupo.
            tablaln = "temp_linea_" + Ntpv.Text + "_" + Nsesion.Text + "_" + Nticket.Text
            ' ORDER BY id DESC lists the most recently added lines of each group first.
            cmdLinea_p_Grupos.CommandText = "SELECT * FROM " + tablaln + " where GRUPO=@grupo ORDER BY id DESC"
            ' The same command object is reused for every group, so its parameters are cleared
            ' first; adding @grupo again without clearing would leave two parameters of that name.
            cmdLinea_p_Grupos.Parameters.Clear()
            cmdLinea_p_Grupos.Parameters.AddWithValue("@grupo", CStr(linea_C.Item("id")))
            cmdLinea_p_Grupos.CommandType = CommandType.Text
            ' pin_cab is reset for each group, so the group's heading (cut to 29 characters) and
            ' the rule under it are drawn once, just before the first line of that group.
            Dim pin_cab As Boolean = False
            Try
            Catch ex As MySql.Data.MySqlClient.MySqlException
                MsgBox(ex.Message.ToString)
                Form1.insertar_notificacion(" Error " + ex.Message.ToString)
                Form1.gestion_de_error(ex.Message.ToString)
            End Try
            Dim linea_r As IDataReader = cmdLinea_p_Grupos.ExecuteReader()
            Do While linea_r.Read


                If pin_cab = False Then
                    e.Graphics.DrawString(Mid(linea_C.Item("descripcion"), 1, 29), prFont, Brushes.Black, 10, ypos)
                    ypos = ypos + 15
                    e.Graphics.DrawLine(Pens.Black, 5, ypos, 160, ypos)
                    ypos = ypos + 10
                    pin_cab = True
                End If

                ' An empty CANT marks a line printed with an arrow prefix in the usual position.
                ' Codes that start with "I-" get the same prefix drawn 2 units further right.
                ' Prefixed text is cut at 26 characters, three of them the arrow, which leaves 23
                ' for the article name against 29 on ordinary lines.
                If linea_r.Item("CANT") = "" Then
                    e.Graphics.DrawString(Mid("-> " & linea_r.Item("articulo"), 1, 26), prFont, Brushes.Black, 10, ypos)
                ElseIf Mid(linea_r.Item("Cod_Articulo"), 1, 2) = "I-" Then
                    e.Graphics.DrawString(Mid("-> " & linea_r.Item("articulo"), 1, 26), prFont, Brushes.Black, 12, ypos)

                Else
                    e.Graphics.DrawString(Mid(linea_r.Item("articulo"), 1, 29), prFont, Brushes.Black, 10, ypos)

                End If

                ' The quantity is drawn left-aligned from a fixed x. That is 270 (230 on 58 mm) in
                ' the non-enriched layout and 175 (150 on 58 mm) in the enriched one.
                Select Case My.Settings.impr_ticket_enri ' para cambiar los espacios en los ticket en funcion de la impresora .. y si es enriquecido o no
                    Case False
                        If My.Settings.impr_58mm = True Then
                            e_col_1 = 230
                        Else
                            e_col_1 = 270

                        End If


                        e.Graphics.DrawString(linea_r.Item("cant"), prFont, Brushes.Black, e_col_1, ypos)
                    Case True
                        If My.Settings.impr_58mm = True Then
                            e_col_1 = 150
                        Else
                            e_col_1 = 175

                        End If


                        e.Graphics.DrawString(linea_r.Item("cant"), prFont, Brushes.Black, e_col_1, ypos)
                End Select


                ' The amount is also drawn left-aligned, so its start x steps left as its text
                ' grows, which keeps right edges roughly lined up. In the non-enriched layout
                ' "12,50" (5 characters) starts at 349 and "125,00" at 342; enriched, they start
                ' at 219 and 212. A length not in the table (2, 3 or more than 8) leaves e_col_2
                ' as it was.
                Select Case My.Settings.impr_ticket_enri ' para cambiar los espacios en los ticket en funcion de la impresora .. y si es enriquecido o no
                    Case False
                        Select Case Len(linea_r.Item("Importe"))
                            Case 1
                                e_col_2 = 355
                            Case 4
                                e_col_2 = 355
                            Case 5
                                e_col_2 = 349
                            Case 6
                                e_col_2 = 342
                            Case 7
                                e_col_2 = 335
                            Case 8
                                e_col_2 = 330
                        End Select

                    Case True
                        Select Case Len(linea_r.Item("Importe"))
                            Case 1
                                e_col_2 = 255
                            Case 4
                                e_col_2 = 225
                            Case 5
                                e_col_2 = 219
                            Case 6
                                e_col_2 = 212
                            Case 7
                                e_col_2 = 205
                            Case 8
                                e_col_2 = 200
                        End Select
                End Select
                ' On 58 mm printers the amount moves 65 units further left than either table
                ' gives, so 349 becomes 284 and 219 becomes 154.
                If My.Settings.impr_58mm = True Then
                    e_col_2 = e_col_2 - 65

                End If
                e.Graphics.DrawString(linea_r.Item("Importe"), prFont, Brushes.Black, e_col_2, ypos)

                ' For a discounted line, the undiscounted amount goes into neto_total and the
                ' difference goes into sum_dto. With imp_sin_dto 10, importe 8 and dto_linea 20,
                ' neto_total gains 10, sum_dto gains 2, and linea_ret rises to 20 if it was lower.
                ' A line without a discount adds importe to neto_total, so neto_total ends as the
                ' total before line discounts.
                If linea_r.Item("dto_linea") <> "0" Then ' si el articulo tiene dto de linea
                    ' Int drops any fraction, so a 12.5 line discount counts as 12 in linea_ret.
                    If Int(linea_r.Item("dto_linea")) > linea_ret Then
                        linea_ret = Int(linea_r.Item("dto_linea"))
                    End If
                    Dim resta_d As Double
                    resta_d = CDbl(linea_r.Item("imp_sin_dto")) - CDbl(linea_r.Item("importe"))
                    sum_dto = sum_dto + resta_d
                    resta_d = 0
                    neto_total = neto_total + CDbl(linea_r.Item("imp_sin_dto"))
                Else
                    neto_total = neto_total + CDbl(linea_r.Item("importe")) ' si es el mismo imoprte que el real
                End If

                ypos = ypos + 15
                ' A nonzero tag_Serie prints the serial number in brackets on its own line under
                ' the article, which takes another 15 units.
                If linea_r.Item("tag_Serie") <> 0 Then 'si el articulo lleva n de serie ponerlo justo debajo para que aparezca en la devolucion de articulos
                    e.Graphics.DrawString("[" & linea_r.Item("tag_serie") & "]", prFont, Brushes.Black, 10, ypos)
                    ypos = ypos + 15

                End If
            Loop

            ' The line reader is closed before its connection. The next group can then reset the
            ' command text and parameters and reopen the connection, and any error while closing
            ' the connection is swallowed.
            linea_r.Close()

            Try

                If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                    Form1.dbCon6.Close()
                Else
                    Form1.dbCon.Close()

                End If

            Catch ex As Exception


            End Try

        Loop



        ' After all groups, the GRUPO reader is closed first and then dbCon2.
        linea_C.Close()
        Form1.dbCon2.Close()

        '#############################################


        ypos = ypos + 15 ' para dejar un renglon de hueco

        ' When the form's dto is greater than ndto and ndto is not "0", ndto.Text is overwritten
        ' with dto.Text. The printed percentage then becomes the larger one, and the control keeps
        ' the new value after printing. Both texts must parse as numbers or CDbl throws.
        If CDbl(dto.Text) > CDbl(ndto.Text) _
            And ndto.Text <> "0" Then ' para calcular si hay linea_ret y si el importe con linea_ret es mayor que el de cabecera
            ndto.Text = dto.Text
        End If
        ' The header-discount block prints only when ndto is not "0". It shows the undiscounted
        ' amount imp_sdto, the percentage and the amount saved, then leaves a 25-unit gap.
        If ndto.Text <> "0" Then
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString(My.Settings.TP_importe_sin_descuento + ": " + imp_sdto.Text + " " + Form1.simbolo_moneda.Text, prFont, Brushes.Black, 10, ypos)
                    ypos = ypos + 15
                    e.Graphics.DrawString(My.Settings.TP_dto + ": " + ndto.Text + " %", prFont, Brushes.Black, 10, ypos)
                    ypos = ypos + 15
                Case "2"
                    e.Graphics.DrawString("Montant sans appliquer Rabais: " + imp_sdto.Text + " " + Form1.simbolo_moneda.Text, prFont, Brushes.Black, 10, ypos)
                    ypos = ypos + 15
                    e.Graphics.DrawString("Rabais: " + ndto.Text + " %", prFont, Brushes.Black, 10, ypos)
                    ypos = ypos + 15
                Case "3"
                    e.Graphics.DrawString("Without Discount Amount: " + imp_sdto.Text & Form1.simbolo_moneda.Text, prFont, Brushes.Black, 10, ypos)
                    ypos = ypos + 15
                    e.Graphics.DrawString("Discount: " + ndto.Text + " %", prFont, Brushes.Black, 10, ypos)
                    ypos = ypos + 15
                Case Else
                    e.Graphics.DrawString(My.Settings.TP_importe_sin_descuento + ": " + imp_sdto.Text + " " + Form1.simbolo_moneda.Text, prFont, Brushes.Black, 10, ypos)
                    ypos = ypos + 15
                    e.Graphics.DrawString(My.Settings.TP_dto + ": " + ndto.Text + " %", prFont, Brushes.Black, 10, ypos)
                    ypos = ypos + 15


            End Select

            Dim cadena As String ' para calcular el total de lo ahorrado en los descuentos
            ' The saved amount is the undiscounted amount imp_sdto minus total. It is turned into
            ' text in the current culture before padding.
            cadena = CStr(CDbl(imp_sdto.Text) - CDbl(total.Text))
            Dim cont As Integer = 0
            Dim dec As Integer
            Dim n_tot As Integer
            Dim letra As String
            Dim pin_c As Boolean ' para la cpoma a la hora de calcular el aprrte de decimales
            Dim cadenaxxx As String
            n_tot = Len(Int(cadena))
            ' The loop scans cadena one character at a time. From the first comma on it counts
            ' every non-blank character, the comma included. When the comma is inside the scanned
            ' range, cont 2 means one decimal, so "2,5" becomes "2,50". cont 1 means a bare comma,
            ' which gets "00". cont 0, with no comma found, appends ",00".
            For dec = 1 To n_tot

                letra = Mid(cadena, dec, 1)

                If letra = "," Or pin_c = True Then
                    If letra <> "" And letra <> " " Then
                        cont = cont + 1
                        pin_c = True
                        cadenaxxx = cadenaxxx + letra
                    End If

                End If
            Next

            If cont = 2 Then
                cadena = cadena + "0"
            End If

            If cont = 1 Then
                cadena = cadena + "00"
            End If
            If cont = 0 Then
                cadena = cadena + ",00"
            End If
            Select Case My.Settings.idioma
                Case "1"
                    ' The padded text is parsed again with CDbl and rounded to two places, so the
                    ' printed figure is the Double's own text. Under a culture that uses the
                    ' comma, "2,50" prints as 2,5.
                    e.Graphics.DrawString(My.Settings.TP_importe_Ahorrado + " " & Math.Round(CDbl(cadena), 2) & " " + Form1.simbolo_moneda.Text, prFont, Brushes.Black, 10, ypos)
                Case "2"
                    e.Graphics.DrawString("Montant épargné: " & Math.Round(CDbl(cadena), 2) & " " + Form1.simbolo_moneda.Text, prFont, Brushes.Black, 10, ypos)
                Case "3"
                    e.Graphics.DrawString("Amount Saved: " & Math.Round(CDbl(cadena), 2) & " " + Form1.simbolo_moneda.Text, prFont, Brushes.Black, 10, ypos)
                Case Else
                    e.Graphics.DrawString(My.Settings.TP_importe_Ahorrado + " " & Math.Round(CDbl(cadena), 2) & " " + Form1.simbolo_moneda.Text, prFont, Brushes.Black, 10, ypos)
            End Select

            ' The 25-unit step leaves a blank gap between this block and the next.
            ypos = ypos + 25

        End If
        ' IMPRESION DE LINEAS'''''''''''''''''''''''''''
        If linea_ret <> 0 Then
            ' The line-discount summary prints when any line had a discount. It shows a heading,
            ' the highest percentage from linea_ret, then the total saved on lines (sum_dto) and
            ' the amount before line discounts (neto_total).
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString(My.Settings.TP_dto_de_lineas, prFont, Brushes.Black, 10, ypos)
                    ypos = ypos + 15
                    e.Graphics.DrawString(My.Settings.TP_dto_maximo + ": " + CStr(linea_ret) + " %", prFont, Brushes.Black, 10, ypos)
                    ypos = ypos + 15
                Case "2"
                    e.Graphics.DrawString("   ----- > Rabais sur les lignes   < -----", prFont, Brushes.Black, 10, ypos)
                    ypos = ypos + 15
                    e.Graphics.DrawString("Rabais maximum: " + CStr(linea_ret) + " %", prFont, Brushes.Black, 10, ypos)
                    ypos = ypos + 15
                Case "3"
                    e.Graphics.DrawString("-----> Discounts Lines <-----", prFont, Brushes.Black, 10, ypos)
                    ypos = ypos + 15
                    e.Graphics.DrawString("Maximum Discount: " + CStr(linea_ret) + " %", prFont, Brushes.Black, 10, ypos)
                    ypos = ypos + 15
                Case Else
                    e.Graphics.DrawString(My.Settings.TP_dto_de_lineas, prFont, Brushes.Black, 10, ypos)
                    ypos = ypos + 15
                    e.Graphics.DrawString(My.Settings.TP_dto_maximo + ": " + CStr(linea_ret) + " %", prFont, Brushes.Black, 10, ypos)
                    ypos = ypos + 15

            End Select

            Dim cadena_f As String ' para calcular el total de lo ahorrado en los descuentos
            ' sum_dto is turned into text in the current culture and goes through the same comma
            ' padding as cadena above. It is then parsed and rounded again before printing.
            cadena_f = CStr(sum_dto)
            Dim cont_f As Integer = 0
            Dim dec_f As Integer
            Dim n_tot_f As Integer
            Dim letra_f As String
            Dim pin_c_f As Boolean
            Dim cadenaxxx_f As String
            n_tot_f = Len(Int(cadena_f))
            For dec_f = 1 To n_tot_f

                letra_f = Mid(cadena_f, dec_f, 1)

                If letra_f = "," Or pin_c_f = True Then
                    If letra_f <> "" And letra_f <> " " Then
                        cont_f = cont_f + 1
                        pin_c_f = True
                        cadenaxxx_f = cadenaxxx_f + letra_f
                    End If

                End If
            Next

            If cont_f = 2 Then
                cadena_f = cadena_f + "0"
            End If

            If cont_f = 1 Then
                cadena_f = cadena_f + "00"
            End If
            If cont_f = 0 Then
                cadena_f = cadena_f + ",00"
            End If

            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString(My.Settings.TP_importe_ahorrado_en_dto_linea + ": " & Math.Round(CDbl(cadena_f), 2) & " " + Form1.simbolo_moneda.Text, prFont, Brushes.Black, 10, ypos)
                    ypos = ypos + 15
                    ' neto_total is printed rounded to two places straight from the Double,
                    ' without padding.
                    e.Graphics.DrawString(My.Settings.TP_importe_sin_dto_de_lineas + ": " & Math.Round(CDbl(neto_total), 2) & " " + Form1.simbolo_moneda.Text, prFont, Brushes.Black, 10, ypos)
                Case "2"
                    e.Graphics.DrawString("Montant épargné en ligne discount: " & Math.Round(CDbl(cadena_f), 2) & " " + Form1.simbolo_moneda.Text, prFont, Brushes.Black, 10, ypos)
                    ypos = ypos + 15
                    e.Graphics.DrawString("Montant sans appliquer de rabais: " & Math.Round(CDbl(neto_total), 2) & " " + Form1.simbolo_moneda.Text, prFont, Brushes.Black, 10, ypos)
                Case "3"
                    e.Graphics.DrawString("Amount Saved on line discount:" & Math.Round(CDbl(cadena_f), 2) & " " + Form1.simbolo_moneda.Text, prFont, Brushes.Black, 10, ypos)
                    ypos = ypos + 15
                    e.Graphics.DrawString("No-line discount Amount:" & Math.Round(CDbl(neto_total), 2) & " " + Form1.simbolo_moneda.Text, prFont, Brushes.Black, 10, ypos)
                Case Else
                    e.Graphics.DrawString(My.Settings.TP_importe_ahorrado_en_dto_linea + ": " & Math.Round(CDbl(cadena_f), 2) & " " + Form1.simbolo_moneda.Text, prFont, Brushes.Black, 10, ypos)
                    ypos = ypos + 15
                    e.Graphics.DrawString(My.Settings.TP_importe_sin_dto_de_lineas + ": " & Math.Round(CDbl(neto_total), 2) & " " + Form1.simbolo_moneda.Text, prFont, Brushes.Black, 10, ypos)
            End Select

            ypos = ypos + 25

        End If

        ' When L_ID_USU_VIPIS holds an id, six lines of the customer's loyalty-programme details
        ' follow: the id, the name, the two balances before this purchase and what this purchase
        ' earned. A 25-unit gap comes after them.
        If L_ID_USU_VIPIS.Text <> "" Then
            e.Graphics.DrawString("Usuario MelroTro Nº: " + L_ID_USU_VIPIS.Text, prFont, Brushes.Black, 10, ypos)
            ypos = ypos + 15
            e.Graphics.DrawString(l_Nombre_Apellidos_VIPIS.Text, prFont, Brushes.Black, 10, ypos)
            ypos = ypos + 15
            e.Graphics.DrawString("Sus Vipis antes de esta compra: " + l_ant_vipis.Text, prFont, Brushes.Black, 10, ypos)
            ypos = ypos + 15
            e.Graphics.DrawString("Sus Cardis antes de esta compra: " + l_ant_cardis.Text, prFont, Brushes.Black, 10, ypos)
            ypos = ypos + 15
            e.Graphics.DrawString("Vipis obtenidos en esta compra: " + L_vipis.Text, prFont, Brushes.Black, 10, ypos)
            ypos = ypos + 15
            e.Graphics.DrawString("Cardis obtenidos en esta compra: " + l_cardis.Text, prFont, Brushes.Black, 10, ypos)
            ypos = ypos + 25
        End If
        Dim t_s As String ' saldo actual

        ' t_s is the customer balance scli plus scli_reg, formatted by Form1.poner_ceros_importes.
        ' Both fields must parse as numbers. The balance line is skipped only when this text is
        ' exactly "0,00".
        t_s = Form1.poner_ceros_importes(CDbl(scli.Text) + CDbl(scli_reg.Text))

        Select Case My.Settings.idioma
            Case "1"
                If t_s <> "0,00" Then
                    e.Graphics.DrawString(My.Settings.TP_saldo + " : " + t_s + " " + Form1.simbolo_moneda.Text, prFont, Brushes.Black, 10, ypos)
                    ypos = ypos + 20
                End If
                ' The points lines print only when usa_puntos is "1" and ncli is neither the
                ' language's no-customer placeholder nor "Contado" ("Cash" in the other two
                ' languages).
                If My.Settings.usa_puntos = "1" And ncli.Text <> "Ninguno" And ncli.Text <> "Contado" Then
                    e.Graphics.DrawString(My.Settings.TP_consiguio + " " + punto_ob.Text + " " + My.Settings.TP_puntos_con_la_compra_Actual, prFont, Brushes.Black, 10, ypos)
                    ypos = ypos + 15
                    e.Graphics.DrawString(My.Settings.TP_saldo_Actual + ": " + n_punt.Text + " " + My.Settings.TP_puntos, prFont, Brushes.Black, 10, ypos)
                    ypos = ypos + 20
                End If
            Case "2"
                If t_s <> "0,00" Then
                    e.Graphics.DrawString("Solde du compte: " + t_s + " " + Form1.simbolo_moneda.Text, prFont, Brushes.Black, 10, ypos)
                    ypos = ypos + 20
                End If
                If My.Settings.usa_puntos = "1" And ncli.Text <> "Aucun" And ncli.Text <> "Cash" Then
                    e.Graphics.DrawString(punto_ob.Text + " points avec votre achat aujourd'hui", prFont, Brushes.Black, 10, ypos)
                    ypos = ypos + 15
                    e.Graphics.DrawString("Solde du compte maintenant: " + n_punt.Text + " Points", prFont, Brushes.Black, 10, ypos)
                    ypos = ypos + 20
                End If

            Case "3"
                If t_s <> "0,00" Then
                    e.Graphics.DrawString("Balance: " + t_s + " " + Form1.simbolo_moneda.Text, prFont, Brushes.Black, 10, ypos)
                    ypos = ypos + 20
                End If
                If My.Settings.usa_puntos = "1" And ncli.Text <> "None" And ncli.Text <> "Cash" Then
                    e.Graphics.DrawString("GOT " + punto_ob.Text + " Points with your purchase now", prFont, Brushes.Black, 10, ypos)
                    ypos = ypos + 15
                    e.Graphics.DrawString("Current Balance:" + n_punt.Text + " Points", prFont, Brushes.Black, 10, ypos)
                    ypos = ypos + 20
                End If
            Case Else
                If t_s <> "0,00" Then
                    e.Graphics.DrawString(My.Settings.TP_saldo + " : " + t_s + " " + Form1.simbolo_moneda.Text, prFont, Brushes.Black, 10, ypos)
                    ypos = ypos + 20
                End If
                If My.Settings.usa_puntos = "1" And ncli.Text <> "Ninguno" And ncli.Text <> "Contado" Then
                    e.Graphics.DrawString(My.Settings.TP_consiguio + " " + punto_ob.Text + " " + My.Settings.TP_puntos_con_la_compra_Actual, prFont, Brushes.Black, 10, ypos)
                    ypos = ypos + 15
                    e.Graphics.DrawString(My.Settings.TP_saldo_Actual + ": " + n_punt.Text + " " + My.Settings.TP_puntos, prFont, Brushes.Black, 10, ypos)
                    ypos = ypos + 20
                End If
        End Select


        ' The total uses the same kind of length table as the lines but starts further left.
        ' "125,00" (6 characters) starts at 332 here against 342 for a line, or 197 enriched, and
        ' 65 less again on 58 mm.
        Select Case My.Settings.impr_ticket_enri ' para cambiar los espacios en los ticket en funcion de la impresora .. y si es enriquecido o no
            Case False
                Select Case Len(total.Text)
                    Case 4
                        e_col_2 = 345
                    Case 5
                        e_col_2 = 339
                    Case 6
                        e_col_2 = 332
                    Case 7
                        e_col_2 = 325
                    Case 8
                        e_col_2 = 320
                End Select

            Case True
                Select Case Len(total.Text)
                    Case 4
                        e_col_2 = 210
                    Case 5
                        e_col_2 = 204
                    Case 6
                        e_col_2 = 197
                    Case 7
                        e_col_2 = 190
                    Case 8
                        e_col_2 = 185
                End Select
        End Select
        If My.Settings.impr_58mm = True Then
            e_col_2 = e_col_2 - 65

        End If

        Select Case My.Settings.idioma
            Case "1"
                ' The total label and the total amount share one row, in the bold font, at x 10
                ' and e_col_2.
                e.Graphics.DrawString(My.Settings.TP_total_importe + ": ", tamArial, Brushes.Black, 10, ypos)
            Case "2"
                e.Graphics.DrawString("MONTANT TOTAL:", tamArial, Brushes.Black, 10, ypos)
            Case "3"
                e.Graphics.DrawString("TOTAL AMOUNT: ", tamArial, Brushes.Black, 10, ypos)
            Case Else
                e.Graphics.DrawString(My.Settings.TP_total_importe + ": ", tamArial, Brushes.Black, 10, ypos)
        End Select

        e.Graphics.DrawString(total.Text + " " + Form1.simbolo_moneda.Text, tamArial, Brushes.Black, e_col_2, ypos)
        ypos = ypos + 20


        ' A non-empty Cantidad means an amount handed over was recorded. In that case the handed
        ' amount, the payment method and the change print. Otherwise only the payment method line
        ' prints.
        If Cantidad.Text <> "" Then

            Dim cadena As String
            Dim longitud As Integer
            Dim cont As Integer = 0
            Dim pin_c As Boolean
            Dim cadenaxxx As String
            longitud = Len(Int(Cantidad.Text))
            For i = 1 To longitud

                cadena = Mid(Cantidad.Text, i, 1)

                If cadena = "," Or pin_c = True Then
                    If cadena <> "" And cadena <> " " Then
                        cont = cont + 1
                        pin_c = True
                        cadenaxxx = cadenaxxx + cadena
                    End If

                End If
            Next

            ' The padding writes back into Cantidad.Text itself, so the form shows "10,00" after
            ' printing a recorded "10". A value that already has two decimals counts 3 and is left
            ' as it is.
            If cont = 2 Then
                Cantidad.Text = Cantidad.Text + "0"
            End If

            If cont = 1 Then
                Cantidad.Text = Cantidad.Text + "00"
            End If
            If cont = 0 Then
                Cantidad.Text = Cantidad.Text + ",00"
            End If

            ' The handed amount is placed with the total's table, based on the padded length;
            ' "10,00" (5 characters) starts at 339, or 204 enriched.
            Select Case My.Settings.impr_ticket_enri ' para cambiar los espacios en los ticket en funcion de la impresora .. y si es enriquecido o no
                Case False
                    Select Case Len(Cantidad.Text)
                        Case 4
                            e_col_2 = 345
                        Case 5
                            e_col_2 = 339
                        Case 6
                            e_col_2 = 332
                        Case 7
                            e_col_2 = 325
                        Case 8
                            e_col_2 = 320
                    End Select

                Case True
                    Select Case Len(Cantidad.Text)
                        Case 4
                            e_col_2 = 210
                        Case 5
                            e_col_2 = 204
                        Case 6
                            e_col_2 = 197
                        Case 7
                            e_col_2 = 190
                        Case 8
                            e_col_2 = 185
                    End Select
            End Select
            If My.Settings.impr_58mm = True Then
                e_col_2 = e_col_2 - 65

            End If


            ' With one payment method the handed amount is Cantidad. With two, each method prints
            ' with its own amount: the first is metalico.impfp1 minus metalico.impp, the second is
            ' metalico.impfp2. Every language branch prints the same "Forma de Pago" text and the
            ' TP_importe_entregado label.
            Select Case My.Settings.idioma
                Case "1"
                    If formapago2.Text = "" Then
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado + ": ", tamArial, Brushes.Black, 10, ypos)
                        e.Graphics.DrawString(Cantidad.Text + " " + Form1.simbolo_moneda.Text, tamArial, Brushes.Black, e_col_2, ypos)
                        ypos = ypos + 15
                        e.Graphics.DrawString("Forma de Pago: " + formapago.Text, tamArial, Brushes.Black, 10, ypos)
                    Else

                        e.Graphics.DrawString("Forma de Pago: " + formapago.Text, tamArial, Brushes.Black, 10, ypos)
                        ypos = ypos + 15
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado + ": ", tamArial, Brushes.Black, 10, ypos)
                        ' With impfp1 20,00 and impp 2,50, the first amount shown is
                        ' poner_ceros_importes applied to 17,5.
                        e.Graphics.DrawString(Form1.poner_ceros_importes((CDbl(metalico.impfp1.Text) + (-CDbl(metalico.impp.Text)))) + " " + Form1.simbolo_moneda.Text, tamArial, Brushes.Black, e_col_2, ypos)
                        ypos = ypos + 15
                        e.Graphics.DrawString("Forma de Pago: " + formapago2.Text, tamArial, Brushes.Black, 10, ypos)
                        ypos = ypos + 15
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado + ": ", tamArial, Brushes.Black, 10, ypos)
                        e.Graphics.DrawString(metalico.impfp2.Text + " " + Form1.simbolo_moneda.Text, tamArial, Brushes.Black, e_col_2, ypos)
                        ypos = ypos + 15
                    End If
                Case "2"
                    If formapago2.Text = "" Then
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado + ": ", tamArial, Brushes.Black, 10, ypos)
                        e.Graphics.DrawString(Cantidad.Text + " " + Form1.simbolo_moneda.Text, tamArial, Brushes.Black, e_col_2, ypos)
                        ypos = ypos + 15
                        e.Graphics.DrawString("Forma de Pago: " + formapago.Text, tamArial, Brushes.Black, 10, ypos)
                    Else

                        e.Graphics.DrawString("Forma de Pago: " + formapago.Text, tamArial, Brushes.Black, 10, ypos)
                        ypos = ypos + 15
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado + ": ", tamArial, Brushes.Black, 10, ypos)
                        e.Graphics.DrawString(Form1.poner_ceros_importes((CDbl(metalico.impfp1.Text) + (-CDbl(metalico.impp.Text)))) + " " + Form1.simbolo_moneda.Text, tamArial, Brushes.Black, e_col_2, ypos)
                        ypos = ypos + 15
                        e.Graphics.DrawString("Forma de Pago: " + formapago2.Text, tamArial, Brushes.Black, 10, ypos)
                        ypos = ypos + 15
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado + ": ", tamArial, Brushes.Black, 10, ypos)
                        e.Graphics.DrawString(metalico.impfp2.Text + " " + Form1.simbolo_moneda.Text, tamArial, Brushes.Black, e_col_2, ypos)
                        ypos = ypos + 15
                    End If
                Case "3"
                    If formapago2.Text = "" Then
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado + ": ", tamArial, Brushes.Black, 10, ypos)
                        e.Graphics.DrawString(Cantidad.Text + " " + Form1.simbolo_moneda.Text, tamArial, Brushes.Black, e_col_2, ypos)
                        ypos = ypos + 15
                        e.Graphics.DrawString("Forma de Pago: " + formapago.Text, tamArial, Brushes.Black, 10, ypos)
                    Else

                        e.Graphics.DrawString("Forma de Pago: " + formapago.Text, tamArial, Brushes.Black, 10, ypos)
                        ypos = ypos + 15
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado + ": ", tamArial, Brushes.Black, 10, ypos)
                        e.Graphics.DrawString(Form1.poner_ceros_importes((CDbl(metalico.impfp1.Text) + (-CDbl(metalico.impp.Text)))) + " " + Form1.simbolo_moneda.Text, tamArial, Brushes.Black, e_col_2, ypos)
                        ypos = ypos + 15
                        e.Graphics.DrawString("Forma de Pago: " + formapago2.Text, tamArial, Brushes.Black, 10, ypos)
                        ypos = ypos + 15
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado + ": ", tamArial, Brushes.Black, 10, ypos)
                        e.Graphics.DrawString(metalico.impfp2.Text + " " + Form1.simbolo_moneda.Text, tamArial, Brushes.Black, e_col_2, ypos)
                        ypos = ypos + 15
                    End If
                Case Else
                    If formapago2.Text = "" Then
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado + ": ", tamArial, Brushes.Black, 10, ypos)
                        e.Graphics.DrawString(Cantidad.Text + " " + Form1.simbolo_moneda.Text, tamArial, Brushes.Black, e_col_2, ypos)
                        ypos = ypos + 15
                        e.Graphics.DrawString("Forma de Pago: " + formapago.Text, tamArial, Brushes.Black, 10, ypos)
                    Else

                        e.Graphics.DrawString("Forma de Pago: " + formapago.Text, tamArial, Brushes.Black, 10, ypos)
                        ypos = ypos + 15
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado + ": ", tamArial, Brushes.Black, 10, ypos)
                        e.Graphics.DrawString(Form1.poner_ceros_importes((CDbl(metalico.impfp1.Text) + (-CDbl(metalico.impp.Text)))) + " " + Form1.simbolo_moneda.Text, tamArial, Brushes.Black, e_col_2, ypos)
                        ypos = ypos + 15
                        e.Graphics.DrawString("Forma de Pago: " + formapago2.Text, tamArial, Brushes.Black, 10, ypos)
                        ypos = ypos + 15
                        e.Graphics.DrawString(My.Settings.TP_importe_entregado + ": ", tamArial, Brushes.Black, 10, ypos)
                        e.Graphics.DrawString(metalico.impfp2.Text + " " + Form1.simbolo_moneda.Text, tamArial, Brushes.Black, e_col_2, ypos)
                        ypos = ypos + 15
                    End If

            End Select


            ' A 20-unit gap separates the payment lines from the change line.
            ypos = ypos + 20

            ' With one payment method and impp exactly "0,00", the change is the negated (total -
            ' Cantidad); total 7,50 and Cantidad 10,00 give 2,5. In every other case it is impp
            ' negated. s_cambio is a String, so the rounded Double becomes text here, before
            ' padding.
            Dim s_cambio As String
            If formapago2.Text = "" Then
                If metalico.impp.Text = "0,00" Then
                    s_cambio = -Math.Round(CDbl(total.Text) - CDbl(Cantidad.Text), 2)
                Else
                    s_cambio = -Math.Round(CDbl(metalico.impp.Text), 2)
                End If
            Else
                s_cambio = -Math.Round(CDbl(metalico.impp.Text), 2)
            End If

            ' cont and pin_c are shared with the Cantidad loop above and are reset here. Otherwise
            ' that loop's count would carry into this one and pick the wrong padding.
            cont = 0
            pin_c = False
            longitud = Len(Int(s_cambio))
            For i = 1 To longitud

                cadena = Mid(s_cambio, i, 1)

                If cadena = "," Or pin_c = True Then
                    If cadena <> "" And cadena <> " " Then
                        cont = cont + 1
                        pin_c = True
                        cadenaxxx = cadenaxxx + cadena
                    End If

                End If
            Next

            If cont = 2 Then
                s_cambio = s_cambio + "0"
            End If

            If cont = 1 Then
                s_cambio = s_cambio + "00"
            End If
            If cont = 0 Then
                s_cambio = s_cambio + ",00"
            End If

            ' The change uses the total's column table: "2,50" (4 characters) starts at 345, or
            ' 210 enriched, and 65 less on 58 mm.
            Select Case My.Settings.impr_ticket_enri ' para cambiar los espacios en los ticket en funcion de la impresora .. y si es enriquecido o no
                Case False
                    Select Case Len(s_cambio)
                        Case 4
                            e_col_2 = 345
                        Case 5
                            e_col_2 = 339
                        Case 6
                            e_col_2 = 332
                        Case 7
                            e_col_2 = 325
                        Case 8
                            e_col_2 = 320
                    End Select

                Case True
                    Select Case Len(s_cambio)
                        Case 4
                            e_col_2 = 210
                        Case 5
                            e_col_2 = 204
                        Case 6
                            e_col_2 = 197
                        Case 7
                            e_col_2 = 190
                        Case 8
                            e_col_2 = 185
                    End Select
            End Select
            If My.Settings.impr_58mm = True Then
                e_col_2 = e_col_2 - 65

            End If


            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString(My.Settings.TP_vueltas + " :", tamArial, Brushes.Black, 10, ypos)
                Case "2"
                    e.Graphics.DrawString("Remboursement:", tamArial, Brushes.Black, 10, ypos)
                Case "3"
                    e.Graphics.DrawString("COIN RETURN: ", tamArial, Brushes.Black, 10, ypos)
                Case Else
                    e.Graphics.DrawString(My.Settings.TP_vueltas + " :", tamArial, Brushes.Black, 10, ypos)
            End Select

            ' The change amount is drawn on the same row as its label, in the bold font.
            e.Graphics.DrawString(s_cambio + " " + Form1.simbolo_moneda.Text, tamArial, Brushes.Black, e_col_2, ypos)
            ypos = ypos + 20

        Else
            ' Without a handed amount only the payment method prints, with the same text in every
            ' language.
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("Forma de Pago: " + formapago.Text, tamArial, Brushes.Black, 10, ypos)
                Case "2"
                    e.Graphics.DrawString("Forma de Pago: " + formapago.Text, tamArial, Brushes.Black, 10, ypos)
                Case "3"
                    e.Graphics.DrawString("Forma de Pago: " + formapago.Text, tamArial, Brushes.Black, 10, ypos)
                Case Else
                    e.Graphics.DrawString("Forma de Pago: " + formapago.Text, tamArial, Brushes.Black, 10, ypos)
            End Select

            ypos = ypos + 15

        End If


        ''''''''''''''''''''''''''''''''''''fin cambio
        Dim tipo_iva As String
        ' iva_defecto must parse as an integer, or CInt throws before the rest of the ticket is
        ' drawn.
        tipo_iva = Form1.tipo_iva_indice(CInt(My.Settings.iva_defecto) + 1)


        ypos = ypos + 5
        Select Case My.Settings.idioma
            Case "1"
                ' The leading spaces push the VAT-included line to the right; no centre is
                ' computed.
                e.Graphics.DrawString("                         " + My.Settings.TP_IVA_incluido, prFont, Brushes.Black, 10, ypos)
            Case "2"
                e.Graphics.DrawString("                         TVA INCLUS", prFont, Brushes.Black, 10, ypos)
            Case "3"
                e.Graphics.DrawString("                         VAT INCLUDED", prFont, Brushes.Black, 10, ypos)
            Case Else
                e.Graphics.DrawString("                         " + My.Settings.TP_IVA_incluido, prFont, Brushes.Black, 10, ypos)
        End Select

        ypos = ypos + 15
        ' Up to eight footer lines, tp1 to tp8, print in order at x 5. Empty ones take no space,
        ' so the footer closes up around them.
        If My.Settings.tp1 <> "" Then
            e.Graphics.DrawString(My.Settings.tp1, prFont, Brushes.Black, 5, ypos)
            ypos = ypos + 15
        End If
        If My.Settings.tp2 <> "" Then
            e.Graphics.DrawString(My.Settings.tp2, prFont, Brushes.Black, 5, ypos)
            ypos = ypos + 15
        End If
        If My.Settings.tp3 <> "" Then
            e.Graphics.DrawString(My.Settings.tp3, prFont, Brushes.Black, 5, ypos)
            ypos = ypos + 15
        End If
        If My.Settings.tp4 <> "" Then
            e.Graphics.DrawString(My.Settings.tp4, prFont, Brushes.Black, 5, ypos)
            ypos = ypos + 15
        End If
        If My.Settings.tp5 <> "" Then
            e.Graphics.DrawString(My.Settings.tp5, prFont, Brushes.Black, 5, ypos)
            ypos = ypos + 15
        End If
        If My.Settings.tp6 <> "" Then
            e.Graphics.DrawString(My.Settings.tp6, prFont, Brushes.Black, 5, ypos)
            ypos = ypos + 15
        End If
        If My.Settings.tp7 <> "" Then

            e.Graphics.DrawString(My.Settings.tp7, prFont, Brushes.Black, 5, ypos)
            ypos = ypos + 15
        End If
        If My.Settings.tp8 <> "" Then
            e.Graphics.DrawString(My.Settings.tp8, prFont, Brushes.Black, 5, ypos)
            ypos = ypos + 15
        End If

        If My.Settings.usar_firma = True Then
            Try ''''''pone la firma
                ' The signature caption comes from opciones.Text_firma and sits 15 units above the
                ' image.
                e.Graphics.DrawString(opciones.Text_firma.Text, prFont, Brushes.Black, 5, ypos)
                ypos = ypos + 15
                Dim firmaNueva As Image
                ' Image.FromFile keeps its file locked while that image lives. The image is copied
                ' into a new Bitmap inside Using, so the file is released straight away and can be
                ' replaced.
                Using firmaArchivo As Image = Image.FromFile("c:\infodTPV2\firmas\" + MainWindow.nombre_img)
                    firmaNueva = New Bitmap(firmaArchivo)
                End Using
                ' The old PictureBox4 image is disposed only after the new one is assigned, so the
                ' control never holds a disposed image.
                Dim firmaAnterior As Image = PictureBox4.Image
                PictureBox4.Image = firmaNueva
                If firmaAnterior IsNot Nothing Then firmaAnterior.Dispose()
                Dim imageWidth As Integer = Me.PictureBox3.Image.Width
                Dim imageHeight As Integer = Me.PictureBox3.Image.Height
                Dim localizacionX As Integer = (scale - imageWidth) / 2
                ' The signature is stretched to 200 by 80 units at x 20.
                e.Graphics.DrawImage(Me.PictureBox4.Image, 20, ypos, 200, 80)
            Catch ex As Exception

                Try
                    ' On failure the message shows the exception and the path tried. The inner Try
                    ' keeps an error from the message box itself from ending the print.
                    MsgBox("Error imprimiendo firma:" + ex.ToString + " - " + "c:\infodTPV2\firmas\" + MainWindow.nombre_img)

                Catch

                End Try

            End Try
            ' 105 units are reserved for the 80-unit image plus spacing, even when the signature
            ' could not be drawn, so the layout below does not move.
            ypos = ypos + 105
        End If

        ' The two small footer lines show the program version from Form1.ver and the company name
        ' from EMPRESA.
        e.Graphics.DrawString("D-TPV 2 v." + Form1.ver.Text, pequeno, Brushes.Black, 10, ypos)
        ypos = ypos + 15
        e.Graphics.DrawString(EMPRESA.nempresa.Text, pequeno, Brushes.Black, 10, ypos)
        ypos = ypos + 10
        Select Case My.Settings.impr_ticket_enri ' para cambiar los espacios en los ticket en funcion de la impresora .. y si es enriquecido o no
            Case False
                ypos = ypos + 150 ''''''''para los tickets no enriquecidos se deja 150 puntos libres para despues poner los cupones del numero de reparaciones
                ' A single dot is drawn at the bottom of the 150-unit space, so the printed area
                ' reaches down that far.
                e.Graphics.DrawString(".", pequeno, Brushes.Black, 100, ypos)
            Case True
                Dim _Local As String = Nlocal.Text
                Dim _tpv As String = Ntpv.Text
                Dim _sesion As String = Nsesion.Text
                Dim _ticket As String = Nticket.Text
                ' The barcode text is Nlocal followed by the TPV number padded to 2 digits, the
                ' session to 4 and the ticket to 7. Local "1", TPV "3", session "12" and ticket
                ' "45" give "10300120000045". Values already longer than their width are kept
                ' whole.
                While Len(_tpv) < 2
                    _tpv = "0" + _tpv
                End While
                While Len(_sesion) < 4
                    _sesion = "0" + _sesion
                End While
                While Len(_ticket) < 7
                    _ticket = "0" + _ticket
                End While
                '************ PRIMER CODIGO DE BARRAS **************
                Dim BarCode128 As New BarCode128
                ' GenerarBarrasImpresora receives the joined code text. The bars drawn below are
                ' read from etiquetas.tomate, digit by digit.
                BarCode128.GenerarBarrasImpresora(_Local & _tpv & _sesion & _ticket, eTipoDeCódigo, -1, 2, 10, 250, False, "System", 4)
                Dim varx As Integer = 25
                Dim control As Object = 1.2
                Dim vary As Integer = ypos + 5
                Dim xnum As Single = 20
                xnum += 0
                Dim pBlanco As New Pen(Color.White, 2)
                Dim pNegro As New Pen(Color.Black, 2)
                ' Each character of etiquetas.tomate is a run length in steps of 1.2 units. Odd
                ' positions draw black and even positions white, each step as a 25-unit vertical
                ' line with a 2-unit pen, starting at x 20 and 5 below ypos. For "211": black at
                ' 20 and 21.2, white at 22.4, black at 23.6. A non-digit gives Val 0 and draws
                ' nothing.
                For x As Int16 = 1 To Len(etiquetas.tomate)
                    For yy As Int16 = 1 To Val(Mid(etiquetas.tomate, x, 1))
                        If x Mod 2 = 0 Then e.Graphics.DrawLine(pBlanco, xnum, vary, xnum, vary + varx) Else e.Graphics.DrawLine(pNegro, xnum, vary, xnum, vary + varx)
                        xnum = xnum + control
                    Next
                Next
                ' Both pens are created for this page and are released once the bars are drawn.
                pBlanco.Dispose()
                pNegro.Dispose()
                ' The readable code prints 40 units lower at x 80, just under the bars, which end
                ' 30 units below the old ypos.
                ypos = ypos + 40
                e.Graphics.DrawString(_Local & _tpv & _sesion & _ticket, prFont, Brushes.Black, 80, ypos)
                ' When usa_Ticketbai is "1", an identifier line and a QR code follow the barcode.
                If My.Settings.usa_Ticketbai = "1" Then


                    ' The QR encoder works in byte mode with scale 3 and error-correction level M.
                    Dim encoder As New ThoughtWorks.QRCode.Codec.QRCodeEncoder
                    encoder.QRCodeEncodeMode =
                        ThoughtWorks.QRCode.Codec.QRCodeEncoder.ENCODE_MODE.BYTE
                    encoder.QRCodeScale = Integer.Parse(3)
                    encoder.QRCodeErrorCorrect =
                        ThoughtWorks.QRCode.Codec.QRCodeEncoder.ERROR_CORRECTION.M

                    Dim Url_TalviNo As String
                    Dim txt_fecha As String
                    ' The date is taken as dd/MM/yy, and removing the slashes leaves six digits
                    ' for the identifier.
                    txt_fecha = Format(Now.Date, "dd/MM/yy")
                    Dim fechaqr As String = txt_fecha.Replace("/", "")
                    encoder.QRCodeVersion = 0

                    Dim sria As String = Mid(Form1.ant_firma_fact_ant_tbai, 1, 13) ' los 13 primeros digitos de la firma del ticket anterior
                    Dim nif_em As String = EMPRESA.nif.Text
                    ' The identifier prefix is "TBAI-", the company NIF, the six-digit date, the
                    ' 13 signature characters and a trailing dash. The service's reply, cr,
                    ' completes it.
                    Url_TalviNo = "TBAI-" + nif_em + "-" + fechaqr + "-" + sria + "-"


                    Dim par As String
                    Dim cr As String

                    par = "action_post=CR8&trama=" + Url_TalviNo
                    'POST
                    Dim url_existe As String = "https://www.tpv-servicio.example/gestion/existe.php"
                    Dim UTF8EncodedData As Byte() = System.Text.UTF8Encoding.UTF8.GetBytes(par)

                    ' The first request sends the prefix as trama with action CR8 through
                    ' getrequest_24, and its reply becomes cr. Both requests run inside the print
                    ' handler, so a slow reply holds up the page.
                    cr = getrequest_24(New Uri(url_existe + "?" + par))
                    Dim impor As String
                    impor = total.Text
                    ' The amount goes into the address with a dot as decimal separator, so "12,50"
                    ' becomes "12.50".
                    impor = Replace(impor, ",", ".")
                    Dim TBAI_22 As String
                    Dim url_qr As String

                    Dim IT_code As Byte()


                    ' hacienda_foral picks one of three base addresses, for the values "1" to "3".
                    ' This first address joins the session, ticket number and amount with "|".
                    Select Case My.Settings.hacienda_foral
                        Case "1" ''************* vizcaya
                            url_qr = "https://batuz.eus/QRTBAI/?id=" + Url_TalviNo + cr + "|s=" + Nsesion.Text + "|nf=" + Nticket.Text + "|i=" + impor
                        Case "2"
                            url_qr = "https://tbai.egoitza.gipuzkoa.eus/qr/?id=" + Url_TalviNo + cr + "|s=" + Nsesion.Text + "|nf=" + Nticket.Text + "|i=" + impor
                        Case "3"
                            url_qr = "https://ticketbai.araba.eus/tbai/qrtbai/?id=" + Url_TalviNo + cr + "|s=" + Nsesion.Text + "|nf=" + Nticket.Text + "|i=" + impor
                    End Select

                    par = "action_post=CR8&trama=" + url_qr ' para la url cuando existe
                    IT_code = System.Text.UTF8Encoding.UTF8.GetBytes(par)

                    ' The full first address is sent as trama, and the reply TBAI_22 becomes the
                    ' cr parameter of the final address.
                    TBAI_22 = getrequest_24(New Uri(url_existe + "?" + par))


                    ' The final address uses the same base as above but joins its fields with "&"
                    ' and adds cr. This is the text encoded into the QR image.
                    Select Case My.Settings.hacienda_foral
                        Case "1" ''************* vizcaya
                            url_qr = "https://batuz.eus/QRTBAI/?id=" + Url_TalviNo + cr + "&s=" + Nsesion.Text + "&nf=" + Nticket.Text + "&i=" + impor + "&cr=" + TBAI_22
                        Case "2"
                            url_qr = "https://tbai.egoitza.gipuzkoa.eus/qr/?id=" + Url_TalviNo + cr + "&s=" + Nsesion.Text + "&nf=" + Nticket.Text + "&i=" + impor + "&cr=" + TBAI_22
                        Case "3"
                            url_qr = "https://ticketbai.araba.eus/tbai/qrtbai/?id=" + Url_TalviNo + cr + "&s=" + Nsesion.Text + "&nf=" + Nticket.Text + "&i=" + impor + "&cr=" + TBAI_22
                    End Select

                    ' If drawing the identifier or encoding the QR fails, a critical message box
                    ' appears and printing goes on. ypos keeps whatever steps had already run.
                    Try
                        ypos = ypos + 30
                        e.Graphics.DrawString(Url_TalviNo + cr, prFont, Brushes.Black, 10, ypos)
                        ypos = ypos + 30
                        ' The QR image is stored in ImgQR and then drawn at x 70, with 220 units
                        ' reserved below it.
                        ImgQR.Image = encoder.Encode(url_qr)
                        e.Graphics.DrawImage(ImgQR.Image, 70, ypos) 'imagen QR
                        ypos = ypos + 220
                    Catch ex As Exception
                        MsgBox(ex.Message, MsgBoxStyle.Critical)
                    End Try
                End If

        End Select
        ypos = ypos + 10
        ' HasMorePages is set to False, so the job ends after this page, and anything drawn below
        ' the bottom of the page is not carried onto a further one.
        e.HasMorePages = False
        ' The fonts created at the start of the handler are released here, once drawing is
        ' finished.
        prFont.Dispose()
        pequ.Dispose()
        tamArial.Dispose()
        pequeno.Dispose()
    End Sub




End Class
