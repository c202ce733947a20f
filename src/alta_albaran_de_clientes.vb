' Form for entering a new customer delivery note (albarán): the user picks a customer, currency,
' payment method and local, adds lines through a separate dialog, and then saves one header row
' into ALBARANES_DE_CLIENTES. Each of the four code boxes is filled either by a picker dialog or
' by typing. Its TextChanged handler strips leading zeros and hands the short code to a Form1
' lookup, while the matching combo box looks the value up by name instead. Lines are stored in
' LINEAS_ALBARANES_DE_CLIENTES, keyed by the number in cod_pedido. A grid click records the chosen
' line id in a_modificar, which the modify and delete buttons read and which is cleared after a
' delete, a save or a discard. Each database action closes and reopens the shared Form1.dbCon,
' runs one command and closes it again.
Imports System.Data.OleDb
Imports System.Object
Imports System.Data
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports System.Drawing.Font
Imports System.Windows.Forms
Imports System.Printing
Imports System.Management

Public Class alta_albaran_de_clientes
    ''' <summary>
    ''' Initialised to the form itself; this is the same field name this form sets on the CLIENTES,
    ''' DIVISAS, FORMAS_DE_PAGO and LOCALES pickers before opening them.
    ''' </summary>
    Public reclamado_por As Form = Me
    ''' <summary>
    ''' Public, so other forms can write or read these answer values directly on this form.
    ''' </summary>
    Public respuesta_desc As String
    Public respuesta_ref As String
    Public respuesta_precio_sin_iva As String
    Public respuesta_tipo_iva As String
    Public respuesta_id As String


    ''' <summary>
    ''' Trimmed id of the line last clicked in DataGrid4. An empty string means no line is selected,
    ''' and Button5 and Button6 refuse to act in that case.
    ''' </summary>
    Public a_modificar As String = ""
    Public desc_a_modificar As String
    ''' <summary>
    ''' Overwrites every typed character in the order-number box before the box handles it, so its
    ''' value comes from code rather than from the keyboard.
    ''' </summary>
    Private Sub TextBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cod_pedido.KeyPress
        e.KeyChar = ""
    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cod_pedido.TextChanged
    End Sub

    Private Sub alta_pedido_a_PROVEEDORES_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Opens the add-line dialog modally, passing it this note's number and the origin tag "Alta"
    ''' so that the dialog knows it was called from the creation form.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        'llamar formulario para agregar origen
        linea_de_albaran_de_CLIENTES.n_pedido.Text = Me.cod_pedido.Text
        linea_de_albaran_de_CLIENTES.proviene_de = "Alta"
        linea_de_albaran_de_CLIENTES.ShowDialog()
    End Sub

    Private Sub cod_prove_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cod_prove.TextChanged
        ' "0" means no customer is chosen. Any other value unlocks Panel1 and asks Form1 to load
        ' the customer with that code into this form.
        If cod_prove.Text <> "0" Then
            Panel1.Enabled = True
            Form1.busqu_cliente_alta_albaran_cliente(cod_prove.Text)
        Else
            ' Resets the customer box to its placeholder prompt and locks Panel1 until a real
            ' customer code arrives.
            prove.Text = "Seleccione Cliente"
            Panel1.Enabled = False

        End If
    End Sub

    Private Sub prove_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles prove.KeyPress
        e.KeyChar = ""
    End Sub

    Private Sub prove_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles prove.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' The picker's answer is preset to "0", so closing the modal dialog without a choice feeds "0"
    ''' into cod_prove. Its TextChanged handler then disables Panel1 again.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CLIENTES.reclamado_por = Me
        Form1.llenarCLIENTES_nuevo()
        CLIENTES.respuesta = "0"
        CLIENTES.ShowDialog()
        ' Assigning the text fires cod_prove_TextChanged, which performs the actual customer
        ' lookup.
        cod_prove.Text = CLIENTES.respuesta

    End Sub


    ''' <summary>
    ''' Clicking the date box shows calendar MC1. The date box itself cannot be typed into, and it
    ''' is filled only from the calendar.
    ''' </summary>
    Private Sub fechalistados1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fechalistados1.Click
        MC1.Visible = True
    End Sub

    Private Sub fechalistados1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles fechalistados1.KeyPress
        e.KeyChar = ""
    End Sub

    Private Sub fechalistados1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fechalistados1.TextChanged

    End Sub

    Private Sub fechalistados2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fechalistados2.Click
        MC2.Visible = True
    End Sub

    Private Sub fechalistados2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles fechalistados2.KeyPress
        e.KeyChar = ""
    End Sub

    Private Sub MC1_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC1.DateChanged
        ' Dates are stored as text in yyyy-MM-dd form, and this text is sent as-is in the @fecha
        ' parameter when the note is saved.
        fechalistados1.Text = e.Start.ToString("yyyy-MM-dd")

    End Sub

    Private Sub MC2_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC2.DateChanged
        fechalistados2.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    ''' <summary>
    ''' DateChanged and DateSelected both write the same text, so both scrolling and clicking a day
    ''' update the box.
    ''' </summary>
    Private Sub MC2_DateSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC2.DateSelected
        fechalistados2.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    ''' <summary>
    ''' The calendar hides itself as soon as it loses focus. It is shown again only by clicking its
    ''' date box.
    ''' </summary>
    Private Sub MC2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MC2.LostFocus
        MC2.Visible = False
    End Sub

    Private Sub MC1_DateSelected(ByVal sender As Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC1.DateSelected
        fechalistados1.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MC1.LostFocus
        MC1.Visible = False
    End Sub
    ''' <summary>
    ''' Reacts only once four characters are present and the code is not "0000", the value that
    ''' means "no currency". Shorter partial input is ignored.
    ''' </summary>
    Private Sub COD_DIV_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles COD_DIV.TextChanged
        If Len(COD_DIV.Text) = 4 And COD_DIV.Text <> "0000" Then
            ' In a Like pattern, each # matches one digit, so anything other than exactly four
            ' digits is rejected and the code resets to "0000".
            If Not (COD_DIV.Text Like "####") Then
                MsgBox("Introduzca un codigo de divisa valido")
                COD_DIV.Text = "0000"
                Exit Sub
            End If
            Dim cod_div_con_cero_a_la_izda As String = COD_DIV.Text
            ' Strips up to three leading zeros by comparing the first character with 0. For
            ' example, "0012" becomes "012", then "12", and stops at "1", so Form1 receives "12".
            If Mid(cod_div_con_cero_a_la_izda, 1, 1) = 0 Then
                cod_div_con_cero_a_la_izda = Mid(cod_div_con_cero_a_la_izda, 2, 3)
                If Mid(cod_div_con_cero_a_la_izda, 1, 1) = 0 Then
                    cod_div_con_cero_a_la_izda = Mid(cod_div_con_cero_a_la_izda, 2, 2)
                    If Mid(cod_div_con_cero_a_la_izda, 1, 1) = 0 Then
                        cod_div_con_cero_a_la_izda = Mid(cod_div_con_cero_a_la_izda, 2, 1)
                        If Mid(cod_div_con_cero_a_la_izda, 1, 1) = 0 Then

                            MsgBox("Introduzca un codigo de divisa valido")
                            Exit Sub
                        End If
                    End If
                End If
            Else
            End If

            ' Reached with the zero-stripped code; a value with no leading zero, such as "1234",
            ' is passed unchanged.
            Form1.busqu_div_albaran_cliente(cod_div_con_cero_a_la_izda)
        End If

    End Sub
    ''' <summary>
    ''' Picking a currency by name makes Form1 look it up by name. Choosing the placeholder text
    ''' puts the code back to "0000". Any exception from the lookup is swallowed, so the form stays
    ''' open.
    ''' </summary>
    Private Sub div_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles div.SelectedIndexChanged
        Try
            If div.Text <> "Seleccione Divisa" Then
                Form1.busqu_div_alta_albaran_cliente_nombre(div.Text)
            Else
                COD_DIV.Text = "0000"
            End If
        Catch
        End Try
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        DIVISAS.reclamado_por = Me
        Form1.llenar_DIVISAS_divisa_Cuadro()
        ' The preset "0000" is the answer kept if the picker closes without a choice.
        ' COD_DIV_TextChanged ignores that value.
        DIVISAS.respuesta = "0000"
        DIVISAS.ShowDialog()
        COD_DIV.Text = DIVISAS.respuesta
    End Sub
    ''' <summary>
    ''' Same four-digit check and zero stripping as the currency code, applied to the payment-method
    ''' code.
    ''' </summary>
    Private Sub COD_F_PAGO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles COD_F_PAGO.TextChanged
        If Len(COD_F_PAGO.Text) = 4 And COD_F_PAGO.Text <> "0000" Then
            If Not (COD_F_PAGO.Text Like "####") Then
                MsgBox("Introduzca un codigo de Forma de Pago Valido.")
                COD_F_PAGO.Text = "0000"
                Exit Sub
            End If
            Dim cod_f_con_cero_a_la_izda As String = COD_F_PAGO.Text
            ' For example, "0003" is reduced to "3" after three strips. A code with a non-zero
            ' first digit takes the Else branch instead.
            If Mid(cod_f_con_cero_a_la_izda, 1, 1) = 0 Then
                cod_f_con_cero_a_la_izda = Mid(cod_f_con_cero_a_la_izda, 2, 3)
                If Mid(cod_f_con_cero_a_la_izda, 1, 1) = 0 Then
                    cod_f_con_cero_a_la_izda = Mid(cod_f_con_cero_a_la_izda, 2, 2)
                    If Mid(cod_f_con_cero_a_la_izda, 1, 1) = 0 Then
                        cod_f_con_cero_a_la_izda = Mid(cod_f_con_cero_a_la_izda, 2, 1)
                        If Mid(cod_f_con_cero_a_la_izda, 1, 1) = 0 Then
                            MsgBox("Introduzca un codigo de Forma de Pago Valido.")
                            Exit Sub
                        End If
                    End If
                End If
            Else
                ' Only when the first digit is not zero, the payment combo is set back to its
                ' first entry before the lookup runs.
                F_PAGO.SelectedIndex = 0
            End If
            Form1.busqu_f_p_albaran_cliente(cod_f_con_cero_a_la_izda)

        End If

    End Sub
    ''' <summary>
    ''' Looks up the payment method by its displayed name. Choosing the placeholder clears the code
    ''' to "0000", and lookup errors are silently ignored.
    ''' </summary>
    Private Sub F_PAGO_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F_PAGO.SelectedIndexChanged
        Try
            If F_PAGO.Text <> "Seleccione Forma de Pago" Then
                Form1.busqu_f_p_pedido_cliente_nombre(F_PAGO.Text)

            Else
                COD_F_PAGO.Text = "0000"
            End If
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' Opens the payment-method picker with "0000" as the default answer and copies whatever it
    ''' returns into COD_F_PAGO, which triggers its lookup.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        FORMAS_DE_PAGO.reclamado_por = Me
        Form1.llenar_formas_depago_FORMAS_DE_PAGO()
        FORMAS_DE_PAGO.respuesta = "0000"
        FORMAS_DE_PAGO.ShowDialog()
        COD_F_PAGO.Text = FORMAS_DE_PAGO.respuesta

    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Dim resp As MsgBoxResult
        ' The YesNo result is compared with MsgBoxResult.Yes; both enums give Yes the same
        ' underlying value, so the comparison holds.
        resp = MessageBox.Show("¿Esta seguro de que desea salir sin guardar el Albaran?", "D-TPV - Confirmacion", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)
        If resp = MsgBoxResult.Yes Then
            Dim cerrar_cmd As MySqlCommand
            Dim cerrar_sql As String
            ' The shared connection is closed first and then reopened, so the command always
            ' starts on a freshly opened connection.
            If Not Form1.dbCon Is Nothing Then
                Form1.dbCon.Close()
            End If
            Form1.dbCon.Open()
            ' Discarding removes every line stored under this note's number. The header row is
            ' only inserted by Button9, so nothing else for this note remains in the database.
            cerrar_sql = "DELETE FROM LINEAS_ALBARANES_DE_CLIENTES WHERE codigo_albaran= @codigo_albaran;"
            cerrar_cmd = New MySqlCommand
            cerrar_cmd.CommandText = cerrar_sql
            cerrar_cmd.CommandType = CommandType.Text
            cerrar_cmd.Parameters.AddWithValue("@codigo_albaran", cod_pedido.Text)
            cerrar_cmd.Connection = Form1.dbCon
            cerrar_cmd.ExecuteNonQuery()
            Form1.dbCon.Close()
            ' Clears the selected line so the next note opened in this form does not inherit it.
            a_modificar = ""
            Me.Hide()
        Else
        End If

    End Sub


    ''' <summary>
    ''' Same validation and leading-zero stripping for the local code. "0000" means no local is
    ''' chosen.
    ''' </summary>
    Private Sub cod_loc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cod_loc.TextChanged
        If Len(cod_loc.Text) = 4 And cod_loc.Text <> "0000" Then
            If Not (cod_loc.Text Like "####") Then
                MsgBox("Introduzca un codigo de Local valido")
                cod_loc.Text = "0000"
                Exit Sub
            End If
            Dim cod_l_con_cero_a_la_izda As String = cod_loc.Text
            ' For example, "0105" loses only its first zero and becomes "105", which is then
            ' passed to Form1.busqu_local_albaran_cliente.
            If Mid(cod_l_con_cero_a_la_izda, 1, 1) = 0 Then
                cod_l_con_cero_a_la_izda = Mid(cod_l_con_cero_a_la_izda, 2, 3)
                If Mid(cod_l_con_cero_a_la_izda, 1, 1) = 0 Then
                    cod_l_con_cero_a_la_izda = Mid(cod_l_con_cero_a_la_izda, 2, 2)
                    If Mid(cod_l_con_cero_a_la_izda, 1, 1) = 0 Then
                        cod_l_con_cero_a_la_izda = Mid(cod_l_con_cero_a_la_izda, 2, 1)
                        If Mid(cod_l_con_cero_a_la_izda, 1, 1) = 0 Then

                            MsgBox("Introduzca un codigo de Local valido")
                            Exit Sub
                        End If
                    End If
                End If
            Else
            End If

            Form1.busqu_local_albaran_cliente(cod_l_con_cero_a_la_izda)

        End If

    End Sub
    ''' <summary>
    ''' Looks up the local by its name. The placeholder resets the code to "0000", and exceptions
    ''' are swallowed.
    ''' </summary>
    Private Sub loc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles loc.SelectedIndexChanged

        Try
            If loc.Text <> "Seleccione Local" Then
                Form1.busqu_loc_pedido_cliente_nombre(loc.Text)

            Else
                cod_loc.Text = "0000"
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Form1.showgrid2 fills the LOCALES picker before it is shown. The default answer "0000"
    ''' leaves the local unset if nothing is chosen.
    ''' </summary>
    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        LOCALES.reclamado_por = Me
        Form1.showgrid2()
        LOCALES.respuesta = "0000"
        LOCALES.ShowDialog()
        cod_loc.Text = LOCALES.respuesta
    End Sub

    Private Sub DataGrid4_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellClick
        ' A row index of -1 is the header row, which has no line to select.
        If e.RowIndex < 0 Then Exit Sub

        Dim miValor As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value

        ' Column 0 holds the line id. Rows with an empty id, such as a blank new row, do not
        ' change the current selection.
        If miValor.ToString = "" Then Exit Sub
        Dim valor As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        ' Str puts a leading space before positive numbers, for example 15 becomes " 15", which is
        ' why the result is trimmed straight after.
        a_modificar = Str(valor)
        a_modificar = a_modificar.Trim
        ' Column 1 holds the line description, which is kept alongside the id.
        desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        desc_a_modificar = desc_a_modificar.Trim


    End Sub

    ''' <summary>
    ''' Repeats the CellClick logic, so the selection also updates when the click lands on a cell's
    ''' content.
    ''' </summary>
    Private Sub DataGrid4_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick
        If e.RowIndex < 0 Then Exit Sub


        Dim miValor As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value

        If miValor.ToString = "" Then Exit Sub
        Dim valor As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value


        a_modificar = Str(valor)

        a_modificar = a_modificar.Trim

        desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        desc_a_modificar = desc_a_modificar.Trim
    End Sub

    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Needs a line chosen in the grid first. The selection is kept after the dialog closes, so
        ' the same line can be edited again.
        If a_modificar = "" Then
            MsgBox("Seleccione Linea a Modificar")
        Else
            modificar_linea_de_albaran_de_Cliente.proviene_de = "Alta"
            modificar_linea_de_albaran_de_Cliente.n_pedido.Text = Me.cod_pedido.Text
            modificar_linea_de_albaran_de_Cliente.id_linea.Text = a_modificar
            ' The modify dialog's Timer1 is enabled before the modal show, after its note number
            ' and line id fields have been set.
            modificar_linea_de_albaran_de_Cliente.Timer1.Enabled = True
            modificar_linea_de_albaran_de_Cliente.ShowDialog()

        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click

        ' Deleting also needs a selected line id. Without one, the method returns before asking
        ' for confirmation.
        If a_modificar = "" Then
            MsgBox("Seleccione el Linea a Eliminar")
            Exit Sub
        End If

        Dim borrar_cmd As MySqlCommand
        Dim borrar_sql As String

        Dim resp As MsgBoxResult

        resp = MessageBox.Show("¿Esta seguro de que desea eliminar la linea?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation)

        If resp = MsgBoxResult.Yes Then
            If Not Form1.dbCon Is Nothing Then
                Form1.dbCon.Close()
            End If
            Form1.dbCon.Open()

            'borramos la linea seleccionada
            borrar_sql = "DELETE FROM LINEAS_ALBARANES_DE_CLIENTES WHERE id = @id;"
            borrar_cmd = New MySqlCommand
            borrar_cmd.CommandText = borrar_sql
            borrar_cmd.CommandType = CommandType.Text
            ' Deletes by the line's own id, not by the note number, so only the selected line is
            ' removed.
            borrar_cmd.Parameters.AddWithValue("@id", a_modificar)
            borrar_cmd.Connection = Form1.dbCon
            borrar_cmd.ExecuteNonQuery()
            MsgBox("Datos Borrados.")
            Form1.dbCon.Close()

            'llenamos el grid
            Dim serieX As String
            ' The series combo's index is passed as text to reload the grid for this note, so the
            ' deleted line disappears from DataGrid4.
            serieX = (serie.SelectedIndex)
            Form1.llenar_lineas_albaran_de_CLIENTES(cod_pedido.Text, serieX)
            ' Clears the selection after deleting, so a second delete requires clicking another
            ' line.
            a_modificar = ""
        Else

        End If
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        '---------------GUARDAR EL ALBARAN-------------------------

        If DataGrid4.RowCount > 0 Then
            ' Saving requires at least one line in the grid, then a customer other than "0", then
            ' a payment method other than "0000". Each check stops the save with a message.
            Dim dbCmd As New MySqlCommand
            If cod_prove.Text = "0" Then
                MsgBox("Por favor seleccione Cliente.")
            Else
                'comprobamos formadepago
                If COD_F_PAGO.Text = "0000" Then
                    MsgBox("Por favor seleccione Forma de Pago.")
                    Exit Sub
                Else
                    'comprobamos DIVISA
                    If COD_DIV.Text = "0000" Then
                        ' A missing currency is not an error; it defaults to code "0001", which is
                        ' saved as "1".
                        COD_DIV.Text = "0001"
                    End If


                        If cod_prove.Text = "0" Then
                            MsgBox("Por favor seleccione Cliente.")
                            Exit Sub
                        End If
                        ' The customer code is stored exactly as held in cod_prove. The other
                        ' three codes are zero-stripped below.
                        Dim cod_prov_grid_con_cero_a_la_izda As String = cod_prove.Text

                        '---------------------transformar codigo divisa a codigo 001------------------------------
                        Dim cod_div_grid_con_cero_a_la_izda As String = COD_DIV.Text

                        ' Same stripping as in the TextChanged handlers, except that an all-zero
                        ' code ends as "0" instead of showing a message.
                        If Mid(cod_div_grid_con_cero_a_la_izda, 1, 1) = 0 Then
                            cod_div_grid_con_cero_a_la_izda = Mid(cod_div_grid_con_cero_a_la_izda, 2, 3)
                            If Mid(cod_div_grid_con_cero_a_la_izda, 1, 1) = 0 Then
                                cod_div_grid_con_cero_a_la_izda = Mid(cod_div_grid_con_cero_a_la_izda, 2, 2)
                                If Mid(cod_div_grid_con_cero_a_la_izda, 1, 1) = 0 Then
                                    cod_div_grid_con_cero_a_la_izda = Mid(cod_div_grid_con_cero_a_la_izda, 2, 1)
                                    If Mid(cod_div_grid_con_cero_a_la_izda, 1, 1) = 0 Then
                                        cod_div_grid_con_cero_a_la_izda = "0"
                                    End If
                                End If
                            End If
                        End If
                        '---------------------transformar codigo f_pago a codigo 001------------------------------
                        Dim cod_f_grid_con_cero_a_la_izda As String = COD_F_PAGO.Text

                        If Mid(cod_f_grid_con_cero_a_la_izda, 1, 1) = 0 Then
                            cod_f_grid_con_cero_a_la_izda = Mid(cod_f_grid_con_cero_a_la_izda, 2, 3)
                            If Mid(cod_f_grid_con_cero_a_la_izda, 1, 1) = 0 Then
                                cod_f_grid_con_cero_a_la_izda = Mid(cod_f_grid_con_cero_a_la_izda, 2, 2)
                                If Mid(cod_f_grid_con_cero_a_la_izda, 1, 1) = 0 Then
                                    cod_f_grid_con_cero_a_la_izda = Mid(cod_f_grid_con_cero_a_la_izda, 2, 1)
                                    If Mid(cod_f_grid_con_cero_a_la_izda, 1, 1) = 0 Then
                                        cod_f_grid_con_cero_a_la_izda = "0"
                                    End If

                                End If
                            End If
                        End If
                        '---------------------transformar codigo loc a codigo 001------------------------------
                        Dim cod_loc_con_cero_a_la_izda As String = cod_loc.Text

                        ' An unset local "0000" goes through "000", "00" and "0" and is then set
                        ' to "0", so the note is saved with local code "0".
                        If Mid(cod_loc_con_cero_a_la_izda, 1, 1) = 0 Then
                            cod_loc_con_cero_a_la_izda = Mid(cod_loc_con_cero_a_la_izda, 2, 3)
                            If Mid(cod_loc_con_cero_a_la_izda, 1, 1) = 0 Then
                                cod_loc_con_cero_a_la_izda = Mid(cod_loc_con_cero_a_la_izda, 2, 2)
                                If Mid(cod_loc_con_cero_a_la_izda, 1, 1) = 0 Then
                                    cod_loc_con_cero_a_la_izda = Mid(cod_loc_con_cero_a_la_izda, 2, 1)
                                    If Mid(cod_loc_con_cero_a_la_izda, 1, 1) = 0 Then
                                        cod_loc_con_cero_a_la_izda = "0"
                                    End If

                                End If
                            End If
                        End If
                        '-------------------------------------------------------
                        If Not Form1.dbCon Is Nothing Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()

                        ' The series is saved as the combo's index in text form. Index 0 is raised
                        ' to "1", so the first and second entries are both stored as series "1".
                        Dim serieX As String = (serie.SelectedIndex)
                        If serieX = "0" Then
                            serieX = "1"
                        End If
                        ' Enviado and Factura are always inserted as 'No' and Albaran as 'Si'.
                        ' Every other column comes from a form field through a parameter.
                        dbCmd.CommandText = "INSERT INTO ALBARANES_DE_CLIENTES (numero_albaran,serie_albaran,codigo_cliente,cliente,codigo_divisa,codigo_forma_de_pago,codigo_local,referencia_pedido,expedicion,observaciones,Ccondiciones,detalles_envio,portes,albara_valorado,Fecha,fecha_Envio,Enviado,Albaran,Factura,Importe) values(@numero_albaran,@serie_albaran,@codigo_cliente,@cliente,@codigo_divisa,@codigo_forma_de_pago,@codigo_local,@referencia_pedido,@expedicion,@observaciones,@condiciones,@detalles_envio,@portes,@albara_valorado,@fecha,@fecha_envio,'No','Si','No',@importe)"
                        dbCmd.Parameters.AddWithValue("@numero_albaran", cod_pedido.Text)
                        dbCmd.Parameters.AddWithValue("@serie_albaran", serieX)
                        dbCmd.Parameters.AddWithValue("@codigo_cliente", cod_prov_grid_con_cero_a_la_izda)
                        dbCmd.Parameters.AddWithValue("@cliente", prove.Text)
                        dbCmd.Parameters.AddWithValue("@codigo_divisa", cod_div_grid_con_cero_a_la_izda)
                        dbCmd.Parameters.AddWithValue("@codigo_forma_de_pago", cod_f_grid_con_cero_a_la_izda)
                        dbCmd.Parameters.AddWithValue("@codigo_local", cod_loc_con_cero_a_la_izda)
                        dbCmd.Parameters.AddWithValue("@referencia_pedido", referencia_del_pedido.Text)
                        dbCmd.Parameters.AddWithValue("@expedicion", expedicion.Text)
                        dbCmd.Parameters.AddWithValue("@observaciones", observaciones.Text)
                        dbCmd.Parameters.AddWithValue("@condiciones", condiciones.Text)
                        dbCmd.Parameters.AddWithValue("@detalles_envio", detalles_envio.Text)
                        dbCmd.Parameters.AddWithValue("@portes", portes.Text)
                        dbCmd.Parameters.AddWithValue("@albara_valorado", albaran_valorado.Text)
                        ' Both dates are the yyyy-MM-dd text written by the calendars. A date that
                        ' was never picked is sent as whatever text the box holds.
                        dbCmd.Parameters.AddWithValue("@fecha", fechalistados1.Text)
                        dbCmd.Parameters.AddWithValue("@fecha_envio", fechalistados2.Text)
                        ' The stored amount comes from the total_sin box as displayed on the form.
                        dbCmd.Parameters.AddWithValue("@importe", total_sin.Text)
                        dbCmd.CommandType = CommandType.Text
                        dbCmd.Connection = Form1.dbCon
                        dbCmd.ExecuteNonQuery()
                        Form1.dbCon.Close()
                        MsgBox("Datos Guardados")
                        a_modificar = ""
                        ' The form is hidden before Form1 reloads its delivery-note list, so the
                        ' new note appears in that list once this form is gone.
                        Me.Hide()
                        Form1.llenar_ALBARANES_DE_CLIENTES()


                End If
            End If
        Else
            ' Shown when the grid has no rows; no header is written in that case.
            MsgBox("Introduzca algun articulo al pedido")

        End If

    End Sub

End Class
