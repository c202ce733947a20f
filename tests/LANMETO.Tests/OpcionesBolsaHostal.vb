''' <summary>The options window's saved values, the price board and the hostel's check-in.</summary>
<Collection("programa")>
Public Class OpcionesBolsaHostal

    Private Shared Function Menu(texto As String) As ToolStripMenuItem
        Return F.Form1.MenuStrip1.Items.Cast(Of ToolStripItem).OfType(Of ToolStripMenuItem).
            SelectMany(Function(m) m.DropDownItems.OfType(Of ToolStripMenuItem)).First(Function(m) m.Text = texto)
    End Function

    Private Shared Sub EsperarA(condicion As Func(Of Boolean), que As String, Optional segundos As Integer = 10)
        Dim fin = Now.AddSeconds(segundos)
        Do Until Ui(condicion)
            If Now > fin Then Assert.True(False, que)
            Esperar(200)
        Loop
    End Sub

    ''' <summary>A key pressed on a window (its KeyDown handler).</summary>
    Private Shared Sub Tecla(ventana As Form, teclas As Keys)
        GetType(Control).GetMethod("OnKeyDown", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(ventana, {New KeyEventArgs(teclas)})
    End Sub

    <Fact>
    Sub Pantalla_bolsa_muestra_los_articulos_de_la_bolsa()
        Ejecutar("DELETE FROM ARTICULOS WHERE codigo LIKE 'OBH%'")
        Ejecutar("INSERT INTO ARTICULOS (codigo, descripcion, pb_es_bolsa, pb_grupo, pb_imp_vari, pbt1cr) VALUES " &
                 "('OBH1', 'OBH cerveza', '1', '1', '2,50', '1,00'), ('OBH2', 'OBH vino', '1', '1', '3,20', '1,50'), ('OBH3', 'OBH agua', '0', '1', '1,00', '0,50')")
        Ui(Sub() Menu("Pantalla bolsa").PerformClick())
        ' The board reloads its prices every tenth tick of its one-second clock.
        Dim filas = Function() Enumerable.Range(1, 10).
            Select(Function(i) {F.pantalla_bolsa.Controls.Find("gr1_art" & i, True)(0), F.pantalla_bolsa.Controls.Find("gr1_precio_" & i, True)(0)}).
            Where(Function(par) par(0).Visible AndAlso par(1).Visible).Select(Function(par) par(0).Text & " " & par(1).Text).ToList()
        EsperarA(Function() filas().Contains("OBH vino 3,20"), "la bolsa no mostró sus artículos", 25)
        Dim vistas = Ui(filas)
        Assert.Contains("OBH cerveza 2,50", vistas)
        Assert.DoesNotContain(vistas, Function(v) v.StartsWith("OBH agua"))
        ' Ctrl+Shift+C closes the board and stops its clocks.
        Ui(Sub() Tecla(F.pantalla_bolsa, Keys.Control Or Keys.Shift Or Keys.C))
        Assert.False(Ui(Function() F.pantalla_bolsa.Visible))
        Assert.False(Ui(Function() F.pantalla_bolsa.Timer1.Enabled))
    End Sub

End Class
