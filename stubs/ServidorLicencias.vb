' Stand-in for the maker's licence server (licence register and web accounts). It always refuses:
' no licence is ever found, and its account database is an address on this machine where nothing
' answers, so every connection to it is refused.
Public Module ServidorLicencias

    ''' <summary>Connection string of the web account database: a closed port on this machine.</summary>
    Public ReadOnly cadena_conexion As String = "server=127.0.0.1;port=1;user id=lanmeto;password=;database=licencias;Connection Timeout=2"

    ''' <summary>Whether a licence was issued for these data: never.</summary>
    Public Function existe_licencia(ByVal maquina As String, ByVal serie As String, ByVal email As String, ByVal empresa As String) As Boolean
        Return False
    End Function

End Module
