Imports MySql.Data.MySqlClient
Public Class DIVISAS
    ''' <summary>
    ''' Holds the form that opened this one to pick a currency. While it is Me, double-clicks only
    ''' select a row. Any other form makes a double-click return the code in respuesta and hide this
    ''' form.
    ''' </summary>
    Public reclamado_por As Form = Me
    ''' <summary>
    ''' The picked currency code, trimmed and left-padded with zeros to four characters. It is
    ''' filled only when reclamado_por is not Me.
    ''' </summary>
    Public respuesta As String
    ''' <summary>
    ''' The code of the selected row, or an empty string when nothing is selected. Button2 and
    ''' Button3 both refuse to act while it is empty.
    ''' </summary>
    Public a_modificar As String = ""
    Public desc_a_modificar As String
    Public simb_a_modificar As String
    Private Sub DIVISAS_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Closing resets the caller to Me before hiding, so a later plain opening of the form does not
    ''' return a code to an earlier caller.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        reclamado_por = Me
        Me.Hide()

    End Sub

    Private Sub DataGrid4_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellClick
        ' A RowIndex of -1 is the column header row, which holds no currency.
        If e.RowIndex < 0 Then Exit Sub

        Dim cod As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If cod.ToString = "" Then Exit Sub

        ' Str puts a leading space before a non-negative number, so Trim is needed. For example, 7
        ' becomes " 7" and then "7". The code is stored without zero padding.
        a_modificar = Str(DataGrid4.Rows(e.RowIndex).Cells(0).Value)
        a_modificar = a_modificar.Trim

        ' The description is kept so Button3 can name the currency in its delete confirmation.
        desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        desc_a_modificar = desc_a_modificar.Trim


    End Sub

    ''' <summary>
    ''' Clicking the text inside a cell raises this event as well as CellClick. Both record the same
    ''' selection, so the result is the same whichever runs.
    ''' </summary>
    Private Sub DataGrid4_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick
        If e.RowIndex < 0 Then Exit Sub
        Dim cod As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If cod.ToString = "" Then Exit Sub

        a_modificar = Str(DataGrid4.Rows(e.RowIndex).Cells(0).Value)
        a_modificar = a_modificar.Trim

        desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        desc_a_modificar = desc_a_modificar.Trim

    End Sub

    Private Sub DataGrid4_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellContentDoubleClick
        If e.RowIndex < 0 Then Exit Sub

        Dim cod As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If cod.ToString = "" Then Exit Sub

        ' When no other form is waiting for a code, a double-click does nothing beyond the
        ' selection already made by the click handlers.
        If reclamado_por Is Me Then

        Else
            respuesta = Str(DataGrid4.Rows(e.RowIndex).Cells(0).Value)

            respuesta = respuesta.Trim
            ' Pads to four characters: a code of 7 becomes "0007", and 42 becomes "0042". A code
            ' with four or more digits is left unchanged.
            While Len(respuesta) < 4
                respuesta = "0" & respuesta
            End While
            ' Resets the caller before hiding so the next double-click does not return a code
            ' again unless a caller is set anew.
            reclamado_por = Me
            Me.Hide()

        End If
    End Sub

    Private Sub DataGrid4_CellContextMenuStripChanged(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellContextMenuStripChanged

    End Sub

    ''' <summary>
    ''' This handler repeats the picking logic of CellContentDoubleClick, so a double-click anywhere
    ''' in the cell returns the code, not only a double-click on its text.
    ''' </summary>
    Private Sub DataGrid4_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Dim cod As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If cod.ToString = "" Then Exit Sub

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

    Private Sub DataGrid4_CellEndEdit(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellEndEdit

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Each language branch only chooses the message for an empty selection. The load and edit
        ' steps below are shared by all of them.
        Select Case My.Settings.idioma
            Case "1"
                If a_modificar = "" Then
                    MsgBox("Seleccione Divisa a Modificar")
                    Exit Sub
                End If

            Case "2"
                If a_modificar = "" Then
                    MsgBox("Sélectionnez la devise que vous souhaitez changer")
                    Exit Sub
                End If
                Exit Select
            Case "3"
                If a_modificar = "" Then
                    MsgBox("Select currency to Change")
                    Exit Sub
                End If
                Exit Select
            Case Else
                If a_modificar = "" Then
                    MsgBox("Seleccione Divisa a Modificar")
                    Exit Sub
                End If
        End Select

        ' The shared connection is closed first so that Open starts from a closed state whatever
        ' earlier code left it in.
        If Not (Form1.dbCon Is Nothing) Then Form1.dbCon.Close()
        Form1.dbCon.Open()
        Dim sqlCommand As MySqlCommand
        Dim reader As MySqlDataReader

        sqlCommand = New MySqlCommand
        sqlCommand.Connection = Form1.dbCon
        sqlCommand.CommandText = "SELECT * FROM `DIVISAS` WHERE `ID`=@id;"
        ' The unpadded code is sent as the parameter, while the edit form shows the padded form.
        ' For example, a selected 7 is queried as "7" and displayed as "0007".
        sqlCommand.Parameters.AddWithValue("@id", a_modificar)
        sqlCommand.CommandType = CommandType.Text
        reader = sqlCommand.ExecuteReader
        ' Only the first matching row is used, and Exit While stops after it. If no row matches,
        ' the dialog below opens without its fields being set here.
        While reader.Read()

            With MODIFICAR_DIVISA
                .div.Text = reader("descripcion")
                .cod_div.Text = a_modificar
                While Len(MODIFICAR_DIVISA.cod_div.Text) < 4
                    MODIFICAR_DIVISA.cod_div.Text = "0" & MODIFICAR_DIVISA.cod_div.Text
                End While
                .simbolo_divisa.Text = reader("simbolo")
            End With

            Exit While
        End While

        ' The reader must be closed before the connection is closed. The connection is closed
        ' before the modal dialog opens, so it is not held open while the user edits.
        reader.Close()
        reader = Nothing

        Form1.dbCon.Close()

        ' ShowDialog blocks until the edit form closes. This grid is not reloaded here afterwards.
        MODIFICAR_DIVISA.ShowDialog()

    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The value from Form1.ultdiv is padded to four characters and preset as the new code in
        ' alta_divisa before that form opens modally. For example, "15" becomes "0015".
        Dim ult_cod_cliente As String = Form1.ultdiv()
        While Len(ult_cod_cliente) < 4
            ult_cod_cliente = "0" & ult_cod_cliente
        End While
        alta_divisa.cod_div.Text = ult_cod_cliente
        alta_divisa.ShowDialog()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' As in Button2, the language only selects the wording of the empty-selection message, and
        ' every branch stops when nothing is selected.
        Select Case My.Settings.idioma
            Case "1"
                If a_modificar = "" Then
                    MsgBox("Seleccione Divisa a Eliminar")
                    Exit Sub
                End If
            Case "2"
                If a_modificar = "" Then
                    MsgBox("Choisissez la divise pour supprimer")
                    Exit Sub
                End If
                Exit Select
            Case "3"
                If a_modificar = "" Then
                    MsgBox("Select currency to Delete")
                    Exit Sub
                End If
                Exit Select
            Case Else
                If a_modificar = "" Then
                    MsgBox("Seleccione Divisa a Eliminar")
                    Exit Sub
                End If
        End Select

        ' The padded code is used only in the confirmation text. The DELETE statements bind the
        ' unpadded a_modificar.
        Dim id_aborrar As String = a_modificar
        While Len(id_aborrar) < 4
            id_aborrar = "0" & id_aborrar
        End While

        ' The four branches differ only in the prompt and result messages. Case Else uses the same
        ' Spanish wording as case "1". Answering No leaves the database untouched.
        Select Case My.Settings.idioma
            Case "1"
                If MessageBox.Show("¿Esta seguro de que desea eliminar " & desc_a_modificar & " con ID " & id_aborrar & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                    If Not (Form1.dbCon Is Nothing) Then Form1.dbCon.Close()
                    Form1.dbCon.Open()
                    Dim borradoCLI As String
                    Dim sqlCommand As MySqlCommand

                    Try
                        borradoCLI = "DELETE FROM DIVISAS WHERE id = @id;"
                        sqlCommand = New MySqlCommand
                        sqlCommand.CommandText = borradoCLI
                        sqlCommand.Parameters.AddWithValue("@id", a_modificar)
                        sqlCommand.CommandType = CommandType.Text
                        sqlCommand.Connection = Form1.dbCon
                        ' Only a MySqlException is caught, and its message is shown to the user.
                        ' The connection is closed after the Try block whether or not the delete
                        ' succeeded.
                        sqlCommand.ExecuteNonQuery()

                        MsgBox("Datos Borrados.")
                    Catch myerror As MySqlException
                        MsgBox(myerror.Message.ToString())
                    End Try

                    Form1.dbCon.Close()
                Else


                End If

            Case "2"
                ' French variant of the same confirm-then-delete sequence, using the same
                ' parameterised statement.
                If MessageBox.Show("Etes-vous sûr que vous voulez supprimer " & desc_a_modificar & "  ID con " & id_aborrar & " ?", "D-TPV - Suppression des données", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                    If Not (Form1.dbCon Is Nothing) Then Form1.dbCon.Close()
                    Form1.dbCon.Open()
                    Dim borradoCLI As String
                    Dim sqlCommand As MySqlCommand

                    Try
                        borradoCLI = "DELETE FROM DIVISAS WHERE id = @id;"
                        sqlCommand = New MySqlCommand
                        sqlCommand.CommandText = borradoCLI
                        sqlCommand.Parameters.AddWithValue("@id", a_modificar)
                        sqlCommand.CommandType = CommandType.Text
                        sqlCommand.Connection = Form1.dbCon
                        sqlCommand.ExecuteNonQuery()

                        MsgBox("Supprimé des données.")
                    Catch myerror As MySqlException
                        MsgBox(myerror.Message.ToString())
                    End Try

                    Form1.dbCon.Close()
                Else


                End If
            Case "3"
                ' English variant of the same confirm-then-delete sequence.
                If MessageBox.Show("Are you sure you want to delete " & desc_a_modificar & " with ID " & id_aborrar & "?", "D-TPV - Deleting data", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                    If Not (Form1.dbCon Is Nothing) Then Form1.dbCon.Close()
                    Form1.dbCon.Open()
                    Dim borradoCLI As String
                    Dim sqlCommand As MySqlCommand

                    Try
                        borradoCLI = "DELETE FROM DIVISAS WHERE id = @id;"
                        sqlCommand = New MySqlCommand
                        sqlCommand.CommandText = borradoCLI
                        sqlCommand.Parameters.AddWithValue("@id", a_modificar)
                        sqlCommand.CommandType = CommandType.Text
                        sqlCommand.Connection = Form1.dbCon
                        sqlCommand.ExecuteNonQuery()

                        MsgBox("deleted data.")
                    Catch myerror As MySqlException
                        MsgBox(myerror.Message.ToString())
                    End Try

                    Form1.dbCon.Close()
                Else


                End If
            Case Else
                ' Any unrecognised language setting falls back to the Spanish prompt and messages.
                If MessageBox.Show("¿Esta seguro de que desea eliminar " & desc_a_modificar & " con ID " & id_aborrar & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then
                    If Not (Form1.dbCon Is Nothing) Then Form1.dbCon.Close()
                    Form1.dbCon.Open()
                    Dim borradoCLI As String
                    Dim sqlCommand As MySqlCommand

                    Try
                        borradoCLI = "DELETE FROM DIVISAS WHERE id = @id;"
                        sqlCommand = New MySqlCommand
                        sqlCommand.CommandText = borradoCLI
                        sqlCommand.Parameters.AddWithValue("@id", a_modificar)
                        sqlCommand.CommandType = CommandType.Text
                        sqlCommand.Connection = Form1.dbCon
                        sqlCommand.ExecuteNonQuery()

                        MsgBox("Datos Borrados.")
                    Catch myerror As MySqlException
                        MsgBox(myerror.Message.ToString())
                    End Try

                    Form1.dbCon.Close()
                Else


                End If
        End Select
    End Sub

End Class
