' Lists records filtered by the choices made here. On load the vendor list gets a localized "all"
' entry followed by every name read from the CAMAREROS table through the shared Form1.dbCon
' connection. Two read-only text boxes take dates from pop-up calendars, and ComboBox1 decides
' whether the POS list shows only an "all" entry or is filled by Form1. Button1 hands the selected
' positions to Form1.showgrid_aper, which builds the grid.
Imports MySql.Data.MySqlClient


Public Class aperturas_cajon

    Private Sub aperturas_cajon_Load(sender As Object, e As EventArgs) Handles Me.Load

        llenar_vendedores()
    End Sub
    ''' <summary>
    ''' Index 0 is always the "all" entry, and each later index follows the row order the query
    ''' returns, because Button1 passes positions, not names.
    ''' </summary>
    Sub llenar_vendedores()

        vendedor.Items.Clear()

        ' "1", "2" and "3" give Spanish, French and English, and any other setting falls back to
        ' Spanish.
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


        ' The shared connection is closed before it is opened, so Open is not called on a
        ' connection that is already open.
        If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
        Form1.dbCon.Open()


        Dim camareros_query As MySqlCommand
        camareros_query = New MySqlCommand
        camareros_query.Connection = Form1.dbCon

        camareros_query.CommandText = "SELECT * FROM CAMAREROS"
        camareros_query.CommandType = CommandType.Text
        Dim myReader As IDataReader
        Try
            myReader = camareros_query.ExecuteReader()
        Catch ex As Exception
            MsgBox("Error " & Err.Description)
            Form1.dbCon.Close()
            Exit Sub
        End Try
        Do While myReader.Read()

            vendedor.Items.Add(myReader("nombre"))

        Loop
        myReader = Nothing
        Form1.dbCon.Close()


    End Sub

    Private Sub fechalistados1_Click(sender As Object, e As EventArgs) Handles fechalistados1.Click
        MC1.Visible = True
    End Sub

    ''' <summary>
    ''' Replacing the typed character with Chr(0) blocks typing, so the text can only come from the
    ''' calendar.
    ''' </summary>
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
        ' The zero-padded year-month-day form makes these strings sort in date order.
        fechalistados1.Text = e.[Start].ToString("yyyy-MM-dd")

    End Sub

    Private Sub MC2_DateChanged(sender As Object, e As DateRangeEventArgs) Handles MC2.DateChanged
        fechalistados2.Text = e.[Start].ToString("yyyy-MM-dd")
    End Sub

    ''' <summary>
    ''' The calendar hides as soon as it loses focus, so it acts as a pop-up.
    ''' </summary>
    Private Sub MC2_LostFocus(sender As Object, e As EventArgs) Handles MC2.LostFocus
        MC2.Visible = False
    End Sub

    Private Sub MC1_LostFocus(sender As Object, e As EventArgs) Handles MC1.LostFocus
        MC1.Visible = False
    End Sub

    Private Sub ComboBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBox1.KeyPress
        e.KeyChar = Chr(0)
    End Sub


    ''' <summary>
    ''' Index 0 resets the POS list to one localized "all" entry, and any other index is passed as a
    ''' string to Form1.llenarTPV_list_apert.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged

        If ComboBox1.SelectedIndex = 0 Then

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
        Else

            Form1.llenarTPV_list_apert(CStr(ComboBox1.SelectedIndex))

        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click


        ' When all three lists stay on their "all" entries, this passes "0", "0", "0".
        Form1.showgrid_aper(CStr(ComboBox1.SelectedIndex), CStr(usuarioslistados.SelectedIndex), CStr(vendedor.SelectedIndex))

        Button2.Enabled = True
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Hiding instead of closing keeps this instance and its selections for the next Show.
        Me.Hide()
    End Sub
End Class
