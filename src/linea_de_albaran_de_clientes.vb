''' <summary>
''' A form for entering one line of a customer delivery note: the user picks an article through the
''' shared ARTICULOS dialog, by reference or by name, and the form recomputes the line total
''' whenever quantity, unit price or discount is validated. The respuesta_* fields of ARTICULOS
''' carry the chosen article's description, reference, net price, VAT type and id back into this
''' form. Saving inserts the line into LINEAS_ALBARANES_DE_CLIENTES through Form1's shared
''' connection, then hides and resets the form and asks Form1 to refill the line list of the calling
''' form. The note number comes from n_pedido, and proviene_de ("Alta" or "Modificar") decides which
''' caller's serie combo and line list are used.
''' </summary>
Public Class linea_de_albaran_de_CLIENTES

    ''' <summary>
    ''' When this is "Modificar" the serie comes from modificar_pedido_De_clientes, and any other
    ''' value takes it from alta_albaran_de_clientes. The line list is refreshed only for "Alta" or
    ''' "Modificar".
    ''' </summary>
    Public proviene_de As String
    Private Sub Linea_de_Pedido_a_PROVEEDORES_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' GroupBox1 is shown only while CheckBox1 is ticked.
        If CheckBox1.Checked = True Then
            GroupBox1.Visible = True
        Else
            GroupBox1.Visible = False
        End If
    End Sub

    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        ' Closing without saving puts the shared ARTICULOS answers and the amount fields back to
        ' their defaults, so the next opening starts from the placeholder article.
        ARTICULOS.respuesta_desc = "Seleccione Articulo"
        ARTICULOS.respuesta_ref = ""
        ARTICULOS.respuesta_precio_sin_iva = "0,00"
        ARTICULOS.respuesta_tipo_iva = "1"
        cantidad.Text = "1,00"
        descuento_linea.Text = "0,00"
        importe_linea.Text = "0,00"
        Me.Hide()
        n_pedido.Text = "-"
        id.Text = "-"
    End Sub

    Private Sub TextBox3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cantidad.TextChanged

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' An empty reference is rejected; otherwise Form1 performs the lookup for this line.
        If referencia_articulo.Text = "" Then
            MsgBox("Por favor introduzca una referencia de Articulo")
        Else
            Form1.busqu_articulo_linea_alta_albaran_cliente(referencia_articulo.Text)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Registers this form in ARTICULOS as the one that opened it.
        ARTICULOS.reclamado_por = Me
        Form1.llenarARTICULOS_nuevo()
        ' The defaults are preset before the dialog opens, so if it closes without a choice the
        ' fields below receive the placeholder text, price 0,00, VAT index 1 and id "-".
        ARTICULOS.respuesta_desc = "Seleccione Articulo"
        ARTICULOS.respuesta_ref = ""
        ARTICULOS.respuesta_precio_sin_iva = "0,00"
        ARTICULOS.respuesta_tipo_iva = "1"
        ARTICULOS.respuesta_id = "-"
        id.Text = "-"
        ARTICULOS.ORIGEN = "CLIENTES"
        ' ShowDialog blocks until ARTICULOS closes; ORIGEN is cleared afterwards so later openings
        ' don't inherit "CLIENTES".
        ARTICULOS.ShowDialog()
        ARTICULOS.ORIGEN = ""
        articulo.Text = ARTICULOS.respuesta_desc
        referencia_articulo.Text = ARTICULOS.respuesta_ref
        precio_unidad.Text = ARTICULOS.respuesta_precio_sin_iva
        ' The VAT type string is used directly as the combo index; the default "1" selects index
        ' 1.
        iva.SelectedIndex = Int(ARTICULOS.respuesta_tipo_iva)
        id.Text = ARTICULOS.respuesta_id
        cantidad.Text = "1,00"
        descuento_linea.Text = "0,00"
        importe_linea.Text = "0,00"
        ' Recomputes the total for the new price with quantity 1 and no discount.
        calculo_precio()
    End Sub

    Private Sub articulo_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        e.KeyChar = ""
    End Sub

    Private Sub articulo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            ' With the placeholder selected, the reference and price are cleared instead of being
            ' looked up.
            If articulo.Text <> "Seleccione Articulo" Then
                Form1.busqu_art_linea_pedido_cliente_nombre(articulo.Text)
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
    ''' Worked example: price 10,00, discount 15, quantity 3 gives a discounted price of 10 -
    ''' 150/100 = 8,5 and a line total of 25,5. The text fields are converted to numbers implicitly,
    ''' following the current culture.
    ''' </summary>
    Private Sub calculo_precio()
        Dim precio_c_dto As String = ""
        ' Empty fields become "0" so that the arithmetic below has a number to convert.
        If cantidad.Text = "" Then cantidad.Text = "0"
        If precio_unidad.Text = "" Then precio_unidad.Text = "0"
        If descuento_linea.Text = "" Then descuento_linea.Text = "0"
        precio_c_dto = Math.Round((precio_unidad.Text - ((precio_unidad.Text * descuento_linea.Text) / 100)), 2)
        importe_linea.Text = Math.Round((cantidad.Text * precio_c_dto), 2)
        ' All four fields are rewritten through Form1.poner_ceros_importes, so their display
        ' format follows that routine.
        importe_linea.Text = Form1.poner_ceros_importes(importe_linea.Text)
        descuento_linea.Text = Form1.poner_ceros_importes(descuento_linea.Text)
        cantidad.Text = Form1.poner_ceros_importes(cantidad.Text)
        precio_unidad.Text = Form1.poner_ceros_importes(precio_unidad.Text)

    End Sub
    ''' <summary>
    ''' The total is recomputed each time the user leaves the quantity, price or discount field.
    ''' </summary>
    Private Sub cantidad_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles cantidad.Validated
        calculo_precio()
    End Sub
    Private Sub cantidad_Validating(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles cantidad.Validating

    End Sub

    Private Sub precio_unidad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles precio_unidad.TextChanged

    End Sub

    Private Sub precio_unidad_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles precio_unidad.Validated
        calculo_precio()
    End Sub

    Private Sub descuento_linea_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles descuento_linea.TextChanged

    End Sub
    Private Sub descuento_linea_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles descuento_linea.Validated
        calculo_precio()
    End Sub

    Private Sub importe_linea_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles importe_linea.KeyPress
        e.KeyChar = ""
    End Sub

    Private Sub importe_linea_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles importe_linea.TextChanged

    End Sub

    Private Sub iva_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        e.KeyChar = ""
    End Sub

    Private Sub iva_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        ' A line needs either a catalogue article or free text in articulo_pers.
        If (articulo.Text = "" Or articulo.Text = "Seleccione Articulo") And articulo_pers.Text = "" Then
            MsgBox("Por favor escoja un Articulo.")
        Else
            ' Only the exact texts "0" and "0,00" count as a missing quantity.
            If cantidad.Text = "0" Or cantidad.Text = "0,00" Then
                MsgBox("Por favor introduzca una cantidad.")
            Else

                ' Recomputing first makes total_linea match the current quantity, price and
                ' discount.
                calculo_precio()

                ' Closing first means Open starts from a closed connection, whatever state an
                ' earlier caller left it in.
                If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()
                Form1.dbCon.Open()
                Dim articulo_a_introducir As String
                Dim linea_insertar As New MySql.Data.MySqlClient.MySqlCommand
                ' Free text is stored as the description only when no catalogue article is chosen.
                If articulo.Text = "" Or articulo.Text = "Seleccione Articulo" Then
                    articulo_a_introducir = articulo_pers.Text
                Else
                    articulo_a_introducir = articulo.Text
                End If
                ' Values are bound as parameters; @codigo_pedido and @serie_pedido fill
                ' codigo_albaran and serie_albaran, and Articulo_Enviado is always written as
                ' 'No'.
                linea_insertar.CommandText = "INSERT INTO LINEAS_ALBARANES_DE_CLIENTES (codigo_albaran,serie_albaran,codigo_Articulo, referencia,descripcion_articulo,tipo_iva,cantidad,precio_compra_unidad,descuento_linea,total_linea,Articulo_Enviado,comentarios_Articulo) values(@codigo_pedido,@serie_pedido,@codigo_articulo,@referencia,@descripcion_articulo,@tipo_iva,@cantidad,@precio_compra_unidad,@descuento_linea,@total_linea,'No',@comentarios_articulo)"
                linea_insertar.Parameters.AddWithValue("@codigo_pedido", n_pedido.Text)
                ' The serie is stored as the SelectedIndex of the calling form's serie combo,
                ' converted to text.
                linea_insertar.Parameters.AddWithValue("@serie_pedido", CStr(If(proviene_de = "Modificar", modificar_pedido_De_clientes.serie.SelectedIndex, alta_albaran_de_clientes.serie.SelectedIndex)))
                linea_insertar.Parameters.AddWithValue("@codigo_articulo", id.Text)
                linea_insertar.Parameters.AddWithValue("@referencia", referencia_articulo.Text)
                linea_insertar.Parameters.AddWithValue("@descripcion_articulo", articulo_a_introducir)
                ' The VAT type is stored as the combo index, which is the same number ARTICULOS
                ' returns in respuesta_tipo_iva.
                linea_insertar.Parameters.AddWithValue("@tipo_iva", CStr(iva.SelectedIndex))
                linea_insertar.Parameters.AddWithValue("@cantidad", cantidad.Text)
                linea_insertar.Parameters.AddWithValue("@precio_compra_unidad", precio_unidad.Text)
                linea_insertar.Parameters.AddWithValue("@descuento_linea", descuento_linea.Text)
                linea_insertar.Parameters.AddWithValue("@total_linea", importe_linea.Text)
                linea_insertar.Parameters.AddWithValue("@comentarios_articulo", comentarios_linea.Text)
                linea_insertar.CommandType = CommandType.Text
                linea_insertar.Connection = Form1.dbCon
                linea_insertar.ExecuteNonQuery()
                Form1.dbCon.Close()

                MsgBox("Datos Guardados")
                Me.Hide()
                'Rutina de limpiar el formulario
                ARTICULOS.respuesta_desc = "Seleccione Articulo"
                ARTICULOS.respuesta_ref = ""
                ARTICULOS.respuesta_precio_sin_iva = "0,00"
                ARTICULOS.respuesta_tipo_iva = "1"

                cantidad.Text = "1,00"
                descuento_linea.Text = "0,00"
                importe_linea.Text = "0,00"

                Me.Hide()
                ' The refresh reads n_pedido, so it has to run before n_pedido is reset to "-"
                ' below.
                If proviene_de = "Alta" Then
                    Form1.llenar_lineas_albaran_de_CLIENTES(n_pedido.Text, alta_albaran_de_clientes.serie.SelectedIndex)
                ElseIf proviene_de = "Modificar" Then
                    Form1.llenar_lineas_mod_albaran_de_CLIENTES(n_pedido.Text, modificar_pedido_De_clientes.serie.SelectedIndex)
                End If

                ' "-" marks an empty line, the same value Button8 and Button1 leave in these
                ' fields.
                n_pedido.Text = "-"
                id.Text = "-"


            End If
        End If

    End Sub

    Private Sub articulo_KeyPress1(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles articulo.KeyPress
        e.KeyChar = ""
    End Sub

    Private Sub articulo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles articulo.TextChanged

    End Sub
End Class
