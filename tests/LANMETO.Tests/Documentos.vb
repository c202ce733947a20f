''' <summary>
''' Part orders-documents-options: customer and supplier orders and delivery notes ("Pedidos y
''' albaranes") and the options window.
''' </summary>
<Collection("programa")>
Public Class Documentos

    Private Sub Menu(texto As String)
        Ui(Sub()
               Dim m = CType(F.Form1.MenuStrip1.Items("PedidosYAlbaranesToolStripMenuItem"), ToolStripMenuItem)
               m.DropDownItems.Cast(Of ToolStripItem).First(Function(i) i.Text = texto).PerformClick()
           End Sub)
    End Sub

    Private Sub EsperarA(condicion As Func(Of Boolean), Optional que As String = "la ventana no llegó a mostrarse")
        For i = 1 To 100
            If Ui(condicion) Then Exit Sub
            Esperar(100)
        Next
        Assert.True(False, que)
    End Sub

    ''' <summary>Opens a modal window with a posted click, drives it, and waits until ShowDialog returns.</summary>
    Private Sub Dialogo(clic As Action, abierto As Func(Of Boolean), manejar As Action)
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

    Private Sub Datos()
        Ejecutar("INSERT INTO CLIENTES (id, nombre, apellidos) VALUES (9301, 'DocCli', 'Prueba') ON DUPLICATE KEY UPDATE nombre = 'DocCli', apellidos = 'Prueba'")
        Ejecutar("INSERT INTO PROVEEDORES (id, nombre) VALUES (9301, 'DocProve') ON DUPLICATE KEY UPDATE nombre = 'DocProve'")
        Ejecutar("INSERT INTO FORMAS_DE_PAGO (id, descripcion) VALUES (9301, 'DocContado') ON DUPLICATE KEY UPDATE descripcion = 'DocContado'")
        Ejecutar("INSERT INTO DIVISAS (id, descripcion, simbolo) VALUES (1, 'MD Dolar', 'US$') ON DUPLICATE KEY UPDATE id = id")
        Ejecutar("DELETE FROM ARTICULOS WHERE codigo IN ('DOC1', 'DOC2')")
        Ejecutar("INSERT INTO ARTICULOS (codigo, descripcion, ps1, ps_Compra, iva) VALUES ('DOC1', 'DocArt uno', '2,00', '1,00', 1), ('DOC2', 'DocArt dos', '3,00', '1,50', 1)")
    End Sub

    ''' <summary>In an open line window: an article by reference, a quantity, Guardar.</summary>
    Private Sub Linea(ventana As Func(Of Form), referencia As String, cantidad As String)
        Ui(Sub()
               Dim v = ventana()
               Dim c = Function(n As String) v.Controls.Find(n, True)(0)
               c("referencia_articulo").Text = referencia
               CType(c("Button2"), Button).PerformClick()
               c("cantidad").Text = cantidad
               CType(c("Button9"), Button).PerformClick()
           End Sub)
    End Sub

    ''' <summary>A button's click as its handler gets it, also where the window is left disabled by an earlier modal one.</summary>
    Private Shared Sub Clic(boton As Button)
        boton.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(boton, {EventArgs.Empty})
    End Sub

    Private Function Filas(rejilla As Func(Of DataGridView)) As Integer
        Return Ui(Function() rejilla().Rows.Cast(Of DataGridViewRow).Count(Function(x) Not x.IsNewRow))
    End Function

    <Fact>
    Sub Pedido_de_cliente_alta_modificacion_y_lista()
        Datos()
        Ejecutar("DELETE FROM LINEAS_PEDIDOS_DE_CLIENTES WHERE descripcion_articulo LIKE 'DocArt%'")
        Ejecutar("DELETE FROM PEDIDOS_DE_CLIENTES WHERE codigo_cliente = '9301'")
        Menu("Pedidos de clientes")
        Assert.True(Ui(Function() F.PEDIDOS_DE_CLIENTES.Visible))
        Dim numero = ""
        Dialogo(Sub() F.PEDIDOS_DE_CLIENTES.Button1.PerformClick(), Function() F.alta_pedido_De_clientes.Visible,
                Sub()
                    numero = Ui(Function() F.alta_pedido_De_clientes.cod_pedido.Text)
                    Ui(Sub()
                           F.alta_pedido_De_clientes.cod_prove.Text = "9301"
                           F.alta_pedido_De_clientes.COD_F_PAGO.Text = "9301"
                           F.alta_pedido_De_clientes.COD_DIV.Text = "0001"
                       End Sub)
                    For Each r In {"DOC1", "DOC2"}
                        Dialogo(Sub() F.alta_pedido_De_clientes.Button7.PerformClick(), Function() F.linea_de_pedido_de_CLIENTES.Visible,
                                Sub() Linea(Function() F.linea_de_pedido_de_CLIENTES, r, "2,00"))
                    Next
                    Assert.Equal(2, Filas(Function() F.alta_pedido_De_clientes.DataGrid4))
                    Ui(Sub() F.alta_pedido_De_clientes.Button9.PerformClick())
                End Sub)
        Assert.Equal("DocCli Prueba", Valor("SELECT cliente FROM PEDIDOS_DE_CLIENTES WHERE numero_pedido = @p0", numero))
        Assert.Equal(2L, Convert.ToInt64(Valor("SELECT COUNT(*) FROM LINEAS_PEDIDOS_DE_CLIENTES WHERE codigo_pedido = @p0", numero)))
        ' The list shows it; a click on its row and Modificar open it with its lines.
        Dim fila = Ui(Function() F.PEDIDOS_DE_CLIENTES.DataGrid4.Rows.Cast(Of DataGridViewRow).First(Function(x) Convert.ToString(x.Cells(1).Value) = numero).Index)
        Dialogo(Sub()
                    Dim g = F.PEDIDOS_DE_CLIENTES.DataGrid4
                    g.CurrentCell = g.Rows(fila).Cells(1)
                    g.GetType().GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(1, fila)})
                    F.PEDIDOS_DE_CLIENTES.Button2.PerformClick()
                End Sub, Function() F.modificar_pedido_De_clientes.Visible,
                Sub()
                    EsperarA(Function() F.modificar_pedido_De_clientes.cod_prove.Text = "9301", "el pedido no se cargó")
                    Assert.Equal(2, Filas(Function() F.modificar_pedido_De_clientes.DataGrid4))
                    Ui(Sub() F.modificar_pedido_De_clientes.observaciones.Text = "DocCambio")
                    Ui(Sub() F.modificar_pedido_De_clientes.Button9.PerformClick())
                End Sub)
        Assert.Equal("DocCambio", Valor("SELECT observaciones FROM PEDIDOS_DE_CLIENTES WHERE numero_pedido = @p0", numero))
    End Sub

    ''' <summary>After an article choice left unmade, the article typed in the free-text box is the line's.</summary>
    <Fact>
    Sub Pedido_de_cliente_linea_de_articulo_libre()
        Datos()
        Menu("Pedidos de clientes")
        Dim descripcion As Object = Nothing
        Dialogo(Sub() F.PEDIDOS_DE_CLIENTES.Button1.PerformClick(), Function() F.alta_pedido_De_clientes.Visible,
                Sub()
                    Dim numero = Ui(Function() F.alta_pedido_De_clientes.cod_pedido.Text)
                    Ui(Sub() F.alta_pedido_De_clientes.cod_prove.Text = "9301")
                    Dialogo(Sub() F.alta_pedido_De_clientes.Button7.PerformClick(), Function() F.linea_de_pedido_de_CLIENTES.Visible,
                            Sub() Ui(Sub()
                                         Dim v = F.linea_de_pedido_de_CLIENTES
                                         v.articulo.Text = "Seleccione Articulo" ' what a cancelled choice leaves
                                         v.CheckBox1.Checked = True
                                         v.articulo_pers.Text = "DocLibre"
                                         v.cantidad.Text = "1,00" : v.precio_unidad.Text = "2,00" : v.descuento_linea.Text = "0,00"
                                         v.Button9.PerformClick()
                                     End Sub))
                    descripcion = Valor("SELECT descripcion_articulo FROM LINEAS_PEDIDOS_DE_CLIENTES WHERE codigo_pedido = @p0 ORDER BY id DESC LIMIT 1", numero)
                    ContestarSi = True
                    Try
                        Ui(Sub() F.alta_pedido_De_clientes.Button8.PerformClick())
                    Finally
                        ContestarSi = False
                    End Try
                End Sub)
        Ui(Sub() F.alta_pedido_De_clientes.cod_prove.Text = "0")
        Assert.Equal("DocLibre", descripcion)
    End Sub

    ''' <summary>A quantity left empty in the order line: leaving the box does not fail.</summary>
    <Fact>
    Sub Linea_de_pedido_de_cliente_con_cantidad_vacia()
        Ui(Sub()
               Dim v = F.linea_de_pedido_de_CLIENTES
               v.cantidad.Text = ""
               GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(v.cantidad, {EventArgs.Empty})
               v.cantidad.Text = "1,00"
           End Sub)
    End Sub

    <Fact>
    Sub Pedido_de_cliente_facturado_no_se_modifica_desde_el_menu()
        Ejecutar("DELETE FROM PEDIDOS_DE_CLIENTES WHERE codigo_cliente = '9302'")
        Ejecutar("INSERT INTO PEDIDOS_DE_CLIENTES (serie_pedido, numero_pedido, codigo_cliente, cliente, fecha, enviado, Albaran, Factura, importe) VALUES ('0', '99302', '9302', 'DocFacturado', '2030-01-01', 'No', 'No', 'Si', '1,00')")
        Menu("Pedidos de clientes")
        Ui(Sub() F.Form1.llenar_PEDIDOS_DE_CLIENTES())
        Dim fila = Ui(Function() F.PEDIDOS_DE_CLIENTES.DataGrid4.Rows.Cast(Of DataGridViewRow).First(Function(x) Convert.ToString(x.Cells(1).Value) = "99302").Index)
        ' The invoiced order picked in the list, then Modificar from the menu bar.
        Ui(Sub() F.Form1.BeginInvoke(Sub()
                                         Dim g = F.PEDIDOS_DE_CLIENTES.DataGrid4
                                         g.CurrentCell = g.Rows(fila).Cells(1)
                                         g.GetType().GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(1, fila)})
                                         F.PEDIDOS_DE_CLIENTES.ToolStripMenuItem2.PerformClick()
                                     End Sub))
        Esperar(1500)
        Dim abierto = Ui(Function() F.modificar_pedido_De_clientes.Visible)
        If abierto Then Ui(Sub() F.modificar_pedido_De_clientes.Hide())
        Ejecutar("DELETE FROM PEDIDOS_DE_CLIENTES WHERE codigo_cliente = '9302'")
        Assert.False(abierto)
    End Sub

    ''' <summary>
    ''' A stored order of DocCli (number 99303, series 1, currency 9303, one line) opened from the list
    ''' with Modificar; manejar drives the window. Gives the stored "client|currency|shop" afterwards,
    ''' then removes the order.
    ''' </summary>
    Private Function ModificarPedido(manejar As Action) As Object
        Datos()
        Ejecutar("INSERT INTO DIVISAS (id, descripcion, simbolo) VALUES (9303, 'DocDivisa', 'D$') ON DUPLICATE KEY UPDATE descripcion = 'DocDivisa'")
        Ejecutar("INSERT INTO LOCALES (id, descripcion) VALUES (9303, 'DocLocal') ON DUPLICATE KEY UPDATE descripcion = 'DocLocal'")
        Ejecutar("DELETE FROM PEDIDOS_DE_CLIENTES WHERE numero_pedido = '99303'")
        Ejecutar("DELETE FROM LINEAS_PEDIDOS_DE_CLIENTES WHERE codigo_pedido = '99303'")
        Ejecutar("INSERT INTO PEDIDOS_DE_CLIENTES (serie_pedido, numero_pedido, codigo_cliente, cliente, codigo_divisa, codigo_forma_de_pago, codigo_local, fecha, fecha_Envio, enviado, Albaran, Factura, importe) VALUES ('1', '99303', '9301', 'DocCli Prueba', '9303', '9301', '0', '2030-01-01', '2030-01-02', 'No', 'No', 'No', '2,00')")
        Ejecutar("INSERT INTO LINEAS_PEDIDOS_DE_CLIENTES (codigo_pedido, serie_pedido, referencia, descripcion_articulo, tipo_iva, cantidad, precio_compra_unidad, descuento_linea, total_linea) VALUES ('99303', '1', 'DOC1', 'DocArt uno', '1', '1,00', '2,00', '0,00', '2,00')")
        Try
            Menu("Pedidos de clientes")
            Ui(Sub() F.Form1.llenar_PEDIDOS_DE_CLIENTES())
            Dim fila = Ui(Function() F.PEDIDOS_DE_CLIENTES.DataGrid4.Rows.Cast(Of DataGridViewRow).First(Function(x) Convert.ToString(x.Cells(1).Value) = "99303").Index)
            Dialogo(Sub()
                        Dim g = F.PEDIDOS_DE_CLIENTES.DataGrid4
                        g.CurrentCell = g.Rows(fila).Cells(1)
                        g.GetType().GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(1, fila)})
                        F.PEDIDOS_DE_CLIENTES.Button2.PerformClick()
                    End Sub, Function() F.modificar_pedido_De_clientes.Visible,
                    Sub()
                        EsperarA(Function() F.modificar_pedido_De_clientes.COD_DIV.Text = "9303", "el pedido no se cargó")
                        manejar()
                        If Ui(Function() F.modificar_pedido_De_clientes.Visible) Then Ui(Sub() F.modificar_pedido_De_clientes.Hide())
                    End Sub)
            ' Left with no client, so the next order's load is waited for.
            Ui(Sub() F.modificar_pedido_De_clientes.cod_prove.Text = "0")
            Return Valor("SELECT CONCAT_WS('|', codigo_cliente, codigo_divisa, codigo_local) FROM PEDIDOS_DE_CLIENTES WHERE numero_pedido = '99303'")
        Finally
            Ejecutar("DELETE FROM PEDIDOS_DE_CLIENTES WHERE numero_pedido = '99303'")
            Ejecutar("DELETE FROM LINEAS_PEDIDOS_DE_CLIENTES WHERE codigo_pedido = '99303'")
            Ejecutar("DELETE FROM DIVISAS WHERE id = 9303")
            Ejecutar("DELETE FROM LOCALES WHERE id = 9303")
        End Try
    End Function

    ''' <summary>In a customer order being changed, a shop chosen and then "Seleccione Local" again: Guardar keeps the order's currency and stores no shop.</summary>
    <Fact>
    Sub Pedido_de_cliente_modificado_sin_local_conserva_su_divisa()
        Dim guardado = ModificarPedido(Sub() Ui(Sub()
                                                    With F.modificar_pedido_De_clientes
                                                        .loc.SelectedIndex = .loc.FindStringExact("DocLocal")
                                                        .loc.SelectedIndex = 0
                                                        .Button9.PerformClick()
                                                    End With
                                                End Sub))
        Assert.Equal("9301|9303|0", guardado)
    End Sub

    ''' <summary>A currency or payment code typed with a letter in the order being changed gets a message; the window goes on.</summary>
    <Fact>
    Sub Pedido_de_cliente_modificado_con_codigo_que_empieza_por_letra()
        SyncLock Mensajes
            Mensajes.Clear()
        End SyncLock
        Ui(Sub()
               With F.modificar_pedido_De_clientes
                   .COD_DIV.Text = "E001"
                   .COD_F_PAGO.Text = "E001"
                   .COD_DIV.Text = "0000"
                   .COD_F_PAGO.Text = "0000"
               End With
           End Sub)
        SyncLock Mensajes
            Assert.Contains(Mensajes, Function(m) m.Contains("codigo de divisa valido"))
            Assert.Contains(Mensajes, Function(m) m.Contains("codigo de Forma de Pago Valido"))
        End SyncLock
    End Sub

    ''' <summary>In a customer order line being changed, an emptied quantity is read as 0 and one with letters gets a message.</summary>
    <Fact>
    Sub Modificar_linea_de_pedido_de_cliente_con_letras_en_la_cantidad()
        Dim vacia = ""
        Dim fallo As Exception = Nothing
        SyncLock Mensajes
            Mensajes.Clear()
        End SyncLock
        Dialogo(Sub() F.modificar_linea_de_pedido_de_Cliente.ShowDialog(), Function() F.modificar_linea_de_pedido_de_Cliente.Visible,
                Sub() Ui(Sub()
                             With F.modificar_linea_de_pedido_de_Cliente
                                 Dim validar = GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                 Try
                                     .cantidad.Text = ""
                                     validar.Invoke(.cantidad, {EventArgs.Empty})
                                     vacia = .cantidad.Text
                                     .cantidad.Text = "dos"
                                     validar.Invoke(.cantidad, {EventArgs.Empty})
                                 Catch ex As Reflection.TargetInvocationException
                                     fallo = ex.InnerException
                                 End Try
                                 .Button8.PerformClick()
                             End With
                         End Sub))
        Assert.Null(fallo)
        Assert.Equal("0,00", vacia)
        SyncLock Mensajes
            Assert.Single(Mensajes)
        End SyncLock
    End Sub

    ''' <summary>In a supplier order line being changed, letters in the quantity: leaving the box and Guardar give a message and store nothing.</summary>
    <Fact>
    Sub Modificar_linea_de_pedido_a_proveedor_con_letras_en_la_cantidad()
        Dim fallo As Exception = Nothing
        Dialogo(Sub() F.modificar_linea_de_pedido_a_proveedores.ShowDialog(), Function() F.modificar_linea_de_pedido_a_proveedores.Visible,
                Sub() Ui(Sub()
                             With F.modificar_linea_de_pedido_a_proveedores
                                 .articulo_pers.Text = "DocLibre"
                                 .cantidad.Text = "dos"
                                 Try
                                     GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(.cantidad, {EventArgs.Empty})
                                     .Button9.PerformClick()
                                 Catch ex As Exception
                                     fallo = If(ex.InnerException, ex)
                                 End Try
                                 .articulo_pers.Text = ""
                                 .Button8.PerformClick()
                             End With
                         End Sub))
        Assert.Null(fallo)
    End Sub

    <Fact>
    Sub Albaran_de_cliente_alta_y_lista()
        Datos()
        Ejecutar("DELETE FROM LINEAS_ALBARANES_DE_CLIENTES WHERE descripcion_articulo LIKE 'DocArt%'")
        Ejecutar("DELETE FROM ALBARANES_DE_CLIENTES WHERE codigo_cliente = '9301'")
        Menu("Albaranes de clientes")
        Assert.True(Ui(Function() F.ALBARANES_DE_CLIENTES.Visible))
        Dim numero = ""
        Dialogo(Sub() F.ALBARANES_DE_CLIENTES.Button1.PerformClick(), Function() F.alta_albaran_de_clientes.Visible,
                Sub()
                    numero = Ui(Function() F.alta_albaran_de_clientes.cod_pedido.Text)
                    Ui(Sub()
                           F.alta_albaran_de_clientes.cod_prove.Text = "9301"
                           F.alta_albaran_de_clientes.COD_F_PAGO.Text = "9301"
                           F.alta_albaran_de_clientes.COD_DIV.Text = "0001"
                       End Sub)
                    For Each r In {"DOC1", "DOC2"}
                        Dialogo(Sub() F.alta_albaran_de_clientes.Button7.PerformClick(), Function() F.linea_de_albaran_de_CLIENTES.Visible,
                                Sub() Linea(Function() F.linea_de_albaran_de_CLIENTES, r, "3,00"))
                    Next
                    Assert.Equal(2, Filas(Function() F.alta_albaran_de_clientes.DataGrid4))
                    Assert.Equal("15,00", Ui(Function() F.alta_albaran_de_clientes.total_sin.Text))
                    Ui(Sub() F.alta_albaran_de_clientes.Button9.PerformClick())
                End Sub)
        Assert.Equal("DocCli Prueba", Valor("SELECT cliente FROM ALBARANES_DE_CLIENTES WHERE numero_albaran = @p0", numero))
        Assert.Equal(2L, Convert.ToInt64(Valor("SELECT COUNT(*) FROM LINEAS_ALBARANES_DE_CLIENTES WHERE codigo_albaran = @p0", numero)))
        Assert.True(Ui(Function() F.ALBARANES_DE_CLIENTES.DataGrid4.Rows.Cast(Of DataGridViewRow).Any(Function(x) Convert.ToString(x.Cells(2).Value) = numero AndAlso Convert.ToString(x.Cells(3).Value) = "DocCli Prueba")))
    End Sub

    ''' <summary>The menu Añadir of the customer delivery notes opens the new delivery note dialog with the next note number.</summary>
    <Fact>
    Sub Albaran_de_cliente_menu_anadir_abre_el_alta_de_albaran()
        Menu("Albaranes de clientes")
        Dim siguiente = Ui(Function() F.Form1.ult_albaran_cliente())
        Ui(Sub() F.Form1.BeginInvoke(Sub() F.ALBARANES_DE_CLIENTES.ToolStripMenuItem1.PerformClick()))
        For i = 1 To 50
            If Ui(Function() F.alta_albaran_de_clientes.Visible OrElse F.alta_pedido_De_clientes.Visible) Then Exit For
            Esperar(100)
        Next
        Dim abierto = Ui(Function() F.alta_albaran_de_clientes.Visible)
        Dim numero = Ui(Function() F.alta_albaran_de_clientes.cod_pedido.Text)
        Ui(Sub()
               If F.alta_albaran_de_clientes.Visible Then F.alta_albaran_de_clientes.Hide()
               If F.alta_pedido_De_clientes.Visible Then F.alta_pedido_De_clientes.Hide()
           End Sub)
        Esperar(300)
        Assert.True(abierto, "Añadir no abrió el alta de albarán")
        Assert.Equal(siguiente, numero)
    End Sub

    ''' <summary>A line picked and Modificar open the delivery note's line window with that line; Guardar with no currency chosen stores the note with currency 1.</summary>
    <Fact>
    Sub Albaran_de_cliente_modificar_linea_y_guardar_sin_divisa()
        Datos()
        Ejecutar("DELETE FROM LINEAS_ALBARANES_DE_CLIENTES WHERE descripcion_articulo LIKE 'DocArt%'")
        Ejecutar("DELETE FROM ALBARANES_DE_CLIENTES WHERE codigo_cliente = '9301'")
        Menu("Albaranes de clientes")
        Dim numero = ""
        Dim cargada = False
        Dialogo(Sub() F.ALBARANES_DE_CLIENTES.Button1.PerformClick(), Function() F.alta_albaran_de_clientes.Visible,
                Sub()
                    numero = Ui(Function() F.alta_albaran_de_clientes.cod_pedido.Text)
                    Ui(Sub()
                           F.alta_albaran_de_clientes.cod_prove.Text = "9301"
                           F.alta_albaran_de_clientes.COD_F_PAGO.Text = "9301"
                           F.alta_albaran_de_clientes.COD_DIV.Text = "0000"
                       End Sub)
                    Dialogo(Sub() F.alta_albaran_de_clientes.Button7.PerformClick(), Function() F.linea_de_albaran_de_CLIENTES.Visible,
                            Sub() Linea(Function() F.linea_de_albaran_de_CLIENTES, "DOC1", "3,00"))
                    Ui(Sub()
                           Dim g = F.alta_albaran_de_clientes.DataGrid4
                           g.GetType().GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(0, 0)})
                           F.Form1.BeginInvoke(Sub() F.alta_albaran_de_clientes.Button6.PerformClick())
                       End Sub)
                    For i = 1 To 30
                        If Ui(Function() F.modificar_linea_de_albaran_de_Cliente.Visible OrElse F.modificar_linea_de_pedido_de_Cliente.Visible) Then Exit For
                        Esperar(100)
                    Next
                    Esperar(500)
                    cargada = Ui(Function() F.modificar_linea_de_albaran_de_Cliente.Visible AndAlso F.modificar_linea_de_albaran_de_Cliente.referencia_articulo.Text = "DOC1")
                    Ui(Sub()
                           If F.modificar_linea_de_albaran_de_Cliente.Visible Then F.modificar_linea_de_albaran_de_Cliente.Button8.PerformClick()
                           If F.modificar_linea_de_pedido_de_Cliente.Visible Then F.modificar_linea_de_pedido_de_Cliente.Hide()
                       End Sub)
                    Esperar(300)
                    Ui(Sub() F.alta_albaran_de_clientes.Button9.PerformClick())
                    If Ui(Function() F.alta_albaran_de_clientes.Visible) Then Ui(Sub() F.alta_albaran_de_clientes.Hide())
                End Sub)
        Assert.True(cargada, "Modificar no abrió la línea del albarán")
        Assert.Equal("1", Valor("SELECT codigo_divisa FROM ALBARANES_DE_CLIENTES WHERE numero_albaran = @p0", numero))
    End Sub

    ''' <summary>A customer delivery note picked in the list and Pasar a Factura: the note gets its invoice and is marked invoiced.</summary>
    <Fact>
    Sub Albaran_de_cliente_pasar_a_factura()
        Ejecutar("DELETE FROM LINEAS_ALBARANES_DE_CLIENTES WHERE codigo_albaran = '99311'")
        Ejecutar("DELETE FROM ALBARANES_DE_CLIENTES WHERE numero_albaran = '99311'")
        Ejecutar("DELETE FROM FACTURAS_DE_CLIENTES WHERE albaran = '99311'")
        Ejecutar("INSERT INTO ALBARANES_DE_CLIENTES (pedido, numero_albaran, serie_albaran, codigo_cliente, cliente, Fecha, fecha_Envio, Importe) VALUES ('0', '99311', '1', '9301', 'DocCli Prueba', '2031-06-01', '2031-06-01', '4,00')")
        Ejecutar("INSERT INTO LINEAS_ALBARANES_DE_CLIENTES (serie_albaran, codigo_albaran, descripcion_articulo, cantidad, total_linea) VALUES ('1', '99311', 'DocArt factura', '2', '4,00')")
        Menu("Albaranes de clientes")
        ContestarSi = True
        Try
            Ui(Sub()
                   Dim g = F.ALBARANES_DE_CLIENTES.DataGrid4
                   g.ClearSelection()
                   g(3, g.Rows.Cast(Of DataGridViewRow).First(Function(x) Convert.ToString(x.Cells(2).Value) = "99311").Index).Selected = True
                   F.ALBARANES_DE_CLIENTES.PasarAFacturaToolStripMenuItem.PerformClick()
               End Sub)
            Esperar(500)
        Finally
            ContestarSi = False
        End Try
        Assert.Equal("Si", Valor("SELECT Factura FROM ALBARANES_DE_CLIENTES WHERE numero_albaran = '99311'"))
        Assert.Equal(1L, Convert.ToInt64(Valor("SELECT COUNT(*) FROM FACTURAS_DE_CLIENTES WHERE albaran = '99311'")))
    End Sub

    ''' <summary>A customer delivery note picked in the list and E (shipped): the note and its lines are marked shipped.</summary>
    <Fact>
    Sub Albaran_de_cliente_marcado_como_enviado()
        Ejecutar("DELETE FROM LINEAS_ALBARANES_DE_CLIENTES WHERE codigo_albaran = '99312'")
        Ejecutar("DELETE FROM ALBARANES_DE_CLIENTES WHERE numero_albaran = '99312'")
        Ejecutar("INSERT INTO ALBARANES_DE_CLIENTES (pedido, numero_albaran, serie_albaran, codigo_cliente, cliente, Fecha, Importe) VALUES ('0', '99312', '1', '9301', 'DocCli Prueba', '2031-06-02', '4,00')")
        Ejecutar("INSERT INTO LINEAS_ALBARANES_DE_CLIENTES (serie_albaran, codigo_albaran, descripcion_articulo, cantidad, total_linea) VALUES ('1', '99312', 'DocArt enviado', '2', '4,00')")
        Menu("Albaranes de clientes")
        ContestarSi = True
        Try
            Ui(Sub()
                   Dim g = F.ALBARANES_DE_CLIENTES.DataGrid4
                   g.ClearSelection()
                   g(3, g.Rows.Cast(Of DataGridViewRow).First(Function(x) Convert.ToString(x.Cells(2).Value) = "99312").Index).Selected = True
                   F.ALBARANES_DE_CLIENTES.Button5.PerformClick()
               End Sub)
            Esperar(500)
        Finally
            ContestarSi = False
        End Try
        Assert.Equal("Si|Si", Valor("SELECT CONCAT(a.Enviado, '|', l.Articulo_Enviado) FROM ALBARANES_DE_CLIENTES a JOIN LINEAS_ALBARANES_DE_CLIENTES l ON l.codigo_albaran = a.numero_albaran WHERE a.numero_albaran = '99312'"))
    End Sub

    ''' <summary>A customer delivery note picked in the list and Modificar: the edit window that opens is given that note's number.</summary>
    <Fact>
    Sub Albaran_de_cliente_modificar_abre_con_su_numero()
        Ejecutar("DELETE FROM LINEAS_ALBARANES_DE_CLIENTES WHERE codigo_albaran = '99313'")
        Ejecutar("DELETE FROM ALBARANES_DE_CLIENTES WHERE numero_albaran = '99313'")
        Ejecutar("INSERT INTO ALBARANES_DE_CLIENTES (pedido, numero_albaran, serie_albaran, codigo_cliente, cliente, Fecha, fecha_Envio, Enviado, Factura, Importe) VALUES ('0', '99313', '1', '9301', 'DocCli Prueba', '2031-06-03', '2031-06-03', 'No', 'No', '4,00')")
        Menu("Albaranes de clientes")
        Ui(Sub() F.modificar_pedido_De_clientes.cod_pedido.Text = "1")
        Dim numero = ""
        Dialogo(Sub()
                    Dim g = F.ALBARANES_DE_CLIENTES.DataGrid4
                    Dim fila = g.Rows.Cast(Of DataGridViewRow).First(Function(x) Convert.ToString(x.Cells(2).Value) = "99313").Index
                    g.GetType().GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(2, fila)})
                    F.ALBARANES_DE_CLIENTES.Button2.PerformClick()
                End Sub, Function() F.modificar_pedido_De_clientes.Visible,
                Sub()
                    numero = Ui(Function() F.modificar_pedido_De_clientes.cod_pedido.Text)
                    Ui(Sub() F.modificar_pedido_De_clientes.Hide())
                End Sub)
        Assert.Equal("99313", numero)
    End Sub

    ''' <summary>A line added to a delivery note from the modify window is stored under that window's series.</summary>
    <Fact>
    Sub Linea_de_albaran_de_cliente_desde_modificar_con_su_serie()
        Datos()
        Ejecutar("DELETE FROM LINEAS_ALBARANES_DE_CLIENTES WHERE codigo_albaran = '99314'")
        Ui(Sub()
               F.alta_albaran_de_clientes.serie.SelectedIndex = 1
               F.modificar_pedido_De_clientes.serie.SelectedIndex = 2
               F.linea_de_albaran_de_CLIENTES.n_pedido.Text = "99314"
               F.linea_de_albaran_de_CLIENTES.proviene_de = "Modificar"
           End Sub)
        Try
            Dialogo(Sub() F.linea_de_albaran_de_CLIENTES.ShowDialog(), Function() F.linea_de_albaran_de_CLIENTES.Visible,
                    Sub() Linea(Function() F.linea_de_albaran_de_CLIENTES, "DOC1", "2,00"))
        Finally
            Ui(Sub() F.linea_de_albaran_de_CLIENTES.proviene_de = "Alta")
        End Try
        Assert.Equal("2", Valor("SELECT serie_albaran FROM LINEAS_ALBARANES_DE_CLIENTES WHERE codigo_albaran = '99314'"))
    End Sub

    ''' <summary>In a customer order line being changed, another article picked with the picker and Guardar: the line holds the new article.</summary>
    <Fact>
    Sub Modificar_linea_de_pedido_de_cliente_con_otro_articulo()
        Datos()
        Ejecutar("DELETE FROM LINEAS_PEDIDOS_DE_CLIENTES WHERE codigo_pedido = '99315'")
        Ejecutar("INSERT INTO LINEAS_PEDIDOS_DE_CLIENTES (codigo_pedido, serie_pedido, codigo_articulo, referencia, descripcion_articulo, tipo_iva, cantidad, precio_compra_unidad, descuento_linea, total_linea, articulo_enviado, comentarios_articulo) VALUES ('99315', '1', '1', 'DOC1', 'DocArt uno', '1', '1,00', '2,00', '0,00', '2,00', 'No', '')")
        Dim linea = Valor("SELECT id FROM LINEAS_PEDIDOS_DE_CLIENTES WHERE codigo_pedido = '99315'").ToString()
        Dim otro = Valor("SELECT ID FROM ARTICULOS WHERE codigo = 'DOC2'").ToString()
        Ui(Sub()
               F.modificar_linea_de_pedido_de_Cliente.n_pedido.Text = "99315"
               F.modificar_linea_de_pedido_de_Cliente.id_linea.Text = linea
               F.modificar_linea_de_pedido_de_Cliente.Timer1.Enabled = True
               F.modificar_linea_de_pedido_de_Cliente.proviene_de = ""
           End Sub)
        Dialogo(Sub() F.modificar_linea_de_pedido_de_Cliente.ShowDialog(), Function() F.modificar_linea_de_pedido_de_Cliente.Visible,
                Sub()
                    EsperarA(Function() Not F.modificar_linea_de_pedido_de_Cliente.Timer1.Enabled AndAlso F.modificar_linea_de_pedido_de_Cliente.articulo.Text = "DocArt uno", "la línea no se cargó")
                    ' The article list as on a new start: an earlier window may have left it open or disabled.
                    Ui(Sub() F.ARTICULOS.Dispose())
                    Dialogo(Sub() Clic(F.modificar_linea_de_pedido_de_Cliente.Button1), Function() F.ARTICULOS.Visible,
                            Sub() Ui(Sub()
                                         F.Form1.llenarARTICULOS_nuevo()
                                         Dim g = F.ARTICULOS.DataGrid4
                                         Dim fila = g.Rows.Cast(Of DataGridViewRow).First(Function(x) Convert.ToString(x.Cells(0).Value) = otro).Index
                                         g.GetType().GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(5, fila)})
                                     End Sub))
                    Ui(Sub() Clic(F.modificar_linea_de_pedido_de_Cliente.Button9))
                End Sub)
        Assert.Equal("DocArt dos|" & otro & "|3,00", Valor("SELECT CONCAT_WS('|', descripcion_articulo, codigo_articulo, total_linea) FROM LINEAS_PEDIDOS_DE_CLIENTES WHERE codigo_pedido = '99315'"))
    End Sub

    ''' <summary>In a customer delivery note line being changed, another article picked with the picker and Guardar: the line holds the new article.</summary>
    <Fact>
    Sub Modificar_linea_de_albaran_de_cliente_con_otro_articulo()
        Datos()
        Ejecutar("DELETE FROM LINEAS_ALBARANES_DE_CLIENTES WHERE codigo_albaran = '99316'")
        Ejecutar("INSERT INTO LINEAS_ALBARANES_DE_CLIENTES (codigo_albaran, serie_albaran, codigo_Articulo, referencia, descripcion_articulo, tipo_iva, cantidad, precio_compra_unidad, descuento_linea, total_linea, Articulo_Enviado, comentarios_Articulo) VALUES ('99316', '1', '1', 'DOC1', 'DocArt uno', '1', '1,00', '2,00', '0,00', '2,00', 'No', '')")
        Dim linea = Valor("SELECT ID FROM LINEAS_ALBARANES_DE_CLIENTES WHERE codigo_albaran = '99316'").ToString()
        Dim otro = Valor("SELECT ID FROM ARTICULOS WHERE codigo = 'DOC2'").ToString()
        Ui(Sub()
               F.modificar_linea_de_albaran_de_Cliente.n_pedido.Text = "99316"
               F.modificar_linea_de_albaran_de_Cliente.id_linea.Text = linea
               F.modificar_linea_de_albaran_de_Cliente.Timer1.Enabled = True
               F.modificar_linea_de_albaran_de_Cliente.proviene_de = ""
           End Sub)
        Dialogo(Sub() F.modificar_linea_de_albaran_de_Cliente.ShowDialog(), Function() F.modificar_linea_de_albaran_de_Cliente.Visible,
                Sub()
                    EsperarA(Function() Not F.modificar_linea_de_albaran_de_Cliente.Timer1.Enabled AndAlso F.modificar_linea_de_albaran_de_Cliente.articulo.Text = "DocArt uno", "la línea no se cargó")
                    ' The article list as on a new start: an earlier window may have left it open or disabled.
                    Ui(Sub() F.ARTICULOS.Dispose())
                    Dialogo(Sub() Clic(F.modificar_linea_de_albaran_de_Cliente.Button1), Function() F.ARTICULOS.Visible,
                            Sub() Ui(Sub()
                                         F.Form1.llenarARTICULOS_nuevo()
                                         Dim g = F.ARTICULOS.DataGrid4
                                         Dim fila = g.Rows.Cast(Of DataGridViewRow).First(Function(x) Convert.ToString(x.Cells(0).Value) = otro).Index
                                         g.GetType().GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(5, fila)})
                                     End Sub))
                    Ui(Sub() Clic(F.modificar_linea_de_albaran_de_Cliente.Button9))
                End Sub)
        Assert.Equal("DocArt dos|" & otro & "|3,00", Valor("SELECT CONCAT_WS('|', descripcion_articulo, codigo_Articulo, total_linea) FROM LINEAS_ALBARANES_DE_CLIENTES WHERE codigo_albaran = '99316'"))
    End Sub

    ''' <summary>In a new delivery note of series 3, a line added, changed with Modificar and Guardar: the note's grid still shows the line.</summary>
    <Fact>
    Sub Albaran_de_cliente_nuevo_con_otra_serie_modificar_linea()
        Datos()
        Ejecutar("DELETE FROM LINEAS_ALBARANES_DE_CLIENTES WHERE descripcion_articulo LIKE 'DocArt%'")
        Menu("Albaranes de clientes")
        Dim vistas = -1
        Ui(Sub() F.alta_pedido_De_clientes.serie.SelectedIndex = 1)
        Dialogo(Sub() F.ALBARANES_DE_CLIENTES.Button1.PerformClick(), Function() F.alta_albaran_de_clientes.Visible,
                Sub()
                    Ui(Sub()
                           F.alta_albaran_de_clientes.serie.SelectedIndex = 3
                           F.alta_albaran_de_clientes.cod_prove.Text = "9301"
                       End Sub)
                    Dialogo(Sub() F.alta_albaran_de_clientes.Button7.PerformClick(), Function() F.linea_de_albaran_de_CLIENTES.Visible,
                            Sub() Linea(Function() F.linea_de_albaran_de_CLIENTES, "DOC1", "3,00"))
                    Ui(Sub()
                           Dim g = F.alta_albaran_de_clientes.DataGrid4
                           g.GetType().GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(0, 0)})
                       End Sub)
                    Dialogo(Sub() F.alta_albaran_de_clientes.Button6.PerformClick(), Function() F.modificar_linea_de_albaran_de_Cliente.Visible,
                            Sub()
                                EsperarA(Function() Not F.modificar_linea_de_albaran_de_Cliente.Timer1.Enabled AndAlso F.modificar_linea_de_albaran_de_Cliente.articulo.Text = "DocArt uno", "la línea no se cargó")
                                Ui(Sub() F.modificar_linea_de_albaran_de_Cliente.Button9.PerformClick())
                            End Sub)
                    vistas = Filas(Function() F.alta_albaran_de_clientes.DataGrid4)
                    Ui(Sub() F.alta_albaran_de_clientes.Hide())
                End Sub)
        Assert.Equal(1, vistas)
    End Sub

    ''' <summary>In a supplier order line being changed, another article picked with the picker and Guardar: the line holds the new article.</summary>
    <Fact>
    Sub Modificar_linea_de_pedido_a_proveedor_con_otro_articulo()
        Datos()
        Ejecutar("DELETE FROM LINEAS_PEDIDOS_A_PROVEEDORES WHERE codigo_pedido = '99317'")
        Ejecutar("INSERT INTO LINEAS_PEDIDOS_A_PROVEEDORES (codigo_pedido, codigo_Articulo, referencia, referencia_proveedor, descripcion_articulo, tipo_iva, cantidad, precio_compra_unidad, descuento_linea, total_linea, Articulo_recibido, comentarios_Articulo) VALUES ('99317', '1', 'DOC1', 'DOC1', 'DocArt uno', '1', '1,00', '1,00', '0,00', '1,00', 'No', '')")
        Dim linea = Valor("SELECT ID FROM LINEAS_PEDIDOS_A_PROVEEDORES WHERE codigo_pedido = '99317'").ToString()
        Dim otro = Valor("SELECT ID FROM ARTICULOS WHERE codigo = 'DOC2'").ToString()
        Ui(Sub()
               F.modificar_linea_de_pedido_a_proveedores.n_pedido.Text = "99317"
               F.modificar_linea_de_pedido_a_proveedores.id_linea.Text = linea
               F.modificar_linea_de_pedido_a_proveedores.Timer1.Enabled = True
               F.modificar_linea_de_pedido_a_proveedores.proviene_de = ""
           End Sub)
        Dialogo(Sub() F.modificar_linea_de_pedido_a_proveedores.ShowDialog(), Function() F.modificar_linea_de_pedido_a_proveedores.Visible,
                Sub()
                    EsperarA(Function() Not F.modificar_linea_de_pedido_a_proveedores.Timer1.Enabled AndAlso F.modificar_linea_de_pedido_a_proveedores.articulo.Text = "DocArt uno", "la línea no se cargó")
                    ' The article list as on a new start: an earlier window may have left it open or disabled.
                    Ui(Sub() F.ARTICULOS.Dispose())
                    Dialogo(Sub() Clic(F.modificar_linea_de_pedido_a_proveedores.Button1), Function() F.ARTICULOS.Visible,
                            Sub() Ui(Sub()
                                         F.Form1.llenarARTICULOS_nuevo()
                                         Dim g = F.ARTICULOS.DataGrid4
                                         Dim fila = g.Rows.Cast(Of DataGridViewRow).First(Function(x) Convert.ToString(x.Cells(0).Value) = otro).Index
                                         g.GetType().GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(5, fila)})
                                     End Sub))
                    Ui(Sub() Clic(F.modificar_linea_de_pedido_a_proveedores.Button9))
                End Sub)
        Assert.Equal("DocArt dos|" & otro & "|1,50", Valor("SELECT CONCAT_WS('|', descripcion_articulo, codigo_Articulo, total_linea) FROM LINEAS_PEDIDOS_A_PROVEEDORES WHERE codigo_pedido = '99317'"))
    End Sub

    ''' <summary>In a supplier delivery note line being changed, another article picked with the picker and Guardar: the line holds the new article.</summary>
    <Fact>
    Sub Modificar_linea_de_albaran_a_proveedor_con_otro_articulo()
        Datos()
        Ejecutar("DELETE FROM LINEAS_ALBARANES_A_PROVEEDORES WHERE codigo_albaran = '99318'")
        Ejecutar("INSERT INTO LINEAS_ALBARANES_A_PROVEEDORES (codigo_albaran, codigo_Articulo, referencia, referencia_proveedor, descripcion_articulo, tipo_iva, cantidad, precio_compra_unidad, descuento_linea, total_linea, Articulo_recibido, comentarios_Articulo) VALUES ('99318', '1', 'DOC1', 'DOC1', 'DocArt uno', '1', '1,00', '1,00', '0,00', '1,00', 'No', '')")
        Dim linea = Valor("SELECT ID FROM LINEAS_ALBARANES_A_PROVEEDORES WHERE codigo_albaran = '99318'").ToString()
        Dim otro = Valor("SELECT ID FROM ARTICULOS WHERE codigo = 'DOC2'").ToString()
        Ui(Sub()
               F.Modificar_linea_de_albaran_a_PROVEEDORES.n_albaran.Text = "99318"
               F.Modificar_linea_de_albaran_a_PROVEEDORES.id_linea.Text = linea
               F.Modificar_linea_de_albaran_a_PROVEEDORES.Timer1.Enabled = True
               F.Modificar_linea_de_albaran_a_PROVEEDORES.proviene_de = ""
           End Sub)
        Dialogo(Sub() F.Modificar_linea_de_albaran_a_PROVEEDORES.ShowDialog(), Function() F.Modificar_linea_de_albaran_a_PROVEEDORES.Visible,
                Sub()
                    EsperarA(Function() Not F.Modificar_linea_de_albaran_a_PROVEEDORES.Timer1.Enabled AndAlso F.Modificar_linea_de_albaran_a_PROVEEDORES.articulo.Text = "DocArt uno", "la línea no se cargó")
                    ' The article list as on a new start: an earlier window may have left it open or disabled.
                    Ui(Sub() F.ARTICULOS.Dispose())
                    Dialogo(Sub() Clic(F.Modificar_linea_de_albaran_a_PROVEEDORES.Button1), Function() F.ARTICULOS.Visible,
                            Sub() Ui(Sub()
                                         F.Form1.llenarARTICULOS_nuevo()
                                         Dim g = F.ARTICULOS.DataGrid4
                                         Dim fila = g.Rows.Cast(Of DataGridViewRow).First(Function(x) Convert.ToString(x.Cells(0).Value) = otro).Index
                                         g.GetType().GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(5, fila)})
                                     End Sub))
                    Ui(Sub() Clic(F.Modificar_linea_de_albaran_a_PROVEEDORES.Button9))
                End Sub)
        Assert.Equal("DocArt dos|" & otro & "|1,50", Valor("SELECT CONCAT_WS('|', descripcion_articulo, codigo_Articulo, total_linea) FROM LINEAS_ALBARANES_A_PROVEEDORES WHERE codigo_albaran = '99318'"))
    End Sub

    <Fact>
    Sub Pedido_a_proveedor_alta_y_lista()
        Datos()
        Ejecutar("DELETE FROM LINEAS_PEDIDOS_A_PROVEEDORES WHERE descripcion_articulo LIKE 'DocArt%'")
        Ejecutar("DELETE FROM PEDIDOS_A_PROVEEDORES WHERE codigo_proveedor = '9301'")
        Menu("Pedidos a proveedores")
        Assert.True(Ui(Function() F.PEDIDOS_A_PROVEEDORES.Visible))
        Dim numero = ""
        Dialogo(Sub() F.PEDIDOS_A_PROVEEDORES.Button1.PerformClick(), Function() F.alta_pedido_a_proveedores.Visible,
                Sub()
                    numero = Ui(Function() F.alta_pedido_a_proveedores.cod_pedido.Text)
                    Ui(Sub()
                           F.alta_pedido_a_proveedores.cod_prove.Text = "009301"
                           F.alta_pedido_a_proveedores.COD_F_PAGO.Text = "9301"
                           F.alta_pedido_a_proveedores.COD_DIV.Text = "0001"
                       End Sub)
                    For Each r In {"DOC1", "DOC2"}
                        Dialogo(Sub() F.alta_pedido_a_proveedores.Button7.PerformClick(), Function() F.Linea_de_Pedido_a_PROVEEDORES.Visible,
                                Sub() Linea(Function() F.Linea_de_Pedido_a_PROVEEDORES, r, "2,00"))
                    Next
                    Assert.Equal(2, Filas(Function() F.alta_pedido_a_proveedores.DataGrid4))
                    Ui(Sub() F.alta_pedido_a_proveedores.Button9.PerformClick())
                End Sub)
        Assert.Equal("DocProve", Valor("SELECT proveedor FROM PEDIDOS_A_PROVEEDORES WHERE id = @p0", numero))
        Assert.Equal(2L, Convert.ToInt64(Valor("SELECT COUNT(*) FROM LINEAS_PEDIDOS_A_PROVEEDORES WHERE codigo_pedido = @p0", numero)))
        Assert.True(Ui(Function() F.PEDIDOS_A_PROVEEDORES.DataGrid4.Rows.Cast(Of DataGridViewRow).Any(Function(x) Convert.ToString(x.Cells(0).Value) = numero AndAlso Convert.ToString(x.Cells(1).Value) = "DocProve")))
    End Sub

    <Fact>
    Sub Linea_de_pedido_a_proveedor_con_articulo_libre()
        Ejecutar("DELETE FROM LINEAS_PEDIDOS_A_PROVEEDORES WHERE codigo_pedido = '99301'")
        ' No article picked (the box shows its placeholder), a free-text article typed instead.
        Dialogo(Sub() F.Linea_de_Pedido_a_PROVEEDORES.ShowDialog(), Function() F.Linea_de_Pedido_a_PROVEEDORES.Visible,
                Sub() Ui(Sub()
                             With F.Linea_de_Pedido_a_PROVEEDORES
                                 .proviene_de = "" : .n_pedido.Text = "99301"
                                 .articulo.Text = "Seleccione Articulo"
                                 .CheckBox1.Checked = True : .articulo_pers.Text = "DocArt libre"
                                 .cantidad.Text = "2,00" : .precio_unidad.Text = "1,00"
                                 .Button9.PerformClick()
                             End With
                         End Sub))
        Ui(Sub()
               F.Linea_de_Pedido_a_PROVEEDORES.CheckBox1.Checked = False
               F.Linea_de_Pedido_a_PROVEEDORES.articulo_pers.Text = ""
           End Sub)
        Dim descripcion = Valor("SELECT descripcion_articulo FROM LINEAS_PEDIDOS_A_PROVEEDORES WHERE codigo_pedido = '99301'")
        Ejecutar("DELETE FROM LINEAS_PEDIDOS_A_PROVEEDORES WHERE codigo_pedido = '99301'")
        Assert.Equal("DocArt libre", descripcion)
    End Sub

    <Fact>
    Sub Linea_de_pedido_a_proveedor_con_la_cantidad_borrada()
        Dim cantidad = ""
        Dim fallo As Exception = Nothing
        ' The quantity emptied and left (its Validated event), then Cancelar.
        Dialogo(Sub() F.Linea_de_Pedido_a_PROVEEDORES.ShowDialog(), Function() F.Linea_de_Pedido_a_PROVEEDORES.Visible,
                Sub() Ui(Sub()
                             With F.Linea_de_Pedido_a_PROVEEDORES
                                 .cantidad.Text = ""
                                 Try
                                     GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(.cantidad, {EventArgs.Empty})
                                 Catch ex As Reflection.TargetInvocationException
                                     fallo = ex.InnerException
                                 End Try
                                 cantidad = .cantidad.Text
                                 .Button8.PerformClick()
                             End With
                         End Sub))
        Assert.Null(fallo)
        Assert.Equal("0,00", cantidad)
    End Sub

    <Fact>
    Sub Albaran_de_proveedor_alta_y_lista()
        Datos()
        Ejecutar("DELETE FROM LINEAS_ALBARANES_A_PROVEEDORES WHERE descripcion_articulo LIKE 'DocArt%'")
        Ejecutar("DELETE FROM ALBARANES_A_PROVEEDORES WHERE codigo_proveedor = '9301'")
        Menu("Albaranes de proveedores")
        Assert.True(Ui(Function() F.ALBARANES_A_PROVEEDORES.Visible))
        Dim numero = ""
        Dialogo(Sub() F.ALBARANES_A_PROVEEDORES.Button1.PerformClick(), Function() F.alta_albaran_a_PROVEEDORES.Visible,
                Sub()
                    numero = Ui(Function() F.alta_albaran_a_PROVEEDORES.cod_albaran.Text)
                    Ui(Sub()
                           F.alta_albaran_a_PROVEEDORES.cod_prove.Text = "009301"
                           F.alta_albaran_a_PROVEEDORES.COD_F_PAGO.Text = "9301"
                           F.alta_albaran_a_PROVEEDORES.COD_DIV.Text = "0001"
                       End Sub)
                    For Each r In {"DOC1", "DOC2"}
                        Dialogo(Sub() F.alta_albaran_a_PROVEEDORES.Button7.PerformClick(), Function() F.linea_de_Albaran_a_PROVEEDORES.Visible,
                                Sub() Linea(Function() F.linea_de_Albaran_a_PROVEEDORES, r, "2,00"))
                    Next
                    Assert.Equal(2, Filas(Function() F.alta_albaran_a_PROVEEDORES.DataGrid4))
                    Ui(Sub() F.alta_albaran_a_PROVEEDORES.Controls.Find("Button9", True)(0).Parent.Controls.OfType(Of Button).First(Function(b) b.Visible AndAlso b.Text = "Guardar").PerformClick())
                End Sub)
        Assert.Equal("DocProve", Valor("SELECT proveedor FROM ALBARANES_A_PROVEEDORES WHERE id = @p0", numero))
        Assert.Equal(2L, Convert.ToInt64(Valor("SELECT COUNT(*) FROM LINEAS_ALBARANES_A_PROVEEDORES WHERE codigo_albaran = @p0", numero)))
        Assert.True(Ui(Function() F.ALBARANES_A_PROVEEDORES.DataGrid4.Rows.Cast(Of DataGridViewRow).Any(Function(x) Convert.ToString(x.Cells(0).Value) = numero AndAlso Convert.ToString(x.Cells(1).Value) = "DocProve")))
    End Sub

    ''' <summary>A supplier's delivery note with no lines, closed from the title bar, stays open with its message, so its edits are not lost.</summary>
    <Fact>
    Sub Albaran_de_proveedor_sin_lineas_no_se_cierra_desde_la_barra()
        Datos()
        Ejecutar("DELETE FROM LINEAS_ALBARANES_A_PROVEEDORES WHERE codigo_albaran = '99302'")
        Ejecutar("DELETE FROM ALBARANES_A_PROVEEDORES WHERE id = 99302")
        Ejecutar("INSERT INTO ALBARANES_A_PROVEEDORES (id, codigo_proveedor, proveedor, codigo_divisa, codigo_forma_de_pago, codigo_local, fecha) VALUES (99302, '9301', 'DocProve', '1', '9301', '0', '2031-05-02')")
        Menu("Albaranes de proveedores")
        Dim abierto = False
        Dialogo(Sub()
                    F.ALBARANES_A_PROVEEDORES.a_modificar = "99302"
                    F.ALBARANES_A_PROVEEDORES.Button2.PerformClick()
                End Sub, Function() F.Modificar_Albaran_a_Proveedores.Visible,
                Sub()
                    Esperar(500)
                    Ui(Sub() F.Form1.BeginInvoke(Sub() F.Modificar_Albaran_a_Proveedores.Close()))
                    Esperar(1000)
                    abierto = Ui(Function() F.Modificar_Albaran_a_Proveedores.Visible)
                    Ui(Sub() F.Modificar_Albaran_a_Proveedores.Hide())
                End Sub)
        Assert.True(abierto, "la ventana se cerró sin guardar")
    End Sub

    ''' <summary>A supplier delivery note opened from the list with Modificar; manejar drives it, then Cerrar.</summary>
    Private Sub AbrirAlbaranDeProveedor(numero As String, manejar As Action)
        Dialogo(Sub()
                    F.ALBARANES_A_PROVEEDORES.a_modificar = numero
                    Clic(F.ALBARANES_A_PROVEEDORES.Button2)
                End Sub, Function() F.Modificar_Albaran_a_Proveedores.Visible,
                Sub()
                    EsperarA(Function() Not F.Modificar_Albaran_a_Proveedores.Timer1.Enabled AndAlso F.Modificar_Albaran_a_Proveedores.cod_prove.Text = "009301", "el albarán no se cargó")
                    manejar()
                    Ui(Sub() Clic(F.Modificar_Albaran_a_Proveedores.Button8))
                End Sub)
    End Sub

    ''' <summary>A line of one supplier delivery note picked, then another note opened: Eliminar asks for a line and deletes nothing; after a line is deleted, so does a second Eliminar.</summary>
    <Fact>
    Sub Albaran_de_proveedor_eliminar_sin_elegir_linea()
        Datos()
        For Each n In {"99319", "99320"}
            Ejecutar("DELETE FROM LINEAS_ALBARANES_A_PROVEEDORES WHERE codigo_albaran = @p0", n)
            Ejecutar("DELETE FROM ALBARANES_A_PROVEEDORES WHERE id = @p0", n)
            Ejecutar("INSERT INTO ALBARANES_A_PROVEEDORES (id, codigo_proveedor, proveedor, codigo_divisa, codigo_forma_de_pago, codigo_local, fecha) VALUES (@p0, '9301', 'DocProve', '1', '9301', '0', '2031-05-03')", n)
            Ejecutar("INSERT INTO LINEAS_ALBARANES_A_PROVEEDORES (codigo_albaran, referencia, descripcion_articulo, tipo_iva, cantidad, precio_compra_unidad, descuento_linea, total_linea) VALUES (@p0, 'DOC1', 'DocArt uno', '1', '1,00', '1,00', '0,00', '1,00')", n)
        Next
        Menu("Albaranes de proveedores")
        Dim elegir = Sub()
                         Dim g = F.Modificar_Albaran_a_Proveedores.DataGrid4
                         g.GetType().GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(1, 0)})
                     End Sub
        Dim eliminar = Sub() Clic(F.Modificar_Albaran_a_Proveedores.Button5)
        Dim ultimo = ""
        ContestarSi = True
        Try
            AbrirAlbaranDeProveedor("99319", Sub() Ui(elegir))
            AbrirAlbaranDeProveedor("99320", Sub()
                                                 Ui(eliminar)
                                                 Ui(elegir)
                                                 Ui(eliminar)
                                                 SyncLock Mensajes
                                                     Mensajes.Clear()
                                                 End SyncLock
                                                 Ui(eliminar)
                                                 SyncLock Mensajes
                                                     ultimo = String.Join(" / ", Mensajes)
                                                 End SyncLock
                                             End Sub)
        Finally
            ContestarSi = False
        End Try
        Assert.Equal(1L, Convert.ToInt64(Valor("SELECT COUNT(*) FROM LINEAS_ALBARANES_A_PROVEEDORES WHERE codigo_albaran = '99319'")))
        Assert.Equal(0L, Convert.ToInt64(Valor("SELECT COUNT(*) FROM LINEAS_ALBARANES_A_PROVEEDORES WHERE codigo_albaran = '99320'")))
        Assert.Contains("Seleccione el Linea a Eliminar", ultimo)
    End Sub

    ''' <summary>A line of one supplier order picked, then another order opened with Modificar: Eliminar asks for a line and deletes nothing of the first order.</summary>
    <Fact>
    Sub Pedido_a_proveedor_eliminar_sin_elegir_linea_en_otro_pedido()
        Datos()
        For Each n In {"99321", "99322"}
            Ejecutar("DELETE FROM LINEAS_PEDIDOS_A_PROVEEDORES WHERE codigo_pedido = @p0", n)
            Ejecutar("DELETE FROM PEDIDOS_A_PROVEEDORES WHERE id = @p0", n)
            Ejecutar("INSERT INTO PEDIDOS_A_PROVEEDORES (id, codigo_proveedor, proveedor, codigo_divisa, codigo_forma_de_pago, codigo_local, Fecha, Fecha_recepcion) VALUES (@p0, '9301', 'DocProve', '1', '9301', '0', '2031-05-04', '2031-05-04')", n)
            Ejecutar("INSERT INTO LINEAS_PEDIDOS_A_PROVEEDORES (codigo_pedido, referencia, descripcion_articulo, tipo_iva, cantidad, precio_compra_unidad, descuento_linea, total_linea) VALUES (@p0, 'DOC1', 'DocArt uno', '1', '1,00', '1,00', '0,00', '1,00')", n)
        Next
        Menu("Pedidos a proveedores")
        Dim abrir = Sub(numero As String, manejar As Action)
                        Dialogo(Sub()
                                    F.PEDIDOS_A_PROVEEDORES.a_modificar = numero
                                    Clic(F.PEDIDOS_A_PROVEEDORES.Button2)
                                End Sub, Function() F.modificar_pedido_a_proveedores.Visible,
                                Sub()
                                    EsperarA(Function() Not F.modificar_pedido_a_proveedores.Timer1.Enabled AndAlso F.modificar_pedido_a_proveedores.cod_prove.Text = "009301", "el pedido no se cargó")
                                    Ui(manejar)
                                    Ui(Sub() F.modificar_pedido_a_proveedores.Hide())
                                End Sub)
                    End Sub
        ContestarSi = True
        Try
            abrir("99321", Sub()
                               Dim g = F.modificar_pedido_a_proveedores.DataGrid4
                               g.GetType().GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(1, 0)})
                           End Sub)
            abrir("99322", Sub() Clic(F.modificar_pedido_a_proveedores.Button5))
        Finally
            ContestarSi = False
        End Try
        Assert.Equal(1L, Convert.ToInt64(Valor("SELECT COUNT(*) FROM LINEAS_PEDIDOS_A_PROVEEDORES WHERE codigo_pedido = '99321'")))
    End Sub

    ''' <summary>In a supplier delivery note being changed, codes typed with a letter get a message and go back to the placeholder.</summary>
    <Fact>
    Sub Albaran_de_proveedor_modificado_con_codigos_que_empiezan_por_letra()
        SyncLock Mensajes
            Mensajes.Clear()
        End SyncLock
        Dim codigos = Ui(Function()
                             Using v As New LANMETO.Modificar_Albaran_a_Proveedores
                                 v.cod_prove.Text = "P00001"
                                 v.COD_DIV.Text = "E001"
                                 v.COD_F_PAGO.Text = "E001"
                                 v.cod_loc.Text = "E001"
                                 Return String.Join("|", v.cod_prove.Text, v.COD_DIV.Text, v.COD_F_PAGO.Text, v.cod_loc.Text)
                             End Using
                         End Function)
        Assert.Equal("000000|0000|0000|0000", codigos)
        SyncLock Mensajes
            Assert.Contains(Mensajes, Function(m) m.Contains("codigo de divisa valido"))
            Assert.Contains(Mensajes, Function(m) m.Contains("codigo de Forma de Pago Valido"))
        End SyncLock
    End Sub

    ''' <summary>Each code typed with a letter into a new window of that kind; gives what the boxes then hold.</summary>
    Private Function CodigosConLetra(ventana As Func(Of Form), ParamArray cajas() As String) As String
        Return Ui(Function()
                      Using v = ventana()
                          For Each c In cajas
                              v.Controls.Find(c, True)(0).Text = If(c = "cod_prove", "P00001", "E001")
                          Next
                          Return String.Join("|", cajas.Select(Function(c) v.Controls.Find(c, True)(0).Text))
                      End Using
                  End Function)
    End Function

    ''' <summary>In a new customer delivery note, currency, payment and shop codes typed with a letter get a message and go back to the placeholder.</summary>
    <Fact>
    Sub Albaran_de_cliente_nuevo_con_codigos_que_empiezan_por_letra()
        Assert.Equal("0000|0000|0000", CodigosConLetra(Function() New LANMETO.alta_albaran_de_clientes, "COD_DIV", "COD_F_PAGO", "cod_loc"))
    End Sub

    ''' <summary>In a new customer order, currency, payment and shop codes typed with a letter get a message and go back to the placeholder.</summary>
    <Fact>
    Sub Pedido_de_cliente_nuevo_con_codigos_que_empiezan_por_letra()
        Assert.Equal("0000|0000|0000", CodigosConLetra(Function() New LANMETO.alta_pedido_de_clientes, "COD_DIV", "COD_F_PAGO", "cod_loc"))
    End Sub

    ''' <summary>In a new supplier order, supplier, currency, payment and shop codes typed with a letter get a message and go back to the placeholder.</summary>
    <Fact>
    Sub Pedido_a_proveedor_nuevo_con_codigos_que_empiezan_por_letra()
        Assert.Equal("000000|0000|0000|0000", CodigosConLetra(Function() New LANMETO.alta_pedido_a_proveedores, "cod_prove", "COD_DIV", "COD_F_PAGO", "cod_loc"))
    End Sub

    <Fact>
    Sub Opciones_se_guardan()
        Ui(Sub() CType(F.Form1.MenuStrip1.Items("OpcionesToolStripMenuItem"), ToolStripMenuItem).PerformClick())
        Assert.True(Ui(Function() F.opciones.Visible))
        Dim antes = Ui(Function() LANMETO.My.MySettings.Default.cajon_conectado)
        Ui(Sub() F.opciones.Check2.Checked = (antes <> "1"))
        Ui(Sub() LANMETO.My.MySettings.Default.Reload())
        Assert.Equal(If(antes = "1", "0", "1"), Ui(Function() LANMETO.My.MySettings.Default.cajon_conectado))
        Ui(Sub() F.opciones.CheckBox4.Checked = Not F.opciones.CheckBox4.Checked)
        Dim forzar = Ui(Function() If(F.opciones.CheckBox4.Checked, "1", "0"))
        Ui(Sub() LANMETO.My.MySettings.Default.Reload())
        Assert.Equal(forzar, Ui(Function() LANMETO.My.MySettings.Default.forzar_forma_de_pago))
        Ui(Sub()
               F.opciones.Check2.Checked = (antes = "1")
               F.opciones.Hide()
           End Sub)
    End Sub

End Class
