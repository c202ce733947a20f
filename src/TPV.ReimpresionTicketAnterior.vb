' Prints a duplicate of an earlier sales receipt, read back from MySQL by receipt number and
' terminal. The PrintPage handler runs two queries in turn on Form1's shared connection. The
' TICKETS header row supplies the total, the signature file name and the header fields, and the
' L_TICKETS rows supply the item lines. Labels follow My.Settings.idioma and column positions
' follow My.Settings.impr_ticket_enri. The form fields el_ant_ticket and id_TPV_ant must be set
' before printing starts, and the three fonts are disposed before each Exit Sub and at the normal
' end.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System
Imports System.Drawing.Printing
Imports System.Data
Imports System.Management
Imports System.Net.Sockets
Imports Microsoft.Win32
Imports DirectShowLib

Partial Public Class TPV
    Inherits System.Windows.Forms.Form

#Region "Funciones-procedimientos"
#Region "impresion"

    ''' <summary>
    ''' Imprime el ticket seleccionado en ticket_ant y la fecha seleccionada en dtp_ant
    ''' </summary>
    ''' 
    ''' PARAMETROS ENTRADA
    ''' el_ant_ticket: No_ticket que queremos imprimir
    ''' id_TPV_ant: TPV al que pertence el ticket que queremos imprimir.
    ''' 
    ''' PARAMETROS SALIDA
    ''' no tiene parametros de salida.

    '' ''Declaracion de variables publicas, son utilizadas dentro dentro de prt_PrintPage_ant_tick
    ''' <summary>
    ''' PrintPage handler that draws the whole duplicate receipt on one page. el_ant_ticket and
    ''' id_TPV_ant must be set before printing starts, because the queries read them here.
    ''' </summary>
    Public Sub prt_PrintPage_ant_tick(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)


        Dim total_importe As Double 'Variable que almacenara el importe total de la compra
        Dim dtotal_importe As Integer 'Variable que almacena el tamaño del importe_total para centrar el importe en el ticket.
        Dim firma As String
        ' pagina is always True, so each "Case pagina" under a Select on the Boolean setting acts
        ' as Case True and picks the rich layout.
        Dim pagina As Boolean = True 'Variable que desancadena la estructura condicional para imprimir tickets enriquecidos (Si=True no =False)

        Dim LineH As Single 'Variables utilizadas pra marcar lineas en el ticket
        Dim X As Single = e.MarginBounds.Top 'Linea donde se inicia impresion de cab_ticket
        Dim Y As Single = e.MarginBounds.Left
        Dim coneccion_ok As Boolean 'Variable para saber si la conexion funciona o no


        '------------- Tipo de fuente ---------------

        Dim uno As New System.Drawing.Font("Arial", 8, FontStyle.Regular)
        Dim sep As System.Drawing.Font = uno
        ' The height of 8 pt Arial measured on the page's Graphics is the line step.
        LineH = sep.GetHeight(e.Graphics)

        Dim pf As New System.Drawing.Font("Arial", 9, FontStyle.Bold)
        Dim pie As New System.Drawing.Font("Arial", 6, FontStyle.Regular)

        ' --------------------------------------------

        '1---Obtener cab_ticket, lin_ticket

        'Comprobar el estado de la conexion
        coneccion_ok = True
        ' The shared connection is closed and reopened so the query starts on a fresh connection.
        ' If Open fails, Form1.Conexion is called to rebuild it.
        If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()
        Try
            Form1.dbCon.Open()
        Catch
            Form1.Conexion()
        End Try


        '2---- Calcular el total importepara el ticket seleccionado en necesario para poder buscar la factura en la tabla.

        Dim Cmd As MySqlCommand
        Dim Reader As IDataReader

        Cmd = New MySqlCommand
        Cmd.Connection = Form1.dbCon


        ' Both keys are passed as parameters, so the same receipt number on another terminal is
        ' not matched.
        Cmd.CommandText = "SELECT * FROM `TICKETS` WHERE (`n_ticket`=@n_ticket) and (TPV =@tpv)"
        Cmd.Parameters.AddWithValue("@n_ticket", el_ant_ticket)
        Cmd.Parameters.AddWithValue("@tpv", id_TPV_ant)
        Cmd.CommandType = CommandType.Text
        Try
            Reader = Cmd.ExecuteReader()
        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            Form1.insertar_notificacion(" Error " & myerror.Message.ToString)
            Form1.gestion_de_error(myerror.Message.ToString)
            coneccion_ok = False
            uno.Dispose()
            pf.Dispose()
            pie.Dispose()
            Exit Sub
        End Try

        While Reader.Read
            ' If several rows matched, each row redraws at the same fixed positions, and the total
            ' and signature kept are those of the last row. With no rows, total_importe stays 0.
            total_importe = Reader("importe_total")
            firma = Reader("firma")
            Dim num_ticket As String = Reader("n_ticket")

            ' -- Imprime la primera columna
            ' 1--Intorduce el numero de ticket -----------------------------------------------------------
            sep = uno
            LineH = sep.GetHeight(e.Graphics)

            ' idioma "1" and any unknown value give Spanish text, "2" gives French and "3" gives
            ' English. The same four-way choice repeats for every label below.
            Select Case My.Settings.idioma
                Case "1"
                    ' Only the Spanish label comes from the opciones form's text box; the French
                    ' and English labels are fixed.
                    e.Graphics.DrawString(opciones.txt_ticket.Text + " " + num_ticket, pf, Brushes.Black, 10, 20)
                Case "2"
                    e.Graphics.DrawString("Numéro de billet:" + num_ticket, pf, Brushes.Black, 10, 20)
                Case "3"
                    e.Graphics.DrawString("Ticket Number: " + num_ticket, pf, Brushes.Black, 10, 20)
                Case Else
                    e.Graphics.DrawString(opciones.txt_ticket.Text + " " + num_ticket, pf, Brushes.Black, 10, 20)
            End Select

            X = X + pf.GetHeight(e.Graphics)
            X = X + LineH

            ' 2--Inroduce la tienda, TPV, fecha, empresa que ha realizado la compra



            Select Case My.Settings.idioma
                Case "1"
                    ' The header block is drawn at fixed y positions from 35 to 140 in 15-unit
                    ' steps, so long shop names or addresses are not wrapped and may overrun.
                    e.Graphics.DrawString(Reader("local") & " - TPV Nº " & Reader("TPV"), sep, Brushes.Black, 10, 35)
                Case "2"
                    e.Graphics.DrawString(Reader("local") & " - POS " & Reader("TPV"), sep, Brushes.Black, 10, 35)
                Case "3"
                    e.Graphics.DrawString(Reader("local") & "- POS No." & Reader("TPV"), sep, Brushes.Black, 10, 35)
                Case Else
                    e.Graphics.DrawString(Reader("local") & " - TPV Nº " & Reader("TPV"), sep, Brushes.Black, 10, 35)
            End Select

            X = X + LineH

            e.Graphics.DrawString(Reader("fecha") & " " & Reader("hora"), sep, Brushes.Black, 10, 50)

            X = X + LineH

            e.Graphics.DrawString(nempresa.Text, sep, Brushes.Black, 10, 65)

            X = X + LineH

            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("NIF: " & nif.Text, sep, Brushes.Black, 10, 80)
                Case "2"
                    e.Graphics.DrawString("Document d'identité: " & nif.Text, sep, Brushes.Black, 10, 80)
                Case "3"
                    e.Graphics.DrawString("Idenfity Card: " & nif.Text, sep, Brushes.Black, 10, 80)
                Case Else
                    e.Graphics.DrawString("NIF: " & nif.Text, sep, Brushes.Black, 10, 80)
            End Select

            X = X + LineH

            e.Graphics.DrawString(direccion.Text + " " + ciudad.Text, sep, Brushes.Black, 10, 95)

            X = X + LineH

            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("Telefono: " & telefono.Text, sep, Brushes.Black, 10, 110)
                    X = X + LineH

                    e.Graphics.DrawString("Le atendio: " & Reader("vendedor"), sep, Brushes.Black, 10, 125)

                    ' "Ninguno", the no-customer value, is printed as a cash sale. Each language
                    ' branch compares against its own word for it.
                    If Reader("cliente") = ("Ninguno") Then
                        e.Graphics.DrawString("Cliente: Contado", sep, Brushes.Black, 10, 140)
                    Else
                        e.Graphics.DrawString("Cliente: " & Reader("cliente"), sep, Brushes.Black, 10, 140)
                    End If

                Case "2"
                    e.Graphics.DrawString("Téléphone: " & telefono.Text, sep, Brushes.Black, 10, 110)
                    X = X + LineH

                    e.Graphics.DrawString("Vendeur: " & Reader("vendedor"), sep, Brushes.Black, 10, 125)

                    If Reader("cliente") = ("Aucun") Then
                        e.Graphics.DrawString("Client: Cash", sep, Brushes.Black, 10, 140)
                    Else
                        e.Graphics.DrawString("Client: " & Reader("cliente"), sep, Brushes.Black, 10, 140)
                    End If

                Case "3"
                    e.Graphics.DrawString("Phone:" & telefono.Text, sep, Brushes.Black, 10, 110)
                    X = X + LineH

                    e.Graphics.DrawString("Vendor:" & Reader("vendedor"), sep, Brushes.Black, 10, 125)

                    If Reader("Cliente") = ("None") Then
                        e.Graphics.DrawString("Client: Cash", sep, Brushes.Black, 10, 140)
                    Else
                        e.Graphics.DrawString("Client:" & Reader("cliente"), sep, Brushes.Black, 10, 140)
                    End If

                Case Else
                    e.Graphics.DrawString("Telefono: " & telefono.Text, sep, Brushes.Black, 10, 110)
                    X = X + LineH

                    e.Graphics.DrawString("Le atendio: " & Reader("vendedor"), sep, Brushes.Black, 10, 125)

                    If Reader("cliente") = ("Ninguno") Then
                        e.Graphics.DrawString("Cliente: Contado", sep, Brushes.Black, 10, 140)
                    Else
                        e.Graphics.DrawString("Cliente: " & Reader("cliente"), sep, Brushes.Black, 10, 140)
                    End If

            End Select

        End While

        ' The reader and connection are closed before the item query because the MySQL connection
        ' can hold only one open data reader at a time.
        Reader.Close()
        Reader = Nothing
        Form1.dbCon.Close()

        ' 4--Introduce la linea de separacion
        X = X + LineH

        ' 5--Introduce los titulos de los productos comprados, la cantidad y el importe.
        ' articulo / (importe)
        '
        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString("Articulo", sep, Brushes.Black, 10, 165)
            Case "2"
                e.Graphics.DrawString("Produit", sep, Brushes.Black, 10, 165)
            Case "3"
                e.Graphics.DrawString("Item", sep, Brushes.Black, 10, 165)
            Case Else
                e.Graphics.DrawString("Articulo", sep, Brushes.Black, 10, 165)
        End Select

        ' i is the vertical cursor for everything below the column titles. It starts at 190, or at
        ' 205 in the rich layout through the extra 15 added there.
        Dim i As Integer = 190 'Linea primera donde se escribe
        Select Case My.Settings.idioma
            Case "1"
                ' False gives the standard layout, with columns at 250 and 330 and a rule to
                ' x=160. True gives the rich layout, with columns at 175 and 210 and a rule to
                ' x=270.
                Select Case My.Settings.impr_ticket_enri
                    Case False
                        e.Graphics.DrawString("Cant", sep, Brushes.Black, 250, 165)
                        e.Graphics.DrawString("Importe", sep, Brushes.Black, 330, 165)
                        e.Graphics.DrawLine(Pens.Black, 5, 185, 160, 185)
                    Case pagina ' Esta condicion se utiliza para saber si hay que imprimir el ticket enriquecido (pantalla<->Impresora)
                        e.Graphics.DrawString("Cant", sep, Brushes.Black, 175, 165)
                        e.Graphics.DrawString("Importe", sep, Brushes.Black, 210, 165)
                        i = i + 15
                        e.Graphics.DrawLine(Pens.Black, 5, 185, 270, 185)
                End Select

            Case "2"
                Select Case My.Settings.impr_ticket_enri
                    Case False
                        e.Graphics.DrawString("Quantité", sep, Brushes.Black, 250, 165)
                        e.Graphics.DrawString("Montant", sep, Brushes.Black, 330, 165)
                        e.Graphics.DrawLine(Pens.Black, 5, 185, 160, 185)
                    Case pagina ' Esta condicion se utiliza para saber si hay que imprimir el ticket enriquecido (pantalla<->Impresora)
                        e.Graphics.DrawString("Quantité", sep, Brushes.Black, 175, 165)
                        e.Graphics.DrawString("Montant", sep, Brushes.Black, 210, 165)
                        i = i + 15
                        e.Graphics.DrawLine(Pens.Black, 5, 185, 270, 185)
                End Select
            Case "3"
                Select Case My.Settings.impr_ticket_enri
                    Case False
                        e.Graphics.DrawString("Qty", sep, Brushes.Black, 250, 165)
                        e.Graphics.DrawString("Amount", sep, Brushes.Black, 330, 165)
                        e.Graphics.DrawLine(Pens.Black, 5, 185, 160, 185)
                    Case pagina ' Esta condicion se utiliza para saber si hay que imprimir el ticket enriquecido (pantalla<->Impresora)
                        e.Graphics.DrawString("Qty", sep, Brushes.Black, 175, 165)
                        e.Graphics.DrawString("Amount", sep, Brushes.Black, 210, 165)
                        i = i + 15
                        e.Graphics.DrawLine(Pens.Black, 5, 185, 270, 185)
                End Select
            Case Else
                Select Case My.Settings.impr_ticket_enri
                    Case False
                        e.Graphics.DrawString("Cant", sep, Brushes.Black, 250, 165)
                        e.Graphics.DrawString("Importe", sep, Brushes.Black, 330, 165)
                        e.Graphics.DrawLine(Pens.Black, 5, 185, 160, 185)
                    Case pagina ' Esta condicion se utiliza para saber si hay que imprimir el ticket enriquecido (pantalla<->Impresora)
                        e.Graphics.DrawString("Cant", sep, Brushes.Black, 175, 165)
                        e.Graphics.DrawString("Importe", sep, Brushes.Black, 210, 165)
                        i = i + 15
                        e.Graphics.DrawLine(Pens.Black, 5, 185, 270, 185)
                End Select
        End Select


        '6--------------------- Obtiene la factura seleccionada---------------------------------------

        ' 6.1 Obtiene la fecha

        Dim fecha As String
        fecha = Format(Now.Date, "yyyy/MM/dd")


        ' 6.2 Comprobar el estado de la conexion
        If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()
        Try
            Form1.dbCon.Open()
        Catch
            Form1.Conexion()
        End Try

        Dim Cmd1 As MySqlCommand
        Dim Cmd2 As MySqlCommand
        Cmd1 = New MySqlCommand
        Cmd2 = New MySqlCommand
        Cmd1.Connection = Form1.dbCon


        ' The item lines of the same receipt are printed newest first, by descending id.
        Cmd1.CommandText = "SELECT * FROM L_TICKETS where n_ticket = @n_ticket and TPV = @tpv ORDER BY id DESC" ' Obtengo todos los articulos minimos.
        Cmd1.Parameters.AddWithValue("@n_ticket", el_ant_ticket)
        Cmd1.Parameters.AddWithValue("@tpv", id_TPV_ant)
        Cmd1.CommandType = CommandType.Text
        Dim Reader1 As IDataReader

        Try
            Reader1 = Cmd1.ExecuteReader()
        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            Form1.insertar_notificacion(" Error " & myerror.Message.ToString)
            Form1.gestion_de_error(myerror.Message.ToString)
            uno.Dispose()
            pf.Dispose()
            pie.Dispose()
            Exit Sub
        End Try


        While Reader1.Read
            '7-Introduce cada uno de los artiulos
            'Pruduct name , quantity, price

            If Reader1("num_art") = "" Then
                ' Rows with an empty quantity get a "-> " prefix. The 14-character cut includes
                ' the prefix, which leaves 11 characters of description.
                e.Graphics.DrawString(Mid("-> " & Reader1("desc_art"), 1, 14), sep, Brushes.Black, 10, i)
            Else
                e.Graphics.DrawString(Mid(Reader1("desc_art"), 1, 14), sep, Brushes.Black, 10, i)
            End If

            ' The quantity column position matches the header chosen above: 270 in the standard
            ' layout, 195 in the rich one.
            Select Case My.Settings.impr_ticket_enri
                Case False
                    e.Graphics.DrawString(Reader1("num_art"), sep, Brushes.Black, 270, i)
                Case pagina
                    e.Graphics.DrawString(Reader1("num_art"), sep, Brushes.Black, 195, i)
            End Select


            Select Case My.Settings.impr_ticket_enri

                ' The amount's x position comes from its character count to roughly right-align
                ' it. For example, "12.50" has 5 characters and gives 349 in the standard layout
                ' or 219 in the rich one. Lengths outside 4 to 8 leave dtotal_importe as it was:
                ' the previous line's value, or 0 before any is set.
                Case False
                    'Centrar el importe.
                    Select Case Len(Reader1("total_importe"))
                        Case 4
                            dtotal_importe = 355
                        Case 5
                            dtotal_importe = 349
                        Case 6
                            dtotal_importe = 342
                        Case 7
                            dtotal_importe = 335
                        Case 8
                            dtotal_importe = 330
                    End Select
                Case pagina
                    'Centrar el importe.
                    Select Case Len(Reader1("total_importe"))
                        Case 4
                            dtotal_importe = 225
                        Case 5
                            dtotal_importe = 219
                        Case 6
                            dtotal_importe = 212
                        Case 7
                            dtotal_importe = 205
                        Case 8
                            dtotal_importe = 200
                    End Select
            End Select

            e.Graphics.DrawString(Reader1("total_importe"), sep, Brushes.Black, dtotal_importe, i)
            ' Each item row takes 15 units.
            i = i + 15

            ' Inserta los números de serie debajo del articulo.
            If Reader1("tag_Serie") <> 0 Then
                ' A nonzero serial tag adds one more 15-unit row under the item, shown in
                ' brackets.
                e.Graphics.DrawString("[" & Reader1("tag_serie") & "]", sep, Brushes.Black, 10, i)
                i = i + 15
            End If

        End While

        ' The connection stays open after the item reader closes, and the next call reopens it
        ' anyway.
        Reader1.Close()

        ' An extra 15 units leaves a gap between the last item and the total.
        i = i + 15

        'Centrar el importe.
        Select Case My.Settings.impr_ticket_enri
            Case False
                ' The total is a Double, so its text has no fixed decimals. For example, 12.5
                ' gives "12.5", 4 characters, so x is 345 in the standard layout or 210 in the
                ' rich one. A whole 12 gives "12", 2 characters, which matches no case and keeps
                ' the last item's position.
                Select Case Len(CStr(total_importe))
                    Case 4
                        dtotal_importe = 345
                    Case 5
                        dtotal_importe = 339
                    Case 6
                        dtotal_importe = 332
                    Case 7
                        dtotal_importe = 325
                    Case 8
                        dtotal_importe = 320
                End Select
            Case pagina
                Select Case Len(CStr(total_importe))
                    Case 4
                        dtotal_importe = 210
                    Case 5
                        dtotal_importe = 204
                    Case 6
                        dtotal_importe = 197
                    Case 7
                        dtotal_importe = 190
                    Case 8
                        dtotal_importe = 185
                End Select
        End Select

        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString("TOTAL IMPORTE:", pf, Brushes.Black, 10, i)
            Case "2"
                e.Graphics.DrawString("MONTANT TOTAL:", pf, Brushes.Black, 10, i)
            Case "3"
                e.Graphics.DrawString("TOTAL AMOUNT: ", pf, Brushes.Black, 10, i)
            Case Else
                e.Graphics.DrawString("TOTAL IMPORTE:", pf, Brushes.Black, 10, i)
        End Select

        ' The currency symbol comes from Form1, not from the stored receipt.
        e.Graphics.DrawString(total_importe & " " & Form1.simbolo_moneda.Text, pf, Brushes.Black, dtotal_importe, i)

        ' These 20 units plus the next 15 separate the total from the VAT note.
        i = i + 20

        ' 8--- Introduce leyenda

        i = i + 15

        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString("Iva Incluido ", sep, Brushes.Black, 10, i)
            Case "2"
                e.Graphics.DrawString("TVA incluse ", sep, Brushes.Black, 10, i)
            Case "3"
                e.Graphics.DrawString("VAT included", sep, Brushes.Black, 10, i)
            Case Else
                e.Graphics.DrawString("Iva Incluido ", sep, Brushes.Black, 10, i)
        End Select

        i = i + 20

        Select Case My.Settings.idioma
            Case "1"
                ' The banner marks the print as a copy and is drawn in the bold 9 pt font.
                e.Graphics.DrawString("---> ---> DUPLICADO DE TICKET <--- <---", pf, Brushes.Black, 10, i)
            Case "2"
                e.Graphics.DrawString("---> --->    COPIE BILLET    <--- <---", pf, Brushes.Black, 10, i)
            Case "3"
                e.Graphics.DrawString("---> ---> DUPLICATE TICKET <--- <---", pf, Brushes.Black, 10, i)
            Case Else
                e.Graphics.DrawString("---> ---> DUPLICADO DE TICKET <--- <---", pf, Brushes.Black, 10, i)
        End Select

        i = i + 20

        '10---Firma digital:
        If firma <> "0" Then
            ' A firma value of "0" means the receipt has no signature. Any other value is a file
            ' name in the local signatures folder.
            Try

                e.Graphics.DrawString(opciones.Text_firma.Text, sep, Brushes.Black, 5, i)   ' titulo de la firma
                i = i + 15
                ' The image previously shown in PictureBox4 is disposed before it is replaced, so
                ' its memory is not held.
                If PictureBox4.Image IsNot Nothing Then
                    PictureBox4.Image.Dispose()
                    PictureBox4.Image = Nothing
                End If
                ' The file image is copied into a new Bitmap inside Using, so the file handle is
                ' released once loading is done.
                Using img As System.Drawing.Image = System.Drawing.Image.FromFile("c:\infodTPV2\firmas\" + firma)
                    PictureBox4.Image = New System.Drawing.Bitmap(img)
                End Using

                Dim ancho As Integer = PictureBox4.Image.Width
                Dim alto As Integer = PictureBox4.Image.Height


                ' The signature is scaled into a fixed 200 x 100 box at x=20, whatever its own
                ' size.
                e.Graphics.DrawImage(PictureBox4.Image, 20, i, 200, 100)     ' Rectangulo de la firma

            Catch

            End Try
            ' The cursor moves 105 units (the box height plus 5) even when loading or drawing
            ' failed, because the Catch above ignores any error.
            i = i + 105

        End If

        ' The footer is in the 6 pt font: the program name with Form1's version text, then the
        ' company name from the EMPRESA form.
        e.Graphics.DrawString("D-TPV " + Form1.ver.Text, pie, Brushes.Black, 10, i)
        i = i + 15
        e.Graphics.DrawString(EMPRESA.nempresa.Text, pie, Brushes.Black, 10, i)
        i = i + 15
        ' This fixed credit line is drawn at x=8, two units left of the other footer lines.
        e.Graphics.DrawString("Velnenix Biometry - www.velnenix.com", pie, Brushes.Black, 8, i)


        ' A single dot is drawn 150 units below the footer, which pushes the printed area past the
        ' last text.
        i = i + 150

        e.Graphics.DrawString(".", pie, Brushes.Black, 10, i)

        i = i + 10

        ' Everything is on one page, so content past the page's bottom edge is not printed.
        e.HasMorePages = False

        ' These fonts were created here, so they are released on this normal path, just as on the
        ' two error exits.
        uno.Dispose()
        pf.Dispose()
        pie.Dispose()

    End Sub
#End Region


#End Region

End Class
