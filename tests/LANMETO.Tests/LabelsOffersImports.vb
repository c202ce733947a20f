Imports System.IO

<Collection("programa")>
Public Class LabelsOffersImports

    ' Codes of this run: an EAN-13 with its check digit and a Code 128 text.
    Private Shared ReadOnly EAN As String = Con_digito("84" & (DateTime.Now.Ticks Mod 10000000000L).ToString("0000000000"))
    Private Shared ReadOnly C128 As String = "LBL-" & Guid.NewGuid().ToString().Substring(0, 6)

    Private Shared Function Con_digito(doce As String) As String
        Dim suma = Enumerable.Range(0, 12).Sum(Function(i) (AscW(doce(i)) - 48) * If(i Mod 2 = 0, 1, 3))
        Return doce & ((10 - suma Mod 10) Mod 10).ToString()
    End Function

    ''' <summary>A family with two articles of its own; returns the family id and the article ids.</summary>
    Private Function Familia_con_dos_articulos(nombre As String) As Tuple(Of Integer, Long, Long)
        Ejecutar("INSERT INTO FAMILIAS (descripcion) VALUES (@p0)", nombre)
        Dim fam = CInt(Valor("SELECT MAX(id) FROM FAMILIAS WHERE descripcion=@p0", nombre))
        Ejecutar("INSERT INTO ARTICULOS (codigo, descripcion, codigo_de_barras, pc1, ps1, iva, familia, unidades_o_medida, unidad_medida, fabricante) VALUES " &
                 "('E1', @p0, @p1, '12,10', '10,00', '0', @p2, '1', 'Unidad/es', 'F1'), ('E2', @p3, @p4, '2,42', '2,00', '0', @p2, '1', 'Unidad/es', 'F2')",
                 nombre & " uno", EAN, fam.ToString(), nombre & " dos", C128)
        Dim a1 = CLng(Valor("SELECT ID FROM ARTICULOS WHERE descripcion=@p0", nombre & " uno"))
        Dim a2 = CLng(Valor("SELECT ID FROM ARTICULOS WHERE descripcion=@p0", nombre & " dos"))
        Return Tuple.Create(fam, a1, a2)
    End Function

    Private Sub Menu(texto As String)
        Ui(Sub()
               Dim m = CType(F.Form1.MenuStrip1.Items("EtiquetasYOfertasToolStripMenuItem"), ToolStripMenuItem)
               m.DropDownItems.Cast(Of ToolStripItem).First(Function(i) i.Text = texto).PerformClick()
           End Sub)
    End Sub

    Private Function Pdfs() As HashSet(Of String)
        Return New HashSet(Of String)(Directory.GetFiles("/var/spool/cups-pdf/out", "*.pdf"))
    End Function

    Private Function Nuevo_pdf(antes As HashSet(Of String)) As String
        For i = 1 To 60
            Dim nuevos = Pdfs().Except(antes).ToList()
            If nuevos.Count > 0 Then
                Threading.Thread.Sleep(1000)
                Return nuevos(0)
            End If
            Threading.Thread.Sleep(500)
        Next
        Throw New Exception("no PDF was printed")
    End Function

    ''' <summary>The barcodes zbarimg finds in a PDF, rendered at 300 dpi.</summary>
    Private Function Codigos(pdf As String) As List(Of String)
        Dim png = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString())
        Ejecutar_programa("pdftoppm", $"-r 300 -png ""{pdf}"" ""{png}""")
        Dim salida As New List(Of String)
        For Each imagen In Directory.GetFiles(Path.GetTempPath(), Path.GetFileName(png) & "*.png")
            salida.AddRange(Ejecutar_programa("zbarimg", $"-q ""{imagen}""").Split({vbLf}, StringSplitOptions.RemoveEmptyEntries))
            File.Delete(imagen)
        Next
        Return salida
    End Function

    Private Function Ejecutar_programa(programa As String, argumentos As String) As String
        Dim p = Process.Start(New ProcessStartInfo(programa, argumentos) With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim texto = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Return texto
    End Function

    <Fact>
    Sub Etiquetas_imprime_los_codigos_de_barras_de_los_articulos()
        Dim d = Familia_con_dos_articulos("ETIQ " & Guid.NewGuid().ToString().Substring(0, 8))
        Menu("Impresion de etiquetas")
        Dim mensajes_antes = Mensajes.Count
        ' No label printer chosen: the window says so and prints nothing.
        Ui(Sub()
               LANMETO.My.Settings.impresora_etiquetas = ""
               F.etiquetas.ComboBox2.SelectedValue = d.Item1
               For Each r As DataGridViewRow In F.etiquetas.DataGrid5.Rows
                   r.Cells("seleccion").Value = True
               Next
               F.etiquetas.RadioButton2.Checked = True
               F.etiquetas.Button2.PerformClick()
           End Sub)
        Esperar(500)
        Assert.True(Mensajes.Count > mensajes_antes)
        Assert.Equal(2, Ui(Function() F.etiquetas.DataGrid5.RowCount))

        Dim antes = Pdfs()
        Ui(Sub()
               LANMETO.My.Settings.impresora_etiquetas = "PDF"
               F.etiquetas.Button2.PerformClick()
           End Sub)
        Dim leidos = Codigos(Nuevo_pdf(antes))
        Assert.Contains("EAN-13:" & EAN, leidos)
        Assert.Contains("CODE-128:" & C128, leidos)

        ' The queue: two labels of the first article.
        Ui(Sub()
               F.etiquetas.id_Art_para_Añadir.Text = d.Item2.ToString()
               F.etiquetas.n_veces_Añadir.Text = "2"
               F.etiquetas.Button6.PerformClick()
           End Sub)
        Assert.Equal(2L, Valor("SELECT COUNT(*) FROM COLA_IMPRESION WHERE id_articulo=@p0", d.Item2.ToString()))
        Assert.True(Ui(Function() CInt(F.etiquetas.n_Eti.Text) >= 2))
    End Sub

    ''' <summary>The 25x54 roll printed while the shared connection is not made yet: the page makes it and prints.</summary>
    <Fact>
    Sub Etiquetas_en_rollo_25x54_sin_conexion_hecha_se_imprimen()
        ' A family with one article whose barcode is its own, so the shared codes other tests look up stay unique.
        Dim nombre = "ET25 " & Guid.NewGuid().ToString().Substring(0, 8)
        Ejecutar("INSERT INTO FAMILIAS (descripcion) VALUES (@p0)", nombre)
        Dim fam = CInt(Valor("SELECT MAX(id) FROM FAMILIAS WHERE descripcion=@p0", nombre))
        Ejecutar("INSERT INTO ARTICULOS (codigo, descripcion, codigo_de_barras, pc1, ps1, iva, familia) VALUES ('E3', @p0, @p1, '1,21', '1,00', '0', @p2)", nombre, "L25-" & nombre.Substring(5), fam.ToString())
        Menu("Impresion de etiquetas")
        Dim antes = Pdfs()
        Try
            Ui(Sub()
                   LANMETO.My.Settings.impresora_etiquetas = "PDF"
                   F.etiquetas.ComboBox2.SelectedValue = fam
                   For Each r As DataGridViewRow In F.etiquetas.DataGrid5.Rows
                       r.Cells("seleccion").Value = True
                   Next
                   F.etiquetas.RadioButton7.Checked = True
                   F.Form1.dbCon = Nothing
                   F.etiquetas.Button2.PerformClick()
               End Sub)
        Finally
            Ui(Sub() If F.Form1.dbCon Is Nothing Then F.Form1.Conexion())
        End Try
        Assert.NotNull(Nuevo_pdf(antes))
    End Sub

    <Fact>
    Sub Ofertas_se_dan_de_alta_por_lista_y_por_codigo_de_barras_y_se_modifican()
        Dim d = Familia_con_dos_articulos("OFER " & Guid.NewGuid().ToString().Substring(0, 8))
        Menu("Articulos en oferta")
        Ui(Sub()
               With F.alta_Oferta
                   .familia.SelectedValue = d.Item1
                   .articulo.SelectedValue = CInt(d.Item2)
                   .fechalistados1.Text = "2031-01-01"
                   .fechalistados2.Text = "2031-01-31"
                   .d_temp.Text = "10"
                   .Button5.PerformClick()
                   .Button1.PerformClick()
               End With
           End Sub)
        Assert.Equal("12,10", Ui(Function() F.alta_Oferta.pc1.Text))
        Assert.Equal("10,89", Valor("SELECT precio_oferta_c FROM OFERTAS WHERE id_Art=@p0", d.Item2.ToString()))

        ' The second article read by its barcode; an empty offer price is stored as 0.
        Ui(Sub() F.alta_Oferta.BeginInvoke(New Action(Sub() F.alta_Oferta.Button4.PerformClick())))
        Threading.Thread.Sleep(500)
        Ui(Sub()
               Assert.True(F.lect_cod_bar_OFERTAS.Visible)
               F.lect_cod_bar_OFERTAS.TextBox1.Text = C128
               F.lect_cod_bar_OFERTAS.Button1.PerformClick()
           End Sub)
        Threading.Thread.Sleep(300)
        Assert.Equal(CInt(d.Item3), Ui(Function() CInt(F.alta_Oferta.articulo.SelectedValue)))
        Ui(Sub()
               With F.alta_Oferta
                   .pco1.Text = "" : .pso1.Text = ""
                   .Button1.PerformClick()
               End With
           End Sub)
        Assert.Equal("0", Valor("SELECT precio_oferta_c FROM OFERTAS WHERE id_Art=@p0", d.Item3.ToString()))

        ' Change it from the offers list.
        Dim id = CLng(Valor("SELECT id FROM OFERTAS WHERE id_Art=@p0", d.Item3.ToString()))
        Ui(Sub()
               Dim g = F.alta_Oferta.DataGrid4
               Dim fila = g.Rows.Cast(Of DataGridViewRow).First(Function(r) CLng(r.Cells(0).Value) = id).Index
               F.alta_Oferta.BeginInvoke(New Action(Sub() Clic(g, fila)))
           End Sub)
        Threading.Thread.Sleep(500)
        Ui(Sub()
               Assert.True(F.mod_oferta.Visible)
               F.mod_oferta.pco1.Text = "1,99"
               F.mod_oferta.pso1.Text = "1,64"
               F.mod_oferta.Button1.PerformClick()
           End Sub)
        Threading.Thread.Sleep(300)
        Assert.Equal("1,99", Valor("SELECT precio_oferta_c FROM OFERTAS WHERE id=@p0", id))
    End Sub

    <Fact>
    Sub Oferta_se_borra_con_el_idioma_ingles()
        Ejecutar("INSERT INTO OFERTAS (id_Art, art, fecha_desde, fecha_hasta, precio_oferta, precio_oferta_c) VALUES ('0', 'OFER en', '2031-01-01', '2031-01-31', '1', '1')")
        Dim id = CLng(Valor("SELECT MAX(id) FROM OFERTAS WHERE art='OFER en'"))
        Menu("Articulos en oferta")
        Ui(Sub()
               Dim g = F.alta_Oferta.DataGrid4
               Dim fila = g.Rows.Cast(Of DataGridViewRow).First(Function(r) CLng(r.Cells(0).Value) = id).Index
               F.alta_Oferta.BeginInvoke(New Action(Sub() Clic(g, fila)))
           End Sub)
        Threading.Thread.Sleep(500)
        Dim idioma = Ui(Function() LANMETO.My.Settings.idioma)
        ContestarSi = True
        Try
            Ui(Sub()
                   LANMETO.My.Settings.idioma = "3"
                   F.mod_oferta.Button2.PerformClick()
               End Sub)
        Finally
            ContestarSi = False
            Ui(Sub() LANMETO.My.Settings.idioma = idioma)
        End Try
        Assert.Equal(0L, CLng(Valor("SELECT COUNT(*) FROM OFERTAS WHERE id=@p0", id)))
    End Sub

    ''' <summary>Under a culture whose decimal mark is a period, the offer's net price is the VAT-inclusive one divided by 1.21.</summary>
    <Fact>
    Sub Oferta_con_punto_decimal_calcula_el_precio_sin_iva()
        Dim cultura = Ui(Function() Threading.Thread.CurrentThread.CurrentCulture)
        Try
            Ui(Sub()
                   Threading.Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("en-US")
                   F.mod_oferta.iva.SelectedIndex = 0
                   F.mod_oferta.pco1.Text = "121"
                   GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.mod_oferta.pco1, {EventArgs.Empty})
               End Sub)
            Assert.Equal("100", Ui(Function() F.mod_oferta.pso1.Text))
        Finally
            Ui(Sub() Threading.Thread.CurrentThread.CurrentCulture = cultura)
        End Try
    End Sub

    Private Shared Sub Clic(g As DataGridView, fila As Integer)
        Dim m = GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        m.Invoke(g, {New DataGridViewCellEventArgs(0, fila)})
    End Sub

    ''' <summary>One click on the text of an offer's cell (CellClick, then CellContentClick) opens its editor once.</summary>
    <Fact>
    Sub Oferta_un_clic_en_el_texto_abre_su_edicion_una_vez()
        Dim nombre = "OFER " & Guid.NewGuid().ToString().Substring(0, 8)
        Ejecutar("INSERT INTO OFERTAS (id_Art, art, fecha_desde, fecha_hasta, precio_oferta, precio_oferta_c) VALUES ('0', @p0, '2031-01-01', '2031-01-31', '1', '1')", nombre)
        Dim id = CLng(Valor("SELECT MAX(id) FROM OFERTAS WHERE art=@p0", nombre))
        Menu("Articulos en oferta")
        Dim veces = 0
        Dim hecho = False
        Dim fallo As Exception = Nothing
        Dim cierre As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler cierre.Tick, Sub()
                                    If F.mod_oferta.Visible Then
                                        veces += 1
                                        F.mod_oferta.Hide()
                                    End If
                                End Sub
        Ui(Sub()
               Dim g = F.alta_Oferta.DataGrid4
               Dim fila = g.Rows.Cast(Of DataGridViewRow).First(Function(r) CLng(r.Cells(0).Value) = id).Index
               cierre.Start()
               F.alta_Oferta.BeginInvoke(New Action(Sub()
                                                        Try
                                                            Clic(g, fila)
                                                            GetType(DataGridView).GetMethod("OnCellContentClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(0, fila)})
                                                        Catch ex As Exception
                                                            fallo = ex
                                                        Finally
                                                            hecho = True
                                                        End Try
                                                    End Sub))
           End Sub)
        Try
            While Not hecho
                Esperar(100)
            End While
        Finally
            Ui(Sub() cierre.Stop())
        End Try
        Assert.Null(fallo)
        Assert.Equal(1, veces)
    End Sub

    <Fact>
    Sub Promociones_por_importe_se_dan_de_alta_y_se_cambian()
        Dim nombre = "PROMO " & Guid.NewGuid().ToString().Substring(0, 8)
        Menu("Promociones automaticas")
        Ui(Sub()
               With F.promociones_Automaticas
                   .DESC_VALE.Text = nombre & " a" : .IMP_DSD.Text = "50" : .IMP_HST.Text = "99,99" : .IMP_VALE.Text = "5" : .DIAS_VALE.Text = "30"
                   .Button1.PerformClick()
                   .DESC_VALE.Text = nombre & " b" : .IMP_DSD.Text = "100" : .IMP_HST.Text = "500" : .IMP_VALE.Text = "15" : .DIAS_VALE.Text = "60"
                   .Button1.PerformClick()
               End With
           End Sub)
        Dim id = CLng(Valor("SELECT ID FROM PROMO_IMPORTE WHERE DESCRIPCION=@p0", nombre & " b"))
        Ui(Sub()
               Dim g = F.promociones_Automaticas.DataGrid1
               Clic(g, g.Rows.Cast(Of DataGridViewRow).First(Function(r) CLng(r.Cells(0).Value) = id).Index)
               Assert.Equal("15", F.promociones_Automaticas.IMP_VALE_M.Text)
               F.promociones_Automaticas.IMP_VALE_M.Text = "20"
               F.promociones_Automaticas.Button2.PerformClick()
           End Sub)
        Assert.Equal("20", Valor("SELECT IMPORTE_VALE FROM PROMO_IMPORTE WHERE ID=@p0", id))
        Assert.Equal("5", Valor("SELECT IMPORTE_VALE FROM PROMO_IMPORTE WHERE DESCRIPCION=@p0", nombre & " a"))
    End Sub

    ''' <summary>A promotion clicked while the server does not answer is told in a message; the window goes on.</summary>
    <Fact>
    Sub Promocion_pulsada_sin_servidor_avisa()
        Dim nombre = "PROMO " & Guid.NewGuid().ToString().Substring(0, 8)
        Ejecutar("INSERT INTO PROMO_IMPORTE (DESCRIPCION, IMPORTE_VALE) VALUES (@p0, '5')", nombre)
        Dim id = CLng(Valor("SELECT ID FROM PROMO_IMPORTE WHERE DESCRIPCION=@p0", nombre))
        Menu("Promociones automaticas")
        Dim mensajes_antes = Mensajes.Count
        ' The shared connection points at a port where no server listens.
        Dim conexion = Ui(Function() F.Form1.dbCon)
        Try
            Ui(Sub()
                   F.Form1.dbCon = New MySqlConnection(New MySqlConnectionStringBuilder(F.Form1.constr) With {.Port = 1}.ConnectionString)
                   Dim g = F.promociones_Automaticas.DataGrid1
                   Clic(g, g.Rows.Cast(Of DataGridViewRow).First(Function(r) CLng(r.Cells(0).Value) = id).Index)
               End Sub)
        Finally
            Ui(Sub() F.Form1.dbCon = conexion)
        End Try
        Assert.True(Mensajes.Count > mensajes_antes)
    End Sub

    <Fact>
    Sub Diseno_de_tarjeta_se_guarda_se_carga_y_se_imprime()
        Dim nombre = "TARJ " & Guid.NewGuid().ToString().Substring(0, 8)
        Menu("Diseño de tarjetas")
        Dim mensajes_antes = Mensajes.Count
        Ui(Sub()
               F.dise_tarj.N_N_DISE.Text = ""
               F.dise_tarj.GuardarToolStripMenuItem.PerformClick()
           End Sub)
        Esperar(500)
        Assert.True(Mensajes.Count > mensajes_antes)
        Ui(Sub()
               ' fonts and sizes as chosen in the window's font lists
               For Each campo In {"empre", "cif_empre", "telefono_empre", "direcc_empre", "nom_cli", "cif_clie", "telefono_cli", "direcc_cli", "fecha_hora", "n_fact", "loc", "mesa", "n_comen"}
                   LANMETO.My.Settings("t_fuen_" & campo) = "Arial"
                   LANMETO.My.Settings("tama_fuen_" & campo) = "10"
               Next
               LANMETO.My.Settings.empre_x = "77"
               F.dise_tarj.N_N_DISE.Text = nombre
               F.dise_tarj.GuardarToolStripMenuItem.PerformClick()
           End Sub)
        Dim id = CLng(Valor("SELECT ID FROM D_TAR WHERE NOMBRE=@p0", nombre))
        Assert.Equal("77", Valor("SELECT empre_X FROM D_TAR WHERE ID=@p0", id))
        ' Load it back by its place in the list.
        Ui(Sub()
               LANMETO.My.Settings.empre_x = "5"
               F.dise_tarj.disenos.SelectedIndex = F.dise_tarj.disenos.Items.IndexOf(nombre)
               F.dise_tarj.CargarToolStripMenuItem.PerformClick()
           End Sub)
        Assert.Equal(nombre, Ui(Function() F.dise_tarj.n_d_t.Text))
        Assert.Equal("77", Ui(Function() LANMETO.My.Settings.empre_x))
        Dim antes = Pdfs()
        Ui(Sub()
               F.dise_tarj.impre.Text = "PDF"
               F.dise_tarj.ImprimirPruebaToolStripMenuItem.PerformClick()
           End Sub)
        Assert.NotNull(Nuevo_pdf(antes))
    End Sub

    ''' <summary>
    ''' The designer opened again as Opciones opens it (positions, then fonts): each field's menu item
    ''' is ticked as the field is shown, and each font list holds each family once.
    ''' </summary>
    <Fact>
    Sub Diseno_de_tarjeta_abierto_otra_vez_marca_sus_campos()
        Menu("Diseño de tarjetas")
        Dim antes = Ui(Function() {LANMETO.My.Settings.visi_nom_cli, LANMETO.My.Settings.visi_cif_clie, LANMETO.My.Settings.visi_fecha_hora, LANMETO.My.Settings.visi_n_fact})
        Try
            For Each vez In {1, 2}
                Ui(Sub()
                       LANMETO.My.Settings.visi_nom_cli = True
                       LANMETO.My.Settings.visi_cif_clie = False
                       LANMETO.My.Settings.visi_fecha_hora = True
                       LANMETO.My.Settings.visi_n_fact = False
                       F.dise_tarj.cargar_posiciones()
                       F.dise_tarj.cargar_fuentes()
                   End Sub)
            Next
            ' Name and date are shown, tax id and invoice number hidden.
            Assert.Equal("True|False|True|False", Ui(Function() String.Join("|", F.dise_tarj.ToolStripMenuItem2c.Checked, F.dise_tarj.ToolStripMenuItem1c.Checked, F.dise_tarj.ToolStripMenuItem2f.Checked, F.dise_tarj.ToolStripMenuItem1f.Checked)))
            Dim familias = New Drawing.Text.InstalledFontCollection().Families.Length
            Assert.Equal(familias, Ui(Function() F.dise_tarj.ToolStripComboBox3c.Items.Count))
        Finally
            Ui(Sub()
                   LANMETO.My.Settings.visi_nom_cli = antes(0)
                   LANMETO.My.Settings.visi_cif_clie = antes(1)
                   LANMETO.My.Settings.visi_fecha_hora = antes(2)
                   LANMETO.My.Settings.visi_n_fact = antes(3)
               End Sub)
        End Try
    End Sub

    '--------------------------------------------------------------- imports from Excel


    ''' <summary>A click as the button's own OnClick (Mono leaves a window disabled after a modal box).</summary>
    Private Shared Sub Pulsar(b As Button)
        GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(b, {EventArgs.Empty})
    End Sub

    ''' <summary>Clicks "Importar" (the import runs to its end message) and returns the messages shown.</summary>
    Private Function Importar(boton As Func(Of Button)) As List(Of String)
        Dim antes = Mensajes.Count
        Ui(Sub() Pulsar(boton()))
        SyncLock Mensajes
            Return Mensajes.Skip(antes).ToList()
        End SyncLock
    End Function

    ''' <summary>
    ''' A workbook "Libro de Excel 97-2003" (.xls) with the sheet Hoja1: the header row, then the rows
    ''' (Nothing leaves the cell empty, a Date is a date cell, a number a number cell).
    ''' </summary>
    Private Shared Function Libro(cabecera As String(), ParamArray filas As Object()()) As String
        Dim wb As New NPOI.HSSF.UserModel.HSSFWorkbook()
        Dim hoja = wb.CreateSheet("Hoja1")
        Dim fecha = wb.CreateCellStyle()
        fecha.DataFormat = NPOI.HSSF.UserModel.HSSFDataFormat.GetBuiltinFormat("m/d/yy")
        For r = 0 To filas.Length
            Dim valores = If(r = 0, cabecera.Cast(Of Object).ToArray(), filas(r - 1))
            Dim fila = hoja.CreateRow(r)
            For c = 0 To valores.Length - 1
                If valores(c) Is Nothing Then Continue For
                Dim celda = fila.CreateCell(c)
                If TypeOf valores(c) Is String Then
                    celda.SetCellValue(CStr(valores(c)))
                ElseIf TypeOf valores(c) Is Date Then
                    celda.SetCellValue(CDate(valores(c)))
                    celda.CellStyle = fecha
                Else
                    celda.SetCellValue(CDbl(valores(c)))
                End If
            Next
        Next
        Dim ruta = Path.Combine(Path.GetTempPath(), "libro-" & Guid.NewGuid().ToString().Substring(0, 8) & ".xls")
        Using archivo = File.Create(ruta)
            wb.Write(archivo)
        End Using
        Return ruta
    End Function

    ''' <summary>
    ''' Clicks a button that opens a modal box (posted, so the click waits on the box as in the program),
    ''' lets responder answer the box, and returns once the click is over.
    ''' </summary>
    Private Shared Sub Con_caja(boton As Func(Of Button), responder As Action(Of Form))
        Dim hecho As New Threading.ManualResetEventSlim(False)
        Ui(Sub()
               Dim b = boton()
               F.Form1.BeginInvoke(New Action(Sub()
                                                  Try
                                                      Pulsar(b)
                                                  Finally
                                                      hecho.Set()
                                                  End Try
                                              End Sub))
           End Sub)
        Dim respondido = False
        Dim fin = Now.AddSeconds(20)
        While Not hecho.Wait(50)
            Assert.True(Now < fin, "the click did not end")
            If Not respondido Then
                respondido = Ui(Function()
                                    Dim caja = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso f.Modal AndAlso f IsNot boton().FindForm() AndAlso
                                                                                                      TypeOf f.AcceptButton Is Button AndAlso Not f.GetType().Name.Contains("MessageBox"))
                                    If caja Is Nothing Then Return False
                                    responder(caja)
                                    Return True
                                End Function)
            End If
        End While
        Assert.True(respondido, "no box was shown")
    End Sub

    Private Shared Function Controles(c As Control) As IEnumerable(Of Control)
        Return c.Controls.Cast(Of Control).SelectMany(Function(h) {h}.Concat(Controles(h)))
    End Function

    ''' <summary>
    ''' Loads the workbook as the user does: "Explorar" opens the file chooser, where the path is typed
    ''' and opened; "Cargar archivo Excel" asks the sheet's name, which is typed. Returns the messages shown.
    ''' </summary>
    Private Shared Function Cargar(ventana As Func(Of Form), libro As String, Optional hoja As String = "Hoja1") As List(Of String)
        Dim antes = Mensajes.Count
        Con_caja(Function() CType(ventana().Controls.Find("Button4", True)(0), Button),
                 Sub(caja)
                     Controles(caja).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = libro
                     Pulsar(CType(caja.AcceptButton, Button))
                 End Sub)
        Assert.Equal(libro, Ui(Function() ventana().Controls.Find("TextBox1", True)(0).Text))
        Con_caja(Function() CType(ventana().Controls.Find("Button1", True)(0), Button),
                 Sub(caja)
                     Controles(caja).OfType(Of TextBox).First().Text = hoja
                     Pulsar(CType(caja.AcceptButton, Button))
                 End Sub)
        Esperar(300)
        SyncLock Mensajes
            Return Mensajes.Skip(antes).ToList()
        End SyncLock
    End Function

    <Fact>
    Sub Importar_articulos_desde_Excel_da_de_alta_las_filas_con_descripcion()
        Dim marca = "IMPART " & Guid.NewGuid().ToString().Substring(0, 8)
        Dim hoja = Libro({"codigo", "descripcion", "codigo_de_barras", "precio_sin_iva", "precio_con_iva"},
                         {"IA1", marca & " uno", "7001", 1.5, 1.82},
                         {"IA2", marca & " dos", "7002", 10, 12.1},
                         {"IA3", Nothing, "7003", 3, 3.63}) ' no description: skipped
        Menu("Importar articulos desde Excel")
        Assert.Empty(Cargar(Function() F.importar_art_desde_excel, hoja))
        Ui(Sub()
               Dim v = F.importar_art_desde_excel
               Assert.Equal("3", v.n_reg.Text)
               ' Columns linked as the user types them (Auto ID is ticked); the rest keep their defaults.
               v.I_ID1.Text = "0" : v.I_ID2.Text = "1" : v.I_ID33.Text = "2" : v.I_ID34.Text = "3" : v.I_ID43.Text = "4"
           End Sub)
        Assert.Contains(Importar(Function() F.importar_art_desde_excel.Button2), Function(t) t.Contains("Importacion finalizada"))
        File.Delete(hoja)
        Assert.Equal(0, Ui(Function() F.importar_art_desde_excel.ListBox1.Items.Count))
        Assert.Equal(2L, CLng(Valor("SELECT COUNT(*) FROM ARTICULOS WHERE descripcion LIKE @p0", marca & "%")))
        Assert.Equal("IA1|7001|1,5|1,82|1", Valor("SELECT CONCAT_WS('|', codigo, codigo_de_barras, ps1, pc1, activo) FROM ARTICULOS WHERE descripcion=@p0", marca & " uno"))
        Assert.Equal(0L, CLng(Valor("SELECT COUNT(*) FROM ARTICULOS WHERE codigo_de_barras='7003'")))
    End Sub

    ''' <summary>An article imported without an ingredient column opens in the article window to be changed.</summary>
    <Fact>
    Sub Importar_articulos_desde_Excel_sin_ingrediente_se_abre_para_modificar()
        Dim marca = "IMPART " & Guid.NewGuid().ToString().Substring(0, 8)
        Dim hoja = Libro({"codigo", "descripcion"}, {"IB1", marca & " uno"})
        ' The shop's VAT types: an import without a VAT column gives the second one.
        Ejecutar("INSERT IGNORE INTO TIPOS_DE_IVA (ID, tipo) VALUES (1, '21'), (2, '10')")
        Menu("Importar articulos desde Excel")
        Assert.Empty(Cargar(Function() F.importar_art_desde_excel, hoja))
        Ui(Sub()
               F.importar_art_desde_excel.I_ID1.Text = "0"
               F.importar_art_desde_excel.I_ID2.Text = "1"
           End Sub)
        Assert.Contains(Importar(Function() F.importar_art_desde_excel.Button2), Function(t) t.Contains("Importacion finalizada"))
        File.Delete(hoja)
        Dim id = Valor("SELECT ID FROM ARTICULOS WHERE descripcion=@p0", marca & " uno").ToString()
        ' What the article window's "Modificar" fills and loads.
        Ui(Sub()
               F.Form1.llenar_ivas_ventanas()
               F.Form1.llenarfamartmod()
               F.Form1.llenarmodaltaart()
               F.ARTICULOS.cargar_datos(id)
           End Sub)
        Assert.Equal("IB1", Ui(Function() F.listart.referencia.Text))
    End Sub

    <Fact>
    Sub Importar_clientes_desde_Excel_da_de_alta_los_clientes_con_nombre()
        Dim marca = "IMPCLI " & Guid.NewGuid().ToString().Substring(0, 8)
        Dim hoja = Libro({"nombre", "apellido1", "apellido2", "telefono", "email", "fecha_alta", "dni", "saldo"},
                         {marca & " Ana", "Gil", "Paz", "600111222", "ana@example.org", New Date(2023, 5, 4), "11111111H", 12.5},
                         {marca & " Luis", "Ruiz", "Sanz", "600333444", "luis@example.org", New Date(2022, 1, 31), "22222222J", 0},
                         {Nothing, "Sin", "Nombre", "600", "x@example.org", New Date(2022, 1, 1), "33333333P", 0}) ' no name: skipped
        Menu("Importar clientes desde Excel")
        Assert.Empty(Cargar(Function() F.Importar_desde_Excel, hoja))
        Ui(Sub()
               Dim v = F.Importar_desde_Excel
               Assert.Equal("3", v.n_reg.Text)
               v.I_NOM.Text = "0" : v.I_APEL.Text = "1" : v.I_APEL_2.Text = "2" : v.I_TEL.Text = "3" : v.I_EMAIL.Text = "4"
               v.I_F_ALTA.Text = "5" : v.I_DNI.Text = "6" : v.I_NSOC.Text = "7"
               ' Fields the sheet lacks are ticked "Vacio" / "Hoy".
               For Each c In {v.CheckBox8, v.CheckBox10, v.CheckBox11, v.CheckBox12, v.CheckBox13, v.CheckBox15, v.CheckBox16, v.CheckBox17}
                   c.Checked = True
               Next
               If v.Tcli.Items.Count > 0 Then v.Tcli.SelectedIndex = 0
           End Sub)
        Assert.Contains(Importar(Function() F.Importar_desde_Excel.Button2), Function(t) t.Contains("Importacion finalizada"))
        File.Delete(hoja)
        Assert.Equal(0, Ui(Function() F.Importar_desde_Excel.ListBox1.Items.Count))
        Assert.Equal(2L, CLng(Valor("SELECT COUNT(*) FROM CLIENTES WHERE nombre LIKE @p0", marca & "%")))
        Assert.Equal("Gil|Paz|600111222|11111111H|2023-05-04|12,5|1", Valor("SELECT CONCAT_WS('|', apellidos, APELLIDOS_2, telefono, dni, fechaalta, saldo, activo) FROM CLIENTES WHERE nombre=@p0", marca & " Ana"))
        Assert.Equal(0L, CLng(Valor("SELECT COUNT(*) FROM CLIENTES WHERE dni='33333333P'")))
    End Sub

    ''' <summary>Without "Autoincrementar" the customer keeps the ID of the column linked to it.</summary>
    <Fact>
    Sub Importar_clientes_desde_Excel_con_el_ID_de_la_hoja()
        Dim marca = "IMPCLI " & Guid.NewGuid().ToString().Substring(0, 8)
        Dim id = CLng(Valor("SELECT IFNULL(MAX(id), 0) + 10 FROM CLIENTES"))
        Dim hoja = Libro({"id", "nombre"}, {id, marca & " Eva"})
        Menu("Importar clientes desde Excel")
        Assert.Empty(Cargar(Function() F.Importar_desde_Excel, hoja))
        Ui(Sub()
               Dim v = F.Importar_desde_Excel
               v.CheckBox2.Checked = False
               v.I_ID.Text = "0" : v.I_NOM.Text = "1" : v.CheckBox4.Checked = False
               For Each c In {v.CheckBox3, v.CheckBox5, v.CheckBox5_2, v.CheckBox6, v.CheckBox7, v.CheckBox8, v.CheckBox9, v.CheckBox10, v.CheckBox11, v.CheckBox12, v.CheckBox13, v.CheckBox14, v.CheckBox15, v.CheckBox16, v.CheckBox17}
                   c.Checked = True
               Next
           End Sub)
        Assert.Contains(Importar(Function() F.Importar_desde_Excel.Button2), Function(t) t.Contains("Importacion finalizada"))
        Ui(Sub() F.Importar_desde_Excel.Close())
        File.Delete(hoja)
        Assert.Equal(marca & " Eva", Valor("SELECT nombre FROM CLIENTES WHERE id=@p0", id))
    End Sub

    <Fact>
    Sub Importar_familias_desde_Excel_da_de_alta_las_familias_con_su_iva()
        Dim marca = "IMPFAM " & Guid.NewGuid().ToString().Substring(0, 8)
        Dim hoja = Libro({"id", "codigo", "descripcion", "pagina", "cobro_unico", "precio_c_iva", "precio_s_iva", "posicion", "libre1", "libre2", "grupo", "cod_barr_especial", "iva", "mostrar_en_carta"},
                         {Nothing, "IF1", marca & " uno", 1, 0, 0, 0, 3, Nothing, Nothing, 0, Nothing, 2, 0},
                         {Nothing, "IF2", marca & " dos", 1, 0, 0, 0, 4, Nothing, Nothing, 0, Nothing, 1, 1},
                         {Nothing, "IF3", Nothing, 1, 0, 0, 0, 5, Nothing, Nothing, 0, Nothing, 1, 1}) ' no description: skipped
        Menu("Importar familias desde Excel")
        Assert.Empty(Cargar(Function() F.Importar_Familias_desde_Excel, hoja))
        Ui(Sub()
               Assert.Equal("3", F.Importar_Familias_desde_Excel.n_reg.Text)
               F.Importar_Familias_desde_Excel.CheckBox4.Checked = True ' columns in the order the window proposes
               ' IVA and the menu-card flag linked to the sheet's columns by the boxes' captions.
               For Each enlace In {("IVA", "12"), ("Mostrar_en_carta_virtual", "13")}
                   Controles(F.Importar_Familias_desde_Excel).OfType(Of Label).First(Function(l) l.Text = enlace.Item1).Parent.Controls.OfType(Of TextBox).First().Text = enlace.Item2
               Next
           End Sub)
        Assert.Contains(Importar(Function() F.Importar_Familias_desde_Excel.Button2), Function(t) t.Contains("Importacion finalizada"))
        File.Delete(hoja)
        Assert.Equal(0, Ui(Function() F.Importar_Familias_desde_Excel.ListBox1.Items.Count))
        Assert.Equal(2L, CLng(Valor("SELECT COUNT(*) FROM FAMILIAS WHERE descripcion LIKE @p0", marca & "%")))
        Assert.Equal("IF1|3|2|0", Valor("SELECT CONCAT_WS('|', codigo, posicion, iva, mostrar_en_carta_virtual) FROM FAMILIAS WHERE descripcion=@p0", marca & " uno"))
        Assert.Equal(0L, CLng(Valor("SELECT COUNT(*) FROM FAMILIAS WHERE codigo='IF3'")))
    End Sub

    ''' <summary>With the language set to French, the families import's file chooser lists the workbooks of the folder it opens.</summary>
    <Fact>
    Sub Importar_familias_desde_Excel_en_frances_lista_los_libros()
        Dim hoja = Libro({"descripcion"}, {"Uno"})
        Dim vistos As New List(Of String)
        Dim idioma = Ui(Function() LANMETO.My.Settings.idioma)
        Menu("Importar familias desde Excel")
        Try
            Ui(Sub() LANMETO.My.Settings.idioma = "2")
            ' The folder is typed and opened; the names the chooser then lists are read and it is left.
            Con_caja(Function() F.Importar_Familias_desde_Excel.Button4,
                     Sub(caja)
                         Controles(caja).OfType(Of ComboBox).First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = Path.GetDirectoryName(hoja)
                         Pulsar(CType(caja.AcceptButton, Button))
                         Application.DoEvents() ' the chooser fills its list of the folder opened
                         vistos.AddRange(Controles(caja).OfType(Of ListView).SelectMany(Function(l) l.Items.Cast(Of ListViewItem)).Select(Function(i) i.Text))
                         Pulsar(CType(caja.CancelButton, Button))
                     End Sub)
        Finally
            Ui(Sub() LANMETO.My.Settings.idioma = idioma)
            File.Delete(hoja)
        End Try
        Assert.Contains(Path.GetFileName(hoja), vistos)
    End Sub

    ''' <summary>
    ''' The sales import, opened from the ticket list. Its first two rows are never sent and a row
    ''' without code ends it; the rows go to the external sales service only once a certificate is
    ''' chosen, which nothing in the program does, so it runs through the sheet and reports the end.
    ''' </summary>
    <Fact>
    Sub Importar_ventas_desde_Excel_carga_la_hoja_y_la_recorre()
        Dim hoja = Libro({"n", "codigo", "nombre", "apellidos", "cif", "fecha", "cod_servicio", "servicio", "cantidad", "precio", "descuento", "iva"},
                         {1, "VC1", "Ana", "Gil", "11111111H", New Date(2031, 3, 2), "S1", "Corte", 1, 12.1, 0, 21},
                         {2, Nothing, "Sin", "Codigo", "22222222J", New Date(2031, 3, 2), "S1", "Corte", 1, 12.1, 0, 21}, ' no code
                         {3, "VC3", "Luis", "Ruiz", "33333333P", New Date(2031, 3, 3), "S2", "Tinte", 2, 30, 10, 21})
        Ui(Sub() CType(F.Form1.MenuStrip1.Items("menu_tickets_cash"), ToolStripMenuItem).DropDownItems.OfType(Of ToolStripMenuItem).First(Function(m) m.Text = "Tickets de venta").PerformClick())
        Ui(Sub() F.Form1.BeginInvoke(New Action(Sub() F.TICKETS_ventas_de_CLIENTES.ImportarDesdeExcelToolStripMenuItem.PerformClick())))
        Dim fin = Now.AddSeconds(10)
        While Not Ui(Function() F.Importar_ventas_excel.Visible)
            Assert.True(Now < fin, "the sales import did not open")
            Threading.Thread.Sleep(50)
        End While
        Assert.Empty(Cargar(Function() F.Importar_ventas_excel, hoja))
        Assert.Equal("3", Ui(Function() F.Importar_ventas_excel.n_reg.Text))
        Assert.Equal("VC3", Ui(Function() CStr(F.Importar_ventas_excel.datagridview1.Rows(2).Cells(1).Value)))
        Dim ultima = CLng(Valor("SELECT IFNULL(MAX(id), 0) FROM NOTIFICACIONES"))
        Assert.Contains(Importar(Function() F.Importar_ventas_excel.Button6), Function(t) t.Contains("Importacion finalizada"))
        Ui(Sub() F.Importar_ventas_excel.Close())
        File.Delete(hoja)
        ' No row failed (a failure is noted and ends the import).
        Assert.Equal("Importacion de ventas desde excel.", Valor("SELECT GROUP_CONCAT(notificacion) FROM NOTIFICACIONES WHERE id > @p0 AND notificacion LIKE 'Importacion de ventas%'", ultima))
    End Sub

    ''' <summary>A row with its discount and VAT cells empty is read like the others: no row fails.</summary>
    <Fact>
    Sub Importar_ventas_desde_Excel_con_celdas_vacias()
        Dim hoja = Libro({"n", "codigo", "nombre", "apellidos", "cif", "fecha", "cod_servicio", "servicio", "cantidad", "precio", "descuento", "iva"},
                         {1, "VC1", "Ana", "Gil", "11111111H", New Date(2031, 3, 2), "S1", "Corte", 1, 12.1, 0, 21},
                         {2, "VC2", "Eva", "Paz", "22222222J", New Date(2031, 3, 2), "S1", "Corte", 1, 12.1, 0, 21},
                         {3, "VC3", "Luis", "Ruiz", "33333333P", New Date(2031, 3, 3), "S2", "Tinte", 2, 30, Nothing, Nothing},
                         {4, "VC4", "Rosa", "Sanz", "44444444A", New Date(2031, 3, 3), "S2", "Tinte", 1, 30, 0, 21})
        Ui(Sub() CType(F.Form1.MenuStrip1.Items("menu_tickets_cash"), ToolStripMenuItem).DropDownItems.OfType(Of ToolStripMenuItem).First(Function(m) m.Text = "Tickets de venta").PerformClick())
        Ui(Sub() F.Form1.BeginInvoke(New Action(Sub() F.TICKETS_ventas_de_CLIENTES.ImportarDesdeExcelToolStripMenuItem.PerformClick())))
        Dim fin = Now.AddSeconds(10)
        While Not Ui(Function() F.Importar_ventas_excel.Visible)
            Assert.True(Now < fin, "the sales import did not open")
            Threading.Thread.Sleep(50)
        End While
        Assert.Empty(Cargar(Function() F.Importar_ventas_excel, hoja))
        Dim ultima = CLng(Valor("SELECT IFNULL(MAX(id), 0) FROM NOTIFICACIONES"))
        Assert.Contains(Importar(Function() F.Importar_ventas_excel.Button6), Function(t) t.Contains("Importacion finalizada"))
        Ui(Sub() F.Importar_ventas_excel.Close())
        File.Delete(hoja)
        Assert.Equal("Importacion de ventas desde excel.", Valor("SELECT GROUP_CONCAT(notificacion) FROM NOTIFICACIONES WHERE id > @p0 AND notificacion LIKE 'Importacion de ventas%'", ultima))
    End Sub

    ''' <summary>A sheet the workbook lacks: the provider's error ends in the window's own message and nothing is loaded.</summary>
    <Fact>
    Sub Cargar_Excel_con_una_hoja_que_no_esta_avisa_y_no_carga_nada()
        Dim hoja = Libro({"nombre"}, {"Uno"})
        Menu("Importar clientes desde Excel")
        Ui(Sub() F.Importar_desde_Excel.n_reg.Text = "0")
        Dim m = Cargar(Function() F.Importar_desde_Excel, hoja, "Hoja9")
        File.Delete(hoja)
        Assert.Contains(m, Function(t) t.Contains("No se encontro un libro válido") AndAlso t.Contains("Hoja9$"))
        Assert.Equal("0", Ui(Function() F.Importar_desde_Excel.n_reg.Text))
    End Sub

    ''' <summary>An article imported with the long description and the virtual menu mark linked to their columns keeps both.</summary>
    <Fact>
    Sub Importar_articulos_desde_Excel_con_descripcion_larga_y_carta()
        Dim marca = "IMPART " & Guid.NewGuid().ToString().Substring(0, 8)
        Dim hoja = Libro({"codigo", "descripcion", "descripcion_larga", "carta"}, {"IC1", marca & " uno", "Tornillo de acero largo", "1"})
        Menu("Importar articulos desde Excel")
        Assert.Empty(Cargar(Function() F.importar_art_desde_excel, hoja))
        Ui(Sub()
               Dim v = F.importar_art_desde_excel
               v.I_ID1.Text = "0" : v.I_ID2.Text = "1" : v.I_ID135.Text = "2" : v.I_ID136.Text = "3"
           End Sub)
        Dim m = Importar(Function() F.importar_art_desde_excel.Button2)
        Ui(Sub()
               F.importar_art_desde_excel.I_ID135.Text = "" : F.importar_art_desde_excel.I_ID136.Text = ""
           End Sub)
        File.Delete(hoja)
        Assert.Contains(m, Function(t) t.Contains("Importacion finalizada"))
        Assert.Equal("Tornillo de acero largo|1", Valor("SELECT CONCAT_WS('|', descripcion_alta, mostrar_en_carta_virtual) FROM ARTICULOS WHERE descripcion=@p0", marca & " uno"))
    End Sub
    ''' <summary>Text that is no number typed in either offer price box of the offer editor counts as 0 on leaving it, like an empty box.</summary>
    <Fact>
    Sub Modificar_oferta_con_texto_en_el_precio_lo_toma_como_cero()
        Dim validar = GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Ui(Sub()
               Using f As New LANMETO.mod_oferta
                   f.iva.SelectedIndex = 0
                   f.pso1.Text = "abc"
                   validar.Invoke(f.pso1, {EventArgs.Empty})
                   Assert.Equal("0", f.pso1.Text)
                   Assert.Equal("0", f.pco1.Text)
                   f.pco1.Text = "abc"
                   validar.Invoke(f.pco1, {EventArgs.Empty})
                   Assert.Equal("0", f.pco1.Text)
                   Assert.Equal("0", f.pso1.Text)
               End Using
           End Sub)
    End Sub

    ''' <summary>Text that is no number typed in either offer price box of a new offer counts as 0 on leaving it, like an empty box.</summary>
    <Fact>
    Sub Alta_oferta_con_texto_en_el_precio_lo_toma_como_cero()
        Dim validar = GetType(Control).GetMethod("OnValidated", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Ui(Sub()
               Using f As New LANMETO.alta_Oferta
                   f.iva.SelectedIndex = 0
                   f.pso1.Text = "abc"
                   validar.Invoke(f.pso1, {EventArgs.Empty})
                   Assert.Equal("0", f.pso1.Text)
                   Assert.Equal("0", f.pco1.Text)
                   f.pco1.Text = "abc"
                   validar.Invoke(f.pco1, {EventArgs.Empty})
                   Assert.Equal("0", f.pco1.Text)
                   Assert.Equal("0", f.pso1.Text)
               End Using
           End Sub)
    End Sub

    ''' <summary>Deleting an offer while the server does not answer shows the error and deletes nothing, instead of crashing.</summary>
    <Fact>
    Sub Oferta_borrada_sin_servidor_avisa()
        Dim nombre = "OFER " & Guid.NewGuid().ToString().Substring(0, 8)
        Ejecutar("INSERT INTO OFERTAS (id_Art, art, fecha_desde, fecha_hasta, precio_oferta, precio_oferta_c) VALUES ('0', @p0, '2031-01-01', '2031-01-31', '1', '1')", nombre)
        Dim id = Valor("SELECT MAX(id) FROM OFERTAS WHERE art=@p0", nombre)
        Dim mensajes_antes = Mensajes.Count
        ' The shared connection points at a port where no server listens.
        Dim conexion = Ui(Function() F.Form1.dbCon)
        ContestarSi = True
        Try
            Ui(Sub()
                   F.Form1.dbCon = New MySqlConnection(New MySqlConnectionStringBuilder(F.Form1.constr) With {.Port = 1}.ConnectionString)
                   Using f As New LANMETO.mod_oferta
                       f.id_o.Text = id
                       f.nom_art.Text = nombre
                       GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f.Button2, {EventArgs.Empty})
                   End Using
               End Sub)
        Finally
            ContestarSi = False
            Ui(Sub() F.Form1.dbCon = conexion)
        End Try
        Assert.True(Mensajes.Count > mensajes_antes + 1)
        Assert.Equal(1L, CLng(Valor("SELECT COUNT(*) FROM OFERTAS WHERE id=@p0", id)))
    End Sub
End Class
