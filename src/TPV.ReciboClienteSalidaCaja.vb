' Prints a one-page client receipt for cash and balance operations, records cash-drawer movements
' in a MySQL table, and handles several buttons and a timer on the same form. The print handler
' reads form-level fields such as titulo_c, concepto_c, cantidad_c, importe_c, a_aquien_c,
' importe_n_saldo_c and hay_nuevo_saldo_regalo, so these must be set before a print runs.
' descontar_saldo_a_caja is one such setter: it writes the movement, fills titulo_c, importe_c and
' concepto_c, then calls imprimir_cosa. Both insert methods close and reopen the shared
' Form1.dbCon themselves.
Imports System.Data
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Math
Imports System.Data.OleDb
Imports System.Net.Dns
Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' PrintPage handler that draws the whole receipt in one pass, from top to bottom, with fixed x
    ''' positions between 5 and 270. The running y position is sepa, and each line advances it by a
    ''' fixed step. Every language branch uses the same geometry. With no logo, the header lines
    ''' fall at y 25, 40, 55, 70, 85, 100 and 115, and the client line at 130. The title is at 150,
    ''' the column headings at 170, the rule at 185 and the item row at 200.
    ''' </summary>
    Private Sub prt_Printcosa_a_alguien(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim topMargin As Single = e.MarginBounds.Top
        Dim sepa As Integer
        Dim f_s_size As Integer
        Dim f_base As New System.Drawing.Font("Arial", 8, FontStyle.Regular)
        Dim linesPerPage As Single
        Dim base As Font
        Dim yy As System.Drawing.Font
        Dim y_small As System.Drawing.Font
        Dim leftMargin As Single = e.MarginBounds.Left
        Dim sfecha As String
        Dim WidthImage As Integer
        Dim HeightImage As Integer

        Dim x_start, x_end As Integer

        ' The logo branch reads PictureBox3.Image.Width, so PictureBox3 must hold an image
        ' whenever impri_image.Text is "1", or this line throws. Any other text skips the logo.
        If impri_image.Text = "1" Then
            WidthImage = PictureBox3.Image.Width
            HeightImage = PictureBox3.Image.Height

            If impri_image_200.Text <> "1" Then
                ' Centres the logo on its drawn width of 100 inside 270 units: (270-100)/2 = 85.
                x_start = (270 - 100) / 2
                e.Graphics.DrawImage(PictureBox3.Image, x_start, 10, 100, 100)
            Else
                ' The wide logo is 200 units across, centred the same way: (270-200)/2 = 35. Both
                ' results are whole numbers, so assigning the Double from "/" to Integer loses
                ' nothing.
                x_end = (270 - 200) / 2
                e.Graphics.DrawImage(PictureBox3.Image, x_end, 10, 200, 100)
            End If

            ' Text starts below the 100 units the logo is drawn at plus 20, so the first line is
            ' at 100+20+15 = 135; with no logo it sits at 10+15 = 25.
            sepa = 100 + 20
        Else
            sepa = 10
        End If

        base = f_base
        ' The height of the 8 pt font in the page's graphics units. Here it only advances
        ' topMargin; the drawing positions come from sepa.
        linesPerPage = base.GetHeight(e.Graphics)


        ' yy is the 9 pt bold font for the title and item rows. y_small is the 5 pt font for the
        ' footer. base is the same object as f_base. All three are disposed at the end of the
        ' handler.
        f_s_size = 5
        yy = New System.Drawing.Font("Arial", 9, FontStyle.Bold)
        y_small = New System.Drawing.Font("Arial", f_s_size, FontStyle.Regular)
        sepa += 15
        topMargin = topMargin + linesPerPage

        'imprimimos los datos de cliente y diversos en el ticket

        Select Case My.Settings.idioma
            ' Only "1", "2" and "3" have their own labels. Any other idioma value falls to Case
            ' Else, which repeats the "1" texts. The gift-recharge row and the balance line keep
            ' the same wording in every branch.
            Case "1"

                'imprimimos los datos de cabecera.

                e.Graphics.DrawString(Form1.Local.Text + " - TPV Nº " & Ntpv.Text, base,
                    System.Drawing.Brushes.Black, 10, sepa)
                sepa = sepa + 15
                topMargin = topMargin + linesPerPage


                'la fecha
                sfecha = Now.ToString()
                e.Graphics.DrawString(sfecha, base, System.Drawing.Brushes.Black, 10, sepa)
                sepa = sepa + 15
                topMargin = topMargin + linesPerPage

                'nombre del comercio
                e.Graphics.DrawString(nempresa.Text, base, System.Drawing.Brushes.Black, 10, sepa)
                sepa = sepa + 15
                topMargin = topMargin + linesPerPage

                'NIF
                e.Graphics.DrawString("NIF: " + nif.Text, base, System.Drawing.Brushes.Black, 10, sepa)
                sepa = sepa + 15
                topMargin = topMargin + linesPerPage

                'direccion
                e.Graphics.DrawString(direccion.Text, base, System.Drawing.Brushes.Black, 10, sepa)
                sepa = sepa + 15
                topMargin = topMargin + linesPerPage

                'telefono
                e.Graphics.DrawString("TFNO: " + telefono.Text, base, System.Drawing.Brushes.Black, 10, sepa)
                sepa = sepa + 15
                topMargin = topMargin + linesPerPage

                'vendedor
                e.Graphics.DrawString("Realizado por: " + Nvend.Text, base, System.Drawing.Brushes.Black, 10, sepa)
                sepa = sepa + 15
                topMargin = topMargin + linesPerPage

                'empresa a la que va dirigida. Cliente
                e.Graphics.DrawString("Cliente: " + a_aquien_c, base, System.Drawing.Brushes.Black, 10, sepa)
                ' Only 5 is added here, and 15 is added just before the title, so the title sits
                ' 20 below the client line rather than 15.
                sepa = sepa + 5



                'imprimimos los datos del ticket

                Dim fechafactura As String = Format((Now.Date), "yyyy/MM/dd")
                sepa = sepa + 15
                e.Graphics.DrawString(titulo_c, yy, System.Drawing.Brushes.Black, 10, sepa)
                topMargin = topMargin + yy.GetHeight(e.Graphics)


                sepa = sepa + 20
                e.Graphics.DrawString("Articulo", base, System.Drawing.Brushes.Black, 10, sepa)
                ' The headings sit at x 10, 175 and 210, but the item row below uses 10, 180 and
                ' 220. Moving one set does not move the other.
                e.Graphics.DrawString("Cant", base, System.Drawing.Brushes.Black, 175, sepa)
                e.Graphics.DrawString("Importe", base, System.Drawing.Brushes.Black, 210, sepa)


                sepa = sepa + 15
                e.Graphics.DrawLine(Pens.Black, 5, sepa, 270, sepa)
                sepa = sepa + 15
                ' The item row is filled from concepto_c, cantidad_c and importe_c.
                ' descontar_saldo_a_caja sets only concepto_c and importe_c, so cantidad_c keeps
                ' whatever value it held before.
                e.Graphics.DrawString(concepto_c, yy, System.Drawing.Brushes.Black, 10, sepa)
                e.Graphics.DrawString(cantidad_c, yy, System.Drawing.Brushes.Black, 180, sepa)
                e.Graphics.DrawString(importe_c + " " + Form1.simbolo_moneda.Text, yy, System.Drawing.Brushes.Black, 220, sepa)
                'el saldo del cliente

                If hay_nuevo_saldo_regalo Then
                    sepa = sepa + 15
                    e.Graphics.DrawString("Recarga regalo", yy, System.Drawing.Brushes.Black, 10, sepa)

                    e.Graphics.DrawString("", yy, System.Drawing.Brushes.Black, 180, sepa)

                    e.Graphics.DrawString(recargarTPV.n_s_regalo.Text + " " + Form1.simbolo_moneda.Text, yy, System.Drawing.Brushes.Black, 220, sepa)

                End If

                sepa = sepa + 25
                ' An empty importe_n_saldo_c skips the balance line and its 25 of spacing.
                ' Otherwise both texts go through CDbl with the current culture: "50" plus "10"
                ' prints " Nuevo Saldo: 60" and the symbol. If either text is not numeric,
                ' including an empty s_regalo, CDbl throws.
                If importe_n_saldo_c <> "" Then
                    e.Graphics.DrawString(" Nuevo Saldo: " & (CDbl(importe_n_saldo_c) + CDbl(recargarTPV.s_regalo.Text)) & " " + Form1.simbolo_moneda.Text, base, System.Drawing.Brushes.Black, 10, sepa)
                    sepa = sepa + 25
                Else
                End If

            ' Same layout and data as the first branch, with French labels for the header and the
            ' columns.
            Case "2"

                'imprimimos los datos de cabecera.

                e.Graphics.DrawString(Form1.Local.Text + " - POS " & Ntpv.Text, base,
                    System.Drawing.Brushes.Black, 10, sepa)
                sepa = sepa + 15
                topMargin = topMargin + linesPerPage


                'la fecha
                sfecha = Now.ToString()
                e.Graphics.DrawString(sfecha, base, System.Drawing.Brushes.Black, 10, sepa)
                sepa = sepa + 15
                topMargin = topMargin + linesPerPage

                'nombre del comercio
                e.Graphics.DrawString(nempresa.Text, base, System.Drawing.Brushes.Black, 10, sepa)
                sepa = sepa + 15
                topMargin = topMargin + linesPerPage

                'NIF
                e.Graphics.DrawString("Document d'identité: " + nif.Text, base, System.Drawing.Brushes.Black, 10, sepa)
                sepa = sepa + 15
                topMargin = topMargin + linesPerPage

                'direccion
                e.Graphics.DrawString(direccion.Text, base, System.Drawing.Brushes.Black, 10, sepa)
                sepa = sepa + 15
                topMargin = topMargin + linesPerPage

                'telefono
                e.Graphics.DrawString("Telephone: " + telefono.Text, base, System.Drawing.Brushes.Black, 10, sepa)
                sepa = sepa + 15
                topMargin = topMargin + linesPerPage

                'vendedor
                e.Graphics.DrawString("Vendeur: " + Nvend.Text, base, System.Drawing.Brushes.Black, 10, sepa)
                sepa = sepa + 15
                topMargin = topMargin + linesPerPage

                'empresa a la que va dirigida. Cliente
                e.Graphics.DrawString("Client: " + a_aquien_c, base, System.Drawing.Brushes.Black, 10, sepa)
                sepa = sepa + 5



                'imprimimos los datos del ticket

                Dim fechafactura As String = Format((Now.Date), "yyyy/MM/dd")
                sepa = sepa + 15
                e.Graphics.DrawString(titulo_c, yy, System.Drawing.Brushes.Black, 10, sepa)
                topMargin = topMargin + yy.GetHeight(e.Graphics)


                sepa = sepa + 20
                e.Graphics.DrawString("Produit", base, System.Drawing.Brushes.Black, 10, sepa)
                e.Graphics.DrawString("Quantité", base, System.Drawing.Brushes.Black, 175, sepa)
                e.Graphics.DrawString("Montant", base, System.Drawing.Brushes.Black, 210, sepa)


                sepa = sepa + 15
                e.Graphics.DrawLine(Pens.Black, 5, sepa, 270, sepa)
                sepa = sepa + 15
                e.Graphics.DrawString(concepto_c, yy, System.Drawing.Brushes.Black, 10, sepa)
                e.Graphics.DrawString(cantidad_c, yy, System.Drawing.Brushes.Black, 180, sepa)
                e.Graphics.DrawString(importe_c + " " + Form1.simbolo_moneda.Text, yy, System.Drawing.Brushes.Black, 220, sepa)
                'el saldo del cliente

                If hay_nuevo_saldo_regalo Then
                    sepa = sepa + 15
                    e.Graphics.DrawString("Recarga regalo", yy, System.Drawing.Brushes.Black, 10, sepa)

                    e.Graphics.DrawString("", yy, System.Drawing.Brushes.Black, 180, sepa)

                    e.Graphics.DrawString(recargarTPV.n_s_regalo.Text + " " + Form1.simbolo_moneda.Text, yy, System.Drawing.Brushes.Black, 220, sepa)

                End If

                sepa = sepa + 25
                If importe_n_saldo_c <> "" Then
                    e.Graphics.DrawString(" Nuevo Saldo: " & (CDbl(importe_n_saldo_c) + CDbl(recargarTPV.s_regalo.Text)) & " " + Form1.simbolo_moneda.Text, base, System.Drawing.Brushes.Black, 10, sepa)
                    sepa = sepa + 25
                Else
                End If
            ' Same layout and data again, with English labels. Some of these labels have no space
            ' before the value that follows.
            Case "3"


                'imprimimos los datos de cabecera.

                e.Graphics.DrawString(Form1.Local.Text + "- POS No." & Ntpv.Text, base,
                    System.Drawing.Brushes.Black, 10, sepa)
                sepa = sepa + 15
                topMargin = topMargin + linesPerPage


                'la fecha
                sfecha = Now.ToString()
                e.Graphics.DrawString(sfecha, base, System.Drawing.Brushes.Black, 10, sepa)
                sepa = sepa + 15
                topMargin = topMargin + linesPerPage

                'nombre del comercio
                e.Graphics.DrawString(nempresa.Text, base, System.Drawing.Brushes.Black, 10, sepa)
                sepa = sepa + 15
                topMargin = topMargin + linesPerPage

                'NIF
                e.Graphics.DrawString("Identify Card" + nif.Text, base, System.Drawing.Brushes.Black, 10, sepa)
                sepa = sepa + 15
                topMargin = topMargin + linesPerPage

                'direccion
                e.Graphics.DrawString(direccion.Text, base, System.Drawing.Brushes.Black, 10, sepa)
                sepa = sepa + 15
                topMargin = topMargin + linesPerPage

                'telefono
                e.Graphics.DrawString("Phone:" + telefono.Text, base, System.Drawing.Brushes.Black, 10, sepa)
                sepa = sepa + 15
                topMargin = topMargin + linesPerPage

                'vendedor
                e.Graphics.DrawString("Made by:" + Nvend.Text, base, System.Drawing.Brushes.Black, 10, sepa)
                sepa = sepa + 15
                topMargin = topMargin + linesPerPage

                'empresa a la que va dirigida. Cliente
                e.Graphics.DrawString("Client:" + a_aquien_c, base, System.Drawing.Brushes.Black, 10, sepa)
                sepa = sepa + 5



                'imprimimos los datos del ticket

                Dim fechafactura As String = Format((Now.Date), "yyyy/MM/dd")
                sepa = sepa + 15
                e.Graphics.DrawString(titulo_c, yy, System.Drawing.Brushes.Black, 10, sepa)
                topMargin = topMargin + yy.GetHeight(e.Graphics)


                sepa = sepa + 20
                e.Graphics.DrawString("Item", base, System.Drawing.Brushes.Black, 10, sepa)
                e.Graphics.DrawString("Qty", base, System.Drawing.Brushes.Black, 175, sepa)
                e.Graphics.DrawString("Amount", base, System.Drawing.Brushes.Black, 210, sepa)


                sepa = sepa + 15
                e.Graphics.DrawLine(Pens.Black, 5, sepa, 270, sepa)
                sepa = sepa + 15
                e.Graphics.DrawString(concepto_c, yy, System.Drawing.Brushes.Black, 10, sepa)
                e.Graphics.DrawString(cantidad_c, yy, System.Drawing.Brushes.Black, 180, sepa)
                e.Graphics.DrawString(importe_c + " " + Form1.simbolo_moneda.Text, yy, System.Drawing.Brushes.Black, 220, sepa)

                If hay_nuevo_saldo_regalo Then
                    sepa = sepa + 15
                    e.Graphics.DrawString("Recarga regalo", yy, System.Drawing.Brushes.Black, 10, sepa)

                    e.Graphics.DrawString("", yy, System.Drawing.Brushes.Black, 180, sepa)

                    e.Graphics.DrawString(recargarTPV.n_s_regalo.Text + " " + Form1.simbolo_moneda.Text, yy, System.Drawing.Brushes.Black, 220, sepa)

                End If

                sepa = sepa + 25
                If importe_n_saldo_c <> "" Then
                    e.Graphics.DrawString(" Nuevo Saldo: " & (CDbl(importe_n_saldo_c) + CDbl(recargarTPV.s_regalo.Text)) & " " + Form1.simbolo_moneda.Text, base, System.Drawing.Brushes.Black, 10, sepa)
                    sepa = sepa + 25
                Else
                End If
            ' Fallback for any other idioma value; its texts are the same as those in Case "1".
            Case Else
                'imprimimos los datos de cabecera.

                e.Graphics.DrawString(Form1.Local.Text + " - TPV Nº " & Ntpv.Text, base,
                    System.Drawing.Brushes.Black, 10, sepa)
                sepa = sepa + 15
                topMargin = topMargin + linesPerPage


                'la fecha
                sfecha = Now.ToString()
                e.Graphics.DrawString(sfecha, base, System.Drawing.Brushes.Black, 10, sepa)
                sepa = sepa + 15
                topMargin = topMargin + linesPerPage

                'nombre del comercio
                e.Graphics.DrawString(nempresa.Text, base, System.Drawing.Brushes.Black, 10, sepa)
                sepa = sepa + 15
                topMargin = topMargin + linesPerPage

                'NIF
                e.Graphics.DrawString("NIF: " + nif.Text, base, System.Drawing.Brushes.Black, 10, sepa)
                sepa = sepa + 15
                topMargin = topMargin + linesPerPage

                'direccion
                e.Graphics.DrawString(direccion.Text, base, System.Drawing.Brushes.Black, 10, sepa)
                sepa = sepa + 15
                topMargin = topMargin + linesPerPage

                'telefono
                e.Graphics.DrawString("TFNO: " + telefono.Text, base, System.Drawing.Brushes.Black, 10, sepa)
                sepa = sepa + 15
                topMargin = topMargin + linesPerPage

                'vendedor
                e.Graphics.DrawString("Realizado por: " + Nvend.Text, base, System.Drawing.Brushes.Black, 10, sepa)
                sepa = sepa + 15
                topMargin = topMargin + linesPerPage

                'empresa a la que va dirigida. Cliente
                e.Graphics.DrawString("Cliente: " + a_aquien_c, base, System.Drawing.Brushes.Black, 10, sepa)
                sepa = sepa + 5



                'imprimimos los datos del ticket

                Dim fechafactura As String = Format((Now.Date), "yyyy/MM/dd")
                sepa = sepa + 15
                e.Graphics.DrawString(titulo_c, yy, System.Drawing.Brushes.Black, 10, sepa)
                topMargin = topMargin + yy.GetHeight(e.Graphics)


                sepa = sepa + 20
                e.Graphics.DrawString("Articulo", base, System.Drawing.Brushes.Black, 10, sepa)
                e.Graphics.DrawString("Cant", base, System.Drawing.Brushes.Black, 175, sepa)
                e.Graphics.DrawString("Importe", base, System.Drawing.Brushes.Black, 210, sepa)


                sepa = sepa + 15
                e.Graphics.DrawLine(Pens.Black, 5, sepa, 270, sepa)
                sepa = sepa + 15
                e.Graphics.DrawString(concepto_c, yy, System.Drawing.Brushes.Black, 10, sepa)
                e.Graphics.DrawString(cantidad_c, yy, System.Drawing.Brushes.Black, 180, sepa)
                e.Graphics.DrawString(importe_c + " " + Form1.simbolo_moneda.Text, yy, System.Drawing.Brushes.Black, 220, sepa)
                'el saldo del cliente
                If hay_nuevo_saldo_regalo Then
                    sepa = sepa + 15
                    e.Graphics.DrawString("Recarga regalo", yy, System.Drawing.Brushes.Black, 10, sepa)

                    e.Graphics.DrawString("", yy, System.Drawing.Brushes.Black, 180, sepa)

                    e.Graphics.DrawString(recargarTPV.n_s_regalo.Text + " " + Form1.simbolo_moneda.Text, yy, System.Drawing.Brushes.Black, 220, sepa)

                End If
                sepa = sepa + 25
                If importe_n_saldo_c <> "" Then
                    e.Graphics.DrawString(" Nuevo Saldo: " & (CDbl(importe_n_saldo_c) + CDbl(recargarTPV.s_regalo.Text)) & " " + Form1.simbolo_moneda.Text, base, System.Drawing.Brushes.Black, 10, sepa)
                    sepa = sepa + 25
                Else
                End If

        End Select

        Dim x_size_fir_ant, y_size_fir_ant As Integer

        ' The signature block draws the caption from opciones.Text_firma, then a file from the
        ' fixed folder c:\infodTPV2\firmas\ named by MainWindow.nombre_img. The image is stretched
        ' to 200 by 80 at x 20.
        If My.Settings.usar_firma = True Then
            Try
                e.Graphics.DrawString(opciones.Text_firma.Text, base, System.Drawing.Brushes.Black, 5, sepa)
                sepa = sepa + 15
                ' The old image is held until the new one is assigned. Disposing it first would
                ' leave PictureBox4 showing a disposed image in between.
                Dim img_ant As Image = PictureBox4.Image
                ' Image.FromFile keeps the file locked while the image is alive. Copying it into a
                ' new Bitmap and disposing the original inside Using releases the file straight
                ' away.
                Using img_fir As Image = Image.FromFile("c:\infodTPV2\firmas\" + MainWindow.nombre_img)
                    PictureBox4.Image = New Bitmap(img_fir)
                End Using
                If img_ant IsNot Nothing Then img_ant.Dispose()
                x_size_fir_ant = PictureBox4.Image.Width
                y_size_fir_ant = PictureBox4.Image.Height

                e.Graphics.DrawImage(PictureBox4.Image, 20, sepa, 200, 80)


            Catch exc As Exception
                Try
                    ' A missing file or a bad image is reported with the full path. The inner Try
                    ' stops a failing MsgBox from escaping the print handler.
                    MsgBox("Error imprimiendo firma:" + exc.ToString + " - c:\infodTPV2\firmas\" + MainWindow.nombre_img)
                Catch t_exc As Exception

                End Try

            End Try
            ' The 105 is added whether the image loaded or not, so the footer position does not
            ' depend on the signature. On success the block takes 15 + 105 = 120 in total.
            sepa = sepa + 105
        End If
        ' pie de ticket (genérico)

        e.Graphics.DrawString("D-TPV v." + Form1.ver.Text, y_small, System.Drawing.Brushes.Black, 40, sepa)
        sepa = sepa + 15
        e.Graphics.DrawString(EMPRESA.nempresa.Text, y_small, System.Drawing.Brushes.Black, 10, sepa)
        sepa = sepa + 10
        ' When impr_ticket_enri is False, a lone "." at x 100 becomes the last mark drawn, and 40
        ' more is added to sepa. When it is True, nothing extra is drawn here.
        If My.Settings.impr_ticket_enri = True Then
        Else
            e.Graphics.DrawString(".", y_small, System.Drawing.Brushes.Black, 100, sepa)
            sepa = sepa + 40
        End If
        sepa = sepa + 10
        ' The receipt is always one page. Content that runs past the page bottom is cut off rather
        ' than continued on another page.
        e.HasMorePages = False

        yy.Dispose()
        y_small.Dispose()
        f_base.Dispose()

    End Sub


    ''' <summary>
    ''' Inserts one ANOTACIONES_DE_CAJA row with tipo_movimiento fixed to 'Establecido tras Arqueo'.
    ''' importe and total are passed as strings and stored as given in importe and saldo_caja.
    ''' Nothing is printed, and errors are shown rather than returned, so the caller cannot tell
    ''' whether the row was written.
    ''' </summary>
    Sub ESTABLECER_saldo_a_caja(importe As String, descripcion As String, total As String)
        Dim consulta As String
        Dim comando As MySqlCommand
        Dim table As String = "ANOTACIONES_DE_CAJA"
        Dim ahora As Date = Now
        ' "/" in a .NET custom format is the current culture's date separator, not a literal
        ' slash, so the stored text follows the machine's culture.
        Dim fechamovimiento As String = Format((ahora.Date), "yyyy/MM/dd")
        Dim Hora As String
        Dim Minuto As String
        Dim Segundo As String
        Dim HoraCompleta As String
        Dim lnghora As Integer
        ' Each part is padded to two digits, so 9:05:07 built from the numbers 9, 5 and 7 becomes
        ' "09:05:07".
        Hora = ahora.Hour.ToString
        Minuto = ahora.Minute.ToString
        Segundo = ahora.Second.ToString
        lnghora = Len(Hora)
        If lnghora = 1 Then
            Hora = "0" + Hora
        End If

        lnghora = Len(Minuto)
        If lnghora = 1 Then
            Minuto = "0" + Minuto
        End If
        lnghora = Len(Segundo)
        If lnghora = 1 Then
            Segundo = "0" + Segundo
        End If
        HoraCompleta = Hora + ":" + Minuto + ":" + Segundo


        ' The connection is always closed before being opened again, so an earlier call that
        ' failed before its own Close leaves nothing open here.
        If Form1.dbCon IsNot Nothing Then

            Form1.dbCon.Close()
        End If

        ' If Open throws for any reason, including a dbCon that is Nothing, Form1.Conexion() is
        ' called instead. The command below then uses whatever Form1.dbCon holds after that.
        Try

            Form1.dbCon.Open()
        Catch
            Form1.Conexion()
        End Try

        Try
            ' Only the schema name, taken from Form1.nbd.Text, and the fixed table name are joined
            ' into the SQL text. Every value is sent as a parameter.
            consulta = "INSERT INTO " & Form1.nbd.Text & "." & table & " (tipo_movimiento,descripcion,importe,fecha,hora,local,TPV,sesion,saldo_caja) values ( 'Establecido tras Arqueo',@descripcion,@importe,@fecha,@hora,@local,@tpv,@sesion,@saldo_caja)"


            comando = New MySqlCommand
            comando.CommandText = consulta
            comando.CommandType = CommandType.Text
            comando.Parameters.AddWithValue("@descripcion", descripcion)
            comando.Parameters.AddWithValue("@importe", importe)
            comando.Parameters.AddWithValue("@fecha", fechamovimiento)
            comando.Parameters.AddWithValue("@hora", HoraCompleta)
            comando.Parameters.AddWithValue("@local", Nlocal.Text)
            comando.Parameters.AddWithValue("@tpv", Ntpv.Text)
            comando.Parameters.AddWithValue("@sesion", Nsesion.Text)
            comando.Parameters.AddWithValue("@saldo_caja", total)
            comando.Connection = Form1.dbCon
            comando.ExecuteNonQuery()

            ' The close is reached only if the insert succeeds. After an exception the connection
            ' stays as it was until the next call closes it at the top.
            Form1.dbCon.Close()

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try


    End Sub


    ''' <summary>
    ''' Same insert as ESTABLECER_saldo_a_caja, but tipo_movimiento is 'Salida'. The receipt fields
    ''' are set only after ExecuteNonQuery returns inside the same Try, so a failed insert prints
    ''' nothing.
    ''' </summary>
    Sub descontar_saldo_a_caja(importe As String, descripcion As String, total As String)
        Dim consulta As String
        Dim comando As MySqlCommand
        Dim table As String = "ANOTACIONES_DE_CAJA"
        Dim ahora As Date = Now
        Dim fechamovimiento As String = Format((ahora.Date), "yyyy/MM/dd")
        Dim Hora As String
        Dim Minuto As String
        Dim Segundo As String
        Dim HoraCompleta As String
        Dim lnghora As Integer
        Hora = ahora.Hour.ToString
        Minuto = ahora.Minute.ToString
        Segundo = ahora.Second.ToString
        lnghora = Len(Hora)
        If lnghora = 1 Then
            Hora = "0" + Hora
        End If

        lnghora = Len(Minuto)
        If lnghora = 1 Then
            Minuto = "0" + Minuto
        End If
        lnghora = Len(Segundo)
        If lnghora = 1 Then
            Segundo = "0" + Segundo
        End If
        HoraCompleta = Hora + ":" + Minuto + ":" + Segundo


        If Form1.dbCon IsNot Nothing Then

            Form1.dbCon.Close()
        End If

        Try

            Form1.dbCon.Open()
        Catch
            Form1.Conexion()
        End Try

        Try
            consulta = "INSERT INTO " & Form1.nbd.Text & "." & table & " (tipo_movimiento,descripcion,importe,fecha,hora,local,TPV,sesion,saldo_caja) values ( 'Salida',@descripcion,@importe,@fecha,@hora,@local,@tpv,@sesion,@saldo_caja)"


            comando = New MySqlCommand
            comando.CommandText = consulta
            comando.CommandType = CommandType.Text
            comando.Parameters.AddWithValue("@descripcion", descripcion)
            comando.Parameters.AddWithValue("@importe", importe)
            comando.Parameters.AddWithValue("@fecha", fechamovimiento)
            comando.Parameters.AddWithValue("@hora", HoraCompleta)
            comando.Parameters.AddWithValue("@local", Nlocal.Text)
            comando.Parameters.AddWithValue("@tpv", Ntpv.Text)
            comando.Parameters.AddWithValue("@sesion", Nsesion.Text)
            comando.Parameters.AddWithValue("@saldo_caja", total)
            comando.Connection = Form1.dbCon
            comando.ExecuteNonQuery()

            Form1.dbCon.Close()

            'hay que imprimir el ticket.
            Select Case My.Settings.idioma
                Case "1"
                    titulo_c = "Saldo de Caja Descontado"
                Case "2"
                    titulo_c = "Balance Discounted Cash"
                Case "3"
                    titulo_c = "Discounted Cash Balance"
                Case Else
                    titulo_c = "Saldo de Caja Descontado"
            End Select


            importe_c = importe
            concepto_c = descripcion
            ' A no_imp_ano_caja of "1" suppresses the receipt; any other value, including empty,
            ' prints it. The row is written either way.
            If My.Settings.no_imp_ano_caja <> "1" Then
                imprimir_cosa()
            End If

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try


    End Sub




    ''' <summary>
    ''' Form1.show_anotacion_descontar_caja runs to completion before the descontar_saldo_caja
    ''' dialog opens modally.
    ''' </summary>
    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles Button27.Click
        Form1.show_anotacion_descontar_caja()
        descontar_saldo_caja.ShowDialog()
    End Sub

    Private Sub Label9_Click(sender As Object, e As EventArgs) Handles Label9.Click

    End Sub


    Private Sub TabPage1_Click(sender As Object, e As EventArgs) Handles TabPage1.Click


    End Sub
    ''' <summary>
    ''' The button's ForeColor doubles as the toggle state. Black switches to red and sets
    ''' no_imprimir_Este_ticket to "1". Any other colour switches back to black and "0".
    ''' </summary>
    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles Button29.Click
        If Button29.ForeColor = Color.Black Then
            Button29.ForeColor = Color.Red
            no_imprimir_Este_ticket.Text = "1"

        Else
            Button29.ForeColor = Color.Black
            no_imprimir_Este_ticket.Text = "0"

        End If

    End Sub

    ''' <summary>
    ''' modo_numeros is raised only for this one entdatos call and then lowered; if entdatos throws,
    ''' it stays True. Dots are then turned into commas, so "12.5" becomes "12,5".
    ''' </summary>
    Private Sub Button31_Click(sender As Object, e As EventArgs) Handles Button31.Click
        entrdat.modo_numeros = True
        entrdat.entdatos(d_t, Me, 0)
        entrdat.modo_numeros = False
        ' Assigning d_t.Text raises d_t_TextChanged again, so ndto ends up with the comma form.
        d_t.Text = Replace(d_t.Text, ".", ",")
    End Sub

    ''' <summary>
    ''' Any non-empty text is copied into ndto. Clearing d_t leaves ndto with its last value.
    ''' </summary>
    Private Sub d_t_TextChanged(sender As Object, e As EventArgs) Handles d_t.TextChanged
        If d_t.Text <> "" Then

            ndto.Text = d_t.Text
        Else

        End If
    End Sub

    ''' <summary>
    ''' Same entry flow as Button31, applied to d_temp. There is no TextChanged copy to ndto here.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        entrdat.modo_numeros = True
        entrdat.entdatos(d_temp, Me, 0)
        entrdat.modo_numeros = False
        d_temp.Text = Replace(d_temp.Text, ".", ",")
    End Sub

    Private Sub Button30_Click(sender As Object, e As EventArgs) Handles Button30.Click
        ' The three labels are hidden every time before the dialog opens, so the dialog never shows
        ' them on open.
        VALES.Label1.Visible = False
        VALES.Label2.Visible = False
        VALES.Label3.Visible = False
        VALES.ShowDialog()
    End Sub
    Private Sub t_pu1_Click(sender As Object, e As EventArgs) Handles t_pu1.Click

    End Sub

    ''' <summary>
    ''' Polls hay_aparcados on every tick. While the count is above zero, the count is shown and
    ''' Button17 switches between Transparent and Salmon on each tick, so it blinks at the timer's
    ''' interval. A count of zero or below stops the blinking and hides the count.
    ''' </summary>
    Private Sub Timer2_Tick_1(sender As Object, e As EventArgs) Handles Timer2.Tick
        Dim h_apar As Integer
        h_apar = hay_aparcados()
        If h_apar > 0 Then
            nt_t_apar.Text = h_apar
            nt_t_apar.Visible = True
            If Button17.BackColor = Color.Transparent Then
                Button17.BackColor = Color.Salmon
            Else
                Button17.BackColor = Color.Transparent
            End If
        Else
            Button17.BackColor = Color.Transparent
            nt_t_apar.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' The parked-ticket list opens only when DataGridView1 has no rows. showgrid2 runs first, and
    ''' Button1 and Button3 of listtickapar are disabled before the modal dialog is shown. With rows
    ''' present, only a warning is shown, in the language chosen by idioma, with Spanish as the
    ''' fallback.
    ''' </summary>
    Private Sub nt_t_apar_Click(sender As Object, e As EventArgs) Handles nt_t_apar.Click
        If DataGridView1.RowCount = 0 Then
            showgrid2()
            listtickapar.Button1.Enabled = False
            listtickapar.Button3.Enabled = False
            listtickapar.ShowDialog()

        Else
            Select Case My.Settings.idioma

                Case "1"
                    Form1.Msg_temp(5, "Atencion !! Cierre el ticket o aparquelo antes de abrir un ticket aparcado", "", 2)
                Case "2"
                    Form1.Msg_temp(5, "Attention! Fermer le billet ou aparquelo avant d'ouvrir un ticket de stationnement", "", 2)
                Case "3"
                    Form1.Msg_temp(5, "Warning!! Close the ticket or aparquelo before opening a ticket parked", "", 2)
                Case Else
                    Form1.Msg_temp(5, "Atencion !! Cierre el ticket o aparquelo antes de abrir un ticket aparcado", "", 2)
            End Select

        End If

    End Sub

End Class
