Partial Class alta_articulo
    Inherits System.Windows.Forms.Form


    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.pbt8min.Text = "0,00"
        '
        'pbt7max
        '
        Me.pbt7max.Location = New System.Drawing.Point(127, 185)
        Me.pbt7max.Name = "pbt7max"
        Me.pbt7max.Size = New System.Drawing.Size(50, 20)
        Me.pbt7max.TabIndex = 51
        Me.pbt7max.Text = "0,00"
        '
        'pbt7min
        '
        Me.pbt7min.Location = New System.Drawing.Point(53, 185)
        Me.pbt7min.Name = "pbt7min"
        Me.pbt7min.Size = New System.Drawing.Size(50, 20)
        Me.pbt7min.TabIndex = 50
        Me.pbt7min.Text = "0,00"
        '
        'pbt6max
        '
        Me.pbt6max.Location = New System.Drawing.Point(127, 159)
        Me.pbt6max.Name = "pbt6max"
        Me.pbt6max.Size = New System.Drawing.Size(50, 20)
        Me.pbt6max.TabIndex = 49
        Me.pbt6max.Text = "0,00"
        '
        'pbt6min
        '
        Me.pbt6min.Location = New System.Drawing.Point(53, 159)
        Me.pbt6min.Name = "pbt6min"
        Me.pbt6min.Size = New System.Drawing.Size(50, 20)
        Me.pbt6min.TabIndex = 48
        Me.pbt6min.Text = "0,00"
        '
        'pbt5max
        '
        Me.pbt5max.Location = New System.Drawing.Point(127, 133)
        Me.pbt5max.Name = "pbt5max"
        Me.pbt5max.Size = New System.Drawing.Size(50, 20)
        Me.pbt5max.TabIndex = 47
        Me.pbt5max.Text = "0,00"
        '
        'pbt5min
        '
        Me.pbt5min.Location = New System.Drawing.Point(53, 133)
        Me.pbt5min.Name = "pbt5min"
        Me.pbt5min.Size = New System.Drawing.Size(50, 20)
        Me.pbt5min.TabIndex = 46
        Me.pbt5min.Text = "0,00"
        '
        'pbt4max
        '
        Me.pbt4max.Location = New System.Drawing.Point(127, 107)
        Me.pbt4max.Name = "pbt4max"
        Me.pbt4max.Size = New System.Drawing.Size(50, 20)
        Me.pbt4max.TabIndex = 45
        Me.pbt4max.Text = "0,00"
        '
        'pbt4min
        '
        Me.pbt4min.Location = New System.Drawing.Point(53, 107)
        Me.pbt4min.Name = "pbt4min"
        Me.pbt4min.Size = New System.Drawing.Size(50, 20)
        Me.pbt4min.TabIndex = 44
        Me.pbt4min.Text = "0,00"
        '
        'pbt3max
        '
        Me.pbt3max.Location = New System.Drawing.Point(127, 81)
        Me.pbt3max.Name = "pbt3max"
        Me.pbt3max.Size = New System.Drawing.Size(50, 20)
        Me.pbt3max.TabIndex = 43
        Me.pbt3max.Text = "0,00"
        '
        'pbt3min
        '
        Me.pbt3min.Location = New System.Drawing.Point(53, 81)
        Me.pbt3min.Name = "pbt3min"
        Me.pbt3min.Size = New System.Drawing.Size(50, 20)
        Me.pbt3min.TabIndex = 42
        Me.pbt3min.Text = "0,00"
        '
        'pbt2max
        '
        Me.pbt2max.Location = New System.Drawing.Point(127, 55)
        Me.pbt2max.Name = "pbt2max"
        Me.pbt2max.Size = New System.Drawing.Size(50, 20)
        Me.pbt2max.TabIndex = 41
        Me.pbt2max.Text = "0,00"
        '
        'pbt2min
        '
        Me.pbt2min.Location = New System.Drawing.Point(53, 55)
        Me.pbt2min.Name = "pbt2min"
        Me.pbt2min.Size = New System.Drawing.Size(50, 20)
        Me.pbt2min.TabIndex = 40
        Me.pbt2min.Text = "0,00"
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.Location = New System.Drawing.Point(121, 15)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(76, 12)
        Me.Label109.TabIndex = 39
        Me.Label109.Text = "Incremento Max."
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.Location = New System.Drawing.Point(45, 15)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(74, 12)
        Me.Label110.TabIndex = 38
        Me.Label110.Text = "Descuento Max."
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.Location = New System.Drawing.Point(7, 14)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(32, 13)
        Me.Label111.TabIndex = 37
        Me.Label111.Text = "Tarifa"
        '
        'TabPage10
        '
        Me.TabPage10.Controls.Add(Me.DR)
        Me.TabPage10.Controls.Add(Me.Label121)
        Me.TabPage10.Controls.Add(Me.MR)
        Me.TabPage10.Controls.Add(Me.Label120)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(920, 310)
        Me.TabPage10.TabIndex = 9
        Me.TabPage10.Text = "Pirotecnia"
        Me.TabPage10.UseVisualStyleBackColor = True
        '
        'DR
        '
        Me.DR.FormattingEnabled = True
        Me.DR.Items.AddRange(New Object() {"-", "1.1", "1.2", "1.3", "1.4", "1.5", "1.6"})
        Me.DR.Location = New System.Drawing.Point(235, 59)
        Me.DR.Name = "DR"
        Me.DR.Size = New System.Drawing.Size(46, 21)
        Me.DR.TabIndex = 3
        Me.DR.Text = "-"
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.Location = New System.Drawing.Point(13, 62)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(95, 13)
        Me.Label121.TabIndex = 2
        Me.Label121.Text = "División de Riesgo"
        '
        'MR
        '
        Me.MR.Location = New System.Drawing.Point(235, 22)
        Me.MR.Name = "MR"
        Me.MR.Size = New System.Drawing.Size(46, 20)
        Me.MR.TabIndex = 1
        Me.MR.Text = "0"
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.Location = New System.Drawing.Point(13, 29)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(206, 13)
        Me.Label120.TabIndex = 0
        Me.Label120.Text = "Cantidad de Materia Reglamentada (M.R.)"
        '
        'TabPage11
        '
        Me.TabPage11.Controls.Add(Me.cant_Art)
        Me.TabPage11.Controls.Add(Me.desc_art)
        Me.TabPage11.Controls.Add(Me.id_Art)
        Me.TabPage11.Controls.Add(Me.id_lote)
        Me.TabPage11.Controls.Add(Me.Label126)
        Me.TabPage11.Controls.Add(Me.Label125)
        Me.TabPage11.Controls.Add(Me.Label124)
        Me.TabPage11.Controls.Add(Me.Label123)
        Me.TabPage11.Controls.Add(Me.Button26)
        Me.TabPage11.Controls.Add(Me.Button25)
        Me.TabPage11.Controls.Add(Me.Button24)
        Me.TabPage11.Controls.Add(Me.DataGrid4)
        Me.TabPage11.Controls.Add(Me.Label122)
        Me.TabPage11.Location = New System.Drawing.Point(4, 22)
        Me.TabPage11.Name = "TabPage11"
        Me.TabPage11.Size = New System.Drawing.Size(920, 310)
        Me.TabPage11.TabIndex = 10
        Me.TabPage11.Text = "Lote"
        Me.TabPage11.UseVisualStyleBackColor = True
        '
        'cant_Art
        '
        Me.cant_Art.Location = New System.Drawing.Point(532, 145)
        Me.cant_Art.Name = "cant_Art"
        Me.cant_Art.Size = New System.Drawing.Size(77, 20)
        Me.cant_Art.TabIndex = 141
        '
        'desc_art
        '
        Me.desc_art.AutoSize = True
        Me.desc_art.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.desc_art.Location = New System.Drawing.Point(529, 121)
        Me.desc_art.Name = "desc_art"
        Me.desc_art.Size = New System.Drawing.Size(11, 13)
        Me.desc_art.TabIndex = 140
        Me.desc_art.Text = "-"
        '
        'id_Art
        '
        Me.id_Art.AutoSize = True
        Me.id_Art.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.id_Art.Location = New System.Drawing.Point(529, 93)
        Me.id_Art.Name = "id_Art"
        Me.id_Art.Size = New System.Drawing.Size(11, 13)
        Me.id_Art.TabIndex = 139
        Me.id_Art.Text = "-"
        '
        'id_lote
        '
        Me.id_lote.AutoSize = True
        Me.id_lote.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.id_lote.Location = New System.Drawing.Point(529, 66)
        Me.id_lote.Name = "id_lote"
        Me.id_lote.Size = New System.Drawing.Size(8, 9)
        Me.id_lote.TabIndex = 138
        Me.id_lote.Text = "-"
        Me.id_lote.Visible = False
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.Location = New System.Drawing.Point(452, 153)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(49, 13)
        Me.Label126.TabIndex = 137
        Me.Label126.Text = "Cantidad"
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.Location = New System.Drawing.Point(452, 121)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(63, 13)
        Me.Label125.TabIndex = 136
        Me.Label125.Text = "Descripcion"
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.Location = New System.Drawing.Point(452, 66)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(49, 9)
        Me.Label124.TabIndex = 135
        Me.Label124.Text = "ID Linea Lote"
        Me.Label124.Visible = False
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.Location = New System.Drawing.Point(452, 93)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(34, 13)
        Me.Label123.TabIndex = 134
        Me.Label123.Text = "ID Art"
        '
        'Button26
        '
        Me.Button26.Location = New System.Drawing.Point(455, 193)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(98, 23)
        Me.Button26.TabIndex = 133
        Me.Button26.Text = "Modificar"
        Me.Button26.UseVisualStyleBackColor = True
        '
        'Button25
        '
        Me.Button25.Location = New System.Drawing.Point(585, 26)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(98, 23)
        Me.Button25.TabIndex = 132
        Me.Button25.Text = "Eliminar"
        Me.Button25.UseVisualStyleBackColor = True
        '
        'Button24
        '
        Me.Button24.Location = New System.Drawing.Point(455, 26)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(98, 23)
        Me.Button24.TabIndex = 131
        Me.Button24.Text = "Añadir"
        Me.Button24.UseVisualStyleBackColor = True
        '
        'DataGrid4
        '
        Me.DataGrid4.AllowUserToAddRows = False
        Me.DataGrid4.AllowUserToDeleteRows = False
        Me.DataGrid4.AllowUserToOrderColumns = True
        Me.DataGrid4.BackgroundColor = System.Drawing.Color.White
        Me.DataGrid4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGrid4.Location = New System.Drawing.Point(16, 26)
        Me.DataGrid4.Name = "DataGrid4"
        Me.DataGrid4.ReadOnly = True
        Me.DataGrid4.Size = New System.Drawing.Size(376, 236)
        Me.DataGrid4.TabIndex = 130
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.Location = New System.Drawing.Point(13, 10)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(88, 13)
        Me.Label122.TabIndex = 0
        Me.Label122.Text = "Articulos del Lote"
        '
        'TabPage12
        '
        Me.TabPage12.Controls.Add(Me.n_tratamiento)
        Me.TabPage12.Controls.Add(Me.Label141)
        Me.TabPage12.Controls.Add(Me.id_tra)
        Me.TabPage12.Controls.Add(Me.Label142)
        Me.TabPage12.Controls.Add(Me.Button27)
        Me.TabPage12.Controls.Add(Me.Button28)
        Me.TabPage12.Controls.Add(Me.Button29)
        Me.TabPage12.Controls.Add(Me.DataGrid5)
        Me.TabPage12.Controls.Add(Me.Label140)
        Me.TabPage12.Controls.Add(Me.especie)
        Me.TabPage12.Controls.Add(Me.Label139)
        Me.TabPage12.Controls.Add(Me.p_tratamiento)
        Me.TabPage12.Controls.Add(Me.Label138)
        Me.TabPage12.Controls.Add(Me.t_e_l)
        Me.TabPage12.Controls.Add(Me.t_e_c_h)
        Me.TabPage12.Controls.Add(Me.Label137)
        Me.TabPage12.Controls.Add(Me.Label136)
        Me.TabPage12.Controls.Add(Me.Label135)
        Me.TabPage12.Location = New System.Drawing.Point(4, 22)
        Me.TabPage12.Name = "TabPage12"
        Me.TabPage12.Size = New System.Drawing.Size(920, 310)
        Me.TabPage12.TabIndex = 11
        Me.TabPage12.Text = "Veterinario"
        Me.TabPage12.UseVisualStyleBackColor = True
        '
        'n_tratamiento
        '
        Me.n_tratamiento.Location = New System.Drawing.Point(461, 33)
        Me.n_tratamiento.Name = "n_tratamiento"
        Me.n_tratamiento.Size = New System.Drawing.Size(186, 20)
        Me.n_tratamiento.TabIndex = 142
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.Location = New System.Drawing.Point(445, 17)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(134, 13)
        Me.Label141.TabIndex = 141
        Me.Label141.Text = "Naturaleza del Tratamiento"
        '
        'id_tra
        '
        Me.id_tra.AutoSize = True
        Me.id_tra.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.id_tra.Location = New System.Drawing.Point(523, 92)
        Me.id_tra.Name = "id_tra"
        Me.id_tra.Size = New System.Drawing.Size(8, 9)
        Me.id_tra.TabIndex = 140
        Me.id_tra.Text = "-"
        Me.id_tra.Visible = False
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label142.Location = New System.Drawing.Point(446, 92)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(56, 9)
        Me.Label142.TabIndex = 139
        Me.Label142.Text = "ID Tratamiento"
        Me.Label142.Visible = False
        '
        'Button27
        '
        Me.Button27.Location = New System.Drawing.Point(443, 274)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(98, 23)
        Me.Button27.TabIndex = 138
        Me.Button27.Text = "Modificar"
        Me.Button27.UseVisualStyleBackColor = True
        '
        'Button28
        '
        Me.Button28.Location = New System.Drawing.Point(575, 59)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(98, 23)
        Me.Button28.TabIndex = 137
        Me.Button28.Text = "Eliminar"
        Me.Button28.UseVisualStyleBackColor = True
        '
        'Button29
        '
        Me.Button29.Location = New System.Drawing.Point(445, 59)
        Me.Button29.Name = "Button29"
        Me.Button29.Size = New System.Drawing.Size(98, 23)
        Me.Button29.TabIndex = 136
        Me.Button29.Text = "Añadir"
        Me.Button29.UseVisualStyleBackColor = True
        '
        'DataGrid5
        '
        Me.DataGrid5.AllowUserToAddRows = False
        Me.DataGrid5.AllowUserToDeleteRows = False
        Me.DataGrid5.AllowUserToOrderColumns = True
        Me.DataGrid5.BackgroundColor = System.Drawing.Color.White
        Me.DataGrid5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGrid5.Location = New System.Drawing.Point(18, 61)
        Me.DataGrid5.Name = "DataGrid5"
        Me.DataGrid5.ReadOnly = True
        Me.DataGrid5.Size = New System.Drawing.Size(376, 236)
        Me.DataGrid5.TabIndex = 135
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.Location = New System.Drawing.Point(15, 45)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(107, 13)
        Me.Label140.TabIndex = 134
        Me.Label140.Text = "Tipos de Tratamiento"
        '
        'especie
        '
        Me.especie.Location = New System.Drawing.Point(458, 248)
        Me.especie.Name = "especie"
        Me.especie.Size = New System.Drawing.Size(83, 20)
        Me.especie.TabIndex = 8
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(445, 226)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(45, 13)
        Me.Label139.TabIndex = 7
        Me.Label139.Text = "Especie"
        '
        'p_tratamiento
        '
        Me.p_tratamiento.Location = New System.Drawing.Point(461, 202)
        Me.p_tratamiento.Name = "p_tratamiento"
        Me.p_tratamiento.Size = New System.Drawing.Size(269, 20)
        Me.p_tratamiento.TabIndex = 6
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(445, 186)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(111, 13)
        Me.Label138.TabIndex = 5
        Me.Label138.Text = "Pauta del Tratamiento"
        '
        't_e_l
        '
        Me.t_e_l.Location = New System.Drawing.Point(547, 156)
        Me.t_e_l.Name = "t_e_l"
        Me.t_e_l.Size = New System.Drawing.Size(47, 20)
        Me.t_e_l.TabIndex = 4
        '
        't_e_c_h
        '
        Me.t_e_c_h.Location = New System.Drawing.Point(547, 130)
        Me.t_e_c_h.Name = "t_e_c_h"
        Me.t_e_c_h.Size = New System.Drawing.Size(47, 20)
        Me.t_e_c_h.TabIndex = 3
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(455, 159)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(40, 13)
        Me.Label137.TabIndex = 2
        Me.Label137.Text = "Leche:"
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(455, 133)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(86, 13)
        Me.Label136.TabIndex = 1
        Me.Label136.Text = "Carne / Huevos:"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(442, 107)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(92, 13)
        Me.Label135.TabIndex = 0
        Me.Label135.Text = "Tiempo de espera"
        '
        'TabPage13
        '
        Me.TabPage13.Controls.Add(Me.Label150)
        Me.TabPage13.Controls.Add(Me.GroupBox2)
        Me.TabPage13.Controls.Add(Me.Añadir)
        Me.TabPage13.Controls.Add(Me.DataGridView2)
        Me.TabPage13.Controls.Add(Me.DataGridView1)
        Me.TabPage13.Location = New System.Drawing.Point(4, 22)
        Me.TabPage13.Name = "TabPage13"
        Me.TabPage13.Size = New System.Drawing.Size(920, 310)
        Me.TabPage13.TabIndex = 12
        Me.TabPage13.Text = "Tallas/Colores"
        Me.TabPage13.UseVisualStyleBackColor = True
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.ForeColor = System.Drawing.Color.Red
        Me.Label150.Location = New System.Drawing.Point(242, 288)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(440, 13)
        Me.Label150.TabIndex = 369
        Me.Label150.Text = "Define las opciones de las tallas y colores desde el menu de configuracion (Talla" & _
    "s / Colores)"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.c_ingtc)
        Me.GroupBox2.Controls.Add(Me.Button32)
        Me.GroupBox2.Controls.Add(Me.Button31)
        Me.GroupBox2.Controls.Add(Me.cbpm)
        Me.GroupBox2.Controls.Add(Me.ccolorm)
        Me.GroupBox2.Controls.Add(Me.ttallam)
        Me.GroupBox2.Controls.Add(Me.Label146)
        Me.GroupBox2.Controls.Add(Me.Label147)
        Me.GroupBox2.Controls.Add(Me.Label148)
        Me.GroupBox2.Location = New System.Drawing.Point(655, 13)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(259, 272)
        Me.GroupBox2.TabIndex = 368
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Modificar / Eliminar"
        '
        'c_ingtc
        '
        Me.c_ingtc.AutoSize = True
        Me.c_ingtc.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.c_ingtc.Location = New System.Drawing.Point(6, 16)
        Me.c_ingtc.Name = "c_ingtc"
        Me.c_ingtc.Size = New System.Drawing.Size(8, 9)
        Me.c_ingtc.TabIndex = 370
        Me.c_ingtc.Text = "-"
        '
        'Button32
        '
        Me.Button32.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button32.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button32.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button32.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button32.Location = New System.Drawing.Point(135, 198)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(118, 25)
        Me.Button32.TabIndex = 369
        Me.Button32.Text = "Eliminar"
        Me.Button32.UseVisualStyleBackColor = False
        '
        'Button31
        '
        Me.Button31.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button31.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button31.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button31.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button31.Location = New System.Drawing.Point(6, 198)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(123, 25)
        Me.Button31.TabIndex = 367
        Me.Button31.Text = "Modificar"
        Me.Button31.UseVisualStyleBackColor = False
        '
        'cbpm
        '
        Me.cbpm.Enabled = False
        Me.cbpm.Location = New System.Drawing.Point(9, 163)
        Me.cbpm.MaxLength = 50
        Me.cbpm.Name = "cbpm"
        Me.cbpm.Size = New System.Drawing.Size(228, 20)
        Me.cbpm.TabIndex = 367
        '
        'ccolorm
        '
        Me.ccolorm.FormattingEnabled = True
        Me.ccolorm.Location = New System.Drawing.Point(9, 106)
        Me.ccolorm.Name = "ccolorm"
        Me.ccolorm.Size = New System.Drawing.Size(167, 21)
        Me.ccolorm.TabIndex = 91
        Me.ccolorm.Text = "Seleccione Color"
        '
        'ttallam
        '
        Me.ttallam.FormattingEnabled = True
        Me.ttallam.Location = New System.Drawing.Point(8, 54)
        Me.ttallam.Name = "ttallam"
        Me.ttallam.Size = New System.Drawing.Size(167, 21)
        Me.ttallam.TabIndex = 90
        Me.ttallam.Text = "Seleccione Talla"
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.Location = New System.Drawing.Point(6, 147)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(104, 13)
        Me.Label146.TabIndex = 87
        Me.Label146.Text = "Codigo barras propio"
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.Location = New System.Drawing.Point(5, 90)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(31, 13)
        Me.Label147.TabIndex = 86
        Me.Label147.Text = "Color"
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.Location = New System.Drawing.Point(6, 38)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(30, 13)
        Me.Label148.TabIndex = 85
        Me.Label148.Text = "Talla"
        '
        'Añadir
        '
        Me.Añadir.Controls.Add(Me.Button30)
        Me.Añadir.Controls.Add(Me.cbp)
        Me.Añadir.Controls.Add(Me.ccolor)
        Me.Añadir.Controls.Add(Me.ttalla)
        Me.Añadir.Controls.Add(Me.Label145)
        Me.Añadir.Controls.Add(Me.Label144)
        Me.Añadir.Controls.Add(Me.Label143)
        Me.Añadir.Location = New System.Drawing.Point(5, 13)
        Me.Añadir.Name = "Añadir"
        Me.Añadir.Size = New System.Drawing.Size(259, 272)
        Me.Añadir.TabIndex = 86
        Me.Añadir.TabStop = False
        Me.Añadir.Text = "Añadir"
        '
        'Button30
        '
        Me.Button30.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button30.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button30.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button30.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button30.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button30.Location = New System.Drawing.Point(11, 198)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(153, 25)
        Me.Button30.TabIndex = 367
        Me.Button30.Text = "Añadir"
        Me.Button30.UseVisualStyleBackColor = False
        '
        'cbp
        '
        Me.cbp.Enabled = False
        Me.cbp.Location = New System.Drawing.Point(9, 163)
        Me.cbp.MaxLength = 50
        Me.cbp.Name = "cbp"
        Me.cbp.Size = New System.Drawing.Size(228, 20)
        Me.cbp.TabIndex = 367
        '
        'ccolor
        '
        Me.ccolor.FormattingEnabled = True
        Me.ccolor.Location = New System.Drawing.Point(9, 106)
        Me.ccolor.Name = "ccolor"
        Me.ccolor.Size = New System.Drawing.Size(167, 21)
        Me.ccolor.TabIndex = 91
        Me.ccolor.Text = "Seleccione Color"
        '
        'ttalla
        '
        Me.ttalla.FormattingEnabled = True
        Me.ttalla.Location = New System.Drawing.Point(8, 54)
        Me.ttalla.Name = "ttalla"
        Me.ttalla.Size = New System.Drawing.Size(167, 21)
        Me.ttalla.TabIndex = 90
        Me.ttalla.Text = "Seleccione Talla"
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.Location = New System.Drawing.Point(6, 147)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(104, 13)
        Me.Label145.TabIndex = 87
        Me.Label145.Text = "Codigo barras propio"
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.Location = New System.Drawing.Point(5, 90)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(31, 13)
        Me.Label144.TabIndex = 86
        Me.Label144.Text = "Color"
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.Location = New System.Drawing.Point(6, 38)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(30, 13)
        Me.Label143.TabIndex = 85
        Me.Label143.Text = "Talla"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView2.Location = New System.Drawing.Point(462, 32)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        Me.DataGridView2.Size = New System.Drawing.Size(187, 235)
        Me.DataGridView2.TabIndex = 84
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.Location = New System.Drawing.Point(269, 32)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.Size = New System.Drawing.Size(187, 235)
        Me.DataGridView1.TabIndex = 83
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(185, 169)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(63, 13)
        Me.Label11.TabIndex = 39
        Me.Label11.Text = "Tipo de IVA"
        '
        'iva
        '
        Me.iva.FormattingEnabled = True
        Me.iva.Items.AddRange(New Object() {"0", "21", "10", "4", "21", "22", "0", "5"})
        Me.iva.Location = New System.Drawing.Point(262, 166)
        Me.iva.Name = "iva"
        Me.iva.Size = New System.Drawing.Size(42, 21)
        Me.iva.TabIndex = 38
        Me.iva.Text = "Set"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(369, 5)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(42, 13)
        Me.Label31.TabIndex = 40
        Me.Label31.Text = "Familia:"
        '
        'fam1
        '
        Me.fam1.BackColor = System.Drawing.Color.LightCoral
        Me.fam1.FormattingEnabled = True
        Me.fam1.Location = New System.Drawing.Point(371, 20)
        Me.fam1.Name = "fam1"
        Me.fam1.Size = New System.Drawing.Size(167, 21)
        Me.fam1.TabIndex = 41
        '
        'nom2
        '
        Me.nom2.AutoSize = True
        Me.nom2.Location = New System.Drawing.Point(280, 150)
        Me.nom2.Name = "nom2"
        Me.nom2.Size = New System.Drawing.Size(16, 13)
        Me.nom2.TabIndex = 43
        Me.nom2.Text = "---"
        Me.nom2.Visible = False
        '
        'fam2
        '
        Me.fam2.FormattingEnabled = True
        Me.fam2.Location = New System.Drawing.Point(371, 43)
        Me.fam2.Name = "fam2"
        Me.fam2.Size = New System.Drawing.Size(167, 21)
        Me.fam2.TabIndex = 44
        '
        'fam3
        '
        Me.fam3.FormattingEnabled = True
        Me.fam3.Location = New System.Drawing.Point(371, 66)
        Me.fam3.Name = "fam3"
        Me.fam3.Size = New System.Drawing.Size(167, 21)
        Me.fam3.TabIndex = 45
        '
        'fam4
        '
        Me.fam4.FormattingEnabled = True
        Me.fam4.Location = New System.Drawing.Point(371, 89)
        Me.fam4.Name = "fam4"
        Me.fam4.Size = New System.Drawing.Size(167, 21)
        Me.fam4.TabIndex = 46
        '
        'fam5
        '
        Me.fam5.FormattingEnabled = True
        Me.fam5.Location = New System.Drawing.Point(371, 112)
        Me.fam5.Name = "fam5"
        Me.fam5.Size = New System.Drawing.Size(167, 21)
        Me.fam5.TabIndex = 47
        '
        'fam9
        '
        Me.fam9.FormattingEnabled = True
        Me.fam9.Location = New System.Drawing.Point(371, 204)
        Me.fam9.Name = "fam9"
        Me.fam9.Size = New System.Drawing.Size(167, 21)
        Me.fam9.TabIndex = 51
        '
        'fam8
        '
        Me.fam8.FormattingEnabled = True
        Me.fam8.Location = New System.Drawing.Point(371, 181)
        Me.fam8.Name = "fam8"
        Me.fam8.Size = New System.Drawing.Size(167, 21)
        Me.fam8.TabIndex = 50
        '
        'fam7
        '
        Me.fam7.FormattingEnabled = True
        Me.fam7.Location = New System.Drawing.Point(371, 158)
        Me.fam7.Name = "fam7"
        Me.fam7.Size = New System.Drawing.Size(167, 21)
        Me.fam7.TabIndex = 49
        '
        'fam6
        '
        Me.fam6.FormattingEnabled = True
        Me.fam6.Location = New System.Drawing.Point(371, 135)
        Me.fam6.Name = "fam6"
        Me.fam6.Size = New System.Drawing.Size(167, 21)
        Me.fam6.TabIndex = 48
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button6.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.ForeColor = System.Drawing.Color.Red
        Me.Button6.Location = New System.Drawing.Point(720, 23)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(153, 21)
        Me.Button6.TabIndex = 53
        Me.Button6.Text = "Seleccionar"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button7.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Location = New System.Drawing.Point(720, 46)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(153, 21)
        Me.Button7.TabIndex = 54
        Me.Button7.Text = "Seleccionar"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button8.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Location = New System.Drawing.Point(720, 69)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(153, 21)
        Me.Button8.TabIndex = 55
        Me.Button8.Text = "Seleccionar"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button9.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Location = New System.Drawing.Point(720, 138)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(153, 21)
        Me.Button9.TabIndex = 58
        Me.Button9.Text = "Seleccionar"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button10.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Location = New System.Drawing.Point(720, 115)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(153, 21)
        Me.Button10.TabIndex = 57
        Me.Button10.Text = "Seleccionar"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button11.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button11.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Location = New System.Drawing.Point(720, 92)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(153, 21)
        Me.Button11.TabIndex = 56
        Me.Button11.Text = "Seleccionar"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button12.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button12.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button12.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Location = New System.Drawing.Point(720, 207)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(153, 21)
        Me.Button12.TabIndex = 61
        Me.Button12.Text = "Seleccionar"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button13.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button13.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button13.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Location = New System.Drawing.Point(720, 184)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(153, 21)
        Me.Button13.TabIndex = 60
        Me.Button13.Text = "Seleccionar"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button14.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button14.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button14.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Location = New System.Drawing.Point(720, 161)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(153, 21)
        Me.Button14.TabIndex = 59
        Me.Button14.Text = "Seleccionar"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button15.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button15.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button15.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.Location = New System.Drawing.Point(720, 230)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(153, 21)
        Me.Button15.TabIndex = 63
        Me.Button15.Text = "Seleccionar"
        Me.Button15.UseVisualStyleBackColor = False
        '
        'fam10
        '
        Me.fam10.FormattingEnabled = True
        Me.fam10.Location = New System.Drawing.Point(371, 227)
        Me.fam10.Name = "fam10"
        Me.fam10.Size = New System.Drawing.Size(167, 21)
        Me.fam10.TabIndex = 62
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.BackColor = System.Drawing.Color.Transparent
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.Location = New System.Drawing.Point(7, 100)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(91, 13)
        Me.Label71.TabIndex = 65
        Me.Label71.Text = "Codigo de Barras:"
        '
        'codigo_de_barras
        '
        Me.codigo_de_barras.Location = New System.Drawing.Point(101, 97)
        Me.codigo_de_barras.MaxLength = 50
        Me.codigo_de_barras.Name = "codigo_de_barras"
        Me.codigo_de_barras.Size = New System.Drawing.Size(228, 20)
        Me.codigo_de_barras.TabIndex = 64
        '
        'nfam
        '
        Me.nfam.AutoSize = True
        Me.nfam.BackColor = System.Drawing.Color.Transparent
        Me.nfam.Location = New System.Drawing.Point(355, 35)
        Me.nfam.Name = "nfam"
        Me.nfam.Size = New System.Drawing.Size(10, 13)
        Me.nfam.TabIndex = 66
        Me.nfam.Text = "-"
        Me.nfam.Visible = False
        '
        'pos2
        '
        Me.pos2.Enabled = False
        Me.pos2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pos2.Location = New System.Drawing.Point(907, 48)
        Me.pos2.Name = "pos2"
        Me.pos2.Size = New System.Drawing.Size(25, 18)
        Me.pos2.TabIndex = 68
        '
        'pag2
        '
        Me.pag2.Enabled = False
        Me.pag2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pag2.Location = New System.Drawing.Point(876, 48)
        Me.pag2.Name = "pag2"
        Me.pag2.Size = New System.Drawing.Size(25, 18)
        Me.pag2.TabIndex = 67
        '
        'pos3
        '
        Me.pos3.Enabled = False
        Me.pos3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pos3.Location = New System.Drawing.Point(907, 71)
        Me.pos3.Name = "pos3"
        Me.pos3.Size = New System.Drawing.Size(25, 18)
        Me.pos3.TabIndex = 70
        '
        'pag3
        '
        Me.pag3.Enabled = False
        Me.pag3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pag3.Location = New System.Drawing.Point(876, 71)
        Me.pag3.Name = "pag3"
        Me.pag3.Size = New System.Drawing.Size(25, 18)
        Me.pag3.TabIndex = 69
        '
        'pos4
        '
        Me.pos4.Enabled = False
        Me.pos4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pos4.Location = New System.Drawing.Point(907, 94)
        Me.pos4.Name = "pos4"
        Me.pos4.Size = New System.Drawing.Size(25, 18)
        Me.pos4.TabIndex = 72
        '
        'pag4
        '
        Me.pag4.Enabled = False
        Me.pag4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pag4.Location = New System.Drawing.Point(876, 94)
        Me.pag4.Name = "pag4"
        Me.pag4.Size = New System.Drawing.Size(25, 18)
        Me.pag4.TabIndex = 71
        '
        'pos5
        '
        Me.pos5.Enabled = False
        Me.pos5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pos5.Location = New System.Drawing.Point(907, 116)
        Me.pos5.Name = "pos5"
        Me.pos5.Size = New System.Drawing.Size(25, 18)
        Me.pos5.TabIndex = 74
        '
        'pag5
        '
        Me.pag5.Enabled = False
        Me.pag5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pag5.Location = New System.Drawing.Point(876, 116)
        Me.pag5.Name = "pag5"
        Me.pag5.Size = New System.Drawing.Size(25, 18)
        Me.pag5.TabIndex = 73
        '
        'pos6
        '
        Me.pos6.Enabled = False
        Me.pos6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pos6.Location = New System.Drawing.Point(907, 139)
        Me.pos6.Name = "pos6"
        Me.pos6.Size = New System.Drawing.Size(25, 18)
        Me.pos6.TabIndex = 76
        '
        'pag6
        '
        Me.pag6.Enabled = False
        Me.pag6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pag6.Location = New System.Drawing.Point(876, 139)
        Me.pag6.Name = "pag6"
        Me.pag6.Size = New System.Drawing.Size(25, 18)
        Me.pag6.TabIndex = 75
        '
        'pos7
        '
        Me.pos7.Enabled = False
        Me.pos7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pos7.Location = New System.Drawing.Point(907, 162)
        Me.pos7.Name = "pos7"
        Me.pos7.Size = New System.Drawing.Size(25, 18)
        Me.pos7.TabIndex = 78
        '
        'pag7
        '
        Me.pag7.Enabled = False
        Me.pag7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pag7.Location = New System.Drawing.Point(876, 162)
        Me.pag7.Name = "pag7"
        Me.pag7.Size = New System.Drawing.Size(25, 18)
        Me.pag7.TabIndex = 77
        '
        'pos8
        '
        Me.pos8.Enabled = False
        Me.pos8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pos8.Location = New System.Drawing.Point(907, 185)
        Me.pos8.Name = "pos8"
        Me.pos8.Size = New System.Drawing.Size(25, 18)
        Me.pos8.TabIndex = 80
        '
        'pag8
        '
        Me.pag8.Enabled = False
        Me.pag8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pag8.Location = New System.Drawing.Point(876, 185)
        Me.pag8.Name = "pag8"
        Me.pag8.Size = New System.Drawing.Size(25, 18)
        Me.pag8.TabIndex = 79
        '
        'pos9
        '
        Me.pos9.Enabled = False
        Me.pos9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pos9.Location = New System.Drawing.Point(907, 209)
        Me.pos9.Name = "pos9"
        Me.pos9.Size = New System.Drawing.Size(25, 18)
        Me.pos9.TabIndex = 82
        '
        'pag9
        '
        Me.pag9.Enabled = False
        Me.pag9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pag9.Location = New System.Drawing.Point(876, 209)
        Me.pag9.Name = "pag9"
        Me.pag9.Size = New System.Drawing.Size(25, 18)
        Me.pag9.TabIndex = 81
        '
        'pos10
        '
        Me.pos10.Enabled = False
        Me.pos10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pos10.Location = New System.Drawing.Point(907, 230)
        Me.pos10.Name = "pos10"
        Me.pos10.Size = New System.Drawing.Size(25, 18)
        Me.pos10.TabIndex = 84
        '
        'pag10
        '
        Me.pag10.Enabled = False
        Me.pag10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.pag10.Location = New System.Drawing.Point(876, 230)
        Me.pag10.Name = "pag10"
        Me.pag10.Size = New System.Drawing.Size(25, 18)
        Me.pag10.TabIndex = 83
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(181, 30)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(60, 13)
        Me.Label6.TabIndex = 86
        Me.Label6.Text = "Fabricante:"
        '
        'Fabricante
        '
        Me.Fabricante.Location = New System.Drawing.Point(234, 25)
        Me.Fabricante.Name = "Fabricante"
        Me.Fabricante.Size = New System.Drawing.Size(98, 20)
        Me.Fabricante.TabIndex = 85
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.White
        Me.Label72.Location = New System.Drawing.Point(12, 119)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(11, 13)
        Me.Label72.TabIndex = 87
        Me.Label72.Text = "-"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'prove
        '
        Me.prove.FormattingEnabled = True
        Me.prove.Location = New System.Drawing.Point(137, 49)
        Me.prove.Name = "prove"
        Me.prove.Size = New System.Drawing.Size(167, 21)
        Me.prove.TabIndex = 89
        Me.prove.Text = "Seleccione Proveedor"
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.Black
        Me.Label78.Location = New System.Drawing.Point(8, 52)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(59, 13)
        Me.Label78.TabIndex = 88
        Me.Label78.Text = "Proveedor:"
        '
        'cod_prove
        '
        Me.cod_prove.Location = New System.Drawing.Point(86, 49)
        Me.cod_prove.MaxLength = 6
        Me.cod_prove.Name = "cod_prove"
        Me.cod_prove.Size = New System.Drawing.Size(45, 20)
        Me.cod_prove.TabIndex = 90
        Me.cod_prove.Text = "000000"
        '
        'n_max_art
        '
        Me.n_max_art.AutoSize = True
        Me.n_max_art.BackColor = System.Drawing.Color.White
        Me.n_max_art.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.n_max_art.Location = New System.Drawing.Point(320, 5)
        Me.n_max_art.Name = "n_max_art"
        Me.n_max_art.Size = New System.Drawing.Size(47, 15)
        Me.n_max_art.TabIndex = 114
        Me.n_max_art.Text = "Ilimitado"
        '
        'Label84
        '
        Me.Label84.BackColor = System.Drawing.Color.White
        Me.Label84.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label84.Location = New System.Drawing.Point(138, 5)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(127, 15)
        Me.Label84.TabIndex = 113
        Me.Label84.Text = "Nº Maximo de Articulos"
        Me.Label84.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button19
        '
        Me.Button19.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button19.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button19.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button19.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button19.ForeColor = System.Drawing.Color.DarkGreen
        Me.Button19.Location = New System.Drawing.Point(919, 0)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(27, 23)
        Me.Button19.TabIndex = 366
        Me.Button19.Text = "?"
        Me.Button19.UseVisualStyleBackColor = False
        '
        'subfam
        '
        Me.subfam.Controls.Add(Me.subfam10)
        Me.subfam.Controls.Add(Me.subfam9)
        Me.subfam.Controls.Add(Me.subfam8)
        Me.subfam.Controls.Add(Me.subfam7)
        Me.subfam.Controls.Add(Me.subfam6)
        Me.subfam.Controls.Add(Me.subfam5)
        Me.subfam.Controls.Add(Me.subfam4)
        Me.subfam.Controls.Add(Me.subfam3)
        Me.subfam.Controls.Add(Me.subfam2)
        Me.subfam.Controls.Add(Me.subfam1)
    End Sub

End Class
