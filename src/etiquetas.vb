' Lets the user choose rows from two grids and print labels for them on the label printer named in
' settings. Button1_Click copies the item id, offer price and from/to dates of the chosen
' DataGrid4 rows into four parallel public arrays, then prints one layout. Button2_Click fills
' only the id array from DataGrid5, empties the other three, and picks one of eight layouts from
' the radio buttons. Each imprimir_eti* method builds a new PrintDocument for the configured
' printer, attaches its own PrintPage handler and prints; the arrays and id_valor are filled and
' reset before those calls. Two calendar pop-ups fill the date text boxes.
Partial Public Class etiquetas
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGrid4 As System.Windows.Forms.DataGridView
    Friend WithEvents MC2 As System.Windows.Forms.MonthCalendar
    Friend WithEvents fechalistados2 As System.Windows.Forms.TextBox
    Friend WithEvents fechalistados1 As System.Windows.Forms.TextBox
    Friend WithEvents MC1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents DataGrid5 As System.Windows.Forms.DataGridView
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton5 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton6 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton7 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton8 As System.Windows.Forms.RadioButton
    Friend WithEvents p56x As System.Windows.Forms.PictureBox
    Friend WithEvents p65x As System.Windows.Forms.PictureBox
    Friend WithEvents prollo As System.Windows.Forms.PictureBox
    Friend WithEvents p39x20 As System.Windows.Forms.PictureBox
    Friend WithEvents p53x33 As System.Windows.Forms.PictureBox
    Friend WithEvents p60x40 As System.Windows.Forms.PictureBox
    Friend WithEvents p25x54 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' valor, valor_P_o, valor_f_d and valor_f_h are parallel: index k of each holds the same grid
    ''' row's id, offer price, start date and end date. Button2_Click fills only valor and sets the
    ''' entries of the other three to Nothing.
    ''' </summary>
    Public valor() As String
    Public valor_P_o() As String
    Public valor_f_d() As String
    Public valor_f_h() As String

    ''' <summary>
    ''' Set to 0 in both button handlers just before a print method is called; nothing else in this
    ''' class changes it.
    ''' </summary>
    Private id_valor As Integer

    ''' <summary>
    ''' Clicking the box opens its calendar, and the calendar's DateChanged handler writes the
    ''' chosen date back into the box.
    ''' </summary>
    Private Sub fechalistados2_Click(sender As Object, e As EventArgs) Handles fechalistados2.Click
        MC2.Visible = True
    End Sub

    ''' <summary>
    ''' Typed keys are intercepted here, and the box's text is set from MC2 instead.
    ''' </summary>
    Private Sub fechalistados2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles fechalistados2.KeyPress
        e.KeyChar = ""
    End Sub

    Private Sub fechalistados1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles fechalistados1.KeyPress
        e.KeyChar = ""
    End Sub

    Private Sub fechalistados2_TextChanged(sender As Object, e As EventArgs) Handles fechalistados2.TextChanged

    End Sub

    Private Sub fechalistados1_Click(sender As Object, e As EventArgs) Handles fechalistados1.Click
        MC1.Visible = True
    End Sub

    Private Sub fechalistados1_TextChanged(sender As Object, e As EventArgs) Handles fechalistados1.TextChanged

    End Sub
    ''' <summary>
    ''' e.Start is the first day of the selection. The text is written as a four-digit year, a
    ''' two-digit month and a two-digit day joined by hyphens, whatever the current culture.
    ''' </summary>
    Private Sub MC1_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC1.DateChanged
        fechalistados1.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC2_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC2.DateChanged
        fechalistados2.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    ''' <summary>
    ''' Hides the pop-up once focus moves elsewhere, so it shows only between a click on its box and
    ''' the next focus change.
    ''' </summary>
    Private Sub MC2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MC2.LostFocus
        MC2.Visible = False
    End Sub
    Private Sub MC1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MC1.LostFocus
        MC1.Visible = False
    End Sub

    ''' <summary>
    ''' Refills the offer grid through Form1's default instance; this form runs no query of its own.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Form1.showgrid_OFERTAS_eti()
    End Sub

    Private Sub DataGrid4_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If (DataGrid4.RowCount < 0) Then
            Exit Sub
        End If

        Dim i As Integer
        Dim j As Integer

        Dim s As String = "'"

        ' The "no printer" text stored in settings differs by language (Ninguna, Aucun, None), so
        ' each case checks the text for the active language. Unknown language codes fall back to
        ' the Spanish check.
        Select Case My.Settings.idioma
            Case "1"

                If My.Settings.impresora_etiquetas = "" Or My.Settings.impresora_etiquetas = "Ninguna" Then
                    MsgBox("Por favor, primero seleccione impresora etiquetas en 'CONFIGURACION' -> 'Opciones'")
                    Exit Sub

                End If

            Case "2"

                If My.Settings.impresora_etiquetas = "" Or My.Settings.impresora_etiquetas = "Aucun" Then
                    MsgBox("S'il vous plaît première imprimante select")
                    Exit Sub

                End If

            Case "3"


                If My.Settings.impresora_etiquetas = "" Or My.Settings.impresora_etiquetas = "None" Then
                    MsgBox("Please first select printer")
                    Exit Sub

                End If

            Case Else

                If My.Settings.impresora_etiquetas = "" Or My.Settings.impresora_etiquetas = "Ninguna" Then
                    MsgBox("Por favor, primero seleccione impresora etiquetas en 'CONFIGURACION' -> 'Opciones'")
                    Exit Sub

                End If


        End Select
        ' Arrays are sized to the grid's full row count, not to the number of chosen rows. With 5
        ' rows and 2 ticked, indices 0 and 1 are filled and 2 to 4 stay Nothing, so Length is 5.
        ' With 0 rows, ReDim to -1 gives empty arrays and imprimir_eti exits on Length = 0.
        ReDim valor(DataGrid4.RowCount - 1)
        ReDim valor_P_o(DataGrid4.RowCount - 1)
        ReDim valor_f_d(DataGrid4.RowCount - 1)
        ReDim valor_f_h(DataGrid4.RowCount - 1)
        ' j starts at 0, the Integer default, and advances only when a row is copied. Copied rows
        ' are therefore packed at the front in grid order.
        For i = 0 To DataGrid4.RowCount - 1


            ' With CheckBox3 ticked, every row is copied regardless of its seleccion cell;
            ' unticked, only rows whose seleccion cell is True are copied.
            If CheckBox3.Checked = False Then
                If DataGrid4.Rows(i).Cells("seleccion").Value = True Then
                    valor(j) = DataGrid4.Rows(i).Cells("id_art").Value
                    valor_P_o(j) = DataGrid4.Rows(i).Cells("Precio_oferta_C").Value
                    valor_f_d(j) = DataGrid4.Rows(i).Cells("fecha_desde").Value
                    valor_f_h(j) = DataGrid4.Rows(i).Cells("fecha_hasta").Value
                    j = j + 1
                Else

                End If
            Else
                valor(j) = DataGrid4.Rows(i).Cells("id_art").Value
                valor_P_o(j) = DataGrid4.Rows(i).Cells("Precio_oferta_C").Value
                valor_f_d(j) = DataGrid4.Rows(i).Cells("fecha_desde").Value
                valor_f_h(j) = DataGrid4.Rows(i).Cells("fecha_hasta").Value
                j = j + 1

            End If

        Next


        id_valor = 0


        ' Offer labels always use imprimir_eti; the radio buttons only affect Button2_Click.
        imprimir_eti()


    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged

        Form1.showgrid_art_fam_eti()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If (DataGrid5.RowCount < 0) Then
            Exit Sub
        End If

        Dim i As Integer
        Dim j As Integer

        Dim s As String = "'"

        ' Array.Clear throws on a Nothing array, which happens if Button1_Click has not run yet,
        ' and the empty Catch ignores that. Clearing keeps the old lengths but sets every entry to
        ' Nothing.
        Try
            Array.Clear(valor_P_o, 0, valor_P_o.Length)
            Array.Clear(valor_f_d, 0, valor_f_d.Length)
            Array.Clear(valor_f_h, 0, valor_f_h.Length)
        Catch

        End Try

        ' Only valor is resized here; the other three keep the lengths from the last Button1_Click
        ' run.
        ReDim valor(DataGrid5.RowCount - 1)


        For i = 0 To DataGrid5.RowCount - 1


            ' Same selection rule as Button1_Click, using CheckBox2 and the grid's id column.
            If CheckBox2.Checked = False Then
                If DataGrid5.Rows(i).Cells("seleccion").Value = True Then
                    valor(j) = DataGrid5.Rows(i).Cells("id").Value
                    j = j + 1
                Else

                End If
            Else
                valor(j) = DataGrid5.Rows(i).Cells("id").Value
                j = j + 1

            End If

        Next


        id_valor = 0

        ' The first checked button in this order wins, and RadioButton8 is tested before
        ' RadioButton7. RadioButton1 to 6 call imprimir_eti, imprimir_eti65, imprimir_eti6jar,
        ' imprimir_eti39x20, imprimir_eti60x40 and imprimir_eti56; 8 calls imprimir_eti53x33 and 7
        ' calls imprimir_eti2554. If none is checked, nothing prints.
        If RadioButton1.Checked = True Then
            imprimir_eti()
        ElseIf RadioButton2.Checked = True Then
            imprimir_eti65()
        ElseIf RadioButton3.Checked = True Then
            imprimir_eti6jar()
        ElseIf RadioButton4.Checked = True Then
            imprimir_eti39x20()
        ElseIf RadioButton5.Checked = True Then
            imprimir_eti60x40()
        ElseIf RadioButton6.Checked = True Then
            imprimir_eti56()
        ElseIf RadioButton8.Checked = True Then
            imprimir_eti53x33()
        ElseIf RadioButton7.Checked = True Then
            imprimir_eti2554()
        Else

        End If

    End Sub
    ''' <summary>
    ''' Prints in the printer's default orientation, unlike the landscape variants below. A fresh
    ''' PrintDocument per call means exactly one PrintPage handler is attached each time, so
    ''' handlers never pile up across runs.
    ''' </summary>
    Public Sub imprimir_eti()

        If valor.Length > 0 Then
            Dim p As New Printing.PrintDocument
            ' PrinterName is assigned before the check below, but Print is reached only when the
            ' setting holds a printer name.
            p.PrinterSettings.PrinterName = My.Settings.impresora_etiquetas

            If My.Settings.impresora_etiquetas = "" Then
                MsgBox("Seleccione impresora de etiquetas antes en configuracioin -> opciones")
                Exit Sub

            End If


            AddHandler p.PrintPage, AddressOf prt_PrintPage
            ' Print raises PrintPage once per page until the handler sets HasMorePages to False.
            p.Print()
        Else
            Exit Sub
        End If


    End Sub
    ''' <summary>
    ''' Same flow as imprimir_eti in default orientation, drawing through prt_PrintPage65.
    ''' </summary>
    Public Sub imprimir_eti65()

        If valor.Length > 0 Then
            Dim p As New Printing.PrintDocument
            p.PrinterSettings.PrinterName = My.Settings.impresora_etiquetas
            If My.Settings.impresora_etiquetas = "" Then
                MsgBox("Seleccione impresora de etiquetas antes en configuracioin -> opciones")
                Exit Sub

            End If
            AddHandler p.PrintPage, AddressOf prt_PrintPage65
            p.Print()
        Else
            Exit Sub
        End If

    End Sub
    ''' <summary>
    ''' Same flow as imprimir_eti in default orientation, drawing through prt_PrintPage56.
    ''' </summary>
    Public Sub imprimir_eti56()

        If valor.Length > 0 Then
            Dim p As New Printing.PrintDocument
            p.PrinterSettings.PrinterName = My.Settings.impresora_etiquetas
            If My.Settings.impresora_etiquetas = "" Then
                MsgBox("Seleccione impresora de etiquetas antes en configuracioin -> opciones")
                Exit Sub

            End If
            AddHandler p.PrintPage, AddressOf prt_PrintPage56


            p.Print()
        Else
            Exit Sub
        End If


    End Sub
    ''' <summary>
    ''' Like imprimir_eti, but sets the printer's default page to landscape before printing; the
    ''' 39x20, 60x40, 53x33 and 2554 variants below do the same.
    ''' </summary>
    Public Sub imprimir_eti6jar()

        If valor.Length > 0 Then
            Dim p As New Printing.PrintDocument
            p.PrinterSettings.PrinterName = My.Settings.impresora_etiquetas
            p.PrinterSettings.DefaultPageSettings.Landscape = True
            If My.Settings.impresora_etiquetas = "" Then
                MsgBox("Seleccione impresora de etiquetas antes en configuracioin -> opciones")
                Exit Sub

            End If
            AddHandler p.PrintPage, AddressOf prt_PrintPage6jar


            p.Print()
        Else
            Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' Landscape variant whose pages are drawn by prt_PrintPage39x20.
    ''' </summary>
    Public Sub imprimir_eti39x20()

        If valor.Length > 0 Then
            Dim p As New Printing.PrintDocument
            p.PrinterSettings.PrinterName = My.Settings.impresora_etiquetas
            p.PrinterSettings.DefaultPageSettings.Landscape = True
            If My.Settings.impresora_etiquetas = "" Then
                MsgBox("Seleccione impresora de etiquetas antes en configuracioin -> opciones")
                Exit Sub

            End If
            AddHandler p.PrintPage, AddressOf prt_PrintPage39x20


            p.Print()
        Else
            Exit Sub
        End If


    End Sub
    ''' <summary>
    ''' Landscape variant whose pages are drawn by prt_PrintPage60x40.
    ''' </summary>
    Public Sub imprimir_eti60x40()

        If valor.Length > 0 Then
            Dim p As New Printing.PrintDocument
            p.PrinterSettings.PrinterName = My.Settings.impresora_etiquetas
            p.PrinterSettings.DefaultPageSettings.Landscape = True
            If My.Settings.impresora_etiquetas = "" Then
                MsgBox("Seleccione impresora de etiquetas antes en configuracioin -> opciones")
                Exit Sub

            End If
            AddHandler p.PrintPage, AddressOf prt_PrintPage60x40


            p.Print()
        Else
            Exit Sub
        End If


    End Sub
    ''' <summary>
    ''' Landscape variant whose pages are drawn by prt_PrintPage53x33; it is chosen by RadioButton8.
    ''' </summary>
    Public Sub imprimir_eti53x33()

        If valor.Length > 0 Then
            Dim p As New Printing.PrintDocument
            p.PrinterSettings.PrinterName = My.Settings.impresora_etiquetas
            p.PrinterSettings.DefaultPageSettings.Landscape = True
            If My.Settings.impresora_etiquetas = "" Then
                MsgBox("Seleccione impresora de etiquetas antes en configuracioin -> opciones")
                Exit Sub

            End If
            AddHandler p.PrintPage, AddressOf prt_PrintPage53x33


            p.Print()
        Else
            Exit Sub
        End If


    End Sub

    ''' <summary>
    ''' Landscape variant whose pages are drawn by prt_PrintPage2554; it is chosen by RadioButton7.
    ''' </summary>
    Public Sub imprimir_eti2554()

        If valor.Length > 0 Then
            Dim p As New Printing.PrintDocument
            p.PrinterSettings.PrinterName = My.Settings.impresora_etiquetas
            p.PrinterSettings.DefaultPageSettings.Landscape = True
            If My.Settings.impresora_etiquetas = "" Then
                MsgBox("Seleccione impresora de etiquetas antes en configuracioin -> opciones")
                Exit Sub

            End If
            AddHandler p.PrintPage, AddressOf prt_PrintPage2554
            p.Print()
        Else
            Exit Sub
        End If


    End Sub
End Class
