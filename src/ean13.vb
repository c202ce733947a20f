''' <summary>
''' EAN-13 barcode of the labels: the code is CountryCode &amp; ManufacturerCode &amp; ProductCode
''' (12 digits); the check digit is worked out when drawing and kept in ChecksumDigit. Draws in the
''' Graphics' own units (1/100 inch on a printed page), each module Scale units wide (normal size
''' 1.3 units, about 0.33 mm), with the 13 digits under the bars.
''' </summary>
Public Class ean13

    Public CountryCode As String = ""
    Public ManufacturerCode As String = ""
    Public ProductCode As String = ""
    Public ChecksumDigit As String = ""
    Public Scale As Single = 1

    Private Shared ReadOnly CodigoL() As String = {"0001101", "0011001", "0010011", "0111101", "0100011", "0110001", "0101111", "0111011", "0110111", "0001011"}
    Private Shared ReadOnly Paridad() As String = {"LLLLLL", "LLGLGG", "LLGGLG", "LLGGGL", "LGLLGG", "LGGLLG", "LGGGLL", "LGLGLG", "LGLGGL", "LGGLGL"}

    ''' <summary>The 12 data digits followed by their check digit.</summary>
    Private Function Codigo() As String
        Dim datos As String = CountryCode & ManufacturerCode & ProductCode
        If datos.Length <> 12 OrElse Not datos.All(Function(c) Char.IsDigit(c)) Then
            Throw New ArgumentException("EAN-13 necesita 12 cifras: " & datos)
        End If
        Dim suma As Integer = 0
        For i As Integer = 0 To 11
            suma += (AscW(datos(i)) - 48) * If(i Mod 2 = 0, 1, 3)
        Next
        ChecksumDigit = CStr((10 - suma Mod 10) Mod 10)
        Return datos & ChecksumDigit
    End Function

    ''' <summary>95 modules, "1" = bar: start guard, six left digits, centre guard, six right digits, end guard.</summary>
    Private Function Modulos(codigo As String) As String
        Dim paridades As String = Paridad(AscW(codigo(0)) - 48)
        Dim m As New System.Text.StringBuilder("101")
        For i As Integer = 1 To 6
            Dim l As String = CodigoL(AscW(codigo(i)) - 48)
            If paridades(i - 1) = "G"c Then l = StrReverse(Complemento(l))
            m.Append(l)
        Next
        m.Append("01010")
        For i As Integer = 7 To 12
            m.Append(Complemento(CodigoL(AscW(codigo(i)) - 48)))
        Next
        m.Append("101")
        Return m.ToString()
    End Function

    Private Shared Function Complemento(s As String) As String
        Return New String(s.Select(Function(c) If(c = "1"c, "0"c, "1"c)).ToArray())
    End Function

    Private Sub Dibujar(g As Graphics, pt As Point, modulo As Single, alto As Single, tamañoLetra As Single, espaciado As Boolean)
        Dim codigo As String = Me.Codigo()
        Dim m As String = Modulos(codigo)
        Dim margen As Single = 9 * modulo   ' room for the first digit, left of the bars
        For i As Integer = 0 To m.Length - 1
            If m(i) = "1"c Then
                Dim guarda As Boolean = i < 3 OrElse (i >= 45 AndAlso i < 50) OrElse i >= 92
                g.FillRectangle(Brushes.Black, pt.X + margen + i * modulo, pt.Y, modulo, alto + If(guarda, tamañoLetra / 2, 0))
            End If
        Next
        Using letra As New Font("Arial", tamañoLetra, FontStyle.Regular, GraphicsUnit.Point)
            Dim y As Single = pt.Y + alto
            If espaciado Then
                ' first digit outside, each group of six spread under its half
                g.DrawString(codigo.Substring(0, 1), letra, Brushes.Black, pt.X, y)
                For i As Integer = 1 To 12
                    Dim x As Single = pt.X + margen + If(i <= 6, 3 + (i - 1) * 7, 50 + (i - 7) * 7) * modulo
                    g.DrawString(codigo.Substring(i, 1), letra, Brushes.Black, x, y)
                Next
            Else
                g.DrawString(codigo.Substring(0, 1), letra, Brushes.Black, pt.X, y)
                g.DrawString(codigo.Substring(1, 6), letra, Brushes.Black, pt.X + margen + 4 * modulo, y)
                g.DrawString(codigo.Substring(7, 6), letra, Brushes.Black, pt.X + margen + 50 * modulo, y)
            End If
        End Using
    End Sub

    ''' <summary>Normal size: modules of 1.3 units, bars 60 units high.</summary>
    Public Sub DrawEan13Barcode(g As Graphics, pt As Point)
        Dibujar(g, pt, 1.3F * Scale, 60 * Scale, 8 * Scale, False)
    End Sub

    ''' <summary>Narrow size for small labels: modules of 1 unit, bars 30 units high.</summary>
    Public Sub DrawEan13Barcode_estrecho(g As Graphics, pt As Point)
        Dibujar(g, pt, 1.0F * Scale, 30 * Scale, 6 * Scale, False)
    End Sub

    ''' <summary>Narrow size with each digit spaced under its own bars.</summary>
    Public Sub DrawEan13Barcode_estrecho_espaciado(g As Graphics, pt As Point)
        Dibujar(g, pt, 1.0F * Scale, 30 * Scale, 6 * Scale, True)
    End Sub

End Class
