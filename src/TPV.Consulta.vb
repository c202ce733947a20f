Imports MySql.Data.MySqlClient

''' <summary>
''' One parameterised query for the sales-screen windows (values bound as @p0, @p1 …), on the
''' connection settings of Form1.
''' </summary>
Friend Module TPV_Consulta
    Friend Function consulta_tpv(ByVal sql As String, ByVal ParamArray valores() As Object) As DataTable
        Dim tabla As New DataTable
        Using con As New MySqlConnection(Form1.constr), cmd As New MySqlCommand(sql, con)
            For i = 0 To valores.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            Using da As New MySqlDataAdapter(cmd)
                da.Fill(tabla)
            End Using
        End Using
        Return tabla
    End Function
End Module
