Imports LANMETO.Tests.Venta

''' <summary>
''' The establishment account of Mesas y reservas → Datos del establecimiento, sent by the sales
''' screen's VIP card windows (its offers, the purchase) to the establishment stand-in (url_melrotro).
''' </summary>
<Collection("programa")>
Public Class CuentaEstablecimiento
    Const TARJETA As String = "5550001"

    ''' <summary>On the sales screen: "Tarjeta Cliente", the card identified, "Buscar Ofertas" (left open).</summary>
    Private Shared Sub BuscarOfertas()
        Assert.True(Ui(Function() F.TPV.viponecar_botton.Visible AndAlso F.TPV.viponecar_botton.Enabled))
        Posponer(Sub() Clic(F.TPV.viponecar_botton))
        EsperarA(Function() F.Buscar_Cliente_MelroTro.Visible)
        Posponer(Sub() Clic(F.Buscar_Cliente_MelroTro.Button1))
        EsperarA(Function() F.entrdat.Visible)
        Ui(Sub()
               F.entrdat.TextBox1.Text = TARJETA
               F.entrdat.Button1.PerformClick()
           End Sub)
        EsperarA(Function() F.Buscar_Cliente_MelroTro.Button2.Enabled, "la tarjeta no dejó buscar ofertas")
        Posponer(Sub() F.Buscar_Cliente_MelroTro.Button2.PerformClick())
    End Sub

    <Fact>
    Sub Tarjeta_vip_halla_sus_ofertas_y_registra_la_compra_con_la_cuenta_guardada()
        Dim raiz = AppDomain.CurrentDomain.BaseDirectory
        While Not IO.File.Exists(IO.Path.Combine(raiz, "stubs", "start-servidores.sh"))
            raiz = IO.Path.GetDirectoryName(raiz.TrimEnd("/"c))
        End While
        Dim compras = IO.Path.Combine(raiz, "stubs", "servidores", "bin", "Debug", "net48", "melrotro-compras.txt")
        Dim registradas = Function() If(IO.File.Exists(compras), IO.File.ReadAllLines(compras), {}).Count(Function(l) l.EndsWith(vbTab & "comercio7" & vbTab & TARJETA & vbTab & "11" & vbTab & "1"))
        Dim antes = registradas()
        ' An account saved before the service changed its password: the service refuses it.
        Ui(Sub()
               LANMETO.My.Settings.url_melrotro = "http://127.0.0.1:9201/ws"
               LANMETO.My.Settings.identificador_melrotro = New encriptador().EncriptarCadena("comercio7")
               LANMETO.My.Settings.contrasena_melrotro = New encriptador().EncriptarCadena("antigua")
           End Sub)
        AbrirTPV()
        SyncLock Mensajes
            Mensajes.Clear()
        End SyncLock
        BuscarOfertas()
        EsperarA(Function() Mensajes.Any(Function(m) m.Contains("Error en la recuperacion de datos con MelroTro")), "la cuenta equivocada no fue rechazada")
        Assert.False(Ui(Function() F.Listado_de_OFERTAS_vip.Visible))
        Ui(Sub() Clic(F.Buscar_Cliente_MelroTro.Button3))
        ' The account logged in once in Datos del establecimiento is the one sent from then on.
        Ui(Sub()
               Dim raizMenu = F.Form1.MenuStrip1.Items.OfType(Of ToolStripMenuItem).First(Function(m) m.Text = "Mesas y reservas")
               raizMenu.DropDownItems.OfType(Of ToolStripMenuItem).First(Function(m) m.Text = "Datos del establecimiento").PerformClick()
           End Sub)
        ' Made by an earlier test, the window was disabled with the others while the card lookup was
        ' open; the program enables them again once it is idle, before the user can type.
        EsperarA(Function() F.datos_establecimiento_melrotro.Visible AndAlso F.datos_establecimiento_melrotro.Enabled)
        Ui(Sub()
               F.datos_establecimiento_melrotro.identificador.Text = "comercio7"
               F.datos_establecimiento_melrotro.contrasena.Text = "clave7"
               F.datos_establecimiento_melrotro.Button1.PerformClick()
           End Sub)
        Assert.False(Ui(Function() F.datos_establecimiento_melrotro.Visible))
        BuscarOfertas()
        EsperarA(Function() F.Listado_de_OFERTAS_vip.Visible)
        Assert.Equal("Menú del día", Ui(Function() F.Listado_de_OFERTAS_vip.titulo_1.Text))
        Posponer(Sub() Clic(F.Listado_de_OFERTAS_vip.Button1))
        EsperarA(Function() F.Ofertas_vip.Visible)
        Assert.Equal("12,00", Ui(Function() F.Ofertas_vip.precio_oferta.Text))
        Ui(Sub() Clic(F.Ofertas_vip.Button1))
        EsperarA(Function() Not F.Ofertas_vip.Visible)
        Ui(Sub() Clic(F.Listado_de_OFERTAS_vip.Button2))
        EsperarA(Function() Not F.Listado_de_OFERTAS_vip.Visible)
        Ui(Sub() Clic(F.Buscar_Cliente_MelroTro.Button3))
        EsperarA(Function() Not F.Buscar_Cliente_MelroTro.Visible)
        Assert.Equal("12,00", Ui(Function() F.TPV.total.Text))
        ' Closing the ticket registers the purchase of the offer with the card on the service.
        Identificar(Sub() Clic(F.TPV.BUTTONCR))
        Assert.Equal(antes + 1, registradas())
    End Sub

    <Fact>
    Sub Oferta_sin_porcentaje_pone_en_la_linea_su_descuento()
        AbrirTPV()
        Posponer(Sub() F.Ofertas_vip.ShowDialog())
        EsperarA(Function() F.Ofertas_vip.Visible)
        Ui(Sub()
               With F.Ofertas_vip
                   .id.Text = "9791" : .titulo_1.Text = "Oferta CE" : .cantidad.Text = "1"
                   .precio_normal.Text = "10,00" : .precio_oferta.Text = "7,50"
                   Clic(.Button1)
               End With
           End Sub)
        EsperarA(Function() Not F.Ofertas_vip.Visible)
        ' Offer 7,50 over a normal 10,00 (no "%" symbol): the line's discount is 25.
        Dim lineas = Ui(Function() "temp_linea_" & F.TPV.Ntpv.Text & "_" & F.TPV.Nsesion.Text & "_" & F.TPV.Nticket.Text)
        Assert.Equal("25", Convert.ToString(Valor("SELECT dto_linea FROM `" & lineas & "` WHERE Cod_Articulo = 'VOC-9791'")))
        ' The ticket is emptied again, as AbrirTPV does.
        Ejecutar("DROP TABLE IF EXISTS `" & lineas & "`")
        Ui(Sub()
               F.TPV.l_ofertas_Cantidades.Text = ""
               F.TPV.actualizar_ticket()
           End Sub)
    End Sub
End Class
