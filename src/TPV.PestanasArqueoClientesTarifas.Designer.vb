Partial Class TPV
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TPV))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Button42.Font = New System.Drawing.Font("Leelawadee UI", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button42.Location = New System.Drawing.Point(138, 82)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(65, 55)
        Me.Button42.TabIndex = 9
        Me.Button42.Text = "6"
        Me.Button42.UseVisualStyleBackColor = False
        '
        'Button44
        '
        Me.Button44.BackColor = System.Drawing.Color.White
        Me.Button44.BackgroundImage = CType(resources.GetObject("Button44.BackgroundImage"), System.Drawing.Image)
        Me.Button44.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button44.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button44.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button44.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button44.Font = New System.Drawing.Font("Leelawadee UI", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button44.Location = New System.Drawing.Point(72, 82)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(65, 55)
        Me.Button44.TabIndex = 8
        Me.Button44.Text = "5"
        Me.Button44.UseVisualStyleBackColor = False
        '
        'Button45
        '
        Me.Button45.BackColor = System.Drawing.Color.White
        Me.Button45.BackgroundImage = CType(resources.GetObject("Button45.BackgroundImage"), System.Drawing.Image)
        Me.Button45.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button45.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button45.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button45.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button45.Font = New System.Drawing.Font("Leelawadee UI", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button45.Location = New System.Drawing.Point(6, 82)
        Me.Button45.Name = "Button45"
        Me.Button45.Size = New System.Drawing.Size(65, 55)
        Me.Button45.TabIndex = 7
        Me.Button45.Text = "4"
        Me.Button45.UseVisualStyleBackColor = False
        '
        'Button39
        '
        Me.Button39.BackColor = System.Drawing.Color.White
        Me.Button39.BackgroundImage = CType(resources.GetObject("Button39.BackgroundImage"), System.Drawing.Image)
        Me.Button39.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button39.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button39.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button39.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button39.Font = New System.Drawing.Font("Leelawadee UI", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button39.Location = New System.Drawing.Point(138, 26)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(65, 55)
        Me.Button39.TabIndex = 5
        Me.Button39.Text = "9"
        Me.Button39.UseVisualStyleBackColor = False
        '
        'Button38
        '
        Me.Button38.BackColor = System.Drawing.Color.White
        Me.Button38.BackgroundImage = CType(resources.GetObject("Button38.BackgroundImage"), System.Drawing.Image)
        Me.Button38.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button38.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button38.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button38.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button38.Font = New System.Drawing.Font("Leelawadee UI", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button38.Location = New System.Drawing.Point(72, 26)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(65, 55)
        Me.Button38.TabIndex = 4
        Me.Button38.Text = "8"
        Me.Button38.UseVisualStyleBackColor = False
        '
        'Button43
        '
        Me.Button43.BackColor = System.Drawing.Color.White
        Me.Button43.BackgroundImage = CType(resources.GetObject("Button43.BackgroundImage"), System.Drawing.Image)
        Me.Button43.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button43.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button43.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button43.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button43.Font = New System.Drawing.Font("Leelawadee UI", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button43.Location = New System.Drawing.Point(6, 26)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(65, 55)
        Me.Button43.TabIndex = 3
        Me.Button43.Text = "7"
        Me.Button43.UseVisualStyleBackColor = False
        '
        'punto_ob
        '
        Me.punto_ob.Location = New System.Drawing.Point(179, 16)
        Me.punto_ob.Name = "punto_ob"
        Me.punto_ob.Size = New System.Drawing.Size(25, 20)
        Me.punto_ob.TabIndex = 323
        Me.punto_ob.Text = "0"
        Me.punto_ob.Visible = False
        '
        'n_punt
        '
        Me.n_punt.Location = New System.Drawing.Point(179, 43)
        Me.n_punt.Name = "n_punt"
        Me.n_punt.Size = New System.Drawing.Size(25, 20)
        Me.n_punt.TabIndex = 324
        Me.n_punt.Text = "0"
        Me.n_punt.Visible = False
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Red
        Me.Panel10.Location = New System.Drawing.Point(3, 3)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(274, 248)
        Me.Panel10.TabIndex = 325
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Button66)
        Me.TabPage2.Controls.Add(Me.Button27)
        Me.TabPage2.Controls.Add(Me.Button26)
        Me.TabPage2.Controls.Add(Me.Button25)
        Me.TabPage2.Controls.Add(Me.Button3)
        Me.TabPage2.ForeColor = System.Drawing.Color.Black
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(280, 254)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Arqueos"
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Button66
        '
        Me.Button66.BackColor = System.Drawing.Color.Gainsboro
        Me.Button66.BackgroundImage = CType(resources.GetObject("Button66.BackgroundImage"), System.Drawing.Image)
        Me.Button66.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button66.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button66.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button66.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button66.Image = CType(resources.GetObject("Button66.Image"), System.Drawing.Image)
        Me.Button66.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button66.Location = New System.Drawing.Point(140, 6)
        Me.Button66.Name = "Button66"
        Me.Button66.Size = New System.Drawing.Size(126, 77)
        Me.Button66.TabIndex = 4
        Me.Button66.Text = "Sacar ventas de la Sesión"
        Me.Button66.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button66.UseVisualStyleBackColor = False
        '
        'Button27
        '
        Me.Button27.BackColor = System.Drawing.Color.Gainsboro
        Me.Button27.BackgroundImage = CType(resources.GetObject("Button27.BackgroundImage"), System.Drawing.Image)
        Me.Button27.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button27.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button27.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button27.Image = CType(resources.GetObject("Button27.Image"), System.Drawing.Image)
        Me.Button27.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button27.Location = New System.Drawing.Point(140, 170)
        Me.Button27.Name = "Button27"
        Me.Button27.Size = New System.Drawing.Size(126, 77)
        Me.Button27.TabIndex = 3
        Me.Button27.Text = "Descontar Anotacion Saldo Caja"
        Me.Button27.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button27.UseVisualStyleBackColor = False
        '
        'Button26
        '
        Me.Button26.BackColor = System.Drawing.Color.Gainsboro
        Me.Button26.BackgroundImage = CType(resources.GetObject("Button26.BackgroundImage"), System.Drawing.Image)
        Me.Button26.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button26.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button26.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button26.Image = CType(resources.GetObject("Button26.Image"), System.Drawing.Image)
        Me.Button26.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button26.Location = New System.Drawing.Point(9, 169)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(126, 77)
        Me.Button26.TabIndex = 2
        Me.Button26.Text = "Añadir Anotacion Saldo Caja"
        Me.Button26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button26.UseVisualStyleBackColor = False
        '
        'Button25
        '
        Me.Button25.BackColor = System.Drawing.Color.Gainsboro
        Me.Button25.BackgroundImage = CType(resources.GetObject("Button25.BackgroundImage"), System.Drawing.Image)
        Me.Button25.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button25.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button25.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button25.Image = CType(resources.GetObject("Button25.Image"), System.Drawing.Image)
        Me.Button25.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button25.Location = New System.Drawing.Point(8, 87)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(126, 77)
        Me.Button25.TabIndex = 1
        Me.Button25.Text = "Ver Saldo Caja"
        Me.Button25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button25.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gainsboro
        Me.Button3.BackgroundImage = CType(resources.GetObject("Button3.BackgroundImage"), System.Drawing.Image)
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button3.Location = New System.Drawing.Point(9, 6)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(126, 77)
        Me.Button3.TabIndex = 0
        Me.Button3.Text = "Arquear y Cerrar Sesion"
        Me.Button3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button3.UseVisualStyleBackColor = False
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Button67)
        Me.TabPage3.Controls.Add(Me.Button32)
        Me.TabPage3.Controls.Add(Me.Button10)
        Me.TabPage3.Controls.Add(Me.Button11)
        Me.TabPage3.Controls.Add(Me.Button9)
        Me.TabPage3.Controls.Add(Me.Button8)
        Me.TabPage3.ForeColor = System.Drawing.Color.Black
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(280, 254)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Clientes"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Button67
        '
        Me.Button67.BackColor = System.Drawing.Color.Gainsboro
        Me.Button67.BackgroundImage = CType(resources.GetObject("Button67.BackgroundImage"), System.Drawing.Image)
        Me.Button67.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button67.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button67.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button67.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button67.Image = CType(resources.GetObject("Button67.Image"), System.Drawing.Image)
        Me.Button67.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button67.Location = New System.Drawing.Point(140, 86)
        Me.Button67.Name = "Button67"
        Me.Button67.Size = New System.Drawing.Size(126, 77)
        Me.Button67.TabIndex = 6
        Me.Button67.Text = "Recarga Gratuita"
        Me.Button67.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button67.UseVisualStyleBackColor = False
        '
        'Button32
        '
        Me.Button32.BackColor = System.Drawing.Color.Gainsboro
        Me.Button32.BackgroundImage = CType(resources.GetObject("Button32.BackgroundImage"), System.Drawing.Image)
        Me.Button32.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button32.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button32.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button32.Image = CType(resources.GetObject("Button32.Image"), System.Drawing.Image)
        Me.Button32.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button32.Location = New System.Drawing.Point(7, 167)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(126, 77)
        Me.Button32.TabIndex = 5
        Me.Button32.Text = "Imprimir Listado Usuarios y Saldos"
        Me.Button32.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button32.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.Gainsboro
        Me.Button10.BackgroundImage = CType(resources.GetObject("Button10.BackgroundImage"), System.Drawing.Image)
        Me.Button10.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Image = CType(resources.GetObject("Button10.Image"), System.Drawing.Image)
        Me.Button10.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button10.Location = New System.Drawing.Point(140, 167)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(126, 77)
        Me.Button10.TabIndex = 4
        Me.Button10.Text = "Ver / Modificar Datos de Ciente"
        Me.Button10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.Gainsboro
        Me.Button11.BackgroundImage = CType(resources.GetObject("Button11.BackgroundImage"), System.Drawing.Image)
        Me.Button11.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button11.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Image = CType(resources.GetObject("Button11.Image"), System.Drawing.Image)
        Me.Button11.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button11.Location = New System.Drawing.Point(8, 86)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(126, 77)
        Me.Button11.TabIndex = 3
        Me.Button11.Text = "Alta Cliente"
        Me.Button11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Gainsboro
        Me.Button9.BackgroundImage = CType(resources.GetObject("Button9.BackgroundImage"), System.Drawing.Image)
        Me.Button9.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button9.Location = New System.Drawing.Point(140, 4)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(126, 77)
        Me.Button9.TabIndex = 2
        Me.Button9.Text = "Recargar"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Gainsboro
        Me.Button8.BackgroundImage = CType(resources.GetObject("Button8.BackgroundImage"), System.Drawing.Image)
        Me.Button8.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button8.Location = New System.Drawing.Point(8, 4)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(126, 77)
        Me.Button8.TabIndex = 1
        Me.Button8.Text = "Ver Saldo"
        Me.Button8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button8.UseVisualStyleBackColor = False
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Button76)
        Me.TabPage4.Controls.Add(Me.Button75)
        Me.TabPage4.Controls.Add(Me.Button72)
        Me.TabPage4.Controls.Add(Me.Button73)
        Me.TabPage4.Controls.Add(Me.Button74)
        Me.TabPage4.Controls.Add(Me.Button33)
        Me.TabPage4.Controls.Add(Me.Button61)
        Me.TabPage4.Controls.Add(Me.Button34)
        Me.TabPage4.ForeColor = System.Drawing.Color.Black
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(280, 254)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Puntos/Platos"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Button76
        '
        Me.Button76.BackColor = System.Drawing.Color.Gainsboro
        Me.Button76.BackgroundImage = CType(resources.GetObject("Button76.BackgroundImage"), System.Drawing.Image)
        Me.Button76.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button76.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button76.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button76.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button76.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button76.Location = New System.Drawing.Point(141, 205)
        Me.Button76.Name = "Button76"
        Me.Button76.Size = New System.Drawing.Size(126, 44)
        Me.Button76.TabIndex = 13
        Me.Button76.Text = "Eliminar marca"
        Me.Button76.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button76.UseVisualStyleBackColor = False
        '
        'Button75
        '
        Me.Button75.BackColor = System.Drawing.Color.Gainsboro
        Me.Button75.BackgroundImage = CType(resources.GetObject("Button75.BackgroundImage"), System.Drawing.Image)
        Me.Button75.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button75.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button75.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button75.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button75.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button75.Location = New System.Drawing.Point(140, 155)
        Me.Button75.Name = "Button75"
        Me.Button75.Size = New System.Drawing.Size(126, 44)
        Me.Button75.TabIndex = 12
        Me.Button75.Text = "Marcar como Compartir"
        Me.Button75.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button75.UseVisualStyleBackColor = False
        '
        'Button72
        '
        Me.Button72.BackColor = System.Drawing.Color.Gainsboro
        Me.Button72.BackgroundImage = CType(resources.GetObject("Button72.BackgroundImage"), System.Drawing.Image)
        Me.Button72.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button72.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button72.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button72.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button72.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button72.Location = New System.Drawing.Point(140, 55)
        Me.Button72.Name = "Button72"
        Me.Button72.Size = New System.Drawing.Size(126, 44)
        Me.Button72.TabIndex = 11
        Me.Button72.Text = "Marcar como Primer Plato"
        Me.Button72.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button72.UseVisualStyleBackColor = False
        '
        'Button73
        '
        Me.Button73.BackColor = System.Drawing.Color.Gainsboro
        Me.Button73.BackgroundImage = CType(resources.GetObject("Button73.BackgroundImage"), System.Drawing.Image)
        Me.Button73.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button73.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button73.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button73.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button73.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button73.Location = New System.Drawing.Point(140, 105)
        Me.Button73.Name = "Button73"
        Me.Button73.Size = New System.Drawing.Size(126, 44)
        Me.Button73.TabIndex = 10
        Me.Button73.Text = "Marcar como Segundo Plato"
        Me.Button73.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button73.UseVisualStyleBackColor = False
        '
        'Button74
        '
        Me.Button74.BackColor = System.Drawing.Color.Gainsboro
        Me.Button74.BackgroundImage = CType(resources.GetObject("Button74.BackgroundImage"), System.Drawing.Image)
        Me.Button74.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button74.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button74.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button74.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button74.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button74.Location = New System.Drawing.Point(140, 5)
        Me.Button74.Name = "Button74"
        Me.Button74.Size = New System.Drawing.Size(126, 44)
        Me.Button74.TabIndex = 9
        Me.Button74.Text = "Marcar como Entrante"
        Me.Button74.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button74.UseVisualStyleBackColor = False
        '
        'Button33
        '
        Me.Button33.BackColor = System.Drawing.Color.Gainsboro
        Me.Button33.BackgroundImage = CType(resources.GetObject("Button33.BackgroundImage"), System.Drawing.Image)
        Me.Button33.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button33.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button33.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button33.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button33.Image = CType(resources.GetObject("Button33.Image"), System.Drawing.Image)
        Me.Button33.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button33.Location = New System.Drawing.Point(8, 87)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(126, 77)
        Me.Button33.TabIndex = 8
        Me.Button33.Text = "Asistencias"
        Me.Button33.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button33.UseVisualStyleBackColor = False
        '
        'Button61
        '
        Me.Button61.BackColor = System.Drawing.Color.Gainsboro
        Me.Button61.BackgroundImage = CType(resources.GetObject("Button61.BackgroundImage"), System.Drawing.Image)
        Me.Button61.Enabled = False
        Me.Button61.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button61.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button61.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button61.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button61.Image = CType(resources.GetObject("Button61.Image"), System.Drawing.Image)
        Me.Button61.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button61.Location = New System.Drawing.Point(8, 170)
        Me.Button61.Name = "Button61"
        Me.Button61.Size = New System.Drawing.Size(126, 77)
        Me.Button61.TabIndex = 7
        Me.Button61.Text = "Canjear Puntos"
        Me.Button61.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button61.UseVisualStyleBackColor = False
        '
        'Button34
        '
        Me.Button34.BackColor = System.Drawing.Color.Gainsboro
        Me.Button34.BackgroundImage = CType(resources.GetObject("Button34.BackgroundImage"), System.Drawing.Image)
        Me.Button34.Enabled = False
        Me.Button34.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button34.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button34.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button34.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button34.Image = CType(resources.GetObject("Button34.Image"), System.Drawing.Image)
        Me.Button34.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button34.Location = New System.Drawing.Point(8, 5)
        Me.Button34.Name = "Button34"
        Me.Button34.Size = New System.Drawing.Size(126, 77)
        Me.Button34.TabIndex = 6
        Me.Button34.Text = "Ver Puntos"
        Me.Button34.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button34.UseVisualStyleBackColor = False
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.Label4)
        Me.TabPage5.Controls.Add(Me.la_tarifa_puntual)
        Me.TabPage5.Controls.Add(Me.Button35)
        Me.TabPage5.Controls.Add(Me.Button36)
        Me.TabPage5.Controls.Add(Me.Button37)
        Me.TabPage5.Controls.Add(Me.Button40)
        Me.TabPage5.Controls.Add(Me.Button41)
        Me.TabPage5.Controls.Add(Me.Button54)
        Me.TabPage5.Controls.Add(Me.Button55)
        Me.TabPage5.Controls.Add(Me.Button56)
        Me.TabPage5.Controls.Add(Me.Button57)
        Me.TabPage5.Controls.Add(Me.Button58)
        Me.TabPage5.Controls.Add(Me.Button59)
        Me.TabPage5.Controls.Add(Me.Button60)
        Me.TabPage5.ForeColor = System.Drawing.Color.Black
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(280, 254)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Tarifas"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(10, 3)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(168, 24)
        Me.Label4.TabIndex = 28
        Me.Label4.Text = "Cambiar a Tarifa:"
        '
        'la_tarifa_puntual
        '
        Me.la_tarifa_puntual.AutoSize = True
        Me.la_tarifa_puntual.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.la_tarifa_puntual.Location = New System.Drawing.Point(12, 215)
        Me.la_tarifa_puntual.Name = "la_tarifa_puntual"
        Me.la_tarifa_puntual.Size = New System.Drawing.Size(197, 31)
        Me.la_tarifa_puntual.TabIndex = 27
        Me.la_tarifa_puntual.Text = "Tarifa Puntual"
        '
        'Button35
        '
        Me.Button35.BackColor = System.Drawing.Color.Gainsboro
        Me.Button35.BackgroundImage = CType(resources.GetObject("Button35.BackgroundImage"), System.Drawing.Image)
        Me.Button35.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button35.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button35.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button35.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button35.Location = New System.Drawing.Point(208, 93)
        Me.Button35.Name = "Button35"
        Me.Button35.Size = New System.Drawing.Size(65, 55)
        Me.Button35.TabIndex = 19
        Me.Button35.UseVisualStyleBackColor = False
        '
        'Button36
        '
        Me.Button36.BackColor = System.Drawing.Color.Gainsboro
        Me.Button36.BackgroundImage = CType(resources.GetObject("Button36.BackgroundImage"), System.Drawing.Image)
        Me.Button36.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button36.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button36.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button36.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button36.Location = New System.Drawing.Point(208, 36)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(65, 55)
        Me.Button36.TabIndex = 18
        Me.Button36.Text = "Volver a Tarifa por Defecto"
        Me.Button36.UseVisualStyleBackColor = False
        '
        'Button37
        '
        Me.Button37.BackColor = System.Drawing.Color.Gainsboro
        Me.Button37.BackgroundImage = CType(resources.GetObject("Button37.BackgroundImage"), System.Drawing.Image)
        Me.Button37.Enabled = False
        Me.Button37.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button37.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button37.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button37.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button37.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button37.Location = New System.Drawing.Point(208, 150)
        Me.Button37.Name = "Button37"
        Me.Button37.Size = New System.Drawing.Size(65, 55)
        Me.Button37.TabIndex = 26
        Me.Button37.Text = "Reconectar  Servidor Principal"
        Me.Button37.UseVisualStyleBackColor = False
        '
        'Button40
        '
        Me.Button40.BackColor = System.Drawing.Color.Gainsboro
        Me.Button40.BackgroundImage = CType(resources.GetObject("Button40.BackgroundImage"), System.Drawing.Image)
        Me.Button40.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button40.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button40.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button40.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button40.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button40.Location = New System.Drawing.Point(140, 150)
        Me.Button40.Name = "Button40"
        Me.Button40.Size = New System.Drawing.Size(65, 55)
        Me.Button40.TabIndex = 25
        Me.Button40.Text = "3"
        Me.Button40.UseVisualStyleBackColor = False
        '
        'Button41
        '
        Me.Button41.BackColor = System.Drawing.Color.Gainsboro
        Me.Button41.BackgroundImage = CType(resources.GetObject("Button41.BackgroundImage"), System.Drawing.Image)
        Me.Button41.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button41.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button41.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button41.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button41.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button41.Location = New System.Drawing.Point(72, 150)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(65, 55)
        Me.Button41.TabIndex = 24
        Me.Button41.Text = "2"
        Me.Button41.UseVisualStyleBackColor = False
        '
        'Button54
        '
        Me.Button54.BackColor = System.Drawing.Color.Gainsboro
        Me.Button54.BackgroundImage = CType(resources.GetObject("Button54.BackgroundImage"), System.Drawing.Image)
        Me.Button54.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button54.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button54.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button54.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button54.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button54.Location = New System.Drawing.Point(4, 150)
        Me.Button54.Name = "Button54"
        Me.Button54.Size = New System.Drawing.Size(65, 55)
        Me.Button54.TabIndex = 23
        Me.Button54.Text = "1"
        Me.Button54.UseVisualStyleBackColor = False
        '
        'Button55
        '
        Me.Button55.BackColor = System.Drawing.Color.Gainsboro
        Me.Button55.BackgroundImage = CType(resources.GetObject("Button55.BackgroundImage"), System.Drawing.Image)
        Me.Button55.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button55.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button55.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button55.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button55.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button55.Location = New System.Drawing.Point(140, 93)
        Me.Button55.Name = "Button55"
        Me.Button55.Size = New System.Drawing.Size(65, 55)
        Me.Button55.TabIndex = 22
        Me.Button55.Text = "6"
        Me.Button55.UseVisualStyleBackColor = False
        '
        'Button56
        '
        Me.Button56.BackColor = System.Drawing.Color.Gainsboro
        Me.Button56.BackgroundImage = CType(resources.GetObject("Button56.BackgroundImage"), System.Drawing.Image)
        Me.Button56.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button56.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button56.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button56.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button56.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button56.Location = New System.Drawing.Point(72, 93)
        Me.Button56.Name = "Button56"
        Me.Button56.Size = New System.Drawing.Size(65, 55)
        Me.Button56.TabIndex = 21
        Me.Button56.Text = "5"
        Me.Button56.UseVisualStyleBackColor = False
        '
        'Button57
        '
        Me.Button57.BackColor = System.Drawing.Color.Gainsboro
        Me.Button57.BackgroundImage = CType(resources.GetObject("Button57.BackgroundImage"), System.Drawing.Image)
        Me.Button57.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button57.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button57.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button57.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button57.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button57.Location = New System.Drawing.Point(4, 93)
        Me.Button57.Name = "Button57"
        Me.Button57.Size = New System.Drawing.Size(65, 55)
        Me.Button57.TabIndex = 20
        Me.Button57.Text = "4"
        Me.Button57.UseVisualStyleBackColor = False
        '
        'Button58
        '
        Me.Button58.BackColor = System.Drawing.Color.Gainsboro
        Me.Button58.BackgroundImage = CType(resources.GetObject("Button58.BackgroundImage"), System.Drawing.Image)
        Me.Button58.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button58.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button58.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button58.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button58.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button58.Location = New System.Drawing.Point(140, 36)
        Me.Button58.Name = "Button58"
        Me.Button58.Size = New System.Drawing.Size(65, 55)
        Me.Button58.TabIndex = 17
        Me.Button58.Text = "9"
        Me.Button58.UseVisualStyleBackColor = False
        '
        'Button59
        '
        Me.Button59.BackColor = System.Drawing.Color.Gainsboro
        Me.Button59.BackgroundImage = CType(resources.GetObject("Button59.BackgroundImage"), System.Drawing.Image)
        Me.Button59.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button59.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button59.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button59.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button59.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button59.Location = New System.Drawing.Point(72, 36)
        Me.Button59.Name = "Button59"
        Me.Button59.Size = New System.Drawing.Size(65, 55)
        Me.Button59.TabIndex = 16
        Me.Button59.Text = "8"
        Me.Button59.UseVisualStyleBackColor = False
        '
        'Button60
        '
        Me.Button60.BackColor = System.Drawing.Color.Gainsboro
        Me.Button60.BackgroundImage = CType(resources.GetObject("Button60.BackgroundImage"), System.Drawing.Image)
        Me.Button60.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button60.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button60.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button60.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button60.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button60.Location = New System.Drawing.Point(4, 36)
        Me.Button60.Name = "Button60"
        Me.Button60.Size = New System.Drawing.Size(65, 55)
        Me.Button60.TabIndex = 15
        Me.Button60.Text = "7"
        Me.Button60.UseVisualStyleBackColor = False
        '
        'TextBox4
        '
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(6, 3)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(290, 20)
        Me.TextBox4.TabIndex = 54
        Me.TextBox4.Text = "Articulos del Ticket"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox5
        '
        Me.TextBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox5.Location = New System.Drawing.Point(942, 107)
        Me.TextBox5.Name = "TextBox5"
        Me.TextBox5.Size = New System.Drawing.Size(40, 20)
        Me.TextBox5.TabIndex = 105
        Me.TextBox5.Text = "Pag"
        Me.TextBox5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBox6
        '
        Me.TextBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox6.Location = New System.Drawing.Point(942, 3)
        Me.TextBox6.Name = "TextBox6"
        Me.TextBox6.Size = New System.Drawing.Size(40, 20)
        Me.TextBox6.TabIndex = 106
        Me.TextBox6.Text = "Pag"
        Me.TextBox6.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Npagfam
        '
        Me.Npagfam.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Npagfam.Location = New System.Drawing.Point(985, 3)
        Me.Npagfam.Name = "Npagfam"
        Me.Npagfam.Size = New System.Drawing.Size(25, 20)
        Me.Npagfam.TabIndex = 108
        Me.Npagfam.Text = "1"
        Me.Npagfam.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Npagart
        '
        Me.Npagart.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Npagart.Location = New System.Drawing.Point(985, 107)
        Me.Npagart.Name = "Npagart"
        Me.Npagart.Size = New System.Drawing.Size(25, 20)
        Me.Npagart.TabIndex = 109
        Me.Npagart.Text = "1"
        Me.Npagart.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'idfam1
        '
        Me.idfam1.AutoSize = True
        Me.idfam1.Location = New System.Drawing.Point(302, 7)
        Me.idfam1.Name = "idfam1"
        Me.idfam1.Size = New System.Drawing.Size(0, 13)
        Me.idfam1.TabIndex = 110
        '
        'idfam2
        '
        Me.idfam2.AutoSize = True
        Me.idfam2.Location = New System.Drawing.Point(380, 6)
        Me.idfam2.Name = "idfam2"
        Me.idfam2.Size = New System.Drawing.Size(0, 13)
        Me.idfam2.TabIndex = 111
        '
        'idfam3
        '
        Me.idfam3.AutoSize = True
        Me.idfam3.Location = New System.Drawing.Point(454, 6)
        Me.idfam3.Name = "idfam3"
        Me.idfam3.Size = New System.Drawing.Size(0, 13)
        Me.idfam3.TabIndex = 112
        '
        'idfam4
        '
        Me.idfam4.AutoSize = True
        Me.idfam4.Location = New System.Drawing.Point(529, 7)
        Me.idfam4.Name = "idfam4"
        Me.idfam4.Size = New System.Drawing.Size(0, 13)
        Me.idfam4.TabIndex = 113
        '
        'idfam5
        '
        Me.idfam5.AutoSize = True
        Me.idfam5.Location = New System.Drawing.Point(626, 7)
        Me.idfam5.Name = "idfam5"
        Me.idfam5.Size = New System.Drawing.Size(0, 13)
        Me.idfam5.TabIndex = 114
        '
        'idfam6
        '
        Me.idfam6.AutoSize = True
        Me.idfam6.Location = New System.Drawing.Point(690, 6)
        Me.idfam6.Name = "idfam6"
        Me.idfam6.Size = New System.Drawing.Size(0, 13)
        Me.idfam6.TabIndex = 115
        '
        'idfam7
        '
        Me.idfam7.AutoSize = True
        Me.idfam7.Location = New System.Drawing.Point(760, 7)
        Me.idfam7.Name = "idfam7"
        Me.idfam7.Size = New System.Drawing.Size(0, 13)
        Me.idfam7.TabIndex = 116
        '
        'idfam8
        '
        Me.idfam8.AutoSize = True
        Me.idfam8.Location = New System.Drawing.Point(820, 6)
        Me.idfam8.Name = "idfam8"
        Me.idfam8.Size = New System.Drawing.Size(0, 13)
        Me.idfam8.TabIndex = 117
        '
        'idfam9
        '
        Me.idfam9.AutoSize = True
        Me.idfam9.Location = New System.Drawing.Point(877, 7)
        Me.idfam9.Name = "idfam9"
        Me.idfam9.Size = New System.Drawing.Size(0, 13)
        Me.idfam9.TabIndex = 118
        '
        'idart1
        '
        Me.idart1.AutoSize = True
        Me.idart1.Location = New System.Drawing.Point(263, 117)
        Me.idart1.Name = "idart1"
        Me.idart1.Size = New System.Drawing.Size(39, 13)
        Me.idart1.TabIndex = 119
        Me.idart1.Text = "Label2"
        Me.idart1.Visible = False
        '
        'idart2
        '
        Me.idart2.AutoSize = True
        Me.idart2.Location = New System.Drawing.Point(341, 117)
        Me.idart2.Name = "idart2"
        Me.idart2.Size = New System.Drawing.Size(39, 13)
        Me.idart2.TabIndex = 120
        Me.idart2.Text = "Label2"
        Me.idart2.Visible = False
        '
        'idart3
        '
        Me.idart3.AutoSize = True
        Me.idart3.Location = New System.Drawing.Point(415, 117)
        Me.idart3.Name = "idart3"
        Me.idart3.Size = New System.Drawing.Size(39, 13)
        Me.idart3.TabIndex = 121
        Me.idart3.Text = "Label3"
        Me.idart3.Visible = False
        '
        'idart4
        '
        Me.idart4.AutoSize = True
        Me.idart4.Location = New System.Drawing.Point(490, 117)
        Me.idart4.Name = "idart4"
        Me.idart4.Size = New System.Drawing.Size(39, 13)
        Me.idart4.TabIndex = 122
        Me.idart4.Text = "Label4"
        Me.idart4.Visible = False
        '
        'idart5
        '
        Me.idart5.AutoSize = True
        Me.idart5.Location = New System.Drawing.Point(570, 114)
        Me.idart5.Name = "idart5"
        Me.idart5.Size = New System.Drawing.Size(39, 13)
        Me.idart5.TabIndex = 123
        Me.idart5.Text = "Label5"
        Me.idart5.Visible = False
        '
        'idart6
        '
        Me.idart6.AutoSize = True
        Me.idart6.Location = New System.Drawing.Point(651, 114)
        Me.idart6.Name = "idart6"
        Me.idart6.Size = New System.Drawing.Size(39, 13)
        Me.idart6.TabIndex = 124
        Me.idart6.Text = "Label6"
        Me.idart6.Visible = False
        '
        'idart7
        '
        Me.idart7.AutoSize = True
        Me.idart7.Location = New System.Drawing.Point(721, 114)
        Me.idart7.Name = "idart7"
        Me.idart7.Size = New System.Drawing.Size(39, 13)
        Me.idart7.TabIndex = 125
        Me.idart7.Text = "Label7"
        Me.idart7.Visible = False
        '
        'idart8
        '
        Me.idart8.AutoSize = True
        Me.idart8.Location = New System.Drawing.Point(799, 117)
        Me.idart8.Name = "idart8"
        Me.idart8.Size = New System.Drawing.Size(39, 13)
        Me.idart8.TabIndex = 126
        Me.idart8.Text = "Label8"
        Me.idart8.Visible = False
        '
        'idart9
        '
        Me.idart9.AutoSize = True
        Me.idart9.Location = New System.Drawing.Point(877, 117)
        Me.idart9.Name = "idart9"
        Me.idart9.Size = New System.Drawing.Size(39, 13)
        Me.idart9.TabIndex = 127
        Me.idart9.Text = "Label9"
        Me.idart9.Visible = False
        '
        'idart19
        '
        Me.idart19.AutoSize = True
        Me.idart19.BackColor = System.Drawing.Color.White
        Me.idart19.Location = New System.Drawing.Point(955, 193)
        Me.idart19.Name = "idart19"
        Me.idart19.Size = New System.Drawing.Size(45, 13)
        Me.idart19.TabIndex = 138
        Me.idart19.Text = "Label11"
        Me.idart19.Visible = False
        '
        'idart18
        '
        Me.idart18.AutoSize = True
        Me.idart18.BackColor = System.Drawing.Color.White
        Me.idart18.Location = New System.Drawing.Point(866, 193)
        Me.idart18.Name = "idart18"
        Me.idart18.Size = New System.Drawing.Size(45, 13)
        Me.idart18.TabIndex = 137
        Me.idart18.Text = "Label12"
        Me.idart18.Visible = False
        '
        'idart17
        '
        Me.idart17.AutoSize = True
        Me.idart17.BackColor = System.Drawing.Color.White
        Me.idart17.Location = New System.Drawing.Point(788, 193)
        Me.idart17.Name = "idart17"
        Me.idart17.Size = New System.Drawing.Size(45, 13)
        Me.idart17.TabIndex = 136
        Me.idart17.Text = "Label13"
        Me.idart17.Visible = False
        '
        'idart16
        '
        Me.idart16.AutoSize = True
        Me.idart16.BackColor = System.Drawing.Color.White
        Me.idart16.Location = New System.Drawing.Point(710, 190)
        Me.idart16.Name = "idart16"
        Me.idart16.Size = New System.Drawing.Size(45, 13)
        Me.idart16.TabIndex = 135
        Me.idart16.Text = "Label14"
        Me.idart16.Visible = False
        '
        'idart15
        '
        Me.idart15.AutoSize = True
        Me.idart15.BackColor = System.Drawing.Color.White
        Me.idart15.Location = New System.Drawing.Point(640, 190)
        Me.idart15.Name = "idart15"
        Me.idart15.Size = New System.Drawing.Size(45, 13)
        Me.idart15.TabIndex = 134
        Me.idart15.Text = "Label15"
        Me.idart15.Visible = False
        '
        'idart14
        '
        Me.idart14.AutoSize = True
        Me.idart14.BackColor = System.Drawing.Color.White
        Me.idart14.Location = New System.Drawing.Point(591, 190)
        Me.idart14.Name = "idart14"
        Me.idart14.Size = New System.Drawing.Size(45, 13)
        Me.idart14.TabIndex = 133
        Me.idart14.Text = "Label16"
        Me.idart14.Visible = False
        '
        'idart13
        '
        Me.idart13.AutoSize = True
        Me.idart13.BackColor = System.Drawing.Color.White
        Me.idart13.Location = New System.Drawing.Point(479, 193)
        Me.idart13.Name = "idart13"
        Me.idart13.Size = New System.Drawing.Size(45, 13)
        Me.idart13.TabIndex = 132
        Me.idart13.Text = "Label17"
        Me.idart13.Visible = False
        '
        'idart12
        '
        Me.idart12.AutoSize = True
        Me.idart12.BackColor = System.Drawing.Color.White
        Me.idart12.Location = New System.Drawing.Point(404, 193)
        Me.idart12.Name = "idart12"
        Me.idart12.Size = New System.Drawing.Size(45, 13)
        Me.idart12.TabIndex = 131
        Me.idart12.Text = "Label18"
        Me.idart12.Visible = False
        '
        'idart11
        '
        Me.idart11.AutoSize = True
        Me.idart11.BackColor = System.Drawing.Color.White
        Me.idart11.Location = New System.Drawing.Point(330, 193)
        Me.idart11.Name = "idart11"
        Me.idart11.Size = New System.Drawing.Size(45, 13)
        Me.idart11.TabIndex = 130
        Me.idart11.Text = "Label19"
        Me.idart11.Visible = False
        '
        'idart10
        '
        Me.idart10.AutoSize = True
        Me.idart10.Location = New System.Drawing.Point(257, 193)
        Me.idart10.Name = "idart10"
        Me.idart10.Size = New System.Drawing.Size(39, 13)
        Me.idart10.TabIndex = 129
        Me.idart10.Text = "Label2"
        Me.idart10.Visible = False
        '
        'idart29
        '
        Me.idart29.AutoSize = True
        Me.idart29.BackColor = System.Drawing.Color.White
        Me.idart29.Location = New System.Drawing.Point(955, 268)
        Me.idart29.Name = "idart29"
        Me.idart29.Size = New System.Drawing.Size(45, 13)
        Me.idart29.TabIndex = 148
        Me.idart29.Text = "Label21"
        Me.idart29.Visible = False
        '
        'idart28
        '
        Me.idart28.AutoSize = True
        Me.idart28.BackColor = System.Drawing.Color.White
        Me.idart28.Location = New System.Drawing.Point(866, 268)
        Me.idart28.Name = "idart28"
        Me.idart28.Size = New System.Drawing.Size(45, 13)
        Me.idart28.TabIndex = 147
        Me.idart28.Text = "Label22"
        Me.idart28.Visible = False
        '
        'idart27
        '
        Me.idart27.AutoSize = True
        Me.idart27.BackColor = System.Drawing.Color.White
        Me.idart27.Location = New System.Drawing.Point(788, 268)
        Me.idart27.Name = "idart27"
        Me.idart27.Size = New System.Drawing.Size(45, 13)
        Me.idart27.TabIndex = 146
        Me.idart27.Text = "Label23"
        Me.idart27.Visible = False
        '
        'idart26
        '
        Me.idart26.AutoSize = True
        Me.idart26.BackColor = System.Drawing.Color.White
        Me.idart26.Location = New System.Drawing.Point(710, 265)
        Me.idart26.Name = "idart26"
        Me.idart26.Size = New System.Drawing.Size(45, 13)
        Me.idart26.TabIndex = 145
        Me.idart26.Text = "Label24"
        Me.idart26.Visible = False
        '
        'idart25
        '
        Me.idart25.AutoSize = True
        Me.idart25.BackColor = System.Drawing.Color.White
        Me.idart25.Location = New System.Drawing.Point(640, 265)
        Me.idart25.Name = "idart25"
        Me.idart25.Size = New System.Drawing.Size(45, 13)
        Me.idart25.TabIndex = 144
        Me.idart25.Text = "Label25"
        Me.idart25.Visible = False
        '
        'idart24
        '
        Me.idart24.AutoSize = True
        Me.idart24.BackColor = System.Drawing.Color.White
        Me.idart24.Location = New System.Drawing.Point(559, 265)
        Me.idart24.Name = "idart24"
        Me.idart24.Size = New System.Drawing.Size(45, 13)
        Me.idart24.TabIndex = 143
        Me.idart24.Text = "Label26"
        Me.idart24.Visible = False
        '
        'idart23
        '
        Me.idart23.AutoSize = True
        Me.idart23.BackColor = System.Drawing.Color.White
        Me.idart23.Location = New System.Drawing.Point(479, 268)
        Me.idart23.Name = "idart23"
        Me.idart23.Size = New System.Drawing.Size(45, 13)
        Me.idart23.TabIndex = 142
        Me.idart23.Text = "Label27"
        Me.idart23.Visible = False
        '
        'idart22
        '
        Me.idart22.AutoSize = True
        Me.idart22.BackColor = System.Drawing.Color.White
        Me.idart22.Location = New System.Drawing.Point(404, 268)
        Me.idart22.Name = "idart22"
        Me.idart22.Size = New System.Drawing.Size(45, 13)
        Me.idart22.TabIndex = 141
        Me.idart22.Text = "Label28"
        Me.idart22.Visible = False
        '
        'idart21
        '
        Me.idart21.AutoSize = True
        Me.idart21.BackColor = System.Drawing.Color.White
        Me.idart21.Location = New System.Drawing.Point(330, 268)
        Me.idart21.Name = "idart21"
        Me.idart21.Size = New System.Drawing.Size(45, 13)
        Me.idart21.TabIndex = 140
        Me.idart21.Text = "Label29"
        Me.idart21.Visible = False
        '
        'idart20
        '
        Me.idart20.AutoSize = True
        Me.idart20.Location = New System.Drawing.Point(257, 268)
        Me.idart20.Name = "idart20"
        Me.idart20.Size = New System.Drawing.Size(39, 13)
        Me.idart20.TabIndex = 139
        Me.idart20.Text = "Label2"
        Me.idart20.Visible = False
        '
        'idart39
        '
        Me.idart39.AutoSize = True
        Me.idart39.BackColor = System.Drawing.Color.White
        Me.idart39.Location = New System.Drawing.Point(955, 343)
        Me.idart39.Name = "idart39"
        Me.idart39.Size = New System.Drawing.Size(45, 13)
        Me.idart39.TabIndex = 158
        Me.idart39.Text = "Label31"
        Me.idart39.Visible = False
        '
        'idart38
        '
        Me.idart38.AutoSize = True
        Me.idart38.BackColor = System.Drawing.Color.White
        Me.idart38.Location = New System.Drawing.Point(866, 343)
        Me.idart38.Name = "idart38"
        Me.idart38.Size = New System.Drawing.Size(45, 13)
        Me.idart38.TabIndex = 157
        Me.idart38.Text = "Label32"
        Me.idart38.Visible = False
        '
        'idart37
        '
        Me.idart37.AutoSize = True
        Me.idart37.BackColor = System.Drawing.Color.White
        Me.idart37.Location = New System.Drawing.Point(788, 343)
        Me.idart37.Name = "idart37"
        Me.idart37.Size = New System.Drawing.Size(45, 13)
        Me.idart37.TabIndex = 156
        Me.idart37.Text = "Label33"
        Me.idart37.Visible = False
        '
        'idart36
        '
        Me.idart36.AutoSize = True
        Me.idart36.BackColor = System.Drawing.Color.White
        Me.idart36.Location = New System.Drawing.Point(710, 340)
        Me.idart36.Name = "idart36"
        Me.idart36.Size = New System.Drawing.Size(45, 13)
        Me.idart36.TabIndex = 155
        Me.idart36.Text = "Label34"
        Me.idart36.Visible = False
        '
        'idart35
        '
        Me.idart35.AutoSize = True
        Me.idart35.BackColor = System.Drawing.Color.White
        Me.idart35.Location = New System.Drawing.Point(640, 340)
        Me.idart35.Name = "idart35"
        Me.idart35.Size = New System.Drawing.Size(45, 13)
        Me.idart35.TabIndex = 154
        Me.idart35.Text = "Label35"
        Me.idart35.Visible = False
        '
        'idart34
        '
        Me.idart34.AutoSize = True
        Me.idart34.BackColor = System.Drawing.Color.White
        Me.idart34.Location = New System.Drawing.Point(559, 340)
        Me.idart34.Name = "idart34"
        Me.idart34.Size = New System.Drawing.Size(45, 13)
        Me.idart34.TabIndex = 153
        Me.idart34.Text = "Label36"
        Me.idart34.Visible = False
        '
        'idart33
        '
        Me.idart33.AutoSize = True
        Me.idart33.BackColor = System.Drawing.Color.White
        Me.idart33.Location = New System.Drawing.Point(479, 343)
        Me.idart33.Name = "idart33"
        Me.idart33.Size = New System.Drawing.Size(45, 13)
        Me.idart33.TabIndex = 152
        Me.idart33.Text = "Label37"
        Me.idart33.Visible = False
        '
        'idart32
        '
        Me.idart32.AutoSize = True
        Me.idart32.BackColor = System.Drawing.Color.White
        Me.idart32.Location = New System.Drawing.Point(404, 343)
        Me.idart32.Name = "idart32"
        Me.idart32.Size = New System.Drawing.Size(45, 13)
        Me.idart32.TabIndex = 151
        Me.idart32.Text = "Label38"
        Me.idart32.Visible = False
        '
        'idart31
        '
        Me.idart31.AutoSize = True
        Me.idart31.BackColor = System.Drawing.Color.White
        Me.idart31.Location = New System.Drawing.Point(330, 343)
        Me.idart31.Name = "idart31"
        Me.idart31.Size = New System.Drawing.Size(45, 13)
        Me.idart31.TabIndex = 150
        Me.idart31.Text = "Label39"
        Me.idart31.Visible = False
        '
        'idart30
        '
        Me.idart30.AutoSize = True
        Me.idart30.Location = New System.Drawing.Point(257, 343)
        Me.idart30.Name = "idart30"
        Me.idart30.Size = New System.Drawing.Size(39, 13)
        Me.idart30.TabIndex = 149
        Me.idart30.Text = "Label2"
        Me.idart30.Visible = False
        '
        'h_dia
        '
        Me.h_dia.Location = New System.Drawing.Point(888, 599)
        Me.h_dia.Name = "h_dia"
        Me.h_dia.Size = New System.Drawing.Size(110, 20)
        Me.h_dia.TabIndex = 160
        Me.h_dia.Visible = False
        '
        'd_semana
        '
        Me.d_semana.Location = New System.Drawing.Point(888, 573)
        Me.d_semana.Name = "d_semana"
        Me.d_semana.Size = New System.Drawing.Size(110, 20)
        Me.d_semana.TabIndex = 161
        Me.d_semana.Visible = False
        '
        'nfamilia
        '
        Me.nfamilia.Location = New System.Drawing.Point(897, 625)
        Me.nfamilia.Name = "nfamilia"
        Me.nfamilia.Size = New System.Drawing.Size(100, 20)
        Me.nfamilia.TabIndex = 163
        Me.nfamilia.Visible = False
        '
        'fecha
        '
        Me.fecha.Location = New System.Drawing.Point(898, 547)
        Me.fecha.Name = "fecha"
        Me.fecha.Size = New System.Drawing.Size(100, 20)
        Me.fecha.TabIndex = 165
        Me.fecha.Visible = False
        '
        'ps
        '
        Me.ps.Location = New System.Drawing.Point(443, 567)
        Me.ps.Name = "ps"
        Me.ps.Size = New System.Drawing.Size(45, 20)
        Me.ps.TabIndex = 166
        Me.ps.Visible = False
        '
        'pc
        '
        Me.pc.Location = New System.Drawing.Point(494, 567)
        Me.pc.Name = "pc"
        Me.pc.Size = New System.Drawing.Size(45, 20)
        Me.pc.TabIndex = 167
        Me.pc.Visible = False
        '
        'tps
        '
        Me.tps.Location = New System.Drawing.Point(545, 567)
        Me.tps.Name = "tps"
        Me.tps.Size = New System.Drawing.Size(45, 20)
        Me.tps.TabIndex = 168
        Me.tps.Visible = False
        '
        'tpc
        '
        Me.tpc.Location = New System.Drawing.Point(468, 567)
        Me.tpc.Name = "tpc"
        Me.tpc.Size = New System.Drawing.Size(45, 20)
        Me.tpc.TabIndex = 169
        Me.tpc.Visible = False
        '
        'cps
        '
        Me.cps.Location = New System.Drawing.Point(519, 567)
        Me.cps.Name = "cps"
        Me.cps.Size = New System.Drawing.Size(45, 20)
        Me.cps.TabIndex = 170
        Me.cps.Visible = False
        '
        'cpc
        '
        Me.cpc.Location = New System.Drawing.Point(570, 567)
        Me.cpc.Name = "cpc"
        Me.cpc.Size = New System.Drawing.Size(45, 20)
        Me.cpc.TabIndex = 171
        Me.cpc.Visible = False
        '
        'pis
        '
        Me.pis.Location = New System.Drawing.Point(530, 598)
        Me.pis.Name = "pis"
        Me.pis.Size = New System.Drawing.Size(46, 20)
        Me.pis.TabIndex = 172
        Me.pis.Visible = False
        '
        'pic
        '
        Me.pic.Location = New System.Drawing.Point(456, 594)
        Me.pic.Name = "pic"
        Me.pic.Size = New System.Drawing.Size(46, 20)
        Me.pic.TabIndex = 173
        Me.pic.Visible = False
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
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.Location = New System.Drawing.Point(5, 29)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
    End Sub
End Class
