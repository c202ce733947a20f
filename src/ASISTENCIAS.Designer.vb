Partial Class ASISTENCIAS
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ASISTENCIAS))
        Me.m_1 = New System.Windows.Forms.Button()
        Me.m_2 = New System.Windows.Forms.Button()
        Me.m_3 = New System.Windows.Forms.Button()
        Me.m_4 = New System.Windows.Forms.Button()
        Me.m_5 = New System.Windows.Forms.Button()
        Me.m_6 = New System.Windows.Forms.Button()
        Me.m_7 = New System.Windows.Forms.Button()
        Me.m_8 = New System.Windows.Forms.Button()
        Me.m_9 = New System.Windows.Forms.Button()
        Me.m_10 = New System.Windows.Forms.Button()
        Me.m_11 = New System.Windows.Forms.Button()
        Me.m_12 = New System.Windows.Forms.Button()
        Me.a_1 = New System.Windows.Forms.Button()
        Me.a_2 = New System.Windows.Forms.Button()
        Me.a_3 = New System.Windows.Forms.Button()
        Me.d_1 = New System.Windows.Forms.Button()
        Me.d_2 = New System.Windows.Forms.Button()
        Me.d_3 = New System.Windows.Forms.Button()
        Me.d_4 = New System.Windows.Forms.Button()
        Me.d_5 = New System.Windows.Forms.Button()
        Me.d_6 = New System.Windows.Forms.Button()
        Me.d_7 = New System.Windows.Forms.Button()
        Me.d_8 = New System.Windows.Forms.Button()
        Me.d_9 = New System.Windows.Forms.Button()
        Me.d_10 = New System.Windows.Forms.Button()
        Me.d_11 = New System.Windows.Forms.Button()
        Me.d_12 = New System.Windows.Forms.Button()
        Me.d_22 = New System.Windows.Forms.Button()
        Me.d_21 = New System.Windows.Forms.Button()
        Me.d_20 = New System.Windows.Forms.Button()
        Me.d_19 = New System.Windows.Forms.Button()
        Me.d_18 = New System.Windows.Forms.Button()
        Me.d_17 = New System.Windows.Forms.Button()
        Me.d_16 = New System.Windows.Forms.Button()
        Me.d_15 = New System.Windows.Forms.Button()
        Me.d_14 = New System.Windows.Forms.Button()
        Me.d_13 = New System.Windows.Forms.Button()
        Me.d_30 = New System.Windows.Forms.Button()
        Me.d_29 = New System.Windows.Forms.Button()
        Me.d_28 = New System.Windows.Forms.Button()
        Me.d_27 = New System.Windows.Forms.Button()
        Me.d_26 = New System.Windows.Forms.Button()
        Me.d_25 = New System.Windows.Forms.Button()
        Me.d_24 = New System.Windows.Forms.Button()
        Me.d_23 = New System.Windows.Forms.Button()
        Me.d_31 = New System.Windows.Forms.Button()
        Me.dia_Semana = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.segu = New System.Windows.Forms.Label()
        Me.tipo_entrada = New System.Windows.Forms.Label()
        Me.t_e = New System.Windows.Forms.Label()
        Me.t_a = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.e_d4 = New System.Windows.Forms.Label()
        Me.e_D7 = New System.Windows.Forms.Label()
        Me.e_d6 = New System.Windows.Forms.Label()
        Me.e_D5 = New System.Windows.Forms.Label()
        Me.e_d3 = New System.Windows.Forms.Label()
        Me.e_D2 = New System.Windows.Forms.Label()
        Me.e_D1 = New System.Windows.Forms.Label()
        Me.a_d4 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Button49 = New System.Windows.Forms.Button()
        Me.a_d7 = New System.Windows.Forms.Label()
        Me.a_d6 = New System.Windows.Forms.Label()
        Me.a_d5 = New System.Windows.Forms.Label()
        Me.a_d3 = New System.Windows.Forms.Label()
        Me.a_D2 = New System.Windows.Forms.Label()
        Me.a_d1 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.lmnn = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.telefono = New System.Windows.Forms.Label()
        Me.activo = New System.Windows.Forms.Label()
        Me.t_cliente = New System.Windows.Forms.Label()
        Me.email = New System.Windows.Forms.Label()
        Me.provincia = New System.Windows.Forms.Label()
        Me.f_nacimiento = New System.Windows.Forms.Label()
        Me.id = New System.Windows.Forms.Label()
        Me.apellidos = New System.Windows.Forms.Label()
        Me.nombre = New System.Windows.Forms.Label()
        Me.imagenred = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.logo_norlevio_2 = New System.Windows.Forms.PictureBox()
        Me.n_tarj = New System.Windows.Forms.TextBox()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.hora = New System.Windows.Forms.Label()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.TARJ_DESC = New System.Windows.Forms.Label()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.Label11 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.logo_norlevio = New System.Windows.Forms.PictureBox()
        Me.GroupBox1.SuspendLayout()
        CType(Me.imagenred, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.logo_norlevio_2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.logo_norlevio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'm_1
        '
        Me.m_1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.m_1.Location = New System.Drawing.Point(26, 43)
        Me.m_1.Name = "m_1"
        Me.m_1.Size = New System.Drawing.Size(75, 33)
        Me.m_1.TabIndex = 1
        Me.m_1.Text = "Enero"
        Me.m_1.UseVisualStyleBackColor = False
        '
        'm_2
        '
        Me.m_2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.m_2.Location = New System.Drawing.Point(107, 43)
        Me.m_2.Name = "m_2"
        Me.m_2.Size = New System.Drawing.Size(75, 33)
        Me.m_2.TabIndex = 2
        Me.m_2.Text = "Febrero"
        Me.m_2.UseVisualStyleBackColor = False
        '
        'm_3
        '
        Me.m_3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.m_3.Location = New System.Drawing.Point(188, 43)
        Me.m_3.Name = "m_3"
        Me.m_3.Size = New System.Drawing.Size(75, 33)
        Me.m_3.TabIndex = 3
        Me.m_3.Text = "Marzo"
        Me.m_3.UseVisualStyleBackColor = False
        '
        'm_4
        '
        Me.m_4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.m_4.Location = New System.Drawing.Point(269, 43)
        Me.m_4.Name = "m_4"
        Me.m_4.Size = New System.Drawing.Size(75, 33)
        Me.m_4.TabIndex = 4
        Me.m_4.Text = "Abril"
        Me.m_4.UseVisualStyleBackColor = False
        '
        'm_5
        '
        Me.m_5.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.m_5.Location = New System.Drawing.Point(350, 43)
        Me.m_5.Name = "m_5"
        Me.m_5.Size = New System.Drawing.Size(75, 33)
        Me.m_5.TabIndex = 5
        Me.m_5.Text = "Mayo"
        Me.m_5.UseVisualStyleBackColor = False
        '
        'm_6
        '
        Me.m_6.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.m_6.Location = New System.Drawing.Point(431, 43)
        Me.m_6.Name = "m_6"
        Me.m_6.Size = New System.Drawing.Size(75, 33)
        Me.m_6.TabIndex = 6
        Me.m_6.Text = "Junio"
        Me.m_6.UseVisualStyleBackColor = False
        '
        'm_7
        '
        Me.m_7.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.m_7.Location = New System.Drawing.Point(512, 43)
        Me.m_7.Name = "m_7"
        Me.m_7.Size = New System.Drawing.Size(75, 33)
        Me.m_7.TabIndex = 7
        Me.m_7.Text = "Julio"
        Me.m_7.UseVisualStyleBackColor = False
        '
        'm_8
        '
        Me.m_8.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.m_8.Location = New System.Drawing.Point(593, 43)
        Me.m_8.Name = "m_8"
        Me.m_8.Size = New System.Drawing.Size(75, 33)
        Me.m_8.TabIndex = 8
        Me.m_8.Text = "Agosto"
        Me.m_8.UseVisualStyleBackColor = False
        '
        'm_9
        '
        Me.m_9.BackColor = System.Drawing.Color.DarkRed
        Me.m_9.ForeColor = System.Drawing.Color.White
        Me.m_9.Location = New System.Drawing.Point(674, 43)
        Me.m_9.Name = "m_9"
        Me.m_9.Size = New System.Drawing.Size(75, 33)
        Me.m_9.TabIndex = 9
        Me.m_9.Text = "Septiembre"
        Me.m_9.UseVisualStyleBackColor = False
        '
        'm_10
        '
        Me.m_10.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.m_10.Location = New System.Drawing.Point(755, 43)
        Me.m_10.Name = "m_10"
        Me.m_10.Size = New System.Drawing.Size(75, 33)
        Me.m_10.TabIndex = 10
        Me.m_10.Text = "Octubre"
        Me.m_10.UseVisualStyleBackColor = False
        '
        'm_11
        '
        Me.m_11.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.m_11.Location = New System.Drawing.Point(836, 43)
        Me.m_11.Name = "m_11"
        Me.m_11.Size = New System.Drawing.Size(75, 33)
        Me.m_11.TabIndex = 11
        Me.m_11.Text = "Noviembre"
        Me.m_11.UseVisualStyleBackColor = False
        '
        'm_12
        '
        Me.m_12.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.m_12.Location = New System.Drawing.Point(917, 43)
        Me.m_12.Name = "m_12"
        Me.m_12.Size = New System.Drawing.Size(75, 33)
        Me.m_12.TabIndex = 12
        Me.m_12.Text = "Diciembre"
        Me.m_12.UseVisualStyleBackColor = False
        '
        'a_1
        '
        Me.a_1.BackColor = System.Drawing.Color.DarkRed
        Me.a_1.ForeColor = System.Drawing.Color.White
        Me.a_1.Location = New System.Drawing.Point(26, 4)
        Me.a_1.Name = "a_1"
        Me.a_1.Size = New System.Drawing.Size(237, 33)
        Me.a_1.TabIndex = 13
        Me.a_1.Text = "2013"
        Me.a_1.UseVisualStyleBackColor = False
        '
        'a_2
        '
        Me.a_2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.a_2.Location = New System.Drawing.Point(269, 4)
        Me.a_2.Name = "a_2"
        Me.a_2.Size = New System.Drawing.Size(237, 33)
        Me.a_2.TabIndex = 14
        Me.a_2.Text = "2014"
        Me.a_2.UseVisualStyleBackColor = False
        '
        'a_3
        '
        Me.a_3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.a_3.Location = New System.Drawing.Point(512, 4)
        Me.a_3.Name = "a_3"
        Me.a_3.Size = New System.Drawing.Size(237, 33)
        Me.a_3.TabIndex = 15
        Me.a_3.Text = "2015"
        Me.a_3.UseVisualStyleBackColor = False
        '
        'd_1
        '
        Me.d_1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.d_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d_1.Location = New System.Drawing.Point(26, 82)
        Me.d_1.Name = "d_1"
        Me.d_1.Size = New System.Drawing.Size(26, 33)
        Me.d_1.TabIndex = 17
        Me.d_1.Text = "1"
        Me.d_1.UseVisualStyleBackColor = False
        '
        'd_2
        '
        Me.d_2.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.d_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d_2.Location = New System.Drawing.Point(58, 82)
        Me.d_2.Name = "d_2"
        Me.d_2.Size = New System.Drawing.Size(26, 33)
        Me.d_2.TabIndex = 18
        Me.d_2.Text = "2"
        Me.d_2.UseVisualStyleBackColor = False
        '
        'd_3
        '
        Me.d_3.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.d_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d_3.Location = New System.Drawing.Point(89, 82)
        Me.d_3.Name = "d_3"
        Me.d_3.Size = New System.Drawing.Size(26, 33)
        Me.d_3.TabIndex = 19
        Me.d_3.Text = "3"
        Me.d_3.UseVisualStyleBackColor = False
        '
        'd_4
        '
        Me.d_4.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.d_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d_4.Location = New System.Drawing.Point(121, 82)
        Me.d_4.Name = "d_4"
        Me.d_4.Size = New System.Drawing.Size(26, 33)
        Me.d_4.TabIndex = 20
        Me.d_4.Text = "4"
        Me.d_4.UseVisualStyleBackColor = False
        '
        'd_5
        '
        Me.d_5.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.d_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d_5.Location = New System.Drawing.Point(152, 82)
        Me.d_5.Name = "d_5"
        Me.d_5.Size = New System.Drawing.Size(26, 33)
        Me.d_5.TabIndex = 21
        Me.d_5.Text = "5"
        Me.d_5.UseVisualStyleBackColor = False
        '
        'd_6
        '
        Me.d_6.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.d_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d_6.Location = New System.Drawing.Point(183, 82)
        Me.d_6.Name = "d_6"
        Me.d_6.Size = New System.Drawing.Size(26, 33)
        Me.d_6.TabIndex = 22
        Me.d_6.Text = "6"
        Me.d_6.UseVisualStyleBackColor = False
        '
        'd_7
        '
        Me.d_7.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.d_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d_7.Location = New System.Drawing.Point(215, 82)
        Me.d_7.Name = "d_7"
        Me.d_7.Size = New System.Drawing.Size(26, 33)
        Me.d_7.TabIndex = 23
        Me.d_7.Text = "7"
        Me.d_7.UseVisualStyleBackColor = False
        '
        'd_8
        '
        Me.d_8.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.d_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d_8.Location = New System.Drawing.Point(246, 82)
        Me.d_8.Name = "d_8"
        Me.d_8.Size = New System.Drawing.Size(26, 33)
        Me.d_8.TabIndex = 24
        Me.d_8.Text = "8"
        Me.d_8.UseVisualStyleBackColor = False
        '
        'd_9
        '
        Me.d_9.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.d_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d_9.Location = New System.Drawing.Point(277, 82)
        Me.d_9.Name = "d_9"
        Me.d_9.Size = New System.Drawing.Size(26, 33)
        Me.d_9.TabIndex = 25
        Me.d_9.Text = "9"
        Me.d_9.UseVisualStyleBackColor = False
        '
        'd_10
        '
        Me.d_10.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.d_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d_10.Location = New System.Drawing.Point(308, 82)
        Me.d_10.Name = "d_10"
        Me.d_10.Size = New System.Drawing.Size(26, 33)
        Me.d_10.TabIndex = 26
        Me.d_10.Text = "10"
        Me.d_10.UseVisualStyleBackColor = False
        '
        'd_11
        '
        Me.d_11.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.d_11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d_11.Location = New System.Drawing.Point(340, 82)
        Me.d_11.Name = "d_11"
        Me.d_11.Size = New System.Drawing.Size(26, 33)
        Me.d_11.TabIndex = 27
        Me.d_11.Text = "11"
        Me.d_11.UseVisualStyleBackColor = False
        '
        'd_12
        '
        Me.d_12.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.d_12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d_12.Location = New System.Drawing.Point(371, 82)
        Me.d_12.Name = "d_12"
        Me.d_12.Size = New System.Drawing.Size(26, 33)
        Me.d_12.TabIndex = 28
        Me.d_12.Text = "12"
        Me.d_12.UseVisualStyleBackColor = False
        '
        'd_22
        '
        Me.d_22.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.d_22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d_22.Location = New System.Drawing.Point(685, 82)
        Me.d_22.Name = "d_22"
        Me.d_22.Size = New System.Drawing.Size(26, 33)
        Me.d_22.TabIndex = 38
        Me.d_22.Text = "22"
        Me.d_22.UseVisualStyleBackColor = False
        '
        'd_21
        '
        Me.d_21.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.d_21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d_21.Location = New System.Drawing.Point(654, 82)
        Me.d_21.Name = "d_21"
        Me.d_21.Size = New System.Drawing.Size(26, 33)
        Me.d_21.TabIndex = 37
        Me.d_21.Text = "21"
        Me.d_21.UseVisualStyleBackColor = False
        '
        'd_20
        '
        Me.d_20.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.d_20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d_20.Location = New System.Drawing.Point(623, 82)
        Me.d_20.Name = "d_20"
        Me.d_20.Size = New System.Drawing.Size(26, 33)
        Me.d_20.TabIndex = 36
        Me.d_20.Text = "20"
        Me.d_20.UseVisualStyleBackColor = False
        '
        'd_19
        '
        Me.d_19.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.d_19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d_19.Location = New System.Drawing.Point(592, 82)
        Me.d_19.Name = "d_19"
        Me.d_19.Size = New System.Drawing.Size(26, 33)
        Me.d_19.TabIndex = 35
        Me.d_19.Text = "19"
        Me.d_19.UseVisualStyleBackColor = False
        '
        'd_18
        '
        Me.d_18.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.d_18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d_18.Location = New System.Drawing.Point(560, 82)
        Me.d_18.Name = "d_18"
        Me.d_18.Size = New System.Drawing.Size(26, 33)
        Me.d_18.TabIndex = 34
        Me.d_18.Text = "18"
        Me.d_18.UseVisualStyleBackColor = False
        '
        'd_17
        '
        Me.d_17.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.d_17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d_17.Location = New System.Drawing.Point(529, 82)
        Me.d_17.Name = "d_17"
        Me.d_17.Size = New System.Drawing.Size(26, 33)
        Me.d_17.TabIndex = 33
        Me.d_17.Text = "17"
        Me.d_17.UseVisualStyleBackColor = False
        '
        'd_16
        '
        Me.d_16.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.d_16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d_16.Location = New System.Drawing.Point(497, 82)
        Me.d_16.Name = "d_16"
        Me.d_16.Size = New System.Drawing.Size(26, 33)
        Me.d_16.TabIndex = 32
        Me.d_16.Text = "16"
        Me.d_16.UseVisualStyleBackColor = False
        '
        'd_15
        '
        Me.d_15.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.d_15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d_15.Location = New System.Drawing.Point(466, 82)
        Me.d_15.Name = "d_15"
        Me.d_15.Size = New System.Drawing.Size(26, 33)
        Me.d_15.TabIndex = 31
        Me.d_15.Text = "15"
        Me.d_15.UseVisualStyleBackColor = False
        '
        'd_14
        '
        Me.d_14.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.d_14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d_14.Location = New System.Drawing.Point(435, 82)
        Me.d_14.Name = "d_14"
        Me.d_14.Size = New System.Drawing.Size(26, 33)
        Me.d_14.TabIndex = 30
        Me.d_14.Text = "14"
        Me.d_14.UseVisualStyleBackColor = False
        '
        'd_13
        '
        Me.d_13.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.d_13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d_13.Location = New System.Drawing.Point(403, 82)
        Me.d_13.Name = "d_13"
        Me.d_13.Size = New System.Drawing.Size(26, 33)
        Me.d_13.TabIndex = 29
        Me.d_13.Text = "13"
        Me.d_13.UseVisualStyleBackColor = False
        '
        'd_30
        '
        Me.d_30.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.d_30.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d_30.Location = New System.Drawing.Point(935, 82)
        Me.d_30.Name = "d_30"
        Me.d_30.Size = New System.Drawing.Size(26, 33)
        Me.d_30.TabIndex = 46
        Me.d_30.Text = "30"
        Me.d_30.UseVisualStyleBackColor = False
        '
        'd_29
        '
        Me.d_29.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.d_29.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d_29.Location = New System.Drawing.Point(904, 82)
        Me.d_29.Name = "d_29"
        Me.d_29.Size = New System.Drawing.Size(26, 33)
        Me.d_29.TabIndex = 45
        Me.d_29.Text = "29"
        Me.d_29.UseVisualStyleBackColor = False
        '
        'd_28
        '
        Me.d_28.BackColor = System.Drawing.Color.DarkRed
        Me.d_28.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d_28.ForeColor = System.Drawing.Color.White
        Me.d_28.Location = New System.Drawing.Point(872, 82)
        Me.d_28.Name = "d_28"
        Me.d_28.Size = New System.Drawing.Size(26, 33)
        Me.d_28.TabIndex = 44
        Me.d_28.Text = "28"
        Me.d_28.UseVisualStyleBackColor = False
        '
        'd_27
        '
        Me.d_27.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.d_27.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d_27.Location = New System.Drawing.Point(841, 82)
        Me.d_27.Name = "d_27"
        Me.d_27.Size = New System.Drawing.Size(26, 33)
        Me.d_27.TabIndex = 43
        Me.d_27.Text = "27"
        Me.d_27.UseVisualStyleBackColor = False
        '
        'd_26
        '
        Me.d_26.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.d_26.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d_26.Location = New System.Drawing.Point(810, 82)
        Me.d_26.Name = "d_26"
        Me.d_26.Size = New System.Drawing.Size(26, 33)
        Me.d_26.TabIndex = 42
        Me.d_26.Text = "26"
        Me.d_26.UseVisualStyleBackColor = False
        '
        'd_25
        '
        Me.d_25.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.d_25.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d_25.Location = New System.Drawing.Point(779, 82)
        Me.d_25.Name = "d_25"
        Me.d_25.Size = New System.Drawing.Size(26, 33)
        Me.d_25.TabIndex = 41
        Me.d_25.Text = "25"
        Me.d_25.UseVisualStyleBackColor = False
        '
        'd_24
        '
        Me.d_24.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.d_24.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d_24.Location = New System.Drawing.Point(748, 82)
        Me.d_24.Name = "d_24"
        Me.d_24.Size = New System.Drawing.Size(26, 33)
        Me.d_24.TabIndex = 40
        Me.d_24.Text = "24"
        Me.d_24.UseVisualStyleBackColor = False
        '
        'd_23
        '
        Me.d_23.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.d_23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d_23.Location = New System.Drawing.Point(717, 82)
        Me.d_23.Name = "d_23"
        Me.d_23.Size = New System.Drawing.Size(26, 33)
        Me.d_23.TabIndex = 39
        Me.d_23.Text = "23"
        Me.d_23.UseVisualStyleBackColor = False
        '
        'd_31
        '
        Me.d_31.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.d_31.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.d_31.Location = New System.Drawing.Point(965, 82)
        Me.d_31.Name = "d_31"
        Me.d_31.Size = New System.Drawing.Size(26, 33)
        Me.d_31.TabIndex = 47
        Me.d_31.Text = "31"
        Me.d_31.UseVisualStyleBackColor = False
        '
        'dia_Semana
        '
        Me.dia_Semana.BackColor = System.Drawing.Color.DarkRed
        Me.dia_Semana.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dia_Semana.Font = New System.Drawing.Font("Arial", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dia_Semana.ForeColor = System.Drawing.Color.White
        Me.dia_Semana.Location = New System.Drawing.Point(755, 4)
        Me.dia_Semana.Name = "dia_Semana"
        Me.dia_Semana.Size = New System.Drawing.Size(237, 33)
        Me.dia_Semana.TabIndex = 48
        Me.dia_Semana.Text = "Miercoles"
        Me.dia_Semana.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.LightSteelBlue
        Me.GroupBox1.Controls.Add(Me.TARJ_DESC)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.segu)
        Me.GroupBox1.Controls.Add(Me.tipo_entrada)
        Me.GroupBox1.Controls.Add(Me.t_e)
        Me.GroupBox1.Controls.Add(Me.t_a)
        Me.GroupBox1.Controls.Add(Me.Label39)
        Me.GroupBox1.Controls.Add(Me.e_d4)
        Me.GroupBox1.Controls.Add(Me.e_D7)
        Me.GroupBox1.Controls.Add(Me.e_d6)
        Me.GroupBox1.Controls.Add(Me.e_D5)
        Me.GroupBox1.Controls.Add(Me.e_d3)
        Me.GroupBox1.Controls.Add(Me.e_D2)
        Me.GroupBox1.Controls.Add(Me.e_D1)
        Me.GroupBox1.Controls.Add(Me.a_d4)
        Me.GroupBox1.Controls.Add(Me.Label28)
        Me.GroupBox1.Controls.Add(Me.Label27)
        Me.GroupBox1.Controls.Add(Me.Button49)
        Me.GroupBox1.Controls.Add(Me.a_d7)
        Me.GroupBox1.Controls.Add(Me.a_d6)
        Me.GroupBox1.Controls.Add(Me.a_d5)
        Me.GroupBox1.Controls.Add(Me.a_d3)
        Me.GroupBox1.Controls.Add(Me.a_D2)
        Me.GroupBox1.Controls.Add(Me.a_d1)
        Me.GroupBox1.Controls.Add(Me.Label17)
        Me.GroupBox1.Controls.Add(Me.lmnn)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.telefono)
        Me.GroupBox1.Controls.Add(Me.activo)
        Me.GroupBox1.Controls.Add(Me.t_cliente)
        Me.GroupBox1.Controls.Add(Me.email)
        Me.GroupBox1.Controls.Add(Me.provincia)
        Me.GroupBox1.Controls.Add(Me.f_nacimiento)
        Me.GroupBox1.Controls.Add(Me.id)
        Me.GroupBox1.Controls.Add(Me.apellidos)
        Me.GroupBox1.Controls.Add(Me.nombre)
        Me.GroupBox1.Controls.Add(Me.imagenred)
        Me.GroupBox1.Controls.Add(Me.PictureBox1)
        Me.GroupBox1.Controls.Add(Me.logo_norlevio_2)
        Me.GroupBox1.Location = New System.Drawing.Point(3, 138)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(1011, 365)
        Me.GroupBox1.TabIndex = 49
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Cliente"
        Me.GroupBox1.Visible = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(502, 218)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(68, 12)
        Me.Label12.TabIndex = 169
        Me.Label12.Text = "Tipo de Cliente:"
        '
        'segu
        '
        Me.segu.AutoSize = True
        Me.segu.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.segu.Location = New System.Drawing.Point(957, 319)
        Me.segu.Name = "segu"
        Me.segu.Size = New System.Drawing.Size(32, 24)
        Me.segu.TabIndex = 167
        Me.segu.Text = "00"
        Me.segu.Visible = False
        '
        'tipo_entrada
        '
        Me.tipo_entrada.BackColor = System.Drawing.Color.Red
        Me.tipo_entrada.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.tipo_entrada.Font = New System.Drawing.Font("Microsoft Sans Serif", 39.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tipo_entrada.ForeColor = System.Drawing.Color.White
        Me.tipo_entrada.Location = New System.Drawing.Point(31, 277)
        Me.tipo_entrada.Name = "tipo_entrada"
        Me.tipo_entrada.Size = New System.Drawing.Size(601, 64)
        Me.tipo_entrada.TabIndex = 166
        Me.tipo_entrada.Text = "NECESITA ENTRADA"
        Me.tipo_entrada.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't_e
        '
        Me.t_e.BackColor = System.Drawing.Color.MistyRose
        Me.t_e.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_e.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_e.Location = New System.Drawing.Point(936, 277)
        Me.t_e.Name = "t_e"
        Me.t_e.Size = New System.Drawing.Size(63, 30)
        Me.t_e.TabIndex = 165
        Me.t_e.Text = "0"
        Me.t_e.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't_a
        '
        Me.t_a.BackColor = System.Drawing.Color.MistyRose
        Me.t_a.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.t_a.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_a.Location = New System.Drawing.Point(864, 277)
        Me.t_a.Name = "t_a"
        Me.t_a.Size = New System.Drawing.Size(72, 30)
        Me.t_a.TabIndex = 164
        Me.t_a.Text = "0"
        Me.t_a.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label39
        '
        Me.Label39.BackColor = System.Drawing.Color.MistyRose
        Me.Label39.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label39.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.Location = New System.Drawing.Point(641, 277)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(223, 30)
        Me.Label39.TabIndex = 163
        Me.Label39.Text = "Total Asistencias Mes"
        Me.Label39.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'e_d4
        '
        Me.e_d4.BackColor = System.Drawing.Color.White
        Me.e_d4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.e_d4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.e_d4.Location = New System.Drawing.Point(936, 157)
        Me.e_d4.Name = "e_d4"
        Me.e_d4.Size = New System.Drawing.Size(63, 30)
        Me.e_d4.TabIndex = 162
        Me.e_d4.Text = "0"
        Me.e_d4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'e_D7
        '
        Me.e_D7.BackColor = System.Drawing.Color.White
        Me.e_D7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.e_D7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.e_D7.Location = New System.Drawing.Point(936, 247)
        Me.e_D7.Name = "e_D7"
        Me.e_D7.Size = New System.Drawing.Size(63, 30)
        Me.e_D7.TabIndex = 161
        Me.e_D7.Text = "0"
        Me.e_D7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'e_d6
        '
        Me.e_d6.BackColor = System.Drawing.Color.White
        Me.e_d6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.e_d6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.e_d6.ForeColor = System.Drawing.Color.Black
        Me.e_d6.Location = New System.Drawing.Point(936, 217)
        Me.e_d6.Name = "e_d6"
        Me.e_d6.Size = New System.Drawing.Size(63, 30)
        Me.e_d6.TabIndex = 160
        Me.e_d6.Text = "0"
        Me.e_d6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'e_D5
        '
        Me.e_D5.BackColor = System.Drawing.Color.White
        Me.e_D5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.e_D5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.e_D5.Location = New System.Drawing.Point(936, 187)
        Me.e_D5.Name = "e_D5"
        Me.e_D5.Size = New System.Drawing.Size(63, 30)
        Me.e_D5.TabIndex = 159
        Me.e_D5.Text = "0"
        Me.e_D5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'e_d3
        '
        Me.e_d3.BackColor = System.Drawing.Color.White
        Me.e_d3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.e_d3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.e_d3.Location = New System.Drawing.Point(936, 127)
        Me.e_d3.Name = "e_d3"
        Me.e_d3.Size = New System.Drawing.Size(63, 30)
        Me.e_d3.TabIndex = 158
        Me.e_d3.Text = "0"
        Me.e_d3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'e_D2
        '
        Me.e_D2.BackColor = System.Drawing.Color.White
        Me.e_D2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.e_D2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.e_D2.Location = New System.Drawing.Point(936, 97)
        Me.e_D2.Name = "e_D2"
        Me.e_D2.Size = New System.Drawing.Size(63, 30)
        Me.e_D2.TabIndex = 157
        Me.e_D2.Text = "0"
        Me.e_D2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'e_D1
        '
        Me.e_D1.BackColor = System.Drawing.Color.White
        Me.e_D1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.e_D1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.e_D1.Location = New System.Drawing.Point(936, 67)
        Me.e_D1.Name = "e_D1"
        Me.e_D1.Size = New System.Drawing.Size(63, 30)
        Me.e_D1.TabIndex = 156
        Me.e_D1.Text = "0"
        Me.e_D1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'a_d4
        '
        Me.a_d4.BackColor = System.Drawing.Color.White
        Me.a_d4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.a_d4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.a_d4.Location = New System.Drawing.Point(864, 157)
        Me.a_d4.Name = "a_d4"
        Me.a_d4.Size = New System.Drawing.Size(72, 30)
        Me.a_d4.TabIndex = 155
        Me.a_d4.Text = "0"
        Me.a_d4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label28
        '
        Me.Label28.BackColor = System.Drawing.Color.White
        Me.Label28.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label28.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(936, 37)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(63, 30)
        Me.Label28.TabIndex = 154
        Me.Label28.Text = "Entrada"
        Me.Label28.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label27
        '
        Me.Label27.BackColor = System.Drawing.Color.White
        Me.Label27.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(641, 37)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(223, 30)
        Me.Label27.TabIndex = 153
        Me.Label27.Text = "Dia"
        Me.Label27.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button49
        '
        Me.Button49.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button49.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button49.Location = New System.Drawing.Point(641, 311)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(295, 40)
        Me.Button49.TabIndex = 70
        Me.Button49.Text = "Ocultar"
        Me.Button49.UseVisualStyleBackColor = False
        '
        'a_d7
        '
        Me.a_d7.BackColor = System.Drawing.Color.White
        Me.a_d7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.a_d7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.a_d7.Location = New System.Drawing.Point(864, 247)
        Me.a_d7.Name = "a_d7"
        Me.a_d7.Size = New System.Drawing.Size(72, 30)
        Me.a_d7.TabIndex = 152
        Me.a_d7.Text = "0"
        Me.a_d7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'a_d6
        '
        Me.a_d6.BackColor = System.Drawing.Color.White
        Me.a_d6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.a_d6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.a_d6.ForeColor = System.Drawing.Color.Black
        Me.a_d6.Location = New System.Drawing.Point(864, 217)
        Me.a_d6.Name = "a_d6"
        Me.a_d6.Size = New System.Drawing.Size(72, 30)
        Me.a_d6.TabIndex = 151
        Me.a_d6.Text = "0"
        Me.a_d6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'a_d5
        '
        Me.a_d5.BackColor = System.Drawing.Color.White
        Me.a_d5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.a_d5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.a_d5.Location = New System.Drawing.Point(864, 187)
        Me.a_d5.Name = "a_d5"
        Me.a_d5.Size = New System.Drawing.Size(72, 30)
        Me.a_d5.TabIndex = 150
        Me.a_d5.Text = "0"
        Me.a_d5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'a_d3
        '
        Me.a_d3.BackColor = System.Drawing.Color.White
        Me.a_d3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.a_d3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.a_d3.Location = New System.Drawing.Point(864, 127)
        Me.a_d3.Name = "a_d3"
        Me.a_d3.Size = New System.Drawing.Size(72, 30)
        Me.a_d3.TabIndex = 149
        Me.a_d3.Text = "0"
        Me.a_d3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'a_D2
        '
        Me.a_D2.BackColor = System.Drawing.Color.White
        Me.a_D2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.a_D2.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.a_D2.Location = New System.Drawing.Point(864, 97)
        Me.a_D2.Name = "a_D2"
        Me.a_D2.Size = New System.Drawing.Size(72, 30)
        Me.a_D2.TabIndex = 148
        Me.a_D2.Text = "0"
        Me.a_D2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'a_d1
        '
        Me.a_d1.BackColor = System.Drawing.Color.White
        Me.a_d1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.a_d1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.a_d1.Location = New System.Drawing.Point(864, 67)
        Me.a_d1.Name = "a_d1"
        Me.a_d1.Size = New System.Drawing.Size(72, 30)
        Me.a_d1.TabIndex = 147
        Me.a_d1.Text = "0"
        Me.a_d1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.White
        Me.Label17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label17.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(864, 37)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(72, 30)
        Me.Label17.TabIndex = 146
        Me.Label17.Text = "Asistencia"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lmnn
        '
        Me.lmnn.BackColor = System.Drawing.Color.White
        Me.lmnn.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.lmnn.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lmnn.Location = New System.Drawing.Point(641, 247)
        Me.lmnn.Name = "lmnn"
        Me.lmnn.Size = New System.Drawing.Size(223, 30)
        Me.lmnn.TabIndex = 145
        Me.lmnn.Text = "Domingo"
        Me.lmnn.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label9
        '
        Me.Label9.BackColor = System.Drawing.Color.White
        Me.Label9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label9.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(641, 217)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(223, 30)
        Me.Label9.TabIndex = 144
        Me.Label9.Text = "Sabado"
        Me.Label9.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label8
        '
        Me.Label8.BackColor = System.Drawing.Color.White
        Me.Label8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label8.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(641, 187)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(223, 30)
        Me.Label8.TabIndex = 143
        Me.Label8.Text = "Viernes"
        Me.Label8.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.White
        Me.Label7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(641, 157)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(223, 30)
        Me.Label7.TabIndex = 142
        Me.Label7.Text = "Jueves"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.White
        Me.Label6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(641, 127)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(223, 30)
        Me.Label6.TabIndex = 141
        Me.Label6.Text = "Miercoles"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.White
        Me.Label5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label5.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(641, 97)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(223, 30)
        Me.Label5.TabIndex = 140
        Me.Label5.Text = "Martes"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.White
        Me.Label4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label4.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(641, 67)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(223, 30)
        Me.Label4.TabIndex = 139
        Me.Label4.Text = "Lunes"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label3.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(641, 14)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(358, 23)
        Me.Label3.TabIndex = 138
        Me.Label3.Text = "ASISTENCIAS DEL MES"
        Me.Label3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'telefono
        '
        Me.telefono.AutoSize = True
        Me.telefono.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.telefono.Location = New System.Drawing.Point(19, 244)
        Me.telefono.Name = "telefono"
        Me.telefono.Size = New System.Drawing.Size(75, 19)
        Me.telefono.TabIndex = 136
        Me.telefono.Text = "Telefono"
        '
        'activo
        '
        Me.activo.BackColor = System.Drawing.Color.Transparent
        Me.activo.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.activo.ForeColor = System.Drawing.Color.DarkGreen
        Me.activo.Location = New System.Drawing.Point(432, 262)
        Me.activo.Name = "activo"
        Me.activo.Size = New System.Drawing.Size(197, 19)
        Me.activo.TabIndex = 135
        Me.activo.Text = "Activo"
        Me.activo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        't_cliente
        '
        Me.t_cliente.Font = New System.Drawing.Font("Arial", 18.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_cliente.Location = New System.Drawing.Point(432, 231)
        Me.t_cliente.Name = "t_cliente"
        Me.t_cliente.Size = New System.Drawing.Size(200, 29)
        Me.t_cliente.TabIndex = 134
        Me.t_cliente.Text = "Tipo Cliente"
        Me.t_cliente.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'email
        '
        Me.email.AutoSize = True
        Me.email.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.email.Location = New System.Drawing.Point(18, 207)
        Me.email.Name = "email"
        Me.email.Size = New System.Drawing.Size(51, 19)
        Me.email.TabIndex = 133
        Me.email.Text = "Email"
        '
        'provincia
        '
        Me.provincia.AutoSize = True
        Me.provincia.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.provincia.Location = New System.Drawing.Point(18, 175)
        Me.provincia.Name = "provincia"
        Me.provincia.Size = New System.Drawing.Size(81, 19)
        Me.provincia.TabIndex = 132
        Me.provincia.Text = "Provincia"
        '
        'f_nacimiento
        '
        Me.f_nacimiento.AutoSize = True
        Me.f_nacimiento.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.f_nacimiento.Location = New System.Drawing.Point(18, 137)
        Me.f_nacimiento.Name = "f_nacimiento"
        Me.f_nacimiento.Size = New System.Drawing.Size(146, 19)
        Me.f_nacimiento.TabIndex = 131
        Me.f_nacimiento.Text = "Fecha Nacimiento"
        '
        'id
        '
        Me.id.AutoSize = True
        Me.id.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.id.Location = New System.Drawing.Point(18, 29)
        Me.id.Name = "id"
        Me.id.Size = New System.Drawing.Size(25, 19)
        Me.id.TabIndex = 130
        Me.id.Text = "ID"
        '
        'apellidos
        '
        Me.apellidos.AutoSize = True
        Me.apellidos.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.apellidos.Location = New System.Drawing.Point(18, 101)
        Me.apellidos.Name = "apellidos"
        Me.apellidos.Size = New System.Drawing.Size(80, 19)
        Me.apellidos.TabIndex = 129
        Me.apellidos.Text = "Apellidos"
        '
        'nombre
        '
        Me.nombre.AutoSize = True
        Me.nombre.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nombre.Location = New System.Drawing.Point(18, 66)
        Me.nombre.Name = "nombre"
        Me.nombre.Size = New System.Drawing.Size(70, 19)
        Me.nombre.TabIndex = 128
        Me.nombre.Text = "Nombre"
        '
        'imagenred
        '
        Me.imagenred.BackColor = System.Drawing.Color.Transparent
        Me.imagenred.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imagenred.Location = New System.Drawing.Point(434, 16)
        Me.imagenred.Name = "imagenred"
        Me.imagenred.Size = New System.Drawing.Size(200, 200)
        Me.imagenred.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imagenred.TabIndex = 127
        Me.imagenred.TabStop = False
        Me.imagenred.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(434, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(200, 200)
        Me.PictureBox1.TabIndex = 126
        Me.PictureBox1.TabStop = False
        '
        'logo_norlevio_2
        '
        Me.logo_norlevio_2.Image = CType(resources.GetObject("logo_norlevio_2.Image"), System.Drawing.Image)
        Me.logo_norlevio_2.Location = New System.Drawing.Point(149, 213)
        Me.logo_norlevio_2.Name = "logo_norlevio_2"
        Me.logo_norlevio_2.Size = New System.Drawing.Size(257, 91)
        Me.logo_norlevio_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.logo_norlevio_2.TabIndex = 168
        Me.logo_norlevio_2.TabStop = False
        Me.logo_norlevio_2.Visible = False
        '
        'n_tarj
        '
        Me.n_tarj.Font = New System.Drawing.Font("Arial", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.n_tarj.Location = New System.Drawing.Point(705, 535)
        Me.n_tarj.MaxLength = 40
        Me.n_tarj.Name = "n_tarj"
        Me.n_tarj.Size = New System.Drawing.Size(216, 39)
        Me.n_tarj.TabIndex = 50
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.Location = New System.Drawing.Point(927, 534)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(87, 39)
        Me.Button16.TabIndex = 51
        Me.Button16.Text = "Buscar"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(781, 519)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 52
        Me.Label2.Text = "Nº Tarjeta"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.SystemColors.ButtonFace
        Me.Button1.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(9, 515)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(358, 59)
        Me.Button1.TabIndex = 53
        Me.Button1.Text = "Salir"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'hora
        '
        Me.hora.AutoSize = True
        Me.hora.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.hora.Location = New System.Drawing.Point(932, 119)
        Me.hora.Name = "hora"
        Me.hora.Size = New System.Drawing.Size(38, 16)
        Me.hora.TabIndex = 157
        Me.hora.Text = "Hora"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(441, 563)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(137, 12)
        Me.Label1.TabIndex = 232
        Me.Label1.Text = "Software - Biometria - Seguridad"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(474, 542)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(110, 24)
        Me.Label10.TabIndex = 231
        Me.Label10.Text = "VelneNix"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Arial Black", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.White
        Me.Label18.Location = New System.Drawing.Point(459, 506)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(116, 41)
        Me.Label18.TabIndex = 233
        Me.Label18.Text = "D-TPV"
        '
        'TARJ_DESC
        '
        Me.TARJ_DESC.BackColor = System.Drawing.Color.Red
        Me.TARJ_DESC.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TARJ_DESC.Font = New System.Drawing.Font("Microsoft Sans Serif", 39.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TARJ_DESC.ForeColor = System.Drawing.Color.White
        Me.TARJ_DESC.Location = New System.Drawing.Point(180, 29)
        Me.TARJ_DESC.Name = "TARJ_DESC"
        Me.TARJ_DESC.Size = New System.Drawing.Size(709, 64)
        Me.TARJ_DESC.TabIndex = 234
        Me.TARJ_DESC.Text = "TARJETA DESCONOCIDA"
        Me.TARJ_DESC.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TARJ_DESC.Visible = False
        '
        'Timer2
        '
        Me.Timer2.Interval = 1000
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(10, 502)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(45, 13)
        Me.Label11.TabIndex = 235
        Me.Label11.Text = "Label11"
        Me.Label11.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(385, 512)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(82, 64)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 230
        Me.PictureBox2.TabStop = False
        '
        'logo_norlevio
        '
        Me.logo_norlevio.Image = CType(resources.GetObject("logo_norlevio.Image"), System.Drawing.Image)
        Me.logo_norlevio.Location = New System.Drawing.Point(4, 117)
        Me.logo_norlevio.Name = "logo_norlevio"
        Me.logo_norlevio.Size = New System.Drawing.Size(1011, 388)
        Me.logo_norlevio.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.logo_norlevio.TabIndex = 237
        Me.logo_norlevio.TabStop = False
        Me.logo_norlevio.Visible = False
        '
        'ASISTENCIAS
        '
        Me.AcceptButton = Me.Button16
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.ClientSize = New System.Drawing.Size(1018, 578)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.hora)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.n_tarj)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.dia_Semana)
        Me.Controls.Add(Me.d_31)
        Me.Controls.Add(Me.d_30)
        Me.Controls.Add(Me.d_29)
        Me.Controls.Add(Me.d_28)
        Me.Controls.Add(Me.d_27)
        Me.Controls.Add(Me.d_26)
        Me.Controls.Add(Me.d_25)
        Me.Controls.Add(Me.d_24)
        Me.Controls.Add(Me.d_23)
        Me.Controls.Add(Me.d_22)
        Me.Controls.Add(Me.d_21)
        Me.Controls.Add(Me.d_20)
        Me.Controls.Add(Me.d_19)
        Me.Controls.Add(Me.d_18)
        Me.Controls.Add(Me.d_17)
        Me.Controls.Add(Me.d_16)
        Me.Controls.Add(Me.d_15)
        Me.Controls.Add(Me.d_14)
        Me.Controls.Add(Me.d_13)
        Me.Controls.Add(Me.d_12)
        Me.Controls.Add(Me.d_11)
        Me.Controls.Add(Me.d_10)
        Me.Controls.Add(Me.d_9)
        Me.Controls.Add(Me.d_8)
        Me.Controls.Add(Me.d_7)
        Me.Controls.Add(Me.d_6)
        Me.Controls.Add(Me.d_5)
        Me.Controls.Add(Me.d_4)
        Me.Controls.Add(Me.d_3)
        Me.Controls.Add(Me.d_2)
        Me.Controls.Add(Me.d_1)
        Me.Controls.Add(Me.a_3)
        Me.Controls.Add(Me.a_2)
        Me.Controls.Add(Me.a_1)
        Me.Controls.Add(Me.m_12)
        Me.Controls.Add(Me.m_11)
        Me.Controls.Add(Me.m_10)
        Me.Controls.Add(Me.m_9)
        Me.Controls.Add(Me.m_8)
        Me.Controls.Add(Me.m_7)
        Me.Controls.Add(Me.m_6)
        Me.Controls.Add(Me.m_5)
        Me.Controls.Add(Me.m_4)
        Me.Controls.Add(Me.m_3)
        Me.Controls.Add(Me.m_2)
        Me.Controls.Add(Me.m_1)
        Me.Controls.Add(Me.logo_norlevio)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "ASISTENCIAS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Asistencias"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        CType(Me.imagenred, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.logo_norlevio_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.logo_norlevio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
