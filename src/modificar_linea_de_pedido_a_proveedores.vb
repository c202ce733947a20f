' Edits one line of a purchase order to suppliers, stored in LINEAS_PEDIDOS_A_PROVEEDORES. When
' Timer1 ticks, cargar_datos_art loads the row named by id_linea. Button1 opens the ARTICULOS
' picker modally and copies its respuesta_* fields back into the form. Leaving the quantity, price
' or discount box recalculates the total through calculo_precio. Button9 recalculates, updates the
' row, resets the picker's shared answer fields, hides the form and asks Form1 to refresh the
' order's lines. State is shared through the ARTICULOS form's public fields and the single
' connection Form1.dbCon.
Imports MySql.Data.MySqlClient
Public Class modificar_linea_de_pedido_a_proveedores

    ''' <summary>
    ''' A new command is created for each save in Button9 and stored here.
    ''' </summary>
    Dim cm As MySqlCommand
    ''' <summary>
    ''' The caller sets this. After a save, "Alta" or "Modificar" selects which Form1 list of order
    ''' lines is refreshed, and any other value refreshes none.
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
    ''' Cancels without saving. The form is hidden rather than closed, so the instance and its
    ''' fields persist for the next use; n_pedido and id go back to "-".
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        'guarda valores por defecto para la siguiente vez que accede
        ARTICULOS.respuesta_desc = "Seleccione Articulo"
        ARTICULOS.respuesta_ref = ""
        ARTICULOS.respuesta_precio_sin_iva = "0,00"
        ARTICULOS.respuesta_tipo_iva = "1"
        cantidad.Text = "1,00"
        descuento_linea.Text = "0,00"
        importe_linea.Text = "0,00"
        Hide()
        n_pedido.Text = "-"
        id.Text = "-"
    End Sub
   
    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles cantidad.TextChanged

    End Sub
    ''' <summary>
    ''' An empty reference stops here with a message. Otherwise the lookup is handed to
    ''' Form1.busqu_articulo_mod_linea_pedido_provee.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If referencia_articulo.Text = "" Then
            MsgBox("Por favor introduzca una referencia de Articulo")
            Exit Sub
        Else
            ' se crea en el form1
            Form1.busqu_articulo_mod_linea_pedido_provee(referencia_articulo.Text)
        End If
    End Sub
    ''' <summary>
    ''' The picker's answer fields are preset to defaults before it opens. If it closes with no
    ''' choice, the form gets "Seleccione Articulo", an empty reference, 0,00, VAT index 1 and id
    ''' "-".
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
        ARTICULOS.ORIGEN = "PROVEEDOR"
        ' ShowDialog blocks until the picker closes, so ORIGEN is "PROVEEDOR" only while it is
        ' open and the reads below see its final answers.
        ARTICULOS.ShowDialog()
        ARTICULOS.ORIGEN = ""
        articulo.Text = ARTICULOS.respuesta_desc
        referencia_articulo.Text = ARTICULOS.respuesta_ref
        precio_unidad.Text = ARTICULOS.respuesta_precio_sin_iva
        ' Int converts the picker's VAT string to a number, so "1" selects index 1; non-numeric
        ' text throws here.
        iva.SelectedIndex = Int(ARTICULOS.respuesta_tipo_iva)

        id.Text = ARTICULOS.respuesta_id
        cantidad.Text = "1,00"
        descuento_linea.Text = "0,00"
        importe_linea.Text = "0,00"
        ' The quantity is 1 and the discount is zero, so the total equals the unit price, for
        ' example 12,5 gives 12,50.
        calculo_precio()
    End Sub

    ''' <summary>
    ''' Setting KeyChar to Nothing discards every typed key, so the article can only be chosen from
    ''' the list.
    ''' </summary>
    Private Sub articulo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles articulo.KeyPress
        e.KeyChar = Nothing
    End Sub
    ''' <summary>
    ''' Choosing the placeholder clears the reference, sets the price to 0,00 and the VAT index to
    ''' 1. Any other text goes to Form1's lookup by name, and its exceptions are shown in a message
    ''' box.
    ''' </summary>
    Private Sub articulo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles articulo.SelectedIndexChanged
        Try

            If articulo.Text <> "Seleccione Articulo" Then
                Form1.busqu_art_mod_linea_pedido_prove_nombre(articulo.Text)
            Else
                referencia_articulo.Text = ""
                precio_unidad.Text = "0,00"
                iva.SelectedIndex = 1
            End If

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Empty boxes become "0" first so that they convert to numbers. Conversion errors propagate,
    ''' and every caller catches them.
    ''' </summary>
    Private Sub calculo_precio()
        If cantidad.Text = "" Then cantidad.Text = "0"
        If precio_unidad.Text = "" Then precio_unidad.Text = "0"
        If descuento_linea.Text = "" Then descuento_linea.Text = "0"
        ' Each text box is converted to a number using the current culture, so a comma is the
        ' decimal separator; non-numeric text throws. The discounted unit price is
        ' rounded first, and the total is quantity times that rounded price: 10,00 with 15 % gives
        ' 8,50, and 3 × 8,50 gives 25,50.
        Dim precio_despues_del_desc As String = Math.Round(precio_unidad.Text - precio_unidad.Text * descuento_linea.Text / 100, 2)

        Dim total_linea As String = Math.Round(cantidad.Text * precio_despues_del_desc, 2)

        importe_linea.Text = total_linea

        ' The total, discount, quantity and price are all normalised by the same
        ' Form1.poner_ceros_importes routine after the calculation.
        importe_linea.Text = Form1.poner_ceros_importes(importe_linea.Text)
        descuento_linea.Text = Form1.poner_ceros_importes(descuento_linea.Text)
        cantidad.Text = Form1.poner_ceros_importes(cantidad.Text)
        precio_unidad.Text = Form1.poner_ceros_importes(precio_unidad.Text)
    End Sub

    ''' <summary>
    ''' Validated fires after focus leaves the box. Non-numeric text is reported and left as typed,
    ''' and the total keeps its previous value.
    ''' </summary>
    Private Sub cantidad_Validated(sender As Object, e As EventArgs) Handles cantidad.Validated
        Try
            calculo_precio()
        Catch ex As Exception
            MsgBox("Por favor introduzca un número válido.")
        End Try
    End Sub

    Private Sub cantidad_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles cantidad.Validating

    End Sub

    Private Sub precio_unidad_TextChanged(sender As Object, e As EventArgs) Handles precio_unidad.TextChanged

    End Sub

    Private Sub precio_unidad_Validated(sender As Object, e As EventArgs) Handles precio_unidad.Validated
        Try
            calculo_precio()
        Catch ex As Exception
            MsgBox("Por favor introduzca un número válido.")
        End Try
    End Sub

    Private Sub descuento_linea_TextChanged(sender As Object, e As EventArgs) Handles descuento_linea.TextChanged

    End Sub

    Private Sub descuento_linea_Validated(sender As Object, e As EventArgs) Handles descuento_linea.Validated
        Try
            calculo_precio()
        Catch ex As Exception
            MsgBox("Por favor introduzca un número válido.")
        End Try
    End Sub

    ''' <summary>
    ''' The total cannot be typed. It changes only through calculo_precio or when a row is loaded.
    ''' </summary>
    Private Sub importe_linea_KeyPress(sender As Object, e As KeyPressEventArgs) Handles importe_linea.KeyPress
        e.KeyChar = Nothing
    End Sub

    Private Sub importe_linea_TextChanged(sender As Object, e As EventArgs) Handles importe_linea.TextChanged

    End Sub

    Private Sub iva_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.KeyChar = Nothing

    End Sub

    Private Sub iva_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' A line needs either a listed article or free text in articulo_pers, and a non-zero quantity.
    ''' It is recalculated before saving so that the stored total matches the boxes, and an invalid
    ''' number stops before the database is touched.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        If articulo.Text = "" And articulo_pers.Text = "" Then
            MsgBox("Por favor escoja un Articulo.")
        ElseIf cantidad.Text = "0" Or cantidad.Text = "0,00" Then
            MsgBox("Por favor introduzca una cantidad.")
        Else
            Try
                calculo_precio()
            Catch ex As Exception
                MsgBox("Por favor introduzca un número válido.")
                Exit Sub
            End Try

            If Form1.dbCon IsNot Nothing Then
                Form1.dbCon.Close()
            End If
            Form1.dbCon.Open()

            ' ACTUALIZAR DATOS
            Dim desc_articulo As String
            ' The free-text description is used only when the article combo is empty.
            If articulo.Text = "" Then
                desc_articulo = articulo_pers.Text
            Else
                desc_articulo = articulo.Text
            End If

            ' The article (as chosen with the picker), its VAT type, comments, quantity, price,
            ' discount and total are written.
            Dim sqlinst As String = "uPDAte LINEAS_PEDIDOS_A_PROVEEDORES set codigo_Articulo = @codigo_articulo, referencia = @referencia, referencia_proveedor = @referencia, descripcion_articulo = @descripcion, tipo_iva = @tipo_iva, comentarios_Articulo = @comentarios, cantidad = @cantidad, precio_compra_unidad = @precio, descuento_linea = @descuento, total_linea = @total Where ID = @id"
            cm = New MySqlCommand
            With cm
                .CommandText = sqlinst
                .CommandType = CommandType.Text
                .Connection = Form1.dbCon
                ' codigo_articulo comes from the id box, filled by the picker or by the loaded
                ' row. The row to update is identified by id_linea. Values are passed as the text
                ' shown in the boxes.
                .Parameters.AddWithValue("@codigo_articulo", id.Text)
                .Parameters.AddWithValue("@referencia", referencia_articulo.Text)
                .Parameters.AddWithValue("@descripcion", desc_articulo)
                ' The VAT type is stored as the combo's index, and cargar_datos_art reads it back
                ' as SelectedIndex, so the order of the iva items defines these codes.
                .Parameters.AddWithValue("@tipo_iva", CStr(iva.SelectedIndex))
                .Parameters.AddWithValue("@comentarios", comentarios_linea.Text)
                .Parameters.AddWithValue("@cantidad", cantidad.Text)
                .Parameters.AddWithValue("@precio", precio_unidad.Text)
                .Parameters.AddWithValue("@descuento", descuento_linea.Text)
                .Parameters.AddWithValue("@total", importe_linea.Text)
                .Parameters.AddWithValue("@id", id_linea.Text)
                .ExecuteNonQuery()
            End With
            Form1.dbCon.Close()
            MsgBox("Datos Guardados")


            'guarda valores por defecto para la siguiente vez que accede
            Hide()
            ARTICULOS.respuesta_desc = "Seleccione Articulo"
            ARTICULOS.respuesta_ref = ""
            ARTICULOS.respuesta_precio_sin_iva = "0,00"
            ARTICULOS.respuesta_tipo_iva = "1"
            cantidad.Text = "1,00"
            descuento_linea.Text = "0,00"
            importe_linea.Text = "0,00"

            Hide()
            ' The refresh must run before n_pedido is reset to "-" below, because it uses the
            ' order number.
            If proviene_de = "Alta" Then
                Form1.llenar_lineas_pedido_A_Proveedores(n_pedido.Text)

            ElseIf proviene_de = "Modificar" Then
                Form1.llenar_lineas_mod_pedido_A_Proveedores(n_pedido.Text)
            End If
            n_pedido.Text = "-"
            id.Text = "-"

        End If
    End Sub

    ''' <summary>
    ''' The line loaded is whatever id_linea holds when the tick fires. Disabling the timer makes
    ''' the load run once for each time the timer is enabled.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        cargar_datos_art(id_linea.Text)
        Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' The fields are reset to defaults before the query, so if no row matches the form shows blank
    ''' defaults. If several rows match, the loop leaves the last one's values.
    ''' </summary>
    Public Sub cargar_datos_art(id As String)
        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If
        Form1.dbCon.Open()
        articulo_pers.Text = ""
        articulo.Text = "Seleccione Articulo"
        referencia_articulo.Text = ""

        ' The article fields are locked against typing; another article is chosen with the picker.
        articulo_pers.Enabled = False
        articulo.Enabled = False
        referencia_articulo.Enabled = False
        CheckBox1.Enabled = False

        comentarios_linea.Text = ""
        precio_unidad.Text = "0,00"
        descuento_linea.Text = "0,00"
        importe_linea.Text = "0,00"
        cantidad.Text = "1"
        Dim cmpro = New MySqlCommand
        cmpro.Connection = Form1.dbCon
        cmpro.CommandText = "SELECT * FROM `LINEAS_PEDIDOS_A_PROVEEDORES` WHERE `ID`=@id;"
        cmpro.Parameters.AddWithValue("@id", id)
        cmpro.CommandType = CommandType.Text
        Dim rdr2 As IDataReader = cmpro.ExecuteReader()
        While rdr2.Read()
            articulo.Text = rdr2("descripcion_Articulo")
            referencia_articulo.Text = rdr2("referencia")
            ' Me is needed because the parameter id hides the form's id text box.
            Me.id.Text = rdr2("codigo_Articulo").ToString
            comentarios_linea.Text = rdr2("comentarios_articulo")
            precio_unidad.Text = rdr2("precio_compra_unidad")
            descuento_linea.Text = rdr2("descuento_linea")
            importe_linea.Text = rdr2("total_linea")
            cantidad.Text = rdr2("cantidad")
            ' The stored VAT code becomes the combo index, the reverse of the save in Button9.
            iva.SelectedIndex = Int(rdr2("tipo_iva"))
        End While
        rdr2.Close()
        Form1.dbCon.Close()
    End Sub

    Private Sub articulo_pers_TextChanged(sender As Object, e As EventArgs) Handles articulo_pers.TextChanged

    End Sub
End Class
