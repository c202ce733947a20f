' Issues fixed-amount vouchers from a point-of-sale screen. An amount and a valid-until date are
' collected on the form, padded to two decimals with a decimal comma, printed as a ticket and then
' saved as a row in the VALES table. Three entry points share the same padding code: the Button3
' click, generar_Vale_x_importe and generar_vale_externo. Each of them ends by calling enviar_impi
' and then guardar_vale, in that order. The ticket reads the voucher number, amount text, date and
' importetot, so printing must come before guardar_vale puts the next number into n_vale. Shop,
' terminal and vendor data come from the TPV and Form1 forms, and My.Settings.idioma picks the
' wording.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Public Class Vale_x_importe

    ''' <summary>
    ''' Numeric amount, set by each generating path from the entry text or the caller's argument.
    ''' The barcode in prt_PrintPage and the importe_total column in guardar_vale both read it, so
    ''' it must be set before enviar_impi runs.
    ''' </summary>
    Dim importetot As Double
    Private Sub TextBox1_Click(sender As Object, e As EventArgs) Handles importe_vale.Click
        ' Number mode is switched on only around the entdatos call and off again afterwards, so
        ' the flag is not left set for other inputs that use entrdat.
        entrdat.modo_numeros = True
        entrdat.entdatos(importe_vale, Me, 0)

        entrdat.modo_numeros = False
        ' Any point typed is turned into a comma, so the amount text uses a decimal comma,
        ' matching the ",00" suffix that the generating code appends.
        Me.importe_vale.Text = Replace(Me.importe_vale.Text, ".", ",")
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles importe_vale.TextChanged

    End Sub

    ''' <summary>
    ''' Validates both fields first. An empty valid-until date or amount shows a message in the
    ''' configured language (Spanish when idioma is not 1, 2 or 3) and returns before anything is
    ''' printed or saved.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        Dim punto As Integer
        Dim puntito As Boolean
        Dim acumtot As String
        If Me.fechalistados2.Text = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Introduzca Fecha Valido Hasta")
                Case "2"
                    MsgBox("Entrez valide jusqu'à la date")
                Case "3"
                    MsgBox("Enter Valid Until Date")
                Case Else
                    MsgBox("Introduzca Fecha Valido Hasta")

            End Select

            Exit Sub
        End If
        If Me.importe_vale.Text = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Introduzca Importe Vale")
                Case "2"
                    MsgBox("Entrez le montant du coupon")
                Case "3"
                    MsgBox("Enter Amount Voucher")
                Case Else
                    MsgBox("Introduzca Importe Vale")

            End Select

            Exit Sub
        End If

        ' The text is converted to Double here. Text that cannot be converted raises an exception
        ' before anything is printed or saved.
        importetot = Me.importe_vale.Text
        Dim veces As Integer = Len(Int(importetot))
        Dim char_ As String
        Dim x As Integer
        ' punto counts the decimal separator plus every non-space character after it within the
        ' first veces characters; Mid returns an empty string past the end, and that is skipped.
        ' For example, 12,5 gives the separator plus one digit, so punto is 2; 12 has no
        ' separator, so punto is 0.
        For x = 1 To veces
            char_ = Mid(importetot, x, 1)
            If char_ = "." Or char_ = "," Or puntito = True Then
                If char_ <> "" And char_ <> " " Then

                    punto = punto + 1
                    puntito = True
                    acumtot = acumtot + char_
                Else
                End If
            Else
            End If
        Next
        ' The box is refilled from the numeric value, so its text follows the number's own string
        ' form rather than exactly what was typed.
        Me.importe_vale.Text = importetot

        ' Pads to two decimals. punto 2 (one decimal) adds "0", punto 1 (bare separator) adds "00"
        ' and punto 0 (whole number) adds ",00", so 12,5 becomes 12,50 and 12 becomes 12,00. A
        ' count of 3 or more adds nothing.
        If punto = 2 Then
            Me.importe_vale.Text = Me.importe_vale.Text + "0"
        End If
        If punto = 1 Then
            Me.importe_vale.Text = Me.importe_vale.Text + "00"
        End If
        If punto = 0 Then
            Me.importe_vale.Text = Me.importe_vale.Text + ",00"
        End If


        ' Print before saving, because guardar_vale hides the form and loads the next voucher
        ' number into n_vale, which the ticket would then show instead.
        enviar_impi()
        guardar_vale()

    End Sub


    ''' <summary>
    ''' Entry point for other screens, with no field validation. The valid-until date is set to
    ''' today plus My.Settings.d_val_t_def days in yyyy-MM-dd form, the same form the calendar
    ''' writes. The given amount then goes through the same two-decimal padding before printing and
    ''' saving.
    ''' </summary>
    Public Sub generar_vale_externo(importe_v As Double)
        Dim punto As Integer
        Dim puntito As Boolean
        Dim acumtot As String


        Dim fecha As DateTime
        fecha = Now.AddDays(My.Settings.d_val_t_def)
        Me.fechalistados2.Text = Format(fecha, "yyyy-MM-dd")
        ' The argument is taken as the number directly, so the padding below works on that
        ' number's string form.
        importetot = importe_v
        Dim veces As Integer = Len(Int(importetot))
        Dim char_ As String
        Dim x As Integer
        For x = 1 To veces
            char_ = Mid(importetot, x, 1)
            If char_ = "." Or char_ = "," Or puntito = True Then
                If char_ <> "" And char_ <> " " Then

                    punto = punto + 1
                    puntito = True
                    acumtot = acumtot + char_
                Else
                End If
            Else
            End If
        Next
        Me.importe_vale.Text = importetot

        If punto = 2 Then
            Me.importe_vale.Text = Me.importe_vale.Text + "0"
        End If
        If punto = 1 Then
            Me.importe_vale.Text = Me.importe_vale.Text + "00"
        End If
        If punto = 0 Then
            Me.importe_vale.Text = Me.importe_vale.Text + ",00"
        End If
        enviar_impi()
        guardar_vale()
    End Sub
    ''' <summary>
    ''' Runs the same validation, padding, print and save sequence as the Button3 click, but can be
    ''' called from code. Only the wording of the English amount message differs.
    ''' </summary>
    Public Sub generar_Vale_x_importe()
        Dim punto As Integer
        Dim puntito As Boolean
        Dim acumtot As String

        If Me.fechalistados2.Text = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Introduzca Fecha Valido Hasta")
                Case "2"
                    MsgBox("Entrez valide jusqu'à la date")
                Case "3"
                    MsgBox("Enter Valid Until Date")
                Case Else
                    MsgBox("Introduzca Fecha Valido Hasta")

            End Select

            Exit Sub
        End If
        If Me.importe_vale.Text = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Introduzca Importe Vale")
                Case "2"
                    MsgBox("Entrez le montant du coupon")
                Case "3"
                    MsgBox("Enter Voucher Amount")
                Case Else
                    MsgBox("Introduzca Importe Vale")

            End Select

            Exit Sub
        End If
        importetot = Me.importe_vale.Text
        Dim veces As Integer = Len(Int(importetot))
        Dim char_ As String
        Dim x As Integer
        For x = 1 To veces
            char_ = Mid(importetot, x, 1)
            If char_ = "." Or char_ = "," Or puntito = True Then
                If char_ <> "" And char_ <> " " Then

                    punto = punto + 1
                    puntito = True
                    acumtot = acumtot + char_
                Else
                End If
            Else
            End If
        Next
        Me.importe_vale.Text = importetot

        If punto = 2 Then
            Me.importe_vale.Text = Me.importe_vale.Text + "0"
        End If
        If punto = 1 Then
            Me.importe_vale.Text = Me.importe_vale.Text + "00"
        End If
        If punto = 0 Then
            Me.importe_vale.Text = Me.importe_vale.Text + ",00"
        End If
        enviar_impi()
        guardar_vale()

    End Sub
    ''' <summary>
    ''' Prints a single ticket through a new PrintDocument with default settings. All layout happens
    ''' in prt_PrintPage, which reads the form's current field values at print time.
    ''' </summary>
    Public Sub enviar_impi()

        Dim prt As PrintDocument = New PrintDocument
        AddHandler prt.PrintPage, AddressOf prt_PrintPage
        prt.Print()

    End Sub
    ''' <summary>
    ''' Stores the voucher as unused and not cancelled, with cliente fixed at "0". ilimitado is "1"
    ''' when CheckBox1 is ticked, otherwise "0". The date and the amount are sent as text, the
    ''' amount being the string form of importetot.
    ''' </summary>
    Public Sub guardar_vale()
        Dim dbComando1 As New MySqlCommand
        Dim sql As String
        Dim tabla As String
        Dim ilimitado As String
        tabla = "VALES"

        If Me.CheckBox1.Checked Then
            ilimitado = "1"
        Else
            ilimitado = "0"
        End If

        ' The shared connection on Form1 is closed if it exists and then reopened, so the insert
        ' always starts on a freshly opened connection.
        If Not (Form1.dbCon Is Nothing) Then Form1.dbCon.Close()
        Form1.dbCon.Open()


        sql = "INSERT INTO " & tabla & "(n_vale,local,TPV,sesion,vendedor,cliente,fecha,importe_total,usado,anulado,ilimitado) values( @n_vale,@local,@tpv,@sesion,@vendedor,'0',@fecha,@importe_total,'0','0',@ilimitado)"


        dbComando1 = New MySqlCommand
        dbComando1.CommandText = sql
        dbComando1.CommandType = CommandType.Text
        dbComando1.Connection = Form1.dbCon
        dbComando1.Parameters.AddWithValue("@n_vale", Me.n_vale.Text)
        ' Shop, terminal, session and vendor are taken from the TPV form's current values, so that
        ' form must already be filled when a voucher is saved.
        dbComando1.Parameters.AddWithValue("@local", TPV.Nlocal.Text)
        dbComando1.Parameters.AddWithValue("@tpv", TPV.Ntpv.Text)
        dbComando1.Parameters.AddWithValue("@sesion", TPV.Nsesion.Text)
        dbComando1.Parameters.AddWithValue("@vendedor", TPV.codcam.Text)
        dbComando1.Parameters.AddWithValue("@fecha", Me.fechalistados2.Text)
        dbComando1.Parameters.AddWithValue("@importe_total", CStr(importetot))
        dbComando1.Parameters.AddWithValue("@ilimitado", ilimitado)
        ' An exception here skips the hide and renumber steps below, leaving the form open with
        ' the same voucher number shown.
        dbComando1.ExecuteNonQuery()

        ' After saving, control returns to the TPV screen and n_vale is refilled from
        ' Form1.ultvale, ready for the next voucher.
        VALES.Hide()
        Me.Hide()
        TPV.Show()
        Me.n_vale.Text = Form1.ultvale()
    End Sub
    ''' <summary>
    ''' Lays out the ticket top to bottom at fixed left offsets, with num_impre as the running
    ''' vertical position. Without a logo the voucher number sits at 10 and the header lines at 25
    ''' to 115, 15 units apart. The total follows at 170, the valid-until date at 195, the thank-you
    ''' line at 220 and the version footer at 245.
    ''' </summary>
    Private Sub prt_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim flag As Boolean = True
        Dim y As Single
        ' e.MarginBounds.Top adjust the margin for the printable area
        ' e.MarginBounds.Left adjust the margin for the printable area
        y = e.MarginBounds.Top
        Dim row_ticket As Integer
        Dim x As Single = e.MarginBounds.Left
        Dim font_ As Font = New Font("Arial", 8, FontStyle.Regular)
        Dim num_impre As Integer
        Dim num As String
        num = Me.n_vale.Text
        ' When the logo is enabled, it is centred across a 270-unit width by its drawn width, so
        ' 100 wide gives (270 - 100) / 2 = 85. Text then starts 20 units below its drawn height
        ' of 100.
        If TPV.impri_image.Text = "1" Then
            Dim imagen__ As Integer
            Dim alto_img As Integer
            imagen__ = TPV.PictureBox3.Image.Width
            alto_img = TPV.PictureBox3.Image.Height
            ' With impri_image_200 set to "1" the logo is drawn 200 wide instead, starting at (270
            ' - 200) / 2 = 35. Its height stays 100 either way.
            If TPV.impri_image_200.Text <> "1" Then
                Dim centex As Integer = (270 - 100) / 2
                e.Graphics.DrawImage(TPV.PictureBox3.Image, centex, 10, 100, 100)
            Else
                Dim centex As Integer = (270 - 200) / 2
                e.Graphics.DrawImage(TPV.PictureBox3.Image, centex, 10, 200, 100)
            End If
            num_impre = 100 + 20
        Else
            num_impre = 10
        End If
        Dim render As Font
        render = font_
        Dim hei As Single
        hei = render.GetHeight(e.Graphics)
        Dim ticket_font As System.Drawing.Font
        ticket_font = New System.Drawing.Font("Arial", 9, FontStyle.Bold)
        Dim ticket_font_peque As System.Drawing.Font
        ticket_font_peque = New System.Drawing.Font("Arial", 5, FontStyle.Regular)

        ' Language changes only the wording. Every branch uses the same positions and step sizes,
        ' and any idioma other than 2 or 3 gets the Spanish text.
        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString("Vale Nº: " & num, ticket_font, System.Drawing.Brushes.Black, 10, num_impre)
                'cabecera
                y = y + ticket_font.GetHeight(e.Graphics)
                num_impre = num_impre + 15
                y = y + hei
                e.Graphics.DrawString(Form1.Local.Text & " - TPV Nº " & TPV.Ntpv.Text, render, System.Drawing.Brushes.Black, 10, num_impre)
                num_impre = num_impre + 15
                y = y + hei
                e.Graphics.DrawString(Now.ToString, render, System.Drawing.Brushes.Black, 10, num_impre)
                num_impre = num_impre + 15
                y = y + hei
                e.Graphics.DrawString(TPV.nempresa.Text, render, System.Drawing.Brushes.Black, 10, num_impre)
                num_impre = num_impre + 15
                y = y + hei
                e.Graphics.DrawString("NIF: " & TPV.nif.Text, render, System.Drawing.Brushes.Black, 10, num_impre)
                num_impre = num_impre + 15
                y = y + hei
                e.Graphics.DrawString(TPV.direccion.Text, render, System.Drawing.Brushes.Black, 10, num_impre)
                num_impre = num_impre + 15
                y = y + hei
                e.Graphics.DrawString("TFNO: " & TPV.telefono.Text, render, System.Drawing.Brushes.Black, 10, num_impre)
                num_impre = num_impre + 15
                y = y + hei
                e.Graphics.DrawString("Le atendio: " & TPV.Nvend.Text, render, System.Drawing.Brushes.Black, 10, num_impre)
                ' The step after the vendor line is 35 + 5 + 15 = 55 units, which leaves a blank
                ' gap between the header and the total.
                num_impre = num_impre + 35
                'fin cabecera
                Dim cola As String
                num_impre = num_impre + 5
                cola = Format(Now.Date, "yyyy/MM/dd")
                num_impre = num_impre + 15
                e.Graphics.DrawString("TOTAL IMPORTE VALE:", ticket_font, System.Drawing.Brushes.Black, 10, num_impre)
                ' Drawn at x 180 on the same line as the label: the padded amount text followed by
                ' the currency symbol from Form1.
                e.Graphics.DrawString(Me.importe_vale.Text & " " & Form1.simbolo_moneda.Text, ticket_font, System.Drawing.Brushes.Black, 180, num_impre)
                num_impre = num_impre + 20
                num_impre = num_impre + 5
                ' Leading spaces in the string, not the x position, indent this line and the
                ' thank-you line.
                e.Graphics.DrawString("             VALIDO HASTA: " & Me.fechalistados2.Text, render, System.Drawing.Brushes.Black, 10, num_impre)
                num_impre = num_impre + 25
                e.Graphics.DrawString("               GRACIAS POR SU VISITA", render, System.Drawing.Brushes.Black, 10, num_impre)
                num_impre = num_impre + 25

            Case "2"
                e.Graphics.DrawString("Numéro de Coupon: " & num, ticket_font, System.Drawing.Brushes.Black, 10, num_impre)
                'cabecera
                y = y + ticket_font.GetHeight(e.Graphics)
                num_impre = num_impre + 15
                y = y + hei

                e.Graphics.DrawString(Form1.Local.Text & " - POS " & TPV.Ntpv.Text, render, System.Drawing.Brushes.Black, 10, num_impre)
                num_impre = num_impre + 15
                y = y + hei
                e.Graphics.DrawString(Now.ToString, render, System.Drawing.Brushes.Black, 10, num_impre)
                num_impre = num_impre + 15
                y = y + hei
                e.Graphics.DrawString(TPV.nempresa.Text, render, System.Drawing.Brushes.Black, 10, num_impre)
                num_impre = num_impre + 15
                y = y + hei
                e.Graphics.DrawString("NIF: " & TPV.nif.Text, render, System.Drawing.Brushes.Black, 10, num_impre)
                num_impre = num_impre + 15
                y = y + hei
                e.Graphics.DrawString(TPV.direccion.Text, render, System.Drawing.Brushes.Black, 10, num_impre)
                num_impre = num_impre + 15
                y = y + hei
                e.Graphics.DrawString("Telephone: " & TPV.telefono.Text, render, System.Drawing.Brushes.Black, 10, num_impre)
                num_impre = num_impre + 15
                y = y + hei
                e.Graphics.DrawString("Vendeur: " & TPV.Nvend.Text, render, System.Drawing.Brushes.Black, 10, num_impre)
                num_impre = num_impre + 35
                'fin cabecera
                Dim cola2, cola3, cola4, cola5, cola6 As String
                num_impre = num_impre + 5
                cola2 = Format(Now.Date, "yyyy/MM/dd")
                num_impre = num_impre + 15
                e.Graphics.DrawString("COUPON MONTANT TOTAL:", ticket_font, System.Drawing.Brushes.Black, 10, num_impre)
                e.Graphics.DrawString(Me.importe_vale.Text & " " & Form1.simbolo_moneda.Text, ticket_font, System.Drawing.Brushes.Black, 180, num_impre)
                num_impre = num_impre + 20
                num_impre = num_impre + 5
                e.Graphics.DrawString("             VALABLE JUSQU'AU: " & Me.fechalistados2.Text, render, System.Drawing.Brushes.Black, 10, num_impre)
                num_impre = num_impre + 25
                e.Graphics.DrawString("               MERCI DE VOTRE VISITE", render, System.Drawing.Brushes.Black, 10, num_impre)
                num_impre = num_impre + 25
            Case "3"
                e.Graphics.DrawString("Voucher No." & num, ticket_font, System.Drawing.Brushes.Black, 10, num_impre)
                'cabecera
                y = y + ticket_font.GetHeight(e.Graphics)
                num_impre = num_impre + 15
                y = y + hei

                e.Graphics.DrawString(Form1.Local.Text & "- POS No." & TPV.Ntpv.Text, render, System.Drawing.Brushes.Black, 10, num_impre)
                num_impre = num_impre + 15
                y = y + hei
                e.Graphics.DrawString(Now.ToString, render, System.Drawing.Brushes.Black, 10, num_impre)
                num_impre = num_impre + 15
                y = y + hei
                e.Graphics.DrawString(TPV.nempresa.Text, render, System.Drawing.Brushes.Black, 10, num_impre)
                num_impre = num_impre + 15
                y = y + hei
                e.Graphics.DrawString("Identify Card" & TPV.nif.Text, render, System.Drawing.Brushes.Black, 10, num_impre)
                num_impre = num_impre + 15
                y = y + hei
                e.Graphics.DrawString(TPV.direccion.Text, render, System.Drawing.Brushes.Black, 10, num_impre)
                num_impre = num_impre + 15
                y = y + hei
                e.Graphics.DrawString("Phone:" & TPV.telefono.Text, render, System.Drawing.Brushes.Black, 10, num_impre)
                num_impre = num_impre + 15
                y = y + hei
                e.Graphics.DrawString("Vendor:" & TPV.Nvend.Text, render, System.Drawing.Brushes.Black, 10, num_impre)
                num_impre = num_impre + 35
                'fin cabecera
                Dim cola2, cola3, cola4, cola5, cola6 As String
                num_impre = num_impre + 5
                cola2 = Format(Now.Date, "yyyy/MM/dd")
                num_impre = num_impre + 15
                e.Graphics.DrawString("TOTAL AMOUNT VOUCHER:", ticket_font, System.Drawing.Brushes.Black, 10, num_impre)
                ' Unlike the other languages, no space is placed between the amount and the
                ' currency symbol.
                e.Graphics.DrawString(Me.importe_vale.Text & Form1.simbolo_moneda.Text, ticket_font, System.Drawing.Brushes.Black, 180, num_impre)
                num_impre = num_impre + 20
                num_impre = num_impre + 5
                e.Graphics.DrawString("Valid:" & Me.fechalistados2.Text, render, System.Drawing.Brushes.Black, 10, num_impre)
                num_impre = num_impre + 25
                e.Graphics.DrawString("THANKS FOR YOUR VISIT", render, System.Drawing.Brushes.Black, 10, num_impre)
                num_impre = num_impre + 25
            Case Else
                e.Graphics.DrawString("Vale Nº: " & num, ticket_font, System.Drawing.Brushes.Black, 10, num_impre)
                'cabecera
                y = y + ticket_font.GetHeight(e.Graphics)
                num_impre = num_impre + 15
                y = y + hei
                e.Graphics.DrawString(Form1.Local.Text & " - TPV Nº " & TPV.Ntpv.Text, render, System.Drawing.Brushes.Black, 10, num_impre)
                num_impre = num_impre + 15
                y = y + hei
                e.Graphics.DrawString(Now.ToString, render, System.Drawing.Brushes.Black, 10, num_impre)
                num_impre = num_impre + 15
                y = y + hei
                e.Graphics.DrawString(TPV.nempresa.Text, render, System.Drawing.Brushes.Black, 10, num_impre)
                num_impre = num_impre + 15
                y = y + hei
                e.Graphics.DrawString("NIF: " & TPV.nif.Text, render, System.Drawing.Brushes.Black, 10, num_impre)
                num_impre = num_impre + 15
                y = y + hei
                e.Graphics.DrawString(TPV.direccion.Text, render, System.Drawing.Brushes.Black, 10, num_impre)
                num_impre = num_impre + 15
                y = y + hei
                e.Graphics.DrawString("TFNO: " & TPV.telefono.Text, render, System.Drawing.Brushes.Black, 10, num_impre)
                num_impre = num_impre + 15
                y = y + hei
                e.Graphics.DrawString("Le atendio: " & TPV.Nvend.Text, render, System.Drawing.Brushes.Black, 10, num_impre)
                num_impre = num_impre + 35
                'fin cabecera
                Dim cola2, cola3, cola4, cola5, cola6 As String
                num_impre = num_impre + 5
                cola2 = Format(Now.Date, "yyyy/MM/dd")
                num_impre = num_impre + 15
                e.Graphics.DrawString("TOTAL IMPORTE VALE:", ticket_font, System.Drawing.Brushes.Black, 10, num_impre)
                e.Graphics.DrawString(Me.importe_vale.Text & " " & Form1.simbolo_moneda.Text, ticket_font, System.Drawing.Brushes.Black, 180, num_impre)
                num_impre = num_impre + 20
                num_impre = num_impre + 5
                e.Graphics.DrawString("             VALIDO HASTA: " & Me.fechalistados2.Text, render, System.Drawing.Brushes.Black, 10, num_impre)
                num_impre = num_impre + 25
                e.Graphics.DrawString("               GRACIAS POR SU VISITA", render, System.Drawing.Brushes.Black, 10, num_impre)
                num_impre = num_impre + 25
        End Select
        'pie_ticket
        e.Graphics.DrawString("D-TPV v." & Form1.ver.Text, ticket_font_peque, System.Drawing.Brushes.Black, 40, num_impre)
        num_impre = num_impre + 10
        ' The footer ends either with a lone dot 150 units further down, or, when impr_ticket_enri
        ' is set, with a barcode and its digits. Without a logo, that dot lands at 255 + 150 = 405
        ' and the bars start at 255 + 5 = 260.
        Select Case My.Settings.impr_ticket_enri
            Case False
                num_impre = num_impre + 150
                e.Graphics.DrawString(".", ticket_font_peque, System.Drawing.Brushes.Black, 100, num_impre)
            Case True
                'codigo de barras
                Dim L, N, S, T, P As String
                ' Barcode text is local (2), POS (2), session (4), voucher number (4) and amount
                ' digits with two decimals (5), each left-padded with zeros. Longer values are not
                ' cut, so the code grows. For example, local 1, POS 3, session 27, voucher 15 and
                ' amount 12.5 give 01 03 0027 0015 01250.
                L = TPV.Nlocal.Text
                N = TPV.Ntpv.Text
                S = TPV.Nsesion.Text
                ' Int drops any decimal part of the voucher number. The result is then padded as
                ' text, so 7 becomes 0007.
                T = Int(Me.n_vale.Text)
                ' Removing both separators keeps only the amount's digits, cents included. For
                ' example, 12.5 becomes 1250.
                P = Replace(Format(importetot, "0.00"), ".", "")
                P = Replace(P, ",", "")
                While Len(L) < 2
                    L = "0" & L
                End While
                While Len(N) < 2
                    N = "0" & N
                End While
                While Len(S) < 4
                    S = "0" & S
                End While
                While Len(T) < 4
                    T = "0" & T
                End While
                While Len(P) < 5
                    P = "0" & P
                End While

                Dim Codbarra As BarCode128

                Codbarra = New BarCode128
                ' The code string built from the five parts is passed to BarCode128. The bars
                ' drawn below are read from etiquetas.tomate after this call.
                Codbarra.GenerarBarrasImpresora(L & N & S & T & P, Nothing, -1, 2, 10, 250, False, "System", 4)
                Dim altura As Integer, incer As Object
                altura = 25
                incer = 1
                Dim yini As Integer
                yini = num_impre + 5
                Dim xini As Single
                xini = 10
                xini = CDbl(xini)
                Dim color_blanco As Pen
                Dim colo_negro As Pen
                color_blanco = New Pen(System.Drawing.Color.White, 2)
                colo_negro = New Pen(System.Drawing.Color.Black, 2)
                Dim i, z As Short
                ' Each digit of etiquetas.tomate is a run width: that many 1-unit columns, black
                ' at odd positions and white at even ones, each 25 units tall from yini. For
                ' example, "211" draws two black columns, one white and one black, moving x from
                ' 10 to 14.
                For i = 1 To Len(etiquetas.tomate)
                    For z = 1 To Val(Mid(etiquetas.tomate, i, 1))
                        If i Mod 2 = 0 Then
                            e.Graphics.DrawLine(color_blanco, xini, yini, xini, yini + altura)
                        Else
                            e.Graphics.DrawLine(colo_negro, xini, yini, xini, yini + altura)
                        End If
                        xini = xini + incer
                    Next
                Next
                color_blanco.Dispose()
                colo_negro.Dispose()
                ' With no logo the digits land at 295, 10 units below the bars that run from 260
                ' to 285, starting at x 50.
                num_impre = num_impre + 40
                e.Graphics.DrawString(L & N & S & T & P, render, System.Drawing.Brushes.Black, 50, num_impre)
        End Select

        'fin pie_ticket
        num_impre = num_impre + 10

        ' Fonts created for this page are disposed here. render is the same object as font_, so it
        ' is released too.
        font_.Dispose()
        ticket_font.Dispose()
        ticket_font_peque.Dispose()
        ' Only one page is printed per ticket.
        e.HasMorePages = False
    End Sub

    ''' <summary>
    ''' Hides the form without printing or saving, so the field contents stay as they are the next
    ''' time the form is shown.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' The date box is filled only through the MC2 calendar: a click shows it, key presses are
    ''' swallowed, and its date events write the text.
    ''' </summary>
    Private Sub fechalistados2_Click(sender As Object, e As EventArgs) Handles fechalistados2.Click
        MC2.Visible = True
    End Sub

    Private Sub fechalistados2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles fechalistados2.KeyPress
        ' Replacing the key with Chr(0) keeps typed characters out of the box, so it never holds
        ' free-typed text.
        e.KeyChar = Chr(0)
    End Sub

    Private Sub fechalistados2_TextChanged(sender As Object, e As EventArgs) Handles fechalistados2.TextChanged

    End Sub

    Private Sub MC2_DateChanged(sender As Object, e As DateRangeEventArgs) Handles MC2.DateChanged
        Me.fechalistados2.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC2_DateSelected(sender As Object, e As DateRangeEventArgs) Handles MC2.DateSelected
        Me.fechalistados2.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    ''' <summary>
    ''' The calendar closes when it loses focus, and the chosen date stays in the box.
    ''' </summary>
    Private Sub MC2_LostFocus(sender As Object, e As EventArgs) Handles MC2.LostFocus
        Me.MC2.Visible = False
    End Sub

    Private Sub Vale_x_importe_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
