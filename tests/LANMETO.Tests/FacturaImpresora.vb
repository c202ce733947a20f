Imports System.IO
Imports LANMETO.Tests.Venta

''' <summary>The invoice printer type chosen in Opciones, and the invoice printed with it.</summary>
<Collection("programa")>
Public Class FacturaImpresora
    Const PDFS As String = "/var/spool/cups-pdf/out"

    ''' <summary>Two articles sold on the sales screen, with the invoice printer type chosen in Opciones, and its invoice window opened.</summary>
    Private Sub FacturaAbierta(tipo As String)
        ' A family whose lines the invoice lists under its group, with two articles.
        Ejecutar("DELETE FROM FAMILIAS WHERE id = 9721")
        Ejecutar("INSERT INTO FAMILIAS (id, descripcion, pagina, posicion, iva, usa_sub_fam, GRUPO) VALUES (9721, 'FamFI', '1', '9', '1', '0', '9721')")
        Ejecutar("INSERT INTO GRUPO (id, descripcion) VALUES (9721, 'GrupoFI') ON DUPLICATE KEY UPDATE descripcion = 'GrupoFI'")
        Ejecutar("DELETE FROM ARTICULOS WHERE codigo IN ('FI1', 'FI2')")
        Ejecutar("INSERT INTO ARTICULOS (codigo, descripcion, iva, familia, pagina, posicion, pc1, ps1, pc2, ps2, pc3, ps3) VALUES " &
                 "('FI1', 'ArtFI Tostada', '1', '9721', '1', '4', '1,82', '1,50', '1,82', '1,50', '1,82', '1,50'), " &
                 "('FI2', 'ArtFI Zumo', '1', '9721', '1', '5', '4,84', '4,00', '4,84', '4,00', '4,84', '4,00')")
        ' Opciones: the invoice printer type; the printer is the one its print dialog would choose.
        Ui(Sub()
               LANMETO.My.Settings.impresora_facturas = "PDF"
               F.Form1.MenuStrip1.Items("OpcionesToolStripMenuItem").PerformClick()
               Assert.Equal({"Seleccionar Tipo", "Impresora Ticket", "Factura A5", "Factura A4"}, F.opciones.ComboBox2.Items.Cast(Of String))
               F.opciones.ComboBox2.SelectedItem = tipo
               F.opciones.Close()
           End Sub)
        AbrirTPV()
        Ui(Sub()
               Clic(F.TPV.fam9)
               Clic(F.TPV.art4)
               Clic(F.TPV.art5)
           End Sub)
        Ejecutar("DELETE FROM FACTURAS WHERE ticket = @p0", Ui(Function() F.TPV.Nticket.Text))
        Posponer(Sub() Clic(F.TPV.Button6))
        EsperarA(Function() F.alta_FACTURAS_A_CLIENTES_TPV.Visible)
    End Sub

    <Fact>
    Sub Factura_del_TPV_impresa_con_el_tipo_elegido_en_opciones()
        FacturaAbierta("Impresora Ticket")
        Dim antes = Directory.GetFiles(PDFS)
        Ui(Sub()
               Clic(F.alta_FACTURAS_A_CLIENTES_TPV.Button10)
               Clic(F.alta_FACTURAS_A_CLIENTES_TPV.Button8)
           End Sub)
        Dim texto = PdfNuevo(antes, "ArtFI Zumo")
        Assert.Contains("ArtFI Tostada", texto)
        Assert.Contains("TOTAL IMPORTE: 6,66", texto)
    End Sub

    <Fact>
    Sub Factura_A5_impresa_dos_veces_sin_mensajes()
        FacturaAbierta("Factura A5")
        SyncLock Mensajes
            Mensajes.Clear()
        End SyncLock
        For vez = 1 To 2
            Dim antes = Directory.GetFiles(PDFS)
            Ui(Sub() Clic(F.alta_FACTURAS_A_CLIENTES_TPV.Button10))
            Dim texto = PdfNuevo(antes, "ArtFI Zumo")
            Assert.Matches("ArtFI Tostada +1 +1,82 +1,82\s+ArtFI Zumo +1 +4,84 +4,84", texto)
            Assert.Matches("Base Imponible: 5,50 €\s+Iva \(21 %\): 1,16 €\s+TOTAL IMPORTE: 6,66 €", texto)
        Next
        Ui(Sub() Clic(F.alta_FACTURAS_A_CLIENTES_TPV.Button8))
        SyncLock Mensajes
            Assert.Empty(Mensajes)
        End SyncLock
    End Sub

    <Fact>
    Sub Factura_A5_con_muchos_grupos_pone_los_totales_debajo_de_las_lineas()
        ' Every group prints its block: twelve in all pass the totals' usual place and leave the totals room on the page.
        Ejecutar("DELETE FROM GRUPO WHERE id BETWEEN 9722 AND 9733")
        Dim otros = CInt(Valor("SELECT COUNT(*) FROM GRUPO WHERE id <> 9721"))
        For g = 9722 To 9732 - otros
            Ejecutar("INSERT INTO GRUPO (id, descripcion) VALUES (@p0, @p1)", g, "GrupoFI" & g)
        Next
        Try
            FacturaAbierta("Factura A5")
            Dim antes = Directory.GetFiles(PDFS)
            Ui(Sub()
                   Clic(F.alta_FACTURAS_A_CLIENTES_TPV.Button10)
                   Clic(F.alta_FACTURAS_A_CLIENTES_TPV.Button8)
               End Sub)
            Dim texto = PdfNuevo(antes, "ArtFI Zumo")
            Assert.Contains("TOTAL IMPORTE: 6,66", texto)
            Assert.True(texto.LastIndexOf("Sub Total") < texto.IndexOf("Base Imponible: 5,50"), texto)
        Finally
            Ejecutar("DELETE FROM GRUPO WHERE id BETWEEN 9722 AND 9733")
        End Try
    End Sub

    <Fact>
    Sub Factura_A5_de_diseno_propio_con_muchos_grupos_pone_los_totales_debajo_de_las_lineas()
        ' Every group prints its block: twelve in all pass the totals' usual place and leave the totals room on the page.
        Ejecutar("DELETE FROM GRUPO WHERE id BETWEEN 9722 AND 9733")
        Dim otros = CInt(Valor("SELECT COUNT(*) FROM GRUPO WHERE id <> 9721"))
        For g = 9722 To 9732 - otros
            Ejecutar("INSERT INTO GRUPO (id, descripcion) VALUES (@p0, @p1)", g, "GrupoFI" & g)
        Next
        Dim diseno = ""
        Try
            FacturaAbierta("Factura A5")
            diseno = Ui(Function() F.Form1.dise_per.Text)
            Dim antes = Directory.GetFiles(PDFS)
            Ui(Sub()
                   F.Form1.dise_per.Text = "1"
                   Clic(F.alta_FACTURAS_A_CLIENTES_TPV.Button10)
                   Clic(F.alta_FACTURAS_A_CLIENTES_TPV.Button8)
               End Sub)
            Dim texto = PdfNuevo(antes, "ArtFI Zumo")
            Assert.Contains("Base Imponible: 5,50", texto)
            Assert.True(texto.LastIndexOf("Sub Total") < texto.IndexOf("Base Imponible: 5,50"), texto)
        Finally
            Ui(Sub() F.Form1.dise_per.Text = diseno)
            Ejecutar("DELETE FROM GRUPO WHERE id BETWEEN 9722 AND 9733")
        End Try
    End Sub

    <Fact>
    Sub Factura_A5_de_tickets_con_muchos_tickets_pone_los_totales_debajo_de_los_tickets()
        FacturaAbierta("Factura A5")
        ' Nine tickets of two lines each, already linked to the invoice, pass the totals' usual place.
        Dim factura = Ui(Function() {F.alta_FACTURAS_A_CLIENTES_TPV.serie_f.Text, F.alta_FACTURAS_A_CLIENTES_TPV.n_fact.Text})
        Ejecutar("DELETE FROM TICKETS WHERE n_ticket LIKE '9721_'")
        Ejecutar("DELETE FROM L_TICKETS WHERE n_ticket LIKE '9721_'")
        For t = 97211 To 97219
            Ejecutar("INSERT INTO TICKETS (n_ticket, fecha, importe_total, serie_factura, numero_factura) VALUES (@p0, CURDATE(), '6,66', @p1, @p2)", t, factura(0), factura(1))
            Ejecutar("INSERT INTO L_TICKETS (n_ticket, Desc_art, num_art, total_importe) VALUES (@p0, 'ArtFI Tostada', '1', '1,82'), (@p0, 'ArtFI Zumo', '1', '4,84')", t)
        Next
        Dim diseno = Ui(Function() F.Form1.dise_per.Text)
        Try
            Dim antes = Directory.GetFiles(PDFS)
            ' A "-" where the invoice comes from prints it ticket by ticket.
            Ui(Sub()
                   F.Form1.dise_per.Text = "1"
                   F.alta_FACTURAS_A_CLIENTES_TPV.proviene_De.Text = "-"
                   Clic(F.alta_FACTURAS_A_CLIENTES_TPV.Button10)
                   Clic(F.alta_FACTURAS_A_CLIENTES_TPV.Button8)
               End Sub)
            Dim texto = PdfNuevo(antes, "97219")
            Assert.Contains("Base Imponible: 5,50", texto)
            Assert.True(texto.LastIndexOf("Total Ticket") < texto.IndexOf("Base Imponible: 5,50"), texto)
        Finally
            Ui(Sub() F.Form1.dise_per.Text = diseno)
            Ejecutar("DELETE FROM TICKETS WHERE n_ticket LIKE '9721_'")
            Ejecutar("DELETE FROM L_TICKETS WHERE n_ticket LIKE '9721_'")
        End Try
    End Sub

    ''' <summary>Ten more lines of the group on the open ticket: 1,82 + 4,84 + 163,03 + 537,47 + 8 × 19,94 = 866,68.</summary>
    Private Sub DiezLineasMas()
        Dim lineas = Ui(Function() "temp_linea_" & F.TPV.Ntpv.Text & "_" & F.TPV.Nsesion.Text & "_" & F.TPV.Nticket.Text)
        For Each importe In {"163,03", "537,47", "19,94", "19,94", "19,94", "19,94", "19,94", "19,94", "19,94", "19,94"}
            Ejecutar("INSERT INTO `" & lineas & "` (articulo, cant, importe, GRUPO) VALUES ('ArtFI Otro', '1', @p0, '9721')", importe)
        Next
    End Sub

    ''' <summary>The invoice of the open ticket with ten more lines, printed with the printer type and design given.</summary>
    Private Function SubtotalDeDoceLineas(tipo As String, diseno As String) As String
        FacturaAbierta(tipo)
        DiezLineasMas()
        Dim antes = Directory.GetFiles(PDFS)
        Dim dise = Ui(Function() F.Form1.dise_per.Text)
        Try
            Ui(Sub()
                   F.Form1.dise_per.Text = diseno
                   Clic(F.alta_FACTURAS_A_CLIENTES_TPV.Button10)
               End Sub)
        Finally
            Ui(Sub() F.Form1.dise_per.Text = dise)
        End Try
        Dim texto = PdfNuevo(antes, "ArtFI Zumo")
        Ui(Sub() Clic(F.alta_FACTURAS_A_CLIENTES_TPV.Button8))
        Return texto
    End Function

    <Fact>
    Sub Factura_A5_de_diseno_propio_con_subtotal_de_dos_decimales()
        Assert.Contains("Sub Total GrupoFI = 866,68 €", SubtotalDeDoceLineas("Factura A5", "1"))
    End Sub

    <Fact>
    Sub Factura_A5_con_subtotal_de_dos_decimales()
        Assert.Contains("Sub Total GrupoFI = 866,68 €", SubtotalDeDoceLineas("Factura A5", "0"))
    End Sub

    <Fact>
    Sub Factura_A4_con_subtotal_de_dos_decimales()
        Assert.Contains("Sub Total GrupoFI = 866,68 €", SubtotalDeDoceLineas("Factura A4", "0"))
    End Sub

    <Fact>
    Sub Factura_A4_de_diseno_propio_con_subtotal_de_dos_decimales()
        FacturaAbierta("Factura A4")
        DiezLineasMas()
        Dim antes = Directory.GetFiles(PDFS)
        Dim diseno = Ui(Function() F.Form1.dise_per.Text)
        Try
            Ui(Sub()
                   F.Form1.dise_per.Text = "1"
                   Clic(F.alta_FACTURAS_A_CLIENTES_TPV.Button10)
               End Sub)
        Finally
            Ui(Sub() F.Form1.dise_per.Text = diseno)
        End Try
        Dim texto = PdfNuevo(antes, "ArtFI Zumo")
        Ui(Sub() Clic(F.alta_FACTURAS_A_CLIENTES_TPV.Button8))
        Assert.Contains("Sub Total GrupoFI = 866,68 €", texto)
    End Sub

    <Fact>
    Sub Factura_en_impresora_ticket_con_precio_unitario_de_dos_decimales()
        ' The toast of FacturaAbierta, in its family whose group the invoice lists.
        Ejecutar("DELETE FROM FAMILIAS WHERE id = 9721")
        Ejecutar("INSERT INTO FAMILIAS (id, descripcion, pagina, posicion, iva, usa_sub_fam, GRUPO) VALUES (9721, 'FamFI', '1', '9', '1', '0', '9721')")
        Ejecutar("INSERT INTO GRUPO (id, descripcion) VALUES (9721, 'GrupoFI') ON DUPLICATE KEY UPDATE descripcion = 'GrupoFI'")
        Ejecutar("DELETE FROM ARTICULOS WHERE codigo = 'FI1'")
        Ejecutar("INSERT INTO ARTICULOS (codigo, descripcion, iva, familia, pagina, posicion, pc1, ps1, pc2, ps2, pc3, ps3) VALUES ('FI1', 'ArtFI Tostada', '1', '9721', '1', '4', '1,82', '1,50', '1,82', '1,50', '1,82', '1,50')")
        Ui(Sub()
               LANMETO.My.Settings.impresora_facturas = "PDF"
               F.Form1.MenuStrip1.Items("OpcionesToolStripMenuItem").PerformClick()
               F.opciones.ComboBox2.SelectedItem = "Impresora Ticket"
               F.opciones.Close()
           End Sub)
        AbrirTPV()
        ' 0,3 units of the 1,82 toast come to 0,55, whose unit price 1,8333… prints as 1,83.
        Ui(Sub()
               Clic(F.TPV.fam9)
               F.TPV.Cantidad.Text = "0,3"
               Clic(F.TPV.art4)
           End Sub)
        Ejecutar("DELETE FROM FACTURAS WHERE ticket = @p0", Ui(Function() F.TPV.Nticket.Text))
        Posponer(Sub() Clic(F.TPV.Button6))
        EsperarA(Function() F.alta_FACTURAS_A_CLIENTES_TPV.Visible)
        Dim antes = Directory.GetFiles(PDFS)
        Ui(Sub()
               Clic(F.alta_FACTURAS_A_CLIENTES_TPV.Button10)
               Clic(F.alta_FACTURAS_A_CLIENTES_TPV.Button8)
           End Sub)
        Assert.Matches("ArtFI Tostada +0,3 +1,83 +0,55", PdfNuevo(antes, "ArtFI Tostada"))
    End Sub

    <Fact>
    Sub Factura_A4_en_ingles_con_nombre_y_apellidos_del_cliente_separados()
        FacturaAbierta("Factura A4")
        ' The invoice's customer, chosen in its window by its six-digit code.
        Ejecutar("DELETE FROM CLIENTES WHERE id = 9721")
        Ejecutar("INSERT INTO CLIENTES (id, nombre, apellidos, fechaalta) VALUES (9721, 'ClienteFI', 'Apellido', CURDATE())")
        Ui(Sub() F.alta_FACTURAS_A_CLIENTES_TPV.cod_prove.Text = "009721")
        Dim antes = Directory.GetFiles(PDFS)
        Dim idioma = Ui(Function() LANMETO.My.Settings.idioma)
        Try
            Ui(Sub()
                   LANMETO.My.Settings.idioma = "3"
                   Clic(F.alta_FACTURAS_A_CLIENTES_TPV.Button10)
               End Sub)
        Finally
            Ui(Sub() LANMETO.My.Settings.idioma = idioma)
        End Try
        Dim texto = PdfNuevo(antes, "ArtFI Zumo")
        Ui(Sub() Clic(F.alta_FACTURAS_A_CLIENTES_TPV.Button8))
        Assert.Contains("ClienteFI Apellido", texto)
    End Sub

    <Fact>
    Sub Factura_A4_de_diseno_propio_en_ingles_lista_el_grupo()
        FacturaAbierta("Factura A4")
        Dim antes = Directory.GetFiles(PDFS)
        Dim idioma = Ui(Function() LANMETO.My.Settings.idioma)
        Dim diseno = Ui(Function() F.Form1.dise_per.Text)
        Try
            Ui(Sub()
                   LANMETO.My.Settings.idioma = "3"
                   F.Form1.dise_per.Text = "1"
                   Clic(F.alta_FACTURAS_A_CLIENTES_TPV.Button10)
               End Sub)
        Finally
            Ui(Sub()
                   LANMETO.My.Settings.idioma = idioma
                   F.Form1.dise_per.Text = diseno
               End Sub)
        End Try
        Dim texto = PdfNuevo(antes, "ArtFI Zumo")
        Ui(Sub() Clic(F.alta_FACTURAS_A_CLIENTES_TPV.Button8))
        Assert.Contains("GrupoFI", texto)
    End Sub

    <Fact>
    Sub Cliente_nuevo_desde_la_factura_pasa_a_la_factura()
        FacturaAbierta("Factura A4")
        Posponer(Sub() Clic(F.alta_FACTURAS_A_CLIENTES_TPV.Button3))
        EsperarA(Function() F.altacliente.Visible)
        Ui(Sub()
               F.altacliente.nombrealta.Text = "ClienteFI Nuevo"
               F.altacliente.impr_hoja.Checked = False
               Clic(F.altacliente.guar)
           End Sub)
        EsperarA(Function() Not F.altacliente.Visible)
        Dim nombre = Ui(Function() F.alta_FACTURAS_A_CLIENTES_TPV.N_CLI.Text)
        Ui(Sub() Clic(F.alta_FACTURAS_A_CLIENTES_TPV.Button8))
        Assert.Equal("ClienteFI Nuevo", nombre)
    End Sub
End Class
