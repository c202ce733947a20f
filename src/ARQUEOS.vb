' Lists daily cash-closure records from the ARQUEOS table in DataGrid4, adds up their sales
' fields, prints them as landscape pages, exports them, and opens the modarq form to view, create,
' edit or delete a record. A click on a grid row stores that row's id in a_modificar, and the edit
' and delete handlers use it. Printing works through fields: a print handler takes a snapshot of
' the grid into datgr, Filas and Columnas and resets pagina, then prt_PrintPage draws one page per
' call and moves f forward, and f goes back to 0 once Print returns. Every database method closes
' the shared Form1.dbCon first, reopens it, runs its command and closes it at the end.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Public Class ARQUEOS
    ''' <summary>
    ''' Index of the next grid row to print. It lives across PrintPage calls, so each page continues
    ''' from the row where the previous page stopped, and the print handlers set it back to 0 after
    ''' the job ends.
    ''' </summary>
    Dim f As Integer
    ''' <summary>
    ''' Column loop index. It is a field, and prt_PrintPage uses it for both the header loop and the
    ''' row loop.
    ''' </summary>
    Dim c As Integer
    Dim ft As Integer
    Dim ct As Integer
    ''' <summary>
    ''' Row count taken from datgr just before printing. It is declared without a type, so the
    ''' comparison with f in prt_PrintPage is late-bound.
    ''' </summary>
    Dim Filas
    ''' <summary>
    ''' Trimmed id of the last clicked grid row, written by the cell click handlers. An empty string
    ''' means nothing is selected, and the edit handlers clear it again after use.
    ''' </summary>
    Dim a_modificar As String
    ''' <summary>
    ''' Column count taken from datgr before printing. It is the upper bound of both column loops in
    ''' prt_PrintPage.
    ''' </summary>
    Dim Columnas
    ''' <summary>
    ''' Page number shown in the footer. Each print handler resets it to 1, and prt_PrintPage adds 1
    ''' whenever another page follows.
    ''' </summary>
    Dim pagina As Integer = 1
    ''' <summary>
    ''' Grid that prt_PrintPage reads. The print handlers always point it at DataGrid4.
    ''' </summary>
    Dim datgr As DataGridView
    Private Sub ARQUEOS_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Draws one landscape page: logo, translated title, company lines, a header row of column
    ''' names, then data rows from f until rows run out or y reaches 730, then a totals line and a
    ''' footer. Positions are mostly fixed page units, not computed from yPos. HasMorePages at the
    ''' end makes PrintDocument call this method again for the next page.
    ''' </summary>
    Private Sub prt_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim topMargin = e.MarginBounds.Top
        Dim leftMargin = e.MarginBounds.Left
        Dim newLine As Single
        Dim yPos As Single
        Dim img As Image
        Dim pointt As New PointF
        Dim fuente1 As New Font("Arial", 14, FontStyle.Bold)
        Dim fuente2 As New Font("Arial", 6, FontStyle.Bold)
        ' The logo is read from the application's startup folder. A missing or unreadable file is
        ' swallowed, img stays Nothing, and the page prints without the logo.
        Try
            img = Image.FromFile(Application.StartupPath & "\logotipo2.jpg")
        Catch
        End Try

        pointt.X = 15.0F
        pointt.Y = 15.0F
        ' Dispose right after drawing releases the image file, which is opened again on every
        ' page.
        If img IsNot Nothing Then
            e.Graphics.DrawImage(img, pointt)
            img.Dispose()
        End If


        ' My.Settings.idioma picks the language: "1", "2" and "3" have their own title, and any
        ' other value falls back to the same text as "1". The other language switches in this
        ' class follow the same pattern.
        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString("D-TPV - Listado de ARQUEOS", fuente1, Brushes.Black, 130, 120)
            Case "2"
                e.Graphics.DrawString("D-TPV - Liste des fermetures quotidiennes", fuente1, Brushes.Black, 130, 120)
            Case "3"
                e.Graphics.DrawString("D-TPV - List of Closures daily cash", fuente1, Brushes.Black, 130, 120)
            Case Else
                e.Graphics.DrawString("D-TPV - Listado de ARQUEOS", fuente1, Brushes.Black, 130, 120)
        End Select

        ' newLine is never assigned, so it keeps its default 0 and each addition of it leaves yPos
        ' unchanged. yPos is overwritten with 175 before the header, so this running total has no
        ' effect on the layout.
        yPos = topMargin + fuente1.GetHeight(e.Graphics)
        yPos = yPos + newLine
        ' From here on fuente1 is a 6-point regular font, used for the company lines, the data
        ' rows, the totals and the footer. Only the title used the 14-point bold font.
        fuente1 = New Font("Arial", 6, FontStyle.Regular)

        ' Company name, tax id, address and phone are read from the EMPRESA form's text boxes and
        ' drawn at x=500, at y values 35, 50, 65 and 80 (15 units apart).
        e.Graphics.DrawString(EMPRESA.nempresa.Text, fuente1, Brushes.Black, 500, 35)
        yPos = yPos + fuente1.GetHeight(e.Graphics)
        yPos = yPos + newLine
        e.Graphics.DrawString(EMPRESA.nif.Text, fuente1, Brushes.Black, 500, 50)
        yPos = yPos + fuente1.GetHeight(e.Graphics)
        yPos = yPos + newLine
        e.Graphics.DrawString(EMPRESA.direccion.Text, fuente1, Brushes.Black, 500, 65)
        yPos = yPos + fuente1.GetHeight(e.Graphics)
        yPos = yPos + newLine
        e.Graphics.DrawString(EMPRESA.telefono.Text, fuente1, Brushes.Black, 500, 80)
        yPos = yPos + fuente1.GetHeight(e.Graphics)
        yPos = yPos + newLine

        Dim linesPerPage As Single = 0
        Dim yPos0 As Integer = 175
        Dim xpos0 As Integer = 10
        'Columna
        yPos = 175
        With Me
            ' Each header shows at most the first 10 characters of the column name. After each
            ' column x moves by a fixed width: 20, 30, 25 and 20 for columns 0 to 3, and 50 for
            ' every later column. Example: column 4 starts at 10+20+30+25+20=105, and column 5 at
            ' 155.
            For c = 0 To (Columnas - 1)
                e.Graphics.DrawString(Mid(datgr.Columns(c).Name, 1, 10), fuente2, Brushes.Black, xpos0, yPos)
                If c = 0 Then
                    xpos0 = xpos0 + 20
                ElseIf c = 1 Then
                    xpos0 = xpos0 + 30
                ElseIf c = 2 Then
                    xpos0 = xpos0 + 25
                ElseIf c = 3 Then
                    xpos0 = xpos0 + 20
                ElseIf c = 4 Then
                    xpos0 = xpos0 + 50
                ElseIf c = 5 Then
                    xpos0 = xpos0 + 50
                ElseIf c = 6 Then
                    xpos0 = xpos0 + 50
                ElseIf c = 7 Then
                    xpos0 = xpos0 + 50
                ElseIf c = 8 Then
                    xpos0 = xpos0 + 50
                ElseIf c = 9 Then
                    xpos0 = xpos0 + 50
                ElseIf c = 10 Then
                    xpos0 = xpos0 + 50
                ElseIf c = 11 Then
                    xpos0 = xpos0 + 50
                ElseIf c = 12 Then
                    xpos0 = xpos0 + 50
                Else
                    xpos0 = xpos0 + 50
                End If

            Next
        End With
        ' The first data row starts one 6-point line below the header.
        yPos = yPos + fuente1.GetHeight(e.Graphics)
        yPos0 = yPos0 + 15
        xpos0 = 10
        Dim texto As String()
        texto = Nothing

        ' Rows are drawn while rows remain and yPos is below 730, which leaves room for the totals
        ' at 760 and the footer at 775. A row that starts below 730 is still drawn whole. Because
        ' f is a field, the next page starts at the first row this loop did not reach.
        Do While f < Filas And yPos < 730
            With Me
                For c = 0 To (Columnas - 1)
                    Try
                        ' Cell text is cut to its first 11 characters. When a cell throws, for
                        ' example CStr on a DBNull value, nothing is drawn for it but the width
                        ' step below still runs, so the next column keeps its x.
                        e.Graphics.DrawString(Mid(CStr(datgr.Item(c, f).Value), 1, 11), fuente1, Brushes.Black, xpos0, yPos)
                    Catch
                    End Try
                        ' Same width table as the header loop, so each cell starts at the same x
                        ' as its column name. If the two tables ever differ, the data will no
                        ' longer sit under its headers.
                        If c = 0 Then
                            xpos0 = xpos0 + 20
                        ElseIf c = 1 Then
                            xpos0 = xpos0 + 30
                        ElseIf c = 2 Then
                            xpos0 = xpos0 + 25
                        ElseIf c = 3 Then
                            xpos0 = xpos0 + 20
                        ElseIf c = 4 Then
                            xpos0 = xpos0 + 50
                        ElseIf c = 5 Then
                            xpos0 = xpos0 + 50
                        ElseIf c = 6 Then
                            xpos0 = xpos0 + 50
                        ElseIf c = 7 Then
                            xpos0 = xpos0 + 50
                        ElseIf c = 8 Then
                            xpos0 = xpos0 + 50
                        ElseIf c = 9 Then
                            xpos0 = xpos0 + 50
                        ElseIf c = 10 Then
                            xpos0 = xpos0 + 50
                        ElseIf c = 11 Then
                            xpos0 = xpos0 + 50
                        ElseIf c = 12 Then
                            xpos0 = xpos0 + 50
                        Else
                            xpos0 = xpos0 + 50
                        End If
                Next
                ' Every row takes exactly one 6-point line height, whatever text its cells hold.
                yPos = yPos + fuente1.GetHeight(e.Graphics)
            End With
            linesPerPage = linesPerPage + 1
            yPos0 = yPos0 + 15
            texto = Nothing
            xpos0 = 10
            ' Moves on to the next row. This value carries over to the next call when the page
            ' runs out of room.
            f = f + 1
        Loop

        ' The totals line is drawn on every page and shows the totals for the whole listing. It
        ' reads the totti, totvc, totvtc and totv text boxes that sacar_totales fills, and runs
        ' each amount through Form1.poner_ceros_importes again before drawing.
        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString("Total Nº ARQUEOS: " + totti.Text + " Total Ventas Contado: " + Form1.poner_ceros_importes(totvc.Text) + " Total Ventas Tarjeta Credito: " + Form1.poner_ceros_importes(totvtc.Text) + " Total Ventas: " + Form1.poner_ceros_importes(totv.Text), fuente1, Brushes.Black, 10, 760)
            Case "2"
                e.Graphics.DrawString("Nombre de fermetures: " + totti.Text + " Total ventes comptant: " + Form1.poner_ceros_importes(totvc.Text) + " Total ventes carte de crédit: " + Form1.poner_ceros_importes(totvtc.Text) + " Total Ventes: " + Form1.poner_ceros_importes(totv.Text), fuente1, Brushes.Black, 10, 760)
            Case "3"
                e.Graphics.DrawString("Total No. Closures:" + totti.Text + "Total Sales Counted:" + Form1.poner_ceros_importes(totvc.Text) + "Credit Card Sales Total:" + Form1.poner_ceros_importes(totvtc.Text) + "Total Sales:" + Form1.poner_ceros_importes(totv.Text), fuente1, Brushes.Black, 10, 760)
            Case Else
                e.Graphics.DrawString("Total Nº ARQUEOS: " + totti.Text + " Total Ventas Contado: " + Form1.poner_ceros_importes(totvc.Text) + " Total Ventas Tarjeta Credito: " + Form1.poner_ceros_importes(totvtc.Text) + " Total Ventas: " + Form1.poner_ceros_importes(totv.Text), fuente1, Brushes.Black, 10, 760)
        End Select
        yPos = yPos + newLine
        yPos = yPos + newLine

        ' The footer shows the current time, the date range from the two fechalistados boxes on
        ' Filtro_Busqueda_ARQUEOS, and pagina. Because pagina only grows after a page is drawn,
        ' the first page shows 1.
        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString("Informe Generado por D-TPV el dia: " + Now.ToString + " - Filtro de busqueda desde el " + Filtro_Busqueda_ARQUEOS.fechalistados1.Text + " hasta el " + Filtro_Busqueda_ARQUEOS.fechalistados2.Text + " - Pag. " & pagina, fuente1, Brushes.Black, 10, 775)
            Case "2"
                e.Graphics.DrawString("Rapport généré 'D-TPV de la journée: " + Now.ToString + " - Filtrer la recherche de la " + Filtro_Busqueda_ARQUEOS.fechalistados1.Text + " jusqu'à ce que" + Filtro_Busqueda_ARQUEOS.fechalistados2.Text + " - Page " & pagina, fuente1, Brushes.Black, 10, 775)
            Case "3"
                e.Graphics.DrawString("Report Generated by D-day POS:" + Now.ToString + "- Filter search from the" + Filtro_Busqueda_ARQUEOS.fechalistados1.Text + "to" + Filtro_Busqueda_ARQUEOS.fechalistados2.Text + "- Pag " & pagina, fuente1, Brushes.Black, 10, 775)
            Case Else
                e.Graphics.DrawString("Informe Generado por D-TPV el dia: " + Now.ToString + " - Filtro de busqueda desde el " + Filtro_Busqueda_ARQUEOS.fechalistados1.Text + " hasta el " + Filtro_Busqueda_ARQUEOS.fechalistados2.Text + " - Pag. " & pagina, fuente1, Brushes.Black, 10, 775)
        End Select
        yPos = yPos + fuente1.GetHeight(e.Graphics)
        yPos = yPos + newLine
        ' HasMorePages is set while rows remain to be printed. When it is set, pagina
        ' is bumped so the next page's footer shows the following number.
        If f < Filas Then
            e.HasMorePages = True
            pagina = pagina + 1

        Else
            e.HasMorePages = False
        End If

    End Sub
    ''' <summary>
    ''' Walks every row of DataGrid4, takes column 0 as an ARQUEOS id, fetches the record with that
    ''' id, and adds its sales fields into running totals. It then writes them to the total text
    ''' boxes. With an empty grid it returns before touching the database, so the boxes keep their
    ''' earlier values.
    ''' </summary>
    Sub sacar_totales()
        Dim tarticontado As Double
        Dim tarttarjeta As Double
        Dim tarthuella As Double
        Dim tartrecarg As Double
        Dim tartarjetacredito As Double
        Dim tartinvitaciones As Double
        ' RowCount is stored in a String. The comparison with 0 and the loop bound below convert
        ' it back to a number.
        Dim tickeactivo As String = DataGrid4.RowCount
        If tickeactivo = 0 Then
            Exit Sub
        End If


        ' These fill calls run once, before any query, and only when the grid has rows.
        Modtick.llenarLOCALES()
        Modtick.llenar_cliente()
        Modtick.llenar_vendedores()
        Form1.llenarTPV_mod()


        Dim a As Integer
        Dim contado As Integer
        ' For each grid row the shared connection is closed and reopened, so a reader from the
        ' previous id is no longer open on it when the next command runs.
        For a = 0 To tickeactivo - 1
            Dim sesion = DataGrid4.Rows(a).Cells(0).Value
            Dim abierta As Boolean = True
            If Not Form1.dbCon Is Nothing Then
                Form1.dbCon.Close()
            End If

            Try
                Form1.dbCon.Open()
            Catch myerror As MySqlException
                ' If the connection fails to open, the error is shown and the whole method
                ' returns. Totals gathered so far are then never written to the text boxes.
                MsgBox(myerror.Message.ToString)
                abierta = False
                Exit Sub
            End Try

            Dim consulta As New MySqlCommand
            consulta.Connection = Form1.dbCon
            consulta.CommandText = "SELECT * FROM `ARQUEOS` WHERE `ID`=@id;"
            ' Str turns the id into text with a leading space for values that are not negative (12
            ' becomes " 12"), and that string is passed as the id parameter.
            consulta.Parameters.AddWithValue("@id", Str(sesion))
            consulta.CommandType = CommandType.Text
            Dim reader As IDataReader = consulta.ExecuteReader()

            While reader.Read()

                ' Only the cash total is guarded: if CDbl cannot convert it (for example a
                ' DBNull), it is skipped. The same problem in any of the other columns throws out
                ' of the method.
                Try
                    tarticontado = tarticontado + CDbl(reader("total_ventas_contado"))
                Catch
                End Try
                tarttarjeta = tarttarjeta + CDbl(reader("total_ventas_tarjeta"))
                tarthuella = tarthuella + CDbl(reader("total_ventas_huella"))
                ' Counts records actually found, not grid rows. A grid id with no matching record
                ' adds nothing to any total.
                contado = contado + 1
                tartarjetacredito = tartarjetacredito + CDbl(reader("Total_Ventas_Tarjeta_Credito"))
                tartrecarg = tartrecarg + CDbl(reader("total_ventas_recargas"))
                tartinvitaciones = tartinvitaciones + CDbl(reader("total_invitaciones"))

            End While
        Next
        ' Each sum is first written as a raw number and then replaced by its
        ' Form1.poner_ceros_importes form. totti, the count, is not reformatted.
        totti.Text = contado
        totvc.Text = tarticontado
        totvc.Text = Form1.poner_ceros_importes(totvc.Text)
        totvt.Text = tarttarjeta
        totvt.Text = Form1.poner_ceros_importes(totvt.Text)
        totvh.Text = tarthuella
        totvh.Text = Form1.poner_ceros_importes(totvh.Text)
        totr.Text = tartrecarg
        totr.Text = Form1.poner_ceros_importes(totr.Text)
        toti.Text = tartinvitaciones
        toti.Text = Form1.poner_ceros_importes(toti.Text)
        totvtc.Text = tartarjetacredito
        totvtc.Text = Form1.poner_ceros_importes(totvtc.Text)

        ' The grand total adds cash, card, huella, recharges and credit card, but not invitations.
        ' Example: 100 cash, 50 card, 0 huella, 10 recharges and 20 credit card give 180, while 5
        ' in invitations still shows only in toti.
        totv.Text = tarticontado + tarttarjeta + tarthuella + tartrecarg + tartarjetacredito
        totv.Text = Form1.poner_ceros_importes(totv.Text)
        ' Closes the connection that the last loop iteration opened.
        Form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' Fills the lists that modarq uses, plus the program-wide locales, before opening the search
    ''' filter modally.
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        modarq.llenarLOCALES()
        modarq.llenar_vendedores()
        Form1.llenarTPV_modarq()
        Form1.llenarLOCALES()
        Filtro_Busqueda_ARQUEOS.ShowDialog()
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        ' Hides the form instead of closing it, so this instance and its grid stay as they are for
        ' the next time it is shown.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Refreshes modarq's lists and then opens the reprint selection dialog modally.
    ''' </summary>
    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click
        modarq.llenarLOCALES()
        modarq.llenar_vendedores()
        Form1.llenarTPV_modarq()
        seleccion_impresion_ARQUEOS.ShowDialog()
    End Sub

    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        ' Hands the grid as it is shown to Form1.Exportar.
        Form1.Exportar(DataGrid4)
    End Sub

    ''' <summary>
    ''' Prints the grid on the printer named in My.Settings.impresora_facturas. The print is refused
    ''' when that setting is empty or equals the "none" word of the current language. The word is
    ''' checked only for the current language, so with language "2" a stored "Ninguna" does not stop
    ''' printing.
    ''' </summary>
    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click
        Select Case My.Settings.idioma
            Case "1"
                If My.Settings.impresora_facturas = "" Or My.Settings.impresora_facturas = "Ninguna" Then
                    MsgBox("Por favor, primero seleccione impresora")
                    Exit Sub
                End If
            Case "2"
                If My.Settings.impresora_facturas = "" Or My.Settings.impresora_facturas = "Aucun" Then
                    MsgBox("S'il vous plaît première imprimante, sélectionnez")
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

        ' These fields carry the grid and its size into prt_PrintPage. They are set before Print,
        ' because every page reads them.
        datgr = DataGrid4
        Filas = datgr.RowCount
        Columnas = datgr.ColumnCount
        Dim prt As New PrintDocument()
        prt.PrinterSettings.PrinterName = My.Settings.impresora_facturas
        prt.DefaultPageSettings.Landscape = True
        pagina = 1
        ' The handler is attached to a new PrintDocument each time, so each job has exactly one
        ' PrintPage handler.
        AddHandler prt.PrintPage, AddressOf prt_PrintPage
        Try
            ' Print calls prt_PrintPage again and again while it sets HasMorePages. Any exception
            ' from the printer or from page drawing is shown in full in a message box.
            prt.Print()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        ' f is reset whether the job succeeded or failed, so the next print starts again at the
        ' first row.
        f = 0
    End Sub

    ''' <summary>
    ''' Menu twin of Button7, with the same printer check, the same field setup and the same reset
    ''' of f.
    ''' </summary>
    Private Sub ImprimirEnImpresoraDeFACTURASToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ImprimirEnImpresoraDeFacturasToolStripMenuItem.Click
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
        datgr = DataGrid4
        Filas = datgr.RowCount
        Columnas = datgr.ColumnCount
        Dim prt As New PrintDocument()
        prt.PrinterSettings.PrinterName = My.Settings.impresora_facturas
        prt.DefaultPageSettings.Landscape = True
        pagina = 1
        AddHandler prt.PrintPage, AddressOf prt_PrintPage
        Try
            prt.Print()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        f = 0
    End Sub

    ''' <summary>
    ''' Opens the reprint selection dialog without first refreshing modarq's lists, unlike Button8.
    ''' </summary>
    Private Sub ReimprimirARQUEOSToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ReimprimirArqueosToolStripMenuItem.Click
        seleccion_impresion_ARQUEOS.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens the search filter after refreshing only Form1's locales. The two menu items below do
    ''' the same.
    ''' </summary>
    Private Sub FiltroToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FiltroToolStripMenuItem.Click
        Form1.llenarLOCALES()
        Filtro_Busqueda_ARQUEOS.ShowDialog()
    End Sub

    Private Sub ReimprimirARQUEOSToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ReimprimirArqueosToolStripMenuItem1.Click
        Form1.llenarLOCALES()
        Filtro_Busqueda_ARQUEOS.ShowDialog()
    End Sub

    Private Sub ImprimirEnImpresoraDeFACTURASToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ImprimirEnImpresoraDeFacturasToolStripMenuItem1.Click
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
        datgr = DataGrid4
        Filas = datgr.RowCount
        Columnas = datgr.ColumnCount
        Dim prt As New PrintDocument()
        prt.PrinterSettings.PrinterName = My.Settings.impresora_facturas
        prt.DefaultPageSettings.Landscape = True
        pagina = 1
        AddHandler prt.PrintPage, AddressOf prt_PrintPage
        Try
            prt.Print()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        f = 0
    End Sub

    Private Sub ExportarAExcelToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ExportarAExcelToolStripMenuItem1.Click
        Form1.Exportar(DataGrid4)
    End Sub

    Private Sub FiltroDeBusquedaToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FiltroDeBusquedaToolStripMenuItem.Click
        Form1.llenarLOCALES()
        Filtro_Busqueda_ARQUEOS.ShowDialog()
    End Sub

    ''' <summary>
    ''' Remembers the id in column 0 of the clicked row. RowIndex is -1 for a header click, which is
    ''' ignored. A row whose first cell has empty text leaves the earlier selection in place.
    ''' </summary>
    Private Sub DataGrid4_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellClick
        If (e.RowIndex < 0) Then Return

        Dim perro = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If perro.ToString = "" Then
            Exit Sub
        End If

        Dim sesion = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        ' Str puts a leading space before ids that are not negative, and Trim removes it: 7
        ' becomes " 7" and then "7".
        a_modificar = Str(sesion)
        a_modificar = (a_modificar).Trim
    End Sub
    ''' <summary>
    ''' Loads the ARQUEOS record with the given id into modarq's fields, disables most of them so
    ''' they can only be viewed, and shows modarq modally. The connection stays open while the
    ''' dialog is up and is closed only after it returns. An empty id returns at once.
    ''' </summary>
    Sub cargar_datos_arq(id As String)
        If id = "" Then
            Exit Sub
        End If

        modarq.llenarLOCALES()
        modarq.llenar_vendedores()
        Form1.llenarTPV_modarq()

        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If

        Try
            Form1.dbCon.Open()
        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            Exit Sub
        End Try

        Dim consulta As New MySqlCommand
        consulta.Connection = Form1.dbCon
        consulta.CommandText = "SELECT * FROM `ARQUEOS` WHERE `ID`=@id;"
        consulta.Parameters.AddWithValue("@id", id)
        consulta.CommandType = CommandType.Text
        Dim reader As IDataReader = consulta.ExecuteReader()

        ' The query filters on ID, so the loop usually runs once. If no record matches, modarq
        ' still opens with whatever its fields already held.
        While reader.Read()
            With modarq
                .nticket.Text = reader("id")
                ' local and TPV are stored as positions in their combo boxes, and Val turns them
                ' into numbers. Form1.llenarTPVs_ARQUEOS_todas runs between setting local and
                ' setting n_tpv, so the TPV index is applied only after that call.
                .local.SelectedIndex = Val(reader("local"))
                Form1.llenarTPVs_ARQUEOS_todas()
                .ntickets.Text = reader("Numero_de_TICKETS")
                .n_tpv.SelectedIndex = Val(reader("TPV"))
                .nsesion.Text = reader("sesion")
                .vendedor.Text = reader("empleado")

                .tvc.Text = reader("total_ventas_contado")

                .tvtc.Text = reader("total_ventas_tarjeta_credito")

                .tvt.Text = reader("total_ventas_tarjeta")

                .tvh.Text = reader("total_ventas_huella")
                .tvr.Text = reader("total_ventas_recargas")
                .ti.Text = reader("total_invitaciones")

                .fecha.Text = reader("fecha_arqueo")
                .imp_tot.Text = reader("total_Ventas")
                ' Only id_arq_manual is read under Try. A missing column or a value that cannot be
                ' assigned leaves id_Arq_man as it was.
                Try
                    .id_Arq_man.Text = reader("id_arq_manual")
                Catch ex As Exception
                End Try
            End With
        End While

        ' Every field just loaded except nticket and id_Arq_man is disabled. tvtc is included
        ' here, unlike in the double-click handlers.
        modarq.local.Enabled = False
        modarq.ntickets.Enabled = False
        modarq.n_tpv.Enabled = False
        modarq.nsesion.Enabled = False
        modarq.vendedor.Enabled = False
        modarq.tvc.Enabled = False
        modarq.tvtc.Enabled = False
        modarq.tvt.Enabled = False
        modarq.tvh.Enabled = False
        modarq.tvr.Enabled = False
        modarq.ti.Enabled = False

        modarq.fecha.Enabled = False
        modarq.imp_tot.Enabled = False
        ' llenar_tickec runs after the fields are filled and before the dialog opens.
        modarq.llenar_tickec()

        modarq.ShowDialog()

        Form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' Opens the clicked record in modarq, like cargar_datos_arq, but passes the untrimmed
    ''' Str(sesion) as the id. It also skips the credit card total and id_arq_manual and leaves tvtc
    ''' enabled. modarq's lists are refreshed before the empty-id check, so they refill even when
    ''' nothing opens.
    ''' </summary>
    Private Sub DataGrid4_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellDoubleClick
        If (e.RowIndex < 0) Then Return
        modarq.llenarLOCALES()
        modarq.llenar_vendedores()
        Form1.llenarTPV_modarq()
        Dim perro = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If perro.ToString = "" Then
            Exit Sub
        End If

        Dim sesion = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        Dim abierta As Boolean = True
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If

        Try
            Form1.dbCon.Open()
        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            abierta = False
            Exit Sub
        End Try

        Dim consulta As New MySqlCommand
        consulta.Connection = Form1.dbCon
        consulta.CommandText = "SELECT * FROM `ARQUEOS` WHERE `ID`=@id;"
        consulta.Parameters.AddWithValue("@id", Str(sesion))
        consulta.CommandType = CommandType.Text
        Dim reader As IDataReader = consulta.ExecuteReader()

        While reader.Read()
            With modarq
                .nticket.Text = reader("id")
                .local.SelectedIndex = Val(reader("local"))
                Form1.llenarTPVs_ARQUEOS_todas()
                .ntickets.Text = reader("Numero_de_TICKETS")
                .n_tpv.SelectedIndex = Val(reader("TPV"))
                .nsesion.Text = reader("sesion")
                .vendedor.Text = reader("empleado")

                .tvc.Text = reader("total_ventas_contado")
                .tvt.Text = reader("total_ventas_tarjeta")
                .tvh.Text = reader("total_ventas_huella")
                .tvr.Text = reader("total_ventas_recargas")
                .ti.Text = reader("total_invitaciones")
                .fecha.Text = reader("fecha_arqueo")
                .imp_tot.Text = reader("total_Ventas")
            End With
        End While

        modarq.local.Enabled = False
        modarq.ntickets.Enabled = False
        modarq.n_tpv.Enabled = False
        modarq.nsesion.Enabled = False
        modarq.vendedor.Enabled = False
        modarq.tvc.Enabled = False
        modarq.tvt.Enabled = False
        modarq.tvh.Enabled = False
        modarq.tvr.Enabled = False
        modarq.ti.Enabled = False

        modarq.fecha.Enabled = False
        modarq.imp_tot.Enabled = False
        modarq.llenar_tickec()

        modarq.ShowDialog()
        ' Runs only after modarq closes, because ShowDialog blocks until then.
        Form1.dbCon.Close()
    End Sub


    ''' <summary>
    ''' Prepares modarq for a new record: nticket takes the value from Form1.ultarqueo, and every
    ''' input plus Button2 is enabled and shown. Fields are not cleared here.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        modarq.llenarLOCALES()
        modarq.llenar_vendedores()
        Form1.llenarTPV_modarq()
        With modarq
            .nticket.Text = Form1.ultarqueo()
            .local.Enabled = True
            .nticket.Enabled = True
            .n_tpv.Enabled = True
            .id_Arq_man.Enabled = True
            .nsesion.Enabled = True
            .vendedor.Enabled = True
            .tvc.Enabled = True
            .tvt.Enabled = True
            .tvh.Enabled = True
            .tvr.Enabled = True
            .ti.Enabled = True
            .ntickets.Enabled = True
            .tvtc.Enabled = True
            .Button2.Enabled = True
            .fecha.Enabled = True
            .imp_tot.Enabled = True
            .Button2.Visible = True
        End With


        modarq.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same logic as DataGrid4_CellClick. A click on cell content can raise both events, and both
    ''' write the same id.
    ''' </summary>
    Private Sub DataGrid4_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick
        If (e.RowIndex < 0) Then Return

        Dim perro = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If perro.ToString = "" Then
            Exit Sub
        End If

        Dim sesion = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        a_modificar = Str(sesion)
        a_modificar = (a_modificar).Trim
    End Sub

    ''' <summary>
    ''' Same steps as DataGrid4_CellDoubleClick, run for a double click on cell content.
    ''' </summary>
    Private Sub DataGrid4_CellContentDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellContentDoubleClick
        If (e.RowIndex < 0) Then Return
        modarq.llenarLOCALES()
        modarq.llenar_vendedores()
        Form1.llenarTPV_modarq()

        Dim perro = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If perro.ToString = "" Then
            Exit Sub
        End If

        Dim sesion = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        Dim abierta As Boolean = True
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If

        Try
            Form1.dbCon.Open()
        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            abierta = False
            Exit Sub
        End Try

        Dim consulta As New MySqlCommand
        consulta.Connection = Form1.dbCon
        consulta.CommandText = "SELECT * FROM `ARQUEOS` WHERE `ID`=@id;"
        consulta.Parameters.AddWithValue("@id", Str(sesion))
        consulta.CommandType = CommandType.Text
        Dim reader As IDataReader = consulta.ExecuteReader()

        While reader.Read()
            With modarq
                .nticket.Text = reader("id")
                .local.SelectedIndex = Val(reader("local"))
                Form1.llenarTPVs_ARQUEOS_todas()
                .ntickets.Text = reader("Numero_de_TICKETS")
                .n_tpv.SelectedIndex = Val(reader("TPV"))
                .nsesion.Text = reader("sesion")
                .vendedor.Text = reader("empleado")

                .tvc.Text = reader("total_ventas_contado")
                .tvt.Text = reader("total_ventas_tarjeta")
                .tvh.Text = reader("total_ventas_huella")
                .tvr.Text = reader("total_ventas_recargas")
                .ti.Text = reader("total_invitaciones")
                .fecha.Text = reader("fecha_arqueo")
                .imp_tot.Text = reader("total_Ventas")
            End With
        End While

        modarq.local.Enabled = False
        modarq.ntickets.Enabled = False
        modarq.n_tpv.Enabled = False
        modarq.nsesion.Enabled = False
        modarq.vendedor.Enabled = False
        modarq.tvc.Enabled = False
        modarq.tvt.Enabled = False
        modarq.tvh.Enabled = False
        modarq.tvr.Enabled = False
        modarq.ti.Enabled = False

        modarq.fecha.Enabled = False
        modarq.imp_tot.Enabled = False
        modarq.llenar_tickec()

        modarq.ShowDialog()
        Form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' Needs a selected row first. The prompt is always in Spanish, whatever the language setting.
    ''' It makes modarq's Button2 and GroupBox1 visible, then loads the record. a_modificar is
    ''' cleared only after the dialog closes, so the next edit needs a new click.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        If a_modificar = "" Then
            MsgBox("Por favor seleccione Arqueo antes")
            Exit Sub
        End If
        modarq.Button2.Visible = True
        modarq.GroupBox1.Visible = True
        cargar_datos_arq(a_modificar)
        a_modificar = ""
    End Sub

    ''' <summary>
    ''' Menu twin of Button2_Click.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem2.Click
        If a_modificar = "" Then
            MsgBox("Por favor seleccione Arqueo antes")
            Exit Sub
        End If
        modarq.Button2.Visible = True
        modarq.GroupBox1.Visible = True
        cargar_datos_arq(a_modificar)
        a_modificar = ""
    End Sub

    ''' <summary>
    ''' Menu twin of Button1_Click: it sets the same new-record state before opening modarq.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem1.Click
        modarq.llenarLOCALES()
        modarq.llenar_vendedores()
        Form1.llenarTPV_modarq()
        With modarq
            .nticket.Text = Form1.ultarqueo()
            .local.Enabled = True
            .nticket.Enabled = True
            .n_tpv.Enabled = True
            .id_Arq_man.Enabled = True
            .nsesion.Enabled = True
            .vendedor.Enabled = True
            .tvc.Enabled = True
            .tvt.Enabled = True
            .tvh.Enabled = True
            .tvr.Enabled = True
            .ti.Enabled = True
            .ntickets.Enabled = True
            .tvtc.Enabled = True
            .fecha.Enabled = True
            .Button2.Enabled = True
            .imp_tot.Enabled = True
            .Button2.Visible = True
        End With
        modarq.ShowDialog()
    End Sub

    ''' <summary>
    ''' Deletes the selected ARQUEOS record after a Yes/No confirmation in the current language.
    ''' Without a selection it only shows a message.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim numero As String
        If a_modificar = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione Arqueo a Eliminar")
                Case "2"
                    MsgBox("Sélectionnez la Arqueo de suppression")
                Case "3"
                    MsgBox("Select Arqueo to Remove")
                Case Else
                    MsgBox("Seleccione Familia a Eliminar")
            End Select

        Else

            numero = a_modificar
            ' The zero padding is only for the confirmation text: id "7" is shown as "0007", while
            ' an id of 4 or more characters is shown as it is.
            While Len(numero) < 4
                numero = "0" + numero
            End While
            Select Case My.Settings.idioma
                Case "1"
                    ' On Yes the connection is reopened, the DELETE runs and is confirmed by a
                    ' message, and the connection is closed. On No nothing happens. Neither branch
                    ' clears a_modificar or reloads the grid.
                    If MessageBox.Show("¿Esta seguro de que desea eliminar el Arqueo con ID " + numero + " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                        If Not Form1.dbCon Is Nothing Then
                            Form1.dbCon.Close()
                        End If

                        Try
                            Form1.dbCon.Open()
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message.ToString)
                            Exit Sub
                        End Try

                        Dim consulta As String

                        'Consulta de borrado dinámica
                        consulta = "DELETE FROM ARQUEOS WHERE id = @id;"

                        Dim comando As New MySqlCommand
                        comando.CommandText = consulta
                        ' The parameter is the unpadded a_modificar, not numero, so "7" is what
                        ' reaches the WHERE clause.
                        comando.Parameters.AddWithValue("@id", a_modificar)
                        comando.CommandType = CommandType.Text
                        comando.Connection = Form1.dbCon
                        comando.ExecuteNonQuery()
                        MsgBox("Datos Borrados.")
                        Form1.dbCon.Close()

                    Else
                    End If
                ' French branch: same steps as the Spanish one, with French texts.
                Case "2"
                    If MessageBox.Show("Etes-vous sûr que vous voulez supprimer de la Arqueo avec l'ID " + numero + " ?", "D-TPV - Suppression des données", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                        If Not Form1.dbCon Is Nothing Then
                            Form1.dbCon.Close()
                        End If

                        Try
                            Form1.dbCon.Open()
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message.ToString)
                            Exit Sub
                        End Try

                        Dim consulta As String

                        'Consulta de borrado dinámica
                        consulta = "DELETE FROM ARQUEOS WHERE id = @id;"

                        Dim comando As New MySqlCommand
                        comando.CommandText = consulta
                        comando.Parameters.AddWithValue("@id", a_modificar)
                        comando.CommandType = CommandType.Text
                        comando.Connection = Form1.dbCon
                        comando.ExecuteNonQuery()
                        MsgBox("Supprimé des données.")
                        Form1.dbCon.Close()

                    Else
                    End If
                ' English branch: same steps again.
                Case "3"
                    If MessageBox.Show("Are you sure you want to delete the Arqueo with ID " + numero + " ?", "D-TPV - Deleting data ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                        If Not Form1.dbCon Is Nothing Then
                            Form1.dbCon.Close()
                        End If

                        Try
                            Form1.dbCon.Open()
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message.ToString)
                            Exit Sub
                        End Try

                        Dim consulta As String

                        'Consulta de borrado dinámica
                        consulta = "DELETE FROM ARQUEOS WHERE id = @id;"

                        Dim comando As New MySqlCommand
                        comando.CommandText = consulta
                        comando.Parameters.AddWithValue("@id", a_modificar)
                        comando.CommandType = CommandType.Text
                        comando.Connection = Form1.dbCon
                        comando.ExecuteNonQuery()
                        MsgBox("deleted data.")
                        Form1.dbCon.Close()

                    Else
                    End If
                ' Fallback for any other language value: Spanish texts, same steps.
                Case Else
                    If MessageBox.Show("¿Esta seguro de que desea eliminar la Arqueo con ID " + numero + " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                        If Not Form1.dbCon Is Nothing Then
                            Form1.dbCon.Close()
                        End If

                        Try
                            Form1.dbCon.Open()
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message.ToString)
                            Exit Sub
                        End Try

                        Dim consulta As String

                        'Consulta de borrado dinámica
                        consulta = "DELETE FROM ARQUEOS WHERE id = @id;"

                        Dim comando As New MySqlCommand
                        comando.CommandText = consulta
                        comando.Parameters.AddWithValue("@id", a_modificar)
                        comando.CommandType = CommandType.Text
                        comando.Connection = Form1.dbCon
                        comando.ExecuteNonQuery()
                        MsgBox("Datos Borrados.")
                        Form1.dbCon.Close()
                    Else
                    End If
            End Select

        End If
    End Sub

    ''' <summary>
    ''' Menu twin of Button3_Click: same selection check, padding, confirmation and DELETE for each
    ''' language.
    ''' </summary>
    Private Sub EliminarToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EliminarToolStripMenuItem.Click
        Dim numero As String
        If a_modificar = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione Arqueo a Eliminar")
                Case "2"
                    MsgBox("Sélectionnez la Arqueo de suppression")
                Case "3"
                    MsgBox("Select Arqueo to Remove")
                Case Else
                    MsgBox("Seleccione Familia a Eliminar")
            End Select
        Else
            numero = a_modificar
            ' Pads to at least 4 characters for the prompt only. For example, "42" becomes "0042".
            While Len(numero) < 4
                numero = "0" + numero
            End While
            Select Case My.Settings.idioma
                Case "1"
                    If MessageBox.Show("¿Esta seguro de que desea eliminar el Arqueo con ID " + numero + " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                        If Not Form1.dbCon Is Nothing Then
                            Form1.dbCon.Close()
                        End If

                        Try
                            Form1.dbCon.Open()
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message.ToString)
                            Exit Sub
                        End Try

                        Dim consulta As String

                        'Consulta de borrado dinámica
                        consulta = "DELETE FROM ARQUEOS WHERE id = @id;"

                        Dim comando As New MySqlCommand
                        comando.CommandText = consulta
                        ' As in Button3_Click, the unpadded id is the one bound to the DELETE.
                        comando.Parameters.AddWithValue("@id", a_modificar)
                        comando.CommandType = CommandType.Text
                        comando.Connection = Form1.dbCon
                        comando.ExecuteNonQuery()
                        MsgBox("Datos Borrados.")
                        Form1.dbCon.Close()

                    Else

                    End If
                Case "2"
                    If MessageBox.Show("Etes-vous sûr que vous voulez supprimer de la Arqueo avec l'ID " + numero + " ?", "D-TPV - Suppression des données", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                        If Not Form1.dbCon Is Nothing Then
                            Form1.dbCon.Close()
                        End If

                        Try
                            Form1.dbCon.Open()
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message.ToString)
                            Exit Sub
                        End Try

                        Dim consulta As String

                        'Consulta de borrado dinámica
                        consulta = "DELETE FROM ARQUEOS WHERE id = @id;"

                        Dim comando As New MySqlCommand
                        comando.CommandText = consulta
                        comando.Parameters.AddWithValue("@id", a_modificar)
                        comando.CommandType = CommandType.Text
                        comando.Connection = Form1.dbCon
                        comando.ExecuteNonQuery()
                        MsgBox("Supprimé des données.")
                        Form1.dbCon.Close()

                    Else

                    End If
                Case "3"
                    If MessageBox.Show("Are you sure you want to delete the Arqueo with ID " + numero + " ?", "D-TPV - Deleting data ", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                        If Not Form1.dbCon Is Nothing Then
                            Form1.dbCon.Close()
                        End If

                        Try
                            Form1.dbCon.Open()
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message.ToString)
                            Exit Sub
                        End Try

                        Dim consulta As String

                        'Consulta de borrado dinámica
                        consulta = "DELETE FROM ARQUEOS WHERE id = @id;"

                        Dim comando As New MySqlCommand
                        comando.CommandText = consulta
                        comando.Parameters.AddWithValue("@id", a_modificar)
                        comando.CommandType = CommandType.Text
                        comando.Connection = Form1.dbCon
                        comando.ExecuteNonQuery()
                        MsgBox("deleted data.")
                        Form1.dbCon.Close()

                    Else

                    End If
                Case Else
                    If MessageBox.Show("¿Esta seguro de que desea eliminar la Arqueo con ID " + numero + " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                        If Not Form1.dbCon Is Nothing Then
                            Form1.dbCon.Close()
                        End If

                        Try
                            Form1.dbCon.Open()
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message.ToString)
                            Exit Sub
                        End Try

                        Dim consulta As String

                        'Consulta de borrado dinámica
                        consulta = "DELETE FROM ARQUEOS WHERE id = @id;"

                        Dim comando As New MySqlCommand
                        comando.CommandText = consulta
                        comando.Parameters.AddWithValue("@id", a_modificar)
                        comando.CommandType = CommandType.Text
                        comando.Connection = Form1.dbCon
                        comando.ExecuteNonQuery()
                        MsgBox("Datos Borrados.")
                        Form1.dbCon.Close()

                    Else

                    End If
            End Select


        End If
    End Sub
End Class
