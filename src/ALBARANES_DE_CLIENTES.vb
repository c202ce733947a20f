' Lists customer delivery notes in DataGrid4 and acts on them: creating, editing, deleting,
' marking as shipped and turning them into customer invoices. Clicking a grid row copies its
' series, number, shipped flag and invoiced flag into public fields, and the edit and delete
' actions read those fields, so a row must be clicked before they run. Creating and editing fill a
' dialog form through Form1's loader methods and then show it modally. Database work goes through
' Form1's shared MySQL connections, which each action closes, reopens and closes again around its
' commands. The bulk actions walk every grid row that has a selected cell, then reload the list
' once through Form1.llenar_ALBARANES_DE_CLIENTES.
Imports MySql.Data.MySqlClient

Public Class ALBARANES_DE_CLIENTES
    ''' <summary>
    ''' Public form reference that starts as this instance, so other code can read it or point it at
    ''' another form.
    ''' </summary>
    Public reclamado_por As Form = Me
    Public respuesta_desc As String
    Public respuesta_ref As String
    Public respuesta_precio_sin_iva As String
    Public respuesta_tipo_iva As String
    Public respuesta_id As String
    ''' <summary>
    ''' Selection state: the four grid click handlers fill serie_a_modificar, num_ped_a_modificar,
    ''' enviado_pedido and factura_pedido from the clicked row, and the edit and delete actions read
    ''' them. serie_a_modificar starts as an empty string.
    ''' </summary>
    Public serie_a_modificar As String = ""
    ''' <summary>
    ''' Starts as Nothing. VB's string = treats Nothing as equal to "", so the "select a note first"
    ''' checks also work before any row has been clicked.
    ''' </summary>
    Public num_ped_a_modificar As String
    ''' <summary>
    ''' enviado_pedido and factura_pedido hold the grid's text for shipped and invoiced. Only the
    ''' exact value "Si" blocks editing in Button2_Click; any other text, including an empty cell,
    ''' lets the edit go ahead.
    ''' </summary>
    Public enviado_pedido As String
    Public albaran_pedido As String
    Public factura_pedido As String

    Private Sub PEDIDOS_DE_CLIENTES_Load(sender As Object, e As EventArgs) Handles Me.Load


    End Sub

    ''' <summary>
    ''' Prepares the new-note dialog by running Form1's loaders against it, then opens it modally.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        ' Each Form1 loader fills controls on alta_albaran_de_clientes. That is the form's default
        ' instance, so the values are still there when ShowDialog opens that same instance further
        ' down.
        Call Form1.llenar_CLIENTES_alta_albaran_de_cliente()

        ' Both date-range fields start at today's date, written as yyyy-MM-dd text.
        alta_albaran_de_clientes.fechalistados1.Text = Format(Now.Date, "yyyy-MM-dd")
        alta_albaran_de_clientes.fechalistados2.Text = Format(Now.Date, "yyyy-MM-dd")

        Call Form1.llenar_FORMAS_DE_PAGO_Alta_albaran_cliente()

        ' The new note's number comes from Form1.ult_albaran_cliente. It has to be in cod_pedido
        ' before the lines loader runs, because that loader reads this text.
        alta_albaran_de_clientes.cod_pedido.Text = Form1.ult_albaran_cliente()

        Call Form1.llenar_LOCALES_Alta_albaran_cliente()
        Call Form1.llenar_DIVISAS_alta_albaran_cliente()


        ' The series is passed as the serie combo's SelectedIndex, not its text. Whatever position
        ' the combo holds at this moment decides which series' lines are loaded.
        Call Form1.llenar_lineas_albaran_de_CLIENTES(alta_albaran_de_clientes.cod_pedido.Text, alta_albaran_de_clientes.serie.SelectedIndex)


        ' ShowDialog blocks this handler until the user closes the dialog.
        alta_albaran_de_clientes.ShowDialog()

    End Sub

    ''' <summary>
    ''' Opens the edit dialog for the note last clicked in the grid. Notes flagged as invoiced or
    ''' shipped are refused.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If num_ped_a_modificar = "" Then
            MsgBox("Seleccione Albaran a Modificar")
        Else
            ' The invoiced check runs first, so a note that is both invoiced and shipped shows the
            ' invoice message.
            If factura_pedido = "Si" Then
                MsgBox("El Albaran Nª " & num_ped_a_modificar & " serie " & serie_a_modificar & " tiene una Factura creada, no se puede modificar.")
            Else
                If enviado_pedido = "Si" Then
                    MsgBox("El Albaran Nª " & num_ped_a_modificar & " serie " & serie_a_modificar & "fue enviado, no se puede modificar.")
                Else
                    ' Number and series are set before the loaders run, because the lines loader
                    ' below is given the values of these two controls.
                    modificar_pedido_De_clientes.cod_pedido.Text = num_ped_a_modificar
                    ' Int turns the stored series text back into a number, which then selects the
                    ' combo entry at that position. For example, series "2" selects the third
                    ' item. Text that is not numeric makes Int throw.
                    modificar_pedido_De_clientes.serie.SelectedIndex = Int(serie_a_modificar)
                    Call Form1.llenar_CLIENTES_mod_pedido_de_CLIENTES()
                    modificar_pedido_De_clientes.fechalistados1.Text = Format(Now.Date, "yyyy-MM-dd")
                    modificar_pedido_De_clientes.fechalistados2.Text = Format(Now.Date, "yyyy-MM-dd")
                    Call Form1.llenar_FORMAS_DE_PAGO_mod_pedido_cliente()
                    Call Form1.llenar_LOCALES_mod_pedido_cliente()
                    Call Form1.llenar_DIVISAS_mod_pedido_cliente()

                    ' Loads the note's lines, keyed by the number and series that were just put on
                    ' the dialog.
                    Call Form1.llenar_lineas_mod_pedido_de_CLIENTES(modificar_pedido_De_clientes.cod_pedido.Text, modificar_pedido_De_clientes.serie.SelectedIndex)
                    ' The dialog's Timer1 is enabled before ShowDialog, so it is already running
                    ' when the modal dialog appears.
                    modificar_pedido_De_clientes.Timer1.Enabled = True
                    modificar_pedido_De_clientes.ShowDialog()
                End If
            End If


        End If
    End Sub

    ''' <summary>
    ''' Deletes the clicked note after a Yes/No confirmation. It removes the lines, then the header,
    ''' then reloads the list and clears the selection.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        If num_ped_a_modificar = "" Then
            MsgBox("Seleccione Albarab a Eliminar")
        Else
            Dim cod_ped_eliminado As String
            cod_ped_eliminado = num_ped_a_modificar
            Dim command As MySqlCommand
            Dim respuesta As MessageBoxButtons
            ' Nothing is deleted unless the answer is Yes; No leaves the data and the selection
            ' unchanged.
            respuesta = MessageBox.Show("¿Esta seguro de que desea eliminar el albaran Nº " & num_ped_a_modificar & " de la serie " & serie_a_modificar & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            If respuesta = Windows.Forms.DialogResult.Yes Then

                ' Closing first puts the shared connection into a known closed state, because
                ' calling Open on a connection that is already open throws.
                If Form1.dbCon IsNot Nothing Then
                    Form1.dbCon.Close()
                End If

                Form1.dbCon.Open()

                Try
                Catch myerror As MySqlException
                    MsgBox(myerror.Message.ToString)
                End Try

                ' The lines are matched on codigo_albaran and the header on numero_albaran. Both
                ' statements take the same number and series values from the selection fields.
                Dim sql As String = "DELETE FROM LINEAS_ALBARANES_DE_CLIENTES WHERE codigo_albaran= @numero and serie_albaran = @serie;"
                command = New MySqlCommand
                command.CommandText = sql
                command.Parameters.AddWithValue("@numero", num_ped_a_modificar)
                command.Parameters.AddWithValue("@serie", serie_a_modificar)
                command.CommandType = CommandType.Text
                command.Connection = Form1.dbCon
                command.ExecuteNonQuery()

                ' The header row is removed only after its lines have been deleted on the same
                ' connection.
                sql = "DELETE FROM ALBARANES_DE_CLIENTES WHERE numero_albaran = @numero and serie_albaran=@serie;"
                command = New MySqlCommand
                command.CommandText = sql
                command.Parameters.AddWithValue("@numero", num_ped_a_modificar)
                command.Parameters.AddWithValue("@serie", serie_a_modificar)
                command.CommandType = CommandType.Text
                command.Connection = Form1.dbCon
                command.ExecuteNonQuery()

                MsgBox("Datos Borrados.")
                ' The grid is reloaded so the deleted note disappears from DataGrid4.
                Call Form1.llenar_ALBARANES_DE_CLIENTES()
                ' Only the number is cleared. The empty-number check is what edit and delete test,
                ' so the next edit or delete asks for a new selection, even though the series and
                ' flags still hold the old row's values.
                num_ped_a_modificar = ""
                Form1.dbCon.Close()
            Else

            End If
        End If

    End Sub


    ''' <summary>
    ''' Copies the clicked row into the selection fields. The same copy is repeated for content
    ''' clicks and for both kinds of double click, so the selection is updated however a cell is
    ''' hit.
    ''' </summary>
    Private Sub DataGrid4_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellClick
        ' RowIndex is -1 for the column header row, which holds no note.
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        Dim valor = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        ' A row whose series cell has an empty value is ignored, and the previous selection stays
        ' in place.
        If valor.ToString = "" Then
            Exit Sub
        End If

        Dim v1 = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        ' Str keeps a leading space for the sign of non-negative numbers, and Trim removes it. For
        ' example, a cell holding 3 gives " 3" and then "3".
        serie_a_modificar = Str(v1)
        serie_a_modificar = serie_a_modificar.Trim
        ' Column 2 holds the note number. It is trimmed before being used as a query parameter and
        ' shown in messages.
        num_ped_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(2).Value
        num_ped_a_modificar = num_ped_a_modificar.Trim

        ' Column 6 is the shipped flag and column 7 the invoiced flag. Both are stored exactly as
        ' the grid shows them and are later compared with "Si".
        enviado_pedido = DataGrid4.Rows(e.RowIndex).Cells(6).Value
        factura_pedido = DataGrid4.Rows(e.RowIndex).Cells(7).Value

    End Sub

    ''' <summary>
    ''' Does the same copy as DataGrid4_CellClick, for the content-click event.
    ''' </summary>
    Private Sub DataGrid4_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick

        If e.RowIndex < 0 Then
            Exit Sub
        End If

        ' Uses the same header-row and empty-series guards as the click handler.
        Dim valor = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        If valor.ToString = "" Then
            Exit Sub
        End If
        Dim v1 = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        serie_a_modificar = Str(v1)
        serie_a_modificar = serie_a_modificar.Trim
        num_ped_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(2).Value
        num_ped_a_modificar = num_ped_a_modificar.Trim

        enviado_pedido = DataGrid4.Rows(e.RowIndex).Cells(6).Value
        factura_pedido = DataGrid4.Rows(e.RowIndex).Cells(7).Value
    End Sub

    ''' <summary>
    ''' Does the same copy as DataGrid4_CellClick, for double clicks on cell content.
    ''' </summary>
    Private Sub DataGrid4_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellContentDoubleClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        Dim valor = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        If valor.ToString = "" Then
            Exit Sub
        End If
        Dim v1 = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        serie_a_modificar = Str(v1)
        serie_a_modificar = serie_a_modificar.Trim
        num_ped_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(2).Value
        num_ped_a_modificar = num_ped_a_modificar.Trim

        enviado_pedido = DataGrid4.Rows(e.RowIndex).Cells(6).Value
        factura_pedido = DataGrid4.Rows(e.RowIndex).Cells(7).Value

    End Sub

    ''' <summary>
    ''' Does the same copy as DataGrid4_CellClick, for double clicks anywhere in a cell.
    ''' </summary>
    Private Sub DataGrid4_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellDoubleClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        Dim valor = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        If valor.ToString = "" Then
            Exit Sub
        End If
        Dim v1 = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        serie_a_modificar = Str(v1)
        serie_a_modificar = serie_a_modificar.Trim
        num_ped_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(2).Value
        num_ped_a_modificar = num_ped_a_modificar.Trim

        enviado_pedido = DataGrid4.Rows(e.RowIndex).Cells(6).Value
        factura_pedido = DataGrid4.Rows(e.RowIndex).Cells(7).Value
    End Sub


    ''' <summary>
    ''' Hides rather than closes the form, so this instance and its selection fields are kept for
    ''' the next time it is shown.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Menu "Añadir": prepares and opens the new-delivery-note dialog, as Button1_Click does. The
    ''' note number is put in cod_pedido before the line loader is called, because the loader is
    ''' given that text.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        Call Form1.llenar_CLIENTES_alta_albaran_de_cliente()

        ' Both date-range fields start at today's date, the same as in Button1_Click.
        alta_albaran_de_clientes.fechalistados1.Text = Format(Now.Date, "yyyy-MM-dd")
        alta_albaran_de_clientes.fechalistados2.Text = Format(Now.Date, "yyyy-MM-dd")

        Call Form1.llenar_FORMAS_DE_PAGO_Alta_albaran_cliente()

        alta_albaran_de_clientes.cod_pedido.Text = Form1.ult_albaran_cliente()

        Call Form1.llenar_LOCALES_Alta_albaran_cliente()
        Call Form1.llenar_DIVISAS_alta_albaran_cliente()

        ' The series passed is whatever index the dialog's serie combo holds when this menu item
        ' is used.
        Call Form1.llenar_lineas_albaran_de_CLIENTES(alta_albaran_de_clientes.cod_pedido.Text, alta_albaran_de_clientes.serie.SelectedIndex)
        alta_albaran_de_clientes.ShowDialog()

    End Sub

    ''' <summary>
    ''' Menu version of the edit action. It checks only that a note has been selected; it does not
    ''' apply the invoiced and shipped checks that Button2_Click does before opening the dialog.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click

        If num_ped_a_modificar = "" Then
            MsgBox("Seleccione Pedido a Modificar")
        Else
            modificar_pedido_De_clientes.cod_pedido.Text = num_ped_a_modificar
            ' As in Button2_Click, the series text must be a number and is used as a position in
            ' the dialog's serie combo.
            modificar_pedido_De_clientes.serie.SelectedIndex = Int(serie_a_modificar)
            Call Form1.llenar_CLIENTES_mod_pedido_de_CLIENTES()
            modificar_pedido_De_clientes.fechalistados1.Text = Format(Now.Date, "yyyy-MM-dd")
            modificar_pedido_De_clientes.fechalistados2.Text = Format(Now.Date, "yyyy-MM-dd")
            Call Form1.llenar_FORMAS_DE_PAGO_mod_pedido_cliente()
            Call Form1.llenar_LOCALES_mod_pedido_cliente()
            Call Form1.llenar_DIVISAS_mod_pedido_cliente()

            Call Form1.llenar_lineas_mod_pedido_de_CLIENTES(modificar_pedido_De_clientes.cod_pedido.Text, modificar_pedido_De_clientes.serie.SelectedIndex)
            ' Timer1 is enabled before the modal dialog opens, the same as in Button2_Click.
            modificar_pedido_De_clientes.Timer1.Enabled = True
            modificar_pedido_De_clientes.ShowDialog()
        End If

    End Sub

    ''' <summary>
    ''' Menu version of Button3_Click's delete, with the same confirmation, the same two statements
    ''' in the same order, and the same reset.
    ''' </summary>
    Private Sub EliminarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EliminarToolStripMenuItem.Click
        If num_ped_a_modificar = "" Then
            MsgBox("Seleccione Albarab a Eliminar")
        Else
            Dim cod_ped_eliminado As String
            cod_ped_eliminado = num_ped_a_modificar
            Dim command As MySqlCommand
            Dim respuesta As MessageBoxButtons
            respuesta = MessageBox.Show("¿Esta seguro de que desea eliminar el albaran Nº " & num_ped_a_modificar & " de la serie " & serie_a_modificar & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
            If respuesta = Windows.Forms.DialogResult.Yes Then

                ' Closes the shared connection before opening it, because opening a connection
                ' that is already open throws.
                If Form1.dbCon IsNot Nothing Then
                    Form1.dbCon.Close()
                End If

                Form1.dbCon.Open()

                Try
                Catch myerror As MySqlException
                    MsgBox(myerror.Message.ToString)
                End Try

                ' Deletes the lines first, matched on codigo_albaran, then the header, matched on
                ' numero_albaran.
                Dim sql As String = "DELETE FROM LINEAS_ALBARANES_DE_CLIENTES WHERE codigo_albaran= @numero and serie_albaran = @serie;"
                command = New MySqlCommand
                command.CommandText = sql
                command.Parameters.AddWithValue("@numero", num_ped_a_modificar)
                command.Parameters.AddWithValue("@serie", serie_a_modificar)
                command.CommandType = CommandType.Text
                command.Connection = Form1.dbCon
                command.ExecuteNonQuery()

                sql = "DELETE FROM ALBARANES_DE_CLIENTES WHERE numero_albaran = @numero and serie_albaran=@serie;"
                command = New MySqlCommand
                command.CommandText = sql
                command.Parameters.AddWithValue("@numero", num_ped_a_modificar)
                command.Parameters.AddWithValue("@serie", serie_a_modificar)
                command.CommandType = CommandType.Text
                command.Connection = Form1.dbCon
                command.ExecuteNonQuery()

                MsgBox("Datos Borrados.")
                Call Form1.llenar_ALBARANES_DE_CLIENTES()
                ' Clearing the number makes the next edit or delete ask for a new selection.
                num_ped_a_modificar = ""
                Form1.dbCon.Close()
            Else

            End If
        End If
    End Sub

    ''' <summary>
    ''' Turns the selected delivery notes into customer invoices; despite its name, this handler is
    ''' wired to Button11.Click. For each selected row not yet invoiced, it reads the note header,
    ''' inserts an invoice header under a new invoice number, copies every note line into the
    ''' invoice lines under that number, and sets the note's Factura flag to 'Si'. The list is
    ''' reloaded once, after all rows have been handled.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button11.Click
        ' This command is created once and reused for every row, both for reading the lines and
        ' for the final UPDATE.
        Dim command As New MySqlCommand
        Dim respuesta As MessageBoxButtons
        respuesta = MessageBox.Show("¿Esta seguro de que desea pasar a Factura los Albaranes seleccionados ?", "D-TPV - Tratamiento de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
        If respuesta = Windows.Forms.DialogResult.Yes Then
            ' Rows run from 0 to RowCount - 1. A row is picked when any of its cells in columns 0
            ' to 8 is selected. For example, selecting one cell in column 4 of rows 2 and 5
            ' converts exactly those two notes.
            For v = 0 To DataGrid4.RowCount - 1
                If DataGrid4(1, v).Selected = True Or DataGrid4(0, v).Selected = True Or DataGrid4(2, v).Selected = True Or DataGrid4(3, v).Selected = True Or DataGrid4(4, v).Selected = True Or DataGrid4(5, v).Selected = True Or DataGrid4(6, v).Selected = True Or DataGrid4(7, v).Selected = True Or DataGrid4(8, v).Selected = True Then
                    ' In this loop, column 2 supplies the number, column 1 the series and column 7
                    ' the invoiced flag.
                    Dim sel_num_pres As String = DataGrid4(2, v).Value
                    Dim sel_serie As String = DataGrid4(1, v).Value

                    ' Only the exact text "Si" in column 7 counts as already invoiced; such rows
                    ' are reported and skipped.
                    If DataGrid4(7, v).Value = "Si" Then
                        MsgBox("El Albaran Nª " & sel_num_pres & " serie " & sel_serie & " ya tiene una Factura creado.")
                    Else
                        ' dbCon2 is reserved for reading the note header and stays open while the
                        ' reader below is being used.
                        If Form1.dbCon2 IsNot Nothing Then
                            Form1.dbCon2.Close()
                        End If
                        Form1.dbCon2.Open()
                        Dim Command2 = New MySqlCommand
                        Command2.Connection = Form1.dbCon2
                        Command2.CommandText = "SELECT * FROM `ALBARANES_DE_CLIENTES` WHERE (`numero_albaran`=@numero) and (serie_albaran = @serie);"
                        Command2.Parameters.AddWithValue("@numero", sel_num_pres)
                        Command2.Parameters.AddWithValue("@serie", sel_serie)
                        Command2.CommandType = CommandType.Text
                        Dim Reader2 As IDataReader
                        ' Reader2 stays open on dbCon2 for the whole loop. A MySQL connection
                        ' allows only one open reader at a time, so the invoice insert, the lines
                        ' query and the line inserts each use a different shared connection
                        ' (dbCon3, dbCon and dbCon4).
                        Reader2 = Command2.ExecuteReader
                        While Reader2.Read
                            Dim command3 As MySqlCommand
                            command3 = New MySqlCommand
                            If Form1.dbCon3 IsNot Nothing Then
                                Form1.dbCon3.Close()
                            End If
                            Form1.dbCon3.Open()
                            Dim serie As String
                            Dim ult_fact As String
                            Dim fecha As String
                            Dim fechaEnv As String
                            serie = sel_serie
                            ' A new invoice number is fetched for each header row and reused for
                            ' that invoice's lines; this shared number is how the invoice lines
                            ' are linked to their header.
                            ult_fact = Form1.ult_factura_cliente()
                            ' Both dates are copied into the invoice as yyyy-MM-dd text.
                            fecha = Format(Reader2("fecha"), "yyyy-MM-dd")
                            fechaEnv = Format(Reader2("fecha_envio"), "yyyy-MM-dd")


                            command3.CommandText = "INSERT INTO FACTURAS_DE_CLIENTES " &
                                   "(pedido,albaran,numero_factura,serie_factura,codigo_cliente,cliente,codigo_divisa,codigo_forma_de_pago,codigo_local,referencia_pedido,expedicion,observaciones,Ccondiciones,detalles_envio,portes,Fecha,fecha_Envio,Enviado,Importe) values(" &
                                   "@pedido,@albaran,@numero_factura,@serie_factura,@codigo_cliente,@cliente,@codigo_divisa,@codigo_forma_de_pago,@codigo_local,@referencia_pedido,@expedicion,@observaciones,@ccondiciones,@detalles_envio,@portes,@fecha,@fecha_envio,@enviado,@importe)"
                            ' pedido and albaran both get the note number. The invoice series is
                            ' the note's own serie_albaran.
                            command3.Parameters.AddWithValue("@pedido", sel_num_pres)
                            command3.Parameters.AddWithValue("@albaran", sel_num_pres)
                            command3.Parameters.AddWithValue("@numero_factura", ult_fact)
                            command3.Parameters.AddWithValue("@serie_factura", "" & Reader2("serie_albaran"))
                            ' Concatenating with "" turns each column value into a string, and a
                            ' database NULL becomes an empty string.
                            command3.Parameters.AddWithValue("@codigo_cliente", "" & Reader2("codigo_cliente"))
                            command3.Parameters.AddWithValue("@cliente", "" & Reader2("cliente"))
                            command3.Parameters.AddWithValue("@codigo_divisa", "" & Reader2("codigo_divisa"))
                            command3.Parameters.AddWithValue("@codigo_forma_de_pago", "" & Reader2("codigo_forma_de_pago"))
                            command3.Parameters.AddWithValue("@codigo_local", "" & Reader2("codigo_local"))
                            command3.Parameters.AddWithValue("@referencia_pedido", "" & Reader2("referencia_pedido"))
                            command3.Parameters.AddWithValue("@expedicion", "" & Reader2("expedicion"))
                            command3.Parameters.AddWithValue("@observaciones", "" & Reader2("observaciones"))
                            command3.Parameters.AddWithValue("@ccondiciones", "" & Reader2("ccondiciones"))
                            command3.Parameters.AddWithValue("@detalles_envio", "" & Reader2("detalles_envio"))
                            command3.Parameters.AddWithValue("@portes", "" & Reader2("portes"))
                            command3.Parameters.AddWithValue("@fecha", fecha)
                            command3.Parameters.AddWithValue("@fecha_envio", fechaEnv)
                            command3.Parameters.AddWithValue("@enviado", "" & Reader2("enviado"))
                            command3.Parameters.AddWithValue("@importe", "" & Reader2("importe"))


                            command3.CommandType = CommandType.Text
                            command3.Connection = Form1.dbCon3
                            command3.ExecuteNonQuery()
                            ' dbCon3 is closed right after its single insert, so it is in a closed
                            ' state the next time it is needed.
                            Form1.dbCon3.Close()

                            If Form1.dbCon IsNot Nothing Then
                                Form1.dbCon.Close()
                            End If
                            Form1.dbCon.Open()

                            ' Parameters.Clear is needed because this command is reused. Adding
                            ' @numero again without clearing would leave two parameters with that
                            ' name on the command.
                            command.Connection = Form1.dbCon
                            command.Parameters.Clear()
                            command.CommandText = "SELECT * FROM `LINEAS_ALBARANES_DE_CLIENTES` WHERE (codigo_albaran =@numero) and (serie_albaran =@serie);"
                            command.Parameters.AddWithValue("@numero", sel_num_pres)
                            command.Parameters.AddWithValue("@serie", sel_serie)
                            command.CommandType = CommandType.Text
                            Dim reader As IDataReader
                            reader = command.ExecuteReader
                            ' Each note line produces one invoice line. dbCon4 is closed and
                            ' reopened for every line because the lines reader is holding dbCon.
                            While reader.Read


                                Dim command4 As MySqlCommand
                                If Form1.dbCon4 IsNot Nothing Then
                                    Form1.dbCon4.Close()
                                End If

                                Form1.dbCon4.Open()
                                command4 = New MySqlCommand

                                ' albaran is written as the literal '0' here. pedido and serie
                                ' carry the note's number and series, and codigo_factura the
                                ' invoice number fetched above.
                                command4.CommandText = "INSERT INTO LINEAS_FACTURAS_DE_CLIENTES " &
                         "(pedido,serie,albaran,codigo_factura,codigo_Articulo, referencia,descripcion_articulo,tipo_iva,cantidad,precio_compra_unidad,descuento_linea,total_linea,Articulo_Enviado,comentarios_Articulo) values(" &
                                "@pedido,@serie,'0',@codigo_factura,@codigo_articulo,@referencia,@descripcion_articulo,@tipo_iva,@cantidad,@precio_compra_unidad,@descuento_linea,@total_linea,@articulo_enviado,@comentarios_articulo)"
                                command4.Parameters.AddWithValue("@pedido", sel_num_pres)
                                command4.Parameters.AddWithValue("@serie", sel_serie)
                                command4.Parameters.AddWithValue("@codigo_factura", ult_fact)
                                command4.Parameters.AddWithValue("@codigo_articulo", "" & reader("codigo_articulo"))
                                command4.Parameters.AddWithValue("@referencia", "" & reader("referencia"))
                                command4.Parameters.AddWithValue("@descripcion_articulo", "" & reader("descripcion_articulo"))
                                command4.Parameters.AddWithValue("@tipo_iva", "" & reader("tipo_iva"))
                                command4.Parameters.AddWithValue("@cantidad", "" & reader("cantidad"))
                                command4.Parameters.AddWithValue("@precio_compra_unidad", "" & reader("precio_compra_unidad"))
                                command4.Parameters.AddWithValue("@descuento_linea", "" & reader("descuento_linea"))
                                command4.Parameters.AddWithValue("@total_linea", "" & reader("total_linea"))
                                command4.Parameters.AddWithValue("@articulo_enviado", "" & reader("articulo_enviado"))
                                command4.Parameters.AddWithValue("@comentarios_articulo", "" & reader("comentarios_articulo"))

                                command4.CommandType = CommandType.Text
                                command4.Connection = Form1.dbCon4
                                command4.ExecuteNonQuery()
                                Form1.dbCon4.Close()
                            End While
                            ' The lines reader must be closed before dbCon can run the UPDATE
                            ' below.
                            reader.Close()
                            reader = Nothing

                            ' dbCon is closed and reopened before the flag update, so the UPDATE
                            ' runs on a freshly opened connection.
                            Form1.dbCon.Close()

                            If Form1.dbCon IsNot Nothing Then
                                Form1.dbCon.Close()
                            End If
                            Form1.dbCon.Open()

                            command.Parameters.Clear()
                            ' The note is flagged Factura='Si' only after its header and all its
                            ' lines have been copied. Once the list is reloaded, the column-7
                            ' check then skips this note on later runs.
                            command.CommandText = "uPDAte ALBARANES_DE_CLIENTES set Factura ='Si' Where (numero_albaran = @numero) and (serie_albaran =@serie)"
                            command.Parameters.AddWithValue("@numero", sel_num_pres)
                            command.Parameters.AddWithValue("@serie", sel_serie)
                            command.CommandType = CommandType.Text
                            command.Connection = Form1.dbCon
                            command.ExecuteNonQuery()
                            Form1.dbCon.Close()

                        End While
                        ' Reader2 is closed before dbCon2 is closed, ending this note's header
                        ' query.
                        Reader2.Close()
                        Reader2 = Nothing

                        Form1.dbCon2.Close()
                    End If
                End If

            Next v
            ' The grid is reloaded once, after every selected row has been handled, so the flags
            ' shown reflect the updates.
            Call Form1.llenar_ALBARANES_DE_CLIENTES()
            MsgBox("Albaranes Actualizados.")
        Else

        End If
    End Sub

    ''' <summary>
    ''' Marks the selected delivery notes and all their lines as shipped, then reloads the list.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' comm is reused for both updates of every selected row, and each update clears its
        ' parameters first.
        Dim comm As MySqlCommand
        comm = New MySqlCommand
        Dim fe As String
        ' The shipping date is today's date as yyyy-MM-dd text. It is taken once, so every row in
        ' this run gets the same date.
        fe = Format(Now.Date, "yyyy-MM-dd")

        Dim command As MySqlCommand
        Dim respuesta As MessageBoxButtons
        respuesta = MessageBox.Show("¿Esta seguro de que desea marcar como enviados los pedidos seleccionados ?", "D-TPV - Tratamiento de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
        If respuesta = Windows.Forms.DialogResult.Yes Then
            For v = 0 To DataGrid4.RowCount - 1
                ' Uses the same row rule as the invoice conversion: any selected cell in columns 0
                ' to 8 picks the row.
                If DataGrid4(1, v).Selected = True Or DataGrid4(0, v).Selected = True Or DataGrid4(2, v).Selected = True Or DataGrid4(3, v).Selected = True Or DataGrid4(4, v).Selected = True Or DataGrid4(5, v).Selected = True Or DataGrid4(6, v).Selected = True Or DataGrid4(7, v).Selected = True Or DataGrid4(8, v).Selected = True Then
                    ' dbCon is opened for every selected row before the shipped check, including
                    ' rows that turn out to be already shipped.
                    If Form1.dbCon IsNot Nothing Then
                        Form1.dbCon.Close()
                    End If

                    Form1.dbCon.Open()

                    Dim sel_num_pres As String = DataGrid4(2, v).Value
                    Dim sel_serie As String = DataGrid4(1, v).Value
                    ' In this loop, column 6 is the shipped flag. Rows already at "Si" are
                    ' reported and left unchanged.
                    If DataGrid4(6, v).Value = "Si" Then

                        MsgBox("El Pedido Nª " & sel_num_pres & " serie " & sel_serie & " ya figuraba como enviado.")
                    Else

                        comm.Parameters.Clear()
                        ' The header gets the shipping date and Enviado='Si'. The lines below get
                        ' only Articulo_Enviado='Si' and are matched by codigo_albaran.
                        comm.CommandText = "uPDAte ALBARANES_DE_CLIENTES set fecha_Envio=@fecha, Enviado ='Si' where (serie_albaran = @serie) and (numero_albaran = @numero)"
                        comm.Parameters.AddWithValue("@fecha", fe)
                        comm.Parameters.AddWithValue("@serie", sel_serie)
                        comm.Parameters.AddWithValue("@numero", sel_num_pres)
                        comm.CommandType = CommandType.Text
                        comm.Connection = Form1.dbCon
                        comm.ExecuteNonQuery()

                        ' The connection is closed and reopened between the two updates, so each
                        ' one runs on a freshly opened connection.
                        Form1.dbCon.Close()

                        If Form1.dbCon IsNot Nothing Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()

                        comm.Parameters.Clear()
                        ' Every line of the note is flagged, whatever its previous
                        ' Articulo_Enviado value was.
                        comm.CommandText = "uPDAte LINEAS_ALBARANES_DE_CLIENTES set Articulo_Enviado ='Si' Where (codigo_albaran = @numero) and (serie_albaran =@serie)"
                        comm.Parameters.AddWithValue("@numero", sel_num_pres)
                        comm.Parameters.AddWithValue("@serie", sel_serie)
                        comm.CommandType = CommandType.Text
                        comm.Connection = Form1.dbCon
                        comm.ExecuteNonQuery()
                        Form1.dbCon.Close()

                    End If
                End If
            Next v
            ' The grid is reloaded once, after all selected rows have been updated.
            Call Form1.llenar_ALBARANES_DE_CLIENTES()
            MsgBox("Pedidos Actualizados.")
        Else

        End If
    End Sub

    ''' <summary>
    ''' Menu version of the invoice conversion in Button10_Click, with the same confirmation, row
    ''' rule, connections and order of steps.
    ''' </summary>
    Private Sub PasarAFacturaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PasarAFacturaToolStripMenuItem.Click
        Dim command As New MySqlCommand
        Dim respuesta As MessageBoxButtons
        respuesta = MessageBox.Show("¿Esta seguro de que desea pasar a Factura los Albaranes seleccionados ?", "D-TPV - Tratamiento de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning)
        If respuesta = Windows.Forms.DialogResult.Yes Then
            ' A row is picked when any of its cells in columns 0 to 8 is selected.
            For v = 0 To DataGrid4.RowCount - 1
                If DataGrid4(1, v).Selected = True Or DataGrid4(0, v).Selected = True Or DataGrid4(2, v).Selected = True Or DataGrid4(3, v).Selected = True Or DataGrid4(4, v).Selected = True Or DataGrid4(5, v).Selected = True Or DataGrid4(6, v).Selected = True Or DataGrid4(7, v).Selected = True Or DataGrid4(8, v).Selected = True Then
                    Dim sel_num_pres As String = DataGrid4(2, v).Value
                    Dim sel_serie As String = DataGrid4(1, v).Value

                    ' Rows showing "Si" in column 7 are reported and left alone.
                    If DataGrid4(7, v).Value = "Si" Then
                        MsgBox("El Albaran Nª " & sel_num_pres & " serie " & sel_serie & " ya tiene una Factura creado.")
                    Else
                        If Form1.dbCon2 IsNot Nothing Then
                            Form1.dbCon2.Close()
                        End If
                        Form1.dbCon2.Open()
                        Dim Command2 = New MySqlCommand
                        Command2.Connection = Form1.dbCon2
                        Command2.CommandText = "SELECT * FROM `ALBARANES_DE_CLIENTES` WHERE (`numero_albaran`=@numero) and (serie_albaran = @serie);"
                        Command2.Parameters.AddWithValue("@numero", sel_num_pres)
                        Command2.Parameters.AddWithValue("@serie", sel_serie)
                        Command2.CommandType = CommandType.Text
                        Dim Reader2 As IDataReader
                        Reader2 = Command2.ExecuteReader
                        ' Each header row read on dbCon2 produces one invoice, while the other
                        ' work runs on dbCon3, dbCon and dbCon4.
                        While Reader2.Read
                            Dim command3 As MySqlCommand
                            command3 = New MySqlCommand
                            If Form1.dbCon3 IsNot Nothing Then
                                Form1.dbCon3.Close()
                            End If

                            Form1.dbCon3.Open()

                            Dim serie As String
                            Dim ult_fact As String
                            Dim fecha As String
                            Dim fechaEnv As String
                            serie = sel_serie
                            ' One new invoice number per note, shared by the invoice header and
                            ' all of its lines.
                            ult_fact = Form1.ult_factura_cliente()
                            fecha = Format(Reader2("fecha"), "yyyy-MM-dd")
                            fechaEnv = Format(Reader2("fecha_envio"), "yyyy-MM-dd")


                            command3.CommandText = "INSERT INTO FACTURAS_DE_CLIENTES " &
                                   "(pedido,albaran,numero_factura,serie_factura,codigo_cliente,cliente,codigo_divisa,codigo_forma_de_pago,codigo_local,referencia_pedido,expedicion,observaciones,Ccondiciones,detalles_envio,portes,Fecha,fecha_Envio,Enviado,Importe) values(" &
                                   "@pedido,@albaran,@numero_factura,@serie_factura,@codigo_cliente,@cliente,@codigo_divisa,@codigo_forma_de_pago,@codigo_local,@referencia_pedido,@expedicion,@observaciones,@ccondiciones,@detalles_envio,@portes,@fecha,@fecha_envio,@enviado,@importe)"
                            ' pedido and albaran both take the note number. Columns that are NULL
                            ' in the note arrive as empty strings.
                            command3.Parameters.AddWithValue("@pedido", sel_num_pres)
                            command3.Parameters.AddWithValue("@albaran", sel_num_pres)
                            command3.Parameters.AddWithValue("@numero_factura", ult_fact)
                            command3.Parameters.AddWithValue("@serie_factura", "" & Reader2("serie_albaran"))
                            command3.Parameters.AddWithValue("@codigo_cliente", "" & Reader2("codigo_cliente"))
                            command3.Parameters.AddWithValue("@cliente", "" & Reader2("cliente"))
                            command3.Parameters.AddWithValue("@codigo_divisa", "" & Reader2("codigo_divisa"))
                            command3.Parameters.AddWithValue("@codigo_forma_de_pago", "" & Reader2("codigo_forma_de_pago"))
                            command3.Parameters.AddWithValue("@codigo_local", "" & Reader2("codigo_local"))
                            command3.Parameters.AddWithValue("@referencia_pedido", "" & Reader2("referencia_pedido"))
                            command3.Parameters.AddWithValue("@expedicion", "" & Reader2("expedicion"))
                            command3.Parameters.AddWithValue("@observaciones", "" & Reader2("observaciones"))
                            command3.Parameters.AddWithValue("@ccondiciones", "" & Reader2("ccondiciones"))
                            command3.Parameters.AddWithValue("@detalles_envio", "" & Reader2("detalles_envio"))
                            command3.Parameters.AddWithValue("@portes", "" & Reader2("portes"))
                            command3.Parameters.AddWithValue("@fecha", fecha)
                            command3.Parameters.AddWithValue("@fecha_envio", fechaEnv)
                            command3.Parameters.AddWithValue("@enviado", "" & Reader2("enviado"))
                            command3.Parameters.AddWithValue("@importe", "" & Reader2("importe"))


                            command3.CommandType = CommandType.Text
                            command3.Connection = Form1.dbCon3
                            command3.ExecuteNonQuery()
                            Form1.dbCon3.Close()

                            If Form1.dbCon IsNot Nothing Then
                                Form1.dbCon.Close()
                            End If
                            Form1.dbCon.Open()

                            ' The reused command needs Parameters.Clear, or the @numero and @serie
                            ' parameters would be added a second time.
                            command.Connection = Form1.dbCon
                            command.Parameters.Clear()
                            command.CommandText = "SELECT * FROM `LINEAS_ALBARANES_DE_CLIENTES` WHERE (codigo_albaran =@numero) and (serie_albaran =@serie);"
                            command.Parameters.AddWithValue("@numero", sel_num_pres)
                            command.Parameters.AddWithValue("@serie", sel_serie)
                            command.CommandType = CommandType.Text
                            Dim reader As IDataReader
                            reader = command.ExecuteReader
                            While reader.Read


                                Dim command4 As MySqlCommand
                                If Form1.dbCon4 IsNot Nothing Then
                                    Form1.dbCon4.Close()
                                End If
                                Form1.dbCon4.Open()
                                command4 = New MySqlCommand

                                ' As in Button10_Click, albaran is the literal '0' and
                                ' codigo_factura links each line to the new invoice.
                                command4.CommandText = "INSERT INTO LINEAS_FACTURAS_DE_CLIENTES " &
                         "(pedido,serie,albaran,codigo_factura,codigo_Articulo, referencia,descripcion_articulo,tipo_iva,cantidad,precio_compra_unidad,descuento_linea,total_linea,Articulo_Enviado,comentarios_Articulo) values(" &
                                "@pedido,@serie,'0',@codigo_factura,@codigo_articulo,@referencia,@descripcion_articulo,@tipo_iva,@cantidad,@precio_compra_unidad,@descuento_linea,@total_linea,@articulo_enviado,@comentarios_articulo)"
                                command4.Parameters.AddWithValue("@pedido", sel_num_pres)
                                command4.Parameters.AddWithValue("@serie", sel_serie)
                                command4.Parameters.AddWithValue("@codigo_factura", ult_fact)
                                command4.Parameters.AddWithValue("@codigo_articulo", "" & reader("codigo_articulo"))
                                command4.Parameters.AddWithValue("@referencia", "" & reader("referencia"))
                                command4.Parameters.AddWithValue("@descripcion_articulo", "" & reader("descripcion_articulo"))
                                command4.Parameters.AddWithValue("@tipo_iva", "" & reader("tipo_iva"))
                                command4.Parameters.AddWithValue("@cantidad", "" & reader("cantidad"))
                                command4.Parameters.AddWithValue("@precio_compra_unidad", "" & reader("precio_compra_unidad"))
                                command4.Parameters.AddWithValue("@descuento_linea", "" & reader("descuento_linea"))
                                command4.Parameters.AddWithValue("@total_linea", "" & reader("total_linea"))
                                command4.Parameters.AddWithValue("@articulo_enviado", "" & reader("articulo_enviado"))
                                command4.Parameters.AddWithValue("@comentarios_articulo", "" & reader("comentarios_articulo"))

                                command4.CommandType = CommandType.Text
                                command4.Connection = Form1.dbCon4
                                command4.ExecuteNonQuery()
                                Form1.dbCon4.Close()
                            End While
                            ' The lines reader is closed before dbCon is reused for the flag
                            ' update.
                            reader.Close()
                            reader = Nothing

                            Form1.dbCon.Close()

                            If Form1.dbCon IsNot Nothing Then
                                Form1.dbCon.Close()
                            End If
                            Form1.dbCon.Open()

                            command.Parameters.Clear()
                            ' Setting Factura='Si' last means a note is marked invoiced only after
                            ' its header and lines have been copied.
                            command.CommandText = "uPDAte ALBARANES_DE_CLIENTES set Factura ='Si' Where (numero_albaran = @numero) and (serie_albaran =@serie)"
                            command.Parameters.AddWithValue("@numero", sel_num_pres)
                            command.Parameters.AddWithValue("@serie", sel_serie)
                            command.CommandType = CommandType.Text
                            command.Connection = Form1.dbCon
                            command.ExecuteNonQuery()
                            Form1.dbCon.Close()

                        End While
                        Reader2.Close()
                        Reader2 = Nothing

                        Form1.dbCon2.Close()
                    End If
                End If

            Next v
            ' A single reload at the end refreshes the flags for every converted note.
            Call Form1.llenar_ALBARANES_DE_CLIENTES()
            MsgBox("Albaranes Actualizados.")
        Else

        End If
    End Sub
End Class
