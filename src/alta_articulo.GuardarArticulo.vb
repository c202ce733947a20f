' Saves a new article from the entry form and then prepares the form for the next one. The click
' handler first trims and fills in the price fields. It then stops with a localized message if the
' description is empty or the barcode or reference is already taken. Otherwise it calls
' Form1.Guardar_articulo with the code and the chosen image file name. Checkboxes and My.Settings
' values decide the optional steps that follow: creating an ingredient first, posting a cash
' movement through TPV, writing bag pricing, and opening the stock dialog. Last, every entry field
' goes back to its default and the article grid is refreshed.
Partial Public Class alta_articulo
    Inherits System.Windows.Forms.Form

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' cod is read again from Form1.ultart before any check. The code that gets saved is the
        ' current one, not the one shown when the form opened. It is also the fallback reference
        ' on the reference step further down.
        cod.Text = Form1.ultart
        n_art_act.Text = Form1.n_art_total()

        ' Any sale or cost price longer than nine characters keeps only its first nine; shorter
        ' values are left alone. For example, "12345678,99" (11 characters) becomes "12345678,".
        ' Mid is 1-based, so Mid(x, 1, 9) is the leading nine characters.
        If Len(ps1.Text) > 9 Then ps1.Text = Mid(ps1.Text, 1, 9)
        If Len(ps2.Text) > 9 Then ps2.Text = Mid(ps2.Text, 1, 9)
        If Len(ps3.Text) > 9 Then ps3.Text = Mid(ps3.Text, 1, 9)
        If Len(ps4.Text) > 9 Then ps4.Text = Mid(ps4.Text, 1, 9)
        If Len(ps5.Text) > 9 Then ps5.Text = Mid(ps5.Text, 1, 9)
        If Len(ps6.Text) > 9 Then ps6.Text = Mid(ps6.Text, 1, 9)
        If Len(ps7.Text) > 9 Then ps7.Text = Mid(ps7.Text, 1, 9)
        If Len(ps8.Text) > 9 Then ps8.Text = Mid(ps8.Text, 1, 9)
        If Len(ps9.Text) > 9 Then ps9.Text = Mid(ps9.Text, 1, 9)
        If Len(pc1.Text) > 9 Then pc1.Text = Mid(pc1.Text, 1, 9)
        If Len(pc2.Text) > 9 Then pc2.Text = Mid(pc2.Text, 1, 9)
        If Len(pc3.Text) > 9 Then pc3.Text = Mid(pc3.Text, 1, 9)
        If Len(pc4.Text) > 9 Then pc4.Text = Mid(pc4.Text, 1, 9)
        If Len(pc5.Text) > 9 Then pc5.Text = Mid(pc5.Text, 1, 9)
        If Len(pc6.Text) > 9 Then pc6.Text = Mid(pc6.Text, 1, 9)
        If Len(pc7.Text) > 9 Then pc7.Text = Mid(pc7.Text, 1, 9)
        If Len(pc8.Text) > 9 Then pc8.Text = Mid(pc8.Text, 1, 9)
        If Len(pc9.Text) > 9 Then pc9.Text = Mid(pc9.Text, 1, 9)


        If Len(psp.Text) > 9 Then psp.Text = Mid(psp.Text, 1, 9)
        If Len(pcp.Text) > 9 Then pcp.Text = Mid(pcp.Text, 1, 9)

        ' The same nine-character cut is applied to the tps/tpc group. These fields are not given
        ' a "0,00" default below, so an empty one stays empty when the article is saved.
        If Len(tps1.Text) > 9 Then tps1.Text = Mid(tps1.Text, 1, 9)
        If Len(tps2.Text) > 9 Then tps2.Text = Mid(tps2.Text, 1, 9)
        If Len(tps3.Text) > 9 Then tps3.Text = Mid(tps3.Text, 1, 9)
        If Len(tps4.Text) > 9 Then tps4.Text = Mid(tps4.Text, 1, 9)
        If Len(tps5.Text) > 9 Then tps5.Text = Mid(tps5.Text, 1, 9)
        If Len(tps6.Text) > 9 Then tps6.Text = Mid(tps6.Text, 1, 9)
        If Len(tps7.Text) > 9 Then tps7.Text = Mid(tps7.Text, 1, 9)
        If Len(tps8.Text) > 9 Then tps8.Text = Mid(tps8.Text, 1, 9)
        If Len(tps9.Text) > 9 Then tps9.Text = Mid(tps9.Text, 1, 9)
        If Len(tpc1.Text) > 9 Then tpc1.Text = Mid(tpc1.Text, 1, 9)
        If Len(tpc2.Text) > 9 Then tpc2.Text = Mid(tpc2.Text, 1, 9)
        If Len(tpc3.Text) > 9 Then tpc3.Text = Mid(tpc3.Text, 1, 9)
        If Len(tpc4.Text) > 9 Then tpc4.Text = Mid(tpc4.Text, 1, 9)
        If Len(tpc5.Text) > 9 Then tpc5.Text = Mid(tpc5.Text, 1, 9)
        If Len(tpc6.Text) > 9 Then tpc6.Text = Mid(tpc6.Text, 1, 9)
        If Len(tpc7.Text) > 9 Then tpc7.Text = Mid(tpc7.Text, 1, 9)
        If Len(tpc8.Text) > 9 Then tpc8.Text = Mid(tpc8.Text, 1, 9)
        If Len(tpc9.Text) > 9 Then tpc9.Text = Mid(tpc9.Text, 1, 9)


        ' The cps/cpc group gets the same nine-character cut and, like tps/tpc, no empty-value
        ' default before saving.
        If Len(cps1.Text) > 9 Then cps1.Text = Mid(cps1.Text, 1, 9)
        If Len(cps2.Text) > 9 Then cps2.Text = Mid(cps2.Text, 1, 9)
        If Len(cps3.Text) > 9 Then cps3.Text = Mid(cps3.Text, 1, 9)
        If Len(cps4.Text) > 9 Then cps4.Text = Mid(cps4.Text, 1, 9)
        If Len(cps5.Text) > 9 Then cps5.Text = Mid(cps5.Text, 1, 9)
        If Len(cps6.Text) > 9 Then cps6.Text = Mid(cps6.Text, 1, 9)
        If Len(cps7.Text) > 9 Then cps7.Text = Mid(cps7.Text, 1, 9)
        If Len(cps8.Text) > 9 Then cps8.Text = Mid(cps8.Text, 1, 9)
        If Len(cps9.Text) > 9 Then cps9.Text = Mid(cps9.Text, 1, 9)
        If Len(cpc1.Text) > 9 Then cpc1.Text = Mid(cpc1.Text, 1, 9)
        If Len(cpc2.Text) > 9 Then cpc2.Text = Mid(cpc2.Text, 1, 9)
        If Len(cpc3.Text) > 9 Then cpc3.Text = Mid(cpc3.Text, 1, 9)
        If Len(cpc4.Text) > 9 Then cpc4.Text = Mid(cpc4.Text, 1, 9)
        If Len(cpc5.Text) > 9 Then cpc5.Text = Mid(cpc5.Text, 1, 9)
        If Len(cpc6.Text) > 9 Then cpc6.Text = Mid(cpc6.Text, 1, 9)
        If Len(cpc7.Text) > 9 Then cpc7.Text = Mid(cpc7.Text, 1, 9)
        If Len(cpc8.Text) > 9 Then cpc8.Text = Mid(cpc8.Text, 1, 9)
        If Len(cpc9.Text) > 9 Then cpc9.Text = Mid(cpc9.Text, 1, 9)

        ' Empty ps/pc prices, psp, pcp and Beneficio become "0,00", written with a comma decimal
        ' separator. Beneficio is defaulted here but is not cut to nine characters.
        If ps1.Text = "" Then ps1.Text = "0,00"
        If ps2.Text = "" Then ps2.Text = "0,00"
        If ps3.Text = "" Then ps3.Text = "0,00"
        If ps4.Text = "" Then ps4.Text = "0,00"
        If ps5.Text = "" Then ps5.Text = "0,00"
        If ps6.Text = "" Then ps6.Text = "0,00"
        If ps7.Text = "" Then ps7.Text = "0,00"
        If ps8.Text = "" Then ps8.Text = "0,00"
        If ps9.Text = "" Then ps9.Text = "0,00"
        If pc1.Text = "" Then pc1.Text = "0,00"
        If pc2.Text = "" Then pc2.Text = "0,00"
        If pc3.Text = "" Then pc3.Text = "0,00"
        If pc4.Text = "" Then pc4.Text = "0,00"
        If pc5.Text = "" Then pc5.Text = "0,00"
        If pc6.Text = "" Then pc6.Text = "0,00"
        If pc7.Text = "" Then pc7.Text = "0,00"
        If pc8.Text = "" Then pc8.Text = "0,00"
        If pc9.Text = "" Then pc9.Text = "0,00"
        If pcp.Text = "" Then pcp.Text = "0,00"
        If psp.Text = "" Then psp.Text = "0,00"
        If Beneficio.Text = "" Then Beneficio.Text = "0,00"

        ' An empty description stops the save before anything is stored. The trimming and defaults
        ' above have already changed the fields, and those changes stay. My.Settings.idioma
        ' chooses the message language: "1" Spanish, "2" French, "3" English, and any other value
        ' Spanish.
        If desc.Text = "" Then

            Select Case My.Settings.idioma
                Case "1"
                    Form1.Msg_temp(5, "Introduzca descripcion", "", 2)
                Case "2"
                    Form1.Msg_temp(5, "Entrez une description", "", 2)
                Case "3"
                    Form1.Msg_temp(5, "Enter description", "", 2)
                Case Else
                    Form1.Msg_temp(5, "Introduzca descripcion", "", 2)
            End Select

            Exit Sub
        Else
        End If
        ' The barcode is checked only when one was typed. Any result from Form1.ex_codigo_barras
        ' above zero counts as a duplicate and ends the handler. At that point nothing has been
        ' saved and no ingredient has been created.
        If codigo_de_barras.Text <> "" Then
            If Form1.ex_codigo_barras(codigo_de_barras.Text) > 0 Then
                Select Case My.Settings.idioma
                    Case "1"
                        Form1.Msg_temp(5, "Ya existe un Articulo con ese Codigo de Barras", "", 2)
                    Case "2"
                        Form1.Msg_temp(5, "Il existe déjà un produit avec code à barres que", "", 2)
                    Case "3"
                        Form1.Msg_temp(5, "There is already an article with this barcode", "", 2)
                    Case Else
                        Form1.Msg_temp(5, "Ya existe un Articulo con ese Codigo de Barras", "", 2)
                End Select

                Exit Sub

            End If
        Else
        End If
        ' Empty minute fields are stored as "0" rather than empty text.
        If min_min.Text = "" Then min_min.Text = "0"
        If min_gratu.Text = "" Then min_gratu.Text = "0"
        ' An empty reference takes the article code. Because of this, the duplicate check below
        ' also runs for articles entered without a reference; it is skipped only when cod is empty
        ' too.
        If referencia.Text = "" Then referencia.Text = cod.Text

        If referencia.Text <> "" Then
            ' A reference that Form1.ex_referencia reports with a count above zero aborts the
            ' save, showing the same localized message pattern as the barcode check.
            If Form1.ex_referencia(referencia.Text) > 0 Then
                Select Case My.Settings.idioma
                    Case "1"
                        Form1.Msg_temp(5, "Ya existe un Articulo con esa Referencia", "", 2)
                    Case "2"
                        Form1.Msg_temp(5, "Il existe déjà un produit avec cette référence", "", 2)
                    Case "3"
                        Form1.Msg_temp(5, "There is already an article with that reference", "", 2)
                    Case Else
                        Form1.Msg_temp(5, "Ya existe un Articulo con esa Referencia", "", 2)
                End Select

                Exit Sub
            End If
        Else
        End If

        ' When ingredient creation is turned on in settings and CheckBox13 is unchecked, an
        ' ingredient is created before the article. It takes the next ingredient code from
        ' Form1.ulting and the article's description. The "code - description" entry is added to
        ' ingre_1 and selected by Val of the code, so code "0012" selects index 12. Its quantity
        ' is set to 1. All of this happens before Guardar_articulo runs, so the form already holds
        ' the new entry when the article is saved. Both conditions are evaluated because And does
        ' not short-circuit.
        If My.Settings.automatizar_crear_ingrediente = "1" And CheckBox13.Checked = False Then
            altaINGREDIENTES.cod.Text = Form1.ulting
            altaINGREDIENTES.desc.Text = desc.Text
            Form1.Guardar_ingrediente(altaINGREDIENTES.cod.Text, OpenFileDialog1.FileName, "0")
            ingre_1.Items.Add(altaINGREDIENTES.cod.Text & " - " & desc.Text)
            ingre_1.SelectedIndex = Val(altaINGREDIENTES.cod.Text)
            cant_ingre.Text = "1"
        Else
        End If

        ' This is the point after which the article exists. Every later step runs only for an
        ' article that passed all the checks above.
        Form1.Guardar_articulo(cod.Text, OpenFileDialog1.FileName)

        ' TPV is prepared without being shown, and its client fields are filled from the id_empe
        ' and n_empe fields. The new cash balance is the current one minus psp. psp is converted
        ' from text using the current culture, so with a balance of 500 and psp "120,50" the
        ' balance passed on is 379.5 under a comma-decimal culture.
        If CheckBox5.Checked = True Then
            Form1.iniciar_tpv_venta_sin_mostrar()
            With TPV
                .codcli.Text = id_empe.Text
                .ncli.Text = n_empe.Text
            End With
            Dim nsaldo As Double = Form1.dime_saldo_Caja()
            nsaldo = nsaldo - psp.Text
            TPV.descontar_saldo_a_caja(psp.Text, "Empeño " & desc.Text, nsaldo)

        End If

        ' This makes the same deduction as above but labels it "Venta". If both boxes are checked,
        ' two deductions are posted. The second one reads the balance from Form1.dime_saldo_Caja
        ' again, so it starts from the already reduced figure.
        If CheckBox14.Checked = True Then
            Form1.iniciar_tpv_venta_sin_mostrar()
            With TPV
                .codcli.Text = id_empe.Text
                .ncli.Text = n_empe.Text
            End With
            Dim nsaldo As Double = Form1.dime_saldo_Caja()
            nsaldo = nsaldo - psp.Text
            TPV.descontar_saldo_a_caja(psp.Text, "Venta " & desc.Text, nsaldo)
        End If

        If CheckBox7.Checked = True Then
            ' The bag record is written first and the pbt fields are reset afterwards. The values
            ' the user entered are therefore still in the form while Modificar_articulo_bolsa_Alta
            ' runs.
            Form1.Modificar_articulo_bolsa_Alta(cod.Text)
            pbt1min.Text = "0,00"
            pbt2min.Text = "0,00"
            pbt3min.Text = "0,00"
            pbt4min.Text = "0,00"
            pbt5min.Text = "0,00"
            pbt6min.Text = "0,00"
            pbt7min.Text = "0,00"
            pbt8min.Text = "0,00"
            pbt9min.Text = "0,00"

            pbt1max.Text = "0,00"
            pbt2max.Text = "0,00"
            pbt3max.Text = "0,00"
            pbt4max.Text = "0,00"
            pbt5max.Text = "0,00"
            pbt6max.Text = "0,00"
            pbt7max.Text = "0,00"
            pbt8max.Text = "0,00"
            pbt9max.Text = "0,00"

            ' The defaults are: minimum and maximum prices 0,00, Umin 5, Umax 10, T 10, and
            ' imp_vari and cr 0,00. Both group lists are set back to their first item.
            pbt1Umin.Text = "5"
            pbt2Umin.Text = "5"
            pbt3Umin.Text = "5"
            pbt4Umin.Text = "5"
            pbt5Umin.Text = "5"
            pbt6Umin.Text = "5"
            pbt7Umin.Text = "5"
            pbt8Umin.Text = "5"
            pbt9Umin.Text = "5"


            pbt1Umax.Text = "10"
            pbt2Umax.Text = "10"
            pbt3Umax.Text = "10"
            pbt4Umax.Text = "10"
            pbt5Umax.Text = "10"
            pbt6Umax.Text = "10"
            pbt7Umax.Text = "10"
            pbt8Umax.Text = "10"
            pbt9Umax.Text = "10"

            pbt1T.Text = "10"
            pbt2T.Text = "10"
            pbt3T.Text = "10"
            pbt4T.Text = "10"
            pbt5T.Text = "10"
            pbt6T.Text = "10"
            pbt7T.Text = "10"
            pbt8T.Text = "10"
            pbt9T.Text = "10"


            pbt1imp_vari.Text = "0,00"
            pbt2imp_vari.Text = "0,00"
            pbt3imp_vari.Text = "0,00"
            pbt4imp_vari.Text = "0,00"
            pbt5imp_vari.Text = "0,00"
            pbt6imp_vari.Text = "0,00"
            pbt7imp_vari.Text = "0,00"
            pbt8imp_vari.Text = "0,00"
            pbt9imp_vari.Text = "0,00"

            pbt1cr.Text = "0,00"
            pbt2cr.Text = "0,00"
            pbt3cr.Text = "0,00"
            pbt4cr.Text = "0,00"
            pbt5cr.Text = "0,00"
            pbt6cr.Text = "0,00"
            pbt7cr.Text = "0,00"
            pbt8cr.Text = "0,00"
            pbt9cr.Text = "0,00"
            pb_grupo.SelectedIndex = 0
            pb_grupo2.SelectedIndex = 0

            CheckBox7.Checked = False
        Else
        End If

        ' When the stock-on-entry setting is "1", the stock dialog receives the local name, code
        ' and description of the article just saved. ShowDialog is modal, so the reset below waits
        ' until the dialog closes, and cod still holds the saved code while the dialog is open.
        If My.Settings.alta_Stock_Alta = "1" Then
            añadir_estock_ref_desc.nlocal.Text = Form1.Nlocal.Text
            añadir_estock_ref_desc.carga_Datos_Art(cod.Text)
            añadir_estock_ref_desc.carga_Datos_Art_des(desc.Text)
            añadir_estock_ref_desc.ShowDialog()
        Else
        End If

        ' From here on, every entry field goes back to the value a new article starts with. This
        ' clears the previous article's data before the next entry.
        referencia.Text = ""
        desc.Text = ""
        ps1.Text = "0,00"
        ps2.Text = "0,00"
        ps3.Text = "0,00"
        ps4.Text = "0,00"
        ps5.Text = "0,00"
        ps6.Text = "0,00"
        ps7.Text = "0,00"
        ps8.Text = "0,00"
        ps9.Text = "0,00"
        pc1.Text = "0,00"
        pc2.Text = "0,00"
        pc3.Text = "0,00"
        pc4.Text = "0,00"
        pc5.Text = "0,00"
        pc6.Text = "0,00"
        pc7.Text = "0,00"
        pc8.Text = "0,00"
        pc9.Text = "0,00"

        CheckBox5.Checked = False
        CheckBox14.Checked = False
        id_empe.Text = "0"
        n_empe.Text = "0"
        dni_empe.Text = "0"
        l_empe.Text = "-"
        d_empe.Text = "-"
        p_empe.Text = "-"
        tel_empe.Text = "-"
        F_m_desempeño.Text = "01011999"
        CheckBox77.Checked = False
        CheckImpr_cocina.Checked = False
        psp.Text = "0,00"
        pcp.Text = "0,00"
        Beneficio.Text = "0,00"
        ref_prove.Text = ""
        cod_prove.Text = "000000"
        ' The provider label shows a placeholder in the language set by idioma, and the provider
        ' code is reset to "000000".
        Select Case My.Settings.idioma
            Case "1"
                prove.Text = "Seleccione Proveedor"
            Case "2"
                prove.Text = "Sélectionnez Fournisseur"
            Case "3"
                prove.Text = "Select Provider"
            Case Else
                prove.Text = "Seleccione Proveedor"
        End Select

        tps1.Text = "0,00"
        tps2.Text = "0,00"
        tps3.Text = "0,00"
        tps4.Text = "0,00"
        tps5.Text = "0,00"
        tps6.Text = "0,00"
        tps7.Text = "0,00"
        tps8.Text = "0,00"
        tps9.Text = "0,00"
        tpc1.Text = "0,00"
        tpc2.Text = "0,00"
        tpc3.Text = "0,00"
        tpc4.Text = "0,00"
        tpc5.Text = "0,00"
        tpc6.Text = "0,00"
        tpc7.Text = "0,00"
        tpc8.Text = "0,00"
        tpc9.Text = "0,00"
        cps1.Text = "0,00"
        cps2.Text = "0,00"
        cps3.Text = "0,00"
        cps4.Text = "0,00"
        cps5.Text = "0,00"
        cps6.Text = "0,00"
        cps7.Text = "0,00"
        cps8.Text = "0,00"
        cps9.Text = "0,00"
        cpc1.Text = "0,00"
        cpc2.Text = "0,00"
        cpc3.Text = "0,00"
        cpc4.Text = "0,00"
        cpc5.Text = "0,00"
        cpc6.Text = "0,00"
        cpc7.Text = "0,00"
        cpc8.Text = "0,00"
        cpc9.Text = "0,00"
        t_e_c_h.Text = ""
        t_e_l.Text = ""
        p_tratamiento.Text = ""
        especie.Text = ""
        n_tratamiento.Text = ""
        pos.Text = ""
        pag.Text = ""
        pos2.Text = ""
        pag2.Text = ""
        pos3.Text = ""
        pag3.Text = ""
        pos4.Text = ""
        pag4.Text = ""
        pos5.Text = ""
        pag5.Text = ""
        pos6.Text = ""
        pag6.Text = ""
        pos7.Text = ""
        pag7.Text = ""
        pos8.Text = ""
        pag8.Text = ""
        pos9.Text = ""
        pag9.Text = ""
        pos10.Text = ""
        pag10.Text = ""
        medida.Text = "1"
        Unidades.Checked = True
        Fabricante.Text = ""
        ' Setting SelectedIndex to 0 needs each of these lists to hold at least one item. On an
        ' empty list WinForms throws ArgumentOutOfRangeException.
        fam1.SelectedIndex = 0
        fam2.SelectedIndex = 0
        fam3.SelectedIndex = 0
        fam4.SelectedIndex = 0
        fam5.SelectedIndex = 0
        fam6.SelectedIndex = 0
        fam7.SelectedIndex = 0
        fam8.SelectedIndex = 0
        fam9.SelectedIndex = 0
        fam10.SelectedIndex = 0
        codigo_de_barras.Text = ""
        descripcion_alta.Text = ""
        imagen_calidad_red.Image = Nothing
        Label1.Text = "---"
        rut_img_calidad.Text = "---"
        CheckBox13.Checked = False
        ' The ingredient lists go back to their first item with quantity 1. This includes ingre_1,
        ' which may have just received an automatically created ingredient.
        ingre_1.SelectedIndex = 0
        cant_ingre.Text = "1"
        ingre_2.SelectedIndex = 0
        cant_ingre_2.Text = "1"
        ingre_3.SelectedIndex = 0
        cant_ingre_3.Text = "1"
        ingre_4.SelectedIndex = 0
        cant_ingre_4.Text = "1"
        ingre_5.SelectedIndex = 0
        cant_ingre_5.Text = "1"
        ingre_6.SelectedIndex = 0
        cant_ingre_6.Text = "1"
        ingre_7.SelectedIndex = 0
        cant_ingre_7.Text = "1"
        ingre_8.SelectedIndex = 0
        cant_ingre_8.Text = "1"
        ingre_9.SelectedIndex = 0
        cant_ingre_9.Text = "1"
        tari_minutos.Checked = False
        min_min.Text = "0"
        min_gratu.Text = "0"
        MR.Text = "0"
        DR.SelectedIndex = 0
        CheckBox8.Checked = False
        CheckBox9.Checked = False
        CheckBox10.Checked = False
        CheckBox12.Checked = False
        CheckBox2.Checked = False
        CheckBox7.Checked = False
        mostrar_carta.Checked = False
        PictureBox1.Image = Nothing

        ' cod is filled from Form1.ultart again now that the article is stored, so the form shows
        ' the code Form1 returns for the next entry. Form1.llenarARTICULOS_nuevo is then called.
        cod.Text = Form1.ultart
        Form1.llenarARTICULOS_nuevo()
        Dim ordenar_por_ref_o_desc As String
        ' RadioButton3 passes "0" to showgridbus_alta_tag and any other choice passes "1". This
        ' flag decides how the refreshed grid is built.
        If RadioButton3.Checked = True Then
            ordenar_por_ref_o_desc = "0"
        Else
            ordenar_por_ref_o_desc = "1"
        End If
        Form1.showgridbus_alta_tag(ordenar_por_ref_o_desc)
    End Sub
End Class
