Partial Class importar_art_desde_excel
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart3()
        Me.Label74.BackColor = System.Drawing.Color.Transparent
        Me.Label74.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label74.ForeColor = System.Drawing.Color.Black
        Me.Label74.Location = New System.Drawing.Point(3, 3)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(44, 13)
        Me.Label74.TabIndex = 176
        Me.Label74.Text = "ingpos8"
        '
        'Panel67
        '
        Me.Panel67.Controls.Add(Me.I_ID57)
        Me.Panel67.Controls.Add(Me.Label75)
        Me.Panel67.Location = New System.Drawing.Point(260, 369)
        Me.Panel67.Name = "Panel67"
        Me.Panel67.Size = New System.Drawing.Size(121, 18)
        Me.Panel67.TabIndex = 263
        '
        'I_ID57
        '
        Me.I_ID57.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID57.Location = New System.Drawing.Point(92, 0)
        Me.I_ID57.Name = "I_ID57"
        Me.I_ID57.Size = New System.Drawing.Size(29, 18)
        Me.I_ID57.TabIndex = 2
        '
        'Label75
        '
        Me.Label75.AutoSize = True
        Me.Label75.BackColor = System.Drawing.Color.Transparent
        Me.Label75.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label75.ForeColor = System.Drawing.Color.Black
        Me.Label75.Location = New System.Drawing.Point(3, 3)
        Me.Label75.Name = "Label75"
        Me.Label75.Size = New System.Drawing.Size(44, 13)
        Me.Label75.TabIndex = 176
        Me.Label75.Text = "ingpos6"
        '
        'Panel68
        '
        Me.Panel68.Controls.Add(Me.I_ID58)
        Me.Panel68.Controls.Add(Me.Label76)
        Me.Panel68.Location = New System.Drawing.Point(260, 388)
        Me.Panel68.Name = "Panel68"
        Me.Panel68.Size = New System.Drawing.Size(121, 18)
        Me.Panel68.TabIndex = 264
        '
        'I_ID58
        '
        Me.I_ID58.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID58.Location = New System.Drawing.Point(92, 0)
        Me.I_ID58.Name = "I_ID58"
        Me.I_ID58.Size = New System.Drawing.Size(29, 18)
        Me.I_ID58.TabIndex = 2
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.BackColor = System.Drawing.Color.Transparent
        Me.Label76.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label76.ForeColor = System.Drawing.Color.Black
        Me.Label76.Location = New System.Drawing.Point(3, 3)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(44, 13)
        Me.Label76.TabIndex = 176
        Me.Label76.Text = "ingpos7"
        '
        'Panel69
        '
        Me.Panel69.Controls.Add(Me.I_ID56)
        Me.Panel69.Controls.Add(Me.Label77)
        Me.Panel69.Location = New System.Drawing.Point(260, 350)
        Me.Panel69.Name = "Panel69"
        Me.Panel69.Size = New System.Drawing.Size(121, 18)
        Me.Panel69.TabIndex = 262
        '
        'I_ID56
        '
        Me.I_ID56.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID56.Location = New System.Drawing.Point(92, 0)
        Me.I_ID56.Name = "I_ID56"
        Me.I_ID56.Size = New System.Drawing.Size(29, 18)
        Me.I_ID56.TabIndex = 2
        '
        'Label77
        '
        Me.Label77.AutoSize = True
        Me.Label77.BackColor = System.Drawing.Color.Transparent
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.Black
        Me.Label77.Location = New System.Drawing.Point(3, 3)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(44, 13)
        Me.Label77.TabIndex = 176
        Me.Label77.Text = "ingpos5"
        '
        'Panel70
        '
        Me.Panel70.Controls.Add(Me.I_ID55)
        Me.Panel70.Controls.Add(Me.Label78)
        Me.Panel70.Location = New System.Drawing.Point(260, 331)
        Me.Panel70.Name = "Panel70"
        Me.Panel70.Size = New System.Drawing.Size(121, 18)
        Me.Panel70.TabIndex = 261
        '
        'I_ID55
        '
        Me.I_ID55.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID55.Location = New System.Drawing.Point(92, 0)
        Me.I_ID55.Name = "I_ID55"
        Me.I_ID55.Size = New System.Drawing.Size(29, 18)
        Me.I_ID55.TabIndex = 2
        '
        'Label78
        '
        Me.Label78.AutoSize = True
        Me.Label78.BackColor = System.Drawing.Color.Transparent
        Me.Label78.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label78.ForeColor = System.Drawing.Color.Black
        Me.Label78.Location = New System.Drawing.Point(3, 3)
        Me.Label78.Name = "Label78"
        Me.Label78.Size = New System.Drawing.Size(44, 13)
        Me.Label78.TabIndex = 176
        Me.Label78.Text = "ingpos4"
        '
        'Panel71
        '
        Me.Panel71.Controls.Add(Me.I_ID54)
        Me.Panel71.Controls.Add(Me.Label79)
        Me.Panel71.Location = New System.Drawing.Point(260, 312)
        Me.Panel71.Name = "Panel71"
        Me.Panel71.Size = New System.Drawing.Size(121, 18)
        Me.Panel71.TabIndex = 260
        '
        'I_ID54
        '
        Me.I_ID54.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID54.Location = New System.Drawing.Point(92, 0)
        Me.I_ID54.Name = "I_ID54"
        Me.I_ID54.Size = New System.Drawing.Size(29, 18)
        Me.I_ID54.TabIndex = 158
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.BackColor = System.Drawing.Color.Transparent
        Me.Label79.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label79.ForeColor = System.Drawing.Color.Black
        Me.Label79.Location = New System.Drawing.Point(3, 3)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(44, 13)
        Me.Label79.TabIndex = 170
        Me.Label79.Text = "ingpos3"
        '
        'Panel72
        '
        Me.Panel72.Controls.Add(Me.I_ID53)
        Me.Panel72.Controls.Add(Me.Label80)
        Me.Panel72.Location = New System.Drawing.Point(260, 293)
        Me.Panel72.Name = "Panel72"
        Me.Panel72.Size = New System.Drawing.Size(121, 18)
        Me.Panel72.TabIndex = 259
        '
        'I_ID53
        '
        Me.I_ID53.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID53.Location = New System.Drawing.Point(92, 0)
        Me.I_ID53.Name = "I_ID53"
        Me.I_ID53.Size = New System.Drawing.Size(29, 18)
        Me.I_ID53.TabIndex = 158
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.BackColor = System.Drawing.Color.Transparent
        Me.Label80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label80.ForeColor = System.Drawing.Color.Black
        Me.Label80.Location = New System.Drawing.Point(3, 3)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(44, 13)
        Me.Label80.TabIndex = 179
        Me.Label80.Text = "ingpos2"
        '
        'Panel73
        '
        Me.Panel73.Controls.Add(Me.I_ID52)
        Me.Panel73.Controls.Add(Me.Label81)
        Me.Panel73.Location = New System.Drawing.Point(260, 274)
        Me.Panel73.Name = "Panel73"
        Me.Panel73.Size = New System.Drawing.Size(121, 18)
        Me.Panel73.TabIndex = 258
        '
        'I_ID52
        '
        Me.I_ID52.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID52.Location = New System.Drawing.Point(92, 0)
        Me.I_ID52.Name = "I_ID52"
        Me.I_ID52.Size = New System.Drawing.Size(29, 18)
        Me.I_ID52.TabIndex = 2
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.BackColor = System.Drawing.Color.Transparent
        Me.Label81.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label81.ForeColor = System.Drawing.Color.Black
        Me.Label81.Location = New System.Drawing.Point(3, 3)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(44, 13)
        Me.Label81.TabIndex = 169
        Me.Label81.Text = "ingpos1"
        '
        'Panel74
        '
        Me.Panel74.Controls.Add(Me.I_ID51)
        Me.Panel74.Controls.Add(Me.Label82)
        Me.Panel74.Location = New System.Drawing.Point(260, 255)
        Me.Panel74.Name = "Panel74"
        Me.Panel74.Size = New System.Drawing.Size(121, 18)
        Me.Panel74.TabIndex = 257
        '
        'I_ID51
        '
        Me.I_ID51.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID51.Location = New System.Drawing.Point(92, 0)
        Me.I_ID51.Name = "I_ID51"
        Me.I_ID51.Size = New System.Drawing.Size(29, 18)
        Me.I_ID51.TabIndex = 158
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.BackColor = System.Drawing.Color.Transparent
        Me.Label82.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label82.ForeColor = System.Drawing.Color.Black
        Me.Label82.Location = New System.Drawing.Point(3, 3)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(26, 13)
        Me.Label82.TabIndex = 170
        Me.Label82.Text = "Pc9"
        '
        'Panel75
        '
        Me.Panel75.Controls.Add(Me.I_ID50)
        Me.Panel75.Controls.Add(Me.Label83)
        Me.Panel75.Location = New System.Drawing.Point(260, 236)
        Me.Panel75.Name = "Panel75"
        Me.Panel75.Size = New System.Drawing.Size(121, 18)
        Me.Panel75.TabIndex = 256
        '
        'I_ID50
        '
        Me.I_ID50.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID50.Location = New System.Drawing.Point(92, 0)
        Me.I_ID50.Name = "I_ID50"
        Me.I_ID50.Size = New System.Drawing.Size(29, 18)
        Me.I_ID50.TabIndex = 158
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.BackColor = System.Drawing.Color.Transparent
        Me.Label83.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label83.ForeColor = System.Drawing.Color.Black
        Me.Label83.Location = New System.Drawing.Point(3, 3)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(26, 13)
        Me.Label83.TabIndex = 170
        Me.Label83.Text = "Pc8"
        '
        'Panel76
        '
        Me.Panel76.Controls.Add(Me.I_ID49)
        Me.Panel76.Controls.Add(Me.Label84)
        Me.Panel76.Location = New System.Drawing.Point(260, 217)
        Me.Panel76.Name = "Panel76"
        Me.Panel76.Size = New System.Drawing.Size(121, 18)
        Me.Panel76.TabIndex = 255
        '
        'I_ID49
        '
        Me.I_ID49.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID49.Location = New System.Drawing.Point(92, 0)
        Me.I_ID49.Name = "I_ID49"
        Me.I_ID49.Size = New System.Drawing.Size(29, 18)
        Me.I_ID49.TabIndex = 158
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.BackColor = System.Drawing.Color.Transparent
        Me.Label84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label84.ForeColor = System.Drawing.Color.Black
        Me.Label84.Location = New System.Drawing.Point(3, 3)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(26, 13)
        Me.Label84.TabIndex = 179
        Me.Label84.Text = "Pc7"
        '
        'Panel77
        '
        Me.Panel77.Controls.Add(Me.I_ID48)
        Me.Panel77.Controls.Add(Me.Label85)
        Me.Panel77.Location = New System.Drawing.Point(260, 198)
        Me.Panel77.Name = "Panel77"
        Me.Panel77.Size = New System.Drawing.Size(121, 18)
        Me.Panel77.TabIndex = 254
        '
        'I_ID48
        '
        Me.I_ID48.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID48.Location = New System.Drawing.Point(92, 0)
        Me.I_ID48.Name = "I_ID48"
        Me.I_ID48.Size = New System.Drawing.Size(29, 18)
        Me.I_ID48.TabIndex = 2
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.BackColor = System.Drawing.Color.Transparent
        Me.Label85.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label85.ForeColor = System.Drawing.Color.Black
        Me.Label85.Location = New System.Drawing.Point(3, 3)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(27, 13)
        Me.Label85.TabIndex = 169
        Me.Label85.Text = "PC6"
        '
        'Panel78
        '
        Me.Panel78.Controls.Add(Me.I_ID47)
        Me.Panel78.Controls.Add(Me.Label86)
        Me.Panel78.Location = New System.Drawing.Point(260, 179)
        Me.Panel78.Name = "Panel78"
        Me.Panel78.Size = New System.Drawing.Size(121, 18)
        Me.Panel78.TabIndex = 253
        '
        'I_ID47
        '
        Me.I_ID47.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID47.Location = New System.Drawing.Point(92, 0)
        Me.I_ID47.Name = "I_ID47"
        Me.I_ID47.Size = New System.Drawing.Size(29, 18)
        Me.I_ID47.TabIndex = 158
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.BackColor = System.Drawing.Color.Transparent
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.Black
        Me.Label86.Location = New System.Drawing.Point(3, 3)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(26, 13)
        Me.Label86.TabIndex = 170
        Me.Label86.Text = "Pc5"
        '
        'Panel79
        '
        Me.Panel79.Controls.Add(Me.I_ID46)
        Me.Panel79.Controls.Add(Me.Label87)
        Me.Panel79.Location = New System.Drawing.Point(260, 160)
        Me.Panel79.Name = "Panel79"
        Me.Panel79.Size = New System.Drawing.Size(121, 18)
        Me.Panel79.TabIndex = 252
        '
        'I_ID46
        '
        Me.I_ID46.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID46.Location = New System.Drawing.Point(92, 0)
        Me.I_ID46.Name = "I_ID46"
        Me.I_ID46.Size = New System.Drawing.Size(29, 18)
        Me.I_ID46.TabIndex = 158
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.BackColor = System.Drawing.Color.Transparent
        Me.Label87.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label87.ForeColor = System.Drawing.Color.Black
        Me.Label87.Location = New System.Drawing.Point(3, 3)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(26, 13)
        Me.Label87.TabIndex = 179
        Me.Label87.Text = "Pc4"
        '
        'Panel80
        '
        Me.Panel80.Controls.Add(Me.I_ID44)
        Me.Panel80.Controls.Add(Me.Label88)
        Me.Panel80.Location = New System.Drawing.Point(260, 122)
        Me.Panel80.Name = "Panel80"
        Me.Panel80.Size = New System.Drawing.Size(121, 18)
        Me.Panel80.TabIndex = 250
        '
        'I_ID44
        '
        Me.I_ID44.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID44.Location = New System.Drawing.Point(92, 0)
        Me.I_ID44.Name = "I_ID44"
        Me.I_ID44.Size = New System.Drawing.Size(29, 18)
        Me.I_ID44.TabIndex = 4
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.BackColor = System.Drawing.Color.Transparent
        Me.Label88.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label88.ForeColor = System.Drawing.Color.Black
        Me.Label88.Location = New System.Drawing.Point(3, 3)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(26, 13)
        Me.Label88.TabIndex = 168
        Me.Label88.Text = "Pc2"
        '
        'Panel81
        '
        Me.Panel81.Controls.Add(Me.I_ID45)
        Me.Panel81.Controls.Add(Me.Label89)
        Me.Panel81.Location = New System.Drawing.Point(260, 141)
        Me.Panel81.Name = "Panel81"
        Me.Panel81.Size = New System.Drawing.Size(121, 18)
        Me.Panel81.TabIndex = 251
        '
        'I_ID45
        '
        Me.I_ID45.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID45.Location = New System.Drawing.Point(92, 0)
        Me.I_ID45.Name = "I_ID45"
        Me.I_ID45.Size = New System.Drawing.Size(29, 18)
        Me.I_ID45.TabIndex = 2
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.BackColor = System.Drawing.Color.Transparent
        Me.Label89.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label89.ForeColor = System.Drawing.Color.Black
        Me.Label89.Location = New System.Drawing.Point(3, 3)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(26, 13)
        Me.Label89.TabIndex = 169
        Me.Label89.Text = "Pc3"
        '
        'Panel82
        '
        Me.Panel82.Controls.Add(Me.I_ID43)
        Me.Panel82.Controls.Add(Me.Label90)
        Me.Panel82.Location = New System.Drawing.Point(260, 103)
        Me.Panel82.Name = "Panel82"
        Me.Panel82.Size = New System.Drawing.Size(121, 18)
        Me.Panel82.TabIndex = 249
        '
        'I_ID43
        '
        Me.I_ID43.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID43.Location = New System.Drawing.Point(92, 0)
        Me.I_ID43.Name = "I_ID43"
        Me.I_ID43.Size = New System.Drawing.Size(29, 18)
        Me.I_ID43.TabIndex = 3
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.BackColor = System.Drawing.Color.Transparent
        Me.Label90.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label90.ForeColor = System.Drawing.Color.Black
        Me.Label90.Location = New System.Drawing.Point(3, 3)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(26, 13)
        Me.Label90.TabIndex = 167
        Me.Label90.Text = "Pc1"
        '
        'Panel83
        '
        Me.Panel83.Controls.Add(Me.I_ID41)
        Me.Panel83.Controls.Add(Me.Label91)
        Me.Panel83.Location = New System.Drawing.Point(260, 65)
        Me.Panel83.Name = "Panel83"
        Me.Panel83.Size = New System.Drawing.Size(121, 18)
        Me.Panel83.TabIndex = 247
        '
        'I_ID41
        '
        Me.I_ID41.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID41.Location = New System.Drawing.Point(92, 0)
        Me.I_ID41.Name = "I_ID41"
        Me.I_ID41.Size = New System.Drawing.Size(29, 18)
        Me.I_ID41.TabIndex = 2
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.BackColor = System.Drawing.Color.Transparent
        Me.Label91.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label91.ForeColor = System.Drawing.Color.Black
        Me.Label91.Location = New System.Drawing.Point(3, 3)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(25, 13)
        Me.Label91.TabIndex = 176
        Me.Label91.Text = "Ps8"
        '
        'Panel84
        '
        Me.Panel84.Controls.Add(Me.I_ID42)
        Me.Panel84.Controls.Add(Me.Label92)
        Me.Panel84.Location = New System.Drawing.Point(260, 84)
        Me.Panel84.Name = "Panel84"
        Me.Panel84.Size = New System.Drawing.Size(121, 18)
        Me.Panel84.TabIndex = 248
        '
        'I_ID42
        '
        Me.I_ID42.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID42.Location = New System.Drawing.Point(92, 0)
        Me.I_ID42.Name = "I_ID42"
        Me.I_ID42.Size = New System.Drawing.Size(29, 18)
        Me.I_ID42.TabIndex = 2
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.BackColor = System.Drawing.Color.Transparent
        Me.Label92.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label92.ForeColor = System.Drawing.Color.Black
        Me.Label92.Location = New System.Drawing.Point(3, 3)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(25, 13)
        Me.Label92.TabIndex = 166
        Me.Label92.Text = "Ps9"
        '
        'Panel86
        '
        Me.Panel86.Controls.Add(Me.I_ID157)
        Me.Panel86.Controls.Add(Me.Label94)
        Me.Panel86.Location = New System.Drawing.Point(870, 369)
        Me.Panel86.Name = "Panel86"
        Me.Panel86.Size = New System.Drawing.Size(121, 18)
        Me.Panel86.TabIndex = 358
        '
        'I_ID157
        '
        Me.I_ID157.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID157.Location = New System.Drawing.Point(92, 0)
        Me.I_ID157.Name = "I_ID157"
        Me.I_ID157.Size = New System.Drawing.Size(29, 18)
        Me.I_ID157.TabIndex = 2
        '
        'Label94
        '
        Me.Label94.AutoSize = True
        Me.Label94.BackColor = System.Drawing.Color.Transparent
        Me.Label94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label94.ForeColor = System.Drawing.Color.Black
        Me.Label94.Location = New System.Drawing.Point(3, 3)
        Me.Label94.Name = "Label94"
        Me.Label94.Size = New System.Drawing.Size(79, 13)
        Me.Label94.TabIndex = 176
        Me.Label94.Text = "Cant_Ingredi_9"
        '
        'Panel87
        '
        Me.Panel87.Controls.Add(Me.I_ID158)
        Me.Panel87.Controls.Add(Me.Label95)
        Me.Panel87.Location = New System.Drawing.Point(870, 388)
        Me.Panel87.Name = "Panel87"
        Me.Panel87.Size = New System.Drawing.Size(121, 18)
        Me.Panel87.TabIndex = 359
        '
        'I_ID158
        '
        Me.I_ID158.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID158.Location = New System.Drawing.Point(92, 0)
        Me.I_ID158.Name = "I_ID158"
        Me.I_ID158.Size = New System.Drawing.Size(29, 18)
        Me.I_ID158.TabIndex = 2
        '
        'Label95
        '
        Me.Label95.AutoSize = True
        Me.Label95.BackColor = System.Drawing.Color.Transparent
        Me.Label95.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label95.ForeColor = System.Drawing.Color.Black
        Me.Label95.Location = New System.Drawing.Point(3, 3)
        Me.Label95.Name = "Label95"
        Me.Label95.Size = New System.Drawing.Size(81, 13)
        Me.Label95.TabIndex = 176
        Me.Label95.Text = "Imprimir_Cocina"
        '
        'Panel88
        '
        Me.Panel88.Controls.Add(Me.I_ID156)
        Me.Panel88.Controls.Add(Me.Label96)
        Me.Panel88.Location = New System.Drawing.Point(870, 350)
        Me.Panel88.Name = "Panel88"
        Me.Panel88.Size = New System.Drawing.Size(121, 18)
        Me.Panel88.TabIndex = 357
        '
        'I_ID156
        '
        Me.I_ID156.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID156.Location = New System.Drawing.Point(92, 0)
        Me.I_ID156.Name = "I_ID156"
        Me.I_ID156.Size = New System.Drawing.Size(29, 18)
        Me.I_ID156.TabIndex = 2
        '
        'Label96
        '
        Me.Label96.AutoSize = True
        Me.Label96.BackColor = System.Drawing.Color.Transparent
        Me.Label96.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label96.ForeColor = System.Drawing.Color.Black
        Me.Label96.Location = New System.Drawing.Point(3, 3)
        Me.Label96.Name = "Label96"
        Me.Label96.Size = New System.Drawing.Size(72, 13)
        Me.Label96.TabIndex = 176
        Me.Label96.Text = "Ingrediente_9"
        '
        'Panel89
        '
        Me.Panel89.Controls.Add(Me.I_ID155)
        Me.Panel89.Controls.Add(Me.Label97)
        Me.Panel89.Location = New System.Drawing.Point(870, 331)
        Me.Panel89.Name = "Panel89"
        Me.Panel89.Size = New System.Drawing.Size(121, 18)
        Me.Panel89.TabIndex = 356
        '
        'I_ID155
        '
        Me.I_ID155.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID155.Location = New System.Drawing.Point(92, 0)
        Me.I_ID155.Name = "I_ID155"
        Me.I_ID155.Size = New System.Drawing.Size(29, 18)
        Me.I_ID155.TabIndex = 2
        '
        'Label97
        '
        Me.Label97.AutoSize = True
        Me.Label97.BackColor = System.Drawing.Color.Transparent
        Me.Label97.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label97.ForeColor = System.Drawing.Color.Black
        Me.Label97.Location = New System.Drawing.Point(3, 3)
        Me.Label97.Name = "Label97"
        Me.Label97.Size = New System.Drawing.Size(78, 13)
        Me.Label97.TabIndex = 176
        Me.Label97.Text = "Cant_ingredi_8"
        '
        'Panel90
        '
        Me.Panel90.Controls.Add(Me.I_ID154)
        Me.Panel90.Controls.Add(Me.Label98)
        Me.Panel90.Location = New System.Drawing.Point(870, 312)
        Me.Panel90.Name = "Panel90"
        Me.Panel90.Size = New System.Drawing.Size(121, 18)
        Me.Panel90.TabIndex = 355
        '
        'I_ID154
        '
        Me.I_ID154.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID154.Location = New System.Drawing.Point(92, 0)
        Me.I_ID154.Name = "I_ID154"
        Me.I_ID154.Size = New System.Drawing.Size(29, 18)
        Me.I_ID154.TabIndex = 158
        '
        'Label98
        '
        Me.Label98.AutoSize = True
        Me.Label98.BackColor = System.Drawing.Color.Transparent
        Me.Label98.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label98.ForeColor = System.Drawing.Color.Black
        Me.Label98.Location = New System.Drawing.Point(3, 3)
        Me.Label98.Name = "Label98"
        Me.Label98.Size = New System.Drawing.Size(72, 13)
        Me.Label98.TabIndex = 170
        Me.Label98.Text = "Ingrediente_8"
        '
        'Panel91
        '
        Me.Panel91.Controls.Add(Me.I_ID153)
        Me.Panel91.Controls.Add(Me.Label99)
        Me.Panel91.Location = New System.Drawing.Point(870, 293)
        Me.Panel91.Name = "Panel91"
        Me.Panel91.Size = New System.Drawing.Size(121, 18)
        Me.Panel91.TabIndex = 354
        '
        'I_ID153
        '
        Me.I_ID153.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID153.Location = New System.Drawing.Point(92, 0)
        Me.I_ID153.Name = "I_ID153"
        Me.I_ID153.Size = New System.Drawing.Size(29, 18)
        Me.I_ID153.TabIndex = 158
        '
        'Label99
        '
        Me.Label99.AutoSize = True
        Me.Label99.BackColor = System.Drawing.Color.Transparent
        Me.Label99.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label99.ForeColor = System.Drawing.Color.Black
        Me.Label99.Location = New System.Drawing.Point(3, 3)
        Me.Label99.Name = "Label99"
        Me.Label99.Size = New System.Drawing.Size(70, 13)
        Me.Label99.TabIndex = 179
        Me.Label99.Text = "Cant_ingre_7"
        '
        'Panel92
        '
        Me.Panel92.Controls.Add(Me.I_ID152)
        Me.Panel92.Controls.Add(Me.Label100)
        Me.Panel92.Location = New System.Drawing.Point(870, 274)
        Me.Panel92.Name = "Panel92"
        Me.Panel92.Size = New System.Drawing.Size(121, 18)
        Me.Panel92.TabIndex = 353
        '
        'I_ID152
        '
        Me.I_ID152.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID152.Location = New System.Drawing.Point(92, 0)
        Me.I_ID152.Name = "I_ID152"
        Me.I_ID152.Size = New System.Drawing.Size(29, 18)
        Me.I_ID152.TabIndex = 2
        '
        'Label100
        '
        Me.Label100.AutoSize = True
        Me.Label100.BackColor = System.Drawing.Color.Transparent
        Me.Label100.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label100.ForeColor = System.Drawing.Color.Black
        Me.Label100.Location = New System.Drawing.Point(3, 3)
        Me.Label100.Name = "Label100"
        Me.Label100.Size = New System.Drawing.Size(72, 13)
        Me.Label100.TabIndex = 169
        Me.Label100.Text = "Ingrediente_7"
        '
        'Panel93
        '
        Me.Panel93.Controls.Add(Me.I_ID151)
        Me.Panel93.Controls.Add(Me.Label101)
        Me.Panel93.Location = New System.Drawing.Point(870, 255)
        Me.Panel93.Name = "Panel93"
        Me.Panel93.Size = New System.Drawing.Size(121, 18)
        Me.Panel93.TabIndex = 352
        '
        'I_ID151
        '
        Me.I_ID151.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID151.Location = New System.Drawing.Point(92, 0)
        Me.I_ID151.Name = "I_ID151"
        Me.I_ID151.Size = New System.Drawing.Size(29, 18)
        Me.I_ID151.TabIndex = 158
        '
        'Label101
        '
        Me.Label101.AutoSize = True
        Me.Label101.BackColor = System.Drawing.Color.Transparent
        Me.Label101.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label101.ForeColor = System.Drawing.Color.Black
        Me.Label101.Location = New System.Drawing.Point(3, 3)
        Me.Label101.Name = "Label101"
        Me.Label101.Size = New System.Drawing.Size(78, 13)
        Me.Label101.TabIndex = 170
        Me.Label101.Text = "Cant_ingredi_6"
        '
        'Panel94
        '
        Me.Panel94.Controls.Add(Me.I_ID150)
        Me.Panel94.Controls.Add(Me.Label102)
        Me.Panel94.Location = New System.Drawing.Point(870, 236)
        Me.Panel94.Name = "Panel94"
        Me.Panel94.Size = New System.Drawing.Size(121, 18)
        Me.Panel94.TabIndex = 351
        '
        'I_ID150
        '
        Me.I_ID150.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID150.Location = New System.Drawing.Point(92, 0)
        Me.I_ID150.Name = "I_ID150"
        Me.I_ID150.Size = New System.Drawing.Size(29, 18)
        Me.I_ID150.TabIndex = 158
        '
        'Label102
        '
        Me.Label102.AutoSize = True
        Me.Label102.BackColor = System.Drawing.Color.Transparent
        Me.Label102.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label102.ForeColor = System.Drawing.Color.Black
        Me.Label102.Location = New System.Drawing.Point(3, 3)
        Me.Label102.Name = "Label102"
        Me.Label102.Size = New System.Drawing.Size(72, 13)
        Me.Label102.TabIndex = 170
        Me.Label102.Text = "Ingrediente_6"
        '
        'Panel95
        '
        Me.Panel95.Controls.Add(Me.I_ID149)
        Me.Panel95.Controls.Add(Me.Label103)
        Me.Panel95.Location = New System.Drawing.Point(870, 217)
        Me.Panel95.Name = "Panel95"
        Me.Panel95.Size = New System.Drawing.Size(121, 18)
        Me.Panel95.TabIndex = 350
        '
        'I_ID149
        '
        Me.I_ID149.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID149.Location = New System.Drawing.Point(92, 0)
        Me.I_ID149.Name = "I_ID149"
        Me.I_ID149.Size = New System.Drawing.Size(29, 18)
        Me.I_ID149.TabIndex = 158
        '
        'Label103
        '
        Me.Label103.AutoSize = True
        Me.Label103.BackColor = System.Drawing.Color.Transparent
        Me.Label103.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label103.ForeColor = System.Drawing.Color.Black
        Me.Label103.Location = New System.Drawing.Point(3, 3)
        Me.Label103.Name = "Label103"
        Me.Label103.Size = New System.Drawing.Size(79, 13)
        Me.Label103.TabIndex = 179
        Me.Label103.Text = "Cant_Ingredi_5"
        '
        'Panel96
        '
        Me.Panel96.Controls.Add(Me.I_ID148)
        Me.Panel96.Controls.Add(Me.Label104)
        Me.Panel96.Location = New System.Drawing.Point(870, 198)
        Me.Panel96.Name = "Panel96"
        Me.Panel96.Size = New System.Drawing.Size(121, 18)
        Me.Panel96.TabIndex = 349
        '
        'I_ID148
        '
        Me.I_ID148.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID148.Location = New System.Drawing.Point(92, 0)
        Me.I_ID148.Name = "I_ID148"
        Me.I_ID148.Size = New System.Drawing.Size(29, 18)
        Me.I_ID148.TabIndex = 2
        '
        'Label104
        '
        Me.Label104.AutoSize = True
        Me.Label104.BackColor = System.Drawing.Color.Transparent
        Me.Label104.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label104.ForeColor = System.Drawing.Color.Black
        Me.Label104.Location = New System.Drawing.Point(3, 3)
        Me.Label104.Name = "Label104"
        Me.Label104.Size = New System.Drawing.Size(72, 13)
        Me.Label104.TabIndex = 169
        Me.Label104.Text = "Ingrediente_5"
        '
        'Panel97
        '
        Me.Panel97.Controls.Add(Me.I_ID147)
        Me.Panel97.Controls.Add(Me.Label105)
        Me.Panel97.Location = New System.Drawing.Point(870, 179)
        Me.Panel97.Name = "Panel97"
        Me.Panel97.Size = New System.Drawing.Size(121, 18)
        Me.Panel97.TabIndex = 348
        '
        'I_ID147
        '
        Me.I_ID147.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID147.Location = New System.Drawing.Point(92, 0)
        Me.I_ID147.Name = "I_ID147"
        Me.I_ID147.Size = New System.Drawing.Size(29, 18)
        Me.I_ID147.TabIndex = 158
        '
        'Label105
        '
        Me.Label105.AutoSize = True
        Me.Label105.BackColor = System.Drawing.Color.Transparent
        Me.Label105.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label105.ForeColor = System.Drawing.Color.Black
        Me.Label105.Location = New System.Drawing.Point(3, 3)
        Me.Label105.Name = "Label105"
        Me.Label105.Size = New System.Drawing.Size(78, 13)
        Me.Label105.TabIndex = 170
        Me.Label105.Text = "Cant_ingredi_4"
        '
        'Panel98
        '
        Me.Panel98.Controls.Add(Me.I_ID146)
        Me.Panel98.Controls.Add(Me.Label108)
        Me.Panel98.Location = New System.Drawing.Point(870, 160)
        Me.Panel98.Name = "Panel98"
        Me.Panel98.Size = New System.Drawing.Size(121, 18)
        Me.Panel98.TabIndex = 347
        '
        'I_ID146
        '
        Me.I_ID146.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID146.Location = New System.Drawing.Point(92, 0)
        Me.I_ID146.Name = "I_ID146"
        Me.I_ID146.Size = New System.Drawing.Size(29, 18)
        Me.I_ID146.TabIndex = 158
        '
        'Label108
        '
        Me.Label108.AutoSize = True
        Me.Label108.BackColor = System.Drawing.Color.Transparent
        Me.Label108.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label108.ForeColor = System.Drawing.Color.Black
        Me.Label108.Location = New System.Drawing.Point(3, 3)
        Me.Label108.Name = "Label108"
        Me.Label108.Size = New System.Drawing.Size(72, 13)
        Me.Label108.TabIndex = 169
        Me.Label108.Text = "Ingrediente_4"
        '
        'Panel99
        '
        Me.Panel99.Controls.Add(Me.I_ID144)
        Me.Panel99.Controls.Add(Me.Label109)
        Me.Panel99.Location = New System.Drawing.Point(870, 122)
        Me.Panel99.Name = "Panel99"
        Me.Panel99.Size = New System.Drawing.Size(121, 18)
        Me.Panel99.TabIndex = 345
        '
        'I_ID144
        '
        Me.I_ID144.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID144.Location = New System.Drawing.Point(92, 0)
        Me.I_ID144.Name = "I_ID144"
        Me.I_ID144.Size = New System.Drawing.Size(29, 18)
        Me.I_ID144.TabIndex = 4
        '
        'Label109
        '
        Me.Label109.AutoSize = True
        Me.Label109.BackColor = System.Drawing.Color.Transparent
        Me.Label109.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label109.ForeColor = System.Drawing.Color.Black
        Me.Label109.Location = New System.Drawing.Point(3, 3)
        Me.Label109.Name = "Label109"
        Me.Label109.Size = New System.Drawing.Size(72, 13)
        Me.Label109.TabIndex = 167
        Me.Label109.Text = "Ingrediente_3"
        '
        'Label107
        '
        Me.Label107.AutoSize = True
        Me.Label107.BackColor = System.Drawing.Color.Transparent
        Me.Label107.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label107.ForeColor = System.Drawing.Color.Black
        Me.Label107.Location = New System.Drawing.Point(3, 3)
        Me.Label107.Name = "Label107"
        Me.Label107.Size = New System.Drawing.Size(79, 13)
        Me.Label107.TabIndex = 168
        Me.Label107.Text = "Cant_Ingredi_3"
        '
        'Panel100
        '
        Me.Panel100.Controls.Add(Me.I_ID145)
        Me.Panel100.Controls.Add(Me.Label107)
        Me.Panel100.Location = New System.Drawing.Point(870, 141)
        Me.Panel100.Name = "Panel100"
        Me.Panel100.Size = New System.Drawing.Size(121, 18)
        Me.Panel100.TabIndex = 346
        '
        'I_ID145
        '
        Me.I_ID145.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID145.Location = New System.Drawing.Point(92, 0)
        Me.I_ID145.Name = "I_ID145"
        Me.I_ID145.Size = New System.Drawing.Size(29, 18)
        Me.I_ID145.TabIndex = 2
        '
        'Panel101
        '
        Me.Panel101.Controls.Add(Me.I_ID143)
        Me.Panel101.Controls.Add(Me.Label111)
        Me.Panel101.Location = New System.Drawing.Point(870, 103)
        Me.Panel101.Name = "Panel101"
        Me.Panel101.Size = New System.Drawing.Size(121, 18)
        Me.Panel101.TabIndex = 344
        '
        'I_ID143
        '
        Me.I_ID143.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID143.Location = New System.Drawing.Point(92, 0)
        Me.I_ID143.Name = "I_ID143"
        Me.I_ID143.Size = New System.Drawing.Size(29, 18)
        Me.I_ID143.TabIndex = 3
        '
        'Label111
        '
        Me.Label111.AutoSize = True
        Me.Label111.BackColor = System.Drawing.Color.Transparent
        Me.Label111.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label111.ForeColor = System.Drawing.Color.Black
        Me.Label111.Location = New System.Drawing.Point(3, 3)
        Me.Label111.Name = "Label111"
        Me.Label111.Size = New System.Drawing.Size(78, 13)
        Me.Label111.TabIndex = 166
        Me.Label111.Text = "Cant_ingredi_2"
        '
        'Panel102
        '
        Me.Panel102.Controls.Add(Me.I_ID141)
        Me.Panel102.Controls.Add(Me.Label35)
        Me.Panel102.Location = New System.Drawing.Point(870, 65)
        Me.Panel102.Name = "Panel102"
        Me.Panel102.Size = New System.Drawing.Size(121, 18)
        Me.Panel102.TabIndex = 342
        '
        'I_ID141
        '
        Me.I_ID141.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID141.Location = New System.Drawing.Point(92, 0)
        Me.I_ID141.Name = "I_ID141"
        Me.I_ID141.Size = New System.Drawing.Size(29, 18)
        Me.I_ID141.TabIndex = 2
        '
        'Label110
        '
        Me.Label110.AutoSize = True
        Me.Label110.BackColor = System.Drawing.Color.Transparent
        Me.Label110.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label110.ForeColor = System.Drawing.Color.Black
        Me.Label110.Location = New System.Drawing.Point(3, 3)
        Me.Label110.Name = "Label110"
        Me.Label110.Size = New System.Drawing.Size(72, 13)
        Me.Label110.TabIndex = 176
        Me.Label110.Text = "Ingrediente_2"
        '
        'Panel103
        '
        Me.Panel103.Controls.Add(Me.I_ID142)
        Me.Panel103.Controls.Add(Me.Label110)
        Me.Panel103.Location = New System.Drawing.Point(870, 84)
        Me.Panel103.Name = "Panel103"
        Me.Panel103.Size = New System.Drawing.Size(121, 18)
        Me.Panel103.TabIndex = 343
        '
        'I_ID142
        '
        Me.I_ID142.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID142.Location = New System.Drawing.Point(92, 0)
        Me.I_ID142.Name = "I_ID142"
        Me.I_ID142.Size = New System.Drawing.Size(29, 18)
        Me.I_ID142.TabIndex = 2
        '
        'Panel104
        '
        Me.Panel104.Controls.Add(Me.I_ID139)
        Me.Panel104.Controls.Add(Me.Label114)
        Me.Panel104.Location = New System.Drawing.Point(748, 407)
        Me.Panel104.Name = "Panel104"
        Me.Panel104.Size = New System.Drawing.Size(121, 18)
        Me.Panel104.TabIndex = 341
        '
        'I_ID139
        '
        Me.I_ID139.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID139.Location = New System.Drawing.Point(92, 0)
        Me.I_ID139.Name = "I_ID139"
        Me.I_ID139.Size = New System.Drawing.Size(29, 18)
        Me.I_ID139.TabIndex = 2
        '
        'Label114
        '
        Me.Label114.AutoSize = True
        Me.Label114.BackColor = System.Drawing.Color.Transparent
        Me.Label114.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label114.ForeColor = System.Drawing.Color.Black
        Me.Label114.Location = New System.Drawing.Point(3, 3)
        Me.Label114.Name = "Label114"
        Me.Label114.Size = New System.Drawing.Size(81, 13)
        Me.Label114.TabIndex = 176
        Me.Label114.Text = "Ref_Comprador"
        '
        'Panel105
        '
        Me.Panel105.Controls.Add(Me.I_ID137)
        Me.Panel105.Controls.Add(Me.Label115)
        Me.Panel105.Location = New System.Drawing.Point(748, 369)
        Me.Panel105.Name = "Panel105"
        Me.Panel105.Size = New System.Drawing.Size(121, 18)
        Me.Panel105.TabIndex = 339
        '
        'I_ID137
        '
        Me.I_ID137.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID137.Location = New System.Drawing.Point(92, 0)
        Me.I_ID137.Name = "I_ID137"
        Me.I_ID137.Size = New System.Drawing.Size(29, 18)
        Me.I_ID137.TabIndex = 2
        '
        'Label115
        '
        Me.Label115.AutoSize = True
        Me.Label115.BackColor = System.Drawing.Color.Transparent
        Me.Label115.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label115.ForeColor = System.Drawing.Color.Black
        Me.Label115.Location = New System.Drawing.Point(3, 3)
        Me.Label115.Name = "Label115"
        Me.Label115.Size = New System.Drawing.Size(63, 13)
        Me.Label115.TabIndex = 176
        Me.Label115.Text = "PS_Compra"
        '
        'Label113
        '
        Me.Label113.AutoSize = True
        Me.Label113.BackColor = System.Drawing.Color.Transparent
        Me.Label113.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label113.ForeColor = System.Drawing.Color.Black
        Me.Label113.Location = New System.Drawing.Point(3, 3)
        Me.Label113.Name = "Label113"
        Me.Label113.Size = New System.Drawing.Size(63, 13)
        Me.Label113.TabIndex = 176
        Me.Label113.Text = "PC_Compra"
        '
        'Panel106
        '
        Me.Panel106.Controls.Add(Me.I_ID138)
        Me.Panel106.Controls.Add(Me.Label113)
        Me.Panel106.Location = New System.Drawing.Point(748, 388)
        Me.Panel106.Name = "Panel106"
        Me.Panel106.Size = New System.Drawing.Size(121, 18)
        Me.Panel106.TabIndex = 340
        '
        'I_ID138
        '
        Me.I_ID138.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID138.Location = New System.Drawing.Point(92, 0)
        Me.I_ID138.Name = "I_ID138"
        Me.I_ID138.Size = New System.Drawing.Size(29, 18)
        Me.I_ID138.TabIndex = 2
        '
        'Panel107
        '
        Me.Panel107.Controls.Add(Me.Label10)
        Me.Panel107.Controls.Add(Me.I_ID136)
        Me.Panel107.Location = New System.Drawing.Point(748, 350)
        Me.Panel107.Name = "Panel107"
        Me.Panel107.Size = New System.Drawing.Size(121, 18)
        Me.Panel107.TabIndex = 338
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(3, 3)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(92, 13)
        Me.Label10.TabIndex = 177
        Me.Label10.Text = "Mostrar_En_Carta"
        '
        'I_ID136
        '
        Me.I_ID136.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID136.Location = New System.Drawing.Point(92, 0)
        Me.I_ID136.Name = "I_ID136"
        Me.I_ID136.Size = New System.Drawing.Size(29, 18)
        Me.I_ID136.TabIndex = 2
        '
        'Panel108
        '
        Me.Panel108.Controls.Add(Me.I_ID135)
        Me.Panel108.Controls.Add(Me.Label116)
        Me.Panel108.Location = New System.Drawing.Point(748, 331)
        Me.Panel108.Name = "Panel108"
        Me.Panel108.Size = New System.Drawing.Size(121, 18)
        Me.Panel108.TabIndex = 337
        '
        'I_ID135
        '
        Me.I_ID135.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID135.Location = New System.Drawing.Point(92, 0)
        Me.I_ID135.Name = "I_ID135"
        Me.I_ID135.Size = New System.Drawing.Size(29, 18)
        Me.I_ID135.TabIndex = 2
        '
        'Label116
        '
        Me.Label116.AutoSize = True
        Me.Label116.BackColor = System.Drawing.Color.Transparent
        Me.Label116.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label116.ForeColor = System.Drawing.Color.Black
        Me.Label116.Location = New System.Drawing.Point(3, 3)
        Me.Label116.Name = "Label116"
        Me.Label116.Size = New System.Drawing.Size(86, 13)
        Me.Label116.TabIndex = 176
        Me.Label116.Text = "Descripcion_alta"
        '
        'Panel109
        '
        Me.Panel109.Controls.Add(Me.I_ID134)
        Me.Panel109.Controls.Add(Me.Label117)
        Me.Panel109.Location = New System.Drawing.Point(748, 312)
        Me.Panel109.Name = "Panel109"
        Me.Panel109.Size = New System.Drawing.Size(121, 18)
        Me.Panel109.TabIndex = 336
        '
        'I_ID134
        '
        Me.I_ID134.Enabled = False
        Me.I_ID134.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID134.Location = New System.Drawing.Point(92, 0)
        Me.I_ID134.Name = "I_ID134"
        Me.I_ID134.Size = New System.Drawing.Size(29, 18)
        Me.I_ID134.TabIndex = 158
        '
        'Label117
        '
        Me.Label117.AutoSize = True
        Me.Label117.BackColor = System.Drawing.Color.Transparent
        Me.Label117.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label117.ForeColor = System.Drawing.Color.Black
        Me.Label117.Location = New System.Drawing.Point(3, 3)
        Me.Label117.Name = "Label117"
        Me.Label117.Size = New System.Drawing.Size(66, 13)
        Me.Label117.TabIndex = 170
        Me.Label117.Text = "Imagen_Alta"
        '
        'Panel110
        '
        Me.Panel110.Controls.Add(Me.I_ID133)
        Me.Panel110.Controls.Add(Me.Label118)
        Me.Panel110.Location = New System.Drawing.Point(748, 293)
        Me.Panel110.Name = "Panel110"
        Me.Panel110.Size = New System.Drawing.Size(121, 18)
        Me.Panel110.TabIndex = 335
        '
        'I_ID133
        '
        Me.I_ID133.Enabled = False
        Me.I_ID133.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID133.Location = New System.Drawing.Point(92, 0)
        Me.I_ID133.Name = "I_ID133"
        Me.I_ID133.Size = New System.Drawing.Size(29, 18)
        Me.I_ID133.TabIndex = 158
        '
        'Label118
        '
        Me.Label118.AutoSize = True
        Me.Label118.BackColor = System.Drawing.Color.Transparent
        Me.Label118.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label118.ForeColor = System.Drawing.Color.Black
        Me.Label118.Location = New System.Drawing.Point(3, 3)
        Me.Label118.Name = "Label118"
        Me.Label118.Size = New System.Drawing.Size(73, 13)
        Me.Label118.TabIndex = 179
        Me.Label118.Text = "Filename_Alta"
        '
        'Panel111
        '
        Me.Panel111.Controls.Add(Me.I_ID132)
        Me.Panel111.Controls.Add(Me.Label119)
        Me.Panel111.Location = New System.Drawing.Point(748, 274)
        Me.Panel111.Name = "Panel111"
        Me.Panel111.Size = New System.Drawing.Size(121, 18)
        Me.Panel111.TabIndex = 334
        '
        'I_ID132
        '
        Me.I_ID132.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID132.Location = New System.Drawing.Point(92, 0)
        Me.I_ID132.Name = "I_ID132"
        Me.I_ID132.Size = New System.Drawing.Size(29, 18)
        Me.I_ID132.TabIndex = 2
        '
        'Label119
        '
        Me.Label119.AutoSize = True
        Me.Label119.BackColor = System.Drawing.Color.Transparent
        Me.Label119.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label119.ForeColor = System.Drawing.Color.Black
        Me.Label119.Location = New System.Drawing.Point(3, 3)
        Me.Label119.Name = "Label119"
        Me.Label119.Size = New System.Drawing.Size(99, 13)
        Me.Label119.TabIndex = 169
        Me.Label119.Text = "Unidades o Medida"
        '
        'Panel112
        '
        Me.Panel112.Controls.Add(Me.I_ID131)
        Me.Panel112.Controls.Add(Me.Label120)
        Me.Panel112.Location = New System.Drawing.Point(748, 255)
        Me.Panel112.Name = "Panel112"
        Me.Panel112.Size = New System.Drawing.Size(121, 18)
        Me.Panel112.TabIndex = 333
        '
        'I_ID131
        '
        Me.I_ID131.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID131.Location = New System.Drawing.Point(92, 0)
        Me.I_ID131.Name = "I_ID131"
        Me.I_ID131.Size = New System.Drawing.Size(29, 18)
        Me.I_ID131.TabIndex = 158
        '
        'Label120
        '
        Me.Label120.AutoSize = True
        Me.Label120.BackColor = System.Drawing.Color.Transparent
        Me.Label120.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label120.ForeColor = System.Drawing.Color.Black
        Me.Label120.Location = New System.Drawing.Point(3, 3)
        Me.Label120.Name = "Label120"
        Me.Label120.Size = New System.Drawing.Size(94, 13)
        Me.Label120.TabIndex = 170
        Me.Label120.Text = "Unidad de Medida"
        '
        'Panel113
        '
        Me.Panel113.Controls.Add(Me.I_ID130)
        Me.Panel113.Controls.Add(Me.Label121)
        Me.Panel113.Location = New System.Drawing.Point(748, 236)
        Me.Panel113.Name = "Panel113"
        Me.Panel113.Size = New System.Drawing.Size(121, 18)
        Me.Panel113.TabIndex = 332
        '
        'I_ID130
        '
        Me.I_ID130.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID130.Location = New System.Drawing.Point(92, 0)
        Me.I_ID130.Name = "I_ID130"
        Me.I_ID130.Size = New System.Drawing.Size(29, 18)
        Me.I_ID130.TabIndex = 158
        '
        'Label121
        '
        Me.Label121.AutoSize = True
        Me.Label121.BackColor = System.Drawing.Color.Transparent
        Me.Label121.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label121.ForeColor = System.Drawing.Color.Black
        Me.Label121.Location = New System.Drawing.Point(3, 3)
        Me.Label121.Name = "Label121"
        Me.Label121.Size = New System.Drawing.Size(57, 13)
        Me.Label121.TabIndex = 170
        Me.Label121.Text = "Fabricante"
        '
        'Panel114
        '
        Me.Panel114.Controls.Add(Me.I_ID129)
        Me.Panel114.Controls.Add(Me.Label122)
        Me.Panel114.Location = New System.Drawing.Point(748, 217)
        Me.Panel114.Name = "Panel114"
        Me.Panel114.Size = New System.Drawing.Size(121, 18)
        Me.Panel114.TabIndex = 331
        '
        'I_ID129
        '
        Me.I_ID129.Enabled = False
        Me.I_ID129.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID129.Location = New System.Drawing.Point(92, 0)
        Me.I_ID129.Name = "I_ID129"
        Me.I_ID129.Size = New System.Drawing.Size(29, 18)
        Me.I_ID129.TabIndex = 158
        '
        'Label122
        '
        Me.Label122.AutoSize = True
        Me.Label122.BackColor = System.Drawing.Color.Transparent
        Me.Label122.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label122.ForeColor = System.Drawing.Color.Black
        Me.Label122.Location = New System.Drawing.Point(3, 3)
        Me.Label122.Name = "Label122"
        Me.Label122.Size = New System.Drawing.Size(41, 13)
        Me.Label122.TabIndex = 179
        Me.Label122.Text = "imagen"
        '
        'Panel115
        '
        Me.Panel115.Controls.Add(Me.I_ID128)
        Me.Panel115.Controls.Add(Me.Label123)
        Me.Panel115.Location = New System.Drawing.Point(748, 198)
        Me.Panel115.Name = "Panel115"
        Me.Panel115.Size = New System.Drawing.Size(121, 18)
        Me.Panel115.TabIndex = 330
        '
        'I_ID128
        '
        Me.I_ID128.Enabled = False
        Me.I_ID128.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID128.Location = New System.Drawing.Point(92, 0)
        Me.I_ID128.Name = "I_ID128"
        Me.I_ID128.Size = New System.Drawing.Size(29, 18)
        Me.I_ID128.TabIndex = 2
        '
        'Label123
        '
        Me.Label123.AutoSize = True
        Me.Label123.BackColor = System.Drawing.Color.Transparent
        Me.Label123.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label123.ForeColor = System.Drawing.Color.Black
        Me.Label123.Location = New System.Drawing.Point(3, 3)
        Me.Label123.Name = "Label123"
        Me.Label123.Size = New System.Drawing.Size(46, 13)
        Me.Label123.TabIndex = 169
        Me.Label123.Text = "filename"
        '
        'Panel116
        '
        Me.Panel116.Controls.Add(Me.I_ID127)
        Me.Panel116.Controls.Add(Me.Label124)
        Me.Panel116.Location = New System.Drawing.Point(748, 179)
        Me.Panel116.Name = "Panel116"
        Me.Panel116.Size = New System.Drawing.Size(121, 18)
        Me.Panel116.TabIndex = 329
        '
        'I_ID127
        '
        Me.I_ID127.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID127.Location = New System.Drawing.Point(92, 0)
        Me.I_ID127.Name = "I_ID127"
        Me.I_ID127.Size = New System.Drawing.Size(29, 18)
        Me.I_ID127.TabIndex = 158
        '
        'Label124
        '
        Me.Label124.AutoSize = True
        Me.Label124.BackColor = System.Drawing.Color.Transparent
        Me.Label124.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label124.ForeColor = System.Drawing.Color.Black
        Me.Label124.Location = New System.Drawing.Point(3, 3)
        Me.Label124.Name = "Label124"
        Me.Label124.Size = New System.Drawing.Size(22, 13)
        Me.Label124.TabIndex = 170
        Me.Label124.Text = "Iva"
        '
        'Panel117
        '
        Me.Panel117.Controls.Add(Me.I_ID126)
        Me.Panel117.Controls.Add(Me.Label125)
        Me.Panel117.Location = New System.Drawing.Point(748, 160)
        Me.Panel117.Name = "Panel117"
        Me.Panel117.Size = New System.Drawing.Size(121, 18)
        Me.Panel117.TabIndex = 328
        '
        'I_ID126
        '
        Me.I_ID126.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID126.Location = New System.Drawing.Point(92, 0)
        Me.I_ID126.Name = "I_ID126"
        Me.I_ID126.Size = New System.Drawing.Size(29, 18)
        Me.I_ID126.TabIndex = 158
        '
        'Label125
        '
        Me.Label125.AutoSize = True
        Me.Label125.BackColor = System.Drawing.Color.Transparent
        Me.Label125.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label125.ForeColor = System.Drawing.Color.Black
        Me.Label125.Location = New System.Drawing.Point(3, 3)
        Me.Label125.Name = "Label125"
        Me.Label125.Size = New System.Drawing.Size(88, 13)
        Me.Label125.TabIndex = 179
        Me.Label125.Text = "Cant_Ingrediente"
        '
        'Panel118
        '
        Me.Panel118.Controls.Add(Me.I_ID124)
        Me.Panel118.Controls.Add(Me.Label126)
        Me.Panel118.Location = New System.Drawing.Point(748, 122)
        Me.Panel118.Name = "Panel118"
        Me.Panel118.Size = New System.Drawing.Size(121, 18)
        Me.Panel118.TabIndex = 326
        '
        'I_ID124
        '
        Me.I_ID124.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID124.Location = New System.Drawing.Point(92, 0)
        Me.I_ID124.Name = "I_ID124"
        Me.I_ID124.Size = New System.Drawing.Size(29, 18)
        Me.I_ID124.TabIndex = 4
        '
        'Label126
        '
        Me.Label126.AutoSize = True
        Me.Label126.BackColor = System.Drawing.Color.Transparent
    End Sub

End Class
