''' <summary>
''' Encrypts text before it is stored in the settings or sent in a link: TripleDES with a key made
''' from the program's name, the result as Base64. DesencriptarCadena gives the text back.
''' </summary>
Public Class encriptador
    Private ReadOnly clave As Byte() = Security.Cryptography.MD5.Create().ComputeHash(Text.Encoding.UTF8.GetBytes("LANMETO"))

    Public Function EncriptarCadena(ByVal cadena As String) As String
        Using des As New Security.Cryptography.TripleDESCryptoServiceProvider With {.Key = clave, .Mode = Security.Cryptography.CipherMode.ECB}
            Dim datos = Text.Encoding.UTF8.GetBytes(If(cadena, ""))
            Return Convert.ToBase64String(des.CreateEncryptor().TransformFinalBlock(datos, 0, datos.Length))
        End Using
    End Function

    ''' <summary>The text that EncriptarCadena stored; nothing stored ("") gives "".</summary>
    Public Function DesencriptarCadena(ByVal cadena As String) As String
        If cadena = "" Then Return ""
        Using des As New Security.Cryptography.TripleDESCryptoServiceProvider With {.Key = clave, .Mode = Security.Cryptography.CipherMode.ECB}
            Dim datos = Convert.FromBase64String(cadena)
            Return Text.Encoding.UTF8.GetString(des.CreateDecryptor().TransformFinalBlock(datos, 0, datos.Length))
        End Using
    End Function
End Class
