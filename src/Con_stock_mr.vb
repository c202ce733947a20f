' Prints or exports the rows of DataGrid5. Button2 checks that a printer is configured, copies the
' grid and its row and column counts into fields, and starts a PrintDocument. Its PrintPage
' handler draws a header and as many rows as fit, then asks for another page while rows remain.
' The fields f and pagina carry the row cursor and page number from one PrintPage call to the
' next. Button1 passes the grid to Form1.Exportar, and Button4 hides the form.
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Drawing
Public Class Con_STOCK_MR
    ''' <summary>
    ''' Index of the next grid row to print. It persists across PrintPage calls so each page resumes
    ''' where the last stopped, and it is reset to 0 after each print job.
    ''' </summary>
    Dim f As Integer
    ''' <summary>
    ''' Column counter for both loops in PrintPage.
    ''' </summary>
    Dim c As Integer
    Dim ft As Integer
    Dim ct As Integer
    ''' <summary>
    ''' Untyped counts taken from the grid in Button2 just before printing; PrintPage reads them.
    ''' </summary>
    Dim Filas
    Dim Columnas
    ''' <summary>
    ''' Page number shown in the footer. It is reset to 1 per job and incremented whenever another
    ''' page follows.
    ''' </summary>
    Dim pagina As Integer = 1
    ''' <summary>
    ''' Grid being printed, assigned in Button2 before PrintPage runs.
    ''' </summary>
    Private datgr As DataGridView
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Hide()
    End Sub


    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form1.Exportar(DataGrid5)
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Each language setting has its own placeholder word for "no printer" and its own message;
        ' an unknown setting falls back to the "1" texts.
        Select Case My.Settings.idioma

            Case "1"

                If My.Settings.impresora_facturas = "" Or My.Settings.impresora_facturas = "Ninguna" Then
                    MsgBox("Por favor, primero seleccione impresora", , )
                    Exit Sub
                End If
            Case "2"

                If My.Settings.impresora_facturas = "" Or My.Settings.impresora_facturas = "Aucun" Then
                    MsgBox("S'il vous plaît première imprimante select", , )
                    Exit Sub
                End If

            Case "3"
                If My.Settings.impresora_facturas = "" Or My.Settings.impresora_facturas = "None" Then
                    MsgBox("Please first select printer", , )
                    Exit Sub
                End If

            Case Else
                If My.Settings.impresora_facturas = "" Or My.Settings.impresora_facturas = "Ninguna" Then
                    MsgBox("Por favor, primero seleccione impresora", , )
                    Exit Sub
                End If
        End Select
        datgr = DataGrid5
        Filas = datgr.RowCount
        Columnas = datgr.ColumnCount

        Dim prt As New System.Drawing.Printing.PrintDocument
        prt.PrinterSettings.PrinterName = My.Settings.impresora_facturas
        pagina = 1
        ' The handler is attached to a new PrintDocument per job, which is disposed afterward.
        AddHandler prt.PrintPage, AddressOf prt_PrintPage

        Try

            ' Print calls PrintPage once per page and returns after the last one, so the reset of
            ' f below happens only after all pages are done, even when an error is shown.
            prt.Print()

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        prt.Dispose()
        f = 0
    End Sub

    Private Sub prt_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim linesPerPage As Single = 0
        Dim yPosicion As Single = e.MarginBounds.Top
        Dim leftMargin As Single = e.MarginBounds.Left
        Dim drawFont As Font
        Dim drawFont1 As Font
        Dim img As Image
        Dim p1 As New PointF


        drawFont = New Font("Arial", 14, FontStyle.Bold)
        drawFont1 = New Font("Arial", 8, FontStyle.Bold)

        Try
            ' A missing or unreadable logo leaves img as Nothing, and the page prints without it.
            img = Image.FromFile(Application.StartupPath() & "\" & "logotipo2.jpg")
        Catch

        End Try


        p1.X = 15
        p1.Y = 15

        If img IsNot Nothing Then
            e.Graphics.DrawImage(img, p1)
        End If
        e.Graphics.DrawString("D-TPV - STOCK de M.R.", drawFont, System.Drawing.Brushes.Black, 130, 120)

        yPosicion = yPosicion + drawFont.GetHeight(e.Graphics)

        yPosicion = yPosicion + linesPerPage
        Dim drawFont7 As New Font("Arial", 8, FontStyle.Regular)


        ' Company details come from the EMPRESA form's fields and are drawn at fixed coordinates
        ' in the top right.
        e.Graphics.DrawString(EMPRESA.nempresa.Text, drawFont7, System.Drawing.Brushes.Black, 500, 35)

        yPosicion = yPosicion + drawFont7.GetHeight(e.Graphics)

        yPosicion = yPosicion + linesPerPage
        e.Graphics.DrawString(EMPRESA.nif.Text, drawFont7, System.Drawing.Brushes.Black, 500, 50)

        yPosicion = yPosicion + drawFont7.GetHeight(e.Graphics)

        yPosicion = yPosicion + linesPerPage
        e.Graphics.DrawString(EMPRESA.direccion.Text, drawFont7, System.Drawing.Brushes.Black, 500, 65)

        yPosicion = yPosicion + drawFont7.GetHeight(e.Graphics)

        yPosicion = yPosicion + linesPerPage
        e.Graphics.DrawString(EMPRESA.telefono.Text, drawFont7, System.Drawing.Brushes.Black, 500, 80)

        yPosicion = yPosicion + drawFont7.GetHeight(e.Graphics)

        yPosicion = yPosicion + linesPerPage

        Dim contador As Integer = 0
        Dim s As String()

        Dim tabla As Integer = 175
        ' The table starts at a fixed y of 175, replacing the height accumulated for the header
        ' lines above.
        yPosicion = 175


        Dim posx As Integer = 10
        ' Column x offsets come from a per-index width table, e.g. column 0 at x=10, column 1 at
        ' x=30, column 2 at x=80, column 3 at x=130 and column 4 at x=270; every index above 12
        ' adds 60. The row loop repeats this table, and the two must match for headers to align
        ' with values.
        For c = 0 To Columnas - 1
            e.Graphics.DrawString(datgr.Columns(c).Name, drawFont1, System.Drawing.Brushes.Black, posx, yPosicion)

            If c = 0 Then
                posx = posx + 20
            ElseIf c = 1 Then
                posx = posx + 50
            ElseIf c = 2 Then
                posx = posx + 50
            ElseIf c = 3 Then
                posx = posx + 140
            ElseIf c = 4 Then
                posx = posx + 60
            ElseIf c = 5 Then
                posx = posx + 80
            ElseIf c = 6 Then
                posx = posx + 120
            ElseIf c = 7 Then
                posx = posx + 100
            ElseIf c = 8 Then
                posx = posx + 100
            ElseIf c = 9 Then
                posx = posx + 55
            ElseIf c = 10 Then
                posx = posx + 135
            ElseIf c = 11 Then
                posx = posx + 135
            ElseIf c = 12 Then
                posx = posx + 90
            Else
                posx = posx + 60
            End If
        Next
        yPosicion = yPosicion + drawFont7.GetHeight(e.Graphics)

        tabla = tabla + 15
        posx = 10

        s = Nothing


        ' A row is drawn while its top y is below 730, so the last row may start just under that
        ' limit.
        While f < Filas And yPosicion < 730

            For c = 0 To Columnas - 1

                ' If drawing a cell throws, that column's width is not added, so later cells in
                ' the row start further left.
                Try

                    e.Graphics.DrawString(Convert.ToString(datgr.Item(c, f).Value), drawFont7, System.Drawing.Brushes.Black, posx, yPosicion)
                    If c = 0 Then
                        posx = posx + 20
                    ElseIf c = 1 Then
                        posx = posx + 50
                    ElseIf c = 2 Then
                        posx = posx + 50
                    ElseIf c = 3 Then
                        posx = posx + 140
                    ElseIf c = 4 Then
                        posx = posx + 60
                    ElseIf c = 5 Then
                        posx = posx + 80
                    ElseIf c = 6 Then
                        posx = posx + 120
                    ElseIf c = 7 Then
                        posx = posx + 100
                    ElseIf c = 8 Then
                        posx = posx + 100
                    ElseIf c = 9 Then
                        posx = posx + 55
                    ElseIf c = 10 Then
                        posx = posx + 135
                    ElseIf c = 11 Then
                        posx = posx + 135
                    ElseIf c = 12 Then
                        posx = posx + 90
                    Else
                        posx = posx + 60
                    End If

                Catch

                End Try
            Next


            yPosicion = yPosicion + drawFont7.GetHeight(e.Graphics)
            contador = contador + 1
            tabla = tabla + 15
            s = Nothing

            posx = 10
            f = f + 1
        End While


        ' Footer at a fixed y of 1125 with the current time and the page number.
        e.Graphics.DrawString("Informe Generado por D-TPV el dia: " & Now.ToString & " - Pag. " & pagina, drawFont7, System.Drawing.Brushes.Black, 10, 1125)
        yPosicion = yPosicion + drawFont7.GetHeight(e.Graphics)
        yPosicion = yPosicion + linesPerPage
        ' HasMorePages makes the PrintDocument call this handler again, continuing from the
        ' current value of f.
        If f < Filas Then
            e.HasMorePages = True
            pagina = pagina + 1
        Else
            e.HasMorePages = False
        End If
        ' Fonts and the logo are created and released on every page.
        drawFont.Dispose()
        drawFont1.Dispose()
        drawFont7.Dispose()
        If img IsNot Nothing Then
            img.Dispose()
        End If
    End Sub
End Class
