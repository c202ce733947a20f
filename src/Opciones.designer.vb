Partial Class opciones
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(opciones))
        Me.Label80.Text = "Archivos pendientes:"
        Me.ar_pendientes.AutoSize = True
        Me.ar_pendientes.Location = New System.Drawing.Point(113, 146)
        Me.ar_pendientes.Name = "ar_pendientes"
        Me.ar_pendientes.Size = New System.Drawing.Size(13, 13)
        Me.ar_pendientes.TabIndex = 36
        Me.ar_pendientes.Text = "0"
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(184, 18)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(40, 13)
        Me.Label76.TabIndex = 33
        Me.Label76.Text = "Codigo"
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(8, 103)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(86, 13)
        Me.Label75.TabIndex = 32
        Me.Label75.Text = "Ruta archivo out"
        Me.Button67.BackColor = System.Drawing.Color.Gainsboro
        Me.Button67.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button67.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button67.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button67.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button67.Location = New System.Drawing.Point(328, 117)
        Me.Button67.Name = "Button67"
        Me.Button67.Size = New System.Drawing.Size(75, 23)
        Me.Button67.TabIndex = 31
        Me.Button67.Text = "Memorizar"
        Me.Button67.UseVisualStyleBackColor = False
        Me.r_out.Location = New System.Drawing.Point(8, 119)
        Me.r_out.Name = "r_out"
        Me.r_out.Size = New System.Drawing.Size(314, 20)
        Me.r_out.TabIndex = 30
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(8, 62)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(79, 13)
        Me.Label74.TabIndex = 29
        Me.Label74.Text = "Ruta archivo in"
        Me.Button66.BackColor = System.Drawing.Color.Gainsboro
        Me.Button66.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button66.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button66.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button66.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button66.Location = New System.Drawing.Point(328, 76)
        Me.Button66.Name = "Button66"
        Me.Button66.Size = New System.Drawing.Size(75, 23)
        Me.Button66.TabIndex = 28
        Me.Button66.Text = "Memorizar"
        Me.Button66.UseVisualStyleBackColor = False
        Me.r_in.Location = New System.Drawing.Point(8, 78)
        Me.r_in.Name = "r_in"
        Me.r_in.Size = New System.Drawing.Size(314, 20)
        Me.r_in.TabIndex = 27
        Me.CheckBox97.AutoSize = True
        Me.CheckBox97.Location = New System.Drawing.Point(9, 19)
        Me.CheckBox97.Name = "CheckBox97"
        Me.CheckBox97.Size = New System.Drawing.Size(68, 17)
        Me.CheckBox97.TabIndex = 26
        Me.CheckBox97.Text = "Usar API"
        Me.CheckBox97.UseVisualStyleBackColor = True
        Me.Button65.BackColor = System.Drawing.Color.Gainsboro
        Me.Button65.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button65.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button65.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button65.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button65.Location = New System.Drawing.Point(327, 13)
        Me.Button65.Name = "Button65"
        Me.Button65.Size = New System.Drawing.Size(75, 23)
        Me.Button65.TabIndex = 25
        Me.Button65.Text = "Memorizar"
        Me.Button65.UseVisualStyleBackColor = False
        Me.cod_com.Location = New System.Drawing.Point(230, 16)
        Me.cod_com.Name = "cod_com"
        Me.cod_com.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.cod_com.Size = New System.Drawing.Size(91, 20)
        Me.cod_com.TabIndex = 24
        Me.cod_com.Text = "apicode"
        Me.GroupBox30.Controls.Add(Me.Button60)
        Me.GroupBox30.Controls.Add(Me.tam_tarj_bm)
        Me.GroupBox30.Controls.Add(Me.Label63)
        Me.GroupBox30.Controls.Add(Me.CheckBox87)
        Me.GroupBox30.Controls.Add(Me.Label62)
        Me.GroupBox30.Controls.Add(Me.Button56)
        Me.GroupBox30.Controls.Add(Me.lblestado4)
        Me.GroupBox30.Controls.Add(Me.Ult_lectura4)
        Me.GroupBox30.Controls.Add(Me.Button58)
        Me.GroupBox30.Controls.Add(Me.Button59)
        Me.GroupBox30.Controls.Add(Me.cmbPort4)
        Me.GroupBox30.Location = New System.Drawing.Point(438, 131)
        Me.GroupBox30.Name = "GroupBox30"
        Me.GroupBox30.Size = New System.Drawing.Size(414, 137)
        Me.GroupBox30.TabIndex = 21
        Me.GroupBox30.TabStop = False
        Me.GroupBox30.Text = "Lector Banda Magnetica ( captura TC en altas y listados )"
        Me.Button60.BackColor = System.Drawing.Color.Gainsboro
        Me.Button60.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button60.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button60.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button60.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button60.Location = New System.Drawing.Point(194, 100)
        Me.Button60.Name = "Button60"
        Me.Button60.Size = New System.Drawing.Size(75, 23)
        Me.Button60.TabIndex = 23
        Me.Button60.Text = "Memorizar"
        Me.Button60.UseVisualStyleBackColor = False
        Me.tam_tarj_bm.Location = New System.Drawing.Point(162, 103)
        Me.tam_tarj_bm.Name = "tam_tarj_bm"
        Me.tam_tarj_bm.Size = New System.Drawing.Size(26, 20)
        Me.tam_tarj_bm.TabIndex = 22
        Me.tam_tarj_bm.Text = "50"
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(18, 105)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(138, 13)
        Me.Label63.TabIndex = 21
        Me.Label63.Text = "Longitud minima de lecturas"
        Me.CheckBox87.AutoSize = True
        Me.CheckBox87.Location = New System.Drawing.Point(18, 21)
        Me.CheckBox87.Name = "CheckBox87"
        Me.CheckBox87.Size = New System.Drawing.Size(100, 17)
        Me.CheckBox87.TabIndex = 16
        Me.CheckBox87.Text = "Usar Lector BM"
        Me.CheckBox87.UseVisualStyleBackColor = True
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(18, 41)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(38, 13)
        Me.Label62.TabIndex = 15
        Me.Label62.Text = "Puerto"
        Me.Button56.BackColor = System.Drawing.Color.Gainsboro
        Me.Button56.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button56.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button56.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button56.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button56.Location = New System.Drawing.Point(145, 36)
        Me.Button56.Name = "Button56"
        Me.Button56.Size = New System.Drawing.Size(75, 23)
        Me.Button56.TabIndex = 14
        Me.Button56.Text = "Memorizar"
        Me.Button56.UseVisualStyleBackColor = False
        Me.lblestado4.AutoSize = True
        Me.lblestado4.Location = New System.Drawing.Point(275, 109)
        Me.lblestado4.Name = "lblestado4"
        Me.lblestado4.Size = New System.Drawing.Size(10, 13)
        Me.lblestado4.TabIndex = 13
        Me.lblestado4.Text = "-"
        Me.Ult_lectura4.Location = New System.Drawing.Point(18, 74)
        Me.Ult_lectura4.Multiline = True
        Me.Ult_lectura4.Name = "Ult_lectura4"
        Me.Ult_lectura4.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.Ult_lectura4.Size = New System.Drawing.Size(388, 23)
        Me.Ult_lectura4.TabIndex = 10
        Me.Button58.BackColor = System.Drawing.Color.Gainsboro
        Me.Button58.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button58.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button58.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button58.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button58.Location = New System.Drawing.Point(307, 36)
        Me.Button58.Name = "Button58"
        Me.Button58.Size = New System.Drawing.Size(99, 23)
        Me.Button58.TabIndex = 9
        Me.Button58.Text = "DESCONECTAR"
        Me.Button58.UseVisualStyleBackColor = False
        Me.Button59.BackColor = System.Drawing.Color.Gainsboro
        Me.Button59.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button59.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button59.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button59.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button59.Location = New System.Drawing.Point(226, 36)
        Me.Button59.Name = "Button59"
        Me.Button59.Size = New System.Drawing.Size(75, 23)
        Me.Button59.TabIndex = 8
        Me.Button59.Text = "CONECTAR"
        Me.Button59.UseVisualStyleBackColor = False
        Me.cmbPort4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPort4.FormattingEnabled = True
        Me.cmbPort4.Location = New System.Drawing.Point(69, 38)
        Me.cmbPort4.Name = "cmbPort4"
        Me.cmbPort4.Size = New System.Drawing.Size(70, 21)
        Me.cmbPort4.TabIndex = 7
        Me.GroupBox28.Controls.Add(Me.Button53)
        Me.GroupBox28.Controls.Add(Me.tam_tarj)
        Me.GroupBox28.Controls.Add(Me.Label59)
        Me.GroupBox28.Controls.Add(Me.Ult_lectura3)
        Me.GroupBox28.Controls.Add(Me.CheckBox85)
        Me.GroupBox28.Controls.Add(Me.Label57)
        Me.GroupBox28.Controls.Add(Me.Button49)
        Me.GroupBox28.Controls.Add(Me.Label58)
        Me.GroupBox28.Controls.Add(Me.Button50)
        Me.GroupBox28.Controls.Add(Me.TextBox6)
        Me.GroupBox28.Controls.Add(Me.TextBox7)
        Me.GroupBox28.Controls.Add(Me.Button51)
        Me.GroupBox28.Controls.Add(Me.Button52)
        Me.GroupBox28.Controls.Add(Me.cmbPort3)
        Me.GroupBox28.Location = New System.Drawing.Point(15, 336)
        Me.GroupBox28.Name = "GroupBox28"
        Me.GroupBox28.Size = New System.Drawing.Size(413, 175)
        Me.GroupBox28.TabIndex = 20
        Me.GroupBox28.TabStop = False
        Me.GroupBox28.Text = "Lector PCR300"
        Me.Button53.BackColor = System.Drawing.Color.Gainsboro
        Me.Button53.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button53.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button53.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button53.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button53.Location = New System.Drawing.Point(144, 148)
        Me.Button53.Name = "Button53"
        Me.Button53.Size = New System.Drawing.Size(75, 23)
        Me.Button53.TabIndex = 20
        Me.Button53.Text = "Memorizar"
        Me.Button53.UseVisualStyleBackColor = False
        Me.tam_tarj.Location = New System.Drawing.Point(112, 151)
        Me.tam_tarj.Name = "tam_tarj"
        Me.tam_tarj.Size = New System.Drawing.Size(26, 20)
        Me.tam_tarj.TabIndex = 19
        Me.tam_tarj.Text = "8"
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(21, 154)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(85, 13)
        Me.Label59.TabIndex = 18
        Me.Label59.Text = "Longitud tarjetas"
        Me.Ult_lectura3.AutoSize = True
        Me.Ult_lectura3.Location = New System.Drawing.Point(22, 141)
        Me.Ult_lectura3.Name = "Ult_lectura3"
        Me.Ult_lectura3.Size = New System.Drawing.Size(10, 13)
        Me.Ult_lectura3.TabIndex = 17
        Me.Ult_lectura3.Text = "-"
        Me.CheckBox85.AutoSize = True
        Me.CheckBox85.Location = New System.Drawing.Point(18, 21)
        Me.CheckBox85.Name = "CheckBox85"
        Me.CheckBox85.Size = New System.Drawing.Size(120, 17)
        Me.CheckBox85.TabIndex = 16
        Me.CheckBox85.Text = "Usar lector PCR300"
        Me.CheckBox85.UseVisualStyleBackColor = True
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(18, 41)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(38, 13)
        Me.Label57.TabIndex = 15
        Me.Label57.Text = "Puerto"
        Me.Button49.BackColor = System.Drawing.Color.Gainsboro
        Me.Button49.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button49.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button49.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button49.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button49.Location = New System.Drawing.Point(144, 36)
        Me.Button49.Name = "Button49"
        Me.Button49.Size = New System.Drawing.Size(75, 23)
        Me.Button49.TabIndex = 14
        Me.Button49.Text = "Memorizar"
        Me.Button49.UseVisualStyleBackColor = False
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(18, 100)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(10, 13)
        Me.Label58.TabIndex = 13
        Me.Label58.Text = "-"
        Me.Button50.BackColor = System.Drawing.Color.Gainsboro
        Me.Button50.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button50.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button50.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button50.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button50.Location = New System.Drawing.Point(330, 115)
        Me.Button50.Name = "Button50"
        Me.Button50.Size = New System.Drawing.Size(75, 23)
        Me.Button50.TabIndex = 12
        Me.Button50.Text = "ENVIAR"
        Me.Button50.UseVisualStyleBackColor = False
        Me.TextBox6.Location = New System.Drawing.Point(18, 113)
        Me.TextBox6.Multiline = True
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox6.Size = New System.Drawing.Size(306, 25)
        Me.TextBox6.TabIndex = 11
        Me.TextBox7.Location = New System.Drawing.Point(18, 74)
        Me.TextBox7.Multiline = True
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.TextBox7.Size = New System.Drawing.Size(387, 23)
        Me.TextBox7.TabIndex = 10
        Me.Button51.BackColor = System.Drawing.Color.Gainsboro
        Me.Button51.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button51.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button51.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button51.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button51.Location = New System.Drawing.Point(306, 36)
        Me.Button51.Name = "Button51"
        Me.Button51.Size = New System.Drawing.Size(99, 23)
        Me.Button51.TabIndex = 9
        Me.Button51.Text = "DESCONECTAR"
        Me.Button51.UseVisualStyleBackColor = False
        Me.Button52.BackColor = System.Drawing.Color.Gainsboro
        Me.Button52.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button52.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button52.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button52.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button52.Location = New System.Drawing.Point(225, 36)
        Me.Button52.Name = "Button52"
        Me.Button52.Size = New System.Drawing.Size(75, 23)
        Me.Button52.TabIndex = 8
        Me.Button52.Text = "CONECTAR"
        Me.Button52.UseVisualStyleBackColor = False
        Me.cmbPort3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPort3.FormattingEnabled = True
        Me.cmbPort3.Location = New System.Drawing.Point(69, 38)
        Me.cmbPort3.Name = "cmbPort3"
        Me.cmbPort3.Size = New System.Drawing.Size(69, 21)
        Me.cmbPort3.TabIndex = 7
        Me.GroupBox26.Controls.Add(Me.Button48)
        Me.GroupBox26.Controls.Add(Me.Button47)
        Me.GroupBox26.Controls.Add(Me.Ult_lectura2)
        Me.GroupBox26.Controls.Add(Me.CheckBox83)
        Me.GroupBox26.Controls.Add(Me.Label56)
        Me.GroupBox26.Controls.Add(Me.Button42)
        Me.GroupBox26.Controls.Add(Me.lblestado2)
        Me.GroupBox26.Controls.Add(Me.Button43)
        Me.GroupBox26.Controls.Add(Me.txtenvia2)
        Me.GroupBox26.Controls.Add(Me.txtrecibe2)
        Me.GroupBox26.Controls.Add(Me.Button44)
        Me.GroupBox26.Controls.Add(Me.Button45)
        Me.GroupBox26.Controls.Add(Me.cmbPort2)
        Me.GroupBox26.Location = New System.Drawing.Point(14, 174)
        Me.GroupBox26.Name = "GroupBox26"
        Me.GroupBox26.Size = New System.Drawing.Size(414, 156)
        Me.GroupBox26.TabIndex = 19
        Me.GroupBox26.TabStop = False
        Me.GroupBox26.Text = "Lector DNI/Pasaporte"
        Me.Button48.Location = New System.Drawing.Point(395, 205)
        Me.Button48.Name = "Button48"
        Me.Button48.Size = New System.Drawing.Size(75, 23)
        Me.Button48.TabIndex = 19
        Me.Button48.Text = "Button48"
        Me.Button48.UseVisualStyleBackColor = True
        Me.Button47.BackColor = System.Drawing.Color.Gainsboro
        Me.Button47.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button47.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button47.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button47.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button47.Location = New System.Drawing.Point(331, 113)
        Me.Button47.Name = "Button47"
        Me.Button47.Size = New System.Drawing.Size(75, 27)
        Me.Button47.TabIndex = 18
        Me.Button47.Text = "Leer"
        Me.Button47.UseVisualStyleBackColor = False
        Me.Ult_lectura2.AutoSize = True
        Me.Ult_lectura2.Location = New System.Drawing.Point(18, 142)
        Me.Ult_lectura2.Name = "Ult_lectura2"
        Me.Ult_lectura2.Size = New System.Drawing.Size(10, 13)
        Me.Ult_lectura2.TabIndex = 17
        Me.Ult_lectura2.Text = "-"
        Me.CheckBox83.AutoSize = True
        Me.CheckBox83.Location = New System.Drawing.Point(18, 21)
        Me.CheckBox83.Name = "CheckBox83"
        Me.CheckBox83.Size = New System.Drawing.Size(152, 17)
        Me.CheckBox83.TabIndex = 16
        Me.CheckBox83.Text = "Usar lector DNI/Pasaporte"
        Me.CheckBox83.UseVisualStyleBackColor = True
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(24, 47)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(38, 13)
        Me.Label56.TabIndex = 15
        Me.Label56.Text = "Puerto"
        Me.Button42.BackColor = System.Drawing.Color.Gainsboro
        Me.Button42.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button42.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button42.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button42.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button42.Location = New System.Drawing.Point(145, 42)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(75, 23)
        Me.Button42.TabIndex = 14
        Me.Button42.Text = "Memorizar"
        Me.Button42.UseVisualStyleBackColor = False
        Me.lblestado2.AutoSize = True
        Me.lblestado2.Location = New System.Drawing.Point(19, 97)
        Me.lblestado2.Name = "lblestado2"
        Me.lblestado2.Size = New System.Drawing.Size(10, 13)
        Me.lblestado2.TabIndex = 13
        Me.lblestado2.Text = "-"
        Me.Button43.BackColor = System.Drawing.Color.Gainsboro
        Me.Button43.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button43.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button43.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button43.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button43.Location = New System.Drawing.Point(250, 113)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(75, 26)
        Me.Button43.TabIndex = 12
        Me.Button43.Text = "ENVIAR"
        Me.Button43.UseVisualStyleBackColor = False
        Me.txtenvia2.Location = New System.Drawing.Point(18, 113)
        Me.txtenvia2.Multiline = True
        Me.txtenvia2.Name = "txtenvia2"
        Me.txtenvia2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtenvia2.Size = New System.Drawing.Size(226, 26)
        Me.txtenvia2.TabIndex = 11
        Me.txtrecibe2.Location = New System.Drawing.Point(18, 71)
        Me.txtrecibe2.Multiline = True
        Me.txtrecibe2.Name = "txtrecibe2"
        Me.txtrecibe2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtrecibe2.Size = New System.Drawing.Size(390, 23)
        Me.txtrecibe2.TabIndex = 10
        Me.Button44.BackColor = System.Drawing.Color.Gainsboro
        Me.Button44.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button44.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button44.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button44.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button44.Location = New System.Drawing.Point(307, 42)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(99, 23)
        Me.Button44.TabIndex = 9
        Me.Button44.Text = "DESCONECTAR"
        Me.Button44.UseVisualStyleBackColor = False
        Me.Button45.BackColor = System.Drawing.Color.Gainsboro
        Me.Button45.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button45.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button45.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button45.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button45.Location = New System.Drawing.Point(226, 42)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(75, 23)
        Me.Button45.TabIndex = 8
        Me.Button45.Text = "CONECTAR"
        Me.Button45.UseVisualStyleBackColor = False
        Me.cmbPort2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPort2.FormattingEnabled = True
        Me.cmbPort2.Location = New System.Drawing.Point(75, 44)
        Me.cmbPort2.Name = "cmbPort2"
        Me.cmbPort2.Size = New System.Drawing.Size(64, 21)
        Me.cmbPort2.TabIndex = 7
        Me.GroupBox25.Controls.Add(Me.Button39)
        Me.GroupBox25.Controls.Add(Me.Label54)
        Me.GroupBox25.Controls.Add(Me.Text_firma)
        Me.GroupBox25.Controls.Add(Me.CheckBox81)
        Me.GroupBox25.Location = New System.Drawing.Point(438, 12)
        Me.GroupBox25.Name = "GroupBox25"
        Me.GroupBox25.Size = New System.Drawing.Size(414, 113)
        Me.GroupBox25.TabIndex = 19
        Me.GroupBox25.TabStop = False
        Me.GroupBox25.Text = "Panel de Firma"
        Me.Button39.BackColor = System.Drawing.Color.Gainsboro
        Me.Button39.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button39.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button39.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button39.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button39.Location = New System.Drawing.Point(14, 72)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(75, 23)
        Me.Button39.TabIndex = 15
        Me.Button39.Text = "Memorizar"
        Me.Button39.UseVisualStyleBackColor = False
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(14, 48)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(157, 13)
        Me.Label54.TabIndex = 2
        Me.Label54.Text = "Texto de aceptacion de normas"
        Me.Text_firma.Location = New System.Drawing.Point(186, 19)
        Me.Text_firma.Multiline = True
        Me.Text_firma.Name = "Text_firma"
        Me.Text_firma.Size = New System.Drawing.Size(222, 47)
        Me.Text_firma.TabIndex = 1
        Me.Text_firma.Text = "Con mi firma acepto las normas."
        Me.CheckBox81.AutoSize = True
        Me.CheckBox81.Location = New System.Drawing.Point(17, 21)
        Me.CheckBox81.Name = "CheckBox81"
        Me.CheckBox81.Size = New System.Drawing.Size(114, 17)
        Me.CheckBox81.TabIndex = 0
        Me.CheckBox81.Text = "Usa panel de firma"
        Me.CheckBox81.UseVisualStyleBackColor = True
        Me.GroupBox24.Controls.Add(Me.Ult_lectura)
        Me.GroupBox24.Controls.Add(Me.CheckBox64)
        Me.GroupBox24.Controls.Add(Me.Label27)
        Me.GroupBox24.Controls.Add(Me.Button33)
        Me.GroupBox24.Controls.Add(Me.lblestado)
        Me.GroupBox24.Controls.Add(Me.btnenviar)
        Me.GroupBox24.Controls.Add(Me.txtenvia)
        Me.GroupBox24.Controls.Add(Me.txtrecibe)
        Me.GroupBox24.Controls.Add(Me.btndesconectar)
        Me.GroupBox24.Controls.Add(Me.btnconectar)
        Me.GroupBox24.Controls.Add(Me.cmbPort)
        Me.GroupBox24.Location = New System.Drawing.Point(14, 12)
        Me.GroupBox24.Name = "GroupBox24"
        Me.GroupBox24.Size = New System.Drawing.Size(414, 156)
        Me.GroupBox24.TabIndex = 18
        Me.GroupBox24.TabStop = False
        Me.GroupBox24.Text = "Balanza"
        Me.Ult_lectura.AutoSize = True
        Me.Ult_lectura.Location = New System.Drawing.Point(22, 141)
        Me.Ult_lectura.Name = "Ult_lectura"
        Me.Ult_lectura.Size = New System.Drawing.Size(10, 13)
        Me.Ult_lectura.TabIndex = 17
        Me.Ult_lectura.Text = "-"
        Me.CheckBox64.AutoSize = True
        Me.CheckBox64.Location = New System.Drawing.Point(18, 21)
        Me.CheckBox64.Name = "CheckBox64"
        Me.CheckBox64.Size = New System.Drawing.Size(89, 17)
        Me.CheckBox64.TabIndex = 16
        Me.CheckBox64.Text = "Usar Balanza"
        Me.CheckBox64.UseVisualStyleBackColor = True
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(18, 41)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(38, 13)
        Me.Label27.TabIndex = 15
        Me.Label27.Text = "Puerto"
        Me.Button33.BackColor = System.Drawing.Color.Gainsboro
        Me.Button33.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button33.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button33.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button33.Location = New System.Drawing.Point(145, 36)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(75, 23)
        Me.Button33.TabIndex = 14
        Me.Button33.Text = "Memorizar"
        Me.Button33.UseVisualStyleBackColor = False
        Me.lblestado.AutoSize = True
        Me.lblestado.Location = New System.Drawing.Point(18, 100)
        Me.lblestado.Name = "lblestado"
        Me.lblestado.Size = New System.Drawing.Size(10, 13)
        Me.lblestado.TabIndex = 13
        Me.lblestado.Text = "-"
        Me.btnenviar.BackColor = System.Drawing.Color.Gainsboro
        Me.btnenviar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnenviar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btnenviar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.btnenviar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnenviar.Location = New System.Drawing.Point(331, 113)
        Me.btnenviar.Name = "btnenviar"
        Me.btnenviar.Size = New System.Drawing.Size(75, 23)
        Me.btnenviar.TabIndex = 12
        Me.btnenviar.Text = "ENVIAR"
        Me.btnenviar.UseVisualStyleBackColor = False
        Me.txtenvia.Location = New System.Drawing.Point(18, 113)
        Me.txtenvia.Multiline = True
        Me.txtenvia.Name = "txtenvia"
        Me.txtenvia.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtenvia.Size = New System.Drawing.Size(307, 25)
        Me.txtenvia.TabIndex = 11
        Me.txtrecibe.Location = New System.Drawing.Point(18, 74)
        Me.txtrecibe.Multiline = True
        Me.txtrecibe.Name = "txtrecibe"
        Me.txtrecibe.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtrecibe.Size = New System.Drawing.Size(388, 23)
        Me.txtrecibe.TabIndex = 10
        Me.btndesconectar.BackColor = System.Drawing.Color.Gainsboro
        Me.btndesconectar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btndesconectar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btndesconectar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.btndesconectar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btndesconectar.Location = New System.Drawing.Point(307, 36)
        Me.btndesconectar.Name = "btndesconectar"
        Me.btndesconectar.Size = New System.Drawing.Size(99, 23)
        Me.btndesconectar.TabIndex = 9
        Me.btndesconectar.Text = "DESCONECTAR"
        Me.btndesconectar.UseVisualStyleBackColor = False
        Me.btnconectar.BackColor = System.Drawing.Color.Gainsboro
        Me.btnconectar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btnconectar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btnconectar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.btnconectar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnconectar.Location = New System.Drawing.Point(226, 36)
        Me.btnconectar.Name = "btnconectar"
        Me.btnconectar.Size = New System.Drawing.Size(75, 23)
        Me.btnconectar.TabIndex = 8
        Me.btnconectar.Text = "CONECTAR"
        Me.btnconectar.UseVisualStyleBackColor = False
        Me.cmbPort.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cmbPort.FormattingEnabled = True
        Me.cmbPort.Location = New System.Drawing.Point(69, 38)
        Me.cmbPort.Name = "cmbPort"
        Me.cmbPort.Size = New System.Drawing.Size(70, 21)
        Me.cmbPort.TabIndex = 7
        Me.TabPage10.Controls.Add(Me.PictureBox1)
        Me.TabPage10.Controls.Add(Me.CheckBox73)
        Me.TabPage10.Controls.Add(Me.Button35)
        Me.TabPage10.Controls.Add(Me.Label52)
        Me.TabPage10.Controls.Add(Me.n_copias_recibo)
        Me.TabPage10.Controls.Add(Me.CheckBox72)
        Me.TabPage10.Controls.Add(Me.CheckBox71)
        Me.TabPage10.Controls.Add(Me.GroupBox23)
        Me.TabPage10.Location = New System.Drawing.Point(4, 22)
        Me.TabPage10.Name = "TabPage10"
        Me.TabPage10.Size = New System.Drawing.Size(861, 544)
        Me.TabPage10.TabIndex = 12
        Me.TabPage10.Text = "PAYTEF"
        Me.TabPage10.UseVisualStyleBackColor = True
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(123, 326)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(200, 100)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 365
        Me.PictureBox1.TabStop = False
        Me.CheckBox73.AutoSize = True
        Me.CheckBox73.Location = New System.Drawing.Point(123, 303)
        Me.CheckBox73.Name = "CheckBox73"
        Me.CheckBox73.Size = New System.Drawing.Size(128, 17)
        Me.CheckBox73.TabIndex = 356
        Me.CheckBox73.Text = "Imprimir logo PAYTEF"
        Me.CheckBox73.UseVisualStyleBackColor = True
        Me.Button35.BackColor = System.Drawing.Color.Gainsboro
        Me.Button35.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button35.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button35.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button35.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button35.Location = New System.Drawing.Point(312, 262)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(65, 23)
        Me.Button35.TabIndex = 364
        Me.Button35.Text = "Memorizar Destino"
        Me.Button35.UseVisualStyleBackColor = False
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(261, 267)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(45, 13)
        Me.Label52.TabIndex = 363
        Me.Label52.Text = "Copia(s)"
        Me.n_copias_recibo.Location = New System.Drawing.Point(237, 263)
        Me.n_copias_recibo.Name = "n_copias_recibo"
        Me.n_copias_recibo.Size = New System.Drawing.Size(20, 20)
        Me.n_copias_recibo.TabIndex = 362
        Me.n_copias_recibo.Text = "1"
        Me.CheckBox72.AutoSize = True
        Me.CheckBox72.Location = New System.Drawing.Point(81, 266)
        Me.CheckBox72.Name = "CheckBox72"
        Me.CheckBox72.Size = New System.Drawing.Size(144, 17)
        Me.CheckBox72.TabIndex = 361
        Me.CheckBox72.Text = "Imprimir Ticket resguardo"
        Me.CheckBox72.UseVisualStyleBackColor = True
        Me.CheckBox71.AutoSize = True
        Me.CheckBox71.Location = New System.Drawing.Point(63, 19)
        Me.CheckBox71.Name = "CheckBox71"
        Me.CheckBox71.Size = New System.Drawing.Size(283, 17)
        Me.CheckBox71.TabIndex = 360
        Me.CheckBox71.Text = "Usar Terminal de cobro de tarjeta bancaria ( PAYTEF )"
        Me.CheckBox71.UseVisualStyleBackColor = True
        Me.GroupBox23.Controls.Add(Me.Label49)
        Me.GroupBox23.Controls.Add(Me.tcod_paytef)
        Me.GroupBox23.Controls.Add(Me.cod_term_paytef)
        Me.GroupBox23.Controls.Add(Me.Label47)
        Me.GroupBox23.Controls.Add(Me.Label40)
        Me.GroupBox23.Controls.Add(Me.Button3)
        Me.GroupBox23.Controls.Add(Me.ip_paytef)
        Me.GroupBox23.Controls.Add(Me.Label51)
        Me.GroupBox23.Controls.Add(Me.port_paytef)
        Me.GroupBox23.Location = New System.Drawing.Point(63, 57)
        Me.GroupBox23.Name = "GroupBox23"
        Me.GroupBox23.Size = New System.Drawing.Size(703, 192)
        Me.GroupBox23.TabIndex = 359
        Me.GroupBox23.TabStop = False
        Me.GroupBox23.Text = "Configuración"
        Me.Label49.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(39, 118)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(37, 13)
        Me.Label49.TabIndex = 355
        Me.Label49.Text = "TCOD"
        Me.tcod_paytef.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.tcod_paytef.Location = New System.Drawing.Point(145, 115)
        Me.tcod_paytef.Name = "tcod_paytef"
        Me.tcod_paytef.Size = New System.Drawing.Size(47, 20)
        Me.tcod_paytef.TabIndex = 354
        Me.tcod_paytef.Text = "8888"
        Me.cod_term_paytef.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.cod_term_paytef.Location = New System.Drawing.Point(118, 86)
        Me.cod_term_paytef.Name = "cod_term_paytef"
        Me.cod_term_paytef.Size = New System.Drawing.Size(74, 20)
        Me.cod_term_paytef.TabIndex = 353
        Me.cod_term_paytef.Text = "74209599"
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(39, 89)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(73, 13)
        Me.Label47.TabIndex = 352
        Me.Label47.Text = "Codigo Lector"
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(39, 29)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(20, 13)
        Me.Label40.TabIndex = 349
        Me.Label40.Text = "IP:"
        Me.Button3.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button3.BackColor = System.Drawing.Color.Gainsboro
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Location = New System.Drawing.Point(118, 152)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(75, 23)
        Me.Button3.TabIndex = 350
        Me.Button3.Text = "Guardar datos"
        Me.Button3.UseVisualStyleBackColor = False
        Me.ip_paytef.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ip_paytef.Location = New System.Drawing.Point(118, 26)
        Me.ip_paytef.Name = "ip_paytef"
        Me.ip_paytef.Size = New System.Drawing.Size(74, 20)
        Me.ip_paytef.TabIndex = 345
        Me.ip_paytef.Text = "127.0.0.1"
        Me.Label51.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(39, 59)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(38, 13)
        Me.Label51.TabIndex = 351
        Me.Label51.Text = "Puerto"
        Me.port_paytef.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.port_paytef.Location = New System.Drawing.Point(145, 56)
        Me.port_paytef.Name = "port_paytef"
        Me.port_paytef.Size = New System.Drawing.Size(47, 20)
        Me.port_paytef.TabIndex = 346
        Me.port_paytef.Text = "8888"
        Me.Button28.BackColor = System.Drawing.Color.Gainsboro
        Me.Button28.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button28.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button28.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button28.ForeColor = System.Drawing.Color.Black
        Me.Button28.Location = New System.Drawing.Point(1111, 429)
        Me.Button28.Name = "Button28"
        Me.Button28.Size = New System.Drawing.Size(188, 21)
        Me.Button28.TabIndex = 121
        Me.Button28.Text = "Datos de Conexion MelroTro"
        Me.Button28.UseVisualStyleBackColor = False
        Me.Button28.Visible = False
        Me.GroupBox27.Controls.Add(Me.Button62)
        Me.GroupBox27.Controls.Add(Me.rut_ide_bio)
        Me.GroupBox27.Controls.Add(Me.Label65)
        Me.GroupBox27.Controls.Add(Me.Button61)
        Me.GroupBox27.Controls.Add(Me.rut_reg_bio)
        Me.GroupBox27.Controls.Add(Me.Label64)
        Me.GroupBox27.Controls.Add(Me.Button57)
        Me.GroupBox27.Controls.Add(Me.url_sara)
        Me.GroupBox27.Controls.Add(Me.Label61)
        Me.GroupBox27.Controls.Add(Me.CheckBox88)
        Me.GroupBox27.Controls.Add(Me.Button55)
        Me.GroupBox27.Controls.Add(Me.Button46)
        Me.GroupBox27.Controls.Add(Me.navi_pass)
        Me.GroupBox27.Location = New System.Drawing.Point(888, 27)
        Me.GroupBox27.Name = "GroupBox27"
        Me.GroupBox27.Size = New System.Drawing.Size(534, 173)
        Me.GroupBox27.TabIndex = 84
        Me.GroupBox27.TabStop = False
        Me.GroupBox27.Text = "Naviera"
        Me.Button62.BackColor = System.Drawing.Color.Gainsboro
        Me.Button62.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button62.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button62.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button62.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button62.Location = New System.Drawing.Point(429, 138)
        Me.Button62.Name = "Button62"
        Me.Button62.Size = New System.Drawing.Size(88, 23)
        Me.Button62.TabIndex = 37
        Me.Button62.Text = "Memorizar"
        Me.Button62.UseVisualStyleBackColor = False
        Me.rut_ide_bio.Location = New System.Drawing.Point(16, 140)
        Me.rut_ide_bio.Name = "rut_ide_bio"
        Me.rut_ide_bio.Size = New System.Drawing.Size(407, 20)
        Me.rut_ide_bio.TabIndex = 36
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(17, 124)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(216, 13)
        Me.Label65.TabIndex = 35
        Me.Label65.Text = "Ruta ejecutable identificacion BIOMETRICA"
        Me.Button61.BackColor = System.Drawing.Color.Gainsboro
        Me.Button61.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button61.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button61.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button61.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button61.Location = New System.Drawing.Point(429, 98)
        Me.Button61.Name = "Button61"
        Me.Button61.Size = New System.Drawing.Size(88, 23)
        Me.Button61.TabIndex = 34
        Me.Button61.Text = "Memorizar"
        Me.Button61.UseVisualStyleBackColor = False
        Me.rut_reg_bio.Location = New System.Drawing.Point(16, 100)
        Me.rut_reg_bio.Name = "rut_reg_bio"
        Me.rut_reg_bio.Size = New System.Drawing.Size(407, 20)
        Me.rut_reg_bio.TabIndex = 33
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(17, 84)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(188, 13)
        Me.Label64.TabIndex = 32
        Me.Label64.Text = "Ruta ejecutable registro BIOMETRICA"
        Me.Button57.BackColor = System.Drawing.Color.Gainsboro
        Me.Button57.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button57.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button57.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button57.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button57.Location = New System.Drawing.Point(429, 58)
        Me.Button57.Name = "Button57"
        Me.Button57.Size = New System.Drawing.Size(88, 23)
        Me.Button57.TabIndex = 31
        Me.Button57.Text = "Memorizar"
        Me.Button57.UseVisualStyleBackColor = False
        Me.url_sara.Location = New System.Drawing.Point(16, 59)
        Me.url_sara.Name = "url_sara"
        Me.url_sara.Size = New System.Drawing.Size(407, 20)
        Me.url_sara.TabIndex = 5
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(20, 41)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(52, 13)
        Me.Label61.TabIndex = 4
        Me.Label61.Text = "Url SARA"
        Me.CheckBox88.AutoSize = True
        Me.CheckBox88.Location = New System.Drawing.Point(348, 20)
        Me.CheckBox88.Name = "CheckBox88"
        Me.CheckBox88.Size = New System.Drawing.Size(75, 17)
        Me.CheckBox88.TabIndex = 3
        Me.CheckBox88.Text = "SARA real"
        Me.CheckBox88.UseVisualStyleBackColor = True
        Me.Button55.BackColor = System.Drawing.Color.Gainsboro
        Me.Button55.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button55.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button55.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button55.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button55.Location = New System.Drawing.Point(223, 16)
        Me.Button55.Name = "Button55"
        Me.Button55.Size = New System.Drawing.Size(100, 24)
        Me.Button55.TabIndex = 2
        Me.Button55.Text = "Relaciones"
        Me.Button55.UseVisualStyleBackColor = False
        Me.Button46.BackColor = System.Drawing.Color.Gainsboro
        Me.Button46.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button46.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button46.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button46.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button46.Location = New System.Drawing.Point(129, 16)
        Me.Button46.Name = "Button46"
        Me.Button46.Size = New System.Drawing.Size(88, 24)
        Me.Button46.TabIndex = 0
        Me.Button46.Text = "Validar"
        Me.Button46.UseVisualStyleBackColor = False
        Me.navi_pass.Location = New System.Drawing.Point(23, 19)
        Me.navi_pass.Name = "navi_pass"
        Me.navi_pass.Size = New System.Drawing.Size(100, 20)
        Me.navi_pass.TabIndex = 1
        Me.GroupBox15.Controls.Add(Me.Button24)
        Me.GroupBox15.Controls.Add(Me.Label17)
        Me.GroupBox15.Controls.Add(Me.entr_gratis_cada)
        Me.GroupBox15.Controls.Add(Me.Label16)
        Me.GroupBox15.Controls.Add(Me.text_gratuita)
        Me.GroupBox15.Controls.Add(Me.Label15)
        Me.GroupBox15.Controls.Add(Me.text_necesita)
        Me.GroupBox15.Controls.Add(Me.Label14)
        Me.GroupBox15.Controls.Add(Me.Label12)
        Me.GroupBox15.Controls.Add(Me.t_ocultar_Asis)
        Me.GroupBox15.Controls.Add(Me.h_hasta_invi)
        Me.GroupBox15.Controls.Add(Me.Label13)
        Me.GroupBox15.Controls.Add(Me.h_desde_invi)
        Me.GroupBox15.Controls.Add(Me.CheckBox28)
        Me.GroupBox15.Controls.Add(Me.CheckBox29)
        Me.GroupBox15.Controls.Add(Me.CheckBox30)
        Me.GroupBox15.Location = New System.Drawing.Point(888, 206)
        Me.GroupBox15.Name = "GroupBox15"
        Me.GroupBox15.Size = New System.Drawing.Size(329, 217)
        Me.GroupBox15.TabIndex = 83
        Me.GroupBox15.TabStop = False
        Me.GroupBox15.Text = "Asistencias"
        Me.Button24.BackColor = System.Drawing.Color.Gainsboro
        Me.Button24.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button24.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button24.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button24.Location = New System.Drawing.Point(23, 183)
        Me.Button24.Name = "Button24"
        Me.Button24.Size = New System.Drawing.Size(281, 23)
        Me.Button24.TabIndex = 174
        Me.Button24.Text = "Memorizar Cambios"
        Me.Button24.UseVisualStyleBackColor = False
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(189, 50)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(48, 13)
        Me.Label17.TabIndex = 173
        Me.Label17.Text = "entradas"
        Me.entr_gratis_cada.Location = New System.Drawing.Point(155, 47)
        Me.entr_gratis_cada.MaxLength = 2
        Me.entr_gratis_cada.Name = "entr_gratis_cada"
        Me.entr_gratis_cada.Size = New System.Drawing.Size(28, 20)
        Me.entr_gratis_cada.TabIndex = 172
        Me.entr_gratis_cada.Text = "3"
        Me.entr_gratis_cada.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(17, 50)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(111, 13)
        Me.Label16.TabIndex = 171
        Me.Label16.Text = "Entrada Gratuita cada"
        Me.text_gratuita.Location = New System.Drawing.Point(173, 158)
        Me.text_gratuita.MaxLength = 20
        Me.text_gratuita.Name = "text_gratuita"
        Me.text_gratuita.Size = New System.Drawing.Size(131, 20)
        Me.text_gratuita.TabIndex = 170
        Me.text_gratuita.Text = "ENTRADA GRATUITA"
        Me.text_gratuita.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(20, 161)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(118, 13)
        Me.Label15.TabIndex = 169
        Me.Label15.Text = "Texto 'Entrada Gratuita'"
        Me.text_necesita.Location = New System.Drawing.Point(173, 131)
        Me.text_necesita.MaxLength = 20
        Me.text_necesita.Name = "text_necesita"
        Me.text_necesita.Size = New System.Drawing.Size(131, 20)
        Me.text_necesita.TabIndex = 168
        Me.text_necesita.Text = "NECESITA ENTRADA"
        Me.text_necesita.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(20, 134)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(123, 13)
        Me.Label14.TabIndex = 167
        Me.Label14.Text = "Texto 'Necesita Entrada'"
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(273, 25)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(27, 13)
        Me.Label12.TabIndex = 166
        Me.Label12.Text = "seg."
        Me.t_ocultar_Asis.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_ocultar_Asis.ForeColor = System.Drawing.Color.Black
        Me.t_ocultar_Asis.Location = New System.Drawing.Point(246, 20)
        Me.t_ocultar_Asis.Name = "t_ocultar_Asis"
        Me.t_ocultar_Asis.Size = New System.Drawing.Size(21, 20)
        Me.t_ocultar_Asis.TabIndex = 163
        Me.t_ocultar_Asis.Text = "30"
        Me.h_hasta_invi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.h_hasta_invi.ForeColor = System.Drawing.Color.Black
        Me.h_hasta_invi.Location = New System.Drawing.Point(251, 76)
        Me.h_hasta_invi.Name = "h_hasta_invi"
        Me.h_hasta_invi.Size = New System.Drawing.Size(25, 20)
        Me.h_hasta_invi.TabIndex = 165
        Me.h_hasta_invi.Text = "1"
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(208, 77)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(13, 13)
        Me.Label13.TabIndex = 164
        Me.Label13.Text = "a"
        Me.h_desde_invi.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.h_desde_invi.ForeColor = System.Drawing.Color.Black
        Me.h_desde_invi.Location = New System.Drawing.Point(181, 75)
        Me.h_desde_invi.Name = "h_desde_invi"
        Me.h_desde_invi.Size = New System.Drawing.Size(25, 20)
        Me.h_desde_invi.TabIndex = 162
        Me.h_desde_invi.Text = "23"
        Me.CheckBox28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox28.ForeColor = System.Drawing.Color.Black
        Me.CheckBox28.Location = New System.Drawing.Point(20, 23)
        Me.CheckBox28.Name = "CheckBox28"
        Me.CheckBox28.Size = New System.Drawing.Size(225, 21)
        Me.CheckBox28.TabIndex = 161
        Me.CheckBox28.Text = "Ocultar datos Automaticamente en"
        Me.CheckBox28.UseVisualStyleBackColor = True
        Me.CheckBox29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox29.ForeColor = System.Drawing.Color.Black
        Me.CheckBox29.Location = New System.Drawing.Point(20, 75)
        Me.CheckBox29.Name = "CheckBox29"
        Me.CheckBox29.Size = New System.Drawing.Size(184, 21)
        Me.CheckBox29.TabIndex = 160
        Me.CheckBox29.Text = "Permitir invitaciones de "
        Me.CheckBox29.UseVisualStyleBackColor = True
        Me.CheckBox30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox30.ForeColor = System.Drawing.Color.Black
        Me.CheckBox30.Location = New System.Drawing.Point(20, 99)
        Me.CheckBox30.Name = "CheckBox30"
        Me.CheckBox30.Size = New System.Drawing.Size(275, 26)
        Me.CheckBox30.TabIndex = 159
        Me.CheckBox30.Text = "Imprimir Ticket Asistencia "
        Me.CheckBox30.UseVisualStyleBackColor = True
        Me.GroupBox12.Controls.Add(Me.Button16)
        Me.GroupBox12.Controls.Add(Me.Label10)
        Me.GroupBox12.Controls.Add(Me.pass)
        Me.GroupBox12.Controls.Add(Me.CheckBox13)
        Me.GroupBox12.Controls.Add(Me.CheckBox14)
        Me.GroupBox12.Location = New System.Drawing.Point(888, 429)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Size = New System.Drawing.Size(211, 121)
        Me.GroupBox12.TabIndex = 81
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Carta virtual"
        Me.Button16.BackColor = System.Drawing.Color.Gainsboro
        Me.Button16.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button16.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button16.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Location = New System.Drawing.Point(111, 90)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(88, 23)
        Me.Button16.TabIndex = 30
        Me.Button16.Text = "Memorizar"
        Me.Button16.UseVisualStyleBackColor = False
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(6, 74)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(113, 13)
        Me.Label10.TabIndex = 29
        Me.Label10.Text = "Password Desbloqueo"
        Me.pass.Location = New System.Drawing.Point(5, 92)
        Me.pass.Name = "pass"
        Me.pass.Size = New System.Drawing.Size(100, 20)
        Me.pass.TabIndex = 28
        Me.CheckBox13.AutoSize = True
        Me.CheckBox13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox13.ForeColor = System.Drawing.Color.Black
        Me.CheckBox13.Location = New System.Drawing.Point(20, 19)
        Me.CheckBox13.Name = "CheckBox13"
        Me.CheckBox13.Size = New System.Drawing.Size(117, 17)
        Me.CheckBox13.TabIndex = 27
        Me.CheckBox13.Text = "Utilizar Carta Virtual"
        Me.CheckBox13.UseVisualStyleBackColor = True
        Me.CheckBox14.AutoSize = True
        Me.CheckBox14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox14.ForeColor = System.Drawing.Color.Black
        Me.CheckBox14.Location = New System.Drawing.Point(20, 42)
        Me.CheckBox14.Name = "CheckBox14"
        Me.CheckBox14.Size = New System.Drawing.Size(165, 30)
        Me.CheckBox14.TabIndex = 26
        Me.CheckBox14.Text = "Carta virtual con Descripcion " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Extendida"
        Me.CheckBox14.UseVisualStyleBackColor = True
        Me.GroupBox14.Controls.Add(Me.Label29)
        Me.GroupBox14.Controls.Add(Me.Label11)
        Me.GroupBox14.Controls.Add(Me.rut_cop_Seg)
        Me.GroupBox14.Controls.Add(Me.Button22)
        Me.GroupBox14.Controls.Add(Me.CheckBox25)
        Me.GroupBox14.Controls.Add(Me.Button21)
        Me.GroupBox14.Controls.Add(Me.Label7)
        Me.GroupBox14.Enabled = False
        Me.GroupBox14.Location = New System.Drawing.Point(1111, 470)
        Me.GroupBox14.Name = "GroupBox14"
        Me.GroupBox14.Size = New System.Drawing.Size(404, 191)
        Me.GroupBox14.TabIndex = 82
        Me.GroupBox14.TabStop = False
        Me.GroupBox14.Text = "Copia de Seguridad"
        Me.Label29.Location = New System.Drawing.Point(16, 142)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(354, 33)
        Me.Label29.TabIndex = 124
    End Sub
End Class
