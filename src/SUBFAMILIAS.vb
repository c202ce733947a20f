''' <summary>
''' Windows form that lists subfamilies in DataGrid4 and sends the user to the new and modify
''' dialogs. Clicking any grid cell stores the row's code and description in the public fields
''' a_modificar and desc_a_modificar. The modify button and menu item read a_modificar, pass it to
''' listsubfam and open that dialog modally. The new button and menu item put the next code from
''' Form1 into altasubfamilia before showing it. Choosing an entry in fam1 asks Form1 to refill the
''' subfamily list for the part of that entry before its first space.
''' </summary>
Public Class SUBFAMILIAS

    Public reclamado_por As Form = Me
    Public respuesta As String
    ''' <summary>
    ''' Stays empty until a grid row is clicked; the modify handlers treat empty as no selection.
    ''' </summary>
    Public a_modificar As String = ""
    Public desc_a_modificar As String




    Private Sub fam1_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles fam1.SelectedIndexChanged

        ' Index 0 is ignored, so choosing the first list entry never triggers a refill.
        If fam1.SelectedIndex = 0 Then
            Exit Sub
        End If

        Dim x As Integer
        Dim coit As Integer

        coit = Len(fam1.SelectedItem.ToString)

        Dim text_txt As String
        Dim text_txt2 As String

        ' Scans for the first space and keeps the text before it, e.g. "12 TOOLS" finds the space
        ' at x = 3, esp = 2, giving "12".
        For x = 1 To coit
            text_txt = Mid$(fam1.SelectedItem.ToString, x, 1)
            If (text_txt = " ") Then
                Dim esp As Integer
                esp = x - 1
                text_txt2 = Mid$(fam1.SelectedItem.ToString, 1, esp)
                Exit For
            End If
        Next

        Form1.llenarSUBFAMILIAS(text_txt2)

    End Sub

    Private Sub Button1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button1.Click

        ' The code box is filled and the family list loaded before ShowDialog, which blocks until
        ' the dialog closes.
        altasubfamilia.cod.Text = Form1.ultsubfam()

        Form1.llenarfamalt_sub_nuev()
        altasubfamilia.ShowDialog()

    End Sub

    ''' <summary>
    ''' Same steps as Button1_Click; keep the two in step.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem1.Click
        altasubfamilia.cod.Text = Form1.ultsubfam()

        Form1.llenarfamalt_sub_nuev()
        altasubfamilia.ShowDialog()

    End Sub

    Private Sub Button2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button2.Click
        ' Shows the prompt in the language chosen by My.Settings.idioma, falling back to Spanish
        ' for unknown values.
        If a_modificar = "" Then

            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione sub Familia a Modificar")
                Case "2"
                    MsgBox("Sélectionnez la famille pour le changement ")
                Case "3"
                    MsgBox("Select Family to Change")
                Case Else
                    MsgBox("Seleccione sub  Familia a Modificar")
            End Select
        Else
            Form1.llenarfamlist_sub_nuev()
            ' The code and timer are set before the modal call so they are in place when the
            ' dialog opens.
            listsubfam.cod.Text = a_modificar
            listsubfam.Timer1.Enabled = True

            listsubfam.ShowDialog()

        End If

    End Sub

    Private Sub DataGrid4_CellClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGrid4.CellClick

        ' A row index below zero means the header row was clicked.
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        Dim el_v = DataGrid4.Rows.Item(e.RowIndex).Cells(0).Value

        If el_v.ToString = "" Then
            Exit Sub
        End If

        Dim opc_sel = DataGrid4.Rows.Item(e.RowIndex).Cells(0).Value
        ' Str puts a leading space before non-negative numbers, hence the Trim, e.g. 7 becomes "
        ' 7" and then "7".
        a_modificar = Str(opc_sel)
        a_modificar = a_modificar.Trim

        ' Column 1 is read as the description that goes with the code in column 0.
        desc_a_modificar = DataGrid4.Rows.Item(e.RowIndex).Cells(1).Value
        desc_a_modificar = desc_a_modificar.Trim

    End Sub

    ''' <summary>
    ''' All four grid handlers store the selection the same way; a change to one must be copied to
    ''' the others.
    ''' </summary>
    Private Sub DataGrid4_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick

        If e.RowIndex < 0 Then
            Exit Sub
        End If

        Dim el_v = DataGrid4.Rows.Item(e.RowIndex).Cells(0).Value

        If el_v.ToString = "" Then
            Exit Sub
        End If

        Dim opc_sel = DataGrid4.Rows.Item(e.RowIndex).Cells(0).Value
        a_modificar = Str(opc_sel)
        a_modificar = a_modificar.Trim

        desc_a_modificar = DataGrid4.Rows.Item(e.RowIndex).Cells(1).Value
        desc_a_modificar = desc_a_modificar.Trim

    End Sub



    Private Sub SUBFAMILIAS_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub DataGrid4_CellContentDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGrid4.CellContentDoubleClick

        If e.RowIndex < 0 Then
            Exit Sub
        End If

        Dim el_v = DataGrid4.Rows.Item(e.RowIndex).Cells(0).Value

        If el_v.ToString = "" Then
            Exit Sub
        End If

        Dim opc_sel = DataGrid4.Rows.Item(e.RowIndex).Cells(0).Value
        a_modificar = Str(opc_sel)
        a_modificar = a_modificar.Trim

        desc_a_modificar = DataGrid4.Rows.Item(e.RowIndex).Cells(1).Value
        desc_a_modificar = desc_a_modificar.Trim

    End Sub

    Private Sub DataGrid4_CellDoubleClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DataGrid4.CellDoubleClick

        If e.RowIndex < 0 Then
            Exit Sub
        End If

        Dim el_v = DataGrid4.Rows.Item(e.RowIndex).Cells(0).Value

        If el_v.ToString = "" Then
            Exit Sub
        End If

        Dim opc_sel = DataGrid4.Rows.Item(e.RowIndex).Cells(0).Value
        a_modificar = Str(opc_sel)
        a_modificar = a_modificar.Trim

        desc_a_modificar = DataGrid4.Rows.Item(e.RowIndex).Cells(1).Value
        desc_a_modificar = desc_a_modificar.Trim

    End Sub

    ''' <summary>
    ''' Mirrors Button2_Click for the menu entry.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem2.Click

        If a_modificar = "" Then

            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione sub Familia a Modificar")
                Case "2"
                    MsgBox("Sélectionnez la famille pour le changement ")
                Case "3"
                    MsgBox("Select Family to Change")
                Case Else
                    MsgBox("Seleccione sub  Familia a Modificar")
            End Select
        Else
            Form1.llenarfamlist_sub_nuev()
            listsubfam.cod.Text = a_modificar
            listsubfam.Timer1.Enabled = True

            listsubfam.ShowDialog()

        End If

    End Sub

    Private Sub Button4_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Button4.Click

        ' Hiding rather than closing keeps this instance, so a_modificar and desc_a_modificar
        ' survive until the form is shown again.
        Me.Hide()


    End Sub
End Class
