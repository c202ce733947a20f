' Stand-in for the customer pole display (two lines of 20 characters, reached on the serial port
' of the setting Puerto_visor). It keeps the two lines last written, for tests and the screen to
' read.
Public Class VisorCliente
    Public Shared Property Puerto As Integer
    Public Shared Property Linea1 As String = ""
    Public Shared Property Linea2 As String = ""

    Public Shared Sub Escribir(puerto As Integer, linea1 As String, linea2 As String)
        VisorCliente.Puerto = puerto
        VisorCliente.Linea1 = linea1
        VisorCliente.Linea2 = linea2
    End Sub
End Class
