Imports System.IO

''' <summary>
''' Part tickets-cash: ticket lists and their filter, a ticket's change (Modtick), cash counts,
''' invoices made from a customer and lines, vouchers by amount and by ticket.
''' </summary>
<Collection("programa")>
Public Class TicketsArqueos
    Private Const PDFS As String = "/var/spool/cups-pdf/out"

    Private Shared Function Menu(texto As String) As ToolStripMenuItem
        Return CType(F.Form1.MenuStrip1.Items("menu_tickets_cash"), ToolStripMenuItem).DropDownItems.OfType(Of ToolStripMenuItem).First(Function(m) m.Text = texto)
    End Function

    Private Shared Sub AbrirModal(abrir As Action, ventana As Func(Of Form))
        Dim fallo As Exception = Nothing
        Ui(Sub() F.Form1.BeginInvoke(New Action(Sub()
                                                    Try
                                                        abrir()
                                                    Catch ex As Exception
                                                        fallo = ex
                                                    End Try
                                                End Sub)))
        Dim fin = Now.AddSeconds(10)
        While Not Ui(Function() ventana().Visible)
            If fallo IsNot Nothing Then Throw New Exception("opening the window failed", fallo)
            If Now > fin Then Throw New TimeoutException("the window did not open")
            Threading.Thread.Sleep(50)
        End While
    End Sub

    Private Shared Function Filas(grid As DataGridView, columna As String) As List(Of String)
        Return grid.Rows.Cast(Of DataGridViewRow).Where(Function(r) Not r.IsNewRow).Select(Function(r) Convert.ToString(r.Cells(columna).Value)).ToList()
    End Function

    Private Shared Sub Evento(grid As DataGridView, metodo As String, columna As Integer, fila As Integer)
        GetType(DataGridView).GetMethod(metodo, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(grid, {New DataGridViewCellEventArgs(columna, fila)})
    End Sub

    ''' <summary>Store 1, its till 1 and three tickets (one cancelled, one of a customer on till 2) with a line each, on days nobody else uses.</summary>
    Private Shared Sub Tickets()
        Ejecutar("INSERT INTO LOCALES (id, descripcion) VALUES (1, 'Local uno') ON DUPLICATE KEY UPDATE id = id")
        Ejecutar("INSERT INTO TPV (id, n_local, descripcion) VALUES (1, '1', 'Caja uno') ON DUPLICATE KEY UPDATE n_local = '1'")
        Ejecutar("DELETE FROM L_TICKETS WHERE n_ticket IN ('97001', '97002', '97003')")
        Ejecutar("DELETE FROM TICKETS WHERE n_ticket IN ('97001', '97002', '97003')")
        Ejecutar("INSERT INTO TICKETS (n_ticket, local, TPV, sesion, vendedor, cliente, nombre_cliente, f_pago, fecha, hora, importe_entregado_fp1, importe_total, Importe_base_Total, tipo, anulado) VALUES " &
                 "('97001', '1', '1', '9701', '0', '0', '', 'Contado', '2031-03-02', '10:00:00', '12,10', '12,10', '10,00', 'Venta', '0'), " &
                 "('97002', '1', '1', '9701', '0', '0', '', 'Tarjeta', '2031-03-03', '11:00:00', '5,00', '5,00', '4,13', 'Venta', '1'), " &
                 "('97003', '1', '2', '9702', '0', '970011', 'Rosa Prueba', 'Contado', '2031-03-04', '12:00:00', '12,10', '12,10', '10,00', 'Venta', '0')")
        Ejecutar("INSERT INTO L_TICKETS (n_ticket, local, TPV, cod_art, Desc_art, num_art, fecha, hora, precio_SIVA, Precio_CIVA, total_importe, tipo_iva) VALUES " &
                 "('97001', '1', '1', 'TC1', 'Cafe prueba', '2', '2031-03-02', '10:00:00', '5,00', '6,05', '12,10', '1'), " &
                 "('97002', '1', '1', 'TC1', 'Cafe prueba', '1', '2031-03-03', '11:00:00', '4,13', '5,00', '5,00', '1'), " &
                 "('97003', '1', '2', 'TC1', 'Cafe prueba', '2', '2031-03-04', '12:00:00', '5,00', '6,05', '12,10', '1')")
    End Sub

    <Fact>
    Sub Tickets_se_listan_por_filtro()
        Tickets()
        Ejecutar("INSERT INTO TPV (id, n_local, descripcion) VALUES (1, '1', 'Caja uno') ON DUPLICATE KEY UPDATE n_local = '1'")
        Ui(Sub() Menu("Tickets de venta").PerformClick())
        AbrirModal(Sub() F.TICKETS_ventas_de_CLIENTES.Button5.PerformClick(), Function() F.Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES)
        ' Store 1 (its position in the list) fills the till list with the store's tills; till 1 is chosen.
        Ui(Sub()
               With F.Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES
                   .fechalistados1.Text = "2031-03-01" : .fechalistados2.Text = "2031-03-31" : .CheckBox1.Checked = False
                   Assert.StartsWith("1 - ", .ComboBox1.Items(1).ToString)
                   .ComboBox1.SelectedIndex = 1
                   .usuarioslistados.SelectedItem = .usuarioslistados.Items.Cast(Of Object).First(Function(t) t.ToString.StartsWith("1 - "))
                   .Button1.PerformClick()
               End With
           End Sub)
        Esperar(300)
        Assert.Equal({"97001"}, Ui(Function() Filas(F.TICKETS_ventas_de_CLIENTES.DataGrid4, "n_ticket")))
        AbrirModal(Sub() F.TICKETS_ventas_de_CLIENTES.Button5.PerformClick(), Function() F.Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES)
        Ui(Sub()
               With F.Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES
                   .CheckBox1.Checked = True
                   .ComboBox1.SelectedIndex = 0
                   .Button1.PerformClick()
               End With
           End Sub)
        Esperar(300)
        Assert.Equal({"97001", "97002", "97003"}, Ui(Function() Filas(F.TICKETS_ventas_de_CLIENTES.DataGrid4, "n_ticket")))
    End Sub

    <Fact>
    Sub Totales_de_tickets_con_segundo_pago_y_recarga_a_credito()
        Ejecutar("DELETE FROM TICKETS WHERE n_ticket IN ('97021', '97022')")
        ' A card sale whose remaining 2,00 went on credit, and a top-up paid on credit.
        Ejecutar("INSERT INTO TICKETS (n_ticket, local, TPV, sesion, vendedor, cliente, f_pago, f_pago_2, fecha, hora, importe_entregado_fp1, importe_entregado_fp2, importe_total, tipo, anulado) VALUES " &
                 "('97021', '1', '1', '9721', '0', '0', 'Tarjeta', 'TC', '2031-06-02', '10:00:00', '8,00', '2,00', '10,00', 'Venta', '0'), " &
                 "('97022', '1', '1', '9721', '0', '0', 'TC', '', '2031-06-03', '11:00:00', '20,00', '0', '20,00', 'Recarga', '0')")
        Ui(Sub() Menu("Tickets de venta").PerformClick())
        AbrirModal(Sub() F.TICKETS_ventas_de_CLIENTES.Button5.PerformClick(), Function() F.Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES)
        Ui(Sub()
               With F.Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES
                   .fechalistados1.Text = "2031-06-01" : .fechalistados2.Text = "2031-06-09" : .CheckBox1.Checked = True
                   .Button1.PerformClick()
               End With
           End Sub)
        Esperar(300)
        ' Cash, credit, top-ups and the grand total each count every amount once.
        Assert.Equal("0|2|20|30", Ui(Function()
                                         With F.TICKETS_ventas_de_CLIENTES
                                             Return .totvc.Text & "|" & .totvtc.Text & "|" & .totr.Text & "|" & .totv.Text
                                         End With
                                     End Function))
    End Sub

    <Fact>
    Sub Informe_de_IVA_de_un_vendedor_en_una_tienda()
        Ejecutar("INSERT INTO LOCALES (id, descripcion) VALUES (1, 'Local uno') ON DUPLICATE KEY UPDATE id = id")
        Ejecutar("INSERT INTO CAMAREROS (id, nombre, activo) VALUES (9731, 'VendedorTA', '1') ON DUPLICATE KEY UPDATE activo = '1'")
        Ejecutar("DELETE FROM L_TICKETS WHERE n_ticket IN ('97031', '97032')")
        Ejecutar("DELETE FROM TICKETS WHERE n_ticket IN ('97031', '97032')")
        ' Store 1: a ticket of the first seller in the list, one of the second.
        Ejecutar("INSERT INTO TICKETS (n_ticket, local, TPV, sesion, vendedor, f_pago, fecha, hora, importe_entregado_fp1, importe_total, tipo, anulado) VALUES " &
                 "('97031', '1', '1', '9731', '1', 'Contado', '2031-06-10', '10:00:00', '11,00', '11,00', 'Venta', '0'), " &
                 "('97032', '1', '1', '9731', '2', 'Contado', '2031-06-11', '10:00:00', '7,70', '7,70', 'Venta', '0')")
        ' The first line has the sixth VAT type (iva_art 5), the second the second type.
        Ejecutar("INSERT INTO L_TICKETS (n_ticket, local, TPV, cod_art, Desc_art, num_art, Precio_CIVA, total_importe, iva_art) VALUES " &
                 "('97031', '1', '1', 'TC1', 'Cafe prueba', '1', '11,00', '11,00', '5'), ('97032', '1', '1', 'TC1', 'Cafe prueba', '1', '7,70', '7,70', '1')")
        Dim antes = Ui(Function() F.Form1.tipo_iva_indice(6))
        Try
            Ui(Sub() F.Form1.tipo_iva_indice(6) = "10")
            Ui(Sub() Menu("Tickets de venta").PerformClick())
            AbrirModal(Sub() F.TICKETS_ventas_de_CLIENTES.Button5.PerformClick(), Function() F.Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES)
            Ui(Sub()
                   With F.Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES
                       .fechalistados1.Text = "2031-06-10" : .fechalistados2.Text = "2031-06-19" : .CheckBox1.Checked = True
                       .ComboBox1.SelectedIndex = 1
                       .vendedor.SelectedIndex = 1
                       .Button1.PerformClick()
                   End With
               End Sub)
            Esperar(300)
            Assert.Equal({"97031"}, Ui(Function() Filas(F.TICKETS_ventas_de_CLIENTES.DataGrid4, "n_ticket")))
            ' The breakdown by VAT holds the chosen seller's line only, its base without the 10 %.
            Dim texto = ImprimirPdf(Sub() F.TICKETS_ventas_de_CLIENTES.Button8.PerformClick(), "Base Imponible IVA 10 % = 10,00")
            Assert.Contains("IVA 10 % = 1,00", texto)
            Assert.DoesNotContain("7,70", texto)
        Finally
            Ui(Sub()
                   F.Form1.tipo_iva_indice(6) = antes
                   F.Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES.ComboBox1.SelectedIndex = 0
                   F.Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES.vendedor.SelectedIndex = 0
               End Sub)
        End Try
    End Sub

    ''' <summary>Lists the tickets of the test days in TICKETS_ventas_de_CLIENTES, cancelled ones too.</summary>
    Private Shared Sub Listar()
        Ui(Sub() Menu("Tickets de venta").PerformClick())
        AbrirModal(Sub() F.TICKETS_ventas_de_CLIENTES.Button5.PerformClick(), Function() F.Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES)
        Ui(Sub()
               With F.Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES
                   .fechalistados1.Text = "2031-03-01" : .fechalistados2.Text = "2031-03-31" : .CheckBox1.Checked = True
                   .Button1.PerformClick()
               End With
           End Sub)
        Esperar(300)
    End Sub

    <Fact>
    Sub Modtick_cambia_una_linea_y_el_total()
        Tickets()
        Listar()
        AbrirModal(Sub() Evento(F.TICKETS_ventas_de_CLIENTES.DataGrid4, "OnCellDoubleClick", 1, 0), Function() F.Modtick)
        Assert.Equal({"TC1"}, Ui(Function() Filas(F.Modtick.DataGridView1, "cod_art")))
        AbrirModal(Sub() Evento(F.Modtick.DataGridView1, "OnCellClick", 1, 0), Function() F.Mod_lin_2)
        Ui(Sub()
               With F.Mod_lin_2
                   Assert.Equal("21", .iva.Text)
                   .cant.Text = "3" : .importe.Text = "18,15"
                   .Button3.PerformClick()
                   Assert.Equal("15,00", .importe_siva.Text)
                   .Button1.PerformClick()
               End With
           End Sub)
        Esperar(300)
        Assert.Equal("3|18,15|15,00", Valor("SELECT CONCAT(num_art, '|', total_importe, '|', precio_SIVA) FROM L_TICKETS WHERE n_ticket = '97001'"))
        Ui(Sub()
               With F.Modtick
                   .Button3.PerformClick()
                   Assert.Equal("18,15", .imp_tot.Text)
                   .fpago.SelectedItem = "Tarjeta Fidelizacion"
                   .Button2.PerformClick()
                   .Button1.PerformClick()
               End With
           End Sub)
        Esperar(300)
        Assert.Equal("18,15|Tarjeta Fidelizacion", Valor("SELECT CONCAT(importe_total, '|', f_pago) FROM TICKETS WHERE n_ticket = '97001'"))
    End Sub

    ''' <summary>Ticket 97041 of till 1 and ticket 97041 of till 2, a line each, listed; the row of till 1 chosen.</summary>
    Private Shared Sub MismoNumeroEnDosTPV()
        Ejecutar("DELETE FROM L_TICKETS WHERE n_ticket = '97041'")
        Ejecutar("DELETE FROM TICKETS WHERE n_ticket = '97041'")
        Ejecutar("INSERT INTO TICKETS (n_ticket, local, TPV, sesion, f_pago, fecha, hora, importe_entregado_fp1, importe_total, tipo, anulado) VALUES " &
                 "('97041', '1', '1', '9741', 'Contado', '2031-07-02', '10:00:00', '6,05', '6,05', 'Venta', '0'), ('97041', '1', '2', '9742', 'Contado', '2031-07-02', '11:00:00', '9,68', '9,68', 'Venta', '0')")
        Ejecutar("INSERT INTO L_TICKETS (n_ticket, local, TPV, cod_art, Desc_art, num_art, fecha, precio_SIVA, Precio_CIVA, total_importe, tipo_iva) VALUES " &
                 "('97041', '1', '1', 'TC1', 'Cafe de uno', '1', '2031-07-02', '5,00', '6,05', '6,05', '1'), ('97041', '1', '2', 'TC2', 'Te de dos', '1', '2031-07-02', '8,00', '9,68', '9,68', '1')")
        Ui(Sub() Menu("Tickets de venta").PerformClick())
        AbrirModal(Sub() F.TICKETS_ventas_de_CLIENTES.Button5.PerformClick(), Function() F.Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES)
        Ui(Sub()
               With F.Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES
                   .fechalistados1.Text = "2031-07-01" : .fechalistados2.Text = "2031-07-09" : .CheckBox1.Checked = True
                   .Button1.PerformClick()
               End With
           End Sub)
        Esperar(300)
        Ui(Sub() Evento(F.TICKETS_ventas_de_CLIENTES.DataGrid4, "OnCellClick", 1, Filas(F.TICKETS_ventas_de_CLIENTES.DataGrid4, "TPV").IndexOf("1")))
    End Sub

    <Fact>
    Sub Duplicado_de_un_ticket_cuyo_numero_tiene_otro_TPV()
        MismoNumeroEnDosTPV()
        ' The duplicate holds the lines of till 1's ticket only.
        Dim texto = ImprimirPdf(Sub() F.TICKETS_ventas_de_CLIENTES.Button11.PerformClick(), "Cafe de uno")
        Assert.Contains("Cafe de uno", texto)
        Assert.DoesNotContain("Te de dos", texto)
    End Sub

    <Fact>
    Sub Duplicado_TicketBAI_de_un_ticket_cuyo_numero_tiene_otro_TPV()
        MismoNumeroEnDosTPV()
        Try
            Ui(Sub() LANMETO.My.Settings.usa_Ticketbai = "1")
            ' The duplicate holds the lines of till 1's ticket only, and its tax base is theirs.
            Dim texto = ImprimirPdf(Sub() F.TICKETS_ventas_de_CLIENTES.Button11.PerformClick(), "Cafe de uno")
            Assert.DoesNotContain("Te de dos", texto)
            Assert.Contains("Base Imponible: 5 ", texto)
        Finally
            Ui(Sub() LANMETO.My.Settings.usa_Ticketbai = "")
        End Try
    End Sub

    <Fact>
    Sub Modtick_borra_solo_el_ticket_de_su_TPV()
        Ejecutar("INSERT INTO LOCALES (id, descripcion) VALUES (1, 'Local uno') ON DUPLICATE KEY UPDATE id = id")
        Ejecutar("INSERT INTO TPV (id, n_local, descripcion) VALUES (1, '1', 'Caja uno') ON DUPLICATE KEY UPDATE n_local = '1'")
        Ejecutar("REPLACE INTO CAMAREROS (id, nombre, fechaalta, n_tarjeta, activo, encargado) VALUES (9741, 'EncargadoTA', '2024-01-01', 'EN9741', '1', '1')")
        MismoNumeroEnDosTPV()
        ' The ticket of till 1 is opened, and a manager's card allows its delete.
        AbrirModal(Sub() Evento(F.TICKETS_ventas_de_CLIENTES.DataGrid4, "OnCellDoubleClick", 1, Filas(F.TICKETS_ventas_de_CLIENTES.DataGrid4, "TPV").IndexOf("1")), Function() F.Modtick)
        Assert.Equal({"TC1"}, Ui(Function() Filas(F.Modtick.DataGridView1, "cod_art")))
        AbrirModal(Sub() Venta.Clic(F.Modtick.Button5), Function() F.IDentificacion_encargado)
        Ui(Sub()
               F.IDentificacion_encargado.TextBox1.Text = "EN9741"
               Venta.Clic(F.IDentificacion_encargado.Button1)
           End Sub)
        EsperarA(Function() CLng(Valor("SELECT COUNT(*) FROM TICKETS WHERE n_ticket = '97041' AND TPV = '1'")) = 0, "no se borró")
        Esperar(300)
        Ejecutar("DELETE FROM CAMAREROS WHERE id = 9741")
        ' Till 2's ticket of the same number keeps its header and its line.
        Assert.Equal("0|1|0|1", Valor("SELECT CONCAT_WS('|', (SELECT COUNT(*) FROM L_TICKETS WHERE n_ticket = '97041' AND TPV = '1'), (SELECT COUNT(*) FROM TICKETS WHERE n_ticket = '97041' AND TPV = '2'), " &
                                      "(SELECT COUNT(*) FROM TICKETS WHERE n_ticket = '97041' AND TPV = '1'), (SELECT COUNT(*) FROM L_TICKETS WHERE n_ticket = '97041' AND TPV = '2'))"))
    End Sub

    ''' <summary>One click on the text of a line's cell (CellClick, then CellContentClick) opens the line editor once.</summary>
    <Fact>
    Sub Modtick_un_clic_en_el_texto_abre_la_linea_una_vez()
        Tickets()
        Ejecutar("INSERT INTO TPV (id, n_local, descripcion) VALUES (1, '1', 'Caja uno') ON DUPLICATE KEY UPDATE n_local = '1'")
        Listar()
        AbrirModal(Sub() Evento(F.TICKETS_ventas_de_CLIENTES.DataGrid4, "OnCellDoubleClick", 1, 0), Function() F.Modtick)
        Dim veces = 0
        Dim hecho = False
        Dim fallo As Exception = Nothing
        Dim cierre As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler cierre.Tick, Sub()
                                    If F.Mod_lin_2.Visible Then
                                        veces += 1
                                        F.Mod_lin_2.Hide()
                                    End If
                                End Sub
        Ui(Sub()
               cierre.Start()
               F.Form1.BeginInvoke(New Action(Sub()
                                                  Try
                                                      Evento(F.Modtick.DataGridView1, "OnCellClick", 1, 0)
                                                      Evento(F.Modtick.DataGridView1, "OnCellContentClick", 1, 0)
                                                  Catch ex As Exception
                                                      fallo = ex
                                                  Finally
                                                      hecho = True
                                                  End Try
                                              End Sub))
           End Sub)
        Try
            While Not hecho
                Esperar(100)
            End While
        Finally
            Ui(Sub()
                   cierre.Stop()
                   F.Modtick.Button1.PerformClick()
               End Sub)
        End Try
        Assert.Null(fallo)
        Assert.Equal(1, veces)
    End Sub

    ''' <summary>Runs a print step and returns the text of a new PDF holding that text (other runs print too), or "".</summary>
    Private Shared Function ImprimirPdf(paso As Action, esperado As String) As String
        Directory.CreateDirectory(PDFS)
        Dim antes = Directory.GetFiles(PDFS).ToList()
        Ui(Sub()
               LANMETO.My.Settings.impresora_facturas = "PDF"
               paso()
           End Sub)
        Dim fin = Now.AddSeconds(40)
        Do
            Threading.Thread.Sleep(500)
            For Each nuevo In Directory.GetFiles(PDFS, "*.pdf").Except(antes).ToList()
                Threading.Thread.Sleep(1000)
                Dim p = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & nuevo & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Dim texto = p.StandardOutput.ReadToEnd()
                p.WaitForExit()
                If texto.Contains(esperado) Then Return texto
                antes.Add(nuevo)
            Next
        Loop While Now < fin
        Return ""
    End Function

    ''' <summary>Two cash counts of store 1 on days nobody else uses, one made by hand (no tickets).</summary>
    Private Shared Function Arqueos() As List(Of String)
        Ejecutar("INSERT INTO LOCALES (id, descripcion) VALUES (1, 'Local uno') ON DUPLICATE KEY UPDATE id = id")
        Ejecutar("DELETE FROM ARQUEOS WHERE fecha_arqueo BETWEEN '2031-04-01' AND '2031-04-30'")
        Ejecutar("INSERT INTO ARQUEOS (empleado, fecha_arqueo, id_arq_manual, local, Numero_de_TICKETS, sesion, total_Ventas, total_ventas_contado, total_ventas_tarjeta, TPV) VALUES " &
                 "('0', '2031-04-02', '0', '1', '0', '9711', '77,70', '50,50', '27,20', '1'), ('0', '2031-04-03', '0', '1', '0', '9712', '10,00', '10,00', '0', '1')")
        Return {Valor("SELECT MIN(id) FROM ARQUEOS WHERE sesion = '9711'"), Valor("SELECT MIN(id) FROM ARQUEOS WHERE sesion = '9712'")}.Select(Function(x) x.ToString).ToList()
    End Function

    <Fact>
    Sub Arqueos_se_filtran_imprimen_y_reimprimen()
        Dim ids = Arqueos()
        Ui(Sub() Menu("Arqueos").PerformClick())
        AbrirModal(Sub() F.ARQUEOS.Button5.PerformClick(), Function() F.Filtro_Busqueda_ARQUEOS)
        Ui(Sub()
               With F.Filtro_Busqueda_ARQUEOS
                   .fechalistados1.Text = "2031-04-01" : .fechalistados2.Text = "2031-04-30"
                   .Button1.PerformClick()
               End With
           End Sub)
        Esperar(300)
        Assert.Equal(ids, Ui(Function() Filas(F.ARQUEOS.DataGrid4, "id")))
        Assert.Contains("9712", ImprimirPdf(Sub() F.ARQUEOS.Button7.PerformClick(), "9712"))
        AbrirModal(Sub() F.ARQUEOS.Button8.PerformClick(), Function() F.seleccion_impresion_ARQUEOS)
        Dim texto = ImprimirPdf(Sub()
                                    F.seleccion_impresion_ARQUEOS.id_Arq.Text = ids(0)
                                    F.seleccion_impresion_ARQUEOS.Button4.PerformClick()
                                End Sub, "50,50")
        Ui(Sub() F.seleccion_impresion_ARQUEOS.Close())
        Assert.Contains("27,20", texto)
    End Sub

    <Fact>
    Sub Reimpresion_de_arqueo_con_desviacion_conserva_el_contado()
        Dim ids = Arqueos()
        Ui(Sub() Menu("Arqueos").PerformClick())
        AbrirModal(Sub() F.ARQUEOS.Button8.PerformClick(), Function() F.seleccion_impresion_ARQUEOS)
        Try
            ImprimirPdf(Sub()
                            F.seleccion_impresion_ARQUEOS.desv.Text = "10"
                            F.seleccion_impresion_ARQUEOS.checkbox2.Checked = True
                            F.seleccion_impresion_ARQUEOS.id_Arq.Text = ids(0)
                            F.seleccion_impresion_ARQUEOS.Button4.PerformClick()
                        End Sub, "45,45")
            ' The cash sales kept on the sales screen are the count's 50,50 less 10 %.
            Assert.Equal("45,45", Ui(Function() F.TPV.totvc.Text))
        Finally
            Ui(Sub()
                   F.seleccion_impresion_ARQUEOS.desv.Text = "0"
                   F.seleccion_impresion_ARQUEOS.checkbox1.Checked = True
                   F.seleccion_impresion_ARQUEOS.Close()
               End Sub)
        End Try
    End Sub

    Private Shared Sub Cliente()
        Ejecutar("DELETE FROM CLIENTES WHERE id = 970011")
        Ejecutar("INSERT INTO CLIENTES (id, nombre, apellidos, dni, direccion, telefono, saldo, saldo_regalo) VALUES (970011, 'Rosa', 'Prueba', '12345678Z', 'Calle Uno 1', '600000001', '0', '0')")
    End Sub

    <Fact>
    Sub Factura_de_cliente_con_las_lineas_de_un_ticket()
        Tickets()
        Cliente()
        Ejecutar("DELETE FROM FACTURAS WHERE n_cliente = '970011'")
        Listar()
        ContestarSi = True
        Try
            AbrirModal(Sub()
                           With F.TICKETS_ventas_de_CLIENTES.DataGrid4
                               .ClearSelection()
                               .Item(1, 2).Selected = True
                           End With
                           F.TICKETS_ventas_de_CLIENTES.Button10.PerformClick()
                       End Sub, Function() F.alta_FACTURAS_A_CLIENTES_TPV)
        Finally
            ContestarSi = False
        End Try
        Ui(Sub()
               With F.alta_FACTURAS_A_CLIENTES_TPV
                   Assert.Equal({"TC1"}, Filas(.DataGridView1, "cod_art"))
                   Assert.Equal("Rosa", .N_CLI.Text)
                   Assert.Equal("12,10", .total.Text)
                   .Button9.PerformClick()
                   .Button8.PerformClick()
               End With
           End Sub)
        Esperar(300)
        ' The invoice keeps the ticket's number, session and till, and the ticket is marked invoiced.
        Assert.Equal("Rosa Prueba|12,10|Abierta|97003|9702|2", Valor("SELECT CONCAT_WS('|', cliente, importe, estado, ticket, sesion, TPV) FROM FACTURAS WHERE n_cliente = '970011'"))
        Assert.Equal("1", Valor("SELECT facturado FROM TICKETS WHERE n_ticket = '97003'"))
        ' Listed again, the same ticket can't be invoiced twice.
        Listar()
        SyncLock Mensajes : Mensajes.Clear() : End SyncLock
        Ui(Sub()
               With F.TICKETS_ventas_de_CLIENTES.DataGrid4
                   .ClearSelection()
                   .Item(1, 2).Selected = True
               End With
               F.Form1.BeginInvoke(New Action(Sub() F.TICKETS_ventas_de_CLIENTES.Button10.PerformClick()))
           End Sub)
        Esperar(1000)
        Assert.Contains(Mensajes, Function(m) m.Contains("97003 ya ha sido facturado"))
        Assert.Equal(1L, Valor("SELECT COUNT(*) FROM FACTURAS WHERE n_cliente = '970011'"))
    End Sub

    Private Shared Sub EsperarA(condicion As Func(Of Boolean), Optional que As String = "la ventana no llegó a mostrarse")
        For i = 1 To 100
            If Ui(condicion) Then Exit Sub
            Esperar(100)
        Next
        Assert.True(False, que)
    End Sub

    ''' <summary>Venta → TPV: the sales screen asks who sells (a seller's card) and opens.</summary>
    Private Shared Sub AbrirTPV()
        Ejecutar("REPLACE INTO CAMAREROS (id,nombre,apellidos,telefono,email,fechaalta,usuario,password,n_tarjeta,filename,activo,encargado,gestion,codigo,direccion,dtpva_m_mesas,dtpva_m_mod_lin,dtpva_m_recargar,dtpva_m_varios,poblacion) " &
                 "VALUES (9321,'PruebaTA Tomas','Gil','600','t@b.c','2024-01-01','tomas','1','TA9321','','1','0','0','','','0','0','0','0','')")
        Ui(Sub() If Application.OpenForms.OfType(Of LANMETO.TPV).Any() Then F.TPV.Close())
        AbrirModal(Sub() CType(F.Form1.MenuStrip1.Items("menu_tpv"), ToolStripMenuItem).DropDownItems.Cast(Of ToolStripItem).First(Function(i) i.Text = "TPV").PerformClick(),
                   Function() F.entrdat)
        Ui(Sub()
               F.entrdat.TextBox1.Text = "TA9321"
               F.entrdat.Button1.PerformClick()
           End Sub)
        EsperarA(Function() F.TPV.Visible)
    End Sub

    <Fact>
    Sub Vale_por_importe_desde_el_TPV()
        AbrirTPV()
        Dim n = CStr(Valor("SELECT IFNULL(MAX(CAST(n_vale AS UNSIGNED)), 0) + 1 FROM VALES"))
        AbrirModal(Sub() F.TPV.Button30.PerformClick(), Function() F.VALES)
        Ui(Sub() F.VALES.Button1.PerformClick())
        Assert.Equal(n, Ui(Function() F.Vale_x_importe.n_vale.Text))
        Dim texto = ImprimirPdf(Sub()
                                    With F.Vale_x_importe
                                        .importe_vale.Text = "15" : .fechalistados2.Text = "2031-05-01"
                                        .Button3.PerformClick()
                                    End With
                                End Sub, "15,00")
        Assert.Contains("15,00", texto)
        Assert.False(Ui(Function() F.VALES.Visible Or F.Vale_x_importe.Visible))
        Assert.Equal("15|2031-05-01|0", Valor("SELECT CONCAT_WS('|', importe_total, fecha, usado) FROM VALES WHERE n_vale = @p0", n))
    End Sub

    <Fact>
    Sub Vale_por_importe_tecleado_con_punto()
        AbrirTPV()
        Dim n = CStr(Valor("SELECT IFNULL(MAX(CAST(n_vale AS UNSIGNED)), 0) + 1 FROM VALES"))
        AbrirModal(Sub() F.TPV.Button30.PerformClick(), Function() F.VALES)
        Ui(Sub() F.VALES.Button1.PerformClick())
        ' The amount typed in its entry window with a dot, which the number keys let through.
        AbrirModal(Sub() GetType(Control).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.Vale_x_importe.importe_vale, {EventArgs.Empty}),
                   Function() F.entrdat)
        Ui(Sub()
               F.entrdat.TextBox1.Text = "12.5"
               F.entrdat.Button1.PerformClick()
           End Sub)
        EsperarA(Function() Not F.entrdat.Visible, "la ventana de entrada no se cerró")
        Esperar(300)
        Dim texto = ImprimirPdf(Sub()
                                    With F.Vale_x_importe
                                        .fechalistados2.Text = "2031-05-01"
                                        Venta.Clic(.Button3)
                                    End With
                                End Sub, "12,50")
        ' Under Mono a hidden window is left disabled by the next modal one: the next voucher gets a new window.
        Ui(Sub() F.Vale_x_importe.Close())
        Assert.Contains("12,50", texto)
        Assert.Equal("12,5|2031-05-01|0", Valor("SELECT CONCAT_WS('|', importe_total, fecha, usado) FROM VALES WHERE n_vale = @p0", n))
    End Sub

    <Fact>
    Sub Vale_por_importe_con_codigo_de_barras_de_su_importe_con_centimos()
        AbrirTPV()
        Dim n = CStr(Valor("SELECT IFNULL(MAX(CAST(n_vale AS UNSIGNED)), 0) + 1 FROM VALES"))
        AbrirModal(Sub() F.TPV.Button30.PerformClick(), Function() F.VALES)
        Ui(Sub() F.VALES.Button1.PerformClick())
        ' The option that prints the voucher's bar code.
        Dim barras = Ui(Function() LANMETO.My.Settings.impr_ticket_enri)
        Dim texto As String
        Try
            Ui(Sub() LANMETO.My.Settings.impr_ticket_enri = True)
            texto = ImprimirPdf(Sub()
                                    With F.Vale_x_importe
                                        .importe_vale.Text = "12,5" : .fechalistados2.Text = "2031-05-01"
                                        .Button3.PerformClick()
                                    End With
                                End Sub, "12,50")
        Finally
            Ui(Sub() LANMETO.My.Settings.impr_ticket_enri = barras)
        End Try
        ' Under Mono a hidden window is left disabled by the next modal one: the next voucher gets a new window.
        Ui(Sub() F.Vale_x_importe.Close())
        ' The code ends in the voucher number and 12,50 as 01250, not as 00125 (a voucher of 1,25).
        Assert.Contains(n.PadLeft(4, "0"c) & "01250", texto)
    End Sub

    <Fact>
    Sub Vale_por_ticket_con_las_lineas_elegidas()
        Tickets()
        AbrirTPV()
        Dim n = CStr(Valor("SELECT IFNULL(MAX(CAST(n_vale AS UNSIGNED)), 0) + 1 FROM VALES"))
        AbrirModal(Sub() F.TPV.Button30.PerformClick(), Function() F.VALES)
        ' The option "days a ticket voucher is valid" (opciones.d_val) as a new install has it.
        Ui(Sub() F.VALES.Button5.PerformClick())
        Assert.Equal(Format(Today.AddDays(30), "yyyy-MM-dd"), Ui(Function() F.vale_X_ticket.fechalistados2.Text))
        Ui(Sub()
               With F.vale_X_ticket
                   Assert.Equal(n, .n_vale.Text)
                   ' The ticket's bar code: store, till, session, one figure, ticket number.
                   .n_cb_ticket.Text = "101970100097001"
                   Assert.Equal("12,10", .imp_tot.Text)
                   Assert.Equal(1, .DataGrid4.RowCount)
                   .DataGrid4.Rows(0).Cells("Seleccion").Value = True
               End With
           End Sub)
        Dim texto = ImprimirPdf(Sub() F.vale_X_ticket.Button3.PerformClick(), "12,10")
        Assert.Contains("12,10", texto)
        Assert.Equal("12,1|0", Valor("SELECT CONCAT_WS('|', importe_total, usado) FROM VALES WHERE n_vale = @p0", n))
    End Sub

    <Fact>
    Sub Vale_por_ticket_con_codigo_de_barras_de_su_importe_con_centimos()
        Tickets()
        AbrirTPV()
        Dim n = CStr(Valor("SELECT IFNULL(MAX(CAST(n_vale AS UNSIGNED)), 0) + 1 FROM VALES"))
        AbrirModal(Sub() F.TPV.Button30.PerformClick(), Function() F.VALES)
        Ui(Sub() F.VALES.Button5.PerformClick())
        Ui(Sub()
               With F.vale_X_ticket
                   .n_cb_ticket.Text = "101970100097001"
                   .DataGrid4.Rows(0).Cells("Seleccion").Value = True
               End With
           End Sub)
        ' The option that prints the voucher's bar code.
        Dim barras = Ui(Function() LANMETO.My.Settings.impr_ticket_enri)
        Dim texto As String
        Try
            Ui(Sub() LANMETO.My.Settings.impr_ticket_enri = True)
            texto = ImprimirPdf(Sub() F.vale_X_ticket.Button3.PerformClick(), "12,10")
        Finally
            Ui(Sub() LANMETO.My.Settings.impr_ticket_enri = barras)
        End Try
        ' Under Mono a hidden window is left disabled by the next modal one: the next voucher gets a new window.
        Ui(Sub() F.vale_X_ticket.Close())
        ' The code ends in the voucher number and 12,10 as 01210, not as 00121 (a voucher of 1,21).
        Assert.Contains(n.PadLeft(4, "0"c) & "01210", texto)
    End Sub

    <Fact>
    Sub Listado_de_usuarios_y_saldos_sigue_en_otra_pagina()
        AbrirTPV()
        Ejecutar("DELETE FROM CLIENTES WHERE id BETWEEN 973001 AND 973120")
        For i = 1 To 120
            Ejecutar("INSERT INTO CLIENTES (id, nombre, apellidos, saldo, saldo_regalo) VALUES (@p0, 'SaldoTA', @p1, '1', '0')", 973000 + i, "Fila" & Format(i, "000"))
        Next
        ContestarSi = True
        Dim texto As String
        Try
            texto = ImprimirPdf(Sub() Venta.Clic(F.TPV.Button32), "Listado de Usuarios y saldos")
        Finally
            ContestarSi = False
            Ejecutar("DELETE FROM CLIENTES WHERE id BETWEEN 973001 AND 973120")
        End Try
        ' More members than one page holds: the rows past its foot go on the next page.
        Assert.Contains("SaldoTA Fila001", texto)
        Assert.Contains("SaldoTA Fila120", texto)
    End Sub

    <Fact>
    Sub Vale_por_ticket_con_un_codigo_corto()
        AbrirTPV()
        AbrirModal(Sub() F.TPV.Button30.PerformClick(), Function() F.VALES)
        Ui(Sub() F.VALES.Button5.PerformClick())
        ' A code typed without its ticket part loads nothing, and the window stays.
        Ui(Sub() F.vale_X_ticket.n_cb_ticket.Text = "1019701")
        Assert.True(Ui(Function() F.vale_X_ticket.Visible))
        ' Under Mono a hidden window is left disabled by the next modal one: the next voucher gets a new window.
        Ui(Sub()
               F.vale_X_ticket.Close()
               F.VALES.Button4.PerformClick()
           End Sub)
    End Sub

    <Fact>
    Sub Vale_por_ticket_cuyo_numero_tiene_otro_TPV()
        Ejecutar("DELETE FROM L_TICKETS WHERE n_ticket = '97051'")
        Ejecutar("DELETE FROM TICKETS WHERE n_ticket = '97051'")
        Ejecutar("INSERT INTO TICKETS (n_ticket, local, TPV, sesion, f_pago, fecha, hora, importe_entregado_fp1, importe_total, tipo, anulado) VALUES " &
                 "('97051', '1', '1', '9751', 'Contado', '2031-07-12', '10:00:00', '6,05', '6,05', 'Venta', '0'), ('97051', '1', '2', '9752', 'Contado', '2031-07-12', '11:00:00', '9,68', '9,68', 'Venta', '0')")
        Ejecutar("INSERT INTO L_TICKETS (n_ticket, local, TPV, cod_art, Desc_art, num_art, fecha, precio_SIVA, Precio_CIVA, total_importe, tipo_iva) VALUES " &
                 "('97051', '1', '1', 'TC1', 'Cafe de uno', '1', '2031-07-12', '5,00', '6,05', '6,05', '1'), ('97051', '1', '2', 'TC2', 'Te de dos', '1', '2031-07-12', '8,00', '9,68', '9,68', '1')")
        AbrirTPV()
        AbrirModal(Sub() F.TPV.Button30.PerformClick(), Function() F.VALES)
        Ui(Sub() F.VALES.Button5.PerformClick())
        ' The bar code of till 1's ticket: the grid holds its line only.
        Ui(Sub() F.vale_X_ticket.n_cb_ticket.Text = "101975100097051")
        Dim lineas = Ui(Function() Filas(F.vale_X_ticket.DataGrid4, "desc_art"))
        Dim total = Ui(Function() F.vale_X_ticket.imp_tot.Text)
        ' Under Mono a hidden window is left disabled by the next modal one: the next voucher gets a new window.
        Ui(Sub()
               F.vale_X_ticket.Close()
               F.VALES.Button4.PerformClick()
           End Sub)
        Assert.Equal({"Cafe de uno"}, lineas)
        Assert.Equal("6,05", total)
    End Sub

    <Fact>
    Sub Anular_vale_con_un_codigo_corto()
        AbrirTPV()
        AbrirModal(Sub() F.TPV.Button30.PerformClick(), Function() F.VALES)
        ' A code typed without its voucher number cancels nothing, and the window stays.
        Ui(Sub() F.VALES.anula_vale_n.Text = "0101")
        Assert.True(Ui(Function() F.VALES.Visible))
        Ui(Sub() F.VALES.Button4.PerformClick())
    End Sub

    <Fact>
    Sub Ultimos_tickets_del_TPV_y_borrado_de_uno()
        AbrirTPV()
        Dim puesto = Ui(Function() {F.TPV.Nlocal.Text, F.TPV.Ntpv.Text, F.TPV.Nsesion.Text})
        Ejecutar("DELETE FROM L_TICKETS WHERE n_ticket = '97011'")
        Ejecutar("DELETE FROM TICKETS WHERE n_ticket = '97011'")
        Ejecutar("INSERT INTO TICKETS (n_ticket, local, TPV, sesion, f_pago, fecha, hora, importe_total, tipo, anulado) VALUES ('97011', @p0, @p1, @p2, 'Contado', '2031-03-05', '10:00:00', '3,00', 'Venta', '0')", puesto(0), puesto(1), puesto(2))
        Ejecutar("INSERT INTO L_TICKETS (n_ticket, local, TPV, cod_art, Desc_art, num_art, total_importe) VALUES ('97011', @p0, @p1, 'TC1', 'Cafe prueba', '1', '3,00')", puesto(0), puesto(1))
        AbrirModal(Sub() F.TPV.Button16.PerformClick(), Function() F.ultitick)
        Assert.Contains("97011", Ui(Function() Filas(F.ultitick.DataGrid4, "Ticket")))
        ContestarSi = True
        Try
            Ui(Sub()
                   Evento(F.ultitick.DataGrid4, "OnCellClick", 0, Filas(F.ultitick.DataGrid4, "Ticket").IndexOf("97011"))
                   Assert.Equal("97011", F.ultitick.id_t.Text)
                   Assert.True(F.ultitick.Button4.Enabled)
                   F.Form1.BeginInvoke(New Action(Sub() F.ultitick.Button4.PerformClick()))
               End Sub)
            EsperarA(Function() CLng(Valor("SELECT COUNT(*) FROM TICKETS WHERE n_ticket = '97011'")) = 0, "no se borró")
            Esperar(300)
        Finally
            ContestarSi = False
        End Try
        Assert.Equal(0L, Valor("SELECT COUNT(*) FROM L_TICKETS WHERE n_ticket = '97011'"))
        Assert.DoesNotContain("97011", Ui(Function() Filas(F.ultitick.DataGrid4, "Ticket")))
        Ui(Sub() F.ultitick.Button2.PerformClick())
    End Sub

    ''' <summary>From the tickets list, a new delivery note opens with no lines of another note, even after a new order was opened with that note's number.</summary>
    <Fact>
    Sub Albaran_nuevo_desde_la_lista_de_tickets_sin_lineas_ajenas()
        Ejecutar("DELETE FROM LINEAS_ALBARANES_DE_CLIENTES WHERE codigo_albaran = '97021'")
        Ejecutar("INSERT INTO LINEAS_ALBARANES_DE_CLIENTES (serie_albaran, codigo_albaran, descripcion_articulo, cantidad, total_linea) VALUES ('1', '97021', 'TkAlb ajena', '1', '2,00')")
        Ui(Sub()
               F.alta_pedido_De_clientes.cod_pedido.Text = "97021"
               F.alta_pedido_De_clientes.serie.SelectedIndex = 1
               F.alta_albaran_de_clientes.serie.SelectedIndex = 1
               Menu("Tickets de venta").PerformClick()
           End Sub)
        AbrirModal(Sub() F.TICKETS_ventas_de_CLIENTES.Button1.PerformClick(), Function() F.alta_albaran_de_clientes)
        Dim lineas = Ui(Function() Filas(F.alta_albaran_de_clientes.DataGrid4, "descripcion_articulo"))
        Ui(Sub() F.alta_albaran_de_clientes.Hide())
        Esperar(300)
        Ejecutar("DELETE FROM LINEAS_ALBARANES_DE_CLIENTES WHERE codigo_albaran = '97021'")
        Assert.DoesNotContain("TkAlb ajena", lineas)
    End Sub
End Class
