' Lists cash-closing records and reports on them. Button1 asks Form1.showgridarq to fill DataGrid4
' from the chosen filters, then sacar_totales looks up each listed ID in the ARQUEOS table and
' sums its amounts into the total labels. Clicking or double-clicking a row loads that record into
' the modarq form and shows it modally. Button5 prints the grid over as many landscape pages as
' needed, with the class fields f, Filas, Columnas, datgr and pagina carrying state from one
' PrintPage call to the next. Every database step shares the connection Form1.dbCon, which each
' method closes, reopens and closes again itself.
Imports MySql.Data.MySqlClient
Public Class listARQUEOS

    ''' <summary>
    ''' Index of the next grid row to print. It lives at class level so each PrintPage call resumes
    ''' where the previous page stopped, and Button5 sets it back to 0 once printing returns.
    ''' </summary>
    Dim f As Integer
    Dim c As Integer
    Dim ft As Integer
    Dim ct As Integer
    ''' <summary>
    ''' Untyped row and column counts that Button5 copies from the grid when a print job starts.
    ''' prt_PrintPage uses them to bound its loops, so rows added during printing are not printed.
    ''' </summary>
    Dim Filas
    Dim Columnas
    ''' <summary>
    ''' Page number shown in the printed footer. Button5 resets it to 1 for each job, and
    ''' prt_PrintPage increments it whenever another page follows.
    ''' </summary>
    Dim pagina As Integer = 1
    ''' <summary>
    ''' The grid being printed, set to DataGrid4 by Button5 before Print is called.
    ''' </summary>
    Dim datgr As DataGridView
    Public _nsesion As String

    ''' <summary>
    ''' Any index other than 0 is passed to Form1.llenarTPV_listarq. Index 0 rebuilds
    ''' usuarioslistados as a single selected "all POS" entry, so a later search passes POS index 0.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        If ComboBox1.SelectedIndex <> 0 Then
            Form1.llenarTPV_listarq(ComboBox1.SelectedIndex)
        Else
            usuarioslistados.Items.Clear()
            'idioma
            Select Case My.Settings.idioma
                Case "1"
                    usuarioslistados.Items.Add("Todas las TPV")
                Case "2"
                    usuarioslistados.Items.Add("Tous les POS")
                Case "3"
                    usuarioslistados.Items.Add("All POS")
                Case Else
                    usuarioslistados.Items.Add("Todas las TPV")
            End Select
            'idioma
            usuarioslistados.SelectedIndex = 0
        End If

    End Sub

    ''' <summary>
    ''' Does the same reset as Button3. Panel1's double-click is the only place in this class that
    ''' shows desv and Label7.
    ''' </summary>
    Private Sub listARQUEOS_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        desv.Visible = False
        Label7.Visible = False
        desv.Text = "0"
    End Sub

    ''' <summary>
    ''' Sets up the "all POS" entry at index 0 before the seller list is loaded. Both combo boxes
    ''' therefore start on their "all" choice.
    ''' </summary>
    Private Sub listARQUEOS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        usuarioslistados.Items.Clear()
        'idioma
        Select Case My.Settings.idioma
            Case "1"
                usuarioslistados.Items.Add("Todas las TPV")
            Case "2"
                usuarioslistados.Items.Add("Tous les POS")
            Case "3"
                usuarioslistados.Items.Add("All POS")
            Case Else
                usuarioslistados.Items.Add("Todas las TPV")
        End Select
        'idioma
        usuarioslistados.SelectedIndex = 0
        llenar_vendedores()
    End Sub

    Private Sub vendedor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles vendedor.KeyPress
        e.KeyChar = ""
    End Sub

    ''' <summary>
    ''' Clicking the date box opens calendar MC1. Its DateChanged handler writes the chosen day back
    ''' into the box, and losing focus hides the calendar again.
    ''' </summary>
    Private Sub fechalistados1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fechalistados1.Click
        MC1.Visible = True
    End Sub

    Private Sub fechalistados1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles fechalistados1.KeyPress
        e.KeyChar = ""
    End Sub

    Private Sub fechalistados1_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles fechalistados1.TextChanged

    End Sub

    Private Sub fechalistados2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fechalistados2.Click
        MC2.Visible = True

    End Sub

    Private Sub fechalistados2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles fechalistados2.KeyPress
        e.KeyChar = ""
    End Sub

    Private Sub usuarioslistados_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles usuarioslistados.KeyPress
        e.KeyChar = ""
    End Sub

    Private Sub MC1_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC1.DateChanged
        ' The format gives a four-digit year, then month and day, zero-padded and separated by
        ' hyphens. The same format is used for both date boxes and reappears in the printed
        ' footer.
        fechalistados1.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC2_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC2.DateChanged
        fechalistados2.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MC2.LostFocus
        MC2.Visible = False

    End Sub

    Private Sub MC1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MC1.LostFocus
        MC1.Visible = False

    End Sub

    Private Sub ComboBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox1.KeyPress
        e.KeyChar = ""
    End Sub

    ''' <summary>
    ''' Rebuilds the seller list. Index 0 is always the "all sellers" text in the current language,
    ''' followed by the nombre column of each CAMAREROS row in the order the reader returns them.
    ''' </summary>
    Public Sub llenar_vendedores()

        vendedor.Items.Clear()

        'idioma
        Select Case My.Settings.idioma
            Case "1"
                vendedor.Items.Add("Todos los Vendedores")
            Case "2"
                vendedor.Items.Add("Tous les vendeurs")
            Case "3"
                vendedor.Items.Add("All Vendors")
            Case Else
                vendedor.Items.Add("Todos los Vendedores")
        End Select

        'idioma
        vendedor.SelectedIndex = 0

        ' The connection is closed first because opening one that is already open throws, and
        ' another method may have left it open.
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Form1.dbCon.Open()


        Dim sqlComm As New MySqlCommand()
        sqlComm.Connection = Form1.dbCon
        sqlComm.CommandText = "SELECT * FROM CAMAREROS"
        sqlComm.CommandType = CommandType.Text

        Dim v_reader As IDataReader
        ' If the query fails, a message is shown, the connection is closed, and the list keeps
        ' only its "all sellers" entry.
        Try
            v_reader = sqlComm.ExecuteReader()
        Catch
            MsgBox("Error " & Err.Description)
            Form1.dbCon.Close()
            Exit Sub
        End Try
        ' Names are added in reader order, so item k (from 1) is the k-th row returned. Button1
        ' passes the selected text, not this index.
        Do While v_reader.Read()
            vendedor.Items.Add(v_reader("nombre"))

        Loop
        v_reader = Nothing
        Form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' The search runs first and the totals second, because sacar_totales reads whatever rows
    ''' DataGrid4 holds once showgridarq returns. The seller is passed as its displayed text, which
    ''' is the "all sellers" wording when index 0 is selected.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form1.showgridarq(ComboBox1.SelectedIndex, usuarioslistados.SelectedIndex, vendedor.SelectedItem.ToString())
        sacar_totales()

    End Sub

    ''' <summary>
    ''' Recomputes the totals from the grid. The value in cell 0 of each row is used as an ARQUEOS
    ''' ID, and every matching row adds its six amount columns into Double sums. For example, one
    ''' record with contado 10, tarjeta 5, huella 0, recargas 2, tarjeta credito 3 and invitaciones
    ''' 4 gives totti 1 and totv 20, because invitations are shown in toti but left out of totv.
    ''' </summary>
    Private Sub sacar_totales()

        ' RowCount is held as a String and converted back implicitly in the comparison and the
        ' loop bound. A count of 3 becomes "3", and the loop runs for rows 0 to 2.
        Dim registros As String = DataGrid4.RowCount

        ' With an empty grid the status labels are set to zero before leaving.
        If registros = 0 Then
            totti.Text = "0"
            totvc.Text = "0"
            totvt.Text = "0"
            totvh.Text = "0"
            totr.Text = "0"
            toti.Text = "0"
            totvtc.Text = "0"
            totv.Text = "0"
            Exit Sub
        End If

        Dim tot_contado As Double
        Dim ind As Integer
        Dim ventas_contado, ventas_tarjeta, ventas_huella, ventas_recargas, total_ventas_invitaciones, tot_ventas_tc As Double

        'Buscar en la base de datos

        Dim x As Integer
        ' These four fill calls run once per totals pass, before any per-row query.
        Modtick.llenarLOCALES()
        Modtick.llenar_cliente()
        Modtick.llenar_vendedores()
        Form1.llenarTPV_mod()
        For x = 0 To registros - 1

            Dim nsesion As Object = DataGrid4.Rows(x).Cells(0).Value

            Dim bien As Boolean = True

            ' Each row closes and reopens the shared connection before its own query. If opening
            ' fails, the method leaves before any label is written, so the labels keep their
            ' earlier values.
            If Not Form1.dbCon Is Nothing Then
                Form1.dbCon.Close()
            End If
            Try
                Form1.dbCon.Open()
            Catch myerror As MySqlException
                MsgBox(myerror.Message.ToString)
                bien = False
                Exit Sub
            End Try

            Dim sqlComm As New MySqlCommand()
            sqlComm.Connection = Form1.dbCon
            sqlComm.CommandText = "SELECT * FROM `ARQUEOS` WHERE `ID`=@id;"
            ' Str turns the cell value into text, with a leading space for a non-negative number.
            ' The value is sent as a command parameter, not joined into the SQL.
            sqlComm.Parameters.AddWithValue("@id", Str(nsesion))
            sqlComm.CommandType = CommandType.Text

            Dim datareaer As IDataReader = sqlComm.ExecuteReader()
            Do While datareaer.Read
                ' ind counts matched ARQUEOS rows, not grid rows. An ID that matches nothing adds
                ' nothing, and an ID listed twice in the grid is counted and summed twice.
                ind = ind + 1
                ventas_contado = ventas_contado + datareaer("total_ventas_contado")
                ventas_tarjeta = ventas_tarjeta + datareaer("total_ventas_tarjeta")
                ventas_huella = ventas_huella + datareaer("total_ventas_huella")
                total_ventas_invitaciones = total_ventas_invitaciones + datareaer("total_invitaciones")
                tot_ventas_tc = tot_ventas_tc + datareaer("Total_Ventas_Tarjeta_Credito")
                ventas_recargas = ventas_recargas + datareaer("total_ventas_recargas")
            Loop

        Next
        totti.Text = ind
        totvc.Text = ventas_contado
        totvt.Text = ventas_tarjeta
        totvh.Text = ventas_huella

        totr.Text = ventas_recargas
        toti.Text = total_ventas_invitaciones
        totvtc.Text = tot_ventas_tc
        ' The grand total adds five of the six sums. Invitations are shown separately in toti and
        ' are not included here.
        totv.Text = ventas_contado + ventas_tarjeta + ventas_huella + ventas_recargas + tot_ventas_tc
        Form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' Row -1 is the header row, so clicks there are ignored. The modarq lists are refilled before
    ''' the record is read, so the local and TPV index assignments below land on filled lists.
    ''' </summary>
    Private Sub DataGrid4_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        modarq.llenarLOCALES()
        modarq.llenar_vendedores()
        Form1.llenarTPV_modarq()

        Dim dell As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        ' A first cell that is blank as text, such as on an empty new row, ends the handler before
        ' the connection is touched or the dialog opens.
        If dell.ToString = "" Then
            Exit Sub
        End If

        Dim ntickets = DataGrid4.Rows(e.RowIndex).Cells(0).Value


        Dim bien As Boolean = True

        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open()
        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            bien = False
            Exit Sub
        End Try

        Dim sqlComm As New MySqlCommand()
        sqlComm.Connection = Form1.dbCon
        sqlComm.CommandText = "SELECT * FROM `ARQUEOS` WHERE `ID`=@id;"
        sqlComm.Parameters.AddWithValue("@id", Str(ntickets))
        sqlComm.CommandType = CommandType.Text

        Dim datareaer As IDataReader = sqlComm.ExecuteReader()
        ' If several rows share the ID, the fields keep the last one. If none match, modarq keeps
        ' whatever it showed before.
        Do While datareaer.Read

            With modarq
                .nticket.Text = datareaer("id")
                ' Val turns the stored local and TPV values into numbers that are used directly as
                ' list positions. A stored 2 selects the third item, so the order of the lists
                ' must match those values.
                .local.SelectedIndex = Val(datareaer("local"))
                .ntickets.Text = datareaer("Numero_de_TICKETS")
                .n_tpv.SelectedIndex = Val(datareaer("TPV"))
                .nsesion.Text = datareaer("sesion")
                .vendedor.Text = datareaer("empleado")
                .tvc.Text = datareaer("total_ventas_contado")
                .tvt.Text = datareaer("total_ventas_tarjeta")
                .tvh.Text = datareaer("total_ventas_huella")
                .tvr.Text = datareaer("total_ventas_recargas")
                .ti.Text = datareaer("total_invitaciones")
                .fecha.Text = datareaer("fecha_arqueo")
                .imp_tot.Text = datareaer("total_Ventas")
            End With


        Loop

        ' llenar_tickec is called after the fields are filled. ShowDialog then blocks until modarq
        ' closes, and only after that is the connection closed.
        modarq.llenar_tickec()

        modarq.ShowDialog()

        Form1.dbCon.Close()

    End Sub

    Private Sub DataGrid4_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick
        ' CellClick is raised for the same click and already loads the record.
        Exit Sub
        If e.RowIndex < 0 Then
            Exit Sub
        End If


        modarq.llenarLOCALES()
        modarq.llenar_vendedores()
        Form1.llenarTPV_modarq()

        Dim dell As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If dell.ToString = "" Then
            Exit Sub
        End If

        Dim ntickets = DataGrid4.Rows(e.RowIndex).Cells(0).Value


        Dim bien As Boolean = True

        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open()
        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            bien = False
            Exit Sub
        End Try

        Dim sqlComm As New MySqlCommand()
        sqlComm.Connection = Form1.dbCon
        sqlComm.CommandText = "SELECT * FROM `ARQUEOS` WHERE `ID`=@id;"
        sqlComm.Parameters.AddWithValue("@id", Str(ntickets))
        sqlComm.CommandType = CommandType.Text

        Dim datareaer As IDataReader = sqlComm.ExecuteReader()
        Do While datareaer.Read

            With modarq
                .nticket.Text = datareaer("id")
                .local.SelectedIndex = Val(datareaer("local"))
                .ntickets.Text = datareaer("Numero_de_TICKETS")
                .n_tpv.SelectedIndex = Val(datareaer("TPV"))
                .nsesion.Text = datareaer("sesion")
                .vendedor.Text = datareaer("empleado")
                .tvc.Text = datareaer("total_ventas_contado")
                .tvt.Text = datareaer("total_ventas_tarjeta")
                .tvh.Text = datareaer("total_ventas_huella")
                .tvr.Text = datareaer("total_ventas_recargas")
                .ti.Text = datareaer("total_invitaciones")
                .fecha.Text = datareaer("fecha_arqueo")
                .imp_tot.Text = datareaer("total_Ventas")
            End With


        Loop

        modarq.llenar_tickec()

        modarq.ShowDialog()

        Form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' Repeats the loading steps of DataGrid4_CellClick. Any change to how a record is loaded must
    ''' be made in each of these row handlers.
    ''' </summary>
    Private Sub DataGrid4_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellContentDoubleClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If


        modarq.llenarLOCALES()
        modarq.llenar_vendedores()
        Form1.llenarTPV_modarq()

        Dim dell As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If dell.ToString = "" Then
            Exit Sub
        End If

        Dim ntickets = DataGrid4.Rows(e.RowIndex).Cells(0).Value


        Dim bien As Boolean = True

        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open()
        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            bien = False
            Exit Sub
        End Try

        Dim sqlComm As New MySqlCommand()
        sqlComm.Connection = Form1.dbCon
        sqlComm.CommandText = "SELECT * FROM `ARQUEOS` WHERE `ID`=@id;"
        sqlComm.Parameters.AddWithValue("@id", Str(ntickets))
        sqlComm.CommandType = CommandType.Text

        Dim datareaer As IDataReader = sqlComm.ExecuteReader()
        Do While datareaer.Read

            With modarq
                .nticket.Text = datareaer("id")
                .local.SelectedIndex = Val(datareaer("local"))
                .ntickets.Text = datareaer("Numero_de_TICKETS")
                .n_tpv.SelectedIndex = Val(datareaer("TPV"))
                .nsesion.Text = datareaer("sesion")
                .vendedor.Text = datareaer("empleado")
                .tvc.Text = datareaer("total_ventas_contado")
                .tvt.Text = datareaer("total_ventas_tarjeta")
                .tvh.Text = datareaer("total_ventas_huella")
                .tvr.Text = datareaer("total_ventas_recargas")
                .ti.Text = datareaer("total_invitaciones")
                .fecha.Text = datareaer("fecha_arqueo")
                .imp_tot.Text = datareaer("total_Ventas")
            End With


        Loop

        modarq.llenar_tickec()

        modarq.ShowDialog()

        Form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' Same loading steps as DataGrid4_CellClick, run on a cell double-click.
    ''' </summary>
    Private Sub DataGrid4_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellDoubleClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If


        modarq.llenarLOCALES()
        modarq.llenar_vendedores()
        Form1.llenarTPV_modarq()

        Dim dell As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If dell.ToString = "" Then
            Exit Sub
        End If

        Dim ntickets = DataGrid4.Rows(e.RowIndex).Cells(0).Value


        Dim bien As Boolean = True

        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open()
        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            bien = False
            Exit Sub
        End Try

        Dim sqlComm As New MySqlCommand()
        sqlComm.Connection = Form1.dbCon
        sqlComm.CommandText = "SELECT * FROM `ARQUEOS` WHERE `ID`=@id;"
        sqlComm.Parameters.AddWithValue("@id", Str(ntickets))
        sqlComm.CommandType = CommandType.Text

        Dim datareaer As IDataReader = sqlComm.ExecuteReader()
        Do While datareaer.Read

            With modarq
                .nticket.Text = datareaer("id")
                .local.SelectedIndex = Val(datareaer("local"))
                .ntickets.Text = datareaer("Numero_de_TICKETS")
                .n_tpv.SelectedIndex = Val(datareaer("TPV"))
                .nsesion.Text = datareaer("sesion")
                .vendedor.Text = datareaer("empleado")
                .tvc.Text = datareaer("total_ventas_contado")
                .tvt.Text = datareaer("total_ventas_tarjeta")
                .tvh.Text = datareaer("total_ventas_huella")
                .tvr.Text = datareaer("total_ventas_recargas")
                .ti.Text = datareaer("total_invitaciones")
                .fecha.Text = datareaer("fecha_arqueo")
                .imp_tot.Text = datareaer("total_Ventas")
            End With


        Loop

        modarq.llenar_tickec()

        modarq.ShowDialog()

        Form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' Hides the form instead of closing it, so the grid, filters and totals keep their contents
    ''' for the next time it is shown.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        desv.Visible = False
        Label7.Visible = False
        desv.Text = "0"
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Passes the grid as it stands to Form1.Exportar.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Call Form1.Exportar(DataGrid4)

    End Sub
    Private Sub Button4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim separador As String = "'"

        If DataGrid4.RowCount < 0 Then
            Exit Sub
        End If

        ' Reprinting needs either a session number other than "0" in sesion_arqueo or CheckBox1
        ' ticked. When the box is ticked, the typed number is ignored and every listed row is sent
        ' instead.
        If sesion_arqueo.Text = "0" And CheckBox1.Checked = False Then
            'idioma
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Por favor introduzca el Nº de sesion que desea reimprimir, o marque 'Imprimir Todos los de la busqueda'")
                Case "2"
                    MsgBox("S'il vous plaît entrez le numéro de session que vous voulez réimprimer, ou sélectionnez 'Imprimer tout la recherche pour'")
                Case "3"
                    MsgBox("Please enter the number of session you want to reprint, or select 'Print All search for'")
                Case Else
                    MsgBox("Por favor introduzca el Nº de sesion que desea reimprimir, o marque 'Imprimir Todos los de la busqueda'")
            End Select
            'idioma
            Exit Sub

        Else
            If CheckBox1.Checked = False Then
                imprimir_ark(sesion_arqueo.Text)
            Else
                Dim x As Integer
                For x = 0 To DataGrid4.RowCount - 1
                    ' The value is read through the column name, so the grid must have a column
                    ' called "sesion". imprimir_ark is called once per grid row, in grid order.
                    imprimir_ark(DataGrid4.Rows(x).Cells("sesion").Value)

                Next
            End If
        End If


    End Sub
    Public Sub imprimir_ark(ByVal sesion As String)

    End Sub

    Private Sub sesion_arqueo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sesion_arqueo.Click
        entrdat.entdatos(sesion_arqueo, Me, 0)
    End Sub

    Private Sub desv_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles desv.TextChanged

    End Sub

    ''' <summary>
    ''' Double-clicking the panel shows desv and Label7. Button3 and form closing hide them again
    ''' and reset desv to "0".
    ''' </summary>
    Private Sub Panel1_DoubleClick(sender As Object, e As EventArgs) Handles Panel1.DoubleClick
        desv.Visible = True
        Label7.Visible = True

    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub

    ''' <summary>
    ''' The printer check only rejects an empty setting or the "none" word of the current language.
    ''' With language "3", for example, a stored "Ninguna" passes this check and is used as the
    ''' printer name.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        'idioma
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
        'idioma
        datgr = DataGrid4
        ' Row and column counts are taken once here. prt_PrintPage never reads the live counts.
        Filas = datgr.RowCount
        Columnas = datgr.ColumnCount

        Dim prt As New System.Drawing.Printing.PrintDocument
        prt.PrinterSettings.PrinterName = My.Settings.impresora_facturas
        prt.DefaultPageSettings.Landscape = True
        ' pagina is reset here, but f is not. f depends on being 0 at the start, either from its
        ' initial value or from the reset after the previous job.
        pagina = 1
        ' Print raises PrintPage once per page and keeps raising it while the handler sets
        ' HasMorePages to True.
        AddHandler prt.PrintPage, AddressOf prt_PrintPage
        Try
            prt.Print()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
        ' Runs after Print returns, even when the exception was caught. This lets the next job
        ' start again from the first row.
        f = 0
    End Sub

    ''' <summary>
    ''' Draws one landscape page. Each page gets the optional logo, a title, company details from
    ''' the EMPRESA form, a header of column names and as many grid rows as fit from row f. A totals
    ''' line at y 760 and a footer at y 775 follow, and HasMorePages is set while rows remain.
    ''' </summary>
    Private Sub prt_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)
        Dim MargenSuperior As Single = e.MarginBounds.Top

        Dim MargenIzquierdo As Single = e.MarginBounds.Left

        Dim Tabulaciones As Single
        Dim Posicion As New PointF
        Dim Fuente As New Font("Arial", 14, FontStyle.Bold)
        Dim Fuente2 As New Font("Arial", 6, FontStyle.Bold)
        Dim imgx As Image
        ' A missing or unreadable logo file is ignored, and the page is drawn without it.
        Try
            imgx = Image.FromFile(Application.StartupPath + "\logotipo2.jpg")
        Catch
        End Try
        Posicion.X = 15
        Posicion.Y = 15

        If imgx IsNot Nothing Then
            e.Graphics.DrawImage(imgx, Posicion)
            imgx.Dispose()
        End If
        e.Graphics.DrawString("D-TPV - Listado de ARQUEOS", Fuente, Brushes.Black, 130, 120)
        MargenSuperior += Fuente.GetHeight(e.Graphics)
        MargenSuperior += Tabulaciones
        Dim fm As New Font("Arial", 6, FontStyle.Regular)
        e.Graphics.DrawString(EMPRESA.nempresa.Text, fm, Brushes.Black, 500, 35)
        MargenSuperior += fm.GetHeight(e.Graphics)
        MargenSuperior += Tabulaciones
        e.Graphics.DrawString(EMPRESA.nif.Text, fm, Brushes.Black, 500, 50)
        MargenSuperior += fm.GetHeight(e.Graphics)
        MargenSuperior += Tabulaciones
        e.Graphics.DrawString(EMPRESA.direccion.Text, fm, Brushes.Black, 500, 65)
        MargenSuperior += fm.GetHeight(e.Graphics)
        MargenSuperior += Tabulaciones
        e.Graphics.DrawString(EMPRESA.telefono.Text, fm, Brushes.Black, 500, 80)
        MargenSuperior += fm.GetHeight(e.Graphics)
        MargenSuperior += Tabulaciones
        Dim ppc As Integer
        Dim quants() As String

        Dim columnas_obertas As Integer
        columnas_obertas = 0
        Dim x_inicial As Integer = 175

        ' This fixed 175 replaces the heights added above, so the header row always starts at the
        ' same y whatever the fonts measure.
        MargenSuperior = 175

        Dim d As Integer = 10
        ' Column x positions start at 10 and step by 20, 30, 25 and 20, then by 50 for every later
        ' column. Columns 0 to 5 therefore sit at 10, 30, 60, 85, 105 and 155. The row loop below
        ' uses the same steps, and the two must stay equal or the values will drift from their
        ' headers.
        For c = 0 To Columnas - 1
            ' Header names are cut to their first 10 characters.
            e.Graphics.DrawString(Mid(datgr.Columns(c).Name, 1, 10), Fuente2, Brushes.Black, d, MargenSuperior)
            If c = 0 Then
                d = d + 20
            ElseIf c = 1 Then
                d = d + 30
            ElseIf c = 2 Then
                d = d + 25
            ElseIf c = 3 Then
                d = d + 20
            ElseIf c = 4 Then
                d = d + 50
            ElseIf c = 5 Then
                d = d + 50
            ElseIf c = 6 Then
                d = d + 50
            ElseIf c = 7 Then
                d = d + 50
            ElseIf c = 8 Then
                d = d + 50
            ElseIf c = 9 Then
                d = d + 50
            ElseIf c = 10 Then
                d = d + 50
            ElseIf c = 11 Then
                d = d + 50
            ElseIf c = 12 Then
                d = d + 50
            Else
                d = d + 50
            End If
        Next
        MargenSuperior += fm.GetHeight(e.Graphics)
        x_inicial = x_inicial + 15
        d = 10
        quants = Nothing
        ' The check runs before each row, so a page stops once y reaches 730 or the rows run out.
        ' f stays at the first unprinted row, and the next page starts from there.
        Do While f < Filas And MargenSuperior < 730
            For c = 0 To Columnas - 1
                Try
                    ' Cell text is cut to 11 characters. Any exception while drawing a cell is
                    ' swallowed and the row goes on with the next column at its own x.
                    e.Graphics.DrawString(Mid(datgr.Item(c, f).Value, 1, 11), fm, Brushes.Black, d, MargenSuperior)
                Catch
                End Try
                    If c = 0 Then
                        d = d + 20
                    ElseIf c = 1 Then
                        d = d + 30
                    ElseIf c = 2 Then
                        d = d + 25
                    ElseIf c = 3 Then
                        d = d + 20
                    ElseIf c = 4 Then
                        d = d + 50
                    ElseIf c = 5 Then
                        d = d + 50
                    ElseIf c = 6 Then
                        d = d + 50
                    ElseIf c = 7 Then
                        d = d + 50
                    ElseIf c = 8 Then
                        d = d + 50
                    ElseIf c = 9 Then
                        d = d + 50
                    ElseIf c = 10 Then
                        d = d + 50
                    ElseIf c = 11 Then
                        d = d + 50
                    ElseIf c = 12 Then
                        d = d + 50
                    Else
                        d = d + 50
                    End If
            Next
            ' Moves down one line of the 6-point font and resets x to 10 for the next row.
            MargenSuperior += fm.GetHeight(e.Graphics)
            ppc = ppc + 1
            x_inicial = x_inicial + 15
            quants = Nothing
            d = 10
            f = f + 1
        Loop
        'idioma
        Select Case My.Settings.idioma
            Case "1"
                ' The totals come from the label texts last set by sacar_totales. The amounts pass
                ' through Form1.poner_ceros_importes, the count does not, and the line is repeated
                ' on every page.
                e.Graphics.DrawString("Total Nº ARQUEOS: " & totti.Text & " Total Ventas Contado: " & Form1.poner_ceros_importes(totvc.Text) & " Total Ventas Tarjeta Credito: " & Form1.poner_ceros_importes(totvtc.Text) & " Total Ventas " & Form1.poner_ceros_importes(totv.Text), fm, Brushes.Black, 10, 760)
            Case "2"
                e.Graphics.DrawString("Nombre de fermetures: " & totti.Text & " Total ventes comptant: " & Form1.poner_ceros_importes(totvc.Text) & " Total ventes carte de crédit: " & Form1.poner_ceros_importes(totvtc.Text) & " Total Ventes: " & Form1.poner_ceros_importes(totv.Text), fm, Brushes.Black, 10, 760)

            Case "3"
                e.Graphics.DrawString("Total No. Closures:" & totti.Text & " Total Sales Counted:" & Form1.poner_ceros_importes(totvc.Text) & " Credit Card Sales Total:" & Form1.poner_ceros_importes(totvtc.Text) & " Total Sales" & Form1.poner_ceros_importes(totv.Text), fm, Brushes.Black, 10, 760)
            Case Else
                e.Graphics.DrawString("Total Nº ARQUEOS: " & totti.Text & " Total Ventas Contado: " & Form1.poner_ceros_importes(totvc.Text) & " Total Ventas Tarjeta Credito: " & Form1.poner_ceros_importes(totvtc.Text) & " Total Ventas " & Form1.poner_ceros_importes(totv.Text), fm, Brushes.Black, 10, 760)
        End Select
        'idioma
        MargenSuperior += Tabulaciones
        MargenSuperior += Tabulaciones
        'idioma
        Select Case My.Settings.idioma
            Case "1"
                ' The footer shows the print time, the two date-filter texts as they appear in
                ' their boxes, and the current page number.
                e.Graphics.DrawString("Informe Generado por D-TPV el dia: " & Now.ToString & " - Filtro de busqueda desde el " & fechalistados1.Text & " hasta el " & fechalistados2.Text & " - Pag. " & pagina, fm, Brushes.Black, 10, 775)
            Case "2"
                e.Graphics.DrawString("Rapport généré 'D-TPV de la journée: " & Now.ToString & " - Filtrer la recherche de la " & fechalistados1.Text & " jusqu'à ce que" & fechalistados2.Text & " - Page " & pagina, fm, Brushes.Black, 10, 775)
            Case "3"
                e.Graphics.DrawString("Report Generated by D-TPV day:" & Now.ToString & "- Filter search from the" & fechalistados1.Text & "to" & fechalistados2.Text & "- Pag" & pagina, fm, Brushes.Black, 10, 775)
            Case Else
                e.Graphics.DrawString("Informe Generado por D-TPV el dia: " & Now.ToString & " - Filtro de busqueda desde el " & fechalistados1.Text & " hasta el " & fechalistados2.Text & " - Pag. " & pagina, fm, Brushes.Black, 10, 775)
        End Select
        'idioma
        MargenSuperior += fm.GetHeight(e.Graphics)
        MargenSuperior += Tabulaciones


        ' Another page is asked for while rows remain to be printed, and pagina moves on for the
        ' next page's footer.
        If f < Filas Then
            e.HasMorePages = True
            pagina = pagina + 1
        Else
            e.HasMorePages = False
        End If
    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged

    End Sub
End Class
