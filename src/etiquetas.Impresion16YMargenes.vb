' Prints a sheet of up to sixteen shelf labels per page, in two columns, and handles the label
' form's margin sliders, label-type choice and print-list additions. prt_PrintPage walks the
' shared index id_valor through the valor, valor_P_o, valor_f_d and valor_f_h entries. For each
' entry it opens Form1.dbCon, reads the ARTICULOS row and draws maker, description, unit price,
' offer dates, bars and a large price. The index survives between pages, so each page continues
' where the last stopped. The trackbar handlers keep the M_sup and m_izq text boxes in step with
' saved settings, and the print code reads those boxes as offsets.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Partial Public Class etiquetas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' TrackBar1 feeds the top offset (M_sup), TrackBar2 the left offset (m_izq) and TrackBar3 the
    ''' seo_entr_eti box; each saves its value to My.Settings on validation.
    ''' </summary>
    Friend WithEvents TrackBar1 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar2 As System.Windows.Forms.TrackBar
    Friend WithEvents TrackBar3 As System.Windows.Forms.TrackBar
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Button6 reads this box as a repeat count and id_Art_para_Añadir as the article id to queue.
    ''' </summary>
    Friend WithEvents n_veces_Añadir As System.Windows.Forms.TextBox
    Friend WithEvents id_Art_para_Añadir As System.Windows.Forms.TextBox
    ''' <summary>
    ''' Hidden by both radio-button handlers below, which show a different preview instead.
    ''' </summary>
    Friend WithEvents p16x As System.Windows.Forms.PictureBox

    Private Sub prt_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' These four margin locals are declared, but only the two read from MarginBounds get
        ' values; the layout below uses fixed coordinates plus the user's offsets.
        Dim margen_ladoi As Single
        Dim margen_superiori As Single
        Dim margen_ladod As Single
        Dim margen_superiord As Single


        margen_superiori = e.MarginBounds.Top
        margen_ladoi = e.MarginBounds.Left

        Dim printFonttitu As New Font("Arial", 8, FontStyle.Regular)
        Dim printFontlinea1 As New Font("Arial", 9, FontStyle.Bold)
        Dim printFontlinea10 As New Font("Arial", 10, FontStyle.Bold)
        Dim printFontPrecioGrande As New Font("Arial", 32, FontStyle.Bold)
        Dim printFontCodigoBarras As New Font("ean-13", 24, FontStyle.Regular)

        ' Left column origin: text at x=50 and big price at x=230, both shifted by the m_izq
        ' offset; M_sup shifts every y. With offsets 0 and 0, text starts at (50,3) and the price
        ' at (230,40).
        Dim izq As Integer = 50 + Int(m_izq.Text)
        Dim sup As Integer = 3 + Int(M_sup.Text)

        Dim izqd As Integer = 230 + Int(m_izq.Text)
        Dim supd As Integer = 40 + Int(M_sup.Text)


        ' Right column origin: text at x=450 and big price at x=630, with the same offsets as the
        ' left column.
        Dim sd As Integer = 630 + Int(m_izq.Text)
        Dim std As Integer = 40 + Int(M_sup.Text)

        Dim dd As Integer = 450 + Int(m_izq.Text)
        Dim dsd As Integer = 3 + Int(M_sup.Text)

        ' Counts labels on this page; the loop runs while it is at most 15, so a page holds at
        ' most 16 labels, eight per column.
        Dim contador_etiquetas As Integer = 0
        Dim conexion_valida As Boolean

        Do

            ' The page ends early when the current entry is Nothing or reading it throws.
            ' Comparing a String with = Nothing is also true for an empty string.
            Try
                If valor(id_valor) = Nothing Then
                    Exit Do
                End If
            Catch ex As Exception
                Exit Do
            End Try


            ' Closing first means Open below never meets a connection that is already open, which
            ' ADO.NET rejects. The connection is opened and closed again for every label.
            If Form1.dbCon IsNot Nothing Then
                Form1.dbCon.Close()
            End If

            Try
                Form1.dbCon.Open()
            Catch myerror As MySqlException

                MsgBox(myerror.Message.ToString)
                Form1.gestion_de_error(myerror.Message.ToString)

                conexion_valida = False
                ' Cancelling stops the whole print job, not just this page.
                e.Cancel = True
                Exit Do

            End Try

            Dim LEER_CONSULTA_BBDD As String = "ARTICULOS"

            Dim commandSQLO As New MySqlCommand
            Dim miComando_eliminar_record As New MySqlCommand


            commandSQLO.Connection = Form1.dbCon
            commandSQLO.CommandText = "SELECT * FROM " & LEER_CONSULTA_BBDD & " where id = @id;"
            ' The id is passed as a parameter; only the table name is concatenated into the SQL.
            commandSQLO.Parameters.AddWithValue("@id", valor(id_valor))
            commandSQLO.CommandType = CommandType.Text
            Dim myReaderSQLO As MySqlDataReader

            Try
                myReaderSQLO = commandSQLO.ExecuteReader()
            Catch myerror As MySqlException

                MsgBox(myerror.Message.ToString)
                Form1.gestion_de_error(myerror.Message.ToString)
                Form1.dbCon.Close()
                e.Cancel = True
                Exit Do

            End Try

            Dim parte1 As String

            Dim precio_unitario As Double
            ' The Finally block closes the reader and the connection even if drawing throws, so
            ' the next label can reopen the connection.
            Try
            While myReaderSQLO.Read()

                parte1 = "la Unidad a "

                ' Unit price is the override price when one is set, otherwise Pc1, divided by
                ' unidades_o_medida and rounded to 2 places. For example, 3.00 over 0.75 gives 4.
                ' Any error reading the override falls back to Pc1.
                Try

                    If valor_P_o(id_valor) <> Nothing Then
                        precio_unitario = Math.Round(CDbl(valor_P_o(id_valor)) / CDbl(myReaderSQLO.Item("unidades_o_medida")), 2)
                    Else
                        precio_unitario = Math.Round(CDbl(myReaderSQLO.Item("Pc1")) / CDbl(myReaderSQLO.Item("unidades_o_medida")), 2)
                    End If

                Catch

                    precio_unitario = Math.Round(CDbl(myReaderSQLO.Item("Pc1")) / CDbl(myReaderSQLO.Item("unidades_o_medida")), 2)


                End Try

                ' Even indexes go to the right column and odd ones to the left, so index 0 prints
                ' on the right. Each column moves down with its own y counters (dsd/std on the
                ' right, sup/supd on the left).
                If id_valor Mod 2 = 0 Then

                    e.Graphics.DrawString(myReaderSQLO.Item("Fabricante"), printFontlinea1, Brushes.Black, dd, dsd)
                    dsd = dsd + 20

                    e.Graphics.DrawString(myReaderSQLO.Item("descripcion"), printFontlinea10, Brushes.Black, dd, dsd)
                    dsd = dsd + 20

                    e.Graphics.DrawString(myReaderSQLO.Item("unidades_o_medida") & " " & myReaderSQLO.Item("unidad_medida"), printFonttitu, Brushes.Black, dd, dsd)
                    dsd = dsd + 20


                    ' Picks the wording for the unit line from the unit name; any other unit keeps
                    ' "la Unidad a ".
                    Select Case myReaderSQLO.Item("unidad_medida")
                        Case "Unidad/es"
                            parte1 = "la Unidad a "
                        Case "Ltr/s"
                            parte1 = "el Litro a "
                        Case "Kg/s"
                            parte1 = "el Kilo a "
                    End Select


                    e.Graphics.DrawString("Le sale " & parte1 & precio_unitario & " " & Form1.simbolo_moneda.Text, printFonttitu, Brushes.Black, dd, dsd)
                    dsd = dsd + 20
                    Try
                        ' And, not AndAlso, so both dates are always read; the offer line is drawn
                        ' only when both are set. Any error skips the line silently.
                        If valor_f_d(id_valor) <> Nothing And valor_f_h(id_valor) <> Nothing Then

                            e.Graphics.DrawString("Oferta del " & valor_f_d(id_valor) & " al " & valor_f_h(id_valor), printFonttitu, Brushes.Black, dd, dsd)

                        End If
                    Catch ex As Exception

                    End Try
                    ' The y steps for one label add up to 146 (20+20+20+20+5+25+10+26). That is
                    ' why the big price's y (std) also moves by 146 per label, keeping it level
                    ' with its own label.
                    dsd = dsd + 5

                    Dim cod_barras As New BarCode128
                    ' The bar pattern drawn next is read from the field tomate, not from this
                    ' call's result.
                    cod_barras.GenerarBarrasImpresora(myReaderSQLO.Item("codigo_de_barras"), BarCode128.eTipoDeCódigo128.Automático, -1, 2, 10, 250, False, "System", 4)
                    Dim alto As Integer = 18
                    Dim ancho As Object = 1
                    Dim ys As Integer = dsd + 10
                    Dim xs As Single = dd
                    'para dibujar las rayitas
                    Dim lapizb As New System.Drawing.Pen(Color.White, 2)
                    Dim lapizn As New System.Drawing.Pen(Color.Black, 2)
                    ' Each character of tomate is read as a digit giving how many 1-unit steps to
                    ' draw. Odd positions draw black lines, even ones white, 18 units tall and 10
                    ' below the current y.
                    For k As Int16 = 1 To Len(tomate)
                        For l As Int16 = 1 To Val(Mid(tomate, k, 1))
                            If k Mod 2 = 0 Then
                                e.Graphics.DrawLine(lapizb, xs, ys, xs, ys + alto)
                            Else
                                e.Graphics.DrawLine(lapizn, xs, ys, xs, ys + alto)
                            End If
                            xs += ancho
                        Next
                    Next
                    lapizb.Dispose()
                    lapizn.Dispose()
                    dsd = dsd + 25

                    e.Graphics.DrawString(myReaderSQLO.Item("codigo_de_barras"), printFonttitu, Brushes.Black, dd, dsd)
                    dsd = dsd + 10

                    Dim preciostring As String
                    ' The big price is the override when set, otherwise pc1, rounded to 2 places.
                    ' Any error falls back to pc1.
                    Try
                        If valor_P_o(id_valor) <> Nothing Then
                            preciostring = Math.Round(CDbl(valor_P_o(id_valor)), 2)
                        Else
                            preciostring = Math.Round(CDbl(myReaderSQLO.Item("pc1")), 2)
                        End If
                    Catch
                        preciostring = Math.Round(CDbl(myReaderSQLO.Item("pc1")), 2)
                    End Try
                    preciostring = Replace(preciostring, ".", ",")

                    Dim variable_coma As Integer = 0
                    Dim nombre_campa As String = ""
                    Dim var_longitud_campa As Integer = 0
                    Dim contador_campa As Integer = 0
                    Dim existe_coma As Boolean = False
                    Dim numero_decimales As String = ""

                    var_longitud_campa = Len(preciostring)

                    ' A point written by the current culture has been turned into a comma above, so
                    ' the decimals are found whatever the culture.
                    For variable_coma = 1 To var_longitud_campa  ' esto es un bucle que recorre todo el texto del precio
                        nombre_campa = Mid(preciostring, variable_coma, 1)
                        ' The count includes the comma and every character after it, so it is one
                        ' more than the number of decimals. For example, "12,5" gives 2 and gets a
                        ' "0" appended to make "12,50". "12,55" gives 3 and is left as is. "12"
                        ' gives 0 and becomes "12,00".
                        If nombre_campa = "," Or existe_coma = True Then        ' aqui pilla si existe una coma y el text que existe tras la coma
                            If nombre_campa <> "" And nombre_campa <> " " Then
                                contador_campa = contador_campa + 1
                                existe_coma = True
                                numero_decimales = numero_decimales & nombre_campa
                            End If
                        End If
                    Next
                    If contador_campa = 2 Then
                        preciostring = preciostring & "0"
                    End If
                    If contador_campa = 1 Then
                        preciostring = preciostring & "00"
                    End If
                    If contador_campa = 0 Then
                        preciostring = preciostring & ",00"
                    End If

                    Dim limpiar_caracteres As Integer
                    ' The x is pulled left as the price text grows. "12,50" (length 5) prints at
                    ' sd-10. Lengths outside 4 to 8 leave limpiar_caracteres at its default of 0.
                    Select Case Len(preciostring)
                        Case 4
                            limpiar_caracteres = sd - 5
                        Case 5
                            limpiar_caracteres = sd - 10
                        Case 6
                            limpiar_caracteres = sd - 15
                        Case 7
                            limpiar_caracteres = sd - 35
                        Case 8
                            limpiar_caracteres = sd - 45
                    End Select
                    e.Graphics.DrawString(preciostring & " " & Form1.simbolo_moneda.Text, printFontPrecioGrande, Brushes.Black, limpiar_caracteres, std)
                    ' Advances the right column's price y to the next label slot, matching the 146
                    ' units the text column moved.
                    std = std + 146
                    dsd = dsd + 26
                Else

                    e.Graphics.DrawString(myReaderSQLO.Item("Fabricante"), printFontlinea1, Brushes.Black, izq, sup)
                    sup = sup + 20

                    e.Graphics.DrawString(myReaderSQLO.Item("descripcion"), printFontlinea10, Brushes.Black, izq, sup)
                    sup = sup + 20

                    e.Graphics.DrawString(myReaderSQLO.Item("unidades_o_medida") & " " & myReaderSQLO.Item("unidad_medida"), printFonttitu, Brushes.Black, izq, sup)
                    sup = sup + 20


                    Select Case myReaderSQLO.Item("unidad_medida")
                        Case "Unidad/es"
                            parte1 = "la Unidad a "
                        Case "Ltr/s"
                            parte1 = "el Litro a "
                        Case "Kg/s"
                            parte1 = "el Kilo a "
                    End Select


                    e.Graphics.DrawString("Le sale " & parte1 & precio_unitario & " " & Form1.simbolo_moneda.Text, printFonttitu, Brushes.Black, izq, sup)
                    sup = sup + 20
                    Try
                        If valor_f_d(id_valor) <> Nothing And valor_f_h(id_valor) <> Nothing Then

                            e.Graphics.DrawString("Oferta del " & valor_f_d(id_valor) & " al " & valor_f_h(id_valor), printFonttitu, Brushes.Black, izq, sup)

                        End If
                    Catch ex As Exception

                    End Try
                    sup = sup + 5

                    Dim cod_barras As New BarCode128
                    cod_barras.GenerarBarrasImpresora(myReaderSQLO.Item("codigo_de_barras"), BarCode128.eTipoDeCódigo128.Automático, -1, 2, 10, 250, False, "System", 4)
                    Dim alto As Integer = 18
                    Dim ancho As Object = 1
                    Dim ys As Integer = sup + 10
                    Dim xs As Single = izq
                    'para dibujar las rayitas
                    Dim lapizb As New System.Drawing.Pen(Color.White, 2)
                    Dim lapizn As New System.Drawing.Pen(Color.Black, 2)
                    For k As Int16 = 1 To Len(tomate)
                        For l As Int16 = 1 To Val(Mid(tomate, k, 1))
                            If k Mod 2 = 0 Then
                                e.Graphics.DrawLine(lapizb, xs, ys, xs, ys + alto)
                            Else
                                e.Graphics.DrawLine(lapizn, xs, ys, xs, ys + alto)
                            End If
                            xs += ancho
                        Next
                    Next
                    lapizb.Dispose()
                    lapizn.Dispose()
                    sup = sup + 25

                    e.Graphics.DrawString(myReaderSQLO.Item("codigo_de_barras"), printFonttitu, Brushes.Black, izq, sup)
                    sup = sup + 10

                    Dim preciostring As String
                    Try
                        If valor_P_o(id_valor) <> Nothing Then
                            preciostring = Math.Round(CDbl(valor_P_o(id_valor)), 2)
                        Else
                            preciostring = Math.Round(CDbl(myReaderSQLO.Item("pc1")), 2)
                        End If
                    Catch
                        preciostring = Math.Round(CDbl(myReaderSQLO.Item("pc1")), 2)
                    End Try
                    preciostring = Replace(preciostring, ".", ",")


                    Dim variable_coma As Integer = 0
                    Dim nombre_campa As String = ""
                    Dim var_longitud_campa As Integer = 0
                    Dim contador_campa As Integer = 0
                    Dim existe_coma As Boolean = False
                    Dim numero_decimales As String = ""

                    var_longitud_campa = Len(preciostring)

                    For variable_coma = 1 To var_longitud_campa  ' esto es un bucle que recorre todo el texto del precio
                        nombre_campa = Mid(preciostring, variable_coma, 1)
                        If nombre_campa = "," Or existe_coma = True Then        ' aqui pilla si existe una coma y el text que existe tras la coma
                            If nombre_campa <> "" And nombre_campa <> " " Then
                                contador_campa = contador_campa + 1
                                existe_coma = True
                                numero_decimales = numero_decimales & nombre_campa
                            End If
                        End If
                    Next

                    If contador_campa = 2 Then
                        preciostring = preciostring & "0"
                    End If
                    If contador_campa = 1 Then
                        preciostring = preciostring & "00"
                    End If
                    If contador_campa = 0 Then
                        preciostring = preciostring & ",00"
                    End If
                    Dim limpiar_caracteres As Integer
                    ' The left column uses smaller shifts than the right for lengths 7 and 8 (20
                    ' and 25 instead of 35 and 45).
                    Select Case Len(preciostring)
                        Case 4
                            limpiar_caracteres = izqd - 5
                        Case 5
                            limpiar_caracteres = izqd - 10
                        Case 6
                            limpiar_caracteres = izqd - 15
                        Case 7
                            limpiar_caracteres = izqd - 20
                        Case 8
                            limpiar_caracteres = izqd - 25
                    End Select
                    e.Graphics.DrawString(preciostring & " " & Form1.simbolo_moneda.Text, printFontPrecioGrande, Brushes.Black, limpiar_caracteres, supd)
                    supd = supd + 146
                    sup = sup + 26

                End If
            End While

            Finally
            myReaderSQLO.Close()
            Form1.dbCon.Close()
            End Try


            ' The index is a field, so the next page, or the next print, continues from here.
            id_valor = id_valor + 1
            contador_etiquetas = contador_etiquetas + 1

        Loop While contador_etiquetas <= 15

        ' Another page is requested only when the next entry exists. A Nothing or empty entry, or
        ' an error reading it, ends the job.
        Try
            If valor(id_valor) = Nothing Then
                e.HasMorePages = False
            Else
                e.HasMorePages = True
            End If
        Catch
            e.HasMorePages = False

        End Try

        printFonttitu.Dispose()
        printFontlinea1.Dispose()
        printFontlinea10.Dispose()
        printFontPrecioGrande.Dispose()
        printFontCodigoBarras.Dispose()
    End Sub

    ''' <summary>
    ''' Builds the ean13 object from a code string. CountryCode takes every character but the last,
    ''' and ChecksumDigit takes the second-to-last character when there is one. For "12345", that
    ''' gives "1234" and "4". The manufacturer and product parts are left empty.
    ''' </summary>
    Private Sub CreateEan13(ByVal cod As String)
        ean13 = New ean13
        ean13.CountryCode = Mid(cod, 1, Len(cod) - 1)
        ean13.ManufacturerCode = ""
        ean13.ProductCode = ""
        If Len(Mid(cod, Len(cod) - 1, 1)) > 0 Then
            ean13.ChecksumDigit = Mid(cod, Len(cod) - 1, 1)
        End If
    End Sub
    ''' <summary>
    ''' Hide keeps the form instance and its state, so reopening shows the same selections; settings
    ''' are saved first.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        My.Settings.Save()
        Hide()
    End Sub
    ''' <summary>
    ''' Scroll and ValueChanged only mirror the value into the text box that printing reads. Saving
    ''' to My.Settings happens on Validated.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        M_sup.Text = TrackBar1.Value
    End Sub
    Private Sub TrackBar1_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.Validated
        M_sup.Text = TrackBar1.Value
        My.Settings.m_sup = TrackBar1.Value
        My.Settings.Save()

    End Sub
    Private Sub TrackBar1_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar1.ValueChanged
        M_sup.Text = TrackBar1.Value
    End Sub

    Private Sub TrackBar2_Scroll(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar2.Scroll
        m_izq.Text = TrackBar2.Value
    End Sub
    Private Sub TrackBar2_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar2.Validated
        m_izq.Text = TrackBar2.Value
        My.Settings.m_izq = TrackBar2.Value
        My.Settings.Save()
    End Sub
    Private Sub TrackBar2_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar2.ValueChanged
        m_izq.Text = TrackBar2.Value
    End Sub
    Private Sub DataGrid5_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid5.CellContentClick
    End Sub
    Private Sub TrackBar3_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar3.Validated
        seo_entr_eti.Text = TrackBar3.Value
        My.Settings.seo_entr_eti = TrackBar3.Value
        My.Settings.Save()
    End Sub
    Private Sub TrackBar3_ValueChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles TrackBar3.ValueChanged
        seo_entr_eti.Text = TrackBar3.Value
    End Sub
    Private Sub TrackBar3_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar3.Scroll
    End Sub


    ''' <summary>
    ''' Label type "3" shows Panel1 and only the p65x preview. When the button is unchecked, only
    ''' Panel1 is hidden and the setting is left unchanged.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            Panel1.Visible = True
        Else
            Panel1.Visible = False
        End If
        If RadioButton2.Checked Then
            My.Settings.tipo_etiqueta = "3"

            p16x.Visible = False
            p56x.Visible = False
            p65x.Visible = True
            prollo.Visible = False

            p39x20.Visible = False
            p53x33.Visible = False
            p60x40.Visible = False
            p25x54.Visible = False
        End If

    End Sub
    ''' <summary>
    ''' Label type "4" shows Panel1 and only the prollo preview, following the same pattern as
    ''' RadioButton2.
    ''' </summary>
    Private Sub RadioButton3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButton3.CheckedChanged
        If RadioButton3.Checked = True Then
            Panel1.Visible = True
        Else
            Panel1.Visible = False
        End If
        If RadioButton3.Checked Then
            My.Settings.tipo_etiqueta = "4"

            p16x.Visible = False
            p56x.Visible = False
            p65x.Visible = False
            prollo.Visible = True

            p39x20.Visible = False
            p53x33.Visible = False
            p60x40.Visible = False
            p25x54.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Restores the saved label type by checking its radio button, which fires that button's
    ''' CheckedChanged handler and re-saves the same code. An unknown value checks nothing.
    ''' </summary>
    Private Sub etiquetas_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Select Case My.Settings.tipo_etiqueta
            Case "1"
                RadioButton1.Checked = True
            Case "2"
                RadioButton6.Checked = True
            Case "3"
                RadioButton2.Checked = True
            Case "4"
                RadioButton3.Checked = True
            Case "5"
                RadioButton4.Checked = True
            Case "6"
                RadioButton8.Checked = True
            Case "7"
                RadioButton5.Checked = True
            Case "8"
                RadioButton7.Checked = True
        End Select
    End Sub

    ''' <summary>
    ''' Adds the article id to Form1's print list as many times as the count box says. A count of
    ''' zero or less adds nothing.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If (Int(n_veces_Añadir.Text)) > 0 Then
            Dim num As Integer = Int(n_veces_Añadir.Text)
            For i = 1 To num
                Form1.añadir_a_lista_impresion(id_Art_para_Añadir.Text)
            Next
        Else
        End If

    End Sub
    Private Sub TabPage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.Click
    End Sub
End Class
