' Prints price labels for a list of article ids, 56 to a page in four columns. For each slot the
' page handler takes the id in the valor array at the shared index id_valor, loads that article
' from the ARTICULOS table, and draws its description, its price and a barcode. Codes shorter than
' 13 characters are drawn line by line as Code 128, codes of exactly 13 characters go through the
' ean13 object as EAN-13, and longer codes get no barcode. id_valor lives on the form and is not
' reset here, so each later page call resumes at the first id not yet printed, and HasMorePages
' tells the print system whether another call is needed.
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports System.Drawing.Bitmap
Imports System.Drawing.Graphics
Imports System.Management


Partial Public Class etiquetas
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles one page. It runs at most 56 label slots; each slot opens the shared connection,
    ''' queries one id and closes the connection again. It then looks at the next entry in valor to
    ''' decide whether another page follows. A database error cancels the whole job through
    ''' e.Cancel.
    ''' </summary>
    Private Sub prt_PrintPage56(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)

        Dim topM As Single = e.MarginBounds.Top
        Dim leftM As Single = e.MarginBounds.Left

        'definimos las fuentes a utilizar en la impresion del recibo
        'SI SE TIENE QUE DESCATIVAR CUALQUIER LINEA DE LA PLANTILLA, SE PONE UNA COMILLA PREVIA Y DEJAN DE SERR LEIDAS POR EL DESARROLLO AUTOMATICAMENTE
        Dim f1 As New Font("Arial", 6, FontStyle.Regular) 'datos del cliente
        Dim f2 As New Font("Arial", 9, FontStyle.Bold) 'descripcion de la tienda
        Dim fn_art As New Font("Arial", 6, FontStyle.Bold) 'L= producto
        Dim grande As New Font("Arial", 16, FontStyle.Bold) 'L= producto

        ' Each column has its own x origin, 210 units from the next, shifted by the left margin
        ' typed in m_izq. All four y cursors start at the same top margin from M_sup. With m_izq
        ' at 5 the columns begin at x 15, 225, 435 and 645. The text box values are converted with
        ' Int on every page, so a non-numeric entry raises an error here.
        Dim posx_art As Integer = 10 + Int(m_izq.Text)
        Dim posy_art As Integer = 10 + Int(M_sup.Text)
        Dim posx_art2 As Integer = 220 + Int(m_izq.Text)
        Dim posy_art2 As Integer = 10 + Int(M_sup.Text)
        Dim posx_art3 As Integer = 430 + Int(m_izq.Text)
        Dim posy_art3 As Integer = 10 + Int(M_sup.Text)
        Dim posx_art4 As Integer = 640 + Int(m_izq.Text)
        Dim posy_art4 As Integer = 10 + Int(M_sup.Text)


        ' Manda a imprimir los recibos
        Dim X As Integer = 1
        ' X picks the column for the next row read (1 to 4, then back to 1), and alt counts the
        ' slots used on this page.
        Dim alt As Integer = 0

        ' The body runs for alt 0 through 55, so a page holds 56 slots. It ends early when valor
        ' has an empty entry, or when id_valor runs past the array, because the index error is
        ' caught and treated as the end of the list.
        Do
            Try
                'Verificamos si el primer recibo tiene algo
                'si no tiene nada, la variable se sale del bucle y finalizamos la impresion
                If valor(id_valor) = vbNullString Then Exit Do
            Catch
                Exit Do
            End Try
            ''''''''''''''''

            'PRIMERA COLUMNA 
            If Form1.dbCon IsNot Nothing Then
                ' Closing first lets Open succeed whatever state the shared Form1.dbCon was left
                ' in, since opening a connection that is already open throws.
                Form1.dbCon.Close()
            End If
            Dim okk As Boolean
            Try
                Form1.dbCon.Open()
            Catch mye As MySqlException
                MsgBox(mye.Message.ToString())
                Form1.gestion_de_error(mye.Message.ToString())
                okk = False
                ' A connection failure shows the message, logs it through Form1.gestion_de_error
                ' and cancels the print job. Leaving the loop still runs the HasMorePages check
                ' and the font disposal below.
                e.Cancel = True
                Exit Do
            End Try
            Dim articulos As String = "ARTICULOS"

            Dim read_ead As IDataReader
            Dim com_ead As MySqlCommand
            Dim com_act As MySqlCommand

            com_ead = New MySqlCommand

            com_act = New MySqlCommand

            com_ead.Connection = Form1.dbCon
            ' The table name comes from a fixed local string, while the id is passed as the @id
            ' parameter taken from the current valor entry.
            com_ead.CommandText = "SELECT * FROM " & articulos & " where id = @id;"
            com_ead.Parameters.AddWithValue("@id", valor(id_valor))
            com_ead.CommandType = CommandType.Text
            Try
                read_ead = com_ead.ExecuteReader
            Catch mye As MySqlException
                MsgBox(mye.Message.ToString())
                Form1.gestion_de_error(mye.Message.ToString())
                Form1.dbCon.Close()
                e.Cancel = True
                Exit Do
            End Try


            ' The Finally closes the reader and the connection after each id, even if drawing
            ' fails, so the next slot always starts from a closed connection.
            Try
            While read_ead.Read

                ' Every row read advances X, so consecutive labels fill a row from left to right
                ' and then wrap to the next row, and each column keeps its own y cursor. If a
                ' query returns no rows, X stays where it is, but the slot still counts toward the
                ' 56.
                Select Case X

                    Case 1

                        X = X + 1
                        ' Mid keeps only the first 30 characters of the description, which is
                        ' drawn at the label's top-left in the small bold font.
                        e.Graphics.DrawString(Mid(read_ead.Item("descripcion"), 1, 30), fn_art, Brushes.Black, posx_art, posy_art)

                        ' The price pc1 is followed by the currency symbol from Form1. It is drawn
                        ' 50 units below the label top and 10 to the right, which puts it under
                        ' the 32-unit Code 128 bars that start 10 units down.
                        e.Graphics.DrawString(read_ead.Item("pc1") & " " & Form1.simbolo_moneda.Text, grande, Brushes.Black, posx_art + 10, posy_art + 50)

                        ' From here the cursor moves by 10, then by seo_entr_eti, then by 30, so
                        ' each label takes 40 plus seo_entr_eti units of height. With seo_entr_eti
                        ' at 35, one row is 75 units, and 14 rows fill the 56 slots.
                        posy_art = posy_art + 10
                        Try
                            ' Codes longer than 13 characters get no barcode, only the same
                            ' vertical step, so rows stay aligned across the columns.
                            If Len(read_ead.Item("codigo_de_barras")) > 13 Then
                                posy_art = posy_art + Int(seo_entr_eti.Text)
                            Else
                                ' Codes shorter than 13 characters are drawn as Code 128 subset A;
                                ' a code of exactly 13 characters goes to the EAN-13 branch.
                                If Len(read_ead.Item("codigo_de_barras")) <> 13 Then
                                    Dim oB As New BarCode128
                                    oB.GenerarBarrasImpresora(read_ead.Item("codigo_de_barras"), BarCode128.eTipoDeCódigo128.CódigoDe128A, -1.0F, 2.0F, 10, 250.0F, False, "System", 4)

                                    ' The bars are 32 units tall, and matriz is the one-unit step
                                    ' added to x after each line.
                                    Dim mar_sup_lin As Integer = 32
                                    Dim ini_posy As Integer
                                    Dim matriz As Object = 1
                                    ini_posy = posy_art
                                    Dim ini_posx As Single = posx_art
                                    Dim pos_act_x As Single = ini_posx
                                    Dim lienzo As Pen = New Pen(Color.White, 1)
                                    Dim pincel As Pen = New Pen(Color.Black, 1)
                                    Dim pos_act As Short
                                    Dim cont As Short
                                    ' Each character of tomate is read as a digit that gives how
                                    ' many one-unit lines to draw. Odd positions are drawn in
                                    ' black as bars and even positions in white as spaces. For
                                    ' example, a run "2131" draws 2 black lines, 1 white, 3 black
                                    ' and 1 white, moving x by 7 units in all.
                                    For cont = 1 To Len(tomate)
                                        pos_act = Val(Mid(tomate, cont, 1))
                                        Dim i2 As Short
                                        For i2 = 1 To pos_act
                                            If cont Mod 2 = 0 Then
                                                e.Graphics.DrawLine(lienzo, pos_act_x, ini_posy, pos_act_x, ini_posy + mar_sup_lin)
                                            Else
                                                e.Graphics.DrawLine(pincel, pos_act_x, ini_posy, pos_act_x, ini_posy + mar_sup_lin)
                                            End If
                                            pos_act_x = pos_act_x + matriz
                                        Next
                                    Next
                                    ' The pens are created for each label and released here,
                                    ' before the cursor moves on.
                                    lienzo.Dispose()
                                    pincel.Dispose()
                                    ' After the step by seo_entr_eti, the readable code is printed
                                    ' 10 units above the new cursor, which is below the bars only
                                    ' when seo_entr_eti is over 42. Example: with M_sup at 0 the
                                    ' bars span y 20 to 52; with seo_entr_eti at 45 the cursor
                                    ' becomes 65 and the text is drawn at 55.
                                    posy_art = posy_art + Int(seo_entr_eti.Text)
                                    e.Graphics.DrawString(read_ead.Item("codigo_de_barras"), f1, Brushes.Black, posx_art, posy_art - 10)
                                Else
                                    ' CreateEan13 prepares Me.ean13 from the code. It is then
                                    ' drawn at scale 1 with its top-left at the column's current
                                    ' point, and the cursor moves by the same seo_entr_eti as in
                                    ' the other branches.
                                    CreateEan13(read_ead.Item("codigo_de_barras"))
                                    Me.ean13.Scale = Convert.ToDecimal("1")
                                    Me.ean13.DrawEan13Barcode_estrecho(e.Graphics, New Point(posx_art, posy_art))
                                    posy_art = posy_art + Int(seo_entr_eti.Text)
                                End If
                            End If
                        Catch
                        End Try
                        ' The empty Catch above swallows any error while the barcode is drawn. The
                        ' label keeps its text and price, and this final 30 still applies, though
                        ' the cursor may have missed the seo_entr_eti step.
                        posy_art = posy_art + 30


                    ' Columns 2 and 3 repeat the first column's drawing with their own x and y
                    ' cursors.
                    Case 2
                        X = X + 1
                        e.Graphics.DrawString(Mid(read_ead.Item("descripcion"), 1, 30), fn_art, Brushes.Black, posx_art2, posy_art2)

                        e.Graphics.DrawString(read_ead.Item("pc1") & " " & Form1.simbolo_moneda.Text, grande, Brushes.Black, posx_art2 + 10, posy_art2 + 50)

                        posy_art2 = posy_art2 + 10
                        Try
                            If Len(read_ead.Item("codigo_de_barras")) > 13 Then
                                posy_art2 = posy_art2 + Int(seo_entr_eti.Text)
                            Else
                                If Len(read_ead.Item("codigo_de_barras")) <> 13 Then
                                    Dim oB As New BarCode128
                                    oB.GenerarBarrasImpresora(read_ead.Item("codigo_de_barras"), BarCode128.eTipoDeCódigo128.CódigoDe128A, -1.0F, 2.0F, 10, 250.0F, False, "System", 4)

                                    Dim mar_sup_lin As Integer = 32
                                    Dim ini_posy As Integer
                                    Dim matriz As Object = 1
                                    ini_posy = posy_art2
                                    Dim ini_posx As Single = posx_art2
                                    Dim pos_act_x As Single = ini_posx
                                    Dim lienzo As Pen = New Pen(Color.White, 1)
                                    Dim pincel As Pen = New Pen(Color.Black, 1)
                                    Dim pos_act As Short
                                    Dim cont As Short
                                    For cont = 1 To Len(tomate)
                                        pos_act = Val(Mid(tomate, cont, 1))
                                        Dim i2 As Short
                                        For i2 = 1 To pos_act
                                            If cont Mod 2 = 0 Then
                                                e.Graphics.DrawLine(lienzo, pos_act_x, ini_posy, pos_act_x, ini_posy + mar_sup_lin)
                                            Else
                                                e.Graphics.DrawLine(pincel, pos_act_x, ini_posy, pos_act_x, ini_posy + mar_sup_lin)
                                            End If
                                            pos_act_x = pos_act_x + matriz
                                        Next
                                    Next
                                    lienzo.Dispose()
                                    pincel.Dispose()
                                    posy_art2 = posy_art2 + Int(seo_entr_eti.Text)
                                    e.Graphics.DrawString(read_ead.Item("codigo_de_barras"), f1, Brushes.Black, posx_art2, posy_art2 - 10)
                                Else
                                    CreateEan13(read_ead.Item("codigo_de_barras"))
                                    Me.ean13.Scale = Convert.ToDecimal("1")
                                    Me.ean13.DrawEan13Barcode_estrecho(e.Graphics, New Point(posx_art2, posy_art2))
                                    posy_art2 = posy_art2 + Int(seo_entr_eti.Text)
                                End If
                            End If
                        Catch
                        End Try
                        posy_art2 = posy_art2 + 30

                    Case 3
                        X = X + 1
                        e.Graphics.DrawString(Mid(read_ead.Item("descripcion"), 1, 30), fn_art, Brushes.Black, posx_art3, posy_art3)

                        e.Graphics.DrawString(read_ead.Item("pc1") & " " & Form1.simbolo_moneda.Text, grande, Brushes.Black, posx_art3 + 10, posy_art3 + 50)

                        posy_art3 = posy_art3 + 10
                        Try
                            If Len(read_ead.Item("codigo_de_barras")) > 13 Then
                                posy_art3 = posy_art3 + Int(seo_entr_eti.Text)
                            Else
                                If Len(read_ead.Item("codigo_de_barras")) <> 13 Then
                                    Dim oB As New BarCode128
                                    oB.GenerarBarrasImpresora(read_ead.Item("codigo_de_barras"), BarCode128.eTipoDeCódigo128.CódigoDe128A, -1.0F, 2.0F, 10, 250.0F, False, "System", 4)

                                    Dim mar_sup_lin As Integer = 32
                                    Dim ini_posy As Integer
                                    Dim matriz As Object = 1
                                    ini_posy = posy_art3
                                    Dim ini_posx As Single = posx_art3
                                    Dim pos_act_x As Single = ini_posx
                                    Dim lienzo As Pen = New Pen(Color.White, 1)
                                    Dim pincel As Pen = New Pen(Color.Black, 1)
                                    Dim pos_act As Short
                                    Dim cont As Short
                                    For cont = 1 To Len(tomate)
                                        pos_act = Val(Mid(tomate, cont, 1))
                                        Dim i2 As Short
                                        For i2 = 1 To pos_act
                                            If cont Mod 2 = 0 Then
                                                e.Graphics.DrawLine(lienzo, pos_act_x, ini_posy, pos_act_x, ini_posy + mar_sup_lin)
                                            Else
                                                e.Graphics.DrawLine(pincel, pos_act_x, ini_posy, pos_act_x, ini_posy + mar_sup_lin)
                                            End If
                                            pos_act_x = pos_act_x + matriz
                                        Next
                                    Next
                                    lienzo.Dispose()
                                    pincel.Dispose()
                                    posy_art3 = posy_art3 + Int(seo_entr_eti.Text)
                                    e.Graphics.DrawString(read_ead.Item("codigo_de_barras"), f1, Brushes.Black, posx_art3, posy_art3 - 10)
                                Else
                                    CreateEan13(read_ead.Item("codigo_de_barras"))
                                    Me.ean13.Scale = Convert.ToDecimal("1")
                                    Me.ean13.DrawEan13Barcode_estrecho(e.Graphics, New Point(posx_art3, posy_art3))
                                    posy_art3 = posy_art3 + Int(seo_entr_eti.Text)
                                End If
                            End If
                        Catch
                        End Try
                        posy_art3 = posy_art3 + 30

                    Case 4
                        ' The fourth column sets X back to 1, so the next row read starts again in
                        ' the first column.
                        X = 1
                        e.Graphics.DrawString(Mid(read_ead.Item("descripcion"), 1, 30), fn_art, Brushes.Black, posx_art4, posy_art4)
                        e.Graphics.DrawString(read_ead.Item("pc1") & " " & Form1.simbolo_moneda.Text, grande, Brushes.Black, posx_art4 + 10, posy_art4 + 50)

                        posy_art4 = posy_art4 + 10

                        Try
                            If Len(read_ead.Item("codigo_de_barras")) > 13 Then
                                posy_art4 = posy_art4 + Int(seo_entr_eti.Text)
                            Else
                                If Len(read_ead.Item("codigo_de_barras")) <> 13 Then
                                    Dim oB As New BarCode128
                                    oB.GenerarBarrasImpresora(read_ead.Item("codigo_de_barras"), BarCode128.eTipoDeCódigo128.CódigoDe128A, -1.0F, 2.0F, 10, 250.0F, False, "System", 4)

                                    Dim mar_sup_lin As Integer = 32
                                    Dim ini_posy As Integer
                                    Dim matriz As Object = 1
                                    ini_posy = posy_art4
                                    Dim ini_posx As Single = posx_art4
                                    Dim pos_act_x As Single = ini_posx
                                    Dim lienzo As Pen = New Pen(Color.White, 1)
                                    Dim pincel As Pen = New Pen(Color.Black, 1)
                                    Dim pos_act As Short
                                    Dim cont As Short
                                    For cont = 1 To Len(tomate)
                                        pos_act = Val(Mid(tomate, cont, 1))
                                        Dim i2 As Short
                                        For i2 = 1 To pos_act
                                            If cont Mod 2 = 0 Then
                                                e.Graphics.DrawLine(lienzo, pos_act_x, ini_posy, pos_act_x, ini_posy + mar_sup_lin)
                                            Else
                                                e.Graphics.DrawLine(pincel, pos_act_x, ini_posy, pos_act_x, ini_posy + mar_sup_lin)
                                            End If
                                            pos_act_x = pos_act_x + matriz
                                        Next
                                    Next
                                    lienzo.Dispose()
                                    pincel.Dispose()
                                    posy_art4 = posy_art4 + Int(seo_entr_eti.Text)
                                    e.Graphics.DrawString(read_ead.Item("codigo_de_barras"), f1, Brushes.Black, posx_art4, posy_art4 - 10)
                                Else
                                    CreateEan13(read_ead.Item("codigo_de_barras"))
                                    Me.ean13.Scale = Convert.ToDecimal("1")
                                    Me.ean13.DrawEan13Barcode_estrecho(e.Graphics, New Point(posx_art4, posy_art4))
                                    posy_art4 = posy_art4 + Int(seo_entr_eti.Text)
                                End If
                            End If
                        Catch

                        End Try
                        posy_art4 = posy_art4 + 30

                End Select

            End While
            Finally
            read_ead.Close()


            Form1.dbCon.Close()
            End Try

            'Se añade 1 al id_valor, que utilizaremos para coger
            'el dato en el array "valor" que contiene los ids para imprimir
            id_valor = id_valor + 1

            ' Together with the id_valor step above, each slot uses exactly one entry of valor,
            ' whether or not its query found a row.
            alt = alt + 1
        Loop Until alt > 55

        ' Another page is requested only when the entry after the last one printed is not empty.
        ' An index past the end of valor is caught and ends the job.
        Try
            'Verificamos si el siguiente recibo tiene algo
            'si no tiene nada, la variable se sale del bucle y finalizamos la impresion
            If valor(id_valor) = vbNullString Then
                e.HasMorePages = False
            Else
                e.HasMorePages = True
            End If

        Catch 'Salimos si hay error
            e.HasMorePages = False
        End Try

        ' The fonts are created again on each page and released here, also after an early exit
        ' from the loop.
        f1.Dispose()
        f2.Dispose()
        fn_art.Dispose()
        grande.Dispose()

    End Sub

End Class
