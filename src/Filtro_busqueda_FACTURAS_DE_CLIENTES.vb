' Collects filter choices for a client-invoice listing and hands them to Form1. On load, the POS
' and client lists each get a language-dependent "all" entry at index 0, and clients are then read
' from the CLIENTES table over Form1's shared connection. Button1 passes the filter option, POS
' index, client text and checkbox state to Form1.showgrid_FACTURAS_A_CLIENTES_CON_filtro, hides
' the dialog and then asks FACTURAS_DE_CLIENTES_TPV to compute totals. Typing is blocked in the
' combo and text fields, so dates come only from the MC1 and MC2 calendars.
Imports MySql.Data.MySqlClient
Public Class Filtro_busqueda_FACTURAS_DE_CLIENTES

    Private Sub ComboBox1_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged
        ' Index 0 rebuilds the POS list locally with only the "all" entry; any other index is
        ' handed to Form1.llenarTPV_listfact.
        If ComboBox1.SelectedIndex <> 0 Then
            Form1.llenarTPV_listfact(ComboBox1.SelectedIndex)
        Else
            usuarioslistados.Items.Clear()

            ' The setting values "1", "2" and "3" pick Spanish, French or English text, and any
            ' other value falls back to Spanish.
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
            ' Reselecting index 0 keeps usuarioslistados.SelectedIndex valid for Button1.
            usuarioslistados.SelectedIndex = 0

        End If

    End Sub

    Private Sub listARQUEOS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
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
        ' Clients are loaded after the POS list so both lists start on their "all" entry.
        llenar_CLIENTES()
    End Sub

    Private Sub vendedor_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles vendedor.KeyPress
        ' Replacing KeyChar with Chr(0) discards the typed character, so the value changes only by
        ' selection.
        e.KeyChar = Chr(0)
    End Sub
    Private Sub fechalistados1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fechalistados1.Click
        MC1.Visible = True
    End Sub

    Private Sub fechalistados1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles fechalistados1.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    Private Sub fechalistados1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fechalistados1.TextChanged

    End Sub
    Private Sub fechalistados2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fechalistados2.Click
        MC2.Visible = True
    End Sub

    Private Sub fechalistados2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles fechalistados2.KeyPress
        e.KeyChar = Chr(0)
    End Sub
    Private Sub usuarioslistados_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles usuarioslistados.KeyPress
        e.KeyChar = Chr(0)
    End Sub
    Private Sub MC1_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC1.DateChanged
        ' e.Start is the first day of the picked range, formatted year-month-day with zero
        ' padding.
        fechalistados1.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC2_DateChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC2.DateChanged
        fechalistados2.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MC2.LostFocus
        ' The calendar closes itself as soon as focus leaves it.
        Me.MC2.Visible = False
    End Sub
    Private Sub MC1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MC1.LostFocus
        Me.MC1.Visible = False
    End Sub

    Private Sub ComboBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox1.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    Public Sub llenar_CLIENTES()
        vendedor.Items.Clear()
        Select Case My.Settings.idioma
            Case "1"
                vendedor.Items.Add("Todos los CLIENTES")
            Case "2"
                vendedor.Items.Add("Tous les clients")
            Case "3"
                vendedor.Items.Add("All Clients")
            Case Else
                vendedor.Items.Add("Todos los CLIENTES")
        End Select

        vendedor.SelectedIndex = 0
        ' Closing before Open avoids opening a connection that is still open.
        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If
        Form1.dbCon.Open()
        Dim cmd As New MySqlCommand()
        cmd.Connection = Form1.dbCon
        cmd.CommandText = "SELECT * FROM CLIENTES"
        cmd.CommandType = CommandType.Text
        Dim dataRead As IDataReader
        Try
            dataRead = cmd.ExecuteReader()
        Catch
            MsgBox("Error " + Err.Description)
            cmd.Dispose()
            Form1.dbCon.Close()
            Return
        End Try
        While dataRead.Read()
            ' The shown "nombre apellidos" text is what Button1 later sends as the client filter.
            vendedor.Items.Add(dataRead("nombre") & " " & dataRead("apellidos"))

        End While
        dataRead = Nothing
        Form1.dbCon.Close()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form1.showgrid_FACTURAS_A_CLIENTES_CON_filtro(ComboBox1.SelectedIndex, usuarioslistados.SelectedIndex, vendedor.SelectedItem.ToString, CheckBox1.CheckState)
        ' Hide rather than Close keeps this form and its selections for the next use.
        Me.Hide() ' ocultamos el form

        ' Totals are computed only after the filtered grid has been filled.
        FACTURAS_DE_CLIENTES_TPV.sacar_totales()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Cancelling hides the dialog without applying any filter.
        Me.Hide()
    End Sub
End Class
