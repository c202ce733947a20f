' Adds a print-page handler to the partial TPV form class, with imports for printing, imaging and
' QR encoding.
Imports LANMETO.Lang
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Imports ThoughtWorks.QRCode.Codec
Imports ThoughtWorks.QRCode.Codec.QRCodeEncoder

Partial Public Class TPV
    Inherits Form

    Private Sub prt_PrintFactura_A4_nuevo_ticket_como_FRA_TBAI(sender As Object, e As PrintPageEventArgs)

    End Sub

End Class
