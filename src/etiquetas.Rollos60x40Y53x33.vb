' Prints article labels one page per call, in two layouts, 60x40 and 53x33, which differ only in
' bar height and vertical offsets. Each handler takes the article id at valor(id_valor), opens
' Form1.dbCon and reads that row from ARTICULOS. It then draws the description, a barcode chosen
' by code length, and a price followed by Form1.simbolo_moneda. The shared counter id_valor
' advances once per printed page, and HasMorePages stays True while the next valor entry is set,
' so the print job walks valor until an entry is Nothing or the index runs past its end. Positions
' start from the m_izq and M_sup text boxes and move down by seo_entr_eti plus 15 for each row
' read.
Imports LANMETO.BarCode128
Imports MySql.Data.MySqlClient
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms

Partial Public Class etiquetas
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Handler for the 60x40 label layout, called once per page; it relies on id_valor pointing at
    ''' the next article to print.
    ''' </summary>
    Private Sub prt_PrintPage60x40(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim g_supe As Single = e.MarginBounds.Top
        Dim g_izq As Single = e.MarginBounds.Left

        Dim printFont As Font
        Dim y_asig As Int32

        printFont = New Font("Arial", 6, FontStyle.Regular)
        Dim normal8 As New Font("Arial", 9, FontStyle.Bold)
        Dim normal10 As New Font("Arial", 10, FontStyle.Bold)
        Dim normal14 As New Font("Arial", 16, FontStyle.Bold)
        Dim normal18 As New Font("ean-13", 24, FontStyle.Regular)

        ' m_izq supplies the horizontal origin and M_sup the vertical one: y_inic is passed as the
        ' x coordinate and x_inic as the y coordinate in every DrawString and DrawLine below.
        Dim y_inic As Integer = Int(m_izq.Text)
        Dim x_inic As Integer = Int(M_sup.Text)

        ' An entry equal to Nothing, or an index past the end of valor (which throws), skips the
        ' query; sali then re-evaluates the same entry and sets HasMorePages to False.
        Try
            If valor(id_valor) = Nothing Then
                GoTo sali
            End If
        Catch
            GoTo sali
        End Try

        ' The shared connection is closed before Open, because opening an ADO.NET connection that
        ' is already open throws.
        If Form1.dbCon Is Nothing = False Then
            Form1.dbCon.Close()
        End If


        Dim conectado As Boolean

        'ABRIMOS LA CONEXION A LA BASE DE DATOS PARA ACCEDER A LAS TABLAS
        Try
            ' If Open fails, control jumps to fin and skips sali; HasMorePages keeps its default
            ' False, so printing stops after this page.
            Form1.dbCon.Open()
        Catch myerror As MySqlException

            MsgBox(myerror.Message.ToString)

            Call Form1.gestion_de_error(myerror.Message.ToString)
            conectado = False
            GoTo fin

        End Try

        'ORDENACION DEL CURSOR DENTRO DE LA CONSULTA SQL
        Dim tabla As String = "ARTICULOS"
        Dim consulta1 As New MySqlCommand
        Dim consulta2 As New MySqlCommand

        consulta1.Connection = Form1.dbCon
        consulta1.CommandText = "SELECT * FROM " & tabla & " where id = @id;"
        ' The id is sent as a parameter; only the fixed table name is concatenated into the SQL
        ' text.
        consulta1.Parameters.AddWithValue("@id", valor(id_valor))

        consulta1.CommandType = CommandType.Text

        Dim donde As IDataReader

        Try
            donde = consulta1.ExecuteReader()
        Catch myerror As MySqlException

            MsgBox(myerror.Message.ToString)

            Call Form1.gestion_de_error(myerror.Message.ToString)
            Form1.dbCon.Close()
            GoTo fin
        End Try

        Try
        ' Each row returned for the id is drawn, and each is placed further down the page by the
        ' step at the end of the loop.
        Do While donde.Read()
            e.Graphics.DrawString(Mid(CStr(donde.Item("descripcion")), 1, 30), normal10, Brushes.Black, y_inic, x_inic)

            ' Barcode choice by length: more than 13 characters draws no barcode and instead moves
            ' the vertical position down one seo_entr_eti step before the price is drawn. Exactly
            ' 13 uses the EAN-13 drawer, and anything shorter is drawn as Code 128 bars.
            If Len(donde.Item("codigo_de_barras")) > 13 Then
                x_inic = x_inic + Int(seo_entr_eti.Text)
            Else
                If Len(donde.Item("codigo_de_barras")) <> 13 Then

                    Dim BarCode128 As New BarCode128

                    'Como hemos añadido una referencia a BarCode128, es posible calcular los dígitos de Modulo 43
                    BarCode128.GenerarBarrasImpresora(CStr(donde.Item("codigo_de_barras")))
                    'y al archivo se imprime el Codigo de Barras deseado.


                    Dim y_code As Integer = 32
                    Dim ancho_barra As Object = 1
                    ' Bars start 30 units right of the horizontal origin (pos_barr_y) and run 32
                    ' units down, starting 35 below the description's top (barra_ini).
                    Dim barra_ini As Int32 = x_inic + 35

                    Dim pos_barr_y As Single = y_inic + 30
                    Dim contad As Int16
                    Dim numer_length As Int16


                    Dim pincel_blanco As New System.Drawing.Pen(Color.White, 1)
                    Dim pincel_negro As New System.Drawing.Pen(Color.Black, 1)

                    ' tomate is read as a string of digits that give alternating bar and space
                    ' widths. Odd positions draw black lines and even positions white, each digit
                    ' giving how many 1-unit-wide lines to draw. For "2113" that is two black
                    ' lines, one white, one black, then three white, with pos_barr_y advancing by
                    ' 1 each time.
                    For contad = 1 To Len(tomate)
                        For numer_length = 1 To Val(Mid(tomate, contad, 1))
                            If contad Mod 2 = 0 Then
                                e.Graphics.DrawLine(pincel_blanco, pos_barr_y, barra_ini, pos_barr_y, barra_ini + y_code)
                            Else
                                e.Graphics.DrawLine(pincel_negro, pos_barr_y, barra_ini, pos_barr_y, barra_ini + y_code)
                            End If
                            pos_barr_y = pos_barr_y + ancho_barra
                        Next
                    Next
                    ' The human-readable code goes 70 units below the description in the 6-point
                    ' font, beneath bars that end at offset 67.
                    e.Graphics.DrawString(CStr(donde.Item("codigo_de_barras")), printFont, Brushes.Black, y_inic + 35, x_inic + 70)
                    pincel_blanco.Dispose()
                    pincel_negro.Dispose()
                Else
                    ' A 13-character code is drawn by the ean13 object at scale 1, at the point 45
                    ' right and 20 down from the label origin.
                    CreateEan13(CStr(donde.Item("codigo_de_barras")))
                    ean13.Scale = 1
                    ean13.DrawEan13Barcode(e.Graphics, New Point(y_inic + 45, x_inic + 20))
                End If
            End If
            Dim pc_precio As String
            Try
                ' Any failure reading valor_P_o, such as an index past its end or a value CDbl
                ' cannot convert, falls back to the article's pc1 column.
                If valor_P_o(id_valor) <> Nothing Then

                    ' The rounded Double is converted to text with the current culture; a "." is
                    ' turned into the "," that is recognised below as the decimal separator.
                    pc_precio = Math.Round(CDbl(valor_P_o(id_valor)), 2)
                Else
                    pc_precio = Math.Round(CDbl(donde.Item("pc1")), 2)
                End If
            Catch
                pc_precio = Math.Round(CDbl(donde.Item("pc1")), 2)
            End Try
            ' After this, any decimal part follows a comma; for example, 12.5 becomes "12,5".
            pc_precio = Replace(pc_precio, ".", ",")

            Dim y_pre As Int32 = 0
            Dim aver1 As String = ""
            Dim long_pre As Integer = 0
            Dim cont_dec As Integer = 0
            Dim deci1 As Boolean = False
            Dim centimos As String = ""

            long_pre = Len(pc_precio)

            ' From the first comma onward, every non-blank character is counted, the comma
            ' included, so cont_dec is one more than the number of decimals: "12,5" gives 2,
            ' "12,56" gives 3, and "12" gives 0.
            For y_pre = 1 To long_pre
                aver1 = Mid(pc_precio, y_pre, 1)


                If aver1 = "," Or deci1 = True Then

                    If aver1 <> "" And aver1 <> " " Then
                        cont_dec = cont_dec + 1
                        deci1 = True
                        centimos = centimos & aver1


                    End If
                End If

            Next

            ' Pads to two decimals: "12,5" gets "0" and reads "12,50", "12" gets ",00" and reads
            ' "12,00", and a count of 3 is left unchanged. A lone trailing comma (count 1) gets
            ' "00".
            If cont_dec = 2 Then
                pc_precio = pc_precio & "0"
            End If
            If cont_dec = 1 Then
                pc_precio = pc_precio & "00"
            End If
            If cont_dec = 0 Then
                pc_precio = pc_precio & ",00"
            End If


            Dim izq_pre As Int32

            ' The price moves 2 units left per extra character, from 78 for 4 characters ("1,00")
            ' to 70 for 8 ("1234,00"). Lengths outside 4–8 leave izq_pre at 0. The position is
            ' measured from the left margin, as the description and barcode are.
            If Len(pc_precio) = 4 Then
                izq_pre = 78
            End If
            If Len(pc_precio) = 5 Then
                izq_pre = 76
            End If
            If Len(pc_precio) = 6 Then
                izq_pre = 74
            End If
            If Len(pc_precio) = 7 Then
                izq_pre = 72
            End If
            If Len(pc_precio) = 8 Then
                izq_pre = 70
            End If

            ' The price and currency symbol are drawn 90 units below the label top in the 16-point
            ' bold font.
            e.Graphics.DrawString(pc_precio & " " & Form1.simbolo_moneda.Text, normal14, Brushes.Black, y_inic + izq_pre, x_inic + 90)

            ' Each row moves the next one down by the label spacing from seo_entr_eti plus a fixed
            ' 15 units.
            x_inic = x_inic + Int(seo_entr_eti.Text)
            x_inic = x_inic + 15
        Loop
        Finally
            ' The reader and the connection are closed whether drawing finishes or throws, so the
            ' next page's Open starts from a closed connection.
            donde.Close()

            Form1.dbCon.Close()
        End Try

        ' Moves to the next article; sali then checks that entry to decide whether another page
        ' follows.
        id_valor = id_valor + 1

sali:

        Try
            ' HasMorePages is True only while the next valor entry is not Nothing; running past
            ' the end of valor throws and is caught as False.
            If valor(id_valor) = Nothing Then

                e.HasMorePages = False

            Else
                e.HasMorePages = True
            End If
        Catch
            e.HasMorePages = False
        End Try
fin:
        ' Reached by the normal path and by both database-error jumps, so the fonts created above
        ' are disposed on each of them.
        printFont.Dispose()
        normal8.Dispose()
        normal10.Dispose()
        normal14.Dispose()
        normal18.Dispose()
    End Sub

    ''' <summary>
    ''' Handler for the 53x33 layout. It follows the same flow as prt_PrintPage60x40, with a Code
    ''' 128 bar height of 30 and smaller vertical offsets for the bars (20), the caption (65), the
    ''' EAN-13 code (15) and the price (80).
    ''' </summary>
    Private Sub prt_PrintPage53x33(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim g_supe As Single = e.MarginBounds.Top
        Dim g_izq As Single = e.MarginBounds.Left

        Dim printFont As Font
        Dim y_asig As Int32

        printFont = New Font("Arial", 6, FontStyle.Regular)
        Dim normal8 As New Font("Arial", 9, FontStyle.Bold)
        Dim normal10 As New Font("Arial", 10, FontStyle.Bold)
        Dim normal14 As New Font("Arial", 16, FontStyle.Bold)
        Dim normal18 As New Font("ean-13", 24, FontStyle.Regular)

        Dim y_inic As Integer = Int(m_izq.Text)
        Dim x_inic As Integer = Int(M_sup.Text)

        ' A missing or out-of-range valor entry goes straight to sali, which stops the job.
        Try
            If valor(id_valor) = Nothing Then
                GoTo sali
            End If
        Catch
            GoTo sali
        End Try

        If Form1.dbCon Is Nothing = False Then
            Form1.dbCon.Close()
        End If


        Dim conectado As Boolean

        'ABRIMOS LA CONEXION A LA BASE DE DATOS PARA ACCEDER A LAS TABLAS
        Try
            ' A failed Open jumps to fin with HasMorePages left False.
            Form1.dbCon.Open()
        Catch myerror As MySqlException

            MsgBox(myerror.Message.ToString)

            Call Form1.gestion_de_error(myerror.Message.ToString)
            conectado = False
            GoTo fin

        End Try

        'ORDENACION DEL CURSOR DENTRO DE LA CONSULTA SQL
        Dim tabla As String = "ARTICULOS"
        Dim consulta1 As New MySqlCommand
        Dim consulta2 As New MySqlCommand

        consulta1.Connection = Form1.dbCon
        consulta1.CommandText = "SELECT * FROM " & tabla & " where id = @id;"
        consulta1.Parameters.AddWithValue("@id", valor(id_valor))

        consulta1.CommandType = CommandType.Text

        Dim donde As IDataReader

        Try
            donde = consulta1.ExecuteReader()
        Catch myerror As MySqlException

            MsgBox(myerror.Message.ToString)

            Call Form1.gestion_de_error(myerror.Message.ToString)
            Form1.dbCon.Close()
            GoTo fin
        End Try

        Try
        Do While donde.Read()
            e.Graphics.DrawString(Mid(CStr(donde.Item("descripcion")), 1, 30), normal10, Brushes.Black, y_inic, x_inic)

            ' Codes over 13 characters get no barcode and push the price down one label spacing.
            If Len(donde.Item("codigo_de_barras")) > 13 Then
                x_inic = x_inic + Int(seo_entr_eti.Text)
            Else
                If Len(donde.Item("codigo_de_barras")) <> 13 Then

                    Dim BarCode128 As New BarCode128

                    'Como hemos añadido una referencia a BarCode128, es posible calcular los dígitos de Modulo 43
                    BarCode128.GenerarBarrasImpresora(CStr(donde.Item("codigo_de_barras")))
                    'y al archivo se imprime el Codigo de Barras deseado.


                    Dim y_code As Integer = 30
                    Dim ancho_barra As Object = 1
                    ' Bars here start 20 units below the description top and are 30 units tall,
                    ' ending at offset 50, above the caption at 65.
                    Dim barra_ini As Int32 = x_inic + 20

                    Dim pos_barr_y As Single = y_inic + 30
                    Dim contad As Int16
                    Dim numer_length As Int16


                    Dim pincel_blanco As New System.Drawing.Pen(Color.White, 1)
                    Dim pincel_negro As New System.Drawing.Pen(Color.Black, 1)

                    ' The same width-digit walk over tomate as in the 60x40 handler: odd digits
                    ' draw black lines and even digits white.
                    For contad = 1 To Len(tomate)
                        For numer_length = 1 To Val(Mid(tomate, contad, 1))
                            If contad Mod 2 = 0 Then
                                e.Graphics.DrawLine(pincel_blanco, pos_barr_y, barra_ini, pos_barr_y, barra_ini + y_code)
                            Else
                                e.Graphics.DrawLine(pincel_negro, pos_barr_y, barra_ini, pos_barr_y, barra_ini + y_code)
                            End If
                            pos_barr_y = pos_barr_y + ancho_barra
                        Next
                    Next
                    e.Graphics.DrawString(CStr(donde.Item("codigo_de_barras")), printFont, Brushes.Black, y_inic + 35, x_inic + 65)
                    pincel_blanco.Dispose()
                    pincel_negro.Dispose()
                Else
                    CreateEan13(CStr(donde.Item("codigo_de_barras")))
                    ean13.Scale = 1
                    ean13.DrawEan13Barcode(e.Graphics, New Point(y_inic + 45, x_inic + 15))
                End If
            End If
            Dim pc_precio As String
            Try
                If valor_P_o(id_valor) <> Nothing Then

                    ' The rounded Double becomes text in the current culture before the comma
                    ' replacement below, as in the 60x40 handler.
                    pc_precio = Math.Round(CDbl(valor_P_o(id_valor)), 2)
                Else
                    pc_precio = Math.Round(CDbl(donde.Item("pc1")), 2)
                End If
            Catch
                pc_precio = Math.Round(CDbl(donde.Item("pc1")), 2)
            End Try
            pc_precio = Replace(pc_precio, ".", ",")

            Dim y_pre As Int32 = 0
            Dim aver1 As String = ""
            Dim long_pre As Integer = 0
            Dim cont_dec As Integer = 0
            Dim deci1 As Boolean = False
            Dim centimos As String = ""

            long_pre = Len(pc_precio)

            ' cont_dec counts the comma plus each decimal digit, so it is 0, 2 or 3 for whole,
            ' one-decimal and two-decimal prices.
            For y_pre = 1 To long_pre
                aver1 = Mid(pc_precio, y_pre, 1)


                If aver1 = "," Or deci1 = True Then

                    If aver1 <> "" And aver1 <> " " Then
                        cont_dec = cont_dec + 1
                        deci1 = True
                        centimos = centimos & aver1


                    End If
                End If

            Next

            If cont_dec = 2 Then
                pc_precio = pc_precio & "0"
            End If
            If cont_dec = 1 Then
                pc_precio = pc_precio & "00"
            End If
            If cont_dec = 0 Then
                pc_precio = pc_precio & ",00"
            End If


            Dim izq_pre As Int32

            ' The same left offsets by price length as the 60x40 layout: 78 for four characters
            ' down to 70 for eight.
            If Len(pc_precio) = 4 Then
                izq_pre = 78
            End If
            If Len(pc_precio) = 5 Then
                izq_pre = 76
            End If
            If Len(pc_precio) = 6 Then
                izq_pre = 74
            End If
            If Len(pc_precio) = 7 Then
                izq_pre = 72
            End If
            If Len(pc_precio) = 8 Then
                izq_pre = 70
            End If

            ' The price sits 80 units below the label top here, 10 less than on the 60x40 label.
            e.Graphics.DrawString(pc_precio & " " & Form1.simbolo_moneda.Text, normal14, Brushes.Black, y_inic + izq_pre, x_inic + 80)

            x_inic = x_inic + Int(seo_entr_eti.Text)
            x_inic = x_inic + 15
        Loop
        Finally
            donde.Close()

            Form1.dbCon.Close()
        End Try

        ' id_valor is shared with the 60x40 handler, so either layout continues from the same
        ' position in valor.
        id_valor = id_valor + 1

sali:

        Try
            ' Reaching the end of valor throws here, and the exception is caught as the signal to
            ' stop.
            If valor(id_valor) = Nothing Then

                e.HasMorePages = False

            Else
                e.HasMorePages = True
            End If
        Catch
            e.HasMorePages = False
        End Try
fin:
        ' Runs after sali and after either database-error jump, releasing the five fonts created
        ' at the start.
        printFont.Dispose()
        normal8.Dispose()
        normal10.Dispose()
        normal14.Dispose()
        normal18.Dispose()
    End Sub
End Class
