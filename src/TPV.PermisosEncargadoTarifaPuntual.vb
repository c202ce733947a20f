Imports MySql.Data.MySqlClient
Imports System.Data.OleDb
Imports System.IO.StringReader
Imports System.Drawing.Printing
Imports System.Net.NetworkInformation
Imports System.Math
Imports System.Security.Cryptography
Imports System.Management
Imports System.Drawing.Text
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Windows.Forms.VisualStyles.VisualStyleElement.Window

Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Handles a group of events on the point-of-sale form. One handler asks for confirmation
    ''' before printing client balances. Another enables or disables a set of manager-only buttons
    ''' whenever the text of cama_encar changes. Eight buttons each pick a numbered one-off tariff,
    ''' store it in tarifa_puntual and write a localized caption to la_tarifa_puntual. That caption
    ''' change fires la_tarifa_puntual_TextChanged, which shows the label only while it carries a
    ''' tariff number.
    ''' </summary>
    Private Sub Button32_Click(sender As Object, e As EventArgs) Handles Button32.Click
        Dim respuestaMsg As String
        ' The language setting only chooses the prompt wording. Any value other than "2" or "3",
        ' including an empty or unknown one, gets the Spanish text, the same as "1".
        Select Case My.Settings.idioma
            Case "1" 'castellano
                ' vbDefaultButton2 makes No the focused button, so pressing Enter at the prompt
                ' declines printing instead of starting it.
                respuestaMsg = MsgBox("¿Seguro que desea imprimir los saldos ?", vbQuestion + vbYesNoCancel + vbDefaultButton2, "Confirmacion")

            Case "2" 'frances
                respuestaMsg = MsgBox("Etes-vous sûr?", vbQuestion + vbYesNoCancel + vbDefaultButton2, "Confirmation")

            Case "3" 'ingles
                respuestaMsg = MsgBox("Are you sure?", vbQuestion + vbYesNoCancel + vbDefaultButton2, "Confirmation")

            Case Else 'cualquier otro castellano
                respuestaMsg = MsgBox("¿Seguro que desea imprimir los saldos ?", vbQuestion + vbYesNoCancel + vbDefaultButton2, "Confirmacion")

        End Select

        ' Only a Yes answer reaches the printing call. No and Cancel both fall through the Select
        ' without a matching case, so the handler returns and nothing is printed.
        Select Case respuestaMsg
            Case vbYes
                Imprimir_list_CLIENTES()
        End Select
        'Fin MSGBOX
    End Sub

    ''' <summary>
    ''' Runs on every text change of cama_encar and compares the whole text, case-sensitively,
    ''' against one localized word: "Encargado" for Spanish, "Manager" for French and English. Any
    ''' other text, including empty, partial or differently cased text, takes the restricting
    ''' branch. A button is touched only when its solo_encargado_* setting is "1". With any other
    ''' value, its Enabled state is left as it already was, so this handler never unlocks a button
    ''' whose restriction is switched off.
    ''' </summary>
    Private Sub cama_encar_TextChanged(sender As Object, e As EventArgs) Handles cama_encar.TextChanged
        ' The four language branches repeat the same permission rules. Apart from the word
        ' compared, they differ only in where the ultitick visibility line sits. Any change to a
        ' rule must be copied into all four branches, or the behaviour will depend on the language
        ' setting.
        Select Case My.Settings.idioma



            Case "1" 'castellano
                ' Manager mode: each restricted button is turned back on, but only where its
                ' setting marks it as manager-only.
                If cama_encar.Text = "Encargado" Then
                    If My.Settings.solo_encargado_restar = "1" Then
                        Button50.Enabled = True
                    End If
                    ' One setting controls two buttons, so discounts are unlocked and locked as a
                    ' pair.
                    If My.Settings.solo_encargado_descuentos = "1" Then
                        Button12.Enabled = True
                        Button31.Enabled = True
                    End If
                    If My.Settings.solo_encargado_invitaciones = "1" Then
                        Button5.Enabled = True
                    End If
                    If My.Settings.solo_encargado_modificar = "1" Then
                        Button24.Enabled = True
                    End If
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        listtickapar.Button3.Enabled = True
                    End If

                    If My.Settings.solo_encargado_recargar = "1" Then
                        Button9.Enabled = True
                    End If
                    ' Button3 and Button66 are both governed by solo_encargado_arquear. They use
                    ' two separate checks of the same setting, which gives the same result as a
                    ' single check.
                    If My.Settings.solo_encargado_arquear = "1" Then
                        Button3.Enabled = True
                    End If
                    If My.Settings.solo_encargado_arquear = "1" Then
                        Button66.Enabled = True
                    End If
                    ' Unlike the other buttons, Button67 is enabled by usa_rec_Grat rather than by
                    ' a solo_encargado_* setting. This differs from the condition that disables it
                    ' in the restricting branch below.
                    If My.Settings.usa_rec_Grat = "1" Then
                        Button67.Enabled = True
                    End If
                    ' This is a visibility change, not an enable, and it does not depend on any
                    ' setting. Button4 on ultitick is shown whenever the manager text matches.
                    ultitick.Button4.Visible = True
                Else
                    ' Restricting branch: it mirrors the enable list above, setting each
                    ' manager-only button to disabled.
                    If My.Settings.solo_encargado_restar = "1" Then
                        Button50.Enabled = False
                    End If
                    If My.Settings.solo_encargado_descuentos = "1" Then
                        Button12.Enabled = False
                        Button31.Enabled = False
                    End If
                    If My.Settings.solo_encargado_invitaciones = "1" Then
                        Button5.Enabled = False
                    End If
                    If My.Settings.solo_encargado_modificar = "1" Then
                        Button24.Enabled = False
                    End If
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        ' This button belongs to listtickapar, not to this form, so the
                        ' restriction also reaches that object.
                        listtickapar.Button3.Enabled = False
                    End If
                    If My.Settings.solo_encargado_recargar = "1" Then
                        Button9.Enabled = False
                    End If
                    If My.Settings.solo_encargado_arquear = "1" Then
                        Button3.Enabled = False
                    End If
                    If My.Settings.solo_encargado_arquear = "1" Then
                        Button66.Enabled = False
                    End If
                    ' Button67 is disabled when recharging is manager-only. Otherwise it is
                    ' disabled only when usa_rec_Grat is not "1". Example: recargar "0" and
                    ' usa_rec_Grat "1" leaves Button67 as it is. Recargar "0" and usa_rec_Grat "0"
                    ' disables it.
                    If My.Settings.solo_encargado_recargar = "1" Then
                        Button67.Enabled = False
                    Else
                        ' The empty Then part is deliberate in effect: with usa_rec_Grat "1", the
                        ' button keeps its current state.
                        If My.Settings.usa_rec_Grat = "1" Then
                        Else
                            Button67.Enabled = False
                        End If
                    End If
                    ' Hidden again unconditionally, which mirrors the unconditional show in the
                    ' manager branch.
                    ultitick.Button4.Visible = False
                End If
            Case "2" 'frances
                ' French compares against "Manager", the same word as English. The same cama_encar
                ' text therefore unlocks the buttons under either setting, but not under Spanish.
                If cama_encar.Text = "Manager" Then 'Manager
                    If My.Settings.solo_encargado_restar = "1" Then
                        Button50.Enabled = True
                    End If
                    If My.Settings.solo_encargado_descuentos = "1" Then
                        Button12.Enabled = True
                        Button31.Enabled = True
                    End If
                    If My.Settings.solo_encargado_invitaciones = "1" Then
                        Button5.Enabled = True
                    End If
                    If My.Settings.solo_encargado_modificar = "1" Then
                        Button24.Enabled = True
                    End If
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        listtickapar.Button3.Enabled = True
                    End If
                    If My.Settings.solo_encargado_recargar = "1" Then
                        Button9.Enabled = True
                    End If
                    If My.Settings.solo_encargado_arquear = "1" Then
                        Button3.Enabled = True
                    End If
                    If My.Settings.solo_encargado_arquear = "1" Then
                        Button66.Enabled = True
                    End If
                    ' Same Button67 rule as the Spanish branch: it is enabled through
                    ' usa_rec_Grat.
                    If My.Settings.usa_rec_Grat = "1" Then
                        Button67.Enabled = True
                    End If
                    ultitick.Button4.Visible = True
                Else
                    If My.Settings.solo_encargado_restar = "1" Then
                        Button50.Enabled = False
                    End If
                    If My.Settings.solo_encargado_descuentos = "1" Then
                        Button12.Enabled = False
                        Button31.Enabled = False
                    End If
                    If My.Settings.solo_encargado_invitaciones = "1" Then
                        Button5.Enabled = False
                    End If
                    If My.Settings.solo_encargado_modificar = "1" Then
                        Button24.Enabled = False
                    End If
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        listtickapar.Button3.Enabled = False
                    End If
                    If My.Settings.solo_encargado_recargar = "1" Then
                        Button9.Enabled = False
                    End If
                    If My.Settings.solo_encargado_arquear = "1" Then
                        Button3.Enabled = False
                    End If
                    If My.Settings.solo_encargado_arquear = "1" Then
                        Button66.Enabled = False
                    End If
                    ' Same two-level Button67 rule as the Spanish branch.
                    If My.Settings.solo_encargado_recargar = "1" Then
                        Button67.Enabled = False
                    Else
                        If My.Settings.usa_rec_Grat = "1" Then
                        Else
                            Button67.Enabled = False
                        End If
                    End If
                    ultitick.Button4.Visible = False
                End If
            Case "3" 'ingles
                ' English branch; its logic matches the French one.
                If cama_encar.Text = "Manager" Then
                    If My.Settings.solo_encargado_restar = "1" Then
                        Button50.Enabled = True
                    End If
                    If My.Settings.solo_encargado_descuentos = "1" Then
                        Button12.Enabled = True
                        Button31.Enabled = True
                    End If
                    ' Here the ultitick visibility is set before the permission checks rather than
                    ' after them. No check reads it, so the order has no effect.
                    ultitick.Button4.Visible = True
                    If My.Settings.solo_encargado_invitaciones = "1" Then
                        Button5.Enabled = True
                    End If
                    If My.Settings.solo_encargado_modificar = "1" Then
                        Button24.Enabled = True
                    End If
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        listtickapar.Button3.Enabled = True
                    End If
                    If My.Settings.solo_encargado_recargar = "1" Then
                        Button9.Enabled = True
                    End If
                    If My.Settings.solo_encargado_arquear = "1" Then
                        Button3.Enabled = True
                    End If
                    If My.Settings.solo_encargado_arquear = "1" Then
                        Button66.Enabled = True
                    End If
                    If My.Settings.usa_rec_Grat = "1" Then
                        Button67.Enabled = True
                    End If
                Else
                    If My.Settings.solo_encargado_restar = "1" Then
                        Button50.Enabled = False
                    End If
                    If My.Settings.solo_encargado_descuentos = "1" Then
                        Button12.Enabled = False
                        Button31.Enabled = False
                    End If
                    If My.Settings.solo_encargado_invitaciones = "1" Then
                        Button5.Enabled = False
                    End If
                    If My.Settings.solo_encargado_modificar = "1" Then
                        Button24.Enabled = False
                    End If
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        listtickapar.Button3.Enabled = False
                    End If
                    If My.Settings.solo_encargado_recargar = "1" Then
                        Button9.Enabled = False
                    End If
                    If My.Settings.solo_encargado_arquear = "1" Then
                        Button3.Enabled = False
                    End If
                    If My.Settings.solo_encargado_arquear = "1" Then
                        Button66.Enabled = False
                    End If
                    ' Button67 is disabled if recharging is manager-only, or if usa_rec_Grat is
                    ' not "1". Otherwise it is left untouched.
                    If My.Settings.solo_encargado_recargar = "1" Then
                        Button67.Enabled = False
                    Else
                        If My.Settings.usa_rec_Grat = "1" Then
                        Else
                            Button67.Enabled = False
                        End If
                    End If

                    ultitick.Button4.Visible = False


                End If
            ' Fallback for any unrecognised language value. It behaves like case "1" and compares
            ' against "Encargado".
            Case Else 'cualquier otro castellano
                If cama_encar.Text = "Encargado" Then
                    If My.Settings.solo_encargado_restar = "1" Then
                        Button50.Enabled = True
                    End If
                    If My.Settings.solo_encargado_descuentos = "1" Then
                        Button12.Enabled = True
                        Button31.Enabled = True
                    End If
                    ' As in the English branch, the visibility change comes first and does not
                    ' interact with the checks that follow.
                    ultitick.Button4.Visible = True
                    If My.Settings.solo_encargado_invitaciones = "1" Then
                        Button5.Enabled = True
                    End If
                    If My.Settings.solo_encargado_modificar = "1" Then
                        Button24.Enabled = True
                    End If
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        listtickapar.Button3.Enabled = True
                    End If
                    If My.Settings.solo_encargado_recargar = "1" Then
                        Button9.Enabled = True
                    End If
                    If My.Settings.solo_encargado_arquear = "1" Then
                        Button3.Enabled = True
                    End If
                    If My.Settings.solo_encargado_arquear = "1" Then
                        Button66.Enabled = True
                    End If
                    If My.Settings.usa_rec_Grat = "1" Then
                        Button67.Enabled = True
                    End If
                Else
                    ' Restricting branch for the fallback language, identical in effect to the
                    ' Spanish one.
                    If My.Settings.solo_encargado_restar = "1" Then
                        Button50.Enabled = False
                    End If
                    If My.Settings.solo_encargado_descuentos = "1" Then
                        Button12.Enabled = False
                        Button31.Enabled = False
                    End If
                    If My.Settings.solo_encargado_invitaciones = "1" Then
                        Button5.Enabled = False
                    End If
                    If My.Settings.solo_encargado_modificar = "1" Then
                        Button24.Enabled = False
                    End If
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        listtickapar.Button3.Enabled = False
                    End If
                    If My.Settings.solo_encargado_recargar = "1" Then
                        Button9.Enabled = False
                    End If
                    If My.Settings.solo_encargado_arquear = "1" Then
                        Button3.Enabled = False
                    End If
                    If My.Settings.solo_encargado_arquear = "1" Then
                        Button66.Enabled = False
                    End If
                    ' Same Button67 rule: disabled under a manager-only recharge setting, or when
                    ' usa_rec_Grat is anything other than "1".
                    If My.Settings.solo_encargado_recargar = "1" Then
                        Button67.Enabled = False
                    Else
                        If My.Settings.usa_rec_Grat = "1" Then
                        Else
                            Button67.Enabled = False
                        End If
                    End If
                    ' Hidden unconditionally, whatever the permission settings are.
                    ultitick.Button4.Visible = False
                End If
        End Select
    End Sub

    Private Sub Button34_Click(sender As Object, e As EventArgs) Handles Button34.Click

    End Sub

    ''' <summary>
    ''' Eight tariff buttons share this pattern and differ only in the number they store: Button54
    ''' 1, Button41 2, Button40 3, Button57 4, Button56 5, Button55 6, Button60 7, Button59 8. The
    ''' value is kept as a string, so the caption is built by plain string concatenation.
    ''' </summary>
    Private Sub Button54_Click_1(sender As Object, e As EventArgs) Handles Button54.Click
        ' Stored before the caption is built, because the caption reads tarifa_puntual.
        tarifa_puntual = "1"
        Select Case My.Settings.idioma
            Case "1" 'castellano
                ' Setting Text fires la_tarifa_puntual_TextChanged. The caption now ends in " 1",
                ' so it no longer equals the bare caption, and the label becomes visible.
                la_tarifa_puntual.Text = "Tarifa Puntual " + tarifa_puntual
            Case "2" 'frances
                la_tarifa_puntual.Text = "Tarif occasionnel " + tarifa_puntual
            Case "3" 'ingles
                la_tarifa_puntual.Text = "Puntual Price " + tarifa_puntual
            Case Else 'cualquier otro castellano
                la_tarifa_puntual.Text = "Tarifa Puntual " + tarifa_puntual
        End Select
    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs) Handles la_tarifa_puntual.Click

    End Sub

    ''' <summary>
    ''' Hides the label only when its text is exactly the bare localized caption, with no trailing
    ''' space and no number. Example: with language "2", after Button41 the text is "Tarif
    ''' occasionnel 2", so the label is shown. Setting the text to exactly "Tarif occasionnel" hides
    ''' it. The check uses the current language setting, so a caption written under another language
    ''' stays visible.
    ''' </summary>
    Private Sub la_tarifa_puntual_TextChanged(sender As Object, e As EventArgs) Handles la_tarifa_puntual.TextChanged
        Select Case My.Settings.idioma
            Case "1" 'castellano
                ' An exact, case-sensitive comparison; any extra character keeps the label
                ' visible.
                If la_tarifa_puntual.Text = "Tarifa Puntual" Then
                    la_tarifa_puntual.Visible = False
                Else
                    la_tarifa_puntual.Visible = True
                End If
            Case "2" 'frances
                ' The French bare caption must match the prefix the tariff buttons write, minus
                ' the space and number.
                If la_tarifa_puntual.Text = "Tarif occasionnel" Then
                    la_tarifa_puntual.Visible = False
                Else
                    la_tarifa_puntual.Visible = True
                End If
            Case "3" 'ingles
                ' The English bare caption is matched the same way.
                If la_tarifa_puntual.Text = "Puntual Price" Then
                    la_tarifa_puntual.Visible = False
                Else
                    la_tarifa_puntual.Visible = True
                End If
            Case Else 'cualquier otro castellano
                ' The fallback language uses the Spanish caption, matching the Else branches of
                ' the tariff buttons.
                If la_tarifa_puntual.Text = "Tarifa Puntual" Then
                    la_tarifa_puntual.Visible = False
                Else
                    la_tarifa_puntual.Visible = True
                End If
        End Select
    End Sub

    Private Sub Button41_Click(sender As Object, e As EventArgs) Handles Button41.Click
        ' Tariff 2. Writing the caption triggers the visibility check in
        ' la_tarifa_puntual_TextChanged.
        tarifa_puntual = "2"
        Select Case My.Settings.idioma
            Case "1" 'castellano
                la_tarifa_puntual.Text = "Tarifa Puntual " + tarifa_puntual
            Case "2" 'frances
                la_tarifa_puntual.Text = "Tarif occasionnel " + tarifa_puntual
            Case "3" 'ingles
                la_tarifa_puntual.Text = "Puntual Price " + tarifa_puntual
            Case Else 'cualquier otro castellano
                la_tarifa_puntual.Text = "Tarifa Puntual " + tarifa_puntual
        End Select
    End Sub

    Private Sub Button40_Click(sender As Object, e As EventArgs) Handles Button40.Click
        ' Tariff 3, following the same pattern as Button54.
        tarifa_puntual = "3"
        Select Case My.Settings.idioma
            Case "1" 'castellano
                la_tarifa_puntual.Text = "Tarifa Puntual " + tarifa_puntual
            Case "2" 'frances
                la_tarifa_puntual.Text = "Tarif occasionnel " + tarifa_puntual
            Case "3" 'ingles
                la_tarifa_puntual.Text = "Puntual Price " + tarifa_puntual
            Case Else 'cualquier otro castellano
                la_tarifa_puntual.Text = "Tarifa Puntual " + tarifa_puntual
        End Select
    End Sub

    Private Sub Button57_Click(sender As Object, e As EventArgs) Handles Button57.Click
        ' Tariff 4; the label shows "… 4" in the current language.
        tarifa_puntual = "4"
        Select Case My.Settings.idioma
            Case "1" 'castellano
                la_tarifa_puntual.Text = "Tarifa Puntual " + tarifa_puntual
            Case "2" 'frances
                la_tarifa_puntual.Text = "Tarif occasionnel " + tarifa_puntual
            Case "3" 'ingles
                la_tarifa_puntual.Text = "Puntual Price " + tarifa_puntual
            Case Else 'cualquier otro castellano
                la_tarifa_puntual.Text = "Tarifa Puntual " + tarifa_puntual
        End Select
    End Sub

    Private Sub Button56_Click(sender As Object, e As EventArgs) Handles Button56.Click
        ' Tariff 5. It overwrites whatever tariff was chosen before, because tarifa_puntual holds
        ' a single value.
        tarifa_puntual = "5"
        Select Case My.Settings.idioma
            Case "1" 'castellano
                la_tarifa_puntual.Text = "Tarifa Puntual " + tarifa_puntual
            Case "2" 'frances
                la_tarifa_puntual.Text = "Tarif occasionnel " + tarifa_puntual
            Case "3" 'ingles
                la_tarifa_puntual.Text = "Puntual Price " + tarifa_puntual
            Case Else 'cualquier otro castellano
                la_tarifa_puntual.Text = "Tarifa Puntual " + tarifa_puntual
        End Select
    End Sub

    Private Sub Button55_Click(sender As Object, e As EventArgs) Handles Button55.Click
        ' Tariff 6, following the same pattern.
        tarifa_puntual = "6"
        Select Case My.Settings.idioma
            Case "1" 'castellano
                la_tarifa_puntual.Text = "Tarifa Puntual " + tarifa_puntual
            Case "2" 'frances
                la_tarifa_puntual.Text = "Tarif occasionnel " + tarifa_puntual
            Case "3" 'ingles
                la_tarifa_puntual.Text = "Puntual Price " + tarifa_puntual
            Case Else 'cualquier otro castellano
                la_tarifa_puntual.Text = "Tarifa Puntual " + tarifa_puntual
        End Select
    End Sub

    Private Sub Button60_Click(sender As Object, e As EventArgs) Handles Button60.Click
        ' Tariff 7, following the same pattern.
        tarifa_puntual = "7"
        Select Case My.Settings.idioma
            Case "1" 'castellano
                la_tarifa_puntual.Text = "Tarifa Puntual " + tarifa_puntual
            Case "2" 'frances
                la_tarifa_puntual.Text = "Tarif occasionnel " + tarifa_puntual
            Case "3" 'ingles
                la_tarifa_puntual.Text = "Puntual Price " + tarifa_puntual
            Case Else 'cualquier otro castellano
                la_tarifa_puntual.Text = "Tarifa Puntual " + tarifa_puntual
        End Select
    End Sub

    Private Sub Button59_Click(sender As Object, e As EventArgs) Handles Button59.Click
        ' Tariff 8, the highest number these buttons assign.
        tarifa_puntual = "8"
        Select Case My.Settings.idioma
            Case "1" 'castellano
                la_tarifa_puntual.Text = "Tarifa Puntual " + tarifa_puntual
            Case "2" 'frances
                la_tarifa_puntual.Text = "Tarif occasionnel " + tarifa_puntual
            Case "3" 'ingles
                la_tarifa_puntual.Text = "Puntual Price " + tarifa_puntual
            Case Else 'cualquier otro castellano
                la_tarifa_puntual.Text = "Tarifa Puntual " + tarifa_puntual
        End Select
    End Sub
End Class
