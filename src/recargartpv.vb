''' <summary>
''' A numeric keypad form that builds an amount as text in TextBox1 and submits it through
''' Form1.realizar_recarga together with values read from the TPV form and the chosen payment type.
''' Digit, comma and minus buttons append characters, one button deletes the last character, one
''' cancels and one confirms. After confirming, the form hides and, unless no_TPV was set
''' beforehand, asks for vendor identification through entrdat or applies a default vendor.
''' tipo_pago and no_TPV are shared between handlers; both are reset after every confirm.
''' </summary>
Public Class recargarTPV
    ''' <summary>
    ''' When True, the next confirm skips vendor identification; Button31 sets it back to False
    ''' after each confirm, so it must be set again before every confirm that should skip it.
    ''' </summary>
    Public no_TPV As Boolean
    ''' <summary>
    ''' Passed to realizar_recarga and kept in step with the radio buttons: "Contado" for
    ''' RadioButton1, "TC" for RadioButton2.
    ''' </summary>
    Public tipo_pago As String = "Contado"
    Private Sub Button47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button47.Click
        ' Keypad buttons only append text with no validation, so the amount reaches
        ' realizar_recarga as raw text and can hold several commas or minus signs.
        Me.TextBox1.Text = Me.TextBox1.Text + "0"
    End Sub

    Private Sub Button44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button44.Click
        Me.TextBox1.Text = Me.TextBox1.Text + "7"
    End Sub

    Private Sub Button43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button43.Click
        Me.TextBox1.Text = Me.TextBox1.Text + "8"
    End Sub

    Private Sub Button42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button42.Click
        Me.TextBox1.Text = Me.TextBox1.Text + "9"
    End Sub

    Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button39.Click
        Me.TextBox1.Text = Me.TextBox1.Text + "5"
    End Sub

    Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button38.Click
        Me.TextBox1.Text = Me.TextBox1.Text + "6"
    End Sub

    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click
        Me.TextBox1.Text = Me.TextBox1.Text + "1"
    End Sub

    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button36.Click
        Me.TextBox1.Text = Me.TextBox1.Text + "2"
    End Sub

    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        Me.TextBox1.Text = Me.TextBox1.Text + "3"
    End Sub

    Private Sub Button41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button41.Click
        Me.TextBox1.Text = Me.TextBox1.Text + "4"
    End Sub

    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        Me.TextBox1.Text = Me.TextBox1.Text + ","
    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click
        ' The minus is appended at the current end, so typing 1, 2 and then minus gives "12-".
        Me.TextBox1.Text = Me.TextBox1.Text + "-"
    End Sub

    Private Sub Button45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button45.Click
        Dim cadenalength As Integer = 0
        ' Len gives 0 for empty text and the guard exits, because Mid would be asked for a length
        ' of -1; otherwise Mid keeps all but the last character, so "12,5" becomes "12,".
        cadenalength = Len(Me.TextBox1.Text)
        If cadenalength = 0 Then
            Exit Sub
        Else
            Me.TextBox1.Text = Mid(Me.TextBox1.Text, 1, cadenalength - 1)
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' Resets payment to cash and empties the typed amount.
        TextBox1.Text = ""
        ' Checking RadioButton1 fires its CheckedChanged handler, which puts tipo_pago back to
        ' "Contado" for the next entry.
        RadioButton1.Checked = True
        ' Hide keeps the form instance and its fields alive so it can be shown again.
        Me.Hide()
    End Sub

    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        ' The top-up call uses the typed text before TextBox1 is cleared, so it must stay ahead of
        ' the reset below.
        Form1.realizar_recarga(Me.codigo.Text, Me.cliente.Text, TPV.codcam.Text, TPV.N_usuario, Me.TextBox1.Text, TPV.Ntpv.Text, TPV.Nlocal.Text, tipo_pago)
        TextBox1.Text = ""
        RadioButton1.Checked = True ' Se pasa a contado por defecto
        Me.Hide()
        TPV.GroupBox1.Visible = True
        ' Language setting only changes the prompt text: "2" French, "3" English, "1" and any
        ' other value Spanish.
        If Not no_TPV Then
            Select Case My.Settings.idioma
                Case "1"
                    ' Unless ide_cama is "1", entrdat is shown to identify the vendor; when it is
                    ' "1", the vendor is set directly to code "0" and the default name.
                    If TPV.ide_cama.Text <> "1" Then
                        Me.Hide()
                        entrdat.Label1.Text = "IDENTIFICACION DE VENDEDOR - Pase la Tarjeta o teclee su numero"
                        entrdat.entdatos(TPV.nt, TPV, 1)
                    Else
                        TPV.codcam.Text = "0"
                        TPV.Nvend.Text = "Defecto"
                        TPV.N_usuario = "Defecto"
                    End If
                Case "2"
                    If TPV.ide_cama.Text <> "1" Then
                        Me.Hide()
                        entrdat.Label1.Text = "Vendor ID - glisser la carte ou clé de votre numéro"
                        entrdat.entdatos(TPV.nt, TPV, 1)
                    Else
                        TPV.codcam.Text = "0"
                        TPV.Nvend.Text = "Par défaut"
                        TPV.N_usuario = "Par défaut"
                    End If
                Case "3"
                    If TPV.ide_cama.Text <> "1" Then
                        entrdat.Label1.Text = "Vendor ID - swipe the card or key in your number"
                        Me.Hide()
                        entrdat.entdatos(TPV.nt, TPV, 1)
                    Else
                        TPV.codcam.Text = "0"
                        TPV.Nvend.Text = "Default"
                        TPV.N_usuario = "Default"
                    End If
                Case Else
                    If TPV.ide_cama.Text <> "1" Then
                        entrdat.Label1.Text = "IDENTIFICACION DE VENDEDOR - Pase la Tarjeta o teclee su numero"
                        Me.Hide()
                        entrdat.entdatos(TPV.nt, TPV, 1)
                    Else
                        TPV.codcam.Text = "0"
                        TPV.Nvend.Text = "Defecto"
                        TPV.N_usuario = "Defecto"
                    End If
            End Select
        End If
        ' Cleared on every path so the skip applies to one confirm only.
        no_TPV = False
    End Sub

    ''' <summary>
    ''' CheckedChanged also fires when a button is unchecked, so only the newly checked button
    ''' writes tipo_pago.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked Then
            tipo_pago = "Contado"
        End If
    End Sub

    Private Sub RadioButton2_CheckedChanged(sender As System.Object, e As System.EventArgs) Handles RadioButton2.CheckedChanged

        If RadioButton2.Checked Then
            tipo_pago = "TC"
        End If
    End Sub
End Class
