Imports System.IO

''' <summary>The sales screen opened from Venta → TPV and the windows it opens.</summary>
<Collection("programa")>
Public Class Venta
    Const PDFS As String = "/var/spool/cups-pdf/out"

    ''' <summary>Clicks without waiting: for clicks that open a modal window.</summary>
    Friend Shared Sub Posponer(clic As Action)
        Ui(Sub() F.Form1.BeginInvoke(clic))
    End Sub

    Friend Shared Sub EsperarA(condicion As Func(Of Boolean), Optional que As String = "la ventana no llegó a mostrarse")
        For i = 1 To 100
            If Ui(condicion) Then Exit Sub
            Esperar(100)
        Next
        Assert.True(False, que)
    End Sub

    ''' <summary>A click as the user does it (a window a dialog has just left stays disabled under Mono).</summary>
    Friend Shared Sub Clic(boton As ButtonBase)
        GetType(ButtonBase).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(boton, {EventArgs.Empty})
    End Sub

    ''' <summary>Does a step that ends asking for the seller (entrdat) and answers with the test seller's card.</summary>
    Friend Shared Sub Identificar(paso As Action)
        Dim hecho = False
        Dim fallo As Exception = Nothing
        Posponer(Sub()
                     Try
                         paso()
                     Catch ex As Exception
                         fallo = ex
                     End Try
                     hecho = True
                 End Sub)
        EsperarA(Function() F.entrdat.Visible OrElse hecho)
        If fallo IsNot Nothing Then Throw New Exception(fallo.ToString)
        Ui(Sub()
               If Not F.entrdat.Visible Then Exit Sub
               F.entrdat.TextBox1.Text = "970155"
               F.entrdat.Button1.PerformClick()
           End Sub)
        EsperarA(Function() hecho, "el paso no terminó")
    End Sub

    ''' <summary>Seller, family and article of the tests; the sales screen opened and the seller identified.</summary>
    Friend Shared Sub AbrirTPV()
        ' The shop's VAT type 1 (21 %), as "Datos maestros" → IVA's adds it (altaiva also puts it in Form1's list).
        Ejecutar("INSERT IGNORE INTO TIPOS_DE_IVA (ID, tipo) VALUES (1, '21')")
        Dim iva1 = Convert.ToString(Valor("SELECT tipo FROM TIPOS_DE_IVA WHERE ID = 1"))
        Ui(Sub() F.Form1.tipo_iva_indice(1) = iva1)
        Ejecutar("DELETE FROM CAMAREROS WHERE id = 9701")
        Ejecutar("INSERT INTO CAMAREROS (id, nombre, n_tarjeta, activo) VALUES (9701, 'VendedorVT', '970155', '1')")
        Ejecutar("DELETE FROM FAMILIAS WHERE id = 9701")
        Ejecutar("INSERT INTO FAMILIAS (id, descripcion, pagina, posicion, iva, usa_sub_fam) VALUES (9701, 'FamVT', '1', '7', '1', '0')")
        Ejecutar("DELETE FROM ARTICULOS WHERE descripcion LIKE 'ArtVT%'")
        Ejecutar("INSERT INTO ARTICULOS (codigo, descripcion, iva, familia, pagina, posicion, pc1, ps1, pc2, ps2, pc3, ps3) VALUES ('VT1', 'ArtVT Cafe', '1', '9701', '1', '2', '2,42', '2,00', '2,42', '2,00', '2,42', '2,00')")
        ' Another test may have left the sales screen open with its own seller: it is opened anew.
        Ui(Sub() If Application.OpenForms.OfType(Of LANMETO.TPV).Any() Then F.TPV.Close())
        Identificar(Sub() CType(F.Form1.MenuStrip1.Items("menu_tpv"), ToolStripMenuItem).DropDownItems(0).PerformClick())
        Assert.Equal("VendedorVT", Ui(Function() F.TPV.Nvend.Text))
        ' Lines left by an earlier run under the same ticket number.
        Ejecutar("DROP TABLE IF EXISTS `" & Ui(Function() "temp_linea_" & F.TPV.Ntpv.Text & "_" & F.TPV.Nsesion.Text & "_" & F.TPV.Nticket.Text) & "`")
        Ui(Sub() F.TPV.actualizar_ticket())
    End Sub

    Private Shared Function Articulo() As String
        Return Valor("SELECT ID FROM ARTICULOS WHERE codigo = 'VT1'").ToString
    End Function

    ''' <summary>The text of the PDF printed since the files in antes that holds marca (other tests print too).</summary>
    Friend Shared Function PdfNuevo(antes As String(), marca As String) As String
        For intento = 1 To 30
            Esperar(500)
            For Each pdf In Directory.GetFiles(PDFS).Except(antes)
                Dim p = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Dim texto = p.StandardOutput.ReadToEnd()
                If texto.Contains(marca) Then Return texto
            Next
        Next
        Return ""
    End Function

    <Fact>
    Sub Venta_al_contado_cerrada_e_impresa()
        AbrirTPV()
        Dim antes = Directory.GetFiles(PDFS)
        Ui(Sub()
               Clic(F.TPV.fam7)
               Assert.Equal(Articulo(), F.TPV.idart2.Text)
               Clic(F.TPV.art2)
               Clic(F.TPV.art2)
           End Sub)
        Assert.Equal("4,84", Ui(Function() F.TPV.total.Text))
        Dim nticket = Ui(Function() F.TPV.Nticket.Text)
        Ui(Sub() LANMETO.My.MySettings.Default.impr_ticket_auto = "1")
        ' Closing asks again who sells the next ticket.
        Identificar(Sub() Clic(F.TPV.BUTTONCR))
        Assert.NotEqual(nticket, Ui(Function() F.TPV.Nticket.Text))
        Assert.Equal("4,84", Valor("SELECT importe_total FROM TICKETS WHERE n_ticket = @p0", nticket).ToString)
        Assert.Equal("Contado", Valor("SELECT f_pago FROM TICKETS WHERE n_ticket = @p0", nticket).ToString)
        Assert.Equal(2L, Valor("SELECT COUNT(*) FROM L_TICKETS WHERE n_ticket = @p0 AND Desc_art = 'ArtVT Cafe'", nticket))
        ' Both lines keep their base at the article's 21 % (the first one too, made with the line table).
        Assert.Equal("2,00|2,00", Valor("SELECT GROUP_CONCAT(precio_SIVA SEPARATOR '|') FROM L_TICKETS WHERE n_ticket = @p0", nticket).ToString)
        Assert.Equal(4.0, CDbl(Valor("SELECT Importe_base_Total FROM TICKETS WHERE n_ticket = @p0", nticket)), 2)
        Dim texto = PdfNuevo(antes, "ArtVT Cafe")
        Assert.Contains("ArtVT Cafe", texto)
        Assert.Contains("4,84", texto)
    End Sub

    <Fact>
    Sub Ticket_con_logo_alto_imprime_sus_lineas()
        AbrirTPV()
        Dim antes = Directory.GetFiles(PDFS)
        Dim logo = Ui(Function() Tuple.Create(F.TPV.impri_image.Text, F.TPV.PictureBox3.Image))
        Try
            ' A logo picture taller than the page: it is drawn at 100 × 100 and the lines follow it.
            Ui(Sub()
                   F.TPV.impri_image.Text = "1"
                   F.TPV.PictureBox3.Image = New Bitmap(300, 1300)
                   LANMETO.My.MySettings.Default.impr_ticket_auto = "1"
               End Sub)
            VenderArticulo()
            Identificar(Sub() Clic(F.TPV.BUTTONCR))
        Finally
            Ui(Sub()
                   F.TPV.impri_image.Text = logo.Item1
                   F.TPV.PictureBox3.Image = logo.Item2
               End Sub)
        End Try
        Assert.Contains("ArtVT Cafe", PdfNuevo(antes, "ArtVT Cafe"))
    End Sub

    ''' <summary>The test article sold once on the open ticket.</summary>
    Friend Shared Sub VenderArticulo()
        Ui(Sub()
               Clic(F.TPV.fam7)
               Clic(F.TPV.art2)
           End Sub)
    End Sub

    ''' <summary>Opens a cash window from the sales screen, fills it and accepts it.</summary>
    Private Shared Sub Caja(boton As Func(Of ButtonBase), ventana As Func(Of Form), rellenar As Action)
        Dim hecho = False
        Posponer(Sub()
                     Clic(boton())
                     hecho = True
                 End Sub)
        EsperarA(Function() ventana().Visible)
        Ui(rellenar)
        EsperarA(Function() hecho, "la ventana no se cerró")
    End Sub

    <Fact>
    Sub Ticket_aparcado()
        AbrirTPV()
        VenderArticulo()
        Dim nticket = Ui(Function() F.TPV.Nticket.Text)
        Ejecutar("DELETE FROM TICKETS_APAR WHERE ticket = @p0", nticket)
        Identificar(Sub() Clic(F.TPV.aparcar_Ticket))
        Assert.NotEqual(nticket, Ui(Function() F.TPV.Nticket.Text))
        Assert.Equal("2,42", Valor("SELECT importe FROM TICKETS_APAR WHERE ticket = @p0", nticket).ToString)
    End Sub

    <Fact>
    Sub Aparcar_sin_lineas_temporales_conserva_las_aparcadas()
        AbrirTPV()
        Dim nticket = Ui(Function() F.TPV.Nticket.Text)
        Ejecutar("DROP TABLE IF EXISTS `" & Ui(Function() "temp_linea_" & F.TPV.Ntpv.Text & "_" & F.TPV.Nsesion.Text & "_" & nticket) & "`")
        Ejecutar("DELETE FROM L_TICKETS_APAR WHERE N_ticket = @p0", nticket)
        Ejecutar("INSERT INTO L_TICKETS_APAR (N_ticket, cod_art, desc_Art, num_Art, TOTAL_IMPORTE) VALUES (@p0, 'VT1', 'ArtVT Cafe', '1', '2,42')", nticket)
        Try
            ' Parked again with its line table gone: the park fails, and the lines parked before stay.
            Assert.ThrowsAny(Of Exception)(Sub() Ui(Sub() F.TPV.pasar_lineas_temporales_A_aparcado()))
            Assert.Equal(1L, Valor("SELECT COUNT(*) FROM L_TICKETS_APAR WHERE N_ticket = @p0", nticket))
        Finally
            Ejecutar("DELETE FROM L_TICKETS_APAR WHERE N_ticket = @p0", nticket)
        End Try
    End Sub

    <Fact>
    Sub Saldo_anadido_y_retirado_de_caja()
        AbrirTPV()
        Ejecutar("DELETE FROM ANOTACIONES_DE_CAJA WHERE descripcion LIKE 'CajaVT%'")
        Caja(Function() F.TPV.Button26, Function() F.añadir_saldo_caja, Sub()
                                                                              F.añadir_saldo_caja.TextBox1.Text = "12,50"
                                                                              F.añadir_saldo_caja.TextBox2.Text = "CajaVT entrada"
                                                                              F.añadir_saldo_caja.Button1.PerformClick()
                                                                          End Sub)
        Caja(Function() F.TPV.Button27, Function() F.descontar_saldo_caja, Sub()
                                                                                F.descontar_saldo_caja.TextBox1.Text = "2,50"
                                                                                F.descontar_saldo_caja.TextBox2.Text = "CajaVT salida"
                                                                                F.descontar_saldo_caja.Button1.PerformClick()
                                                                            End Sub)
        Dim entrada = Valor("SELECT CONCAT(tipo_movimiento, ' ', importe, ' ', saldo_caja) FROM ANOTACIONES_DE_CAJA WHERE descripcion = 'CajaVT entrada'").ToString.Split(" "c)
        Dim salida = Valor("SELECT CONCAT(tipo_movimiento, ' ', importe, ' ', saldo_caja) FROM ANOTACIONES_DE_CAJA WHERE descripcion = 'CajaVT salida'").ToString.Split(" "c)
        Assert.Equal({"Entrada", "12,50"}, entrada.Take(2))
        Assert.Equal({"Salida", "2,50"}, salida.Take(2))
        ' The balance after the withdrawal is the one after the entry less what was taken.
        Assert.Equal(CDbl(entrada(2)) - 2.5, CDbl(salida(2)), 2)
    End Sub
    ''' <summary>Opens a modal window with a posted step, drives it and waits until it has closed.</summary>
    Private Shared Sub Modal(abrir As Action, ventana As Func(Of Form), manejar As Action)
        Dim hecho = False
        Posponer(Sub()
                     abrir()
                     hecho = True
                 End Sub)
        EsperarA(Function() ventana().Visible)
        Ui(manejar)
        EsperarA(Function() hecho, "la ventana no se cerró")
    End Sub

    Private Shared Function Lineas() As List(Of String)
        Return Ui(Function() F.TPV.DataGridView1.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).
                      Select(Function(r) r.Cells(1).Value.ToString & "|" & r.Cells(2).Value.ToString & "|" & r.Cells(3).Value.ToString).ToList())
    End Function

    <Fact>
    Sub Linea_modificada()
        AbrirTPV()
        VenderArticulo()
        Modal(Sub() GetType(DataGridView).GetMethod("OnCellContentDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                  Invoke(F.TPV.DataGridView1, {New DataGridViewCellEventArgs(1, 0)}),
              Function() F.mod_lin,
              Sub()
                  Assert.Equal("ArtVT Cafe", F.mod_lin.Desc.Text)
                  F.mod_lin.cant.Text = "3"
                  F.mod_lin.importe.Text = "7,26"
                  F.mod_lin.Button1.PerformClick()
              End Sub)
        Assert.Equal({"ArtVT Cafe|3|7,26"}, Lineas())
        Assert.Equal("7,26", Ui(Function() F.TPV.total.Text))
    End Sub

    <Fact>
    Sub Linea_modificada_conserva_su_iva()
        AbrirTPV()
        VenderArticulo()
        Modal(Sub() GetType(DataGridView).GetMethod("OnCellContentDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                  Invoke(F.TPV.DataGridView1, {New DataGridViewCellEventArgs(1, 0)}),
              Function() F.mod_lin,
              Sub()
                  F.mod_lin.cant.Text = "3"
                  F.mod_lin.importe.Text = "7,26"
                  F.mod_lin.Button1.PerformClick()
              End Sub)
        ' 7,26 with the article's 21 % VAT has a base of 6,00, as the line had 2,00 for 2,42.
        Dim tabla = Ui(Function() "temp_linea_" & F.TPV.Ntpv.Text & "_" & F.TPV.Nsesion.Text & "_" & F.TPV.Nticket.Text)
        Assert.Equal(6.0, CDbl(Valor("SELECT importe_siva FROM `" & tabla & "`")), 2)
    End Sub

    <Fact>
    Sub Linea_libre()
        AbrirTPV()
        Modal(Sub() Clic(F.TPV.Button68), Function() F.Añadir_lina_libre,
              Sub()
                  F.Añadir_lina_libre.desc.Text = "LibreVT"
                  F.Añadir_lina_libre.cantidad.Text = "2"
                  F.Añadir_lina_libre.precio.Text = "1,50"
                  F.Añadir_lina_libre.Aceptar.PerformClick()
              End Sub)
        Assert.Equal({"LibreVT|2|3,00"}, Lineas())
        Assert.Equal("3,00", Ui(Function() F.TPV.total.Text))
    End Sub

    <Fact>
    Sub Articulo_buscado()
        AbrirTPV()
        Modal(Sub() Clic(F.TPV.Button23), Function() F.BUSC_ART,
              Sub()
                  F.BUSC_ART.TextBox1.Text = "ArtVT Caf"
                  Assert.Equal(1, F.BUSC_ART.DataGridView1.Rows.Count)
                  GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                      Invoke(F.BUSC_ART.DataGridView1, {New DataGridViewCellEventArgs(1, 0)})
              End Sub)
        Assert.Equal({"ArtVT Cafe|1|2,42"}, Lineas())
    End Sub

    <Fact>
    Sub Articulo_tras_uno_de_pirotecnia_sin_su_materia()
        AbrirTPV()
        ' A firework with 0,5 of regulated matter per unit and division 1.3, beside the coffee.
        Ejecutar("INSERT INTO ARTICULOS (codigo, descripcion, iva, familia, pagina, posicion, pc1, ps1, pc2, ps2, pc3, ps3, pirotecnia, mr, DR) VALUES ('VT2', 'ArtVT Petardo', '1', '9701', '1', '3', '1,21', '1,00', '1,21', '1,00', '1,21', '1,00', '1', '0,5', '3')")
        Ui(Sub()
               Clic(F.TPV.fam7)
               Clic(F.TPV.art3)
               Clic(F.TPV.art2)
           End Sub)
        Dim tabla = Ui(Function() "temp_linea_" & F.TPV.Ntpv.Text & "_" & F.TPV.Nsesion.Text & "_" & F.TPV.Nticket.Text)
        Assert.Equal("ArtVT Petardo 0,5 3|ArtVT Cafe 0 0", Valor("SELECT GROUP_CONCAT(CONCAT_WS(' ', articulo, MR, DR) ORDER BY id SEPARATOR '|') FROM `" & tabla & "`").ToString)
    End Sub
    ''' <summary>In the cash window: the cash handed over, then Aceptar, which closes the ticket and asks for the seller.</summary>
    Private Shared Sub CobrarEnMetalico(efectivo As String)
        EsperarA(Function() F.metalico.Visible)
        Ui(Sub()
               F.metalico.TextBox1.Text = efectivo
               Clic(F.metalico.Button1)
           End Sub)
        Identificar(Sub() Clic(F.metalico.Button31))
        EsperarA(Function() Not F.metalico.Visible, "la ventana de cobro no se cerró")
    End Sub

    <Fact>
    Sub Pago_en_efectivo_elegido_en_forma_de_pago()
        AbrirTPV()
        VenderArticulo()
        Dim nticket = Ui(Function() F.TPV.Nticket.Text)
        Posponer(Sub() Clic(F.TPV.tot_base_imponible))
        EsperarA(Function() F.fpago.Visible)
        Posponer(Sub() F.fpago.Button3.PerformClick())
        CobrarEnMetalico("5")
        Assert.Equal("2,42", Valor("SELECT importe_total FROM TICKETS WHERE n_ticket = @p0", nticket).ToString)
        Assert.Equal("Contado", Valor("SELECT f_pago FROM TICKETS WHERE n_ticket = @p0", nticket).ToString)
    End Sub

    <Fact>
    Sub Pago_fraccionado_tarjeta_y_efectivo()
        AbrirTPV()
        VenderArticulo()
        VenderArticulo()
        Dim nticket = Ui(Function() F.TPV.Nticket.Text)
        Posponer(Sub() Clic(F.TPV.Button18))
        EsperarA(Function() F.pago_fraccionado.Visible)
        Ui(Sub()
               Assert.Equal("4,84", F.pago_fraccionado.tot_compra.Text)
               F.pago_fraccionado.TextBox1.Text = "3"
               Assert.Equal("1,84", F.pago_fraccionado.efectivo.Text)
           End Sub)
        Posponer(Sub() F.pago_fraccionado.Button1.PerformClick())
        CobrarEnMetalico("1,84")
        Dim fila = Valor("SELECT CONCAT_WS('|', importe_total, f_pago, f_pago_2, importe_entregado_fp1, importe_entregado_fp2) FROM TICKETS WHERE n_ticket = @p0", nticket).ToString
        Assert.Equal("4,84|Contado|TC|1,84|3", fila)
    End Sub

    <Fact>
    Sub Pago_fraccionado_imprime_entregado_en_efectivo_lo_que_no_paga_la_tarjeta()
        AbrirTPV()
        Ejecutar("UPDATE ARTICULOS SET descripcion = 'ArtVT Cafe fraccionado' WHERE codigo = 'VT1'")
        VenderArticulo()
        VenderArticulo()
        Dim antes = Directory.GetFiles(PDFS)
        Ui(Sub() LANMETO.My.MySettings.Default.impr_ticket_auto = "1")
        Posponer(Sub() Clic(F.TPV.Button18))
        EsperarA(Function() F.pago_fraccionado.Visible)
        Ui(Sub() F.pago_fraccionado.TextBox1.Text = "3")
        Posponer(Sub() F.pago_fraccionado.Button1.PerformClick())
        CobrarEnMetalico("1,84")
        ' 4,84 paid with 3,00 by card: the ticket shows 1,84 handed over in cash, not the whole 4,84.
        Assert.Matches(":\s+4,84 €\s+:\s+1,84 €\s+Forma de Pago: Contado", PdfNuevo(antes, "ArtVT Cafe fraccionado"))
    End Sub

    <Fact>
    Sub Familia_de_precio_unico_vende_con_su_grupo()
        AbrirTPV()
        Ejecutar("UPDATE FAMILIAS SET cobro_unico = '1', precio_c_iva = '1,50', GRUPO = '3' WHERE id = 9701")
        Ui(Sub()
               GetType(LANMETO.TPV).GetMethod("actualizar_FAMILIAS", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.TPV, Nothing)
               Clic(F.TPV.fam7)
           End Sub)
        Dim tabla = Ui(Function() "temp_linea_" & F.TPV.Ntpv.Text & "_" & F.TPV.Nsesion.Text & "_" & F.TPV.Nticket.Text)
        Assert.Equal("FamVT|3", Valor("SELECT CONCAT_WS('|', Articulo, GRUPO) FROM `" & tabla & "`").ToString)
    End Sub

    <Fact>
    Sub Tarifa_de_excepcion_de_otra_hora_no_para_el_reloj()
        AbrirTPV()
        Dim tpv = Ui(Function() F.Form1.ntpv.Text)
        Ejecutar("DELETE FROM EXCEPCIONES WHERE TPV = @p0", tpv)
        Ejecutar("INSERT INTO EXCEPCIONES (fecha, TPV, tramo_horario, Tarifa, dto) VALUES (CURDATE(), @p0, @p1, '2', '10')", tpv, CStr((Now.Hour + 12) Mod 24))
        Try
            Ui(Sub()
                   F.TPV.fecha.Text = ""
                   F.TPV.d_semana.Text = ""
                   GetType(LANMETO.TPV).GetMethod("Timer1_Tick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.TPV, {Nothing, EventArgs.Empty})
               End Sub)
            Assert.NotEqual("", Ui(Function() F.TPV.d_semana.Text))
        Finally
            Ejecutar("DELETE FROM EXCEPCIONES WHERE TPV = @p0", tpv)
            Ui(Sub() F.TPV.fecha.Text = "")
        End Try
    End Sub

    <Fact>
    Sub Promocion_3x2_con_dos_unidades_sin_regalo()
        AbrirTPV()
        Ejecutar("UPDATE ARTICULOS SET promo3x2 = '1', cant_promo3x2 = '3' WHERE codigo = 'VT1'")
        Dim antes = Ui(Function() LANMETO.My.Settings.usar_promo3x2)
        Try
            Ui(Sub() LANMETO.My.Settings.usar_promo3x2 = "1")
            VenderArticulo()
            VenderArticulo()
            ' Two units of a 3x2 article: none is free yet, so no gift line is added.
            Assert.Equal({"ArtVT Cafe|2|4,84"}, Lineas())
        Finally
            Ui(Sub() LANMETO.My.Settings.usar_promo3x2 = antes)
        End Try
    End Sub

    <Fact>
    Sub Signo_pulsado_dos_veces_con_la_cantidad_vacia()
        AbrirTPV()
        ' The first press leaves a lone minus for the digits to follow; the second takes it away.
        Ui(Sub()
               F.TPV.Cantidad.Text = ""
               Clic(F.TPV.Button50)
               Clic(F.TPV.Button50)
           End Sub)
        Assert.Equal("", Ui(Function() F.TPV.Cantidad.Text))
    End Sub

    <Fact>
    Sub Descuentos_tecleados_con_punto_quedan_con_coma()
        AbrirTPV()
        Dim antes = Ui(Function() {F.TPV.d_t.Text, F.TPV.ndto.Text, F.TPV.d_temp.Text})
        Try
            ' The ticket's discount (Button31) and the next line's (Button12), typed with a point on the number keys.
            Caja(Function() F.TPV.Button31, Function() F.entrdat, Sub()
                                                                      F.entrdat.TextBox1.Text = "5.5"
                                                                      F.entrdat.Button1.PerformClick()
                                                                  End Sub)
            Caja(Function() F.TPV.Button12, Function() F.entrdat, Sub()
                                                                      F.entrdat.TextBox1.Text = "2.5"
                                                                      F.entrdat.Button1.PerformClick()
                                                                  End Sub)
            Assert.Equal("5,5|5,5|2,5", Ui(Function() F.TPV.d_t.Text & "|" & F.TPV.ndto.Text & "|" & F.TPV.d_temp.Text))
        Finally
            Ui(Sub()
                   F.TPV.d_t.Text = antes(0)
                   F.TPV.ndto.Text = antes(1)
                   F.TPV.d_temp.Text = antes(2)
               End Sub)
        End Try
    End Sub

    <Fact>
    Sub Saldos_de_los_socios_en_frances_con_quien_los_imprime()
        AbrirTPV()
        Dim antes = Directory.GetFiles(PDFS)
        Dim idioma = Ui(Function() LANMETO.My.Settings.idioma)
        ContestarSi = True
        Try
            Ui(Sub()
                   LANMETO.My.Settings.idioma = "2"
                   Clic(F.TPV.Button32)
               End Sub)
        Finally
            ContestarSi = False
            Ui(Sub() LANMETO.My.Settings.idioma = idioma)
        End Try
        Assert.Contains("Réalisé par: VendedorVT", PdfNuevo(antes, "Liste des membres et des soldes"))
    End Sub

    <Fact>
    Sub Linea_por_minutos_pausada_cobra_su_precio_por_minuto()
        AbrirTPV()
        Ejecutar("INSERT INTO ARTICULOS (codigo, descripcion, iva, tarificacion_minutos, minutos_gratis, minutos_minimos) VALUES ('VT2', 'ArtVT Billar', '1', '1', '0', '0')")
        Dim art = Valor("SELECT ID FROM ARTICULOS WHERE codigo = 'VT2'").ToString
        Dim tabla = Ui(Function() "temp_linea_" & F.TPV.Ntpv.Text & "_" & F.TPV.Nsesion.Text & "_" & F.TPV.Nticket.Text)
        ' A line timed since an hour ago at 2,00 an hour (60 minutes for 2,00).
        Ejecutar("INSERT INTO `" & tabla & "` (Cod_Articulo, Articulo, Cant, Importe, TP) VALUES (@p0, @p1, '60', '2,00', '0')", art, "[" & Now.AddMinutes(-60).ToString("HH:mm") & "] ArtVT Billar")
        Ui(Sub()
               F.TPV.actualizar_ticket()
               GetType(DataGridView).GetMethod("OnCellDoubleClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                   Invoke(F.TPV.DataGridView1, {New DataGridViewCellEventArgs(1, 0)})
           End Sub)
        ' Paused with "Pausar - Continuar", answered Yes.
        ContestarSi = True
        Try
            Ui(Sub() Clic(F.TPV.Button69))
        Finally
            ContestarSi = False
        End Try
        Dim fila = Valor("SELECT CONCAT_WS('|', TP, Cant, Importe) FROM `" & tabla & "`").ToString.Split("|"c)
        Assert.Equal("1", fila(0))
        ' Its minutes at 2,00 / 60 a minute: 60 (or 61 by the clock) give 2,00 (or 2,03).
        Assert.Equal(CDbl(fila(1)) * 2 / 60, CDbl(fila(2)), 2)
    End Sub

    <Fact>
    Sub Ticket_con_dos_ingredientes_anota_lo_vendido_de_cada_uno()
        AbrirTPV()
        Dim nlocal = Ui(Function() F.TPV.Nlocal.Text)
        Dim stock = If(nlocal = "1", "STOCK", "STOCK" & nlocal)
        Ejecutar("DELETE FROM INCREMENTOS_DE_STOCK WHERE nombre_ingrediente LIKE 'IngVT%'")
        Ejecutar("DELETE FROM INGREDIENTES WHERE descripcion LIKE 'IngVT%'")
        ' Two ingredients with 10 in stock, each with an increment of lot VT-L not yet sold out.
        Dim ings As New List(Of String)
        For Each nombre In {"IngVT Harina", "IngVT Sal"}
            Ejecutar("INSERT INTO INGREDIENTES (descripcion, " & stock & ") VALUES (@p0, '10')", nombre)
            ings.Add(Valor("SELECT id FROM INGREDIENTES WHERE descripcion = @p0", nombre).ToString)
            Ejecutar("INSERT INTO INCREMENTOS_DE_STOCK (lote, id_ingrediente, nombre_ingrediente, cantidad_incrementada_ingrediente, local, cantidad_vendida) VALUES ('VT-L', @p0, @p1, '10', @p2, '0')", ings.Last(), nombre, nlocal)
        Next
        ' The ticket's scanned lines: 2 of the first, 3 of the second.
        Dim scan = Ui(Function() "temp_scan_" & F.TPV.Ntpv.Text & "_" & F.TPV.Nsesion.Text & "_" & F.TPV.Nticket.Text)
        Ejecutar("DROP TABLE IF EXISTS `" & scan & "`")
        Ejecutar("CREATE TABLE `" & scan & "` (id INT NOT NULL AUTO_INCREMENT PRIMARY KEY, Cod VARCHAR(10) NULL DEFAULT 0, cant VARCHAR(30) NULL DEFAULT 0)")
        Ejecutar("INSERT INTO `" & scan & "` (Cod, cant) VALUES (@p0, '2'), (@p1, '3')", ings(0), ings(1))
        Ui(Sub()
               F.select_lote.n_lote.Text = "VT-L"
               F.TPV.pasar_scan_temporales_Afinales()
           End Sub)
        Assert.Equal("8|2", Valor("SELECT CONCAT_WS('|', i." & stock & ", s.cantidad_vendida) FROM INGREDIENTES i JOIN INCREMENTOS_DE_STOCK s ON s.id_ingrediente = i.id WHERE i.id = @p0", ings(0)).ToString)
        Assert.Equal("7|3", Valor("SELECT CONCAT_WS('|', i." & stock & ", s.cantidad_vendida) FROM INGREDIENTES i JOIN INCREMENTOS_DE_STOCK s ON s.id_ingrediente = i.id WHERE i.id = @p0", ings(1)).ToString)
        ' Posted, the scanned lines' table is gone.
        Assert.Equal(0L, Valor("SELECT COUNT(*) FROM information_schema.tables WHERE table_schema = DATABASE() AND table_name = @p0", scan))
    End Sub

    ''' <summary>Lots listed for an ingredient: a lot past its expiry date is red even after a lot with no expiry date.</summary>
    <Fact>
    Sub Lotes_tras_uno_sin_caducidad_marcan_el_caducado()
        AbrirTPV()
        Dim nlocal = Ui(Function() F.TPV.Nlocal.Text)
        Ejecutar("DELETE FROM INCREMENTOS_DE_STOCK WHERE nombre_ingrediente LIKE 'IngVT%'")
        Ejecutar("DELETE FROM INGREDIENTES WHERE descripcion LIKE 'IngVT%'")
        Ejecutar("INSERT INTO INGREDIENTES (descripcion) VALUES ('IngVT Lotes')")
        Dim ing = Valor("SELECT id FROM INGREDIENTES WHERE descripcion = 'IngVT Lotes'").ToString
        Ejecutar("INSERT INTO INCREMENTOS_DE_STOCK (lote, fecha_caducidad, id_ingrediente, nombre_ingrediente, cantidad_incrementada_ingrediente, local, cantidad_vendida) VALUES " &
                 "('VT-SIN', '', @p0, 'IngVT Lotes', '10', @p1, '0'), ('VT-CAD', '2020-01-01', @p0, 'IngVT Lotes', '10', @p1, '0')", ing, nlocal)
        ' The sales screen lists the ingredient's lots and shows the lot window.
        Dim hecho = False
        Posponer(Sub()
                     F.TPV.lote_STOCK(ing)
                     hecho = True
                 End Sub)
        EsperarA(Function() F.select_lote.Visible AndAlso Not F.select_lote.Timer1.Enabled)
        Dim color = Ui(Function() F.select_lote.DataGrid4.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(3).Value.ToString = "VT-CAD").DefaultCellStyle.ForeColor)
        Ui(Sub() Clic(F.select_lote.Button2))
        EsperarA(Function() hecho, "la ventana de lotes no se cerró")
        Assert.Equal(Drawing.Color.Red, color)
    End Sub

    ''' <summary>The ingredients ("name=price") and the sales screen opened, which fills the article's ingredient lists; their places in those lists.</summary>
    Private Shared Function AbrirTPVConIngredientes(ParamArray ingredientes As String()) As List(Of String)
        Ejecutar("DELETE FROM INGREDIENTES WHERE descripcion LIKE 'IngVC%'")
        For Each ing In ingredientes
            Ejecutar("INSERT INTO INGREDIENTES (descripcion, pc1, pc2, pc3) VALUES (@p0, @p1, @p1, @p1)", ing.Split("="c)(0), ing.Split("="c)(1))
        Next
        AbrirTPV()
        ' The lists hold "0 - Ninguno", then the ingredients by id.
        Return ingredientes.Select(Function(ing) Valor("SELECT COUNT(*) FROM INGREDIENTES WHERE id <= (SELECT id FROM INGREDIENTES WHERE descripcion = @p0)", ing.Split("="c)(0)).ToString).ToList()
    End Function

    <Fact>
    Sub Combinado_suma_el_suplemento_de_su_ingrediente()
        Dim pos = AbrirTPVConIngredientes("IngVC Cola=1,50")
        ' A combinable drink at 5,00 with the cola in its first slot.
        Ejecutar("INSERT INTO ARTICULOS (codigo, descripcion, iva, familia, pagina, posicion, pc1, pc2, pc3, activo, combinable, ingpos1, ingcant1) VALUES ('VT2', 'ArtVT Cubata', '1', '9701', '1', '3', '5,00', '5,00', '5,00', '1', '1', @p0, '1')", pos(0))
        Dim multi = Ui(Function() LANMETO.My.Settings.multi_combi)
        Try
            Ui(Sub()
                   LANMETO.My.Settings.multi_combi = "0"
                   Clic(F.TPV.fam7)
               End Sub)
            Modal(Sub() Clic(F.TPV.art3), Function() F.ventcomb, Sub() Clic(F.ventcomb.art1))
        Finally
            Ui(Sub() LANMETO.My.Settings.multi_combi = multi)
        End Try
        ' 5,00 and the cola's 1,50.
        Assert.Equal("6,50", Ui(Function() F.TPV.total.Text))
    End Sub

    <Fact>
    Sub Combinado_de_dos_ingredientes_descuenta_su_bebida_una_vez()
        Dim pos = AbrirTPVConIngredientes("IngVC Ron=0", "IngVC Cola=1,50", "IngVC Limon=1,00")
        ' Rum and coke with lemon: the rum is the drink's own ingredient, the two others fill slots 16 and 18.
        Ejecutar("INSERT INTO ARTICULOS (codigo, descripcion, iva, familia, pagina, posicion, pc1, pc2, pc3, activo, combinable, ingrediente, cant_ingrediente, ingpos16, ingcant16, ingpos18, ingcant18) VALUES ('VT2', 'ArtVT Cubata', '1', '9701', '1', '3', '5,00', '5,00', '5,00', '1', '1', @p0, '1', @p1, '1', @p2, '1')", pos(0), pos(1), pos(2))
        Dim scan = Ui(Function() "temp_scan_" & F.TPV.Ntpv.Text & "_" & F.TPV.Nsesion.Text & "_" & F.TPV.Nticket.Text)
        Ejecutar("DROP TABLE IF EXISTS `" & scan & "`")
        Ejecutar("CREATE TABLE `" & scan & "` (id INT NOT NULL AUTO_INCREMENT PRIMARY KEY, Cod VARCHAR(10) NULL DEFAULT 0, cant VARCHAR(30) NULL DEFAULT 0)")
        Dim antes = Ui(Function() {LANMETO.My.Settings.multi_combi, LANMETO.My.Settings.controlar_stock})
        Try
            Ui(Sub()
                   LANMETO.My.Settings.multi_combi = "1"
                   LANMETO.My.Settings.controlar_stock = "1"
                   Clic(F.TPV.fam7)
               End Sub)
            ' Both ingredients picked for one drink, then Cerrar.
            Modal(Sub() Clic(F.TPV.art3), Function() F.ventcomb,
                  Sub()
                      Clic(F.ventcomb.art16)
                      Clic(F.ventcomb.art18)
                      Clic(F.ventcomb.art34)
                  End Sub)
        Finally
            Ui(Sub()
                   LANMETO.My.Settings.multi_combi = antes(0)
                   LANMETO.My.Settings.controlar_stock = antes(1)
                   F.ventcomb.Pr.Text = "0"
               End Sub)
        End Try
        ' One drink, one rum taken from stock (booked under its place in the list).
        Assert.Equal(1L, Valor("SELECT COUNT(*) FROM `" & scan & "` WHERE Cod = @p0", pos(0)))
        Assert.Contains("ArtVT Cubata|1|7,50", Lineas())
    End Sub

    ''' <summary>A drink sold only as a shot (not combinable): its window opens with no ingredient slots and sells the shot.</summary>
    <Fact>
    Sub Chupito_de_un_articulo_no_combinable()
        AbrirTPV()
        Ejecutar("INSERT INTO ARTICULOS (codigo, descripcion, iva, familia, pagina, posicion, pc1, pc2, pc3, tpc1, tpc2, tpc3, activo, combinable, chupito) VALUES ('VT2', 'ArtVT Orujo', '1', '9701', '1', '3', '5,00', '5,00', '5,00', '2,00', '2,00', '2,00', '1', '0', '1')")
        Ui(Sub() Clic(F.TPV.fam7))
        Modal(Sub() Clic(F.TPV.art3), Function() F.ventcomb, Sub() Clic(F.ventcomb.art30))
        Assert.Contains("Chupito ArtVT Orujo|1|2,00", Lineas())
    End Sub

    <Fact>
    Sub Chupito_tras_un_ingrediente_con_varios_por_combinado()
        Dim pos = AbrirTPVConIngredientes("IngVC Cola=1,50")
        ' A combinable drink also sold as a shot at 2,00, with the cola in slot 16.
        Ejecutar("INSERT INTO ARTICULOS (codigo, descripcion, iva, familia, pagina, posicion, pc1, pc2, pc3, tpc1, tpc2, tpc3, activo, combinable, chupito, ingpos16, ingcant16) VALUES ('VT2', 'ArtVT Cubata', '1', '9701', '1', '3', '5,00', '5,00', '5,00', '2,00', '2,00', '2,00', '1', '1', '1', @p0, '1')", pos(0))
        Dim multi = Ui(Function() LANMETO.My.Settings.multi_combi)
        Try
            Ui(Sub()
                   LANMETO.My.Settings.multi_combi = "1"
                   Clic(F.TPV.fam7)
               End Sub)
            ' The ingredient's line empties the ticket quantity; the shot is chosen next.
            Modal(Sub() Clic(F.TPV.art3), Function() F.ventcomb,
                  Sub()
                      Clic(F.ventcomb.art16)
                      Clic(F.ventcomb.art30)
                  End Sub)
        Finally
            Ui(Sub()
                   LANMETO.My.Settings.multi_combi = multi
                   F.ventcomb.Pr.Text = "0"
               End Sub)
        End Try
        Assert.Contains("Chupito ArtVT Cubata|1|2,00", Lineas())
    End Sub

    <Fact>
    Sub Ticket_impreso_con_la_conexion_rota_se_imprime_o_avisa()
        AbrirTPV()
        VenderArticulo()
        Dim puerto = Ui(Function() F.Form1.port.Text)
        Dim ivas_antes = Ui(Function() LANMETO.My.Settings.ticket_ivas)
        Try
            ' The ticket alone and the ticket with its VAT breakdown.
            For Each ivas In {False, True}
                Dim antes = Directory.GetFiles(PDFS)
                ' The shared connection points at a port where no server listens: it is made anew.
                Ui(Sub()
                       LANMETO.My.Settings.ticket_ivas = ivas
                       F.Form1.dbCon = New MySqlConnection(New MySqlConnectionStringBuilder(F.Form1.constr) With {.Port = 1}.ConnectionString)
                       Clic(F.TPV.Button4)
                   End Sub)
                Assert.Contains("ArtVT Cafe", PdfNuevo(antes, "ArtVT Cafe"))
                SyncLock Mensajes : Mensajes.Clear() : End SyncLock
                ' With no server at all, the error is shown and the print is cancelled.
                Ui(Sub()
                       F.Form1.port.Text = "1"
                       F.Form1.dbCon = New MySqlConnection(New MySqlConnectionStringBuilder(F.Form1.constr) With {.Port = 1}.ConnectionString)
                       Clic(F.TPV.Button4)
                       F.Form1.port.Text = puerto
                       F.Form1.Conexion()
                   End Sub)
                Assert.NotEmpty(Mensajes)
            Next
        Finally
            Ui(Sub()
                   LANMETO.My.Settings.ticket_ivas = ivas_antes
                   F.Form1.port.Text = puerto
                   F.Form1.Conexion()
               End Sub)
        End Try
    End Sub
End Class
