Public Class No_se_creo_factura


    ''' <summary>
    ''' Both answers end by forcing the ticket closed. Yes first creates the invoice and closes it.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Hide()
        TPV.alta_FACTURAS_a_CLIENTES_obligatoria()
        Form1.cerrar_Factura(crear_factura.n_fact.Text)
        TPV.forzar_cierre_ticket()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Hide()
        TPV.forzar_cierre_ticket()
    End Sub

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub
End Class
