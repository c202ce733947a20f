''' <summary>
''' Totals a cash count: when a coin or note count box changes, the count is multiplied by a fixed
''' value into a matching read-only amount box, and then all fifteen amount boxes are added again
''' into tot. Counts, tot, IMP_INGRE and desc are edited through entrdat.entdatos, with the shared
''' modo_numeros switched on only around numeric entries. Button3 copies tot into IMP_INGRE. Button2
''' turns that figure to comma decimals and hands it, with desc, to TPV.ESTABLECER_saldo_a_caja and
''' to anot_ini. Button1 and Button2 hide the form instead of closing it, so entered values stay
''' until RESET_DATOS zeroes them.
''' </summary>
Public Class Conteo_monedas_billetes

    ''' <summary>
    ''' True while entdatos is editing desc. desc_TextChanged checks it so that text changes made
    ''' during that entry do not open a second, nested entry.
    ''' </summary>
    Private desc_en_entrada As Boolean = False

    Private Sub IMP_INGRE_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IMP_INGRE.Click

        ' modo_numeros is shared state on entrdat, so it is switched on only for this call and
        ' cleared right after. Leaving it on would put later entries, such as the one for desc,
        ' into numeric mode too.
        entrdat.modo_numeros = True
        entrdat.entdatos(IMP_INGRE, Me, 0)
        entrdat.modo_numeros = False

    End Sub

    ''' <summary>
    ''' Double click repeats the click handler's steps, so either gesture opens the same numeric
    ''' entry.
    ''' </summary>
    Private Sub IMP_INGRE_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IMP_INGRE.DoubleClick

        entrdat.modo_numeros = True
        entrdat.entdatos(IMP_INGRE, Me, 0)
        entrdat.modo_numeros = False

    End Sub

    ''' <summary>
    ''' Nothing reacts to IMP_INGRE changing, so an amount typed here does not alter tot or the row
    ''' amounts.
    ''' </summary>
    Private Sub IMP_INGRE_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IMP_INGRE.TextChanged


    End Sub

    ''' <summary>
    ''' Setting a count box to "0" fires its TextChanged handler when the text actually changes, so
    ''' each row amount and then tot are recomputed to zero one at a time. IMP_INGRE is set
    ''' directly, with a comma decimal, matching what Button2 sends on. desc is left as it is.
    ''' </summary>
    Sub RESET_DATOS()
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
        IMP_INGRE.Text = "0,00"

    End Sub

    ''' <summary>
    ''' Adds the fifteen row amount boxes, eight coin rows and seven note rows, and writes the sum
    ''' to tot. CDbl parses each box with the current culture, so this relies on
    ''' Form1.poner_ceros_importes producing text that the culture reads. If any box fails to parse,
    ''' the Catch swallows the error and tot keeps its previous value rather than showing a partial
    ''' sum.
    ''' </summary>
    Sub resumar()
        Try
            ' The Double sum is turned back into text by the default conversion, with no fixed
            ' decimals, so a sum of exactly 15 leaves "15", not "15,00".
            tot.Text = CDbl(iM_M_1.Text) + _
        CDbl(iM_M_2.Text) + _
        CDbl(iM_M_3.Text) + _
        CDbl(iM_M_4.Text) + _
        CDbl(iM_M_5.Text) + _
       CDbl(iM_M_6.Text) + _
       CDbl(iM_M_7.Text) + _
       CDbl(iM_M_8.Text) + _
       CDbl(iM_B_1.Text) + _
       CDbl(iM_B_2.Text) + _
       CDbl(iM_B_3.Text) + _
       CDbl(iM_B_4.Text) + _
       CDbl(iM_B_5.Text) + _
       CDbl(iM_B_6.Text) + _
       CDbl(iM_B_7.Text)

        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Every count box, m_1 to M_8 and B_1 to B_7, is wired like this: click and double click both
    ''' open numeric entry on that box. Any change that entry makes to the box's text then runs that
    ''' box's TextChanged handler below.
    ''' </summary>
    Private Sub m_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_1.Click

        entrdat.modo_numeros = True
        entrdat.entdatos(m_1, Me, 0)
        entrdat.modo_numeros = False

    End Sub

    Private Sub m_1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_1.DoubleClick

        entrdat.modo_numeros = True
        entrdat.entdatos(m_1, Me, 0)
        entrdat.modo_numeros = False

    End Sub

    Private Sub m_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_2.Click

        entrdat.modo_numeros = True
        entrdat.entdatos(M_2, Me, 0)
        entrdat.modo_numeros = False


    End Sub

    Private Sub m_2_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_2.DoubleClick

        entrdat.modo_numeros = True
        entrdat.entdatos(M_2, Me, 0)
        entrdat.modo_numeros = False


    End Sub

    Private Sub m_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_3.Click

        entrdat.modo_numeros = True
        entrdat.entdatos(M_3, Me, 0)
        entrdat.modo_numeros = False


    End Sub

    Private Sub m_3_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_3.DoubleClick

        entrdat.modo_numeros = True
        entrdat.entdatos(M_3, Me, 0)
        entrdat.modo_numeros = False


    End Sub

    Private Sub m_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_4.Click

        entrdat.modo_numeros = True
        entrdat.entdatos(M_4, Me, 0)
        entrdat.modo_numeros = False


    End Sub

    Private Sub m_4_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_4.DoubleClick

        entrdat.modo_numeros = True
        entrdat.entdatos(M_4, Me, 0)
        entrdat.modo_numeros = False


    End Sub

    Private Sub m_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_5.Click

        entrdat.modo_numeros = True
        entrdat.entdatos(M_5, Me, 0)
        entrdat.modo_numeros = False


    End Sub

    Private Sub m_5_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_5.DoubleClick

        entrdat.modo_numeros = True
        entrdat.entdatos(M_5, Me, 0)
        entrdat.modo_numeros = False


    End Sub

    Private Sub m_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_6.Click

        entrdat.modo_numeros = True
        entrdat.entdatos(M_6, Me, 0)
        entrdat.modo_numeros = False


    End Sub

    Private Sub m_6_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_6.DoubleClick

        entrdat.modo_numeros = True
        entrdat.entdatos(M_6, Me, 0)
        entrdat.modo_numeros = False


    End Sub

    Private Sub m_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_7.Click

        entrdat.modo_numeros = True
        entrdat.entdatos(M_7, Me, 0)
        entrdat.modo_numeros = False


    End Sub

    Private Sub m_7_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_7.DoubleClick

        entrdat.modo_numeros = True
        entrdat.entdatos(M_7, Me, 0)
        entrdat.modo_numeros = False


    End Sub

    Private Sub m_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_8.Click

        entrdat.modo_numeros = True
        entrdat.entdatos(M_8, Me, 0)
        entrdat.modo_numeros = False


    End Sub

    Private Sub m_8_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_8.DoubleClick

        entrdat.modo_numeros = True
        entrdat.entdatos(M_8, Me, 0)
        entrdat.modo_numeros = False


    End Sub

    Private Sub b_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_1.Click

        entrdat.modo_numeros = True
        entrdat.entdatos(B_1, Me, 0)
        entrdat.modo_numeros = False


    End Sub

    Private Sub b_1_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_1.DoubleClick

        entrdat.modo_numeros = True
        entrdat.entdatos(B_1, Me, 0)
        entrdat.modo_numeros = False


    End Sub

    Private Sub b_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_2.Click

        entrdat.modo_numeros = True
        entrdat.entdatos(B_2, Me, 0)
        entrdat.modo_numeros = False


    End Sub

    Private Sub b_2_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_2.DoubleClick

        entrdat.modo_numeros = True
        entrdat.entdatos(B_2, Me, 0)
        entrdat.modo_numeros = False


    End Sub

    Private Sub b_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_3.Click

        entrdat.modo_numeros = True
        entrdat.entdatos(B_3, Me, 0)
        entrdat.modo_numeros = False


    End Sub

    Private Sub b_3_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_3.DoubleClick

        entrdat.modo_numeros = True
        entrdat.entdatos(B_3, Me, 0)
        entrdat.modo_numeros = False


    End Sub

    Private Sub b_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_4.Click

        entrdat.modo_numeros = True
        entrdat.entdatos(B_4, Me, 0)
        entrdat.modo_numeros = False


    End Sub

    Private Sub b_4_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_4.DoubleClick

        entrdat.modo_numeros = True
        entrdat.entdatos(B_4, Me, 0)
        entrdat.modo_numeros = False


    End Sub

    Private Sub b_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_5.Click

        entrdat.modo_numeros = True
        entrdat.entdatos(B_5, Me, 0)
        entrdat.modo_numeros = False


    End Sub

    Private Sub b_5_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_5.DoubleClick

        entrdat.modo_numeros = True
        entrdat.entdatos(B_5, Me, 0)
        entrdat.modo_numeros = False


    End Sub

    Private Sub b_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_6.Click

        entrdat.modo_numeros = True
        entrdat.entdatos(B_6, Me, 0)
        entrdat.modo_numeros = False


    End Sub

    Private Sub b_6_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_6.DoubleClick

        entrdat.modo_numeros = True
        entrdat.entdatos(B_6, Me, 0)
        entrdat.modo_numeros = False


    End Sub

    Private Sub b_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_7.Click

        entrdat.modo_numeros = True
        entrdat.entdatos(B_7, Me, 0)
        entrdat.modo_numeros = False


    End Sub

    Private Sub b_7_DoubleClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_7.DoubleClick

        entrdat.modo_numeros = True
        entrdat.entdatos(B_7, Me, 0)
        entrdat.modo_numeros = False


    End Sub

    Private Sub m_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_1.TextChanged
        Try
            ' Row amount is count times face value. For example, 7 one-cent coins give 7 * 0,01 =
            ' 0,07. The face value is a numeric literal, so it reads as one cent under any culture.
            iM_M_1.Text = Form1.poner_ceros_importes(CDbl(m_1.Text) * 0.01)
        Catch
            iM_M_1.Text = Form1.poner_ceros_importes(0)
        End Try

        ' Runs outside the Try, so the total is recomputed even when the count is not numeric. In
        ' that case the row amount is zero.
        resumar()
    End Sub
    Private Sub M_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_2.TextChanged
        Try
            ' Example: 3 coins in this row give 3 * 0,02 = 0,06 before poner_ceros_importes
            ' formats it.
            iM_M_2.Text = Form1.poner_ceros_importes(CDbl(M_2.Text) * 0.02)
        Catch
            iM_M_2.Text = Form1.poner_ceros_importes(0)
        End Try


        resumar()
    End Sub
    Private Sub M_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_3.TextChanged
        Try
            iM_M_3.Text = Form1.poner_ceros_importes(CDbl(M_3.Text) * 0.05)
        Catch
            iM_M_3.Text = Form1.poner_ceros_importes(0)
        End Try

        resumar()
    End Sub
    Private Sub M_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_4.TextChanged
        Try
            iM_M_4.Text = Form1.poner_ceros_importes(CDbl(M_4.Text) * 0.1)
        Catch
            iM_M_4.Text = Form1.poner_ceros_importes(0)
        End Try
        resumar()
    End Sub
    Private Sub M_5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_5.TextChanged

        Try
            ' Example: 4 coins give 4 * 0,2 = 0,8.
            iM_M_5.Text = Form1.poner_ceros_importes(CDbl(M_5.Text) * 0.2)
        Catch
            iM_M_5.Text = Form1.poner_ceros_importes(0)
        End Try
        resumar()

    End Sub
    Private Sub M_6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_6.TextChanged
        Try
            iM_M_6.Text = Form1.poner_ceros_importes(CDbl(M_6.Text) * 0.5)
        Catch
            iM_M_6.Text = Form1.poner_ceros_importes(0)
        End Try
        resumar()
    End Sub
    Private Sub M_7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_7.TextChanged
        Try
            ' From this row on, the value is a string converted by CDbl. A whole number such as
            ' "1" parses the same under any culture, so the result matches a numeric literal: 6
            ' coins give 6.
            iM_M_7.Text = Form1.poner_ceros_importes(CDbl(M_7.Text) * CDbl("1"))
        Catch
            iM_M_7.Text = Form1.poner_ceros_importes(0)
        End Try
        resumar()
    End Sub
    Private Sub M_8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_8.TextChanged
        Try
            iM_M_8.Text = Form1.poner_ceros_importes(CDbl(M_8.Text) * CDbl("2"))
        Catch
            iM_M_8.Text = Form1.poner_ceros_importes(0)
        End Try

        resumar()
    End Sub
    Private Sub B_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_1.TextChanged
        Try
            ' Note rows use the same scheme: 3 notes here give 3 * 5 = 15.
            iM_B_1.Text = Form1.poner_ceros_importes(CDbl(B_1.Text) * CDbl("5"))
        Catch
            iM_B_1.Text = Form1.poner_ceros_importes(0)
        End Try
        resumar()
    End Sub
    Private Sub B_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_2.TextChanged
        Try
            iM_B_2.Text = Form1.poner_ceros_importes(CDbl(B_2.Text) * CDbl("10"))
        Catch
            iM_B_2.Text = Form1.poner_ceros_importes(0)
        End Try
        resumar()
    End Sub
    Private Sub B_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_3.TextChanged
        Try
            iM_B_3.Text = Form1.poner_ceros_importes(CDbl(B_3.Text) * CDbl("20"))
        Catch
            iM_B_3.Text = Form1.poner_ceros_importes(0)
        End Try
        resumar()
    End Sub
    Private Sub B_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_4.TextChanged
        Try
            iM_B_4.Text = Form1.poner_ceros_importes(CDbl(B_4.Text) * CDbl("50"))
        Catch
            iM_B_4.Text = Form1.poner_ceros_importes(0)
        End Try
        resumar()
    End Sub
    Private Sub B_5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_5.TextChanged
        Try
            ' Example: 2 notes give 2 * 100 = 200.
            iM_B_5.Text = Form1.poner_ceros_importes(CDbl(B_5.Text) * CDbl("100"))
        Catch
            iM_B_5.Text = Form1.poner_ceros_importes(0)
        End Try
        resumar()
    End Sub
    Private Sub B_6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_6.TextChanged
        Try
            iM_B_6.Text = Form1.poner_ceros_importes(CDbl(B_6.Text) * CDbl("200"))
        Catch
            iM_B_6.Text = Form1.poner_ceros_importes(0)
        End Try
        resumar()
    End Sub
    Private Sub B_7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_7.TextChanged
        Try
            ' Largest row: a count of 4 gives 4 * 500 = 2000, which resumar adds to tot like every
            ' other row.
            iM_B_7.Text = Form1.poner_ceros_importes(CDbl(B_7.Text) * CDbl("500"))
        Catch
            iM_B_7.Text = Form1.poner_ceros_importes(0)
        End Try
        resumar()
    End Sub

    ''' <summary>
    ''' Copies tot's text as it stands, including resumar's unformatted conversion. tot may also
    ''' hold a value typed in directly through tot_Click.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        IMP_INGRE.Text = tot.Text

    End Sub

    ''' <summary>
    ''' Hides the form without calling TPV or touching anot_ini. Every count stays filled for the
    ''' next time the form is shown.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Hide()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Turns any dot into a comma, so "12.50" becomes "12,50". The rewritten text is stored
        ' back in IMP_INGRE before use, so TPV and anot_ini both receive the same string.
        IMP_INGRE.Text = Replace(IMP_INGRE.Text, ".", ",")
        ' The same amount text goes as the first and third arguments, with desc's text between
        ' them.
        TPV.ESTABLECER_saldo_a_caja(IMP_INGRE.Text, desc.Text, IMP_INGRE.Text)

        ' anot_ini gets the amount only after TPV has been called, and the form is hidden last.
        anot_ini.TextBox1.Text = IMP_INGRE.Text
        Me.Hide()

    End Sub

    ''' <summary>
    ''' Load does no setup, so showing the form again does not clear earlier counts.
    ''' </summary>
    Private Sub Conteo_monedas_billetes_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub desc_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles desc.Click

        ' desc entry runs without modo_numeros, so entrdat uses its default mode. The flag is
        ' raised first so that desc_TextChanged returns at once while this entry changes desc's
        ' text.
        desc_en_entrada = True
        entrdat.entdatos(desc, Me, 0)
        desc_en_entrada = False

    End Sub

    Private Sub iM_M_1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles iM_M_1.KeyPress
        ' Replacing the typed character with the null character discards the key. The amount boxes
        ' therefore cannot be typed into and change only through the count handlers; each iM_ box
        ' down to iM_B_7 does the same.
        e.KeyChar = Convert.ToChar(0)

    End Sub

    Private Sub iM_M_2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles iM_M_2.KeyPress
        e.KeyChar = Convert.ToChar(0)

    End Sub

    Private Sub iM_M_3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles iM_M_3.KeyPress
        e.KeyChar = Convert.ToChar(0)

    End Sub

    Private Sub iM_M_4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles iM_M_4.KeyPress
        e.KeyChar = Convert.ToChar(0)

    End Sub

    Private Sub iM_M_5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles iM_M_5.KeyPress
        e.KeyChar = Convert.ToChar(0)

    End Sub

    Private Sub iM_M_6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles iM_M_6.KeyPress
        e.KeyChar = Convert.ToChar(0)

    End Sub

    Private Sub iM_M_7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles iM_M_7.KeyPress
        e.KeyChar = Convert.ToChar(0)

    End Sub

    Private Sub iM_M_8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles iM_M_8.KeyPress
        e.KeyChar = Convert.ToChar(0)

    End Sub

    Private Sub iM_b_1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles iM_B_1.KeyPress
        e.KeyChar = Convert.ToChar(0)

    End Sub

    Private Sub iM_b_2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles iM_B_2.KeyPress
        e.KeyChar = Convert.ToChar(0)

    End Sub

    Private Sub iM_b_3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles iM_B_3.KeyPress
        e.KeyChar = Convert.ToChar(0)

    End Sub

    Private Sub iM_b_4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles iM_B_4.KeyPress
        e.KeyChar = Convert.ToChar(0)

    End Sub

    Private Sub iM_b_5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles iM_B_5.KeyPress
        e.KeyChar = Convert.ToChar(0)

    End Sub

    Private Sub iM_b_6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles iM_B_6.KeyPress
        e.KeyChar = Convert.ToChar(0)

    End Sub

    Private Sub iM_b_7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles iM_B_7.KeyPress
        e.KeyChar = Convert.ToChar(0)

    End Sub

    Private Sub tot_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tot.Click
        ' tot can be overwritten through entry, but the next successful resumar, run by any count
        ' change, replaces that value with the computed sum.
        entrdat.modo_numeros = True
        entrdat.entdatos(tot, Me, 0)
        entrdat.modo_numeros = False
    End Sub

    Private Sub tot_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles tot.DoubleClick
        entrdat.modo_numeros = True
        entrdat.entdatos(tot, Me, 0)
        entrdat.modo_numeros = False
    End Sub

    ''' <summary>
    ''' Opens entry whenever desc changes outside an entry, for example when code assigns its text.
    ''' </summary>
    Private Sub desc_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles desc.TextChanged
        ' Without this check, each change made by entdatos would run this handler again and open
        ' another entry.
        If desc_en_entrada Then Return
        ' Set before the call so that nested TextChanged events return at once. Cleared after, so
        ' the next outside change opens entry again.
        desc_en_entrada = True
        entrdat.entdatos(desc, Me, 0)
        desc_en_entrada = False
    End Sub
End Class
