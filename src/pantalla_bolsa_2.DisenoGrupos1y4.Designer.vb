Partial Class pantalla_bolsa_2
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pantalla_bolsa_2))
        Me.gr1_id_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_9.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_9.Location = New System.Drawing.Point(162, 357)
        Me.gr1_id_9.Name = "gr1_id_9"
        Me.gr1_id_9.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_9.TabIndex = 37
        Me.gr1_id_9.Text = "Nombre de Articulo uno"
        Me.gr1_id_9.Visible = False
        '
        'gr1_id_8
        '
        Me.gr1_id_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_8.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_8.Location = New System.Drawing.Point(162, 312)
        Me.gr1_id_8.Name = "gr1_id_8"
        Me.gr1_id_8.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_8.TabIndex = 36
        Me.gr1_id_8.Text = "Nombre de Articulo uno"
        Me.gr1_id_8.Visible = False
        '
        'gr1_id_7
        '
        Me.gr1_id_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_7.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_7.Location = New System.Drawing.Point(162, 273)
        Me.gr1_id_7.Name = "gr1_id_7"
        Me.gr1_id_7.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_7.TabIndex = 35
        Me.gr1_id_7.Text = "Nombre de Articulo uno"
        Me.gr1_id_7.Visible = False
        '
        'gr1_id_6
        '
        Me.gr1_id_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_6.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_6.Location = New System.Drawing.Point(162, 228)
        Me.gr1_id_6.Name = "gr1_id_6"
        Me.gr1_id_6.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_6.TabIndex = 34
        Me.gr1_id_6.Text = "Nombre de Articulo uno"
        Me.gr1_id_6.Visible = False
        '
        'gr1_id_5
        '
        Me.gr1_id_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_5.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_5.Location = New System.Drawing.Point(162, 186)
        Me.gr1_id_5.Name = "gr1_id_5"
        Me.gr1_id_5.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_5.TabIndex = 33
        Me.gr1_id_5.Text = "Nombre de Articulo uno"
        Me.gr1_id_5.Visible = False
        '
        'gr1_id_3
        '
        Me.gr1_id_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_3.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_3.Location = New System.Drawing.Point(162, 106)
        Me.gr1_id_3.Name = "gr1_id_3"
        Me.gr1_id_3.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_3.TabIndex = 31
        Me.gr1_id_3.Text = "Nombre de Articulo uno"
        Me.gr1_id_3.Visible = False
        '
        'gr1_id_2
        '
        Me.gr1_id_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_2.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_2.Location = New System.Drawing.Point(162, 60)
        Me.gr1_id_2.Name = "gr1_id_2"
        Me.gr1_id_2.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_2.TabIndex = 30
        Me.gr1_id_2.Text = "Nombre de Articulo uno"
        Me.gr1_id_2.Visible = False
        '
        'gr1_id_1
        '
        Me.gr1_id_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_1.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_1.Location = New System.Drawing.Point(162, 27)
        Me.gr1_id_1.Name = "gr1_id_1"
        Me.gr1_id_1.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_1.TabIndex = 29
        Me.gr1_id_1.Text = "Nombre de Articulo uno"
        Me.gr1_id_1.Visible = False
        '
        'gr1_id_4
        '
        Me.gr1_id_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_4.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_4.Location = New System.Drawing.Point(162, 146)
        Me.gr1_id_4.Name = "gr1_id_4"
        Me.gr1_id_4.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_4.TabIndex = 32
        Me.gr1_id_4.Text = "Nombre de Articulo uno"
        Me.gr1_id_4.Visible = False
        '
        'gr1_art15
        '
        Me.gr1_art15.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art15.ForeColor = System.Drawing.Color.White
        Me.gr1_art15.Location = New System.Drawing.Point(3, 609)
        Me.gr1_art15.Name = "gr1_art15"
        Me.gr1_art15.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art15.TabIndex = 47
        Me.gr1_art15.Text = "Nombre de Articulo uno"
        Me.gr1_art15.Visible = False
        '
        'gr1_art14
        '
        Me.gr1_art14.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art14.ForeColor = System.Drawing.Color.White
        Me.gr1_art14.Location = New System.Drawing.Point(3, 567)
        Me.gr1_art14.Name = "gr1_art14"
        Me.gr1_art14.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art14.TabIndex = 45
        Me.gr1_art14.Text = "Nombre de Articulo uno"
        Me.gr1_art14.Visible = False
        '
        'gr1_art13
        '
        Me.gr1_art13.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art13.ForeColor = System.Drawing.Color.White
        Me.gr1_art13.Location = New System.Drawing.Point(3, 525)
        Me.gr1_art13.Name = "gr1_art13"
        Me.gr1_art13.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art13.TabIndex = 43
        Me.gr1_art13.Text = "Nombre de Articulo uno"
        Me.gr1_art13.Visible = False
        '
        'gr1_art12
        '
        Me.gr1_art12.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art12.ForeColor = System.Drawing.Color.White
        Me.gr1_art12.Location = New System.Drawing.Point(3, 483)
        Me.gr1_art12.Name = "gr1_art12"
        Me.gr1_art12.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art12.TabIndex = 41
        Me.gr1_art12.Text = "Nombre de Articulo uno"
        Me.gr1_art12.Visible = False
        '
        'gr1_art11
        '
        Me.gr1_art11.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art11.ForeColor = System.Drawing.Color.White
        Me.gr1_art11.Location = New System.Drawing.Point(3, 441)
        Me.gr1_art11.Name = "gr1_art11"
        Me.gr1_art11.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art11.TabIndex = 39
        Me.gr1_art11.Text = "Nombre de Articulo uno"
        Me.gr1_art11.Visible = False
        '
        'bj_15
        '
        Me.bj_15.Image = CType(resources.GetObject("bj_15.Image"), System.Drawing.Image)
        Me.bj_15.Location = New System.Drawing.Point(315, 610)
        Me.bj_15.Name = "bj_15"
        Me.bj_15.Size = New System.Drawing.Size(18, 14)
        Me.bj_15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_15.TabIndex = 68
        Me.bj_15.TabStop = False
        Me.bj_15.Visible = False
        '
        'bj_14
        '
        Me.bj_14.Image = CType(resources.GetObject("bj_14.Image"), System.Drawing.Image)
        Me.bj_14.Location = New System.Drawing.Point(315, 568)
        Me.bj_14.Name = "bj_14"
        Me.bj_14.Size = New System.Drawing.Size(18, 14)
        Me.bj_14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_14.TabIndex = 67
        Me.bj_14.TabStop = False
        Me.bj_14.Visible = False
        '
        'bj_13
        '
        Me.bj_13.Image = CType(resources.GetObject("bj_13.Image"), System.Drawing.Image)
        Me.bj_13.Location = New System.Drawing.Point(315, 526)
        Me.bj_13.Name = "bj_13"
        Me.bj_13.Size = New System.Drawing.Size(18, 14)
        Me.bj_13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_13.TabIndex = 66
        Me.bj_13.TabStop = False
        Me.bj_13.Visible = False
        '
        'bj_12
        '
        Me.bj_12.Image = CType(resources.GetObject("bj_12.Image"), System.Drawing.Image)
        Me.bj_12.Location = New System.Drawing.Point(315, 484)
        Me.bj_12.Name = "bj_12"
        Me.bj_12.Size = New System.Drawing.Size(18, 14)
        Me.bj_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_12.TabIndex = 65
        Me.bj_12.TabStop = False
        Me.bj_12.Visible = False
        '
        'bj_11
        '
        Me.bj_11.Image = CType(resources.GetObject("bj_11.Image"), System.Drawing.Image)
        Me.bj_11.Location = New System.Drawing.Point(315, 442)
        Me.bj_11.Name = "bj_11"
        Me.bj_11.Size = New System.Drawing.Size(18, 14)
        Me.bj_11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_11.TabIndex = 64
        Me.bj_11.TabStop = False
        Me.bj_11.Visible = False
        '
        'bj_10
        '
        Me.bj_10.Image = CType(resources.GetObject("bj_10.Image"), System.Drawing.Image)
        Me.bj_10.Location = New System.Drawing.Point(315, 400)
        Me.bj_10.Name = "bj_10"
        Me.bj_10.Size = New System.Drawing.Size(18, 14)
        Me.bj_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_10.TabIndex = 63
        Me.bj_10.TabStop = False
        Me.bj_10.Visible = False
        '
        'bj_9
        '
        Me.bj_9.Image = CType(resources.GetObject("bj_9.Image"), System.Drawing.Image)
        Me.bj_9.Location = New System.Drawing.Point(315, 358)
        Me.bj_9.Name = "bj_9"
        Me.bj_9.Size = New System.Drawing.Size(18, 14)
        Me.bj_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_9.TabIndex = 62
        Me.bj_9.TabStop = False
        Me.bj_9.Visible = False
        '
        'bj_8
        '
        Me.bj_8.Image = CType(resources.GetObject("bj_8.Image"), System.Drawing.Image)
        Me.bj_8.Location = New System.Drawing.Point(315, 316)
        Me.bj_8.Name = "bj_8"
        Me.bj_8.Size = New System.Drawing.Size(18, 14)
        Me.bj_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_8.TabIndex = 61
        Me.bj_8.TabStop = False
        Me.bj_8.Visible = False
        '
        'bj_7
        '
        Me.bj_7.Image = CType(resources.GetObject("bj_7.Image"), System.Drawing.Image)
        Me.bj_7.Location = New System.Drawing.Point(315, 274)
        Me.bj_7.Name = "bj_7"
        Me.bj_7.Size = New System.Drawing.Size(18, 14)
        Me.bj_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_7.TabIndex = 60
        Me.bj_7.TabStop = False
        Me.bj_7.Visible = False
        '
        'bj_6
        '
        Me.bj_6.Image = CType(resources.GetObject("bj_6.Image"), System.Drawing.Image)
        Me.bj_6.Location = New System.Drawing.Point(315, 232)
        Me.bj_6.Name = "bj_6"
        Me.bj_6.Size = New System.Drawing.Size(18, 14)
        Me.bj_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_6.TabIndex = 59
        Me.bj_6.TabStop = False
        Me.bj_6.Visible = False
        '
        'bj_5
        '
        Me.bj_5.Image = CType(resources.GetObject("bj_5.Image"), System.Drawing.Image)
        Me.bj_5.Location = New System.Drawing.Point(315, 190)
        Me.bj_5.Name = "bj_5"
        Me.bj_5.Size = New System.Drawing.Size(18, 14)
        Me.bj_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_5.TabIndex = 58
        Me.bj_5.TabStop = False
        Me.bj_5.Visible = False
        '
        'bj_4
        '
        Me.bj_4.Image = CType(resources.GetObject("bj_4.Image"), System.Drawing.Image)
        Me.bj_4.Location = New System.Drawing.Point(315, 147)
        Me.bj_4.Name = "bj_4"
        Me.bj_4.Size = New System.Drawing.Size(18, 14)
        Me.bj_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_4.TabIndex = 57
        Me.bj_4.TabStop = False
        Me.bj_4.Visible = False
        '
        'bj_3
        '
        Me.bj_3.Image = CType(resources.GetObject("bj_3.Image"), System.Drawing.Image)
        Me.bj_3.Location = New System.Drawing.Point(315, 105)
        Me.bj_3.Name = "bj_3"
        Me.bj_3.Size = New System.Drawing.Size(18, 14)
        Me.bj_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_3.TabIndex = 56
        Me.bj_3.TabStop = False
        Me.bj_3.Visible = False
        '
        'bj_2
        '
        Me.bj_2.AccessibleName = "bj_2"
        Me.bj_2.Image = CType(resources.GetObject("bj_2.Image"), System.Drawing.Image)
        Me.bj_2.Location = New System.Drawing.Point(315, 63)
        Me.bj_2.Name = "bj_2"
        Me.bj_2.Size = New System.Drawing.Size(18, 14)
        Me.bj_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_2.TabIndex = 55
        Me.bj_2.TabStop = False
        Me.bj_2.Visible = False
        '
        'bj_1
        '
        Me.bj_1.Image = CType(resources.GetObject("bj_1.Image"), System.Drawing.Image)
        Me.bj_1.Location = New System.Drawing.Point(315, 21)
        Me.bj_1.Name = "bj_1"
        Me.bj_1.Size = New System.Drawing.Size(18, 14)
        Me.bj_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.bj_1.TabIndex = 54
        Me.bj_1.TabStop = False
        Me.bj_1.Visible = False
        '
        'su_13
        '
        Me.su_13.Image = CType(resources.GetObject("su_13.Image"), System.Drawing.Image)
        Me.su_13.Location = New System.Drawing.Point(315, 526)
        Me.su_13.Name = "su_13"
        Me.su_13.Size = New System.Drawing.Size(18, 14)
        Me.su_13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.su_13.TabIndex = 81
        Me.su_13.TabStop = False
        Me.su_13.Visible = False
        '
        'su_12
        '
        Me.su_12.Image = CType(resources.GetObject("su_12.Image"), System.Drawing.Image)
        Me.su_12.Location = New System.Drawing.Point(315, 484)
        Me.su_12.Name = "su_12"
        Me.su_12.Size = New System.Drawing.Size(18, 14)
        Me.su_12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.su_12.TabIndex = 80
        Me.su_12.TabStop = False
        Me.su_12.Visible = False
        '
        'su_11
        '
        Me.su_11.Image = CType(resources.GetObject("su_11.Image"), System.Drawing.Image)
        Me.su_11.Location = New System.Drawing.Point(315, 442)
        Me.su_11.Name = "su_11"
        Me.su_11.Size = New System.Drawing.Size(18, 14)
        Me.su_11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.su_11.TabIndex = 79
        Me.su_11.TabStop = False
        Me.su_11.Visible = False
        '
        'su_2
        '
        Me.su_2.AccessibleName = "bj_2"
        Me.su_2.Image = CType(resources.GetObject("su_2.Image"), System.Drawing.Image)
        Me.su_2.Location = New System.Drawing.Point(315, 62)
        Me.su_2.Name = "su_2"
        Me.su_2.Size = New System.Drawing.Size(18, 14)
        Me.su_2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.su_2.TabIndex = 70
        Me.su_2.TabStop = False
        Me.su_2.Visible = False
        '
        'su_10
        '
        Me.su_10.Image = CType(resources.GetObject("su_10.Image"), System.Drawing.Image)
        Me.su_10.Location = New System.Drawing.Point(315, 400)
        Me.su_10.Name = "su_10"
        Me.su_10.Size = New System.Drawing.Size(18, 14)
        Me.su_10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.su_10.TabIndex = 78
        Me.su_10.TabStop = False
        Me.su_10.Visible = False
        '
        'su_9
        '
        Me.su_9.Image = CType(resources.GetObject("su_9.Image"), System.Drawing.Image)
        Me.su_9.Location = New System.Drawing.Point(315, 358)
        Me.su_9.Name = "su_9"
        Me.su_9.Size = New System.Drawing.Size(18, 14)
        Me.su_9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.su_9.TabIndex = 77
        Me.su_9.TabStop = False
        Me.su_9.Visible = False
        '
        'su_8
        '
        Me.su_8.Image = CType(resources.GetObject("su_8.Image"), System.Drawing.Image)
        Me.su_8.Location = New System.Drawing.Point(315, 316)
        Me.su_8.Name = "su_8"
        Me.su_8.Size = New System.Drawing.Size(18, 14)
        Me.su_8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.su_8.TabIndex = 76
        Me.su_8.TabStop = False
        Me.su_8.Visible = False
        '
        'su_7
        '
        Me.su_7.Image = CType(resources.GetObject("su_7.Image"), System.Drawing.Image)
        Me.su_7.Location = New System.Drawing.Point(315, 274)
        Me.su_7.Name = "su_7"
        Me.su_7.Size = New System.Drawing.Size(18, 14)
        Me.su_7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.su_7.TabIndex = 75
        Me.su_7.TabStop = False
        Me.su_7.Visible = False
        '
        'su_6
        '
        Me.su_6.Image = CType(resources.GetObject("su_6.Image"), System.Drawing.Image)
        Me.su_6.Location = New System.Drawing.Point(315, 232)
        Me.su_6.Name = "su_6"
        Me.su_6.Size = New System.Drawing.Size(18, 14)
        Me.su_6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.su_6.TabIndex = 74
        Me.su_6.TabStop = False
        Me.su_6.Visible = False
        '
        'su_5
        '
        Me.su_5.Image = CType(resources.GetObject("su_5.Image"), System.Drawing.Image)
        Me.su_5.Location = New System.Drawing.Point(315, 190)
        Me.su_5.Name = "su_5"
        Me.su_5.Size = New System.Drawing.Size(18, 14)
        Me.su_5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.su_5.TabIndex = 73
        Me.su_5.TabStop = False
        Me.su_5.Visible = False
        '
        'su_4
        '
        Me.su_4.Image = CType(resources.GetObject("su_4.Image"), System.Drawing.Image)
        Me.su_4.Location = New System.Drawing.Point(315, 147)
        Me.su_4.Name = "su_4"
        Me.su_4.Size = New System.Drawing.Size(18, 14)
        Me.su_4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.su_4.TabIndex = 72
        Me.su_4.TabStop = False
        Me.su_4.Visible = False
        '
        'su_3
        '
        Me.su_3.Image = CType(resources.GetObject("su_3.Image"), System.Drawing.Image)
        Me.su_3.Location = New System.Drawing.Point(315, 105)
        Me.su_3.Name = "su_3"
        Me.su_3.Size = New System.Drawing.Size(18, 14)
        Me.su_3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.su_3.TabIndex = 71
        Me.su_3.TabStop = False
        Me.su_3.Visible = False
        '
        'su_1
        '
        Me.su_1.Image = CType(resources.GetObject("su_1.Image"), System.Drawing.Image)
        Me.su_1.Location = New System.Drawing.Point(315, 21)
        Me.su_1.Name = "su_1"
        Me.su_1.Size = New System.Drawing.Size(18, 14)
        Me.su_1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.su_1.TabIndex = 69
        Me.su_1.TabStop = False
        Me.su_1.Visible = False
        '
        'su_15
        '
        Me.su_15.Image = CType(resources.GetObject("su_15.Image"), System.Drawing.Image)
        Me.su_15.Location = New System.Drawing.Point(315, 610)
        Me.su_15.Name = "su_15"
        Me.su_15.Size = New System.Drawing.Size(18, 14)
        Me.su_15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.su_15.TabIndex = 83
        Me.su_15.TabStop = False
        Me.su_15.Visible = False
        '
        'su_14
        '
        Me.su_14.Image = CType(resources.GetObject("su_14.Image"), System.Drawing.Image)
        Me.su_14.Location = New System.Drawing.Point(315, 568)
        Me.su_14.Name = "su_14"
        Me.su_14.Size = New System.Drawing.Size(18, 14)
        Me.su_14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.su_14.TabIndex = 82
        Me.su_14.TabStop = False
        Me.su_14.Visible = False
        '
        'gr1_imp_sumar
        '
        Me.gr1_imp_sumar.AutoSize = True
        Me.gr1_imp_sumar.Location = New System.Drawing.Point(1273, 33)
        Me.gr1_imp_sumar.Name = "gr1_imp_sumar"
        Me.gr1_imp_sumar.Size = New System.Drawing.Size(13, 13)
        Me.gr1_imp_sumar.TabIndex = 40
        Me.gr1_imp_sumar.Text = "2"
        Me.gr1_imp_sumar.Visible = False
        '
        'gr1_desc
        '
        Me.gr1_desc.BackColor = System.Drawing.Color.Transparent
        Me.gr1_desc.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_desc.ForeColor = System.Drawing.Color.Black
        Me.gr1_desc.Location = New System.Drawing.Point(1039, 9)
        Me.gr1_desc.Name = "gr1_desc"
        Me.gr1_desc.Size = New System.Drawing.Size(247, 36)
        Me.gr1_desc.TabIndex = 39
        Me.gr1_desc.Text = "Label2"
        Me.gr1_desc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.gr1_desc.Visible = False
        '
        'gr1_imagen
        '
        Me.gr1_imagen.BackColor = System.Drawing.Color.LightSteelBlue
        Me.gr1_imagen.Location = New System.Drawing.Point(1038, 3)
        Me.gr1_imagen.Name = "gr1_imagen"
        Me.gr1_imagen.Size = New System.Drawing.Size(252, 49)
        Me.gr1_imagen.TabIndex = 0
        Me.gr1_imagen.TabStop = False
        Me.gr1_imagen.Visible = False
        '
        'gr4_id_1
        '
        Me.gr4_id_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr4_id_1.ForeColor = System.Drawing.Color.Red
        Me.gr4_id_1.Location = New System.Drawing.Point(163, 56)
        Me.gr4_id_1.Name = "gr4_id_1"
        Me.gr4_id_1.Size = New System.Drawing.Size(36, 19)
        Me.gr4_id_1.TabIndex = 93
        Me.gr4_id_1.Text = "Nombre de Articulo uno"
        Me.gr4_id_1.Visible = False
        '
        'gr4_imagen
        '
        Me.gr4_imagen.BackColor = System.Drawing.Color.LightSteelBlue
        Me.gr4_imagen.Location = New System.Drawing.Point(1038, 157)
        Me.gr4_imagen.Name = "gr4_imagen"
        Me.gr4_imagen.Size = New System.Drawing.Size(252, 49)
        Me.gr4_imagen.TabIndex = 72
        Me.gr4_imagen.TabStop = False
        Me.gr4_imagen.Visible = False
        '
        'gr4_precio_10
        '
        Me.gr4_precio_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr4_precio_10.Location = New System.Drawing.Point(189, 290)
        Me.gr4_precio_10.Name = "gr4_precio_10"
        Me.gr4_precio_10.Size = New System.Drawing.Size(63, 21)
        Me.gr4_precio_10.TabIndex = 92
        Me.gr4_precio_10.Text = "0,00"
        Me.gr4_precio_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr4_precio_10.Visible = False
        '
        'gr4_precio_9
        '
        Me.gr4_precio_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr4_precio_9.Location = New System.Drawing.Point(189, 264)
        Me.gr4_precio_9.Name = "gr4_precio_9"
        Me.gr4_precio_9.Size = New System.Drawing.Size(63, 21)
        Me.gr4_precio_9.TabIndex = 90
        Me.gr4_precio_9.Text = "0,00"
        Me.gr4_precio_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr4_precio_9.Visible = False
        '
        'gr4_precio_8
        '
        Me.gr4_precio_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr4_precio_8.Location = New System.Drawing.Point(189, 238)
        Me.gr4_precio_8.Name = "gr4_precio_8"
        Me.gr4_precio_8.Size = New System.Drawing.Size(63, 21)
        Me.gr4_precio_8.TabIndex = 88
        Me.gr4_precio_8.Text = "0,00"
        Me.gr4_precio_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr4_precio_8.Visible = False
        '
        'gr4_precio_7
        '
        Me.gr4_precio_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr4_precio_7.Location = New System.Drawing.Point(189, 212)
        Me.gr4_precio_7.Name = "gr4_precio_7"
        Me.gr4_precio_7.Size = New System.Drawing.Size(63, 21)
        Me.gr4_precio_7.TabIndex = 86
        Me.gr4_precio_7.Text = "0,00"
        Me.gr4_precio_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr4_precio_7.Visible = False
        '
        'gr4_precio_6
        '
        Me.gr4_precio_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr4_precio_6.Location = New System.Drawing.Point(189, 186)
        Me.gr4_precio_6.Name = "gr4_precio_6"
        Me.gr4_precio_6.Size = New System.Drawing.Size(63, 21)
        Me.gr4_precio_6.TabIndex = 84
        Me.gr4_precio_6.Text = "0,00"
        Me.gr4_precio_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr4_precio_6.Visible = False
        '
        'gr4_precio_5
        '
        Me.gr4_precio_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr4_precio_5.Location = New System.Drawing.Point(189, 160)
        Me.gr4_precio_5.Name = "gr4_precio_5"
        Me.gr4_precio_5.Size = New System.Drawing.Size(63, 21)
        Me.gr4_precio_5.TabIndex = 82
        Me.gr4_precio_5.Text = "0,00"
        Me.gr4_precio_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr4_precio_5.Visible = False
        '
        'gr4_precio_4
        '
        Me.gr4_precio_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr4_precio_4.Location = New System.Drawing.Point(189, 134)
        Me.gr4_precio_4.Name = "gr4_precio_4"
        Me.gr4_precio_4.Size = New System.Drawing.Size(63, 21)
        Me.gr4_precio_4.TabIndex = 80
        Me.gr4_precio_4.Text = "0,00"
        Me.gr4_precio_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr4_precio_4.Visible = False
        '
        'gr4_precio_3
        '
        Me.gr4_precio_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr4_precio_3.Location = New System.Drawing.Point(189, 108)
        Me.gr4_precio_3.Name = "gr4_precio_3"
        Me.gr4_precio_3.Size = New System.Drawing.Size(63, 21)
        Me.gr4_precio_3.TabIndex = 78
        Me.gr4_precio_3.Text = "0,00"
        Me.gr4_precio_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr4_precio_3.Visible = False
        '
        'gr4_precio_2
        '
        Me.gr4_precio_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr4_precio_2.Location = New System.Drawing.Point(189, 82)
        Me.gr4_precio_2.Name = "gr4_precio_2"
        Me.gr4_precio_2.Size = New System.Drawing.Size(63, 21)
        Me.gr4_precio_2.TabIndex = 76
        Me.gr4_precio_2.Text = "0,00"
        Me.gr4_precio_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr4_precio_2.Visible = False
        '
        'gr4_precio_1
        '
        Me.gr4_precio_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr4_precio_1.Location = New System.Drawing.Point(189, 56)
        Me.gr4_precio_1.Name = "gr4_precio_1"
        Me.gr4_precio_1.Size = New System.Drawing.Size(63, 21)
        Me.gr4_precio_1.TabIndex = 74
        Me.gr4_precio_1.Text = "0,00"
        Me.gr4_precio_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr4_precio_1.Visible = False
        '
        'gr4_art10
        '
        Me.gr4_art10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr4_art10.Location = New System.Drawing.Point(4, 290)
        Me.gr4_art10.Name = "gr4_art10"
        Me.gr4_art10.Size = New System.Drawing.Size(195, 19)
        Me.gr4_art10.TabIndex = 91
        Me.gr4_art10.Text = "Nombre de Articulo uno"
        Me.gr4_art10.Visible = False
        '
        'gr4_art9
        '
        Me.gr4_art9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr4_art9.Location = New System.Drawing.Point(4, 264)
        Me.gr4_art9.Name = "gr4_art9"
        Me.gr4_art9.Size = New System.Drawing.Size(195, 19)
        Me.gr4_art9.TabIndex = 89
        Me.gr4_art9.Text = "Nombre de Articulo uno"
        Me.gr4_art9.Visible = False
        '
        'gr4_art8
        '
        Me.gr4_art8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr4_art8.Location = New System.Drawing.Point(4, 238)
        Me.gr4_art8.Name = "gr4_art8"
        Me.gr4_art8.Size = New System.Drawing.Size(195, 19)
        Me.gr4_art8.TabIndex = 87
        Me.gr4_art8.Text = "Nombre de Articulo uno"
        Me.gr4_art8.Visible = False
        '
        'gr4_imp_sumar
        '
        Me.gr4_imp_sumar.AutoSize = True
        Me.gr4_imp_sumar.Location = New System.Drawing.Point(1273, 186)
        Me.gr4_imp_sumar.Name = "gr4_imp_sumar"
        Me.gr4_imp_sumar.Size = New System.Drawing.Size(13, 13)
        Me.gr4_imp_sumar.TabIndex = 104
        Me.gr4_imp_sumar.Text = "2"
        Me.gr4_imp_sumar.Visible = False
        '
        'gr4_desc
        '
        Me.gr4_desc.BackColor = System.Drawing.Color.Transparent
        Me.gr4_desc.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr4_desc.ForeColor = System.Drawing.Color.Black
        Me.gr4_desc.Location = New System.Drawing.Point(1039, 163)
        Me.gr4_desc.Name = "gr4_desc"
        Me.gr4_desc.Size = New System.Drawing.Size(247, 36)
        Me.gr4_desc.TabIndex = 103
        Me.gr4_desc.Text = "Label2"
        Me.gr4_desc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.gr4_desc.Visible = False
        '
        'gr4_id_10
        '
        Me.gr4_id_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr4_id_10.ForeColor = System.Drawing.Color.Red
        Me.gr4_id_10.Location = New System.Drawing.Point(163, 290)
        Me.gr4_id_10.Name = "gr4_id_10"
        Me.gr4_id_10.Size = New System.Drawing.Size(36, 19)
        Me.gr4_id_10.TabIndex = 102
        Me.gr4_id_10.Text = "Nombre de Articulo uno"
        Me.gr4_id_10.Visible = False
        '
        'gr4_id_9
        '
        Me.gr4_id_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr4_id_9.ForeColor = System.Drawing.Color.Red
        Me.gr4_id_9.Location = New System.Drawing.Point(163, 264)
        Me.gr4_id_9.Name = "gr4_id_9"
        Me.gr4_id_9.Size = New System.Drawing.Size(36, 19)
        Me.gr4_id_9.TabIndex = 101
        Me.gr4_id_9.Text = "Nombre de Articulo uno"
        Me.gr4_id_9.Visible = False
        '
        'gr4_id_8
        '
        Me.gr4_id_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr4_id_8.ForeColor = System.Drawing.Color.Red
        Me.gr4_id_8.Location = New System.Drawing.Point(163, 238)
        Me.gr4_id_8.Name = "gr4_id_8"
        Me.gr4_id_8.Size = New System.Drawing.Size(36, 19)
        Me.gr4_id_8.TabIndex = 100
        Me.gr4_id_8.Text = "Nombre de Articulo uno"
        Me.gr4_id_8.Visible = False
        '
        'gr4_id_7
        '
        Me.gr4_id_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr4_id_7.ForeColor = System.Drawing.Color.Red
        Me.gr4_id_7.Location = New System.Drawing.Point(163, 212)
        Me.gr4_id_7.Name = "gr4_id_7"
        Me.gr4_id_7.Size = New System.Drawing.Size(36, 19)
        Me.gr4_id_7.TabIndex = 99
        Me.gr4_id_7.Text = "Nombre de Articulo uno"
        Me.gr4_id_7.Visible = False
        '
        'gr4_id_6
        '
        Me.gr4_id_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr4_id_6.ForeColor = System.Drawing.Color.Red
        Me.gr4_id_6.Location = New System.Drawing.Point(163, 186)
        Me.gr4_id_6.Name = "gr4_id_6"
        Me.gr4_id_6.Size = New System.Drawing.Size(36, 19)
        Me.gr4_id_6.TabIndex = 98
        Me.gr4_id_6.Text = "Nombre de Articulo uno"
        Me.gr4_id_6.Visible = False
        '
        'gr4_id_5
        '
        Me.gr4_id_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr4_id_5.ForeColor = System.Drawing.Color.Red
        Me.gr4_id_5.Location = New System.Drawing.Point(163, 160)
        Me.gr4_id_5.Name = "gr4_id_5"
        Me.gr4_id_5.Size = New System.Drawing.Size(36, 19)
        Me.gr4_id_5.TabIndex = 97
        Me.gr4_id_5.Text = "Nombre de Articulo uno"
        Me.gr4_id_5.Visible = False
        '
        'gr4_id_4
        '
        Me.gr4_id_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr4_id_4.ForeColor = System.Drawing.Color.Red
        Me.gr4_id_4.Location = New System.Drawing.Point(163, 134)
        Me.gr4_id_4.Name = "gr4_id_4"
        Me.gr4_id_4.Size = New System.Drawing.Size(36, 19)
        Me.gr4_id_4.TabIndex = 96
        Me.gr4_id_4.Text = "Nombre de Articulo uno"
        Me.gr4_id_4.Visible = False
        '
        'gr4_id_3
        '
        Me.gr4_id_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr4_id_3.ForeColor = System.Drawing.Color.Red
        Me.gr4_id_3.Location = New System.Drawing.Point(163, 108)
        Me.gr4_id_3.Name = "gr4_id_3"
        Me.gr4_id_3.Size = New System.Drawing.Size(36, 19)
        Me.gr4_id_3.TabIndex = 95
        Me.gr4_id_3.Text = "Nombre de Articulo uno"
        Me.gr4_id_3.Visible = False
        '
        'gr4_id_2
        '
        Me.gr4_id_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr4_id_2.ForeColor = System.Drawing.Color.Red
        Me.gr4_id_2.Location = New System.Drawing.Point(163, 82)
        Me.gr4_id_2.Name = "gr4_id_2"
        Me.gr4_id_2.Size = New System.Drawing.Size(36, 19)
        Me.gr4_id_2.TabIndex = 94
        Me.gr4_id_2.Text = "Nombre de Articulo uno"
        Me.gr4_id_2.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.gr4_id_10)
        Me.Panel4.Controls.Add(Me.gr4_id_9)
        Me.Panel4.Controls.Add(Me.gr4_id_8)
        Me.Panel4.Controls.Add(Me.gr4_id_7)
        Me.Panel4.Controls.Add(Me.gr4_id_6)
        Me.Panel4.Controls.Add(Me.gr4_id_5)
        Me.Panel4.Controls.Add(Me.gr4_id_4)
        Me.Panel4.Controls.Add(Me.gr4_id_3)
        Me.Panel4.Controls.Add(Me.gr4_id_2)
        Me.Panel4.Controls.Add(Me.gr4_id_1)
        Me.Panel4.Controls.Add(Me.gr4_precio_10)
        Me.Panel4.Controls.Add(Me.gr4_precio_9)
        Me.Panel4.Controls.Add(Me.gr4_precio_8)
        Me.Panel4.Controls.Add(Me.gr4_precio_7)
        Me.Panel4.Controls.Add(Me.gr4_precio_6)
        Me.Panel4.Controls.Add(Me.gr4_precio_5)
        Me.Panel4.Controls.Add(Me.gr4_precio_4)
        Me.Panel4.Controls.Add(Me.gr4_precio_3)
        Me.Panel4.Controls.Add(Me.gr4_precio_2)
        Me.Panel4.Controls.Add(Me.gr4_precio_1)
        Me.Panel4.Controls.Add(Me.gr4_art10)
        Me.Panel4.Controls.Add(Me.gr4_art9)
        Me.Panel4.Controls.Add(Me.gr4_art8)
        Me.Panel4.Controls.Add(Me.gr4_art7)
        Me.Panel4.Controls.Add(Me.gr4_art6)
        Me.Panel4.Controls.Add(Me.gr4_art5)
        Me.Panel4.Controls.Add(Me.gr4_art4)
        Me.Panel4.Controls.Add(Me.gr4_art3)
        Me.Panel4.Controls.Add(Me.gr4_art2)
        Me.Panel4.Controls.Add(Me.gr4_art1)
        Me.Panel4.Location = New System.Drawing.Point(1103, 465)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(256, 319)
        Me.Panel4.TabIndex = 16
        Me.Panel4.Visible = False
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.Black
        Me.Panel7.Controls.Add(Me.gr1_precio_30)
        Me.Panel7.Controls.Add(Me.gr1_precio_29)
        Me.Panel7.Controls.Add(Me.gr1_precio_28)
        Me.Panel7.Controls.Add(Me.gr1_precio_27)
        Me.Panel7.Controls.Add(Me.gr1_precio_26)
        Me.Panel7.Controls.Add(Me.gr1_precio_25)
        Me.Panel7.Controls.Add(Me.gr1_precio_19)
        Me.Panel7.Controls.Add(Me.gr1_precio_24)
        Me.Panel7.Controls.Add(Me.gr1_precio_23)
        Me.Panel7.Controls.Add(Me.gr1_precio_22)
        Me.Panel7.Controls.Add(Me.gr1_precio_21)
        Me.Panel7.Controls.Add(Me.gr1_precio_20)
        Me.Panel7.Controls.Add(Me.gr1_precio_18)
        Me.Panel7.Controls.Add(Me.gr1_precio_17)
        Me.Panel7.Controls.Add(Me.gr1_precio_16)
        Me.Panel7.Controls.Add(Me.gr1_id_30)
        Me.Panel7.Controls.Add(Me.gr1_id_29)
        Me.Panel7.Controls.Add(Me.gr1_id_28)
        Me.Panel7.Controls.Add(Me.gr1_id_27)
        Me.Panel7.Controls.Add(Me.gr1_id_26)
        Me.Panel7.Controls.Add(Me.gr1_id_25)
        Me.Panel7.Controls.Add(Me.gr1_id_24)
        Me.Panel7.Controls.Add(Me.gr1_id_23)
        Me.Panel7.Controls.Add(Me.gr1_id_22)
        Me.Panel7.Controls.Add(Me.gr1_id_21)
        Me.Panel7.Controls.Add(Me.gr1_id_20)
        Me.Panel7.Controls.Add(Me.gr1_id_18)
        Me.Panel7.Controls.Add(Me.gr1_id_17)
        Me.Panel7.Controls.Add(Me.gr1_id_16)
        Me.Panel7.Controls.Add(Me.gr1_id_19)
        Me.Panel7.Controls.Add(Me.gr1_art30)
        Me.Panel7.Controls.Add(Me.gr1_art29)
        Me.Panel7.Controls.Add(Me.gr1_art28)
        Me.Panel7.Controls.Add(Me.gr1_art27)
        Me.Panel7.Controls.Add(Me.gr1_art26)
        Me.Panel7.Controls.Add(Me.gr1_art25)
        Me.Panel7.Controls.Add(Me.gr1_art24)
        Me.Panel7.Controls.Add(Me.gr1_art23)
        Me.Panel7.Controls.Add(Me.gr1_art22)
        Me.Panel7.Controls.Add(Me.gr1_art21)
        Me.Panel7.Controls.Add(Me.gr1_art20)
        Me.Panel7.Controls.Add(Me.gr1_art18)
        Me.Panel7.Controls.Add(Me.gr1_art17)
        Me.Panel7.Controls.Add(Me.gr1_art16)
        Me.Panel7.Controls.Add(Me.gr1_art19)
        Me.Panel7.Controls.Add(Me.bj_30)
        Me.Panel7.Controls.Add(Me.bj_29)
        Me.Panel7.Controls.Add(Me.bj_28)
        Me.Panel7.Controls.Add(Me.bj_27)
        Me.Panel7.Controls.Add(Me.bj_26)
        Me.Panel7.Controls.Add(Me.bj_25)
        Me.Panel7.Controls.Add(Me.bj_24)
        Me.Panel7.Controls.Add(Me.bj_23)
        Me.Panel7.Controls.Add(Me.bj_22)
        Me.Panel7.Controls.Add(Me.bj_21)
        Me.Panel7.Controls.Add(Me.bj_20)
        Me.Panel7.Controls.Add(Me.bj_19)
        Me.Panel7.Controls.Add(Me.bj_18)
        Me.Panel7.Controls.Add(Me.bj_17)
        Me.Panel7.Controls.Add(Me.bj_16)
        Me.Panel7.Controls.Add(Me.su_28)
        Me.Panel7.Controls.Add(Me.su_27)
        Me.Panel7.Controls.Add(Me.su_26)
        Me.Panel7.Controls.Add(Me.su_25)
        Me.Panel7.Controls.Add(Me.su_24)
        Me.Panel7.Controls.Add(Me.su_23)
        Me.Panel7.Controls.Add(Me.su_22)
        Me.Panel7.Controls.Add(Me.su_21)
        Me.Panel7.Controls.Add(Me.su_20)
        Me.Panel7.Controls.Add(Me.su_19)
        Me.Panel7.Controls.Add(Me.su_18)
        Me.Panel7.Controls.Add(Me.su_17)
        Me.Panel7.Controls.Add(Me.su_16)
        Me.Panel7.Controls.Add(Me.su_30)
        Me.Panel7.Controls.Add(Me.su_29)
        Me.Panel7.Location = New System.Drawing.Point(343, 100)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(339, 635)
        Me.Panel7.TabIndex = 105
        '
        'gr1_precio_30
        '
        Me.gr1_precio_30.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_30.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_30.Location = New System.Drawing.Point(236, 610)
        Me.gr1_precio_30.Name = "gr1_precio_30"
        Me.gr1_precio_30.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_30.TabIndex = 48
        Me.gr1_precio_30.Text = "0,00"
        Me.gr1_precio_30.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_30.Visible = False
        '
        'gr1_precio_29
        '
        Me.gr1_precio_29.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_29.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_29.Location = New System.Drawing.Point(236, 568)
        Me.gr1_precio_29.Name = "gr1_precio_29"
        Me.gr1_precio_29.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_29.TabIndex = 46
        Me.gr1_precio_29.Text = "0,00"
        Me.gr1_precio_29.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_29.Visible = False
        '
        'gr1_precio_28
        '
        Me.gr1_precio_28.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_28.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_28.Location = New System.Drawing.Point(236, 526)
        Me.gr1_precio_28.Name = "gr1_precio_28"
        Me.gr1_precio_28.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_28.TabIndex = 44
        Me.gr1_precio_28.Text = "0,00"
        Me.gr1_precio_28.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_28.Visible = False
        '
        'gr1_precio_27
        '
        Me.gr1_precio_27.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_27.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_27.Location = New System.Drawing.Point(236, 484)
        Me.gr1_precio_27.Name = "gr1_precio_27"
        Me.gr1_precio_27.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_27.TabIndex = 42
        Me.gr1_precio_27.Text = "0,00"
        Me.gr1_precio_27.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_27.Visible = False
        '
        'gr1_precio_26
        '
        Me.gr1_precio_26.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_26.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_26.Location = New System.Drawing.Point(236, 442)
        Me.gr1_precio_26.Name = "gr1_precio_26"
        Me.gr1_precio_26.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_26.TabIndex = 40
        Me.gr1_precio_26.Text = "0,00"
        Me.gr1_precio_26.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_26.Visible = False
        '
        'gr1_precio_25
        '
        Me.gr1_precio_25.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_25.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_25.Location = New System.Drawing.Point(236, 400)
        Me.gr1_precio_25.Name = "gr1_precio_25"
        Me.gr1_precio_25.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_25.TabIndex = 29
        Me.gr1_precio_25.Text = "0,00"
        Me.gr1_precio_25.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_25.Visible = False
        '
        'gr1_precio_19
        '
        Me.gr1_precio_19.BackColor = System.Drawing.Color.Black
        Me.gr1_precio_19.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_19.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_19.Location = New System.Drawing.Point(236, 148)
        Me.gr1_precio_19.Name = "gr1_precio_19"
        Me.gr1_precio_19.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_19.TabIndex = 17
        Me.gr1_precio_19.Text = "0,00"
        Me.gr1_precio_19.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_19.Visible = False
        '
        'gr1_precio_24
        '
        Me.gr1_precio_24.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_24.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_24.Location = New System.Drawing.Point(236, 358)
        Me.gr1_precio_24.Name = "gr1_precio_24"
        Me.gr1_precio_24.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_24.TabIndex = 27
        Me.gr1_precio_24.Text = "0,00"
        Me.gr1_precio_24.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_24.Visible = False
        '
        'gr1_precio_23
        '
        Me.gr1_precio_23.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_23.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_23.Location = New System.Drawing.Point(236, 316)
        Me.gr1_precio_23.Name = "gr1_precio_23"
        Me.gr1_precio_23.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_23.TabIndex = 25
        Me.gr1_precio_23.Text = "0,00"
        Me.gr1_precio_23.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_23.Visible = False
        '
        'gr1_precio_22
        '
        Me.gr1_precio_22.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_22.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_22.Location = New System.Drawing.Point(236, 274)
        Me.gr1_precio_22.Name = "gr1_precio_22"
        Me.gr1_precio_22.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_22.TabIndex = 23
        Me.gr1_precio_22.Text = "0,00"
        Me.gr1_precio_22.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_22.Visible = False
        '
        'gr1_precio_21
        '
        Me.gr1_precio_21.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_21.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_21.Location = New System.Drawing.Point(236, 232)
        Me.gr1_precio_21.Name = "gr1_precio_21"
        Me.gr1_precio_21.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_21.TabIndex = 21
        Me.gr1_precio_21.Text = "0,00"
        Me.gr1_precio_21.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_21.Visible = False
        '
        'gr1_precio_20
        '
        Me.gr1_precio_20.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_20.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_20.Location = New System.Drawing.Point(236, 190)
        Me.gr1_precio_20.Name = "gr1_precio_20"
        Me.gr1_precio_20.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_20.TabIndex = 19
        Me.gr1_precio_20.Text = "0,00"
        Me.gr1_precio_20.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_20.Visible = False
        '
        'gr1_precio_18
        '
        Me.gr1_precio_18.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_18.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_18.Location = New System.Drawing.Point(236, 106)
        Me.gr1_precio_18.Name = "gr1_precio_18"
        Me.gr1_precio_18.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_18.TabIndex = 15
        Me.gr1_precio_18.Text = "0,00"
        Me.gr1_precio_18.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_18.Visible = False
        '
        'gr1_precio_17
        '
        Me.gr1_precio_17.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_17.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_17.Location = New System.Drawing.Point(236, 64)
        Me.gr1_precio_17.Name = "gr1_precio_17"
        Me.gr1_precio_17.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_17.TabIndex = 13
        Me.gr1_precio_17.Text = "0,00"
        Me.gr1_precio_17.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_17.Visible = False
        '
        'gr1_precio_16
        '
        Me.gr1_precio_16.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_16.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_16.Location = New System.Drawing.Point(236, 22)
        Me.gr1_precio_16.Name = "gr1_precio_16"
        Me.gr1_precio_16.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_16.TabIndex = 11
        Me.gr1_precio_16.Text = "0,00"
        Me.gr1_precio_16.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_16.Visible = False
        '
        'gr1_id_30
        '
        Me.gr1_id_30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_30.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_30.Location = New System.Drawing.Point(162, 609)
        Me.gr1_id_30.Name = "gr1_id_30"
        Me.gr1_id_30.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_30.TabIndex = 53
        Me.gr1_id_30.Text = "Nombre de Articulo uno"
        Me.gr1_id_30.Visible = False
        '
        'gr1_id_29
        '
        Me.gr1_id_29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_29.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_29.Location = New System.Drawing.Point(162, 565)
        Me.gr1_id_29.Name = "gr1_id_29"
        Me.gr1_id_29.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_29.TabIndex = 52
        Me.gr1_id_29.Text = "Nombre de Articulo uno"
        Me.gr1_id_29.Visible = False
        '
        'gr1_id_28
        '
        Me.gr1_id_28.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_28.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_28.Location = New System.Drawing.Point(162, 523)
        Me.gr1_id_28.Name = "gr1_id_28"
        Me.gr1_id_28.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_28.TabIndex = 51
        Me.gr1_id_28.Text = "Nombre de Articulo uno"
        Me.gr1_id_28.Visible = False
        '
        'gr1_id_27
        '
        Me.gr1_id_27.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_27.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_27.Location = New System.Drawing.Point(162, 481)
        Me.gr1_id_27.Name = "gr1_id_27"
        Me.gr1_id_27.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_27.TabIndex = 50
        Me.gr1_id_27.Text = "Nombre de Articulo uno"
        Me.gr1_id_27.Visible = False
        '
        'gr1_id_26
        '
        Me.gr1_id_26.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_26.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_26.Location = New System.Drawing.Point(162, 441)
        Me.gr1_id_26.Name = "gr1_id_26"
        Me.gr1_id_26.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_26.TabIndex = 49
        Me.gr1_id_26.Text = "Nombre de Articulo uno"
        Me.gr1_id_26.Visible = False
        '
        'gr1_id_25
        '
        Me.gr1_id_25.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_25.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_25.Location = New System.Drawing.Point(162, 397)
        Me.gr1_id_25.Name = "gr1_id_25"
        Me.gr1_id_25.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_25.TabIndex = 38
        Me.gr1_id_25.Text = "Nombre de Articulo uno"
        Me.gr1_id_25.Visible = False
        '
        'gr1_id_24
        '
        Me.gr1_id_24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_24.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_24.Location = New System.Drawing.Point(162, 357)
        Me.gr1_id_24.Name = "gr1_id_24"
        Me.gr1_id_24.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_24.TabIndex = 37
        Me.gr1_id_24.Text = "Nombre de Articulo uno"
        Me.gr1_id_24.Visible = False
        '
        'gr1_id_23
        '
        Me.gr1_id_23.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_23.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_23.Location = New System.Drawing.Point(162, 312)
        Me.gr1_id_23.Name = "gr1_id_23"
        Me.gr1_id_23.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_23.TabIndex = 36
        Me.gr1_id_23.Text = "Nombre de Articulo uno"
        Me.gr1_id_23.Visible = False
        '
        'gr1_id_22
        '
        Me.gr1_id_22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_22.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_22.Location = New System.Drawing.Point(162, 273)
        Me.gr1_id_22.Name = "gr1_id_22"
        Me.gr1_id_22.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_22.TabIndex = 35
        Me.gr1_id_22.Text = "Nombre de Articulo uno"
        Me.gr1_id_22.Visible = False
        '
        'gr1_id_21
        '
        Me.gr1_id_21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_21.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_21.Location = New System.Drawing.Point(162, 228)
        Me.gr1_id_21.Name = "gr1_id_21"
        Me.gr1_id_21.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_21.TabIndex = 34
        Me.gr1_id_21.Text = "Nombre de Articulo uno"
        Me.gr1_id_21.Visible = False
        '
        'gr1_id_20
        '
        Me.gr1_id_20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_20.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_20.Location = New System.Drawing.Point(162, 186)
        Me.gr1_id_20.Name = "gr1_id_20"
        Me.gr1_id_20.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_20.TabIndex = 33
        Me.gr1_id_20.Text = "Nombre de Articulo uno"
        Me.gr1_id_20.Visible = False
        '
        'gr1_id_18
        '
        Me.gr1_id_18.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_18.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_18.Location = New System.Drawing.Point(162, 106)
        Me.gr1_id_18.Name = "gr1_id_18"
        Me.gr1_id_18.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_18.TabIndex = 31
        Me.gr1_id_18.Text = "Nombre de Articulo uno"
        Me.gr1_id_18.Visible = False
        '
        'gr1_id_17
        '
        Me.gr1_id_17.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_17.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_17.Location = New System.Drawing.Point(162, 60)
        Me.gr1_id_17.Name = "gr1_id_17"
        Me.gr1_id_17.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_17.TabIndex = 30
        Me.gr1_id_17.Text = "Nombre de Articulo uno"
        Me.gr1_id_17.Visible = False
        '
        'gr1_id_16
        '
        Me.gr1_id_16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_16.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_16.Location = New System.Drawing.Point(162, 27)
        Me.gr1_id_16.Name = "gr1_id_16"
        Me.gr1_id_16.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_16.TabIndex = 29
        Me.gr1_id_16.Text = "Nombre de Articulo uno"
        Me.gr1_id_16.Visible = False
        '
        'gr1_id_19
        '
        Me.gr1_id_19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_19.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_19.Location = New System.Drawing.Point(162, 146)
        Me.gr1_id_19.Name = "gr1_id_19"
        Me.gr1_id_19.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_19.TabIndex = 32
        Me.gr1_id_19.Text = "Nombre de Articulo uno"
        Me.gr1_id_19.Visible = False
        '
        'gr1_art30
        '
        Me.gr1_art30.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art30.ForeColor = System.Drawing.Color.White
        Me.gr1_art30.Location = New System.Drawing.Point(3, 609)
        Me.gr1_art30.Name = "gr1_art30"
        Me.gr1_art30.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art30.TabIndex = 47
        Me.gr1_art30.Text = "Nombre de Articulo uno"
        Me.gr1_art30.Visible = False
        '
        'gr1_art29
        '
        Me.gr1_art29.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    End Sub

End Class
