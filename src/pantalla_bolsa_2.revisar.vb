Partial Public Class pantalla_bolsa_2

    ''' <summary>
    ''' Moves the price of every bolsa article by its recent sales (calculo_Ventas). revisando keeps
    ''' a second check from starting while one runs.
    ''' </summary>
    Public Sub revisar_cambios_bolsa()
        revisando = True
        Try
            For Each r As DataRow In Form1.articulos_bolsa_calculo().Rows
                calculo_Ventas(r("ID").ToString, r("pb_imp_vari").ToString, r("pbt1min").ToString, r("pbt1max").ToString,
                               r("pbt1Umin").ToString, r("pbt1Umax").ToString, r("pbt1imp_vari").ToString, r("pbt1T").ToString)
                Application.DoEvents()
            Next
        Finally
            revisando = False
        End Try
    End Sub

End Class
