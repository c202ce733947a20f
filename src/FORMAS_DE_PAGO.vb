''' <summary>
''' Lets the user browse payment methods in the grid DataGrid4 and pick one, either to hand its code
''' back to a waiting form or to change or delete it in the FORMAS_DE_PAGO MySQL table. Single
''' clicks copy the chosen row's nine columns into the public string fields. The modify and delete
''' handlers then act on those cached values, so a row must be clicked first or they only show a
''' prompt. Database work borrows the shared connection Form1.dbCon, closing it before each open and
''' closing it again afterwards. Double-click answers go out through respuesta only while
''' reclamado_por points at a form other than this one, and the create and modify actions open the
''' alta_forma_De_pago and modificar_formas_De_pago dialogs modally.
''' </summary>
Public Class FORMAS_DE_PAGO
    ''' <summary>
    ''' Form waiting for a code from this one; while it refers to this form itself, double-clicks
    ''' select nothing and the form stays open. It is reset to Me after each answer, so it must be
    ''' set again before every lookup.
    ''' </summary>
    Public reclamado_por As Form = Me
    ''' <summary>
    ''' Code of the double-clicked row, left-padded with zeros to at least four characters, e.g. 7
    ''' becomes "0007"; a value already four or more characters long is kept as it is, never cut.
    ''' </summary>
    Public respuesta As String

    Public a_modificar As String = ""
    ''' <summary>
    ''' The fields from here down hold columns 1 to 8 of the clicked row in order, each converted
    ''' with CStr and trimmed, so they are strings even where the column holds a number or a flag.
    ''' </summary>
    Public desc_a_modificar As String
    ''' <summary>
    ''' Compared with "2" in the modify handlers; every other value, including an empty one, selects
    ''' the first option.
    ''' </summary>
    Public tipo_de_aplazamiento As String
    Public recibos_por_defecto As String
    Public dias_aplazados As String
    Public plazos As String
    Public importe_Aplazado As String
    ''' <summary>
    ''' This and pago_metalico are compared with "1" when the modify dialog is filled; any other
    ''' text leaves the matching check box clear.
    ''' </summary>
    Public pagado_al_vencimiento As String
    Public pago_metalico As String

    ''' <summary>
    ''' Copies the clicked row into the public fields so the modify and delete actions can use it.
    ''' Clicks on the header row (RowIndex -1) and rows whose first cell reads as empty are ignored,
    ''' leaving the previous selection in place.
    ''' </summary>
    Private Sub DataGrid4_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellClick
        If e.RowIndex < 0 Then Exit Sub

        Dim selectedCell As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If selectedCell.ToString = "" Then
            Exit Sub
        End If
        Dim selected As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        ' Str puts a leading space before a non-negative number, e.g. 12 becomes " 12", which the
        ' following Trim removes.
        Me.a_modificar = Str(selected)
        Me.a_modificar = Me.a_modificar.Trim
        ' Columns are read by position, so the grid's column order must stay fixed: column 1 is
        ' the text shown in the delete confirmation, and columns 2 to 8 follow the order of the
        ' fields declared above.
        Me.desc_a_modificar = CStr(DataGrid4.Rows(e.RowIndex).Cells(1).Value)
        Me.desc_a_modificar = Me.desc_a_modificar.Trim
        Me.tipo_de_aplazamiento = CStr(DataGrid4.Rows(e.RowIndex).Cells(2).Value)
        Me.tipo_de_aplazamiento = Me.tipo_de_aplazamiento.Trim
        Me.recibos_por_defecto = CStr(DataGrid4.Rows(e.RowIndex).Cells(3).Value)
        Me.recibos_por_defecto = Me.recibos_por_defecto.Trim
        Me.dias_aplazados = CStr(DataGrid4.Rows(e.RowIndex).Cells(4).Value)
        Me.dias_aplazados = Me.dias_aplazados.Trim
        Me.plazos = CStr(DataGrid4.Rows(e.RowIndex).Cells(5).Value)
        Me.plazos = Me.plazos.Trim
        Me.importe_Aplazado = CStr(DataGrid4.Rows(e.RowIndex).Cells(6).Value)
        Me.importe_Aplazado = Me.importe_Aplazado.Trim
        Me.pagado_al_vencimiento = CStr(DataGrid4.Rows(e.RowIndex).Cells(7).Value)
        Me.pagado_al_vencimiento = Me.pagado_al_vencimiento.Trim
        Me.pago_metalico = CStr(DataGrid4.Rows(e.RowIndex).Cells(8).Value)
        Me.pago_metalico = Me.pago_metalico.Trim
    End Sub


    ''' <summary>
    ''' Same copy as CellClick. Clicking on a cell's content raises both events, so the fields are
    ''' simply written twice with the same values.
    ''' </summary>
    Private Sub DataGrid4_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick
        If e.RowIndex < 0 Then Exit Sub
        Dim selectedCell As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If selectedCell.ToString = "" Then
            Exit Sub
        End If
        Dim selected As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        Me.a_modificar = Str(selected)
        Me.a_modificar = Me.a_modificar.Trim
        Me.desc_a_modificar = CStr(DataGrid4.Rows(e.RowIndex).Cells(1).Value)
        Me.desc_a_modificar = Me.desc_a_modificar.Trim
        Me.tipo_de_aplazamiento = CStr(DataGrid4.Rows(e.RowIndex).Cells(2).Value)
        Me.tipo_de_aplazamiento = Me.tipo_de_aplazamiento.Trim
        Me.recibos_por_defecto = CStr(DataGrid4.Rows(e.RowIndex).Cells(3).Value)
        Me.recibos_por_defecto = Me.recibos_por_defecto.Trim
        Me.dias_aplazados = CStr(DataGrid4.Rows(e.RowIndex).Cells(4).Value)
        Me.dias_aplazados = Me.dias_aplazados.Trim
        Me.plazos = CStr(DataGrid4.Rows(e.RowIndex).Cells(5).Value)
        Me.plazos = Me.plazos.Trim
        Me.importe_Aplazado = CStr(DataGrid4.Rows(e.RowIndex).Cells(6).Value)
        Me.importe_Aplazado = Me.importe_Aplazado.Trim
        Me.pagado_al_vencimiento = CStr(DataGrid4.Rows(e.RowIndex).Cells(7).Value)
        Me.pagado_al_vencimiento = Me.pagado_al_vencimiento.Trim
        Me.pago_metalico = CStr(DataGrid4.Rows(e.RowIndex).Cells(8).Value)
        Me.pago_metalico = Me.pago_metalico.Trim
    End Sub

    ''' <summary>
    ''' Returns the double-clicked row's code to the waiting form. Nothing happens unless
    ''' reclamado_por has been set to another form.
    ''' </summary>
    Private Sub DataGrid4_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellContentDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Dim selectedCell As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If selectedCell.ToString = "" Then
            Exit Sub
        End If
        Dim selected As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        ' When both double-click events fire for one gesture, the first resets reclamado_por to
        ' Me. This check then makes the second return early instead of writing respuesta again.
        If Me.reclamado_por Is Me Then
            Exit Sub
        Else
            ' Only the code is placed in respuesta; the other columns stay in the fields filled by
            ' the earlier single click.
            Me.respuesta = Str(selected)
            Me.respuesta = Me.respuesta.Trim
            ' Pads to four characters, e.g. "45" takes two passes: "045", then "0045".
            While Len(Me.respuesta) < 4
                Me.respuesta = "0" + Me.respuesta
            End While
            ' Releasing the caller and clearing a_modificar ends both the lookup and the current
            ' selection before the form hides. Hiding rather than closing keeps respuesta
            ' readable.
            Me.reclamado_por = Me
            Me.a_modificar = ""
            Me.Hide()
        End If

    End Sub

    ''' <summary>
    ''' Same logic as CellContentDoubleClick, but raised for a double-click anywhere in the cell
    ''' rather than only on its content.
    ''' </summary>
    Private Sub DataGrid4_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Dim selectedCell As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If selectedCell.ToString = "" Then
            Exit Sub
        End If
        Dim selected As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If Me.reclamado_por Is Me Then
            Exit Sub
        Else
            Me.respuesta = Str(selected)
            Me.respuesta = Me.respuesta.Trim
            While Len(Me.respuesta) < 4
                Me.respuesta = "0" + Me.respuesta
            End While
            Me.reclamado_por = Me
            Me.a_modificar = ""
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Deletes the selected payment method after a Yes/No confirmation in the language set by
    ''' My.Settings.idioma ("1" Spanish, "2" French, "3" English, anything else Spanish). The four
    ''' branches run the same DELETE and differ only in their texts.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim id_abuscar As String
        If a_modificar = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione Forma de Pago a Eliminar")
                Case "2"
                    MsgBox("Sélectionnez paiement Delete")
                Case "3"
                    MsgBox("Select payment to Delete")
                Case Else
                    MsgBox("Seleccione Forma de Pago a Eliminar")
            End Select
        Else

            ' The padded id is used only in the confirmation text; the DELETE binds the unpadded
            ' a_modificar, e.g. the user sees "0007" while @id receives "7".
            id_abuscar = a_modificar
            While Len(id_abuscar) < 4
                id_abuscar = "0" & id_abuscar
            End While

            Select Case My.Settings.idioma
                Case "1"
                    If MessageBox.Show("¿Esta seguro de que desea eliminar " & Me.desc_a_modificar & " con ID " & id_abuscar & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                        ' Closing first means Open never meets a connection that is already open,
                        ' which ADO.NET connections refuse with an exception.
                        If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
                        Form1.dbCon.Open()
                        Dim cadena As String
                        Try
                            cadena = "DELETE FROM FORMAS_DE_PAGO WHERE id = @id;"
                            Dim Comand As New MySql.Data.MySqlClient.MySqlCommand
                            Comand.CommandText = cadena
                            Comand.CommandType = CommandType.Text
                            Comand.Connection = Form1.dbCon
                            ' Binding through @id keeps the selected code out of the SQL text.
                            Comand.Parameters.AddWithValue("@id", Me.a_modificar)
                            Comand.ExecuteNonQuery()
                            MsgBox("Datos Borrados.")
                        Catch MyEx As MySql.Data.MySqlClient.MySqlException
                            MsgBox(MyEx.Message.ToString)
                        End Try
                        Form1.dbCon.Close()
                        ' The Form1 reload is called with the shared connection already closed.
                        Form1.llenar_formas_depago_FORMAS_DE_PAGO()
                    Else
                        ' Answering No leaves both the table and the current selection untouched.
                        Exit Sub
                    End If
                Case "2"
                    If MessageBox.Show("Etes-vous sûr que vous voulez supprimer" & Me.desc_a_modificar & " ID con " & id_abuscar & " ?", "D-TPV - Suppression des données", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                        If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
                        Form1.dbCon.Open()
                        Dim cadena As String
                        Try
                            cadena = "DELETE FROM FORMAS_DE_PAGO WHERE id = @id;"
                            Dim Comand As New MySql.Data.MySqlClient.MySqlCommand
                            Comand.CommandText = cadena
                            Comand.CommandType = CommandType.Text
                            Comand.Connection = Form1.dbCon
                            Comand.Parameters.AddWithValue("@id", Me.a_modificar)
                            Comand.ExecuteNonQuery()
                            MsgBox("Supprimé des données.")
                        Catch MyEx As MySql.Data.MySqlClient.MySqlException
                            MsgBox(MyEx.Message.ToString)
                        End Try
                        Form1.dbCon.Close()
                        Form1.llenar_formas_depago_FORMAS_DE_PAGO()
                    Else
                        Exit Sub
                    End If
                Case "3"
                    If MessageBox.Show("Are you sure you want to delete " & Me.desc_a_modificar & " with ID " & id_abuscar & "?", "D-TPV - Deleting data", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                        If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
                        Form1.dbCon.Open()
                        Dim cadena As String
                        Try
                            cadena = "DELETE FROM FORMAS_DE_PAGO WHERE id = @id;"
                            Dim Comand As New MySql.Data.MySqlClient.MySqlCommand
                            Comand.CommandText = cadena
                            Comand.CommandType = CommandType.Text
                            Comand.Connection = Form1.dbCon
                            Comand.Parameters.AddWithValue("@id", Me.a_modificar)
                            Comand.ExecuteNonQuery()
                            MsgBox("deleted data.")
                        Catch MyEx As MySql.Data.MySqlClient.MySqlException
                            MsgBox(MyEx.Message.ToString)
                        End Try
                        Form1.dbCon.Close()
                        Form1.llenar_formas_depago_FORMAS_DE_PAGO()
                    Else
                        Exit Sub
                    End If
                Case Else
                    If MessageBox.Show("¿Esta seguro de que desea eliminar " & Me.desc_a_modificar & " con ID " & id_abuscar & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                        If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
                        Form1.dbCon.Open()
                        Dim cadena As String
                        Try
                            cadena = "DELETE FROM FORMAS_DE_PAGO WHERE id = @id;"
                            Dim Comand As New MySql.Data.MySqlClient.MySqlCommand
                            Comand.CommandText = cadena
                            Comand.CommandType = CommandType.Text
                            Comand.Connection = Form1.dbCon
                            Comand.Parameters.AddWithValue("@id", Me.a_modificar)
                            Comand.ExecuteNonQuery()
                            MsgBox("Datos Borrados.")
                        Catch MyEx As MySql.Data.MySqlClient.MySqlException
                            MsgBox(MyEx.Message.ToString)
                        End Try
                        Form1.dbCon.Close()
                        Form1.llenar_formas_depago_FORMAS_DE_PAGO()
                    Else
                        Exit Sub
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Opens the modify dialog prefilled with the selected payment method. Only the description
    ''' comes from the database; every other field is copied from the values cached by the last row
    ''' click, so it reflects the grid rather than the table.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        If a_modificar = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione Forma de Pago a Modificar")
                Case "2"
                    MsgBox("Sélectionnez paiement au changement")
                Case "3"
                    MsgBox("Select payment to Change")
                Case Else
                    MsgBox("Seleccione Forma de Pago a Modificar")
            End Select
        Else
            ' This Form1 call runs first, before the shared connection is closed and reopened for
            ' the lookup below.
            Form1.llenar_PAISES_mod_prov()

            If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
            Form1.dbCon.Open()
            Dim Comand As New MySql.Data.MySqlClient.MySqlCommand
            Comand.Connection = Form1.dbCon
            ' The backquotes are MySQL identifier quoting; the row is matched on `ID` with the
            ' unpadded code.
            Comand.CommandText = "SELECT * FROM `FORMAS_DE_PAGO` WHERE `ID`=@id;"
            Comand.Parameters.AddWithValue("@id", Me.a_modificar)
            Comand.CommandType = CommandType.Text
            Dim myReader As IDataReader
            myReader = Comand.ExecuteReader
            ' Exit While at the end of the body stops after the first matching row. If no row
            ' matches, none of the dialog's controls are touched, and it opens with whatever they
            ' held before.
            While myReader.Read()
                With modificar_formas_De_pago
                    .fp.Text = CStr(myReader("descripcion"))
                    .cod_fp.Text = Me.a_modificar
                    ' Shows the code padded the same way as respuesta, e.g. "3" appears as "0003".
                    While Len(.cod_fp.Text) < 4
                        .cod_fp.Text = "0" + .cod_fp.Text
                    End While
                    ' Each option pair works the same way: "2" checks the second button and
                    ' anything else checks the first, so exactly one of each pair ends up checked.
                    If Me.tipo_de_aplazamiento = "2" Then
                        .t_apla_2.Checked = True
                        .t_apla_1.Checked = False
                    Else
                        .t_apla_2.Checked = False
                        .t_apla_1.Checked = True
                    End If
                    If Me.recibos_por_defecto = "2" Then
                        .r_p_def_2.Checked = True
                        .r_p_def_1.Checked = False
                    Else
                        .r_p_def_2.Checked = False
                        .r_p_def_1.Checked = True
                    End If
                    .d_apla.Text = Me.dias_aplazados
                    .n_plazos.Text = Me.plazos
                    .i_apla.Text = Me.importe_Aplazado
                    ' A flag counts as set only when its text is exactly "1"; e.g. "True" or "01"
                    ' leave the box clear.
                    If Me.pagado_al_vencimiento = "1" Then
                        .pag_al_ven.Checked = True
                    Else
                        .pag_al_ven.Checked = False
                    End If
                    If Me.pago_metalico = "1" Then
                        .p_metalico.Checked = True
                    Else
                        .p_metalico.Checked = False
                    End If
                End With
                Exit While
            End While
            ' The reader is closed before the connection, and both are closed before ShowDialog,
            ' so the modal dialog starts with the shared connection closed.
            myReader.Close()
            myReader = Nothing
            Form1.dbCon.Close()
            modificar_formas_De_pago.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Menu entry running the same steps as Button2_Click, so both paths open the dialog with the
    ''' same values.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click

        If a_modificar = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione Forma de Pago a Modificar")
                Case "2"
                    MsgBox("Sélectionnez paiement au changement")
                Case "3"
                    MsgBox("Select payment to Change")
                Case Else
                    MsgBox("Seleccione Forma de Pago a Modificar")
            End Select
        Else
            Form1.llenar_PAISES_mod_prov()

            If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
            Form1.dbCon.Open()
            Dim Comand As New MySql.Data.MySqlClient.MySqlCommand
            Comand.Connection = Form1.dbCon
            Comand.CommandText = "SELECT * FROM `FORMAS_DE_PAGO` WHERE `ID`=@id;"
            Comand.Parameters.AddWithValue("@id", Me.a_modificar)
            Comand.CommandType = CommandType.Text
            Dim myReader As IDataReader
            myReader = Comand.ExecuteReader
            While myReader.Read()
                With modificar_formas_De_pago
                    .fp.Text = CStr(myReader("descripcion"))
                    .cod_fp.Text = Me.a_modificar
                    While Len(.cod_fp.Text) < 4
                        .cod_fp.Text = "0" + .cod_fp.Text
                    End While
                    If Me.tipo_de_aplazamiento = "2" Then
                        .t_apla_2.Checked = True
                        .t_apla_1.Checked = False
                    Else
                        .t_apla_2.Checked = False
                        .t_apla_1.Checked = True
                    End If
                    If Me.recibos_por_defecto = "2" Then
                        .r_p_def_2.Checked = True
                        .r_p_def_1.Checked = False
                    Else
                        .r_p_def_2.Checked = False
                        .r_p_def_1.Checked = True
                    End If
                    .d_apla.Text = Me.dias_aplazados
                    .n_plazos.Text = Me.plazos
                    .i_apla.Text = Me.importe_Aplazado
                    If Me.pagado_al_vencimiento = "1" Then
                        .pag_al_ven.Checked = True
                    Else
                        .pag_al_ven.Checked = False
                    End If
                    If Me.pago_metalico = "1" Then
                        .p_metalico.Checked = True
                    Else
                        .p_metalico.Checked = False
                    End If
                End With
                Exit While
            End While
            myReader.Close()
            myReader = Nothing
            Form1.dbCon.Close()
            modificar_formas_De_pago.ShowDialog()
        End If
    End Sub

    ''' <summary>
    ''' Hides without clearing any field, so the selection and reclamado_por survive until the form
    ''' is shown again.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Starts a new payment method. The code from Form1.ultf_p is padded to four characters, e.g.
    ''' "12" becomes "0012", and placed in the creation dialog, which then opens modally.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim txt As String = Form1.ultf_p()
        While Len(txt) < 4
            txt = "0" + txt
        End While
        alta_forma_De_pago.cod_fp.Text = txt
        alta_forma_De_pago.ShowDialog()
    End Sub

    ''' <summary>
    ''' Menu counterpart of Button3_Click, with the same confirmation and DELETE; only some French
    ''' texts differ slightly.
    ''' </summary>
    Private Sub EliminarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EliminarToolStripMenuItem.Click
        Dim id_abuscar As String
        If a_modificar = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione Forma de Pago a Eliminar")
                Case "2"
                    MsgBox("Sélectionnez paiement pour supprimer")
                Case "3"
                    MsgBox("Select payment to Delete")
                Case Else
                    MsgBox("Seleccione Forma de Pago a Eliminar")
            End Select
        Else

            ' Padding is again for display only; the DELETE below still binds the unpadded
            ' a_modificar.
            id_abuscar = a_modificar
            While Len(id_abuscar) < 4
                id_abuscar = "0" & id_abuscar
            End While

            Select Case My.Settings.idioma
                Case "1"
                    If MessageBox.Show("¿Esta seguro de que desea eliminar " & Me.desc_a_modificar & " con ID " & id_abuscar & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                        If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
                        Form1.dbCon.Open()
                        Dim cadena As String
                        Try
                            cadena = "DELETE FROM FORMAS_DE_PAGO WHERE id = @id;"
                            Dim Comand As New MySql.Data.MySqlClient.MySqlCommand
                            Comand.CommandText = cadena
                            Comand.CommandType = CommandType.Text
                            Comand.Connection = Form1.dbCon
                            Comand.Parameters.AddWithValue("@id", Me.a_modificar)
                            Comand.ExecuteNonQuery()
                            MsgBox("Datos Borrados.")
                        Catch MyEx As MySql.Data.MySqlClient.MySqlException
                            MsgBox(MyEx.Message.ToString)
                        End Try
                        Form1.dbCon.Close()
                        Form1.llenar_formas_depago_FORMAS_DE_PAGO()
                    Else
                        Exit Sub
                    End If
                Case "2"
                    If MessageBox.Show("Etes-vous sûr que vous voulez supprimer " & Me.desc_a_modificar & " ID con " & id_abuscar & " ?", "D-TPV - Suppression des données", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                        If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
                        Form1.dbCon.Open()
                        Dim cadena As String
                        Try
                            cadena = "DELETE FROM FORMAS_DE_PAGO WHERE id = @id;"
                            Dim Comand As New MySql.Data.MySqlClient.MySqlCommand
                            Comand.CommandText = cadena
                            Comand.CommandType = CommandType.Text
                            Comand.Connection = Form1.dbCon
                            Comand.Parameters.AddWithValue("@id", Me.a_modificar)
                            Comand.ExecuteNonQuery()
                            MsgBox("supprimé des données.")
                        Catch MyEx As MySql.Data.MySqlClient.MySqlException
                            MsgBox(MyEx.Message.ToString)
                        End Try
                        Form1.dbCon.Close()
                        Form1.llenar_formas_depago_FORMAS_DE_PAGO()
                    Else
                        Exit Sub
                    End If
                Case "3"
                    If MessageBox.Show("Are you sure you want to delete " & Me.desc_a_modificar & " with ID " & id_abuscar & "?", "D-TPV - Deleting data", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                        If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
                        Form1.dbCon.Open()
                        Dim cadena As String
                        Try
                            cadena = "DELETE FROM FORMAS_DE_PAGO WHERE id = @id;"
                            Dim Comand As New MySql.Data.MySqlClient.MySqlCommand
                            Comand.CommandText = cadena
                            Comand.CommandType = CommandType.Text
                            Comand.Connection = Form1.dbCon
                            Comand.Parameters.AddWithValue("@id", Me.a_modificar)
                            Comand.ExecuteNonQuery()
                            MsgBox("deleted data.")
                        Catch MyEx As MySql.Data.MySqlClient.MySqlException
                            MsgBox(MyEx.Message.ToString)
                        End Try
                        Form1.dbCon.Close()
                        Form1.llenar_formas_depago_FORMAS_DE_PAGO()
                    Else
                        Exit Sub
                    End If
                Case Else
                    If MessageBox.Show("¿Esta seguro de que desea eliminar " & Me.desc_a_modificar & " con ID " & id_abuscar & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = Windows.Forms.DialogResult.Yes Then
                        If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
                        Form1.dbCon.Open()
                        Dim cadena As String
                        Try
                            cadena = "DELETE FROM FORMAS_DE_PAGO WHERE id = @id;"
                            Dim Comand As New MySql.Data.MySqlClient.MySqlCommand
                            Comand.CommandText = cadena
                            Comand.CommandType = CommandType.Text
                            Comand.Connection = Form1.dbCon
                            Comand.Parameters.AddWithValue("@id", Me.a_modificar)
                            Comand.ExecuteNonQuery()
                            MsgBox("Datos Borrados.")
                        Catch MyEx As MySql.Data.MySqlClient.MySqlException
                            MsgBox(MyEx.Message.ToString)
                        End Try
                        Form1.dbCon.Close()
                        Form1.llenar_formas_depago_FORMAS_DE_PAGO()
                    Else
                        Exit Sub
                    End If
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Menu counterpart of Button1_Click, proposing the next code in the same way.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Dim txt As String = Form1.ultf_p()
        While Len(txt) < 4
            txt = "0" + txt
        End While
        alta_forma_De_pago.cod_fp.Text = txt
        alta_forma_De_pago.ShowDialog()
    End Sub

    ''' <summary>
    ''' No work is done on load. The fields keep their declared defaults until a row is clicked,
    ''' with reclamado_por pointing at this form.
    ''' </summary>
    Private Sub FORMAS_DE_PAGO_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
