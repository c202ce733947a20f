Imports MySql.Data.MySqlClient

''' <summary>
''' Customers: the lists and look-ups of the customer windows (CLIENTES,
''' listclie, altacliente), their documents and authorised persons, attendance, points redemption,
''' the sales-by-article listing and the offers of the loyalty service.
''' </summary>
Partial Public Class Form1

    Private dbCon7_ As MySqlConnection
    Private dbCon7_constr As String
    ''' <summary>Connection CLIENTES opens to read one customer (made anew when the settings change).</summary>
    Public ReadOnly Property dbCon7 As MySqlConnection
        Get
            If dbCon7_ Is Nothing OrElse dbCon7_constr <> constr Then
                dbCon7_ = New MySqlConnection(constr)
                dbCon7_constr = constr
            End If
            Return dbCon7_
        End Get
    End Property

    ''' <summary>Island (1 Formentera, 2 Ibiza, 3 Mallorca, 4 Menorca) and name of the last NOMBRE_MUNICIPIO_ISLA.</summary>
    Public ID_ISLA_LIST As Integer
    Public MUNICIPIO_LIST As String
    ''' <summary>Offers of the last list the loyalty service gave (id and title of each).</summary>
    Public array_id_OFERTAS As String() = {}
    Public array_nombre_OFERTAS As String() = {}

    ''' <summary>Password of listclie's invitation panel (CONFIGURACION pass_bot_invi); none set opens it to nobody.</summary>
    Public ReadOnly Property pass_bot_invi As String
        Get
            Dim t = tabla_sql("SELECT VALOR FROM CONFIGURACION WHERE id='pass_bot_invi'")
            If t.Rows.Count = 0 OrElse Convert.ToString(t.Rows(0)(0)) = "" Then Return Guid.NewGuid.ToString
            Return Convert.ToString(t.Rows(0)(0))
        End Get
    End Property

    ''' <summary>Card image listclie prints its customer card on (blank).</summary>
    Public ReadOnly Property PictureBox4 As PictureBox
        Get
            Static caja As New PictureBox With {.Image = New Bitmap(332, 212)}
            Return caja
        End Get
    End Property


    ' ---- Customer codes and checks ----

    Public Function ultcli() As String
        Return siguiente_codigo("CLIENTES")
    End Function

    ''' <summary>Number of customers with that document number.</summary>
    Public Function ex_dni_cli(ByVal dni As String) As Integer
        Return CInt(valor_sql("SELECT COUNT(*) FROM CLIENTES WHERE dni=@p0", dni))
    End Function

    ''' <summary>Whether another customer (not the one with code id) has that document number.</summary>
    Public Function ex_dni_cli_mod(ByVal dni As String, ByVal id As String) As Boolean
        Return CInt(valor_sql("SELECT COUNT(*) FROM CLIENTES WHERE dni=@p0 AND id<>@p1", dni, id)) > 0
    End Function

    Public Function ex_tarjeta_cli_mod(ByVal tarjeta As String, ByVal id As String) As Boolean
        Return CInt(valor_sql("SELECT COUNT(*) FROM CLIENTES WHERE n_tarjeta=@p0 AND id<>@p1", tarjeta, id)) > 0
    End Function

    Public Function dime_cliente_por_dni(ByVal dni As String) As String
        Return valor_sql("SELECT id FROM CLIENTES WHERE dni=@p0 ORDER BY id", dni)
    End Function

    Public Function nom_apel_usu_id(ByVal id As String) As String
        Return valor_sql("SELECT CONCAT(nombre, ' ', apellidos) FROM CLIENTES WHERE id=@p0", id)
    End Function

    ''' <summary>Name of the customer with that document; its code goes to listclie.ID_TR_IN.</summary>
    Public Function nom_apel_usu_dni_LIST(ByVal dni As String) As String
        Dim t = tabla_sql("SELECT id, CONCAT(nombre, ' ', apellidos) FROM CLIENTES WHERE dni=@p0 ORDER BY id", dni)
        If t.Rows.Count = 0 Then Return ""
        listclie.ID_TR_IN.Text = Convert.ToString(t.Rows(0)(0))
        Return Convert.ToString(t.Rows(0)(1))
    End Function

    ''' <summary>Starts the fingerprint reader and loads every stored customer fingerprint into its search list.</summary>
    Public Sub cmdLoadDB_Click()
        NSDK.NSDK_Ini()
        NSDK.NSDK_DelAll()
        For Each fila As DataRow In tabla_sql("SELECT id, UserFIR FROM CLIENTES WHERE UserFIR<>''").Rows
            NSDK.NSDK_AddFIR(Convert.ToString(fila(1)), CInt(fila(0)), "1")
        Next
    End Sub

    ' ---- Customer lists ----

    Private Const columnas_clientes As String = "SELECT id, fechaalta, nombre, apellidos, APELLIDOS_2, telefono, EMAIL, saldo, saldo_regalo, puntos, n_tarjeta, dni, activo FROM CLIENTES "

    ''' <summary>CLIENTES: customers whose code, name, surnames, document, card or e-mail hold the text; m "1" lists only inactive ones.</summary>
    Public Sub showgridbus_list_clie(ByVal que As String, ByVal m As String)
        Dim filtro = "(id LIKE @p0 OR nombre LIKE @p0 OR apellidos LIKE @p0 OR APELLIDOS_2 LIKE @p0 OR dni LIKE @p0 OR n_tarjeta LIKE @p0 OR EMAIL LIKE @p0)"
        If m = "1" Then filtro &= " AND activo='1'"
        CLIENTES.DataGrid4.DataSource = tabla_sql(columnas_clientes & "WHERE " & filtro & " ORDER BY id", "%" & que & "%")
    End Sub

    ''' <summary>CLIENTES: guests (customers with an invitation type) matching the text.</summary>
    Public Sub showgridbus_list_clie_invi(ByVal que As String)
        CLIENTES.DataGrid4.DataSource = tabla_sql(columnas_clientes & "WHERE TIPO_INVITADO<>'' AND TIPO_INVITADO<>'0' AND (nombre LIKE @p0 OR apellidos LIKE @p0 OR dni LIKE @p0 OR DESC_INVITADO LIKE @p0) ORDER BY id", "%" & que & "%")
    End Sub

    Public Sub llenarFORMAS_DE_PAGO()
        Dim primero = "Seleccione Forma de Pago"
        llenar_lista(listclie.f_pago, primero, "SELECT descripcion FROM FORMAS_DE_PAGO ORDER BY id")
        llenar_lista(altacliente.f_pago, primero, "SELECT descripcion FROM FORMAS_DE_PAGO ORDER BY id")
    End Sub

    Public Sub busqu_forma_pago_list_Clie(ByVal codigo As String)
        Dim nombre = valor_sql("SELECT descripcion FROM FORMAS_DE_PAGO WHERE id=@p0", codigo)
        If nombre <> "" Then listclie.f_pago.Text = nombre
    End Sub

    ''' <summary>listclie's listing tab: "all" and the shops.</summary>
    Public Sub llenarLOCALES_clie()
        llenar_lista(listclie.ComboBox1, "Todos los locales", "SELECT descripcion FROM LOCALES ORDER BY id")
        listclie.ComboBox1.SelectedIndex = 0
    End Sub

    Public Sub llenarTIPO_relacion()
        llenar_lista(listclie.rela_depen_a, "", "SELECT descripcion FROM RELACIONES ORDER BY id")
        llenar_lista(listclie.rela_depen_m, "", "SELECT descripcion FROM RELACIONES ORDER BY id")
    End Sub

    Public Sub llenar_tipo_invitacion_alta()
        llenar_lista(altacliente.t_i_combo, "Sin invitacion", "SELECT descripcion FROM TIPOS_INVITACION ORDER BY id")
    End Sub

    Public Sub llenar_tipo_invitacion_LIST()
        llenar_lista(listclie.t_i_combo, "Sin invitacion", "SELECT descripcion FROM TIPOS_INVITACION ORDER BY id")
    End Sub

    ' ---- Countries and provinces (codes of PAISES / PROVINCIAS) ----

    Public Sub llenar_PAISES_list_cliente()
        For Each c In {listclie.pais, listclie.N_paisexpedicion, listclie.n_pais_iso}
            llenar_paises_combo(c, True)
        Next
    End Sub

    Public Sub llenar_PAISES_alta_cliente()
        llenar_paises_combo(altacliente.pais, True)
    End Sub

    Public Sub busqu_pais_list_Clie(ByVal codigo As String)
        Dim nombre = nombre_pais(codigo)
        If nombre Is Nothing Then Exit Sub
        poner_pais(listclie.pais, nombre)
        listclie.prov.Enabled = True
        listclie.BUS_PRO.Enabled = True
        llenar_lista(listclie.prov, "Seleccione Provincia", "SELECT descripcion FROM PROVINCIAS WHERE cod_pais=@p0 ORDER BY id", codigo)
    End Sub

    Public Sub busqu_pais_list_clie_nombre(ByVal nombre As String)
        Dim codigo = codigo_pais(nombre)
        If codigo IsNot Nothing Then listclie.cod_pais.Text = codigo
    End Sub

    Public Sub busqu_prov_list_Clie(ByVal codigo As String)
        Dim nombre = valor_sql("SELECT descripcion FROM PROVINCIAS WHERE id=@p0", codigo)
        If nombre <> "" Then listclie.prov.Text = nombre
    End Sub

    Public Sub busqu_prov_clie_nombre(ByVal nombre As String)
        Dim codigo = valor_sql("SELECT id FROM PROVINCIAS WHERE descripcion=@p0 ORDER BY id", nombre)
        If codigo <> "" Then listclie.cod_prov.Text = cuatro_cifras(codigo)
    End Sub

    ' ---- Countries, provinces and towns by LOCODE (setting np = "1") ----

    Private Const texto_pais As String = "Seleccione pais"

    Public Sub llenar_PAISES_LIST_cliente_LOCODE()
        For Each c In {listclie.pais, listclie.N_paisexpedicion, listclie.n_pais_iso}
            llenar_lista(c, texto_pais, "SELECT descripcion FROM PAISES_LOCODE ORDER BY descripcion")
        Next
    End Sub

    Public Sub llenar_PAISES_alta_cliente_LOCODE()
        llenar_lista(altacliente.pais, texto_pais, "SELECT descripcion FROM PAISES_LOCODE ORDER BY descripcion")
    End Sub

    Public Function PAIS_POR_LOCODE(ByVal locode As String) As String
        Return valor_sql("SELECT descripcion FROM PAISES_LOCODE WHERE LOCODE=@p0", locode)
    End Function

    Public Function CONVERSION_ISO_LOCODE(ByVal iso As String) As String
        Return valor_sql("SELECT LOCODE FROM PAISES_LOCODE WHERE ISO=@p0", iso)
    End Function

    Public Function CONVERSION_LOCODE_ISO(ByVal locode As String) As String
        Return valor_sql("SELECT ISO FROM PAISES_LOCODE WHERE LOCODE=@p0", locode)
    End Function

    Private Function locode_pais(ByVal nombre As String) As String
        Return valor_sql("SELECT LOCODE FROM PAISES_LOCODE WHERE descripcion=@p0", nombre)
    End Function

    Public Sub busqu_pais_list_clie_nombre_LOCODE(ByVal nombre As String)
        Dim codigo = locode_pais(nombre)
        If codigo <> "" Then listclie.cod_pais.Text = codigo
    End Sub

    Public Sub busqu_pais_list_clie_nombre_LOCODE_EX(ByVal nombre As String)
        Dim codigo = locode_pais(nombre)
        If codigo <> "" Then listclie.n_cod_PAISEXPEDICION.Text = codigo
    End Sub

    Public Sub busqu_pais_list_clie_nombre_LOCODE_ISO(ByVal nombre As String)
        Dim codigo = locode_pais(nombre)
        If codigo <> "" Then listclie.N_COD_PAIS_ISO.Text = codigo
    End Sub

    Public Sub llenar_PROVINCIAS_list_CLIENTES_LOCODE(ByVal pais As String)
        llenar_lista(listclie.prov, "Seleccione Provincia", "SELECT descripcion FROM PROVINCIAS_LOCODE WHERE cod_pais=@p0 ORDER BY descripcion", pais)
    End Sub

    Public Sub llenar_PROVINCIAS_LIST_nacimientos_CLIENTES_LOCODE(ByVal pais As String)
        llenar_lista(listclie.PROV_NACIMIENTO, "Seleccione Provincia", "SELECT descripcion FROM PROVINCIAS_LOCODE WHERE cod_pais=@p0 ORDER BY descripcion", pais)
    End Sub

    Public Sub llenar_PROVINCIAS_alta_nacimientos_CLIENTES_LOCODE(ByVal pais As String)
        llenar_lista(altacliente.PROV_NACIMIENTO, "Seleccione Provincia", "SELECT descripcion FROM PROVINCIAS_LOCODE WHERE cod_pais=@p0 ORDER BY descripcion", pais)
    End Sub

    Public Function PROVINCIA_POR_CODE(ByVal codigo As String) As String
        Return valor_sql("SELECT descripcion FROM PROVINCIAS_LOCODE WHERE codigo=@p0", codigo)
    End Function

    Public Sub busqu_prov_list_clie_nombre_LOCODE(ByVal nombre As String)
        Dim codigo = valor_sql("SELECT codigo FROM PROVINCIAS_LOCODE WHERE descripcion=@p0 AND cod_pais=@p1", nombre, listclie.cod_pais.Text)
        If codigo <> "" Then listclie.cod_prov.Text = codigo
    End Sub

    Public Sub busqu_prov_list_clie_nombre_NACIMIENTO_LOCODE(ByVal nombre As String)
        Dim codigo = valor_sql("SELECT codigo FROM PROVINCIAS_LOCODE WHERE descripcion=@p0", nombre)
        If codigo <> "" Then listclie.COD_PROV_NACIMIENTO.Text = codigo
    End Sub

    Public Sub llenar_municipios_list_CLIENTES_LOCODE(ByVal pais As String, ByVal provincia As String)
        llenar_lista(listclie.municipio, "", "SELECT descripcion FROM MUNICIPIOS_LOCODE WHERE cod_pais=@p0 AND cod_prov=@p1 ORDER BY descripcion", pais, provincia)
    End Sub

    ''' <summary>Towns of the Balearic islands (province PM).</summary>
    Public Sub llenar_municipios_list_CLIENTES_ISLAS()
        llenar_lista(listclie.municipio, "", "SELECT descripcion FROM MUNICIPIOS_ISLAS ORDER BY descripcion")
    End Sub

    Private Function id_isla(ByVal isla As String) As Integer
        Select Case isla
            Case "FORMENTERA" : Return 1
            Case "IBIZA" : Return 2
            Case "MALLORCA" : Return 3
            Case "MENORCA" : Return 4
            Case Else : Return 0
        End Select
    End Function

    ''' <summary>listclie's residence towns of the island chosen.</summary>
    Public Sub llenar_municipios_list_CLIENTES_ISLAS_RESI(ByVal isla As String)
        llenar_lista(listclie.MUNICIPIO_ISLA, "", "SELECT descripcion FROM MUNICIPIOS_ISLAS WHERE id_isla=@p0 ORDER BY descripcion", id_isla(isla))
    End Sub

    Public Function CODIGO_MUNICIPIO_ISLA_LIST(ByVal nombre As String) As String
        Return valor_sql("SELECT codigo FROM MUNICIPIOS_ISLAS WHERE descripcion=@p0", nombre)
    End Function

    ''' <summary>Name of the island town with that code; its island and name are left in ID_ISLA_LIST and MUNICIPIO_LIST.</summary>
    Public Function NOMBRE_MUNICIPIO_ISLA(ByVal codigo As String) As String
        Dim t = tabla_sql("SELECT id_isla, descripcion FROM MUNICIPIOS_ISLAS WHERE codigo=@p0", codigo)
        ID_ISLA_LIST = 0
        MUNICIPIO_LIST = ""
        If t.Rows.Count > 0 Then
            ID_ISLA_LIST = CInt(t.Rows(0)(0))
            MUNICIPIO_LIST = Convert.ToString(t.Rows(0)(1))
        End If
        Return MUNICIPIO_LIST
    End Function

    ' ---- Scanned documents ----

    Private Const columnas_documentos As String = "SELECT id, ID_CLIENTE, DESCRIPCION, F_EXPEDICION, F_CADUCIDAD, FECHA_ALTA, COD_TIPO, LINK FROM DOCUMENTOS_ESCANEADOS WHERE ID_CLIENTE=@p0 ORDER BY id"

    Public Sub showgrid_doc_list_clie(ByVal dni As String)
        listclie.DataGridView1.DataSource = tabla_sql(columnas_documentos, dni)
    End Sub

    Public Sub showgrid_doc_alta_clie(ByVal dni As String)
        showgrid_doc_list_clie(dni)
    End Sub

    ''' <summary>Stores a document of the customer with that document number (dates as dd-MM-yyyy).</summary>
    Public Sub insertar_documento(ByVal dni As String, ByVal tipo As Integer, ByVal descripcion As String, ByVal enlace As String, ByVal f_expedicion As String, ByVal f_caducidad As String, ByVal quitar_prefijar As Object)
        Dim fecha = Function(texto As String) As Object
                        Dim d As Date
                        If Date.TryParse(texto, d) Then Return d
                        Return DBNull.Value
                    End Function
        ejecutar_sql("INSERT INTO DOCUMENTOS_ESCANEADOS (ID_CLIENTE, COD_TIPO, DESCRIPCION, LINK, F_EXPEDICION, F_CADUCIDAD, FECHA_ALTA) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6)",
                     dni, tipo, descripcion, enlace, fecha(f_expedicion), fecha(f_caducidad), Now.Date)
    End Sub

    Public Sub ELIMINAR_DOCUMENTO_ESCANEADO(ByVal id As String)
        ejecutar_sql("DELETE FROM DOCUMENTOS_ESCANEADOS WHERE id=@p0", id)
    End Sub

    ''' <summary>Puts the descriptions of the customer's documents in altacliente (n_doc, num_doc) for its sign-up sheet.</summary>
    Public Sub cargar_doc_alta_clie(ByVal dni As String)
        Dim t = tabla_sql(columnas_documentos, dni)
        altacliente.num_doc = t.Rows.Count
        ReDim altacliente.n_doc(Math.Max(t.Rows.Count - 1, 0))
        For i = 0 To t.Rows.Count - 1
            altacliente.n_doc(i) = Convert.ToString(t.Rows(i)("DESCRIPCION"))
        Next
    End Sub

    ' ---- Authorised persons (DEPENDIENTES) ----

    Public Sub showgridbus_cli_depen_LISTADO_list(ByVal titular As String)
        listclie.DataGrid1.DataSource = tabla_sql("SELECT d.ID_USUARIO_TITULAR, c.id, c.nombre, c.apellidos, c.APELLIDOS_2, c.dni, d.USO_PUNTOS, d.RELACION FROM DEPENDIENTES d JOIN CLIENTES c ON c.id=d.ID_DEPENDIENTE WHERE d.ID_USUARIO_TITULAR=@p0 ORDER BY c.id", titular)
    End Sub

    ''' <summary>listclie: customers to choose as authorised person (code first).</summary>
    Public Sub showgridbus_cli_depen_list(ByVal que As String)
        listclie.DataGridView2.DataSource = tabla_sql("SELECT id, nombre, apellidos, APELLIDOS_2, dni FROM CLIENTES WHERE nombre LIKE @p0 OR apellidos LIKE @p0 OR APELLIDOS_2 LIKE @p0 OR dni LIKE @p0 ORDER BY id", "%" & que & "%")
    End Sub

    Public Sub INSERTAR_dEPENDIENTE(ByVal titular As String, ByVal dependiente As String, ByVal uso_puntos As Object, ByVal relacion As Object)
        ejecutar_sql("INSERT INTO DEPENDIENTES (ID_USUARIO_TITULAR, ID_DEPENDIENTE, USO_PUNTOS, RELACION) VALUES (@p0, @p1, @p2, @p3)", titular, dependiente, uso_puntos, relacion)
    End Sub

    Public Sub UPDATE_dEPENDIENTE(ByVal titular As String, ByVal dependiente As String, ByVal uso_puntos As Object, ByVal relacion As Object)
        ejecutar_sql("UPDATE DEPENDIENTES SET USO_PUNTOS=@p2, RELACION=@p3 WHERE ID_USUARIO_TITULAR=@p0 AND ID_DEPENDIENTE=@p1", titular, dependiente, uso_puntos, relacion)
    End Sub

    Public Sub delete_dEPENDIENTE(ByVal titular As String, ByVal dependiente As String)
        ejecutar_sql("DELETE FROM DEPENDIENTES WHERE ID_USUARIO_TITULAR=@p0 AND ID_DEPENDIENTE=@p1", titular, dependiente)
    End Sub

    ' ---- Attendance, points ----

    ''' <summary>ASISTENCIAS: shows the customer of that card; id stays empty when none has it.</summary>
    Public Sub identificacion_cliente_TARJETA_Asistencia(ByVal tarjeta As String)
        ASISTENCIAS.id.Text = ""
        Dim t = tabla_sql("SELECT id, nombre, apellidos, telefono, EMAIL, provincia, FECHA_NACIMIENTO, activo, TIPO_CLIENTE FROM CLIENTES WHERE n_tarjeta=@p0 AND n_tarjeta<>''", tarjeta)
        If t.Rows.Count = 0 Then Exit Sub
        Dim r = t.Rows(0)
        With ASISTENCIAS
            .id.Text = Convert.ToString(r("id"))
            .nombre.Text = Convert.ToString(r("nombre"))
            .apellidos.Text = Convert.ToString(r("apellidos"))
            .telefono.Text = Convert.ToString(r("telefono"))
            .email.Text = Convert.ToString(r("EMAIL"))
            .provincia.Text = Convert.ToString(r("provincia"))
            .f_nacimiento.Text = If(IsDBNull(r("FECHA_NACIMIENTO")), "", CDate(r("FECHA_NACIMIENTO")).ToString("dd-MM-yyyy"))
            .activo.Text = Convert.ToString(r("activo"))
            .t_cliente.Text = Convert.ToString(r("TIPO_CLIENTE"))
            .GroupBox1.Visible = True
        End With
    End Sub

    ''' <summary>ASISTENCIAS: marks in red the days of that month on which the customer came.</summary>
    Public Sub Sacar_Datos_ASISTENCIAS_cliente(ByVal id As String, ByVal ano As Object, ByVal mes As Object)
        Dim dias As New List(Of Integer)
        For Each fila As DataRow In tabla_sql("SELECT DAY(fecha) FROM ASISTENCIAS WHERE id_cliente=@p0 AND YEAR(fecha)=@p1 AND MONTH(fecha)=@p2", id, ano, mes).Rows
            dias.Add(CInt(fila(0)))
        Next
        For d = 1 To 31
            For Each c In ASISTENCIAS.Controls.Find("d_" & d, True)
                c.BackColor = If(dias.Contains(d), Color.Red, ASISTENCIAS.Button1.BackColor)
            Next
        Next
    End Sub

    Public Sub añadir_asistencia()
        ejecutar_sql("INSERT INTO ASISTENCIAS (id_cliente, fecha, hora) VALUES (@p0, @p1, @p2)", ASISTENCIAS.id.Text, Now.Date, Now.ToString("HH:mm:ss"))
    End Sub

    ''' <summary>canjeO_puntos: the customer keeps the points left after the redemption.</summary>
    Public Sub anotar_Canjeo(ByVal id As Integer)
        ejecutar_sql("UPDATE CLIENTES SET puntos=@p0 WHERE id=@p1", canjeO_puntos.pr.Text, id)
    End Sub

    ' ---- Sales by article (art_vend) ----

    Public Sub llenarTPV_art_vend(ByVal indice_local As Integer)
        art_vend.usuarioslistados.Items.Clear()
        art_vend.usuarioslistados.Items.Add("Todas las TPV")
        Dim local = valor_sql("SELECT id FROM LOCALES ORDER BY id LIMIT 1 OFFSET " & Math.Max(indice_local - 1, 0))
        For Each fila As DataRow In tabla_sql("SELECT descripcion FROM TPV WHERE n_local=@p0 ORDER BY id", local).Rows
            art_vend.usuarioslistados.Items.Add(Convert.ToString(fila(0)))
        Next
        art_vend.usuarioslistados.SelectedIndex = 0
    End Sub

    ''' <summary>art_vend: articles sold between the two dates (shop and till chosen by index, 0 = all).</summary>
    Public Sub showgridart_vend(ByVal indice_local As Integer, ByVal indice_tpv As Integer)
        Dim sql = "SELECT cod_art, Desc_art, SUM(num_art) AS unidades, SUM(total_importe) AS importe FROM L_TICKETS WHERE fecha BETWEEN @p0 AND @p1"
        Dim local = "", tpv = ""
        If indice_local > 0 Then
            local = valor_sql("SELECT id FROM LOCALES ORDER BY id LIMIT 1 OFFSET " & (indice_local - 1))
            sql &= " AND local=@p2"
            If indice_tpv > 0 Then
                tpv = valor_sql("SELECT id FROM TPV WHERE n_local=@p0 ORDER BY id LIMIT 1 OFFSET " & (indice_tpv - 1), local)
                sql &= " AND TPV=@p3"
            End If
        End If
        art_vend.DataGrid4.DataSource = tabla_sql(sql & " GROUP BY cod_art, Desc_art ORDER BY cod_art", art_vend.fechalistados1.Text, art_vend.fechalistados2.Text, local, tpv)
    End Sub

    ''' <summary>art_vend: articles sold to each customer between the two dates; "1" only those of treatment (veterinary) articles.</summary>
    Public Sub buscar_venta_art_general_por_cliente(ByVal solo_veterinaria As String)
        Dim sql = "SELECT l.Cod_cliente, l.Nombre_cliente, l.cod_art, l.Desc_art, SUM(l.num_art) AS unidades, SUM(l.total_importe) AS importe FROM L_TICKETS l WHERE l.fecha BETWEEN @p0 AND @p1 AND l.Cod_cliente<>'0'"
        If solo_veterinaria = "1" Then sql &= " AND l.cod_art IN (SELECT id_articulo FROM TRATAMIENTOS)"
        art_vend.DataGrid4.DataSource = tabla_sql(sql & " GROUP BY l.Cod_cliente, l.Nombre_cliente, l.cod_art, l.Desc_art ORDER BY l.Cod_cliente", art_vend.fechalistados1.Text, art_vend.fechalistados2.Text)
    End Sub

    ' ---- Loyalty service: offers, guest register ----

    Private Function post_servicio(ByVal datos As String, ByVal url As String) As XDocument
        Dim destino = If(My.Settings.url_melrotro <> "", My.Settings.url_melrotro, url)
        Using cliente As New Net.WebClient()
            cliente.Headers(Net.HttpRequestHeader.ContentType) = "text/xml; charset=utf-8"
            cliente.Encoding = System.Text.Encoding.UTF8
            Return XDocument.Parse(cliente.UploadString(destino, datos))
        End Using
    End Function

    Private Function dato(ByVal e As XElement, ByVal nombre As String) As String
        If e Is Nothing Then Return ""
        Return If(CStr(e.Attribute(nombre)), If(CStr(e.Element(nombre)), ""))
    End Function

    ''' <summary>Asks the service for its offers and keeps their ids and titles for Listado_de_OFERTAS_vip.</summary>
    Public Function PostData_list_OFERTAS(ByVal datos As String, ByVal url As String) As Boolean
        Try
            Dim respuesta = post_servicio(datos, url)
            If dato(respuesta.Root.Element("respuesta"), "estado") <> "OK" Then Return False
            Dim ofertas = respuesta.Root.Descendants("oferta").ToList()
            array_id_OFERTAS = ofertas.Select(Function(o) dato(o, "id")).ToArray()
            array_nombre_OFERTAS = ofertas.Select(Function(o) dato(o, "titulo")).ToArray()
            Return True
        Catch ex As Exception
            insertar_notificacion(" Error " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>Asks the service for one offer and shows it in Ofertas_vip.</summary>
    Public Function PostData_detalles_OFERTAS(ByVal datos As String, ByVal url As String) As Boolean
        Try
            Dim respuesta = post_servicio(datos, url)
            If dato(respuesta.Root.Element("respuesta"), "estado") <> "OK" Then Return False
            Dim o = respuesta.Root.Descendants("oferta").FirstOrDefault()
            If o Is Nothing Then Return False
            With Ofertas_vip
                .id.Text = dato(o, "id")
                .titulo_1.Text = dato(o, "titulo")
                .descripcion.Text = dato(o, "descripcion")
                .condiciones.Text = dato(o, "condiciones")
                .precio_normal.Text = dato(o, "precio_normal")
                .precio_oferta.Text = dato(o, "precio_oferta")
                .descuento.Text = dato(o, "descuento")
                .f_inicio.Text = dato(o, "f_inicio")
                .f_fin.Text = dato(o, "f_fin")
                .caducidad.Text = dato(o, "caducidad")
            End With
            Return True
        Catch ex As Exception
            insertar_notificacion(" Error " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>Sends listclie's guest data (form fields) to the guest-register service (setting url_registro_viajeros); the answer goes to result_sara.</summary>
    Public Sub rest_post3(ByVal datos As String)
        Try
            Using cliente As New Net.WebClient()
                cliente.Headers(Net.HttpRequestHeader.ContentType) = "application/x-www-form-urlencoded"
                cliente.Encoding = System.Text.Encoding.UTF8
                listclie.result_sara.Text = cliente.UploadString(My.Settings.url_registro_viajeros, datos)
            End Using
        Catch ex As Exception
            listclie.result_sara.Text = "Error"
            insertar_notificacion(" Error " & ex.Message)
        End Try
    End Sub

    ' ---- Menu ----

    ''' <summary>Adds "Clientes" to the main menu: the customer windows that no other window opens.</summary>
    Public Sub menu_customers()
        Dim menu As New ToolStripMenuItem("Clientes") With {.Name = "ClientesToolStripMenuItem"}
        menu.DropDownItems.Add("Clientes", Nothing, Sub()
                                                        showgridbus_list_clie("", "0")
                                                        cmdLoadDB_Click()
                                                        CLIENTES.Show()
                                                    End Sub)
        menu.DropDownItems.Add("Asistencias", Nothing, Sub() ASISTENCIAS.Show())
        menu.DropDownItems.Add("Hostal", Nothing, Sub()
                                                      inicializar_TPVp()
                                                      hostal_inicio.Show()
                                                  End Sub)
        menu.DropDownItems.Add("Articulos vendidos", Nothing, Sub()
                                                                  llenar_lista(art_vend.ComboBox1, "Todos los locales", "SELECT descripcion FROM LOCALES ORDER BY id")
                                                                  art_vend.ComboBox1.SelectedIndex = 0
                                                                  art_vend.fechalistados1.Text = Now.ToString("yyyy-MM-dd")
                                                                  art_vend.fechalistados2.Text = Now.ToString("yyyy-MM-dd")
                                                                  art_vend.Show()
                                                              End Sub)
        MenuStrip1.Items.Add(menu)
    End Sub
End Class
