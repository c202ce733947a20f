' Handles the client form's document, residence and address fields, together with grid row
' selection, an invitation panel and a residence check request. Most handlers either copy values
' between controls or set shared flags such as cambios_realizados, O_LOCA and O_TIPO_DOC. RE_V_1
' then reads those flags and several field contents, paints missing required fields coral and sets
' fase_1. Many handlers return early unless My.Settings.np is "1", and lookups by province,
' municipality, island or document number go through Form1. Dates are written as "dd-MM-yyyy", and
' the MCD calendar writes into whichever field solicitud_Calendario names.
Imports MySql.Data.MySqlClient

Partial Public Class listclie
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Copies the double-clicked row into the shared *_A_MODIFICAR fields. Column 1 becomes the id,
    ''' columns 2 to 4 are joined with single spaces into the description, and columns 5 to 7 are
    ''' copied as they are.
    ''' </summary>
    Private Sub DataGrid1_CellContentDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellContentDoubleClick
        Dim v As Integer

        v = e.RowIndex
        ' RowIndex is -1 for the column header row, so this check keeps the header from being read
        ' as a data row.
        If v < 0 Then
            Exit Sub
        End If
        Dim vv As Object
        vv = DataGrid1.Rows(v).Cells(1).Value
        ' A row whose id cell is empty is skipped, so the shared fields keep whatever the previous
        ' selection put in them.
        If vv.ToString = "" Then
            Exit Sub
        End If
        Dim QQ As Object
        QQ = DataGrid1.Rows(v).Cells(1).Value ' carga id
        ' Str puts a leading space in front of non-negative numbers, so an id of 42 becomes " 42"
        ' here and Trim then leaves "42".
        id_A_modificar = Str(QQ)
        id_A_modificar = id_A_modificar.Trim 'el que queremos cambiar

        ' For example, cells "Ana", "Ruiz" and "Gil" give "Ana Ruiz Gil"; an empty middle cell
        ' would leave two spaces together.
        desc_a_modificar = DataGrid1.Rows(v).Cells(2).Value & " " & DataGrid1.Rows(v).Cells(3).Value & " " & DataGrid1.Rows(v).Cells(4).Value
        DNI_A_MODIFICAR = DataGrid1.Rows(v).Cells(5).Value
        USO_PUNTOS_A_MODIFICAR = DataGrid1.Rows(v).Cells(6).Value
        RELACION_A_MODIFICAR = DataGrid1.Rows(v).Cells(7).Value
    End Sub

    ''' <summary>
    ''' Repeats the content double-click copy exactly, so either event leaves the same selection. A
    ''' change to the column order has to be made in both handlers.
    ''' </summary>
    Private Sub DataGrid1_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid1.CellDoubleClick
        Dim v As Integer
        v = e.RowIndex
        If v < 0 Then
            Exit Sub
        End If
        Dim vv As Object
        vv = DataGrid1.Rows(v).Cells(1).Value
        If vv.ToString = "" Then
            Exit Sub
        End If
        Dim QQ As Object
        QQ = DataGrid1.Rows(v).Cells(1).Value ' carga id
        id_A_modificar = Str(QQ)
        id_A_modificar = id_A_modificar.Trim 'el que queremos cambiar

        desc_a_modificar = DataGrid1.Rows(v).Cells(2).Value & " " & DataGrid1.Rows(v).Cells(3).Value & " " & DataGrid1.Rows(v).Cells(4).Value
        DNI_A_MODIFICAR = DataGrid1.Rows(v).Cells(5).Value
        USO_PUNTOS_A_MODIFICAR = DataGrid1.Rows(v).Cells(6).Value
        RELACION_A_MODIFICAR = DataGrid1.Rows(v).Cells(7).Value

    End Sub
    Private Sub Button32_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click
        Panel_depen.Visible = False
    End Sub
    Private Sub Button19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button19.Click
        ' The document and PDF are only produced when the np setting is "1"; with any other value
        ' the click does nothing.
        If My.Settings.np <> "1" Then : Exit Sub : End If
        ' en_proceso blocks a second click while the document is loaded and the PDF is built. It
        ' is cleared once both calls finish, even when one of them throws.
        If en_proceso = True Then : Exit Sub : End If
        en_proceso = True
        Try
            Form1.cargar_doc_alta_clie(DNI.Text)
            CREAR_PDF.CREAR_re()
        Finally
            en_proceso = False
        End Try
    End Sub

    Private Sub Label80_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label80.Click
    End Sub
    Private Sub RadioButton6_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton6.CheckedChanged

    End Sub

    Private Sub RadioButton7_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton7.CheckedChanged

    End Sub

    Private Sub RadioButton8_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButton8.CheckedChanged

    End Sub

    Private Sub cod_prov_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cod_prov.TextChanged
        If My.Settings.np <> "1" Then : Exit Sub : End If

        ' "0000" is treated as no province, so neither the name lookup nor the municipality list
        ' is run for it.
        If cod_prov.Text = "0000" Then : Exit Sub
        End If
        ' The province name is filled from the code first, and then the municipality combo is
        ' enabled and refilled for that province.
        prov.Text = Form1.PROVINCIA_POR_CODE(cod_prov.Text)
        municipio.Enabled = True
        ' The code "PM" loads the island municipality list; every other code loads municipalities
        ' by cod_pais and the province code.
        If Not cod_prov.Text = "PM" Then
            Form1.llenar_municipios_list_CLIENTES_LOCODE(cod_pais.Text, cod_prov.Text)
        Else
            Form1.llenar_municipios_list_CLIENTES_ISLAS()
        End If
    End Sub

    Private Sub AC_PB_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AC_PB.CheckedChanged
        ' Each of these check and text handlers only raises cambios_realizados; nothing in this
        ' file sets it back to False.
        cambios_realizados = True
    End Sub

    Private Sub AC_GE_CE_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AC_GE_CE.CheckedChanged
        cambios_realizados = True
    End Sub

    Private Sub ncuenta_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ncuenta.TextChanged
        cambios_realizados = True
    End Sub

    Private Sub iban_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iban.TextChanged
        cambios_realizados = True
    End Sub

    Private Sub entidad_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles entidad.TextChanged
        cambios_realizados = True
    End Sub

    Private Sub oficina_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles oficina.TextChanged
        cambios_realizados = True
    End Sub

    Private Sub CAD_TARJ_M_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CAD_TARJ_M.TextChanged
        cambios_realizados = True
    End Sub

    Private Sub CAD_TARJ_A_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CAD_TARJ_A.TextChanged
        cambios_realizados = True
    End Sub

    Private Sub COD_PROV_NACIMIENTO_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles COD_PROV_NACIMIENTO.TextChanged
        If My.Settings.np <> "1" Then : Exit Sub : End If
        ' Uses the same "0000" value as cod_prov for no selection.
        ' PROV_NACIMIENTO_SelectedIndexChanged writes that value when the placeholder is chosen,
        ' so no lookup follows.
        If COD_PROV_NACIMIENTO.Text = "0000" Then : Exit Sub
        End If
        PROV_NACIMIENTO.Text = Form1.PROVINCIA_POR_CODE(COD_PROV_NACIMIENTO.Text)
    End Sub

    Private Sub PROV_NACIMIENTO_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PROV_NACIMIENTO.SelectedIndexChanged
        If My.Settings.np <> "1" Then : Exit Sub : End If
        Try
            ' A real province name is resolved through Form1, while the placeholder resets the
            ' code to "0000". Any exception in either branch is swallowed, so the combo change
            ' never fails visibly.
            If Not PROV_NACIMIENTO.Text = "Seleccione Provincia" Then
                Form1.busqu_prov_list_clie_nombre_NACIMIENTO_LOCODE(PROV_NACIMIENTO.Text)
            Else
                COD_PROV_NACIMIENTO.Text = "0000"
            End If
        Catch

        End Try

    End Sub

    Private Sub PictureBox11_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox11.Click
        entrdat.entdatos(municipio, Me, 0)
    End Sub

    Private Sub GroupBox3_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox3.Enter

    End Sub

    Private Sub PictureBox12_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox12.Click
        entrdat.entdatos(direccion, Me, 0)
    End Sub

    Private Sub f_ex_doc_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f_ex_doc.Click

    End Sub

    Private Sub f_ex_doc_TextChanged1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f_ex_doc.TextChanged
        '15/11/2016
        Dim campo_fecha As String
        campo_fecha = f_ex_doc.Text
        ' Removing spaces turns an unfilled date mask into just its separators, "//". An unfilled
        ' field is therefore shown in coral, and any typed digit turns it white again.
        campo_fecha = Replace(campo_fecha, " ", "")
        If campo_fecha = "//" Then
            f_ex_doc.BackColor = Color.LightCoral
        Else
            f_ex_doc.BackColor = Color.White
        End If
    End Sub

    Private Sub f_ex_doc_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f_ex_doc.Validated
        Dim f_exp_date As Date
        Dim f_date_caduc As Date
        Try
            ' For document types 3 and 4, the two residence certificates, the expiry date is
            ' always the issue date plus six months. This is why f_cad_doc is disabled for those
            ' types.
            If Me.tipo_doc.SelectedIndex = 3 Or Me.tipo_doc.SelectedIndex = 4 Then

                ' CDate parses with the current culture. Text that cannot be parsed throws, and
                ' the empty Catch leaves f_cad_doc as it was.
                f_exp_date = CDate(f_ex_doc.Text)
                ' AddMonths keeps the day number unless the target month is shorter, so an issue
                ' date on day 31 whose sixth month has 30 days lands on day 30.
                f_date_caduc = f_exp_date.AddMonths(6)
                f_cad_doc.Text = f_date_caduc.ToString("dd-MM-yyyy")
            End If
        Catch
        End Try

    End Sub

    Private Sub f_ex_doc_MaskInputRejected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles f_ex_doc.MaskInputRejected

    End Sub

    ''' <summary>
    ''' Each index sets desc_tipo_doc, enables Button14 and Button41 and decides whether f_cad_doc
    ''' is editable. Index 0 disables both buttons and clears the dates but leaves desc_tipo_doc
    ''' unchanged. Index 1 sets Button41 but leaves Button14 as it was.
    ''' </summary>
    Private Sub tipo_doc_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tipo_doc.SelectedIndexChanged
        Select Case Me.tipo_doc.SelectedIndex
            Case 0
                Button41.Enabled = False
                Button14.Enabled = False
                f_cad_doc.Enabled = True
                f_ex_doc.Text = ""
                f_cad_doc.Text = ""
            Case 1
                desc_tipo_doc.Text = "DNI"
                Button41.Enabled = True
                ' For DNI here and Pasaporte in case 5, when tip_doc_dni names the same type, the
                ' expiry already in fcaducidad is reused. f_cad_doc is then locked while
                ' importado_dni is True.
                If tip_doc_dni.Text = "DNI" Then
                    f_cad_doc.Text = fcaducidad.Text
                    If importado_dni = True Then
                        f_cad_doc.Enabled = False
                    Else
                        f_cad_doc.Enabled = True
                    End If
                Else
                    ' If the identity document type differs, both dates are cleared so that no
                    ' date from another document stays in the fields.
                    f_ex_doc.Text = ""
                    f_cad_doc.Text = ""
                End If

            Case 2
                desc_tipo_doc.Text = "NIE"
                Button41.Enabled = True
                Button14.Enabled = True
                f_cad_doc.Enabled = True
                f_ex_doc.Text = ""
                f_cad_doc.Text = ""
            Case 3
                desc_tipo_doc.Text = "02 Certificado  de  Empadronamiento  o  Certificado  de  residencia  expedido  por  el  ayuntamiento  conforme  al  R.D.  1316/2001  y  NIE  o  «Certificado  de  registro  de  ciudadano  de  la  Unión  Europea»  para  residentes  extranjeros  ciudadanos  de  la  Unión  Europea  o  de  otro  Estado  parte  en  el  Acuerdo  sobre  el  Espacio  Económico  Europeo  o  de  la  Confederación  Suiza."
                Button14.Enabled = True
                Button41.Enabled = True
                ' The expiry field is disabled for types 3 and 4 because f_ex_doc_Validated and
                ' the MCD calendar fill it from the issue date.
                f_cad_doc.Enabled = False
                f_ex_doc.Text = ""
                f_cad_doc.Text = ""
            Case 4
                desc_tipo_doc.Text = "03 Certificado  de  Empadronamiento  o  Certificado  de  residencia  expedido  por  el  ayuntamiento  conforme  al  R.D.  1316/2001  para  españoles."
                Button14.Enabled = True
                Button41.Enabled = True
                f_cad_doc.Enabled = False
                f_ex_doc.Text = ""
                f_cad_doc.Text = ""
            Case 5
                desc_tipo_doc.Text = "Pasaporte"
                Button14.Enabled = True
                Button41.Enabled = True

                If tip_doc_dni.Text = "Pasaporte" Then
                    f_cad_doc.Text = fcaducidad.Text
                    If importado_dni = True Then
                        f_cad_doc.Enabled = False
                    Else
                        f_cad_doc.Enabled = True
                    End If
                Else
                    f_ex_doc.Text = ""
                    f_cad_doc.Text = ""
                End If
            Case 6
                desc_tipo_doc.Text = "Carnet  de  conducir"
                Button14.Enabled = True
                Button41.Enabled = True
                f_cad_doc.Enabled = True
                f_ex_doc.Text = ""
                f_cad_doc.Text = ""
            Case 7
                desc_tipo_doc.Text = "Permiso  residencia  español"
                Button14.Enabled = True
                Button41.Enabled = True
                f_cad_doc.Enabled = True
                f_ex_doc.Text = ""
                f_cad_doc.Text = ""
            Case 8
                desc_tipo_doc.Text = "04 Certificado  de  Empadronamiento  o  Certificado  de  residencia  expedido  por  el  ayuntamiento  conforme  al  R.D.  1316/2001  para  menores  sin  DNI."
                Button14.Enabled = True
                Button41.Enabled = True
                f_cad_doc.Enabled = True
                f_ex_doc.Text = ""
                f_cad_doc.Text = ""
            Case 9
                desc_tipo_doc.Text = "05 Senador  o  Diputado."
                Button14.Enabled = True
                Button41.Enabled = True
                f_cad_doc.Enabled = True
                f_ex_doc.Text = ""
                f_cad_doc.Text = ""
            Case 10
                desc_tipo_doc.Text = "06 Certificado  de  Empadronamiento  o  Certificado  de  residencia  expedido  por  el  ayuntamiento  conforme  al  R.D.  1316/2001  y  «Tarjeta  de  Residencia  de  familiar  de  ciudadano  de  la  Unión  Europea»  para  ciudadanos  nacionales  de  terceros  países  que  sean  familiares  de  ciudadanos  de  la  Unión  Europea  o  de  otro  Estado  parte  en  el  Acuerdo  sobre  el  Espacio  Económico  Europeo  o  de  la  Confederación  Suiza."
                Button14.Enabled = True
                Button41.Enabled = True
                f_cad_doc.Enabled = True
                f_ex_doc.Text = ""
                f_cad_doc.Text = ""
            Case 11
                desc_tipo_doc.Text = "07 Certificado  de  Empadronamiento  o  Certificado  de  residencia  expedido  por  el  ayuntamiento  conforme  al  R.D.  1316/2001  y  «Autorización  de  residencia  de  larga  duración»  para  ciudadanos  nacionales  de  terceros  países  que  sean  residentes  de  larga  duración."
                Button14.Enabled = True
                Button41.Enabled = True
                f_cad_doc.Enabled = True
                f_ex_doc.Text = ""
                f_cad_doc.Text = ""
            Case 12
                desc_tipo_doc.Text = "08 Titulo  o  carnet  de  Familia  Numerosa  expedido  por  la  ComunidadAutónoma."
                Button14.Enabled = True
                Button41.Enabled = True
                f_cad_doc.Enabled = True
                f_ex_doc.Text = ""
                f_cad_doc.Text = ""
            Case 13
                desc_tipo_doc.Text = "99 No  beneficiario  de  subvención  al  transporte  por  residencia  ni  por  familia  numerosa."
                Button14.Enabled = True
                Button41.Enabled = True
                f_cad_doc.Enabled = True
                f_ex_doc.Text = ""
                f_cad_doc.Text = ""

        End Select

        ' 15/11/2016
        Dim campo_fecha As String
        Dim campo_fecha_ex As String
        campo_fecha = f_cad_doc.Text
        campo_fecha = Replace(campo_fecha, " ", "")
        ' The date fields are repainted after the switch. Clearing them above already fired their
        ' TextChanged handlers and made them coral, so this block turns them white again for index
        ' 0 only.
        If campo_fecha = "//" And Not tipo_doc.SelectedIndex = 0 Then
            f_cad_doc.BackColor = Color.LightCoral
        Else
            f_cad_doc.BackColor = Color.White
        End If
        campo_fecha_ex = f_ex_doc.Text
        campo_fecha_ex = Replace(campo_fecha_ex, " ", "")
        If campo_fecha_ex = "//" And Not tipo_doc.SelectedIndex = 0 Then
            f_ex_doc.BackColor = Color.LightCoral
        Else
            f_ex_doc.BackColor = Color.White
        End If
    End Sub

    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click
        Dim pass As String
        ' Panel_tipo_invi opens only when the entered text matches Form1.pass_bot_invi exactly.
        ' Any other input, including a cancelled box, shows a timed message through
        ' Form1.Msg_temp.
        pass = InputBox("", "Introduzca password para usar esta funcion")
        If pass = Form1.pass_bot_invi Then
            Panel_tipo_invi.Visible = True
        Else
            Form1.Msg_temp(5, "Password Erroneo", "", 2)
        End If
    End Sub

    Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button38.Click
        ' Closing the panel clears the search fields, so it opens empty the next time.
        Panel_tipo_invi.Visible = False
        dni_BUSC_INVI.Text = ""
        trabajador.Text = ""
    End Sub

    Private Sub t_i_combo_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles t_i_combo.SelectedIndexChanged
        ' Only option 3 shows the search panel. Any other choice hides it and clears the searched
        ' document and worker name, so no earlier result is kept.
        If t_i_combo.SelectedIndex = 3 Then
            Panel_bus_id_in.Visible = True
        Else
            Panel_bus_id_in.Visible = False
            dni_BUSC_INVI.Text = ""
            trabajador.Text = ""
        End If
    End Sub

    Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button39.Click
        Dim resul As Integer
        ' A result above zero counts as found. The not-found branch resets ID_TR_IN to "0" but
        ' leaves trabajador showing any earlier name, and the found branch does not touch
        ' ID_TR_IN.
        resul = Form1.ex_dni_cli(dni_BUSC_INVI.Text)
        If resul > 0 Then
            trabajador.Text = Form1.nom_apel_usu_dni_LIST(dni_BUSC_INVI.Text)
        Else
            ID_TR_IN.Text = "0"
            MsgBox("No existe ningun cliente con ese numero de documento")
        End If

    End Sub

    Private Sub f_cad_dto_fam_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f_cad_dto_fam.Click
    End Sub

    Private Sub f_cad_dto_fam_MaskInputRejected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles f_cad_dto_fam.MaskInputRejected

    End Sub

    Private Sub MCC1_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MCC1.DateChanged
        ' DateChanged and DateSelected write the same text, so both browsing and selecting in the
        ' calendar update f_cad_dto_fam at once.
        f_cad_dto_fam.Text = e.Start.ToString("dd-MM-yyyy")
    End Sub

    Private Sub MCC1_DateSelected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MCC1.DateSelected
        f_cad_dto_fam.Text = e.Start.ToString("dd-MM-yyyy")
    End Sub

    Private Sub MCC1_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MCC1.LostFocus
        ' The calendar hides itself when it loses focus, so any click elsewhere closes it.
        MCC1.Visible = False
    End Sub

    Private Sub TIPO_dto_fam_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TIPO_dto_fam.SelectedIndexChanged
        ' Index 0 means no family discount, so the card number is cleared and locked. Any other
        ' index unlocks it but keeps whatever was typed.
        If Me.TIPO_dto_fam.SelectedIndex = 0 Then
            n_tar_dt_fam.Enabled = False
            n_tar_dt_fam.Text = ""
        Else
            n_tar_dt_fam.Enabled = True
        End If
    End Sub

    Private Sub tip_resi_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tip_resi.SelectedIndexChanged
        ' The island list is rebuilt for each residence type. Types 2 and 3 both offer only
        ' FORMENTERA, and types 0 and 4 offer only "Sin definir".
        Select Case Me.tip_resi.SelectedIndex
            Case 0
                ISLA.Items.Clear()
                ISLA.Items.Add("Sin definir")
            Case 1
                ISLA.Items.Clear()
                ISLA.Items.Add("IBIZA")
                ISLA.Items.Add("MALLORCA")
                ISLA.Items.Add("MENORCA")
            Case 2
                ISLA.Items.Clear()
                ISLA.Items.Add("FORMENTERA")
            Case 3
                ISLA.Items.Clear()
                ISLA.Items.Add("FORMENTERA")
            Case 4
                ISLA.Items.Clear()
                ISLA.Items.Add("Sin definir")
        End Select

        ' Every case adds at least one item, so index 0 exists for indices 0 to 4. Selecting it
        ' raises ISLA_SelectedIndexChanged, which reloads the municipalities for that island.
        Me.ISLA.SelectedIndex = 0
    End Sub

    Private Sub pw1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pw1.TextChanged

        ' `pw1.Text = "" = False` is evaluated as (pw1.Text = "") = False, that is, pw1 is not
        ' empty. So "abc" and "abc" turn both fields white, while "abc" and "ab", or two empty
        ' fields, turn both coral.
        If pw1.Text = "" = False And pw1.Text = pw2.Text Then : pw1.BackColor = Color.White : pw2.BackColor = Color.White
        Else
            pw1.BackColor = Color.LightCoral : pw2.BackColor = Color.LightCoral
        End If
    End Sub

    Private Sub pw2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pw2.TextChanged
        ' Repeats the pw1 check, so editing either field repaints both fields.
        If pw1.Text = "" = False And pw1.Text = pw2.Text Then : pw1.BackColor = Color.White : pw2.BackColor = Color.White
        Else
            pw1.BackColor = Color.LightCoral : pw2.BackColor = Color.LightCoral

        End If
    End Sub


    Private Sub tip_doc_dni_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tip_doc_dni.SelectedIndexChanged
        ' Any choice other than index 0 marks the document type as given and first resets all
        ' country combos and codes. Indices 6 and 1 then set the Spanish codes again, so the reset
        ' must come before those blocks.
        If Not tip_doc_dni.SelectedIndex = 0 Then
            O_TIPO_DOC = True
            n_pais_iso.SelectedIndex = 0
            N_paisexpedicion.SelectedIndex = 0
            pais.SelectedIndex = 0
            iso_nacionalidad.Text = ""
            paisexpedicion.Text = ""
            cod_pais.Text = ""
        Else
            O_TIPO_DOC = False
        End If
        If tip_doc_dni.SelectedIndex = 6 Then
            paisexpedicion.Text = "ESP"
            cod_pais.Text = "ES"
        End If
        If tip_doc_dni.SelectedIndex = 1 Then
            ' DNI runs validate_dni and also fixes the nationality to ESP, which RE_V_1 then uses
            ' to require the second surname.
            validate_dni()

            iso_nacionalidad.Text = "ESP"
            paisexpedicion.Text = "ESP"
            cod_pais.Text = "ES"
        End If

        ' RE_V_1 runs last so the coloring and fase_1 reflect the flags and country fields just
        ' set.
        If My.Settings.np = "1" Then
            RE_V_1()
        End If
    End Sub

    Private Sub cod_muni_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cod_muni.TextChanged


    End Sub

    Private Sub ISLA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ISLA.SelectedIndexChanged
        Try
            ' Nothing is loaded while Form1.nbd is empty, and errors from the load are swallowed.
            If Form1.nbd.Text = "" Then : Exit Sub : End If
            Form1.llenar_municipios_list_CLIENTES_ISLAS_RESI(ISLA.Text)
        Catch
        End Try
    End Sub

    Private Sub MUNICIPIO_ISLA_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MUNICIPIO_ISLA.SelectedIndexChanged
        Try
            If My.Settings.np <> "1" Then : Exit Sub : End If

            ' The municipality code is looked up by the island municipality's displayed name; a
            ' failed lookup leaves cod_muni unchanged.
            cod_muni.Text = Form1.CODIGO_MUNICIPIO_ISLA_LIST(MUNICIPIO_ISLA.Text)
        Catch
        End Try


    End Sub

    Private Sub GroupBox2_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox2.Enter

    End Sub

    Private Sub f_cad_doc_Click1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f_cad_doc.Click


    End Sub

    Private Sub f_cad_doc_MaskInputRejected(ByVal sender As System.Object, ByVal e As System.Windows.Forms.MaskInputRejectedEventArgs) Handles f_cad_doc.MaskInputRejected

    End Sub

    Private Sub f_cad_doc_TextChanged1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles f_cad_doc.TextChanged
        Dim campo_fecha As String
        campo_fecha = f_cad_doc.Text
        campo_fecha = Replace(campo_fecha, " ", "")
        ' Uses the same unfilled-mask test as f_ex_doc. tipo_doc_SelectedIndexChanged may override
        ' this color afterwards.
        If campo_fecha = "//" Then
            f_cad_doc.BackColor = Color.LightCoral
        Else
            f_cad_doc.BackColor = Color.White
        End If
    End Sub
    Private Sub MCD_DateChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DateRangeEventArgs) Handles MCD.DateChanged
        ' solicitud_Calendario chooses which field receives the picked date. A value that matches
        ' none of the cases writes nothing.
        Select Case solicitud_Calendario
            Case "caducidad"
                fcaducidad.Text = e.Start.ToString("dd-MM-yyyy")
            Case "nacimiento"
                F_NACIMIENTO.Text = e.Start.ToString("dd-MM-yyyy")
            Case "expedicion"
                fexpedicion.Text = e.Start.ToString("dd-MM-yyyy")
            ' Setting f_ex_doc.Text from code does not go through a focus change, so
            ' f_ex_doc_Validated does not run. The six-month rule for types 3 and 4 is therefore
            ' repeated here.
            Case "expedicion_doc"
                Dim f_exp_date As Date
                Dim f_date_caduc As Date
                Try
                    f_ex_doc.Text = e.Start.ToString("dd-MM-yyyy")
                    If Me.tipo_doc.SelectedIndex = 3 Or Me.tipo_doc.SelectedIndex = 4 Then

                        f_exp_date = CDate(f_ex_doc.Text)
                        f_date_caduc = f_exp_date.AddMonths(6)
                        f_cad_doc.Text = f_date_caduc.ToString("dd-MM-yyyy")

                    End If
                Catch

                End Try
            Case "caducidad_doc"
                f_cad_doc.Text = e.Start.ToString("dd-MM-yyyy")

        End Select

    End Sub
    Private Sub MCD_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MCD.LostFocus
        MCD.Visible = False
    End Sub

    Private Sub TabControl1_TabIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabControl1.TabIndexChanged

    End Sub
    Private Sub ntarjeta_Validated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ntarjeta.Validated
        ' Shows a warning only: the card number is kept and focus is allowed to move on. Because
        ' And does not short-circuit, Form1.ex_tarjeta_cli_mod is called even when the card field
        ' is empty.
        If Form1.ex_tarjeta_cli_mod(ntarjeta.Text, ncod.Text) = True And ntarjeta.Text <> "" Then
            MsgBox("Ya existe otro usuario con ese numero de tarjeta")
        Else

        End If
    End Sub
    Private Sub Button40_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button40.Click
        ' The status is reset to "Sin comprobar" on white before each request, so an earlier
        ' result is not shown for new data.
        result_sara.Text = "Sin comprobar"
        result_sara.BackColor = Color.White
        Dim SHA256 As String
        ' The signature is the SHA-256 string of the name, then the document number, then a fixed
        ' suffix, all joined with no separators. Any change to either field gives a different
        ' signature.
        SHA256 = SHA.GenerateSHA256String(nombre.Text & DNI.Text & "YOUR_SIGNATURE_SECRET")
        Dim extra As String
        ' When sara_real is not "1", extra stays Nothing, and concatenating Nothing with & adds no
        ' text to the request.
        If My.Settings.sara_real = "1" Then
            extra = "&Bonificacion=1"
        End If
        ' Sends the name, document type, both surnames, document number and signature, together
        ' with the fixed values ModoTransporte=2, PrecioBillete=0 and CodigoBillete=1.
        Form1.rest_post3("Nombre=" & nombre.Text & "&TipoDoc=" & tip_doc_dni.Text & "&Apellido1=" & apellidos.Text & "&Apellido2=" & apellidos2.Text & "&NumDoc=" & DNI.Text & "&Firma=" & SHA256 & "&ModoTransporte=2&PrecioBillete=0&CodigoBillete=1" & extra)

    End Sub

    Private Sub municipio_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles municipio.SelectedIndexChanged
        ' Index 0 counts as no municipality chosen.
        If Not municipio.SelectedIndex = 0 Then
            O_LOCA = True
        Else
            O_LOCA = False
        End If
        If My.Settings.np = "1" Then
            RE_V_1()
        End If
    End Sub

    ''' <summary>
    ''' Repaints the required fields from the O_* flags and recomputes O_APP2, o_pais_iso and
    ''' o_pais_exp. O_NOM, O_APP, O_N_DOC, o_sexo and O_f_nac are read as they stand. fase_1 becomes
    ''' True only when all ten flags are True.
    ''' </summary>
    Public Sub RE_V_1()
        If O_APP = True Then
            apellidos.BackColor = Color.White
        Else
            apellidos.BackColor = Color.LightCoral
        End If

        ' The second surname is optional unless the nationality code is exactly "ESP", in which
        ' case an empty field is flagged.
        If apellidos2.Text = "" = False Then
            apellidos2.BackColor = Color.White
            O_APP2 = True
        Else
            'COMPROBAR SI FRANCES / ESPAÑOL APELLIDOS
            If iso_nacionalidad.Text = "ESP" Then
                apellidos2.BackColor = Color.LightCoral
                O_APP2 = False
            Else
                apellidos2.BackColor = Color.White
                O_APP2 = True
            End If
        End If

        If O_TIPO_DOC = True Then
            tip_doc_dni.BackColor = Color.White
        Else

            tip_doc_dni.BackColor = Color.LightCoral
        End If

        If O_N_DOC = True Then
            DNI.BackColor = Color.White
        Else

            DNI.BackColor = Color.LightCoral
        End If

        If O_LOCA = True Then
            municipio.BackColor = Color.White
        Else

            municipio.BackColor = Color.LightCoral
        End If
        ' The group turns coral when neither radio button is checked; this block only paints and
        ' does not set o_sexo.
        If RadioButton1.Checked = False And RadioButton2.Checked = False Then
            GroupBox5.BackColor = Color.LightCoral

        Else
            GroupBox5.BackColor = Color.White
        End If

        ' The country flags depend only on whether the codes are filled in, so any non-empty text
        ' counts.
        If iso_nacionalidad.Text = "" Then
            o_pais_iso = False
        Else
            o_pais_iso = True
        End If
        If paisexpedicion.Text = "" Then
            o_pais_exp = False
        Else
            o_pais_exp = True
        End If
        ' For example, with every other flag True but paisexpedicion empty, o_pais_exp is False
        ' and fase_1 stays False.
        If O_NOM = True And O_APP = True And O_APP2 = True And O_TIPO_DOC = True And O_N_DOC = True And O_LOCA = True And o_sexo = True And O_f_nac = True And o_pais_iso = True And o_pais_exp = True Then
            fase_1 = True
        Else
            fase_1 = False
        End If

    End Sub


    Private Sub GroupBox6_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox6.Enter

    End Sub

End Class
