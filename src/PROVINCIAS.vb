' Shows the province list in two modes chosen by reclamado_por. In standalone mode, clicks on the
' grid store the chosen row's ID and name in a_modificar and desc_a_modificar for the modify and
' delete actions. When reclamado_por is set to some other form, a double click hands back a
' four-digit code in respuesta and hides the window. The country is chosen by code or by name, and
' both paths call Form1 lookups. Modify reads the row from PROVINCIAS over the shared Form1.dbCon
' into modificar_provincia, and delete removes it after a confirmation in the language from
' My.Settings.idioma.
Imports MySql.Data.MySqlClient
Imports MySql.Data.MySqlClient.MySqlConnection

Public Class PROVINCIAS
    ''' <summary>
    ''' Me means standalone mode. Any other form switches the double-click handlers into returning a
    ''' code, and each hide or close path sets it back to Me.
    ''' </summary>
    Public reclamado_por As Form = Me
    ''' <summary>
    ''' Picked province ID, left-padded with zeros to four characters (7 becomes "0007"). Only the
    ''' double-click handlers write it, and only when reclamado_por is not Me.
    ''' </summary>
    Public respuesta As String
    ''' <summary>
    ''' Trimmed, unpadded ID of the last clicked row, or empty when nothing is chosen. Modify and
    ''' delete refuse to act while it is empty, and a successful delete clears it.
    ''' </summary>
    Public a_modificar As String = ""
    ''' <summary>
    ''' Trimmed name from column 1 of the same row, used only in the delete confirmation text.
    ''' </summary>
    Public desc_a_modificar As String
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        ' Hides rather than closes, so the form instance and its grid survive for the next Show.
        ' The mode and selection are reset as on FormClosing, while respuesta keeps whatever value
        ' it held.
        reclamado_por = Me
        a_modificar = ""
        Me.Hide()
    End Sub
    Private Sub TextBox8_TextChanged(sender As System.Object, e As System.EventArgs) Handles cod_pais.TextChanged
        ' Only a complete four-character code other than "0000" triggers a lookup. Shorter text,
        ' or "0000", resets the country list to its prompt and empties the grid.
        If Len(cod_pais.Text) = 4 And Not cod_pais.Text = "0000" Then
            Dim cod_buscar As String = cod_pais.Text
            ' Leading zeros are stripped one at a time, up to three. "0042" becomes "042", then
            ' "42", and the next test stops because "4" is not zero; "0007" ends as "7". A code
            ' such as "1234" is passed as typed.
            If Mid(cod_buscar, 1, 1) = "0" Then
                cod_buscar = Mid(cod_buscar, 2, 3)
                If Mid(cod_buscar, 1, 1) = "0" Then
                    cod_buscar = Mid(cod_buscar, 2, 2)
                    If Mid(cod_buscar, 1, 1) = "0" Then
                        cod_buscar = Mid(cod_buscar, 2, 1)
                        If Mid(cod_buscar, 1, 1) = "0" Then
                            MsgBox("Introduzca un codigo de pais valido")
                            Exit Sub
                        End If
                    End If
                End If
            Else

            End If
            ' cod_buscar now holds the code without its leading zeros, and that is the form handed
            ' to Form1.
            Form1.busqu_pais_provi(cod_buscar)
        Else
            ' pais_SelectedIndexChanged writes "0000" into cod_pais, which lands here too. So
            ' choosing the prompt entry and typing an incomplete code end in the same cleared
            ' state.
            pais.Text = "Seleccione Pais"
            DataGrid4.DataSource = Nothing
        End If
    End Sub
    Private Sub pais_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pais.SelectedIndexChanged
        ' Any exception raised while looking up the country by name is caught and ignored.
        Try
            If Not pais.Text = "Seleccione Pais" Then
                Form1.busqu_pais_provi_nombre(pais.Text)
            Else
                ' Setting the code to "0000" raises cod_pais.TextChanged, whose else branch puts
                ' the prompt text back into the country list.
                cod_pais.Text = "0000"
                DataGrid4.DataSource = Nothing
            End If
        Catch
        End Try
    End Sub

    Private Sub DataGrid4_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellClick


        ' RowIndex is -1 for a header click, which carries no province.
        If e.RowIndex >= 0 Then
            ' obtener el valor de una celda
            Dim Valor As Object
            Valor = DataGrid4.Rows(e.RowIndex).Cells(0).Value
            ' A click on a row whose ID cell is Nothing or empty keeps the earlier selection for
            ' modify and delete.
            If Valor Is Nothing OrElse Valor.ToString = "" Then
                Exit Sub
            Else

            End If

            Dim temporal As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
            ' Str puts a leading space before a non-negative number (12 gives " 12"), which the
            ' Trim below removes. The ID stays unpadded because the queries bind it as is.
            a_modificar = Str(temporal)
            a_modificar = a_modificar.Trim
            ' Column 1 is taken as the province name shown in the delete prompt.
            desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
            desc_a_modificar = desc_a_modificar.Trim

        End If
    End Sub

    Private Sub DataGrid4_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick
        ' A click on a cell's content raises both CellClick and this event. Both store the same ID
        ' and name, so the selection ends the same whichever runs first.
        If e.RowIndex >= 0 Then

            ' obtener el valor de una celda
            Dim Valor As Object
            Valor = DataGrid4.Rows(e.RowIndex).Cells(0).Value
            If Valor.ToString = "" Then
                Exit Sub
            Else

            End If

            Dim temporal As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
            a_modificar = Str(temporal)
            a_modificar = a_modificar.Trim
            desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
            desc_a_modificar = desc_a_modificar.Trim

        End If
    End Sub

    Private Sub DataGrid4_CellContentDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellContentDoubleClick


        ' RowIndex is -1 for a header double click, which is ignored.
        If e.RowIndex >= 0 Then
            Dim Valor As Object
            Valor = DataGrid4.Rows(e.RowIndex).Cells(0).Value
            If Valor.ToString = "" Then
                Exit Sub
            Else

            End If
            Dim Temp As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value


            ' In standalone mode a double click does nothing beyond the selection already set by
            ' the click handlers. The ID is returned only when another form holds reclamado_por.
            If reclamado_por Is Me Then

            Else
                ' For ID 7, Str gives " 7", Trim gives "7", and the padding loop gives "0007". An
                ' ID of four or more digits is left as is.
                respuesta = Str(Temp)
                respuesta = respuesta.Trim
                Do While Len(respuesta) < 4
                    respuesta = "0" & respuesta
                Loop
                ' Resetting reclamado_por before hiding makes the form standalone for its next
                ' showing. CellDoubleClick can fire for the same double click, and it will then
                ' see Me and skip, so the answer is written once.
                reclamado_por = Me
                a_modificar = ""
                ' Hiding a form shown with ShowDialog ends the modal loop, so the caller resumes
                ' and can read respuesta.
                Me.Hide()
            End If
        End If
    End Sub

    Private Sub DataGrid4_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellDoubleClick


        ' Same hand-back as CellContentDoubleClick, for double clicks anywhere in the cell.
        ' Whichever of the two runs first does the work and resets reclamado_por, so the second
        ' skips.
        If e.RowIndex >= 0 Then
            Dim Valor As Object
            Valor = DataGrid4.Rows(e.RowIndex).Cells(0).Value
            If Valor.ToString = "" Then
                Exit Sub
            Else

            End If
            Dim Temp As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value


            If reclamado_por Is Me Then

            Else
                respuesta = Str(Temp)
                respuesta = respuesta.Trim
                Do While Len(respuesta) < 4
                    respuesta = "0" & respuesta
                Loop
                a_modificar = ""
                reclamado_por = Me
                Me.Hide()
            End If
        End If
    End Sub

    Private Sub PROVINCIAS_FormClosing(sender As System.Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' Closing with the window's close box resets mode and selection like Button4 and the
        ' double-click hand-back, and leaves respuesta untouched.
        reclamado_por = Me
        a_modificar = ""

    End Sub

    Private Sub PROVINCIAS_Load(sender As System.Object, e As System.EventArgs) Handles Me.Load

    End Sub

    ''' <summary>The button beside the country list picks the country in PAISES, as ALTA_PROVINCIA does.</summary>
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        ' PAISES.reclamado_por is set to this form, and PAISES.respuesta is preset to "0000"
        ' before the dialog opens, so "0000" is read back unless PAISES writes another code.
        PAISES.reclamado_por = Me
        Form1.llenar_PAISES_PAISES()
        PAISES.respuesta = "0000"
        PAISES.ShowDialog()
        ' Assigning the result raises cod_pais.TextChanged. A real four-digit code reloads the
        ' provinces for that country, while "0000" resets the list to its prompt and clears the
        ' grid.
        cod_pais.Text = PAISES.respuesta
    End Sub
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' Modify needs a row chosen by an earlier click. The message language follows
        ' My.Settings.idioma: "1" Spanish, "2" French, "3" English, and any other value Spanish.
        If a_modificar = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione Provincia a Modificar")
                Case "2"
                    MsgBox("Choisir la province au changement")
                Case "3"
                    MsgBox("Select Province to Change")
                Case Else
                    MsgBox("Seleccione Provincia a Modificar")
            End Select
        Else
            ' cerrar conexion
            Form1.llenar_PAISES_mod_prov()
            ' llenar_PAISES_mod_prov has already run by this point. The shared connection is
            ' closed before Open because opening an already open MySqlConnection throws, while
            ' closing a closed one does nothing.
            If Not (Form1.dbCon Is Nothing) Then
                Form1.dbCon.Close()
            End If

            ' abrimos la conexion con la base de datos
            Form1.dbCon.Open()
            Dim dbCmd As MySqlCommand

            dbCmd = New MySqlCommand
            dbCmd.Connection = Form1.dbCon
            ' The ID is bound as a parameter, unpadded, exactly as stored in a_modificar.
            dbCmd.CommandText = "SELECT * FROM `PROVINCIAS` WHERE `ID`=@id;"
            dbCmd.Parameters.AddWithValue("@id", a_modificar)
            dbCmd.CommandType = CommandType.Text
            Dim dbReader As IDataReader

            dbReader = dbCmd.ExecuteReader
            ' Only the first row is used. If the ID no longer exists, no row is read,
            ' modificar_provincia keeps its earlier field values, and the dialog still opens.
            While (dbReader.Read())
                With modificar_provincia
                    .prov.Text = dbReader("descripcion")
                    .cod_prov.Text = a_modificar
                    ' Both codes are shown left-padded to four characters: ID "12" appears as
                    ' "0012" and country code 3 as "0003".
                    Do While Len(.cod_prov.Text) < 4
                        .cod_prov.Text = "0" & .cod_prov.Text
                    Loop
                    .cod_pais.Text = dbReader("cod_pais")
                    Do While Len(.cod_pais.Text) < 4
                        .cod_pais.Text = "0" & .cod_pais.Text
                    Loop
                End With
                Exit While
            End While
            ' Reader and connection are closed before the modal dialog opens, so Form1.dbCon is
            ' left closed while modificar_provincia is shown.
            dbReader.Close()
            dbReader = Nothing
            Form1.dbCon.Close()
            modificar_provincia.ShowDialog()
        End If
    End Sub

    Private Sub ToolStripMenuItem2_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem2.Click
        ' Menu twin of Button2_Click with identical steps, so a change to one needs the same
        ' change in the other.
        If a_modificar = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione Provincia a Modificar")
                Case "2"
                    MsgBox("Choisir la province au changement")
                Case "3"
                    MsgBox("Select Province to Change")
                Case Else
                    MsgBox("Seleccione Provincia a Modificar")
            End Select
        Else

            ' cerrar conexion

            Form1.llenar_PAISES_mod_prov()
            If Not (Form1.dbCon Is Nothing) Then
                Form1.dbCon.Close()
            End If

            ' abrimos la conexion con la base de datos
            Form1.dbCon.Open()
            Dim dbCmd As MySqlCommand

            dbCmd = New MySqlCommand
            dbCmd.Connection = Form1.dbCon
            dbCmd.CommandText = "SELECT * FROM `PROVINCIAS` WHERE `ID`=@id;"
            dbCmd.Parameters.AddWithValue("@id", a_modificar)
            dbCmd.CommandType = CommandType.Text
            Dim dbReader As IDataReader

            dbReader = dbCmd.ExecuteReader
            While (dbReader.Read())
                With modificar_provincia
                    .prov.Text = dbReader("descripcion")
                    .cod_prov.Text = a_modificar
                    Do While Len(.cod_prov.Text) < 4
                        .cod_prov.Text = "0" & .cod_prov.Text
                    Loop
                    .cod_pais.Text = dbReader("cod_pais")
                    Do While Len(.cod_pais.Text) < 4
                        .cod_pais.Text = "0" & .cod_pais.Text
                    Loop
                End With
                Exit While
            End While
            dbReader.Close()
            dbReader = Nothing
            Form1.dbCon.Close()
            modificar_provincia.ShowDialog()

        End If
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' llenar_PAISES_alta_prov runs first, and Form1.ultprov is read only after that call.
        Form1.llenar_PAISES_alta_prov()

        ' The new province starts under the country code currently in this form's cod_pais, copied
        ' as text, for example "0042".
        ALTA_PROVINCIA.cod_pais.Text = cod_pais.Text
        Dim temporal2 As String = Form1.ultprov
        ' ultprov is padded to four characters for display ("35" becomes "0035"), and a longer
        ' value is left unchanged.
        Do While Len(temporal2) < 4
            temporal2 = "0" & temporal2
        Loop
        ALTA_PROVINCIA.cod_prov.Text = temporal2


        ALTA_PROVINCIA.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem1_Click(sender As System.Object, e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' Menu twin of Button1_Click with the same steps in the same order.
        Form1.llenar_PAISES_alta_prov()


        ALTA_PROVINCIA.cod_pais.Text = cod_pais.Text
        Dim temporal2 As String = Form1.ultprov
        Do While Len(temporal2) < 4
            temporal2 = "0" & temporal2
        Loop
        ALTA_PROVINCIA.cod_prov.Text = temporal2


        ALTA_PROVINCIA.ShowDialog()
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ' Delete needs an earlier row click. The warning language follows My.Settings.idioma, with
        ' Spanish as the fallback.
        If a_modificar = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione Provincia a Eliminar")
                Case "2"
                    MsgBox("Sélectionner une province à supprimer")
                Case "3"
                    MsgBox("Select Province to Delete")
                Case Else
                    MsgBox("Seleccione Provincia a Eliminar")
            End Select
        Else

            ' The padded copy appears only in the confirmation text, while the DELETE binds the
            ' unpadded a_modificar.
            Dim temporal As String = a_modificar
            Do While Len(temporal) < 4
                temporal = "0" & temporal
            Loop
            Select Case My.Settings.idioma
                Case "1"
                    ' Nothing happens unless the user answers Yes, and the four language branches
                    ' differ only in their texts.
                    If MessageBox.Show("¿Esta seguro de que desea eliminar " & desc_a_modificar & " con ID " & temporal & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = System.Windows.Forms.DialogResult.Yes Then
                        ' cerrar conexion
                        If Not (Form1.dbCon Is Nothing) Then
                            Form1.dbCon.Close()
                        End If

                        ' abrimos la conexion con la base de datos
                        Form1.dbCon.Open()

                        ' Only MySqlException is caught and shown, and Finally closes the shared
                        ' connection whether the delete succeeds or fails.
                        Try

                        Dim Sql As String

                        Sql = "DELETE FROM PROVINCIAS WHERE id = @id;"
                        Dim dbCmd As New MySqlCommand
                        dbCmd.CommandText = Sql
                        dbCmd.Parameters.AddWithValue("@id", a_modificar)
                        dbCmd.CommandType = CommandType.Text
                        dbCmd.Connection = Form1.dbCon
                        dbCmd.ExecuteNonQuery()
                        MsgBox("Datos Borrados.")
                        ' The selection is cleared only after a successful delete, so after a
                        ' database error the same row stays chosen and can be tried again.
                        a_modificar = ""
                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString())
                        Finally
                        ' cerrar conexion
                        Form1.dbCon.Close()
                        End Try
                    Else

                    End If
                ' French texts, with the same reopen, delete and clear steps as the Spanish
                ' branch.
                Case "2"

                    If MessageBox.Show("Êtes-vous sûr de vouloir supprimer " & desc_a_modificar & " ID con " & temporal & " ?", "D-TPV - Suppression des données", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = System.Windows.Forms.DialogResult.Yes Then
                        ' cerrar conexion
                        If Not (Form1.dbCon Is Nothing) Then
                            Form1.dbCon.Close()
                        End If

                        ' abrimos la conexion con la base de datos
                        Form1.dbCon.Open()

                        Try

                        Dim Sql As String

                        Sql = "DELETE FROM PROVINCIAS WHERE id = @id;"
                        Dim dbCmd As New MySqlCommand
                        dbCmd.CommandText = Sql
                        dbCmd.Parameters.AddWithValue("@id", a_modificar)
                        dbCmd.CommandType = CommandType.Text
                        dbCmd.Connection = Form1.dbCon
                        dbCmd.ExecuteNonQuery()
                        MsgBox("Supprimé des données.")
                        a_modificar = ""
                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString())
                        Finally
                        ' cerrar conexion
                        Form1.dbCon.Close()
                        End Try
                    Else

                    End If
                ' English texts, with the same steps as the Spanish branch.
                Case "3"
                    If MessageBox.Show("Are you sure you want to delete " & desc_a_modificar & " with ID " & temporal & "?", "D-TPV - Deleting data", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = System.Windows.Forms.DialogResult.Yes Then
                        ' cerrar conexion
                        If Not (Form1.dbCon Is Nothing) Then
                            Form1.dbCon.Close()
                        End If

                        ' abrimos la conexion con la base de datos
                        Form1.dbCon.Open()

                        Try

                        Dim Sql As String

                        Sql = "DELETE FROM PROVINCIAS WHERE id = @id;"
                        Dim dbCmd As New MySqlCommand
                        dbCmd.CommandText = Sql
                        dbCmd.Parameters.AddWithValue("@id", a_modificar)
                        dbCmd.CommandType = CommandType.Text
                        dbCmd.Connection = Form1.dbCon
                        dbCmd.ExecuteNonQuery()
                        MsgBox("deleted data.")
                        a_modificar = ""
                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString())
                        Finally
                        ' cerrar conexion
                        Form1.dbCon.Close()
                        End Try
                    Else

                    End If
                ' Any unknown language code falls back to the Spanish texts.
                Case Else

                    If MessageBox.Show("¿Esta seguro de que desea eliminar " & desc_a_modificar & " con ID " & temporal & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = System.Windows.Forms.DialogResult.Yes Then
                        ' cerrar conexion
                        If Not (Form1.dbCon Is Nothing) Then
                            Form1.dbCon.Close()
                        End If

                        ' abrimos la conexion con la base de datos
                        Form1.dbCon.Open()

                        Try

                        Dim Sql As String

                        Sql = "DELETE FROM PROVINCIAS WHERE id = @id;"
                        Dim dbCmd As New MySqlCommand
                        dbCmd.CommandText = Sql
                        dbCmd.Parameters.AddWithValue("@id", a_modificar)
                        dbCmd.CommandType = CommandType.Text
                        dbCmd.Connection = Form1.dbCon
                        dbCmd.ExecuteNonQuery()
                        MsgBox("Datos Borrados.")
                        a_modificar = ""
                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString())
                        Finally
                        ' cerrar conexion
                        Form1.dbCon.Close()
                        End Try
                    Else

                    End If
            End Select

        End If
    End Sub

    Private Sub EliminarToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles EliminarToolStripMenuItem.Click

        ' Menu twin of Button3_Click, with the same confirmation per language and the same delete
        ' steps.
        If a_modificar = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione Provincia a Eliminar")
                Case "2"
                    MsgBox("Sélectionner une province à supprimer")
                Case "3"
                    MsgBox("Select Province to Delete")
                Case Else
                    MsgBox("Seleccione Provincia a Eliminar")
            End Select
        Else

            ' As in Button3_Click, padding is for display only: ID "5" is shown as "0005" but
            ' bound as "5".
            Dim temporal As String = a_modificar
            Do While Len(temporal) < 4
                temporal = "0" & temporal
            Loop
            Select Case My.Settings.idioma
                Case "1"
                    If MessageBox.Show("¿Esta seguro de que desea eliminar " & desc_a_modificar & " con ID " & temporal & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = System.Windows.Forms.DialogResult.Yes Then
                        ' cerrar conexion
                        If Not (Form1.dbCon Is Nothing) Then
                            Form1.dbCon.Close()
                        End If

                        ' abrimos la conexion con la base de datos
                        Form1.dbCon.Open()

                        ' Only MySqlException is caught, and Finally closes Form1.dbCon in every
                        ' case.
                        Try

                        Dim Sql As String

                        Sql = "DELETE FROM PROVINCIAS WHERE id = @id;"
                        Dim dbCmd As New MySqlCommand
                        dbCmd.CommandText = Sql
                        dbCmd.Parameters.AddWithValue("@id", a_modificar)
                        dbCmd.CommandType = CommandType.Text
                        dbCmd.Connection = Form1.dbCon
                        dbCmd.ExecuteNonQuery()
                        MsgBox("Datos Borrados.")
                        ' a_modificar is cleared only when ExecuteNonQuery returns without error.
                        a_modificar = ""
                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString())
                        Finally
                        ' cerrar conexion
                        Form1.dbCon.Close()
                        End Try
                    Else

                    End If
                Case "2"

                    If MessageBox.Show("Êtes-vous sûr de vouloir supprimer " & desc_a_modificar & " ID con " & temporal & " ?", "D-TPV -Suppression des données", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = System.Windows.Forms.DialogResult.Yes Then
                        ' cerrar conexion
                        If Not (Form1.dbCon Is Nothing) Then
                            Form1.dbCon.Close()
                        End If

                        ' abrimos la conexion con la base de datos
                        Form1.dbCon.Open()

                        Try

                        Dim Sql As String

                        Sql = "DELETE FROM PROVINCIAS WHERE id = @id;"
                        Dim dbCmd As New MySqlCommand
                        dbCmd.CommandText = Sql
                        dbCmd.Parameters.AddWithValue("@id", a_modificar)
                        dbCmd.CommandType = CommandType.Text
                        dbCmd.Connection = Form1.dbCon
                        dbCmd.ExecuteNonQuery()
                        MsgBox("supprimé des données.")
                        a_modificar = ""
                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString())
                        Finally
                        ' cerrar conexion
                        Form1.dbCon.Close()
                        End Try
                    Else

                    End If
                Case "3"
                    If MessageBox.Show("Are you sure you want to delete " & desc_a_modificar & " with ID " & temporal & "?", "D-TPV - Deleting data", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = System.Windows.Forms.DialogResult.Yes Then
                        ' cerrar conexion
                        If Not (Form1.dbCon Is Nothing) Then
                            Form1.dbCon.Close()
                        End If

                        ' abrimos la conexion con la base de datos
                        Form1.dbCon.Open()

                        Try

                        Dim Sql As String

                        Sql = "DELETE FROM PROVINCIAS WHERE id = @id;"
                        Dim dbCmd As New MySqlCommand
                        dbCmd.CommandText = Sql
                        dbCmd.Parameters.AddWithValue("@id", a_modificar)
                        dbCmd.CommandType = CommandType.Text
                        dbCmd.Connection = Form1.dbCon
                        dbCmd.ExecuteNonQuery()
                        MsgBox("deleted data.")
                        a_modificar = ""
                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString())
                        Finally
                        ' cerrar conexion
                        Form1.dbCon.Close()
                        End Try
                    Else

                    End If
                ' Any unknown language code falls back to the Spanish texts and steps.
                Case Else

                    If MessageBox.Show("¿Esta seguro de que desea eliminar " & desc_a_modificar & " con ID " & temporal & " ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = System.Windows.Forms.DialogResult.Yes Then
                        ' cerrar conexion
                        If Not (Form1.dbCon Is Nothing) Then
                            Form1.dbCon.Close()
                        End If

                        ' abrimos la conexion con la base de datos
                        Form1.dbCon.Open()

                        Try

                        Dim Sql As String

                        Sql = "DELETE FROM PROVINCIAS WHERE id = @id;"
                        Dim dbCmd As New MySqlCommand
                        dbCmd.CommandText = Sql
                        dbCmd.Parameters.AddWithValue("@id", a_modificar)
                        dbCmd.CommandType = CommandType.Text
                        dbCmd.Connection = Form1.dbCon
                        dbCmd.ExecuteNonQuery()
                        MsgBox("Datos Borrados.")
                        a_modificar = ""
                        Catch ex As MySqlException
                            MsgBox(ex.Message.ToString())
                        Finally
                        ' cerrar conexion
                        Form1.dbCon.Close()
                        End Try
                    Else

                    End If
            End Select
        End If
    End Sub
End Class
