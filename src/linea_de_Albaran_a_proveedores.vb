''' <summary>
''' Dialog for entering one line of a supplier delivery note. The article comes from the ARTICULOS
''' picker, from a lookup by reference or name done by Form1, or from the free-text box
''' articulo_pers. Quantity, unit price and discount are recomputed into the line total whenever one
''' of them is validated. Saving inserts a row into LINEAS_ALBARANES_A_PROVEEDORES through
''' Form1.dbCon, using the note number held in n_albaran. It then hides the form, asks Form1 to
''' reload the note's lines, and resets the ARTICULOS reply fields and local defaults to placeholder
''' values.
''' </summary>
Public Class linea_de_Albaran_a_PROVEEDORES
    ''' <summary>
    ''' Compared with "Alta" and "Modificar" after a save to choose which Form1 list of lines to
    ''' reload; any other value reloads nothing.
    ''' </summary>
    Public proviene_de As String
    Private Sub CheckBox1_CheckedChanged(ByVal sender As Object, ByVal e As EventArgs) Handles CheckBox1.CheckedChanged

        If CheckBox1.Checked = True Then
            GroupBox1.Visible = True
        Else
            GroupBox1.Visible = False
        End If


    End Sub

    ''' <summary>
    ''' Cancels the line: restores the picker reply placeholders and default amounts, hides the form
    ''' and marks note and article id as "-" without writing to the database.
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

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If referencia_articulo.Text = "" Then
            MsgBox("Por favor introduzca una referencia de Articulo")

        Else
            ' Form1 does the lookup by reference and fills this form's fields.
            Form1.busqu_articulo_linea_albaran_provee(referencia_articulo.Text)
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Registers this form as the requester, and ORIGEN is "PROVEEDOR" only while ShowDialog
        ' runs.
        ARTICULOS.reclamado_por = Me
        Form1.llenarARTICULOS_nuevo()

        ' Pre-filling the replies means that closing the picker without choosing leaves the line
        ' showing "Seleccione Articulo", an empty reference, price 0,00 and id "-".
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
        ' respuesta_tipo_iva is an index into the iva combo; the default "1" selects its second
        ' entry, the same one chosen for the placeholder in articulo_SelectedIndexChanged.
        iva.SelectedIndex = Int(ARTICULOS.respuesta_tipo_iva)
        id.Text = ARTICULOS.respuesta_id
        cantidad.Text = "1,00"
        descuento_linea.Text = "0,00"
        importe_linea.Text = "0,00"
        calculo_precio()
    End Sub

    Private Sub articulo_KeyPress(sender As Object, e As KeyPressEventArgs) Handles articulo.KeyPress
        ' Replacing the key with Chr(0) discards typing, so the combo text changes only by
        ' selection.
        e.KeyChar = Chr(0)
    End Sub

    Private Sub articulo_SelectedIndexChanged(sender As Object, e As EventArgs) Handles articulo.SelectedIndexChanged
        Try
            ' The placeholder text means no article is chosen, so the price fields are cleared
            ' instead of being looked up.
            If articulo.Text <> "Seleccione Articulo" Then
                Form1.busqu_art_linea_albaran_prove_nombre(articulo.Text)

            Else
                referencia_articulo.Text = ""
                precio_unidad.Text = "0,00"
                iva.SelectedIndex = 1
            End If


        Catch ex As Exception
            ' On a failed lookup the reference, price and id are cleared, so the previous
            ' article's data is not left on the line.
            referencia_articulo.Text = ""
            precio_unidad.Text = "0,00"
            id.Text = "-"
            MsgBox(ex.Message)
        End Try
    End Sub
    ''' <summary>
    ''' Recomputes the line total and rewrites all four fields through poner_ceros_importes. Empty or
    ''' non-numeric text is read as 0.
    ''' </summary>
    Private Sub calculo_precio()
        Dim precio_unid As String
        If Not IsNumeric(cantidad.Text) Then cantidad.Text = "0"
        If Not IsNumeric(precio_unidad.Text) Then precio_unidad.Text = "0"
        If Not IsNumeric(descuento_linea.Text) Then descuento_linea.Text = "0"
        ' The discount is a percentage. Price 10,00 with discount 15 gives 10 - 10*15/100 = 8,5.
        ' Quantity 3 then gives a line total of 25,5. CDbl follows the current culture, which
        ' matches the comma literals such as "1,00" used as defaults.
        precio_unid = Math.Round(CDbl(precio_unidad.Text) - (CDbl(precio_unidad.Text) * CDbl(descuento_linea.Text)) / 100, 2)
        importe_linea.Text = Math.Round(CDbl(cantidad.Text) * CDbl(precio_unid), 2)
        ' Each field is passed through Form1.poner_ceros_importes after the arithmetic, so the
        ' displayed values are the formatted text.
        importe_linea.Text = Form1.poner_ceros_importes(importe_linea.Text)
        descuento_linea.Text = Form1.poner_ceros_importes(descuento_linea.Text)
        cantidad.Text = Form1.poner_ceros_importes(cantidad.Text)
        precio_unidad.Text = Form1.poner_ceros_importes(precio_unidad.Text)


    End Sub

    Private Sub cantidad_Validated(sender As Object, e As EventArgs) Handles cantidad.Validated
        calculo_precio()
    End Sub

    Private Sub precio_unidad_Validated(sender As Object, e As EventArgs) Handles precio_unidad.Validated

        calculo_precio()
    End Sub

    Private Sub descuento_linea_Validated(sender As Object, e As EventArgs) Handles descuento_linea.Validated
        calculo_precio()
    End Sub

    Private Sub importe_linea_KeyPress(sender As Object, e As KeyPressEventArgs) Handles importe_linea.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    Private Sub iva_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.KeyChar = Chr(0)
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        ' A line needs either a chosen article in the combo or a free-text description.
        If (articulo.Text = "" Or articulo.Text = "Seleccione Articulo") And articulo_pers.Text = "" Then
            MsgBox("Por favor escoja un Articulo.")
            Exit Sub
        End If

        If cantidad.Text = "0" Or cantidad.Text = "0,00" Then
            MsgBox("Por favor introduzca una cantidad.")
            Exit Sub
        End If

        ' Recomputing here makes the stored total match the current fields even if the last edit
        ' was never validated.
        calculo_precio()
        ' The shared connection is closed first when it exists, so Open always starts from a
        ' closed state.
        If Not (Form1.dbCon Is Nothing) Then
            Form1.dbCon.Close()
        End If
        '' activo la conexion
        Form1.dbCon.Open()
        Dim articulo_a_guardar As String

        ' The free-text description is used only when the combo text is empty or the placeholder;
        ' CheckBox1 is not consulted.
        If articulo.Text = "" Or articulo.Text = "Seleccione Articulo" Then
            articulo_a_guardar = articulo_pers.Text

        Else
            articulo_a_guardar = articulo.Text

        End If
        Dim dbComm As MySql.Data.MySqlClient.MySqlCommand = New MySql.Data.MySqlClient.MySqlCommand()
        dbComm.CommandText = "INSERT INTO LINEAS_ALBARANES_A_PROVEEDORES (codigo_albaran,codigo_Articulo, referencia,referencia_proveedor,descripcion_articulo,tipo_iva,cantidad,precio_compra_unidad,descuento_linea,total_linea,Articulo_recibido,comentarios_Articulo) values(@codigo_albaran,@codigo_Articulo,@referencia,@referencia_proveedor,@descripcion_articulo,@tipo_iva,@cantidad,@precio_compra_unidad,@descuento_linea,@total_linea,@Articulo_recibido,@comentarios_Articulo)"
        dbComm.Parameters.AddWithValue("@codigo_albaran", n_albaran.Text)
        ' Free-text lines or a cancelled picker leave id as "-", which is what gets stored here.
        dbComm.Parameters.AddWithValue("@codigo_Articulo", id.Text)
        dbComm.Parameters.AddWithValue("@referencia", referencia_articulo.Text)
        ' The same reference text fills both the reference and supplier reference columns.
        dbComm.Parameters.AddWithValue("@referencia_proveedor", referencia_articulo.Text)
        dbComm.Parameters.AddWithValue("@descripcion_articulo", articulo_a_guardar)
        ' The VAT type is stored as the combo index, not its displayed text.
        dbComm.Parameters.AddWithValue("@tipo_iva", CStr(iva.SelectedIndex))
        dbComm.Parameters.AddWithValue("@cantidad", cantidad.Text)
        dbComm.Parameters.AddWithValue("@precio_compra_unidad", precio_unidad.Text)
        dbComm.Parameters.AddWithValue("@descuento_linea", descuento_linea.Text)
        dbComm.Parameters.AddWithValue("@total_linea", importe_linea.Text)
        ' Every new line is inserted as not yet received.
        dbComm.Parameters.AddWithValue("@Articulo_recibido", "No")
        dbComm.Parameters.AddWithValue("@comentarios_Articulo", comentarios_linea.Text)


        dbComm.CommandType = CommandType.Text
        ''establece la conexion
        dbComm.Connection = Form1.dbCon
        ''ejecuta la instrucion
        dbComm.ExecuteNonQuery()
        ''desconecta
        Form1.dbCon.Close()

        ''mensaje de confirmacion 
        MsgBox("Datos Guardados")
        Me.Hide()
        ' Same resets as the cancel button, so the next line opened starts from placeholders.
        ARTICULOS.respuesta_desc = "Seleccione Articulo"
        ARTICULOS.respuesta_ref = ""
        ARTICULOS.respuesta_precio_sin_iva = "0,00"
        ARTICULOS.respuesta_tipo_iva = "1"
        cantidad.Text = "1,00"
        descuento_linea.Text = "0,00"
        importe_linea.Text = "0,00"
        Me.Hide()

        If proviene_de = "Alta" Then
            Form1.llenar_lineas_albaran_A_Proveedores(n_albaran.Text)
        ElseIf proviene_de = "Modificar" Then
            Form1.llenar_lineas_mod_albaran_A_Proveedores(n_albaran.Text)
        End If

        ' Cleared only after the reload, because both reload calls read n_albaran.Text.
        n_albaran.Text = "-"
        id.Text = "-"

    End Sub

    Private Sub linea_de_Albaran_a_PROVEEDORES_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
