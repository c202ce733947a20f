''' <summary>
''' Code 128 barcode of the labels, tickets and cards. GenerarBarrasImpresora works out the bar
''' pattern of a text and leaves it in etiquetas.tomate, where the callers read it and draw it: one
''' digit per element, the width in modules, starting with a bar (bars at odd places, spaces at even).
''' The table holds one C128 per symbol value: Código = its character in code set B, Patrón = widths.
''' </summary>
Public Class BarCode128

    ''' <summary>Code set the symbol starts with (A_ and A name set A); Automático starts in C
    ''' for a text of digits of even length and in B otherwise.</summary>
    Public Enum eTipoDeCódigo128
        Automático = 0
        CódigoDe128A = 1
        CódigoDe128B = 2
        CODE128C = 3
        A_ = CódigoDe128A
        A = CódigoDe128A
    End Enum

    Private Shared ReadOnly Patrones() As String = {
        "212222", "222122", "222221", "121223", "121322", "131222", "122213", "122312", "132212", "221213",
        "221312", "231212", "112232", "122132", "122231", "113222", "123122", "123221", "223211", "221132",
        "221231", "213212", "223112", "312131", "311222", "321122", "321221", "312212", "322112", "322211",
        "212123", "212321", "232121", "111323", "131123", "131321", "112313", "132113", "132311", "211313",
        "231113", "231311", "112133", "112331", "132131", "113123", "113321", "133121", "313121", "211331",
        "231131", "213113", "213311", "213131", "311123", "311321", "331121", "312113", "312311", "332111",
        "314111", "221411", "431111", "111224", "111422", "121124", "121421", "141122", "141221", "112214",
        "112412", "122114", "122411", "142112", "142211", "241211", "221114", "413111", "241112", "134111",
        "111242", "121142", "121241", "114212", "124112", "124211", "411212", "421112", "421211", "212141",
        "214121", "412121", "111143", "111341", "131141", "114113", "114311", "411113", "411311", "113141",
        "114131", "311141", "411131", "211412", "211214", "211232", "2331112"}

    Private Const CODIGO_C As Integer = 99, CODIGO_B As Integer = 100, CODIGO_A As Integer = 101
    Private Const INICIO_A As Integer = 103, PARADA As Integer = 106

    Private ReadOnly Tabla As New List(Of C128)

    Public Sub New()
        For v As Integer = 0 To Patrones.Length - 1
            Dim simbolo As New C128
            simbolo.Valor = CShort(v)
            simbolo.Patrón = Patrones(v)
            simbolo.Código = If(v < 96, ChrW(v + 32).ToString(), "")
            Tabla.Add(simbolo)
        Next
    End Sub

    ''' <summary>
    ''' Pattern of texto, starting in the code set tipo; a character that set can't hold switches set
    ''' (A for control characters, B for lower case, C only for pairs of digits). The other arguments
    ''' are the callers' drawing settings, which they apply themselves when drawing etiquetas.tomate.
    ''' </summary>
    Public Function GenerarBarrasImpresora(ByVal texto As String, Optional ByVal tipo As eTipoDeCódigo128 = eTipoDeCódigo128.Automático,
                                           Optional ByVal alto As Integer = -1, Optional ByVal ancho As Integer = 2,
                                           Optional ByVal posX As Integer = 10, Optional ByVal posY As Integer = 250,
                                           Optional ByVal mostrarTexto As Boolean = False, Optional ByVal fuente As String = "System",
                                           Optional ByVal tamañoFuente As Integer = 4) As String
        If texto Is Nothing Then texto = ""
        Dim valores As New List(Of Integer)
        Dim juego As Integer = CInt(tipo) - 1    ' 0 = A, 1 = B, 2 = C
        If tipo = eTipoDeCódigo128.Automático Then
            juego = If(texto.Length > 0 AndAlso texto.Length Mod 2 = 0 AndAlso texto.All(Function(ch) Char.IsDigit(ch)), 2, 1)
        End If
        If juego = 2 AndAlso Not DosCifras(texto, 0) Then juego = If(CabeEnA(texto, 0), 0, 1)
        valores.Add(INICIO_A + juego)
        Dim i As Integer = 0
        While i < texto.Length
            Dim c As Integer = AscW(texto(i))
            If juego = 2 Then
                If DosCifras(texto, i) Then
                    valores.Add(CInt(texto.Substring(i, 2)))
                    i += 2
                    Continue While
                End If
                juego = If(CabeEnA(texto, i), 0, 1)
                valores.Add(If(juego = 0, CODIGO_A, CODIGO_B))
            End If
            If c > 127 Then Throw New ArgumentException("Code 128 no admite el carácter " & texto(i))
            If juego = 0 AndAlso c >= 96 Then
                juego = 1 : valores.Add(CODIGO_B)
            ElseIf juego = 1 AndAlso c < 32 Then
                juego = 0 : valores.Add(CODIGO_A)
            End If
            If juego = 0 Then
                valores.Add(If(c < 32, c + 64, c - 32))
            Else
                valores.Add(c - 32)
            End If
            i += 1
        End While
        Dim suma As Integer = valores(0)
        For k As Integer = 1 To valores.Count - 1
            suma += k * valores(k)
        Next
        valores.Add(suma Mod 103)
        valores.Add(PARADA)
        Dim patron As New System.Text.StringBuilder
        For Each v As Integer In valores
            patron.Append(Tabla(v).Patrón)
        Next
        etiquetas.tomate = patron.ToString()
        Return etiquetas.tomate
    End Function

    Private Shared Function DosCifras(texto As String, i As Integer) As Boolean
        Return i + 1 < texto.Length AndAlso Char.IsDigit(texto(i)) AndAlso Char.IsDigit(texto(i + 1))
    End Function

    Private Shared Function CabeEnA(texto As String, i As Integer) As Boolean
        Return AscW(texto(i)) < 96
    End Function

End Class
