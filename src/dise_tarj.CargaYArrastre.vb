' On load the form is passed to AsignarEventos; a mouse press stores the pointer offset in DX and
' DY, brings the pressed control forward, and for "fondo" shows its top edge in sep_sup.
Partial Public Class dise_tarj
    Inherits System.Windows.Forms.Form

    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs)

    End Sub

    Private Sub Panel1_Resize(sender As Object, e As EventArgs)

    End Sub

    Private Sub dise_tarj_Load(sender As Object, e As EventArgs)

        AsignarEventos(Me)

    End Sub

    ''' <summary>
    ''' Dragar elemento
    ''' Controles del formulario arrastrar
    ''' </summary>
    Private Sub Control_MouseDown(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' e.X and e.Y are relative to the pressed control, so DX and DY hold the grab point inside
        ' it.
        DX = e.X
        DY = e.Y

        CType(sender, Control).BringToFront()
        ' A name match selects the control, so renaming "fondo" stops sep_sup from updating.
        If CType(sender, Control).Name = "fondo" Then
            sep_sup.Text = CStr(CType(sender, Control).Location.Y)
        End If

    End Sub

End Class
