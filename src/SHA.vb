''' <summary>
''' A form whose Load handler does nothing, offering two hash helpers. Each helper encodes the input
''' as UTF-8, hashes it with SHA-256 or SHA-512, and returns the digest as uppercase hex, giving 64
''' or 128 characters.
''' </summary>
Public Class SHA
    Private Sub SHA_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub
    Public Function GenerateSHA256String(inputString) As String
        Dim sha256 As System.Security.Cryptography.SHA256 = System.Security.Cryptography.SHA256Managed.Create()
        Dim bytes As Byte() = System.Text.Encoding.UTF8.GetBytes(inputString)
        Dim hash As Byte() = sha256.ComputeHash(bytes)
        Dim stringBuilder As System.Text.StringBuilder = New System.Text.StringBuilder()

        For i As Integer = 0 To hash.Length - 1

            ' "X2" pads each byte to two uppercase hex digits, so byte 10 becomes "0A" and the
            ' string length stays fixed.
            stringBuilder.Append(hash(i).ToString("X2"))
        Next

        Return (stringBuilder.ToString())
    End Function
    Public Function GenerateSHA512String(inputString) As String
        Dim SHA512 As System.Security.Cryptography.SHA512 = System.Security.Cryptography.SHA512Managed.Create()
        Dim bytes As Byte() = System.Text.Encoding.UTF8.GetBytes(inputString)
        Dim hash As Byte() = SHA512.ComputeHash(bytes)
        Dim stringBuilder As System.Text.StringBuilder = New System.Text.StringBuilder()

        For i As Integer = 0 To hash.Length - 1

            stringBuilder.Append(hash(i).ToString("X2"))
        Next

        Return (stringBuilder.ToString())
    End Function

End Class
