Partial Class importar_art_desde_excel
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart4()
        '
        'Label126
        '
        Me.Label126.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label126.ForeColor = System.Drawing.Color.Black
        Me.Label126.Location = New System.Drawing.Point(3, 3)
        Me.Label126.Name = "Label126"
        Me.Label126.Size = New System.Drawing.Size(32, 13)
        Me.Label126.TabIndex = 168
        Me.Label126.Text = "Copa"
        '
        'Panel119
        '
        Me.Panel119.Controls.Add(Me.I_ID125)
        Me.Panel119.Controls.Add(Me.Label127)
        Me.Panel119.Location = New System.Drawing.Point(748, 141)
        Me.Panel119.Name = "Panel119"
        Me.Panel119.Size = New System.Drawing.Size(121, 18)
        Me.Panel119.TabIndex = 327
        '
        'I_ID125
        '
        Me.I_ID125.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID125.Location = New System.Drawing.Point(92, 0)
        Me.I_ID125.Name = "I_ID125"
        Me.I_ID125.Size = New System.Drawing.Size(29, 18)
        Me.I_ID125.TabIndex = 2
        '
        'Label127
        '
        Me.Label127.AutoSize = True
        Me.Label127.BackColor = System.Drawing.Color.Transparent
        Me.Label127.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label127.ForeColor = System.Drawing.Color.Black
        Me.Label127.Location = New System.Drawing.Point(3, 3)
        Me.Label127.Name = "Label127"
        Me.Label127.Size = New System.Drawing.Size(60, 13)
        Me.Label127.TabIndex = 169
        Me.Label127.Text = "Ingrediente"
        '
        'Panel120
        '
        Me.Panel120.Controls.Add(Me.I_ID123)
        Me.Panel120.Controls.Add(Me.Label128)
        Me.Panel120.Location = New System.Drawing.Point(748, 103)
        Me.Panel120.Name = "Panel120"
        Me.Panel120.Size = New System.Drawing.Size(121, 18)
        Me.Panel120.TabIndex = 325
        '
        'I_ID123
        '
        Me.I_ID123.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID123.Location = New System.Drawing.Point(92, 0)
        Me.I_ID123.Name = "I_ID123"
        Me.I_ID123.Size = New System.Drawing.Size(29, 18)
        Me.I_ID123.TabIndex = 3
        '
        'Label128
        '
        Me.Label128.AutoSize = True
        Me.Label128.BackColor = System.Drawing.Color.Transparent
        Me.Label128.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label128.ForeColor = System.Drawing.Color.Black
        Me.Label128.Location = New System.Drawing.Point(3, 3)
        Me.Label128.Name = "Label128"
        Me.Label128.Size = New System.Drawing.Size(31, 13)
        Me.Label128.TabIndex = 167
        Me.Label128.Text = "cpc9"
        '
        'Panel121
        '
        Me.Panel121.Controls.Add(Me.I_ID121)
        Me.Panel121.Controls.Add(Me.Label129)
        Me.Panel121.Location = New System.Drawing.Point(748, 65)
        Me.Panel121.Name = "Panel121"
        Me.Panel121.Size = New System.Drawing.Size(121, 18)
        Me.Panel121.TabIndex = 323
        '
        'I_ID121
        '
        Me.I_ID121.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID121.Location = New System.Drawing.Point(92, 0)
        Me.I_ID121.Name = "I_ID121"
        Me.I_ID121.Size = New System.Drawing.Size(29, 18)
        Me.I_ID121.TabIndex = 2
        '
        'Label129
        '
        Me.Label129.AutoSize = True
        Me.Label129.BackColor = System.Drawing.Color.Transparent
        Me.Label129.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label129.ForeColor = System.Drawing.Color.Black
        Me.Label129.Location = New System.Drawing.Point(3, 3)
        Me.Label129.Name = "Label129"
        Me.Label129.Size = New System.Drawing.Size(31, 13)
        Me.Label129.TabIndex = 176
        Me.Label129.Text = "cpc7"
        '
        'Panel122
        '
        Me.Panel122.Controls.Add(Me.I_ID122)
        Me.Panel122.Controls.Add(Me.Label130)
        Me.Panel122.Location = New System.Drawing.Point(748, 84)
        Me.Panel122.Name = "Panel122"
        Me.Panel122.Size = New System.Drawing.Size(121, 18)
        Me.Panel122.TabIndex = 324
        '
        'I_ID122
        '
        Me.I_ID122.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID122.Location = New System.Drawing.Point(92, 0)
        Me.I_ID122.Name = "I_ID122"
        Me.I_ID122.Size = New System.Drawing.Size(29, 18)
        Me.I_ID122.TabIndex = 2
        '
        'Label130
        '
        Me.Label130.AutoSize = True
        Me.Label130.BackColor = System.Drawing.Color.Transparent
        Me.Label130.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label130.ForeColor = System.Drawing.Color.Black
        Me.Label130.Location = New System.Drawing.Point(3, 3)
        Me.Label130.Name = "Label130"
        Me.Label130.Size = New System.Drawing.Size(31, 13)
        Me.Label130.TabIndex = 166
        Me.Label130.Text = "cpc8"
        '
        'Panel123
        '
        Me.Panel123.Controls.Add(Me.I_ID119)
        Me.Panel123.Controls.Add(Me.Label131)
        Me.Panel123.Location = New System.Drawing.Point(626, 407)
        Me.Panel123.Name = "Panel123"
        Me.Panel123.Size = New System.Drawing.Size(121, 18)
        Me.Panel123.TabIndex = 322
        '
        'I_ID119
        '
        Me.I_ID119.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID119.Location = New System.Drawing.Point(92, 0)
        Me.I_ID119.Name = "I_ID119"
        Me.I_ID119.Size = New System.Drawing.Size(29, 18)
        Me.I_ID119.TabIndex = 2
        '
        'Label131
        '
        Me.Label131.AutoSize = True
        Me.Label131.BackColor = System.Drawing.Color.Transparent
        Me.Label131.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label131.ForeColor = System.Drawing.Color.Black
        Me.Label131.Location = New System.Drawing.Point(3, 3)
        Me.Label131.Name = "Label131"
        Me.Label131.Size = New System.Drawing.Size(31, 13)
        Me.Label131.TabIndex = 176
        Me.Label131.Text = "cpc5"
        '
        'Panel124
        '
        Me.Panel124.Controls.Add(Me.I_ID117)
        Me.Panel124.Controls.Add(Me.Label132)
        Me.Panel124.Location = New System.Drawing.Point(626, 369)
        Me.Panel124.Name = "Panel124"
        Me.Panel124.Size = New System.Drawing.Size(121, 18)
        Me.Panel124.TabIndex = 320
        '
        'I_ID117
        '
        Me.I_ID117.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID117.Location = New System.Drawing.Point(92, 0)
        Me.I_ID117.Name = "I_ID117"
        Me.I_ID117.Size = New System.Drawing.Size(29, 18)
        Me.I_ID117.TabIndex = 2
        '
        'Label132
        '
        Me.Label132.AutoSize = True
        Me.Label132.BackColor = System.Drawing.Color.Transparent
        Me.Label132.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label132.ForeColor = System.Drawing.Color.Black
        Me.Label132.Location = New System.Drawing.Point(3, 3)
        Me.Label132.Name = "Label132"
        Me.Label132.Size = New System.Drawing.Size(31, 13)
        Me.Label132.TabIndex = 176
        Me.Label132.Text = "cpc3"
        '
        'Panel125
        '
        Me.Panel125.Controls.Add(Me.I_ID118)
        Me.Panel125.Controls.Add(Me.Label133)
        Me.Panel125.Location = New System.Drawing.Point(626, 388)
        Me.Panel125.Name = "Panel125"
        Me.Panel125.Size = New System.Drawing.Size(121, 18)
        Me.Panel125.TabIndex = 321
        '
        'I_ID118
        '
        Me.I_ID118.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID118.Location = New System.Drawing.Point(92, 0)
        Me.I_ID118.Name = "I_ID118"
        Me.I_ID118.Size = New System.Drawing.Size(29, 18)
        Me.I_ID118.TabIndex = 2
        '
        'Label133
        '
        Me.Label133.AutoSize = True
        Me.Label133.BackColor = System.Drawing.Color.Transparent
        Me.Label133.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label133.ForeColor = System.Drawing.Color.Black
        Me.Label133.Location = New System.Drawing.Point(3, 3)
        Me.Label133.Name = "Label133"
        Me.Label133.Size = New System.Drawing.Size(31, 13)
        Me.Label133.TabIndex = 176
        Me.Label133.Text = "cpc4"
        '
        'Panel126
        '
        Me.Panel126.Controls.Add(Me.I_ID116)
        Me.Panel126.Controls.Add(Me.Label134)
        Me.Panel126.Location = New System.Drawing.Point(626, 350)
        Me.Panel126.Name = "Panel126"
        Me.Panel126.Size = New System.Drawing.Size(121, 18)
        Me.Panel126.TabIndex = 319
        '
        'I_ID116
        '
        Me.I_ID116.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID116.Location = New System.Drawing.Point(92, 0)
        Me.I_ID116.Name = "I_ID116"
        Me.I_ID116.Size = New System.Drawing.Size(29, 18)
        Me.I_ID116.TabIndex = 2
        '
        'Label134
        '
        Me.Label134.AutoSize = True
        Me.Label134.BackColor = System.Drawing.Color.Transparent
        Me.Label134.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label134.ForeColor = System.Drawing.Color.Black
        Me.Label134.Location = New System.Drawing.Point(3, 3)
        Me.Label134.Name = "Label134"
        Me.Label134.Size = New System.Drawing.Size(31, 13)
        Me.Label134.TabIndex = 176
        Me.Label134.Text = "cpc2"
        '
        'Panel127
        '
        Me.Panel127.Controls.Add(Me.I_ID115)
        Me.Panel127.Controls.Add(Me.Label135)
        Me.Panel127.Location = New System.Drawing.Point(626, 331)
        Me.Panel127.Name = "Panel127"
        Me.Panel127.Size = New System.Drawing.Size(121, 18)
        Me.Panel127.TabIndex = 318
        '
        'I_ID115
        '
        Me.I_ID115.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID115.Location = New System.Drawing.Point(92, 0)
        Me.I_ID115.Name = "I_ID115"
        Me.I_ID115.Size = New System.Drawing.Size(29, 18)
        Me.I_ID115.TabIndex = 2
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.BackColor = System.Drawing.Color.Transparent
        Me.Label135.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label135.ForeColor = System.Drawing.Color.Black
        Me.Label135.Location = New System.Drawing.Point(3, 3)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(31, 13)
        Me.Label135.TabIndex = 176
        Me.Label135.Text = "cpc1"
        '
        'Panel128
        '
        Me.Panel128.Controls.Add(Me.I_ID114)
        Me.Panel128.Controls.Add(Me.Label136)
        Me.Panel128.Location = New System.Drawing.Point(626, 312)
        Me.Panel128.Name = "Panel128"
        Me.Panel128.Size = New System.Drawing.Size(121, 18)
        Me.Panel128.TabIndex = 317
        '
        'I_ID114
        '
        Me.I_ID114.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID114.Location = New System.Drawing.Point(92, 0)
        Me.I_ID114.Name = "I_ID114"
        Me.I_ID114.Size = New System.Drawing.Size(29, 18)
        Me.I_ID114.TabIndex = 158
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.BackColor = System.Drawing.Color.Transparent
        Me.Label136.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label136.ForeColor = System.Drawing.Color.Black
        Me.Label136.Location = New System.Drawing.Point(3, 3)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(30, 13)
        Me.Label136.TabIndex = 170
        Me.Label136.Text = "cps9"
        '
        'Panel129
        '
        Me.Panel129.Controls.Add(Me.I_ID113)
        Me.Panel129.Controls.Add(Me.Label137)
        Me.Panel129.Location = New System.Drawing.Point(626, 293)
        Me.Panel129.Name = "Panel129"
        Me.Panel129.Size = New System.Drawing.Size(121, 18)
        Me.Panel129.TabIndex = 316
        '
        'I_ID113
        '
        Me.I_ID113.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID113.Location = New System.Drawing.Point(92, 0)
        Me.I_ID113.Name = "I_ID113"
        Me.I_ID113.Size = New System.Drawing.Size(29, 18)
        Me.I_ID113.TabIndex = 158
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.BackColor = System.Drawing.Color.Transparent
        Me.Label137.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label137.ForeColor = System.Drawing.Color.Black
        Me.Label137.Location = New System.Drawing.Point(3, 3)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(30, 13)
        Me.Label137.TabIndex = 179
        Me.Label137.Text = "cps8"
        '
        'Panel130
        '
        Me.Panel130.Controls.Add(Me.I_ID112)
        Me.Panel130.Controls.Add(Me.Label138)
        Me.Panel130.Location = New System.Drawing.Point(626, 274)
        Me.Panel130.Name = "Panel130"
        Me.Panel130.Size = New System.Drawing.Size(121, 18)
        Me.Panel130.TabIndex = 315
        '
        'I_ID112
        '
        Me.I_ID112.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID112.Location = New System.Drawing.Point(92, 0)
        Me.I_ID112.Name = "I_ID112"
        Me.I_ID112.Size = New System.Drawing.Size(29, 18)
        Me.I_ID112.TabIndex = 2
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.BackColor = System.Drawing.Color.Transparent
        Me.Label138.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label138.ForeColor = System.Drawing.Color.Black
        Me.Label138.Location = New System.Drawing.Point(3, 3)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(30, 13)
        Me.Label138.TabIndex = 169
        Me.Label138.Text = "cps7"
        '
        'Panel131
        '
        Me.Panel131.Controls.Add(Me.I_ID111)
        Me.Panel131.Controls.Add(Me.Label139)
        Me.Panel131.Location = New System.Drawing.Point(626, 255)
        Me.Panel131.Name = "Panel131"
        Me.Panel131.Size = New System.Drawing.Size(121, 18)
        Me.Panel131.TabIndex = 314
        '
        'I_ID111
        '
        Me.I_ID111.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID111.Location = New System.Drawing.Point(92, 0)
        Me.I_ID111.Name = "I_ID111"
        Me.I_ID111.Size = New System.Drawing.Size(29, 18)
        Me.I_ID111.TabIndex = 158
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.BackColor = System.Drawing.Color.Transparent
        Me.Label139.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label139.ForeColor = System.Drawing.Color.Black
        Me.Label139.Location = New System.Drawing.Point(3, 3)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(30, 13)
        Me.Label139.TabIndex = 170
        Me.Label139.Text = "cps6"
        '
        'Panel132
        '
        Me.Panel132.Controls.Add(Me.I_ID110)
        Me.Panel132.Controls.Add(Me.Label140)
        Me.Panel132.Location = New System.Drawing.Point(626, 236)
        Me.Panel132.Name = "Panel132"
        Me.Panel132.Size = New System.Drawing.Size(121, 18)
        Me.Panel132.TabIndex = 313
        '
        'I_ID110
        '
        Me.I_ID110.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID110.Location = New System.Drawing.Point(92, 0)
        Me.I_ID110.Name = "I_ID110"
        Me.I_ID110.Size = New System.Drawing.Size(29, 18)
        Me.I_ID110.TabIndex = 158
        '
        'Label140
        '
        Me.Label140.AutoSize = True
        Me.Label140.BackColor = System.Drawing.Color.Transparent
        Me.Label140.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label140.ForeColor = System.Drawing.Color.Black
        Me.Label140.Location = New System.Drawing.Point(3, 3)
        Me.Label140.Name = "Label140"
        Me.Label140.Size = New System.Drawing.Size(30, 13)
        Me.Label140.TabIndex = 170
        Me.Label140.Text = "cps5"
        '
        'Panel133
        '
        Me.Panel133.Controls.Add(Me.I_ID109)
        Me.Panel133.Controls.Add(Me.Label141)
        Me.Panel133.Location = New System.Drawing.Point(626, 217)
        Me.Panel133.Name = "Panel133"
        Me.Panel133.Size = New System.Drawing.Size(121, 18)
        Me.Panel133.TabIndex = 312
        '
        'I_ID109
        '
        Me.I_ID109.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID109.Location = New System.Drawing.Point(92, 0)
        Me.I_ID109.Name = "I_ID109"
        Me.I_ID109.Size = New System.Drawing.Size(29, 18)
        Me.I_ID109.TabIndex = 158
        '
        'Label141
        '
        Me.Label141.AutoSize = True
        Me.Label141.BackColor = System.Drawing.Color.Transparent
        Me.Label141.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label141.ForeColor = System.Drawing.Color.Black
        Me.Label141.Location = New System.Drawing.Point(3, 3)
        Me.Label141.Name = "Label141"
        Me.Label141.Size = New System.Drawing.Size(30, 13)
        Me.Label141.TabIndex = 179
        Me.Label141.Text = "cps4"
        '
        'Panel134
        '
        Me.Panel134.Controls.Add(Me.I_ID108)
        Me.Panel134.Controls.Add(Me.Label142)
        Me.Panel134.Location = New System.Drawing.Point(626, 198)
        Me.Panel134.Name = "Panel134"
        Me.Panel134.Size = New System.Drawing.Size(121, 18)
        Me.Panel134.TabIndex = 311
        '
        'I_ID108
        '
        Me.I_ID108.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID108.Location = New System.Drawing.Point(92, 0)
        Me.I_ID108.Name = "I_ID108"
        Me.I_ID108.Size = New System.Drawing.Size(29, 18)
        Me.I_ID108.TabIndex = 2
        '
        'Label142
        '
        Me.Label142.AutoSize = True
        Me.Label142.BackColor = System.Drawing.Color.Transparent
        Me.Label142.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label142.ForeColor = System.Drawing.Color.Black
        Me.Label142.Location = New System.Drawing.Point(3, 3)
        Me.Label142.Name = "Label142"
        Me.Label142.Size = New System.Drawing.Size(30, 13)
        Me.Label142.TabIndex = 169
        Me.Label142.Text = "cps3"
        '
        'Panel135
        '
        Me.Panel135.Controls.Add(Me.I_ID107)
        Me.Panel135.Controls.Add(Me.Label143)
        Me.Panel135.Location = New System.Drawing.Point(626, 179)
        Me.Panel135.Name = "Panel135"
        Me.Panel135.Size = New System.Drawing.Size(121, 18)
        Me.Panel135.TabIndex = 310
        '
        'I_ID107
        '
        Me.I_ID107.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID107.Location = New System.Drawing.Point(92, 0)
        Me.I_ID107.Name = "I_ID107"
        Me.I_ID107.Size = New System.Drawing.Size(29, 18)
        Me.I_ID107.TabIndex = 158
        '
        'Label143
        '
        Me.Label143.AutoSize = True
        Me.Label143.BackColor = System.Drawing.Color.Transparent
        Me.Label143.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label143.ForeColor = System.Drawing.Color.Black
        Me.Label143.Location = New System.Drawing.Point(3, 3)
        Me.Label143.Name = "Label143"
        Me.Label143.Size = New System.Drawing.Size(30, 13)
        Me.Label143.TabIndex = 170
        Me.Label143.Text = "cps2"
        '
        'Panel136
        '
        Me.Panel136.Controls.Add(Me.I_ID106)
        Me.Panel136.Controls.Add(Me.Label144)
        Me.Panel136.Location = New System.Drawing.Point(626, 160)
        Me.Panel136.Name = "Panel136"
        Me.Panel136.Size = New System.Drawing.Size(121, 18)
        Me.Panel136.TabIndex = 309
        '
        'I_ID106
        '
        Me.I_ID106.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID106.Location = New System.Drawing.Point(92, 0)
        Me.I_ID106.Name = "I_ID106"
        Me.I_ID106.Size = New System.Drawing.Size(29, 18)
        Me.I_ID106.TabIndex = 158
        '
        'Label144
        '
        Me.Label144.AutoSize = True
        Me.Label144.BackColor = System.Drawing.Color.Transparent
        Me.Label144.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label144.ForeColor = System.Drawing.Color.Black
        Me.Label144.Location = New System.Drawing.Point(3, 3)
        Me.Label144.Name = "Label144"
        Me.Label144.Size = New System.Drawing.Size(30, 13)
        Me.Label144.TabIndex = 179
        Me.Label144.Text = "cps1"
        '
        'Panel137
        '
        Me.Panel137.Controls.Add(Me.I_ID104)
        Me.Panel137.Controls.Add(Me.Label145)
        Me.Panel137.Location = New System.Drawing.Point(626, 122)
        Me.Panel137.Name = "Panel137"
        Me.Panel137.Size = New System.Drawing.Size(121, 18)
        Me.Panel137.TabIndex = 307
        '
        'I_ID104
        '
        Me.I_ID104.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID104.Location = New System.Drawing.Point(92, 0)
        Me.I_ID104.Name = "I_ID104"
        Me.I_ID104.Size = New System.Drawing.Size(29, 18)
        Me.I_ID104.TabIndex = 4
        '
        'Label145
        '
        Me.Label145.AutoSize = True
        Me.Label145.BackColor = System.Drawing.Color.Transparent
        Me.Label145.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label145.ForeColor = System.Drawing.Color.Black
        Me.Label145.Location = New System.Drawing.Point(3, 3)
        Me.Label145.Name = "Label145"
        Me.Label145.Size = New System.Drawing.Size(28, 13)
        Me.Label145.TabIndex = 168
        Me.Label145.Text = "tpc9"
        '
        'Panel138
        '
        Me.Panel138.Controls.Add(Me.I_ID105)
        Me.Panel138.Controls.Add(Me.Label146)
        Me.Panel138.Location = New System.Drawing.Point(626, 141)
        Me.Panel138.Name = "Panel138"
        Me.Panel138.Size = New System.Drawing.Size(121, 18)
        Me.Panel138.TabIndex = 308
        '
        'I_ID105
        '
        Me.I_ID105.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID105.Location = New System.Drawing.Point(92, 0)
        Me.I_ID105.Name = "I_ID105"
        Me.I_ID105.Size = New System.Drawing.Size(29, 18)
        Me.I_ID105.TabIndex = 2
        '
        'Label146
        '
        Me.Label146.AutoSize = True
        Me.Label146.BackColor = System.Drawing.Color.Transparent
        Me.Label146.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label146.ForeColor = System.Drawing.Color.Black
        Me.Label146.Location = New System.Drawing.Point(3, 3)
        Me.Label146.Name = "Label146"
        Me.Label146.Size = New System.Drawing.Size(43, 13)
        Me.Label146.TabIndex = 169
        Me.Label146.Text = "Chupito"
        '
        'Panel139
        '
        Me.Panel139.Controls.Add(Me.I_ID103)
        Me.Panel139.Controls.Add(Me.Label147)
        Me.Panel139.Location = New System.Drawing.Point(626, 103)
        Me.Panel139.Name = "Panel139"
        Me.Panel139.Size = New System.Drawing.Size(121, 18)
        Me.Panel139.TabIndex = 306
        '
        'I_ID103
        '
        Me.I_ID103.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID103.Location = New System.Drawing.Point(92, 0)
        Me.I_ID103.Name = "I_ID103"
        Me.I_ID103.Size = New System.Drawing.Size(29, 18)
        Me.I_ID103.TabIndex = 3
        '
        'Label147
        '
        Me.Label147.AutoSize = True
        Me.Label147.BackColor = System.Drawing.Color.Transparent
        Me.Label147.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label147.ForeColor = System.Drawing.Color.Black
        Me.Label147.Location = New System.Drawing.Point(3, 3)
        Me.Label147.Name = "Label147"
        Me.Label147.Size = New System.Drawing.Size(28, 13)
        Me.Label147.TabIndex = 167
        Me.Label147.Text = "tpc8"
        '
        'Panel140
        '
        Me.Panel140.Controls.Add(Me.I_ID101)
        Me.Panel140.Controls.Add(Me.Label148)
        Me.Panel140.Location = New System.Drawing.Point(626, 65)
        Me.Panel140.Name = "Panel140"
        Me.Panel140.Size = New System.Drawing.Size(121, 18)
        Me.Panel140.TabIndex = 304
        '
        'I_ID101
        '
        Me.I_ID101.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID101.Location = New System.Drawing.Point(92, 0)
        Me.I_ID101.Name = "I_ID101"
        Me.I_ID101.Size = New System.Drawing.Size(29, 18)
        Me.I_ID101.TabIndex = 2
        '
        'Label148
        '
        Me.Label148.AutoSize = True
        Me.Label148.BackColor = System.Drawing.Color.Transparent
        Me.Label148.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label148.ForeColor = System.Drawing.Color.Black
        Me.Label148.Location = New System.Drawing.Point(3, 3)
        Me.Label148.Name = "Label148"
        Me.Label148.Size = New System.Drawing.Size(28, 13)
        Me.Label148.TabIndex = 176
        Me.Label148.Text = "tpc6"
        '
        'Panel141
        '
        Me.Panel141.Controls.Add(Me.I_ID102)
        Me.Panel141.Controls.Add(Me.Label149)
        Me.Panel141.Location = New System.Drawing.Point(626, 84)
        Me.Panel141.Name = "Panel141"
        Me.Panel141.Size = New System.Drawing.Size(121, 18)
        Me.Panel141.TabIndex = 305
        '
        'I_ID102
        '
        Me.I_ID102.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID102.Location = New System.Drawing.Point(92, 0)
        Me.I_ID102.Name = "I_ID102"
        Me.I_ID102.Size = New System.Drawing.Size(29, 18)
        Me.I_ID102.TabIndex = 2
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.BackColor = System.Drawing.Color.Transparent
        Me.Label149.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label149.ForeColor = System.Drawing.Color.Black
        Me.Label149.Location = New System.Drawing.Point(3, 3)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(28, 13)
        Me.Label149.TabIndex = 166
        Me.Label149.Text = "tpc7"
        '
        'Panel142
        '
        Me.Panel142.Controls.Add(Me.I_ID99)
        Me.Panel142.Controls.Add(Me.Label150)
        Me.Panel142.Location = New System.Drawing.Point(504, 407)
        Me.Panel142.Name = "Panel142"
        Me.Panel142.Size = New System.Drawing.Size(121, 18)
        Me.Panel142.TabIndex = 303
        '
        'I_ID99
        '
        Me.I_ID99.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID99.Location = New System.Drawing.Point(92, 0)
        Me.I_ID99.Name = "I_ID99"
        Me.I_ID99.Size = New System.Drawing.Size(29, 18)
        Me.I_ID99.TabIndex = 2
        '
        'Label150
        '
        Me.Label150.AutoSize = True
        Me.Label150.BackColor = System.Drawing.Color.Transparent
        Me.Label150.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label150.ForeColor = System.Drawing.Color.Black
        Me.Label150.Location = New System.Drawing.Point(3, 3)
        Me.Label150.Name = "Label150"
        Me.Label150.Size = New System.Drawing.Size(28, 13)
        Me.Label150.TabIndex = 176
        Me.Label150.Text = "tpc4"
        '
        'Panel143
        '
        Me.Panel143.Controls.Add(Me.I_ID97)
        Me.Panel143.Controls.Add(Me.Label151)
        Me.Panel143.Location = New System.Drawing.Point(504, 369)
        Me.Panel143.Name = "Panel143"
        Me.Panel143.Size = New System.Drawing.Size(121, 18)
        Me.Panel143.TabIndex = 301
        '
        'I_ID97
        '
        Me.I_ID97.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID97.Location = New System.Drawing.Point(92, 0)
        Me.I_ID97.Name = "I_ID97"
        Me.I_ID97.Size = New System.Drawing.Size(29, 18)
        Me.I_ID97.TabIndex = 2
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.BackColor = System.Drawing.Color.Transparent
        Me.Label151.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label151.ForeColor = System.Drawing.Color.Black
        Me.Label151.Location = New System.Drawing.Point(3, 3)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(28, 13)
        Me.Label151.TabIndex = 176
        Me.Label151.Text = "tpc2"
        '
        'Panel144
        '
        Me.Panel144.Controls.Add(Me.I_ID98)
        Me.Panel144.Controls.Add(Me.Label152)
        Me.Panel144.Location = New System.Drawing.Point(504, 388)
        Me.Panel144.Name = "Panel144"
        Me.Panel144.Size = New System.Drawing.Size(121, 18)
        Me.Panel144.TabIndex = 302
        '
        'I_ID98
        '
        Me.I_ID98.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID98.Location = New System.Drawing.Point(92, 0)
        Me.I_ID98.Name = "I_ID98"
        Me.I_ID98.Size = New System.Drawing.Size(29, 18)
        Me.I_ID98.TabIndex = 2
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.BackColor = System.Drawing.Color.Transparent
        Me.Label152.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label152.ForeColor = System.Drawing.Color.Black
        Me.Label152.Location = New System.Drawing.Point(3, 3)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(28, 13)
        Me.Label152.TabIndex = 176
        Me.Label152.Text = "tpc3"
        '
        'Panel145
        '
        Me.Panel145.Controls.Add(Me.I_ID96)
        Me.Panel145.Controls.Add(Me.Label153)
        Me.Panel145.Location = New System.Drawing.Point(504, 350)
        Me.Panel145.Name = "Panel145"
        Me.Panel145.Size = New System.Drawing.Size(121, 18)
        Me.Panel145.TabIndex = 300
        '
        'I_ID96
        '
        Me.I_ID96.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID96.Location = New System.Drawing.Point(92, 0)
        Me.I_ID96.Name = "I_ID96"
        Me.I_ID96.Size = New System.Drawing.Size(29, 18)
        Me.I_ID96.TabIndex = 2
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.BackColor = System.Drawing.Color.Transparent
        Me.Label153.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label153.ForeColor = System.Drawing.Color.Black
        Me.Label153.Location = New System.Drawing.Point(3, 3)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(28, 13)
        Me.Label153.TabIndex = 176
        Me.Label153.Text = "tpc1"
        '
        'Panel146
        '
        Me.Panel146.Controls.Add(Me.I_ID95)
        Me.Panel146.Controls.Add(Me.Label154)
        Me.Panel146.Location = New System.Drawing.Point(504, 331)
        Me.Panel146.Name = "Panel146"
        Me.Panel146.Size = New System.Drawing.Size(121, 18)
        Me.Panel146.TabIndex = 299
        '
        'I_ID95
        '
        Me.I_ID95.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID95.Location = New System.Drawing.Point(92, 0)
        Me.I_ID95.Name = "I_ID95"
        Me.I_ID95.Size = New System.Drawing.Size(29, 18)
        Me.I_ID95.TabIndex = 2
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.BackColor = System.Drawing.Color.Transparent
        Me.Label154.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label154.ForeColor = System.Drawing.Color.Black
        Me.Label154.Location = New System.Drawing.Point(3, 3)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(27, 13)
        Me.Label154.TabIndex = 176
        Me.Label154.Text = "tps9"
        '
        'Panel147
        '
        Me.Panel147.Controls.Add(Me.I_ID94)
        Me.Panel147.Controls.Add(Me.Label155)
        Me.Panel147.Location = New System.Drawing.Point(504, 312)
        Me.Panel147.Name = "Panel147"
        Me.Panel147.Size = New System.Drawing.Size(121, 18)
        Me.Panel147.TabIndex = 298
        '
        'I_ID94
        '
        Me.I_ID94.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID94.Location = New System.Drawing.Point(92, 0)
        Me.I_ID94.Name = "I_ID94"
        Me.I_ID94.Size = New System.Drawing.Size(29, 18)
        Me.I_ID94.TabIndex = 158
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.BackColor = System.Drawing.Color.Transparent
        Me.Label155.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label155.ForeColor = System.Drawing.Color.Black
        Me.Label155.Location = New System.Drawing.Point(3, 3)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(27, 13)
        Me.Label155.TabIndex = 170
        Me.Label155.Text = "tps8"
        '
        'Panel148
        '
        Me.Panel148.Controls.Add(Me.I_ID93)
        Me.Panel148.Controls.Add(Me.Label156)
        Me.Panel148.Location = New System.Drawing.Point(504, 293)
        Me.Panel148.Name = "Panel148"
        Me.Panel148.Size = New System.Drawing.Size(121, 18)
        Me.Panel148.TabIndex = 297
        '
        'I_ID93
        '
        Me.I_ID93.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID93.Location = New System.Drawing.Point(92, 0)
        Me.I_ID93.Name = "I_ID93"
        Me.I_ID93.Size = New System.Drawing.Size(29, 18)
        Me.I_ID93.TabIndex = 158
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.BackColor = System.Drawing.Color.Transparent
        Me.Label156.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label156.ForeColor = System.Drawing.Color.Black
        Me.Label156.Location = New System.Drawing.Point(3, 3)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(27, 13)
        Me.Label156.TabIndex = 179
        Me.Label156.Text = "tps7"
        '
        'Panel149
        '
        Me.Panel149.Controls.Add(Me.I_ID92)
        Me.Panel149.Controls.Add(Me.Label157)
        Me.Panel149.Location = New System.Drawing.Point(504, 274)
        Me.Panel149.Name = "Panel149"
        Me.Panel149.Size = New System.Drawing.Size(121, 18)
        Me.Panel149.TabIndex = 296
        '
        'I_ID92
        '
        Me.I_ID92.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID92.Location = New System.Drawing.Point(92, 0)
        Me.I_ID92.Name = "I_ID92"
        Me.I_ID92.Size = New System.Drawing.Size(29, 18)
        Me.I_ID92.TabIndex = 2
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.BackColor = System.Drawing.Color.Transparent
        Me.Label157.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label157.ForeColor = System.Drawing.Color.Black
        Me.Label157.Location = New System.Drawing.Point(3, 3)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(27, 13)
        Me.Label157.TabIndex = 169
        Me.Label157.Text = "tps6"
        '
        'Panel150
        '
        Me.Panel150.Controls.Add(Me.I_ID91)
        Me.Panel150.Controls.Add(Me.Label158)
        Me.Panel150.Location = New System.Drawing.Point(504, 255)
        Me.Panel150.Name = "Panel150"
        Me.Panel150.Size = New System.Drawing.Size(121, 18)
        Me.Panel150.TabIndex = 295
        '
        'I_ID91
        '
        Me.I_ID91.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID91.Location = New System.Drawing.Point(92, 0)
        Me.I_ID91.Name = "I_ID91"
        Me.I_ID91.Size = New System.Drawing.Size(29, 18)
        Me.I_ID91.TabIndex = 158
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.BackColor = System.Drawing.Color.Transparent
        Me.Label158.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label158.ForeColor = System.Drawing.Color.Black
        Me.Label158.Location = New System.Drawing.Point(3, 3)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(27, 13)
        Me.Label158.TabIndex = 170
        Me.Label158.Text = "tps5"
        '
        'Panel151
        '
        Me.Panel151.Controls.Add(Me.I_ID90)
        Me.Panel151.Controls.Add(Me.Label159)
        Me.Panel151.Location = New System.Drawing.Point(504, 236)
        Me.Panel151.Name = "Panel151"
        Me.Panel151.Size = New System.Drawing.Size(121, 18)
        Me.Panel151.TabIndex = 294
        '
        'I_ID90
        '
        Me.I_ID90.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID90.Location = New System.Drawing.Point(92, 0)
        Me.I_ID90.Name = "I_ID90"
        Me.I_ID90.Size = New System.Drawing.Size(29, 18)
        Me.I_ID90.TabIndex = 158
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.BackColor = System.Drawing.Color.Transparent
        Me.Label159.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label159.ForeColor = System.Drawing.Color.Black
        Me.Label159.Location = New System.Drawing.Point(3, 3)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(27, 13)
        Me.Label159.TabIndex = 170
        Me.Label159.Text = "tps4"
        '
        'Panel152
        '
        Me.Panel152.Controls.Add(Me.I_ID89)
        Me.Panel152.Controls.Add(Me.Label160)
        Me.Panel152.Location = New System.Drawing.Point(504, 217)
        Me.Panel152.Name = "Panel152"
        Me.Panel152.Size = New System.Drawing.Size(121, 18)
        Me.Panel152.TabIndex = 293
        '
        'I_ID89
        '
        Me.I_ID89.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID89.Location = New System.Drawing.Point(92, 0)
        Me.I_ID89.Name = "I_ID89"
        Me.I_ID89.Size = New System.Drawing.Size(29, 18)
        Me.I_ID89.TabIndex = 158
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.BackColor = System.Drawing.Color.Transparent
        Me.Label160.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label160.ForeColor = System.Drawing.Color.Black
        Me.Label160.Location = New System.Drawing.Point(3, 3)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(27, 13)
        Me.Label160.TabIndex = 179
        Me.Label160.Text = "tps3"
        '
        'Panel153
        '
        Me.Panel153.Controls.Add(Me.I_ID88)
        Me.Panel153.Controls.Add(Me.Label161)
        Me.Panel153.Location = New System.Drawing.Point(504, 198)
        Me.Panel153.Name = "Panel153"
        Me.Panel153.Size = New System.Drawing.Size(121, 18)
        Me.Panel153.TabIndex = 292
        '
        'I_ID88
        '
        Me.I_ID88.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID88.Location = New System.Drawing.Point(92, 0)
        Me.I_ID88.Name = "I_ID88"
        Me.I_ID88.Size = New System.Drawing.Size(29, 18)
        Me.I_ID88.TabIndex = 2
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.BackColor = System.Drawing.Color.Transparent
        Me.Label161.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label161.ForeColor = System.Drawing.Color.Black
        Me.Label161.Location = New System.Drawing.Point(3, 3)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(27, 13)
        Me.Label161.TabIndex = 169
        Me.Label161.Text = "tps2"
        '
        'Panel154
        '
        Me.Panel154.Controls.Add(Me.I_ID87)
        Me.Panel154.Controls.Add(Me.Label162)
        Me.Panel154.Location = New System.Drawing.Point(504, 179)
        Me.Panel154.Name = "Panel154"
        Me.Panel154.Size = New System.Drawing.Size(121, 18)
        Me.Panel154.TabIndex = 291
        '
        'I_ID87
        '
        Me.I_ID87.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID87.Location = New System.Drawing.Point(92, 0)
        Me.I_ID87.Name = "I_ID87"
        Me.I_ID87.Size = New System.Drawing.Size(29, 18)
        Me.I_ID87.TabIndex = 158
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.BackColor = System.Drawing.Color.Transparent
        Me.Label162.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label162.ForeColor = System.Drawing.Color.Black
        Me.Label162.Location = New System.Drawing.Point(3, 3)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(27, 13)
        Me.Label162.TabIndex = 170
        Me.Label162.Text = "tps1"
        '
        'Panel155
        '
        Me.Panel155.Controls.Add(Me.I_ID86)
        Me.Panel155.Controls.Add(Me.Label163)
        Me.Panel155.Location = New System.Drawing.Point(504, 160)
        Me.Panel155.Name = "Panel155"
        Me.Panel155.Size = New System.Drawing.Size(121, 18)
        Me.Panel155.TabIndex = 290
        '
        'I_ID86
        '
        Me.I_ID86.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID86.Location = New System.Drawing.Point(92, 0)
        Me.I_ID86.Name = "I_ID86"
        Me.I_ID86.Size = New System.Drawing.Size(29, 18)
        Me.I_ID86.TabIndex = 158
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.BackColor = System.Drawing.Color.Transparent
        Me.Label163.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label163.ForeColor = System.Drawing.Color.Black
        Me.Label163.Location = New System.Drawing.Point(3, 3)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(62, 13)
        Me.Label163.TabIndex = 179
        Me.Label163.Text = "Combinable"
        '
        'Panel156
        '
        Me.Panel156.Controls.Add(Me.I_ID84)
        Me.Panel156.Controls.Add(Me.Label164)
        Me.Panel156.Location = New System.Drawing.Point(504, 122)
        Me.Panel156.Name = "Panel156"
        Me.Panel156.Size = New System.Drawing.Size(121, 18)
        Me.Panel156.TabIndex = 288
        '
        'I_ID84
        '
        Me.I_ID84.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID84.Location = New System.Drawing.Point(92, 0)
        Me.I_ID84.Name = "I_ID84"
        Me.I_ID84.Size = New System.Drawing.Size(29, 18)
        Me.I_ID84.TabIndex = 4
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.BackColor = System.Drawing.Color.Transparent
        Me.Label164.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label164.ForeColor = System.Drawing.Color.Black
        Me.Label164.Location = New System.Drawing.Point(3, 3)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(54, 13)
        Me.Label164.TabIndex = 168
        Me.Label164.Text = "ingcant16"
        '
        'Panel157
        '
        Me.Panel157.Controls.Add(Me.I_ID85)
        Me.Panel157.Controls.Add(Me.Label165)
        Me.Panel157.Location = New System.Drawing.Point(504, 141)
        Me.Panel157.Name = "Panel157"
        Me.Panel157.Size = New System.Drawing.Size(121, 18)
        Me.Panel157.TabIndex = 289
        '
        'I_ID85
        '
        Me.I_ID85.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID85.Location = New System.Drawing.Point(92, 0)
        Me.I_ID85.Name = "I_ID85"
        Me.I_ID85.Size = New System.Drawing.Size(29, 18)
        Me.I_ID85.TabIndex = 2
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.BackColor = System.Drawing.Color.Transparent
        Me.Label165.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label165.ForeColor = System.Drawing.Color.Black
        Me.Label165.Location = New System.Drawing.Point(3, 3)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(54, 13)
        Me.Label165.TabIndex = 169
        Me.Label165.Text = "ingcant17"
        '
        'Panel158
        '
        Me.Panel158.Controls.Add(Me.I_ID83)
        Me.Panel158.Controls.Add(Me.Label166)
        Me.Panel158.Location = New System.Drawing.Point(504, 103)
        Me.Panel158.Name = "Panel158"
        Me.Panel158.Size = New System.Drawing.Size(121, 18)
        Me.Panel158.TabIndex = 287
        '
        'I_ID83
        '
        Me.I_ID83.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID83.Location = New System.Drawing.Point(92, 0)
        Me.I_ID83.Name = "I_ID83"
        Me.I_ID83.Size = New System.Drawing.Size(29, 18)
        Me.I_ID83.TabIndex = 3
        '
        'Label166
        '
        Me.Label166.AutoSize = True
        Me.Label166.BackColor = System.Drawing.Color.Transparent
        Me.Label166.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label166.ForeColor = System.Drawing.Color.Black
        Me.Label166.Location = New System.Drawing.Point(3, 3)
        Me.Label166.Name = "Label166"
        Me.Label166.Size = New System.Drawing.Size(54, 13)
        Me.Label166.TabIndex = 167
        Me.Label166.Text = "ingcant15"
        '
        'Panel159
        '
        Me.Panel159.Controls.Add(Me.I_ID81)
        Me.Panel159.Controls.Add(Me.Label167)
        Me.Panel159.Location = New System.Drawing.Point(504, 65)
        Me.Panel159.Name = "Panel159"
        Me.Panel159.Size = New System.Drawing.Size(121, 18)
        Me.Panel159.TabIndex = 285
        '
        'I_ID81
        '
        Me.I_ID81.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID81.Location = New System.Drawing.Point(92, 0)
        Me.I_ID81.Name = "I_ID81"
        Me.I_ID81.Size = New System.Drawing.Size(29, 18)
        Me.I_ID81.TabIndex = 2
        '
        'Label167
        '
        Me.Label167.AutoSize = True
        Me.Label167.BackColor = System.Drawing.Color.Transparent
        Me.Label167.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label167.ForeColor = System.Drawing.Color.Black
        Me.Label167.Location = New System.Drawing.Point(3, 3)
        Me.Label167.Name = "Label167"
        Me.Label167.Size = New System.Drawing.Size(54, 13)
        Me.Label167.TabIndex = 176
        Me.Label167.Text = "ingcant13"
        '
        'Panel160
        '
        Me.Panel160.Controls.Add(Me.I_ID82)
        Me.Panel160.Controls.Add(Me.Label168)
        Me.Panel160.Location = New System.Drawing.Point(504, 84)
        Me.Panel160.Name = "Panel160"
        Me.Panel160.Size = New System.Drawing.Size(121, 18)
        Me.Panel160.TabIndex = 286
        '
        'I_ID82
        '
        Me.I_ID82.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID82.Location = New System.Drawing.Point(92, 0)
        Me.I_ID82.Name = "I_ID82"
        Me.I_ID82.Size = New System.Drawing.Size(29, 18)
        Me.I_ID82.TabIndex = 2
        '
        'Label168
        '
        Me.Label168.AutoSize = True
        Me.Label168.BackColor = System.Drawing.Color.Transparent
        Me.Label168.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label168.ForeColor = System.Drawing.Color.Black
        Me.Label168.Location = New System.Drawing.Point(3, 3)
        Me.Label168.Name = "Label168"
        Me.Label168.Size = New System.Drawing.Size(54, 13)
        Me.Label168.TabIndex = 166
        Me.Label168.Text = "ingcant14"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(878, 415)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(130, 17)
        Me.CheckBox1.TabIndex = 360
        Me.CheckBox1.Text = "Columnas Correlativas"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(878, 435)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(136, 17)
        Me.CheckBox3.TabIndex = 361
        Me.CheckBox3.Text = "Vaciar Articulos previos"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Gainsboro
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Location = New System.Drawing.Point(985, 2)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(27, 22)
        Me.Button5.TabIndex = 365
        Me.Button5.Text = "?"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label93.ForeColor = System.Drawing.Color.DimGray
        Me.Label93.Location = New System.Drawing.Point(788, 23)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(191, 24)
        Me.Label93.TabIndex = 420
        Me.Label93.Text = "Requiere tener instalado: Office 2007 (32 bits)" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "                   " &
    "                         Office 2010 (64 bits)"
        Me.Label93.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label106
        '
        Me.Label106.AutoSize = True
        Me.Label106.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label106.ForeColor = System.Drawing.Color.DimGray
        Me.Label106.Location = New System.Drawing.Point(570, 24)
        Me.Label106.Name = "Label106"
        Me.Label106.Size = New System.Drawing.Size(122, 12)
        Me.Label106.TabIndex = 419
        Me.Label106.Text = "Libro de Excel 97-2003 ( .xls)"
        '
        'importar_art_desde_excel
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1018, 649)
        Me.Controls.Add(Me.Label106)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Panel86)
        Me.Controls.Add(Me.Panel87)
        Me.Controls.Add(Me.Panel88)
        Me.Controls.Add(Me.Panel89)
        Me.Controls.Add(Me.Panel90)
        Me.Controls.Add(Me.Panel91)
        Me.Controls.Add(Me.Panel92)
        Me.Controls.Add(Me.Panel93)
        Me.Controls.Add(Me.Panel94)
        Me.Controls.Add(Me.Panel95)
        Me.Controls.Add(Me.Panel96)
        Me.Controls.Add(Me.Panel97)
        Me.Controls.Add(Me.Panel98)
        Me.Controls.Add(Me.Panel99)
        Me.Controls.Add(Me.Panel100)
        Me.Controls.Add(Me.Panel101)
        Me.Controls.Add(Me.Panel102)
        Me.Controls.Add(Me.Panel103)
        Me.Controls.Add(Me.Panel104)
        Me.Controls.Add(Me.Panel105)
        Me.Controls.Add(Me.Panel106)
        Me.Controls.Add(Me.Panel107)
        Me.Controls.Add(Me.Panel108)
        Me.Controls.Add(Me.Panel109)
        Me.Controls.Add(Me.Panel110)
        Me.Controls.Add(Me.Panel111)
        Me.Controls.Add(Me.Panel112)
        Me.Controls.Add(Me.Panel113)
        Me.Controls.Add(Me.Panel114)
        Me.Controls.Add(Me.Panel115)
        Me.Controls.Add(Me.Panel116)
        Me.Controls.Add(Me.Panel117)
        Me.Controls.Add(Me.Panel118)
        Me.Controls.Add(Me.Panel119)
        Me.Controls.Add(Me.Panel120)
        Me.Controls.Add(Me.Panel121)
        Me.Controls.Add(Me.Panel122)
        Me.Controls.Add(Me.Panel123)
        Me.Controls.Add(Me.Panel124)
        Me.Controls.Add(Me.Panel125)
        Me.Controls.Add(Me.Panel126)
        Me.Controls.Add(Me.Panel127)
        Me.Controls.Add(Me.Panel128)
        Me.Controls.Add(Me.Panel129)
        Me.Controls.Add(Me.Panel130)
        Me.Controls.Add(Me.Panel131)
        Me.Controls.Add(Me.Panel132)
        Me.Controls.Add(Me.Panel133)
        Me.Controls.Add(Me.Panel134)
        Me.Controls.Add(Me.Panel135)
        Me.Controls.Add(Me.Panel136)
        Me.Controls.Add(Me.Panel137)
        Me.Controls.Add(Me.Panel138)
        Me.Controls.Add(Me.Panel139)
        Me.Controls.Add(Me.Panel140)
        Me.Controls.Add(Me.Panel141)
        Me.Controls.Add(Me.Panel142)
        Me.Controls.Add(Me.Panel143)
        Me.Controls.Add(Me.Panel144)
        Me.Controls.Add(Me.Panel145)
        Me.Controls.Add(Me.Panel146)
        Me.Controls.Add(Me.Panel147)
        Me.Controls.Add(Me.Panel148)
        Me.Controls.Add(Me.Panel149)
        Me.Controls.Add(Me.Panel150)
        Me.Controls.Add(Me.Panel151)
        Me.Controls.Add(Me.Panel152)
        Me.Controls.Add(Me.Panel153)
        Me.Controls.Add(Me.Panel154)
        Me.Controls.Add(Me.Panel155)
        Me.Controls.Add(Me.Panel156)
        Me.Controls.Add(Me.Panel157)
        Me.Controls.Add(Me.Panel158)
        Me.Controls.Add(Me.Panel159)
        Me.Controls.Add(Me.Panel160)
        Me.Controls.Add(Me.Panel47)
        Me.Controls.Add(Me.Panel48)
        Me.Controls.Add(Me.Panel49)
        Me.Controls.Add(Me.Panel50)
        Me.Controls.Add(Me.Panel51)
        Me.Controls.Add(Me.Panel52)
        Me.Controls.Add(Me.Panel53)
        Me.Controls.Add(Me.Panel54)
        Me.Controls.Add(Me.Panel55)
        Me.Controls.Add(Me.Panel56)
        Me.Controls.Add(Me.Panel57)
        Me.Controls.Add(Me.Panel58)
        Me.Controls.Add(Me.Panel59)
        Me.Controls.Add(Me.Panel60)
        Me.Controls.Add(Me.Panel61)
        Me.Controls.Add(Me.Panel62)
        Me.Controls.Add(Me.Panel63)
        Me.Controls.Add(Me.Panel64)
        Me.Controls.Add(Me.Panel65)
        Me.Controls.Add(Me.Panel66)
        Me.Controls.Add(Me.Panel67)
        Me.Controls.Add(Me.Panel68)
        Me.Controls.Add(Me.Panel69)
        Me.Controls.Add(Me.Panel70)
        Me.Controls.Add(Me.Panel71)
        Me.Controls.Add(Me.Panel72)
        Me.Controls.Add(Me.Panel73)
        Me.Controls.Add(Me.Panel74)
        Me.Controls.Add(Me.Panel75)
        Me.Controls.Add(Me.Panel76)

    End Sub
End Class
