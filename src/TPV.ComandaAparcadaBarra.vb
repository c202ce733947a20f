' Draws the kitchen/bar slip for a parked order and starts printing split tickets.
' prt_Print_art_no_coci is a PrintPage handler. It draws a header from the form's text controls
' and My.Settings. It then reads the order's lines not yet flagged as printed for the kitchen from
' a per-ticket MySQL table on Form1's shared connection, and draws one row per line.
' imprimir_TICKETS_fraccionados stores its arguments on the form and prints a new PrintDocument
' through another handler. My.Settings.idioma picks the label language, and
' My.Settings.impr_ticket_enri picks the column layout.
Imports System.Deployment.Application
Imports System.Data.SqlClient
Imports System.Drawing.Printing
Imports System.Math
Imports MySql.Data.MySqlClient
Imports System.Net.Mime.MediaTypeNames
Partial Public Class TPV
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Everything is drawn on a single page. The vertical position is tracked in partex, which
    ''' starts at 0 and ignores e.MarginBounds, so the layout sits at fixed coordinates from the
    ''' page's top-left corner.
    ''' </summary>
    Private Sub prt_Print_art_no_coci(sender As Object, e As Drawing.Printing.PrintPageEventArgs)
        ' Assigning 1 to a Boolean gives True. pesx is only used as the second Case label when
        ' selecting on impr_ticket_enri.
        Dim pesx As Boolean = 1
        ' Each printed row normally moves partex down by 15 units. Larger steps leave blank space
        ' between blocks.
        Dim partex As Integer = 0

        Dim ycont As Single = e.MarginBounds.Top
        Dim xcont As Single = e.MarginBounds.Left

        Dim font As New System.Drawing.Font("Arial", 8, FontStyle.Regular)
        Dim font2 As New System.Drawing.Font("Arial", 6, FontStyle.Regular)

        Dim tipografi As System.Drawing.Font
        Dim ubit As Single
        Dim tern As String
        tern = Nticket.Text
        tipografi = font
        ubit = tipografi.GetHeight(e.Graphics)

        Dim fontEstadding As New System.Drawing.Font("Arial", 9, FontStyle.Bold)
        Dim fontestandmin As New System.Drawing.Font("Arial", 5, FontStyle.Regular)
        Dim fontbig As New System.Drawing.Font("Arial", 12, FontStyle.Bold)

        partex = partex + 15
        ycont = ycont + ubit
        e.Graphics.DrawString(Form1.Local.Text & " - TPV Nº " & Ntpv.Text, font, System.Drawing.Brushes.Black, 10, partex)

        partex = partex + 15
        ycont = ycont + ubit
        e.Graphics.DrawString(Now.ToString, font, System.Drawing.Brushes.Black, 10, partex)

        partex = partex + 15

        'numeros de tickets
        Select Case My.Settings.idioma

            ' Language codes are "1" for Spanish, "2" for French and "3" for English. Any other
            ' value falls to Case Else, which repeats the Spanish text.
            Case "1"
                ' In Spanish, the ticket label comes from the options form's txt_ticket text box
                ' and is drawn in the bold 9pt font. The French and English labels are fixed
                ' strings in the regular 8pt font.
                e.Graphics.DrawString(opciones.txt_ticket.Text & " " & tern, fontEstadding, System.Drawing.Brushes.Black, 10, partex)

            Case "2"

                e.Graphics.DrawString("Numéro de ticket: " & tern, font, System.Drawing.Brushes.Black, 10, partex)
            Case "3"

                e.Graphics.DrawString("Ticket Number:" & tern, font, System.Drawing.Brushes.Black, 10, partex)

            Case Else
                e.Graphics.DrawString(opciones.txt_ticket.Text & " " & tern, fontEstadding, System.Drawing.Brushes.Black, 10, partex)

        End Select

        partex = partex + 15
        'muestra el numero de pedido 

        If My.Settings.impr_num_ped = True Then
            ' The order number is drawn only when impr_num_ped is set. The next line still
            ' advances partex, so a blank row remains when it is off.
            e.Graphics.DrawString("Pedido N: " & ped_n.Text, fontbig, System.Drawing.Brushes.Black, 10, partex)
        End If
        partex = partex + 15

        Select Case My.Settings.idioma

            Case "1"
                e.Graphics.DrawString("Comedor / Mesa Nº: " & comedor.Text & " / " & nmesa.Text, font, System.Drawing.Brushes.Black, 10, partex)

            Case "2"

                e.Graphics.DrawString("Salle à manger / Tableau N º: " & comedor.Text & " / " & nmesa.Text, font, System.Drawing.Brushes.Black, 10, partex)

            Case "3"

                e.Graphics.DrawString("Dining Room / Table No:" & comedor.Text & "/" & nmesa.Text, font, System.Drawing.Brushes.Black, 10, partex)

            Case Else
                e.Graphics.DrawString("Comedor / Mesa Nº: " & comedor.Text & " / " & nmesa.Text, font, System.Drawing.Brushes.Black, 10, partex)

        End Select

        partex = partex + 15
        ycont = ycont + ubit
        'NIF


        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString("NIF: " & nif.Text, font, System.Drawing.Brushes.Black, 10, partex)
            Case "2"
                e.Graphics.DrawString("Document d'identité: " & nif.Text, font, System.Drawing.Brushes.Black, 10, partex)
            Case "3"
                e.Graphics.DrawString("Identify Card:" & nif.Text, font, System.Drawing.Brushes.Black, 10, partex)
            Case Else
                e.Graphics.DrawString("NIF: " & nif.Text, font, System.Drawing.Brushes.Black, 10, partex)
        End Select

        partex = partex + 15

        ycont = ycont + ubit

        partex = partex + 15
        ycont = ycont + ubit

        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString("Vendedor: " & Nvend.Text, font, System.Drawing.Brushes.Black, 10, partex)
            Case "2"
                e.Graphics.DrawString("Vendeur: " & Nvend.Text, font, System.Drawing.Brushes.Black, 10, partex)
            ' There is no "3" case here, so the English setting prints the Spanish "Vendedor"
            ' label.
            Case Else
                e.Graphics.DrawString("Vendedor: " & Nvend.Text, font, System.Drawing.Brushes.Black, 10, partex)
        End Select

        partex = partex + 15

        'Ticket tipo cliente datos del cliente 
        Select Case My.Settings.idioma

            Case "1"
                ' A client name equal to the language's "none" word is printed as a cash sale. The
                ' comparison is exact text, so any other spelling prints the name and surname
                ' fields.
                If ncli.Text = "Ninguno" Then
                    e.Graphics.DrawString("Cliente: Contado", font, System.Drawing.Brushes.Black, 10, partex)
                Else
                    e.Graphics.DrawString("Cliente: " & ncli.Text & " " & APEL_CLI.Text, font, System.Drawing.Brushes.Black, 10, partex)
                End If
            Case "2"
                If ncli.Text = "Aucun" Then
                    e.Graphics.DrawString("Client: Cash", font, System.Drawing.Brushes.Black, 10, partex)
                Else
                    e.Graphics.DrawString("Cliente: " & ncli.Text & " " & APEL_CLI.Text, font, System.Drawing.Brushes.Black, 10, partex)
                End If
            Case "3"
                If ncli.Text = "None" Then
                    e.Graphics.DrawString("Client: Cash", font, System.Drawing.Brushes.Black, 10, partex)
                Else
                    e.Graphics.DrawString("Client: " & ncli.Text & " " & APEL_CLI.Text, font, System.Drawing.Brushes.Black, 10, partex)
                End If
            Case Else
                If ncli.Text = "Ninguno" Then
                    e.Graphics.DrawString("Cliente: Contado", font, System.Drawing.Brushes.Black, 10, partex)
                Else
                    e.Graphics.DrawString("Cliente: " & ncli.Text & " " & APEL_CLI.Text, font, System.Drawing.Brushes.Black, 10, partex)
                End If
        End Select

        ' The 35-unit step leaves a wider gap between the header block and the item columns.
        partex = partex + 35

        ycont = ycont + ubit
        'COLUMNAS INFORME 
        Select Case My.Settings.idioma

            Case "1"
                e.Graphics.DrawString("Articulo", font, System.Drawing.Brushes.Black, 10, partex)
            Case "2"
                e.Graphics.DrawString("Produit", font, System.Drawing.Brushes.Black, 10, partex)
            Case "3"
                e.Graphics.DrawString("Item", font, System.Drawing.Brushes.Black, 10, partex)
            Case Else
                e.Graphics.DrawString("Articulo", font, System.Drawing.Brushes.Black, 10, partex)

        End Select

        'a la derecha del ticket no.2 //
        Select Case My.Settings.impr_ticket_enri

            ' With layout 0, the quantity header sits at x=250 and the item rows' quantities at
            ' x=270. The rule from x=5 to x=160 is drawn on the same y as the headers, because
            ' partex is not advanced first.
            Case 0
                Select Case My.Settings.idioma

                    Case "1"
                        e.Graphics.DrawString("Cant", font, System.Drawing.Brushes.Black, 250, partex)
                    Case "2"
                        e.Graphics.DrawString("Quantité", font, System.Drawing.Brushes.Black, 250, partex)
                    Case "3"
                        e.Graphics.DrawString("Qty", font, System.Drawing.Brushes.Black, 250, partex)
                    Case Else
                        e.Graphics.DrawString("Cant", font, System.Drawing.Brushes.Black, 250, partex)
                End Select

                e.Graphics.DrawLine(System.Drawing.Pens.Black, 5, partex, 160, partex) 'inicio x inicio y final x final y 
            ' In the pesx layout, quantities move left to x=175/195. partex advances 15 before a
            ' wider rule from x=5 to x=270.
            Case pesx
                Select Case My.Settings.idioma

                    Case "1"
                        e.Graphics.DrawString("Cant", font, System.Drawing.Brushes.Black, 175, partex)
                    Case "2"
                        e.Graphics.DrawString("Quantité", font, System.Drawing.Brushes.Black, 175, partex)
                    Case "3"
                        e.Graphics.DrawString("Qty", font, System.Drawing.Brushes.Black, 175, partex)
                    Case Else
                        e.Graphics.DrawString("Cant", font, System.Drawing.Brushes.Black, 175, partex)
                End Select
                partex = partex + 15
                e.Graphics.DrawLine(System.Drawing.Pens.Black, 5, partex, 270, partex) 'inicio x inicio y final x final y 

        End Select

        partex = partex + 5

        Dim fechax As String
        fechax = Format(Now.Date, "yyyy/MM/dd")

        'carga de la base de datos de los articulos
        Dim tablalconn As String

        Select Case Form1.conn.Text

            Case "1"
                tablalconn = "L_TICKETS_APAR"

            Case "2"
                tablalconn = "L_TICKETS_APAR"

        End Select


        ' Any open connection is closed and reopened. If Open throws for any reason, including
        ' dbCon being Nothing, Form1.Conexion is called in its place.
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If

        Try
            Form1.dbCon.Open()
        Catch
            Form1.Conexion()
        End Try

        Dim conexion_ok As Boolean
        Try


        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            Form1.insertar_notificacion(" Error " & myerror.Message.ToString)
            Form1.gestion_de_error(myerror.Message.ToString)
            conexion_ok = False
        End Try
        'FIN CONEXION A LA BASE DE DATOS


        Dim Cadena As String = "temp_linea_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text
        ' The table name is built from the TPV, session and ticket numbers. For example, TPV 2,
        ' session 15 and ticket 340 give temp_linea_2_15_340.
        Dim comando As New MySql.Data.MySqlClient.MySqlCommand
        Dim comando_update As New MySql.Data.MySqlClient.MySqlCommand
        Dim lector As IDataReader
        comando.Connection = Form1.dbCon
        ' Only rows whose impr_coci is not '1' are read, so lines already flagged for the kitchen
        ' are skipped. Descending id puts the newest lines first.
        comando.CommandText = "SELECT * FROM " & Cadena & " where impr_coci <>'1' ORDER BY id DESC"
        comando.CommandType = CommandType.Text
        Try
            ' If the query fails, the error is shown and logged, and lector stays Nothing. The
            ' loop below then draws no rows and the slip holds only the header.
            lector = comando.ExecuteReader()

        Catch myerror As Exception
            MsgBox(myerror.Message.ToString)
            Form1.insertar_notificacion(" Error " & myerror.Message.ToString)
            Form1.gestion_de_error(myerror.Message.ToString)
        End Try

        Dim partido As String

        'BUCLE DONDE MANDAMOS A IMPRIMIR LINEAS 
        While lector IsNot Nothing AndAlso lector.Read

            ' Rows with an empty CANT, and articles whose code starts with "I-", are drawn as
            ' indented sub-lines. They get a "-> " prefix, and Mid cuts the whole text to 26
            ' characters, leaving 23 for the name. Other rows show up to 29 characters of the name
            ' at x=10.
            If lector("CANT") = "" Then
                e.Graphics.DrawString(Mid("-> " & lector("articulo"), 1, 26), fontEstadding, System.Drawing.Brushes.Black, 12, partex)
            ElseIf Mid(lector("Cod_Articulo"), 1, 2) = "I-" Then
                'MODIFICACION PARA INCIDENCIAS
                e.Graphics.DrawString(Mid("-> " & lector("articulo"), 1, 26), fontEstadding, System.Drawing.Brushes.Black, 12, partex)

            Else
                e.Graphics.DrawString(Mid(lector("articulo"), 1, 29), fontEstadding, System.Drawing.Brushes.Black, 10, partex)
            End If

            ' Each row's quantity is placed in the same column as the header of the layout chosen
            ' above.
            Select Case My.Settings.impr_ticket_enri
                Case 0
                    e.Graphics.DrawString(lector("cant"), fontEstadding, System.Drawing.Brushes.Black, 270, partex)

                Case pesx

                    e.Graphics.DrawString(lector("cant"), fontEstadding, System.Drawing.Brushes.Black, 195, partex)
            End Select
            partex = partex + 15
        End While
        ' Closing the reader releases the connection for other commands on Form1.dbCon.
        If lector IsNot Nothing Then lector.Close()

        partex = partex + 15


        Select Case My.Settings.impr_ticket_enri
            Case 0
                ' With layout 0, a tiny "." is drawn 150 units below the last row, so the printed
                ' output extends that far past the items.
                partex = partex + 150
                e.Graphics.DrawString(".", fontestandmin, System.Drawing.Brushes.Black, 100, partex)
            Case pesx

                Dim local As String
                local = Nlocal.Text
                Dim puntx As String
                puntx = Ntpv.Text
                Dim sesionx As String
                sesionx = Nsesion.Text
                Dim ticket As String
                ticket = Nticket.Text


                ' The TPV, session and ticket numbers are left-padded with zeros to 2, 4 and 7
                ' digits. For example, TPV "3" becomes "03" and ticket "45" becomes "0000045".
                While Len(puntx) < 2
                    puntx = "0" & puntx
                End While

                While Len(sesionx) < 4
                    sesionx = "0" & sesionx
                End While

                While Len(ticket) < 7
                    ticket = "0" & ticket
                End While


        End Select
        partex = partex + 10
        ' No further pages are requested, so rows that run past the bottom of the paper are not
        ' printed on a second page.
        e.HasMorePages = False
        font.Dispose()
        font2.Dispose()
        fontEstadding.Dispose()
        fontestandmin.Dispose()
        fontbig.Dispose()
    End Sub

    ''' <summary>
    ''' The arguments are untyped, so they arrive as Object.
    ''' </summary>
    Public Sub imprimir_TICKETS_fraccionados(importe, descripcion, numero)

        Dim prtDoc As New System.Drawing.Printing.PrintDocument

        ' A PrintPage handler receives only sender and the event args. The values therefore go
        ' into form fields before printing starts, where the handler can reach them.
        Me.N_numero_ticket_impr = numero
        Me.importe_ticket_impr = importe
        Me.descripcion_ticket_impr = descripcion
        ' The handler is attached to a new PrintDocument on each call, so handlers do not build up
        ' across calls.
        AddHandler prtDoc.PrintPage, AddressOf prt_Print_ticket_fraccionado

        ' No PrinterSettings are assigned, so Print sends the document to the system's default
        ' printer.
        prtDoc.Print()
    End Sub



End Class
