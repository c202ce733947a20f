Partial Class TPV_MESAS_2
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TPV_MESAS_2))
        Me.com_def = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.N_comensales = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.Button41 = New System.Windows.Forms.Button()
        Me.Button42 = New System.Windows.Forms.Button()
        Me.Button43 = New System.Windows.Forms.Button()
        Me.Button44 = New System.Windows.Forms.Button()
        Me.mesa = New System.Windows.Forms.Label()
        Me.comedor = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.imp_pu9 = New System.Windows.Forms.Label()
        Me.imp_pu7 = New System.Windows.Forms.Label()
        Me.imp_pu8 = New System.Windows.Forms.Label()
        Me.imp_pu6 = New System.Windows.Forms.Label()
        Me.imp_pu5 = New System.Windows.Forms.Label()
        Me.imp_pu4 = New System.Windows.Forms.Label()
        Me.imp_pu3 = New System.Windows.Forms.Label()
        Me.imp_pu2 = New System.Windows.Forms.Label()
        Me.imp_pu1 = New System.Windows.Forms.Label()
        Me.idfam9 = New System.Windows.Forms.Label()
        Me.idfam7 = New System.Windows.Forms.Label()
        Me.idfam8 = New System.Windows.Forms.Label()
        Me.idfam6 = New System.Windows.Forms.Label()
        Me.idfam5 = New System.Windows.Forms.Label()
        Me.idfam4 = New System.Windows.Forms.Label()
        Me.idfam3 = New System.Windows.Forms.Label()
        Me.idfam2 = New System.Windows.Forms.Label()
        Me.idfam1 = New System.Windows.Forms.Label()
        Me.fam9 = New System.Windows.Forms.Button()
        Me.fam8 = New System.Windows.Forms.Button()
        Me.fam7 = New System.Windows.Forms.Button()
        Me.fam6 = New System.Windows.Forms.Button()
        Me.fam5 = New System.Windows.Forms.Button()
        Me.fam4 = New System.Windows.Forms.Button()
        Me.fam3 = New System.Windows.Forms.Button()
        Me.fam2 = New System.Windows.Forms.Button()
        Me.fam1 = New System.Windows.Forms.Button()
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
        Me.idart9 = New System.Windows.Forms.Label()
        Me.idart8 = New System.Windows.Forms.Label()
        Me.idart7 = New System.Windows.Forms.Label()
        Me.idart6 = New System.Windows.Forms.Label()
        Me.idart5 = New System.Windows.Forms.Label()
        Me.idart4 = New System.Windows.Forms.Label()
        Me.idart3 = New System.Windows.Forms.Label()
        Me.idart2 = New System.Windows.Forms.Label()
        Me.idart1 = New System.Windows.Forms.Label()
        Me.art39 = New System.Windows.Forms.Button()
        Me.art29 = New System.Windows.Forms.Button()
        Me.art19 = New System.Windows.Forms.Button()
        Me.art38 = New System.Windows.Forms.Button()
        Me.art37 = New System.Windows.Forms.Button()
        Me.art36 = New System.Windows.Forms.Button()
        Me.art35 = New System.Windows.Forms.Button()
        Me.art34 = New System.Windows.Forms.Button()
        Me.art33 = New System.Windows.Forms.Button()
        Me.art32 = New System.Windows.Forms.Button()
        Me.art31 = New System.Windows.Forms.Button()
        Me.art30 = New System.Windows.Forms.Button()
        Me.art28 = New System.Windows.Forms.Button()
        Me.art27 = New System.Windows.Forms.Button()
        Me.art26 = New System.Windows.Forms.Button()
        Me.art25 = New System.Windows.Forms.Button()
        Me.art24 = New System.Windows.Forms.Button()
        Me.art23 = New System.Windows.Forms.Button()
        Me.art22 = New System.Windows.Forms.Button()
        Me.art21 = New System.Windows.Forms.Button()
        Me.art20 = New System.Windows.Forms.Button()
        Me.art18 = New System.Windows.Forms.Button()
        Me.art17 = New System.Windows.Forms.Button()
        Me.art16 = New System.Windows.Forms.Button()
        Me.art15 = New System.Windows.Forms.Button()
        Me.art14 = New System.Windows.Forms.Button()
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
        Me.art1 = New System.Windows.Forms.Button()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'com_def
        '
        Me.com_def.AutoSize = True
        Me.com_def.Location = New System.Drawing.Point(603, 392)
        Me.com_def.Name = "com_def"
        Me.com_def.Size = New System.Drawing.Size(10, 13)
        Me.com_def.TabIndex = 137
        Me.com_def.Text = "-"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(473, 392)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(124, 13)
        Me.Label4.TabIndex = 136
        Me.Label4.Text = "Comensales por defecto:"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(313, 382)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(31, 24)
        Me.PictureBox2.TabIndex = 135
        Me.PictureBox2.TabStop = False
        '
        'N_comensales
        '
        Me.N_comensales.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.N_comensales.Location = New System.Drawing.Point(218, 380)
        Me.N_comensales.Name = "N_comensales"
        Me.N_comensales.Size = New System.Drawing.Size(84, 31)
        Me.N_comensales.TabIndex = 134
        Me.N_comensales.Text = "1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(48, 381)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(141, 24)
        Me.Label3.TabIndex = 133
        Me.Label3.Text = "Nº Comensales"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gainsboro
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(645, 475)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(60, 60)
        Me.Button4.TabIndex = 132
        Me.Button4.Text = "20"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Gainsboro
        Me.Button6.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(48, 475)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(60, 60)
        Me.Button6.TabIndex = 131
        Me.Button6.Text = "11"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Gainsboro
        Me.Button7.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(181, 475)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(60, 60)
        Me.Button7.TabIndex = 130
        Me.Button7.Text = "13"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Gainsboro
        Me.Button8.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(115, 475)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(60, 60)
        Me.Button8.TabIndex = 129
        Me.Button8.Text = "12"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Gainsboro
        Me.Button9.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(379, 475)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(60, 60)
        Me.Button9.TabIndex = 128
        Me.Button9.Text = "16"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.Gainsboro
        Me.Button10.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(313, 475)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(60, 60)
        Me.Button10.TabIndex = 127
        Me.Button10.Text = "15"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.Gainsboro
        Me.Button11.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button11.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(247, 475)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(60, 60)
        Me.Button11.TabIndex = 126
        Me.Button11.Text = "14"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.Gainsboro
        Me.Button12.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button12.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button12.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.Location = New System.Drawing.Point(577, 475)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(60, 60)
        Me.Button12.TabIndex = 125
        Me.Button12.Text = "19"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.Gainsboro
        Me.Button13.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button13.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button13.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.Location = New System.Drawing.Point(511, 475)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(60, 60)
        Me.Button13.TabIndex = 124
        Me.Button13.Text = "18"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.Gainsboro
        Me.Button14.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button14.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button14.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.Location = New System.Drawing.Point(445, 475)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(60, 60)
        Me.Button14.TabIndex = 123
        Me.Button14.Text = "17"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Gainsboro
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(645, 413)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(60, 60)
        Me.Button5.TabIndex = 122
        Me.Button5.Text = "10"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gainsboro
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(48, 413)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(60, 60)
        Me.Button3.TabIndex = 121
        Me.Button3.Text = "1"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button33
        '
        Me.Button33.BackColor = System.Drawing.Color.Gainsboro
        Me.Button33.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button33.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button33.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button33.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button33.Location = New System.Drawing.Point(181, 413)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(60, 60)
        Me.Button33.TabIndex = 120
        Me.Button33.Text = "3"
        Me.Button33.UseVisualStyleBackColor = False
        '
        'Button36
        '
        Me.Button36.BackColor = System.Drawing.Color.Gainsboro
        Me.Button36.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button36.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button36.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button36.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button36.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button36.Location = New System.Drawing.Point(115, 413)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(60, 60)
        Me.Button36.TabIndex = 119
        Me.Button36.Text = "2"
        Me.Button36.UseVisualStyleBackColor = False
        '
        'Button38
        '
        Me.Button38.BackColor = System.Drawing.Color.Gainsboro
        Me.Button38.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button38.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button38.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button38.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button38.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button38.Location = New System.Drawing.Point(379, 413)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(60, 60)
        Me.Button38.TabIndex = 118
        Me.Button38.Text = "6"
        Me.Button38.UseVisualStyleBackColor = False
        '
        'Button39
        '
        Me.Button39.BackColor = System.Drawing.Color.Gainsboro
        Me.Button39.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button39.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button39.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button39.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button39.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button39.Location = New System.Drawing.Point(313, 413)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(60, 60)
        Me.Button39.TabIndex = 117
        Me.Button39.Text = "5"
        Me.Button39.UseVisualStyleBackColor = False
        '
        'Button41
        '
        Me.Button41.BackColor = System.Drawing.Color.Gainsboro
        Me.Button41.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button41.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button41.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button41.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button41.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button41.Location = New System.Drawing.Point(247, 413)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(60, 60)
        Me.Button41.TabIndex = 116
        Me.Button41.Text = "4"
        Me.Button41.UseVisualStyleBackColor = False
        '
        'Button42
        '
        Me.Button42.BackColor = System.Drawing.Color.Gainsboro
        Me.Button42.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button42.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button42.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button42.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button42.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button42.Location = New System.Drawing.Point(577, 413)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(60, 60)
        Me.Button42.TabIndex = 115
        Me.Button42.Text = "9"
        Me.Button42.UseVisualStyleBackColor = False
        '
        'Button43
        '
        Me.Button43.BackColor = System.Drawing.Color.Gainsboro
        Me.Button43.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button43.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button43.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button43.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button43.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button43.Location = New System.Drawing.Point(511, 413)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(60, 60)
        Me.Button43.TabIndex = 114
        Me.Button43.Text = "8"
        Me.Button43.UseVisualStyleBackColor = False
        '
        'Button44
        '
        Me.Button44.BackColor = System.Drawing.Color.Gainsboro
        Me.Button44.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button44.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button44.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button44.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button44.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button44.Location = New System.Drawing.Point(445, 413)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(60, 60)
        Me.Button44.TabIndex = 113
        Me.Button44.Text = "7"
        Me.Button44.UseVisualStyleBackColor = False
        '
        'mesa
        '
        Me.mesa.AutoSize = True
        Me.mesa.Location = New System.Drawing.Point(116, 74)
        Me.mesa.Name = "mesa"
        Me.mesa.Size = New System.Drawing.Size(10, 13)
        Me.mesa.TabIndex = 112
        Me.mesa.Text = "-"
        '
        'comedor
        '
        Me.comedor.AutoSize = True
        Me.comedor.Location = New System.Drawing.Point(11, 30)
        Me.comedor.Name = "comedor"
        Me.comedor.Size = New System.Drawing.Size(10, 13)
        Me.comedor.TabIndex = 111
        Me.comedor.Text = "-"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(2, 5)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 16)
        Me.Label2.TabIndex = 110
        Me.Label2.Text = "Comedor"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(1, 64)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 24)
        Me.Label1.TabIndex = 109
        Me.Label1.Text = "Mesa"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gainsboro
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(379, 537)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(326, 50)
        Me.Button2.TabIndex = 108
        Me.Button2.Text = "Cancelar"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gainsboro
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(48, 537)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(325, 50)
        Me.Button1.TabIndex = 107
        Me.Button1.Text = "Aceptar"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'imp_pu9
        '
        Me.imp_pu9.AutoSize = True
        Me.imp_pu9.Location = New System.Drawing.Point(634, 76)
        Me.imp_pu9.Name = "imp_pu9"
        Me.imp_pu9.Size = New System.Drawing.Size(39, 13)
        Me.imp_pu9.TabIndex = 294
        Me.imp_pu9.Text = "Label4"
        Me.imp_pu9.Visible = False
        '
        'imp_pu7
        '
        Me.imp_pu7.AutoSize = True
        Me.imp_pu7.Location = New System.Drawing.Point(486, 76)
        Me.imp_pu7.Name = "imp_pu7"
        Me.imp_pu7.Size = New System.Drawing.Size(39, 13)
        Me.imp_pu7.TabIndex = 293
        Me.imp_pu7.Text = "Label4"
        Me.imp_pu7.Visible = False
        '
        'imp_pu8
        '
        Me.imp_pu8.AutoSize = True
        Me.imp_pu8.Location = New System.Drawing.Point(562, 76)
        Me.imp_pu8.Name = "imp_pu8"
        Me.imp_pu8.Size = New System.Drawing.Size(39, 13)
        Me.imp_pu8.TabIndex = 292
        Me.imp_pu8.Text = "Label4"
        Me.imp_pu8.Visible = False
        '
        'imp_pu6
        '
        Me.imp_pu6.AutoSize = True
        Me.imp_pu6.Location = New System.Drawing.Point(440, 76)
        Me.imp_pu6.Name = "imp_pu6"
        Me.imp_pu6.Size = New System.Drawing.Size(39, 13)
        Me.imp_pu6.TabIndex = 291
        Me.imp_pu6.Text = "Label4"
        Me.imp_pu6.Visible = False
        '
        'imp_pu5
        '
        Me.imp_pu5.AutoSize = True
        Me.imp_pu5.Location = New System.Drawing.Point(347, 76)
        Me.imp_pu5.Name = "imp_pu5"
        Me.imp_pu5.Size = New System.Drawing.Size(39, 13)
        Me.imp_pu5.TabIndex = 290
        Me.imp_pu5.Text = "Label4"
        Me.imp_pu5.Visible = False
        '
        'imp_pu4
        '
        Me.imp_pu4.AutoSize = True
        Me.imp_pu4.Location = New System.Drawing.Point(288, 76)
        Me.imp_pu4.Name = "imp_pu4"
        Me.imp_pu4.Size = New System.Drawing.Size(39, 13)
        Me.imp_pu4.TabIndex = 289
        Me.imp_pu4.Text = "Label4"
        Me.imp_pu4.Visible = False
        '
        'imp_pu3
        '
        Me.imp_pu3.AutoSize = True
        Me.imp_pu3.Location = New System.Drawing.Point(208, 76)
        Me.imp_pu3.Name = "imp_pu3"
        Me.imp_pu3.Size = New System.Drawing.Size(39, 13)
        Me.imp_pu3.TabIndex = 288
        Me.imp_pu3.Text = "Label4"
        Me.imp_pu3.Visible = False
        '
        'imp_pu2
        '
        Me.imp_pu2.AutoSize = True
        Me.imp_pu2.Location = New System.Drawing.Point(134, 76)
        Me.imp_pu2.Name = "imp_pu2"
        Me.imp_pu2.Size = New System.Drawing.Size(39, 13)
        Me.imp_pu2.TabIndex = 287
        Me.imp_pu2.Text = "Label4"
        Me.imp_pu2.Visible = False
        '
        'imp_pu1
        '
        Me.imp_pu1.AutoSize = True
        Me.imp_pu1.Location = New System.Drawing.Point(65, 76)
        Me.imp_pu1.Name = "imp_pu1"
        Me.imp_pu1.Size = New System.Drawing.Size(39, 13)
        Me.imp_pu1.TabIndex = 286
        Me.imp_pu1.Text = "Label4"
        Me.imp_pu1.Visible = False
        '
        'idfam9
        '
        Me.idfam9.AutoSize = True
        Me.idfam9.Location = New System.Drawing.Point(635, 35)
        Me.idfam9.Name = "idfam9"
        Me.idfam9.Size = New System.Drawing.Size(39, 13)
        Me.idfam9.TabIndex = 285
        Me.idfam9.Text = "Label4"
        Me.idfam9.Visible = False
        '
        'idfam7
        '
        Me.idfam7.AutoSize = True
        Me.idfam7.Location = New System.Drawing.Point(487, 35)
        Me.idfam7.Name = "idfam7"
        Me.idfam7.Size = New System.Drawing.Size(39, 13)
        Me.idfam7.TabIndex = 284
        Me.idfam7.Text = "Label4"
        Me.idfam7.Visible = False
        '
        'idfam8
        '
        Me.idfam8.AutoSize = True
        Me.idfam8.Location = New System.Drawing.Point(563, 35)
        Me.idfam8.Name = "idfam8"
        Me.idfam8.Size = New System.Drawing.Size(39, 13)
        Me.idfam8.TabIndex = 283
        Me.idfam8.Text = "Label4"
        Me.idfam8.Visible = False
        '
        'idfam6
        '
        Me.idfam6.AutoSize = True
        Me.idfam6.Location = New System.Drawing.Point(441, 35)
        Me.idfam6.Name = "idfam6"
        Me.idfam6.Size = New System.Drawing.Size(39, 13)
        Me.idfam6.TabIndex = 282
        Me.idfam6.Text = "Label4"
        Me.idfam6.Visible = False
        '
        'idfam5
        '
        Me.idfam5.AutoSize = True
        Me.idfam5.Location = New System.Drawing.Point(348, 35)
        Me.idfam5.Name = "idfam5"
        Me.idfam5.Size = New System.Drawing.Size(39, 13)
        Me.idfam5.TabIndex = 281
        Me.idfam5.Text = "Label4"
        Me.idfam5.Visible = False
        '
        'idfam4
        '
        Me.idfam4.AutoSize = True
        Me.idfam4.Location = New System.Drawing.Point(289, 35)
        Me.idfam4.Name = "idfam4"
        Me.idfam4.Size = New System.Drawing.Size(39, 13)
        Me.idfam4.TabIndex = 280
        Me.idfam4.Text = "Label4"
        Me.idfam4.Visible = False
        '
        'idfam3
        '
        Me.idfam3.AutoSize = True
        Me.idfam3.Location = New System.Drawing.Point(209, 35)
        Me.idfam3.Name = "idfam3"
        Me.idfam3.Size = New System.Drawing.Size(39, 13)
        Me.idfam3.TabIndex = 279
        Me.idfam3.Text = "Label4"
        Me.idfam3.Visible = False
        '
        'idfam2
        '
        Me.idfam2.AutoSize = True
        Me.idfam2.Location = New System.Drawing.Point(135, 35)
        Me.idfam2.Name = "idfam2"
        Me.idfam2.Size = New System.Drawing.Size(39, 13)
        Me.idfam2.TabIndex = 278
        Me.idfam2.Text = "Label4"
        Me.idfam2.Visible = False
        '
        'idfam1
        '
        Me.idfam1.AutoSize = True
        Me.idfam1.Location = New System.Drawing.Point(66, 35)
        Me.idfam1.Name = "idfam1"
        Me.idfam1.Size = New System.Drawing.Size(39, 13)
        Me.idfam1.TabIndex = 277
        Me.idfam1.Text = "Label4"
        Me.idfam1.Visible = False
        '
        'fam9
        '
        Me.fam9.BackColor = System.Drawing.Color.Gainsboro
        Me.fam9.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.fam9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.fam9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.fam9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fam9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fam9.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.fam9.Location = New System.Drawing.Point(651, 5)
        Me.fam9.Name = "fam9"
        Me.fam9.Size = New System.Drawing.Size(70, 70)
        Me.fam9.TabIndex = 276
        Me.fam9.Text = "Button56"
        Me.fam9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.fam9.UseVisualStyleBackColor = False
        '
        'fam8
        '
        Me.fam8.BackColor = System.Drawing.Color.Gainsboro
        Me.fam8.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.fam8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.fam8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.fam8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fam8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fam8.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.fam8.Location = New System.Drawing.Point(578, 5)
        Me.fam8.Name = "fam8"
        Me.fam8.Size = New System.Drawing.Size(70, 70)
        Me.fam8.TabIndex = 275
        Me.fam8.Text = "Button55"
        Me.fam8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.fam8.UseVisualStyleBackColor = False
        '
        'fam7
        '
        Me.fam7.BackColor = System.Drawing.Color.Gainsboro
        Me.fam7.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.fam7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.fam7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.fam7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fam7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fam7.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.fam7.Location = New System.Drawing.Point(506, 5)
        Me.fam7.Name = "fam7"
        Me.fam7.Size = New System.Drawing.Size(70, 70)
        Me.fam7.TabIndex = 274
        Me.fam7.Text = "Button30"
        Me.fam7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.fam7.UseVisualStyleBackColor = False
        '
        'fam6
        '
        Me.fam6.BackColor = System.Drawing.Color.Gainsboro
        Me.fam6.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.fam6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.fam6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.fam6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fam6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fam6.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.fam6.Location = New System.Drawing.Point(433, 5)
        Me.fam6.Name = "fam6"
        Me.fam6.Size = New System.Drawing.Size(70, 70)
        Me.fam6.TabIndex = 273
        Me.fam6.Text = "Button21"
        Me.fam6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.fam6.UseVisualStyleBackColor = False
        '
        'fam5
        '
        Me.fam5.BackColor = System.Drawing.Color.Gainsboro
        Me.fam5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.fam5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.fam5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.fam5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fam5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fam5.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.fam5.Location = New System.Drawing.Point(360, 5)
        Me.fam5.Name = "fam5"
        Me.fam5.Size = New System.Drawing.Size(70, 70)
        Me.fam5.TabIndex = 272
        Me.fam5.Text = "Button20"
        Me.fam5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.fam5.UseVisualStyleBackColor = False
        '
        'fam4
        '
        Me.fam4.BackColor = System.Drawing.Color.Gainsboro
        Me.fam4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.fam4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.fam4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.fam4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fam4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fam4.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.fam4.Location = New System.Drawing.Point(288, 5)
        Me.fam4.Name = "fam4"
        Me.fam4.Size = New System.Drawing.Size(70, 70)
        Me.fam4.TabIndex = 271
        Me.fam4.Text = "Button12"
        Me.fam4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.fam4.UseVisualStyleBackColor = False
        '
        'fam3
        '
        Me.fam3.BackColor = System.Drawing.Color.Gainsboro
        Me.fam3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.fam3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.fam3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.fam3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fam3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fam3.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.fam3.Location = New System.Drawing.Point(216, 5)
        Me.fam3.Name = "fam3"
        Me.fam3.Size = New System.Drawing.Size(70, 70)
        Me.fam3.TabIndex = 270
        Me.fam3.Text = "Button11"
        Me.fam3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.fam3.UseVisualStyleBackColor = False
        '
        'fam2
        '
        Me.fam2.BackColor = System.Drawing.Color.Gainsboro
        Me.fam2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.fam2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.fam2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.fam2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fam2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fam2.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.fam2.Location = New System.Drawing.Point(144, 5)
        Me.fam2.Name = "fam2"
        Me.fam2.Size = New System.Drawing.Size(70, 70)
        Me.fam2.TabIndex = 269
        Me.fam2.Text = "Button2"
        Me.fam2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.fam2.UseVisualStyleBackColor = False
        '
        'fam1
        '
        Me.fam1.BackColor = System.Drawing.Color.Gainsboro
        Me.fam1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.fam1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.fam1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.fam1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fam1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fam1.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.fam1.Location = New System.Drawing.Point(72, 5)
        Me.fam1.Name = "fam1"
        Me.fam1.Size = New System.Drawing.Size(70, 70)
        Me.fam1.TabIndex = 266
        Me.fam1.Text = "Button2"
        Me.fam1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.fam1.UseVisualStyleBackColor = False
        '
        'idart39
        '
        Me.idart39.AutoSize = True
        Me.idart39.Location = New System.Drawing.Point(670, 302)
        Me.idart39.Name = "idart39"
        Me.idart39.Size = New System.Drawing.Size(45, 13)
        Me.idart39.TabIndex = 374
        Me.idart39.Text = "Label31"
        Me.idart39.Visible = False
        '
        'idart38
        '
        Me.idart38.AutoSize = True
        Me.idart38.Location = New System.Drawing.Point(591, 302)
        Me.idart38.Name = "idart38"
        Me.idart38.Size = New System.Drawing.Size(45, 13)
        Me.idart38.TabIndex = 373
        Me.idart38.Text = "Label32"
        Me.idart38.Visible = False
        '
        'idart37
        '
        Me.idart37.AutoSize = True
        Me.idart37.Location = New System.Drawing.Point(517, 302)
        Me.idart37.Name = "idart37"
        Me.idart37.Size = New System.Drawing.Size(45, 13)
        Me.idart37.TabIndex = 372
        Me.idart37.Text = "Label33"
        Me.idart37.Visible = False
        '
        'idart36
        '
        Me.idart36.AutoSize = True
        Me.idart36.Location = New System.Drawing.Point(443, 299)
        Me.idart36.Name = "idart36"
        Me.idart36.Size = New System.Drawing.Size(45, 13)
        Me.idart36.TabIndex = 371
        Me.idart36.Text = "Label34"
        Me.idart36.Visible = False
        '
        'idart35
        '
        Me.idart35.AutoSize = True
        Me.idart35.Location = New System.Drawing.Point(378, 299)
        Me.idart35.Name = "idart35"
        Me.idart35.Size = New System.Drawing.Size(45, 13)
        Me.idart35.TabIndex = 370
        Me.idart35.Text = "Label35"
        Me.idart35.Visible = False
        '
        'idart34
        '
        Me.idart34.AutoSize = True
        Me.idart34.Location = New System.Drawing.Point(301, 299)
        Me.idart34.Name = "idart34"
        Me.idart34.Size = New System.Drawing.Size(45, 13)
        Me.idart34.TabIndex = 369
        Me.idart34.Text = "Label36"
        Me.idart34.Visible = False
        '
        'idart33
        '
        Me.idart33.AutoSize = True
        Me.idart33.Location = New System.Drawing.Point(225, 302)
        Me.idart33.Name = "idart33"
        Me.idart33.Size = New System.Drawing.Size(45, 13)
        Me.idart33.TabIndex = 368
        Me.idart33.Text = "Label37"
        Me.idart33.Visible = False
        '
        'idart32
        '
        Me.idart32.AutoSize = True
        Me.idart32.Location = New System.Drawing.Point(154, 302)
        Me.idart32.Name = "idart32"
        Me.idart32.Size = New System.Drawing.Size(45, 13)
        Me.idart32.TabIndex = 367
        Me.idart32.Text = "Label38"
        Me.idart32.Visible = False
        '
        'idart31
        '
        Me.idart31.AutoSize = True
        Me.idart31.Location = New System.Drawing.Point(85, 302)
        Me.idart31.Name = "idart31"
        Me.idart31.Size = New System.Drawing.Size(45, 13)
        Me.idart31.TabIndex = 366
        Me.idart31.Text = "Label39"
        Me.idart31.Visible = False
        '
        'idart30
        '
        Me.idart30.AutoSize = True
        Me.idart30.Location = New System.Drawing.Point(11, 300)
        Me.idart30.Name = "idart30"
        Me.idart30.Size = New System.Drawing.Size(39, 13)
        Me.idart30.TabIndex = 365
        Me.idart30.Text = "Label2"
        Me.idart30.Visible = False
        '
        'idart29
        '
        Me.idart29.AutoSize = True
        Me.idart29.Location = New System.Drawing.Point(670, 228)
        Me.idart29.Name = "idart29"
        Me.idart29.Size = New System.Drawing.Size(45, 13)
        Me.idart29.TabIndex = 364
        Me.idart29.Text = "Label21"
        Me.idart29.Visible = False
        '
        'idart28
        '
        Me.idart28.AutoSize = True
        Me.idart28.Location = New System.Drawing.Point(591, 228)
        Me.idart28.Name = "idart28"
        Me.idart28.Size = New System.Drawing.Size(45, 13)
        Me.idart28.TabIndex = 363
        Me.idart28.Text = "Label22"
        Me.idart28.Visible = False
        '
        'idart27
        '
        Me.idart27.AutoSize = True
        Me.idart27.Location = New System.Drawing.Point(517, 228)
        Me.idart27.Name = "idart27"
        Me.idart27.Size = New System.Drawing.Size(45, 13)
        Me.idart27.TabIndex = 362
        Me.idart27.Text = "Label23"
        Me.idart27.Visible = False
        '
        'idart26
        '
        Me.idart26.AutoSize = True
        Me.idart26.Location = New System.Drawing.Point(443, 225)
        Me.idart26.Name = "idart26"
        Me.idart26.Size = New System.Drawing.Size(45, 13)
        Me.idart26.TabIndex = 361
        Me.idart26.Text = "Label24"
        Me.idart26.Visible = False
        '
        'idart25
        '
        Me.idart25.AutoSize = True
        Me.idart25.Location = New System.Drawing.Point(378, 225)
        Me.idart25.Name = "idart25"
        Me.idart25.Size = New System.Drawing.Size(45, 13)
        Me.idart25.TabIndex = 360
        Me.idart25.Text = "Label25"
        Me.idart25.Visible = False
        '
        'idart24
        '
        Me.idart24.AutoSize = True
        Me.idart24.Location = New System.Drawing.Point(301, 225)
        Me.idart24.Name = "idart24"
        Me.idart24.Size = New System.Drawing.Size(45, 13)
        Me.idart24.TabIndex = 359
        Me.idart24.Text = "Label26"
        Me.idart24.Visible = False
        '
        'idart23
        '
        Me.idart23.AutoSize = True
        Me.idart23.Location = New System.Drawing.Point(225, 228)
        Me.idart23.Name = "idart23"
        Me.idart23.Size = New System.Drawing.Size(45, 13)
        Me.idart23.TabIndex = 358
        Me.idart23.Text = "Label27"
        Me.idart23.Visible = False
        '
        'idart22
        '
        Me.idart22.AutoSize = True
        Me.idart22.Location = New System.Drawing.Point(154, 228)
        Me.idart22.Name = "idart22"
        Me.idart22.Size = New System.Drawing.Size(45, 13)
        Me.idart22.TabIndex = 357
        Me.idart22.Text = "Label28"
        Me.idart22.Visible = False
        '
        'idart21
        '
        Me.idart21.AutoSize = True
        Me.idart21.Location = New System.Drawing.Point(85, 228)
        Me.idart21.Name = "idart21"
        Me.idart21.Size = New System.Drawing.Size(45, 13)
        Me.idart21.TabIndex = 356
        Me.idart21.Text = "Label29"
        Me.idart21.Visible = False
        '
        'idart20
        '
        Me.idart20.AutoSize = True
        Me.idart20.Location = New System.Drawing.Point(11, 228)
        Me.idart20.Name = "idart20"
        Me.idart20.Size = New System.Drawing.Size(39, 13)
        Me.idart20.TabIndex = 355
        Me.idart20.Text = "Label2"
        Me.idart20.Visible = False
        '
        'idart19
        '
        Me.idart19.AutoSize = True
        Me.idart19.Location = New System.Drawing.Point(670, 150)
        Me.idart19.Name = "idart19"
        Me.idart19.Size = New System.Drawing.Size(45, 13)
        Me.idart19.TabIndex = 354
        Me.idart19.Text = "Label11"
        Me.idart19.Visible = False
        '
        'idart18
        '
        Me.idart18.AutoSize = True
        Me.idart18.Location = New System.Drawing.Point(591, 150)
        Me.idart18.Name = "idart18"
        Me.idart18.Size = New System.Drawing.Size(45, 13)
        Me.idart18.TabIndex = 353
        Me.idart18.Text = "Label12"
        Me.idart18.Visible = False
        '
        'idart17
        '
        Me.idart17.AutoSize = True
        Me.idart17.Location = New System.Drawing.Point(517, 150)
        Me.idart17.Name = "idart17"
        Me.idart17.Size = New System.Drawing.Size(45, 13)
        Me.idart17.TabIndex = 352
        Me.idart17.Text = "Label13"
        Me.idart17.Visible = False
        '
        'idart16
        '
        Me.idart16.AutoSize = True
        Me.idart16.Location = New System.Drawing.Point(443, 147)
        Me.idart16.Name = "idart16"
        Me.idart16.Size = New System.Drawing.Size(45, 13)
        Me.idart16.TabIndex = 351
        Me.idart16.Text = "Label14"
        Me.idart16.Visible = False
        '
        'idart15
        '
        Me.idart15.AutoSize = True
        Me.idart15.Location = New System.Drawing.Point(378, 147)
        Me.idart15.Name = "idart15"
        Me.idart15.Size = New System.Drawing.Size(45, 13)
        Me.idart15.TabIndex = 350
        Me.idart15.Text = "Label15"
        Me.idart15.Visible = False
        '
        'idart14
        '
        Me.idart14.AutoSize = True
        Me.idart14.Location = New System.Drawing.Point(301, 147)
        Me.idart14.Name = "idart14"
        Me.idart14.Size = New System.Drawing.Size(45, 13)
        Me.idart14.TabIndex = 349
        Me.idart14.Text = "Label16"
        Me.idart14.Visible = False
        '
        'idart13
        '
        Me.idart13.AutoSize = True
        Me.idart13.Location = New System.Drawing.Point(225, 150)
        Me.idart13.Name = "idart13"
        Me.idart13.Size = New System.Drawing.Size(45, 13)
        Me.idart13.TabIndex = 348
        Me.idart13.Text = "Label17"
        Me.idart13.Visible = False
        '
        'idart12
        '
        Me.idart12.AutoSize = True
        Me.idart12.Location = New System.Drawing.Point(154, 150)
        Me.idart12.Name = "idart12"
        Me.idart12.Size = New System.Drawing.Size(45, 13)
        Me.idart12.TabIndex = 347
        Me.idart12.Text = "Label18"
        Me.idart12.Visible = False
        '
        'idart11
        '
        Me.idart11.AutoSize = True
        Me.idart11.Location = New System.Drawing.Point(85, 150)
        Me.idart11.Name = "idart11"
        Me.idart11.Size = New System.Drawing.Size(45, 13)
        Me.idart11.TabIndex = 346
        Me.idart11.Text = "Label19"
        Me.idart11.Visible = False
        '
        'idart10
        '
        Me.idart10.AutoSize = True
        Me.idart10.Location = New System.Drawing.Point(11, 150)
        Me.idart10.Name = "idart10"
        Me.idart10.Size = New System.Drawing.Size(39, 13)
        Me.idart10.TabIndex = 345
        Me.idart10.Text = "Label2"
        Me.idart10.Visible = False
        '
        'idart9
        '
        Me.idart9.AutoSize = True
        Me.idart9.Location = New System.Drawing.Point(610, 77)
        Me.idart9.Name = "idart9"
        Me.idart9.Size = New System.Drawing.Size(39, 13)
        Me.idart9.TabIndex = 344
        Me.idart9.Text = "Label9"
        Me.idart9.Visible = False
        '
        'idart8
        '
        Me.idart8.AutoSize = True
        Me.idart8.Location = New System.Drawing.Point(536, 77)
        Me.idart8.Name = "idart8"
        Me.idart8.Size = New System.Drawing.Size(39, 13)
        Me.idart8.TabIndex = 343
        Me.idart8.Text = "Label8"
        Me.idart8.Visible = False
        '
        'idart7
        '
        Me.idart7.AutoSize = True
        Me.idart7.Location = New System.Drawing.Point(462, 74)
        Me.idart7.Name = "idart7"
        Me.idart7.Size = New System.Drawing.Size(39, 13)
        Me.idart7.TabIndex = 342
        Me.idart7.Text = "Label7"
        Me.idart7.Visible = False
        '
        'idart6
        '
        Me.idart6.AutoSize = True
        Me.idart6.Location = New System.Drawing.Point(397, 74)
        Me.idart6.Name = "idart6"
        Me.idart6.Size = New System.Drawing.Size(39, 13)
        Me.idart6.TabIndex = 341
        Me.idart6.Text = "Label6"
        Me.idart6.Visible = False
        '
        'idart5
        '
        Me.idart5.AutoSize = True
        Me.idart5.Location = New System.Drawing.Point(320, 74)
        Me.idart5.Name = "idart5"
        Me.idart5.Size = New System.Drawing.Size(39, 13)
        Me.idart5.TabIndex = 340
        Me.idart5.Text = "Label5"
        Me.idart5.Visible = False
        '
        'idart4
        '
        Me.idart4.AutoSize = True
        Me.idart4.Location = New System.Drawing.Point(240, 77)
        Me.idart4.Name = "idart4"
        Me.idart4.Size = New System.Drawing.Size(39, 13)
        Me.idart4.TabIndex = 339
        Me.idart4.Text = "Label4"
        Me.idart4.Visible = False
        '
        'idart3
        '
        Me.idart3.AutoSize = True
        Me.idart3.Location = New System.Drawing.Point(169, 77)
        Me.idart3.Name = "idart3"
        Me.idart3.Size = New System.Drawing.Size(39, 13)
        Me.idart3.TabIndex = 338
        Me.idart3.Text = "Label3"
        Me.idart3.Visible = False
        '
        'idart2
        '
        Me.idart2.AutoSize = True
        Me.idart2.Location = New System.Drawing.Point(95, 77)
        Me.idart2.Name = "idart2"
        Me.idart2.Size = New System.Drawing.Size(39, 13)
        Me.idart2.TabIndex = 337
        Me.idart2.Text = "Label2"
        Me.idart2.Visible = False
        '
        'idart1
        '
        Me.idart1.AutoSize = True
        Me.idart1.Location = New System.Drawing.Point(17, 77)
        Me.idart1.Name = "idart1"
        Me.idart1.Size = New System.Drawing.Size(39, 13)
        Me.idart1.TabIndex = 336
        Me.idart1.Text = "Label2"
        Me.idart1.Visible = False
        '
        'art39
        '
        Me.art39.BackColor = System.Drawing.Color.Gainsboro
        Me.art39.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art39.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art39.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art39.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art39.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art39.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art39.Location = New System.Drawing.Point(580, 309)
        Me.art39.Name = "art39"
        Me.art39.Size = New System.Drawing.Size(70, 70)
        Me.art39.TabIndex = 333
        Me.art39.Text = "Button63"
        Me.art39.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art39.UseVisualStyleBackColor = False
        Me.art39.Visible = False
        '
        'art29
        '
        Me.art29.BackColor = System.Drawing.Color.Gainsboro
        Me.art29.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art29.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art29.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art29.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art29.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art29.Location = New System.Drawing.Point(580, 236)
        Me.art29.Name = "art29"
        Me.art29.Size = New System.Drawing.Size(70, 70)
        Me.art29.TabIndex = 332
        Me.art29.Text = "Button64"
        Me.art29.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art29.UseVisualStyleBackColor = False
        Me.art29.Visible = False
        '
        'art19
        '
        Me.art19.BackColor = System.Drawing.Color.Gainsboro
        Me.art19.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art19.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art19.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art19.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art19.Location = New System.Drawing.Point(580, 163)
        Me.art19.Name = "art19"
        Me.art19.Size = New System.Drawing.Size(70, 70)
        Me.art19.TabIndex = 331
        Me.art19.Text = "Button65"
        Me.art19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art19.UseVisualStyleBackColor = False
        Me.art19.Visible = False
        '
        'art38
        '
        Me.art38.BackColor = System.Drawing.Color.Gainsboro
        Me.art38.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art38.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art38.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art38.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art38.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art38.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art38.Location = New System.Drawing.Point(507, 309)
        Me.art38.Name = "art38"
        Me.art38.Size = New System.Drawing.Size(70, 70)
        Me.art38.TabIndex = 330
        Me.art38.Text = "Button35"
        Me.art38.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art38.UseVisualStyleBackColor = False
        Me.art38.Visible = False
        '
        'art37
        '
        Me.art37.BackColor = System.Drawing.Color.Gainsboro
        Me.art37.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art37.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art37.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art37.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art37.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art37.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art37.Location = New System.Drawing.Point(435, 309)
        Me.art37.Name = "art37"
        Me.art37.Size = New System.Drawing.Size(70, 70)
        Me.art37.TabIndex = 329
        Me.art37.Text = "Button36"
        Me.art37.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art37.UseVisualStyleBackColor = False
        Me.art37.Visible = False
        '
        'art36
        '
        Me.art36.BackColor = System.Drawing.Color.Gainsboro
        Me.art36.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art36.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art36.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art36.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art36.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art36.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art36.Location = New System.Drawing.Point(363, 309)
        Me.art36.Name = "art36"
        Me.art36.Size = New System.Drawing.Size(70, 70)
        Me.art36.TabIndex = 328
        Me.art36.Text = "Button37"
        Me.art36.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art36.UseVisualStyleBackColor = False
        Me.art36.Visible = False
        '
        'art35
        '
        Me.art35.BackColor = System.Drawing.Color.Gainsboro
        Me.art35.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art35.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art35.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art35.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art35.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art35.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art35.Location = New System.Drawing.Point(292, 309)
        Me.art35.Name = "art35"
        Me.art35.Size = New System.Drawing.Size(70, 70)
        Me.art35.TabIndex = 327
        Me.art35.Text = "Button57"
        Me.art35.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art35.UseVisualStyleBackColor = False
        Me.art35.Visible = False
        '
        'art34
        '
        Me.art34.BackColor = System.Drawing.Color.Gainsboro
        Me.art34.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art34.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art34.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art34.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art34.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art34.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art34.Location = New System.Drawing.Point(220, 309)
        Me.art34.Name = "art34"
        Me.art34.Size = New System.Drawing.Size(70, 70)
        Me.art34.TabIndex = 326
        Me.art34.Text = "Button58"
        Me.art34.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art34.UseVisualStyleBackColor = False
        Me.art34.Visible = False
        '
        'art33
        '
        Me.art33.BackColor = System.Drawing.Color.Gainsboro
        Me.art33.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art33.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art33.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art33.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art33.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art33.Location = New System.Drawing.Point(148, 309)
        Me.art33.Name = "art33"
        Me.art33.Size = New System.Drawing.Size(70, 70)
        Me.art33.TabIndex = 325
        Me.art33.Text = "Button59"
        Me.art33.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art33.UseVisualStyleBackColor = False
        Me.art33.Visible = False
        '
        'art32
        '
        Me.art32.BackColor = System.Drawing.Color.Gainsboro
        Me.art32.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art32.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art32.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art32.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art32.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art32.Location = New System.Drawing.Point(76, 309)
        Me.art32.Name = "art32"
        Me.art32.Size = New System.Drawing.Size(70, 70)
        Me.art32.TabIndex = 324
        Me.art32.Text = "Button60"
        Me.art32.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art32.UseVisualStyleBackColor = False
        Me.art32.Visible = False
        '
        'art31
        '
        Me.art31.BackColor = System.Drawing.Color.Gainsboro
        Me.art31.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art31.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art31.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art31.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art31.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art31.Location = New System.Drawing.Point(5, 309)
        Me.art31.Name = "art31"
        Me.art31.Size = New System.Drawing.Size(70, 70)
        Me.art31.TabIndex = 323
        Me.art31.Text = "Button61"
        Me.art31.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art31.UseVisualStyleBackColor = False
        Me.art31.Visible = False
        '
        'art30
        '
        Me.art30.BackColor = System.Drawing.Color.Gainsboro
        Me.art30.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art30.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art30.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art30.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art30.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art30.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art30.Location = New System.Drawing.Point(652, 236)
        Me.art30.Name = "art30"
        Me.art30.Size = New System.Drawing.Size(70, 70)
        Me.art30.TabIndex = 322
        Me.art30.Text = "Button2"
        Me.art30.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art30.UseVisualStyleBackColor = False
        Me.art30.Visible = False
        '
        'art28
        '
        Me.art28.BackColor = System.Drawing.Color.Gainsboro
        Me.art28.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art28.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art28.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art28.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art28.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art28.Location = New System.Drawing.Point(507, 236)
        Me.art28.Name = "art28"
        Me.art28.Size = New System.Drawing.Size(70, 70)
        Me.art28.TabIndex = 321
        Me.art28.Text = "Button25"
        Me.art28.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art28.UseVisualStyleBackColor = False
        Me.art28.Visible = False
        '
        'art27
        '
        Me.art27.BackColor = System.Drawing.Color.Gainsboro
        Me.art27.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art27.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art27.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art27.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art27.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art27.Location = New System.Drawing.Point(435, 236)
        Me.art27.Name = "art27"
        Me.art27.Size = New System.Drawing.Size(70, 70)
        Me.art27.TabIndex = 320
        Me.art27.Text = "Button26"
        Me.art27.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art27.UseVisualStyleBackColor = False
        Me.art27.Visible = False
        '
        'art26
        '
        Me.art26.BackColor = System.Drawing.Color.Gainsboro
        Me.art26.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art26.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art26.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art26.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art26.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art26.Location = New System.Drawing.Point(363, 236)
        Me.art26.Name = "art26"
        Me.art26.Size = New System.Drawing.Size(70, 70)
        Me.art26.TabIndex = 319
        Me.art26.Text = "Button27"
        Me.art26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art26.UseVisualStyleBackColor = False
        Me.art26.Visible = False
        '
        'art25
        '
        Me.art25.BackColor = System.Drawing.Color.Gainsboro
        Me.art25.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art25.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art25.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art25.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art25.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art25.Location = New System.Drawing.Point(292, 236)
        Me.art25.Name = "art25"
        Me.art25.Size = New System.Drawing.Size(70, 70)
        Me.art25.TabIndex = 318
        Me.art25.Text = "Button28"
        Me.art25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art25.UseVisualStyleBackColor = False
        Me.art25.Visible = False
        '
        'art24
        '
        Me.art24.BackColor = System.Drawing.Color.Gainsboro
        Me.art24.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art24.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art24.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art24.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art24.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art24.Location = New System.Drawing.Point(220, 236)
        Me.art24.Name = "art24"
        Me.art24.Size = New System.Drawing.Size(70, 70)
        Me.art24.TabIndex = 317
        Me.art24.Text = "Button29"
        Me.art24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art24.UseVisualStyleBackColor = False
        Me.art24.Visible = False
        '
        'art23
        '
        Me.art23.BackColor = System.Drawing.Color.Gainsboro
        Me.art23.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art23.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art23.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art23.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art23.Location = New System.Drawing.Point(148, 236)
        Me.art23.Name = "art23"
        Me.art23.Size = New System.Drawing.Size(70, 70)
        Me.art23.TabIndex = 316
        Me.art23.Text = "Button31"
        Me.art23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art23.UseVisualStyleBackColor = False
        Me.art23.Visible = False
        '
        'art22
        '
        Me.art22.BackColor = System.Drawing.Color.Gainsboro
        Me.art22.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art22.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art22.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art22.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art22.Location = New System.Drawing.Point(76, 236)
        Me.art22.Name = "art22"
        Me.art22.Size = New System.Drawing.Size(70, 70)
        Me.art22.TabIndex = 315
        Me.art22.Text = "Button32"
        Me.art22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art22.UseVisualStyleBackColor = False
        Me.art22.Visible = False
        '
        'art21
        '
        Me.art21.BackColor = System.Drawing.Color.Gainsboro
        Me.art21.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art21.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art21.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art21.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art21.Location = New System.Drawing.Point(5, 236)
        Me.art21.Name = "art21"
        Me.art21.Size = New System.Drawing.Size(70, 70)
        Me.art21.TabIndex = 314
        Me.art21.Text = "Button33"
        Me.art21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art21.UseVisualStyleBackColor = False
        Me.art21.Visible = False
        '
        'art20
        '
        Me.art20.BackColor = System.Drawing.Color.Gainsboro
        Me.art20.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art20.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art20.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art20.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art20.Location = New System.Drawing.Point(652, 163)
        Me.art20.Name = "art20"
        Me.art20.Size = New System.Drawing.Size(70, 70)
        Me.art20.TabIndex = 313
        Me.art20.Text = "Button2"
        Me.art20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art20.UseVisualStyleBackColor = False
        Me.art20.Visible = False
        '
        'art18
        '
        Me.art18.BackColor = System.Drawing.Color.Gainsboro
        Me.art18.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art18.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art18.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art18.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art18.Location = New System.Drawing.Point(507, 163)
        Me.art18.Name = "art18"
        Me.art18.Size = New System.Drawing.Size(70, 70)
        Me.art18.TabIndex = 312
        Me.art18.Text = "Button14"
        Me.art18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art18.UseVisualStyleBackColor = False
        Me.art18.Visible = False
        '
        'art17
        '
        Me.art17.BackColor = System.Drawing.Color.Gainsboro
        Me.art17.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art17.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art17.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art17.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art17.Location = New System.Drawing.Point(435, 163)
        Me.art17.Name = "art17"
        Me.art17.Size = New System.Drawing.Size(70, 70)
        Me.art17.TabIndex = 311
        Me.art17.Text = "Button15"
        Me.art17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art17.UseVisualStyleBackColor = False
        Me.art17.Visible = False
        '
        'art16
        '
        Me.art16.BackColor = System.Drawing.Color.Gainsboro
        Me.art16.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art16.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art16.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art16.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art16.Location = New System.Drawing.Point(363, 163)
        Me.art16.Name = "art16"
        Me.art16.Size = New System.Drawing.Size(70, 70)
        Me.art16.TabIndex = 310
        Me.art16.Text = "Button16"
        Me.art16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art16.UseVisualStyleBackColor = False
        Me.art16.Visible = False
        '
        'art15
        '
        Me.art15.BackColor = System.Drawing.Color.Gainsboro
        Me.art15.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art15.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art15.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art15.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art15.Location = New System.Drawing.Point(292, 163)
        Me.art15.Name = "art15"
        Me.art15.Size = New System.Drawing.Size(70, 70)
        Me.art15.TabIndex = 309
        Me.art15.Text = "Button17"
        Me.art15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art15.UseVisualStyleBackColor = False
        Me.art15.Visible = False
        '
        'art14
        '
        Me.art14.BackColor = System.Drawing.Color.Gainsboro
        Me.art14.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art14.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art14.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art14.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art14.Location = New System.Drawing.Point(220, 163)
        Me.art14.Name = "art14"
        Me.art14.Size = New System.Drawing.Size(70, 70)
        Me.art14.TabIndex = 308
        Me.art14.Text = "Button18"
        Me.art14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art14.UseVisualStyleBackColor = False
        Me.art14.Visible = False
        '
        'art13
        '
        Me.art13.BackColor = System.Drawing.Color.Gainsboro
        Me.art13.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art13.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art13.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art13.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art13.Location = New System.Drawing.Point(148, 163)
        Me.art13.Name = "art13"
        Me.art13.Size = New System.Drawing.Size(70, 70)
        Me.art13.TabIndex = 307
        Me.art13.Text = "Button19"
        Me.art13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art13.UseVisualStyleBackColor = False
        Me.art13.Visible = False
        '
        'art12
        '
        Me.art12.BackColor = System.Drawing.Color.Gainsboro
        Me.art12.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art12.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art12.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art12.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art12.Location = New System.Drawing.Point(76, 163)
        Me.art12.Name = "art12"
        Me.art12.Size = New System.Drawing.Size(70, 70)
        Me.art12.TabIndex = 306
        Me.art12.Text = "Button22"
        Me.art12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art12.UseVisualStyleBackColor = False
        Me.art12.Visible = False
        '
        'art11
        '
        Me.art11.BackColor = System.Drawing.Color.Gainsboro
        Me.art11.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art11.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art11.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art11.Location = New System.Drawing.Point(5, 163)
        Me.art11.Name = "art11"
        Me.art11.Size = New System.Drawing.Size(70, 70)
        Me.art11.TabIndex = 305
        Me.art11.Text = "Button23"
        Me.art11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art11.UseVisualStyleBackColor = False
        Me.art11.Visible = False
        '
        'art10
        '
        Me.art10.BackColor = System.Drawing.Color.Gainsboro
        Me.art10.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art10.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art10.Location = New System.Drawing.Point(651, 90)
        Me.art10.Name = "art10"
        Me.art10.Size = New System.Drawing.Size(70, 70)
        Me.art10.TabIndex = 304
        Me.art10.Text = "Button2"
        Me.art10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art10.UseVisualStyleBackColor = False
        Me.art10.Visible = False
        '
        'art9
        '
        Me.art9.BackColor = System.Drawing.Color.Gainsboro
        Me.art9.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art9.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art9.Location = New System.Drawing.Point(579, 90)
        Me.art9.Name = "art9"
        Me.art9.Size = New System.Drawing.Size(70, 70)
        Me.art9.TabIndex = 303
        Me.art9.Text = "Button3"
        Me.art9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art9.UseVisualStyleBackColor = False
        Me.art9.Visible = False
        '
        'art8
        '
        Me.art8.BackColor = System.Drawing.Color.Gainsboro
        Me.art8.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art8.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art8.Location = New System.Drawing.Point(507, 90)
        Me.art8.Name = "art8"
        Me.art8.Size = New System.Drawing.Size(70, 70)
        Me.art8.TabIndex = 302
        Me.art8.Text = "Button4"
        Me.art8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art8.UseVisualStyleBackColor = False
        Me.art8.Visible = False
        '
        'art7
        '
        Me.art7.BackColor = System.Drawing.Color.Gainsboro
        Me.art7.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art7.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art7.Location = New System.Drawing.Point(435, 90)
        Me.art7.Name = "art7"
        Me.art7.Size = New System.Drawing.Size(70, 70)
        Me.art7.TabIndex = 301
        Me.art7.Text = "Button5"
        Me.art7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art7.UseVisualStyleBackColor = False
        Me.art7.Visible = False
        '
        'art6
        '
        Me.art6.BackColor = System.Drawing.Color.Gainsboro
        Me.art6.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art6.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art6.Location = New System.Drawing.Point(364, 90)
        Me.art6.Name = "art6"
        Me.art6.Size = New System.Drawing.Size(70, 70)
        Me.art6.TabIndex = 300
        Me.art6.Text = "Button6"
        Me.art6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art6.UseVisualStyleBackColor = False
        Me.art6.Visible = False
        '
        'art5
        '
        Me.art5.BackColor = System.Drawing.Color.Gainsboro
        Me.art5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art5.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art5.Location = New System.Drawing.Point(292, 90)
        Me.art5.Name = "art5"
        Me.art5.Size = New System.Drawing.Size(70, 70)
        Me.art5.TabIndex = 299
        Me.art5.Text = "Button7"
        Me.art5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art5.UseVisualStyleBackColor = False
        Me.art5.Visible = False
        '
        'art4
        '
        Me.art4.BackColor = System.Drawing.Color.Gainsboro
        Me.art4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art4.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art4.Location = New System.Drawing.Point(220, 90)
        Me.art4.Name = "art4"
        Me.art4.Size = New System.Drawing.Size(70, 70)
        Me.art4.TabIndex = 298
        Me.art4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art4.UseVisualStyleBackColor = False
        Me.art4.Visible = False
        '
        'art3
        '
        Me.art3.BackColor = System.Drawing.Color.Gainsboro
        Me.art3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art3.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art3.Location = New System.Drawing.Point(148, 90)
        Me.art3.Name = "art3"
        Me.art3.Size = New System.Drawing.Size(70, 70)
        Me.art3.TabIndex = 297
        Me.art3.Text = "Button9"
        Me.art3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art3.UseVisualStyleBackColor = False
        Me.art3.Visible = False
        '
        'art2
        '
        Me.art2.BackColor = System.Drawing.Color.Gainsboro
        Me.art2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art2.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art2.Location = New System.Drawing.Point(77, 90)
        Me.art2.Name = "art2"
        Me.art2.Size = New System.Drawing.Size(70, 70)
        Me.art2.TabIndex = 296
        Me.art2.Text = "Button10"
        Me.art2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art2.UseVisualStyleBackColor = False
        Me.art2.Visible = False
        '
        'art1
        '
        Me.art1.BackColor = System.Drawing.Color.Gainsboro
        Me.art1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art1.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art1.Location = New System.Drawing.Point(5, 90)
        Me.art1.Name = "art1"
        Me.art1.Size = New System.Drawing.Size(70, 70)
        Me.art1.TabIndex = 295
        Me.art1.Text = "Button2"
        Me.art1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art1.UseVisualStyleBackColor = False
        Me.art1.Visible = False
        '
        'TPV_MESAS_2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(733, 589)
        Me.Controls.Add(Me.idart39)
        Me.Controls.Add(Me.idart38)
        Me.Controls.Add(Me.idart37)
        Me.Controls.Add(Me.idart36)
        Me.Controls.Add(Me.idart35)
        Me.Controls.Add(Me.idart34)
        Me.Controls.Add(Me.idart33)
        Me.Controls.Add(Me.idart32)
        Me.Controls.Add(Me.idart31)
        Me.Controls.Add(Me.idart30)
        Me.Controls.Add(Me.idart29)
        Me.Controls.Add(Me.idart28)
        Me.Controls.Add(Me.idart27)
        Me.Controls.Add(Me.idart26)
        Me.Controls.Add(Me.idart25)
        Me.Controls.Add(Me.idart24)
        Me.Controls.Add(Me.idart23)
        Me.Controls.Add(Me.idart22)
        Me.Controls.Add(Me.idart21)
        Me.Controls.Add(Me.idart20)
        Me.Controls.Add(Me.idart19)
        Me.Controls.Add(Me.idart18)
        Me.Controls.Add(Me.idart17)
        Me.Controls.Add(Me.idart16)
        Me.Controls.Add(Me.idart15)
        Me.Controls.Add(Me.idart14)
        Me.Controls.Add(Me.idart13)
        Me.Controls.Add(Me.idart12)
        Me.Controls.Add(Me.idart11)
        Me.Controls.Add(Me.idart10)
        Me.Controls.Add(Me.idart9)
        Me.Controls.Add(Me.idart8)
        Me.Controls.Add(Me.idart7)
        Me.Controls.Add(Me.idart6)
        Me.Controls.Add(Me.idart5)
        Me.Controls.Add(Me.idart4)
        Me.Controls.Add(Me.idart3)
        Me.Controls.Add(Me.idart2)
        Me.Controls.Add(Me.idart1)
        Me.Controls.Add(Me.art39)
        Me.Controls.Add(Me.art29)
        Me.Controls.Add(Me.art19)
        Me.Controls.Add(Me.art38)
        Me.Controls.Add(Me.art37)
        Me.Controls.Add(Me.art36)
        Me.Controls.Add(Me.art35)
        Me.Controls.Add(Me.art34)
        Me.Controls.Add(Me.art33)
        Me.Controls.Add(Me.art32)
        Me.Controls.Add(Me.art31)
        Me.Controls.Add(Me.art30)
        Me.Controls.Add(Me.art28)
        Me.Controls.Add(Me.art27)
        Me.Controls.Add(Me.art26)
        Me.Controls.Add(Me.art25)
        Me.Controls.Add(Me.art24)
        Me.Controls.Add(Me.art23)
        Me.Controls.Add(Me.art22)
        Me.Controls.Add(Me.art21)
        Me.Controls.Add(Me.art20)
        Me.Controls.Add(Me.art18)
        Me.Controls.Add(Me.art17)
        Me.Controls.Add(Me.art16)
        Me.Controls.Add(Me.art15)
        Me.Controls.Add(Me.art14)
        Me.Controls.Add(Me.art13)
        Me.Controls.Add(Me.art12)
        Me.Controls.Add(Me.art11)
        Me.Controls.Add(Me.art10)
        Me.Controls.Add(Me.art9)
        Me.Controls.Add(Me.art8)
        Me.Controls.Add(Me.art7)
        Me.Controls.Add(Me.art6)
        Me.Controls.Add(Me.art5)
        Me.Controls.Add(Me.art4)
        Me.Controls.Add(Me.art3)
        Me.Controls.Add(Me.art2)
        Me.Controls.Add(Me.art1)
        Me.Controls.Add(Me.imp_pu9)
        Me.Controls.Add(Me.imp_pu7)
        Me.Controls.Add(Me.imp_pu8)
        Me.Controls.Add(Me.imp_pu6)
        Me.Controls.Add(Me.imp_pu5)
        Me.Controls.Add(Me.imp_pu4)
        Me.Controls.Add(Me.imp_pu3)
        Me.Controls.Add(Me.imp_pu2)
        Me.Controls.Add(Me.imp_pu1)
        Me.Controls.Add(Me.idfam9)
        Me.Controls.Add(Me.idfam7)
        Me.Controls.Add(Me.idfam8)
        Me.Controls.Add(Me.idfam6)
        Me.Controls.Add(Me.idfam5)
        Me.Controls.Add(Me.idfam4)
        Me.Controls.Add(Me.idfam3)
        Me.Controls.Add(Me.idfam2)
        Me.Controls.Add(Me.idfam1)
        Me.Controls.Add(Me.fam9)
        Me.Controls.Add(Me.fam8)
        Me.Controls.Add(Me.fam7)
        Me.Controls.Add(Me.fam6)
        Me.Controls.Add(Me.fam5)
        Me.Controls.Add(Me.fam4)
        Me.Controls.Add(Me.fam3)
        Me.Controls.Add(Me.fam2)
        Me.Controls.Add(Me.fam1)
        Me.Controls.Add(Me.com_def)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.N_comensales)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button33)
        Me.Controls.Add(Me.Button36)
        Me.Controls.Add(Me.Button38)
        Me.Controls.Add(Me.Button39)
        Me.Controls.Add(Me.Button41)
        Me.Controls.Add(Me.Button42)
        Me.Controls.Add(Me.Button43)
        Me.Controls.Add(Me.Button44)
        Me.Controls.Add(Me.mesa)
        Me.Controls.Add(Me.comedor)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "tpv_mesas_2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Comedores / Mesas (2)"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
