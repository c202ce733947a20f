Partial Class dat_Art_temp
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.tps6 = New System.Windows.Forms.TextBox()
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.ci6 = New System.Windows.Forms.ComboBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.c6 = New System.Windows.Forms.TextBox()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.c5 = New System.Windows.Forms.TextBox()
        Me.ci5 = New System.Windows.Forms.ComboBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.CheckBox4 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ci30 = New System.Windows.Forms.ComboBox()
        Me.ci29 = New System.Windows.Forms.ComboBox()
        Me.ci28 = New System.Windows.Forms.ComboBox()
        Me.ci27 = New System.Windows.Forms.ComboBox()
        Me.ci26 = New System.Windows.Forms.ComboBox()
        Me.ci25 = New System.Windows.Forms.ComboBox()
        Me.ci24 = New System.Windows.Forms.ComboBox()
        Me.ci23 = New System.Windows.Forms.ComboBox()
        Me.ci22 = New System.Windows.Forms.ComboBox()
        Me.ci21 = New System.Windows.Forms.ComboBox()
        Me.ci20 = New System.Windows.Forms.ComboBox()
        Me.ci19 = New System.Windows.Forms.ComboBox()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.Label73 = New System.Windows.Forms.Label()
        Me.c30b = New System.Windows.Forms.TextBox()
        Me.Label74 = New System.Windows.Forms.Label()
        Me.c29 = New System.Windows.Forms.TextBox()
        Me.Label75 = New System.Windows.Forms.Label()
        Me.c28 = New System.Windows.Forms.TextBox()
        Me.Label76 = New System.Windows.Forms.Label()
        Me.c27 = New System.Windows.Forms.TextBox()
        Me.Label77 = New System.Windows.Forms.Label()
        Me.c26 = New System.Windows.Forms.TextBox()
        Me.Label78 = New System.Windows.Forms.Label()
        Me.c25 = New System.Windows.Forms.TextBox()
        Me.c24 = New System.Windows.Forms.TextBox()
        Me.c23 = New System.Windows.Forms.TextBox()
        Me.c22 = New System.Windows.Forms.TextBox()
        Me.c21 = New System.Windows.Forms.TextBox()
        Me.c20 = New System.Windows.Forms.TextBox()
        Me.c19 = New System.Windows.Forms.TextBox()
        Me.c18 = New System.Windows.Forms.TextBox()
        Me.ci18 = New System.Windows.Forms.ComboBox()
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
        Me.posicion = New System.Windows.Forms.TextBox()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.c1 = New System.Windows.Forms.TextBox()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.ci1 = New System.Windows.Forms.ComboBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.tpc6 = New System.Windows.Forms.TextBox()
        Me.pc9 = New System.Windows.Forms.TextBox()
        Me.ps9 = New System.Windows.Forms.TextBox()
        Me.pc8 = New System.Windows.Forms.TextBox()
        Me.ps8 = New System.Windows.Forms.TextBox()
        Me.Precio = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.CheckBox5 = New System.Windows.Forms.CheckBox()
        Me.CheckBox12 = New System.Windows.Forms.CheckBox()
        Me.pb_imp_vari = New System.Windows.Forms.TextBox()
        Me.CheckBox7 = New System.Windows.Forms.CheckBox()
        Me.min_gratu = New System.Windows.Forms.TextBox()
        Me.min_min = New System.Windows.Forms.TextBox()
        Me.tari_minutos = New System.Windows.Forms.CheckBox()
        Me.CheckBox16 = New System.Windows.Forms.CheckBox()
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
        Me.pc1 = New System.Windows.Forms.TextBox()
        Me.ps1 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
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
        Me.Label295 = New System.Windows.Forms.Label()
        Me.cant_ingre_9 = New System.Windows.Forms.TextBox()
        Me.ingre_9 = New System.Windows.Forms.ComboBox()
        Me.Label296 = New System.Windows.Forms.Label()
        Me.cant_ingre_8 = New System.Windows.Forms.TextBox()
        Me.ingre_8 = New System.Windows.Forms.ComboBox()
        Me.Label297 = New System.Windows.Forms.Label()
        Me.cant_ingre_7 = New System.Windows.Forms.TextBox()
        Me.ingre_7 = New System.Windows.Forms.ComboBox()
        Me.Label298 = New System.Windows.Forms.Label()
        Me.cant_ingre_6 = New System.Windows.Forms.TextBox()
        Me.ingre_6 = New System.Windows.Forms.ComboBox()
        Me.Label299 = New System.Windows.Forms.Label()
        Me.cant_ingre_5 = New System.Windows.Forms.TextBox()
        Me.ingre_5 = New System.Windows.Forms.ComboBox()
        Me.Label300 = New System.Windows.Forms.Label()
        Me.cant_ingre_4 = New System.Windows.Forms.TextBox()
        Me.ingre_4 = New System.Windows.Forms.ComboBox()
        Me.Label301 = New System.Windows.Forms.Label()
        Me.cant_ingre_3 = New System.Windows.Forms.TextBox()
        Me.ingre_3 = New System.Windows.Forms.ComboBox()
        Me.Label302 = New System.Windows.Forms.Label()
        Me.cant_ingre_2 = New System.Windows.Forms.TextBox()
        Me.ingre_2 = New System.Windows.Forms.ComboBox()
        Me.cant_ingre = New System.Windows.Forms.TextBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.ingre_1 = New System.Windows.Forms.ComboBox()
        Me.ComboBox12 = New System.Windows.Forms.ComboBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.pos = New System.Windows.Forms.TextBox()
        Me.pag = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Ncod = New System.Windows.Forms.TextBox()
        Me.desc = New System.Windows.Forms.TextBox()
        Me.cod = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label71 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.descripcion_alta = New System.Windows.Forms.TextBox()
        Me.rut_img_calidad = New System.Windows.Forms.Label()
        Me.iva = New System.Windows.Forms.ComboBox()
        Me.DR = New System.Windows.Forms.ComboBox()
        Me.MR = New System.Windows.Forms.TextBox()
        Me.imagen_Calidad = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.cant_promo3x2 = New System.Windows.Forms.TextBox()
        Me.promo3x2 = New System.Windows.Forms.CheckBox()
        Me.lote = New System.Windows.Forms.CheckBox()
        Me.pirotecnia = New System.Windows.Forms.CheckBox()
        Me.DataGrid4 = New System.Windows.Forms.DataGridView()
        Me.especie = New System.Windows.Forms.TextBox()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.p_tratamiento = New System.Windows.Forms.TextBox()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.t_e_l = New System.Windows.Forms.TextBox()
        Me.t_e_c_h = New System.Windows.Forms.TextBox()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.TabPage2.SuspendLayout
        Me.Precio.SuspendLayout
        Me.TabPage1.SuspendLayout
        Me.TabPage3.SuspendLayout
        Me.TabPage4.SuspendLayout
        Me.TabPage5.SuspendLayout
        CType(Me.imagen_Calidad,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox2,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).BeginInit
        CType(Me.DataGrid4,System.ComponentModel.ISupportInitialize).BeginInit
        Me.SuspendLayout
        '
        'Label13
        '
        Me.Label13.AutoSize = true
        Me.Label13.Location = New System.Drawing.Point(22, 76)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(13, 13)
        Me.Label13.TabIndex = 24
        Me.Label13.Text = "2"
        '
        'tps6
        '
        Me.tps6.Location = New System.Drawing.Point(105, 184)
        Me.tps6.Name = "tps6"
        Me.tps6.Size = New System.Drawing.Size(50, 20)
        Me.tps6.TabIndex = 57
        Me.tps6.Text = "0"
        '
        'Label38
        '
        Me.Label38.AutoSize = true
        Me.Label38.Location = New System.Drawing.Point(22, 171)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(13, 13)
        Me.Label38.TabIndex = 27
        Me.Label38.Text = "6"
        '
        'Label12
        '
        Me.Label12.AutoSize = true
        Me.Label12.Location = New System.Drawing.Point(22, 50)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(13, 13)
        Me.Label12.TabIndex = 23
        Me.Label12.Text = "1"
        '
        'ci6
        '
        Me.ci6.FormattingEnabled = true
        Me.ci6.Location = New System.Drawing.Point(76, 168)
        Me.ci6.Name = "ci6"
        Me.ci6.Size = New System.Drawing.Size(206, 21)
        Me.ci6.TabIndex = 25
        '
        'Label14
        '
        Me.Label14.AutoSize = true
        Me.Label14.Location = New System.Drawing.Point(22, 102)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(13, 13)
        Me.Label14.TabIndex = 25
        Me.Label14.Text = "3"
        '
        'c6
        '
        Me.c6.Location = New System.Drawing.Point(288, 168)
        Me.c6.Name = "c6"
        Me.c6.Size = New System.Drawing.Size(36, 20)
        Me.c6.TabIndex = 26
        '
        'Label37
        '
        Me.Label37.AutoSize = true
        Me.Label37.Location = New System.Drawing.Point(22, 144)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(13, 13)
        Me.Label37.TabIndex = 24
        Me.Label37.Text = "5"
        '
        'c5
        '
        Me.c5.Location = New System.Drawing.Point(288, 141)
        Me.c5.Name = "c5"
        Me.c5.Size = New System.Drawing.Size(36, 20)
        Me.c5.TabIndex = 23
        '
        'ci5
        '
        Me.ci5.FormattingEnabled = true
        Me.ci5.Location = New System.Drawing.Point(76, 141)
        Me.ci5.Name = "ci5"
        Me.ci5.Size = New System.Drawing.Size(206, 21)
        Me.ci5.TabIndex = 22
        '
        'Label15
        '
        Me.Label15.AutoSize = true
        Me.Label15.Location = New System.Drawing.Point(22, 128)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(13, 13)
        Me.Label15.TabIndex = 26
        Me.Label15.Text = "4"
        '
        'CheckBox4
        '
        Me.CheckBox4.AutoSize = true
        Me.CheckBox4.Location = New System.Drawing.Point(306, 99)
        Me.CheckBox4.Name = "CheckBox4"
        Me.CheckBox4.Size = New System.Drawing.Size(110, 17)
        Me.CheckBox4.TabIndex = 34
        Me.CheckBox4.Text = "Existe como copa"
        Me.CheckBox4.UseVisualStyleBackColor = true
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = true
        Me.CheckBox3.Location = New System.Drawing.Point(306, 76)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(117, 17)
        Me.CheckBox3.TabIndex = 33
        Me.CheckBox3.Text = "Existe como txupito"
        Me.CheckBox3.UseVisualStyleBackColor = true
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = true
        Me.CheckBox2.Location = New System.Drawing.Point(306, 54)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(276, 17)
        Me.CheckBox2.TabIndex = 32
        Me.CheckBox2.Text = "Se Combina y estos son los precio de la combinacion"
        Me.CheckBox2.UseVisualStyleBackColor = true
        '
        'Label36
        '
        Me.Label36.AutoSize = true
        Me.Label36.Location = New System.Drawing.Point(22, 117)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(13, 13)
        Me.Label36.TabIndex = 21
        Me.Label36.Text = "4"
        '
        'Label20
        '
        Me.Label20.AutoSize = true
        Me.Label20.Location = New System.Drawing.Point(22, 258)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(13, 13)
        Me.Label20.TabIndex = 31
        Me.Label20.Text = "9"
        '
        'Label19
        '
        Me.Label19.AutoSize = true
        Me.Label19.Location = New System.Drawing.Point(22, 232)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(13, 13)
        Me.Label19.TabIndex = 30
        Me.Label19.Text = "8"
        '
        'Label18
        '
        Me.Label18.AutoSize = true
        Me.Label18.Location = New System.Drawing.Point(22, 206)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(13, 13)
        Me.Label18.TabIndex = 29
        Me.Label18.Text = "7"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.ci30)
        Me.TabPage2.Controls.Add(Me.ci29)
        Me.TabPage2.Controls.Add(Me.ci28)
        Me.TabPage2.Controls.Add(Me.ci27)
        Me.TabPage2.Controls.Add(Me.ci26)
        Me.TabPage2.Controls.Add(Me.ci25)
        Me.TabPage2.Controls.Add(Me.ci24)
        Me.TabPage2.Controls.Add(Me.ci23)
        Me.TabPage2.Controls.Add(Me.ci22)
        Me.TabPage2.Controls.Add(Me.ci21)
        Me.TabPage2.Controls.Add(Me.ci20)
        Me.TabPage2.Controls.Add(Me.ci19)
        Me.TabPage2.Controls.Add(Me.Label72)
        Me.TabPage2.Controls.Add(Me.Label73)
        Me.TabPage2.Controls.Add(Me.c30b)
        Me.TabPage2.Controls.Add(Me.Label74)
        Me.TabPage2.Controls.Add(Me.c29)
        Me.TabPage2.Controls.Add(Me.Label75)
        Me.TabPage2.Controls.Add(Me.c28)
        Me.TabPage2.Controls.Add(Me.Label76)
        Me.TabPage2.Controls.Add(Me.c27)
        Me.TabPage2.Controls.Add(Me.Label77)
        Me.TabPage2.Controls.Add(Me.c26)
        Me.TabPage2.Controls.Add(Me.Label78)
        Me.TabPage2.Controls.Add(Me.c25)
        Me.TabPage2.Controls.Add(Me.c24)
        Me.TabPage2.Controls.Add(Me.c23)
        Me.TabPage2.Controls.Add(Me.c22)
        Me.TabPage2.Controls.Add(Me.c21)
        Me.TabPage2.Controls.Add(Me.c20)
        Me.TabPage2.Controls.Add(Me.c19)
        Me.TabPage2.Controls.Add(Me.c18)
        Me.TabPage2.Controls.Add(Me.ci18)
        Me.TabPage2.Controls.Add(Me.Label43)
        Me.TabPage2.Controls.Add(Me.c17)
        Me.TabPage2.Controls.Add(Me.ci17)
        Me.TabPage2.Controls.Add(Me.Label44)
        Me.TabPage2.Controls.Add(Me.c16)
        Me.TabPage2.Controls.Add(Me.ci16)
        Me.TabPage2.Controls.Add(Me.Label45)
        Me.TabPage2.Controls.Add(Me.c15)
        Me.TabPage2.Controls.Add(Me.ci15)
        Me.TabPage2.Controls.Add(Me.Label46)
        Me.TabPage2.Controls.Add(Me.c14)
        Me.TabPage2.Controls.Add(Me.ci14)
        Me.TabPage2.Controls.Add(Me.Label47)
        Me.TabPage2.Controls.Add(Me.c13)
        Me.TabPage2.Controls.Add(Me.ci13)
        Me.TabPage2.Controls.Add(Me.Label48)
        Me.TabPage2.Controls.Add(Me.c12)
        Me.TabPage2.Controls.Add(Me.ci12)
        Me.TabPage2.Controls.Add(Me.Label49)
        Me.TabPage2.Controls.Add(Me.c11)
        Me.TabPage2.Controls.Add(Me.ci11)
        Me.TabPage2.Controls.Add(Me.Label50)
        Me.TabPage2.Controls.Add(Me.Label51)
        Me.TabPage2.Controls.Add(Me.c10)
        Me.TabPage2.Controls.Add(Me.Label52)
        Me.TabPage2.Controls.Add(Me.Label53)
        Me.TabPage2.Controls.Add(Me.ci10)
        Me.TabPage2.Controls.Add(Me.Label41)
        Me.TabPage2.Controls.Add(Me.c9)
        Me.TabPage2.Controls.Add(Me.ci9)
        Me.TabPage2.Controls.Add(Me.Label40)
        Me.TabPage2.Controls.Add(Me.c8)
        Me.TabPage2.Controls.Add(Me.ci8)
        Me.TabPage2.Controls.Add(Me.Label39)
        Me.TabPage2.Controls.Add(Me.c7)
        Me.TabPage2.Controls.Add(Me.ci7)
        Me.TabPage2.Controls.Add(Me.Label38)
        Me.TabPage2.Controls.Add(Me.c6)
        Me.TabPage2.Controls.Add(Me.ci6)
        Me.TabPage2.Controls.Add(Me.Label37)
        Me.TabPage2.Controls.Add(Me.c5)
        Me.TabPage2.Controls.Add(Me.ci5)
        Me.TabPage2.Controls.Add(Me.Label36)
        Me.TabPage2.Controls.Add(Me.c4)
        Me.TabPage2.Controls.Add(Me.ci4)
        Me.TabPage2.Controls.Add(Me.Label35)
        Me.TabPage2.Controls.Add(Me.c3)
        Me.TabPage2.Controls.Add(Me.ci3)
        Me.TabPage2.Controls.Add(Me.Label34)
        Me.TabPage2.Controls.Add(Me.c2)
        Me.TabPage2.Controls.Add(Me.ci2)
        Me.TabPage2.Controls.Add(Me.Label33)
        Me.TabPage2.Controls.Add(Me.Label32)
        Me.TabPage2.Controls.Add(Me.posicion)
        Me.TabPage2.Controls.Add(Me.Label31)
        Me.TabPage2.Controls.Add(Me.Button5)
        Me.TabPage2.Controls.Add(Me.c1)
        Me.TabPage2.Controls.Add(Me.Label29)
        Me.TabPage2.Controls.Add(Me.Label30)
        Me.TabPage2.Controls.Add(Me.ci1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(1211, 288)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Combina con ..."
        Me.TabPage2.UseVisualStyleBackColor = true
        '
        'ci30
        '
        Me.ci30.FormattingEnabled = true
        Me.ci30.Location = New System.Drawing.Point(957, 255)
        Me.ci30.Name = "ci30"
        Me.ci30.Size = New System.Drawing.Size(206, 21)
        Me.ci30.TabIndex = 309
        '
        'ci29
        '
        Me.ci29.FormattingEnabled = true
        Me.ci29.Location = New System.Drawing.Point(957, 228)
        Me.ci29.Name = "ci29"
        Me.ci29.Size = New System.Drawing.Size(206, 21)
        Me.ci29.TabIndex = 308
        '
        'ci28
        '
        Me.ci28.FormattingEnabled = true
        Me.ci28.Location = New System.Drawing.Point(957, 201)
        Me.ci28.Name = "ci28"
        Me.ci28.Size = New System.Drawing.Size(206, 21)
        Me.ci28.TabIndex = 307
        '
        'ci27
        '
        Me.ci27.FormattingEnabled = true
        Me.ci27.Location = New System.Drawing.Point(957, 175)
        Me.ci27.Name = "ci27"
        Me.ci27.Size = New System.Drawing.Size(206, 21)
        Me.ci27.TabIndex = 306
        '
        'ci26
        '
        Me.ci26.FormattingEnabled = true
        Me.ci26.Location = New System.Drawing.Point(957, 148)
        Me.ci26.Name = "ci26"
        Me.ci26.Size = New System.Drawing.Size(206, 21)
        Me.ci26.TabIndex = 305
        '
        'ci25
        '
        Me.ci25.FormattingEnabled = true
        Me.ci25.Location = New System.Drawing.Point(957, 121)
        Me.ci25.Name = "ci25"
        Me.ci25.Size = New System.Drawing.Size(206, 21)
        Me.ci25.TabIndex = 304
        '
        'ci24
        '
        Me.ci24.FormattingEnabled = true
        Me.ci24.Location = New System.Drawing.Point(957, 94)
        Me.ci24.Name = "ci24"
        Me.ci24.Size = New System.Drawing.Size(206, 21)
        Me.ci24.TabIndex = 303
        '
        'ci23
        '
        Me.ci23.FormattingEnabled = true
        Me.ci23.Location = New System.Drawing.Point(958, 66)
        Me.ci23.Name = "ci23"
        Me.ci23.Size = New System.Drawing.Size(205, 21)
        Me.ci23.TabIndex = 302
        '
        'ci22
        '
        Me.ci22.FormattingEnabled = true
        Me.ci22.Location = New System.Drawing.Point(958, 40)
        Me.ci22.Name = "ci22"
        Me.ci22.Size = New System.Drawing.Size(205, 21)
        Me.ci22.TabIndex = 301
        '
        'ci21
        '
        Me.ci21.FormattingEnabled = true
        Me.ci21.Location = New System.Drawing.Point(958, 16)
        Me.ci21.Name = "ci21"
        Me.ci21.Size = New System.Drawing.Size(205, 21)
        Me.ci21.TabIndex = 300
        '
        'ci20
        '
        Me.ci20.FormattingEnabled = true
        Me.ci20.Location = New System.Drawing.Point(654, 255)
        Me.ci20.Name = "ci20"
        Me.ci20.Size = New System.Drawing.Size(206, 21)
        Me.ci20.TabIndex = 299
        '
        'ci19
        '
        Me.ci19.FormattingEnabled = true
        Me.ci19.Location = New System.Drawing.Point(654, 228)
        Me.ci19.Name = "ci19"
        Me.ci19.Size = New System.Drawing.Size(206, 21)
        Me.ci19.TabIndex = 298
        '
        'Label72
        '
        Me.Label72.AutoSize = true
        Me.Label72.Location = New System.Drawing.Point(904, 201)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(19, 13)
        Me.Label72.TabIndex = 98
        Me.Label72.Text = "18"
        '
        'Label73
        '
        Me.Label73.AutoSize = true
        Me.Label73.Location = New System.Drawing.Point(904, 174)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(19, 13)
        Me.Label73.TabIndex = 95
        Me.Label73.Text = "15"
        '
        'c30b
        '
        Me.c30b.Location = New System.Drawing.Point(1170, 171)
        Me.c30b.Name = "c30b"
        Me.c30b.Size = New System.Drawing.Size(36, 20)
        Me.c30b.TabIndex = 94
        '
        'Label74
        '
        Me.Label74.AutoSize = true
        Me.Label74.Location = New System.Drawing.Point(904, 147)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(19, 13)
        Me.Label74.TabIndex = 92
        Me.Label74.Text = "14"
        '
        'c29
        '
        Me.c29.Location = New System.Drawing.Point(1170, 144)
        Me.c29.Name = "c29"
        Me.c29.Size = New System.Drawing.Size(36, 20)
        Me.c29.TabIndex = 91
        '
        'Label75
        '
        Me.Label75.AutoSize = true
        Me.Label75.Location = New System.Drawing.Point(904, 120)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(19, 13)
        Me.Label75.TabIndex = 89
        Me.Label75.Text = "13"
        '
        'c28
        '
        Me.c28.Location = New System.Drawing.Point(1170, 117)
        Me.c28.Name = "c28"
        Me.c28.Size = New System.Drawing.Size(36, 20)
        Me.c28.TabIndex = 88
        '
        'Label76
        '
        Me.Label76.AutoSize = true
        Me.Label76.Location = New System.Drawing.Point(904, 93)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(19, 13)
        Me.Label76.TabIndex = 86
        Me.Label76.Text = "12"
        '
        'c27
        '
        Me.c27.Location = New System.Drawing.Point(1170, 90)
        Me.c27.Name = "c27"
        Me.c27.Size = New System.Drawing.Size(36, 20)
        Me.c27.TabIndex = 85
        '
        'Label77
        '
        Me.Label77.AutoSize = true
        Me.Label77.Location = New System.Drawing.Point(904, 66)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(19, 13)
        Me.Label77.TabIndex = 83
        Me.Label77.Text = "11"
        '
        'c26
        '
        Me.c26.Location = New System.Drawing.Point(1170, 63)
        Me.c26.Name = "c26"
        Me.c26.Size = New System.Drawing.Size(36, 20)
        Me.c26.TabIndex = 82
        '
        'Label78
        '
        Me.Label78.AutoSize = true
        Me.Label78.Location = New System.Drawing.Point(904, 39)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(19, 13)
        Me.Label78.TabIndex = 80
        Me.Label78.Text = "10"
        '
        'c25
        '
        Me.c25.Location = New System.Drawing.Point(1170, 36)
        Me.c25.Name = "c25"
        Me.c25.Size = New System.Drawing.Size(36, 20)
        Me.c25.TabIndex = 79
        '
        'c24
        '
        Me.c24.Location = New System.Drawing.Point(856, 198)
        Me.c24.Name = "c24"
        Me.c24.Size = New System.Drawing.Size(36, 20)
        Me.c24.TabIndex = 77
        '
        'c23
        '
        Me.c23.Location = New System.Drawing.Point(856, 171)
        Me.c23.Name = "c23"
        Me.c23.Size = New System.Drawing.Size(36, 20)
        Me.c23.TabIndex = 75
        '
        'c22
        '
        Me.c22.Location = New System.Drawing.Point(856, 144)
        Me.c22.Name = "c22"
        Me.c22.Size = New System.Drawing.Size(36, 20)
        Me.c22.TabIndex = 73
        '
        'c21
        '
        Me.c21.Location = New System.Drawing.Point(856, 117)
        Me.c21.Name = "c21"
        Me.c21.Size = New System.Drawing.Size(36, 20)
        Me.c21.TabIndex = 71
        '
        'c20
        '
        Me.c20.Location = New System.Drawing.Point(856, 90)
        Me.c20.Name = "c20"
        Me.c20.Size = New System.Drawing.Size(36, 20)
        Me.c20.TabIndex = 69
        '
        'c19
        '
        Me.c19.Location = New System.Drawing.Point(856, 63)
        Me.c19.Name = "c19"
        Me.c19.Size = New System.Drawing.Size(36, 20)
        Me.c19.TabIndex = 67
        '
        'c18
        '
        Me.c18.Location = New System.Drawing.Point(856, 36)
        Me.c18.Name = "c18"
        Me.c18.Size = New System.Drawing.Size(36, 20)
        Me.c18.TabIndex = 65
        '
        'ci18
        '
        Me.ci18.FormattingEnabled = true
        Me.ci18.Location = New System.Drawing.Point(644, 36)
        Me.ci18.Name = "ci18"
        Me.ci18.Size = New System.Drawing.Size(206, 21)
        Me.ci18.TabIndex = 64
        '
        'Label43
        '
        Me.Label43.AutoSize = true
        Me.Label43.Location = New System.Drawing.Point(336, 225)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(19, 13)
        Me.Label43.TabIndex = 63
        Me.Label43.Text = "17"
        '
        'c17
        '
        Me.c17.Location = New System.Drawing.Point(602, 222)
        Me.c17.Name = "c17"
        Me.c17.Size = New System.Drawing.Size(36, 20)
        Me.c17.TabIndex = 62
        '
        'ci17
        '
        Me.ci17.FormattingEnabled = true
        Me.ci17.Location = New System.Drawing.Point(390, 222)
        Me.ci17.Name = "ci17"
        Me.ci17.Size = New System.Drawing.Size(206, 21)
        Me.ci17.TabIndex = 61
        '
        'Label44
        '
        Me.Label44.AutoSize = true
        Me.Label44.Location = New System.Drawing.Point(336, 198)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(19, 13)
        Me.Label44.TabIndex = 60
        Me.Label44.Text = "18"
        '
        'c16
        '
        Me.c16.Location = New System.Drawing.Point(602, 195)
        Me.c16.Name = "c16"
        Me.c16.Size = New System.Drawing.Size(36, 20)
        Me.c16.TabIndex = 59
        '
        'ci16
        '
        Me.ci16.FormattingEnabled = true
        Me.ci16.Location = New System.Drawing.Point(390, 195)
        Me.ci16.Name = "ci16"
        Me.ci16.Size = New System.Drawing.Size(206, 21)
        Me.ci16.TabIndex = 58
        '
        'Label45
        '
        Me.Label45.AutoSize = true
        Me.Label45.Location = New System.Drawing.Point(336, 171)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(19, 13)
        Me.Label45.TabIndex = 57
        Me.Label45.Text = "15"
        '
        'c15
        '
        Me.c15.Location = New System.Drawing.Point(602, 168)
        Me.c15.Name = "c15"
        Me.c15.Size = New System.Drawing.Size(36, 20)
        Me.c15.TabIndex = 56
        '
        'ci15
        '
        Me.ci15.FormattingEnabled = true
        Me.ci15.Location = New System.Drawing.Point(390, 168)
        Me.ci15.Name = "ci15"
        Me.ci15.Size = New System.Drawing.Size(206, 21)
        Me.ci15.TabIndex = 55
        '
        'Label46
        '
        Me.Label46.AutoSize = true
        Me.Label46.Location = New System.Drawing.Point(336, 144)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(19, 13)
        Me.Label46.TabIndex = 54
        Me.Label46.Text = "14"
        '
        'c14
        '
        Me.c14.Location = New System.Drawing.Point(602, 141)
        Me.c14.Name = "c14"
        Me.c14.Size = New System.Drawing.Size(36, 20)
        Me.c14.TabIndex = 53
        '
        'ci14
        '
        Me.ci14.FormattingEnabled = true
        Me.ci14.Location = New System.Drawing.Point(390, 141)
        Me.ci14.Name = "ci14"
        Me.ci14.Size = New System.Drawing.Size(206, 21)
        Me.ci14.TabIndex = 52
        '
        'Label47
        '
        Me.Label47.AutoSize = true
        Me.Label47.Location = New System.Drawing.Point(336, 117)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(19, 13)
        Me.Label47.TabIndex = 51
        Me.Label47.Text = "13"
        '
        'c13
        '
        Me.c13.Location = New System.Drawing.Point(602, 114)
        Me.c13.Name = "c13"
        Me.c13.Size = New System.Drawing.Size(36, 20)
        Me.c13.TabIndex = 50
        '
        'ci13
        '
        Me.ci13.FormattingEnabled = true
        Me.ci13.Location = New System.Drawing.Point(391, 113)
        Me.ci13.Name = "ci13"
        Me.ci13.Size = New System.Drawing.Size(205, 21)
        Me.ci13.TabIndex = 49
        '
        'Label48
        '
        Me.Label48.AutoSize = true
        Me.Label48.Location = New System.Drawing.Point(336, 90)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(19, 13)
        Me.Label48.TabIndex = 48
        Me.Label48.Text = "12"
        '
        'c12
        '
        Me.c12.Location = New System.Drawing.Point(602, 87)
        Me.c12.Name = "c12"
        Me.c12.Size = New System.Drawing.Size(36, 20)
        Me.c12.TabIndex = 47
        '
        'ci12
        '
        Me.ci12.FormattingEnabled = true
        Me.ci12.Location = New System.Drawing.Point(391, 87)
        Me.ci12.Name = "ci12"
        Me.ci12.Size = New System.Drawing.Size(205, 21)
        Me.ci12.TabIndex = 46
        '
        'Label49
        '
        Me.Label49.AutoSize = true
        Me.Label49.Location = New System.Drawing.Point(336, 63)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(19, 13)
        Me.Label49.TabIndex = 45
        Me.Label49.Text = "11"
        '
        'c11
        '
        Me.c11.Location = New System.Drawing.Point(602, 60)
        Me.c11.Name = "c11"
        Me.c11.Size = New System.Drawing.Size(36, 20)
        Me.c11.TabIndex = 44
        '
        'ci11
        '
        Me.ci11.FormattingEnabled = true
        Me.ci11.Location = New System.Drawing.Point(391, 60)
        Me.ci11.Name = "ci11"
        Me.ci11.Size = New System.Drawing.Size(205, 21)
        Me.ci11.TabIndex = 43
        '
        'Label50
        '
        Me.Label50.AutoSize = true
        Me.Label50.Location = New System.Drawing.Point(336, 36)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(19, 13)
        Me.Label50.TabIndex = 42
        Me.Label50.Text = "10"
        '
        'Label51
        '
        Me.Label51.AutoSize = true
        Me.Label51.Location = New System.Drawing.Point(320, 17)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(50, 13)
        Me.Label51.TabIndex = 41
        Me.Label51.Text = "Posicion:"
        '
        'c10
        '
        Me.c10.Location = New System.Drawing.Point(602, 33)
        Me.c10.Name = "c10"
        Me.c10.Size = New System.Drawing.Size(36, 20)
        Me.c10.TabIndex = 40
        '
        'Label52
        '
        Me.Label52.AutoSize = true
        Me.Label52.Location = New System.Drawing.Point(599, 17)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(32, 13)
        Me.Label52.TabIndex = 39
        Me.Label52.Text = "Cant."
        '
        'Label53
        '
        Me.Label53.AutoSize = true
        Me.Label53.Location = New System.Drawing.Point(386, 17)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(63, 13)
        Me.Label53.TabIndex = 38
        Me.Label53.Text = "Ingrediente:"
        '
        'ci10
        '
        Me.ci10.FormattingEnabled = true
        Me.ci10.Location = New System.Drawing.Point(390, 33)
        Me.ci10.Name = "ci10"
        Me.ci10.Size = New System.Drawing.Size(206, 21)
        Me.ci10.TabIndex = 37
        '
        'Label41
        '
        Me.Label41.AutoSize = true
        Me.Label41.Location = New System.Drawing.Point(22, 252)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(13, 13)
        Me.Label41.TabIndex = 36
        Me.Label41.Text = "9"
        '
        'c9
        '
        Me.c9.Location = New System.Drawing.Point(288, 249)
        Me.c9.Name = "c9"
        Me.c9.Size = New System.Drawing.Size(36, 20)
        Me.c9.TabIndex = 35
        '
        'ci9
        '
        Me.ci9.FormattingEnabled = true
        Me.ci9.Location = New System.Drawing.Point(76, 249)
        Me.ci9.Name = "ci9"
        Me.ci9.Size = New System.Drawing.Size(206, 21)
        Me.ci9.TabIndex = 34
        '
        'Label40
        '
        Me.Label40.AutoSize = true
        Me.Label40.Location = New System.Drawing.Point(22, 225)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(13, 13)
        Me.Label40.TabIndex = 33
        Me.Label40.Text = "8"
        '
        'c8
        '
        Me.c8.Location = New System.Drawing.Point(288, 222)
        Me.c8.Name = "c8"
        Me.c8.Size = New System.Drawing.Size(36, 20)
        Me.c8.TabIndex = 32
        '
        'ci8
        '
        Me.ci8.FormattingEnabled = true
        Me.ci8.Location = New System.Drawing.Point(76, 222)
        Me.ci8.Name = "ci8"
        Me.ci8.Size = New System.Drawing.Size(206, 21)
        Me.ci8.TabIndex = 31
        '
        'Label39
        '
        Me.Label39.AutoSize = true
        Me.Label39.Location = New System.Drawing.Point(22, 198)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(13, 13)
        Me.Label39.TabIndex = 30
        Me.Label39.Text = "7"
        '
        'c7
        '
        Me.c7.Location = New System.Drawing.Point(288, 195)
        Me.c7.Name = "c7"
        Me.c7.Size = New System.Drawing.Size(36, 20)
        Me.c7.TabIndex = 29
        '
        'ci7
        '
        Me.ci7.FormattingEnabled = true
        Me.ci7.Location = New System.Drawing.Point(76, 195)
        Me.ci7.Name = "ci7"
        Me.ci7.Size = New System.Drawing.Size(206, 21)
        Me.ci7.TabIndex = 28
        '
        'c4
        '
        Me.c4.Location = New System.Drawing.Point(288, 114)
        Me.c4.Name = "c4"
        Me.c4.Size = New System.Drawing.Size(36, 20)
        Me.c4.TabIndex = 20
        '
        'ci4
        '
        Me.ci4.FormattingEnabled = true
        Me.ci4.Location = New System.Drawing.Point(77, 113)
        Me.ci4.Name = "ci4"
        Me.ci4.Size = New System.Drawing.Size(205, 21)
        Me.ci4.TabIndex = 19
        '
        'Label35
        '
        Me.Label35.AutoSize = true
        Me.Label35.Location = New System.Drawing.Point(22, 90)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(13, 13)
        Me.Label35.TabIndex = 18
        Me.Label35.Text = "3"
        '
        'c3
        '
        Me.c3.Location = New System.Drawing.Point(288, 87)
        Me.c3.Name = "c3"
        Me.c3.Size = New System.Drawing.Size(36, 20)
        Me.c3.TabIndex = 17
        '
        'ci3
        '
        Me.ci3.FormattingEnabled = true
        Me.ci3.Location = New System.Drawing.Point(77, 87)
        Me.ci3.Name = "ci3"
        Me.ci3.Size = New System.Drawing.Size(205, 21)
        Me.ci3.TabIndex = 16
        '
        'Label34
        '
        Me.Label34.AutoSize = true
        Me.Label34.Location = New System.Drawing.Point(22, 63)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(13, 13)
        Me.Label34.TabIndex = 15
        Me.Label34.Text = "2"
        '
        'c2
        '
        Me.c2.Location = New System.Drawing.Point(288, 60)
        Me.c2.Name = "c2"
        Me.c2.Size = New System.Drawing.Size(36, 20)
        Me.c2.TabIndex = 14
        '
        'ci2
        '
        Me.ci2.FormattingEnabled = true
        Me.ci2.Location = New System.Drawing.Point(77, 60)
        Me.ci2.Name = "ci2"
        Me.ci2.Size = New System.Drawing.Size(205, 21)
        Me.ci2.TabIndex = 13
        '
        'Label33
        '
        Me.Label33.AutoSize = true
        Me.Label33.Location = New System.Drawing.Point(22, 36)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(13, 13)
        Me.Label33.TabIndex = 12
        Me.Label33.Text = "1"
        '
        'Label32
        '
        Me.Label32.AutoSize = true
        Me.Label32.Location = New System.Drawing.Point(6, 17)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(50, 13)
        Me.Label32.TabIndex = 11
        Me.Label32.Text = "Posicion:"
        '
        'posicion
        '
        Me.posicion.Location = New System.Drawing.Point(391, 256)
        Me.posicion.Name = "posicion"
        Me.posicion.Size = New System.Drawing.Size(60, 20)
        Me.posicion.TabIndex = 10
        '
        'Label31
        '
        Me.Label31.AutoSize = true
        Me.Label31.Location = New System.Drawing.Point(336, 259)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(47, 13)
        Me.Label31.TabIndex = 9
        Me.Label31.Text = "Posicion"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(468, 252)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(170, 26)
        Me.Button5.TabIndex = 8
        Me.Button5.Text = "Posicion ventana Combinacion"
        Me.Button5.UseVisualStyleBackColor = true
        '
        'c1
        '
        Me.c1.Location = New System.Drawing.Point(288, 33)
        Me.c1.Name = "c1"
        Me.c1.Size = New System.Drawing.Size(36, 20)
        Me.c1.TabIndex = 7
        '
        'Label29
        '
        Me.Label29.AutoSize = true
        Me.Label29.Location = New System.Drawing.Point(285, 17)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(32, 13)
        Me.Label29.TabIndex = 6
        Me.Label29.Text = "Cant."
        '
        'Label30
        '
        Me.Label30.AutoSize = true
        Me.Label30.Location = New System.Drawing.Point(72, 17)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(63, 13)
        Me.Label30.TabIndex = 5
        Me.Label30.Text = "Ingrediente:"
        '
        'ci1
        '
        Me.ci1.FormattingEnabled = true
        Me.ci1.Location = New System.Drawing.Point(76, 33)
        Me.ci1.Name = "ci1"
        Me.ci1.Size = New System.Drawing.Size(206, 21)
        Me.ci1.TabIndex = 4
        '
        'Label17
        '
        Me.Label17.AutoSize = true
        Me.Label17.Location = New System.Drawing.Point(22, 180)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(13, 13)
        Me.Label17.TabIndex = 28
        Me.Label17.Text = "6"
        '
        'Label16
        '
        Me.Label16.AutoSize = true
        Me.Label16.Location = New System.Drawing.Point(22, 154)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(13, 13)
        Me.Label16.TabIndex = 27
        Me.Label16.Text = "5"
        '
        'tpc6
        '
        Me.tpc6.Location = New System.Drawing.Point(206, 184)
        Me.tpc6.Name = "tpc6"
        Me.tpc6.Size = New System.Drawing.Size(50, 20)
        Me.tpc6.TabIndex = 58
        Me.tpc6.Text = "0"
        '
        'pc9
        '
        Me.pc9.Location = New System.Drawing.Point(206, 255)
        Me.pc9.Name = "pc9"
        Me.pc9.Size = New System.Drawing.Size(50, 20)
        Me.pc9.TabIndex = 22
        Me.pc9.Text = "0"
        '
        'ps9
        '
        Me.ps9.Location = New System.Drawing.Point(105, 255)
        Me.ps9.Name = "ps9"
        Me.ps9.Size = New System.Drawing.Size(50, 20)
        Me.ps9.TabIndex = 21
        Me.ps9.Text = "0"
        '
        'pc8
        '
        Me.pc8.Location = New System.Drawing.Point(206, 229)
        Me.pc8.Name = "pc8"
        Me.pc8.Size = New System.Drawing.Size(50, 20)
        Me.pc8.TabIndex = 20
        Me.pc8.Text = "0"
        '
        'ps8
        '
        Me.ps8.Location = New System.Drawing.Point(105, 229)
        Me.ps8.Name = "ps8"
        Me.ps8.Size = New System.Drawing.Size(50, 20)
        Me.ps8.TabIndex = 19
        Me.ps8.Text = "0"
        '
        'Precio
        '
        Me.Precio.Controls.Add(Me.TabPage1)
        Me.Precio.Controls.Add(Me.TabPage2)
        Me.Precio.Controls.Add(Me.TabPage3)
        Me.Precio.Controls.Add(Me.TabPage4)
        Me.Precio.Controls.Add(Me.TabPage5)
        Me.Precio.Location = New System.Drawing.Point(26, 146)
        Me.Precio.Name = "Precio"
        Me.Precio.SelectedIndex = 0
        Me.Precio.Size = New System.Drawing.Size(1219, 314)
        Me.Precio.TabIndex = 85
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.CheckBox5)
        Me.TabPage1.Controls.Add(Me.CheckBox12)
        Me.TabPage1.Controls.Add(Me.pb_imp_vari)
        Me.TabPage1.Controls.Add(Me.CheckBox7)
        Me.TabPage1.Controls.Add(Me.min_gratu)
        Me.TabPage1.Controls.Add(Me.min_min)
        Me.TabPage1.Controls.Add(Me.tari_minutos)
        Me.TabPage1.Controls.Add(Me.CheckBox16)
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
        Me.TabPage1.Controls.Add(Me.pc1)
        Me.TabPage1.Controls.Add(Me.ps1)
        Me.TabPage1.Controls.Add(Me.Label10)
        Me.TabPage1.Controls.Add(Me.Label9)
        Me.TabPage1.Controls.Add(Me.Label8)
        Me.TabPage1.Location = New System.Drawing.Point(4, 22)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage1.Size = New System.Drawing.Size(1211, 288)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Text = "Precio"
        Me.TabPage1.UseVisualStyleBackColor = true
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = true
        Me.CheckBox5.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.CheckBox5.ForeColor = System.Drawing.Color.Black
        Me.CheckBox5.Location = New System.Drawing.Point(522, 128)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(164, 17)
        Me.CheckBox5.TabIndex = 138
        Me.CheckBox5.Text = "Imprimir en Impresora Cocina "
        Me.CheckBox5.UseVisualStyleBackColor = false
        '
        'CheckBox12
        '
        Me.CheckBox12.AutoSize = true
        Me.CheckBox12.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.CheckBox12.ForeColor = System.Drawing.Color.Black
        Me.CheckBox12.Location = New System.Drawing.Point(306, 150)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(129, 17)
        Me.CheckBox12.TabIndex = 137
        Me.CheckBox12.Text = "Articulo de Veterinaria"
        Me.CheckBox12.UseVisualStyleBackColor = false
        '
        'pb_imp_vari
        '
        Me.pb_imp_vari.Location = New System.Drawing.Point(591, 251)
        Me.pb_imp_vari.Name = "pb_imp_vari"
        Me.pb_imp_vari.Size = New System.Drawing.Size(50, 20)
        Me.pb_imp_vari.TabIndex = 136
        Me.pb_imp_vari.Text = "0"
        '
        'CheckBox7
        '
        Me.CheckBox7.AutoSize = true
        Me.CheckBox7.Location = New System.Drawing.Point(286, 254)
        Me.CheckBox7.Name = "CheckBox7"
        Me.CheckBox7.Size = New System.Drawing.Size(109, 17)
        Me.CheckBox7.TabIndex = 121
        Me.CheckBox7.Text = "Articulo en 'Bolsa'"
        Me.CheckBox7.UseVisualStyleBackColor = true
        '
        'min_gratu
        '
        Me.min_gratu.Location = New System.Drawing.Point(426, 229)
        Me.min_gratu.Name = "min_gratu"
        Me.min_gratu.Size = New System.Drawing.Size(50, 20)
        Me.min_gratu.TabIndex = 120
        Me.min_gratu.Text = "0"
        '
        'min_min
        '
        Me.min_min.Location = New System.Drawing.Point(426, 203)
        Me.min_min.Name = "min_min"
        Me.min_min.Size = New System.Drawing.Size(50, 20)
        Me.min_min.TabIndex = 119
        Me.min_min.Text = "0"
        '
        'tari_minutos
        '
        Me.tari_minutos.AutoSize = true
        Me.tari_minutos.Location = New System.Drawing.Point(272, 185)
        Me.tari_minutos.Name = "tari_minutos"
        Me.tari_minutos.Size = New System.Drawing.Size(288, 17)
        Me.tari_minutos.TabIndex = 118
        Me.tari_minutos.Text = "Tarificación por minutos ( el precio es precio por minuto)"
        Me.tari_minutos.UseVisualStyleBackColor = true
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = true
        Me.CheckBox16.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.CheckBox16.ForeColor = System.Drawing.Color.Black
        Me.CheckBox16.Location = New System.Drawing.Point(306, 128)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(161, 17)
        Me.CheckBox16.TabIndex = 117
        Me.CheckBox16.Text = "Imprimir en Impresora Cocina"
        Me.CheckBox16.UseVisualStyleBackColor = false
        '
        'pc7
        '
        Me.pc7.Location = New System.Drawing.Point(206, 203)
        Me.pc7.Name = "pc7"
        Me.pc7.Size = New System.Drawing.Size(50, 20)
        Me.pc7.TabIndex = 18
        Me.pc7.Text = "0"
        '
        'ps7
        '
        Me.ps7.Location = New System.Drawing.Point(105, 203)
        Me.ps7.Name = "ps7"
        Me.ps7.Size = New System.Drawing.Size(50, 20)
        Me.ps7.TabIndex = 17
        Me.ps7.Text = "0"
        '
        'pc6
        '
        Me.pc6.Location = New System.Drawing.Point(206, 177)
        Me.pc6.Name = "pc6"
        Me.pc6.Size = New System.Drawing.Size(50, 20)
        Me.pc6.TabIndex = 16
        Me.pc6.Text = "0"
        '
        'ps6
        '
        Me.ps6.Location = New System.Drawing.Point(105, 177)
        Me.ps6.Name = "ps6"
        Me.ps6.Size = New System.Drawing.Size(50, 20)
        Me.ps6.TabIndex = 15
        Me.ps6.Text = "0"
        '
        'pc5
        '
        Me.pc5.Location = New System.Drawing.Point(206, 151)
        Me.pc5.Name = "pc5"
        Me.pc5.Size = New System.Drawing.Size(50, 20)
        Me.pc5.TabIndex = 14
        Me.pc5.Text = "0"
        '
        'ps5
        '
        Me.ps5.Location = New System.Drawing.Point(105, 151)
        Me.ps5.Name = "ps5"
        Me.ps5.Size = New System.Drawing.Size(50, 20)
        Me.ps5.TabIndex = 13
        Me.ps5.Text = "0"
        '
        'pc4
        '
        Me.pc4.Location = New System.Drawing.Point(206, 125)
        Me.pc4.Name = "pc4"
        Me.pc4.Size = New System.Drawing.Size(50, 20)
        Me.pc4.TabIndex = 12
        Me.pc4.Text = "0"
        '
        'ps4
        '
        Me.ps4.Location = New System.Drawing.Point(105, 125)
        Me.ps4.Name = "ps4"
        Me.ps4.Size = New System.Drawing.Size(50, 20)
        Me.ps4.TabIndex = 11
        Me.ps4.Text = "0"
        '
        'pc3
        '
        Me.pc3.Location = New System.Drawing.Point(206, 99)
        Me.pc3.Name = "pc3"
        Me.pc3.Size = New System.Drawing.Size(50, 20)
        Me.pc3.TabIndex = 10
        Me.pc3.Text = "0"
        '
        'ps3
        '
        Me.ps3.Location = New System.Drawing.Point(105, 99)
        Me.ps3.Name = "ps3"
        Me.ps3.Size = New System.Drawing.Size(50, 20)
        Me.ps3.TabIndex = 9
        Me.ps3.Text = "0"
        '
        'pc2
        '
        Me.pc2.Location = New System.Drawing.Point(206, 73)
        Me.pc2.Name = "pc2"
        Me.pc2.Size = New System.Drawing.Size(50, 20)
        Me.pc2.TabIndex = 8
        Me.pc2.Text = "0"
        '
        'ps2
        '
        Me.ps2.Location = New System.Drawing.Point(105, 73)
        Me.ps2.Name = "ps2"
        Me.ps2.Size = New System.Drawing.Size(50, 20)
        Me.ps2.TabIndex = 7
        Me.ps2.Text = "0"
        '
        'pc1
        '
        Me.pc1.Location = New System.Drawing.Point(206, 47)
        Me.pc1.Name = "pc1"
        Me.pc1.Size = New System.Drawing.Size(50, 20)
        Me.pc1.TabIndex = 6
        Me.pc1.Text = "0"
        '
        'ps1
        '
        Me.ps1.Location = New System.Drawing.Point(105, 47)
        Me.ps1.Name = "ps1"
        Me.ps1.Size = New System.Drawing.Size(50, 20)
        Me.ps1.TabIndex = 5
        Me.ps1.Text = "0"
        '
        'Label10
        '
        Me.Label10.AutoSize = true
        Me.Label10.Location = New System.Drawing.Point(190, 26)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(95, 13)
        Me.Label10.TabIndex = 2
        Me.Label10.Text = "Precio Iva Incluido"
        '
        'Label9
        '
        Me.Label9.AutoSize = true
        Me.Label9.Location = New System.Drawing.Point(96, 26)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(73, 13)
        Me.Label9.TabIndex = 1
        Me.Label9.Text = "Precio sin IVA"
        '
        'Label8
        '
        Me.Label8.AutoSize = true
        Me.Label8.Location = New System.Drawing.Point(15, 26)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(34, 13)
        Me.Label8.TabIndex = 0
        Me.Label8.Text = "Tarifa"
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label42)
        Me.TabPage3.Controls.Add(Me.Label54)
        Me.TabPage3.Controls.Add(Me.Label55)
        Me.TabPage3.Controls.Add(Me.Label56)
        Me.TabPage3.Controls.Add(Me.Label57)
        Me.TabPage3.Controls.Add(Me.Label58)
        Me.TabPage3.Controls.Add(Me.Label59)
        Me.TabPage3.Controls.Add(Me.Label60)
        Me.TabPage3.Controls.Add(Me.Label61)
        Me.TabPage3.Controls.Add(Me.tpc9)
        Me.TabPage3.Controls.Add(Me.tps9)
        Me.TabPage3.Controls.Add(Me.tpc8)
        Me.TabPage3.Controls.Add(Me.tps8)
        Me.TabPage3.Controls.Add(Me.tpc7)
        Me.TabPage3.Controls.Add(Me.tps7)
        Me.TabPage3.Controls.Add(Me.tpc6)
        Me.TabPage3.Controls.Add(Me.tps6)
        Me.TabPage3.Controls.Add(Me.tpc5)
        Me.TabPage3.Controls.Add(Me.tps5)
        Me.TabPage3.Controls.Add(Me.tpc4)
        Me.TabPage3.Controls.Add(Me.tps4)
        Me.TabPage3.Controls.Add(Me.tpc3)
        Me.TabPage3.Controls.Add(Me.tps3)
        Me.TabPage3.Controls.Add(Me.tpc2)
        Me.TabPage3.Controls.Add(Me.tps2)
        Me.TabPage3.Controls.Add(Me.tpc1)
        Me.TabPage3.Controls.Add(Me.tps1)
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Controls.Add(Me.Label22)
        Me.TabPage3.Controls.Add(Me.Label23)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(1211, 288)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Chupito"
        Me.TabPage3.UseVisualStyleBackColor = true
        '
        'Label42
        '
        Me.Label42.AutoSize = true
        Me.Label42.Location = New System.Drawing.Point(22, 265)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(13, 13)
        Me.Label42.TabIndex = 73
        Me.Label42.Text = "9"
        '
        'Label54
        '
        Me.Label54.AutoSize = true
        Me.Label54.Location = New System.Drawing.Point(22, 239)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(13, 13)
        Me.Label54.TabIndex = 72
        Me.Label54.Text = "8"
        '
        'Label55
        '
        Me.Label55.AutoSize = true
        Me.Label55.Location = New System.Drawing.Point(22, 213)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(13, 13)
        Me.Label55.TabIndex = 71
        Me.Label55.Text = "7"
        '
        'Label56
        '
        Me.Label56.AutoSize = true
        Me.Label56.Location = New System.Drawing.Point(22, 187)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(13, 13)
        Me.Label56.TabIndex = 70
        Me.Label56.Text = "6"
        '
        'Label57
        '
        Me.Label57.AutoSize = true
        Me.Label57.Location = New System.Drawing.Point(22, 161)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(13, 13)
        Me.Label57.TabIndex = 69
        Me.Label57.Text = "5"
        '
        'Label58
        '
        Me.Label58.AutoSize = true
        Me.Label58.Location = New System.Drawing.Point(22, 135)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(13, 13)
        Me.Label58.TabIndex = 68
        Me.Label58.Text = "4"
        '
        'Label59
        '
        Me.Label59.AutoSize = true
        Me.Label59.Location = New System.Drawing.Point(22, 109)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(13, 13)
        Me.Label59.TabIndex = 67
        Me.Label59.Text = "3"
        '
        'Label60
        '
        Me.Label60.AutoSize = true
        Me.Label60.Location = New System.Drawing.Point(22, 83)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(13, 13)
        Me.Label60.TabIndex = 66
        Me.Label60.Text = "2"
        '
        'Label61
        '
        Me.Label61.AutoSize = true
        Me.Label61.Location = New System.Drawing.Point(22, 57)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(13, 13)
        Me.Label61.TabIndex = 65
        Me.Label61.Text = "1"
        '
        'tpc9
        '
        Me.tpc9.Location = New System.Drawing.Point(206, 262)
        Me.tpc9.Name = "tpc9"
        Me.tpc9.Size = New System.Drawing.Size(50, 20)
        Me.tpc9.TabIndex = 64
        Me.tpc9.Text = "0"
        '
        'tps9
        '
        Me.tps9.Location = New System.Drawing.Point(105, 262)
        Me.tps9.Name = "tps9"
        Me.tps9.Size = New System.Drawing.Size(50, 20)
        Me.tps9.TabIndex = 63
        Me.tps9.Text = "0"
        '
        'tpc8
        '
        Me.tpc8.Location = New System.Drawing.Point(206, 236)
        Me.tpc8.Name = "tpc8"
        Me.tpc8.Size = New System.Drawing.Size(50, 20)
        Me.tpc8.TabIndex = 62
        Me.tpc8.Text = "0"
        '
        'tps8
        '
        Me.tps8.Location = New System.Drawing.Point(105, 236)
        Me.tps8.Name = "tps8"
        Me.tps8.Size = New System.Drawing.Size(50, 20)
        Me.tps8.TabIndex = 61
        Me.tps8.Text = "0"
        '
        'tpc7
        '
        Me.tpc7.Location = New System.Drawing.Point(206, 210)
        Me.tpc7.Name = "tpc7"
        Me.tpc7.Size = New System.Drawing.Size(50, 20)
        Me.tpc7.TabIndex = 60
        Me.tpc7.Text = "0"
        '
        'tps7
        '
        Me.tps7.Location = New System.Drawing.Point(105, 210)
        Me.tps7.Name = "tps7"
        Me.tps7.Size = New System.Drawing.Size(50, 20)
        Me.tps7.TabIndex = 59
        Me.tps7.Text = "0"
        '
        'tpc5
        '
        Me.tpc5.Location = New System.Drawing.Point(206, 158)
        Me.tpc5.Name = "tpc5"
        Me.tpc5.Size = New System.Drawing.Size(50, 20)
        Me.tpc5.TabIndex = 56
        Me.tpc5.Text = "0"
        '
        'tps5
        '
        Me.tps5.Location = New System.Drawing.Point(105, 158)
        Me.tps5.Name = "tps5"
        Me.tps5.Size = New System.Drawing.Size(50, 20)
        Me.tps5.TabIndex = 55
        Me.tps5.Text = "0"
        '
        'tpc4
        '
        Me.tpc4.Location = New System.Drawing.Point(206, 132)
        Me.tpc4.Name = "tpc4"
        Me.tpc4.Size = New System.Drawing.Size(50, 20)
        Me.tpc4.TabIndex = 54
        Me.tpc4.Text = "0"
        '
        'tps4
        '
        Me.tps4.Location = New System.Drawing.Point(105, 132)
        Me.tps4.Name = "tps4"
        Me.tps4.Size = New System.Drawing.Size(50, 20)
        Me.tps4.TabIndex = 53
        Me.tps4.Text = "0"
        '
        'tpc3
        '
        Me.tpc3.Location = New System.Drawing.Point(206, 106)
        Me.tpc3.Name = "tpc3"
        Me.tpc3.Size = New System.Drawing.Size(50, 20)
        Me.tpc3.TabIndex = 52
        Me.tpc3.Text = "0"
        '
        'tps3
        '
        Me.tps3.Location = New System.Drawing.Point(105, 106)
        Me.tps3.Name = "tps3"
        Me.tps3.Size = New System.Drawing.Size(50, 20)
        Me.tps3.TabIndex = 51
        Me.tps3.Text = "0"
        '
        'tpc2
        '
        Me.tpc2.Location = New System.Drawing.Point(206, 80)
        Me.tpc2.Name = "tpc2"
        Me.tpc2.Size = New System.Drawing.Size(50, 20)
        Me.tpc2.TabIndex = 50
        Me.tpc2.Text = "0"
        '
        'tps2
        '
        Me.tps2.Location = New System.Drawing.Point(105, 80)
        Me.tps2.Name = "tps2"
        Me.tps2.Size = New System.Drawing.Size(50, 20)
        Me.tps2.TabIndex = 49
        Me.tps2.Text = "0"
        '
        'tpc1
        '
        Me.tpc1.Location = New System.Drawing.Point(206, 54)
        Me.tpc1.Name = "tpc1"
        Me.tpc1.Size = New System.Drawing.Size(50, 20)
        Me.tpc1.TabIndex = 48
        Me.tpc1.Text = "0"
        '
        'tps1
        '
        Me.tps1.Location = New System.Drawing.Point(105, 54)
        Me.tps1.Name = "tps1"
        Me.tps1.Size = New System.Drawing.Size(50, 20)
        Me.tps1.TabIndex = 47
        Me.tps1.Text = "0"
        '
        'Label21
        '
        Me.Label21.AutoSize = true
        Me.Label21.Location = New System.Drawing.Point(190, 33)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(95, 13)
        Me.Label21.TabIndex = 46
        Me.Label21.Text = "Precio Iva Incluido"
        '
        'Label22
        '
        Me.Label22.AutoSize = true
        Me.Label22.Location = New System.Drawing.Point(96, 33)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(73, 13)
        Me.Label22.TabIndex = 45
        Me.Label22.Text = "Precio sin IVA"
        '
        'Label23
        '
        Me.Label23.AutoSize = true
        Me.Label23.Location = New System.Drawing.Point(15, 33)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(34, 13)
        Me.Label23.TabIndex = 44
        Me.Label23.Text = "Tarifa"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label62)
        Me.TabPage4.Controls.Add(Me.Label63)
        Me.TabPage4.Controls.Add(Me.Label64)
        Me.TabPage4.Controls.Add(Me.Label65)
        Me.TabPage4.Controls.Add(Me.Label66)
        Me.TabPage4.Controls.Add(Me.Label67)
        Me.TabPage4.Controls.Add(Me.Label68)
        Me.TabPage4.Controls.Add(Me.Label69)
        Me.TabPage4.Controls.Add(Me.Label70)
        Me.TabPage4.Controls.Add(Me.cpc9)
        Me.TabPage4.Controls.Add(Me.cps9)
        Me.TabPage4.Controls.Add(Me.cpc8)
        Me.TabPage4.Controls.Add(Me.cps8)
        Me.TabPage4.Controls.Add(Me.cpc7)
        Me.TabPage4.Controls.Add(Me.cps7)
        Me.TabPage4.Controls.Add(Me.cpc6)
        Me.TabPage4.Controls.Add(Me.cps6)
        Me.TabPage4.Controls.Add(Me.cpc5)
        Me.TabPage4.Controls.Add(Me.cps5)
        Me.TabPage4.Controls.Add(Me.cpc4)
        Me.TabPage4.Controls.Add(Me.cps4)
        Me.TabPage4.Controls.Add(Me.cpc3)
        Me.TabPage4.Controls.Add(Me.cps3)
        Me.TabPage4.Controls.Add(Me.cpc2)
        Me.TabPage4.Controls.Add(Me.cps2)
        Me.TabPage4.Controls.Add(Me.cpc1)
        Me.TabPage4.Controls.Add(Me.cps1)
        Me.TabPage4.Controls.Add(Me.Label24)
        Me.TabPage4.Controls.Add(Me.Label25)
        Me.TabPage4.Controls.Add(Me.Label26)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(1211, 288)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Copa"
        Me.TabPage4.UseVisualStyleBackColor = true
        '
        'Label62
        '
        Me.Label62.AutoSize = true
        Me.Label62.Location = New System.Drawing.Point(22, 265)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(13, 13)
        Me.Label62.TabIndex = 73
        Me.Label62.Text = "9"
        '
        'Label63
        '
        Me.Label63.AutoSize = true
        Me.Label63.Location = New System.Drawing.Point(22, 239)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(13, 13)
        Me.Label63.TabIndex = 72
        Me.Label63.Text = "8"
        '
        'Label64
        '
        Me.Label64.AutoSize = true
        Me.Label64.Location = New System.Drawing.Point(22, 213)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(13, 13)
        Me.Label64.TabIndex = 71
        Me.Label64.Text = "7"
        '
        'Label65
        '
        Me.Label65.AutoSize = true
        Me.Label65.Location = New System.Drawing.Point(22, 187)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(13, 13)
        Me.Label65.TabIndex = 70
        Me.Label65.Text = "6"
        '
        'Label66
        '
        Me.Label66.AutoSize = true
        Me.Label66.Location = New System.Drawing.Point(22, 161)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(13, 13)
        Me.Label66.TabIndex = 69
        Me.Label66.Text = "5"
        '
        'Label67
        '
        Me.Label67.AutoSize = true
        Me.Label67.Location = New System.Drawing.Point(22, 135)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(13, 13)
        Me.Label67.TabIndex = 68
        Me.Label67.Text = "4"
        '
        'Label68
        '
        Me.Label68.AutoSize = true
        Me.Label68.Location = New System.Drawing.Point(22, 109)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(13, 13)
        Me.Label68.TabIndex = 67
        Me.Label68.Text = "3"
        '
        'Label69
        '
        Me.Label69.AutoSize = true
        Me.Label69.Location = New System.Drawing.Point(22, 83)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(13, 13)
        Me.Label69.TabIndex = 66
        Me.Label69.Text = "2"
        '
        'Label70
        '
        Me.Label70.AutoSize = true
        Me.Label70.Location = New System.Drawing.Point(22, 57)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(13, 13)
        Me.Label70.TabIndex = 65
        Me.Label70.Text = "1"
        '
        'cpc9
        '
        Me.cpc9.Location = New System.Drawing.Point(206, 262)
        Me.cpc9.Name = "cpc9"
        Me.cpc9.Size = New System.Drawing.Size(50, 20)
        Me.cpc9.TabIndex = 64
        Me.cpc9.Text = "0"
        '
        'cps9
        '
        Me.cps9.Location = New System.Drawing.Point(105, 262)
        Me.cps9.Name = "cps9"
        Me.cps9.Size = New System.Drawing.Size(50, 20)
        Me.cps9.TabIndex = 63
        Me.cps9.Text = "0"
        '
        'cpc8
        '
        Me.cpc8.Location = New System.Drawing.Point(206, 236)
        Me.cpc8.Name = "cpc8"
        Me.cpc8.Size = New System.Drawing.Size(50, 20)
        Me.cpc8.TabIndex = 62
        Me.cpc8.Text = "0"
        '
        'cps8
        '
        Me.cps8.Location = New System.Drawing.Point(105, 236)
        Me.cps8.Name = "cps8"
        Me.cps8.Size = New System.Drawing.Size(50, 20)
        Me.cps8.TabIndex = 61
        Me.cps8.Text = "0"
        '
        'cpc7
        '
        Me.cpc7.Location = New System.Drawing.Point(206, 210)
        Me.cpc7.Name = "cpc7"
        Me.cpc7.Size = New System.Drawing.Size(50, 20)
        Me.cpc7.TabIndex = 60
        Me.cpc7.Text = "0"
        '
        'cps7
        '
        Me.cps7.Location = New System.Drawing.Point(105, 210)
        Me.cps7.Name = "cps7"
        Me.cps7.Size = New System.Drawing.Size(50, 20)
        Me.cps7.TabIndex = 59
        Me.cps7.Text = "0"
        '
        'cpc6
        '
        Me.cpc6.Location = New System.Drawing.Point(206, 184)
        Me.cpc6.Name = "cpc6"
        Me.cpc6.Size = New System.Drawing.Size(50, 20)
        Me.cpc6.TabIndex = 58
        Me.cpc6.Text = "0"
        '
        'cps6
        '
        Me.cps6.Location = New System.Drawing.Point(105, 184)
        Me.cps6.Name = "cps6"
        Me.cps6.Size = New System.Drawing.Size(50, 20)
        Me.cps6.TabIndex = 57
        Me.cps6.Text = "0"
        '
        'cpc5
        '
        Me.cpc5.Location = New System.Drawing.Point(206, 158)
        Me.cpc5.Name = "cpc5"
        Me.cpc5.Size = New System.Drawing.Size(50, 20)
        Me.cpc5.TabIndex = 56
        Me.cpc5.Text = "0"
        '
        'cps5
        '
        Me.cps5.Location = New System.Drawing.Point(105, 158)
        Me.cps5.Name = "cps5"
        Me.cps5.Size = New System.Drawing.Size(50, 20)
        Me.cps5.TabIndex = 55
        Me.cps5.Text = "0"
        '
        'cpc4
        '
        Me.cpc4.Location = New System.Drawing.Point(206, 132)
        Me.cpc4.Name = "cpc4"
        Me.cpc4.Size = New System.Drawing.Size(50, 20)
        Me.cpc4.TabIndex = 54
        Me.cpc4.Text = "0"
        '
        'cps4
        '
        Me.cps4.Location = New System.Drawing.Point(105, 132)
        Me.cps4.Name = "cps4"
        Me.cps4.Size = New System.Drawing.Size(50, 20)
        Me.cps4.TabIndex = 53
        Me.cps4.Text = "0"
        '
        'cpc3
        '
        Me.cpc3.Location = New System.Drawing.Point(206, 106)
        Me.cpc3.Name = "cpc3"
        Me.cpc3.Size = New System.Drawing.Size(50, 20)
        Me.cpc3.TabIndex = 52
        Me.cpc3.Text = "0"
        '
        'cps3
        '
        Me.cps3.Location = New System.Drawing.Point(105, 106)
        Me.cps3.Name = "cps3"
        Me.cps3.Size = New System.Drawing.Size(50, 20)
        Me.cps3.TabIndex = 51
        Me.cps3.Text = "0"
        '
        'cpc2
        '
        Me.cpc2.Location = New System.Drawing.Point(206, 80)
        Me.cpc2.Name = "cpc2"
        Me.cpc2.Size = New System.Drawing.Size(50, 20)
        Me.cpc2.TabIndex = 50
        Me.cpc2.Text = "0"
        '
        'cps2
        '
        Me.cps2.Location = New System.Drawing.Point(105, 80)
        Me.cps2.Name = "cps2"
        Me.cps2.Size = New System.Drawing.Size(50, 20)
        Me.cps2.TabIndex = 49
        Me.cps2.Text = "0"
        '
        'cpc1
        '
        Me.cpc1.Location = New System.Drawing.Point(206, 54)
        Me.cpc1.Name = "cpc1"
        Me.cpc1.Size = New System.Drawing.Size(50, 20)
        Me.cpc1.TabIndex = 48
        Me.cpc1.Text = "0"
        '
        'cps1
        '
        Me.cps1.Location = New System.Drawing.Point(105, 54)
        Me.cps1.Name = "cps1"
        Me.cps1.Size = New System.Drawing.Size(50, 20)
        Me.cps1.TabIndex = 47
        Me.cps1.Text = "0"
        '
        'Label24
        '
        Me.Label24.AutoSize = true
        Me.Label24.Location = New System.Drawing.Point(190, 33)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(95, 13)
        Me.Label24.TabIndex = 46
        Me.Label24.Text = "Precio Iva Incluido"
        '
        'Label25
        '
        Me.Label25.AutoSize = true
        Me.Label25.Location = New System.Drawing.Point(96, 33)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(73, 13)
        Me.Label25.TabIndex = 45
        Me.Label25.Text = "Precio sin IVA"
        '
        'Label26
        '
        Me.Label26.AutoSize = true
        Me.Label26.Location = New System.Drawing.Point(15, 33)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(34, 13)
        Me.Label26.TabIndex = 44
        Me.Label26.Text = "Tarifa"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label295)
        Me.TabPage5.Controls.Add(Me.cant_ingre_9)
        Me.TabPage5.Controls.Add(Me.ingre_9)
        Me.TabPage5.Controls.Add(Me.Label296)
        Me.TabPage5.Controls.Add(Me.cant_ingre_8)
        Me.TabPage5.Controls.Add(Me.ingre_8)
        Me.TabPage5.Controls.Add(Me.Label297)
        Me.TabPage5.Controls.Add(Me.cant_ingre_7)
        Me.TabPage5.Controls.Add(Me.ingre_7)
        Me.TabPage5.Controls.Add(Me.Label298)
        Me.TabPage5.Controls.Add(Me.cant_ingre_6)
        Me.TabPage5.Controls.Add(Me.ingre_6)
        Me.TabPage5.Controls.Add(Me.Label299)
        Me.TabPage5.Controls.Add(Me.cant_ingre_5)
        Me.TabPage5.Controls.Add(Me.ingre_5)
        Me.TabPage5.Controls.Add(Me.Label300)
        Me.TabPage5.Controls.Add(Me.cant_ingre_4)
        Me.TabPage5.Controls.Add(Me.ingre_4)
        Me.TabPage5.Controls.Add(Me.Label301)
        Me.TabPage5.Controls.Add(Me.cant_ingre_3)
        Me.TabPage5.Controls.Add(Me.ingre_3)
        Me.TabPage5.Controls.Add(Me.Label302)
        Me.TabPage5.Controls.Add(Me.cant_ingre_2)
        Me.TabPage5.Controls.Add(Me.ingre_2)
        Me.TabPage5.Controls.Add(Me.cant_ingre)
        Me.TabPage5.Controls.Add(Me.Label28)
        Me.TabPage5.Controls.Add(Me.Label27)
        Me.TabPage5.Controls.Add(Me.ingre_1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(1211, 288)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Ingrediente"
        Me.TabPage5.UseVisualStyleBackColor = true
        '
        'Label295
        '
        Me.Label295.AutoSize = true
        Me.Label295.Enabled = false
        Me.Label295.Location = New System.Drawing.Point(1, 238)
        Me.Label295.Name = "Label295"
        Me.Label295.Size = New System.Drawing.Size(13, 13)
        Me.Label295.TabIndex = 162
        Me.Label295.Text = "9"
        '
        'cant_ingre_9
        '
        Me.cant_ingre_9.Enabled = false
        Me.cant_ingre_9.Location = New System.Drawing.Point(320, 235)
        Me.cant_ingre_9.Name = "cant_ingre_9"
        Me.cant_ingre_9.Size = New System.Drawing.Size(59, 20)
        Me.cant_ingre_9.TabIndex = 161
        Me.cant_ingre_9.Text = "1"
        '
        'ingre_9
        '
        Me.ingre_9.Enabled = false
        Me.ingre_9.FormattingEnabled = true
        Me.ingre_9.Location = New System.Drawing.Point(20, 235)
        Me.ingre_9.Name = "ingre_9"
        Me.ingre_9.Size = New System.Drawing.Size(294, 21)
        Me.ingre_9.TabIndex = 160
        '
        'Label296
        '
        Me.Label296.AutoSize = true
        Me.Label296.Enabled = false
        Me.Label296.Location = New System.Drawing.Point(1, 211)
        Me.Label296.Name = "Label296"
        Me.Label296.Size = New System.Drawing.Size(13, 13)
        Me.Label296.TabIndex = 159
        Me.Label296.Text = "8"
        '
        'cant_ingre_8
        '
        Me.cant_ingre_8.Enabled = false
        Me.cant_ingre_8.Location = New System.Drawing.Point(320, 208)
        Me.cant_ingre_8.Name = "cant_ingre_8"
        Me.cant_ingre_8.Size = New System.Drawing.Size(59, 20)
        Me.cant_ingre_8.TabIndex = 158
        Me.cant_ingre_8.Text = "1"
        '
        'ingre_8
        '
        Me.ingre_8.Enabled = false
        Me.ingre_8.FormattingEnabled = true
        Me.ingre_8.Location = New System.Drawing.Point(20, 208)
        Me.ingre_8.Name = "ingre_8"
        Me.ingre_8.Size = New System.Drawing.Size(294, 21)
        Me.ingre_8.TabIndex = 157
        '
        'Label297
        '
        Me.Label297.AutoSize = true
        Me.Label297.Enabled = false
        Me.Label297.Location = New System.Drawing.Point(1, 184)
        Me.Label297.Name = "Label297"
        Me.Label297.Size = New System.Drawing.Size(13, 13)
        Me.Label297.TabIndex = 156
        Me.Label297.Text = "7"
        '
        'cant_ingre_7
        '
        Me.cant_ingre_7.Enabled = false
        Me.cant_ingre_7.Location = New System.Drawing.Point(320, 181)
        Me.cant_ingre_7.Name = "cant_ingre_7"
        Me.cant_ingre_7.Size = New System.Drawing.Size(59, 20)
        Me.cant_ingre_7.TabIndex = 155
        Me.cant_ingre_7.Text = "1"
        '
        'ingre_7
        '
        Me.ingre_7.Enabled = false
        Me.ingre_7.FormattingEnabled = true
        Me.ingre_7.Location = New System.Drawing.Point(20, 181)
        Me.ingre_7.Name = "ingre_7"
        Me.ingre_7.Size = New System.Drawing.Size(294, 21)
        Me.ingre_7.TabIndex = 154
        '
        'Label298
        '
        Me.Label298.AutoSize = true
        Me.Label298.Enabled = false
        Me.Label298.Location = New System.Drawing.Point(1, 157)
        Me.Label298.Name = "Label298"
        Me.Label298.Size = New System.Drawing.Size(13, 13)
        Me.Label298.TabIndex = 153
        Me.Label298.Text = "6"
        '
        'cant_ingre_6
        '
        Me.cant_ingre_6.Enabled = false
        Me.cant_ingre_6.Location = New System.Drawing.Point(320, 154)
        Me.cant_ingre_6.Name = "cant_ingre_6"
        Me.cant_ingre_6.Size = New System.Drawing.Size(59, 20)
        Me.cant_ingre_6.TabIndex = 152
        Me.cant_ingre_6.Text = "1"
        '
        'ingre_6
        '
        Me.ingre_6.Enabled = false
        Me.ingre_6.FormattingEnabled = true
        Me.ingre_6.Location = New System.Drawing.Point(20, 154)
        Me.ingre_6.Name = "ingre_6"
        Me.ingre_6.Size = New System.Drawing.Size(294, 21)
        Me.ingre_6.TabIndex = 151
        '
        'Label299
        '
        Me.Label299.AutoSize = true
        Me.Label299.Enabled = false
        Me.Label299.Location = New System.Drawing.Point(1, 130)
        Me.Label299.Name = "Label299"
        Me.Label299.Size = New System.Drawing.Size(13, 13)
        Me.Label299.TabIndex = 150
        Me.Label299.Text = "5"
        '
        'cant_ingre_5
        '
        Me.cant_ingre_5.Enabled = false
        Me.cant_ingre_5.Location = New System.Drawing.Point(320, 127)
        Me.cant_ingre_5.Name = "cant_ingre_5"
        Me.cant_ingre_5.Size = New System.Drawing.Size(59, 20)
        Me.cant_ingre_5.TabIndex = 149
        Me.cant_ingre_5.Text = "1"
        '
        'ingre_5
        '
        Me.ingre_5.Enabled = false
        Me.ingre_5.FormattingEnabled = true
        Me.ingre_5.Location = New System.Drawing.Point(20, 127)
        Me.ingre_5.Name = "ingre_5"
        Me.ingre_5.Size = New System.Drawing.Size(294, 21)
        Me.ingre_5.TabIndex = 148
        '
        'Label300
        '
        Me.Label300.AutoSize = true
        Me.Label300.Enabled = false
        Me.Label300.Location = New System.Drawing.Point(1, 103)
        Me.Label300.Name = "Label300"
        Me.Label300.Size = New System.Drawing.Size(13, 13)
        Me.Label300.TabIndex = 147
        Me.Label300.Text = "4"
        '
        'cant_ingre_4
        '
        Me.cant_ingre_4.Enabled = false
        Me.cant_ingre_4.Location = New System.Drawing.Point(320, 100)
        Me.cant_ingre_4.Name = "cant_ingre_4"
        Me.cant_ingre_4.Size = New System.Drawing.Size(59, 20)
        Me.cant_ingre_4.TabIndex = 146
        Me.cant_ingre_4.Text = "1"
        '
        'ingre_4
        '
        Me.ingre_4.Enabled = false
        Me.ingre_4.FormattingEnabled = true
        Me.ingre_4.Location = New System.Drawing.Point(20, 100)
        Me.ingre_4.Name = "ingre_4"
        Me.ingre_4.Size = New System.Drawing.Size(294, 21)
        Me.ingre_4.TabIndex = 145
        '
        'Label301
        '
        Me.Label301.AutoSize = true
        Me.Label301.Enabled = false
        Me.Label301.Location = New System.Drawing.Point(1, 76)
        Me.Label301.Name = "Label301"
        Me.Label301.Size = New System.Drawing.Size(13, 13)
        Me.Label301.TabIndex = 144
        Me.Label301.Text = "3"
        '
        'cant_ingre_3
        '
        Me.cant_ingre_3.Enabled = false
        Me.cant_ingre_3.Location = New System.Drawing.Point(320, 73)
        Me.cant_ingre_3.Name = "cant_ingre_3"
        Me.cant_ingre_3.Size = New System.Drawing.Size(59, 20)
        Me.cant_ingre_3.TabIndex = 143
        Me.cant_ingre_3.Text = "1"
        '
        'ingre_3
        '
        Me.ingre_3.Enabled = false
        Me.ingre_3.FormattingEnabled = true
        Me.ingre_3.Location = New System.Drawing.Point(20, 73)
        Me.ingre_3.Name = "ingre_3"
        Me.ingre_3.Size = New System.Drawing.Size(294, 21)
        Me.ingre_3.TabIndex = 142
        '
        'Label302
        '
        Me.Label302.AutoSize = true
        Me.Label302.Enabled = false
        Me.Label302.Location = New System.Drawing.Point(1, 49)
        Me.Label302.Name = "Label302"
        Me.Label302.Size = New System.Drawing.Size(13, 13)
        Me.Label302.TabIndex = 141
        Me.Label302.Text = "2"
        '
        'cant_ingre_2
        '
        Me.cant_ingre_2.Enabled = false
        Me.cant_ingre_2.Location = New System.Drawing.Point(320, 46)
        Me.cant_ingre_2.Name = "cant_ingre_2"
        Me.cant_ingre_2.Size = New System.Drawing.Size(59, 20)
        Me.cant_ingre_2.TabIndex = 140
        Me.cant_ingre_2.Text = "1"
        '
        'ingre_2
        '
        Me.ingre_2.Enabled = false
        Me.ingre_2.FormattingEnabled = true
        Me.ingre_2.Location = New System.Drawing.Point(20, 46)
        Me.ingre_2.Name = "ingre_2"
        Me.ingre_2.Size = New System.Drawing.Size(294, 21)
        Me.ingre_2.TabIndex = 139
        '
        'cant_ingre
        '
        Me.cant_ingre.Location = New System.Drawing.Point(327, 19)
        Me.cant_ingre.Name = "cant_ingre"
        Me.cant_ingre.Size = New System.Drawing.Size(59, 20)
        Me.cant_ingre.TabIndex = 3
        '
        'Label28
        '
        Me.Label28.AutoSize = true
        Me.Label28.Location = New System.Drawing.Point(318, 3)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(227, 13)
        Me.Label28.TabIndex = 2
        Me.Label28.Text = "Descuento de stock del Ingrediente por venta:"
        '
        'Label27
        '
        Me.Label27.AutoSize = true
        Me.Label27.Location = New System.Drawing.Point(12, 3)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(63, 13)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "Ingrediente:"
        '
        'ingre_1
        '
        Me.ingre_1.FormattingEnabled = true
        Me.ingre_1.Location = New System.Drawing.Point(20, 19)
        Me.ingre_1.Name = "ingre_1"
        Me.ingre_1.Size = New System.Drawing.Size(294, 21)
        Me.ingre_1.TabIndex = 0
        '
        'ComboBox12
        '
        Me.ComboBox12.FormattingEnabled = true
        Me.ComboBox12.Location = New System.Drawing.Point(241, 31)
        Me.ComboBox12.Name = "ComboBox12"
        Me.ComboBox12.Size = New System.Drawing.Size(153, 21)
        Me.ComboBox12.TabIndex = 93
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(186, 466)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(100, 28)
        Me.Button2.TabIndex = 90
        Me.Button2.Text = "Modificar"
        Me.Button2.UseVisualStyleBackColor = true
        '
        'Button4
        '
        Me.Button4.Location = New System.Drawing.Point(456, 466)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(100, 28)
        Me.Button4.TabIndex = 89
        Me.Button4.Text = "Cancelar"
        Me.Button4.UseVisualStyleBackColor = true
        '
        'Button6
        '
        Me.Button6.Enabled = false
        Me.Button6.Location = New System.Drawing.Point(325, 466)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(100, 28)
        Me.Button6.TabIndex = 88
        Me.Button6.Text = "Guardar"
        Me.Button6.UseVisualStyleBackColor = true
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = true
        Me.CheckBox1.Location = New System.Drawing.Point(483, 9)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(56, 17)
        Me.CheckBox1.TabIndex = 84
        Me.CheckBox1.Text = "Activo"
        Me.CheckBox1.UseVisualStyleBackColor = true
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(26, 111)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(192, 29)
        Me.Button3.TabIndex = 82
        Me.Button3.Text = "Seleccionar Posicion"
        Me.Button3.UseVisualStyleBackColor = true
        '
        'pos
        '
        Me.pos.Location = New System.Drawing.Point(181, 85)
        Me.pos.Name = "pos"
        Me.pos.Size = New System.Drawing.Size(37, 20)
        Me.pos.TabIndex = 81
        '
        'pag
        '
        Me.pag.Location = New System.Drawing.Point(70, 85)
        Me.pag.Name = "pag"
        Me.pag.Size = New System.Drawing.Size(37, 20)
        Me.pag.TabIndex = 80
        '
        'Label6
        '
        Me.Label6.AutoSize = true
        Me.Label6.Location = New System.Drawing.Point(21, 88)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 13)
        Me.Label6.TabIndex = 78
        Me.Label6.Text = "Pagina:"
        '
        'Label4
        '
        Me.Label4.AutoSize = true
        Me.Label4.Location = New System.Drawing.Point(21, 60)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(66, 13)
        Me.Label4.TabIndex = 76
        Me.Label4.Text = "Descripcion:"
        '
        'Label7
        '
        Me.Label7.AutoSize = true
        Me.Label7.Location = New System.Drawing.Point(125, 88)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 13)
        Me.Label7.TabIndex = 79
        Me.Label7.Text = "Posicion:"
        '
        'Label5
        '
        Me.Label5.AutoSize = true
        Me.Label5.Location = New System.Drawing.Point(273, 92)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(71, 13)
        Me.Label5.TabIndex = 77
        Me.Label5.Text = "Ruta Imagen:"
        '
        'Label3
        '
        Me.Label3.AutoSize = true
        Me.Label3.Location = New System.Drawing.Point(21, 34)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 13)
        Me.Label3.TabIndex = 75
        Me.Label3.Text = "Codigo:"
        '
        'Label2
        '
        Me.Label2.AutoSize = true
        Me.Label2.Location = New System.Drawing.Point(21, 8)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(79, 13)
        Me.Label2.TabIndex = 74
        Me.Label2.Text = "Codigo Interno:"
        '
        'Label1
        '
        Me.Label1.AutoSize = true
        Me.Label1.Location = New System.Drawing.Point(354, 92)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(16, 13)
        Me.Label1.TabIndex = 72
        Me.Label1.Text = "---"
        '
        'Ncod
        '
        Me.Ncod.Location = New System.Drawing.Point(105, 31)
        Me.Ncod.Name = "Ncod"
        Me.Ncod.Size = New System.Drawing.Size(77, 20)
        Me.Ncod.TabIndex = 73
        '
        'desc
        '
        Me.desc.Location = New System.Drawing.Point(105, 57)
        Me.desc.Name = "desc"
        Me.desc.Size = New System.Drawing.Size(289, 20)
        Me.desc.TabIndex = 71
        '
        'cod
        '
        Me.cod.Enabled = false
        Me.cod.Location = New System.Drawing.Point(105, 5)
        Me.cod.Name = "cod"
        Me.cod.Size = New System.Drawing.Size(79, 20)
        Me.cod.TabIndex = 70
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(259, 111)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(192, 29)
        Me.Button1.TabIndex = 68
        Me.Button1.Text = "Seleccionar Imagen"
        Me.Button1.UseVisualStyleBackColor = true
        '
        'Label71
        '
        Me.Label71.AutoSize = true
        Me.Label71.Location = New System.Drawing.Point(189, 35)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(42, 13)
        Me.Label71.TabIndex = 92
        Me.Label71.Text = "Familia:"
        '
        'Label11
        '
        Me.Label11.AutoSize = true
        Me.Label11.Location = New System.Drawing.Point(468, 122)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(63, 13)
        Me.Label11.TabIndex = 87
        Me.Label11.Text = "Tipo de IVA"
        '
        'descripcion_alta
        '
        Me.descripcion_alta.Location = New System.Drawing.Point(914, -27)
        Me.descripcion_alta.MaxLength = 800
        Me.descripcion_alta.Multiline = true
        Me.descripcion_alta.Name = "descripcion_alta"
        Me.descripcion_alta.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.descripcion_alta.Size = New System.Drawing.Size(372, 234)
        Me.descripcion_alta.TabIndex = 133
        '
        'rut_img_calidad
        '
        Me.rut_img_calidad.AutoSize = true
        Me.rut_img_calidad.BackColor = System.Drawing.Color.Transparent
        Me.rut_img_calidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        Me.rut_img_calidad.ForeColor = System.Drawing.Color.Black
        Me.rut_img_calidad.Location = New System.Drawing.Point(559, 403)
        Me.rut_img_calidad.Name = "rut_img_calidad"
        Me.rut_img_calidad.Size = New System.Drawing.Size(16, 13)
        Me.rut_img_calidad.TabIndex = 132
        Me.rut_img_calidad.Text = "---"
        '
        'iva
        '
        Me.iva.FormattingEnabled = true
        Me.iva.Items.AddRange(New Object() {"0", "21", "10", "4", "21", "22", "0", "5"})
        Me.iva.Location = New System.Drawing.Point(537, 119)
        Me.iva.Name = "iva"
        Me.iva.Size = New System.Drawing.Size(42, 21)
        Me.iva.TabIndex = 135
        Me.iva.Text = "21"
        '
        'DR
        '
        Me.DR.FormattingEnabled = true
        Me.DR.Items.AddRange(New Object() {"-", "1.1", "1.2", "1.3", "1.4", "1.5", "1.6"})
        Me.DR.Location = New System.Drawing.Point(605, 381)
        Me.DR.Name = "DR"
        Me.DR.Size = New System.Drawing.Size(46, 21)
        Me.DR.TabIndex = 137
        Me.DR.Text = "-"
        '
        'MR
        '
        Me.MR.Location = New System.Drawing.Point(605, 344)
        Me.MR.Name = "MR"
        Me.MR.Size = New System.Drawing.Size(46, 20)
        Me.MR.TabIndex = 136
        Me.MR.Text = "0"
        '
        'imagen_Calidad
        '
        Me.imagen_Calidad.BackColor = System.Drawing.Color.Transparent
        Me.imagen_Calidad.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imagen_Calidad.Location = New System.Drawing.Point(1250, 627)
        Me.imagen_Calidad.Name = "imagen_Calidad"
        Me.imagen_Calidad.Size = New System.Drawing.Size(250, 250)
        Me.imagen_Calidad.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imagen_Calidad.TabIndex = 134
        Me.imagen_Calidad.TabStop = false
        Me.imagen_Calidad.Visible = false
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox2.Location = New System.Drawing.Point(658, -88)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(250, 250)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 131
        Me.PictureBox2.TabStop = false
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(626, 4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(45, 43)
        Me.PictureBox1.TabIndex = 69
        Me.PictureBox1.TabStop = false
        '
        'cant_promo3x2
        '
        Me.cant_promo3x2.Location = New System.Drawing.Point(884, 624)
        Me.cant_promo3x2.Name = "cant_promo3x2"
        Me.cant_promo3x2.Size = New System.Drawing.Size(27, 20)
        Me.cant_promo3x2.TabIndex = 205
        Me.cant_promo3x2.Text = "2"
        Me.cant_promo3x2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'promo3x2
        '
        Me.promo3x2.AutoSize = true
        Me.promo3x2.Location = New System.Drawing.Point(483, 627)
        Me.promo3x2.Name = "promo3x2"
        Me.promo3x2.Size = New System.Drawing.Size(407, 17)
        Me.promo3x2.TabIndex = 204
        Me.promo3x2.Text = "Articulo en promoción tipo '3x2'. Unidades a comprar para obtener una de regalo:"
        Me.promo3x2.UseVisualStyleBackColor = true
        '
        'lote
        '
        Me.lote.AutoSize = true
        Me.lote.Location = New System.Drawing.Point(483, 604)
        Me.lote.Name = "lote"
        Me.lote.Size = New System.Drawing.Size(104, 17)
        Me.lote.TabIndex = 203
        Me.lote.Text = "Articulo de 'Lote'"
        Me.lote.UseVisualStyleBackColor = true
        '
        'pirotecnia
        '
        Me.pirotecnia.AutoSize = true
        Me.pirotecnia.Location = New System.Drawing.Point(483, 581)
        Me.pirotecnia.Name = "pirotecnia"
        Me.pirotecnia.Size = New System.Drawing.Size(130, 17)
        Me.pirotecnia.TabIndex = 202
        Me.pirotecnia.Text = "Articulo de 'Pirotecnia'"
        Me.pirotecnia.UseVisualStyleBackColor = true
        '
        'DataGrid4
        '
        Me.DataGrid4.AllowUserToAddRows = false
        Me.DataGrid4.AllowUserToDeleteRows = false
        Me.DataGrid4.AllowUserToOrderColumns = true
        Me.DataGrid4.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid4.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGrid4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGrid4.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGrid4.Location = New System.Drawing.Point(688, 428)
        Me.DataGrid4.Name = "DataGrid4"
        Me.DataGrid4.ReadOnly = true
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid4.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGrid4.Size = New System.Drawing.Size(376, 236)
        Me.DataGrid4.TabIndex = 206
        '
        'especie
        '
        Me.especie.Location = New System.Drawing.Point(46, 667)
        Me.especie.Name = "especie"
        Me.especie.Size = New System.Drawing.Size(83, 20)
        Me.especie.TabIndex = 215
        '
        'Label139
        '
        Me.Label139.AutoSize = true
        Me.Label139.Location = New System.Drawing.Point(30, 651)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(45, 13)
        Me.Label139.TabIndex = 214
        Me.Label139.Text = "Especie"
        '
        'p_tratamiento
        '
        Me.p_tratamiento.Location = New System.Drawing.Point(46, 619)
        Me.p_tratamiento.Name = "p_tratamiento"
        Me.p_tratamiento.Size = New System.Drawing.Size(269, 20)
        Me.p_tratamiento.TabIndex = 213
        '
        'Label138
        '
        Me.Label138.AutoSize = true
        Me.Label138.Location = New System.Drawing.Point(30, 603)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(111, 13)
        Me.Label138.TabIndex = 212
        Me.Label138.Text = "Pauta del Tratamiento"
        '
        't_e_l
        '
        Me.t_e_l.Location = New System.Drawing.Point(135, 562)
        Me.t_e_l.Name = "t_e_l"
        Me.t_e_l.Size = New System.Drawing.Size(47, 20)
        Me.t_e_l.TabIndex = 211
        '
        't_e_c_h
        '
        Me.t_e_c_h.Location = New System.Drawing.Point(135, 536)
        Me.t_e_c_h.Name = "t_e_c_h"
        Me.t_e_c_h.Size = New System.Drawing.Size(47, 20)
        Me.t_e_c_h.TabIndex = 210
        '
        'Label137
        '
        Me.Label137.AutoSize = true
        Me.Label137.Location = New System.Drawing.Point(43, 565)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(40, 13)
        Me.Label137.TabIndex = 209
        Me.Label137.Text = "Leche:"
        '
        'Label136
        '
        Me.Label136.AutoSize = true
        Me.Label136.Location = New System.Drawing.Point(43, 539)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(86, 13)
        Me.Label136.TabIndex = 208
        Me.Label136.Text = "Carne / Huevos:"
        '
        'Label135
        '
        Me.Label135.AutoSize = true
        Me.Label135.Location = New System.Drawing.Point(30, 513)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(92, 13)
        Me.Label135.TabIndex = 207
        Me.Label135.Text = "Tiempo de espera"
        '
        'dat_Art_temp
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(1257, 746)
        Me.Controls.Add(Me.especie)
        Me.Controls.Add(Me.Label139)
        Me.Controls.Add(Me.p_tratamiento)
        Me.Controls.Add(Me.Label138)
        Me.Controls.Add(Me.t_e_l)
        Me.Controls.Add(Me.t_e_c_h)
        Me.Controls.Add(Me.Label137)
        Me.Controls.Add(Me.Label136)
        Me.Controls.Add(Me.Label135)
        Me.Controls.Add(Me.DataGrid4)
        Me.Controls.Add(Me.cant_promo3x2)
        Me.Controls.Add(Me.promo3x2)
        Me.Controls.Add(Me.lote)
        Me.Controls.Add(Me.pirotecnia)
        Me.Controls.Add(Me.DR)
        Me.Controls.Add(Me.MR)
        Me.Controls.Add(Me.iva)
        Me.Controls.Add(Me.descripcion_alta)
        Me.Controls.Add(Me.imagen_Calidad)
        Me.Controls.Add(Me.rut_img_calidad)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Precio)
        Me.Controls.Add(Me.ComboBox12)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.pos)
        Me.Controls.Add(Me.pag)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Ncod)
        Me.Controls.Add(Me.desc)
        Me.Controls.Add(Me.cod)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label71)
        Me.Controls.Add(Me.Label11)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "dat_Art_temp"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Datos Articulo"
        Me.TabPage2.ResumeLayout(false)
        Me.TabPage2.PerformLayout
        Me.Precio.ResumeLayout(false)
        Me.TabPage1.ResumeLayout(false)
        Me.TabPage1.PerformLayout
        Me.TabPage3.ResumeLayout(false)
        Me.TabPage3.PerformLayout
        Me.TabPage4.ResumeLayout(false)
        Me.TabPage4.PerformLayout
        Me.TabPage5.ResumeLayout(false)
        Me.TabPage5.PerformLayout
        CType(Me.imagen_Calidad,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.PictureBox2,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.PictureBox1,System.ComponentModel.ISupportInitialize).EndInit
        CType(Me.DataGrid4,System.ComponentModel.ISupportInitialize).EndInit
        Me.ResumeLayout(false)
        Me.PerformLayout

End Sub
End Class
