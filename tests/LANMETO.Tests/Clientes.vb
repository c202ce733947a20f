''' <summary>
''' Part customers: the customer list, a new customer (altacliente), the customer record (listclie),
''' deleting, the articles sold (art_vend), attendance (ASISTENCIAS) and the sign-up sheet PDF.
''' </summary>
<Collection("programa")>
Public Class Clientes

    ''' <summary>Clicks an item of Form1's "Clientes" menu.</summary>
    Private Sub Menu(texto As String)
        Ui(Sub()
               Dim m = CType(F.Form1.MenuStrip1.Items("ClientesToolStripMenuItem"), ToolStripMenuItem)
               m.DropDownItems.Cast(Of ToolStripItem).First(Function(i) i.Text = texto).PerformClick()
           End Sub)
    End Sub

    Private Sub EsperarA(condicion As Func(Of Boolean), Optional que As String = "la ventana no llegó a mostrarse")
        For i = 1 To 100
            If Ui(condicion) Then Exit Sub
            Esperar(100)
        Next
        Assert.True(False, que)
    End Sub

    ''' <summary>Opens a modal window with a posted click, drives it and waits until ShowDialog returned.</summary>
    Private Sub Dialogo(clic As Action, abierto As Func(Of Boolean), manejar As Action)
        Dim cerrado = False
        Ui(Sub() F.Form1.BeginInvoke(Sub()
                                         clic()
                                         cerrado = True
                                     End Sub))
        EsperarA(abierto)
        manejar()
        EsperarA(Function() cerrado, "el diálogo no terminó")
        Esperar(300)
    End Sub

    Private Function NMensajes() As Integer
        SyncLock Mensajes
            Return Mensajes.Count
        End SyncLock
    End Function

    Private Function UltimoMensaje() As String
        SyncLock Mensajes
            Return If(Mensajes.Count = 0, "", Mensajes(Mensajes.Count - 1))
        End SyncLock
    End Function

    ''' <summary>Removes this file's customers and inserts the given ones (id, name, card).</summary>
    Private Sub Preparar(ParamArray clientes As Object()())
        Ui(Sub()
               If F.altacliente.Visible Then F.altacliente.Hide()
               If F.listclie.Visible Then F.listclie.Hide()
           End Sub)
        Ejecutar("DELETE FROM ASISTENCIAS WHERE id_cliente IN (SELECT id FROM CLIENTES WHERE nombre LIKE 'PruebaCli%')")
        Ejecutar("DELETE FROM L_TICKETS WHERE Nombre_cliente LIKE 'PruebaCli%'")
        Ejecutar("DELETE FROM CLIENTES WHERE nombre LIKE 'PruebaCli%' OR dni='88000001T'")
        For Each c In clientes
            Ejecutar("INSERT INTO CLIENTES (id, nombre, apellidos, dni, n_tarjeta, puntos, fechaalta) VALUES (@p0, @p1, 'Prueba', @p2, @p3, '50', CURDATE())", c(0), c(1), c(2), c(3))
        Next
    End Sub

    ''' <summary>Opens CLIENTES from the menu, searches the text and clicks the row of that code.</summary>
    Private Sub Elegir(texto As String, codigo As Integer)
        Menu("Clientes")
        Ui(Sub() F.CLIENTES.que.Text = texto)
        Ui(Sub()
               Dim g = F.CLIENTES.DataGrid4
               Dim fila = g.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells(0).Value) = codigo)
               g.CurrentCell = fila.Cells(0)
               GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(0, fila.Index)})
           End Sub)
    End Sub

    ''' <summary>A click through the control's own OnClick: a window a dialog has just left stays disabled under Mono.</summary>
    Private Sub Clic(c As Control)
        c.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {EventArgs.Empty})
    End Sub

    ''' <summary>Clientes → Clientes → the customer's record, by a double click on its row.</summary>
    Private Sub AbrirFicha(texto As String, codigo As Integer)
        Elegir(texto, codigo)
        Ui(Sub()
               Dim g = F.CLIENTES.DataGrid4
               GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(0, g.CurrentCell.RowIndex)})
           End Sub)
        Assert.True(Ui(Function() F.listclie.Visible))
    End Sub

    ''' <summary>A small picture file of one colour (drawn on the program's thread, as the drawing library wants).</summary>
    Private Function Imagen(nombre As String, color As Color) As String
        ' A folder of its own: the file window looks into every entry of the folder it opens.
        Dim ruta = IO.Path.Combine(IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "pruebacli")).FullName, nombre)
        Ui(Sub()
               Using b As New Bitmap(40, 30)
                   Using g = Graphics.FromImage(b)
                       g.Clear(color)
                   End Using
                   b.Save(ruta, Imaging.ImageFormat.Jpeg)
               End Using
           End Sub)
        Return ruta
    End Function

    <Fact>
    Sub Lista_de_clientes_y_busqueda()
        Preparar(New Object() {7701, "PruebaCli Ana", "", ""}, New Object() {7702, "PruebaCli Luis", "", ""})
        Menu("Clientes")
        Assert.True(Ui(Function() F.CLIENTES.Visible))
        Ui(Sub() F.CLIENTES.que.Text = "PruebaCli Lu")
        Dim nombres = Ui(Function() F.CLIENTES.DataGrid4.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) CStr(r.Cells("nombre").Value)).ToList())
        Assert.Equal({"PruebaCli Luis"}, nombres)
    End Sub

    <Fact>
    Sub Alta_de_cliente()
        Preparar()
        Menu("Clientes")
        Dim codigo = ""
        Dialogo(Sub() F.CLIENTES.Añadir.PerformClick(), Function() F.altacliente.Visible,
                Sub()
                    Ui(Sub()
                           codigo = F.altacliente.ncod.Text
                           F.altacliente.nombrealta.Text = "PruebaCli Nueva"
                           F.altacliente.apellidosalta.Text = "Alta"
                           F.altacliente.tip_doc_dni.SelectedIndex = 1
                           F.altacliente.DNI.Text = "88000001T"
                           F.altacliente.telefonoalta.Text = "600111222"
                           F.altacliente.impr_hoja.Checked = False
                           F.altacliente.guar.PerformClick()
                       End Sub)
                End Sub)
        Assert.Equal("PruebaCli Nueva", Valor("SELECT nombre FROM CLIENTES WHERE id=@p0", codigo))
        Assert.Equal("88000001T", Valor("SELECT dni FROM CLIENTES WHERE id=@p0", codigo))
        Assert.Equal("600111222", Valor("SELECT telefono FROM CLIENTES WHERE id=@p0", codigo))
    End Sub

    <Fact>
    Sub Ficha_de_cliente_por_doble_clic()
        Preparar(New Object() {7707, "PruebaCli Pedro", "", ""})
        Elegir("PruebaCli Pedro", 7707)
        Ui(Sub()
               Dim g = F.CLIENTES.DataGrid4
               GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(0, g.CurrentCell.RowIndex)})
           End Sub)
        Assert.True(Ui(Function() F.listclie.Visible))
        Assert.Equal("PruebaCli Pedro", Ui(Function() F.listclie.nombre.Text))
        Ui(Sub()
               F.listclie.email.Text = "pedro@example.org"
               F.listclie.guar.PerformClick()
           End Sub)
        Assert.False(Ui(Function() F.listclie.Visible))
        Assert.Equal("pedro@example.org", Valor("SELECT EMAIL FROM CLIENTES WHERE id=7707"))
    End Sub

    <Fact>
    Sub Eliminar_cliente()
        Preparar(New Object() {7704, "PruebaCli Borrar", "", ""})
        Elegir("PruebaCli Borrar", 7704)
        ContestarSi = True
        Try
            Ui(Sub() F.CLIENTES.Eliminar.PerformClick())
        Finally
            ContestarSi = False
        End Try
        Assert.Equal(0L, CLng(Valor("SELECT COUNT(*) FROM CLIENTES WHERE id=7704")))
    End Sub

    <Fact>
    Sub Borrado_completo_sin_dni_deja_los_documentos_de_otros()
        Preparar(New Object() {7709, "PruebaCli Sin Dni", "", ""})
        Ejecutar("DELETE FROM DOCUMENTOS_ESCANEADOS WHERE LINK='pruebacli-otro.pdf'")
        Ejecutar("INSERT INTO DOCUMENTOS_ESCANEADOS (COD_TIPO, ID_CLIENTE, LINK) VALUES ('1', '', 'pruebacli-otro.pdf')")
        Elegir("PruebaCli Sin Dni", 7709)
        ContestarSi = True
        Try
            Ui(Sub() F.CLIENTES.Button3.PerformClick())
        Finally
            ContestarSi = False
        End Try
        Assert.Equal(0L, CLng(Valor("SELECT COUNT(*) FROM CLIENTES WHERE id=7709")))
        Assert.Equal(1L, CLng(Valor("SELECT COUNT(*) FROM DOCUMENTOS_ESCANEADOS WHERE LINK='pruebacli-otro.pdf'")))
        Ejecutar("DELETE FROM DOCUMENTOS_ESCANEADOS WHERE LINK='pruebacli-otro.pdf'")
    End Sub

    <Fact>
    Sub Articulos_vendidos_por_cliente()
        Preparar(New Object() {7705, "PruebaCli Venta", "", ""})
        Ejecutar("INSERT INTO L_TICKETS (n_ticket, local, TPV, cod_art, Desc_art, num_art, Cod_cliente, Nombre_cliente, fecha, total_importe) VALUES ('1', '1', '1', '88', 'Cafe prueba', '3', '7705', 'PruebaCli Venta', CURDATE(), '4.50')")
        Menu("Articulos vendidos")
        Assert.True(Ui(Function() F.art_vend.Visible))
        Ui(Sub() F.art_vend.Button1.PerformClick())
        Assert.Contains("3", Ui(Function() F.art_vend.DataGrid4.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow AndAlso CStr(r.Cells(0).Value) = "88").Select(Function(r) Convert.ToString(r.Cells(2).Value)).ToList()))
        Ui(Sub() F.art_vend.Button2.PerformClick())
        Esperar(600)
        Dim filas = Ui(Function() F.art_vend.DataGrid4.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow AndAlso CStr(r.Cells(0).Value) = "7705").Select(Function(r) CStr(r.Cells(3).Value) & "|" & Convert.ToString(r.Cells(4).Value)).ToList())
        Assert.Equal({"Cafe prueba|3"}, filas)
    End Sub

    <Fact>
    Sub Asistencia_con_tarjeta()
        Preparar(New Object() {7706, "PruebaCli Socio", "", "TARJ7706"})
        Menu("Asistencias")
        Assert.True(Ui(Function() F.ASISTENCIAS.Visible))
        Ui(Sub()
               F.ASISTENCIAS.n_tarj.Text = "TARJ7706"
               F.ASISTENCIAS.Button16.PerformClick()
           End Sub)
        Assert.Equal("PruebaCli Socio", Ui(Function() F.ASISTENCIAS.nombre.Text))
        Assert.Equal(1L, CLng(Valor("SELECT COUNT(*) FROM ASISTENCIAS WHERE id_cliente='7706' AND fecha=CURDATE()")))
        Ui(Sub() F.ASISTENCIAS.Button1.PerformClick())
    End Sub

    <Fact>
    Sub Asistencia_se_anota_aunque_falle_el_ticket()
        Preparar(New Object() {7707, "PruebaCli Ticket", "", "TARJ7707"})
        Menu("Asistencias")
        Dim antes = Ui(Function() Tuple.Create(F.opciones.CheckBox30.Checked, F.TPV.impri_image.Text, F.TPV.PictureBox3.Image))
        Try
            ' Ticket printing on, with the logo on but no logo picture: printing the ticket throws.
            Ui(Sub()
                   F.opciones.CheckBox30.Checked = True
                   F.TPV.impri_image.Text = "1"
                   F.TPV.PictureBox3.Image = Nothing
                   F.ASISTENCIAS.n_tarj.Text = "TARJ7707"
                   F.ASISTENCIAS.Button16.PerformClick()
               End Sub)
        Finally
            Ui(Sub()
                   F.opciones.CheckBox30.Checked = antes.Item1
                   F.TPV.impri_image.Text = antes.Item2
                   F.TPV.PictureBox3.Image = antes.Item3
               End Sub)
        End Try
        Assert.Equal(1L, CLng(Valor("SELECT COUNT(*) FROM ASISTENCIAS WHERE id_cliente='7707' AND fecha=CURDATE()")))
        Assert.Equal("", Ui(Function() F.ASISTENCIAS.n_tarj.Text))
        Ui(Sub() F.ASISTENCIAS.Button1.PerformClick())
    End Sub

    <Fact>
    Sub Asistencias_dia_de_la_semana_en_otra_cultura()
        Menu("Asistencias")
        Ui(Sub()
               ' A machine whose dates are month first and whose week starts on Sunday.
               Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
               Try
                   F.ASISTENCIAS.ano = "2014"
                   F.ASISTENCIAS.mes = "5"
                   F.ASISTENCIAS.d_13.PerformClick()
               Finally
                   Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
               End Try
           End Sub)
        Assert.Equal("Martes", Ui(Function() F.ASISTENCIAS.dia_Semana.Text))
        Ui(Sub() F.ASISTENCIAS.Button1.PerformClick())
    End Sub

    <Fact>
    Sub Alta_rechaza_letra_de_dni_erronea()
        Preparar()
        Menu("Clientes")
        Dim codigo = ""
        Dim n = NMensajes()
        Dialogo(Sub() F.CLIENTES.Añadir.PerformClick(), Function() F.altacliente.Visible,
                Sub()
                    Ui(Sub()
                           codigo = F.altacliente.ncod.Text
                           F.altacliente.nombrealta.Text = "PruebaCli Letra"
                           F.altacliente.tip_doc_dni.SelectedIndex = 1
                           F.altacliente.DNI.Text = "12345678A"
                           F.altacliente.guar.PerformClick()
                       End Sub)
                    Esperar(600)
                    Assert.Contains("DNI ERRONEO", UltimoMensaje())
                    Ui(Sub() F.altacliente.Hide())
                End Sub)
        Assert.Equal(0L, CLng(Valor("SELECT COUNT(*) FROM CLIENTES WHERE id=@p0", codigo)))
    End Sub

    <Fact>
    Sub Alta_rechaza_nombre_vacio()
        Preparar()
        Menu("Clientes")
        Dim codigo = ""
        Dialogo(Sub() F.CLIENTES.Añadir.PerformClick(), Function() F.altacliente.Visible,
                Sub()
                    Ui(Sub()
                           codigo = F.altacliente.ncod.Text
                           F.altacliente.nombrealta.Text = ""
                           F.altacliente.apellidosalta.Text = "PruebaCli"
                           F.altacliente.guar.PerformClick()
                       End Sub)
                    Esperar(600)
                    Assert.Contains("Introduzca el nombre", UltimoMensaje())
                    Assert.True(Ui(Function() F.altacliente.Visible))
                    Ui(Sub() F.altacliente.Hide())
                End Sub)
        Assert.Equal(0L, CLng(Valor("SELECT COUNT(*) FROM CLIENTES WHERE id=@p0", codigo)))
    End Sub

    <Fact>
    Sub Hoja_de_alta_en_pdf()
        Preparar()
        Dim antes = IO.Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "*alta*.pdf").ToList()
        Menu("Clientes")
        Dialogo(Sub() F.CLIENTES.Añadir.PerformClick(), Function() F.altacliente.Visible,
                Sub()
                    Try
                        Ui(Sub()
                               F.altacliente.nombrealta.Text = "PruebaCli Hoja"
                               F.altacliente.apellidosalta.Text = "Pdf"
                               F.altacliente.impr_hoja.Checked = True
                               F.altacliente.guar.PerformClick()
                           End Sub)
                    Catch ex As Exception When TypeOf ex.InnerException Is ComponentModel.Win32Exception
                        ' The sheet is saved under its Windows name, which Mono can't hand to a viewer.
                        Ui(Sub() F.altacliente.Hide())
                    End Try
                End Sub)
        Ui(Sub() F.altacliente.impr_hoja.Checked = False)
        Dim nuevo = IO.Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "*alta*.pdf").Except(antes).Single()
        Assert.StartsWith("%PDF", IO.File.ReadAllText(nuevo, Text.Encoding.GetEncoding(28591)))
        Dim p = Process.Start(New ProcessStartInfo("pdftotext", """" & nuevo & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim texto = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Assert.Contains("Nombre: PruebaCli Hoja", texto)
        Assert.Equal(1L, CLng(Valor("SELECT COUNT(*) FROM CLIENTES WHERE nombre='PruebaCli Hoja'")))
    End Sub

    <Fact>
    Sub Ficha_teclados_junto_a_las_casillas()
        Preparar(New Object() {7711, "PruebaCli Teclado", "", ""})
        AbrirFicha("PruebaCli Teclado", 7711)
        Dim casillas = {Tuple.Create("PictureBox2", "nombre", "PruebaCli Tecleado"), Tuple.Create("PictureBox3", "apellidos", "Apellido"),
                        Tuple.Create("PictureBox4", "telefono", "600222333"), Tuple.Create("PictureBox6", "cod_explo", "EX1"),
                        Tuple.Create("PictureBox7", "cod_inden", "ID1"), Tuple.Create("PictureBox8", "pw1", "clave"),
                        Tuple.Create("PictureBox9", "pw2", "clave"), Tuple.Create("PictureBox10", "ntarjeta", "TARJ7711")}
        For Each c In casillas
            Dialogo(Sub() Clic(F.listclie.Controls.Find(c.Item1, True)(0)), Function() F.entrdat.Visible,
                    Sub() Ui(Sub()
                                 F.entrdat.TextBox1.Text = c.Item3
                                 F.entrdat.Button1.PerformClick()
                             End Sub))
            Assert.Equal(c.Item3, Ui(Function() F.listclie.Controls.Find(c.Item2, True)(0).Text))
        Next
        Ui(Sub() Clic(F.listclie.guar))
        Assert.Equal("PruebaCli Tecleado|Apellido|600222333|EX1|ID1|clave|TARJ7711", Valor("SELECT CONCAT_WS('|', nombre, apellidos, telefono, cod_Explotacion, cod_identificacion, password, n_tarjeta) FROM CLIENTES WHERE id=7711"))
    End Sub

    <Fact>
    Sub Ficha_seleccionar_fotografia()
        Preparar(New Object() {7712, "PruebaCli Foto", "", ""})
        Dim ruta = Imagen("pruebacli-foto.jpg", Color.Red)
        AbrirFicha("PruebaCli Foto", 7712)
        Dim archivo = Ui(Function() F.listclie.OpenFileDialog1)
        Dim campo = Function(nombre As String) GetType(FileDialog).GetField(nombre, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(archivo)
        ' The user goes to the picture's folder; Mono's file window draws its pictures' thumbnails
        ' in the background first, and a click before they are done hangs it.
        Ui(Sub() archivo.InitialDirectory = IO.Path.GetDirectoryName(ruta))
        Dialogo(Sub() F.listclie.Button3.PerformClick(), Function() CType(campo("form"), Form).Visible,
                Sub()
                    Esperar(1000)
                    Ui(Sub()
                           CType(campo("fileNameComboBox"), ComboBox).Text = ruta
                           Clic(CType(campo("openSaveButton"), Button))
                       End Sub)
                End Sub)
        Assert.Equal("pruebacli-foto.jpg", Valor("SELECT filename FROM CLIENTES WHERE id=7712"))
        Assert.NotNull(Ui(Function() F.listclie.PictureBox1.Image))
        Assert.Equal(IO.File.ReadAllBytes(ruta), CType(Valor("SELECT imagen FROM CLIENTES WHERE id=7712"), Byte()))
    End Sub

    <Fact>
    Sub Ficha_buscar_forma_de_pago()
        Ejecutar("DELETE FROM FORMAS_DE_PAGO WHERE descripcion LIKE 'PruebaCli%'")
        Ejecutar("INSERT INTO FORMAS_DE_PAGO (id, descripcion) VALUES (9711, 'PruebaCli Giro')")
        Preparar(New Object() {7713, "PruebaCli Pago", "", ""})
        AbrirFicha("PruebaCli Pago", 7713)
        ' The list of payment forms opened from the menu is closed first: it opens here as a dialog.
        Ui(Sub() F.FORMAS_DE_PAGO.Hide())
        Dialogo(Sub() F.listclie.Button7.PerformClick(), Function() F.FORMAS_DE_PAGO.Visible,
                Sub() Ui(Sub()
                             Dim g = F.FORMAS_DE_PAGO.DataGrid4
                             Dim fila = g.Rows.Cast(Of DataGridViewRow).First(Function(r) Convert.ToString(r.Cells(0).Value) = "9711")
                             GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(0, fila.Index)})
                         End Sub))
        Assert.Equal("9711", Ui(Function() F.listclie.cod_fp.Text))
        Assert.Equal("PruebaCli Giro", Ui(Function() F.listclie.f_pago.Text))
        Ui(Sub() Clic(F.listclie.guar))
        Assert.Equal("9711", Valor("SELECT forma_de_pago FROM CLIENTES WHERE id=7713"))
    End Sub

    <Fact>
    Sub Ficha_fechas_del_documento_en_el_calendario()
        Preparar(New Object() {7714, "PruebaCli Fechas", "", ""})
        AbrirFicha("PruebaCli Fechas", 7714)
        Dim elegir = Sub(casilla As String, dia As Date)
                         Ui(Sub()
                                Clic(F.listclie.Controls.Find(casilla, True)(0))
                                Assert.True(F.listclie.MC3.Visible)
                                F.listclie.MC3.SetDate(dia)
                            End Sub)
                     End Sub
        elegir("fexpedicion", New Date(2021, 3, 15))
        elegir("fcaducidad", New Date(2031, 3, 15))
        elegir("f_ex_doc", New Date(2022, 4, 20))
        Assert.Equal("15-03-2021", Ui(Function() F.listclie.fexpedicion.Text))
        Assert.Equal("20-04-2022", Ui(Function() F.listclie.f_ex_doc.Text))
        Ui(Sub() Clic(F.listclie.guar))
        Assert.Equal("2021-03-15|2031-03-15", Valor("SELECT CONCAT_WS('|', F_EXPEDICION, F_CADUCIDAD) FROM CLIENTES WHERE id=7714"))
    End Sub

    <Fact>
    Sub Ficha_provincia_solo_de_la_lista()
        Preparar(New Object() {7715, "PruebaCli Provincia", "", ""})
        AbrirFicha("PruebaCli Provincia", 7715)
        ' Keys typed in the province box (the characters as the window system hands them over).
        Ui(Sub()
               Dim prov = F.listclie.prov
               prov.Text = ""
               For Each letra In "xyz"
                   GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(prov, {Message.Create(prov.Handle, &H102, New IntPtr(AscW(letra)), IntPtr.Zero)})
               Next
           End Sub)
        Assert.Equal("", Ui(Function() F.listclie.prov.Text))
    End Sub

    ''' <summary>Runs a step with the guest register's marks on (np "1"), on a record already open.</summary>
    Private Sub ConRegistro(paso As Action)
        Dim np = Ui(Function() LANMETO.My.Settings.np)
        Try
            Ui(Sub() LANMETO.My.Settings.np = "1")
            paso()
        Finally
            Ui(Sub() LANMETO.My.Settings.np = np)
        End Try
    End Sub

    <Fact>
    Sub Ficha_numero_de_documento_marcado_para_el_registro()
        Preparar(New Object() {7716, "PruebaCli Registro", "X7716000", ""})
        AbrirFicha("PruebaCli Registro", 7716)
        ConRegistro(Sub()
                        Ui(Sub() F.listclie.DNI.Text = "")
                        Assert.False(Ui(Function() F.listclie.O_N_DOC))
                        Assert.Equal(Color.LightCoral, Ui(Function() F.listclie.DNI.BackColor))
                        Ui(Sub() F.listclie.DNI.Text = "X7716001")
                        Assert.True(Ui(Function() F.listclie.O_N_DOC))
                        Assert.Equal(Color.White, Ui(Function() F.listclie.DNI.BackColor))
                        Ui(Sub() Clic(F.listclie.guar))
                    End Sub)
        Assert.Equal("X7716001", Valor("SELECT dni FROM CLIENTES WHERE id=7716"))
    End Sub

    <Fact>
    Sub Ficha_pais_de_expedicion_por_codigo()
        Ejecutar("DELETE FROM PAISES_LOCODE WHERE LOCODE='Q7'")
        Ejecutar("INSERT INTO PAISES_LOCODE (LOCODE, ISO, descripcion) VALUES ('Q7', 'QQ7', 'PruebaCli Pais')")
        Preparar(New Object() {7717, "PruebaCli Expedicion", "", ""})
        AbrirFicha("PruebaCli Expedicion", 7717)
        ConRegistro(Sub()
                        Ui(Sub() F.listclie.n_cod_PAISEXPEDICION.Text = "Q7")
                        Assert.Equal("PruebaCli Pais", Ui(Function() F.listclie.N_paisexpedicion.Text))
                        Assert.Equal("QQ7", Ui(Function() F.listclie.paisexpedicion.Text))
                        Ui(Sub() Clic(F.listclie.guar))
                    End Sub)
        Assert.Equal("QQ7", Valor("SELECT PAIS_EXPEDICION FROM CLIENTES WHERE id=7717"))
    End Sub

    <Fact>
    Sub Ficha_combinar_imagenes_del_documento()
        Dim carpeta = IO.Path.Combine(IO.Path.GetTempPath(), "s3-" & Guid.NewGuid().ToString("N"))
        Ui(Sub() LANMETO.My.Settings.url_s3 = "http://127.0.0.1:9200/")
        Amazon.AWSConfigs.AWSProfilesLocation = IO.Path.Combine(carpeta, "credenciales")
        Environment.SetEnvironmentVariable("AWS_ACCESS_KEY_ID", "local")
        Environment.SetEnvironmentVariable("AWS_SECRET_ACCESS_KEY", "local")
        Environment.SetEnvironmentVariable("AWS_EC2_METADATA_DISABLED", "true")
        Dim dni = "CI" & Now.Ticks.ToString.Substring(10)
        Preparar(New Object() {7718, "PruebaCli Combinar", dni, ""})
        Dim anverso = Imagen("pruebacli-anverso.jpg", Color.Blue)
        Dim reverso = Imagen("pruebacli-reverso.jpg", Color.Green)
        AbrirFicha("PruebaCli Combinar", 7718)
        ConRegistro(Sub()
                        Ui(Sub() F.listclie.tipo_doc.SelectedIndex = 1)
                        Dialogo(Sub() F.listclie.Button41.PerformClick(), Function() F.combinar_imagenes.Visible,
                                Sub() Ui(Sub()
                                             F.combinar_imagenes.anverso.Text = anverso
                                             F.combinar_imagenes.reverso.Text = reverso
                                             F.combinar_imagenes.Button3.PerformClick()
                                         End Sub))
                        Dim clave = Ui(Function() F.listclie.Label51.Text)
                        Assert.EndsWith(".pdf", clave)
                        Assert.StartsWith("%PDF", ObjetoS3("mp-dni", clave))
                        Assert.True(Ui(Function() F.listclie.Button14.Enabled))
                        ' Added to the customer's documents.
                        Ui(Sub()
                               F.listclie.check_pendiente_escaneo.Checked = False
                               F.listclie.f_ex_doc.Text = "01-01-2021"
                               F.listclie.f_cad_doc.Text = "01-01-2031"
                               Clic(F.listclie.Button14)
                           End Sub)
                        Assert.Equal(clave, Valor("SELECT LINK FROM DOCUMENTOS_ESCANEADOS WHERE ID_CLIENTE=@p0", dni))
                    End Sub)
    End Sub

    <Fact>
    Sub Ficha_lectura_de_pasaporte_de_un_solo_apellido()
        Preparar(New Object() {7601, "PruebaCli Pasaporte", "", ""})
        Ejecutar("UPDATE CLIENTES SET TIPO_DOC='2' WHERE id=7601")
        AbrirFicha("PruebaCli Pasaporte", 7601)
        ' The two lines the document reader sends for a passport issued by GBR to a GBD national.
        Ui(Sub()
               F.listclie.DATA_RECI("P<GBRSMITH<<JOHN<<<<<<<<<<<<<<<<<<<<<<<<<<<<" & vbCr & "1234567897GBD8001014M3001015<<<<<<<<<<<<<<02")
               GetType(LANMETO.listclie).GetMethod("Timer1_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.listclie, {Nothing, EventArgs.Empty})
               GetType(LANMETO.listclie).GetField("importado_dni", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(F.listclie, False)
           End Sub)
        Assert.Equal("JOHN|SMITH||123456789", Ui(Function() String.Join("|", F.listclie.nombre.Text, F.listclie.apellidos.Text, F.listclie.apellidos2.Text, F.listclie.DNI.Text)))
        Assert.Equal("GBR", Ui(Function() F.listclie.paisexpedicion.Text))
        Assert.Equal("GBD", Ui(Function() F.listclie.iso_nacionalidad.Text))
    End Sub

    <Fact>
    Sub Ficha_lectura_de_pasaporte_que_llega_a_trozos()
        Preparar(New Object() {7604, "PruebaCli Trozos", "", ""})
        Ejecutar("UPDATE CLIENTES SET TIPO_DOC='2' WHERE id=7604")
        AbrirFicha("PruebaCli Trozos", 7604)
        ' The passport's two lines as the reader's port hands them over: in several pieces.
        Ui(Sub()
               For Each trozo In {"P<GBRSMITH<<JOHN", "<<<<<<<<<<<<<<<<<<<<<<<<<<<<" & vbCr & "1234567897GBD80", "01014M3001015<<<<<<<<<<<<<<02"}
                   F.listclie.DATA_RECI(trozo)
               Next
               GetType(LANMETO.listclie).GetMethod("Timer1_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.listclie, {Nothing, EventArgs.Empty})
               GetType(LANMETO.listclie).GetField("importado_dni", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(F.listclie, False)
           End Sub)
        Assert.Equal("JOHN|SMITH||123456789", Ui(Function() String.Join("|", F.listclie.nombre.Text, F.listclie.apellidos.Text, F.listclie.apellidos2.Text, F.listclie.DNI.Text)))
    End Sub

    <Fact>
    Sub Alta_con_el_DNI_leido_de_un_titular_de_un_solo_apellido()
        Preparar()
        Menu("Clientes")
        Dialogo(Sub() F.CLIENTES.Añadir.PerformClick(), Function() F.altacliente.Visible,
                Sub()
                    Ui(Sub()
                           ' The document reader of Opciones, tried with its sample card, then the card of a
                           ' holder with one surname: "GARCIA<<" and the given name.
                           Clic(F.opciones.Button48)
                           F.opciones.DATA_RECI("IDESPAAA000000188000001T<<<<<<8001014M3001015ESP<<<<<<<<<<<4GARCIA<<PRUEBACLI<<<<<<<<<<<<<")
                           F.altacliente.impr_hoja.Checked = False
                           F.altacliente.guar.PerformClick()
                       End Sub)
                End Sub)
        Assert.Equal("PRUEBACLI|GARCIA", Valor("SELECT CONCAT(nombre, '|', apellidos) FROM CLIENTES WHERE dni='88000001T'"))
    End Sub

    <Fact>
    Sub Alta_con_el_DNI_leido_a_trozos_por_el_puerto()
        Preparar()
        Menu("Clientes")
        Dialogo(Sub() F.CLIENTES.Añadir.PerformClick(), Function() F.altacliente.Visible,
                Sub()
                    Ui(Sub()
                           ' The card as the reader's port hands it over: in several pieces.
                           F.opciones.solicitado = "altacliente"
                           For Each trozo In {"IDESPAAA0000001", "88000024T<<<<<<8001014M300", "1015ESP<<<<<<<<<<<4GARCIA<<PRUEBA", "CLITROZOS<<<<<<<"}
                               F.opciones.DATA_RECI(trozo)
                           Next
                           F.altacliente.impr_hoja.Checked = False
                           F.altacliente.guar.PerformClick()
                       End Sub)
                End Sub)
        Assert.Equal("PRUEBACLITROZOS|GARCIA", Valor("SELECT CONCAT(nombre, '|', apellidos) FROM CLIENTES WHERE dni='88000024T'"))
    End Sub

    <Fact>
    Sub Ficha_quitar_pendiente_de_escaneo_vacia_las_fechas()
        Preparar(New Object() {7602, "PruebaCli Pendiente", "", ""})
        AbrirFicha("PruebaCli Pendiente", 7602)
        Ui(Sub() F.listclie.check_pendiente_escaneo.Checked = True)
        Assert.Equal("01-01-1970|01-01-1970", Ui(Function() F.listclie.f_ex_doc.Text & "|" & F.listclie.f_cad_doc.Text))
        Ui(Sub() F.listclie.check_pendiente_escaneo.Checked = False)
        Assert.Equal("|", Ui(Function() F.listclie.f_ex_doc.Text & "|" & F.listclie.f_cad_doc.Text))
    End Sub

    <Fact>
    Sub Ficha_certificado_caduca_seis_meses_despues_de_la_fecha_del_calendario()
        Preparar(New Object() {7603, "PruebaCli Certificado", "", ""})
        AbrirFicha("PruebaCli Certificado", 7603)
        Ui(Sub()
               F.listclie.tipo_doc.SelectedIndex = 3
               Clic(F.listclie.f_ex_doc)
               Assert.True(F.listclie.MC3.Visible)
               F.listclie.MC3.SetDate(New Date(2023, 5, 10))
           End Sub)
        Assert.Equal("10-05-2023", Ui(Function() F.listclie.f_ex_doc.Text))
        Assert.Equal("10-11-2023", Ui(Function() F.listclie.f_cad_doc.Text))
    End Sub

    <Fact>
    Sub Ficha_clic_y_doble_clic_en_la_linea_vacia_de_documentos()
        Preparar(New Object() {7604, "PruebaCli Linea", "X7604000", ""})
        AbrirFicha("PruebaCli Linea", 7604)
        ' The customer's documents listed (as the record opens with the guest register's marks
        ' on): the list ends in its blank line for a new row.
        Ui(Sub()
               F.Form1.showgrid_doc_list_clie(F.listclie.DNI.Text)
               Dim grid = F.listclie.DataGridView1
               Assert.True(grid.NewRowIndex >= 0)
               For Each evento In {"OnCellClick", "OnCellDoubleClick"}
                   GetType(DataGridView).GetMethod(evento, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(1, grid.NewRowIndex)})
               Next
           End Sub)
        Assert.True(Ui(Function() F.listclie.Visible))
    End Sub
End Class
