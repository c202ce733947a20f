' A Windows Forms dialog for entering a new customer order. The user picks a client, currency,
' payment method and local, either by typing a four-digit code or through lookup dialogs. Lines
' are added or edited on other modal forms and stored in LINEAS_PEDIDOS_DE_CLIENTES under the
' number in cod_pedido. Saving inserts the header into PEDIDOS_DE_CLIENTES, while leaving without
' saving deletes that order's lines. Each database action closes the shared Form1.dbCon if it
' exists, opens it, runs one command and closes it again. a_modificar carries the grid line chosen
' for edit or delete between the grid handlers and the buttons.
Imports MySql.Data.MySqlClient
Public Class alta_pedido_De_clientes
    ''' <summary>
    ''' Public form reference that defaults to this form itself; this form in turn assigns itself to
    ''' the same-named field of CLIENTES, DIVISAS, FORMAS_DE_PAGO and LOCALES before showing them.
    ''' </summary>
    Public reclamado_por As System.Windows.Forms.Form = Me

    Public respuesta_desc As String
    Public respuesta_ref As String
    Public respuesta_precio_sin_iva As String
    Public respuesta_tipo_iva As String
    Public respuesta_id As String
    ''' <summary>
    ''' Id of the line selected in DataGrid4, where an empty string means no selection. Button6 and
    ''' Button5 refuse to act while it is empty, and it is cleared after a delete, a save or a
    ''' cancel.
    ''' </summary>
    Public a_modificar As String = ""
    Public desc_a_modificar As String
    Private Sub TextBox1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles cod_pedido.KeyPress
        ' Setting KeyChar to Chr(0) swallows every keystroke, so the order number cannot be typed
        ' over but can still be set from code.
        e.KeyChar = Chr(0)
    End Sub

    Private Sub TextBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles cod_pedido.TextChanged

    End Sub


    Private Sub alta_pedido_a_PROVEEDORES_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load




    End Sub

    Private Sub Button7_Click(sender As System.Object, e As System.EventArgs) Handles Button7.Click
        ' The order number and the "Alta" origin are set before the modal ShowDialog, because
        ' nothing after that call runs until the line form closes.
        linea_de_pedido_de_CLIENTES.n_pedido.Text = cod_pedido.Text
        linea_de_pedido_de_CLIENTES.proviene_de = "Alta"
        linea_de_pedido_de_CLIENTES.ShowDialog()
    End Sub
    ' si existe el cliente monta la informacion del cliente en los apartados
    Private Sub cod_prove_TextChanged(sender As System.Object, e As System.EventArgs) Handles cod_prove.TextChanged

        ' "0" is the no-client value: it disables Panel1 and puts the placeholder text in prove.
        ' Any other value enables the panel and hands the code to Form1 for lookup, and this runs
        ' on every text change, including when Button1 writes the dialog's answer.
        If cod_prove.Text <> "0" Then
            Panel1.Enabled = True
            Form1.busqu_cliente_alta_pedido_cliente(cod_prove.Text)

        Else
            prove.Text = "Seleccione Cliente"
            Panel1.Enabled = False
        End If

    End Sub

    Private Sub prove_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles prove.KeyPress
        ' Keystrokes are discarded, so the client name only changes through code, not by typing in
        ' the box.
        e.KeyChar = Chr(0)
    End Sub

    Private Sub prove_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles prove.SelectedIndexChanged

    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' respuesta is reset to "0" before the modal dialog, so if the dialog closes without
        ' setting it, "0" is written back and cod_prove_TextChanged treats it as no client.
        CLIENTES.reclamado_por = Me
        Form1.llenarCLIENTES_nuevo()
        CLIENTES.respuesta = "0"
        CLIENTES.ShowDialog()
        cod_prove.Text = CLIENTES.respuesta
    End Sub

    Private Sub fechalistados1_Click(sender As System.Object, e As System.EventArgs) Handles fechalistados1.Click
        ' The calendar is shown on click and hidden again in MC1_LostFocus. Because typing into
        ' the date box is blocked, a date only gets in through the calendar events.
        MC1.Visible = True
    End Sub

    Private Sub fechalistados1_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles fechalistados1.KeyPress
        ' Dates cannot be typed, so fechalistados1 only ever holds empty text or a yyyy-MM-dd
        ' string set by MC1.
        e.KeyChar = Chr(0)
    End Sub

    Private Sub fechalistados1_TextChanged(sender As System.Object, e As System.EventArgs) Handles fechalistados1.TextChanged

    End Sub

    Private Sub fechalistados2_Click(sender As System.Object, e As System.EventArgs) Handles fechalistados2.Click
        MC2.Visible = True
    End Sub

    Private Sub fechalistados2_KeyPress(sender As Object, e As System.Windows.Forms.KeyPressEventArgs) Handles fechalistados2.KeyPress
        ' Keystrokes are discarded here too, so fechalistados2 is filled only by MC2.
        e.KeyChar = Chr(0)
    End Sub

    Private Sub MC1_DateChanged(sender As System.Object, e As System.Windows.Forms.DateRangeEventArgs) Handles MC1.DateChanged
        ' Dates are written as yyyy-MM-dd text, and Button9 inserts that text unchanged as Fecha.
        ' Both DateChanged and DateSelected set it, so browsing and clicking give the same result.
        fechalistados1.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC2_DateChanged(sender As System.Object, e As System.Windows.Forms.DateRangeEventArgs) Handles MC2.DateChanged
        fechalistados2.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC2_DateSelected(sender As System.Object, e As System.Windows.Forms.DateRangeEventArgs) Handles MC2.DateSelected
        fechalistados2.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC2_LostFocus(sender As System.Object, e As System.EventArgs) Handles MC2.LostFocus
        MC2.Visible = False
    End Sub

    Private Sub MC1_DateSelected(sender As System.Object, e As System.Windows.Forms.DateRangeEventArgs) Handles MC1.DateSelected
        fechalistados1.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC1_LostFocus(sender As System.Object, e As System.EventArgs) Handles MC1.LostFocus
        MC1.Visible = False
    End Sub

    Private Sub COD_DIV_TextChanged(sender As System.Object, e As System.EventArgs) Handles COD_DIV.TextChanged


        ' Acts only once exactly four characters are present and they are not "0000", so partial
        ' input while typing is ignored. The Like "####" test makes each character a digit, which
        ' is what lets the later Mid(...) = 0 comparisons convert the character to a number.
        If Len(COD_DIV.Text) = 4 And COD_DIV.Text <> "0000" Then
            If Not (COD_DIV.Text Like "####") Then
                MsgBox("Introduzca un codigo de divisa valido")
                COD_DIV.Text = "0000"
                Exit Sub
            End If
            Dim depuracion As String = COD_DIV.Text
            ' Leading zeros are stripped one at a time before the lookup. For example, "0012"
            ' becomes "012", then "12"; its first character is 1, so the stripping stops and "12"
            ' is looked up.
            If Mid(depuracion, 1, 1) = 0 Then

                depuracion = Mid(depuracion, 2, 3)
                If Mid(depuracion, 1, 1) = 0 Then
                    depuracion = Mid(depuracion, 2, 2)
                    If Mid(depuracion, 1, 1) = 0 Then
                        depuracion = Mid(depuracion, 2, 1)
                        If Mid(depuracion, 1, 1) = 0 Then
                            MsgBox("Introduzca un codigo de divisa valido")
                            Exit Sub
                        End If
                    End If

                End If
            Else

            End If
            Form1.busqu_div_pedido_cliente(depuracion)
        Else

        End If


    End Sub

    Private Sub div_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles div.SelectedIndexChanged
        Try

            ' The placeholder entry resets the code box to "0000", which COD_DIV_TextChanged
            ' ignores. Any other name goes to Form1's name lookup, and the empty Catch swallows
            ' any exception it raises.
            If div.Text <> "Seleccione Divisa" Then
                Form1.busqu_div_pedido_cliente_nombre(div.Text)
            Else
                COD_DIV.Text = "0000"
            End If
        Catch

        End Try
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        DIVISAS.reclamado_por = Me
        Form1.llenar_DIVISAS_divisa_Cuadro()
        ' The same reset-before-dialog pattern as Button1, with "0000" as the no-currency value.
        DIVISAS.respuesta = "0000"
        DIVISAS.ShowDialog()
        COD_DIV.Text = DIVISAS.respuesta
    End Sub

    Private Sub COD_F_PAGO_TextChanged(sender As System.Object, e As System.EventArgs) Handles COD_F_PAGO.TextChanged

        ' The same four-digit check and leading-zero stripping as COD_DIV_TextChanged, applied to
        ' the payment method code. For example, "0105" becomes "105".
        If Len(COD_F_PAGO.Text) = 4 And COD_F_PAGO.Text <> "0000" Then
            If Not (COD_F_PAGO.Text Like "####") Then
                MsgBox("Introduzca un codigo de Forma de Pago Valido.")
                COD_F_PAGO.Text = "0000"
                Exit Sub
            End If
            Dim depuracion As String = COD_F_PAGO.Text
            If Mid(depuracion, 1, 1) = 0 Then

                depuracion = Mid(depuracion, 2, 3)
                If Mid(depuracion, 1, 1) = 0 Then
                    depuracion = Mid(depuracion, 2, 2)
                    If Mid(depuracion, 1, 1) = 0 Then
                        depuracion = Mid(depuracion, 2, 1)
                        If Mid(depuracion, 1, 1) = 0 Then
                            MsgBox("Introduzca un codigo de Forma de Pago Valido.")
                            Exit Sub
                        End If
                    End If
                End If
            Else
                ' Only a code with no leading zero, such as "1234", resets F_PAGO to index 0
                ' before the lookup. Changing the index raises F_PAGO_SelectedIndexChanged.
                F_PAGO.SelectedIndex = 0
            End If
            Form1.busqu_f_p_pedido_cliente(depuracion)
        Else

        End If
    End Sub

    Private Sub F_PAGO_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles F_PAGO.SelectedIndexChanged
        Try

            ' The placeholder text sets the code back to "0000", which Button9 refuses as no
            ' payment method chosen.
            If F_PAGO.Text <> "Seleccione Forma de Pago" Then
                Form1.busqu_f_p_pedido_cliente_nombre(F_PAGO.Text)
            Else
                COD_F_PAGO.Text = "0000"

            End If
        Catch

        End Try
    End Sub

    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        FORMAS_DE_PAGO.reclamado_por = Me
        Form1.llenar_formas_depago_FORMAS_DE_PAGO()
        ' respuesta starts at "0000", so a dialog closed without a choice leaves the payment code
        ' unselected.
        FORMAS_DE_PAGO.respuesta = "0000"
        FORMAS_DE_PAGO.ShowDialog()
        COD_F_PAGO.Text = FORMAS_DE_PAGO.respuesta
    End Sub

    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click
        ' Cancelling removes every row in LINEAS_PEDIDOS_DE_CLIENTES that carries this order
        ' number, so the lines already written for the order are discarded along with it.
        If MessageBox.Show("¿Esta seguro de que desea salir sin guardar el Pedido?", "D-TPV - Confirmacion", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
            ' The shared connection is closed first so that the Open call does not run on a
            ' connection that is already open.
            If Form1.dbCon Is Nothing Then
                ' Do nothing
            Else
                Form1.dbCon.Close()
            End If
            Form1.dbCon.Open()
            Dim sql As String
            sql = "DELETE FROM LINEAS_PEDIDOS_DE_CLIENTES WHERE codigo_pedido= @codigo_pedido;"

            Dim command1 As New MySqlCommand()
            command1.CommandText = sql
            command1.Parameters.AddWithValue("@codigo_pedido", cod_pedido.Text)
            command1.CommandType = System.Data.CommandType.Text
            command1.Connection = Form1.dbCon
            command1.ExecuteNonQuery()
            Form1.dbCon.Close()
            ' The form is hidden rather than closed, and the selection is cleared so that a later
            ' showing does not start with a stale line id.
            a_modificar = ""
            Me.Hide()
        Else

        End If
    End Sub

    Private Sub cod_loc_TextChanged(sender As System.Object, e As System.EventArgs) Handles cod_loc.TextChanged

        ' The same four-digit validation and leading-zero stripping as the currency code, applied
        ' to the local code.
        If Len(cod_loc.Text) = 4 And cod_loc.Text <> "0000" Then
            If Not (cod_loc.Text Like "####") Then
                MsgBox("Introduzca un codigo de Local valido")
                cod_loc.Text = "0000"
                Exit Sub
            End If
            Dim depuracion As String = cod_loc.Text

            If Mid(depuracion, 1, 1) = 0 Then

                depuracion = Mid(depuracion, 2, 3)
                If Mid(depuracion, 1, 1) = 0 Then
                    depuracion = Mid(depuracion, 2, 2)
                    If Mid(depuracion, 1, 1) = 0 Then
                        depuracion = Mid(depuracion, 2, 1)
                        If Mid(depuracion, 1, 1) = 0 Then
                            MsgBox("Introduzca un codigo de Local valido")
                            Exit Sub
                        End If
                    End If
                End If

            Else

            End If
            Form1.busqu_local_pedido_cliente(depuracion)
        Else

        End If
    End Sub

    Private Sub loc_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles loc.SelectedIndexChanged
        Try

            ' The placeholder resets cod_loc to "0000". Button9 accepts that value and stores it
            ' as "0".
            If loc.Text <> "Seleccione Local" Then
                Form1.busqu_loc_pedido_cliente_nombre(loc.Text)
            Else
                cod_loc.Text = "0000"
            End If
        Catch

        End Try
    End Sub

    Private Sub Button2_Click_1(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        LOCALES.reclamado_por = Me
        Form1.showgrid2()
        ' respuesta is set to "0000" before the modal LOCALES dialog, so if nothing is chosen the
        ' code returns to its unselected value.
        LOCALES.respuesta = "0000"
        LOCALES.ShowDialog()
        cod_loc.Text = LOCALES.respuesta
    End Sub

    Private Sub DataGrid4_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellClick
        ' A click on the header row has RowIndex -1, and a row whose first cell is empty holds no
        ' line id, so both are ignored.
        If e.RowIndex() < 0 Then
            Exit Sub
        End If
        If DataGrid4.Rows(e.RowIndex).Cells(0).Value.ToString = "" Then
            Exit Sub
        End If
        ' Str puts a leading space before a non-negative number, for example Str(5) gives " 5", so
        ' the Trim on the next line is what leaves a usable id such as "5".
        a_modificar = Str(DataGrid4.Rows(e.RowIndex).Cells(0).Value)
        a_modificar = a_modificar.Trim
        desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value

        desc_a_modificar = desc_a_modificar.Trim

    End Sub

    ''' <summary>
    ''' This repeats the CellClick logic, so clicking a cell's content records the same selection as
    ''' clicking the cell.
    ''' </summary>
    Private Sub DataGrid4_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick
        If e.RowIndex() < 0 Then
            Exit Sub
        End If
        If DataGrid4.Rows(e.RowIndex).Cells(0).Value.ToString = "" Then
            Exit Sub
        End If
        a_modificar = Str(DataGrid4.Rows(e.RowIndex).Cells(0).Value)
        a_modificar = a_modificar.Trim
        desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value

        desc_a_modificar = desc_a_modificar.Trim

    End Sub

    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs) Handles Button6.Click
        If a_modificar = "" Then
            MsgBox("Seleccione Linea a Modificar")
        Else
            modificar_linea_de_pedido_de_Cliente.proviene_de = "Alta"
            modificar_linea_de_pedido_de_Cliente.n_pedido.Text = cod_pedido.Text
            modificar_linea_de_pedido_de_Cliente.id_linea.Text = a_modificar
            ' Everything the edit form needs, including enabling its Timer1, is set before
            ' ShowDialog, since this method pauses at that call until the form closes.
            modificar_linea_de_pedido_de_Cliente.Timer1.Enabled = True
            modificar_linea_de_pedido_de_Cliente.ShowDialog()
        End If
    End Sub

    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        If a_modificar = "" Then

            MsgBox("Seleccione el Linea a Eliminar")
        Else

            Dim id = a_modificar
            Do Until Len(id) >= 4
                id = "0" & id

            Loop
            ' The delete runs only after the user confirms, and its key is the trimmed grid id
            ' held in a_modificar.
            If MessageBox.Show("¿Esta seguro de que desea eliminar la linea?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then

                If Form1.dbCon Is Nothing Then
                    ' Do nothing
                Else
                    Form1.dbCon.Close()
                End If
                Form1.dbCon.Open()
                Dim sql As String
                sql = "DELETE FROM LINEAS_PEDIDOS_DE_CLIENTES WHERE id = @id;"

                Dim command1 As New MySqlCommand()
                command1.CommandText = sql
                command1.Parameters.AddWithValue("@id", a_modificar)
                command1.CommandType = System.Data.CommandType.Text
                command1.Connection = Form1.dbCon
                command1.ExecuteNonQuery()
                MsgBox("Datos Borrados.")
                Form1.dbCon.Close()
                ' After the delete, the grid is refilled for this order, with the serie combo's
                ' index passed as a string, and the selection is cleared because the line no
                ' longer exists.
                Form1.llenar_lineas_pedido_de_CLIENTES(cod_pedido.Text, CStr(serie.SelectedIndex))
                a_modificar = ""

            Else

            End If
        End If

    End Sub

    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs) Handles Button9.Click
        ' Saving requires at least one row in the lines grid. After that, a client and then a
        ' payment method must be chosen; the local is optional.
        If DataGrid4.RowCount > 0 Then

            Dim command1 As New MySqlCommand()

            If cod_prove.Text = "0" Then
                MsgBox("Por favor seleccione Cliente.")

                ' SE USAN LOS CODIGOS 0    00   0000    POR DEFECTO POR SER DE ESTA FORMA EN LA BBDD
            ElseIf COD_F_PAGO.Text = "0000" Then

                MsgBox("Por favor seleccione Forma de Pago.")
            Else
                ' A currency still at "0000" is set to "0001" on this click, and the insert
                ' goes on with it.
                If COD_DIV.Text = "0000" Then
                    COD_DIV.Text = "0001"
                End If
                If cod_prove.Text = "0" Then
                    MsgBox("Por favor seleccione Cliente.")
                Else
                    Dim cod_prov As String = cod_prove.Text

                    ' Unlike the TextChanged handlers, an all-zero code here becomes "0" instead
                    ' of showing an error. For example, "0001" is stored as "1".
                    Dim depuracion As String = Me.COD_DIV.Text

                    If Mid(depuracion, 1, 1) = 0 Then

                        depuracion = Mid(depuracion, 2, 3)
                        If Mid(depuracion, 1, 1) = 0 Then
                            depuracion = Mid(depuracion, 2, 2)
                            If Mid(depuracion, 1, 1) = 0 Then
                                depuracion = Mid(depuracion, 2, 1)
                                If Mid(depuracion, 1, 1) = 0 Then
                                    depuracion = "0"

                                End If
                            End If
                        End If
                    Else

                    End If
                    Dim cod_div As String = depuracion
                    Dim cod_f_p_ As String = COD_F_PAGO.Text

                    If Mid(cod_f_p_, 1, 1) = 0 Then

                        cod_f_p_ = Mid(cod_f_p_, 2, 3)
                        If Mid(cod_f_p_, 1, 1) = 0 Then
                            cod_f_p_ = Mid(cod_f_p_, 2, 2)
                            If Mid(cod_f_p_, 1, 1) = 0 Then
                                cod_f_p_ = Mid(cod_f_p_, 2, 1)
                                If Mid(cod_f_p_, 1, 1) = 0 Then
                                    cod_f_p_ = "0"

                                End If
                            End If
                        End If

                    Else

                    End If
                    ' The local code is not checked against "0000", so an unselected local is
                    ' inserted as "0".
                    Dim cod_local As String = cod_loc.Text

                    If Mid(cod_local, 1, 1) = 0 Then

                        cod_local = Mid(cod_local, 2, 3)
                        If Mid(cod_local, 1, 1) = 0 Then
                            cod_local = Mid(cod_local, 2, 2)
                            If Mid(cod_local, 1, 1) = 0 Then
                                cod_local = Mid(cod_local, 2, 1)
                                If Mid(cod_local, 1, 1) = 0 Then
                                    cod_local = "0"

                                End If
                            End If
                        End If
                    Else

                    End If
                    If Form1.dbCon Is Nothing Then
                        ' Do nothing
                    Else
                        Form1.dbCon.Close()
                    End If
                    Form1.dbCon.Open()
                    Dim serietext As String

                    ' The serie index is stored as text. Index 0 is raised to "1", so indexes 0
                    ' and 1 are both saved as "1", and an empty selection (-1) is saved as "-1".
                    serietext = CStr(serie.SelectedIndex)
                    If serietext = "0" Then
                        serietext = "1"
                    End If

                    ' Enviado, Albaran and Factura are always inserted as 'No'. The dates come
                    ' from the calendar text boxes and may be empty if no date was picked.
                    command1.CommandText = "INSERT INTO PEDIDOS_DE_CLIENTES (numero_pedido,serie_pedido,codigo_cliente,cliente,codigo_divisa,codigo_forma_de_pago,codigo_local,referencia_pedido,expedicion,observaciones,Ccondiciones,detalles_envio,portes,albara_valorado,Fecha,fecha_Envio,Enviado,Albaran,Factura,Importe) values(@numero_pedido,@serie_pedido,@codigo_cliente,@cliente,@codigo_divisa,@codigo_forma_de_pago,@codigo_local,@referencia_pedido,@expedicion,@observaciones,@condiciones,@detalles_envio,@portes,@albaran_valorado,@fecha,@fecha_envio,'No','No','No',@importe)"
                    command1.Parameters.AddWithValue("@numero_pedido", cod_pedido.Text)
                    command1.Parameters.AddWithValue("@serie_pedido", serietext)
                    command1.Parameters.AddWithValue("@codigo_cliente", cod_prov)
                    command1.Parameters.AddWithValue("@cliente", Me.prove.Text)
                    command1.Parameters.AddWithValue("@codigo_divisa", cod_div)
                    command1.Parameters.AddWithValue("@codigo_forma_de_pago", cod_f_p_)
                    command1.Parameters.AddWithValue("@codigo_local", cod_local)
                    command1.Parameters.AddWithValue("@referencia_pedido", referencia_del_pedido.Text)
                    command1.Parameters.AddWithValue("@expedicion", expedicion.Text)
                    command1.Parameters.AddWithValue("@observaciones", observaciones.Text)
                    command1.Parameters.AddWithValue("@condiciones", condiciones.Text)
                    command1.Parameters.AddWithValue("@detalles_envio", detalles_envio.Text)
                    command1.Parameters.AddWithValue("@portes", portes.Text)
                    command1.Parameters.AddWithValue("@albaran_valorado", albaran_valorado.Text)
                    command1.Parameters.AddWithValue("@fecha", fechalistados1.Text)
                    command1.Parameters.AddWithValue("@fecha_envio", fechalistados2.Text)
                    ' Importe is taken as the text of total_sin, not computed here from the lines.
                    command1.Parameters.AddWithValue("@importe", total_sin.Text)
                    command1.CommandType = System.Data.CommandType.Text
                    command1.Connection = Form1.dbCon
                    command1.ExecuteNonQuery()

                    Form1.dbCon.Close()

                    MsgBox("Datos Guardados")
                    a_modificar = ""
                    Me.Hide()
                    ' The form is hidden before Form1 refreshes its list of customer orders, so
                    ' the list is rebuilt after the new header has been inserted.
                    Form1.llenar_PEDIDOS_DE_CLIENTES()
                End If
            End If
        Else
            MsgBox("Introduzca algun articulo al pedido")

        End If
    End Sub
End Class
