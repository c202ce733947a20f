Imports System.IO

<Collection("programa")>
Public Class FamiliesStock
    Const PDFS As String = "/var/spool/cups-pdf/out"

    ''' <summary>Runs a step inside the next modal window (ShowDialog blocks the click that opens it).</summary>
    Private Shared Sub EnDialogo(paso As Action)
        Dim t As New Windows.Forms.Timer With {.Interval = 300}
        AddHandler t.Tick, Sub()
                               t.Stop()
                               paso()
                           End Sub
        t.Start()
    End Sub

    ''' <summary>Clicks a grid row as the user does (the CellClick handlers).</summary>
    Private Shared Sub ClickFila(grid As DataGridView, fila As Integer)
        GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
            Invoke(grid, {New DataGridViewCellEventArgs(0, fila)})
    End Sub

    ''' <summary>
    ''' A click on a window that a dialog it opened has just left: under Mono that window stays
    ''' disabled after the dialog hides, which makes PerformClick do nothing.
    ''' </summary>
    Private Shared Sub Clic(boton As Button)
        GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(boton, {EventArgs.Empty})
    End Sub

    Private Shared Function Filas(grid As DataGridView, columna As String) As List(Of String)
        Return grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) Convert.ToString(r.Cells(columna).Value)).ToList()
    End Function

    ''' <summary>
    ''' Opens a modal window with a posted action (its ShowDialog would block the Ui step) and waits
    ''' until it shows; later Ui steps drive it.
    ''' </summary>
    Private Shared Sub AbrirModal(abrir As Action, ventana As Func(Of Form))
        Dim fallo As Exception = Nothing
        Ui(Sub() F.Form1.BeginInvoke(New Action(Sub()
                                                    Try
                                                        abrir()
                                                    Catch ex As Exception
                                                        fallo = ex
                                                    End Try
                                                End Sub)))
        Dim fin = Now.AddSeconds(10)
        While Not Ui(Function() ventana().Visible)
            If fallo IsNot Nothing Then Throw New Exception("opening the window failed", fallo)
            If Now > fin Then Throw New TimeoutException("the window did not open")
            Threading.Thread.Sleep(50)
        End While
    End Sub

    Private Shared Function Menu(texto As String) As ToolStripMenuItem
        Return F.Form1.MenuStrip1.Items.Cast(Of ToolStripItem).OfType(Of ToolStripMenuItem).
            SelectMany(Function(m) m.DropDownItems.OfType(Of ToolStripMenuItem)).First(Function(m) m.Text = texto)
    End Function

    ''' <summary>Prints with the PDF printer and returns the text of the new PDF (the first one holding marca: others print too).</summary>
    Private Shared Function ImprimirPdf(boton As Button, Optional marca As String = "") As String
        Directory.CreateDirectory(PDFS)
        Dim antes = Directory.GetFiles(PDFS).ToList()
        Ui(Sub()
               LANMETO.My.Settings.impresora_facturas = "PDF"
               boton.PerformClick()
           End Sub)
        Dim fin = Now.AddSeconds(40)
        Do
            Threading.Thread.Sleep(500)
            Dim nuevo = Directory.GetFiles(PDFS, "*.pdf").Except(antes).FirstOrDefault()
            If nuevo IsNot Nothing Then
                Threading.Thread.Sleep(1000)
                Dim p = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & nuevo & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Dim texto = p.StandardOutput.ReadToEnd()
                p.WaitForExit()
                If texto.Contains(marca) Then Return texto
                antes.Add(nuevo)
            End If
        Loop While Now < fin
        Throw New Exception("no PDF")
    End Function

    Private Shared Function SinImpresora(boton As Button) As Boolean
        SyncLock Mensajes : Mensajes.Clear() : End SyncLock
        Ui(Sub()
               LANMETO.My.Settings.impresora_facturas = ""
               boton.PerformClick()
           End Sub)
        Esperar(600)
        SyncLock Mensajes
            Return Mensajes.Count > 0
        End SyncLock
    End Function

    <Fact>
    Sub Familias_alta_modificacion_y_posicion_en_la_pantalla_de_venta()
        Ejecutar("DELETE FROM FAMILIAS WHERE descripcion LIKE 'FSTEST%'")
        ' The shop's VAT types: FAMILIAS fills the VAT lists with them (list position = ID - 1).
        Ejecutar("INSERT IGNORE INTO TIPOS_DE_IVA (ID, tipo) VALUES (1,'21'), (2,'10'), (3,'4'), (4,'21'), (5,'22'), (6,'0'), (7,'5')")
        If Valor("SELECT id FROM GRUPO WHERE descripcion='FSTEST Cafés'") Is Nothing Then Ejecutar("INSERT INTO GRUPO (descripcion) VALUES ('FSTEST Cafés')")
        Dim grupo = Valor("SELECT id FROM GRUPO WHERE descripcion='FSTEST Cafés'").ToString
        SyncLock Mensajes : Mensajes.Clear() : End SyncLock
        ' Change with no family chosen: the window asks for one.
        Ui(Sub()
               Menu("Familias").PerformClick()
               F.FAMILIAS.a_modificar = ""
               Clic(F.FAMILIAS.Button2)
           End Sub)
        Esperar(600)
        Assert.Contains(Mensajes, Function(m) m.Contains("Seleccione Familia a Modificar"))
        Dim codigos As New List(Of String)
        For Each nombre In {"FSTEST Bebidas", "FSTEST Postres"}
            ' Add: VAT position 1, page 8 of the family buttons (free of other data), slot 3 or 4.
            Ui(Sub()
                   EnDialogo(Sub()
                                 codigos.Add(F.altafamilia.cod.Text)
                                 F.altafamilia.desc.Text = nombre
                                 F.altafamilia.iva.SelectedIndex = 1
                                 F.altafamilia.grupo.SelectedItem = grupo & " FSTEST Cafés"
                                 EnDialogo(Sub()
                                               F.Posfam.pag.Text = "7"
                                               F.Posfam.sig.PerformClick()
                                               If nombre.EndsWith("Bebidas") Then F.Posfam.fam3.PerformClick() Else F.Posfam.fam4.PerformClick()
                                               F.Posfam.Button1.PerformClick()
                                           End Sub)
                                 Clic(F.altafamilia.Button3)
                                 Clic(F.altafamilia.Button2)
                             End Sub)
                   Clic(F.FAMILIAS.Button1)
               End Sub)
            Esperar(300)
        Next
        Assert.Equal("FSTEST Bebidas|8|3|1|" & grupo, Valor("SELECT CONCAT_WS('|',descripcion,pagina,posicion,iva,GRUPO) FROM FAMILIAS WHERE id=@p0", codigos(0)))
        Assert.Equal("FSTEST Postres|8|4", Valor("SELECT CONCAT_WS('|',descripcion,pagina,posicion) FROM FAMILIAS WHERE id=@p0", codigos(1)))
        Dim fila = Ui(Function() Filas(F.FAMILIAS.DataGrid4, "descripcion").IndexOf("FSTEST Postres"))
        Assert.True(fila >= 0)
        ' Change the second: listfam loads it; new name, price with VAT from the one without, slot 5.
        Ui(Sub() ClickFila(F.FAMILIAS.DataGrid4, fila))
        AbrirModal(Sub() Clic(F.FAMILIAS.Button2), Function() F.listfam)
        Esperar(500)
        Assert.Equal("FSTEST Postres", Ui(Function() F.listfam.desc.Text))
        Ui(Sub()
               F.listfam.desc.Text = "FSTEST Postres caseros"
               F.listfam.cobro_unico.Checked = True
               F.listfam.TextBox2.Text = "10"
               F.listfam.iva.SelectedIndex = 0
           End Sub)
        Assert.Equal("12,1", Ui(Function() F.listfam.TextBox1.Text))
        AbrirModal(Sub() Clic(F.listfam.Button3), Function() F.posfammod)
        Ui(Sub()
               F.posfammod.pag.Text = "7"
               F.posfammod.sig.PerformClick()
           End Sub)
        Assert.Equal("FSTEST Bebidas", Ui(Function() F.posfammod.fam(2).Text))
        Ui(Sub()
               F.posfammod.fam(4).PerformClick()
               F.posfammod.Button1.PerformClick()
           End Sub)
        Ui(Sub() Clic(F.listfam.Button2))
        Esperar(300)
        Assert.Equal("FSTEST Postres caseros|0|8|5|1|12,1|10|" & grupo, Valor("SELECT CONCAT_WS('|',descripcion,iva,pagina,posicion,cobro_unico,precio_c_iva,precio_s_iva,GRUPO) FROM FAMILIAS WHERE id=@p0", codigos(1)))
        Assert.Contains("FSTEST Postres caseros", Ui(Function() Filas(F.FAMILIAS.DataGrid4, "descripcion")))
        Ui(Sub() F.FAMILIAS.Button4.PerformClick())
    End Sub

    <Fact>
    Sub Familias_baja_la_quita_de_la_lista()
        Ejecutar("DELETE FROM FAMILIAS WHERE descripcion = 'FSTEST Baja'")
        Dim fam = Valor("SELECT IFNULL(MAX(id),0)+1 FROM FAMILIAS").ToString
        Ejecutar("INSERT INTO FAMILIAS (id, descripcion) VALUES (@p0, 'FSTEST Baja')", fam)
        Ui(Sub() Menu("Familias").PerformClick())
        Dim fila = Ui(Function() Filas(F.FAMILIAS.DataGrid4, "descripcion").IndexOf("FSTEST Baja"))
        Assert.True(fila >= 0)
        Ui(Sub() ClickFila(F.FAMILIAS.DataGrid4, fila))
        ContestarSi = True
        Try
            Ui(Sub() Clic(F.FAMILIAS.Button3))
            Esperar(600)
        Finally
            ContestarSi = False
        End Try
        Assert.Equal(0L, CLng(Valor("SELECT COUNT(*) FROM FAMILIAS WHERE id=@p0", fam)))
        ' The deleted family leaves the list and is no longer the one selected.
        Assert.DoesNotContain("FSTEST Baja", Ui(Function() Filas(F.FAMILIAS.DataGrid4, "descripcion")))
        Assert.Equal("", Ui(Function() F.FAMILIAS.a_modificar))
        Ui(Sub() F.FAMILIAS.Button4.PerformClick())
    End Sub

    ''' <summary>Opens a family of the FAMILIAS list in listfam, as its change button does.</summary>
    Private Shared Sub AbrirFamilia(descripcion As String)
        Ejecutar("INSERT IGNORE INTO TIPOS_DE_IVA (ID, tipo) VALUES (1,'21'), (2,'10'), (3,'4'), (4,'21'), (5,'22'), (6,'0'), (7,'5')")
        Dim fila = Ui(Function() Filas(F.FAMILIAS.DataGrid4, "descripcion").IndexOf(descripcion))
        Assert.True(fila >= 0)
        Ui(Sub() ClickFila(F.FAMILIAS.DataGrid4, fila))
        AbrirModal(Sub() Clic(F.FAMILIAS.Button2), Function() F.listfam)
        Esperar(500)
        Assert.Equal(descripcion, Ui(Function() F.listfam.desc.Text))
    End Sub

    <Fact>
    Sub Familia_sin_precios_guardada_tras_otra_no_toma_sus_precios()
        Ejecutar("DELETE FROM FAMILIAS WHERE descripcion LIKE 'FSNULL%'")
        Ejecutar("INSERT INTO FAMILIAS (descripcion, iva, cobro_unico, precio_c_iva, precio_s_iva, Cod_Barr_especial) VALUES " &
                 "('FSNULL Con precio', '0', '1', '12,1', '10', '000042'), ('FSNULL Sin precio', '0', NULL, NULL, NULL, NULL)")
        Dim id = Valor("SELECT id FROM FAMILIAS WHERE descripcion='FSNULL Sin precio'").ToString
        Ui(Sub() Menu("Familias").PerformClick())
        ' The family with a fixed price is looked at and left; then the one with none is saved.
        AbrirFamilia("FSNULL Con precio")
        Assert.True(Ui(Function() F.listfam.cobro_unico.Checked))
        Ui(Sub() Clic(F.listfam.Button4))
        AbrirFamilia("FSNULL Sin precio")
        Assert.False(Ui(Function() F.listfam.cobro_unico.Checked))
        Ui(Sub() Clic(F.listfam.Button2))
        Esperar(300)
        Assert.Equal("0|0|0|000000", Valor("SELECT CONCAT_WS('|',cobro_unico,precio_c_iva,precio_s_iva,Cod_Barr_especial) FROM FAMILIAS WHERE id=@p0", id))
        Ejecutar("DELETE FROM FAMILIAS WHERE descripcion LIKE 'FSNULL%'")
        Ui(Sub() F.FAMILIAS.Button4.PerformClick())
    End Sub

    <Fact>
    Sub Familia_sin_imagen_guardada_tras_otra_con_imagen_no_toma_su_imagen()
        Ejecutar("DELETE FROM FAMILIAS WHERE descripcion LIKE 'FSFOTO%'")
        Dim foto = Path.Combine(Path.GetTempPath(), "fsfoto-familia.jpg")
        Using bmp As New Drawing.Bitmap(8, 8)
            bmp.Save(foto, Drawing.Imaging.ImageFormat.Jpeg)
        End Using
        Ejecutar("INSERT INTO FAMILIAS (descripcion, iva, filename, imagen) VALUES ('FSFOTO Con imagen', '0', 'fsfoto.jpg', @p0), ('FSFOTO Sin imagen', '0', NULL, NULL)", File.ReadAllBytes(foto))
        Ui(Sub() Menu("Familias").PerformClick())
        ' The first is given a new picture (the path Button1 leaves in Label1) and saved; then the
        ' second, which has none, is opened and saved as it is.
        AbrirFamilia("FSFOTO Con imagen")
        Assert.Equal("fsfoto.jpg", Ui(Function() F.listfam.Label8.Text))
        Assert.NotNull(Ui(Function() F.listfam.PictureBox1.Image))
        Ui(Sub()
               F.listfam.Label1.Text = foto
               Clic(F.listfam.Button2)
           End Sub)
        Esperar(300)
        AbrirFamilia("FSFOTO Sin imagen")
        Assert.Equal("", Ui(Function() F.listfam.Label8.Text))
        Assert.Null(Ui(Function() F.listfam.PictureBox1.Image))
        Ui(Sub() Clic(F.listfam.Button2))
        Esperar(300)
        Assert.Equal({1L, 0L}, {CLng(Valor("SELECT COUNT(*) FROM FAMILIAS WHERE descripcion='FSFOTO Con imagen' AND imagen IS NOT NULL")),
                                CLng(Valor("SELECT COUNT(*) FROM FAMILIAS WHERE descripcion='FSFOTO Sin imagen' AND (imagen IS NOT NULL OR filename IS NOT NULL)"))})
        Ejecutar("DELETE FROM FAMILIAS WHERE descripcion LIKE 'FSFOTO%'")
        Ui(Sub() F.FAMILIAS.Button4.PerformClick())
    End Sub

    <Fact>
    Sub Familia_con_la_eleccion_de_imagen_cancelada_no_toma_la_imagen_elegida_antes()
        Ejecutar("DELETE FROM FAMILIAS WHERE descripcion = 'FSCANCEL Familia'")
        Ejecutar("INSERT INTO FAMILIAS (descripcion, iva) VALUES ('FSCANCEL Familia', '0')")
        Dim foto = Path.Combine(Path.GetTempPath(), "fscancel-familia.jpg")
        Using bmp As New Drawing.Bitmap(8, 8)
            bmp.Save(foto, Drawing.Imaging.ImageFormat.Jpeg)
        End Using
        Ui(Sub() Menu("Familias").PerformClick())
        AbrirFamilia("FSCANCEL Familia")
        ' The picture dialog still holds the file picked for another family; this time it is
        ' cancelled, then the family is saved.
        Ui(Sub()
               F.listfam.OpenFileDialog1.FileName = foto
               EnDialogo(Sub()
                             ' The file dialog's own window (a form of the forms library itself).
                             For Each v In Application.OpenForms.Cast(Of Form).Where(Function(f) f.GetType().Assembly Is GetType(Form).Assembly AndAlso Not f.GetType().Name.Contains("MessageBox")).ToList()
                                 v.Close()
                             Next
                         End Sub)
               Clic(F.listfam.Button1)
           End Sub)
        Assert.NotEqual(foto, Ui(Function() F.listfam.Label1.Text))
        Ui(Sub() Clic(F.listfam.Button2))
        Esperar(300)
        Assert.Equal(0L, CLng(Valor("SELECT COUNT(*) FROM FAMILIAS WHERE descripcion='FSCANCEL Familia' AND imagen IS NOT NULL")))
        Ejecutar("DELETE FROM FAMILIAS WHERE descripcion = 'FSCANCEL Familia'")
        Ui(Sub() F.FAMILIAS.Button4.PerformClick())
    End Sub

    <Fact>
    Sub Familia_precio_sin_IVA_desde_el_precio_con_IVA_con_punto_decimal()
        Ejecutar("DELETE FROM FAMILIAS WHERE descripcion = 'FSPUNTO Familia'")
        Ejecutar("INSERT INTO FAMILIAS (descripcion, iva) VALUES ('FSPUNTO Familia', '0')")
        Ui(Sub() Menu("Familias").PerformClick())
        AbrirFamilia("FSPUNTO Familia")
        ' Under a culture with a decimal point: 121 with VAT at 21% is 100 without.
        Dim neto = Ui(Function()
                          Dim antes = Threading.Thread.CurrentThread.CurrentCulture
                          Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
                          Try
                              F.listfam.iva.SelectedIndex = 0
                              F.listfam.TextBox1.Text = "121"
                              GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.listfam.TextBox1, {EventArgs.Empty})
                              Return F.listfam.TextBox2.Text
                          Finally
                              Threading.Thread.CurrentThread.CurrentCulture = antes
                              Clic(F.listfam.Button4)
                          End Try
                      End Function)
        Assert.Equal("100", neto)
        Ejecutar("DELETE FROM FAMILIAS WHERE descripcion = 'FSPUNTO Familia'")
        Ui(Sub() F.FAMILIAS.Button4.PerformClick())
    End Sub

    <Fact>
    Sub Subfamilias_alta_modificacion_y_posicion()
        Ejecutar("DELETE FROM SUBFAMILIAS WHERE descripcion LIKE 'FSTEST%'")
        Ejecutar("DELETE FROM FAMILIAS WHERE descripcion = 'FSTEST FAM Sub'")
        Dim idfam = Valor("SELECT IFNULL(MAX(id),0)+1 FROM FAMILIAS").ToString
        Ejecutar("INSERT INTO FAMILIAS (id, descripcion) VALUES (@p0, 'FSTEST FAM Sub')", idfam)
        Dim familia = idfam & " FSTEST FAM Sub"
        SyncLock Mensajes : Mensajes.Clear() : End SyncLock
        ' Save with no family chosen: the window asks for one, saves nothing and is cancelled.
        Ui(Sub()
               Menu("Subfamilias").PerformClick()
               F.SUBFAMILIAS.fam1.SelectedItem = familia
               EnDialogo(Sub()
                             F.altasubfamilia.desc.Text = "FSTEST Sin familia"
                             Clic(F.altasubfamilia.Button2)
                             Clic(F.altasubfamilia.Button4)
                         End Sub)
               Clic(F.SUBFAMILIAS.Button1)
           End Sub)
        Esperar(600)
        Assert.Contains(Mensajes, Function(m) m.Contains("Seleccione familia primero"))
        Dim ids As New List(Of String)
        For Each nombre In {"FSTEST Zumos", "FSTEST Refrescos"}
            Ui(Sub()
                   EnDialogo(Sub()
                                 ids.Add(F.altasubfamilia.cod.Text)
                                 F.altasubfamilia.fam1.SelectedItem = familia
                                 F.altasubfamilia.desc.Text = nombre
                                 EnDialogo(Sub()
                                               F.Possubfam.fam5.PerformClick()
                                               F.Possubfam.Button1.PerformClick()
                                           End Sub)
                                 Clic(F.altasubfamilia.Button3)
                                 Clic(F.altasubfamilia.Button2)
                             End Sub)
                   Clic(F.SUBFAMILIAS.Button1)
               End Sub)
            Esperar(300)
        Next
        Assert.Equal(0L, CLng(Valor("SELECT COUNT(*) FROM SUBFAMILIAS WHERE descripcion='FSTEST Sin familia'")))
        Assert.Equal("FSTEST Zumos|" & idfam & "|1|5", Valor("SELECT CONCAT_WS('|',descripcion,id_familia,pagina,posicion) FROM SUBFAMILIAS WHERE id=@p0", ids(0)))
        Assert.Equal({"FSTEST Zumos", "FSTEST Refrescos"}, Ui(Function() Filas(F.SUBFAMILIAS.DataGrid4, "descripcion")).ToArray())
        ' Change the second one: listsubfam loads it; a new name and slot 2 of page 1.
        Ui(Sub() ClickFila(F.SUBFAMILIAS.DataGrid4, 1))
        AbrirModal(Sub() Clic(F.SUBFAMILIAS.Button2), Function() F.listsubfam)
        Esperar(500)
        Assert.Equal("FSTEST Refrescos", Ui(Function() F.listsubfam.desc.Text))
        Ui(Sub()
               F.listsubfam.desc.Text = "FSTEST Refrescos light"
               EnDialogo(Sub()
                             F.Possubfammod.fam2.PerformClick()
                             F.Possubfammod.Button1.PerformClick()
                         End Sub)
               Clic(F.listsubfam.Button3)
               Clic(F.listsubfam.Button2)
           End Sub)
        Esperar(300)
        Assert.Equal("FSTEST Refrescos light|" & idfam & "|1|2", Valor("SELECT CONCAT_WS('|',descripcion,id_familia,pagina,posicion) FROM SUBFAMILIAS WHERE id=@p0", ids(1)))
        Assert.Equal({"FSTEST Zumos", "FSTEST Refrescos light"}, Ui(Function() Filas(F.SUBFAMILIAS.DataGrid4, "descripcion")).ToArray())
        Assert.Equal({"FSTEST Refrescos light", "FSTEST Zumos"}, Ui(Function()
                                                                       F.Possubfammod.actualizar_FAMILIAS()
                                                                       Return {F.Possubfammod.fam2.Text, F.Possubfammod.fam5.Text}
                                                                   End Function))
        Ui(Sub() F.SUBFAMILIAS.Button4.PerformClick())
    End Sub

    <Fact>
    Sub Subfamilia_guardada_despues_de_otra_con_imagen_no_toma_su_imagen()
        Ejecutar("DELETE FROM SUBFAMILIAS WHERE descripcion LIKE 'FSIMG%'")
        Ejecutar("DELETE FROM FAMILIAS WHERE descripcion = 'FSIMG FAM'")
        Dim idfam = Valor("SELECT IFNULL(MAX(id),0)+1 FROM FAMILIAS").ToString
        Ejecutar("INSERT INTO FAMILIAS (id, descripcion) VALUES (@p0, 'FSIMG FAM')", idfam)
        Ejecutar("INSERT INTO SUBFAMILIAS (descripcion, id_familia, pagina, posicion) VALUES ('FSIMG Con imagen', @p0, '1', '1'), ('FSIMG Sin imagen', @p0, '1', '2')", idfam)
        Dim foto = Path.Combine(Path.GetTempPath(), "fsimg-subfamilia.jpg")
        File.WriteAllBytes(foto, {1, 2, 3, 4})
        Ui(Sub()
               Menu("Subfamilias").PerformClick()
               F.SUBFAMILIAS.fam1.SelectedItem = idfam & " FSIMG FAM"
           End Sub)
        ' Each subfamily in turn: listsubfam loads it and saves it; the first with a picture chosen
        ' (the path Button1 leaves in Label1), the second as it is.
        For fila = 0 To 1
            Dim n = fila
            Ui(Sub() ClickFila(F.SUBFAMILIAS.DataGrid4, n))
            AbrirModal(Sub() Clic(F.SUBFAMILIAS.Button2), Function() F.listsubfam)
            Esperar(500)
            Ui(Sub()
                   If n = 0 Then F.listsubfam.Label1.Text = foto
                   Clic(F.listsubfam.Button2)
               End Sub)
            Esperar(300)
        Next
        Assert.Equal({1L, 0L}, {CLng(Valor("SELECT COUNT(*) FROM SUBFAMILIAS WHERE descripcion='FSIMG Con imagen' AND imagen IS NOT NULL")),
                                CLng(Valor("SELECT COUNT(*) FROM SUBFAMILIAS WHERE descripcion='FSIMG Sin imagen' AND imagen IS NOT NULL"))})
        Ejecutar("DELETE FROM SUBFAMILIAS WHERE descripcion LIKE 'FSIMG%'")
        Ejecutar("DELETE FROM FAMILIAS WHERE descripcion = 'FSIMG FAM'")
        Ui(Sub() F.SUBFAMILIAS.Button4.PerformClick())
    End Sub

    ''' <summary>
    ''' Venta → TPV as the user opens it: the seller identification prompt (entrdat) comes first and
    ''' takes the card number of a seller of CAMAREROS. A sales screen left from a test is closed first.
    ''' This station sells at till 1 (as "Seleccionar TPV de este puesto" leaves it) unless one is set.
    ''' </summary>
    Private Shared Sub AbrirTPV()
        Ui(Sub()
               If F.Form1.ntpv.Text.Trim("-"c) = "" Then F.Form1.ntpv.Text = "1"
           End Sub)
        Ejecutar("DELETE FROM CAMAREROS WHERE nombre = 'FSTEST Vendedor'")
        Ejecutar("INSERT INTO CAMAREROS (nombre, n_tarjeta) VALUES ('FSTEST Vendedor', 'FS7788')")
        Ui(Sub()
               If Application.OpenForms.OfType(Of LANMETO.TPV).Any() Then F.TPV.Close()
               EnDialogo(Sub()
                             F.entrdat.TextBox1.Text = "FS7788"
                             F.entrdat.Button1.PerformClick()
                         End Sub)
               F.Form1.MenuStrip1.Items.OfType(Of ToolStripMenuItem).First(Function(m) m.Text = "Venta").
                   DropDownItems.OfType(Of ToolStripMenuItem).First(Function(m) m.Text = "TPV").PerformClick()
           End Sub)
        Esperar(500)
        Assert.Equal("FSTEST Vendedor", Ui(Function() F.TPV.Nvend.Text))
    End Sub

    <Fact>
    Sub Consulta_de_stock_y_su_listado_impreso()
        Ejecutar("DELETE FROM INGREDIENTES WHERE descripcion LIKE 'FSTEST%'")
        Ejecutar("DELETE FROM ARTICULOS WHERE descripcion LIKE 'FSTEST%'")
        Dim id1 = CInt(Valor("SELECT GREATEST(IFNULL((SELECT MAX(id) FROM INGREDIENTES),0),IFNULL((SELECT MAX(ID) FROM ARTICULOS),0))+1"))
        For Each fila In {(id1, "FSTEST tornillo", "12"), (id1 + 1, "FSTEST tuerca", "30")}
            Ejecutar("INSERT INTO INGREDIENTES (id, codigo, descripcion, STOCK, STOCK_minimo) VALUES (@p0, '', @p1, @p2, '5')", fila.Item1, fila.Item2, fila.Item3)
        Next
        Ejecutar("INSERT INTO ARTICULOS (ID, descripcion, codigo, codigo_de_barras, mr) VALUES (@p0, 'FSTEST tuerca', 'FS1', '8400000999991', '1')", id1 + 1)
        ' Venta → TPV, the seller identified; the sales screen's "Consultar Stock" opens the query.
        AbrirTPV()
        AbrirModal(Sub() Clic(F.TPV.Button63), Function() F.cons_stock)
        ' By description, then by the article's barcode.
        Dim porDescripcion = Ui(Function()
                                    F.cons_stock.que.Text = "FSTEST"
                                    F.cons_stock.Button22.PerformClick()
                                    Return Filas(F.cons_stock.DataGrid5, "Descripcion")
                                End Function)
        Assert.Equal({"FSTEST tornillo", "FSTEST tuerca"}, porDescripcion)
        Dim porCodigo = Ui(Function()
                               F.cons_stock.que.Text = "8400000999991"
                               F.cons_stock.Button1.PerformClick()
                               Return Filas(F.cons_stock.DataGrid5, "Stock")
                           End Function)
        Assert.Equal({"30"}, porCodigo)
        Assert.Equal("", Ui(Function() F.cons_stock.que.Text))
        ' No printer chosen: it says so and prints nothing; with the PDF printer the list is printed.
        Assert.True(SinImpresora(Ui(Function() F.cons_stock.Button2)))
        Dim pdf = ImprimirPdf(Ui(Function() F.cons_stock.Button2))
        Assert.Contains("Listado de STOCK", pdf)
        Assert.Contains("FSTEST tuerca", pdf)
        Ui(Sub() F.cons_stock.Button4.PerformClick())
        Esperar(300)
        Assert.False(Ui(Function() F.cons_stock.Visible))
        Ui(Sub() F.TPV.Close())
        ' M.R. stock from the menu, printed too.
        Dim mr = Ui(Function()
                        Menu("Consulta de stock M.R.").PerformClick()
                        Return Filas(F.Con_STOCK_MR.DataGrid5, "Descripcion")
                    End Function)
        Assert.Contains("FSTEST tuerca", mr)
        Assert.DoesNotContain("FSTEST tornillo", mr)
        Dim pdfMr = ImprimirPdf(Ui(Function() F.Con_STOCK_MR.Button2))
        Assert.Contains("STOCK de M.R.", pdfMr)
        Assert.Contains("FSTEST tuerca", pdfMr)
    End Sub

    <Fact>
    Sub Incrementos_de_stock_entre_fechas()
        Ejecutar("DELETE FROM INCREMENTOS_DE_STOCK WHERE nombre_ingrediente LIKE 'FSTEST%'")
        Ejecutar("INSERT INTO INCREMENTOS_DE_STOCK (id_proveedor, albaran, lote, fecha_caducidad, id_ingrediente, nombre_ingrediente, cantidad_incrementada_ingrediente, local, fecha, veterinaria) VALUES " &
                 "('7','A1','L1','2031-01-01','1','FSTEST pienso','10','1','2030-03-02','1'), ('3','A2','L2','2031-01-01','2','FSTEST collar','4','1','2030-03-05','0'), ('5','A3','L3','2031-01-01','3','FSTEST fuera','1','1','2030-04-09','0')")
        Dim lista = Ui(Function()
                           Menu("Stock añadido entre fechas").PerformClick()
                           F.Incrementos_de_stock.fechalistados1.Text = "2030-03-01"
                           F.Incrementos_de_stock.fechalistados2.Text = "2030-03-31"
                           F.Incrementos_de_stock.Button1.PerformClick()
                           Return Filas(F.Incrementos_de_stock.DataGrid4, "Articulo")
                       End Function)
        Assert.Equal({"FSTEST pienso", "FSTEST collar"}, lista.Where(Function(a) a.StartsWith("FSTEST")))
        Assert.True(Ui(Function() F.Incrementos_de_stock.Button4.Enabled))
        ' By supplier, only veterinary articles: the grid is reloaded even without a printer.
        Ui(Sub() F.Incrementos_de_stock.CheckBox1.Checked = True)
        Assert.True(SinImpresora(Ui(Function() F.Incrementos_de_stock.Button4)))
        Assert.Equal({"FSTEST pienso"}, Ui(Function() Filas(F.Incrementos_de_stock.DataGrid4, "Articulo").Where(Function(a) a.StartsWith("FSTEST")).ToList()))
        ' With the PDF printer the list is printed, under the logo read beside the program.
        Dim pdf = ImprimirPdf(Ui(Function() F.Incrementos_de_stock.Button4), "Registro de Entrada de STOCK")
        Assert.Contains("FSTEST pienso", pdf)
        Assert.DoesNotContain("FSTEST collar", pdf)
    End Sub

    <Fact>
    Sub Movimientos_de_caja_con_filtros()
        Ejecutar("DELETE FROM ANOTACIONES_DE_CAJA WHERE descripcion LIKE 'FSTEST%'")
        Ejecutar("INSERT INTO ANOTACIONES_DE_CAJA (tipo_movimiento, descripcion, importe, fecha, hora, local, TPV, sesion, saldo_caja) VALUES " &
                 "('Entrada','FSTEST cambio','50,00','2030-05-02','10:00:00','97','1','1','50,00'), ('Salida','FSTEST proveedor','20,00','2030-05-03','11:00:00','97','2','1','30,00'), ('Salida','FSTEST otro local','5,00','2030-05-03','12:00:00','96','1','1','0')")
        Dim todos = Ui(Function()
                           Menu("Movimientos de caja").PerformClick()
                           F.MOVIMIENTOS.fechalistados1.Text = "2030-05-01"
                           F.MOVIMIENTOS.fechalistados2.Text = "2030-05-31"
                           F.MOVIMIENTOS.Id_usu.Text = "FSTEST"
                           F.MOVIMIENTOS.id_empre.Text = "97"
                           F.MOVIMIENTOS.id_esta.Text = ""
                           F.MOVIMIENTOS.Button1.PerformClick()
                           Return Filas(F.MOVIMIENTOS.DataGrid4, "Descripcion")
                       End Function)
        Assert.Equal({"FSTEST cambio", "FSTEST proveedor"}, todos)
        Assert.True(Ui(Function() F.MOVIMIENTOS.Button2.Enabled))
        Dim tpv2 = Ui(Function()
                          F.MOVIMIENTOS.id_esta.Text = "2"
                          F.MOVIMIENTOS.Button1.PerformClick()
                          Return Filas(F.MOVIMIENTOS.DataGrid4, "Importe")
                      End Function)
        Assert.Equal({"20,00"}, tpv2)
    End Sub

    <Fact>
    Sub Catalogo_de_puntos_categorias_y_articulos()
        Ejecutar("DELETE FROM ARTICULOS_PUNTOS WHERE DESCRIPCION LIKE 'FSTEST%'")
        Ejecutar("DELETE FROM CATEGORIAS_PUNTOS WHERE DESCRIPCION LIKE 'FSTEST%'")
        SyncLock Mensajes : Mensajes.Clear() : End SyncLock
        Ui(Sub()
               Menu("Categorías").PerformClick()
               F.cat_catalogo.nempresa.Text = ""
               F.cat_catalogo.Button1.PerformClick()
           End Sub)
        Esperar(600)
        Assert.Contains(Mensajes, Function(m) m.Contains("OK"))
        Dim cats = Ui(Function()
                          For Each c In {"FSTEST Regalos", "FSTEST Viajes"}
                              F.cat_catalogo.nempresa.Text = c
                              F.cat_catalogo.Button1.PerformClick()
                          Next
                          ' Rename the second one from its row in the list.
                          Dim fila = Filas(F.cat_catalogo.DataGrid2, "DESCRIPCION").IndexOf("FSTEST Viajes")
                          ClickFila(F.cat_catalogo.DataGrid2, fila)
                          F.cat_catalogo.nempresan.Text = "FSTEST Viajes y ocio"
                          F.cat_catalogo.guardep.PerformClick()
                          Return Filas(F.cat_catalogo.DataGrid2, "DESCRIPCION")
                      End Function)
        Assert.Contains("FSTEST Regalos", cats)
        Assert.Contains("FSTEST Viajes y ocio", cats)
        Assert.Equal(1L, Valor("SELECT COUNT(*) FROM CATEGORIAS_PUNTOS WHERE DESCRIPCION='FSTEST Viajes y ocio'"))
        ' Articles of the first category.
        Dim arts = Ui(Function()
                          Menu("Artículos").PerformClick()
                          F.art_catalogo.nempresa.SelectedIndex = F.art_catalogo.nempresa.Items.IndexOf("FSTEST Regalos")
                          For Each a In {("FSTEST Taza", "150"), ("FSTEST Toalla", "300")}
                              F.art_catalogo.nestablecimiento.Text = a.Item1
                              F.art_catalogo.REF_aRT.Text = "R-" & a.Item2
                              F.art_catalogo.eur_punt.Text = a.Item2
                              F.art_catalogo.Button1.PerformClick()
                          Next
                          Return Filas(F.art_catalogo.DataGrid3, "DESCRIPCION")
                      End Function)
        Assert.Equal({"FSTEST Taza", "FSTEST Toalla"}, arts)
        Dim indice = Ui(Function() F.art_catalogo.nempresa.SelectedIndex)
        Assert.Equal(indice.ToString & "|300|R-300", Valor("SELECT CONCAT_WS('|',CATEGORIA,COSTE_PUNTOS,REFERENCIA) FROM ARTICULOS_PUNTOS WHERE DESCRIPCION='FSTEST Toalla'"))
        ' Missing points: it asks for them and adds nothing.
        SyncLock Mensajes : Mensajes.Clear() : End SyncLock
        Ui(Sub()
               F.art_catalogo.nestablecimiento.Text = "FSTEST Sin puntos"
               F.art_catalogo.eur_punt.Text = ""
               F.art_catalogo.Button1.PerformClick()
           End Sub)
        Esperar(600)
        Assert.Contains(Mensajes, Function(m) m.Contains("OK"))
        Assert.Equal(0L, Valor("SELECT COUNT(*) FROM ARTICULOS_PUNTOS WHERE DESCRIPCION='FSTEST Sin puntos'"))
        ' Edit the towel from its row: new points.
        Ui(Sub()
               ClickFila(F.art_catalogo.DataGrid3, 1)
               F.art_catalogo.euro_punton.Text = "350"
               F.art_catalogo.guarsec.PerformClick()
           End Sub)
        Assert.Equal("350", Valor("SELECT COSTE_PUNTOS FROM ARTICULOS_PUNTOS WHERE DESCRIPCION='FSTEST Toalla'"))
    End Sub

    <Fact>
    Sub Catalogo_de_puntos_imagen_nueva_solo_para_el_articulo_guardado()
        Ejecutar("DELETE FROM ARTICULOS_PUNTOS WHERE DESCRIPCION LIKE 'FSTEST Img%'")
        Ejecutar("INSERT INTO ARTICULOS_PUNTOS (CATEGORIA, COSTE_PUNTOS, DESCRIPCION, REFERENCIA, filename) VALUES ('0', '100', 'FSTEST Img Gorra', 'R-G', 'gorra.jpg'), ('0', '200', 'FSTEST Img Bolsa', 'R-B', 'bolsa.jpg')")
        Dim logo = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "logotipo2.jpg")
        ' A new picture for the cap (the file its image button's dialog gives), saved; then the bag, saved as it is.
        Ui(Sub()
               Menu("Artículos").PerformClick()
               F.art_catalogo.nempresa.SelectedIndex = 0
               ClickFila(F.art_catalogo.DataGrid3, Filas(F.art_catalogo.DataGrid3, "DESCRIPCION").IndexOf("FSTEST Img Gorra"))
               F.art_catalogo.OpenFileDialog1.FileName = logo
               F.art_catalogo.guarsec.PerformClick()
               ClickFila(F.art_catalogo.DataGrid3, Filas(F.art_catalogo.DataGrid3, "DESCRIPCION").IndexOf("FSTEST Img Bolsa"))
               F.art_catalogo.guarsec.PerformClick()
           End Sub)
        Assert.Equal(logo, Valor("SELECT filename FROM ARTICULOS_PUNTOS WHERE DESCRIPCION='FSTEST Img Gorra'"))
        Assert.Equal("bolsa.jpg", Valor("SELECT filename FROM ARTICULOS_PUNTOS WHERE DESCRIPCION='FSTEST Img Bolsa'"))
        Ejecutar("DELETE FROM ARTICULOS_PUNTOS WHERE DESCRIPCION LIKE 'FSTEST Img%'")
    End Sub

    <Fact>
    Sub Tratamientos_alta_lista_y_eleccion()
        Ejecutar("DELETE FROM ARTICULOS WHERE descripcion = 'FSTEST antiparasitario'")
        Ejecutar("DELETE FROM FAMILIAS WHERE descripcion = 'FSTEST Veterinaria'")
        Dim fam = Valor("SELECT IFNULL(MAX(id),0)+1 FROM FAMILIAS").ToString
        ' The family on button 6 of page 8 of the sales screen, the article on its button 2.
        Ejecutar("INSERT INTO FAMILIAS (id, descripcion, iva, pagina, posicion) VALUES (@p0, 'FSTEST Veterinaria', '2', '8', '6')", fam)
        Dim id = Valor("SELECT IFNULL(MAX(ID),0)+1 FROM ARTICULOS").ToString
        Ejecutar("INSERT INTO ARTICULOS (ID, descripcion, iva, veterinaria, familia, pagina, posicion, pc1, ps1) VALUES (@p0, 'FSTEST antiparasitario', '2', '1', @p1, '1', '2', '10', '9,62')", id, fam)
        Ejecutar("DELETE FROM TRATAMIENTOS WHERE id_articulo=@p0", id)
        ' Artículos → the article's row → Modificar: listart loads it and lists its treatments.
        Ui(Sub()
               F.Form1.MenuStrip1.Items.OfType(Of ToolStripMenuItem).First(Function(m) m.Text = "Artículos").
                   DropDownItems.OfType(Of ToolStripMenuItem).First(Function(m) m.Text = "Artículos").PerformClick()
               F.ARTICULOS.que.Text = "FSTEST antiparasitario"
               ClickFila(F.ARTICULOS.DataGrid4, Filas(F.ARTICULOS.DataGrid4, F.ARTICULOS.DataGrid4.Columns(0).Name).IndexOf(id))
           End Sub)
        AbrirModal(Sub() Clic(F.ARTICULOS.Button2), Function() F.listart)
        Esperar(800)
        Assert.Equal("FSTEST antiparasitario", Ui(Function() F.listart.desc.Text))
        Assert.Equal("4", Ui(Function() F.listart.iva.Text))
        For Each t In {("28", "0", "Perro", "1 ml/10 kg"), ("14", "7", "Vaca", "5 ml")}
            Ui(Sub()
                   EnDialogo(Sub()
                                 F.alta_tratamiento_list.t_e_c_h.Text = t.Item1
                                 F.alta_tratamiento_list.t_e_l.Text = t.Item2
                                 F.alta_tratamiento_list.especie.Text = t.Item3
                                 F.alta_tratamiento_list.p_tratamiento.Text = t.Item4
                                 F.alta_tratamiento_list.Button1.PerformClick()
                             End Sub)
                   Clic(F.listart.Button1)
               End Sub)
        Next
        Assert.Equal({"Perro", "Vaca"}, Ui(Function() Filas(F.listart.DataGrid1, "especie")))
        Assert.Equal(2L, Valor("SELECT COUNT(*) FROM TRATAMIENTOS WHERE id_articulo=@p0", id))
        Ui(Sub() F.listart.Button4.PerformClick())
        Esperar(300)
        ' The sale: Venta → TPV, family page 8, the family, the article: the treatments to choose from.
        AbrirTPV()
        Ui(Sub()
               For i = 1 To 7
                   F.TPV.sig.PerformClick()
               Next
               F.TPV.fam6.PerformClick()
           End Sub)
        Assert.Equal("FSTEST antiparasitario", Ui(Function() F.TPV.art2.Text))
        AbrirModal(Sub() Clic(F.TPV.art2), Function() F.Select_tratamiento)
        Dim elegido = Ui(Function()
                             ClickFila(F.Select_tratamiento.DataGrid4, 1)
                             Return {F.Select_tratamiento.t_e_c_h.Text, F.Select_tratamiento.t_e_l.Text, F.Select_tratamiento.especie.Text, F.Select_tratamiento.p_tratamiento.Text, F.Select_tratamiento.Button1.Enabled.ToString}
                         End Function)
        Assert.Equal({"14", "7", "Vaca", "5 ml", "True"}, elegido)
        Ui(Sub() F.Select_tratamiento.Button1.PerformClick())
        Esperar(500)
        Assert.False(Ui(Function() F.Select_tratamiento.Visible))
        ' The article is a line of the ticket (its table of lines), then the ticket is emptied again.
        Assert.Contains("FSTEST antiparasitario", Ui(Function() String.Join("|", F.TPV.DataGridView1.Rows.Cast(Of DataGridViewRow).SelectMany(Function(r) r.Cells.Cast(Of DataGridViewCell)).Select(Function(c) Convert.ToString(c.Value)))))
        Dim lineas = Ui(Function() "temp_linea_" & F.TPV.Ntpv.Text & "_" & F.TPV.Nsesion.Text & "_" & F.TPV.Nticket.Text)
        Assert.Equal(1L, CLng(Valor("SELECT COUNT(*) FROM `" & lineas & "` WHERE Cod_Articulo=@p0", id)))
        ContestarSi = True
        Try
            Ui(Sub() F.TPV.Button64.PerformClick())
        Finally
            ContestarSi = False
        End Try
        Assert.Equal(0L, CLng(Valor("SELECT COUNT(*) FROM `" & lineas & "`")))
        Ui(Sub() F.TPV.Close())
    End Sub

    <Fact>
    Sub Adaptacion_de_IVA_no_termina_sin_decimales_tras_cambiar_a_si()
        Ejecutar("DELETE FROM FAMILIAS WHERE descripcion = 'FSTEST Aceites'")
        Dim fam = Valor("SELECT IFNULL(MAX(id),0)+1 FROM FAMILIAS").ToString
        Ejecutar("INSERT INTO FAMILIAS (id, descripcion, iva, precio_s_iva, precio_c_iva) VALUES (@p0,'FSTEST Aceites','1','10,00','0')", fam)
        Ui(Sub()
               Menu("Adaptación de precios al tipo de IVA").PerformClick()
               ' "No" first, then "Sí": Finish before the decimals are chosen recalculates nothing.
               F.Adaptacion_IVA.Button2.PerformClick()
               F.Adaptacion_IVA.Button1.PerformClick()
               F.Adaptacion_IVA.Button3.PerformClick()
           End Sub)
        Assert.Equal("0", Valor("SELECT precio_c_iva FROM FAMILIAS WHERE id=@p0", fam))
        Ui(Sub() F.Adaptacion_IVA.Hide())
    End Sub

    <Fact>
    Sub Adaptacion_de_precios_al_tipo_de_IVA()
        Ejecutar("DELETE FROM FAMILIAS WHERE descripcion = 'FSTEST Conservas'")
        Ejecutar("DELETE FROM ARTICULOS WHERE descripcion LIKE 'FSTEST IVA%'")
        Dim fam = Valor("SELECT IFNULL(MAX(id),0)+1 FROM FAMILIAS").ToString
        Dim art = CInt(Valor("SELECT IFNULL(MAX(ID),0)+1 FROM ARTICULOS"))
        ' VAT list positions: 1 is 10 %, 2 is 4 %. The tuna's second price is left empty.
        Ejecutar("INSERT INTO FAMILIAS (id, descripcion, iva, precio_s_iva, precio_c_iva) VALUES (@p0,'FSTEST Conservas','1','10,00','0')", fam)
        Ejecutar("INSERT INTO ARTICULOS (ID, descripcion, familia, iva, ps1, pc1, ps2, pc2) VALUES (@p0,'FSTEST IVA atún',@p2,'2','2,50','0','','9,99'), (@p1,'FSTEST IVA sardinas',@p2,'1','20','0','4,50','0')", art, art + 1, fam)
        Ejecutar("REPLACE INTO CONFIGURACION (id, VALOR) VALUES ('29','0')")
        SyncLock Mensajes : Mensajes.Clear() : End SyncLock
        Ui(Sub()
               Menu("Adaptación de precios al tipo de IVA").PerformClick()
               F.Adaptacion_IVA.Button1.PerformClick()
               ' Finish before the decimals are chosen: still disabled, nothing is recalculated.
               F.Adaptacion_IVA.Button3.PerformClick()
           End Sub)
        Assert.Equal("0", Valor("SELECT precio_c_iva FROM FAMILIAS WHERE id=@p0", fam))
        Ui(Sub()
               F.Adaptacion_IVA.Button9.PerformClick()
               F.Adaptacion_IVA.Button3.PerformClick()
           End Sub)
        ' The closing notice ("Proceso Finalizado."), closed as a message box.
        Assert.Single(Mensajes)
        Assert.Equal({"FAMILIAS Actualizadas", "ARTICULOS Actualizados", "INGREDIENTES Actualizados", "False"},
                     Ui(Function() {F.Adaptacion_IVA.texto_fami.Text, F.Adaptacion_IVA.texto_arti.Text, F.Adaptacion_IVA.text_ingre.Text, F.Adaptacion_IVA.Visible.ToString}))
        Assert.Equal("11,00", Valor("SELECT precio_c_iva FROM FAMILIAS WHERE id=@p0", fam))
        Assert.Equal("2,60|9,99|22,00|4,95", Valor("SELECT GROUP_CONCAT(CONCAT_WS('|',pc1,pc2) ORDER BY ID SEPARATOR '|') FROM ARTICULOS WHERE familia=@p0", fam))
        Assert.Equal("1", Valor("SELECT VALOR FROM CONFIGURACION WHERE id='29'"))
    End Sub
End Class
