' Lets the user drag controls on the form. A mouse-down stores the cursor's offset inside the
' control in the shared DX and DY fields, so it must come before any mouse-move; each left-button
' move then shifts the control to keep that offset under the pointer. Another routine toggles a
' control's Win32 thick-frame style.
Partial Public Class dise_tarj2
    Inherits System.Windows.Forms.Form

    Private Sub Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs)
    End Sub

    Private Sub Panel1_Resize(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub dise_tarj_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        Call AsignarEventos(Me)
    End Sub

    Private Sub Control_MouseDown(ByVal sender As Object, ByVal e As MouseEventArgs)
        DX = e.X
        DY = e.Y
        CType(sender, Control).BringToFront()
    End Sub

    Private Sub CambiarEstilo(ByVal aControl As Control)
        Try
            Dim style As Int32 = GetWindowLong(aControl.Handle.ToInt32, GWL_STYLE)
            If (style And WS_THICKFRAME) = WS_THICKFRAME Then
                ' Xor clears the bit here only because the check above proved it is set.
                style = style Xor WS_THICKFRAME
            Else
                style = style Or WS_THICKFRAME
            End If
            SetWindowLong(aControl.Handle.ToInt32, GWL_STYLE, style)
            SetWindowPos(aControl.Handle.ToInt32, Me.Handle.ToInt32, 0, 0, 0, 0, &H1 Or &H2 Or &H4 Or &H20) 'no mover, no redimensionar, no zorder, marcos cambiados
        Catch

        End Try
    End Sub

    Private Sub Control_MouseMove(ByVal sender As Object, ByVal e As MouseEventArgs)
        If e.Button = Windows.Forms.MouseButtons.Left Then
            ' With DX at 10 and the cursor now at X 15, Left grows by 5.
            CType(sender, Control).Left = e.X + CType(sender, Control).Left - DX
            CType(sender, Control).Top = e.Y + CType(sender, Control).Top - DY
        End If
    End Sub

End Class
