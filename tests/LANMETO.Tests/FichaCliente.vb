Imports LANMETO.Tests.Venta

''' <summary>
''' The customer record opened from Clientes → Clientes with the setting np off, as on a new
''' machine: the document type and province it keeps, the sign-up sheet's header, and the first
''' document upload on a machine with no credentials profile yet.
''' </summary>
<Collection("programa")>
Public Class FichaCliente

    ''' <summary>Puts the customer in CLIENTES (afresh) and opens its record: Clientes → Clientes, a double click on its row.</summary>
    Private Sub AbrirFicha(id As Integer, nombre As String, dni As String, tipoDoc As String)
        Ui(Sub()
               If F.listclie.Visible Then F.listclie.Hide()
               LANMETO.My.Settings.np = ""
           End Sub)
        Ejecutar("DELETE FROM CLIENTES WHERE id=@p0 OR dni=@p1", id, dni)
        Ejecutar("INSERT INTO CLIENTES (id, nombre, apellidos, dni, TIPO_DOC, fechaalta) VALUES (@p0, @p1, 'Ficha', @p2, @p3, CURDATE())", id, nombre, dni, tipoDoc)
        Ui(Sub()
               Dim m = CType(F.Form1.MenuStrip1.Items("ClientesToolStripMenuItem"), ToolStripMenuItem)
               m.DropDownItems.Cast(Of ToolStripItem).First(Function(i) i.Text = "Clientes").PerformClick()
               F.CLIENTES.que.Text = nombre
               Dim g = F.CLIENTES.DataGrid4
               Dim fila = g.Rows.Cast(Of DataGridViewRow).First(Function(r) CInt(r.Cells(0).Value) = id)
               g.CurrentCell = fila.Cells(0)
               GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(0, fila.Index)})
           End Sub)
        Assert.True(Ui(Function() F.listclie.Visible))
    End Sub

    Private Function Avisos(texto As String) As Integer
        SyncLock Mensajes
            Return Mensajes.Where(Function(m) m.Contains(texto)).Count()
        End SyncLock
    End Function

    <Fact>
    Sub Ficha_conserva_el_tipo_de_documento()
        AbrirFicha(7721, "PruebaFicha Tipo", "77210000N", "1")
        Assert.Equal("DNI", Ui(Function() F.listclie.tip_doc_dni.Text))
        Ui(Sub() Clic(F.listclie.guar))
        Assert.Equal("1", Valor("SELECT TIPO_DOC FROM CLIENTES WHERE id=7721"))
    End Sub

    <Fact>
    Sub Ficha_provincia_elegida_guarda_su_codigo()
        Ejecutar("DELETE FROM PROVINCIAS WHERE descripcion='PruebaFicha Provincia'")
        Ejecutar("DELETE FROM PAISES WHERE descripcion='PruebaFicha Pais'")
        Ejecutar("INSERT INTO PAISES (descripcion) VALUES ('PruebaFicha Pais')")
        Dim pais = Valor("SELECT MAX(id) FROM PAISES WHERE descripcion='PruebaFicha Pais'")
        Ejecutar("INSERT INTO PROVINCIAS (descripcion, cod_pais) VALUES ('PruebaFicha Provincia', @p0)", pais)
        Dim provincia = CInt(Valor("SELECT MAX(id) FROM PROVINCIAS WHERE descripcion='PruebaFicha Provincia'"))
        AbrirFicha(7722, "PruebaFicha Provincia", "77220000F", "0")
        Ui(Sub()
               F.listclie.pais.SelectedItem = "PruebaFicha Pais"
               F.listclie.prov.SelectedItem = "PruebaFicha Provincia"
               Clic(F.listclie.guar)
           End Sub)
        Assert.Equal(provincia.ToString("0000"), Valor("SELECT provincia FROM CLIENTES WHERE id=7722"))
    End Sub

    <Fact>
    Sub Hoja_de_alta_con_su_cabecera()
        Ejecutar("DELETE FROM CLIENTES WHERE nombre='PruebaFicha Hoja'")
        Ui(Sub() LANMETO.My.Settings.np = "")
        Dim antes = IO.Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "*alta*.pdf")
        Dim errores = Avisos("Error imprimiendo firma")
        Ui(Sub()
               Dim m = CType(F.Form1.MenuStrip1.Items("ClientesToolStripMenuItem"), ToolStripMenuItem)
               m.DropDownItems.Cast(Of ToolStripItem).First(Function(i) i.Text = "Clientes").PerformClick()
           End Sub)
        Dim hecho = False
        Posponer(Sub()
                     F.CLIENTES.Añadir.PerformClick()
                     hecho = True
                 End Sub)
        EsperarA(Function() F.altacliente.Visible)
        Try
            Ui(Sub()
                   F.altacliente.nombrealta.Text = "PruebaFicha Hoja"
                   F.altacliente.apellidosalta.Text = "Ficha"
                   F.altacliente.impr_hoja.Checked = True
                   F.altacliente.guar.PerformClick()
               End Sub)
        Catch ex As Exception When TypeOf ex.InnerException Is ComponentModel.Win32Exception
            ' The sheet is opened by its Windows name, which Mono can't hand to a viewer.
            Ui(Sub() F.altacliente.Hide())
        End Try
        EsperarA(Function() hecho, "el alta no terminó")
        Ui(Sub() F.altacliente.impr_hoja.Checked = False)
        Assert.Equal(errores, Avisos("Error imprimiendo firma"))
        ' The header picture is in the sheet, at the top of its first page.
        Dim hoja = IO.Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "*alta*.pdf").Except(antes).Single()
        Dim p = Process.Start(New ProcessStartInfo("pdfimages", "-list """ & hoja & """") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim lista = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        Assert.Matches("(?m)^\s+1\s+0\s+image", lista)
    End Sub

    <Fact>
    Sub Hoja_de_alta_con_tres_autorizados()
        Ejecutar("DELETE FROM CLIENTES WHERE nombre LIKE 'PruebaFicha Autoriz%'")
        Ui(Sub() LANMETO.My.Settings.np = "")
        Dim antes = IO.Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "*alta*.pdf")
        Ui(Sub()
               Dim m = CType(F.Form1.MenuStrip1.Items("ClientesToolStripMenuItem"), ToolStripMenuItem)
               m.DropDownItems.Cast(Of ToolStripItem).First(Function(i) i.Text = "Clientes").PerformClick()
           End Sub)
        Dim hecho = False
        Posponer(Sub()
                     F.CLIENTES.Añadir.PerformClick()
                     hecho = True
                 End Sub)
        EsperarA(Function() F.altacliente.Visible)
        Dim titular = Ui(Function() F.altacliente.ncod.Text)
        Ejecutar("DELETE FROM DEPENDIENTES WHERE ID_USUARIO_TITULAR=@p0", titular)
        For n = 1 To 3
            Ejecutar("INSERT INTO CLIENTES (id, nombre, apellidos, Direccion) VALUES (@p0, @p1, 'Ficha', @p2)", CInt(titular) + 100 + n, "PruebaFicha Autorizado" & n, "Calle Autorizado " & n)
            Ejecutar("INSERT INTO DEPENDIENTES (ID_DEPENDIENTE, ID_USUARIO_TITULAR) VALUES (@p0, @p1)", CInt(titular) + 100 + n, titular)
        Next
        Try
            Ui(Sub()
                   F.altacliente.nombrealta.Text = "PruebaFicha Autorizante"
                   F.altacliente.apellidosalta.Text = "Ficha"
                   F.altacliente.impr_hoja.Checked = True
                   F.altacliente.guar.PerformClick()
               End Sub)
        Catch ex As Exception When TypeOf ex.InnerException Is ComponentModel.Win32Exception
            Ui(Sub() F.altacliente.Hide())
        End Try
        EsperarA(Function() hecho, "el alta no terminó")
        Ui(Sub() F.altacliente.impr_hoja.Checked = False)
        Ejecutar("DELETE FROM DEPENDIENTES WHERE ID_USUARIO_TITULAR=@p0", titular)
        Dim hoja = IO.Directory.GetFiles(AppDomain.CurrentDomain.BaseDirectory, "*alta*.pdf").Except(antes).Single()
        Dim p = Process.Start(New ProcessStartInfo("pdftotext", """" & hoja & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
        Dim texto = p.StandardOutput.ReadToEnd()
        p.WaitForExit()
        For n = 1 To 3
            Assert.Contains("Direccion: Calle Autorizado " & n, texto)
        Next
    End Sub

    <Fact>
    Sub Primer_documento_subido_sin_perfil_de_credenciales()
        ' A machine with no credentials profile yet: a new profiles file, no keys in the environment,
        ' and none that the storage library found for an earlier upload of this run.
        Dim carpeta = IO.Path.Combine(IO.Path.GetTempPath(), "s3-" & Guid.NewGuid().ToString("N"))
        Dim claves = {"AWS_ACCESS_KEY_ID", "AWS_SECRET_ACCESS_KEY"}.ToDictionary(Function(v) v, Function(v) Environment.GetEnvironmentVariable(v))
        Ui(Sub() LANMETO.My.Settings.url_s3 = "http://127.0.0.1:9200/")
        Amazon.AWSConfigs.AWSProfilesLocation = IO.Path.Combine(carpeta, "credenciales")
        For Each v In claves.Keys
            Environment.SetEnvironmentVariable(v, Nothing)
        Next
        Environment.SetEnvironmentVariable("AWS_EC2_METADATA_DISABLED", "true")
        Amazon.Runtime.FallbackCredentialsFactory.Reset()
        Dim dni = "PF" & Now.Ticks.ToString.Substring(10)
        AbrirFicha(7723, "PruebaFicha Subida", dni, "0")
        Dim anverso = IO.Path.Combine(IO.Directory.CreateDirectory(carpeta).FullName, "anverso.jpg")
        Ui(Sub()
               Using b As New Bitmap(40, 30)
                   b.Save(anverso, Imaging.ImageFormat.Jpeg)
               End Using
           End Sub)
        Try
            ' Documents go up to the storage server with the guest register's marks on (np "1").
            Ui(Sub()
                   LANMETO.My.Settings.np = "1"
                   F.listclie.tipo_doc.SelectedIndex = 1
               End Sub)
            Dim hecho = False
            Posponer(Sub()
                         F.listclie.Button41.PerformClick()
                         hecho = True
                     End Sub)
            EsperarA(Function() F.combinar_imagenes.Visible)
            Ui(Sub()
                   F.combinar_imagenes.anverso.Text = anverso
                   F.combinar_imagenes.reverso.Text = anverso
                   F.combinar_imagenes.Button3.PerformClick()
               End Sub)
            EsperarA(Function() hecho, "la combinación no terminó")
            Dim clave = Ui(Function() F.listclie.Label51.Text)
            Assert.StartsWith("%PDF", ObjetoS3("mp-dni", clave))
        Finally
            Ui(Sub() LANMETO.My.Settings.np = "")
            For Each v In claves
                Environment.SetEnvironmentVariable(v.Key, v.Value)
            Next
        End Try
    End Sub
End Class
