' Prints a one-page sales report that breaks the selected tickets' line amounts down by VAT rate,
' using the report filters chosen on Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES. The print
' handler draws a title in the language held in My.Settings.idioma, builds a TICKETS query from
' those filters, then reads each ticket's L_TICKETS lines on a second connection and adds their
' tax-inclusive prices into seven per-rate sums. It then prints the four totals already shown on
' this form, and a base and tax line for each rate whose sum is positive. The rates come from
' Form1.tipo_iva_indice, and amounts are formatted with Form1.poner_ceros_importes.
Imports MySql.Data.MySqlClient
Imports System.Math

Partial Public Class TICKETS_ventas_de_CLIENTES
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' PrintPage handler that draws the whole report on one page. The layout is driven by the
    ''' integer posixy, which moves down a fixed number of points after each line. The x positions
    ''' are constants, except the amount column t1. Database errors end the handler early, after
    ''' whatever has already been drawn on the page.
    ''' </summary>
    Private Sub prt_PrintPage_ivas(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim line_height As Single
        Dim y_coord As Single = e.MarginBounds.Top
        Dim x_coord As Single = e.MarginBounds.Left
        Dim line_font As Font
        Dim oFont As Font = New Font("Arial", 8, FontStyle.Regular)
        Dim oFont2 As Font = New Font("Arial", 7, FontStyle.Regular)
        Dim tipo_iva As String
        Dim base_imponible As String
        Dim nombre_hoja As String
        Dim total As String
        Dim iva As String
        ' Language codes used throughout: "2" gives French text, "3" gives English, and "1" or any
        ' other value gives Spanish.
        Dim idioma_defecto As String = My.Settings.idioma

        ' Picks the report name that is joined to the title prefix below. Any unknown code falls
        ' through to the Spanish name, the same as code "1".
        If idioma_defecto <> "1" Then

            If idioma_defecto = "2" Then


                total = "Liste des ventes aux ventilées IVAS"


            ElseIf idioma_defecto = "3" Then


                total = "List Sales taxes disaggregated"


            Else


                total = "Listado de Ventas con IVAS desglosados"


            End If

        Else

            total = "Listado de Ventas con IVAS desglosados"


        End If


        line_font = oFont
        line_height = line_font.GetHeight(e.Graphics)
        Dim prn_titulo_font As Font = New System.Drawing.Font("Arial", 9, FontStyle.Bold)
        Dim prn_linea_pequeña_font As Font = New Font("Arial", 5, FontStyle.Regular)
        ' posixy starts at 0 as an Integer, so after the two increments the title is drawn at y =
        ' 30 from the top of the page, not from the margin.
        Dim posixy As Integer

        posixy = posixy + 15
        posixy = posixy + 15

        idioma_defecto = My.Settings.idioma

        ' The prefix is chosen with the same language rule as the report name. The English prefix
        ' has no trailing space, so it runs straight into the name.
        If idioma_defecto <> "1" Then

            If idioma_defecto = "2" Then

                e.Graphics.DrawString("Rapport: " & total, line_font, Brushes.Black, 10, posixy)


            ElseIf idioma_defecto = "3" Then

                e.Graphics.DrawString("Report:" & total, line_font, Brushes.Black, 10, posixy)


            Else
                e.Graphics.DrawString("Informe: " & total, line_font, Brushes.Black, 10, posixy)


            End If

        Else
            e.Graphics.DrawString("Informe: " & total, line_font, Brushes.Black, 10, posixy)


        End If

        ' With the two steps below, 55 points are added after the title, so the next drawn line
        ' starts at y = 30 + 55 = 85 plus the 15 added before the totals.
        posixy = posixy + 15
        posixy = posixy + 35

        y_coord += line_height

        posixy = posixy + 5

        Dim fecha_impresion As String
        Dim hora_impresion As String

        fecha_impresion = Format(Now.Date, "yyyy/MM/dd")


        Dim connectionstring As String

        ' Open on an already open connection throws, so the shared Form1.dbCon is closed first
        ' whenever it exists. Open then always starts from a closed state.
        If Form1.dbCon Is Nothing = False Then Form1.dbCon.Close()

        Try

            Form1.dbCon.Open()

        Catch myerror As MySqlException

            ' After the error is shown, notified and logged, the method stops.
            MsgBox(myerror.Message.ToString) ''mensaje suelto 158
            Form1.insertar_notificacion(" Error " & myerror.Message.ToString)
            Form1.gestion_de_error(myerror.Message.ToString)

            Dim conectado As Boolean = False
            Exit Sub

        End Try


        ' All filter values are read from the search form's controls, so that form must still hold
        ' the user's selection when the page is printed.
        With Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES

            Dim MySQLCommand As New MySqlCommand

            Dim MySQLReader As IDataReader


            Dim caracter As String
            Dim i3 As Integer
            Dim cadena4 As String
            Dim fin3 As Integer
            Dim filtro_cliente As String
            Dim filtro_local As String
            Dim filtro_TPV As String
            Dim filtro_vendedor As String
            Dim filtro_usuario As String
            Dim estado_check_anular As Boolean

            ' Index 0 of the client list means no client filter, shown as "0". Otherwise the code
            ' is the item text up to its first space; for example, "1234 Bar Centro" gives "1234".
            If .cliente.SelectedIndex <> 0 Then
                fin3 = Len(.cliente.SelectedItem.ToString)
                For i3 = 1 To fin3
                    caracter = Mid(.cliente.SelectedItem.ToString, i3, 1)
                    If caracter = " " Then
                        fin3 = i3 - 1
                        cadena4 = Mid(.cliente.SelectedItem.ToString, 1, fin3)
                        Exit For
                    End If
                Next

            Else

                cadena4 = "0"

            End If

            ' The local, TPV and seller filters use the selected list position, not the item text,
            ' turned into a string. Index 0 means no filter, and the same position number is later
            ' bound as @local, @tpv and @vendedor.
            filtro_local = .ComboBox1.SelectedIndex
            filtro_usuario = .usuarioslistados.SelectedIndex
            filtro_vendedor = .vendedor.SelectedIndex
            filtro_cliente = cadena4

            ' CheckState is converted to Boolean, so any state other than Unchecked counts as
            ' true. True keeps annulled tickets, and false adds the anulado <> '1' condition to
            ' every query below.
            estado_check_anular = .CheckBox1.CheckState


            ''hacemos los filtros disponibles 

            If filtro_local = "0" And filtro_vendedor = "0" And filtro_cliente = "0" Then ''muestra todo

                If estado_check_anular = True Then

                    MySQLCommand.CommandText = "SELECT * FROM TICKETS where (fecha between @fecha1 And @fecha2)"


                Else
                    MySQLCommand.CommandText = "SELECT * FROM TICKETS where (fecha between @fecha1 And @fecha2) and ( anulado <> '1')"


                End If

            Else '' ***************************** filtro por local  **************************

                ' Local only: a local is chosen, with no TPV and no client.
                If filtro_local <> "0" And filtro_usuario = "0" And filtro_cliente = "0" Then

                    If estado_check_anular = True Then


                        MySQLCommand.CommandText = "SELECT * FROM TICKETS where (local = @local)and (fecha between @fecha1 And @fecha2)"
                    Else
                        MySQLCommand.CommandText = "SELECT * FROM TICKETS where (local = @local)and (fecha between @fecha1 And @fecha2) and ( anulado <> '1')"


                    End If

                Else


                    '' filtro por local  compuesto ( local y TPV)

                    If filtro_local <> 0 And filtro_usuario <> 0 Then

                        If estado_check_anular = True Then


                            MySQLCommand.CommandText = "SELECT * FROM TICKETS where (local = @local)and (TPV = @tpv)and (fecha between @fecha1 And @fecha2)"
                        Else
                            MySQLCommand.CommandText = "SELECT * FROM TICKETS where (local = @local)and (TPV = @tpv)and (fecha between @fecha1 And @fecha2) and ( anulado <> '1')"


                        End If


                    Else


                    End If

                End If

            End If

            '' ******************************************************************************************************************
            '' **************************************** filtro_por_vendedor *****************************************************
            '' ******************************************************************************************************************


            If filtro_vendedor <> "0" And filtro_cliente = "0" Then

                If estado_check_anular = True Then
                    MySQLCommand.CommandText = "SELECT * FROM TICKETS where (vendedor = @vendedor) and (fecha between @fecha1 And @fecha2)"


                Else
                    MySQLCommand.CommandText = "SELECT * FROM TICKETS where (vendedor = @vendedor) and (fecha between @fecha1 And @fecha2) and ( anulado <> '1')"


                End If

                If filtro_local <> "0" And filtro_usuario = "0" Then
                    If estado_check_anular = True Then
                        MySQLCommand.CommandText = "SELECT * FROM TICKETS where (vendedor = @vendedor)and (local = @local)and (fecha between @fecha1 And @fecha2)"

                    Else
                        MySQLCommand.CommandText = "SELECT * FROM TICKETS where (vendedor = @vendedor)and (local = @local)and (fecha between @fecha1 And @fecha2) and ( anulado <> '1')"


                    End If

                Else

                    ' The seller, local and TPV are all filtered together when a TPV position is
                    ' chosen as well as a local.
                    If filtro_local <> 0 And filtro_usuario <> 0 Then

                        If estado_check_anular = True Then
                            MySQLCommand.CommandText = "SELECT * FROM TICKETS where (vendedor = @vendedor) and (local = @local)and (TPV = @tpv)and (fecha between @fecha1 And @fecha2)"
                        Else
                            MySQLCommand.CommandText = "SELECT * FROM TICKETS where (vendedor = @vendedor) and (local = @local)and (TPV = @tpv)and (fecha between @fecha1 And @fecha2) and ( anulado <> '1')"


                        End If

                    Else


                    End If

                End If

            Else


            End If

            ' Client filter, which only narrows by date and annulled state. Local, TPV and seller
            ' are ignored here.
            If filtro_cliente <> "0" Then

                If estado_check_anular = True Then
                    MySQLCommand.CommandText = "SELECT * FROM TICKETS where (cliente = @cliente) and (fecha between @fecha1 And @fecha2)"


                Else
                    MySQLCommand.CommandText = "SELECT * FROM TICKETS where (cliente = @cliente) and (fecha between @fecha1 And @fecha2) and ( anulado <> '1')"


                End If

            End If

            ' All six parameters are bound whatever query was chosen, so every variant can use the
            ' same setup. The date boxes' text is passed as is, so its format must be one that
            ' MySQL can compare with the fecha column.
            MySQLCommand.Connection = Form1.dbCon
            MySQLCommand.CommandType = CommandType.Text
            MySQLCommand.Parameters.AddWithValue("@fecha1", .fechalistados1.Text)
            MySQLCommand.Parameters.AddWithValue("@fecha2", .fechalistados2.Text)
            MySQLCommand.Parameters.AddWithValue("@local", filtro_local)
            MySQLCommand.Parameters.AddWithValue("@tpv", filtro_usuario)
            MySQLCommand.Parameters.AddWithValue("@vendedor", filtro_vendedor)
            MySQLCommand.Parameters.AddWithValue("@cliente", filtro_cliente)

            Try

                MySQLReader = MySQLCommand.ExecuteReader()

            Catch myerror As MySqlException

                ' The title has already been drawn by this point, so exiting here still prints a
                ' page that carries only the title.
                MsgBox(myerror.Message.ToString) ''mensaje suelto 255
                Form1.insertar_notificacion(" Error " & myerror.Message.ToString)
                Form1.gestion_de_error(myerror.Message.ToString)
                Exit Sub

            End Try

            ' Seven running sums of tax-inclusive line prices, one per rate slot. iva_art "0" goes
            ' to base1 and so on up to "6" into base7. All of them start at 0, so a slot with no
            ' lines stays at 0 and is not printed.
            Dim base3 As Double
            Dim base4 As Double
            Dim base5 As Double
            Dim base6 As Double
            Dim base7 As Double
            Dim base1 As Double
            Dim base2 As Double


            ' For each ticket, its lines are read right away, before the next ticket row is
            ' fetched.
            While (MySQLReader.Read = True)

                ' A second connection is used because dbCon still has the ticket reader open, and
                ' a MySQL connection allows only one open reader at a time. dbCon2 is reopened and
                ' closed once for every ticket.
                If Form1.dbCon2 Is Nothing = False Then Form1.dbCon2.Close()

                Form1.dbCon2.Open()

                Dim MySQLCommand2 As New MySqlCommand


                MySQLCommand2.Connection = Form1.dbCon2
                MySQLCommand2.CommandText = "SELECT * FROM L_TICKETS where n_ticket = @n_ticket;"
                ' Links each line to its ticket through the n_Ticket column of the current ticket
                ' row.
                MySQLCommand2.Parameters.AddWithValue("@n_ticket", MySQLReader.Item("n_Ticket"))
                MySQLCommand2.CommandType = CommandType.Text

                Dim MySQLReader2 As IDataReader
                MySQLReader2 = MySQLCommand2.ExecuteReader()

                While (MySQLReader2.Read() = True)

                    ' iva_art is compared as an Object against the strings "0" to "6" through late
                    ' binding. Lines with any other code are not added to any sum and do not
                    ' appear in the breakdown.
                    Dim ivas As Object = MySQLReader2.Item("iva_art")
                    If ivas = "0" Then

                        ' Precio_CIVA is summed as a tax-inclusive amount. CDbl reads it using the
                        ' current culture.
                        base1 = base1 + CDbl(MySQLReader2.Item("Precio_CIVA"))

                    ElseIf ivas = "1" Then

                        base2 = base2 + CDbl(MySQLReader2.Item("Precio_CIVA"))

                    ElseIf ivas = "2" Then

                        base3 = base3 + CDbl(MySQLReader2.Item("Precio_CIVA"))

                    ElseIf ivas = "3" Then

                        base4 = base4 + CDbl(MySQLReader2.Item("Precio_CIVA"))

                    ElseIf ivas = "4" Then

                        base5 = base5 + CDbl(MySQLReader2.Item("Precio_CIVA"))

                    ElseIf ivas = "5" Then

                        base6 = base6 + CDbl(MySQLReader2.Item("Precio_CIVA"))

                    ElseIf ivas = "6" Then

                        base7 = base7 + CDbl(MySQLReader2.Item("Precio_CIVA"))


                    End If

                End While

                MySQLReader2.Close()

                ' Reader and connection are closed before the next ticket, so the reopen at the
                ' top of the loop always starts from a closed state.
                Form1.dbCon2.Close()


            End While
            MySQLReader.Close()

            Dim t1 As Integer

            Dim tipo As String

            posixy = posixy + 15

            ' t1 is the x position of the amount column, set from the character length of the
            ' cash-sales total. A longer text starts further left, so its right end stays roughly
            ' in the same place. The enriched ticket setting moves the whole column left.
            Select Case (My.Settings.impr_ticket_enri)

                Case False ''no Enriquecido

                    ' Example for the plain layout: "12,50" has 5 characters and gives x = 339,
                    ' while "1.234,50" has 8 and gives x = 320. A length outside 4 to 8 leaves t1
                    ' at 0, which puts the amounts at the left edge.
                    Select Case Len(totvc.Text)


                        Case 4
                            t1 = 345

                        Case 5
                            t1 = 339

                        Case 6
                            t1 = 332

                        Case 7

                            t1 = 325


                        Case 8
                            t1 = 320


                    End Select


                Case True

                    ' Same idea for the enriched layout, with the column moved 135 points left;
                    ' for example, 5 characters give 204 instead of 339.
                    Select Case Len(totvc.Text)


                        Case 4
                            t1 = 210

                        Case 5
                            t1 = 204

                        Case 6
                            t1 = 197

                        Case 7

                            t1 = 190


                        Case 8
                            t1 = 185


                    End Select


            End Select

            ' Each total line below is 20 points below the one before it.
            posixy = posixy + 20

            idioma_defecto = My.Settings.idioma

            If idioma_defecto <> "1" Then

                If idioma_defecto = "2" Then

                    e.Graphics.DrawString("Ventes au comptant TOTAL:", prn_titulo_font, Brushes.Black, 10, posixy)


                ElseIf idioma_defecto = "3" Then

                    e.Graphics.DrawString("TOTAL Cash Sales:", prn_titulo_font, Brushes.Black, 10, posixy)


                Else
                    e.Graphics.DrawString("TOTAL Ventas Contado:", prn_titulo_font, Brushes.Black, 10, posixy)


                End If

            Else
                e.Graphics.DrawString("TOTAL Ventas Contado:", prn_titulo_font, Brushes.Black, 10, posixy)


            End If

            ' The four totals are copied from this form's own labels, not worked out from the
            ' query above. All of them share the t1 column worked out from the cash total's
            ' length.
            e.Graphics.DrawString(totvc.Text & " " & Form1.simbolo_moneda.Text, prn_titulo_font, Brushes.Black, t1, posixy)
            posixy = posixy + 20

            idioma_defecto = My.Settings.idioma

            If idioma_defecto <> "1" Then

                If idioma_defecto = "2" Then

                    e.Graphics.DrawString("TOTAL carte de crédit ventes:", prn_titulo_font, Brushes.Black, 10, posixy)


                ElseIf idioma_defecto = "3" Then

                    e.Graphics.DrawString("TOTAL Sales TC:", prn_titulo_font, Brushes.Black, 10, posixy)


                Else
                    e.Graphics.DrawString("TOTAL Ventas TC:", prn_titulo_font, Brushes.Black, 10, posixy)


                End If

            Else
                e.Graphics.DrawString("TOTAL Ventas TC:", prn_titulo_font, Brushes.Black, 10, posixy)


            End If

            ' The card-sales total is taken from totvtc.
            e.Graphics.DrawString(totvtc.Text & " " & Form1.simbolo_moneda.Text, prn_titulo_font, Brushes.Black, t1, posixy)

            posixy = posixy + 20

            idioma_defecto = My.Settings.idioma

            If idioma_defecto <> "1" Then

                If idioma_defecto = "2" Then

                    e.Graphics.DrawString("Ventes totales: ", prn_titulo_font, Brushes.Black, 10, posixy)


                ElseIf idioma_defecto = "3" Then

                    e.Graphics.DrawString("Total Sales:", prn_titulo_font, Brushes.Black, 10, posixy)


                Else
                    e.Graphics.DrawString("TOTAL Ventas: ", prn_titulo_font, Brushes.Black, 10, posixy)


                End If

            Else
                e.Graphics.DrawString("TOTAL Ventas: ", prn_titulo_font, Brushes.Black, 10, posixy)


            End If

            ' The overall sales total is taken from totv.
            e.Graphics.DrawString(totv.Text & " " & Form1.simbolo_moneda.Text, prn_titulo_font, Brushes.Black, t1, posixy)
            posixy = posixy + 20

            idioma_defecto = My.Settings.idioma

            If idioma_defecto <> "1" Then

                If idioma_defecto = "2" Then

                    e.Graphics.DrawString("Billets TOTAL:", prn_titulo_font, Brushes.Black, 10, posixy)


                ElseIf idioma_defecto = "3" Then

                    e.Graphics.DrawString("TOTAL TICKETS:", prn_titulo_font, Brushes.Black, 10, posixy)


                Else
                    e.Graphics.DrawString("TOTAL TICKETS:", prn_titulo_font, Brushes.Black, 10, posixy)


                End If

            Else
                e.Graphics.DrawString("TOTAL TICKETS:", prn_titulo_font, Brushes.Black, 10, posixy)


            End If

            ' The ticket count is printed as is, with no currency symbol.
            e.Graphics.DrawString(totti.Text, prn_titulo_font, Brushes.Black, t1, posixy)


            posixy = posixy + 20
            posixy = posixy + 5


            ' Each rate slot is printed only when its sum is positive, so slots with no lines, or
            ' whose lines add up to zero or less, leave no gap on the page.
            If base1 > 0 Then

                ' Slot 1 holds lines with iva_art "0" and uses rate index 1 from
                ' Form1.tipo_iva_indice, so the code stored on a line is one less than the rate
                ' index.
                tipo_iva = Form1.tipo_iva_indice(1)


                ' The rate is padded to two digits so that it can act as the decimal part of a
                ' multiplier. For example, "4" becomes "04" and "21" stays "21".
                If Len(tipo_iva) = 1 Then
                    tipo = "0" + tipo_iva
                Else
                    tipo = tipo_iva
                End If
                ' Builds the multiplier as text, such as "1,21" for 21 % or "1,04" for 4 %. CDbl
                ' reads it using the current culture, so this gives 1.21 or 1.04 only where the
                ' comma is the decimal separator.
                iva = "1," & tipo

                ' Taxable base is the gross sum divided by the multiplier, rounded to cents and
                ' kept as formatted text. For example, a gross of 121.00 at 21 % gives 121 / 1.21
                ' = 100.00.
                base_imponible = Form1.poner_ceros_importes(Round((base1 / CDbl(iva)), 2))

                idioma_defecto = My.Settings.idioma

                If idioma_defecto <> "1" Then

                    If idioma_defecto = "2" Then


                        e.Graphics.DrawString("Montant de la taxe de base " & tipo_iva & " % = " & base_imponible & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)

                    ElseIf idioma_defecto = "3" Then

                        e.Graphics.DrawString("TAX base" & tipo_iva & " % = " & base_imponible & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)

                    Else

                        e.Graphics.DrawString("Base Imponible IVA " & tipo_iva & " % = " & base_imponible & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)

                    End If

                Else
                    e.Graphics.DrawString("Base Imponible IVA " & tipo_iva & " % = " & base_imponible & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)

                End If

                ' The tax line is drawn 15 points under the base line, and 20 points follow before
                ' the next slot.
                posixy = posixy + 15

                idioma_defecto = My.Settings.idioma

                If idioma_defecto <> "1" Then

                    If idioma_defecto = "2" Then


                        ' Tax is the gross sum minus the rounded base, so base plus tax always
                        ' adds back to the gross; for 121.00 and a base of 100.00 it is 21.00.
                        ' base_imponible is text here, so it is converted back to a number for the
                        ' subtraction.
                        e.Graphics.DrawString("Impôt " & tipo_iva & " % = " & Form1.poner_ceros_importes(Round(base1 - base_imponible, 2)) & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)

                    ElseIf idioma_defecto = "3" Then

                        ' The English tax line has no space before the currency symbol, unlike the
                        ' other languages.
                        e.Graphics.DrawString("TAX " & tipo_iva & "% =" & Form1.poner_ceros_importes(Round(base1 - base_imponible, 2)) & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)


                    Else

                        e.Graphics.DrawString("IVA " & tipo_iva & " % = " & Form1.poner_ceros_importes(Round(base1 - base_imponible, 2)) & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)


                    End If

                Else
                    e.Graphics.DrawString("IVA " & tipo_iva & " % = " & Form1.poner_ceros_importes(Round(base1 - base_imponible, 2)) & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)


                End If


                posixy = posixy + 20

            End If

            ' Slot 2: lines with iva_art "1" and rate index 2, handled in the same way as slot 1.
            If base2 > 0 Then


                tipo_iva = Form1.tipo_iva_indice(2)


                If Len(tipo_iva) = 1 Then
                    tipo = "0" + tipo_iva
                Else
                    tipo = tipo_iva
                End If
                iva = "1," & tipo

                ' Same base rule: for example, 104.00 at 4 % gives 104 / 1.04 = 100.00, and the
                ' tax line then shows 4.00.
                base_imponible = Form1.poner_ceros_importes(Round((base2 / CDbl(iva)), 2))

                idioma_defecto = My.Settings.idioma

                If idioma_defecto <> "1" Then

                    If idioma_defecto = "2" Then

                        e.Graphics.DrawString("Montant de la taxe de base " & tipo_iva & " % = " & base_imponible & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)


                    ElseIf idioma_defecto = "3" Then

                        e.Graphics.DrawString("TAX base " & tipo_iva & " % = " & base_imponible & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)


                    Else

                        e.Graphics.DrawString("Base Imponible IVA " & tipo_iva & " % = " & base_imponible & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)


                    End If


                Else
                    e.Graphics.DrawString("Base Imponible IVA " & tipo_iva & " % = " & base_imponible & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)


                End If

                posixy = posixy + 15

                idioma_defecto = My.Settings.idioma

                If idioma_defecto <> "1" Then

                    If idioma_defecto = "2" Then


                        e.Graphics.DrawString("Impôt " & tipo_iva & " % = " & Form1.poner_ceros_importes(Round(base2 - base_imponible, 2)) & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)

                    ElseIf idioma_defecto = "3" Then

                        e.Graphics.DrawString("TAX " & tipo_iva & " % = " & Form1.poner_ceros_importes(Round(base2 - base_imponible, 2)) & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)


                    Else

                        e.Graphics.DrawString("IVA " & tipo_iva & " % = " & Form1.poner_ceros_importes(Round(base2 - base_imponible, 2)) & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)


                    End If


                Else
                    e.Graphics.DrawString("IVA " & tipo_iva & " % = " & Form1.poner_ceros_importes(Round(base2 - base_imponible, 2)) & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)


                End If

                posixy = posixy + 20

            End If


            ' Slot 3: lines with iva_art "2" and rate index 3.
            If base3 > 0 Then


                tipo_iva = Form1.tipo_iva_indice(3)


                If Len(tipo_iva) = 1 Then
                    tipo = "0" + tipo_iva
                Else
                    tipo = tipo_iva
                End If
                iva = "1," & tipo

                base_imponible = Form1.poner_ceros_importes(Round((base3 / CDbl(iva)), 2))

                idioma_defecto = My.Settings.idioma

                If idioma_defecto <> "1" Then

                    If idioma_defecto = "2" Then


                        e.Graphics.DrawString("Montant de la taxe de base " & tipo_iva & " % = " & base_imponible & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)

                    ElseIf idioma_defecto = "3" Then


                        e.Graphics.DrawString("TAX base " & tipo_iva & " % = " & base_imponible & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)

                    Else

                        e.Graphics.DrawString("Base Imponible IVA " & tipo_iva & " % = " & base_imponible & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)

                    End If


                Else
                    e.Graphics.DrawString("Base Imponible IVA " & tipo_iva & " % = " & base_imponible & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)


                End If

                posixy = posixy + 15

                idioma_defecto = My.Settings.idioma

                If idioma_defecto <> "1" Then

                    If idioma_defecto = "2" Then


                        e.Graphics.DrawString("Impôt " & tipo_iva & " % = " & Form1.poner_ceros_importes(Round(base3 - base_imponible, 2)) & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)

                    ElseIf idioma_defecto = "3" Then

                        e.Graphics.DrawString("TAX " & tipo_iva & " % = " & Form1.poner_ceros_importes(Round(base3 - base_imponible, 2)) & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)


                    Else

                        e.Graphics.DrawString("IVA " & tipo_iva & " % = " & Form1.poner_ceros_importes(Round(base3 - base_imponible, 2)) & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)


                    End If


                Else
                    e.Graphics.DrawString("IVA " & tipo_iva & " % = " & Form1.poner_ceros_importes(Round(base3 - base_imponible, 2)) & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)


                End If

                posixy = posixy + 20

            End If

            ' Slot 4: lines with iva_art "3" and rate index 4.
            If base4 > 0 Then


                tipo_iva = Form1.tipo_iva_indice(4)


                If Len(tipo_iva) = 1 Then
                    tipo = "0" + tipo_iva
                Else
                    tipo = tipo_iva
                End If
                iva = "1," & tipo

                base_imponible = Form1.poner_ceros_importes(Round((base4 / CDbl(iva)), 2))


                idioma_defecto = My.Settings.idioma

                If idioma_defecto <> "1" Then

                    If idioma_defecto = "2" Then


                        e.Graphics.DrawString("Montant de la taxe de base " & tipo_iva & " % = " & base_imponible & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)

                    ElseIf idioma_defecto = "3" Then

                        e.Graphics.DrawString("TAX base " & tipo_iva & " % = " & base_imponible & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)

                    Else

                        e.Graphics.DrawString("Base Imponible IVA " & tipo_iva & " % = " & base_imponible & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)

                    End If


                Else
                    e.Graphics.DrawString("Base Imponible IVA " & tipo_iva & " % = " & base_imponible & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)


                End If

                posixy = posixy + 15

                idioma_defecto = My.Settings.idioma

                If idioma_defecto <> "1" Then

                    If idioma_defecto = "2" Then


                        e.Graphics.DrawString("Impôt " & tipo_iva & " % = " & Form1.poner_ceros_importes(Round(base4 - base_imponible, 2)) & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)

                    ElseIf idioma_defecto = "3" Then

                        e.Graphics.DrawString("TAX " & tipo_iva & " % = " & Form1.poner_ceros_importes(Round(base4 - base_imponible, 2)) & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)


                    Else

                        e.Graphics.DrawString("IVA " & tipo_iva & " % = " & Form1.poner_ceros_importes(Round(base4 - base_imponible, 2)) & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)

                    End If

                Else
                    e.Graphics.DrawString("IVA " & tipo_iva & " % = " & Form1.poner_ceros_importes(Round(base4 - base_imponible, 2)) & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)


                End If

                posixy = posixy + 20

            End If


            ' Slot 5: lines with iva_art "4" and rate index 5.
            If base5 > 0 Then

                tipo_iva = Form1.tipo_iva_indice(5)


                If Len(tipo_iva) = 1 Then
                    tipo = "0" + tipo_iva
                Else
                    tipo = tipo_iva
                End If
                iva = "1," & tipo

                base_imponible = Form1.poner_ceros_importes(Round((base5 / CDbl(iva)), 2))

                idioma_defecto = My.Settings.idioma

                If idioma_defecto <> "1" Then

                    If idioma_defecto = "2" Then


                        e.Graphics.DrawString("Montant de la taxe de base " & tipo_iva & " % = " & base_imponible & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)

                    ElseIf idioma_defecto = "3" Then

                        e.Graphics.DrawString("TAX base " & tipo_iva & " % = " & base_imponible & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)

                    Else

                        e.Graphics.DrawString("Base Imponible IVA " & tipo_iva & " % = " & base_imponible & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)


                    End If


                Else
                    e.Graphics.DrawString("Base Imponible IVA " & tipo_iva & " % = " & base_imponible & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)


                End If

                posixy = posixy + 15

                idioma_defecto = My.Settings.idioma

                If idioma_defecto <> "1" Then

                    If idioma_defecto = "2" Then


                        e.Graphics.DrawString("Impôt " & tipo_iva & " % = " & Form1.poner_ceros_importes(Round(base5 - base_imponible, 2)) & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)

                    ElseIf idioma_defecto = "3" Then

                        e.Graphics.DrawString("TAX " & tipo_iva & " % = " & Form1.poner_ceros_importes(Round(base5 - base_imponible, 2)) & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)

                    Else

                        e.Graphics.DrawString("IVA " & tipo_iva & " % = " & Form1.poner_ceros_importes(Round(base5 - base_imponible, 2)) & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)


                    End If


                Else
                    e.Graphics.DrawString("IVA " & tipo_iva & " % = " & Form1.poner_ceros_importes(Round(base5 - base_imponible, 2)) & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)


                End If

                posixy = posixy + 20

            End If

            ' Slot 6: lines with iva_art "5" and rate index 6.
            If base6 > 0 Then

                tipo_iva = Form1.tipo_iva_indice(6)
                If Len(tipo_iva) = 1 Then
                    tipo = "0" + tipo_iva
                Else
                    tipo = tipo_iva
                End If
                iva = "1," & tipo
                ' As in slots one to five, this sum is divided by the rate to give the base.
                base_imponible = Form1.poner_ceros_importes(Round((base6 / CDbl(iva)), 2))
                idioma_defecto = My.Settings.idioma

                If idioma_defecto <> "1" Then

                    If idioma_defecto = "2" Then


                        e.Graphics.DrawString("Montant de la taxe de base " & tipo_iva & " % = " & base_imponible & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)

                    ElseIf idioma_defecto = "3" Then

                        e.Graphics.DrawString("TAX base " & tipo_iva & " % = " & base_imponible & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)

                    Else

                        e.Graphics.DrawString("Base Imponible IVA " & tipo_iva & " % = " & base_imponible & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)


                    End If


                Else
                    e.Graphics.DrawString("Base Imponible IVA " & tipo_iva & " % = " & base_imponible & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)


                End If

                posixy = posixy + 15
                idioma_defecto = My.Settings.idioma

                If idioma_defecto <> "1" Then

                    If idioma_defecto = "2" Then


                        e.Graphics.DrawString("Impôt " & tipo_iva & " % = " & Form1.poner_ceros_importes(Round(base6 - base_imponible, 2)) & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)

                    ElseIf idioma_defecto = "3" Then

                        e.Graphics.DrawString("TAX " & tipo_iva & " % = " & Form1.poner_ceros_importes(Round(base6 - base_imponible, 2)) & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)

                    Else

                        e.Graphics.DrawString("IVA " & tipo_iva & " % = " & Form1.poner_ceros_importes(Round(base6 - base_imponible, 2)) & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)


                    End If


                Else
                    e.Graphics.DrawString("IVA " & tipo_iva & " % = " & Form1.poner_ceros_importes(Round(base6 - base_imponible, 2)) & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)


                End If

                posixy = posixy + 20

            End If


            ' Slot 7: lines with iva_art "6" and rate index 7. It uses the same two-digit padding
            ' and "1," multiplier as the other slots.
            If base7 > 0 Then

                tipo_iva = Form1.tipo_iva_indice(7)
                If Len(tipo_iva) = 1 Then
                    tipo = "0" + tipo_iva
                Else
                    tipo = tipo_iva
                End If
                iva = "1," & tipo
                ' Like slot six, the sum is divided by the rate to give the base. This
                ' slot is labelled IGIC in every language, and the French setting uses the Spanish
                ' wording.
                base_imponible = Form1.poner_ceros_importes(Round((base7 / CDbl(iva)), 2))

                idioma_defecto = My.Settings.idioma

                If idioma_defecto <> "1" Then

                    If idioma_defecto = "2" Then


                        e.Graphics.DrawString("Base Imponible IGIC " & tipo_iva & " % = " & base_imponible & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)

                    ElseIf idioma_defecto = "3" Then

                        e.Graphics.DrawString("Taxable IGIC" & tipo_iva & "% =" & base_imponible & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)

                    Else

                        e.Graphics.DrawString("Base Imponible IGIC " & tipo_iva & " % = " & base_imponible & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)


                    End If

                Else
                    e.Graphics.DrawString("Base Imponible IGIC " & tipo_iva & " % = " & base_imponible & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)


                End If

                posixy = posixy + 15

                idioma_defecto = My.Settings.idioma

                If idioma_defecto <> "1" Then

                    If idioma_defecto = "2" Then


                        e.Graphics.DrawString("IGIC " & tipo_iva & " % = " & Form1.poner_ceros_importes(Round(base7 - base_imponible, 2)) & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)

                    ElseIf idioma_defecto = "3" Then

                        ' The tax line keeps the same gross-minus-base rule, so a gross of 107.00
                        ' at 7 % shows a base of 100.00 and a tax of 7.00.
                        e.Graphics.DrawString("IGIC" & tipo_iva & "% =" & Form1.poner_ceros_importes(Round(base7 - base_imponible, 2)) & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)

                    Else

                        e.Graphics.DrawString("IGIC " & tipo_iva & " % = " & Form1.poner_ceros_importes(Round(base7 - base_imponible, 2)) & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)


                    End If


                Else
                    e.Graphics.DrawString("IGIC " & tipo_iva & " % = " & Form1.poner_ceros_importes(Round(base7 - base_imponible, 2)) & " " & Form1.simbolo_moneda.Text, oFont, Brushes.Black, 10, posixy)


                End If

                posixy = posixy + 20

            End If

            posixy = posixy + 15

            ' Footer line in the 5-point font, showing the version text taken from Form1.ver.
            e.Graphics.DrawString("D-TPV v." & Form1.ver.Text, prn_linea_pequeña_font, Brushes.Black, 10, posixy) ''**************************************************************************** CABECERO VERSION
            posixy = posixy + 10

            posixy = posixy + 10

            ' The whole report fits on one page by design, so printing stops after this page
            ' however many slots were printed.
            e.HasMorePages = False

            ' line_font refers to the same object as oFont, so disposing oFont also disposes it.
            ' These fonts are created on every call to the handler, so they are released here.
            oFont.Dispose()
            oFont2.Dispose()
            prn_titulo_font.Dispose()
            prn_linea_pequeña_font.Dispose()

        End With


    End Sub


End Class
