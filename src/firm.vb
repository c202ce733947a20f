''' <summary>
''' Signature window: the customer signs with the mouse (or pen) while MainWindow.firmando is True.
''' Aceptar saves the drawing as a PNG under MainWindow.nombre_img in the firmas folder and ends the
''' capture; closing the window ends it without saving.
''' </summary>
Public Class firm
    Inherits Form

    Friend WithEvents Panel1 As New PictureBox With {.Dock = DockStyle.Top, .Height = 200, .BackColor = Color.White, .BorderStyle = BorderStyle.FixedSingle}
    Friend WithEvents Button1 As New Button With {.Text = "Aceptar", .Location = New Point(10, 210), .Size = New Size(120, 35)}
    Friend WithEvents Button2 As New Button With {.Text = "Borrar", .Location = New Point(140, 210), .Size = New Size(120, 35)}
    Private dibujo As Bitmap
    Private anterior As Point?

    Public Sub New()
        Text = "Firma"
        ClientSize = New Size(500, 255)
        TopMost = True
        StartPosition = FormStartPosition.CenterScreen
        Controls.AddRange({Panel1, Button1, Button2})
        borrar()
    End Sub

    ''' <summary>Clears the drawing.</summary>
    Public Sub borrar()
        dibujo = New Bitmap(500, 200)
        Using g = Graphics.FromImage(dibujo)
            g.Clear(Color.White)
        End Using
        Panel1.Image = dibujo
    End Sub

    Private Sub Panel1_MouseDown(sender As Object, e As MouseEventArgs) Handles Panel1.MouseDown
        anterior = e.Location
    End Sub

    Private Sub Panel1_MouseMove(sender As Object, e As MouseEventArgs) Handles Panel1.MouseMove
        If e.Button <> MouseButtons.Left OrElse Not anterior.HasValue Then Exit Sub
        Using g = Graphics.FromImage(dibujo), p As New Pen(Color.Black, 2)
            g.DrawLine(p, anterior.Value, e.Location)
        End Using
        anterior = e.Location
        Panel1.Invalidate()
    End Sub

    Private Sub Panel1_MouseUp(sender As Object, e As MouseEventArgs) Handles Panel1.MouseUp
        anterior = Nothing
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Try
            MainWindow.init()
            dibujo.Save(MainWindow.carpeta_firmas & MainWindow.nombre_img, Imaging.ImageFormat.Png)
        Catch ex As Exception
            MsgBox("Error guardando firma: " & ex.Message)
        End Try
        terminar()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        borrar()
    End Sub

    Private Sub firm_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            terminar()
        End If
    End Sub

    Private Sub terminar()
        MainWindow.firmando = False
        MainWindow.ButtonStartCancel.Text = "Start"
        Hide()
    End Sub
End Class
