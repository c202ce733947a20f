' Edits an existing supplier delivery note and its lines, reading the header from MySQL and
' writing it back with one UPDATE. Timer1 calls cargar_datos_art for the id in cod_albaran. That
' method zero-pads the four codes, and each padded code fires its TextChanged handler, which
' checks the digits, strips leading zeros and asks Form1 to look up the record. Codes also arrive
' from the name combos or from picker dialogs that hand back a respuesta. Grid clicks store the
' selected line in a_modificar for the add, edit and delete buttons, and Button9 or closing the
' window saves the header after the same checks. Every database step reuses Form1.dbCon, closing
' it before opening it again.
Imports MySql.Data.MySqlClient
Public Class Modificar_Albaran_a_Proveedores
    ''' <summary>
    ''' Starts as the form itself; the picker dialogs opened here each get Me in their own field of
    ''' this name before they are shown.
    ''' </summary>
    Public reclamado_por As System.Windows.Forms.Form = Me
    Public respuesta_desc As String
    Public respuesta_ref As String
    Public respuesta_precio_sin_iva As String
    Public respuesta_tipo_iva As String
    Public respuesta_id As String
    ''' <summary>
    ''' a_modificar = "" means no line is selected. The grid click handlers set it to the line id
    ''' from column 0, and Button5 and Button6 refuse to act while it is empty. Deleting the line or
    ''' putting another note in the window empties it again.
    ''' </summary>
    Public a_modificar As String = ""
    ''' <summary>
    ''' Trimmed text of column 1 of the last clicked row, recorded alongside a_modificar by both
    ''' grid click handlers.
    ''' </summary>
    Public desc_a_modificar As String

    ''' <summary>
    ''' Closing the window saves the note with the same checks and the same UPDATE as Guardar, but
    ''' shows no confirmation message. A failed check keeps the window open.
    ''' </summary>
    Private Sub modificar_pedido_pedido_a_PROVEEDORES_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing

        ' The checks run in a fixed order: grid rows, then payment, then currency, then supplier.
        ' Only the first failure is reported. The local code is never checked, so it can be saved
        ' while still at its placeholder.
        If DataGrid4.RowCount > 0 Then

            Dim comm As New MySqlCommand()
            If COD_F_PAGO.Text = "0000" Then
                MsgBox("Por favor seleccione Forma de Pago.")
                e.Cancel = True
            Else
                If COD_DIV.Text = "0000" Then
                    MsgBox("Por favor seleccione Divisa.")
                    e.Cancel = True
                Else
                    If cod_prove.Text = "000000" Then
                        MsgBox("Por favor seleccione Proveedor.")
                        e.Cancel = True
                    Else
                        Dim codigo_proveedor As String
                        codigo_proveedor = cod_prove.Text
                        ' Comparing the first character with the number 0 converts it to a number,
                        ' so each level drops one leading zero. For example, "000120" becomes
                        ' "00120", then "0120", then "120", and stops at "1"; the UPDATE stores
                        ' this unpadded form.
                        If Mid((codigo_proveedor), 1, 1) = 0 Then

                            codigo_proveedor = Mid((codigo_proveedor), 2, 5)
                            If Mid((codigo_proveedor), 1, 1) = 0 Then

                                codigo_proveedor = Mid((codigo_proveedor), 2, 4)
                                If Mid((codigo_proveedor), 1, 1) = 0 Then

                                    codigo_proveedor = Mid((codigo_proveedor), 2, 3)
                                    If Mid((codigo_proveedor), 1, 1) = 0 Then

                                        codigo_proveedor = Mid((codigo_proveedor), 2, 2)
                                        ' The last two levels are wrapped, so a conversion error
                                        ' there stores "0". "000005" runs down to "05" and then to
                                        ' "5".
                                        Try

                                            If Mid((codigo_proveedor), 1, 1) = 0 Then

                                                codigo_proveedor = Mid((codigo_proveedor), 2, 1)
                                                If Mid((codigo_proveedor), 1, 1) = 0 Then
                                                    codigo_proveedor = "0"
                                                End If
                                            End If

                                        Catch
                                            codigo_proveedor = "0"
                                        End Try


                                    End If
                                Else
                                End If
                            Else
                            End If
                        Else
                        End If
                        ' Four-digit codes shrink in the same way: "0012" becomes "012" and then
                        ' "12". A code whose last digit is also zero ends as "0".
                        Dim codigo_divisa As String
                        codigo_divisa = COD_DIV.Text
                        If Mid((codigo_divisa), 1, 1) = 0 Then

                            codigo_divisa = Mid((codigo_divisa), 2, 3)
                            If Mid((codigo_divisa), 1, 1) = 0 Then

                                codigo_divisa = Mid((codigo_divisa), 2, 2)
                                If Mid((codigo_divisa), 1, 1) = 0 Then

                                    codigo_divisa = Mid((codigo_divisa), 2, 1)
                                    If Mid((codigo_divisa), 1, 1) = 0 Then
                                        codigo_divisa = "0"
                                    End If
                                End If
                            End If
                        Else
                        End If
                        Dim codigo_f_pago As String
                        codigo_f_pago = COD_F_PAGO.Text
                        If Mid((codigo_f_pago), 1, 1) = 0 Then

                            codigo_f_pago = Mid((codigo_f_pago), 2, 3)
                            If Mid((codigo_f_pago), 1, 1) = 0 Then

                                codigo_f_pago = Mid((codigo_f_pago), 2, 2)
                                If Mid((codigo_f_pago), 1, 1) = 0 Then

                                    codigo_f_pago = Mid((codigo_f_pago), 2, 1)
                                    If Mid((codigo_f_pago), 1, 1) = 0 Then
                                        codigo_f_pago = "0"
                                    End If
                                End If
                            End If
                        Else
                        End If
                        ' Because cod_loc is not checked above, a local left at "0000" runs all
                        ' the way down and is written as "0".
                        Dim codigo_l_d As String
                        codigo_l_d = cod_loc.Text
                        If Mid((codigo_l_d), 1, 1) = 0 Then

                            codigo_l_d = Mid((codigo_l_d), 2, 3)
                            If Mid((codigo_l_d), 1, 1) = 0 Then

                                codigo_l_d = Mid((codigo_l_d), 2, 2)
                                If Mid((codigo_l_d), 1, 1) = 0 Then

                                    codigo_l_d = Mid((codigo_l_d), 2, 1)
                                    If Mid((codigo_l_d), 1, 1) = 0 Then
                                        codigo_l_d = "0"
                                    End If
                                End If
                            End If
                        Else
                        End If


                        ' Closing the shared connection first means Open is always called on a
                        ' closed connection, whatever state another form left it in.
                        If Form1.dbCon IsNot Nothing Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        ' Each save writes recibido='No' and factura='No' over whatever the row
                        ' held. It takes importe from total_sin and selects the row by the note
                        ' number in cod_albaran.
                        comm.CommandText = "uPDAte ALBARANES_A_PROVEEDORES set codigo_proveedor =@codigo_proveedor, proveedor = @proveedor, codigo_divisa=@codigo_divisa, codigo_forma_de_pago=@codigo_forma_de_pago, codigo_local =@codigo_local, referencia_pedido = @referencia_pedido, expedicion =@expedicion, observaciones = @observaciones, ccondiciones =@ccondiciones, detalles_envio = @detalles_envio, portes = @portes, fecha = @fecha,recibido='No',factura='No', importe=@importe Where ID = @ID"
                        comm.Parameters.AddWithValue("@codigo_proveedor", codigo_proveedor)
                        comm.Parameters.AddWithValue("@proveedor", prove.Text)
                        comm.Parameters.AddWithValue("@codigo_divisa", codigo_divisa)
                        comm.Parameters.AddWithValue("@codigo_forma_de_pago", codigo_f_pago)
                        comm.Parameters.AddWithValue("@codigo_local", codigo_l_d)
                        comm.Parameters.AddWithValue("@referencia_pedido", referencia_del_pedido.Text)
                        comm.Parameters.AddWithValue("@expedicion", expedicion.Text)
                        comm.Parameters.AddWithValue("@observaciones", observaciones.Text)
                        comm.Parameters.AddWithValue("@ccondiciones", condiciones.Text)
                        comm.Parameters.AddWithValue("@detalles_envio", detalles_envio.Text)
                        comm.Parameters.AddWithValue("@portes", portes.Text)
                        ' The date goes in as the yyyy-MM-dd text that the calendar handlers and
                        ' cargar_datos_art put into fechalistados1.
                        comm.Parameters.AddWithValue("@fecha", fechalistados1.Text)
                        comm.Parameters.AddWithValue("@importe", total_sin.Text)
                        comm.Parameters.AddWithValue("@ID", cod_albaran.Text)

                        comm.CommandType = CommandType.Text
                        comm.Connection = Form1.dbCon
                        comm.ExecuteNonQuery()

                        Form1.dbCon.Close()
                        ' The form is hidden before Form1's list is refreshed. The close itself is
                        ' not cancelled, so the window then finishes closing.
                        Me.Hide()
                        Form1.llenar_ALBARANES_A_Proveedores()
                    End If
                End If
            End If
        Else
            MsgBox("Introduzca algun articulo al Albaran")
            e.Cancel = True
        End If
    End Sub

    Private Sub alta_pedido_a_PROVEEDORES_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Gives the line-entry dialog this note's number, has Form1 fill its article list first, and
    ''' marks the caller as "Modificar". The dialog is modal, so this handler waits until it closes.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        linea_de_Albaran_a_PROVEEDORES.n_albaran.Text = cod_albaran.Text
        Form1.llenar_ARTICULOS_alta_linea_albaran_prove()
        linea_de_Albaran_a_PROVEEDORES.proviene_de = "Modificar"
        linea_de_Albaran_a_PROVEEDORES.ShowDialog()
    End Sub


    ''' <summary>
    ''' Acts only when the box holds exactly six characters other than "000000". Any other length,
    ''' including a partly typed code, puts the prompt back in the combo and disables Panel1.
    ''' </summary>
    Private Sub cod_prove_TextChanged(sender As Object, e As EventArgs) Handles cod_prove.TextChanged
        If Len(cod_prove.Text) = 6 And cod_prove.Text <> "000000" Then
            ' With the length already 6, Like "######" means all six characters are digits.
            ' Resetting to "000000" re-enters this handler through the else branch, which shows
            ' the prompt and disables Panel1.
            If Not (cod_prove.Text Like "######") Then
                MsgBox("Introduzca un codigo de Proveedor valido")
                cod_prove.Text = "000000"
                Exit Sub
            End If
            Dim codigo_proveedor As String
            codigo_proveedor = cod_prove.Text
            ' Strips leading zeros as the save does, so "000042" reaches
            ' Form1.busqu_provee_mod_albaran_prove as "42".
            If Mid((codigo_proveedor), 1, 1) = 0 Then

                codigo_proveedor = Mid((codigo_proveedor), 2, 5)
                If Mid((codigo_proveedor), 1, 1) = 0 Then

                    codigo_proveedor = Mid((codigo_proveedor), 2, 4)
                    If Mid((codigo_proveedor), 1, 1) = 0 Then

                        codigo_proveedor = Mid((codigo_proveedor), 2, 3)
                        If Mid((codigo_proveedor), 1, 1) = 0 Then
                            If Mid((codigo_proveedor), 1, 1) = 0 Then

                                codigo_proveedor = Mid((codigo_proveedor), 2, 2)
                                If Mid((codigo_proveedor), 1, 1) = 0 Then

                                    codigo_proveedor = Mid((codigo_proveedor), 2, 1)
                                    If Mid((codigo_proveedor), 1, 1) = 0 Then
                                        MsgBox("Introduzca un codigo de Proveedor valido")
                                        Panel1.Enabled = False

                                        Exit Sub
                                    End If
                                End If
                            End If
                        Else
                        End If
                    Else
                    End If
                Else
                End If
            Else
            End If
            ' Panel1 is enabled before the lookup, so a valid six-digit code unlocks it even if
            ' the lookup finds nothing.
            Panel1.Enabled = True
            Form1.busqu_provee_mod_albaran_prove(codigo_proveedor)

        Else
            prove.Text = "Seleccione Proveedor"
            Panel1.Enabled = False
        End If

    End Sub

    ''' <summary>
    ''' Choosing a name looks the supplier up by name. Choosing the prompt resets the code to
    ''' "000000", which through cod_prove_TextChanged disables Panel1. Any error from the lookup is
    ''' caught and ignored, leaving the fields as they were.
    ''' </summary>
    Private Sub prove_SelectedIndexChanged(sender As Object, e As EventArgs) Handles prove.SelectedIndexChanged
        Try
            If prove.Text <> "Seleccione Proveedor" Then
                Form1.busqu_albaran_prove_provee_nombre(prove.Text)
            Else
                cod_prove.Text = "000000"
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' The picker's answer is preset to the placeholder, so unless the dialog stores another code
    ''' the box gets "000000" and the save refuses. Copying the answer into cod_prove fires its
    ''' TextChanged handler, which runs the lookup.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        PROVEEDORES.reclamado_por = Me
        Form1.llenar_Proveedores()
        PROVEEDORES.respuesta = "000000"
        PROVEEDORES.ShowDialog()
        cod_prove.Text = PROVEEDORES.respuesta

    End Sub
    ''' <summary>
    ''' The calendar appears on click and is hidden again when it loses focus.
    ''' </summary>
    Private Sub fechalistados1_Click(sender As Object, e As EventArgs) Handles fechalistados1.Click
        MC1.Visible = True
    End Sub

    ''' <summary>
    ''' Replacing every key with Chr(0) blocks typing, so the date changes only through MC1 and
    ''' always keeps the yyyy-MM-dd shape.
    ''' </summary>
    Private Sub fechalistados1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles fechalistados1.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    Private Sub fechalistados1_TextChanged(sender As Object, e As EventArgs) Handles fechalistados1.TextChanged

    End Sub

    ''' <summary>
    ''' Both calendar events write the same yyyy-MM-dd text, so the box is updated both while
    ''' browsing and when a date is confirmed.
    ''' </summary>
    Private Sub MC1_DateChanged(sender As Object, e As DateRangeEventArgs) Handles MC1.DateChanged
        fechalistados1.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC1_DateSelected(sender As Object, e As DateRangeEventArgs) Handles MC1.DateSelected
        fechalistados1.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC1_LostFocus(sender As Object, e As EventArgs) Handles MC1.LostFocus

        MC1.Visible = False

    End Sub

    ''' <summary>
    ''' Acts only at exactly four characters other than "0000". Unlike the supplier box, other
    ''' lengths leave the combo and Panel1 untouched.
    ''' </summary>
    Private Sub COD_DIV_TextChanged(sender As Object, e As EventArgs) Handles COD_DIV.TextChanged

        If Len(COD_DIV.Text) = 4 And COD_DIV.Text <> "0000" Then
            ' A code with a letter goes back to the placeholder, which the save refuses.
            If Not (COD_DIV.Text Like "####") Then
                MsgBox("Introduzca un codigo de divisa valido")
                COD_DIV.Text = "0000"
                Exit Sub
            End If
            Dim codigo_divisa As String
            codigo_divisa = COD_DIV.Text
            ' For example, "0012" is stripped to "12" before being passed to
            ' Form1.busqu_div_mod_albaran_prove.
            If Mid((codigo_divisa), 1, 1) = 0 Then

                codigo_divisa = Mid((codigo_divisa), 2, 3)
                If Mid((codigo_divisa), 1, 1) = 0 Then

                    codigo_divisa = Mid((codigo_divisa), 2, 2)
                    If Mid((codigo_divisa), 1, 1) = 0 Then

                        codigo_divisa = Mid((codigo_divisa), 2, 1)
                        If Mid((codigo_divisa), 1, 1) = 0 Then
                            MsgBox("Introduzca un codigo de divisa valido")
                            Exit Sub
                        End If
                    End If
                End If
            Else
            End If
            Form1.busqu_div_mod_albaran_prove(codigo_divisa)
        End If
    End Sub

    ''' <summary>
    ''' Choosing the prompt puts "0000" in COD_DIV, which the save refuses. Lookup errors are caught
    ''' and ignored.
    ''' </summary>
    Private Sub div_SelectedIndexChanged(sender As Object, e As EventArgs) Handles div.SelectedIndexChanged
        Try
            If div.Text <> "Seleccione Divisa" Then
                Form1.busqu_div_albaran_prove_nombre(div.Text)
            Else
                COD_DIV.Text = "0000"
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Follows the same picker pattern as the supplier button: the answer is preset to "0000" and
    ''' copied into COD_DIV, whose handler then does the lookup.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        DIVISAS.reclamado_por = Me
        Form1.llenar_DIVISAS_divisa_Cuadro()
        DIVISAS.respuesta = "0000"
        DIVISAS.ShowDialog()
        COD_DIV.Text = DIVISAS.respuesta
    End Sub

    ''' <summary>
    ''' Uses the same rules as the currency box: exactly four digits other than "0000", and a
    ''' non-digit resets it to the placeholder.
    ''' </summary>
    Private Sub COD_F_PAGO_TextChanged(sender As Object, e As EventArgs) Handles COD_F_PAGO.TextChanged
        If Len(COD_F_PAGO.Text) = 4 And COD_F_PAGO.Text <> "0000" Then
            If Not (COD_F_PAGO.Text Like "####") Then
                MsgBox("Introduzca un codigo de Forma de Pago Valido.")
                COD_F_PAGO.Text = "0000"
                Exit Sub
            End If
            Dim codigo_f_pago As String
            codigo_f_pago = COD_F_PAGO.Text
            ' For example, "0007" is stripped to "7" before the lookup by code.
            If Mid((codigo_f_pago), 1, 1) = 0 Then

                codigo_f_pago = Mid((codigo_f_pago), 2, 3)
                If Mid((codigo_f_pago), 1, 1) = 0 Then

                    codigo_f_pago = Mid((codigo_f_pago), 2, 2)
                    If Mid((codigo_f_pago), 1, 1) = 0 Then

                        codigo_f_pago = Mid((codigo_f_pago), 2, 1)
                        If Mid((codigo_f_pago), 1, 1) = 0 Then
                            MsgBox("Introduzca un codigo de Forma de Pago Valido.")
                            Exit Sub
                        End If
                    End If
                End If
            Else
            End If
            Form1.busqu_f_p_mod_albaran_provee(codigo_f_pago)
        End If
    End Sub

    ''' <summary>
    ''' Choosing the prompt resets the code to "0000", and the save then asks for a payment method.
    ''' </summary>
    Private Sub F_PAGO_SelectedIndexChanged(sender As Object, e As EventArgs) Handles F_PAGO.SelectedIndexChanged
        Try
            If F_PAGO.Text <> "Seleccione Forma de Pago" Then
                Form1.busqu_f_p_albaran_provee_nombre(F_PAGO.Text)
            Else
                COD_F_PAGO.Text = "0000"
            End If
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' The dialog answer is preset to "0000" and written into COD_F_PAGO, whose TextChanged handler
    ''' does the lookup.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        FORMAS_DE_PAGO.reclamado_por = Me
        Form1.llenar_formas_depago_FORMAS_DE_PAGO()
        FORMAS_DE_PAGO.respuesta = "0000"
        FORMAS_DE_PAGO.ShowDialog()
        COD_F_PAGO.Text = FORMAS_DE_PAGO.respuesta
    End Sub

    ''' <summary>
    ''' Leaves without saving. Hiding does not raise FormClosing, so none of its checks or its
    ''' UPDATE run.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Me.Hide()
    End Sub
    ''' <summary>
    ''' Uses the same four-digit rules as the other codes; for example, "0105" reaches
    ''' Form1.busqu_local_mod_albaran_prove as "105".
    ''' </summary>
    Private Sub cod_loc_TextChanged(sender As Object, e As EventArgs) Handles cod_loc.TextChanged
        If Len(cod_loc.Text) = 4 And cod_loc.Text <> "0000" Then
            If Not (cod_loc.Text Like "####") Then
                MsgBox("Introduzca un codigo de Local valido")
                cod_loc.Text = "0000"
                Exit Sub
            End If
            Dim codigo_l_d As String
            codigo_l_d = cod_loc.Text
            If Mid((codigo_l_d), 1, 1) = 0 Then

                codigo_l_d = Mid((codigo_l_d), 2, 3)
                If Mid((codigo_l_d), 1, 1) = 0 Then

                    codigo_l_d = Mid((codigo_l_d), 2, 2)
                    If Mid((codigo_l_d), 1, 1) = 0 Then

                        codigo_l_d = Mid((codigo_l_d), 2, 1)
                        If Mid((codigo_l_d), 1, 1) = 0 Then
                            MsgBox("Introduzca un codigo de Local valido")
                            Exit Sub
                        End If
                    End If
                End If
            Else
            End If
            Form1.busqu_local_mod_albaran_prove(codigo_l_d)
        End If
    End Sub

    ''' <summary>
    ''' Choosing the prompt resets cod_loc to "0000", which the save still accepts and stores as
    ''' "0".
    ''' </summary>
    Private Sub loc_SelectedIndexChanged(sender As Object, e As EventArgs) Handles loc.SelectedIndexChanged
        Try
            If loc.Text <> "Seleccione Local" Then
                Form1.busqu_loc_albaran_prove_nombre(loc.Text)
            Else
                cod_loc.Text = "0000"
            End If
        Catch
        End Try

    End Sub

    ''' <summary>
    ''' The locals picker is filled through Form1.showgrid2, and its answer, preset to "0000", is
    ''' copied into cod_loc.
    ''' </summary>
    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click

        LOCALES.reclamado_por = Me
        Form1.showgrid2()
        LOCALES.respuesta = "0000"
        LOCALES.ShowDialog()
        cod_loc.Text = LOCALES.respuesta

    End Sub

    ''' <summary>
    ''' A row index of -1 is a header click and is ignored. Str puts a leading space before a
    ''' positive number, so 15 becomes " 15" and Trim makes it "15".
    ''' </summary>
    Private Sub DataGrid4_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellClick

        If e.RowIndex >= 0 Then
            Dim resultado1 As Object
            resultado1 = DataGrid4.Rows(e.RowIndex).Cells(0).Value
            If resultado1.ToString = "" Then
                Exit Sub
            Else
                Dim resultado_id As Object
                resultado_id = DataGrid4.Rows(e.RowIndex).Cells(0).Value
                a_modificar = Str(resultado_id)
                a_modificar = a_modificar.Trim
                desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
                desc_a_modificar = desc_a_modificar.Trim
            End If
        End If

    End Sub

    ''' <summary>
    ''' Repeats the CellClick logic, so clicking on a cell's content records the same line id and
    ''' description.
    ''' </summary>
    Private Sub DataGrid4_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick
        If e.RowIndex >= 0 Then

            Dim resultado1 As Object
            resultado1 = DataGrid4.Rows(e.RowIndex).Cells(0).Value
            If resultado1.ToString = "" Then
                Exit Sub
            Else

                Dim resultado_id As Object
                resultado_id = DataGrid4.Rows(e.RowIndex).Cells(0).Value
                a_modificar = Str(resultado_id)
                a_modificar = a_modificar.Trim
                desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
                desc_a_modificar = desc_a_modificar.Trim
            End If
        End If
    End Sub


    ''' <summary>
    ''' Passes the note number and the selected line id to the line-edit dialog, enables that
    ''' dialog's Timer1, marks the caller as "Modificar" and waits for the modal dialog to close.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        If a_modificar = "" Then
            MsgBox("Seleccione Linea a Modificar")
            Exit Sub
        End If

        Modificar_linea_de_albaran_a_PROVEEDORES.n_albaran.Text = cod_albaran.Text
        Modificar_linea_de_albaran_a_PROVEEDORES.id_linea.Text = a_modificar
        Modificar_linea_de_albaran_a_PROVEEDORES.Timer1.Enabled = True
        Modificar_linea_de_albaran_a_PROVEEDORES.proviene_de = "Modificar"
        Modificar_linea_de_albaran_a_PROVEEDORES.ShowDialog()


    End Sub

    ''' <summary>
    ''' Needs a selected line and a Yes in the confirmation box. The line is deleted by the id
    ''' recorded from column 0, then the grid is reloaded for the same note.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim Query As String
        If a_modificar = "" Then
            MsgBox("Seleccione el Linea a Eliminar")
            Exit Sub
        End If
        Dim id_Linea As String
        id_Linea = a_modificar
        While Len(id_Linea) < 4
            id_Linea = "0" & id_Linea
        End While

        If MessageBox.Show("¿Esta seguro de que desea eliminar la linea?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = System.Windows.Forms.DialogResult.Yes Then
            If Form1.dbCon IsNot Nothing Then
                Form1.dbCon.Close()
            End If
            Form1.dbCon.Open()
            Query = "DELETE FROM LINEAS_ALBARANES_A_PROVEEDORES WHERE id = @id;"
            Dim comm As New MySqlCommand()
            comm.CommandText = Query
            comm.Parameters.AddWithValue("@id", a_modificar)
            comm.CommandType = CommandType.Text
            comm.Connection = Form1.dbCon
            comm.ExecuteNonQuery()

            MsgBox("Datos Borrados.")

            Form1.dbCon.Close()
            ' The deleted row no longer exists, so the selection is cleared and Button5 and
            ' Button6 ask for a new one.
            a_modificar = ""
            Form1.llenar_lineas_albaran_A_Proveedores(cod_albaran.Text)
        Else
        End If
    End Sub

    ''' <summary>
    ''' Runs the same checks and UPDATE as FormClosing, with two differences: a failed check only
    ''' shows its message, and success confirms with "Datos Guardados". Me.Hide does not raise
    ''' FormClosing, so the save is not repeated.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click

        If DataGrid4.RowCount > 0 Then

            Dim comm As New MySqlCommand()
            If COD_F_PAGO.Text = "0000" Then
                MsgBox("Por favor seleccione Forma de Pago.")
            Else
                If COD_DIV.Text = "0000" Then
                    MsgBox("Por favor seleccione Divisa.")
                Else
                    If cod_prove.Text = "000000" Then
                        MsgBox("Por favor seleccione Proveedor.")
                    Else
                        Dim codigo_proveedor As String
                        codigo_proveedor = cod_prove.Text
                        If Mid((codigo_proveedor), 1, 1) = 0 Then

                            codigo_proveedor = Mid((codigo_proveedor), 2, 5)
                            If Mid((codigo_proveedor), 1, 1) = 0 Then

                                codigo_proveedor = Mid((codigo_proveedor), 2, 4)
                                If Mid((codigo_proveedor), 1, 1) = 0 Then

                                    codigo_proveedor = Mid((codigo_proveedor), 2, 3)
                                    If Mid((codigo_proveedor), 1, 1) = 0 Then

                                        codigo_proveedor = Mid((codigo_proveedor), 2, 2)
                                        Try

                                            If Mid((codigo_proveedor), 1, 1) = 0 Then

                                                codigo_proveedor = Mid((codigo_proveedor), 2, 1)
                                                If Mid((codigo_proveedor), 1, 1) = 0 Then
                                                    codigo_proveedor = "0"
                                                End If
                                            End If

                                        Catch
                                            codigo_proveedor = "0"
                                        End Try


                                    End If
                                Else
                                End If
                            Else
                            End If
                        Else
                        End If
                        Dim codigo_divisa As String
                        codigo_divisa = COD_DIV.Text
                        If Mid((codigo_divisa), 1, 1) = 0 Then

                            codigo_divisa = Mid((codigo_divisa), 2, 3)
                            If Mid((codigo_divisa), 1, 1) = 0 Then

                                codigo_divisa = Mid((codigo_divisa), 2, 2)
                                If Mid((codigo_divisa), 1, 1) = 0 Then

                                    codigo_divisa = Mid((codigo_divisa), 2, 1)
                                    If Mid((codigo_divisa), 1, 1) = 0 Then
                                        codigo_divisa = "0"
                                    End If
                                End If
                            End If
                        Else
                        End If
                        Dim codigo_f_pago As String
                        codigo_f_pago = COD_F_PAGO.Text
                        If Mid((codigo_f_pago), 1, 1) = 0 Then

                            codigo_f_pago = Mid((codigo_f_pago), 2, 3)
                            If Mid((codigo_f_pago), 1, 1) = 0 Then

                                codigo_f_pago = Mid((codigo_f_pago), 2, 2)
                                If Mid((codigo_f_pago), 1, 1) = 0 Then

                                    codigo_f_pago = Mid((codigo_f_pago), 2, 1)
                                    If Mid((codigo_f_pago), 1, 1) = 0 Then
                                        codigo_f_pago = "0"
                                    End If
                                End If
                            End If
                        Else
                        End If
                        Dim codigo_l_d As String
                        codigo_l_d = cod_loc.Text
                        If Mid((codigo_l_d), 1, 1) = 0 Then

                            codigo_l_d = Mid((codigo_l_d), 2, 3)
                            If Mid((codigo_l_d), 1, 1) = 0 Then

                                codigo_l_d = Mid((codigo_l_d), 2, 2)
                                If Mid((codigo_l_d), 1, 1) = 0 Then

                                    codigo_l_d = Mid((codigo_l_d), 2, 1)
                                    If Mid((codigo_l_d), 1, 1) = 0 Then
                                        codigo_l_d = "0"
                                    End If
                                End If
                            End If
                        Else
                        End If


                        If Form1.dbCon IsNot Nothing Then
                            Form1.dbCon.Close()
                        End If
                        Form1.dbCon.Open()
                        ' Like the closing save, this UPDATE resets recibido and factura to 'No'
                        ' and takes importe from total_sin.
                        comm.CommandText = "uPDAte ALBARANES_A_PROVEEDORES set codigo_proveedor =@codigo_proveedor, proveedor = @proveedor, codigo_divisa=@codigo_divisa, codigo_forma_de_pago=@codigo_forma_de_pago, codigo_local =@codigo_local, referencia_pedido = @referencia_pedido, expedicion =@expedicion, observaciones = @observaciones, ccondiciones =@ccondiciones, detalles_envio = @detalles_envio, portes = @portes, fecha = @fecha,recibido='No',factura='No', importe =@importe Where ID = @ID"
                        comm.Parameters.AddWithValue("@codigo_proveedor", codigo_proveedor)
                        comm.Parameters.AddWithValue("@proveedor", prove.Text)
                        comm.Parameters.AddWithValue("@codigo_divisa", codigo_divisa)
                        comm.Parameters.AddWithValue("@codigo_forma_de_pago", codigo_f_pago)
                        comm.Parameters.AddWithValue("@codigo_local", codigo_l_d)
                        comm.Parameters.AddWithValue("@referencia_pedido", referencia_del_pedido.Text)
                        comm.Parameters.AddWithValue("@expedicion", expedicion.Text)
                        comm.Parameters.AddWithValue("@observaciones", observaciones.Text)
                        comm.Parameters.AddWithValue("@ccondiciones", condiciones.Text)
                        comm.Parameters.AddWithValue("@detalles_envio", detalles_envio.Text)
                        comm.Parameters.AddWithValue("@portes", portes.Text)
                        comm.Parameters.AddWithValue("@fecha", fechalistados1.Text)
                        comm.Parameters.AddWithValue("@importe", total_sin.Text)
                        comm.Parameters.AddWithValue("@ID", cod_albaran.Text)

                        comm.CommandType = CommandType.Text
                        comm.Connection = Form1.dbCon
                        comm.ExecuteNonQuery()

                        Form1.dbCon.Close()
                        MsgBox("Datos Guardados")
                        Me.Hide()
                        ' The list in Form1 is reloaded so it shows the saved header.
                        Form1.llenar_ALBARANES_A_Proveedores()
                    End If
                End If
            End If
        Else
            MsgBox("Introduzca algun articulo al pedido")
        End If

    End Sub

    ''' <summary>
    ''' Resets the four codes to their placeholders and clears the text fields before reading. If no
    ''' row matches the id, the save then refuses the empty supplier, currency and payment codes.
    ''' The date box is not reset here.
    ''' </summary>
    Public Sub cargar_datos_art(id As String)
        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If

        Form1.dbCon.Open()

        cod_prove.Text = "000000"
        COD_DIV.Text = "0000"
        COD_F_PAGO.Text = "0000"
        cod_loc.Text = "0000"

        referencia_del_pedido.Text = ""
        expedicion.Text = ""
        condiciones.Text = ""
        observaciones.Text = ""
        portes.Text = ""
        detalles_envio.Text = ""

        Dim comm As New MySqlCommand()
        Dim reader As IDataReader
        comm.Connection = Form1.dbCon
        comm.CommandText = "SELECT * FROM `ALBARANES_A_PROVEEDORES` WHERE `ID`=@ID;"
        comm.Parameters.AddWithValue("@ID", id)
        comm.CommandType = CommandType.Text
        reader = comm.ExecuteReader()

        ' The query filters by ID, so at most one row is expected; if several match, the last row
        ' read wins.
        While reader.Read

            ' Stored codes arrive without leading zeros. A supplier of 120 makes the box "120",
            ' whose length of 3 sends cod_prove_TextChanged down its prompt branch.
            cod_prove.Text = reader("codigo_proveedor")

            COD_DIV.Text = reader("codigo_divisa")
            COD_F_PAGO.Text = reader("codigo_forma_de_pago")
            cod_loc.Text = reader("codigo_local")
            referencia_del_pedido.Text = reader("referencia_pedido")

            observaciones.Text = reader("observaciones")
            expedicion.Text = reader("expedicion")
            condiciones.Text = reader("ccondiciones")
            detalles_envio.Text = reader("detalles_envio")
            portes.Text = reader("portes")
            ' The date column is shown as yyyy-MM-dd, matching the calendar handlers, and the
            ' calendar is moved to the same date.
            fechalistados1.Text = Format(reader("fecha"), "yyyy-MM-dd")
            MC1.SetDate(reader("fecha"))
        End While

        ' Padding adds one zero per assignment: "120" becomes "0120", then "00120", then "000120".
        ' Only the last step reaches six characters, so the supplier lookup runs once, on the full
        ' code.
        While Len(cod_prove.Text) < 6
            cod_prove.Text = "0" & cod_prove.Text
        End While

        ' The same padding turns "12" into "0012", and COD_DIV_TextChanged does the lookup only at
        ' that final length.
        While Len(COD_DIV.Text) < 4
            COD_DIV.Text = "0" & COD_DIV.Text
        End While

        While Len(COD_F_PAGO.Text) < 4
            COD_F_PAGO.Text = "0" & COD_F_PAGO.Text
        End While

        While Len(cod_loc.Text) < 4
            cod_loc.Text = "0" & cod_loc.Text
        End While


    End Sub


    ''' <summary>
    ''' Swallowing every key makes the note number read-only to the user; only code sets it, and
    ''' changing it clears the line selection.
    ''' </summary>
    Private Sub cod_albaran_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cod_albaran.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    ''' <summary>
    ''' Another note in the window leaves no line of the previous one selected.
    ''' </summary>
    Private Sub cod_albaran_TextChanged(sender As Object, e As EventArgs) Handles cod_albaran.TextChanged
        a_modificar = ""
    End Sub

    ''' <summary>
    ''' Loads the note whose number is in cod_albaran, then switches the timer off, so each time the
    ''' timer is enabled the data loads once.
    ''' </summary>
    Private Sub Timer1_Tick_1(sender As Object, e As EventArgs) Handles Timer1.Tick
        cargar_datos_art(cod_albaran.Text)
        Timer1.Enabled = False
    End Sub
End Class
