' Edits one stored line of a supplier delivery note: a timer loads the row by ID from
' LINEAS_ALBARANES_A_PROVEEDORES, the user changes the article, quantity, price or discount, and a
' save button writes the row back with an UPDATE. The article can come from the ARTICULOS dialog,
' or from a lookup by reference or by name through Form1 helpers. ARTICULOS.respuesta_* fields
' carry the chosen article back to this form. The connection Form1.dbCon is shared, so each
' database step closes and reopens it. Callers must fill id_linea before Timer1 fires and set
' proviene_de before saving.
Imports MySql.Data.MySqlClient

Public Class Modificar_linea_de_albaran_a_PROVEEDORES
    Dim cm As MySqlCommand

    ''' <summary>
    ''' Tells the save button which Form1 line list to reload. Only "Alta" and "Modificar" trigger a
    ''' reload; any other value reloads nothing.
    ''' </summary>
    Public proviene_de As String

    Private Sub Linea_de_Pedido_a_PROVEEDORES_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' GroupBox1 is shown only while CheckBox1 is ticked.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            GroupBox1.Visible = True
        Else
            GroupBox1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Cancels the edit without saving. It resets the ARTICULOS answers and the amount fields to
    ''' their defaults so the next opening starts clean, then puts "-" back into n_albaran and id.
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
        n_albaran.Text = "-"
        id.Text = "-"
    End Sub

    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles cantidad.TextChanged
    End Sub

    ''' <summary>
    ''' An empty reference is rejected before any search. Otherwise the lookup and the filling of
    ''' this form are left to Form1.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If referencia_articulo.Text = "" Then
            MsgBox("Por favor introduzca una referencia de Articulo")
        Else
            Form1.busqu_articulo_mod_linea_albaran_provee(referencia_articulo.Text)
        End If
    End Sub

    ''' <summary>
    ''' ARTICULOS.reclamado_por and ORIGEN tell the shared picker who called it. The answers are
    ''' preset first, so a dialog closed without a choice returns the placeholder values. ORIGEN is
    ''' cleared once the modal dialog returns.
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
        ARTICULOS.ShowDialog()
        ARTICULOS.ORIGEN = ""
        articulo.Text = ARTICULOS.respuesta_desc
        referencia_articulo.Text = ARTICULOS.respuesta_ref
        precio_unidad.Text = ARTICULOS.respuesta_precio_sin_iva
        ' tipo_iva holds a combo index, not a rate, so the default "1" selects the second entry.
        iva.SelectedIndex = Int(ARTICULOS.respuesta_tipo_iva)
        id.Text = ARTICULOS.respuesta_id

        ' The quantity, discount and total are reset for the new article, and the total is then
        ' recomputed from the picked price.
        cantidad.Text = "1,00"
        descuento_linea.Text = "0,00"
        importe_linea.Text = "0,00"
        calculo_precio()
    End Sub

    Private Sub articulo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles articulo.KeyPress
        ' Replacing the key with ChrW(0) swallows each typed character, so the combo can only be
        ' changed by selection.
        e.KeyChar = ChrW(0)
    End Sub

    ''' <summary>
    ''' Choosing a real description looks the article up by name. Choosing the placeholder clears
    ''' the reference and price instead. Any exception from either path is silently discarded.
    ''' </summary>
    Private Sub articulo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles articulo.SelectedIndexChanged
        Try
            If articulo.Text <> "Seleccione Articulo" Then
                Form1.busqu_art_mod_linea_albaran_prove_nombre(articulo.Text)
            Else
                referencia_articulo.Text = ""
                precio_unidad.Text = "0,00"
                iva.SelectedIndex = 1
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The line total is quantity × (price − price × discount / 100), with each step rounded to 2
    ''' places. The text fields are converted implicitly with the current culture. For example,
    ''' price 10, discount 15 and quantity 3 give 8.5 and a total of 25.5.
    ''' </summary>
    Private Sub calculo_precio()
        Dim precio_con_dto, importe_sin_iva_ulti As String
        ' Empty fields become "0" so that the implicit string-to-number conversion below does not
        ' throw.
        If cantidad.Text = "" Then cantidad.Text = "0"
        If precio_unidad.Text = "" Then precio_unidad.Text = "0"
        If descuento_linea.Text = "" Then descuento_linea.Text = "0"
        precio_con_dto = Math.Round((precio_unidad.Text - (precio_unidad.Text * descuento_linea.Text / 100)), 2)
        importe_linea.Text = Math.Round((cantidad.Text * precio_con_dto), 2)

        ' All four fields are passed back through Form1.poner_ceros_importes after the
        ' calculation, so they are reformatted too.
        importe_linea.Text = Form1.poner_ceros_importes(importe_linea.Text)
        descuento_linea.Text = Form1.poner_ceros_importes(descuento_linea.Text)
        cantidad.Text = Form1.poner_ceros_importes(cantidad.Text)
        precio_unidad.Text = Form1.poner_ceros_importes(precio_unidad.Text)
    End Sub

    ''' <summary>
    ''' The total is recalculated whenever focus leaves the quantity, price or discount field.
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
        e.KeyChar = ChrW(0)
    End Sub

    Private Sub importe_linea_TextChanged(sender As Object, e As EventArgs) Handles importe_linea.TextChanged
    End Sub

    Private Sub iva_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.KeyChar = ChrW(0)
    End Sub

    Private Sub iva_SelectedIndexChanged(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Saves the line. An article is required, either from the combo or as free text in
    ''' articulo_pers. A quantity written exactly as "0" or "0,00" is rejected.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Dim sql, articul As String

        If articulo.Text = "" And articulo_pers.Text = "" Then
            MsgBox("Por favor escoja un Articulo.")
        Else
            If cantidad.Text = "0" Or cantidad.Text = "0,00" Then
                MsgBox("Por favor introduzca una cantidad.")
            Else

                ' The total is recomputed before writing, so the stored total_linea matches the
                ' stored quantity, price and discount.
                calculo_precio()

                If Form1.dbCon IsNot Nothing Then
                    Form1.dbCon.Close()
                End If
                Form1.dbCon.Open()

                ' The free text is used only when the combo is empty.
                If articulo.Text = "" Then
                    articul = articulo_pers.Text
                Else
                    articul = articulo.Text
                End If

                ' The article (as chosen with the picker), reference, IVA, comments, quantity,
                ' price, discount and total are written, keyed by id_linea.
                sql = "uPDAte LINEAS_ALBARANES_A_PROVEEDORES set codigo_Articulo = @codigo_articulo, referencia = @referencia, referencia_proveedor = @referencia, descripcion_articulo = @descripcion, tipo_iva = @tipo_iva, comentarios_Articulo = @comentarios, cantidad = @cantidad, precio_compra_unidad = @precio, descuento_linea = @descuento, total_linea = @total Where ID = @id"
                cm = New MySqlCommand
                cm.CommandText = sql
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                ' codigo_Articulo takes the article id kept in the id field, while the row to
                ' update is chosen by id_linea.
                cm.Parameters.AddWithValue("@codigo_articulo", id.Text)
                cm.Parameters.AddWithValue("@referencia", referencia_articulo.Text)
                cm.Parameters.AddWithValue("@descripcion", articul)
                ' The combo index is stored as tipo_iva, which is what cargar_datos_art reads back
                ' into SelectedIndex.
                cm.Parameters.AddWithValue("@tipo_iva", CStr(iva.SelectedIndex))
                cm.Parameters.AddWithValue("@comentarios", comentarios_linea.Text)
                cm.Parameters.AddWithValue("@cantidad", cantidad.Text)
                cm.Parameters.AddWithValue("@precio", precio_unidad.Text)
                cm.Parameters.AddWithValue("@descuento", descuento_linea.Text)
                cm.Parameters.AddWithValue("@total", importe_linea.Text)
                cm.Parameters.AddWithValue("@id", id_linea.Text)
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

                ' Cargar tabla de articulos
                If proviene_de = "Alta" Then
                    Form1.llenar_lineas_albaran_A_Proveedores(n_albaran.Text)
                ElseIf proviene_de = "Modificar" Then
                    Form1.llenar_lineas_mod_albaran_A_Proveedores(n_albaran.Text)
                End If
                n_albaran.Text = "-"
                id.Text = "-"

            End If
        End If
    End Sub

    ''' <summary>
    ''' Loads the row once and then stops the timer, so the form is not refilled on later ticks.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        cargar_datos_art(id_linea.Text)
        Timer1.Enabled = False
    End Sub

    ''' <summary>
    ''' The article, reference and free-text controls are locked against typing; another article is
    ''' chosen with the picker (Button1). If no row matches, the reset defaults remain.
    ''' </summary>
    Public Sub cargar_datos_art(id As String)
        Dim sSql As String
        Dim objCom As MySqlCommand
        Dim objReader As IDataReader

        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If
        Form1.dbCon.Open()

        ' Every field is reset before the query runs.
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

        sSql = "SELECT * FROM `LINEAS_ALBARANES_A_PROVEEDORES` WHERE `ID`=@id;"

        objCom = New MySqlCommand()
        objCom.Connection = Form1.dbCon
        objCom.CommandText = sSql
        objCom.CommandType = CommandType.Text
        objCom.Parameters.AddWithValue("@id", id)
        objReader = objCom.ExecuteReader()

        ' Each matching row overwrites the fields, so if several rows matched, the last one read
        ' would be the one shown.
        While objReader.Read()
            articulo.Text = objReader("descripcion_Articulo")
            referencia_articulo.Text = objReader("referencia")
            ' Me.id refers to the id text box, which holds the article code; the parameter named
            ' id is the line's ID.
            Me.id.Text = objReader("codigo_Articulo").ToString
            comentarios_linea.Text = objReader("comentarios_articulo")
            precio_unidad.Text = objReader("precio_compra_unidad")
            descuento_linea.Text = objReader("descuento_linea")
            importe_linea.Text = objReader("total_linea")
            cantidad.Text = objReader("cantidad")
            ' tipo_iva was stored as a combo index, so it is converted straight back into
            ' SelectedIndex.
            iva.SelectedIndex = Int(objReader("tipo_iva"))
        End While
    End Sub

    Private Sub articulo_pers_TextChanged(sender As Object, e As EventArgs) Handles articulo_pers.TextChanged

    End Sub
End Class
