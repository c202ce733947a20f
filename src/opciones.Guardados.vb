Imports System.Reflection

''' <summary>
''' The saved values of the options, put in their controls when the window is made (at the program's
''' start, when Form1 fills its VAT list): other windows read these controls, and the window shows
''' them when it opens.
''' </summary>
Partial Class opciones

    ''' <summary>
    ''' Each option's control and where its handler saves it, as "control:setting", or
    ''' "control:number" for a CONFIGURACION entry (a new entry starts as the window shows it).
    ''' </summary>
    Private Shared ReadOnly guardados As String() = Split(
        "Check2:cajon_conectado Check3:tiene_impre_cocina Check4:impr_cocina_Auto " &
        "CheckBox2:controlar_stock RadioButton2:modo_domiciliacion CheckBox4:forzar_forma_de_pago " &
        "text_def_p_f:text_def_p_f diser_per:dise_per pde:dig_c_b_esp CheckBox6:controlar_ofertas " &
        "CheckBox7:cod_barr_def CheckBox8:usar_boton_varios CheckBox9:impr_ticket_enri " &
        "CheckBox12:resolucion pdea:dig_c_b_esp_Art tp1:tp1 tp2:tp2 tp3:tp3 tp4:tp4 tp5:tp5 tp6:tp6 " &
        "tp7:tp7 tp8:tp8 CheckBox15:ticket_ivas CheckBox18:esta_tpv_usa_promo_imp " &
        "CheckBox19:chequear_aparcados CheckBox20:No_modificar_Resolucion " &
        "CheckBox21:usar_boton_impri_ticket CheckBox22:usar_display CheckBox3:no_ident_cama_tpv " &
        "CheckBox11:intro_imp_caja CheckBox13:usa_carta_virtual CheckBox14:carta_virtual_Ext pass:pass_cv " &
        "CheckBox23:guardar_Aperturas_cajon CheckBox24:iniciar_con_windows " &
        "CheckBox16:automatizar_crear_ingrediente CheckBox17:autogenerar_cb Check1:impr_ticket_auto " &
        "CheckBox1:impr_arqueo_auto CheckBox5:obligatoria_factura CheckBox10:agrupar_lineas_iguales " &
        "rut_cop_Seg:rut_cop_seg CheckBox25:hacer_copia_Automatica " &
        "CheckBox26:imprimir_saldo_clientes_al_arquear CheckBox27:mostrar_resumen_ventas CheckBox30:13 " &
        "TA1:20 TA2:21 TA3:22 TA4:23 TA5:24 TA6:25 TA7:26 TA8:27 t_ocultar_Asis:12 h_desde_invi:15 " &
        "h_hasta_invi:16 entr_gratis_cada:17 text_necesita:18 text_gratuita:19 CheckBox28:11 " &
        "CheckBox29:14 CheckBox31:usa_puntos CheckBox32:no_usa_huella CheckBox33:solo_encargado_restar " &
        "CheckBox34:solo_encargado_descuentos CheckBox35:solo_encargado_invitaciones " &
        "CheckBox36:solo_encargado_modificar CheckBox37:solo_encargado_eliminar " &
        "CheckBox38:impr_cocina_Auto_barra CheckBox39:IMPR_TICK_REC CheckBox40:emular_lpt1 " &
        "CheckBox41:añadir_recargas CheckBox42:controlar_tags CheckBox43:solo_encargado_recargar " &
        "CheckBox44:usa_rec_Grat n_copias:n_copias CheckBox45:usar_pirotecnia CheckBox46:usar_lotes " &
        "CheckBox47:usar_promo3x2 CheckBox48:solo_encargado_arquear CheckBox49:no_mos_anot_ini " &
        "CheckBox50:usar_boton_cierre_rapido txt_ticket:texto_ticket CheckBox51:no_not_int " &
        "CheckBox52:op_vent CheckBox53:op_fam CheckBox54:nom_loc_arq CheckBox55:nom_sum_cont_y_rec " &
        "CheckBox56:no_00_100 CheckBox57:alta_Stock_Alta CheckBox58:insertar_etiquetas_lista_a_Stock " &
        "CheckBox59:op_line CheckBox60:no_mesas CheckBox61:no_rec_saldo_Alta CheckBox62:usa_cash_cube " &
        "CheckBox63:reconstruir_huellas CheckBox64:usar_balanza CheckBox65:redondear_5cent " &
        "CheckBox66:multi_combi CheckBox67:usa_lotes CheckBox68:usa_fecha_caducidad CheckBox69:impr_rece " &
        "CheckBox70:no_teclado_en_pantalla ip_paytef:ip_paytef port_paytef:port_paytef " &
        "cod_term_paytef:cod_term_paytef tcod_paytef:tcod_paytef CheckBox71:usar_paytef " &
        "CheckBox72:impri_paytef n_copias_recibo:n_copias_recibo CheckBox73:impri_logo_paytef " &
        "CheckBox75:impr_ticket_separado_grupo CheckBox74:impr_num_ped p_n_p:32 CheckBox76:impr_58mm " &
        "CheckBox77:impr_direc_tel CheckBox78:imp_mov_caja CheckBox79:no_imp_ano_caja " &
        "CheckBox80:usar_boton_ult_ticket CheckBox81:usar_firma Text_firma:texto_firma " &
        "CheckBox82:impri_hoja_alta ruta_anexo:ruta_anexo CheckBox83:usar_dni CheckBox84:vent_emer " &
        "tam_tarj:tam_tarj CheckBox85:USAR_PCR CheckBox86:mandar_pass asun_email:asun_email " &
        "text_email:text_email tam_tarj_bm:tam_tarj_bm CheckBox87:USAR_bm_tc CheckBox88:sara_real " &
        "d_val:d_val_t_def s1_serie:s1_serie s2_serie:s2_serie s3_serie:s3_serie s4_serie:s4_serie " &
        "s1_epi:s1_epi s2_epi:s2_epi s3_epi:s3_epi s4_epi:s4_epi " &
        "CheckBox90:IngresoAComputarIRPFDiferenteBaseImpoIVA " &
        "CheckBox91:IngresoAComputarIRPFDiferenteBaseImpoIVA1 " &
        "CheckBox93:IngresoAComputarIRPFDiferenteBaseImpoIVA2 " &
        "CheckBox92:IngresoAComputarIRPFDiferenteBaseImpoIVA3 CheckBox94:controlar_empenos " &
        "CheckBox95:usar_skin_hostal CheckBox96:impr_tick_como_fact CheckBox97:usar_api r_in:r_in " &
        "r_out:r_out CheckBox98:crear_img_qr_tbai CheckBox99:importar_ventas_laguna ult_n_f_la:ult_n_f_la " &
        "ser_lag:ser_lag bd_lag:bd_lag por_lag:por_lag usu_lag:usu_lag pas_lag:pas_lag r_i_v:r_i_v " &
        "r_i_e:r_i_e CheckBox89:no_usa_tarj url_sara:url_sara")

    ''' <summary>
    ''' A check box is on for "1" or "True"; a text left empty in the settings keeps the window's own.
    ''' The control's handlers are let go while it takes its value: they would save it again and act
    ''' on other windows (the sales screen, the customer windows, devices).
    ''' </summary>
    Private Sub cargar_guardados()
        For Each par In guardados
            Dim nombre = par.Split(":"c)(0), clave = par.Split(":"c)(1)
            Dim p = GetType(opciones).GetProperty(nombre, BindingFlags.Instance Or BindingFlags.Public Or BindingFlags.NonPublic)
            Dim c As Object = p.GetValue(Me)
            Dim valor As String
            If IsNumeric(clave) Then
                Try
                    Form1.insertar_CONFIGURACION(clave, If(TypeOf c Is ButtonBase, "0", c.Text), False)
                    Form1.recuperar_CONFIGURACION(clave)
                    valor = Form1.tvalor
                Catch ex As Exception
                    ' No database: the window keeps what it shows.
                    Continue For
                End Try
            Else
                valor = CStr(My.Settings(clave))
            End If
            p.SetValue(Me, Nothing)
            If TypeOf c Is ButtonBase Then
                c.Checked = (valor = "1" Or valor = "True")
            ElseIf valor <> "" Then
                c.Text = valor
            End If
            p.SetValue(Me, c)
        Next
    End Sub
End Class
