' A dialog for editing one line of a customer invoice. The user picks an item in one of two ways:
' through the ARTICULOS picker dialog, or by typing a reference or choosing a name that Form1
' looks up. The user then sets quantity, unit price, discount and VAT. Whenever a numeric field is
' validated, calculo_precio recomputes the line amount and normalises every amount field through
' Form1.poner_ceros_importes. The placeholder text that means "no item chosen" depends on
' My.Settings.idioma ("1", "2" or "3"; any other value falls back to Spanish). The form is hidden
' rather than closed, so its field values stay on the same instance between uses.
Imports System.Math

Public Class Linea_factura_a_cliente
    Public proviene_de As String

    Private Sub Linea_de_Pedido_a_PROVEEDORES_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' GroupBox1 is shown only while CheckBox1 is ticked, and hidden again when it is cleared.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            GroupBox1.Visible = True
        Else
            GroupBox1.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Puts the shared ARTICULOS answers back into the "no item" state in the current language and
    ''' resets quantity, discount and amount before hiding. Because Me.Hide() keeps the instance
    ''' alive, n_pedido and id can still be set after it, and the next Show finds these reset
    ''' values.
    ''' </summary>
    Private Sub Button8_Click(sender As System.Object, e As System.EventArgs) Handles Button8.Click
        Select Case My.Settings.idioma
            Case "1"
                ARTICULOS.respuesta_desc = "Seleccione Articulo"
            Case "2"
                ARTICULOS.respuesta_desc = "Sélectionnez Produit"
            Case "3"
                ARTICULOS.respuesta_desc = "Select Item"
            Case Else
                ARTICULOS.respuesta_desc = "Seleccione Articulo"
        End Select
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

    Private Sub TextBox3_TextChanged(sender As System.Object, e As System.EventArgs) Handles cantidad.TextChanged

    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' An empty reference only produces a localized warning. Any other text is passed to
        ' Form1.busqu_articulo_linea_factura_Cliente for the lookup.
        If referencia_articulo.Text = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Por favor introduzca una referencia de Articulo")
                Case "2"
                    MsgBox("S'il vous plaît entrer un reference de produit")
                Case "3"
                    MsgBox("Please enter an Item Reference")
                Case Else
                    MsgBox("Por favor introduzca una referencia de Articulo")
            End Select
        Else
            Form1.busqu_articulo_linea_factura_Cliente(referencia_articulo.Text)

        End If
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' Records this form in ARTICULOS.reclamado_por and calls Form1.llenarARTICULOS_nuevo
        ' before the picker opens. The answers are pre-seeded with placeholder values, so closing
        ' the picker without a choice leaves this form in the "no item" state.
        ARTICULOS.reclamado_por = Me
        Form1.llenarARTICULOS_nuevo()
        Select Case My.Settings.idioma
            Case "1"
                ARTICULOS.respuesta_desc = "Seleccione Articulo"
            Case "2"
                ARTICULOS.respuesta_desc = "Sélectionnez Produit"
            Case "3"
                ARTICULOS.respuesta_desc = "Select Item"
            Case Else
                ARTICULOS.respuesta_desc = "Seleccione Articulo"
        End Select
        ARTICULOS.respuesta_ref = ""
        ARTICULOS.respuesta_precio_sin_iva = "0,00"
        ARTICULOS.respuesta_tipo_iva = "1"
        ARTICULOS.respuesta_id = "-"
        id.Text = "-"
        ' ShowDialog blocks until the picker closes, and only then are its answers copied into the
        ' fields. For example, respuesta_tipo_iva "1" gives iva.SelectedIndex 1, and a price of
        ' 12,50 with the quantity reset to 1,00 makes calculo_precio produce an amount of 12,50.
        ARTICULOS.ShowDialog()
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

    Private Sub articulo_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles articulo.KeyPress
        ' Replaces the typed character, so the item combo cannot be edited from the keyboard and
        ' its text only comes from the list or the picker.
        e.KeyChar = ""
    End Sub

    Private Sub articulo_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles articulo.SelectedIndexChanged
        ' Any failure in the lookup is reported and the reference, price and VAT are cleared.
        Try
            ' Each language branch compares the text with its own placeholder. Any other text is
            ' treated as an item name and looked up through
            ' Form1.busqu_art_linea_pedido_cliente_nombre. The placeholder clears the reference,
            ' sets the price to zero and selects VAT index 1, the same default the pickers seed.
            Select Case My.Settings.idioma
                Case "1"
                    If articulo.Text <> "Seleccione Articulo" Then
                        Form1.busqu_art_linea_pedido_cliente_nombre(articulo.Text)
                    Else
                        referencia_articulo.Text = ""
                        precio_unidad.Text = "0,00"
                        iva.SelectedIndex = 1
                    End If
                Case "2"
                    If articulo.Text <> "Sélectionnez Produit" Then
                        Form1.busqu_art_linea_pedido_cliente_nombre(articulo.Text)
                    Else
                        referencia_articulo.Text = ""
                        precio_unidad.Text = "0,00"
                        iva.SelectedIndex = 1
                    End If
                Case "3"
                    If articulo.Text <> "Select Item" Then
                        Form1.busqu_art_linea_pedido_cliente_nombre(articulo.Text)
                    Else
                        referencia_articulo.Text = ""
                        precio_unidad.Text = "0.00"
                        iva.SelectedIndex = 1
                    End If
                Case Else
                    If articulo.Text <> "Seleccione Articulo" Then
                        Form1.busqu_art_linea_pedido_cliente_nombre(articulo.Text)
                    Else
                        referencia_articulo.Text = ""
                        precio_unidad.Text = "0,00"
                        iva.SelectedIndex = 1
                    End If
            End Select

        Catch err As Exception
            referencia_articulo.Text = ""
            precio_unidad.Text = "0,00"
            iva.SelectedIndex = 1
            MsgBox(err.Message)
        End Try
    End Sub

    ''' <summary>
    ''' Non-numeric text in cantidad, precio_unidad or descuento_linea makes the conversion throw;
    ''' the error is shown and the fields are left as typed.
    ''' </summary>
    Private Sub calculo_precio()
        Dim precio_calc As String
        Try
            ' Late-bound arithmetic converts the text fields to numbers, so the outcome depends on
            ' the current culture's decimal separator. For example, price 10,00 with discount 15
            ' gives 10 - (10*15)/100 = 8,5, and quantity 3 then gives an amount of 25,5.
            ' Math.Round with no mode argument rounds midpoints to even. precio_calc holds the
            ' discounted price as text, and it is converted back to a number on the next line.
            precio_calc = Round(precio_unidad.Text - ((precio_unidad.Text * descuento_linea.Text) / 100), 2)
            importe_linea.Text = Round(cantidad.Text * precio_calc, 2)
        Catch err As InvalidCastException
            MsgBox(err.Message)
            Exit Sub
        End Try
        ' The reformatting runs only after a successful calculation, and all four fields are
        ' rewritten, so the next calculation reads the normalised text.
        importe_linea.Text = Form1.poner_ceros_importes(importe_linea.Text)
        descuento_linea.Text = Form1.poner_ceros_importes(descuento_linea.Text)
        cantidad.Text = Form1.poner_ceros_importes(cantidad.Text)
        precio_unidad.Text = Form1.poner_ceros_importes(precio_unidad.Text)
    End Sub

    Private Sub cantidad_Validated(sender As System.Object, e As System.EventArgs) Handles cantidad.Validated
        ' Quantity, price and discount each recompute the amount on Validated, that is, once focus
        ' leaves the field and validation passes. Their TextChanged handlers do nothing, so typing
        ' alone never recalculates.
        calculo_precio()
    End Sub

    Private Sub cantidad_Validating(sender As System.Object, e As System.ComponentModel.CancelEventArgs) Handles cantidad.Validating

    End Sub

    Private Sub precio_unidad_TextChanged(sender As System.Object, e As System.EventArgs) Handles precio_unidad.TextChanged

    End Sub

    Private Sub precio_unidad_Validated(sender As System.Object, e As System.EventArgs) Handles precio_unidad.Validated
        calculo_precio()
    End Sub

    Private Sub descuento_linea_TextChanged(sender As System.Object, e As System.EventArgs) Handles descuento_linea.TextChanged

    End Sub

    Private Sub descuento_linea_Validated(sender As System.Object, e As System.EventArgs) Handles descuento_linea.Validated
        calculo_precio()
    End Sub

    Private Sub importe_linea_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles importe_linea.KeyPress
        ' The amount box accepts no keyboard input; only calculo_precio writes to it.
        e.KeyChar = ""
    End Sub

    Private Sub importe_linea_TextChanged(sender As System.Object, e As System.EventArgs) Handles importe_linea.TextChanged

    End Sub

    Private Sub iva_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs)
        e.KeyChar = ""
    End Sub

    Private Sub iva_SelectedIndexChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs) Handles Button9.Click

    End Sub
End Class
