Imports MySql.Data.MySqlClient

Module Module1
    ' The program's own connection, which Form1.Conexion builds from the connection settings.
    Dim ConStr As String = Form1.constr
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
