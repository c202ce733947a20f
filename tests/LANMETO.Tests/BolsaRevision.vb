Imports LANMETO.Tests.Venta

''' <summary>The price board's review keeps a bolsa article's price within tarifa 1's limits.</summary>
<Collection("programa")>
Public Class BolsaRevision

    <Fact>
    Sub Revision_de_la_pantalla_bolsa_baja_y_sube_el_precio_entre_sus_limites()
        Ejecutar("DELETE FROM ARTICULOS WHERE descripcion LIKE 'BRV %'")
        If CLng(Valor("SELECT COUNT(*) FROM TIPOS_DE_IVA")) = 0 Then Ejecutar("INSERT INTO TIPOS_DE_IVA (tipo) VALUES ('21')")
        ' New articles "en Bolsa", with tarifa 1's row of the Bolsa tab filled in: minimum, maximum,
        ' units to lower, units to raise, minutes, step.
        For Each datos In {"caña|2,00|3,00|5|10|10|0,20", "zumo|0,50|0,90|0|3|30|0,70", "agua|0,50|1,50|0|3|30|0,70"}
            Dim v = datos.Split("|"c)
            BolsaGrupos.Alta(Sub()
                                 With F.alta_articulo
                                     .desc.Text = "BRV " & v(0)
                                     .CheckBox7.Checked = True
                                     .pbt1min.Text = v(1) : .pbt1max.Text = v(2) : .pbt1Umin.Text = v(3)
                                     .pbt1Umax.Text = v(4) : .pbt1T.Text = v(5) : .pbt1imp_vari.Text = v(6)
                                     Venta.Clic(.Button2)
                                 End With
                             End Sub)
        Next
        Const FILA As String = "FROM ARTICULOS WHERE descripcion = 'BRV caña'"
        Assert.Equal("2,00/3,00/5/10/10/0,20", Valor("SELECT CONCAT_WS('/', pbt1min, pbt1max, pbt1Umin, pbt1Umax, pbt1T, pbt1imp_vari) " & FILA))
        ' Three of the zumo and three of the agua sold and closed on the sales screen, left open at its local.
        AbrirTPV()
        Ejecutar("UPDATE ARTICULOS SET familia = '9701', pagina = '1', posicion = IF(descripcion = 'BRV zumo', '3', '4') WHERE descripcion IN ('BRV zumo', 'BRV agua')")
        Ui(Sub()
               Clic(F.TPV.fam7)
               For vez = 1 To 3
                   Clic(F.TPV.art3)
                   Clic(F.TPV.art4)
               Next
           End Sub)
        Identificar(Sub() Clic(F.TPV.BUTTONCR))
        ' Más > Pantalla bolsa; its review runs as Timer2 runs it, once.
        Ui(Sub() OpcionesBolsaHostal.Menu("Pantalla bolsa").PerformClick())
        Try
            Ui(Sub() GetType(Timer).GetMethod("OnTick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                   Invoke(F.pantalla_bolsa.Timer2, {EventArgs.Empty}))
            Dim precio = Function(nombre As String) Decimal.Parse(Convert.ToString(Valor("SELECT pb_imp_vari FROM ARTICULOS WHERE descripcion = @p0", "BRV " & nombre)), New Globalization.CultureInfo("es-ES"))
            ' No sales: lowered by 0,20 (to 2,00 at the least).
            Assert.InRange(precio("caña"), 2D, 2.2D)
            ' Three sold: raised by 0,70 from 0,70, to 0,90 at the most.
            Assert.Equal(0.9D, precio("zumo"))
            Assert.Equal(1.4D, precio("agua"))
        Finally
            BolsaGrupos.Cerrar(Function() F.pantalla_bolsa)
            Ejecutar("DELETE FROM ARTICULOS WHERE descripcion LIKE 'BRV %'")
        End Try
    End Sub

End Class
