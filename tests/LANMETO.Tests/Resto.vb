''' <summary>
''' The windows of menu "Más" (ticket and cash-count lists, coin count, backup,
''' licence registration).
''' </summary>
<Collection("programa")>
Public Class Resto

    Private Sub Menu(texto As String)
        Ui(Sub()
               Dim m = CType(F.Form1.MenuStrip1.Items("menu_mas"), ToolStripMenuItem)
               m.DropDownItems.Cast(Of ToolStripItem).First(Function(i) i.Text = texto).PerformClick()
           End Sub)
    End Sub

    Private Function NMensajes() As Integer
        SyncLock Mensajes
            Return Mensajes.Count
        End SyncLock
    End Function

    Private Function MensajesDesde(n As Integer) As String
        Esperar(600)
        SyncLock Mensajes
            Return String.Join(" | ", Mensajes.Skip(n))
        End SyncLock
    End Function

    Private Function Filas(rejilla As DataGridView) As List(Of DataGridViewRow)
        Return rejilla.Rows.Cast(Of DataGridViewRow).Where(Function(x) Not x.IsNewRow).ToList()
    End Function

    <Fact>
    Sub Listado_de_tickets()
        Ejecutar("DELETE FROM TICKETS WHERE nombre_cliente = 'RestoTicket'")
        Ejecutar("INSERT INTO TICKETS (n_ticket, local, TPV, sesion, vendedor, cliente, nombre_cliente, f_pago, fecha, hora, importe_total, tipo, anulado) VALUES ('93011', '1', '1', '1', '0', '0', 'RestoTicket', 'CONTADO', '2026-01-15', '10:00:00', '12,50', 'T', '0')")
        Menu("Listado de tickets")
        Assert.True(Ui(Function() F.listtick.Visible))
        Ui(Sub()
               F.listtick.fechalistados1.Text = "2026-01-15"
               F.listtick.fechalistados2.Text = "2026-01-15"
               F.listtick.Button1.PerformClick()
           End Sub)
        Assert.Contains("RestoTicket", Ui(Function() Filas(F.listtick.DataGrid4).Select(Function(x) Convert.ToString(x.Cells("nombre_cliente").Value)).ToList()))
        Ui(Sub() F.listtick.Hide())
    End Sub

    <Fact>
    Sub Listado_de_tickets_un_clic_en_el_texto_abre_el_ticket_una_vez()
        Ejecutar("DELETE FROM TICKETS WHERE nombre_cliente = 'RestoClic'")
        Ejecutar("INSERT INTO TICKETS (n_ticket, local, TPV, sesion, vendedor, cliente, nombre_cliente, f_pago, fecha, hora, importe_total, tipo, anulado) VALUES ('93012', '0', '0', '1', '0', '0', 'RestoClic', 'CONTADO', '2026-01-18', '10:00:00', '8,00', 'T', '0')")
        Menu("Listado de tickets")
        Ui(Sub()
               F.listtick.fechalistados1.Text = "2026-01-18"
               F.listtick.fechalistados2.Text = "2026-01-18"
               F.listtick.Button1.PerformClick()
           End Sub)
        ' One click on the text of a cell raises CellClick and then CellContentClick; each ticket
        ' window that opens is counted and closed.
        Dim veces = 0
        Dim hecho = False
        Dim fallo As Exception = Nothing
        Dim cierre As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler cierre.Tick, Sub()
                                    If F.Modtick.Visible Then
                                        veces += 1
                                        F.Modtick.Hide()
                                    End If
                                End Sub
        Ui(Sub()
               cierre.Start()
               F.Form1.BeginInvoke(New Action(Sub()
                                                  Try
                                                      For Each evento In {"OnCellClick", "OnCellContentClick"}
                                                          GetType(DataGridView).GetMethod(evento, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(F.listtick.DataGrid4, {New DataGridViewCellEventArgs(0, 0)})
                                                      Next
                                                  Catch ex As Exception
                                                      fallo = ex
                                                  Finally
                                                      hecho = True
                                                  End Try
                                              End Sub))
           End Sub)
        Try
            EsperarA(Function() hecho)
        Finally
            Ui(Sub() cierre.Stop())
        End Try
        Assert.Null(fallo)
        Assert.Equal(1, veces)
        Ui(Sub() F.listtick.Hide())
    End Sub

    <Fact>
    Sub Listado_de_arqueos()
        Ejecutar("DELETE FROM ARQUEOS WHERE id_arq_manual = 'RestoArq'")
        Ejecutar("INSERT INTO ARQUEOS (empleado, fecha_arqueo, id_arq_manual, local, Numero_de_TICKETS, sesion, total_Ventas, TPV) VALUES ('0', '2026-01-16', 'RestoArq', '1', '3', '9301', '30,00', '1')")
        Menu("Listado de arqueos")
        Assert.True(Ui(Function() F.listARQUEOS.Visible))
        Ui(Sub()
               F.listARQUEOS.fechalistados1.Text = "2026-01-16"
               F.listARQUEOS.fechalistados2.Text = "2026-01-16"
               F.listARQUEOS.Button1.PerformClick()
           End Sub)
        Assert.Contains("9301", Ui(Function() Filas(F.listARQUEOS.DataGrid4).Select(Function(x) Convert.ToString(x.Cells("sesion").Value)).ToList()))
        Ui(Sub() F.listARQUEOS.Hide())
    End Sub

    <Fact>
    Sub Listado_de_arqueos_vacio_pone_los_totales_a_cero()
        Ejecutar("DELETE FROM ARQUEOS WHERE id_arq_manual = 'RestoArq0'")
        Ejecutar("INSERT INTO ARQUEOS (empleado, fecha_arqueo, id_arq_manual, local, Numero_de_TICKETS, sesion, total_Ventas, total_ventas_contado, TPV) VALUES ('0', '2026-01-17', 'RestoArq0', '1', '3', '9302', '30,00', '30,00', '1')")
        Menu("Listado de arqueos")
        Dim listar = Sub(dia As String)
                         Ui(Sub()
                                F.listARQUEOS.fechalistados1.Text = dia
                                F.listARQUEOS.fechalistados2.Text = dia
                                F.listARQUEOS.Button1.PerformClick()
                            End Sub)
                     End Sub
        listar("2026-01-17")
        Assert.Equal("1|30", Ui(Function() F.listARQUEOS.totti.Text & "|" & F.listARQUEOS.totv.Text))
        ' A day without cash counts: no rows, and the totals say so.
        listar("1990-01-01")
        Assert.Empty(Ui(Function() Filas(F.listARQUEOS.DataGrid4)))
        Assert.Equal("0|0", Ui(Function() F.listARQUEOS.totti.Text & "|" & F.listARQUEOS.totv.Text))
        Ui(Sub() F.listARQUEOS.Hide())
    End Sub

    Private Sub EsperarA(condicion As Func(Of Boolean))
        For i = 1 To 100
            If Ui(condicion) Then Exit Sub
            Esperar(100)
        Next
        Assert.True(False, "la ventana no llegó a mostrarse")
    End Sub

    ''' <summary>A posted step that opens the data-entry keypad, answered with Aceptar.</summary>
    Private Sub ConTeclado(paso As Action)
        Dim hecho = False
        Ui(Sub() F.Form1.BeginInvoke(Sub()
                                         paso()
                                         hecho = True
                                     End Sub))
        EsperarA(Function() F.entrdat.Visible)
        Ui(Sub() F.entrdat.Button1.PerformClick())
        EsperarA(Function() hecho)
    End Sub

    <Fact>
    Sub Conteo_de_monedas_y_billetes()
        Ejecutar("DELETE FROM ANOTACIONES_DE_CAJA WHERE descripcion = 'RestoConteo'")
        ' The window's description box opens the keypad when its text changes, also when it is made.
        ConTeclado(Sub() Menu("Conteo de monedas y billetes (caja)"))
        Assert.True(Ui(Function() F.Conteo_monedas_billetes.Visible))
        Ui(Sub()
               F.Conteo_monedas_billetes.m_1.Text = "7"
               F.Conteo_monedas_billetes.B_2.Text = "1"
               F.Conteo_monedas_billetes.Button3.PerformClick()
           End Sub)
        ConTeclado(Sub() F.Conteo_monedas_billetes.desc.Text = "RestoConteo")
        Assert.Equal(10.07, CDbl(Ui(Function() F.Conteo_monedas_billetes.IMP_INGRE.Text)), 2)
        Ui(Sub() F.Conteo_monedas_billetes.Button2.PerformClick())
        Assert.Equal("10,07", Valor("SELECT importe FROM ANOTACIONES_DE_CAJA WHERE descripcion = 'RestoConteo'"))
    End Sub

    <Fact>
    Sub Registro_de_licencia_rechazado()
        Dim tipo = Ui(Function() LANMETO.My.MySettings.Default.Tipo_licencia)
        Menu("Registro y licencia")
        Assert.True(Ui(Function() F.registro.Visible))
        Dim n = NMensajes()
        Ui(Sub()
               F.registro.nmaquina.Text = "RESTO-PC"
               F.registro.email.Text = "resto@example.com"
               F.registro.registradoa.Text = "Resto SL"
               F.registro.nserie.Text = F.registro.standart.Text
               F.registro.Button1.PerformClick()
           End Sub)
        Assert.Contains("No coinciden", MensajesDesde(n))
        Assert.Equal(tipo, Ui(Function() LANMETO.My.MySettings.Default.Tipo_licencia))
        Ui(Sub()
               F.registro.Hide()
               F.Form1.Show()
           End Sub)
    End Sub

End Class
