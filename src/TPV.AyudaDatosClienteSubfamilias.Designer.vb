Partial Class TPV
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart4()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TPV))
        Me.dto.TabIndex = 354
        Me.dto.Text = "--"
        Me.dto.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.sum_cont_rec.BackColor = System.Drawing.Color.White
        Me.sum_cont_rec.Location = New System.Drawing.Point(888, 410)
        Me.sum_cont_rec.Name = "sum_cont_rec"
        Me.sum_cont_rec.Size = New System.Drawing.Size(18, 20)
        Me.sum_cont_rec.TabIndex = 355
        Me.sum_cont_rec.Visible = False
        Me.id_arq_man.Location = New System.Drawing.Point(771, 423)
        Me.id_arq_man.Name = "id_arq_man"
        Me.id_arq_man.Size = New System.Drawing.Size(20, 20)
        Me.id_arq_man.TabIndex = 356
        Me.id_arq_man.Visible = False
        Me.Timer3.Interval = 500
        Me.TextBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox7.Location = New System.Drawing.Point(301, 424)
        Me.TextBox7.Name = "TextBox7"
        Me.TextBox7.Size = New System.Drawing.Size(130, 20)
        Me.TextBox7.TabIndex = 360
        Me.TextBox7.Text = "Cliente activo"
        Me.TextBox7.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Panel3.BackColor = System.Drawing.Color.Transparent
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.ncli)
        Me.Panel3.Location = New System.Drawing.Point(301, 446)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(130, 39)
        Me.Panel3.TabIndex = 362
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Controls.Add(Me.Label3)
        Me.Panel4.Controls.Add(Me.scli)
        Me.Panel4.Controls.Add(Me.Label5)
        Me.Panel4.Controls.Add(Me.ndto)
        Me.Panel4.Controls.Add(Me.scli_reg)
        Me.Panel4.Controls.Add(Me.Label22)
        Me.Panel4.Controls.Add(Me.Label24)
        Me.Panel4.Controls.Add(Me.npto)
        Me.Panel4.Location = New System.Drawing.Point(2, 134)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(130, 89)
        Me.Panel4.TabIndex = 363
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(491, 414)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(23, 12)
        Me.Label6.TabIndex = 202
        Me.Label6.Text = "Dto:"
        Me.Label6.Visible = False
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.total)
        Me.Panel5.Location = New System.Drawing.Point(131, 404)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(165, 46)
        Me.Panel5.TabIndex = 364
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.CheckBox1)
        Me.Panel6.Controls.Add(Me.Label28)
        Me.Panel6.Controls.Add(Me.Label27)
        Me.Panel6.Controls.Add(Me.Label26)
        Me.Panel6.Controls.Add(Me.Label25)
        Me.Panel6.Controls.Add(Me.Panel7)
        Me.Panel6.Controls.Add(Me.Label18)
        Me.Panel6.Location = New System.Drawing.Point(440, 189)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(510, 215)
        Me.Panel6.TabIndex = 367
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(197, 188)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(99, 17)
        Me.CheckBox1.TabIndex = 7
        Me.CheckBox1.Text = "No mostrar mas"
        Me.CheckBox1.UseVisualStyleBackColor = True
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.Location = New System.Drawing.Point(15, 156)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(171, 13)
        Me.Label28.TabIndex = 6
        Me.Label28.Text = "4 º Clic sobre 'Cerrar Ticket'."
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.Location = New System.Drawing.Point(15, 127)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(481, 13)
        Me.Label27.TabIndex = 5
        Me.Label27.Text = "3 º Introducir el importe entregado en monedas o billetes con la botonera de tecla" & _
    "s."
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.Location = New System.Drawing.Point(15, 97)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(341, 13)
        Me.Label26.TabIndex = 4
        Me.Label26.Text = "2 º Seleccionar el articulo a vender haciendo clic sobre el."
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.Location = New System.Drawing.Point(15, 68)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(357, 13)
        Me.Label25.TabIndex = 3
        Me.Label25.Text = "1º Seleccionar la familia de articulos haciendo clic sobre ella."
        Me.Panel7.BackColor = System.Drawing.Color.Red
        Me.Panel7.Controls.Add(Me.Label1)
        Me.Panel7.Location = New System.Drawing.Point(0, 0)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(509, 26)
        Me.Panel7.TabIndex = 2
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(3, 2)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(59, 20)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Ayuda"
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(7, 34)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(488, 20)
        Me.Label18.TabIndex = 1
        Me.Label18.Text = "¿ Como cobrar con monedas o billetes de forma rápida ?"
        Me.Panel8.BackColor = System.Drawing.Color.Red
        Me.Panel8.Location = New System.Drawing.Point(299, 26)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(76, 76)
        Me.Panel8.TabIndex = 368
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Red
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.White
        Me.Label29.Location = New System.Drawing.Point(262, 28)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(43, 16)
        Me.Label29.TabIndex = 369
        Me.Label29.Text = "1º -> "
        Me.Panel9.BackColor = System.Drawing.Color.Red
        Me.Panel9.Location = New System.Drawing.Point(299, 130)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(76, 76)
        Me.Panel9.TabIndex = 370
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Red
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.White
        Me.Label30.Location = New System.Drawing.Point(262, 131)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(43, 16)
        Me.Label30.TabIndex = 371
        Me.Label30.Text = "2º -> "
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Red
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.White
        Me.Label31.Location = New System.Drawing.Point(286, 478)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(39, 16)
        Me.Label31.TabIndex = 372
        Me.Label31.Text = "<- 3º"
        Me.Panel11.BackColor = System.Drawing.Color.Red
        Me.Panel11.Location = New System.Drawing.Point(887, 573)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(135, 135)
        Me.Panel11.TabIndex = 371
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Red
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.White
        Me.Label32.Location = New System.Drawing.Point(851, 573)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(39, 16)
        Me.Label32.TabIndex = 373
        Me.Label32.Text = "4º ->"
        Me.dat_gen_cliente.Controls.Add(Me.Panel4)
        Me.dat_gen_cliente.Controls.Add(Me.img_cliente)
        Me.dat_gen_cliente.Controls.Add(Me.impfp2)
        Me.dat_gen_cliente.Location = New System.Drawing.Point(299, 509)
        Me.dat_gen_cliente.Name = "dat_gen_cliente"
        Me.dat_gen_cliente.Size = New System.Drawing.Size(136, 227)
        Me.dat_gen_cliente.TabIndex = 375
        Me.img_cliente.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.img_cliente.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.img_cliente.Location = New System.Drawing.Point(2, 1)
        Me.img_cliente.Name = "img_cliente"
        Me.img_cliente.Size = New System.Drawing.Size(130, 130)
        Me.img_cliente.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.img_cliente.TabIndex = 361
        Me.img_cliente.TabStop = False
        Me.dat_contac_cliente.Controls.Add(Me.Panel14)
        Me.dat_contac_cliente.Location = New System.Drawing.Point(299, 509)
        Me.dat_contac_cliente.Name = "dat_contac_cliente"
        Me.dat_contac_cliente.Size = New System.Drawing.Size(136, 227)
        Me.dat_contac_cliente.TabIndex = 376
        Me.dat_contac_cliente.Visible = False
        Me.Panel14.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel14.Controls.Add(Me.dni_cli)
        Me.Panel14.Controls.Add(Me.Label40)
        Me.Panel14.Controls.Add(Me.prov_cli)
        Me.Panel14.Controls.Add(Me.direc_Cli)
        Me.Panel14.Controls.Add(Me.email_cli)
        Me.Panel14.Controls.Add(Me.municipio_cli)
        Me.Panel14.Controls.Add(Me.telefono_cli)
        Me.Panel14.Controls.Add(Me.cod_explo)
        Me.Panel14.Controls.Add(Me.cod_ident)
        Me.Panel14.Controls.Add(Me.Label36)
        Me.Panel14.Controls.Add(Me.Label34)
        Me.Panel14.Controls.Add(Me.Label33)
        Me.Panel14.Controls.Add(Me.Label35)
        Me.Panel14.Controls.Add(Me.Label38)
        Me.Panel14.Controls.Add(Me.Label39)
        Me.Panel14.Location = New System.Drawing.Point(2, 3)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(130, 220)
        Me.Panel14.TabIndex = 363
        Me.dni_cli.AutoSize = True
        Me.dni_cli.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dni_cli.ForeColor = System.Drawing.Color.White
        Me.dni_cli.Location = New System.Drawing.Point(68, 129)
        Me.dni_cli.Name = "dni_cli"
        Me.dni_cli.Size = New System.Drawing.Size(9, 12)
        Me.dni_cli.TabIndex = 450
        Me.dni_cli.Text = "-"
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.White
        Me.Label40.Location = New System.Drawing.Point(77, 112)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(25, 12)
        Me.Label40.TabIndex = 449
        Me.Label40.Text = "DNI:"
        Me.prov_cli.AutoSize = True
        Me.prov_cli.Location = New System.Drawing.Point(84, 57)
        Me.prov_cli.Name = "prov_cli"
        Me.prov_cli.Size = New System.Drawing.Size(46, 13)
        Me.prov_cli.TabIndex = 448
        Me.prov_cli.Text = "provi_cli"
        Me.prov_cli.Visible = False
        Me.direc_Cli.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.direc_Cli.ForeColor = System.Drawing.Color.White
        Me.direc_Cli.Location = New System.Drawing.Point(4, 17)
        Me.direc_Cli.Name = "direc_Cli"
        Me.direc_Cli.Size = New System.Drawing.Size(121, 25)
        Me.direc_Cli.TabIndex = 348
        Me.direc_Cli.Text = "-" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "-"
        Me.email_cli.AutoSize = True
        Me.email_cli.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.email_cli.ForeColor = System.Drawing.Color.White
        Me.email_cli.Location = New System.Drawing.Point(4, 60)
        Me.email_cli.Name = "email_cli"
        Me.email_cli.Size = New System.Drawing.Size(9, 12)
        Me.email_cli.TabIndex = 347
        Me.email_cli.Text = "-"
        Me.municipio_cli.AutoSize = True
        Me.municipio_cli.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.municipio_cli.ForeColor = System.Drawing.Color.White
        Me.municipio_cli.Location = New System.Drawing.Point(4, 94)
        Me.municipio_cli.Name = "municipio_cli"
        Me.municipio_cli.Size = New System.Drawing.Size(9, 12)
        Me.municipio_cli.TabIndex = 346
        Me.municipio_cli.Text = "-"
        Me.telefono_cli.AutoSize = True
        Me.telefono_cli.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.telefono_cli.ForeColor = System.Drawing.Color.White
        Me.telefono_cli.Location = New System.Drawing.Point(4, 129)
        Me.telefono_cli.Name = "telefono_cli"
        Me.telefono_cli.Size = New System.Drawing.Size(9, 12)
        Me.telefono_cli.TabIndex = 345
        Me.telefono_cli.Text = "-"
        Me.cod_explo.AutoSize = True
        Me.cod_explo.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cod_explo.ForeColor = System.Drawing.Color.White
        Me.cod_explo.Location = New System.Drawing.Point(4, 163)
        Me.cod_explo.Name = "cod_explo"
        Me.cod_explo.Size = New System.Drawing.Size(9, 12)
        Me.cod_explo.TabIndex = 344
        Me.cod_explo.Text = "-"
        Me.cod_ident.AutoSize = True
        Me.cod_ident.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cod_ident.ForeColor = System.Drawing.Color.White
        Me.cod_ident.Location = New System.Drawing.Point(4, 199)
        Me.cod_ident.Name = "cod_ident"
        Me.cod_ident.Size = New System.Drawing.Size(9, 12)
        Me.cod_ident.TabIndex = 343
        Me.cod_ident.Text = "-"
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(3, 44)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(31, 12)
        Me.Label36.TabIndex = 342
        Me.Label36.Text = "Email:"
        Me.Label34.AutoSize = True
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.White
        Me.Label34.Location = New System.Drawing.Point(3, 183)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(94, 12)
        Me.Label34.TabIndex = 341
        Me.Label34.Text = "Codigo Identificación:"
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.White
        Me.Label33.Location = New System.Drawing.Point(3, 4)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(47, 12)
        Me.Label33.TabIndex = 189
        Me.Label33.Text = "Direccion:"
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.White
        Me.Label35.Location = New System.Drawing.Point(4, 112)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(43, 12)
        Me.Label35.TabIndex = 195
        Me.Label35.Text = "Telefono:"
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.White
        Me.Label38.Location = New System.Drawing.Point(3, 79)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(48, 12)
        Me.Label38.TabIndex = 340
        Me.Label38.Text = "Municipio:"
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.White
        Me.Label39.Location = New System.Drawing.Point(3, 148)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(87, 12)
        Me.Label39.TabIndex = 321
        Me.Label39.Text = "Codigo Explotación:"
        Me.t_t6.Location = New System.Drawing.Point(461, 416)
        Me.t_t6.Name = "t_t6"
        Me.t_t6.Size = New System.Drawing.Size(18, 20)
        Me.t_t6.TabIndex = 378
        Me.t_t6.Visible = False
        Me.pre_exce.Location = New System.Drawing.Point(484, 421)
        Me.pre_exce.Name = "pre_exce"
        Me.pre_exce.Size = New System.Drawing.Size(18, 20)
        Me.pre_exce.TabIndex = 379
        Me.pre_exce.Visible = False
        Me.cod_vete.Location = New System.Drawing.Point(508, 421)
        Me.cod_vete.Name = "cod_vete"
        Me.cod_vete.Size = New System.Drawing.Size(27, 20)
        Me.cod_vete.TabIndex = 380
        Me.cod_vete.Visible = False
        Me.vend_nombre.BackColor = System.Drawing.Color.White
        Me.vend_nombre.Location = New System.Drawing.Point(557, 406)
        Me.vend_nombre.Name = "vend_nombre"
        Me.vend_nombre.Size = New System.Drawing.Size(27, 20)
        Me.vend_nombre.TabIndex = 384
        Me.vend_nombre.Visible = False
        Me.v_poblacion.BackColor = System.Drawing.Color.White
        Me.v_poblacion.Location = New System.Drawing.Point(659, 406)
        Me.v_poblacion.Name = "v_poblacion"
        Me.v_poblacion.Size = New System.Drawing.Size(27, 20)
        Me.v_poblacion.TabIndex = 383
        Me.v_poblacion.Visible = False
        Me.v_direccion.BackColor = System.Drawing.Color.White
        Me.v_direccion.Location = New System.Drawing.Point(624, 406)
        Me.v_direccion.Name = "v_direccion"
        Me.v_direccion.Size = New System.Drawing.Size(27, 20)
        Me.v_direccion.TabIndex = 382
        Me.v_direccion.Visible = False
        Me.vend_apellidos.BackColor = System.Drawing.Color.White
        Me.vend_apellidos.Location = New System.Drawing.Point(590, 406)
        Me.vend_apellidos.Name = "vend_apellidos"
        Me.vend_apellidos.Size = New System.Drawing.Size(28, 20)
        Me.vend_apellidos.TabIndex = 381
        Me.vend_apellidos.Visible = False
        Me.Marca.BackColor = System.Drawing.Color.White
        Me.Marca.Location = New System.Drawing.Point(837, 108)
        Me.Marca.Name = "Marca"
        Me.Marca.Size = New System.Drawing.Size(100, 17)
        Me.Marca.TabIndex = 385
        Me.Marca.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.hay_art_coci_2.Location = New System.Drawing.Point(545, 420)
        Me.hay_art_coci_2.Name = "hay_art_coci_2"
        Me.hay_art_coci_2.Size = New System.Drawing.Size(27, 20)
        Me.hay_art_coci_2.TabIndex = 386
        Me.hay_art_coci_2.Visible = False
        Me.formapago2.BackColor = System.Drawing.Color.White
        Me.formapago2.Location = New System.Drawing.Point(693, 405)
        Me.formapago2.Name = "formapago2"
        Me.formapago2.Size = New System.Drawing.Size(27, 20)
        Me.formapago2.TabIndex = 387
        Me.formapago2.Visible = False
        Me.Panel_subfamilia.BackColor = System.Drawing.Color.Transparent
        Me.Panel_subfamilia.Controls.Add(Me.id_subfam)
        Me.Panel_subfamilia.Controls.Add(Me.subsig)
        Me.Panel_subfamilia.Controls.Add(Me.id_Subfam9)
        Me.Panel_subfamilia.Controls.Add(Me.id_Subfam6)
        Me.Panel_subfamilia.Controls.Add(Me.subfam1)
        Me.Panel_subfamilia.Controls.Add(Me.id_Subfam8)
        Me.Panel_subfamilia.Controls.Add(Me.n_fami)
        Me.Panel_subfamilia.Controls.Add(Me.id_Subfam7)
        Me.Panel_subfamilia.Controls.Add(Me.Label41)
        Me.Panel_subfamilia.Controls.Add(Me.Label42)
        Me.Panel_subfamilia.Controls.Add(Me.id_Subfam5)
        Me.Panel_subfamilia.Controls.Add(Me.Label43)
        Me.Panel_subfamilia.Controls.Add(Me.id_Subfam4)
        Me.Panel_subfamilia.Controls.Add(Me.Label44)
        Me.Panel_subfamilia.Controls.Add(Me.id_Subfam3)
        Me.Panel_subfamilia.Controls.Add(Me.Label45)
        Me.Panel_subfamilia.Controls.Add(Me.id_Subfam2)
        Me.Panel_subfamilia.Controls.Add(Me.id_Subfam1)
        Me.Panel_subfamilia.Controls.Add(Me.Label46)
        Me.Panel_subfamilia.Controls.Add(Me.Label47)
        Me.Panel_subfamilia.Controls.Add(Me.Label48)
        Me.Panel_subfamilia.Controls.Add(Me.Label49)
        Me.Panel_subfamilia.Controls.Add(Me.Label50)
        Me.Panel_subfamilia.Controls.Add(Me.Label51)
        Me.Panel_subfamilia.Controls.Add(Me.Label52)
        Me.Panel_subfamilia.Controls.Add(Me.Label53)
        Me.Panel_subfamilia.Controls.Add(Me.Label54)
        Me.Panel_subfamilia.Controls.Add(Me.Label55)
        Me.Panel_subfamilia.Controls.Add(Me.Label56)
        Me.Panel_subfamilia.Controls.Add(Me.Label57)
        Me.Panel_subfamilia.Controls.Add(Me.Label58)
        Me.Panel_subfamilia.Controls.Add(Me.Label60)
        Me.Panel_subfamilia.Controls.Add(Me.Label61)
        Me.Panel_subfamilia.Controls.Add(Me.Label62)
        Me.Panel_subfamilia.Controls.Add(Me.Label63)
        Me.Panel_subfamilia.Controls.Add(Me.Label64)
        Me.Panel_subfamilia.Controls.Add(Me.Label65)
        Me.Panel_subfamilia.Controls.Add(Me.Label66)
        Me.Panel_subfamilia.Controls.Add(Me.Label67)
        Me.Panel_subfamilia.Controls.Add(Me.Label68)
        Me.Panel_subfamilia.Controls.Add(Me.Label69)
        Me.Panel_subfamilia.Controls.Add(Me.Label70)
        Me.Panel_subfamilia.Controls.Add(Me.Label71)
        Me.Panel_subfamilia.Controls.Add(Me.Label72)
        Me.Panel_subfamilia.Controls.Add(Me.Label73)
        Me.Panel_subfamilia.Controls.Add(Me.Label74)
        Me.Panel_subfamilia.Controls.Add(Me.Label75)
        Me.Panel_subfamilia.Controls.Add(Me.Label76)
        Me.Panel_subfamilia.Controls.Add(Me.Label77)
        Me.Panel_subfamilia.Controls.Add(Me.Label78)
        Me.Panel_subfamilia.Controls.Add(Me.Label79)
        Me.Panel_subfamilia.Controls.Add(Me.Label80)
        Me.Panel_subfamilia.Controls.Add(Me.Label81)
        Me.Panel_subfamilia.Controls.Add(Me.Label82)
        Me.Panel_subfamilia.Controls.Add(Me.Label83)
        Me.Panel_subfamilia.Controls.Add(Me.Label84)
        Me.Panel_subfamilia.Controls.Add(Me.Label85)
        Me.Panel_subfamilia.Controls.Add(Me.Label86)
        Me.Panel_subfamilia.Controls.Add(Me.Label87)
        Me.Panel_subfamilia.Controls.Add(Me.subNpagfam)
        Me.Panel_subfamilia.Controls.Add(Me.TextBox9)
        Me.Panel_subfamilia.Controls.Add(Me.subfam9)
        Me.Panel_subfamilia.Controls.Add(Me.subfam8)
        Me.Panel_subfamilia.Controls.Add(Me.subfam7)
        Me.Panel_subfamilia.Controls.Add(Me.subfam6)
        Me.Panel_subfamilia.Controls.Add(Me.subfam5)
        Me.Panel_subfamilia.Controls.Add(Me.subfam4)
        Me.Panel_subfamilia.Controls.Add(Me.subfam3)
        Me.Panel_subfamilia.Controls.Add(Me.subfam2)
        Me.Panel_subfamilia.Controls.Add(Me.subant)
        Me.Panel_subfamilia.Controls.Add(Me.TextBox10)
        Me.Panel_subfamilia.Location = New System.Drawing.Point(299, 103)
        Me.Panel_subfamilia.Name = "Panel_subfamilia"
        Me.Panel_subfamilia.Size = New System.Drawing.Size(716, 100)
        Me.Panel_subfamilia.TabIndex = 388
        Me.Panel_subfamilia.Visible = False
        Me.id_subfam.AutoSize = True
        Me.id_subfam.BackColor = System.Drawing.Color.White
        Me.id_subfam.Location = New System.Drawing.Point(111, 4)
        Me.id_subfam.Name = "id_subfam"
        Me.id_subfam.Size = New System.Drawing.Size(13, 13)
        Me.id_subfam.TabIndex = 434
        Me.id_subfam.Text = "0"
        Me.id_subfam.Visible = False
        Me.subsig.BackColor = System.Drawing.Color.White
        Me.subsig.BackgroundImage = CType(resources.GetObject("subsig.BackgroundImage"), System.Drawing.Image)
        Me.subsig.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.subsig.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.subsig.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.subsig.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.subsig.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.subsig.Image = CType(resources.GetObject("subsig.Image"), System.Drawing.Image)
        Me.subsig.Location = New System.Drawing.Point(679, 28)
        Me.subsig.Name = "subsig"
        Me.subsig.Size = New System.Drawing.Size(35, 70)
        Me.subsig.TabIndex = 397
        Me.subsig.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.subsig.UseVisualStyleBackColor = False
        Me.id_Subfam9.Location = New System.Drawing.Point(590, 24)
        Me.id_Subfam9.Name = "id_Subfam9"
        Me.id_Subfam9.Size = New System.Drawing.Size(39, 20)
        Me.id_Subfam9.TabIndex = 433
        Me.id_Subfam9.Visible = False
        Me.id_Subfam6.Location = New System.Drawing.Point(383, 20)
        Me.id_Subfam6.Name = "id_Subfam6"
        Me.id_Subfam6.Size = New System.Drawing.Size(39, 20)
        Me.id_Subfam6.TabIndex = 432
        Me.id_Subfam6.Visible = False
        Me.subfam1.BackColor = System.Drawing.Color.White
        Me.subfam1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.subfam1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.subfam1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.subfam1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.subfam1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.subfam1.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.subfam1.Location = New System.Drawing.Point(3, 28)
        Me.subfam1.Name = "subfam1"
        Me.subfam1.Size = New System.Drawing.Size(70, 70)
        Me.subfam1.TabIndex = 370
        Me.subfam1.Text = "Button2"
        Me.subfam1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.subfam1.UseVisualStyleBackColor = False
        Me.id_Subfam8.Location = New System.Drawing.Point(538, 20)
        Me.id_Subfam8.Name = "id_Subfam8"
        Me.id_Subfam8.Size = New System.Drawing.Size(39, 20)
        Me.id_Subfam8.TabIndex = 404
        Me.id_Subfam8.Visible = False
        Me.n_fami.AutoSize = True
        Me.n_fami.BackColor = System.Drawing.Color.White
        Me.n_fami.Location = New System.Drawing.Point(62, 5)
        Me.n_fami.Name = "n_fami"
        Me.n_fami.Size = New System.Drawing.Size(13, 13)
        Me.n_fami.TabIndex = 431
        Me.n_fami.Text = "0"
        Me.n_fami.Visible = False
        Me.id_Subfam7.Location = New System.Drawing.Point(465, 20)
        Me.id_Subfam7.Name = "id_Subfam7"
        Me.id_Subfam7.Size = New System.Drawing.Size(39, 20)
        Me.id_Subfam7.TabIndex = 403
        Me.id_Subfam7.Visible = False
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(614, 35)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(13, 13)
        Me.Label41.TabIndex = 430
        Me.Label41.Text = "0"
        Me.Label41.Visible = False
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(553, 35)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(13, 13)
        Me.Label42.TabIndex = 429
        Me.Label42.Text = "0"
        Me.Label42.Visible = False
        Me.id_Subfam5.Location = New System.Drawing.Point(316, 20)
        Me.id_Subfam5.Name = "id_Subfam5"
        Me.id_Subfam5.Size = New System.Drawing.Size(39, 20)
        Me.id_Subfam5.TabIndex = 401
        Me.id_Subfam5.Visible = False
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(483, 35)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(13, 13)
        Me.Label43.TabIndex = 428
        Me.Label43.Text = "0"
        Me.Label43.Visible = False
        Me.id_Subfam4.Location = New System.Drawing.Point(262, 19)
        Me.id_Subfam4.Name = "id_Subfam4"
        Me.id_Subfam4.Size = New System.Drawing.Size(39, 20)
        Me.id_Subfam4.TabIndex = 398
        Me.id_Subfam4.Visible = False
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(412, 35)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(13, 13)
        Me.Label44.TabIndex = 427
        Me.Label44.Text = "0"
        Me.Label44.Visible = False
        Me.id_Subfam3.Location = New System.Drawing.Point(193, 20)
        Me.id_Subfam3.Name = "id_Subfam3"
        Me.id_Subfam3.Size = New System.Drawing.Size(39, 20)
        Me.id_Subfam3.TabIndex = 400
        Me.id_Subfam3.Visible = False
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(343, 35)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(13, 13)
        Me.Label45.TabIndex = 426
        Me.Label45.Text = "0"
        Me.Label45.Visible = False
        Me.id_Subfam2.Location = New System.Drawing.Point(116, 19)
        Me.id_Subfam2.Name = "id_Subfam2"
        Me.id_Subfam2.Size = New System.Drawing.Size(39, 20)
        Me.id_Subfam2.TabIndex = 399
        Me.id_Subfam2.Visible = False
        Me.id_Subfam1.Location = New System.Drawing.Point(26, 19)
        Me.id_Subfam1.Name = "id_Subfam1"
        Me.id_Subfam1.Size = New System.Drawing.Size(39, 20)
        Me.id_Subfam1.TabIndex = 397
        Me.id_Subfam1.Visible = False
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(273, 35)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(13, 13)
        Me.Label46.TabIndex = 425
        Me.Label46.Text = "0"
        Me.Label46.Visible = False
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(204, 35)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(13, 13)
        Me.Label47.TabIndex = 424
        Me.Label47.Text = "0"
        Me.Label47.Visible = False
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(133, 35)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(13, 13)
        Me.Label48.TabIndex = 423
        Me.Label48.Text = "0"
        Me.Label48.Visible = False
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(67, 35)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(13, 13)
        Me.Label49.TabIndex = 422
        Me.Label49.Text = "0"
        Me.Label49.Visible = False
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(615, 6)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(13, 13)
        Me.Label50.TabIndex = 421
        Me.Label50.Text = "0"
        Me.Label50.Visible = False
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(543, 6)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(13, 13)
        Me.Label51.TabIndex = 420
        Me.Label51.Text = "0"
        Me.Label51.Visible = False
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(467, 5)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(13, 13)
        Me.Label52.TabIndex = 419
        Me.Label52.Text = "0"
        Me.Label52.Visible = False
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(390, 6)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(13, 13)
        Me.Label53.TabIndex = 418
        Me.Label53.Text = "0"
        Me.Label53.Visible = False
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(312, 6)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(13, 13)
        Me.Label54.TabIndex = 417
        Me.Label54.Text = "0"
        Me.Label54.Visible = False
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(230, 5)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(13, 13)
        Me.Label55.TabIndex = 416
        Me.Label55.Text = "0"
        Me.Label55.Visible = False
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(161, 6)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(13, 13)
        Me.Label56.TabIndex = 415
        Me.Label56.Text = "0"
        Me.Label56.Visible = False
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(81, 5)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(13, 13)
        Me.Label57.TabIndex = 414
        Me.Label57.Text = "0"
        Me.Label57.Visible = False
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(37, 6)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(13, 13)
        Me.Label58.TabIndex = 413
        Me.Label58.Text = "0"
        Me.Label58.Visible = False
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(591, 71)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(39, 13)
        Me.Label60.TabIndex = 411
        Me.Label60.Text = "Label4"
        Me.Label60.Visible = False
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(460, 85)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(39, 13)
        Me.Label61.TabIndex = 410
        Me.Label61.Text = "Label4"
        Me.Label61.Visible = False
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(538, 85)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(39, 13)
        Me.Label62.TabIndex = 409
        Me.Label62.Text = "Label4"
        Me.Label62.Visible = False
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(390, 85)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(39, 13)
        Me.Label63.TabIndex = 408
        Me.Label63.Text = "Label4"
        Me.Label63.Visible = False
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(312, 85)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(39, 13)
        Me.Label64.TabIndex = 407
        Me.Label64.Text = "Label4"
        Me.Label64.Visible = False
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(234, 85)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(39, 13)
        Me.Label65.TabIndex = 406
        Me.Label65.Text = "Label4"
        Me.Label65.Visible = False
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(154, 85)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(39, 13)
        Me.Label66.TabIndex = 405
        Me.Label66.Text = "Label4"
        Me.Label66.Visible = False
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(80, 85)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(39, 13)
        Me.Label67.TabIndex = 404
        Me.Label67.Text = "Label4"
        Me.Label67.Visible = False
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(11, 85)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(39, 13)
        Me.Label68.TabIndex = 403
        Me.Label68.Text = "Label4"
        Me.Label68.Visible = False
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(619, 58)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(39, 13)
        Me.Label69.TabIndex = 402
        Me.Label69.Text = "Label4"
        Me.Label69.Visible = False
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(456, 58)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(39, 13)
        Me.Label70.TabIndex = 401
        Me.Label70.Text = "Label4"
        Me.Label70.Visible = False
        Me.Label71.AutoSize = True
        Me.Label71.Location = New System.Drawing.Point(534, 58)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(39, 13)
        Me.Label71.TabIndex = 400
        Me.Label71.Text = "Label4"
        Me.Label71.Visible = False
        Me.Label72.AutoSize = True
        Me.Label72.Location = New System.Drawing.Point(386, 58)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(39, 13)
        Me.Label72.TabIndex = 399
        Me.Label72.Text = "Label4"
        Me.Label72.Visible = False
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(308, 58)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(39, 13)
        Me.Label73.TabIndex = 398
        Me.Label73.Text = "Label4"
        Me.Label73.Visible = False
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(230, 58)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(39, 13)
        Me.Label74.TabIndex = 397
        Me.Label74.Text = "Label4"
        Me.Label74.Visible = False
        Me.Label75.AutoSize = True
        Me.Label75.Location = New System.Drawing.Point(150, 58)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(39, 13)
        Me.Label75.TabIndex = 396
        Me.Label75.Text = "Label4"
        Me.Label75.Visible = False
        Me.Label76.AutoSize = True
        Me.Label76.Location = New System.Drawing.Point(76, 58)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(39, 13)
        Me.Label76.TabIndex = 395
        Me.Label76.Text = "Label4"
        Me.Label76.Visible = False
        Me.Label77.AutoSize = True
        Me.Label77.Location = New System.Drawing.Point(7, 58)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(39, 13)
        Me.Label77.TabIndex = 394
        Me.Label77.Text = "Label4"
        Me.Label77.Visible = False
        Me.Label78.AutoSize = True
        Me.Label78.BackColor = System.Drawing.Color.White
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.Red
        Me.Label78.Location = New System.Drawing.Point(543, 6)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(80, 13)
        Me.Label78.TabIndex = 393
        Me.Label78.Text = "Precio Unico"
        Me.Label78.Visible = False
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(578, 6)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(0, 13)
        Me.Label79.TabIndex = 392
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(521, 5)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(0, 13)
        Me.Label80.TabIndex = 391
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(461, 6)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(0, 13)
        Me.Label81.TabIndex = 390
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(391, 5)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(0, 13)
        Me.Label82.TabIndex = 389
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(327, 6)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(0, 13)
        Me.Label83.TabIndex = 388
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(230, 6)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(0, 13)
        Me.Label84.TabIndex = 387
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(155, 5)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(0, 13)
        Me.Label85.TabIndex = 386
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(81, 5)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(0, 13)
        Me.Label86.TabIndex = 385
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(3, 6)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(0, 13)
        Me.Label87.TabIndex = 384
        Me.subNpagfam.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.subNpagfam.Location = New System.Drawing.Point(686, 2)
        Me.subNpagfam.Name = "subNpagfam"
        Me.subNpagfam.Size = New System.Drawing.Size(25, 20)
        Me.subNpagfam.TabIndex = 383
        Me.subNpagfam.Text = "1"
        Me.subNpagfam.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.TextBox9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox9.Location = New System.Drawing.Point(643, 2)
        Me.TextBox9.Name = "TextBox9"
        Me.TextBox9.Size = New System.Drawing.Size(40, 20)
        Me.TextBox9.TabIndex = 382
        Me.TextBox9.Text = "Pag"
        Me.TextBox9.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.subfam9.BackColor = System.Drawing.Color.White
        Me.subfam9.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.subfam9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.subfam9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.subfam9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.subfam9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.subfam9.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.subfam9.Location = New System.Drawing.Point(571, 28)
        Me.subfam9.Name = "subfam9"
        Me.subfam9.Size = New System.Drawing.Size(70, 70)
        Me.subfam9.TabIndex = 381
        Me.subfam9.Text = "Button56"
        Me.subfam9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.subfam9.UseVisualStyleBackColor = False
        Me.subfam8.BackColor = System.Drawing.Color.White
        Me.subfam8.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.subfam8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.subfam8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.subfam8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.subfam8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.subfam8.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.subfam8.Location = New System.Drawing.Point(500, 28)
        Me.subfam8.Name = "subfam8"
        Me.subfam8.Size = New System.Drawing.Size(70, 70)
        Me.subfam8.TabIndex = 380
        Me.subfam8.Text = "Button55"
        Me.subfam8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.subfam8.UseVisualStyleBackColor = False
        Me.subfam7.BackColor = System.Drawing.Color.White
        Me.subfam7.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.subfam7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.subfam7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.subfam7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.subfam7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.subfam7.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.subfam7.Location = New System.Drawing.Point(429, 28)
        Me.subfam7.Name = "subfam7"
        Me.subfam7.Size = New System.Drawing.Size(70, 70)
        Me.subfam7.TabIndex = 379
        Me.subfam7.Text = "Button30"
        Me.subfam7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.subfam7.UseVisualStyleBackColor = False
        Me.subfam6.BackColor = System.Drawing.Color.White
        Me.subfam6.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.subfam6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.subfam6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.subfam6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.subfam6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.subfam6.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.subfam6.Location = New System.Drawing.Point(358, 28)
        Me.subfam6.Name = "subfam6"
        Me.subfam6.Size = New System.Drawing.Size(70, 70)
        Me.subfam6.TabIndex = 378
        Me.subfam6.Text = "Button21"
        Me.subfam6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.subfam6.UseVisualStyleBackColor = False
        Me.subfam5.BackColor = System.Drawing.Color.White
        Me.subfam5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.subfam5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.subfam5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.subfam5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.subfam5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.subfam5.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.subfam5.Location = New System.Drawing.Point(287, 28)
        Me.subfam5.Name = "subfam5"
        Me.subfam5.Size = New System.Drawing.Size(70, 70)
        Me.subfam5.TabIndex = 377
        Me.subfam5.Text = "Button20"
        Me.subfam5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.subfam5.UseVisualStyleBackColor = False
        Me.subfam4.BackColor = System.Drawing.Color.White
        Me.subfam4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.subfam4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.subfam4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.subfam4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.subfam4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.subfam4.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.subfam4.Location = New System.Drawing.Point(216, 28)
        Me.subfam4.Name = "subfam4"
        Me.subfam4.Size = New System.Drawing.Size(70, 70)
        Me.subfam4.TabIndex = 376
        Me.subfam4.Text = "Button12"
        Me.subfam4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.subfam4.UseVisualStyleBackColor = False
        Me.subfam3.BackColor = System.Drawing.Color.White
        Me.subfam3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.subfam3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.subfam3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.subfam3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.subfam3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.subfam3.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.subfam3.Location = New System.Drawing.Point(145, 28)
        Me.subfam3.Name = "subfam3"
        Me.subfam3.Size = New System.Drawing.Size(70, 70)
        Me.subfam3.TabIndex = 375
        Me.subfam3.Text = "Button11"
        Me.subfam3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.subfam3.UseVisualStyleBackColor = False
        Me.subfam2.BackColor = System.Drawing.Color.White
        Me.subfam2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.subfam2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.subfam2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.subfam2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.subfam2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.subfam2.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.subfam2.Location = New System.Drawing.Point(74, 28)
        Me.subfam2.Name = "subfam2"
        Me.subfam2.Size = New System.Drawing.Size(70, 70)
        Me.subfam2.TabIndex = 374
        Me.subfam2.Text = "Button2"
        Me.subfam2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.subfam2.UseVisualStyleBackColor = False
        Me.subant.BackColor = System.Drawing.Color.White
        Me.subant.BackgroundImage = CType(resources.GetObject("subant.BackgroundImage"), System.Drawing.Image)
        Me.subant.Enabled = False
        Me.subant.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.subant.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.subant.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.subant.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.subant.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.subant.Image = CType(resources.GetObject("subant.Image"), System.Drawing.Image)
        Me.subant.Location = New System.Drawing.Point(642, 28)
        Me.subant.Name = "subant"
        Me.subant.Size = New System.Drawing.Size(35, 70)
        Me.subant.TabIndex = 372
        Me.subant.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.subant.UseVisualStyleBackColor = False
        Me.TextBox10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox10.Location = New System.Drawing.Point(5, 2)
        Me.TextBox10.Name = "TextBox10"
        Me.TextBox10.Size = New System.Drawing.Size(635, 20)
        Me.TextBox10.TabIndex = 371
        Me.TextBox10.Text = "Sub Familia"
        Me.TextBox10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.usf1.Location = New System.Drawing.Point(315, -2)
        Me.usf1.Name = "usf1"
        Me.usf1.Size = New System.Drawing.Size(39, 20)
        Me.usf1.TabIndex = 389
        Me.usf1.Visible = False
        Me.usf2.Location = New System.Drawing.Point(405, -2)
        Me.usf2.Name = "usf2"
        Me.usf2.Size = New System.Drawing.Size(39, 20)
        Me.usf2.TabIndex = 390
        Me.usf2.Visible = False
        Me.usf3.Location = New System.Drawing.Point(482, -1)
        Me.usf3.Name = "usf3"
        Me.usf3.Size = New System.Drawing.Size(39, 20)
        Me.usf3.TabIndex = 391
        Me.usf3.Visible = False
        Me.usf4.Location = New System.Drawing.Point(551, -2)
        Me.usf4.Name = "usf4"
        Me.usf4.Size = New System.Drawing.Size(39, 20)
        Me.usf4.TabIndex = 390
        Me.usf4.Visible = False
        Me.usf5.Location = New System.Drawing.Point(605, -1)
        Me.usf5.Name = "usf5"
        Me.usf5.Size = New System.Drawing.Size(39, 20)
        Me.usf5.TabIndex = 392
        Me.usf5.Visible = False
        Me.usf6.Location = New System.Drawing.Point(695, -1)
        Me.usf6.Name = "usf6"
        Me.usf6.Size = New System.Drawing.Size(39, 20)
        Me.usf6.TabIndex = 393
        Me.usf6.Visible = False
        Me.usf7.Location = New System.Drawing.Point(754, -1)
        Me.usf7.Name = "usf7"
        Me.usf7.Size = New System.Drawing.Size(39, 20)
        Me.usf7.TabIndex = 394
        Me.usf7.Visible = False
        Me.usf8.Location = New System.Drawing.Point(827, -1)
        Me.usf8.Name = "usf8"
        Me.usf8.Size = New System.Drawing.Size(39, 20)
        Me.usf8.TabIndex = 395
        Me.usf8.Visible = False
        Me.usf9.Location = New System.Drawing.Point(886, -1)
        Me.usf9.Name = "usf9"
        Me.usf9.Size = New System.Drawing.Size(39, 20)
        Me.usf9.TabIndex = 396
        Me.usf9.Visible = False
        Me.id_fam_ss.AutoSize = True
        Me.id_fam_ss.BackColor = System.Drawing.Color.White
        Me.id_fam_ss.Location = New System.Drawing.Point(442, 3)
        Me.id_fam_ss.Name = "id_fam_ss"
        Me.id_fam_ss.Size = New System.Drawing.Size(13, 13)
        Me.id_fam_ss.TabIndex = 435
        Me.id_fam_ss.Text = "0"
        Me.id_fam_ss.Visible = False
        Me.npda.Location = New System.Drawing.Point(578, 421)
        Me.npda.Name = "npda"
        Me.npda.Size = New System.Drawing.Size(27, 20)
        Me.npda.TabIndex = 437
        Me.npda.Visible = False
        Me.totrtc.Location = New System.Drawing.Point(614, 426)
        Me.totrtc.Name = "totrtc"
        Me.totrtc.Size = New System.Drawing.Size(27, 20)
        Me.totrtc.TabIndex = 439
        Me.totrtc.Visible = False
        Me.TBAI.BackColor = System.Drawing.Color.White
        Me.TBAI.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TBAI.Font = New System.Drawing.Font("Arial", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TBAI.ForeColor = System.Drawing.Color.DarkGreen
        Me.TBAI.Location = New System.Drawing.Point(218, 383)
        Me.TBAI.Name = "TBAI"
        Me.TBAI.Size = New System.Drawing.Size(77, 21)
        Me.TBAI.TabIndex = 440
        Me.TBAI.Text = "TicketBAI"
        Me.TBAI.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.TBAI.Visible = False
        Me.TextBox8.BackColor = System.Drawing.Color.White
        Me.TextBox8.Location = New System.Drawing.Point(619, 386)
        Me.TextBox8.Name = "TextBox8"
        Me.TextBox8.Size = New System.Drawing.Size(27, 20)
        Me.TextBox8.TabIndex = 441
        Me.TextBox8.Visible = False
        Me.Button19.BackColor = System.Drawing.Color.White
        Me.Button19.BackgroundImage = CType(resources.GetObject("Button19.BackgroundImage"), System.Drawing.Image)
        Me.Button19.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button19.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button19.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button19.Image = CType(resources.GetObject("Button19.Image"), System.Drawing.Image)
        Me.Button19.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button19.Location = New System.Drawing.Point(630, 511)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(65, 65)
    End Sub

End Class
