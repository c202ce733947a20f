''' <summary>
''' Converts between character strings and two-digit uppercase hex text, checks that hex input has
''' the right form, and pads text to a fixed width. StrByte2StrHex and StrHex2StrByte work in
''' opposite directions and are built on Hex2 and StrHex2Byte, with two hex digits for each
''' character.
''' </summary>
Module KimLib01
    ' * Operaciones de Conversión y Formateo
    ' * Valida Hexadecimal
    Public Function ChkValHex(ByVal strNum As String, ByVal lngLen As Integer) As Boolean
        Dim lngI As Integer

        ' A wrong length returns False, and only uppercase letters pass, so ("1a", 2) fails while
        ' ("1A", 2) passes.
        If Len(strNum) = lngLen Then
            For lngI = 1 To lngLen
                Select Case Mid(strNum, lngI, 1)
                    Case "0" To "9"
                    Case "A" To "F"
                    Case Else
                        GoTo ChkValHexError
                End Select
            Next lngI
            ChkValHex = True
            Exit Function
        End If
ChkValHexError:
        ChkValHex = False
    End Function

    Public Function Hex2(ByRef bytB As Byte) As String
        Hex2 = Hex(bytB)
        ' Hex drops leading zeros, so a value of 10 gives "A", which is padded to "0A".
        Do While Len(Hex2) < 2
            Hex2 = "0" & Hex2
        Loop
    End Function

    ' * String of Bytes -> String Hex
    Public Function StrByte2StrHex(ByRef sStrByte As String) As String
        Dim shtI As Short
        StrByte2StrHex = ""
        For shtI = 1 To Len(sStrByte)
            StrByte2StrHex = StrByte2StrHex & Hex2(Asc(Mid(sStrByte, shtI, 1)))
        Next shtI
    End Function

    ' * String Hex -> Byte
    Public Function StrHex2Byte(ByRef sStrHex As String) As Byte
        ' Only the first two characters are read; "FF" gives 255.
        StrHex2Byte = Val("&H" & Mid(sStrHex, 1, 2))
    End Function

    ' * String Hex -> String of Bytes
    Public Function StrHex2StrByte(ByRef sStrHex As String) As String
        Dim shtI As Short
        StrHex2StrByte = ""
        ' The text is read in pairs, so "4142" yields two characters with codes 65 and 66.
        For shtI = 1 To Len(sStrHex) Step 2
            StrHex2StrByte = StrHex2StrByte & Chr(StrHex2Byte(Mid(sStrHex, shtI, 2)))
        Next shtI
    End Function

    ' * Rellena un String para que tenga 20 Bytes de longitud
    Public Function StringLen20(ByRef StrString As String) As String
        ' Because the parameter is ByRef, the caller's own variable is padded as well; longer
        ' input is cut to 20 only in the returned value.
        Do While Len(StrString) < 20
            StrString = StrString & " "
        Loop
        StringLen20 = Microsoft.VisualBasic.Left(StrString, 20)
    End Function

End Module
