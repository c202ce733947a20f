''' <summary>
''' Lets the user choose filters (a point-of-sale list, a second list and two dates picked from
''' pop-up calendars), asks Form1 to fill DataGrid4, then exports or prints that grid. Printing
''' takes two paths: Button4 prints a portrait page per event with prt_PrintPage, while Button2
''' first runs a per-customer search through Form1 and then prints landscape with
''' prt_PrintPage_CLIENTES. Both page handlers share the class fields datgr, Filas, Columnas, pagina
''' and the row cursor f. The calling button sets these before Print and resets f afterwards, and
''' each page event resumes at the row the previous page stopped on. Typing is cancelled in the
''' filter boxes and lists, so their values come only from the calendars or from code.
''' </summary>
Public Class art_vend
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged

        ' Index 0 is the "all" choice. Instead of calling Form1, it resets usuarioslistados to a
        ' single localized "all" entry. Any other index goes to Form1.llenarTPV_art_vend
        ' unchanged.
        If ComboBox1.SelectedIndex <> 0 Then
            Call Form1.llenarTPV_art_vend(ComboBox1.SelectedIndex)
        Else
            usuarioslistados.Items.Clear()
            ' My.Settings.idioma is compared with "1", "2" and "3". Any other value, including an
            ' empty setting, gets the same Spanish text as "1". Every language switch in this
            ' class follows this pattern.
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
            ' With only one entry in the list, this makes Button1 pass 0 as the second index.
            usuarioslistados.SelectedIndex = 0
        End If

    End Sub

    Private Sub fechalistados1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fechalistados1.Click
        ' The calendar stays visible until MC1 loses focus, when MC1_LostFocus hides it again.
        MC1.Visible = True
    End Sub

    Private Sub fechalistados1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles fechalistados1.KeyPress
        ' Replacing the key with ChrW(0) discards it, so this box is filled only by the MC1
        ' handlers and keeps their yyyy-MM-dd form.
        e.KeyChar = ChrW(0)
    End Sub

    Private Sub fechalistados1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fechalistados1.TextChanged

    End Sub

    Private Sub fechalistados2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles fechalistados2.Click
        ' Same pop-up pattern as the first date box, using MC2, which hides itself on LostFocus.
        MC2.Visible = True
    End Sub

    Private Sub fechalistados2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles fechalistados2.KeyPress
        ' Discards typed keys so the end date comes only from MC2.
        e.KeyChar = ChrW(0)
    End Sub

    Private Sub usuarioslistados_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles usuarioslistados.KeyPress
        ' Typed keys are dropped, so the list can change only through selection or code.
        e.KeyChar = ChrW(0)
    End Sub

    Private Sub MC1_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC1.DateChanged
        ' e.Start is the first day of the calendar's selected range, written as a zero-padded
        ' year-month-day string. The print footers show this text as the "from" date.
        fechalistados1.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC2_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC2.DateChanged
        ' DateChanged and DateSelected both write the box, so it follows keyboard browsing in the
        ' calendar as well as an explicit pick.
        fechalistados2.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC2_DateSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC2.DateSelected
        fechalistados2.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MC2.LostFocus
        ' Hiding on LostFocus closes the pop-up as soon as the user clicks elsewhere.
        MC2.Visible = False
    End Sub

    Private Sub MC1_DateSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC1.DateSelected
        fechalistados1.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MC1.LostFocus
        MC1.Visible = False
    End Sub

    Private Sub ComboBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox1.KeyPress
        ' Blocks typing in the combo so SelectedIndex changes only by choosing an item.
        e.KeyChar = ChrW(0)
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Both selected indexes are passed as numbers, not item text. Index 0 in either list is
        ' the "all" entry set up above.
        Call Form1.showgridart_vend(ComboBox1.SelectedIndex, usuarioslistados.SelectedIndex)
        ' Export (Button5) and the two print buttons (Button2, Button4) are switched on here,
        ' after a grid has been requested.
        Button5.Enabled = True
        Button2.Enabled = True
        Button4.Enabled = True

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Hide keeps this form instance, so the chosen filters and grid are still there when it is
        ' shown again.
        Me.Hide()
    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

        ' Builds a two-column string table with a single row and binds it to DataGrid4, replacing
        ' what the grid showed.
        Dim dt As New DataTable
        Dim dr As DataRow
        Dim dgts As DataGridTableStyle
        dt.Columns.Add("ID", Type.GetType("System.String"))
        dt.Columns.Add("Desc", Type.GetType("System.String"))
        dr = dt.NewRow
        dr.Item(0) = "20"
        dr.Item(1) = "20"
        dt.Rows.Add(dr)
        dgts = New DataGridTableStyle
        dgts.MappingName = dt.ToString
        DataGrid4.DataSource = dt
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' The grid itself is passed, so whatever DataGrid4 currently displays is what gets
        ' exported.
        Call Form1.Exportar(DataGrid4)
    End Sub


    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' The printer setting counts as unset when it is empty or equals the "none" word of the
        ' active language ("Ninguna", "Aucun" or "None"). A "none" value saved in another language
        ' is not recognized.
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
        ' Shared print state is set before Print, because prt_PrintPage reads datgr, Filas,
        ' Columnas and pagina on every page. f is expected to be 0 here, since both print buttons
        ' reset it after printing.
        datgr = DataGrid4
        pagina = 1
        Filas = datgr.RowCount
        Columnas = datgr.ColumnCount

        '-------------------
        Dim clientes As New Drawing.Printing.PrintDocument() ' setting the printer name
        clientes.PrinterSettings.PrinterName = My.Settings.impresora_facturas

        ' Print raises PrintPage once per page and keeps going while the handler sets HasMorePages
        ' to True.
        AddHandler clientes.PrintPage, AddressOf prt_PrintPage

        'Now try to Print the Document using code.
        Try
            ' Print failures, such as an unknown printer name, are shown as the full exception
            ' text instead of propagating.
            clientes.Print()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        ' Resets the row cursor so the next print job starts again at the first grid row.
        f = 0
    End Sub

    ''' <summary>
    ''' f is the grid row cursor. It persists across PrintPage events, so each page continues where
    ''' the last one stopped. c is the column loop index used by both page handlers.
    ''' </summary>
    Dim f As Integer
    Dim c As Integer
    Dim ft As Integer
    Dim ct As Integer

    ''' <summary>
    ''' Declared without a type, these hold the grid's row and column counts captured when printing
    ''' starts.
    ''' </summary>
    Dim Filas
    Dim Columnas
    Dim datgr As DataGridView
    ''' <summary>
    ''' Page number for the footer. It starts at 1 and is incremented only when another page is
    ''' requested.
    ''' </summary>
    Dim pagina As Integer
    ''' <summary>
    ''' Draws one portrait page: logo, localized title and the company fields from EMPRESA. It then
    ''' draws the column header at y 175 and the rows from f onward until the rows run out or y
    ''' reaches 1020. A footer is printed at y 1085.
    ''' </summary>
    Private Sub prt_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        ' The page number is captured before the end-of-page increment, so the footer shows this
        ' page's number.
        Dim pag As Integer = pagina
        Dim lineposition As Single = e.MarginBounds.Top
        Dim margenizq As Single = e.MarginBounds.Left
        Dim coordenadaimagen As New Drawing.PointF
        Dim PrintFont As New Font("Arial", 14, Drawing.FontStyle.Bold)
        Dim PrintFont2 As New Font("Arial", 8, Drawing.FontStyle.Bold)
        Dim UnaLinea As Single

        Dim LogotipoEmpresaImg As Image
        Try
            ' A missing or unreadable logo file is ignored, leaving LogotipoEmpresaImg as Nothing
            ' so the logo is skipped.
            LogotipoEmpresaImg = Image.FromFile(Application.StartupPath & "\logotipo2.jpg")
        Catch
        End Try
        coordenadaimagen.X = 15
        coordenadaimagen.Y = 15
        If LogotipoEmpresaImg IsNot Nothing Then
            e.Graphics.DrawImage(LogotipoEmpresaImg, coordenadaimagen)
        End If

        Select Case My.Settings.idioma
            Case "1"

                e.Graphics.DrawString("D-TPV - Listado de ARTICULOS Vendidos", PrintFont, Brushes.Black, 130, 120)
            Case "2"

                e.Graphics.DrawString("D-TPV - Liste des produits vendus", PrintFont, Brushes.Black, 130, 120)
            Case "3"

                e.Graphics.DrawString("D-TPV - List of items sold", PrintFont, Brushes.Black, 130, 120)
            Case Else

                e.Graphics.DrawString("D-TPV - Listado de ARTICULOS Vendidos", PrintFont, Brushes.Black, 130, 120)
        End Select
        ' The title and company lines use fixed coordinates. lineposition is set to 175 before the
        ' column header, so these additions do not move the table.
        lineposition = lineposition + PrintFont.GetHeight(e.Graphics)
        lineposition = lineposition + UnaLinea
        Dim PrintFont3 As New Font("Arial", 8, Drawing.FontStyle.Regular)
        ' Company name, tax id, address and phone come from text boxes on EMPRESA. They are drawn
        ' at x 500, 15 units apart (y 35, 50, 65, 80).
        e.Graphics.DrawString(EMPRESA.nempresa.Text, PrintFont3, Brushes.Black, 500, 35)
        lineposition = lineposition + PrintFont3.GetHeight(e.Graphics)
        lineposition = lineposition + UnaLinea
        e.Graphics.DrawString(EMPRESA.nif.Text, PrintFont3, Brushes.Black, 500, 50)
        lineposition = lineposition + PrintFont3.GetHeight(e.Graphics)
        lineposition = lineposition + UnaLinea
        e.Graphics.DrawString(EMPRESA.direccion.Text, PrintFont3, Brushes.Black, 500, 65)
        lineposition = lineposition + PrintFont3.GetHeight(e.Graphics)
        lineposition = lineposition + UnaLinea
        e.Graphics.DrawString(EMPRESA.telefono.Text, PrintFont3, Brushes.Black, 500, 80)
        lineposition = lineposition + PrintFont3.GetHeight(e.Graphics)
        lineposition = lineposition + UnaLinea
        'sacamos cabecera 
        Dim cont As Integer = 0
        Dim x As Integer = 175
        lineposition = 175

        Dim z As Integer
        z = 10
        ' Column x positions grow by fixed widths. Column 0 is at 10, 1 at 40, 2 at 340, 3 at 410,
        ' 4 at 490, and each later column is 80 further.
        For c = 0 To Columnas - 1
            e.Graphics.DrawString(datgr.Columns(c).Name, PrintFont2, Brushes.Black, z, lineposition)
            If c = 0 Then z = z + 30
            If c = 1 Then z = z + 300
            If c = 2 Then z = z + 70
            If c > 2 Then z = z + 80

        Next

        lineposition = lineposition + PrintFont3.GetHeight(e.Graphics)
        x = x + 15
        z = 10
        'contf fila datagrid
        Dim cts() As String = Nothing

        ' The row check happens before each row, keeping rows above 1020 and clear of the footer
        ' at 1085. For example, with a font height of 12, the first row sits at 187, and rows at
        ' 187 + 12k for k = 0 to 69 fit, giving 70 rows per page.
        Do While f < Filas And lineposition < 1020
            'sacamos cada una de las lineas

            For c = 0 To Columnas - 1
                Try

                    ' Cell values are Objects converted at run time. Any exception while drawing a
                    ' cell is swallowed, and z still advances so later columns stay aligned.
                    e.Graphics.DrawString(datgr.Item(c, f).Value, PrintFont3, Brushes.Black, z, lineposition)

                Catch
                End Try
                If c = 0 Then z = z + 30
                If c = 1 Then z = z + 300
                If c = 2 Then z = z + 70
                If c > 2 Then z = z + 80

            Next


            lineposition = lineposition + PrintFont3.GetHeight(e.Graphics)
            cont = cont + 1
            x = x + 15
            cts = Nothing


            'inicializamos los nombres de los campos array

            z = 10
            ' Advancing f here is what carries progress into the next PrintPage call.
            f = f + 1
        Loop


        lineposition = lineposition + UnaLinea
        lineposition = lineposition + UnaLinea
        'si seran mas lineas, quitamos los espacios UnaLinea

        'sacamos 2 espacios unalinea y pie

        Select Case My.Settings.idioma
            Case "1"

                ' The footer repeats both date filter texts exactly as the boxes hold them, with
                ' the print time and page number.
                e.Graphics.DrawString("Informe Generado por D-TPV el dia: " & Now.ToString & " - Filtro de busqueda desde el " & fechalistados1.Text & " hasta el " & fechalistados2.Text & " - Pag. " & pag, PrintFont3, Brushes.Black, 10, 1085)
            Case "2"

                e.Graphics.DrawString("Rapport généré D-TPV  e la journée:" & Now.ToString & " - Filtrer la recherche de la " & fechalistados1.Text & " jusqu'à ce que " & fechalistados2.Text & " - Page " & pag, PrintFont3, Brushes.Black, 10, 1085)
            Case "3"

                e.Graphics.DrawString("Report Generated by D-TPV day:" & Now.ToString & "- Filter search from the" & fechalistados1.Text & "to" & fechalistados2.Text & "- Pag" & pag, PrintFont3, Brushes.Black, 10, 1085)
            Case Else

                e.Graphics.DrawString("Informe Generado por D-TPV el dia: " & Now.ToString & " - Filtro de busqueda desde el " & fechalistados1.Text & " hasta el " & fechalistados2.Text & " - Pag. " & pag, PrintFont3, Brushes.Black, 10, 1085)
        End Select
        lineposition = lineposition + PrintFont3.GetHeight(e.Graphics)
        lineposition = lineposition + UnaLinea

        ' Another page is requested only while unprinted rows remain. With zero rows, the loop
        ' draws nothing, and one page with just the header and footer is printed.
        If f < Filas Then
            e.HasMorePages = True
            pagina = pagina + 1
        Else
            e.HasMorePages = False

        End If
        ' The logo and fonts are created anew on each page, so they are disposed at the end of
        ' each page.
        If LogotipoEmpresaImg IsNot Nothing Then
            LogotipoEmpresaImg.Dispose()
        End If
        PrintFont.Dispose()
        PrintFont2.Dispose()
        PrintFont3.Dispose()

    End Sub

    ''' <summary>
    ''' Landscape variant used by Button2. It keeps the same logo, title and company block as
    ''' prt_PrintPage. Rows step by font height + 3, stop at y 770, and the footer sits at y 795.
    ''' The footer text here is always Spanish and reads pagina directly, before the increment
    ''' below.
    ''' </summary>
    Private Sub prt_PrintPage_CLIENTES(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim lineposition As Single = e.MarginBounds.Top
        Dim margenizq As Single = e.MarginBounds.Left
        Dim coordenadaimagen As New Drawing.PointF
        Dim PrintFont As New Font("Arial", 14, Drawing.FontStyle.Bold)
        Dim PrintFont2 As New Font("Arial", 8, Drawing.FontStyle.Bold)
        Dim UnaLinea As Single

        ' Button2 also sets the document's default page settings to landscape before Print.
        e.PageSettings.Landscape = True

        Dim LogotipoEmpresaImg As Image
        Try
            LogotipoEmpresaImg = Image.FromFile(Application.StartupPath & "\logotipo2.jpg")
        Catch
        End Try
        coordenadaimagen.X = 15
        coordenadaimagen.Y = 15
        If LogotipoEmpresaImg IsNot Nothing Then
            e.Graphics.DrawImage(LogotipoEmpresaImg, coordenadaimagen)
        End If
        Select Case My.Settings.idioma
            Case "1"

                e.Graphics.DrawString("D-TPV - Listado de ARTICULOS Vendidos", PrintFont, Brushes.Black, 130, 120)
            Case "2"

                e.Graphics.DrawString("D-TPV - Liste des produits vendus", PrintFont, Brushes.Black, 130, 120)
            Case "3"

                e.Graphics.DrawString("D-TPV - List of items sold", PrintFont, Brushes.Black, 130, 120)
            Case Else

                e.Graphics.DrawString("D-TPV - Listado de ARTICULOS Vendidos", PrintFont, Brushes.Black, 130, 120)
        End Select

        lineposition = lineposition + PrintFont.GetHeight(e.Graphics)
        lineposition = lineposition + UnaLinea
        Dim PrintFont3 As New Font("Arial", 8, Drawing.FontStyle.Regular)
        e.Graphics.DrawString(EMPRESA.nempresa.Text, PrintFont3, Brushes.Black, 500, 35)
        lineposition = lineposition + PrintFont3.GetHeight(e.Graphics)
        lineposition = lineposition + UnaLinea
        e.Graphics.DrawString(EMPRESA.nif.Text, PrintFont3, Brushes.Black, 500, 50)
        lineposition = lineposition + PrintFont3.GetHeight(e.Graphics)
        lineposition = lineposition + UnaLinea
        e.Graphics.DrawString(EMPRESA.direccion.Text, PrintFont3, Brushes.Black, 500, 65)
        lineposition = lineposition + PrintFont3.GetHeight(e.Graphics)
        lineposition = lineposition + UnaLinea
        e.Graphics.DrawString(EMPRESA.telefono.Text, PrintFont3, Brushes.Black, 500, 80)
        lineposition = lineposition + PrintFont3.GetHeight(e.Graphics) + 3
        lineposition = lineposition + UnaLinea


        'sacamos cabecera 
        Dim cont As Integer = 0
        Dim x As Integer = 175
        lineposition = 175

        Dim z As Integer
        z = 10
        ' Wider layout for the customer grid. Columns start at x 10, 230, 290, 380, 470, 560, 670,
        ' 870 and 990, and each column after the ninth adds 90.
        For c = 0 To Columnas - 1
            e.Graphics.DrawString(datgr.Columns(c).Name, PrintFont2, Brushes.Black, z, lineposition)
            If c = 0 Then z = z + 220
            If c = 1 Then z = z + 60
            If c = 2 Then z = z + 90
            If c = 3 Then z = z + 90
            If c = 4 Then z = z + 90
            If c = 5 Then z = z + 110
            If c = 6 Then z = z + 200
            If c = 7 Then z = z + 120
            If c > 7 Then z = z + 90

        Next

        lineposition = lineposition + PrintFont3.GetHeight(e.Graphics) + 3
        x = x + 15
        z = 10
        'contf fila datagrid
        Dim cts() As String = Nothing

        ' The 770 limit leaves room for the footer drawn at y 795.
        Do While f < Filas And lineposition < 770
            'sacamos cada una de las lineas
            For c = 0 To Columnas - 1
                Try

                    ' As in the portrait handler, a failing cell is skipped and z still advances
                    ' so columns stay aligned.
                    e.Graphics.DrawString(datgr.Item(c, f).Value, PrintFont3, Brushes.Black, z, lineposition)


                Catch
                End Try
                If c = 0 Then z = z + 220
                If c = 1 Then z = z + 60
                If c = 2 Then z = z + 90
                If c = 3 Then z = z + 90
                If c = 4 Then z = z + 90
                If c = 5 Then z = z + 110
                If c = 6 Then z = z + 200
                If c = 7 Then z = z + 120
                If c > 7 Then z = z + 90

            Next

            lineposition = lineposition + PrintFont3.GetHeight(e.Graphics) + 3
            cont = cont + 1
            x = x + 15
            cts = Nothing


            'inicializamos los nombres de los campos array

            z = 10
            ' f persists past this handler, so the next landscape page resumes at this row.
            f = f + 1
        Loop
        lineposition = lineposition + UnaLinea
        lineposition = lineposition + UnaLinea
        'si seran mas lineas, quitamos los espacios UnaLinea


        e.Graphics.DrawString("Informe Generado por D-TPV 2 el dia: " & Now.ToString & " - Filtro de busqueda desde el " & fechalistados1.Text & " hasta el " & fechalistados2.Text & " - Pag. " & pagina, PrintFont3, Brushes.Black, 10, 795)


        ' Nothing after this point reads lineposition; page continuation is decided by f alone.
        lineposition = lineposition + PrintFont3.GetHeight(e.Graphics)
        lineposition = lineposition + UnaLinea

        ' The decision uses the remaining rows. A page is requested only while rows remain, and
        ' pagina counts the pages for the footer.
        If f < Filas Then
            e.HasMorePages = True
            pagina = pagina + 1
        Else
            e.HasMorePages = False

        End If
        ' The per-page logo and fonts are released here, as in the portrait handler.
        If LogotipoEmpresaImg IsNot Nothing Then
            LogotipoEmpresaImg.Dispose()
        End If
        PrintFont.Dispose()
        PrintFont2.Dispose()
        PrintFont3.Dispose()

    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub art_vend_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub


    ''' <summary>
    ''' The per-customer search runs first, with "1" when CheckBox1 is checked and "0" otherwise.
    ''' Because this comes before the printer check, the search still runs when printing is then
    ''' refused.
    ''' </summary>
    Private Sub Button2_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        'primero buscar datos facilitados
        If CheckBox1.Checked = True Then
            Call Form1.buscar_venta_art_general_por_cliente("1")
        Else
            Call Form1.buscar_venta_art_general_por_cliente("0")
        End If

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
        ' Counts are taken after the search call, so they reflect whatever DataGrid4 holds at that
        ' point.
        datgr = DataGrid4
        Filas = datgr.RowCount
        Columnas = datgr.ColumnCount

        pagina = 1

        '-------------------
        Dim clientes As New Drawing.Printing.PrintDocument() ' setting the printer name
        clientes.PrinterSettings.PrinterName = My.Settings.impresora_facturas

        AddHandler clientes.PrintPage, AddressOf prt_PrintPage_CLIENTES

        ' Landscape is set on the default page settings before Print, so every page of this job
        ' starts in landscape.
        clientes.DefaultPageSettings.Landscape = True
        'Now try to Print the Document using code.
        Try
            clientes.Print()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        ' Resetting f lets a later print from either button start at the first row.
        f = 0
    End Sub
End Class
