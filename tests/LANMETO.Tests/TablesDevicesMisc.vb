Imports NBioBSPCOMLib

''' <summary>
''' Dining rooms, tables, bookings, attendance list, establishment data, card reader, fingerprint,
''' signature pad and S3 files, driven from Form1's menu "Mesas y reservas" as the program does.
''' </summary>
<Collection("programa")>
Public Class TablesDevicesMisc

    Private Shared Sub Menu(texto As String)
        Dim raiz = F.Form1.MenuStrip1.Items.OfType(Of ToolStripMenuItem).First(Function(m) m.Text = "Mesas y reservas")
        raiz.DropDownItems.OfType(Of ToolStripMenuItem).First(Function(m) m.Text = texto).PerformClick()
    End Sub

    Private Shared Function Avisos() As String
        Esperar(500)
        SyncLock Mensajes
            Dim t = String.Join(" | ", Mensajes)
            Mensajes.Clear()
            Return t
        End SyncLock
    End Function

    Private Shared Function Filas(grid As Func(Of DataGridView), columna As String) As List(Of String)
        Return Ui(Function() grid().Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) Convert.ToString(r.Cells(columna).Value)).ToList())
    End Function

    ''' <summary>Adds a dining room through its window and gives its number.</summary>
    Private Shared Function NuevoComedor(nombre As String) As Integer
        Ui(Sub()
               Menu("Comedores")
               F.configMESAS.descdepartamento.Text = nombre
               F.configMESAS.Button1.PerformClick()
           End Sub)
        Return CInt(Valor("SELECT MAX(id) FROM COMEDORES WHERE descripcion=@p0", nombre))
    End Function

    <Fact>
    Sub Comedores_y_mesas_se_dan_de_alta_y_se_listan()
        Avisos()
        Dim marca = "T" & Now.Ticks.ToString.Substring(10)
        Dim c1 = NuevoComedor("Terraza " & marca)
        Dim c2 = NuevoComedor("Salon " & marca)
        Assert.Contains("Salon " & marca, Filas(Function() F.configMESAS.DataGrid2, "Descripcion"))
        ' An empty description is refused.
        Ui(Sub()
               F.configMESAS.descdepartamento.Text = ""
               F.configMESAS.Button1.PerformClick()
           End Sub)
        Assert.NotEqual("", Avisos())
        ' A room renamed from the grid.
        Ui(Sub()
               F.configMESAS.coddepartamenton.Text = c2.ToString
               F.configMESAS.descdepartamenton.Text = "Salon grande " & marca
               F.configMESAS.guardep.PerformClick()
           End Sub)
        Assert.Equal("Salon grande " & marca, Valor("SELECT descripcion FROM COMEDORES WHERE id=@p0", c2))

        ' Two tables in the first room, placed by its position in the list.
        Ui(Sub() Menu("Mesas"))
        Assert.Equal(c1, Ui(Function() F.MESAS.depsec.Items.IndexOf("Terraza " & marca)))
        For Each n In {"1", "2"}
            Ui(Sub()
                   F.MESAS.depsec.SelectedIndex = c1
                   F.MESAS.n_mesa.Text = n
                   F.MESAS.comensales.Text = "4"
                   F.MESAS.descseccion.Text = "Mesa " & n & " " & marca
                   F.MESAS.Button1.PerformClick()
               End Sub)
        Next
        Assert.Equal(2L, Valor("SELECT COUNT(*) FROM MESAS WHERE N_comedor=@p0 AND descripcion LIKE @p1", c1.ToString, "%" & marca))
        Assert.Equal({"Mesa 1 " & marca, "Mesa 2 " & marca}, Filas(Function() F.MESAS.DataGrid3, "Descripcion"))
        Assert.Equal(Valor("SELECT MAX(id)+1 FROM MESAS").ToString, Ui(Function() F.MESAS.codseccion.Text))
        ' Without description the table is refused.
        Ui(Sub()
               F.MESAS.depsec.SelectedIndex = c1
               F.MESAS.n_mesa.Text = "3"
               F.MESAS.descseccion.Text = ""
               F.MESAS.Button1.PerformClick()
           End Sub)
        Assert.NotEqual("", Avisos())
        Assert.Equal(2L, Valor("SELECT COUNT(*) FROM MESAS WHERE N_comedor=@p0", c1.ToString))
        ' A table is loaded from the grid and changed.
        Dim idMesa = CInt(Valor("SELECT id FROM MESAS WHERE descripcion=@p0", "Mesa 2 " & marca))
        Ui(Sub()
               Dim fila = F.MESAS.DataGrid3.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells(0).Value) = idMesa).Index
               F.MESAS.DataGrid3.CurrentCell = F.MESAS.DataGrid3.Rows(fila).Cells(1)
               Dim metodo = GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
               metodo.Invoke(F.MESAS.DataGrid3, {New DataGridViewCellEventArgs(1, fila)})
               F.MESAS.comensalesn.Text = "6"
               F.MESAS.guarsec.PerformClick()
           End Sub)
        Assert.Equal("6", Valor("SELECT n_comensales FROM MESAS WHERE id=@p0", idMesa))
    End Sub

    <Fact>
    Sub Reservas_se_guardan_cambian_y_se_listan_por_dia()
        Avisos()
        Dim marca = "R" & Now.Ticks.ToString.Substring(10)
        Dim c = NuevoComedor("Comedor " & marca)
        Ejecutar("INSERT INTO MESAS (N_comedor, n_mesa, n_comensales, descripcion) VALUES (@p0,'7','4',@p1),(@p0,'8','2',@p1)", c.ToString, marca)
        Dim dia = "2031-05-" & (10 + CInt(Now.Ticks Mod 18)).ToString
        Ejecutar("DELETE FROM RESERVAS WHERE fecha=@p0", dia)
        Ui(Sub() Menu("Reservas"))
        Dim reservar = Sub(mesa As String, nombre As String)
                           Ui(Sub()
                                  With F.RESERVAS
                                      .Button2.PerformClick()
                                      .ComboBox2.SelectedIndex = c
                                      .ComboBox3.Text = mesa
                                      .fechareservas.Text = dia
                                      .nombre.Text = nombre
                                      .comensales.Text = "3"
                                      .hora.Text = "2130"
                                      .Button6.PerformClick()
                                  End With
                              End Sub)
                       End Sub
        reservar("7", "Ana " & marca)
        reservar("8", "Luis " & marca)
        Assert.Equal(2L, Valor("SELECT COUNT(*) FROM RESERVAS WHERE fecha=@p0 AND comedor=@p1", dia, c.ToString))
        ' The same table on the same day is taken: not saved.
        reservar("7", "Eva " & marca)
        Assert.Equal("Mesa ocupada", Ui(Function() F.RESERVAS.Label14.Text))
        Assert.Equal(0L, Valor("SELECT COUNT(*) FROM RESERVAS WHERE nombre_cliente=@p0", "Eva " & marca))
        ' Without name nor surname the booking is refused.
        Ui(Sub()
               With F.RESERVAS
                   .ComboBox2.SelectedIndex = c
                   .ComboBox3.Text = "8"
                   .fechareservas.Text = "2031-06-01"
                   .nombre.Text = ""
                   .apellidos.Text = ""
                   .comensales.Text = "2"
                   .Button6.PerformClick()
               End With
           End Sub)
        Assert.NotEqual("", Avisos())

        ' The day's list, all rooms and this room.
        Ui(Sub()
               F.RESERVAS.Button1.PerformClick()
               F.RESERVAS.fechalistados1.Text = dia
               F.RESERVAS.ComboBox1.SelectedIndex = 0
               F.RESERVAS.Button8.PerformClick()
           End Sub)
        Assert.Equal({"Ana " & marca, "Luis " & marca}, Filas(Function() F.RESERVAS.datagrid2, "Nombre"))
        Ui(Sub()
               F.RESERVAS.ComboBox1.SelectedIndex = c
               F.RESERVAS.Button8.PerformClick()
           End Sub)
        Assert.Equal(2, Filas(Function() F.RESERVAS.datagrid2, "Nombre").Count)
        Assert.Equal("21:30", Filas(Function() F.RESERVAS.datagrid2, "Hora")(0))

        ' Change Luis's booking to table 7: taken by Ana; then to another day: saved.
        Dim id = CInt(Valor("SELECT id FROM RESERVAS WHERE nombre_cliente=@p0", "Luis " & marca))
        Ui(Sub()
               F.RESERVAS.id_t.Text = Str(id)
               F.RESERVAS.Button9.PerformClick()
           End Sub)
        Assert.Equal("8", Ui(Function() F.RESERVAS.mesa2.Text))
        Ui(Sub()
               F.RESERVAS.mesa2.Text = "7"
               F.RESERVAS.Button12.PerformClick()
           End Sub)
        Assert.Equal("Mesa ocupada", Ui(Function() F.RESERVAS.Label14.Text))
        Ui(Sub()
               F.RESERVAS.fechareserva2.Text = "2031-07-01"
               F.RESERVAS.comensales2.Text = "5"
               F.RESERVAS.Button12.PerformClick()
           End Sub)
        Assert.Equal("5", Valor("SELECT comensales FROM RESERVAS WHERE id=@p0", id))
        Assert.Equal("7", Valor("SELECT mesa FROM RESERVAS WHERE id=@p0", id))
        Assert.Equal(New Date(2031, 7, 1), Valor("SELECT fecha FROM RESERVAS WHERE id=@p0", id))
        Assert.Equal({"Ana " & marca}, Filas(Function() F.RESERVAS.datagrid2, "Nombre"))
    End Sub

    <Fact>
    Sub El_listado_de_asistencias_se_muestra_y_se_imprime()
        Avisos()
        Dim marca = "A" & Now.Ticks.ToString.Substring(10)
        Ejecutar("INSERT INTO CLIENTES (nombre, apellidos) VALUES (@p0, 'Asiste')", marca)
        Dim cli = Valor("SELECT MAX(id) FROM CLIENTES WHERE nombre=@p0", marca).ToString
        Ejecutar("DELETE FROM ASISTENCIAS WHERE fecha BETWEEN '2030-03-01' AND '2030-03-31'")
        Ejecutar("INSERT INTO ASISTENCIAS (id_cliente, fecha, hora) VALUES (@p0,'2030-03-02','10:00:00'),(@p0,'2030-03-05','18:30:00'),(@p0,'2030-04-01','09:00:00')", cli)
        Ui(Sub()
               Menu("Listado de asistencias")
               F.Listado_asistencia.fechalistados1.Text = "2030-03-01"
               F.Listado_asistencia.fechalistados2.Text = "2030-03-31"
               F.Listado_asistencia.Button1.PerformClick()
           End Sub)
        Assert.Equal({"2030-03-02", "2030-03-05"}, Filas(Function() F.Listado_asistencia.DataGrid4, "Fecha"))
        Assert.Equal(marca & " Asiste", Filas(Function() F.Listado_asistencia.DataGrid4, "Cliente")(0))
        ' With no printer chosen it asks for one; with the PDF printer the list is printed.
        Dim impresora = Ui(Function() LANMETO.My.Settings.impresora_facturas)
        Try
            Ui(Sub()
                   LANMETO.My.Settings.impresora_facturas = ""
                   F.Listado_asistencia.Button5.PerformClick()
               End Sub)
            Assert.NotEqual("", Avisos())
            Dim antes = Now
            Ui(Sub()
                   LANMETO.My.Settings.impresora_facturas = "PDF"
                   F.Listado_asistencia.Button5.PerformClick()
               End Sub)
            Dim pdf As IO.FileInfo = Nothing
            For i = 1 To 60
                pdf = New IO.DirectoryInfo("/var/spool/cups-pdf/out").GetFiles("*.pdf").Where(Function(f) f.LastWriteTime >= antes.AddSeconds(-1)).FirstOrDefault()
                If pdf IsNot Nothing Then Exit For
                Threading.Thread.Sleep(500)
            Next
            Assert.NotNull(pdf)
            Assert.Equal("", Avisos())
        Finally
            Ui(Sub() LANMETO.My.Settings.impresora_facturas = impresora)
        End Try
    End Sub

    <Fact>
    Sub Los_datos_del_establecimiento_se_guardan_si_el_servicio_los_acepta()
        Avisos()
        Ui(Sub() LANMETO.My.Settings.url_melrotro = "http://127.0.0.1:9201/ws")
        Ejecutar("DELETE FROM CONFIGURACION WHERE id IN ('id_v1c.dp','C_v1c.dp')")
        ' A wrong password: refused, nothing kept, the window stays.
        Ui(Sub()
               Menu("Datos del establecimiento")
               F.datos_establecimiento_melrotro.identificador.Text = "comercio7"
               F.datos_establecimiento_melrotro.contrasena.Text = "otra"
               F.datos_establecimiento_melrotro.Button1.PerformClick()
           End Sub)
        Assert.NotEqual("", Avisos())
        Assert.Null(Valor("SELECT VALOR FROM CONFIGURACION WHERE id='id_v1c.dp'"))
        Assert.True(Ui(Function() F.datos_establecimiento_melrotro.Visible))
        ' The right one: kept encrypted in the settings and in CONFIGURACION.
        Ui(Sub()
               F.datos_establecimiento_melrotro.contrasena.Text = "clave7"
               F.datos_establecimiento_melrotro.Button1.PerformClick()
           End Sub)
        Dim id = Valor("SELECT VALOR FROM CONFIGURACION WHERE id='id_v1c.dp'")
        Assert.Equal(Ui(Function() LANMETO.My.Settings.identificador_melrotro), id)
        Assert.Equal(New encriptador().EncriptarCadena("comercio7"), id)
        Assert.NotEqual("clave7", Valor("SELECT VALOR FROM CONFIGURACION WHERE id='C_v1c.dp'"))
        Assert.False(Ui(Function() F.datos_establecimiento_melrotro.Visible))
    End Sub

    ''' <summary>Opens a menu item of another main menu.</summary>
    Private Shared Sub MenuDe(raiz As String, texto As String)
        Dim m = F.Form1.MenuStrip1.Items.OfType(Of ToolStripMenuItem).First(Function(i) i.Text = raiz)
        m.DropDownItems.OfType(Of ToolStripMenuItem).First(Function(i) i.Text = texto).PerformClick()
    End Sub

    ''' <summary>Runs a click that opens a modal window (posted: ShowDialog would block) and waits until the window shows.</summary>
    Private Shared Sub AbrirModal(abrir As Action, ventana As Func(Of Form))
        Ui(Sub() F.Form1.BeginInvoke(abrir))
        Dim fin = Now.AddSeconds(15)
        While Not Ui(Function() ventana().Visible)
            If Now > fin Then Throw New TimeoutException("the window did not open")
            Threading.Thread.Sleep(50)
        End While
    End Sub

    ''' <summary>A click as the user's (OnClick), also on a control Mono leaves disabled behind a dialog.</summary>
    Private Shared Sub Clic(c As Control)
        c.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>CLIENTES → "new customer": altacliente filled and stored; the finger on the reader is taken first.</summary>
    Private Shared Sub AltaCliente(nombre As String, apellidos As String, dedo As String)
        AbrirModal(Sub() Clic(F.CLIENTES.Button1), Function() F.altacliente)
        Ui(Sub()
               F.altacliente.nombrealta.Text = nombre
               F.altacliente.apellidosalta.Text = apellidos
               F.altacliente.impr_hoja.Checked = False
               If dedo IsNot Nothing Then
                   Lector.DedoPuesto = dedo
                   F.altacliente.Button4.PerformClick()
               End If
               F.altacliente.guar.PerformClick()
           End Sub)
        Esperar(300)
    End Sub

    <Fact>
    Sub La_tarjeta_de_cliente_se_lee_en_la_ficha_del_cliente()
        Avisos()
        Ejecutar("DELETE FROM CLIENTES WHERE apellidos='PruebaTarjeta'")
        Ui(Sub() MenuDe("Clientes", "Clientes"))
        AltaCliente("Ana", "PruebaTarjeta", Nothing)
        Dim id = Valor("SELECT id FROM CLIENTES WHERE apellidos='PruebaTarjeta'").ToString
        ' The customer opened from the list; the card reader fills the credit card fields.
        Ui(Sub()
               F.CLIENTES.que.Text = "PruebaTarjeta"
               Dim fila = F.CLIENTES.DataGrid4.Rows.Cast(Of DataGridViewRow).First(Function(r) Convert.ToString(r.Cells(0).Value) = id).Index
               GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.CLIENTES.DataGrid4, {New DataGridViewCellEventArgs(0, fila)})
               F.CLIENTES.Button2.PerformClick()
           End Sub)
        Assert.Equal(id, Ui(Function() F.listclie.ncod.Text))
        ' A swipe that is not a card track is refused.
        Ui(Sub()
               Clic(F.listclie.Button22)
               F.LEE_T_C.textbox1.Text = "12345"
               F.LEE_T_C.Button31.PerformClick()
           End Sub)
        Assert.NotEqual("", Avisos())
        Assert.Equal("", Ui(Function() F.listclie.N_TARJ.Text))
        Ui(Sub()
               F.LEE_T_C.textbox1.Text = "%b1234567890123456^" & "Garcia Lopez/Ana".PadRight(26) & "^2712101000000?"
               F.LEE_T_C.Button31.PerformClick()
           End Sub)
        Assert.Equal("1234567890123456", Ui(Function() F.listclie.N_TARJ.Text))
        Assert.Equal("GARCIA LOPEZ/ANA", Ui(Function() F.listclie.TIT_TARJ.Text.Trim))
        Ui(Sub() F.listclie.guar.PerformClick())
        Assert.Equal("1234567890123456", Valor("SELECT TARJETA_CREDITO_NUMERO FROM CLIENTES WHERE id=@p0", id))
        Assert.Equal("12", Valor("SELECT TARJETA_CREDITO_MES_CADUCIDAD FROM CLIENTES WHERE id=@p0", id))
        Assert.Equal("27", Valor("SELECT TARJETA_CREDITO_ANO_CADUCIDAD FROM CLIENTES WHERE id=@p0", id))
    End Sub

    ''' <summary>A card whose holder name is shorter than 26 characters, as most are: each field gets its part.</summary>
    <Fact>
    Sub La_tarjeta_con_nombre_corto_se_lee_en_sus_campos()
        Ui(Sub()
               F.LEE_T_C.entdatos(F.listclie.nt_cd_l, F.listclie)
               F.LEE_T_C.textbox1.Text = "%B1234567890123456^GARCIA/ANA^2712101000000?"
               F.LEE_T_C.Button31.PerformClick()
           End Sub)
        Assert.Equal("1234567890123456|27|12|GARCIA/ANA", Ui(Function() String.Join("|", F.listclie.N_TARJ.Text, F.listclie.CAD_TARJ_A.Text, F.listclie.CAD_TARJ_M.Text, F.listclie.TIT_TARJ.Text.Trim)))
        Ui(Sub() F.listclie.Hide())
    End Sub

    ''' <summary>The serial card reader (lee_t_c_com) sends the track in pieces: a first piece with only
    ''' "%" and a carriage return after the track. The card still reaches its fields.</summary>
    <Fact>
    Sub La_tarjeta_leida_a_trozos_por_el_puerto_se_lee_en_sus_campos()
        Dim pista = "%B1234567890123456^GARCIA/ANA^2712101000000?"
        Dim tam = Ui(Function() LANMETO.My.Settings.tam_tarj_bm)
        Try
            Ui(Sub()
                   LANMETO.My.Settings.tam_tarj_bm = pista.Length.ToString()
                   For Each campo In {F.listclie.N_TARJ, F.listclie.CAD_TARJ_A, F.listclie.CAD_TARJ_M, F.listclie.TIT_TARJ}
                       campo.Text = ""
                   Next
                   F.lee_t_c_com.iniciar_todo(F.listclie.nt_cd_l, F.listclie)
               End Sub)
            Avisos()
            Ui(Sub()
                   F.lee_t_c_com.DATA_RECI_4("%")
                   F.lee_t_c_com.DATA_RECI_4(pista.Substring(1))
                   F.lee_t_c_com.DATA_RECI_4(vbCr)
               End Sub)
            Esperar(1000)
            Assert.DoesNotContain("vuelva a pasar", Avisos())
            Assert.Equal("1234567890123456|27|12|GARCIA/ANA", Ui(Function() String.Join("|", F.listclie.N_TARJ.Text, F.listclie.CAD_TARJ_A.Text, F.listclie.CAD_TARJ_M.Text, F.listclie.TIT_TARJ.Text.Trim)))
        Finally
            Ui(Sub()
                   LANMETO.My.Settings.tam_tarj_bm = tam
                   F.listclie.Hide()
               End Sub)
        End Try
    End Sub

    <Fact>
    Sub Una_huella_se_registra_en_el_alta_y_reconoce_al_cliente_en_el_TPV()
        Avisos()
        Ejecutar("DELETE FROM CLIENTES WHERE apellidos='PruebaHuella'")
        Ui(Sub() MenuDe("Clientes", "Clientes"))
        AltaCliente("Ana", "PruebaHuella", "indice-ana")
        AltaCliente("Luis", "PruebaHuella", "pulgar-luis")
        Dim ana = Valor("SELECT id FROM CLIENTES WHERE nombre='Ana' AND apellidos='PruebaHuella'").ToString
        Dim luis = Valor("SELECT id FROM CLIENTES WHERE nombre='Luis' AND apellidos='PruebaHuella'").ToString
        Assert.NotEqual("", Valor("SELECT UserFIR FROM CLIENTES WHERE id=@p0", ana).ToString)
        Assert.NotEqual(Valor("SELECT UserFIR FROM CLIENTES WHERE id=@p0", ana), Valor("SELECT UserFIR FROM CLIENTES WHERE id=@p0", luis))
        Assert.Equal("", Avisos())
        ' The same finger for another customer: the reader refuses it.
        AltaCliente("Eva", "PruebaHuella", "indice-ana")
        Assert.Contains("Huella ya registrada", Avisos())

        ' The sales screen: the customer is identified by the finger on the reader.
        ' It asks for the seller first: left unanswered.
        Ui(Sub() If Application.OpenForms.OfType(Of LANMETO.TPV).Any() Then F.TPV.Close())
        AbrirModal(Sub() MenuDe("Venta", "TPV"), Function() F.entrdat)
        Ui(Sub() F.entrdat.Button2.PerformClick())
        Esperar(300)
        Dim identificar = Sub(dedo As String)
                              Ui(Sub() Lector.DedoPuesto = dedo)
                              AbrirModal(Sub() Clic(F.TPV.ncli), Function() F.f_ident)
                              Ui(Sub() F.f_ident.Button1.PerformClick())
                              Esperar(300)
                          End Sub
        identificar("pulgar-luis")
        Assert.Equal(luis, Ui(Function() F.TPV.codcli.Text))
        identificar("indice-ana")
        Assert.Equal(ana, Ui(Function() F.TPV.codcli.Text))
        Assert.Equal("Ana PruebaHuella", Ui(Function() F.TPV.Ncliente.Text))
        ' An unknown finger identifies nobody.
        identificar("desconocido")
        Assert.Equal(ana, Ui(Function() F.TPV.codcli.Text))
    End Sub

    <Fact>
    Sub La_firma_se_recoge_con_los_datos_del_pad()
        Avisos()
        Dim alto = 0, serie = "", trazos = -1
        Ui(Sub()
               F.SignView.m_strSerial = "PAD-42"
               Dim cierre As New Timer With {.Interval = 300}
               AddHandler cierre.Tick, Sub()
                                           cierre.Stop()
                                           alto = F.SignView.Height
                                           serie = F.SignView.Controls.Find("LabelSerial", True)(0).Text
                                           F.SignView.AxSignDraw1.Trazos.Clear()
                                           F.SignView.AxSignDraw1.Trazos.Add(New List(Of Point) From {New Point(10, 10), New Point(80, 40)})
                                           F.SignView.AxSignDraw1.Refresh()
                                           trazos = F.SignView.AxSignDraw1.Trazos.Count
                                           F.SignView.Close()
                                       End Sub
               cierre.Start()
               Menu("Firma")
           End Sub)
        Assert.Equal(442, alto)
        Assert.Equal("Pad Serial: PAD-42", serie)
        Assert.Equal(1, trazos)
    End Sub

    ''' <summary>CLIENTES: the customer with that code, chosen in the list and opened (listclie).</summary>
    Private Shared Sub AbrirCliente(busqueda As String, id As String)
        Ui(Sub()
               F.CLIENTES.que.Text = busqueda
               Dim fila = F.CLIENTES.DataGrid4.Rows.Cast(Of DataGridViewRow).First(Function(r) Convert.ToString(r.Cells(0).Value) = id).Index
               GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.CLIENTES.DataGrid4, {New DataGridViewCellEventArgs(0, fila)})
               F.CLIENTES.Button2.PerformClick()
           End Sub)
    End Sub

    <Fact>
    Sub Un_documento_del_cliente_se_sube_a_S3_se_ve_y_se_borra()
        Avisos()
        Dim carpeta = IO.Path.Combine(IO.Path.GetTempPath(), "s3-" & Guid.NewGuid().ToString("N"))
        Dim np = Ui(Function() LANMETO.My.Settings.np)
        Ui(Sub() LANMETO.My.Settings.url_s3 = "http://127.0.0.1:9200/")
        Amazon.AWSConfigs.AWSProfilesLocation = IO.Path.Combine(carpeta, "credenciales")
        Environment.SetEnvironmentVariable("AWS_ACCESS_KEY_ID", "local")
        Environment.SetEnvironmentVariable("AWS_SECRET_ACCESS_KEY", "local")
        Environment.SetEnvironmentVariable("AWS_EC2_METADATA_DISABLED", "true")
        Try
            Dim dni = "S3" & Now.Ticks.ToString.Substring(10)
            Ejecutar("DELETE FROM CLIENTES WHERE apellidos='PruebaS3'")
            Ejecutar("INSERT INTO CLIENTES (id, nombre, apellidos, dni) VALUES (@p0, 'Ana', 'PruebaS3', @p1)", Ui(Function() F.Form1.ultcli()), dni)
            Dim id = Valor("SELECT id FROM CLIENTES WHERE apellidos='PruebaS3'").ToString
            Ui(Sub() MenuDe("Clientes", "Clientes"))
            AbrirCliente("PruebaS3", id)
            Dim archivo = IO.Path.Combine(IO.Path.GetTempPath(), "dni-" & dni & ".jpg")
            IO.File.WriteAllText(archivo, "imagen del documento " & dni)
            Dim clave = dni & "000.jpg"
            ' The scanned identity document: the picture chosen (as Button12 leaves it), then "add".
            Dim anadir = Sub(expedicion As String)
                             Ui(Sub()
                                    LANMETO.My.Settings.np = "1"
                                    F.listclie.tipo_doc.SelectedIndex = 1
                                    F.listclie.check_pendiente_escaneo.Checked = False
                                    F.listclie.f_ex_doc.Text = expedicion
                                    F.listclie.f_cad_doc.Text = "01-01-2031"
                                    F.listclie.RUT_DO_AD.Text = archivo
                                    F.listclie.Label51.Text = clave
                                    F.listclie.Button14.Enabled = True
                                    F.listclie.Button14.PerformClick()
                                End Sub)
                         End Sub
            ' Without dates: refused, nothing stored.
            anadir("")
            Assert.Contains("Introduzca fechas", Avisos())
            Assert.Null(ObjetoS3("mp-dni", clave))
            anadir("01-01-2021")
            Assert.Equal("imagen del documento " & dni, ObjetoS3("mp-dni", clave))
            Assert.Equal(clave, Valor("SELECT LINK FROM DOCUMENTOS_ESCANEADOS WHERE ID_CLIENTE=@p0", dni))
            ' Opened from the list: fetched into the temporary folder.
            Dim fila = Ui(Function() F.listclie.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) Convert.ToString(r.Cells(7).Value) = clave).Index)
            Dim temporal = "c:\infoLANMETO\img_temp\"
            If IO.Directory.Exists(temporal) Then
                For Each viejo In IO.Directory.GetFiles(temporal, "*" & clave)
                    IO.File.Delete(viejo)
                Next
            End If
            Ui(Sub()
                   Dim grid = F.listclie.DataGridView1
                   For Each evento In {"OnCellClick", "OnCellContentDoubleClick"}
                       GetType(DataGridView).GetMethod(evento, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(0, fila)})
                   Next
               End Sub)
            Dim bajado = IO.Directory.GetFiles(temporal, "*" & clave)
            Assert.Single(bajado)
            Assert.Equal("imagen del documento " & dni, IO.File.ReadAllText(bajado(0)))
            ' Deleted: from the list and from the store.
            ContestarSi = True
            Try
                Ui(Sub() F.listclie.bt_eli_doc.PerformClick())
                Esperar(500)
            Finally
                ContestarSi = False
            End Try
            Assert.Equal(0L, Valor("SELECT COUNT(*) FROM DOCUMENTOS_ESCANEADOS WHERE ID_CLIENTE=@p0", dni))
            Assert.Null(ObjetoS3("mp-dni", clave))
        Finally
            Ui(Sub() LANMETO.My.Settings.np = np)
        End Try
    End Sub

    <Fact>
    Sub Un_NIE_del_cliente_se_ve_y_se_borra_en_su_cubo()
        Avisos()
        Dim carpeta = IO.Path.Combine(IO.Path.GetTempPath(), "s3-" & Guid.NewGuid().ToString("N"))
        Dim np = Ui(Function() LANMETO.My.Settings.np)
        Ui(Sub() LANMETO.My.Settings.url_s3 = "http://127.0.0.1:9200/")
        Amazon.AWSConfigs.AWSProfilesLocation = IO.Path.Combine(carpeta, "credenciales")
        Environment.SetEnvironmentVariable("AWS_ACCESS_KEY_ID", "local")
        Environment.SetEnvironmentVariable("AWS_SECRET_ACCESS_KEY", "local")
        Environment.SetEnvironmentVariable("AWS_EC2_METADATA_DISABLED", "true")
        Try
            Dim dni = "NE" & Now.Ticks.ToString.Substring(10)
            Ejecutar("DELETE FROM CLIENTES WHERE apellidos='PruebaNie'")
            Ejecutar("INSERT INTO CLIENTES (id, nombre, apellidos, dni) VALUES (@p0, 'Ana', 'PruebaNie', @p1)", Ui(Function() F.Form1.ultcli()), dni)
            Dim id = Valor("SELECT id FROM CLIENTES WHERE apellidos='PruebaNie'").ToString
            Ui(Sub() MenuDe("Clientes", "Clientes"))
            AbrirCliente("PruebaNie", id)
            Dim archivo = IO.Path.Combine(IO.Path.GetTempPath(), "nie-" & dni & ".jpg")
            IO.File.WriteAllText(archivo, "imagen del NIE " & dni)
            Dim clave = dni & "000.jpg"
            ' The scanned NIE (document type 2): the picture chosen (as Button12 leaves it), then "add".
            Ui(Sub()
                   LANMETO.My.Settings.np = "1"
                   F.listclie.tipo_doc.SelectedIndex = 2
                   F.listclie.check_pendiente_escaneo.Checked = False
                   F.listclie.f_ex_doc.Text = "01-01-2021"
                   F.listclie.f_cad_doc.Text = "01-01-2031"
                   F.listclie.RUT_DO_AD.Text = archivo
                   F.listclie.Label51.Text = clave
                   F.listclie.Button14.Enabled = True
                   F.listclie.Button14.PerformClick()
               End Sub)
            Assert.Equal("imagen del NIE " & dni, ObjetoS3("mp-nie", clave))
            ' Opened by a double click on its row: fetched from the bucket it was stored in.
            Dim fila = Ui(Function() F.listclie.DataGridView1.Rows.Cast(Of DataGridViewRow).First(Function(r) Convert.ToString(r.Cells(7).Value) = clave).Index)
            Dim temporal = "c:\infoLANMETO\img_temp\"
            If IO.Directory.Exists(temporal) Then
                For Each viejo In IO.Directory.GetFiles(temporal, "*" & clave)
                    IO.File.Delete(viejo)
                Next
            End If
            Ui(Sub()
                   Dim grid = F.listclie.DataGridView1
                   For Each evento In {"OnCellClick", "OnCellDoubleClick"}
                       GetType(DataGridView).GetMethod(evento, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(1, fila)})
                   Next
               End Sub)
            Dim bajado = If(IO.Directory.Exists(temporal), IO.Directory.GetFiles(temporal, "*" & clave), {})
            Assert.Single(bajado)
            Assert.Equal("imagen del NIE " & dni, IO.File.ReadAllText(bajado(0)))
            ' Deleted: from the list and from that bucket.
            ContestarSi = True
            Try
                Ui(Sub() F.listclie.bt_eli_doc.PerformClick())
                Esperar(500)
            Finally
                ContestarSi = False
            End Try
            Assert.Equal(0L, Valor("SELECT COUNT(*) FROM DOCUMENTOS_ESCANEADOS WHERE ID_CLIENTE=@p0", dni))
            Assert.Null(ObjetoS3("mp-nie", clave))
        Finally
            Ui(Sub() LANMETO.My.Settings.np = np)
        End Try
    End Sub
    <Fact>
    Sub Los_datos_del_huesped_se_envian_firmados_al_registro()
        Avisos()
        Ui(Sub() LANMETO.My.Settings.url_registro_viajeros = "http://127.0.0.1:9202/")
        Ejecutar("DELETE FROM CLIENTES WHERE apellidos='PruebaRegistro'")
        Dim ids As New List(Of String)
        For Each n In {"Ana", "Luis"}
            Dim id = Ui(Function() F.Form1.ultcli())
            Ejecutar("INSERT INTO CLIENTES (id, nombre, apellidos, dni) VALUES (@p0, @p1, 'PruebaRegistro', @p2)", id, n, "RV" & n & Now.Ticks.ToString.Substring(12))
            ids.Add(id)
        Next
        Ui(Sub() MenuDe("Clientes", "Clientes"))
        For Each id In ids
            AbrirCliente("PruebaRegistro", id)
            Ui(Sub() F.listclie.Button40.PerformClick())
            Assert.Equal("OK", Ui(Function() F.listclie.result_sara.Text))
        Next
    End Sub
    <Fact>
    Sub La_hoja_de_alta_del_cliente_se_sube_a_S3()
        Avisos()
        Dim carpeta = IO.Path.Combine(IO.Path.GetTempPath(), "s3-" & Guid.NewGuid().ToString("N"))
        Dim np = Ui(Function() LANMETO.My.Settings.np)
        Ui(Sub()
               LANMETO.My.Settings.url_s3 = "http://127.0.0.1:9200/"
               LANMETO.My.Settings.np = "1"
           End Sub)
        Amazon.AWSConfigs.AWSProfilesLocation = IO.Path.Combine(carpeta, "credenciales")
        Environment.SetEnvironmentVariable("AWS_ACCESS_KEY_ID", "local")
        Environment.SetEnvironmentVariable("AWS_SECRET_ACCESS_KEY", "local")
        Environment.SetEnvironmentVariable("AWS_EC2_METADATA_DISABLED", "true")
        Try
            Ejecutar("DELETE FROM CLIENTES WHERE apellidos='PruebaHoja'")
            Dim dni = "HA" & Now.Ticks.ToString.Substring(10)
            Ui(Sub() MenuDe("Clientes", "Clientes"))
            AbrirModal(Sub() Clic(F.CLIENTES.Button1), Function() F.altacliente)
            Try
                Ui(Sub()
                       F.altacliente.nombrealta.Text = "Ana"
                       F.altacliente.apellidosalta.Text = "PruebaHoja"
                       F.altacliente.DNI.Text = dni
                       F.altacliente.impr_hoja.Checked = True
                       F.altacliente.guar.PerformClick()
                   End Sub)
            Catch ex As Exception When TypeOf ex.InnerException Is ComponentModel.Win32Exception
                ' The sheet is saved under its Windows name, which Mono can't hand to a viewer: the
                ' rest of the click (hide, empty the entry) is done here.
                Ui(Sub()
                       F.altacliente.DNI.Text = ""
                       F.altacliente.Hide()
                   End Sub)
            End Try
            Esperar(300)
            Ui(Sub() F.altacliente.impr_hoja.Checked = False)
            Assert.Equal(1L, Valor("SELECT COUNT(*) FROM CLIENTES WHERE dni=@p0", dni))
            Dim clave = Ui(Function() F.altacliente.nom_hoja_alta_s3) & ".pdf"
            Assert.Contains(dni, clave)
            Assert.StartsWith("%PDF", ObjetoS3("mp-altas", clave))
        Finally
            Ui(Sub() LANMETO.My.Settings.np = np)
        End Try
    End Sub
End Class
