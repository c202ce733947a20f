' Recalculates each tax-inclusive price box (pc4 to pc9) from its matching net price box (ps4 to
' ps9) once that box is validated, using the tax percentage in iva. The result is rounded to two
' decimals and then passed through Form1.poner_ceros_importes. Three check boxes attach extra
' price tab pages to Precio or detach them. An emptied quantity box falls back to 1.
Partial Public Class alta_articulo
    Inherits System.Windows.Forms.Form

    Private Sub ps4_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles ps4.Validated
        If ps4.Text = "" Then
            ps4.Text = "0"
        End If
        ' The net price plus that price times iva divided by 100, rounded to two places. For
        ' example, ps4 = 100 and iva = 21 give 100 + 1 × 21 = 121. An empty box was set to "0"
        ' just above, so CDbl gets a number and the result is 0. CDbl reads the text with the
        ' current culture's decimal separator.
        pc4.Text = Math.Round(CDbl(ps4.Text) + (CDbl(ps4.Text) / 100 * CDbl(iva.Text)), 2)
        pc4.Text = Form1.poner_ceros_importes(pc4.Text)
    End Sub
    Private Sub ps7_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles ps7.Validated
        If ps7.Text = "" Then
            ps7.Text = "0"
        End If
        pc7.Text = Math.Round(CDbl(ps7.Text) + (CDbl(ps7.Text) / 100 * CDbl(iva.Text)), 2)
        pc7.Text = Form1.poner_ceros_importes(pc7.Text)
    End Sub
    Private Sub ps8_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles ps8.Validated
        If ps8.Text = "" Then
            ps8.Text = "0"
        End If
        pc8.Text = Math.Round(CDbl(ps8.Text) + (CDbl(ps8.Text) / 100 * CDbl(iva.Text)), 2)
        pc8.Text = Form1.poner_ceros_importes(pc8.Text)
    End Sub
    Private Sub ps9_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles ps9.Validated
        If ps9.Text = "" Then
            ps9.Text = "0"
        End If
        pc9.Text = Math.Round(CDbl(ps9.Text) + (CDbl(ps9.Text) / 100 * CDbl(iva.Text)), 2)
        pc9.Text = Form1.poner_ceros_importes(pc9.Text)
    End Sub
    Private Sub ps5_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles ps5.Validated
        If ps5.Text = "" Then
            ps5.Text = "0"
        End If
        pc5.Text = Math.Round(CDbl(ps5.Text) + (CDbl(ps5.Text) / 100 * CDbl(iva.Text)), 2)
        pc5.Text = Form1.poner_ceros_importes(pc5.Text)
    End Sub
    Private Sub ps6_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles ps6.Validated
        If ps6.Text = "" Then
            ps6.Text = "0"
        End If
        pc6.Text = Math.Round(CDbl(ps6.Text) + (CDbl(ps6.Text) / 100 * CDbl(iva.Text)), 2)
        pc6.Text = Form1.poner_ceros_importes(pc6.Text)
    End Sub
    Private Sub CheckBox2_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox2.CheckedChanged
        ' Setting Parent to Nothing takes the page out of Precio, hiding it, while keeping its
        ' controls and their values. Checking the box again puts the page back.
        If CheckBox2.Checked = True Then
            TabPage2.Parent = Precio
        Else
            TabPage2.Parent = Nothing
        End If
    End Sub
    Private Sub CheckBox3_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox3.CheckedChanged
        If CheckBox3.Checked = True Then
            TabPage3.Parent = Precio
        Else
            TabPage3.Parent = Nothing
        End If
    End Sub
    Private Sub CheckBox4_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles CheckBox4.CheckedChanged
        If CheckBox4.Checked = True Then
            TabPage4.Parent = Precio
        Else
            TabPage4.Parent = Nothing
        End If
    End Sub


    Private Sub Label28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label28.Click

    End Sub

    Private Sub TextBox37_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cant_ingre.TextChanged
        ' An emptied quantity box becomes "1". Changing Text here raises TextChanged once more,
        ' but the text is no longer empty, so it does not repeat.
        If cant_ingre.Text = "" Then
            cant_ingre.Text = "1"
        End If
    End Sub
End Class
