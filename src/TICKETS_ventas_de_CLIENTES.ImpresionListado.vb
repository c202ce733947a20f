' Prints a paginated listing of this form's grid datgr. Each page gets a logo, a title in the
' language picked by My.Settings.idioma, company details from the EMPRESA form, a header row of
' column names, one text line per grid row, and a totals line plus footer at the bottom.
' prt_PrintPage and prt_PrintPage2 draw the same layout and differ only in the column widths from
' column 7 on. Both read and advance the fields f (next row to print) and pagina (page number), so
' each PrintPage call continues the listing where the previous page stopped. The Load handler runs
' sacar_totales when the form opens.
Imports System.Drawing.Printing ' Import the System.Drawing.Printing namespace.
Imports System.IO 'libreria para el uso de ficheros
Partial Public Class TICKETS_ventas_de_CLIENTES
    Inherits System.Windows.Forms.Form

    Private Sub TICKETS_Albaranes_ventas_de_CLIENTES_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        sacar_totales()
    End Sub
    ''' <summary>
    ''' Draws one page of the listing; the printing system calls it again for as long as it sets
    ''' e.HasMorePages to True.
    ''' </summary>
    Private Sub prt_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim top As Single = e.MarginBounds.Top
        Dim left As Single = e.MarginBounds.Left
        Dim texto As Single
        Dim i As Integer
        Dim pos As PointF = New PointF()
        Dim ftBanner As New Font("Arial", 14, FontStyle.Bold)
        ' ftBanner is the 14pt bold title font and ftBanner2 the 8pt bold font used only for the
        ' column headings.
        Dim ftBanner2 As New Font("Arial", 8, FontStyle.Bold)
        Dim img As Image


        Try
            ' Image.FromFile throws when logotipo2.jpg is missing from the startup folder or
            ' cannot be read; the empty Catch leaves img as Nothing, so the page prints without a
            ' logo instead of failing.
            img = Image.FromFile(Application.StartupPath + "\logotipo2.jpg")
        Catch : End Try
        pos.X = 15
        pos.Y = 15
        ' The logo is drawn at its own size with its corner at 15,15 and disposed at once, which
        ' releases the file loaded from disk; it is loaded again for every page.
        If img IsNot Nothing Then
            e.Graphics.DrawImage(img, pos)
            img.Dispose()
        End If

        ' Setting "1" and any unrecognised value give the Spanish title, "2" French and "3"
        ' English; the title always sits at 130,120, below and to the right of the logo corner.
        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString("D-TPV - Listado de TICKETS y Ventas", ftBanner, Brushes.Black, 130, 120)
            Case "2"
                e.Graphics.DrawString("D-TPV - Liste et vendre des billets", ftBanner, Brushes.Black, 130, 120)
            Case "3"
                e.Graphics.DrawString("D-TPV - Listing and Selling TICKETS", ftBanner, Brushes.Black, 130, 120)
            Case Else
                e.Graphics.DrawString("D-TPV - Listado de TICKETS y Ventas", ftBanner, Brushes.Black, 130, 120)
        End Select

        top += ftBanner.GetHeight(e.Graphics)
        top += texto
        Dim printFont As New Font("Arial", 8, FontStyle.Regular)

        ' The four company lines come from the current text of the EMPRESA form's controls and are
        ' stacked at x 500 from y 35 to y 80, 15 units apart.
        e.Graphics.DrawString(EMPRESA.nempresa.Text, printFont, Brushes.Black, 500, 35)
        top += printFont.GetHeight(e.Graphics)
        top += texto
        e.Graphics.DrawString(EMPRESA.nif.Text, printFont, Brushes.Black, 500, 50)
        top += printFont.GetHeight(e.Graphics)
        top += texto
        e.Graphics.DrawString(EMPRESA.direccion.Text, printFont, Brushes.Black, 500, 65)
        top += printFont.GetHeight(e.Graphics)
        top += texto
        e.Graphics.DrawString(EMPRESA.telefono.Text, printFont, Brushes.Black, 500, 80)
        top += printFont.GetHeight(e.Graphics)
        top += texto

        Dim k As Integer = 0
        Dim medida As Integer = 175
        ' The table does not follow the page margins: its header row is always drawn at y 175,
        ' below the title at 120.
        top = 175
        Dim h As Integer = 10


        ' Header names come from datgr.Columns(c).Name, and each column's x is a running sum of
        ' fixed widths starting at 10. For example, columns 0 to 8 start at 10, 40, 90, 130, 170,
        ' 210, 265, 305 and 400, and every column from index 13 on is 125 wide. Keep this table
        ' identical to the one in the row loop, or the cells drift away from their headings.
        For c = 0 To Columnas - 1

            e.Graphics.DrawString(datgr.Columns(c).Name, ftBanner2, Brushes.Black, h, top)
            If c = 0 Then
                h = h + 30
            ElseIf c = 1 Then
                h = h + 50
            ElseIf c = 2 Then
                h = h + 40
            ElseIf c = 3 Then
                h = h + 40
            ElseIf c = 4 Then
                h = h + 40
            ElseIf c = 5 Then
                h = h + 55
            ElseIf c = 6 Then
                h = h + 40
            ElseIf c = 7 Then
                h = h + 95
            ElseIf c = 8 Then
                h = h + 90
            ElseIf c = 9 Then
                h = h + 60
            ElseIf c = 10 Then
                h = h + 65
            ElseIf c = 11 Then
                h = h + 65
            ElseIf c = 12 Then
                h = h + 125
            Else
                h = h + 125
            End If
        Next c
        ' The first data row goes one regular line height below the headings; h returns to 10 so
        ' each row starts under column 0.
        top += printFont.GetHeight(e.Graphics)
        medida = medida + 15
        h = 10


        Dim list() As String = Nothing
        ' f is not reset here. It holds the index of the next grid row and survives between
        ' PrintPage calls, so it must point at the first row before a print job starts. Rows are
        ' drawn until the grid runs out or a row would start at y 730 or further down. For
        ' example, with a line height of 15, rows start at 190, 205 and so on up to 715, so 36
        ' rows fit on one page.
        While (f < Filas) And (top < 730)


            For c = 0 To Columnas - 1


                ' If a cell fails to draw, the
                ' catch also skips the h advance. Every later cell in that row then shifts one
                ' column to the left.
                Try
                    ' The grid indexer takes the column first, then the row; Convert.ToString
                    ' turns a cell value of Nothing into an empty string.
                    e.Graphics.DrawString(Convert.ToString(datgr(c, f).Value), printFont, Brushes.Black, h, top)
                    If c = 0 Then
                        h = h + 30
                    ElseIf c = 1 Then
                        h = h + 50
                    ElseIf c = 2 Then
                        h = h + 40
                    ElseIf c = 3 Then
                        h = h + 40
                    ElseIf c = 4 Then
                        h = h + 40
                    ElseIf c = 5 Then
                        h = h + 55
                    ElseIf c = 6 Then
                        h = h + 40
                    ElseIf c = 7 Then
                        h = h + 95
                    ElseIf c = 8 Then
                        h = h + 90
                    ElseIf c = 9 Then
                        h = h + 60
                    ElseIf c = 10 Then
                        h = h + 65
                    ElseIf c = 11 Then
                        h = h + 65
                    ElseIf c = 12 Then
                        h = h + 125
                    Else
                        h = h + 125
                    End If
                Catch : End Try
            Next


            ' Each row takes one regular font line. h goes back to the left edge and f moves on,
            ' so the next page resumes at the row after the last one drawn.
            top += printFont.GetHeight(e.Graphics)
            k = k + 1
            medida = medida + 15
            list = Nothing
            h = 10
            f = f + 1
        End While
        Dim cc As String
        ' Setting "3" prints the totals line in English.
        Select Case My.Settings.idioma
            Case "1"
                ' The totals line is printed at fixed y 760 on every page, not only the last, from
                ' the current text of totti, totvc, totvtc and totv. The three amounts pass
                ' through Form1.poner_ceros_importes, while the ticket count is printed as it
                ' stands.
                e.Graphics.DrawString(("Total Nº TICKETS: " & totti.Text & " Total Ventas Contado: " & Form1.poner_ceros_importes(totvc.Text) & " Total Ventas Tarjeta Credito: " & Form1.poner_ceros_importes(totvtc.Text)) + " Total Ventas " + Form1.poner_ceros_importes(totv.Text), printFont, Brushes.Black, 10, 760)
            Case "2"
                e.Graphics.DrawString(("Nombre total billets:" & totti.Text & " Ventes au comptant au total: " & Form1.poner_ceros_importes(totvc.Text) & " Total des ventes carte de crédit: " & Form1.poner_ceros_importes(totvtc.Text)) + " Total ventes " + Form1.poner_ceros_importes(totv.Text), printFont, Brushes.Black, 10, 760)
            Case "3"
                e.Graphics.DrawString(("Total No. of TICKETS: " & totti.Text & " Total Cash Sales: " & Form1.poner_ceros_importes(totvc.Text) & " Total Credit Card Sales: " & Form1.poner_ceros_importes(totvtc.Text)) + " Total Sales " + Form1.poner_ceros_importes(totv.Text), printFont, Brushes.Black, 10, 760)
            Case Else
                e.Graphics.DrawString(("Total Nº TICKETS: " & totti.Text & " Total Ventas Contado: " & Form1.poner_ceros_importes(totvc.Text) & " Total Ventas Tarjeta Credito: " & Form1.poner_ceros_importes(totvtc.Text)) + " Total Ventas " + Form1.poner_ceros_importes(totv.Text), printFont, Brushes.Black, 10, 760)
        End Select


        top += texto
        top += texto
        ' The footer at y 775 shows the time this page was drawn, the two dates from the search
        ' filter form and pagina, so the timestamp can differ between pages of one job.
        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString(("Informe Generado por D-TPV el dia: " + Now.ToString & " - Filtro de busqueda desde el " & Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES.fechalistados1.Text & " hasta el " & Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES.fechalistados2.Text + " - Pag. " & pagina), printFont, Brushes.Black, 10, 775)

            Case "2"
                e.Graphics.DrawString("Rapport généré par le POS D-day: " + Now.ToString & " - Filtrer la recherche de la " & Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES.fechalistados1.Text & " jusqu'à ce que " & Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES.fechalistados2.Text + " - Pag. " & pagina, printFont, Brushes.Black, 10, 775)
            Case "3"
                e.Graphics.DrawString(("Report Generated by D-day POS:" + Now.ToString & " - Filter search from the " & Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES.fechalistados1.Text & " to " & Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES.fechalistados2.Text + "- Pag " & pagina), printFont, Brushes.Black, 10, 775)
            Case Else
                e.Graphics.DrawString(("Informe Generado por D-TPV el dia: " + Now.ToString & " - Filtro de busqueda desde el " & Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES.fechalistados1.Text & " hasta el " & Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES.fechalistados2.Text + " - Pag. " & pagina), printFont, Brushes.Black, 10, 775)
        End Select
        top += printFont.GetHeight(e.Graphics)


        top += texto
        ' top at or past 730 with rows still left means space on the page cut the rows off. Another PrintPage call is
        ' requested, and the page number in the next footer goes up by one.
        If top >= 730 And f < Filas Then
            e.HasMorePages = True
            pagina = pagina + 1
        Else
            ' With no rows left, including a grid that has no rows at all, the job ends after this
            ' page. pagina is left as it is, so it must also be reset before the next job.
            e.HasMorePages = False
        End If
        ' The fonts are created for each page and released here once all drawing for the page is
        ' done.
        ftBanner.Dispose()
        ftBanner2.Dispose()
        printFont.Dispose()
    End Sub
    ''' <summary>
    ''' Draws the same page as prt_PrintPage and shares f and pagina with it, but columns from 7
    ''' onward use different widths. Tracing the sums, columns 8 to 13 start at 355, 420, 475, 610,
    ''' 745 and 835 here, against 400, 490, 550, 615, 680 and 805 in prt_PrintPage, and each column
    ''' from 13 on is 60 wide instead of 125.
    ''' </summary>
    Private Sub prt_PrintPage2(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim top As Single = e.MarginBounds.Top
        Dim left As Single = e.MarginBounds.Left
        Dim texto As Single
        Dim i As Integer
        Dim pos As PointF = New PointF()
        Dim ftBanner As New Font("Arial", 14, FontStyle.Bold)
        Dim ftBanner2 As New Font("Arial", 8, FontStyle.Bold)
        Dim img As Image


        Try
            img = Image.FromFile(Application.StartupPath + "\logotipo2.jpg")
        Catch : End Try
        pos.X = 15
        pos.Y = 15
        If img IsNot Nothing Then
            e.Graphics.DrawImage(img, pos)
            img.Dispose()
        End If

        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString("D-TPV - Listado de TICKETS y Ventas", ftBanner, Brushes.Black, 130, 120)
            Case "2"
                e.Graphics.DrawString("D-TPV - Liste et vendre des billets", ftBanner, Brushes.Black, 130, 120)
            Case "3"
                e.Graphics.DrawString("D-TPV - Listing and Selling TICKETS", ftBanner, Brushes.Black, 130, 120)
            Case Else
                e.Graphics.DrawString("D-TPV - Listado de TICKETS y Ventas", ftBanner, Brushes.Black, 130, 120)
        End Select

        top += ftBanner.GetHeight(e.Graphics)
        top += texto
        Dim printFont As New Font("Arial", 8, FontStyle.Regular)

        e.Graphics.DrawString(EMPRESA.nempresa.Text, printFont, Brushes.Black, 500, 35)
        top += printFont.GetHeight(e.Graphics)
        top += texto
        e.Graphics.DrawString(EMPRESA.nif.Text, printFont, Brushes.Black, 500, 50)
        top += printFont.GetHeight(e.Graphics)
        top += texto
        e.Graphics.DrawString(EMPRESA.direccion.Text, printFont, Brushes.Black, 500, 65)
        top += printFont.GetHeight(e.Graphics)
        top += texto
        e.Graphics.DrawString(EMPRESA.telefono.Text, printFont, Brushes.Black, 500, 80)
        top += printFont.GetHeight(e.Graphics)
        top += texto

        Dim k As Integer = 0
        Dim medida As Integer = 175
        top = 175
        Dim h As Integer = 10


        ' This width table must stay the same as the one in the row loop below; it matches
        ' prt_PrintPage's table only up to column 6.
        For c = 0 To Columnas - 1

            e.Graphics.DrawString(datgr.Columns(c).Name, ftBanner2, Brushes.Black, h, top)
            If c = 0 Then
                h = h + 30
            ElseIf c = 1 Then
                h = h + 50
            ElseIf c = 2 Then
                h = h + 40
            ElseIf c = 3 Then
                h = h + 40
            ElseIf c = 4 Then
                h = h + 40
            ElseIf c = 5 Then
                h = h + 55
            ElseIf c = 6 Then
                h = h + 40
            ElseIf c = 7 Then
                h = h + 50
            ElseIf c = 8 Then
                h = h + 65
            ElseIf c = 9 Then
                h = h + 55
            ElseIf c = 10 Then
                h = h + 135
            ElseIf c = 11 Then
                h = h + 135
            ElseIf c = 12 Then
                h = h + 90
            Else
                h = h + 60
            End If
        Next c
        top += printFont.GetHeight(e.Graphics)
        medida = medida + 15
        h = 10


        Dim list() As String = Nothing
        ' Same stopping rule as prt_PrintPage: f carries over between pages, and no row starts
        ' once top reaches 730.
        While (f < Filas) And (top < 730)


            For c = 0 To Columnas - 1


                Try
                    ' Cells are read column first, then row, and advance x by the same widths as
                    ' the headings above, so each value starts under its column name.
                    e.Graphics.DrawString(Convert.ToString(datgr(c, f).Value), printFont, Brushes.Black, h, top)
                    If c = 0 Then
                        h = h + 30
                    ElseIf c = 1 Then
                        h = h + 50
                    ElseIf c = 2 Then
                        h = h + 40
                    ElseIf c = 3 Then
                        h = h + 40
                    ElseIf c = 4 Then
                        h = h + 40
                    ElseIf c = 5 Then
                        h = h + 55
                    ElseIf c = 6 Then
                        h = h + 40
                    ElseIf c = 7 Then
                        h = h + 50
                    ElseIf c = 8 Then
                        h = h + 65
                    ElseIf c = 9 Then
                        h = h + 55
                    ElseIf c = 10 Then
                        h = h + 135
                    ElseIf c = 11 Then
                        h = h + 135
                    ElseIf c = 12 Then
                        h = h + 90
                    Else
                        h = h + 60
                    End If
                Catch : End Try
            Next


            top += printFont.GetHeight(e.Graphics)
            k = k + 1
            medida = medida + 15
            list = Nothing
            h = 10
            f = f + 1
        End While
        Dim cc As String
        ' The totals at y 760 and the footer at y 775 match prt_PrintPage, including the Spanish
        ' text for unrecognised idioma values, and are repeated on every page.
        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString(("Total Nº TICKETS: " & totti.Text & " Total Ventas Contado: " & Form1.poner_ceros_importes(totvc.Text) & " Total Ventas Tarjeta Credito: " & Form1.poner_ceros_importes(totvtc.Text)) + " Total Ventas " + Form1.poner_ceros_importes(totv.Text), printFont, Brushes.Black, 10, 760)
            Case "2"
                e.Graphics.DrawString(("Nombre total billets:" & totti.Text & " Ventes au comptant au total: " & Form1.poner_ceros_importes(totvc.Text) & " Total des ventes carte de crédit: " & Form1.poner_ceros_importes(totvtc.Text)) + " Total ventes " + Form1.poner_ceros_importes(totv.Text), printFont, Brushes.Black, 10, 760)
            Case "3"
                e.Graphics.DrawString(("Total No. of TICKETS: " & totti.Text & " Total Cash Sales: " & Form1.poner_ceros_importes(totvc.Text) & " Total Credit Card Sales: " & Form1.poner_ceros_importes(totvtc.Text)) + " Total Sales " + Form1.poner_ceros_importes(totv.Text), printFont, Brushes.Black, 10, 760)
            Case Else
                e.Graphics.DrawString(("Total Nº TICKETS: " & totti.Text & " Total Ventas Contado: " & Form1.poner_ceros_importes(totvc.Text) & " Total Ventas Tarjeta Credito: " & Form1.poner_ceros_importes(totvtc.Text)) + " Total Ventas " + Form1.poner_ceros_importes(totv.Text), printFont, Brushes.Black, 10, 760)
        End Select


        top += texto
        top += texto
        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString(("Informe Generado por D-TPV el dia: " + Now.ToString & " - Filtro de busqueda desde el " & Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES.fechalistados1.Text & " hasta el " & Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES.fechalistados2.Text + " - Pag. " & pagina), printFont, Brushes.Black, 10, 775)

            Case "2"
                e.Graphics.DrawString("Rapport généré par le POS D-day: " + Now.ToString & " - Filtrer la recherche de la " & Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES.fechalistados1.Text & " jusqu'à ce que " & Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES.fechalistados2.Text + " - Pag. " & pagina, printFont, Brushes.Black, 10, 775)
            Case "3"
                e.Graphics.DrawString(("Report Generated by D-day POS:" + Now.ToString & " - Filter search from the " & Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES.fechalistados1.Text & " to " & Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES.fechalistados2.Text + "- Pag " & pagina), printFont, Brushes.Black, 10, 775)
            Case Else
                e.Graphics.DrawString(("Informe Generado por D-TPV el dia: " + Now.ToString & " - Filtro de busqueda desde el " & Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES.fechalistados1.Text & " hasta el " & Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES.fechalistados2.Text + " - Pag. " & pagina), printFont, Brushes.Black, 10, 775)
        End Select
        top += printFont.GetHeight(e.Graphics)


        top += texto
        ' Same page-break test as prt_PrintPage: a cut-off page with rows still left asks for
        ' another page and raises pagina, while the last row or an empty grid ends the job here.
        If top >= 730 And f < Filas Then
            e.HasMorePages = True
            pagina = pagina + 1
        Else
            e.HasMorePages = False
        End If
        ftBanner.Dispose()
        ftBanner2.Dispose()
        printFont.Dispose()
    End Sub


End Class
