''' <summary>
''' Order and delivery-note lists, and the supplier documents: the lists of
''' PEDIDOS_A_PROVEEDORES and ALBARANES_A_PROVEEDORES, the pick lists of the document windows, the
''' line grids of the supplier documents and the next free numbers. The helpers (doc_…) are in
''' Form1.OrdersOptions.vb.
''' </summary>
Partial Public Class Form1

    Private Const doc_sql_proveedores As String = "SELECT nombre FROM PROVEEDORES ORDER BY id"
    Private Const doc_sql_lineas_pedido_prove As String = "SELECT id, descripcion_articulo, referencia, referencia_proveedor, cantidad, precio_compra_unidad, descuento_linea, total_linea, tipo_iva, Articulo_recibido, comentarios_Articulo FROM LINEAS_PEDIDOS_A_PROVEEDORES WHERE codigo_pedido=@p0 ORDER BY id"
    Private Const doc_sql_lineas_albaran_prove As String = "SELECT ID, descripcion_articulo, referencia, referencia_proveedor, cantidad, precio_compra_unidad, descuento_linea, total_linea, tipo_iva, Articulo_recibido, comentarios_Articulo FROM LINEAS_ALBARANES_A_PROVEEDORES WHERE codigo_albaran=@p0 ORDER BY ID"

    Private Sub doc_busqu_proveedor(ByVal ventana As Object, ByVal codigo As String)
        doc_mostrar(doc_control(ventana, "prove"), If(doc_valor("SELECT nombre FROM PROVEEDORES WHERE id=@p0", Val(codigo)), "Seleccione Proveedor"))
    End Sub

    Private Sub doc_busqu_proveedor_nombre(ByVal ventana As Object, ByVal nombre As String)
        Dim codigo = doc_valor("SELECT id FROM PROVEEDORES WHERE nombre=@p0 ORDER BY id", nombre)
        If codigo IsNot Nothing Then doc_control(ventana, "cod_prove").Text = doc_ceros(codigo, 6)
    End Sub

    ''' <summary>Fills the customer or supplier pick list (prove) of a document window.</summary>
    Private Sub doc_llenar_prove(ByVal ventana As Object, ByVal clientes As Boolean)
        If clientes Then
            doc_llenar_lista(doc_control(ventana, "prove"), "Seleccione Cliente", doc_sql_clientes)
        Else
            doc_llenar_lista(doc_control(ventana, "prove"), "Seleccione Proveedor", doc_sql_proveedores)
        End If
    End Sub

    ''' <summary>Menu of the order and delivery-note lists (iniciar_todo adds it with the other menus).</summary>
    Public Sub menu_documents()
        Dim menu As New ToolStripMenuItem("Pedidos y albaranes") With {.Name = "PedidosYAlbaranesToolStripMenuItem"}
        menu.DropDownItems.Add("Pedidos de clientes", Nothing, Sub()
                                                                  llenar_PEDIDOS_DE_CLIENTES()
                                                                  PEDIDOS_DE_CLIENTES.Show()
                                                              End Sub)
        menu.DropDownItems.Add("Albaranes de clientes", Nothing, Sub()
                                                                    llenar_ALBARANES_DE_CLIENTES()
                                                                    ALBARANES_DE_CLIENTES.Show()
                                                                End Sub)
        menu.DropDownItems.Add("Pedidos a proveedores", Nothing, Sub()
                                                                    llenar_PEDIDOS_A_Proveedores()
                                                                    PEDIDOS_A_PROVEEDORES.Show()
                                                                End Sub)
        menu.DropDownItems.Add("Albaranes de proveedores", Nothing, Sub()
                                                                       llenar_ALBARANES_A_Proveedores()
                                                                       ALBARANES_A_PROVEEDORES.Show()
                                                                   End Sub)
        MenuStrip1.Items.Add(menu)
    End Sub

    ' ---- Next free numbers ----

    Public Function ultpedido_cliente() As String
        Return Convert.ToString(tabla_sql("SELECT IFNULL(MAX(CAST(numero_pedido AS UNSIGNED)), 0) + 1 FROM PEDIDOS_DE_CLIENTES").Rows(0)(0))
    End Function

    Public Function ult_factura_cliente() As String
        Return Convert.ToString(tabla_sql("SELECT IFNULL(MAX(CAST(numero_factura AS UNSIGNED)), 0) + 1 FROM FACTURAS_DE_CLIENTES").Rows(0)(0))
    End Function

    Public Function ultpedido_prove() As String
        Return siguiente_codigo("PEDIDOS_A_PROVEEDORES")
    End Function

    Public Function ultalbaran() As String
        Return siguiente_codigo("ALBARANES_A_PROVEEDORES")
    End Function

    ' ---- Pick lists of the customer order windows ----

    Public Sub llenar_CLIENTES_alta_pedido_de_cliente()
        doc_llenar_prove(alta_pedido_De_clientes, True)
    End Sub

    Public Sub llenar_CLIENTES_mod_pedido_de_CLIENTES()
        doc_llenar_prove(modificar_pedido_De_clientes, True)
    End Sub

    Public Sub llenar_DIVISAS_alta_pedido_cliente()
        doc_llenar_lista(alta_pedido_De_clientes.div, "Seleccione Divisa", doc_sql_divisas)
    End Sub

    Public Sub llenar_DIVISAS_mod_pedido_cliente()
        doc_llenar_lista(modificar_pedido_De_clientes.div, "Seleccione Divisa", doc_sql_divisas)
    End Sub

    Public Sub llenar_FORMAS_DE_PAGO_Alta_pedido_cliente()
        doc_llenar_lista(alta_pedido_De_clientes.F_PAGO, "Seleccione Forma de Pago", doc_sql_formas)
    End Sub

    Public Sub llenar_FORMAS_DE_PAGO_mod_pedido_cliente()
        doc_llenar_lista(modificar_pedido_De_clientes.F_PAGO, "Seleccione Forma de Pago", doc_sql_formas)
    End Sub

    Public Sub llenar_LOCALES_Alta_pedido_cliente()
        doc_llenar_lista(alta_pedido_De_clientes.loc, "Seleccione Local", doc_sql_locales)
    End Sub

    Public Sub llenar_LOCALES_mod_pedido_cliente()
        doc_llenar_lista(modificar_pedido_De_clientes.loc, "Seleccione Local", doc_sql_locales)
    End Sub

    ' ---- modificar_albaran_de_clientes ----

    Public Sub busqu_div_mod_albaran_cliente(ByVal codigo As String)
        doc_busqu_div(modificar_albaran_de_clientes, codigo)
    End Sub

    Public Sub busqu_div_mod_albaran_cliente_nombre(ByVal nombre As String)
        doc_busqu_div_nombre(modificar_albaran_de_clientes, nombre)
    End Sub

    Public Sub busqu_f_p_mod_albaran_clientee(ByVal codigo As String)
        doc_busqu_f_p(modificar_albaran_de_clientes, codigo)
    End Sub

    Public Sub busqu_f_p_mod_albaran_cliente_nombre(ByVal nombre As String)
        doc_busqu_f_p_nombre(modificar_albaran_de_clientes, nombre)
    End Sub

    ' ---- Supplier orders ----

    Private Function doc_pedido_prove(ByVal control As String, ByVal texto As String) As Object
        Return doc_ventana(control, texto, "alta_pedido_a_proveedores", "modificar_pedido_a_proveedores")
    End Function

    ''' <summary>Lists the supplier orders: 0 number, 1 supplier …</summary>
    Public Sub llenar_PEDIDOS_A_Proveedores()
        PEDIDOS_A_PROVEEDORES.DataGrid4.DataSource = tabla_sql("SELECT id, proveedor, Fecha, Fecha_recepcion, Importe, Recibido, Albaran, Factura FROM PEDIDOS_A_PROVEEDORES ORDER BY id")
    End Sub

    ''' <summary>Lines of the supplier order in the order window that shows it (new or modify).</summary>
    Public Sub llenar_lineas_pedido_A_Proveedores(ByVal pedido As String)
        doc_lineas(doc_ventana("cod_pedido", pedido, "alta_pedido_a_proveedores", "modificar_pedido_a_proveedores"), doc_sql_lineas_pedido_prove, pedido)
    End Sub

    Public Sub llenar_lineas_mod_pedido_A_Proveedores(ByVal pedido As String)
        doc_lineas(doc_ventana("cod_pedido", pedido, "modificar_pedido_a_proveedores", "alta_pedido_a_proveedores"), doc_sql_lineas_pedido_prove, pedido)
    End Sub

    Public Sub llenar_Proveedores_alta_pedido_a_prove()
        doc_llenar_prove(alta_pedido_a_proveedores, False)
    End Sub

    Public Sub llenar_Proveedores_mod_pedido_a_prove()
        doc_llenar_prove(modificar_pedido_a_proveedores, False)
    End Sub

    Public Sub llenar_DIVISAS_alta_pedido_prove()
        doc_llenar_lista(alta_pedido_a_proveedores.div, "Seleccione Divisa", doc_sql_divisas)
    End Sub

    Public Sub llenar_DIVISAS_mod_pedido_prove()
        doc_llenar_lista(modificar_pedido_a_proveedores.div, "Seleccione Divisa", doc_sql_divisas)
    End Sub

    Public Sub llenar_FORMAS_DE_PAGO_Alta_pedido_prove()
        doc_llenar_lista(alta_pedido_a_proveedores.F_PAGO, "Seleccione Forma de Pago", doc_sql_formas)
    End Sub

    Public Sub llenar_FORMAS_DE_PAGO_mod_pedido_prove()
        doc_llenar_lista(modificar_pedido_a_proveedores.F_PAGO, "Seleccione Forma de Pago", doc_sql_formas)
    End Sub

    Public Sub llenar_LOCALES_Alta_pedido_prove()
        doc_llenar_lista(alta_pedido_a_proveedores.loc, "Seleccione Local", doc_sql_locales)
    End Sub

    Public Sub llenar_LOCALES_mod_pedido_prove()
        doc_llenar_lista(modificar_pedido_a_proveedores.loc, "Seleccione Local", doc_sql_locales)
    End Sub

    Public Sub busqu_provee_alta_pedido_prove(ByVal codigo As String)
        doc_busqu_proveedor(doc_pedido_prove("cod_prove", codigo), codigo)
    End Sub

    Public Sub busqu_pedido_prove_provee_nombre(ByVal nombre As String)
        doc_busqu_proveedor_nombre(doc_pedido_prove("prove", nombre), nombre)
    End Sub

    Public Sub busqu_div_pedido_prove(ByVal codigo As String)
        doc_busqu_div(doc_pedido_prove("COD_DIV", codigo), codigo)
    End Sub

    Public Sub busqu_div_pedido_prove_nombre(ByVal nombre As String)
        doc_busqu_div_nombre(doc_pedido_prove("div", nombre), nombre)
    End Sub

    Public Sub busqu_f_p_pedido_provee(ByVal codigo As String)
        doc_busqu_f_p(doc_pedido_prove("COD_F_PAGO", codigo), codigo)
    End Sub

    Public Sub busqu_f_p_pedido_provee_nombre(ByVal nombre As String)
        doc_busqu_f_p_nombre(doc_pedido_prove("F_PAGO", nombre), nombre)
    End Sub

    Public Sub busqu_local_pedido_prove(ByVal codigo As String)
        doc_busqu_local(doc_pedido_prove("cod_loc", codigo), codigo)
    End Sub

    Public Sub busqu_loc_pedido_prove_nombre(ByVal nombre As String)
        doc_busqu_local_nombre(doc_pedido_prove("loc", nombre), nombre)
    End Sub

    ' ---- Supplier delivery notes ----

    Private Function doc_albaran_prove(ByVal control As String, ByVal texto As String) As Object
        Return doc_ventana(control, texto, "Modificar_Albaran_a_Proveedores", "alta_albaran_a_PROVEEDORES")
    End Function

    ''' <summary>Lists the supplier delivery notes: 0 number, 1 supplier …</summary>
    Public Sub llenar_ALBARANES_A_Proveedores()
        ALBARANES_A_PROVEEDORES.DataGrid4.DataSource = tabla_sql("SELECT id, proveedor, fecha, importe, recibido, factura, referencia_pedido FROM ALBARANES_A_PROVEEDORES ORDER BY id")
    End Sub

    Public Sub llenar_lineas_albaran_A_Proveedores(ByVal albaran As String)
        doc_lineas(doc_ventana("cod_albaran", albaran, "alta_albaran_a_PROVEEDORES", "Modificar_Albaran_a_Proveedores"), doc_sql_lineas_albaran_prove, albaran)
    End Sub

    Public Sub llenar_lineas_mod_albaran_A_Proveedores(ByVal albaran As String)
        doc_lineas(doc_ventana("cod_albaran", albaran, "Modificar_Albaran_a_Proveedores", "alta_albaran_a_PROVEEDORES"), doc_sql_lineas_albaran_prove, albaran)
    End Sub

    Public Sub llenar_Proveedores_alta_albaran_a_prove()
        doc_llenar_prove(alta_albaran_a_PROVEEDORES, False)
    End Sub

    Public Sub llenar_Proveedores_mod_albaran_a_prove()
        doc_llenar_prove(Modificar_Albaran_a_Proveedores, False)
    End Sub

    Public Sub llenar_DIVISAS_alta_albaran_prove()
        doc_llenar_lista(alta_albaran_a_PROVEEDORES.div, "Seleccione Divisa", doc_sql_divisas)
    End Sub

    Public Sub llenar_DIVISAS_mod_albaran_prove()
        doc_llenar_lista(Modificar_Albaran_a_Proveedores.div, "Seleccione Divisa", doc_sql_divisas)
    End Sub

    Public Sub llenar_FORMAS_DE_PAGO_Alta_albaran_prove()
        doc_llenar_lista(alta_albaran_a_PROVEEDORES.F_PAGO, "Seleccione Forma de Pago", doc_sql_formas)
    End Sub

    Public Sub llenar_FORMAS_DE_PAGO_mod_albaran_prove()
        doc_llenar_lista(Modificar_Albaran_a_Proveedores.F_PAGO, "Seleccione Forma de Pago", doc_sql_formas)
    End Sub

    Public Sub llenar_LOCALES_Alta_albaran_prove()
        doc_llenar_lista(alta_albaran_a_PROVEEDORES.loc, "Seleccione Local", doc_sql_locales)
    End Sub

    Public Sub llenar_LOCALES_mod_albaran_prove()
        doc_llenar_lista(Modificar_Albaran_a_Proveedores.loc, "Seleccione Local", doc_sql_locales)
    End Sub

    Public Sub busqu_provee_mod_albaran_prove(ByVal codigo As String)
        doc_busqu_proveedor(doc_albaran_prove("cod_prove", codigo), codigo)
    End Sub

    Public Sub busqu_albaran_prove_provee_nombre(ByVal nombre As String)
        doc_busqu_proveedor_nombre(doc_albaran_prove("prove", nombre), nombre)
    End Sub

    Public Sub busqu_div_mod_albaran_prove(ByVal codigo As String)
        doc_busqu_div(doc_albaran_prove("COD_DIV", codigo), codigo)
    End Sub

    Public Sub busqu_div_albaran_prove_nombre(ByVal nombre As String)
        doc_busqu_div_nombre(doc_albaran_prove("div", nombre), nombre)
    End Sub

    Public Sub busqu_f_p_mod_albaran_provee(ByVal codigo As String)
        doc_busqu_f_p(doc_albaran_prove("COD_F_PAGO", codigo), codigo)
    End Sub

    Public Sub busqu_f_p_albaran_provee_nombre(ByVal nombre As String)
        doc_busqu_f_p_nombre(doc_albaran_prove("F_PAGO", nombre), nombre)
    End Sub

    Public Sub busqu_local_mod_albaran_prove(ByVal codigo As String)
        doc_busqu_local(doc_albaran_prove("cod_loc", codigo), codigo)
    End Sub

    Public Sub busqu_loc_albaran_prove_nombre(ByVal nombre As String)
        doc_busqu_local_nombre(doc_albaran_prove("loc", nombre), nombre)
    End Sub

    ' ---- Articles of the supplier line windows (purchase price without VAT) ----

    Public Sub llenar_ARTICULOS_alta_linea_albaran_prove()
        doc_llenar_lista(linea_de_Albaran_a_PROVEEDORES.articulo, "Seleccione Articulo", "SELECT descripcion FROM ARTICULOS ORDER BY ID")
    End Sub

    Public Sub busqu_articulo_linea_pedido_provee(ByVal referencia As String)
        doc_articulo(Linea_de_Pedido_a_PROVEEDORES, "codigo", referencia, "ps_Compra")
    End Sub

    Public Sub busqu_art_linea_pedido_prove_nombre(ByVal nombre As String)
        doc_articulo(Linea_de_Pedido_a_PROVEEDORES, "descripcion", nombre, "ps_Compra")
    End Sub

    Public Sub busqu_articulo_mod_linea_pedido_provee(ByVal referencia As String)
        doc_articulo(modificar_linea_de_pedido_a_proveedores, "codigo", referencia, "ps_Compra")
    End Sub

    Public Sub busqu_art_mod_linea_pedido_prove_nombre(ByVal nombre As String)
        doc_articulo(modificar_linea_de_pedido_a_proveedores, "descripcion", nombre, "ps_Compra")
    End Sub

    Public Sub busqu_articulo_linea_albaran_provee(ByVal referencia As String)
        doc_articulo(linea_de_Albaran_a_PROVEEDORES, "codigo", referencia, "ps_Compra")
    End Sub

    Public Sub busqu_art_linea_albaran_prove_nombre(ByVal nombre As String)
        doc_articulo(linea_de_Albaran_a_PROVEEDORES, "descripcion", nombre, "ps_Compra")
    End Sub

    Public Sub busqu_articulo_mod_linea_albaran_provee(ByVal referencia As String)
        doc_articulo(Modificar_linea_de_albaran_a_PROVEEDORES, "codigo", referencia, "ps_Compra")
    End Sub

    Public Sub busqu_art_mod_linea_albaran_prove_nombre(ByVal nombre As String)
        doc_articulo(Modificar_linea_de_albaran_a_PROVEEDORES, "descripcion", nombre, "ps_Compra")
    End Sub

End Class
