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

    Private Shared Sub Clic(g As DataGridView, fila As Integer)
        Dim m = GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        m.Invoke(g, {New DataGridViewCellEventArgs(0, fila)})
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
    ''' Clicks "Cargar archivo Excel" (posted: it asks the sheet's name in a modal InputBox), answers
    ''' the InputBox with its default and returns the messages shown.
    ''' </summary>
    Private Function Cargar_hoja(boton As Func(Of Button)) As List(Of String)
        Dim antes = Mensajes.Count
        Ui(Sub()
               Dim b = boton()
               F.Form1.BeginInvoke(New Action(Sub() Pulsar(b)))
           End Sub)
        Dim fin = Now.AddSeconds(15)
        Dim respondido = False
        While Now < fin AndAlso Mensajes.Count = antes
            If Not respondido Then
                respondido = Ui(Function()
                                    Dim caja = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso f.Modal AndAlso TypeOf f.AcceptButton Is Button AndAlso Not f.GetType().Name.Contains("MessageBox"))
                                    If caja Is Nothing Then Return False
                                    Pulsar(CType(caja.AcceptButton, Button))
                                    Return True
                                End Function)
            End If
            Esperar(50)
        End While
        Assert.True(respondido, "the sheet name was not asked")
        SyncLock Mensajes
            Return Mensajes.Skip(antes).ToList()
        End SyncLock
    End Function

    <Fact>
    Sub Importar_articulos_desde_Excel_da_de_alta_las_filas_con_descripcion()
        Dim marca = "IMPART " & Guid.NewGuid().ToString().Substring(0, 8)
        Menu("Importar articulos desde Excel")
        Ui(Sub()
               Dim v = F.importar_art_desde_excel
               ' The sheet as the OleDb read would fill the grid: first row as names, numbers as Double.
               Dim hoja As New DataTable
               hoja.Columns.Add("codigo") : hoja.Columns.Add("descripcion") : hoja.Columns.Add("codigo_de_barras")
               hoja.Columns.Add("precio_sin_iva", GetType(Double)) : hoja.Columns.Add("precio_con_iva", GetType(Double))
               hoja.Rows.Add("IA1", marca & " uno", "7001", 1.5, 1.82)
               hoja.Rows.Add("IA2", marca & " dos", "7002", 10, 12.1)
               hoja.Rows.Add("IA3", DBNull.Value, "7003", 3, 3.63) ' no description: skipped
               v.datagridview1.DataSource = hoja
               ' Columns linked as the user types them (Auto ID is ticked); the rest keep their defaults.
               v.I_ID1.Text = "0" : v.I_ID2.Text = "1" : v.I_ID33.Text = "2" : v.I_ID34.Text = "3" : v.I_ID43.Text = "4"
           End Sub)
        Assert.Contains(Importar(Function() F.importar_art_desde_excel.Button2), Function(t) t.Contains("Importacion finalizada"))
        Assert.Equal(0, Ui(Function() F.importar_art_desde_excel.ListBox1.Items.Count))
        Assert.Equal(2L, CLng(Valor("SELECT COUNT(*) FROM ARTICULOS WHERE descripcion LIKE @p0", marca & "%")))
        Assert.Equal("IA1|7001|1,5|1,82|1", Valor("SELECT CONCAT_WS('|', codigo, codigo_de_barras, ps1, pc1, activo) FROM ARTICULOS WHERE descripcion=@p0", marca & " uno"))
        Assert.Equal(0L, CLng(Valor("SELECT COUNT(*) FROM ARTICULOS WHERE codigo_de_barras='7003'")))
    End Sub

    <Fact>
    Sub Importar_clientes_desde_Excel_da_de_alta_los_clientes_con_nombre()
        Dim marca = "IMPCLI " & Guid.NewGuid().ToString().Substring(0, 8)
        Menu("Importar clientes desde Excel")
        Ui(Sub()
               Dim v = F.Importar_desde_Excel
               Dim hoja As New DataTable
               hoja.Columns.Add("nombre") : hoja.Columns.Add("apellido1") : hoja.Columns.Add("apellido2") : hoja.Columns.Add("telefono")
               hoja.Columns.Add("email") : hoja.Columns.Add("fecha_alta", GetType(Date)) : hoja.Columns.Add("dni") : hoja.Columns.Add("saldo", GetType(Double))
               hoja.Rows.Add(marca & " Ana", "Gil", "Paz", "600111222", "ana@example.org", New Date(2023, 5, 4), "11111111H", 12.5)
               hoja.Rows.Add(marca & " Luis", "Ruiz", "Sanz", "600333444", "luis@example.org", New Date(2022, 1, 31), "22222222J", 0)
               hoja.Rows.Add(DBNull.Value, "Sin", "Nombre", "600", "x@example.org", New Date(2022, 1, 1), "33333333P", 0) ' no name: skipped
               v.datagridview1.DataSource = hoja
               v.I_NOM.Text = "0" : v.I_APEL.Text = "1" : v.I_APEL_2.Text = "2" : v.I_TEL.Text = "3" : v.I_EMAIL.Text = "4"
               v.I_F_ALTA.Text = "5" : v.I_DNI.Text = "6" : v.I_NSOC.Text = "7"
               ' Fields the sheet lacks are ticked "Vacio" / "Hoy".
               For Each c In {v.CheckBox8, v.CheckBox10, v.CheckBox11, v.CheckBox12, v.CheckBox13, v.CheckBox15, v.CheckBox16, v.CheckBox17}
                   c.Checked = True
               Next
               If v.Tcli.Items.Count > 0 Then v.Tcli.SelectedIndex = 0
           End Sub)
        Assert.Contains(Importar(Function() F.Importar_desde_Excel.Button2), Function(t) t.Contains("Importacion finalizada"))
        Assert.Equal(0, Ui(Function() F.Importar_desde_Excel.ListBox1.Items.Count))
        Assert.Equal(2L, CLng(Valor("SELECT COUNT(*) FROM CLIENTES WHERE nombre LIKE @p0", marca & "%")))
        Assert.Equal("Gil|Paz|600111222|11111111H|2023-05-04|12,5|1", Valor("SELECT CONCAT_WS('|', apellidos, APELLIDOS_2, telefono, dni, fechaalta, saldo, activo) FROM CLIENTES WHERE nombre=@p0", marca & " Ana"))
        Assert.Equal(0L, CLng(Valor("SELECT COUNT(*) FROM CLIENTES WHERE dni='33333333P'")))
    End Sub

    <Fact>
    Sub Importar_familias_desde_Excel_da_de_alta_las_familias_con_su_iva()
        Dim marca = "IMPFAM " & Guid.NewGuid().ToString().Substring(0, 8)
        Menu("Importar familias desde Excel")
        Ui(Sub()
               Dim v = F.Importar_Familias_desde_Excel
               Dim hoja As New DataTable
               For Each n In {"id", "codigo", "descripcion", "pagina", "cobro_unico", "precio_c_iva", "precio_s_iva", "posicion", "libre1", "libre2", "grupo", "cod_barr_especial", "iva", "mostrar_en_carta"}
                   hoja.Columns.Add(n)
               Next
               hoja.Rows.Add("", "IF1", marca & " uno", "1", "0", "0", "0", "3", "", "", "0", "", "2", "0")
               hoja.Rows.Add("", "IF2", marca & " dos", "1", "0", "0", "0", "4", "", "", "0", "", "1", "1")
               hoja.Rows.Add("", "IF3", "", "1", "0", "0", "0", "5", "", "", "0", "", "1", "1") ' no description: skipped
               v.datagridview1.DataSource = hoja
               v.CheckBox4.Checked = True ' columns in the order the window proposes
           End Sub)
        Assert.Contains(Importar(Function() F.Importar_Familias_desde_Excel.Button2), Function(t) t.Contains("Importacion finalizada"))
        Assert.Equal(0, Ui(Function() F.Importar_Familias_desde_Excel.ListBox1.Items.Count))
        Assert.Equal(2L, CLng(Valor("SELECT COUNT(*) FROM FAMILIAS WHERE descripcion LIKE @p0", marca & "%")))
        Assert.Equal("IF1|3|2|0", Valor("SELECT CONCAT_WS('|', codigo, posicion, iva, mostrar_en_carta_virtual) FROM FAMILIAS WHERE descripcion=@p0", marca & " uno"))
        Assert.Equal(0L, CLng(Valor("SELECT COUNT(*) FROM FAMILIAS WHERE codigo='IF3'")))
    End Sub

    ''' <summary>
    ''' Reading the workbook goes through OleDb's Jet provider. Under Mono OleDbConnection throws
    ''' before the file is even looked for, so a missing workbook and an existing one both get the
    ''' message with the error's details, and nothing is loaded.
    ''' </summary>
    <Fact>
    Sub Cargar_Excel_sin_libro_legible_avisa_y_no_carga_nada()
        Menu("Importar articulos desde Excel")
        Dim libro = Path.Combine(Path.GetTempPath(), "articulos-" & Guid.NewGuid().ToString().Substring(0, 8) & ".xls")
        Ui(Sub() F.importar_art_desde_excel.datagridview1.DataSource = Nothing)
        For Each existe In {False, True}
            If existe Then File.WriteAllText(libro, "codigo;descripcion" & vbLf & "1;Una")
            Ui(Sub() F.importar_art_desde_excel.TextBox1.Text = libro)
            Dim m = Cargar_hoja(Function() F.importar_art_desde_excel.Button1)
            Assert.Contains(m, Function(t) t.Contains("No se encontro un libro válido") AndAlso t.Contains("Detalles error"))
        Next
        File.Delete(libro)
        Assert.Equal(0, Ui(Function() F.importar_art_desde_excel.datagridview1.Rows.Cast(Of DataGridViewRow).Count(Function(r) Not r.IsNewRow)))
    End Sub
End Class
