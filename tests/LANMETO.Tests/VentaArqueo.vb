Imports System.IO
Imports NBioBSPCOMLib
Imports LANMETO.Tests.Venta

''' <summary>
''' The sales screen's cash count and session close, the session's sales, top-ups,
''' the printers it takes from Opciones, split payment, gift ticket, invoice and seller change.
''' </summary>
<Collection("programa")>
Public Class VentaArqueo
    Const PDFS As String = "/var/spool/cups-pdf/out"
    Const TARJETA As String = "971366"

    ''' <summary>A click as the user does it (a window a dialog has just left stays disabled under Mono).</summary>
    Private Shared Sub Clic(boton As Control)
        GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(boton, {EventArgs.Empty})
    End Sub

    ''' <summary>The texts of the self-closing messages (Form1.Msg_temp) open now.</summary>
    Private Shared Function Avisos() As String
        Return Ui(Function() String.Join(" ", Application.OpenForms.Cast(Of Form).Where(Function(v) v.Name = "Msg_temp").Select(Function(v) v.Controls(0).Text)))
    End Function

    ''' <summary>Does a step that ends asking for the seller (entrdat), answering with the cards given, one prompt each.</summary>
    Private Shared Sub Identificar(paso As Action, ParamArray tarjetas As String())
        If tarjetas.Length = 0 Then tarjetas = {TARJETA}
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
        For Each t In tarjetas
            EsperarA(Function() F.entrdat.Visible OrElse hecho)
            If fallo IsNot Nothing Then Throw New Exception(fallo.ToString)
            Ui(Sub()
                   If Not F.entrdat.Visible Then Exit Sub
                   F.entrdat.TextBox1.Text = t
                   F.entrdat.Button1.PerformClick()
               End Sub)
            Esperar(200)
        Next
        EsperarA(Function() hecho, "el paso no terminó")
        If fallo IsNot Nothing Then Throw New Exception(fallo.ToString)
    End Sub

    ''' <summary>Opens a modal window with a posted step, drives it and waits until it has closed.</summary>
    Private Shared Sub Modal(abrir As Action, ventana As Func(Of Form), manejar As Action, Optional cerrar As Boolean = True)
        Dim hecho = False
        Dim fallo As Exception = Nothing
        Posponer(Sub()
                     Try
                         abrir()
                     Catch ex As Exception
                         fallo = ex
                     End Try
                     hecho = True
                 End Sub)
        EsperarA(Function() ventana().Visible OrElse hecho)
        If fallo IsNot Nothing Then Throw New Exception(fallo.ToString)
        Ui(manejar)
        If Not cerrar Then Exit Sub
        EsperarA(Function() hecho, "la ventana no se cerró")
        If fallo IsNot Nothing Then Throw New Exception(fallo.ToString)
    End Sub

    ''' <summary>Seller, family and article of these tests; the sales screen opened from the menu and the seller identified.</summary>
    Private Shared Sub AbrirTPV()
        Ejecutar("INSERT IGNORE INTO TIPOS_DE_IVA (ID, tipo) VALUES (1, '21')")
        Dim iva1 = Convert.ToString(Valor("SELECT tipo FROM TIPOS_DE_IVA WHERE ID = 1"))
        Ui(Sub() F.Form1.tipo_iva_indice(1) = iva1)
        Ejecutar("DELETE FROM CAMAREROS WHERE id = 9713")
        Ejecutar("INSERT INTO CAMAREROS (id, nombre, n_tarjeta, activo) VALUES (9713, 'VendedorVA', @p0, '1')", TARJETA)
        Ejecutar("DELETE FROM FAMILIAS WHERE id = 9713")
        Ejecutar("INSERT INTO FAMILIAS (id, descripcion, pagina, posicion, iva, usa_sub_fam, GRUPO) VALUES (9713, 'FamVA', '1', '5', '1', '0', '9713')")
        ' The group its lines are listed under on an invoice.
        Ejecutar("INSERT INTO GRUPO (id, descripcion) VALUES (9713, 'GrupoVA') ON DUPLICATE KEY UPDATE descripcion = 'GrupoVA'")
        Ejecutar("DELETE FROM ARTICULOS WHERE codigo = 'VA1'")
        Ejecutar("INSERT INTO ARTICULOS (codigo, descripcion, iva, familia, pagina, posicion, pc1, ps1, pc2, ps2, pc3, ps3) VALUES ('VA1', 'ArtVA Te', '1', '9713', '1', '3', '3,63', '3,00', '3,63', '3,00', '3,63', '3,00')")
        Ui(Sub() If Application.OpenForms.OfType(Of LANMETO.TPV).Any() Then F.TPV.Close())
        Identificar(Sub() CType(F.Form1.MenuStrip1.Items("menu_tpv"), ToolStripMenuItem).DropDownItems(0).PerformClick())
        Assert.Equal("VendedorVA", Ui(Function() F.TPV.Nvend.Text))
        Ejecutar("DROP TABLE IF EXISTS `" & Ui(Function() "temp_linea_" & F.TPV.Ntpv.Text & "_" & F.TPV.Nsesion.Text & "_" & F.TPV.Nticket.Text) & "`")
        Ui(Sub() F.TPV.actualizar_ticket())
    End Sub

    ''' <summary>The test article sold once on the open ticket.</summary>
    Private Shared Sub VenderArticulo()
        Ui(Sub()
               Clic(F.TPV.fam5)
               Clic(F.TPV.art3)
           End Sub)
    End Sub

    ''' <summary>A customer of these tests, identified by the finger dedo.</summary>
    Private Shared Sub Cliente(id As Integer, nombre As String, dedo As String)
        Ejecutar("DELETE FROM CLIENTES WHERE id = @p0", id)
        Ejecutar("INSERT INTO CLIENTES (id, nombre, apellidos, dni, saldo, saldo_regalo, UserFIR, fechaalta) VALUES (@p0, @p1, 'PruebaVA', @p2, '0', '0', @p3, CURDATE())",
                 id, nombre, "DNI" & id, Convert.ToBase64String(Text.Encoding.UTF8.GetBytes(dedo)))
    End Sub

    ''' <summary>Closes the till's open session (as its cash count does) and clears its parked tickets: the next opening of the sales screen starts a session of its own.</summary>
    Private Shared Sub SesionNueva()
        Dim tpv = Ui(Function() F.Form1.ntpv.Text)
        Ejecutar("INSERT INTO ARQUEOS (sesion, TPV) SELECT s.id, s.TPV FROM SESIONES s WHERE s.TPV = @p0 AND NOT EXISTS (SELECT 1 FROM ARQUEOS a WHERE a.sesion = s.id AND a.TPV = s.TPV)", tpv)
        Ejecutar("DELETE FROM TICKETS_APAR WHERE TPV = @p0", tpv)
    End Sub

    ''' <summary>
    ''' Tickets of the session paid every way, with an invoice and a cancelled ticket: a loyalty card
    ''' sale (5,00 card + 1,00 cash, 1,50 of gift balance), a fingerprint sale (4,00), a credit card
    ''' sale (10,00, invoiced, 3 units of an article with 2 of M.R. of division 1.3), a sale in cash
    ''' and card (2,00 + 3,00), a cash top-up (20,00, 2,00 given free), a credit card top-up
    ''' (15,00), an invitation (3,50) and a cancelled cash sale (100,00).
    ''' </summary>
    Private Shared Sub TicketsDeLaSesion(sesion As String)
        Dim tpv = Ui(Function() F.TPV.Ntpv.Text)
        Ejecutar("DELETE FROM L_TICKETS WHERE n_ticket LIKE 'VA%'")
        Ejecutar("DELETE FROM FACTURAS WHERE ticket LIKE 'VA%'")
        Ejecutar("DELETE FROM TICKETS WHERE n_ticket LIKE 'VA%'")
        Ejecutar("INSERT INTO TICKETS (n_ticket, local, TPV, sesion, vendedor, f_pago, f_pago_2, fecha, hora, importe_entregado_fp1, importe_entregado_fp2, importe_total, tipo, saldo_regalo, anulado) VALUES " &
                 "('VA1', '1', @p0, @p1, '9713', 'Tarjeta', '', CURDATE(), '10:00:00', '5,00', '1,00', '6,00', 'Venta', '1,50', '0'), " &
                 "('VA2', '1', @p0, @p1, '9713', 'Huella', '', CURDATE(), '10:05:00', '4,00', '0', '4,00', 'Venta', '0', '0'), " &
                 "('VA3', '1', @p0, @p1, '9713', 'TC', '', CURDATE(), '11:00:00', '10,00', '0', '10,00', 'Venta', '0', '0'), " &
                 "('VA4', '1', @p0, @p1, '9713', 'Contado', 'TC', CURDATE(), '11:10:00', '2,00', '3,00', '5,00', 'Venta', '0', '0'), " &
                 "('VA5', '1', @p0, @p1, '9713', 'Contado', '', CURDATE(), '12:00:00', '20,00', '0', '20,00', 'Recarga', '2,00', '0'), " &
                 "('VA6', '1', @p0, @p1, '9713', 'TC', '', CURDATE(), '12:10:00', '15,00', '0', '15,00', 'Recarga', '0', '0'), " &
                 "('VA7', '1', @p0, @p1, '9713', 'Invitacion', '', CURDATE(), '12:20:00', '0', '0', '3,50', 'Invitacion', '0', '0'), " &
                 "('VA8', '1', @p0, @p1, '9713', 'Contado', '', CURDATE(), '12:30:00', '100,00', '0', '100,00', 'Venta', '0', '1')", tpv, sesion)
        Ejecutar("INSERT INTO L_TICKETS (n_ticket, local, TPV, cod_art, Desc_art, num_art, fecha, hora, total_importe, mr, dr) VALUES ('VA3', '1', @p0, 'VA9', 'Traca VA', '3', CURDATE(), '11:00:00', '10,00', '2', '1.3')", tpv)
        Ejecutar("INSERT INTO FACTURAS (estado, ticket, local, TPV, sesion, cliente, fecha, importe, serie, n_factura) VALUES ('Cerrada', 'VA3', '1', @p0, @p1, 'ClienteVA', CURDATE(), '10,00', 'VA', '1')", tpv, sesion)
        Ejecutar("INSERT INTO EMPRESA (id, EMPRESA, nif) VALUES (1, 'Empresa VA', 'B97130000') ON DUPLICATE KEY UPDATE EMPRESA = 'Empresa VA', nif = 'B97130000'")
        Ui(Sub() F.EMPRESA.cargar_datos())
    End Sub

    <Fact>
    Sub Arqueo_cierra_la_sesion_con_sus_totales_e_imprime()
        SesionNueva()
        TicketsDeLaSesion("0")
        Dim pirotecnia = Ui(Function() LANMETO.My.Settings.usar_pirotecnia)
        Ui(Sub() LANMETO.My.Settings.usar_pirotecnia = "1")
        Try
            AbrirTPV()
            Dim sesion = Ui(Function() F.TPV.Nsesion.Text)
            ' Refused in the middle of a sale, and with a parked ticket.
            VenderArticulo()
            VenderArticulo()
            Ui(Sub() Clic(F.TPV.Button3))
            Assert.Contains("mitad de una venta", Avisos())
            Identificar(Sub() Clic(F.TPV.BUTTONCR))
            Ejecutar("INSERT INTO TICKETS_APAR (ticket, TPV, sesion, importe, anulado) VALUES ('VA99', @p0, @p1, '1,00', '0')", Ui(Function() F.TPV.Ntpv.Text), sesion)
            Ui(Sub() Clic(F.TPV.Button3))
            Assert.Contains("aparcados", Avisos())
            Assert.Equal(0L, Valor("SELECT COUNT(*) FROM ARQUEOS WHERE sesion = @p0", sesion))
            Ejecutar("DELETE FROM TICKETS_APAR WHERE ticket = 'VA99'")

            TicketsDeLaSesion(sesion)
            Dim antes = Directory.GetFiles(PDFS)
            ' The count asks again who sells.
            Identificar(Sub() Clic(F.TPV.Button3))
            ' The stored count: the sale of 7,26 on the screen and the tickets above (the cancelled one left out).
            Assert.Equal("9713 - VendedorVA|8|10,26|13,00|5,00|4,00|35,00|3,50|67,26",
                         Valor("SELECT CONCAT_WS('|', empleado, Numero_de_TICKETS, total_ventas_contado, Total_Ventas_Tarjeta_Credito, total_ventas_tarjeta, total_ventas_huella, total_ventas_recargas, total_invitaciones, total_Ventas) FROM ARQUEOS WHERE sesion = @p0", sesion))
            Dim texto = PdfNuevo(antes, "Arqueo de Sesion N" & ChrW(186) & sesion)
            For Each linea In {"EMPRESA = Empresa VA", "NIF = B97130000", "Realizado por = VendedorVA", "Total FACTURAS = 1", "Total TICKETS = 8",
                               "Total Ventas Contado = 10,26", "Total Ventas Tarjeta Credito = 13,00", "Total Ventas Fidelizacion = 9,00",
                               "Total Ventas Saldo Regalo = 1,50", "Total Recargas Gratuitas= 2,00", "Total Invitaciones = 3,50",
                               "Total Importes Tramos = 70,76", "TC = 1", "Importe FACTURAS TC = 10,00", "Total Tipo 1.3 =", "6,00"}
                Assert.Contains(linea, texto)
            Next
            Assert.True(texto.Contains("Total Recargas = 20,00") OrElse (texto.Contains("Recargas Metalico= 20,00") AndAlso texto.Contains("Recargas TC= 15,00")), texto)
            ' The next sale goes to a new session.
            Dim nueva = Ui(Function() F.TPV.Nsesion.Text)
            Assert.NotEqual(sesion, nueva)
            VenderArticulo()
            Dim nticket = Ui(Function() F.TPV.Nticket.Text)
            Identificar(Sub() Clic(F.TPV.BUTTONCR))
            Assert.Equal(nueva, Valor("SELECT sesion FROM TICKETS WHERE n_ticket = @p0", nticket).ToString)
        Finally
            Ui(Sub() LANMETO.My.Settings.usar_pirotecnia = pirotecnia)
        End Try
    End Sub

    <Fact>
    Sub Ventas_de_la_sesion_se_imprimen_con_todos_sus_totales()
        SesionNueva()
        AbrirTPV()
        Dim sesion = Ui(Function() F.TPV.Nsesion.Text)
        TicketsDeLaSesion(sesion)
        Dim antes = Directory.GetFiles(PDFS)
        Identificar(Sub() Clic(F.TPV.Button66))
        Dim texto = PdfNuevo(antes, "Ventas de Sesion N" & ChrW(186) & sesion)
        For Each linea In {"EMPRESA = Empresa VA", "Total FACTURAS = 1", "Total TICKETS = 7", "Total Ventas Contado = 3,00", "Total Ventas Tarjeta Credito = 13,00",
                           "Total Ventas Fidelizacion = 9,00", "Total Ventas Tarjeta = 5,00", "Total Ventas Huella = 4,00", "Total Ventas Saldo Regalo = 1,50",
                           "Total Recargas = 20,00", "Total Invitaciones = 3,50"}
            Assert.Contains(linea, texto)
        Next
        ' Only seen: the session stays open.
        Assert.Equal(0L, Valor("SELECT COUNT(*) FROM ARQUEOS WHERE sesion = @p0", sesion))
        Assert.Equal(sesion, Ui(Function() F.TPV.Nsesion.Text))
    End Sub

    <Fact>
    Sub Recarga_guarda_la_sesion_y_el_vendedor()
        Cliente(971302, "Pablo", "dedo-pablo-va")
        AbrirTPV()
        Ejecutar("DELETE FROM TICKETS WHERE cliente = '971302'")
        Modal(Sub() Clic(F.TPV.Button67), Function() F.tiporec, Sub() Assert.True(F.tiporec.Button1.Enabled), cerrar:=False)
        Ejecutar("UPDATE CLIENTES SET n_tarjeta = '971302' WHERE id = 971302")
        ' The customer's card, then the top-up window with the customer's balances.
        Modal(Sub() Clic(F.tiporec.Button1), Function() F.entrdat,
              Sub()
                  F.entrdat.TextBox1.Text = "971302"
                  F.entrdat.Button1.PerformClick()
              End Sub, cerrar:=False)
        EsperarA(Function() F.recargarTPV.Visible)
        Ui(Sub() F.recargarTPV.TextBox1.Text = "20")
        Identificar(Sub() Clic(F.recargarTPV.Button31))
        EsperarA(Function() Not F.tiporec.Visible AndAlso Not F.recargarTPV.Visible, "la recarga no terminó")
        Assert.Equal(Ui(Function() F.TPV.Nsesion.Text & "|9713|" & F.TPV.Ntpv.Text & "|Contado|20"),
                     Valor("SELECT CONCAT_WS('|', sesion, vendedor, TPV, f_pago, importe_total) FROM TICKETS WHERE cliente = '971302' AND tipo = 'Recarga'"))
    End Sub

    <Fact>
    Sub Factura_se_imprime_en_la_impresora_de_Opciones()
        Dim impresora = Ui(Function() LANMETO.My.Settings.impresora_facturas), tipo = Ui(Function() LANMETO.My.Settings.tipo_impr_fact)
        Ui(Sub()
               LANMETO.My.Settings.impresora_facturas = "PDF"
               LANMETO.My.Settings.tipo_impr_fact = "3"
           End Sub)
        Try
            AbrirTPV()
            Assert.Equal("PDF|3", Ui(Function() F.TPV.impresora_facturas.Text & "|" & F.TPV.tipo_impresora_facturas.Text))
            VenderArticulo()
            Dim nticket = Ui(Function() F.TPV.Nticket.Text)
            Ejecutar("DELETE FROM FACTURAS WHERE ticket = @p0", nticket)
            SyncLock Mensajes
                Mensajes.Clear()
            End SyncLock
            Dim antes = Directory.GetFiles(PDFS)
            Modal(Sub() Clic(F.TPV.Button6), Function() F.alta_FACTURAS_A_CLIENTES_TPV, Sub() Clic(F.alta_FACTURAS_A_CLIENTES_TPV.Button10), cerrar:=False)
            ' Closed once the program has given the window back after printing.
            EsperarA(Function() F.alta_FACTURAS_A_CLIENTES_TPV.Enabled)
            Ui(Sub() Clic(F.alta_FACTURAS_A_CLIENTES_TPV.Button8))
            EsperarA(Function() Not F.alta_FACTURAS_A_CLIENTES_TPV.Visible)
            Assert.DoesNotContain(Mensajes, Function(m) m.Contains("seleccione impresora") OrElse m.Contains("Exception"))
            Dim texto = PdfNuevo(antes, "ArtVA Te")
            Assert.Contains("3,63", texto)
        Finally
            Ui(Sub()
                   LANMETO.My.Settings.impresora_facturas = impresora
                   LANMETO.My.Settings.tipo_impr_fact = tipo
               End Sub)
        End Try
    End Sub

    <Fact>
    Sub Imprimir_en_Otra_imprime_en_la_impresora_de_cocina()
        Dim tiene = Ui(Function() LANMETO.My.Settings.tiene_impre_cocina), impresora = Ui(Function() LANMETO.My.Settings.impresora_cocina)
        Ui(Sub()
               LANMETO.My.Settings.tiene_impre_cocina = "1"
               LANMETO.My.Settings.impresora_cocina = "PDF"
           End Sub)
        Try
            AbrirTPV()
            Assert.True(Ui(Function() F.TPV.Button20.Enabled))
            VenderArticulo()
            Dim nticket = Ui(Function() F.TPV.Nticket.Text)
            Dim antes = Directory.GetFiles(PDFS)
            Ui(Sub() Clic(F.TPV.Button20))
            Dim texto = PdfNuevo(antes, "ArtVA Te")
            Assert.Contains(nticket, texto)
        Finally
            Ui(Sub()
                   LANMETO.My.Settings.tiene_impre_cocina = tiene
                   LANMETO.My.Settings.impresora_cocina = impresora
               End Sub)
        End Try
    End Sub

    <Fact>
    Sub Pago_fraccionado_pide_el_efectivo_como_primer_importe()
        AbrirTPV()
        VenderArticulo()
        VenderArticulo()
        Dim nticket = Ui(Function() F.TPV.Nticket.Text)
        Modal(Sub() Clic(F.TPV.Button18), Function() F.pago_fraccionado, Sub() F.pago_fraccionado.TextBox1.Text = "3", cerrar:=False)
        Posponer(Sub() F.pago_fraccionado.Button1.PerformClick())
        EsperarA(Function() F.metalico.Visible)
        ' The cash goes in as the first amount: only "<< Introducir 1" is offered.
        Assert.True(Ui(Function() F.metalico.Button1.Visible))
        Assert.False(Ui(Function() F.metalico.Button2.Visible))
        Ui(Sub()
               F.metalico.TextBox1.Text = "4,26"
               Clic(F.metalico.Button1)
           End Sub)
        Identificar(Sub() Clic(F.metalico.Button31))
        Assert.Equal("7,26|Contado|TC|4,26|3", Valor("SELECT CONCAT_WS('|', importe_total, f_pago, f_pago_2, importe_entregado_fp1, importe_entregado_fp2) FROM TICKETS WHERE n_ticket = @p0", nticket))
    End Sub

    <Fact>
    Sub Ticket_regalo_sin_descuento_puesto()
        AbrirTPV()
        Assert.Equal("--", Ui(Function() F.TPV.dto.Text))
        VenderArticulo()
        Dim nticket = Ui(Function() F.TPV.Nticket.Text)
        Dim antes = Directory.GetFiles(PDFS)
        Ui(Sub() Clic(F.TPV.Button62))
        Dim texto = PdfNuevo(antes, "Ticket Regalo N" & ChrW(186) & ": " & nticket)
        Assert.Contains("ArtVA Te", texto)
    End Sub

    <Fact>
    Sub Vendedor_con_tarjeta_erronea_y_luego_buena()
        Ejecutar("DELETE FROM CAMAREROS WHERE id = 9714")
        Ejecutar("INSERT INTO CAMAREROS (id, nombre, n_tarjeta, activo) VALUES (9714, 'OtroVA', '971477', '1')")
        AbrirTPV()
        Identificar(Sub() Clic(F.TPV.Button7), "000000", "971477")
        Assert.Equal("OtroVA", Ui(Function() F.TPV.Nvend.Text))
        Assert.True(Ui(Function() F.TPV.Visible))
    End Sub

    <Fact>
    Sub Crear_factura_desde_la_venta()
        Cliente(971301, "Marta", "dedo-marta-va")
        AbrirTPV()
        VenderArticulo()
        VenderArticulo()
        Dim nticket = Ui(Function() F.TPV.Nticket.Text)
        Ejecutar("DELETE FROM FACTURAS WHERE ticket = @p0", nticket)
        ' The invoice window as on a fresh start: made by Crear Factura, its lines read before it is shown.
        Ui(Sub() F.alta_FACTURAS_A_CLIENTES_TPV = Nothing)
        SyncLock Mensajes
            Mensajes.Clear()
        End SyncLock
        ' The customer is identified in the invoice window, which keeps it, and the invoice saved.
        Modal(Sub() Clic(F.TPV.Button6), Function() F.alta_FACTURAS_A_CLIENTES_TPV,
              Sub()
                  Dim v = F.alta_FACTURAS_A_CLIENTES_TPV
                  Assert.Equal("2|7,26|6,00|1,26", v.DataGridView1.RowCount & "|" & v.total.Text & "|" & v.base_i.Text & "|" & v.imp_iva.Text)
              End Sub, cerrar:=False)
        Modal(Sub() Clic(F.alta_FACTURAS_A_CLIENTES_TPV.Button1), Function() F.f_ident,
              Sub()
                  Lector.DedoPuesto = "dedo-marta-va"
                  F.f_ident.Button1.PerformClick()
              End Sub)
        EsperarA(Function() F.alta_FACTURAS_A_CLIENTES_TPV.Enabled)
        Ui(Sub()
               Assert.Equal("Marta", F.alta_FACTURAS_A_CLIENTES_TPV.N_CLI.Text)
               Clic(F.alta_FACTURAS_A_CLIENTES_TPV.Button9)
               Clic(F.alta_FACTURAS_A_CLIENTES_TPV.Button8)
           End Sub)
        EsperarA(Function() Not F.alta_FACTURAS_A_CLIENTES_TPV.Visible)
        Identificar(Sub() Clic(F.TPV.BUTTONCR))
        Dim factura = Valor("SELECT n_factura FROM FACTURAS WHERE ticket = @p0", nticket).ToString
        Assert.Equal("7,26|6,00|1,26|Marta PruebaVA|971301", Valor("SELECT CONCAT_WS('|', importe, base_imponible, importe_iva, cliente, n_cliente) FROM FACTURAS WHERE ticket = @p0", nticket))
        SyncLock Mensajes
            Assert.Empty(Mensajes)
        End SyncLock
        Assert.Equal("1|" & factura, Valor("SELECT CONCAT_WS('|', facturado, numero_factura) FROM TICKETS WHERE n_ticket = @p0", nticket))

        ' Opciones opened and closed: its window is made again, with the VAT rates the invoice reads.
        Ui(Sub()
               CType(F.Form1.MenuStrip1.Items("OpcionesToolStripMenuItem"), ToolStripMenuItem).PerformClick()
               F.opciones.Close()
           End Sub)
        VenderArticulo()
        Modal(Sub() Clic(F.TPV.Button6), Function() F.alta_FACTURAS_A_CLIENTES_TPV,
              Sub()
                  Assert.Equal(Ui(Function() F.Form1.tipo_iva_indice(1)), F.alta_FACTURAS_A_CLIENTES_TPV.iva.Text)
                  Clic(F.alta_FACTURAS_A_CLIENTES_TPV.Button8)
              End Sub)
    End Sub
End Class
