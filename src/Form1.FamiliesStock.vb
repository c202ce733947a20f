Imports MySql.Data.MySqlClient

''' <summary>
''' Form1 members of the families and stock windows: next codes, subfamily saves, stock queries,
''' stock increments, cash movements, the points catalogue and veterinary treatments.
''' </summary>
Partial Public Class Form1

    ''' <summary>The bytes of a picture file, or Nothing when there is no such file.</summary>
    Private Function bytes_fichero(ByVal ruta As String) As Byte()
        If ruta Is Nothing OrElse ruta = "" OrElse Not IO.File.Exists(ruta) Then Return Nothing
        Return IO.File.ReadAllBytes(ruta)
    End Function

    Public Function ultfam() As String
        Return siguiente_codigo("FAMILIAS")
    End Function

    Public Function ultart() As String
        Return siguiente_codigo("ARTICULOS")
    End Function

    Public Function ulting() As String
        Return siguiente_codigo("INGREDIENTES")
    End Function

    ' ---- Subfamilies ----

    Public Sub Guardar_sub_familia(ByVal id As Integer, ByVal idfam As String, ByVal fichero As String)
        ejecutar_sql("INSERT INTO SUBFAMILIAS (id, descripcion, id_familia, pagina, posicion, filename, imagen) VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6)",
                    id, altasubfamilia.desc.Text, idfam, altasubfamilia.pag.Text, altasubfamilia.pos.Text, fichero, bytes_fichero(fichero))
    End Sub

    ''' <summary>Saves listsubfam's fields; the picture only changes when a new file was chosen (Label1).</summary>
    Public Sub Modificar_sub_familia(ByVal id As Integer, ByVal idfam As String, ByVal fichero As String)
        ejecutar_sql("UPDATE SUBFAMILIAS SET descripcion=@p1, id_familia=@p2, pagina=@p3, posicion=@p4 WHERE id=@p0",
                    id, listsubfam.desc.Text, idfam, listsubfam.pag.Text, listsubfam.pos.Text)
        Dim nueva = bytes_fichero(listsubfam.Label1.Text)
        If nueva IsNot Nothing Then
            ejecutar_sql("UPDATE SUBFAMILIAS SET filename=@p1, imagen=@p2 WHERE id=@p0", id, listsubfam.Label1.Text, nueva)
        End If
    End Sub

    Public Function ultsubfam() As String
        Return siguiente_codigo("SUBFAMILIAS")
    End Function

    ''' <summary>
    ''' The families as "id description" after a first entry that stands for none chosen: the
    ''' subfamily windows treat position 0 as no family and keep the text before the space.
    ''' </summary>
    Private Sub llenar_familias_subfam(ByVal combo As ComboBox)
        combo.Items.Clear()
        combo.Items.Add("Seleccione familia")
        For Each fila As DataRow In tabla_sql("SELECT id, descripcion FROM FAMILIAS ORDER BY id").Rows
            combo.Items.Add(fila("id").ToString & " " & fila("descripcion").ToString)
        Next
    End Sub

    ''' <summary>The add window starts on "none chosen", which its save refuses.</summary>
    Public Sub llenarfamalt_sub_nuev()
        llenar_familias_subfam(altasubfamilia.fam1)
        altasubfamilia.fam1.SelectedIndex = 0
    End Sub

    ''' <summary>The change window shows the stored family as its text (listsubfam loads it).</summary>
    Public Sub llenarfamlist_sub_nuev()
        llenar_familias_subfam(listsubfam.fam1)
    End Sub

    ''' <summary>Refills the subfamily list of a family in the SUBFAMILIAS window (0 id, 1 description).</summary>
    Public Sub llenarSUBFAMILIAS(ByVal idfam As String)
        SUBFAMILIAS.DataGrid4.DataSource = tabla_sql("SELECT id, descripcion, pagina, posicion FROM SUBFAMILIAS WHERE id_familia=@p0 ORDER BY id", idfam)
    End Sub

    ' ---- Stock ----

    ''' <summary>The INGREDIENTES stock column of this station's store: STOCK for 1, STOCK2…STOCK9.</summary>
    Private Function columna_stock() As String
        Dim n As Integer = CInt(Val(Nlocal.Text))
        If n < 2 Or n > 9 Then Return "STOCK"
        Return "STOCK" & n
    End Function

    Private Sub mostrar_stock(ByVal condicion As String, ByVal valor As String)
        cons_stock.DataGrid5.DataSource = tabla_sql("SELECT id AS ID, descripcion AS Descripcion, " & columna_stock() & " AS Stock, STOCK_minimo AS Minimo FROM INGREDIENTES WHERE " & condicion & " ORDER BY descripcion", valor)
    End Sub

    Public Sub showgridbus_compro_STOCK(ByVal que As String)
        mostrar_stock("descripcion LIKE CONCAT('%',@p0,'%')", que)
    End Sub

    Public Sub showgridbus_compro_STOCK_cb(ByVal que As String)
        mostrar_stock("(codigo=@p0 OR id IN (SELECT ID FROM ARTICULOS WHERE codigo_de_barras=@p0))", que)
    End Sub

    ''' <summary>Fills Con_STOCK_MR with the stock of the articles marked M.R.</summary>
    Public Sub showgrid_STOCK_MR()
        Con_STOCK_MR.DataGrid5.DataSource = tabla_sql("SELECT a.ID, a.codigo AS Codigo, a.descripcion AS Descripcion, a.mr AS MR, i." & columna_stock() & " AS Stock FROM ARTICULOS a LEFT JOIN INGREDIENTES i ON i.id=a.ID WHERE a.mr='1' ORDER BY a.descripcion")
    End Sub

    Private Function fecha_desde(ByVal fecha As String) As String
        Return If(fecha = "", "1900-01-01", fecha)
    End Function

    Private Function fecha_hasta(ByVal fecha As String) As String
        Return If(fecha = "", "9999-12-31", fecha)
    End Function

    Private Const sql_incrementos As String = "SELECT id_proveedor AS Proveedor, nombre_ingrediente AS Articulo, cantidad_incrementada_ingrediente AS Unidades, lote AS Lote, DATE_FORMAT(fecha,'%Y-%m-%d') AS Fecha, fecha_caducidad AS Caducidad, albaran AS Albaran FROM INCREMENTOS_DE_STOCK WHERE fecha BETWEEN @p0 AND @p1"

    Public Sub show_incrementos()
        Incrementos_de_stock.DataGrid4.DataSource = tabla_sql(sql_incrementos & " ORDER BY fecha, ID",
            fecha_desde(Incrementos_de_stock.fechalistados1.Text), fecha_hasta(Incrementos_de_stock.fechalistados2.Text))
    End Sub

    ''' <summary>The same list ordered by supplier; with "1" only veterinary articles.</summary>
    Public Sub show_incrementos_proveedor(ByVal solo_veterinaria As String)
        Incrementos_de_stock.DataGrid4.DataSource = tabla_sql(sql_incrementos & If(solo_veterinaria = "1", " AND veterinaria='1'", "") & " ORDER BY id_proveedor, fecha, ID",
            fecha_desde(Incrementos_de_stock.fechalistados1.Text), fecha_hasta(Incrementos_de_stock.fechalistados2.Text))
    End Sub

    ''' <summary>Cash movements between the two dates; a blank filter stands for all.</summary>
    Public Sub showgrid_MOVIMIENTOS(ByVal texto As String, ByVal id_local As String, ByVal id_tpv As String)
        MOVIMIENTOS.DataGrid4.DataSource = tabla_sql("SELECT DATE_FORMAT(fecha,'%Y-%m-%d') AS Fecha, hora AS Hora, tipo_movimiento AS Tipo, descripcion AS Descripcion, importe AS Importe, local AS Local, TPV, sesion AS Sesion, saldo_caja AS Saldo FROM ANOTACIONES_DE_CAJA " &
            "WHERE fecha BETWEEN @p0 AND @p1 AND (@p2='' OR descripcion LIKE CONCAT('%',@p2,'%')) AND (@p3='' OR local=@p3) AND (@p4='' OR TPV=@p4) AND (@p5='' OR tipo_movimiento=@p5) ORDER BY fecha, hora",
            fecha_desde(MOVIMIENTOS.fechalistados1.Text), fecha_hasta(MOVIMIENTOS.fechalistados2.Text), texto.Trim, id_local.Trim, id_tpv.Trim, MOVIMIENTOS.USUARIOSlistados.Text)
    End Sub

    ' ---- Points catalogue ----

    Private Sub llenar_categorias_catalogo()
        Dim categorias = tabla_sql("SELECT ID, DESCRIPCION FROM CATEGORIAS_PUNTOS ORDER BY ID")
        cat_catalogo.DataGrid2.DataSource = categorias
        cat_catalogo.coddepartamento.Text = siguiente_codigo("CATEGORIAS_PUNTOS")
        ' The category is stored as the combo index: entry 0 is "none", entry n the category n.
        For Each combo In {art_catalogo.nempresa, art_catalogo.nempresan}
            combo.Items.Clear()
            combo.Items.Add("")
            For Each fila As DataRow In categorias.Rows
                combo.Items.Add(fila("DESCRIPCION").ToString)
            Next
        Next
    End Sub

    Public Sub nuevACATEGORIA()
        ejecutar_sql("INSERT INTO CATEGORIAS_PUNTOS (DESCRIPCION) VALUES (@p0)", cat_catalogo.nempresa.Text)
        llenar_categorias_catalogo()
    End Sub

    Public Sub guardarCATEGORIA()
        ejecutar_sql("UPDATE CATEGORIAS_PUNTOS SET DESCRIPCION=@p1 WHERE ID=@p0", cat_catalogo.coddepartamenton.Text, cat_catalogo.nempresan.Text)
        llenar_categorias_catalogo()
    End Sub

    Public Sub ultidART_CATALOGO()
        art_catalogo.codseccion.Text = siguiente_codigo("ARTICULOS_PUNTOS")
    End Sub

    ''' <summary>The catalogue articles of the chosen category (all while none is chosen).</summary>
    Public Sub showgridART_PUNTOS()
        art_catalogo.DataGrid3.DataSource = tabla_sql("SELECT ID, REFERENCIA, DESCRIPCION, COSTE_PUNTOS, CATEGORIA FROM ARTICULOS_PUNTOS WHERE (@p0<=0 OR CATEGORIA=@p0) ORDER BY ID", art_catalogo.nempresa.SelectedIndex)
    End Sub

    Public Sub nuevoART(ByVal id As String, ByVal fichero As String)
        With art_catalogo
            ejecutar_sql("INSERT INTO ARTICULOS_PUNTOS (ID, CATEGORIA, COSTE_PUNTOS, DESCRIPCION, DESCRIPCION_EXTENDIDA, REFERENCIA, filename, imagen) VALUES (@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7)",
                        id, .nempresa.SelectedIndex.ToString, .eur_punt.Text, .nestablecimiento.Text, .desc_Ext.Text, .REF_aRT.Text, fichero, bytes_fichero(fichero))
        End With
    End Sub

    ''' <summary>Saves the edited article; with "Si" the newly chosen picture too.</summary>
    Public Sub guardarARTICULOS(ByVal id As String, ByVal fichero As String, ByVal imagen_nueva As String)
        With art_catalogo
            ejecutar_sql("UPDATE ARTICULOS_PUNTOS SET CATEGORIA=@p1, COSTE_PUNTOS=@p2, DESCRIPCION=@p3, DESCRIPCION_EXTENDIDA=@p4, REFERENCIA=@p5 WHERE ID=@p0",
                        id, .nempresan.SelectedIndex.ToString, .euro_punton.Text, .nestablecimienton.Text, .desc_Extn.Text, .REF_aRTN.Text)
        End With
        If imagen_nueva = "Si" Then
            ejecutar_sql("UPDATE ARTICULOS_PUNTOS SET filename=@p1, imagen=@p2 WHERE ID=@p0", id, fichero, bytes_fichero(fichero))
        End If
    End Sub

    ' ---- Veterinary treatments ----

    Public Sub showgrid_veterinaria_list_art(ByVal id_articulo As String)
        listart.DataGrid1.DataSource = tabla_sql("SELECT ID, carne_huevos, leche, especie, tratamiento FROM TRATAMIENTOS WHERE id_articulo=@p0 ORDER BY ID", id_articulo)
    End Sub

    ' ---- Menu ----

    Public Sub menu_families_stock()
        Dim stock As New ToolStripMenuItem("Stock")
        stock.DropDownItems.Add("Consulta de stock M.R.", Nothing, Sub()
                                                                       showgrid_STOCK_MR()
                                                                       Con_STOCK_MR.Show()
                                                                   End Sub)
        stock.DropDownItems.Add("Stock añadido entre fechas", Nothing, Sub() Incrementos_de_stock.Show())
        stock.DropDownItems.Add("Movimientos de caja", Nothing, Sub()
                                                                    MOVIMIENTOS.USUARIOSlistados.Items.Clear()
                                                                    MOVIMIENTOS.USUARIOSlistados.Items.Add("")
                                                                    For Each fila As DataRow In tabla_sql("SELECT DISTINCT tipo_movimiento FROM ANOTACIONES_DE_CAJA ORDER BY 1").Rows
                                                                        MOVIMIENTOS.USUARIOSlistados.Items.Add(fila(0).ToString)
                                                                    Next
                                                                    MOVIMIENTOS.Show()
                                                                End Sub)
        stock.DropDownItems.Add("Adaptación de precios al tipo de IVA", Nothing, Sub() Adaptacion_IVA.Show())
        stock.DropDownItems.Insert(0, New ToolStripMenuItem("Familias", Nothing, Sub()
                                                                        llenarFAMILIAS()
                                                                        FAMILIAS.Show()
                                                                    End Sub))
        stock.DropDownItems.Insert(1, New ToolStripMenuItem("Subfamilias", Nothing, Sub()
                                                                           llenar_familias_subfam(SUBFAMILIAS.fam1)
                                                                           SUBFAMILIAS.fam1.SelectedIndex = 0
                                                                           SUBFAMILIAS.Show()
                                                                       End Sub))
        Dim catalogo As New ToolStripMenuItem("Catálogo de puntos")
        catalogo.DropDownItems.Add("Categorías", Nothing, Sub()
                                                              llenar_categorias_catalogo()
                                                              cat_catalogo.Show()
                                                          End Sub)
        catalogo.DropDownItems.Add("Artículos", Nothing, Sub()
                                                             llenar_categorias_catalogo()
                                                             art_catalogo.nempresa.SelectedIndex = 0
                                                             showgridART_PUNTOS()
                                                             ultidART_CATALOGO()
                                                             art_catalogo.Show()
                                                         End Sub)
        MenuStrip1.Items.Add(stock)
        MenuStrip1.Items.Add(catalogo)
    End Sub
End Class
