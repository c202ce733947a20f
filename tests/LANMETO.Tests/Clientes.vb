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
End Class
