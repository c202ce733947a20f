' Manages country records from a MySQL `PAISES` table through a Windows Forms window whose grid
' lists the countries. Clicking a row stores its id and description in `a_modificar` and
' `desc_a_modificar`, and the edit and delete actions read those fields, so a row must be clicked
' before either does anything. Edit opens `modificar_pais` after loading the record, add opens
' `alta_pais` with a code from `Form1.ultpais`, and delete runs after a yes/no confirmation. All
' database work goes through the shared `Form1.dbCon` connection. When another form sets
' `reclamado_por`, a double-click returns the chosen id in `respuesta` and hides the window.
Imports MySql.Data.MySqlClient

Public Class PAISES
    ''' <summary>
    ''' Holds `Me` while the window runs on its own. A caller that wants to use the grid as a picker
    ''' stores a different form here, and that switches the double-click handlers into returning a
    ''' value.
    ''' </summary>
    Public reclamado_por As Form = Me
    ''' <summary>
    ''' Set only by the double-click handlers: the id from the first column, trimmed and left-padded
    ''' with zeros to at least four characters.
    ''' </summary>
    Public respuesta As String
    ''' <summary>
    ''' Trimmed, unpadded id of the last clicked row. An empty string means no row has been chosen
    ''' yet, and the edit and delete handlers stop on that value with a prompt.
    ''' </summary>
    Public a_modificar As String = ""
    ''' <summary>
    ''' Trimmed text of the second column of the last clicked row. It is used only in the delete
    ''' confirmation message.
    ''' </summary>
    Public desc_a_modificar As String

    ''' <summary>
    ''' Records the selected row for the edit and delete actions. Clicks on the header row (index
    ''' -1) and on rows with an empty first cell are ignored.
    ''' </summary>
    Private Sub DataGrid4_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        Dim fila As DataGridViewRow
        fila = DataGrid4.Rows(e.RowIndex)

        If fila.Cells(0).Value.ToString = "" Then
            Exit Sub
        End If

        ' `Str` puts a sign space before positive numbers, so `Str(12)` gives " 12" and `Trim`
        ' turns it into "12".
        a_modificar = Str(DataGrid4.Rows(e.RowIndex).Cells(0).Value)
        a_modificar = a_modificar.Trim
        desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        desc_a_modificar = desc_a_modificar.Trim
    End Sub

    ''' <summary>
    ''' Does the same work as `CellClick`. Clicking a cell's content raises both events, so the same
    ''' values are simply written twice.
    ''' </summary>
    Private Sub DataGrid4_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        Dim fila As DataGridViewRow
        fila = DataGrid4.Rows(e.RowIndex)

        If fila.Cells(0).Value.ToString = "" Then
            Exit Sub
        End If

        a_modificar = Str(DataGrid4.Rows(e.RowIndex).Cells(0).Value)
        a_modificar = a_modificar.Trim
        desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        desc_a_modificar = desc_a_modificar.Trim
    End Sub

    ''' <summary>
    ''' Returns the clicked id to a calling form, but only when `reclamado_por` points to a form
    ''' other than this one. Otherwise, the double-click has no effect.
    ''' </summary>
    Private Sub DataGrid4_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellContentDoubleClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        Dim fila As DataGridViewRow
        fila = DataGrid4.Rows(e.RowIndex)

        If fila.Cells(0).Value.ToString = "" Then
            Exit Sub
        End If

        ' Opened on its own, so there is no caller to answer and nothing is done.
        If reclamado_por Is Me Then
        Else
            respuesta = Str(DataGrid4.Rows(e.RowIndex).Cells(0).Value)
            respuesta = respuesta.Trim
            ' Pads to four characters: "7" becomes "0007". Ids that are already four or more
            ' characters long are left unchanged.
            While Len(respuesta) < 4
                respuesta = "0" & respuesta
            End While
            ' Resets the window to standalone mode before hiding it, so a later double-click
            ' returns nothing until a caller sets `reclamado_por` again.
            reclamado_por = Me
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Hides the window and leaves picker mode without writing `respuesta`, so `respuesta` keeps
    ''' whatever value it had before.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.reclamado_por = Me
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Same logic as `CellContentDoubleClick`, so a double-click anywhere in a data cell can return
    ''' the id, not only a double-click on its content.
    ''' </summary>
    Private Sub DataGrid4_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellDoubleClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        Dim fila As DataGridViewRow
        fila = DataGrid4.Rows(e.RowIndex)

        If fila.Cells(0).Value.ToString = "" Then
            Exit Sub
        End If

        If reclamado_por Is Me Then
        Else
            respuesta = Str(DataGrid4.Rows(e.RowIndex).Cells(0).Value)
            respuesta = respuesta.Trim
            While Len(respuesta) < 4
                respuesta = "0" & respuesta
            End While
            reclamado_por = Me
            Me.Hide()
        End If

    End Sub

    ''' <summary>
    ''' Loads the selected country's description into `modificar_pais`, puts the padded id in its
    ''' code box, and shows that form modally.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If a_modificar = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione Pais a Modificar")
                Case "2"
                    MsgBox("Sélectionner le pays au changement")
                Case "3"
                    MsgBox("Select Country to Change")
                Case Else
                    MsgBox("Seleccione Pais a Modificar")
            End Select
            Exit Sub
        End If


        ' Calling `Open` on a connection that is already open raises an error. Closing first lets
        ' the next line work whatever state a previous action left `dbCon` in.
        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If

        Form1.dbCon.Open()

        Dim cmdPRO As New MySqlCommand
        cmdPRO.Connection = Form1.dbCon
        cmdPRO.CommandText = ("SELECT * FROM `PAISES` WHERE `ID`=@id;") 'En a_modificar se halla el id del registro, que no es el que se ve en el grid.
        cmdPRO.CommandType = CommandType.Text
        ' Binds the trimmed, unpadded id as a parameter, so the value is never spliced into the
        ' SQL text.
        cmdPRO.Parameters.AddWithValue("@id", a_modificar)
        Dim dr As IDataReader = cmdPRO.ExecuteReader()

        ' Only the first returned row is used, because of the `Exit While`. If no row matches, the
        ' loop body never runs, and `modificar_pais` opens with whatever its fields already held.
        While dr.Read
            With modificar_pais
                .pais.Text = dr("descripcion")
                .cod_pais.Text = a_modificar
                ' Shows the code in the same four-digit form used elsewhere, for example "0012"
                ' for id 12.
                While Len(.cod_pais.Text) < 4
                    .cod_pais.Text = "0" & .cod_pais.Text
                End While
            End With
            Exit While
        End While
        dr.Close()
        dr = Nothing
        Form1.dbCon.Close()
        ' The reader and the connection are both closed before this call, so neither stays open
        ' while the modal dialog blocks this handler.
        modificar_pais.ShowDialog()
    End Sub

    ''' <summary>
    ''' Opens `alta_pais` with its code box prefilled with the value from `Form1.ultpais`, padded to
    ''' four characters, for example "3" becomes "0003".
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        'El tou_pais no hace falta que me lo dé desde menu pricipial, ya que lo calculo aqui mismo, lo que hay que calcular es el ult_pais
        Dim ultpay As String = Form1.ultpais()
        While Len(ultpay) < 4
            ultpay = "0" & ultpay
        End While

        ' The code is placed in the box before `ShowDialog`, so the add form already shows it when
        ' it appears.
        alta_pais.cod_pais.Text = ultpay
        alta_pais.ShowDialog()
    End Sub

    ''' <summary>
    ''' Deletes the selected country after the user confirms. The prompt and the messages follow
    ''' `My.Settings.idioma`: "1" Spanish, "2" French, "3" English, and any other value Spanish.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If a_modificar = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione Pais a Eliminar")
                Case "2"
                    MsgBox("Choisissez le pays pour éliminer")
                Case "3"
                    MsgBox("Select country to remove")
                Case Else
                    MsgBox("Seleccione Pais a Eliminar")
            End Select

            Exit Sub
        End If

        ' The padded copy appears only in the confirmation text. The DELETE statement itself is
        ' bound to the unpadded `a_modificar`.
        Dim i As String = a_modificar
        While Len(i) < 4
            i = "0" & i
        End While

        ' Each language branch repeats the confirmation, the connection handling and the DELETE.
        ' Only the texts differ between them.
        Select Case My.Settings.idioma
            ' Answering No skips the whole branch: no connection is opened and nothing is deleted.
            Case "1"
                If MessageBox.Show("¿Esta seguro de que desea eliminar " & desc_a_modificar & " con ID " & i & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                    'INICIO ELIMINACION DE DATOS
                    If Form1.dbCon IsNot Nothing Then
                        Form1.dbCon.Close()
                    End If

                    ' Closed and reopened for the same reason as in the edit handler: so that
                    ' `Open` starts from a closed connection.
                    Form1.dbCon.Open()

                    Try

                    Catch ex As MySqlException
                        MsgBox(ex.Message.ToString)
                    End Try

                    Dim InsertString = "DELETE FROM PAISES WHERE id = @id;"

                    Dim instruc As New MySqlCommand
                    instruc.CommandText = InsertString
                    instruc.CommandType = CommandType.Text
                    instruc.Connection = Form1.dbCon
                    ' Matches on the same unpadded id that the edit query uses.
                    instruc.Parameters.AddWithValue("@id", a_modificar)
                    instruc.ExecuteNonQuery()
                    ' Shown after `ExecuteNonQuery` returns, whatever number of rows it affected,
                    ' so the message also appears when no row matched.
                    MsgBox("Datos Borrados.")
                    Form1.dbCon.Close()
                Else

                End If
            ' French texts. The steps are the same as in the Spanish branch.
            Case "2"
                If MessageBox.Show("Etes-vous sûr que vous voulez supprimer " & desc_a_modificar & " ID con " & i & " ?", "D-TPV - Suppression des données", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                    'INICIO ELIMINACION DE DATOS
                    If Form1.dbCon IsNot Nothing Then
                        Form1.dbCon.Close()
                    End If

                    Form1.dbCon.Open()

                    Try

                    Catch ex As MySqlException
                        MsgBox(ex.Message.ToString)
                    End Try

                    Dim InsertString = "DELETE FROM PAISES WHERE id = @id;"

                    Dim instruc As New MySqlCommand
                    instruc.CommandText = InsertString
                    instruc.CommandType = CommandType.Text
                    instruc.Connection = Form1.dbCon
                    instruc.Parameters.AddWithValue("@id", a_modificar)
                    instruc.ExecuteNonQuery()
                    MsgBox("Supprimé des données.")
                    Form1.dbCon.Close()
                Else

                End If
            ' English texts. The steps are the same as in the Spanish branch.
            Case "3"
                If MessageBox.Show("Are you sure you want to delete " & desc_a_modificar & " with ID " & i & "?", "D-TPV - Deleting data", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                    'INICIO ELIMINACION DE DATOS
                    If Form1.dbCon IsNot Nothing Then
                        Form1.dbCon.Close()
                    End If

                    Form1.dbCon.Open()

                    Try

                    Catch ex As MySqlException
                        MsgBox(ex.Message.ToString)
                    End Try

                    Dim InsertString = "DELETE FROM PAISES WHERE id = @id;"

                    Dim instruc As New MySqlCommand
                    instruc.CommandText = InsertString
                    instruc.CommandType = CommandType.Text
                    instruc.Connection = Form1.dbCon
                    instruc.Parameters.AddWithValue("@id", a_modificar)
                    instruc.ExecuteNonQuery()
                    MsgBox("deleted data.")
                    Form1.dbCon.Close()
                Else

                End If
            ' Any unrecognised language setting falls back to the Spanish texts.
            Case Else
                If MessageBox.Show("¿Esta seguro de que desea eliminar " & desc_a_modificar & " con ID " & i & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                    'INICIO ELIMINACION DE DATOS
                    If Form1.dbCon IsNot Nothing Then
                        Form1.dbCon.Close()
                    End If

                    Form1.dbCon.Open()

                    Try

                    Catch ex As MySqlException
                        MsgBox(ex.Message.ToString)
                    End Try

                    Dim InsertString = "DELETE FROM PAISES WHERE id = @id;"

                    Dim instruc As New MySqlCommand
                    instruc.CommandText = InsertString
                    instruc.CommandType = CommandType.Text
                    instruc.Connection = Form1.dbCon
                    instruc.Parameters.AddWithValue("@id", a_modificar)
                    instruc.ExecuteNonQuery()
                    MsgBox("Datos Borrados.")
                    Form1.dbCon.Close()
                Else

                End If
        End Select

    End Sub

    ''' <summary>
    ''' Menu route to the same delete flow as `Button3_Click`: the same empty-selection check, the
    ''' same padding and the same per-language confirmation.
    ''' </summary>
    Private Sub EliminarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EliminarToolStripMenuItem.Click
        If a_modificar = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione Pais a Eliminar")
                Case "2"
                    MsgBox("Choisissez le pays pour éliminer")
                Case "3"
                    MsgBox("Select country to remove")
                Case Else
                    MsgBox("Seleccione Pais a Eliminar")
            End Select

            Exit Sub
        End If

        Dim i As String = a_modificar
        While Len(i) < 4
            i = "0" & i
        End While

        ' `a_modificar` is not cleared after a delete, so the deleted id stays selected until
        ' another row is clicked.
        Select Case My.Settings.idioma
            Case "1"
                If MessageBox.Show("¿Esta seguro de que desea eliminar " & desc_a_modificar & " con ID " & i & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                    'INICIO ELIMINACION DE DATOS
                    If Form1.dbCon IsNot Nothing Then
                        Form1.dbCon.Close()
                    End If

                    Form1.dbCon.Open()

                    Try

                    Catch ex As MySqlException
                        MsgBox(ex.Message.ToString)
                    End Try

                    Dim InsertString = "DELETE FROM PAISES WHERE id = @id;"

                    Dim instruc As New MySqlCommand
                    instruc.CommandText = InsertString
                    instruc.CommandType = CommandType.Text
                    instruc.Connection = Form1.dbCon
                    instruc.Parameters.AddWithValue("@id", a_modificar)
                    instruc.ExecuteNonQuery()
                    MsgBox("Datos Borrados.")
                    Form1.dbCon.Close()
                Else

                End If
            Case "2"
                If MessageBox.Show("Etes-vous sûr que vous voulez supprimer " & desc_a_modificar & " ID con " & i & " ?", "D-TPV - Suppression des données", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                    'INICIO ELIMINACION DE DATOS
                    If Form1.dbCon IsNot Nothing Then
                        Form1.dbCon.Close()
                    End If

                    Form1.dbCon.Open()

                    Try

                    Catch ex As MySqlException
                        MsgBox(ex.Message.ToString)
                    End Try

                    Dim InsertString = "DELETE FROM PAISES WHERE id = @id;"

                    Dim instruc As New MySqlCommand
                    instruc.CommandText = InsertString
                    instruc.CommandType = CommandType.Text
                    instruc.Connection = Form1.dbCon
                    instruc.Parameters.AddWithValue("@id", a_modificar)
                    instruc.ExecuteNonQuery()
                    MsgBox("Supprimé des données.")
                    Form1.dbCon.Close()
                Else

                End If
            Case "3"
                If MessageBox.Show("Are you sure you want to delete " & desc_a_modificar & " with ID " & i & "?", "D-TPV - Deleting data", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                    'INICIO ELIMINACION DE DATOS
                    If Form1.dbCon IsNot Nothing Then
                        Form1.dbCon.Close()
                    End If

                    Form1.dbCon.Open()

                    Try

                    Catch ex As MySqlException
                        MsgBox(ex.Message.ToString)
                    End Try

                    Dim InsertString = "DELETE FROM PAISES WHERE id = @id;"

                    Dim instruc As New MySqlCommand
                    instruc.CommandText = InsertString
                    instruc.CommandType = CommandType.Text
                    instruc.Connection = Form1.dbCon
                    instruc.Parameters.AddWithValue("@id", a_modificar)
                    instruc.ExecuteNonQuery()
                    MsgBox("deleted data.")
                    Form1.dbCon.Close()
                Else

                End If
            Case Else
                If MessageBox.Show("¿Esta seguro de que desea eliminar " & desc_a_modificar & " con ID " & i & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                    'INICIO ELIMINACION DE DATOS
                    If Form1.dbCon IsNot Nothing Then
                        Form1.dbCon.Close()
                    End If

                    Form1.dbCon.Open()

                    Try

                    Catch ex As MySqlException
                        MsgBox(ex.Message.ToString)
                    End Try

                    Dim InsertString = "DELETE FROM PAISES WHERE id = @id;"

                    Dim instruc As New MySqlCommand
                    instruc.CommandText = InsertString
                    instruc.CommandType = CommandType.Text
                    instruc.Connection = Form1.dbCon
                    instruc.Parameters.AddWithValue("@id", a_modificar)
                    instruc.ExecuteNonQuery()
                    MsgBox("Datos Borrados.")
                    Form1.dbCon.Close()
                Else

                End If
        End Select

    End Sub

    ''' <summary>
    ''' Menu route to the same edit flow as `Button2_Click`. It reads the same selected id and opens
    ''' `modificar_pais` the same way.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        If a_modificar = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione Pais a Modificar")
                Case "2"
                    MsgBox("Sélectionner le pays au changement")
                Case "3"
                    MsgBox("Select Country to Change")
                Case Else
                    MsgBox("Seleccione Pais a Modificar")
            End Select
            Exit Sub
        End If


        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If

        Form1.dbCon.Open()

        Dim cmdPRO As New MySqlCommand
        cmdPRO.Connection = Form1.dbCon
        cmdPRO.CommandText = ("SELECT * FROM `PAISES` WHERE `ID`=@id;") 'En a_modificar se halla el id del registro, que no es el que se ve en el grid.
        cmdPRO.CommandType = CommandType.Text
        cmdPRO.Parameters.AddWithValue("@id", a_modificar)
        Dim dr As IDataReader = cmdPRO.ExecuteReader()

        ' As in the button handler, only the first matching row fills the dialog's fields.
        While dr.Read
            With modificar_pais
                .pais.Text = dr("descripcion")
                .cod_pais.Text = a_modificar
                While Len(.cod_pais.Text) < 4
                    .cod_pais.Text = "0" & .cod_pais.Text
                End While
            End With
            Exit While
        End While
        dr.Close()
        dr = Nothing
        Form1.dbCon.Close()
        modificar_pais.ShowDialog()
    End Sub

    ''' <summary>
    ''' Menu route to the same add flow as `Button1_Click`, with the same four-character padding of
    ''' the code returned by `Form1.ultpais`.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        'El tou_pais no hace falta que me lo dé desde menu pricipial, ya que lo calculo aqui mismo, lo que hay que calcular es el ult_pais
        Dim ultpay As String = Form1.ultpais()
        While Len(ultpay) < 4
            ultpay = "0" & ultpay
        End While

        alta_pais.cod_pais.Text = ultpay
        alta_pais.ShowDialog()
    End Sub

    ''' <summary>
    ''' Runs no code, so nothing in this class fills `DataGrid4` or clears the stored selection when
    ''' the window loads.
    ''' </summary>
    Private Sub PAISES_Load(sender As Object, e As EventArgs) Handles Me.Load
    End Sub
End Class
