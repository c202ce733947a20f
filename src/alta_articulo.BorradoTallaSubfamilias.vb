' Event handlers for the alta_articulo form. Double-clicking a row of DataGridView2 copies its
' cells into the edit controls. Button32 deletes the INGREDIENTES row whose id is in c_ingtc,
' after a confirmation worded in the language held in My.Settings.idioma. The combo boxes fam2 to
' fam7 each pass the leading code of the chosen entry, plus their own number, to
' Form1.llenarsubfamart. The remaining handlers show or hide panels from check boxes, or raise a
' Form1 flag while f_ident is open. All database work goes through the shared Form1.dbCon, which
' the delete closes, reopens and closes again.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports System.Drawing.Imaging
Partial Public Class alta_articulo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A RowIndex of -1 means the column header was double-clicked, so nothing is read.
    ''' </summary>
    Private Sub DataGridView2_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellDoubleClick
        If e.RowIndex < 0 Then
            Return
        Else

        End If
        Dim tat As Object
        tat = DataGridView2.Rows(e.RowIndex).Cells(0).Value()
        ' A row whose first cell is null or empty is skipped, so the edit controls keep their
        ' current values.
        If tat Is Nothing OrElse tat.ToString = "" Then
            Return
        End If

        Dim qwert As Object
        qwert = DataGridView2.Rows(e.RowIndex).Cells(0).Value()
        ' Str renders a non-negative number with a leading space, so 15 becomes " 15"; the Trim
        ' below strips it before the id reaches c_ingtc.
        a_modificar_2 = Str(qwert)

        a_modificar_2 = a_modificar_2.Trim
        ' Only cell 0 is checked above; cells 1 and 2 are assigned to the string fields and
        ' trimmed as they are read.
        desc_a_modificar_2 = DataGridView2.Rows(e.RowIndex).Cells(1).Value
        desc_a_modificar_2 = desc_a_modificar_2.Trim
        cb_A_modificar_2 = DataGridView2.Rows(e.RowIndex).Cells(2).Value
        cb_A_modificar_2 = cb_A_modificar_2.Trim
        c_ingtc.Text = a_modificar_2
        ccolorm.Text = desc_a_modificar_2
        ttallam.Text = a_modificar
        cbpm.Text = cb_A_modificar_2

    End Sub
    ''' <summary>
    ''' The Yes/No confirmation is worded by My.Settings.idioma: "1" gives Spanish, "2" French, "3"
    ''' English, and any other value falls back to the Spanish texts.
    ''' </summary>
    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        Dim esp As String
        ' While c_ingtc holds "-", the user is asked to select an item and nothing is deleted.
        If c_ingtc.Text = "-" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione el color a Eliminar")
                Case "2"
                    MsgBox("Sélectionnez l'élément à supprimer")
                Case "3"
                    MsgBox("Select the item to delete")
                Case Else
                    MsgBox("Seleccione el color a Eliminar")
            End Select
            Exit Sub
        End If
        esp = a_modificar

        ' Left-pads a_modificar with zeros to at least four characters, so "7" becomes "0007"; a
        ' value already four or more characters long is kept unchanged.
        Do While Len(esp) < 4
            esp = "0" & "" & esp
        Loop
        ' The four branches run the same DELETE and differ only in their message text. The one
        ' exception is Case Else, which reloads with Form1.llenarARTICULOS_nuevo while the other
        ' branches call Form1.llenarCLIENTES_nuevo.
        Select Case My.Settings.idioma
            Case "1"
                If MessageBox.Show("¿Esta seguro de que desea eliminar  ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                    ' The shared connection is closed first so that the Open below does not fail
                    ' on a connection that is still open. Finally closes it again whether or not
                    ' the delete succeeds.
                    If Form1.dbCon IsNot Nothing Then
                        Form1.dbCon.Close()
                    End If
                    Try
                    Form1.dbCon.Open()
                    Dim sqlBusqueda As String = "DELETE FROM INGREDIENTES" & " WHERE " & "id" & " = " & "@id" & ";"
                    Dim cmdBusca As New MySqlCommand
                    cmdBusca.CommandText = sqlBusqueda
                    cmdBusca.CommandType = CommandType.Text
                    cmdBusca.Connection = Form1.dbCon
                    ' The id is bound as a parameter, so the text of c_ingtc goes to the server as
                    ' a value and is not spliced into the SQL.
                    cmdBusca.Parameters.AddWithValue("@id", c_ingtc.Text)
                    cmdBusca.ExecuteNonQuery()
                    MsgBox("Datos Borrados.")
                    ' The list is reloaded only when ExecuteNonQuery returns without a
                    ' MySqlException; a failed delete shows the server message instead.
                    Form1.llenarCLIENTES_nuevo()
                    Catch myerror As MySqlException
                        MsgBox(myerror.Message.ToString)
                    Finally
                        Form1.dbCon.Close()
                    End Try


                Else
                End If
            Case "2"
                If MessageBox.Show("Etes-vous sûr que vous voulez supprimer ?", "D-TPV - Suppression des données", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                    If Form1.dbCon IsNot Nothing Then
                        Form1.dbCon.Close()
                    End If
                    Try
                    Form1.dbCon.Open()
                    Dim sqlBusqueda As String = "DELETE FROM INGREDIENTES" & " WHERE " & "id" & " = " & "@id" & ";"
                    Dim cmdBusca As New MySqlCommand
                    cmdBusca.CommandText = sqlBusqueda
                    cmdBusca.CommandType = CommandType.Text
                    cmdBusca.Connection = Form1.dbCon
                    cmdBusca.Parameters.AddWithValue("@id", c_ingtc.Text)
                    cmdBusca.ExecuteNonQuery()
                    MsgBox("Supprimé de données.")
                    Form1.llenarCLIENTES_nuevo()
                    Catch myerror As MySqlException
                        MsgBox(myerror.Message.ToString)
                    Finally
                        Form1.dbCon.Close()
                    End Try


                Else
                End If
            Case "3"
                If MessageBox.Show("Are you sure you want to delete?", "D-TPV - Deleting data", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                    If Form1.dbCon IsNot Nothing Then
                        Form1.dbCon.Close()
                    End If
                    Try
                    Form1.dbCon.Open()
                    Dim sqlBusqueda As String = "DELETE FROM INGREDIENTES" & " WHERE " & "id" & " = " & "@id" & ";"
                    Dim cmdBusca As New MySqlCommand
                    cmdBusca.CommandText = sqlBusqueda
                    cmdBusca.CommandType = CommandType.Text
                    cmdBusca.Connection = Form1.dbCon
                    cmdBusca.Parameters.AddWithValue("@id", c_ingtc.Text)
                    cmdBusca.ExecuteNonQuery()
                    MsgBox("deleted data.")
                    Form1.llenarCLIENTES_nuevo()
                    Catch myerror As MySqlException
                        MsgBox(myerror.Message.ToString)
                    Finally
                        Form1.dbCon.Close()
                    End Try


                Else
                End If
            Case Else
                If MessageBox.Show("¿Esta seguro de que desea eliminar  ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = DialogResult.Yes Then
                    If Form1.dbCon IsNot Nothing Then
                        Form1.dbCon.Close()
                    End If
                    Try
                    Form1.dbCon.Open()
                    Dim sqlBusqueda As String = "DELETE FROM INGREDIENTES" & " WHERE " & "id" & " = " & "@id" & ";"
                    Dim cmdBusca As New MySqlCommand
                    cmdBusca.CommandText = sqlBusqueda
                    cmdBusca.CommandType = CommandType.Text
                    cmdBusca.Connection = Form1.dbCon
                    cmdBusca.Parameters.AddWithValue("@id", c_ingtc.Text)
                    cmdBusca.ExecuteNonQuery()
                    MsgBox("Datos Borrados.")
                    Form1.llenarARTICULOS_nuevo()
                    Catch myerror As MySqlException
                        MsgBox(myerror.Message.ToString)
                    Finally
                        Form1.dbCon.Close()
                    End Try


                Else
                End If
        End Select
    End Sub


    ''' <summary>
    ''' This handler and the next three have empty bodies, so their events change nothing.
    ''' </summary>
    Private Sub c19_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles c19.TextChanged

    End Sub

    Private Sub TabPage2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage2.Click

    End Sub

    ''' <summary>
    ''' Despite its name, this handler is wired to ci9.SelectedIndexChanged.
    ''' </summary>
    Private Sub ComboBox11_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ci9.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' The visibility of subfam follows this check box directly: checked shows it, unchecked hides
    ''' it.
    ''' </summary>
    Private Sub CheckBox77_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox77.CheckedChanged
        If CheckBox77.Checked = True Then


            subfam.Visible = True


        Else

            subfam.Visible = False
        End If
    End Sub
    ''' <summary>
    ''' Takes the text before the first space of the selected item as a code, so "12 Bebidas" gives
    ''' "12". That code goes to Form1.llenarsubfamart with "2" naming this combo. Selecting index 0
    ''' does nothing.
    ''' </summary>
    Private Sub fam2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fam2.SelectedIndexChanged
        Dim num_caracteres As Integer
        Dim num_palabras As String
        If fam2.SelectedIndex = 0 Then
        Else
            Dim palabra As String = ""
            ' The item is scanned one character at a time up to the first space. An item with no
            ' space leaves num_palabras as Nothing, and Nothing is still passed on. An item that
            ' starts with a space gives an empty code, because Mid is asked for zero characters.
            num_caracteres = Len(fam2.SelectedItem.ToString())
            For i As Integer = 1 To num_caracteres
                palabra = Mid((fam2.SelectedItem.ToString()), i, 1)
                If (palabra = " ") Then
                    Dim va As Integer = i - 1
                    num_palabras = Mid(fam2.SelectedItem.ToString, 1, va)
                    Exit For
                End If
            Next
            Call Form1.llenarsubfamart(num_palabras, "2")
        End If
    End Sub

    ''' <summary>
    ''' Same extraction as fam2_SelectedIndexChanged, with "3" as the second argument.
    ''' </summary>
    Private Sub fam3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fam3.SelectedIndexChanged
        Dim num_caracteres As Integer
        Dim num_palabras As String
        If fam3.SelectedIndex = 0 Then
        Else
            Dim palabra As String = ""
            num_caracteres = Len(fam3.SelectedItem.ToString())
            For i As Integer = 1 To num_caracteres
                palabra = Mid((fam3.SelectedItem.ToString()), i, 1)
                If (palabra = " ") Then
                    Dim va As Integer = i - 1
                    num_palabras = Mid(fam3.SelectedItem.ToString, 1, va)
                    Exit For
                End If
            Next
            Call Form1.llenarsubfamart(num_palabras, "3")
        End If
    End Sub

    ''' <summary>
    ''' Same extraction as fam2_SelectedIndexChanged, with "4" as the second argument.
    ''' </summary>
    Private Sub fam4_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fam4.SelectedIndexChanged
        Dim num_caracteres As Integer
        Dim num_palabras As String
        If fam4.SelectedIndex = 0 Then
        Else
            Dim palabra As String = ""
            num_caracteres = Len(fam4.SelectedItem.ToString())
            For i As Integer = 1 To num_caracteres
                palabra = Mid((fam4.SelectedItem.ToString()), i, 1)
                If (palabra = " ") Then
                    Dim va As Integer = i - 1
                    num_palabras = Mid(fam4.SelectedItem.ToString, 1, va)
                    Exit For
                End If
            Next
            Call Form1.llenarsubfamart(num_palabras, "4")
        End If
    End Sub

    ''' <summary>
    ''' Same extraction as fam2_SelectedIndexChanged, with "5" as the second argument.
    ''' </summary>
    Private Sub fam5_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fam5.SelectedIndexChanged
        Dim num_caracteres As Integer
        Dim num_palabras As String
        If fam5.SelectedIndex = 0 Then
        Else
            Dim palabra As String = ""
            num_caracteres = Len(fam5.SelectedItem.ToString())
            For i As Integer = 1 To num_caracteres
                palabra = Mid((fam5.SelectedItem.ToString()), i, 1)
                If (palabra = " ") Then
                    Dim va As Integer = i - 1
                    num_palabras = Mid(fam5.SelectedItem.ToString, 1, va)
                    Exit For
                End If
            Next
            Call Form1.llenarsubfamart(num_palabras, "5")
        End If
    End Sub

    ''' <summary>
    ''' Same extraction as fam2_SelectedIndexChanged, with "6" as the second argument.
    ''' </summary>
    Private Sub fam6_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fam6.SelectedIndexChanged
        Dim num_caracteres As Integer
        Dim num_palabras As String
        If fam6.SelectedIndex = 0 Then
        Else
            Dim palabra As String = ""
            num_caracteres = Len(fam6.SelectedItem.ToString())
            For i As Integer = 1 To num_caracteres
                palabra = Mid((fam6.SelectedItem.ToString()), i, 1)
                If (palabra = " ") Then
                    Dim va As Integer = i - 1
                    num_palabras = Mid(fam6.SelectedItem.ToString, 1, va)
                    Exit For
                End If
            Next
            Call Form1.llenarsubfamart(num_palabras, "6")
        End If
    End Sub

    ''' <summary>
    ''' Same extraction as fam2_SelectedIndexChanged, with "7" as the second argument.
    ''' </summary>
    Private Sub fam7_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fam7.SelectedIndexChanged
        Dim num_caracteres As Integer
        Dim num_palabras As String
        If fam7.SelectedIndex = 0 Then
        Else
            Dim palabra As String = ""
            num_caracteres = Len(fam7.SelectedItem.ToString())
            For i As Integer = 1 To num_caracteres
                palabra = Mid((fam7.SelectedItem.ToString()), i, 1)
                If (palabra = " ") Then
                    Dim va As Integer = i - 1
                    num_palabras = Mid(fam7.SelectedItem.ToString, 1, va)
                    Exit For
                End If
            Next
            Call Form1.llenarsubfamart(num_palabras, "7")
        End If
    End Sub

    ''' <summary>
    ''' Checking CheckBox5 clears CheckBox14 and shows GroupBox3 and GroupBox4. It then warns that a
    ''' ticket with the negative amount will be printed when the operation closes, to account for
    ''' the cash leaving the till. Unchecking only hides the two groups and leaves CheckBox14 as it
    ''' is.
    ''' </summary>
    Private Sub CheckBox5_CheckedChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox5.CheckedChanged
        If CheckBox5.Checked = True Then
            CheckBox14.Checked = False
            GroupBox3.Visible = True
            GroupBox4.Visible = True
            MsgBox("Se imprimira un ticket con el importe negativo al cerrar la operacion para justificar la salida de dinero de la caja.")

        Else
            GroupBox3.Visible = False
            GroupBox4.Visible = False
        End If
    End Sub

    Private Sub CheckBox11_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox11.CheckedChanged

    End Sub

    ''' <summary>
    ''' ShowDialog blocks until f_ident closes, so Form1.modo_rellenar_dat_al_empe is True only
    ''' while that dialog is open. It is reset to False as soon as the dialog returns.
    ''' </summary>
    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        Form1.modo_rellenar_dat_al_empe = True
        f_ident.ShowDialog()
        Form1.modo_rellenar_dat_al_empe = False
    End Sub


End Class
