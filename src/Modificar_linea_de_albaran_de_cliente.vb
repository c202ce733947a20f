' Edits one existing line of a customer delivery note stored in LINEAS_ALBARANES_DE_CLIENTES.
' Timer1's tick loads the row whose ID is in id_linea into the fields. The article can be replaced
' through the ARTICULOS dialog or looked up by reference through Form1, and leaving quantity,
' price or discount recomputes the line total. Saving updates the row, hides the form, resets the
' shared ARTICULOS answers and asks Form1 to refresh the lines grid of the parent form named by
' proviene_de. All database work goes through the shared Form1.dbCon connection, which each step
' closes, reopens and closes again.
Imports MySql.Data.MySqlClient

Public Class modificar_linea_de_albaran_de_Cliente
    ''' <summary>
    ''' Reused by each save in Button9_Click, where a new command replaces it every time.
    ''' </summary>
    Dim cm As MySqlCommand
    ''' <summary>
    ''' Chooses which parent grid is refreshed after saving: "Alta" or "Modificar". Any other value
    ''' skips the refresh.
    ''' </summary>
    Public proviene_de As String

    Private Sub modificar_linea_de_pedido_de_Cliente_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Fields are first reset to defaults, so a missing row leaves a blank line. The article fields
    ''' and CheckBox1 are locked, so the article can change only through the picker buttons. If
    ''' several rows matched, the last one read would win.
    ''' </summary>
    Public Sub cargar_datos_art(id As String)
        ' Closing first means the Open below never meets a connection already left open by another
        ' step.
        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()

        End If
        Form1.dbCon.Open()

        articulo_pers.Text = ""
        articulo.Text = "Seleccione Articulo"
        referencia_articulo.Text = ""

        articulo_pers.Enabled = False
        articulo.Enabled = False
        referencia_articulo.Enabled = False
        CheckBox1.Enabled = False
        comentarios_linea.Text = ""
        precio_unidad.Text = "0,00"
        descuento_linea.Text = "0,00"
        importe_linea.Text = "0,00"
        cantidad.Text = "1"

        Dim cm3 As New MySqlCommand
        cm3.Connection = Form1.dbCon
        cm3.CommandText = "SELECT * FROM `LINEAS_ALBARANES_DE_CLIENTES` WHERE `ID`=@id;"
        cm3.Parameters.AddWithValue("@id", id)
        cm3.CommandType = CommandType.Text
        Dim dReader3 As IDataReader = cm3.ExecuteReader()

        'while para recorrer el contenido de la consulta
        While dReader3.Read() = True
            articulo.Text = dReader3("descripcion_Articulo").ToString
            referencia_articulo.Text = dReader3("referencia").ToString
            Me.id.Text = dReader3("codigo_Articulo").ToString
            comentarios_linea.Text = dReader3("comentarios_articulo").ToString
            ' The unit price comes from the precio_compra_unidad column, which the save writes
            ' back from this same field.
            precio_unidad.Text = dReader3("precio_compra_unidad").ToString
            descuento_linea.Text = dReader3("descuento_linea").ToString
            importe_linea.Text = dReader3("total_linea").ToString
            cantidad.Text = dReader3("cantidad").ToString
            ' tipo_iva holds the combo index itself, because Button9_Click saves
            ' CStr(iva.SelectedIndex), so the value round-trips unchanged. A stored 2 selects the
            ' third entry.
            iva.SelectedIndex = Int(dReader3("tipo_iva"))
        End While
        dReader3.Close()
        Form1.dbCon.Close()

    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        ' Loading waits for the tick, so id_linea is read when the timer fires. Disabling the
        ' timer afterwards makes the load happen once until it is enabled again.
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
    ''' Cancels the edit. The form is only hidden, so its fields and the shared ARTICULOS answers
    ''' are reset here for the next line.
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

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' An empty reference is refused before the Form1 lookup is called.
        If referencia_articulo.Text = "" Then
            MsgBox("Por favor introduzca una referencia de Articulo")
        Else
            Form1.busqu_articulo_mod_linea_alta_albaran_cliente(referencia_articulo.Text)
        End If

    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ARTICULOS.reclamado_por = Me
        Form1.llenarARTICULOS_nuevo()

        ' Defaults are set before the modal dialog. If it closes without a choice, the fields
        ' below receive the placeholder values, such as id "-" and VAT index 1.
        ARTICULOS.respuesta_desc = "Seleccione Articulo"
        ARTICULOS.respuesta_ref = ""
        ARTICULOS.respuesta_precio_sin_iva = "0,00"
        ARTICULOS.respuesta_tipo_iva = "1"
        ARTICULOS.respuesta_id = "-"
        id.Text = "-"

        ARTICULOS.ORIGEN = "CLIENTES"

        ARTICULOS.ShowDialog()
        ' ORIGEN is "CLIENTES" only while the dialog is open.
        ARTICULOS.ORIGEN = ""

        articulo.Text = ARTICULOS.respuesta_desc
        referencia_articulo.Text = ARTICULOS.respuesta_ref
        precio_unidad.Text = ARTICULOS.respuesta_precio_sin_iva
        iva.SelectedIndex = Int(ARTICULOS.respuesta_tipo_iva)
        id.Text = ARTICULOS.respuesta_id
        ' A new article starts at quantity 1,00 with no discount, so calculo_precio makes the
        ' total equal the unit price; for example, 12,00 gives 12,00.
        cantidad.Text = "1,00"
        descuento_linea.Text = "0,00"
        importe_linea.Text = "0,00"
        calculo_precio()
    End Sub

    Private Sub articulo_KeyPress(sender As Object, e As KeyPressEventArgs)


        ' Swallows every typed character by replacing it with Char.MinValue.
        e.KeyChar = System.Char.MinValue
    End Sub

    Private Sub articulo_SelectedIndexChanged(sender As Object, e As EventArgs)

        Try

            ' The placeholder text clears the reference and price and resets VAT to index 1. Any
            ' exception from the name lookup is discarded by the empty Catch, which leaves the
            ' fields as they were.
            If articulo.Text <> "Seleccione Articulo" Then
                Form1.busqu_art_mod_linea_alta_albaran_cliente_nombre(articulo.Text)
            Else
                referencia_articulo.Text = ""
                precio_unidad.Text = "0,00"
                iva.SelectedIndex = 1
            End If
        Catch
        End Try

    End Sub

    Private Sub calculo_precio()

        Dim precio_con_dto As String
        ' Empty fields become "0" so the arithmetic below gets a number.
        If cantidad.Text = "" Then cantidad.Text = "0"
        If precio_unidad.Text = "" Then precio_unidad.Text = "0"
        If descuento_linea.Text = "" Then descuento_linea.Text = "0"
        ' The text fields are converted to numbers in the current culture, so "0,00" style input
        ' needs a comma decimal culture, and non-numeric text throws. Example: price
        ' 10,00 with discount 15 gives 8,50, and quantity 3 then gives 25,50.
        precio_con_dto = Math.Round(precio_unidad.Text - (precio_unidad.Text * descuento_linea.Text) / 100, 2)
        ' Rounding happens twice, first on the discounted unit price and then on the total, which
        ' can differ from a single rounding. A price of 9,99 with a 10 discount gives 8,99, and 7
        ' units then give 62,93 rather than 62,94.
        importe_linea.Text = Math.Round(cantidad.Text * precio_con_dto, 2)

        ' All four fields are rewritten through Form1.poner_ceros_importes after the arithmetic,
        ' so the displayed and saved values are the formatted ones.
        importe_linea.Text = Form1.poner_ceros_importes(importe_linea.Text)
        descuento_linea.Text = Form1.poner_ceros_importes(descuento_linea.Text)
        cantidad.Text = Form1.poner_ceros_importes(cantidad.Text)
        precio_unidad.Text = Form1.poner_ceros_importes(precio_unidad.Text)
    End Sub

    ''' <summary>
    ''' Leaving quantity, price or discount recomputes the total, so importe_linea follows edits
    ''' without a button press.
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

    Private Sub importe_linea_KeyPress(sender As Object, e As KeyPressEventArgs) Handles importe_linea.KeyPress
        ' The total cannot be typed. Only calculo_precio and cargar_datos_art set it.
        e.KeyChar = System.Char.MinValue
    End Sub

    Private Sub importe_linea_TextChanged(sender As Object, e As EventArgs) Handles importe_linea.TextChanged

    End Sub

    Private Sub iva_KeyPress(sender As Object, e As KeyPressEventArgs)

        e.KeyChar = System.Char.MinValue
    End Sub

    Private Sub iva_SelectedIndexChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        ' The line needs either a catalogue description or custom text. The zero check below
        ' matches only the exact texts "0" and "0,00".
        If articulo.Text = "" And articulo_pers.Text = "" Then
            MsgBox("Por favor escoja un Articulo.")
        Else
            If cantidad.Text = "0" Or cantidad.Text = "0,00" Then
                MsgBox("Por favor introduzca una cantidad.")
            Else
                ' Recomputing first makes the saved total agree with the saved quantity, price and
                ' discount.
                calculo_precio()
                If Form1.dbCon IsNot Nothing Then
                    Form1.dbCon.Close()
                End If

                Form1.dbCon.Open()

                Dim des As String
                ' Custom text from articulo_pers is used as the description only when articulo is
                ' empty.
                If articulo.Text = "" Then

                    des = articulo_pers.Text
                Else
                    des = articulo.Text
                End If

                ' The article (as chosen with the picker), its VAT type and the amounts are written.
                ' The row is matched by id_linea, which the caller sets.
                Dim comando As String = "uPDAte LINEAS_ALBARANES_DE_CLIENTES set codigo_Articulo = @codigo_articulo, referencia = @referencia, descripcion_articulo = @descripcion, tipo_iva = @tipo_iva, comentarios_Articulo =@comentarios, cantidad = @cantidad, precio_compra_unidad =@precio, descuento_linea =@descuento, total_linea =@total Where ID = @id"
                cm = New MySqlCommand
                cm.CommandText = comando
                cm.Parameters.AddWithValue("@codigo_articulo", id.Text)
                cm.Parameters.AddWithValue("@referencia", referencia_articulo.Text)
                cm.Parameters.AddWithValue("@descripcion", des)
                cm.Parameters.AddWithValue("@tipo_iva", CStr(iva.SelectedIndex))
                cm.Parameters.AddWithValue("@comentarios", comentarios_linea.Text)
                cm.Parameters.AddWithValue("@cantidad", cantidad.Text)
                cm.Parameters.AddWithValue("@precio", precio_unidad.Text)
                cm.Parameters.AddWithValue("@descuento", descuento_linea.Text)
                cm.Parameters.AddWithValue("@total", importe_linea.Text)
                cm.Parameters.AddWithValue("@id", id_linea.Text)
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.ExecuteNonQuery()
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

                ' The refresh must run before n_pedido is reset to "-", because it reads the
                ' delivery note number from that field.
                If proviene_de = "Alta" Then
                    Form1.llenar_lineas_albaran_de_CLIENTES(n_pedido.Text, alta_albaran_de_clientes.serie.SelectedIndex)
                ElseIf proviene_de = "Modificar" Then
                    Form1.llenar_lineas_mod_albaran_de_CLIENTES(n_pedido.Text, modificar_pedido_De_clientes.serie.SelectedIndex)
                End If

                n_pedido.Text = "-"
                id.Text = "-"

            End If
        End If

    End Sub

    ''' <summary>
    ''' Blocks typing into articulo, so its text changes only through loading or the picker.
    ''' </summary>
    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles articulo.KeyPress
        e.KeyChar = System.Char.MinValue
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles articulo.TextChanged

    End Sub
End Class
