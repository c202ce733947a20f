''' <summary>Spanish identity numbers: the check letter of a DNI/NIE and the check of a CIF.</summary>
Public Module LETRA_DNI

    ''' <summary>Check letter of the number (a NIE's leading X, Y or Z counts as 0, 1, 2).</summary>
    Public Function GetDcNif(ByVal numero As String) As String
        numero = numero.Trim.ToUpper
        If numero.Length > 0 AndAlso "XYZ".Contains(numero(0)) Then numero = "XYZ".IndexOf(numero(0)).ToString & numero.Substring(1)
        Return "TRWAGMYFPDXBNJZSQVHLCKE".Substring(CInt(CLng(numero) Mod 23), 1)
    End Function

    ''' <summary>Whether a CIF (letter, seven digits, control digit or letter) is well formed.</summary>
    Public Function validar_CIF(ByVal cif As String) As Boolean
        cif = cif.Trim.ToUpper
        If cif.Length <> 9 OrElse Not "ABCDEFGHJNPQRSUVW".Contains(cif(0)) OrElse Not IsNumeric(cif.Substring(1, 7)) Then Return False
        Dim suma = 0
        For i = 1 To 7
            Dim d = CInt(cif(i).ToString)
            If i Mod 2 = 1 Then
                d *= 2
                suma += d \ 10 + d Mod 10
            Else
                suma += d
            End If
        Next
        Dim control = (10 - suma Mod 10) Mod 10
        Dim ultimo = cif(8)
        Return ultimo = control.ToString OrElse ultimo = "JABCDEFGHI"(control)
    End Function
End Module
