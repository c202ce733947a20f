''' <summary>
''' Counts cash by denomination. Eight coin-count boxes and seven banknote-count boxes each hold a
''' quantity. When one changes, its handler multiplies the quantity by the face value, writes the
''' formatted line amount into the matching amount box (where typing is blocked), and calls resumar
''' to add all fifteen amounts into tot. Count boxes, tot and IMP_INGRE are filled through
''' entrdat.entdatos, with entrdat.modo_numeros raised only for the length of that call. Button3
''' copies the computed total into IMP_INGRE, and Button2 passes IMP_INGRE to
''' intro_imp_caja.TextBox1 and hides the form, asking for confirmation first when the value is
''' zero. User close requests are cancelled and the form is only hidden, so counts persist between
''' uses until RESET_DATOS sets them back to zero.
''' </summary>
Public Class Conteo_monedas_billeteas_Arqueo

    Private Sub IMP_INGRE_Click(sender As Object, e As EventArgs) Handles IMP_INGRE.Click
        ' The numeric-mode flag on entrdat is raised just for this call and lowered right after,
        ' so later uses of entrdat elsewhere start with it off. Every Click and DoubleClick
        ' handler below repeats these three steps for its own box, and Me is always passed with a
        ' last argument of 0.
        entrdat.modo_numeros = True
        entrdat.entdatos(IMP_INGRE, Me, 0)
        entrdat.modo_numeros = False
    End Sub

    Private Sub IMP_INGRE_DoubleClick(sender As Object, e As EventArgs) Handles IMP_INGRE.DoubleClick
        entrdat.modo_numeros = True
        entrdat.entdatos(IMP_INGRE, Me, 0)
        entrdat.modo_numeros = False
    End Sub

    Private Sub IMP_INGRE_TextChanged(sender As Object, e As EventArgs) Handles IMP_INGRE.TextChanged

    End Sub

    ''' <summary>
    ''' Zeroes every count and the entered total. Each count assignment that actually changes the
    ''' text runs that box's TextChanged handler, which rewrites the line amount and re-sums tot, so
    ''' no separate recalculation is needed here.
    ''' </summary>
    Public Sub RESET_DATOS()
        m_1.Text = "0"
        M_2.Text = "0"
        M_3.Text = "0"
        M_4.Text = "0"
        M_5.Text = "0"
        M_6.Text = "0"
        M_7.Text = "0"
        M_8.Text = "0"

        B_1.Text = "0"
        B_2.Text = "0"
        B_3.Text = "0"
        B_4.Text = "0"
        B_5.Text = "0"
        B_6.Text = "0"
        B_7.Text = "0"

        ' The entered total is set to the exact comma-decimal text that Button2_Click treats as
        ' zero, so confirming right after a reset brings up the zero prompt.
        IMP_INGRE.Text = "0,00"

    End Sub

    'PRECIO en numeros monedas
    Public Sub resumar()

        ' Adds the fifteen line amounts with CDbl under the current culture and assigns the Double
        ' to tot, which converts it back to text. Example: 3 coins in m_1 and 2 notes in B_1 give
        ' 0,03 + 10 = 10,03. If any amount box fails to convert, the empty Catch swallows the
        ' error and tot keeps its previous text.
        Try
            '0.01 — 0.02 — 0.05— 0.10 — 0.20 — 0.50 — 1 — 2 €
            tot.Text = CDbl(iM_M_1.Text) + CDbl(iM_M_2.Text) + CDbl(iM_M_3.Text) + CDbl(iM_M_4.Text) + CDbl(iM_M_5.Text) + CDbl(iM_M_6.Text) + CDbl(iM_M_7.Text) + CDbl(iM_M_8.Text) + CDbl(iM_B_1.Text) + CDbl(iM_B_2.Text) + CDbl(iM_B_3.Text) + CDbl(iM_B_4.Text) + CDbl(iM_B_5.Text) + CDbl(iM_B_6.Text) + CDbl(iM_B_7.Text)

        Catch

        End Try

    End Sub


    ''' <summary>
    ''' The value entered here lands in m_1, whose TextChanged handler prices it and re-sums the
    ''' total.
    ''' </summary>
    Private Sub m_1_Click(sender As Object, e As EventArgs) Handles m_1.Click
        entrdat.modo_numeros = True
        entrdat.entdatos(Me.m_1, Me, 0)
        entrdat.modo_numeros = False

    End Sub

    Private Sub m_1_DoubleClick(sender As Object, e As EventArgs) Handles m_1.DoubleClick
        entrdat.modo_numeros = True
        entrdat.entdatos(Me.m_1, Me, 0)
        entrdat.modo_numeros = False

    End Sub

    Private Sub m_2_Click(sender As Object, e As EventArgs) Handles M_2.Click
        entrdat.modo_numeros = True
        entrdat.entdatos(Me.M_2, Me, 0)
        entrdat.modo_numeros = False
    End Sub

    Private Sub m_2_DoubleClick(sender As Object, e As EventArgs) Handles M_2.DoubleClick
        entrdat.modo_numeros = True
        entrdat.entdatos(Me.M_2, Me, 0)
        entrdat.modo_numeros = False
    End Sub

    Private Sub m_3_Click(sender As Object, e As EventArgs) Handles M_3.Click
        entrdat.modo_numeros = True
        entrdat.entdatos(Me.M_3, Me, 0)
        entrdat.modo_numeros = False
    End Sub

    Private Sub m_3_DoubleClick(sender As Object, e As EventArgs) Handles M_3.DoubleClick
        entrdat.modo_numeros = True
        entrdat.entdatos(Me.M_3, Me, 0)
        entrdat.modo_numeros = False
    End Sub

    Private Sub m_4_Click(sender As Object, e As EventArgs) Handles M_4.Click
        entrdat.modo_numeros = True
        entrdat.entdatos(Me.M_4, Me, 0)
        entrdat.modo_numeros = False

    End Sub

    Private Sub m_4_DoubleClick(sender As Object, e As EventArgs) Handles M_4.DoubleClick
        entrdat.modo_numeros = True
        entrdat.entdatos(Me.M_4, Me, 0)
        entrdat.modo_numeros = False
    End Sub

    Private Sub m_5_Click(sender As Object, e As EventArgs) Handles M_5.Click
        entrdat.modo_numeros = True
        entrdat.entdatos(Me.M_5, Me, 0)
        entrdat.modo_numeros = False

    End Sub

    Private Sub m_5_DoubleClick(sender As Object, e As EventArgs) Handles M_5.DoubleClick
        entrdat.modo_numeros = True
        entrdat.entdatos(Me.M_5, Me, 0)
        entrdat.modo_numeros = False
    End Sub

    Private Sub m_6_Click(sender As Object, e As EventArgs) Handles M_6.Click
        entrdat.modo_numeros = True
        entrdat.entdatos(Me.M_6, Me, 0)
        entrdat.modo_numeros = False

    End Sub

    Private Sub m_6_DoubleClick(sender As Object, e As EventArgs) Handles M_6.DoubleClick
        entrdat.modo_numeros = True
        entrdat.entdatos(Me.M_6, Me, 0)
        entrdat.modo_numeros = False
    End Sub

    Private Sub m_7_Click(sender As Object, e As EventArgs) Handles M_7.Click
        entrdat.modo_numeros = True
        entrdat.entdatos(Me.M_7, Me, 0)
        entrdat.modo_numeros = False

    End Sub

    Private Sub m_7_DoubleClick(sender As Object, e As EventArgs) Handles M_7.DoubleClick
        entrdat.modo_numeros = True
        entrdat.entdatos(Me.M_7, Me, 0)
        entrdat.modo_numeros = False
    End Sub

    Private Sub m_8_Click(sender As Object, e As EventArgs) Handles M_8.Click
        entrdat.modo_numeros = True
        entrdat.entdatos(Me.M_8, Me, 0)
        entrdat.modo_numeros = False
    End Sub

    Private Sub m_8_DoubleClick(sender As Object, e As EventArgs) Handles M_8.DoubleClick
        entrdat.modo_numeros = True
        entrdat.entdatos(Me.M_8, Me, 0)
        entrdat.modo_numeros = False
    End Sub

    ''' <summary>
    ''' Banknote counts use the same entry path as the coin counts.
    ''' </summary>
    Private Sub b_1_Click(sender As Object, e As EventArgs) Handles B_1.Click
        entrdat.modo_numeros = True
        entrdat.entdatos(Me.B_1, Me, 0)
        entrdat.modo_numeros = False
    End Sub

    Private Sub b_1_DoubleClick(sender As Object, e As EventArgs) Handles B_1.DoubleClick
        entrdat.modo_numeros = True
        entrdat.entdatos(Me.B_1, Me, 0)
        entrdat.modo_numeros = False
    End Sub

    Private Sub b_2_Click(sender As Object, e As EventArgs) Handles B_2.Click
        entrdat.modo_numeros = True
        entrdat.entdatos(Me.B_2, Me, 0)
        entrdat.modo_numeros = False
    End Sub

    Private Sub b_2_DoubleClick(sender As Object, e As EventArgs) Handles B_2.DoubleClick
        entrdat.modo_numeros = True
        entrdat.entdatos(Me.B_2, Me, 0)
        entrdat.modo_numeros = False
    End Sub

    Private Sub b_3_Click(sender As Object, e As EventArgs) Handles B_3.Click
        entrdat.modo_numeros = True
        entrdat.entdatos(Me.B_3, Me, 0)
        entrdat.modo_numeros = False

    End Sub

    Private Sub b_3_DoubleClick(sender As Object, e As EventArgs) Handles B_3.DoubleClick
        entrdat.modo_numeros = True
        entrdat.entdatos(Me.B_3, Me, 0)
        entrdat.modo_numeros = False

    End Sub

    Private Sub b_4_Click(sender As Object, e As EventArgs) Handles B_4.Click
        entrdat.modo_numeros = True
        entrdat.entdatos(Me.B_4, Me, 0)
        entrdat.modo_numeros = False

    End Sub

    Private Sub b_4_DoubleClick(sender As Object, e As EventArgs) Handles B_4.DoubleClick
        entrdat.modo_numeros = True
        entrdat.entdatos(Me.B_4, Me, 0)
        entrdat.modo_numeros = False

    End Sub

    Private Sub b_5_Click(sender As Object, e As EventArgs) Handles B_5.Click
        entrdat.modo_numeros = True
        entrdat.entdatos(Me.B_5, Me, 0)
        entrdat.modo_numeros = False
    End Sub

    Private Sub b_5_DoubleClick(sender As Object, e As EventArgs) Handles B_5.DoubleClick
        entrdat.modo_numeros = True
        entrdat.entdatos(Me.B_5, Me, 0)
        entrdat.modo_numeros = False
    End Sub

    Private Sub b_6_Click(sender As Object, e As EventArgs) Handles B_6.Click
        entrdat.modo_numeros = True
        entrdat.entdatos(Me.B_6, Me, 0)
        entrdat.modo_numeros = False
    End Sub

    Private Sub b_6_DoubleClick(sender As Object, e As EventArgs) Handles B_6.DoubleClick
        entrdat.modo_numeros = True
        entrdat.entdatos(Me.B_6, Me, 0)
        entrdat.modo_numeros = False
    End Sub

    Private Sub b_7_Click(sender As Object, e As EventArgs) Handles B_7.Click
        entrdat.modo_numeros = True
        entrdat.entdatos(Me.B_7, Me, 0)
        entrdat.modo_numeros = False

    End Sub

    Private Sub b_7_DoubleClick(sender As Object, e As EventArgs) Handles B_7.DoubleClick
        entrdat.modo_numeros = True
        entrdat.entdatos(Me.B_7, Me, 0)
        entrdat.modo_numeros = False

    End Sub

    Private Sub m_1_TextChanged(sender As Object, e As EventArgs) Handles m_1.TextChanged
        Try
            ' The factor is a numeric literal, so it reads as 0.01 under any culture. With 3 coins
            ' the amount is 3 × 0,01 = 0,03. If the count is not numeric (empty, letters), the line
            ' amount is set to zero.
            iM_M_1.Text = Form1.poner_ceros_importes(CDbl(m_1.Text) * 0.01)
        Catch
            iM_M_1.Text = Form1.poner_ceros_importes(0)
        End Try

        ' Runs after both the success and fallback paths, so tot is rebuilt from all fifteen
        ' amount boxes on every change rather than adjusted by this line alone.
        Call resumar()
    End Sub

    Private Sub M_2_TextChanged(sender As Object, e As EventArgs) Handles M_2.TextChanged
        Try
            ' Example: 4 coins give 4 × 0.02 = 0,08 in iM_M_2.
            iM_M_2.Text = Form1.poner_ceros_importes(CDbl(M_2.Text) * 0.02)
        Catch
            iM_M_2.Text = Form1.poner_ceros_importes(0)
        End Try

        Call resumar()

    End Sub

    Private Sub M_3_TextChanged(sender As Object, e As EventArgs) Handles M_3.TextChanged
        Try
            iM_M_3.Text = Form1.poner_ceros_importes(CDbl(M_3.Text) * 0.05)
        Catch
            iM_M_3.Text = Form1.poner_ceros_importes(0)
        End Try

        Call resumar()

    End Sub

    Private Sub M_4_TextChanged(sender As Object, e As EventArgs) Handles M_4.TextChanged
        Try
            ' Example: 5 coins give 5 × 0.1 = 0,5 before formatting.
            iM_M_4.Text = Form1.poner_ceros_importes(CDbl(M_4.Text) * 0.1)
        Catch
            iM_M_4.Text = Form1.poner_ceros_importes(0)
        End Try

        Call resumar()

    End Sub

    Private Sub M_5_TextChanged(sender As Object, e As EventArgs) Handles M_5.TextChanged
        Try
            ' Example: 7 coins give 7 × 0.2 = 1,4 before formatting.
            iM_M_5.Text = Form1.poner_ceros_importes(CDbl(M_5.Text) * 0.2)
        Catch
            iM_M_5.Text = Form1.poner_ceros_importes(0)
        End Try

        Call resumar()

    End Sub

    Private Sub M_6_TextChanged(sender As Object, e As EventArgs) Handles M_6.TextChanged
        Try
            iM_M_6.Text = Form1.poner_ceros_importes(CDbl(M_6.Text) * 0.5)
        Catch
            iM_M_6.Text = Form1.poner_ceros_importes(0)
        End Try

        Call resumar()

    End Sub

    Private Sub M_7_TextChanged(sender As Object, e As EventArgs) Handles M_7.TextChanged
        Try
            ' The factor here is a string literal that Visual Basic converts to Double at run time
            ' before multiplying. "1" reads the same under any culture, so 6 coins give 6.
            iM_M_7.Text = Form1.poner_ceros_importes(CDbl(M_7.Text) * "1")
        Catch
            iM_M_7.Text = Form1.poner_ceros_importes(0)
        End Try

        Call resumar()

    End Sub

    Private Sub M_8_TextChanged(sender As Object, e As EventArgs) Handles M_8.TextChanged
        Try
            iM_M_8.Text = Form1.poner_ceros_importes(CDbl(M_8.Text) * "2")
        Catch
            iM_M_8.Text = Form1.poner_ceros_importes(0)
        End Try

        Call resumar()

    End Sub

    Private Sub B_1_TextChanged(sender As Object, e As EventArgs) Handles B_1.TextChanged
        Try
            ' Same run-time string-factor conversion as the higher coin lines. 3 notes give 3 × 5
            ' = 15.
            iM_B_1.Text = Form1.poner_ceros_importes(CDbl(B_1.Text) * "5")
        Catch
            iM_B_1.Text = Form1.poner_ceros_importes(0)
        End Try

        Call resumar()

    End Sub

    Private Sub B_2_TextChanged(sender As Object, e As EventArgs) Handles B_2.TextChanged
        Try
            ' Example: 4 notes give 4 × 10 = 40.
            iM_B_2.Text = Form1.poner_ceros_importes(CDbl(B_2.Text) * "10")
        Catch
            iM_B_2.Text = Form1.poner_ceros_importes(0)
        End Try

        Call resumar()

    End Sub

    Private Sub B_3_TextChanged(sender As Object, e As EventArgs) Handles B_3.TextChanged
        Try
            iM_B_3.Text = Form1.poner_ceros_importes(CDbl(B_3.Text) * "20")
        Catch
            iM_B_3.Text = Form1.poner_ceros_importes(0)
        End Try

        Call resumar()

    End Sub

    Private Sub B_4_TextChanged(sender As Object, e As EventArgs) Handles B_4.TextChanged
        Try
            iM_B_4.Text = Form1.poner_ceros_importes(CDbl(B_4.Text) * "50")
        Catch
            iM_B_4.Text = Form1.poner_ceros_importes(0)
        End Try

        Call resumar()

    End Sub

    Private Sub B_5_TextChanged(sender As Object, e As EventArgs) Handles B_5.TextChanged
        Try
            ' Example: 2 notes give 2 × 100 = 200.
            iM_B_5.Text = Form1.poner_ceros_importes(CDbl(B_5.Text) * "100")
        Catch
            iM_B_5.Text = Form1.poner_ceros_importes(0)
        End Try

        Call resumar()

    End Sub

    Private Sub B_6_TextChanged(sender As Object, e As EventArgs) Handles B_6.TextChanged
        Try
            iM_B_6.Text = Form1.poner_ceros_importes(CDbl(B_6.Text) * "200")
        Catch
            iM_B_6.Text = Form1.poner_ceros_importes(0)
        End Try

        Call resumar()

    End Sub

    Private Sub B_7_TextChanged(sender As Object, e As EventArgs) Handles B_7.TextChanged
        Try
            iM_B_7.Text = Form1.poner_ceros_importes(CDbl(B_7.Text) * "500")
        Catch
            ' A non-numeric count, including an empty box, zeroes only this line. resumar still
            ' runs and sums the other fourteen amounts.
            iM_B_7.Text = Form1.poner_ceros_importes(0)
        End Try

        Call resumar()
    End Sub

    ''' <summary>
    ''' Copies the computed total into the entered-total box. The user can still change IMP_INGRE
    ''' afterwards through its own click handlers before confirming.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        IMP_INGRE.Text = tot.Text
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' Dots become commas so a total entered as 0.00 matches the zero text checked next.
        IMP_INGRE.Text = Replace(IMP_INGRE.Text, ".", ",")

        ' Any numeric text equal to zero, such as "0,00", "0" or "0,0", asks for confirmation. An
        ' empty box is accepted directly.
        If IMP_INGRE.Text = "0,00" OrElse (IsNumeric(IMP_INGRE.Text) AndAlso CDbl(IMP_INGRE.Text) = 0) Then
            Dim result As String
            ' The language setting picks the prompt text. Any value other than "1", "2" or "3"
            ' falls back to the same prompt as "1".
            Select Case My.Settings.idioma
                Case "1"
                    ' AbortRetryIgnore (2) plus OkCancel (1) adds up to 3, the YesNoCancel button
                    ' set. With Question and DefaultButton2, the box shows Yes, No and Cancel with
                    ' No preselected, so pressing Enter does not accept a zero total.
                    result = MsgBox("¿Seguro de que el total importe de la caja es igual a 0,00 ?", MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Confirmacion")

                Case "2"
                    result = MsgBox("Etes-vous sûr (0,00) ?", MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Confirmation")
                Case "3"
                    result = MsgBox("Are you sure (0,00)?", MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Confirmation")

                Case Else
                    result = MsgBox("¿Seguro de que el total importe de la caja es igual a 0,00 ?", MsgBoxStyle.AbortRetryIgnore + MsgBoxStyle.OkCancel + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Confirmacion")

            End Select

            ' Only Yes accepts the zero total. No or Cancel leaves the form shown so the counts
            ' can be corrected.
            If result = vbYes Then

                ' The total is handed over as text, comma decimal included. The form is hidden
                ' rather than closed, so its counts remain for the next use.
                intro_imp_caja.TextBox1.Text = IMP_INGRE.Text
                Me.Hide()
            Else

                Exit Sub
            End If
        Else
            ' Non-zero totals, and text that is not numeric, go straight to the receiving box
            ' without any prompt.
            intro_imp_caja.TextBox1.Text = IMP_INGRE.Text
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' A close request from the user is cancelled, so the title-bar close does
    ''' nothing. The dialog only leaves the screen through Me.Hide in Button2_Click, and the same
    ''' instance keeps its counts for the next use.
    ''' </summary>
    Private Sub Conteo_monedas_billeteas_Arqueo_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        ' Closes from other causes, such as the application exiting or Windows shutting down, are
        ' not cancelled.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
    End Sub

    Private Sub Conteo_monedas_billeteas_Arqueo_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Replacing the typed character with Chr(0) discards the keystroke, so amount boxes change
    ''' only through the count handlers. Every iM_ KeyPress handler below does the same.
    ''' </summary>
    Private Sub iM_M_1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles iM_M_1.KeyPress
        e.KeyChar = Chr(0)

    End Sub

    Private Sub iM_M_2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles iM_M_2.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    Private Sub iM_M_3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles iM_M_3.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    Private Sub iM_M_4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles iM_M_4.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    Private Sub iM_M_5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles iM_M_5.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    Private Sub iM_M_6_KeyPress(sender As Object, e As KeyPressEventArgs) Handles iM_M_6.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    Private Sub iM_M_7_KeyPress(sender As Object, e As KeyPressEventArgs) Handles iM_M_7.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    Private Sub iM_M_8_KeyPress(sender As Object, e As KeyPressEventArgs) Handles iM_M_8.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    ''' <summary>
    ''' Banknote amount boxes block typing the same way as the coin amount boxes.
    ''' </summary>
    Private Sub iM_b_1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles iM_B_1.KeyPress
        e.KeyChar = Chr(0)

    End Sub

    Private Sub iM_b_2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles iM_B_2.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    Private Sub iM_b_3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles iM_B_3.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    Private Sub iM_b_4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles iM_B_4.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    Private Sub iM_b_5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles iM_B_5.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    Private Sub iM_b_6_KeyPress(sender As Object, e As KeyPressEventArgs) Handles iM_B_6.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    Private Sub iM_b_7_KeyPress(sender As Object, e As KeyPressEventArgs) Handles iM_B_7.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    Private Sub iM_M_1_TextChanged(sender As Object, e As EventArgs) Handles iM_M_1.TextChanged

    End Sub

    Private Sub iM_M_2_TextChanged(sender As Object, e As EventArgs) Handles iM_M_2.TextChanged

    End Sub

    ''' <summary>
    ''' tot can be entered by hand here, but the next change to any count runs resumar and
    ''' overwrites that entry.
    ''' </summary>
    Private Sub tot_Click(sender As Object, e As EventArgs) Handles tot.Click
        entrdat.modo_numeros = True
        entrdat.entdatos(Me.tot, Me, 0)
        entrdat.modo_numeros = False
    End Sub

    Private Sub tot_DoubleClick(sender As Object, e As EventArgs) Handles tot.DoubleClick
        entrdat.modo_numeros = True
        entrdat.entdatos(Me.tot, Me, 0)
        entrdat.modo_numeros = False

    End Sub

    Private Sub tot_KeyPress(sender As Object, e As KeyPressEventArgs) Handles tot.KeyPress

    End Sub

    Private Sub tot_TextChanged(sender As Object, e As EventArgs) Handles tot.TextChanged

    End Sub
End Class
