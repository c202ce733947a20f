''' <summary>The price boards show the articles the article window puts in their group.</summary>
<Collection("programa")>
Public Class BolsaGrupos

    ''' <summary>A click as the user does it (a window a dialog has just left stays disabled under Mono).</summary>
    Private Shared Sub Pulsar(o As Object)
        o.GetType().GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(o, {EventArgs.Empty})
    End Sub

    ''' <summary>The names and prices group 1 of a board shows.</summary>
    Private Shared Function Filas(pantalla As Form) As List(Of String)
        Return Enumerable.Range(1, 20).
            Select(Function(i) {pantalla.Controls.Find("gr1_art" & i, True).FirstOrDefault, pantalla.Controls.Find("gr1_precio_" & i, True).FirstOrDefault}).
            Where(Function(p) p(0) IsNot Nothing AndAlso p(1) IsNot Nothing AndAlso p(0).Visible AndAlso p(1).Visible).
            Select(Function(p) p(0).Text & " " & p(1).Text).ToList()
    End Function

    ''' <summary>Artículos → Artículos → new article: the window that opens is filled and saved by guardar, then closed.</summary>
    Friend Shared Sub Alta(guardar As Action)
        Ui(Sub()
               F.Form1.MenuStrip1.Items.OfType(Of ToolStripMenuItem).First(Function(m) m.Text = "Artículos").
                   DropDownItems.OfType(Of ToolStripMenuItem).First(Function(m) m.Text = "Artículos").PerformClick()
               Dim t As New Timer With {.Interval = 300}
               AddHandler t.Tick, Sub()
                                      t.Stop()
                                      guardar()
                                      Pulsar(F.alta_articulo.Button4)
                                  End Sub
               t.Start()
               Pulsar(F.ARTICULOS.ToolStripMenuItem1)
           End Sub)
    End Sub

    Private Shared ReadOnly Pantallas As Func(Of Form)() = {Function() F.pantalla_bolsa, Function() F.pantalla_bolsa_2}

    ''' <summary>
    ''' Both boards reload their prices every tenth tick of their one-second clocks, which run from
    ''' when a board is made until it is closed: they are made anew, as when the program starts.
    ''' </summary>
    Private Shared Sub AbrirPantallas()
        Ui(Sub()
               F.pantalla_bolsa.Dispose()
               F.pantalla_bolsa_2.Dispose()
               OpcionesBolsaHostal.Menu("Pantalla bolsa").PerformClick()
               OpcionesBolsaHostal.Menu("Pantalla bolsa 2").PerformClick()
           End Sub)
    End Sub

    ''' <summary>Ctrl+Shift+C closes a board and stops its clocks; it is made anew for whoever opens it next.</summary>
    Friend Shared Sub Cerrar(pantalla As Func(Of Form))
        Ui(Sub()
               GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                   Invoke(pantalla(), {New KeyEventArgs(Keys.Control Or Keys.Shift Or Keys.C)})
               pantalla().Dispose()
           End Sub)
    End Sub

    Private Shared Sub CerrarPantallas()
        For Each pantalla In Pantallas
            Cerrar(pantalla)
        Next
    End Sub

    <Fact>
    Sub Articulos_del_grupo_1_se_ven_en_las_dos_pantallas_bolsa()
        Ejecutar("DELETE FROM ARTICULOS WHERE descripcion LIKE 'BGR %'")
        ' The article window opens an article only in a shop that has its VAT types.
        If CLng(Valor("SELECT COUNT(*) FROM TIPOS_DE_IVA")) = 0 Then Ejecutar("INSERT INTO TIPOS_DE_IVA (tipo) VALUES ('21')")
        ' Three new articles in "Grupo 1", two of them marked "en Bolsa", each with its board price (the
        ' save stores tarifa 1's "Variación Importe" as the price the board shows).
        Alta(Sub()
                 For Each a In {("BGR cerveza", "2,40", True), ("BGR vino", "3,10", True), ("BGR agua", "1,00", False)}
                     F.alta_articulo.desc.Text = a.Item1
                     F.alta_articulo.CheckBox7.Checked = a.Item3
                     F.alta_articulo.pb_grupo.SelectedIndex = 1
                     F.alta_articulo.pbt1imp_vari.Text = a.Item2
                     Pulsar(F.alta_articulo.Button2)
                 Next
             End Sub)
        ' Opened for change, the article shows its group again, and saving keeps it.
        ' The list takes clicks again once the program's idle handler has enabled the windows the new-article
        ' dialog left disabled; a click on its menu before then is dropped (Mono).
        OpcionesBolsaHostal.EsperarA(Function() F.ARTICULOS.ToolStripMenuItem2.Enabled, "la lista de artículos no volvió a estar activa")
        Dim cod = Convert.ToString(Valor("SELECT ID FROM ARTICULOS WHERE descripcion = 'BGR cerveza'"))
        Ui(Sub()
               F.ARTICULOS.que.Text = "BGR"
               Dim fila = F.ARTICULOS.DataGrid4.Rows.Cast(Of DataGridViewRow).ToList().FindIndex(Function(r) Convert.ToString(r.Cells(0).Value) = cod)
               Assert.True(fila >= 0)
               GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                   Invoke(F.ARTICULOS.DataGrid4, {New DataGridViewCellEventArgs(0, fila)})
               F.Form1.BeginInvoke(New Action(Sub() Pulsar(F.ARTICULOS.ToolStripMenuItem2)))
           End Sub)
        OpcionesBolsaHostal.EsperarA(Function() F.listart.Visible AndAlso F.listart.desc.Text = "BGR cerveza" AndAlso F.listart.pb_grupo.Text = "Grupo 1", "el artículo no mostró su grupo")
        Ui(Sub() Pulsar(F.listart.Button2))
        OpcionesBolsaHostal.EsperarA(Function() Not F.listart.Visible, "el artículo no se guardó")
        AbrirPantallas()
        Try
            For Each pantalla In Pantallas
                OpcionesBolsaHostal.EsperarA(Function() Filas(pantalla()).Contains("BGR vino 3,10"), "una pantalla bolsa no mostró el grupo 1", 40)
                Dim vistas = Ui(Function() Filas(pantalla()))
                Assert.Contains("BGR cerveza 2,40", vistas)
                Assert.DoesNotContain(vistas, Function(v) v.StartsWith("BGR agua"))
            Next
        Finally
            CerrarPantallas()
        End Try
    End Sub

    ''' <summary>The boards' labels (font "Arcade", a stand-in here) draw the names they hold.</summary>
    <Fact>
    Sub Las_pantallas_bolsa_dibujan_los_nombres_del_grupo_1()
        Ejecutar("DELETE FROM ARTICULOS WHERE descripcion LIKE 'BGR %'")
        Ejecutar("INSERT INTO ARTICULOS (descripcion, pb_es_bolsa, pb_grupo, pb_imp_vari) VALUES ('BGR cerveza', '1', '1', '2,40')")
        AbrirPantallas()
        Try
            For Each pantalla In Pantallas
                OpcionesBolsaHostal.EsperarA(Function() Filas(pantalla()).Contains("BGR cerveza 2,40"), "una pantalla bolsa no mostró el grupo 1", 40)
                ' The article's name label, drawn as the board draws it, has pixels of its fore colour.
                Dim trazos = Ui(Function()
                                    Dim nombre = Enumerable.Range(1, 20).Select(Function(i) pantalla().Controls.Find("gr1_art" & i, True).FirstOrDefault).
                                        First(Function(c) c IsNot Nothing AndAlso c.Text = "BGR cerveza")
                                    Using imagen As New Bitmap(nombre.Width, nombre.Height)
                                        nombre.DrawToBitmap(imagen, New Rectangle(Point.Empty, nombre.Size))
                                        Return Enumerable.Range(0, imagen.Width * imagen.Height).
                                            Count(Function(p) imagen.GetPixel(p Mod imagen.Width, p \ imagen.Width).ToArgb() = nombre.ForeColor.ToArgb())
                                    End Using
                                End Function)
                Assert.True(trazos > 50, "el nombre del artículo no se dibujó: " & trazos)
            Next
        Finally
            CerrarPantallas()
        End Try
    End Sub

    ''' <summary>Group 5 clicked while the server does not answer keeps its crash mark as the data is.</summary>
    <Fact>
    Sub Grupo_5_pulsado_sin_servidor_no_cambia_su_marca()
        Ui(Sub()
               F.pantalla_bolsa.Dispose()
               OpcionesBolsaHostal.Menu("Pantalla bolsa").PerformClick()
           End Sub)
        Dim constr = Ui(Function() F.Form1.constr)
        Try
            Dim marca = Ui(Function() F.pantalla_bolsa.c_g_5.Visible)
            ' For the click, the program's connections point at a port where no server listens.
            Ui(Sub()
                   F.Form1.constr = New MySqlConnectionStringBuilder(constr) With {.Port = 1}.ConnectionString
                   Try
                       Pulsar(F.pantalla_bolsa.gr5_imagen)
                   Finally
                       F.Form1.constr = constr
                   End Try
               End Sub)
            Assert.Equal(marca, Ui(Function() F.pantalla_bolsa.c_g_5.Visible))
        Finally
            Cerrar(Function() F.pantalla_bolsa)
        End Try
    End Sub

End Class
