' Loads stock-entry rows into DataGrid4 through Form1, exports them, and prints them as a paged
' report limited by a date range picked from two pop-up calendars. To print, Button4_Click reloads
' the grid, stores its row and column counts in shared fields, and starts a PrintDocument.
' prt_PrintPage then draws one page per call. The field f carries the next row to print from one
' page to the next, and it is reset to 0 once printing ends. Export and print are enabled by
' Button1 after data loads, and disabled again by Button3.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports System.Data.OleDb
Public Class Incrementos_de_stock
    ''' <summary>
    ''' Index of the next grid row to print; it persists across PrintPage calls so each page resumes
    ''' where the previous one stopped.
    ''' </summary>
    Private f As Integer
    Private c As Integer
    Private ft As Integer
    Private ct As Integer
    ''' <summary>
    ''' Grid size captured in Button4_Click before printing, so every page works from the same
    ''' totals.
    ''' </summary>
    Private Filas '(pasamos los valores de datagrid a los campos del form)
    Private Columnas
    ''' <summary>
    ''' Grid being printed, set to DataGrid4 before each print job.
    ''' </summary>
    Private datgr As DataGridView
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Form1.Exportar(DataGrid4)
    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' The form is hidden rather than closed, so its grid and date texts survive; export and
        ' print stay disabled until Button1 reloads data.
        Button4.Enabled = False
        Button2.Enabled = False
        Me.Hide()
    End Sub
    Private Sub NOTIFICACIONES_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Form1.show_incrementos()
        Button4.Enabled = True
        Button2.Enabled = True
    End Sub
    Private Sub MC1_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC1.DateChanged
        ' The chosen date is stored as yyyy-MM-dd text, and these texts appear in the printed
        ' footer.
        fechalistados1.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub
    Private Sub MC1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MC1.LostFocus
        ' Hiding the calendar on focus loss makes it behave like a drop-down under its text box.
        MC1.Visible = False
    End Sub
    Private Sub MC2_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC2.DateChanged
        fechalistados2.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub
    Private Sub fechalistados2_Click(sender As Object, e As EventArgs) Handles fechalistados2.Click
        MC2.Visible = True
    End Sub

    ''' <summary>
    ''' Replacing the typed character with Chr(0) discards keystrokes, so the date can only come
    ''' from MC2.
    ''' </summary>
    Private Sub fechalistados2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles fechalistados2.KeyPress
        '// prevent any input
        e.KeyChar = Chr(0)
    End Sub
    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles fechalistados2.TextChanged
    End Sub

    Private Sub MC2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MC2.LostFocus
        MC2.Visible = False
    End Sub

    Private Sub fechalistados1_Click(sender As Object, e As EventArgs) Handles fechalistados1.Click
        MC1.Visible = True
    End Sub

    Private Sub fechalistados1_TextChanged(sender As Object, e As EventArgs) Handles fechalistados1.TextChanged

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' The supplier option is passed to Form1 as the string "1" or "0" to reload the grid
        ' before printing.
        If CheckBox1.Checked = True Then
            Form1.show_incrementos_proveedor("1")
        Else
            Form1.show_incrementos_proveedor("0")
        End If
        ' Both an empty setting and "Ninguna" count as no printer chosen.
        If My.Settings.impresora_facturas = "" Or My.Settings.impresora_facturas = "Ninguna" Then
            MsgBox("Por favor, primero seleccione impresora de FACTURAS.")
        Else

            datgr = DataGrid4

            Filas = datgr.RowCount '(pasamos los valores de datagrid a los campos del form)
            Columnas = datgr.ColumnCount '(pasamos los valores de datagrid a los campos del form)
            Dim doc As New System.Drawing.Printing.PrintDocument
            doc.PrinterSettings.PrinterName = My.Settings.impresora_facturas
            ' The runtime raises PrintPage once per page for as long as the handler sets
            ' HasMorePages.
            AddHandler doc.PrintPage, AddressOf prt_PrintPage
            Try
                doc.Print()
            Catch ex As Exception
                MsgBox(ex.ToString())
            End Try
            ' This reset runs whether or not Print threw, so the next job starts again from the
            ' first row.
            f = 0
        End If
    End Sub
    ''' <summary>
    ''' Each call draws the logo, title and company details at fixed positions, then the column
    ''' headings, then rows from f onward until rows run out or yPos reaches 1080, and finally the
    ''' footer.
    ''' </summary>
    Private Sub prt_PrintPage(sender As Object, e As PrintPageEventArgs)
        Dim fuente As Font
        Dim yPos As Single
        Dim linesPerPage As Single
        Dim leftMargin As Single

        yPos = e.MarginBounds.Top
        leftMargin = e.MarginBounds.Left

        Dim changeY As Single
        Dim RF As Integer = 0

        Dim logotipo As Image
        Dim LogoRuta As PointF
        LogoRuta = New PointF

        Dim fuente2 As New Font("Arial", 14, FontStyle.Bold)
        Dim fuente3 As New Font("Arial", 8, FontStyle.Bold)
        ' The logo is reloaded from disk on every page and disposed right after drawing.
        logotipo = Image.FromFile(Application.StartupPath & "\Resources\logotipo2.jpg")

        LogoRuta.X = 15
        LogoRuta.Y = 15

        e.Graphics.DrawImage(logotipo, LogoRuta)
        logotipo.Dispose()
        e.Graphics.DrawString("D-TPV 2 - Registro de Entrada de STOCK", fuente2, Brushes.Black, 130, 120)


        ' changeY is never assigned, so it adds zero, and these header yPos updates are
        ' overwritten when yPos is set to 175 below.
        yPos = yPos + (fuente2.GetHeight(e.Graphics))
        yPos += changeY


        Dim fuente4 As New Font("Arial", 8, FontStyle.Regular)

        ' Company details are read from the EMPRESA form's text boxes and right-aligned by a fixed
        ' x of 500.
        e.Graphics.DrawString(EMPRESA.nempresa.Text, fuente4, Brushes.Black, 500, 35)
        yPos = yPos + (fuente4.GetHeight(e.Graphics))
        yPos += changeY
        e.Graphics.DrawString(EMPRESA.nif.Text, fuente4, Brushes.Black, 500, 50)
        yPos = yPos + (fuente4.GetHeight(e.Graphics))
        yPos += changeY
        e.Graphics.DrawString(EMPRESA.direccion.Text, fuente4, Brushes.Black, 500, 65)
        yPos = yPos + (fuente4.GetHeight(e.Graphics))
        yPos += changeY
        e.Graphics.DrawString(EMPRESA.telefono.Text, fuente4, Brushes.Black, 500, 80)
        yPos = yPos + (fuente4.GetHeight(e.Graphics))
        yPos += changeY

        Dim xPos As Integer = 0
        Dim splitWords As String()
        Dim fCol As Integer
        fCol = 175

        yPos = 175

        Dim xxp = 10

        ' Only columns 0 to 6 get headings; x advances by 80, 230, 80, 90, 90, 110 and 90, so for
        ' example Unidades starts at 10+80+230=320.
        For c = 0 To Columnas - 1
            If c = 0 Then
                e.Graphics.DrawString("Proveedor", fuente3, Brushes.Black, xxp, yPos)
                xxp = xxp + 80
            ElseIf c = 1 Then
                e.Graphics.DrawString("Articulo", fuente3, Brushes.Black, xxp, yPos)
                xxp = xxp + 230
            ElseIf c = 2 Then
                e.Graphics.DrawString("Unidades", fuente3, Brushes.Black, xxp, yPos)
                xxp = xxp + 80
            ElseIf c = 3 Then
                e.Graphics.DrawString("Lote", fuente3, Brushes.Black, xxp, yPos)
                xxp = xxp + 90
            ElseIf c = 4 Then
                e.Graphics.DrawString("Fecha", fuente3, Brushes.Black, xxp, yPos)
                xxp = xxp + 90
            ElseIf c = 5 Then
                e.Graphics.DrawString("Fecha Caducidad", fuente3, Brushes.Black, xxp, yPos)
                xxp = xxp + 110
            ElseIf c = 6 Then
                e.Graphics.DrawString("Nº Albaran", fuente3, Brushes.Black, xxp, yPos)
                xxp = xxp + 90
            End If

        Next

        yPos = yPos + (fuente4.GetHeight(e.Graphics) + 2)
        fCol = fCol + 15
        xxp = 10
        splitWords = Nothing
        '---- %%% aqui llegan los datos del datagrid


        While f < Filas And yPos < 1080

            ' Cells use the same offsets as the headings so they line up, and any column past 6
            ' advances by 90; each row moves yPos down by the font height plus 2.
            For c = 0 To Columnas - 1

                e.Graphics.DrawString(datgr(c, f).Value, fuente4, Brushes.Black, xxp, yPos)
                If c = 0 Then
                    xxp = xxp + 80
                ElseIf c = 1 Then
                    xxp = xxp + 230
                ElseIf c = 2 Then
                    xxp = xxp + 80
                ElseIf c = 3 Then
                    xxp = xxp + 90
                ElseIf c = 4 Then
                    xxp = xxp + 90
                ElseIf c = 5 Then
                    xxp = xxp + 110
                ElseIf c = 6 Then
                    xxp = xxp + 90
                Else
                    xxp = xxp + 90
                End If


            Next
            yPos = yPos + (fuente4.GetHeight(e.Graphics) + 2)
            RF = RF + 1
            fCol = fCol + 15
            splitWords = Nothing
            xxp = 10
            ' Advancing the shared field rather than a local lets the next page continue at the
            ' first undrawn row.
            f = f + 1


        End While
        yPos += changeY
        yPos += changeY
        ' The footer is drawn at a fixed y of 1130 on every page, with the generation time and the
        ' selected date range.
        e.Graphics.DrawString("Informe Generado por D-TPV 2 el dia: " + Now.ToString + " - Filtro de busqueda desde el " + fechalistados1.Text + " hasta el " + fechalistados2.Text, fuente4, Brushes.Black, 10, 1130)
        yPos = yPos + (fuente4.GetHeight(e.Graphics))
        yPos += changeY


        ' While rows remain, HasMorePages makes the runtime call this handler again for another
        ' page starting at f.
        If (f < Filas) Then
            e.HasMorePages = True
        Else
            e.HasMorePages = False
        End If

    End Sub
End Class
