' Prints product price labels in a grid of five columns, up to 65 per page, fetching each article
' from the ARTICULOS table by the ids held in valor. The PrintPage handler walks valor from the
' current id_valor and opens Form1.dbCon for each id. It sends every returned row to the next
' column in turn, and each column keeps its own running vertical position. Each label gets a
' shortened description, the pc1 price with Form1's currency symbol, and a barcode chosen by the
' length of codigo_de_barras: EAN-13 for exactly 13 characters, a width pattern taken from tomate
' for shorter codes, and blank space for longer ones. Margins and spacing come from the text of
' three labels on the form, and id_valor is left advanced so the next page resumes where this one
' stopped.
Imports MySql
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System
Imports System.Data
Imports System.Drawing
Imports System.Drawing.Printing


Partial Public Class etiquetas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Bar pattern used by the Code 128 branch: each character is read with Val as a width in
    ''' drawing units, with odd positions drawn black and even ones white, so "2113" gives a 2-wide
    ''' bar, a 1-wide space, a 1-wide bar and a 3-wide space.
    ''' </summary>
    Public tomate As String
    ''' <summary>
    ''' Used as Me.ean13 right after CreateEan13 for 13-character codes; its Scale is set to 1
    ''' before each drawing.
    ''' </summary>
    Private ean13 As ean13

    ''' <summary>
    ''' Its Text is parsed with Int and added to the top of every column, so it must hold a number;
    ''' text that does not convert throws before any label is drawn.
    ''' </summary>
    Friend WithEvents M_sup As System.Windows.Forms.Label
    ''' <summary>
    ''' Its Text is added to each of the five fixed column x positions, which shifts the whole grid
    ''' sideways by that amount.
    ''' </summary>
    Friend WithEvents m_izq As System.Windows.Forms.Label
    ''' <summary>
    ''' Its Text sets the vertical space given to the barcode inside each label; the space is added
    ''' in every barcode branch, including codes longer than 13 characters where nothing is drawn.
    ''' </summary>
    Friend WithEvents seo_entr_eti As System.Windows.Forms.Label

    '-----------------------------


    Private Sub prt_PrintPage65(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' Runs once per printed page: draws up to 65 labels, then sets HasMorePages from whether
        ' valor still has an entry at the new id_valor, so the print system calls it again for the
        ' next page.
        Dim k_print_left, k_print_right As Single

        Dim k_print_top As Single = e.MarginBounds.Top
        k_print_left = e.MarginBounds.Left

        Dim k_font65, obc_codigo_fuente, obc_pc1_fuente, obc_codigo_de_barras_fuente As Drawing.Font

        ' Fonts are built fresh on every page and disposed at the end of the handler; the 6-point
        ' fonts are for the description and the code text, and the 18-point bold font is for the
        ' price.
        obc_codigo_fuente = New Drawing.Font("Arial", 6, FontStyle.Regular)
        obc_pc1_fuente = New Drawing.Font("Arial", 9, FontStyle.Bold)
        k_font65 = New Drawing.Font("Arial", 6, FontStyle.Bold)
        obc_codigo_de_barras_fuente = New Drawing.Font("Arial", 18, FontStyle.Bold)


        ' Each column has its own x (k_eli, k_elid, k_elit, k_elic, k_elick), 155 units apart, and
        ' its own y counter, all starting from the same top. With m_izq "5" and M_sup "10", the
        ' first label of column 1 starts at (45, 40) and the first label of column 2 at (200, 40).
        Dim k_eli As Integer = 40 + Int(m_izq.Text)
        Dim k_ali As Integer = 30 + Int(M_sup.Text)

        Dim k_elid As Integer = 195 + Int(m_izq.Text)
        Dim k_alid As Integer = 30 + Int(M_sup.Text)

        Dim k_elit As Integer = 350 + Int(m_izq.Text)
        Dim k_alit As Integer = 30 + Int(M_sup.Text)

        Dim k_elic As Integer = 505 + Int(m_izq.Text)
        Dim k_alic As Integer = 30 + Int(M_sup.Text)

        Dim k_elick As Integer = 660 + Int(m_izq.Text)
        Dim k_alick As Integer = 30 + Int(M_sup.Text)

        ' g_i_run picks the column for the next row (1 to 5, wrapping back to 1 after the fifth),
        ' and superi counts the ids taken from valor on this page; both restart on each page while
        ' id_valor carries on.
        Dim g_i_run As Integer = 1
        Dim superi As Integer = 0
        Do
            Try

                ' Ends the page as soon as valor has no entry at id_valor; any exception while
                ' reading that entry also ends the page instead of failing the print.
                If valor(id_valor) = Nothing Then
                    Exit Do
                End If

            Catch
                Exit Do
            End Try
            ' The shared connection is closed before each Open so every id starts from a closed
            ' connection; it is opened and closed once per id, not once per page.
            If Form1.dbCon IsNot Nothing Then
                Form1.dbCon.Close()
            End If

            Dim conexion_ok As Boolean
            Try
                ' If the connection cannot open, the message is shown and passed to
                ' Form1.gestion_de_error, and e.Cancel stops the whole print job, not just this
                ' page.
                Form1.dbCon.Open()
            Catch e65 As MySqlException
                MsgBox(e65.Message.ToString)
                Form1.gestion_de_error(e65.Message.ToString)
                conexion_ok = False
                e.Cancel = True
                Exit Do
            End Try

            Dim escaparate As String = "ARTICULOS"
            Dim sSQL As New MySqlCommand
            Dim sSQL2 As New MySqlCommand
            Dim pPos_dataReader As IDataReader

            sSQL.Connection = Form1.dbCon
            ' The table name is fixed and the id is passed as the @id parameter, so the value from
            ' valor is never spliced into the SQL text.
            sSQL.CommandText = "SELECT * FROM " + escaparate + " where id = @id;"
            sSQL.Parameters.AddWithValue("@id", valor(id_valor))
            sSQL.CommandType = CommandType.Text

            Try
                ' A failing query is handled like a failing Open: report it, close the connection
                ' and cancel the job.
                pPos_dataReader = sSQL.ExecuteReader
            Catch e65 As MySqlException
                MsgBox(e65.Message.ToString)
                Form1.gestion_de_error(e65.Message.ToString)
                Form1.dbCon.Close()
                e.Cancel = True
                Exit Do
            End Try

            Try
            ' Every row returned for the id becomes one label. An id with no row draws nothing but
            ' still counts toward superi, and an id matching several rows prints several labels.
            While pPos_dataReader.Read

                ' The five cases are the same layout and differ only in which column's x and
                ' running y they use.
                Select Case (g_i_run)

                    Case 1
                        g_i_run += 1
                        ' The description is cut to its first 30 characters and drawn at the
                        ' label's top; the price goes 55 units below that same top, measured
                        ' before the y counter moves.
                        e.Graphics.DrawString(Mid(pPos_dataReader("descripcion"), 1, 30), k_font65, Brushes.Black, k_eli, k_ali)
                        e.Graphics.DrawString(pPos_dataReader("pc1") & " " & Form1.simbolo_moneda.Text, obc_codigo_de_barras_fuente, Drawing.Brushes.Black, k_eli + 10, k_ali + 55)
                        ' Moves 10 units down past the description, so the barcode area starts
                        ' just below it.
                        k_ali += 10

                        Try

                            ' Codes longer than 13 characters get no barcode, only the same
                            ' vertical space, so the labels below still line up with those in
                            ' other columns.
                            If Len(pPos_dataReader("codigo_de_barras")) > 13 Then
                                k_ali += Int(seo_entr_eti.Text)

                            ElseIf Len(pPos_dataReader("codigo_de_barras")) = 13 Then
                                ' If Me.ean13 is Nothing after this call, setting Scale throws and
                                ' the empty Catch skips both the barcode and its spacing, which
                                ' makes this label shorter than the others.
                                CreateEan13(pPos_dataReader("codigo_de_barras"))

                                Me.ean13.Scale = Convert.ToSingle(Convert.ToDecimal("1"))
                                Me.ean13.DrawEan13Barcode_estrecho(e.Graphics, New Point(k_eli, k_ali))

                                k_ali += Int(seo_entr_eti.Text)
                            Else


                                ' Codes shorter than 13 characters, including an empty one, take
                                ' this Code 128 path.
                                Dim barcode_bcg4 As New BarCode128
                                ' tipo_codigo_128 is never assigned, so GenerarBarrasImpresora
                                ' receives the enum's default zero value.
                                Dim tipo_codigo_128 As BarCode128.eTipoDeCódigo128

                                barcode_bcg4.GenerarBarrasImpresora(pPos_dataReader("codigo_de_barras"), tipo_codigo_128, -1, 2, 10, 250, False, "System", 4)

                                ' Bars are 32 units high, and each width unit moves x by gs_paso
                                ' (1); because gs_paso is an Object, the addition below is
                                ' late-bound.
                                Dim gi_alto As Integer = 32
                                Dim gs_paso As Object = 1

                                Dim topi_ini As Integer = k_ali
                                Dim pos_ini_y As Single = k_eli

                                Dim gd_pos_x_bar As Single = pos_ini_y

                                Dim grueso_linea_blanca As New System.Drawing.Pen(Color.White, 1)
                                Dim grueso_linea_negra As New System.Drawing.Pen(Color.Black, 1)

                                Dim gi_long_bar_COB As Int16

                                ' The bars drawn come from tomate, not directly from
                                ' codigo_de_barras. With tomate "2113" at x 45, this draws black
                                ' lines at 45 and 46, white at 47, black at 48 and white at 49 to
                                ' 51, ending at x 52.
                                Dim gs_cod_bar_COB As String = tomate
                                Dim gs_cuantas_barras_COB As Int16

                                Dim gd_grueso_barra_COB As Int16
                                Dim gd_grueso_espacio_COB As Int16


                                ' Len of an empty or Nothing tomate is 0, so no lines are drawn
                                ' and only the spacing and the code text below are applied.
                                gs_cuantas_barras_COB = Len(gs_cod_bar_COB)

                                For gd_grueso_barra_COB = 1 To gs_cuantas_barras_COB
                                    ' Val of a non-digit character gives 0, so that position adds
                                    ' no lines, yet the black/white choice still follows its
                                    ' index.
                                    gi_long_bar_COB = Val(Mid(gs_cod_bar_COB, gd_grueso_barra_COB, 1))

                                    For gd_grueso_espacio_COB = 1 To gi_long_bar_COB
                                        ' Spaces are painted as white lines rather than skipped,
                                        ' so they cover whatever was already drawn under them.
                                        If (gd_grueso_barra_COB Mod 2 = 0) Then
                                            e.Graphics.DrawLine(grueso_linea_blanca, gd_pos_x_bar, topi_ini, gd_pos_x_bar, topi_ini + gi_alto)
                                        Else
                                            e.Graphics.DrawLine(grueso_linea_negra, gd_pos_x_bar, topi_ini, gd_pos_x_bar, topi_ini + gi_alto)
                                        End If
                                        gd_pos_x_bar += gs_paso
                                    Next gd_grueso_espacio_COB

                                Next gd_grueso_barra_COB
                                ' The pens are created and disposed once per Code 128 label.
                                grueso_linea_blanca.Dispose()
                                grueso_linea_negra.Dispose()

                                k_ali += Int(seo_entr_eti.Text)

                                ' The code text is drawn 10 units above the new y, which is
                                ' seo_entr_eti units below the label top, inside the reserved
                                ' barcode space.
                                e.Graphics.DrawString(pPos_dataReader("codigo_de_barras"), obc_codigo_fuente, Drawing.Brushes.Black, k_eli, k_ali - 10)
                            End If

                        Catch


                        End Try
                        ' Closes the label: each label uses 10 + seo_entr_eti + 31 units of its
                        ' column, so with seo_entr_eti "40" the next label in that column starts
                        ' 81 units lower, and the 13th row's top sits at 30 + 12×81 = 1002 plus
                        ' M_sup.
                        k_ali += 31
                        Exit Select

                    ' Second column, x = 195 + m_izq; it uses its own y counter k_alid, so it
                    ' grows downward independently of column 1.
                    Case 2
                        g_i_run += 1
                        e.Graphics.DrawString(Mid(pPos_dataReader("descripcion"), 1, 30), k_font65, Brushes.Black, k_elid, k_alid)
                        e.Graphics.DrawString(pPos_dataReader("pc1") & " " & Form1.simbolo_moneda.Text, obc_codigo_de_barras_fuente, Drawing.Brushes.Black, k_elid + 10, k_alid + 55)
                        k_alid += 10

                        Try


                            If Len(pPos_dataReader("codigo_de_barras")) > 13 Then
                                k_alid += Int(seo_entr_eti.Text)
                            ElseIf Len(pPos_dataReader("codigo_de_barras")) = 13 Then
                                CreateEan13(pPos_dataReader("codigo_de_barras"))

                                Me.ean13.Scale = Convert.ToSingle(Convert.ToDecimal("1"))
                                Me.ean13.DrawEan13Barcode_estrecho(e.Graphics, New Point(k_elid, k_alid))

                                k_alid += Int(seo_entr_eti.Text)
                            Else

                                Dim barcode_bcg3 As New BarCode128
                                Dim tipo_codigo_128 As BarCode128.eTipoDeCódigo128

                                ' Each case builds its own BarCode128 instance, created per label
                                ' and not kept between labels.
                                barcode_bcg3.GenerarBarrasImpresora(pPos_dataReader("codigo_de_barras"), tipo_codigo_128, -1, 2, 10, 250, False, "System", 4)


                                Dim gi_alto As Integer = 32
                                Dim gs_paso As Object = 1

                                Dim topi_ini As Integer = k_alid
                                Dim pos_ini_y As Single = k_elid

                                Dim gd_pos_x_bar As Single = pos_ini_y

                                Dim grueso_linea_blanca As New System.Drawing.Pen(Color.White, 1)
                                Dim grueso_linea_negra As New System.Drawing.Pen(Color.Black, 1)

                                Dim gi_long_bar_COB As Int16

                                ' As in column 1, the bars here come from tomate.
                                Dim gs_cod_bar_COB As String = tomate
                                Dim gs_cuantas_barras_COB As Int16

                                Dim gd_grueso_barra_COB As Int16
                                Dim gd_grueso_espacio_COB As Int16


                                gs_cuantas_barras_COB = Len(gs_cod_bar_COB)

                                For gd_grueso_barra_COB = 1 To gs_cuantas_barras_COB
                                    gi_long_bar_COB = Val(Mid(gs_cod_bar_COB, gd_grueso_barra_COB, 1))

                                    For gd_grueso_espacio_COB = 1 To gi_long_bar_COB
                                        If (gd_grueso_barra_COB Mod 2 = 0) Then
                                            e.Graphics.DrawLine(grueso_linea_blanca, gd_pos_x_bar, topi_ini, gd_pos_x_bar, topi_ini + gi_alto)
                                        Else
                                            e.Graphics.DrawLine(grueso_linea_negra, gd_pos_x_bar, topi_ini, gd_pos_x_bar, topi_ini + gi_alto)
                                        End If
                                        gd_pos_x_bar += gs_paso
                                    Next gd_grueso_espacio_COB

                                Next gd_grueso_barra_COB
                                grueso_linea_blanca.Dispose()
                                grueso_linea_negra.Dispose()

                                k_alid += Int(seo_entr_eti.Text)

                                e.Graphics.DrawString(pPos_dataReader("codigo_de_barras"), obc_codigo_fuente, Drawing.Brushes.Black, k_elid, k_alid - 10)
                            End If

                        Catch


                        End Try
                        ' Same 31-unit closing gap as column 1, which keeps rows level when all
                        ' labels share the same barcode branch.
                        k_alid += 31
                        Exit Select

                    ' Third column, x = 350 + m_izq, with its own y counter k_alit.
                    Case 3
                        g_i_run += 1

                        e.Graphics.DrawString(Mid(pPos_dataReader("descripcion"), 1, 30), k_font65, Brushes.Black, k_elit, k_alit)
                        e.Graphics.DrawString(pPos_dataReader("pc1") & " " & Form1.simbolo_moneda.Text, obc_codigo_de_barras_fuente, Drawing.Brushes.Black, k_elit + 10, k_alit + 55)
                        k_alit += 10

                        Try

                            If Len(pPos_dataReader("codigo_de_barras")) > 13 Then
                                k_alit += Int(seo_entr_eti.Text)
                            ElseIf Len(pPos_dataReader("codigo_de_barras")) = 13 Then
                                CreateEan13(pPos_dataReader("codigo_de_barras"))

                                Me.ean13.Scale = Convert.ToSingle(Convert.ToDecimal("1"))
                                Me.ean13.DrawEan13Barcode_estrecho(e.Graphics, New Point(k_elit, k_alit))

                                k_alit += Int(seo_entr_eti.Text)
                            Else

                                Dim barcode_bcg2 As New BarCode128
                                Dim tipo_codigo_128 As BarCode128.eTipoDeCódigo128

                                barcode_bcg2.GenerarBarrasImpresora(pPos_dataReader("codigo_de_barras"), tipo_codigo_128, -1, 2, 10, 250, False, "System", 4)

                                Dim gi_alto As Integer = 32
                                Dim gs_paso As Object = 1

                                Dim topi_ini As Integer = k_alit
                                Dim pos_ini_y As Single = k_elit

                                Dim gd_pos_x_bar As Single = pos_ini_y

                                Dim grueso_linea_blanca As New System.Drawing.Pen(Color.White, 1)
                                Dim grueso_linea_negra As New System.Drawing.Pen(Color.Black, 1)

                                Dim gi_long_bar_COB As Int16

                                Dim gs_cod_bar_COB As String = tomate
                                Dim gs_cuantas_barras_COB As Int16

                                Dim gd_grueso_barra_COB As Int16
                                Dim gd_grueso_espacio_COB As Int16


                                gs_cuantas_barras_COB = Len(gs_cod_bar_COB)

                                For gd_grueso_barra_COB = 1 To gs_cuantas_barras_COB
                                    gi_long_bar_COB = Val(Mid(gs_cod_bar_COB, gd_grueso_barra_COB, 1))

                                    For gd_grueso_espacio_COB = 1 To gi_long_bar_COB
                                        If (gd_grueso_barra_COB Mod 2 = 0) Then
                                            e.Graphics.DrawLine(grueso_linea_blanca, gd_pos_x_bar, topi_ini, gd_pos_x_bar, topi_ini + gi_alto)
                                        Else
                                            e.Graphics.DrawLine(grueso_linea_negra, gd_pos_x_bar, topi_ini, gd_pos_x_bar, topi_ini + gi_alto)
                                        End If
                                        gd_pos_x_bar += gs_paso
                                    Next gd_grueso_espacio_COB

                                Next gd_grueso_barra_COB
                                grueso_linea_blanca.Dispose()
                                grueso_linea_negra.Dispose()

                                k_alit += Int(seo_entr_eti.Text)

                                e.Graphics.DrawString(pPos_dataReader("codigo_de_barras"), obc_codigo_fuente, Drawing.Brushes.Black, k_elit, k_alit - 10)

                            End If

                        Catch


                        End Try
                        k_alit += 31
                        Exit Select

                    ' Fourth column, x = 505 + m_izq, with its own y counter k_alic.
                    Case 4

                        g_i_run += 1

                        e.Graphics.DrawString(Mid(pPos_dataReader("descripcion"), 1, 30), k_font65, Brushes.Black, k_elic, k_alic)
                        e.Graphics.DrawString(pPos_dataReader("pc1") & " " & Form1.simbolo_moneda.Text, obc_codigo_de_barras_fuente, Drawing.Brushes.Black, k_elic + 10, k_alic + 55)
                        k_alic += 10

                        Try

                            If Len(pPos_dataReader("codigo_de_barras")) > 13 Then
                                k_alic += Int(seo_entr_eti.Text)
                            ElseIf Len(pPos_dataReader("codigo_de_barras")) = 13 Then
                                CreateEan13(pPos_dataReader("codigo_de_barras"))

                                Me.ean13.Scale = Convert.ToSingle(Convert.ToDecimal("1"))
                                Me.ean13.DrawEan13Barcode_estrecho(e.Graphics, New Point(k_elic, k_alic))

                                k_alic += Int(seo_entr_eti.Text)
                            Else

                                Dim barcode_bcg1 As New BarCode128
                                Dim tipo_codigo_128 As BarCode128.eTipoDeCódigo128

                                barcode_bcg1.GenerarBarrasImpresora(pPos_dataReader("codigo_de_barras"), tipo_codigo_128, -1, 2, 10, 250, False, "System", 4)

                                Dim gi_alto As Integer = 32
                                Dim gs_paso As Object = 1

                                Dim topi_ini As Integer = k_alic
                                Dim pos_ini_y As Single = k_elic

                                Dim gd_pos_x_bar As Single = pos_ini_y

                                Dim grueso_linea_blanca As New System.Drawing.Pen(Color.White, 1)
                                Dim grueso_linea_negra As New System.Drawing.Pen(Color.Black, 1)

                                Dim gi_long_bar_COB As Int16

                                Dim gs_cod_bar_COB As String = tomate
                                Dim gs_cuantas_barras_COB As Int16

                                Dim gd_grueso_barra_COB As Int16
                                Dim gd_grueso_espacio_COB As Int16


                                gs_cuantas_barras_COB = Len(gs_cod_bar_COB)

                                For gd_grueso_barra_COB = 1 To gs_cuantas_barras_COB
                                    gi_long_bar_COB = Val(Mid(gs_cod_bar_COB, gd_grueso_barra_COB, 1))

                                    For gd_grueso_espacio_COB = 1 To gi_long_bar_COB
                                        If (gd_grueso_barra_COB Mod 2 = 0) Then
                                            e.Graphics.DrawLine(grueso_linea_blanca, gd_pos_x_bar, topi_ini, gd_pos_x_bar, topi_ini + gi_alto)
                                        Else
                                            e.Graphics.DrawLine(grueso_linea_negra, gd_pos_x_bar, topi_ini, gd_pos_x_bar, topi_ini + gi_alto)
                                        End If
                                        gd_pos_x_bar += gs_paso
                                    Next gd_grueso_espacio_COB

                                Next gd_grueso_barra_COB
                                grueso_linea_blanca.Dispose()
                                grueso_linea_negra.Dispose()

                                k_alic += Int(seo_entr_eti.Text)

                                e.Graphics.DrawString(pPos_dataReader("codigo_de_barras"), obc_codigo_fuente, Drawing.Brushes.Black, k_elic, k_alic - 10)
                            End If

                        Catch


                        End Try

                        k_alic += 31
                        Exit Select

                    Case 5

                        ' Fifth and last column at 660 + m_izq. g_i_run is reset to 1 here instead
                        ' of being incremented, so the sixth row lands in column 1 below that
                        ' column's first label.
                        g_i_run = 1
                        e.Graphics.DrawString(Mid(pPos_dataReader("descripcion"), 1, 30), k_font65, Brushes.Black, k_elick, k_alick)
                        e.Graphics.DrawString(pPos_dataReader("pc1") & " " & Form1.simbolo_moneda.Text, obc_codigo_de_barras_fuente, Drawing.Brushes.Black, k_elick + 10, k_alick + 55)
                        k_alick += 10

                        Try

                            If Len(pPos_dataReader("codigo_de_barras")) > 13 Then
                                k_alick += Int(seo_entr_eti.Text)
                            ElseIf Len(pPos_dataReader("codigo_de_barras")) = 13 Then
                                CreateEan13(pPos_dataReader("codigo_de_barras"))

                                Me.ean13.Scale = Convert.ToSingle(Convert.ToDecimal("1"))
                                Me.ean13.DrawEan13Barcode_estrecho(e.Graphics, New Point(k_elick, k_alick))

                                k_alick += Int(seo_entr_eti.Text)
                            Else


                                Dim barcode_bcg5 As New BarCode128
                                Dim tipo_codigo_128 As BarCode128.eTipoDeCódigo128

                                barcode_bcg5.GenerarBarrasImpresora(pPos_dataReader("codigo_de_barras"), tipo_codigo_128, -1, 2, 10, 250, False, "System", 4)

                                Dim gi_alto As Integer = 32
                                Dim gs_paso As Object = 1

                                Dim topi_ini As Integer = k_alick
                                Dim pos_ini_y As Single = k_elick

                                Dim gd_pos_x_bar As Single = pos_ini_y

                                Dim grueso_linea_blanca As New System.Drawing.Pen(Color.White, 1)
                                Dim grueso_linea_negra As New System.Drawing.Pen(Color.Black, 1)

                                Dim gi_long_bar_COB As Int16

                                Dim gs_cod_bar_COB As String = tomate
                                Dim gs_cuantas_barras_COB As Int16

                                Dim gd_grueso_barra_COB As Int16
                                Dim gd_grueso_espacio_COB As Int16


                                gs_cuantas_barras_COB = Len(gs_cod_bar_COB)

                                For gd_grueso_barra_COB = 1 To gs_cuantas_barras_COB
                                    gi_long_bar_COB = Val(Mid(gs_cod_bar_COB, gd_grueso_barra_COB, 1))

                                    For gd_grueso_espacio_COB = 1 To gi_long_bar_COB
                                        If (gd_grueso_barra_COB Mod 2 = 0) Then
                                            e.Graphics.DrawLine(grueso_linea_blanca, gd_pos_x_bar, topi_ini, gd_pos_x_bar, topi_ini + gi_alto)
                                        Else
                                            e.Graphics.DrawLine(grueso_linea_negra, gd_pos_x_bar, topi_ini, gd_pos_x_bar, topi_ini + gi_alto)
                                        End If
                                        gd_pos_x_bar += gs_paso
                                    Next gd_grueso_espacio_COB

                                Next gd_grueso_barra_COB
                                grueso_linea_blanca.Dispose()
                                grueso_linea_negra.Dispose()

                                k_alick += Int(seo_entr_eti.Text)

                                e.Graphics.DrawString(pPos_dataReader("codigo_de_barras"), obc_codigo_fuente, Drawing.Brushes.Black, k_elick, k_alick - 10)


                            End If
                        Catch


                        End Try

                        ' After this, the next row goes back to column 1, whose y counter already
                        ' includes every earlier column-1 label.
                        k_alick += 31
                        Exit Select

                End Select

            End While
            Finally
            ' Runs even when drawing throws, so the reader and then the shared connection are
            ' closed after every id, before the next pass opens them again.
            pPos_dataReader.Close()
            Form1.dbCon.Close()
            End Try
            ' id_valor is not local, so moving it forward here is what makes the next page start
            ' with the next id.
            id_valor += 1
            superi += 1
            ' The page ends after the 65th id (superi reaches 65), which fills five columns by 13
            ' rows when each id yields exactly one row.
            If superi > 64 Then
                Exit Do

            End If
        Loop

        Try

            ' Uses the same end test as the loop, applied to the id where the loop stopped; if
            ' valor has run out or reading it throws, HasMorePages is False and printing ends.
            If valor(id_valor) = Nothing Then
                e.HasMorePages = False

            Else
                e.HasMorePages = True
            End If
        Catch
            e.HasMorePages = False


        End Try

        ' Fonts are disposed once per page; the Brushes used come from the shared Brushes class
        ' and are not disposed.
        obc_codigo_fuente.Dispose()
        obc_pc1_fuente.Dispose()
        k_font65.Dispose()
        obc_codigo_de_barras_fuente.Dispose()

    End Sub


End Class
