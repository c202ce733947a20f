''' <summary>
''' Lets the user key in a recharge amount on an on-screen keypad and pick a payment type, then
''' passes both to Form1.realizar_recarga. Each digit, comma or minus button appends its character
''' to TextBox1, and Button45 removes the last one. The radio buttons keep tipo_pago in step with
''' the selection. Confirming (Button31) or cancelling (Button1) clears the amount, reselects
''' RadioButton1 and hides the form, so the same instance opens clean next time.
''' </summary>
Public Class recargar
    ''' <summary>
    ''' Starts as "Contado" to match RadioButton1, the option that every reset reselects.
    ''' </summary>
    Public tipo_pago As String = "Contado"

    Private Sub Button47_Click(sender As Object, e As EventArgs) Handles Button47.Click
        TextBox1.Text = TextBox1.Text + "0"
    End Sub

    Private Sub Button44_Click(sender As Object, e As EventArgs) Handles Button44.Click
        TextBox1.Text = TextBox1.Text + "7"
    End Sub

    Private Sub Button43_Click(sender As Object, e As EventArgs) Handles Button43.Click
        TextBox1.Text = TextBox1.Text + "8"
    End Sub

    Private Sub Button42_Click(sender As Object, e As EventArgs) Handles Button42.Click
        TextBox1.Text = TextBox1.Text + "9"
    End Sub

    Private Sub Button39_Click(sender As Object, e As EventArgs) Handles Button39.Click
        TextBox1.Text = TextBox1.Text + "5"
    End Sub

    Private Sub Button38_Click(sender As Object, e As EventArgs) Handles Button38.Click
        TextBox1.Text = TextBox1.Text + "6"
    End Sub

    Private Sub Button37_Click(sender As Object, e As EventArgs) Handles Button37.Click
        TextBox1.Text = TextBox1.Text + "1"
    End Sub

    Private Sub Button36_Click(sender As Object, e As EventArgs) Handles Button36.Click
        TextBox1.Text = TextBox1.Text + "2"
    End Sub

    Private Sub Button33_Click(sender As Object, e As EventArgs) Handles Button33.Click
        TextBox1.Text = TextBox1.Text + "3"
    End Sub

    Private Sub Button41_Click(sender As Object, e As EventArgs) Handles Button41.Click
        TextBox1.Text = TextBox1.Text + "4"
    End Sub

    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        ' The amount stays raw text, so a comma decimal separator goes to realizar_recarga exactly
        ' as typed.
        TextBox1.Text = TextBox1.Text + ","
    End Sub

    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click
        TextBox1.Text = TextBox1.Text + "-"
    End Sub


    
    Private Sub Button45_Click(sender As Object, e As EventArgs) Handles Button45.Click
        Dim Longi As Integer
        Longi = Len(TextBox1.Text)
        ' Without this guard, Mid would get a length of -1 on an empty box and raise an error.
        If Longi = 0 Then Exit Sub
        ' Drops the last character, e.g. "12,5" has length 4, so Mid(…,1,3) gives "12,".
        TextBox1.Text = Mid(TextBox1.Text, 1, (Longi - 1))
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        TextBox1.Text = ""
        ' Checking RadioButton1 raises its CheckedChanged event, which sets tipo_pago back to
        ' "Contado".
        RadioButton1.Checked = True
        Me.Hide()
    End Sub

    Private Sub Button31_Click(sender As Object, e As EventArgs)
        
    End Sub

    Private Sub Button36_Click_1(sender As Object, e As EventArgs) Handles Button36.Click
        
    End Sub

    Private Sub Button31_Click_1(sender As Object, e As EventArgs) Handles Button31.Click
        ' The terminal, local and user values are read from Form1 at click time, and the amount is
        ' passed as unparsed text.
        Form1.realizar_recarga(codigo.Text, cliente.Text, Form1.ID_Usuario, Form1.N_usuario, TextBox1.Text, Form1.ntpv.Text, Form1.Nlocal.Text, tipo_pago)
        TextBox1.Text = ""
        RadioButton1.Checked = True
        Me.Hide()
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        ' CheckedChanged also fires when the button is unchecked, so only the newly checked option
        ' writes tipo_pago.
        If RadioButton1.Checked = True Then
            tipo_pago = "Contado"
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton2.Checked = True Then
            tipo_pago = "TC"
        End If
    End Sub
End Class
