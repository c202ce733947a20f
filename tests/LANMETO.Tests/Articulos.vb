<Collection("programa")>
Public Class Articulos
    ''' <summary>Runs a step inside the next modal window (ShowDialog blocks the click that opens it).</summary>
    Private Shared Sub EnDialogo(paso As Action)
        Dim t As New Windows.Forms.Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               paso()
                           End Sub
        t.Start()
    End Sub

    Private Shared Sub ClickFila(grid As DataGridView, fila As Integer)
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(grid, {New DataGridViewCellEventArgs(0, fila)})
    End Sub

    ''' <summary>A click that works on a window a dialog has just left (Mono leaves it disabled).</summary>
    Private Shared Sub Clic(boton As Object)
        boton.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(boton, {EventArgs.Empty})
    End Sub

    Private Shared Function Filas(grid As DataGridView, columna As Integer) As List(Of String)
        Return grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) Convert.ToString(r.Cells(columna).Value)).ToList()
    End Function

    ''' <summary>Opens a modal window with a posted action and waits until it shows.</summary>
    Private Shared Sub AbrirModal(abrir As Action, ventana As Func(Of Form))
        Dim fallo As Exception = Nothing
        Ui(Sub() F.Form1.BeginInvoke(New Action(Sub()
                                                    Try
                                                        abrir()
                                                    Catch ex As Exception
                                                        fallo = ex
                                                    End Try
                                                End Sub)))
        Dim fin = Now.AddSeconds(10)
        While Not Ui(Function() ventana().Visible)
            If fallo IsNot Nothing Then Throw New Exception("opening the window failed", fallo)
            If Now > fin Then Throw New TimeoutException("the window did not open")
            Threading.Thread.Sleep(50)
        End While
    End Sub

    Private Shared Function Menu(texto As String) As ToolStripMenuItem
        Return F.Form1.MenuStrip1.Items.OfType(Of ToolStripMenuItem).First(Function(m) m.Text = "Artículos").
            DropDownItems.OfType(Of ToolStripMenuItem).First(Function(m) m.Text = texto)
    End Function

    ''' <summary>A family of its own for these tests; returns its list text "id name".</summary>
    Private Shared Function Familia() As String
        Dim id = Valor("SELECT id FROM FAMILIAS WHERE descripcion='ARTTEST Fam'")
        If id Is Nothing Then
            Ejecutar("INSERT INTO FAMILIAS (id, descripcion) VALUES ((SELECT IFNULL(MAX(f.id),0)+1 FROM FAMILIAS f), 'ARTTEST Fam')")
            id = Valor("SELECT id FROM FAMILIAS WHERE descripcion='ARTTEST Fam'")
        End If
        Return id.ToString & " ARTTEST Fam"
    End Function

    ''' <summary>Adds an article through ARTICULOS → alta_articulo, placed with posarticulo at page 2 slot 5.</summary>
    Private Shared Function Alta(desc As String, referencia As String, precio As String, Optional iva As Integer = -1) As String
        Dim fam = Familia()
        Dim cod As String = ""
        Ui(Sub()
               Menu("Artículos").PerformClick()
               EnDialogo(Sub()
                             cod = F.alta_articulo.cod.Text
                             F.alta_articulo.desc.Text = desc
                             F.alta_articulo.referencia.Text = referencia
                             F.alta_articulo.ps1.Text = precio
                             F.alta_articulo.fam1.SelectedItem = fam
                             If iva >= 0 Then F.alta_articulo.iva.SelectedIndex = iva
                             EnDialogo(Sub()
                                           F.posarticulo.sig.PerformClick()
                                           F.posarticulo.Controls.OfType(Of Button).First(Function(b) b.Size.Height = 86 AndAlso b.Location = New Point(12 + 103, 12 + 90)).PerformClick()
                                           F.posarticulo.Button1.PerformClick()
                                       End Sub)
                             Clic(F.alta_articulo.Button6)
                             Clic(F.alta_articulo.Button2)
                             Clic(F.alta_articulo.Button4)
                         End Sub)
               Clic(F.ARTICULOS.ToolStripMenuItem1)
           End Sub)
        Esperar(500)
        Return cod
    End Function

    <Fact>
    Sub Alta_de_articulo_con_familia_y_posicion_y_lista()
        Ejecutar("DELETE FROM ARTICULOS WHERE descripcion LIKE 'ARTTEST%'")
        SyncLock Mensajes : Mensajes.Clear() : End SyncLock
        Dim cod = Alta("ARTTEST Tornillo", "ARTT-1", "2,50")
        Dim fam = Familia().Split(" "c)(0)
        Assert.Equal("ARTTEST Tornillo|ARTT-1|2,50|" & fam & "|2|5", Valor("SELECT CONCAT_WS('|',descripcion,codigo,ps1,familia,pagina,posicion) FROM ARTICULOS WHERE ID=@p0", cod))
        Ui(Sub() F.ARTICULOS.que.Text = "ARTTEST")
        Ui(Sub() F.ARTICULOS.fam1.SelectedIndex = 0)
        Assert.Contains("ARTTEST Tornillo", Ui(Function() Filas(F.ARTICULOS.DataGrid4, 1)))
    End Sub

    ''' <summary>A new article's combination window opened with only its second slot chosen: it shows that ingredient.</summary>
    <Fact>
    Sub Alta_ventana_de_combinacion_con_huecos_sin_elegir()
        Ejecutar("INSERT INTO INGREDIENTES (descripcion) VALUES ('ARTTEST Tonica')")
        Dim fallo As Exception = Nothing
        Dim boton As String = Nothing
        Ui(Sub()
               Menu("Artículos").PerformClick()
               EnDialogo(Sub()
                             Try
                                 F.alta_articulo.ci2.SelectedItem = F.alta_articulo.ci2.Items.Cast(Of String).Last(Function(i) i.EndsWith(" - ARTTEST Tonica"))
                                 EnDialogo(Sub()
                                               boton = F.posventcomb.art2.Text
                                               Clic(F.posventcomb.art34)
                                           End Sub)
                                 Clic(F.alta_articulo.Button5)
                             Catch ex As Exception
                                 fallo = ex
                             End Try
                             Clic(F.alta_articulo.Button4)
                         End Sub)
               Clic(F.ARTICULOS.ToolStripMenuItem1)
           End Sub)
        Esperar(500)
        Assert.Null(fallo)
        Assert.Equal("ARTTEST Tonica", boton)
    End Sub

    ''' <summary>A new article's combination window opened again after its chosen slot was cleared: that slot's button is gone.</summary>
    <Fact>
    Sub Alta_ventana_de_combinacion_tras_quitar_un_hueco()
        Ejecutar("INSERT INTO INGREDIENTES (descripcion) VALUES ('ARTTEST Limon')")
        Dim fallo As Exception = Nothing
        Dim vistos As New List(Of Boolean)
        Ui(Sub()
               Menu("Artículos").PerformClick()
               EnDialogo(Sub()
                             Try
                                 F.alta_articulo.ci3.SelectedItem = F.alta_articulo.ci3.Items.Cast(Of String).Last(Function(i) i.EndsWith(" - ARTTEST Limon"))
                                 For Each elegido In {True, False}
                                     If Not elegido Then F.alta_articulo.ci3.SelectedIndex = -1
                                     EnDialogo(Sub()
                                                   vistos.Add(F.posventcomb.art3.Visible)
                                                   Clic(F.posventcomb.art34)
                                               End Sub)
                                     Clic(F.alta_articulo.Button5)
                                 Next
                             Catch ex As Exception
                                 fallo = ex
                             End Try
                             Clic(F.alta_articulo.Button4)
                         End Sub)
               Clic(F.ARTICULOS.ToolStripMenuItem1)
           End Sub)
        Esperar(500)
        Assert.Null(fallo)
        Assert.Equal({True, False}, vistos)
    End Sub

    ''' <summary>Selects the article's row in ARTICULOS as a click does.</summary>
    Private Shared Sub Elegir(cod As String)
        Ui(Sub()
               F.ARTICULOS.que.Text = "ARTTEST"
               Dim fila = Filas(F.ARTICULOS.DataGrid4, 0).IndexOf(cod)
               Assert.True(fila >= 0)
               ClickFila(F.ARTICULOS.DataGrid4, fila)
           End Sub)
    End Sub

    <Fact>
    Sub Modificacion_de_articulo()
        Ejecutar("DELETE FROM ARTICULOS WHERE descripcion LIKE 'ARTTEST%'")
        Dim cod = Alta("ARTTEST Tuerca", "ARTT-2", "1,00")
        Elegir(cod)
        AbrirModal(Sub() Clic(F.ARTICULOS.ToolStripMenuItem2), Function() F.listart)
        Esperar(500)
        Assert.Equal("ARTTEST Tuerca|ARTT-2|1,00|2|5", Ui(Function() String.Join("|", F.listart.desc.Text, F.listart.referencia.Text, F.listart.ps1.Text, F.listart.PAG.Text, F.listart.POS.Text)))
        Ui(Sub()
               F.listart.desc.Text = "ARTTEST Tuerca M6"
               F.listart.referencia.Text = "ARTT-2B"
               F.listart.ps1.Text = "1,25"
               F.listart.PAG.Text = "3"
               Clic(F.listart.Button2)
           End Sub)
        Esperar(300)
        Assert.Equal("ARTTEST Tuerca M6|ARTT-2B|1,25|" & Familia().Split(" "c)(0) & "|3|5", Valor("SELECT CONCAT_WS('|',descripcion,codigo,ps1,familia,pagina,posicion) FROM ARTICULOS WHERE ID=@p0", cod))
    End Sub

    <Fact>
    Sub Baja_de_articulo()
        Ejecutar("DELETE FROM ARTICULOS WHERE descripcion LIKE 'ARTTEST%'")
        Dim cod = Alta("ARTTEST Arandela", "ARTT-3", "0,10")
        Elegir(cod)
        SyncLock Mensajes : Mensajes.Clear() : End SyncLock
        ContestarSi = True
        Try
            Ui(Sub() Clic(F.ARTICULOS.EliminarToolStripMenuItem))
            Esperar(600)
        Finally
            ContestarSi = False
        End Try
        Assert.Equal(0L, Convert.ToInt64(Valor("SELECT COUNT(*) FROM ARTICULOS WHERE ID=@p0", cod)))
        Assert.DoesNotContain(cod, Ui(Function() Filas(F.ARTICULOS.DataGrid4, 0)))
    End Sub

    ''' <summary>The entry box that follows the label of that text (windows whose boxes are kept by column name).</summary>
    Private Shared Function Caja(ventana As Form, etiqueta As String) As Control
        Dim i = ventana.Controls.Cast(Of Control).ToList().FindIndex(Function(c) TypeOf c Is Label AndAlso c.Text = etiqueta)
        Return ventana.Controls(i + 1)
    End Function

    <Fact>
    Sub Ingredientes_alta_y_modificacion()
        Ejecutar("DELETE FROM INGREDIENTES WHERE descripcion LIKE 'ARTTEST%'")
        ' The entry goes back to the second size and colour after a save: the shop has at least two.
        For Each t In {"TALLAS", "COLORES"}
            For Each d In {"ARTTEST -", "ARTTEST Otro"}
                If Valor("SELECT COUNT(*) FROM " & t & " WHERE descripcion=@p0", d).ToString = "0" Then Ejecutar("INSERT INTO " & t & " (descripcion) VALUES (@p0)", d)
            Next
        Next
        Dim cod As String = ""
        Ui(Sub()
               Menu("Ingredientes").PerformClick()
               EnDialogo(Sub()
                             cod = F.altaINGREDIENTES.cod.Text
                             F.altaINGREDIENTES.desc.Text = "ARTTEST Harina"
                             F.altaINGREDIENTES.Ncod.Text = "ARTT-H"
                             F.altaINGREDIENTES.ps1.Text = "3,20"
                             F.altaINGREDIENTES.stock.Text = "12"
                             Clic(F.altaINGREDIENTES.Button2)
                             Clic(F.altaINGREDIENTES.Button4)
                         End Sub)
               Clic(F.INGREDIENTES.Button1)
           End Sub)
        Esperar(500)
        Assert.Equal("ARTTEST Harina|ARTT-H|3,20|12", Valor("SELECT CONCAT_WS('|',descripcion,codigo,ps1,STOCK) FROM INGREDIENTES WHERE id=@p0", cod))
        Ui(Sub() F.INGREDIENTES.que.Text = "ARTTEST")
        Dim fila = Ui(Function() Filas(F.INGREDIENTES.DataGrid4, 0).IndexOf(cod))
        Assert.True(fila >= 0)
        Ui(Sub() ClickFila(F.INGREDIENTES.DataGrid4, fila))
        AbrirModal(Sub() Clic(F.INGREDIENTES.Button2), Function() F.Listingre)
        Esperar(400)
        Assert.Equal("ARTTEST Harina", Ui(Function() Caja(F.Listingre, "descripcion").Text))
        Ui(Sub()
               Caja(F.Listingre, "descripcion").Text = "ARTTEST Harina integral"
               Caja(F.Listingre, "STOCK").Text = "15"
               Clic(F.Listingre.Button1)
           End Sub)
        Esperar(300)
        Assert.Equal("ARTTEST Harina integral|15", Valor("SELECT CONCAT_WS('|',descripcion,STOCK) FROM INGREDIENTES WHERE id=@p0", cod))
        Assert.Contains("ARTTEST Harina integral", Ui(Function() Filas(F.INGREDIENTES.DataGrid4, 1)))
    End Sub

    ''' <summary>A price with cents entered without VAT keeps its value when focus passes through the price with VAT.</summary>
    <Fact>
    Sub Ingrediente_precio_con_decimales_tras_el_precio_con_iva()
        Dim validar = Sub(c As Control) GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
        Dim precio = ""
        Ui(Sub()
               Menu("Ingredientes").PerformClick()
               EnDialogo(Sub()
                             With F.altaINGREDIENTES
                                 .iva.SelectedIndex = 0
                                 .ps1.Text = "10,50"
                                 validar(.ps1)
                                 validar(.pc1)
                                 precio = .ps1.Text
                             End With
                             Clic(F.altaINGREDIENTES.Button4)
                         End Sub)
               Clic(F.INGREDIENTES.Button1)
           End Sub)
        Esperar(300)
        Assert.Equal("10,5", precio)
    End Sub

    <Fact>
    Sub Ingredientes_baja_lo_quita_de_la_lista()
        Ejecutar("DELETE FROM INGREDIENTES WHERE descripcion LIKE 'ARTTEST%'")
        Ejecutar("INSERT INTO INGREDIENTES (id, descripcion, STOCK, id_articulo) VALUES ((SELECT IFNULL(MAX(i.id),0)+1 FROM INGREDIENTES i), 'ARTTEST Azucar', '3', '0')")
        Dim cod = Valor("SELECT id FROM INGREDIENTES WHERE descripcion='ARTTEST Azucar'").ToString
        Ui(Sub()
               Menu("Ingredientes").PerformClick()
               F.INGREDIENTES.que.Text = "ARTTEST"
               ClickFila(F.INGREDIENTES.DataGrid4, Filas(F.INGREDIENTES.DataGrid4, 0).IndexOf(cod))
           End Sub)
        ContestarSi = True
        Try
            Ui(Sub() Clic(F.INGREDIENTES.Button3))
            Esperar(600)
        Finally
            ContestarSi = False
        End Try
        Assert.Equal(0L, Convert.ToInt64(Valor("SELECT COUNT(*) FROM INGREDIENTES WHERE id=@p0", cod)))
        Assert.DoesNotContain(cod, Ui(Function() Filas(F.INGREDIENTES.DataGrid4, 0)))
        Ui(Sub() F.INGREDIENTES.que.Text = "")
    End Sub

    <Fact>
    Sub Proveedores_alta_y_modificacion()
        Ejecutar("DELETE FROM PROVEEDORES WHERE nombre LIKE 'ARTTEST%'")
        Dim cod As String = ""
        Ui(Sub()
               Menu("Proveedores").PerformClick()
               EnDialogo(Sub()
                             cod = F.alta_PROVEEDORES.cod_provee.Text
                             Caja(F.alta_PROVEEDORES, "Nombre").Text = "ARTTEST Suministros"
                             Caja(F.alta_PROVEEDORES, "Nif").Text = "B00000001"
                             Clic(F.alta_PROVEEDORES.Button1)
                         End Sub)
               Clic(F.PROVEEDORES.Button1)
           End Sub)
        Esperar(500)
        Assert.Equal("ARTTEST Suministros|B00000001", Valor("SELECT CONCAT_WS('|',nombre,nif) FROM PROVEEDORES WHERE id=@p0", Val(cod)))
        Ui(Sub() F.PROVEEDORES.que.Text = "ARTTEST")
        Dim fila = Ui(Function() Filas(F.PROVEEDORES.DataGrid4, 1).IndexOf("ARTTEST Suministros"))
        Assert.True(fila >= 0)
        Ui(Sub() ClickFila(F.PROVEEDORES.DataGrid4, fila))
        AbrirModal(Sub() Clic(F.PROVEEDORES.Button2), Function() F.alta_PROVEEDORES)
        Esperar(400)
        Assert.Equal("ARTTEST Suministros", Ui(Function() Caja(F.alta_PROVEEDORES, "Nombre").Text))
        Ui(Sub()
               Caja(F.alta_PROVEEDORES, "Telefono").Text = "600000001"
               Clic(F.alta_PROVEEDORES.Button1)
           End Sub)
        Esperar(300)
        Assert.Equal("ARTTEST Suministros|600000001", Valor("SELECT CONCAT_WS('|',nombre,telefono) FROM PROVEEDORES WHERE id=@p0", Val(cod)))
        ' A new article takes the supplier from its list: its code (six digits) is stored.
        Ejecutar("DELETE FROM ARTICULOS WHERE descripcion LIKE 'ARTTEST%'")
        Dim art As String = ""
        Ui(Sub()
               Menu("Artículos").PerformClick()
               EnDialogo(Sub()
                             art = F.alta_articulo.cod.Text
                             F.alta_articulo.desc.Text = "ARTTEST Taco"
                             F.alta_articulo.prove.SelectedItem = "ARTTEST Suministros"
                             Clic(F.alta_articulo.Button2)
                             Clic(F.alta_articulo.Button4)
                         End Sub)
               Clic(F.ARTICULOS.ToolStripMenuItem1)
           End Sub)
        Esperar(400)
        Assert.Equal(cod.PadLeft(6, "0"c), Valor("SELECT proveedor FROM ARTICULOS WHERE ID=@p0", art))
    End Sub

    <Fact>
    Sub Incremento_de_precio_por_tipo_de_iva()
        Ejecutar("DELETE FROM ARTICULOS WHERE descripcion LIKE 'ARTTEST%'")
        ' VAT position 4 (22 %), which no other test's articles have.
        Dim cod = Alta("ARTTEST Clavo", "ARTT-4", "10,00", 4)
        Dim otro = Alta("ARTTEST Grapa", "ARTT-5", "10,00", 1)
        SyncLock Mensajes : Mensajes.Clear() : End SyncLock
        Ui(Sub()
               EnDialogo(Sub()
                             F.Incremento_de_precio.RadioButton1.Checked = True
                             F.Incremento_de_precio.RadioButton3.Checked = True
                             F.Incremento_de_precio.ComboBox1.SelectedIndex = 4
                             F.Incremento_de_precio.a_incrementar.Text = "5"
                             Clic(F.Incremento_de_precio.Button1)
                             Clic(F.Incremento_de_precio.Button2)
                         End Sub)
               Clic(F.ARTICULOS.IncrementarPreciosToolStripMenuItem)
           End Sub)
        Esperar(600)
        Assert.Contains(Mensajes, Function(m) m.Contains("Proceso Finalizado"))
        Assert.Equal("10,50|12,81", Valor("SELECT CONCAT_WS('|',ps1,pc1) FROM ARTICULOS WHERE ID=@p0", cod))
        Assert.Equal("10,00", Valor("SELECT ps1 FROM ARTICULOS WHERE ID=@p0", otro))
    End Sub

    <Fact>
    Sub Incremento_de_precio_sin_porcentaje_no_cambia_precios()
        Ejecutar("DELETE FROM ARTICULOS WHERE descripcion LIKE 'ARTTEST%'")
        Ejecutar("INSERT INTO ARTICULOS (descripcion, ps1, iva) VALUES ('ARTTEST Punta', '10,00', '4')")
        Ui(Sub()
               EnDialogo(Sub()
                             F.Incremento_de_precio.RadioButton1.Checked = True
                             F.Incremento_de_precio.RadioButton3.Checked = True
                             F.Incremento_de_precio.ComboBox1.SelectedIndex = 4
                             F.Incremento_de_precio.a_incrementar.Text = ""
                             Clic(F.Incremento_de_precio.Button1)
                             Clic(F.Incremento_de_precio.Button2)
                         End Sub)
               Clic(F.ARTICULOS.IncrementarPreciosToolStripMenuItem)
           End Sub)
        Assert.Equal("10,00", Valor("SELECT ps1 FROM ARTICULOS WHERE descripcion='ARTTEST Punta'"))
    End Sub

    <Fact>
    Sub Anadir_stock_a_un_ingrediente()
        Ejecutar("DELETE FROM ARTICULOS WHERE descripcion LIKE 'ARTTEST%'")
        Ejecutar("DELETE FROM INGREDIENTES WHERE descripcion LIKE 'ARTTEST%'")
        Ejecutar("DELETE FROM INCREMENTOS_DE_STOCK WHERE nombre_ingrediente LIKE 'ARTTEST%'")
        Ejecutar("INSERT INTO INGREDIENTES (id, descripcion, STOCK, id_articulo) VALUES ((SELECT IFNULL(MAX(i.id),0)+1 FROM INGREDIENTES i), 'ARTTEST Sal', '4', '0')")
        Dim ing = Valor("SELECT id FROM INGREDIENTES WHERE descripcion='ARTTEST Sal'").ToString
        Alta("ARTTEST Sal", "ARTT-6", "1,00")
        Ui(Sub()
               Menu("Añadir stock").PerformClick()
               F.añadir_estock_ref_desc.TextBox2.Text = "ARTTEST Sal"
               ClickFila(F.añadir_estock_ref_desc.DataGrid1, 0)
               GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                   Invoke(F.añadir_estock_ref_desc.DataGridView1, {New DataGridViewCellEventArgs(0, Filas(F.añadir_estock_ref_desc.DataGridView1, 0).IndexOf(ing))})
               F.añadir_estock_ref_desc.cantidad.Text = "6"
               F.añadir_estock_ref_desc.albaran.Text = "ALB-ARTT"
               F.añadir_estock_ref_desc.Button2.PerformClick()
           End Sub)
        Esperar(300)
        Assert.Equal("10", Valor("SELECT STOCK FROM INGREDIENTES WHERE id=@p0", ing).ToString)
        Assert.Equal("ALB-ARTT|6", Valor("SELECT CONCAT_WS('|',albaran,cantidad_incrementada_ingrediente) FROM INCREMENTOS_DE_STOCK WHERE id_ingrediente=@p0", ing))
        Ui(Sub() F.añadir_estock_ref_desc.Button1.PerformClick())
    End Sub

    ''' <summary>The texts of the self-closing messages (Form1.Msg_temp) open now.</summary>
    Private Shared Function Avisos() As String
        Return String.Join(" ", Application.OpenForms.Cast(Of Form).Where(Function(v) v.Name = "Msg_temp").Select(Function(v) v.Controls(0).Text))
    End Function

    <Fact>
    Sub Tags_y_numeros_de_serie_del_articulo()
        Ejecutar("DELETE FROM ARTICULOS WHERE descripcion LIKE 'ARTTEST%'")
        Ejecutar("DELETE FROM TAGS_NUMEROS WHERE N_TAG_Serie LIKE 'ARTT-SN%'")
        Dim cod As String = ""
        Dim aviso As String = ""
        Ui(Sub()
               Menu("Artículos").PerformClick()
               EnDialogo(Sub()
                             With F.alta_articulo
                                 cod = .cod.Text
                                 .CheckBox6.Checked = True
                                 .RadioButton4.Checked = True
                                 For Each n In {"ARTT-SN1", "ARTT-SN2", "ARTT-SN1"}
                                     .tag_n.Text = n
                                     Clic(.Button23)
                                 Next
                                 aviso = Avisos()
                                 ' The second is marked as sold from the tag grid.
                                 ClickFila(.DataGrid1, Filas(.DataGrid1, 1).IndexOf("ARTT-SN2"))
                                 .RadioButton1.Checked = True
                                 Clic(.Button21)
                                 .desc.Text = "ARTTEST Móvil"
                                 .referencia.Text = "ARTT-7"
                                 Clic(.Button2)
                                 Clic(.Button4)
                             End With
                         End Sub)
               Clic(F.ARTICULOS.ToolStripMenuItem1)
           End Sub)
        Esperar(500)
        Assert.Contains("ya esta introducido", aviso)
        Assert.Equal("ARTT-SN1|0,ARTT-SN2|1", Valor("SELECT GROUP_CONCAT(CONCAT_WS('|',N_TAG_Serie,Vendido) ORDER BY ID) FROM TAGS_NUMEROS WHERE id_articulo=@p0", cod))
        Assert.Equal("ARTTEST Móvil", Valor("SELECT descripcion FROM ARTICULOS WHERE ID=@p0", cod))
    End Sub

    <Fact>
    Sub Alta_rechaza_referencia_repetida()
        Ejecutar("DELETE FROM ARTICULOS WHERE descripcion LIKE 'ARTTEST%'")
        Alta("ARTTEST Broca", "ARTT-8", "4,00")
        Dim aviso As String = ""
        Ui(Sub()
               Menu("Artículos").PerformClick()
               EnDialogo(Sub()
                             F.alta_articulo.desc.Text = "ARTTEST Broca 2"
                             F.alta_articulo.referencia.Text = "ARTT-8"
                             Clic(F.alta_articulo.Button2)
                             aviso = Avisos()
                             Clic(F.alta_articulo.Button4)
                         End Sub)
               Clic(F.ARTICULOS.ToolStripMenuItem1)
           End Sub)
        Esperar(400)
        Assert.Contains("Ya existe un Articulo con esa Referencia", aviso)
        Assert.Equal(1L, Convert.ToInt64(Valor("SELECT COUNT(*) FROM ARTICULOS WHERE codigo='ARTT-8'")))
    End Sub

    <Fact>
    Sub Alta_de_articulo_lote_con_sus_articulos()
        Ejecutar("DELETE FROM ARTICULOS WHERE descripcion LIKE 'ARTTEST%'")
        Ejecutar("DELETE FROM LOTES WHERE id_articulo_lote NOT IN (SELECT CAST(ID AS CHAR) FROM ARTICULOS)")
        Dim pieza = Alta("ARTTEST Bisagra", "ARTT-9", "1,50")
        Dim lote As String = ""
        Ui(Sub()
               Menu("Artículos").PerformClick()
               EnDialogo(Sub()
                             lote = F.alta_articulo.cod.Text
                             F.alta_articulo.desc.Text = "ARTTEST Lote bisagras"
                             F.alta_articulo.CheckBox9.Checked = True
                             EnDialogo(Sub()
                                           F.Busc_Art_lote.que.Text = "ARTTEST Bisagra"
                                           F.Busc_Art_lote.cantidad.Text = "4"
                                           F.Busc_Art_lote.Button1.PerformClick()
                                       End Sub)
                             Clic(F.alta_articulo.Button24)
                             Assert.Equal({"ARTTEST Bisagra"}, Filas(F.alta_articulo.DataGrid4, 2))
                             Clic(F.alta_articulo.Button2)
                             Clic(F.alta_articulo.Button4)
                         End Sub)
               Clic(F.ARTICULOS.ToolStripMenuItem1)
           End Sub)
        Esperar(400)
        Assert.Equal(pieza & "|4", Valor("SELECT CONCAT_WS('|',id_articulo,cant_articulo_lote) FROM LOTES WHERE id_articulo_lote=@p0", lote))
        Assert.Equal("1", Valor("SELECT lote FROM ARTICULOS WHERE ID=@p0", lote))
    End Sub

    ''' <summary>Raises a box's Validated event, as leaving it does.</summary>
    Private Shared Sub Salir(caja As Control)
        GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(caja, {EventArgs.Empty})
    End Sub

    <Fact>
    Sub Alta_con_margen_vaciado_calcula_los_precios()
        Dim fallo As Exception = Nothing
        Dim precios As String = ""
        Ui(Sub()
               Menu("Artículos").PerformClick()
               EnDialogo(Sub()
                             With F.alta_articulo
                                 Dim antes = { .ps1.Text, .pc1.Text, .psp.Text, .Beneficio.Text}
                                 Try
                                     .iva.SelectedIndex = 1
                                     .psp.Text = "10,00"
                                     .Beneficio.Text = ""
                                     Salir(.Beneficio)
                                     precios = String.Join("|", .Beneficio.Text, .ps1.Text, .pc1.Text)
                                 Catch ex As Exception
                                     fallo = ex
                                 End Try
                                 .ps1.Text = antes(0) : .pc1.Text = antes(1) : .psp.Text = antes(2) : .Beneficio.Text = antes(3)
                                 Clic(.Button4)
                             End With
                         End Sub)
               Clic(F.ARTICULOS.ToolStripMenuItem1)
           End Sub)
        Esperar(400)
        Assert.Null(fallo)
        Assert.Equal("0,00|10,00|12,10", precios)
    End Sub

    ''' <summary>A new article's shot price without VAT emptied and left: it counts as 0 and the price with VAT follows.</summary>
    <Fact>
    Sub Alta_precio_de_chupito_vaciado_cuenta_como_cero()
        Dim fallo As Exception = Nothing
        Dim precios As String = ""
        Ui(Sub()
               Menu("Artículos").PerformClick()
               EnDialogo(Sub()
                             With F.alta_articulo
                                 Dim antes = { .tps1.Text, .tpc1.Text}
                                 Try
                                     .iva.SelectedIndex = 1
                                     .tps1.Text = ""
                                     Salir(.tps1)
                                     precios = .tps1.Text & "|" & .tpc1.Text
                                 Catch ex As Exception
                                     fallo = ex
                                 End Try
                                 .tps1.Text = antes(0) : .tpc1.Text = antes(1)
                                 Clic(.Button4)
                             End With
                         End Sub)
               Clic(F.ARTICULOS.ToolStripMenuItem1)
           End Sub)
        Esperar(400)
        Assert.Null(fallo)
        Assert.Equal("0|0", precios)
    End Sub

    <Fact>
    Sub Variante_sin_talla_ni_color_no_se_crea()
        Ejecutar("DELETE FROM INGREDIENTES WHERE descripcion LIKE 'ARTTEST Camiseta%'")
        Dim fallo As Exception = Nothing
        Ui(Sub()
               Menu("Artículos").PerformClick()
               EnDialogo(Sub()
                             With F.alta_articulo
                                 Try
                                     .desc.Text = "ARTTEST Camiseta"
                                     .CheckBox13.Checked = True
                                     .ttalla.SelectedIndex = -1
                                     .ccolor.SelectedIndex = -1
                                     Clic(.Button30)
                                 Catch ex As Exception
                                     fallo = ex
                                 End Try
                                 .desc.Text = ""
                                 Clic(.Button4)
                             End With
                         End Sub)
               Clic(F.ARTICULOS.ToolStripMenuItem1)
           End Sub)
        Esperar(400)
        Assert.Null(fallo)
        Assert.Equal(0L, Convert.ToInt64(Valor("SELECT COUNT(*) FROM INGREDIENTES WHERE descripcion LIKE 'ARTTEST Camiseta%'")))
    End Sub

    ''' <summary>Asked for an article by a line window, a double click on a cell's text hands the article back and opens no record.</summary>
    <Fact>
    Sub Articulo_pedido_con_doble_clic_en_el_texto_no_abre_la_ficha()
        Ejecutar("DELETE FROM ARTICULOS WHERE descripcion LIKE 'ARTTEST%'")
        Dim cod = Alta("ARTTEST Arandela", "ARTT-7", "3,00")
        Dim fichas = 0
        Dim hecho = False
        Dim fallo As Exception = Nothing
        ' The record window is counted and closed as soon as it shows, before it loads.
        Dim cierre As EventHandler = Sub()
                                         If F.listart.Visible Then
                                             fichas += 1
                                             F.listart.Timer1.Enabled = False
                                             F.listart.BeginInvoke(New Action(Sub() F.listart.Hide()))
                                         End If
                                     End Sub
        Ui(Sub()
               F.ARTICULOS.que.Text = "ARTTEST"
               F.ARTICULOS.reclamado_por = F.linea_de_albaran_de_CLIENTES
               Dim fila = Filas(F.ARTICULOS.DataGrid4, 0).IndexOf(cod)
               AddHandler F.listart.VisibleChanged, cierre
               F.Form1.BeginInvoke(New Action(Sub()
                                                  Try
                                                      For Each evento In {"OnCellDoubleClick", "OnCellContentDoubleClick"}
                                                          GetType(DataGridView).GetMethod(evento, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.ARTICULOS.DataGrid4, {New DataGridViewCellEventArgs(5, fila)})
                                                      Next
                                                  Catch ex As Exception
                                                      fallo = ex
                                                  Finally
                                                      hecho = True
                                                  End Try
                                              End Sub))
           End Sub)
        Try
            While Not hecho
                Esperar(100)
            End While
        Finally
            Ui(Sub()
                   RemoveHandler F.listart.VisibleChanged, cierre
                   F.ARTICULOS.reclamado_por = F.ARTICULOS
               End Sub)
        End Try
        Assert.Null(fallo)
        Assert.Equal("ARTTEST Arandela", Ui(Function() F.ARTICULOS.respuesta_desc))
        Assert.Equal(0, fichas)
    End Sub

    ''' <summary>The list opened by a line window to pick an article, on a start where the menu never opened it, finds the article typed in its search box.</summary>
    <Fact>
    Sub Busqueda_en_la_lista_abierta_para_elegir_un_articulo()
        Ejecutar("DELETE FROM ARTICULOS WHERE descripcion LIKE 'ARTTEST%'")
        Ejecutar("INSERT INTO ARTICULOS (descripcion, codigo, ps1, iva) VALUES ('ARTTEST Clavo', 'ARTT-8', '1,00', '1')")
        Dim halladas As List(Of String) = Nothing
        Dim fallo As Exception = Nothing
        Ui(Sub() F.ARTICULOS.Dispose())
        AbrirModal(Sub() Clic(F.linea_de_albaran_de_CLIENTES.Button1), Function() F.ARTICULOS)
        Ui(Sub()
               Try
                   F.ARTICULOS.que.Text = "ARTTEST Clavo"
               Catch ex As Exception
                   fallo = ex
               End Try
               halladas = Filas(F.ARTICULOS.DataGrid4, 5)
               F.ARTICULOS.Hide()
               F.ARTICULOS.reclamado_por = F.ARTICULOS
           End Sub)
        Esperar(300)
        Assert.Null(fallo)
        Assert.Contains("ARTTEST Clavo", halladas)
    End Sub

    ''' <summary>Under a culture whose decimal mark is a period, a new article's shot price with VAT of 121 at rate 21 gives 100 without VAT.</summary>
    <Fact>
    Sub Alta_precio_de_chupito_con_punto_decimal_calcula_el_precio_sin_iva()
        Dim fallo As Exception = Nothing
        Dim precio As String = ""
        Ui(Sub()
               Menu("Artículos").PerformClick()
               EnDialogo(Sub()
                             With F.alta_articulo
                                 Dim antes = { .tps1.Text, .tpc1.Text}
                                 Dim cultura = Threading.Thread.CurrentThread.CurrentCulture
                                 Try
                                     .iva.SelectedIndex = 1
                                     Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
                                     .tpc1.Text = "121"
                                     Salir(.tpc1)
                                     precio = .tps1.Text
                                 Catch ex As Exception
                                     fallo = ex
                                 Finally
                                     Threading.Thread.CurrentThread.CurrentCulture = cultura
                                 End Try
                                 .tps1.Text = antes(0) : .tpc1.Text = antes(1)
                                 Clic(.Button4)
                             End With
                         End Sub)
               Clic(F.ARTICULOS.ToolStripMenuItem1)
           End Sub)
        Esperar(400)
        Assert.Null(fallo)
        Assert.Equal("100", precio)
    End Sub
End Class
