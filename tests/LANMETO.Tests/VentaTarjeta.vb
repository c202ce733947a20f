''' <summary>
''' The sales screen's customer jobs: a new customer, the balance by card, a top-up, an
''' invitation, the card that puts the customer on the ticket and the points exchange.
''' </summary>
<Collection("programa")>
Public Class VentaTarjeta
    Const TARJETA_UNO As String = "97110001"
    Const TARJETA_DOS As String = "97120002"

    ''' <summary>Two customers with cards: 9711 (balance 12,50 + 2 gift) and 9712 (balance 5, 100 points).</summary>
    Private Shared Sub Clientes()
        Ejecutar("DELETE FROM CLIENTES WHERE id IN (9711, 9712) OR nombre LIKE 'ClienteVT%'")
        Ejecutar("INSERT INTO CLIENTES (id, nombre, apellidos, n_tarjeta, saldo, saldo_regalo, puntos, fechaalta) VALUES " &
                 "(9711, 'ClienteVT', 'Uno', @p0, '12,50', '2', '0', CURDATE()), (9712, 'ClienteVT', 'Dos', @p1, '5', '0', '100', CURDATE())", TARJETA_UNO, TARJETA_DOS)
    End Sub

    ''' <summary>Starts a step that opens modal windows; the function returned tells when it has ended.</summary>
    Private Shared Function Empezar(paso As Action) As Func(Of Boolean)
        Dim hecho = False
        Dim fallo As Exception = Nothing
        Venta.Posponer(Sub()
                           Try
                               paso()
                           Catch ex As Exception
                               fallo = ex
                           End Try
                           hecho = True
                       End Sub)
        Return Function()
                   If fallo IsNot Nothing Then Throw New Exception(fallo.ToString)
                   Return hecho
               End Function
    End Function

    ''' <summary>Answers the data-entry prompt (entrdat) open or about to open, and waits until the answer is taken.</summary>
    Private Shared Sub Responder(texto As String)
        Venta.EsperarA(Function() F.entrdat.Visible)
        Ui(Sub()
               F.entrdat.TextBox1.Text = texto
               F.entrdat.Button1.PerformClick()
           End Sub)
        Venta.EsperarA(Function() Not F.entrdat.Visible OrElse F.entrdat.TextBox1.Text <> texto, "la entrada no se cerró")
    End Sub

    ''' <summary>The texts of the self-closing notices (Form1.Msg_temp) open now.</summary>
    Private Shared Function Avisos() As String
        Return Ui(Function() String.Join(" | ", Application.OpenForms.Cast(Of Form).Where(Function(v) v.Name = "Msg_temp").Select(Function(v) v.Controls(0).Text)))
    End Function

    <Fact>
    Sub Alta_de_cliente_desde_la_venta()
        Clientes()
        Venta.AbrirTPV()
        Dim fin = Empezar(Sub() Venta.Clic(F.TPV.Button11))
        Venta.EsperarA(Function() F.altacliente.Visible)
        Dim codigo = Ui(Function() F.altacliente.ncod.Text)
        Ui(Sub()
               F.altacliente.nombrealta.Text = "ClienteVT Nuevo"
               F.altacliente.telefonoalta.Text = "600979797"
               F.altacliente.impr_hoja.Checked = False
               F.altacliente.guar.PerformClick()
           End Sub)
        Venta.EsperarA(fin, "el alta no se cerró")
        Assert.Equal("ClienteVT Nuevo|600979797", Valor("SELECT CONCAT(nombre, '|', telefono) FROM CLIENTES WHERE id = @p0", codigo).ToString)
    End Sub

    <Fact>
    Sub Ver_saldo_por_tarjeta()
        Clientes()
        Venta.AbrirTPV()
        Ui(Sub() Venta.Clic(F.TPV.Button8))
        Assert.True(Ui(Function() F.versaldo.Visible))
        Dim fin = Empezar(Sub() F.versaldo.Button2.PerformClick())
        Responder(TARJETA_UNO)
        Venta.EsperarA(Function() F.comsal.Visible)
        Assert.Equal("ClienteVT Uno|14,5", Ui(Function() F.comsal.cliente.Text & "|" & F.comsal.saldo.Text))
        ' Accepting ends the check and asks for the seller again.
        Empezar(Sub() F.comsal.Button1.PerformClick())
        Responder("970155")
        Venta.EsperarA(fin, "la comprobación no terminó")
        Assert.Equal("0", Ui(Function() F.TPV.codcli.Text))
    End Sub

    <Fact>
    Sub Recarga_por_tarjeta()
        Clientes()
        Venta.AbrirTPV()
        Ejecutar("DELETE FROM TICKETS WHERE cliente = '9712' AND tipo = 'Recarga'")
        Dim fin = Empezar(Sub() Venta.Clic(F.TPV.Button9))
        Venta.EsperarA(Function() F.tiporec.Visible)
        Empezar(Sub() F.tiporec.Button1.PerformClick())
        Responder(TARJETA_DOS)
        Venta.EsperarA(Function() F.recargarTPV.Visible)
        Assert.Equal("ClienteVT Dos|5", Ui(Function() F.recargarTPV.cliente.Text & "|" & F.recargarTPV.saldo.Text))
        Ui(Sub() F.recargarTPV.TextBox1.Text = "10")
        Empezar(Sub() F.recargarTPV.Button31.PerformClick())
        Responder("970155")
        Venta.EsperarA(fin, "la recarga no terminó")
        Assert.Equal("15", Valor("SELECT saldo FROM CLIENTES WHERE id = 9712").ToString)
        Assert.Equal("10", Valor("SELECT importe_total FROM TICKETS WHERE cliente = '9712' AND tipo = 'Recarga'").ToString)
    End Sub

    <Fact>
    Sub Recarga_rechazada_en_mitad_de_una_venta()
        Venta.AbrirTPV()
        Venta.VenderArticulo()
        Ui(Sub() Venta.Clic(F.TPV.Button9))
        Assert.Contains("No puede recargar en mitad de una venta", Avisos())
        Assert.False(Ui(Function() F.tiporec.Visible))
    End Sub

    <Fact>
    Sub Invitacion()
        Venta.AbrirTPV()
        Venta.VenderArticulo()
        Venta.VenderArticulo()
        Dim nticket = Ui(Function() F.TPV.Nticket.Text)
        ' Closing the ticket asks who sells the next one.
        Venta.Identificar(Sub() Venta.Clic(F.TPV.Button5))
        Assert.NotEqual(nticket, Ui(Function() F.TPV.Nticket.Text))
        Assert.Equal("Invitacion|Invitacion|4,84|", Valor("SELECT CONCAT_WS('|', f_pago, tipo, importe_total, f_pago_2) FROM TICKETS WHERE n_ticket = @p0", nticket).ToString)
        Assert.Equal(2L, Valor("SELECT COUNT(*) FROM L_TICKETS WHERE n_ticket = @p0", nticket))
    End Sub

    <Fact>
    Sub Tarjeta_pone_el_cliente_en_el_ticket()
        Clientes()
        Venta.AbrirTPV()
        Dim fin = Empezar(Sub() Venta.Clic(F.TPV.Button22))
        Venta.EsperarA(Function() F.f_ident.Visible)
        Empezar(Sub() F.f_ident.Button2.PerformClick())
        Responder(TARJETA_UNO)
        Venta.EsperarA(fin, "la identificación no terminó")
        Assert.Equal("9711|ClienteVT Uno", Ui(Function() F.TPV.codcli.Text & "|" & F.TPV.Ncliente.Text))
        ' A card nobody has: the customer stays and the card is reported as not found.
        fin = Empezar(Sub() Venta.Clic(F.TPV.Button22))
        Venta.EsperarA(Function() F.f_ident.Visible)
        Empezar(Sub() F.f_ident.Button2.PerformClick())
        Responder("97199999")
        Venta.EsperarA(fin, "la identificación no terminó")
        Assert.Contains("Tarjeta no encontrada", Avisos())
        Assert.Equal("9711", Ui(Function() F.TPV.codcli.Text))
    End Sub

    <Fact>
    Sub Canjeo_de_puntos_por_tarjeta()
        Clientes()
        Ejecutar("DELETE FROM ARTICULOS_PUNTOS WHERE ID = 9701")
        Ejecutar("INSERT INTO ARTICULOS_PUNTOS (ID, REFERENCIA, DESCRIPCION, COSTE_PUNTOS) VALUES (9701, 'RVT', 'RegaloVT', '30')")
        Venta.AbrirTPV()
        Dim fin = Empezar(Sub() Venta.Clic(F.TPV.Button61))
        Venta.EsperarA(Function() F.canjeO_puntos.Visible)
        Empezar(Sub() F.canjeO_puntos.Button17.PerformClick())
        Venta.EsperarA(Function() F.F_IDENT_CANJEO.Visible)
        Empezar(Sub() F.F_IDENT_CANJEO.Button2.PerformClick())
        Responder(TARJETA_DOS)
        Venta.EsperarA(Function() F.canjeO_puntos.ids.Text = "9712", "el cliente no llegó al canjeo")
        Assert.Equal("9712|ClienteVT|Dos|100", Ui(Function() String.Join("|", F.canjeO_puntos.socio.Text, F.canjeO_puntos.nombre.Text, F.canjeO_puntos.apellidos.Text, F.canjeO_puntos.puntos.Text)))
        Ui(Sub()
               Dim g = F.canjeO_puntos.DataGrid3
               Dim fila = g.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value.ToString = "9701").Index
               GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(0, fila)})
               Assert.Equal("70", F.canjeO_puntos.pr.Text)
               Venta.Clic(F.canjeO_puntos.Button16)
           End Sub)
        Venta.EsperarA(fin, "el canjeo no se cerró")
        Assert.Equal("70", Valor("SELECT puntos FROM CLIENTES WHERE id = 9712").ToString)
    End Sub

    ''' <summary>An article picked with no customer and the window closed: the remainder goes back to
    ''' zero, so the exchange button is on when the window opens again. Pressing it with no customer
    ''' writes nothing and leaves the window open.</summary>
    <Fact>
    Sub Canjeo_sin_cliente_no_se_anota()
        Clientes()
        Ejecutar("DELETE FROM ARTICULOS_PUNTOS WHERE ID = 9702")
        Ejecutar("INSERT INTO ARTICULOS_PUNTOS (ID, REFERENCIA, DESCRIPCION, COSTE_PUNTOS) VALUES (9702, 'RVT2', 'RegaloVT Dos', '40')")
        Venta.AbrirTPV()
        Dim fin = Empezar(Sub() Venta.Clic(F.TPV.Button61))
        Venta.EsperarA(Function() F.canjeO_puntos.Visible)
        Ui(Sub()
               Dim g = F.canjeO_puntos.DataGrid3
               Dim fila = g.Rows.Cast(Of DataGridViewRow).First(Function(r) r.Cells(0).Value.ToString = "9702").Index
               GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(g, {New DataGridViewCellEventArgs(0, fila)})
               Assert.Equal("-40", F.canjeO_puntos.pr.Text)
               Venta.Clic(F.canjeO_puntos.Button1)
           End Sub)
        Venta.EsperarA(fin, "el canjeo no se cerró")
        fin = Empezar(Sub() Venta.Clic(F.TPV.Button61))
        Venta.EsperarA(Function() F.canjeO_puntos.Visible)
        Assert.Equal("|True", Ui(Function() F.canjeO_puntos.ids.Text & "|" & F.canjeO_puntos.Button16.Enabled))
        Ui(Sub() Venta.Clic(F.canjeO_puntos.Button16))
        Assert.True(Ui(Function() F.canjeO_puntos.Visible))
        Ui(Sub() Venta.Clic(F.canjeO_puntos.Button1))
        Venta.EsperarA(fin, "el canjeo no se cerró")
        Assert.Equal("0|100", Valor("SELECT puntos FROM CLIENTES WHERE id = 9711").ToString & "|" & Valor("SELECT puntos FROM CLIENTES WHERE id = 9712").ToString)
    End Sub
End Class
