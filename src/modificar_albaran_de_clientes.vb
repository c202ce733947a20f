' Edits an existing customer order held in PEDIDOS_DE_CLIENTES, along with its lines in
' LINEAS_PEDIDOS_DE_CLIENTES. Timer1 fires once and calls cargar_datos_art, which fills the header
' from the database. Writing the client, currency, payment and location codes into their text
' boxes fires the TextChanged handlers, which ask Form1 to look up the matching names. Code boxes
' hold four-digit zero-padded strings, with "0000" (or "0" for the client) meaning nothing chosen,
' and leading zeros are stripped before a code reaches Form1 or the database. Grid clicks record
' the chosen line id, which the edit and delete buttons require, and Button9 validates the header
' and saves it with one UPDATE.
Imports MySql.Data.MySqlClient
Public Class modificar_albaran_de_clientes
    Public reclamado_por As Form = Me
    Public respuesta_desc As String
    Public respuesta_ref As String
    Public respuesta_precio_sin_iva As String
    Public respuesta_tipo_iva As String
    Public respuesta_id As String
    ''' <summary>
    ''' Id of the order line picked in DataGrid4, trimmed. An empty string means no line is
    ''' selected; Button5 and Button6 refuse to act on it, and deleting a line or reloading the
    ''' order resets it to empty.
    ''' </summary>
    Public a_modificar As String = ""
    ''' <summary>
    ''' Trimmed text of column 1 of the selected grid row, stored alongside a_modificar whenever a
    ''' row is picked.
    ''' </summary>
    Public desc_a_modificar As String

   
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The client picker is told which form opened it and has its list filled before being
        ' shown. Its answer is preset to "0" (the no-client value), so closing it without choosing
        ' leaves cod_prove at "0". That disables Panel1 through cod_prove_TextChanged.
        CLIENTES.reclamado_por = Me
        Form1.llenarCLIENTES_nuevo()
        CLIENTES.respuesta = "0"
        CLIENTES.ShowDialog()
        cod_prove.Text = CLIENTES.respuesta

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Same modal picker pattern as Button1, but the preset answer is "0000", the "no currency"
        ' code that the TextChanged handler ignores.
        DIVISAS.reclamado_por = Me
        Form1.llenar_DIVISAS_divisa_Cuadro()
        DIVISAS.respuesta = "0000"
        DIVISAS.ShowDialog()
        COD_DIV.Text = DIVISAS.respuesta
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Payment-method picker; "0000" is preset so a cancelled dialog leaves the code unset, and
        ' Button9 will then refuse to save.
        FORMAS_DE_PAGO.reclamado_por = Me
        Form1.llenar_formas_depago_FORMAS_DE_PAGO()
        FORMAS_DE_PAGO.respuesta = "0000"
        FORMAS_DE_PAGO.ShowDialog()
        COD_F_PAGO.Text = FORMAS_DE_PAGO.respuesta
    End Sub

    Private Sub div_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles div.SelectedIndexChanged
        Try
            ' Choosing a currency by name lets Form1 resolve it. Choosing the placeholder entry
            ' resets the code to "0000" instead. Any exception from the lookup is swallowed.
            If Not div.Text = "Seleccione Divisa" Then
                Form1.busqu_div_mod_albaran_cliente_nombre(div.Text)
            Else
                COD_DIV.Text = "0000"
            End If
        Catch
        End Try
    End Sub

    Private Sub COD_DIV_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles COD_DIV.TextChanged
        ' Lookups run only once the box holds exactly four characters other than "0000", so
        ' partial typing and the padding steps in cargar_datos_art are ignored until the value is
        ' complete.
        If Len(COD_DIV.Text) = 4 And Not COD_DIV.Text = "0000" Then
            If Not (COD_DIV.Text Like "####") Then
                MsgBox("Introduzca un codigo de divisa valido")
                Exit Sub
            End If
            ' Leading zeros are stripped before the lookup, one character at a time. For example,
            ' "0042" becomes "042", then "42", and the loop stops because "4" is not zero, so
            ' Form1 receives "42". A code such as "1234" is passed through unchanged.
            Dim cod As String = COD_DIV.Text
            If Mid(cod, 1, 1) = 0 Then
                cod = Mid(cod, 2, 3)
                If Mid(cod, 1, 1) = 0 Then
                    cod = Mid(cod, 2, 2)
                    If Mid(cod, 1, 1) = 0 Then
                        cod = Mid(cod, 2, 1)
                        If Mid(cod, 1, 1) = 0 Then
                            MsgBox("Introduzca un codigo de divisa valido")
                            Exit Sub
                        End If
                    End If
                End If
            Else

            End If
            Form1.busqu_div_mod_albaran_cliente(cod)
        End If

    End Sub

    Private Sub F_PAGO_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles F_PAGO.SelectedIndexChanged
        ' Mirrors div_SelectedIndexChanged for payment methods: a real name is resolved by Form1,
        ' while the placeholder resets the code to "0000".
        Try
            If Not F_PAGO.Text = "Seleccione Forma de Pago" Then
                Form1.busqu_f_p_mod_albaran_cliente_nombre(F_PAGO.Text)
            Else
                COD_F_PAGO.Text = "0000"
            End If

        Catch
        End Try
    End Sub

    Private Sub COD_F_PAGO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles COD_F_PAGO.TextChanged
        ' Same four-digit check and leading-zero stripping as COD_DIV_TextChanged, sending for
        ' example "0007" to Form1 as "7".
        If Len(COD_F_PAGO.Text) = 4 And Not COD_F_PAGO.Text = "0000" Then
            If Not (COD_F_PAGO.Text Like "####") Then
                MsgBox("Introduzca un codigo de Forma de Pago Valido.")
                Exit Sub
            End If
            Dim cod As String = COD_F_PAGO.Text
            If Mid(cod, 1, 1) = 0 Then
                cod = Mid(cod, 2, 3)
                If Mid(cod, 1, 1) = 0 Then
                    cod = Mid(cod, 2, 2)
                    If Mid(cod, 1, 1) = 0 Then
                        cod = Mid(cod, 2, 1)
                        If Mid(cod, 1, 1) = 0 Then
                            MsgBox("Introduzca un codigo de Forma de Pago Valido.")
                            Exit Sub
                        End If
                    End If
                End If
            Else

            End If
            Form1.busqu_f_p_mod_albaran_clientee(cod)
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Location picker, shown modally with "0000" preset as the no-selection answer, which is
        ' copied into cod_loc afterwards.
        LOCALES.reclamado_por = Me
        Form1.showgrid2()
        LOCALES.respuesta = "0000"
        LOCALES.ShowDialog()
        cod_loc.Text = LOCALES.respuesta
    End Sub

    Private Sub loc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles loc.SelectedIndexChanged
        Try
            ' A real location name is resolved through Form1, while the placeholder resets cod_loc
            ' to "0000". Exceptions are swallowed.
            If Not Me.loc.Text = "Seleccione Local" Then
                Form1.busqu_loc_pedido_cliente_nombre(loc.Text)
            Else
                cod_loc.Text = "0000"
            End If

        Catch

        End Try
    End Sub

    Private Sub fechalistados1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fechalistados1.Click
        ' Shows the calendar for the order date; the text box itself cannot be typed into.
        MC1.Visible = True

    End Sub

    Private Sub fechalistados1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles fechalistados1.KeyPress
        ' Replacing every key with Chr(0) discards typing, so the date can only arrive from MC1 in
        ' the yyyy-MM-dd form that the UPDATE sends.
        e.KeyChar = Chr(0)
    End Sub

    Private Sub fechalistados1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fechalistados1.TextChanged

    End Sub

    Private Sub fechalistados2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fechalistados2.Click
        ' Shows the calendar for the shipping date.
        MC2.Visible = True

    End Sub

    Private Sub fechalistados2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles fechalistados2.KeyPress
        ' Blocks typing so the shipping date comes only from MC2.
        e.KeyChar = Chr(0)
    End Sub

    Private Sub MC1_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC1.DateChanged
        ' Kept in yyyy-MM-dd because this text goes straight into the fecha parameter of the
        ' UPDATE.
        Me.fechalistados1.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC2_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC2.DateChanged
        Me.fechalistados2.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub
    Private Sub MC2_DateSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC2.DateSelected
        ' Repeats the DateChanged formatting so that re-selecting the current date still writes
        ' the text.
        fechalistados2.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MC2.LostFocus
        ' Hides the calendar as soon as it loses focus, so it acts as a drop-down.
        MC2.Visible = False
    End Sub

    Private Sub MC1_DateSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MC1.DateSelected
        fechalistados1.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MC1.LostFocus
        MC1.Visible = False
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click

        ' The new-line dialog is given this order's number and told it was opened from the modify
        ' screen before being shown modally.
        linea_de_pedido_de_CLIENTES.n_pedido.Text = cod_pedido.Text

        Form1.llenar_ARTICULOS_alta_linea_pedido_prove()
        linea_de_pedido_de_CLIENTES.proviene_de = "Modificar"
        linea_de_pedido_de_CLIENTES.ShowDialog()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' Editing needs a selected line. The chosen id is handed to the line editor, whose Timer1
        ' is enabled before ShowDialog, in the same deferred-load pattern this form uses for its
        ' own Timer1.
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

    Private Sub DataGrid4_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellClick

        ' Header clicks give a negative row index and are ignored. Rows whose first cell is empty
        ' are also skipped, such as the blank new row.
        If e.RowIndex < 0 Then
            Return
        Else
            Dim c As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
            If c.ToString = "" Then Exit Sub

            Dim t As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value

            ' Str prefixes positive numbers with a space, so an id of 5 gives " 5", which the Trim
            ' below turns into "5".
            a_modificar = Str(t)

            a_modificar = a_modificar.Trim

            desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
            desc_a_modificar = desc_a_modificar.Trim

        End If


    End Sub

    ''' <summary>
    ''' Identical to DataGrid4_CellClick, so clicking a cell's content also records the selection.
    ''' </summary>
    Private Sub DataGrid4_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick

        If e.RowIndex < 0 Then
            Return
        Else
            Dim c As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
            If c.ToString = "" Then Exit Sub

            Dim t As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value

            a_modificar = Str(t)

            a_modificar = a_modificar.Trim

            desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
            desc_a_modificar = desc_a_modificar.Trim

        End If

    End Sub

    ''' <summary>
    ''' Same selection logic for double-clicks on cell content.
    ''' </summary>
    Private Sub DataGrid4_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellContentDoubleClick
        If e.RowIndex < 0 Then
            Return
        Else
            Dim c As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
            If c.ToString = "" Then Exit Sub

            Dim t As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value

            a_modificar = Str(t)

            a_modificar = a_modificar.Trim

            desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
            desc_a_modificar = desc_a_modificar.Trim

        End If

    End Sub

    ''' <summary>
    ''' Same selection logic for double-clicks anywhere in the cell.
    ''' </summary>
    Private Sub DataGrid4_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellDoubleClick
        If e.RowIndex < 0 Then
            Return
        Else
            Dim c As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
            If c.ToString = "" Then Exit Sub

            Dim t As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value

            a_modificar = Str(t)

            a_modificar = a_modificar.Trim

            desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
            desc_a_modificar = desc_a_modificar.Trim

        End If


    End Sub


    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

        ' Deleting needs a selected line. The row is removed by its unpadded id, the selection is
        ' cleared, and the grid is refilled for the same order number and series.
        If a_modificar = "" Then
            MsgBox("Seleccione el Linea a Eliminar")
            Exit Sub
        End If

        Dim cod As String = a_modificar
        While Len(cod) < 4
            cod = "0" & cod
        End While


        If MessageBox.Show("¿Esta seguro de que desea eliminar la linea?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
            ' The shared connection is closed first, so the Open below starts from a closed state.
            If Form1.dbCon IsNot Nothing Then
                Form1.dbCon.Close()
            End If
            Form1.dbCon.Open()

            Dim cadena As String = "DELETE FROM LINEAS_PEDIDOS_DE_CLIENTES WHERE id = @id;"
            Dim q As MySqlCommand = New MySqlCommand

            q.CommandText = cadena
            q.Parameters.AddWithValue("@id", a_modificar)
            q.CommandType = System.Data.CommandType.Text
            q.Connection = Form1.dbCon
            q.ExecuteNonQuery()
            MsgBox("Datos Borrados.")
            Form1.dbCon.Close()
            a_modificar = ""
            Form1.llenar_lineas_mod_pedido_de_CLIENTES(cod_pedido.Text, serie.SelectedIndex)
        Else
        End If
    End Sub

    ''' <summary>
    ''' One-shot load. The timer disables itself after loading the order identified by cod_pedido
    ''' and the series index, so the form is refilled only when something re-enables it.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick

        cargar_datos_art(cod_pedido.Text, serie.SelectedIndex)
        Timer1.Enabled = False

    End Sub

    ''' <summary>
    ''' Resets every header field to its default, then reads the order matching numero and serie.
    ''' Each assignment to a code box fires its TextChanged handler, so the names are looked up as a
    ''' side effect. If no row matches, the fields keep these defaults.
    ''' </summary>
    Public Sub cargar_datos_art(numero As String, serie As String)
        If Form1.dbCon2 IsNot Nothing Then
            Form1.dbCon2.Close()
        End If

        Form1.dbCon2.Open()

        a_modificar = ""
        ' "0" and "0000" are the no-selection values that the TextChanged handlers and Button9
        ' test for.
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
        Dim q As MySqlCommand = New MySqlCommand
        q.Connection = Form1.dbCon2
        q.CommandText = "SELECT * FROM `PEDIDOS_DE_CLIENTES` WHERE `numero_pedido`=@numero and serie_pedido = @serie;"
        q.Parameters.AddWithValue("@numero", numero)
        q.Parameters.AddWithValue("@serie", serie)
        q.CommandType = CommandType.Text

        Dim dr As IDataReader = q.ExecuteReader()
        While dr.Read()
            ' Setting the client code fires cod_prove_TextChanged, which enables Panel1 and looks
            ' the client up.
            cod_prove.Text = dr("codigo_cliente")

            COD_DIV.Text = dr("codigo_divisa")

            COD_F_PAGO.Text = dr("codigo_forma_de_pago")

            cod_loc.Text = dr("codigo_local")

            referencia_del_pedido.Text = dr("referencia_pedido")
            observaciones.Text = dr("observaciones")
            expedicion.Text = dr("expedicion")
            condiciones.Text = dr("ccondiciones")
            detalles_envio.Text = dr("detalles_envio")
            portes.Text = dr("portes")
            albaran_valorado.Text = dr("albara_valorado")
            fechalistados1.Text = Format(dr("fecha"), "yyyy-MM-dd")
            ' Both the text box and the calendar are synced, so reopening the calendar shows the
            ' stored date.
            MC1.SetDate(dr("fecha"))
            fechalistados2.Text = Format(dr("fecha_Envio"), "yyyy-MM-dd")
            MC2.SetDate(dr("fecha_Envio"))

        End While
        Form1.dbCon2.Close()
        ' Codes come from the database without padding. A stored currency of 3 is written as "3",
        ' then padded through "03" and "003" to "0003". Only at that last length does
        ' COD_DIV_TextChanged run its lookup with "3".
        While Len(COD_DIV.Text) < 4
            COD_DIV.Text = "0" & COD_DIV.Text
        End While
        While Len(COD_F_PAGO.Text) < 4
            COD_F_PAGO.Text = "0" & COD_F_PAGO.Text
        End While
        While Len(cod_loc.Text) < 4
            cod_loc.Text = "0" & cod_loc.Text
        End While
    End Sub

    Private Sub cod_prove_TextChanged(sender As Object, e As EventArgs) Handles cod_prove.TextChanged
        ' Any client code other than "0" enables Panel1 and asks Form1 to resolve the client. "0"
        ' shows the placeholder and disables the panel.
        If Not cod_prove.Text = "0" Then
            Dim cod As String = cod_prove.Text
            Panel1.Enabled = True

            Form1.busqu_provee_mod_pedido_cliente(cod)
        Else
            prove.Text = "Seleccione Cliente"
            Panel1.Enabled = False
        End If
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ' Hides instead of closing, so this form instance and its fields persist; cargar_datos_art
        ' resets them on the next load.
        Me.Hide()
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click

        ' The save is refused for an order with no lines, no payment method or no client. A
        ' missing currency is defaulted to "0001" instead.
        If DataGrid4.RowCount <= 0 Then
            MsgBox("Introduzca algun articulo al pedido")
            Exit Sub
        End If
        Dim q As MySqlCommand = New MySqlCommand


        If COD_F_PAGO.Text = "0000" Then
            MsgBox("Por favor seleccione Forma de Pago.")
            Exit Sub
        End If


        If COD_DIV.Text = "0000" Then
            COD_DIV.Text = "0001"
        End If

        If cod_prove.Text = "0" Then
            MsgBox("Por favor seleccione Cliente.")
            Exit Sub
        End If

        Dim codip As String
        codip = cod_prove.Text

        Dim cod_div2 As String

        cod_div2 = COD_DIV.Text

        ' The leading zeros are stripped for storage. "0012" becomes "12", and "0000" ends as "0"
        ' rather than an empty string.
        If Mid(cod_div2, 1, 1) = "0" Then
            cod_div2 = Mid(cod_div2, 2, 3)
            If Mid(cod_div2, 1, 1) = "0" Then
                cod_div2 = Mid(cod_div2, 2, 2)
                If Mid(cod_div2, 1, 1) = "0" Then
                    cod_div2 = Mid(cod_div2, 2, 1)
                    If Mid(cod_div2, 1, 1) = "0" Then
                        cod_div2 = "0"
                    End If
                End If
            End If
        Else

        End If

        Dim cod_f_p As String
        cod_f_p = COD_F_PAGO.Text
        ' Same stripping for the payment code; by this point it cannot be "0000", because that
        ' case was rejected above.
        If Mid(cod_f_p, 1, 1) = "0" Then
            cod_f_p = Mid(cod_f_p, 2, 3)
            If Mid(cod_f_p, 1, 1) = "0" Then
                cod_f_p = Mid(cod_f_p, 2, 2)
                If Mid(cod_f_p, 1, 1) = "0" Then
                    cod_f_p = Mid(cod_f_p, 2, 1)
                    If Mid(cod_f_p, 1, 1) = "0" Then
                        cod_f_p = "0"
                    End If
                End If
            End If
        Else

        End If

        Dim cod_loc2 As String
        cod_loc2 = cod_loc.Text
        ' Same stripping for the location code. An unset "0000" is stored as "0".
        If Mid(cod_loc2, 1, 1) = "0" Then
            cod_loc2 = Mid(cod_loc2, 2, 3)
            If Mid(cod_loc2, 1, 1) = "0" Then
                cod_loc2 = Mid(cod_loc2, 2, 2)
                If Mid(cod_loc2, 1, 1) = "0" Then
                    cod_loc2 = Mid(cod_loc2, 2, 1)
                    If Mid(cod_loc2, 1, 1) = "0" Then
                        cod_loc2 = "0"
                    End If
                End If
            End If
        Else

        End If


        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()

        End If

        Form1.dbCon.Open()
        Dim serieact As String
        ' The SelectedIndex is converted to a string. Index 0 is saved as series 1, while the
        ' WHERE clause still matches on the original index. An order loaded under index 0 is
        ' therefore moved to series 1 by this save.
        serieact = serie.SelectedIndex
        If serieact = "0" Then
            serieact = "1"
        End If


        ' The header is overwritten in full, and the albaran, Enviado and factura flags are reset
        ' to 'No'. Importe is taken from total_sin. The row is located by order number and the
        ' series index it was loaded with.
        q.CommandText = "uPDAte PEDIDOS_DE_CLIENTES set serie_pedido = @serieact, codigo_cliente =@codip, cliente = @cliente, codigo_divisa=@cod_div, codigo_forma_de_pago=@cod_f_p, codigo_local =@cod_loc, referencia_pedido = @referencia, expedicion =@expedicion, observaciones = @observaciones, ccondiciones =@condiciones, detalles_envio = @detalles_envio, portes = @portes, albara_valorado = @albaran_valorado, fecha = @fecha, fecha_Envio = @fecha_envio,albaran='No',Enviado='No',factura='No', importe =@importe Where numero_pedido = @numero and serie_pedido =@serie"
        q.Parameters.AddWithValue("@serieact", serieact)
        q.Parameters.AddWithValue("@codip", codip)
        q.Parameters.AddWithValue("@cliente", prove.Text)
        q.Parameters.AddWithValue("@cod_div", cod_div2)
        q.Parameters.AddWithValue("@cod_f_p", cod_f_p)
        q.Parameters.AddWithValue("@cod_loc", cod_loc2)
        q.Parameters.AddWithValue("@referencia", referencia_del_pedido.Text)
        q.Parameters.AddWithValue("@expedicion", expedicion.Text)
        q.Parameters.AddWithValue("@observaciones", observaciones.Text)
        q.Parameters.AddWithValue("@condiciones", condiciones.Text)
        q.Parameters.AddWithValue("@detalles_envio", detalles_envio.Text)
        q.Parameters.AddWithValue("@portes", portes.Text)
        q.Parameters.AddWithValue("@albaran_valorado", albaran_valorado.Text)
        q.Parameters.AddWithValue("@fecha", fechalistados1.Text)
        q.Parameters.AddWithValue("@fecha_envio", fechalistados2.Text)
        q.Parameters.AddWithValue("@importe", Me.total_sin.Text)
        q.Parameters.AddWithValue("@numero", Me.cod_pedido.Text)
        q.Parameters.AddWithValue("@serie", CStr(Me.serie.SelectedIndex))


        q.CommandType = System.Data.CommandType.Text
        q.Connection = Form1.dbCon
        q.ExecuteNonQuery()
        Form1.dbCon.Close()
        MsgBox("Datos Guardados")
        ' After saving, the form hides and Form1's order list is refilled to show the changes.
        Me.Hide()
        Form1.llenar_PEDIDOS_DE_CLIENTES()
    End Sub

    Private Sub cod_pedido_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cod_pedido.KeyPress
        ' Discards every keystroke, so the order number cannot be edited by typing; it identifies
        ' the row to update.
        e.KeyChar = Chr(0)
    End Sub

End Class
