' Handles the label-printing window's print queue and its choice of label format. The
' queue-clearing button asks for confirmation in the language set by My.Settings.idioma, then has
' Form1 empty the queue and refresh its grid. The print button copies the article id of every
' DataGrid1 row into the shared valor array, sets id_valor to 0 and calls the print routine for
' the checked format radio button. The format radio buttons' handlers, when checked, store a
' format code in My.Settings.tipo_etiqueta and show only the matching preview panel. The search
' box and its button both reload the article list through Form1 using the current text.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Security.AccessControl
Imports System.Media


Partial Public Class etiquetas
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGridView
    Friend WithEvents que As System.Windows.Forms.TextBox

    ''' <summary>
    ''' Any idioma value other than "2" or "3", including "1" and unknown values, shows the Spanish
    ''' prompt. Every branch makes the same two calls on Yes: it clears the queue first and then
    ''' refreshes the grid so the grid shows the emptied queue. On No nothing happens.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click

        Select Case My.Settings.idioma
            Case "1" 'ESPAÑOL
                If MessageBox.Show("¿Desea vaciar la cola de impresion ? ", "D-TPV ", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.Yes Then
                    Form1.vaciar_COLA_IMPRESION()
                    Form1.showgrid_cola_impre()
                Else

                End If
            Case "2" 'FRANCES
                If MessageBox.Show("Voulez-vous vider la file d'attente d'impression? ", "D-TPV ", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.Yes Then
                    Form1.vaciar_COLA_IMPRESION()
                    Form1.showgrid_cola_impre()
                Else

                End If
            Case "3" 'INGLES

                If MessageBox.Show("Do you want to empty the print queue?", "D-TPV", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.Yes Then
                    Form1.vaciar_COLA_IMPRESION()
                    Form1.showgrid_cola_impre()
                Else

                End If
            Case Else
                If MessageBox.Show("¿Desea vaciar la cola de impresion ? ", "D-TPV ", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.Yes Then
                    Form1.vaciar_COLA_IMPRESION()
                    Form1.showgrid_cola_impre()
                Else

                End If
        End Select
    End Sub
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click

        If DataGrid1.RowCount < 0 Then Exit Sub


        ' The empty Catch swallows any error from clearing the three arrays, such as an array that
        ' was never allocated (Nothing), so printing still goes ahead.
        Try
            Array.Clear(valor_P_o, 0, valor_P_o.Length)
            Array.Clear(valor_f_d, 0, valor_f_d.Length)
            Array.Clear(valor_f_h, 0, valor_f_h.Length)
        Catch
        End Try

        ' ReDim without Preserve discards earlier contents and gives valor one slot per grid row,
        ' so 3 rows give valor(0) to valor(2).
        ReDim valor(0 To DataGrid1.RowCount - 1)

        Dim cadena1 As String
        cadena1 = "'"
        Dim i As Integer
        Dim j As Integer
        i = 0
        ' i advances in step with j, so row j's id_articulo lands in valor(j). For example, rows
        ' with ids 10, 11 and 12 give valor = {10, 11, 12}.
        For j = 0 To DataGrid1.RowCount - 1
            valor(i) = DataGrid1.Rows(j).Cells("id_articulo").Value
            i = i + 1
        Next j

        id_valor = 0

        ' The radio buttons are tested in the order 1, 2, 3, 4, 5, 8, 6, 7, and the first checked
        ' one picks the routine. If none is checked, nothing prints.
        If RadioButton1.Checked = True Then
            imprimir_eti()
        ElseIf RadioButton2.Checked = True Then
            imprimir_eti65()
        ElseIf RadioButton3.Checked = True Then
            imprimir_eti6jar()
        ElseIf RadioButton4.Checked = True Then

            imprimir_eti39x20()
        ElseIf RadioButton5.Checked = True Then
            imprimir_eti60x40()
        ElseIf RadioButton8.Checked = True Then
            imprimir_eti53x33()
        ElseIf RadioButton6.Checked = True Then
            imprimir_eti56()
        ElseIf RadioButton7.Checked = True Then
            imprimir_eti2554()




        Else

        End If

    End Sub
    ''' <summary>
    ''' Panel1's visibility follows RadioButton6 in both directions, so it hides again when another
    ''' format is selected. The format code stored for this button is "2".
    ''' </summary>
    Private Sub RadioButton6_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton6.CheckedChanged
        If RadioButton6.Checked = True Then
            Panel1.Visible = True
        Else
            Panel1.Visible = False
        End If

        If RadioButton6.Checked = True Then
            My.Settings.tipo_etiqueta = "2"
            p16x.Visible = False
            p56x.Visible = True
            p65x.Visible = False
            prollo.Visible = False
            p39x20.Visible = False
            p53x33.Visible = False
            p60x40.Visible = False
            p25x54.Visible = False
        End If
    End Sub
    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        Form1.showgridbus_list_Art_eti(que.Text)
    End Sub
    ''' <summary>
    ''' Each edit reruns the article search, so Button22 only repeats the same query with the text
    ''' already in the box.
    ''' </summary>
    Private Sub que_TextChanged(sender As Object, e As EventArgs) Handles que.TextChanged
        Form1.showgridbus_list_Art_eti(que.Text)
    End Sub
    ''' <summary>
    ''' The string format codes stored in this file are "1" for RadioButton1, "2" for RadioButton6,
    ''' "5" for RadioButton4, "6" for RadioButton8, "7" for RadioButton5 and "8" for RadioButton7.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then
            p16x.Visible = True
            p56x.Visible = False
            p65x.Visible = False
            prollo.Visible = False
            p39x20.Visible = False
            p53x33.Visible = False
            p60x40.Visible = False
            p25x54.Visible = False
            My.Settings.tipo_etiqueta = "1"
        End If
    End Sub
    Private Sub RadioButton4_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton4.CheckedChanged
        If RadioButton4.Checked = True Then
            My.Settings.tipo_etiqueta = "5"
            p16x.Visible = False
            p56x.Visible = False
            p65x.Visible = False
            prollo.Visible = False
            p39x20.Visible = True
            p53x33.Visible = False
            p60x40.Visible = False
            p25x54.Visible = False
        End If
    End Sub
    Private Sub RadioButton8_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton8.CheckedChanged
        If RadioButton8.Checked = True Then
            My.Settings.tipo_etiqueta = "6"
            p16x.Visible = False
            p56x.Visible = False
            p65x.Visible = False
            prollo.Visible = False
            p39x20.Visible = False
            p53x33.Visible = True
            p60x40.Visible = False
            p25x54.Visible = False
        End If
    End Sub
    Private Sub RadioButton5_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton5.CheckedChanged
        If RadioButton5.Checked = True Then
            p16x.Visible = False
            p56x.Visible = False
            p65x.Visible = False
            prollo.Visible = False
            p39x20.Visible = False
            p53x33.Visible = False
            p60x40.Visible = True
            My.Settings.tipo_etiqueta = "7"
            p25x54.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' When a button is unchecked, its handler does nothing, and the newly checked button's handler
    ''' sets the panels instead.
    ''' </summary>
    Private Sub RadioButton7_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton7.CheckedChanged
        If RadioButton7.Checked = True Then
            My.Settings.tipo_etiqueta = "8"
            p16x.Visible = False
            p56x.Visible = False
            p65x.Visible = False
            prollo.Visible = False
            p39x20.Visible = False
            p53x33.Visible = False
            p60x40.Visible = False
            p25x54.Visible = True
        End If
    End Sub


End Class
