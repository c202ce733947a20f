' Handles the client form's document and dependant features: opening stored documents, reading
' card data, deleting scanned documents, and adding, editing or removing dependants. Documents are
' fetched by setting bucketName, keyName and N_NAME on GetObject, calling Main, then opening the
' file of that name in c:\infoLANMETO\img_temp\. Grid clicks do no work of their own; they fill
' form-level fields (A_VER, ti_doc_data, a_insertar, id_A_modificar and the *_A_MODIFICAR values),
' and the buttons act on them later. So a row must be clicked before the matching button is used.
' Each change to card or dependant data sets cambios_realizados.
Imports System
Partial Public Class listclie
    Inherits System.Windows.Forms.Form

    Private Sub Button18_Click(sender As System.Object, e As System.EventArgs) Handles Button18.Click
        Try
            ' Fetches the PDF named by nom_hoja_alta_s3 from the "mp-altas" bucket and opens it.
            ' Any failure, whether in the fetch or in starting the viewer, ends in one generic
            ' message.
            GetObject.bucketName = "mp-altas"
            GetObject.keyName = nom_hoja_alta_s3 + ".pdf"
            ' The local name is the current time followed by the key. Removing slashes,
            ' backslashes, hyphens, spaces and colons turns the timestamp into a run of digits, so
            ' the name is valid as a file name and differs from second to second.
            Dim ddd As String = Now.ToString() + nom_hoja_alta_s3 + ".pdf"
            ddd = Replace(ddd, "/", "")
            ddd = Replace(ddd, "\", "")
            ddd = Replace(ddd, "-", "")
            ddd = Replace(ddd, " ", "")
            ddd = Replace(ddd, ":", "")

            GetObject.N_NAME = ddd
            ' The next lines open carpeta_doc & ddd, so they depend on Main having written the
            ' file there under N_NAME.
            GetObject.Main()
            Dim carpeta_doc As String
            carpeta_doc = "c:\infoLANMETO\img_temp\"
            ' The file is started by its path alone, so it opens in whatever program the system
            ' runs for a .pdf.
            Dim P As New Process
            P.StartInfo.FileName = carpeta_doc & ddd
            P.Start()
        Catch ex As Exception
            MsgBox("Error cargando la hoja de alta")
        End Try

    End Sub

    ''' <summary>
    ''' Splits a fixed-layout string from a card reader into the card fields: characters 1-16 go to
    ''' N_TARJ, 17-18 and 19-20 to the two CAD_TARJ boxes, and 21-46 to TIT_TARJ. Mid returns an
    ''' empty string past the end, so a short read just leaves the later fields blank.
    ''' </summary>
    Private Sub nt_cd_l_TextChanged(sender As Object, e As System.EventArgs) Handles nt_cd_l.TextChanged
        Try
            If nt_cd_l.Text <> "" Then
                N_TARJ.Text = Mid(nt_cd_l.Text, 1, 16)
                CAD_TARJ_A.Text = Mid(nt_cd_l.Text, 17, 2)
                CAD_TARJ_M.Text = Mid(nt_cd_l.Text, 19, 2)
                TIT_TARJ.Text = Mid(nt_cd_l.Text, 21, 26)
                ' Clearing the source raises TextChanged again, but the empty-text check stops
                ' that second pass. The box is then ready for the next read.
                nt_cd_l.Text = ""
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Both readers receive nt_cd_l, whose TextChanged handler parses whatever text ends up in it.
    ''' The USAR_bm_tc setting picks the reader, and the Exit Sub keeps the second one from running
    ''' as well.
    ''' </summary>
    Private Sub Button22_Click(sender As System.Object, e As System.EventArgs) Handles Button22.Click
        If My.Settings.USAR_bm_tc = "1" Then
            lee_t_c_com.iniciar_todo(nt_cd_l, Me)
            lee_t_c_com.Show()

            Exit Sub

        End If
        LEE_T_C.entdatos(nt_cd_l, Me)
    End Sub

    ''' <summary>
    ''' This handler and the next one apply the same rule, so CSC_TARJ is flagged whichever box
    ''' changes. It is shaded while a card number is present and CSC_TARJ is empty, and white
    ''' otherwise.
    ''' </summary>
    Private Sub N_TARJ_TextChanged(sender As Object, e As System.EventArgs) Handles N_TARJ.TextChanged
        If N_TARJ.Text <> "" And CSC_TARJ.Text = "" Then
            CSC_TARJ.BackColor = Color.LightCoral

        Else
            CSC_TARJ.BackColor = Color.White
        End If
        cambios_realizados = True
    End Sub

    Private Sub CSC_TARJ_TextChanged(sender As Object, e As System.EventArgs) Handles CSC_TARJ.TextChanged
        If N_TARJ.Text <> "" And CSC_TARJ.Text = "" Then
            CSC_TARJ.BackColor = Color.LightCoral
        Else
            CSC_TARJ.BackColor = Color.White
        End If
        cambios_realizados = True
    End Sub

    ''' <summary>
    ''' Double-clicking a document row downloads that document and opens it. Column 7 holds the
    ''' stored key, column 6 the document type code and column 2 the description. The key, the type
    ''' and the description are also kept in form fields, and the delete button relies on them.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        Dim ddd As Object = DataGridView1.Rows(e.RowIndex).Cells(7).Value

        If ddd Is Nothing OrElse ddd.ToString() = "" Then
            Exit Sub
        End If

        'VAMOS A VER SI ES UN DNI NIE CARNE RESIDENTE PASAPORTE
        ti_doc_data = DataGridView1.Rows(e.RowIndex).Cells(6).Value
        ti_doc_data = ti_doc_data.Trim
        A_VER = DataGridView1.Rows(e.RowIndex).Cells(7).Value
        A_VER = A_VER.Trim
        DESC_A_VER = DataGridView1.Rows(e.RowIndex).Cells(2).Value
        DESC_A_VER = DESC_A_VER.Trim
        Try
            ' ti_doc_data is a string compared with integer cases, so VB converts it to a number.
            ' Non-numeric text throws and is reported below. Case Else leaves bucketName holding
            ' whatever it already held.
            Select Case ti_doc_data
                Case 1 'DNI
                    GetObject.bucketName = "mp-dni"
                Case 2 'NIE
                    GetObject.bucketName = "mp-nie"
                Case 3 '02
                    GetObject.bucketName = "mp-certificado-02"
                Case 4 '03
                    GetObject.bucketName = "mp-certificado-03"
                Case 5 'Pasaporte
                    GetObject.bucketName = "mp-pasaporte"
                Case 6 'CARNE CONDUCIR
                    GetObject.bucketName = "mp-carnet-conducir"
                Case 7 'PERMISO RESIDENCIA
                    GetObject.bucketName = "mp-permiso-resi"
                Case 8 '04
                    GetObject.bucketName = "mp-certificado-04"
                Case 9 'Senador
                    GetObject.bucketName = "mp-senador"
                Case 10 '06
                    GetObject.bucketName = "mp-certificado-06"
                Case 11 '07
                    GetObject.bucketName = "mp-certificado-07"
                Case 12 'CARNET FAMILIA NUMEROSA
                    GetObject.bucketName = "mp-carnet-fam-num"
                Case 13 'CARNET FAMILIA NO BENEFICIARIA
                    GetObject.bucketName = "mp-no-ben-99"
                Case Else
            End Select

            ' The key is used unchanged as the remote name, and the local name gets the same
            ' timestamp prefix and character stripping as the PDF button above.
            GetObject.keyName = A_VER
            Dim nom_temp As String = Now.ToString() + A_VER
            nom_temp = Replace(nom_temp, "/", "")
            nom_temp = Replace(nom_temp, "\", "")
            nom_temp = Replace(nom_temp, "-", "")
            nom_temp = Replace(nom_temp, " ", "")
            nom_temp = Replace(nom_temp, ":", "")

            GetObject.N_NAME = nom_temp
            GetObject.Main()
            Dim carpeta_doc As String
            carpeta_doc = "c:\infoLANMETO\img_temp\"
            Dim interno As Integer
            interno = Len(A_VER)
            Dim ult_cuatro As String
            ' If the key is shorter than 4 characters, the start position drops below 1 and Mid
            ' throws. The outer Try then reports it and nothing is opened.
            ult_cuatro = Mid(A_VER, interno - 3, 4)

            ' The extension decides the viewer. For example, the key "ab.pdf" has length 6, so Mid
            ' starts at 3 and yields ".pdf". Any other ending goes to the Windows image viewer.
            If ult_cuatro = ".pdf" Then
                ' The inner Try blocks swallow launch errors, so only a failure in the download or
                ' the path handling reaches the message below.
                Try
                    System.Diagnostics.Process.Start(carpeta_doc & nom_temp)
                Catch ex As Exception
                End Try
            Else
                Try
                    Shell("rundll32.exe C:\WINDOWS\system32\shimgvw.dll,ImageView_Fullscreen " & carpeta_doc & nom_temp, AppWinStyle.MinimizedFocus)
                Catch ex As Exception
                End Try

            End If

        Catch ex As Exception
            MsgBox("Error cargando el documento")
        End Try

    End Sub

    ''' <summary>
    ''' Deletion needs a selection in a_eli. After the Yes answer, the scanned document is always
    ''' removed through Form1. The stored copy is removed through UploadObject.Main2 only when the
    ''' np setting is "1", and the document list for DNI.Text is then reloaded.
    ''' </summary>
    Private Sub Button23_Click(sender As System.Object, e As System.EventArgs) Handles bt_eli_doc.Click
        'VAMOS A BORRAR TAMBIEN EL DOCUMENTO SI ES QUE EXISTE
        If a_eli <> "" Then
            If MsgBox("¿Esta seguro de que desea eliminar el documento seleccionado?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical) = MsgBoxResult.Yes Then
                Form1.ELIMINAR_DOCUMENTO_ESCANEADO(a_eli)
                If My.Settings.np = "1" Then
                    ' ti_doc_data and A_VER are set with a_eli by a click on a row of
                    ' DataGridView1, so they describe the document being deleted.
                    Select Case ti_doc_data
                        Case 1 'DNI
                            UploadObject.bucketName = "mp-dni"
                        Case 2 'NIE
                            UploadObject.bucketName = "mp-nie"
                        Case 3 '02
                            UploadObject.bucketName = "mp-certificado-02"
                        Case 4 '03
                            UploadObject.bucketName = "mp-certificado-03"
                        Case 5 'Pasaporte
                            UploadObject.bucketName = "mp-pasaporte"
                        Case 6 'CARNE CONDUCIR
                            UploadObject.bucketName = "mp-carnet-conducir"
                        Case 7 'PERMISO RESIDENCIA
                            UploadObject.bucketName = "mp-permiso-resi"
                        Case 8 '04
                            UploadObject.bucketName = "mp-certificado-04"
                        Case 9 'Senador
                            UploadObject.bucketName = "mp-senador"
                        Case 10 '06
                            UploadObject.bucketName = "mp-certificado-06"
                        Case 11 '07
                            UploadObject.bucketName = "mp-certificado-07"
                        Case 12 'CARNET FAMILIA NUMEROSA
                            UploadObject.bucketName = "mp-carnet-fam-num"
                        Case 13 'CARNET FAMILIA NO BENEFICIARIA COSAS RARAS
                            UploadObject.bucketName = "mp-no-ben-99"
                        Case Else
                    End Select
                    UploadObject.keyName = A_VER
                    UploadObject.Main2()
                    Form1.showgrid_doc_list_clie(DNI.Text)
                End If
                ' Clearing a_eli only after a confirmed delete means another delete needs a fresh
                ' selection. Answering No keeps the current selection.
                a_eli = ""
            End If
        Else
            MsgBox("Seleccione documento a eliminar")
        End If
    End Sub

    ''' <summary>
    ''' Polls the shared ddd_recib_2 value, which some other part of the program fills. A received
    ''' value is copied into ntarjeta and permi_tarj is checked. Both shared values are then
    ''' emptied, so each value is applied only once.
    ''' </summary>
    Private Sub Timer2_Tick(sender As System.Object, e As System.EventArgs) Handles Timer2.Tick
        If ddd_recib_2 <> "" Then
            ntarjeta.Text = ddd_recib_2
            permi_tarj.Checked = True
            ddd_recib_2 = ""
            temp_ddd_rec_2 = ""

        End If
    End Sub

    Private Sub Button24_Click(sender As System.Object, e As System.EventArgs) Handles Button24.Click
        Panel_depen.Visible = True
        ' Relation types are loaded before the dependant list for the client in ncod is shown.
        Form1.llenarTIPO_relacion()
        Form1.showgridbus_cli_depen_LISTADO_list(ncod.Text)
    End Sub

    Private Sub Button28_Click(sender As System.Object, e As System.EventArgs) Handles Button28.Click
        Panel_bus_depen.Visible = True
    End Sub

    Private Sub Button25_Click(sender As System.Object, e As System.EventArgs) Handles Button25.Click
        ' Fills the edit panel from the values stored by a click on a DataGrid1 row. The relation
        ' code is used directly as the combo index, so codes must match item positions in
        ' rela_depen_m.
        If id_A_modificar <> "" Then
            n_apell_depen.Text = desc_a_modificar
            dni_depen.Text = DNI_A_MODIFICAR
            rela_depen_m.SelectedIndex = Int(RELACION_A_MODIFICAR)
            ' The points-use codes "0", "1" and "2" select RadioButton6, 7 and 8. Any other value
            ' leaves the radio buttons as they were.
            Select Case USO_PUNTOS_A_MODIFICAR
                Case "0"
                    RadioButton6.Checked = True
                Case "1"
                    RadioButton7.Checked = True
                Case "2"
                    RadioButton8.Checked = True
            End Select
            panel_mod_depen.Visible = True
        Else
            MsgBox("Seleccione usuario a modificar")
        End If

    End Sub

    Private Sub Button27_Click(sender As System.Object, e As System.EventArgs) Handles Button27.Click
        If id_A_modificar <> "" Then
            If MsgBox("¿Esta seguro de que desea eliminar al Autorizado " & desc_a_modificar & " con DNI " & DNI_A_MODIFICAR & "?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical) = MsgBoxResult.Yes Then
                ' id_A_modificar is not cleared after the delete, so it still holds the removed
                ' dependant's id.
                Form1.delete_dEPENDIENTE(ncod.Text, id_A_modificar)
                Form1.showgridbus_cli_depen_LISTADO_list(ncod.Text)
                cambios_realizados = True
            End If
        Else
            MsgBox("Seleccione usuario a eliminar")
        End If
    End Sub

    ''' <summary>
    ''' Adds the person chosen in DataGridView2 as a dependant of the client in ncod. The points-use
    ''' code comes from RadioButton3, 4 and 5 as "0", "1" and "2". The relation code comes from the
    ''' chosen relation item.
    ''' </summary>
    Private Sub Button31_Click(sender As System.Object, e As System.EventArgs) Handles Button31.Click
        If a_insertar <> "" Then
            Dim usp As String
            If RadioButton3.Checked = True Then
                usp = "0"
            End If
            If RadioButton4.Checked = True Then
                usp = "1"
            End If
            If RadioButton5.Checked = True Then
                usp = "2"
            End If
            cambios_realizados = True

            Dim pp As String
            Dim len_st_2 As Integer
            len_st_2 = Len(rela_depen_a.SelectedItem.ToString)
            Dim e_2 As String
            ' The relation code is the text before the first space of the combo item. For "12
            ' text", the loop finds the space at i_2 = 3, so posi_coma_2 = 2 and Mid returns "12".
            For i_2 As Integer = 1 To len_st_2
                e_2 = Mid(rela_depen_a.SelectedItem.ToString, i_2, 1)
                If e_2 = " " Then
                    Dim posi_coma_2 As Integer
                    posi_coma_2 = i_2 - 1
                    pp = Mid(rela_depen_a.SelectedItem.ToString, 1, posi_coma_2)
                    Exit For
                End If
            Next

            Dim rela As String
            rela = pp
            Form1.INSERTAR_dEPENDIENTE(ncod.Text, a_insertar, usp, rela)
            Form1.showgridbus_cli_depen_LISTADO_list(ncod.Text)
            Panel_bus_depen.Visible = False
        Else
            MsgBox("Por favor seleccione usuario")
        End If
    End Sub

    Private Sub Button30_Click(sender As System.Object, e As System.EventArgs) Handles Button30.Click
        Panel_bus_depen.Visible = False
    End Sub

    Private Sub Button34_Click(sender As System.Object, e As System.EventArgs) Handles Button34.Click
        panel_mod_depen.Visible = False
    End Sub

    ''' <summary>
    ''' Saves the edit panel for the dependant in id_A_modificar. It uses the same mapping as the
    ''' add button, but reads RadioButton6, 7 and 8 and the rela_depen_m combo.
    ''' </summary>
    Private Sub Button33_Click(sender As System.Object, e As System.EventArgs) Handles Button33.Click
        Dim usp As String
        If RadioButton6.Checked = True Then
            usp = "0"
        End If
        If RadioButton7.Checked = True Then
            usp = "1"
        End If
        If RadioButton8.Checked = True Then
            usp = "2"
        End If
        cambios_realizados = True

        Dim pp As String
        Dim len_st_2 As Integer
        len_st_2 = Len(rela_depen_m.SelectedItem.ToString)
        Dim e_2 As String
        For i_2 As Integer = 1 To len_st_2
            e_2 = Mid(rela_depen_m.SelectedItem.ToString, i_2, 1)
            If e_2 = " " Then
                Dim posi_coma_2 As Integer
                posi_coma_2 = i_2 - 1
                pp = Mid(rela_depen_m.SelectedItem.ToString, 1, posi_coma_2)
                Exit For
            End If
        Next

        Dim rela As String
        rela = pp

        Form1.UPDATE_dEPENDIENTE(ncod.Text, id_A_modificar, usp, rela)
        panel_mod_depen.Visible = False
        Form1.showgridbus_cli_depen_LISTADO_list(ncod.Text)

    End Sub

    Private Sub Button29_Click(sender As System.Object, e As System.EventArgs) Handles Button29.Click
        ' Runs the person search with the text in que. This search supplies the rows that the
        ' DataGridView2 handlers below read.
        Form1.showgridbus_cli_depen_list(que.Text)
    End Sub

    ''' <summary>
    ''' This handler and the next three hold the same code, so a click or double click on a cell or
    ''' on its content all select the person in column 0. Str puts a leading space before a positive
    ''' number, so 42 becomes " 42". Trim turns that into "42" before it is stored in a_insertar for
    ''' the add button.
    ''' </summary>
    Private Sub DataGridView2_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        Dim ddd As Object = DataGridView2.Rows(e.RowIndex).Cells(0).Value
        If ddd.ToString() = "" Then
            Exit Sub
        End If

        Dim aaa As Object = DataGridView2.Rows(e.RowIndex).Cells(0).Value
        a_insertar = Str(aaa)
        a_insertar = a_insertar.Trim
    End Sub

    Private Sub DataGridView2_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        Dim ddd As Object = DataGridView2.Rows(e.RowIndex).Cells(0).Value
        If ddd.ToString() = "" Then
            Exit Sub
        End If

        Dim aaa As Object = DataGridView2.Rows(e.RowIndex).Cells(0).Value
        a_insertar = Str(aaa)
        a_insertar = a_insertar.Trim
    End Sub

    Private Sub DataGridView2_CellContentDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellContentDoubleClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        Dim ddd As Object = DataGridView2.Rows(e.RowIndex).Cells(0).Value
        If ddd.ToString() = "" Then
            Exit Sub
        End If

        Dim aaa As Object = DataGridView2.Rows(e.RowIndex).Cells(0).Value
        a_insertar = Str(aaa)
        a_insertar = a_insertar.Trim

    End Sub

    Private Sub DataGridView2_CellDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView2.CellDoubleClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        Dim ddd As Object = DataGridView2.Rows(e.RowIndex).Cells(0).Value
        If ddd.ToString() = "" Then
            Exit Sub
        End If


        Dim aaa As Object = DataGridView2.Rows(e.RowIndex).Cells(0).Value
        a_insertar = Str(aaa)
        a_insertar = a_insertar.Trim

    End Sub

    ''' <summary>
    ''' Clicking a dependant row stores the values the edit and delete buttons use: the id from
    ''' column 1, a display name from columns 2-4 joined by spaces, the DNI from column 5, the
    ''' points-use code from column 6 and the relation code from column 7.
    ''' </summary>
    Private Sub DataGrid1_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        Dim ddd As Object = DataGrid1.Rows(e.RowIndex).Cells(1).Value
        If ddd.ToString() = "" Then
            Exit Sub
        End If

        'VAMOS A REALIZAR LAS PARTE DE MODIFICAR  DEPENDIENTE
        Dim aaa As Object = DataGrid1.Rows(e.RowIndex).Cells(1).Value
        id_A_modificar = Str(aaa)
        id_A_modificar = id_A_modificar.Trim


        desc_a_modificar = DataGrid1.Rows(e.RowIndex).Cells(2).Value & " " & DataGrid1.Rows(e.RowIndex).Cells(3).Value & " " & DataGrid1.Rows(e.RowIndex).Cells(4).Value
        DNI_A_MODIFICAR = DataGrid1.Rows(e.RowIndex).Cells(5).Value
        USO_PUNTOS_A_MODIFICAR = DataGrid1.Rows(e.RowIndex).Cells(6).Value
        RELACION_A_MODIFICAR = DataGrid1.Rows(e.RowIndex).Cells(7).Value
    End Sub

    ''' <summary>
    ''' Holds the same code as the CellClick handler above, so clicking a cell's content also
    ''' selects the dependant.
    ''' </summary>
    Private Sub DataGrid1_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellContentClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        Dim ddd As Object = DataGrid1.Rows(e.RowIndex).Cells(1).Value
        If ddd.ToString() = "" Then
            Exit Sub
        End If

        Dim aaa As Object = DataGrid1.Rows(e.RowIndex).Cells(1).Value
        id_A_modificar = Str(aaa)
        id_A_modificar = id_A_modificar.Trim


        desc_a_modificar = DataGrid1.Rows(e.RowIndex).Cells(2).Value & " " & DataGrid1.Rows(e.RowIndex).Cells(3).Value & " " & DataGrid1.Rows(e.RowIndex).Cells(4).Value
        DNI_A_MODIFICAR = DataGrid1.Rows(e.RowIndex).Cells(5).Value
        USO_PUNTOS_A_MODIFICAR = DataGrid1.Rows(e.RowIndex).Cells(6).Value
        RELACION_A_MODIFICAR = DataGrid1.Rows(e.RowIndex).Cells(7).Value
    End Sub

End Class
