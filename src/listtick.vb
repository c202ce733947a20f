' Lists sales tickets for a chosen date range, with optional shop, terminal, vendor and client
' filters. The search hands the filters to Form1.showgrid4, then recomputes the status-bar totals
' by reading each ticket in DataGrid4 again from the TICKETS table. Clicking a grid row loads that
' ticket into the Modtick dialog. Button4 prints the grid in landscape over as many pages as
' needed, with the fields f, Filas, Columnas, datgr and pagina carrying the position between
' PrintPage calls. Button5 runs its own TICKETS query with the same filters and prints a one-page
' tax breakdown that reuses the totals from the last search. Every query here uses the shared
' Form1.dbCon, closing and reopening it first.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports System.Math


Public Class listtick

    ''' <summary>
    ''' f is the index of the next DataGrid4 row to print. It lives at class level so prt_PrintPage
    ''' can resume on a new page where the previous page stopped, and Button4 sets it back to 0
    ''' after printing. c is the column counter of the same routine.
    ''' </summary>
    Dim f, c, ft, ct As Integer
    ''' <summary>
    ''' Row and column counts of the grid being printed. Button4 captures them before printing, so
    ''' every page works within the same bounds.
    ''' </summary>
    Dim Filas, Columnas As Object
    ''' <summary>
    ''' Page number shown in the grid printout footer. Button4 resets it to 1, and prt_PrintPage
    ''' adds 1 each time another page follows.
    ''' </summary>
    Dim pagina As Integer = 1
    ''' <summary>
    ''' Grid whose cells prt_PrintPage draws; Button4 points it at DataGrid4.
    ''' </summary>
    Dim datgr As DataGridView

    Private Sub fechalistados1_Click(sender As System.Object, e As System.EventArgs) Handles fechalistados1.Click
        ' Clicking the start-date box shows calendar MC1; MC1_LostFocus hides it again.
        MC1.Visible = True
    End Sub
    Private Sub fechalistados1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles fechalistados1.KeyPress
        ' Replacing the typed character with Chr(0) blocks keyboard entry. The box therefore only
        ' ever holds the yyyy-MM-dd text written by the calendar handlers, the form later bound to
        ' @desde.
        e.KeyChar = Chr(0)
    End Sub
    Private Sub fechalistados1_TextChanged(sender As System.Object, e As System.EventArgs) Handles fechalistados1.TextChanged

    End Sub
    Private Sub fechalistados2_Click(sender As System.Object, e As System.EventArgs) Handles fechalistados2.Click
        ' Clicking the end-date box shows calendar MC2; MC2_LostFocus hides it again.
        MC2.Visible = True
    End Sub
    Private Sub fechalistados2_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles fechalistados2.KeyPress
        ' Blocks typing in the end date, so it only holds the calendar text used as @hasta.
        e.KeyChar = Chr(0)
    End Sub
    Private Sub usuarioslistados_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles usuarioslistados.KeyPress
        ' Blocks typing in the terminal list, so its value can only be one of its items, and the
        ' selected index is what gets sent as the terminal filter.
        e.KeyChar = Chr(0)
    End Sub
    Private Sub MC1_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC1.DateChanged
        ' DateChanged also fires while the user browses months or drags a range, so the box
        ' follows every change. e.Start is the first day of the range, formatted so that BETWEEN
        ' against the fecha column compares like with like.
        Me.fechalistados1.Text = e.Start.ToString("yyyy-MM-dd")

    End Sub

    Private Sub MC2_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC2.DateChanged
        ' Same as MC1: the first day of MC2's range becomes the end date text.
        Me.fechalistados2.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC2_DateSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC2.DateSelected
        ' DateSelected writes the same value when a day is picked explicitly, so either event
        ' leaves the box in the same state.
        Me.fechalistados2.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MC2.LostFocus
        ' Hiding on focus loss closes the calendar as soon as the user moves to another control,
        ' keeping the already written date.
        MC2.Visible = False
    End Sub

    Private Sub MC1_DateSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC1.DateSelected
        ' Picking a day in MC1 writes the start date, the same way as its DateChanged handler.
        Me.fechalistados1.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MC1.LostFocus
        ' Hides the start calendar once it loses focus.
        MC1.Visible = False
    End Sub

    Private Sub ComboBox1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox1.KeyPress
        ' Blocks typing in the shop list, so only its items can be selected.
        e.KeyChar = Chr(0)
    End Sub

    ''' <summary>
    ''' ComboBox1 picks the shop. VB treats any non-zero index as True, so index 0, the first entry,
    ''' takes the Else branch and resets the terminal list to a single 'all' entry. Any other index,
    ''' including -1 when nothing is selected, asks Form1.llenarTPV_list to load terminals for that
    ''' index.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If ComboBox1.SelectedIndex Then
            Form1.llenarTPV_list(ComboBox1.SelectedIndex)
        Else
            ' Index 0 of usuarioslistados is this localized 'all' entry, which the queries read as
            ' 'no terminal filter'.
            usuarioslistados.Items.Clear()
            ' My.Settings.idioma picks the caption language: '1' Spanish, '2' French, '3' English,
            ' and any other value falls back to Spanish. The same switch recurs throughout the
            ' form.
            Select Case My.Settings.idioma
                Case "1"
                    usuarioslistados.Items.Add("Todas las TPV")
                Case "2"
                    usuarioslistados.Items.Add("Tous les POS")
                Case "3"
                    usuarioslistados.Items.Add("All POS")
                Case Else
                    usuarioslistados.Items.Add("Todas las TPV")
            End Select
            ' Selecting index 0 makes the terminal filter '0' again, so a new shop choice never
            ' keeps a stale terminal.
            usuarioslistados.SelectedIndex = 0
        End If
    End Sub

    ''' <summary>
    ''' PrintPage handler for the tax report started by Button5. It queries TICKETS itself with the
    ''' filter controls and prints one line per returned row with article, quantity and amount,
    ''' summing the amounts per tax class as it goes. It then prints the cash, card, total and count
    ''' figures from the status-bar labels, a base and tax pair for each tax class with a positive
    ''' sum, and the footer lines from settings.
    ''' </summary>
    Private Sub prt_PrintPage_ivas(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim dl As Boolean = True
        Dim nombredivisa, simboloiva, divisacobro As String
        Dim CantidadfpagoD As String
        Dim iva, ivar, impiva, totiva3, b1 As Double
        Dim b1a As String
        Dim pct1, ivaitem As String
        Dim divisa, divisa1, divisa2 As Boolean
        Dim Textoitem As String
        Dim datgr1 As String
        Dim Filas1 As Integer
        Dim yPos As Integer

        Dim lm As Single = e.MarginBounds.Left
        Dim tm As Single = e.MarginBounds.Top

        Dim multiplicacion As Double  'multiplicar cantidad X importe

        Dim faux1 As Font
        Dim faux As New Font("Arial", 8, FontStyle.Regular)
        Dim idennegocio As New Font("Arial", 7, FontStyle.Regular)

        Dim iva1, iva2, iva3, iva4, iva5, iva6, biva As String
        Dim aliva As String

        Dim totiva1, totiva2, totiva4, totiva5, totiva6, totiva7 As Double
        Dim titulo As String
        Select Case My.Settings.idioma
            Case "1"
                titulo = "Listado de Ventas con IVAS desglosados"
            Case "2"
                titulo = "Liste des taxe de vente séparés"
            Case "3"
                titulo = "List of Sales with disaggregated taxes"
            Case Else
                titulo = "Listado de Ventas con IVAS desglosados"
        End Select

        faux1 = faux
        Dim lineint As Single = faux1.GetHeight(e.Graphics)

        Dim fonttotales As New Font("Arial", 9, FontStyle.Bold)
        Dim fontHTML As New Font("Arial", 5, FontStyle.Regular)

        ' yPos starts at 0, the Integer default, and only grows. Each text line below moves it
        ' down by a fixed 15 or 20 pixels from the top edge, without using the margin values read
        ' above.
        yPos = yPos + 15

        yPos = yPos + 15

        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString("Informe: " & titulo, faux1, Brushes.Black, 10, yPos)
            Case "2"
                e.Graphics.DrawString("Rapport: " & titulo, faux1, Brushes.Black, 10, yPos)
            Case "3"
                e.Graphics.DrawString("Report:" & titulo, faux1, Brushes.Black, 10, yPos)
            Case Else
                e.Graphics.DrawString("Informe: " & titulo, faux1, Brushes.Black, 10, yPos)
        End Select

        yPos = yPos + 15

        yPos = yPos + 35

        tm = tm + lineint

        yPos = yPos + 5

        Dim var1 As String = Format(Now.Date, "yyyy/MM/dd")

        ' The shared connection is closed before opening, because Open on an already open
        ' connection throws. This also makes sure no reader from an earlier query is still
        ' attached when ExecuteReader runs below.
        If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()

        Form1.dbCon.Open()

        Dim sqlserver As Boolean
        Try
        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            Form1.insertar_notificacion(" Error " & myerror.Message.ToString)
            Form1.gestion_de_error(myerror.Message.ToString)
            sqlserver = False
        End Try

        Dim dbcmd As New MySqlCommand

        Dim cliente_seleccionado As String
        ' cliente entries begin with a client code followed by a space, and the loop keeps the
        ' text before the first space: '15 Shop' gives '15'. Index 0 maps to '0', which the query
        ' choice below reads as 'no client filter'. If the selected text holds no space, nothing
        ' is assigned and the code stays Nothing.
        If cliente.SelectedIndex Then

            Dim tamaño2 As Integer = Len(cliente.SelectedItem.ToString)
            Dim caracter2 As String
            Dim posicion2 As Integer
            Dim posicion3 As Integer

            For indice = 1 To tamaño2
                caracter2 = Mid(cliente.SelectedItem.ToString, indice, 1)
                If caracter2 = " " Then
                    posicion2 = indice - 1
                    Dim var4 As String = Mid(cliente.SelectedItem.ToString, 1, posicion2)
                    cliente_seleccionado = var4
                    Exit For
                End If
            Next

        Else
            cliente_seleccionado = "0"

        End If

        ' The filter indexes become strings such as '0' or '3', where '0' means 'all' for shop,
        ' terminal and vendor. The checkbox turns into True for any state other than Unchecked,
        ' and True keeps cancelled tickets in the result.
        Dim temporal2 As String = ComboBox1.SelectedIndex
        Dim temporal3 As String = usuarioslistados.SelectedIndex
        Dim temporal4 As String = vendedor.SelectedIndex
        Dim temporal5 As String = cliente_seleccionado
        Dim temporal6 As Boolean = CheckBox1.CheckState

        ' The query text is chosen by successive overwrites. This block handles shop and terminal,
        ' the next one handles a vendor when no shop is chosen, and a client code replaces
        ' everything, so the client filter wins. Without the checkbox, rows with anulado = '1' are
        ' left out.
        If temporal2 = "0" And temporal4 = "0" And temporal5 = "0" Then
            If temporal6 Then
                dbcmd.CommandText = "SELECT * FROM TICKETS where (fecha between @desde And @hasta)"
            Else
                dbcmd.CommandText = "SELECT * FROM TICKETS where (fecha between @desde And @hasta) and ( anulado <> '1')"
            End If
        Else
            ' Shop chosen, terminal 'all', no client: filter by local only.
            If temporal2 <> "0" And temporal3 = "0" And temporal5 = "0" Then
                If temporal6 Then
                    dbcmd.CommandText = "SELECT * FROM TICKETS where (local = @local)and (fecha between @desde And @hasta)"
                Else
                    dbcmd.CommandText = "SELECT * FROM TICKETS where (local = @local)and (fecha between @desde And @hasta) and ( anulado <> '1')"
                End If
            Else
                ' Shop and terminal both chosen: filter by local and TPV together.
                If Not temporal2 = 0 And Not temporal3 = 0 Then
                    If temporal6 Then
                        dbcmd.CommandText = "SELECT * FROM TICKETS where (local = @local)and (TPV = @tpv)and (fecha between @desde And @hasta)"
                    Else
                        dbcmd.CommandText = "SELECT * FROM TICKETS where (local = @local)and (TPV = @tpv)and (fecha between @desde And @hasta) and ( anulado <> '1')"
                    End If
                End If
            End If
        End If
        ' Vendor block, entered only when shop is '0'. Worked case: shop 0 and vendor 2 give the
        ' vendor-only query. With shop 1 and vendor 2, the shop query set above stays and this
        ' block is skipped.
        If temporal2 = "0" And temporal4 <> "0" And temporal5 = "0" Then
            '""""""""""""""   SQL A SOLAS       ''''''''''''''                  
            If temporal6 Then
                dbcmd.CommandText = "SELECT * FROM TICKETS where (vendedor = @vendedor) and (fecha between @desde And @hasta)"
            Else
                dbcmd.CommandText = "SELECT * FROM TICKETS where (vendedor = @vendedor) and (fecha between @desde And @hasta) and ( anulado <> '1')"
            End If
            If temporal2 <> "0" And temporal3 = "0" Then
                If temporal6 Then
                    dbcmd.CommandText = "SELECT * FROM TICKETS where (vendedor = @vendedor)and (local = @local)and (fecha between @desde And @hasta)"
                Else
                    dbcmd.CommandText = "SELECT * FROM TICKETS where (vendedor = @vendedor)and (local = @local)and (fecha between @desde And @hasta) and ( anulado <> '1')"
                End If
            Else
                If Not temporal2 = 0 And Not temporal3 = 0 Then
                    If temporal6 Then
                        dbcmd.CommandText = "SELECT * FROM TICKETS where (vendedor = @vendedor) and (local = @local)and (TPV = @tpv)and (fecha between @desde And @hasta)"
                    Else
                        dbcmd.CommandText = "SELECT * FROM TICKETS where (vendedor = @vendedor) and (local = @local)and (TPV = @tpv)and (fecha between @desde And @hasta) and ( anulado <> '1')"
                    End If
                End If
            End If
        End If

        '"""""""""""""""""""     SQL CON CLIENTE     """""""""""""""""""                               

        If temporal5 <> "0" Then
            ' Any client code other than '0' replaces whatever query was chosen above with a
            ' client-and-date query, so shop, terminal and vendor play no part once a client is
            ' selected.
            If temporal6 Then
                dbcmd.CommandText = "SELECT * FROM TICKETS where (cliente = @cliente) and (fecha between @desde And @hasta)"
            Else
                dbcmd.CommandText = "SELECT * FROM TICKETS where (cliente = @cliente) and (fecha between @desde And @hasta) and ( anulado <> '1')"
            End If
        End If
        '''FIN SQL INCLUIR ANULADAS O NO '''

        Dim datareader As MySqlDataReader
        Dim dbcmds As New MySqlCommand
        dbcmd.Connection = Form1.dbCon
        dbcmd.CommandType = CommandType.Text
        ' All six parameters are bound whatever query text was chosen. BETWEEN includes both end
        ' dates, so picking the same day in both calendars lists that single day.
        dbcmd.Parameters.AddWithValue("@desde", Me.fechalistados1.Text)
        dbcmd.Parameters.AddWithValue("@hasta", Me.fechalistados2.Text)
        dbcmd.Parameters.AddWithValue("@local", temporal2)
        dbcmd.Parameters.AddWithValue("@tpv", temporal3)
        dbcmd.Parameters.AddWithValue("@vendedor", temporal4)
        dbcmd.Parameters.AddWithValue("@cliente", temporal5)
        Try

        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            Form1.insertar_notificacion(" Error " & myerror.Message.ToString)
            Form1.gestion_de_error(myerror.Message.ToString)
        End Try
        datareader = dbcmd.ExecuteReader

        Dim num As Integer

        ' One line per row. A row with an empty CANT gets a '-> ' prefix, and the prefix counts
        ' toward the 26-character cut, leaving 23 characters of the article. Other rows show up to
        ' 29 characters.
        While datareader.Read

            If datareader("CANT") = "" Then
                e.Graphics.DrawString(Mid("-> " & datareader("articulo"), 1, 26), faux1, Brushes.Black, 10, yPos)
            Else

                e.Graphics.DrawString(Mid(datareader("articulo"), 1, 29), faux1, Brushes.Black, 10, yPos)

            End If

            '"""""""""""   calculo ivas   '''''

            Select Case datareader("iva")

                ' The iva column holds a tax-class index from '0' to '6'. Each class sums importe
                ' into its own total, from totiva1 for '0' to totiva7 for '6', and class n later
                ' takes its rate from Form1.tipo_iva_indice(n+1). Rows with any other value count
                ' in no tax total.
                Case "0"
                    totiva1 += datareader("importe")
                Case "1"
                    totiva2 += datareader("importe")

                Case "2"

                    totiva3 += datareader("importe")

                Case "3"
                    totiva4 += datareader("importe")

                Case "4"
                    totiva5 += datareader("importe")

                Case "5"
                    totiva6 += datareader("importe")
                Case "6"
                    totiva7 += datareader("importe")
            End Select

            ' impr_ticket_enri switches between two column layouts. Off puts the quantity at x=270
            ' and amounts at about x=330–355; on puts them at x=195 and x=200–225.
            If My.Settings.impr_ticket_enri = False Then
                e.Graphics.DrawString(datareader("cant"), faux1, Brushes.Black, 270, yPos)
            Else
                If My.Settings.impr_ticket_enri = True Then
                    e.Graphics.DrawString(datareader("cant"), faux1, Brushes.Black, 195, yPos)
                End If
            End If
            If My.Settings.impr_ticket_enri = False Then
                ' Right-aligns the amount by starting shorter texts further right. With the
                ' setting off, a 4-character amount starts at 355 and an 8-character one at 330,
                ' so each extra character moves the start left by about one character width.
                ' Lengths outside 4 to 8 keep the x of the previous row, or 0 on the first row.
                Select Case Len(datareader("Importe"))
                    Case 4
                        num = 340 + 15
                    Case 5
                        num = 334 + 15
                    Case 6
                        num = 327 + 15
                    Case 7
                        num = 320 + 15
                    Case 8
                        num = 315 + 15

                End Select
            Else
                If My.Settings.impr_ticket_enri = True Then
                    Select Case Len(datareader("Importe"))
                        Case 4
                            num = 225
                        Case 5
                            num = 219
                        Case 6
                            num = 212
                        Case 7
                            num = 205
                        Case 8
                            num = 200
                    End Select
                End If
            End If
            ' The amount is drawn at the x chosen above on the same yPos as the article, so the
            ' three columns share one line.
            e.Graphics.DrawString(datareader("Importe"), faux1, Brushes.Black, num, yPos)
            ' Each ticket row takes 15 pixels.
            yPos = yPos + 15

        End While
        datareader.Close()

        yPos = yPos + 15


        ' The x for the totals column comes from the length of totvc's text alone and is reused
        ' for all four total lines below. A 6-character cash total puts every figure at 332 with
        ' the setting off, or at 197 with it on.
        If My.Settings.impr_ticket_enri = False Then
            Select Case Len(totvc.Text)
                Case 4
                    num = 340 + 5
                Case 5
                    num = 334 + 5
                Case 6
                    num = 327 + 5
                Case 7
                    num = 320 + 5
                Case 8
                    num = 315 + 5
            End Select
        Else
            If My.Settings.impr_ticket_enri = True Then
                Select Case Len(totvc.Text)
                    Case 4
                        num = 210
                    Case 5
                        num = 204
                    Case 6
                        num = 197
                    Case 7
                        num = 190
                    Case 8
                        num = 185
                End Select

            End If
        End If

        Select Case My.Settings.idioma

            Case "1"
                e.Graphics.DrawString("TOTAL Ventas Contado:", fonttotales, Brushes.Black, 10, yPos)
            Case "2"
                e.Graphics.DrawString("Ventes au comptant TOTAL:", fonttotales, Brushes.Black, 10, yPos)
            Case "3"
                e.Graphics.DrawString("TOTAL Cash Sales:", fonttotales, Brushes.Black, 10, yPos)
            Case Else
                e.Graphics.DrawString("TOTAL Ventas Contado:", fonttotales, Brushes.Black, 10, yPos)
        End Select
        ' The cash figure is the label sacar_totales filled, so this report shows what the last
        ' search computed, followed by Form1's currency symbol. Button5 has no search of its own
        ' for these totals.
        e.Graphics.DrawString(totvc.Text & " " & Form1.simbolo_moneda.Text, fonttotales, Brushes.Black, num, yPos)

        yPos = yPos + 20

        Select Case My.Settings.idioma

            Case "1"
                e.Graphics.DrawString("TOTAL Ventas Tarjeta de Credito:", fonttotales, Brushes.Black, 10, yPos)
            Case "2"
                e.Graphics.DrawString("TOTAL carte de crédit ventes:", fonttotales, Brushes.Black, 10, yPos)
            Case "3"
                e.Graphics.DrawString("TOTAL Credit Card Sales:", fonttotales, Brushes.Black, 10, yPos)
            Case Else
                e.Graphics.DrawString("TOTAL Ventas Tarjeta de Credito:", fonttotales, Brushes.Black, 10, yPos)
        End Select

        ' The card line prints totvtc, which sacar_totales fills from tickets whose f_pago is
        ' 'TC'.
        e.Graphics.DrawString(totvtc.Text & " " & Form1.simbolo_moneda.Text, fonttotales, Brushes.Black, num, yPos)
        yPos = yPos + 20
        Select Case My.Settings.idioma

            Case "1"
                e.Graphics.DrawString("TOTAL Ventas ", fonttotales, Brushes.Black, 10, yPos)
            Case "2"
                e.Graphics.DrawString("TOTAL Ventes ", fonttotales, Brushes.Black, 10, yPos)
            Case "3"
                e.Graphics.DrawString("Total Sales", fonttotales, Brushes.Black, 10, yPos)
            Case Else
                e.Graphics.DrawString("TOTAL Ventas ", fonttotales, Brushes.Black, 10, yPos)
        End Select

        ' Grand total label, equal to cash plus card, 'Huella' and recharge sums as computed in
        ' sacar_totales.
        e.Graphics.DrawString(totv.Text & " " & Form1.simbolo_moneda.Text, fonttotales, Brushes.Black, num, yPos)

        yPos = yPos + 20

        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString("TOTAL TICKETS: ", fonttotales, Brushes.Black, 10, yPos)
            Case "2"
                e.Graphics.DrawString("TOTAL billets: ", fonttotales, Brushes.Black, 10, yPos)
            Case "3"
                e.Graphics.DrawString("TOTAL TICKETS:", fonttotales, Brushes.Black, 10, yPos)
            Case Else
                e.Graphics.DrawString("TOTAL TICKETS: ", fonttotales, Brushes.Black, 10, yPos)
        End Select
        ' Ticket count as counted by sacar_totales, one per row read.
        e.Graphics.DrawString(totti.Text, fonttotales, Brushes.Black, num, yPos)
        yPos = yPos + 20

        yPos = yPos + 5

        ' Tax-inclusive sums are split into base and tax. The rate from Form1.tipo_iva_indice is
        ' padded to two digits and placed after '1,', so rate '21' gives '1,21' and rate '4' gives
        ' '1,04'. Only positive sums print, so unused tax classes and classes whose amounts sum to
        ' zero or less produce no lines.
        If totiva1 > 0 Then
            iva1 = Form1.tipo_iva_indice(1)
            Dim texto1 As String
            If Len(iva1) = 1 Then
                texto1 = "0" & iva1
            Else
                texto1 = iva1
            End If

            Dim texto2 As String = "1," & texto1
            ' Dividing a Double by the string makes VB convert '1,21' using the current culture,
            ' which reads it as 1.21 where the comma is the decimal separator. Worked case: 121 at
            ' 21% gives base 100 and tax 121 - 100 = 21. biva is a String, so the rounded base is
            ' stored as text and turned back into a number in the subtraction.
            biva = Math.Round(totiva1 / texto2, 2)

            Select Case My.Settings.idioma

                Case "1"
                    ' Each class prints two lines in the 5-point font, base then tax, for 35
                    ' pixels of height in all.
                    e.Graphics.DrawString("Base Imponible IVA " & iva1 & " % = " & biva & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)
                    yPos = yPos + 15
                    e.Graphics.DrawString("IVA " & iva1 & " % = " & Math.Round(totiva1 - biva, 2) & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)
                    yPos = yPos + 20
                Case "2"
                    e.Graphics.DrawString("L'assiette fiscale" & iva1 & " % = " & biva & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)
                    yPos = yPos + 15
                    e.Graphics.DrawString("Impôt " & iva1 & " % = " & Math.Round(totiva1 - biva, 2) & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)
                    yPos = yPos + 20
                Case "3"
                    e.Graphics.DrawString("TAX base" & iva1 & "% =" & biva & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)
                    yPos = yPos + 15
                    e.Graphics.DrawString("TAX " & iva1 & " % =" & Math.Round(totiva1 - biva, 2) & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)
                    yPos = yPos + 20
                Case Else
                    e.Graphics.DrawString("Base Imponible IVA " & iva1 & " % = " & biva & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)
                    yPos = yPos + 15
                    e.Graphics.DrawString("IVA " & iva1 & " % = " & Math.Round(totiva1 - biva, 2) & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)
                    yPos = yPos + 20
            End Select

        End If

        ' Same calculation for class '1' with rate index 2. The blocks for classes '2' to '6'
        ' below repeat it with indexes 3 to 7.
        If totiva2 > 0 Then
            iva2 = Form1.tipo_iva_indice(2)
            Dim texto1 As String
            If Len(iva2) = 1 Then
                texto1 = "0" & iva2
            Else
                texto1 = iva2
            End If

            Dim texto2 As String = "1," & texto1
            biva = Math.Round(totiva2 / texto2, 2)

            Select Case My.Settings.idioma

                Case "1"
                    e.Graphics.DrawString("Base Imponible IVA " & iva2 & " % = " & biva & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 15
                    e.Graphics.DrawString("IVA " & iva2 & " % = " & Math.Round(totiva2 - biva, 2) & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 20
                Case "2"
                    e.Graphics.DrawString("L'assiette fiscale " & iva2 & " % = " & biva & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 15
                    e.Graphics.DrawString("Impôt " & iva2 & " % = " & Math.Round(totiva2 - biva, 2) & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 20
                Case "3"
                    e.Graphics.DrawString("TAX base " & iva2 & "% =" & biva & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)
                    yPos = yPos + 15
                    e.Graphics.DrawString("TAX " & iva2 & "% = " & Math.Round(totiva2 - biva, 2) & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 20
                Case Else
                    e.Graphics.DrawString("Base Imponible IVA " & iva2 & " % = " & biva & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 15
                    e.Graphics.DrawString("IVA " & iva2 & " % = " & Math.Round(totiva2 - biva, 2) & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 20
            End Select
        End If
        ' Class '2', rate index 3.
        If totiva3 > 0 Then
            iva3 = Form1.tipo_iva_indice(3)

            Dim texto1 As String
            If Len(iva3) = 1 Then
                texto1 = "0" & iva3
            Else
                texto1 = iva3
            End If

            Dim texto2 As String = "1," & texto1
            biva = Math.Round(totiva3 / texto2, 2)

            Select Case My.Settings.idioma

                Case "1"
                    e.Graphics.DrawString("Base Imponible IVA " & iva3 & " % = " & biva & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 15
                    e.Graphics.DrawString("IVA " & iva3 & " % = " & Math.Round(totiva3 - biva, 2) & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 20
                Case "2"
                    e.Graphics.DrawString("L'assiette fiscale " & iva3 & " % = " & biva & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 15
                    e.Graphics.DrawString("Impôt " & iva3 & " % = " & Math.Round(totiva3 - biva, 2) & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 20
                Case "3"
                    e.Graphics.DrawString("TAX base " & iva3 & " % = " & biva & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 15
                    e.Graphics.DrawString("TAX " & iva3 & " % = " & Math.Round(totiva3 - biva, 2) & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 20
                Case Else
                    e.Graphics.DrawString("Base Imponible IVA " & iva3 & " % = " & biva & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 15
                    e.Graphics.DrawString("IVA " & iva3 & " % = " & Math.Round(totiva3 - biva, 2) & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 20
            End Select

        End If
        ' Class '3', rate index 4.
        If totiva4 > 0 Then
            iva4 = Form1.tipo_iva_indice(4)

            Dim texto1 As String
            If Len(iva4) = 1 Then
                texto1 = "0" & iva4
            Else
                texto1 = iva4
            End If

            Dim texto2 As String = "1," & texto1
            biva = Math.Round(totiva4 / texto2, 2)

            Select Case My.Settings.idioma

                Case "1"
                    e.Graphics.DrawString("Base Imponible IVA " & iva4 & " % = " & biva & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 15
                    e.Graphics.DrawString("IVA " & iva4 & " % = " & Math.Round(totiva4 - biva, 2) & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 20

                Case "2"
                    e.Graphics.DrawString("L'assiette fiscale " & iva4 & " % = " & biva & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 15
                    e.Graphics.DrawString("Impôt " & iva4 & " % = " & Math.Round(totiva4 - biva, 2) & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 20
                Case "3"
                    e.Graphics.DrawString("TAX base " & iva4 & " % = " & biva & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 15
                    e.Graphics.DrawString("TAX " & iva4 & "% = " & Math.Round(totiva4 - biva, 2) & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 20
                Case Else
                    e.Graphics.DrawString("Base Imponible IVA " & iva4 & " % = " & biva & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 15
                    e.Graphics.DrawString("IVA " & iva4 & " % = " & Math.Round(totiva4 - biva, 2) & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 20

            End Select

        End If
        ' Class '4', rate index 5.
        If totiva5 > 0 Then
            iva5 = Form1.tipo_iva_indice(5)

            Dim texto1 As String
            If Len(iva5) = 1 Then
                texto1 = "0" & iva5
            Else
                texto1 = iva5
            End If

            Dim texto2 As String = "1," & texto1
            biva = Math.Round(totiva5 / texto2, 2)

            Select Case My.Settings.idioma

                Case "1"
                    e.Graphics.DrawString("Base Imponible IVA " & iva5 & " % = " & biva & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 15
                    e.Graphics.DrawString("IVA " & iva5 & " % = " & Math.Round(totiva5 - biva, 2) & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 20
                Case "2"
                    e.Graphics.DrawString("L'assiette fiscale " & iva5 & " % = " & biva & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 15
                    e.Graphics.DrawString("Impôt " & iva5 & " % = " & Math.Round(totiva5 - biva, 2) & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 20
                Case "3"
                    e.Graphics.DrawString("TAX base " & iva5 & " % = " & biva & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 15
                    e.Graphics.DrawString("TAX " & iva5 & " % = " & Math.Round(totiva5 - biva, 2) & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 20
                Case Else
                    e.Graphics.DrawString("Base Imponible IVA " & iva5 & " % = " & biva & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 15
                    e.Graphics.DrawString("IVA " & iva5 & " % = " & Math.Round(totiva5 - biva, 2) & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 20

            End Select

        End If
        ' Class '5', rate index 6. Here the padded divisor text is built inline, which gives the
        ' same result as the longer form above.
        If totiva6 > 0 Then
            iva6 = Form1.tipo_iva_indice(6)

            Dim texto1 As String = iva6
            If Len(iva6) = 1 Then texto1 = "0" & iva6

            biva = Math.Round(totiva6 / ("1," & texto1), 2)

            Select Case My.Settings.idioma

                Case "1"
                    e.Graphics.DrawString("Base Imponible IVA " & iva6 & " % = " & biva & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 15
                    e.Graphics.DrawString("IVA " & iva6 & " % = " & Math.Round(totiva6 - biva, 2) & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 20
                Case "2"
                    e.Graphics.DrawString("L'assiette fiscale " & iva6 & " % = " & biva & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 15
                    e.Graphics.DrawString("Impôt " & iva6 & " % = " & Math.Round(totiva6 - biva, 2) & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 20
                Case "3"
                    e.Graphics.DrawString("TAX base " & iva6 & " % = " & biva & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 15
                    e.Graphics.DrawString("TAX " & iva6 & " % = " & Math.Round(totiva6 - biva, 2) & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 20
                Case Else
                    e.Graphics.DrawString("Base Imponible IVA " & iva6 & " % = " & biva & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 15
                    e.Graphics.DrawString("IVA " & iva6 & " % = " & Math.Round(totiva6 - biva, 2) & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 20
            End Select
        End If
        If totiva7 > 0 Then

            ' Class '6' reuses the iva6 variable for the rate at index 7, while totiva7 supplies
            ' the sum.
            iva6 = Form1.tipo_iva_indice(7)

            Dim texto1 As String = iva6
            If Len(iva6) = 1 Then texto1 = "0" & iva6

            biva = Math.Round(totiva7 / ("1," & texto1), 2)

            Select Case My.Settings.idioma

                Case "1"
                    e.Graphics.DrawString("Base Imponible IVA " & iva6 & " % = " & biva & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 15
                    e.Graphics.DrawString("IVA " & iva6 & " % = " & Math.Round(totiva7 - biva, 2) & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 20
                Case "2"
                    e.Graphics.DrawString("L'assiette fiscale " & iva6 & " % = " & biva & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 15
                    e.Graphics.DrawString("Impôt " & iva6 & " % = " & Math.Round(totiva7 - biva, 2) & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 20
                Case "3"
                    e.Graphics.DrawString("TAX base" & iva6 & " % = " & biva & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 15
                    e.Graphics.DrawString("TAX " & iva6 & "% = " & Math.Round(totiva7 - biva, 2) & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 20
                Case Else
                    e.Graphics.DrawString("Base Imponible IVA " & iva6 & " % = " & biva & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 15
                    e.Graphics.DrawString("IVA " & iva6 & " % = " & Math.Round(totiva7 - biva, 2) & " " & Form1.simbolo_moneda.Text, fontHTML, Brushes.Black, 10, yPos)

                    yPos = yPos + 20
            End Select
        End If

        yPos = yPos + 5
        yPos = yPos + 15

        ' Footer lines from settings tp1 to tp8 print in order, each only when non-empty, so blank
        ' settings leave no gap.
        If Not (My.Settings.tp1 = "") Then
            e.Graphics.DrawString(My.Settings.tp1, faux, Brushes.Black, 5, yPos)
            yPos = yPos + 15
        Else
        End If
        If Not (My.Settings.tp2 = "") Then
            e.Graphics.DrawString(My.Settings.tp2, faux, Brushes.Black, 5, yPos)
            yPos = yPos + 15
        Else
        End If
        If Not (My.Settings.tp3 = "") Then
            e.Graphics.DrawString(My.Settings.tp3, faux, Brushes.Black, 5, yPos)
            yPos = yPos + 15
        Else
        End If
        If Not (My.Settings.tp4 = "") Then
            e.Graphics.DrawString(My.Settings.tp4, faux, Brushes.Black, 5, yPos)
            yPos = yPos + 15
        Else
        End If
        If Not (My.Settings.tp5 = "") Then
            e.Graphics.DrawString(My.Settings.tp5, faux, Brushes.Black, 5, yPos)
            yPos = yPos + 15
        Else
        End If
        If Not (My.Settings.tp6 = "") Then
            e.Graphics.DrawString(My.Settings.tp6, faux, Brushes.Black, 5, yPos)
            yPos = yPos + 15
        Else
        End If
        If Not (My.Settings.tp7 = "") Then
            e.Graphics.DrawString(My.Settings.tp7, faux, Brushes.Black, 5, yPos)
            yPos = yPos + 15
        Else
        End If
        If Not (My.Settings.tp8 = "") Then
            e.Graphics.DrawString(My.Settings.tp8, faux, Brushes.Black, 5, yPos)
            yPos = yPos + 15
        Else
        End If

        ' Version text from Form1.ver closes the report.
        e.Graphics.DrawString("D-TPV v." & Form1.ver.Text, fontHTML, Brushes.Black, 10, yPos)

        yPos = yPos + 10

        yPos = yPos + 10

        ' The whole report is produced in this single call, and no second page is requested.
        e.HasMorePages = False

    End Sub
    ''' <summary>
    ''' On load the terminal list is reset to its 'all' entry at index 0 and the vendor list is
    ''' rebuilt from the database, so both filters start as 'no filter'.
    ''' </summary>
    Private Sub listtick_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        usuarioslistados.Items.Clear()
        Select Case My.Settings.idioma
            Case "1"
                usuarioslistados.Items.Add("Todas las TPV")
            Case "2"
                usuarioslistados.Items.Add("Tous les POS")
            Case "3"
                usuarioslistados.Items.Add("All POS")
            Case Else
                usuarioslistados.Items.Add("Todas las TPV")
        End Select

        usuarioslistados.SelectedIndex = 0
        ' Opens the shared connection, so it relies on Form1.dbCon already being set up before
        ' this form loads.
        llenar_vendedores()

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The search button only delegates, so other code can run the same search by calling
        ' realizar_busqueda.
        realizar_busqueda()
    End Sub
    ''' <summary>
    ''' Search action. The client code comes from the cliente entry as in the tax report: the text
    ''' before the first space, or '0' for index 0. The shop, terminal and vendor indexes, that code
    ''' and the checkbox state go to Form1.showgrid4. Export and grid printing are then enabled, and
    ''' the totals are recomputed from the rows DataGrid4 holds at that point, so sacar_totales has
    ''' to come after showgrid4.
    ''' </summary>
    Sub realizar_busqueda()
        Dim indice2, posicion2 As Integer
        Dim caracter2, cliente_seleccionado As String
        If cliente.SelectedIndex Then
            Dim tamaño2 As Integer = Len(cliente.SelectedItem.ToString)
            For indice2 = 1 To tamaño2
                caracter2 = Mid(cliente.SelectedItem.ToString, indice2, 1)
                If caracter2 = " " Then
                    posicion2 = indice2 - 1
                    Dim var4 As String = Mid(cliente.SelectedItem.ToString, 1, posicion2)
                    cliente_seleccionado = var4
                    Exit For
                End If
            Next
        Else
            cliente_seleccionado = "0"
        End If
        ' CheckState is passed as is: Unchecked 0, Checked 1, Indeterminate 2.
        Form1.showgrid4(ComboBox1.SelectedIndex, usuarioslistados.SelectedIndex, vendedor.SelectedIndex, cliente_seleccionado, CheckBox1.CheckState)

        Button2.Enabled = True
        Button4.Enabled = True

        ' Refreshes the status-bar labels that both printouts later read.
        sacar_totales()

    End Sub
    ''' <summary>
    ''' Opens the clicked ticket in the Modtick dialog. A click on the column header arrives with
    ''' RowIndex -1 and is ignored.
    ''' </summary>
    Private Sub DataGrid4_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellClick


        If Not e.RowIndex >= 0 Then  '''pulsar en cabecera columna'''
            Exit Sub
        End If
        ' Modtick's lists are filled before the record is read, because the stored local, TPV,
        ' vendedor and cliente values are used directly as SelectedIndex positions. Setting an
        ' index beyond a list's size would throw.
        Modtick.llenarLOCALES()
        Modtick.llenar_cliente()
        Modtick.llenar_vendedores()
        Form1.llenarTPV_mod()

        ' Column 0 holds the ticket ID; an empty text ends the handler before any query runs.
        Dim etiqueta_tab As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value

        If etiqueta_tab.ToString = "" Then
            Exit Sub
        End If
        Dim etiqueta_tab_cliente As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value

        Dim sqlserver As Boolean = True
        ' Fresh connection for this lookup, as everywhere else in the form.
        If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()
        Form1.dbCon.Open()

        Try


        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            sqlserver = False
        End Try

        Dim dbcmd As New MySqlCommand
        Dim datareader As MySqlDataReader
        dbcmd.Connection = Form1.dbCon
        dbcmd.CommandText = "SELECT * FROM `TICKETS` WHERE `ID`=@id;"
        ' For a numeric ID, Str produces text with a leading space for non-negative values, so 42
        ' becomes ' 42'.
        dbcmd.Parameters.AddWithValue("@id", Str(etiqueta_tab_cliente))

        dbcmd.CommandType = CommandType.Text
        datareader = dbcmd.ExecuteReader

        ' Fills the dialog fields from the row read. Val turns the stored codes into list
        ' positions, and text that does not start with a number gives 0.
        While datareader.Read

            With Modtick
                .id_ticket.Text = datareader("ID")
                .nticket.Text = datareader("n_ticket")
                .local.SelectedIndex = Val(datareader("local"))
                .tpv.SelectedIndex = Val(datareader("TPV"))
                .nsesion.Text = datareader("sesion")
                .vendedor.SelectedIndex = Val(datareader("vendedor"))
                .cliente.SelectedIndex = Val(datareader("cliente"))
                .fpago.Text = datareader("f_pago")
                .fecha.Text = datareader("fecha")
                .hora.Text = datareader("hora")
                .imp_entre.Text = datareader("importe_entregado_fp1")
                .imp_dev.Text = datareader("importe_devuelto")
                .imp_tot.Text = datareader("importe_total")
                .tipo.Text = datareader("tipo")

            End With
        End While

        ' llenar_ltickect runs once the header fields are set. ShowDialog blocks until the dialog
        ' closes, and only then is the shared connection closed, so this reader stays open until
        ' that point.
        Modtick.llenar_ltickect()
        Modtick.ShowDialog()
        Form1.dbCon.Close()


    End Sub
    ''' <summary>
    ''' Recomputes the status-bar totals by fetching each listed ticket again from TICKETS by the ID
    ''' in column 0, then sorting its amounts by payment form and by ticket type.
    ''' </summary>
    Private Sub sacar_totales()

        Dim Numfilaszzz As String
        Dim n_ventas_contado, Total_tarjeta, Total_huella, total_num_recargas, total_num_invitaciones, total_cantidad As Double
        Dim n_filas_bd, indice_f_pago As Integer
        ' RowCount includes every grid row; its number drives the loop below as 0 to Numfilaszzz -
        ' 1.
        Numfilaszzz = DataGrid4.RowCount
        ' With an empty grid the status-bar labels are set to zero before leaving.
        If Numfilaszzz = 0 Then
            totti.Text = "0"
            totvc.Text = "0"
            totvt.Text = "0"
            totvh.Text = "0"
            totr.Text = "0"
            toti.Text = "0"
            totvtc.Text = "0"
            totv.Text = "0"
            Exit Sub
        End If
        Modtick.llenarLOCALES()
        Modtick.llenar_cliente()
        Modtick.llenar_vendedores()
        Form1.llenarTPV_mod()

        ' One query per grid row. The connection is closed and reopened on each pass, giving a
        ' fresh connection so the reader left open by the previous pass does not block the next
        ' ExecuteReader.
        For n_filas_bd = 0 To Numfilaszzz - 1
            Dim etiqueta_tab_cliente As Object = DataGrid4.Rows(n_filas_bd).Cells(0).Value
            Dim sqlserver As Boolean = True
            If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()
            Form1.dbCon.Open()
            Try

            Catch myerror As MySqlException
                MsgBox(myerror.Message.ToString)
                sqlserver = False
            End Try
            Dim dbcmd As New MySqlCommand
            Dim datareader As MySqlDataReader
            dbcmd.Connection = Form1.dbCon
            dbcmd.CommandText = "SELECT * FROM `TICKETS` WHERE `ID`=@id;"
            dbcmd.Parameters.AddWithValue("@id", Str(etiqueta_tab_cliente))
            dbcmd.CommandType = CommandType.Text
            datareader = dbcmd.ExecuteReader
            While datareader.Read
                ' Payment split. 'Contado' adds importe_entregado_fp1 to cash unless the ticket is
                ' a 'Recarga'. 'Tarjeta' and 'Huella' put fp1 in their own totals and the second
                ' part, fp2, in cash. 'TC' goes to total_cantidad, shown in totvtc. Any other
                ' f_pago adds to no payment total.
                Select Case datareader("f_pago")
                    Case "Contado"
                        If Not datareader("tipo") = "Recarga" Then
                            n_ventas_contado += (datareader("importe_entregado_fp1"))
                        End If

                    Case "Tarjeta"

                        Total_tarjeta += (datareader("importe_entregado_fp1"))
                        n_ventas_contado += (datareader("importe_entregado_fp2"))

                    Case "Huella"
                        Total_huella += (datareader("importe_entregado_fp1"))
                        n_ventas_contado += (datareader("importe_entregado_fp2"))
                    Case "TC"
                        total_cantidad += datareader("importe_entregado_fp1")
                End Select
                ' Counts each row read, whatever its payment form, so totti is the number of
                ' ticket rows found.
                indice_f_pago = indice_f_pago + 1
                ' Recharges and invitations are summed by importe_total whatever the payment form;
                ' 'Venta' and other types add nothing here.
                Select Case datareader("tipo")
                    Case "Recarga"
                        total_num_recargas += (datareader("importe_total"))
                    Case "Invitacion"
                        total_num_invitaciones += (datareader("importe_total"))
                    Case "Venta"
                End Select


            End While
        Next
        ' Worked case: a cash sale of 10, a card ticket with fp1 30 and fp2 5, and a cash recharge
        ' of 20 give totti 3, totvc 15, totvt 30, totr 20 and totv 15 + 30 + 0 + 20 = 65.
        ' Invitations and the 'TC' total are shown but are not part of totv.
        totti.Text = indice_f_pago
        totvc.Text = n_ventas_contado
        totvt.Text = Total_tarjeta
        totvh.Text = Total_huella
        totr.Text = total_num_recargas
        toti.Text = total_num_invitaciones
        totvtc.Text = total_cantidad
        totv.Text = n_ventas_contado + Total_tarjeta + Total_huella + total_num_recargas
        Form1.dbCon.Close()

    End Sub
    Private Sub DataGrid4_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick
        ' CellClick also runs for this click and already opens the ticket dialog.
        Exit Sub


        If Not e.RowIndex >= 0 Then  '''pulsar en cabecera columna'''
            Exit Sub
        End If
        Modtick.llenarLOCALES()
        Modtick.llenar_cliente()
        Modtick.llenar_vendedores()
        Form1.llenarTPV_mod()

        Dim etiqueta_tab As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value

        If etiqueta_tab.ToString = "" Then
            Exit Sub
        End If
        Dim etiqueta_tab_cliente As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value

        Dim sqlserver As Boolean = True
        If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()
        Form1.dbCon.Open()

        Try


        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            sqlserver = False
        End Try

        Dim dbcmd As New MySqlCommand
        Dim datareader As MySqlDataReader
        dbcmd.Connection = Form1.dbCon
        dbcmd.CommandText = "SELECT * FROM `TICKETS` WHERE `ID`=@id;"
        dbcmd.Parameters.AddWithValue("@id", Str(etiqueta_tab_cliente))

        dbcmd.CommandType = CommandType.Text
        datareader = dbcmd.ExecuteReader

        While datareader.Read

            With Modtick
                .nticket.Text = datareader("n_ticket")
                .local.SelectedIndex = Val(datareader("local"))
                .tpv.SelectedIndex = Val(datareader("TPV"))
                .nsesion.Text = datareader("sesion")
                .vendedor.SelectedIndex = Val(datareader("vendedor"))
                .cliente.SelectedIndex = Val(datareader("cliente"))
                .fpago.Text = datareader("f_pago")
                .fecha.Text = datareader("fecha")
                .hora.Text = datareader("hora")
                .imp_entre.Text = datareader("importe_entregado_fp1")
                .imp_dev.Text = datareader("importe_devuelto")
                .imp_tot.Text = datareader("importe_total")
                .tipo.Text = datareader("tipo")

            End With
        End While
        datareader.Close()
        datareader = Nothing

        Modtick.llenar_ltickect()
        Modtick.ShowDialog()
        Form1.dbCon.Close()
    End Sub
    ''' <summary>
    ''' Rebuilds the vendor filter. Index 0 is the localized 'all vendors' entry, followed by each
    ''' name from CAMAREROS in the order the query returns them. A name's index thus equals its
    ''' 1-based position in that result, and that index is the vendor value sent by the search and
    ''' the tax report.
    ''' </summary>
    Sub llenar_vendedores()
        vendedor.Items.Clear()
        Select Case My.Settings.idioma
            Case "1"
                vendedor.Items.Add("Todos los Vendedores")
            Case "2"
                vendedor.Items.Add("Tous les vendeurs")
            Case "3"
                vendedor.Items.Add("All Vendors")
            Case Else
                vendedor.Items.Add("Todos los Vendedores")
        End Select

        ' Index 0 is selected before the database is read, so the filter means 'all vendors' even
        ' when the query fails.
        vendedor.SelectedIndex = 0

        If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()
        Form1.dbCon.Open()
        Dim datareader As MySqlDataReader
        Dim dbcmd As New MySqlCommand
        dbcmd.Connection = Form1.dbCon
        dbcmd.CommandText = "SELECT * FROM CAMAREROS"
        dbcmd.CommandType = CommandType.Text
        ' If the query fails, the error text is shown, the connection is closed, and the list
        ' keeps only the 'all' entry.
        Try
            datareader = dbcmd.ExecuteReader
        Catch
            MsgBox("Error " & Err.Description)
            Form1.dbCon.Close()
            Exit Sub
        End Try
        While datareader.Read
            vendedor.Items.Add(datareader("nombre"))
        End While
        datareader = Nothing
        Form1.dbCon.Close()

    End Sub
    ''' <summary>
    ''' Double-clicking cell content repeats the CellClick lookup and opens the same dialog, filling
    ''' the same Modtick fields except id_ticket.
    ''' </summary>
    Private Sub DataGrid4_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellContentDoubleClick
        If Not e.RowIndex >= 0 Then  '''pulsar en cabecera columna'''
            Exit Sub
        End If
        Modtick.llenarLOCALES()
        Modtick.llenar_cliente()
        Modtick.llenar_vendedores()
        Form1.llenarTPV_mod()

        Dim etiqueta_tab As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value

        If etiqueta_tab.ToString = "" Then
            Exit Sub
        End If
        Dim etiqueta_tab_cliente As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value

        Dim sqlserver As Boolean = True
        If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()
        Form1.dbCon.Open()

        Try


        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            sqlserver = False
        End Try

        Dim dbcmd As New MySqlCommand
        Dim datareader As MySqlDataReader
        dbcmd.Connection = Form1.dbCon
        dbcmd.CommandText = "SELECT * FROM `TICKETS` WHERE `ID`=@id;"
        dbcmd.Parameters.AddWithValue("@id", Str(etiqueta_tab_cliente))

        dbcmd.CommandType = CommandType.Text
        datareader = dbcmd.ExecuteReader

        While datareader.Read

            With Modtick
                .nticket.Text = datareader("n_ticket")
                .local.SelectedIndex = Val(datareader("local"))
                .tpv.SelectedIndex = Val(datareader("TPV"))
                .nsesion.Text = datareader("sesion")
                .vendedor.SelectedIndex = Val(datareader("vendedor"))
                .cliente.SelectedIndex = Val(datareader("cliente"))
                .fpago.Text = datareader("f_pago")
                .fecha.Text = datareader("fecha")
                .hora.Text = datareader("hora")
                .imp_entre.Text = datareader("importe_entregado_fp1")
                .imp_dev.Text = datareader("importe_devuelto")
                .imp_tot.Text = datareader("importe_total")
                .tipo.Text = datareader("tipo")

            End With
        End While

        Modtick.llenar_ltickect()
        Modtick.ShowDialog()
        Form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' Double-clicking a cell does the same lookup as the content double-click above.
    ''' </summary>
    Private Sub DataGrid4_CellDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellDoubleClick


        If Not e.RowIndex >= 0 Then  '''pulsar en cabecera columna'''
            Exit Sub
        End If
        Modtick.llenarLOCALES()
        Modtick.llenar_cliente()
        Modtick.llenar_vendedores()
        Form1.llenarTPV_mod()

        Dim etiqueta_tab As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value

        If etiqueta_tab.ToString = "" Then
            Exit Sub
        End If
        Dim etiqueta_tab_cliente As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value

        Dim sqlserver As Boolean = True
        If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()
        Form1.dbCon.Open()

        Try


        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            sqlserver = False
        End Try

        Dim dbcmd As New MySqlCommand
        Dim datareader As MySqlDataReader
        dbcmd.Connection = Form1.dbCon
        dbcmd.CommandText = "SELECT * FROM `TICKETS` WHERE `ID`=@id;"
        dbcmd.Parameters.AddWithValue("@id", Str(etiqueta_tab_cliente))

        dbcmd.CommandType = CommandType.Text
        datareader = dbcmd.ExecuteReader

        While datareader.Read

            With Modtick
                .nticket.Text = datareader("n_ticket")
                .local.SelectedIndex = Val(datareader("local"))
                .tpv.SelectedIndex = Val(datareader("TPV"))
                .nsesion.Text = datareader("sesion")
                .vendedor.SelectedIndex = Val(datareader("vendedor"))
                .cliente.SelectedIndex = Val(datareader("cliente"))
                .fpago.Text = datareader("f_pago")
                .fecha.Text = datareader("fecha")
                .hora.Text = datareader("hora")
                .imp_entre.Text = datareader("importe_entregado_fp1")
                .imp_dev.Text = datareader("importe_devuelto")
                .imp_tot.Text = datareader("importe_total")
                .tipo.Text = datareader("tipo")

            End With
        End While

        Modtick.llenar_ltickect()
        Modtick.ShowDialog()
        Form1.dbCon.Close()
    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Hands the grid to Form1.Exportar; realizar_busqueda enables this button.
        Form1.Exportar(DataGrid4)
    End Sub

    Private Sub vendedor_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles vendedor.KeyPress
        ' Blocks typing in the vendor list so only its items can be chosen.
        e.KeyChar = Chr(0)
    End Sub

    Private Sub vendedor_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles vendedor.SelectedIndexChanged

    End Sub

    Private Sub usuarioslistados_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles usuarioslistados.SelectedIndexChanged

    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ' Hides rather than closes, so the form instance and its filter choices remain for the
        ' next time it is shown.
        Me.Hide()
    End Sub

    Private Sub StatusStrip1_ItemClicked(sender As System.Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles StatusStrip1.ItemClicked

    End Sub

    Private Sub fechalistados2_TextChanged(sender As System.Object, e As System.EventArgs) Handles fechalistados2.TextChanged

    End Sub

    ''' <summary>
    ''' Refuses to print until a printer is set: an empty setting, or the word for 'none' in the
    ''' current language, stops here.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Select Case My.Settings.idioma
            Case "1"
                If My.Settings.impresora_facturas = "" Or My.Settings.impresora_facturas = "Ninguna" Then
                    MsgBox("Por favor, primero seleccione impresora")
                    Exit Sub
                End If
            Case "2"
                If My.Settings.impresora_facturas = "" Or My.Settings.impresora_facturas = "Aucun" Then
                    MsgBox("S'il vous plaît première imprimante select")
                    Exit Sub
                End If
            Case "3"
                If My.Settings.impresora_facturas = "" Or My.Settings.impresora_facturas = "None" Then
                    MsgBox("Please first select printer")
                    Exit Sub
                End If
            Case Else
                If My.Settings.impresora_facturas = "" Or My.Settings.impresora_facturas = "Ninguna" Then
                    MsgBox("Por favor, primero seleccione impresora")
                    Exit Sub
                End If
        End Select

        '''IMPRESORA'''
        datgr = DataGrid4
        ' Counts are fixed before printing, so prt_PrintPage works from the grid size at this
        ' moment.
        Filas = datgr.RowCount 'n_filas
        Columnas = datgr.ColumnCount 'n_columnas
        Dim prt As New PrintDocument
        prt.PrinterSettings.PrinterName = My.Settings.impresora_facturas
        ' Landscape orientation is needed for the fixed column offsets in prt_PrintPage, which
        ' place column 13 at x=835.
        prt.DefaultPageSettings.Landscape = True
        ' pagina must be 1 before Print so the first footer shows page 1.
        pagina = 1
        ' The handler is attached to this new document only, so it runs for this printout alone.
        AddHandler prt.PrintPage, AddressOf prt_PrintPage

        Try

            ' Print keeps requesting pages until prt_PrintPage sets HasMorePages to False, with f
            ' advancing on each page.
            prt.Print()

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        ' f is reset after printing, so the next printout starts again at the first grid row.
        f = 0

    End Sub

    ''' <summary>
    ''' Draws one landscape page of the grid: logo, title, the company lines, column headers, then
    ''' as many rows as fit, starting at row f, and a footer with totals and page number. Whether
    ''' another page follows depends on rows being left.
    ''' </summary>
    Private Sub prt_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim LineHeight As Single
        Dim ImageHeight As Single
        Dim img As Image
        Dim lm As Single = e.MarginBounds.Left
        Dim tm As Single = e.MarginBounds.Top
        Dim punto_logo As New PointF()

        Dim numero As Integer
        Dim stringarray() As String

        Dim fonttot As New Font("Arial", 14, FontStyle.Bold)
        Dim fontcab As New Font("Arial", 8, FontStyle.Bold)

        Try
            ' A missing or unreadable logo file is ignored. The image is drawn at (15,15) only
            ' when it loaded, and is disposed straight after drawing.
            img = Image.FromFile(Application.StartupPath & "\logotipo2.jpg")
        Catch
        End Try

        punto_logo.X = 15
        punto_logo.Y = 15
        If img IsNot Nothing Then e.Graphics.DrawImage(img, punto_logo)
        If img IsNot Nothing Then img.Dispose()
        ' The title is fixed text and not switched by language.
        e.Graphics.DrawString("D-TPV - Listado de TICKETS y Ventas", fonttot, Brushes.Black, 130, 120)


        'then the lines of text 
        tm += fonttot.GetHeight(e.Graphics)
        tm += LineHeight

        '''mi empresa de ticket o albaran '''

        Dim faux As New Font("Arial", 8, FontStyle.Regular)


        ' The EMPRESA form's nempresa, nif, direccion and telefono boxes print at x=500, 15 pixels
        ' apart.
        e.Graphics.DrawString(EMPRESA.nempresa.Text, faux, Brushes.Black, 500, 35)
        tm += faux.GetHeight(e.Graphics)
        tm += LineHeight

        e.Graphics.DrawString(EMPRESA.nif.Text, faux, Brushes.Black, 500, 50)
        tm += faux.GetHeight(e.Graphics)
        tm += LineHeight

        e.Graphics.DrawString(EMPRESA.direccion.Text, faux, Brushes.Black, 500, 65)
        tm += faux.GetHeight(e.Graphics)
        tm += LineHeight

        e.Graphics.DrawString(EMPRESA.telefono.Text, faux, Brushes.Black, 500, 80)
        tm += faux.GetHeight(e.Graphics)
        tm += LineHeight


        Dim iFila1 As Integer = 0

        Dim subcad_stringarray As String()
        Dim etiqueta_vincodebarras As String

        Dim yPos1 As Integer = 175
        Dim yPos As Single = 175.0F

        Dim xPos As Integer = 10
        Dim last_name As String

        ' Headers use fixed widths per column index. Column 0 starts at x=10, column 1 at 40,
        ' column 2 at 90, and column 13 at 835, with 60 added for each further column.
        For c = 0 To Columnas - 1
            e.Graphics.DrawString(datgr.Columns(c).Name, fontcab, Brushes.Black, xPos, yPos)

            Select Case c

                Case 0
                    xPos += 30

                Case 1
                    xPos += 50
                Case 2
                    xPos += 40
                Case 3
                    xPos += 40
                Case 4
                    xPos += 40
                Case 5
                    xPos += 55

                Case 6
                    xPos += 40
                Case 7
                    xPos += 50
                Case 8
                    xPos += 65
                Case 9
                    xPos += 55
                Case 10
                    xPos += 135
                Case 11
                    xPos += 135

                Case 12
                    xPos += 90
                Case Else
                    xPos += 60
            End Select

        Next

        ' Data rows start one line height below the header row at y=175.
        yPos += faux.GetHeight(e.Graphics)
        yPos1 += 15
        xPos = 10

        stringarray = Nothing
        ' Rows are drawn while rows remain and y is still below 730; the footer then goes at the
        ' fixed y of 760 and 775. Because f keeps its value between calls, the next page resumes
        ' at the first row not yet drawn.
        While f < Filas And yPos < 730
            For c = 0 To Columnas - 1
                Try
                    ' Any drawing error for a cell is caught and the cell is left blank, so the
                    ' rest of the row still prints.
                    e.Graphics.DrawString(datgr.Item(c, f).Value, faux, Brushes.Black, xPos, yPos)
                Catch
                End Try

                    Select Case c

                        Case 0
                            xPos += 30

                        Case 1
                            xPos += 50
                        Case 2
                            xPos += 40
                        Case 3
                            xPos += 40
                        Case 4
                            xPos += 40
                        Case 5
                            xPos += 55

                        Case 6
                            xPos += 40
                        Case 7
                            xPos += 50
                        Case 8
                            xPos += 65
                        Case 9
                            xPos += 55
                        Case 10
                            xPos += 135
                        Case 11
                            xPos += 135

                        Case 12
                            xPos += 95
                        Case Else
                            xPos += 60
                    End Select
            Next
            ' Each row advances by the height of the 8-point font.
            yPos += faux.GetHeight(e.Graphics)
            iFila1 = iFila1 + 1
            yPos1 += 15
            stringarray = Nothing
            xPos = 10
            ' f moves past each drawn row, and this is what carries the position to the next page.
            f += 1
        End While

        Select Case My.Settings.idioma
            Case "1"
                ' Footer totals come from the status-bar labels, formatted by
                ' Form1.poner_ceros_importes. The second line shows the print time, the date
                ' filter and the page number.
                e.Graphics.DrawString("Total Nº TICKETS: " & totti.Text & " Total Ventas Contado: " & Form1.poner_ceros_importes(totvc.Text) & " Total Ventas Tarjeta Credito: " & Form1.poner_ceros_importes(totvtc.Text) & " Total Ventas: " & Form1.poner_ceros_importes(totv.Text), faux, Brushes.Black, 10, 760)

                yPos += LineHeight
                yPos += LineHeight

                e.Graphics.DrawString("Informe Generado por D-TPV el dia: " & Now.ToString & " - Filtro de busqueda desde el " & Me.fechalistados1.Text & " hasta el " & Me.fechalistados2.Text & " - Pag. " & pagina, faux, Brushes.Black, 10, 775)
            Case "2"
                e.Graphics.DrawString("Nombre total de billets: " & totti.Text & " Ventes au comptant au total: " & Form1.poner_ceros_importes(totvc.Text) & " Total des ventes de carte de crédit: " & Form1.poner_ceros_importes(totvtc.Text) & " Total des ventes: " & Form1.poner_ceros_importes(totv.Text), faux, Brushes.Black, 10, 760)

                yPos += LineHeight
                yPos += LineHeight

                e.Graphics.DrawString("Rapport généré 'D-TPV de la journée: " & Now.ToString & " - Filtrer la recherche de la " & Me.fechalistados1.Text & " jusqu'à ce que" & Me.fechalistados2.Text & " - Page " & pagina, faux, Brushes.Black, 10, 775)
            Case "3"
                e.Graphics.DrawString("Total Number TICKETS:" & totti.Text & "Total Sales Counted:" & Form1.poner_ceros_importes(totvc.Text) & "Credit Card Sales Total:" & Form1.poner_ceros_importes(totvtc.Text) & "Total Sales:" & Form1.poner_ceros_importes(totv.Text), faux, Brushes.Black, 10, 760)

                yPos += LineHeight
                yPos += LineHeight
                e.Graphics.DrawString("Report Generated by D-day POS:" & Now.ToString & "- Filter search from the" & Me.fechalistados1.Text & "to" & Me.fechalistados2.Text & "- Pag" & pagina, faux, Brushes.Black, 10, 775)
            Case Else
                e.Graphics.DrawString("Total Nº TICKETS: " & totti.Text & " Total Ventas Contado: " & Form1.poner_ceros_importes(totvc.Text) & " Total Ventas Tarjeta Credito: " & Form1.poner_ceros_importes(totvtc.Text) & " Total Ventas: " & Form1.poner_ceros_importes(totv.Text), faux, Brushes.Black, 10, 760)

                yPos += LineHeight
                yPos += LineHeight

                e.Graphics.DrawString("Informe Generado por D-TPV el dia: " & Now.ToString & " - Filtro de busqueda desde el " & Me.fechalistados1.Text & " hasta el " & Me.fechalistados2.Text & " - Pag. " & pagina, faux, Brushes.Black, 10, 775)
        End Select

        yPos += faux.GetHeight(e.Graphics)
        yPos += LineHeight
        ' Another page is requested while undrawn rows remain, and pagina is incremented for its
        ' footer.
        If f < Filas Then
            e.HasMorePages = True
            pagina = pagina + 1
        Else
            e.HasMorePages = False
        End If
    End Sub
    ''' <summary>
    ''' The tax report needs at least one listed row. No printer name is set, so it goes to the
    ''' default printer, and its totals come from the labels of the last search.
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        If DataGrid4.RowCount > 0 Then
            Dim prt1 As New PrintDocument
            AddHandler prt1.PrintPage, AddressOf prt_PrintPage_ivas
            prt1.Print()
        Else
            Exit Sub  'sin datos no se imprime'
        End If
    End Sub
End Class
