''' <summary>Issue 25: the price board's review keeps a bolsa article's price within tarifa 1's limits.</summary>
<Collection("programa")>
Public Class BolsaRevision

    <Fact>
    Sub Revision_de_la_pantalla_bolsa_baja_el_precio_sin_pasar_del_minimo()
        Ejecutar("DELETE FROM ARTICULOS WHERE descripcion LIKE 'BRV %'")
        If CLng(Valor("SELECT COUNT(*) FROM TIPOS_DE_IVA")) = 0 Then Ejecutar("INSERT INTO TIPOS_DE_IVA (tipo) VALUES ('21')")
        ' A new article "en Bolsa", with tarifa 1's row of the Bolsa tab filled in.
        BolsaGrupos.Alta(Sub()
                             With F.alta_articulo
                                 .desc.Text = "BRV caña"
                                 .CheckBox7.Checked = True
                                 .pbt1min.Text = "2,00" : .pbt1max.Text = "3,00" : .pbt1Umin.Text = "5"
                                 .pbt1Umax.Text = "10" : .pbt1T.Text = "10" : .pbt1imp_vari.Text = "0,20"
                                 Venta.Clic(.Button2)
                             End With
                         End Sub)
        Const FILA As String = "FROM ARTICULOS WHERE descripcion = 'BRV caña'"
        Assert.Equal("2,00/3,00/5/10/10/0,20", Valor("SELECT CONCAT_WS('/', pbt1min, pbt1max, pbt1Umin, pbt1Umax, pbt1T, pbt1imp_vari) " & FILA))
        ' Más > Pantalla bolsa; its review runs as Timer2 runs it, once.
        Ui(Sub() OpcionesBolsaHostal.Menu("Pantalla bolsa").PerformClick())
        Try
            Ui(Sub() GetType(Timer).GetMethod("OnTick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).
                   Invoke(F.pantalla_bolsa.Timer2, {EventArgs.Empty}))
            ' No sales: lowered by 0,20 (to 2,00 at the least).
            Assert.InRange(Decimal.Parse(Convert.ToString(Valor("SELECT pb_imp_vari " & FILA)), New Globalization.CultureInfo("es-ES")), 2D, 2.2D)
        Finally
            BolsaGrupos.Cerrar(Function() F.pantalla_bolsa)
        End Try
    End Sub

End Class
