Imports PdfSharp.Pdf
Imports PdfSharp.Pdf.IO
Imports PdfSharp.Drawing

Module ANADIR_IMG_PDF
    Sub AddImageToAllPages()
        Dim document As PdfDocument = PdfReader.Open("C:\infoLanmeto\firmas\document.pdf")
        For Each page As PdfPage In document.Pages
            Dim gfx As XGraphics = XGraphics.FromPdfPage(page)
            ' Drawn at the top-left corner, over the existing page content.
            gfx.DrawImage(XImage.FromFile("C:\infoLanmeto\firmas\1119122017936686.png"), 0, 0)
        Next

        ' A new file name keeps the source PDF unchanged.
        document.Save("C:\infoLanmeto\firmas\document2.pdf")
    End Sub
End Module
