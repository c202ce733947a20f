Imports MySql.Data.MySqlClient

''' <summary>
''' Master data: the lists that the other windows pick from. These members fill
''' the grids and country lists of PROVINCIAS, PAISES, LOCALES, DIVISAS, FORMAS_DE_PAGO, IVAs,
''' TALLAS, colores, GRUPOs, Tipos_relaciones and tipcli, store what their dialogs enter, and give
''' the next free code of each table (ult…, without leading zeros; the windows pad it).
''' </summary>
Partial Public Class Form1

    Private Function cuatro_cifras(ByVal codigo As Object) As String
        Return Convert.ToString(codigo).PadLeft(4, "0"c)
    End Function

    ''' <summary>The "choose a country" entry of the country lists, in the language set.</summary>
    Private Function texto_seleccione_pais() As String
        Select Case My.Settings.idioma
            Case "2" : Return "Sélectionnez Pays"
            Case "3" : Return "Select Country"
            Case Else : Return "Seleccione Pais"
        End Select
    End Function

    ''' <summary>Name of the country with that code, Nothing when there is none.</summary>
    Private Function nombre_pais(ByVal codigo As String) As String
        Dim t = tabla_sql("SELECT descripcion FROM PAISES WHERE id=@p0", codigo)
        If t.Rows.Count = 0 Then Return Nothing
        Return Convert.ToString(t.Rows(0)(0))
    End Function

    ''' <summary>Code (four digits) of the country with that name, Nothing when there is none.</summary>
    Private Function codigo_pais(ByVal nombre As String) As String
        Dim t = tabla_sql("SELECT id FROM PAISES WHERE descripcion=@p0 ORDER BY id", nombre)
        If t.Rows.Count = 0 Then Return Nothing
        Return cuatro_cifras(t.Rows(0)(0))
    End Function

    ''' <summary>
    ''' Fills a country list: "choose a country" first, then the names. With seleccionar the first
    ''' entry is left chosen, as the dialogs expect before they put a row's code in cod_pais (a
    ''' code shorter than four digits shows that entry without choosing it again).
    ''' </summary>
    Private Sub llenar_paises_combo(ByVal combo As ComboBox, ByVal seleccionar As Boolean)
        combo.Items.Clear()
        combo.Items.Add(texto_seleccione_pais())
        For Each fila As DataRow In tabla_sql("SELECT descripcion FROM PAISES ORDER BY id").Rows
            combo.Items.Add(Convert.ToString(fila(0)))
        Next
        If seleccionar Then combo.SelectedIndex = 0
    End Sub

    ''' <summary>Shows a country name in a country list, filling the list first when it lacks it.</summary>
    Private Sub poner_pais(ByVal combo As ComboBox, ByVal nombre As String)
        If combo.FindStringExact(nombre) < 0 Then llenar_paises_combo(combo, False)
        combo.Text = nombre
    End Sub

    ' ---- Provinces ----

    ''' <summary>PROVINCIAS: shows the country of that code (without leading zeros) and lists its provinces.</summary>
    Public Sub busqu_pais_provi(ByVal codigo As String)
        Dim nombre = nombre_pais(codigo)
        If nombre IsNot Nothing Then poner_pais(PROVINCIAS.pais, nombre)
        PROVINCIAS.DataGrid4.DataSource = tabla_sql("SELECT id, descripcion FROM PROVINCIAS WHERE cod_pais=@p0 ORDER BY id", codigo)
    End Sub

    ''' <summary>PROVINCIAS: a country chosen by name puts its code in cod_pais, which lists its provinces.</summary>
    Public Sub busqu_pais_provi_nombre(ByVal nombre As String)
        Dim codigo = codigo_pais(nombre)
        If codigo IsNot Nothing Then PROVINCIAS.cod_pais.Text = codigo
    End Sub

    Public Function ultprov() As String
        Return siguiente_codigo("PROVINCIAS")
    End Function

    Public Sub llenar_PAISES_alta_prov()
        llenar_paises_combo(ALTA_PROVINCIA.pais, True)
    End Sub

    Public Sub llenar_PAISES_mod_prov()
        llenar_paises_combo(modificar_provincia.pais, True)
    End Sub

    ''' <summary>ALTA_PROVINCIA: shows the name of the typed country code; an unknown code puts back "choose a country".</summary>
    Public Sub busqu_pais_alta_provee(ByVal codigo As String)
        poner_pais(ALTA_PROVINCIA.pais, If(nombre_pais(codigo), texto_seleccione_pais()))
    End Sub

    Public Sub busqu_pais_alta_provee_nombre(ByVal nombre As String)
        Dim codigo = codigo_pais(nombre)
        If codigo IsNot Nothing Then ALTA_PROVINCIA.cod_pais.Text = codigo
    End Sub

    Public Sub busqu_pais_mod_provee(ByVal codigo As String)
        poner_pais(modificar_provincia.pais, If(nombre_pais(codigo), texto_seleccione_pais()))
    End Sub

    Public Sub busqu_pais_MOD_provee_nombre(ByVal nombre As String)
        Dim codigo = codigo_pais(nombre)
        If codigo IsNot Nothing Then modificar_provincia.cod_pais.Text = codigo
    End Sub

    ' ---- Countries ----

    Public Sub llenar_PAISES_PAISES()
        PAISES.DataGrid4.DataSource = tabla_sql("SELECT id, descripcion FROM PAISES ORDER BY id")
    End Sub

    Public Function ultpais() As String
        Return siguiente_codigo("PAISES")
    End Function

    ' ---- Shops (LOCALES) ----

    ''' <summary>Fills the LOCALES list (its dialogs and the document windows call it before showing LOCALES).</summary>
    Public Sub showgrid2()
        LOCALES.DataGrid4.DataSource = tabla_sql("SELECT id, descripcion, REFERENCIA FROM LOCALES ORDER BY id")
    End Sub

    Public Function ultloc() As String
        Return siguiente_codigo("LOCALES")
    End Function

    ''' <summary>Stores the shop entered in alta_LOCALES under the code it shows.</summary>
    Public Sub nuevodepartamento()
        With alta_LOCALES
            ejecutar_sql("INSERT INTO LOCALES (id, descripcion, PASSWORD, REFERENCIA) VALUES (@p0, @p1, @p2, @p3)", CInt(Val(.cod.Text)), .descdepartamento.Text, .pw.Text, .ref.Text)
        End With
    End Sub

    ''' <summary>Stores the changes of modificar_local in the shop with that code.</summary>
    Public Sub guardardepartamento(ByVal codigo As String)
        With modificar_local
            ejecutar_sql("UPDATE LOCALES SET descripcion=@p0, PASSWORD=@p1, REFERENCIA=@p2 WHERE id=@p3", .local.Text, .pw.Text, .ref.Text, codigo)
        End With
    End Sub

    ' ---- Currencies ----

    ''' <summary>
    ''' Fills the DIVISAS list. The document windows call it too before they show DIVISAS as a
    ''' picker; this fills only the DIVISAS window.
    ''' </summary>
    Public Sub llenar_DIVISAS_divisa_Cuadro()
        DIVISAS.DataGrid4.DataSource = tabla_sql("SELECT id, descripcion, simbolo FROM DIVISAS ORDER BY id")
    End Sub

    Public Function ultdiv() As String
        Return siguiente_codigo("DIVISAS")
    End Function

    ' ---- Payment methods ----

    ''' <summary>Fills the FORMAS_DE_PAGO list; its selection reads the columns in this order.</summary>
    Public Sub llenar_formas_depago_FORMAS_DE_PAGO()
        FORMAS_DE_PAGO.DataGrid4.DataSource = tabla_sql("SELECT id, descripcion, tipo_de_aplazamiento, recibos_por_defecto, dias_aplazados, plazos, importe_Aplazado, pagado_al_vencimiento, pago_metalico FROM FORMAS_DE_PAGO ORDER BY id")
    End Sub

    Public Function ultf_p() As String
        Return siguiente_codigo("FORMAS_DE_PAGO")
    End Function

    ' ---- VAT types ----

    Public Sub llenar_ivas_ivas()
        IVAs.DataGrid4.DataSource = tabla_sql("SELECT ID, tipo FROM TIPOS_DE_IVA ORDER BY ID")
    End Sub

    Public Function ultiva() As String
        Return siguiente_codigo("TIPOS_DE_IVA")
    End Function

    ' ---- Sizes ----

    Public Sub showgrid_TALLAS()
        TALLAS.DataGrid4.DataSource = tabla_sql("SELECT id, descripcion FROM TALLAS ORDER BY id")
    End Sub

    Public Function ulttal() As String
        Return siguiente_codigo("TALLAS")
    End Function

    Public Sub nuevatalla()
        ejecutar_sql("INSERT INTO TALLAS (id, descripcion) VALUES (@p0, @p1)", CInt(Val(nueva_talla.cod.Text)), nueva_talla.descdepartamento.Text)
    End Sub

    Public Sub guardartalla(ByVal codigo As String)
        ejecutar_sql("UPDATE TALLAS SET descripcion=@p0 WHERE id=@p1", modificar_talla.descdepartamento.Text, codigo)
    End Sub

    ' ---- Colours ----

    Public Sub showgrid_COLORES()
        colores.DataGrid4.DataSource = tabla_sql("SELECT id, descripcion FROM COLORES ORDER BY id")
    End Sub

    Public Function ultcol() As String
        Return siguiente_codigo("COLORES")
    End Function

    Public Sub nuevocolor()
        ejecutar_sql("INSERT INTO COLORES (id, descripcion) VALUES (@p0, @p1)", CInt(Val(nuevo_color.cod.Text)), nuevo_color.descdepartamento.Text)
    End Sub

    Public Sub guardarcolor(ByVal codigo As String)
        ejecutar_sql("UPDATE COLORES SET descripcion=@p0 WHERE id=@p1", modificar_Color.descdepartamento.Text, codigo)
    End Sub

    ' ---- Groups ----

    ''' <summary>Lists the groups in GRUPOs and puts the next code in its "new" box.</summary>
    Private Sub showgrid_GRUPOS()
        GRUPOs.DataGrid2.DataSource = tabla_sql("SELECT id, descripcion FROM GRUPO ORDER BY id")
        GRUPOs.coddepartamento.Text = siguiente_codigo("GRUPO")
    End Sub

    Public Sub nuevoGRUPO()
        ejecutar_sql("INSERT INTO GRUPO (id, descripcion) VALUES (@p0, @p1)", CInt(Val(GRUPOs.coddepartamento.Text)), GRUPOs.descdepartamento.Text)
        showgrid_GRUPOS()
    End Sub

    Public Sub guardarmod_GRUPO()
        ejecutar_sql("UPDATE GRUPO SET descripcion=@p0 WHERE id=@p1", GRUPOs.descdepartamenton.Text, GRUPOs.coddepartamenton.Text)
        showgrid_GRUPOS()
    End Sub

    ' ---- Relation types ----

    Public Sub showgrid_relaciones()
        Tipos_relaciones.DataGrid4.DataSource = tabla_sql("SELECT id, descripcion FROM RELACIONES ORDER BY id")
    End Sub

    Public Sub nuevA_RELACION()
        ejecutar_sql("INSERT INTO RELACIONES (descripcion) VALUES (@p0)", ALTA_RELACION.descdepartamento.Text)
    End Sub

    Public Sub guardar_cambios_relacion(ByVal codigo As String)
        ejecutar_sql("UPDATE RELACIONES SET descripcion=@p0 WHERE id=@p1", modificar_relacion.local.Text, codigo)
    End Sub

    ' ---- Customer types ----

    Public Sub llenartipocli()
        tipcli.DataGrid3.DataSource = tabla_sql("SELECT ID, codigo, descripcion, descuento FROM TIPO_CLIENTE ORDER BY ID")
    End Sub

    Public Function ulttipcli() As String
        Return siguiente_codigo("TIPO_CLIENTE")
    End Function

    ''' <summary>Stores the new customer type entered in tipcli under that code.</summary>
    Public Sub Guardar_TIPO_CLIENTE(ByVal id As Integer)
        ejecutar_sql("INSERT INTO TIPO_CLIENTE (ID, codigo, descripcion, descuento) VALUES (@p0, @p1, @p2, @p3)", id, tipcli.Ncod.Text, tipcli.desc.Text, tipcli.dto.Text)
    End Sub

    ''' <summary>Stores the changes of the customer type chosen in tipcli's list.</summary>
    Public Sub modificartipocli()
        ejecutar_sql("UPDATE TIPO_CLIENTE SET codigo=@p0, descripcion=@p1, descuento=@p2 WHERE ID=@p3", tipcli.modcod.Text, tipcli.moddesc.Text, tipcli.moddescu.Text, tipcli.elcod.Text)
    End Sub

    ''' <summary>
    ''' Called after the customer types change (tipcli, CLIENTES). It reloads nothing: the customer
    ''' windows fill their type lists when they are made (listclie.llenar_tipos_cliente); tipcli's
    ''' own list is llenartipocli.
    ''' </summary>
    Public Sub llenarTIPO_CLIENTE()
    End Sub

    ' ---- Menu ----

    ''' <summary>Adds "Datos maestros" to the main menu, one item for each list window.</summary>
    Public Sub menu_master_data()
        Dim menu As New ToolStripMenuItem("Datos maestros") With {.Name = "DatosMaestrosToolStripMenuItem"}
        Dim agregar = Sub(texto As String, abrir As Action)
                          Dim item As New ToolStripMenuItem(texto) With {.Name = "Maestro_" & texto.Replace(" ", "_")}
                          AddHandler item.Click, Sub() abrir()
                          menu.DropDownItems.Add(item)
                      End Sub
        agregar("Provincias", Sub() PROVINCIAS.Show())
        agregar("Paises", Sub()
                              llenar_PAISES_PAISES()
                              PAISES.Show()
                          End Sub)
        agregar("Locales", Sub()
                               showgrid2()
                               LOCALES.Show()
                           End Sub)
        agregar("Divisas", Sub()
                               llenar_DIVISAS_divisa_Cuadro()
                               DIVISAS.Show()
                           End Sub)
        agregar("Formas de pago", Sub()
                                      llenar_formas_depago_FORMAS_DE_PAGO()
                                      FORMAS_DE_PAGO.Show()
                                  End Sub)
        agregar("Tipos de IVA", Sub()
                                    llenar_ivas_ivas()
                                    IVAs.Show()
                                End Sub)
        agregar("Tallas", Sub()
                              showgrid_TALLAS()
                              TALLAS.Show()
                          End Sub)
        agregar("Colores", Sub()
                               showgrid_COLORES()
                               colores.Show()
                           End Sub)
        agregar("Grupos", Sub()
                              showgrid_GRUPOS()
                              GRUPOs.Show()
                          End Sub)
        agregar("Tipos de relaciones", Sub()
                                           showgrid_relaciones()
                                           Tipos_relaciones.Show()
                                       End Sub)
        agregar("Tipos de cliente", Sub()
                                        tipcli.cod.Text = ulttipcli()
                                        llenartipocli()
                                        tipcli.Show()
                                    End Sub)
        MenuStrip1.Items.Add(menu)
    End Sub
End Class
