''' <summary>
''' Key filter for number boxes: the caller passes the key's code and refuses the key when the
''' result is 0. Digits, the decimal separators and the editing keys (backspace, enter) pass.
''' </summary>
Module Modsolonumeros
    Public Function SoloNumeros(ByVal KeyAscii As Short) As Short
        If InStr("0123456789,.", Chr(KeyAscii)) > 0 Or KeyAscii = 8 Or KeyAscii = 13 Then
            Return KeyAscii
        End If
        Return 0
    End Function
End Module
