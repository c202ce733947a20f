' Window for viewing and editing one stored sales ticket. Combos for local, TPV, seller, client
' and payment type are filled from MySQL tables and locked against typing; the ticket's lines are
' loaded from L_TICKETS into a grid, and clicking a line opens Mod_lin_2 filled from that line.
' Every database method shares Form1.dbCon: it closes the connection if set, reopens it, and
' closes it again at the end. The local and TPV combos need a selected item of the form "code -
' text", because the code before the first space keys both the line query and the delete. Totals
' are summed from the grid and saved through Form1.UPDATE_importe_Ticket, and deleting waits for
' the ident box to read "E".
Imports MySql.Data.MySqlClient
Imports Microsoft.VisualBasic.ControlChars
Imports Microsoft.VisualBasic
Imports System.Drawing.Printing
Imports System.Security.Cryptography
Imports System.IO.Ports
Public Class Modtick


    ''' <summary>
    ''' Setting KeyChar to the null char swallows each typed key, so the combo changes only by
    ''' picking from its list; the other KeyPress handlers below do the same.
    ''' </summary>
    Private Sub tipo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tipo.KeyPress
        e.KeyChar = vbNullChar
    End Sub

    Private Sub tipo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles tipo.SelectedIndexChanged

    End Sub

    Private Sub local_KeyPress(sender As Object, e As KeyPressEventArgs) Handles local.KeyPress
        e.KeyChar = vbNullChar
    End Sub

    Private Sub local_SelectedIndexChanged(sender As Object, e As EventArgs) Handles local.SelectedIndexChanged

    End Sub

    Private Sub TPV_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tpv.KeyPress
        e.KeyChar = vbNullChar
    End Sub

 


    Private Sub vendedor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles vendedor.KeyPress
        e.KeyChar = vbNullChar
    End Sub

    Private Sub vendedor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles vendedor.SelectedIndexChanged

    End Sub

    Private Sub cliente_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cliente.KeyPress
        e.KeyChar = vbNullChar
    End Sub

    Private Sub cliente_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cliente.SelectedIndexChanged

    End Sub

    Private Sub fpago_KeyPress(sender As Object, e As KeyPressEventArgs) Handles fpago.KeyPress
        e.KeyChar = vbNullChar
    End Sub

    Private Sub fpago_SelectedIndexChanged(sender As Object, e As EventArgs) Handles fpago.SelectedIndexChanged

    End Sub

 

''' <summary>
''' Typing into fecha is blocked, so the date is picked in calendar MC1, which is written back in
''' yyyy-MM-dd form and hides again when it loses focus.
''' </summary>
Private Sub fecha_Click(sender As Object, e As EventArgs) Handles fecha.Click
    MC1.Visible = True
    End Sub

 
    Private Sub fecha_KeyPress(sender As Object, e As KeyPressEventArgs) Handles fecha.KeyPress
        e.KeyChar = vbNullChar
    End Sub

    Private Sub fecha_TextChanged(sender As Object, e As EventArgs) Handles fecha.TextChanged

    End Sub

    ''' <summary>
    ''' e.Start is the first day of the picked range, so a multi-day selection writes only its start
    ''' date.
    ''' </summary>
    Private Sub MC1_DateChanged(sender As Object, e As DateRangeEventArgs) Handles MC1.DateChanged
        fecha.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC1_LostFocus(sender As Object, e As EventArgs) Handles MC1.LostFocus
        MC1.Visible = False
    End Sub

    Private Sub ID_Ticket_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Loads every L_TICKETS row matching the ticket number in nticket and the local and TPV codes,
    ''' and binds the same DataView to this grid and to display_Secundario's grid, so both show
    ''' these rows.
    ''' </summary>
    Public Sub llenar_ltickect()
        ' Closing first means Open does not meet a connection left open by another method; each
        ' method here follows the same close, open, close pattern.
        If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
        Form1.dbCon.Open()
        Dim dataAdapter As MySqlDataAdapter
        Dim dataSet As DataSet
        Dim SQLcomando As MySqlCommand
        SQLcomando = New MySqlCommand
        SQLcomando.Connection = Form1.dbCon

        ' Takes the text before the first space of the selected local item, e.g. "3 - Centro"
        ' gives "3"; an item with no space leaves CODIGO empty, and the query then matches an
        ' empty local.
        Dim CODIGO As String = ""
        For index = 1 To Len(Me.local.SelectedItem.ToString)
            Dim A As String = Mid(Me.local.SelectedItem.ToString, index, 1)
            If A = " " Then
                Dim lim = index - 1
                CODIGO = Mid(Me.local.SelectedItem.ToString, 1, lim)
                Exit For
            End If
        Next
        ' Same scan for the TPV combo, giving the TPV code.
        Dim cod_tpv As String = ""
        For index2 = 1 To Len(Me.tpv.SelectedItem.ToString)
            Dim A As String = Mid(Me.tpv.SelectedItem.ToString, index2, 1)
            If A = " " Then
                Dim lim2 = index2 - 1
                cod_tpv = Mid(Me.tpv.SelectedItem.ToString, 1, lim2)
                Exit For
            End If
        Next

        ' All three filters are needed because the same ticket number can exist in another local
        ' or TPV.
        SQLcomando.CommandText = "SELECT * FROM L_TICKETS where (n_ticket = @n_ticket) and (local = @local) and (TPV = @tpv);"
        SQLcomando.Parameters.AddWithValue("@n_ticket", nticket.Text)
        SQLcomando.Parameters.AddWithValue("@local", CODIGO)
        SQLcomando.Parameters.AddWithValue("@tpv", cod_tpv)
        SQLcomando.CommandType = CommandType.Text
        SQLcomando.Connection = Form1.dbCon
        dataAdapter = New MySqlDataAdapter(SQLcomando)
        dataSet = New DataSet()
        dataAdapter.Fill(dataSet)
        Me.DataGridView1.DataSource = dataSet.Tables(0).DefaultView
        display_Secundario.DataGridView1.DataSource = dataSet.Tables(0).DefaultView
        dataAdapter = Nothing
        dataSet = Nothing
        Form1.dbCon.Close()
    End Sub
    ''' <summary>
    ''' Rebuilds the client combo: a placeholder in the language from My.Settings.idioma ("1"
    ''' Spanish, "2" French, "3" English, anything else Spanish) goes at index 0, then each CLIENTES
    ''' nombre follows, so client rows start at index 1.
    ''' </summary>
    Public Sub llenar_cliente()
        cliente.Items.Clear()
        Select Case My.Settings.idioma

            Case "1"
                Me.cliente.Items.Add("Escoja Cliente")
            Case "2"
                Me.cliente.Items.Add("Sélectionnez Client")
            Case "3"
                Me.cliente.Items.Add("Select Client")
            Case Else
                Me.cliente.Items.Add("Escoja Cliente")
        End Select

        If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
        Form1.dbCon.Open()
        Dim SQLcomando As New MySqlCommand
        Dim SQLreader As IDataReader
        SQLcomando.Connection = Form1.dbCon
        SQLcomando.CommandText = "SELECT * FROM CLIENTES"
        SQLcomando.CommandType = CommandType.Text

        ' If the query fails, the error is shown, the connection closed and the combo keeps only
        ' the placeholder.
        Try
            SQLreader = SQLcomando.ExecuteReader
        Catch
            MsgBox("Error " & Err.Description)
            Form1.dbCon.Close()
            Exit Sub
        End Try

        Do While (SQLreader.Read)
            cliente.Items.Add(SQLreader("nombre"))
        Loop
        SQLreader = Nothing
        Form1.dbCon.Close()
    End Sub
    ''' <summary>
    ''' Same layout as llenar_cliente over CAMAREROS, but items are "id - nombre", so the id can be
    ''' read back as the text before the first space.
    ''' </summary>
    Public Sub llenar_vendedores()
        vendedor.Items.Clear()
        Select Case My.Settings.idioma

            Case "1"
                Me.vendedor.Items.Add("Escoja Vendedor")
            Case "2"
                Me.vendedor.Items.Add("Sélectionnez Vendeur")
            Case "3"
                Me.vendedor.Items.Add("Select Vendor")
            Case Else
                Me.vendedor.Items.Add("Escoja Vendedor")
        End Select
        If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
        Form1.dbCon.Open()
        Dim SQLcomando As New MySqlCommand
        Dim SQLreader As IDataReader
        SQLcomando.Connection = Form1.dbCon
        SQLcomando.CommandText = "SELECT * FROM CAMAREROS"
        SQLcomando.CommandType = CommandType.Text
        Try
            SQLreader = SQLcomando.ExecuteReader
        Catch
            MsgBox("Error " & Err.Description)
            Form1.dbCon.Close()
            Exit Sub
        End Try
        Do While (SQLreader.Read)
            vendedor.Items.Add(SQLreader("id") & " - " & SQLreader("nombre"))
        Loop
        SQLreader = Nothing
        Form1.dbCon.Close()
    End Sub
    ''' <summary>
    ''' Fills the local combo with "ID - descripcion" items after the placeholder; this is the
    ''' format that llenar_ltickect and eliminar_ticket split to get the local code.
    ''' </summary>
    Public Sub llenarLOCALES()

        local.Items.Clear()
        Select Case My.Settings.idioma

            Case "1"
                Me.local.Items.Add("Escoja Local")
            Case "2"
                Me.local.Items.Add("Sélectionnez Local")
            Case "3"
                Me.local.Items.Add("Select Shop")
            Case Else
                Me.local.Items.Add("Escoja Local")
        End Select
        If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
        Form1.dbCon.Open()
        Dim SQLcomando As New MySqlCommand
        Dim SQLreader As IDataReader
        SQLcomando.Connection = Form1.dbCon
        SQLcomando.CommandText = "SELECT * FROM LOCALES"
        SQLcomando.CommandType = CommandType.Text

        Try
            SQLreader = SQLcomando.ExecuteReader
        Catch
            MsgBox("Error " & Err.Description)
            Exit Sub
        End Try

        Do While (SQLreader.Read)
            local.Items.Add(SQLreader("ID") & " - " & SQLreader("descripcion"))
        Loop
        SQLreader = Nothing
        Form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' Opens Mod_lin_2 for the clicked line. Header clicks (row -1) and rows with an empty first
    ''' cell are ignored, the first cell's value is used as the L_TICKETS ID, and the row read by
    ''' that ID fills the dialog's fields.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Dim conectado As Boolean = True
        If e.RowIndex < 0 Then
            Exit Sub
        Else
            Dim codigo_select = DataGridView1.Rows(e.RowIndex).Cells(0).Value

            If codigo_select.ToString = "" Then
                Exit Sub
            End If

            Dim id = DataGridView1.Rows(e.RowIndex).Cells(0).Value
            conectado = True
            If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
            Form1.dbCon.Open()
            Try

            Catch ex As MySql.Data.MySqlClient.MySqlException

                MsgBox(ex.Message.ToString)
                conectado = False

            End Try
            Dim SQLcomando As New MySqlCommand
            Dim SQLreader As IDataReader

            SQLcomando.Connection = Form1.dbCon
            SQLcomando.CommandText = "SELECT * FROM `L_TICKETS` WHERE `ID`=@id;"
            SQLcomando.Parameters.AddWithValue("@id", id)

            SQLcomando.CommandType = CommandType.Text
            SQLreader = SQLcomando.ExecuteReader
            Dim iva_letra As String
            While SQLreader.Read

                With Mod_lin_2
                    .Desc.Text = SQLreader("desc_Art")
                    .cant.Text = SQLreader("num_art")
                    .importe.Text = SQLreader("total_importe")
                    .ID_linea.Text = SQLreader("id")
                    ' Tipo_iva is used as the index of the IVA combo, so its stored value must
                    ' convert to a whole number inside that combo's item range.
                    iva_letra = SQLreader("Tipo_iva")
                    .iva.SelectedIndex = iva_letra
                    .importe_siva.Text = SQLreader("precio_SIVA")

                End With

            End While
            SQLreader.Close()
            SQLreader = Nothing
        End If
        ' ShowDialog blocks until the line dialog closes, and the shared connection stays open
        ' until then.
        Mod_lin_2.ShowDialog()

        Form1.dbCon.Close()
    End Sub

    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        ' CellClick is raised for the same click and already opens the line editor.
        Exit Sub
        Dim conectado As Boolean = True
        If e.RowIndex < 0 Then
            Exit Sub
        Else
            Dim codigo_select = DataGridView1.Rows(e.RowIndex).Cells(0).Value

            If codigo_select.ToString = "" Then
                Exit Sub
            End If

            Dim id = DataGridView1.Rows(e.RowIndex).Cells(0).Value
            conectado = True
            If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
            Form1.dbCon.Open()
            Try

            Catch ex As MySql.Data.MySqlClient.MySqlException

                MsgBox(ex.Message.ToString)
                conectado = False

            End Try
            Dim SQLcomando As New MySqlCommand
            Dim SQLreader As IDataReader

            SQLcomando.Connection = Form1.dbCon
            SQLcomando.CommandText = "SELECT * FROM `L_TICKETS` WHERE `ID`=@id;"
            SQLcomando.Parameters.AddWithValue("@id", id)

            SQLcomando.CommandType = CommandType.Text
            SQLreader = SQLcomando.ExecuteReader

            While SQLreader.Read

                With Mod_lin_2
                    .Desc.Text = SQLreader("desc_Art")
                    .cant.Text = SQLreader("num_art")
                    .importe.Text = SQLreader("total_importe")
                    .ID_linea.Text = SQLreader("id")
                    .iva.SelectedIndex = SQLreader("tipo_iva")
                    .importe_siva.Text = SQLreader("precio_SIVA")

                End With

            End While
            SQLreader.Close()
            SQLreader = Nothing

        End If
        Mod_lin_2.ShowDialog()
        Form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' Hides instead of closing, so the form instance keeps its loaded rows and combos for the next
    ''' Show.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Clears ident, calls IDentificacion_encargado.comprobar_encargado with ident and this form,
    ''' then waits until ident holds any text. "E" deletes the current ticket, and any other value
    ''' shows the no-permission message in the set language.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ident.Text = ""
        IDentificacion_encargado.comprobar_encargado(ident, Me, 0)

        ' DoEvents keeps the window responsive while waiting; the loop ends once something writes
        ' a non-empty value into ident.
        While ident.Text = ""
            Application.DoEvents()
        End While
        If ident.Text = "E" Then

            Me.eliminar_ticket(nticket.Text)
        Else
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("No tiene suficientes permisos para realizar la operacion")
                Case "2"
                    MsgBox("Ne disposez pas des autorisations suffisantes pour effectuer l'opération")
                Case "3"
                    MsgBox("Do not have sufficient permissions to perform the operation")
                Case Else
                    MsgBox("No tiene suficientes permisos para realizar la operacion")
            End Select


        End If
    End Sub

    ''' <summary>
    ''' Typing into ident is blocked, so the user cannot type the value that Button5 waits for.
    ''' </summary>
    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ident.KeyPress
        e.KeyChar = vbNullChar
    End Sub
    ''' <summary>
    ''' Deletes the ticket header from TICKETS first and then its lines from L_TICKETS, both matched
    ''' on n_ticket and on the local and TPV codes of the combos, as llenar_ltickect loads them, so a
    ''' ticket of the same number in another local or TPV stays. If the header delete throws, the error is logged and the lines are kept.
    ''' If the lines delete throws, the header is already gone. In both cases no message is shown
    ''' and the window stays open.
    ''' </summary>
    Public Sub eliminar_ticket(ticket As String)
        If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
        Form1.dbCon.Open()
        ' Split on spaces and take the first piece: "3 - Centro" gives "3", and an item without a
        ' space gives its whole text, where the scan in llenar_ltickect gives an empty code; a
        ' selected placeholder such as "Escoja Local" gives "Escoja".
        Dim CODIGO As String = Split(Me.local.SelectedItem.ToString, " ")(0)
        Dim cod_tpv As String = Split(Me.tpv.SelectedItem.ToString, " ")(0)
        Dim comandSQL As String = "delete from TICKETS where n_ticket = @ticket and local = @local and TPV = @tpv;"
        Dim SQLcomando As New MySqlCommand
        SQLcomando.CommandText = comandSQL
        SQLcomando.Parameters.AddWithValue("@ticket", ticket)
        SQLcomando.Parameters.AddWithValue("@local", CODIGO)
        SQLcomando.Parameters.AddWithValue("@tpv", cod_tpv)
        SQLcomando.CommandType = CommandType.Text
        SQLcomando.Connection = Form1.dbCon
        Try
            SQLcomando.ExecuteNonQuery()

            Form1.insertar_notificacion("Eliminado Ticket " & ticket)
        Catch ex As Exception
            Form1.insertar_notificacion("Error Eliminado Ticket " & ticket & " - " & ex.ToString)
            Exit Sub
        End Try


        comandSQL = "delete from L_TICKETS where n_ticket = @ticket and local = @local and TPV = @tpv;"
        SQLcomando = New MySqlCommand
        SQLcomando.CommandText = comandSQL
        SQLcomando.Parameters.AddWithValue("@ticket", ticket)
        SQLcomando.Parameters.AddWithValue("@local", CODIGO)
        SQLcomando.Parameters.AddWithValue("@tpv", cod_tpv)
        SQLcomando.CommandType = CommandType.Text
        SQLcomando.Connection = Form1.dbCon
        Try
            SQLcomando.ExecuteNonQuery()
            Form1.insertar_notificacion("Eliminado Lineas Ticket " & ticket)
        Catch ex As Exception
            Form1.insertar_notificacion("Error Eliminado Lineas Ticket " & ticket & " - " & ex.ToString)
            Exit Sub
        End Try
        ' Reached once both delete blocks finish without an exception; "2" shows the English word
        ' as well.
        Select Case My.Settings.idioma
            Case "1"
                MsgBox("Eliminado")
            Case "2"
                MsgBox("Done")
            Case "3"
                MsgBox("Done")
            Case Else
                MsgBox("Eliminado")
        End Select


        Form1.dbCon.Close()

        ' Re-runs the search in Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES after the rows are
        ' gone, so that window is refreshed before this form closes.
        Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES.realizar_busqueda_filtrada()
        Me.Close()
    End Sub

    Private Sub nticket_Click(sender As Object, e As EventArgs) Handles nticket.Click

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        sacar_totales()
    End Sub
    ''' <summary>
    ''' Sums column 17 of every grid row with CDbl, shows the sum in imp_tot, then pads the shown
    ''' text toward two decimals; an empty grid leaves imp_tot as it was.
    ''' </summary>
    Public Sub sacar_totales()

        Dim cantidadLineas = DataGridView1.RowCount
        If cantidadLineas = 0 Then
            Exit Sub
        End If
        Dim total As Double
        For index = 0 To (cantidadLineas - 1)

            ' Column 17 is taken by position, so it depends on the column order that SELECT *
            ' returns from L_TICKETS.
            Dim cellValue = DataGridView1.Rows(index).Cells(17).Value
            Dim isNumeric As [Boolean] = True
            Dim cellValueAsDouble As Double = CDbl(cellValue)
            total = total + cellValueAsDouble
        Next
        ' Assigning the Double to Text converts it with the current culture, so the separator may
        ' be a comma or a dot.
        Me.imp_tot.Text = total
        Dim total_T As String
        total_T = Me.imp_tot.Text
        Dim cont_decimal As Integer = 0
        Dim decimales As Boolean
        Dim a As String
        Dim v As String
        ' cont_decimal counts the separator and every character after it: "12,5" gives 2, "12"
        ' gives 0, "12,34" gives 3.
        For index = 1 To Len(total_T)
            v = Mid(total_T, index, 1)
            If v = "," Or decimales = True Or v = "." Then

                If v <> "" And v <> " " Then
                    cont_decimal = cont_decimal + 1
                    decimales = True
                    a = a + v
                Else
                End If
            Else
            End If
        Next


        ' Padding by count: 2 adds one zero ("12,5" becomes "12,50"), 1 means the text ends in a
        ' separator and adds "00", and 0 adds ",00" ("12" becomes "12,00") with a comma whatever
        ' the culture; 3 or more is left as it is.
        If cont_decimal = 2 Then

            total_T = total_T & "0"
        End If

        If cont_decimal = 1 Then

            total_T = total_T & "00"
        End If

        If cont_decimal = 0 Then

            total_T = total_T & ",00"
        End If
        Me.imp_tot.Text = total_T


    End Sub

    ''' <summary>
    ''' Same flow as DataGridView1_CellClick, but the IVA combo index is read from the iva_Art
    ''' column instead of Tipo_iva.
    ''' </summary>
    Private Sub DataGridView1_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentDoubleClick
        Dim conectado As Boolean = True
        If e.RowIndex < 0 Then
            Exit Sub
        Else
            Dim codigo_select = DataGridView1.Rows(e.RowIndex).Cells(0).Value

            If codigo_select.ToString = "" Then
                Exit Sub
            End If

            Dim id = DataGridView1.Rows(e.RowIndex).Cells(0).Value
            conectado = True
            If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
            Form1.dbCon.Open()
            Try

            Catch ex As MySql.Data.MySqlClient.MySqlException

                MsgBox(ex.Message.ToString)
                conectado = False

            End Try
            Dim SQLcomando As New MySqlCommand
            Dim SQLreader As IDataReader

            SQLcomando.Connection = Form1.dbCon
            SQLcomando.CommandText = "SELECT * FROM `L_TICKETS` WHERE `ID`=@id;"
            SQLcomando.Parameters.AddWithValue("@id", id)

            SQLcomando.CommandType = CommandType.Text
            SQLreader = SQLcomando.ExecuteReader

            While SQLreader.Read

                With Mod_lin_2
                    .Desc.Text = SQLreader("desc_Art")
                    .cant.Text = SQLreader("num_art")
                    .importe.Text = SQLreader("total_importe")
                    .ID_linea.Text = SQLreader("id")
                    .iva.SelectedIndex = SQLreader("iva_Art")
                    .importe_siva.Text = SQLreader("precio_SIVA")

                End With

            End While
            SQLreader.Close()
            SQLreader = Nothing

        End If
        Mod_lin_2.ShowDialog()
        Form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' Same as DataGridView1_CellContentDoubleClick, also reading the IVA index from iva_Art.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        Dim conectado As Boolean = True
        If e.RowIndex < 0 Then
            Exit Sub
        Else
            Dim codigo_select = DataGridView1.Rows(e.RowIndex).Cells(0).Value

            If codigo_select.ToString = "" Then
                Exit Sub
            End If

            Dim id = DataGridView1.Rows(e.RowIndex).Cells(0).Value
            conectado = True
            If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
            Form1.dbCon.Open()
            Try

            Catch ex As MySql.Data.MySqlClient.MySqlException

                MsgBox(ex.Message.ToString)
                conectado = False

            End Try
            Dim SQLcomando As New MySqlCommand
            Dim SQLreader As IDataReader

            SQLcomando.Connection = Form1.dbCon
            SQLcomando.CommandText = "SELECT * FROM `L_TICKETS` WHERE `ID`=@id;"
            SQLcomando.Parameters.AddWithValue("@id", id)

            SQLcomando.CommandType = CommandType.Text
            SQLreader = SQLcomando.ExecuteReader

            While SQLreader.Read

                With Mod_lin_2
                    .Desc.Text = SQLreader("desc_Art")
                    .cant.Text = SQLreader("num_art")
                    .importe.Text = SQLreader("total_importe")
                    .ID_linea.Text = SQLreader("id")
                    .iva.SelectedIndex = SQLreader("iva_Art")
                    .importe_siva.Text = SQLreader("precio_SIVA")

                End With

            End While
            SQLreader.Close()
            SQLreader = Nothing

        End If
        Mod_lin_2.ShowDialog()
        Form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' Saves whatever text imp_tot holds, so the amount is the one sacar_totales last wrote, if it
    ''' ran. A payment type must be selected, and nticket must hold a whole number for CInt.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Form1.UPDATE_importe_Ticket(imp_tot.Text, Me.fpago.SelectedItem.ToString, CInt(nticket.Text))
    End Sub
End Class
