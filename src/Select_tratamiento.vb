' A picker form: choosing a row in DataGrid4 copies its first five cells into the n_lote, t_e_c_h,
' t_e_l, especie and p_tratamiento boxes and enables Button1. Four grid event handlers repeat the
' same copy, so single and double clicks on a cell or its content all select the row. Button1 then
' hides the form, keeping the copied values. Button2 clears them, disables Button1 and hides the
' form.
Imports System.Data.Odbc
Imports MySql.Data.MySqlClient
Public Class Select_tratamiento

    ''' <summary>
    ''' Clearing the fields and disabling Button1 means that when the form is shown again, it cannot
    ''' be confirmed until a row is picked anew.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        t_e_c_h.Text = ""
        t_e_l.Text = ""
        especie.Text = ""
        p_tratamiento.Text = ""
        n_lote.Text = ""
        Button1.Enabled = False
        Me.Hide()

    End Sub

    Private Sub DataGrid4_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellClick

        ' Header clicks report RowIndex -1, and reading Rows(-1) would throw.
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        ' Convert.ToString turns Nothing or DBNull into "", so a blank new row or one without a
        ' lot value is ignored and the earlier selection stays.
        If Convert.ToString(DataGrid4.Rows(e.RowIndex).Cells(0).Value) = "" Then
            Exit Sub
        End If

        Dim n_lot = DataGrid4.Rows(e.RowIndex).Cells(0).Value

        n_lote.Text = n_lot.ToString()
        ' Cells 1 to 4 hold Object values assigned straight to Text, relying on implicit
        ' conversion.
        t_e_c_h.Text = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        t_e_l.Text = DataGrid4.Rows(e.RowIndex).Cells(2).Value
        especie.Text = DataGrid4.Rows(e.RowIndex).Cells(3).Value
        p_tratamiento.Text = DataGrid4.Rows(e.RowIndex).Cells(4).Value
        Button1.Enabled = True
    End Sub
    ''' <summary>
    ''' Clicking cell content raises this and CellClick, so the same values are written twice.
    ''' </summary>
    Private Sub DataGrid4_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick


        If e.RowIndex < 0 Then
            Exit Sub
        End If

        If Convert.ToString(DataGrid4.Rows(e.RowIndex).Cells(0).Value) = "" Then
            Exit Sub
        End If

        Dim n_lot = DataGrid4.Rows(e.RowIndex).Cells(0).Value

        n_lote.Text = n_lot.ToString()
        t_e_c_h.Text = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        t_e_l.Text = DataGrid4.Rows(e.RowIndex).Cells(2).Value
        especie.Text = DataGrid4.Rows(e.RowIndex).Cells(3).Value
        p_tratamiento.Text = DataGrid4.Rows(e.RowIndex).Cells(4).Value
        Button1.Enabled = True
    End Sub
    Private Sub DataGrid4_CellContentDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellContentDoubleClick


        If e.RowIndex < 0 Then
            Exit Sub
        End If

        If Convert.ToString(DataGrid4.Rows(e.RowIndex).Cells(0).Value) = "" Then
            Exit Sub
        End If

        Dim n_lot = DataGrid4.Rows(e.RowIndex).Cells(0).Value


        n_lote.Text = n_lot.ToString()
        t_e_c_h.Text = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        t_e_l.Text = DataGrid4.Rows(e.RowIndex).Cells(2).Value
        especie.Text = DataGrid4.Rows(e.RowIndex).Cells(3).Value
        p_tratamiento.Text = DataGrid4.Rows(e.RowIndex).Cells(4).Value
        Button1.Enabled = True
    End Sub
    Private Sub DataGrid4_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellDoubleClick


        If e.RowIndex < 0 Then
            Exit Sub
        End If

        If Convert.ToString(DataGrid4.Rows(e.RowIndex).Cells(0).Value) = "" Then
            Exit Sub
        End If

        Dim n_lot = DataGrid4.Rows(e.RowIndex).Cells(0).Value


        n_lote.Text = n_lot.ToString()
        t_e_c_h.Text = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        t_e_l.Text = DataGrid4.Rows(e.RowIndex).Cells(2).Value
        especie.Text = DataGrid4.Rows(e.RowIndex).Cells(3).Value
        p_tratamiento.Text = DataGrid4.Rows(e.RowIndex).Cells(4).Value
        Button1.Enabled = True
    End Sub

    ''' <summary>
    ''' Hides without clearing, so the selected row's values remain in the text boxes.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Hide()

    End Sub
End Class
