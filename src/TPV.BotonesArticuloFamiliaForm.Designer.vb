Partial Class TPV
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TPV))
        Me.art21.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art21.Location = New System.Drawing.Point(373, 277)
        Me.art21.Name = "art21"
        Me.art21.Size = New System.Drawing.Size(70, 70)
        Me.art21.TabIndex = 83
        Me.art21.Text = "Button33"
        Me.art21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art21.UseVisualStyleBackColor = False
        Me.art21.Visible = False
        '
        'art20
        '
        Me.art20.BackColor = System.Drawing.Color.White
        Me.art20.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art20.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art20.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art20.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art20.Location = New System.Drawing.Point(302, 277)
        Me.art20.Name = "art20"
        Me.art20.Size = New System.Drawing.Size(70, 70)
        Me.art20.TabIndex = 82
        Me.art20.Text = "Button2"
        Me.art20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art20.UseVisualStyleBackColor = False
        Me.art20.Visible = False
        '
        'art18
        '
        Me.art18.BackColor = System.Drawing.Color.White
        Me.art18.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art18.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art18.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art18.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art18.Location = New System.Drawing.Point(870, 205)
        Me.art18.Name = "art18"
        Me.art18.Size = New System.Drawing.Size(70, 70)
        Me.art18.TabIndex = 81
        Me.art18.Text = "Button14"
        Me.art18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art18.UseVisualStyleBackColor = False
        Me.art18.Visible = False
        '
        'art17
        '
        Me.art17.BackColor = System.Drawing.Color.White
        Me.art17.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art17.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art17.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art17.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art17.Location = New System.Drawing.Point(799, 205)
        Me.art17.Name = "art17"
        Me.art17.Size = New System.Drawing.Size(70, 70)
        Me.art17.TabIndex = 80
        Me.art17.Text = "Button15"
        Me.art17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art17.UseVisualStyleBackColor = False
        Me.art17.Visible = False
        '
        'art13
        '
        Me.art13.BackColor = System.Drawing.Color.White
        Me.art13.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art13.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art13.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art13.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art13.Location = New System.Drawing.Point(515, 205)
        Me.art13.Name = "art13"
        Me.art13.Size = New System.Drawing.Size(70, 70)
        Me.art13.TabIndex = 76
        Me.art13.Text = "Button19"
        Me.art13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art13.UseVisualStyleBackColor = False
        Me.art13.Visible = False
        '
        'art12
        '
        Me.art12.BackColor = System.Drawing.Color.White
        Me.art12.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art12.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art12.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art12.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art12.Location = New System.Drawing.Point(444, 205)
        Me.art12.Name = "art12"
        Me.art12.Size = New System.Drawing.Size(70, 70)
        Me.art12.TabIndex = 75
        Me.art12.Text = "Button22"
        Me.art12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art12.UseVisualStyleBackColor = False
        Me.art12.Visible = False
        '
        'art11
        '
        Me.art11.BackColor = System.Drawing.Color.White
        Me.art11.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art11.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art11.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art11.Location = New System.Drawing.Point(373, 205)
        Me.art11.Name = "art11"
        Me.art11.Size = New System.Drawing.Size(70, 70)
        Me.art11.TabIndex = 74
        Me.art11.Text = "Button23"
        Me.art11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art11.UseVisualStyleBackColor = False
        Me.art11.Visible = False
        '
        'art10
        '
        Me.art10.BackColor = System.Drawing.Color.White
        Me.art10.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art10.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art10.Location = New System.Drawing.Point(302, 205)
        Me.art10.Name = "art10"
        Me.art10.Size = New System.Drawing.Size(70, 70)
        Me.art10.TabIndex = 73
        Me.art10.Text = "Button2"
        Me.art10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art10.UseVisualStyleBackColor = False
        Me.art10.Visible = False
        '
        'art9
        '
        Me.art9.BackColor = System.Drawing.Color.White
        Me.art9.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art9.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art9.Location = New System.Drawing.Point(870, 133)
        Me.art9.Name = "art9"
        Me.art9.Size = New System.Drawing.Size(70, 70)
        Me.art9.TabIndex = 72
        Me.art9.Text = "Button3"
        Me.art9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art9.UseVisualStyleBackColor = False
        Me.art9.Visible = False
        '
        'art8
        '
        Me.art8.BackColor = System.Drawing.Color.White
        Me.art8.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art8.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art8.Location = New System.Drawing.Point(799, 133)
        Me.art8.Name = "art8"
        Me.art8.Size = New System.Drawing.Size(70, 70)
        Me.art8.TabIndex = 71
        Me.art8.Text = "Button4"
        Me.art8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art8.UseVisualStyleBackColor = False
        Me.art8.Visible = False
        '
        'art7
        '
        Me.art7.BackColor = System.Drawing.Color.White
        Me.art7.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art7.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art7.Location = New System.Drawing.Point(728, 133)
        Me.art7.Name = "art7"
        Me.art7.Size = New System.Drawing.Size(70, 70)
        Me.art7.TabIndex = 70
        Me.art7.Text = "Button5"
        Me.art7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art7.UseVisualStyleBackColor = False
        Me.art7.Visible = False
        '
        'art6
        '
        Me.art6.BackColor = System.Drawing.Color.White
        Me.art6.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art6.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art6.Location = New System.Drawing.Point(657, 133)
        Me.art6.Name = "art6"
        Me.art6.Size = New System.Drawing.Size(70, 70)
        Me.art6.TabIndex = 69
        Me.art6.Text = "Button6"
        Me.art6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art6.UseVisualStyleBackColor = False
        Me.art6.Visible = False
        '
        'art5
        '
        Me.art5.BackColor = System.Drawing.Color.White
        Me.art5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art5.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art5.Location = New System.Drawing.Point(586, 133)
        Me.art5.Name = "art5"
        Me.art5.Size = New System.Drawing.Size(70, 70)
        Me.art5.TabIndex = 68
        Me.art5.Text = "Button7"
        Me.art5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art5.UseVisualStyleBackColor = False
        Me.art5.Visible = False
        '
        'art4
        '
        Me.art4.BackColor = System.Drawing.Color.White
        Me.art4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art4.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art4.Location = New System.Drawing.Point(515, 133)
        Me.art4.Name = "art4"
        Me.art4.Size = New System.Drawing.Size(70, 70)
        Me.art4.TabIndex = 67
        Me.art4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art4.UseVisualStyleBackColor = False
        Me.art4.Visible = False
        '
        'art3
        '
        Me.art3.BackColor = System.Drawing.Color.White
        Me.art3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art3.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art3.Location = New System.Drawing.Point(444, 133)
        Me.art3.Name = "art3"
        Me.art3.Size = New System.Drawing.Size(70, 70)
        Me.art3.TabIndex = 66
        Me.art3.Text = "Button9"
        Me.art3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art3.UseVisualStyleBackColor = False
        Me.art3.Visible = False
        '
        'art2
        '
        Me.art2.BackColor = System.Drawing.Color.White
        Me.art2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art2.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art2.Location = New System.Drawing.Point(373, 133)
        Me.art2.Name = "art2"
        Me.art2.Size = New System.Drawing.Size(70, 70)
        Me.art2.TabIndex = 65
        Me.art2.Text = "Button10"
        Me.art2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art2.UseVisualStyleBackColor = False
        Me.art2.Visible = False
        '
        'fam9
        '
        Me.fam9.BackColor = System.Drawing.Color.White
        Me.fam9.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.fam9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.fam9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.fam9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fam9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fam9.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.fam9.Location = New System.Drawing.Point(870, 29)
        Me.fam9.Name = "fam9"
        Me.fam9.Size = New System.Drawing.Size(70, 70)
        Me.fam9.TabIndex = 63
        Me.fam9.Text = "Button56"
        Me.fam9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.fam9.UseVisualStyleBackColor = False
        '
        'fam8
        '
        Me.fam8.BackColor = System.Drawing.Color.White
        Me.fam8.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.fam8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.fam8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.fam8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fam8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fam8.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.fam8.Location = New System.Drawing.Point(799, 29)
        Me.fam8.Name = "fam8"
        Me.fam8.Size = New System.Drawing.Size(70, 70)
        Me.fam8.TabIndex = 62
        Me.fam8.Text = "Button55"
        Me.fam8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.fam8.UseVisualStyleBackColor = False
        '
        'fam7
        '
        Me.fam7.BackColor = System.Drawing.Color.White
        Me.fam7.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.fam7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.fam7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.fam7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fam7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fam7.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.fam7.Location = New System.Drawing.Point(728, 29)
        Me.fam7.Name = "fam7"
        Me.fam7.Size = New System.Drawing.Size(70, 70)
        Me.fam7.TabIndex = 61
        Me.fam7.Text = "Button30"
        Me.fam7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.fam7.UseVisualStyleBackColor = False
        '
        'fam6
        '
        Me.fam6.BackColor = System.Drawing.Color.White
        Me.fam6.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.fam6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.fam6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.fam6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fam6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fam6.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.fam6.Location = New System.Drawing.Point(657, 29)
        Me.fam6.Name = "fam6"
        Me.fam6.Size = New System.Drawing.Size(70, 70)
        Me.fam6.TabIndex = 60
        Me.fam6.Text = "Button21"
        Me.fam6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.fam6.UseVisualStyleBackColor = False
        '
        'fam5
        '
        Me.fam5.BackColor = System.Drawing.Color.White
        Me.fam5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.fam5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.fam5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.fam5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fam5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fam5.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.fam5.Location = New System.Drawing.Point(586, 29)
        Me.fam5.Name = "fam5"
        Me.fam5.Size = New System.Drawing.Size(70, 70)
        Me.fam5.TabIndex = 59
        Me.fam5.Text = "Button20"
        Me.fam5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.fam5.UseVisualStyleBackColor = False
        '
        'fam4
        '
        Me.fam4.BackColor = System.Drawing.Color.White
        Me.fam4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.fam4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.fam4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.fam4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fam4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fam4.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.fam4.Location = New System.Drawing.Point(515, 29)
        Me.fam4.Name = "fam4"
        Me.fam4.Size = New System.Drawing.Size(70, 70)
        Me.fam4.TabIndex = 58
        Me.fam4.Text = "Button12"
        Me.fam4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.fam4.UseVisualStyleBackColor = False
        '
        'fam3
        '
        Me.fam3.BackColor = System.Drawing.Color.White
        Me.fam3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.fam3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.fam3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.fam3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fam3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fam3.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.fam3.Location = New System.Drawing.Point(444, 29)
        Me.fam3.Name = "fam3"
        Me.fam3.Size = New System.Drawing.Size(70, 70)
        Me.fam3.TabIndex = 57
        Me.fam3.Text = "Button11"
        Me.fam3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.fam3.UseVisualStyleBackColor = False
        '
        'fam2
        '
        Me.fam2.BackColor = System.Drawing.Color.White
        Me.fam2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.fam2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.fam2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.fam2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.fam2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.fam2.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.fam2.Location = New System.Drawing.Point(373, 29)
        Me.fam2.Name = "fam2"
        Me.fam2.Size = New System.Drawing.Size(70, 70)
        Me.fam2.TabIndex = 56
        Me.fam2.Text = "Button2"
        Me.fam2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.fam2.UseVisualStyleBackColor = False
        '
        'sig
        '
        Me.sig.BackColor = System.Drawing.Color.White
        Me.sig.BackgroundImage = CType(resources.GetObject("sig.BackgroundImage"), System.Drawing.Image)
        Me.sig.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.sig.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.sig.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.sig.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.sig.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sig.Image = CType(resources.GetObject("sig.Image"), System.Drawing.Image)
        Me.sig.Location = New System.Drawing.Point(978, 29)
        Me.sig.Name = "sig"
        Me.sig.Size = New System.Drawing.Size(35, 70)
        Me.sig.TabIndex = 14
        Me.sig.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.sig.UseVisualStyleBackColor = False
        '
        'ant
        '
        Me.ant.BackColor = System.Drawing.Color.White
        Me.ant.BackgroundImage = CType(resources.GetObject("ant.BackgroundImage"), System.Drawing.Image)
        Me.ant.Enabled = False
        Me.ant.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ant.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.ant.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.ant.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ant.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ant.Image = CType(resources.GetObject("ant.Image"), System.Drawing.Image)
        Me.ant.Location = New System.Drawing.Point(941, 29)
        Me.ant.Name = "ant"
        Me.ant.Size = New System.Drawing.Size(35, 70)
        Me.ant.TabIndex = 13
        Me.ant.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.ant.UseVisualStyleBackColor = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(472, 482)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(37, 42)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 4
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.BackgroundImage = CType(resources.GetObject("Button1.BackgroundImage"), System.Drawing.Image)
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button1.Location = New System.Drawing.Point(890, 446)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(130, 65)
        Me.Button1.TabIndex = 200
        Me.Button1.Text = "Salir"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button1.UseVisualStyleBackColor = False
        '
        'viponecar_botton
        '
        Me.viponecar_botton.BackColor = System.Drawing.Color.Transparent
        Me.viponecar_botton.Enabled = False
        Me.viponecar_botton.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.viponecar_botton.Image = CType(resources.GetObject("viponecar_botton.Image"), System.Drawing.Image)
        Me.viponecar_botton.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.viponecar_botton.Location = New System.Drawing.Point(1016, 665)
        Me.viponecar_botton.Name = "viponecar_botton"
        Me.viponecar_botton.Size = New System.Drawing.Size(70, 70)
        Me.viponecar_botton.TabIndex = 327
        Me.viponecar_botton.Text = "Tarjeta Cliente"
        Me.viponecar_botton.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.viponecar_botton.UseVisualStyleBackColor = False
        Me.viponecar_botton.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.White
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(582, 240)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(43, 41)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 226
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Impact", 24.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.LightCoral
        Me.Label17.Location = New System.Drawing.Point(441, 707)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(120, 39)
        Me.Label17.TabIndex = 442
        Me.Label17.Text = "D-TPV 2"
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.SystemColors.ActiveBorder
        Me.Label37.Location = New System.Drawing.Point(8, 386)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(45, 15)
        Me.Label37.TabIndex = 443
        Me.Label37.Text = "Serie:"
        '
        'S1
        '
        Me.S1.BackColor = System.Drawing.Color.Silver
        Me.S1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.S1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.S1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.S1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.S1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.S1.ForeColor = System.Drawing.Color.Red
        Me.S1.Location = New System.Drawing.Point(9, 409)
        Me.S1.Name = "S1"
        Me.S1.Size = New System.Drawing.Size(24, 36)
        Me.S1.TabIndex = 444
        Me.S1.Text = "0"
        Me.S1.UseVisualStyleBackColor = False
        '
        's2
        '
        Me.s2.BackColor = System.Drawing.Color.White
        Me.s2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.s2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.s2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.s2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.s2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.s2.Location = New System.Drawing.Point(39, 409)
        Me.s2.Name = "s2"
        Me.s2.Size = New System.Drawing.Size(24, 36)
        Me.s2.TabIndex = 445
        Me.s2.Text = "0"
        Me.s2.UseVisualStyleBackColor = False
        '
        's3
        '
        Me.s3.BackColor = System.Drawing.Color.White
        Me.s3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.s3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.s3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.s3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.s3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.s3.Location = New System.Drawing.Point(69, 409)
        Me.s3.Name = "s3"
        Me.s3.Size = New System.Drawing.Size(24, 36)
        Me.s3.TabIndex = 446
        Me.s3.Text = "0"
        Me.s3.UseVisualStyleBackColor = False
        '
        's4
        '
        Me.s4.BackColor = System.Drawing.Color.White
        Me.s4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.s4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.s4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.s4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.s4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.s4.Location = New System.Drawing.Point(99, 409)
        Me.s4.Name = "s4"
        Me.s4.Size = New System.Drawing.Size(24, 36)
        Me.s4.TabIndex = 447
        Me.s4.Text = "0"
        Me.s4.UseVisualStyleBackColor = False
        '
        'Panel12
        '
        Me.Panel12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel12.Location = New System.Drawing.Point(7, 404)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(119, 46)
        Me.Panel12.TabIndex = 365
        '
        'TPV
        '
        Me.AcceptButton = Me.Button19
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer), CType(CType(25, Byte), Integer))
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(1024, 768)
        Me.Controls.Add(Me.s4)
        Me.Controls.Add(Me.s3)
        Me.Controls.Add(Me.s2)
        Me.Controls.Add(Me.S1)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.TextBox8)
        Me.Controls.Add(Me.TBAI)
        Me.Controls.Add(Me.totrtc)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.npda)
        Me.Controls.Add(Me.tot_base_imponible)
        Me.Controls.Add(Me.id_fam_ss)
        Me.Controls.Add(Me.usf9)
        Me.Controls.Add(Me.usf8)
        Me.Controls.Add(Me.usf7)
        Me.Controls.Add(Me.usf6)
        Me.Controls.Add(Me.usf5)
        Me.Controls.Add(Me.usf4)
        Me.Controls.Add(Me.usf3)
        Me.Controls.Add(Me.usf2)
        Me.Controls.Add(Me.usf1)
        Me.Controls.Add(Me.Panel_subfamilia)
        Me.Controls.Add(Me.formapago2)
        Me.Controls.Add(Me.hay_art_coci_2)
        Me.Controls.Add(Me.Marca)
        Me.Controls.Add(Me.vend_nombre)
        Me.Controls.Add(Me.v_poblacion)
        Me.Controls.Add(Me.v_direccion)
        Me.Controls.Add(Me.vend_apellidos)
        Me.Controls.Add(Me.cod_vete)
        Me.Controls.Add(Me.pre_exce)
        Me.Controls.Add(Me.t_t6)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Button71)
        Me.Controls.Add(Me.Button46)
        Me.Controls.Add(Me.Button70)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Panel11)
        Me.Controls.Add(Me.art1)
        Me.Controls.Add(Me.Panel9)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.idart11)
        Me.Controls.Add(Me.fam1)
        Me.Controls.Add(Me.Panel8)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Panel6)
        Me.Controls.Add(Me.Button69)
        Me.Controls.Add(Me.art26)
        Me.Controls.Add(Me.art25)
        Me.Controls.Add(Me.art24)
        Me.Controls.Add(Me.art16)
        Me.Controls.Add(Me.art15)
        Me.Controls.Add(Me.art14)
        Me.Controls.Add(Me.art39)
        Me.Controls.Add(Me.art29)
        Me.Controls.Add(Me.art38)
        Me.Controls.Add(Me.art37)
        Me.Controls.Add(Me.art28)
        Me.Controls.Add(Me.art27)
        Me.Controls.Add(Me.Button68)
        Me.Controls.Add(Me.Panel5)
        Me.Controls.Add(Me.andto)
        Me.Controls.Add(Me.Panel3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.TextBox7)
        Me.Controls.Add(Me.boton_cc)
        Me.Controls.Add(Me.id_arq_man)
        Me.Controls.Add(Me.sum_cont_rec)
        Me.Controls.Add(Me.dto)
        Me.Controls.Add(Me.totrg)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.BUTTONCR)
        Me.Controls.Add(Me.Button64)
        Me.Controls.Add(Me.t_t5)
        Me.Controls.Add(Me.t_t4)
        Me.Controls.Add(Me.t_t3)
        Me.Controls.Add(Me.t_t2)
        Me.Controls.Add(Me.t_t1)
        Me.Controls.Add(Me.tmr)
        Me.Controls.Add(Me.t_mr)
        Me.Controls.Add(Me.Button63)
        Me.Controls.Add(Me.tot_sal_reg)
        Me.Controls.Add(Me.encrack)
        Me.Controls.Add(Me.ticket_regalo)
        Me.Controls.Add(Me.Button62)
        Me.Controls.Add(Me.l_ant_cardis)
        Me.Controls.Add(Me.l_ant_vipis)
        Me.Controls.Add(Me.l_Nombre_Apellidos_VIPIS)
        Me.Controls.Add(Me.L_ID_USU_VIPIS)
        Me.Controls.Add(Me.l_ofertas_Cantidades)
        Me.Controls.Add(Me.l_cardis)
        Me.Controls.Add(Me.L_vipis)
        Me.Controls.Add(Me.hay_Art_coci)
        Me.Controls.Add(Me.cama_encar)
        Me.Controls.Add(Me.nt_t_apar)
        Me.Controls.Add(Me.iva_ing)
        Me.Controls.Add(Me.iv_f9)
        Me.Controls.Add(Me.iv_f8)
        Me.Controls.Add(Me.iv_f7)
        Me.Controls.Add(Me.iv_f6)
        Me.Controls.Add(Me.iv_f5)
        Me.Controls.Add(Me.iv_f4)
        Me.Controls.Add(Me.iv_f3)
        Me.Controls.Add(Me.iv_f2)
        Me.Controls.Add(Me.iv_f1)
        Me.Controls.Add(Me.d_temp)
        Me.Controls.Add(Me.d_t)
        Me.Controls.Add(Me.impri_image_200)
        Me.Controls.Add(Me.impri_image)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.no_imprimir_Este_ticket)
        Me.Controls.Add(Me.Button30)
        Me.Controls.Add(Me.Button29)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.n_fact_f)
        Me.Controls.Add(Me.n_fact_TC)
        Me.Controls.Add(Me.n_fact_c)
        Me.Controls.Add(Me.imp_fact_cont)
        Me.Controls.Add(Me.imp_fact_TC)
        Me.Controls.Add(Me.imp_fact_fide)
        Me.Controls.Add(Me.cod_bar_s)
        Me.Controls.Add(Me.Button28)
        Me.Controls.Add(Me.tel_cli)
        Me.Controls.Add(Me.grupo_f9)
        Me.Controls.Add(Me.grupo_f8)
        Me.Controls.Add(Me.grupo_f7)
        Me.Controls.Add(Me.grupo_f6)
        Me.Controls.Add(Me.grupo_f5)
        Me.Controls.Add(Me.grupo_f4)
        Me.Controls.Add(Me.grupo_f3)
        Me.Controls.Add(Me.grupo_f2)
        Me.Controls.Add(Me.grupo_f1)
        Me.Controls.Add(Me.grupo)
        Me.Controls.Add(Me.totfact)
        Me.Controls.Add(Me.obli_factura)
        Me.Controls.Add(Me.tipo_impresora_facturas)
        Me.Controls.Add(Me.impresora_facturas)
        Me.Controls.Add(Me.DIRECC_CLI)
        Me.Controls.Add(Me.APEL_CLI)
        Me.Controls.Add(Me.Button24)
        Me.Controls.Add(Me.Button23)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.totc)
        Me.Controls.Add(Me.modo_domi)
        Me.Controls.Add(Me.ide_cama)
        Me.Controls.Add(Me.imp_pu9)
        Me.Controls.Add(Me.imp_pu7)
        Me.Controls.Add(Me.imp_pu8)
        Me.Controls.Add(Me.imp_pu6)
        Me.Controls.Add(Me.imp_pu5)
        Me.Controls.Add(Me.imp_pu4)
        Me.Controls.Add(Me.imp_pu3)
        Me.Controls.Add(Me.imp_pu2)
        Me.Controls.Add(Me.imp_pu1)
        Me.Controls.Add(Me.t_pu9)
        Me.Controls.Add(Me.t_pu7)
        Me.Controls.Add(Me.t_pu8)
        Me.Controls.Add(Me.t_pu6)
        Me.Controls.Add(Me.t_pu5)
        Me.Controls.Add(Me.t_pu4)
        Me.Controls.Add(Me.t_pu3)
        Me.Controls.Add(Me.t_pu2)
        Me.Controls.Add(Me.t_pu1)
        Me.Controls.Add(Me.Pu)
        Me.Controls.Add(Me.en_invitacion)
        Me.Controls.Add(Me.impr_arqueo_auto)
        Me.Controls.Add(Me.sesion_arqueo)
        Me.Controls.Add(Me.toti)
        Me.Controls.Add(Me.totr)
        Me.Controls.Add(Me.totvh)
        Me.Controls.Add(Me.totvt)
        Me.Controls.Add(Me.totvc)
        Me.Controls.Add(Me.totti)
        Me.Controls.Add(Me.puerto_cajon)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.n_impre_coci)
        Me.Controls.Add(Me.impri_Auto_tick_coci)
        Me.Controls.Add(Me.tiene_impre_coci)
        Me.Controls.Add(Me.imprimir_Ticket_Aut)
        Me.Controls.Add(Me.tiene_Cajon)
        Me.Controls.Add(Me.Button18)
        Me.Controls.Add(Me.Button19)
        Me.Controls.Add(Me.Button20)
        Me.Controls.Add(Me.Button21)
        Me.Controls.Add(Me.Button22)
        Me.Controls.Add(Me.impfp1)
        Me.Controls.Add(Me.Button17)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.cantpri)
        Me.Controls.Add(Me.cant)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.imp_sdto)
        Me.Controls.Add(Me.tipooperacion)
        Me.Controls.Add(Me.formapago)
        Me.Controls.Add(Me.codcam)
        Me.Controls.Add(Me.codcli)
        Me.Controls.Add(Me.activoc)
        Me.Controls.Add(Me.ntc)
        Me.Controls.Add(Me.tcli)
        Me.Controls.Add(Me.puntos)
        Me.Controls.Add(Me.saldo)
        Me.Controls.Add(Me.nt)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.pic)
        Me.Controls.Add(Me.pis)
        Me.Controls.Add(Me.cpc)
        Me.Controls.Add(Me.cps)
        Me.Controls.Add(Me.tpc)
        Me.Controls.Add(Me.tps)
        Me.Controls.Add(Me.pc)
        Me.Controls.Add(Me.ps)
        Me.Controls.Add(Me.idart39)
        Me.Controls.Add(Me.idart38)
        Me.Controls.Add(Me.idart37)
        Me.Controls.Add(Me.idart36)
        Me.Controls.Add(Me.idart35)
        Me.Controls.Add(Me.idart34)
        Me.Controls.Add(Me.idart33)
        Me.Controls.Add(Me.idart32)
        Me.Controls.Add(Me.idart31)
        Me.Controls.Add(Me.idart30)
        Me.Controls.Add(Me.idart29)
        Me.Controls.Add(Me.idart28)
        Me.Controls.Add(Me.idart27)
        Me.Controls.Add(Me.idart26)
        Me.Controls.Add(Me.idart25)
        Me.Controls.Add(Me.idart24)
        Me.Controls.Add(Me.idart23)
        Me.Controls.Add(Me.idart22)
        Me.Controls.Add(Me.idart21)
        Me.Controls.Add(Me.idart20)
        Me.Controls.Add(Me.idart19)
        Me.Controls.Add(Me.idart18)
        Me.Controls.Add(Me.idart17)
        Me.Controls.Add(Me.idart16)
        Me.Controls.Add(Me.idart15)
        Me.Controls.Add(Me.idart14)
        Me.Controls.Add(Me.idart13)
        Me.Controls.Add(Me.idart12)
        Me.Controls.Add(Me.idart10)
        Me.Controls.Add(Me.idart9)
        Me.Controls.Add(Me.idart8)
        Me.Controls.Add(Me.idart7)
        Me.Controls.Add(Me.idart6)
        Me.Controls.Add(Me.idart5)
        Me.Controls.Add(Me.idart4)
        Me.Controls.Add(Me.idart3)
        Me.Controls.Add(Me.idart2)
        Me.Controls.Add(Me.idart1)
        Me.Controls.Add(Me.idfam9)
        Me.Controls.Add(Me.idfam8)
        Me.Controls.Add(Me.idfam7)
        Me.Controls.Add(Me.idfam6)
        Me.Controls.Add(Me.idfam5)
        Me.Controls.Add(Me.idfam4)
        Me.Controls.Add(Me.idfam3)
        Me.Controls.Add(Me.idfam2)
        Me.Controls.Add(Me.idfam1)
        Me.Controls.Add(Me.Npagart)
        Me.Controls.Add(Me.Npagfam)
        Me.Controls.Add(Me.aparcar_Ticket)
        Me.Controls.Add(Me.TextBox6)
        Me.Controls.Add(Me.TextBox5)
        Me.Controls.Add(Me.sigart)
        Me.Controls.Add(Me.antart)
        Me.Controls.Add(Me.art19)
        Me.Controls.Add(Me.art36)
        Me.Controls.Add(Me.art35)
        Me.Controls.Add(Me.art34)
        Me.Controls.Add(Me.art33)
        Me.Controls.Add(Me.art32)
        Me.Controls.Add(Me.art31)
        Me.Controls.Add(Me.art30)
        Me.Controls.Add(Me.art23)
        Me.Controls.Add(Me.art22)
        Me.Controls.Add(Me.art21)
        Me.Controls.Add(Me.art20)
        Me.Controls.Add(Me.art18)
        Me.Controls.Add(Me.art17)
        Me.Controls.Add(Me.art13)
        Me.Controls.Add(Me.art12)
        Me.Controls.Add(Me.art11)
        Me.Controls.Add(Me.art10)
        Me.Controls.Add(Me.art9)
        Me.Controls.Add(Me.art8)
        Me.Controls.Add(Me.art7)
        Me.Controls.Add(Me.art6)
        Me.Controls.Add(Me.art5)
        Me.Controls.Add(Me.art4)
        Me.Controls.Add(Me.art3)
        Me.Controls.Add(Me.art2)
        Me.Controls.Add(Me.fam9)
        Me.Controls.Add(Me.fam8)
        Me.Controls.Add(Me.fam7)
        Me.Controls.Add(Me.fam6)
        Me.Controls.Add(Me.fam5)
        Me.Controls.Add(Me.fam4)
        Me.Controls.Add(Me.fam3)
        Me.Controls.Add(Me.fam2)
        Me.Controls.Add(Me.TextBox4)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.TextBox3)
        Me.Controls.Add(Me.TextBox2)
        Me.Controls.Add(Me.sig)
        Me.Controls.Add(Me.ant)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.statustrip_1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.fecha)
        Me.Controls.Add(Me.nfamilia)
        Me.Controls.Add(Me.d_semana)
        Me.Controls.Add(Me.h_dia)
        Me.Controls.Add(Me.viponecar_botton)
        Me.Controls.Add(Me.DataGridView2)
        Me.Controls.Add(Me.tipo_licencia)
        Me.Controls.Add(Me.version)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.dat_contac_cliente)
        Me.Controls.Add(Me.dat_gen_cliente)
        Me.Controls.Add(Me.Panel12)
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "TPV"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "D-TPV Venta"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.statustrip_1.ResumeLayout(False)
        Me.statustrip_1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.TabPage1.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.TabPage3.ResumeLayout(False)
        Me.TabPage4.ResumeLayout(False)
        Me.TabPage5.ResumeLayout(False)
        Me.TabPage5.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.ImgQR, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.dat_gen_cliente.ResumeLayout(False)
        Me.dat_gen_cliente.PerformLayout()
        CType(Me.img_cliente, System.ComponentModel.ISupportInitialize).EndInit()
        Me.dat_contac_cliente.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel14.PerformLayout()
        Me.Panel_subfamilia.ResumeLayout(False)
        Me.Panel_subfamilia.PerformLayout()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
