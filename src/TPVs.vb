''' <summary>
''' A Windows Forms window that lists TPV records in DataGrid4 and serves two roles: a browser from
''' which alta_TPVs or MOD_TPV is opened to add or modify a TPV, and a picker that hands a chosen
''' code back. Single clicks store the selected row's code and description in a_modificar and
''' desc_a_modificar, which the modify handlers read later. Double clicks return a value only when
''' reclamado_por has been set to a form other than this one. In that case the code is zero-padded
''' to four characters in respuesta, reclamado_por is reset to Me and the window hides.
''' </summary>
Public Class TPVs
    ''' <summary>
    ''' While this holds Me, no caller is waiting for a pick, and both double-click handlers return
    ''' without setting respuesta.
    ''' </summary>
    Public reclamado_por As System.Windows.Forms.Form = Me
    Public respuesta As String
    ''' <summary>
    ''' An empty string means no row has been selected yet, and both modify handlers refuse to open
    ''' MOD_TPV in that state.
    ''' </summary>
    Public a_modificar As String = ""
    Public desc_a_modificar As String
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The lists on Form1 are filled and codseccion is prefilled with Form1.ultTPV() before
        ' alta_TPVs opens modally.
        Form1.llenarLOCALES()
        Form1.llenarfamTPV()
        alta_TPVs.codseccion.Text = Form1.ultTPV()
        ' Any licence value other than Professional or Demo shows the version notice and disables
        ' es_Serv_bolsa in the add form.
        If My.Settings.Tipo_licencia <> "Professional" And My.Settings.Tipo_licencia <> "Demo" Then
            alta_TPVs.aviso_version.Visible = True
            alta_TPVs.es_Serv_bolsa.Enabled = False
        End If
        alta_TPVs.ShowDialog()
    End Sub
    ''' <summary>
    ''' Reloading when depsec changes is delegated entirely to Form1.showgrid3.
    ''' </summary>
    Private Sub depsec_SelectedIndexChanged(sender As Object, e As EventArgs) Handles depsec.SelectedIndexChanged
        Form1.showgrid3()
    End Sub
    Private Sub DataGrid4_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellClick
        ' Header cells report RowIndex -1, so they are ignored.
        If e.RowIndex < 0 Then
            Return
        End If
        Dim s As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        ' Rows whose first cell is blank are not selectable.
        If s.ToString() = "" Then
            Return
        End If
        Dim id_del As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        ' Str gives positive numbers a leading sign space, so Str(7) yields " 7" and Trim leaves
        ' "7".
        a_modificar = Str(id_del)
        a_modificar = a_modificar.Trim()

        desc_a_modificar = Convert.ToString(DataGrid4.Rows(e.RowIndex).Cells(1).Value)
        desc_a_modificar = desc_a_modificar.Trim

    End Sub
    ''' <summary>
    ''' Repeats the CellClick capture, so a click on a cell's content also selects the row.
    ''' </summary>
    Private Sub DataGrid4_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick
        If e.RowIndex < 0 Then
            Return
        End If
        Dim s As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If s.ToString() = "" Then
            Return
        End If
        Dim id_del As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        a_modificar = Str(id_del)
        a_modificar = a_modificar.Trim()
        desc_a_modificar = Convert.ToString(DataGrid4.Rows(e.RowIndex).Cells(1).Value)
        desc_a_modificar = desc_a_modificar.Trim

    End Sub
    Private Sub DataGrid4_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellContentDoubleClick
        If e.RowIndex < 0 Then
            Return
        End If
        Dim s As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If s.ToString() = "" Then
            Return
        End If
        Dim id_del As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value

        ' Acts only when another form has claimed this window as a picker.
        If reclamado_por Is Me Then
            Return
        End If
        respuesta = Str(id_del)
        respuesta = respuesta.Trim()
        ' Left-pads to four characters. For example, id 7 becomes "0007", while 12345 is left
        ' unchanged because the loop never shortens.
        While (Len(respuesta) < 4)
            respuesta = "0" + respuesta
        End While
        ' Releasing the claim means later double-clicks cannot overwrite respuesta until a caller
        ' claims the window again.
        reclamado_por = Me
        Me.Hide()
    End Sub
    Private Sub DataGrid4_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellDoubleClick
        If e.RowIndex < 0 Then
            Return
        End If
        Dim s As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If s.ToString() = "" Then
            Return
        End If
        Dim id_del As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value

        If reclamado_por Is Me Then
            Return
        End If
        respuesta = Str(id_del)
        respuesta = respuesta.Trim()
        While (Len(respuesta) < 4)
            respuesta = "0" + respuesta
        End While
        reclamado_por = Me
        Me.Hide()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If a_modificar = "" Then
            ' idioma selects the message language, and any value other than "1", "2" or "3" falls
            ' back to the Spanish text.
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione TPV a Modificar")
                Case "2"
                    MsgBox("Select POS au changement")
                Case "3"
                    MsgBox("Select POS to Change")
                Case Else
                    MsgBox("Seleccione TPV a Modificar")
            End Select
            Return
        End If
        If My.Settings.Tipo_licencia <> "Professional" And My.Settings.Tipo_licencia <> "Demo" Then
            MOD_TPV.aviso_version.Visible = True
            MOD_TPV.es_serv_bolsa.Enabled = False
        End If
        ' The selected code is passed in, and Timer1 is enabled before the modal dialog opens.
        MOD_TPV.cod_tpv.Text = a_modificar
        MOD_TPV.Timer1.Enabled = True
        MOD_TPV.ShowDialog()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Hiding rather than closing keeps this instance, so its selection and respuesta survive.
        Me.Hide()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
    End Sub

    Private Sub MenuStrip1_ItemClicked(sender As Object, e As ToolStripItemClickedEventArgs) Handles MenuStrip1.ItemClicked
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        ' Same steps as Button1, reached from the menu.
        Form1.llenarLOCALES()
        Form1.llenarfamTPV()
        alta_TPVs.codseccion.Text = Form1.ultTPV()
        If My.Settings.Tipo_licencia <> "Professional" And My.Settings.Tipo_licencia <> "Demo" Then
            alta_TPVs.aviso_version.Visible = True
            alta_TPVs.es_Serv_bolsa.Enabled = False
        End If
        alta_TPVs.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        ' Same checks and steps as Button2, reached from the menu.
        If a_modificar = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione TPV a Modificar")
                Case "2"
                    MsgBox("Select POS au changement")
                Case "3"
                    MsgBox("Select POS to Change")
                Case Else
                    MsgBox("Seleccione TPV a Modificar")
            End Select
            Return
        End If
        If My.Settings.Tipo_licencia <> "Professional" And My.Settings.Tipo_licencia <> "Demo" Then
            MOD_TPV.aviso_version.Visible = True
            MOD_TPV.es_serv_bolsa.Enabled = False
        End If
        MOD_TPV.cod_tpv.Text = a_modificar
        MOD_TPV.Timer1.Enabled = True
        MOD_TPV.ShowDialog()
    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    Private Sub EliminarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EliminarToolStripMenuItem.Click

    End Sub
End Class
