''' <summary>
''' Turns a card swipe typed into textbox1 into a fixed 16+4+26 character string and writes it to
''' the TextBox given to entdatos. entdatos must run first: it stores that TextBox and form, then
''' shows this one. GESTIONAR checks the "%B" prefix, writes the result, makes this form invisible
''' and brings the stored form forward. A bad prefix clears the input and leaves tex unchanged.
''' </summary>
Public Class LEE_T_C
    Public tex As TextBox
    Public forma As Form
    Private Sub Button31_Click(sender As Object, e As EventArgs) Handles Button31.Click
        GESTIONAR()


    End Sub

    Public Sub GESTIONAR()
        ' Uppercasing first makes the prefix check case-insensitive, so "%b" also passes.
        textbox1.Text = UCase(textbox1.Text)
        Dim xxxxxxxxxxxxx As String
        xxxxxxxxxxxxx = Mid(textbox1.Text, 1, 2)

        Select Case xxxxxxxxxxxxx
            Case "%B"
            Case Else

                textbox1.Text = ""

                MsgBox("Por favor vuelva a pasar la tarjeta")

                textbox1.Focus()

                Exit Sub

        End Select
        ' Takes the number, expiry and name between the "^" separators, padding or cutting the
        ' number to 16 and padding the name to 26 characters. Without separators it takes 16
        ' characters from position 3, 4 from 47, then 26 from 20.
        Dim campos() As String = Split(Mid(textbox1.Text, 3), "^")
        If UBound(campos) >= 2 Then
            tex.Text = Mid(campos(0).PadRight(16), 1, 16) + Mid(campos(2), 1, 4) + campos(1).PadRight(26)
        Else
            tex.Text = Mid(textbox1.Text, 3, 16) + Mid(textbox1.Text, 47, 4) + Mid(textbox1.Text, 20, 26)
        End If
        ' Opacity 0 hides the form without unloading it, so entdatos can show it again by
        ' restoring opacity.
        Me.Opacity = 0

        forma.ShowInTaskbar = True
        Me.ShowInTaskbar = False

        textbox1.Text = ""
        forma.Show()
        forma.Focus()

    End Sub
    Public Sub entdatos(text1, formi)
        textbox1.Text = ""
        tex = text1
        forma = formi
        Me.Show()
        Me.Opacity = 1
        Me.ShowInTaskbar = True


        textbox1.Focus()

        Me.Show()


    End Sub

    Private Sub textbox1_TextChanged(sender As Object, e As EventArgs) Handles textbox1.TextChanged

    End Sub

    Private Sub textbox1_Validated(sender As Object, e As EventArgs) Handles textbox1.Validated
    End Sub
End Class
