Imports MySql.Data.MySqlClient

''' <summary>
''' Main window. It keeps the connection settings (in the hidden panel "datos", read by the other
''' windows), the shared MySQL connections dbCon…dbCon6 and the helpers that many windows call.
''' Its menu opens the windows that no other window opens; its menu_… members add the items.
''' </summary>
Public Class Form1

    Public dbCon, dbCon2, dbCon3, dbCon4, dbCon6 As MySqlConnection
    ''' <summary>Connection string built by Conexion from the settings in the hidden boxes.</summary>
    Public constr As String
    ''' <summary>VAT rate (text) of each TIPOS_DE_IVA row, indexed by its ID.</summary>
    Public tipo_iva_indice(7) As String
    ''' <summary>
    ''' The establishment account that Datos del establecimiento saved last (settings
    ''' identificador_melrotro and contrasena_melrotro, encrypted; CONFIGURACION keeps the first one
    ''' saved), as the VIP windows send it: read when sent, from the start and after each save.
    ''' </summary>
    Public ReadOnly Property identificador_vip As String
        Get
            Return New encriptador().DesencriptarCadena(My.Settings.identificador_melrotro)
        End Get
    End Property
    Public ReadOnly Property contraseña_vip As String
        Get
            Return New encriptador().DesencriptarCadena(My.Settings.contrasena_melrotro)
        End Get
    End Property

    Public ReadOnly Property AppPath As String
        Get
            Return Application.StartupPath
        End Get
    End Property

    ''' <summary>
    ''' Start of the program, called by ini: copies the settings into the hidden boxes, connects,
    ''' shows the splash, loads the station's data and shows the main window.
    ''' </summary>
    Public Sub iniciar_todo()
        server.Text = My.Settings.ip_servidor_principal
        server2.Text = My.Settings.ip_servidor_local
        nbd.Text = My.Settings.n_bd
        password.Text = My.Settings.pass_servidor_principal
        password2.Text = My.Settings.pass_Servidor_local
        port.Text = My.Settings.port_servidor_principal
        port2.Text = My.Settings.port_servidor_local
        usu_prin.Text = My.Settings.usuario_principal
        usu_loc.Text = My.Settings.usuario_local
        rut_serv.Text = My.Settings.ruta_comp_servidor_principal
        rut_serv2.Text = My.Settings.ruta_comp_servidor_local
        Nlocal.Text = My.Settings.n_local
        ntpv.Text = My.Settings.n_tpv
        simbolo_moneda.Text = My.Settings.Simbolo_moneda
        ver.Text = Application.ProductVersion
        AddHandler Application.Idle, AddressOf reactivar_ventanas
        Conexion()
        inicio.Show()
        inicio.Timer1.Enabled = True
        Try
            cargar_datos_inicio()
        Catch ex As Exception
            ' Without a database the user can still reach the connection settings from the menu.
            MsgBox("No se pudo conectar con la base de datos: " & ex.Message)
        End Try
        menu_master_data()
        menu_labels_offers_imports()
        menu_tills_cash()
        menu_tables_devices_misc()
        menu_families_stock()
        menu_tpv()
        menu_customers()
        menu_articles()
        menu_tickets_cash()
        menu_orders_options()
        menu_documents()
        menu_mas()
        Show()
    End Sub

    ''' <summary>
    ''' Under Mono a modal window that ends with Me.Hide (as most dialogs here do) leaves the windows
    ''' behind it disabled: a dialog that opened it is enabled again at once, the other windows once
    ''' no modal window is shown. Windows hidden meanwhile (which Mono drops from OpenForms) are
    ''' remembered, or a dialog hidden while disabled could not be shown again; so are the windows'
    ''' default instances, hidden or not (a dialog may be hidden before it is seen disabled).
    ''' </summary>
    Private deshabilitadas As New List(Of Form)

    Private Sub reactivar_ventanas(sender As Object, e As EventArgs)
        Dim abiertas = Application.OpenForms.Cast(Of Form).ToList()
        deshabilitadas.AddRange(abiertas.Where(Function(f) Not f.Enabled).Except(deshabilitadas))
        Dim modales = abiertas.Where(Function(f) f.Visible AndAlso f.Modal).ToList()
        If modales.Count > 0 Then
            If Not modales.Any(Function(f) f.Enabled) Then modales.ForEach(Sub(f) f.Enabled = True)
            Exit Sub
        End If
        For Each f In deshabilitadas.Concat(abiertas).Concat(ventanas_hechas())
            If Not f.IsDisposed AndAlso Not f.Enabled Then f.Enabled = True
        Next
        deshabilitadas.Clear()
    End Sub

    ''' <summary>The windows' default instances made so far (My.Forms), hidden ones too.</summary>
    Private Shared ReadOnly campos_ventanas As Reflection.FieldInfo() = GetType(My.MyProject.MyForms).GetFields().Where(Function(c) GetType(Form).IsAssignableFrom(c.FieldType)).ToArray()
    Private Function ventanas_hechas() As IEnumerable(Of Form)
        Return campos_ventanas.Select(Function(c) CType(c.GetValue(My.MyProject.Forms), Form)).Where(Function(f) f IsNot Nothing)
    End Function

    ''' <summary>Rows of a query, for a grid or a list. Parameters are named @p0, @p1 …</summary>
    Friend Function tabla_sql(ByVal sql As String, ByVal ParamArray valores() As Object) As DataTable
        Dim tabla As New DataTable
        Using con As New MySqlConnection(constr), cmd As New MySqlCommand(sql, con)
            For i = 0 To valores.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            Using da As New MySqlDataAdapter(cmd)
                da.Fill(tabla)
            End Using
        End Using
        Return tabla
    End Function

    ''' <summary>Runs a statement (parameters @p0, @p1 …) and gives the number of rows it changed.</summary>
    Private Function ejecutar_sql(ByVal sql As String, ByVal ParamArray valores() As Object) As Integer
        Using con As New MySqlConnection(constr), cmd As New MySqlCommand(sql, con)
            For i = 0 To valores.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            con.Open()
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>The first value of a query's first row, as text ("" when there is no row).</summary>
    Private Function valor_sql(ByVal sql As String, ByVal ParamArray valores() As Object) As String
        Dim t = tabla_sql(sql, valores)
        Return If(t.Rows.Count = 0, "", Convert.ToString(t.Rows(0)(0)))
    End Function

    ''' <summary>Fills a list with a query's first column, after a first item when one is given.</summary>
    Private Sub llenar_lista(ByVal combo As ComboBox, ByVal primero As String, ByVal sql As String, ByVal ParamArray valores() As Object)
        combo.Items.Clear()
        If primero <> "" Then combo.Items.Add(primero)
        For Each fila As DataRow In tabla_sql(sql, valores).Rows
            combo.Items.Add(Convert.ToString(fila(0)))
        Next
    End Sub

    ''' <summary>The next free id of a table (its largest id plus one).</summary>
    Private Function siguiente_codigo(ByVal tabla As String) As String
        Return Convert.ToString(tabla_sql("SELECT IFNULL(MAX(id), 0) + 1 FROM `" & tabla & "`").Rows(0)(0))
    End Function

    Private Sub cargar_datos_inicio()
        Using con As New MySqlConnection(constr)
            con.Open()
            Dim cmd As New MySqlCommand("SELECT ID, tipo FROM TIPOS_DE_IVA", con)
            Using r = cmd.ExecuteReader()
                While r.Read()
                    If r.GetInt32(0) >= 0 And r.GetInt32(0) <= 7 Then tipo_iva_indice(r.GetInt32(0)) = r("tipo").ToString
                End While
            End Using
            ' The options' VAT list: item n is the rate of VAT type n (the invoices read items 1 to 4).
            opciones.iva.Items.Clear() : opciones.iva.Items.AddRange(tipo_iva_indice.Select(Function(t) If(t, "0")).ToArray())
            cmd = New MySqlCommand("SELECT descripcion FROM LOCALES WHERE id=@id", con)
            cmd.Parameters.AddWithValue("@id", Nlocal.Text)
            Local.Text = If(cmd.ExecuteScalar(), "").ToString
        End Using
        EMPRESA.cargar_datos()
    End Sub

    ''' <summary>
    ''' Builds the connection string from the hidden boxes and makes the shared connections anew,
    ''' closed: the callers open them.
    ''' </summary>
    Public Sub Conexion()
        constr = "server=" & server.Text & ";port=" & If(port.Text = "", "3306", port.Text) & ";user id=" & usu_prin.Text & ";password=" & password.Text & ";database=" & nbd.Text & ";Convert Zero Datetime=True"
        For Each c In {dbCon, dbCon2, dbCon3, dbCon4, dbCon6}
            If c IsNot Nothing Then c.Close()
        Next
        dbCon = New MySqlConnection(constr)
        dbCon2 = New MySqlConnection(constr)
        dbCon3 = New MySqlConnection(constr)
        dbCon4 = New MySqlConnection(constr)
        dbCon6 = New MySqlConnection(constr)
    End Sub

    ''' <summary>Stores the account code and password that CrearBD asks for.</summary>
    Public Sub datos_conexion(ByVal codigo As String, ByVal pass As String)
        My.Settings.cod_ew = codigo
        My.Settings.pass_ew = pass
        My.Settings.Save()
        insertar_CONFIGURACION("cod_ew.dp", My.Settings.cod_ew, True)
        insertar_CONFIGURACION("pass_ew.dp", My.Settings.pass_ew, True)
    End Sub

    ''' <summary>Writes a batch file holding the command; False when it cannot be written.</summary>
    Public Function creararchivobat(ByVal comando As String, ByVal ruta As String, ByVal cabecera As String) As Boolean
        Try
            IO.File.WriteAllText(ruta, If(cabecera = "", "", cabecera & vbCrLf) & comando & vbCrLf)
            Return True
        Catch ex As Exception
            Return False
        End Try
    End Function

    ''' <summary>Saves the settings and closes the connections before the program ends.</summary>
    Public Sub salir()
        My.Settings.Save()
        For Each c In {dbCon, dbCon2, dbCon3, dbCon4, dbCon6}
            If c IsNot Nothing Then c.Close()
        Next
    End Sub

    ''' <summary>An amount as text with two decimals in the current culture, e.g. 45 → "45,00".</summary>
    Public Function poner_ceros_importes(ByVal importe As Object) As String
        Return Format(CDbl(importe), "0.00")
    End Function

    ''' <summary>
    ''' A message that closes by itself after the given seconds, so the sale screen is not blocked.
    ''' tipo 1 is information, any other value a warning.
    ''' </summary>
    Public Sub Msg_temp(ByVal segundos As Integer, ByVal titulo As String, ByVal texto As String, ByVal tipo As Integer)
        Dim aviso As New Form With {.Text = If(tipo = 1, "Información", "Aviso"), .Size = New Size(420, 160), .StartPosition = FormStartPosition.CenterScreen, .TopMost = True, .ShowInTaskbar = False, .Name = "Msg_temp"}
        aviso.Controls.Add(New Label With {.Text = titulo & vbCrLf & texto, .Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter, .Name = "mensaje"})
        Dim reloj As New Timer With {.Interval = Math.Max(1, segundos) * 1000}
        AddHandler reloj.Tick, Sub()
                                   reloj.Stop()
                                   aviso.Close()
                               End Sub
        aviso.Show()
        reloj.Start()
    End Sub

    ''' <summary>Stores a line in NOTIFICACIONES with the current date and time.</summary>
    Public Sub insertar_notificacion(ByVal texto As String)
        Try
            Using con As New MySqlConnection(constr), cmd As New MySqlCommand("INSERT INTO NOTIFICACIONES (fecha, notificacion) VALUES (@f, @n)", con)
                cmd.Parameters.AddWithValue("@f", Now)
                cmd.Parameters.AddWithValue("@n", texto)
                con.Open()
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>Fills NOTIFICACIONES' grid with the lines between its two dates.</summary>
    Public Sub show_NOTIFICACIONES()
        Dim tabla As New DataTable
        Using con As New MySqlConnection(constr), cmd As New MySqlCommand("SELECT id, fecha, notificacion FROM NOTIFICACIONES WHERE DATE(fecha) BETWEEN @d1 AND @d2 ORDER BY id", con)
            cmd.Parameters.AddWithValue("@d1", If(NOTIFICACIONES.fechalistados1.Text = "", "1900-01-01", NOTIFICACIONES.fechalistados1.Text))
            cmd.Parameters.AddWithValue("@d2", If(NOTIFICACIONES.fechalistados2.Text = "", "9999-12-31", NOTIFICACIONES.fechalistados2.Text))
            Dim da As New MySqlDataAdapter(cmd)
            da.Fill(tabla)
        End Using
        NOTIFICACIONES.DataGrid4.DataSource = tabla
    End Sub

    ''' <summary>Records the error and shows it for a few seconds.</summary>
    Public Sub gestion_de_error(ByVal texto As String)
        insertar_notificacion(" Error " & texto)
        Msg_temp(5, "Error ", texto, 2)
    End Sub

    ''' <summary>
    ''' Keeps a setting also in the CONFIGURACION table under its key, so other stations can read
    ''' it. With reemplazar False an existing value is kept.
    ''' </summary>
    Public Sub insertar_CONFIGURACION(ByVal clave As String, ByVal valor As String, ByVal reemplazar As Boolean)
        Try
            Using con As New MySqlConnection(constr), cmd As New MySqlCommand(If(reemplazar, "REPLACE", "INSERT IGNORE") & " INTO CONFIGURACION (id, VALOR) VALUES (@id, @v)", con)
                cmd.Parameters.AddWithValue("@id", clave)
                cmd.Parameters.AddWithValue("@v", valor)
                con.Open()
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            insertar_notificacion(" Error " & ex.Message)
        End Try
    End Sub

    ''' <summary>Changes the value of the CONFIGURACION row with that id.</summary>
    Public Sub UPDATE_CONFIGURACION(ByVal valor As String, ByVal id As Object)
        Try
            Using con As New MySqlConnection(constr), cmd As New MySqlCommand("UPDATE CONFIGURACION SET VALOR=@v WHERE id=@id", con)
                cmd.Parameters.AddWithValue("@v", valor)
                cmd.Parameters.AddWithValue("@id", id.ToString)
                con.Open()
                cmd.ExecuteNonQuery()
            End Using
        Catch ex As Exception
            insertar_notificacion(" Error " & ex.Message)
        End Try
    End Sub

    ''' <summary>Shows the picture stored in a BLOB in the picture box; nothing when it can't be read.</summary>
    Public Sub Bytes_imagen(ByVal Bin() As Byte, ByVal nombre As String, ByVal picture As PictureBox)
        Try
            Using ms As New IO.MemoryStream(Bin)
                picture.Image = New Bitmap(Image.FromStream(ms))
            End Using
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>Loads a picture file reduced to fit 200×200, keeping its proportions.</summary>
    Public Function resizeImage(ByVal ruta As String) As Image
        Using original As Image = Image.FromFile(ruta)
            Dim escala As Double = Math.Min(1.0, Math.Min(200 / original.Width, 200 / original.Height))
            Return New Bitmap(original, CInt(original.Width * escala), CInt(original.Height * escala))
        End Using
    End Function

    ''' <summary>Saves the rows of a grid as a CSV file that a spreadsheet opens.</summary>
    Public Sub Exportar(ByVal grid As DataGridView)
        Dim dialogo As New SaveFileDialog With {.Filter = "CSV (*.csv)|*.csv", .FileName = "exportacion.csv"}
        If dialogo.ShowDialog() <> DialogResult.OK Then Exit Sub
        Dim texto As New System.Text.StringBuilder
        texto.AppendLine(String.Join(";", grid.Columns.Cast(Of DataGridViewColumn).Select(Function(c) c.HeaderText)))
        For Each fila As DataGridViewRow In grid.Rows
            If Not fila.IsNewRow Then texto.AppendLine(String.Join(";", fila.Cells.Cast(Of DataGridViewCell).Select(Function(c) Convert.ToString(c.Value))))
        Next
        IO.File.WriteAllText(dialogo.FileName, texto.ToString, System.Text.Encoding.UTF8)
    End Sub

    Private Sub DatosConexionToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles DatosConexionToolStripMenuItem.Click
        datcon.nbd.Text = My.Settings.n_bd
        datcon.serv.Text = My.Settings.ip_servidor_principal
        datcon.usu_prin.Text = My.Settings.usuario_principal
        datcon.pass.Text = My.Settings.pass_servidor_principal
        datcon.port.Text = My.Settings.port_servidor_principal
        datcon.rut.Text = My.Settings.ruta_comp_servidor_principal
        datcon.serv2.Text = My.Settings.ip_servidor_local
        datcon.usu_loc.Text = My.Settings.usuario_local
        datcon.pass2.Text = My.Settings.pass_Servidor_local
        datcon.port2.Text = My.Settings.port_servidor_local
        datcon.rut2.Text = My.Settings.ruta_comp_servidor_local
        datcon.Show()
    End Sub

    Private Sub CrearBDToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles CrearBDToolStripMenuItem.Click
        CrearBD.Show()
    End Sub

    Private Sub EmpresaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EmpresaToolStripMenuItem.Click
        EMPRESA.Show()
    End Sub

    Private Sub NotificacionesToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles NotificacionesToolStripMenuItem.Click
        NOTIFICACIONES.Show()
    End Sub

    Private Sub AcercaToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles AcercaToolStripMenuItem.Click
        acerca.Show()
    End Sub

    Private Sub SalirToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles SalirToolStripMenuItem.Click
        salir()
        ini.Close()
    End Sub

    Private Sub Form1_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        salir()
        ini.Close()
    End Sub
End Class
