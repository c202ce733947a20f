' Prints a kitchen order ticket in large bold text as a PrintPage handler of the TPV form. A
' header is built from form controls: venue, terminal, date, ticket, optional order number, dining
' room and table, NIF, seller and client. Its labels follow the My.Settings.idioma language
' setting. Order lines are then read from a per-ticket MySQL table named from the terminal,
' session and ticket numbers, keeping only rows with impr_coci '2'. The impr_ticket_enri setting
' moves the quantity column and the rule line, and the shared Form1.dbCon connection is closed and
' reopened before the query.
Imports System
Imports System.IO.Path
Imports System.data
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports MySql.Data.Types
Imports System.Windows.Forms
Imports System.Drawing.Color
Imports System.Math
Imports System.Drawing.Printing
Imports System.Char
Partial Public Class TPV
    Inherits System.Windows.Forms.Form

#Region "Compartido"

    ''' <summary>
    ''' Rows are placed with the vertical cursor fila, which starts at 0. Text is drawn at fixed x
    ''' positions in page units rather than relative to the margin bounds.
    ''' </summary>
    Private Sub prt_Print_art_coci_2(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' impresion de pedidos de cocina a !!!!!!!!  DOBLE ANCHO  !!!!!!!!!!!!!!!

        Dim salir As Boolean = True
        Static num_ticket As Integer
        Dim fila As Integer
        Dim xmargin As Single = e.MarginBounds.Top
        Dim ymargin As Single = e.MarginBounds.Left
        Dim fuente1 As New Font("Arial", 8, FontStyle.Regular)
        Dim tamaño_actual As Font
        Dim fuente_codigo As New Font("Arial", 6, FontStyle.Regular)
        Dim texto_ticket As String
        tamaño_actual = fuente1
        ' neto1 is the line height of the 8-point font as measured on this printer's Graphics
        ' object.
        Dim neto1 As Single = tamaño_actual.GetHeight(e.Graphics)

        Dim fuente2 As New Font("Arial", 9, FontStyle.Bold)
        Dim fuente5 As New Font("Arial", 5, FontStyle.Regular)
        Dim fuente3 As New Font("Arial", 12, FontStyle.Bold)

        ' Each header row advances fila by 15. Rows land at venue 15, date 30, ticket 45, order
        ' number 60, table 75 and NIF 90. Two steps follow, so seller is at 120 and client at 135,
        ' and the column titles come 35 lower at 170.
        fila = fila + 15

        xmargin = xmargin + neto1
        e.Graphics.DrawString(Form1.Local.Text + " - TPV Nº " + Me.Ntpv.Text, fuente1, Brushes.Black, 10, fila)

        fila = fila + 15
        xmargin = xmargin + neto1
        e.Graphics.DrawString(Now.ToString, fuente1, Brushes.Black, 10, fila)



        fila = fila + 15


        texto_ticket = Me.Nticket.Text


        ' Language "1" and any unrecognised value use the caption from opciones.txt_ticket in bold
        ' 9 point. "2" uses French and "3" English, both in regular 8 point.
        Select Case My.Settings.idioma
            Case Is = "1"
                e.Graphics.DrawString(opciones.txt_ticket.Text & " " & texto_ticket, fuente2, Brushes.Black, 10, fila)
            Case Is = "2"
                e.Graphics.DrawString("Numéro de ticket: " & texto_ticket, fuente1, Brushes.Black, 10, fila)
            Case Is = "3"
                e.Graphics.DrawString("Ticket Number:" & texto_ticket, fuente1, Brushes.Black, 10, fila)
            Case Else
                e.Graphics.DrawString(opciones.txt_ticket.Text & " " & texto_ticket, fuente2, Brushes.Black, 10, fila)
        End Select

        fila = fila + 15
        ' The order number prints only when impr_num_ped is set, but the 15-unit advance below
        ' always happens, so the row stays blank otherwise.
        If My.Settings.impr_num_ped = True Then
            e.Graphics.DrawString("Pedido N: " & Me.ped_n.Text, fuente3, Brushes.Black, 10, fila)
        End If

        fila = fila + 15

        Select Case My.Settings.idioma
            Case Is = "1"
                e.Graphics.DrawString("Comedor / Mesa Nº: " & Me.comedor.Text & " / " & Me.nmesa.Text, fuente1, Brushes.Black, 10, fila)
            Case Is = "2"
                e.Graphics.DrawString("Salle à manger / Tableau N º: " & Me.comedor.Text & " / " & Me.nmesa.Text, fuente1, Brushes.Black, 10, fila)
            Case Is = "3"
                e.Graphics.DrawString("Dining Room / Table No:" & Me.comedor.Text & "/" & Me.nmesa.Text, fuente1, Brushes.Black, 10, fila)
            Case Else
                e.Graphics.DrawString("Comedor / Mesa Nº: " & Me.comedor.Text & " / " & Me.nmesa.Text, fuente1, Brushes.Black, 10, fila)
        End Select

        fila = fila + 15

        xmargin = xmargin + neto1


        Select Case My.Settings.idioma
            Case Is = "1"
                e.Graphics.DrawString("NIF: " & Me.nif.Text, fuente1, Brushes.Black, 10, fila)
            Case Is = "2"
                e.Graphics.DrawString("Document d'identité: " & Me.nif.Text, fuente1, Brushes.Black, 10, fila)
            Case Is = "3"
                e.Graphics.DrawString("Identify Card:" & Me.nif.Text, fuente1, Brushes.Black, 10, fila)
            Case Else
                e.Graphics.DrawString("NIF: " & Me.nif.Text, fuente1, Brushes.Black, 10, fila)
        End Select
        fila = fila + 15
        xmargin = xmargin + neto1
        fila = fila + 15
        xmargin = xmargin + neto1


        Select Case My.Settings.idioma
            Case Is = "1"
                e.Graphics.DrawString("Vendedor: " & Me.Nvend.Text, fuente1, Brushes.Black, 10, fila)
            Case Is = "2"
                e.Graphics.DrawString("Vendeur: " & Me.Nvend.Text, fuente1, Brushes.Black, 10, fila)
            Case Else
                e.Graphics.DrawString("Vendedor: " & Me.Nvend.Text, fuente1, Brushes.Black, 10, fila)
        End Select
        fila = fila + 15


        ' The cash-sale test compares the client text with the word for "none" in the chosen
        ' language. Any other value prints the client name followed by the surname from APEL_CLI.
        Select Case My.Settings.idioma
            Case Is = "1"
                If Me.ncli.Text = "Ninguno" Then
                    e.Graphics.DrawString("Cliente: Contado", fuente1, Brushes.Black, 10, fila)
                Else
                    e.Graphics.DrawString("Cliente: " & Me.ncli.Text & " " & Me.APEL_CLI.Text, fuente1, Brushes.Black, 10, fila)
                End If
            Case Is = "2"
                If Me.ncli.Text = "Aucun" Then
                    e.Graphics.DrawString("Client: Cash", fuente1, Brushes.Black, 10, fila)
                Else
                    e.Graphics.DrawString("Cliente: " & Me.ncli.Text & " " & Me.APEL_CLI.Text, fuente1, Brushes.Black, 10, fila)
                End If
            Case Is = "3"
                If Me.ncli.Text = "None" Then
                    e.Graphics.DrawString("Client: Cash", fuente1, Brushes.Black, 10, fila)
                Else
                    e.Graphics.DrawString("Client: " & Me.ncli.Text & " " & Me.APEL_CLI.Text, fuente1, Brushes.Black, 10, fila)
                End If
            Case Else
                If Me.ncli.Text = "Ninguno" Then
                    e.Graphics.DrawString("Cliente: Contado", fuente1, Brushes.Black, 10, fila)
                Else
                    e.Graphics.DrawString("Cliente: " & Me.ncli.Text & " " & Me.APEL_CLI.Text, fuente1, Brushes.Black, 10, fila)
                End If
        End Select


        fila = fila + 35
        xmargin = xmargin + neto1

        Select Case My.Settings.idioma
            Case Is = "1"
                e.Graphics.DrawString("Articulo", fuente1, Brushes.Black, 10, fila)
            Case Is = "2"
                e.Graphics.DrawString("Produit", fuente1, Brushes.Black, 10, fila)
            Case Is = "3"
                e.Graphics.DrawString("Item", fuente1, Brushes.Black, 10, fila)
            Case Else
                e.Graphics.DrawString("Articulo", fuente1, Brushes.Black, 10, fila)
        End Select


        ' Without impr_ticket_enri, the quantity title sits at x 250 and a rule from x 5 to 160 is
        ' drawn through the title row at 170, so items start at 175. With it, the title sits at x
        ' 175 and the rule drops to 185 and spans 5 to 270, so items start at 190.
        If My.Settings.impr_ticket_enri = False Then
            Select Case My.Settings.idioma
                Case Is = "1"
                    e.Graphics.DrawString("Cant", fuente1, Brushes.Black, 250, fila)
                Case Is = "2"
                    e.Graphics.DrawString("Quantité", fuente1, Brushes.Black, 250, fila)
                Case Is = "3"
                    e.Graphics.DrawString("Qty", fuente1, Brushes.Black, 250, fila)
                Case Else
                    e.Graphics.DrawString("Cant", fuente1, Brushes.Black, 250, fila)
            End Select
            e.Graphics.DrawLine(Pens.Black, 5, fila, 160, fila)

        ElseIf My.Settings.impr_ticket_enri = True Then
            Select Case My.Settings.idioma
                Case Is = "1"
                    e.Graphics.DrawString("Cant", fuente1, Brushes.Black, 175, fila)
                Case Is = "2"
                    e.Graphics.DrawString("Quantité", fuente1, Brushes.Black, 175, fila)
                Case Is = "3"
                    e.Graphics.DrawString("Qty", fuente1, Brushes.Black, 175, fila)
                Case Else
                    e.Graphics.DrawString("Cant", fuente1, Brushes.Black, 175, fila)
            End Select
            fila = fila + 15
            e.Graphics.DrawLine(Pens.Black, 5, fila, 270, fila)
        End If


        fila = fila + 5

        Dim hoy_P1 As String
        hoy_P1 = Format(Now.Date, "yyyy/MM/dd")
        Dim tabla1 As String
        ' Connection types "1" and "2" both select the same table name; any other value leaves
        ' tabla1 as Nothing.
        Select Case Form1.conn.Text
            Case Is = "1"
                tabla1 = "L_TICKETS_APAR"
            Case Is = "2"
                tabla1 = "L_TICKETS_APAR"
        End Select

        ' The shared connection is closed if it exists and then opened again. If Open throws,
        ' including when dbCon is Nothing, the bare Catch calls Form1.Conexion to set the
        ' connection up.
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open()
        Catch
            Form1.Conexion()
        End Try

        Dim resultado As Boolean
        Try

        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            Form1.insertar_notificacion(" Error " + myerror.Message.ToString)
            Form1.gestion_de_error(myerror.Message.ToString)
            resultado = False
        End Try

        Dim nom_temp As String
        ' The table name joins terminal, session and ticket. For example, terminal 3, session 12
        ' and ticket 45 give temp_linea_3_12_45, and that name is concatenated straight into the
        ' SQL text.
        nom_temp = "temp_linea_" & Me.Ntpv.Text & "_" & Me.Nsesion.Text & "_" & Me.Nticket.Text
        Dim cmd As New MySqlCommand
        Dim cmd1 As New MySqlCommand
        Dim readerObj As IDataReader
        cmd.Connection = Form1.dbCon
        ' Only lines marked impr_coci = '2' are printed, newest first, because id is sorted
        ' descending.
        cmd.CommandText = "SELECT * FROM " & nom_temp & " where impr_coci ='2' ORDER BY id DESC"
        cmd.CommandType = CommandType.Text
        Try
        readerObj = cmd.ExecuteReader
        Do While readerObj.Read()
            ' Rows with an empty CANT, or a Cod_Articulo starting with "I-", are drawn indented at
            ' x 12 with a "-> " prefix. Mid to 26 characters counts the 3-character prefix, so 23
            ' characters of the article remain. Other rows start at x 10 with up to 29 characters,
            ' and shorter names print whole.
            If readerObj("CANT") = "" Then
                e.Graphics.DrawString(Mid("-> " & readerObj("articulo"), 1, 26), fuente2, Brushes.Black, 12, fila)
            ElseIf Mid(readerObj("Cod_Articulo"), 1, 2) = "I-" Then
                e.Graphics.DrawString(Mid("-> " & readerObj("articulo"), 1, 26), fuente2, Brushes.Black, 12, fila)
            Else
                e.Graphics.DrawString(Mid(readerObj("articulo"), 1, 29), fuente2, Brushes.Black, 10, fila)
            End If
            ' The quantity value is drawn 20 units right of its column title: at x 270 against
            ' 250, or x 195 against 175.
            If My.Settings.impr_ticket_enri = False Then
                e.Graphics.DrawString(readerObj("cant"), fuente2, Brushes.Black, 270, fila)
            ElseIf My.Settings.impr_ticket_enri = True Then
                e.Graphics.DrawString(readerObj("cant"), fuente2, Brushes.Black, 195, fila)
            End If

            ' Each item takes one 15-unit row in the bold 9-point font.
            fila = fila + 15
        Loop
        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            Form1.insertar_notificacion(" Error " + myerror.Message.ToString)
            Form1.gestion_de_error(myerror.Message.ToString)
        Finally
            If Not readerObj Is Nothing Then readerObj.Close()
        End Try

        fila = fila + 15
        ' seguimos con el  Ticket de cocina doble  ....
        If My.Settings.impr_ticket_enri = False Then
            ' In the plain layout the page is extended 150 units past the last item, and a 5-point
            ' dot at x 100 is drawn there.
            fila = fila + 150

            e.Graphics.DrawString(".", fuente5, Brushes.Black, 100, fila)
        ElseIf My.Settings.impr_ticket_enri = True Then

            ' In the alternative layout the terminal, session and ticket numbers are left-padded
            ' with zeros to widths 2, 4 and 7. For example, ticket 45 becomes 0000045; values
            ' already that long stay unchanged.
            Dim str_local As String
            Dim str_tpv As String
            Dim str_sesion As String
            Dim str_ticket As String
            str_local = Me.Nlocal.Text
            str_tpv = Me.Ntpv.Text
            str_sesion = Me.Nsesion.Text
            str_ticket = Me.Nticket.Text

            Do While Len(str_tpv) < 2
                str_tpv = "0" & str_tpv
            Loop
            Do While Len(str_sesion) < 4
                str_sesion = "0" & str_sesion
            Loop
            Do While Len(str_ticket) < 7
                str_ticket = "0" & str_ticket
            Loop

        End If

        fila = fila + 10

        ' No further PrintPage call follows this one. The fonts created at the start of every call
        ' are disposed here.
        e.HasMorePages = False
        fuente1.Dispose()
        fuente_codigo.Dispose()
        fuente2.Dispose()
        fuente5.Dispose()
        fuente3.Dispose()
    End Sub

#End Region

End Class
