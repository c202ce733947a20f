' Declares the Facturas_recibidas class with click handlers for three buttons; each handler body
' is empty, so clicking those buttons runs no code.
Imports MySql.Data

Public Class Facturas_recibidas

#Region "Filtros"
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click

    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

    End Sub

#End Region


#Region "Anular envio BATUZ (sólo pruebas junio 2023"
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click

    End Sub
#End Region

End Class
