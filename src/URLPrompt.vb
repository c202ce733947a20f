''' <summary>
''' Dialog that returns OK when its button is pressed and, on load, rescales its font against the
''' screen's horizontal DPI.
''' </summary>
Public Class URLPrompt
    Private Sub OK_Button_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonOK.Click
        DialogResult = DialogResult.OK
        Me.Close()
    End Sub

    Private Sub URLPrompt_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim g As Graphics = Me.CreateGraphics()
        If g.DpiX <> 96 Then
            ' At 120 DPI a 9-point font becomes 9 * 96 / 120 = 7.2 points.
            Me.Font = New Drawing.Font(Me.Font.FontFamily, Me.Font.Size * 96 / g.DpiX, Me.Font.Style, Me.Font.Unit, Me.Font.GdiCharSet, Me.Font.GdiVerticalFont)
        End If
        g.Dispose()
    End Sub

End Class
