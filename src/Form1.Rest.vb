Imports MySql.Data.MySqlClient

''' <summary>
''' Members of Form1 that only these windows call: the price board (bolsa), the
''' licence and purchase windows, sellers, the second card design and the ferry booking window.
''' </summary>
Partial Public Class Form1

    '--------------------------------------------------------------- price board (bolsa)
    ' Bolsa articles are ARTICULOS with pb_es_bolsa = '1', shown in group pb_grupo. pb_imp_vari is
    ' the current price, pb_imp_vari_s_b the starting price, pbt1min/pbt1max the price limits,
    ' pbt1Umin/pbt1Umax the units sold that lower/raise it, pbt1imp_vari the step, pbt1T the
    ' minutes counted, pbt1cr the crash price; Crack_GRUPO = '1' while its group is in a crash.

    Private Function articulos_bolsa(ByVal grupo As String) As DataTable
        Return tabla_sql("SELECT ID, descripcion, pb_imp_vari, pbt1cr FROM ARTICULOS WHERE pb_es_bolsa = '1' AND pb_grupo = @p0 ORDER BY ID", grupo)
    End Function

    ''' <summary>
    ''' Writes the articles of a group into the labels grN_id_i, grN_arti, grN_precio_i of a board and
    ''' shows the names and prices of the rows that hold one (the boards' designers leave them hidden).
    ''' </summary>
    Private Sub mostrar_grupo_bolsa(ByVal pantalla As Form, ByVal grupo As String, ByVal columna_precio As String)
        Dim filas = articulos_bolsa(grupo).Rows
        For i As Integer = 1 To 20
            Dim id = pantalla.Controls.Find("gr" & grupo & "_id_" & i, True).FirstOrDefault
            Dim art = pantalla.Controls.Find("gr" & grupo & "_art" & i, True).FirstOrDefault
            Dim precio = pantalla.Controls.Find("gr" & grupo & "_precio_" & i, True).FirstOrDefault
            If id Is Nothing And art Is Nothing And precio Is Nothing Then Continue For
            Dim hay As Boolean = i <= filas.Count
            If id IsNot Nothing Then id.Text = If(hay, filas(i - 1)("ID").ToString, "")
            If art IsNot Nothing Then art.Text = If(hay, filas(i - 1)("descripcion").ToString, "") : art.Visible = hay
            If precio IsNot Nothing Then precio.Text = If(hay, poner_ceros_importes(filas(i - 1)(columna_precio)), "") : precio.Visible = hay
        Next
    End Sub

    Public Sub cargar_datos_ART_BOLSA_GRUPO(ByVal grupo As String)
        mostrar_grupo_bolsa(pantalla_bolsa, grupo, "pb_imp_vari")
    End Sub

    Public Sub cargar_datos_CRACK_ART_BOLSA_GRUPO(ByVal grupo As String)
        mostrar_grupo_bolsa(pantalla_bolsa, grupo, "pbt1cr")
    End Sub

    Public Sub cargar_datos_ART_BOLSA_GRUPO_pantalla_2(ByVal grupo As String)
        mostrar_grupo_bolsa(pantalla_bolsa_2, grupo, "pb_imp_vari")
    End Sub

    Public Sub cargar_datos_CRACK_ART_BOLSA_GRUPO_pantalla_2(ByVal grupo As String)
        mostrar_grupo_bolsa(pantalla_bolsa_2, grupo, "pbt1cr")
    End Sub

    ''' <summary>Puts one article in or out of its group's crash.</summary>
    Public Sub Modificar_crack_GRUPO_articulo(ByVal id As Object, ByVal valor As String)
        ejecutar_sql("UPDATE ARTICULOS SET Crack_GRUPO = @p0 WHERE ID = @p1", valor, id.ToString)
    End Sub

    ''' <summary>Every bolsa article back to its starting price, out of any crash.</summary>
    Public Sub cmdrestaurar_Valores_bolsa()
        ejecutar_sql("UPDATE ARTICULOS SET pb_imp_vari = pb_imp_vari_s_b, Crack_GRUPO = '0' WHERE pb_es_bolsa = '1'")
    End Sub

    ''' <summary>Whole minutes from fecha1 to fecha2.</summary>
    Public Function sTiempo_minutos(ByVal fecha1 As Date, ByVal fecha2 As Date) As String
        Return CStr(DateDiff(DateInterval.Minute, fecha1, fecha2))
    End Function

    ''' <summary>Plays a .wav file; nothing when there is none or no sound device.</summary>
    Public Sub reproducir_Audio(ByVal archivo As String)
        Try
            If archivo <> "" AndAlso IO.File.Exists(archivo) Then
                Using sonido As New Media.SoundPlayer(archivo)
                    sonido.Play()
                End Using
            End If
        Catch ex As Exception
            insertar_notificacion("Audio: " & ex.Message)
        End Try
    End Sub

    ''' <summary>For each bolsa article: its id, price, limits, units, step and minutes, as calculo_Ventas takes them.</summary>
    Public Function articulos_bolsa_calculo() As DataTable
        Return tabla_sql("SELECT ID, pb_imp_vari, pbt1min, pbt1max, pbt1Umin, pbt1Umax, pbt1imp_vari, pbt1T FROM ARTICULOS WHERE pb_es_bolsa = '1' ORDER BY ID")
    End Function

    '--------------------------------------------------------------- licence and purchase

    Private _tipo_licencia, _avi_inter, _f_hasta_Asis, _usuDK, _idDK As Label
    Public id_usuario_licencia As String = ""
    Public WithEvents Timer11 As New Timer With {.Interval = 3000}

    Private Function etiqueta(ByRef campo As Label, ByVal texto As String, ByVal visible As Boolean) As Label
        If campo Is Nothing Then
            campo = New Label With {.Text = texto, .Visible = visible, .AutoSize = True, .Dock = DockStyle.Bottom}
            Controls.Add(campo)
        End If
        Return campo
    End Function

    ''' <summary>Edition the program runs as (hidden).</summary>
    Public ReadOnly Property tipo_licencia As Label
        Get
            Return etiqueta(_tipo_licencia, My.Settings.Tipo_licencia, False)
        End Get
    End Property

    ''' <summary>Notice shown while the payment page opens.</summary>
    Public ReadOnly Property avi_inter As Label
        Get
            Return etiqueta(_avi_inter, "Abriendo la pagina de pago en Internet...", False)
        End Get
    End Property

    ''' <summary>Date the support contract runs to (hidden).</summary>
    Public ReadOnly Property f_hasta_Asis As Label
        Get
            Return etiqueta(_f_hasta_Asis, "", False)
        End Get
    End Property

    ''' <summary>User and id of the web account logged in through web_login (hidden).</summary>
    Public ReadOnly Property usuDK As Label
        Get
            Return etiqueta(_usuDK, "", False)
        End Get
    End Property

    Public ReadOnly Property idDK As Label
        Get
            Return etiqueta(_idDK, "", False)
        End Get
    End Property

    ''' <summary>The web account's id and user, kept in CONFIGURACION.</summary>
    Public Sub insertar_CONFIGURACION_DK(ByVal clave As String, ByVal valor As String, ByVal reemplazar As Boolean)
        insertar_CONFIGURACION(clave, valor, reemplazar)
        If clave = "ID.IO" Then id_usuario_licencia = valor
    End Sub

    ''' <summary>Puts this machine's identifier into registro.nmaquina.</summary>
    Public Sub VolumeSerialNumber()
        Dim serie As String = ""
        Try
            Dim raiz = IO.Path.GetPathRoot(Environment.SystemDirectory)
            If raiz = "" Then raiz = "/"
            serie = Hex(Environment.MachineName.GetHashCode() Xor raiz.GetHashCode())
        Catch
            serie = Environment.MachineName
        End Try
        registro.nmaquina.Text = serie
    End Sub

    ''' <summary>Asks the licence server whether a licence was issued for these data.</summary>
    Public Function EXISTE_licencia(ByVal maquina As String, ByVal serie As String, ByVal email As String, ByVal empresa As String) As Boolean
        Try
            Return ServidorLicencias.existe_licencia(maquina, serie, email, empresa)
        Catch ex As Exception
            insertar_notificacion("Licencias: " & ex.Message)
            Return False
        End Try
    End Function

    ''' <summary>The maker's web account database (setting constr_licencias).</summary>
    Public ReadOnly Property constr_Ext As String
        Get
            Return My.Settings.constr_licencias
        End Get
    End Property

    Private _dbCon_ext As MySqlConnection
    Public ReadOnly Property dbCon_ext As MySqlConnection
        Get
            If _dbCon_ext Is Nothing Then _dbCon_ext = New MySqlConnection(constr_Ext)
            Return _dbCon_ext
        End Get
    End Property

    ''' <summary>The notice shown while the payment page opens goes after 3 s (as in web_login).</summary>
    Private Sub Timer11_Tick(sender As Object, e As EventArgs) Handles Timer11.Tick
        avi_inter.Visible = False
        Timer11.Enabled = False
    End Sub

    '--------------------------------------------------------------- sellers

    Public Function ultcam() As String
        Return siguiente_codigo("CAMAREROS")
    End Function

    ''' <summary>Stores the new seller typed in alta_vendedor under id, with the picture file img.</summary>
    Public Sub Guardar_camarero(ByVal id As Object, ByVal img As String)
        With alta_vendedor
            ejecutar_sql("INSERT INTO CAMAREROS (id, nombre, apellidos, telefono, email, fechaalta, usuario, password, n_tarjeta, filename, activo, encargado, gestion, " &
                         "dtpva_m_mesas, dtpva_m_varios, dtpva_m_recargar, dtpva_m_mod_lin, direccion, poblacion, codigo) " &
                         "VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14, @p15, @p16, @p17, @p18, @p19)",
                         id, .nombrealta.Text, .apellidosalta.Text, .telefonoalta.Text, .emailalta.Text, If(.faltaalta.Text = "", Format(Now.Date, "yyyy-MM-dd"), .faltaalta.Text),
                         .usuario.Text, .pw1.Text, .ntarjeta.Text, img,
                         If(.CheckBox1.Checked, "1", "0"), If(.CheckBox2.Checked, "1", "0"), If(.CheckBox3.Checked, "1", "0"),
                         If(.CheckBox_dtpva_m_mesas.Checked, "1", "0"), If(.CheckBox_dtpva_m_varios.Checked, "1", "0"),
                         If(.CheckBox_dtpva_m_recargar.Checked, "1", "0"), If(.CheckBox_dtpva_m_mod_lin.Checked, "1", "0"),
                         .direcc.Text, .pobla.Text, .cod.Text)
            If .OpenFileDialog1.FileName <> "" AndAlso IO.File.Exists(.OpenFileDialog1.FileName) Then
                ejecutar_sql("UPDATE CAMAREROS SET imagen = @p0 WHERE id = @p1", IO.File.ReadAllBytes(.OpenFileDialog1.FileName), id)
            End If
        End With
    End Sub

    ''' <summary>Sellers whose name, surname or user contain the text, in the vendedores list.</summary>
    Public Sub showgridbus_list_vend(ByVal texto As String)
        vendedores.DataGrid4.DataSource = tabla_sql("SELECT id, nombre, apellidos, telefono, email, activo, encargado FROM CAMAREROS " &
                                                    "WHERE nombre LIKE @p0 OR apellidos LIKE @p0 OR usuario LIKE @p0 ORDER BY id", "%" & texto & "%")
    End Sub

    '--------------------------------------------------------------- card designs (D_TAR2)

    ''' <summary>D_TAR2 column and the setting that holds it, as dise_tarj2 loads a design.</summary>
    Private Shared ReadOnly CamposDiseño2() As String = {
        "VISI_NOM", "T_FUEN_NOM", "TAMA_FUEN_NOM", "NOM_X", "NOM_Y", "VISI_APELL", "T_FUEN_APELL", "TAMA_FUEN_APELL", "APELL_X", "APELL_Y",
        "VISI_ID_CLI", "T_FUEN_ID_CLI", "TAMA_FUEN_ID_CLI", "ID_CLI_X", "ID_CLI_Y", "VISI_N_SOC", "T_FUEN_N_SOC", "TAMA_FUEN_N_SOC", "N_SOC_X", "N_SOC_Y",
        "VISI_F_ALTA", "T_FUEN_F_ALTA", "TAMA_FUEN_F_ALTA", "F_ALTA_X", "F_ALTA_Y", "VISI_EMAIL", "T_FUEN_EMAIL", "TAMA_FUEN_EMAIL", "EMAIL_X", "EMAIL_Y",
        "VISI_TELE", "T_FUEN_TELE", "TAMA_FUEN_TELE", "TELE_X", "TELE_Y", "VISI_T_CLI", "T_FUEN_T_CLI", "TAMA_FUEN_T_CLI", "T_CLI_X", "T_CLI_Y",
        "VISI_EMPRE", "T_FUEN_EMPRE", "TAMA_FUEN_EMPRE", "EMPRE_X", "EMPRE_Y", "VISI_ESTA", "T_FUEN_ESTA", "TAMA_FUEN_ESTA", "ESTA_X", "ESTA_Y",
        "VISI_C_B_NS", "C_B_NS_X", "C_B_NS_Y", "VISI_foto", "foto_X", "foto_Y"}

    ''' <summary>Design values in column order (settings are named like the columns), then filename and image.</summary>
    Private Function ValoresDiseño2() As List(Of Object)
        Dim valores As New List(Of Object)
        For Each c In CamposDiseño2
            Dim v = My.Settings(c.ToLower)
            valores.Add(If(TypeOf v Is Boolean, If(CBool(v), "True", "False"), Convert.ToString(v)))
        Next
        Dim fondo As String = My.Settings.nombre_fondo
        If fondo <> "" AndAlso fondo <> "---" AndAlso IO.File.Exists(fondo) Then
            valores.Add(IO.Path.GetFileName(fondo))
            valores.Add(IO.File.ReadAllBytes(fondo))
        Else
            valores.Add("---")
            valores.Add(DBNull.Value)
        End If
        Return valores
    End Function

    ''' <summary>Design names in dise_tarj2.disenos: "Ninguno" first, then by ID (the place is the ID).</summary>
    Public Sub llenardiseños2()
        dise_tarj2.disenos.Items.Clear()
        dise_tarj2.disenos.Items.Add("Ninguno")
        For Each fila As DataRow In tabla_sql("SELECT NOMBRE FROM D_TAR2 ORDER BY ID").Rows
            dise_tarj2.disenos.Items.Add(fila("NOMBRE").ToString())
        Next
    End Sub

    ''' <summary>Stores the current design under the new name typed in dise_tarj2.N_N_DISE.</summary>
    Public Sub nuevODISENO2()
        Dim columnas As New List(Of String) From {"NOMBRE"}
        columnas.AddRange(CamposDiseño2)
        columnas.Add("filename")
        columnas.Add("imagen")
        Dim valores As New List(Of Object) From {dise_tarj2.N_N_DISE.Text}
        valores.AddRange(ValoresDiseño2())
        ejecutar_sql("INSERT INTO D_TAR2 (" & String.Join(", ", columnas) & ") VALUES (" &
                     String.Join(", ", Enumerable.Range(0, valores.Count).Select(Function(i) "@p" & i)) & ")", valores.ToArray())
    End Sub

    ''' <summary>Saves the current design over design id.</summary>
    Public Sub guardardiseno2(ByVal id As String)
        Dim columnas As New List(Of String)(CamposDiseño2)
        columnas.Add("filename")
        columnas.Add("imagen")
        Dim valores = ValoresDiseño2()
        valores.Add(id)
        ejecutar_sql("UPDATE D_TAR2 SET " & String.Join(", ", columnas.Select(Function(c, i) c & " = @p" & i)) &
                     " WHERE ID = @p" & (valores.Count - 1), valores.ToArray())
    End Sub

    ''' <summary>Loads a picture file at the card's size, 332×212.</summary>
    Public Function resizeImage_332_212(ByVal ruta As String) As Image
        Using original As Image = Image.FromFile(ruta)
            Return New Bitmap(original, 332, 212)
        End Using
    End Function

    '--------------------------------------------------------------- ferry bookings (v_e_1)

    ''' <summary>Id of the customer with that document number ("" when none).</summary>
    Public Function id_usu_dni(ByVal dni As String) As String
        Dim t = tabla_sql("SELECT id FROM CLIENTES WHERE dni = @p0", dni)
        Return If(t.Rows.Count = 0, "", t.Rows(0)(0).ToString)
    End Function

    ''' <summary>The customer whose card number was read goes on with the operation under way (CodeSearch), as by fingerprint.</summary>
    Public Sub identificacion_cliente_TARJETA(ByVal tarjeta As String)
        Dim t = tabla_sql("SELECT id FROM CLIENTES WHERE n_tarjeta = @p0", tarjeta.Trim)
        If t.Rows.Count = 0 Then
            Msg_temp(5, "Tarjeta no encontrada", tarjeta, 2)
            Exit Sub
        End If
        Dim id = t.Rows(0)(0).ToString
        CodeSearch(id, nom_apel_usu_id(id), id)
    End Sub

    ''' <summary>Asks the booking service (GET) and shows its answer in v_e_1.TextBox2.</summary>
    Public Sub consulta_zenbera(ByVal url As String)
        Try
            Using cliente As New Net.WebClient With {.Encoding = System.Text.Encoding.UTF8}
                v_e_1.TextBox2.Text = cliente.DownloadString(url)
            End Using
        Catch ex As Exception
            v_e_1.TextBox2.Text = "Error: " & ex.Message
        End Try
    End Sub

    ''' <summary>Posts the text (JSON) to the booking service and shows its answer in v_e_1.TextBox2.</summary>
    Public Sub rest_post(ByVal texto As String)
        Try
            Using cliente As New Net.WebClient With {.Encoding = System.Text.Encoding.UTF8}
                cliente.Headers(Net.HttpRequestHeader.ContentType) = "application/json"
                v_e_1.TextBox2.Text = cliente.UploadString(My.Settings.url_ferry & "/index.php?option=com_reservas&view=api&format=raw", texto)
            End Using
        Catch ex As Exception
            v_e_1.TextBox2.Text = "Error: " & ex.Message
        End Try
    End Sub

    '--------------------------------------------------------------- menu

    ''' <summary>Menu "Más": the windows that no other window or menu opens.</summary>
    Public Sub menu_mas()
        Dim menu As New ToolStripMenuItem("Más") With {.Name = "menu_mas"}
        Dim item = Sub(texto As String, accion As Action)
                       Dim m As New ToolStripMenuItem(texto)
                       AddHandler m.Click, Sub() accion()
                       menu.DropDownItems.Add(m)
                   End Sub
        item("Vendedores", Sub()
                               vendedores.Show()
                               llenarvendedores()
                           End Sub)
        ' The lists read their store (entry n = store n) and customer ("id - name") lists: filled here, as for the filters.
        item("Listado de arqueos", Sub()
                                       llenar_lista_y_elegir_primera(listARQUEOS.ComboBox1, "0 - Todos los Locales", "SELECT CONCAT(id, ' - ', descripcion) FROM LOCALES ORDER BY id")
                                       listARQUEOS.Show()
                                   End Sub)
        item("Listado de tickets", Sub()
                                       llenar_lista_y_elegir_primera(listtick.ComboBox1, "0 - Todos los Locales", "SELECT CONCAT(id, ' - ', descripcion) FROM LOCALES ORDER BY id")
                                       llenar_lista_y_elegir_primera(listtick.cliente, "Todos los Clientes", "SELECT CONCAT(id, ' - ', nombre, ' ', apellidos) FROM CLIENTES ORDER BY id")
                                       listtick.Show()
                                   End Sub)
        item("Listado de vales", Sub() Listado_VALES.Show())
        item("Ver saldo de cliente", Sub() versaldo.Show())
        item("Conteo de monedas y billetes (caja)", Sub()
                                                        Conteo_monedas_billetes.RESET_DATOS()
                                                        Conteo_monedas_billetes.Show()
                                                    End Sub)
        item("Añadir stock por código de barras", Sub()
                                                      Añadir_STOCK_cb.nlocal.Text = Nlocal.Text
                                                      Añadir_STOCK_cb.Show()
                                                  End Sub)
        item("Diseño de tarjeta de cliente 2", Sub()
                                                   llenardiseños2()
                                                   dise_tarj2.Show()
                                               End Sub)
        item("Pantalla bolsa", Sub() pantalla_bolsa.Show())
        item("Pantalla bolsa 2", Sub() pantalla_bolsa_2.Show())
        item("Configuración pantalla bolsa", Sub() configuracion_bolsa.Show())
        item("Venta de billetes", Sub() v_e_1.Show())
        item("Copia de seguridad", Sub() COPIA_SEGURIDAD.Show())
        item("Registro y licencia", Sub() registro.Show())
        MenuStrip1.Items.Add(menu)
    End Sub

End Class
