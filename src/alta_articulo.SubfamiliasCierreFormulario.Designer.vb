Partial Class alta_articulo
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart5()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(alta_articulo))
        Me.subfam.Controls.Add(Me.Label166)
        Me.subfam.Location = New System.Drawing.Point(547, 0)
        Me.subfam.Name = "subfam"
        Me.subfam.Size = New System.Drawing.Size(164, 254)
        Me.subfam.TabIndex = 367
        Me.subfam.Visible = False
        '
        'subfam10
        '
        Me.subfam10.FormattingEnabled = True
        Me.subfam10.Location = New System.Drawing.Point(5, 228)
        Me.subfam10.Name = "subfam10"
        Me.subfam10.Size = New System.Drawing.Size(156, 21)
        Me.subfam10.TabIndex = 73
        '
        'subfam9
        '
        Me.subfam9.FormattingEnabled = True
        Me.subfam9.Location = New System.Drawing.Point(5, 205)
        Me.subfam9.Name = "subfam9"
        Me.subfam9.Size = New System.Drawing.Size(156, 21)
        Me.subfam9.TabIndex = 72
        '
        'subfam8
        '
        Me.subfam8.FormattingEnabled = True
        Me.subfam8.Location = New System.Drawing.Point(5, 182)
        Me.subfam8.Name = "subfam8"
        Me.subfam8.Size = New System.Drawing.Size(156, 21)
        Me.subfam8.TabIndex = 71
        '
        'subfam7
        '
        Me.subfam7.FormattingEnabled = True
        Me.subfam7.Location = New System.Drawing.Point(5, 159)
        Me.subfam7.Name = "subfam7"
        Me.subfam7.Size = New System.Drawing.Size(156, 21)
        Me.subfam7.TabIndex = 70
        '
        'subfam6
        '
        Me.subfam6.FormattingEnabled = True
        Me.subfam6.Location = New System.Drawing.Point(5, 136)
        Me.subfam6.Name = "subfam6"
        Me.subfam6.Size = New System.Drawing.Size(156, 21)
        Me.subfam6.TabIndex = 69
        '
        'subfam5
        '
        Me.subfam5.FormattingEnabled = True
        Me.subfam5.Location = New System.Drawing.Point(5, 113)
        Me.subfam5.Name = "subfam5"
        Me.subfam5.Size = New System.Drawing.Size(156, 21)
        Me.subfam5.TabIndex = 68
        '
        'subfam4
        '
        Me.subfam4.FormattingEnabled = True
        Me.subfam4.Location = New System.Drawing.Point(5, 90)
        Me.subfam4.Name = "subfam4"
        Me.subfam4.Size = New System.Drawing.Size(156, 21)
        Me.subfam4.TabIndex = 67
        '
        'subfam3
        '
        Me.subfam3.FormattingEnabled = True
        Me.subfam3.Location = New System.Drawing.Point(5, 67)
        Me.subfam3.Name = "subfam3"
        Me.subfam3.Size = New System.Drawing.Size(156, 21)
        Me.subfam3.TabIndex = 66
        '
        'subfam2
        '
        Me.subfam2.FormattingEnabled = True
        Me.subfam2.Location = New System.Drawing.Point(5, 44)
        Me.subfam2.Name = "subfam2"
        Me.subfam2.Size = New System.Drawing.Size(156, 21)
        Me.subfam2.TabIndex = 65
        '
        'subfam1
        '
        Me.subfam1.BackColor = System.Drawing.Color.White
        Me.subfam1.FormattingEnabled = True
        Me.subfam1.Location = New System.Drawing.Point(5, 21)
        Me.subfam1.Name = "subfam1"
        Me.subfam1.Size = New System.Drawing.Size(156, 21)
        Me.subfam1.TabIndex = 64
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.BackColor = System.Drawing.Color.Transparent
        Me.Label166.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.ForeColor = System.Drawing.Color.Black
        Me.Label166.Location = New System.Drawing.Point(3, 6)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(58, 13)
        Me.Label166.TabIndex = 63
        Me.Label166.Text = "Sub familia"
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.BackColor = System.Drawing.Color.Transparent
        Me.Label167.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label167.ForeColor = System.Drawing.Color.Black
        Me.Label167.Location = New System.Drawing.Point(717, 7)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(50, 13)
        Me.Label167.TabIndex = 368
        Me.Label167.Text = "Posicion "
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button18.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button18.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button18.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button18.Image = CType(resources.GetObject("Button18.Image"), System.Drawing.Image)
        Me.Button18.Location = New System.Drawing.Point(307, 165)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(22, 22)
        Me.Button18.TabIndex = 115
        Me.Button18.UseVisualStyleBackColor = False
        '
        'Button17
        '
        Me.Button17.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.Button17.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button17.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button17.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button17.Image = CType(resources.GetObject("Button17.Image"), System.Drawing.Image)
        Me.Button17.Location = New System.Drawing.Point(307, 49)
        Me.Button17.Name = "Button17"
        Me.Button17.Size = New System.Drawing.Size(22, 22)
        Me.Button17.TabIndex = 91
        Me.Button17.UseVisualStyleBackColor = False
        '
        'imagen_Calidad
        '
        Me.imagen_Calidad.BackColor = System.Drawing.Color.Transparent
        Me.imagen_Calidad.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imagen_Calidad.Location = New System.Drawing.Point(389, 599)
        Me.imagen_Calidad.Name = "imagen_Calidad"
        Me.imagen_Calidad.Size = New System.Drawing.Size(250, 250)
        Me.imagen_Calidad.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imagen_Calidad.TabIndex = 48
        Me.imagen_Calidad.TabStop = False
        Me.imagen_Calidad.Visible = False
        '
        'imagenred
        '
        Me.imagenred.BackColor = System.Drawing.Color.Transparent
        Me.imagenred.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.imagenred.Location = New System.Drawing.Point(81, 135)
        Me.imagenred.Name = "imagenred"
        Me.imagenred.Size = New System.Drawing.Size(50, 50)
        Me.imagenred.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imagenred.TabIndex = 42
        Me.imagenred.TabStop = False
        Me.imagenred.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(20, 135)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(50, 50)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 19
        Me.PictureBox1.TabStop = False
        '
        'n_art_act
        '
        Me.n_art_act.BackColor = System.Drawing.Color.White
        Me.n_art_act.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.n_art_act.Location = New System.Drawing.Point(271, 5)
        Me.n_art_act.Name = "n_art_act"
        Me.n_art_act.Size = New System.Drawing.Size(38, 15)
        Me.n_art_act.TabIndex = 369
        Me.n_art_act.Text = "1"
        Me.n_art_act.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Label177
        '
        Me.Label177.AutoSize = True
        Me.Label177.BackColor = System.Drawing.Color.White
        Me.Label177.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label177.Location = New System.Drawing.Point(307, 5)
        Me.Label177.Name = "Label177"
        Me.Label177.Size = New System.Drawing.Size(14, 15)
        Me.Label177.TabIndex = 370
        Me.Label177.Text = "/"
        '
        'alta_articulo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(951, 629)
        Me.Controls.Add(Me.Label177)
        Me.Controls.Add(Me.n_art_act)
        Me.Controls.Add(Me.Label167)
        Me.Controls.Add(Me.subfam)
        Me.Controls.Add(Me.cod)
        Me.Controls.Add(Me.Button19)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.n_max_art)
        Me.Controls.Add(Me.Label84)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.cod_prove)
        Me.Controls.Add(Me.prove)
        Me.Controls.Add(Me.Label78)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.imagen_Calidad)
        Me.Controls.Add(Me.Label72)
        Me.Controls.Add(Me.Fabricante)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.pos10)
        Me.Controls.Add(Me.pag10)
        Me.Controls.Add(Me.pos9)
        Me.Controls.Add(Me.pag9)
        Me.Controls.Add(Me.pos8)
        Me.Controls.Add(Me.pag8)
        Me.Controls.Add(Me.pos7)
        Me.Controls.Add(Me.pag7)
        Me.Controls.Add(Me.pos6)
        Me.Controls.Add(Me.pag6)
        Me.Controls.Add(Me.pos5)
        Me.Controls.Add(Me.pag5)
        Me.Controls.Add(Me.pos4)
        Me.Controls.Add(Me.pag4)
        Me.Controls.Add(Me.pos3)
        Me.Controls.Add(Me.pag3)
        Me.Controls.Add(Me.pos2)
        Me.Controls.Add(Me.pag2)
        Me.Controls.Add(Me.nfam)
        Me.Controls.Add(Me.Label71)
        Me.Controls.Add(Me.codigo_de_barras)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.fam10)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.fam9)
        Me.Controls.Add(Me.fam8)
        Me.Controls.Add(Me.fam7)
        Me.Controls.Add(Me.fam6)
        Me.Controls.Add(Me.fam5)
        Me.Controls.Add(Me.fam4)
        Me.Controls.Add(Me.fam3)
        Me.Controls.Add(Me.fam2)
        Me.Controls.Add(Me.nom2)
        Me.Controls.Add(Me.imagenred)
        Me.Controls.Add(Me.fam1)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.iva)
        Me.Controls.Add(Me.Precio)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.pos)
        Me.Controls.Add(Me.pag)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.referencia)
        Me.Controls.Add(Me.desc)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "alta_articulo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Alta de Articulo"
        Me.Precio.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage2.PerformLayout()
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage3.PerformLayout()
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage4.PerformLayout()
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        Me.TabPage6.ResumeLayout(False)
        Me.TabPage6.PerformLayout()
        CType(Me.imagen_calidad_red, System.ComponentModel.ISupportInitialize).EndInit()
        Me.otr.ResumeLayout(False)
        Me.otr.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        CType(Me.PictureBox20, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TabPage8.ResumeLayout(False)
        Me.TabPage8.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DataGrid1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage9.ResumeLayout(False)
        Me.TabPage9.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TabPage10.ResumeLayout(False)
        Me.TabPage10.PerformLayout()
        Me.TabPage11.ResumeLayout(False)
        Me.TabPage11.PerformLayout()
        CType(Me.DataGrid4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage12.ResumeLayout(False)
        Me.TabPage12.PerformLayout()
        CType(Me.DataGrid5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPage13.ResumeLayout(False)
        Me.TabPage13.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Añadir.ResumeLayout(False)
        Me.Añadir.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.subfam.ResumeLayout(False)
        Me.subfam.PerformLayout()
        CType(Me.imagen_Calidad, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imagenred, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
