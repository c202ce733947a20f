''' <summary>
''' Handles the base class Load event with an empty handler that does nothing on load.
''' </summary>
Public Class alta_Factura_cliente_gestion
    Private Sub alta_Factura_cliente_gestion_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
