Imports MySql.Data.MySqlClient

''' <summary>
''' Form1 members of the dining rooms, tables, bookings, attendance list and establishment data
''' windows, and the menu that opens them.
''' </summary>
Partial Public Class Form1

    ''' <summary>
    ''' Fills a list with the dining rooms in number order after a first entry, so that a room's
    ''' position in the list is its number.
    ''' </summary>
    Private Sub llenar_lista_comedores(lista As ComboBox, primero As String)
        lista.Items.Clear()
        lista.Items.Add(primero)
        For Each fila As DataRow In tabla_sql("SELECT descripcion FROM COMEDORES ORDER BY id").Rows
            lista.Items.Add(fila("descripcion").ToString)
        Next
        lista.SelectedIndex = 0
    End Sub

    ' ---- Dining rooms (configMESAS) ----

    Private Sub showgridCOMEDORES()
        configMESAS.DataGrid2.DataSource = tabla_sql("SELECT id AS ID, descripcion AS Descripcion FROM COMEDORES ORDER BY id")
    End Sub

    Public Sub nuevocomedor()
        ejecutar_sql("INSERT INTO COMEDORES (descripcion) VALUES (@p0)", configMESAS.descdepartamento.Text)
        showgridCOMEDORES()
    End Sub

    Public Sub guardarcomedor()
        ejecutar_sql("UPDATE COMEDORES SET descripcion=@p0 WHERE id=@p1", configMESAS.descdepartamenton.Text, Val(configMESAS.coddepartamenton.Text))
        showgridCOMEDORES()
    End Sub

    ' ---- Tables (MESAS) ----

    ''' <summary>The tables of the dining room chosen in depsec; all of them while none is chosen.</summary>
    Public Sub showgridMESAS()
        Dim sql = "SELECT m.id AS ID, c.descripcion AS Comedor, m.n_mesa AS Mesa, m.n_comensales AS Comensales, m.descripcion AS Descripcion FROM MESAS m LEFT JOIN COMEDORES c ON c.id = m.N_comedor"
        If MESAS.depsec.SelectedIndex > 0 Then sql &= " WHERE m.N_comedor = @p0"
        MESAS.DataGrid3.DataSource = tabla_sql(sql & " ORDER BY m.id", MESAS.depsec.SelectedIndex.ToString)
    End Sub

    Public Sub nuevamesa()
        ejecutar_sql("INSERT INTO MESAS (N_comedor, n_mesa, n_comensales, descripcion) VALUES (@p0, @p1, @p2, @p3)",
                    MESAS.depsec.SelectedIndex.ToString, MESAS.n_mesa.Text, MESAS.comensales.Text, MESAS.descseccion.Text)
    End Sub

    Public Sub guardarMESAS()
        ejecutar_sql("UPDATE MESAS SET N_comedor=@p0, n_mesa=@p1, n_comensales=@p2, descripcion=@p3 WHERE id=@p4",
                    MESAS.depsecn.SelectedIndex.ToString, MESAS.n_mesan.Text, MESAS.comensalesn.Text, MESAS.descseccionn.Text, Val(MESAS.codseccionn.Text))
    End Sub

    ''' <summary>The code the next new table will get.</summary>
    Public Function ultmesa() As String
        Return siguiente_codigo("MESAS")
    End Function

    ' ---- Bookings (RESERVAS) ----

    ''' <summary>The tables of the dining room chosen in one list go into the other.</summary>
    Private Sub llenar_lista_mesas(comedor As ComboBox, mesa As ComboBox)
        mesa.Items.Clear()
        If comedor.SelectedIndex <= 0 Then
            mesa.Text = "Seleccionar Comedor primero."
            Exit Sub
        End If
        For Each fila As DataRow In tabla_sql("SELECT n_mesa FROM MESAS WHERE N_comedor = @p0 ORDER BY id", comedor.SelectedIndex.ToString).Rows
            mesa.Items.Add(fila("n_mesa").ToString)
        Next
        mesa.Text = ""
    End Sub

    Public Sub llenarMESAS()
        llenar_lista_mesas(RESERVAS.ComboBox2, RESERVAS.ComboBox3)
    End Sub

    Public Sub llenarMESAS_modi()
        llenar_lista_mesas(RESERVAS.comedor2, RESERVAS.mesa2)
    End Sub

    ''' <summary>
    ''' A table is taken on a day when another booking has it that day. Sets RESERVAS.occ and
    ''' shows the answer in Label14.
    ''' </summary>
    Private Sub comprobar_mesa(comedor As ComboBox, mesa As ComboBox, fecha As String, excepto As String)
        If comedor.SelectedIndex <= 0 OrElse mesa.Text = "" OrElse Not mesa.Items.Contains(mesa.Text) OrElse fecha = "" Then
            RESERVAS.Label14.Text = "Seleccione comedor, mesa y fecha"
            RESERVAS.occ = True
            Exit Sub
        End If
        RESERVAS.occ = CLng(tabla_sql("SELECT COUNT(*) FROM RESERVAS WHERE comedor = @p0 AND mesa = @p1 AND fecha = @p2 AND id <> @p3",
                                 comedor.SelectedIndex.ToString, mesa.Text, fecha, Val(excepto)).Rows(0)(0)) > 0
        RESERVAS.Label14.Text = If(RESERVAS.occ, "Mesa ocupada", "Disponible")
    End Sub

    Public Sub comprobarMESAS()
        comprobar_mesa(RESERVAS.ComboBox2, RESERVAS.ComboBox3, RESERVAS.fechareservas.Text, "0")
    End Sub

    Public Sub comprobarMESAS2()
        comprobar_mesa(RESERVAS.comedor2, RESERVAS.mesa2, RESERVAS.fechareserva2.Text, RESERVAS.Label30.Text)
    End Sub

    Public Sub Guardar_reserva()
        With RESERVAS
            ejecutar_sql("INSERT INTO RESERVAS (local, cod_cliente, nombre_cliente, apellidos_cliente, telefono_cliente, comedor, mesa, comensales, fecha, hora, comentarios) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10)",
                        Nlocal.Text, .cod.Text, .nombre.Text, .apellidos.Text, .telefono.Text, .ComboBox2.SelectedIndex.ToString, .ComboBox3.Text, .comensales.Text, .fechareservas.Text, .hora.Text, .comentarios.Text)
        End With
    End Sub

    Public Sub MODIFICAR_reserva()
        With RESERVAS
            ejecutar_sql("UPDATE RESERVAS SET cod_cliente=@p0, nombre_cliente=@p1, apellidos_cliente=@p2, telefono_cliente=@p3, comedor=@p4, mesa=@p5, comensales=@p6, fecha=@p7, hora=@p8, comentarios=@p9 WHERE id=@p10",
                        .cod2.Text, .nombre2.Text, .apellidos2.Text, .telefono2.Text, .comedor2.SelectedIndex.ToString, .mesa2.Text, .comensales2.Text, .fechareserva2.Text, .hora2.Text, .comentarios2.Text, Val(.Label30.Text))
        End With
    End Sub

    Private Const sql_reservas As String = "SELECT r.id AS ID, r.nombre_cliente AS Nombre, r.apellidos_cliente AS Apellidos, r.telefono_cliente AS Telefono, c.descripcion AS Comedor, r.mesa AS Mesa, r.comensales AS Comensales, DATE_FORMAT(r.fecha, '%Y-%m-%d') AS Fecha, r.hora AS Hora, r.comentarios AS Comentarios FROM RESERVAS r LEFT JOIN COMEDORES c ON c.id = r.comedor WHERE r.fecha = @p0"

    ''' <summary>The bookings of the day in fechalistados1 for the dining room chosen in ComboBox1.</summary>
    Public Sub showgridRESERVAS()
        RESERVAS.datagrid2.DataSource = tabla_sql(sql_reservas & " AND r.comedor = @p1 ORDER BY r.hora, r.id", RESERVAS.fechalistados1.Text, RESERVAS.ComboBox1.SelectedIndex.ToString)
    End Sub

    ''' <summary>The bookings of the day in fechalistados1 in every dining room.</summary>
    Public Sub showgridRESERVAS_todos()
        RESERVAS.datagrid2.DataSource = tabla_sql(sql_reservas & " ORDER BY r.hora, r.id", RESERVAS.fechalistados1.Text)
    End Sub

    ''' <summary>Customers whose name or surname holds the text, in the bookings' customer grids.</summary>
    Public Sub showgridbus(texto As String)
        Dim t = tabla_sql("SELECT id AS ID, nombre AS Nombre, apellidos AS Apellidos, telefono AS Telefono FROM CLIENTES WHERE nombre LIKE @p0 OR apellidos LIKE @p0 ORDER BY id", "%" & texto & "%")
        RESERVAS.DataGrid1.DataSource = t
        RESERVAS.DataGridView1.DataSource = t
    End Sub

    Public Sub showgridbusid(texto As String)
        RESERVAS.DataGrid1.DataSource = tabla_sql("SELECT id AS ID, nombre AS Nombre, apellidos AS Apellidos, telefono AS Telefono FROM CLIENTES WHERE id = @p0", Val(texto))
    End Sub

    ' ---- Attendance list ----

    ''' <summary>The customers' visits between the two dates of Listado_asistencia.</summary>
    Public Sub showgridass()
        Listado_asistencia.DataGrid4.DataSource = tabla_sql("SELECT a.id_cliente AS Codigo, TRIM(CONCAT(IFNULL(c.nombre, ''), ' ', IFNULL(c.apellidos, ''))) AS Cliente, DATE_FORMAT(a.fecha, '%Y-%m-%d') AS Fecha, a.hora AS Hora FROM ASISTENCIAS a LEFT JOIN CLIENTES c ON c.id = a.id_cliente WHERE a.fecha BETWEEN @p0 AND @p1 ORDER BY a.fecha, a.hora",
            If(Listado_asistencia.fechalistados1.Text = "", "1900-01-01", Listado_asistencia.fechalistados1.Text),
            If(Listado_asistencia.fechalistados2.Text = "", "9999-12-31", Listado_asistencia.fechalistados2.Text))
    End Sub

    ' ---- Establishment data ----

    ''' <summary>
    ''' Posts the login command to the establishment service (the setting url_melrotro, when set,
    ''' stands for the address given) and tells whether it accepted it.
    ''' </summary>
    Public Function PostData_login(datos As String, url As String) As Boolean
        Try
            Dim destino = If(My.Settings.url_melrotro <> "", My.Settings.url_melrotro, url)
            Using cliente As New Net.WebClient()
                cliente.Headers(Net.HttpRequestHeader.ContentType) = "text/xml; charset=utf-8"
                cliente.Encoding = System.Text.Encoding.UTF8
                Return CStr(XDocument.Parse(cliente.UploadString(destino, datos)).Root.Element("respuesta")?.Attribute("estado")) = "OK"
            End Using
        Catch ex As Exception
            insertar_notificacion(" Error " & ex.Message)
            Return False
        End Try
    End Function

    ' ---- Menu ----

    Public Sub menu_tables_devices_misc()
        Dim menu As New ToolStripMenuItem("Mesas y reservas")
        menu.DropDownItems.Add("Comedores", Nothing, Sub()
                                                         showgridCOMEDORES()
                                                         configMESAS.Show()
                                                     End Sub)
        menu.DropDownItems.Add("Mesas", Nothing, Sub()
                                                     llenar_lista_comedores(MESAS.depsec, "Seleccione comedor")
                                                     llenar_lista_comedores(MESAS.depsecn, "Seleccione comedor")
                                                     showgridMESAS()
                                                     MESAS.codseccion.Text = ultmesa()
                                                     MESAS.Show()
                                                 End Sub)
        menu.DropDownItems.Add("Comedor virtual", Nothing, Sub() COMEDOR_VIRTUAL.Show())
        menu.DropDownItems.Add("Reservas", Nothing, Sub()
                                                        RESERVAS.fechalistados1.Text = Now.ToString("yyyy-MM-dd")
                                                        llenar_lista_comedores(RESERVAS.ComboBox1, "Todos")
                                                        llenar_lista_comedores(RESERVAS.ComboBox2, "Seleccione comedor")
                                                        llenar_lista_comedores(RESERVAS.comedor2, "Seleccione comedor")
                                                        RESERVAS.Show()
                                                    End Sub)
        menu.DropDownItems.Add("Listado de asistencias", Nothing, Sub() Listado_asistencia.Show())
        menu.DropDownItems.Add("Datos del establecimiento", Nothing, Sub() datos_establecimiento_melrotro.Show())
        menu.DropDownItems.Add("Firma", Nothing, Sub() SignView.ShowDialog())
        MenuStrip1.Items.Add(menu)
    End Sub
End Class
