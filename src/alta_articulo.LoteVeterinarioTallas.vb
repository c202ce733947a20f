' Manages the lot, veterinary-treatment and size/colour sections of the article-entry form.
' Clicking a grid row copies that row's cells into edit fields. Buttons then write those fields to
' MySQL through the shared Form1.dbCon connection and ask Form1 to reload the grid for the article
' code in cod. Each update or delete follows the same order: reject the "-" placeholder id, ask
' for confirmation, close and reopen the connection, run a parameterised command, close, refresh,
' and reset the fields. Variables declared outside these methods (a_modificar, a_modificar_2,
' desc_a_modificar_2, cb_A_modificar_2) carry the chosen size and colour rows from one grid click
' to the next.
Imports MySql.Data.MySqlClient
Partial Public Class alta_articulo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies cells 0 to 3 of the clicked row into id_lote, id_Art, desc_art and cant_Art, which
    ''' Button26 later reads. A RowIndex of -1 is the column header and is skipped, as is a row
    ''' whose first cell is blank.
    ''' </summary>
    Private Sub DataGrid4_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellClick
        If e.RowIndex >= 0 Then
            Dim estado As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
            If estado.ToString <> "" Then
                id_lote.Text = DataGrid4.Rows(e.RowIndex).Cells(0).Value
                id_Art.Text = DataGrid4.Rows(e.RowIndex).Cells(1).Value
                desc_art.Text = DataGrid4.Rows(e.RowIndex).Cells(2).Value
                cant_Art.Text = DataGrid4.Rows(e.RowIndex).Cells(3).Value
            End If

        End If
    End Sub

    ''' <summary>
    ''' Does the same copy as CellClick, so clicking a cell's content also selects the lot row.
    ''' </summary>
    Private Sub DataGrid4_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick
        If e.RowIndex >= 0 Then
            Dim estado As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
            If estado.ToString <> "" Then
                id_lote.Text = DataGrid4.Rows(e.RowIndex).Cells(0).Value
                id_Art.Text = DataGrid4.Rows(e.RowIndex).Cells(1).Value
                desc_art.Text = DataGrid4.Rows(e.RowIndex).Cells(2).Value
                cant_Art.Text = DataGrid4.Rows(e.RowIndex).Cells(3).Value
            End If

        End If
    End Sub

    ''' <summary>
    ''' Repeats the lot-row copy for double-clicks on cell content.
    ''' </summary>
    Private Sub DataGrid4_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellContentDoubleClick
        If e.RowIndex >= 0 Then
            Dim estado As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
            If estado.ToString <> "" Then
                id_lote.Text = DataGrid4.Rows(e.RowIndex).Cells(0).Value
                id_Art.Text = DataGrid4.Rows(e.RowIndex).Cells(1).Value
                desc_art.Text = DataGrid4.Rows(e.RowIndex).Cells(2).Value
                cant_Art.Text = DataGrid4.Rows(e.RowIndex).Cells(3).Value
            End If

        End If
    End Sub

    ''' <summary>
    ''' Repeats the lot-row copy for double-clicks anywhere in a cell.
    ''' </summary>
    Private Sub DataGrid4_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellDoubleClick
        If e.RowIndex >= 0 Then
            Dim estado As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
            If estado.ToString <> "" Then
                id_lote.Text = DataGrid4.Rows(e.RowIndex).Cells(0).Value
                id_Art.Text = DataGrid4.Rows(e.RowIndex).Cells(1).Value
                desc_art.Text = DataGrid4.Rows(e.RowIndex).Cells(2).Value
                cant_Art.Text = DataGrid4.Rows(e.RowIndex).Cells(3).Value
            End If

        End If
    End Sub

    ''' <summary>
    ''' Saves the quantity typed in cant_Art for the lot row last picked in DataGrid4.
    ''' </summary>
    Private Sub Button26_Click(sender As Object, e As EventArgs) Handles Button26.Click


        ' "-" is the reset value written after a save, so it means no row has been picked since.
        ' The warning text follows My.Settings.idioma "1", "2" or "3", and any other value uses
        ' the Spanish text.
        If id_lote.Text = "-" Then
            Select Case My.Settings.idioma
                Case "1"
                    Form1.Msg_temp(5, "Seleccione el Linea a Modificar", "", 2)
                Case "2"
                    Form1.Msg_temp(5, "Sélectionnez l'élément à supprimer", "", 2)
                Case "3"
                    Form1.Msg_temp(5, "Select the item to delete", "", 2)
                Case Else
                    Form1.Msg_temp(5, "Seleccione el Linea a Eliminar", "", 2)
            End Select

            Exit Sub
        End If


        Dim estado As String
        ' The id is captured before the confirmation dialog, and that value is used as @id.
        estado = id_lote.Text

        If MessageBox.Show("¿Esta seguro de que desea Modificar la cantidad de la linea " & desc_art.Text & " con ID " & id_Art.Text & " del lote ?", "D-TPV - Modificación de Datos", _
                           MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then

            Dim Query As String

            ' Closing first means Open below does not throw if an earlier handler left the
            ' connection open.
            If Not Form1.dbCon Is Nothing Then
                Form1.dbCon.Close()
            End If
            Try
            Form1.dbCon.Open()

            ' Changes only cant_articulo_lote, and only on the row whose id matches. The quantity
            ' is bound as the raw text of cant_Art.
            Query = "uPDAte LOTES set cant_articulo_lote=@cant where id = @id;"

            Dim myCommand As New MySqlCommand()


            myCommand.CommandText = Query
            myCommand.CommandType = CommandType.Text
            myCommand.Parameters.AddWithValue("@cant", cant_Art.Text)
            myCommand.Parameters.AddWithValue("@id", estado)


            myCommand.Connection = Form1.dbCon
            myCommand.ExecuteNonQuery()
            Form1.dbCon.Close()
            ' Reloads the lot grid for the article in cod so the new quantity appears.
            Form1.showgrid_lote_alta_art(cod.Text)

            ' Restoring the "-" placeholder makes a second click without a new selection stop at
            ' the guard above.
            id_lote.Text = "-"
            id_Art.Text = "-"
            desc_art.Text = "-"
            cant_Art.Text = ""
            Catch myerror As MySqlException

                ' Only MySqlException is caught. The fields keep their values, so the user can
                ' correct them and retry.
                MsgBox(myerror.Message.ToString)
                Form1.dbCon.Close()
            End Try
        Else

        End If
    End Sub

    ''' <summary>
    ''' Each typed key code passes through SoloNumeros. A result of 0 marks the event handled, which
    ''' keeps that character out of MR.
    ''' </summary>
    Private Sub MR_KeyPress(sender As Object, e As KeyPressEventArgs) Handles MR.KeyPress
        Dim letra As Int16
        letra = Asc(e.KeyChar)
        letra = SoloNumeros(letra)
        If letra = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' Index 0 is drawn in coral to flag that no family is chosen. Any other index turns the box
    ''' white and loads its subfamilies.
    ''' </summary>
    Private Sub fam1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles fam1.SelectedIndexChanged
        If fam1.SelectedIndex = 0 Then
            fam1.BackColor = Color.LightCoral
        Else
            fam1.BackColor = Color.White
        End If

        If fam1.SelectedIndex <> 0 Then


            Dim codigo As String
            Dim derecha As String

            derecha = fam1.SelectedItem.ToString

            Dim a As Integer
            Dim izquierda As String = ""

            ' Finds the first space in the item text and keeps everything before it as the code.
            ' For example, with "12 Bebidas" the space is at i = 3, so a = 2 and codigo = "12".
            For i As Integer = 1 To Len(derecha)
                izquierda = Mid(fam1.SelectedItem.ToString, i, 1)
                If izquierda = " " Then
                    a = i - 1
                    codigo = Mid(fam1.SelectedItem.ToString, 1, a)
                    Exit For
                End If
            Next
            ' Passes the extracted code to Form1.llenarsubfamart.
            Form1.llenarsubfamart(codigo, "1")
        End If


    End Sub

    Private Sub desc_TextChanged(sender As Object, e As EventArgs) Handles desc.TextChanged


        ' An empty description is highlighted in coral, in the same way fam1 flags index 0.
        If desc.Text = "" Then
            desc.BackColor = Color.LightCoral
        Else
            desc.BackColor = Color.White

        End If
    End Sub

    Private Sub pag_TextChanged(sender As Object, e As EventArgs) Handles pag.TextChanged
        ' Button6 turns black only when both pag and pos have text. Both TextChanged handlers run
        ' this same test, so editing either field updates the colour.
        If pag.Text <> "" And pos.Text <> "" Then

            Button6.ForeColor = Color.Black
        Else

            Button6.ForeColor = Color.Red
        End If

    End Sub

    Private Sub pos_TextChanged(sender As Object, e As EventArgs) Handles pos.TextChanged
        If pag.Text <> "" And pos.Text <> "" Then

            Button6.ForeColor = Color.Black
        Else

            Button6.ForeColor = Color.Red
        End If

    End Sub

    Private Sub Label130_Click(sender As Object, e As EventArgs) Handles Label130.Click

    End Sub

    ''' <summary>
    ''' Setting Parent to the Precio tab control shows TabPage12, and setting it to Nothing hides
    ''' it. The treatment grid is reloaded in both cases.
    ''' </summary>
    Private Sub CheckBox12_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox12.CheckedChanged
        If CheckBox12.Checked Then
            TabPage12.Parent = Precio
        Else
            TabPage12.Parent = Nothing
        End If
        Call Form1.showgrid_veterinaria_alta_art(cod.Text)
    End Sub

    Private Sub Button29_Click(sender As Object, e As EventArgs) Handles Button29.Click
        ' Opens the treatment-entry form modally, so this form waits until it closes.
        alta_tratamiento.ShowDialog()
    End Sub

    ''' <summary>
    ''' Copies cells 0 to 4 of the clicked treatment row into id_tra, t_e_c_h, t_e_l, especie and
    ''' p_tratamiento. Button27 writes these fields back and Button28 uses id_tra.
    ''' </summary>
    Private Sub DataGrid5_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid5.CellClick
        If e.RowIndex >= 0 Then
            Dim estado As Object = DataGrid5.Rows(e.RowIndex).Cells(0).Value
            If estado.ToString <> "" Then
                id_tra.Text = DataGrid5.Rows(e.RowIndex).Cells(0).Value
                t_e_c_h.Text = DataGrid5.Rows(e.RowIndex).Cells(1).Value
                t_e_l.Text = DataGrid5.Rows(e.RowIndex).Cells(2).Value
                especie.Text = DataGrid5.Rows(e.RowIndex).Cells(3).Value
                p_tratamiento.Text = DataGrid5.Rows(e.RowIndex).Cells(4).Value
            End If

        End If
    End Sub

    ''' <summary>
    ''' Does the same treatment-row copy for clicks on cell content.
    ''' </summary>
    Private Sub DataGrid5_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid5.CellContentClick
        If e.RowIndex >= 0 Then
            Dim estado As Object = DataGrid5.Rows(e.RowIndex).Cells(0).Value
            If estado.ToString <> "" Then
                id_tra.Text = DataGrid5.Rows(e.RowIndex).Cells(0).Value
                t_e_c_h.Text = DataGrid5.Rows(e.RowIndex).Cells(1).Value
                t_e_l.Text = DataGrid5.Rows(e.RowIndex).Cells(2).Value
                especie.Text = DataGrid5.Rows(e.RowIndex).Cells(3).Value
                p_tratamiento.Text = DataGrid5.Rows(e.RowIndex).Cells(4).Value
            End If

        End If
    End Sub

    ''' <summary>
    ''' Repeats the treatment-row copy for double-clicks on cell content.
    ''' </summary>
    Private Sub DataGrid5_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid5.CellContentDoubleClick
        If e.RowIndex >= 0 Then
            Dim estado As Object = DataGrid5.Rows(e.RowIndex).Cells(0).Value
            If estado.ToString <> "" Then
                id_tra.Text = DataGrid5.Rows(e.RowIndex).Cells(0).Value
                t_e_c_h.Text = DataGrid5.Rows(e.RowIndex).Cells(1).Value
                t_e_l.Text = DataGrid5.Rows(e.RowIndex).Cells(2).Value
                especie.Text = DataGrid5.Rows(e.RowIndex).Cells(3).Value
                p_tratamiento.Text = DataGrid5.Rows(e.RowIndex).Cells(4).Value
            End If

        End If
    End Sub

    ''' <summary>
    ''' Repeats the treatment-row copy for double-clicks anywhere in a cell.
    ''' </summary>
    Private Sub DataGrid5_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid5.CellDoubleClick
        If e.RowIndex >= 0 Then
            Dim estado As Object = DataGrid5.Rows(e.RowIndex).Cells(0).Value
            If estado.ToString <> "" Then
                id_tra.Text = DataGrid5.Rows(e.RowIndex).Cells(0).Value
                t_e_c_h.Text = DataGrid5.Rows(e.RowIndex).Cells(1).Value
                t_e_l.Text = DataGrid5.Rows(e.RowIndex).Cells(2).Value
                especie.Text = DataGrid5.Rows(e.RowIndex).Cells(3).Value
                p_tratamiento.Text = DataGrid5.Rows(e.RowIndex).Cells(4).Value
            End If

        End If
    End Sub

    ''' <summary>
    ''' Writes the four edited treatment fields back to the row chosen in DataGrid5. It follows the
    ''' same guard, confirm, open, execute and reset order as Button26.
    ''' </summary>
    Private Sub Button27_Click(sender As Object, e As EventArgs) Handles Button27.Click


        If id_tra.Text = "-" Then
            Select Case My.Settings.idioma
                Case "1"
                    Form1.Msg_temp(5, "Seleccione el tratamiento a Modificar", "", 2)
                Case "2"
                    Form1.Msg_temp(5, "Sélectionnez l'élément à supprimer", "", 2)
                Case "3"
                    Form1.Msg_temp(5, "Select the item to delete", "", 2)
                Case Else
                    Form1.Msg_temp(5, "Seleccione el tratamiento a Modificar", "", 2)
            End Select

            Exit Sub
        End If


        Dim estado As String
        estado = id_tra.Text

        If MessageBox.Show("¿Esta seguro de que desea Modificar el tratamiento con ID " & id_tra.Text & " del articulo ?", "D-TPV - Modificación de Datos", _
                           MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then

            Dim Query As String

            If Not Form1.dbCon Is Nothing Then
                Form1.dbCon.Close()
            End If
            Try
            Form1.dbCon.Open()

            ' All four columns are overwritten at once, so a field cleared by the user is stored
            ' as an empty value.
            Query = "uPDAte TRATAMIENTOS set carne_huevos =@carne_huevos, leche =@leche, especie =@especie, tratamiento =@tratamiento where id = @id;"

            Dim myCommand As New MySqlCommand()


            myCommand.CommandText = Query
            myCommand.CommandType = CommandType.Text
            myCommand.Parameters.AddWithValue("@carne_huevos", t_e_c_h.Text)
            myCommand.Parameters.AddWithValue("@leche", t_e_l.Text)
            myCommand.Parameters.AddWithValue("@especie", especie.Text)
            myCommand.Parameters.AddWithValue("@tratamiento", p_tratamiento.Text)
            myCommand.Parameters.AddWithValue("@id", estado)


            myCommand.Connection = Form1.dbCon
            myCommand.ExecuteNonQuery()
            Form1.dbCon.Close()
            ' Reloads the treatment grid before the fields are cleared.
            Form1.showgrid_veterinaria_alta_art(cod.Text)

            ' Resetting id_tra to "-" re-arms the selection guard used by both Button27 and
            ' Button28.
            id_tra.Text = "-"
            t_e_c_h.Text = ""
            t_e_l.Text = ""
            p_tratamiento.Text = ""
            especie.Text = ""
            Catch myerror As MySqlException

                MsgBox(myerror.Message.ToString)
                Form1.dbCon.Close()
            End Try

        Else

        End If

    End Sub

    ''' <summary>
    ''' Deletes the treatment row chosen in DataGrid5 after confirmation, using the same connection
    ''' order as the update handlers.
    ''' </summary>
    Private Sub Button28_Click(sender As Object, e As EventArgs) Handles Button28.Click


        If id_tra.Text = "-" Then
            Select Case My.Settings.idioma
                Case "1"
                    Form1.Msg_temp(5, "Seleccione el Linea a Eliminar", "", 2)
                Case "2"
                    Form1.Msg_temp(5, "Sélectionnez l'élément à supprimer", "", 2)
                Case "3"
                    Form1.Msg_temp(5, "Select the item to delete", "", 2)
                Case Else
                    Form1.Msg_temp(5, "Seleccione el Linea a Eliminar", "", 2)
            End Select

            Exit Sub
        End If


        Dim estado As String
        estado = id_tra.Text

        If MessageBox.Show("¿Esta seguro de que desea eliminar el tratamiento con ID " & id_tra.Text & " del articulo ?", "D-TPV - Eliminacion de Datos", _
                           MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then

            Dim Query As String

            If Not Form1.dbCon Is Nothing Then
                Form1.dbCon.Close()
            End If
            Try
            Form1.dbCon.Open()

            ' Deletes by id alone. If no row matches, the command affects nothing and no error is
            ' raised.
            Query = "DELETE FROM TRATAMIENTOS WHERE id = @id;"

            Dim myCommand As New MySqlCommand()


            myCommand.CommandText = Query
            myCommand.CommandType = CommandType.Text
            myCommand.Parameters.AddWithValue("@id", estado)
            myCommand.Connection = Form1.dbCon

            myCommand.ExecuteNonQuery()
            Form1.dbCon.Close()
            ' The confirmation is shown only when ExecuteNonQuery returns without a
            ' MySqlException.
            Form1.Msg_temp(5, "Datos Borrados.", "", 1)
            Call Form1.showgrid_veterinaria_alta_art(cod.Text)


            ' Clears the edit fields so the deleted treatment is no longer shown as selected.
            id_tra.Text = "-"
            t_e_c_h.Text = ""
            t_e_l.Text = ""
            p_tratamiento.Text = ""
            especie.Text = ""
            Catch myerror As MySqlException

                MsgBox(myerror.Message.ToString)
                Form1.dbCon.Close()
            End Try
        Else

        End If
    End Sub

    Private Sub TabPage12_Click(sender As Object, e As EventArgs) Handles TabPage12.Click

    End Sub

    ''' <summary>
    ''' Showing TabPage13 first detaches DataGridView2 from its old data, then reloads the size grid
    ''' for the current article. Unchecking only hides the page.
    ''' </summary>
    Private Sub CheckBox13_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox13.CheckedChanged
        If CheckBox13.Checked Then
            TabPage13.Parent = Precio
            DataGridView2.DataSource = Nothing
            Call Form1.showgrid_talla_alta_art(cod.Text)
        Else
            TabPage13.Parent = Nothing
        End If
    End Sub

    Private Sub ttalla_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ttalla.KeyPress
        ' Replaces each typed character, so typing does not enter text and the size must be picked
        ' from the list. The three handlers below do the same for their combo boxes.
        e.KeyChar = ""
    End Sub

    Private Sub ttalla_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ttalla.SelectedIndexChanged

    End Sub

    Private Sub ttallam_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ttallam.KeyPress
        ' Blocks typing in the size box of the edit row, in the same way as ttalla.
        e.KeyChar = ""
    End Sub

    Private Sub ccolor_ImeModeChanged(sender As Object, e As EventArgs) Handles ccolor.ImeModeChanged

    End Sub

    Private Sub ccolor_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ccolor.KeyPress
        ' Blocks typing in the colour box, in the same way as ttalla.
        e.KeyChar = ""
    End Sub

    Private Sub ccolor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ccolor.SelectedIndexChanged

    End Sub

    Private Sub ccolorm_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ccolorm.KeyPress
        ' Blocks typing in the colour box of the edit row, in the same way as ttalla.
        e.KeyChar = ""
    End Sub

    ''' <summary>
    ''' Creates a size and colour variant of the article. It does nothing unless both a size and a
    ''' colour are selected.
    ''' </summary>
    Private Sub Button30_Click(sender As Object, e As EventArgs) Handles Button30.Click



        If ttalla.SelectedItem Is Nothing OrElse ccolor.SelectedItem Is Nothing Then
            Exit Sub
        End If
        ' The new variant's code comes from Form1.ulting. The variant is staged in the
        ' altaINGREDIENTES form instance, whose fields are set here.
        altaINGREDIENTES.cod.Text = Form1.ulting


        altaINGREDIENTES.ttalla.SelectedIndex = ttalla.SelectedIndex
        altaINGREDIENTES.ccolor.SelectedIndex = ccolor.SelectedIndex
        ' The variant description joins the article text, the size and the colour with single
        ' spaces. For example, "Camiseta", "M" and "Rojo" give "Camiseta M Rojo".
        altaINGREDIENTES.desc.Text = desc.Text & " " & ttalla.SelectedItem.ToString & " " & ccolor.SelectedItem.ToString
        ' Saves the variant under the staged code, passing the file chosen in OpenFileDialog1 and
        ' this article's code.
        Form1.Guardar_ingrediente(altaINGREDIENTES.cod.Text, OpenFileDialog1.FileName, cod.Text)

        Call Form1.showgrid_talla_alta_art(cod.Text)
    End Sub

    ''' <summary>
    ''' Stores the trimmed first cell of the clicked row in a_modificar and loads the colour grid
    ''' for that value. The DataGridView2 handlers later copy a_modificar into ttallam, so a row
    ''' here must be picked first.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If e.RowIndex >= 0 Then
            Dim estado As Object = DataGridView1.Rows(e.RowIndex).Cells(0).Value
            If estado.ToString <> "" Then

                a_modificar = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                a_modificar = a_modificar.Trim
                Form1.showgrid_coloralta_art(cod.Text, a_modificar)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Does the same size selection for clicks on cell content.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        If e.RowIndex >= 0 Then
            Dim estado As Object = DataGridView1.Rows(e.RowIndex).Cells(0).Value
            If estado.ToString <> "" Then

                a_modificar = DataGridView1.Rows(e.RowIndex).Cells(0).Value
                a_modificar = a_modificar.Trim
                Form1.showgrid_coloralta_art(cod.Text, a_modificar)
            End If

        End If
    End Sub

    ''' <summary>
    ''' Str turns the numeric id into text with a leading space for positive numbers, so Trim is
    ''' needed. For example, 15 becomes " 15" and then "15".
    ''' </summary>
    Private Sub DataGridView2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellClick
        If e.RowIndex >= 0 Then
            Dim estado As Object = DataGridView2.Rows(e.RowIndex).Cells(0).Value
            If estado.ToString <> "" Then

                a_modificar_2 = Str(DataGridView2.Rows(e.RowIndex).Cells(0).Value)
                a_modificar_2 = a_modificar_2.Trim
                ' The colour text and the cbpm value are also trimmed before they fill the edit
                ' fields.
                desc_a_modificar_2 = DataGridView2.Rows(e.RowIndex).Cells(1).Value
                desc_a_modificar_2 = desc_a_modificar_2.Trim
                cb_A_modificar_2 = DataGridView2.Rows(e.RowIndex).Cells(2).Value
                cb_A_modificar_2 = cb_A_modificar_2.Trim

                c_ingtc.Text = a_modificar_2
                ccolorm.Text = desc_a_modificar_2
                ' The size shown comes from the DataGridView1 row picked earlier, not from this
                ' grid.
                ttallam.Text = a_modificar
                cbpm.Text = cb_A_modificar_2



            End If
        End If
    End Sub

    ''' <summary>
    ''' Does the same colour-row copy for clicks on cell content.
    ''' </summary>
    Private Sub DataGridView2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick
        If e.RowIndex >= 0 Then
            Dim estado As Object = DataGridView2.Rows(e.RowIndex).Cells(0).Value
            If estado.ToString <> "" Then

                a_modificar_2 = Str(DataGridView2.Rows(e.RowIndex).Cells(0).Value)
                a_modificar_2 = a_modificar_2.Trim
                desc_a_modificar_2 = DataGridView2.Rows(e.RowIndex).Cells(1).Value
                desc_a_modificar_2 = desc_a_modificar_2.Trim
                cb_A_modificar_2 = DataGridView2.Rows(e.RowIndex).Cells(2).Value
                cb_A_modificar_2 = cb_A_modificar_2.Trim

                c_ingtc.Text = a_modificar_2
                ccolorm.Text = desc_a_modificar_2
                ttallam.Text = a_modificar
                cbpm.Text = cb_A_modificar_2

            End If
        End If
    End Sub

    ''' <summary>
    ''' Sends the edited size, colour and cbpm value for the variant whose id is in c_ingtc. It
    ''' stops unless both combo boxes have a selected item.
    ''' </summary>
    Private Sub Button31_Click(sender As Object, e As EventArgs) Handles Button31.Click

        If ttallam.SelectedItem Is Nothing OrElse ccolorm.SelectedItem Is Nothing Then
            Exit Sub
        End If
        Form1.Modificar_talla_Color_ingrediente(c_ingtc.Text, ttallam.SelectedItem.ToString, ccolorm.SelectedItem.ToString, cbpm.Text)

        ' Detaching the data source before the reload follows the same order used when TabPage13
        ' is shown.
        DataGridView2.DataSource = Nothing

        Call Form1.showgrid_talla_alta_art(cod.Text)
    End Sub

    ''' <summary>
    ''' Repeats the colour-row copy for double-clicks on cell content.
    ''' </summary>
    Private Sub DataGridView2_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView2.CellContentDoubleClick
        If e.RowIndex >= 0 Then
            Dim estado As Object = DataGridView2.Rows(e.RowIndex).Cells(0).Value
            If estado.ToString <> "" Then

                a_modificar_2 = Str(DataGridView2.Rows(e.RowIndex).Cells(0).Value)
                a_modificar_2 = a_modificar_2.Trim
                desc_a_modificar_2 = DataGridView2.Rows(e.RowIndex).Cells(1).Value
                desc_a_modificar_2 = desc_a_modificar_2.Trim
                cb_A_modificar_2 = DataGridView2.Rows(e.RowIndex).Cells(2).Value
                cb_A_modificar_2 = cb_A_modificar_2.Trim

                c_ingtc.Text = a_modificar_2
                ccolorm.Text = desc_a_modificar_2
                ttallam.Text = a_modificar
                cbpm.Text = cb_A_modificar_2

            End If
        End If
    End Sub

End Class
