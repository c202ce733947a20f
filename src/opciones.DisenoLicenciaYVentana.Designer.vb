Partial Class opciones
    Inherits System.Windows.Forms.Form

    'NOTE: the following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Me.Label29.Text = "Con Windows 7 y Windows 8 es necesario tener permisos de lectura / Escritura en la carpeta de (Archivos de programa/MySql)"
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Red
        Me.Label11.Location = New System.Drawing.Point(280, 47)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(93, 13)
        Me.Label11.TabIndex = 123
        Me.Label11.Text = "SIN ESPACIOS"
        Me.rut_cop_Seg.Enabled = False
        Me.rut_cop_Seg.Location = New System.Drawing.Point(25, 66)
        Me.rut_cop_Seg.Name = "rut_cop_Seg"
        Me.rut_cop_Seg.Size = New System.Drawing.Size(348, 20)
        Me.rut_cop_Seg.TabIndex = 119
        Me.Button22.BackColor = System.Drawing.Color.Gainsboro
        Me.Button22.Enabled = False
        Me.Button22.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button22.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button22.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button22.Location = New System.Drawing.Point(25, 112)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(134, 23)
        Me.Button22.TabIndex = 122
        Me.Button22.Text = "Memorizar Destino"
        Me.Button22.UseVisualStyleBackColor = False
        Me.CheckBox25.AutoSize = True
        Me.CheckBox25.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox25.Enabled = False
        Me.CheckBox25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox25.ForeColor = System.Drawing.Color.Black
        Me.CheckBox25.Location = New System.Drawing.Point(29, 24)
        Me.CheckBox25.Name = "CheckBox25"
        Me.CheckBox25.Size = New System.Drawing.Size(238, 17)
        Me.CheckBox25.TabIndex = 118
        Me.CheckBox25.Text = "Crear Copia de Seguridad al Salir del Sistema"
        Me.CheckBox25.UseVisualStyleBackColor = False
        Me.Button21.BackColor = System.Drawing.Color.Gainsboro
        Me.Button21.Enabled = False
        Me.Button21.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button21.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button21.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button21.Location = New System.Drawing.Point(298, 92)
        Me.Button21.Name = "Button21"
        Me.Button21.Size = New System.Drawing.Size(75, 23)
        Me.Button21.TabIndex = 121
        Me.Button21.Text = "Examinar"
        Me.Button21.UseVisualStyleBackColor = False
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(22, 50)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(124, 13)
        Me.Label7.TabIndex = 120
        Me.Label7.Text = "Destino Copia Seguridad"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 500
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.DimGray
        Me.Label28.Location = New System.Drawing.Point(333, 573)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(31, 12)
        Me.Label28.TabIndex = 118
        Me.Label28.Text = "MAC:"
        '
        'mac
        '
        Me.mac.AutoSize = True
        Me.mac.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mac.ForeColor = System.Drawing.Color.DimGray
        Me.mac.Location = New System.Drawing.Point(410, 573)
        Me.mac.Name = "mac"
        Me.mac.Size = New System.Drawing.Size(9, 12)
        Me.mac.TabIndex = 119
        Me.mac.Text = "-"
        '
        'regis
        '
        Me.regis.AutoSize = True
        Me.regis.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.regis.ForeColor = System.Drawing.Color.DimGray
        Me.regis.Location = New System.Drawing.Point(64, 573)
        Me.regis.Name = "regis"
        Me.regis.Size = New System.Drawing.Size(9, 12)
        Me.regis.TabIndex = 121
        Me.regis.Text = "-"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.DimGray
        Me.Label30.Location = New System.Drawing.Point(5, 573)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(60, 12)
        Me.Label30.TabIndex = 120
        Me.Label30.Text = "Registrado a:"
        '
        'email
        '
        Me.email.AutoSize = True
        Me.email.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.email.ForeColor = System.Drawing.Color.DimGray
        Me.email.Location = New System.Drawing.Point(64, 585)
        Me.email.Name = "email"
        Me.email.Size = New System.Drawing.Size(9, 12)
        Me.email.TabIndex = 123
        Me.email.Text = "-"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.DimGray
        Me.Label32.Location = New System.Drawing.Point(5, 585)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(31, 12)
        Me.Label32.TabIndex = 122
        Me.Label32.Text = "Email:"
        '
        'n_maq
        '
        Me.n_maq.AutoSize = True
        Me.n_maq.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.n_maq.ForeColor = System.Drawing.Color.DimGray
        Me.n_maq.Location = New System.Drawing.Point(64, 597)
        Me.n_maq.Name = "n_maq"
        Me.n_maq.Size = New System.Drawing.Size(9, 12)
        Me.n_maq.TabIndex = 125
        Me.n_maq.Text = "-"
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.DimGray
        Me.Label34.Location = New System.Drawing.Point(5, 597)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(56, 12)
        Me.Label34.TabIndex = 124
        Me.Label34.Text = "Nº Maquina:"
        '
        'n_serie
        '
        Me.n_serie.AutoSize = True
        Me.n_serie.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.n_serie.ForeColor = System.Drawing.Color.DimGray
        Me.n_serie.Location = New System.Drawing.Point(64, 609)
        Me.n_serie.Name = "n_serie"
        Me.n_serie.Size = New System.Drawing.Size(9, 12)
        Me.n_serie.TabIndex = 127
        Me.n_serie.Text = "-"
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.DimGray
        Me.Label36.Location = New System.Drawing.Point(5, 609)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(41, 12)
        Me.Label36.TabIndex = 126
        Me.Label36.Text = "Nº Serie:"
        '
        't_lic
        '
        Me.t_lic.AutoSize = True
        Me.t_lic.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_lic.ForeColor = System.Drawing.Color.DimGray
        Me.t_lic.Location = New System.Drawing.Point(410, 585)
        Me.t_lic.Name = "t_lic"
        Me.t_lic.Size = New System.Drawing.Size(9, 12)
        Me.t_lic.TabIndex = 129
        Me.t_lic.Text = "-"
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.DimGray
        Me.Label41.Location = New System.Drawing.Point(333, 585)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(61, 12)
        Me.Label41.TabIndex = 128
        Me.Label41.Text = "Tipo Licencia:"
        '
        'ver_dtpv
        '
        Me.ver_dtpv.AutoSize = True
        Me.ver_dtpv.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ver_dtpv.ForeColor = System.Drawing.Color.DimGray
        Me.ver_dtpv.Location = New System.Drawing.Point(56, 624)
        Me.ver_dtpv.Name = "ver_dtpv"
        Me.ver_dtpv.Size = New System.Drawing.Size(9, 12)
        Me.ver_dtpv.TabIndex = 131
        Me.ver_dtpv.Text = "-"
        '
        'ver_db
        '
        Me.ver_db.AutoSize = True
        Me.ver_db.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ver_db.ForeColor = System.Drawing.Color.DimGray
        Me.ver_db.Location = New System.Drawing.Point(410, 600)
        Me.ver_db.Name = "ver_db"
        Me.ver_db.Size = New System.Drawing.Size(9, 12)
        Me.ver_db.TabIndex = 133
        Me.ver_db.Text = "-"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.DimGray
        Me.Label45.Location = New System.Drawing.Point(333, 600)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(55, 12)
        Me.Label45.TabIndex = 132
        Me.Label45.Text = "Version BD:"
        '
        'n_tic
        '
        Me.n_tic.AutoSize = True
        Me.n_tic.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.n_tic.ForeColor = System.Drawing.Color.DimGray
        Me.n_tic.Location = New System.Drawing.Point(686, 585)
        Me.n_tic.Name = "n_tic"
        Me.n_tic.Size = New System.Drawing.Size(9, 12)
        Me.n_tic.TabIndex = 141
        Me.n_tic.Text = "-"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.DimGray
        Me.Label31.Location = New System.Drawing.Point(625, 585)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(50, 12)
        Me.Label31.TabIndex = 140
        Me.Label31.Text = "Nº Tickets:"
        '
        'n_cli
        '
        Me.n_cli.AutoSize = True
        Me.n_cli.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.n_cli.ForeColor = System.Drawing.Color.DimGray
        Me.n_cli.Location = New System.Drawing.Point(574, 597)
        Me.n_cli.Name = "n_cli"
        Me.n_cli.Size = New System.Drawing.Size(9, 12)
        Me.n_cli.TabIndex = 139
        Me.n_cli.Text = "-"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.DimGray
        Me.Label35.Location = New System.Drawing.Point(503, 597)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(54, 12)
        Me.Label35.TabIndex = 138
        Me.Label35.Text = "Nº Clientes:"
        '
        'n_Art
        '
        Me.n_Art.AutoSize = True
        Me.n_Art.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.n_Art.ForeColor = System.Drawing.Color.DimGray
        Me.n_Art.Location = New System.Drawing.Point(574, 585)
        Me.n_Art.Name = "n_Art"
        Me.n_Art.Size = New System.Drawing.Size(9, 12)
        Me.n_Art.TabIndex = 137
        Me.n_Art.Text = "-"
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.DimGray
        Me.Label42.Location = New System.Drawing.Point(503, 585)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(57, 12)
        Me.Label42.TabIndex = 136
        Me.Label42.Text = "Nº Articulos:"
        '
        'nfam
        '
        Me.nfam.AutoSize = True
        Me.nfam.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nfam.ForeColor = System.Drawing.Color.DimGray
        Me.nfam.Location = New System.Drawing.Point(574, 573)
        Me.nfam.Name = "nfam"
        Me.nfam.Size = New System.Drawing.Size(9, 12)
        Me.nfam.TabIndex = 135
        Me.nfam.Text = "-"
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.DimGray
        Me.Label46.Location = New System.Drawing.Point(503, 573)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(55, 12)
        Me.Label46.TabIndex = 134
        Me.Label46.Text = "Nº Familias:"
        '
        'n_tpv
        '
        Me.n_tpv.AutoSize = True
        Me.n_tpv.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.n_tpv.ForeColor = System.Drawing.Color.DimGray
        Me.n_tpv.Location = New System.Drawing.Point(686, 573)
        Me.n_tpv.Name = "n_tpv"
        Me.n_tpv.Size = New System.Drawing.Size(9, 12)
        Me.n_tpv.TabIndex = 149
        Me.n_tpv.Text = "-"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.DimGray
        Me.Label33.Location = New System.Drawing.Point(625, 573)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(46, 12)
        Me.Label33.TabIndex = 148
        Me.Label33.Text = "Nº TPV´s:"
        '
        'n_arq
        '
        Me.n_arq.AutoSize = True
        Me.n_arq.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.n_arq.ForeColor = System.Drawing.Color.DimGray
        Me.n_arq.Location = New System.Drawing.Point(686, 609)
        Me.n_arq.Name = "n_arq"
        Me.n_arq.Size = New System.Drawing.Size(9, 12)
        Me.n_arq.TabIndex = 147
        Me.n_arq.Text = "-"
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.DimGray
        Me.Label44.Location = New System.Drawing.Point(625, 609)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(55, 12)
        Me.Label44.TabIndex = 146
        Me.Label44.Text = "Nº Arqueos:"
        '
        'n_ses
        '
        Me.n_ses.AutoSize = True
        Me.n_ses.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.n_ses.ForeColor = System.Drawing.Color.DimGray
        Me.n_ses.Location = New System.Drawing.Point(686, 597)
        Me.n_ses.Name = "n_ses"
        Me.n_ses.Size = New System.Drawing.Size(9, 12)
        Me.n_ses.TabIndex = 145
        Me.n_ses.Text = "-"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.DimGray
        Me.Label48.Location = New System.Drawing.Point(625, 597)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(58, 12)
        Me.Label48.TabIndex = 144
        Me.Label48.Text = "Nº Sesiones:"
        '
        'n_ven
        '
        Me.n_ven.AutoSize = True
        Me.n_ven.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.n_ven.ForeColor = System.Drawing.Color.DimGray
        Me.n_ven.Location = New System.Drawing.Point(574, 609)
        Me.n_ven.Name = "n_ven"
        Me.n_ven.Size = New System.Drawing.Size(9, 12)
        Me.n_ven.TabIndex = 143
        Me.n_ven.Text = "-"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.DimGray
        Me.Label50.Location = New System.Drawing.Point(503, 609)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(70, 12)
        Me.Label50.TabIndex = 142
        Me.Label50.Text = "Nº Vendedores:"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.DimGray
        Me.Label66.Location = New System.Drawing.Point(5, 624)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(51, 12)
        Me.Label66.TabIndex = 150
        Me.Label66.Text = "D-TPV 2 v."
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.DimGray
        Me.Label43.Location = New System.Drawing.Point(130, 624)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(272, 12)
        Me.Label43.TabIndex = 151
        Me.Label43.Text = "Desarrollado por Ejemplo Sistemas S.L. (B00000000)"
        '
        'opciones
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(868, 640)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Label66)
        Me.Controls.Add(Me.GroupBox14)
        Me.Controls.Add(Me.GroupBox27)
        Me.Controls.Add(Me.GroupBox15)
        Me.Controls.Add(Me.n_tpv)
        Me.Controls.Add(Me.Button28)
        Me.Controls.Add(Me.GroupBox12)
        Me.Controls.Add(Me.n_arq)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.n_ses)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.n_ven)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.n_tic)
        Me.Controls.Add(Me.n_cli)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.n_Art)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.nfam)
        Me.Controls.Add(Me.Label46)
        Me.Controls.Add(Me.ver_db)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.ver_dtpv)
        Me.Controls.Add(Me.t_lic)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.n_serie)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.n_maq)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.email)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.regis)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.mac)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.n_vend)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "opciones"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Opciones"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.GroupBox16.ResumeLayout(False)
        Me.GroupBox16.PerformLayout()
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.GroupBox21.ResumeLayout(False)
        Me.GroupBox21.PerformLayout()
        Me.GroupBox18.ResumeLayout(False)
        Me.GroupBox18.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.GroupBox20.ResumeLayout(False)
        Me.GroupBox20.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        Me.GroupBox32.ResumeLayout(False)
        Me.GroupBox32.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage7.ResumeLayout(False)
        Me.GroupBox36.ResumeLayout(False)
        Me.GroupBox36.PerformLayout()
        Me.Panel_TFT.ResumeLayout(False)
        Me.Panel_TFT.PerformLayout()
        Me.Panel_VFD.ResumeLayout(False)
        Me.GroupBox33.ResumeLayout(False)
        Me.GroupBox31.ResumeLayout(False)
        Me.GroupBox31.PerformLayout()
        Me.GroupBox19.ResumeLayout(False)
        Me.GroupBox19.PerformLayout()
        Me.GroupBox13.ResumeLayout(False)
        Me.GroupBox13.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        Me.fondo.ResumeLayout(False)
        Me.fondo.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.GroupBox29.ResumeLayout(False)
        Me.GroupBox29.PerformLayout()
        Me.GroupBox17.ResumeLayout(False)
        Me.GroupBox17.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.GroupBox22.ResumeLayout(False)
        Me.GroupBox22.PerformLayout()
        Me.TabPage9.ResumeLayout(False)
        Me.GroupBox35.ResumeLayout(False)
        Me.GroupBox35.PerformLayout()
        Me.GroupBox34.ResumeLayout(False)
        Me.GroupBox34.PerformLayout()
        Me.GroupBox30.ResumeLayout(False)
        Me.GroupBox30.PerformLayout()
        Me.GroupBox28.ResumeLayout(False)
        Me.GroupBox28.PerformLayout()
        Me.GroupBox26.ResumeLayout(False)
        Me.GroupBox26.PerformLayout()
        Me.GroupBox25.ResumeLayout(False)
        Me.GroupBox25.PerformLayout()
        Me.GroupBox24.ResumeLayout(False)
        Me.GroupBox24.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox23.ResumeLayout(False)
        Me.GroupBox23.PerformLayout()
        Me.GroupBox27.ResumeLayout(False)
        Me.GroupBox27.PerformLayout()
        Me.GroupBox15.ResumeLayout(False)
        Me.GroupBox15.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        Me.GroupBox14.ResumeLayout(False)
        Me.GroupBox14.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
