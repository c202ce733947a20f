''' <summary>Shows a stored customer signature (TICKETS_ventas_de_CLIENTES puts it in PictureBox1).</summary>
Public Class ver_firma
    Inherits System.Windows.Forms.Form

    Friend WithEvents PictureBox1 As New PictureBox With {.Dock = DockStyle.Fill, .SizeMode = PictureBoxSizeMode.Zoom}

    Public Sub New()
        Text = "Firma"
        ClientSize = New Size(500, 300)
        Controls.Add(PictureBox1)
    End Sub
End Class
