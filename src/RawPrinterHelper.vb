''' <summary>
''' Sends raw bytes (ESC/POS commands such as opening the cash drawer) to a printer, bypassing the
''' driver: the text goes to the print system as a raw job (lp -d printer -o raw).
''' </summary>
Public Class RawPrinterHelper

    ''' <summary>Sends szString to printer szPrinterName as one raw job; True when lp accepted it.</summary>
    Public Shared Function SendStringToPrinter(ByVal szPrinterName As String, ByVal szString As String) As Boolean
        Dim fichero As String = IO.Path.GetTempFileName()
        Try
            ' One byte per character, as the printer reads the command codes.
            IO.File.WriteAllBytes(fichero, Text.Encoding.GetEncoding(28591).GetBytes(szString))
            Dim info As New ProcessStartInfo("lp") With {.UseShellExecute = False, .RedirectStandardOutput = True, .RedirectStandardError = True}
            info.Arguments = If(String.IsNullOrEmpty(szPrinterName), "", "-d """ & szPrinterName & """ ") & "-o raw """ & fichero & """"
            Using p = Process.Start(info)
                p.WaitForExit(10000)
                Return p.HasExited AndAlso p.ExitCode = 0
            End Using
        Catch
            Return False
        Finally
            Try
                IO.File.Delete(fichero)
            Catch
            End Try
        End Try
    End Function
End Class
