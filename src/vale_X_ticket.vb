' Issues a voucher for items of an earlier sale ticket. A keyed ticket code is split into local,
' terminal, session and ticket number, and the ticket's header and item lines are read from MySQL
' into combos and a grid with a tick column. Button3_Click sums the ticked lines and prints the
' voucher, with an optional logo and barcode. It then inserts a VALES row and adds each ticked
' quantity back to stock. Every database method closes and reopens a shared Form1 connection,
' while importetot, the valor arrays and n_vale carry values from the button handler to printing,
' saving and restocking.
Imports MySql.Data
Imports MySql.Data.MySqlClient

Imports System.Data
Public Class vale_X_ticket
    ''' <summary>
    ''' Filled by Button3_Click with one slot per grid row, but only indexes below the count of
    ''' ticked rows hold data, packed in tick order. valor keeps each ticked line's cod_art, which
    ''' reponer_scan then uses as the INGREDIENTES id.
    ''' </summary>
    Public valor() As String
    ''' <summary>
    ''' Holds each ticked line's num_art, the quantity that reponer_scan adds back to stock.
    ''' </summary>
    Public valor_P_o() As String
    ''' <summary>
    ''' Holds each ticked line's total_importe as text, and these values are summed into importetot.
    ''' </summary>
    Public valor_f_d() As String
    Public valor_f_h() As String
    ''' <summary>
    ''' Sum of the ticked line amounts. The printed amount, the saved importe_total and the barcode
    ''' amount all read it, so it must be set before enviar_impi runs.
    ''' </summary>
    Dim importetot As Double
    Dim id_valor As Integer
    ''' <summary>
    ''' Clearing n_cb_ticket first means a code entered again still changes the text and raises
    ''' TextChanged, and the empty text itself is ignored there. modo_numeros is True only while
    ''' entdatos runs.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        n_cb_ticket.Text = ""
        entrdat.modo_numeros = True
        entrdat.entdatos(n_cb_ticket, Me, 0)
        entrdat.modo_numeros = False
    End Sub

    ''' <summary>
    ''' Splits the code by position: character 1 is local, 2–3 are TPV, 4–7 are session and 9–15 are
    ''' the ticket number, while character 8 is not read. For "103002700001234" this gives local
    ''' "1", ntpv "03", session "0027" and n_ticket "0001234".
    ''' </summary>
    Private Sub n_cb_ticket_TextChanged(sender As System.Object, e As System.EventArgs) Handles n_cb_ticket.TextChanged

        If n_cb_ticket.Text <> "" Then
            local.Text = Mid(n_cb_ticket.Text, 1, 1)
            ntpv.Text = Mid(n_cb_ticket.Text, 2, 2)
            session.Text = Mid(n_cb_ticket.Text, 4, 4)
            n_ticket.Text = Mid(n_cb_ticket.Text, 9, 7)
            ' ntpv must be filled before this call, because the header query filters on ntpv.Text.
            ' Int drops leading zeros, so "0001234" is looked up as 1234. A code shorter than 9
            ' characters leaves n_ticket empty, and nothing is loaded.
            If n_ticket.Text = "" Then Exit Sub
            cargar_dat_ticket(Int(n_ticket.Text))
            ' Runs after the header load, and also matches on n_ticket and ntpv.
            llenar_ltickect()
        End If

    End Sub
    ''' <summary>
    ''' Fills the grid with the ticket's item lines. These are matched on n_ticket and TPV, as the
    ''' header query is, so lines of another TPV's ticket with the same number are left out.
    ''' </summary>
    Sub llenar_ltickect()
        ' Closing first means Open never meets an already open connection, which MySqlConnection
        ' rejects. Every method here that uses a Form1 connection repeats this close-then-open
        ' step.
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Form1.dbCon.Open()
        ' Unbinding and clearing the columns removes the tick column from any earlier load, so
        ' loading again does not add a second one.
        DataGrid4.DataSource = Nothing
        DataGrid4.Columns.Clear()
        Dim da As MySqlDataAdapter
        Dim ds As DataSet
        Dim cmd As MySqlCommand
        cmd = New MySqlCommand
        cmd.Connection = Form1.dbCon
        ' Both filters pass through Int, so leading zeros are dropped: ticket "0001234" becomes
        ' 1234 and TPV "03" becomes "3".
        cmd.CommandText = "SELECT cod_Art,num_art,desc_art,total_importe FROM L_TICKETS where (n_ticket = '" & Int(n_ticket.Text) & "') and (TPV = @tpv);"
        cmd.Parameters.AddWithValue("@tpv", CStr(Int(ntpv.Text)))
        cmd.CommandType = CommandType.Text
        cmd.Connection = Form1.dbCon
        da = New MySqlDataAdapter(cmd)
        ds = New DataSet
        da.Fill(ds)
        DataGrid4.DataSource = ds.Tables(0).DefaultView
        ' The tick column's Name is set per language, and Button3_Click looks up the cell by that
        ' same language-specific name, so the two lists must stay in step.
        Dim casilla As DataGridViewCheckBoxColumn = New DataGridViewCheckBoxColumn()
        With casilla

            Select Case My.Settings.idioma
                Case Is = "1"
                    .HeaderText = "Seleccionar"
                    .Name = "Seleccion"
                Case Is = "2"
                    .HeaderText = "Sélectionnez"
                    .Name = "Sélection"
                Case Is = "3"
                    .HeaderText = "Select"
                    .Name = "Selection"
                Case Else
                    .HeaderText = "Seleccionar"
                    .Name = "Seleccion"
            End Select

            .AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
            .FlatStyle = System.Windows.Forms.FlatStyle.Standard
            .CellTemplate = New System.Windows.Forms.DataGridViewCheckBoxCell()
            .CellTemplate.Style.BackColor = Color.Beige

        End With
        ' Inserted at index 0 after binding, so it shows as the first column. The column is
        ' unbound, so ticks live only in the grid and are lost when DataSource is cleared.
        DataGrid4.Columns.Insert(0, casilla)
        da = Nothing
        ds = Nothing
        Form1.dbCon.Close()


    End Sub
    ''' <summary>
    ''' Reloads both combos before reading the header, because the stored vendedor and cliente
    ''' values are applied as list positions. An empty ticket string returns before anything is
    ''' loaded.
    ''' </summary>
    Sub cargar_dat_ticket(ByVal ticket As String)
        If ticket = "" Then
            Exit Sub
        End If
        llenar_cliente()
        llenar_vendedores()

        Dim falg2 As Boolean = True

        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Form1.dbCon.Open()
        Try

        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)

            falg2 = False
        End Try
        Dim cmd As MySqlCommand
        cmd = New MySqlCommand
        cmd.Connection = Form1.dbCon
        ' The ticket number goes in as a parameter, and the TPV goes in as an integer, so "03"
        ' matches TPV 3.
        cmd.CommandText = "SELECT * FROM `TICKETS` WHERE (n_ticket=@ticket) and (TPV = '" & Int(ntpv.Text) & "');"
        cmd.Parameters.AddWithValue("@ticket", ticket)
        cmd.CommandType = CommandType.Text
        Dim dr As IDataReader
        dr = cmd.ExecuteReader()

        ' Each matching row overwrites the fields, so the last row wins. With no match, the text
        ' fields keep whatever they showed before.
        While (dr.Read())
            Try
                ' The stored value is used as a position: 0 selects the default entry added first,
                ' and N selects the Nth name in query order. An out-of-range value throws, and the
                ' empty Catch leaves the combo as llenar_vendedores left it.
                vendedor.SelectedIndex = Val(dr("vendedor"))
            Catch
            End Try
            Try
                ' Same position rule as vendedor, against the list built by llenar_cliente.
                cliente.SelectedIndex = Val(dr("cliente"))
            Catch
            End Try

            formapago.Text = dr("f_pago")
            fecha.Text = dr("fecha")
            hora.Text = dr("hora")
            imp_tot.Text = dr("importe_total")

        End While

        dr.Close()
        dr = Nothing
        Form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' Hides the form instead of closing it, so the instance and its field values are reused when
    ''' it is shown again.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        DataGrid4.DataSource = Nothing
        Me.Hide()

    End Sub

    Private Sub vale_X_ticket_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Adds cant to the STOCK of the INGREDIENTES row whose id is given. The read runs on dbCon3
    ''' and the update on dbCon2, and both are closed at the end.
    ''' </summary>
    Sub reponer_scan(ByVal id As String, ByVal cant As Double)
        Dim dbCmd2 As MySqlCommand
        Dim prueba As String
        dbCmd2 = New MySqlCommand
        Dim dbCmd3 As MySqlCommand
        dbCmd3 = New MySqlCommand
        Dim dbCmd4 As MySqlCommand
        dbCmd4 = New MySqlCommand
        If Not Form1.dbCon3 Is Nothing Then : Form1.dbCon3.Close() : End If
        Form1.dbCon3.Open()

        If Not Form1.dbCon2 Is Nothing Then : Form1.dbCon2.Close() : End If
        Form1.dbCon2.Open()
        Dim numero As String

        Try

        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            Form1.gestion_de_error(myerror.Message.ToString)
        End Try
        'buscamos las existencias que tiene actualmente el articulo
        dbCmd3.Connection = Form1.dbCon3
        dbCmd3.CommandText = "SELECT * FROM INGREDIENTES where id = @id;"
        dbCmd3.Parameters.AddWithValue("@id", id)
        dbCmd3.CommandType = CommandType.Text
        Dim dr3 As IDataReader
        dr3 = dbCmd3.ExecuteReader()
        ' If several rows share the id, the last STOCK read is kept. It is stored in numero as
        ' text.
        While (dr3.Read())
            numero = CDbl(dr3("STOCK"))
        End While
        dr3.Close()
        prueba = "uPDAte INGREDIENTES set STOCK = @stock where id = @id;"
        'actualizar existencias sumando las recibidas + las que tenia
        dbCmd4 = New MySqlCommand
        dbCmd4.CommandText = prueba
        ' Because cant is a Double, numero + cant is added as numbers, not joined as strings:
        ' stock "10" plus cant 2 writes "12".
        dbCmd4.Parameters.AddWithValue("@stock", CStr(numero + cant))
        dbCmd4.Parameters.AddWithValue("@id", id)
        dbCmd4.CommandType = CommandType.Text
        dbCmd4.Connection = Form1.dbCon2
        dbCmd4.ExecuteNonQuery()


        Form1.dbCon3.Close()
        Form1.dbCon2.Close()


    End Sub
    ''' <summary>
    ''' Entry 0 is the localized cash label, and customer names follow in query order.
    ''' cargar_dat_ticket relies on that order when it selects by position. If the query fails, the
    ''' list holds only the default entry.
    ''' </summary>
    Sub llenar_cliente()

        cliente.Items.Clear()
        Select Case My.Settings.idioma
            Case Is = "1"
                cliente.Items.Add("Contado")
            Case Is = "2"
                cliente.Items.Add("Cash")
            Case Is = "3"
                cliente.Items.Add("Cash")
            Case Else
                cliente.Items.Add("Contado")

        End Select


        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Form1.dbCon.Open()


        Dim cmd As MySqlCommand
        cmd = New MySqlCommand
        cmd.Connection = Form1.dbCon
        cmd.CommandText = "SELECT * FROM CLIENTES"
        cmd.CommandType = CommandType.Text
        Dim dr As IDataReader
        Try
            dr = cmd.ExecuteReader()
        Catch
            MsgBox("Error " & Err.Description)
            Form1.dbCon.Close()
            Exit Sub
        End Try


        While (dr.Read())

            cliente.Items.Add(dr("nombre"))

        End While
        dr = Nothing
        Form1.dbCon.Close()


    End Sub
    ''' <summary>
    ''' Entry 0 is the localized default seller, and names from CAMAREROS follow in query order for
    ''' cargar_dat_ticket's positional selection. If the query fails, only the default remains.
    ''' </summary>
    Sub llenar_vendedores()

        vendedor.Items.Clear()
        Select Case My.Settings.idioma
            Case Is = "1"
                vendedor.Items.Add("Defecto")
            Case Is = "2"
                vendedor.Items.Add("Par défaut")
            Case Is = "3"
                vendedor.Items.Add("Default")
            Case Else
                vendedor.Items.Add("Defecto")

        End Select

        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Form1.dbCon.Open()


        Dim cmd As MySqlCommand
        cmd = New MySqlCommand
        cmd.Connection = Form1.dbCon
        cmd.CommandText = "SELECT * FROM CAMAREROS"
        cmd.CommandType = CommandType.Text
        Dim dr As IDataReader
        Try
            dr = cmd.ExecuteReader()
        Catch
            MsgBox("Error " & Err.Description)
            Form1.dbCon.Close()
            Exit Sub
        End Try


        While (dr.Read())

            vendedor.Items.Add(dr("nombre"))
        End While

        dr = Nothing
        Form1.dbCon.Close()


    End Sub

    ''' <summary>
    ''' The valid-until date is picked from the MC2 calendar, which shows on click and hides when it
    ''' loses focus.
    ''' </summary>
    Private Sub fechalistados2_Click(sender As System.Object, e As System.EventArgs) Handles fechalistados2.Click
        MC2.Visible = True
    End Sub

    Private Sub fechalistados2_TextChanged(sender As System.Object, e As System.EventArgs) Handles fechalistados2.TextChanged

    End Sub


    Private Sub MC2_DateChanged(sender As Object, e As System.Windows.Forms.DateRangeEventArgs) Handles MC2.DateChanged
        ' The date is written as yyyy-MM-dd, and this exact text is saved as fecha in VALES and
        ' printed after the valid-until label.
        fechalistados2.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC2_DateSelected(sender As Object, e As System.Windows.Forms.DateRangeEventArgs) Handles MC2.DateSelected
        fechalistados2.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC2_LostFocus(sender As Object, e As System.EventArgs) Handles MC2.LostFocus
        MC2.Visible = False
    End Sub

    Private Sub fechalistados2_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles fechalistados2.KeyPress
        ' Replacing each typed character with Chr(0) keeps keystrokes out of the box, so the date
        ' only arrives through MC2.
        e.KeyChar = Chr(0)

    End Sub

    ''' <summary>
    ''' Each ticked row is restocked after printing and saving, and the grid is then cleared. If
    ''' either step fails, no stock is raised.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click

        If DataGrid4.RowCount < 0 Then
            Exit Sub
        End If


        Dim x As Integer
        ' A valid-until date is required before anything is summed, printed or saved.
        If fechalistados2.Text = "" Then
            Select Case My.Settings.idioma
                Case Is = "1"
                    MsgBox("Introduzca Fecha Valido Hasta")

                Case Is = "2"

                    MsgBox("Entrez valide jusqu'à la date")

                Case Is = "3"

                    MsgBox("Enter Valid Until Date")

                Case Else

                    MsgBox("Introduzca Fecha Valido Hasta")

            End Select
            Exit Sub
        End If

        Dim i As Integer

        importetot = "0"
        ' Sized to the row count so every row can be ticked. Earlier contents are discarded on
        ' each click.
        ReDim valor(DataGrid4.RowCount - 1)
        ReDim valor_P_o(DataGrid4.RowCount - 1)
        ReDim valor_f_d(DataGrid4.RowCount - 1)
        ReDim valor_f_h(DataGrid4.RowCount - 1)
        ' The cell name chosen per language matches the tick column names set in llenar_ltickect.
        ' Each ticked row is stored at index i, then i is incremented, so i ends as the count of
        ' ticked rows.
        For x = 0 To DataGrid4.RowCount - 1
            Select Case My.Settings.idioma
                Case Is = "1"
                    ' A tick cell never touched still holds Nothing, which compares as not True,
                    ' so that row is skipped.
                    If (DataGrid4.Rows(x).Cells("seleccion").Value = True) Then

                        valor(i) = DataGrid4.Rows(x).Cells("cod_art").Value
                        valor_P_o(i) = DataGrid4.Rows(x).Cells("num_art").Value
                        valor_f_d(i) = DataGrid4.Rows(x).Cells("total_importe").Value
                        ' valor_f_d(i) is text, but importetot is a Double, so this is a numeric
                        ' sum: lines of 7.5 and 5 give 12.5.
                        importetot = importetot + valor_f_d(i)

                        i = i + 1

                    Else
                    End If
                Case Is = "2"
                    If (DataGrid4.Rows(x).Cells("Sélection").Value = True) Then

                        valor(i) = DataGrid4.Rows(x).Cells("cod_art").Value
                        valor_P_o(i) = DataGrid4.Rows(x).Cells("num_art").Value
                        valor_f_d(i) = DataGrid4.Rows(x).Cells("total_importe").Value
                        importetot = importetot + valor_f_d(i)
                        i = i + 1
                    Else
                    End If
                Case Is = "3"
                    If (DataGrid4.Rows(x).Cells("Selection").Value = True) Then

                        valor(i) = DataGrid4.Rows(x).Cells("cod_art").Value
                        valor_P_o(i) = DataGrid4.Rows(x).Cells("num_art").Value
                        valor_f_d(i) = DataGrid4.Rows(x).Cells("total_importe").Value
                        importetot = importetot + valor_f_d(i)
                        i = i + 1
                    Else
                    End If
                Case Else
                    If (DataGrid4.Rows(x).Cells("seleccion").Value = True) Then

                        valor(i) = DataGrid4.Rows(x).Cells("cod_art").Value
                        valor_P_o(i) = DataGrid4.Rows(x).Cells("num_art").Value
                        valor_f_d(i) = DataGrid4.Rows(x).Cells("total_importe").Value
                        importetot = importetot + valor_f_d(i)


                        i = i + 1
                    Else
                    End If
            End Select
        Next x

        Dim digito As String
        Dim contar As Integer = 0
        Dim l, l2 As Integer
        Dim punto As Boolean
        Dim final As String


        ' Walks the text of importetot. Once a comma or point appears, every nonblank character
        ' from it onward is counted, separator included. So contar is 0 with no decimals, 2 with
        ' one decimal and 3 with two. For example, "12.5" gives 2 and "12" gives 0.
        l2 = Len(CStr(importetot))
        For l = 1 To l2
            digito = (Mid(importetot, l, 1))

            If digito = "," Or digito = "." Or punto Then

                If digito <> "" And digito <> " " Then
                    contar = contar + 1
                    punto = True
                    final = final + digito
                Else

                End If
            Else


            End If
        Next


        importe_vale.Text = importetot
        ' Pads the shown amount to two decimals: 12.5 becomes "12.50" when contar is 2, and 12
        ' becomes "12,00" when contar is 0. With contar 3, the text is left as it is.
        If contar = 2 Then
            importe_vale.Text = importe_vale.Text + "0"
        End If
        If contar = 1 Then
            importe_vale.Text = importe_vale.Text + "00"
        End If
        If contar = 0 Then
            importe_vale.Text = importe_vale.Text + ",00"
        End If
        id_valor = 0
        ' Printing must come before guardar_vale, because guardar_vale replaces n_vale with the
        ' next number and the printout reads n_vale.
        enviar_impi()

        guardar_vale()
        ' Restocks only the i ticked lines, each by its num_art quantity, under its cod_art as id.
        For x = 0 To i - 1
            reponer_scan(valor(x), valor_P_o(x))
        Next x
        ' Drops the loaded lines and their ticks. Loading the ticket again rebuilds them.
        DataGrid4.DataSource = Nothing

    End Sub

    ''' <summary>
    ''' Prints on the default printer. PrintPage is raised during Print, so prt_PrintPage sees
    ''' importe_vale, importetot and n_vale as they are at this call.
    ''' </summary>
    Sub enviar_impi()

        Dim document As New System.Drawing.Printing.PrintDocument()
        AddHandler document.PrintPage, AddressOf prt_PrintPage
        document.Print()
    End Sub
    ''' <summary>
    ''' Inserts the voucher into VALES with usado and anulado set to '0'. It then hides VALES and
    ''' this form, shows TPV, and loads the next voucher number into n_vale.
    ''' </summary>
    Sub guardar_vale()


        Dim comando As String
        Dim dbCmd As MySqlCommand
        dbCmd = New MySqlCommand
        Dim tabla As String = "VALES"
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Form1.dbCon.Open()
        comando = "INSERT INTO " + tabla + "(n_vale,local,TPV,sesion,vendedor,cliente,fecha,importe_total,usado,anulado) " +
                  "values(@n_vale,@local,@tpv,@sesion,@vendedor,@cliente,@fecha,@importe_total,'0','0')"
        dbCmd = New MySqlCommand
        dbCmd.CommandText = comando
        dbCmd.Parameters.AddWithValue("@n_vale", n_vale.Text)
        ' Local, terminal, session and seller come from the TPV form's current values, not from
        ' the fields split out of the scanned ticket code.
        dbCmd.Parameters.AddWithValue("@local", TPV.Nlocal.Text)
        dbCmd.Parameters.AddWithValue("@tpv", TPV.Ntpv.Text)
        dbCmd.Parameters.AddWithValue("@sesion", TPV.Nsesion.Text)
        dbCmd.Parameters.AddWithValue("@vendedor", TPV.codcam.Text)
        dbCmd.Parameters.AddWithValue("@cliente", cliente.Text)
        dbCmd.Parameters.AddWithValue("@fecha", fechalistados2.Text)
        ' Saves the raw sum, not the padded importe_vale text.
        dbCmd.Parameters.AddWithValue("@importe_total", CStr(importetot))
        dbCmd.CommandType = CommandType.Text
        dbCmd.Connection = Form1.dbCon
        dbCmd.ExecuteNonQuery()
        VALES.Hide()
        Me.Hide()
        TPV.Show()
        ' Set after the insert, so the number just saved is the one that was printed.
        n_vale.Text = Form1.ultvale()
    End Sub
    ''' <summary>
    ''' Draws a single-page voucher. y starts at 120 below a logo or at 10 without one, and most
    ''' text lines move it down by a fixed 15.
    ''' </summary>
    Private Sub prt_PrintPage(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)
        Dim verdadero As Boolean = True
        Dim LineNumber As Single = e.MarginBounds.Top
        Dim LeftMargin As Single = e.MarginBounds.Left

        Dim font2 As New Font("Arial", 8, FontStyle.Regular)

        Dim y As Integer
        Dim numero As String = n_vale.Text
        Dim fuente As Font
        Dim font_t As Font
        Dim soucheLine As Font
        Dim relation As String
        ' The logo is drawn only when impri_image is "1". Its width and height are read but not
        ' used for the drawn size.
        If TPV.impri_image.Text = "1" Then

            Dim bitmap_ancho, bitmap_alto As Integer
            bitmap_ancho = TPV.PictureBox3.Image.Width
            bitmap_alto = TPV.PictureBox3.Image.Height
            If TPV.impri_image_200.Text <> "1" Then
                ' Centers the drawn width on a 270-unit line, so x = 85. The image is drawn at
                ' 100x100, or at 200x100 when impri_image_200 is "1". Text then starts at the
                ' drawn height plus 20.
                Dim x As Integer = (270 - 100) / 2

                e.Graphics.DrawImage(TPV.PictureBox3.Image, x, 10, 100, 100)
            Else
                Dim x As Integer = (270 - 200) / 2

                e.Graphics.DrawImage(TPV.PictureBox3.Image, x, 10, 200, 100)
            End If

            y = 100 + 20
        Else
            y = 10
        End If
        fuente = font2
        Dim lineheight As Single = fuente.GetHeight(e.Graphics)

        font_t = New Font("Arial", 9, FontStyle.Bold)
        soucheLine = New Font("Arial", 5, FontStyle.Regular)
        ' Header block per language: voucher number in bold, then local and terminal, time,
        ' company, tax id, address, phone and seller, with the customer last.
        Select Case My.Settings.idioma
            Case Is = "1"
                e.Graphics.DrawString("Vale Nº: " + numero, font_t, System.Drawing.Brushes.Black, 10, y)

                LineNumber += font_t.GetHeight(e.Graphics)
                y += 15

                LineNumber += lineheight
                e.Graphics.DrawString(Form1.Local.Text + " - TPV Nº " + TPV.Ntpv.Text, fuente, System.Drawing.Brushes.Black, 10, y)
                y += 15

                LineNumber += lineheight
                e.Graphics.DrawString(Now.ToString(), fuente, System.Drawing.Brushes.Black, 10, y)
                y += 15

                LineNumber += lineheight

                e.Graphics.DrawString(TPV.nempresa.Text, fuente, System.Drawing.Brushes.Black, 10, y)
                y += 15


                LineNumber += lineheight

                e.Graphics.DrawString("NIF: " + TPV.nif.Text, fuente, System.Drawing.Brushes.Black, 10, y)
                y += 15


                LineNumber += lineheight

                e.Graphics.DrawString(TPV.direccion.Text, fuente, System.Drawing.Brushes.Black, 10, y)
                y += 15


                LineNumber += lineheight
                e.Graphics.DrawString("TFNO: " + TPV.telefono.Text, fuente, System.Drawing.Brushes.Black, 10, y)
                y += 15

                LineNumber += lineheight
                e.Graphics.DrawString("Le atendio: " + TPV.Nvend.Text, fuente, System.Drawing.Brushes.Black, 10, y)
                y += 15

                ' A customer named "Ninguno" prints as the cash label. Any other name, including
                ' the default "Contado" entry, prints as it stands.
                If cliente.Text = "Ninguno" Then
                    e.Graphics.DrawString("Cliente: Contado", fuente, System.Drawing.Brushes.Black, 10, y)
                Else
                    e.Graphics.DrawString("Cliente: " + cliente.Text, fuente, System.Drawing.Brushes.Black, 10, y)
                End If
                y += 35

            Case Is = "2"

                e.Graphics.DrawString("Numéro de Coupon: " + numero, font_t, System.Drawing.Brushes.Black, 10, y)

                LineNumber += font_t.GetHeight(e.Graphics)
                y += 15

                LineNumber += lineheight
                e.Graphics.DrawString(Form1.Local.Text + " - POS " + TPV.Ntpv.Text, fuente, System.Drawing.Brushes.Black, 10, y)
                y += 15

                LineNumber += lineheight
                e.Graphics.DrawString(Now.ToString(), fuente, System.Drawing.Brushes.Black, 10, y)
                y += 15

                LineNumber += lineheight

                e.Graphics.DrawString(TPV.nempresa.Text, fuente, System.Drawing.Brushes.Black, 10, y)
                y += 15


                LineNumber += lineheight

                e.Graphics.DrawString("NIF: " + TPV.nif.Text, fuente, System.Drawing.Brushes.Black, 10, y)
                y += 15


                LineNumber += lineheight

                e.Graphics.DrawString(TPV.direccion.Text, fuente, System.Drawing.Brushes.Black, 10, y)
                y += 15


                LineNumber += lineheight

                e.Graphics.DrawString("Telephone: " + TPV.telefono.Text, fuente, System.Drawing.Brushes.Black, 10, y)
                y += 15

                LineNumber += lineheight
                e.Graphics.DrawString("Vendeur: " + TPV.Nvend.Text, fuente, System.Drawing.Brushes.Black, 10, y)
                y += 15

                ' The French branch tests for "Aucun" and the English branch for "None", with the
                ' same effect as the Spanish test.
                If cliente.Text = "Aucun" Then
                    e.Graphics.DrawString("Client: Cash", fuente, System.Drawing.Brushes.Black, 10, y)
                Else
                    e.Graphics.DrawString("Client: " + cliente.Text, fuente, System.Drawing.Brushes.Black, 10, y)
                End If
                y += 35


            Case Is = "3"

                e.Graphics.DrawString("Voucher No." + numero, font_t, System.Drawing.Brushes.Black, 10, y)

                LineNumber += font_t.GetHeight(e.Graphics)
                y += 15

                LineNumber += lineheight
                e.Graphics.DrawString(Form1.Local.Text + "- POS No." + TPV.Ntpv.Text, fuente, System.Drawing.Brushes.Black, 10, y)
                y += 15

                LineNumber += lineheight
                e.Graphics.DrawString(Now.ToString(), fuente, System.Drawing.Brushes.Black, 10, y)
                y += 15

                LineNumber += lineheight

                e.Graphics.DrawString(TPV.nempresa.Text, fuente, System.Drawing.Brushes.Black, 10, y)
                y += 15


                LineNumber += lineheight

                e.Graphics.DrawString("Identify Card: " + TPV.nif.Text, fuente, System.Drawing.Brushes.Black, 10, y)
                y += 15


                LineNumber += lineheight


                e.Graphics.DrawString(TPV.direccion.Text, fuente, System.Drawing.Brushes.Black, 10, y)
                y += 15


                LineNumber += lineheight
                e.Graphics.DrawString("Phone:" + TPV.telefono.Text, fuente, System.Drawing.Brushes.Black, 10, y)
                y += 15

                LineNumber += lineheight
                e.Graphics.DrawString("Vendor:" + TPV.Nvend.Text, fuente, System.Drawing.Brushes.Black, 10, y)
                y += 15

                If cliente.Text = "None" Then
                    e.Graphics.DrawString("Client: Cash", fuente, System.Drawing.Brushes.Black, 10, y)
                Else
                    e.Graphics.DrawString("Client:" + cliente.Text, fuente, System.Drawing.Brushes.Black, 10, y)
                End If
                y += 35

            Case Else

                e.Graphics.DrawString("Vale Nº: " + numero, font_t, System.Drawing.Brushes.Black, 10, y)

                LineNumber += font_t.GetHeight(e.Graphics)
                y += 15

                LineNumber += lineheight
                e.Graphics.DrawString(Form1.Local.Text + " - TPV Nº " + TPV.Ntpv.Text, fuente, System.Drawing.Brushes.Black, 10, y)
                y += 15

                LineNumber += lineheight
                e.Graphics.DrawString(Now.ToString(), fuente, System.Drawing.Brushes.Black, 10, y)
                y += 15

                LineNumber += lineheight

                e.Graphics.DrawString(TPV.nempresa.Text, fuente, System.Drawing.Brushes.Black, 10, y)
                y += 15


                LineNumber += lineheight

                e.Graphics.DrawString("NIF: " + TPV.nif.Text, fuente, System.Drawing.Brushes.Black, 10, y)
                y += 15


                LineNumber += lineheight

                e.Graphics.DrawString(TPV.direccion.Text, fuente, System.Drawing.Brushes.Black, 10, y)
                y += 15


                LineNumber += lineheight
                e.Graphics.DrawString("TFNO: " + TPV.telefono.Text, fuente, System.Drawing.Brushes.Black, 10, y)
                y += 15

                LineNumber += lineheight
                e.Graphics.DrawString("Le atendio: " + TPV.Nvend.Text, fuente, System.Drawing.Brushes.Black, 10, y)
                y += 15

                If cliente.Text = "Ninguno" Then
                    e.Graphics.DrawString("Cliente: Contado", fuente, System.Drawing.Brushes.Black, 10, y)
                Else
                    e.Graphics.DrawString("Cliente: " + cliente.Text, fuente, System.Drawing.Brushes.Black, 10, y)
                End If
                y += 35

        End Select

        y = y + 5
        relation = Format(Now.Date, "yyyy/MM/dd")
        y += 15
        ' The total label and the amount share one line, with the amount at x 180. importe_vale
        ' already carries the padding done in Button3_Click.
        Select Case My.Settings.idioma
            Case Is = "1"
                e.Graphics.DrawString("TOTAL IMPORTE VALE:", font_t, System.Drawing.Brushes.Black, 10, y)

                e.Graphics.DrawString(importe_vale.Text + " " + Form1.simbolo_moneda.Text, font_t, System.Drawing.Brushes.Black, 180, y)
                y += 20

                y = y + 5

                e.Graphics.DrawString("             VALIDO HASTA: " + (fechalistados2.Text), fuente, System.Drawing.Brushes.Black, 10, y)
                y += 25
                e.Graphics.DrawString("               GRACIAS POR SU VISITA", fuente, System.Drawing.Brushes.Black, 10, y)
                y += 25

            Case Is = "2"
                e.Graphics.DrawString("CUPONE MONTANT TOTAL:", font_t, System.Drawing.Brushes.Black, 10, y)

                e.Graphics.DrawString(importe_vale.Text + " " + Form1.simbolo_moneda.Text, font_t, System.Drawing.Brushes.Black, 180, y)
                y += 20

                y = y + 5

                e.Graphics.DrawString("             VALABLE JUSQU'AU: " + (fechalistados2.Text), fuente, System.Drawing.Brushes.Black, 10, y)
                y += 25
                e.Graphics.DrawString("               MERCI DE VOTRE VISITE", fuente, System.Drawing.Brushes.Black, 10, y)
                y += 25

            Case Is = "3"

                e.Graphics.DrawString("TOTAL AMOUNT VOUCHER:", font_t, System.Drawing.Brushes.Black, 10, y)

                e.Graphics.DrawString(importe_vale.Text + Form1.simbolo_moneda.Text, font_t, System.Drawing.Brushes.Black, 180, y)
                y += 20

                y = y + 5

                e.Graphics.DrawString("Valid:" + (fechalistados2.Text), fuente, System.Drawing.Brushes.Black, 10, y)
                y += 25
                e.Graphics.DrawString("THANKS FOR YOUR VISIT", fuente, System.Drawing.Brushes.Black, 10, y)
                y += 25

            Case Else
                e.Graphics.DrawString("TOTAL IMPORTE VALE:", font_t, System.Drawing.Brushes.Black, 10, y)

                e.Graphics.DrawString(importe_vale.Text + " " + Form1.simbolo_moneda.Text, font_t, System.Drawing.Brushes.Black, 180, y)
                y += 20

                y = y + 5

                e.Graphics.DrawString("             VALIDO HASTA: " + (fechalistados2.Text), fuente, System.Drawing.Brushes.Black, 10, y)
                y += 25
                e.Graphics.DrawString("               GRACIAS POR SU VISITA", fuente, System.Drawing.Brushes.Black, 10, y)
                y += 25

        End Select
        ' The version line is set in the 5-point font.
        e.Graphics.DrawString("D-TPV v." + Form1.ver.Text, soucheLine, System.Drawing.Brushes.Black, 40, y)

        y += 10
        If My.Settings.impr_ticket_enri = False Then


            ' Draws a single dot 150 units further down, so the printed area ends that far below
            ' the text.
            y = y + 150
            e.Graphics.DrawString(".", soucheLine, System.Drawing.Brushes.Black, 100, y)

        ElseIf My.Settings.impr_ticket_enri = verdadero Then

            ' Barcode payload: local padded to 2 digits, TPV to 2, session to 4, voucher number to
            ' 4, and the amount's digits with two decimals and no separator to 5. Local 1, TPV 3,
            ' session 27, voucher 58 and amount 12.5 give "01"+"03"+"0027"+"0058"+"01250". Padding
            ' only lengthens, so a longer value is kept whole and shifts every field after it.
            Dim local1, tpv1, sesion1, ntickt1, impo_tot1 As String


            local1 = TPV.Nlocal.Text
            tpv1 = TPV.Ntpv.Text
            sesion1 = TPV.Nsesion.Text
            ' Int drops leading zeros from the voucher number before it is padded to 4.
            ntickt1 = Int(n_vale.Text)
            impo_tot1 = Replace(Format(importetot, "0.00"), ".", "")
            impo_tot1 = Replace(impo_tot1, ",", "")
            While Len(local1) < 2
                local1 = "0" + local1
            End While
            While Len(tpv1) < 2
                tpv1 = "0" + tpv1
            End While
            While Len(sesion1) < 4
                sesion1 = "0" + sesion1
            End While
            While Len(ntickt1) < 4
                ntickt1 = "0" + ntickt1
            End While
            While Len(impo_tot1) < 5
                impo_tot1 = "0" + impo_tot1
            End While

            Dim CodigoDeBarra As New BarCode128
            CodigoDeBarra.GenerarBarrasImpresora((local1 + tpv1 + sesion1 + ntickt1 + impo_tot1), BarCode128.eTipoDeCódigo128.CODE128C, -1, 2, 10, 250, False, "System", 4)

            Dim altura_barras As Integer = 25
            Dim pasoimpresion As Object = 1
            Dim d, total_tomates As Short

            Dim y_itd As Integer = y + 5
            Dim x As Single = 10

            Dim lineasepa1 As New Pen(System.Drawing.Color.White, 2)
            Dim lineasepa As New Pen(System.Drawing.Color.Black, 2)
            ' Each character of etiquetas.tomate is read as a run width. Odd positions draw black
            ' lines, even positions draw white ones, and the runs are 25 units high. For "2113"
            ' this gives 2 black, 1 white, 1 black and 3 white lines.
            For total_tomates = 1 To Len(etiquetas.tomate)
                For d = 1 To Val(Mid(etiquetas.tomate, total_tomates, 1))

                    If (total_tomates Mod 2 = 0) Then

                        e.Graphics.DrawLine(lineasepa1, x, y_itd, x, y_itd + altura_barras)

                    Else
                        e.Graphics.DrawLine(lineasepa, x, y_itd, x, y_itd + altura_barras)

                    End If
                    ' Each line advances x by one unit, so the drawn code is as wide as the sum of
                    ' its digits.
                    x += pasoimpresion
                Next d

            Next total_tomates
            y += 40
            ' Prints the same payload as text under the bars.
            e.Graphics.DrawString((local1 + tpv1 + sesion1 + ntickt1 + impo_tot1), fuente, System.Drawing.Brushes.Black, 50, y)
        End If

        y = y + 10
        ' The voucher always fits on one page, so no further PrintPage call is requested.
        e.HasMorePages = False
    End Sub

    Private Sub DataGrid4_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick

    End Sub
End Class
