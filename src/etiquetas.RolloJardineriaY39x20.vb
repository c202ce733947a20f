' Two PrintPage handlers of the etiquetas form draw price labels for the article ids held in
' valor. Each article is fetched from the ARTICULOS table through the shared Form1.dbCon
' connection. prt_PrintPage6jar stacks up to six labels down a page, while prt_PrintPage39x20
' draws one small label per page. Both take offsets from the m_izq, M_sup and seo_entr_eti text
' boxes, draw the description, a barcode chosen by code length, and a price from valor_P_o when
' set or from the article's pc1 column otherwise. The index id_valor moves forward per label and
' is never reset here, so it must point at the first entry before printing starts.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports System.Drawing.Text

Partial Public Class etiquetas
    Inherits System.Windows.Forms.Form

    '============================================================================
    '#################################################################################
    '#################################################################################
    '##################   MALLA REAL UTILIZADA       ##################################
    '#################################################################################
    '#################################################################################

    Private Sub prt_PrintPage6jar(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) ',Imprimir documento
        Dim margin As Single = e.MarginBounds.Top
        Dim left_margin As Single = e.MarginBounds.Left
        Dim font_peque_cod, font_grande_art, font_grande_PVP As Font
        font_peque_cod = New Font("Arial", 6, FontStyle.Regular)
        font_grande_art = New Font("Arial", 9, FontStyle.Bold)
        font_grande_PVP = New Font("Arial", 12, FontStyle.Bold)
        Dim font_muy_grande_PVP As New Font("Arial", 32, FontStyle.Bold)
        '###########################################################
        'font para el ean-13
        Dim font_ean13 As New Font("ean-13", 24, FontStyle.Regular)
        Dim margen_izq As Integer
        Dim margen_sup As Integer
        ' The 250 offset moves the description and barcode of this layout to the right of the
        ' user's margin; the price further down is placed from m_izq alone, so it does not get
        ' this offset.
        margen_izq = 250 + Int(m_izq.Text)
        margen_sup = Int(M_sup.Text)
        '=========================================================================

        Dim c As Integer = 0
        ' At most six labels per page; the loop stops earlier when valor runs out.
        For c = 0 To 5

            ' An empty entry, or an index past the end of valor caught as an exception, ends the
            ' loop and leaves id_valor on that entry for the HasMorePages check after the loop.
            Try
                If valor(id_valor) <> Nothing Then

                Else
                    Exit For

                End If
            Catch
                Exit For

            End Try

            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            'instrucciones para cerrar y abrir conexión nueva
            If Form1.dbCon IsNot Nothing Then
                ' The connection is closed and reopened for each label so the reader below starts
                ' on a freshly opened connection; calling Close on a connection that is already
                ' closed does not throw.
                Form1.dbCon.Close()
            End If
            ' #######################################################################################################
            '#######################################################################################################
            Dim EsConec As Boolean
            Try
                ' If opening fails, the error is shown and logged, e.Cancel stops the whole print
                ' job, and the loop ends without advancing id_valor.
                Form1.dbCon.Open()
            Catch myerror As MySqlException
                MsgBox(myerror.Message.ToString)
                Form1.gestion_de_error(myerror.Message.ToString)

                EsConec = False
                e.Cancel = True
                Exit For
            End Try
            Dim sTabla As String
            Dim cmd As New MySqlCommand
            Dim lector As IDataReader
            Dim cmd2 As New MySqlCommand
            sTabla = "ARTICULOS"
            cmd.Connection = Form1.dbCon
            ' Only the fixed table name is concatenated into the SQL; the id goes in as a
            ' parameter.
            cmd.CommandText = "SELECT * FROM " & sTabla & " where id = @id;"
            cmd.Parameters.AddWithValue("@id", valor(id_valor))
            cmd.CommandType = CommandType.Text
            Try
                lector = cmd.ExecuteReader
            Catch myerror As MySqlException
                MsgBox(myerror.Message.ToString)
                Form1.gestion_de_error(myerror.Message.ToString)
                Form1.dbCon.Close()
                e.Cancel = True
                Exit For
            End Try

            Try
            ' Each row returned for the id draws one label, and every row moves margen_sup down
            ' one label height at the end of the loop body.
            While lector.Read
                ' Mid keeps at most the first 30 characters of the description; shorter text is
                ' drawn whole.
                e.Graphics.DrawString(Mid(lector("descripcion"), 1, 30), font_grande_PVP, Brushes.Black, margen_izq + 120, margen_sup + 20)

                '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                '###############################################################
                'se incluyen ahora los cod de barras que tambien estan en lugar de precio del modelo4
                '###############################################################

                If Len(lector("codigo_de_barras")) > 13 Then
                    ' Codes longer than 13 characters get no barcode. The position only moves down
                    ' by the label spacing, so the price below is also drawn lower.
                    margen_sup = margen_sup + Int(seo_entr_eti.Text)

                ElseIf Len(lector("codigo_de_barras")) = 13 Then

                    ' A 13-character code is drawn as EAN-13 through the form's ean13 object,
                    ' built by CreateEan13, at scale 1 and 10 units left of the label margin.
                    CreateEan13(lector("codigo_de_barras"))
                    ean13.Scale = [Convert].ToSingle([Convert].ToDecimal("1"))
                    ean13.DrawEan13Barcode_estrecho_espaciado(e.Graphics, New Point(margen_izq - 10, margen_sup))


                Else
                    Dim codigo_barras As New BarCode128

                    ' Other lengths go to Code 128. The loop below reads the bar widths from
                    ' tomate after this call.
                    codigo_barras.GenerarBarrasImpresora(lector("codigo_de_barras"), Nothing, -1, 2, 10, 250, False, "System", 4)
                    '#####################################################################
                    '##########################################################################
                    'INSTRUCCIONES PARA PINTAR LINEAS EN LUGAR DE LETRAS

                    Dim v_sup, dime_barra_l As Integer
                    Dim j, r As Short
                    Dim pos_inicial_cod_barras_l As Object
                    Dim pos_barra_l As Single

                    ' Each width unit advances 1.2 along x while the pens are 2 wide, so
                    ' neighbouring lines overlap and leave no gaps.
                    pos_inicial_cod_barras_l = 1.2

                    v_sup = margen_sup + 5

                    pos_barra_l = margen_izq

                    dime_barra_l = 32
                    Dim Lapicito2 As New Drawing.Pen(Color.White, 2)
                    Dim Lapicito As New Drawing.Pen(Color.Black, 2)


                    ' Each digit of tomate gives a run of that many lines, black at odd positions
                    ' and white at even ones. For "2112" starting at x, it draws two black lines
                    ' at x and x+1.2, one white at x+2.4, one black at x+3.6, and two white at
                    ' x+4.8 and x+6.0. A character that is not a digit gives Val 0 and draws
                    ' nothing.
                    For j = (1) To (Len(tomate))
                        For r = 1 To (Val(Mid(tomate, j, 1)))
                            If j Mod 2 = 0 Then
                                e.Graphics.DrawLine(Lapicito2, pos_barra_l, v_sup, pos_barra_l, v_sup + dime_barra_l)
                            Else
                                e.Graphics.DrawLine(Lapicito, pos_barra_l, v_sup, pos_barra_l, v_sup + dime_barra_l)
                            End If
                            pos_barra_l = pos_barra_l + pos_inicial_cod_barras_l
                        Next
                    Next
                    Lapicito2.Dispose()
                    Lapicito.Dispose()
                    'pintar el codigo debajo de las barras
                    e.Graphics.DrawString(lector("codigo_de_barras"), font_peque_cod, Brushes.Black, margen_izq, margen_sup + 40)
                End If

                '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                Dim con_comas As String
                Try
                    ' A price in valor_P_o at the same index wins over the article's pc1. An empty
                    ' entry falls back to pc1, and so does any failure, such as an index out of
                    ' range or text that CDbl cannot convert, through the Catch.
                    If valor_P_o(id_valor) <> Nothing Then
                        ' Assigning the rounded Double to a String formats it with the current
                        ' culture, so the text holds a comma only under cultures that use one as
                        ' decimal separator, which is what the scan below looks for.
                        con_comas = Math.Round(CDbl(valor_P_o(id_valor)), 2)
                    Else
                        con_comas = Math.Round(CDbl(lector("pc1")), 2)
                    End If
                Catch
                    con_comas = Math.Round(CDbl(lector("pc1")), 2)
                End Try

                'Un hermoso código que me verifica el numero de comas de un varlor, si el contador contiene una coma detectada
                'no contaguzara compara letras "" o espacios en blanco.
                'al final no habra comas y buelve a anadir solo 0, 00 o coma y dos ceros
                '#####
                Dim contador, ldu, ncomas As Integer
                Dim letra, comas As String

                '
                contador = 0
                letra = ""
                ldu = 0
                ncomas = 0
                Dim c_listo As Boolean = False
                comas = ""

                ' Once a comma is met, it and every later non-space character within the first ldu
                ' characters are counted, so ncomas holds the comma plus the decimals seen, not a
                ' count of commas.
                ldu = Len(Int(con_comas))
                For contador = 1 To ldu
                    letra = Mid(con_comas, contador, 1)
                    If letra = "," Or c_listo Then
                        If letra <> "" And letra <> " " Then
                            ncomas = ncomas + 1
                            c_listo = True
                            comas = comas + letra
                        Else
                        End If

                    Else
                    End If
                Next

                ' An ncomas of 2 means one decimal, 1 a bare comma, and 0 no comma. So "3,5" gets
                ' "0" and becomes "3,50", while "3" gets ",00" and becomes "3,00". A count of
                ' three or more leaves the text as it is.
                If ncomas = 2 Then
                    con_comas = con_comas + "0"
                End If
                If ncomas = 1 Then
                    con_comas = con_comas + "00"
                End If
                If ncomas = 0 Then
                    con_comas = con_comas + ",00"
                End If

                Dim h As Integer

                ' Longer price text starts further left, so prices of different widths end near
                ' the same right edge. For example, "3,50" (4 characters) starts at 695 and
                ' "1234,50" (7) at 665, plus the left margin. Any length outside 4 to 8 leaves h at 0.
                Select Case Len(con_comas)
                    Case 4
                        h = 695

                    Case 5
                        h = 690

                    Case 6
                        h = 685
                    Case 7
                        h = 665
                    Case 8
                        h = 655

                End Select
                ' The x position is m_izq plus h rather than margen_izq, so the price ignores the
                ' 250 offset. The 32-point bold price sits at the top of the label.
                e.Graphics.DrawString(con_comas + " " & Form1.simbolo_moneda.Text, font_muy_grande_PVP, Brushes.Black, h + Int(m_izq.Text), margen_sup)

                ' Moves to the next label: the configured spacing plus 15 units.
                margen_sup = margen_sup + Int(seo_entr_eti.Text)
                margen_sup = margen_sup + 15
                '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
                ' ‘+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            End While
            Finally
            ' The reader and the connection are closed on every way out of the row loop, including
            ' an exception raised while drawing.
            lector.Close()
            Form1.dbCon.Close()
            End Try
            ' Advances to the next entry, where the next iteration or the next page starts.
            id_valor = id_valor + 1
        Next
        Try
            ' Another page is requested only while valor has an entry at the current index;
            ' running past its end counts as no more pages.
            If valor(id_valor) <> Nothing Then
                e.HasMorePages = True
            Else
                e.HasMorePages = False
            End If
        Catch
            e.HasMorePages = False
        End Try
        ' The fonts are created on every call, so every call disposes its own.
        font_peque_cod.Dispose()
        font_grande_art.Dispose()
        font_grande_PVP.Dispose()
        font_muy_grande_PVP.Dispose()
        font_ean13.Dispose()
    End Sub

    ''' <summary>
    ''' Prints one 39x20 label per page. It follows the same data path as prt_PrintPage6jar but uses
    ''' smaller fonts, a 1-unit bar step and no 250 offset. Early exits jump to sal, so HasMorePages
    ''' is still set and the fonts are still disposed.
    ''' </summary>
    Private Sub prt_PrintPage39x20(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) ',Imprimir documento

        'margin es el margen que da el printdocument (1,25 y 1,27 en todo)
        'left_margin es el margen izquierdo que da el printdocument 1.27
        Dim margin As Single = e.MarginBounds.Top
        Dim left_margin As Single = e.MarginBounds.Left
        Dim font_peque_cod, font_grande_art, font_grande_PVP As Font
        font_peque_cod = New Font("Arial", 6, FontStyle.Regular)
        font_grande_art = New Font("Arial", 9, FontStyle.Bold)
        font_grande_PVP = New Font("Arial", 6, FontStyle.Bold)
        Dim font_muy_grande_PVP As New Font("Arial", 9, FontStyle.Bold)
        '###########################################################
        'font para el ean-13
        Dim font_ean13 As New Font("ean-13", 24, FontStyle.Regular)

        '=========================================================================
        Dim margen_izq As Integer
        Dim margen_sup As Integer
        margen_izq = Int(m_izq.Text)
        margen_sup = Int(M_sup.Text)
        ' With no usable entry at id_valor, the page skips straight to sal, which then reports no
        ' more pages.
        Try
            If valor(id_valor) <> Nothing Then
            Else
                GoTo sal

            End If
        Catch
            GoTo sal

        End Try

        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        'instrucciones para cerrar y abrir conexión nueva
        If Form1.dbCon IsNot Nothing Then
            ' As in the six-label layout, the connection is closed and then reopened for this
            ' label's query.
            Form1.dbCon.Close()
        End If
        ' #######################################################################################################
        '#######################################################################################################
        Dim EsConec As Boolean
        Try
            Form1.dbCon.Open()
        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            Form1.gestion_de_error(myerror.Message.ToString)

            EsConec = False
            e.Cancel = True
            ' After a failed open, e.Cancel stops the job and sal still disposes the fonts;
            ' id_valor is not advanced.
            GoTo sal
        End Try
        Dim sTabla As String
        Dim cmd As New MySqlCommand
        Dim lector As IDataReader
        Dim cmd2 As New MySqlCommand
        sTabla = "ARTICULOS"
        cmd.Connection = Form1.dbCon
        cmd.CommandText = "SELECT * FROM " & sTabla & " where id = @id;"
        cmd.Parameters.AddWithValue("@id", valor(id_valor))
        cmd.CommandType = CommandType.Text
        Try
            lector = cmd.ExecuteReader
        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            Form1.gestion_de_error(myerror.Message.ToString)
            Form1.dbCon.Close()
            e.Cancel = True
            ' After a failed query, the connection is closed here, because the Finally block below
            ' is never reached.
            GoTo sal
        End Try

        Try
        While lector.Read


            '##################################################################
            '##################################################################
            e.Graphics.DrawString(Mid(lector("descripcion"), 1, 30), font_grande_PVP, Brushes.Black, margen_izq, margen_sup)
            '##################################################################
            '##################################################################


            If Len(lector("codigo_de_barras")) > 13 Then
                ' Codes longer than 13 characters get no barcode and only push the following
                ' drawing down by the label spacing.
                margen_sup = margen_sup + Int(seo_entr_eti.Text)

            ElseIf Len(lector("codigo_de_barras")) = 13 Then

                CreateEan13(lector("codigo_de_barras"))
                ean13.Scale = [Convert].ToSingle([Convert].ToDecimal("1"))
                ' The EAN-13 code is drawn with the narrow routine, 15 units below the description
                ' line.
                ean13.DrawEan13Barcode_estrecho(e.Graphics, New Point(margen_izq, margen_sup + 15))


            Else
                Dim codigo_barras As New BarCode128

                codigo_barras.GenerarBarrasImpresora(lector("codigo_de_barras"), Nothing, -1, 2, 10, 250, False, "System", 4)

                '#####################################################################
                '##########################################################################
                'INSTRUCCIONES PARA PINTAR LINEAS EN LUGAR DE LETRAS

                Dim v_sup, dime_barra_l As Integer
                Dim j, r As Short
                Dim pos_inicial_cod_barras_l As Object
                Dim pos_barra_l As Single

                ' Bars step 1 unit and both pens are 1 wide here, so lines sit edge to edge. For
                ' "21", two black lines are drawn at x and x+1, then one white line at x+2.
                pos_inicial_cod_barras_l = 1

                v_sup = margen_sup + 15

                pos_barra_l = margen_izq

                dime_barra_l = 32
                Dim Lapicito2 As New Drawing.Pen(Color.White, 1)
                Dim Lapicito As New Drawing.Pen(Color.Black, 1)


                For j = (1) To (Len(tomate))
                    For r = 1 To (Val(Mid(tomate, j, 1)))
                        If j Mod 2 = 0 Then
                            e.Graphics.DrawLine(Lapicito2, pos_barra_l, v_sup, pos_barra_l, v_sup + dime_barra_l)
                        Else
                            e.Graphics.DrawLine(Lapicito, pos_barra_l, v_sup, pos_barra_l, v_sup + dime_barra_l)
                        End If
                        pos_barra_l = pos_barra_l + pos_inicial_cod_barras_l
                    Next
                Next
                Lapicito2.Dispose()
                Lapicito.Dispose()
                'pintar el codigo debajo de las barras
                e.Graphics.DrawString(lector("codigo_de_barras"), font_peque_cod, Brushes.Black, margen_izq, margen_sup + 45)
                '
            End If
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            Dim con_comas As String
            Try
                ' The same rule as the larger layout applies: a valor_P_o entry wins, and an empty
                ' entry or any failure falls back to pc1.
                If valor_P_o(id_valor) <> Nothing Then
                    con_comas = Math.Round(CDbl(valor_P_o(id_valor)), 2)
                Else
                    con_comas = Math.Round(CDbl(lector("pc1")), 2)
                End If
            Catch
                con_comas = Math.Round(CDbl(lector("pc1")), 2)
            End Try

            'Un hermoso código que me verifica el numero de comas de un varlor, si el contador contiene una coma detectada
            'no contaguzara compara letras "" o espacios en blanco.
            'al final no habra comas y buelve a anadir solo 0, 00 o coma y dos ceros
            '#####
            Dim contador, ldu, ncomas As Integer
            Dim letra, comas As String

            '
            contador = 0
            letra = ""
            ldu = 0
            ncomas = 0
            Dim c_listo As Boolean = False
            comas = ""

            ldu = Len(Int(con_comas))
            ' The same comma scan as the larger layout: it counts the comma and the non-space
            ' characters after it within the first ldu characters.
            For contador = 1 To ldu
                letra = Mid(con_comas, contador, 1)
                If letra = "," Or c_listo Then
                    If letra <> "" And letra <> " " Then
                        ncomas = ncomas + 1
                        c_listo = True
                        comas = comas + letra
                    Else
                    End If

                Else
                End If
            Next

            If ncomas = 2 Then
                con_comas = con_comas + "0"
            End If
            If ncomas = 1 Then
                con_comas = con_comas + "00"
            End If
            If ncomas = 0 Then
                con_comas = con_comas + ",00"
            End If

            Dim h As Integer

            ' These are smaller versions of the offsets in the larger layout. "3,50" starts 73
            ' units right of margen_izq and "1234,50" 67; any length outside 4 to 8 leaves h at 0,
            ' so the price starts at the margin.
            Select Case Len(con_comas)
                Case 4
                    h = 73

                Case 5
                    h = 71

                Case 6
                    h = 69
                Case 7
                    h = 67
                Case 8
                    h = 65

            End Select
            ' The price sits 70 units below the label top, under the barcode and its digits at
            ' +45.
            e.Graphics.DrawString(con_comas + " " & Form1.simbolo_moneda.Text, font_muy_grande_PVP, Brushes.Black, margen_izq + h, margen_sup + 70)

            ' Since each page prints one label, this only affects drawing when the id returns more
            ' than one row.
            margen_sup = margen_sup + Int(seo_entr_eti.Text)
            margen_sup = margen_sup + 15
            '++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
            ' ‘+++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++++
        End While
        Finally
        lector.Close()
        Form1.dbCon.Close()
        End Try
        ' Advanced only after a successful query, so the next page prints the next entry.
        id_valor = id_valor + 1

' Every path, including the early skips, ends here to set HasMorePages and release the fonts.
sal:
        Try
            If valor(id_valor) <> Nothing Then
                e.HasMorePages = True
            Else
                e.HasMorePages = False
            End If
        Catch
            e.HasMorePages = False
        End Try
        font_peque_cod.Dispose()
        font_grande_art.Dispose()
        font_grande_PVP.Dispose()
        font_muy_grande_PVP.Dispose()
        font_ean13.Dispose()
    End Sub

End Class
