' Prints a duplicate of a stored sales ticket onto one print page. It reads the header row from
' TICKETS and then the item rows from L_TICKETS, both matched on the number in ultitick.id_t. It
' draws everything at fixed page coordinates: header, column titles, one line per item, the total,
' a tax note, a "duplicate" banner and a footer. Every label switches on My.Settings.idioma ("1",
' "2", "3"; any other value prints the same as "1"), and My.Settings.impr_ticket_enri selects a
' narrower set of column positions. Both queries share Form1.dbCon, which is closed and reopened
' before each query.
Imports MySql.Data.MySqlClient
Imports System.Data
Imports System.Drawing.Imaging
Imports System.Drawing.Bitmap
Imports System.Drawing
Imports System.Drawing.Printing

Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The signature matches PrintPageEventHandler. The handler draws the whole ticket on the page
    ''' it is given and then sets HasMorePages to False, so a print job never goes past one page.
    ''' </summary>
    Public Sub prt_PrintPage_ult_tick(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim fuente As Font
        Dim fuente2 As Font
        Dim fuente_per As Font
        Dim espa_ini_lin As Single
        Dim x As Integer
        Dim A4 As Boolean = True
        Dim totalimpo As Double
        Dim v As Integer

        Dim y As Single = e.MarginBounds.Top
        Dim x_margen As Single = e.MarginBounds.Left
        Dim espa4 As Integer
        ' fuente4 (8 pt) is the body font, fuente_per (9 pt bold) is used for the ticket number,
        ' the total and the banner, and fuente2 (6 pt) is used for the footer. All three are
        ' disposed on both the early-exit path and the normal path.
        Dim fuente4 As Font = New Font("Arial", 8, FontStyle.Regular)
        fuente = fuente4
        espa_ini_lin = fuente.GetHeight(e.Graphics)

        fuente_per = New Font("Arial", 9, FontStyle.Bold)
        fuente2 = New Font("Arial", 6, FontStyle.Regular)
        ' This flag drops to False only when the header query throws. The check after the query
        ' then disposes the fonts and leaves without drawing anything.
        Dim comprobantedb As Boolean = True

        ' Conexion con la base de datos 
        If Not Form1.dbCon Is Nothing Then
            ' The shared connection is closed first so that Open starts from a closed state. If
            ' Open throws, Form1.Conexion is called instead to get a usable connection.
            Form1.dbCon.Close()
        End If
        Try

            Form1.dbCon.Open()
        Catch
            Form1.Conexion()
        End Try

        Dim sel1 As New MySqlCommand
        Dim myReader As IDataReader
        Dim total_pagar As String
        Try
            sel1.Connection = Form1.dbCon
            sel1.CommandText = "SELECT * FROM `TICKETS` WHERE `n_ticket`=@n_ticket;"
            ' The ticket number comes from the text of ultitick.id_t, and the same value selects
            ' the item lines further down.
            sel1.Parameters.AddWithValue("@n_ticket", ultitick.id_t.Text)
            sel1.CommandType = CommandType.Text
            myReader = sel1.ExecuteReader
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
            Form1.insertar_notificacion(" Error " & ex.Message.ToString)


            Form1.gestion_de_error(ex.Message.ToString)
            comprobantedb = False
        End Try
        ' The early exit happens before myReader is used, because a failed ExecuteReader leaves
        ' that variable unassigned.
        If Not comprobantedb Then
            fuente4.Dispose()
            fuente_per.Dispose()
            fuente2.Dispose()
            Exit Sub
        End If
        ' Each matching header row overwrites totalimpo and draws at the same literal coordinates.
        ' If no row matches, the header area stays blank and totalimpo stays 0 for the total line.
        Do While myReader.Read
            totalimpo = myReader("importe_total")
            total_pagar = myReader("n_ticket")
            fuente = fuente4
            espa_ini_lin = fuente.GetHeight(e.Graphics)

            ' For "1" and for any unlisted language, the label text is taken from
            ' opciones.txt_ticket rather than being hard-coded.
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString(opciones.txt_ticket.Text & " " & total_pagar, fuente_per, Brushes.Black, 10, 20)
                Case "2"
                    e.Graphics.DrawString("Numéro de billet:" & total_pagar, fuente_per, Brushes.Black, 10, 20)
                Case "3"
                    e.Graphics.DrawString("Ticket Number: " & total_pagar, fuente_per, Brushes.Black, 10, 20)
                Case Else
                    e.Graphics.DrawString(opciones.txt_ticket.Text & " " & total_pagar, fuente_per, Brushes.Black, 10, 20)
            End Select

            y = y + fuente_per.GetHeight(e.Graphics)
            y = y + espa_ini_lin


            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString(myReader("local") & " - TPV Nº " & myReader("TPV"), fuente, Brushes.Black, 10, 35)
                Case "2"
                    e.Graphics.DrawString(myReader("local") & " - POS " & myReader("TPV"), fuente, Brushes.Black, 10, 35)
                Case "3"
                    e.Graphics.DrawString(myReader("local") & "- POS No." & myReader("TPV"), fuente, Brushes.Black, 10, 35)
                Case Else
                    e.Graphics.DrawString(myReader("local") & " - TPV Nº " & myReader("TPV"), fuente, Brushes.Black, 10, 35)

            End Select


            y = y + espa_ini_lin
            ' Date and time are drawn exactly as the stored fecha and hora columns convert to
            ' text, joined by a space.
            e.Graphics.DrawString(myReader("fecha") & " " & myReader("hora"), fuente, Brushes.Black, 10, 50)
            y = y + espa_ini_lin
            ' Company name, NIF, address, city and phone come from this form's own controls, not
            ' from the ticket row. A reprint therefore shows the current company data.
            e.Graphics.DrawString(nempresa.Text, fuente, Brushes.Black, 10, 65)
            y = y + espa_ini_lin
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("NIF: " & nif.Text, fuente, Brushes.Black, 10, 80)
                Case "2"
                    e.Graphics.DrawString("Document d'identité: " & nif.Text, fuente, Brushes.Black, 10, 80)
                Case "3"
                    e.Graphics.DrawString("Idenfity Card: " & nif.Text, fuente, Brushes.Black, 10, 80)
                Case Else
                    e.Graphics.DrawString("NIF: " & nif.Text, fuente, Brushes.Black, 10, 80)
            End Select

            y = y + espa_ini_lin
            e.Graphics.DrawString(direccion.Text & " " & ciudad.Text, fuente, Brushes.Black, 10, 95)
            y = y + espa_ini_lin

            ' Each language compares the client column against its own placeholder word
            ' ("Ninguno", "Aucun", "None"). A match prints a cash-sale label instead of the client
            ' name.
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("Telefono: " & telefono.Text, fuente, Brushes.Black, 10, 110)
                    y = y + espa_ini_lin

                    e.Graphics.DrawString("Le atendio: " & myReader("vendedor"), fuente, Brushes.Black, 10, 125)
                    If myReader("cliente") = "Ninguno" Then
                        e.Graphics.DrawString("Cliente: Contado", fuente, Brushes.Black, 10, 140)
                    Else
                        e.Graphics.DrawString("Cliente: " & myReader("cliente"), fuente, Brushes.Black, 10, 140)

                    End If
                Case "2"
                    e.Graphics.DrawString("Téléphone: " & telefono.Text, fuente, Brushes.Black, 10, 110)
                    y = y + espa_ini_lin

                    e.Graphics.DrawString("Vendeur: " & myReader("vendedor"), fuente, Brushes.Black, 10, 125)

                    If myReader("cliente") = "Aucun" Then
                        e.Graphics.DrawString("Client: Cash", fuente, Brushes.Black, 10, 140)
                    Else
                        e.Graphics.DrawString("Client: " & myReader("cliente"), fuente, Brushes.Black, 10, 140)
                    End If
                Case "3"
                    e.Graphics.DrawString("Phone:" & telefono.Text, fuente, Brushes.Black, 10, 110)
                    y = y + espa_ini_lin
                    e.Graphics.DrawString("Vendor:" & myReader("vendedor"), fuente, Brushes.Black, 10, 125)

                    If myReader("Cliente") = "None" Then
                        e.Graphics.DrawString("Client: Cash", fuente, Brushes.Black, 10, 140)
                    Else
                        e.Graphics.DrawString("Client:" & myReader("cliente"), fuente, Brushes.Black, 10, 140)
                    End If
                Case Else
                    e.Graphics.DrawString("Telefono: " & telefono.Text, fuente, Brushes.Black, 10, 110)
                    y = y + espa_ini_lin
                    e.Graphics.DrawString("Le atendio: " & myReader("vendedor"), fuente, Brushes.Black, 10, 125)
                    If myReader("cliente") = "Ninguno" Then
                        e.Graphics.DrawString("Cliente: Contado", fuente, Brushes.Black, 10, 140)
                    Else
                        e.Graphics.DrawString("Cliente: " & myReader("cliente"), fuente, Brushes.Black, 10, 140)
                    End If
            End Select


        Loop
        ' The header reader and the connection are closed before the item query, which reopens the
        ' connection below.
        myReader.Close()
        myReader = Nothing
        Form1.dbCon.Close()
        y = y + espa_ini_lin

        ' Column titles sit at y = 165, and the separating rule is drawn at y = 185.
        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString("Articulo", fuente, Brushes.Black, 10, 165)
            Case "2"
                e.Graphics.DrawString("Produit", fuente, Brushes.Black, 10, 165)
            Case "3"
                e.Graphics.DrawString("Item", fuente, Brushes.Black, 10, 165)
            Case Else
                e.Graphics.DrawString("Articulo", fuente, Brushes.Black, 10, 165)
        End Select


        ' v is the vertical cursor for item rows. It starts at 190, and the enriched layout adds
        ' 15, so the first item lands at 205 there.
        v = 190
        Select Case My.Settings.idioma
            Case "1"
                ' The non-enriched layout puts quantity at x = 250 and amount at x = 330 with a
                ' rule from 5 to 160. The enriched layout uses x = 175 and x = 210 with a rule
                ' from 5 to 270.
                If My.Settings.impr_ticket_enri = False Then
                    e.Graphics.DrawString("Cant", fuente, Brushes.Black, 250, 165)
                    e.Graphics.DrawString("Importe", fuente, Brushes.Black, 330, 165)
                    e.Graphics.DrawLine(Pens.Black, 5, 185, 160, 185)
                ElseIf My.Settings.impr_ticket_enri = True Then
                    e.Graphics.DrawString("Cant", fuente, Brushes.Black, 175, 165)
                    e.Graphics.DrawString("Importe", fuente, Brushes.Black, 210, 165)
                    v = v + 15

                    e.Graphics.DrawLine(Pens.Black, 5, 185, 270, 185)
                End If

            Case "2"

                If My.Settings.impr_ticket_enri = False Then
                    e.Graphics.DrawString("Quantité", fuente, Brushes.Black, 250, 165)
                    e.Graphics.DrawString("Montant", fuente, Brushes.Black, 330, 165)
                    e.Graphics.DrawLine(Pens.Black, 5, 185, 160, 185)

                ElseIf My.Settings.impr_ticket_enri = True Then
                    e.Graphics.DrawString("Quantité", fuente, Brushes.Black, 175, 165)
                    e.Graphics.DrawString("Montant", fuente, Brushes.Black, 210, 165)
                    v = v + 15
                    e.Graphics.DrawLine(Pens.Black, 5, 185, 270, 185)
                End If

            Case "3"
                If My.Settings.impr_ticket_enri = False Then
                    e.Graphics.DrawString("Qty", fuente, Brushes.Black, 250, 165)
                    e.Graphics.DrawString("Amount", fuente, Brushes.Black, 330, 165)

                    e.Graphics.DrawLine(Pens.Black, 5, 185, 160, 185)
                ElseIf My.Settings.impr_ticket_enri = True Then
                    e.Graphics.DrawString("Qty", fuente, Brushes.Black, 175, 165)
                    e.Graphics.DrawString("Amount", fuente, Brushes.Black, 210, 165)
                    v = v + 15
                    e.Graphics.DrawLine(Pens.Black, 5, 185, 270, 185)

                End If
            Case Else
                If My.Settings.impr_ticket_enri = False Then
                    e.Graphics.DrawString("Cant", fuente, Brushes.Black, 250, 165)
                    e.Graphics.DrawString("Importe", fuente, Brushes.Black, 330, 165)
                    e.Graphics.DrawLine(Pens.Black, 5, 185, 160, 185)
                ElseIf My.Settings.impr_ticket_enri = True Then
                    e.Graphics.DrawString("Cant", fuente, Brushes.Black, 175, 165)
                    e.Graphics.DrawString("Importe", fuente, Brushes.Black, 210, 165)
                    v = v + 15
                    e.Graphics.DrawLine(Pens.Black, 5, 185, 270, 185)

                End If
        End Select


        ' "yyyy/MM/dd"

        Dim DateStringACC As String = Format(Now.Date, "yyyy/MM/dd")

        ' The connection is reset the same way as before the header query, and Form1.Conexion is
        ' the fallback when Open fails.
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Try

            Form1.dbCon.Open()
        Catch
            Form1.Conexion()
        End Try

        Try
        Catch ex As MySqlException
            MsgBox(ex.Message.ToString)
            Form1.insertar_notificacion(" Error " & ex.Message.ToString)


            Form1.gestion_de_error(ex.Message.ToString)
            comprobantedb = False
        End Try

        Dim cuentaArticulos As New MySqlCommand
        Dim cuentaArticulos2 As New MySqlCommand

        cuentaArticulos.Connection = Form1.dbCon
        ' ORDER BY id DESC prints the most recently inserted line first.
        cuentaArticulos.CommandText = "SELECT * FROM L_TICKETS where n_ticket = @n_ticket ORDER BY id DESC"
        cuentaArticulos.Parameters.AddWithValue("@n_ticket", ultitick.id_t.Text)
        cuentaArticulos.CommandType = CommandType.Text
        Dim myReader5APP As IDataReader
        Dim fecha_cadu As String
        ' If ExecuteReader throws, myReader5APP stays Nothing. The loop guard below then skips all
        ' items, and the total and footer still print.
        Try
            myReader5APP = cuentaArticulos.ExecuteReader
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
            Form1.insertar_notificacion(" Error " & ex.Message.ToString)

            Form1.gestion_de_error(ex.Message.ToString)
        End Try
        Do While myReader5APP IsNot Nothing AndAlso myReader5APP.Read
            ' An empty num_art gets the description prefixed with "-> ". Mid keeps only the first
            ' 14 characters, prefix included. For example, "-> Cafe con leche grande" is drawn as
            ' "-> Cafe con le".
            If myReader5APP("num_art") = "" Then
                e.Graphics.DrawString(Mid("-> " & myReader5APP("desc_art"), 1, 14), fuente, Brushes.Black, 10, v)
            Else
                e.Graphics.DrawString(Mid(myReader5APP("desc_art"), 1, 14), fuente, Brushes.Black, 10, v)

            End If
            If My.Settings.impr_ticket_enri = False Then
                ' The quantity column x depends on the layout: 270 when not enriched and 195 when
                ' enriched.
                e.Graphics.DrawString(myReader5APP("num_art"), fuente, Brushes.Black, 270, v)
            ElseIf My.Settings.impr_ticket_enri = True Then
                e.Graphics.DrawString(myReader5APP("num_art"), fuente, Brushes.Black, 195, v)
            End If
            If My.Settings.impr_ticket_enri = False Then

                ' The amount is right-aligned by hand: a longer string starts further left. For
                ' example, "12.5" (length 4) is drawn at 355, and "125.50" (length 6) at 342. A
                ' length outside 4 to 8 leaves x at whatever it last held, which is 0 before any
                ' assignment.
                Select Case Len(myReader5APP("total_importe"))
                    Case 4
                        x = 355
                    Case 5
                        x = 349
                    Case 6
                        x = 342
                    Case 7
                        x = 335
                    Case 8
                        x = 330
                End Select

            ElseIf My.Settings.impr_ticket_enri = True Then
                ' These are the same length-to-position steps shifted for the enriched column.
                ' Length 4 gives 225 and length 8 gives 200.
                Select Case Len(myReader5APP("total_importe"))
                    Case 4
                        x = 225
                    Case 5
                        x = 219
                    Case 6
                        x = 212
                    Case 7
                        x = 205
                    Case 8
                        x = 200
                End Select

            End If
            e.Graphics.DrawString(myReader5APP("total_importe"), fuente, Brushes.Black, x, v)

            ' Each item takes 15 units of height.
            v = v + 15

            ' A non-zero tag_Serie adds a second 15-unit line showing the value in brackets.
            If myReader5APP("tag_Serie") <> 0 Then
                e.Graphics.DrawString("[" & myReader5APP("tag_serie") & "]", fuente, Brushes.Black, 10, v)
                v = v + 15
            End If

        Loop
        If myReader5APP IsNot Nothing Then myReader5APP.Close()


        ' This adds an extra 15-unit gap between the last item and the total.
        v = v + 15


        If My.Settings.impr_ticket_enri = False Then

            ' The total is measured with CStr of a Double, so trailing zeros are not printed. For
            ' example, 12.50 becomes "12.5" (length 4), giving x = 345 here, or 210 in the
            ' enriched layout. Because totalimpo comes only from the header row, the printed total
            ' is not recomputed from the item lines.
            Select Case Len(CStr(totalimpo))
                Case 4
                    x = 345
                Case 5
                    x = 339
                Case 6
                    x = 332
                Case 7
                    x = 325
                Case 8
                    x = 320
            End Select
        ElseIf My.Settings.impr_ticket_enri = True Then
            Select Case Len(CStr(totalimpo))
                Case 4
                    x = 210
                Case 5
                    x = 204
                Case 6
                    x = 197
                Case 7
                    x = 190
                Case 8
                    x = 185
            End Select
        End If
        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString("TOTAL IMPORTE:", fuente_per, Brushes.Black, 10, v)
            Case "2"
                e.Graphics.DrawString("MONTANT TOTAL:", fuente_per, Brushes.Black, 10, v)
            Case "3"
                e.Graphics.DrawString("TOTAL AMOUNT: ", fuente_per, Brushes.Black, 10, v)
            Case Else
                e.Graphics.DrawString("TOTAL IMPORTE:", fuente_per, Brushes.Black, 10, v)
        End Select

        ' The total is followed by the currency symbol taken from Form1.simbolo_moneda.
        e.Graphics.DrawString(totalimpo & " " & Form1.simbolo_moneda.Text, fuente_per, Brushes.Black, x, v)

        ' These add a 35-unit gap below the bold total line before the tax note.
        v = v + 20
        v = v + 15
        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString("Iva Incluido ", fuente, Brushes.Black, 10, v)


            Case "2"
                e.Graphics.DrawString("TVA incluse ", fuente, Brushes.Black, 10, v)


            Case "3"
                e.Graphics.DrawString("VAT included", fuente, Brushes.Black, 10, v)

            Case Else
                e.Graphics.DrawString("Iva Incluido ", fuente, Brushes.Black, 10, v)

        End Select
        v = v + 20
        Select Case My.Settings.idioma
            Case "1"

                ' The banner marks the printout as a copy, which distinguishes it from the
                ' original ticket.
                e.Graphics.DrawString("---> ---> DUPLICADO DE TICKET <--- <---", fuente_per, Brushes.Black, 10, v)


            Case "2"

                e.Graphics.DrawString("---> --->    COPIE BILLET    <--- <---", fuente_per, Brushes.Black, 10, v)


            Case "3"

                e.Graphics.DrawString("---> ---> DUPLICATE TICKET <--- <---", fuente_per, Brushes.Black, 10, v)

            Case Else

                e.Graphics.DrawString("---> ---> DUPLICADO DE TICKET <--- <---", fuente_per, Brushes.Black, 10, v)

        End Select
        v = v + 20
        ' The footer shows the version text from Form1.ver, then the company name held on the
        ' EMPRESA form, all in the 6 pt font.
        e.Graphics.DrawString("D-TPV " & Form1.ver.Text, fuente2, Brushes.Black, 10, v)
        v = v + 15


        e.Graphics.DrawString(EMPRESA.nempresa.Text, fuente2, Brushes.Black, 10, v)
        v = v + 15


        e.Graphics.DrawString("Velnenix Software - www.velnenix.example", fuente2, Brushes.Black, 8, v)
        ' A single dot is drawn 150 units below the last footer line, so the drawn content reaches
        ' that far down the page.
        v = v + 150
        e.Graphics.DrawString(".", fuente2, Brushes.Black, 10, v)
        v = v + 10

        ' False ends the print job after this page, however many item lines were drawn.
        e.HasMorePages = False

        ' Only the fonts created here are disposed. The Graphics object belongs to the print event
        ' and is left alone.
        fuente4.Dispose()
        fuente_per.Dispose()
        fuente2.Dispose()

    End Sub

End Class
