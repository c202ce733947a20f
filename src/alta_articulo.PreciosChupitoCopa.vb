' Belongs to a form for entering an article and keeps eighteen pairs of price fields consistent
' through one tax percentage typed in iva. In each pair, the tps or cps box holds the amount
' before tax, and the tpc or cpc box with the same number holds the amount after tax. Leaving a
' before-tax box writes its amount plus the percentage into its partner. Leaving an after-tax box
' divides its amount by one plus the percentage, rounds to two decimals and writes the result
' back, using the valor and valor2 variables declared outside these methods. KeyPress handlers on
' all thirty-six boxes drop keys that SoloNumeros turns into 0; two buttons open the posventcomb
' dialog or hide this form.
Imports MySql.Data.MySqlClient.MySqlConnection
Imports MySql.Data.MySqlClient
Imports System
Imports System.Data.OleDb

Partial Public Class alta_articulo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Opens posventcomb as a modal dialog for the article currently in cod; this form waits until
    ''' the dialog closes.
    ''' </summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        ' The dialog is refreshed before the article code is handed to it and before it is shown,
        ' so it never opens with its previous contents.
        posventcomb.actualizar_ventcomb()
        ' Copies the article code as text into the dialog's idart box, so the dialog reads
        ' whatever cod holds at the moment of the click.
        posventcomb.idart.Text = cod.Text
        ' ShowDialog blocks here, so anything added after this line runs only once posventcomb has
        ' been closed.
        posventcomb.ShowDialog()

    End Sub


    ''' <summary>
    ''' This handler has no Handles clause and no body, so it does nothing unless it is attached to
    ''' an event some other way.
    ''' </summary>
    Private Sub posicion_TextChanged(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Like posicion_TextChanged, this handler has no Handles clause and no body.
    ''' </summary>
    Private Sub Label31_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' This handler is attached to Label43.Click but has no body, so clicking the label has no
    ''' effect.
    ''' </summary>
    Private Sub Label43_Click(sender As System.Object, e As System.EventArgs) Handles Label43.Click

    End Sub

    Private Sub c6_TextChanged(sender As System.Object, e As System.EventArgs) Handles c6.TextChanged

    End Sub

    ''' <summary>
    ''' Filters keys typed into tps1; the same three steps are repeated for every one of the
    ''' thirty-six price boxes below.
    ''' </summary>
    Private Sub tps1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tps1.KeyPress
        ' Asc turns the typed character into its numeric character code so that SoloNumeros can
        ' judge it.
        Dim ascii As Short = Asc(e.KeyChar)
        ' Only a result of zero has any effect; a nonzero result is not copied back into
        ' e.KeyChar, so SoloNumeros can block a key but cannot replace it.
        ascii = SoloNumeros(ascii)
        ' Setting Handled stops the character from reaching the box, but only typed keys pass
        ' through here; text assigned from code or pasted from the context menu does not raise
        ' KeyPress.
        If ascii = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Nothing is recalculated per keystroke; the partner box is updated only in tps1_Validated,
    ''' once focus leaves this box.
    ''' </summary>
    Private Sub tps1_TextChanged(sender As System.Object, e As System.EventArgs) Handles tps1.TextChanged

    End Sub

    ''' <summary>
    ''' Same key filter as tps1_KeyPress, applied to the second before-tax box.
    ''' </summary>
    Private Sub tps2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tps2.KeyPress
        Dim ascii As Short = Asc(e.KeyChar)
        ascii = SoloNumeros(ascii)
        If ascii = 0 Then e.Handled = True
    End Sub


    ''' <summary>
    ''' Same key filter, applied to an after-tax box; after-tax boxes accept exactly the same keys
    ''' as before-tax boxes.
    ''' </summary>
    Private Sub tpc3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tpc3.KeyPress
        Dim ascii As Short = Asc(e.KeyChar)
        ascii = SoloNumeros(ascii)
        If ascii = 0 Then e.Handled = True
    End Sub

    Private Sub tpc4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tpc4.KeyPress
        Dim ascii As Short = Asc(e.KeyChar)
        ascii = SoloNumeros(ascii)
        If ascii = 0 Then e.Handled = True
    End Sub

    Private Sub tpc5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tpc5.KeyPress
        Dim ascii As Short = Asc(e.KeyChar)
        ascii = SoloNumeros(ascii)
        If ascii = 0 Then e.Handled = True
    End Sub

    Private Sub tpc6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tpc6.KeyPress
        Dim ascii As Short = Asc(e.KeyChar)
        ascii = SoloNumeros(ascii)
        If ascii = 0 Then e.Handled = True
    End Sub

    Private Sub tpc7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tpc7.KeyPress
        Dim ascii As Short = Asc(e.KeyChar)
        ascii = SoloNumeros(ascii)
        If ascii = 0 Then e.Handled = True
    End Sub

    Private Sub tpc8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tpc8.KeyPress
        Dim ascii As Short = Asc(e.KeyChar)
        ascii = SoloNumeros(ascii)
        If ascii = 0 Then e.Handled = True
    End Sub

    Private Sub tpc9_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tpc9.KeyPress
        Dim ascii As Short = Asc(e.KeyChar)
        ascii = SoloNumeros(ascii)
        If ascii = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' The filters for tps3 through tps9 are the same, so changing which keys are allowed means
    ''' editing SoloNumeros or every one of these handlers.
    ''' </summary>
    Private Sub tps3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tps3.KeyPress
        Dim ascii As Short = Asc(e.KeyChar)
        ascii = SoloNumeros(ascii)
        If ascii = 0 Then e.Handled = True
    End Sub

    Private Sub tps4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tps4.KeyPress
        Dim ascii As Short = Asc(e.KeyChar)
        ascii = SoloNumeros(ascii)
        If ascii = 0 Then e.Handled = True
    End Sub

    Private Sub tps5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tps5.KeyPress
        Dim ascii As Short = Asc(e.KeyChar)
        ascii = SoloNumeros(ascii)
        If ascii = 0 Then e.Handled = True
    End Sub

    Private Sub tps6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tps6.KeyPress
        Dim ascii As Short = Asc(e.KeyChar)
        ascii = SoloNumeros(ascii)
        If ascii = 0 Then e.Handled = True
    End Sub

    Private Sub tps7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tps7.KeyPress
        Dim ascii As Short = Asc(e.KeyChar)
        ascii = SoloNumeros(ascii)
        If ascii = 0 Then e.Handled = True
    End Sub

    Private Sub tps8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tps8.KeyPress
        Dim ascii As Short = Asc(e.KeyChar)
        ascii = SoloNumeros(ascii)
        If ascii = 0 Then e.Handled = True
    End Sub

    Private Sub tps9_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tps9.KeyPress
        Dim ascii As Short = Asc(e.KeyChar)
        ascii = SoloNumeros(ascii)
        If ascii = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Same filter for the first after-tax box; these handlers run in the order the boxes are typed
    ''' into, not in the order they are listed here.
    ''' </summary>
    Private Sub tpc1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tpc1.KeyPress
        Dim ascii As Short = Asc(e.KeyChar)
        ascii = SoloNumeros(ascii)
        If ascii = 0 Then e.Handled = True
    End Sub

    Private Sub tpc2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles tpc2.KeyPress
        Dim ascii As Short = Asc(e.KeyChar)
        ascii = SoloNumeros(ascii)
        If ascii = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Key filter for the first box of the second group; the cps and cpc boxes follow the same
    ''' rules as the tps and tpc boxes.
    ''' </summary>
    Private Sub cps1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cps1.KeyPress
        Dim ascii As Short = Asc(e.KeyChar)
        ascii = SoloNumeros(ascii)
        If ascii = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' This handler is wired to cps1.TextChanged but has no body; the conversion happens in
    ''' cps1_Validated.
    ''' </summary>
    Private Sub cps1_TextChanged(sender As System.Object, e As System.EventArgs) Handles cps1.TextChanged

    End Sub

    Private Sub cps2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cps2.KeyPress
        Dim ascii As Short = Asc(e.KeyChar)
        ascii = SoloNumeros(ascii)
        If ascii = 0 Then e.Handled = True
    End Sub

    Private Sub cps3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cps3.KeyPress
        Dim ascii As Short = Asc(e.KeyChar)
        ascii = SoloNumeros(ascii)
        If ascii = 0 Then e.Handled = True
    End Sub

    Private Sub cps4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cps4.KeyPress
        Dim ascii As Short = Asc(e.KeyChar)
        ascii = SoloNumeros(ascii)
        If ascii = 0 Then e.Handled = True
    End Sub

    Private Sub cps5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cps5.KeyPress
        Dim ascii As Short = Asc(e.KeyChar)
        ascii = SoloNumeros(ascii)
        If ascii = 0 Then e.Handled = True
    End Sub

    Private Sub cps6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cps6.KeyPress
        Dim ascii As Short = Asc(e.KeyChar)
        ascii = SoloNumeros(ascii)
        If ascii = 0 Then e.Handled = True
    End Sub

    Private Sub cps7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cps7.KeyPress
        Dim ascii As Short = Asc(e.KeyChar)
        ascii = SoloNumeros(ascii)
        If ascii = 0 Then e.Handled = True
    End Sub

    Private Sub cps8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cps8.KeyPress
        Dim ascii As Short = Asc(e.KeyChar)
        ascii = SoloNumeros(ascii)
        If ascii = 0 Then e.Handled = True
    End Sub

    Private Sub cps9_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cps9.KeyPress
        Dim ascii As Short = Asc(e.KeyChar)
        ascii = SoloNumeros(ascii)
        If ascii = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Key filter for the first after-tax box of the second group.
    ''' </summary>
    Private Sub cpc1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cpc1.KeyPress
        Dim ascii As Short = Asc(e.KeyChar)
        ascii = SoloNumeros(ascii)
        If ascii = 0 Then e.Handled = True
    End Sub


    ''' <summary>
    ''' This handler has no body, so setting cpc1.Text from cps1_Validated triggers no further work
    ''' here.
    ''' </summary>
    Private Sub cpc1_TextChanged(sender As System.Object, e As System.EventArgs) Handles cpc1.TextChanged

    End Sub

    Private Sub cpc2_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cpc2.KeyPress
        Dim ascii As Short = Asc(e.KeyChar)
        ascii = SoloNumeros(ascii)
        If ascii = 0 Then e.Handled = True
    End Sub

    Private Sub cpc3_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cpc3.KeyPress
        Dim ascii As Short = Asc(e.KeyChar)
        ascii = SoloNumeros(ascii)
        If ascii = 0 Then e.Handled = True
    End Sub

    Private Sub cpc4_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cpc4.KeyPress
        Dim ascii As Short = Asc(e.KeyChar)
        ascii = SoloNumeros(ascii)
        If ascii = 0 Then e.Handled = True
    End Sub

    Private Sub cpc5_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cpc5.KeyPress
        Dim ascii As Short = Asc(e.KeyChar)
        ascii = SoloNumeros(ascii)
        If ascii = 0 Then e.Handled = True
    End Sub

    Private Sub cpc6_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cpc6.KeyPress
        Dim ascii As Short = Asc(e.KeyChar)
        ascii = SoloNumeros(ascii)
        If ascii = 0 Then e.Handled = True
    End Sub

    Private Sub cpc7_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cpc7.KeyPress
        Dim ascii As Short = Asc(e.KeyChar)
        ascii = SoloNumeros(ascii)
        If ascii = 0 Then e.Handled = True
    End Sub

    Private Sub cpc8_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cpc8.KeyPress
        Dim ascii As Short = Asc(e.KeyChar)
        ascii = SoloNumeros(ascii)
        If ascii = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Last key filter; the two groups each have nine pairs, numbered 1 to 9.
    ''' </summary>
    Private Sub cpc9_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles cpc9.KeyPress
        Dim ascii As Short = Asc(e.KeyChar)
        ascii = SoloNumeros(ascii)
        If ascii = 0 Then e.Handled = True
    End Sub

    ''' <summary>
    ''' Validated runs after focus leaves tps1 and validation succeeds. Setting tpc1.Text from code
    ''' does not raise tpc1.Validated, so the two directions do not call each other in a loop.
    ''' </summary>
    Private Sub tps1_Validated(sender As System.Object, e As System.EventArgs) Handles tps1.Validated
        ' The empty box is written back as "0" before the arithmetic, so the user sees 0 and the
        ' after-tax partner becomes 0 as long as iva holds a number.
        If tps1.Text = "" Then tps1.Text = "0"
        ' Both operands are text, so VB converts them to Double and adds them; this is arithmetic,
        ' not concatenation. The rate is read as a whole percent: net 100 at rate "21" gives 100 +
        ' 1 * 21 = 121. Unlike the reverse direction, the result is not rounded. An empty net
        ' field is written back as 0 first; an empty rate makes the text-to-number conversion
        ' throw InvalidCastException.
        tpc1.Text = tps1.Text + (tps1.Text / 100) * iva.Text
    End Sub

    ''' <summary>
    ''' Same forward calculation for pair 2; at rate "10", a net value of 50 gives 50 + 0.5 * 10 =
    ''' 55.
    ''' </summary>
    Private Sub tps2_Validated(sender As System.Object, e As System.EventArgs) Handles tps2.Validated
        If tps2.Text = "" Then tps2.Text = "0"

        ' The Double result is turned back into text in the current culture's format, and because
        ' it is not rounded it can show more than two decimals.
        tpc2.Text = tps2.Text + (tps2.Text / 100) * iva.Text
    End Sub

    ''' <summary>
    ''' Each forward handler reads iva at the moment focus leaves, so changing iva later does not
    ''' update boxes that have already been filled in.
    ''' </summary>
    Private Sub tps3_Validated(sender As System.Object, e As System.EventArgs) Handles tps3.Validated
        If tps3.Text = "" Then tps3.Text = "0"

        tpc3.Text = tps3.Text + (tps3.Text / 100) * iva.Text
    End Sub

    Private Sub tps4_Validated(sender As System.Object, e As System.EventArgs) Handles tps4.Validated
        If tps4.Text = "" Then tps4.Text = "0"

        tpc4.Text = tps4.Text + (tps4.Text / 100) * iva.Text
    End Sub

    Private Sub tps5_Validated(sender As System.Object, e As System.EventArgs) Handles tps5.Validated
        If tps5.Text = "" Then tps5.Text = "0"

        tpc5.Text = tps5.Text + (tps5.Text / 100) * iva.Text
    End Sub

    Private Sub tps6_Validated(sender As System.Object, e As System.EventArgs) Handles tps6.Validated
        If tps6.Text = "" Then tps6.Text = "0"

        tpc6.Text = tps6.Text + (tps6.Text / 100) * iva.Text
    End Sub

    Private Sub tps7_Validated(sender As System.Object, e As System.EventArgs) Handles tps7.Validated
        If tps7.Text = "" Then tps7.Text = "0"

        tpc7.Text = tps7.Text + (tps7.Text / 100) * iva.Text
    End Sub

    Private Sub tps8_Validated(sender As System.Object, e As System.EventArgs) Handles tps8.Validated
        If tps8.Text = "" Then tps8.Text = "0"

        tpc8.Text = tps8.Text + (tps8.Text / 100) * iva.Text
    End Sub

    ''' <summary>
    ''' Last forward handler of the first group; like the others, it changes only its own partner
    ''' box.
    ''' </summary>
    Private Sub tps9_Validated(sender As System.Object, e As System.EventArgs) Handles tps9.Validated
        If tps9.Text = "" Then tps9.Text = "0"

        tpc9.Text = tps9.Text + (tps9.Text / 100) * iva.Text
    End Sub

    ''' <summary>
    ''' The second group uses the same iva rate as the first, so both groups' after-tax prices
    ''' include the same percentage.
    ''' </summary>
    Private Sub cps1_Validated(sender As System.Object, e As System.EventArgs) Handles cps1.Validated
        If cps1.Text = "" Then cps1.Text = "0"

        ' Same arithmetic as tps1_Validated: a net value of 200 at rate "21" gives 200 + 2 * 21 =
        ' 242.
        cpc1.Text = cps1.Text + (cps1.Text / 100) * iva.Text
    End Sub

    Private Sub cps2_Validated(sender As System.Object, e As System.EventArgs) Handles cps2.Validated
        If cps2.Text = "" Then cps2.Text = "0"

        cpc2.Text = cps2.Text + (cps2.Text / 100) * iva.Text
    End Sub

    Private Sub cps3_Validated(sender As System.Object, e As System.EventArgs) Handles cps3.Validated
        If cps3.Text = "" Then cps3.Text = "0"

        cpc3.Text = cps3.Text + (cps3.Text / 100) * iva.Text
    End Sub

    Private Sub cps4_Validated(sender As System.Object, e As System.EventArgs) Handles cps4.Validated
        If cps4.Text = "" Then cps4.Text = "0"

        cpc4.Text = cps4.Text + (cps4.Text / 100) * iva.Text
    End Sub

    Private Sub cps5_Validated(sender As System.Object, e As System.EventArgs) Handles cps5.Validated
        If cps5.Text = "" Then cps5.Text = "0"

        cpc5.Text = cps5.Text + (cps5.Text / 100) * iva.Text
    End Sub

    Private Sub cps6_Validated(sender As System.Object, e As System.EventArgs) Handles cps6.Validated
        If cps6.Text = "" Then cps6.Text = "0"

        cpc6.Text = cps6.Text + (cps6.Text / 100) * iva.Text
    End Sub

    Private Sub cps7_Validated(sender As System.Object, e As System.EventArgs) Handles cps7.Validated
        If cps7.Text = "" Then cps7.Text = "0"

        cpc7.Text = cps7.Text + (cps7.Text / 100) * iva.Text
    End Sub

    Private Sub cps8_Validated(sender As System.Object, e As System.EventArgs) Handles cps8.Validated
        If cps8.Text = "" Then cps8.Text = "0"

        cpc8.Text = cps8.Text + (cps8.Text / 100) * iva.Text
    End Sub

    ''' <summary>
    ''' Last forward handler of the second group.
    ''' </summary>
    Private Sub cps9_Validated(sender As System.Object, e As System.EventArgs) Handles cps9.Validated
        If cps9.Text = "" Then cps9.Text = "0"

        cpc9.Text = cps9.Text + (cps9.Text / 100) * iva.Text
    End Sub

    ''' <summary>
    ''' This handler has no body; tps1 is changed only when tpc1 loses focus.
    ''' </summary>
    Private Sub tpc1_TextChanged(sender As System.Object, e As System.EventArgs) Handles tpc1.TextChanged

    End Sub

    ''' <summary>
    ''' Turns the after-tax amount back into the before-tax amount. The divisor is built as text in
    ''' the shared valor2 and valor variables, which every reverse handler overwrites before using
    ''' them.
    ''' </summary>
    Private Sub tpc1_Validated(sender As System.Object, e As System.EventArgs) Handles tpc1.Validated
        ' An empty after-tax box becomes "0", which divides to a before-tax value of 0.
        If tpc1.Text = "" Then tpc1.Text = "0"

        ' Pads a one-digit rate with a leading zero, so "4" becomes "04" and the divisor is 1.04,
        ' not 1.4. The padding assumes a whole rate of one or two digits, and for those the
        ' divisor equals 1 + rate/100.
        If Len(iva.Text) = 1 Then
            valor2 = "0" + iva.Text
        Else
            valor2 = iva.Text
        End If
        ' The divisor is built as text with the current culture's decimal separator, which the
        ' division reads back: "1,21" (or "1.21") becomes 1.21.
        valor = "1" + Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator + valor2
        ' Both operands are text, and the division converts each to Double. Math.Round to two
        ' places uses round-half-to-even by default. Example: 10 at rate "21" gives 10 / 1.21 =
        ' 8.264..., shown as 8.26. Sending 8.26 forward again gives 9.9946, not 10, so the two
        ' directions do not exactly undo each other.
        tps1.Text = Math.Round(tpc1.Text / valor, 2)
    End Sub

    ''' <summary>
    ''' Same reverse calculation for pair 2; 121 at rate "21" gives 121 / 1.21 = 100.
    ''' </summary>
    Private Sub tpc2_Validated(sender As System.Object, e As System.EventArgs) Handles tpc2.Validated
        If tpc2.Text = "" Then tpc2.Text = "0"

        If Len(iva.Text) = 1 Then
            valor2 = "0" + iva.Text
        Else
            valor2 = iva.Text
        End If
        ' All three operands here are strings, so + joins them as text. In the forward handlers, +
        ' has a Double on its right and adds numbers instead.
        valor = "1" + Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator + valor2
        ' With rate "4", an after-tax value of 52 gives 52 / 1.04 = 50.
        tps2.Text = Math.Round(tpc2.Text / valor, 2)
    End Sub

    ''' <summary>
    ''' This copy has no blank line after the empty check but is otherwise identical to
    ''' tpc1_Validated.
    ''' </summary>
    Private Sub tpc3_Validated(sender As System.Object, e As System.EventArgs) Handles tpc3.Validated
        If tpc3.Text = "" Then tpc3.Text = "0"
        If Len(iva.Text) = 1 Then
            valor2 = "0" + iva.Text
        Else
            valor2 = iva.Text
        End If
        valor = "1" + Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator + valor2
        tps3.Text = Math.Round(tpc3.Text / valor, 2)
    End Sub

    Private Sub tpc4_Validated(sender As System.Object, e As System.EventArgs) Handles tpc4.Validated
        If tpc4.Text = "" Then tpc4.Text = "0"

        If Len(iva.Text) = 1 Then
            valor2 = "0" + iva.Text
        Else
            valor2 = iva.Text
        End If
        valor = "1" + Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator + valor2
        tps4.Text = Math.Round(tpc4.Text / valor, 2)
    End Sub

    Private Sub tpc5_Validated(sender As System.Object, e As System.EventArgs) Handles tpc5.Validated
        If tpc5.Text = "" Then tpc5.Text = "0"

        If Len(iva.Text) = 1 Then
            valor2 = "0" + iva.Text
        Else
            valor2 = iva.Text
        End If
        valor = "1" + Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator + valor2
        tps5.Text = Math.Round(tpc5.Text / valor, 2)
    End Sub

    Private Sub tpc6_Validated(sender As System.Object, e As System.EventArgs) Handles tpc6.Validated
        If tpc6.Text = "" Then tpc6.Text = "0"

        If Len(iva.Text) = 1 Then
            valor2 = "0" + iva.Text
        Else
            valor2 = iva.Text
        End If
        valor = "1" + Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator + valor2
        tps6.Text = Math.Round(tpc6.Text / valor, 2)
    End Sub

    Private Sub tpc7_Validated(sender As System.Object, e As System.EventArgs) Handles tpc7.Validated
        If tpc7.Text = "" Then tpc7.Text = "0"

        If Len(iva.Text) = 1 Then
            valor2 = "0" + iva.Text
        Else
            valor2 = iva.Text
        End If
        valor = "1" + Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator + valor2
        tps7.Text = Math.Round(tpc7.Text / valor, 2)
    End Sub

    Private Sub tpc8_Validated(sender As System.Object, e As System.EventArgs) Handles tpc8.Validated
        If tpc8.Text = "" Then tpc8.Text = "0"

        If Len(iva.Text) = 1 Then
            valor2 = "0" + iva.Text
        Else
            valor2 = iva.Text
        End If
        valor = "1" + Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator + valor2
        tps8.Text = Math.Round(tpc8.Text / valor, 2)
    End Sub

    ''' <summary>
    ''' Last reverse handler of the first group.
    ''' </summary>
    Private Sub tpc9_Validated(sender As System.Object, e As System.EventArgs) Handles tpc9.Validated
        If tpc9.Text = "" Then tpc9.Text = "0"

        If Len(iva.Text) = 1 Then
            valor2 = "0" + iva.Text
        Else
            valor2 = iva.Text
        End If
        valor = "1" + Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator + valor2
        tps9.Text = Math.Round(tpc9.Text / valor, 2)
    End Sub

    ''' <summary>
    ''' Reverse calculation for the second group, using the same iva rate and the same shared valor
    ''' and valor2 variables.
    ''' </summary>
    Private Sub cpc1_Validated(sender As System.Object, e As System.EventArgs) Handles cpc1.Validated
        If cpc1.Text = "" Then cpc1.Text = "0"

        If Len(iva.Text) = 1 Then
            valor2 = "0" + iva.Text
        Else
            valor2 = iva.Text
        End If
        valor = "1" + Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator + valor2
        ' Writes the rounded before-tax amount into cps1; setting the text from code does not
        ' raise cps1.Validated, so the forward calculation is not run again.
        cps1.Text = Math.Round(cpc1.Text / valor, 2)
    End Sub

    Private Sub cpc2_Validated(sender As System.Object, e As System.EventArgs) Handles cpc2.Validated
        If cpc2.Text = "" Then cpc2.Text = "0"

        If Len(iva.Text) = 1 Then
            valor2 = "0" + iva.Text
        Else
            valor2 = iva.Text
        End If
        valor = "1" + Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator + valor2
        cps2.Text = Math.Round(cpc2.Text / valor, 2)
    End Sub

    Private Sub cpc3_Validated(sender As System.Object, e As System.EventArgs) Handles cpc3.Validated
        If cpc3.Text = "" Then cpc3.Text = "0"

        If Len(iva.Text) = 1 Then
            valor2 = "0" + iva.Text
        Else
            valor2 = iva.Text
        End If
        valor = "1" + Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator + valor2
        cps3.Text = Math.Round(cpc3.Text / valor, 2)
    End Sub

    Private Sub cpc4_Validated(sender As System.Object, e As System.EventArgs) Handles cpc4.Validated
        If cpc4.Text = "" Then cpc4.Text = "0"

        If Len(iva.Text) = 1 Then
            valor2 = "0" + iva.Text
        Else
            valor2 = iva.Text
        End If
        valor = "1" + Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator + valor2
        cps4.Text = Math.Round(cpc4.Text / valor, 2)
    End Sub

    Private Sub cpc5_Validated(sender As System.Object, e As System.EventArgs) Handles cpc5.Validated
        If cpc5.Text = "" Then cpc5.Text = "0"

        If Len(iva.Text) = 1 Then
            valor2 = "0" + iva.Text
        Else
            valor2 = iva.Text
        End If
        valor = "1" + Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator + valor2
        cps5.Text = Math.Round(cpc5.Text / valor, 2)
    End Sub

    Private Sub cpc6_Validated(sender As System.Object, e As System.EventArgs) Handles cpc6.Validated
        If cpc6.Text = "" Then cpc6.Text = "0"

        If Len(iva.Text) = 1 Then
            valor2 = "0" + iva.Text
        Else
            valor2 = iva.Text
        End If
        valor = "1" + Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator + valor2
        cps6.Text = Math.Round(cpc6.Text / valor, 2)
    End Sub


    Private Sub cpc7_Validated(sender As System.Object, e As System.EventArgs) Handles cpc7.Validated
        If cpc7.Text = "" Then cpc7.Text = "0"

        If Len(iva.Text) = 1 Then
            valor2 = "0" + iva.Text
        Else
            valor2 = iva.Text
        End If
        valor = "1" + Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator + valor2
        cps7.Text = Math.Round(cpc7.Text / valor, 2)
    End Sub


    Private Sub cpc8_Validated(sender As System.Object, e As System.EventArgs) Handles cpc8.Validated
        If cpc8.Text = "" Then cpc8.Text = "0"

        If Len(iva.Text) = 1 Then
            valor2 = "0" + iva.Text
        Else
            valor2 = iva.Text
        End If
        valor = "1" + Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator + valor2
        cps8.Text = Math.Round(cpc8.Text / valor, 2)
    End Sub


    ''' <summary>
    ''' Last reverse handler of the second group.
    ''' </summary>
    Private Sub cpc9_Validated(sender As System.Object, e As System.EventArgs) Handles cpc9.Validated
        If cpc9.Text = "" Then cpc9.Text = "0"

        If Len(iva.Text) = 1 Then
            valor2 = "0" + iva.Text
        Else
            valor2 = iva.Text
        End If
        valor = "1" + Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator + valor2
        cps9.Text = Math.Round(cpc9.Text / valor, 2)
    End Sub

    ''' <summary>
    ''' Closes the window by hiding it, so the form object and the contents of its price boxes stay
    ''' in place.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        ' Only CheckBox13 and CheckBox77 are cleared before hiding; the other controls keep their
        ' values.
        CheckBox13.Checked = False

        CheckBox77.Checked = False
        ' Hide does not dispose the form, so showing it again brings back this same instance.
        Me.Hide()

    End Sub


End Class
