Module requestvb
    Sub Main()
        'URL a la que queremos conectar.
        Dim url As String = "https://cardservice.example/ws"

        ' Crea la conexión a la url especificada.
        Dim wrq As Net.HttpWebRequest = Net.HttpWebRequest.Create(url)

        ' Realizamos conexion.
        Using wrs As Net.HttpWebResponse = wrq.GetResponse

        ' Stream de recepcion de la informacion.
        Using sr As New System.IO.StreamReader(wrs.GetResponseStream)

        ' String de lectura de Datos.
        Dim linea As String

        ' Recorremos el String linea a linea, hasta que esté vacio.
        linea = sr.ReadLine
        ' Nothing marks the end of the reply and is tested first, so AndAlso never reads Length on
        ' it; a blank line also stops, dropping any later lines.
        Do While linea IsNot Nothing AndAlso linea.Length > 0

            ' Se pueden realizar operaciones con linea.
            ' Por ejemplo lo mostramos por pantalla.
            Console.WriteLine(linea)

            linea = sr.ReadLine
        Loop
        End Using
        End Using

    End Sub
End Module
