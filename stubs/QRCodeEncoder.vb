' Stand-in for the QR encoder library the sales screen calls (ThoughtWorks.QRCode, not served here):
' the same members (QRCodeEncoder with its mode, scale, error correction, version and Encode), with
' the encoding handed to the QRCoder package.
Imports QRCoder

Namespace Global.ThoughtWorks.QRCode.Codec

    Public Class QRCodeEncoder

        Public Enum ENCODE_MODE
            ALPHA_NUMERIC
            NUMERIC
            [BYTE]
        End Enum

        Public Enum ERROR_CORRECTION
            L
            M
            Q
            H
        End Enum

        Public Property QRCodeEncodeMode As ENCODE_MODE = ENCODE_MODE.BYTE
        Public Property QRCodeErrorCorrect As ERROR_CORRECTION = ERROR_CORRECTION.M
        ''' <summary>Pixels per module.</summary>
        Public Property QRCodeScale As Integer = 4
        ''' <summary>0 lets the encoder choose the smallest version that holds the text.</summary>
        Public Property QRCodeVersion As Integer = 7

        Public Function Encode(content As String) As System.Drawing.Bitmap
            Dim nivel = CType([Enum].Parse(GetType(QRCodeGenerator.ECCLevel), QRCodeErrorCorrect.ToString()), QRCodeGenerator.ECCLevel)
            Using generador As New QRCodeGenerator()
                Dim datos = generador.CreateQrCode(content, nivel, False, False, QRCodeGenerator.EciMode.Default, If(QRCodeVersion <= 0, -1, QRCodeVersion))
                Using qr As New Global.QRCoder.QRCode(datos)
                    Return qr.GetGraphic(Math.Max(1, QRCodeScale), System.Drawing.Color.Black, System.Drawing.Color.White, True)
                End Using
            End Using
        End Function

    End Class

End Namespace
