' A filter dialog that collects voucher listing criteria and passes them to Form1.showgridval. On
' load it resets the POS list to a single "all" entry in the configured language and fills the
' seller list from the CAMAREROS table through Form1's shared connection. The date boxes take no
' typing: clicking one shows a month calendar that writes its date back and hides again when it
' loses focus. On accept, the number before the first space of each chosen list item is sent with
' two check box flags, and the form is hidden rather than closed.
Imports MySql.Data.MySqlClient

Public Class Filtro_busqueda_VALES

    Private Sub vendedor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles vendedor.KeyPress
        ' Assigning an empty string replaces the typed character with a null char, so the value
        ' can only come from the list, not the keyboard.
        e.KeyChar = ""
    End Sub

    Private Sub fechalistados1_Click(sender As Object, e As EventArgs) Handles fechalistados1.Click

        MC1.Visible = True

    End Sub

    Private Sub fechalistados1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles fechalistados1.KeyPress

        e.KeyChar = ""
    End Sub


    Private Sub fechalistados1_TextChanged(sender As Object, e As EventArgs) Handles fechalistados1.TextChanged

    End Sub

    Private Sub fechalistados2_Click(sender As Object, e As EventArgs) Handles fechalistados2.Click
        MC2.Visible = True
    End Sub

    Private Sub fechalistados2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles fechalistados2.KeyPress

        e.KeyChar = ""
    End Sub


    Private Sub usuarioslistados_KeyPress(sender As Object, e As KeyPressEventArgs) Handles usuarioslistados.KeyPress

        e.KeyChar = ""
    End Sub


    Private Sub MC1_DateChanged(sender As Object, e As DateRangeEventArgs) Handles MC1.DateChanged

        ' e.Start is the first day of the picked range, written as text in year-month-day order,
        ' for example 2024-03-05.
        fechalistados1.Text = e.Start.ToString("yyyy-MM-dd")

    End Sub

    Private Sub MC2_DateChanged(sender As Object, e As DateRangeEventArgs) Handles MC2.DateChanged
        fechalistados2.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC2_LostFocus(sender As Object, e As EventArgs) Handles MC2.LostFocus
        ' Hiding on focus loss makes the calendar act as a drop-down that closes once the user
        ' clicks elsewhere.
        MC2.Visible = False
    End Sub

    Private Sub MC1_LostFocus(sender As Object, e As EventArgs) Handles MC1.LostFocus
        MC1.Visible = False
    End Sub

    Private Sub ComboBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBox1.KeyPress
        e.KeyChar = ""
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged

        ' Any entry other than the first hands its index to Form1.llenarTPV_list_vale; the first
        ' entry puts the POS list back to the single "0" entry.
        If ComboBox1.SelectedIndex <> 0 Then
            Form1.llenarTPV_list_vale(ComboBox1.SelectedIndex)
        Else
            usuarioslistados.Items.Clear()
            ' Language "1" gives Spanish text, "2" French, "3" English, and any other value falls
            ' back to Spanish.
            Select Case My.Settings.idioma
                Case "1"
                    usuarioslistados.Items.Add("0 - Todas las TPV")
                Case "2"
                    usuarioslistados.Items.Add("0 - Tous les POS")
                Case "3"
                    usuarioslistados.Items.Add("0 - All POS")
                Case Else
                    usuarioslistados.Items.Add("0 - Todas las TPV")
            End Select

            ' Selecting the entry keeps SelectedItem set, so the prefix parsing in Button1_Click
            ' finds "0".
            usuarioslistados.SelectedIndex = 0
        End If
    End Sub


    Private Sub Filtro_busqueda_VALES_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        usuarioslistados.Items.Clear()
        Select Case My.Settings.idioma
            Case "1"
                usuarioslistados.Items.Add("0 - Todas las TPV")
            Case "2"
                usuarioslistados.Items.Add("0 - Tous les POS")
            Case "3"
                usuarioslistados.Items.Add("0 - All POS")
            Case Else
                usuarioslistados.Items.Add("0 - Todas las TPV")
        End Select

        usuarioslistados.SelectedIndex = 0
        Call llenar_vendedores()
    End Sub

    Public Sub llenar_vendedores()
        vendedor.Items.Clear()
        ' Only languages "1" and "2" have their own text here, so "3" falls through to the Spanish
        ' entry.
        Select Case My.Settings.idioma
            Case "1"
                vendedor.Items.Add("0 - Todos los Vendedores")
            Case "2"
                vendedor.Items.Add("0 - Tous les vendeurs")
            Case Else
                vendedor.Items.Add("0 - Todos los Vendedores")
        End Select


        vendedor.SelectedIndex = 0

        ' Closing first avoids an error from opening a connection that is already open.
        If Form1.dbCon Is Nothing = False Then Form1.dbCon.Close()
        Form1.dbCon.Open()

        Dim dbselect As New MySqlCommand
        Dim oReader1 As IDataReader

        dbselect.Connection = Form1.dbCon
        dbselect.CommandText = "SELECT * FROM CAMAREROS"
        dbselect.CommandType = CommandType.Text
        Try
            ' If the query fails, the error is shown, the connection is closed and the list keeps
            ' only the "0" entry.
            oReader1 = dbselect.ExecuteReader()
        Catch
            MsgBox("Error " + Err.Description)
            Form1.dbCon.Close()
            Exit Sub
        End Try

        While oReader1.Read()
            ' Each row becomes "id - nombre", the same layout Button1_Click splits at the first
            ' space to get the id back.
            vendedor.Items.Add((oReader1!id) & " - " & (oReader1!nombre))
        End While

        oReader1 = Nothing
        Form1.dbCon.Close()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'con o sin anulados

        Dim anulado, usado As String
        ' Both flags are sent as the strings "1" or "0".
        If CheckBox1.Checked Then
            usado = "1"
        Else
            usado = "0"
        End If
        If CheckBox2.Checked Then
            anulado = "1"
        Else
            anulado = "0"
        End If

        'hay que averiguar el numero del vendedor
        Dim numero_vendedor, numero_tpv, numero_camarero As String
        Dim i As Integer
        Dim dig As String
        Dim n As Integer
        ' Scans the text for the first space and keeps what comes before it, so "12 - Juan" finds
        ' the space at position 3 and yields "12". With no space, or no selected item, the
        ' variable stays Nothing.
        n = Len(ComboBox1.SelectedItem)
        For i = 1 To n
            dig = Mid(ComboBox1.SelectedItem, i, 1)
            If dig = " " Then
                Dim cadena As Integer
                cadena = i - 1
                numero_vendedor = Mid(ComboBox1.SelectedItem, 1, cadena)
                Exit For
            End If
        Next

        Dim k As Integer
        Dim dig2 As String
        Dim n2 As Integer
        n2 = Len(usuarioslistados.SelectedItem)
        For k = 1 To n2
            dig2 = Mid(usuarioslistados.SelectedItem, k, 1)
            If dig2 = " " Then
                Dim cadena2 As Integer
                cadena2 = k - 1
                numero_tpv = Mid(usuarioslistados.SelectedItem, 1, cadena2)
                Exit For
            End If
        Next

        'hay que averiguar el numero de camarero
        Dim b As Integer
        Dim dig4 As String
        Dim n4 As Integer
        n4 = Len(vendedor.SelectedItem)
        For b = 1 To n4
            dig4 = Mid(vendedor.SelectedItem, b, 1)
            If dig4 = " " Then
                Dim cadena4 As Integer
                cadena4 = b - 1
                numero_camarero = Mid(vendedor.SelectedItem, 1, cadena4)
                Exit For
            End If
        Next

        ' Arguments go in this order: the ComboBox1 number, the POS number, the seller number,
        ' then the used and cancelled flags.
        Form1.showgridval(numero_vendedor, numero_tpv, numero_camarero, usado, anulado)

        ' Hiding keeps the instance, so the choices are still there when the dialog is shown
        ' again.
        Me.Hide()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Cancel hides the dialog without calling showgridval.
        Me.Hide()
    End Sub
End Class
