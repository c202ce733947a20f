' Stand-in for the Excel OLE DB provider (Jet 4.0 / ACE 12.0, Windows components that can't be had
' here) that the imports from Excel read their workbook through. Only what they call: an
' OleDbConnection made from the connection string, and an OleDbDataAdapter made from
' "select * from [Hoja$]" and that string, whose Fill reads the sheet of the workbook named by
' "Data Source=" with the ExcelDataReader package (.xls and .xlsx) into one table, as the provider
' does: with HDR=YES (the default) the first row gives the column names (an empty or repeated one
' becomes F1, F2 … by its place), a column whose cells are all of one kind takes that type (numbers
' Double, dates Date, text String), empty cells are DBNull. A sheet the workbook lacks throws.
Imports System.Data.Common
Imports ExcelDataReader

Public Class OleDbConnection
    Private ReadOnly cadena As String

    Public Sub New(connectionString As String)
        cadena = connectionString
    End Sub
End Class

Public Class OleDbDataAdapter
    Private ReadOnly consulta As String
    Private ReadOnly cadena As String

    Public Sub New(selectCommandText As String, selectConnectionString As String)
        consulta = selectCommandText
        cadena = selectConnectionString
    End Sub

    ''' <summary>Adds the sheet's rows to dataSet as the table "Table"; returns how many.</summary>
    Public Function Fill(dataSet As DataSet) As Integer
        Dim conexion As New DbConnectionStringBuilder With {.ConnectionString = cadena}
        Dim extendidas = If(conexion.ContainsKey("Extended Properties"), CStr(conexion("Extended Properties")), "")
        Dim cabecera = Not extendidas.Replace(" ", "").ToUpperInvariant().Contains("HDR=NO")
        Dim inicio = consulta.IndexOf("["c), fin = consulta.LastIndexOf("$]")
        If inicio < 0 OrElse fin <= inicio Then Throw New InvalidOperationException("Consulta no reconocida: " & consulta)
        Dim hoja = consulta.Substring(inicio + 1, fin - inicio - 1)

        Dim filas As New List(Of Object())
        Using archivo = IO.File.Open(CStr(conexion("Data Source")), IO.FileMode.Open, IO.FileAccess.Read, IO.FileShare.ReadWrite),
              lector = ExcelReaderFactory.CreateReader(archivo)
            Do Until String.Equals(lector.Name, hoja, StringComparison.OrdinalIgnoreCase)
                If Not lector.NextResult() Then Throw New InvalidOperationException("'" & hoja & "$' no es un nombre válido: no hay hoja de ese nombre en el libro.")
            Loop
            While lector.Read()
                Dim fila(lector.FieldCount - 1) As Object
                For c = 0 To fila.Length - 1
                    fila(c) = lector.GetValue(c)
                Next
                filas.Add(fila)
            End While
        End Using

        Dim nombres = If(cabecera AndAlso filas.Count > 0, filas(0), {})
        If cabecera AndAlso filas.Count > 0 Then filas.RemoveAt(0)
        ' Rows left empty after the last one with data are not part of the sheet's data.
        While filas.Count > 0 AndAlso filas.Last().All(Function(v) v Is Nothing)
            filas.RemoveAt(filas.Count - 1)
        End While
        Dim tabla As New DataTable("Table")
        For c = 0 To Math.Max(nombres.Length, If(filas.Count > 0, filas.Max(Function(f) f.Length), 0)) - 1
            Dim nombre = If(c < nombres.Length AndAlso nombres(c) IsNot Nothing, CStr(nombres(c)).Trim(), "")
            If nombre = "" OrElse tabla.Columns.Contains(nombre) Then nombre = "F" & (c + 1)
            Dim col = c
            Dim tipos = filas.Where(Function(f) col < f.Length AndAlso f(col) IsNot Nothing).Select(Function(f) f(col).GetType()).Distinct().ToList()
            tabla.Columns.Add(nombre, If(tipos.Count = 1, tipos(0), GetType(Object)))
        Next
        For Each f In filas
            tabla.Rows.Add(f.Select(Function(v) If(v, DBNull.Value)).ToArray())
        Next
        dataSet.Tables.Add(tabla)
        Return tabla.Rows.Count
    End Function
End Class
