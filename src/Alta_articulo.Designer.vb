Partial Class alta_articulo
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.pos = New System.Windows.Forms.TextBox()
        Me.pag = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.referencia = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.desc = New System.Windows.Forms.TextBox()
        Me.cod = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Precio = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.CheckBox77 = New System.Windows.Forms.CheckBox()
        Me.CheckImpr_cocina_2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox13 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.CheckBox11 = New System.Windows.Forms.CheckBox()
        Me.CheckImpr_cocina = New System.Windows.Forms.CheckBox()
        Me.cant_promo3x2 = New System.Windows.Forms.TextBox()
        Me.CheckBox10 = New System.Windows.Forms.CheckBox()
        Me.CheckBox9 = New System.Windows.Forms.CheckBox()
        Me.CheckBox8 = New System.Windows.Forms.CheckBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.min_gratu = New System.Windows.Forms.TextBox()
        Me.min_min = New System.Windows.Forms.TextBox()
        Me.Label95 = New System.Windows.Forms.Label()
        Me.Label94 = New System.Windows.Forms.Label()
        Me.tari_minutos = New System.Windows.Forms.CheckBox()
        Me.n_max_tarifas = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.aviso_version = New System.Windows.Forms.Label()
        Me.pc1 = New System.Windows.Forms.TextBox()
        Me.ps1 = New System.Windows.Forms.TextBox()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.pc9 = New System.Windows.Forms.TextBox()
        Me.ps9 = New System.Windows.Forms.TextBox()
        Me.pc8 = New System.Windows.Forms.TextBox()
        Me.ps8 = New System.Windows.Forms.TextBox()
        Me.pc7 = New System.Windows.Forms.TextBox()
        Me.ps7 = New System.Windows.Forms.TextBox()
        Me.pc6 = New System.Windows.Forms.TextBox()
        Me.ps6 = New System.Windows.Forms.TextBox()
        Me.pc5 = New System.Windows.Forms.TextBox()
        Me.ps5 = New System.Windows.Forms.TextBox()
        Me.pc4 = New System.Windows.Forms.TextBox()
        Me.ps4 = New System.Windows.Forms.TextBox()
        Me.pc3 = New System.Windows.Forms.TextBox()
        Me.ps3 = New System.Windows.Forms.TextBox()
        Me.pc2 = New System.Windows.Forms.TextBox()
        Me.ps2 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Label153 = New System.Windows.Forms.Label()
        Me.c30 = New System.Windows.Forms.TextBox()
        Me.ci30 = New System.Windows.Forms.ComboBox()
        Me.Label154 = New System.Windows.Forms.Label()
        Me.c29 = New System.Windows.Forms.TextBox()
        Me.ci29 = New System.Windows.Forms.ComboBox()
        Me.Label155 = New System.Windows.Forms.Label()
        Me.c28 = New System.Windows.Forms.TextBox()
        Me.ci28 = New System.Windows.Forms.ComboBox()
        Me.Label156 = New System.Windows.Forms.Label()
        Me.c27 = New System.Windows.Forms.TextBox()
        Me.ci27 = New System.Windows.Forms.ComboBox()
        Me.Label157 = New System.Windows.Forms.Label()
        Me.c26 = New System.Windows.Forms.TextBox()
        Me.ci26 = New System.Windows.Forms.ComboBox()
        Me.Label158 = New System.Windows.Forms.Label()
        Me.c25 = New System.Windows.Forms.TextBox()
        Me.ci25 = New System.Windows.Forms.ComboBox()
        Me.Label159 = New System.Windows.Forms.Label()
        Me.c24 = New System.Windows.Forms.TextBox()
        Me.ci24 = New System.Windows.Forms.ComboBox()
        Me.Label160 = New System.Windows.Forms.Label()
        Me.c23 = New System.Windows.Forms.TextBox()
        Me.ci23 = New System.Windows.Forms.ComboBox()
        Me.Label161 = New System.Windows.Forms.Label()
        Me.c22 = New System.Windows.Forms.TextBox()
        Me.ci22 = New System.Windows.Forms.ComboBox()
        Me.Label162 = New System.Windows.Forms.Label()
        Me.c21 = New System.Windows.Forms.TextBox()
        Me.ci21 = New System.Windows.Forms.ComboBox()
        Me.Label163 = New System.Windows.Forms.Label()
        Me.Label164 = New System.Windows.Forms.Label()
        Me.Label165 = New System.Windows.Forms.Label()
        Me.Label149 = New System.Windows.Forms.Label()
        Me.c20 = New System.Windows.Forms.TextBox()
        Me.ci20 = New System.Windows.Forms.ComboBox()
        Me.Label151 = New System.Windows.Forms.Label()
        Me.c19 = New System.Windows.Forms.TextBox()
        Me.ci19 = New System.Windows.Forms.ComboBox()
        Me.Label152 = New System.Windows.Forms.Label()
        Me.c18 = New System.Windows.Forms.TextBox()
        Me.ci18 = New System.Windows.Forms.ComboBox()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.c17 = New System.Windows.Forms.TextBox()
        Me.ci17 = New System.Windows.Forms.ComboBox()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.c16 = New System.Windows.Forms.TextBox()
        Me.ci16 = New System.Windows.Forms.ComboBox()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.c15 = New System.Windows.Forms.TextBox()
        Me.ci15 = New System.Windows.Forms.ComboBox()
        Me.Label46 = New System.Windows.Forms.Label()
        Me.c14 = New System.Windows.Forms.TextBox()
        Me.ci14 = New System.Windows.Forms.ComboBox()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.c13 = New System.Windows.Forms.TextBox()
        Me.ci13 = New System.Windows.Forms.ComboBox()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.c12 = New System.Windows.Forms.TextBox()
        Me.ci12 = New System.Windows.Forms.ComboBox()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.c11 = New System.Windows.Forms.TextBox()
        Me.ci11 = New System.Windows.Forms.ComboBox()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.c10 = New System.Windows.Forms.TextBox()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.ci10 = New System.Windows.Forms.ComboBox()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.c9 = New System.Windows.Forms.TextBox()
        Me.ci9 = New System.Windows.Forms.ComboBox()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.c8 = New System.Windows.Forms.TextBox()
        Me.ci8 = New System.Windows.Forms.ComboBox()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.c7 = New System.Windows.Forms.TextBox()
        Me.ci7 = New System.Windows.Forms.ComboBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.c6 = New System.Windows.Forms.TextBox()
        Me.ci6 = New System.Windows.Forms.ComboBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.c5 = New System.Windows.Forms.TextBox()
        Me.ci5 = New System.Windows.Forms.ComboBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.c4 = New System.Windows.Forms.TextBox()
        Me.ci4 = New System.Windows.Forms.ComboBox()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.c3 = New System.Windows.Forms.TextBox()
        Me.ci3 = New System.Windows.Forms.ComboBox()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.c2 = New System.Windows.Forms.TextBox()
        Me.ci2 = New System.Windows.Forms.ComboBox()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.c1 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ci1 = New System.Windows.Forms.ComboBox()
        Me.TabPage3 = New System.Windows.Forms.TabPage()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.Label56 = New System.Windows.Forms.Label()
        Me.Label57 = New System.Windows.Forms.Label()
        Me.Label58 = New System.Windows.Forms.Label()
        Me.Label59 = New System.Windows.Forms.Label()
        Me.Label60 = New System.Windows.Forms.Label()
        Me.Label61 = New System.Windows.Forms.Label()
        Me.tpc9 = New System.Windows.Forms.TextBox()
        Me.tps9 = New System.Windows.Forms.TextBox()
        Me.tpc8 = New System.Windows.Forms.TextBox()
        Me.tps8 = New System.Windows.Forms.TextBox()
        Me.tpc7 = New System.Windows.Forms.TextBox()
        Me.tps7 = New System.Windows.Forms.TextBox()
        Me.tpc6 = New System.Windows.Forms.TextBox()
        Me.tps6 = New System.Windows.Forms.TextBox()
        Me.tpc5 = New System.Windows.Forms.TextBox()
        Me.tps5 = New System.Windows.Forms.TextBox()
        Me.tpc4 = New System.Windows.Forms.TextBox()
        Me.tps4 = New System.Windows.Forms.TextBox()
        Me.tpc3 = New System.Windows.Forms.TextBox()
        Me.tps3 = New System.Windows.Forms.TextBox()
        Me.tpc2 = New System.Windows.Forms.TextBox()
        Me.tps2 = New System.Windows.Forms.TextBox()
        Me.tpc1 = New System.Windows.Forms.TextBox()
        Me.tps1 = New System.Windows.Forms.TextBox()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.TabPage4 = New System.Windows.Forms.TabPage()
        Me.Label62 = New System.Windows.Forms.Label()
        Me.Label63 = New System.Windows.Forms.Label()
        Me.Label64 = New System.Windows.Forms.Label()
        Me.Label65 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.Label67 = New System.Windows.Forms.Label()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label69 = New System.Windows.Forms.Label()
        Me.Label70 = New System.Windows.Forms.Label()
        Me.cpc9 = New System.Windows.Forms.TextBox()
        Me.cps9 = New System.Windows.Forms.TextBox()
        Me.cpc8 = New System.Windows.Forms.TextBox()
        Me.cps8 = New System.Windows.Forms.TextBox()
        Me.cpc7 = New System.Windows.Forms.TextBox()
        Me.cps7 = New System.Windows.Forms.TextBox()
        Me.cpc6 = New System.Windows.Forms.TextBox()
        Me.cps6 = New System.Windows.Forms.TextBox()
        Me.cpc5 = New System.Windows.Forms.TextBox()
        Me.cps5 = New System.Windows.Forms.TextBox()
        Me.cpc4 = New System.Windows.Forms.TextBox()
        Me.cps4 = New System.Windows.Forms.TextBox()
        Me.cpc3 = New System.Windows.Forms.TextBox()
        Me.cps3 = New System.Windows.Forms.TextBox()
        Me.cpc2 = New System.Windows.Forms.TextBox()
        Me.cps2 = New System.Windows.Forms.TextBox()
        Me.cpc1 = New System.Windows.Forms.TextBox()
        Me.cps1 = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.TabPage5 = New System.Windows.Forms.TabPage()
        Me.aviso_3 = New System.Windows.Forms.Label()
        Me.Label93 = New System.Windows.Forms.Label()
        Me.cant_ingre_9 = New System.Windows.Forms.TextBox()
        Me.ingre_9 = New System.Windows.Forms.ComboBox()
        Me.Label92 = New System.Windows.Forms.Label()
        Me.cant_ingre_8 = New System.Windows.Forms.TextBox()
        Me.ingre_8 = New System.Windows.Forms.ComboBox()
        Me.Label91 = New System.Windows.Forms.Label()
        Me.cant_ingre_7 = New System.Windows.Forms.TextBox()
        Me.ingre_7 = New System.Windows.Forms.ComboBox()
        Me.Label90 = New System.Windows.Forms.Label()
        Me.cant_ingre_6 = New System.Windows.Forms.TextBox()
        Me.ingre_6 = New System.Windows.Forms.ComboBox()
        Me.Label89 = New System.Windows.Forms.Label()
        Me.cant_ingre_5 = New System.Windows.Forms.TextBox()
        Me.ingre_5 = New System.Windows.Forms.ComboBox()
        Me.Label88 = New System.Windows.Forms.Label()
        Me.cant_ingre_4 = New System.Windows.Forms.TextBox()
        Me.ingre_4 = New System.Windows.Forms.ComboBox()
        Me.Label87 = New System.Windows.Forms.Label()
        Me.cant_ingre_3 = New System.Windows.Forms.TextBox()
        Me.ingre_3 = New System.Windows.Forms.ComboBox()
        Me.Label86 = New System.Windows.Forms.Label()
        Me.cant_ingre_2 = New System.Windows.Forms.TextBox()
        Me.ingre_2 = New System.Windows.Forms.ComboBox()
        Me.Label85 = New System.Windows.Forms.Label()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.medida = New System.Windows.Forms.TextBox()
        Me.Unidades = New System.Windows.Forms.RadioButton()
        Me.ltr = New System.Windows.Forms.RadioButton()
        Me.Kg = New System.Windows.Forms.RadioButton()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.cant_ingre = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ingre_1 = New System.Windows.Forms.ComboBox()
        Me.TabPage6 = New System.Windows.Forms.TabPage()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.mostrar_carta = New System.Windows.Forms.CheckBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.descripcion_alta = New System.Windows.Forms.TextBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.img_cal_nom2 = New System.Windows.Forms.Label()
        Me.rut_img_calidad = New System.Windows.Forms.Label()
        Me.imagen_calidad_red = New System.Windows.Forms.PictureBox()
        Me.otr = New System.Windows.Forms.TabPage()
        Me.CheckBox14 = New System.Windows.Forms.CheckBox()
        Me.MC1 = New System.Windows.Forms.MonthCalendar()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Button35 = New System.Windows.Forms.Button()
        Me.PictureBox20 = New System.Windows.Forms.PictureBox()
        Me.F_m_desempeño = New System.Windows.Forms.MaskedTextBox()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.Label175 = New System.Windows.Forms.Label()
        Me.tel_empe = New System.Windows.Forms.Label()
        Me.p_empe = New System.Windows.Forms.Label()
        Me.l_empe = New System.Windows.Forms.Label()
        Me.d_empe = New System.Windows.Forms.Label()
        Me.Label174 = New System.Windows.Forms.Label()
        Me.Label173 = New System.Windows.Forms.Label()
        Me.Label172 = New System.Windows.Forms.Label()
        Me.Button34 = New System.Windows.Forms.Button()
        Me.Label169 = New System.Windows.Forms.Label()
        Me.Label170 = New System.Windows.Forms.Label()
        Me.Label171 = New System.Windows.Forms.Label()
        Me.dni_empe = New System.Windows.Forms.Label()
        Me.id_empe = New System.Windows.Forms.Label()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.n_empe = New System.Windows.Forms.Label()
        Me.Label168 = New System.Windows.Forms.Label()
        Me.pcp = New System.Windows.Forms.TextBox()
        Me.psp = New System.Windows.Forms.TextBox()
        Me.Label81 = New System.Windows.Forms.Label()
        Me.Label82 = New System.Windows.Forms.Label()
        Me.Label79 = New System.Windows.Forms.Label()
        Me.ref_prove = New System.Windows.Forms.TextBox()
        Me.Beneficio = New System.Windows.Forms.TextBox()
        Me.Label80 = New System.Windows.Forms.Label()
        Me.TabPage8 = New System.Windows.Forms.TabPage()
        Me.id_tag_m = New System.Windows.Forms.Label()
        Me.Label96 = New System.Windows.Forms.Label()
        Me.CheckBox6 = New System.Windows.Forms.CheckBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.RadioButton3 = New System.Windows.Forms.RadioButton()
        Me.RadioButton4 = New System.Windows.Forms.RadioButton()
        Me.Button20 = New System.Windows.Forms.Button()
        Me.Button21 = New System.Windows.Forms.Button()
        Me.RadioButton2 = New System.Windows.Forms.RadioButton()
        Me.RadioButton1 = New System.Windows.Forms.RadioButton()
        Me.Label97 = New System.Windows.Forms.Label()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.tag_n_m = New System.Windows.Forms.TextBox()
        Me.Label98 = New System.Windows.Forms.Label()
        Me.DataGrid1 = New System.Windows.Forms.DataGridView()
        Me.Button23 = New System.Windows.Forms.Button()
        Me.Label99 = New System.Windows.Forms.Label()
        Me.tag_n = New System.Windows.Forms.TextBox()
        Me.TabPage9 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label134 = New System.Windows.Forms.Label()
        Me.Label356 = New System.Windows.Forms.Label()
        Me.Label357 = New System.Windows.Forms.Label()
        Me.Label354 = New System.Windows.Forms.Label()
        Me.Label355 = New System.Windows.Forms.Label()
        Me.Label352 = New System.Windows.Forms.Label()
        Me.Label353 = New System.Windows.Forms.Label()
        Me.Label350 = New System.Windows.Forms.Label()
        Me.Label351 = New System.Windows.Forms.Label()
        Me.Label348 = New System.Windows.Forms.Label()
        Me.Label349 = New System.Windows.Forms.Label()
        Me.Label346 = New System.Windows.Forms.Label()
        Me.Label347 = New System.Windows.Forms.Label()
        Me.Label344 = New System.Windows.Forms.Label()
        Me.Label345 = New System.Windows.Forms.Label()
        Me.Label133 = New System.Windows.Forms.Label()
        Me.Label132 = New System.Windows.Forms.Label()
        Me.Label131 = New System.Windows.Forms.Label()
        Me.Label130 = New System.Windows.Forms.Label()
        Me.Label129 = New System.Windows.Forms.Label()
        Me.Label128 = New System.Windows.Forms.Label()
        Me.Label127 = New System.Windows.Forms.Label()
        Me.Label119 = New System.Windows.Forms.Label()
        Me.Label118 = New System.Windows.Forms.Label()
        Me.pb_grupo2 = New System.Windows.Forms.ComboBox()
        Me.Label117 = New System.Windows.Forms.Label()
        Me.pb_grupo = New System.Windows.Forms.ComboBox()
        Me.pbt1cr = New System.Windows.Forms.TextBox()
        Me.pbt9cr = New System.Windows.Forms.TextBox()
        Me.pbt8cr = New System.Windows.Forms.TextBox()
        Me.pbt7cr = New System.Windows.Forms.TextBox()
        Me.pbt6cr = New System.Windows.Forms.TextBox()
        Me.pbt5cr = New System.Windows.Forms.TextBox()
        Me.pbt4cr = New System.Windows.Forms.TextBox()
        Me.pbt3cr = New System.Windows.Forms.TextBox()
        Me.pbt2cr = New System.Windows.Forms.TextBox()
        Me.Label116 = New System.Windows.Forms.Label()
        Me.pbt1imp_vari = New System.Windows.Forms.TextBox()
        Me.pbt9imp_vari = New System.Windows.Forms.TextBox()
        Me.pbt8imp_vari = New System.Windows.Forms.TextBox()
        Me.pbt7imp_vari = New System.Windows.Forms.TextBox()
        Me.pbt6imp_vari = New System.Windows.Forms.TextBox()
        Me.pbt5imp_vari = New System.Windows.Forms.TextBox()
        Me.pbt4imp_vari = New System.Windows.Forms.TextBox()
        Me.pbt3imp_vari = New System.Windows.Forms.TextBox()
        Me.pbt2imp_vari = New System.Windows.Forms.TextBox()
        Me.Label115 = New System.Windows.Forms.Label()
        Me.pbt1T = New System.Windows.Forms.TextBox()
        Me.pbt9T = New System.Windows.Forms.TextBox()
        Me.pbt8T = New System.Windows.Forms.TextBox()
        Me.pbt7T = New System.Windows.Forms.TextBox()
        Me.pbt6T = New System.Windows.Forms.TextBox()
        Me.pbt5T = New System.Windows.Forms.TextBox()
        Me.pbt4T = New System.Windows.Forms.TextBox()
        Me.pbt3T = New System.Windows.Forms.TextBox()
        Me.pbt2T = New System.Windows.Forms.TextBox()
        Me.Label114 = New System.Windows.Forms.Label()
        Me.pbt1Umax = New System.Windows.Forms.TextBox()
        Me.pbt1Umin = New System.Windows.Forms.TextBox()
        Me.pbt9Umax = New System.Windows.Forms.TextBox()
        Me.pbt9Umin = New System.Windows.Forms.TextBox()
        Me.pbt8Umax = New System.Windows.Forms.TextBox()
        Me.pbt8Umin = New System.Windows.Forms.TextBox()
        Me.pbt7Umax = New System.Windows.Forms.TextBox()
        Me.pbt7Umin = New System.Windows.Forms.TextBox()
        Me.pbt6Umax = New System.Windows.Forms.TextBox()
        Me.pbt6Umin = New System.Windows.Forms.TextBox()
        Me.pbt5Umax = New System.Windows.Forms.TextBox()
        Me.pbt5Umin = New System.Windows.Forms.TextBox()
        Me.pbt4Umax = New System.Windows.Forms.TextBox()
        Me.pbt4Umin = New System.Windows.Forms.TextBox()
        Me.pbt3Umax = New System.Windows.Forms.TextBox()
        Me.pbt3Umin = New System.Windows.Forms.TextBox()
        Me.pbt2Umax = New System.Windows.Forms.TextBox()
        Me.pbt2Umin = New System.Windows.Forms.TextBox()
        Me.Label112 = New System.Windows.Forms.Label()
        Me.Label113 = New System.Windows.Forms.Label()
        Me.pbt1max = New System.Windows.Forms.TextBox()
        Me.pbt1min = New System.Windows.Forms.TextBox()
        Me.Label100 = New System.Windows.Forms.Label()
        Me.Label101 = New System.Windows.Forms.Label()
        Me.Label102 = New System.Windows.Forms.Label()
        Me.Label103 = New System.Windows.Forms.Label()
        Me.Label104 = New System.Windows.Forms.Label()
        Me.Label105 = New System.Windows.Forms.Label()
        Me.Label106 = New System.Windows.Forms.Label()
        Me.Label107 = New System.Windows.Forms.Label()
        Me.Label108 = New System.Windows.Forms.Label()
        Me.pbt9max = New System.Windows.Forms.TextBox()
        Me.pbt9min = New System.Windows.Forms.TextBox()
        Me.pbt8max = New System.Windows.Forms.TextBox()
        Me.pbt8min = New System.Windows.Forms.TextBox()
        Me.pbt7max = New System.Windows.Forms.TextBox()
        Me.pbt7min = New System.Windows.Forms.TextBox()
        Me.pbt6max = New System.Windows.Forms.TextBox()
        Me.pbt6min = New System.Windows.Forms.TextBox()
        Me.pbt5max = New System.Windows.Forms.TextBox()
        Me.pbt5min = New System.Windows.Forms.TextBox()
        Me.pbt4max = New System.Windows.Forms.TextBox()
        Me.pbt4min = New System.Windows.Forms.TextBox()
        Me.pbt3max = New System.Windows.Forms.TextBox()
        Me.pbt3min = New System.Windows.Forms.TextBox()
        Me.pbt2max = New System.Windows.Forms.TextBox()
        Me.pbt2min = New System.Windows.Forms.TextBox()
        Me.Label109 = New System.Windows.Forms.Label()
        Me.Label110 = New System.Windows.Forms.Label()
        Me.Label111 = New System.Windows.Forms.Label()
        Me.TabPage10 = New System.Windows.Forms.TabPage()
        Me.DR = New System.Windows.Forms.ComboBox()
        Me.Label121 = New System.Windows.Forms.Label()
        Me.MR = New System.Windows.Forms.TextBox()
        Me.Label120 = New System.Windows.Forms.Label()
        Me.TabPage11 = New System.Windows.Forms.TabPage()
        Me.cant_Art = New System.Windows.Forms.TextBox()
        Me.desc_art = New System.Windows.Forms.Label()
        Me.id_Art = New System.Windows.Forms.Label()
        Me.id_lote = New System.Windows.Forms.Label()
        Me.Label126 = New System.Windows.Forms.Label()
        Me.Label125 = New System.Windows.Forms.Label()
        Me.Label124 = New System.Windows.Forms.Label()
        Me.Label123 = New System.Windows.Forms.Label()
        Me.Button26 = New System.Windows.Forms.Button()
        Me.Button25 = New System.Windows.Forms.Button()
        Me.Button24 = New System.Windows.Forms.Button()
        Me.DataGrid4 = New System.Windows.Forms.DataGridView()
        Me.Label122 = New System.Windows.Forms.Label()
        Me.TabPage12 = New System.Windows.Forms.TabPage()
        Me.n_tratamiento = New System.Windows.Forms.TextBox()
        Me.Label141 = New System.Windows.Forms.Label()
        Me.id_tra = New System.Windows.Forms.Label()
        Me.Label142 = New System.Windows.Forms.Label()
        Me.Button27 = New System.Windows.Forms.Button()
        Me.Button28 = New System.Windows.Forms.Button()
        Me.Button29 = New System.Windows.Forms.Button()
        Me.DataGrid5 = New System.Windows.Forms.DataGridView()
        Me.Label140 = New System.Windows.Forms.Label()
        Me.especie = New System.Windows.Forms.TextBox()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.p_tratamiento = New System.Windows.Forms.TextBox()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.t_e_l = New System.Windows.Forms.TextBox()
        Me.t_e_c_h = New System.Windows.Forms.TextBox()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.TabPage13 = New System.Windows.Forms.TabPage()
        Me.Label150 = New System.Windows.Forms.Label()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.c_ingtc = New System.Windows.Forms.Label()
        Me.Button32 = New System.Windows.Forms.Button()
        Me.Button31 = New System.Windows.Forms.Button()
        Me.cbpm = New System.Windows.Forms.TextBox()
        Me.ccolorm = New System.Windows.Forms.ComboBox()
        Me.ttallam = New System.Windows.Forms.ComboBox()
        Me.Label146 = New System.Windows.Forms.Label()
        Me.Label147 = New System.Windows.Forms.Label()
        Me.Label148 = New System.Windows.Forms.Label()
        Me.Añadir = New System.Windows.Forms.GroupBox()
        Me.Button30 = New System.Windows.Forms.Button()
        Me.cbp = New System.Windows.Forms.TextBox()
        Me.ccolor = New System.Windows.Forms.ComboBox()
        Me.ttalla = New System.Windows.Forms.ComboBox()
        Me.Label145 = New System.Windows.Forms.Label()
        Me.Label144 = New System.Windows.Forms.Label()
        Me.Label143 = New System.Windows.Forms.Label()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.iva = New System.Windows.Forms.ComboBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.fam1 = New System.Windows.Forms.ComboBox()
        Me.nom2 = New System.Windows.Forms.Label()
        Me.fam2 = New System.Windows.Forms.ComboBox()
        Me.fam3 = New System.Windows.Forms.ComboBox()
        Me.fam4 = New System.Windows.Forms.ComboBox()
        Me.fam5 = New System.Windows.Forms.ComboBox()
        Me.fam9 = New System.Windows.Forms.ComboBox()
        Me.fam8 = New System.Windows.Forms.ComboBox()
        Me.fam7 = New System.Windows.Forms.ComboBox()
        Me.fam6 = New System.Windows.Forms.ComboBox()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.fam10 = New System.Windows.Forms.ComboBox()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.codigo_de_barras = New System.Windows.Forms.TextBox()
        Me.nfam = New System.Windows.Forms.Label()
        Me.pos2 = New System.Windows.Forms.TextBox()
        Me.pag2 = New System.Windows.Forms.TextBox()
        Me.pos3 = New System.Windows.Forms.TextBox()
        Me.pag3 = New System.Windows.Forms.TextBox()
        Me.pos4 = New System.Windows.Forms.TextBox()
        Me.pag4 = New System.Windows.Forms.TextBox()
        Me.pos5 = New System.Windows.Forms.TextBox()
        Me.pag5 = New System.Windows.Forms.TextBox()
        Me.pos6 = New System.Windows.Forms.TextBox()
        Me.pag6 = New System.Windows.Forms.TextBox()
        Me.pos7 = New System.Windows.Forms.TextBox()
        Me.pag7 = New System.Windows.Forms.TextBox()
        Me.pos8 = New System.Windows.Forms.TextBox()
        Me.pag8 = New System.Windows.Forms.TextBox()
        Me.pos9 = New System.Windows.Forms.TextBox()
        Me.pag9 = New System.Windows.Forms.TextBox()
        Me.pos10 = New System.Windows.Forms.TextBox()
        Me.pag10 = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Fabricante = New System.Windows.Forms.TextBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.prove = New System.Windows.Forms.ComboBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.cod_prove = New System.Windows.Forms.TextBox()
        Me.n_max_art = New System.Windows.Forms.Label()
        Me.Label84 = New System.Windows.Forms.Label()
        Me.Button19 = New System.Windows.Forms.Button()
        Me.subfam = New System.Windows.Forms.Panel()
        Me.subfam10 = New System.Windows.Forms.ComboBox()
        Me.subfam9 = New System.Windows.Forms.ComboBox()
        Me.subfam8 = New System.Windows.Forms.ComboBox()
        Me.subfam7 = New System.Windows.Forms.ComboBox()
        Me.subfam6 = New System.Windows.Forms.ComboBox()
        Me.subfam5 = New System.Windows.Forms.ComboBox()
        Me.subfam4 = New System.Windows.Forms.ComboBox()
        Me.subfam3 = New System.Windows.Forms.ComboBox()
        Me.subfam2 = New System.Windows.Forms.ComboBox()
        Me.subfam1 = New System.Windows.Forms.ComboBox()
        Me.Label166 = New System.Windows.Forms.Label()
        Me.Label167 = New System.Windows.Forms.Label()
        Me.Button18 = New System.Windows.Forms.Button()
        Me.Button17 = New System.Windows.Forms.Button()
        Me.imagen_Calidad = New System.Windows.Forms.PictureBox()
        Me.imagenred = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.n_art_act = New System.Windows.Forms.Label()
        Me.Label177 = New System.Windows.Forms.Label()
        Me.Precio.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.TabPage3.SuspendLayout()
        Me.TabPage4.SuspendLayout()
        Me.TabPage5.SuspendLayout()
        Me.TabPage6.SuspendLayout()
        CType(Me.imagen_calidad_red, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.otr.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox3.SuspendLayout()
        Me.TabPage8.SuspendLayout()
        Me.Panel1.SuspendLayout()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage9.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.TabPage10.SuspendLayout()
        Me.TabPage11.SuspendLayout()
        CType(Me.DataGrid4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage12.SuspendLayout()
        CType(Me.DataGrid5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabPage13.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Añadir.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.subfam.SuspendLayout()
        CType(Me.imagen_Calidad, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imagenred, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.Button4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Location = New System.Drawing.Point(813, 593)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(129, 32)
        Me.Button4.TabIndex = 34
        Me.Button4.Text = "Cancelar"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'pos
        '
        Me.pos.Enabled = False
        Me.pos.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pos.Location = New System.Drawing.Point(907, 26)
        Me.pos.Name = "pos"
        Me.pos.Size = New System.Drawing.Size(25, 18)
        Me.pos.TabIndex = 32
        '
        'pag
        '
        Me.pag.Enabled = False
        Me.pag.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pag.Location = New System.Drawing.Point(876, 26)
        Me.pag.Name = "pag"
        Me.pag.Size = New System.Drawing.Size(25, 18)
        Me.pag.TabIndex = 31
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(8, 228)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 13)
        Me.Label5.TabIndex = 28
        Me.Label5.Text = "Ruta Imagen:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(7, 78)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 13)
        Me.Label4.TabIndex = 27
        Me.Label4.Text = "Descripcion:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(8, 29)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(62, 13)
        Me.Label3.TabIndex = 26
        Me.Label3.Text = "Referencia:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(8, 6)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 13)
        Me.Label2.TabIndex = 25
        Me.Label2.Text = "Codigo Interno:"
        '
        'referencia
        '
        Me.referencia.Location = New System.Drawing.Point(85, 26)
        Me.referencia.MaxLength = 40
        Me.referencia.Name = "referencia"
        Me.referencia.Size = New System.Drawing.Size(79, 20)
        Me.referencia.TabIndex = 24
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(115, 229)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(16, 13)
        Me.Label1.TabIndex = 23
        Me.Label1.Text = "---"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(10, 593)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(122, 32)
        Me.Button2.TabIndex = 22
        Me.Button2.Text = "Guardar"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'desc
        '
        Me.desc.BackColor = System.Drawing.Color.LightCoral
        Me.desc.Location = New System.Drawing.Point(85, 74)
        Me.desc.MaxLength = 35
        Me.desc.Name = "desc"
        Me.desc.Size = New System.Drawing.Size(246, 20)
        Me.desc.TabIndex = 21
        '
        'cod
        '
        Me.cod.Enabled = False
        Me.cod.Location = New System.Drawing.Point(86, 3)
        Me.cod.Name = "cod"
        Me.cod.Size = New System.Drawing.Size(46, 20)
        Me.cod.TabIndex = 20
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(15, 197)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(192, 29)
        Me.Button1.TabIndex = 18
        Me.Button1.Text = "Seleccionar Imagen"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Checked = True
        Me.CheckBox1.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.Location = New System.Drawing.Point(293, 122)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(56, 17)
        Me.CheckBox1.TabIndex = 36
        Me.CheckBox1.Text = "Activo"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'Precio
        '
        Me.Precio.Controls.Add(Me.TabPage1)
        Me.Precio.Controls.Add(Me.TabPage2)
        Me.Precio.Controls.Add(Me.TabPage3)
        Me.Precio.Controls.Add(Me.TabPage4)
        Me.Precio.Controls.Add(Me.TabPage5)
        Me.Precio.Controls.Add(Me.TabPage6)
        Me.Precio.Controls.Add(Me.otr)
        Me.Precio.Controls.Add(Me.TabPage8)
        Me.Precio.Controls.Add(Me.TabPage9)
        Me.Precio.Controls.Add(Me.TabPage10)
        Me.Precio.Controls.Add(Me.TabPage11)
        Me.Precio.Controls.Add(Me.TabPage12)
        Me.Precio.Controls.Add(Me.TabPage13)
        Me.Precio.Location = New System.Drawing.Point(11, 252)
        Me.Precio.Name = "Precio"
        Me.Precio.SelectedIndex = 0
        Me.Precio.Size = New System.Drawing.Size(928, 336)
        Me.Precio.TabIndex = 37
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.CheckBox77)
        Me.TabPage1.Controls.Add(Me.CheckImpr_cocina_2)
        Me.TabPage1.Controls.Add(Me.CheckBox13)
        Me.TabPage1.Controls.Add(Me.CheckBox12)
        Me.TabPage1.Controls.Add(Me.CheckBox11)
        Me.TabPage1.Controls.Add(Me.CheckImpr_cocina)
        Me.TabPage1.Controls.Add(Me.cant_promo3x2)
        Me.TabPage1.Controls.Add(Me.CheckBox10)
        Me.TabPage1.Controls.Add(Me.CheckBox9)
        Me.TabPage1.Controls.Add(Me.CheckBox8)
        Me.TabPage1.Controls.Add(Me.CheckBox7)
        Me.TabPage1.Controls.Add(Me.min_gratu)
        Me.TabPage1.Controls.Add(Me.min_min)
        Me.TabPage1.Controls.Add(Me.Label95)
        Me.TabPage1.Controls.Add(Me.Label94)
        Me.TabPage1.Controls.Add(Me.tari_minutos)
        Me.TabPage1.Controls.Add(Me.n_max_tarifas)
        Me.TabPage1.Controls.Add(Me.Label83)
        Me.TabPage1.Controls.Add(Me.aviso_version)
        Me.TabPage1.Controls.Add(Me.pc1)
        Me.TabPage1.Controls.Add(Me.ps1)
        Me.TabPage1.Controls.Add(Me.CheckBox4)
        Me.TabPage1.Controls.Add(Me.CheckBox3)
        Me.TabPage1.Controls.Add(Me.CheckBox2)
        Me.TabPage1.Controls.Add(Me.Label20)
        Me.TabPage1.Controls.Add(Me.Label19)
        Me.TabPage1.Controls.Add(Me.Label18)
        Me.TabPage1.Controls.Add(Me.Label17)
        Me.TabPage1.Controls.Add(Me.Label16)
        Me.TabPage1.Controls.Add(Me.Label15)
        Me.TabPage1.Controls.Add(Me.Label14)
        Me.TabPage1.Controls.Add(Me.Label13)
        Me.TabPage1.Controls.Add(Me.Label12)
        Me.TabPage1.Controls.Add(Me.pc9)
        Me.TabPage1.Controls.Add(Me.ps9)
        Me.TabPage1.Controls.Add(Me.pc8)
        Me.TabPage1.Controls.Add(Me.ps8)
        Me.TabPage1.Controls.Add(Me.pc7)
        Me.TabPage1.Controls.Add(Me.ps7)
        Me.TabPage1.Controls.Add(Me.pc6)
        Me.TabPage1.Controls.Add(Me.ps6)
        Me.TabPage1.Controls.Add(Me.pc5)
        Me.TabPage1.Controls.Add(Me.ps5)
        Me.TabPage1.Controls.Add(Me.pc4)
        Me.TabPage1.Controls.Add(Me.ps4)
        Me.TabPage1.Controls.Add(Me.pc3)
        Me.TabPage1.Controls.Add(Me.ps3)
        Me.TabPage1.Controls.Add(Me.pc2)
        Me.TabPage1.Controls.Add(Me.ps2)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(920, 310)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Precio Venta"
        Me.TabPage1.UseVisualStyleBackColor = True
        '
        'CheckBox77
        '
        Me.CheckBox77.AutoSize = True
        Me.CheckBox77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox77.ForeColor = System.Drawing.Color.Black
        Me.CheckBox77.Location = New System.Drawing.Point(268, 253)
        Me.CheckBox77.Name = "CheckBox77"
        Me.CheckBox77.Size = New System.Drawing.Size(141, 17)
        Me.CheckBox77.TabIndex = 371
        Me.CheckBox77.Text = "Utilizado en  sub familias"
        Me.CheckBox77.UseVisualStyleBackColor = True
        '
        'CheckImpr_cocina_2
        '
        Me.CheckImpr_cocina_2.AutoSize = True
        Me.CheckImpr_cocina_2.BackColor = System.Drawing.Color.Transparent
        Me.CheckImpr_cocina_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckImpr_cocina_2.ForeColor = System.Drawing.Color.Black
        Me.CheckImpr_cocina_2.Location = New System.Drawing.Point(268, 232)
        Me.CheckImpr_cocina_2.Name = "CheckImpr_cocina_2"
        Me.CheckImpr_cocina_2.Size = New System.Drawing.Size(170, 17)
        Me.CheckImpr_cocina_2.TabIndex = 119
        Me.CheckImpr_cocina_2.Text = "Imprimir en Impresora Cocina 2"
        Me.CheckImpr_cocina_2.UseVisualStyleBackColor = False
        '
        'CheckBox13
        '
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox13.ForeColor = System.Drawing.Color.Black
        Me.CheckBox13.Location = New System.Drawing.Point(268, 209)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(156, 17)
        Me.CheckBox13.TabIndex = 118
        Me.CheckBox13.Text = "Articulo por Tallas y Colores"
        Me.CheckBox13.UseVisualStyleBackColor = False
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox12.ForeColor = System.Drawing.Color.Black
        Me.CheckBox12.Location = New System.Drawing.Point(268, 141)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(129, 17)
        Me.CheckBox12.TabIndex = 117
        Me.CheckBox12.Text = "Articulo de Veterinaria"
        Me.CheckBox12.UseVisualStyleBackColor = False
        '
        'CheckBox11
        '
        Me.CheckBox11.AutoSize = True
        Me.CheckBox11.Location = New System.Drawing.Point(777, 165)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(104, 17)
        Me.CheckBox11.TabIndex = 116
        Me.CheckBox11.Text = "Articulo de 'Lote'"
        Me.CheckBox11.UseVisualStyleBackColor = True
        Me.CheckBox11.Visible = False
        '
        'CheckImpr_cocina
        '
        Me.CheckImpr_cocina.AutoSize = True
        Me.CheckImpr_cocina.BackColor = System.Drawing.Color.Transparent
        Me.CheckImpr_cocina.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckImpr_cocina.ForeColor = System.Drawing.Color.Black
        Me.CheckImpr_cocina.Location = New System.Drawing.Point(268, 187)
        Me.CheckImpr_cocina.Name = "CheckImpr_cocina"
        Me.CheckImpr_cocina.Size = New System.Drawing.Size(161, 17)
        Me.CheckImpr_cocina.TabIndex = 115
        Me.CheckImpr_cocina.Text = "Imprimir en Impresora Cocina"
        Me.CheckImpr_cocina.UseVisualStyleBackColor = False
        '
        'cant_promo3x2
        '
        Me.cant_promo3x2.Location = New System.Drawing.Point(669, 161)
        Me.cant_promo3x2.Name = "cant_promo3x2"
        Me.cant_promo3x2.Size = New System.Drawing.Size(27, 20)
        Me.cant_promo3x2.TabIndex = 86
        Me.cant_promo3x2.Text = "3"
        Me.cant_promo3x2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.Location = New System.Drawing.Point(268, 164)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(407, 17)
        Me.CheckBox10.TabIndex = 85
        Me.CheckBox10.Text = "Articulo en promoción tipo '3x2'. Unidades a comprar para obtener una de regalo:"
        Me.CheckBox10.UseVisualStyleBackColor = True
        '
        'CheckBox9
        '
        Me.CheckBox9.AutoSize = True
        Me.CheckBox9.Location = New System.Drawing.Point(268, 118)
        Me.CheckBox9.Name = "CheckBox9"
        Me.CheckBox9.Size = New System.Drawing.Size(104, 17)
        Me.CheckBox9.TabIndex = 84
        Me.CheckBox9.Text = "Articulo de 'Lote'"
        Me.CheckBox9.UseVisualStyleBackColor = True
        '
        'CheckBox8
        '
        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.Location = New System.Drawing.Point(268, 95)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(130, 17)
        Me.CheckBox8.TabIndex = 83
        Me.CheckBox8.Text = "Articulo de 'Pirotecnia'"
        Me.CheckBox8.UseVisualStyleBackColor = True
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = True
        Me.CheckBox7.Location = New System.Drawing.Point(268, 72)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(109, 17)
        Me.CheckBox7.TabIndex = 82
        Me.CheckBox7.Text = "Articulo en 'Bolsa'"
        Me.CheckBox7.UseVisualStyleBackColor = True
        '
        'min_gratu
        '
        Me.min_gratu.Location = New System.Drawing.Point(865, 48)
        Me.min_gratu.Name = "min_gratu"
        Me.min_gratu.Size = New System.Drawing.Size(37, 20)
        Me.min_gratu.TabIndex = 81
        Me.min_gratu.Text = "0"
        '
        'min_min
        '
        Me.min_min.Location = New System.Drawing.Point(687, 49)
        Me.min_min.Name = "min_min"
        Me.min_min.Size = New System.Drawing.Size(38, 20)
        Me.min_min.TabIndex = 80
        Me.min_min.Text = "0"
        '
        'Label95
        '
        Me.Label95.Location = New System.Drawing.Point(743, 53)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(103, 13)
        Me.Label95.TabIndex = 79
        Me.Label95.Text = "Minutos Gratuitos"
        Me.Label95.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label94
        '
        Me.Label94.Location = New System.Drawing.Point(562, 51)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(119, 15)
        Me.Label94.TabIndex = 78
        Me.Label94.Text = "Minutos Minimos"
        Me.Label94.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'tari_minutos
        '
        Me.tari_minutos.AutoSize = True
        Me.tari_minutos.Location = New System.Drawing.Point(268, 51)
        Me.tari_minutos.Name = "tari_minutos"
        Me.tari_minutos.Size = New System.Drawing.Size(288, 17)
        Me.tari_minutos.TabIndex = 77
        Me.tari_minutos.Text = "Tarificación por minutos ( el precio es precio por minuto)"
        Me.tari_minutos.UseVisualStyleBackColor = True
        '
        'n_max_tarifas
        '
        Me.n_max_tarifas.AutoSize = True
        Me.n_max_tarifas.BackColor = System.Drawing.Color.White
        Me.n_max_tarifas.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.n_max_tarifas.Location = New System.Drawing.Point(86, 275)
        Me.n_max_tarifas.Name = "n_max_tarifas"
        Me.n_max_tarifas.Size = New System.Drawing.Size(47, 15)
        Me.n_max_tarifas.TabIndex = 76
        Me.n_max_tarifas.Text = "Ilimitado"
        '
        'Label83
        '
        Me.Label83.BackColor = System.Drawing.Color.White
        Me.Label83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label83.Location = New System.Drawing.Point(4, 260)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(223, 15)
        Me.Label83.TabIndex = 75
        Me.Label83.Text = "Nº Maximo de Tarifas por Articulo"
        Me.Label83.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'aviso_version
        '
        Me.aviso_version.BackColor = System.Drawing.Color.MistyRose
        Me.aviso_version.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.aviso_version.Location = New System.Drawing.Point(6, 293)
        Me.aviso_version.Name = "aviso_version"
        Me.aviso_version.Size = New System.Drawing.Size(875, 17)
        Me.aviso_version.TabIndex = 74
        Me.aviso_version.Text = "Algunas opciones de esta ventana No estan hablilitadas porque usted no tiene permiso para Actualizar a esta version. Si desea utilizarlas Contrate la Asistencia Tecnica Online."
        Me.aviso_version.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.aviso_version.Visible = False
        '
        'pc1
        '
        Me.pc1.BackColor = System.Drawing.Color.LightCoral
        Me.pc1.Location = New System.Drawing.Point(175, 28)
        Me.pc1.Name = "pc1"
        Me.pc1.Size = New System.Drawing.Size(50, 20)
        Me.pc1.TabIndex = 36
        Me.pc1.Text = "0,00"
        '
        'ps1
        '
        Me.ps1.Location = New System.Drawing.Point(82, 28)
        Me.ps1.Name = "ps1"
        Me.ps1.Size = New System.Drawing.Size(50, 20)
        Me.ps1.TabIndex = 35
        Me.ps1.Text = "0,00"
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = True
        Me.CheckBox4.Location = New System.Drawing.Point(395, 28)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox4.TabIndex = 34
        Me.CheckBox4.Text = "Existe como copa"
        Me.CheckBox4.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(268, 28)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(117, 17)
        Me.CheckBox3.TabIndex = 33
        Me.CheckBox3.Text = "Existe como txupito"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(268, 6)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(394, 17)
        Me.CheckBox2.TabIndex = 32
        Me.CheckBox2.Text = "Se Combina y estos son los precios de la combinacion + Precio de Ingrediente"
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(22, 238)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(13, 13)
        Me.Label20.TabIndex = 31
        Me.Label20.Text = "9"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Location = New System.Drawing.Point(22, 212)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(13, 13)
        Me.Label19.TabIndex = 30
        Me.Label19.Text = "8"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Location = New System.Drawing.Point(22, 186)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(13, 13)
        Me.Label18.TabIndex = 29
        Me.Label18.Text = "7"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Location = New System.Drawing.Point(22, 160)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(13, 13)
        Me.Label17.TabIndex = 28
        Me.Label17.Text = "6"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Location = New System.Drawing.Point(22, 134)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(13, 13)
        Me.Label16.TabIndex = 27
        Me.Label16.Text = "5"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Location = New System.Drawing.Point(22, 108)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(13, 13)
        Me.Label15.TabIndex = 26
        Me.Label15.Text = "4"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Location = New System.Drawing.Point(22, 82)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(13, 13)
        Me.Label14.TabIndex = 25
        Me.Label14.Text = "3"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Location = New System.Drawing.Point(22, 56)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(13, 13)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "2"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Location = New System.Drawing.Point(22, 30)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(13, 13)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "1"
        '
        'pc9
        '
        Me.pc9.Location = New System.Drawing.Point(175, 235)
        Me.pc9.Name = "pc9"
        Me.pc9.Size = New System.Drawing.Size(50, 20)
        Me.pc9.TabIndex = 22
        Me.pc9.Text = "0,00"
        '
        'ps9
        '
        Me.ps9.Location = New System.Drawing.Point(82, 235)
        Me.ps9.Name = "ps9"
        Me.ps9.Size = New System.Drawing.Size(50, 20)
        Me.ps9.TabIndex = 21
        Me.ps9.Text = "0,00"
        '
        'pc8
        '
        Me.pc8.Location = New System.Drawing.Point(175, 209)
        Me.pc8.Name = "pc8"
        Me.pc8.Size = New System.Drawing.Size(50, 20)
        Me.pc8.TabIndex = 20
        Me.pc8.Text = "0,00"
        '
        'ps8
        '
        Me.ps8.Location = New System.Drawing.Point(82, 209)
        Me.ps8.Name = "ps8"
        Me.ps8.Size = New System.Drawing.Size(50, 20)
        Me.ps8.TabIndex = 19
        Me.ps8.Text = "0,00"
        '
        'pc7
        '
        Me.pc7.Location = New System.Drawing.Point(175, 183)
        Me.pc7.Name = "pc7"
        Me.pc7.Size = New System.Drawing.Size(50, 20)
        Me.pc7.TabIndex = 18
        Me.pc7.Text = "0,00"
        '
        'ps7
        '
        Me.ps7.Location = New System.Drawing.Point(82, 183)
        Me.ps7.Name = "ps7"
        Me.ps7.Size = New System.Drawing.Size(50, 20)
        Me.ps7.TabIndex = 17
        Me.ps7.Text = "0,00"
        '
        'pc6
        '
        Me.pc6.Location = New System.Drawing.Point(175, 157)
        Me.pc6.Name = "pc6"
        Me.pc6.Size = New System.Drawing.Size(50, 20)
        Me.pc6.TabIndex = 16
        Me.pc6.Text = "0,00"
        '
        'ps6
        '
        Me.ps6.Location = New System.Drawing.Point(82, 157)
        Me.ps6.Name = "ps6"
        Me.ps6.Size = New System.Drawing.Size(50, 20)
        Me.ps6.TabIndex = 15
        Me.ps6.Text = "0,00"
        '
        'pc5
        '
        Me.pc5.Location = New System.Drawing.Point(175, 131)
        Me.pc5.Name = "pc5"
        Me.pc5.Size = New System.Drawing.Size(50, 20)
        Me.pc5.TabIndex = 14
        Me.pc5.Text = "0,00"
        '
        'ps5
        '
        Me.ps5.Location = New System.Drawing.Point(82, 131)
        Me.ps5.Name = "ps5"
        Me.ps5.Size = New System.Drawing.Size(50, 20)
        Me.ps5.TabIndex = 13
        Me.ps5.Text = "0,00"
        '
        'pc4
        '
        Me.pc4.Location = New System.Drawing.Point(175, 105)
        Me.pc4.Name = "pc4"
        Me.pc4.Size = New System.Drawing.Size(50, 20)
        Me.pc4.TabIndex = 12
        Me.pc4.Text = "0,00"
        '
        'ps4
        '
        Me.ps4.Location = New System.Drawing.Point(82, 105)
        Me.ps4.Name = "ps4"
        Me.ps4.Size = New System.Drawing.Size(50, 20)
        Me.ps4.TabIndex = 11
        Me.ps4.Text = "0,00"
        '
        'pc3
        '
        Me.pc3.Location = New System.Drawing.Point(175, 79)
        Me.pc3.Name = "pc3"
        Me.pc3.Size = New System.Drawing.Size(50, 20)
        Me.pc3.TabIndex = 10
        Me.pc3.Text = "0,00"
        '
        'ps3
        '
        Me.ps3.Location = New System.Drawing.Point(82, 79)
        Me.ps3.Name = "ps3"
        Me.ps3.Size = New System.Drawing.Size(50, 20)
        Me.ps3.TabIndex = 9
        Me.ps3.Text = "0,00"
        '
        'pc2
        '
        Me.pc2.Location = New System.Drawing.Point(175, 53)
        Me.pc2.Name = "pc2"
        Me.pc2.Size = New System.Drawing.Size(50, 20)
        Me.pc2.TabIndex = 8
        Me.pc2.Text = "0,00"
        '
        'ps2
        '
        Me.ps2.Location = New System.Drawing.Point(82, 53)
        Me.ps2.Name = "ps2"
        Me.ps2.Size = New System.Drawing.Size(50, 20)
        Me.ps2.TabIndex = 7
        Me.ps2.Text = "0,00"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(159, 6)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(95, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Precio Iva Incluido"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(73, 6)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 13)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Precio sin IVA"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(15, 6)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(34, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Tarifa"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Label153)
        Me.TabPage2.Controls.Add(Me.c30)
        Me.TabPage2.Controls.Add(Me.ci30)
        Me.TabPage2.Controls.Add(Me.Label154)
        Me.TabPage2.Controls.Add(Me.c29)
        Me.TabPage2.Controls.Add(Me.ci29)
        Me.TabPage2.Controls.Add(Me.Label155)
        Me.TabPage2.Controls.Add(Me.c28)
        Me.TabPage2.Controls.Add(Me.ci28)
        Me.TabPage2.Controls.Add(Me.Label156)
        Me.TabPage2.Controls.Add(Me.c27)
        Me.TabPage2.Controls.Add(Me.ci27)
        Me.TabPage2.Controls.Add(Me.Label157)
        Me.TabPage2.Controls.Add(Me.c26)
        Me.TabPage2.Controls.Add(Me.ci26)
        Me.TabPage2.Controls.Add(Me.Label158)
        Me.TabPage2.Controls.Add(Me.c25)
        InitializeComponentPart2()
        InitializeComponentPart3()
        InitializeComponentPart4()
        InitializeComponentPart5()

    End Sub
End Class
