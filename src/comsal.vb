''' <summary>
''' Handles a button click by hiding the form, resetting the client on TPV to its default, then
''' either asking entrdat for a vendor identification or, when TPV.ide_cama holds "1", filling in a
''' localized default vendor and optionally opening the LECT_COD_BARRAS dialog.
''' </summary>
Public Class comsal
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Hide()
        TPV.cliente_Defecto()
        If TPV.ide_cama.Text <> "1" Then
            ' Setting values "2" and "3" pick the French and English prompts; "1" and any other
            ' value fall back to the Spanish text.
            Select Case My.Settings.idioma
                Case "1"
                    entrdat.Label1.Text = "IDENTIFICACION DE VENDEDOR - Pase la Tarjeta o teclee su numero"
                Case "2"
                    entrdat.Label1.Text = "Vendor ID - glisser la carte ou clé de votre numéro"
                Case "3"
                    entrdat.Label1.Text = "Vendor ID - swipe the card or key in your number"
                Case Else
                    entrdat.Label1.Text = "IDENTIFICACION DE VENDEDOR - Pase la Tarjeta o teclee su numero"
            End Select
            entrdat.entdatos(TPV.nt, TPV, 1)
        Else
            TPV.codcam.Text = "0"
            ' Nvend.Text and N_usuario always get the same localized name, with unknown language
            ' values treated like "1".
            Select Case My.Settings.idioma
                Case "1"
                    TPV.Nvend.Text = "Defecto"
                    TPV.N_usuario = "Defecto"
                Case "2"
                    TPV.Nvend.Text = "Par défaut"
                    TPV.N_usuario = "Par défaut"
                Case "3"
                    TPV.Nvend.Text = "Default"
                    TPV.N_usuario = "Default"
                Case Else
                    TPV.Nvend.Text = "Defecto"
                    TPV.N_usuario = "Defecto"
            End Select
            ' The dialog opens only when cod_bar_s is "1"; ShowDialog is modal, so this handler
            ' waits until it closes.
            If TPV.cod_bar_s.Text = "1" Then
                LECT_COD_BARRAS.TextBox1.Focus()
                LECT_COD_BARRAS.ShowDialog()
            End If
        End If
    End Sub
End Class
