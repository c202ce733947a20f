Partial Class alta_articulo
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(alta_articulo))
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.descripcion_alta.Size = New System.Drawing.Size(372, 183)
        Me.descripcion_alta.TabIndex = 50
        Me.Label75.AutoSize = True
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Black
        Me.Label75.Location = New System.Drawing.Point(268, 243)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(71, 13)
        Me.Label75.TabIndex = 47
        Me.Label75.Text = "Ruta Imagen:"
        Me.img_cal_nom2.AutoSize = True
        Me.img_cal_nom2.Location = New System.Drawing.Point(275, 241)
        Me.img_cal_nom2.Name = "img_cal_nom2"
        Me.img_cal_nom2.Size = New System.Drawing.Size(16, 13)
        Me.img_cal_nom2.TabIndex = 49
        Me.img_cal_nom2.Text = "---"
        Me.img_cal_nom2.Visible = False
        Me.rut_img_calidad.AutoSize = True
        Me.rut_img_calidad.BackColor = System.Drawing.Color.Transparent
        Me.rut_img_calidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rut_img_calidad.ForeColor = System.Drawing.Color.Black
        Me.rut_img_calidad.Location = New System.Drawing.Point(335, 243)
        Me.rut_img_calidad.Name = "rut_img_calidad"
        Me.rut_img_calidad.Size = New System.Drawing.Size(16, 13)
        Me.rut_img_calidad.TabIndex = 46
        Me.rut_img_calidad.Text = "---"
        Me.imagen_calidad_red.BackColor = System.Drawing.Color.Transparent
        Me.imagen_calidad_red.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imagen_calidad_red.Location = New System.Drawing.Point(6, 6)
        Me.imagen_calidad_red.Name = "imagen_calidad_red"
        Me.imagen_calidad_red.Size = New System.Drawing.Size(250, 250)
        Me.imagen_calidad_red.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imagen_calidad_red.TabIndex = 45
        Me.imagen_calidad_red.TabStop = False
        '
        'otr
        '
        Me.otr.Controls.Add(Me.CheckBox14)
        Me.otr.Controls.Add(Me.MC1)
        Me.otr.Controls.Add(Me.GroupBox4)
        Me.otr.Controls.Add(Me.CheckBox5)
        Me.otr.Controls.Add(Me.GroupBox3)
        Me.otr.Controls.Add(Me.Label168)
        Me.otr.Controls.Add(Me.pcp)
        Me.otr.Controls.Add(Me.psp)
        Me.otr.Controls.Add(Me.Label81)
        Me.otr.Controls.Add(Me.Label82)
        Me.otr.Controls.Add(Me.Label79)
        Me.otr.Controls.Add(Me.ref_prove)
        Me.otr.Controls.Add(Me.Beneficio)
        Me.otr.Controls.Add(Me.Label80)
        Me.otr.Location = New System.Drawing.Point(4, 22)
        Me.otr.Name = "otr"
        Me.otr.Size = New System.Drawing.Size(920, 310)
        Me.otr.TabIndex = 6
        Me.otr.Text = "Precio Compra"
        Me.otr.UseVisualStyleBackColor = True
        '
        'CheckBox14
        '
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox14.ForeColor = System.Drawing.Color.Black
        Me.CheckBox14.Location = New System.Drawing.Point(156, 55)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(102, 17)
        Me.CheckBox14.TabIndex = 375
        Me.CheckBox14.Text = "Articulo vendido"
        Me.CheckBox14.UseVisualStyleBackColor = True
        '
        'MC1
        '
        Me.MC1.Location = New System.Drawing.Point(403, 141)
        Me.MC1.Name = "MC1"
        Me.MC1.TabIndex = 293
        Me.MC1.Visible = False
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.Button35)
        Me.GroupBox4.Controls.Add(Me.PictureBox20)
        Me.GroupBox4.Controls.Add(Me.F_m_desempeño)
        Me.GroupBox4.Location = New System.Drawing.Point(19, 228)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(383, 74)
        Me.GroupBox4.TabIndex = 374
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Fecha maxima desempeño"
        Me.GroupBox4.Visible = False
        '
        'Button35
        '
        Me.Button35.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button35.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button35.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button35.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button35.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button35.Location = New System.Drawing.Point(150, 24)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(112, 29)
        Me.Button35.TabIndex = 292
        Me.Button35.Text = "Hoy + 30 dias"
        Me.Button35.UseVisualStyleBackColor = False
        '
        'PictureBox20
        '
        Me.PictureBox20.Image = CType(resources.GetObject("PictureBox20.Image"), System.Drawing.Image)
        Me.PictureBox20.Location = New System.Drawing.Point(88, 28)
        Me.PictureBox20.Name = "PictureBox20"
        Me.PictureBox20.Size = New System.Drawing.Size(23, 23)
        Me.PictureBox20.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox20.TabIndex = 291
        Me.PictureBox20.TabStop = False
        '
        'F_m_desempeño
        '
        Me.F_m_desempeño.Location = New System.Drawing.Point(17, 29)
        Me.F_m_desempeño.Mask = "00/00/0000"
        Me.F_m_desempeño.Name = "F_m_desempeño"
        Me.F_m_desempeño.Size = New System.Drawing.Size(69, 20)
        Me.F_m_desempeño.TabIndex = 290
        Me.F_m_desempeño.Text = "01011999"
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox5.ForeColor = System.Drawing.Color.Black
        Me.CheckBox5.Location = New System.Drawing.Point(21, 55)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(114, 17)
        Me.CheckBox5.TabIndex = 372
        Me.CheckBox5.Text = "Articulo empeñado"
        Me.CheckBox5.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.Label175)
        Me.GroupBox3.Controls.Add(Me.tel_empe)
        Me.GroupBox3.Controls.Add(Me.p_empe)
        Me.GroupBox3.Controls.Add(Me.l_empe)
        Me.GroupBox3.Controls.Add(Me.d_empe)
        Me.GroupBox3.Controls.Add(Me.Label174)
        Me.GroupBox3.Controls.Add(Me.Label173)
        Me.GroupBox3.Controls.Add(Me.Label172)
        Me.GroupBox3.Controls.Add(Me.Button34)
        Me.GroupBox3.Controls.Add(Me.Label169)
        Me.GroupBox3.Controls.Add(Me.Label170)
        Me.GroupBox3.Controls.Add(Me.Label171)
        Me.GroupBox3.Controls.Add(Me.dni_empe)
        Me.GroupBox3.Controls.Add(Me.id_empe)
        Me.GroupBox3.Controls.Add(Me.Button33)
        Me.GroupBox3.Controls.Add(Me.n_empe)
        Me.GroupBox3.Location = New System.Drawing.Point(21, 78)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(381, 144)
        Me.GroupBox3.TabIndex = 69
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Empeñado/vendido por"
        Me.GroupBox3.Visible = False
        '
        'Label175
        '
        Me.Label175.AutoSize = True
        Me.Label175.Location = New System.Drawing.Point(227, 17)
        Me.Label175.Name = "Label175"
        Me.Label175.Size = New System.Drawing.Size(52, 13)
        Me.Label175.TabIndex = 82
        Me.Label175.Text = "Telefono:"
        '
        'tel_empe
        '
        Me.tel_empe.AutoSize = True
        Me.tel_empe.Font = New System.Drawing.Font("Ebrima", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tel_empe.Location = New System.Drawing.Point(282, 13)
        Me.tel_empe.Name = "tel_empe"
        Me.tel_empe.Size = New System.Drawing.Size(16, 21)
        Me.tel_empe.TabIndex = 81
        Me.tel_empe.Text = "-"
        '
        'p_empe
        '
        Me.p_empe.AutoSize = True
        Me.p_empe.Location = New System.Drawing.Point(283, 86)
        Me.p_empe.Name = "p_empe"
        Me.p_empe.Size = New System.Drawing.Size(10, 13)
        Me.p_empe.TabIndex = 80
        Me.p_empe.Text = "-"
        '
        'l_empe
        '
        Me.l_empe.AutoSize = True
        Me.l_empe.Location = New System.Drawing.Point(71, 86)
        Me.l_empe.Name = "l_empe"
        Me.l_empe.Size = New System.Drawing.Size(10, 13)
        Me.l_empe.TabIndex = 79
        Me.l_empe.Text = "-"
        '
        'd_empe
        '
        Me.d_empe.AutoSize = True
        Me.d_empe.Location = New System.Drawing.Point(71, 63)
        Me.d_empe.Name = "d_empe"
        Me.d_empe.Size = New System.Drawing.Size(10, 13)
        Me.d_empe.TabIndex = 78
        Me.d_empe.Text = "-"
        '
        'Label174
        '
        Me.Label174.AutoSize = True
        Me.Label174.Location = New System.Drawing.Point(227, 86)
        Me.Label174.Name = "Label174"
        Me.Label174.Size = New System.Drawing.Size(54, 13)
        Me.Label174.TabIndex = 77
        Me.Label174.Text = "Provincia:"
        '
        'Label173
        '
        Me.Label173.AutoSize = True
        Me.Label173.Location = New System.Drawing.Point(12, 86)
        Me.Label173.Name = "Label173"
        Me.Label173.Size = New System.Drawing.Size(56, 13)
        Me.Label173.TabIndex = 76
        Me.Label173.Text = "Localidad:"
        '
        'Label172
        '
        Me.Label172.AutoSize = True
        Me.Label172.Location = New System.Drawing.Point(12, 63)
        Me.Label172.Name = "Label172"
        Me.Label172.Size = New System.Drawing.Size(55, 13)
        Me.Label172.TabIndex = 75
        Me.Label172.Text = "Direccion:"
        '
        'Button34
        '
        Me.Button34.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button34.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button34.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button34.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button34.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button34.Location = New System.Drawing.Point(207, 107)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(138, 29)
        Me.Button34.TabIndex = 74
        Me.Button34.Text = "Crear nuevo cliente"
        Me.Button34.UseVisualStyleBackColor = False
        '
        'Label169
        '
        Me.Label169.AutoSize = True
        Me.Label169.Location = New System.Drawing.Point(97, 17)
        Me.Label169.Name = "Label169"
        Me.Label169.Size = New System.Drawing.Size(29, 13)
        Me.Label169.TabIndex = 73
        Me.Label169.Text = "DNI:"
        '
        'Label170
        '
        Me.Label170.AutoSize = True
        Me.Label170.Location = New System.Drawing.Point(12, 17)
        Me.Label170.Name = "Label170"
        Me.Label170.Size = New System.Drawing.Size(21, 13)
        Me.Label170.TabIndex = 72
        Me.Label170.Text = "ID:"
        '
        'Label171
        '
        Me.Label171.AutoSize = True
        Me.Label171.Location = New System.Drawing.Point(12, 39)
        Me.Label171.Name = "Label171"
        Me.Label171.Size = New System.Drawing.Size(47, 13)
        Me.Label171.TabIndex = 71
        Me.Label171.Text = "Nombre:"
        '
        'dni_empe
        '
        Me.dni_empe.AutoSize = True
        Me.dni_empe.Font = New System.Drawing.Font("Ebrima", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dni_empe.Location = New System.Drawing.Point(123, 13)
        Me.dni_empe.Name = "dni_empe"
        Me.dni_empe.Size = New System.Drawing.Size(16, 21)
        Me.dni_empe.TabIndex = 70
        Me.dni_empe.Text = "-"
        '
        'id_empe
        '
        Me.id_empe.AutoSize = True
        Me.id_empe.Location = New System.Drawing.Point(62, 17)
        Me.id_empe.Name = "id_empe"
        Me.id_empe.Size = New System.Drawing.Size(13, 13)
        Me.id_empe.TabIndex = 69
        Me.id_empe.Text = "0"
        '
        'Button33
        '
        Me.Button33.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button33.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button33.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button33.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button33.Location = New System.Drawing.Point(15, 107)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(138, 29)
        Me.Button33.TabIndex = 68
        Me.Button33.Text = "Buscar cliente"
        Me.Button33.UseVisualStyleBackColor = False
        '
        'n_empe
        '
        Me.n_empe.AutoSize = True
        Me.n_empe.Font = New System.Drawing.Font("EngraversGothic BT", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.n_empe.Location = New System.Drawing.Point(62, 37)
        Me.n_empe.Name = "n_empe"
        Me.n_empe.Size = New System.Drawing.Size(20, 17)
        Me.n_empe.TabIndex = 67
        Me.n_empe.Text = "0"
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label168.Location = New System.Drawing.Point(449, 29)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(250, 24)
        Me.Label168.TabIndex = 373
        Me.Label168.Text = "Si tienes establecido un % de beneficio al introducir el precio " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "de compra se calc" & _
            "ulara el precio de venta automaticamente."
        '
        'pcp
        '
        Me.pcp.Location = New System.Drawing.Point(254, 29)
        Me.pcp.Name = "pcp"
        Me.pcp.Size = New System.Drawing.Size(50, 20)
        Me.pcp.TabIndex = 42
        Me.pcp.Text = "0,00"
        '
        'psp
        '
        Me.psp.Location = New System.Drawing.Point(97, 29)
        Me.psp.Name = "psp"
        Me.psp.Size = New System.Drawing.Size(50, 20)
        Me.psp.TabIndex = 41
        Me.psp.Text = "0,00"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(153, 32)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(95, 13)
        Me.Label81.TabIndex = 39
        Me.Label81.Text = "Precio Iva Incluido"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(18, 32)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(73, 13)
        Me.Label82.TabIndex = 38
        Me.Label82.Text = "Precio sin IVA"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.Black
        Me.Label79.Location = New System.Drawing.Point(18, 6)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(129, 13)
        Me.Label79.TabIndex = 28
        Me.Label79.Text = "Referencia de Proveedor:"
        '
        'ref_prove
        '
        Me.ref_prove.Location = New System.Drawing.Point(148, 3)
        Me.ref_prove.MaxLength = 20
        Me.ref_prove.Name = "ref_prove"
        Me.ref_prove.Size = New System.Drawing.Size(112, 20)
        Me.ref_prove.TabIndex = 27
        '
        'Beneficio
        '
        Me.Beneficio.Location = New System.Drawing.Point(393, 29)
        Me.Beneficio.Name = "Beneficio"
        Me.Beneficio.Size = New System.Drawing.Size(50, 20)
        Me.Beneficio.TabIndex = 38
        Me.Beneficio.Text = "0,00"
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(310, 32)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(77, 13)
        Me.Label80.TabIndex = 37
        Me.Label80.Text = "% de Beneficio"
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.id_tag_m)
        Me.TabPage8.Controls.Add(Me.Label96)
        Me.TabPage8.Controls.Add(Me.CheckBox6)
        Me.TabPage8.Controls.Add(Me.Panel1)
        Me.TabPage8.Controls.Add(Me.Button20)
        Me.TabPage8.Controls.Add(Me.Button21)
        Me.TabPage8.Controls.Add(Me.RadioButton2)
        Me.TabPage8.Controls.Add(Me.RadioButton1)
        Me.TabPage8.Controls.Add(Me.Label97)
        Me.TabPage8.Controls.Add(Me.Button22)
        Me.TabPage8.Controls.Add(Me.tag_n_m)
        Me.TabPage8.Controls.Add(Me.Label98)
        Me.TabPage8.Controls.Add(Me.DataGrid1)
        Me.TabPage8.Controls.Add(Me.Button23)
        Me.TabPage8.Controls.Add(Me.Label99)
        Me.TabPage8.Controls.Add(Me.tag_n)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(920, 310)
        Me.TabPage8.TabIndex = 7
        Me.TabPage8.Text = "Tags / Nº Serie"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'id_tag_m
        '
        Me.id_tag_m.AutoSize = True
        Me.id_tag_m.BackColor = System.Drawing.Color.Transparent
        Me.id_tag_m.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.id_tag_m.ForeColor = System.Drawing.Color.Black
        Me.id_tag_m.Location = New System.Drawing.Point(366, 154)
        Me.id_tag_m.Name = "id_tag_m"
        Me.id_tag_m.Size = New System.Drawing.Size(16, 13)
        Me.id_tag_m.TabIndex = 94
        Me.id_tag_m.Text = "---"
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.Location = New System.Drawing.Point(341, 154)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(19, 13)
        Me.Label96.TabIndex = 93
        Me.Label96.Text = "Id:"
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.Location = New System.Drawing.Point(330, 13)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(114, 17)
        Me.CheckBox6.TabIndex = 92
        Me.CheckBox6.Text = "Autoactualizar lista"
        Me.CheckBox6.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.RadioButton3)
        Me.Panel1.Controls.Add(Me.RadioButton4)
        Me.Panel1.Location = New System.Drawing.Point(441, 46)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(138, 53)
        Me.Panel1.TabIndex = 91
        '
        'RadioButton3
        '
        Me.RadioButton3.AutoSize = True
        Me.RadioButton3.Checked = True
        Me.RadioButton3.Location = New System.Drawing.Point(14, 31)
        Me.RadioButton3.Name = "RadioButton3"
        Me.RadioButton3.Size = New System.Drawing.Size(121, 17)
        Me.RadioButton3.TabIndex = 74
        Me.RadioButton3.TabStop = True
        Me.RadioButton3.Text = "Mostrar no vendidos"
        Me.RadioButton3.UseVisualStyleBackColor = True
        '
        'RadioButton4
        '
        Me.RadioButton4.AutoSize = True
        Me.RadioButton4.Location = New System.Drawing.Point(14, 8)
        Me.RadioButton4.Name = "RadioButton4"
        Me.RadioButton4.Size = New System.Drawing.Size(106, 17)
        Me.RadioButton4.TabIndex = 73
        Me.RadioButton4.Text = "Mostrar vendidos"
        Me.RadioButton4.UseVisualStyleBackColor = True
        '
        'Button20
        '
        Me.Button20.Location = New System.Drawing.Point(335, 57)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(100, 23)
        Me.Button20.TabIndex = 90
        Me.Button20.Text = "Actualizar lista"
        Me.Button20.UseVisualStyleBackColor = True
        '
        'Button21
        '
        Me.Button21.Location = New System.Drawing.Point(344, 230)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(75, 23)
        Me.Button21.TabIndex = 89
        Me.Button21.Text = "Modificar"
        Me.Button21.UseVisualStyleBackColor = True
        '
        'RadioButton2
        '
        Me.RadioButton2.AutoSize = True
        Me.RadioButton2.Location = New System.Drawing.Point(514, 195)
        Me.RadioButton2.Name = "RadioButton2"
        Me.RadioButton2.Size = New System.Drawing.Size(39, 17)
        Me.RadioButton2.TabIndex = 88
        Me.RadioButton2.TabStop = True
        Me.RadioButton2.Text = "No"
        Me.RadioButton2.UseVisualStyleBackColor = True
        '
        'RadioButton1
        '
        Me.RadioButton1.AutoSize = True
        Me.RadioButton1.Location = New System.Drawing.Point(469, 194)
        Me.RadioButton1.Name = "RadioButton1"
        Me.RadioButton1.Size = New System.Drawing.Size(34, 17)
        Me.RadioButton1.TabIndex = 87
        Me.RadioButton1.TabStop = True
        Me.RadioButton1.Text = "Si"
        Me.RadioButton1.UseVisualStyleBackColor = True
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.Location = New System.Drawing.Point(478, 176)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(46, 13)
        Me.Label97.TabIndex = 86
        Me.Label97.Text = "Vendido"
        '
        'Button22
        '
        Me.Button22.Location = New System.Drawing.Point(469, 230)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(75, 23)
        Me.Button22.TabIndex = 85
        Me.Button22.Text = "Eliminar"
        Me.Button22.UseVisualStyleBackColor = True
        '
        'tag_n_m
        '
        Me.tag_n_m.Location = New System.Drawing.Point(344, 192)
        Me.tag_n_m.Name = "tag_n_m"
        Me.tag_n_m.Size = New System.Drawing.Size(100, 20)
        Me.tag_n_m.TabIndex = 84
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.Location = New System.Drawing.Point(341, 176)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(41, 13)
        Me.Label98.TabIndex = 83
        Me.Label98.Text = "ID / Nº"
        '
        'DataGrid1
        '
        Me.DataGrid1.AllowUserToAddRows = False
        Me.DataGrid1.AllowUserToDeleteRows = False
        Me.DataGrid1.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGrid1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGrid1.DefaultCellStyle = DataGridViewCellStyle6
        Me.DataGrid1.Location = New System.Drawing.Point(5, 35)
        Me.DataGrid1.Name = "DataGrid1"
        Me.DataGrid1.ReadOnly = True
        Me.DataGrid1.Size = New System.Drawing.Size(316, 235)
        Me.DataGrid1.TabIndex = 82
        '
        'Button23
        '
        Me.Button23.Location = New System.Drawing.Point(246, 7)
        Me.Button23.Name = "Button23"
        Me.Button23.Size = New System.Drawing.Size(75, 23)
        Me.Button23.TabIndex = 81
        Me.Button23.Text = "Añadir"
        Me.Button23.UseVisualStyleBackColor = True
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.Location = New System.Drawing.Point(10, 12)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(74, 13)
        Me.Label99.TabIndex = 80
        Me.Label99.Text = "Añadir ID / Nº"
        '
        'tag_n
        '
        Me.tag_n.Location = New System.Drawing.Point(122, 7)
        Me.tag_n.Name = "tag_n"
        Me.tag_n.Size = New System.Drawing.Size(111, 20)
        Me.tag_n.TabIndex = 79
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.GroupBox1)
        Me.TabPage9.Controls.Add(Me.Label133)
        Me.TabPage9.Controls.Add(Me.Label132)
        Me.TabPage9.Controls.Add(Me.Label131)
        Me.TabPage9.Controls.Add(Me.Label130)
        Me.TabPage9.Controls.Add(Me.Label129)
        Me.TabPage9.Controls.Add(Me.Label128)
        Me.TabPage9.Controls.Add(Me.Label127)
        Me.TabPage9.Controls.Add(Me.Label119)
        Me.TabPage9.Controls.Add(Me.Label118)
        Me.TabPage9.Controls.Add(Me.pb_grupo2)
        Me.TabPage9.Controls.Add(Me.Label117)
        Me.TabPage9.Controls.Add(Me.pb_grupo)
        Me.TabPage9.Controls.Add(Me.pbt1cr)
        Me.TabPage9.Controls.Add(Me.pbt9cr)
        Me.TabPage9.Controls.Add(Me.pbt8cr)
        Me.TabPage9.Controls.Add(Me.pbt7cr)
        Me.TabPage9.Controls.Add(Me.pbt6cr)
        Me.TabPage9.Controls.Add(Me.pbt5cr)
        Me.TabPage9.Controls.Add(Me.pbt4cr)
        Me.TabPage9.Controls.Add(Me.pbt3cr)
        Me.TabPage9.Controls.Add(Me.pbt2cr)
        Me.TabPage9.Controls.Add(Me.Label116)
        Me.TabPage9.Controls.Add(Me.pbt1imp_vari)
        Me.TabPage9.Controls.Add(Me.pbt9imp_vari)
        Me.TabPage9.Controls.Add(Me.pbt8imp_vari)
        Me.TabPage9.Controls.Add(Me.pbt7imp_vari)
        Me.TabPage9.Controls.Add(Me.pbt6imp_vari)
        Me.TabPage9.Controls.Add(Me.pbt5imp_vari)
        Me.TabPage9.Controls.Add(Me.pbt4imp_vari)
        Me.TabPage9.Controls.Add(Me.pbt3imp_vari)
        Me.TabPage9.Controls.Add(Me.pbt2imp_vari)
        Me.TabPage9.Controls.Add(Me.Label115)
        Me.TabPage9.Controls.Add(Me.pbt1T)
        Me.TabPage9.Controls.Add(Me.pbt9T)
        Me.TabPage9.Controls.Add(Me.pbt8T)
        Me.TabPage9.Controls.Add(Me.pbt7T)
        Me.TabPage9.Controls.Add(Me.pbt6T)
        Me.TabPage9.Controls.Add(Me.pbt5T)
        Me.TabPage9.Controls.Add(Me.pbt4T)
        Me.TabPage9.Controls.Add(Me.pbt3T)
        Me.TabPage9.Controls.Add(Me.pbt2T)
        Me.TabPage9.Controls.Add(Me.Label114)
        Me.TabPage9.Controls.Add(Me.pbt1Umax)
        Me.TabPage9.Controls.Add(Me.pbt1Umin)
        Me.TabPage9.Controls.Add(Me.pbt9Umax)
        Me.TabPage9.Controls.Add(Me.pbt9Umin)
        Me.TabPage9.Controls.Add(Me.pbt8Umax)
        Me.TabPage9.Controls.Add(Me.pbt8Umin)
        Me.TabPage9.Controls.Add(Me.pbt7Umax)
        Me.TabPage9.Controls.Add(Me.pbt7Umin)
        Me.TabPage9.Controls.Add(Me.pbt6Umax)
        Me.TabPage9.Controls.Add(Me.pbt6Umin)
        Me.TabPage9.Controls.Add(Me.pbt5Umax)
        Me.TabPage9.Controls.Add(Me.pbt5Umin)
        Me.TabPage9.Controls.Add(Me.pbt4Umax)
        Me.TabPage9.Controls.Add(Me.pbt4Umin)
        Me.TabPage9.Controls.Add(Me.pbt3Umax)
        Me.TabPage9.Controls.Add(Me.pbt3Umin)
        Me.TabPage9.Controls.Add(Me.pbt2Umax)
        Me.TabPage9.Controls.Add(Me.pbt2Umin)
        Me.TabPage9.Controls.Add(Me.Label112)
        Me.TabPage9.Controls.Add(Me.Label113)
        Me.TabPage9.Controls.Add(Me.pbt1max)
        Me.TabPage9.Controls.Add(Me.pbt1min)
        Me.TabPage9.Controls.Add(Me.Label100)
        Me.TabPage9.Controls.Add(Me.Label101)
        Me.TabPage9.Controls.Add(Me.Label102)
        Me.TabPage9.Controls.Add(Me.Label103)
        Me.TabPage9.Controls.Add(Me.Label104)
        Me.TabPage9.Controls.Add(Me.Label105)
        Me.TabPage9.Controls.Add(Me.Label106)
        Me.TabPage9.Controls.Add(Me.Label107)
        Me.TabPage9.Controls.Add(Me.Label108)
        Me.TabPage9.Controls.Add(Me.pbt9max)
        Me.TabPage9.Controls.Add(Me.pbt9min)
        Me.TabPage9.Controls.Add(Me.pbt8max)
        Me.TabPage9.Controls.Add(Me.pbt8min)
        Me.TabPage9.Controls.Add(Me.pbt7max)
        Me.TabPage9.Controls.Add(Me.pbt7min)
        Me.TabPage9.Controls.Add(Me.pbt6max)
        Me.TabPage9.Controls.Add(Me.pbt6min)
        Me.TabPage9.Controls.Add(Me.pbt5max)
        Me.TabPage9.Controls.Add(Me.pbt5min)
        Me.TabPage9.Controls.Add(Me.pbt4max)
        Me.TabPage9.Controls.Add(Me.pbt4min)
        Me.TabPage9.Controls.Add(Me.pbt3max)
        Me.TabPage9.Controls.Add(Me.pbt3min)
        Me.TabPage9.Controls.Add(Me.pbt2max)
        Me.TabPage9.Controls.Add(Me.pbt2min)
        Me.TabPage9.Controls.Add(Me.Label109)
        Me.TabPage9.Controls.Add(Me.Label110)
        Me.TabPage9.Controls.Add(Me.Label111)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(920, 310)
        Me.TabPage9.TabIndex = 8
        Me.TabPage9.Text = "Bolsa"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.Label134)
        Me.GroupBox1.Controls.Add(Me.Label356)
        Me.GroupBox1.Controls.Add(Me.Label357)
        Me.GroupBox1.Controls.Add(Me.Label354)
        Me.GroupBox1.Controls.Add(Me.Label355)
        Me.GroupBox1.Controls.Add(Me.Label352)
        Me.GroupBox1.Controls.Add(Me.Label353)
        Me.GroupBox1.Controls.Add(Me.Label350)
        Me.GroupBox1.Controls.Add(Me.Label351)
        Me.GroupBox1.Controls.Add(Me.Label348)
        Me.GroupBox1.Controls.Add(Me.Label349)
        Me.GroupBox1.Controls.Add(Me.Label346)
        Me.GroupBox1.Controls.Add(Me.Label347)
        Me.GroupBox1.Controls.Add(Me.Label344)
        Me.GroupBox1.Controls.Add(Me.Label345)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.Location = New System.Drawing.Point(587, 90)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(243, 208)
        Me.GroupBox1.TabIndex = 217
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ayuda Bolsa"
        '
        'Label134
        '
        Me.Label134.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.Location = New System.Drawing.Point(2, 132)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(235, 26)
        Me.Label134.TabIndex = 228
        Me.Label134.Text = "Siempre tiene que ser superior a lo 'Minutos entre " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "revisiones de ve" & _
            "ntas' de la configuracion de la Bolsa."
        '
        'Label356
        '
        Me.Label356.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label356.Location = New System.Drawing.Point(2, 192)
        Me.Label356.Name = "Label356"
        Me.Label356.Size = New System.Drawing.Size(235, 16)
        Me.Label356.TabIndex = 226
        Me.Label356.Text = "Importe que se descuenta al precio en Crack"
        '
        'Label357
        '
        Me.Label357.AutoSize = True
        Me.Label357.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label357.Location = New System.Drawing.Point(2, 181)
        Me.Label357.Name = "Label357"
        Me.Label357.Size = New System.Drawing.Size(92, 12)
        Me.Label357.TabIndex = 227
        Me.Label357.Text = "Descuento Crack"
        '
        'Label354
        '
        Me.Label354.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label354.Location = New System.Drawing.Point(2, 170)
        Me.Label354.Name = "Label354"
        Me.Label354.Size = New System.Drawing.Size(235, 16)
        Me.Label354.TabIndex = 224
        Me.Label354.Text = "Cantidad que varia el importe cada vez que sube o baja el precio"
        '
        'Label355
        '
        Me.Label355.AutoSize = True
        Me.Label355.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label355.Location = New System.Drawing.Point(2, 157)
        Me.Label355.Name = "Label355"
        Me.Label355.Size = New System.Drawing.Size(94, 12)
        Me.Label355.TabIndex = 225
        Me.Label355.Text = "Variación importe"
        '
        'Label352
        '
        Me.Label352.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label352.Location = New System.Drawing.Point(2, 120)
        Me.Label352.Name = "Label352"
        Me.Label352.Size = New System.Drawing.Size(235, 16)
        Me.Label352.TabIndex = 222
        Me.Label352.Text = "Ultimos minutos entre los cuales revisa y busca ventas de ese articulo"
        '
        'Label353
        '
        Me.Label353.AutoSize = True
        Me.Label353.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label353.Location = New System.Drawing.Point(2, 109)
        Me.Label353.Name = "Label353"
        Me.Label353.Size = New System.Drawing.Size(90, 12)
        Me.Label353.TabIndex = 223
        Me.Label353.Text = "Minutos revisión"
        '
        'Label350
        '
        Me.Label350.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label350.Location = New System.Drawing.Point(2, 97)
        Me.Label350.Name = "Label350"
        Me.Label350.Size = New System.Drawing.Size(235, 16)
        Me.Label350.TabIndex = 220
        Me.Label350.Text = "Unidades maximas a vender para que no suba el precio"
        '
        'Label351
        '
        Me.Label351.AutoSize = True
        Me.Label351.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label351.Location = New System.Drawing.Point(2, 86)
        Me.Label351.Name = "Label351"
        Me.Label351.Size = New System.Drawing.Size(87, 12)
        Me.Label351.TabIndex = 221
        Me.Label351.Text = "Uni. Max subida"
        '
        'Label348
        '
        Me.Label348.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label348.Location = New System.Drawing.Point(2, 73)
        Me.Label348.Name = "Label348"
        Me.Label348.Size = New System.Drawing.Size(235, 16)
        Me.Label348.TabIndex = 218
        Me.Label348.Text = "Unidades minimas a vender para que no baje el precio"
        '
        'Label349
        '
        Me.Label349.AutoSize = True
        Me.Label349.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label349.Location = New System.Drawing.Point(2, 62)
        Me.Label349.Name = "Label349"
        Me.Label349.Size = New System.Drawing.Size(84, 12)
        Me.Label349.TabIndex = 219
        Me.Label349.Text = "Uni. Min bajada"
        '
        'Label346
        '
        Me.Label346.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label346.Location = New System.Drawing.Point(2, 48)
        Me.Label346.Name = "Label346"
        Me.Label346.Size = New System.Drawing.Size(235, 16)
        Me.Label346.TabIndex = 216
        Me.Label346.Text = "Incremento maximo que se aplica al precio del articulo"
        '
        'Label347
        '
        Me.Label347.AutoSize = True
        Me.Label347.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label347.Location = New System.Drawing.Point(2, 37)
        Me.Label347.Name = "Label347"
        Me.Label347.Size = New System.Drawing.Size(91, 12)
        Me.Label347.TabIndex = 217
        Me.Label347.Text = "Incremento Max."
        '
        'Label344
        '
        Me.Label344.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label344.Location = New System.Drawing.Point(2, 24)
        Me.Label344.Name = "Label344"
        Me.Label344.Size = New System.Drawing.Size(235, 24)
        Me.Label344.TabIndex = 214
        Me.Label344.Text = "Descuento maximo que se aplica al precio del articulo"
        '
        'Label345
        '
        Me.Label345.AutoSize = True
        Me.Label345.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label345.Location = New System.Drawing.Point(2, 13)
        Me.Label345.Name = "Label345"
        Me.Label345.Size = New System.Drawing.Size(88, 12)
        Me.Label345.TabIndex = 215
        Me.Label345.Text = "Descuento Max."
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label133.Location = New System.Drawing.Point(460, 260)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(53, 18)
        Me.Label133.TabIndex = 128
        Me.Label133.Text = "Signo Positivo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ej. (0,10)"
        Me.Label133.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label132.Location = New System.Drawing.Point(376, 260)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(53, 18)
        Me.Label132.TabIndex = 127
        Me.Label132.Text = "Signo Positivo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ej. (20)"
        Me.Label132.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label131.Location = New System.Drawing.Point(293, 260)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(53, 18)
        Me.Label131.TabIndex = 126
        Me.Label131.Text = "Signo Positivo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ej. (20)"
        Me.Label131.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label130.Location = New System.Drawing.Point(205, 260)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(53, 18)
        Me.Label130.TabIndex = 125
        Me.Label130.Text = "Signo Positivo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ej. (5)"
        Me.Label130.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.ForeColor = System.Drawing.Color.DarkGreen
        Me.Label129.Location = New System.Drawing.Point(125, 260)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(53, 18)
        Me.Label129.TabIndex = 124
        Me.Label129.Text = "Signo Positivo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ej. (1,50)"
        Me.Label129.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.ForeColor = System.Drawing.Color.DarkRed
        Me.Label128.Location = New System.Drawing.Point(530, 260)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(54, 18)
        Me.Label128.TabIndex = 123
        Me.Label128.Text = "Signo negativo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ej. (-1,50)"
        Me.Label128.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.ForeColor = System.Drawing.Color.DarkRed
        Me.Label127.Location = New System.Drawing.Point(49, 260)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(54, 18)
        Me.Label127.TabIndex = 122
        Me.Label127.Text = "Signo negativo" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Ej. (-1,50)"
        Me.Label127.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label119
        '
        Me.Label119.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Label119.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label119.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.Location = New System.Drawing.Point(709, 21)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(100, 68)
        Me.Label119.TabIndex = 121
        Me.Label119.Text = "Si un articulo esta en dos grupos la variacion del importe se realizará dos veces " & _
            "por revisión."
        Me.Label119.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.Location = New System.Drawing.Point(610, 53)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(93, 12)
        Me.Label118.TabIndex = 120
        Me.Label118.Text = "Grupo Bolsa adicional"
        '
        'pb_grupo2
        '
        Me.pb_grupo2.FormattingEnabled = True
        Me.pb_grupo2.Items.AddRange(New Object() {"Seleccione", "Grupo 1", "Grupo 2", "Grupo 3", "Grupo 4", "Grupo 5", "Grupo 6", "Grupo 7 ", "Grupo 8"})
        Me.pb_grupo2.Location = New System.Drawing.Point(612, 68)
        Me.pb_grupo2.Name = "pb_grupo2"
        Me.pb_grupo2.Size = New System.Drawing.Size(88, 21)
        Me.pb_grupo2.TabIndex = 119
        Me.pb_grupo2.Text = "Seleccione"
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.Location = New System.Drawing.Point(610, 15)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(55, 12)
        Me.Label117.TabIndex = 118
        Me.Label117.Text = "Grupo Bolsa"
        '
        'pb_grupo
        '
        Me.pb_grupo.FormattingEnabled = True
        Me.pb_grupo.Items.AddRange(New Object() {"Seleccione", "Grupo 1", "Grupo 2", "Grupo 3", "Grupo 4", "Grupo 5", "Grupo 6", "Grupo 7 ", "Grupo 8"})
        Me.pb_grupo.Location = New System.Drawing.Point(612, 30)
        Me.pb_grupo.Name = "pb_grupo"
        Me.pb_grupo.Size = New System.Drawing.Size(88, 21)
        Me.pb_grupo.TabIndex = 117
        Me.pb_grupo.Text = "Seleccione"
        '
        'pbt1cr
        '
        Me.pbt1cr.Location = New System.Drawing.Point(532, 30)
        Me.pbt1cr.Name = "pbt1cr"
        Me.pbt1cr.Size = New System.Drawing.Size(50, 20)
        Me.pbt1cr.TabIndex = 116
        Me.pbt1cr.Text = "0,00"
        '
        'pbt9cr
        '
        Me.pbt9cr.Location = New System.Drawing.Point(532, 237)
        Me.pbt9cr.Name = "pbt9cr"
        Me.pbt9cr.Size = New System.Drawing.Size(50, 20)
        Me.pbt9cr.TabIndex = 115
        Me.pbt9cr.Text = "0,00"
        '
        'pbt8cr
        '
        Me.pbt8cr.Location = New System.Drawing.Point(532, 211)
        Me.pbt8cr.Name = "pbt8cr"
        Me.pbt8cr.Size = New System.Drawing.Size(50, 20)
        Me.pbt8cr.TabIndex = 114
        Me.pbt8cr.Text = "0,00"
        '
        'pbt7cr
        '
        Me.pbt7cr.Location = New System.Drawing.Point(532, 185)
        Me.pbt7cr.Name = "pbt7cr"
        Me.pbt7cr.Size = New System.Drawing.Size(50, 20)
        Me.pbt7cr.TabIndex = 113
        Me.pbt7cr.Text = "0,00"
        '
        'pbt6cr
        '
        Me.pbt6cr.Location = New System.Drawing.Point(532, 159)
        Me.pbt6cr.Name = "pbt6cr"
        Me.pbt6cr.Size = New System.Drawing.Size(50, 20)
        Me.pbt6cr.TabIndex = 112
        Me.pbt6cr.Text = "0,00"
        '
        'pbt5cr
        '
        Me.pbt5cr.Location = New System.Drawing.Point(532, 133)
        Me.pbt5cr.Name = "pbt5cr"
        Me.pbt5cr.Size = New System.Drawing.Size(50, 20)
        Me.pbt5cr.TabIndex = 111
        Me.pbt5cr.Text = "0,00"
        '
        'pbt4cr
        '
        Me.pbt4cr.Location = New System.Drawing.Point(532, 107)
        Me.pbt4cr.Name = "pbt4cr"
        Me.pbt4cr.Size = New System.Drawing.Size(50, 20)
        Me.pbt4cr.TabIndex = 110
        Me.pbt4cr.Text = "0,00"
        '
        'pbt3cr
        '
        Me.pbt3cr.Location = New System.Drawing.Point(532, 81)
        Me.pbt3cr.Name = "pbt3cr"
        Me.pbt3cr.Size = New System.Drawing.Size(50, 20)
        Me.pbt3cr.TabIndex = 109
        Me.pbt3cr.Text = "0,00"
        '
        'pbt2cr
        '
        Me.pbt2cr.Location = New System.Drawing.Point(532, 55)
        Me.pbt2cr.Name = "pbt2cr"
        Me.pbt2cr.Size = New System.Drawing.Size(50, 20)
        Me.pbt2cr.TabIndex = 108
        Me.pbt2cr.Text = "0,00"
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.Location = New System.Drawing.Point(530, 15)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(77, 12)
        Me.Label116.TabIndex = 107
        Me.Label116.Text = "Descuento Crack"
        '
        'pbt1imp_vari
        '
        Me.pbt1imp_vari.Location = New System.Drawing.Point(463, 31)
        Me.pbt1imp_vari.Name = "pbt1imp_vari"
        Me.pbt1imp_vari.Size = New System.Drawing.Size(50, 20)
        Me.pbt1imp_vari.TabIndex = 106
        Me.pbt1imp_vari.Text = "0,00"
        '
        'pbt9imp_vari
        '
        Me.pbt9imp_vari.Location = New System.Drawing.Point(463, 238)
        Me.pbt9imp_vari.Name = "pbt9imp_vari"
        Me.pbt9imp_vari.Size = New System.Drawing.Size(50, 20)
        Me.pbt9imp_vari.TabIndex = 105
        Me.pbt9imp_vari.Text = "0,00"
        '
        'pbt8imp_vari
        '
        Me.pbt8imp_vari.Location = New System.Drawing.Point(463, 212)
        Me.pbt8imp_vari.Name = "pbt8imp_vari"
        Me.pbt8imp_vari.Size = New System.Drawing.Size(50, 20)
        Me.pbt8imp_vari.TabIndex = 104
        Me.pbt8imp_vari.Text = "0,00"
        '
        'pbt7imp_vari
        '
        Me.pbt7imp_vari.Location = New System.Drawing.Point(463, 186)
        Me.pbt7imp_vari.Name = "pbt7imp_vari"
        Me.pbt7imp_vari.Size = New System.Drawing.Size(50, 20)
        Me.pbt7imp_vari.TabIndex = 103
        Me.pbt7imp_vari.Text = "0,00"
        '
        'pbt6imp_vari
        '
        Me.pbt6imp_vari.Location = New System.Drawing.Point(463, 160)
        Me.pbt6imp_vari.Name = "pbt6imp_vari"
        Me.pbt6imp_vari.Size = New System.Drawing.Size(50, 20)
        Me.pbt6imp_vari.TabIndex = 102
        Me.pbt6imp_vari.Text = "0,00"
        '
        'pbt5imp_vari
        '
        Me.pbt5imp_vari.Location = New System.Drawing.Point(463, 134)
        Me.pbt5imp_vari.Name = "pbt5imp_vari"
        Me.pbt5imp_vari.Size = New System.Drawing.Size(50, 20)
        Me.pbt5imp_vari.TabIndex = 101
        Me.pbt5imp_vari.Text = "0,00"
        '
        'pbt4imp_vari
        '
        Me.pbt4imp_vari.Location = New System.Drawing.Point(463, 108)
        Me.pbt4imp_vari.Name = "pbt4imp_vari"
        Me.pbt4imp_vari.Size = New System.Drawing.Size(50, 20)
        Me.pbt4imp_vari.TabIndex = 100
        Me.pbt4imp_vari.Text = "0,00"
        '
        'pbt3imp_vari
        '
        Me.pbt3imp_vari.Location = New System.Drawing.Point(463, 82)
        Me.pbt3imp_vari.Name = "pbt3imp_vari"
        Me.pbt3imp_vari.Size = New System.Drawing.Size(50, 20)
        Me.pbt3imp_vari.TabIndex = 99
        Me.pbt3imp_vari.Text = "0,00"
        '
        'pbt2imp_vari
        '
        Me.pbt2imp_vari.Location = New System.Drawing.Point(463, 56)
        Me.pbt2imp_vari.Name = "pbt2imp_vari"
        Me.pbt2imp_vari.Size = New System.Drawing.Size(50, 20)
        Me.pbt2imp_vari.TabIndex = 98
        Me.pbt2imp_vari.Text = "0,00"
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.Location = New System.Drawing.Point(446, 15)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(78, 12)
        Me.Label115.TabIndex = 97
        Me.Label115.Text = "Variación Importe"
        '
        'pbt1T
        '
        Me.pbt1T.Location = New System.Drawing.Point(378, 30)
        Me.pbt1T.Name = "pbt1T"
        Me.pbt1T.Size = New System.Drawing.Size(50, 20)
        Me.pbt1T.TabIndex = 96
        Me.pbt1T.Text = "10"
        '
        'pbt9T
        '
        Me.pbt9T.Location = New System.Drawing.Point(378, 237)
        Me.pbt9T.Name = "pbt9T"
        Me.pbt9T.Size = New System.Drawing.Size(50, 20)
        Me.pbt9T.TabIndex = 95
        Me.pbt9T.Text = "10"
        '
        'pbt8T
        '
        Me.pbt8T.Location = New System.Drawing.Point(378, 211)
        Me.pbt8T.Name = "pbt8T"
        Me.pbt8T.Size = New System.Drawing.Size(50, 20)
        Me.pbt8T.TabIndex = 94
        Me.pbt8T.Text = "10"
        '
        'pbt7T
        '
        Me.pbt7T.Location = New System.Drawing.Point(378, 185)
        Me.pbt7T.Name = "pbt7T"
        Me.pbt7T.Size = New System.Drawing.Size(50, 20)
        Me.pbt7T.TabIndex = 93
        Me.pbt7T.Text = "10"
        '
        'pbt6T
        '
        Me.pbt6T.Location = New System.Drawing.Point(378, 159)
        Me.pbt6T.Name = "pbt6T"
        Me.pbt6T.Size = New System.Drawing.Size(50, 20)
        Me.pbt6T.TabIndex = 92
        Me.pbt6T.Text = "10"
        '
        'pbt5T
        '
        Me.pbt5T.Location = New System.Drawing.Point(378, 133)
        Me.pbt5T.Name = "pbt5T"
        Me.pbt5T.Size = New System.Drawing.Size(50, 20)
        Me.pbt5T.TabIndex = 91
        Me.pbt5T.Text = "10"
        '
        'pbt4T
        '
        Me.pbt4T.Location = New System.Drawing.Point(378, 107)
        Me.pbt4T.Name = "pbt4T"
        Me.pbt4T.Size = New System.Drawing.Size(50, 20)
        Me.pbt4T.TabIndex = 90
        Me.pbt4T.Text = "10"
        '
        'pbt3T
        '
        Me.pbt3T.Location = New System.Drawing.Point(378, 81)
        Me.pbt3T.Name = "pbt3T"
        Me.pbt3T.Size = New System.Drawing.Size(50, 20)
        Me.pbt3T.TabIndex = 89
        Me.pbt3T.Text = "10"
        '
        'pbt2T
        '
        Me.pbt2T.Location = New System.Drawing.Point(378, 55)
        Me.pbt2T.Name = "pbt2T"
        Me.pbt2T.Size = New System.Drawing.Size(50, 20)
        Me.pbt2T.TabIndex = 88
        Me.pbt2T.Text = "10"
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.Location = New System.Drawing.Point(366, 15)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(74, 12)
        Me.Label114.TabIndex = 87
        Me.Label114.Text = "Minutos revisión"
        '
        'pbt1Umax
        '
        Me.pbt1Umax.Location = New System.Drawing.Point(296, 31)
        Me.pbt1Umax.Name = "pbt1Umax"
        Me.pbt1Umax.Size = New System.Drawing.Size(50, 20)
        Me.pbt1Umax.TabIndex = 86
        Me.pbt1Umax.Text = "10"
        '
        'pbt1Umin
        '
        Me.pbt1Umin.Location = New System.Drawing.Point(208, 30)
        Me.pbt1Umin.Name = "pbt1Umin"
        Me.pbt1Umin.Size = New System.Drawing.Size(50, 20)
        Me.pbt1Umin.TabIndex = 85
        Me.pbt1Umin.Text = "5"
        '
        'pbt9Umax
        '
        Me.pbt9Umax.Location = New System.Drawing.Point(296, 238)
        Me.pbt9Umax.Name = "pbt9Umax"
        Me.pbt9Umax.Size = New System.Drawing.Size(50, 20)
        Me.pbt9Umax.TabIndex = 84
        Me.pbt9Umax.Text = "10"
        '
        'pbt9Umin
        '
        Me.pbt9Umin.Location = New System.Drawing.Point(208, 237)
        Me.pbt9Umin.Name = "pbt9Umin"
        Me.pbt9Umin.Size = New System.Drawing.Size(50, 20)
        Me.pbt9Umin.TabIndex = 83
        Me.pbt9Umin.Text = "5"
        '
        'pbt8Umax
        '
        Me.pbt8Umax.Location = New System.Drawing.Point(296, 212)
        Me.pbt8Umax.Name = "pbt8Umax"
        Me.pbt8Umax.Size = New System.Drawing.Size(50, 20)
        Me.pbt8Umax.TabIndex = 82
        Me.pbt8Umax.Text = "10"
        '
        'pbt8Umin
        '
        Me.pbt8Umin.Location = New System.Drawing.Point(208, 211)
        Me.pbt8Umin.Name = "pbt8Umin"
        Me.pbt8Umin.Size = New System.Drawing.Size(50, 20)
        Me.pbt8Umin.TabIndex = 81
        Me.pbt8Umin.Text = "5"
        '
        'pbt7Umax
        '
        Me.pbt7Umax.Location = New System.Drawing.Point(296, 186)
        Me.pbt7Umax.Name = "pbt7Umax"
        Me.pbt7Umax.Size = New System.Drawing.Size(50, 20)
        Me.pbt7Umax.TabIndex = 80
        Me.pbt7Umax.Text = "10"
        '
        'pbt7Umin
        '
        Me.pbt7Umin.Location = New System.Drawing.Point(208, 185)
        Me.pbt7Umin.Name = "pbt7Umin"
        Me.pbt7Umin.Size = New System.Drawing.Size(50, 20)
        Me.pbt7Umin.TabIndex = 79
        Me.pbt7Umin.Text = "5"
        '
        'pbt6Umax
        '
        Me.pbt6Umax.Location = New System.Drawing.Point(296, 160)
        Me.pbt6Umax.Name = "pbt6Umax"
        Me.pbt6Umax.Size = New System.Drawing.Size(50, 20)
        Me.pbt6Umax.TabIndex = 78
        Me.pbt6Umax.Text = "10"
        '
        'pbt6Umin
        '
        Me.pbt6Umin.Location = New System.Drawing.Point(208, 159)
        Me.pbt6Umin.Name = "pbt6Umin"
        Me.pbt6Umin.Size = New System.Drawing.Size(50, 20)
        Me.pbt6Umin.TabIndex = 77
        Me.pbt6Umin.Text = "5"
        '
        'pbt5Umax
        '
        Me.pbt5Umax.Location = New System.Drawing.Point(296, 134)
        Me.pbt5Umax.Name = "pbt5Umax"
        Me.pbt5Umax.Size = New System.Drawing.Size(50, 20)
        Me.pbt5Umax.TabIndex = 76
        Me.pbt5Umax.Text = "10"
        '
        'pbt5Umin
        '
        Me.pbt5Umin.Location = New System.Drawing.Point(208, 133)
        Me.pbt5Umin.Name = "pbt5Umin"
        Me.pbt5Umin.Size = New System.Drawing.Size(50, 20)
        Me.pbt5Umin.TabIndex = 75
        Me.pbt5Umin.Text = "5"
        '
        'pbt4Umax
        '
        Me.pbt4Umax.Location = New System.Drawing.Point(296, 108)
        Me.pbt4Umax.Name = "pbt4Umax"
        Me.pbt4Umax.Size = New System.Drawing.Size(50, 20)
        Me.pbt4Umax.TabIndex = 74
        Me.pbt4Umax.Text = "10"
        '
        'pbt4Umin
        '
        Me.pbt4Umin.Location = New System.Drawing.Point(208, 107)
        Me.pbt4Umin.Name = "pbt4Umin"
        Me.pbt4Umin.Size = New System.Drawing.Size(50, 20)
        Me.pbt4Umin.TabIndex = 73
        Me.pbt4Umin.Text = "5"
        '
        'pbt3Umax
        '
        Me.pbt3Umax.Location = New System.Drawing.Point(296, 82)
        Me.pbt3Umax.Name = "pbt3Umax"
        Me.pbt3Umax.Size = New System.Drawing.Size(50, 20)
        Me.pbt3Umax.TabIndex = 72
        Me.pbt3Umax.Text = "10"
        '
        'pbt3Umin
        '
        Me.pbt3Umin.Location = New System.Drawing.Point(208, 81)
        Me.pbt3Umin.Name = "pbt3Umin"
        Me.pbt3Umin.Size = New System.Drawing.Size(50, 20)
        Me.pbt3Umin.TabIndex = 71
        Me.pbt3Umin.Text = "5"
        '
        'pbt2Umax
        '
        Me.pbt2Umax.Location = New System.Drawing.Point(296, 56)
        Me.pbt2Umax.Name = "pbt2Umax"
        Me.pbt2Umax.Size = New System.Drawing.Size(50, 20)
        Me.pbt2Umax.TabIndex = 70
        Me.pbt2Umax.Text = "10"
        '
        'pbt2Umin
        '
        Me.pbt2Umin.Location = New System.Drawing.Point(208, 55)
        Me.pbt2Umin.Name = "pbt2Umin"
        Me.pbt2Umin.Size = New System.Drawing.Size(50, 20)
        Me.pbt2Umin.TabIndex = 69
        Me.pbt2Umin.Text = "5"
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.Location = New System.Drawing.Point(281, 15)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(75, 12)
        Me.Label112.TabIndex = 68
        Me.Label112.Text = "Uni. Máx. subida"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.Location = New System.Drawing.Point(198, 15)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(72, 12)
        Me.Label113.TabIndex = 67
        Me.Label113.Text = "Uni. Min. bajada"
        '
        'pbt1max
        '
        Me.pbt1max.Location = New System.Drawing.Point(127, 30)
        Me.pbt1max.Name = "pbt1max"
        Me.pbt1max.Size = New System.Drawing.Size(50, 20)
        Me.pbt1max.TabIndex = 66
        Me.pbt1max.Text = "0,00"
        '
        'pbt1min
        '
        Me.pbt1min.Location = New System.Drawing.Point(53, 30)
        Me.pbt1min.Name = "pbt1min"
        Me.pbt1min.Size = New System.Drawing.Size(50, 20)
        Me.pbt1min.TabIndex = 65
        Me.pbt1min.Text = "0,00"
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.Location = New System.Drawing.Point(13, 240)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(13, 13)
        Me.Label100.TabIndex = 64
        Me.Label100.Text = "9"
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.Location = New System.Drawing.Point(13, 214)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(13, 13)
        Me.Label101.TabIndex = 63
        Me.Label101.Text = "8"
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.Location = New System.Drawing.Point(13, 188)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(13, 13)
        Me.Label102.TabIndex = 62
        Me.Label102.Text = "7"
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.Location = New System.Drawing.Point(13, 162)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(13, 13)
        Me.Label103.TabIndex = 61
        Me.Label103.Text = "6"
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.Location = New System.Drawing.Point(13, 136)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(13, 13)
        Me.Label104.TabIndex = 60
        Me.Label104.Text = "5"
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.Location = New System.Drawing.Point(13, 110)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(13, 13)
        Me.Label105.TabIndex = 59
        Me.Label105.Text = "4"
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Location = New System.Drawing.Point(13, 84)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(13, 13)
        Me.Label106.TabIndex = 58
        Me.Label106.Text = "3"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.Location = New System.Drawing.Point(13, 58)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(13, 13)
        Me.Label107.TabIndex = 57
        Me.Label107.Text = "2"
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.Location = New System.Drawing.Point(13, 32)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(13, 13)
        Me.Label108.TabIndex = 56
        Me.Label108.Text = "1"
        '
        'pbt9max
        '
        Me.pbt9max.Location = New System.Drawing.Point(127, 237)
        Me.pbt9max.Name = "pbt9max"
        Me.pbt9max.Size = New System.Drawing.Size(50, 20)
        Me.pbt9max.TabIndex = 55
        Me.pbt9max.Text = "0,00"
        '
        'pbt9min
        '
        Me.pbt9min.Location = New System.Drawing.Point(53, 237)
        Me.pbt9min.Name = "pbt9min"
        Me.pbt9min.Size = New System.Drawing.Size(50, 20)
        Me.pbt9min.TabIndex = 54
        Me.pbt9min.Text = "0,00"
        '
        'pbt8max
        '
        Me.pbt8max.Location = New System.Drawing.Point(127, 211)
        Me.pbt8max.Name = "pbt8max"
        Me.pbt8max.Size = New System.Drawing.Size(50, 20)
        Me.pbt8max.TabIndex = 53
        Me.pbt8max.Text = "0,00"
        '
        'pbt8min
        '
        Me.pbt8min.Location = New System.Drawing.Point(53, 211)
        Me.pbt8min.Name = "pbt8min"
        Me.pbt8min.Size = New System.Drawing.Size(50, 20)
        Me.pbt8min.TabIndex = 52
    End Sub
End Class
