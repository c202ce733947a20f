' Edits an existing customer order through a dialog. When Timer1 ticks, the order header is loaded
' from PEDIDOS_DE_CLIENTES into the controls. The user changes customer, currency, payment method
' and location through modal lookup forms or combo boxes, edits order lines through a grid and two
' line dialogs, and saves the header with an UPDATE. a_modificar is shared state: the grid click
' handlers set it to the selected line id, and the modify and delete buttons read it. Lookup codes
' are shown as four-digit zero-padded text and have their leading zeros stripped before lookups
' and before saving. cod_pedido and serie must hold the order's number and series before the timer
' fires, because both the load and the save key on them.
Imports MySql.Data.MySqlClient
Public Class modificar_pedido_De_clientes
    ''' <summary>
    ''' Defaults to this form itself.
    ''' </summary>
    Public reclamado_por As Form = Me
    Public respuesta_desc As String
    Public respuesta_ref As String
    Public respuesta_precio_sin_iva As String
    Public respuesta_tipo_iva As String
    Public respuesta_id As String
    ''' <summary>
    ''' Id of the order line selected in DataGrid4, already trimmed. An empty string means no line
    ''' is selected, and Button5 and Button6 refuse to act in that case. Loading and deleting reset
    ''' it to empty.
    ''' </summary>
    Public a_modificar As String = ""
    ''' <summary>
    ''' Description text (grid column 1) of the selected line, stored next to a_modificar by the
    ''' grid click handlers.
    ''' </summary>
    Public desc_a_modificar As String

    Private Sub prove_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles prove.SelectedIndexChanged
    End Sub

    ''' <summary>
    ''' Opens the customer picker as a modal dialog and copies its answer into cod_prove. respuesta
    ''' is preset to "0" so that closing the dialog without a choice writes "0".
    ''' cod_prove_TextChanged treats "0" as no customer and disables Panel1.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        CLIENTES.reclamado_por = Me
        Form1.llenarCLIENTES_nuevo()
        CLIENTES.respuesta = "0"
        CLIENTES.ShowDialog()

        cod_prove.Text = CLIENTES.respuesta
    End Sub

    ''' <summary>
    ''' Opens the currency picker modally. respuesta is preset to "0000", which COD_DIV_TextChanged
    ''' ignores and Button9 replaces with "0001" on save.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        DIVISAS.reclamado_por = Me
        Form1.llenar_DIVISAS_divisa_Cuadro()
        DIVISAS.respuesta = "0000"
        DIVISAS.ShowDialog()

        COD_DIV.Text = DIVISAS.respuesta
    End Sub

    ''' <summary>
    ''' Opens the payment method picker modally. If nothing is chosen, "0000" comes back, and
    ''' Button9 rejects it as a missing payment method.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        FORMAS_DE_PAGO.reclamado_por = Me
        Form1.llenar_formas_depago_FORMAS_DE_PAGO()
        FORMAS_DE_PAGO.respuesta = "0000"
        FORMAS_DE_PAGO.ShowDialog()

        COD_F_PAGO.Text = FORMAS_DE_PAGO.respuesta
    End Sub

    ''' <summary>
    ''' The placeholder entry resets the code to "0000". Any other entry is resolved by name through
    ''' Form1. Any exception from that lookup is caught and discarded, so the combo change then has
    ''' no further effect.
    ''' </summary>
    Private Sub div_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles div.SelectedIndexChanged
        Try
            If div.Text <> "Seleccione Divisa" Then
                Form1.busqu_div_pedido_cliente_nombre(div.Text)

            Else
                COD_DIV.Text = "0000"
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Acts only once the text is exactly four characters and not the "0000" placeholder. Shorter
    ''' intermediate values, such as those produced while cargar_datos_art pads a code, are ignored.
    ''' </summary>
    Private Sub COD_DIV_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles COD_DIV.TextChanged

        If Len(COD_DIV.Text) = 4 And COD_DIV.Text <> "0000" Then
            ' Like "####" accepts exactly four digits, so letters or symbols stop the lookup with
            ' a message.
            If Not (COD_DIV.Text Like "####") Then
                MsgBox("Introduzca un codigo de divisa valido")
                Exit Sub
            End If
            Dim c_postal As String = COD_DIV.Text
            ' The first character is compared with the number 0, which works because the Like
            ' check has already ensured it is a digit. Up to three leading zeros are removed, one
            ' per level. For example "0042" becomes "042", then "42", and the loop stops there
            ' because 4 is not zero. "1000" is passed through unchanged.
            If (Mid(c_postal, 1, 1)) = 0 Then
                c_postal = Mid(c_postal, 2, 3)
                If (Mid(c_postal, 1, 1)) = 0 Then
                    c_postal = Mid(c_postal, 2, 2)
                    If (Mid(c_postal, 1, 1)) = 0 Then
                        c_postal = Mid(c_postal, 2, 1)
                        If (Mid(c_postal, 1, 1)) = 0 Then
                            MsgBox("Introduzca un codigo de divisa valido")
                            Exit Sub
                        End If
                    End If
                End If
            Else
            End If
            ' The lookup receives the code without padding, matching the unpadded form that
            ' Button9 stores.
            Form1.busqu_div_mod_pedido_cliente(c_postal)


        End If

    End Sub

    ''' <summary>
    ''' Same placeholder handling as the currency combo, applied to payment methods. "Seleccione
    ''' Forma de Pago" maps back to the "0000" code.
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
    ''' Same four-digit check and zero stripping as COD_DIV_TextChanged. For example "0007" reaches
    ''' the payment method lookup as "7".
    ''' </summary>
    Private Sub COD_F_PAGO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles COD_F_PAGO.TextChanged

        If Len(COD_F_PAGO.Text) = 4 And COD_F_PAGO.Text <> "0000" Then
            If Not (COD_F_PAGO.Text Like "####") Then
                MsgBox("Introduzca un codigo de Forma de Pago Valido.")
                Exit Sub
            End If
            Dim c_postal As String = COD_F_PAGO.Text
            If (Mid(c_postal, 1, 1)) = 0 Then
                c_postal = Mid(c_postal, 2, 3)
                If (Mid(c_postal, 1, 1)) = 0 Then
                    c_postal = Mid(c_postal, 2, 2)
                    If (Mid(c_postal, 1, 1)) = 0 Then
                        c_postal = Mid(c_postal, 2, 1)
                        If (Mid(c_postal, 1, 1)) = 0 Then
                            MsgBox("Introduzca un codigo de Forma de Pago Valido.")
                            Exit Sub
                        End If
                    End If
                End If
            Else
            End If
            Form1.busqu_f_p_mod_pedido_clientee(c_postal)
        End If
    End Sub

    ''' <summary>
    ''' Opens the location picker modally with "0000" preset as the no-choice answer.
    ''' Form1.showgrid2 fills the picker first.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        LOCALES.reclamado_por = Me
        Form1.showgrid2()
        LOCALES.respuesta = "0000"
        LOCALES.ShowDialog()

        cod_loc.Text = LOCALES.respuesta
    End Sub

    ''' <summary>
    ''' The placeholder "Seleccione Local" resets cod_loc to "0000". Any other name is resolved
    ''' through Form1, and exceptions are swallowed.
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
    ''' The date box opens its calendar, and the calendar handlers below write the chosen date back
    ''' as text.
    ''' </summary>
    Private Sub fechalistados1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fechalistados1.Click
        MC1.Visible = True

    End Sub

    ''' <summary>
    ''' Typed keys are replaced by a null character, so the field can only be filled from the
    ''' calendar.
    ''' </summary>
    Private Sub fechalistados1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles fechalistados1.KeyPress
        e.KeyChar = ""

    End Sub

    Private Sub fechalistados1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fechalistados1.TextChanged

    End Sub


    Private Sub fechalistados2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fechalistados2.Click
        MC2.Visible = True

    End Sub

    Private Sub fechalistados2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles fechalistados2.KeyPress
        e.KeyChar = ""

    End Sub

    ''' <summary>
    ''' The yyyy-MM-dd text is exactly what Button9 sends as the fecha parameter, so the format must
    ''' stay in step with the UPDATE.
    ''' </summary>
    Private Sub MC1_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC1.DateChanged
        fechalistados1.Text = e.Start.ToString("yyyy-MM-dd")

    End Sub

    Private Sub MC2_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC2.DateChanged
        fechalistados2.Text = e.Start.ToString("yyyy-MM-dd")

    End Sub

    ''' <summary>
    ''' DateSelected repeats the DateChanged write, so a click on the date that is already selected
    ''' still refreshes the text.
    ''' </summary>
    Private Sub MC2_DateSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC2.DateSelected
        fechalistados2.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    ''' <summary>
    ''' The calendar hides when it loses focus, which closes the popup after the user moves on.
    ''' </summary>
    Private Sub MC2_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MC2.LostFocus
        MC2.Visible = False
    End Sub

    Private Sub MC1_DateSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC1.DateSelected
        fechalistados1.Text = e.Start.ToString("yyyy-MM-dd")

    End Sub

    Private Sub MC1_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles MC1.LostFocus
        MC1.Visible = False
    End Sub

    ''' <summary>
    ''' Opens the add-line dialog for this order. proviene_de "Modificar" tells that dialog it was
    ''' opened from the modify screen rather than from order creation.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        linea_de_pedido_de_CLIENTES.n_pedido.Text = cod_pedido.Text
        Form1.llenar_ARTICULOS_alta_linea_pedido_prove()
        linea_de_pedido_de_CLIENTES.proviene_de = "Modificar"
        linea_de_pedido_de_CLIENTES.ShowDialog()
    End Sub

    ''' <summary>
    ''' Editing a line requires a prior grid click to have set a_modificar. The dialog receives the
    ''' order number, the line id and an enabled Timer1.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        If a_modificar = "" Then
            MsgBox("Seleccione Linea a Modificar")
        Else
            modificar_linea_de_pedido_de_Cliente.n_pedido.Text = cod_pedido.Text
            modificar_linea_de_pedido_de_Cliente.id_linea.Text = a_modificar
            modificar_linea_de_pedido_de_Cliente.Timer1.Enabled = True
            modificar_linea_de_pedido_de_Cliente.proviene_de = "Modificar"
            modificar_linea_de_pedido_de_Cliente.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' A row index below 0 is the header row, which is ignored. Column 0 holds the line id and
    ''' column 1 its description.
    ''' </summary>
    Private Sub DataGrid4_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellClick
        If e.RowIndex < 0 Then
            Return
        Else
            Dim value_to_search As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
            Dim y As String = value_to_search.ToString()
            If y = "" Then
                Return
            Else
                Dim value As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
                ' Str adds a leading space before positive numbers, so Trim is needed. For example
                ' 15 becomes " 15" and then "15", the value later used as the DELETE id.
                a_modificar = Str((value))
                a_modificar = a_modificar.Trim
                desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
                desc_a_modificar = desc_a_modificar.Trim
            End If
        End If
    End Sub

    ''' <summary>
    ''' Same selection logic as CellClick, so a click on a cell's content also selects the line.
    ''' </summary>
    Private Sub DataGrid4_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick
        If e.RowIndex < 0 Then
            Return
        Else
            Dim value_to_search As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
            Dim y As String = value_to_search.ToString()
            If y = "" Then
                Return
            Else
                Dim value As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
                a_modificar = Str((value))
                a_modificar = a_modificar.Trim
                desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
                desc_a_modificar = desc_a_modificar.Trim
            End If
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking a cell's content selects the line in the same way.
    ''' </summary>
    Private Sub DataGrid4_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellContentDoubleClick
        If e.RowIndex < 0 Then
            Return
        Else
            Dim value_to_search As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
            Dim y As String = value_to_search.ToString()
            If y = "" Then
                Return
            Else
                Dim value As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
                a_modificar = Str((value))
                a_modificar = a_modificar.Trim
                desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
                desc_a_modificar = desc_a_modificar.Trim
            End If
        End If
    End Sub

    ''' <summary>
    ''' Double-clicking a cell selects the line in the same way as a single click.
    ''' </summary>
    Private Sub DataGrid4_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellDoubleClick
        If e.RowIndex < 0 Then
            Return
        Else
            Dim value_to_search As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
            Dim y As String = value_to_search.ToString()
            If y = "" Then
                Return
            Else
                Dim value As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
                a_modificar = Str((value))
                a_modificar = a_modificar.Trim
                desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
                desc_a_modificar = desc_a_modificar.Trim
            End If
        End If
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        If a_modificar = "" Then
            MsgBox("Seleccione el Linea a Eliminar")
        Else
            Dim n_pedido As String = a_modificar
            Do While (Len(n_pedido) < 4)
                n_pedido = "0" & n_pedido
            Loop


            ' Nothing is deleted unless the user confirms with Yes.
            Dim answer As Integer = MessageBox.Show("¿Esta seguro de que desea eliminar la linea?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)

            ' If the user chooses the "No" button, then the answer is("No"), otherwise ("Yes").
            If answer = DialogResult.Yes Then


                ' The shared connection is closed before reopening, so a connection left open by
                ' earlier code does not make Open fail.
                If Form1.dbCon IsNot Nothing Then
                    Form1.dbCon.Close()
                End If
                Form1.dbCon.Open()
                Dim dbCmd1 As MySqlCommand
                Dim sqlString1 As String
                sqlString1 = "DELETE FROM LINEAS_PEDIDOS_DE_CLIENTES WHERE id = @id;"
                dbCmd1 = New MySqlCommand()
                dbCmd1.CommandText = sqlString1
                ' Deletes the single line whose id was captured from the grid, not the whole
                ' order.
                dbCmd1.Parameters.AddWithValue("@id", a_modificar)
                dbCmd1.CommandType = CommandType.Text
                dbCmd1.Connection = Form1.dbCon
                dbCmd1.ExecuteNonQuery()
                MsgBox("Datos Borrados.")
                Form1.dbCon.Close()
                ' The selection is cleared because the deleted id no longer exists. The grid is
                ' then reloaded for the same order number and series index.
                a_modificar = ""
                Form1.llenar_lineas_mod_pedido_de_CLIENTES(cod_pedido.Text, serie.SelectedIndex)

            Else

            End If
        End If
    End Sub

    ''' <summary>
    ''' The load runs on the first tick and then turns the timer off, so it happens once each time
    ''' the timer is enabled.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        cargar_datos_art(cod_pedido.Text, serie.SelectedIndex)
        Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' Reloads the order header for the given number and series. Every field is reset to its empty
    ''' or "no selection" value first, so an order with no matching row leaves cod_prove at "0" and
    ''' Panel1 disabled. Each Text assignment fires the matching TextChanged handler and its lookup.
    ''' </summary>
    Sub cargar_datos_art(ByVal numero As String, ByVal serie As String)
        If Form1.dbCon2 IsNot Nothing Then
            Form1.dbCon2.Close()
        End If
        Form1.dbCon2.Open()
        a_modificar = ""
        cod_prove.Text = "0"
        COD_DIV.Text = "0000"
        COD_F_PAGO.Text = "0000"
        cod_loc.Text = "0000"
        referencia_del_pedido.Text = ""
        expedicion.Text = ""
        condiciones.Text = ""
        observaciones.Text = ""
        albaran_valorado.Text = ""
        portes.Text = ""
        detalles_envio.Text = ""
        Dim dbCmd As MySqlCommand
        Dim reader As MySqlDataReader
        Dim sqlString As String


        dbCmd = New MySqlCommand()
        dbCmd.Connection = Form1.dbCon2

        ' The series is passed as the combo's SelectedIndex converted to text, so series values
        ' are numeric indexes.
        sqlString = "SELECT * FROM `PEDIDOS_DE_CLIENTES` WHERE `numero_pedido`=@numero and serie_pedido = @serie;"
        dbCmd.CommandText = sqlString
        dbCmd.Parameters.AddWithValue("@numero", numero)
        dbCmd.Parameters.AddWithValue("@serie", serie)
        dbCmd.CommandType = CommandType.Text
        reader = dbCmd.ExecuteReader()

        ' If several rows match, each one overwrites the controls, and the last row read wins.
        Do While reader.Read
            cod_prove.Text = reader("codigo_cliente")
            COD_DIV.Text = reader("codigo_divisa")
            COD_F_PAGO.Text = reader("codigo_forma_de_pago")
            cod_loc.Text = reader("codigo_local")
            referencia_del_pedido.Text = reader("referencia_pedido")
            observaciones.Text = reader("observaciones")
            expedicion.Text = reader("expedicion")
            condiciones.Text = reader("ccondiciones")
            detalles_envio.Text = reader("detalles_envio")
            portes.Text = reader("portes")
            albaran_valorado.Text = reader("albara_valorado")


            fechalistados1.Text = Format(reader("fecha"), "yyyy-MM-dd")
            ' The calendar is moved to the stored date so that it opens on that date instead of
            ' today.
            MC1.SetDate(reader("fecha"))

            fechalistados2.Text = Format(reader("fecha_Envio"), "yyyy-MM-dd")
            MC2.SetDate(reader("fecha_Envio"))

        Loop

        ' The reader's connection is closed before padding, so the lookups fired by the padding
        ' below run with this connection closed.
        Form1.dbCon2.Close()


        ' Stored codes come back without padding. For example currency 1 goes "1" to "01" to "001"
        ' to "0001". The TextChanged handler fires at each step but looks up only at length 4.
        Do While (Len(COD_DIV.Text) < 4)
            COD_DIV.Text = "0" & COD_DIV.Text
        Loop

        Do While (Len(COD_F_PAGO.Text) < 4)
            COD_F_PAGO.Text = "0" & COD_F_PAGO.Text
        Loop

        Do While (Len(cod_loc.Text) < 4)
            cod_loc.Text = "0" & cod_loc.Text
        Loop


    End Sub

    ''' <summary>
    ''' "0" is the no-customer value. Any other code enables Panel1 and runs the customer lookup
    ''' through Form1.
    ''' </summary>
    Private Sub cod_prove_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cod_prove.TextChanged
        If cod_prove.Text <> "0" Then
            Dim c_postal As String
            c_postal = cod_prove.Text

            Panel1.Enabled = True
            Form1.busqu_provee_mod_pedido_cliente(c_postal)
        Else
            ' With no customer, the combo shows the placeholder and Panel1 is disabled.
            prove.Text = "Seleccione Cliente"
            Panel1.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Hides the form without closing it, so the instance and its field values remain.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Saving requires at least one order line in the grid, then a payment method, then a customer.
    ''' A missing currency is not rejected and defaults to "0001".
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        If DataGrid4.RowCount > 0 Then
            Dim dbCmd2 As MySqlCommand
            dbCmd2 = New MySqlCommand()

            If (COD_F_PAGO.Text = "0000") Then
                MsgBox("Por favor seleccione Forma de Pago.")
                Exit Sub
            ElseIf (COD_DIV.Text = "0000") Then
                ' Setting "0001" fires COD_DIV_TextChanged, which runs the lookup for currency 1
                ' before the save continues.
                COD_DIV.Text = "0001"
            End If
            If cod_prove.Text = "0" Then
                MsgBox("Por favor seleccione Cliente.")
                Exit Sub
            Else


                Dim c_pedido As String = cod_prove.Text
                Dim cod_div As String = Me.COD_DIV.Text
                ' Strips leading zeros for storage. For example "0012" becomes "12". If the
                ' remaining text still starts with "0" after three removals, it is stored as "0".
                If (Mid(cod_div, 1, 1)) = "0" Then
                    cod_div = Mid(cod_div, 2, 3)
                    If (Mid(cod_div, 1, 1)) = "0" Then
                        cod_div = Mid(cod_div, 2, 2)
                        If (Mid(cod_div, 1, 1)) = "0" Then
                            cod_div = Mid(cod_div, 2, 1)
                            If (Mid(cod_div, 1, 1)) = "0" Then
                                cod_div = "0"
                            End If
                        End If
                    End If
                Else
                End If

                Dim cod_f_pago As String = Me.COD_F_PAGO.Text
                ' Same zero stripping for the payment method code. A code of "0105" is stored as
                ' "105".
                If (Mid(cod_f_pago, 1, 1)) = "0" Then
                    cod_f_pago = Mid(cod_f_pago, 2, 3)
                    If (Mid(cod_f_pago, 1, 1)) = "0" Then
                        cod_f_pago = Mid(cod_f_pago, 2, 2)
                        If (Mid(cod_f_pago, 1, 1)) = "0" Then
                            cod_f_pago = Mid(cod_f_pago, 2, 1)
                            If (Mid(cod_f_pago, 1, 1)) = "0" Then

                                cod_f_pago = "0"
                            End If
                        End If
                    End If
                Else
                End If

                ' Same zero stripping for the location. A code of "0000" (no location) is stored
                ' as "0".
                Dim c_postal As String = cod_loc.Text
                If (Mid(c_postal, 1, 1)) = "0" Then
                    c_postal = Mid(c_postal, 2, 3)
                    If (Mid(c_postal, 1, 1)) = "0" Then
                        c_postal = Mid(c_postal, 2, 2)
                        If (Mid(c_postal, 1, 1)) = "0" Then
                            c_postal = Mid(c_postal, 2, 1)
                            If (Mid(c_postal, 1, 1)) = "0" Then
                                c_postal = "0"
                            End If
                        End If
                    End If
                Else
                End If


                If Form1.dbCon IsNot Nothing Then
                    Form1.dbCon.Close()
                End If
                Form1.dbCon.Open()
                ' Series index 0 is saved as series 1. The WHERE clause still uses the original
                ' index, so an order loaded under series 0 moves to series 1 when saved.
                Dim serie_p_final As String = serie.SelectedIndex
                If serie_p_final = "0" Then
                    serie_p_final = "1"
                End If
                ' Besides the edited fields, the UPDATE sets albaran, Enviado and factura to 'No'
                ' and writes total_sin as importe.
                dbCmd2.CommandText = "uPDAte PEDIDOS_DE_CLIENTES set serie_pedido = @serie_p_final, codigo_cliente =@codigo_cliente, cliente = @cliente, codigo_divisa=@codigo_divisa, codigo_forma_de_pago=@codigo_forma_de_pago, codigo_local =@codigo_local, referencia_pedido = @referencia_pedido, expedicion =@expedicion, observaciones = @observaciones, ccondiciones =@ccondiciones, detalles_envio = @detalles_envio, portes = @portes, albara_valorado = @albara_valorado, fecha = @fecha, fecha_Envio = @fecha_Envio,albaran='No',Enviado='No',factura='No', importe =@importe Where numero_pedido = @numero_pedido and serie_pedido =@serie_pedido"
                dbCmd2.Parameters.AddWithValue("@serie_p_final", serie_p_final)
                dbCmd2.Parameters.AddWithValue("@codigo_cliente", c_pedido)
                dbCmd2.Parameters.AddWithValue("@cliente", prove.Text)
                dbCmd2.Parameters.AddWithValue("@codigo_divisa", cod_div)
                dbCmd2.Parameters.AddWithValue("@codigo_forma_de_pago", cod_f_pago)
                dbCmd2.Parameters.AddWithValue("@codigo_local", c_postal)
                dbCmd2.Parameters.AddWithValue("@referencia_pedido", referencia_del_pedido.Text)
                dbCmd2.Parameters.AddWithValue("@expedicion", expedicion.Text)
                dbCmd2.Parameters.AddWithValue("@observaciones", observaciones.Text)
                dbCmd2.Parameters.AddWithValue("@ccondiciones", condiciones.Text)
                dbCmd2.Parameters.AddWithValue("@detalles_envio", detalles_envio.Text)
                dbCmd2.Parameters.AddWithValue("@portes", portes.Text)
                dbCmd2.Parameters.AddWithValue("@albara_valorado", albaran_valorado.Text)
                dbCmd2.Parameters.AddWithValue("@fecha", fechalistados1.Text)
                dbCmd2.Parameters.AddWithValue("@fecha_Envio", fechalistados2.Text)
                dbCmd2.Parameters.AddWithValue("@importe", total_sin.Text)
                dbCmd2.Parameters.AddWithValue("@numero_pedido", cod_pedido.Text)
                ' The row is located by the number and series it was loaded with.
                dbCmd2.Parameters.AddWithValue("@serie_pedido", CStr(serie.SelectedIndex))
                dbCmd2.CommandType = CommandType.Text
                dbCmd2.Connection = Form1.dbCon
                dbCmd2.ExecuteNonQuery()

                Form1.dbCon.Close()
                MsgBox("Datos Guardados")
                ' After saving, the form hides and Form1 reloads the customer orders list, so the
                ' change appears there.
                Me.Hide()
                Form1.llenar_PEDIDOS_DE_CLIENTES()

            End If
        Else
            MsgBox("Introduzca algun articulo al pedido")
        End If

    End Sub


    ''' <summary>
    ''' Typed keys are replaced by a null character, so the order number cannot be changed here.
    ''' </summary>
    Private Sub cod_pedido_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cod_pedido.KeyPress
        e.KeyChar = ""
    End Sub

    Private Sub cod_pedido_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cod_pedido.TextChanged

    End Sub

    Private Sub modificar_pedido_De_CLIENTES_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
