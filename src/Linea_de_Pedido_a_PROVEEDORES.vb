' This form captures one line of a purchase order to a supplier and inserts it into
' LINEAS_PEDIDOS_A_PROVEEDORES. The article comes from the ARTICULOS dialog, from a reference
' lookup, or from the articulo combo. ARTICULOS and this form share state through the public
' respuesta_* fields: they are set to defaults before the dialog and read back after it. Form1
' owns the database connection, the article lookups, amount formatting and the grid refresh.
' calculo_precio keeps importe_linea in step with quantity, price and discount, and the save reads
' n_pedido.Text as the order code.
Imports MySql.Data.MySqlClient
Public Class Linea_de_Pedido_a_PROVEEDORES
    ''' <summary>
    ''' Only "Alta" and "Modificar" lead to a grid refresh in Form1 after saving. Any other value
    ''' saves the line without refreshing.
    ''' </summary>
    Public proviene_de As String


    Private Sub Linea_de_Pedido_a_PROVEEDORES_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            GroupBox1.Visible = True

        Else
            GroupBox1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Cancel resets the shared ARTICULOS answers and the numeric fields, then hides the form. The
    ''' form is only hidden, so setting n_pedido and id to "-" keeps a stale order or article code
    ''' from carrying into the next use.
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
        n_pedido.Text = "-"
        id.Text = "-"
    End Sub



    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles cantidad.TextChanged

    End Sub

    ''' <summary>
    ''' An empty reference is rejected. Otherwise the lookup by reference is delegated to Form1.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If referencia_articulo.Text = "" Then
            MsgBox("Por favor introduzca una referencia de Articulo")
        Else
            Form1.busqu_articulo_linea_pedido_provee(referencia_articulo.Text)

        End If

    End Sub

    ''' <summary>
    ''' The requester and the refilled list are set up before the dialog opens. Defaults are preset
    ''' so that closing the dialog without a choice leaves placeholder values and id "-".
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ARTICULOS.reclamado_por = Me
        Form1.llenarARTICULOS_nuevo()

        ARTICULOS.respuesta_desc = "Seleccione Articulo"
        ARTICULOS.respuesta_ref = ""
        ARTICULOS.respuesta_precio_sin_iva = "0,00"
        ARTICULOS.respuesta_tipo_iva = "1"
        ARTICULOS.respuesta_id = "-"
        id.Text = "-"

        ' ORIGEN is "PROVEEDOR" only while the modal dialog runs and is cleared once it returns.
        ARTICULOS.ORIGEN = "PROVEEDOR"

        ARTICULOS.ShowDialog()
        ARTICULOS.ORIGEN = ""

        articulo.Text = ARTICULOS.respuesta_desc
        referencia_articulo.Text = ARTICULOS.respuesta_ref
        precio_unidad.Text = ARTICULOS.respuesta_precio_sin_iva
        ' The numeric tipo_iva string is used directly as the iva combo index, and the default "1"
        ' selects the second entry.
        iva.SelectedIndex = Int(ARTICULOS.respuesta_tipo_iva)
        id.Text = ARTICULOS.respuesta_id
        cantidad.Text = "1,00"
        descuento_linea.Text = "0,00"
        importe_linea.Text = "0,00"
        ' With quantity 1 and discount 0, the total equals the chosen unit price.
        calculo_precio()

    End Sub

    ''' <summary>
    ''' Every keystroke is discarded, so articulo can only change by selection.
    ''' </summary>
    Private Sub articulo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles articulo.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    Private Sub articulo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles articulo.SelectedIndexChanged
        Try
            ' The placeholder text resets the reference, the price and iva index 1. Any other text
            ' is looked up by name, and if that lookup throws, the same fields are reset and the
            ' message is shown.
            If articulo.Text <> "Seleccione Articulo" Then
                Form1.busqu_art_linea_pedido_prove_nombre(articulo.Text)
            Else
                referencia_articulo.Text = ""

                precio_unidad.Text = "0,00"
                iva.SelectedIndex = 1

            End If



        Catch ex As Exception
            referencia_articulo.Text = ""
            precio_unidad.Text = "0,00"
            iva.SelectedIndex = 1
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Empty inputs become "0" first. The discount is a percentage taken off the unit price, which
    ''' is rounded to 2 decimals before multiplying by the quantity. Example: price 10, discount 15,
    ''' quantity 3 gives 10 - 1.5 = 8.5, then 8.5 * 3 = 25.5. Because the unit price is rounded
    ''' first, price 0.333 with quantity 3 totals 0.99.
    ''' </summary>
    Private Sub calculo_precio()
        Dim importe_calculo As String
        If cantidad.Text = "" Then cantidad.Text = "0"
        If precio_unidad.Text = "" Then precio_unidad.Text = "0"
        If descuento_linea.Text = "" Then descuento_linea.Text = "0"

        importe_calculo = Math.Round(CDbl(precio_unidad.Text) - CDbl(precio_unidad.Text) * CDbl(descuento_linea.Text) / 100, 2)
        importe_linea.Text = Math.Round(CDbl(cantidad.Text) * importe_calculo, 2)
        ' Values are parsed with the current culture, so the comma defaults like "0,00" only parse
        ' where comma is the decimal separator. A non-numeric field throws here.
        importe_linea.Text = Form1.poner_ceros_importes(importe_linea.Text)
        ' The inputs are passed through the same formatter as the total, so all four fields show
        ' amounts in one form.
        descuento_linea.Text = Form1.poner_ceros_importes(descuento_linea.Text)
        cantidad.Text = Form1.poner_ceros_importes(cantidad.Text)
        precio_unidad.Text = Form1.poner_ceros_importes(precio_unidad.Text)

    End Sub

    ''' <summary>
    ''' Each of the three numeric fields recomputes the total on Validated, that is, when focus
    ''' leaves it. Their TextChanged handlers do nothing, so the total does not change while the
    ''' user is typing.
    ''' </summary>
    Private Sub cantidad_Validated(sender As Object, e As EventArgs) Handles cantidad.Validated

        calculo_precio()
    End Sub

    Private Sub cantidad_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles cantidad.Validating

    End Sub

    Private Sub precio_unidad_TextChanged(sender As Object, e As EventArgs) Handles precio_unidad.TextChanged
    End Sub

    Private Sub precio_unidad_Validated(sender As Object, e As EventArgs) Handles precio_unidad.Validated

        calculo_precio()
    End Sub

    Private Sub descuento_linea_TextChanged(sender As Object, e As EventArgs) Handles descuento_linea.TextChanged
    End Sub

    Private Sub descuento_linea_Validated(sender As Object, e As EventArgs) Handles descuento_linea.Validated
        calculo_precio()
    End Sub

    ''' <summary>
    ''' importe_linea takes no typed input; only calculo_precio writes it.
    ''' </summary>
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
        ' Either a catalogue article or free text in articulo_pers is required. A quantity is
        ' rejected only when its text is exactly "0" or "0,00".
        If (articulo.Text = "" Or articulo.Text = "Seleccione Articulo") And articulo_pers.Text = "" Then
            MsgBox("Por favor escoja un Articulo.")
        ElseIf cantidad.Text = "0" Or cantidad.Text = "0,00" Then
            MsgBox("Por favor introduzca una cantidad.")
        Else
            ' Recomputing here keeps total_linea consistent even if the last edited field was
            ' never validated.
            calculo_precio()

            'guardar linea
            If Form1.dbCon IsNot Nothing Then
                ' The shared connection is closed before being opened, so Open starts from a
                ' closed state.
                Form1.dbCon.Close()
            End If
            Form1.dbCon.Open()
            Dim Comando6 As New MySqlCommand
            Dim art_guar2 As String
            'agregado nuevo : el campo articulo personalizado
            If articulo.Text = "" Or articulo.Text = "Seleccione Articulo" Then
                art_guar2 = articulo_pers.Text
            Else
                art_guar2 = articulo.Text
            End If
            ' New lines are always stored with Articulo_recibido 'No'. referencia and
            ' referencia_proveedor both receive the same reference text.
            Comando6.CommandText = "INSERT INTO LINEAS_PEDIDOS_A_PROVEEDORES (codigo_pedido,codigo_Articulo, referencia,referencia_proveedor,descripcion_articulo,tipo_iva,cantidad,precio_compra_unidad,descuento_linea,total_linea,Articulo_recibido,comentarios_Articulo) values(@codigo_pedido,@codigo_articulo,@referencia,@referencia_proveedor,@descripcion_articulo,@tipo_iva,@cantidad,@precio_compra_unidad,@descuento_linea,@total_linea,'No',@comentarios_articulo)"
            Comando6.Parameters.AddWithValue("@codigo_pedido", n_pedido.Text)
            Comando6.Parameters.AddWithValue("@codigo_articulo", id.Text)
            Comando6.Parameters.AddWithValue("@referencia", referencia_articulo.Text)
            Comando6.Parameters.AddWithValue("@referencia_proveedor", referencia_articulo.Text)
            Comando6.Parameters.AddWithValue("@descripcion_articulo", art_guar2)
            ' tipo_iva is stored as the combo index, so the order of the iva items must match the
            ' stored codes.
            Comando6.Parameters.AddWithValue("@tipo_iva", CStr(iva.SelectedIndex))
            Comando6.Parameters.AddWithValue("@cantidad", cantidad.Text)
            Comando6.Parameters.AddWithValue("@precio_compra_unidad", precio_unidad.Text)
            Comando6.Parameters.AddWithValue("@descuento_linea", descuento_linea.Text)
            Comando6.Parameters.AddWithValue("@total_linea", importe_linea.Text)
            Comando6.Parameters.AddWithValue("@comentarios_articulo", comentarios_linea.Text)

            Comando6.CommandType = System.Data.CommandType.Text
            Comando6.Connection = Form1.dbCon
            Comando6.ExecuteNonQuery()
            Form1.dbCon.Close()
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

            ' The refresh uses n_pedido before it is reset below.
            If proviene_de = "Alta" Then
                Form1.llenar_lineas_pedido_A_Proveedores(n_pedido.Text)
            ElseIf proviene_de = "Modificar" Then
                Form1.llenar_lineas_mod_pedido_A_Proveedores(n_pedido.Text)
            End If
            n_pedido.Text = "-"
            id.Text = "-"

        End If
    End Sub
End Class
