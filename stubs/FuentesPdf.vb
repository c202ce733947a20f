' Stand-in for the Windows fonts the PDF library looks for (Arial): under Mono there are none, so
' every family the sign-up sheet names is drawn with this machine's DejaVu Sans (bold when asked).
Imports PdfSharp.Fonts

Public Class FuentesPdf
    Implements IFontResolver

    Private Const carpeta As String = "/usr/share/fonts/truetype/dejavu/"

    ''' <summary>Puts this resolver in place once, before the first font is made.</summary>
    Public Shared Sub Usar()
        If GlobalFontSettings.FontResolver Is Nothing Then GlobalFontSettings.FontResolver = New FuentesPdf()
    End Sub

    Public Function ResolveTypeface(familyName As String, bold As Boolean, italic As Boolean) As FontResolverInfo Implements IFontResolver.ResolveTypeface
        Return New FontResolverInfo(If(bold, "DejaVuSans-Bold", "DejaVuSans"))
    End Function

    Public Function GetFont(faceName As String) As Byte() Implements IFontResolver.GetFont
        Return IO.File.ReadAllBytes(carpeta & faceName & ".ttf")
    End Function
End Class
