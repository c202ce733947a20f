' Lets the user pick a start and end date from pop-up calendars, calls Form1.showgridass to show
' the report grid, then exports DataGrid4 or prints it across as many pages as needed. Printing
' relies on shared fields: Button5_Click sets datgr, Filas, Columnas and page before calling
' Print, and prt_PrintPage advances f (the next row) on each page. Because f lives at class level,
' each new page resumes where the previous one stopped. f is reset to 0 only after Print returns.
Imports System.Windows.Forms
Imports System.Windows.Forms.DataVisualization
Imports MySql.Data.MySqlClient 'libreria para mysql
Imports System.Drawing
Imports System.Drawing.Drawing2D
Imports System.Drawing.Color
'libreria impresion
Imports System.Drawing.Printing


Public Class Listado_asistencia

    ''' <summary>
    ''' Index of the next grid row to print. It persists across PrintPage calls and is reset to 0
    ''' after each print job.
    ''' </summary>
    Dim f As Integer
    Dim c As Integer
    ''' <summary>
    ''' Untyped snapshots of the grid's row and column counts, taken when printing starts.
    ''' </summary>
    Dim Filas
    Dim Columnas
    Dim datgr As DataGridView
    ''' <summary>
    ''' Page number shown in the footer. It is reset to 1 per job and incremented whenever another
    ''' page follows.
    ''' </summary>
    Dim page As Integer = 1



    Private Sub fechalistados1_Click(sender As Object, e As EventArgs) Handles fechalistados1.Click
        MC1.Visible = True
    End Sub

    Private Sub fechalistados1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles fechalistados1.KeyPress
        e.KeyChar = ""
    End Sub

    Private Sub fechalistados1_TextChanged(sender As Object, e As EventArgs) Handles fechalistados1.TextChanged

    End Sub


    Private Sub fechalistados2_Click(sender As Object, e As EventArgs) Handles fechalistados2.Click
        MC2.Visible = True
    End Sub

    Private Sub fechalistados2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles fechalistados2.KeyPress
        e.KeyChar = ""
    End Sub


    Private Sub MC1_DateChanged(sender As Object, e As DateRangeEventArgs) Handles MC1.DateChanged
        ' The selection's start day is written as zero-padded year-month-day text, and the footer
        ' repeats that text as the search filter.
        fechalistados1.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC2_DateChanged(sender As Object, e As DateRangeEventArgs) Handles MC2.DateChanged
        fechalistados2.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    ''' <summary>
    ''' Hides the calendar as soon as it loses focus, so it only shows while a date is being chosen.
    ''' </summary>
    Private Sub MC2_LostFocus(sender As Object, e As EventArgs) Handles MC2.LostFocus
        MC2.Visible = False
    End Sub

    Private Sub MC1_LostFocus(sender As Object, e As EventArgs) Handles MC1.LostFocus
        MC1.Visible = False
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        'mostramos grid informe  en datoOpcion
        Form1.showgridass()
        ' Export and print become available only after the grid has been requested.
        Button2.Enabled = True
        Button5.Enabled = True
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Hide()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Form1.Exportar(DataGrid4)
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' Printing is refused when no invoice printer is configured, meaning the setting is blank
        ' or "Ninguna".
        If My.Settings.impresora_facturas = "" Or My.Settings.impresora_facturas = "Ninguna" Then
            MsgBox("Por favor, primero seleccione impresora")
        Else

            ' prt_PrintPage reads these fields, so they must be set before Print is called.
            datgr = Me.DataGrid4
            Filas = datgr.RowCount
            Columnas = datgr.ColumnCount

            Dim pd As New Printing.PrintDocument()
            pd.PrinterSettings.PrinterName = My.Settings.impresora_facturas


            ' A new PrintDocument is created per click, so the handler is attached once per job.
            AddHandler pd.PrintPage, AddressOf prt_PrintPage
            page = 1
            Try
                ' Print raises PrintPage repeatedly while the handler sets HasMorePages to True.
                ' Any failure is shown in a message box and the row index is still reset
                ' afterwards.
                pd.Print()
            Catch ex As Exception
                MsgBox(ex.ToString())
            End Try
            f = 0
        End If
    End Sub


    ''' <summary>
    ''' Each call draws the logo, title, company header and column headers at fixed positions. It
    ''' then draws rows starting at f until either the rows run out or linepos reaches 1020. Finally
    ''' it adds a footer at y 1085 with the current time, date filter and page number, and sets
    ''' HasMorePages.
    ''' </summary>
    Private Sub prt_PrintPage(sender As Object, e As PrintPageEventArgs)
        Dim lineheight As Single 'numero de puntos asignado a la fuente
        Dim linepos As Single 'posicion de la linea a imprimir

        Dim leftmargin As Single 'margen izs

        Const fontname As String = "Arial" 'especificamos la fuente a utilizar
        Const fontsize As Integer = 10
        Dim coorXpag As Int32
        Dim coorYpag As Int32


        linepos = e.MarginBounds.Top
        leftmargin = e.MarginBounds.Left


        Dim img As Image
        Dim ptrLogo As PointF = New PointF
        Dim fontTitle As Font = New Font("Arial", 14, FontStyle.Bold)
        Dim fontEmp As Font = New Font("Arial", 8, FontStyle.Bold)

        Try
            ' A missing or unreadable logo is ignored. img stays Nothing and the drawing is
            ' skipped.
            img = Image.FromFile(Application.StartupPath & "\logotipo2.jpg")

        Catch

        End Try


        'imprimimos imagen

        ptrLogo.X = 15
        ptrLogo.Y = 15


        If img IsNot Nothing Then
            e.Graphics.DrawImage(img, ptrLogo)
        End If

        e.Graphics.DrawString("D-TPV - Listado de ASISTENCIAS", fontTitle, Brushes.Black, 130, 120)



        ' The header block uses fixed coordinates, and linepos is overwritten with 175 before the
        ' column headers, so these increments don't move anything on the page.
        linepos += fontTitle.GetHeight(e.Graphics)

        linepos += lineheight

        'Cabecera empresa y cliente
        'Creamos la fuente que se utilizará para escribir el contenido de la línea de detalle 
        Dim printFont2 As Font = New Font(fontname, 8, FontStyle.Regular)

        '##EMPRESA
        'nombre empresa
        e.Graphics.DrawString(EMPRESA.nempresa.Text, printFont2, Brushes.Black, 500, 35)
        linepos += printFont2.GetHeight(e.Graphics)

        linepos += lineheight
        'nif empresa
        e.Graphics.DrawString(EMPRESA.nif.Text, printFont2, Brushes.Black, 500, 50)
        linepos += printFont2.GetHeight(e.Graphics)

        linepos += lineheight

        'direccion empresa
        e.Graphics.DrawString(EMPRESA.direccion.Text, printFont2, Brushes.Black, 500, 65)
        linepos += printFont2.GetHeight(e.Graphics)

        linepos += lineheight

        'telefono empresa
        e.Graphics.DrawString(EMPRESA.telefono.Text, printFont2, Brushes.Black, 500, 80)
        linepos += printFont2.GetHeight(e.Graphics)

        linepos += lineheight

        'cabeceras del grid
        Dim recores As Integer = 0

        Dim items() As String
        Dim Ycoor As Integer = 175

        linepos = 175
        Dim Xcoor As Integer = 10
        ' Column widths are 70, 280 and 70 for the first three columns and 80 for every other
        ' column. For example, five columns start at x 10, 80, 360, 430 and 510. The data rows
        ' below use the same steps so values line up under their headers.
        For c = 0 To Columnas - 1
            'imprimimos valor de la celda
            e.Graphics.DrawString(datgr.Columns(c).Name, fontEmp, Brushes.Black, Xcoor, linepos)
            'cambiamos coordenada X de nueva celda
            If (c = 0) Then
                Xcoor = Xcoor + 70
            ElseIf (c = 1) Then
                Xcoor = Xcoor + 280
            ElseIf (c = 2) Then
                Xcoor = Xcoor + 70
            Else
                Xcoor = Xcoor + 80
            End If

        Next c


        'Siguiente linea
        linepos += printFont2.GetHeight(e.Graphics)
        Ycoor = Ycoor + 15
        Xcoor = 10
        'rellenamos el grid con los datos del listado
        items = Nothing

        ' Both limits are checked before each row. Rows beyond the page limit stay unprinted, and
        ' f keeps pointing at them for the next PrintPage call.
        While f < Filas And linepos < 1020

            For c = 0 To Columnas - 1
                'imprimimos valor de la celda
                e.Graphics.DrawString(datgr.Item(c, f).Value, printFont2, Brushes.Black, Xcoor, linepos)
                'cambiamos coordenada X de nueva celda
                If (c = 0) Then
                    Xcoor = Xcoor + 70

                ElseIf (c = 1) Then
                    Xcoor = Xcoor + 280
                ElseIf (c = 2) Then
                    Xcoor = Xcoor + 70
                Else
                    Xcoor = Xcoor + 80
                End If

            Next c


            'Siguiente linea
            linepos += printFont2.GetHeight(e.Graphics)
            recores = recores + 1
            Ycoor = Ycoor + 15
            items = Nothing
            Xcoor = 10
            ' Advances the shared row index so the next page, or the end check below, knows how
            ' far printing got.
            f += 1

        End While

        'Siguiente linea
        linepos += lineheight
        linepos += lineheight



        'pie de pagina
        e.Graphics.DrawString("Informe Generado por D-TPV el dia: " & Now.ToString() & _
                              " - Filtro de busqueda desde el " & fechalistados1.Text & _
                              " hasta el " & fechalistados2.Text & " - Pag. " & page, printFont2, Brushes.Black, 10, 1085)
        linepos += printFont2.GetHeight(e.Graphics)
        linepos += lineheight

        'Siguiente pagina si quedan filas
        If f < Filas Then
            e.HasMorePages = True
            page += 1
        Else
            e.HasMorePages = False
        End If
        ' The image and fonts are created anew on every page, so they are released at the end of
        ' each call.
        If img IsNot Nothing Then img.Dispose()
        fontTitle.Dispose()
        fontEmp.Dispose()
        printFont2.Dispose()
    End Sub

    Private Sub Listado_asistencia_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
