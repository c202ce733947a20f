' Loads one stored order line from MySQL into the form, lets the user change the article,
' quantity, price and discount, and writes the line back with a parameterized UPDATE. Timer1
' starts the load; it reads the row whose ID is in id_linea. The article picker (Button1) and the
' Validated events of the quantity, price and discount boxes all recompute the total through
' calculo_precio. Saving (Button9) checks the input, recalculates and updates the row. It then
' hides the form, resets the shared ARTICULOS answer fields and refreshes the parent order's line
' list. The shared Form1.dbCon is closed before each Open and closed again after each use.
Imports MySql.Data.MySqlClient
''' <summary>
''' Edits one stored order line. The article, its VAT type, comments, quantity, unit price, discount
''' and total are written back; the article can only be changed with the picker (Button1).
''' </summary>
Public Class modificar_linea_de_pedido_de_Cliente
    ''' <summary>
    ''' Holds the UPDATE command built by the latest save; a new command replaces it on each save.
    ''' </summary>
    Dim cm As MySql.Data.MySqlClient.MySqlCommand
    ''' <summary>
    ''' Chooses which parent list is refreshed after saving: "Alta" or "Modificar". Any other value
    ''' refreshes nothing.
    ''' </summary>
    Public proviene_de As String

    Private Sub modificar_linea_de_pedido_de_Cliente_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
    ''' <summary>
    ''' Resets every field to its default and then fills the fields from the order line with this
    ''' ID. If no row matches, the defaults stay. The connection is closed first so that Open starts
    ''' from a closed state.
    ''' </summary>
    Sub cargar_datos_art(id As String)
        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If
        Form1.dbCon.Open()

        articulo_pers.Text = ""
        articulo.Text = "Seleccione Articulo"
        referencia_articulo.Text = ""

        ' Article fields are locked against typing; another article is chosen with the picker.
        articulo_pers.Enabled = False
        articulo.Enabled = False
        referencia_articulo.Enabled = False
        CheckBox1.Enabled = False

        comentarios_linea.Text = ""
        precio_unidad.Text = "0,00"
        descuento_linea.Text = "0,00"
        importe_linea.Text = "0,00"
        cantidad.Text = "1"


        Dim command As MySqlCommand = New MySqlCommand
        command.Connection = Form1.dbCon
        command.CommandText = "SELECT * FROM `LINEAS_PEDIDOS_DE_CLIENTES` WHERE `ID`=@id;"
        command.Parameters.AddWithValue("@id", id)
        command.CommandType = CommandType.Text
        Dim reader As IDataReader = command.ExecuteReader

        ' If several rows matched, each one overwrites the fields, so the last row read wins.
        While (reader.Read())

            articulo.Text = reader("descripcion_Articulo")
            referencia_articulo.Text = reader("referencia")
            ' Me is needed here because the parameter named id hides the id control.
            Me.id.Text = reader("codigo_articulo").ToString
            comentarios_linea.Text = reader("comentarios_articulo")
            precio_unidad.Text = reader("precio_compra_unidad")
            descuento_linea.Text = reader("descuento_linea")
            importe_linea.Text = reader("total_linea")
            cantidad.Text = reader("cantidad")
            ' tipo_iva is stored as a position in the iva list, the same encoding the save writes
            ' back with SelectedIndex.
            iva.SelectedIndex = Int(reader("tipo_iva"))

        End While
        reader.Close()
        Form1.dbCon.Close()

    End Sub

    ''' <summary>
    ''' Loads the line from id_linea, so id_linea must be filled before the timer fires. Disabling
    ''' the timer afterwards makes the load run once per enable.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        cargar_datos_art(id_linea.Text)
        Timer1.Enabled = False
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            GroupBox1.Visible = True
        Else
            GroupBox1.Visible = False

        End If
    End Sub

    ''' <summary>
    ''' Discards the edits. It resets the shared ARTICULOS answers so the next caller sees defaults,
    ''' then marks n_pedido and id with "-".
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
    ''' Looks up an article by the typed reference through Form1; an empty reference only shows a
    ''' message.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If referencia_articulo.Text = "" Then
            MsgBox("Por favor introduzca una referencia de Articulo")
        Else
            Form1.busqu_articulo_mod_linea_pedido_cliente(referencia_articulo.Text)
        End If
    End Sub

    ''' <summary>
    ''' Presets the ARTICULOS answers to defaults before the modal dialog opens. If the dialog
    ''' closes without a pick, the form gets "Seleccione Articulo", price 0,00, VAT index 1 and id
    ''' "-". ShowDialog blocks until the dialog closes; ORIGEN is then cleared. Quantity returns to
    ''' 1, so a 10,00 article gives a 10,00 total.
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
        ARTICULOS.ORIGEN = "CLIENTES"
        ARTICULOS.ShowDialog()
        ARTICULOS.ORIGEN = ""
        articulo.Text = ARTICULOS.respuesta_desc
        referencia_articulo.Text = ARTICULOS.respuesta_ref
        precio_unidad.Text = ARTICULOS.respuesta_precio_sin_iva
        iva.SelectedIndex = Int(ARTICULOS.respuesta_tipo_iva)
        id.Text = ARTICULOS.respuesta_id
        cantidad.Text = "1,00"
        descuento_linea.Text = "0,00"
        importe_linea.Text = "0,00"
        calculo_precio()
    End Sub

    Private Sub articulo_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.KeyChar = Chr(0)
    End Sub

    ''' <summary>
    ''' A description other than the placeholder looks up the article by name. The placeholder
    ''' clears the reference and price and selects VAT index 1. Any exception is swallowed.
    ''' </summary>
    Private Sub articulo_SelectedIndexChanged(sender As Object, e As EventArgs)
        Try
            If articulo.Text <> "Seleccione Articulo" Then
                Form1.busqu_art_mod_linea_pedido_cliente_nombre(articulo.Text)
            Else
                referencia_articulo.Text = ""
                precio_unidad.Text = "0,00"
                iva.SelectedIndex = 1
            End If
        Catch
        End Try
    End Sub
    ''' <summary>
    ''' True only when the price, discount and quantity texts are all numeric.
    ''' </summary>
    Private Function importes_validos() As Boolean
        Return IsNumeric(precio_unidad.Text) And IsNumeric(descuento_linea.Text) And IsNumeric(cantidad.Text)
    End Function

    ''' <summary>
    ''' Empty boxes become "0" first. The discount is a percentage taken off the unit price, rounded
    ''' to two places, and that result is multiplied by the quantity. Example: price 12,50, discount
    ''' 10 and quantity 3 give 12,50 − 1,25 = 11,25 per unit and a total of 33,75. The texts are
    ''' converted to numbers implicitly, using the current culture.
    ''' </summary>
    Private Sub calculo_precio()
        Dim tot1, tot2 As String
        If cantidad.Text = "" Then cantidad.Text = "0"
        If precio_unidad.Text = "" Then precio_unidad.Text = "0"
        If descuento_linea.Text = "" Then descuento_linea.Text = "0"
        If Not importes_validos() Then
            MsgBox("Por favor introduzca un numero valido.")
            Exit Sub
        End If


        tot1 = Math.Round(precio_unidad.Text - (precio_unidad.Text * descuento_linea.Text) / 100, 2)

        importe_linea.Text = Math.Round(cantidad.Text * tot1, 2)


        ' Reformatting happens after the calculation, so the total is worked out from the text as
        ' typed.
        importe_linea.Text = Form1.poner_ceros_importes(importe_linea.Text)
        descuento_linea.Text = Form1.poner_ceros_importes(descuento_linea.Text)
        cantidad.Text = Form1.poner_ceros_importes(cantidad.Text)
        precio_unidad.Text = Form1.poner_ceros_importes(precio_unidad.Text)


    End Sub


    ''' <summary>
    ''' Leaving the quantity, price or discount box recomputes the total.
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
    ''' Swallowing every keypress stops typing here; only calculo_precio sets the total.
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

    ''' <summary>
    ''' The zero-quantity check matches only the exact texts "0" and "0,00".
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        If articulo.Text = "" And articulo_pers.Text = "" Then
            MsgBox("Por favor escoja un Articulo.")
            Exit Sub
        End If

        If cantidad.Text = "0" Or cantidad.Text = "0,00" Then
            MsgBox("Por favor introduzca una cantidad.")
            Exit Sub
        End If


        ' Recomputing makes the stored total match the saved fields. For invalid numbers,
        ' calculo_precio shows the message and the save stops at the next check.
        calculo_precio()
        If Not importes_validos() Then
            Exit Sub
        End If
        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If
        Form1.dbCon.Open()
        Dim articulo_def As String
        ' The picked description wins; the custom text is used only when the description is empty.
        If articulo.Text = "" Then
            articulo_def = articulo_pers.Text
        Else
            articulo_def = articulo.Text
        End If


        Dim query As String
        query = "uPDAte LINEAS_PEDIDOS_DE_CLIENTES set " +
                "codigo_Articulo = @codigo_articulo, " +
                "referencia = @referencia, " +
                "descripcion_articulo = @descripcion, " +
                "tipo_iva = @tipo_iva, " +
                "comentarios_Articulo = @comentarios, " +
                "cantidad = @cantidad, " +
                "precio_compra_unidad = @precio, " +
                "descuento_linea = @descuento, " +
                "total_linea = @total " +
                "Where ID = @id"

        cm = New MySqlCommand
        cm.CommandText = query
        ' The article code comes from the id box, which holds "-" if the picker closed without a
        ' choice.
        cm.Parameters.AddWithValue("@codigo_articulo", id.Text)
        cm.Parameters.AddWithValue("@referencia", referencia_articulo.Text)
        cm.Parameters.AddWithValue("@descripcion", articulo_def)
        cm.Parameters.AddWithValue("@tipo_iva", CStr(iva.SelectedIndex))
        cm.Parameters.AddWithValue("@comentarios", comentarios_linea.Text)
        cm.Parameters.AddWithValue("@cantidad", cantidad.Text)
        cm.Parameters.AddWithValue("@precio", precio_unidad.Text)
        cm.Parameters.AddWithValue("@descuento", descuento_linea.Text)
        cm.Parameters.AddWithValue("@total", importe_linea.Text)
        ' The row is found by id_linea, the line's own key, not by the article code in id.
        cm.Parameters.AddWithValue("@id", id_linea.Text)
        cm.CommandType = CommandType.Text
        cm.Connection = Form1.dbCon
        cm.ExecuteNonQuery()
        Form1.dbCon.Close()
        MsgBox("Datos Guardados")



        Me.Hide()
        ' Resets the shared picker answers so that a later caller does not see this line's
        ' article.
        ARTICULOS.respuesta_desc = "Seleccione Articulo"
        ARTICULOS.respuesta_ref = ""
        ARTICULOS.respuesta_precio_sin_iva = "0,00"
        ARTICULOS.respuesta_tipo_iva = "1"

        cantidad.Text = "1,00"
        descuento_linea.Text = "0,00"
        importe_linea.Text = "0,00"
        Me.Hide()
        ' The series is read from whichever parent order form opened this editor.
        If proviene_de = "Alta" Then
            Form1.llenar_lineas_pedido_de_CLIENTES(n_pedido.Text, alta_pedido_De_clientes.serie.SelectedIndex)

        ElseIf proviene_de = "Modificar" Then
            Form1.llenar_lineas_mod_pedido_de_CLIENTES(n_pedido.Text, modificar_pedido_De_clientes.serie.SelectedIndex)

        End If
        n_pedido.Text = "-"
        id.Text = "-"
    End Sub

    ''' <summary>
    ''' Swallowing keypresses keeps the description box read-only to typing; only the picker or the
    ''' load changes it.
    ''' </summary>
    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles articulo.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles articulo.TextChanged

    End Sub
End Class
