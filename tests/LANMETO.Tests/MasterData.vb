Imports System.Reflection
Imports System.Threading

''' <summary>
''' Master data windows, each opened from Form1's menu "Datos maestros" as the user does: list,
''' add (with one empty field first, which the code rejects), change and delete. Names start with
''' "MD " so that other tests' rows are not touched.
''' </summary>
<Collection("programa")>
Public Class MasterData

    ' ---- helpers: menu, modal dialogs, grid clicks, confirmations, messages ----

    Private Shared Sub Menu(texto As String)
        SyncLock Mensajes
            Mensajes.Clear()
        End SyncLock
        Ui(Sub()
               Dim maestros = CType(F.Form1.MenuStrip1.Items("DatosMaestrosToolStripMenuItem"), ToolStripMenuItem)
               maestros.DropDownItems("Maestro_" & texto.Replace(" ", "_")).PerformClick()
           End Sub)
    End Sub

    ''' <summary>Clicks a button that opens a modal dialog and waits until the dialog shows.</summary>
    Private Shared fallo As Exception

    Private Shared Sub AbrirDialogo(boton As Func(Of Button), dialogo As Func(Of Form))
        fallo = Nothing
        ' The dialog's previous ShowDialog ends once its loop has seen that it was hidden.
        Dim listo = Now.AddSeconds(10)
        While Ui(Function() dialogo().Modal) AndAlso Now < listo
            Thread.Sleep(20)
        End While
        Ui(Sub()
               Dim b = boton()
               F.Form1.BeginInvoke(New Action(Sub()
                                                  Try
                                                      Clic(b)
                                                  Catch ex As Exception
                                                      fallo = ex
                                                  End Try
                                              End Sub))
           End Sub)
        Dim fin = Now.AddSeconds(10)
        While Not Ui(Function() dialogo().Visible)
            If fallo IsNot Nothing Then Throw New Exception("opening the dialog failed", fallo)
            If Now > fin Then Throw New TimeoutException("the dialog did not open")
            Thread.Sleep(50)
        End While
    End Sub

    ''' <summary>
    ''' A click on a button. Under Mono a window that opened a modal dialog or message box keeps
    ''' Enabled = False after it ends, so PerformClick (which checks CanSelect) would do nothing:
    ''' the click is delivered as the button's own OnClick.
    ''' </summary>
    Private Shared Sub Clic(b As Button)
        GetType(Button).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(b, {EventArgs.Empty})
    End Sub

    ''' <summary>A user's click on the row whose column 1 holds that text; Nothing when it is not listed.</summary>
    Private Shared Function Fila(grid As DataGridView, texto As String) As DataGridViewRow
        Return grid.Rows.Cast(Of DataGridViewRow).FirstOrDefault(Function(r) Convert.ToString(r.Cells(1).Value) = texto)
    End Function

    Private Shared Sub Pulsar(grid As DataGridView, texto As String)
        Dim r = Fila(grid, texto)
        GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(1, r.Index)})
    End Sub

    Private Shared Function Listado(grid As DataGridView) As List(Of String)
        Return grid.Rows.Cast(Of DataGridViewRow).Select(Function(r) Convert.ToString(r.Cells(1).Value)).ToList()
    End Function

    ''' <summary>Runs a step that asks Yes/No and answers Yes (the other message boxes close as usual).</summary>
    Private Shared Sub ConfirmandoSi(paso As Action)
        ContestarSi = True
        Try
            Ui(paso)
        Finally
            ContestarSi = False
        End Try
    End Sub

    ''' <summary>Texts of the self-closing notices (Form1.Msg_temp) now open.</summary>
    Private Shared Function Avisos() As String
        Return Ui(Function() String.Join(" | ", Application.OpenForms.Cast(Of Form).Where(Function(f) f.Name = "Msg_temp").Select(Function(f) f.Controls(0).Text)))
    End Function

    ''' <summary>Whether a message box was shown (and closed) since the window was opened from the menu.</summary>
    Private Shared Function HuboMensaje() As Boolean
        SyncLock Mensajes
            Return Mensajes.Count > 0
        End SyncLock
    End Function

    Private Shared Function Cuenta(sql As String, ParamArray p() As Object) As Long
        Return Convert.ToInt64(Valor(sql, p))
    End Function

    ' ---- jobs ----

    <Fact>
    Sub Provincias_de_un_pais_se_dan_de_alta_cambian_y_borran()
        Ejecutar("DELETE FROM PROVINCIAS WHERE descripcion LIKE 'MD %'")
        Ejecutar("DELETE FROM PAISES WHERE descripcion = 'MD Pais de provincias'")
        Ejecutar("INSERT INTO PAISES (descripcion) VALUES ('MD Pais de provincias')")
        Dim idPais = Convert.ToString(Valor("SELECT MAX(id) FROM PAISES WHERE descripcion='MD Pais de provincias'"))
        Menu("Provincias")
        Ui(Sub() F.PROVINCIAS.cod_pais.Text = idPais.PadLeft(4, "0"c))
        Assert.Equal("MD Pais de provincias", Ui(Function() F.PROVINCIAS.pais.Text))
        ' add: first with an empty name (rejected), then two provinces
        AbrirDialogo(Function() F.PROVINCIAS.Button1, Function() F.ALTA_PROVINCIA)
        Assert.Equal("alta MD Pais de provincias", "alta " & Ui(Function() F.ALTA_PROVINCIA.pais.Text))
        Ui(Sub()
               F.ALTA_PROVINCIA.prov.Text = ""
               Clic(F.ALTA_PROVINCIA.Button5)
           End Sub)
        Assert.Contains("descripcion", Avisos().ToLower())
        Assert.True(Ui(Function() F.ALTA_PROVINCIA.Visible))
        Ui(Sub()
               F.ALTA_PROVINCIA.prov.Text = "MD Provincia A"
               Clic(F.ALTA_PROVINCIA.Button5)
           End Sub)
        AbrirDialogo(Function() F.PROVINCIAS.Button1, Function() F.ALTA_PROVINCIA)
        Ui(Sub()
               F.ALTA_PROVINCIA.prov.Text = "MD Provincia B"
               Clic(F.ALTA_PROVINCIA.Button5)
           End Sub)
        Assert.Equal(2L, Cuenta("SELECT COUNT(*) FROM PROVINCIAS WHERE cod_pais=@p0 AND descripcion LIKE 'MD Provincia _'", idPais))
        ' list: the country's code lists its provinces
        Ui(Sub()
               F.PROVINCIAS.cod_pais.Text = ""
               F.PROVINCIAS.cod_pais.Text = idPais.PadLeft(4, "0"c)
           End Sub)
        Assert.Equal({"MD Provincia A", "MD Provincia B"}, Ui(Function() Listado(F.PROVINCIAS.DataGrid4)))
        ' change
        Ui(Sub() Pulsar(F.PROVINCIAS.DataGrid4, "MD Provincia A"))
        AbrirDialogo(Function() F.PROVINCIAS.Button2, Function() F.modificar_provincia)
        Assert.Equal("MD Provincia A", Ui(Function() F.modificar_provincia.prov.Text))
        Assert.Equal("mod MD Pais de provincias", "mod " & Ui(Function() F.modificar_provincia.pais.Text))
        Ui(Sub()
               F.modificar_provincia.prov.Text = "MD Provincia A2"
               Clic(F.modificar_provincia.Button5)
           End Sub)
        Assert.Equal(1L, Cuenta("SELECT COUNT(*) FROM PROVINCIAS WHERE cod_pais=@p0 AND descripcion='MD Provincia A2'", idPais))
        ' delete
        Ui(Sub() Pulsar(F.PROVINCIAS.DataGrid4, "MD Provincia B"))
        ConfirmandoSi(Sub() Clic(F.PROVINCIAS.Button3))
        Assert.Equal(0L, Cuenta("SELECT COUNT(*) FROM PROVINCIAS WHERE descripcion='MD Provincia B'"))
        Assert.True(HuboMensaje())
    End Sub

    <Fact>
    Sub Provincia_con_codigo_de_pais_que_empieza_por_letra()
        Menu("Provincias")
        AbrirDialogo(Function() F.PROVINCIAS.Button1, Function() F.ALTA_PROVINCIA)
        Ui(Sub() F.ALTA_PROVINCIA.cod_pais.Text = "E034")
        Assert.Equal("Seleccione Pais", Ui(Function() F.ALTA_PROVINCIA.pais.Text))
        Ui(Sub() F.ALTA_PROVINCIA.Hide())
    End Sub

    <Fact>
    Sub Lista_de_provincias_con_codigo_de_pais_que_empieza_por_letra()
        Menu("Provincias")
        Ui(Sub() F.PROVINCIAS.cod_pais.Text = "E034")
        Assert.Equal(0, Ui(Function() F.PROVINCIAS.DataGrid4.Rows.Count))
        Ui(Sub() F.PROVINCIAS.cod_pais.Text = "")
    End Sub

    <Fact>
    Sub Paises_se_dan_de_alta_cambian_y_borran()
        Ejecutar("DELETE FROM PAISES WHERE descripcion LIKE 'MD Pais _%' AND descripcion <> 'MD Pais de provincias'")
        Menu("Paises")
        AbrirDialogo(Function() F.PAISES.Button1, Function() F.alta_pais)
        Ui(Sub() Clic(F.alta_pais.Button5))
        Assert.True(HuboMensaje())
        Assert.True(Ui(Function() F.alta_pais.Visible))
        For Each nombre In {"MD Pais 1", "MD Pais 2"}
            If Not Ui(Function() F.alta_pais.Visible) Then AbrirDialogo(Function() F.PAISES.Button1, Function() F.alta_pais)
            Dim codigo = CInt(Ui(Function() F.alta_pais.cod_pais.Text))
            Ui(Sub()
                   F.alta_pais.pais.Text = nombre
                   Clic(F.alta_pais.Button5)
               End Sub)
            Assert.Equal(nombre, Valor("SELECT descripcion FROM PAISES WHERE id=@p0", codigo))
        Next
        Assert.Contains("MD Pais 2", Ui(Function() Listado(F.PAISES.DataGrid4)))
        Ui(Sub() Pulsar(F.PAISES.DataGrid4, "MD Pais 1"))
        AbrirDialogo(Function() F.PAISES.Button2, Function() F.modificar_pais)
        Ui(Sub()
               F.modificar_pais.pais.Text = "MD Pais 1b"
               Clic(F.modificar_pais.Button5)
           End Sub)
        Assert.Contains("MD Pais 1b", Ui(Function() Listado(F.PAISES.DataGrid4)))
        Assert.Equal(1L, Cuenta("SELECT COUNT(*) FROM PAISES WHERE descripcion='MD Pais 1b'"))
        Ui(Sub() Pulsar(F.PAISES.DataGrid4, "MD Pais 2"))
        ConfirmandoSi(Sub() Clic(F.PAISES.Button3))
        Assert.Equal(0L, Cuenta("SELECT COUNT(*) FROM PAISES WHERE descripcion='MD Pais 2'"))
    End Sub

    <Fact>
    Sub Pais_se_borra_con_el_idioma_ingles()
        Ejecutar("INSERT INTO PAISES (descripcion) VALUES ('MD Pais en')")
        Menu("Paises")
        Dim idioma = Ui(Function() LANMETO.My.Settings.idioma)
        Try
            Ui(Sub()
                   LANMETO.My.Settings.idioma = "3"
                   Pulsar(F.PAISES.DataGrid4, "MD Pais en")
               End Sub)
            ConfirmandoSi(Sub() Clic(F.PAISES.Button3))
        Finally
            Ui(Sub() LANMETO.My.Settings.idioma = idioma)
        End Try
        Assert.Equal(0L, Cuenta("SELECT COUNT(*) FROM PAISES WHERE descripcion='MD Pais en'"))
    End Sub

    <Fact>
    Sub Locales_se_dan_de_alta_cambian_y_borran()
        Ejecutar("DELETE FROM LOCALES WHERE descripcion LIKE 'MD %'")
        Menu("Locales")
        AbrirDialogo(Function() F.LOCALES.Button1, Function() F.alta_LOCALES)
        Ui(Sub() Clic(F.alta_LOCALES.guardep))
        Assert.Contains("descripcion", Avisos().ToLower())
        For Each nombre In {"MD Local 1", "MD Local 2"}
            If Not Ui(Function() F.alta_LOCALES.Visible) Then AbrirDialogo(Function() F.LOCALES.Button1, Function() F.alta_LOCALES)
            Ui(Sub()
                   F.alta_LOCALES.descdepartamento.Text = nombre
                   F.alta_LOCALES.ref.Text = "REF-" & nombre
                   F.alta_LOCALES.pw.Text = "clave"
                   Clic(F.alta_LOCALES.guardep)
               End Sub)
        Next
        Assert.Equal(2L, Cuenta("SELECT COUNT(*) FROM LOCALES WHERE descripcion LIKE 'MD Local _' AND PASSWORD='clave'"))
        Assert.Contains("MD Local 2", Ui(Function() Listado(F.LOCALES.DataGrid4)))
        Ui(Sub() Pulsar(F.LOCALES.DataGrid4, "MD Local 1"))
        AbrirDialogo(Function() F.LOCALES.Button2, Function() F.modificar_local)
        Assert.Equal("REF-MD Local 1", Ui(Function() F.modificar_local.ref.Text))
        Ui(Sub()
               F.modificar_local.local.Text = "MD Local 1b"
               Clic(F.modificar_local.guardep)
           End Sub)
        Assert.Contains("MD Local 1b", Ui(Function() Listado(F.LOCALES.DataGrid4)))
        Assert.Equal("REF-MD Local 1", Valor("SELECT REFERENCIA FROM LOCALES WHERE descripcion='MD Local 1b'"))
        Ui(Sub() Pulsar(F.LOCALES.DataGrid4, "MD Local 2"))
        ConfirmandoSi(Sub() Clic(F.LOCALES.Button3))
        Assert.Equal(0L, Cuenta("SELECT COUNT(*) FROM LOCALES WHERE descripcion='MD Local 2'"))
    End Sub

    <Fact>
    Sub Divisas_se_dan_de_alta_cambian_y_borran()
        Ejecutar("DELETE FROM DIVISAS WHERE descripcion LIKE 'MD %'")
        Menu("Divisas")
        AbrirDialogo(Function() F.DIVISAS.Button1, Function() F.alta_divisa)
        Ui(Sub() Clic(F.alta_divisa.Button5))
        Assert.True(HuboMensaje())
        For Each d In {({"MD Dolar", "$"}), ({"MD Libra", "£"})}
            If Not Ui(Function() F.alta_divisa.Visible) Then AbrirDialogo(Function() F.DIVISAS.Button1, Function() F.alta_divisa)
            Ui(Sub()
                   F.alta_divisa.div.Text = d(0)
                   F.alta_divisa.simbolo_divisa.Text = d(1)
                   Clic(F.alta_divisa.Button5)
               End Sub)
        Next
        Assert.Equal("£", Valor("SELECT simbolo FROM DIVISAS WHERE descripcion='MD Libra'"))
        Assert.Contains("MD Dolar", Ui(Function() Listado(F.DIVISAS.DataGrid4)))
        Ui(Sub() Pulsar(F.DIVISAS.DataGrid4, "MD Dolar"))
        AbrirDialogo(Function() F.DIVISAS.Button2, Function() F.MODIFICAR_DIVISA)
        Assert.Equal("$", Ui(Function() F.MODIFICAR_DIVISA.simbolo_divisa.Text))
        Ui(Sub()
               F.MODIFICAR_DIVISA.simbolo_divisa.Text = "US$"
               Clic(F.MODIFICAR_DIVISA.Button5)
           End Sub)
        Assert.Equal("US$", Valor("SELECT simbolo FROM DIVISAS WHERE descripcion='MD Dolar'"))
        Ui(Sub() Pulsar(F.DIVISAS.DataGrid4, "MD Libra"))
        ConfirmandoSi(Sub() Clic(F.DIVISAS.Button3))
        Assert.Equal(0L, Cuenta("SELECT COUNT(*) FROM DIVISAS WHERE descripcion='MD Libra'"))
    End Sub

    <Fact>
    Sub Formas_de_pago_se_dan_de_alta_cambian_y_borran()
        Ejecutar("DELETE FROM FORMAS_DE_PAGO WHERE descripcion LIKE 'MD %'")
        Menu("Formas de pago")
        AbrirDialogo(Function() F.FORMAS_DE_PAGO.Button1, Function() F.alta_forma_De_pago)
        Ui(Sub() Clic(F.alta_forma_De_pago.Button5))
        Assert.True(HuboMensaje())
        Ui(Sub()
               F.alta_forma_De_pago.fp.Text = "MD Contado"
               F.alta_forma_De_pago.p_metalico.Checked = True
               Clic(F.alta_forma_De_pago.Button5)
           End Sub)
        AbrirDialogo(Function() F.FORMAS_DE_PAGO.Button1, Function() F.alta_forma_De_pago)
        Ui(Sub()
               F.alta_forma_De_pago.fp.Text = "MD Tres plazos"
               F.alta_forma_De_pago.t_apla_2.Checked = True
               F.alta_forma_De_pago.n_plazos.Text = "3"
               F.alta_forma_De_pago.d_apla.Text = "30"
               Clic(F.alta_forma_De_pago.Button5)
           End Sub)
        Assert.Equal("1", Valor("SELECT pago_metalico FROM FORMAS_DE_PAGO WHERE descripcion='MD Contado'"))
        Assert.Equal("2|3|30", Valor("SELECT CONCAT(tipo_de_aplazamiento,'|',plazos,'|',dias_aplazados) FROM FORMAS_DE_PAGO WHERE descripcion='MD Tres plazos'"))
        Ui(Sub() Pulsar(F.FORMAS_DE_PAGO.DataGrid4, "MD Tres plazos"))
        AbrirDialogo(Function() F.FORMAS_DE_PAGO.Button2, Function() F.modificar_formas_De_pago)
        Assert.True(Ui(Function() F.modificar_formas_De_pago.t_apla_2.Checked))
        Assert.Equal("3", Ui(Function() F.modificar_formas_De_pago.n_plazos.Text))
        Ui(Sub()
               F.modificar_formas_De_pago.n_plazos.Text = "4"
               Clic(F.modificar_formas_De_pago.Button5)
           End Sub)
        Assert.Equal("4", Valor("SELECT plazos FROM FORMAS_DE_PAGO WHERE descripcion='MD Tres plazos'"))
        Ui(Sub() Pulsar(F.FORMAS_DE_PAGO.DataGrid4, "MD Contado"))
        ConfirmandoSi(Sub() Clic(F.FORMAS_DE_PAGO.Button3))
        Assert.Equal(0L, Cuenta("SELECT COUNT(*) FROM FORMAS_DE_PAGO WHERE descripcion='MD Contado'"))
        Assert.Contains("MD Tres plazos", Ui(Function() Listado(F.FORMAS_DE_PAGO.DataGrid4)))
    End Sub

    <Fact>
    Sub Tipos_de_iva_se_dan_de_alta_y_cambian()
        Menu("Tipos de IVA")
        Dim antes = Cuenta("SELECT COUNT(*) FROM TIPOS_DE_IVA")
        AbrirDialogo(Function() F.IVAs.Button1, Function() F.altaiva)
        Ui(Sub() Clic(F.altaiva.Button5))
        Assert.True(HuboMensaje())
        Dim codigos As New List(Of Integer)
        For Each tipo In {"4", "10"}
            If Not Ui(Function() F.altaiva.Visible) Then AbrirDialogo(Function() F.IVAs.Button1, Function() F.altaiva)
            codigos.Add(CInt(Ui(Function() F.altaiva.cod.Text)))
            Ui(Sub()
                   F.altaiva.tipo_iva.Text = tipo
                   Clic(F.altaiva.Button5)
               End Sub)
        Next
        Assert.Equal(antes + 2, Cuenta("SELECT COUNT(*) FROM TIPOS_DE_IVA"))
        Assert.Equal("10", Valor("SELECT tipo FROM TIPOS_DE_IVA WHERE ID=@p0", codigos(1)))
        Assert.Equal(CInt(antes + 2), Ui(Function() F.IVAs.DataGrid4.Rows.Count))
        Ui(Sub()
               Dim r = F.IVAs.DataGrid4.Rows.Cast(Of DataGridViewRow).First(Function(x) CInt(x.Cells(0).Value) = codigos(0))
               GetType(DataGridView).GetMethod("OnCellClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(F.IVAs.DataGrid4, {New DataGridViewCellEventArgs(1, r.Index)})
           End Sub)
        AbrirDialogo(Function() F.IVAs.Button2, Function() F.Modificar_IVA)
        Assert.Equal("4", Ui(Function() F.Modificar_IVA.tipo_iva.Text))
        Ui(Sub()
               F.Modificar_IVA.tipo_iva.Text = "5"
               Clic(F.Modificar_IVA.Button5)
           End Sub)
        Assert.Equal("5", Valor("SELECT tipo FROM TIPOS_DE_IVA WHERE ID=@p0", codigos(0)))
        Ejecutar("DELETE FROM TIPOS_DE_IVA WHERE ID IN (@p0, @p1)", codigos(0), codigos(1))
    End Sub

    <Fact>
    Sub Tallas_se_dan_de_alta_cambian_y_borran()
        Ejecutar("DELETE FROM TALLAS WHERE descripcion LIKE 'MD %'")
        Menu("Tallas")
        AbrirDialogo(Function() F.TALLAS.Button1, Function() F.nueva_talla)
        Ui(Sub() Clic(F.nueva_talla.guardep))
        Assert.Contains("descripcion", Avisos().ToLower())
        For Each nombre In {"MD XL", "MD XXL"}
            If Not Ui(Function() F.nueva_talla.Visible) Then AbrirDialogo(Function() F.TALLAS.Button1, Function() F.nueva_talla)
            Ui(Sub()
                   F.nueva_talla.descdepartamento.Text = nombre
                   Clic(F.nueva_talla.guardep)
               End Sub)
        Next
        Assert.Equal(2L, Cuenta("SELECT COUNT(*) FROM TALLAS WHERE descripcion IN ('MD XL','MD XXL')"))
        Ui(Sub() Pulsar(F.TALLAS.DataGrid4, "MD XL"))
        AbrirDialogo(Function() F.TALLAS.Button2, Function() F.modificar_talla)
        Ui(Sub()
               F.modificar_talla.descdepartamento.Text = "MD XL2"
               Clic(F.modificar_talla.guardep)
           End Sub)
        Assert.Contains("MD XL2", Ui(Function() Listado(F.TALLAS.DataGrid4)))
        Ui(Sub() Pulsar(F.TALLAS.DataGrid4, "MD XXL"))
        ConfirmandoSi(Sub() Clic(F.TALLAS.Button3))
        Assert.Equal(0L, Cuenta("SELECT COUNT(*) FROM TALLAS WHERE descripcion='MD XXL'"))
        Assert.DoesNotContain("MD XXL", Ui(Function() Listado(F.TALLAS.DataGrid4)))
    End Sub

    <Fact>
    Sub Talla_borrada_deja_de_estar_elegida()
        Ejecutar("DELETE FROM TALLAS WHERE descripcion LIKE 'MD %'")
        Ejecutar("INSERT INTO TALLAS (id, descripcion) SELECT COALESCE(MAX(id), 0) + 1, 'MD S' FROM TALLAS")
        Menu("Tallas")
        Ui(Sub() Pulsar(F.TALLAS.DataGrid4, "MD S"))
        ConfirmandoSi(Sub() Clic(F.TALLAS.Button3))
        Assert.Equal(0L, Cuenta("SELECT COUNT(*) FROM TALLAS WHERE descripcion='MD S'"))
        SyncLock Mensajes
            Mensajes.Clear()
        End SyncLock
        Ui(Sub() Clic(F.TALLAS.Button3))
        SyncLock Mensajes
            Assert.Contains(Mensajes, Function(m) m.Contains("Seleccione talla a Eliminar"))
        End SyncLock
    End Sub

    <Fact>
    Sub Colores_se_dan_de_alta_cambian_y_borran()
        Ejecutar("DELETE FROM COLORES WHERE descripcion LIKE 'MD %'")
        Menu("Colores")
        AbrirDialogo(Function() F.colores.Button1, Function() F.nuevo_color)
        Ui(Sub() Clic(F.nuevo_color.guardep))
        Assert.Contains("descripcion", Avisos().ToLower())
        For Each nombre In {"MD Rojo", "MD Azul"}
            If Not Ui(Function() F.nuevo_color.Visible) Then AbrirDialogo(Function() F.colores.Button1, Function() F.nuevo_color)
            Ui(Sub()
                   F.nuevo_color.descdepartamento.Text = nombre
                   Clic(F.nuevo_color.guardep)
               End Sub)
        Next
        Assert.Equal(2L, Cuenta("SELECT COUNT(*) FROM COLORES WHERE descripcion IN ('MD Rojo','MD Azul')"))
        Ui(Sub() Pulsar(F.colores.DataGrid4, "MD Rojo"))
        AbrirDialogo(Function() F.colores.Button2, Function() F.modificar_Color)
        Ui(Sub()
               F.modificar_Color.descdepartamento.Text = "MD Granate"
               Clic(F.modificar_Color.guardep)
           End Sub)
        Assert.Contains("MD Granate", Ui(Function() Listado(F.colores.DataGrid4)))
        Ui(Sub() Pulsar(F.colores.DataGrid4, "MD Azul"))
        ConfirmandoSi(Sub() Clic(F.colores.Button3))
        Assert.Equal(0L, Cuenta("SELECT COUNT(*) FROM COLORES WHERE descripcion='MD Azul'"))
    End Sub

    ''' <summary>A colour just deleted is no longer the one picked: Delete again asks for a colour.</summary>
    <Fact>
    Sub Color_borrado_deja_de_estar_elegido()
        Ejecutar("DELETE FROM COLORES WHERE descripcion LIKE 'MD %'")
        Ejecutar("INSERT INTO COLORES (id, descripcion) SELECT COALESCE(MAX(id), 0) + 1, 'MD Verde' FROM COLORES")
        Menu("Colores")
        Ui(Sub() Pulsar(F.colores.DataGrid4, "MD Verde"))
        ConfirmandoSi(Sub() Clic(F.colores.Button3))
        Assert.Equal(0L, Cuenta("SELECT COUNT(*) FROM COLORES WHERE descripcion='MD Verde'"))
        SyncLock Mensajes
            Mensajes.Clear()
        End SyncLock
        ConfirmandoSi(Sub() Clic(F.colores.Button3))
        SyncLock Mensajes
            Assert.Contains(Mensajes, Function(m) m.Contains("Seleccione color a Eliminar"))
        End SyncLock
    End Sub

    <Fact>
    Sub Grupos_se_dan_de_alta_y_cambian()
        Ejecutar("DELETE FROM GRUPO WHERE descripcion LIKE 'MD %'")
        Menu("Grupos")
        Ui(Sub() Clic(F.GRUPOs.Button1))
        Assert.True(HuboMensaje())
        For Each nombre In {"MD Bebidas", "MD Comidas"}
            Ui(Sub()
                   F.GRUPOs.descdepartamento.Text = nombre
                   Clic(F.GRUPOs.Button1)
               End Sub)
        Next
        Assert.Equal(2L, Cuenta("SELECT COUNT(*) FROM GRUPO WHERE descripcion IN ('MD Bebidas','MD Comidas')"))
        Assert.Contains("MD Comidas", Ui(Function() Listado(F.GRUPOs.DataGrid2)))
        Ui(Sub()
               Pulsar(F.GRUPOs.DataGrid2, "MD Bebidas")
               F.GRUPOs.descdepartamenton.Text = "MD Refrescos"
               Clic(F.GRUPOs.guardep)
           End Sub)
        Assert.Equal(1L, Cuenta("SELECT COUNT(*) FROM GRUPO WHERE descripcion='MD Refrescos'"))
        Assert.Contains("MD Refrescos", Ui(Function() Listado(F.GRUPOs.DataGrid2)))
    End Sub

    <Fact>
    Sub Tipos_de_relacion_se_dan_de_alta_cambian_y_borran()
        Ejecutar("DELETE FROM RELACIONES WHERE descripcion LIKE 'MD %'")
        Menu("Tipos de relaciones")
        AbrirDialogo(Function() F.Tipos_relaciones.Button1, Function() F.ALTA_RELACION)
        Ui(Sub() Clic(F.ALTA_RELACION.guardep))
        Assert.Contains("descripcion", Avisos().ToLower())
        For Each nombre In {"MD Proveedor", "MD Socio"}
            If Not Ui(Function() F.ALTA_RELACION.Visible) Then AbrirDialogo(Function() F.Tipos_relaciones.Button1, Function() F.ALTA_RELACION)
            Ui(Sub()
                   F.ALTA_RELACION.descdepartamento.Text = nombre
                   Clic(F.ALTA_RELACION.guardep)
               End Sub)
        Next
        Assert.Equal(2L, Cuenta("SELECT COUNT(*) FROM RELACIONES WHERE descripcion IN ('MD Proveedor','MD Socio')"))
        Ui(Sub() Pulsar(F.Tipos_relaciones.DataGrid4, "MD Socio"))
        AbrirDialogo(Function() F.Tipos_relaciones.Button2, Function() F.modificar_relacion)
        Ui(Sub()
               F.modificar_relacion.local.Text = "MD Socio preferente"
               Clic(F.modificar_relacion.guardep)
           End Sub)
        Assert.Contains("MD Socio preferente", Ui(Function() Listado(F.Tipos_relaciones.DataGrid4)))
        Ui(Sub() Pulsar(F.Tipos_relaciones.DataGrid4, "MD Proveedor"))
        ConfirmandoSi(Sub() Clic(F.Tipos_relaciones.Button3))
        Assert.Equal(0L, Cuenta("SELECT COUNT(*) FROM RELACIONES WHERE descripcion='MD Proveedor'"))
        Assert.DoesNotContain("MD Proveedor", Ui(Function() Listado(F.Tipos_relaciones.DataGrid4)))
    End Sub

    <Fact>
    Sub Tipos_de_cliente_se_dan_de_alta_y_cambian()
        Ejecutar("DELETE FROM TIPO_CLIENTE WHERE descripcion LIKE 'MD %'")
        Menu("Tipos de cliente")
        For Each t In {({"MDM", "MD Mayorista", "10"}), ({"MDV", "MD Vip", "5"})}
            Dim codigo = CInt(Ui(Function() F.tipcli.cod.Text))
            Ui(Sub()
                   F.tipcli.Ncod.Text = t(0)
                   F.tipcli.desc.Text = t(1)
                   F.tipcli.dto.Text = t(2)
                   Clic(F.tipcli.Button2)
               End Sub)
            Assert.Equal(t(1), Valor("SELECT descripcion FROM TIPO_CLIENTE WHERE ID=@p0", codigo))
        Next
        Assert.Contains("MDV", Ui(Function() Listado(F.tipcli.DataGrid3)))
        Ui(Sub()
               Pulsar(F.tipcli.DataGrid3, "MDM")
               F.tipcli.moddescu.Text = ""
               Clic(F.tipcli.Button1)
           End Sub)
        Assert.True(HuboMensaje())
        Assert.Equal("MD Mayorista", Ui(Function() F.tipcli.moddesc.Text))
        Ui(Sub()
               F.tipcli.moddescu.Text = "12,5"
               Clic(F.tipcli.Button1)
           End Sub)
        Assert.Equal("12,5", Valor("SELECT descuento FROM TIPO_CLIENTE WHERE codigo='MDM'"))
    End Sub

    ''' <summary>A customer type clicked while the server does not answer is told in a message; the window goes on.</summary>
    <Fact>
    Sub Tipo_de_cliente_pulsado_sin_servidor_avisa()
        Ejecutar("DELETE FROM TIPO_CLIENTE WHERE descripcion LIKE 'MD %'")
        Ejecutar("INSERT INTO TIPO_CLIENTE (codigo, descripcion, descuento) VALUES ('MDS', 'MD Sin servidor', '3')")
        Menu("Tipos de cliente")
        ' The shared connection points at a port where no server listens.
        Dim conexion = Ui(Function() F.Form1.dbCon)
        Try
            Ui(Sub()
                   F.Form1.dbCon = New MySqlConnection(New MySqlConnectionStringBuilder(F.Form1.constr) With {.Port = 1}.ConnectionString)
                   Pulsar(F.tipcli.DataGrid3, "MDS")
               End Sub)
        Finally
            Ui(Sub() F.Form1.dbCon = conexion)
        End Try
        Assert.True(HuboMensaje())
    End Sub
End Class
