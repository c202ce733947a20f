' Searches stock through Form1 and prints the grid DataGrid5 as a paged report. Button2 checks
' that an invoice printer is set, copies the grid and its row and column counts into class fields,
' then runs a PrintDocument whose PrintPage handler draws the logo, a title in the chosen
' language, company details, column headers and as many rows as fit on a page. The row cursor f
' and the page counter pag keep their values between PrintPage calls, so each page carries on from
' the last row drawn. Button2 resets both once Print returns.
Imports System.Drawing.Printing
Public Class cons_stock
    ''' <summary>
    ''' f is the index of the next grid row to print and must be 0 before printing starts; c is the
    ''' shared column loop index.
    ''' </summary>
    Dim f, c, ft, ct As Integer
    Dim pag As Integer = 1
    ''' <summary>
    ''' Set by Button2 from the grid just before printing; PrintPage reads them to bound its loops.
    ''' </summary>
    Dim Filas, Columnas As Object
    Dim datgr As DataGridView
    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        ' Sends the query text to Form1, which runs the stock search.
        Form1.showgridbus_compro_STOCK(que.Text)
    End Sub
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        ' Hides the form instead of closing it, so the form instance and its grid contents stay in
        ' memory.
        Me.Hide()

    End Sub
    Private Sub prt_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim y As Single = e.MarginBounds.Top
        Dim x As Single = e.MarginBounds.Left
        Dim nl As Single
        Dim nly As Integer
        Dim line As Integer
        Dim tf As Integer
        Dim P As New PointF
        Dim fuente_titulo As New Font("Arial", 14, FontStyle.Bold)
        Dim fuente_subtitulo As New Font("Arial", 8, FontStyle.Bold)

        Dim imag As Image
        ' A missing or unreadable logo file is ignored, which leaves imag as Nothing so the image
        ' is not drawn.
        Try
            imag = Drawing.Image.FromFile(Application.StartupPath + "\logotipo2.jpg") 'Obtener imagen
        Catch
        End Try

        P.X = 15
        P.Y = 15
        If imag IsNot Nothing Then
            e.Graphics.DrawImage(imag, P) 'Dibujar imagen
        End If
        ' idioma "1", "2" or "3" picks the title text; any other value falls back to the same text
        ' as "1".
        Select Case My.Settings.idioma
            Case Is = "1"

                e.Graphics.DrawString("D-TPV - Listado de STOCK", fuente_titulo, Brushes.Black, 130, 120) 'titulo principal
            Case Is = "2"
                e.Graphics.DrawString("D-TPV - Liste de STOCK'", fuente_titulo, Brushes.Black, 130, 120) 'titulo principal
            Case Is = "3"
                e.Graphics.DrawString("D-TPV - STOCK Listing", fuente_titulo, Brushes.Black, 130, 120) 'titulo principal
            Case Else
                e.Graphics.DrawString("D-TPV - Listado de STOCK", fuente_titulo, Brushes.Black, 130, 120) 'titulo principal
        End Select

        y = y + fuente_titulo.GetHeight(e.Graphics)
        y = y + nl
        Dim fuente As New Font("Arial", 8, FontStyle.Regular)
        ' The company lines use fixed positions at x=500, from y=35 to y=80 in steps of 15, so
        ' they do not depend on y.
        e.Graphics.DrawString(EMPRESA.nempresa.Text, fuente, Brushes.Black, 500, 35)
        y = y + fuente.GetHeight(e.Graphics)
        y = y + nl
        e.Graphics.DrawString(EMPRESA.nif.Text, fuente, Brushes.Black, 500, 50)
        y = y + fuente.GetHeight(e.Graphics)
        y = y + nl
        e.Graphics.DrawString(EMPRESA.direccion.Text, fuente, Brushes.Black, 500, 65)
        y = y + fuente.GetHeight(e.Graphics)
        y = y + nl
        e.Graphics.DrawString(EMPRESA.telefono.Text, fuente, Brushes.Black, 500, 80)
        y = y + fuente.GetHeight(e.Graphics)
        y = y + nl

        line = 0
        nly = 175
        ' The table always starts at y=175 on every page, whatever height the header above it
        ' takes.
        y = 175
        tf = 10

            ' Column x positions start at 10. Column 0 gets 30 units, column 1 gets 270 and the
            ' rest get 50 each, so columns begin at 10, 40, 310, 360, 410 and so on.
            For c = 0 To Columnas - 1
                e.Graphics.DrawString(datgr.Columns(c).Name, fuente_subtitulo, Brushes.Black, tf, y)
                If c = 0 Then
                    tf = tf + 30
                ElseIf c = 1 Then
                    tf = tf + 270
                ElseIf c = 2 Then
                    tf = tf + 50
                Else
                    tf = tf + 50
                End If
            Next
            y = y + fuente.GetHeight(e.Graphics)
            nly = nly + 15
            tf = 10
            Dim hasta As Object
            Dim txt() As String = Nothing
            ' Draws rows until every row is printed or y reaches 1020. Each row moves y down by
            ' one line of the 8pt font.
            While f < Filas And y < 1020
                For c = 0 To Columnas - 1
                    e.Graphics.DrawString(datgr.Item(c, f).Value, fuente, Brushes.Black, tf, y)

                    If c = 0 Then
                        tf = tf + 30
                    ElseIf c = 1 Then
                        tf = tf + 270
                    ElseIf c = 2 Then
                        tf = tf + 50
                    Else
                        tf = tf + 50
                    End If
                Next
                y = y + fuente.GetHeight(e.Graphics)
                line = line + 1
                nly = nly + 15
                txt = Nothing
                tf = 10
                ' f moves forward only after a row is fully drawn, so the next page starts at the
                ' first row not yet printed.
                f = f + 1
            End While


        y = y + nl
        y = y + nl
        Select Case My.Settings.idioma
            Case Is = "1"
                ' The footer sits at a fixed y=1085, below the row limit, and shows the current
                ' time and the page number.
                e.Graphics.DrawString("Informe Generado por D-TPV el dia: " + Now.ToString + " - Pag. " + pag.ToString, fuente, Brushes.Black, 10, 1085)
            Case Is = "2"
                e.Graphics.DrawString("Rapport généré par le POS D-day: " + Now.ToString + " - Page " + pag.ToString, fuente, Brushes.Black, 10, 1085)
            Case Is = "3"
                e.Graphics.DrawString("Report Generated by D-TPV day:" + Now.ToString + "- Pag" + pag.ToString, fuente, Brushes.Black, 10, 1085)
            Case Else
                e.Graphics.DrawString("Informe Generado por D-TPV el dia: " + Now.ToString + " - Pag. " + pag.ToString, fuente, Brushes.Black, 10, 1085)
        End Select

        y = y + fuente.GetHeight(e.Graphics)
        y = y + nl
        ' Rows are left, so another page is requested and PrintDocument calls this handler again
        ' with f and pag kept.
        If f < Filas Then
            e.HasMorePages = True
            pag = pag + 1
        Else
            e.HasMorePages = False
        End If
        If imag IsNot Nothing Then
            imag.Dispose()
        End If
        fuente_titulo.Dispose()
        fuente_subtitulo.Dispose()
        fuente.Dispose()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Printing stops early if the printer setting is empty or equals the word for "none" in
        ' the language chosen by idioma.
        Select Case My.Settings.idioma
            Case Is = "1"
                If My.Settings.impresora_facturas = "" Or My.Settings.impresora_facturas = "Ninguna" Then
                    MsgBox("Por favor, primero seleccione impresora")
                    Exit Sub
                End If
            Case Is = "2"
                If My.Settings.impresora_facturas = "" Or My.Settings.impresora_facturas = "Aucun" Then
                    MsgBox("S'il vous plaît première imprimante select")
                    Exit Sub
                End If

            Case Is = "3"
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
        datgr = DataGrid5
        Filas = datgr.RowCount
        Columnas = datgr.ColumnCount
        Dim prt As New PrintDocument()

        prt.PrinterSettings.PrinterName = My.Settings.impresora_facturas
        ' A new PrintDocument is created on each click, so the handler is attached only once per
        ' print job.
        AddHandler prt.PrintPage, New PrintPageEventHandler(AddressOf prt_PrintPage)

        Try
            ' Print draws all pages before it returns; any error is shown in full in a message
            ' box.
            prt.Print()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        ' Resets the cursor and page count even after an error, so the next print starts again at
        ' row 0 on page 1.
        f = 0
        pag = 1
    End Sub

    Private Sub cons_STOCK_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub que_TextChanged(sender As Object, e As EventArgs) Handles que.TextChanged

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Runs the other search on Form1, then clears the query box.
        Form1.showgridbus_compro_STOCK_cb(que.Text)
        que.Text = ""
    End Sub
End Class
