' Stand-in for the online purchase service (PayPal) that tells whether a licence upgrade was paid.
' It always answers unpaid.
Public Module ServidorCobros

    ''' <summary>Whether the purchase of this customer/user was paid: never.</summary>
    Public Function pago_confirmado(ByVal id_cliente As String, ByVal id_usuario As String) As Boolean
        Return False
    End Function

End Module
