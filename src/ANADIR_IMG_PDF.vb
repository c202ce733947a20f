' Stamps one PNG onto the top-left corner of every page of a fixed PDF and saves the result under
' another file name.
Imports PdfSharp.Pdf
Imports PdfSharp.Pdf.IO
Imports PdfSharp.Drawing

Module ANADIR_IMG_PDF
    Sub AddImageToAllPages()
        Using document As PdfDocument = PdfReader.Open("C:\infoLanmeto\firmas\document.pdf")
        For Each page As PdfPage In document.Pages
            Using gfx As XGraphics = XGraphics.FromPdfPage(page)
            ' The image is loaded again for each page and disposed with that page's graphics.
            Using img As XImage = XImage.FromFile("C:\infoLanmeto\firmas\1119122017936686.png")
            gfx.DrawImage(img, 0, 0)
            End Using
            End Using
        Next

        document.Save("C:\infoLanmeto\firmas\document2.pdf")
        End Using
    End Sub
End Module
