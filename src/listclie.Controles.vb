Imports System.Reflection

''' <summary>
''' The rest of listclie (customer record): the window had no layout of its own, so its controls
''' are made here in the plainest form (one tab per TabPage, the record's TabPage1 first; the other
''' controls in the order they are declared, listclie.Designer.vb's first, on it or on the listing
''' tab TabPage2, each input box captioned with its name, each button with what it does, a button
''' nothing handles not shown); reset_datos, llenar_vendedores, the "Guardar" button (guar)
''' that stores the record in CLIENTES, the listing tab (dates, shop and till), and the keypads
''' beside the boxes.
''' </summary>
Partial Public Class listclie

    ''' <summary>A fingerprint was taken in this window and is stored with the record.</summary>
    Private huella_nueva As Boolean

    Public Sub New()
        crear_controles()
    End Sub

    ''' <summary>What each button does, as its handler does it; the field a check box or option whose name says nothing stores.</summary>
    Private ReadOnly botones As New Dictionary(Of String, String) From {
        {"guar", "Guardar"}, {"Button1", "Cerrar"}, {"Button2", "Buscar país"}, {"BUS_PRO", "Buscar provincia"},
        {"Button3", "Seleccionar fotografía"}, {"Button4", "Tomar huella"}, {"Button4b", "Capturar documento con la cámara"},
        {"Button6", "Imprimir tarjeta"}, {"Button7", "Buscar forma de pago"}, {"Button10", "Listar tickets"},
        {"Button12", "Cargar documento desde archivo"}, {"Button14", "Añadir documento"}, {"Button15", "Leer documento de identidad"},
        {"Button16", "Cliente anterior"}, {"Button17", "Cliente siguiente"}, {"Button18", "Ver hoja de alta"},
        {"Button19", "Crear hoja de alta"}, {"Button22", "Leer tarjeta de crédito"}, {"bt_eli_doc", "Eliminar documento"},
        {"Button24", "Ver autorizados"}, {"Button25", "Modificar autorizado"}, {"Button27", "Eliminar autorizado"},
        {"Button28", "Añadir autorizado"}, {"Button29", "Buscar cliente a autorizar"}, {"Button30", "Cerrar búsqueda de autorizado"},
        {"Button31", "Autorizar cliente elegido"}, {"Button32", "Cerrar autorizados"}, {"Button33", "Guardar autorizado"},
        {"Button34", "Cancelar cambio de autorizado"}, {"Button37", "Tipo de invitado"}, {"Button38", "Cerrar tipo de invitado"},
        {"Button39", "Buscar trabajador por documento"}, {"Button40", "Comprobar en el registro de viajeros"},
        {"Button41", "Combinar imágenes del documento"},
        {"CheckBox1", "activo"}, {"CheckBox2", "Sin huella"}, {"RadioButton1", "Hombre"}, {"RadioButton2", "Mujer"}}

    Private Sub crear_controles()
        Text = "Ficha de cliente"
        Size = New Size(1000, 720)
        Dim propiedades = GetType(listclie).GetProperties(BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic Or BindingFlags.DeclaredOnly)
        Dim hechos As New List(Of Object)
        For Each p In propiedades
            If p.GetSetMethod(True) Is Nothing OrElse p.GetIndexParameters().Length > 0 Then Continue For
            If Not GetType(System.ComponentModel.Component).IsAssignableFrom(p.PropertyType) Then Continue For
            If p.PropertyType.GetConstructor(Type.EmptyTypes) Is Nothing Then Continue For
            Dim c = Activator.CreateInstance(p.PropertyType)
            If TypeOf c Is Control Then CType(c, Control).Name = p.Name
            p.SetValue(Me, c)
            hechos.Add(c)
        Next
        Dim pagina1 As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True}
        TabControl1.Dock = DockStyle.Fill
        Controls.Add(TabControl1)
        For Each t In hechos.OfType(Of TabPage)().OrderBy(Function(p) p IsNot TabPage1)
            t.Text = t.Name
            TabControl1.TabPages.Add(t)
        Next
        TabPage1.Controls.Add(pagina1)
        ' The listing tab: seller, shop, till, dates, the customer's tickets and their totals.
        Dim pagina2 As New FlowLayoutPanel With {.Dock = DockStyle.Fill, .AutoScroll = True}
        TabPage2.Controls.Add(pagina2)
        Dim listado = {"vendedor", "ComboBox1", "usuarioslistados", "fechalistados1", "fechalistados2", "MC1", "MC2", "Button10", "DataGrid4", "totv", "totr", "totvh", "totvt", "totvtc", "totvc", "totti"}
        For Each c In hechos.OfType(Of Control)()
            If TypeOf c Is TabPage OrElse c Is TabControl1 Then Continue For
            Dim pagina = If(listado.Contains(c.Name), pagina2, pagina1)
            If TypeOf c Is Button Then
                c.Visible = botones.ContainsKey(c.Name)
                c.AutoSize = True
            End If
            If TypeOf c Is ButtonBase Then c.Text = If(botones.ContainsKey(c.Name), botones(c.Name), c.Name)
            If TypeOf c Is Label Then c.AutoSize = True
            If TypeOf c Is DataGridView Then c.Size = New Size(900, 200)
            If TypeOf c Is MonthCalendar OrElse TypeOf c Is Panel Then c.Visible = False
            If TypeOf c Is TextBoxBase OrElse TypeOf c Is ComboBox Then
                ' The box with its caption, kept on one line.
                Dim par As New FlowLayoutPanel With {.AutoSize = True, .WrapContents = False}
                par.Controls.Add(New Label With {.Text = c.Name, .AutoSize = True, .Anchor = AnchorStyles.Left})
                par.Controls.Add(c)
                pagina.Controls.Add(par)
            Else
                pagina.Controls.Add(c)
            End If
        Next
        ' "Guardar" stays in sight whichever tab is open.
        guar.Dock = DockStyle.Bottom
        Controls.Add(guar)
        tip_doc_dni.Items.AddRange({"Seleccione documento", "DNI", "Pasaporte", "Permiso de conducir", "Carta de identidad", "Permiso de residencia", "NIE", "CIF"})
        tip_resi.Items.AddRange({"Sin definir", "Residente Ibiza, Mallorca o Menorca", "Residente Formentera", "Residente Formentera (otro)", "No residente"})
        tarifa.Items.AddRange({"Por Defecto", "Tarifa 1", "Tarifa 2", "Tarifa 3", "Tarifa 4", "Tarifa 5", "Tarifa 6", "Tarifa 7", "Tarifa 8", "Tarifa 9"})
        TIPO_dto_fam.Items.AddRange({"Sin descuento", "Familia numerosa general", "Familia numerosa especial"})
        tipo_doc.Items.AddRange({"Seleccione documento", "DNI", "NIE", "02 Certificado de empadronamiento (UE)", "03 Certificado de empadronamiento", "Pasaporte", "Carnet de conducir", "Permiso de residencia", "04 Certificado de empadronamiento"})
        llenar_tipos_cliente(Tcli)
    End Sub

    ''' <summary>Customer types (TIPO_CLIENTE by ID): a type's place in the list is what CLIENTES stores.</summary>
    Public Shared Sub llenar_tipos_cliente(combo As ComboBox)
        combo.Items.Clear()
        Try
            Using con As New MySql.Data.MySqlClient.MySqlConnection(Form1.constr), cmd As New MySql.Data.MySqlClient.MySqlCommand("SELECT descripcion FROM TIPO_CLIENTE ORDER BY ID", con)
                con.Open()
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        combo.Items.Add(r.GetString(0))
                    End While
                End Using
            End Using
        Catch ex As Exception
            Form1.insertar_notificacion(" Error " & ex.Message)
        End Try
    End Sub

    ''' <summary>Empties the record before another customer is loaded.</summary>
    Public Sub reset_datos()
        limpiar(Me)
        llenar_tipos_cliente(Tcli)
        Huella_FIR = ""
        huella_nueva = False
        nom_hoja_alta_s3 = ""
        PictureBox1.Image = Nothing
        cambios_realizados = False
    End Sub

    Private Sub limpiar(padre As Control)
        For Each c As Control In padre.Controls
            If TypeOf c Is TextBoxBase AndAlso c IsNot que AndAlso c IsNot fechalistados1 AndAlso c IsNot fechalistados2 Then c.Text = ""
            If TypeOf c Is CheckBox Then CType(c, CheckBox).Checked = False
            If TypeOf c Is RadioButton Then CType(c, RadioButton).Checked = False
            limpiar(c)
        Next
    End Sub

    ''' <summary>Sellers (CAMAREROS) for the listing tab.</summary>
    Public Sub llenar_vendedores()
        vendedor.Items.Clear()
        vendedor.Items.Add("Todos")
        Using con As New MySql.Data.MySqlClient.MySqlConnection(Form1.constr), cmd As New MySql.Data.MySqlClient.MySqlCommand("SELECT CONCAT(nombre, ' ', apellidos) FROM CAMAREROS ORDER BY id", con)
            con.Open()
            Using r = cmd.ExecuteReader()
                While r.Read()
                    vendedor.Items.Add(r.GetString(0))
                End While
            End Using
        End Using
        vendedor.SelectedIndex = 0
    End Sub

    Private Shared Function fecha(texto As String) As Object
        Dim d As Date
        If Date.TryParse(texto, d) Then Return d
        Return DBNull.Value
    End Function

    Private Shared Function marca(c As CheckBox) As String
        Return If(c.Checked, "1", "0")
    End Function

    ''' <summary>Stores the record shown (the same columns CLIENTES.cargar_datos reads) under its code.</summary>
    Private Sub guar_Click(sender As Object, e As EventArgs) Handles guar.Click
        If pw1.Text <> pw2.Text And pw2.Text <> "" Then
            MsgBox("Las contraseñas no coinciden")
            Exit Sub
        End If
        Dim campos As New List(Of KeyValuePair(Of String, Object)) From {
            New KeyValuePair(Of String, Object)("nombre", nombre.Text), New KeyValuePair(Of String, Object)("apellidos", apellidos.Text),
            New KeyValuePair(Of String, Object)("APELLIDOS_2", apellidos2.Text), New KeyValuePair(Of String, Object)("DESC_INVITADO", desc_invi.Text),
            New KeyValuePair(Of String, Object)("TARJETA_REGALO_CC", tarjeta_regalo_cc.Text), New KeyValuePair(Of String, Object)("COD_POSTAL", cod_postal.Text),
            New KeyValuePair(Of String, Object)("PUEDE_USAR_DNI", marca(permi_dni)), New KeyValuePair(Of String, Object)("PUEDE_USAR_TARJETA", marca(permi_tarj)),
            New KeyValuePair(Of String, Object)("PUEDE_USAR_HUELLA", marca(permi_huella)), New KeyValuePair(Of String, Object)("TIPO_INVITADO", Math.Max(t_i_combo.SelectedIndex, 0).ToString),
            New KeyValuePair(Of String, Object)("ID_ASOCIADO", ID_TR_IN.Text), New KeyValuePair(Of String, Object)("TARJETA_CREDITO_TITULAR", TIT_TARJ.Text),
            New KeyValuePair(Of String, Object)("TARJETA_CREDITO_NUMERO", N_TARJ.Text), New KeyValuePair(Of String, Object)("TARJETA_CREDITO_MES_CADUCIDAD", CAD_TARJ_M.Text),
            New KeyValuePair(Of String, Object)("TARJETA_CREDITO_ANO_CADUCIDAD", CAD_TARJ_A.Text), New KeyValuePair(Of String, Object)("TARJETA_CREDITO_CSC", CSC_TARJ.Text),
            New KeyValuePair(Of String, Object)("forma_de_pago", cod_fp.Text), New KeyValuePair(Of String, Object)("municipio", municipio.Text),
            New KeyValuePair(Of String, Object)("cod_Explotacion", cod_explo.Text), New KeyValuePair(Of String, Object)("cod_identificacion", cod_inden.Text),
            New KeyValuePair(Of String, Object)("EMAIL", email.Text), New KeyValuePair(Of String, Object)("telefono", telefono.Text),
            New KeyValuePair(Of String, Object)("telefono_2", telefonoalta2.Text), New KeyValuePair(Of String, Object)("TIPO_CLIENTE", Math.Max(Tcli.SelectedIndex, 0).ToString),
            New KeyValuePair(Of String, Object)("dni", DNI.Text), New KeyValuePair(Of String, Object)("FECHA_NACIMIENTO", fecha(F_NACIMIENTO.Text)),
            New KeyValuePair(Of String, Object)("activo", marca(CheckBox1)), New KeyValuePair(Of String, Object)("saldo", If(saldo.Text = "", "0", saldo.Text)),
            New KeyValuePair(Of String, Object)("saldo_regalo", If(saldo_regalo.Text = "", "0", saldo_regalo.Text)), New KeyValuePair(Of String, Object)("puntos", If(puntos.Text = "", "0", puntos.Text)),
            New KeyValuePair(Of String, Object)("n_tarjeta", ntarjeta.Text), New KeyValuePair(Of String, Object)("password", pw1.Text),
            New KeyValuePair(Of String, Object)("datos_adicionales", dat_adi.Text), New KeyValuePair(Of String, Object)("desc_banco", desc_banco.Text),
            New KeyValuePair(Of String, Object)("iban", iban.Text), New KeyValuePair(Of String, Object)("num_entidad", entidad.Text),
            New KeyValuePair(Of String, Object)("num_oficina", oficina.Text), New KeyValuePair(Of String, Object)("num_DC", dc.Text),
            New KeyValuePair(Of String, Object)("N_CUENTA", ncuenta.Text), New KeyValuePair(Of String, Object)("direccion", direccion.Text),
            New KeyValuePair(Of String, Object)("tarifa_defecto", Math.Max(tarifa.SelectedIndex, 0).ToString), New KeyValuePair(Of String, Object)("TIPO_DOC", Math.Max(tip_doc_dni.SelectedIndex, 0).ToString),
            New KeyValuePair(Of String, Object)("MUNICIPIO_NACIMIENTO", MUNICIPIO_NACIMIENTO.Text), New KeyValuePair(Of String, Object)("PROVINCIA_NACIMIENTO", COD_PROV_NACIMIENTO.Text),
            New KeyValuePair(Of String, Object)("NACIONALIDAD", iso_nacionalidad.Text), New KeyValuePair(Of String, Object)("PAIS_EXPEDICION", paisexpedicion.Text),
            New KeyValuePair(Of String, Object)("F_EXPEDICION", fecha(fexpedicion.Text)), New KeyValuePair(Of String, Object)("F_CADUCIDAD", fecha(fcaducidad.Text)),
            New KeyValuePair(Of String, Object)("TIPO_RESIDENTE", Math.Max(tip_resi.SelectedIndex, 0).ToString), New KeyValuePair(Of String, Object)("DESCUENTO_SUBVENCIONADO", Math.Max(TIPO_dto_fam.SelectedIndex, 0).ToString),
            New KeyValuePair(Of String, Object)("ACEPTA_PUBLICIDAD", marca(AC_PB)), New KeyValuePair(Of String, Object)("ACEPTA_GESTION_CERTIFICADOS", marca(AC_GE_CE)),
            New KeyValuePair(Of String, Object)("CODIGO_MUNICIPIO", cod_muni.Text), New KeyValuePair(Of String, Object)("NUM_TARJETA_SUBVENCION", n_tar_dt_fam.Text),
            New KeyValuePair(Of String, Object)("F_VALIDEZ_DTO_SUBVENCIONADO", fecha(f_cad_dto_fam.Text)),
            New KeyValuePair(Of String, Object)("SEXO", If(RadioButton1.Checked, "M", If(RadioButton2.Checked, "F", "I"))),
            New KeyValuePair(Of String, Object)("pais", cod_pais.Text), New KeyValuePair(Of String, Object)("provincia", cod_prov.Text),
            New KeyValuePair(Of String, Object)("n_provincia", prov.Text),
            New KeyValuePair(Of String, Object)("ultima_modificacion", Now.Date)}
        Dim sql = "UPDATE CLIENTES SET " & String.Join(", ", campos.Select(Function(c, i) c.Key & "=@p" & i)) & " WHERE id=@id"
        Using con As New MySql.Data.MySqlClient.MySqlConnection(Form1.constr), cmd As New MySql.Data.MySqlClient.MySqlCommand(sql, con)
            For i = 0 To campos.Count - 1
                cmd.Parameters.AddWithValue("@p" & i, campos(i).Value)
            Next
            cmd.Parameters.AddWithValue("@id", ncod.Text)
            con.Open()
            cmd.ExecuteNonQuery()
            If huella_nueva Then
                cmd.CommandText = "UPDATE CLIENTES SET UserFIR=@p0 WHERE id=@id"
                cmd.Parameters("@p0").Value = Huella_FIR
                cmd.ExecuteNonQuery()
            End If
        End Using
        If huella_nueva Then
            NSDK.NSDK_DelUser(CInt(ncod.Text))
            NSDK.NSDK_AddFIR(Huella_FIR, CInt(ncod.Text))
            huella_nueva = False
        End If
        cambios_realizados = False
        CLIENTES.realizar_busqueda()
        Hide()
    End Sub

    ' ---- Listing tab: dates, shop and till ----

    Private Sub fechalistados1_Click(sender As Object, e As EventArgs) Handles fechalistados1.Click
        MC1.Visible = True
    End Sub

    Private Sub fechalistados2_Click(sender As Object, e As EventArgs) Handles fechalistados2.Click
        MC2.Visible = True
    End Sub

    Private Sub bloquear_tecla(sender As Object, e As KeyPressEventArgs) Handles fechalistados1.KeyPress, fechalistados2.KeyPress, usuarioslistados.KeyPress, ComboBox1.KeyPress
        e.KeyChar = ChrW(0)
    End Sub

    Private Sub MC1_DateSelected(sender As Object, e As DateRangeEventArgs) Handles MC1.DateSelected, MC1.DateChanged
        fechalistados1.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC2_DateSelected(sender As Object, e As DateRangeEventArgs) Handles MC2.DateSelected, MC2.DateChanged
        fechalistados2.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC_LostFocus(sender As Object, e As EventArgs) Handles MC1.LostFocus, MC2.LostFocus
        CType(sender, Control).Visible = False
    End Sub

    ''' <summary>The tills of the shop chosen ("all" first).</summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged
        usuarioslistados.Items.Clear()
        usuarioslistados.Items.Add("Todas las TPV")
        If ComboBox1.SelectedIndex > 0 Then
            Using con As New MySql.Data.MySqlClient.MySqlConnection(Form1.constr), cmd As New MySql.Data.MySqlClient.MySqlCommand("SELECT t.descripcion FROM TPV t JOIN LOCALES l ON l.id=t.n_local WHERE l.descripcion=@p0 ORDER BY t.id", con)
                cmd.Parameters.AddWithValue("@p0", ComboBox1.Text)
                con.Open()
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        usuarioslistados.Items.Add(r.GetString(0))
                    End While
                End Using
            End Using
        End If
        usuarioslistados.SelectedIndex = 0
    End Sub

    ''' <summary>"Seleccionar fotografía" (Button3): chooses the customer's picture (imagen column) from a file.</summary>
    Private Sub imagenred_Click(sender As Object, e As EventArgs) Handles imagenred.Click, Button3.Click
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim bytes = IO.File.ReadAllBytes(OpenFileDialog1.FileName)
        Using con As New MySql.Data.MySqlClient.MySqlConnection(Form1.constr), cmd As New MySql.Data.MySqlClient.MySqlCommand("UPDATE CLIENTES SET imagen=@p0, filename=@p1 WHERE id=@p2", con)
            cmd.Parameters.AddWithValue("@p0", bytes)
            cmd.Parameters.AddWithValue("@p1", IO.Path.GetFileName(OpenFileDialog1.FileName))
            cmd.Parameters.AddWithValue("@p2", ncod.Text)
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
        Form1.Bytes_imagen(bytes, ncod.Text, PictureBox1)
    End Sub

    ''' <summary>The customer's tickets between the two dates (shop and till when chosen); totals of sales, top-ups and tickets.</summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        Dim sql = "SELECT ID, serie, n_ticket, local, TPV, fecha, hora, tipo, f_pago, importe_total FROM TICKETS WHERE cliente=@p0 AND fecha BETWEEN @p1 AND @p2"
        If ComboBox1.SelectedIndex > 0 Then sql &= " AND local IN (SELECT id FROM LOCALES WHERE descripcion=@p3)"
        If usuarioslistados.SelectedIndex > 0 Then sql &= " AND TPV IN (SELECT id FROM TPV WHERE descripcion=@p4)"
        Dim tabla As New DataTable
        Using con As New MySql.Data.MySqlClient.MySqlConnection(Form1.constr), cmd As New MySql.Data.MySqlClient.MySqlCommand(sql & " ORDER BY fecha, hora", con)
            cmd.Parameters.AddWithValue("@p0", ncod.Text)
            cmd.Parameters.AddWithValue("@p1", If(fechalistados1.Text = "", "1900-01-01", fechalistados1.Text))
            cmd.Parameters.AddWithValue("@p2", If(fechalistados2.Text = "", "9999-12-31", fechalistados2.Text))
            cmd.Parameters.AddWithValue("@p3", ComboBox1.Text)
            cmd.Parameters.AddWithValue("@p4", usuarioslistados.Text)
            Using da As New MySql.Data.MySqlClient.MySqlDataAdapter(cmd)
                da.Fill(tabla)
            End Using
        End Using
        DataGrid4.DataSource = tabla
        Dim importe = Function(f As DataRow) Val(Replace(Convert.ToString(f("importe_total")), ",", "."))
        totv.Text = tabla.Rows.Cast(Of DataRow)().Where(Function(f) Convert.ToString(f("tipo")) <> "Recarga").Sum(importe).ToString("0.00")
        totr.Text = tabla.Rows.Cast(Of DataRow)().Where(Function(f) Convert.ToString(f("tipo")) = "Recarga").Sum(importe).ToString("0.00")
        totti.Text = tabla.Rows.Count.ToString
    End Sub

    ''' <summary>Takes the customer's fingerprint from the reader.</summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim huella = NSDK.NSDK_GetUserFIR()
        If huella = "" Then Exit Sub
        Huella_FIR = huella
        huella_nueva = True
        permi_huella.Checked = True
    End Sub

    ''' <summary>"No fingerprint": the customer cannot identify by fingerprint.</summary>
    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked Then permi_huella.Checked = False
        permi_huella.Enabled = Not CheckBox2.Checked
        Button4.Enabled = Not CheckBox2.Checked
    End Sub

    ''' <summary>A payment form chosen by name puts its code in cod_fp.</summary>
    Private Sub f_pago_SelectedIndexChanged(sender As Object, e As EventArgs) Handles f_pago.SelectedIndexChanged
        If f_pago.SelectedIndex <= 0 Then Exit Sub
        Using con As New MySql.Data.MySqlClient.MySqlConnection(Form1.constr), cmd As New MySql.Data.MySqlClient.MySqlCommand("SELECT id FROM FORMAS_DE_PAGO WHERE descripcion=@p0 ORDER BY id", con)
            cmd.Parameters.AddWithValue("@p0", f_pago.Text)
            con.Open()
            Dim id = cmd.ExecuteScalar()
            If id IsNot Nothing Then cod_fp.Text = Convert.ToString(id).PadLeft(4, "0"c)
        End Using
    End Sub

    ''' <summary>
    ''' Reads an identity document from the document reader (opciones' second port): what arrives goes
    ''' to DATA_RECI and Timer1 puts it in the record; Button15 is enabled again when it ends.
    ''' </summary>
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        Try
            sppuerto2.Close()
            sppuerto2.BaudRate = 9600
            sppuerto2.PortName = opciones.cmbPort2.Text
            sppuerto2.Open()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical)
            Exit Sub
        End Try
        Button15.Enabled = False
        Timer1.Enabled = True
    End Sub

    Private Sub sppuerto2_DataReceived(sender As Object, e As IO.Ports.SerialDataReceivedEventArgs) Handles sppuerto2.DataReceived
        DATA_RECI(sppuerto2.ReadExisting())
    End Sub

    ''' <summary>Chooses the payment form in FORMAS_DE_PAGO, as Button2 the country; cod_fp_TextChanged shows its name.</summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        FORMAS_DE_PAGO.reclamado_por = Me
        Form1.llenar_formas_depago_FORMAS_DE_PAGO()
        FORMAS_DE_PAGO.respuesta = "0000"
        FORMAS_DE_PAGO.ShowDialog()
        cod_fp.Text = FORMAS_DE_PAGO.respuesta
    End Sub

    ''' <summary>As nombre_ and apellidos_TextChanged: marks the document number for the guest register.</summary>
    Private Sub DNI_TextChanged(sender As Object, e As EventArgs) Handles DNI.TextChanged
        If DNI.Text <> "" Then
            O_N_DOC = True
        Else
            O_N_DOC = False
        End If
        If My.Settings.np = "1" Then
            RE_V_1()
        End If
    End Sub

    ' ---- Keypads beside the boxes (as in listvend) ----

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        entrdat.entdatos(nombre, Me, 0)
    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        entrdat.entdatos(apellidos, Me, 0)
    End Sub

    Private Sub PictureBox4_Click(sender As Object, e As EventArgs) Handles PictureBox4.Click
        entrdat.entdatos(telefono, Me, 0)
    End Sub

    Private Sub PictureBox6_Click(sender As Object, e As EventArgs) Handles PictureBox6.Click
        entrdat.entdatos(cod_explo, Me, 0)
    End Sub

    Private Sub PictureBox7_Click(sender As Object, e As EventArgs) Handles PictureBox7.Click
        entrdat.entdatos(cod_inden, Me, 0)
    End Sub

    Private Sub PictureBox8_Click(sender As Object, e As EventArgs) Handles PictureBox8.Click
        entrdat.entdatos(pw1, Me, 1)
    End Sub

    Private Sub PictureBox9_Click(sender As Object, e As EventArgs) Handles PictureBox9.Click
        entrdat.entdatos(pw2, Me, 1)
    End Sub

    Private Sub PictureBox10_Click(sender As Object, e As EventArgs) Handles PictureBox10.Click
        entrdat.entdatos(ntarjeta, Me, 0)
    End Sub

    ''' <summary>Closes the record without storing it.</summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Hide()
    End Sub
End Class
