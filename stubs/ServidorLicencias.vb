' Stand-in for the maker's licence server (licence register and web accounts database). It always
' refuses: no licence is ever found, and the account database (setting constr_licencias) is an
' address on this machine where nothing answers, so every connection to it is refused.
Public Module ServidorLicencias

    ''' <summary>Whether a licence was issued for these data: never.</summary>
    Public Function existe_licencia(ByVal maquina As String, ByVal serie As String, ByVal email As String, ByVal empresa As String) As Boolean
        Return False
    End Function

End Module
