Partial Class pantalla_bolsa_2
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.gr1_precio_7.Location = New System.Drawing.Point(237, 274)
        Me.gr1_precio_7.Name = "gr1_precio_7"
        Me.gr1_precio_7.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_7.TabIndex = 23
        Me.gr1_precio_7.Text = "0,00"
        Me.gr1_precio_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_7.Visible = False
        '
        'gr1_precio_6
        '
        Me.gr1_precio_6.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_6.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_6.Location = New System.Drawing.Point(237, 232)
        Me.gr1_precio_6.Name = "gr1_precio_6"
        Me.gr1_precio_6.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_6.TabIndex = 21
        Me.gr1_precio_6.Text = "0,00"
        Me.gr1_precio_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_6.Visible = False
        '
        'gr1_precio_5
        '
        Me.gr1_precio_5.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_5.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_5.Location = New System.Drawing.Point(237, 190)
        Me.gr1_precio_5.Name = "gr1_precio_5"
        Me.gr1_precio_5.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_5.TabIndex = 19
        Me.gr1_precio_5.Text = "0,00"
        Me.gr1_precio_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_5.Visible = False
        '
        'gr1_precio_4
        '
        Me.gr1_precio_4.BackColor = System.Drawing.Color.Black
        Me.gr1_precio_4.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_4.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_4.Location = New System.Drawing.Point(237, 148)
        Me.gr1_precio_4.Name = "gr1_precio_4"
        Me.gr1_precio_4.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_4.TabIndex = 17
        Me.gr1_precio_4.Text = "0,00"
        Me.gr1_precio_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_4.Visible = False
        '
        'gr1_precio_3
        '
        Me.gr1_precio_3.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_3.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_3.Location = New System.Drawing.Point(237, 106)
        Me.gr1_precio_3.Name = "gr1_precio_3"
        Me.gr1_precio_3.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_3.TabIndex = 15
        Me.gr1_precio_3.Text = "0,00"
        Me.gr1_precio_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_3.Visible = False
        '
        'gr1_precio_2
        '
        Me.gr1_precio_2.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_2.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_2.Location = New System.Drawing.Point(237, 64)
        Me.gr1_precio_2.Name = "gr1_precio_2"
        Me.gr1_precio_2.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_2.TabIndex = 13
        Me.gr1_precio_2.Text = "0,00"
        Me.gr1_precio_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_2.Visible = False
        '
        'gr1_precio_1
        '
        Me.gr1_precio_1.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_1.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_1.Location = New System.Drawing.Point(237, 22)
        Me.gr1_precio_1.Name = "gr1_precio_1"
        Me.gr1_precio_1.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_1.TabIndex = 11
        Me.gr1_precio_1.Text = "0,00"
        Me.gr1_precio_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_1.Visible = False
        '
        'gr1_art4
        '
        Me.gr1_art4.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art4.ForeColor = System.Drawing.Color.White
        Me.gr1_art4.Location = New System.Drawing.Point(3, 147)
        Me.gr1_art4.Name = "gr1_art4"
        Me.gr1_art4.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art4.TabIndex = 16
        Me.gr1_art4.Text = "Nombre de Articulo uno"
        Me.gr1_art4.Visible = False
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.gr2_id_10)
        Me.Panel2.Controls.Add(Me.gr2_id_9)
        Me.Panel2.Controls.Add(Me.gr2_id_8)
        Me.Panel2.Controls.Add(Me.gr2_id_7)
        Me.Panel2.Controls.Add(Me.gr2_id_6)
        Me.Panel2.Controls.Add(Me.gr2_id_5)
        Me.Panel2.Controls.Add(Me.gr2_id_4)
        Me.Panel2.Controls.Add(Me.gr2_id_3)
        Me.Panel2.Controls.Add(Me.gr2_id_2)
        Me.Panel2.Controls.Add(Me.gr2_id_1)
        Me.Panel2.Controls.Add(Me.gr2_precio_10)
        Me.Panel2.Controls.Add(Me.gr2_precio_9)
        Me.Panel2.Controls.Add(Me.gr2_precio_8)
        Me.Panel2.Controls.Add(Me.gr2_precio_7)
        Me.Panel2.Controls.Add(Me.gr2_precio_6)
        Me.Panel2.Controls.Add(Me.gr2_precio_5)
        Me.Panel2.Controls.Add(Me.gr2_precio_4)
        Me.Panel2.Controls.Add(Me.gr2_precio_3)
        Me.Panel2.Controls.Add(Me.gr2_precio_2)
        Me.Panel2.Controls.Add(Me.gr2_precio_1)
        Me.Panel2.Controls.Add(Me.gr2_art10)
        Me.Panel2.Controls.Add(Me.gr2_art9)
        Me.Panel2.Controls.Add(Me.gr2_art8)
        Me.Panel2.Controls.Add(Me.gr2_art7)
        Me.Panel2.Controls.Add(Me.gr2_art6)
        Me.Panel2.Controls.Add(Me.gr2_art5)
        Me.Panel2.Controls.Add(Me.gr2_art4)
        Me.Panel2.Controls.Add(Me.gr2_art3)
        Me.Panel2.Controls.Add(Me.gr2_art2)
        Me.Panel2.Controls.Add(Me.gr2_art1)
        Me.Panel2.Location = New System.Drawing.Point(1061, 434)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(256, 319)
        Me.Panel2.TabIndex = 14
        Me.Panel2.Visible = False
        '
        'gr2_id_10
        '
        Me.gr2_id_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr2_id_10.ForeColor = System.Drawing.Color.Red
        Me.gr2_id_10.Location = New System.Drawing.Point(163, 290)
        Me.gr2_id_10.Name = "gr2_id_10"
        Me.gr2_id_10.Size = New System.Drawing.Size(36, 19)
        Me.gr2_id_10.TabIndex = 70
        Me.gr2_id_10.Text = "Nombre de Articulo uno"
        Me.gr2_id_10.Visible = False
        '
        'gr2_id_9
        '
        Me.gr2_id_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr2_id_9.ForeColor = System.Drawing.Color.Red
        Me.gr2_id_9.Location = New System.Drawing.Point(163, 264)
        Me.gr2_id_9.Name = "gr2_id_9"
        Me.gr2_id_9.Size = New System.Drawing.Size(36, 19)
        Me.gr2_id_9.TabIndex = 69
        Me.gr2_id_9.Text = "Nombre de Articulo uno"
        Me.gr2_id_9.Visible = False
        '
        'gr2_id_8
        '
        Me.gr2_id_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr2_id_8.ForeColor = System.Drawing.Color.Red
        Me.gr2_id_8.Location = New System.Drawing.Point(163, 238)
        Me.gr2_id_8.Name = "gr2_id_8"
        Me.gr2_id_8.Size = New System.Drawing.Size(36, 19)
        Me.gr2_id_8.TabIndex = 68
        Me.gr2_id_8.Text = "Nombre de Articulo uno"
        Me.gr2_id_8.Visible = False
        '
        'gr2_id_7
        '
        Me.gr2_id_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr2_id_7.ForeColor = System.Drawing.Color.Red
        Me.gr2_id_7.Location = New System.Drawing.Point(163, 212)
        Me.gr2_id_7.Name = "gr2_id_7"
        Me.gr2_id_7.Size = New System.Drawing.Size(36, 19)
        Me.gr2_id_7.TabIndex = 67
        Me.gr2_id_7.Text = "Nombre de Articulo uno"
        Me.gr2_id_7.Visible = False
        '
        'gr2_id_6
        '
        Me.gr2_id_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr2_id_6.ForeColor = System.Drawing.Color.Red
        Me.gr2_id_6.Location = New System.Drawing.Point(163, 186)
        Me.gr2_id_6.Name = "gr2_id_6"
        Me.gr2_id_6.Size = New System.Drawing.Size(36, 19)
        Me.gr2_id_6.TabIndex = 66
        Me.gr2_id_6.Text = "Nombre de Articulo uno"
        Me.gr2_id_6.Visible = False
        '
        'gr2_id_5
        '
        Me.gr2_id_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr2_id_5.ForeColor = System.Drawing.Color.Red
        Me.gr2_id_5.Location = New System.Drawing.Point(163, 160)
        Me.gr2_id_5.Name = "gr2_id_5"
        Me.gr2_id_5.Size = New System.Drawing.Size(36, 19)
        Me.gr2_id_5.TabIndex = 65
        Me.gr2_id_5.Text = "Nombre de Articulo uno"
        Me.gr2_id_5.Visible = False
        '
        'gr2_id_4
        '
        Me.gr2_id_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr2_id_4.ForeColor = System.Drawing.Color.Red
        Me.gr2_id_4.Location = New System.Drawing.Point(163, 134)
        Me.gr2_id_4.Name = "gr2_id_4"
        Me.gr2_id_4.Size = New System.Drawing.Size(36, 19)
        Me.gr2_id_4.TabIndex = 64
        Me.gr2_id_4.Text = "Nombre de Articulo uno"
        Me.gr2_id_4.Visible = False
        '
        'gr2_id_3
        '
        Me.gr2_id_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr2_id_3.ForeColor = System.Drawing.Color.Red
        Me.gr2_id_3.Location = New System.Drawing.Point(163, 108)
        Me.gr2_id_3.Name = "gr2_id_3"
        Me.gr2_id_3.Size = New System.Drawing.Size(36, 19)
        Me.gr2_id_3.TabIndex = 63
        Me.gr2_id_3.Text = "Nombre de Articulo uno"
        Me.gr2_id_3.Visible = False
        '
        'gr2_id_2
        '
        Me.gr2_id_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr2_id_2.ForeColor = System.Drawing.Color.Red
        Me.gr2_id_2.Location = New System.Drawing.Point(163, 82)
        Me.gr2_id_2.Name = "gr2_id_2"
        Me.gr2_id_2.Size = New System.Drawing.Size(36, 19)
        Me.gr2_id_2.TabIndex = 62
        Me.gr2_id_2.Text = "Nombre de Articulo uno"
        Me.gr2_id_2.Visible = False
        '
        'gr2_id_1
        '
        Me.gr2_id_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr2_id_1.ForeColor = System.Drawing.Color.Red
        Me.gr2_id_1.Location = New System.Drawing.Point(163, 56)
        Me.gr2_id_1.Name = "gr2_id_1"
        Me.gr2_id_1.Size = New System.Drawing.Size(36, 19)
        Me.gr2_id_1.TabIndex = 61
        Me.gr2_id_1.Text = "Nombre de Articulo uno"
        Me.gr2_id_1.Visible = False
        '
        'gr2_precio_10
        '
        Me.gr2_precio_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr2_precio_10.Location = New System.Drawing.Point(189, 290)
        Me.gr2_precio_10.Name = "gr2_precio_10"
        Me.gr2_precio_10.Size = New System.Drawing.Size(63, 21)
        Me.gr2_precio_10.TabIndex = 60
        Me.gr2_precio_10.Text = "0,00"
        Me.gr2_precio_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr2_precio_10.Visible = False
        '
        'gr2_precio_9
        '
        Me.gr2_precio_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr2_precio_9.Location = New System.Drawing.Point(189, 264)
        Me.gr2_precio_9.Name = "gr2_precio_9"
        Me.gr2_precio_9.Size = New System.Drawing.Size(63, 21)
        Me.gr2_precio_9.TabIndex = 58
        Me.gr2_precio_9.Text = "0,00"
        Me.gr2_precio_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr2_precio_9.Visible = False
        '
        'gr2_precio_8
        '
        Me.gr2_precio_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr2_precio_8.Location = New System.Drawing.Point(189, 238)
        Me.gr2_precio_8.Name = "gr2_precio_8"
        Me.gr2_precio_8.Size = New System.Drawing.Size(63, 21)
        Me.gr2_precio_8.TabIndex = 56
        Me.gr2_precio_8.Text = "0,00"
        Me.gr2_precio_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr2_precio_8.Visible = False
        '
        'gr2_precio_7
        '
        Me.gr2_precio_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr2_precio_7.Location = New System.Drawing.Point(189, 212)
        Me.gr2_precio_7.Name = "gr2_precio_7"
        Me.gr2_precio_7.Size = New System.Drawing.Size(63, 21)
        Me.gr2_precio_7.TabIndex = 54
        Me.gr2_precio_7.Text = "0,00"
        Me.gr2_precio_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr2_precio_7.Visible = False
        '
        'gr2_precio_6
        '
        Me.gr2_precio_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr2_precio_6.Location = New System.Drawing.Point(189, 186)
        Me.gr2_precio_6.Name = "gr2_precio_6"
        Me.gr2_precio_6.Size = New System.Drawing.Size(63, 21)
        Me.gr2_precio_6.TabIndex = 52
        Me.gr2_precio_6.Text = "0,00"
        Me.gr2_precio_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr2_precio_6.Visible = False
        '
        'gr2_precio_5
        '
        Me.gr2_precio_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr2_precio_5.Location = New System.Drawing.Point(189, 160)
        Me.gr2_precio_5.Name = "gr2_precio_5"
        Me.gr2_precio_5.Size = New System.Drawing.Size(63, 21)
        Me.gr2_precio_5.TabIndex = 50
        Me.gr2_precio_5.Text = "0,00"
        Me.gr2_precio_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr2_precio_5.Visible = False
        '
        'gr2_precio_4
        '
        Me.gr2_precio_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr2_precio_4.Location = New System.Drawing.Point(189, 134)
        Me.gr2_precio_4.Name = "gr2_precio_4"
        Me.gr2_precio_4.Size = New System.Drawing.Size(63, 21)
        Me.gr2_precio_4.TabIndex = 48
        Me.gr2_precio_4.Text = "0,00"
        Me.gr2_precio_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr2_precio_4.Visible = False
        '
        'gr2_precio_3
        '
        Me.gr2_precio_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr2_precio_3.Location = New System.Drawing.Point(189, 108)
        Me.gr2_precio_3.Name = "gr2_precio_3"
        Me.gr2_precio_3.Size = New System.Drawing.Size(63, 21)
        Me.gr2_precio_3.TabIndex = 46
        Me.gr2_precio_3.Text = "0,00"
        Me.gr2_precio_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr2_precio_3.Visible = False
        '
        'gr2_precio_2
        '
        Me.gr2_precio_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr2_precio_2.Location = New System.Drawing.Point(189, 82)
        Me.gr2_precio_2.Name = "gr2_precio_2"
        Me.gr2_precio_2.Size = New System.Drawing.Size(63, 21)
        Me.gr2_precio_2.TabIndex = 44
        Me.gr2_precio_2.Text = "0,00"
        Me.gr2_precio_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr2_precio_2.Visible = False
        '
        'gr2_precio_1
        '
        Me.gr2_precio_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr2_precio_1.Location = New System.Drawing.Point(189, 56)
        Me.gr2_precio_1.Name = "gr2_precio_1"
        Me.gr2_precio_1.Size = New System.Drawing.Size(63, 21)
        Me.gr2_precio_1.TabIndex = 42
        Me.gr2_precio_1.Text = "0,00"
        Me.gr2_precio_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr2_precio_1.Visible = False
        '
        'gr2_art10
        '
        Me.gr2_art10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr2_art10.Location = New System.Drawing.Point(4, 290)
        Me.gr2_art10.Name = "gr2_art10"
        Me.gr2_art10.Size = New System.Drawing.Size(195, 19)
        Me.gr2_art10.TabIndex = 59
        Me.gr2_art10.Text = "Nombre de Articulo uno"
        Me.gr2_art10.Visible = False
        '
        'gr2_art9
        '
        Me.gr2_art9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr2_art9.Location = New System.Drawing.Point(4, 264)
        Me.gr2_art9.Name = "gr2_art9"
        Me.gr2_art9.Size = New System.Drawing.Size(195, 19)
        Me.gr2_art9.TabIndex = 57
        Me.gr2_art9.Text = "Nombre de Articulo uno"
        Me.gr2_art9.Visible = False
        '
        'gr2_art8
        '
        Me.gr2_art8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr2_art8.Location = New System.Drawing.Point(4, 238)
        Me.gr2_art8.Name = "gr2_art8"
        Me.gr2_art8.Size = New System.Drawing.Size(195, 19)
        Me.gr2_art8.TabIndex = 55
        Me.gr2_art8.Text = "Nombre de Articulo uno"
        Me.gr2_art8.Visible = False
        '
        'gr2_art7
        '
        Me.gr2_art7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr2_art7.Location = New System.Drawing.Point(4, 212)
        Me.gr2_art7.Name = "gr2_art7"
        Me.gr2_art7.Size = New System.Drawing.Size(195, 19)
        Me.gr2_art7.TabIndex = 53
        Me.gr2_art7.Text = "Nombre de Articulo uno"
        Me.gr2_art7.Visible = False
        '
        'gr2_art6
        '
        Me.gr2_art6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr2_art6.Location = New System.Drawing.Point(4, 186)
        Me.gr2_art6.Name = "gr2_art6"
        Me.gr2_art6.Size = New System.Drawing.Size(195, 19)
        Me.gr2_art6.TabIndex = 51
        Me.gr2_art6.Text = "Nombre de Articulo uno"
        Me.gr2_art6.Visible = False
        '
        'gr2_art5
        '
        Me.gr2_art5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr2_art5.Location = New System.Drawing.Point(4, 160)
        Me.gr2_art5.Name = "gr2_art5"
        Me.gr2_art5.Size = New System.Drawing.Size(195, 19)
        Me.gr2_art5.TabIndex = 49
        Me.gr2_art5.Text = "Nombre de Articulo uno"
        Me.gr2_art5.Visible = False
        '
        'gr2_art4
        '
        Me.gr2_art4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr2_art4.Location = New System.Drawing.Point(4, 134)
        Me.gr2_art4.Name = "gr2_art4"
        Me.gr2_art4.Size = New System.Drawing.Size(195, 19)
        Me.gr2_art4.TabIndex = 47
        Me.gr2_art4.Text = "Nombre de Articulo uno"
        Me.gr2_art4.Visible = False
        '
        'gr2_art3
        '
        Me.gr2_art3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr2_art3.Location = New System.Drawing.Point(4, 108)
        Me.gr2_art3.Name = "gr2_art3"
        Me.gr2_art3.Size = New System.Drawing.Size(195, 19)
        Me.gr2_art3.TabIndex = 45
        Me.gr2_art3.Text = "Nombre de Articulo uno"
        Me.gr2_art3.Visible = False
        '
        'gr2_art2
        '
        Me.gr2_art2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr2_art2.Location = New System.Drawing.Point(4, 82)
        Me.gr2_art2.Name = "gr2_art2"
        Me.gr2_art2.Size = New System.Drawing.Size(195, 19)
        Me.gr2_art2.TabIndex = 43
        Me.gr2_art2.Text = "Nombre de Articulo uno"
        Me.gr2_art2.Visible = False
        '
        'gr2_art1
        '
        Me.gr2_art1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr2_art1.Location = New System.Drawing.Point(4, 56)
        Me.gr2_art1.Name = "gr2_art1"
        Me.gr2_art1.Size = New System.Drawing.Size(195, 19)
        Me.gr2_art1.TabIndex = 41
        Me.gr2_art1.Text = "Nombre de Articulo uno"
        Me.gr2_art1.Visible = False
        '
        'gr2_imp_sumar
        '
        Me.gr2_imp_sumar.AutoSize = True
        Me.gr2_imp_sumar.Location = New System.Drawing.Point(1273, 83)
        Me.gr2_imp_sumar.Name = "gr2_imp_sumar"
        Me.gr2_imp_sumar.Size = New System.Drawing.Size(13, 13)
        Me.gr2_imp_sumar.TabIndex = 72
        Me.gr2_imp_sumar.Text = "2"
        Me.gr2_imp_sumar.Visible = False
        '
        'gr2_desc
        '
        Me.gr2_desc.BackColor = System.Drawing.Color.Transparent
        Me.gr2_desc.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr2_desc.ForeColor = System.Drawing.Color.Black
        Me.gr2_desc.Location = New System.Drawing.Point(1039, 60)
        Me.gr2_desc.Name = "gr2_desc"
        Me.gr2_desc.Size = New System.Drawing.Size(247, 36)
        Me.gr2_desc.TabIndex = 71
        Me.gr2_desc.Text = "Label2"
        Me.gr2_desc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.gr2_desc.Visible = False
        '
        'gr2_imagen
        '
        Me.gr2_imagen.BackColor = System.Drawing.Color.LightSteelBlue
        Me.gr2_imagen.Location = New System.Drawing.Point(1038, 54)
        Me.gr2_imagen.Name = "gr2_imagen"
        Me.gr2_imagen.Size = New System.Drawing.Size(252, 49)
        Me.gr2_imagen.TabIndex = 40
        Me.gr2_imagen.TabStop = False
        Me.gr2_imagen.Visible = False
        '
        'gr1_precio_8
        '
        Me.gr1_precio_8.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_8.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_8.Location = New System.Drawing.Point(237, 316)
        Me.gr1_precio_8.Name = "gr1_precio_8"
        Me.gr1_precio_8.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_8.TabIndex = 25
        Me.gr1_precio_8.Text = "0,00"
        Me.gr1_precio_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_8.Visible = False
        '
        'gr3_id_6
        '
        Me.gr3_id_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr3_id_6.ForeColor = System.Drawing.Color.Red
        Me.gr3_id_6.Location = New System.Drawing.Point(163, 186)
        Me.gr3_id_6.Name = "gr3_id_6"
        Me.gr3_id_6.Size = New System.Drawing.Size(36, 19)
        Me.gr3_id_6.TabIndex = 98
        Me.gr3_id_6.Text = "Nombre de Articulo uno"
        Me.gr3_id_6.Visible = False
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Controls.Add(Me.gr3_id_10)
        Me.Panel3.Controls.Add(Me.gr3_id_9)
        Me.Panel3.Controls.Add(Me.gr3_id_8)
        Me.Panel3.Controls.Add(Me.gr3_id_7)
        Me.Panel3.Controls.Add(Me.gr3_id_6)
        Me.Panel3.Controls.Add(Me.gr3_id_5)
        Me.Panel3.Controls.Add(Me.gr3_id_4)
        Me.Panel3.Controls.Add(Me.gr3_id_3)
        Me.Panel3.Controls.Add(Me.gr3_id_2)
        Me.Panel3.Controls.Add(Me.gr3_id_1)
        Me.Panel3.Controls.Add(Me.gr3_precio_10)
        Me.Panel3.Controls.Add(Me.gr3_precio_9)
        Me.Panel3.Controls.Add(Me.gr3_precio_8)
        Me.Panel3.Controls.Add(Me.gr3_precio_7)
        Me.Panel3.Controls.Add(Me.gr3_precio_6)
        Me.Panel3.Controls.Add(Me.gr3_precio_5)
        Me.Panel3.Controls.Add(Me.gr3_precio_4)
        Me.Panel3.Controls.Add(Me.gr3_precio_3)
        Me.Panel3.Controls.Add(Me.gr3_precio_2)
        Me.Panel3.Controls.Add(Me.gr3_precio_1)
        Me.Panel3.Controls.Add(Me.gr3_art10)
        Me.Panel3.Controls.Add(Me.gr3_art9)
        Me.Panel3.Controls.Add(Me.gr3_art8)
        Me.Panel3.Controls.Add(Me.gr3_art7)
        Me.Panel3.Controls.Add(Me.gr3_art6)
        Me.Panel3.Controls.Add(Me.gr3_art5)
        Me.Panel3.Controls.Add(Me.gr3_art4)
        Me.Panel3.Controls.Add(Me.gr3_art3)
        Me.Panel3.Controls.Add(Me.gr3_art2)
        Me.Panel3.Controls.Add(Me.gr3_art1)
        Me.Panel3.Location = New System.Drawing.Point(1077, 449)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(256, 319)
        Me.Panel3.TabIndex = 15
        Me.Panel3.Visible = False
        '
        'gr3_id_10
        '
        Me.gr3_id_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr3_id_10.ForeColor = System.Drawing.Color.Red
        Me.gr3_id_10.Location = New System.Drawing.Point(163, 290)
        Me.gr3_id_10.Name = "gr3_id_10"
        Me.gr3_id_10.Size = New System.Drawing.Size(36, 19)
        Me.gr3_id_10.TabIndex = 102
        Me.gr3_id_10.Text = "Nombre de Articulo uno"
        Me.gr3_id_10.Visible = False
        '
        'gr3_id_9
        '
        Me.gr3_id_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr3_id_9.ForeColor = System.Drawing.Color.Red
        Me.gr3_id_9.Location = New System.Drawing.Point(163, 264)
        Me.gr3_id_9.Name = "gr3_id_9"
        Me.gr3_id_9.Size = New System.Drawing.Size(36, 19)
        Me.gr3_id_9.TabIndex = 101
        Me.gr3_id_9.Text = "Nombre de Articulo uno"
        Me.gr3_id_9.Visible = False
        '
        'gr3_id_8
        '
        Me.gr3_id_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr3_id_8.ForeColor = System.Drawing.Color.Red
        Me.gr3_id_8.Location = New System.Drawing.Point(163, 238)
        Me.gr3_id_8.Name = "gr3_id_8"
        Me.gr3_id_8.Size = New System.Drawing.Size(36, 19)
        Me.gr3_id_8.TabIndex = 100
        Me.gr3_id_8.Text = "Nombre de Articulo uno"
        Me.gr3_id_8.Visible = False
        '
        'gr3_id_7
        '
        Me.gr3_id_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr3_id_7.ForeColor = System.Drawing.Color.Red
        Me.gr3_id_7.Location = New System.Drawing.Point(163, 212)
        Me.gr3_id_7.Name = "gr3_id_7"
        Me.gr3_id_7.Size = New System.Drawing.Size(36, 19)
        Me.gr3_id_7.TabIndex = 99
        Me.gr3_id_7.Text = "Nombre de Articulo uno"
        Me.gr3_id_7.Visible = False
        '
        'gr3_id_5
        '
        Me.gr3_id_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr3_id_5.ForeColor = System.Drawing.Color.Red
        Me.gr3_id_5.Location = New System.Drawing.Point(163, 160)
        Me.gr3_id_5.Name = "gr3_id_5"
        Me.gr3_id_5.Size = New System.Drawing.Size(36, 19)
        Me.gr3_id_5.TabIndex = 97
        Me.gr3_id_5.Text = "Nombre de Articulo uno"
        Me.gr3_id_5.Visible = False
        '
        'gr3_id_4
        '
        Me.gr3_id_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr3_id_4.ForeColor = System.Drawing.Color.Red
        Me.gr3_id_4.Location = New System.Drawing.Point(163, 134)
        Me.gr3_id_4.Name = "gr3_id_4"
        Me.gr3_id_4.Size = New System.Drawing.Size(36, 19)
        Me.gr3_id_4.TabIndex = 96
        Me.gr3_id_4.Text = "Nombre de Articulo uno"
        Me.gr3_id_4.Visible = False
        '
        'gr3_id_3
        '
        Me.gr3_id_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr3_id_3.ForeColor = System.Drawing.Color.Red
        Me.gr3_id_3.Location = New System.Drawing.Point(163, 108)
        Me.gr3_id_3.Name = "gr3_id_3"
        Me.gr3_id_3.Size = New System.Drawing.Size(36, 19)
        Me.gr3_id_3.TabIndex = 95
        Me.gr3_id_3.Text = "Nombre de Articulo uno"
        Me.gr3_id_3.Visible = False
        '
        'gr3_id_2
        '
        Me.gr3_id_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr3_id_2.ForeColor = System.Drawing.Color.Red
        Me.gr3_id_2.Location = New System.Drawing.Point(163, 82)
        Me.gr3_id_2.Name = "gr3_id_2"
        Me.gr3_id_2.Size = New System.Drawing.Size(36, 19)
        Me.gr3_id_2.TabIndex = 94
        Me.gr3_id_2.Text = "Nombre de Articulo uno"
        Me.gr3_id_2.Visible = False
        '
        'gr3_id_1
        '
        Me.gr3_id_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr3_id_1.ForeColor = System.Drawing.Color.Red
        Me.gr3_id_1.Location = New System.Drawing.Point(163, 56)
        Me.gr3_id_1.Name = "gr3_id_1"
        Me.gr3_id_1.Size = New System.Drawing.Size(36, 19)
        Me.gr3_id_1.TabIndex = 93
        Me.gr3_id_1.Text = "Nombre de Articulo uno"
        Me.gr3_id_1.Visible = False
        '
        'gr3_precio_10
        '
        Me.gr3_precio_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr3_precio_10.Location = New System.Drawing.Point(189, 290)
        Me.gr3_precio_10.Name = "gr3_precio_10"
        Me.gr3_precio_10.Size = New System.Drawing.Size(63, 21)
        Me.gr3_precio_10.TabIndex = 92
        Me.gr3_precio_10.Text = "0,00"
        Me.gr3_precio_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr3_precio_10.Visible = False
        '
        'gr3_precio_9
        '
        Me.gr3_precio_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr3_precio_9.Location = New System.Drawing.Point(189, 264)
        Me.gr3_precio_9.Name = "gr3_precio_9"
        Me.gr3_precio_9.Size = New System.Drawing.Size(63, 21)
        Me.gr3_precio_9.TabIndex = 90
        Me.gr3_precio_9.Text = "0,00"
        Me.gr3_precio_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr3_precio_9.Visible = False
        '
        'gr3_precio_8
        '
        Me.gr3_precio_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr3_precio_8.Location = New System.Drawing.Point(189, 238)
        Me.gr3_precio_8.Name = "gr3_precio_8"
        Me.gr3_precio_8.Size = New System.Drawing.Size(63, 21)
        Me.gr3_precio_8.TabIndex = 88
        Me.gr3_precio_8.Text = "0,00"
        Me.gr3_precio_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr3_precio_8.Visible = False
        '
        'gr3_precio_7
        '
        Me.gr3_precio_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr3_precio_7.Location = New System.Drawing.Point(189, 212)
        Me.gr3_precio_7.Name = "gr3_precio_7"
        Me.gr3_precio_7.Size = New System.Drawing.Size(63, 21)
        Me.gr3_precio_7.TabIndex = 86
        Me.gr3_precio_7.Text = "0,00"
        Me.gr3_precio_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr3_precio_7.Visible = False
        '
        'gr3_precio_6
        '
        Me.gr3_precio_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr3_precio_6.Location = New System.Drawing.Point(189, 186)
        Me.gr3_precio_6.Name = "gr3_precio_6"
        Me.gr3_precio_6.Size = New System.Drawing.Size(63, 21)
        Me.gr3_precio_6.TabIndex = 84
        Me.gr3_precio_6.Text = "0,00"
        Me.gr3_precio_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr3_precio_6.Visible = False
        '
        'gr3_precio_5
        '
        Me.gr3_precio_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr3_precio_5.Location = New System.Drawing.Point(189, 160)
        Me.gr3_precio_5.Name = "gr3_precio_5"
        Me.gr3_precio_5.Size = New System.Drawing.Size(63, 21)
        Me.gr3_precio_5.TabIndex = 82
        Me.gr3_precio_5.Text = "0,00"
        Me.gr3_precio_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr3_precio_5.Visible = False
        '
        'gr3_precio_4
        '
        Me.gr3_precio_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr3_precio_4.Location = New System.Drawing.Point(189, 134)
        Me.gr3_precio_4.Name = "gr3_precio_4"
        Me.gr3_precio_4.Size = New System.Drawing.Size(63, 21)
        Me.gr3_precio_4.TabIndex = 80
        Me.gr3_precio_4.Text = "0,00"
        Me.gr3_precio_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr3_precio_4.Visible = False
        '
        'gr3_precio_3
        '
        Me.gr3_precio_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr3_precio_3.Location = New System.Drawing.Point(189, 108)
        Me.gr3_precio_3.Name = "gr3_precio_3"
        Me.gr3_precio_3.Size = New System.Drawing.Size(63, 21)
        Me.gr3_precio_3.TabIndex = 78
        Me.gr3_precio_3.Text = "0,00"
        Me.gr3_precio_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr3_precio_3.Visible = False
        '
        'gr3_precio_2
        '
        Me.gr3_precio_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr3_precio_2.Location = New System.Drawing.Point(189, 82)
        Me.gr3_precio_2.Name = "gr3_precio_2"
        Me.gr3_precio_2.Size = New System.Drawing.Size(63, 21)
        Me.gr3_precio_2.TabIndex = 76
        Me.gr3_precio_2.Text = "0,00"
        Me.gr3_precio_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr3_precio_2.Visible = False
        '
        'gr3_precio_1
        '
        Me.gr3_precio_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr3_precio_1.Location = New System.Drawing.Point(189, 56)
        Me.gr3_precio_1.Name = "gr3_precio_1"
        Me.gr3_precio_1.Size = New System.Drawing.Size(63, 21)
        Me.gr3_precio_1.TabIndex = 74
        Me.gr3_precio_1.Text = "0,00"
        Me.gr3_precio_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr3_precio_1.Visible = False
        '
        'gr3_art10
        '
        Me.gr3_art10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr3_art10.Location = New System.Drawing.Point(4, 290)
        Me.gr3_art10.Name = "gr3_art10"
        Me.gr3_art10.Size = New System.Drawing.Size(195, 19)
        Me.gr3_art10.TabIndex = 91
        Me.gr3_art10.Text = "Nombre de Articulo uno"
        Me.gr3_art10.Visible = False
        '
        'gr3_art9
        '
        Me.gr3_art9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr3_art9.Location = New System.Drawing.Point(4, 264)
        Me.gr3_art9.Name = "gr3_art9"
        Me.gr3_art9.Size = New System.Drawing.Size(195, 19)
        Me.gr3_art9.TabIndex = 89
        Me.gr3_art9.Text = "Nombre de Articulo uno"
        Me.gr3_art9.Visible = False
        '
        'gr3_art8
        '
        Me.gr3_art8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr3_art8.Location = New System.Drawing.Point(4, 238)
        Me.gr3_art8.Name = "gr3_art8"
        Me.gr3_art8.Size = New System.Drawing.Size(195, 19)
        Me.gr3_art8.TabIndex = 87
        Me.gr3_art8.Text = "Nombre de Articulo uno"
        Me.gr3_art8.Visible = False
        '
        'gr3_art7
        '
        Me.gr3_art7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr3_art7.Location = New System.Drawing.Point(4, 212)
        Me.gr3_art7.Name = "gr3_art7"
        Me.gr3_art7.Size = New System.Drawing.Size(195, 19)
        Me.gr3_art7.TabIndex = 85
        Me.gr3_art7.Text = "Nombre de Articulo uno"
        Me.gr3_art7.Visible = False
        '
        'gr3_art6
        '
        Me.gr3_art6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr3_art6.Location = New System.Drawing.Point(4, 186)
        Me.gr3_art6.Name = "gr3_art6"
        Me.gr3_art6.Size = New System.Drawing.Size(195, 19)
        Me.gr3_art6.TabIndex = 83
        Me.gr3_art6.Text = "Nombre de Articulo uno"
        Me.gr3_art6.Visible = False
        '
        'gr3_art5
        '
        Me.gr3_art5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr3_art5.Location = New System.Drawing.Point(4, 160)
        Me.gr3_art5.Name = "gr3_art5"
        Me.gr3_art5.Size = New System.Drawing.Size(195, 19)
        Me.gr3_art5.TabIndex = 81
        Me.gr3_art5.Text = "Nombre de Articulo uno"
        Me.gr3_art5.Visible = False
        '
        'gr3_art4
        '
        Me.gr3_art4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr3_art4.Location = New System.Drawing.Point(4, 134)
        Me.gr3_art4.Name = "gr3_art4"
        Me.gr3_art4.Size = New System.Drawing.Size(195, 19)
        Me.gr3_art4.TabIndex = 79
        Me.gr3_art4.Text = "Nombre de Articulo uno"
        Me.gr3_art4.Visible = False
        '
        'gr3_art3
        '
        Me.gr3_art3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr3_art3.Location = New System.Drawing.Point(4, 108)
        Me.gr3_art3.Name = "gr3_art3"
        Me.gr3_art3.Size = New System.Drawing.Size(195, 19)
        Me.gr3_art3.TabIndex = 77
        Me.gr3_art3.Text = "Nombre de Articulo uno"
        Me.gr3_art3.Visible = False
        '
        'gr3_art2
        '
        Me.gr3_art2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr3_art2.Location = New System.Drawing.Point(4, 82)
        Me.gr3_art2.Name = "gr3_art2"
        Me.gr3_art2.Size = New System.Drawing.Size(195, 19)
        Me.gr3_art2.TabIndex = 75
        Me.gr3_art2.Text = "Nombre de Articulo uno"
        Me.gr3_art2.Visible = False
        '
        'gr3_art1
        '
        Me.gr3_art1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr3_art1.Location = New System.Drawing.Point(4, 56)
        Me.gr3_art1.Name = "gr3_art1"
        Me.gr3_art1.Size = New System.Drawing.Size(195, 19)
        Me.gr3_art1.TabIndex = 73
        Me.gr3_art1.Text = "Nombre de Articulo uno"
        Me.gr3_art1.Visible = False
        '
        'gr3_imp_sumar
        '
        Me.gr3_imp_sumar.AutoSize = True
        Me.gr3_imp_sumar.Location = New System.Drawing.Point(1273, 135)
        Me.gr3_imp_sumar.Name = "gr3_imp_sumar"
        Me.gr3_imp_sumar.Size = New System.Drawing.Size(13, 13)
        Me.gr3_imp_sumar.TabIndex = 104
        Me.gr3_imp_sumar.Text = "2"
        Me.gr3_imp_sumar.Visible = False
        '
        'gr3_desc
        '
        Me.gr3_desc.BackColor = System.Drawing.Color.Transparent
        Me.gr3_desc.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr3_desc.ForeColor = System.Drawing.Color.Black
        Me.gr3_desc.Location = New System.Drawing.Point(1039, 112)
        Me.gr3_desc.Name = "gr3_desc"
        Me.gr3_desc.Size = New System.Drawing.Size(247, 36)
        Me.gr3_desc.TabIndex = 103
        Me.gr3_desc.Text = "Label2"
        Me.gr3_desc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.gr3_desc.Visible = False
        '
        'gr3_imagen
        '
        Me.gr3_imagen.BackColor = System.Drawing.Color.LightSteelBlue
        Me.gr3_imagen.Location = New System.Drawing.Point(1038, 106)
        Me.gr3_imagen.Name = "gr3_imagen"
        Me.gr3_imagen.Size = New System.Drawing.Size(252, 49)
        Me.gr3_imagen.TabIndex = 72
        Me.gr3_imagen.TabStop = False
        Me.gr3_imagen.Visible = False
        '
        'gr1_art10
        '
        Me.gr1_art10.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art10.ForeColor = System.Drawing.Color.White
        Me.gr1_art10.Location = New System.Drawing.Point(3, 399)
        Me.gr1_art10.Name = "gr1_art10"
        Me.gr1_art10.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art10.TabIndex = 28
        Me.gr1_art10.Text = "Nombre de Articulo uno"
        Me.gr1_art10.Visible = False
        '
        'gr1_art9
        '
        Me.gr1_art9.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art9.ForeColor = System.Drawing.Color.White
        Me.gr1_art9.Location = New System.Drawing.Point(3, 357)
        Me.gr1_art9.Name = "gr1_art9"
        Me.gr1_art9.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art9.TabIndex = 26
        Me.gr1_art9.Text = "Nombre de Articulo uno"
        Me.gr1_art9.Visible = False
        '
        'gr1_art8
        '
        Me.gr1_art8.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art8.ForeColor = System.Drawing.Color.White
        Me.gr1_art8.Location = New System.Drawing.Point(3, 315)
        Me.gr1_art8.Name = "gr1_art8"
        Me.gr1_art8.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art8.TabIndex = 24
        Me.gr1_art8.Text = "Nombre de Articulo uno"
        Me.gr1_art8.Visible = False
        '
        'gr1_art7
        '
        Me.gr1_art7.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art7.ForeColor = System.Drawing.Color.White
        Me.gr1_art7.Location = New System.Drawing.Point(3, 273)
        Me.gr1_art7.Name = "gr1_art7"
        Me.gr1_art7.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art7.TabIndex = 22
        Me.gr1_art7.Text = "Nombre de Articulo uno"
        Me.gr1_art7.Visible = False
        '
        'gr1_art6
        '
        Me.gr1_art6.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art6.ForeColor = System.Drawing.Color.White
        Me.gr1_art6.Location = New System.Drawing.Point(3, 231)
        Me.gr1_art6.Name = "gr1_art6"
        Me.gr1_art6.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art6.TabIndex = 20
        Me.gr1_art6.Text = "Nombre de Articulo uno"
        Me.gr1_art6.Visible = False
        '
        'gr1_art5
        '
        Me.gr1_art5.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art5.ForeColor = System.Drawing.Color.White
        Me.gr1_art5.Location = New System.Drawing.Point(3, 189)
        Me.gr1_art5.Name = "gr1_art5"
        Me.gr1_art5.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art5.TabIndex = 18
        Me.gr1_art5.Text = "Nombre de Articulo uno"
        Me.gr1_art5.Visible = False
        '
        'gr1_art3
        '
        Me.gr1_art3.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art3.ForeColor = System.Drawing.Color.White
        Me.gr1_art3.Location = New System.Drawing.Point(3, 105)
        Me.gr1_art3.Name = "gr1_art3"
        Me.gr1_art3.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art3.TabIndex = 14
        Me.gr1_art3.Text = "Nombre de Articulo uno"
        Me.gr1_art3.Visible = False
        '
        'gr1_precio_10
        '
        Me.gr1_precio_10.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_10.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_10.Location = New System.Drawing.Point(237, 400)
        Me.gr1_precio_10.Name = "gr1_precio_10"
        Me.gr1_precio_10.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_10.TabIndex = 29
        Me.gr1_precio_10.Text = "0,00"
        Me.gr1_precio_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_10.Visible = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Black
        Me.Panel1.Controls.Add(Me.gr1_precio_15)
        Me.Panel1.Controls.Add(Me.gr1_precio_14)
        Me.Panel1.Controls.Add(Me.gr1_precio_13)
        Me.Panel1.Controls.Add(Me.gr1_precio_12)
        Me.Panel1.Controls.Add(Me.gr1_precio_11)
        Me.Panel1.Controls.Add(Me.gr1_precio_10)
        Me.Panel1.Controls.Add(Me.gr1_precio_4)
        Me.Panel1.Controls.Add(Me.gr1_precio_9)
        Me.Panel1.Controls.Add(Me.gr1_precio_8)
        Me.Panel1.Controls.Add(Me.gr1_precio_7)
        Me.Panel1.Controls.Add(Me.gr1_precio_6)
        Me.Panel1.Controls.Add(Me.gr1_precio_5)
        Me.Panel1.Controls.Add(Me.gr1_precio_3)
        Me.Panel1.Controls.Add(Me.gr1_precio_2)
        Me.Panel1.Controls.Add(Me.gr1_precio_1)
        Me.Panel1.Controls.Add(Me.gr1_id_15)
        Me.Panel1.Controls.Add(Me.gr1_id_14)
        Me.Panel1.Controls.Add(Me.gr1_id_13)
        Me.Panel1.Controls.Add(Me.gr1_id_12)
        Me.Panel1.Controls.Add(Me.gr1_id_11)
        Me.Panel1.Controls.Add(Me.gr1_art9)
        Me.Panel1.Controls.Add(Me.gr1_art8)
        Me.Panel1.Controls.Add(Me.gr1_art7)
        Me.Panel1.Controls.Add(Me.gr1_art6)
        Me.Panel1.Controls.Add(Me.gr1_art5)
        Me.Panel1.Controls.Add(Me.gr1_art3)
        Me.Panel1.Controls.Add(Me.gr1_art2)
        Me.Panel1.Controls.Add(Me.gr1_art1)
        Me.Panel1.Controls.Add(Me.gr1_id_10)
        Me.Panel1.Controls.Add(Me.gr1_id_9)
        Me.Panel1.Controls.Add(Me.gr1_id_8)
        Me.Panel1.Controls.Add(Me.gr1_id_7)
        Me.Panel1.Controls.Add(Me.gr1_id_6)
        Me.Panel1.Controls.Add(Me.gr1_id_5)
        Me.Panel1.Controls.Add(Me.gr1_id_3)
        Me.Panel1.Controls.Add(Me.gr1_id_2)
        Me.Panel1.Controls.Add(Me.gr1_id_1)
        Me.Panel1.Controls.Add(Me.gr1_art4)
        Me.Panel1.Controls.Add(Me.gr1_id_4)
        Me.Panel1.Controls.Add(Me.gr1_art15)
        Me.Panel1.Controls.Add(Me.gr1_art14)
        Me.Panel1.Controls.Add(Me.gr1_art13)
        Me.Panel1.Controls.Add(Me.gr1_art12)
        Me.Panel1.Controls.Add(Me.gr1_art11)
        Me.Panel1.Controls.Add(Me.gr1_art10)
        Me.Panel1.Controls.Add(Me.bj_15)
        Me.Panel1.Controls.Add(Me.bj_14)
        Me.Panel1.Controls.Add(Me.bj_13)
        Me.Panel1.Controls.Add(Me.bj_12)
        Me.Panel1.Controls.Add(Me.bj_11)
        Me.Panel1.Controls.Add(Me.bj_10)
        Me.Panel1.Controls.Add(Me.bj_9)
        Me.Panel1.Controls.Add(Me.bj_8)
        Me.Panel1.Controls.Add(Me.bj_7)
        Me.Panel1.Controls.Add(Me.bj_6)
        Me.Panel1.Controls.Add(Me.bj_5)
        Me.Panel1.Controls.Add(Me.bj_4)
        Me.Panel1.Controls.Add(Me.bj_3)
        Me.Panel1.Controls.Add(Me.bj_2)
        Me.Panel1.Controls.Add(Me.bj_1)
        Me.Panel1.Controls.Add(Me.su_13)
        Me.Panel1.Controls.Add(Me.su_12)
        Me.Panel1.Controls.Add(Me.su_11)
        Me.Panel1.Controls.Add(Me.su_2)
        Me.Panel1.Controls.Add(Me.su_10)
        Me.Panel1.Controls.Add(Me.su_9)
        Me.Panel1.Controls.Add(Me.su_8)
        Me.Panel1.Controls.Add(Me.su_7)
        Me.Panel1.Controls.Add(Me.su_6)
        Me.Panel1.Controls.Add(Me.su_5)
        Me.Panel1.Controls.Add(Me.su_4)
        Me.Panel1.Controls.Add(Me.su_3)
        Me.Panel1.Controls.Add(Me.su_1)
        Me.Panel1.Controls.Add(Me.su_15)
        Me.Panel1.Controls.Add(Me.su_14)
        Me.Panel1.Location = New System.Drawing.Point(1, 100)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(339, 635)
        Me.Panel1.TabIndex = 13
        '
        'gr1_precio_15
        '
        Me.gr1_precio_15.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_15.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_15.Location = New System.Drawing.Point(237, 610)
        Me.gr1_precio_15.Name = "gr1_precio_15"
        Me.gr1_precio_15.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_15.TabIndex = 48
        Me.gr1_precio_15.Text = "0,00"
        Me.gr1_precio_15.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_15.Visible = False
        '
        'gr1_precio_14
        '
        Me.gr1_precio_14.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_14.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_14.Location = New System.Drawing.Point(237, 568)
        Me.gr1_precio_14.Name = "gr1_precio_14"
        Me.gr1_precio_14.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_14.TabIndex = 46
        Me.gr1_precio_14.Text = "0,00"
        Me.gr1_precio_14.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_14.Visible = False
        '
        'gr1_precio_13
        '
        Me.gr1_precio_13.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_13.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_13.Location = New System.Drawing.Point(237, 526)
        Me.gr1_precio_13.Name = "gr1_precio_13"
        Me.gr1_precio_13.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_13.TabIndex = 44
        Me.gr1_precio_13.Text = "0,00"
        Me.gr1_precio_13.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_13.Visible = False
        '
        'gr1_precio_12
        '
        Me.gr1_precio_12.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_12.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_12.Location = New System.Drawing.Point(237, 484)
        Me.gr1_precio_12.Name = "gr1_precio_12"
        Me.gr1_precio_12.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_12.TabIndex = 42
        Me.gr1_precio_12.Text = "0,00"
        Me.gr1_precio_12.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_12.Visible = False
        '
        'gr1_precio_11
        '
        Me.gr1_precio_11.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_11.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_11.Location = New System.Drawing.Point(237, 442)
        Me.gr1_precio_11.Name = "gr1_precio_11"
        Me.gr1_precio_11.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_11.TabIndex = 40
        Me.gr1_precio_11.Text = "0,00"
        Me.gr1_precio_11.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_11.Visible = False
        '
        'gr1_id_15
        '
        Me.gr1_id_15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_15.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_15.Location = New System.Drawing.Point(162, 609)
        Me.gr1_id_15.Name = "gr1_id_15"
        Me.gr1_id_15.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_15.TabIndex = 53
        Me.gr1_id_15.Text = "Nombre de Articulo uno"
        Me.gr1_id_15.Visible = False
        '
        'gr1_id_14
        '
        Me.gr1_id_14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_14.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_14.Location = New System.Drawing.Point(162, 565)
        Me.gr1_id_14.Name = "gr1_id_14"
        Me.gr1_id_14.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_14.TabIndex = 52
        Me.gr1_id_14.Text = "Nombre de Articulo uno"
        Me.gr1_id_14.Visible = False
        '
        'gr1_id_13
        '
        Me.gr1_id_13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_13.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_13.Location = New System.Drawing.Point(162, 523)
        Me.gr1_id_13.Name = "gr1_id_13"
        Me.gr1_id_13.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_13.TabIndex = 51
        Me.gr1_id_13.Text = "Nombre de Articulo uno"
        Me.gr1_id_13.Visible = False
        '
        'gr1_id_12
        '
        Me.gr1_id_12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_12.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_12.Location = New System.Drawing.Point(162, 481)
        Me.gr1_id_12.Name = "gr1_id_12"
        Me.gr1_id_12.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_12.TabIndex = 50
        Me.gr1_id_12.Text = "Nombre de Articulo uno"
        Me.gr1_id_12.Visible = False
        '
        'gr1_id_11
        '
        Me.gr1_id_11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_11.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_11.Location = New System.Drawing.Point(162, 441)
        Me.gr1_id_11.Name = "gr1_id_11"
        Me.gr1_id_11.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_11.TabIndex = 49
        Me.gr1_id_11.Text = "Nombre de Articulo uno"
        Me.gr1_id_11.Visible = False
        '
        'gr1_art2
        '
        Me.gr1_art2.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art2.ForeColor = System.Drawing.Color.White
        Me.gr1_art2.Location = New System.Drawing.Point(3, 63)
        Me.gr1_art2.Name = "gr1_art2"
        Me.gr1_art2.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art2.TabIndex = 12
        Me.gr1_art2.Text = "Nombre de Articulo uno"
        Me.gr1_art2.Visible = False
        '
        'gr1_art1
        '
        Me.gr1_art1.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_art1.ForeColor = System.Drawing.Color.White
        Me.gr1_art1.Location = New System.Drawing.Point(3, 21)
        Me.gr1_art1.Name = "gr1_art1"
        Me.gr1_art1.Size = New System.Drawing.Size(257, 30)
        Me.gr1_art1.TabIndex = 1
        Me.gr1_art1.Text = "Nombre de Articulo uno"
        Me.gr1_art1.Visible = False
        '
        'gr1_id_10
        '
        Me.gr1_id_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_id_10.ForeColor = System.Drawing.Color.Red
        Me.gr1_id_10.Location = New System.Drawing.Point(162, 397)
        Me.gr1_id_10.Name = "gr1_id_10"
        Me.gr1_id_10.Size = New System.Drawing.Size(36, 19)
        Me.gr1_id_10.TabIndex = 38
        Me.gr1_id_10.Text = "Nombre de Articulo uno"
        Me.gr1_id_10.Visible = False
    End Sub
End Class
