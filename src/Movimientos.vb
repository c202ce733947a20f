''' <summary>
''' A form for choosing two dates from pop-up calendars, loading a movements grid and exporting it.
''' Each date text box ignores typing. Clicking it shows its calendar, choosing a day writes that
''' day into the box, and leaving the calendar hides it again. Button1 asks Form1 to fill the grid
''' using three id text boxes, then enables Button2, which hands DataGrid4 to Form1 for export.
''' </summary>
Public Class MOVIMIENTOS
    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles Label3.Click

    End Sub

    Private Sub TextBox1_Click(sender As Object, e As EventArgs) Handles fechalistados1.Click
        MC1.Visible = True
    End Sub

    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles fechalistados1.KeyPress
        ' Replacing the typed character with Chr(0) throws away every keystroke, so the box can
        ' only change through the calendar.
        e.KeyChar = Chr(0)
    End Sub

    Private Sub fechalistados1_SystemColorsChanged(sender As Object, e As EventArgs) Handles fechalistados1.SystemColorsChanged

    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles fechalistados1.TextChanged

    End Sub

    Private Sub MC1_DateChanged(sender As Object, e As DateRangeEventArgs) Handles MC1.DateChanged
        ' Only the start of the selected range is used; yyyy-MM-dd keeps a zero-padded
        ' year-month-day order.
        fechalistados1.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC1_LostFocus(sender As Object, e As EventArgs) Handles MC1.LostFocus
        ' Losing focus hides the calendar, and clicking the text box again shows it.
        MC1.Visible = False
    End Sub

    Private Sub MC2_DateChanged(sender As Object, e As DateRangeEventArgs) Handles MC2.DateChanged
        fechalistados2.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub fechalistados2_Click(sender As Object, e As EventArgs) Handles fechalistados2.Click
        MC2.Visible = True
    End Sub

    Private Sub fechalistados2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles fechalistados2.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles fechalistados2.TextChanged

    End Sub

    Private Sub MC2_LostFocus(sender As Object, e As EventArgs) Handles MC2.LostFocus
        MC2.Visible = False
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The ids are passed as text taken straight from the boxes.
        Form1.showgrid_MOVIMIENTOS(Id_usu.Text, id_empre.Text, id_esta.Text)
        ' Export becomes available once a load has run.
        Me.Button2.Enabled = True
    End Sub

    Private Sub USUARIOSlistados_KeyPress(sender As Object, e As KeyPressEventArgs) Handles USUARIOSlistados.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    Private Sub USUARIOSlistados_SelectedIndexChanged(sender As Object, e As EventArgs) Handles USUARIOSlistados.SelectedIndexChanged

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Form1 exports whatever DataGrid4 holds at this moment.
        Form1.Exportar(Me.DataGrid4)
    End Sub

    Private Sub lP_ActualizaGrid()
    
    End Sub

    Private Sub listfich_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub tipo_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.KeyChar = Chr(0)
    End Sub
End Class
