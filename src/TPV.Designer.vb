Partial Class TPV
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TPV))
        Me.statustrip_1 = New System.Windows.Forms.StatusStrip()
        Me.serv_num = New System.Windows.Forms.ToolStripStatusLabel()
        Me.enbolsa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.TicketN = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Nticket = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Ntpv = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Nlocal = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Nsesion = New System.Windows.Forms.ToolStripStatusLabel()
        Me.vendedor = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Nvend = New System.Windows.Forms.ToolStripStatusLabel()
        Me.cliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Ncliente = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel6 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ntarifa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.comedor = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.nmesa = New System.Windows.Forms.ToolStripStatusLabel()
        Me.md = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.mp = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel8 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.euros_para_punto = New System.Windows.Forms.ToolStripStatusLabel()
        Me.est_punt = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel10 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ped_n = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.TextBox2 = New System.Windows.Forms.TextBox()
        Me.TextBox3 = New System.Windows.Forms.TextBox()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Cantidad = New System.Windows.Forms.TextBox()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button50 = New System.Windows.Forms.Button()
        Me.Button51 = New System.Windows.Forms.Button()
        Me.Button52 = New System.Windows.Forms.Button()
        Me.Button53 = New System.Windows.Forms.Button()
        Me.btn_varios = New System.Windows.Forms.Button()
        Me.Button47 = New System.Windows.Forms.Button()
        Me.Button48 = New System.Windows.Forms.Button()
        Me.Button49 = New System.Windows.Forms.Button()
        Me.Button42 = New System.Windows.Forms.Button()
        Me.Button44 = New System.Windows.Forms.Button()
        Me.Button45 = New System.Windows.Forms.Button()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.Button43 = New System.Windows.Forms.Button()
        Me.punto_ob = New System.Windows.Forms.TextBox()
        Me.n_punt = New System.Windows.Forms.TextBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Button66 = New System.Windows.Forms.Button()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Button67 = New System.Windows.Forms.Button()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Button76 = New System.Windows.Forms.Button()
        Me.Button75 = New System.Windows.Forms.Button()
        Me.Button72 = New System.Windows.Forms.Button()
        Me.Button73 = New System.Windows.Forms.Button()
        Me.Button74 = New System.Windows.Forms.Button()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Button61 = New System.Windows.Forms.Button()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.la_tarifa_puntual = New System.Windows.Forms.Label()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button37 = New System.Windows.Forms.Button()
        Me.Button40 = New System.Windows.Forms.Button()
        Me.Button41 = New System.Windows.Forms.Button()
        Me.Button54 = New System.Windows.Forms.Button()
        Me.Button55 = New System.Windows.Forms.Button()
        Me.Button56 = New System.Windows.Forms.Button()
        Me.Button57 = New System.Windows.Forms.Button()
        Me.Button58 = New System.Windows.Forms.Button()
        Me.Button59 = New System.Windows.Forms.Button()
        Me.Button60 = New System.Windows.Forms.Button()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.TextBox5 = New System.Windows.Forms.TextBox()
        Me.TextBox6 = New System.Windows.Forms.TextBox()
        Me.Npagfam = New System.Windows.Forms.TextBox()
        Me.Npagart = New System.Windows.Forms.TextBox()
        Me.idfam1 = New System.Windows.Forms.Label()
        Me.idfam2 = New System.Windows.Forms.Label()
        Me.idfam3 = New System.Windows.Forms.Label()
        Me.idfam4 = New System.Windows.Forms.Label()
        Me.idfam5 = New System.Windows.Forms.Label()
        Me.idfam6 = New System.Windows.Forms.Label()
        Me.idfam7 = New System.Windows.Forms.Label()
        Me.idfam8 = New System.Windows.Forms.Label()
        Me.idfam9 = New System.Windows.Forms.Label()
        Me.idart1 = New System.Windows.Forms.Label()
        Me.idart2 = New System.Windows.Forms.Label()
        Me.idart3 = New System.Windows.Forms.Label()
        Me.idart4 = New System.Windows.Forms.Label()
        Me.idart5 = New System.Windows.Forms.Label()
        Me.idart6 = New System.Windows.Forms.Label()
        Me.idart7 = New System.Windows.Forms.Label()
        Me.idart8 = New System.Windows.Forms.Label()
        Me.idart9 = New System.Windows.Forms.Label()
        Me.idart19 = New System.Windows.Forms.Label()
        Me.idart18 = New System.Windows.Forms.Label()
        Me.idart17 = New System.Windows.Forms.Label()
        Me.idart16 = New System.Windows.Forms.Label()
        Me.idart15 = New System.Windows.Forms.Label()
        Me.idart14 = New System.Windows.Forms.Label()
        Me.idart13 = New System.Windows.Forms.Label()
        Me.idart12 = New System.Windows.Forms.Label()
        Me.idart11 = New System.Windows.Forms.Label()
        Me.idart10 = New System.Windows.Forms.Label()
        Me.idart29 = New System.Windows.Forms.Label()
        Me.idart28 = New System.Windows.Forms.Label()
        Me.idart27 = New System.Windows.Forms.Label()
        Me.idart26 = New System.Windows.Forms.Label()
        Me.idart25 = New System.Windows.Forms.Label()
        Me.idart24 = New System.Windows.Forms.Label()
        Me.idart23 = New System.Windows.Forms.Label()
        Me.idart22 = New System.Windows.Forms.Label()
        Me.idart21 = New System.Windows.Forms.Label()
        Me.idart20 = New System.Windows.Forms.Label()
        Me.idart39 = New System.Windows.Forms.Label()
        Me.idart38 = New System.Windows.Forms.Label()
        Me.idart37 = New System.Windows.Forms.Label()
        Me.idart36 = New System.Windows.Forms.Label()
        Me.idart35 = New System.Windows.Forms.Label()
        Me.idart34 = New System.Windows.Forms.Label()
        Me.idart33 = New System.Windows.Forms.Label()
        Me.idart32 = New System.Windows.Forms.Label()
        Me.idart31 = New System.Windows.Forms.Label()
        Me.idart30 = New System.Windows.Forms.Label()
        Me.h_dia = New System.Windows.Forms.TextBox()
        Me.d_semana = New System.Windows.Forms.TextBox()
        Me.nfamilia = New System.Windows.Forms.TextBox()
        Me.fecha = New System.Windows.Forms.TextBox()
        Me.ps = New System.Windows.Forms.TextBox()
        Me.pc = New System.Windows.Forms.TextBox()
        Me.tps = New System.Windows.Forms.TextBox()
        Me.tpc = New System.Windows.Forms.TextBox()
        Me.cps = New System.Windows.Forms.TextBox()
        Me.cpc = New System.Windows.Forms.TextBox()
        Me.pis = New System.Windows.Forms.TextBox()
        Me.pic = New System.Windows.Forms.TextBox()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.total = New System.Windows.Forms.Label()
        Me.nt = New System.Windows.Forms.TextBox()
        Me.saldo = New System.Windows.Forms.TextBox()
        Me.puntos = New System.Windows.Forms.TextBox()
        Me.tcli = New System.Windows.Forms.TextBox()
        Me.ntc = New System.Windows.Forms.TextBox()
        Me.activoc = New System.Windows.Forms.TextBox()
        Me.codcli = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ncli = New System.Windows.Forms.Label()
        Me.codcam = New System.Windows.Forms.TextBox()
        Me.formapago = New System.Windows.Forms.TextBox()
        Me.tipooperacion = New System.Windows.Forms.TextBox()
        Me.ndto = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.imp_sdto = New System.Windows.Forms.TextBox()
        Me.andto = New System.Windows.Forms.Label()
        Me.ascli = New System.Windows.Forms.Label()
        Me.ancli = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.antnpto = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.vueltas = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.atotal = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.cant = New System.Windows.Forms.TextBox()
        Me.cantpri = New System.Windows.Forms.TextBox()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.impfp1 = New System.Windows.Forms.Label()
        Me.impfp2 = New System.Windows.Forms.Label()
        Me.nempresa = New System.Windows.Forms.Label()
        Me.nif = New System.Windows.Forms.Label()
        Me.direccion = New System.Windows.Forms.Label()
        Me.telefono = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.PrintDocument2 = New System.Drawing.Printing.PrintDocument()
        Me.tiene_Cajon = New System.Windows.Forms.TextBox()
        Me.imprimir_Ticket_Aut = New System.Windows.Forms.TextBox()
        Me.tiene_impre_coci = New System.Windows.Forms.TextBox()
        Me.impri_Auto_tick_coci = New System.Windows.Forms.TextBox()
        Me.n_impre_coci = New System.Windows.Forms.TextBox()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.anpto = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.vueltas2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.atotal2 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.andto2 = New System.Windows.Forms.Label()
        Me.ancli2 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.ascli2 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.puerto_cajon = New System.Windows.Forms.TextBox()
        Me.toti = New System.Windows.Forms.TextBox()
        Me.totr = New System.Windows.Forms.TextBox()
        Me.totvh = New System.Windows.Forms.TextBox()
        Me.totvt = New System.Windows.Forms.TextBox()
        Me.totvc = New System.Windows.Forms.TextBox()
        Me.totti = New System.Windows.Forms.TextBox()
        Me.sesion_arqueo = New System.Windows.Forms.TextBox()
        Me.impr_arqueo_auto = New System.Windows.Forms.TextBox()
        Me.en_invitacion = New System.Windows.Forms.TextBox()
        Me.Pu = New System.Windows.Forms.Label()
        Me.t_pu1 = New System.Windows.Forms.Label()
        Me.t_pu2 = New System.Windows.Forms.Label()
        Me.t_pu3 = New System.Windows.Forms.Label()
        Me.t_pu4 = New System.Windows.Forms.Label()
        Me.t_pu5 = New System.Windows.Forms.Label()
        Me.t_pu6 = New System.Windows.Forms.Label()
        Me.t_pu8 = New System.Windows.Forms.Label()
        Me.t_pu7 = New System.Windows.Forms.Label()
        Me.t_pu9 = New System.Windows.Forms.Label()
        Me.imp_pu9 = New System.Windows.Forms.Label()
        Me.imp_pu7 = New System.Windows.Forms.Label()
        Me.imp_pu8 = New System.Windows.Forms.Label()
        Me.imp_pu6 = New System.Windows.Forms.Label()
        Me.imp_pu5 = New System.Windows.Forms.Label()
        Me.imp_pu4 = New System.Windows.Forms.Label()
        Me.imp_pu3 = New System.Windows.Forms.Label()
        Me.imp_pu2 = New System.Windows.Forms.Label()
        Me.imp_pu1 = New System.Windows.Forms.Label()
        Me.ide_cama = New System.Windows.Forms.TextBox()
        Me.modo_domi = New System.Windows.Forms.TextBox()
        Me.totc = New System.Windows.Forms.TextBox()
        Me.DIRECC_CLI = New System.Windows.Forms.TextBox()
        Me.APEL_CLI = New System.Windows.Forms.TextBox()
        Me.impresora_facturas = New System.Windows.Forms.TextBox()
        Me.tipo_impresora_facturas = New System.Windows.Forms.TextBox()
        Me.obli_factura = New System.Windows.Forms.TextBox()
        Me.totfact = New System.Windows.Forms.TextBox()
        Me.grupo = New System.Windows.Forms.Label()
        Me.grupo_f1 = New System.Windows.Forms.Label()
        Me.grupo_f2 = New System.Windows.Forms.Label()
        Me.grupo_f3 = New System.Windows.Forms.Label()
        Me.grupo_f4 = New System.Windows.Forms.Label()
        Me.grupo_f5 = New System.Windows.Forms.Label()
        Me.grupo_f6 = New System.Windows.Forms.Label()
        Me.grupo_f7 = New System.Windows.Forms.Label()
        Me.grupo_f8 = New System.Windows.Forms.Label()
        Me.grupo_f9 = New System.Windows.Forms.Label()
        Me.tel_cli = New System.Windows.Forms.TextBox()
        Me.version = New System.Windows.Forms.Label()
        Me.cod_bar_s = New System.Windows.Forms.TextBox()
        Me.imp_fact_cont = New System.Windows.Forms.TextBox()
        Me.imp_fact_TC = New System.Windows.Forms.TextBox()
        Me.imp_fact_fide = New System.Windows.Forms.TextBox()
        Me.n_fact_f = New System.Windows.Forms.TextBox()
        Me.n_fact_TC = New System.Windows.Forms.TextBox()
        Me.n_fact_c = New System.Windows.Forms.TextBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.ImgQR = New System.Windows.Forms.PictureBox()
        Me.Provincia = New System.Windows.Forms.Label()
        Me.ciudad = New System.Windows.Forms.Label()
        Me.no_imprimir_Este_ticket = New System.Windows.Forms.TextBox()
        Me.impri_image = New System.Windows.Forms.TextBox()
        Me.impri_image_200 = New System.Windows.Forms.TextBox()
        Me.d_t = New System.Windows.Forms.TextBox()
        Me.d_temp = New System.Windows.Forms.TextBox()
        Me.iv_f1 = New System.Windows.Forms.Label()
        Me.iv_f2 = New System.Windows.Forms.Label()
        Me.iv_f3 = New System.Windows.Forms.Label()
        Me.iv_f4 = New System.Windows.Forms.Label()
        Me.iv_f5 = New System.Windows.Forms.Label()
        Me.iv_f6 = New System.Windows.Forms.Label()
        Me.iv_f7 = New System.Windows.Forms.Label()
        Me.iv_f8 = New System.Windows.Forms.Label()
        Me.iv_f9 = New System.Windows.Forms.Label()
        Me.iva_ing = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.nt_t_apar = New System.Windows.Forms.Label()
        Me.tipo_licencia = New System.Windows.Forms.Label()
        Me.npto = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.cama_encar = New System.Windows.Forms.TextBox()
        Me.hay_Art_coci = New System.Windows.Forms.Label()
        Me.L_vipis = New System.Windows.Forms.TextBox()
        Me.l_cardis = New System.Windows.Forms.TextBox()
        Me.l_ofertas_Cantidades = New System.Windows.Forms.TextBox()
        Me.L_ID_USU_VIPIS = New System.Windows.Forms.TextBox()
        Me.l_Nombre_Apellidos_VIPIS = New System.Windows.Forms.TextBox()
        Me.l_ant_vipis = New System.Windows.Forms.TextBox()
        Me.l_ant_cardis = New System.Windows.Forms.TextBox()
        Me.ticket_regalo = New System.Windows.Forms.TextBox()
        Me.encrack = New System.Windows.Forms.Label()
        Me.scli = New System.Windows.Forms.Label()
        Me.scli_reg = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.tot_sal_reg = New System.Windows.Forms.TextBox()
        Me.t_mr = New System.Windows.Forms.TextBox()
        Me.tmr = New System.Windows.Forms.TextBox()
        Me.t_t1 = New System.Windows.Forms.TextBox()
        Me.t_t2 = New System.Windows.Forms.TextBox()
        Me.t_t3 = New System.Windows.Forms.TextBox()
        Me.t_t4 = New System.Windows.Forms.TextBox()
        Me.t_t5 = New System.Windows.Forms.TextBox()
        Me.totrg = New System.Windows.Forms.TextBox()
        Me.dto = New System.Windows.Forms.Label()
        Me.sum_cont_rec = New System.Windows.Forms.TextBox()
        Me.id_arq_man = New System.Windows.Forms.TextBox()
        Me.Timer3 = New System.Windows.Forms.Timer(Me.components)
        Me.TextBox7 = New System.Windows.Forms.TextBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.dat_gen_cliente = New System.Windows.Forms.Panel()
        Me.img_cliente = New System.Windows.Forms.PictureBox()
        Me.dat_contac_cliente = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.dni_cli = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.prov_cli = New System.Windows.Forms.Label()
        Me.direc_Cli = New System.Windows.Forms.Label()
        Me.email_cli = New System.Windows.Forms.Label()
        Me.municipio_cli = New System.Windows.Forms.Label()
        Me.telefono_cli = New System.Windows.Forms.Label()
        Me.cod_explo = New System.Windows.Forms.Label()
        Me.cod_ident = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.t_t6 = New System.Windows.Forms.TextBox()
        Me.pre_exce = New System.Windows.Forms.TextBox()
        Me.cod_vete = New System.Windows.Forms.TextBox()
        Me.vend_nombre = New System.Windows.Forms.TextBox()
        Me.v_poblacion = New System.Windows.Forms.TextBox()
        Me.v_direccion = New System.Windows.Forms.TextBox()
        Me.vend_apellidos = New System.Windows.Forms.TextBox()
        Me.Marca = New System.Windows.Forms.Label()
        Me.hay_art_coci_2 = New System.Windows.Forms.TextBox()
        Me.formapago2 = New System.Windows.Forms.TextBox()
        Me.Panel_subfamilia = New System.Windows.Forms.Panel()
        Me.id_subfam = New System.Windows.Forms.Label()
        Me.subsig = New System.Windows.Forms.Button()
        Me.id_Subfam9 = New System.Windows.Forms.TextBox()
        Me.id_Subfam6 = New System.Windows.Forms.TextBox()
        Me.subfam1 = New System.Windows.Forms.Button()
        Me.id_Subfam8 = New System.Windows.Forms.TextBox()
        Me.n_fami = New System.Windows.Forms.Label()
        Me.id_Subfam7 = New System.Windows.Forms.TextBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.id_Subfam5 = New System.Windows.Forms.TextBox()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.id_Subfam4 = New System.Windows.Forms.TextBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.id_Subfam3 = New System.Windows.Forms.TextBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.id_Subfam2 = New System.Windows.Forms.TextBox()
        Me.id_Subfam1 = New System.Windows.Forms.TextBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.subNpagfam = New System.Windows.Forms.TextBox()
        Me.TextBox9 = New System.Windows.Forms.TextBox()
        Me.subfam9 = New System.Windows.Forms.Button()
        Me.subfam8 = New System.Windows.Forms.Button()
        Me.subfam7 = New System.Windows.Forms.Button()
        Me.subfam6 = New System.Windows.Forms.Button()
        Me.subfam5 = New System.Windows.Forms.Button()
        Me.subfam4 = New System.Windows.Forms.Button()
        Me.subfam3 = New System.Windows.Forms.Button()
        Me.subfam2 = New System.Windows.Forms.Button()
        Me.subant = New System.Windows.Forms.Button()
        Me.TextBox10 = New System.Windows.Forms.TextBox()
        Me.usf1 = New System.Windows.Forms.TextBox()
        Me.usf2 = New System.Windows.Forms.TextBox()
        Me.usf3 = New System.Windows.Forms.TextBox()
        Me.usf4 = New System.Windows.Forms.TextBox()
        Me.usf5 = New System.Windows.Forms.TextBox()
        Me.usf6 = New System.Windows.Forms.TextBox()
        Me.usf7 = New System.Windows.Forms.TextBox()
        Me.usf8 = New System.Windows.Forms.TextBox()
        Me.usf9 = New System.Windows.Forms.TextBox()
        Me.id_fam_ss = New System.Windows.Forms.Label()
        Me.npda = New System.Windows.Forms.TextBox()
        Me.totrtc = New System.Windows.Forms.TextBox()
        Me.TBAI = New System.Windows.Forms.Label()
        Me.TextBox8 = New System.Windows.Forms.TextBox()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.tot_base_imponible = New System.Windows.Forms.Button()
        Me.Button71 = New System.Windows.Forms.Button()
        Me.Button46 = New System.Windows.Forms.Button()
        Me.Button70 = New System.Windows.Forms.Button()
        Me.art1 = New System.Windows.Forms.Button()
        Me.fam1 = New System.Windows.Forms.Button()
        Me.Button69 = New System.Windows.Forms.Button()
        Me.art26 = New System.Windows.Forms.Button()
        Me.art25 = New System.Windows.Forms.Button()
        Me.art24 = New System.Windows.Forms.Button()
        Me.art16 = New System.Windows.Forms.Button()
        Me.art15 = New System.Windows.Forms.Button()
        Me.art14 = New System.Windows.Forms.Button()
        Me.art39 = New System.Windows.Forms.Button()
        Me.art29 = New System.Windows.Forms.Button()
        Me.art38 = New System.Windows.Forms.Button()
        Me.art37 = New System.Windows.Forms.Button()
        Me.art28 = New System.Windows.Forms.Button()
        Me.art27 = New System.Windows.Forms.Button()
        Me.Button68 = New System.Windows.Forms.Button()
        Me.boton_cc = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.BUTTONCR = New System.Windows.Forms.Button()
        Me.Button64 = New System.Windows.Forms.Button()
        Me.Button63 = New System.Windows.Forms.Button()
        Me.Button62 = New System.Windows.Forms.Button()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.aparcar_Ticket = New System.Windows.Forms.Button()
        Me.sigart = New System.Windows.Forms.Button()
        Me.antart = New System.Windows.Forms.Button()
        Me.art19 = New System.Windows.Forms.Button()
        Me.art36 = New System.Windows.Forms.Button()
        Me.art35 = New System.Windows.Forms.Button()
        Me.art34 = New System.Windows.Forms.Button()
        Me.art33 = New System.Windows.Forms.Button()
        Me.art32 = New System.Windows.Forms.Button()
        Me.art31 = New System.Windows.Forms.Button()
        Me.art30 = New System.Windows.Forms.Button()
        Me.art23 = New System.Windows.Forms.Button()
        Me.art22 = New System.Windows.Forms.Button()
        Me.art21 = New System.Windows.Forms.Button()
        Me.art20 = New System.Windows.Forms.Button()
        Me.art18 = New System.Windows.Forms.Button()
        Me.art17 = New System.Windows.Forms.Button()
        Me.art13 = New System.Windows.Forms.Button()
        Me.art12 = New System.Windows.Forms.Button()
        Me.art11 = New System.Windows.Forms.Button()
        Me.art10 = New System.Windows.Forms.Button()
        Me.art9 = New System.Windows.Forms.Button()
        Me.art8 = New System.Windows.Forms.Button()
        Me.art7 = New System.Windows.Forms.Button()
        Me.art6 = New System.Windows.Forms.Button()
        Me.art5 = New System.Windows.Forms.Button()
        Me.art4 = New System.Windows.Forms.Button()
        Me.art3 = New System.Windows.Forms.Button()
        Me.art2 = New System.Windows.Forms.Button()
        Me.fam9 = New System.Windows.Forms.Button()
        Me.fam8 = New System.Windows.Forms.Button()
        Me.fam7 = New System.Windows.Forms.Button()
        Me.fam6 = New System.Windows.Forms.Button()
        Me.fam5 = New System.Windows.Forms.Button()
        Me.fam4 = New System.Windows.Forms.Button()
        Me.fam3 = New System.Windows.Forms.Button()
        Me.fam2 = New System.Windows.Forms.Button()
        Me.sig = New System.Windows.Forms.Button()
        Me.ant = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.viponecar_botton = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.S1 = New System.Windows.Forms.Button()
        Me.s2 = New System.Windows.Forms.Button()
        Me.s3 = New System.Windows.Forms.Button()
        Me.s4 = New System.Windows.Forms.Button()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.statustrip_1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.ImgQR, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel3.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.dat_gen_cliente.SuspendLayout()
        CType(Me.img_cliente, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.dat_contac_cliente.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel_subfamilia.SuspendLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'statustrip_1
        '
        Me.statustrip_1.BackColor = System.Drawing.Color.Black
        Me.statustrip_1.ForeColor = System.Drawing.Color.Black
        Me.statustrip_1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.serv_num, Me.enbolsa, Me.ToolStripStatusLabel1, Me.TicketN, Me.Nticket, Me.ToolStripStatusLabel5, Me.Ntpv, Me.ToolStripStatusLabel7, Me.Nlocal, Me.ToolStripStatusLabel4, Me.Nsesion, Me.vendedor, Me.Nvend, Me.cliente, Me.Ncliente, Me.ToolStripStatusLabel6, Me.ntarifa, Me.ToolStripStatusLabel9, Me.comedor, Me.ToolStripStatusLabel2, Me.nmesa, Me.md, Me.ToolStripStatusLabel3, Me.mp, Me.ToolStripStatusLabel8, Me.euros_para_punto, Me.est_punt, Me.ToolStripStatusLabel10, Me.ped_n})
        Me.statustrip_1.Location = New System.Drawing.Point(0, 746)
        Me.statustrip_1.Name = "statustrip_1"
        Me.statustrip_1.Size = New System.Drawing.Size(1024, 22)
        Me.statustrip_1.TabIndex = 1
        Me.statustrip_1.Text = "StatusStrip1"
        '
        'serv_num
        '
        Me.serv_num.BackColor = System.Drawing.Color.ForestGreen
        Me.serv_num.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.serv_num.BorderStyle = System.Windows.Forms.Border3DStyle.Etched
        Me.serv_num.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.serv_num.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.serv_num.Name = "serv_num"
        Me.serv_num.Size = New System.Drawing.Size(81, 17)
        Me.serv_num.Text = "Servidor Principal"
        '
        'enbolsa
        '
        Me.enbolsa.BackColor = System.Drawing.Color.Red
        Me.enbolsa.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.enbolsa.ForeColor = System.Drawing.Color.White
        Me.enbolsa.Name = "enbolsa"
        Me.enbolsa.Size = New System.Drawing.Size(41, 17)
        Me.enbolsa.Text = "En Bolsa"
        Me.enbolsa.Visible = False
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.Color.Black
        Me.ToolStripStatusLabel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.White
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(98, 17)
        Me.ToolStripStatusLabel1.Text = "ToolStripStatusLabel1"
        '
        'TicketN
        '
        Me.TicketN.BackColor = System.Drawing.Color.Black
        Me.TicketN.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TicketN.ForeColor = System.Drawing.Color.White
        Me.TicketN.Name = "TicketN"
        Me.TicketN.Size = New System.Drawing.Size(30, 17)
        Me.TicketN.Text = "Ticket"
        '
        'Nticket
        '
        Me.Nticket.BackColor = System.Drawing.Color.Black
        Me.Nticket.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.Nticket.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nticket.ForeColor = System.Drawing.Color.White
        Me.Nticket.Name = "Nticket"
        Me.Nticket.Size = New System.Drawing.Size(21, 17)
        Me.Nticket.Text = "----"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.BackColor = System.Drawing.Color.Black
        Me.ToolStripStatusLabel5.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel5.ForeColor = System.Drawing.Color.White
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(24, 17)
        Me.ToolStripStatusLabel5.Text = "TPV"
        '
        'Ntpv
        '
        Me.Ntpv.BackColor = System.Drawing.Color.Black
        Me.Ntpv.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.Ntpv.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ntpv.ForeColor = System.Drawing.Color.White
        Me.Ntpv.Name = "Ntpv"
        Me.Ntpv.Size = New System.Drawing.Size(18, 17)
        Me.Ntpv.Text = "---"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.BackColor = System.Drawing.Color.Black
        Me.ToolStripStatusLabel7.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel7.ForeColor = System.Drawing.Color.White
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(21, 17)
        Me.ToolStripStatusLabel7.Text = "Loc."
        '
        'Nlocal
        '
        Me.Nlocal.BackColor = System.Drawing.Color.Black
        Me.Nlocal.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.Nlocal.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nlocal.ForeColor = System.Drawing.Color.White
        Me.Nlocal.Name = "Nlocal"
        Me.Nlocal.Size = New System.Drawing.Size(18, 17)
        Me.Nlocal.Text = "---"
        '
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.BackColor = System.Drawing.Color.Black
        Me.ToolStripStatusLabel4.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel4.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(32, 17)
        Me.ToolStripStatusLabel4.Text = "Sesion"
        '
        'Nsesion
        '
        Me.Nsesion.BackColor = System.Drawing.Color.Black
        Me.Nsesion.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.Nsesion.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nsesion.ForeColor = System.Drawing.Color.White
        Me.Nsesion.Name = "Nsesion"
        Me.Nsesion.Size = New System.Drawing.Size(18, 17)
        Me.Nsesion.Text = "---"
        '
        'vendedor
        '
        Me.vendedor.BackColor = System.Drawing.Color.Black
        Me.vendedor.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vendedor.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.vendedor.Name = "vendedor"
        Me.vendedor.Size = New System.Drawing.Size(30, 17)
        Me.vendedor.Text = "Vend."
        '
        'Nvend
        '
        Me.Nvend.BackColor = System.Drawing.Color.Black
        Me.Nvend.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.Nvend.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nvend.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Nvend.Name = "Nvend"
        Me.Nvend.Size = New System.Drawing.Size(25, 17)
        Me.Nvend.Text = "----"
        '
        'cliente
        '
        Me.cliente.BackColor = System.Drawing.Color.Black
        Me.cliente.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cliente.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.cliente.Name = "cliente"
        Me.cliente.Size = New System.Drawing.Size(34, 17)
        Me.cliente.Text = "Cliente"
        '
        'Ncliente
        '
        Me.Ncliente.BackColor = System.Drawing.Color.Black
        Me.Ncliente.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.Ncliente.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Ncliente.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Ncliente.Name = "Ncliente"
        Me.Ncliente.Size = New System.Drawing.Size(25, 17)
        Me.Ncliente.Text = "----"
        '
        'ToolStripStatusLabel6
        '
        Me.ToolStripStatusLabel6.BackColor = System.Drawing.Color.Black
        Me.ToolStripStatusLabel6.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel6.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStripStatusLabel6.Name = "ToolStripStatusLabel6"
        Me.ToolStripStatusLabel6.Size = New System.Drawing.Size(29, 17)
        Me.ToolStripStatusLabel6.Text = "Tarifa"
        '
        'ntarifa
        '
        Me.ntarifa.BackColor = System.Drawing.Color.Black
        Me.ntarifa.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.ntarifa.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ntarifa.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.ntarifa.Name = "ntarifa"
        Me.ntarifa.Size = New System.Drawing.Size(14, 17)
        Me.ntarifa.Text = "1"
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.AccessibleDescription = "Comedor"
        Me.ToolStripStatusLabel9.BackColor = System.Drawing.Color.Black
        Me.ToolStripStatusLabel9.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel9.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(43, 17)
        Me.ToolStripStatusLabel9.Text = "Comedor"
        '
        'comedor
        '
        Me.comedor.BackColor = System.Drawing.Color.Black
        Me.comedor.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.comedor.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comedor.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.comedor.Name = "comedor"
        Me.comedor.Size = New System.Drawing.Size(14, 17)
        Me.comedor.Text = "0"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.BackColor = System.Drawing.Color.Black
        Me.ToolStripStatusLabel2.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel2.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(27, 17)
        Me.ToolStripStatusLabel2.Text = "Mesa"
        '
        'nmesa
        '
        Me.nmesa.BackColor = System.Drawing.Color.Black
        Me.nmesa.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.nmesa.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nmesa.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.nmesa.Name = "nmesa"
        Me.nmesa.Size = New System.Drawing.Size(14, 17)
        Me.nmesa.Text = "0"
        '
        'md
        '
        Me.md.BackColor = System.Drawing.Color.Black
        Me.md.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.md.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.md.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.md.Name = "md"
        Me.md.Size = New System.Drawing.Size(20, 17)
        Me.md.Text = "MD"
        Me.md.Visible = False
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.BackColor = System.Drawing.Color.Black
        Me.ToolStripStatusLabel3.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.ToolStripStatusLabel3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel3.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(169, 17)
        Me.ToolStripStatusLabel3.Text = "Velnenix Biometria © 2025"
        '
        'mp
        '
        Me.mp.ActiveLinkColor = System.Drawing.Color.Black
        Me.mp.BackColor = System.Drawing.Color.Black
        Me.mp.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mp.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.mp.Name = "mp"
        Me.mp.Size = New System.Drawing.Size(15, 17)
        Me.mp.Text = "MP"
        '
        'ToolStripStatusLabel8
        '
        Me.ToolStripStatusLabel8.BackColor = System.Drawing.Color.Black
        Me.ToolStripStatusLabel8.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.ToolStripStatusLabel8.Font = New System.Drawing.Font("Tahoma", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel8.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStripStatusLabel8.Name = "ToolStripStatusLabel8"
        Me.ToolStripStatusLabel8.Size = New System.Drawing.Size(34, 17)
        Me.ToolStripStatusLabel8.Text = "STOCK"
        Me.ToolStripStatusLabel8.Visible = False
        '
        'euros_para_punto
        '
        Me.euros_para_punto.BackColor = System.Drawing.Color.Black
        Me.euros_para_punto.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.euros_para_punto.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.euros_para_punto.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.euros_para_punto.Name = "euros_para_punto"
        Me.euros_para_punto.Size = New System.Drawing.Size(14, 17)
        Me.euros_para_punto.Text = "0"
        '
        'est_punt
        '
        Me.est_punt.BackColor = System.Drawing.Color.Black
        Me.est_punt.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.est_punt.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.est_punt.Name = "est_punt"
        Me.est_punt.Size = New System.Drawing.Size(33, 17)
        Me.est_punt.Text = "Puntos"
        '
        'ToolStripStatusLabel10
        '
        Me.ToolStripStatusLabel10.BackColor = System.Drawing.Color.Black
        Me.ToolStripStatusLabel10.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.ToolStripStatusLabel10.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel10.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.ToolStripStatusLabel10.Name = "ToolStripStatusLabel10"
        Me.ToolStripStatusLabel10.Size = New System.Drawing.Size(36, 17)
        Me.ToolStripStatusLabel10.Text = "Pedido"
        Me.ToolStripStatusLabel10.Visible = False
        '
        'ped_n
        '
        Me.ped_n.BackColor = System.Drawing.Color.Black
        Me.ped_n.Font = New System.Drawing.Font("Segoe UI", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ped_n.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.ped_n.Name = "ped_n"
        Me.ped_n.Size = New System.Drawing.Size(10, 17)
        Me.ped_n.Text = "0"
        Me.ped_n.Visible = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'TextBox1
        '
        Me.TextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox1.Location = New System.Drawing.Point(304, 3)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(635, 20)
        Me.TextBox1.TabIndex = 6
        Me.TextBox1.Text = "Familias"
        Me.TextBox1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox2
        '
        Me.TextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox2.Location = New System.Drawing.Point(304, 107)
        Me.TextBox2.Name = "TextBox2"
        Me.TextBox2.Size = New System.Drawing.Size(635, 20)
        Me.TextBox2.TabIndex = 15
        Me.TextBox2.Text = "Articulos"
        Me.TextBox2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox3
        '
        Me.TextBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox3.Location = New System.Drawing.Point(435, 424)
        Me.TextBox3.Name = "TextBox3"
        Me.TextBox3.Size = New System.Drawing.Size(501, 20)
        Me.TextBox3.TabIndex = 52
        Me.TextBox3.Text = "Operaciones"
        Me.TextBox3.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Controls.Add(Me.TabPage3)
        Me.TabControl1.Controls.Add(Me.TabPage4)
        Me.TabControl1.Controls.Add(Me.TabPage5)
        Me.TabControl1.Location = New System.Drawing.Point(7, 453)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(288, 280)
        Me.TabControl1.TabIndex = 53
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Cantidad)
        Me.TabPage1.Controls.Add(Me.Button31)
        Me.TabPage1.Controls.Add(Me.Button12)
        Me.TabPage1.Controls.Add(Me.Button50)
        Me.TabPage1.Controls.Add(Me.Button51)
        Me.TabPage1.Controls.Add(Me.Button52)
        Me.TabPage1.Controls.Add(Me.Button53)
        Me.TabPage1.Controls.Add(Me.btn_varios)
        Me.TabPage1.Controls.Add(Me.Button47)
        Me.TabPage1.Controls.Add(Me.Button48)
        Me.TabPage1.Controls.Add(Me.Button49)
        Me.TabPage1.Controls.Add(Me.Button42)
        Me.TabPage1.Controls.Add(Me.Button44)
        Me.TabPage1.Controls.Add(Me.Button45)
        Me.TabPage1.Controls.Add(Me.Button39)
        Me.TabPage1.Controls.Add(Me.Button38)
        Me.TabPage1.Controls.Add(Me.Button43)
        Me.TabPage1.Controls.Add(Me.punto_ob)
        Me.TabPage1.Controls.Add(Me.n_punt)
        Me.TabPage1.Controls.Add(Me.Panel10)
        Me.TabPage1.ForeColor = System.Drawing.Color.Black
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(280, 254)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Teclas"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'Cantidad
        '
        Me.Cantidad.BackColor = System.Drawing.SystemColors.Window
        Me.Cantidad.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.Cantidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cantidad.ForeColor = System.Drawing.Color.Black
        Me.Cantidad.Location = New System.Drawing.Point(172, 6)
        Me.Cantidad.Name = "Cantidad"
        Me.Cantidad.Size = New System.Drawing.Size(100, 15)
        Me.Cantidad.TabIndex = 19
        Me.Cantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button31
        '
        Me.Button31.BackColor = System.Drawing.Color.White
        Me.Button31.BackgroundImage = CType(resources.GetObject("Button31.BackgroundImage"), System.Drawing.Image)
        Me.Button31.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button31.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button31.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button31.Location = New System.Drawing.Point(207, 82)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(65, 55)
        Me.Button31.TabIndex = 6
        Me.Button31.Text = "DTO. de Ticket"
        Me.Button31.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.White
        Me.Button12.BackgroundImage = CType(resources.GetObject("Button12.BackgroundImage"), System.Drawing.Image)
        Me.Button12.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button12.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button12.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Location = New System.Drawing.Point(207, 26)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(65, 55)
        Me.Button12.TabIndex = 5
        Me.Button12.Text = "DTO Siguiente Linea"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button50
        '
        Me.Button50.BackColor = System.Drawing.Color.White
        Me.Button50.BackgroundImage = CType(resources.GetObject("Button50.BackgroundImage"), System.Drawing.Image)
        Me.Button50.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button50.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button50.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button50.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button50.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button50.ForeColor = System.Drawing.Color.Red
        Me.Button50.Location = New System.Drawing.Point(207, 194)
        Me.Button50.Name = "Button50"
        Me.Button50.Size = New System.Drawing.Size(65, 55)
        Me.Button50.TabIndex = 18
        Me.Button50.Text = "-"
        Me.Button50.UseVisualStyleBackColor = False
        '
        'Button51
        '
        Me.Button51.BackColor = System.Drawing.Color.White
        Me.Button51.BackgroundImage = CType(resources.GetObject("Button51.BackgroundImage"), System.Drawing.Image)
        Me.Button51.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button51.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button51.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button51.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button51.Location = New System.Drawing.Point(138, 194)
        Me.Button51.Name = "Button51"
        Me.Button51.Size = New System.Drawing.Size(65, 55)
        Me.Button51.TabIndex = 17
        Me.Button51.Text = "Borrar"
        Me.Button51.UseVisualStyleBackColor = False
        '
        'Button52
        '
        Me.Button52.BackColor = System.Drawing.Color.White
        Me.Button52.BackgroundImage = CType(resources.GetObject("Button52.BackgroundImage"), System.Drawing.Image)
        Me.Button52.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button52.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button52.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button52.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button52.Font = New System.Drawing.Font("Leelawadee UI", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button52.Location = New System.Drawing.Point(72, 194)
        Me.Button52.Name = "Button52"
        Me.Button52.Size = New System.Drawing.Size(65, 55)
        Me.Button52.TabIndex = 16
        Me.Button52.Text = ","
        Me.Button52.UseVisualStyleBackColor = False
        '
        'Button53
        '
        Me.Button53.BackColor = System.Drawing.Color.White
        Me.Button53.BackgroundImage = CType(resources.GetObject("Button53.BackgroundImage"), System.Drawing.Image)
        Me.Button53.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button53.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button53.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button53.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button53.Font = New System.Drawing.Font("Leelawadee UI", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button53.Location = New System.Drawing.Point(6, 194)
        Me.Button53.Name = "Button53"
        Me.Button53.Size = New System.Drawing.Size(65, 55)
        Me.Button53.TabIndex = 15
        Me.Button53.Text = "0"
        Me.Button53.UseVisualStyleBackColor = False
        '
        'btn_varios
        '
        Me.btn_varios.BackColor = System.Drawing.Color.White
        Me.btn_varios.BackgroundImage = CType(resources.GetObject("btn_varios.BackgroundImage"), System.Drawing.Image)
        Me.btn_varios.Enabled = False
        Me.btn_varios.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btn_varios.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btn_varios.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.btn_varios.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btn_varios.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btn_varios.Image = CType(resources.GetObject("btn_varios.Image"), System.Drawing.Image)
        Me.btn_varios.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.btn_varios.Location = New System.Drawing.Point(207, 138)
        Me.btn_varios.Name = "btn_varios"
        Me.btn_varios.Size = New System.Drawing.Size(65, 55)
        Me.btn_varios.TabIndex = 14
        Me.btn_varios.Text = "Varios"
        Me.btn_varios.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.btn_varios.UseVisualStyleBackColor = False
        '
        'Button47
        '
        Me.Button47.BackColor = System.Drawing.Color.White
        Me.Button47.BackgroundImage = CType(resources.GetObject("Button47.BackgroundImage"), System.Drawing.Image)
        Me.Button47.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button47.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button47.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button47.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button47.Font = New System.Drawing.Font("Leelawadee UI", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button47.Location = New System.Drawing.Point(138, 138)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(65, 55)
        Me.Button47.TabIndex = 13
        Me.Button47.Text = "3"
        Me.Button47.UseVisualStyleBackColor = False
        '
        'Button48
        '
        Me.Button48.BackColor = System.Drawing.Color.White
        Me.Button48.BackgroundImage = CType(resources.GetObject("Button48.BackgroundImage"), System.Drawing.Image)
        Me.Button48.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button48.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button48.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button48.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button48.Font = New System.Drawing.Font("Leelawadee UI", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button48.Location = New System.Drawing.Point(72, 138)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(65, 55)
        Me.Button48.TabIndex = 12
        Me.Button48.Text = "2"
        Me.Button48.UseVisualStyleBackColor = False
        '
        'Button49
        '
        Me.Button49.BackColor = System.Drawing.Color.White
        Me.Button49.BackgroundImage = CType(resources.GetObject("Button49.BackgroundImage"), System.Drawing.Image)
        Me.Button49.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button49.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button49.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button49.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button49.Font = New System.Drawing.Font("Leelawadee UI", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button49.Location = New System.Drawing.Point(6, 138)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(65, 55)
        Me.Button49.TabIndex = 11
        Me.Button49.Text = "1"
        Me.Button49.UseVisualStyleBackColor = False
        '
        'Button42
        '
        Me.Button42.BackColor = System.Drawing.Color.White
        Me.Button42.BackgroundImage = CType(resources.GetObject("Button42.BackgroundImage"), System.Drawing.Image)
        Me.Button42.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button42.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button42.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button42.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()
        InitializeComponentPart6()
    End Sub
End Class
