' Computes payment and ticket-type totals for the tickets listed in DataGrid4, and handles the
' listing's search, export, print, filter and row actions. sacar_totales reads each listed ticket
' again from the TICKETS table, using the ID in column 0 and the shared Form1.dbCon connection,
' and writes the sums into the total labels. Clicking a row stores its trimmed ID, ticket and TPV
' values in a_modificar, id_tick and id_TPV. Double-clicking loads the ticket into Modtick and
' shows it as a dialog. Both invoice-print handlers set the shared datgr, Filas, Columnas and
' pagina before prt_PrintPage draws the pages, then reset f to 0.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing

Partial Public Class TICKETS_ventas_de_CLIENTES
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs one query per grid row and builds running sums for ticket count, cash, card,
    ''' fingerprint, credit (TC), top-ups, invitations and mr. The labels are written only after the
    ''' loop. An empty grid, or a connection that fails to open, leaves them unchanged, and any sums
    ''' already gathered are dropped.
    ''' </summary>
    Public Sub sacar_totales()
        Dim ROW_c As Integer
        Dim Row4 As String = CStr(DataGrid4.RowCount)
        Dim vent As Integer
        Dim vta_contx, vta_tarjx, vta_hux, vta_tc, REC, TI, MR_TOTALES As Double
        If Row4 = 0 Then
            Exit Sub
        End If
        Modtick.llenarLOCALES()
        Modtick.llenar_cliente()
        Modtick.llenar_vendedores()
        Form1.llenarTPV_mod()
        ROW_c = 0
        ' Row4 holds the row count as text, and VB converts it to a number for the comparisons
        ' here and on the empty-grid check.
        While ROW_c <= Row4 - 1
            Dim id_fila = DataGrid4.Rows(ROW_c).Cells(0).Value
            Dim sql As Boolean = True
            ' The shared connection is closed before each Open so that Open is never called on a
            ' connection left open by an earlier row or another method. Only MySqlException is
            ' caught below.
            If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
            Try
                Form1.dbCon.Open()
            Catch myerror As MySql.Data.MySqlClient.MySqlException
                MsgBox(myerror.Message().ToString)
                sql = False
            End Try
            If Not sql Then Exit Sub

            Dim command As MySqlCommand = New MySqlCommand()
            command.Connection = Form1.dbCon
            command.CommandText = "SELECT * FROM `TICKETS` WHERE `ID`=@id;"
            ' Str turns the cell value into text with a leading space for non-negative numbers,
            ' and the parameter is sent as that text.
            command.Parameters.AddWithValue("@id", Str(id_fila))
            command.CommandType = CommandType.Text
            Dim reader As IDataReader = command.ExecuteReader()
            Dim campo_forma, campo_forma3 As Object
            ' Each ticket row returned adds one to vent and adds its amounts to the running
            ' totals.
            While (reader.Read())
                ' mr is added before any type or payment check, so top-ups and invitations count
                ' toward totmr too.
                MR_TOTALES = MR_TOTALES + CDbl(reader.Item("mr"))
                campo_forma = reader.Item("f_pago")
                ' Top-ups are counted only in REC, whatever the payment method.
                If reader.Item("tipo") = "Recarga" Then campo_forma = ""
                ' Example: a Tarjeta ticket with fp1 30, F_PAGO_2 Contado and fp2 5 adds 30 to
                ' card and 5 to cash. If F_PAGO_2 is TC instead, the 5 skips cash here and goes to
                ' vta_tc in the second Select below.
                Select Case campo_forma
                    Case "Contado"
                        If reader.Item("tipo") <> "Recarga" Then 'no sumamos las recargas, que se cobran al contado pero no las sumamos en el contado de tickets 
                            vta_contx = vta_contx + CDbl(reader.Item("importe_entregado_fp1"))
                        End If

                    ' For card and fingerprint tickets, the first amount goes to that method and
                    ' the second amount counts as cash unless it was paid on credit.
                    Case "Tarjeta"
                        vta_tarjx = vta_tarjx + CDbl(reader.Item("importe_entregado_fp1"))
                        If reader.Item("F_PAGO_2") <> "TC" Then vta_contx = vta_contx + CDbl(reader.Item("importe_entregado_fp2"))
                    Case "Huella"
                        vta_hux = vta_hux + CDbl(reader.Item("importe_entregado_fp1"))
                        If reader.Item("F_PAGO_2") <> "TC" Then vta_contx = vta_contx + CDbl(reader.Item("importe_entregado_fp2"))
                    ' A TC ticket puts only its first amount into vta_tc here. A second amount
                    ' paid by TC is added by the next Select.
                    Case "TC"
                        vta_tc = vta_tc + CDbl(reader.Item("importe_entregado_fp1"))
                End Select
                ' For the second payment method, only TC amounts are summed here. Top-ups are
                ' blanked again so their second amount never reaches vta_tc.
                campo_forma3 = reader.Item("F_PAGO_2")
                If reader.Item("tipo") = "Recarga" Then campo_forma3 = ""
                Select Case campo_forma3

                    Case "TC"
                        vta_tc = vta_tc + CDbl(reader.Item("importe_entregado_fp2"))
                End Select
                ' Counts every ticket row read, top-ups and invitations included.
                vent = vent + 1

                ' Venta matches but adds nothing. Only top-ups and invitations get their own
                ' totals, taken from importe_total.
                Select Case reader.Item("tipo")
                    Case "Recarga"
                        REC = REC + CDbl(reader.Item("importe_total"))
                    Case "Invitacion"
                        TI = TI + CDbl(reader.Item("importe_total"))
                    Case "Venta"
                End Select

            End While
            ROW_c = ROW_c + 1
        End While

        ' Numbers are assigned to the labels and converted to text implicitly, using the current
        ' culture's number format.
        totti.Text = vent
        totvc.Text = vta_contx
        totvt.Text = vta_tarjx
        totvh.Text = vta_hux
        totr.Text = REC
        toti.Text = TI
        totvtc.Text = vta_tc


        ' Top-ups are kept out of the payment method totals above but added back here, so each is counted once.
        ' Invitations are left out. Example: cash 10, card 5, top-ups 20 gives 35.
        totv.Text = vta_contx + vta_tarjx + vta_hux + REC + vta_tc

        totmr.Text = MR_TOTALES

        Form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' Runs the listing search again on every keystroke. Button22 runs the same search on demand.
    ''' </summary>
    Private Sub que_TextChanged(sender As Object, e As EventArgs) Handles que.TextChanged
        Form1.showgridbus_list_tick_alba_cliente(que.Text)
    End Sub

    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        Form1.showgridbus_list_tick_alba_cliente(que.Text)
    End Sub


    ''' <summary>
    ''' Hides the form instead of closing it, so the instance and its grid contents stay available
    ''' for the next Show.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Exports the grid through Form1.Exportar. Any exception is shown in full in a message box and
    ''' not passed on.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click


        Try

            Form1.Exportar(DataGrid4)

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    Private Sub ExportarAExcelToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ExportarAExcelToolStripMenuItem.Click


    End Sub

    ''' <summary>
    ''' Menu version of Button6_Click, running the same export.
    ''' </summary>
    Private Sub ExportarAExcelToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ExportarAExcelToolStripMenuItem1.Click
        Try

            Form1.Exportar(DataGrid4)

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' Prints only when an invoice printer is set. The "no printer" word it checks depends on
    ''' My.Settings.idioma: 2 uses the French word, 3 the English word, and 1 or any other value the
    ''' Spanish word. The grid is then printed in landscape.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Select Case My.Settings.idioma

            Case "1"
                If My.Settings.impresora_facturas = "" Or My.Settings.impresora_facturas = "Ninguna" Then
                    MsgBox("Por favor, primero seleccione impresora")
                    Exit Sub
                End If
            Case "2"
                If My.Settings.impresora_facturas = "" Or My.Settings.impresora_facturas = "Aucun" Then
                    MsgBox("S'il vous plaît première imprimante select")
                    Exit Sub
                End If
            Case "3"
                If My.Settings.impresora_facturas = "" Or My.Settings.impresora_facturas = "None" Then
                    MsgBox("Please first select printer")
                    Exit Sub
                End If
            Case Else
                If My.Settings.impresora_facturas = "" Or My.Settings.impresora_facturas = "Ninguna" Then
                    MsgBox("Por favor, primero seleccione impresora")
                    Exit Sub
                End If

        End Select
        ' prt_PrintPage reads datgr, Filas, Columnas and pagina, so they must be set before Print.
        ' pagina starts at 1 for each job.
        datgr = DataGrid4
        Filas = datgr.RowCount
        Columnas = datgr.ColumnCount

        Dim doc As New Printing.PrintDocument
        doc.PrinterSettings.PrinterName = My.Settings.impresora_facturas
        doc.DefaultPageSettings.Landscape = True
        pagina = 1
        AddHandler doc.PrintPage, AddressOf prt_PrintPage
        Try
            doc.Print()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        ' f is reset to 0 after every job, whether or not Print threw, so the next job does not
        ' inherit its value.
        f = 0
    End Sub

    Private Sub ImprimirEnImpresoraDeFACTURASToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles ImprimirEnImpresoraDeFacturasToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Menu version of Button7_Click, with the same printer check and the same print job.
    ''' </summary>
    Private Sub ImprimirEnImpresoraDeFACTURASToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ImprimirEnImpresoraDeFacturasToolStripMenuItem1.Click
        Select Case My.Settings.idioma

            Case "1"
                If My.Settings.impresora_facturas = "" Or My.Settings.impresora_facturas = "Ninguna" Then
                    MsgBox("Por favor, primero seleccione impresora")
                    Exit Sub
                End If
            Case "2"
                If My.Settings.impresora_facturas = "" Or My.Settings.impresora_facturas = "Aucun" Then
                    MsgBox("S'il vous plaît première imprimante select")
                    Exit Sub
                End If
            Case "3"
                If My.Settings.impresora_facturas = "" Or My.Settings.impresora_facturas = "None" Then
                    MsgBox("Please first select printer")
                    Exit Sub
                End If
            Case Else
                If My.Settings.impresora_facturas = "" Or My.Settings.impresora_facturas = "Ninguna" Then
                    MsgBox("Por favor, primero seleccione impresora")
                    Exit Sub
                End If

        End Select
        datgr = DataGrid4
        Filas = datgr.RowCount
        Columnas = datgr.ColumnCount

        Dim doc As New Printing.PrintDocument
        doc.PrinterSettings.PrinterName = My.Settings.impresora_facturas
        doc.DefaultPageSettings.Landscape = True
        pagina = 1
        AddHandler doc.PrintPage, AddressOf prt_PrintPage
        Try
            doc.Print()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        f = 0


    End Sub

    ''' <summary>
    ''' Fills the location and client lists on Form1 before opening the filter dialog modally.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Form1.llenarLOCALES()
        Form1.llenartodos_CLIENTES()
        Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES.ShowDialog()
    End Sub

    Private Sub FiltroToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles FiltroToolStripMenuItem.Click
        Form1.llenarLOCALES()
        Form1.llenartodos_CLIENTES()
        Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES.ShowDialog()
    End Sub

    ''' <summary>
    ''' Stores the clicked row's ID (column 0), ticket (column 1) and TPV (column 2) as trimmed
    ''' text. Header clicks (row index -1) and rows with an empty ID are ignored.
    ''' </summary>
    Private Sub DataGrid4_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellClick
        If (e.RowIndex < 0) Then Exit Sub
        Dim checkcellClicked = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If checkcellClicked Is Nothing OrElse (checkcellClicked.ToString = "") Then Exit Sub
        Dim A_MODIFICAR2 = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        ' Str adds a leading space before non-negative numbers, which the Trim calls below remove.
        id_tick = Str(DataGrid4.Rows(e.RowIndex).Cells(1).Value)
        a_modificar = Str(A_MODIFICAR2)
        a_modificar = a_modificar.Trim
        id_tick = id_tick.Trim
        id_TPV = Str(DataGrid4.Rows(e.RowIndex).Cells(2).Value)
        id_TPV = id_TPV.Trim

        ' Column 23 holds a signature file name under c:\infodTPV2\firmas. The old image is
        ' disposed only after the new one has replaced it, so the PictureBox never shows a
        ' disposed image.
        If e.ColumnIndex = 23 Then
            ver_firma.Show()
            ver_firma.Visible = True
            Dim firma_anterior As Image = ver_firma.PictureBox1.Image
            ver_firma.PictureBox1.Image = Image.FromFile("c:\infodTPV2\firmas\" & DataGrid4.Rows(e.RowIndex).Cells(23).Value)
            If firma_anterior IsNot Nothing Then firma_anterior.Dispose()
        End If
        ' Button12 is shown only when column 24 reads exactly Correcto. Any other value, including
        ' an empty cell, hides it.
        Dim valor As String = DataGrid4.Rows(e.RowIndex).Cells(24).Value
        If valor = "Correcto" Then
            Button12.Visible = True
        Else
            Button12.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Loads the double-clicked ticket into Modtick and shows it modally. The lookup lists are
    ''' filled first because several combo boxes are then set by index, taken from the ticket's
    ''' stored values through Val.
    ''' </summary>
    Private Sub DataGrid4_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellDoubleClick
        If (e.RowIndex < 0) Then Exit Sub
        Modtick.llenarLOCALES()
        Modtick.llenar_cliente()
        Modtick.llenar_vendedores()
        Form1.llenarTPV_mod()
        Dim checkcellClicked = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If checkcellClicked Is Nothing OrElse (checkcellClicked.ToString = "") Then Exit Sub
        Dim id_fila = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        Dim sql As Boolean = True

        If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
        Try
            Form1.dbCon.Open()

        Catch myerror As MySql.Data.MySqlClient.MySqlException
            MsgBox(myerror.Message().ToString)
            sql = False
        End Try
        If Not sql Then Exit Sub

        Dim command As MySqlCommand = New MySqlCommand()
        command.Connection = Form1.dbCon
        command.CommandText = "SELECT * FROM `TICKETS` WHERE `ID`=@id;"
        command.Parameters.AddWithValue("@id", Str(id_fila))
        command.CommandType = CommandType.Text
        Dim reader As IDataReader = command.ExecuteReader()

        While (reader.Read())
            With Modtick
                .nticket.Text = reader.Item("n_ticket")
                .local.SelectedIndex = Val(reader.Item("local"))
                .local.Text = Val(reader.Item("local"))
                .tpv.SelectedIndex = Val(reader.Item("TPV"))
                .tpv.Text = Val(reader.Item("TPV"))
                .nsesion.Text = reader.Item("sesion")
                .nsesion.Text = reader.Item("sesion")
                ' If the stored vendedor value is not a valid index, SelectedIndex throws and the
                ' value is written as text instead.
                Try
                    .vendedor.SelectedIndex = Val(reader.Item("vendedor"))
                Catch
                    .vendedor.Text = Val(reader.Item("vendedor"))
                End Try
                .cliente.SelectedIndex = Val(reader.Item("cliente"))
                .fpago.Text = reader.Item("f_pago")
                .fecha.Text = reader.Item("fecha")
                .hora.Text = reader.Item("hora")
                .imp_entre.Text = reader.Item("importe_entregado_fp1")
                .imp_dev.Text = reader.Item("importe_devuelto")
                .imp_tot.Text = reader.Item("importe_total")
                .tipo.Text = reader.Item("tipo")
            End With
        End While

        ' The reader is closed before llenar_ltickect runs. The connection stays open while the
        ' dialog is shown and is closed only after the dialog returns.
        reader.Close()
        reader = Nothing
        Modtick.llenar_ltickect()
        Modtick.ShowDialog()
        Form1.dbCon.Close()
    End Sub


    ''' <summary>
    ''' Prints through prt_PrintPage_ivas only when the grid has rows. Unlike Button7_Click, it sets
    ''' no printer name, orientation or shared print state, so the PrintDocument defaults apply.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Dim numrows As Integer
        numrows = DataGrid4.RowCount

        If numrows > 0 Then
            Dim doc As New Printing.PrintDocument
            AddHandler doc.PrintPage, AddressOf prt_PrintPage_ivas
            Try
                doc.Print()
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        Else


        End If
    End Sub


End Class
