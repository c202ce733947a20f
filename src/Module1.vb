Imports MySql.Data.MySqlClient

Module Module1
    Dim ConStr As String = "server=localhost;uid=User;password=Mipass;database=MiDb"
    Dim Con As New MySqlConnection(ConStr)

    Public Function MiFuncion(ByVal Sql As String) As String ' Devuelve un numero de fila o un texto
        Dim Aviso As String
        Dim Comando As New MySqlCommand(Sql, Con)

        Try

            ' Closing first lets Open succeed even if the shared connection was left open by an
            ' earlier call.
            If Con IsNot Nothing Then
                Con.Close()
            End If
            Con.Open()

            Aviso = Comando.ExecuteNonQuery().ToString

        Catch ex As Exception
            ' Callers can tell a failure from a row count only because this text isn't numeric.
            Aviso = ex.Message
        Finally
            Con.Close()
            Comando = Nothing
        End Try

        Return Aviso
    End Function

End Module
