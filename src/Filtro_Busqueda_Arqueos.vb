' Filter dialog for cash-count listings. The user picks a POS group, a specific POS, a seller and
' a date range. The POS and seller lists each start with a localized "all" entry. Sellers are read
' from the CAMAREROS table over Form1's shared MySQL connection. Dates can only be set through
' pop-up calendars, because typed keys are discarded. The search button passes the selections to
' Form1.showgridarq, then asks ARQUEOS to compute totals, and hides the dialog.
Imports MySql.Data.MySqlClient


Public Class Filtro_Busqueda_ARQUEOS

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged

        ' Index 0 resets the POS list to a single "all" entry. Any other index lets
        ' Form1.llenarTPV_listarq fill the list for that index.
        If ComboBox1.SelectedIndex = 0 Then
            usuarioslistados.Items.Clear()
            ' idioma "1", "2" and "3" select Spanish, French and English text. Any other value
            ' falls back to Spanish.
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
        Else
            Form1.llenarTPV_listarq(ComboBox1.SelectedIndex)
        End If

    End Sub

    ''' <summary>
    ''' On load, the POS list starts with only the "all" entry, and the seller list is reloaded from
    ''' the database.
    ''' </summary>
    Private Sub listARQUEOS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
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

    
    Public Sub llenar_vendedores()

        Dim reader As IDataReader

        vendedor.Items.Clear()

        ' Only "1" and "2" are handled here, so language "3" gets the Spanish label.
        Select Case My.Settings.idioma
            Case "1"
                vendedor.Items.Add("Todos los Vendedores")
            Case "2"
                vendedor.Items.Add("Tous les vendeurs")
            Case Else
                vendedor.Items.Add("Todos los Vendedores")
        End Select

        vendedor.SelectedIndex = 0

        ' The shared connection is closed before Open so that Open never runs on a connection that
        ' is already open.
        If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()
        Form1.dbCon.Open()
        Dim comando7 As MySqlCommand
        comando7 = New MySqlCommand()
        comando7.Connection = Form1.dbCon
        comando7.CommandText = "SELECT * FROM CAMAREROS"
        comando7.CommandType = CommandType.Text

        ' If the query fails, the message is shown and the connection is closed. The seller list
        ' then keeps only its "all" entry.
        Try
            reader = comando7.ExecuteReader()
        Catch
            MsgBox("Error " & Err.Description)
            Form1.dbCon.Close()
            Exit Sub
        End Try

        While reader.Read
            ' Each row becomes "id - nombre", so id 3 with name Ana shows as "3 - Ana". The "all"
            ' entry stays at index 0.
            vendedor.Items.Add(reader.Item("id") & " - " & reader.Item("nombre"))
        End While

        reader = Nothing

        Form1.dbCon.Close()
    End Sub

    Private Sub vendedor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles vendedor.KeyPress
        ' Replacing the key with Chr(0) discards typing, so the value changes only by picking from
        ' the list.
        e.KeyChar = Chr(0)
    End Sub

    Private Sub fechalistados1_Click(sender As Object, e As EventArgs) Handles fechalistados1.Click
        ' The calendar fills the text box through DateChanged and DateSelected, and it hides
        ' itself on LostFocus.
        MC1.Visible = True
    End Sub

    Private Sub fechalistados1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles fechalistados1.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    Private Sub fechalistados1_TextChanged(sender As Object, e As EventArgs) Handles fechalistados1.TextChanged

    End Sub

    Private Sub fechalistados2_Click(sender As Object, e As EventArgs) Handles fechalistados2.Click
        MC2.Visible = True
    End Sub

    Private Sub fechalistados2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles fechalistados2.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    Private Sub usuarioslistados_KeyPress(sender As Object, e As KeyPressEventArgs) Handles usuarioslistados.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    
    Private Sub MC1_DateChanged(sender As Object, e As DateRangeEventArgs) Handles MC1.DateChanged
        ' The date is written as a zero-padded year-month-day string, with a four-digit year and
        ' two-digit month and day.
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
        e.KeyChar = Chr(0)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        
        ' Passes the group index, the POS index and the seller's display text, which is either "id
        ' - nombre" or the "all" label. Totals are computed only after the grid is filled.
        Form1.showgridarq(ComboBox1.SelectedIndex, usuarioslistados.SelectedIndex, vendedor.SelectedItem.ToString)
        ARQUEOS.sacar_totales()
        Me.Hide()
    End Sub


    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Hiding rather than closing keeps the current selections when the dialog is shown again.
        Me.Hide()
    End Sub
End Class
