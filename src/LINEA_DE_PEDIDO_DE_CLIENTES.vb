' Edits one line of a customer order. The user picks an article through the shared ARTICULOS
' dialog or by its reference, then enters quantity, unit price and discount. The line total is
' recalculated each time one of those fields is validated. Saving inserts the line into
' LINEAS_PEDIDOS_DE_CLIENTES over Form1.dbCon, hides the form and asks Form1 to reload the lines
' of the order form that opened it. Before the save, n_pedido must hold the order code and
' proviene_de must name the caller.
Imports MySql.Data.MySqlClient

Public Class linea_de_pedido_de_CLIENTES

   
    ''' <summary>
    ''' Set by the caller to "Alta" or "Modificar". The save reads it to pick which order form
    ''' supplies the series and which reload runs afterwards. Any other value takes the series from
    ''' modificar_pedido_De_clientes and skips the reload.
    ''' </summary>
    Public proviene_de As String
    Private Sub Linea_de_Pedido_a_PROVEEDORES_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Shows the GroupBox1 controls only while CheckBox1 is ticked.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            GroupBox1.Visible = True
        Else
            GroupBox1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Cancels the line by resetting the shared ARTICULOS answers and this form's fields, then
    ''' hiding. This leaves the next opening with default values.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        ARTICULOS.respuesta_desc = "Seleccione Articulo"
        ARTICULOS.respuesta_ref = ""
        ARTICULOS.respuesta_precio_sin_iva = "0,00"
        ARTICULOS.respuesta_tipo_iva = "1"
        cantidad.Text = "1,00"
        descuento_linea.Text = "0,00"
        importe_linea.Text = "0,00"
        Me.Hide()

        ' "-" marks that no order or article is loaded yet.
        n_pedido.Text = "-"
        id.Text = "-"
        
    End Sub

    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles cantidad.TextChanged

    End Sub

    ''' <summary>
    ''' Looks up the article by the typed reference through Form1, refusing to do so when the field
    ''' is empty.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If referencia_articulo.Text = "" Then
            MsgBox("Por favor introduzca una referencia de Articulo")
        Else
            Form1.busqu_articulo_linea_alta_pedido_cliente(referencia_articulo.Text)
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' ARTICULOS.reclamado_por tells the dialog which form asked for it.
        ARTICULOS.reclamado_por = Me
        Form1.llenarARTICULOS_nuevo()
        ' The answers are reset before the dialog opens, so closing it without a choice leaves
        ' "Seleccione Articulo", price "0,00" and IVA index 1.
        ARTICULOS.respuesta_desc = "Seleccione Articulo"
        ARTICULOS.respuesta_ref = ""
        ARTICULOS.respuesta_precio_sin_iva = "0,00"
        ARTICULOS.respuesta_tipo_iva = "1"
        ARTICULOS.respuesta_id = "-"
        id.Text = "-"
        ' ORIGEN holds "CLIENTES" only while the modal dialog is open, and is cleared right after
        ' it returns.
        ARTICULOS.ORIGEN = "CLIENTES"
        ARTICULOS.ShowDialog()
        ARTICULOS.ORIGEN = ""
        articulo.Text = ARTICULOS.respuesta_desc
        referencia_articulo.Text = ARTICULOS.respuesta_ref
        precio_unidad.Text = ARTICULOS.respuesta_precio_sin_iva
        ' Int truncates the returned type, so the default "1" selects index 1.
        iva.SelectedIndex = Int(ARTICULOS.respuesta_tipo_iva)
        id.Text = ARTICULOS.respuesta_id
        cantidad.Text = "1,00"
        descuento_linea.Text = "0,00"
        importe_linea.Text = "0,00"
        ' Recomputes the line total from the new price with quantity 1,00 and discount 0,00.
        calculo_precio()
    End Sub

    Private Sub articulo_KeyPress(sender As Object, e As KeyPressEventArgs)


        ' Clearing KeyChar drops every typed key, so the text changes only from code.
        e.KeyChar = Chr(0)
    End Sub

    Private Sub articulo_SelectedIndexChanged(sender As Object, e As EventArgs)
        Try
            If articulo.Text <> "Seleccione Articulo" Then
                Form1.busqu_art_linea_albaran_cliente_nombre(articulo.Text)
                calculo_precio()
            Else
                referencia_articulo.Text = ""
                precio_unidad.Text = "0,00"
                iva.SelectedIndex = 1

            End If
        Catch

        End Try
    End Sub

    ''' <summary>
    ''' Computes the line total from the textbox strings through VB implicit conversion, which uses
    ''' the current culture's decimal separator. For example, price 10,00 with discount 10,00 gives
    ''' 10 - 10*10/100 = 9, and quantity 2,00 then gives a total of 18. Afterwards, each field is
    ''' reformatted through Form1.poner_ceros_importes. Text that cannot be converted throws
    ''' InvalidCastException.
    ''' </summary>
    Private Sub calculo_precio()
        Dim precio_unidad_s_dcto As String
        precio_unidad_s_dcto = Math.Round(precio_unidad.Text - (precio_unidad.Text * descuento_linea.Text) / 100, 2)
        importe_linea.Text = Math.Round(cantidad.Text * precio_unidad_s_dcto, 2)
        importe_linea.Text = Form1.poner_ceros_importes(importe_linea.Text)
        descuento_linea.Text = Form1.poner_ceros_importes(descuento_linea.Text)
        cantidad.Text = Form1.poner_ceros_importes(cantidad.Text)
        precio_unidad.Text = Form1.poner_ceros_importes(precio_unidad.Text)

    End Sub

    Private Sub cantidad_Validated(sender As Object, e As EventArgs) Handles cantidad.Validated
        ' Text that cannot be converted leaves the fields unchanged instead of raising an error
        ' while focus moves.
        Try
            calculo_precio()
        Catch ex As InvalidCastException
        End Try
    End Sub

    Private Sub cantidad_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles cantidad.Validating

    End Sub

    Private Sub precio_unidad_TextChanged(sender As Object, e As EventArgs) Handles precio_unidad.TextChanged

    End Sub

    Private Sub precio_unidad_Validated(sender As Object, e As EventArgs) Handles precio_unidad.Validated
        Try
            calculo_precio()
        Catch ex As InvalidCastException
        End Try
    End Sub

    Private Sub descuento_linea_TextChanged(sender As Object, e As EventArgs) Handles descuento_linea.TextChanged

    End Sub

    Private Sub descuento_linea_Validated(sender As Object, e As EventArgs) Handles descuento_linea.Validated
        Try
            calculo_precio()
        Catch ex As InvalidCastException
        End Try
    End Sub

    Private Sub importe_linea_KeyPress(sender As Object, e As KeyPressEventArgs) Handles importe_linea.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    Private Sub importe_linea_TextChanged(sender As Object, e As EventArgs) Handles importe_linea.TextChanged

    End Sub

    Private Sub iva_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.KeyChar = Chr(0)
    End Sub

    Private Sub iva_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        ' The line needs either a chosen article or free text in articulo_pers.
        If (articulo.Text = "" Or articulo.Text = "Seleccione Articulo") And articulo_pers.Text = "" Then
            MsgBox("Por favor escoja un Articulo.")
            Exit Sub
        End If

        If cantidad.Text = "0" Or cantidad.Text = "0,00" Then
            MsgBox("Por favor introduzca una cantidad.")
            Exit Sub
        End If
        ' Recalculating here makes the saved total match the saved quantity, price and discount.
        ' On bad input, the error message is shown and nothing is written.
        Try
            calculo_precio()
        Catch ex As InvalidCastException
            MsgBox(ex.Message)
            Exit Sub
        End Try
        ' Closing first lets Open start from a closed connection even if another form left it
        ' open.
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Form1.dbCon.Open()
        Dim Select_menu As New MySqlCommand
        Try
        Dim art As String
        ' Free text in articulo_pers is used as the description only when no catalogue article is
        ' chosen.
        If articulo.Text = "" Or articulo.Text = "Seleccione Articulo" Then
            art = articulo_pers.Text
        Else
            art = articulo.Text
        End If
        Dim serie_linea As String = CStr(modificar_pedido_De_clientes.serie.SelectedIndex)
        If proviene_de = "Alta" Then
            serie_linea = CStr(alta_pedido_De_clientes.serie.SelectedIndex)
        End If
        ' Every value is sent as text through parameters. Articulo_Enviado always starts as 'No'.
        Select_menu.CommandText = "INSERT INTO LINEAS_PEDIDOS_DE_CLIENTES (codigo_pedido,serie_pedido,codigo_Articulo, referencia,descripcion_articulo,tipo_iva,cantidad,precio_compra_unidad,descuento_linea,total_linea,Articulo_Enviado,comentarios_Articulo) values(@codigo_albaran,@serie_albaran,@codigo_Articulo,@referencia,@descripcion_articulo,@tipo_iva,@cantidad,@precio_compra_unidad,@descuento_linea,@total_linea,'No',@comentarios_Articulo)"
        Select_menu.Parameters.AddWithValue("@codigo_albaran", n_pedido.Text)
        Select_menu.Parameters.AddWithValue("@serie_albaran", serie_linea)
        Select_menu.Parameters.AddWithValue("@codigo_Articulo", id.Text)
        Select_menu.Parameters.AddWithValue("@referencia", referencia_articulo.Text)
        Select_menu.Parameters.AddWithValue("@descripcion_articulo", art)
        Select_menu.Parameters.AddWithValue("@tipo_iva", CStr(iva.SelectedIndex))
        Select_menu.Parameters.AddWithValue("@cantidad", cantidad.Text)
        Select_menu.Parameters.AddWithValue("@precio_compra_unidad", precio_unidad.Text)
        Select_menu.Parameters.AddWithValue("@descuento_linea", descuento_linea.Text)
        Select_menu.Parameters.AddWithValue("@total_linea", importe_linea.Text)
        Select_menu.Parameters.AddWithValue("@comentarios_Articulo", comentarios_linea.Text)
        Select_menu.CommandType = CommandType.Text
        Select_menu.Connection = Form1.dbCon
        Select_menu.ExecuteNonQuery()
        Finally
            Form1.dbCon.Close()
            Select_menu.Dispose()
        End Try
        MsgBox("Datos Guardados")
        Me.Hide()
        ARTICULOS.respuesta_desc = "Seleccione Articulo"
        ARTICULOS.respuesta_ref = ""
        ARTICULOS.respuesta_precio_sin_iva = "0,00"
        ARTICULOS.respuesta_tipo_iva = "1"
        cantidad.Text = "1,00"
        descuento_linea.Text = "0,00"
        importe_linea.Text = "0,00"
        Me.Hide()
        ' Reloads the line list on the order form that opened this one, using the same series
        ' index that was saved.
        If proviene_de = "Alta" Then
            Form1.llenar_lineas_pedido_de_CLIENTES(n_pedido.Text, alta_pedido_De_clientes.serie.SelectedIndex)
        ElseIf proviene_de = "Modificar" Then
            Form1.llenar_lineas_mod_pedido_de_CLIENTES(n_pedido.Text, modificar_pedido_De_clientes.serie.SelectedIndex)
        End If

        n_pedido.Text = "-"
        id.Text = "-"

    End Sub

    Private Sub articulo_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles articulo.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    Private Sub articulo_TextChanged(sender As Object, e As EventArgs) Handles articulo.TextChanged

    End Sub
End Class
