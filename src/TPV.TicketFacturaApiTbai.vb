' Prints the current ticket as a one-page A4 invoice from a PrintPage handler. It draws the
' header, then the lines grouped by product group, then a discount and per-VAT-rate tax summary,
' the total and, optionally, a TicketBAI QR code. Groups are read from the GRUPO table on
' Form1.dbCon. While that reader stays open, each group's lines are queried from a per-ticket
' temporary table on Form1.dbCon2, so both connections must be usable at the same time. Line
' amounts feed three running totals: a group subtotal, a grand total and gross/net pairs per VAT
' code, which the footer turns into base and tax rows. The QR step calls getrequest_24 twice,
' putting the first result into the QR identifier and the second into its cr parameter.
Imports LANMETO.Conexiones
Imports LANMETO.Funciones
Imports LANMETO.Funciones_faltan
Imports System.Drawing.Printing
Imports System.Management
Imports System.Security.Cryptography
Imports System.Text
Imports System.Xml.XPath
Imports MySql.Data.MySqlClient
Imports DirectShowLib
Imports System.Data.OleDb
Imports Newtonsoft.Json
Imports System.Web

Imports ThoughtWorks.QRCode.Codec
Imports ThoughtWorks.QRCode.Codec.Data
Imports ThoughtWorks.QRCode.Codec.Util


Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles a single PrintPage call and sets HasMorePages to False at the end, so everything
    ''' must fit on one page. It reads this form's controls (Nticket, Ntpv, Nsesion, customer and
    ''' company fields), Form1's connections and controls, and My.Settings. As side effects it
    ''' writes back to dto, ndto and ImgQR.
    ''' </summary>
    Sub prt_PrintFactura_A4_nuevo_ticket_como_FRA_API_TBAI(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs)

        ' posicion_y starts at the top margin and advances by one font height per header row. The
        ' header strings themselves are drawn at fixed coordinates (x 10 or 300, y 35 to 125 in
        ' steps of 15).
        Dim posicion_y As Single = e.MarginBounds.Top
        Dim posicion_x As Single = e.MarginBounds.Left

        ' Font1 is used for body text and Font1_bloc for the 5-point version stamp. Both are
        ' disposed together with the other fonts at the end of the method.
        Dim Font1 As New Font("Arial", 8, FontStyle.Regular)
        Dim Font1_bloc As New Font("Arial", 5, FontStyle.Regular)
        Dim altura_Font As Single

        ' Gross accumulators, one per VAT code: each sums the Importe column of lines whose
        ' tipo_Iva equals its index. Codes 1 to 6 are fed in the line loop.
        Dim total_base_i As Double = 0
        Dim total_base_ii As Double = 0
        Dim total_base_iii As Double = 0
        Dim total_base_iv As Double = 0

        ' Net accumulators that match the gross ones: each sums importe_siva for the same VAT
        ' code. The footer prints a code only when its net sum is non-zero.
        Dim total_base_i_siva As Double = 0
        Dim total_base_ii_siva As Double = 0
        Dim total_base_iii_siva As Double = 0
        Dim total_base_iv_siva As Double = 0

        Dim total_base_v As Double = 0
        Dim total_base_v_siva As Double = 0
        Dim total_base_vi As Double = 0
        Dim total_base_vi_siva As Double = 0
        Dim total_base_vii As Double = 0
        Dim total_base_vii_siva As Double = 0

        ' Tax amount per VAT code, computed in the footer as gross minus net. For example, gross
        ' 12.10 and net 10 gives 2.1.
        Dim base_iva1 As Double
        Dim base_iva2 As Double
        Dim base_iva3 As Double
        Dim base_iva4 As Double
        Dim base_iva5 As Double
        Dim base_iva6 As Double
        Dim base_iva7 As Double

        ' Running subtotal of the current group. It is reset to 0 after each group's subtotal is
        ' printed.
        Dim impor_total As Double = 0

        ' Grand total over all groups and never reset. It becomes the TOTAL line and, with a dot
        ' decimal separator, the amount in the QR code.
        Dim stotal As Double

        ' Series and ticket number joined by a slash; for example, series "A" and ticket "57" give
        ' "A/57". The QR code later carries the same two values as separate s and nf fields.
        Dim num_ticket As String = SERIE_F_ID & "/" & Nticket.Text


        altura_Font = Font1.GetHeight(e.Graphics)

        Dim titulo_Font As New Font("Arial", 9, FontStyle.Bold)
        Dim Font_QR As New Font("Arial", 5, FontStyle.Regular)


        ' Title in the language chosen by My.Settings.idioma: "1" Spanish, "2" French, "3"
        ' English. Any other value falls back to the Spanish label, and the later language
        ' switches follow the same pattern.
        Select Case My.Settings.idioma
            Case "1"

                e.Graphics.DrawString("Factura Nº:" & num_ticket, titulo_Font, Brushes.Black, 10, 35)

            Case "2"

                e.Graphics.DrawString("N ° de facture:" & num_ticket, titulo_Font, Brushes.Black, 10, 35)

            Case "3"

                e.Graphics.DrawString("Invoice Number:" & num_ticket, titulo_Font, Brushes.Black, 10, 35)

            Case Else

                e.Graphics.DrawString("Factura Nº:" & num_ticket, titulo_Font, Brushes.Black, 10, 35)

        End Select


        posicion_y += titulo_Font.GetHeight(e.Graphics)
        posicion_y += altura_Font


        Select Case My.Settings.idioma
            Case "1"

                ' The point-of-sale number printed here is the literal "1", whatever Ntpv holds.
                e.Graphics.DrawString(Form1.Local.Text & " - TPV Nº " & "1", Font1, Brushes.Black, 10, 50)

            Case "2"

                e.Graphics.DrawString(Form1.Local.Text & " - POS: " & "1", Font1, Brushes.Black, 10, 50)

            Case "3"

                e.Graphics.DrawString(Form1.Local.Text & "- POS No." & "1", Font1, Brushes.Black, 10, 50)

            Case Else

                e.Graphics.DrawString(Form1.Local.Text & " - TPV Nº " & "1", Font1, Brushes.Black, 10, 50)

        End Select

        posicion_y += altura_Font
        ' The print timestamp comes from Now.ToString, so its format follows the current culture.
        e.Graphics.DrawString(Now.ToString, Font1, Brushes.Black, 10, 65)



        posicion_y += altura_Font
        ' The company block comes from this form's own nempresa, nif, telefono and direccion
        ' controls, in 15-unit rows at x = 10. The customer block sits beside it at x = 300.
        e.Graphics.DrawString(Me.nempresa.Text, Font1, Brushes.Black, 10, 80)
        posicion_y += altura_Font
        e.Graphics.DrawString(Me.nif.Text, Font1, Brushes.Black, 10, 95)
        posicion_y += altura_Font
        e.Graphics.DrawString(Me.telefono.Text, Font1, Brushes.Black, 10, 110)
        posicion_y += altura_Font
        e.Graphics.DrawString(Me.direccion.Text, Font1, Brushes.Black, 10, 125)

        posicion_y += altura_Font

        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString("Cliente: ", Font1, Brushes.Black, 300, 80)
                posicion_y += altura_Font
                e.Graphics.DrawString(Me.ncli.Text, Font1, Brushes.Black, 300, 95)
                posicion_y += altura_Font
                e.Graphics.DrawString(Me.dni_cli.Text, Font1, Brushes.Black, 300, 110)
                posicion_y += altura_Font
                ' An empty string is drawn, so the fourth customer row stays blank.
                e.Graphics.DrawString("", Font1, Brushes.Black, 300, 125)
            Case "2"
                e.Graphics.DrawString("Client: ", Font1, Brushes.Black, 300, 80)
                posicion_y += altura_Font
                e.Graphics.DrawString(Me.ncli.Text, Font1, Brushes.Black, 300, 95)
                posicion_y += altura_Font
                e.Graphics.DrawString(Me.dni_cli.Text, Font1, Brushes.Black, 300, 110)
                posicion_y += altura_Font
                e.Graphics.DrawString("", Font1, Brushes.Black, 300, 125)
            Case "3"
                e.Graphics.DrawString("Customer", Font1, Brushes.Black, 300, 80)
                posicion_y += altura_Font
                e.Graphics.DrawString(Me.ncli.Text, Font1, Brushes.Black, 300, 95)
                posicion_y += altura_Font
                e.Graphics.DrawString(Me.dni_cli.Text, Font1, Brushes.Black, 300, 110)
                posicion_y += altura_Font
                e.Graphics.DrawString("", Font1, Brushes.Black, 300, 125)
            Case Else
                e.Graphics.DrawString("Cliente: ", Font1, Brushes.Black, 300, 80)
                posicion_y += altura_Font
                e.Graphics.DrawString(Me.ncli.Text, Font1, Brushes.Black, 300, 95)
                posicion_y += altura_Font
                e.Graphics.DrawString(Me.dni_cli.Text, Font1, Brushes.Black, 300, 110)
                posicion_y += altura_Font
                e.Graphics.DrawString("", Font1, Brushes.Black, 300, 125)
        End Select


        posicion_y += altura_Font


        ' posicion_lin_ini is the y at which the next group header is drawn, starting at 155 below
        ' the header blocks. posicion_lin is the y of the current item row.
        Dim posicion_lin As Integer = 195
        Dim posicion_lin_ini As Integer = 155
        Dim resultado As Boolean

        '----meter las lineas del ticket
        If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()
        ' dbCon is closed first so that Open starts from a closed state. If Open throws, including
        ' when dbCon is Nothing, Form1.Conexion() is called to re-establish the connection.
        Try
            Form1.dbCon.Open()


        Catch
            Form1.Conexion()
        End Try

        Try

        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            Form1.insertar_notificacion(" Error " & myerror.Message.ToString)
            Form1.gestion_de_error(myerror.Message.ToString)

            resultado = False

        End Try
        Dim nombre_tabla As String = "GRUPO"
        Dim comando As MySqlCommand = New MySqlCommand
        Dim lineasab As MySqlCommand = New MySqlCommand

        comando.Connection = Form1.dbCon
        ' Reads every group in table order. A group with no lines still gets its heading, rule and
        ' a subtotal of zero.
        comando.CommandText = "SELECT * FROM " & nombre_tabla & ";"
        comando.CommandType = CommandType.Text

        ' This reader stays open on dbCon for the whole group loop. A MySQL connection allows only
        ' one open reader, which is why the line queries below use dbCon2.
        Dim registros_grupo As IDataReader = comando.ExecuteReader()

        While registros_grupo.Read()

            posicion_y += altura_Font

            ' The group description is the section title. The column headings for quantity, unit
            ' price, amount and VAT sit at x 440, 500, 560 and 640, and the values drawn later are
            ' aligned under them.
            e.Graphics.DrawString(CStr(registros_grupo("descripcion")), Font1, Brushes.Black, 10, posicion_lin_ini)


            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("Cant", Font1, Brushes.Black, 10 + 430, posicion_lin_ini)
                    e.Graphics.DrawString("Unidad", Font1, Brushes.Black, 10 + 490, posicion_lin_ini)
                    e.Graphics.DrawString("Importe", Font1, Brushes.Black, 10 + 550, posicion_lin_ini)
                    e.Graphics.DrawString("IVA", Font1, Brushes.Black, 10 + 630, posicion_lin_ini)
                Case "2"
                    e.Graphics.DrawString("Quantité", Font1, Brushes.Black, 10 + 430, posicion_lin_ini)
                    e.Graphics.DrawString("Unité", Font1, Brushes.Black, 10 + 490, posicion_lin_ini)
                    e.Graphics.DrawString("Montant", Font1, Brushes.Black, 10 + 550, posicion_lin_ini)
                    e.Graphics.DrawString("VAT", Font1, Brushes.Black, 10 + 630, posicion_lin_ini)
                Case "3"
                    e.Graphics.DrawString("Qty", Font1, Brushes.Black, 10 + 430, posicion_lin_ini)
                    e.Graphics.DrawString("Unity", Font1, Brushes.Black, 10 + 490, posicion_lin_ini)
                    e.Graphics.DrawString("Amount", Font1, Brushes.Black, 10 + 550, posicion_lin_ini)
                    e.Graphics.DrawString("VAT", Font1, Brushes.Black, 10 + 630, posicion_lin_ini)
                Case Else
                    e.Graphics.DrawString("Cant", Font1, Brushes.Black, 10 + 430, posicion_lin_ini)
                    e.Graphics.DrawString("Unidad", Font1, Brushes.Black, 10 + 490, posicion_lin_ini)
                    e.Graphics.DrawString("Importe", Font1, Brushes.Black, 10 + 550, posicion_lin_ini)
                    e.Graphics.DrawString("IVA", Font1, Brushes.Black, 10 + 630, posicion_lin_ini)
            End Select

            'LINEA DEBAJO DEL GRUPO
            posicion_lin_ini += 20
            ' A rule 20 units below the heading spans x 10 to 680. The first item row starts 5
            ' units below it.
            e.Graphics.DrawLine(Pens.Black, 10, posicion_lin_ini, 680, posicion_lin_ini)

            posicion_lin = posicion_lin_ini + 5
            Dim fecha_asien As String = Format(Now.Date, "yyyy/MM/dd")

            Dim linea_ticket As String

            Select Case Form1.conn.Text
                Case "1"
                    linea_ticket = "L_TICKETS_APAR"
                Case "2"
                    linea_ticket = "L_TICKETS_APAR"
            End Select

            Dim linea_ticket_def As String = "L_TICKETS"

            Dim buscar_linea As MySqlCommand = New MySqlCommand
            Dim lineasab2 As MySqlCommand = New MySqlCommand

            ' dbCon2 is closed and reopened for every group, so each line query starts on a fresh
            ' connection while dbCon still holds the group reader.
            If Not Form1.dbCon2 Is Nothing Then Form1.dbCon2.Close()
            Form1.dbCon2.Open()

            buscar_linea.Connection = Form1.dbCon2
            ' The temporary table is specific to terminal, session and ticket; Ntpv 1, Nsesion 3
            ' and Nticket 57 give temp_linea_1_3_57. The group id goes in as a parameter, and
            ' ORDER BY id DESC prints the most recently added lines first.
            Dim nombre_tablalineati As String = "temp_linea_" & Me.Ntpv.Text & "_" & Me.Nsesion.Text & "_" & Me.Nticket.Text
            buscar_linea.CommandText = "SELECT * FROM " & nombre_tablalineati & " where  GRUPO = @grupo ORDER BY id DESC"
            buscar_linea.Parameters.AddWithValue("@grupo", registros_grupo("id").ToString())
            buscar_linea.CommandType = CommandType.Text

            Dim registro_buscar_lin As IDataReader = buscar_linea.ExecuteReader()

            While registro_buscar_lin.Read()

                ' Three layouts. Rows with an empty Cant print "-> name" cut to 30 characters at x
                ' = 10. Codes starting with "I-" print the same form shifted to x = 12. All other
                ' rows print only the first 10 characters of the name.
                If registro_buscar_lin("Cant") = "" Then
                    e.Graphics.DrawString(Mid("-> " & registro_buscar_lin("articulo"), 1, 30), Font1, Brushes.Black, 10, posicion_lin)
                ElseIf Mid(CStr(registro_buscar_lin("Cod_Articulo")), 1, 2) = "I-" Then
                    e.Graphics.DrawString(Mid("-> " & registro_buscar_lin("articulo"), 1, 30), Font1, Brushes.Black, 12, posicion_lin)
                Else
                    e.Graphics.DrawString(Mid(registro_buscar_lin("articulo"), 1, 10), Font1, Brushes.Black, 10, posicion_lin)
                End If

                ' The quantity is drawn as stored text at x = 460, with no number formatting.
                e.Graphics.DrawString(registro_buscar_lin("cant"), Font1, Brushes.Black, 460, posicion_lin)

                ' 445 is the fallback x for the amount when its padded text length falls outside 4
                ' to 8 characters.
                Dim linea_x As Integer = 445

                ' Codes 1 to 4 add to both accumulators and print the rate from opciones.iva.Items
                ' at the same index. Codes 5 and 6 only accumulate. Any other code adds to no VAT
                ' accumulator but still counts towards the subtotal and the grand total.
                Select Case registro_buscar_lin("tipo_Iva")

                    Case "1"
                        ' Importe is taken as the amount including tax and importe_siva as the
                        ' amount without it, because the footer derives tax as Importe minus
                        ' importe_siva.
                        total_base_i += CDbl(registro_buscar_lin("Importe"))
                        total_base_i_siva += CDbl(registro_buscar_lin("importe_siva"))

                        e.Graphics.DrawString(opciones.iva.Items.Item(1) & "%", Font1, Brushes.Black, 10 + 630, posicion_lin)

                    Case "2"
                        total_base_ii += CDbl(registro_buscar_lin("Importe"))
                        total_base_ii_siva += CDbl(registro_buscar_lin("importe_siva"))

                        e.Graphics.DrawString(opciones.iva.Items.Item(2) & "%", Font1, Brushes.Black, 10 + 630, posicion_lin)

                    Case "3"
                        total_base_iii += CDbl(registro_buscar_lin("Importe"))
                        total_base_iii_siva += CDbl(registro_buscar_lin("importe_siva"))
                        e.Graphics.DrawString(opciones.iva.Items.Item(3) & "%", Font1, Brushes.Black, 10 + 630, posicion_lin)

                    Case "4"
                        total_base_iv += CDbl(registro_buscar_lin("Importe"))
                        total_base_iv_siva += CDbl(registro_buscar_lin("importe_siva"))
                        e.Graphics.DrawString(opciones.iva.Items.Item(4) & "%", Font1, Brushes.Black, 10 + 630, posicion_lin)

                    Case "5"
                        total_base_v_siva += CDbl(registro_buscar_lin("importe_siva"))
                        total_base_v += CDbl(registro_buscar_lin("Importe"))

                    Case "6"
                        total_base_vi += CDbl(registro_buscar_lin("Importe"))
                        total_base_vi_siva += CDbl(registro_buscar_lin("importe_siva"))


                End Select


                ' The raw Importe text is kept for padding and printing. Only the group subtotal
                ' adds a value rounded to 2 decimals: 3.456 adds 3.46.
                Dim importetotal As String = registro_buscar_lin("Importe")
                impor_total += CDbl(Math.Round(CDbl(importetotal), 2))

                Dim i As Integer = 0
                Dim digito As String = ""
                Dim cs As Integer = 0
                Dim cd As Integer = 0
                Dim ws_as_int As Boolean = False
                Dim j As String = ""
                ' cs caps how many leading characters of the amount text the decimal scan below
                ' examines.
                cs = Len(Int(CStr(importetotal)))

                ' A unit price is printed only when cant is not empty. Rows with an empty quantity
                ' show no unit price.
                Select Case CStr(registro_buscar_lin("cant"))

                    Case ""

                    Case Else

                        ' Unit price is the line amount divided by the quantity, rounded to 2
                        ' decimals. Importe 10 and cant 4 give 2.5, which becomes "2,5" when the
                        ' culture uses a comma.
                        Dim stotal2 As String = CStr(Math.Round(CDbl(importetotal) / CDbl(registro_buscar_lin("cant")), 2))
                        Dim j2 As Integer = 0
                        Dim digito2 As String = ""
                        Dim cs2 As Integer = 0
                        Dim cd2 As Integer = 0
                        Dim ws_as_int2 As Boolean = False
                        Dim j3 As String = ""
                        cs2 = Len(Int(CStr(stotal2)))

                        ' Once a comma is seen, the comma and every later non-space character are
                        ' counted in cd2, so cd2 is one more than the number of decimals found.
                        For j2 = 1 To cs2
                            digito2 = Mid(stotal2, j2, 1)
                            If digito2 = "," Or ws_as_int2 Then
                                If digito2 <> "" And digito2 <> " " Then
                                    cd2 = cd2 + 1
                                    ws_as_int2 = True
                                    j3 = j3 + digito2
                                End If
                            End If
                        Next
                        ' Pads to two decimals. cd2 = 2 (one decimal) appends "0", so "2,5"
                        ' becomes "2,50". cd2 = 1 (a trailing comma) appends "00". cd2 = 0 (no
                        ' comma) appends ",00". Three or more counted characters are left as they
                        ' are.
                        If cd2 = 2 Then
                            stotal2 = stotal2 & "0"
                        End If
                        If cd2 = 1 Then
                            stotal2 = stotal2 & "00"
                        End If
                        If cd2 = 0 Then
                            stotal2 = stotal2 & ",00"
                        End If

                        Dim linea_x_unidad As Integer

                        ' Right-aligns the unit price by moving its start left as the text grows:
                        ' "2,50" (length 4) starts at 513 and "12,50" (length 5) at 507.
                        Select Case Len(stotal2)

                            Case 4
                                linea_x_unidad = 513
                            Case 5
                                linea_x_unidad = 507
                            Case 6
                                linea_x_unidad = 500
                            Case 7
                                linea_x_unidad = 495
                            Case 8
                                linea_x_unidad = 490

                        End Select

                        e.Graphics.DrawString(stotal2, Font1, Brushes.Black, linea_x_unidad, posicion_lin)

                End Select

                ' Same comma scan and two-decimal padding as for the unit price, applied here to
                ' the line amount itself.
                For i = 1 To cs
                    digito = Mid(importetotal, i, 1)
                    If digito = "," Or ws_as_int Then
                        If digito <> "" And digito <> " " Then
                            cd = cd + 1
                            ws_as_int = True
                            j = j + digito
                        End If
                    End If
                Next
                If cd = 2 Then
                    importetotal = importetotal & "0"
                End If
                If cd = 1 Then
                    importetotal = importetotal & "00"
                End If
                If cd = 0 Then
                    importetotal = importetotal & ",00"
                End If
                ' The grand total adds the padded amount parsed back with CDbl. Unlike the group
                ' subtotal, it is not rounded first.
                stotal += CDbl(importetotal)
                ' Right-aligns the amount the same way: length 4 starts at 573, down to 550 for
                ' length 8, so "12,50" starts at 567.
                Select Case Len(importetotal)

                    Case 4
                        linea_x = 573
                    Case 5
                        linea_x = 567
                    Case 6
                        linea_x = 560
                    Case 7
                        linea_x = 555
                    Case 8
                        linea_x = 550

                End Select

                e.Graphics.DrawString(importetotal, Font1, Brushes.Black, linea_x, posicion_lin)

                ' Each item row takes 15 units of height.
                posicion_lin = posicion_lin + 15

            End While

            ' The line reader is closed before the next group, whose first step closes and reopens
            ' dbCon2.
            registro_buscar_lin.Close()
            registro_buscar_lin = Nothing

            'SUBTOTALES DE GRUPO
            Dim subtotal_final As String = impor_total
            Dim i3 As Integer = 0
            Dim digito3 As String = ""
            Dim cs3 As Integer = 0
            Dim cd3 As Integer = 0
            Dim ws_as_int3 As Boolean = False
            Dim j4 As String = ""
            ' subtotal_final holds the default string form of impor_total, and the same comma scan
            ' and padding then bring it to two decimals.
            cs3 = Len(Int(CStr(subtotal_final)))

            For i3 = 1 To cs3
                digito3 = Mid(subtotal_final, i3, 1)
                If digito3 = "," Or ws_as_int3 Then
                    If digito3 <> "" And digito3 <> " " Then
                        cd3 = cd3 + 1
                        ws_as_int3 = True
                        j4 = j4 + digito3
                    End If
                End If
            Next
            If cd3 = 2 Then
                subtotal_final = subtotal_final & "0"
            End If
            If cd3 = 1 Then
                subtotal_final = subtotal_final & "00"
            End If
            If cd3 = 0 Then
                subtotal_final = subtotal_final & ",00"
            End If

            ' The group subtotal is drawn at x = 60 on the row after the last item, followed by
            ' the currency symbol from Form1.simbolo_moneda.
            e.Graphics.DrawString("Sub Total " & registros_grupo("descripcion") & " = " & subtotal_final & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10 + 50, posicion_lin)
            ' Resetting here keeps each subtotal to its own group's lines. stotal keeps running
            ' across groups.
            impor_total = 0
            ' The next group heading starts 20 units below this subtotal.
            posicion_lin_ini = posicion_lin + 20


        End While


        ' The group reader is closed only after all groups are printed. dbCon itself is not closed
        ' in this method.
        registros_grupo.Close()


        ' A closing rule is drawn under the last subtotal. The footer then starts at a fixed y of
        ' 835 (820 + 15), whatever the position where the item list ended.
        e.Graphics.DrawLine(Pens.Black, 10, posicion_lin_ini, 680, posicion_lin_ini)
        posicion_lin = 820
        posicion_lin = posicion_lin + 15
        '****************************
        'PIE DE PÁGINA
        'PORCENTAJE DE DESCUENTO y total
        '*****************************

        If Me.dto.Text = "--" Then
            ' The "--" placeholder is rewritten to "0" in the control itself, so the CDbl
            ' comparison below can parse it.
            Me.dto.Text = "0"
        End If
        ' ndto is raised to dto only when dto is larger and ndto is not "0". For example, dto 10
        ' and ndto 5 make ndto 10, while ndto "0" stays 0 and no discount line is printed.
        If CDbl(Me.dto.Text) > CDbl(Me.ndto.Text) And Me.ndto.Text <> "0" Then
            Me.ndto.Text = Me.dto.Text

        End If

        Select Case My.Settings.idioma

            Case "1"

                ' The discount row appears only when ndto is not "0".
                If Me.ndto.Text <> "0" Then

                    e.Graphics.DrawString("Dto: " & Me.ndto.Text & "%", Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                Else

                End If

                ' For each VAT code with a non-zero net sum, the net is printed as the taxable
                ' base and gross minus net as the tax. Net 10 and gross 12.10 print base 10 and
                ' tax 2.1. Both use default Double text, without the two-decimal padding.
                If total_base_i_siva <> 0 Then
                    e.Graphics.DrawString("Base Imponible: " & total_base_i_siva & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                    base_iva1 = total_base_i - total_base_i_siva

                    ' The rate label comes from opciones.iva.Items at the VAT code's index, the
                    ' same list used in the item VAT column.
                    e.Graphics.DrawString("Iva (" & opciones.iva.Items.Item(1).ToString & " %): " & base_iva1 & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                End If
                If total_base_ii_siva <> 0 Then
                    e.Graphics.DrawString("Base Imponible: " & total_base_ii_siva & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                    base_iva2 = total_base_ii - total_base_ii_siva

                    e.Graphics.DrawString("Iva (" & opciones.iva.Items.Item(2).ToString & " %): " & base_iva2 & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15

                End If
                If total_base_iii_siva <> 0 Then
                    e.Graphics.DrawString("Base Imponible: " & total_base_iii_siva & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                    base_iva3 = total_base_iii - total_base_iii_siva

                    e.Graphics.DrawString("Iva (" & opciones.iva.Items.Item(3).ToString & " %): " & base_iva3 & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15

                End If
                If total_base_iv_siva <> 0 Then
                    e.Graphics.DrawString("Base Imponible: " & total_base_iv_siva & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                    base_iva4 = total_base_iv - total_base_iv_siva

                    e.Graphics.DrawString("Iva (" & opciones.iva.Items.Item(4).ToString & " %): " & base_iva4 & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15

                End If
                ' Codes 5 and 6 do get base and tax rows here, even though their item lines showed
                ' no rate in the VAT column.
                If total_base_v_siva <> 0 Then
                    e.Graphics.DrawString("Base Imponible: " & total_base_v_siva & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                    base_iva5 = total_base_v - total_base_v_siva

                    e.Graphics.DrawString("Iva (" & opciones.iva.Items.Item(5).ToString & " %): " & base_iva5 & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15

                End If
                If total_base_vi_siva <> 0 Then
                    e.Graphics.DrawString("Base Imponible: " & total_base_vi_siva & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                    base_iva6 = total_base_vi - total_base_vi_siva
                    e.Graphics.DrawString("Iva (" & opciones.iva.Items.Item(6).ToString & " %): " & base_iva6 & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15

                End If
                ' This extra 15-unit gap exists only in the Spanish and fallback branches. The
                ' French and English totals therefore print 15 units higher.
                posicion_lin = posicion_lin + 15

            ' French labels. The conditions and the base and tax arithmetic are the same as in the
            ' Spanish branch.
            Case "2"

                If Me.ndto.Text <> "0" Then

                    e.Graphics.DrawString("Rabais: " & Me.ndto.Text & "%", Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                Else

                End If

                If total_base_i_siva <> 0 Then
                    e.Graphics.DrawString("Assiette fiscale: " & total_base_i_siva & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                    base_iva1 = total_base_i - total_base_i_siva

                    e.Graphics.DrawString("Impôt (" & opciones.iva.Items.Item(1).ToString & " %): " & base_iva1 & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                End If
                If total_base_ii_siva <> 0 Then
                    e.Graphics.DrawString("Assiette fiscale: " & total_base_ii_siva & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                    base_iva2 = total_base_ii - total_base_ii_siva
                    e.Graphics.DrawString("Impôt (" & opciones.iva.Items.Item(2).ToString & " %): " & base_iva2 & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                End If
                If total_base_iii_siva <> 0 Then
                    e.Graphics.DrawString("Assiette fiscale: " & total_base_iii_siva & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                    base_iva3 = total_base_iii - total_base_iii_siva
                    e.Graphics.DrawString("Impôt (" & opciones.iva.Items.Item(3).ToString & " %): " & base_iva3 & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                End If
                If total_base_iv_siva <> 0 Then
                    e.Graphics.DrawString("Assiette fiscale: " & total_base_iv_siva & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                    base_iva4 = total_base_iv - total_base_iv_siva
                    e.Graphics.DrawString("Impôt (" & opciones.iva.Items.Item(4).ToString & " %): " & base_iva4 & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                End If
                If total_base_v_siva <> 0 Then
                    e.Graphics.DrawString("Assiette fiscale: " & total_base_v_siva & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                    base_iva5 = total_base_v - total_base_v_siva
                    e.Graphics.DrawString("Impôt (" & opciones.iva.Items.Item(5).ToString & " %): " & base_iva5 & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                End If
                If total_base_vi_siva <> 0 Then
                    e.Graphics.DrawString("Assiette fiscale: " & total_base_vi_siva & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                    base_iva6 = total_base_vi - total_base_vi_siva
                    e.Graphics.DrawString("Impôt (" & opciones.iva.Items.Item(6).ToString & " %): " & base_iva6 & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                End If


            ' English labels. The conditions and the base and tax arithmetic are the same as in
            ' the Spanish branch.
            Case "3"

                If Me.ndto.Text <> "0" Then

                    e.Graphics.DrawString("Discount:" & Me.ndto.Text & "%", Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                Else

                End If

                If total_base_i_siva <> 0 Then
                    e.Graphics.DrawString("Taxable: " & total_base_i_siva & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                    base_iva1 = total_base_i - total_base_i_siva

                    e.Graphics.DrawString("VAT (" & opciones.iva.Items.Item(1).ToString & "%): " & base_iva1 & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                End If
                If total_base_ii_siva <> 0 Then
                    e.Graphics.DrawString("Taxable: " & total_base_ii_siva & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                    base_iva2 = total_base_ii - total_base_ii_siva
                    e.Graphics.DrawString("VAT (" & opciones.iva.Items.Item(2).ToString & "%): " & base_iva2 & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                End If
                If total_base_iii_siva <> 0 Then
                    e.Graphics.DrawString("Taxable: " & total_base_iii_siva & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                    base_iva3 = total_base_iii - total_base_iii_siva
                    e.Graphics.DrawString("VAT (" & opciones.iva.Items.Item(3).ToString & "%): " & base_iva3 & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                End If
                If total_base_iv_siva <> 0 Then
                    e.Graphics.DrawString("Taxable: " & total_base_iv_siva & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                    base_iva4 = total_base_iv - total_base_iv_siva
                    e.Graphics.DrawString("VAT (" & opciones.iva.Items.Item(4).ToString & "%): " & base_iva4 & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                End If
                If total_base_v_siva <> 0 Then
                    e.Graphics.DrawString("Taxable: " & total_base_v_siva & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                    base_iva5 = total_base_v - total_base_v_siva
                    e.Graphics.DrawString("VAT (" & opciones.iva.Items.Item(5).ToString & "%): " & base_iva5 & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                End If
                If total_base_vi_siva <> 0 Then
                    e.Graphics.DrawString("Taxable: " & total_base_vi_siva & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                    base_iva6 = total_base_vi - total_base_vi_siva
                    e.Graphics.DrawString("VAT (" & opciones.iva.Items.Item(6).ToString & "%): " & base_iva6 & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                End If


            ' The fallback branch repeats the Spanish branch exactly, including its trailing gap.
            Case Else

                If Me.ndto.Text <> "0" Then

                    e.Graphics.DrawString("Dto: " & Me.ndto.Text & "%", Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                Else

                End If

                If total_base_i_siva <> 0 Then
                    e.Graphics.DrawString("Base Imponible: " & total_base_i_siva & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                    base_iva1 = total_base_i - total_base_i_siva

                    e.Graphics.DrawString("Iva (" & opciones.iva.Items.Item(1).ToString & " %): " & base_iva1 & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                End If
                If total_base_ii_siva <> 0 Then
                    e.Graphics.DrawString("Base Imponible: " & total_base_ii_siva & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                    base_iva2 = total_base_ii - total_base_ii_siva

                    e.Graphics.DrawString("Iva (" & opciones.iva.Items.Item(2).ToString & " %): " & base_iva2 & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15

                End If
                If total_base_iii_siva <> 0 Then
                    e.Graphics.DrawString("Base Imponible: " & total_base_iii_siva & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                    base_iva3 = total_base_iii - total_base_iii_siva

                    e.Graphics.DrawString("Iva (" & opciones.iva.Items.Item(3).ToString & " %): " & base_iva3 & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15

                End If
                If total_base_iv_siva <> 0 Then
                    e.Graphics.DrawString("Base Imponible: " & total_base_iv_siva & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                    base_iva4 = total_base_iv - total_base_iv_siva

                    e.Graphics.DrawString("Iva (" & opciones.iva.Items.Item(4).ToString & " %): " & base_iva4 & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15

                End If
                If total_base_v_siva <> 0 Then
                    e.Graphics.DrawString("Base Imponible: " & total_base_v_siva & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                    base_iva5 = total_base_v - total_base_v_siva

                    e.Graphics.DrawString("Iva (" & opciones.iva.Items.Item(5).ToString & " %): " & base_iva5 & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15

                End If
                If total_base_vi_siva <> 0 Then
                    e.Graphics.DrawString("Base Imponible: " & total_base_vi_siva & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15
                    base_iva6 = total_base_vi - total_base_vi_siva
                    e.Graphics.DrawString("Iva (" & opciones.iva.Items.Item(6).ToString & " %): " & base_iva6 & " " & Form1.simbolo_moneda.Text, Font1, Brushes.Black, 10, posicion_lin)
                    posicion_lin = posicion_lin + 15

                End If
                posicion_lin = posicion_lin + 15

        End Select

        posicion_lin = posicion_lin + 15
        posicion_lin = posicion_lin + 15
        Dim importe_final_bien As String

        ' importe_final_bien takes stotal's default string form. The scan length is measured
        ' before dots are turned into commas, so the comma check works whichever separator the
        ' conversion produced.
        importe_final_bien = CDbl(stotal)

        Dim x As Integer = 0
        Dim digito22 As String = ""
        Dim cs22 As Integer = 0
        Dim cd22 As Integer = 0
        Dim ws_as_int22 As Boolean = False
        Dim j22 As String = ""

        cs22 = Len(Int(importe_final_bien))

        importe_final_bien = Replace(importe_final_bien, ".", ",")

        For x = 1 To cs22
            digito22 = Mid(importe_final_bien, x, 1)
            If digito22 = "," Or ws_as_int22 Then
                If digito22 <> "" And digito22 <> " " Then
                    cd22 = cd22 + 1
                    ws_as_int22 = True
                    j22 = j22 + digito22
                End If
            End If
        Next

        ' Pads the grand total to two decimals with the same rule as the line amounts: "25,5"
        ' becomes "25,50".
        If cd22 = 2 Then
            importe_final_bien = importe_final_bien & "0"
        End If

        If cd22 = 1 Then
            importe_final_bien = importe_final_bien & "00"
        End If

        If cd22 = 0 Then
            importe_final_bien = importe_final_bien & ",00"
        End If

        Select Case My.Settings.idioma

            Case "1"

                ' The grand total prints in the bold title font with the currency symbol.
                e.Graphics.DrawString("TOTAL IMPORTE: " & importe_final_bien & " " & Form1.simbolo_moneda.Text, titulo_Font, Brushes.Black, 10, posicion_lin)

            Case "2"

                e.Graphics.DrawString("MONTANT TOTAL: " & importe_final_bien & " " & Form1.simbolo_moneda.Text, titulo_Font, Brushes.Black, 10, posicion_lin)

            Case "3"

                e.Graphics.DrawString("TOTAL AMOUNT: " & importe_final_bien & " " & Form1.simbolo_moneda.Text, titulo_Font, Brushes.Black, 10, posicion_lin)

            Case Else

                e.Graphics.DrawString("TOTAL IMPORTE: " & importe_final_bien & " " & Form1.simbolo_moneda.Text, titulo_Font, Brushes.Black, 10, posicion_lin)

        End Select


        '-----------------------------------------------------
        'INICIO GENERAR QR
        '-----------------------------------------------------

        If My.Settings.usa_Ticketbai = "1" Then

            ' The whole QR section runs only when My.Settings.usa_Ticketbai is "1". Otherwise the
            ' footer continues straight after the total.
            Dim qrCodeEncoder As QRCodeEncoder
            Dim TbaiCertificadora As String
            Dim QR_TBAI As String

            qrCodeEncoder = New ThoughtWorks.QRCode.Codec.QRCodeEncoder()
            ' Byte encoding mode, 3 pixels per module and error-correction level M.
            qrCodeEncoder.QRCodeEncodeMode = QRCodeEncoder.ENCODE_MODE.BYTE
            qrCodeEncoder.QRCodeScale = Int32.Parse(3)
            qrCodeEncoder.QRCodeErrorCorrect = ThoughtWorks.QRCode.Codec.QRCodeEncoder.ERROR_CORRECTION.M

            Dim fecha_exp_tbai As DateTime = Now.Date
            ' The issue date is today's date, formatted dd/MM/yy with the slashes removed, giving
            ' six digits in day, month and two-digit-year order.
            Dim fecha_exp_tbai_text As String = Format(fecha_exp_tbai, "dd/MM/yy")
            Dim fecha_exp_tbai_num As String = fecha_exp_tbai_text.Replace("/", "")

            qrCodeEncoder.QRCodeVersion = 0

            Dim InicioTbai As String
            ' Takes the first 13 characters of Form1.ant_firma_fact_ant_tbai as the signature part
            ' of the identifier.
            InicioTbai = Mid(Form1.ant_firma_fact_ant_tbai, 1, 13)
            Dim nif_empresa_tbai As String = EMPRESA.nif.Text

            ' The identifier has the form TBAI-<company NIF>-<ddMMyy>-<13 characters>-. The
            ' trailing dash lets hash2 be appended directly.
            TbaiCertificadora = "TBAI-" + nif_empresa_tbai + "-" + fecha_exp_tbai_num + "-" + InicioTbai + "-"

            Dim postData As String
            Dim hash2 As String


            '-----------------------
            'tengo que hacer esta 
            'llamada para obtener su huella de esta consulta y proseguir
            '-----------------------

            postData = "action_post=CR8&trama=" + TbaiCertificadora
            Dim datatouri2 As String = "https://www.tpv-gestion.example/gestion/existe.php"
            Dim byteData2 As Byte() = Encoding.UTF8.GetBytes(postData)


            ' postData travels as the query string of the request made by getrequest_24. The
            ' returned text is appended to the identifier, both in the printed text and in the QR
            ' id field.
            hash2 = getrequest_24(New Uri(datatouri2 + "?" + postData))

            Dim impor_total_r As String = importe_final_bien

            ' The QR amount uses a dot decimal separator, so "25,50" becomes "25.50".
            impor_total_r = Replace(impor_total_r, ",", ".")
            '--------------------------------
            'SEGUNDO CÓDIGO QR
            '-------------------------

            Dim byteData3 As Byte()

            ' hacienda_foral selects one of three verification base addresses. This first version
            ' joins the fields with "|" and has no cr field, and it is used only as input to the
            ' second request.
            Select Case My.Settings.hacienda_foral

                Case "1"


                    QR_TBAI = "https://batuz.eus/QRTBAI/?id=" & TbaiCertificadora & hash2 & "|s=" & SERIE_F_ID & "|nf=" & Nticket.Text & "|i=" & impor_total_r

                Case "2"

                    QR_TBAI = "https://tbai.egoitza.gipuzkoa.eus/qr/?id=" & TbaiCertificadora & hash2 & "|s=" & SERIE_F_ID & "|nf=" & Nticket.Text & "|i=" & impor_total_r

                Case "3"

                    QR_TBAI = "https://ticketbai.araba.eus/tbai/qrtbai/?id=" & TbaiCertificadora & hash2 & "|s=" & SERIE_F_ID & "|nf=" & Nticket.Text & "|i=" & impor_total_r

            End Select

            postData = "action_post=CR8&trama=" + QR_TBAI
            byteData3 = Encoding.UTF8.GetBytes(postData)


            Dim hash_3 As String

            ' The second request's result becomes the cr field of the final QR text.
            hash_3 = getrequest_24(New Uri(datatouri2 + "?" + postData))

            ' The final QR text uses "&" separators and appends cr. Its id, series, number and
            ' amount are the same as in the first version.
            Select Case My.Settings.hacienda_foral

                Case "1"


                    QR_TBAI = "https://batuz.eus/QRTBAI/?id=" & TbaiCertificadora & hash2 & "&s=" & SERIE_F_ID & "&nf=" & Nticket.Text & "&i=" & impor_total_r & "&cr=" & hash_3

                Case "2"

                    QR_TBAI = "https://tbai.egoitza.gipuzkoa.eus/qr/?id=" & TbaiCertificadora & hash2 & "&s=" & SERIE_F_ID & "&nf=" & Nticket.Text & "&i=" & impor_total_r & "&cr=" & hash_3

                Case "3"

                    QR_TBAI = "https://ticketbai.araba.eus/tbai/qrtbai/?id=" & TbaiCertificadora & hash2 & "&s=" & SERIE_F_ID & "&nf=" & Nticket.Text & "&i=" & impor_total_r & "&cr=" & hash_3

            End Select


            Try

                posicion_lin = posicion_lin + 30

                ' The full identifier, including hash2, is printed as readable text 30 units above
                ' the QR image.
                e.Graphics.DrawString(TbaiCertificadora & hash2, Font1, Brushes.Black, 10, posicion_lin)
                posicion_lin = posicion_lin + 30
                ' The encoded bitmap is stored in ImgQR.Image, so it stays on the form after
                ' printing.
                Me.ImgQR.Image = qrCodeEncoder.Encode(QR_TBAI)


            Catch ex As Exception
                ' If encoding fails, the image is cleared and an error box is shown. Printing then
                ' continues without a QR code.
                Me.ImgQR.Image = Nothing
                MsgBox(ex.Message, MsgBoxStyle.Critical)
            End Try

            If Me.ImgQR.Image IsNot Nothing Then
                ' The QR image is drawn at x = 70, below the printed identifier.
                e.Graphics.DrawImage(Me.ImgQR.Image, 70, posicion_lin)
            End If

            ' 220 units are reserved for the QR area whether or not an image was drawn.
            posicion_lin = posicion_lin + 220

        End If

        '-----------------------------------------------------
        'FIN GENERAR QR
        '-----------------------------------------------------

        posicion_lin = posicion_lin + 15

        ' The bank account line is printed only when Impri_n_cuenta is "1". It joins the EMPRESA
        ' form's bank fields with spaces.
        If My.Settings.Impri_n_cuenta = "1" Then
            e.Graphics.DrawString(EMPRESA.desc_banco.Text & " " & EMPRESA.entidad.Text & " " & EMPRESA.oficina.Text & " " & EMPRESA.dc.Text & " " & EMPRESA.ncuenta.Text, Font1, Brushes.Black, 10, posicion_lin)
            posicion_lin = posicion_lin + 15
        End If

        ' The program version is stamped at the fixed point (700, 1100) in the 5-point font,
        ' independent of posicion_lin.
        e.Graphics.DrawString("D-TPV " & Form1.ver.Text, Font1_bloc, Brushes.Black, 700, 1100)
        posicion_lin = posicion_lin + 15
        ' The company name here comes from the EMPRESA form in the small QR font, whereas the
        ' header used this form's own nempresa control.
        e.Graphics.DrawString(EMPRESA.nempresa.Text, Font_QR, Brushes.Black, 10, posicion_lin)
        posicion_lin = posicion_lin + 150

        e.Graphics.DrawString(".", Font_QR, Brushes.Black, 10, posicion_lin)

        posicion_lin = posicion_lin + 10

        ' No further PrintPage calls follow for this document, so the invoice is a single page.
        e.HasMorePages = False

        ' Only dbCon2 is closed here. The fonts are disposed last, after every DrawString that
        ' uses them.
        Form1.dbCon2.Close()
        Font1.Dispose()
        Font1_bloc.Dispose()
        titulo_Font.Dispose()
        Font_QR.Dispose()

    End Sub




End Class
