''' <summary>
''' Form with two date fields, each filled from a month calendar that pops up on a click, plus
''' buttons acting on the grid DataGrid4. Clicking a date box shows its calendar, picking a date
''' writes it back as text, and leaving the calendar hides it again. Export and refresh are handed
''' to the shared Form1 instance.
''' </summary>
Public Class NOTIFICACIONES

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' Form1.Exportar gets the grid control itself, not a copy of its rows.
        Form1.Exportar(DataGrid4)
    End Sub
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ' Hide keeps this instance and its field and grid contents, so the form can be shown again
        ' as it was.
        Hide()
    End Sub

    Private Sub NOTIFICACIONES_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load


    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Form1.show_NOTIFICACIONES()
    End Sub

    Private Sub MC1_DateChanged(sender As System.Object, e As System.Windows.Forms.DateRangeEventArgs) Handles MC1.DateChanged
        ' The yyyy-MM-dd pattern gives a zero-padded four-digit year, then month, then day, so
        ' each field holds a fixed-width, sortable text.
        fechalistados1.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC1_DateSelected(sender As System.Object, e As System.Windows.Forms.DateRangeEventArgs) Handles MC1.DateSelected
        fechalistados1.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    ''' <summary>
    ''' Closing on focus loss makes the calendar behave as a drop-down.
    ''' </summary>
    Private Sub MC1_LostFocus(sender As System.Object, e As System.EventArgs) Handles MC1.LostFocus
        MC1.Visible = False
    End Sub

    Private Sub MC2_DateChanged(sender As System.Object, e As System.Windows.Forms.DateRangeEventArgs) Handles MC2.DateChanged
        fechalistados2.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub fechalistados2_Click(sender As System.Object, e As System.EventArgs) Handles fechalistados2.Click
        MC2.Visible = True
    End Sub

    Private Sub fechalistados2_KeyPress(sender As System.Object, e As System.Windows.Forms.KeyPressEventArgs) Handles fechalistados2.KeyPress
        ' Replacing each key with ChrW(0) drops it, so this field changes only through MC2.
        e.KeyChar = ChrW(0)
    End Sub

    Private Sub TextBox2_TextChanged(sender As System.Object, e As System.EventArgs) Handles fechalistados2.TextChanged

    End Sub
    Private Sub MC2_DateSelected(sender As System.Object, e As System.Windows.Forms.DateRangeEventArgs) Handles MC2.DateSelected
        ' DateChanged and DateSelected write the same text, so both keyboard moves and mouse picks
        ' update the field.
        fechalistados2.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC2_LostFocus(sender As System.Object, e As System.EventArgs) Handles MC2.LostFocus
        MC2.Visible = False
    End Sub

    Private Sub fechalistados1_Click(sender As System.Object, e As System.EventArgs) Handles fechalistados1.Click
        ' MC1 stays visible until it loses focus.
        MC1.Visible = True
    End Sub

    Private Sub fechalistados1_TextChanged(sender As System.Object, e As System.EventArgs) Handles fechalistados1.TextChanged

    End Sub
    Private Sub DataGrid4_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick

    End Sub
End Class
