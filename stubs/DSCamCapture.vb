' Stand-in for the DirectShow webcam capture class, which this machine does not have (no camera, no
' DirectShow). ConnectToDevice finds no device unless a test sets Imagen (the frame "in front of the
' camera"); SaveCurrentFrame writes that frame to the file.
Public Class DSCamCapture
    Implements IDisposable

    Public Enum FrameSizes
        s640x480
        s1600x1200
    End Enum

    Public Shared Imagen As Drawing.Image
    Public ReadOnly Property IsConnected As Boolean

    Public Function ConnectToDevice(ByVal dispositivo As Integer, ByVal fps As Integer, ByVal tamaño As Drawing.Size, ByVal formato As FrameSizes, ByVal ventana As IntPtr) As Boolean
        _IsConnected = Imagen IsNot Nothing
        Return IsConnected
    End Function

    Public Sub Start()
    End Sub

    Public Sub ResizeWindow(ByVal x As Integer, ByVal y As Integer, ByVal ancho As Integer, ByVal alto As Integer)
    End Sub

    Public Sub SaveCurrentFrame(ByVal ruta As String, ByVal formato As Drawing.Imaging.ImageFormat)
        Imagen.Save(ruta, formato)
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        _IsConnected = False
    End Sub
End Class
