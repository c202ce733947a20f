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
End Class
