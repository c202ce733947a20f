Imports MySql.Data.MySqlClient

''' <summary>
''' Form1 members of the article windows: article, ingredient and supplier lists, the lists of
''' the article entry (alta_articulo) and edit (listart) windows, tags, lots, sizes and colours.
''' </summary>
Partial Public Class Form1

    ''' <summary>True while alta_articulo has the customer windows open to fill the pawn data.</summary>
    Public modo_rellenar_dat_al_empe As Boolean

    ''' <summary>The code before the first space of a list item such as "12 Bebidas" (the whole text if none).</summary>
    Private Function codigo_de_item(ByVal texto As Object) As String
        Dim t As String = Convert.ToString(texto).Trim
        If t.Contains(" ") Then Return t.Substring(0, t.IndexOf(" "))
        Return t
    End Function

    ' ---- Article list (ARTICULOS) ----

    Private Const columnas_lista_art As String = "SELECT ID, descripcion, codigo, ps1, pc1, descripcion AS descripcion_2, ps_Compra, ref_compra, iva, familia, codigo_de_barras FROM ARTICULOS "

    ''' <summary>
    ''' Articles whose description, reference or barcode hold the text, of one family ("0" all).
    ''' tipo_visible "3" keeps the pawned articles put on sale (art_empenado_pasado_venta), any
    ''' other value every article.
    ''' </summary>
    Public Sub showgridbus_list_Art(ByVal que As String, ByVal familia As String, ByVal tipo_visible As String)
        ARTICULOS.DataGrid4.DataSource = tabla_sql(columnas_lista_art &
            "WHERE (descripcion LIKE @p0 OR codigo LIKE @p0 OR codigo_de_barras LIKE @p0) AND (@p1 = '0' OR familia = @p1) AND (@p2 <> '3' OR art_empenado_pasado_venta = '1') ORDER BY ID",
            "%" & que & "%", If(familia, "0"), tipo_visible)
    End Sub

    Public Sub showgridbus_list_Art_fam(ByVal que As String, ByVal familia As String)
        showgridbus_list_Art(que, familia, "0")
    End Sub

    ''' <summary>Every column of the articles but the pictures, for the full export.</summary>
    Public Sub llenarARTICULOS_TOTAL_nuevo()
        Dim tabla = tabla_sql("SELECT * FROM ARTICULOS ORDER BY ID")
        tabla.Columns.Remove("imagen")
        tabla.Columns.Remove("imagen_alta")
        ARTICULOS.DataGrid4.DataSource = tabla
    End Sub

    Public Sub Exportar_esp(ByVal grid As DataGridView)
        Exportar(grid)
    End Sub

    Public Function n_art_total() As String
        Return Convert.ToString(tabla_sql("SELECT COUNT(*) FROM ARTICULOS").Rows(0)(0))
    End Function

    ' ---- Lists of the entry and edit windows ----

    ''' <summary>"0 -" then "id descripcion" of each family: the position is the family id, as alta_articulo reads it.</summary>
    Private Sub llenar_familias_art(ByVal combos As IEnumerable(Of ComboBox))
        Dim familias = tabla_sql("SELECT id, descripcion FROM FAMILIAS ORDER BY id")
        For Each combo In combos
            combo.Items.Clear()
            combo.Items.Add("0 -")
            For Each fila As DataRow In familias.Rows
                combo.Items.Add(fila("id").ToString & " " & fila("descripcion").ToString)
            Next
        Next
    End Sub

    Public Sub llenarfamart()
        With alta_articulo
            llenar_familias_art({ .fam1, .fam2, .fam3, .fam4, .fam5, .fam6, .fam7, .fam8, .fam9, .fam10})
        End With
    End Sub

    Public Sub llenarfamartmod()
        With listart
            llenar_familias_art({ .fam1, .fam2, .fam3, .fam4, .fam5, .fam6, .fam7, .fam8, .fam9, .fam10})
        End With
    End Sub

    Public Sub llenarfamart_incre()
        llenar_familias_art({Incremento_de_precio.fam1})
    End Sub

    ''' <summary>Subfamilies of a family into subfamN of alta_articulo, as "id descripcion".</summary>
    Public Sub llenarsubfamart(ByVal familia As String, ByVal n As String)
        Dim combo As ComboBox = CType(alta_articulo.Controls.Find("subfam" & n, True).FirstOrDefault(), ComboBox)
        If combo Is Nothing Then Exit Sub
        combo.Items.Clear()
        For Each fila As DataRow In tabla_sql("SELECT id, descripcion FROM SUBFAMILIAS WHERE id_familia = @p0 ORDER BY id", familia).Rows
            combo.Items.Add(fila("id").ToString & " " & fila("descripcion").ToString)
        Next
    End Sub

    ''' <summary>"0 - Ninguno" then "id - descripcion" of each ingredient: the position is the ingredient id.</summary>
    Private Sub llenar_ingredientes_art(ByVal combos As IEnumerable(Of ComboBox))
        Dim ingredientes = tabla_sql("SELECT id, descripcion FROM INGREDIENTES ORDER BY id")
        For Each combo In combos
            combo.Items.Clear()
            combo.Items.Add("0 - Ninguno")
            For Each fila As DataRow In ingredientes.Rows
                combo.Items.Add(fila("id").ToString & " - " & fila("descripcion").ToString)
            Next
        Next
    End Sub

    Public Sub llenaringaltaart()
        With alta_articulo
            llenar_ingredientes_art({ .ingre_1, .ingre_2, .ingre_3, .ingre_4, .ingre_5, .ingre_6, .ingre_7, .ingre_8, .ingre_9,
                .ci1, .ci2, .ci3, .ci4, .ci5, .ci6, .ci7, .ci8, .ci9, .ci10, .ci11, .ci12, .ci13, .ci14, .ci15, .ci16, .ci17,
                .ci18, .ci19, .ci20, .ci21, .ci22, .ci23, .ci24, .ci25, .ci26, .ci27, .ci28, .ci29, .ci30})
        End With
    End Sub

    Public Sub llenarmodaltaart()
        With listart
            llenar_ingredientes_art({ .ingre_1, .ci1, .ci2, .ci3, .ci4, .ci5, .ci6, .ci7, .ci8, .ci9, .ci10, .ci11, .ci12, .ci13, .ci14, .ci15, .ci16, .ci17})
        End With
    End Sub

    Private Function texto_sin_proveedor() As String
        Select Case My.Settings.idioma
            Case "2" : Return "Sélectionnez Fournisseur"
            Case "3" : Return "Select Provider"
            Case Else : Return "Seleccione Proveedor"
        End Select
    End Function

    Private Sub llenar_proveedores_combo(ByVal combo As ComboBox)
        combo.Items.Clear()
        combo.Items.Add(texto_sin_proveedor())
        For Each fila As DataRow In tabla_sql("SELECT nombre FROM PROVEEDORES ORDER BY id").Rows
            combo.Items.Add(fila("nombre").ToString)
        Next
    End Sub

    Public Sub llenar_Proveedores_alta_ARTICULOS()
        llenar_proveedores_combo(alta_articulo.prove)
    End Sub

    Public Sub llenar_Proveedores_mod_ARTICULOS()
        llenar_proveedores_combo(listart.prove)
    End Sub

    ''' <summary>The supplier's code as six digits ("000000" when there is none of that name).</summary>
    Private Function codigo_proveedor(ByVal nombre As String) As String
        Dim t = tabla_sql("SELECT id FROM PROVEEDORES WHERE nombre = @p0 ORDER BY id LIMIT 1", nombre)
        Return If(t.Rows.Count = 0, "0", t.Rows(0)(0).ToString).PadLeft(6, "0"c)
    End Function

    Private Function nombre_proveedor(ByVal codigo As String) As String
        Dim t = tabla_sql("SELECT nombre FROM PROVEEDORES WHERE id = @p0", Val(codigo))
        Return If(t.Rows.Count = 0, texto_sin_proveedor(), t.Rows(0)(0).ToString)
    End Function

    Public Sub busqu_art_provee_nombre(ByVal nombre As String)
        alta_articulo.cod_prove.Text = codigo_proveedor(nombre)
    End Sub

    Public Sub busqu_provee_alta_art(ByVal codigo As String)
        alta_articulo.prove.Text = nombre_proveedor(codigo)
    End Sub

    Public Sub busqu_añad_STOCK_art_provee_nombre(ByVal nombre As String)
        añadir_estock_ref_desc.id_proveedor.Text = codigo_proveedor(nombre)
    End Sub

    Public Sub busqu_provee_añadir_STOCK_art(ByVal codigo As String)
        añadir_estock_ref_desc.desc_proveedor.Text = nombre_proveedor(codigo)
    End Sub

    Public Sub busqu_provee_mod_a_STOCK_desc(ByVal codigo As String)
        añadir_estock_ref_desc.desc_proveedor.Text = nombre_proveedor(codigo)
    End Sub

    Private Sub llenar_lista_simple(ByVal tabla As String, ByVal combos As IEnumerable(Of ComboBox))
        Dim filas = tabla_sql("SELECT descripcion FROM " & tabla & " ORDER BY id")
        For Each combo In combos
            combo.Items.Clear()
            For Each fila As DataRow In filas.Rows
                combo.Items.Add(fila("descripcion").ToString)
            Next
        Next
    End Sub

    Public Sub llenar_TALLAS_ventanas()
        llenar_lista_simple("TALLAS", {alta_articulo.ttalla, alta_articulo.ttallam, altaINGREDIENTES.ttalla})
    End Sub

    Public Sub llenar_COLORES_ventanas()
        llenar_lista_simple("COLORES", {alta_articulo.ccolor, alta_articulo.ccolorm, altaINGREDIENTES.ccolor})
    End Sub

    ' ---- Saving an article (alta_articulo) ----

    Private Function valor_check(ByVal c As CheckBox) As String
        Return If(c.Checked, "1", "0")
    End Function

    ''' <summary>Stores the new article of alta_articulo under its code, with the picture of the file chosen.</summary>
    Public Sub Guardar_articulo(ByVal cod As String, ByVal fichero As String)
        Dim v As New Dictionary(Of String, Object)
        With alta_articulo
            v("ID") = cod
            v("codigo") = .referencia.Text
            v("descripcion") = .desc.Text
            v("descripcion_alta") = .descripcion_alta.Text
            v("codigo_de_barras") = .codigo_de_barras.Text
            v("fabricante") = .Fabricante.Text
            v("unidades_o_medida") = .medida.Text
            v("unidad_medida") = If(.Kg.Checked, "Kg/s", If(.ltr.Checked, "Ltr/s", "Unidad/es"))
            Dim fams = { .fam1, .fam2, .fam3, .fam4, .fam5, .fam6, .fam7, .fam8, .fam9, .fam10}
            Dim pags = { .pag, .pag2, .pag3, .pag4, .pag5, .pag6, .pag7, .pag8, .pag9, .pag10}
            Dim poss = { .pos, .pos2, .pos3, .pos4, .pos5, .pos6, .pos7, .pos8, .pos9, .pos10}
            For i = 0 To 9
                Dim s = If(i = 0, "", CStr(i + 1))
                v("familia" & s) = If(fams(i).SelectedItem Is Nothing, "0", codigo_de_item(fams(i).SelectedItem))
                v("pagina" & s) = If(pags(i).Text = "", "0", pags(i).Text)
                v("posicion" & s) = If(poss(i).Text = "", "0", poss(i).Text)
            Next
            For Each prefijo In {"ps", "pc", "tps", "tpc", "cps", "cpc"}
                For i = 1 To 9
                    v(prefijo & i) = .Controls.Find(prefijo & i, True)(0).Text
                Next
            Next
            v("iva") = CStr(Math.Max(0, .iva.SelectedIndex))
            v("ingrediente") = CStr(Math.Max(0, .ingre_1.SelectedIndex))
            v("cant_ingrediente") = .cant_ingre.Text
            Dim ingres = { .ingre_2, .ingre_3, .ingre_4, .ingre_5, .ingre_6, .ingre_7, .ingre_8, .ingre_9}
            Dim cants = { .cant_ingre_2, .cant_ingre_3, .cant_ingre_4, .cant_ingre_5, .cant_ingre_6, .cant_ingre_7, .cant_ingre_8, .cant_ingre_9}
            For i = 0 To 7
                v("ingrediente_" & (i + 2)) = CStr(Math.Max(0, ingres(i).SelectedIndex))
                v("cant_ingrediente_" & (i + 2)) = cants(i).Text
            Next
            For i = 1 To 30
                v("ingpos" & i) = CStr(Math.Max(0, CType(.Controls.Find("ci" & i, True)(0), ComboBox).SelectedIndex))
                v("ingcant" & i) = .Controls.Find("c" & i, True)(0).Text
            Next
            v("activo") = valor_check(.CheckBox1)
            v("combinable") = valor_check(.CheckBox2)
            v("chupito") = valor_check(.CheckBox3)
            v("copa") = valor_check(.CheckBox4)
            v("mostrar_en_carta_virtual") = valor_check(.mostrar_carta)
            v("imprimir_cocina") = valor_check(.CheckImpr_cocina)
            v("imprimir_cocina_2") = valor_check(.CheckImpr_cocina_2)
            v("promo3x2") = valor_check(.CheckBox10)
            v("cant_promo3x2") = .cant_promo3x2.Text
            v("pirotecnia") = valor_check(.CheckBox8)
            v("veterinaria") = valor_check(.CheckBox12)
            v("talla_color") = valor_check(.CheckBox13)
            v("lote") = valor_check(.CheckBox9)
            v("t_e_c_h") = .t_e_c_h.Text
            v("t_e_l") = .t_e_l.Text
            v("p_tratamiento") = .p_tratamiento.Text
            v("especie") = .especie.Text
            v("pb_es_bolsa") = valor_check(.CheckBox7)
            v("pb_grupo") = CStr(Math.Max(0, .pb_grupo.SelectedIndex))
            v("tarificacion_minutos") = valor_check(.tari_minutos)
            v("minutos_gratis") = .min_gratu.Text
            v("minutos_minimos") = .min_min.Text
            v("proveedor") = .cod_prove.Text
            v("ref_compra") = .ref_prove.Text
            v("ps_Compra") = .psp.Text
            v("pc_compra") = .pcp.Text
            v("beneficio_t1") = .Beneficio.Text
            v("DR") = CStr(Math.Max(0, .DR.SelectedIndex))
            v("mr") = .MR.Text
            v("filename") = fichero
            v("imagen") = bytes_fichero(fichero)
            v("filename_alta") = .rut_img_calidad.Text
            v("imagen_alta") = bytes_fichero(.rut_img_calidad.Text)
        End With
        Dim columnas = v.Keys.ToList()
        ejecutar_sql("INSERT INTO ARTICULOS (`" & String.Join("`,`", columnas) & "`) VALUES (" &
                     String.Join(",", Enumerable.Range(0, columnas.Count).Select(Function(i) "@p" & i)) & ")", v.Values.ToArray())
    End Sub

    ''' <summary>
    ''' Marks the article as a bag article with tariff 1's limits, units, minutes and step that the
    ''' board's review reads, and the credits of its nine bands.
    ''' </summary>
    Public Sub Modificar_articulo_bolsa_Alta(ByVal cod As String)
        With alta_articulo
            ejecutar_sql("UPDATE ARTICULOS SET pb_es_bolsa='1', pb_imp_vari=@p1, pbt1cr=@p2, pbt2cr=@p3, pbt3cr=@p4, pbt4cr=@p5, pbt5cr=@p6, pbt6cr=@p7, pbt7cr=@p8, pbt8cr=@p9, pbt9cr=@p10, " &
                         "pbt1min=@p11, pbt1max=@p12, pbt1Umin=@p13, pbt1Umax=@p14, pbt1T=@p15, pbt1imp_vari=@p16 WHERE ID=@p0",
                         cod, .pbt1imp_vari.Text, .pbt1cr.Text, .pbt2cr.Text, .pbt3cr.Text, .pbt4cr.Text, .pbt5cr.Text, .pbt6cr.Text, .pbt7cr.Text, .pbt8cr.Text, .pbt9cr.Text,
                         .pbt1min.Text, .pbt1max.Text, .pbt1Umin.Text, .pbt1Umax.Text, .pbt1T.Text, .pbt1imp_vari.Text)
        End With
    End Sub

    Public Function ex_codigo_barras(ByVal codigo As String) As Integer
        Return CInt(tabla_sql("SELECT COUNT(*) FROM ARTICULOS WHERE codigo_de_barras = @p0", codigo).Rows(0)(0))
    End Function

    Public Function ex_referencia(ByVal referencia As String) As Integer
        Return CInt(tabla_sql("SELECT COUNT(*) FROM ARTICULOS WHERE codigo = @p0", referencia).Rows(0)(0))
    End Function

    ''' <summary>The picture file reduced to fit 100×100 (the button picture kept with the full one).</summary>
    Public Function resizeImage_Calidad(ByVal ruta As String) As Image
        Using original As Image = Image.FromFile(ruta)
            Dim escala As Double = Math.Min(1.0, Math.Min(100 / original.Width, 100 / original.Height))
            Return New Bitmap(original, CInt(original.Width * escala), CInt(original.Height * escala))
        End Using
    End Function

    ' ---- Ingredients ----

    ''' <summary>
    ''' Stores the ingredient of altaINGREDIENTES; id_articulo is the article it is a size/colour
    ''' of ("0" for a plain ingredient).
    ''' </summary>
    Public Sub Guardar_ingrediente(ByVal cod As String, ByVal fichero As String, ByVal id_articulo As String)
        With altaINGREDIENTES
            ejecutar_sql("INSERT INTO INGREDIENTES (id, codigo, descripcion, ps1, ps2, ps3, ps4, ps5, ps6, ps7, ps8, ps9, pc1, pc2, pc3, pc4, pc5, pc6, pc7, pc8, pc9, " &
                         "STOCK, STOCK2, STOCK3, STOCK4, STOCK5, STOCK6, STOCK7, STOCK8, STOCK9, STOCK_minimo, avisar, iva, filename, imagen, id_articulo, talla, color, codigo_de_barras) VALUES (" &
                         String.Join(",", Enumerable.Range(0, 39).Select(Function(i) "@p" & i)) & ")",
                         cod, .Ncod.Text, .desc.Text, .ps1.Text, .ps2.Text, .ps3.Text, .ps4.Text, .ps5.Text, .ps6.Text, .ps7.Text, .ps8.Text, .ps9.Text,
                         .pc1.Text, .pc2.Text, .pc3.Text, .pc4.Text, .pc5.Text, .pc6.Text, .pc7.Text, .pc8.Text, .pc9.Text,
                         .stock.Text, .stock2.Text, .stock3.Text, .stock4.Text, .stock5.Text, .stock6.Text, .stock7.Text, .stock8.Text, .stock9.Text,
                         .stockm.Text, valor_check(.avisar), CStr(Math.Max(0, .iva.SelectedIndex)), fichero, bytes_fichero(fichero), id_articulo,
                         Convert.ToString(.ttalla.SelectedItem), Convert.ToString(.ccolor.SelectedItem), .cbp.Text)
        End With
    End Sub

    Public Sub showgridbus_list_ingre(ByVal que As String)
        INGREDIENTES.DataGrid4.DataSource = tabla_sql("SELECT id, descripcion, codigo, ps1, pc1, STOCK, talla, color FROM INGREDIENTES WHERE descripcion LIKE @p0 OR codigo LIKE @p0 ORDER BY id", "%" & que & "%")
    End Sub

    ''' <summary>The sizes an article has (one per row, column 0) in alta_articulo's size grid.</summary>
    Public Sub showgrid_talla_alta_art(ByVal id_articulo As String)
        alta_articulo.DataGridView1.DataSource = tabla_sql("SELECT DISTINCT talla FROM INGREDIENTES WHERE id_articulo = @p0 AND id_articulo <> '0' ORDER BY talla", id_articulo)
    End Sub

    ''' <summary>The colours of one size of an article: 0 ingredient id, 1 colour, 2 barcode.</summary>
    Public Sub showgrid_coloralta_art(ByVal id_articulo As String, ByVal talla As String)
        alta_articulo.DataGridView2.DataSource = tabla_sql("SELECT id, color, codigo_de_barras FROM INGREDIENTES WHERE id_articulo = @p0 AND talla = @p1 ORDER BY id", id_articulo, talla)
    End Sub

    Public Sub Modificar_talla_Color_ingrediente(ByVal id As String, ByVal talla As String, ByVal color As String, ByVal codigo_barras As String)
        ejecutar_sql("UPDATE INGREDIENTES SET talla=@p1, color=@p2, codigo_de_barras=@p3 WHERE id=@p0", Val(id), talla, color, codigo_barras)
    End Sub

    ' ---- Stock increments (añadir_estock_ref_desc) ----

    Private Sub showgrid_stock_art(ByVal condicion As String, ByVal valor As String)
        añadir_estock_ref_desc.DataGrid1.DataSource = tabla_sql("SELECT ID, codigo, descripcion, fabricante, proveedor FROM ARTICULOS WHERE " & condicion & " LIKE @p0 ORDER BY ID", "%" & valor & "%")
    End Sub

    Public Sub showgridbus_art_STOCK_Aña_desc(ByVal que As String)
        showgrid_stock_art("descripcion", que)
    End Sub

    Public Sub showgridbus_art_STOCK_Aña_ref(ByVal que As String)
        showgrid_stock_art("codigo", que)
    End Sub

    Public Sub showgridbus_art_STOCK_Aña_fabri(ByVal que As String)
        showgrid_stock_art("fabricante", que)
    End Sub

    ''' <summary>Ingredients whose description holds the text: 0 id, 1 description, 2 stock, 3 article id.</summary>
    Public Sub showgridbus_ing_STOCK_Aña_desc(ByVal que As Object)
        añadir_estock_ref_desc.DataGridView1.DataSource = tabla_sql("SELECT id, descripcion, STOCK, id_articulo FROM INGREDIENTES WHERE descripcion LIKE @p0 ORDER BY id", "%" & Convert.ToString(que) & "%")
    End Sub

    ' ---- Tags / serial numbers ----

    Public Function ex_tag_nun(ByVal tag As String) As Integer
        Return CInt(tabla_sql("SELECT COUNT(*) FROM TAGS_NUMEROS WHERE N_TAG_Serie = @p0", tag).Rows(0)(0))
    End Function

    ''' <summary>The ID of the tag row of that article and number ("0" when there is none).</summary>
    Public Function ex_tag_nunen_art(ByVal id_articulo As String, ByVal tag As String) As String
        Dim t = tabla_sql("SELECT ID FROM TAGS_NUMEROS WHERE id_articulo = @p0 AND N_TAG_Serie = @p1 ORDER BY ID DESC LIMIT 1", id_articulo, tag)
        Return If(t.Rows.Count = 0, "0", t.Rows(0)(0).ToString)
    End Function

    Public Sub nuevo_tag_numero(ByVal id_articulo As String, ByVal tag As String, ByVal vendido As String)
        ejecutar_sql("INSERT INTO TAGS_NUMEROS (id_articulo, N_TAG_Serie, Vendido) VALUES (@p0, @p1, @p2)", id_articulo, tag, vendido)
    End Sub

    ''' <summary>The tags of an article: filtro "0" only those not sold, any other value all of them.</summary>
    Private Function tabla_tags(ByVal id_articulo As String, ByVal filtro As String) As DataTable
        Return tabla_sql("SELECT ID, N_TAG_Serie, Vendido FROM TAGS_NUMEROS WHERE id_articulo = @p0 AND (@p1 <> '0' OR Vendido = '0') ORDER BY ID", id_articulo, filtro)
    End Function

    Public Sub showgridbus_alta_tag(ByVal filtro As String)
        alta_articulo.DataGrid1.DataSource = tabla_tags(alta_articulo.cod.Text, filtro)
    End Sub

    Public Sub showgridbus_list_tag(ByVal filtro As String)
        listart.DataGrid2.DataSource = tabla_tags(listart.cod.Text, filtro)
    End Sub

    ''' <summary>The tags of the article in dat_Art_temp whose number holds the text.</summary>
    Public Sub showgridbus_TPV_tag_que(ByVal que As String)
        TAG_numero_de_serie.DataGridView1.DataSource = tabla_sql("SELECT ID, N_TAG_Serie, Vendido FROM TAGS_NUMEROS WHERE id_articulo = @p0 AND N_TAG_Serie LIKE @p1 ORDER BY ID", dat_Art_temp.cod.Text, "%" & que & "%")
    End Sub

    ' ---- Lots and veterinary treatments ----

    ''' <summary>The articles of a lot: 0 line id, 1 article id, 2 description, 3 quantity.</summary>
    Private Function tabla_lote(ByVal id_lote As String) As DataTable
        Return tabla_sql("SELECT L.id, L.id_articulo, A.descripcion, L.cant_articulo_lote FROM LOTES L LEFT JOIN ARTICULOS A ON A.ID = L.id_articulo WHERE L.id_articulo_lote = @p0 ORDER BY L.id", id_lote)
    End Function

    Public Sub showgrid_lote_alta_art(ByVal id_lote As String)
        alta_articulo.DataGrid4.DataSource = tabla_lote(id_lote)
    End Sub

    Public Sub showgrid_lote_temp_art(ByVal id_lote As String)
        dat_Art_temp.DataGrid4.DataSource = tabla_lote(id_lote)
    End Sub

    Public Sub showgrid_veterinaria_alta_art(ByVal id_articulo As String)
        alta_articulo.DataGrid5.DataSource = tabla_sql("SELECT ID, carne_huevos, leche, especie, tratamiento FROM TRATAMIENTOS WHERE id_articulo=@p0 ORDER BY ID", id_articulo)
    End Sub

    ' ---- Suppliers ----

    Public Function ultprovee() As String
        Return siguiente_codigo("PROVEEDORES")
    End Function

    ''' <summary>Suppliers whose name or tax number holds the text: 0 id, 1 name.</summary>
    Public Sub showgridbus_list_provee(ByVal que As String)
        PROVEEDORES.DataGrid4.DataSource = tabla_sql("SELECT id, nombre, nif, telefono, email, poblacion FROM PROVEEDORES WHERE nombre LIKE @p0 OR nif LIKE @p0 ORDER BY id", "%" & que & "%")
    End Sub

    Public Sub llenar_PAISES()
        llenar_lista_simple("PAISES", {alta_PROVEEDORES.pais})
    End Sub

    Public Sub llenar_DIVISAS()
        llenar_lista_simple("DIVISAS", {alta_PROVEEDORES.divisa})
    End Sub

    Public Sub llenar_FORMAS_DE_PAGO_Alta_prov()
        llenar_lista_simple("FORMAS_DE_PAGO", {alta_PROVEEDORES.forma_de_pago})
    End Sub

    ' ---- Sale of a pawned article and tables ----

    ''' <summary>
    ''' Readies the sale window without showing it (local, till and open session), so that a cash
    ''' movement can be recorded from the article entry.
    ''' </summary>
    Public Sub iniciar_tpv_venta_sin_mostrar()
        TPV.Nlocal.Text = Nlocal.Text
        TPV.Ntpv.Text = ntpv.Text
        If Not Me.tiene_sesion_Abierta(ntpv.Text) Then Me.abrir_sesion(ntpv.Text)
        If Me.tiene_sesion_Abierta(ntpv.Text) Then TPV.Nsesion.Text = Me.n_d_sesion
    End Sub

    ''' <summary>The cash balance after the last cash movement of this till.</summary>
    Public Function dime_saldo_Caja() As Double
        Dim t = tabla_sql("SELECT saldo_caja FROM ANOTACIONES_DE_CAJA WHERE TPV = @p0 ORDER BY fecha DESC, hora DESC LIMIT 1", ntpv.Text)
        If t.Rows.Count = 0 Then Return 0
        Return Val(Replace(t.Rows(0)(0).ToString, ",", "."))
    End Function

    Public Sub guardarcomensales_temp(ByVal mesa As String, ByVal comensales As String)
        ejecutar_sql("UPDATE MESAS SET n_comensales_temp = @p1 WHERE id = @p0", mesa, comensales)
    End Sub

    ' ---- Menu ----

    ''' <summary>Menu items of the article windows that no other window opens (iniciar_todo calls it).</summary>
    Public Sub menu_articles()
        Dim menu_art As New ToolStripMenuItem("Artículos")
        menu_art.DropDownItems.Add("Artículos", Nothing, Sub()
                                                             llenar_familias_art({ARTICULOS.fam1})
                                                             ARTICULOS.fam1.SelectedIndex = 0
                                                             ARTICULOS.Show()
                                                         End Sub)
        menu_art.DropDownItems.Add("Ingredientes", Nothing, Sub()
                                                                showgridbus_list_ingre("")
                                                                INGREDIENTES.Show()
                                                            End Sub)
        menu_art.DropDownItems.Add("Proveedores", Nothing, Sub()
                                                               showgridbus_list_provee("")
                                                               PROVEEDORES.Show()
                                                           End Sub)
        menu_art.DropDownItems.Add("Añadir stock", Nothing, Sub()
                                                                añadir_estock_ref_desc.nlocal.Text = Nlocal.Text
                                                                añadir_estock_ref_desc.Show()
                                                            End Sub)
        MenuStrip1.Items.Add(menu_art)
    End Sub
End Class
