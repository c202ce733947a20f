Imports LANMETO.Tests.Venta

''' <summary>Part cycle-TPV: the invoice made from a sale on the sales screen (Crear Factura).</summary>
<Collection("programa")>
Public Class FacturaVenta

    <Fact>
    Sub Crear_factura_guarda_el_total_las_bases_y_el_iva_de_la_venta()
        AbrirTPV()
        Ejecutar("INSERT INTO ARTICULOS (codigo, descripcion, iva, familia, pagina, posicion, pc1, ps1, pc2, ps2, pc3, ps3) VALUES " &
                 "('VT3', 'ArtVT Pan', '1', '9701', '1', '3', '1,82', '1,50', '1,82', '1,50', '1,82', '1,50'), " &
                 "('VT4', 'ArtVT Vino', '1', '9701', '1', '4', '4,84', '4,00', '4,84', '4,00', '4,84', '4,00')")
        Ui(Sub()
               Clic(F.TPV.fam7)
               Clic(F.TPV.art3)
               Clic(F.TPV.art4)
           End Sub)
        Dim nticket = Ui(Function() F.TPV.Nticket.Text)
        Ejecutar("DELETE FROM FACTURAS WHERE ticket = @p0", nticket)
        ' The invoice window as on a fresh start: made by Crear Factura, its lines read before it is shown.
        Ui(Sub() F.alta_FACTURAS_A_CLIENTES_TPV = Nothing)
        SyncLock Mensajes
            Mensajes.Clear()
        End SyncLock
        Posponer(Sub() Clic(F.TPV.Button6))
        EsperarA(Function() F.alta_FACTURAS_A_CLIENTES_TPV.Visible)
        Ui(Sub()
               Dim v = F.alta_FACTURAS_A_CLIENTES_TPV
               Assert.Equal("2|6,66|5,50|1,16", v.DataGridView1.RowCount & "|" & v.total.Text & "|" & v.base_i.Text & "|" & v.imp_iva.Text)
               Clic(v.Button9)
               Clic(v.Button8)
           End Sub)
        EsperarA(Function() Not F.alta_FACTURAS_A_CLIENTES_TPV.Visible)
        Assert.Equal("6,66|5,50|1,16", Valor("SELECT CONCAT_WS('|', importe, base_imponible, importe_iva) FROM FACTURAS WHERE ticket = @p0", nticket))
        SyncLock Mensajes
            Assert.Empty(Mensajes)
        End SyncLock
    End Sub
End Class
