' Search-filter dialog for customer tickets and delivery notes. The date boxes are filled from
' pop-up calendars because typing is blocked. Combo boxes choose the group, terminal, seller and
' customer, and their selected indexes go to Form1.showgrid4. Once the grid on
' TICKETS_ventas_de_CLIENTES is refilled, each row is coloured by the text in its column 24 cell,
' totals are recomputed and the dialog hides itself. On load the terminal list is reset to one
' localized "all" entry, and the seller list is read from the CAMAREROS table through Form1's
' shared connection.
Imports MySql.Data.MySqlClient

Public Class Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES

    ''' <summary>
    ''' Clicking the first date box shows calendar MC1, which is hidden again when the calendar
    ''' loses focus.
    ''' </summary>
    Private Sub fechalistados1_Click(sender As Object, e As EventArgs) Handles fechalistados1.Click
        MC1.Visible = True
    End Sub

    Private Sub fechalistados1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles fechalistados1.KeyPress
        ' Replacing the key with ChrW(0) discards the typed character, so the text comes from the
        ' calendar in yyyy-MM-dd form.
        e.KeyChar = ChrW(0)
        Return
    End Sub

    Private Sub fechalistados1_TextChanged(sender As Object, e As EventArgs) Handles fechalistados1.TextChanged

    End Sub

    Private Sub fechalistados2_Click(sender As Object, e As EventArgs) Handles fechalistados2.Click
        MC2.Visible = True
    End Sub

    Private Sub fechalistados2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles fechalistados2.KeyPress
        e.KeyChar = ChrW(0)
        Return
    End Sub

    ''' <summary>
    ''' Typed characters are discarded here too, so the terminal is chosen from the listed items.
    ''' </summary>
    Private Sub usuarioslistados_KeyPress(sender As Object, e As KeyPressEventArgs) Handles usuarioslistados.KeyPress
        e.KeyChar = ChrW(0)
        Return
    End Sub

    Private Sub MC1_DateChanged(sender As Object, e As DateRangeEventArgs) Handles MC1.DateChanged
        ' The yyyy-MM-dd text is written on both DateChanged and DateSelected, so the box follows
        ' the calendar while browsing as well as after a click.
        fechalistados1.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC2_DateChanged(sender As Object, e As DateRangeEventArgs) Handles MC2.DateChanged
        fechalistados2.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC2_DateSelected(sender As Object, e As DateRangeEventArgs) Handles MC2.DateSelected
        fechalistados2.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC2_LostFocus(sender As Object, e As EventArgs) Handles MC2.LostFocus
        MC2.Visible = False
    End Sub

    Private Sub MC1_DateSelected(sender As Object, e As DateRangeEventArgs) Handles MC1.DateSelected
        fechalistados1.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC1_LostFocus(sender As Object, e As EventArgs) Handles MC1.LostFocus
        MC1.Visible = False
    End Sub

    Private Sub ComboBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBox1.KeyPress
        e.KeyChar = ChrW(0)
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged

        ' Index 0 is the "all" entry. Any other index asks Form1.llenarTPV_list to fill the
        ' terminal list for that index.
        If ComboBox1.SelectedIndex <> 0 Then
            Form1.llenarTPV_list(Me.ComboBox1.SelectedIndex)
        Else
            ' For the "all" choice the terminal list collapses to a single localized "all" item.
            ' Language "1" is Spanish, "2" French and "3" English, and any other value falls back
            ' to Spanish.
            usuarioslistados.Items.Clear()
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
            usuarioslistados.SelectedIndex = 0


        End If

    End Sub
    ''' <summary>
    ''' Rebuilds the seller combo with the localized "all sellers" entry at index 0, followed by the
    ''' nombre column of each CAMAREROS row in reader order. A seller's combo index is therefore its
    ''' position in the query result plus one.
    ''' </summary>
    Public Sub llenar_vendedores()

        vendedor.Items.Clear()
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
        vendedor.SelectedIndex = 0


        ' The shared connection is closed first so that Open starts from a closed state.
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Form1.dbCon.Open()
        Dim comm As New MySqlCommand
        Dim reader As IDataReader
        comm.Connection = Form1.dbCon
        comm.CommandText = "SELECT * FROM CAMAREROS"
        comm.CommandType = CommandType.Text
        ' If the query fails, the error is shown and the seller list keeps only the "all" entry.
        Try
            reader = comm.ExecuteReader()
        Catch
            MsgBox("Error " + Err.Description)
            Form1.dbCon.Close()
            comm.Dispose()
            Exit Sub
        End Try
        While reader.Read()
            vendedor.Items.Add(reader!nombre)


        End While
        reader = Nothing

        Form1.dbCon.Close()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        realizar_busqueda_filtrada()

    End Sub
    Public Sub realizar_busqueda_filtrada()

        Dim tamvendedor As Integer
        Dim tamvendedor2 As Integer
        Dim vendedorsinespacios As String

        Dim letravend As String

        ' Takes the customer text up to its first space, so "125 Pérez" gives "125". Index 0, the
        ' "all" entry, sends "0".
        If cliente.SelectedIndex <> 0 Then
            tamvendedor = Len(cliente.SelectedItem.ToString)

            tamvendedor2 = tamvendedor
            For e = 1 To tamvendedor2 Step 1
                letravend = Mid(cliente.SelectedItem.ToString, e, 1) 'mid extrae parte del string letras
                If letravend = " " Then
                    tamvendedor2 = e - 1
                    vendedorsinespacios = Mid(cliente.SelectedItem.ToString, 1, tamvendedor2) 'si hay espacio incluimos las letras hasta el espacio
                    Exit For
                End If
            Next
        Else
            vendedorsinespacios = "0"
        End If


        ' CheckBox1.CheckState converts to 0 (unchecked), 1 (checked) or 2 (indeterminate).
        Form1.showgrid4(ComboBox1.SelectedIndex, usuarioslistados.SelectedIndex, vendedor.SelectedIndex, vendedorsinespacios, CUInt(CheckBox1.CheckState))

        For k2 = 0 To TICKETS_ventas_de_CLIENTES.DataGrid4.RowCount - 1

            ' Column 24 holds a status text. "Correcto" rows turn light green with black text,
            ' "Incorrecto" rows turn red with white text, and any other value keeps the default
            ' style.
            Dim averias As String = TICKETS_ventas_de_CLIENTES.DataGrid4.Rows.Item(k2).Cells(24).Value.ToString

            If averias = "Correcto" Then
                TICKETS_ventas_de_CLIENTES.DataGrid4.Rows(k2).DefaultCellStyle.BackColor = Color.LightGreen
                TICKETS_ventas_de_CLIENTES.DataGrid4.Rows(k2).DefaultCellStyle.ForeColor = Color.Black


            ElseIf averias = "Incorrecto" Then


                TICKETS_ventas_de_CLIENTES.DataGrid4.Rows(k2).DefaultCellStyle.BackColor = Color.Red
                TICKETS_ventas_de_CLIENTES.DataGrid4.Rows(k2).DefaultCellStyle.ForeColor = Color.White


            End If

        Next

        ' Totals are recomputed after the grid is refilled and coloured. The dialog then hides
        ' rather than closes, so its selections remain for the next opening.
        TICKETS_ventas_de_CLIENTES.sacar_totales()
        Me.Hide()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        ' Cancel hides the dialog without running a search.
        Me.Hide()
    End Sub

    Private Sub Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES_Load(sender As Object, e As EventArgs) Handles Me.Load
        ' Each load resets the terminal list and reloads the sellers from the database.
        usuarioslistados.Items.Clear()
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
        usuarioslistados.SelectedIndex = 0
        llenar_vendedores()
    End Sub


End Class
