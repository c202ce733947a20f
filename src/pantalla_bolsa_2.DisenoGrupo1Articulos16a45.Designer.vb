Partial Class pantalla_bolsa_2
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pantalla_bolsa_2))
        Me.gr1_art29.ForeColor = System.Drawing.Color.White
        Me.gr1_art29.Location = New System.Drawing.Point(3, 567)
        Me.gr1_art29.Name = "gr1_art29"
        Me.gr1_art29.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art29.TabIndex = 45
        Me.gr1_art29.Text = "Nombre de Articulo uno"
        Me.gr1_art29.Visible = False
        '
        'gr1_art28
        '
        Me.gr1_art28.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art28.ForeColor = System.Drawing.Color.White
        Me.gr1_art28.Location = New System.Drawing.Point(3, 525)
        Me.gr1_art28.Name = "gr1_art28"
        Me.gr1_art28.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art28.TabIndex = 43
        Me.gr1_art28.Text = "Nombre de Articulo uno"
        Me.gr1_art28.Visible = False
        '
        'gr1_art27
        '
        Me.gr1_art27.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art27.ForeColor = System.Drawing.Color.White
        Me.gr1_art27.Location = New System.Drawing.Point(3, 483)
        Me.gr1_art27.Name = "gr1_art27"
        Me.gr1_art27.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art27.TabIndex = 41
        Me.gr1_art27.Text = "Nombre de Articulo uno"
        Me.gr1_art27.Visible = False
        '
        'gr1_art26
        '
        Me.gr1_art26.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art26.ForeColor = System.Drawing.Color.White
        Me.gr1_art26.Location = New System.Drawing.Point(3, 441)
        Me.gr1_art26.Name = "gr1_art26"
        Me.gr1_art26.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art26.TabIndex = 39
        Me.gr1_art26.Text = "Nombre de Articulo uno"
        Me.gr1_art26.Visible = False
        '
        'gr1_art25
        '
        Me.gr1_art25.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art25.ForeColor = System.Drawing.Color.White
        Me.gr1_art25.Location = New System.Drawing.Point(3, 399)
        Me.gr1_art25.Name = "gr1_art25"
        Me.gr1_art25.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art25.TabIndex = 28
        Me.gr1_art25.Text = "Nombre de Articulo uno"
        Me.gr1_art25.Visible = False
        '
        'gr1_art24
        '
        Me.gr1_art24.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art24.ForeColor = System.Drawing.Color.White
        Me.gr1_art24.Location = New System.Drawing.Point(3, 357)
        Me.gr1_art24.Name = "gr1_art24"
        Me.gr1_art24.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art24.TabIndex = 26
        Me.gr1_art24.Text = "Nombre de Articulo uno"
        Me.gr1_art24.Visible = False
        '
        'gr1_art23
        '
        Me.gr1_art23.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art23.ForeColor = System.Drawing.Color.White
        Me.gr1_art23.Location = New System.Drawing.Point(3, 315)
        Me.gr1_art23.Name = "gr1_art23"
        Me.gr1_art23.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art23.TabIndex = 24
        Me.gr1_art23.Text = "Nombre de Articulo uno"
        Me.gr1_art23.Visible = False
        '
        'gr1_art22
        '
        Me.gr1_art22.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art22.ForeColor = System.Drawing.Color.White
        Me.gr1_art22.Location = New System.Drawing.Point(3, 273)
        Me.gr1_art22.Name = "gr1_art22"
        Me.gr1_art22.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art22.TabIndex = 22
        Me.gr1_art22.Text = "Nombre de Articulo uno"
        Me.gr1_art22.Visible = False
        '
        'gr1_art21
        '
        Me.gr1_art21.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art21.ForeColor = System.Drawing.Color.White
        Me.gr1_art21.Location = New System.Drawing.Point(3, 231)
        Me.gr1_art21.Name = "gr1_art21"
        Me.gr1_art21.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art21.TabIndex = 20
        Me.gr1_art21.Text = "Nombre de Articulo uno"
        Me.gr1_art21.Visible = False
        '
        'gr1_art20
        '
        Me.gr1_art20.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art20.ForeColor = System.Drawing.Color.White
        Me.gr1_art20.Location = New System.Drawing.Point(3, 189)
        Me.gr1_art20.Name = "gr1_art20"
        Me.gr1_art20.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art20.TabIndex = 18
        Me.gr1_art20.Text = "Nombre de Articulo uno"
        Me.gr1_art20.Visible = False
        '
        'gr1_art18
        '
        Me.gr1_art18.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art18.ForeColor = System.Drawing.Color.White
        Me.gr1_art18.Location = New System.Drawing.Point(3, 105)
        Me.gr1_art18.Name = "gr1_art18"
        Me.gr1_art18.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art18.TabIndex = 14
        Me.gr1_art18.Text = "Nombre de Articulo uno"
        Me.gr1_art18.Visible = False
        '
        'gr1_art17
        '
        Me.gr1_art17.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art17.ForeColor = System.Drawing.Color.White
        Me.gr1_art17.Location = New System.Drawing.Point(3, 63)
        Me.gr1_art17.Name = "gr1_art17"
        Me.gr1_art17.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art17.TabIndex = 12
        Me.gr1_art17.Text = "Nombre de Articulo uno"
        Me.gr1_art17.Visible = False
        '
        'gr1_art16
        '
        Me.gr1_art16.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art16.ForeColor = System.Drawing.Color.White
        Me.gr1_art16.Location = New System.Drawing.Point(3, 21)
        Me.gr1_art16.Name = "gr1_art16"
        Me.gr1_art16.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art16.TabIndex = 1
        Me.gr1_art16.Text = "Nombre de Articulo uno"
        Me.gr1_art16.Visible = False
        '
        'gr1_art19
        '
        Me.gr1_art19.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art19.ForeColor = System.Drawing.Color.White
        Me.gr1_art19.Location = New System.Drawing.Point(3, 147)
        Me.gr1_art19.Name = "gr1_art19"
        Me.gr1_art19.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art19.TabIndex = 16
        Me.gr1_art19.Text = "Nombre de Articulo uno"
        Me.gr1_art19.Visible = False
        '
        'bj_30
        '
        Me.bj_30.Image = CType(resources.GetObject("bj_30.Image"), System.Drawing.Image)
        Me.bj_30.Location = New System.Drawing.Point(315, 610)
        Me.bj_30.Name = "bj_30"
        Me.bj_30.Size = New System.Drawing.Size(18, 14)
        Me.bj_30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_30.TabIndex = 68
        Me.bj_30.TabStop = False
        Me.bj_30.Visible = False
        '
        'bj_29
        '
        Me.bj_29.Image = CType(resources.GetObject("bj_29.Image"), System.Drawing.Image)
        Me.bj_29.Location = New System.Drawing.Point(315, 568)
        Me.bj_29.Name = "bj_29"
        Me.bj_29.Size = New System.Drawing.Size(18, 14)
        Me.bj_29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_29.TabIndex = 67
        Me.bj_29.TabStop = False
        Me.bj_29.Visible = False
        '
        'bj_28
        '
        Me.bj_28.Image = CType(resources.GetObject("bj_28.Image"), System.Drawing.Image)
        Me.bj_28.Location = New System.Drawing.Point(315, 526)
        Me.bj_28.Name = "bj_28"
        Me.bj_28.Size = New System.Drawing.Size(18, 14)
        Me.bj_28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_28.TabIndex = 66
        Me.bj_28.TabStop = False
        Me.bj_28.Visible = False
        '
        'bj_27
        '
        Me.bj_27.Image = CType(resources.GetObject("bj_27.Image"), System.Drawing.Image)
        Me.bj_27.Location = New System.Drawing.Point(315, 484)
        Me.bj_27.Name = "bj_27"
        Me.bj_27.Size = New System.Drawing.Size(18, 14)
        Me.bj_27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_27.TabIndex = 65
        Me.bj_27.TabStop = False
        Me.bj_27.Visible = False
        '
        'bj_26
        '
        Me.bj_26.Image = CType(resources.GetObject("bj_26.Image"), System.Drawing.Image)
        Me.bj_26.Location = New System.Drawing.Point(315, 442)
        Me.bj_26.Name = "bj_26"
        Me.bj_26.Size = New System.Drawing.Size(18, 14)
        Me.bj_26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_26.TabIndex = 64
        Me.bj_26.TabStop = False
        Me.bj_26.Visible = False
        '
        'bj_25
        '
        Me.bj_25.Image = CType(resources.GetObject("bj_25.Image"), System.Drawing.Image)
        Me.bj_25.Location = New System.Drawing.Point(315, 400)
        Me.bj_25.Name = "bj_25"
        Me.bj_25.Size = New System.Drawing.Size(18, 14)
        Me.bj_25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_25.TabIndex = 63
        Me.bj_25.TabStop = False
        Me.bj_25.Visible = False
        '
        'bj_24
        '
        Me.bj_24.Image = CType(resources.GetObject("bj_24.Image"), System.Drawing.Image)
        Me.bj_24.Location = New System.Drawing.Point(315, 358)
        Me.bj_24.Name = "bj_24"
        Me.bj_24.Size = New System.Drawing.Size(18, 14)
        Me.bj_24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_24.TabIndex = 62
        Me.bj_24.TabStop = False
        Me.bj_24.Visible = False
        '
        'bj_23
        '
        Me.bj_23.Image = CType(resources.GetObject("bj_23.Image"), System.Drawing.Image)
        Me.bj_23.Location = New System.Drawing.Point(315, 316)
        Me.bj_23.Name = "bj_23"
        Me.bj_23.Size = New System.Drawing.Size(18, 14)
        Me.bj_23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_23.TabIndex = 61
        Me.bj_23.TabStop = False
        Me.bj_23.Visible = False
        '
        'bj_22
        '
        Me.bj_22.Image = CType(resources.GetObject("bj_22.Image"), System.Drawing.Image)
        Me.bj_22.Location = New System.Drawing.Point(315, 274)
        Me.bj_22.Name = "bj_22"
        Me.bj_22.Size = New System.Drawing.Size(18, 14)
        Me.bj_22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_22.TabIndex = 60
        Me.bj_22.TabStop = False
        Me.bj_22.Visible = False
        '
        'bj_21
        '
        Me.bj_21.Image = CType(resources.GetObject("bj_21.Image"), System.Drawing.Image)
        Me.bj_21.Location = New System.Drawing.Point(315, 232)
        Me.bj_21.Name = "bj_21"
        Me.bj_21.Size = New System.Drawing.Size(18, 14)
        Me.bj_21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_21.TabIndex = 59
        Me.bj_21.TabStop = False
        Me.bj_21.Visible = False
        '
        'bj_20
        '
        Me.bj_20.Image = CType(resources.GetObject("bj_20.Image"), System.Drawing.Image)
        Me.bj_20.Location = New System.Drawing.Point(315, 190)
        Me.bj_20.Name = "bj_20"
        Me.bj_20.Size = New System.Drawing.Size(18, 14)
        Me.bj_20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_20.TabIndex = 58
        Me.bj_20.TabStop = False
        Me.bj_20.Visible = False
        '
        'bj_19
        '
        Me.bj_19.Image = CType(resources.GetObject("bj_19.Image"), System.Drawing.Image)
        Me.bj_19.Location = New System.Drawing.Point(315, 147)
        Me.bj_19.Name = "bj_19"
        Me.bj_19.Size = New System.Drawing.Size(18, 14)
        Me.bj_19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_19.TabIndex = 57
        Me.bj_19.TabStop = False
        Me.bj_19.Visible = False
        '
        'bj_18
        '
        Me.bj_18.Image = CType(resources.GetObject("bj_18.Image"), System.Drawing.Image)
        Me.bj_18.Location = New System.Drawing.Point(315, 105)
        Me.bj_18.Name = "bj_18"
        Me.bj_18.Size = New System.Drawing.Size(18, 14)
        Me.bj_18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_18.TabIndex = 56
        Me.bj_18.TabStop = False
        Me.bj_18.Visible = False
        '
        'bj_17
        '
        Me.bj_17.AccessibleName = "bj_2"
        Me.bj_17.Image = CType(resources.GetObject("bj_17.Image"), System.Drawing.Image)
        Me.bj_17.Location = New System.Drawing.Point(315, 63)
        Me.bj_17.Name = "bj_17"
        Me.bj_17.Size = New System.Drawing.Size(18, 14)
        Me.bj_17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_17.TabIndex = 55
        Me.bj_17.TabStop = False
        Me.bj_17.Visible = False
        '
        'bj_16
        '
        Me.bj_16.Image = CType(resources.GetObject("bj_16.Image"), System.Drawing.Image)
        Me.bj_16.Location = New System.Drawing.Point(315, 21)
        Me.bj_16.Name = "bj_16"
        Me.bj_16.Size = New System.Drawing.Size(18, 14)
        Me.bj_16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_16.TabIndex = 54
        Me.bj_16.TabStop = False
        Me.bj_16.Visible = False
        '
        'su_28
        '
        Me.su_28.Image = CType(resources.GetObject("su_28.Image"), System.Drawing.Image)
        Me.su_28.Location = New System.Drawing.Point(315, 526)
        Me.su_28.Name = "su_28"
        Me.su_28.Size = New System.Drawing.Size(18, 14)
        Me.su_28.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.su_28.TabIndex = 81
        Me.su_28.TabStop = False
        Me.su_28.Visible = False
        '
        'su_27
        '
        Me.su_27.Image = CType(resources.GetObject("su_27.Image"), System.Drawing.Image)
        Me.su_27.Location = New System.Drawing.Point(315, 484)
        Me.su_27.Name = "su_27"
        Me.su_27.Size = New System.Drawing.Size(18, 14)
        Me.su_27.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.su_27.TabIndex = 80
        Me.su_27.TabStop = False
        Me.su_27.Visible = False
        '
        'su_26
        '
        Me.su_26.Image = CType(resources.GetObject("su_26.Image"), System.Drawing.Image)
        Me.su_26.Location = New System.Drawing.Point(315, 442)
        Me.su_26.Name = "su_26"
        Me.su_26.Size = New System.Drawing.Size(18, 14)
        Me.su_26.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.su_26.TabIndex = 79
        Me.su_26.TabStop = False
        Me.su_26.Visible = False
        '
        'su_25
        '
        Me.su_25.Image = CType(resources.GetObject("su_25.Image"), System.Drawing.Image)
        Me.su_25.Location = New System.Drawing.Point(315, 400)
        Me.su_25.Name = "su_25"
        Me.su_25.Size = New System.Drawing.Size(18, 14)
        Me.su_25.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.su_25.TabIndex = 78
        Me.su_25.TabStop = False
        Me.su_25.Visible = False
        '
        'su_24
        '
        Me.su_24.Image = CType(resources.GetObject("su_24.Image"), System.Drawing.Image)
        Me.su_24.Location = New System.Drawing.Point(315, 358)
        Me.su_24.Name = "su_24"
        Me.su_24.Size = New System.Drawing.Size(18, 14)
        Me.su_24.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.su_24.TabIndex = 77
        Me.su_24.TabStop = False
        Me.su_24.Visible = False
        '
        'su_23
        '
        Me.su_23.Image = CType(resources.GetObject("su_23.Image"), System.Drawing.Image)
        Me.su_23.Location = New System.Drawing.Point(315, 316)
        Me.su_23.Name = "su_23"
        Me.su_23.Size = New System.Drawing.Size(18, 14)
        Me.su_23.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.su_23.TabIndex = 76
        Me.su_23.TabStop = False
        Me.su_23.Visible = False
        '
        'su_22
        '
        Me.su_22.Image = CType(resources.GetObject("su_22.Image"), System.Drawing.Image)
        Me.su_22.Location = New System.Drawing.Point(315, 274)
        Me.su_22.Name = "su_22"
        Me.su_22.Size = New System.Drawing.Size(18, 14)
        Me.su_22.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.su_22.TabIndex = 75
        Me.su_22.TabStop = False
        Me.su_22.Visible = False
        '
        'su_21
        '
        Me.su_21.Image = CType(resources.GetObject("su_21.Image"), System.Drawing.Image)
        Me.su_21.Location = New System.Drawing.Point(315, 232)
        Me.su_21.Name = "su_21"
        Me.su_21.Size = New System.Drawing.Size(18, 14)
        Me.su_21.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.su_21.TabIndex = 74
        Me.su_21.TabStop = False
        Me.su_21.Visible = False
        '
        'su_20
        '
        Me.su_20.Image = CType(resources.GetObject("su_20.Image"), System.Drawing.Image)
        Me.su_20.Location = New System.Drawing.Point(315, 190)
        Me.su_20.Name = "su_20"
        Me.su_20.Size = New System.Drawing.Size(18, 14)
        Me.su_20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.su_20.TabIndex = 73
        Me.su_20.TabStop = False
        Me.su_20.Visible = False
        '
        'su_19
        '
        Me.su_19.Image = CType(resources.GetObject("su_19.Image"), System.Drawing.Image)
        Me.su_19.Location = New System.Drawing.Point(315, 147)
        Me.su_19.Name = "su_19"
        Me.su_19.Size = New System.Drawing.Size(18, 14)
        Me.su_19.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.su_19.TabIndex = 72
        Me.su_19.TabStop = False
        Me.su_19.Visible = False
        '
        'su_18
        '
        Me.su_18.Image = CType(resources.GetObject("su_18.Image"), System.Drawing.Image)
        Me.su_18.Location = New System.Drawing.Point(315, 105)
        Me.su_18.Name = "su_18"
        Me.su_18.Size = New System.Drawing.Size(18, 14)
        Me.su_18.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.su_18.TabIndex = 71
        Me.su_18.TabStop = False
        Me.su_18.Visible = False
        '
        'su_17
        '
        Me.su_17.AccessibleName = "bj_2"
        Me.su_17.Image = CType(resources.GetObject("su_17.Image"), System.Drawing.Image)
        Me.su_17.Location = New System.Drawing.Point(315, 62)
        Me.su_17.Name = "su_17"
        Me.su_17.Size = New System.Drawing.Size(18, 14)
        Me.su_17.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.su_17.TabIndex = 70
        Me.su_17.TabStop = False
        Me.su_17.Visible = False
        '
        'su_16
        '
        Me.su_16.Image = CType(resources.GetObject("su_16.Image"), System.Drawing.Image)
        Me.su_16.Location = New System.Drawing.Point(315, 21)
        Me.su_16.Name = "su_16"
        Me.su_16.Size = New System.Drawing.Size(18, 14)
        Me.su_16.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.su_16.TabIndex = 69
        Me.su_16.TabStop = False
        Me.su_16.Visible = False
        '
        'su_30
        '
        Me.su_30.Image = CType(resources.GetObject("su_30.Image"), System.Drawing.Image)
        Me.su_30.Location = New System.Drawing.Point(315, 610)
        Me.su_30.Name = "su_30"
        Me.su_30.Size = New System.Drawing.Size(18, 14)
        Me.su_30.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.su_30.TabIndex = 83
        Me.su_30.TabStop = False
        Me.su_30.Visible = False
        '
        'su_29
        '
        Me.su_29.Image = CType(resources.GetObject("su_29.Image"), System.Drawing.Image)
        Me.su_29.Location = New System.Drawing.Point(315, 568)
        Me.su_29.Name = "su_29"
        Me.su_29.Size = New System.Drawing.Size(18, 14)
        Me.su_29.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.su_29.TabIndex = 82
        Me.su_29.TabStop = False
        Me.su_29.Visible = False
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.Black
        Me.Panel11.Controls.Add(Me.gr1_precio_45)
        Me.Panel11.Controls.Add(Me.gr1_precio_44)
        Me.Panel11.Controls.Add(Me.gr1_precio_43)
        Me.Panel11.Controls.Add(Me.gr1_precio_42)
        Me.Panel11.Controls.Add(Me.gr1_precio_41)
        Me.Panel11.Controls.Add(Me.gr1_precio_40)
        Me.Panel11.Controls.Add(Me.gr1_precio_34)
        Me.Panel11.Controls.Add(Me.gr1_precio_39)
        Me.Panel11.Controls.Add(Me.gr1_precio_38)
        Me.Panel11.Controls.Add(Me.gr1_precio_37)
        Me.Panel11.Controls.Add(Me.gr1_precio_36)
        Me.Panel11.Controls.Add(Me.gr1_precio_35)
        Me.Panel11.Controls.Add(Me.gr1_precio_33)
        Me.Panel11.Controls.Add(Me.gr1_precio_32)
        Me.Panel11.Controls.Add(Me.gr1_precio_31)
        Me.Panel11.Controls.Add(Me.gr1_id_45)
        Me.Panel11.Controls.Add(Me.gr1_id_44)
        Me.Panel11.Controls.Add(Me.gr1_id_43)
        Me.Panel11.Controls.Add(Me.gr1_id_42)
        Me.Panel11.Controls.Add(Me.gr1_id_41)
        Me.Panel11.Controls.Add(Me.gr1_id_40)
        Me.Panel11.Controls.Add(Me.gr1_id_39)
        Me.Panel11.Controls.Add(Me.gr1_id_38)
        Me.Panel11.Controls.Add(Me.gr1_id_37)
        Me.Panel11.Controls.Add(Me.gr1_id_36)
        Me.Panel11.Controls.Add(Me.gr1_id_35)
        Me.Panel11.Controls.Add(Me.gr1_id_33)
        Me.Panel11.Controls.Add(Me.gr1_id_32)
        Me.Panel11.Controls.Add(Me.gr1_id_31)
        Me.Panel11.Controls.Add(Me.gr1_id_34)
        Me.Panel11.Controls.Add(Me.gr1_art45)
        Me.Panel11.Controls.Add(Me.gr1_art44)
        Me.Panel11.Controls.Add(Me.gr1_art43)
        Me.Panel11.Controls.Add(Me.gr1_art42)
        Me.Panel11.Controls.Add(Me.gr1_art41)
        Me.Panel11.Controls.Add(Me.gr1_art40)
        Me.Panel11.Controls.Add(Me.gr1_art39)
        Me.Panel11.Controls.Add(Me.gr1_art38)
        Me.Panel11.Controls.Add(Me.gr1_art37)
        Me.Panel11.Controls.Add(Me.gr1_art36)
        Me.Panel11.Controls.Add(Me.gr1_art35)
        Me.Panel11.Controls.Add(Me.gr1_art33)
        Me.Panel11.Controls.Add(Me.gr1_art32)
        Me.Panel11.Controls.Add(Me.gr1_art31)
        Me.Panel11.Controls.Add(Me.gr1_art34)
        Me.Panel11.Controls.Add(Me.bj_45)
        Me.Panel11.Controls.Add(Me.bj_44)
        Me.Panel11.Controls.Add(Me.bj_43)
        Me.Panel11.Controls.Add(Me.bj_42)
        Me.Panel11.Controls.Add(Me.bj_41)
        Me.Panel11.Controls.Add(Me.bj_40)
        Me.Panel11.Controls.Add(Me.bj_39)
        Me.Panel11.Controls.Add(Me.bj_38)
        Me.Panel11.Controls.Add(Me.bj_37)
        Me.Panel11.Controls.Add(Me.bj_36)
        Me.Panel11.Controls.Add(Me.bj_35)
        Me.Panel11.Controls.Add(Me.bj_34)
        Me.Panel11.Controls.Add(Me.bj_33)
        Me.Panel11.Controls.Add(Me.bj_32)
        Me.Panel11.Controls.Add(Me.bj_31)
        Me.Panel11.Controls.Add(Me.su_43)
        Me.Panel11.Controls.Add(Me.su_42)
        Me.Panel11.Controls.Add(Me.su_41)
        Me.Panel11.Controls.Add(Me.su_40)
        Me.Panel11.Controls.Add(Me.su_39)
        Me.Panel11.Controls.Add(Me.su_38)
        Me.Panel11.Controls.Add(Me.su_37)
        Me.Panel11.Controls.Add(Me.su_36)
        Me.Panel11.Controls.Add(Me.su_35)
        Me.Panel11.Controls.Add(Me.su_34)
        Me.Panel11.Controls.Add(Me.su_33)
        Me.Panel11.Controls.Add(Me.su_32)
        Me.Panel11.Controls.Add(Me.su_31)
        Me.Panel11.Controls.Add(Me.su_45)
        Me.Panel11.Controls.Add(Me.su_44)
        Me.Panel11.Location = New System.Drawing.Point(685, 100)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(339, 635)
        Me.Panel11.TabIndex = 106
        '
        'gr1_precio_45
        '
        Me.gr1_precio_45.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_45.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_45.Location = New System.Drawing.Point(236, 610)
        Me.gr1_precio_45.Name = "gr1_precio_45"
        Me.gr1_precio_45.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_45.TabIndex = 48
        Me.gr1_precio_45.Text = "0,00"
        Me.gr1_precio_45.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_45.Visible = False
        '
        'gr1_precio_44
        '
        Me.gr1_precio_44.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_44.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_44.Location = New System.Drawing.Point(236, 568)
        Me.gr1_precio_44.Name = "gr1_precio_44"
        Me.gr1_precio_44.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_44.TabIndex = 46
        Me.gr1_precio_44.Text = "0,00"
        Me.gr1_precio_44.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_44.Visible = False
        '
        'gr1_precio_43
        '
        Me.gr1_precio_43.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_43.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_43.Location = New System.Drawing.Point(236, 526)
        Me.gr1_precio_43.Name = "gr1_precio_43"
        Me.gr1_precio_43.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_43.TabIndex = 44
        Me.gr1_precio_43.Text = "0,00"
        Me.gr1_precio_43.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_43.Visible = False
        '
        'gr1_precio_42
        '
        Me.gr1_precio_42.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_42.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_42.Location = New System.Drawing.Point(236, 484)
        Me.gr1_precio_42.Name = "gr1_precio_42"
        Me.gr1_precio_42.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_42.TabIndex = 42
        Me.gr1_precio_42.Text = "0,00"
        Me.gr1_precio_42.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_42.Visible = False
        '
        'gr1_precio_41
        '
        Me.gr1_precio_41.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_41.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_41.Location = New System.Drawing.Point(236, 442)
        Me.gr1_precio_41.Name = "gr1_precio_41"
        Me.gr1_precio_41.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_41.TabIndex = 40
        Me.gr1_precio_41.Text = "0,00"
        Me.gr1_precio_41.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_41.Visible = False
        '
        'gr1_precio_40
        '
        Me.gr1_precio_40.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_40.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_40.Location = New System.Drawing.Point(236, 400)
        Me.gr1_precio_40.Name = "gr1_precio_40"
        Me.gr1_precio_40.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_40.TabIndex = 29
        Me.gr1_precio_40.Text = "0,00"
        Me.gr1_precio_40.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_40.Visible = False
        '
        'gr1_precio_34
        '
        Me.gr1_precio_34.BackColor = System.Drawing.Color.Black
        Me.gr1_precio_34.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_34.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_34.Location = New System.Drawing.Point(236, 148)
        Me.gr1_precio_34.Name = "gr1_precio_34"
        Me.gr1_precio_34.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_34.TabIndex = 17
        Me.gr1_precio_34.Text = "0,00"
        Me.gr1_precio_34.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_34.Visible = False
        '
        'gr1_precio_39
        '
        Me.gr1_precio_39.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_39.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_39.Location = New System.Drawing.Point(236, 358)
        Me.gr1_precio_39.Name = "gr1_precio_39"
        Me.gr1_precio_39.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_39.TabIndex = 27
        Me.gr1_precio_39.Text = "0,00"
        Me.gr1_precio_39.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_39.Visible = False
        '
        'gr1_precio_38
        '
        Me.gr1_precio_38.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_38.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_38.Location = New System.Drawing.Point(236, 316)
        Me.gr1_precio_38.Name = "gr1_precio_38"
        Me.gr1_precio_38.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_38.TabIndex = 25
        Me.gr1_precio_38.Text = "0,00"
        Me.gr1_precio_38.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_38.Visible = False
        '
        'gr1_precio_37
        '
        Me.gr1_precio_37.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_37.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_37.Location = New System.Drawing.Point(236, 274)
        Me.gr1_precio_37.Name = "gr1_precio_37"
        Me.gr1_precio_37.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_37.TabIndex = 23
        Me.gr1_precio_37.Text = "0,00"
        Me.gr1_precio_37.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_37.Visible = False
        '
        'gr1_precio_36
        '
        Me.gr1_precio_36.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_36.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_36.Location = New System.Drawing.Point(236, 232)
        Me.gr1_precio_36.Name = "gr1_precio_36"
        Me.gr1_precio_36.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_36.TabIndex = 21
        Me.gr1_precio_36.Text = "0,00"
        Me.gr1_precio_36.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_36.Visible = False
        '
        'gr1_precio_35
        '
        Me.gr1_precio_35.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_35.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_35.Location = New System.Drawing.Point(236, 190)
        Me.gr1_precio_35.Name = "gr1_precio_35"
        Me.gr1_precio_35.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_35.TabIndex = 19
        Me.gr1_precio_35.Text = "0,00"
        Me.gr1_precio_35.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_35.Visible = False
        '
        'gr1_precio_33
        '
        Me.gr1_precio_33.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_33.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_33.Location = New System.Drawing.Point(236, 106)
        Me.gr1_precio_33.Name = "gr1_precio_33"
        Me.gr1_precio_33.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_33.TabIndex = 15
        Me.gr1_precio_33.Text = "0,00"
        Me.gr1_precio_33.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_33.Visible = False
        '
        'gr1_precio_32
        '
        Me.gr1_precio_32.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_32.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_32.Location = New System.Drawing.Point(236, 64)
        Me.gr1_precio_32.Name = "gr1_precio_32"
        Me.gr1_precio_32.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_32.TabIndex = 13
        Me.gr1_precio_32.Text = "0,00"
        Me.gr1_precio_32.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_32.Visible = False
        '
        'gr1_precio_31
        '
        Me.gr1_precio_31.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_31.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_31.Location = New System.Drawing.Point(236, 22)
        Me.gr1_precio_31.Name = "gr1_precio_31"
        Me.gr1_precio_31.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_31.TabIndex = 11
        Me.gr1_precio_31.Text = "0,00"
        Me.gr1_precio_31.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_31.Visible = False
        '
        'gr1_id_45
        '
        Me.gr1_id_45.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_45.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_45.Location = New System.Drawing.Point(162, 609)
        Me.gr1_id_45.Name = "gr1_id_45"
        Me.gr1_id_45.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_45.TabIndex = 53
        Me.gr1_id_45.Text = "Nombre de Articulo uno"
        Me.gr1_id_45.Visible = False
        '
        'gr1_id_44
        '
        Me.gr1_id_44.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_44.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_44.Location = New System.Drawing.Point(162, 565)
        Me.gr1_id_44.Name = "gr1_id_44"
        Me.gr1_id_44.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_44.TabIndex = 52
        Me.gr1_id_44.Text = "Nombre de Articulo uno"
        Me.gr1_id_44.Visible = False
        '
        'gr1_id_43
        '
        Me.gr1_id_43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_43.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_43.Location = New System.Drawing.Point(162, 523)
        Me.gr1_id_43.Name = "gr1_id_43"
        Me.gr1_id_43.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_43.TabIndex = 51
        Me.gr1_id_43.Text = "Nombre de Articulo uno"
        Me.gr1_id_43.Visible = False
        '
        'gr1_id_42
        '
        Me.gr1_id_42.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_42.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_42.Location = New System.Drawing.Point(162, 481)
        Me.gr1_id_42.Name = "gr1_id_42"
        Me.gr1_id_42.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_42.TabIndex = 50
        Me.gr1_id_42.Text = "Nombre de Articulo uno"
        Me.gr1_id_42.Visible = False
        '
        'gr1_id_41
        '
        Me.gr1_id_41.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_41.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_41.Location = New System.Drawing.Point(162, 441)
        Me.gr1_id_41.Name = "gr1_id_41"
        Me.gr1_id_41.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_41.TabIndex = 49
        Me.gr1_id_41.Text = "Nombre de Articulo uno"
        Me.gr1_id_41.Visible = False
        '
        'gr1_id_40
        '
        Me.gr1_id_40.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_40.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_40.Location = New System.Drawing.Point(162, 397)
        Me.gr1_id_40.Name = "gr1_id_40"
        Me.gr1_id_40.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_40.TabIndex = 38
        Me.gr1_id_40.Text = "Nombre de Articulo uno"
        Me.gr1_id_40.Visible = False
        '
        'gr1_id_39
        '
        Me.gr1_id_39.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_39.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_39.Location = New System.Drawing.Point(162, 357)
        Me.gr1_id_39.Name = "gr1_id_39"
        Me.gr1_id_39.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_39.TabIndex = 37
        Me.gr1_id_39.Text = "Nombre de Articulo uno"
        Me.gr1_id_39.Visible = False
        '
        'gr1_id_38
        '
        Me.gr1_id_38.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_38.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_38.Location = New System.Drawing.Point(162, 312)
        Me.gr1_id_38.Name = "gr1_id_38"
        Me.gr1_id_38.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_38.TabIndex = 36
        Me.gr1_id_38.Text = "Nombre de Articulo uno"
        Me.gr1_id_38.Visible = False
        '
        'gr1_id_37
        '
        Me.gr1_id_37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_37.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_37.Location = New System.Drawing.Point(162, 273)
        Me.gr1_id_37.Name = "gr1_id_37"
        Me.gr1_id_37.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_37.TabIndex = 35
        Me.gr1_id_37.Text = "Nombre de Articulo uno"
        Me.gr1_id_37.Visible = False
        '
        'gr1_id_36
        '
        Me.gr1_id_36.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_36.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_36.Location = New System.Drawing.Point(162, 228)
        Me.gr1_id_36.Name = "gr1_id_36"
        Me.gr1_id_36.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_36.TabIndex = 34
        Me.gr1_id_36.Text = "Nombre de Articulo uno"
        Me.gr1_id_36.Visible = False
        '
        'gr1_id_35
        '
        Me.gr1_id_35.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_35.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_35.Location = New System.Drawing.Point(162, 186)
        Me.gr1_id_35.Name = "gr1_id_35"
        Me.gr1_id_35.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_35.TabIndex = 33
        Me.gr1_id_35.Text = "Nombre de Articulo uno"
        Me.gr1_id_35.Visible = False
        '
        'gr1_id_33
        '
        Me.gr1_id_33.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_33.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_33.Location = New System.Drawing.Point(162, 106)
        Me.gr1_id_33.Name = "gr1_id_33"
        Me.gr1_id_33.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_33.TabIndex = 31
        Me.gr1_id_33.Text = "Nombre de Articulo uno"
        Me.gr1_id_33.Visible = False
        '
        'gr1_id_32
        '
        Me.gr1_id_32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_32.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_32.Location = New System.Drawing.Point(162, 60)
        Me.gr1_id_32.Name = "gr1_id_32"
        Me.gr1_id_32.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_32.TabIndex = 30
        Me.gr1_id_32.Text = "Nombre de Articulo uno"
        Me.gr1_id_32.Visible = False
        '
        'gr1_id_31
        '
        Me.gr1_id_31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_31.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_31.Location = New System.Drawing.Point(162, 27)
        Me.gr1_id_31.Name = "gr1_id_31"
        Me.gr1_id_31.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_31.TabIndex = 29
        Me.gr1_id_31.Text = "Nombre de Articulo uno"
        Me.gr1_id_31.Visible = False
        '
        'gr1_id_34
        '
        Me.gr1_id_34.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_34.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_34.Location = New System.Drawing.Point(162, 146)
        Me.gr1_id_34.Name = "gr1_id_34"
        Me.gr1_id_34.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_34.TabIndex = 32
        Me.gr1_id_34.Text = "Nombre de Articulo uno"
        Me.gr1_id_34.Visible = False
        '
        'gr1_art45
        '
        Me.gr1_art45.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art45.ForeColor = System.Drawing.Color.White
        Me.gr1_art45.Location = New System.Drawing.Point(3, 609)
        Me.gr1_art45.Name = "gr1_art45"
        Me.gr1_art45.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art45.TabIndex = 47
        Me.gr1_art45.Text = "Nombre de Articulo uno"
        Me.gr1_art45.Visible = False
        '
        'gr1_art44
        '
        Me.gr1_art44.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art44.ForeColor = System.Drawing.Color.White
        Me.gr1_art44.Location = New System.Drawing.Point(3, 567)
        Me.gr1_art44.Name = "gr1_art44"
        Me.gr1_art44.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art44.TabIndex = 45
        Me.gr1_art44.Text = "Nombre de Articulo uno"
        Me.gr1_art44.Visible = False
        '
        'gr1_art43
        '
        Me.gr1_art43.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art43.ForeColor = System.Drawing.Color.White
        Me.gr1_art43.Location = New System.Drawing.Point(3, 525)
        Me.gr1_art43.Name = "gr1_art43"
        Me.gr1_art43.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art43.TabIndex = 43
        Me.gr1_art43.Text = "Nombre de Articulo uno"
        Me.gr1_art43.Visible = False
        '
        'gr1_art42
        '
        Me.gr1_art42.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art42.ForeColor = System.Drawing.Color.White
        Me.gr1_art42.Location = New System.Drawing.Point(3, 483)
        Me.gr1_art42.Name = "gr1_art42"
        Me.gr1_art42.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art42.TabIndex = 41
        Me.gr1_art42.Text = "Nombre de Articulo uno"
        Me.gr1_art42.Visible = False
        '
        'gr1_art41
        '
        Me.gr1_art41.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art41.ForeColor = System.Drawing.Color.White
        Me.gr1_art41.Location = New System.Drawing.Point(3, 441)
        Me.gr1_art41.Name = "gr1_art41"
        Me.gr1_art41.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art41.TabIndex = 39
        Me.gr1_art41.Text = "Nombre de Articulo uno"
        Me.gr1_art41.Visible = False
        '
        'gr1_art40
        '
        Me.gr1_art40.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art40.ForeColor = System.Drawing.Color.White
        Me.gr1_art40.Location = New System.Drawing.Point(3, 399)
        Me.gr1_art40.Name = "gr1_art40"
        Me.gr1_art40.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art40.TabIndex = 28
        Me.gr1_art40.Text = "Nombre de Articulo uno"
        Me.gr1_art40.Visible = False
        '
        'gr1_art39
        '
        Me.gr1_art39.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art39.ForeColor = System.Drawing.Color.White
        Me.gr1_art39.Location = New System.Drawing.Point(3, 357)
        Me.gr1_art39.Name = "gr1_art39"
        Me.gr1_art39.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art39.TabIndex = 26
        Me.gr1_art39.Text = "Nombre de Articulo uno"
        Me.gr1_art39.Visible = False
        '
        'gr1_art38
        '
        Me.gr1_art38.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art38.ForeColor = System.Drawing.Color.White
        Me.gr1_art38.Location = New System.Drawing.Point(3, 315)
        Me.gr1_art38.Name = "gr1_art38"
        Me.gr1_art38.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art38.TabIndex = 24
        Me.gr1_art38.Text = "Nombre de Articulo uno"
        Me.gr1_art38.Visible = False
        '
        'gr1_art37
        '
        Me.gr1_art37.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art37.ForeColor = System.Drawing.Color.White
        Me.gr1_art37.Location = New System.Drawing.Point(3, 273)
        Me.gr1_art37.Name = "gr1_art37"
        Me.gr1_art37.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art37.TabIndex = 22
        Me.gr1_art37.Text = "Nombre de Articulo uno"
        Me.gr1_art37.Visible = False
        '
        'gr1_art36
        '
        Me.gr1_art36.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art36.ForeColor = System.Drawing.Color.White
        Me.gr1_art36.Location = New System.Drawing.Point(3, 231)
        Me.gr1_art36.Name = "gr1_art36"
        Me.gr1_art36.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art36.TabIndex = 20
        Me.gr1_art36.Text = "Nombre de Articulo uno"
        Me.gr1_art36.Visible = False
        '
        'gr1_art35
        '
        Me.gr1_art35.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art35.ForeColor = System.Drawing.Color.White
        Me.gr1_art35.Location = New System.Drawing.Point(3, 189)
        Me.gr1_art35.Name = "gr1_art35"
        Me.gr1_art35.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art35.TabIndex = 18
        Me.gr1_art35.Text = "Nombre de Articulo uno"
        Me.gr1_art35.Visible = False
        '
        'gr1_art33
        '
        Me.gr1_art33.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art33.ForeColor = System.Drawing.Color.White
        Me.gr1_art33.Location = New System.Drawing.Point(3, 105)
        Me.gr1_art33.Name = "gr1_art33"
        Me.gr1_art33.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art33.TabIndex = 14
        Me.gr1_art33.Text = "Nombre de Articulo uno"
        Me.gr1_art33.Visible = False
        '
        'gr1_art32
        '
        Me.gr1_art32.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art32.ForeColor = System.Drawing.Color.White
        Me.gr1_art32.Location = New System.Drawing.Point(3, 63)
        Me.gr1_art32.Name = "gr1_art32"
        Me.gr1_art32.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art32.TabIndex = 12
        Me.gr1_art32.Text = "Nombre de Articulo uno"
        Me.gr1_art32.Visible = False
        '
        'gr1_art31
        '
        Me.gr1_art31.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art31.ForeColor = System.Drawing.Color.White
        Me.gr1_art31.Location = New System.Drawing.Point(3, 21)
        Me.gr1_art31.Name = "gr1_art31"
        Me.gr1_art31.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art31.TabIndex = 1
        Me.gr1_art31.Text = "Nombre de Articulo uno"
        Me.gr1_art31.Visible = False
        '
        'gr1_art34
        '
        Me.gr1_art34.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art34.ForeColor = System.Drawing.Color.White
        Me.gr1_art34.Location = New System.Drawing.Point(3, 147)
        Me.gr1_art34.Name = "gr1_art34"
        Me.gr1_art34.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art34.TabIndex = 16
        Me.gr1_art34.Text = "Nombre de Articulo uno"
        Me.gr1_art34.Visible = False
        '
        'bj_45
        '
        Me.bj_45.Image = CType(resources.GetObject("bj_45.Image"), System.Drawing.Image)
        Me.bj_45.Location = New System.Drawing.Point(315, 610)
        Me.bj_45.Name = "bj_45"
        Me.bj_45.Size = New System.Drawing.Size(18, 14)
        Me.bj_45.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_45.TabIndex = 68
        Me.bj_45.TabStop = False
        Me.bj_45.Visible = False
        '
        'bj_44
        '
        Me.bj_44.Image = CType(resources.GetObject("bj_44.Image"), System.Drawing.Image)
        Me.bj_44.Location = New System.Drawing.Point(315, 568)
        Me.bj_44.Name = "bj_44"
        Me.bj_44.Size = New System.Drawing.Size(18, 14)
        Me.bj_44.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_44.TabIndex = 67
        Me.bj_44.TabStop = False
        Me.bj_44.Visible = False
        '
        'bj_43
        '
        Me.bj_43.Image = CType(resources.GetObject("bj_43.Image"), System.Drawing.Image)
        Me.bj_43.Location = New System.Drawing.Point(315, 526)
        Me.bj_43.Name = "bj_43"
        Me.bj_43.Size = New System.Drawing.Size(18, 14)
        Me.bj_43.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_43.TabIndex = 66
        Me.bj_43.TabStop = False
        Me.bj_43.Visible = False
        '
        'bj_42
        '
        Me.bj_42.Image = CType(resources.GetObject("bj_42.Image"), System.Drawing.Image)
        Me.bj_42.Location = New System.Drawing.Point(315, 484)
        Me.bj_42.Name = "bj_42"
        Me.bj_42.Size = New System.Drawing.Size(18, 14)
        Me.bj_42.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_42.TabIndex = 65
        Me.bj_42.TabStop = False
        Me.bj_42.Visible = False
        '
        'bj_41
        '
        Me.bj_41.Image = CType(resources.GetObject("bj_41.Image"), System.Drawing.Image)
        Me.bj_41.Location = New System.Drawing.Point(315, 442)
        Me.bj_41.Name = "bj_41"
        Me.bj_41.Size = New System.Drawing.Size(18, 14)
        Me.bj_41.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_41.TabIndex = 64
        Me.bj_41.TabStop = False
        Me.bj_41.Visible = False
        '
        'bj_40
        '
        Me.bj_40.Image = CType(resources.GetObject("bj_40.Image"), System.Drawing.Image)
        Me.bj_40.Location = New System.Drawing.Point(315, 400)
        Me.bj_40.Name = "bj_40"
        Me.bj_40.Size = New System.Drawing.Size(18, 14)
        Me.bj_40.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_40.TabIndex = 63
        Me.bj_40.TabStop = False
        Me.bj_40.Visible = False
        '
        'bj_39
        '
        Me.bj_39.Image = CType(resources.GetObject("bj_39.Image"), System.Drawing.Image)
        Me.bj_39.Location = New System.Drawing.Point(315, 358)
        Me.bj_39.Name = "bj_39"
        Me.bj_39.Size = New System.Drawing.Size(18, 14)
        Me.bj_39.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_39.TabIndex = 62
        Me.bj_39.TabStop = False
        Me.bj_39.Visible = False
        '
        'bj_38
        '
        Me.bj_38.Image = CType(resources.GetObject("bj_38.Image"), System.Drawing.Image)
        Me.bj_38.Location = New System.Drawing.Point(315, 316)
        Me.bj_38.Name = "bj_38"
        Me.bj_38.Size = New System.Drawing.Size(18, 14)
        Me.bj_38.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_38.TabIndex = 61
        Me.bj_38.TabStop = False
        Me.bj_38.Visible = False
        '
        'bj_37
        '
        Me.bj_37.Image = CType(resources.GetObject("bj_37.Image"), System.Drawing.Image)
        Me.bj_37.Location = New System.Drawing.Point(315, 274)
        Me.bj_37.Name = "bj_37"
        Me.bj_37.Size = New System.Drawing.Size(18, 14)
        Me.bj_37.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_37.TabIndex = 60
        Me.bj_37.TabStop = False
        Me.bj_37.Visible = False
        '
        'bj_36
        '
        Me.bj_36.Image = CType(resources.GetObject("bj_36.Image"), System.Drawing.Image)
        Me.bj_36.Location = New System.Drawing.Point(315, 232)
        Me.bj_36.Name = "bj_36"
        Me.bj_36.Size = New System.Drawing.Size(18, 14)
        Me.bj_36.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_36.TabIndex = 59
        Me.bj_36.TabStop = False
        Me.bj_36.Visible = False
        '
        'bj_35
        '
        Me.bj_35.Image = CType(resources.GetObject("bj_35.Image"), System.Drawing.Image)
        Me.bj_35.Location = New System.Drawing.Point(315, 190)
        Me.bj_35.Name = "bj_35"
        Me.bj_35.Size = New System.Drawing.Size(18, 14)
        Me.bj_35.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_35.TabIndex = 58
        Me.bj_35.TabStop = False
        Me.bj_35.Visible = False
        '
        'bj_34
        '
        Me.bj_34.Image = CType(resources.GetObject("bj_34.Image"), System.Drawing.Image)
        Me.bj_34.Location = New System.Drawing.Point(315, 147)
        Me.bj_34.Name = "bj_34"
        Me.bj_34.Size = New System.Drawing.Size(18, 14)
        Me.bj_34.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_34.TabIndex = 57
        Me.bj_34.TabStop = False
        Me.bj_34.Visible = False
        '
        'bj_33
        '
        Me.bj_33.Image = CType(resources.GetObject("bj_33.Image"), System.Drawing.Image)
        Me.bj_33.Location = New System.Drawing.Point(315, 105)
        Me.bj_33.Name = "bj_33"
        Me.bj_33.Size = New System.Drawing.Size(18, 14)
        Me.bj_33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_33.TabIndex = 56
        Me.bj_33.TabStop = False
        Me.bj_33.Visible = False
        '
        'bj_32
        '
        Me.bj_32.AccessibleName = "bj_2"
        Me.bj_32.Image = CType(resources.GetObject("bj_32.Image"), System.Drawing.Image)
        Me.bj_32.Location = New System.Drawing.Point(315, 63)
        Me.bj_32.Name = "bj_32"
        Me.bj_32.Size = New System.Drawing.Size(18, 14)
        Me.bj_32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_32.TabIndex = 55
        Me.bj_32.TabStop = False
        Me.bj_32.Visible = False
        '
        'bj_31
        '
        Me.bj_31.Image = CType(resources.GetObject("bj_31.Image"), System.Drawing.Image)
        Me.bj_31.Location = New System.Drawing.Point(315, 21)
        Me.bj_31.Name = "bj_31"
        Me.bj_31.Size = New System.Drawing.Size(18, 14)
        Me.bj_31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_31.TabIndex = 54
        Me.bj_31.TabStop = False
        Me.bj_31.Visible = False
        '
        'su_43
        '
        Me.su_43.Image = CType(resources.GetObject("su_43.Image"), System.Drawing.Image)
        Me.su_43.Location = New System.Drawing.Point(315, 526)
        Me.su_43.Name = "su_43"
        Me.su_43.Size = New System.Drawing.Size(18, 14)
        Me.su_43.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.su_43.TabIndex = 81
        Me.su_43.TabStop = False
        Me.su_43.Visible = False
        '
        'su_42
        '
        Me.su_42.Image = CType(resources.GetObject("su_42.Image"), System.Drawing.Image)
        Me.su_42.Location = New System.Drawing.Point(315, 484)
        Me.su_42.Name = "su_42"
        Me.su_42.Size = New System.Drawing.Size(18, 14)
        Me.su_42.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.su_42.TabIndex = 80
        Me.su_42.TabStop = False
        Me.su_42.Visible = False
        '
        'su_41
        '
        Me.su_41.Image = CType(resources.GetObject("su_41.Image"), System.Drawing.Image)
        Me.su_41.Location = New System.Drawing.Point(315, 442)
        Me.su_41.Name = "su_41"
        Me.su_41.Size = New System.Drawing.Size(18, 14)
        Me.su_41.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.su_41.TabIndex = 79
        Me.su_41.TabStop = False
        Me.su_41.Visible = False
        '
        'su_40
        '
        Me.su_40.Image = CType(resources.GetObject("su_40.Image"), System.Drawing.Image)
        Me.su_40.Location = New System.Drawing.Point(315, 400)
        Me.su_40.Name = "su_40"
        Me.su_40.Size = New System.Drawing.Size(18, 14)
        Me.su_40.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.su_40.TabIndex = 78
        Me.su_40.TabStop = False
        Me.su_40.Visible = False
        '
        'su_39
        '
        Me.su_39.Image = CType(resources.GetObject("su_39.Image"), System.Drawing.Image)
        Me.su_39.Location = New System.Drawing.Point(315, 358)
        Me.su_39.Name = "su_39"
        Me.su_39.Size = New System.Drawing.Size(18, 14)
        Me.su_39.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.su_39.TabIndex = 77
        Me.su_39.TabStop = False
        Me.su_39.Visible = False
        '
        'su_38
        '
        Me.su_38.Image = CType(resources.GetObject("su_38.Image"), System.Drawing.Image)
        Me.su_38.Location = New System.Drawing.Point(315, 316)
        Me.su_38.Name = "su_38"
        Me.su_38.Size = New System.Drawing.Size(18, 14)

    End Sub
End Class
