' Prints the kitchen copy of a parked order as a single page. The header is built from form
' controls and settings: shop and terminal, current time, ticket number, optional order number,
' dining room and table, tax ID, seller and client. Item rows are then read from this ticket's
' temporary MySQL line table, keeping only rows flagged for the kitchen. My.Settings.idioma picks
' the label language, and "1" and any unlisted value both give Spanish. A running Y coordinate,
' pos, moves down in fixed steps, and My.Settings.impr_ticket_enri switches between two column
' layouts.
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports System.DBNull

Partial Public Class TPV
    Inherits System.Windows.Forms.Form

#Region "Imprimir ticket"

    ''' <summary>
    ''' PrintPage handler. Each call draws one whole page from the form's current state, and the
    ''' fonts it creates are disposed before it returns.
    ''' </summary>
    Private Sub prt_Print_art_coci(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim str_Linea_main, str_linea_coci As String

        Dim margin_top As Single = e.MarginBounds.Top
        Dim margin_left As Single = e.MarginBounds.Left
        Dim font1, Font0 As Font
        Dim font_titulo As New Font("Arial", 8, System.Drawing.FontStyle.Regular)
        Dim font_cabecera As New Font("Arial", 6, System.Drawing.FontStyle.Regular)
        Dim pos As Integer
        Dim str_num_ticket As String
        Dim str_fecha As String
        Dim lineHeight, lineWidth As Single
        Dim sql As String
        Dim str_tabla_linea As String
        Dim str_tabla_temp_linea As String
        Dim Sw_error_mysql As Boolean

        str_num_ticket = Nticket.Text

        font1 = font_titulo
        lineHeight = font1.GetHeight(e.Graphics)

        Dim Font_tipo = New Font("Arial", 9, System.Drawing.FontStyle.Bold)
        Dim Font_pedido = New Font("Arial", 12, System.Drawing.FontStyle.Bold)

        Dim Font_letra_punto = New Font("Arial", 5, System.Drawing.FontStyle.Regular)

        ' pos starts at the Integer default of 0, so the first header line sits at y=15. Every
        ' string uses a fixed x of 10 or more, so MarginBounds does not affect where anything is
        ' placed.
        pos = pos + 15
        margin_top = margin_top + lineHeight


        e.Graphics.DrawString(Form1.Local.Text & " - TPV Nº " & ntpv.Text, font1, Brushes.Black, 10, pos)
        pos = pos + 15
        margin_top = margin_top + lineHeight
        e.Graphics.DrawString(Now.ToString, font1, Brushes.Black, 10, pos)
        pos = pos + 15


        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString(opciones.txt_ticket.Text & " " & str_num_ticket, Font_tipo, Brushes.Black, 10, pos)
            Case "2"
                e.Graphics.DrawString("Numéro de ticket: " & str_num_ticket, font1, Brushes.Black, 10, pos)
            Case "3"
                e.Graphics.DrawString("Ticket Number:" & str_num_ticket, font1, Brushes.Black, 10, pos)
            Case Else
                e.Graphics.DrawString(opciones.txt_ticket.Text & " " & str_num_ticket, Font_tipo, Brushes.Black, 10, pos)
        End Select

        pos = pos + 15
        ' The order number is drawn only when the setting is on, but pos still advances 20, so the
        ' gap is kept either way.
        If (My.Settings.impr_num_ped) = True Then
            e.Graphics.DrawString("Pedido N: " & ped_n.Text, Font_pedido, Brushes.Black, 10, pos)
        End If
        pos = pos + 20
        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString("Comedor / Mesa Nº: " & comedor.Text & " / " & nmesa.Text, font1, Brushes.Black, 10, pos)
            Case "2"
                e.Graphics.DrawString("Salle à manger / Tableau N º: " & comedor.Text & " / " & nmesa.Text, font1, Brushes.Black, 10, pos)
            Case "3"
                e.Graphics.DrawString("Dining Room / Table No:" & comedor.Text & "/" & nmesa.Text, font1, Brushes.Black, 10, pos)
            Case Else
                e.Graphics.DrawString("Comedor / Mesa Nº: " & comedor.Text & " / " & nmesa.Text, font1, Brushes.Black, 10, pos)
        End Select

        pos = pos + 15

        margin_top = margin_top + lineHeight



        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString("NIF: " & nif.Text, font1, Brushes.Black, 10, pos)
            Case "2"
                e.Graphics.DrawString("Document d'identité: " & nif.Text, font1, Brushes.Black, 10, pos)
            Case "3"
                e.Graphics.DrawString("Identify Card:" & nif.Text, font1, Brushes.Black, 10, pos)
            Case Else
                e.Graphics.DrawString("NIF: " & nif.Text, font1, Brushes.Black, 10, pos)
        End Select

        pos = pos + 15

        margin_top = margin_top + lineHeight
        ' The second advance leaves one blank row between the tax ID and the seller line.
        pos = pos + 15
        margin_top = margin_top + lineHeight
        ' There is no English case here, so language "3" falls to Else and prints the Spanish
        ' "Vendedor".
        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString("Vendedor: " & Nvend.Text, font1, Brushes.Black, 10, pos)
            Case "2"
                e.Graphics.DrawString("Vendeur: " & Nvend.Text, font1, Brushes.Black, 10, pos)
            Case Else
                e.Graphics.DrawString("Vendedor: " & Nvend.Text, font1, Brushes.Black, 10, pos)
        End Select

        pos = pos + 15

        ' Each language compares the client name with its own cash sentinel ("Ninguno", "Aucun",
        ' "None"). A matching name prints a cash-customer label instead of the name and surname.
        Select Case My.Settings.idioma
            Case "1"
                If ncli.Text = "Ninguno" Then
                    e.Graphics.DrawString("Cliente: Contado", font1, Brushes.Black, 10, pos)
                Else
                    e.Graphics.DrawString("Cliente: " & ncli.Text & " " & APEL_CLI.Text, font1, Brushes.Black, 10, pos)
                End If
            Case "2"
                If ncli.Text = "Aucun" Then
                    e.Graphics.DrawString("Client: Cash", font1, Brushes.Black, 10, pos)
                Else
                    e.Graphics.DrawString("Cliente: " & ncli.Text & " " & APEL_CLI.Text, font1, Brushes.Black, 10, pos)
                End If
            Case "3"
                If ncli.Text = "None" Then
                    e.Graphics.DrawString("Client: Cash", font1, Brushes.Black, 10, pos)
                Else
                    e.Graphics.DrawString("Client: " & ncli.Text & " " & APEL_CLI.Text, font1, Brushes.Black, 10, pos)
                End If
            Case Else
                If ncli.Text = "Ninguno" Then
                    e.Graphics.DrawString("Cliente: Contado", font1, Brushes.Black, 10, pos)
                Else
                    e.Graphics.DrawString("Cliente: " & ncli.Text & " " & APEL_CLI.Text, font1, Brushes.Black, 10, pos)
                End If
        End Select
        ' The 35-unit gap separates the client line from the item column headings.
        pos = pos + 35
        margin_top = margin_top + lineHeight
        Select Case My.Settings.idioma
            Case "1"
                e.Graphics.DrawString("Articulo", font1, Brushes.Black, 10, pos)
            Case "2"
                e.Graphics.DrawString("Produit", font1, Brushes.Black, 10, pos)
            Case "3"
                e.Graphics.DrawString("Item", font1, Brushes.Black, 10, pos)
            Case Else
                e.Graphics.DrawString("Articulo", font1, Brushes.Black, 10, pos)
        End Select
        ' In the False layout the quantity heading is at x=250 and the rule is drawn on the
        ' heading row itself. In the True layout the heading is at x=175 and the rule is drawn one
        ' row (15) lower and reaches x=270.
        Select Case My.Settings.impr_ticket_enri
            Case False
                Select Case My.Settings.idioma
                    Case "1"
                        e.Graphics.DrawString("Cant", font1, Brushes.Black, 250, pos)
                    Case "2"
                        e.Graphics.DrawString("Quantité", font1, Brushes.Black, 250, pos)
                    Case "3"
                        e.Graphics.DrawString("Qty", font1, Brushes.Black, 250, pos)
                    Case Else
                        e.Graphics.DrawString("Cant", font1, Brushes.Black, 250, pos)
                End Select
                e.Graphics.DrawLine(System.Drawing.Pens.Black, 5, pos, 160, pos)
            Case True
                Select Case My.Settings.idioma
                    Case "1"
                        e.Graphics.DrawString("Cant", font1, Brushes.Black, 175, pos)
                    Case "2"
                        e.Graphics.DrawString("Quantité", font1, Brushes.Black, 175, pos)
                    Case "3"
                        e.Graphics.DrawString("Qty", font1, Brushes.Black, 175, pos)
                    Case Else
                        e.Graphics.DrawString("Cant", font1, Brushes.Black, 175, pos)
                End Select

                pos = pos + 15

                e.Graphics.DrawLine(System.Drawing.Pens.Black, 5, pos, 270, pos)
        End Select

        pos = pos + 5

        str_fecha = Format(Now.Date, "yyyy/MM/dd")
        ' Both connection modes resolve to the same table name.
        Select Case Form1.conn.Text
            Case "1"
                str_tabla_linea = "L_TICKETS_APAR"
            Case "2"
                str_tabla_linea = "L_TICKETS_APAR"
        End Select
        ' The shared connection is closed and reopened. If reopening throws, Form1.Conexion is
        ' called to set it up again.
        If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()

        Try
            Form1.dbCon.Open()
        Catch ex As Exception
            Form1.Conexion()
        End Try

        Try
        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            Form1.insertar_notificacion(" Error " & myerror.Message.ToString)
            Form1.gestion_de_error(myerror.Message.ToString)
            Sw_error_mysql = False
        End Try

        ' Each terminal, session and ticket has its own line table. For example, terminal 2,
        ' session 15 and ticket 300 give temp_linea_2_15_300.
        str_tabla_temp_linea = "temp_linea_" & ntpv.Text & "_" & nsesion.Text & "_" & Nticket.Text

        Dim dbcommand, Cmd_update As New MySqlCommand

        dbcommand.Connection = Form1.dbCon
        ' Backticks in the name are doubled so it stays one quoted identifier. Only rows with
        ' impr_coci '1' are read, newest id first.
        dbcommand.CommandText = "SELECT * FROM `" & str_tabla_temp_linea.Replace("`", "``") & "` where impr_coci ='1' ORDER BY id DESC"
        dbcommand.CommandType = System.Data.CommandType.Text

        Try
        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            Form1.insertar_notificacion(" Error " & myerror.Message.ToString)
            Form1.gestion_de_error(myerror.Message.ToString)
        End Try

        Dim r As IDataReader = dbcommand.ExecuteReader()

        While r.Read

            ' A row with an empty quantity is drawn as a sub-line. It gets an "-> " prefix and a
            ' 2-unit indent, and is cut to 26 characters in total, which leaves at most 23
            ' characters of the item name.
            If r("CANT") = "" Then
                e.Graphics.DrawString(Mid(("-> " & r("articulo")), 1, 26), Font_tipo, Brushes.Black, 12, pos)
            Else

                ' Codes starting with "I-" get the same arrow treatment even when they have a
                ' quantity.
                If (Mid(r("Cod_Articulo"), 1, 2) = "I-") = True Then
                    e.Graphics.DrawString(Mid(("-> " & r("articulo")), 1, 26), Font_tipo, Brushes.Black, 12, pos)

                Else
                    ' Ordinary items are printed flush at x=10 and truncated to 29 characters.
                    e.Graphics.DrawString(Mid((r("articulo")), 1, 29), Font_tipo, Brushes.Black, 10, pos)
                End If
            End If

            ' Quantities sit 20 units right of their heading in both layouts: 250 to 270 and 175
            ' to 195.
            Select Case My.Settings.impr_ticket_enri
                Case False
                    e.Graphics.DrawString(r("cant"), Font_tipo, Brushes.Black, 270, pos)
                Case True
                    e.Graphics.DrawString(r("cant"), Font_tipo, Brushes.Black, 195, pos)
            End Select
            ' Each item takes one 15-unit row, so no row wrapping or page breaking is done.
            pos = pos + 15
        End While
        r.Close()
        pos = pos + 15
        Dim txt_num_ticket, txt_Ntpv, txt_nsesion, txt_Nlocal As String

        ' Impresión para cola
        ' En ticket nsesion pasa a 4 digitos, en vez de 3.
        Select Case My.Settings.impr_ticket_enri
            ' In the plain layout a tiny dot is drawn 150 units below the last row, so the printed
            ' area extends that far past the items.
            Case False
                pos = pos + 150
                e.Graphics.DrawString(".", Font_letra_punto, Brushes.Black, 100, pos)
            ' Terminal, session and ticket numbers are left-padded with zeros to 2, 4 and 7
            ' digits. For example, "3", "12" and "45" become "03", "0012" and "0000045". Values
            ' already that long stay unchanged.
            Case True
                txt_Nlocal = Nlocal.Text
                txt_Ntpv = Ntpv.Text
                txt_nsesion = Nsesion.Text
                txt_num_ticket = Nticket.Text

                Do While Len(txt_Ntpv) < 2
                    txt_Ntpv = "0" & txt_Ntpv
                Loop
                Do While Len(txt_nsesion) < 4
                    txt_nsesion = "0" & txt_nsesion
                Loop
                Do While Len(txt_num_ticket) < 7
                    txt_num_ticket = "0" & txt_num_ticket
                Loop

        End Select
        pos = pos + 10

        ' The page is always the last one. Rows that run past the bottom are not continued on a
        ' new page.
        e.HasMorePages = False

        ' The fonts created in this handler are disposed here. font1 refers to font_titulo, so it
        ' is released by the same call.
        font_titulo.Dispose()
        font_cabecera.Dispose()
        Font_tipo.Dispose()
        Font_pedido.Dispose()
        Font_letra_punto.Dispose()

    End Sub

#End Region

End Class
