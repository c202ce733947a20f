''' <summary>
''' TCP client for the card payment terminal: connects to IP:Puerto, sends text and raises
''' DatosRecibidos with each chunk the terminal answers, read on a background thread.
''' </summary>
Public Class ClaseClienteSocket
    Public Property IP As String
    Public Property Puerto As Integer
    Public Event DatosRecibidos(ByVal datos As String)
    Private cliente As Net.Sockets.TcpClient

    Public Sub Conectar()
        cliente = New Net.Sockets.TcpClient(IP, Puerto)
        Dim lector As New Threading.Thread(AddressOf Leer) With {.IsBackground = True}
        lector.Start(cliente)
    End Sub

    Private Sub Leer(ByVal conexion As Object)
        Dim buffer(4095) As Byte
        Try
            Dim flujo = CType(conexion, Net.Sockets.TcpClient).GetStream()
            Do
                Dim n = flujo.Read(buffer, 0, buffer.Length)
                If n = 0 Then Exit Do
                RaiseEvent DatosRecibidos(Text.Encoding.Default.GetString(buffer, 0, n))
            Loop
        Catch ex As Exception
        End Try
    End Sub

    Public Sub EnviarDatos(ByVal datos As String)
        Dim bytes = Text.Encoding.Default.GetBytes(datos)
        cliente.GetStream().Write(bytes, 0, bytes.Length)
    End Sub

    Public Sub Desconectar()
        If cliente IsNot Nothing Then cliente.Close()
    End Sub
End Class
