Imports MySql.Data.MySqlClient

''' <summary>
''' Form1 members of the labels, offers and promotions windows: the grids they show, the label print
''' queue, offers, amount promotions and card designs (table D_TAR), and the menu that opens them.
''' </summary>
Partial Public Class Form1

    ''' <summary>Families in a combo: shows descripcion, value = family id (ARTICULOS.familia holds the id).</summary>
    Private Sub llenar_combo_familias(combo As ComboBox)
        combo.DataSource = Nothing
        combo.DisplayMember = "descripcion"
        combo.ValueMember = "id"
        combo.DataSource = tabla_sql("SELECT id, descripcion FROM FAMILIAS ORDER BY descripcion")
        combo.SelectedIndex = -1
    End Sub

    ''' <summary>A tick column "seleccion" in front of the grid's rows, as the print buttons read it.</summary>
    Private Sub con_seleccion(grid As DataGridView, tabla As DataTable)
        tabla.Columns.Add("seleccion", GetType(Boolean)).SetOrdinal(0)
        For Each fila As DataRow In tabla.Rows
            fila("seleccion") = False
        Next
        grid.DataSource = tabla
        grid.ReadOnly = False
        For Each col As DataGridViewColumn In grid.Columns
            col.ReadOnly = col.Name <> "seleccion"
        Next
    End Sub

    '--------------------------------------------------------------- labels (etiquetas)

    ''' <summary>Offers valid in the period fechalistados1..fechalistados2 of the labels window (all when empty).</summary>
    Public Sub showgrid_OFERTAS_eti()
        Dim e = etiquetas
        con_seleccion(e.DataGrid4, tabla_sql("SELECT id, id_Art AS id_art, art, precio_oferta_c AS Precio_oferta_C, fecha_desde, fecha_hasta FROM OFERTAS " &
            "WHERE fecha_hasta >= @p0 AND fecha_desde <= @p1 ORDER BY id",
            If(e.fechalistados1.Text = "", "1900-01-01", e.fechalistados1.Text), If(e.fechalistados2.Text = "", "9999-12-31", e.fechalistados2.Text)))
    End Sub

    Private Const COLUMNAS_ART_ETI As String = "SELECT ID AS id, codigo, descripcion, codigo_de_barras, pc1 FROM ARTICULOS "

    ''' <summary>Articles of the family chosen in ComboBox2 of the labels window.</summary>
    Public Sub showgrid_art_fam_eti()
        Dim fam = etiquetas.ComboBox2.SelectedValue
        If fam Is Nothing OrElse TypeOf fam Is DataRowView Then Exit Sub
        con_seleccion(etiquetas.DataGrid5, tabla_sql(COLUMNAS_ART_ETI & "WHERE familia = @p0 ORDER BY descripcion", fam.ToString()))
    End Sub

    ''' <summary>Articles whose description, code or barcode contains the text typed in the labels window.</summary>
    Public Sub showgridbus_list_Art_eti(texto As String)
        con_seleccion(etiquetas.DataGrid5, tabla_sql(COLUMNAS_ART_ETI & "WHERE descripcion LIKE @p0 OR codigo LIKE @p0 OR codigo_de_barras LIKE @p0 ORDER BY descripcion", "%" & texto & "%"))
    End Sub

    ''' <summary>Queues one label of the article id.</summary>
    Public Sub añadir_a_lista_impresion(id As String)
        ejecutar_sql("INSERT INTO COLA_IMPRESION (id_articulo) VALUES (@p0)", id)
        showgrid_cola_impre()
    End Sub

    ''' <summary>The label queue in DataGrid1 of the labels window; n_Eti shows how many labels it holds.</summary>
    Public Sub showgrid_cola_impre()
        Dim tabla = tabla_sql("SELECT c.id, c.id_articulo, a.descripcion, a.codigo_de_barras, a.pc1 FROM COLA_IMPRESION c LEFT JOIN ARTICULOS a ON a.ID = c.id_articulo ORDER BY c.id")
        etiquetas.DataGrid1.DataSource = tabla
        etiquetas.n_Eti.Text = tabla.Rows.Count.ToString()
    End Sub

    Public Sub vaciar_COLA_IMPRESION()
        ejecutar_sql("DELETE FROM COLA_IMPRESION")
    End Sub

    '--------------------------------------------------------------- offers

    ''' <summary>Articles of the family chosen in alta_Oferta.familia into alta_Oferta.articulo.</summary>
    Public Sub llenar_art_fam_oferta()
        Dim fam = alta_Oferta.familia.SelectedValue
        If fam Is Nothing OrElse TypeOf fam Is DataRowView Then Exit Sub
        With alta_Oferta.articulo
            .DataSource = Nothing
            .DisplayMember = "descripcion"
            .ValueMember = "ID"
            .DataSource = tabla_sql("SELECT ID, descripcion FROM ARTICULOS WHERE familia = @p0 ORDER BY descripcion", fam.ToString())
            .SelectedIndex = -1
        End With
    End Sub

    ''' <summary>Name, tariff 1 prices and VAT of the article chosen in alta_Oferta.articulo.</summary>
    Public Sub llenar_dar_art_oferta()
        Dim id = alta_Oferta.articulo.SelectedValue
        If id Is Nothing OrElse TypeOf id Is DataRowView Then Exit Sub
        Dim tabla = tabla_sql("SELECT descripcion, ps1, pc1, iva FROM ARTICULOS WHERE ID = @p0", id)
        If tabla.Rows.Count = 0 Then Exit Sub
        Dim fila = tabla.Rows(0)
        With alta_Oferta
            .nom_art.Text = fila("descripcion").ToString()
            .ps1.Text = fila("ps1").ToString()
            .pc1.Text = fila("pc1").ToString()
            Try
                ' ARTICULOS.iva is a position in the VAT list, as the offers grid reads it.
                .iva.SelectedIndex = CInt(Val(fila("iva").ToString()))
            Catch ex As ArgumentOutOfRangeException
            End Try
        End With
    End Sub

    ''' <summary>Stores the offer entered in alta_Oferta.</summary>
    Public Sub altaoferta()
        With alta_Oferta
            Dim id = .articulo.SelectedValue
            If id Is Nothing OrElse TypeOf id Is DataRowView OrElse .fechalistados1.Text = "" OrElse .fechalistados2.Text = "" Then
                MsgBox("Seleccione articulo y fechas de la oferta")
                Exit Sub
            End If
            ejecutar_sql("INSERT INTO OFERTAS (art, id_Art, fecha_desde, fecha_hasta, precio_oferta, precio_oferta_c) VALUES (@p0, @p1, @p2, @p3, @p4, @p5)",
                        .nom_art.Text, id.ToString(), .fechalistados1.Text, .fechalistados2.Text, .pso1.Text, .pco1.Text)
        End With
    End Sub

    ''' <summary>Offers in alta_Oferta.DataGrid4 (ID first): those valid in its date period, all when it is empty.</summary>
    Public Sub showgrid_OFERTAS()
        With alta_Oferta
            .DataGrid4.DataSource = tabla_sql("SELECT id AS ID, id_Art, art, fecha_desde, fecha_hasta, precio_oferta, precio_oferta_c FROM OFERTAS " &
                "WHERE fecha_hasta >= @p0 AND fecha_desde <= @p1 ORDER BY id",
                If(.fechalistados1.Text = "", "1900-01-01", .fechalistados1.Text), If(.fechalistados2.Text = "", "9999-12-31", .fechalistados2.Text))
        End With
    End Sub

    ''' <summary>Saves the dates and prices edited in mod_oferta over the offer id_o.</summary>
    Public Sub Modificar_OFerta()
        With mod_oferta
            ejecutar_sql("UPDATE OFERTAS SET fecha_desde = @p0, fecha_hasta = @p1, precio_oferta = @p2, precio_oferta_c = @p3 WHERE id = @p4",
                        .fechalistados1.Text, .fechalistados2.Text, .pso1.Text, .pco1.Text, .id_o.Text)
        End With
    End Sub

    '--------------------------------------------------------------- amount promotions

    Public Sub showgridPROMO_AUT_IMPORTE()
        promociones_Automaticas.DataGrid1.DataSource = tabla_sql("SELECT ID, DESCRIPCION, IMPORTE_DESDE, IMPORTE_HASTA, IMPORTE_VALE, DIAS_VALIDO FROM PROMO_IMPORTE ORDER BY ID")
    End Sub

    Public Sub ALTA_PROMO()
        With promociones_Automaticas
            ejecutar_sql("INSERT INTO PROMO_IMPORTE (DESCRIPCION, DIAS_VALIDO, IMPORTE_DESDE, IMPORTE_HASTA, IMPORTE_VALE) VALUES (@p0, @p1, @p2, @p3, @p4)",
                        .DESC_VALE.Text, .DIAS_VALE.Text, .IMP_DSD.Text, .IMP_HST.Text, .IMP_VALE.Text)
        End With
    End Sub

    Public Sub ACTUALIZAR_PROMOCION()
        With promociones_Automaticas
            ejecutar_sql("UPDATE PROMO_IMPORTE SET DESCRIPCION = @p0, DIAS_VALIDO = @p1, IMPORTE_DESDE = @p2, IMPORTE_HASTA = @p3, IMPORTE_VALE = @p4 WHERE ID = @p5",
                        .DESC_VALE_M.Text, .DIAS_VALE_M.Text, .IMP_DSD_M.Text, .IMP_HST_M.Text, .IMP_VALE_M.Text, .ID_M.Text)
        End With
    End Sub

    '--------------------------------------------------------------- card designs (D_TAR)

    ''' <summary>D_TAR column and the setting that holds it, as dise_tarj loads a design.</summary>
    Private Shared ReadOnly CamposDiseño(,) As String = {
        {"VISI_empre", "visi_empre"}, {"T_FUEN_empre", "t_fuen_empre"}, {"TAMA_FUEN_empre", "tama_fuen_empre"}, {"empre_X", "empre_x"}, {"empre_Y", "empre_y"},
        {"VISI_cif_empre", "visi_cif_empre"}, {"T_FUEN_cif_empre", "t_fuen_cif_empre"}, {"TAMA_FUEN_cif_empre", "tama_fuen_cif_empre"}, {"cif_empre_X", "cif_empre_x"}, {"cif_empre_Y", "cif_empre_y"},
        {"VISI_tele_empre", "visi_telefono_empre"}, {"T_FUEN_tele_empre", "t_fuen_telefono_empre"}, {"TAMA_FUEN_tele_empre", "tama_fuen_telefono_empre"}, {"tele_Empre_X", "telefono_empre_x"}, {"tele_Empre_Y", "telefono_empre_y"},
        {"VISI_direcc_Empre", "visi_direcc_empre"}, {"T_FUEN_direcc_empre", "t_fuen_direcc_empre"}, {"TAMA_FUEN_direcc_empre", "tama_fuen_direcc_empre"}, {"direcc_empre_X", "direcc_empre_x"}, {"direcc_empre_Y", "direcc_empre_y"},
        {"VISI_nom_cli", "visi_nom_cli"}, {"T_FUEN_nom_cli", "t_fuen_nom_cli"}, {"TAMA_FUEN_nom_cli", "tama_fuen_nom_cli"}, {"nom_cli_X", "nombre_cli_x"}, {"nom_cli_Y", "Nombre_cli_y"},
        {"VISI_cif_cli", "visi_cif_clie"}, {"T_FUEN_cif_cli", "t_fuen_cif_clie"}, {"TAMA_FUEN_cif_cli", "tama_fuen_cif_clie"}, {"cif_cli_X", "cif_clie_x"}, {"cif_cli_Y", "cif_clie_y"},
        {"VISI_TELE_cli", "visi_telefono_cli"}, {"T_FUEN_TELE_cli", "t_fuen_telefono_cli"}, {"TAMA_FUEN_TELE_cli", "tama_fuen_telefono_cli"}, {"TELE_cli_X", "telefono_cli_x"}, {"TELE_cli_Y", "telefono_cli_y"},
        {"VISI_direcc_CLI", "visi_direcc_cli"}, {"T_FUEN_direcc_CLI", "t_fuen_direcc_cli"}, {"TAMA_FUEN_direcc_CLI", "tama_fuen_direcc_cli"}, {"direcc_CLI_X", "direcc_cli_x"}, {"direcc_CLI_Y", "direcc_cli_y"},
        {"VISI_fecha", "visi_fecha_hora"}, {"T_FUEN_fecha", "t_fuen_fecha_hora"}, {"TAMA_FUEN_fecha", "tama_fuen_fecha_hora"}, {"fecha_X", "fecha_hora_x"}, {"fecha_Y", "fecha_hora_y"},
        {"VISI_n_fact", "visi_n_fact"}, {"T_FUEN_n_fact", "t_fuen_n_fact"}, {"TAMA_FUEN_n_fact", "tama_fuen_n_fact"}, {"n_fact_X", "n_fact_x"}, {"n_fact_Y", "n_fact_y"},
        {"VISI_loc", "visi_loc"}, {"T_FUEN_loc", "t_fuen_loc"}, {"TAMA_FUEN_loc", "tama_fuen_loc"}, {"loc_X", "loc_x"}, {"loc_Y", "loc_y"},
        {"VISI_mesa", "visi_mesa"}, {"T_FUEN_mesa", "t_fuen_mesa"}, {"TAMA_FUEN_mesa", "tama_fuen_mesa"}, {"mesa_X", "mesa_x"}, {"mesa_Y", "mesa_y"},
        {"VISI_n_comen", "visi_n_comen"}, {"T_FUEN_n_comen", "t_fuen_n_comen"}, {"TAMA_FUEN_n_comen", "tama_fuen_n_comen"}, {"n_comen_X", "n_comen_x"}, {"n_comen_Y", "n_comen_y"}}

    ''' <summary>Design values in column order, taken from the settings.</summary>
    Private Function ValoresDiseño() As List(Of Object)
        Dim valores As New List(Of Object)
        For i As Integer = 0 To CamposDiseño.GetLength(0) - 1
            Dim v = My.Settings(CamposDiseño(i, 1))
            valores.Add(If(TypeOf v Is Boolean, If(CBool(v), "True", "False"), Convert.ToString(v)))
        Next
        Return valores
    End Function

    ''' <summary>
    ''' Design names in dise_tarj.disenos: "Ninguno" first, then the designs in ID order, so that a
    ''' design's place in the list is its ID (the load reads the ID from the place).
    ''' </summary>
    Public Sub llenardiseños()
        dise_tarj.disenos.Items.Clear()
        dise_tarj.disenos.Items.Add("Ninguno")
        For Each fila As DataRow In tabla_sql("SELECT NOMBRE FROM D_TAR ORDER BY ID").Rows
            dise_tarj.disenos.Items.Add(fila("NOMBRE").ToString())
        Next
    End Sub

    ''' <summary>Stores the current design under the new name typed in dise_tarj.N_N_DISE.</summary>
    Public Sub nuevODISENO()
        Dim columnas As New List(Of String) From {"NOMBRE"}
        Dim valores As New List(Of Object) From {dise_tarj.N_N_DISE.Text}
        For i As Integer = 0 To CamposDiseño.GetLength(0) - 1
            columnas.Add(CamposDiseño(i, 0))
        Next
        valores.AddRange(ValoresDiseño())
        ejecutar_sql("INSERT INTO D_TAR (" & String.Join(", ", columnas) & ") VALUES (" &
                    String.Join(", ", Enumerable.Range(0, valores.Count).Select(Function(i) "@p" & i)) & ")", valores.ToArray())
    End Sub

    ''' <summary>Saves the current design over design id.</summary>
    Public Sub guardardiseno(id As String)
        Dim valores = ValoresDiseño()
        Dim sets As New List(Of String)
        For i As Integer = 0 To CamposDiseño.GetLength(0) - 1
            sets.Add(CamposDiseño(i, 0) & " = @p" & i)
        Next
        valores.Add(id)
        ejecutar_sql("UPDATE D_TAR SET " & String.Join(", ", sets) & " WHERE ID = @p" & (valores.Count - 1), valores.ToArray())
    End Sub

    '--------------------------------------------------------------- imports from Excel

    ''' <summary>The open window of that name, or Nothing.</summary>
    Private Function Ventana_abierta(nombre As String) As Object
        Return Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Name = nombre)
    End Function

    ''' <summary>
    ''' Refills the article list (DataGrid4) of the ARTICULOS window when it is open: 0 ID, 1 and 5
    ''' description, 3 sale price without VAT, 6 purchase price, 7 supplier reference, 8 VAT, as
    ''' that window and the order/delivery line windows read its cells.
    ''' </summary>
    Public Sub llenarARTICULOS_nuevo()
        Dim ventana As ARTICULOS = Ventana_abierta("ARTICULOS")
        If ventana Is Nothing Then Exit Sub
        ventana.DataGrid4.DataSource = tabla_sql("SELECT ID, descripcion, codigo, ps1, pc1, descripcion AS descripcion_2, ps_Compra, ref_compra, iva, familia, codigo_de_barras FROM ARTICULOS ORDER BY ID")
    End Sub

    ''' <summary>
    ''' Refills the customer list (DataGrid4) of the CLIENTES window when it is open: 0 ID, 2-4 name
    ''' and surnames, 11 DNI, as that window reads its cells.
    ''' </summary>
    Public Sub llenarCLIENTES_nuevo()
        Dim ventana As CLIENTES = Ventana_abierta("CLIENTES")
        If ventana Is Nothing Then Exit Sub
        ventana.DataGrid4.DataSource = tabla_sql("SELECT id, n_tarjeta, nombre, apellidos, APELLIDOS_2, telefono, EMAIL, direccion, fechaalta, saldo, puntos, dni, activo FROM CLIENTES ORDER BY id")
    End Sub

    ''' <summary>Customer types into the customer import's Tcli: a type's place in the list is what the import stores.</summary>
    Public Sub llenarTIPO_CLIENTE_importacion()
        Importar_desde_Excel.Tcli.Items.Clear()
        For Each fila As DataRow In tabla_sql("SELECT descripcion FROM TIPO_CLIENTE ORDER BY ID").Rows
            Importar_desde_Excel.Tcli.Items.Add(fila("descripcion").ToString())
        Next
    End Sub

    '--------------------------------------------------------------- menu

    Public Sub menu_labels_offers_imports()
        Dim menu As New ToolStripMenuItem("Etiquetas y ofertas")
        menu.Name = "EtiquetasYOfertasToolStripMenuItem"
        menu.DropDownItems.Add("Impresion de etiquetas", Nothing, Sub()
                                                                       llenar_combo_familias(etiquetas.ComboBox2)
                                                                       showgrid_cola_impre()
                                                                       etiquetas.Show()
                                                                   End Sub)
        menu.DropDownItems.Add("Articulos en oferta", Nothing, Sub()
                                                                   llenar_combo_familias(alta_Oferta.familia)
                                                                   showgrid_OFERTAS()
                                                                   alta_Oferta.Show()
                                                               End Sub)
        menu.DropDownItems.Add("Promociones automaticas", Nothing, Sub()
                                                                       showgridPROMO_AUT_IMPORTE()
                                                                       promociones_Automaticas.Show()
                                                                   End Sub)
        menu.DropDownItems.Add("Diseño de tarjetas", Nothing, Sub()
                                                                  llenardiseños()
                                                                  dise_tarj.Show()
                                                              End Sub)
        menu.DropDownItems.Add("Importar articulos desde Excel", Nothing, Sub() importar_art_desde_excel.Show())
        menu.DropDownItems.Add("Importar clientes desde Excel", Nothing, Sub()
                                                                              llenarTIPO_CLIENTE_importacion()
                                                                              Importar_desde_Excel.Show()
                                                                          End Sub)
        menu.DropDownItems.Add("Importar familias desde Excel", Nothing, Sub() Importar_Familias_desde_Excel.Show())
        MenuStrip1.Items.Add(menu)
    End Sub

End Class
