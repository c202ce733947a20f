Imports MySql.Data.MySqlClient
''' <summary>
''' Windows form that lists vendors in DataGrid4, remembers the row the user clicked, and sends add,
''' edit, delete, search and export actions to other forms and to helpers on Form1. cargar_datos is
''' the part that reads one CAMAREROS row into the listvend form's controls.
''' </summary>
Public Class vendedores
    Public reclamado_por As Form = Me
    Public respuesta As String
    ''' <summary>
    ''' ID of the selected vendor as trimmed text. An empty string means nothing is selected, and
    ''' every edit and delete handler here checks for that before acting. Within this class only the
    ''' two grid click handlers set it, and it keeps its value until another valid row is clicked,
    ''' including while the form is hidden.
    ''' </summary>
    Public a_modificar As String = ""
    ''' <summary>
    ''' Trimmed text of the second column of the clicked row, captured together with a_modificar
    ''' each time a valid row is clicked.
    ''' </summary>
    Public desc_a_modificar As String
    ''' <summary>
    ''' Prepares the alta_vendedor form before showing it modally. The date field gets today's date
    ''' as four-digit year, month and day joined by hyphens, and the code field gets whatever
    ''' Form1.ultcam returns. ShowDialog blocks this form until alta_vendedor closes.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        alta_vendedor.faltaalta.Text = Format(Now.Date, "yyyy-MM-dd")
        alta_vendedor.ncod.Text = Form1.ultcam()
        alta_vendedor.ShowDialog()
    End Sub
    ''' <summary>
    ''' Records the clicked row as the current selection. A RowIndex below zero is the column header
    ''' row, which holds no data, so the handler returns without changing the selection.
    ''' </summary>
    Private Sub DataGrid4_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        Dim valtxt As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        ' A row whose first cell renders as empty text is also skipped, so the previous selection
        ' stays in place.
        If valtxt.ToString = "" Then
            Exit Sub
        End If
        Dim varx As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        ' Str formats a number with a leading space reserved for the sign when it is not negative,
        ' so an ID of 12 becomes " 12". The Trim below turns it into "12", which is the form the
        ' edit and delete handlers pass on.
        a_modificar = Str(varx)
        a_modificar = a_modificar.Trim
        ' Column 1 is read as text and trimmed the same way, and the result replaces any earlier
        ' description.
        desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        desc_a_modificar = desc_a_modificar.Trim
    End Sub
    ''' <summary>
    ''' Same selection logic as DataGrid4_CellClick. A click on cell content raises both events, and
    ''' because both write identical values the result does not depend on which one runs first.
    ''' </summary>
    Private Sub DataGrid4_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        Dim valtxt As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If valtxt.ToString = "" Then
            Exit Sub
        End If
        Dim varx As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        a_modificar = Str(varx)
        a_modificar = a_modificar.Trim
        desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        desc_a_modificar = desc_a_modificar.Trim
    End Sub
    ''' <summary>
    ''' Reads the CAMAREROS row whose ID matches id and copies its fields into the listvend form.
    ''' That covers the text boxes, the three flag check boxes and Label11, and, when the row
    ''' carries image bytes, PictureBox1 through Form1.Bytes_imagen. It works on Form1's shared
    ''' connection rather than opening one of its own.
    ''' </summary>
    Public Sub cargar_datos(id As String)
        ' Without an ID there is nothing to look up, so the method returns before touching the
        ' connection. In Visual Basic a String compared with Nothing is equal when it is empty, so
        ' both tests accept the empty string the same way.
        If id = "" Or id = Nothing Then
            Exit Sub
        End If
        With listvend
            ' The shared connection is closed before Open, so Open never runs on a connection that
            ' another caller left open.
            If Form1.dbCon IsNot Nothing Then
                Form1.dbCon.Close()
            End If
            Form1.dbCon.Open()
            Dim cmd As New MySqlCommand
            cmd.Connection = Form1.dbCon
            ' The ID is sent as the @id parameter instead of being joined into the SQL text, so
            ' its characters cannot alter the statement.
            cmd.CommandText = "SELECT * FROM `CAMAREROS` WHERE `ID`=@id;"
            cmd.Parameters.AddWithValue("@id", id)
            cmd.CommandType = CommandType.Text
            Dim r As IDataReader
            r = cmd.ExecuteReader()
            ' Each row read overwrites the same controls, so if several rows matched, the form
            ' would show the last one read.
            While r.Read()
                ' Column values are assigned directly to Text properties and rely on Visual
                ' Basic's implicit conversion to string.
                .ncod.Text = r.Item("id")
                .nombre.Text = r.Item("nombre")
                .apellidos.Text = r.Item("apellidos")
                .falta.Text = r.Item("fechaalta")
                .email.Text = r.Item("email")
                .telefono.Text = r.Item("telefono")
                .usuario.Text = r.Item("usuario")
                Dim img() As Byte
                ' The image column is read inside Try, so a value that cannot be taken as a Byte
                ' array does not stop the rest of the fields from loading.
                Try
                    img = r.Item("imagen")
                Catch

                End Try
                .Label11.Text = r.Item("filename")
                ' The activo, encargado and gestion columns are read as strings so that each can
                ' be compared with "1" below.
                Dim isactivo As String
                isactivo = r.Item("activo")
                Dim esencargado As String
                esencargado = r.Item("encargado")
                Dim estienegestion As String
                estienegestion = r.Item("gestion")
                .ntarjeta.Text = r.Item("N_Tarjeta")
                .pw1.Text = r.Item("password")

                ' Only the exact text "1" counts as set. For example, activo stored as 1 converts
                ' to "1" and checks checkbox1, while 0 converts to "0" and clears it. The same
                ' rule applies to CheckBox2 for encargado and CheckBox3 for gestion.
                If isactivo = "1" Then
                    .checkbox1.Checked = True
                Else
                    .checkbox1.Checked = False
                End If
                If esencargado = "1" Then
                    .CheckBox2.Checked = True
                Else
                    .CheckBox2.Checked = False
                End If
                If estienegestion = "1" Then
                    .CheckBox3.Checked = True
                Else
                    .CheckBox3.Checked = False
                End If
                ' When no image bytes were read, the method returns here. By this point the text
                ' fields and check boxes are already filled, and PictureBox1 keeps whatever it
                ' showed before.
                If img Is Nothing Then
                    Exit Sub
                End If
                ' The image bytes, the current text of Label8 and the picture box are handed
                ' together to Form1.Bytes_imagen.
                Form1.Bytes_imagen(img, .Label8.Text, .PictureBox1)
            End While
        End With

        ' Closes the shared connection once the reader loop has finished.
        Form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' Opens the vendor edit form for the selected ID. With no selection it only shows a prompt in
    ''' the interface language held in My.Settings.idioma: "1" gives Spanish, "2" French, "3"
    ''' English, and any other value falls back to Spanish.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If a_modificar = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione el Vendedor a Modificar")
                Case "2"
                    MsgBox("sélectionnez Pour changer Vendeur")
                Case "3"
                    MsgBox("Select Vendor to Change")
                Case Else
                    MsgBox("Seleccione el Vendedor a Modificar")
            End Select
        Else
            ' The ID is written into listvend.ncod and listvend's Timer1 is enabled before
            ' ShowDialog, because ShowDialog does not return until listvend is closed.
            listvend.ncod.Text = a_modificar
            listvend.Timer1.Enabled = True
            listvend.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Deletes the selected vendor from CAMAREROS after a Yes/No confirmation. This handler has
    ''' cases for "1" and "2" only, so with idioma "3" the confirmation goes through Case Else and
    ''' appears in Spanish.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If a_modificar = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione Vendedor a Eliminar")
                Case "2"
                    MsgBox("Vendendor choisir de supprimer")
                Case "3"
                    MsgBox("Select Vendor to Delete")
                Case Else
                    MsgBox("Seleccione Vendendor a Eliminar")
            End Select
        Else
            Dim id As String
            id = a_modificar
            Select Case My.Settings.idioma
                Case "1"
                    ' The DELETE runs only when the user answers Yes. Answering No leaves both the
                    ' database and the selection untouched.
                    If MessageBox.Show("¿Esta seguro de que desea eliminar el vendedor con ID " & id & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = vbYes Then
                        ' The shared connection is closed and reopened so that the command starts
                        ' on a freshly opened connection.
                        If Form1.dbCon IsNot Nothing Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message.ToString)
                        End Try
                        ' The @id placeholder is filled from a_modificar, the same value the
                        ' confirmation prompt showed through the local id.
                        Dim sql = "DELETE FROM CAMAREROS WHERE id = @id;"
                        Dim bostoncmd As New MySqlCommand
                        bostoncmd.CommandText = sql
                        bostoncmd.Parameters.AddWithValue("@id", a_modificar)

                        bostoncmd.CommandType = CommandType.Text

                        bostoncmd.Connection = Form1.dbCon

                        ' ExecuteNonQuery removes every CAMAREROS row whose id equals the selected
                        ' value.
                        bostoncmd.ExecuteNonQuery()
                        MsgBox("Datos Borrados.")
                        ' Form1.llenarvendedores is called after the delete, while the shared
                        ' connection is still open. The connection is closed only after that call
                        ' returns.
                        Form1.llenarvendedores()
                        Form1.dbCon.Close()
                    End If

                ' French branch. It runs the same steps as the Spanish one; only the prompt text
                ' and the title differ.
                Case "2"
                    If MessageBox.Show("Êtes-vous sûr de vouloir supprimer l'ID de Vendeur " & id & " ?", "D-TPV - Suppression des données", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = vbYes Then
                        If Form1.dbCon IsNot Nothing Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message.ToString)
                        End Try
                        Dim sql = "DELETE FROM CAMAREROS WHERE id = @id;"
                        Dim bostoncmd As New MySqlCommand
                        bostoncmd.CommandText = sql
                        bostoncmd.Parameters.AddWithValue("@id", a_modificar)

                        bostoncmd.CommandType = CommandType.Text

                        bostoncmd.Connection = Form1.dbCon

                        bostoncmd.ExecuteNonQuery()
                        MsgBox("Datos Borrados.")
                        Form1.llenarvendedores()
                        Form1.dbCon.Close()
                    End If

                ' Any idioma other than "1" or "2" takes this branch, which uses the Spanish
                ' prompt.
                Case Else
                    If MessageBox.Show("¿Esta seguro de que desea eliminar el vendedor con ID " & id & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = vbYes Then
                        If Form1.dbCon IsNot Nothing Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message.ToString)
                        End Try
                        Dim sql = "DELETE FROM CAMAREROS WHERE id = @id;"
                        Dim bostoncmd As New MySqlCommand
                        bostoncmd.CommandText = sql
                        bostoncmd.Parameters.AddWithValue("@id", a_modificar)

                        bostoncmd.CommandType = CommandType.Text

                        bostoncmd.Connection = Form1.dbCon

                        bostoncmd.ExecuteNonQuery()
                        MsgBox("Datos Borrados.")
                        Form1.llenarvendedores()
                        Form1.dbCon.Close()
                    End If


            End Select
        End If

    End Sub
    ''' <summary>
    ''' Hands the whole DataGrid4 control to Form1.Exportar, which decides what gets exported.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Form1.Exportar(DataGrid4)
    End Sub
    ''' <summary>
    ''' Context-menu entry for adding a vendor; it does the same preparation as Button1_Click.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        alta_vendedor.faltaalta.Text = Format(Now.Date, "yyyy-MM-dd")
        alta_vendedor.ncod.Text = Form1.ultcam()
        alta_vendedor.ShowDialog()
    End Sub
    ''' <summary>
    ''' Context-menu counterpart of Button2_Click, with the same selection check and language
    ''' choice.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        If a_modificar = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione el Vendedor a Modificar")
                Case "2"
                    MsgBox("sélectionnez Pour changer Vendeur")
                Case "3"
                    MsgBox("Select Vendor to Change")
                Case Else
                    MsgBox("Seleccione el Vendedor a Modificar")
            End Select
        Else
            listvend.ncod.Text = a_modificar
            listvend.Timer1.Enabled = True
            listvend.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Context-menu delete. Unlike Button3_Click it has a "3" case with an English confirmation and
    ''' message. The SQL and the order of steps are the same in every branch.
    ''' </summary>
    Private Sub EliminarToolStripMenuItem_Click(sender As Object, e As EventArgs) Handles EliminarToolStripMenuItem.Click
        If a_modificar = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione Vendedor a Eliminar")
                Case "2"
                    MsgBox("Vendendor choisir de supprimer")
                Case "3"
                    MsgBox("Select Vendor to Delete")
                Case Else
                    MsgBox("Seleccione Vendendor a Eliminar")
            End Select
        Else
            Dim id As String
            id = a_modificar
            Select Case My.Settings.idioma
                Case "1"
                    If MessageBox.Show("¿Esta seguro de que desea eliminar el vendedor con ID " & id & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = vbYes Then
                        If Form1.dbCon IsNot Nothing Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message.ToString)
                        End Try
                        Dim sql = "DELETE FROM CAMAREROS WHERE id = @id;"
                        Dim bostoncmd As New MySqlCommand
                        bostoncmd.CommandText = sql
                        bostoncmd.Parameters.AddWithValue("@id", a_modificar)

                        bostoncmd.CommandType = CommandType.Text

                        bostoncmd.Connection = Form1.dbCon

                        bostoncmd.ExecuteNonQuery()
                        MsgBox("Datos Borrados.")
                        Form1.llenarvendedores()
                        Form1.dbCon.Close()
                    End If

                Case "2"
                    If MessageBox.Show("Êtes-vous sûr de vouloir supprimer l'ID de Vendeur " & id & " ?", "D-TPV - Suppression des données", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = vbYes Then
                        If Form1.dbCon IsNot Nothing Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message.ToString)
                        End Try
                        Dim sql = "DELETE FROM CAMAREROS WHERE id = @id;"
                        Dim bostoncmd As New MySqlCommand
                        bostoncmd.CommandText = sql
                        bostoncmd.Parameters.AddWithValue("@id", a_modificar)

                        bostoncmd.CommandType = CommandType.Text

                        bostoncmd.Connection = Form1.dbCon

                        bostoncmd.ExecuteNonQuery()
                        MsgBox("Datos Borrados.")
                        Form1.llenarvendedores()
                        Form1.dbCon.Close()
                    End If
                Case "3"
                    ' English branch, chosen when idioma is "3".
                    If MessageBox.Show("Are you sure you want to delete the vendor ID " & id & "?", "D-TPV - Deleting data", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = vbYes Then
                        If Form1.dbCon IsNot Nothing Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message.ToString)
                        End Try
                        Dim sql = "DELETE FROM CAMAREROS WHERE id = @id;"
                        Dim bostoncmd As New MySqlCommand
                        bostoncmd.CommandText = sql
                        bostoncmd.Parameters.AddWithValue("@id", a_modificar)

                        bostoncmd.CommandType = CommandType.Text

                        bostoncmd.Connection = Form1.dbCon

                        bostoncmd.ExecuteNonQuery()
                        MsgBox("Deleted data.")
                        Form1.llenarvendedores()
                        Form1.dbCon.Close()
                    End If
                Case Else
                    If MessageBox.Show("¿Esta seguro de que desea eliminar el vendedor con ID " & id & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = vbYes Then
                        If Form1.dbCon IsNot Nothing Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message.ToString)
                        End Try
                        Dim sql = "DELETE FROM CAMAREROS WHERE id = @id;"
                        Dim bostoncmd As New MySqlCommand
                        bostoncmd.CommandText = sql
                        bostoncmd.Parameters.AddWithValue("@id", a_modificar)

                        bostoncmd.CommandType = CommandType.Text

                        bostoncmd.Connection = Form1.dbCon

                        bostoncmd.ExecuteNonQuery()
                        MsgBox("Datos Borrados.")
                        Form1.llenarvendedores()
                        Form1.dbCon.Close()
                    End If


            End Select
        End If
    End Sub
    ''' <summary>
    ''' Re-runs the search on every change to the que box, so the filter follows each keystroke. An
    ''' empty box passes an empty string.
    ''' </summary>
    Private Sub que_TextChanged(sender As Object, e As EventArgs) Handles que.TextChanged
        Form1.showgridbus_list_vend(que.Text)
    End Sub
    ''' <summary>
    ''' Runs the same search on demand with the current text of que.
    ''' </summary>
    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        Form1.showgridbus_list_vend(que.Text)
    End Sub
    ''' <summary>
    ''' Hides the form instead of closing it, so the form instance, its grid and the a_modificar
    ''' selection are all still there the next time it is shown.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Adds a vendor the same way as Button1_Click.
    ''' </summary>
    Private Sub Añadir_Click(sender As Object, e As EventArgs) Handles Añadir.Click
        alta_vendedor.faltaalta.Text = Format(Now.Date, "yyyy-MM-dd")
        alta_vendedor.ncod.Text = Form1.ultcam()
        alta_vendedor.ShowDialog()
    End Sub
    ''' <summary>
    ''' Edits the selected vendor the same way as Button2_Click.
    ''' </summary>
    Private Sub Modificar_Click(sender As Object, e As EventArgs) Handles Modificar.Click
        If a_modificar = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione el Vendedor a Modificar")
                Case "2"
                    MsgBox("sélectionnez Pour changer Vendeur")
                Case "3"
                    MsgBox("Select Vendor to Change")
                Case Else
                    MsgBox("Seleccione el Vendedor a Modificar")
            End Select
        Else
            listvend.ncod.Text = a_modificar
            listvend.Timer1.Enabled = True
            listvend.ShowDialog()
        End If
    End Sub
    ''' <summary>
    ''' Deletes the selected vendor the same way as EliminarToolStripMenuItem_Click, including the
    ''' English branch for idioma "3".
    ''' </summary>
    Private Sub Eliminar_Click(sender As Object, e As EventArgs) Handles Eliminar.Click
        If a_modificar = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione Vendedor a Eliminar")
                Case "2"
                    MsgBox("Vendendor choisir de supprimer")
                Case "3"
                    MsgBox("Select Vendor to Delete")
                Case Else
                    MsgBox("Seleccione Vendendor a Eliminar")
            End Select
        Else
            Dim id As String
            id = a_modificar
            Select Case My.Settings.idioma
                Case "1"
                    If MessageBox.Show("¿Esta seguro de que desea eliminar el vendedor con ID " & id & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = vbYes Then
                        If Form1.dbCon IsNot Nothing Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message.ToString)
                        End Try
                        Dim sql = "DELETE FROM CAMAREROS WHERE id = @id;"
                        Dim bostoncmd As New MySqlCommand
                        bostoncmd.CommandText = sql
                        bostoncmd.Parameters.AddWithValue("@id", a_modificar)

                        bostoncmd.CommandType = CommandType.Text

                        bostoncmd.Connection = Form1.dbCon

                        bostoncmd.ExecuteNonQuery()
                        MsgBox("Datos Borrados.")
                        Form1.llenarvendedores()
                        Form1.dbCon.Close()
                    End If

                Case "2"
                    If MessageBox.Show("Êtes-vous sûr de vouloir supprimer l'ID de Vendeur " & id & " ?", "D-TPV - Suppression des données", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = vbYes Then
                        If Form1.dbCon IsNot Nothing Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message.ToString)
                        End Try
                        Dim sql = "DELETE FROM CAMAREROS WHERE id = @id;"
                        Dim bostoncmd As New MySqlCommand
                        bostoncmd.CommandText = sql
                        bostoncmd.Parameters.AddWithValue("@id", a_modificar)

                        bostoncmd.CommandType = CommandType.Text

                        bostoncmd.Connection = Form1.dbCon

                        bostoncmd.ExecuteNonQuery()
                        MsgBox("Datos Borrados.")
                        Form1.llenarvendedores()
                        Form1.dbCon.Close()
                    End If
                Case "3"
                    If MessageBox.Show("Are you sure you want to delete the vendor ID " & id & "?", "D-TPV - Deleting data", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = vbYes Then
                        If Form1.dbCon IsNot Nothing Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message.ToString)
                        End Try
                        Dim sql = "DELETE FROM CAMAREROS WHERE id = @id;"
                        Dim bostoncmd As New MySqlCommand
                        bostoncmd.CommandText = sql
                        bostoncmd.Parameters.AddWithValue("@id", a_modificar)

                        bostoncmd.CommandType = CommandType.Text

                        bostoncmd.Connection = Form1.dbCon

                        bostoncmd.ExecuteNonQuery()
                        MsgBox("deleted data.")
                        Form1.llenarvendedores()
                        Form1.dbCon.Close()
                    End If
                Case Else
                    If MessageBox.Show("¿Esta seguro de que desea eliminar el vendedor con ID " & id & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = vbYes Then
                        If Form1.dbCon IsNot Nothing Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        Try
                        Catch myerror As MySqlException
                            MsgBox(myerror.Message.ToString)
                        End Try
                        Dim sql = "DELETE FROM CAMAREROS WHERE id = @id;"
                        Dim bostoncmd As New MySqlCommand
                        bostoncmd.CommandText = sql
                        bostoncmd.Parameters.AddWithValue("@id", a_modificar)

                        bostoncmd.CommandType = CommandType.Text

                        bostoncmd.Connection = Form1.dbCon

                        bostoncmd.ExecuteNonQuery()
                        MsgBox("Datos Borrados.")
                        Form1.llenarvendedores()
                        Form1.dbCon.Close()
                    End If


            End Select
        End If

    End Sub
    Private Sub vendedores_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
