''' <summary>
''' Stock added by bar code (Más) and by reference (Artículos), a cash count made by hand
''' (Tickets y arqueos → Arqueos) and a line changed in a new supplier order (Pedidos y albaranes).
''' </summary>
<Collection("programa")>
Public Class TicketsStockPedidos

    Private Shared Function Menu(menu_principal As String, texto As String) As ToolStripMenuItem
        Return F.Form1.MenuStrip1.Items.OfType(Of ToolStripMenuItem).First(Function(m) m.Text = menu_principal).
            DropDownItems.OfType(Of ToolStripMenuItem).First(Function(m) m.Text = texto)
    End Function

    Private Shared Sub Evento(grid As DataGridView, metodo As String, fila As Integer)
        GetType(DataGridView).GetMethod(metodo, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(0, fila)})
    End Sub

    Private Shared Sub EsperarA(condicion As Func(Of Boolean), Optional que As String = "la ventana no llegó a mostrarse")
        For i = 1 To 100
            If Ui(condicion) Then Exit Sub
            Esperar(100)
        Next
        Assert.True(False, que)
    End Sub

    ''' <summary>Opens a modal window with a posted click, drives it, and waits until ShowDialog returns.</summary>
    Private Shared Sub Dialogo(clic As Action, abierto As Func(Of Boolean), manejar As Action)
        Dim cerrado = False
        Ui(Sub() F.Form1.BeginInvoke(Sub()
                                         clic()
                                         cerrado = True
                                     End Sub))
        EsperarA(abierto)
        manejar()
        EsperarA(Function() cerrado, "el diálogo no terminó")
        Esperar(300)
    End Sub

    ''' <summary>An ingredient with stock 4 and an article that uses it; returns the ingredient's id.</summary>
    Private Shared Function ArticuloConIngrediente(nombre As String, codigo As String, barras As String) As String
        Ejecutar("DELETE FROM ARTICULOS WHERE descripcion = @p0", nombre)
        Ejecutar("DELETE FROM INGREDIENTES WHERE descripcion = @p0", nombre)
        Ejecutar("DELETE FROM INCREMENTOS_DE_STOCK WHERE nombre_ingrediente = @p0", nombre)
        Ejecutar("INSERT INTO INGREDIENTES (id, descripcion, STOCK) VALUES ((SELECT IFNULL(MAX(i.id), 0) + 1 FROM INGREDIENTES i), @p0, '4')", nombre)
        Dim ing = Valor("SELECT id FROM INGREDIENTES WHERE descripcion = @p0", nombre).ToString
        Ejecutar("INSERT INTO ARTICULOS (codigo, descripcion, codigo_de_barras, ps1, iva, ingrediente) VALUES (@p0, @p1, @p2, '1,00', 1, @p3)", codigo, nombre, barras, ing)
        Return ing
    End Function

    <Fact>
    Sub Stock_por_codigo_de_barras()
        Dim ing = ArticuloConIngrediente("TSPTEST Harina", "TSP-CB", "8400000097001")
        Ui(Sub() Menu("Más", "Añadir stock por código de barras").PerformClick())
        Ui(Sub()
               With F.Añadir_STOCK_cb
                   Assert.Equal("1", .nlocal.Text)
                   ' A code no article has: nothing is added and the window says so.
                   .TextBox1.Text = "8400000097999"
                   .Button2.PerformClick()
                   Assert.True(.Label4.Visible)
                   .TextBox1.Text = "8400000097001"
                   .Button8.PerformClick()
                   .Button2.PerformClick()
               End With
           End Sub)
        Assert.Equal("7", Valor("SELECT STOCK FROM INGREDIENTES WHERE id = @p0", ing).ToString)
        Assert.Equal("3|1", Valor("SELECT CONCAT_WS('|', cantidad_incrementada_ingrediente, local) FROM INCREMENTOS_DE_STOCK WHERE id_ingrediente = @p0", ing))
        Ui(Sub() F.Añadir_STOCK_cb.Button1.PerformClick())
    End Sub

    <Fact>
    Sub Stock_por_codigo_de_barras_quita_el_aviso_tras_un_codigo_valido()
        ArticuloConIngrediente("TSPTEST Sal", "TSP-CS", "8400000097003")
        Ui(Sub() Menu("Más", "Añadir stock por código de barras").PerformClick())
        Dim aviso = Ui(Function()
                           With F.Añadir_STOCK_cb
                               .TextBox1.Text = "8400000097999"
                               .Button2.PerformClick()
                               .TextBox1.Text = "8400000097003"
                               .Button2.PerformClick()
                               Return .Label4.Visible
                           End With
                       End Function)
        Assert.False(aviso)
        Ui(Sub() F.Añadir_STOCK_cb.Button1.PerformClick())
    End Sub

    <Fact>
    Sub Stock_por_referencia_al_ingrediente_del_articulo()
        Dim ing = ArticuloConIngrediente("TSPTEST Azucar", "TSP-RF", "8400000097002")
        Ui(Sub()
               Menu("Artículos", "Añadir stock").PerformClick()
               With F.añadir_estock_ref_desc
                   .TextBox2.Text = "TSPTEST Azucar"
                   ' The article chosen with a double click on its row; no ingredient row is clicked.
                   Evento(.DataGrid1, "OnCellClick", 0)
                   Evento(.DataGrid1, "OnCellDoubleClick", 0)
                   .cantidad.Text = "5"
                   .Button2.PerformClick()
               End With
           End Sub)
        Esperar(300)
        Assert.Equal("9", Valor("SELECT STOCK FROM INGREDIENTES WHERE id = @p0", ing).ToString)
        Assert.Equal("5", Valor("SELECT cantidad_incrementada_ingrediente FROM INCREMENTOS_DE_STOCK WHERE id_ingrediente = @p0", ing))
        Ui(Sub() F.añadir_estock_ref_desc.Button1.PerformClick())
    End Sub

    <Fact>
    Sub Stock_por_referencia_con_el_proveedor_vacio()
        Dim ing = ArticuloConIngrediente("TSPTEST Pimienta", "TSP-RV", "8400000097004")
        Try
            Ui(Sub()
                   Menu("Artículos", "Añadir stock").PerformClick()
                   With F.añadir_estock_ref_desc
                       .TextBox2.Text = "TSPTEST Pimienta"
                       Evento(.DataGrid1, "OnCellClick", 0)
                       ' The supplier box emptied by hand before the insert.
                       .id_proveedor.Text = ""
                       .cantidad.Text = "2"
                       .albaran.Text = "ALB-TSPV"
                       .Button2.PerformClick()
                   End With
               End Sub)
            Esperar(300)
            Assert.Equal("6", Valor("SELECT STOCK FROM INGREDIENTES WHERE id = @p0", ing).ToString)
            Assert.Equal("ALB-TSPV|2", Valor("SELECT CONCAT_WS('|', albaran, cantidad_incrementada_ingrediente) FROM INCREMENTOS_DE_STOCK WHERE id_ingrediente = @p0", ing))
        Finally
            Ui(Sub()
                   F.añadir_estock_ref_desc.id_proveedor.Text = "000000"
                   F.añadir_estock_ref_desc.Button1.PerformClick()
               End Sub)
        End Try
    End Sub

    <Fact>
    Sub Arqueo_a_mano_con_importes_vacios_y_busqueda()
        Ejecutar("INSERT INTO LOCALES (id, descripcion) VALUES (1, 'Local uno') ON DUPLICATE KEY UPDATE id = id")
        Ejecutar("INSERT INTO TPV (id, n_local, descripcion) VALUES (1, '1', 'Caja uno') ON DUPLICATE KEY UPDATE id = id")
        Ejecutar("DELETE FROM ARQUEOS WHERE fecha_arqueo BETWEEN '2031-07-01' AND '2031-07-31'")
        Ui(Sub() CType(F.Form1.MenuStrip1.Items("menu_tickets_cash"), ToolStripMenuItem).DropDownItems.OfType(Of ToolStripMenuItem).First(Function(m) m.Text = "Arqueos").PerformClick())
        Dim id = ""
        ' Añadir: only the cash amount is given, the card amounts, count and total are left empty.
        Dialogo(Sub() F.ARQUEOS.Button1.PerformClick(), Function() F.modarq.Visible,
                Sub() Ui(Sub()
                             With F.modarq
                                 id = .nticket.Text
                                 .local.SelectedIndex = 1
                                 .n_tpv.SelectedIndex = 1
                                 .nsesion.Text = "9721"
                                 .fecha.Text = "2031-07-02"
                                 .tvc.Text = "20,00"
                                 .Button2.PerformClick()
                             End With
                         End Sub))
        Assert.Equal("20,00|0|0|0|0", Valor("SELECT CONCAT_WS('|', total_ventas_contado, total_ventas_tarjeta, Total_Ventas_Tarjeta_Credito, Numero_de_TICKETS, total_Ventas) FROM ARQUEOS WHERE id = @p0", id))
        ' Buscar: the filter lists it and the totals are summed.
        Dialogo(Sub() F.ARQUEOS.Button5.PerformClick(), Function() F.Filtro_Busqueda_ARQUEOS.Visible,
                Sub() Ui(Sub()
                             With F.Filtro_Busqueda_ARQUEOS
                                 .fechalistados1.Text = "2031-07-01" : .fechalistados2.Text = "2031-07-31"
                                 .Button1.PerformClick()
                             End With
                         End Sub))
        Assert.Equal({id}, Ui(Function() F.ARQUEOS.DataGrid4.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) Convert.ToString(r.Cells("id").Value)).ToArray()))
        Assert.Equal("20,00|0,00", Ui(Function() F.ARQUEOS.totvc.Text & "|" & F.ARQUEOS.totvt.Text))
    End Sub

    <Fact>
    Sub Arqueo_nuevo_tras_ver_otro_deja_poner_tickets_y_tarjeta()
        Ejecutar("INSERT INTO LOCALES (id, descripcion) VALUES (1, 'Local uno') ON DUPLICATE KEY UPDATE id = id")
        Ejecutar("INSERT INTO TPV (id, n_local, descripcion) VALUES (1, '1', 'Caja uno') ON DUPLICATE KEY UPDATE id = id")
        Ejecutar("DELETE FROM ARQUEOS WHERE fecha_arqueo BETWEEN '2031-08-01' AND '2031-08-31'")
        Ejecutar("INSERT INTO ARQUEOS (empleado, fecha_arqueo, local, sesion, TPV) VALUES ('0', '2031-08-02', '1', '9731', '1')")
        Dim visto = Valor("SELECT MIN(id) FROM ARQUEOS WHERE sesion = '9731'").ToString
        Ui(Sub() CType(F.Form1.MenuStrip1.Items("menu_tickets_cash"), ToolStripMenuItem).DropDownItems.OfType(Of ToolStripMenuItem).First(Function(m) m.Text = "Arqueos").PerformClick())
        ' Modificar shows a closure with its fields locked; then Añadir opens the same window.
        Dialogo(Sub() F.ARQUEOS.cargar_datos_arq(visto), Function() F.modarq.Visible, Sub() Ui(Sub() F.modarq.Button1.PerformClick()))
        Dim abiertos = False
        Dialogo(Sub() F.ARQUEOS.Button1.PerformClick(), Function() F.modarq.Visible,
                Sub() Ui(Sub()
                             abiertos = F.modarq.ntickets.Enabled AndAlso F.modarq.tvtc.Enabled
                             F.modarq.Button1.PerformClick()
                         End Sub))
        Assert.True(abiertos)
    End Sub

    <Fact>
    Sub Pedido_a_proveedor_con_una_linea_cambiada()
        Ejecutar("INSERT INTO PROVEEDORES (id, nombre) VALUES (9311, 'TspProve') ON DUPLICATE KEY UPDATE nombre = 'TspProve'")
        Ejecutar("INSERT INTO FORMAS_DE_PAGO (id, descripcion) VALUES (9311, 'TspContado') ON DUPLICATE KEY UPDATE descripcion = 'TspContado'")
        Ejecutar("INSERT INTO DIVISAS (id, descripcion, simbolo) VALUES (1, 'MD Dolar', 'US$') ON DUPLICATE KEY UPDATE id = id")
        Ejecutar("DELETE FROM ARTICULOS WHERE codigo = 'TSP-PP'")
        Ejecutar("INSERT INTO ARTICULOS (codigo, descripcion, ps1, ps_Compra, iva) VALUES ('TSP-PP', 'TspArt pedido', '2,00', '1,50', 1)")
        Ejecutar("DELETE FROM LINEAS_PEDIDOS_A_PROVEEDORES WHERE descripcion_articulo = 'TspArt pedido'")
        Ejecutar("DELETE FROM PEDIDOS_A_PROVEEDORES WHERE codigo_proveedor = '9311'")
        Ui(Sub() CType(F.Form1.MenuStrip1.Items("PedidosYAlbaranesToolStripMenuItem"), ToolStripMenuItem).DropDownItems.Cast(Of ToolStripItem).First(Function(i) i.Text = "Pedidos a proveedores").PerformClick())
        Dim numero = ""
        Dialogo(Sub() F.PEDIDOS_A_PROVEEDORES.Button1.PerformClick(), Function() F.alta_pedido_a_proveedores.Visible,
                Sub()
                    Ui(Sub()
                           With F.alta_pedido_a_proveedores
                               numero = .cod_pedido.Text
                               .cod_prove.Text = "009311" : .COD_F_PAGO.Text = "9311" : .COD_DIV.Text = "0001"
                           End With
                       End Sub)
                    Dialogo(Sub() F.alta_pedido_a_proveedores.Button7.PerformClick(), Function() F.Linea_de_Pedido_a_PROVEEDORES.Visible,
                            Sub() Ui(Sub()
                                         With F.Linea_de_Pedido_a_PROVEEDORES
                                             .referencia_articulo.Text = "TSP-PP"
                                             .Button2.PerformClick()
                                             .cantidad.Text = "2,00"
                                             .Button9.PerformClick()
                                         End With
                                     End Sub))
                    Assert.Equal("3,00", Ui(Function() F.alta_pedido_a_proveedores.total_sin.Text))
                    ' The line is changed from 2 to 4 units: the order's grid and total follow.
                    Ui(Sub() Evento(F.alta_pedido_a_proveedores.DataGrid4, "OnCellClick", 0))
                    Dialogo(Sub() F.alta_pedido_a_proveedores.Button6.PerformClick(), Function() F.modificar_linea_de_pedido_a_proveedores.Visible,
                            Sub()
                                EsperarA(Function() F.modificar_linea_de_pedido_a_proveedores.articulo.Text = "TspArt pedido", "la línea no se cargó")
                                Ui(Sub()
                                       F.modificar_linea_de_pedido_a_proveedores.cantidad.Text = "4,00"
                                       F.modificar_linea_de_pedido_a_proveedores.Button9.PerformClick()
                                   End Sub)
                            End Sub)
                    Assert.Equal("6,00", Ui(Function() F.alta_pedido_a_proveedores.total_sin.Text))
                    Ui(Sub() F.alta_pedido_a_proveedores.Button9.PerformClick())
                End Sub)
        Assert.Equal("6,00", Valor("SELECT Importe FROM PEDIDOS_A_PROVEEDORES WHERE id = @p0", numero))
    End Sub

    <Fact>
    Sub Pedido_a_proveedor_nuevo_no_borra_una_linea_del_anterior()
        Ejecutar("INSERT INTO PROVEEDORES (id, nombre) VALUES (9311, 'TspProve') ON DUPLICATE KEY UPDATE nombre = 'TspProve'")
        Ejecutar("INSERT INTO FORMAS_DE_PAGO (id, descripcion) VALUES (9311, 'TspContado') ON DUPLICATE KEY UPDATE descripcion = 'TspContado'")
        Ejecutar("INSERT INTO DIVISAS (id, descripcion, simbolo) VALUES (1, 'MD Dolar', 'US$') ON DUPLICATE KEY UPDATE id = id")
        Ejecutar("DELETE FROM ARTICULOS WHERE codigo = 'TSP-PB'")
        Ejecutar("INSERT INTO ARTICULOS (codigo, descripcion, ps1, ps_Compra, iva) VALUES ('TSP-PB', 'TspArt guardado', '2,00', '1,50', 1)")
        Ejecutar("DELETE FROM LINEAS_PEDIDOS_A_PROVEEDORES WHERE descripcion_articulo = 'TspArt guardado'")
        Ui(Sub() CType(F.Form1.MenuStrip1.Items("PedidosYAlbaranesToolStripMenuItem"), ToolStripMenuItem).DropDownItems.Cast(Of ToolStripItem).First(Function(i) i.Text = "Pedidos a proveedores").PerformClick())
        ' An order saved with its line picked in the grid.
        Dialogo(Sub() F.PEDIDOS_A_PROVEEDORES.Button1.PerformClick(), Function() F.alta_pedido_a_proveedores.Visible,
                Sub()
                    Ui(Sub()
                           With F.alta_pedido_a_proveedores
                               .cod_prove.Text = "009311" : .COD_F_PAGO.Text = "9311" : .COD_DIV.Text = "0001"
                           End With
                       End Sub)
                    Dialogo(Sub() F.alta_pedido_a_proveedores.Button7.PerformClick(), Function() F.Linea_de_Pedido_a_PROVEEDORES.Visible,
                            Sub() Ui(Sub()
                                         With F.Linea_de_Pedido_a_PROVEEDORES
                                             .referencia_articulo.Text = "TSP-PB"
                                             .Button2.PerformClick()
                                             .cantidad.Text = "1,00"
                                             .Button9.PerformClick()
                                         End With
                                     End Sub))
                    Ui(Sub() Evento(F.alta_pedido_a_proveedores.DataGrid4, "OnCellClick", 0))
                    Ui(Sub() F.alta_pedido_a_proveedores.Button9.PerformClick())
                End Sub)
        Assert.Equal(1L, Convert.ToInt64(Valor("SELECT COUNT(*) FROM LINEAS_PEDIDOS_A_PROVEEDORES WHERE descripcion_articulo = 'TspArt guardado'")))
        ' A new order: Eliminar with no line picked, confirmed, then leave without saving.
        Dialogo(Sub() F.PEDIDOS_A_PROVEEDORES.Button1.PerformClick(), Function() F.alta_pedido_a_proveedores.Visible,
                Sub()
                    ContestarSi = True
                    Try
                        ' OnClick itself, as Mono leaves the window disabled after the previous dialog.
                        Ui(Sub() GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.alta_pedido_a_proveedores.Button5, {EventArgs.Empty}))
                        Ui(Sub() F.alta_pedido_a_proveedores.Button8.PerformClick())
                    Finally
                        ContestarSi = False
                    End Try
                End Sub)
        Assert.Equal(1L, Convert.ToInt64(Valor("SELECT COUNT(*) FROM LINEAS_PEDIDOS_A_PROVEEDORES WHERE descripcion_articulo = 'TspArt guardado'")))
    End Sub
End Class
