Partial Class TPV
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        '
        'DataGridView1
        '
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.NullValue = Nothing
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridView1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataGridView1.Size = New System.Drawing.Size(290, 307)
        Me.DataGridView1.TabIndex = 174
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label2.Location = New System.Drawing.Point(131, 384)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 18)
        Me.Label2.TabIndex = 175
        Me.Label2.Text = "Total:"
        '
        'total
        '
        Me.total.BackColor = System.Drawing.Color.Transparent
        Me.total.Font = New System.Drawing.Font("Leelawadee UI", 27.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.total.ForeColor = System.Drawing.Color.White
        Me.total.Location = New System.Drawing.Point(0, -1)
        Me.total.Name = "total"
        Me.total.Size = New System.Drawing.Size(169, 44)
        Me.total.TabIndex = 176
        Me.total.Text = "0,00"
        Me.total.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'nt
        '
        Me.nt.Location = New System.Drawing.Point(714, 519)
        Me.nt.Name = "nt"
        Me.nt.Size = New System.Drawing.Size(100, 20)
        Me.nt.TabIndex = 181
        Me.nt.Visible = False
        '
        'saldo
        '
        Me.saldo.Location = New System.Drawing.Point(461, 442)
        Me.saldo.Name = "saldo"
        Me.saldo.Size = New System.Drawing.Size(28, 20)
        Me.saldo.TabIndex = 182
        Me.saldo.Visible = False
        '
        'puntos
        '
        Me.puntos.Location = New System.Drawing.Point(495, 442)
        Me.puntos.Name = "puntos"
        Me.puntos.Size = New System.Drawing.Size(27, 20)
        Me.puntos.TabIndex = 183
        Me.puntos.Visible = False
        '
        'tcli
        '
        Me.tcli.Location = New System.Drawing.Point(530, 442)
        Me.tcli.Name = "tcli"
        Me.tcli.Size = New System.Drawing.Size(27, 20)
        Me.tcli.TabIndex = 184
        Me.tcli.Visible = False
        '
        'ntc
        '
        Me.ntc.Location = New System.Drawing.Point(566, 442)
        Me.ntc.Name = "ntc"
        Me.ntc.Size = New System.Drawing.Size(27, 20)
        Me.ntc.TabIndex = 185
        Me.ntc.Visible = False
        '
        'activoc
        '
        Me.activoc.Location = New System.Drawing.Point(428, 442)
        Me.activoc.Name = "activoc"
        Me.activoc.Size = New System.Drawing.Size(27, 20)
        Me.activoc.TabIndex = 186
        Me.activoc.Visible = False
        '
        'codcli
        '
        Me.codcli.Location = New System.Drawing.Point(599, 442)
        Me.codcli.Name = "codcli"
        Me.codcli.Size = New System.Drawing.Size(27, 20)
        Me.codcli.TabIndex = 187
        Me.codcli.Visible = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(3, 5)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(31, 12)
        Me.Label3.TabIndex = 189
        Me.Label3.Text = "Saldo:"
        '
        'ncli
        '
        Me.ncli.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ncli.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ncli.ForeColor = System.Drawing.Color.LightGray
        Me.ncli.Location = New System.Drawing.Point(3, 5)
        Me.ncli.Name = "ncli"
        Me.ncli.Size = New System.Drawing.Size(122, 31)
        Me.ncli.TabIndex = 190
        Me.ncli.Text = "Ninguno"
        Me.ncli.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'codcam
        '
        Me.codcam.Location = New System.Drawing.Point(446, 519)
        Me.codcam.Name = "codcam"
        Me.codcam.Size = New System.Drawing.Size(27, 20)
        Me.codcam.TabIndex = 192
        Me.codcam.Visible = False
        '
        'formapago
        '
        Me.formapago.Location = New System.Drawing.Point(660, 567)
        Me.formapago.Name = "formapago"
        Me.formapago.Size = New System.Drawing.Size(100, 20)
        Me.formapago.TabIndex = 193
        Me.formapago.Visible = False
        '
        'tipooperacion
        '
        Me.tipooperacion.Location = New System.Drawing.Point(575, 593)
        Me.tipooperacion.Name = "tipooperacion"
        Me.tipooperacion.Size = New System.Drawing.Size(100, 20)
        Me.tipooperacion.TabIndex = 194
        Me.tipooperacion.Visible = False
        '
        'ndto
        '
        Me.ndto.BackColor = System.Drawing.Color.Transparent
        Me.ndto.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ndto.ForeColor = System.Drawing.Color.LightGray
        Me.ndto.Location = New System.Drawing.Point(80, 45)
        Me.ndto.Name = "ndto"
        Me.ndto.Size = New System.Drawing.Size(48, 16)
        Me.ndto.TabIndex = 196
        Me.ndto.Text = "0"
        Me.ndto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(3, 48)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(73, 12)
        Me.Label5.TabIndex = 195
        Me.Label5.Text = "Descuento ( % ):"
        '
        'imp_sdto
        '
        Me.imp_sdto.BackColor = System.Drawing.Color.White
        Me.imp_sdto.Location = New System.Drawing.Point(685, 375)
        Me.imp_sdto.Name = "imp_sdto"
        Me.imp_sdto.Size = New System.Drawing.Size(30, 20)
        Me.imp_sdto.TabIndex = 197
        Me.imp_sdto.Visible = False
        '
        'andto
        '
        Me.andto.AutoSize = True
        Me.andto.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.andto.ForeColor = System.Drawing.Color.LightGray
        Me.andto.Location = New System.Drawing.Point(524, 414)
        Me.andto.Name = "andto"
        Me.andto.Size = New System.Drawing.Size(11, 12)
        Me.andto.TabIndex = 203
        Me.andto.Text = "0"
        Me.andto.Visible = False
        '
        'ascli
        '
        Me.ascli.AutoSize = True
        Me.ascli.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ascli.ForeColor = System.Drawing.Color.LightGray
        Me.ascli.Location = New System.Drawing.Point(181, 20)
        Me.ascli.Name = "ascli"
        Me.ascli.Size = New System.Drawing.Size(27, 12)
        Me.ascli.TabIndex = 201
        Me.ascli.Text = "0,00"
        '
        'ancli
        '
        Me.ancli.AutoSize = True
        Me.ancli.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ancli.ForeColor = System.Drawing.Color.LightGray
        Me.ancli.Location = New System.Drawing.Point(36, 20)
        Me.ancli.Name = "ancli"
        Me.ancli.Size = New System.Drawing.Size(46, 12)
        Me.ancli.TabIndex = 200
        Me.ancli.Text = "Ninguno"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(152, 20)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(31, 12)
        Me.Label9.TabIndex = 199
        Me.Label9.Text = "Saldo:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(3, 20)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(37, 12)
        Me.Label10.TabIndex = 198
        Me.Label10.Text = "Cliente:"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.antnpto)
        Me.Panel1.Controls.Add(Me.Label19)
        Me.Panel1.Controls.Add(Me.vueltas)
        Me.Panel1.Controls.Add(Me.Label15)
        Me.Panel1.Controls.Add(Me.atotal)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.ancli)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.ascli)
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Location = New System.Drawing.Point(6, 341)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(289, 42)
        Me.Panel1.TabIndex = 204
        '
        'antnpto
        '
        Me.antnpto.AutoSize = True
        Me.antnpto.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.antnpto.ForeColor = System.Drawing.Color.LightGray
        Me.antnpto.Location = New System.Drawing.Point(260, 20)
        Me.antnpto.Name = "antnpto"
        Me.antnpto.Size = New System.Drawing.Size(11, 12)
        Me.antnpto.TabIndex = 209
        Me.antnpto.Text = "0"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.White
        Me.Label19.Location = New System.Drawing.Point(225, 20)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(37, 12)
        Me.Label19.TabIndex = 208
        Me.Label19.Text = "Puntos:"
        '
        'vueltas
        '
        Me.vueltas.AutoSize = True
        Me.vueltas.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vueltas.ForeColor = System.Drawing.Color.LightGray
        Me.vueltas.Location = New System.Drawing.Point(236, 1)
        Me.vueltas.Name = "vueltas"
        Me.vueltas.Size = New System.Drawing.Size(32, 13)
        Me.vueltas.TabIndex = 207
        Me.vueltas.Text = "0,00"
        Me.vueltas.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label15.Location = New System.Drawing.Point(187, 1)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(53, 13)
        Me.Label15.TabIndex = 206
        Me.Label15.Text = "Vueltas:"
        '
        'atotal
        '
        Me.atotal.AutoSize = True
        Me.atotal.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.atotal.ForeColor = System.Drawing.Color.LightGray
        Me.atotal.Location = New System.Drawing.Point(115, 1)
        Me.atotal.Name = "atotal"
        Me.atotal.Size = New System.Drawing.Size(32, 13)
        Me.atotal.TabIndex = 205
        Me.atotal.Text = "0,00"
        Me.atotal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label13.Location = New System.Drawing.Point(79, 1)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(40, 13)
        Me.Label13.TabIndex = 204
        Me.Label13.Text = "Total:"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Black
        Me.Label11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label11.ForeColor = System.Drawing.SystemColors.Info
        Me.Label11.Location = New System.Drawing.Point(-1, -1)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(78, 15)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Anterior Ticket"
        '
        'cant
        '
        Me.cant.Location = New System.Drawing.Point(579, 524)
        Me.cant.Name = "cant"
        Me.cant.Size = New System.Drawing.Size(30, 20)
        Me.cant.TabIndex = 206
        Me.cant.Visible = False
        '
        'cantpri
        '
        Me.cantpri.Location = New System.Drawing.Point(543, 524)
        Me.cantpri.Name = "cantpri"
        Me.cantpri.Size = New System.Drawing.Size(30, 20)
        Me.cantpri.TabIndex = 207
        Me.cantpri.Text = "1"
        Me.cantpri.Visible = False
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.DefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView2.Location = New System.Drawing.Point(608, 483)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.ReadOnly = True
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridView2.Size = New System.Drawing.Size(240, 121)
        Me.DataGridView2.TabIndex = 208
        Me.DataGridView2.Visible = False
        '
        'impfp1
        '
        Me.impfp1.AutoSize = True
        Me.impfp1.Location = New System.Drawing.Point(263, 530)
        Me.impfp1.Name = "impfp1"
        Me.impfp1.Size = New System.Drawing.Size(39, 13)
        Me.impfp1.TabIndex = 214
        Me.impfp1.Text = "Label4"
        Me.impfp1.Visible = False
        '
        'impfp2
        '
        Me.impfp2.AutoSize = True
        Me.impfp2.Location = New System.Drawing.Point(14, 42)
        Me.impfp2.Name = "impfp2"
        Me.impfp2.Size = New System.Drawing.Size(39, 13)
        Me.impfp2.TabIndex = 215
        Me.impfp2.Text = "Label4"
        Me.impfp2.Visible = False
        '
        'nempresa
        '
        Me.nempresa.BackColor = System.Drawing.Color.Transparent
        Me.nempresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nempresa.ForeColor = System.Drawing.Color.White
        Me.nempresa.Location = New System.Drawing.Point(-1, -5)
        Me.nempresa.Name = "nempresa"
        Me.nempresa.Size = New System.Drawing.Size(310, 20)
        Me.nempresa.TabIndex = 221
        Me.nempresa.Text = "Empresa"
        Me.nempresa.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'nif
        '
        Me.nif.BackColor = System.Drawing.Color.Transparent
        Me.nif.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nif.ForeColor = System.Drawing.Color.White
        Me.nif.Location = New System.Drawing.Point(207, 21)
        Me.nif.Name = "nif"
        Me.nif.Size = New System.Drawing.Size(53, 12)
        Me.nif.TabIndex = 222
        Me.nif.Text = "Nif"
        Me.nif.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'direccion
        '
        Me.direccion.BackColor = System.Drawing.Color.Transparent
        Me.direccion.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.direccion.ForeColor = System.Drawing.Color.White
        Me.direccion.Location = New System.Drawing.Point(2, 11)
        Me.direccion.Name = "direccion"
        Me.direccion.Size = New System.Drawing.Size(312, 13)
        Me.direccion.TabIndex = 223
        Me.direccion.Text = "Direccion"
        Me.direccion.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'telefono
        '
        Me.telefono.BackColor = System.Drawing.Color.Transparent
        Me.telefono.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.telefono.ForeColor = System.Drawing.Color.White
        Me.telefono.Location = New System.Drawing.Point(260, 21)
        Me.telefono.Name = "telefono"
        Me.telefono.Size = New System.Drawing.Size(50, 13)
        Me.telefono.TabIndex = 224
        Me.telefono.Text = "Telefono"
        Me.telefono.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.White
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(591, 283)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(116, 9)
        Me.Label14.TabIndex = 228
        Me.Label14.Text = "Software - Biometria - Seguridad"
        Me.Label14.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.White
        Me.Label16.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(629, 243)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(110, 24)
        Me.Label16.TabIndex = 227
        Me.Label16.Text = "VelneNix"
        Me.Label16.Visible = False
        '
        'tiene_Cajon
        '
        Me.tiene_Cajon.Location = New System.Drawing.Point(1026, 470)
        Me.tiene_Cajon.Name = "tiene_Cajon"
        Me.tiene_Cajon.Size = New System.Drawing.Size(18, 20)
        Me.tiene_Cajon.TabIndex = 231
        Me.tiene_Cajon.Visible = False
        '
        'imprimir_Ticket_Aut
        '
        Me.imprimir_Ticket_Aut.Location = New System.Drawing.Point(1026, 492)
        Me.imprimir_Ticket_Aut.Name = "imprimir_Ticket_Aut"
        Me.imprimir_Ticket_Aut.Size = New System.Drawing.Size(18, 20)
        Me.imprimir_Ticket_Aut.TabIndex = 232
        Me.imprimir_Ticket_Aut.Visible = False
        '
        'tiene_impre_coci
        '
        Me.tiene_impre_coci.Location = New System.Drawing.Point(1026, 515)
        Me.tiene_impre_coci.Name = "tiene_impre_coci"
        Me.tiene_impre_coci.Size = New System.Drawing.Size(18, 20)
        Me.tiene_impre_coci.TabIndex = 233
        Me.tiene_impre_coci.Visible = False
        '
        'impri_Auto_tick_coci
        '
        Me.impri_Auto_tick_coci.Location = New System.Drawing.Point(1027, 538)
        Me.impri_Auto_tick_coci.Name = "impri_Auto_tick_coci"
        Me.impri_Auto_tick_coci.Size = New System.Drawing.Size(18, 20)
        Me.impri_Auto_tick_coci.TabIndex = 234
        Me.impri_Auto_tick_coci.Visible = False
        '
        'n_impre_coci
        '
        Me.n_impre_coci.Location = New System.Drawing.Point(1025, 564)
        Me.n_impre_coci.Name = "n_impre_coci"
        Me.n_impre_coci.Size = New System.Drawing.Size(20, 20)
        Me.n_impre_coci.TabIndex = 235
        Me.n_impre_coci.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.White
        Me.GroupBox1.Controls.Add(Me.anpto)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.vueltas2)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.atotal2)
        Me.GroupBox1.Controls.Add(Me.Label12)
        Me.GroupBox1.Controls.Add(Me.andto2)
        Me.GroupBox1.Controls.Add(Me.ancli2)
        Me.GroupBox1.Controls.Add(Me.Label20)
        Me.GroupBox1.Controls.Add(Me.Label21)
        Me.GroupBox1.Controls.Add(Me.ascli2)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Location = New System.Drawing.Point(18, 62)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(266, 92)
        Me.GroupBox1.TabIndex = 236
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Ultimo Ticket"
        Me.GroupBox1.Visible = False
        '
        'anpto
        '
        Me.anpto.AutoSize = True
        Me.anpto.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.anpto.ForeColor = System.Drawing.SystemColors.ControlText
        Me.anpto.Location = New System.Drawing.Point(219, 61)
        Me.anpto.Name = "anpto"
        Me.anpto.Size = New System.Drawing.Size(16, 16)
        Me.anpto.TabIndex = 219
        Me.anpto.Text = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label8.Location = New System.Drawing.Point(169, 63)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(44, 12)
        Me.Label8.TabIndex = 218
        Me.Label8.Text = "Puntos:"
        '
        'vueltas2
        '
        Me.vueltas2.AutoSize = True
        Me.vueltas2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vueltas2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.vueltas2.Location = New System.Drawing.Point(185, 16)
        Me.vueltas2.Name = "vueltas2"
        Me.vueltas2.Size = New System.Drawing.Size(36, 16)
        Me.vueltas2.TabIndex = 217
        Me.vueltas2.Text = "0,00"
        Me.vueltas2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label7.Location = New System.Drawing.Point(130, 18)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 12)
        Me.Label7.TabIndex = 216
        Me.Label7.Text = "Vueltas:"
        '
        'atotal2
        '
        Me.atotal2.AutoSize = True
        Me.atotal2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.atotal2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.atotal2.Location = New System.Drawing.Point(48, 16)
        Me.atotal2.Name = "atotal2"
        Me.atotal2.Size = New System.Drawing.Size(36, 16)
        Me.atotal2.TabIndex = 215
        Me.atotal2.Text = "0,00"
        Me.atotal2.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label12.Location = New System.Drawing.Point(6, 18)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(34, 12)
        Me.Label12.TabIndex = 214
        Me.Label12.Text = "Total:"
        '
        'andto2
        '
        Me.andto2.AutoSize = True
        Me.andto2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.andto2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.andto2.Location = New System.Drawing.Point(148, 61)
        Me.andto2.Name = "andto2"
        Me.andto2.Size = New System.Drawing.Size(16, 16)
        Me.andto2.TabIndex = 213
        Me.andto2.Text = "0"
        '
        'ancli2
        '
        Me.ancli2.AutoSize = True
        Me.ancli2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ancli2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ancli2.Location = New System.Drawing.Point(59, 38)
        Me.ancli2.Name = "ancli2"
        Me.ancli2.Size = New System.Drawing.Size(65, 16)
        Me.ancli2.TabIndex = 210
        Me.ancli2.Text = "Ninguno"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label20.Location = New System.Drawing.Point(103, 63)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(39, 12)
        Me.Label20.TabIndex = 212
        Me.Label20.Text = "% Dto:"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label21.Location = New System.Drawing.Point(6, 40)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(45, 12)
        Me.Label21.TabIndex = 208
        Me.Label21.Text = "Cliente:"
        '
        'ascli2
        '
        Me.ascli2.AutoSize = True
        Me.ascli2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ascli2.ForeColor = System.Drawing.SystemColors.ControlText
        Me.ascli2.Location = New System.Drawing.Point(41, 61)
        Me.ascli2.Name = "ascli2"
        Me.ascli2.Size = New System.Drawing.Size(36, 16)
        Me.ascli2.TabIndex = 211
        Me.ascli2.Text = "0,00"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label23.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label23.Location = New System.Drawing.Point(6, 63)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(37, 12)
        Me.Label23.TabIndex = 209
        Me.Label23.Text = "Saldo:"
        '
        'puerto_cajon
        '
        Me.puerto_cajon.Location = New System.Drawing.Point(1027, 587)
        Me.puerto_cajon.Name = "puerto_cajon"
        Me.puerto_cajon.Size = New System.Drawing.Size(18, 20)
        Me.puerto_cajon.TabIndex = 237
        Me.puerto_cajon.Visible = False
        '
        'toti
        '
        Me.toti.Location = New System.Drawing.Point(1018, 421)
        Me.toti.Name = "toti"
        Me.toti.Size = New System.Drawing.Size(18, 20)
        Me.toti.TabIndex = 243
        Me.toti.Visible = False
        '
        'totr
        '
        Me.totr.Location = New System.Drawing.Point(1016, 398)
        Me.totr.Name = "totr"
        Me.totr.Size = New System.Drawing.Size(20, 20)
        Me.totr.TabIndex = 242
        Me.totr.Visible = False
        '
        'totvh
        '
        Me.totvh.Location = New System.Drawing.Point(1018, 372)
        Me.totvh.Name = "totvh"
        Me.totvh.Size = New System.Drawing.Size(18, 20)
        Me.totvh.TabIndex = 241
        Me.totvh.Visible = False
        '
        'totvt
        '
        Me.totvt.Location = New System.Drawing.Point(1017, 349)
        Me.totvt.Name = "totvt"
        Me.totvt.Size = New System.Drawing.Size(18, 20)
        Me.totvt.TabIndex = 240
        Me.totvt.Visible = False
        '
        'totvc
        '
        Me.totvc.Location = New System.Drawing.Point(1017, 326)
        Me.totvc.Name = "totvc"
        Me.totvc.Size = New System.Drawing.Size(18, 20)
        Me.totvc.TabIndex = 239
        Me.totvc.Visible = False
        '
        'totti
        '
        Me.totti.Location = New System.Drawing.Point(1017, 304)
        Me.totti.Name = "totti"
        Me.totti.Size = New System.Drawing.Size(18, 20)
        Me.totti.TabIndex = 238
        Me.totti.Visible = False
        '
        'sesion_arqueo
        '
        Me.sesion_arqueo.Location = New System.Drawing.Point(1017, 444)
        Me.sesion_arqueo.Name = "sesion_arqueo"
        Me.sesion_arqueo.Size = New System.Drawing.Size(18, 20)
        Me.sesion_arqueo.TabIndex = 244
        Me.sesion_arqueo.Visible = False
        '
        'impr_arqueo_auto
        '
        Me.impr_arqueo_auto.Location = New System.Drawing.Point(1016, 278)
        Me.impr_arqueo_auto.Name = "impr_arqueo_auto"
        Me.impr_arqueo_auto.Size = New System.Drawing.Size(18, 20)
        Me.impr_arqueo_auto.TabIndex = 245
        Me.impr_arqueo_auto.Visible = False
        '
        'en_invitacion
        '
        Me.en_invitacion.Location = New System.Drawing.Point(1017, 257)
        Me.en_invitacion.Name = "en_invitacion"
        Me.en_invitacion.Size = New System.Drawing.Size(18, 20)
        Me.en_invitacion.TabIndex = 246
        Me.en_invitacion.Visible = False
        '
        'Pu
        '
        Me.Pu.AutoSize = True
        Me.Pu.BackColor = System.Drawing.Color.White
        Me.Pu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Pu.ForeColor = System.Drawing.Color.Red
        Me.Pu.Location = New System.Drawing.Point(842, 7)
        Me.Pu.Name = "Pu"
        Me.Pu.Size = New System.Drawing.Size(80, 13)
        Me.Pu.TabIndex = 247
        Me.Pu.Text = "Precio Unico"
        Me.Pu.Visible = False
        '
        't_pu1
        '
        Me.t_pu1.AutoSize = True
        Me.t_pu1.Location = New System.Drawing.Point(306, 59)
        Me.t_pu1.Name = "t_pu1"
        Me.t_pu1.Size = New System.Drawing.Size(39, 13)
        Me.t_pu1.TabIndex = 248
        Me.t_pu1.Text = "Label4"
        Me.t_pu1.Visible = False
        '
        't_pu2
        '
        Me.t_pu2.AutoSize = True
        Me.t_pu2.Location = New System.Drawing.Point(375, 59)
        Me.t_pu2.Name = "t_pu2"
        Me.t_pu2.Size = New System.Drawing.Size(39, 13)
        Me.t_pu2.TabIndex = 249
        Me.t_pu2.Text = "Label4"
        Me.t_pu2.Visible = False
        '
        't_pu3
        '
        Me.t_pu3.AutoSize = True
        Me.t_pu3.Location = New System.Drawing.Point(449, 59)
        Me.t_pu3.Name = "t_pu3"
        Me.t_pu3.Size = New System.Drawing.Size(39, 13)
        Me.t_pu3.TabIndex = 250
        Me.t_pu3.Text = "Label4"
        Me.t_pu3.Visible = False
        '
        't_pu4
        '
        Me.t_pu4.AutoSize = True
        Me.t_pu4.Location = New System.Drawing.Point(529, 59)
        Me.t_pu4.Name = "t_pu4"
        Me.t_pu4.Size = New System.Drawing.Size(39, 13)
        Me.t_pu4.TabIndex = 251
        Me.t_pu4.Text = "Label4"
        Me.t_pu4.Visible = False
        '
        't_pu5
        '
        Me.t_pu5.AutoSize = True
        Me.t_pu5.Location = New System.Drawing.Point(607, 59)
        Me.t_pu5.Name = "t_pu5"
        Me.t_pu5.Size = New System.Drawing.Size(39, 13)
        Me.t_pu5.TabIndex = 252
        Me.t_pu5.Text = "Label4"
        Me.t_pu5.Visible = False
        '
        't_pu6
        '
        Me.t_pu6.AutoSize = True
        Me.t_pu6.Location = New System.Drawing.Point(685, 59)
        Me.t_pu6.Name = "t_pu6"
        Me.t_pu6.Size = New System.Drawing.Size(39, 13)
        Me.t_pu6.TabIndex = 253
        Me.t_pu6.Text = "Label4"
        Me.t_pu6.Visible = False
        '
        't_pu8
        '
        Me.t_pu8.AutoSize = True
        Me.t_pu8.Location = New System.Drawing.Point(833, 59)
        Me.t_pu8.Name = "t_pu8"
        Me.t_pu8.Size = New System.Drawing.Size(39, 13)
        Me.t_pu8.TabIndex = 254
        Me.t_pu8.Text = "Label4"
        Me.t_pu8.Visible = False
        '
        't_pu7
        '
        Me.t_pu7.AutoSize = True
        Me.t_pu7.Location = New System.Drawing.Point(755, 59)
        Me.t_pu7.Name = "t_pu7"
        Me.t_pu7.Size = New System.Drawing.Size(39, 13)
        Me.t_pu7.TabIndex = 255
        Me.t_pu7.Text = "Label4"
        Me.t_pu7.Visible = False
        '
        't_pu9
        '
        Me.t_pu9.AutoSize = True
        Me.t_pu9.Location = New System.Drawing.Point(918, 59)
        Me.t_pu9.Name = "t_pu9"
        Me.t_pu9.Size = New System.Drawing.Size(39, 13)
        Me.t_pu9.TabIndex = 256
        Me.t_pu9.Text = "Label4"
        Me.t_pu9.Visible = False
        '
        'imp_pu9
        '
        Me.imp_pu9.AutoSize = True
        Me.imp_pu9.Location = New System.Drawing.Point(890, 72)
        Me.imp_pu9.Name = "imp_pu9"
        Me.imp_pu9.Size = New System.Drawing.Size(39, 13)
        Me.imp_pu9.TabIndex = 265
        Me.imp_pu9.Text = "Label4"
        Me.imp_pu9.Visible = False
        '
        'imp_pu7
        '
        Me.imp_pu7.AutoSize = True
        Me.imp_pu7.Location = New System.Drawing.Point(759, 86)
        Me.imp_pu7.Name = "imp_pu7"
        Me.imp_pu7.Size = New System.Drawing.Size(39, 13)
        Me.imp_pu7.TabIndex = 264
        Me.imp_pu7.Text = "Label4"
        Me.imp_pu7.Visible = False
        '
        'imp_pu8
        '
        Me.imp_pu8.AutoSize = True
        Me.imp_pu8.Location = New System.Drawing.Point(837, 86)
        Me.imp_pu8.Name = "imp_pu8"
        Me.imp_pu8.Size = New System.Drawing.Size(39, 13)
        Me.imp_pu8.TabIndex = 263
        Me.imp_pu8.Text = "Label4"
        Me.imp_pu8.Visible = False
        '
        'imp_pu6
        '
        Me.imp_pu6.AutoSize = True
        Me.imp_pu6.Location = New System.Drawing.Point(689, 86)
        Me.imp_pu6.Name = "imp_pu6"
        Me.imp_pu6.Size = New System.Drawing.Size(39, 13)
        Me.imp_pu6.TabIndex = 262
        Me.imp_pu6.Text = "Label4"
        Me.imp_pu6.Visible = False
        '
        'imp_pu5
        '
        Me.imp_pu5.AutoSize = True
        Me.imp_pu5.Location = New System.Drawing.Point(611, 86)
        Me.imp_pu5.Name = "imp_pu5"
        Me.imp_pu5.Size = New System.Drawing.Size(39, 13)
        Me.imp_pu5.TabIndex = 261
        Me.imp_pu5.Text = "Label4"
        Me.imp_pu5.Visible = False
        '
        'imp_pu4
        '
        Me.imp_pu4.AutoSize = True
        Me.imp_pu4.Location = New System.Drawing.Point(533, 86)
        Me.imp_pu4.Name = "imp_pu4"
        Me.imp_pu4.Size = New System.Drawing.Size(39, 13)
        Me.imp_pu4.TabIndex = 260
        Me.imp_pu4.Text = "Label4"
        Me.imp_pu4.Visible = False
        '
        'imp_pu3
        '
        Me.imp_pu3.AutoSize = True
        Me.imp_pu3.Location = New System.Drawing.Point(453, 86)
        Me.imp_pu3.Name = "imp_pu3"
        Me.imp_pu3.Size = New System.Drawing.Size(39, 13)
        Me.imp_pu3.TabIndex = 259
        Me.imp_pu3.Text = "Label4"
        Me.imp_pu3.Visible = False
        '
        'imp_pu2
        '
        Me.imp_pu2.AutoSize = True
        Me.imp_pu2.Location = New System.Drawing.Point(379, 86)
        Me.imp_pu2.Name = "imp_pu2"
        Me.imp_pu2.Size = New System.Drawing.Size(39, 13)
        Me.imp_pu2.TabIndex = 258
        Me.imp_pu2.Text = "Label4"
        Me.imp_pu2.Visible = False
        '
        'imp_pu1
        '
        Me.imp_pu1.AutoSize = True
        Me.imp_pu1.Location = New System.Drawing.Point(310, 86)
        Me.imp_pu1.Name = "imp_pu1"
        Me.imp_pu1.Size = New System.Drawing.Size(39, 13)
        Me.imp_pu1.TabIndex = 257
        Me.imp_pu1.Text = "Label4"
        Me.imp_pu1.Visible = False
        '
        'ide_cama
        '
        Me.ide_cama.Location = New System.Drawing.Point(1016, 231)
        Me.ide_cama.Name = "ide_cama"
        Me.ide_cama.Size = New System.Drawing.Size(18, 20)
        Me.ide_cama.TabIndex = 266
        Me.ide_cama.Visible = False
        '
        'modo_domi
        '
        Me.modo_domi.Location = New System.Drawing.Point(1017, 207)
        Me.modo_domi.Name = "modo_domi"
        Me.modo_domi.Size = New System.Drawing.Size(18, 20)
        Me.modo_domi.TabIndex = 267
        Me.modo_domi.Text = "0"
        Me.modo_domi.Visible = False
        '
        'totc
        '
        Me.totc.Location = New System.Drawing.Point(1016, 189)
        Me.totc.Name = "totc"
        Me.totc.Size = New System.Drawing.Size(18, 20)
        Me.totc.TabIndex = 268
        Me.totc.Visible = False
        '
        'DIRECC_CLI
        '
        Me.DIRECC_CLI.Location = New System.Drawing.Point(1025, 640)
        Me.DIRECC_CLI.Name = "DIRECC_CLI"
        Me.DIRECC_CLI.Size = New System.Drawing.Size(20, 20)
        Me.DIRECC_CLI.TabIndex = 273
        Me.DIRECC_CLI.Visible = False
        '
        'APEL_CLI
        '
        Me.APEL_CLI.Location = New System.Drawing.Point(1027, 614)
        Me.APEL_CLI.Name = "APEL_CLI"
        Me.APEL_CLI.Size = New System.Drawing.Size(18, 20)
        Me.APEL_CLI.TabIndex = 272
        Me.APEL_CLI.Visible = False
        '
        'impresora_facturas
        '
        Me.impresora_facturas.Location = New System.Drawing.Point(1026, 687)
        Me.impresora_facturas.Name = "impresora_facturas"
        Me.impresora_facturas.Size = New System.Drawing.Size(18, 20)
        Me.impresora_facturas.TabIndex = 275
        Me.impresora_facturas.Visible = False
        '
        'tipo_impresora_facturas
        '
        Me.tipo_impresora_facturas.Location = New System.Drawing.Point(1017, 167)
        Me.tipo_impresora_facturas.Name = "tipo_impresora_facturas"
        Me.tipo_impresora_facturas.Size = New System.Drawing.Size(18, 20)
        Me.tipo_impresora_facturas.TabIndex = 276
        Me.tipo_impresora_facturas.Visible = False
        '
        'obli_factura
        '
        Me.obli_factura.Location = New System.Drawing.Point(1019, 145)
        Me.obli_factura.Name = "obli_factura"
        Me.obli_factura.Size = New System.Drawing.Size(18, 20)
        Me.obli_factura.TabIndex = 277
        Me.obli_factura.Visible = False
        '
        'totfact
        '
        Me.totfact.Location = New System.Drawing.Point(1019, 124)
        Me.totfact.Name = "totfact"
        Me.totfact.Size = New System.Drawing.Size(18, 20)
        Me.totfact.TabIndex = 278
        Me.totfact.Visible = False
        '
        'grupo
        '
        Me.grupo.AutoSize = True
        Me.grupo.BackColor = System.Drawing.Color.White
        Me.grupo.Location = New System.Drawing.Point(312, 7)
        Me.grupo.Name = "grupo"
        Me.grupo.Size = New System.Drawing.Size(13, 13)
        Me.grupo.TabIndex = 279
        Me.grupo.Text = "0"
        Me.grupo.Visible = False
        '
        'grupo_f1
        '
        Me.grupo_f1.AutoSize = True
        Me.grupo_f1.Location = New System.Drawing.Point(336, 7)
        Me.grupo_f1.Name = "grupo_f1"
        Me.grupo_f1.Size = New System.Drawing.Size(13, 13)
        Me.grupo_f1.TabIndex = 280
        Me.grupo_f1.Text = "0"
        Me.grupo_f1.Visible = False
        '
        'grupo_f2
        '
        Me.grupo_f2.AutoSize = True
        Me.grupo_f2.Location = New System.Drawing.Point(380, 6)
        Me.grupo_f2.Name = "grupo_f2"
        Me.grupo_f2.Size = New System.Drawing.Size(13, 13)
        Me.grupo_f2.TabIndex = 281
        Me.grupo_f2.Text = "0"
        Me.grupo_f2.Visible = False
        '
        'grupo_f3
        '
        Me.grupo_f3.AutoSize = True
        Me.grupo_f3.Location = New System.Drawing.Point(460, 7)
        Me.grupo_f3.Name = "grupo_f3"
        Me.grupo_f3.Size = New System.Drawing.Size(13, 13)
        Me.grupo_f3.TabIndex = 282
        Me.grupo_f3.Text = "0"
        Me.grupo_f3.Visible = False
        '
        'grupo_f4
        '
        Me.grupo_f4.AutoSize = True
        Me.grupo_f4.Location = New System.Drawing.Point(529, 6)
        Me.grupo_f4.Name = "grupo_f4"
        Me.grupo_f4.Size = New System.Drawing.Size(13, 13)
        Me.grupo_f4.TabIndex = 283
        Me.grupo_f4.Text = "0"
        Me.grupo_f4.Visible = False
        '
        'grupo_f5
        '
        Me.grupo_f5.AutoSize = True
        Me.grupo_f5.Location = New System.Drawing.Point(611, 7)
        Me.grupo_f5.Name = "grupo_f5"
        Me.grupo_f5.Size = New System.Drawing.Size(13, 13)
        Me.grupo_f5.TabIndex = 284
        Me.grupo_f5.Text = "0"
        Me.grupo_f5.Visible = False
        '
        'grupo_f6
        '
        Me.grupo_f6.AutoSize = True
        Me.grupo_f6.Location = New System.Drawing.Point(689, 7)
        Me.grupo_f6.Name = "grupo_f6"
        Me.grupo_f6.Size = New System.Drawing.Size(13, 13)
        Me.grupo_f6.TabIndex = 285
        Me.grupo_f6.Text = "0"
        Me.grupo_f6.Visible = False
        '
        'grupo_f7
        '
        Me.grupo_f7.AutoSize = True
        Me.grupo_f7.Location = New System.Drawing.Point(766, 6)
        Me.grupo_f7.Name = "grupo_f7"
        Me.grupo_f7.Size = New System.Drawing.Size(13, 13)
        Me.grupo_f7.TabIndex = 286
        Me.grupo_f7.Text = "0"
        Me.grupo_f7.Visible = False
        '
        'grupo_f8
        '
        Me.grupo_f8.AutoSize = True
        Me.grupo_f8.Location = New System.Drawing.Point(842, 7)
        Me.grupo_f8.Name = "grupo_f8"
        Me.grupo_f8.Size = New System.Drawing.Size(13, 13)
        Me.grupo_f8.TabIndex = 287
        Me.grupo_f8.Text = "0"
        Me.grupo_f8.Visible = False
        '
        'grupo_f9
        '
        Me.grupo_f9.AutoSize = True
        Me.grupo_f9.Location = New System.Drawing.Point(914, 7)
        Me.grupo_f9.Name = "grupo_f9"
        Me.grupo_f9.Size = New System.Drawing.Size(13, 13)
        Me.grupo_f9.TabIndex = 288
        Me.grupo_f9.Text = "0"
        Me.grupo_f9.Visible = False
        '
        'tel_cli
        '
        Me.tel_cli.Location = New System.Drawing.Point(1017, 100)
        Me.tel_cli.Name = "tel_cli"
        Me.tel_cli.Size = New System.Drawing.Size(20, 20)
        Me.tel_cli.TabIndex = 289
        Me.tel_cli.Visible = False
        '
        'version
        '
        Me.version.AutoSize = True
        Me.version.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.5!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.version.ForeColor = System.Drawing.Color.LightCoral
        Me.version.Location = New System.Drawing.Point(565, 717)
        Me.version.Name = "version"
        Me.version.Size = New System.Drawing.Size(36, 12)
        Me.version.TabIndex = 290
        Me.version.Text = "1.39.70"
        '
        'cod_bar_s
        '
        Me.cod_bar_s.Location = New System.Drawing.Point(1017, 78)
        Me.cod_bar_s.Name = "cod_bar_s"
        Me.cod_bar_s.Size = New System.Drawing.Size(20, 20)
        Me.cod_bar_s.TabIndex = 292
        Me.cod_bar_s.Visible = False
        '
        'imp_fact_cont
        '
        Me.imp_fact_cont.Location = New System.Drawing.Point(1016, 7)
        Me.imp_fact_cont.Name = "imp_fact_cont"
        Me.imp_fact_cont.Size = New System.Drawing.Size(20, 20)
        Me.imp_fact_cont.TabIndex = 295
        Me.imp_fact_cont.Visible = False
        '
        'imp_fact_TC
        '
        Me.imp_fact_TC.Location = New System.Drawing.Point(1016, 29)
        Me.imp_fact_TC.Name = "imp_fact_TC"
        Me.imp_fact_TC.Size = New System.Drawing.Size(20, 20)
        Me.imp_fact_TC.TabIndex = 294
        Me.imp_fact_TC.Visible = False
        '
        'imp_fact_fide
        '
        Me.imp_fact_fide.Location = New System.Drawing.Point(1018, 53)
        Me.imp_fact_fide.Name = "imp_fact_fide"
        Me.imp_fact_fide.Size = New System.Drawing.Size(18, 20)
        Me.imp_fact_fide.TabIndex = 293
        Me.imp_fact_fide.Visible = False
        '
        'n_fact_f
        '
        Me.n_fact_f.Location = New System.Drawing.Point(834, 668)
        Me.n_fact_f.Name = "n_fact_f"
        Me.n_fact_f.Size = New System.Drawing.Size(18, 20)
        Me.n_fact_f.TabIndex = 298
        Me.n_fact_f.Text = "0"
        Me.n_fact_f.Visible = False
        '
        'n_fact_TC
        '
        Me.n_fact_TC.Location = New System.Drawing.Point(834, 644)
        Me.n_fact_TC.Name = "n_fact_TC"
        Me.n_fact_TC.Size = New System.Drawing.Size(18, 20)
        Me.n_fact_TC.TabIndex = 297
        Me.n_fact_TC.Text = "0"
        Me.n_fact_TC.Visible = False
        '
        'n_fact_c
        '
        Me.n_fact_c.Location = New System.Drawing.Point(833, 621)
        Me.n_fact_c.Name = "n_fact_c"
        Me.n_fact_c.Size = New System.Drawing.Size(20, 20)
        Me.n_fact_c.TabIndex = 296
        Me.n_fact_c.Text = "0"
        Me.n_fact_c.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.ImgQR)
        Me.Panel2.Controls.Add(Me.Provincia)
        Me.Panel2.Controls.Add(Me.nempresa)
        Me.Panel2.Controls.Add(Me.ciudad)
        Me.Panel2.Controls.Add(Me.telefono)
        Me.Panel2.Controls.Add(Me.direccion)
        Me.Panel2.Controls.Add(Me.nif)
        Me.Panel2.Location = New System.Drawing.Point(704, 708)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(316, 35)
        Me.Panel2.TabIndex = 299
        '
        'ImgQR
        '
        Me.ImgQR.BackColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ImgQR.Location = New System.Drawing.Point(245, -24)
        Me.ImgQR.Name = "ImgQR"
        Me.ImgQR.Size = New System.Drawing.Size(50, 50)
        Me.ImgQR.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.ImgQR.TabIndex = 440
        Me.ImgQR.TabStop = False
        Me.ImgQR.Visible = False
        '
        'Provincia
        '
        Me.Provincia.BackColor = System.Drawing.Color.Transparent
        Me.Provincia.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Provincia.ForeColor = System.Drawing.Color.White
        Me.Provincia.Location = New System.Drawing.Point(127, 21)
        Me.Provincia.Name = "Provincia"
        Me.Provincia.Size = New System.Drawing.Size(83, 13)
        Me.Provincia.TabIndex = 226
        Me.Provincia.Text = "Ciudad"
        Me.Provincia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ciudad
        '
        Me.ciudad.BackColor = System.Drawing.Color.Transparent
        Me.ciudad.Font = New System.Drawing.Font("Microsoft Sans Serif", 5.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ciudad.ForeColor = System.Drawing.Color.White
        Me.ciudad.Location = New System.Drawing.Point(3, 21)
        Me.ciudad.Name = "ciudad"
        Me.ciudad.Size = New System.Drawing.Size(130, 13)
        Me.ciudad.TabIndex = 225
        Me.ciudad.Text = "Ciudad"
        Me.ciudad.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'no_imprimir_Este_ticket
        '
        Me.no_imprimir_Este_ticket.Location = New System.Drawing.Point(1016, 454)
        Me.no_imprimir_Este_ticket.Name = "no_imprimir_Este_ticket"
        Me.no_imprimir_Este_ticket.Size = New System.Drawing.Size(18, 20)
        Me.no_imprimir_Este_ticket.TabIndex = 302
        Me.no_imprimir_Este_ticket.Text = "0"
        Me.no_imprimir_Este_ticket.Visible = False
        '
        'impri_image
        '
        Me.impri_image.Location = New System.Drawing.Point(851, 424)
        Me.impri_image.Name = "impri_image"
        Me.impri_image.Size = New System.Drawing.Size(18, 20)
        Me.impri_image.TabIndex = 304
        Me.impri_image.Visible = False
        '
        'impri_image_200
        '
        Me.impri_image_200.Location = New System.Drawing.Point(802, 424)
        Me.impri_image_200.Name = "impri_image_200"
        Me.impri_image_200.Size = New System.Drawing.Size(18, 20)
        Me.impri_image_200.TabIndex = 305
        Me.impri_image_200.Visible = False
        '
        'd_t
        '
        Me.d_t.BackColor = System.Drawing.Color.White
        Me.d_t.Location = New System.Drawing.Point(725, 375)
        Me.d_t.Name = "d_t"
        Me.d_t.Size = New System.Drawing.Size(30, 20)
        Me.d_t.TabIndex = 306
        Me.d_t.Text = "0"
        Me.d_t.Visible = False
        '
        'd_temp
        '
        Me.d_temp.BackColor = System.Drawing.Color.White
        Me.d_temp.Location = New System.Drawing.Point(649, 375)
        Me.d_temp.Name = "d_temp"
        Me.d_temp.Size = New System.Drawing.Size(30, 20)
        Me.d_temp.TabIndex = 307
        Me.d_temp.Text = "0"
        Me.d_temp.Visible = False
        '
        'iv_f1
        '
        Me.iv_f1.AutoSize = True
        Me.iv_f1.Location = New System.Drawing.Point(366, 36)
        Me.iv_f1.Name = "iv_f1"
        Me.iv_f1.Size = New System.Drawing.Size(13, 13)
        Me.iv_f1.TabIndex = 308
        Me.iv_f1.Text = "0"
        Me.iv_f1.Visible = False
        '
        'iv_f2
        '
        Me.iv_f2.AutoSize = True
        Me.iv_f2.Location = New System.Drawing.Point(432, 36)
        Me.iv_f2.Name = "iv_f2"
        Me.iv_f2.Size = New System.Drawing.Size(13, 13)
        Me.iv_f2.TabIndex = 309
        Me.iv_f2.Text = "0"
        Me.iv_f2.Visible = False
        '
        'iv_f3
        '
        Me.iv_f3.AutoSize = True
        Me.iv_f3.Location = New System.Drawing.Point(503, 36)
        Me.iv_f3.Name = "iv_f3"
        Me.iv_f3.Size = New System.Drawing.Size(13, 13)
        Me.iv_f3.TabIndex = 310
        Me.iv_f3.Text = "0"
        Me.iv_f3.Visible = False
        '
        'iv_f4
        '
        Me.iv_f4.AutoSize = True
        Me.iv_f4.Location = New System.Drawing.Point(572, 36)
        Me.iv_f4.Name = "iv_f4"
        Me.iv_f4.Size = New System.Drawing.Size(13, 13)
        Me.iv_f4.TabIndex = 311
        Me.iv_f4.Text = "0"
        Me.iv_f4.Visible = False
        '
        'iv_f5
        '
        Me.iv_f5.AutoSize = True
        Me.iv_f5.Location = New System.Drawing.Point(642, 36)
        Me.iv_f5.Name = "iv_f5"
        Me.iv_f5.Size = New System.Drawing.Size(13, 13)
        Me.iv_f5.TabIndex = 312
        Me.iv_f5.Text = "0"
        Me.iv_f5.Visible = False
        '
        'iv_f6
        '
        Me.iv_f6.AutoSize = True
        Me.iv_f6.Location = New System.Drawing.Point(711, 36)
        Me.iv_f6.Name = "iv_f6"
        Me.iv_f6.Size = New System.Drawing.Size(13, 13)
        Me.iv_f6.TabIndex = 313
        Me.iv_f6.Text = "0"
        Me.iv_f6.Visible = False
        '
        'iv_f7
        '
        Me.iv_f7.AutoSize = True
        Me.iv_f7.Location = New System.Drawing.Point(782, 36)
        Me.iv_f7.Name = "iv_f7"
        Me.iv_f7.Size = New System.Drawing.Size(13, 13)
        Me.iv_f7.TabIndex = 314
        Me.iv_f7.Text = "0"
        Me.iv_f7.Visible = False
        '
        'iv_f8
        '
        Me.iv_f8.AutoSize = True
        Me.iv_f8.Location = New System.Drawing.Point(852, 36)
        Me.iv_f8.Name = "iv_f8"
        Me.iv_f8.Size = New System.Drawing.Size(13, 13)
        Me.iv_f8.TabIndex = 315
        Me.iv_f8.Text = "0"
        Me.iv_f8.Visible = False
        '
        'iv_f9
        '
        Me.iv_f9.AutoSize = True
        Me.iv_f9.Location = New System.Drawing.Point(913, 36)
        Me.iv_f9.Name = "iv_f9"
        Me.iv_f9.Size = New System.Drawing.Size(13, 13)
        Me.iv_f9.TabIndex = 316
        Me.iv_f9.Text = "0"
        Me.iv_f9.Visible = False
        '
        'iva_ing
        '
        Me.iva_ing.AutoSize = True
        Me.iva_ing.Location = New System.Drawing.Point(275, 375)
        Me.iva_ing.Name = "iva_ing"
        Me.iva_ing.Size = New System.Drawing.Size(39, 13)
        Me.iva_ing.TabIndex = 317
        Me.iva_ing.Text = "Label8"
        Me.iva_ing.Visible = False
        '
        'Timer2
        '
        Me.Timer2.Interval = 2000
        '
        'nt_t_apar
        '
        Me.nt_t_apar.BackColor = System.Drawing.Color.Salmon
        Me.nt_t_apar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.nt_t_apar.Location = New System.Drawing.Point(863, 493)
        Me.nt_t_apar.Name = "nt_t_apar"
        Me.nt_t_apar.Size = New System.Drawing.Size(24, 15)
        Me.nt_t_apar.TabIndex = 319
        Me.nt_t_apar.Text = "0"
        Me.nt_t_apar.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.nt_t_apar.Visible = False
        '
        'tipo_licencia
        '
        Me.tipo_licencia.AutoSize = True
        Me.tipo_licencia.BackColor = System.Drawing.Color.Transparent
        Me.tipo_licencia.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tipo_licencia.ForeColor = System.Drawing.Color.White
        Me.tipo_licencia.Location = New System.Drawing.Point(565, 730)
        Me.tipo_licencia.Name = "tipo_licencia"
        Me.tipo_licencia.Size = New System.Drawing.Size(61, 12)
        Me.tipo_licencia.TabIndex = 320
        Me.tipo_licencia.Text = "Profesional"
        '
        'npto
        '
        Me.npto.BackColor = System.Drawing.Color.Transparent
        Me.npto.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.npto.ForeColor = System.Drawing.Color.LightGray
        Me.npto.Location = New System.Drawing.Point(68, 68)
        Me.npto.Name = "npto"
        Me.npto.Size = New System.Drawing.Size(60, 16)
        Me.npto.TabIndex = 322
        Me.npto.Text = "0"
        Me.npto.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.White
        Me.Label24.Location = New System.Drawing.Point(3, 71)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(37, 12)
        Me.Label24.TabIndex = 321
        Me.Label24.Text = "Puntos:"
        '
        'cama_encar
        '
        Me.cama_encar.BackColor = System.Drawing.Color.DarkGreen
        Me.cama_encar.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cama_encar.ForeColor = System.Drawing.Color.White
        Me.cama_encar.Location = New System.Drawing.Point(941, 424)
        Me.cama_encar.Name = "cama_encar"
        Me.cama_encar.Size = New System.Drawing.Size(71, 20)
        Me.cama_encar.TabIndex = 325
        Me.cama_encar.Text = "Encargado"
        Me.cama_encar.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'hay_Art_coci
        '
        Me.hay_Art_coci.AutoSize = True
        Me.hay_Art_coci.BackColor = System.Drawing.Color.White
        Me.hay_Art_coci.Location = New System.Drawing.Point(361, 6)
        Me.hay_Art_coci.Name = "hay_Art_coci"
        Me.hay_Art_coci.Size = New System.Drawing.Size(13, 13)
        Me.hay_Art_coci.TabIndex = 326
        Me.hay_Art_coci.Text = "0"
        Me.hay_Art_coci.Visible = False
        '
        'L_vipis
        '
        Me.L_vipis.Location = New System.Drawing.Point(336, 130)
        Me.L_vipis.Name = "L_vipis"
        Me.L_vipis.Size = New System.Drawing.Size(100, 20)
        Me.L_vipis.TabIndex = 328
        Me.L_vipis.Text = "0"
        Me.L_vipis.Visible = False
        '
        'l_cardis
        '
        Me.l_cardis.Location = New System.Drawing.Point(442, 129)
        Me.l_cardis.Name = "l_cardis"
        Me.l_cardis.Size = New System.Drawing.Size(100, 20)
        Me.l_cardis.TabIndex = 329
        Me.l_cardis.Text = "0"
        Me.l_cardis.Visible = False
        '
        'l_ofertas_Cantidades
        '
        Me.l_ofertas_Cantidades.Location = New System.Drawing.Point(553, 129)
        Me.l_ofertas_Cantidades.Name = "l_ofertas_Cantidades"
        Me.l_ofertas_Cantidades.Size = New System.Drawing.Size(100, 20)
        Me.l_ofertas_Cantidades.TabIndex = 330
        Me.l_ofertas_Cantidades.Visible = False
        '
        'L_ID_USU_VIPIS
        '
        Me.L_ID_USU_VIPIS.Location = New System.Drawing.Point(660, 130)
        Me.L_ID_USU_VIPIS.Name = "L_ID_USU_VIPIS"
        Me.L_ID_USU_VIPIS.Size = New System.Drawing.Size(100, 20)
        Me.L_ID_USU_VIPIS.TabIndex = 330
        Me.L_ID_USU_VIPIS.Visible = False
        '
        'l_Nombre_Apellidos_VIPIS
        '
        Me.l_Nombre_Apellidos_VIPIS.Location = New System.Drawing.Point(770, 129)
        Me.l_Nombre_Apellidos_VIPIS.Name = "l_Nombre_Apellidos_VIPIS"
        Me.l_Nombre_Apellidos_VIPIS.Size = New System.Drawing.Size(100, 20)
        Me.l_Nombre_Apellidos_VIPIS.TabIndex = 331
        Me.l_Nombre_Apellidos_VIPIS.Visible = False
        '
        'l_ant_vipis
        '
        Me.l_ant_vipis.Location = New System.Drawing.Point(877, 129)
        Me.l_ant_vipis.Name = "l_ant_vipis"
        Me.l_ant_vipis.Size = New System.Drawing.Size(100, 20)
        Me.l_ant_vipis.TabIndex = 332
        Me.l_ant_vipis.Visible = False
        '
        'l_ant_cardis
        '
        Me.l_ant_cardis.Location = New System.Drawing.Point(999, 130)
        Me.l_ant_cardis.Name = "l_ant_cardis"
        Me.l_ant_cardis.Size = New System.Drawing.Size(100, 20)
        Me.l_ant_cardis.TabIndex = 333
        Me.l_ant_cardis.Visible = False
        '
        'ticket_regalo
        '
        Me.ticket_regalo.Location = New System.Drawing.Point(1025, 711)
        Me.ticket_regalo.Name = "ticket_regalo"
        Me.ticket_regalo.Size = New System.Drawing.Size(18, 20)
        Me.ticket_regalo.TabIndex = 335
        Me.ticket_regalo.Visible = False
        '
        'encrack
        '
        Me.encrack.AutoSize = True
        Me.encrack.BackColor = System.Drawing.Color.White
        Me.encrack.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.encrack.ForeColor = System.Drawing.Color.Red
        Me.encrack.Location = New System.Drawing.Point(309, 108)
        Me.encrack.Name = "encrack"
        Me.encrack.Size = New System.Drawing.Size(211, 16)
        Me.encrack.TabIndex = 336
        Me.encrack.Text = "¡¡ Atencion !! Bolsa en CRACK"
        Me.encrack.Visible = False
        '
        'scli
        '
        Me.scli.BackColor = System.Drawing.Color.Transparent
        Me.scli.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scli.ForeColor = System.Drawing.Color.LightGray
        Me.scli.Location = New System.Drawing.Point(68, 2)
        Me.scli.Name = "scli"
        Me.scli.Size = New System.Drawing.Size(60, 16)
        Me.scli.TabIndex = 338
        Me.scli.Text = "0,00"
        Me.scli.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'scli_reg
        '
        Me.scli_reg.BackColor = System.Drawing.Color.Transparent
        Me.scli_reg.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.scli_reg.ForeColor = System.Drawing.Color.LightGray
        Me.scli_reg.Location = New System.Drawing.Point(68, 24)
        Me.scli_reg.Name = "scli_reg"
        Me.scli_reg.Size = New System.Drawing.Size(60, 16)
        Me.scli_reg.TabIndex = 339
        Me.scli_reg.Text = "0,00"
        Me.scli_reg.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.White
        Me.Label22.Location = New System.Drawing.Point(3, 27)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(62, 12)
        Me.Label22.TabIndex = 340
        Me.Label22.Text = "Saldo Regalo:"
        '
        'tot_sal_reg
        '
        Me.tot_sal_reg.Location = New System.Drawing.Point(209, 723)
        Me.tot_sal_reg.Name = "tot_sal_reg"
        Me.tot_sal_reg.Size = New System.Drawing.Size(30, 20)
        Me.tot_sal_reg.TabIndex = 341
        Me.tot_sal_reg.Visible = False
        '
        't_mr
        '
        Me.t_mr.BackColor = System.Drawing.Color.White
        Me.t_mr.Location = New System.Drawing.Point(732, 396)
        Me.t_mr.Name = "t_mr"
        Me.t_mr.Size = New System.Drawing.Size(35, 20)
        Me.t_mr.TabIndex = 343
        Me.t_mr.Visible = False
        '
        'tmr
        '
        Me.tmr.Location = New System.Drawing.Point(301, 397)
        Me.tmr.Name = "tmr"
        Me.tmr.Size = New System.Drawing.Size(18, 20)
        Me.tmr.TabIndex = 344
        Me.tmr.Visible = False
        '
        't_t1
        '
        Me.t_t1.BackColor = System.Drawing.Color.White
        Me.t_t1.Location = New System.Drawing.Point(328, 397)
        Me.t_t1.Name = "t_t1"
        Me.t_t1.Size = New System.Drawing.Size(18, 20)
        Me.t_t1.TabIndex = 345
        Me.t_t1.Visible = False
        '
        't_t2
        '
        Me.t_t2.BackColor = System.Drawing.Color.White
        Me.t_t2.Location = New System.Drawing.Point(353, 397)
        Me.t_t2.Name = "t_t2"
        Me.t_t2.Size = New System.Drawing.Size(18, 20)
        Me.t_t2.TabIndex = 346
        Me.t_t2.Visible = False
        '
        't_t3
        '
        Me.t_t3.BackColor = System.Drawing.Color.White
        Me.t_t3.Location = New System.Drawing.Point(377, 397)
        Me.t_t3.Name = "t_t3"
        Me.t_t3.Size = New System.Drawing.Size(18, 20)
        Me.t_t3.TabIndex = 347
        Me.t_t3.Visible = False
        '
        't_t4
        '
        Me.t_t4.BackColor = System.Drawing.Color.White
        Me.t_t4.Location = New System.Drawing.Point(404, 397)
        Me.t_t4.Name = "t_t4"
        Me.t_t4.Size = New System.Drawing.Size(18, 20)
        Me.t_t4.TabIndex = 348
        Me.t_t4.Visible = False
        '
        't_t5
        '
        Me.t_t5.BackColor = System.Drawing.Color.White
        Me.t_t5.Location = New System.Drawing.Point(428, 397)
        Me.t_t5.Name = "t_t5"
        Me.t_t5.Size = New System.Drawing.Size(18, 20)
        Me.t_t5.TabIndex = 349
        Me.t_t5.Visible = False
        '
        'totrg
        '
        Me.totrg.Location = New System.Drawing.Point(914, 418)
        Me.totrg.Name = "totrg"
        Me.totrg.Size = New System.Drawing.Size(18, 20)
        Me.totrg.TabIndex = 353
        Me.totrg.Visible = False
        '
        'dto
        '
        Me.dto.BackColor = System.Drawing.Color.Transparent
        Me.dto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.dto.Location = New System.Drawing.Point(675, 726)
        Me.dto.Name = "dto"
        Me.dto.Size = New System.Drawing.Size(23, 17)
    End Sub

End Class
