' Manages the customer order list shown in DataGrid4. Clicking a row copies its serie, order
' number and Enviado, Albaran and Factura flags into public fields, which the modify and delete
' actions then read. Create and modify open other forms after Form1 helpers fill their lists and
' line grids; delete removes an order's lines and then its header. Batch actions walk every grid
' row that has a selected cell: they either mark orders as sent, or copy each order header and its
' lines into the ALBARANES or FACTURAS tables, set the order's flag to 'Si' and refresh the grid.
' All database work uses Form1's shared connections dbCon to dbCon4, each closed and reopened
' around its commands.
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb

''' <summary>
''' Buttons and menu items come in pairs that run the same steps: Button1 and ToolStripMenuItem1
''' create, Button2 and ToolStripMenuItem2 modify, Button3 and EliminarToolStripMenuItem delete,
''' Button10 and PasarAAlbaranToolStripMenuItem1 convert to albaran, and Button11 and
''' PasarAFacturaToolStripMenuItem convert to factura. A change made in one handler of a pair does
''' not reach the other unless it is made in both.
''' </summary>
Public Class PEDIDOS_DE_CLIENTES

  Public reclamado_por As Form = Me
  Public respuesta_desc As String
  Public respuesta_ref As String
  Public respuesta_precio_sin_iva As String
  Public respuesta_tipo_iva As String
  Public respuesta_id As String
  Public serie_a_modificar As String = ""
  ''' <summary>
  ''' Order number of the recorded row. It starts as Nothing, and Visual Basic treats Nothing as
  ''' equal to "" in string comparison, so modify and delete both see "no selection" until a row is
  ''' clicked. After a successful delete it is reset to "".
  ''' </summary>
  Public num_ped_a_modificar As String
  ''' <summary>
  ''' Value of grid column 5 for the recorded row. Modify refuses to open the order when this equals
  ''' "Si"; Button5 reads the same column to skip orders already marked as sent.
  ''' </summary>
  Public enviado_pedido As String
  ''' <summary>
  ''' Value of grid column 6 for the recorded row. Modify refuses when it is "Si", and the albaran
  ''' conversions read the same column directly from the grid to skip orders already converted.
  ''' </summary>
  Public albaran_pedido As String
  ''' <summary>
  ''' Value of grid column 7 for the recorded row. Modify checks it first, so an order whose Factura
  ''' and Albaran flags are both "Si" reports the Factura message.
  ''' </summary>
  Public factura_pedido As String

  Private Sub PEDIDOS_DE_CLIENTES_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


  End Sub

  ''' <summary>
  ''' Prepares the creation dialog. Form1 fills the dialog's client, payment method, local and
  ''' currency lists, and both date boxes get today's date in year-month-day form. Then cod_pedido
  ''' takes Form1.ult_pedido_cliente, the line grid is loaded for that number and the dialog's
  ''' current serie index, and the dialog is shown modally.
  ''' </summary>
  Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
    Form1.llenar_CLIENTES_alta_pedido_de_cliente()
    alta_pedido_De_clientes.fechalistados1.Text = Format(Now.Date, "yyyy-MM-dd")
    alta_pedido_De_clientes.fechalistados2.Text = Format(Now.Date, "yyyy-MM-dd")
    Form1.llenar_FORMAS_DE_PAGO_Alta_pedido_cliente()
    ' The order number must be written before the line grid is filled, because
    ' llenar_lineas_pedido_de_CLIENTES receives cod_pedido.Text as its first argument.
    alta_pedido_De_clientes.cod_pedido.Text = Form1.ultpedido_cliente
    Form1.llenar_LOCALES_Alta_pedido_cliente()
    Form1.llenar_DIVISAS_alta_pedido_cliente()
    Form1.llenar_lineas_pedido_de_CLIENTES(alta_pedido_De_clientes.cod_pedido.Text, alta_pedido_De_clientes.serie.SelectedIndex)
    ' ShowDialog blocks this handler until the creation dialog closes, so nothing here runs while
    ' the user is still entering the order.
    alta_pedido_De_clientes.ShowDialog()

  End Sub

  ''' <summary>
  ''' Opens the modify dialog for the row recorded by a DataGrid4 click handler. Any of the three
  ''' flags equal to "Si" blocks the edit with a message. The checks run in this order: Factura,
  ''' then Albaran, then Enviado.
  ''' </summary>
  Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
    ' The MsgBox and Exit Sub share the If on one line, so the handler stops as soon as a check
    ' fails and the dialog is never prepared.
    If num_ped_a_modificar = "" Then MsgBox("Seleccione Pedido a Modificar") : Exit Sub
    If factura_pedido = "Si" Then MsgBox("El Pedido Nª " & num_ped_a_modificar & " serie " & serie_a_modificar & " tiene una Factura creada, no se puede modificar.") : Exit Sub
    If albaran_pedido = "Si" Then MsgBox("El Pedido Nª " & num_ped_a_modificar & " serie " & serie_a_modificar & "tiene un Albaran creado, no se puede modificar.") : Exit Sub
    If enviado_pedido = "Si" Then MsgBox("El Pedido Nª " & num_ped_a_modificar & " serie " & serie_a_modificar & "fue enviado, no se puede modificar.") : Exit Sub
    ' The order number and serie are written into the dialog before any Form1 fill call, because
    ' the line fill at the end reads both back from the dialog's controls.
    modificar_pedido_De_clientes.cod_pedido.Text = num_ped_a_modificar
    ' Int converts the stored serie text to a number used as the combo index. For example, "2"
    ' selects item 2, the third entry. Text that is not numeric cannot be converted here.
    modificar_pedido_De_clientes.serie.SelectedIndex = Int(serie_a_modificar)
    Form1.llenar_CLIENTES_mod_pedido_de_CLIENTES()
    modificar_pedido_De_clientes.fechalistados1.Text = Format(Now.Date, "yyyy-MM-dd")
    modificar_pedido_De_clientes.fechalistados2.Text = Format(Now.Date, "yyyy-MM-dd")
    Form1.llenar_FORMAS_DE_PAGO_mod_pedido_cliente()
    Form1.llenar_LOCALES_mod_pedido_cliente()
    Form1.llenar_DIVISAS_mod_pedido_cliente()
    ' The lines are loaded using the dialog's own cod_pedido text and serie SelectedIndex, which
    ' were set above from the recorded row.
    Form1.llenar_lineas_mod_pedido_de_CLIENTES(modificar_pedido_De_clientes.cod_pedido.Text, modificar_pedido_De_clientes.serie.SelectedIndex)
    ' The timer is switched on before ShowDialog, so it is already enabled when the modal dialog
    ' starts running.
    modificar_pedido_De_clientes.Timer1.Enabled = True
    modificar_pedido_De_clientes.ShowDialog()


    Exit Sub
  End Sub

  ''' <summary>
  ''' Deletes the recorded order after a Yes/No confirmation. It runs two parameterised DELETE
  ''' statements on Form1.dbCon, first the lines and then the header, both matched on order number
  ''' and serie. A No answer leaves the data and the recorded selection unchanged.
  ''' </summary>
  Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
    If num_ped_a_modificar = "" Then MsgBox("Seleccione Pedido a Eliminar") : Exit Sub
    Dim num_pedi As String
    num_pedi = num_ped_a_modificar
    If MessageBox.Show("¿Esta seguro de que desea eliminar el pedido Nº " & num_ped_a_modificar & " de la serie " & serie_a_modificar & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
      ' dbCon is closed before Open, so the deletes always start on a connection opened by this
      ' handler, whatever state earlier code left it in.
      If Not Form1.dbCon Is Nothing Then
        Form1.dbCon.Close()
      End If
      Form1.dbCon.Open()
      Dim consulta As String

      Try


      Catch myerror As MySqlException
        MsgBox(myerror.Message.ToString)
      End Try


      ' The lines table names the order column codigo_pedido while the header table calls it
      ' numero_pedido. Both receive the same num_ped_a_modificar value.
      consulta = "DELETE FROM LINEAS_PEDIDOS_DE_CLIENTES WHERE codigo_pedido= @codigo_pedido and serie_pedido = @serie_pedido;"
      Dim comando As MySqlCommand = New MySqlCommand
      comando.CommandText = consulta
      comando.Parameters.AddWithValue("@codigo_pedido", num_ped_a_modificar)
      ' serie_a_modificar goes through as text. Because the click handlers trimmed it, the leading
      ' space Str adds to numbers is not sent.
      comando.Parameters.AddWithValue("@serie_pedido", serie_a_modificar)
      comando.CommandType = CommandType.Text
      comando.Connection = Form1.dbCon
      comando.ExecuteNonQuery()
      consulta = "DELETE FROM PEDIDOS_DE_CLIENTES WHERE numero_pedido = @numero_pedido and serie_pedido=@serie_pedido;"
      comando = New MySqlCommand
      comando.CommandText = consulta
      comando.Parameters.AddWithValue("@numero_pedido", num_ped_a_modificar)
      comando.Parameters.AddWithValue("@serie_pedido", serie_a_modificar)
      comando.CommandType = CommandType.Text
      comando.Connection = Form1.dbCon
      comando.ExecuteNonQuery()
      ' The confirmation message appears after both statements, so the user sees it only when
      ' neither ExecuteNonQuery threw.
      MsgBox("Datos Borrados.")
      ' The grid is reloaded through Form1 so the deleted order disappears. The recorded number is
      ' then cleared, so pressing delete again asks for a new selection instead of targeting the
      ' same order.
      Form1.llenar_PEDIDOS_DE_CLIENTES()
      num_ped_a_modificar = ""
      Form1.dbCon.Close()
      Exit Sub
    Else

      Exit Sub
    End If
  End Sub

  ''' <summary>
  ''' Records the clicked row into the selection fields read by modify and delete. Header clicks
  ''' arrive with RowIndex -1 and are ignored. Rows whose first cell converts to empty text are also
  ''' ignored, leaving the previous selection in place.
  ''' </summary>
  Private Sub DataGrid4_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellClick
    If e.RowIndex < 0 Then
      Exit Sub
    End If
    Dim valor1 = DataGrid4.Rows(e.RowIndex).Cells(0).Value
    If valor1.ToString = "" Then Exit Sub
    ' Str turns a numeric serie into text with a leading sign space, which Trim then removes. For
    ' example, a cell holding 3 gives " 3", and after trimming "3", ready for Int() in the modify
    ' handlers.
    serie_a_modificar = Str(DataGrid4.Rows(e.RowIndex).Cells(0).Value)
    serie_a_modificar = serie_a_modificar.Trim
    ' Column 1 holds the order number. Trim removes padding so the value matches the database key
    ' when sent as a parameter.
    num_ped_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
    num_ped_a_modificar = num_ped_a_modificar.Trim()
    ' Columns 5, 6 and 7 hold the Enviado, Albaran and Factura flags. Modify compares them with
    ' "Si", so any other text, including an empty cell, counts as not set.
    enviado_pedido = DataGrid4.Rows(e.RowIndex).Cells(5).Value
    albaran_pedido = DataGrid4.Rows(e.RowIndex).Cells(6).Value
    factura_pedido = DataGrid4.Rows(e.RowIndex).Cells(7).Value

  End Sub

  ''' <summary>
  ''' Sets the same fields as CellClick, so clicking directly on a cell's content records the row in
  ''' exactly the same way.
  ''' </summary>
  Private Sub DataGrid4_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick

    If e.RowIndex < 0 Then
      Exit Sub
    End If
    Dim valor1 = DataGrid4.Rows(e.RowIndex).Cells(0).Value
    If valor1.ToString = "" Then Exit Sub
    serie_a_modificar = Str(DataGrid4.Rows(e.RowIndex).Cells(0).Value)
    serie_a_modificar = serie_a_modificar.Trim
    num_ped_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
    num_ped_a_modificar = num_ped_a_modificar.Trim
    enviado_pedido = DataGrid4.Rows(e.RowIndex).Cells(5).Value
    albaran_pedido = DataGrid4.Rows(e.RowIndex).Cells(6).Value
    factura_pedido = DataGrid4.Rows(e.RowIndex).Cells(7).Value
  End Sub

  ''' <summary>
  ''' Sets the same fields as the single-click handlers, so a double click on cell content leaves
  ''' the same selection state as a single click.
  ''' </summary>
  Private Sub DataGrid4_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellContentDoubleClick
    If e.RowIndex < 0 Then
      Exit Sub
    End If
    Dim valor1 = DataGrid4.Rows(e.RowIndex).Cells(0).Value
    If valor1.ToString = "" Then Exit Sub
    serie_a_modificar = Str(DataGrid4.Rows(e.RowIndex).Cells(0).Value)
    serie_a_modificar = serie_a_modificar.Trim
    num_ped_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
    num_ped_a_modificar = num_ped_a_modificar.Trim
    enviado_pedido = DataGrid4.Rows(e.RowIndex).Cells(5).Value
    albaran_pedido = DataGrid4.Rows(e.RowIndex).Cells(6).Value
    factura_pedido = DataGrid4.Rows(e.RowIndex).Cells(7).Value
  End Sub

  ''' <summary>
  ''' Sets the same selection fields on a cell double click. The result matches CellClick, so modify
  ''' and delete behave the same however the row was chosen.
  ''' </summary>
  Private Sub DataGrid4_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellDoubleClick
    If e.RowIndex < 0 Then
      Exit Sub
    End If
    Dim valor1 = DataGrid4.Rows(e.RowIndex).Cells(0).Value
    If valor1.ToString = "" Then Exit Sub
    serie_a_modificar = Str(DataGrid4.Rows(e.RowIndex).Cells(0).Value)
    serie_a_modificar = serie_a_modificar.Trim
    num_ped_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
    num_ped_a_modificar = num_ped_a_modificar.Trim
    enviado_pedido = DataGrid4.Rows(e.RowIndex).Cells(5).Value
    albaran_pedido = DataGrid4.Rows(e.RowIndex).Cells(6).Value
    factura_pedido = DataGrid4.Rows(e.RowIndex).Cells(7).Value
  End Sub

  ''' <summary>
  ''' Hide keeps the form instance alive, so the recorded selection fields and the grid keep their
  ''' values when the form is shown again.
  ''' </summary>
  Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
    Me.Hide()

  End Sub

  ''' <summary>
  ''' Runs the same preparation as Button1_Click. Form1 fills the lists, the dates become today,
  ''' cod_pedido takes Form1.ult_pedido_cliente, and the lines are loaded for that number before the
  ''' creation dialog opens modally.
  ''' </summary>
  Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
    Form1.llenar_CLIENTES_alta_pedido_de_cliente()
    alta_pedido_De_clientes.fechalistados1.Text = Format(Now.Date, "yyyy-MM-dd")
    alta_pedido_De_clientes.fechalistados2.Text = Format(Now.Date, "yyyy-MM-dd")
    Form1.llenar_FORMAS_DE_PAGO_Alta_pedido_cliente()
    alta_pedido_De_clientes.cod_pedido.Text = Form1.ultpedido_cliente
    Form1.llenar_LOCALES_Alta_pedido_cliente()
    Form1.llenar_DIVISAS_alta_pedido_cliente()
    ' This must stay after the cod_pedido assignment, because it passes the freshly set order
    ' number to the line fill.
    Form1.llenar_lineas_pedido_de_CLIENTES(alta_pedido_De_clientes.cod_pedido.Text, alta_pedido_De_clientes.serie.SelectedIndex)
    alta_pedido_De_clientes.ShowDialog()
  End Sub

  ''' <summary>
  ''' Like Button2_Click, this menu path checks the Factura, Albaran and Enviado flags
  ''' before opening the order for modification.
  ''' </summary>
  Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
    ' Uses the same selection fields as the button path. An order number that is empty or was
    ' never set stops here before any flag is checked.
    If num_ped_a_modificar = "" Then MsgBox("Seleccione Pedido a Modificar") : Exit Sub
    If factura_pedido = "Si" Then MsgBox("El Pedido Nª " & num_ped_a_modificar & " serie " & serie_a_modificar & " tiene una Factura creada, no se puede modificar.") : Exit Sub
    If albaran_pedido = "Si" Then MsgBox("El Pedido Nª " & num_ped_a_modificar & " serie " & serie_a_modificar & "tiene un Albaran creado, no se puede modificar.") : Exit Sub
    If enviado_pedido = "Si" Then MsgBox("El Pedido Nª " & num_ped_a_modificar & " serie " & serie_a_modificar & "fue enviado, no se puede modificar.") : Exit Sub
    modificar_pedido_De_clientes.cod_pedido.Text = num_ped_a_modificar
    ' The serie text becomes the combo index through Int. For example, "1" selects the second
    ' entry. It is set before the line fill, which reads SelectedIndex back.
    modificar_pedido_De_clientes.serie.SelectedIndex = Int(serie_a_modificar)
    Form1.llenar_CLIENTES_mod_pedido_de_CLIENTES()
    modificar_pedido_De_clientes.fechalistados1.Text = Format(Now.Date, "yyyy-MM-dd")
    modificar_pedido_De_clientes.fechalistados2.Text = Format(Now.Date, "yyyy-MM-dd")
    Form1.llenar_FORMAS_DE_PAGO_mod_pedido_cliente()
    Form1.llenar_LOCALES_mod_pedido_cliente()
    Form1.llenar_DIVISAS_mod_pedido_cliente()
    Form1.llenar_lineas_mod_pedido_de_CLIENTES(modificar_pedido_De_clientes.cod_pedido.Text, modificar_pedido_De_clientes.serie.SelectedIndex)
    ' The dialog's timer is enabled before it is shown modally, matching the button path.
    modificar_pedido_De_clientes.Timer1.Enabled = True
    modificar_pedido_De_clientes.ShowDialog()
  End Sub

  ''' <summary>
  ''' Menu twin of Button3_Click. It confirms, then deletes the order's lines and header by number
  ''' and serie on Form1.dbCon, refreshes the grid and clears the recorded number.
  ''' </summary>
  Private Sub EliminarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EliminarToolStripMenuItem.Click
    If num_ped_a_modificar = "" Then MsgBox("Seleccione Pedido a Eliminar") : Exit Sub
    ' Only a Yes answer proceeds. Any other answer goes to the Else branch and leaves the database
    ' untouched.
    If MessageBox.Show("¿Esta seguro de que desea eliminar el pedido Nº " & num_ped_a_modificar & " de la serie " & serie_a_modificar & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
      If Not Form1.dbCon Is Nothing Then
        Form1.dbCon.Close()
      End If
      Form1.dbCon.Open()
      Dim consulta As String

      Try


      Catch myerror As MySqlException
        MsgBox(myerror.Message.ToString)
      End Try


      ' Lines are removed before the header, in the same order as the button path, each statement
      ' matched on both number and serie.
      consulta = "DELETE FROM LINEAS_PEDIDOS_DE_CLIENTES WHERE codigo_pedido = @codigo_pedido and serie_pedido=@serie_pedido;"
      Dim comando As MySqlCommand = New MySqlCommand
      comando.CommandText = consulta
      comando.Parameters.AddWithValue("@codigo_pedido", num_ped_a_modificar)
      comando.Parameters.AddWithValue("@serie_pedido", serie_a_modificar)
      comando.CommandType = CommandType.Text
      comando.Connection = Form1.dbCon
      comando.ExecuteNonQuery()
      consulta = "DELETE FROM PEDIDOS_DE_CLIENTES WHERE numero_pedido = @numero_pedido and serie_pedido = @serie_pedido;"
      comando = New MySqlCommand
      comando.CommandText = consulta
      comando.Parameters.AddWithValue("@numero_pedido", num_ped_a_modificar)
      comando.Parameters.AddWithValue("@serie_pedido", serie_a_modificar)
      comando.CommandType = CommandType.Text
      comando.Connection = Form1.dbCon
      comando.ExecuteNonQuery()
      MsgBox("Datos Borrados.")
      Form1.llenar_PEDIDOS_DE_CLIENTES()
      ' Clearing the number forces a new row click before the next modify or delete, since the
      ' deleted order no longer exists.
      num_ped_a_modificar = ""
      Form1.dbCon.Close()
    Else
      Exit Sub
    End If
  End Sub

  ''' <summary>
  ''' Copies every selected order that is not yet flagged in grid column 6 into
  ''' ALBARANES_DE_CLIENTES, and its lines into LINEAS_ALBARANES_DE_CLIENTES. It then sets the
  ''' order's Albaran flag to 'Si'. The grid is refreshed once, after all rows are processed.
  ''' </summary>
  Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
    ' This command object is reused for each order's line query and for its flag update. Because
    ' AddWithValue appends, Parameters.Clear is called before every reuse; otherwise the names
    ' from the previous pass would be added again.
    Dim comando As MySqlCommand = New MySqlCommand

    If MessageBox.Show("¿Esta seguro de que desea pasar a albaran los pedidos seleccionados ?", "D-TPV - Tratamiento de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then

      ' Every row is examined, not just the current one. A row counts as selected when any of its
      ' cells in columns 0 through 8 is selected, so selecting one cell in a row is enough to
      ' include it.
      For a As Integer = 0 To DataGrid4.RowCount - 1
        If DataGrid4(1, a).Selected = True Or DataGrid4(0, a).Selected = True Or DataGrid4(2, a).Selected = True Or DataGrid4(3, a).Selected = True Or DataGrid4(4, a).Selected = True Or DataGrid4(5, a).Selected = True Or DataGrid4(6, a).Selected = True Or DataGrid4(7, a).Selected = True Or DataGrid4(8, a).Selected = True Then

          ' DataGrid4(column, row) indexes column first. Column 1 is the order number and column 0
          ' is the serie, the same columns the click handlers read.
          Dim pedido_a_pasar As String = DataGrid4(1, a).Value

          Dim serie_a_pasar As String = DataGrid4(0, a).Value

          ' An order already flagged "Si" is reported and skipped, and the loop carries on with
          ' the next row. This is the only check, so an order with a Factura can still get an
          ' albaran.
          If DataGrid4(6, a).Value = "Si" Then
            MsgBox("El Pedido Nª " & pedido_a_pasar & " serie " & serie_a_pasar & " ya tiene un albaran creado.")
          Else
            ' Four connections are used because a MySQL connection holds only one open data reader
            ' at a time. dbCon2 carries the header reader while dbCon3 inserts the header, dbCon
            ' reads the lines, and dbCon4 inserts each line.
            If Not Form1.dbCon2 Is Nothing Then
              Form1.dbCon2.Close()
            End If
            Form1.dbCon2.Open()
            Dim comando2 As MySqlCommand = New MySqlCommand
            comando2.Connection = Form1.dbCon2
            comando2.CommandText = "SELECT * FROM `PEDIDOS_DE_CLIENTES` WHERE (`numero_pedido`=@numero_pedido) and (serie_pedido = @serie_pedido);"
            comando2.Parameters.AddWithValue("@numero_pedido", pedido_a_pasar)
            comando2.Parameters.AddWithValue("@serie_pedido", serie_a_pasar)
            comando2.CommandType = CommandType.Text
            Dim myreader2 As IDataReader = comando2.ExecuteReader()


            ' Normally one header matches a given number and serie. Each matching header row would
            ' produce its own albaran copy with all the order's lines.
            While myreader2.Read()
              Dim comando3 As MySqlCommand = New MySqlCommand
              If Not Form1.dbCon3 Is Nothing Then
                Form1.dbCon3.Close()
              End If
              Form1.dbCon3.Open()
              Dim serie_albaran = serie_a_pasar
              ' Form1.ult_albaran_cliente is read once per header row. That single value numbers
              ' both the new header and every copied line, which ties them together as one
              ' albaran.
              Dim codigo_albaran As String = Form1.ult_albaran_cliente
              ' Both order dates are rewritten in year-month-day form before insertion, so the new
              ' rows receive the dates as formatted text rather than date objects.
              Dim fecha_a_pasar = Format(myreader2("fecha"), "yyyy-MM-dd")
              Dim fecha_envio_a_pasar = Format(myreader2("fecha_envio"), "yyyy-MM-dd")

              ' Factura is set to the literal 'No' for the new albaran. The other header columns
              ' come from the order row, with serie_albaran taken from its serie_pedido and
              ' albara_valorado copied under the same column name.
              comando3.CommandText = "INSERT INTO ALBARANES_DE_CLIENTES (pedido,numero_albaran,serie_albaran,codigo_cliente,cliente,codigo_divisa,codigo_forma_de_pago,codigo_local,referencia_pedido,expedicion,observaciones,Ccondiciones,detalles_envio,portes,albara_valorado,Fecha,fecha_Envio,Enviado,Factura,Importe) values(@pedido,@numero_albaran,@serie_albaran,@codigo_cliente,@cliente,@codigo_divisa,@codigo_forma_de_pago,@codigo_local,@referencia_pedido,@expedicion,@observaciones,@ccondiciones,@detalles_envio,@portes,@albaran_valorado,@fecha,@fecha_envio,@enviado,'No',@importe)"
              comando3.Parameters.AddWithValue("@pedido", pedido_a_pasar)
              comando3.Parameters.AddWithValue("@numero_albaran", codigo_albaran)
              comando3.Parameters.AddWithValue("@serie_albaran", myreader2("serie_pedido").ToString())
              comando3.Parameters.AddWithValue("@codigo_cliente", myreader2("codigo_cliente").ToString())
              comando3.Parameters.AddWithValue("@cliente", myreader2("cliente").ToString())
              comando3.Parameters.AddWithValue("@codigo_divisa", myreader2("codigo_divisa").ToString())
              comando3.Parameters.AddWithValue("@codigo_forma_de_pago", myreader2("codigo_forma_de_pago").ToString())
              comando3.Parameters.AddWithValue("@codigo_local", myreader2("codigo_local").ToString())
              comando3.Parameters.AddWithValue("@referencia_pedido", myreader2("referencia_pedido").ToString())
              comando3.Parameters.AddWithValue("@expedicion", myreader2("expedicion").ToString())
              comando3.Parameters.AddWithValue("@observaciones", myreader2("observaciones").ToString())
              comando3.Parameters.AddWithValue("@ccondiciones", myreader2("ccondiciones").ToString())
              comando3.Parameters.AddWithValue("@detalles_envio", myreader2("detalles_envio").ToString())
              comando3.Parameters.AddWithValue("@portes", myreader2("portes").ToString())
              comando3.Parameters.AddWithValue("@albaran_valorado", myreader2("albara_valorado").ToString())
              comando3.Parameters.AddWithValue("@fecha", fecha_a_pasar)
              comando3.Parameters.AddWithValue("@fecha_envio", fecha_envio_a_pasar)
              comando3.Parameters.AddWithValue("@enviado", myreader2("enviado").ToString())
              ' Every copied field goes through ToString, so numeric values such as importe reach
              ' the server as text parameters.
              comando3.Parameters.AddWithValue("@importe", myreader2("importe").ToString())
              comando3.CommandType = CommandType.Text
              comando3.Connection = Form1.dbCon3
              comando3.ExecuteNonQuery()
              ' dbCon3 is closed right after its single insert and reopened for the next header
              ' row, so it never stays open across orders.
              Form1.dbCon3.Close()

              If Not Form1.dbCon Is Nothing Then
                Form1.dbCon.Close()
              End If
              Form1.dbCon.Open()
              comando.Connection = Form1.dbCon
              ' The lines query uses the same number and serie as the header, so only this order's
              ' lines are copied.
              comando.CommandText = "SELECT * FROM `LINEAS_PEDIDOS_DE_CLIENTES` WHERE (codigo_pedido =@codigo_pedido) and (serie_pedido =@serie_pedido);"
              comando.Parameters.Clear()
              comando.Parameters.AddWithValue("@codigo_pedido", pedido_a_pasar)
              comando.Parameters.AddWithValue("@serie_pedido", serie_a_pasar)
              comando.CommandType = CommandType.Text
              Dim myreader As IDataReader = comando.ExecuteReader()

              While myreader.Read
                If (Not Form1.dbCon4 Is Nothing) Then
                  Form1.dbCon4.Close()
                End If
                Form1.dbCon4.Open()
                Dim comando4 As MySqlCommand = New MySqlCommand
                ' Each line keeps its article data as stored on the order. Only pedido,
                ' serie_albaran and codigo_albaran are supplied from this handler, linking the
                ' line to the new header.
                comando4.CommandText = "INSERT INTO LINEAS_ALBARANES_DE_CLIENTES (pedido,serie_albaran,codigo_Albaran,codigo_Articulo, referencia,descripcion_articulo,tipo_iva,cantidad,precio_compra_unidad,descuento_linea,total_linea,Articulo_Enviado,comentarios_Articulo) values(@pedido,@serie_albaran,@codigo_albaran,@codigo_articulo,@referencia,@descripcion_articulo,@tipo_iva,@cantidad,@precio_compra_unidad,@descuento_linea,@total_linea,@articulo_enviado,@comentarios_articulo)"
                comando4.Parameters.AddWithValue("@pedido", pedido_a_pasar)
                comando4.Parameters.AddWithValue("@serie_albaran", serie_a_pasar)
                comando4.Parameters.AddWithValue("@codigo_albaran", codigo_albaran)
                comando4.Parameters.AddWithValue("@codigo_articulo", myreader("codigo_articulo").ToString())
                comando4.Parameters.AddWithValue("@referencia", myreader("referencia").ToString())
                comando4.Parameters.AddWithValue("@descripcion_articulo", myreader("descripcion_articulo").ToString())
                comando4.Parameters.AddWithValue("@tipo_iva", myreader("tipo_iva").ToString())
                comando4.Parameters.AddWithValue("@cantidad", myreader("cantidad").ToString())
                comando4.Parameters.AddWithValue("@precio_compra_unidad", myreader("precio_compra_unidad").ToString())
                comando4.Parameters.AddWithValue("@descuento_linea", myreader("descuento_linea").ToString())
                comando4.Parameters.AddWithValue("@total_linea", myreader("total_linea").ToString())
                comando4.Parameters.AddWithValue("@articulo_enviado", myreader("articulo_enviado").ToString())
                comando4.Parameters.AddWithValue("@comentarios_articulo", myreader("comentarios_articulo").ToString())
                comando4.CommandType = CommandType.Text
                comando4.Connection = Form1.dbCon4
                comando4.ExecuteNonQuery()
                ' dbCon4 is opened and closed around each line insert, so an order with three
                ' lines opens it three times.
                Form1.dbCon4.Close()

              End While
              ' The line reader must be closed before dbCon is reopened for the flag update, since
              ' the reader occupies that connection.
              myreader.Close()
              myreader = Nothing
              Form1.dbCon.Close()

              If Not Form1.dbCon Is Nothing Then
                Form1.dbCon.Close()
              End If
              Form1.dbCon.Open()
              ' The flag is set only after the header and all lines were inserted. After the
              ' refresh it shows as "Si" in column 6, which makes a later run skip this order.
              comando.CommandText = "uPDAte PEDIDOS_DE_CLIENTES set Albaran ='Si' Where (numero_pedido = @numero_pedido) and (serie_pedido =@serie_pedido)"
              comando.Parameters.Clear()
              comando.Parameters.AddWithValue("@numero_pedido", pedido_a_pasar)
              comando.Parameters.AddWithValue("@serie_pedido", serie_a_pasar)
              comando.CommandType = CommandType.Text
              comando.Connection = Form1.dbCon
              comando.ExecuteNonQuery()
              Form1.dbCon.Close()
            End While
            ' The header reader and dbCon2 are closed per order, and the next selected row reopens
            ' them.
            myreader2.Close()
            myreader2 = Nothing
            Form1.dbCon2.Close()
          End If

        End If
      Next
      ' The grid is reloaded after the whole loop, because it is the grid's column 6 values that
      ' the next run checks.
      Form1.llenar_PEDIDOS_DE_CLIENTES()
      MsgBox("Pedidos Actualizados.")
    Else
      Exit Sub
    End If
  End Sub

  ''' <summary>
  ''' Marks every selected order as sent. For each order it sets enviado and fecha_envio on the
  ''' header and Articulo_Enviado on all its lines. Orders already showing "Si" in column 5 are
  ''' reported and skipped.
  ''' </summary>
  Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
    Dim comando As MySqlCommand = New MySqlCommand
    Dim a As Integer
    ' Today's date is formatted once before the loop, so every order marked in one run receives
    ' the same fecha_envio.
    Dim fecha_actual As String = Format(Now.Date, "yyyy-MM-dd")
    If MessageBox.Show("¿Esta seguro de que desea marcar como enviados los pedidos seleccionados ?", "D-TPV - Tratamiento de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then

      For a = 0 To DataGrid4.RowCount - 1
        ' Selection is tested cell by cell over columns 0 to 8, the same rule the conversion
        ' handlers use.
        If DataGrid4(1, a).Selected = True Or DataGrid4(0, a).Selected = True Or DataGrid4(2, a).Selected = True Or DataGrid4(3, a).Selected = True Or DataGrid4(4, a).Selected = True Or DataGrid4(5, a).Selected = True Or DataGrid4(6, a).Selected = True Or DataGrid4(7, a).Selected = True Or DataGrid4(8, a).Selected = True Then

          If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
          End If
          Form1.dbCon.Open()
          Dim pedido_a_enviar As String = DataGrid4(1, a).Value

          Dim serie_a_enviar As String = DataGrid4(0, a).Value


          ' GoTo jumps to the label at the end of the If, which skips both updates for this row
          ' while letting the For loop continue.
          If DataGrid4(5, a).Value = "Si" Then
            MsgBox("El Pedido Nª " & pedido_a_enviar & " serie " & serie_a_enviar & " ya figuraba como enviado.") : GoTo siguiente
          End If
          ' The header update is matched on serie and number. The parameter order differs from the
          ' placeholder order in the text, which does not matter because MySQL parameters are
          ' bound by name.
          comando.CommandText = "uPDAte PEDIDOS_DE_CLIENTES set fecha_envio=@fecha_envio, enviado ='Si' where (serie_pedido = @serie_pedido) and (numero_pedido = @numero_pedido)"
          comando.Parameters.Clear()
          comando.Parameters.AddWithValue("@fecha_envio", fecha_actual)
          comando.Parameters.AddWithValue("@serie_pedido", serie_a_enviar)
          comando.Parameters.AddWithValue("@numero_pedido", pedido_a_enviar)
          comando.CommandType = CommandType.Text
          comando.Connection = Form1.dbCon
          comando.ExecuteNonQuery()
          Form1.dbCon.Close()
          If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
          End If
          Form1.dbCon.Open()
          ' Every line of the order is marked, not only some, because the WHERE clause matches on
          ' the order number and serie alone.
          comando.CommandText = "uPDAte LINEAS_PEDIDOS_DE_CLIENTES set Articulo_Enviado ='Si' Where (codigo_pedido = @codigo_pedido) and (serie_pedido =@serie_pedido)"
          comando.Parameters.Clear()
          comando.Parameters.AddWithValue("@codigo_pedido", pedido_a_enviar)
          comando.Parameters.AddWithValue("@serie_pedido", serie_a_enviar)
          comando.CommandType = CommandType.Text
          comando.Connection = Form1.dbCon
          comando.ExecuteNonQuery()
          Form1.dbCon.Close()
' Target of the GoTo for orders already sent. Control falls through to Next from here.
siguiente:
        End If
      Next
      Form1.llenar_PEDIDOS_DE_CLIENTES()
      MsgBox("Pedidos Actualizados.")
    Else
      Exit Sub
    End If

  End Sub

  ''' <summary>
  ''' Copies each selected order not yet flagged in column 7 into FACTURAS_DE_CLIENTES, and its
  ''' lines into LINEAS_FACTURAS_DE_CLIENTES, then sets Factura to 'Si'. The structure matches the
  ''' albaran conversion, using the same four connections and the same reader handling.
  ''' </summary>
  Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
    Dim comando As MySqlCommand = New MySqlCommand

    If MessageBox.Show("¿Esta seguro de que desea pasar a Factura los pedidos seleccionados ?", "D-TPV - Tratamiento de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then

      For a As Integer = 0 To DataGrid4.RowCount - 1
        If DataGrid4(1, a).Selected = True Or DataGrid4(0, a).Selected = True Or DataGrid4(2, a).Selected = True Or DataGrid4(3, a).Selected = True Or DataGrid4(4, a).Selected = True Or DataGrid4(5, a).Selected = True Or DataGrid4(6, a).Selected = True Or DataGrid4(7, a).Selected = True Or DataGrid4(8, a).Selected = True Then

          Dim pedido_a_pasar As String = DataGrid4(1, a).Value

          Dim serie_a_pasar As String = DataGrid4(0, a).Value

          ' Column 7 holds the Factura flag. An order showing "Si" is reported and skipped, and
          ' the loop moves to the next row.
          If DataGrid4(7, a).Value = "Si" Then
            MsgBox("El Pedido Nª " & pedido_a_pasar & " serie " & serie_a_pasar & " ya tiene un Factura creada.")
          Else
            If Not Form1.dbCon2 Is Nothing Then
              Form1.dbCon2.Close()
            End If
            Form1.dbCon2.Open()
            Dim comando2 As MySqlCommand = New MySqlCommand
            comando2.Connection = Form1.dbCon2
            comando2.CommandText = "SELECT * FROM `PEDIDOS_DE_CLIENTES` WHERE (`numero_pedido`=@numero_pedido) and (serie_pedido = @serie_pedido);"
            comando2.Parameters.AddWithValue("@numero_pedido", pedido_a_pasar)
            comando2.Parameters.AddWithValue("@serie_pedido", serie_a_pasar)
            comando2.CommandType = CommandType.Text
            Dim myreader2 As IDataReader = comando2.ExecuteReader()


            While myreader2.Read()
              Dim comando3 As MySqlCommand = New MySqlCommand
              If Not Form1.dbCon3 Is Nothing Then
                Form1.dbCon3.Close()
              End If
              Form1.dbCon3.Open()
              Dim serie_albaran = serie_a_pasar
              ' The local keeps the name codigo_albaran but holds Form1.ult_factura_cliente. It is
              ' read once per header and numbers both the factura header and all its lines.
              Dim codigo_albaran As String = Form1.ult_factura_cliente
              Dim fecha_a_pasar = Format(myreader2("fecha"), "yyyy-MM-dd")
              Dim fecha_envio_a_pasar = Format(myreader2("fecha_envio"), "yyyy-MM-dd")

              ' The albaran column of the new factura is filled with the literal empty string, and
              ' albara_valorado is not copied. The serie comes from the order's serie_pedido.
              comando3.CommandText = "INSERT INTO FACTURAS_DE_CLIENTES (pedido,albaran,numero_factura,serie_factura,codigo_cliente,cliente,codigo_divisa,codigo_forma_de_pago,codigo_local,referencia_pedido,expedicion,observaciones,Ccondiciones,detalles_envio,portes,Fecha,fecha_Envio,Enviado,Importe) values(@pedido,'',@numero_factura,@serie_factura,@codigo_cliente,@cliente,@codigo_divisa,@codigo_forma_de_pago,@codigo_local,@referencia_pedido,@expedicion,@observaciones,@ccondiciones,@detalles_envio,@portes,@fecha,@fecha_envio,@enviado,@importe)"
              comando3.Parameters.AddWithValue("@pedido", pedido_a_pasar)
              comando3.Parameters.AddWithValue("@numero_factura", codigo_albaran)
              comando3.Parameters.AddWithValue("@serie_factura", myreader2("serie_pedido").ToString())
              comando3.Parameters.AddWithValue("@codigo_cliente", myreader2("codigo_cliente").ToString())
              comando3.Parameters.AddWithValue("@cliente", myreader2("cliente").ToString())
              comando3.Parameters.AddWithValue("@codigo_divisa", myreader2("codigo_divisa").ToString())
              comando3.Parameters.AddWithValue("@codigo_forma_de_pago", myreader2("codigo_forma_de_pago").ToString())
              comando3.Parameters.AddWithValue("@codigo_local", myreader2("codigo_local").ToString())
              comando3.Parameters.AddWithValue("@referencia_pedido", myreader2("referencia_pedido").ToString())
              comando3.Parameters.AddWithValue("@expedicion", myreader2("expedicion").ToString())
              comando3.Parameters.AddWithValue("@observaciones", myreader2("observaciones").ToString())
              comando3.Parameters.AddWithValue("@ccondiciones", myreader2("ccondiciones").ToString())
              comando3.Parameters.AddWithValue("@detalles_envio", myreader2("detalles_envio").ToString())
              comando3.Parameters.AddWithValue("@portes", myreader2("portes").ToString())
              comando3.Parameters.AddWithValue("@fecha", fecha_a_pasar)
              comando3.Parameters.AddWithValue("@fecha_envio", fecha_envio_a_pasar)
              comando3.Parameters.AddWithValue("@enviado", myreader2("enviado").ToString())
              comando3.Parameters.AddWithValue("@importe", myreader2("importe").ToString())
              comando3.CommandType = CommandType.Text
              comando3.Connection = Form1.dbCon3
              comando3.ExecuteNonQuery()
              Form1.dbCon3.Close()

              If Not Form1.dbCon Is Nothing Then
                Form1.dbCon.Close()
              End If
              Form1.dbCon.Open()
              comando.Connection = Form1.dbCon
              ' The order's lines are read on dbCon while dbCon2 still holds the open header
              ' reader, which is why they use separate connections.
              comando.CommandText = "SELECT * FROM `LINEAS_PEDIDOS_DE_CLIENTES` WHERE (codigo_pedido =@codigo_pedido) and (serie_pedido =@serie_pedido);"
              comando.Parameters.Clear()
              comando.Parameters.AddWithValue("@codigo_pedido", pedido_a_pasar)
              comando.Parameters.AddWithValue("@serie_pedido", serie_a_pasar)
              comando.CommandType = CommandType.Text
              Dim myreader As IDataReader = comando.ExecuteReader()

              While myreader.Read
                If (Not Form1.dbCon4 Is Nothing) Then
                  Form1.dbCon4.Close()
                End If
                Form1.dbCon4.Open()
                Dim comando4 As MySqlCommand = New MySqlCommand
                ' Each line's albaran column is set to the literal '0', and the serie column,
                ' named serie here, takes serie_a_pasar. The article fields are copied as text.
                comando4.CommandText = "INSERT INTO LINEAS_FACTURAS_DE_CLIENTES (pedido,serie,albaran,codigo_factura,codigo_Articulo, referencia,descripcion_articulo,tipo_iva,cantidad,precio_compra_unidad,descuento_linea,total_linea,Articulo_Enviado,comentarios_Articulo) values(@pedido,@serie,'0',@codigo_factura,@codigo_articulo,@referencia,@descripcion_articulo,@tipo_iva,@cantidad,@precio_compra_unidad,@descuento_linea,@total_linea,@articulo_enviado,@comentarios_articulo)"
                comando4.Parameters.AddWithValue("@pedido", pedido_a_pasar)
                comando4.Parameters.AddWithValue("@serie", serie_a_pasar)
                comando4.Parameters.AddWithValue("@codigo_factura", codigo_albaran)
                comando4.Parameters.AddWithValue("@codigo_articulo", myreader("codigo_articulo").ToString())
                comando4.Parameters.AddWithValue("@referencia", myreader("referencia").ToString())
                comando4.Parameters.AddWithValue("@descripcion_articulo", myreader("descripcion_articulo").ToString())
                comando4.Parameters.AddWithValue("@tipo_iva", myreader("tipo_iva").ToString())
                comando4.Parameters.AddWithValue("@cantidad", myreader("cantidad").ToString())
                comando4.Parameters.AddWithValue("@precio_compra_unidad", myreader("precio_compra_unidad").ToString())
                comando4.Parameters.AddWithValue("@descuento_linea", myreader("descuento_linea").ToString())
                comando4.Parameters.AddWithValue("@total_linea", myreader("total_linea").ToString())
                comando4.Parameters.AddWithValue("@articulo_enviado", myreader("articulo_enviado").ToString())
                comando4.Parameters.AddWithValue("@comentarios_articulo", myreader("comentarios_articulo").ToString())
                comando4.CommandType = CommandType.Text
                comando4.Connection = Form1.dbCon4
                comando4.ExecuteNonQuery()
                Form1.dbCon4.Close()

              End While
              ' The line reader is closed before dbCon is reopened for the flag update on the same
              ' connection.
              myreader.Close()
              myreader = Nothing
              Form1.dbCon.Close()

              If Not Form1.dbCon Is Nothing Then
                Form1.dbCon.Close()
              End If
              Form1.dbCon.Open()
              ' Sets Factura to 'Si' after the copies are done. Column 7 then reads "Si" after the
              ' refresh, so a second run skips this order. The order's Albaran flag is not
              ' touched.
              comando.CommandText = "uPDAte PEDIDOS_DE_CLIENTES set Factura ='Si' Where (numero_pedido = @numero_pedido) and (serie_pedido =@serie_pedido)"
              comando.Parameters.Clear()
              comando.Parameters.AddWithValue("@numero_pedido", pedido_a_pasar)
              comando.Parameters.AddWithValue("@serie_pedido", serie_a_pasar)
              comando.CommandType = CommandType.Text
              comando.Connection = Form1.dbCon
              comando.ExecuteNonQuery()
              Form1.dbCon.Close()
            End While
            myreader2.Close()
            myreader2 = Nothing
            Form1.dbCon2.Close()
          End If

        End If
      Next
      ' A single refresh runs after every selected row has been handled, then the completion
      ' message is shown.
      Form1.llenar_PEDIDOS_DE_CLIENTES()
      MsgBox("Pedidos Actualizados.")
    Else
      Exit Sub
    End If
  End Sub

  ''' <summary>
  ''' Menu twin of Button11_Click. It copies selected orders whose column 7 is not "Si" into the
  ''' factura tables, numbering them with Form1.ult_factura_cliente, and flags each order Factura =
  ''' 'Si'.
  ''' </summary>
  Private Sub PasarAFacturaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles PasarAFacturaToolStripMenuItem.Click
    Dim comando As MySqlCommand = New MySqlCommand

    If MessageBox.Show("¿Esta seguro de que desea pasar a Factura los pedidos seleccionados ?", "D-TPV - Tratamiento de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then

      For a As Integer = 0 To DataGrid4.RowCount - 1
        ' As in the button path, any selected cell among columns 0 to 8 puts the whole row into
        ' the conversion.
        If DataGrid4(1, a).Selected = True Or DataGrid4(0, a).Selected = True Or DataGrid4(2, a).Selected = True Or DataGrid4(3, a).Selected = True Or DataGrid4(4, a).Selected = True Or DataGrid4(5, a).Selected = True Or DataGrid4(6, a).Selected = True Or DataGrid4(7, a).Selected = True Or DataGrid4(8, a).Selected = True Then

          Dim pedido_a_pasar As String = DataGrid4(1, a).Value

          Dim serie_a_pasar As String = DataGrid4(0, a).Value

          If DataGrid4(7, a).Value = "Si" Then
            MsgBox("El Pedido Nª " & pedido_a_pasar & " serie " & serie_a_pasar & " ya tiene un Factura creada.")
          Else
            If Not Form1.dbCon2 Is Nothing Then
              Form1.dbCon2.Close()
            End If
            Form1.dbCon2.Open()
            Dim comando2 As MySqlCommand = New MySqlCommand
            comando2.Connection = Form1.dbCon2
            comando2.CommandText = "SELECT * FROM `PEDIDOS_DE_CLIENTES` WHERE (`numero_pedido`=@numero_pedido) and (serie_pedido = @serie_pedido);"
            comando2.Parameters.AddWithValue("@numero_pedido", pedido_a_pasar)
            comando2.Parameters.AddWithValue("@serie_pedido", serie_a_pasar)
            comando2.CommandType = CommandType.Text
            ' This reader stays open on dbCon2 through all the inserts below, and is closed only
            ' after the While loop finishes.
            Dim myreader2 As IDataReader = comando2.ExecuteReader()


            While myreader2.Read()
              Dim comando3 As MySqlCommand = New MySqlCommand
              If Not Form1.dbCon3 Is Nothing Then
                Form1.dbCon3.Close()
              End If
              Form1.dbCon3.Open()
              Dim serie_albaran = serie_a_pasar
              ' The factura number is read once per header row and shared by the header insert and
              ' every line insert below.
              Dim codigo_albaran As String = Form1.ult_factura_cliente
              Dim fecha_a_pasar = Format(myreader2("fecha"), "yyyy-MM-dd")
              Dim fecha_envio_a_pasar = Format(myreader2("fecha_envio"), "yyyy-MM-dd")

              ' The header insert has the same column list as the button path: an empty albaran, a
              ' serie from serie_pedido, and dates formatted in year-month-day form.
              comando3.CommandText = "INSERT INTO FACTURAS_DE_CLIENTES (pedido,albaran,numero_factura,serie_factura,codigo_cliente,cliente,codigo_divisa,codigo_forma_de_pago,codigo_local,referencia_pedido,expedicion,observaciones,Ccondiciones,detalles_envio,portes,Fecha,fecha_Envio,Enviado,Importe) values(@pedido,'',@numero_factura,@serie_factura,@codigo_cliente,@cliente,@codigo_divisa,@codigo_forma_de_pago,@codigo_local,@referencia_pedido,@expedicion,@observaciones,@ccondiciones,@detalles_envio,@portes,@fecha,@fecha_envio,@enviado,@importe)"
              comando3.Parameters.AddWithValue("@pedido", pedido_a_pasar)
              comando3.Parameters.AddWithValue("@numero_factura", codigo_albaran)
              comando3.Parameters.AddWithValue("@serie_factura", myreader2("serie_pedido").ToString())
              comando3.Parameters.AddWithValue("@codigo_cliente", myreader2("codigo_cliente").ToString())
              comando3.Parameters.AddWithValue("@cliente", myreader2("cliente").ToString())
              comando3.Parameters.AddWithValue("@codigo_divisa", myreader2("codigo_divisa").ToString())
              comando3.Parameters.AddWithValue("@codigo_forma_de_pago", myreader2("codigo_forma_de_pago").ToString())
              comando3.Parameters.AddWithValue("@codigo_local", myreader2("codigo_local").ToString())
              comando3.Parameters.AddWithValue("@referencia_pedido", myreader2("referencia_pedido").ToString())
              comando3.Parameters.AddWithValue("@expedicion", myreader2("expedicion").ToString())
              comando3.Parameters.AddWithValue("@observaciones", myreader2("observaciones").ToString())
              comando3.Parameters.AddWithValue("@ccondiciones", myreader2("ccondiciones").ToString())
              comando3.Parameters.AddWithValue("@detalles_envio", myreader2("detalles_envio").ToString())
              comando3.Parameters.AddWithValue("@portes", myreader2("portes").ToString())
              comando3.Parameters.AddWithValue("@fecha", fecha_a_pasar)
              comando3.Parameters.AddWithValue("@fecha_envio", fecha_envio_a_pasar)
              comando3.Parameters.AddWithValue("@enviado", myreader2("enviado").ToString())
              comando3.Parameters.AddWithValue("@importe", myreader2("importe").ToString())
              comando3.CommandType = CommandType.Text
              comando3.Connection = Form1.dbCon3
              comando3.ExecuteNonQuery()
              Form1.dbCon3.Close()

              If Not Form1.dbCon Is Nothing Then
                Form1.dbCon.Close()
              End If
              Form1.dbCon.Open()
              comando.Connection = Form1.dbCon
              comando.CommandText = "SELECT * FROM `LINEAS_PEDIDOS_DE_CLIENTES` WHERE (codigo_pedido =@codigo_pedido) and (serie_pedido =@serie_pedido);"
              comando.Parameters.Clear()
              comando.Parameters.AddWithValue("@codigo_pedido", pedido_a_pasar)
              comando.Parameters.AddWithValue("@serie_pedido", serie_a_pasar)
              comando.CommandType = CommandType.Text
              ' The order's lines are read on dbCon, which was closed and reopened just above, so
              ' the reader starts on a connection opened for this order.
              Dim myreader As IDataReader = comando.ExecuteReader()

              While myreader.Read
                If (Not Form1.dbCon4 Is Nothing) Then
                  Form1.dbCon4.Close()
                End If
                Form1.dbCon4.Open()
                Dim comando4 As MySqlCommand = New MySqlCommand
                ' Lines go in with albaran '0' and the shared factura number, matching
                ' Button11_Click.
                comando4.CommandText = "INSERT INTO LINEAS_FACTURAS_DE_CLIENTES (pedido,serie,albaran,codigo_factura,codigo_Articulo, referencia,descripcion_articulo,tipo_iva,cantidad,precio_compra_unidad,descuento_linea,total_linea,Articulo_Enviado,comentarios_Articulo) values(@pedido,@serie,'0',@codigo_factura,@codigo_articulo,@referencia,@descripcion_articulo,@tipo_iva,@cantidad,@precio_compra_unidad,@descuento_linea,@total_linea,@articulo_enviado,@comentarios_articulo)"
                comando4.Parameters.AddWithValue("@pedido", pedido_a_pasar)
                comando4.Parameters.AddWithValue("@serie", serie_a_pasar)
                comando4.Parameters.AddWithValue("@codigo_factura", codigo_albaran)
                comando4.Parameters.AddWithValue("@codigo_articulo", myreader("codigo_articulo").ToString())
                comando4.Parameters.AddWithValue("@referencia", myreader("referencia").ToString())
                comando4.Parameters.AddWithValue("@descripcion_articulo", myreader("descripcion_articulo").ToString())
                comando4.Parameters.AddWithValue("@tipo_iva", myreader("tipo_iva").ToString())
                comando4.Parameters.AddWithValue("@cantidad", myreader("cantidad").ToString())
                comando4.Parameters.AddWithValue("@precio_compra_unidad", myreader("precio_compra_unidad").ToString())
                comando4.Parameters.AddWithValue("@descuento_linea", myreader("descuento_linea").ToString())
                comando4.Parameters.AddWithValue("@total_linea", myreader("total_linea").ToString())
                comando4.Parameters.AddWithValue("@articulo_enviado", myreader("articulo_enviado").ToString())
                comando4.Parameters.AddWithValue("@comentarios_articulo", myreader("comentarios_articulo").ToString())
                comando4.CommandType = CommandType.Text
                comando4.Connection = Form1.dbCon4
                comando4.ExecuteNonQuery()
                Form1.dbCon4.Close()

              End While
              myreader.Close()
              myreader = Nothing
              Form1.dbCon.Close()

              If Not Form1.dbCon Is Nothing Then
                Form1.dbCon.Close()
              End If
              Form1.dbCon.Open()
              ' The flag is updated last for each order, after its header and lines were inserted
              ' on other connections.
              comando.CommandText = "uPDAte PEDIDOS_DE_CLIENTES set Factura ='Si' Where (numero_pedido = @numero_pedido) and (serie_pedido =@serie_pedido)"
              comando.Parameters.Clear()
              comando.Parameters.AddWithValue("@numero_pedido", pedido_a_pasar)
              comando.Parameters.AddWithValue("@serie_pedido", serie_a_pasar)
              comando.CommandType = CommandType.Text
              comando.Connection = Form1.dbCon
              comando.ExecuteNonQuery()
              Form1.dbCon.Close()
            End While
            myreader2.Close()
            myreader2 = Nothing
            Form1.dbCon2.Close()
          End If

        End If
      Next
      ' The refresh makes the new Factura flags visible in column 7 for later runs and for the
      ' modify checks.
      Form1.llenar_PEDIDOS_DE_CLIENTES()
      MsgBox("Pedidos Actualizados.")
    Else
      Exit Sub
    End If
  End Sub

  ''' <summary>
  ''' Menu twin of Button10_Click. It copies selected orders whose column 6 is not "Si" into the
  ''' albaran tables, numbered by Form1.ult_albaran_cliente, and flags each order Albaran = 'Si'.
  ''' </summary>
  Private Sub PasarAAlbaranToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles PasarAAlbaranToolStripMenuItem1.Click
    Dim comando As MySqlCommand = New MySqlCommand

    If MessageBox.Show("¿Esta seguro de que desea pasar a albaran los pedidos seleccionados ?", "D-TPV - Tratamiento de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then

      For a As Integer = 0 To DataGrid4.RowCount - 1
        If DataGrid4(1, a).Selected = True Or DataGrid4(0, a).Selected = True Or DataGrid4(2, a).Selected = True Or DataGrid4(3, a).Selected = True Or DataGrid4(4, a).Selected = True Or DataGrid4(5, a).Selected = True Or DataGrid4(6, a).Selected = True Or DataGrid4(7, a).Selected = True Or DataGrid4(8, a).Selected = True Then

          Dim pedido_a_pasar As String = DataGrid4(1, a).Value

          Dim serie_a_pasar As String = DataGrid4(0, a).Value

          ' Only the Albaran flag is checked, so an order that already has a Factura can still be
          ' converted here.
          If DataGrid4(6, a).Value = "Si" Then
            MsgBox("El Pedido Nª " & pedido_a_pasar & " serie " & serie_a_pasar & " ya tiene un albaran creado.")
          Else
            If Not Form1.dbCon2 Is Nothing Then
              Form1.dbCon2.Close()
            End If
            Form1.dbCon2.Open()
            Dim comando2 As MySqlCommand = New MySqlCommand
            comando2.Connection = Form1.dbCon2
            comando2.CommandText = "SELECT * FROM `PEDIDOS_DE_CLIENTES` WHERE (`numero_pedido`=@numero_pedido) and (serie_pedido = @serie_pedido);"
            comando2.Parameters.AddWithValue("@numero_pedido", pedido_a_pasar)
            comando2.Parameters.AddWithValue("@serie_pedido", serie_a_pasar)
            comando2.CommandType = CommandType.Text
            Dim myreader2 As IDataReader = comando2.ExecuteReader()


            While myreader2.Read()
              Dim comando3 As MySqlCommand = New MySqlCommand
              If Not Form1.dbCon3 Is Nothing Then
                Form1.dbCon3.Close()
              End If
              Form1.dbCon3.Open()
              Dim serie_albaran = serie_a_pasar
              ' One albaran number per header row, read from Form1 and reused for every line of
              ' that order.
              Dim codigo_albaran As String = Form1.ult_albaran_cliente
              Dim fecha_a_pasar = Format(myreader2("fecha"), "yyyy-MM-dd")
              Dim fecha_envio_a_pasar = Format(myreader2("fecha_envio"), "yyyy-MM-dd")

              ' Factura is fixed to 'No' on the new header, and albara_valorado is copied from the
              ' order under the same column name.
              comando3.CommandText = "INSERT INTO ALBARANES_DE_CLIENTES (pedido,numero_albaran,serie_albaran,codigo_cliente,cliente,codigo_divisa,codigo_forma_de_pago,codigo_local,referencia_pedido,expedicion,observaciones,Ccondiciones,detalles_envio,portes,albara_valorado,Fecha,fecha_Envio,Enviado,Factura,Importe) values(@pedido,@numero_albaran,@serie_albaran,@codigo_cliente,@cliente,@codigo_divisa,@codigo_forma_de_pago,@codigo_local,@referencia_pedido,@expedicion,@observaciones,@ccondiciones,@detalles_envio,@portes,@albaran_valorado,@fecha,@fecha_envio,@enviado,'No',@importe)"
              comando3.Parameters.AddWithValue("@pedido", pedido_a_pasar)
              comando3.Parameters.AddWithValue("@numero_albaran", codigo_albaran)
              comando3.Parameters.AddWithValue("@serie_albaran", myreader2("serie_pedido").ToString())
              comando3.Parameters.AddWithValue("@codigo_cliente", myreader2("codigo_cliente").ToString())
              comando3.Parameters.AddWithValue("@cliente", myreader2("cliente").ToString())
              comando3.Parameters.AddWithValue("@codigo_divisa", myreader2("codigo_divisa").ToString())
              comando3.Parameters.AddWithValue("@codigo_forma_de_pago", myreader2("codigo_forma_de_pago").ToString())
              comando3.Parameters.AddWithValue("@codigo_local", myreader2("codigo_local").ToString())
              comando3.Parameters.AddWithValue("@referencia_pedido", myreader2("referencia_pedido").ToString())
              comando3.Parameters.AddWithValue("@expedicion", myreader2("expedicion").ToString())
              comando3.Parameters.AddWithValue("@observaciones", myreader2("observaciones").ToString())
              comando3.Parameters.AddWithValue("@ccondiciones", myreader2("ccondiciones").ToString())
              comando3.Parameters.AddWithValue("@detalles_envio", myreader2("detalles_envio").ToString())
              comando3.Parameters.AddWithValue("@portes", myreader2("portes").ToString())
              comando3.Parameters.AddWithValue("@albaran_valorado", myreader2("albara_valorado").ToString())
              comando3.Parameters.AddWithValue("@fecha", fecha_a_pasar)
              comando3.Parameters.AddWithValue("@fecha_envio", fecha_envio_a_pasar)
              comando3.Parameters.AddWithValue("@enviado", myreader2("enviado").ToString())
              comando3.Parameters.AddWithValue("@importe", myreader2("importe").ToString())
              comando3.CommandType = CommandType.Text
              comando3.Connection = Form1.dbCon3
              comando3.ExecuteNonQuery()
              Form1.dbCon3.Close()

              If Not Form1.dbCon Is Nothing Then
                Form1.dbCon.Close()
              End If
              Form1.dbCon.Open()
              comando.Connection = Form1.dbCon
              ' Lines are selected by codigo_pedido and serie_pedido, the same keys used in the
              ' header query above.
              comando.CommandText = "SELECT * FROM `LINEAS_PEDIDOS_DE_CLIENTES` WHERE (codigo_pedido =@codigo_pedido) and (serie_pedido =@serie_pedido);"
              comando.Parameters.Clear()
              comando.Parameters.AddWithValue("@codigo_pedido", pedido_a_pasar)
              comando.Parameters.AddWithValue("@serie_pedido", serie_a_pasar)
              comando.CommandType = CommandType.Text
              Dim myreader As IDataReader = comando.ExecuteReader()

              While myreader.Read
                If (Not Form1.dbCon4 Is Nothing) Then
                  Form1.dbCon4.Close()
                End If
                Form1.dbCon4.Open()
                Dim comando4 As MySqlCommand = New MySqlCommand
                ' The line insert adds pedido, serie_albaran and codigo_albaran to the article
                ' data copied from the order line.
                comando4.CommandText = "INSERT INTO LINEAS_ALBARANES_DE_CLIENTES (pedido,serie_albaran,codigo_Albaran,codigo_Articulo, referencia,descripcion_articulo,tipo_iva,cantidad,precio_compra_unidad,descuento_linea,total_linea,Articulo_Enviado,comentarios_Articulo) values(@pedido,@serie_albaran,@codigo_albaran,@codigo_articulo,@referencia,@descripcion_articulo,@tipo_iva,@cantidad,@precio_compra_unidad,@descuento_linea,@total_linea,@articulo_enviado,@comentarios_articulo)"
                comando4.Parameters.AddWithValue("@pedido", pedido_a_pasar)
                comando4.Parameters.AddWithValue("@serie_albaran", serie_a_pasar)
                comando4.Parameters.AddWithValue("@codigo_albaran", codigo_albaran)
                comando4.Parameters.AddWithValue("@codigo_articulo", myreader("codigo_articulo").ToString())
                comando4.Parameters.AddWithValue("@referencia", myreader("referencia").ToString())
                comando4.Parameters.AddWithValue("@descripcion_articulo", myreader("descripcion_articulo").ToString())
                comando4.Parameters.AddWithValue("@tipo_iva", myreader("tipo_iva").ToString())
                comando4.Parameters.AddWithValue("@cantidad", myreader("cantidad").ToString())
                comando4.Parameters.AddWithValue("@precio_compra_unidad", myreader("precio_compra_unidad").ToString())
                comando4.Parameters.AddWithValue("@descuento_linea", myreader("descuento_linea").ToString())
                comando4.Parameters.AddWithValue("@total_linea", myreader("total_linea").ToString())
                comando4.Parameters.AddWithValue("@articulo_enviado", myreader("articulo_enviado").ToString())
                comando4.Parameters.AddWithValue("@comentarios_articulo", myreader("comentarios_articulo").ToString())
                comando4.CommandType = CommandType.Text
                comando4.Connection = Form1.dbCon4
                comando4.ExecuteNonQuery()
                Form1.dbCon4.Close()

              End While
              ' Closing the reader frees dbCon so the flag update below can run on it.
              myreader.Close()
              myreader = Nothing
              Form1.dbCon.Close()

              If Not Form1.dbCon Is Nothing Then
                Form1.dbCon.Close()
              End If
              Form1.dbCon.Open()
              ' Marks the order as converted only after all its lines were copied, so the
              ' refreshed grid shows "Si" in column 6.
              comando.CommandText = "uPDAte PEDIDOS_DE_CLIENTES set Albaran ='Si' Where (numero_pedido = @numero_pedido) and (serie_pedido =@serie_pedido)"
              comando.Parameters.Clear()
              comando.Parameters.AddWithValue("@numero_pedido", pedido_a_pasar)
              comando.Parameters.AddWithValue("@serie_pedido", serie_a_pasar)
              comando.CommandType = CommandType.Text
              comando.Connection = Form1.dbCon
              comando.ExecuteNonQuery()
              Form1.dbCon.Close()
            End While
            ' The header reader and dbCon2 are released per order, and the next selected row
            ' reopens them.
            myreader2.Close()
            myreader2 = Nothing
            Form1.dbCon2.Close()
          End If

        End If
      Next
      ' The grid is reloaded once after the loop, and the completion message follows.
      Form1.llenar_PEDIDOS_DE_CLIENTES()
      MsgBox("Pedidos Actualizados.")
    Else
      Exit Sub
    End If
  End Sub
End Class
