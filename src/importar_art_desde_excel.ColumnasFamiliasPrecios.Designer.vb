Partial Class importar_art_desde_excel
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart2()
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(3, 3)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(45, 13)
        Me.Label19.TabIndex = 170
        Me.Label19.Text = "Familia3"
        '
        'Panel16
        '
        Me.Panel16.Controls.Add(Me.I_ID15)
        Me.Panel16.Controls.Add(Me.Label24)
        Me.Panel16.Location = New System.Drawing.Point(16, 331)
        Me.Panel16.Name = "Panel16"
        Me.Panel16.Size = New System.Drawing.Size(121, 18)
        Me.Panel16.TabIndex = 216
        '
        'I_ID15
        '
        Me.I_ID15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID15.Location = New System.Drawing.Point(92, 0)
        Me.I_ID15.Name = "I_ID15"
        Me.I_ID15.Size = New System.Drawing.Size(29, 18)
        Me.I_ID15.TabIndex = 2
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(3, 3)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(46, 13)
        Me.Label24.TabIndex = 176
        Me.Label24.Text = "Pagina5"
        '
        'Panel17
        '
        Me.Panel17.Controls.Add(Me.I_ID16)
        Me.Panel17.Controls.Add(Me.Label25)
        Me.Panel17.Location = New System.Drawing.Point(16, 350)
        Me.Panel17.Name = "Panel17"
        Me.Panel17.Size = New System.Drawing.Size(121, 18)
        Me.Panel17.TabIndex = 217
        '
        'I_ID16
        '
        Me.I_ID16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID16.Location = New System.Drawing.Point(92, 0)
        Me.I_ID16.Name = "I_ID16"
        Me.I_ID16.Size = New System.Drawing.Size(29, 18)
        Me.I_ID16.TabIndex = 2
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(3, 3)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(53, 13)
        Me.Label25.TabIndex = 176
        Me.Label25.Text = "Posicion5"
        '
        'Panel18
        '
        Me.Panel18.Controls.Add(Me.I_ID17)
        Me.Panel18.Controls.Add(Me.Label26)
        Me.Panel18.Location = New System.Drawing.Point(16, 369)
        Me.Panel18.Name = "Panel18"
        Me.Panel18.Size = New System.Drawing.Size(121, 18)
        Me.Panel18.TabIndex = 218
        '
        'I_ID17
        '
        Me.I_ID17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID17.Location = New System.Drawing.Point(92, 0)
        Me.I_ID17.Name = "I_ID17"
        Me.I_ID17.Size = New System.Drawing.Size(29, 18)
        Me.I_ID17.TabIndex = 2
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(3, 3)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(45, 13)
        Me.Label26.TabIndex = 176
        Me.Label26.Text = "Familia5"
        '
        'Panel19
        '
        Me.Panel19.Controls.Add(Me.I_ID19)
        Me.Panel19.Controls.Add(Me.Label27)
        Me.Panel19.Location = New System.Drawing.Point(16, 407)
        Me.Panel19.Name = "Panel19"
        Me.Panel19.Size = New System.Drawing.Size(121, 18)
        Me.Panel19.TabIndex = 220
        '
        'I_ID19
        '
        Me.I_ID19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID19.Location = New System.Drawing.Point(92, 0)
        Me.I_ID19.Name = "I_ID19"
        Me.I_ID19.Size = New System.Drawing.Size(29, 18)
        Me.I_ID19.TabIndex = 2
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(3, 3)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(53, 13)
        Me.Label27.TabIndex = 176
        Me.Label27.Text = "Posicion6"
        '
        'Panel20
        '
        Me.Panel20.Controls.Add(Me.I_ID18)
        Me.Panel20.Controls.Add(Me.Label28)
        Me.Panel20.Location = New System.Drawing.Point(16, 388)
        Me.Panel20.Name = "Panel20"
        Me.Panel20.Size = New System.Drawing.Size(121, 18)
        Me.Panel20.TabIndex = 219
        '
        'I_ID18
        '
        Me.I_ID18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID18.Location = New System.Drawing.Point(92, 0)
        Me.I_ID18.Name = "I_ID18"
        Me.I_ID18.Size = New System.Drawing.Size(29, 18)
        Me.I_ID18.TabIndex = 2
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(3, 3)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(46, 13)
        Me.Label28.TabIndex = 176
        Me.Label28.Text = "Pagina6"
        '
        'Panel21
        '
        Me.Panel21.Controls.Add(Me.I_ID20)
        Me.Panel21.Controls.Add(Me.Label29)
        Me.Panel21.Location = New System.Drawing.Point(138, 46)
        Me.Panel21.Name = "Panel21"
        Me.Panel21.Size = New System.Drawing.Size(121, 18)
        Me.Panel21.TabIndex = 221
        '
        'I_ID20
        '
        Me.I_ID20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID20.Location = New System.Drawing.Point(92, 0)
        Me.I_ID20.Name = "I_ID20"
        Me.I_ID20.Size = New System.Drawing.Size(29, 18)
        Me.I_ID20.TabIndex = 2
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(3, 3)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(45, 13)
        Me.Label29.TabIndex = 176
        Me.Label29.Text = "Familia6"
        '
        'Panel22
        '
        Me.Panel22.Controls.Add(Me.I_ID40)
        Me.Panel22.Controls.Add(Me.Label30)
        Me.Panel22.Location = New System.Drawing.Point(260, 46)
        Me.Panel22.Name = "Panel22"
        Me.Panel22.Size = New System.Drawing.Size(121, 18)
        Me.Panel22.TabIndex = 222
        '
        'I_ID40
        '
        Me.I_ID40.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID40.Location = New System.Drawing.Point(92, 0)
        Me.I_ID40.Name = "I_ID40"
        Me.I_ID40.Size = New System.Drawing.Size(29, 18)
        Me.I_ID40.TabIndex = 2
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(3, 3)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(25, 13)
        Me.Label30.TabIndex = 176
        Me.Label30.Text = "Ps7"
        '
        'Panel23
        '
        Me.Panel23.Controls.Add(Me.I_ID80)
        Me.Panel23.Controls.Add(Me.Label31)
        Me.Panel23.Location = New System.Drawing.Point(504, 46)
        Me.Panel23.Name = "Panel23"
        Me.Panel23.Size = New System.Drawing.Size(121, 18)
        Me.Panel23.TabIndex = 224
        '
        'I_ID80
        '
        Me.I_ID80.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID80.Location = New System.Drawing.Point(92, 0)
        Me.I_ID80.Name = "I_ID80"
        Me.I_ID80.Size = New System.Drawing.Size(29, 18)
        Me.I_ID80.TabIndex = 2
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.BackColor = System.Drawing.Color.Transparent
        Me.Label31.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label31.ForeColor = System.Drawing.Color.Black
        Me.Label31.Location = New System.Drawing.Point(3, 3)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(54, 13)
        Me.Label31.TabIndex = 176
        Me.Label31.Text = "ingcant12"
        '
        'Panel24
        '
        Me.Panel24.Controls.Add(Me.I_ID60)
        Me.Panel24.Controls.Add(Me.Label32)
        Me.Panel24.Location = New System.Drawing.Point(382, 46)
        Me.Panel24.Name = "Panel24"
        Me.Panel24.Size = New System.Drawing.Size(121, 18)
        Me.Panel24.TabIndex = 223
        '
        'I_ID60
        '
        Me.I_ID60.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID60.Location = New System.Drawing.Point(92, 0)
        Me.I_ID60.Name = "I_ID60"
        Me.I_ID60.Size = New System.Drawing.Size(29, 18)
        Me.I_ID60.TabIndex = 2
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(3, 3)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(44, 13)
        Me.Label32.TabIndex = 176
        Me.Label32.Text = "ingpos9"
        '
        'Panel25
        '
        Me.Panel25.Controls.Add(Me.I_ID120)
        Me.Panel25.Controls.Add(Me.Label33)
        Me.Panel25.Location = New System.Drawing.Point(748, 46)
        Me.Panel25.Name = "Panel25"
        Me.Panel25.Size = New System.Drawing.Size(121, 18)
        Me.Panel25.TabIndex = 226
        '
        'I_ID120
        '
        Me.I_ID120.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID120.Location = New System.Drawing.Point(92, 0)
        Me.I_ID120.Name = "I_ID120"
        Me.I_ID120.Size = New System.Drawing.Size(29, 18)
        Me.I_ID120.TabIndex = 2
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(3, 3)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(31, 13)
        Me.Label33.TabIndex = 176
        Me.Label33.Text = "cpc6"
        '
        'Panel26
        '
        Me.Panel26.Controls.Add(Me.I_ID100)
        Me.Panel26.Controls.Add(Me.Label34)
        Me.Panel26.Location = New System.Drawing.Point(626, 46)
        Me.Panel26.Name = "Panel26"
        Me.Panel26.Size = New System.Drawing.Size(121, 18)
        Me.Panel26.TabIndex = 225
        '
        'I_ID100
        '
        Me.I_ID100.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID100.Location = New System.Drawing.Point(92, 0)
        Me.I_ID100.Name = "I_ID100"
        Me.I_ID100.Size = New System.Drawing.Size(29, 18)
        Me.I_ID100.TabIndex = 2
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(3, 3)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(28, 13)
        Me.Label34.TabIndex = 176
        Me.Label34.Text = "tpc5"
        '
        'Panel27
        '
        Me.Panel27.Controls.Add(Me.I_ID140)
        Me.Panel27.Controls.Add(Me.Label112)
        Me.Panel27.Location = New System.Drawing.Point(870, 46)
        Me.Panel27.Name = "Panel27"
        Me.Panel27.Size = New System.Drawing.Size(121, 18)
        Me.Panel27.TabIndex = 227
        '
        'I_ID140
        '
        Me.I_ID140.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID140.Location = New System.Drawing.Point(92, 0)
        Me.I_ID140.Name = "I_ID140"
        Me.I_ID140.Size = New System.Drawing.Size(29, 18)
        Me.I_ID140.TabIndex = 2
        '
        'Label112
        '
        Me.Label112.AutoSize = True
        Me.Label112.BackColor = System.Drawing.Color.Transparent
        Me.Label112.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label112.ForeColor = System.Drawing.Color.Black
        Me.Label112.Location = New System.Drawing.Point(3, 3)
        Me.Label112.Name = "Label112"
        Me.Label112.Size = New System.Drawing.Size(56, 13)
        Me.Label112.TabIndex = 176
        Me.Label112.Text = "Proveedor"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(3, 3)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(70, 13)
        Me.Label35.TabIndex = 176
        Me.Label35.Text = "Beneficio_T1"
        '
        'Panel28
        '
        Me.Panel28.Controls.Add(Me.I_ID39)
        Me.Panel28.Controls.Add(Me.Label36)
        Me.Panel28.Location = New System.Drawing.Point(138, 407)
        Me.Panel28.Name = "Panel28"
        Me.Panel28.Size = New System.Drawing.Size(121, 18)
        Me.Panel28.TabIndex = 246
        '
        'I_ID39
        '
        Me.I_ID39.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID39.Location = New System.Drawing.Point(92, 0)
        Me.I_ID39.Name = "I_ID39"
        Me.I_ID39.Size = New System.Drawing.Size(29, 18)
        Me.I_ID39.TabIndex = 2
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.Black
        Me.Label36.Location = New System.Drawing.Point(3, 3)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(25, 13)
        Me.Label36.TabIndex = 176
        Me.Label36.Text = "Ps6"
        '
        'Panel29
        '
        Me.Panel29.Controls.Add(Me.I_ID37)
        Me.Panel29.Controls.Add(Me.Label37)
        Me.Panel29.Location = New System.Drawing.Point(138, 369)
        Me.Panel29.Name = "Panel29"
        Me.Panel29.Size = New System.Drawing.Size(121, 18)
        Me.Panel29.TabIndex = 244
        '
        'I_ID37
        '
        Me.I_ID37.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID37.Location = New System.Drawing.Point(92, 0)
        Me.I_ID37.Name = "I_ID37"
        Me.I_ID37.Size = New System.Drawing.Size(29, 18)
        Me.I_ID37.TabIndex = 2
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.BackColor = System.Drawing.Color.Transparent
        Me.Label37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label37.ForeColor = System.Drawing.Color.Black
        Me.Label37.Location = New System.Drawing.Point(3, 3)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(25, 13)
        Me.Label37.TabIndex = 176
        Me.Label37.Text = "Ps4"
        '
        'Panel30
        '
        Me.Panel30.Controls.Add(Me.I_ID38)
        Me.Panel30.Controls.Add(Me.Label38)
        Me.Panel30.Location = New System.Drawing.Point(138, 388)
        Me.Panel30.Name = "Panel30"
        Me.Panel30.Size = New System.Drawing.Size(121, 18)
        Me.Panel30.TabIndex = 245
        '
        'I_ID38
        '
        Me.I_ID38.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID38.Location = New System.Drawing.Point(92, 0)
        Me.I_ID38.Name = "I_ID38"
        Me.I_ID38.Size = New System.Drawing.Size(29, 18)
        Me.I_ID38.TabIndex = 2
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.BackColor = System.Drawing.Color.Transparent
        Me.Label38.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label38.ForeColor = System.Drawing.Color.Black
        Me.Label38.Location = New System.Drawing.Point(3, 3)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(25, 13)
        Me.Label38.TabIndex = 176
        Me.Label38.Text = "Ps5"
        '
        'Panel31
        '
        Me.Panel31.Controls.Add(Me.I_ID36)
        Me.Panel31.Controls.Add(Me.Label39)
        Me.Panel31.Location = New System.Drawing.Point(138, 350)
        Me.Panel31.Name = "Panel31"
        Me.Panel31.Size = New System.Drawing.Size(121, 18)
        Me.Panel31.TabIndex = 243
        '
        'I_ID36
        '
        Me.I_ID36.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID36.Location = New System.Drawing.Point(92, 0)
        Me.I_ID36.Name = "I_ID36"
        Me.I_ID36.Size = New System.Drawing.Size(29, 18)
        Me.I_ID36.TabIndex = 2
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.BackColor = System.Drawing.Color.Transparent
        Me.Label39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.Location = New System.Drawing.Point(3, 3)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(25, 13)
        Me.Label39.TabIndex = 176
        Me.Label39.Text = "Ps3"
        '
        'Panel32
        '
        Me.Panel32.Controls.Add(Me.I_ID35)
        Me.Panel32.Controls.Add(Me.Label40)
        Me.Panel32.Location = New System.Drawing.Point(138, 331)
        Me.Panel32.Name = "Panel32"
        Me.Panel32.Size = New System.Drawing.Size(121, 18)
        Me.Panel32.TabIndex = 242
        '
        'I_ID35
        '
        Me.I_ID35.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID35.Location = New System.Drawing.Point(92, 0)
        Me.I_ID35.Name = "I_ID35"
        Me.I_ID35.Size = New System.Drawing.Size(29, 18)
        Me.I_ID35.TabIndex = 2
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.BackColor = System.Drawing.Color.Transparent
        Me.Label40.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.Location = New System.Drawing.Point(3, 3)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(25, 13)
        Me.Label40.TabIndex = 176
        Me.Label40.Text = "Ps2"
        '
        'Panel33
        '
        Me.Panel33.Controls.Add(Me.I_ID34)
        Me.Panel33.Controls.Add(Me.Label41)
        Me.Panel33.Location = New System.Drawing.Point(138, 312)
        Me.Panel33.Name = "Panel33"
        Me.Panel33.Size = New System.Drawing.Size(121, 18)
        Me.Panel33.TabIndex = 241
        '
        'I_ID34
        '
        Me.I_ID34.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID34.Location = New System.Drawing.Point(92, 0)
        Me.I_ID34.Name = "I_ID34"
        Me.I_ID34.Size = New System.Drawing.Size(29, 18)
        Me.I_ID34.TabIndex = 158
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.BackColor = System.Drawing.Color.Transparent
        Me.Label41.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.Location = New System.Drawing.Point(3, 3)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(25, 13)
        Me.Label41.TabIndex = 170
        Me.Label41.Text = "Ps1"
        '
        'Panel34
        '
        Me.Panel34.Controls.Add(Me.I_ID33)
        Me.Panel34.Controls.Add(Me.Label42)
        Me.Panel34.Location = New System.Drawing.Point(138, 293)
        Me.Panel34.Name = "Panel34"
        Me.Panel34.Size = New System.Drawing.Size(121, 18)
        Me.Panel34.TabIndex = 240
        '
        'I_ID33
        '
        Me.I_ID33.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID33.Location = New System.Drawing.Point(92, 0)
        Me.I_ID33.Name = "I_ID33"
        Me.I_ID33.Size = New System.Drawing.Size(29, 18)
        Me.I_ID33.TabIndex = 158
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.BackColor = System.Drawing.Color.Transparent
        Me.Label42.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label42.ForeColor = System.Drawing.Color.Black
        Me.Label42.Location = New System.Drawing.Point(3, 3)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(88, 13)
        Me.Label42.TabIndex = 179
        Me.Label42.Text = "Codigo de Barras"
        '
        'Panel35
        '
        Me.Panel35.Controls.Add(Me.I_ID32)
        Me.Panel35.Controls.Add(Me.Label43)
        Me.Panel35.Location = New System.Drawing.Point(138, 274)
        Me.Panel35.Name = "Panel35"
        Me.Panel35.Size = New System.Drawing.Size(121, 18)
        Me.Panel35.TabIndex = 239
        '
        'I_ID32
        '
        Me.I_ID32.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID32.Location = New System.Drawing.Point(92, 0)
        Me.I_ID32.Name = "I_ID32"
        Me.I_ID32.Size = New System.Drawing.Size(29, 18)
        Me.I_ID32.TabIndex = 2
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.BackColor = System.Drawing.Color.Transparent
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(3, 3)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(51, 13)
        Me.Label43.TabIndex = 169
        Me.Label43.Text = "Familia10"
        '
        'Panel36
        '
        Me.Panel36.Controls.Add(Me.I_ID31)
        Me.Panel36.Controls.Add(Me.Label44)
        Me.Panel36.Location = New System.Drawing.Point(138, 255)
        Me.Panel36.Name = "Panel36"
        Me.Panel36.Size = New System.Drawing.Size(121, 18)
        Me.Panel36.TabIndex = 238
        '
        'I_ID31
        '
        Me.I_ID31.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID31.Location = New System.Drawing.Point(92, 0)
        Me.I_ID31.Name = "I_ID31"
        Me.I_ID31.Size = New System.Drawing.Size(29, 18)
        Me.I_ID31.TabIndex = 158
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.BackColor = System.Drawing.Color.Transparent
        Me.Label44.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label44.ForeColor = System.Drawing.Color.Black
        Me.Label44.Location = New System.Drawing.Point(3, 3)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(59, 13)
        Me.Label44.TabIndex = 170
        Me.Label44.Text = "Posicion10"
        '
        'Panel37
        '
        Me.Panel37.Controls.Add(Me.I_ID30)
        Me.Panel37.Controls.Add(Me.Label45)
        Me.Panel37.Location = New System.Drawing.Point(138, 236)
        Me.Panel37.Name = "Panel37"
        Me.Panel37.Size = New System.Drawing.Size(121, 18)
        Me.Panel37.TabIndex = 237
        '
        'I_ID30
        '
        Me.I_ID30.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID30.Location = New System.Drawing.Point(92, 0)
        Me.I_ID30.Name = "I_ID30"
        Me.I_ID30.Size = New System.Drawing.Size(29, 18)
        Me.I_ID30.TabIndex = 158
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.BackColor = System.Drawing.Color.Transparent
        Me.Label45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.Location = New System.Drawing.Point(3, 3)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(52, 13)
        Me.Label45.TabIndex = 170
        Me.Label45.Text = "Pagina10"
        '
        'Panel38
        '
        Me.Panel38.Controls.Add(Me.I_ID29)
        Me.Panel38.Controls.Add(Me.Label46)
        Me.Panel38.Location = New System.Drawing.Point(138, 217)
        Me.Panel38.Name = "Panel38"
        Me.Panel38.Size = New System.Drawing.Size(121, 18)
        Me.Panel38.TabIndex = 236
        '
        'I_ID29
        '
        Me.I_ID29.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID29.Location = New System.Drawing.Point(92, 0)
        Me.I_ID29.Name = "I_ID29"
        Me.I_ID29.Size = New System.Drawing.Size(29, 18)
        Me.I_ID29.TabIndex = 158
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.BackColor = System.Drawing.Color.Transparent
        Me.Label46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.Location = New System.Drawing.Point(3, 3)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(45, 13)
        Me.Label46.TabIndex = 179
        Me.Label46.Text = "Familia9"
        '
        'Panel39
        '
        Me.Panel39.Controls.Add(Me.I_ID28)
        Me.Panel39.Controls.Add(Me.Label47)
        Me.Panel39.Location = New System.Drawing.Point(138, 198)
        Me.Panel39.Name = "Panel39"
        Me.Panel39.Size = New System.Drawing.Size(121, 18)
        Me.Panel39.TabIndex = 235
        '
        'I_ID28
        '
        Me.I_ID28.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID28.Location = New System.Drawing.Point(92, 0)
        Me.I_ID28.Name = "I_ID28"
        Me.I_ID28.Size = New System.Drawing.Size(29, 18)
        Me.I_ID28.TabIndex = 2
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.BackColor = System.Drawing.Color.Transparent
        Me.Label47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.Location = New System.Drawing.Point(3, 3)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(53, 13)
        Me.Label47.TabIndex = 169
        Me.Label47.Text = "Posicion9"
        '
        'Panel40
        '
        Me.Panel40.Controls.Add(Me.I_ID27)
        Me.Panel40.Controls.Add(Me.Label48)
        Me.Panel40.Location = New System.Drawing.Point(138, 179)
        Me.Panel40.Name = "Panel40"
        Me.Panel40.Size = New System.Drawing.Size(121, 18)
        Me.Panel40.TabIndex = 234
        '
        'I_ID27
        '
        Me.I_ID27.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID27.Location = New System.Drawing.Point(92, 0)
        Me.I_ID27.Name = "I_ID27"
        Me.I_ID27.Size = New System.Drawing.Size(29, 18)
        Me.I_ID27.TabIndex = 158
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.BackColor = System.Drawing.Color.Transparent
        Me.Label48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.Location = New System.Drawing.Point(3, 3)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(46, 13)
        Me.Label48.TabIndex = 170
        Me.Label48.Text = "Pagina9"
        '
        'Panel41
        '
        Me.Panel41.Controls.Add(Me.I_ID26)
        Me.Panel41.Controls.Add(Me.Label49)
        Me.Panel41.Location = New System.Drawing.Point(138, 160)
        Me.Panel41.Name = "Panel41"
        Me.Panel41.Size = New System.Drawing.Size(121, 18)
        Me.Panel41.TabIndex = 233
        '
        'I_ID26
        '
        Me.I_ID26.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID26.Location = New System.Drawing.Point(92, 0)
        Me.I_ID26.Name = "I_ID26"
        Me.I_ID26.Size = New System.Drawing.Size(29, 18)
        Me.I_ID26.TabIndex = 158
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.BackColor = System.Drawing.Color.Transparent
        Me.Label49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label49.ForeColor = System.Drawing.Color.Black
        Me.Label49.Location = New System.Drawing.Point(3, 3)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(45, 13)
        Me.Label49.TabIndex = 179
        Me.Label49.Text = "Familia8"
        '
        'Panel42
        '
        Me.Panel42.Controls.Add(Me.I_ID24)
        Me.Panel42.Controls.Add(Me.Label50)
        Me.Panel42.Location = New System.Drawing.Point(138, 122)
        Me.Panel42.Name = "Panel42"
        Me.Panel42.Size = New System.Drawing.Size(121, 18)
        Me.Panel42.TabIndex = 231
        '
        'I_ID24
        '
        Me.I_ID24.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID24.Location = New System.Drawing.Point(92, 0)
        Me.I_ID24.Name = "I_ID24"
        Me.I_ID24.Size = New System.Drawing.Size(29, 18)
        Me.I_ID24.TabIndex = 4
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.BackColor = System.Drawing.Color.Transparent
        Me.Label50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.Location = New System.Drawing.Point(3, 3)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(46, 13)
        Me.Label50.TabIndex = 168
        Me.Label50.Text = "Pagina8"
        '
        'Panel43
        '
        Me.Panel43.Controls.Add(Me.I_ID25)
        Me.Panel43.Controls.Add(Me.Label51)
        Me.Panel43.Location = New System.Drawing.Point(138, 141)
        Me.Panel43.Name = "Panel43"
        Me.Panel43.Size = New System.Drawing.Size(121, 18)
        Me.Panel43.TabIndex = 232
        '
        'I_ID25
        '
        Me.I_ID25.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID25.Location = New System.Drawing.Point(92, 0)
        Me.I_ID25.Name = "I_ID25"
        Me.I_ID25.Size = New System.Drawing.Size(29, 18)
        Me.I_ID25.TabIndex = 2
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.BackColor = System.Drawing.Color.Transparent
        Me.Label51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label51.ForeColor = System.Drawing.Color.Black
        Me.Label51.Location = New System.Drawing.Point(3, 3)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(53, 13)
        Me.Label51.TabIndex = 169
        Me.Label51.Text = "Posicion8"
        '
        'Panel44
        '
        Me.Panel44.Controls.Add(Me.I_ID23)
        Me.Panel44.Controls.Add(Me.Label52)
        Me.Panel44.Location = New System.Drawing.Point(138, 103)
        Me.Panel44.Name = "Panel44"
        Me.Panel44.Size = New System.Drawing.Size(121, 18)
        Me.Panel44.TabIndex = 230
        '
        'I_ID23
        '
        Me.I_ID23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID23.Location = New System.Drawing.Point(92, 0)
        Me.I_ID23.Name = "I_ID23"
        Me.I_ID23.Size = New System.Drawing.Size(29, 18)
        Me.I_ID23.TabIndex = 3
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.BackColor = System.Drawing.Color.Transparent
        Me.Label52.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label52.ForeColor = System.Drawing.Color.Black
        Me.Label52.Location = New System.Drawing.Point(3, 3)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(45, 13)
        Me.Label52.TabIndex = 167
        Me.Label52.Text = "Familia7"
        '
        'Panel45
        '
        Me.Panel45.Controls.Add(Me.I_ID21)
        Me.Panel45.Controls.Add(Me.Label53)
        Me.Panel45.Location = New System.Drawing.Point(138, 65)
        Me.Panel45.Name = "Panel45"
        Me.Panel45.Size = New System.Drawing.Size(121, 18)
        Me.Panel45.TabIndex = 228
        '
        'I_ID21
        '
        Me.I_ID21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID21.Location = New System.Drawing.Point(92, 0)
        Me.I_ID21.Name = "I_ID21"
        Me.I_ID21.Size = New System.Drawing.Size(29, 18)
        Me.I_ID21.TabIndex = 2
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.BackColor = System.Drawing.Color.Transparent
        Me.Label53.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(3, 3)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(46, 13)
        Me.Label53.TabIndex = 176
        Me.Label53.Text = "Pagina7"
        '
        'Panel46
        '
        Me.Panel46.Controls.Add(Me.I_ID22)
        Me.Panel46.Controls.Add(Me.Label54)
        Me.Panel46.Location = New System.Drawing.Point(138, 84)
        Me.Panel46.Name = "Panel46"
        Me.Panel46.Size = New System.Drawing.Size(121, 18)
        Me.Panel46.TabIndex = 229
        '
        'I_ID22
        '
        Me.I_ID22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID22.Location = New System.Drawing.Point(92, 0)
        Me.I_ID22.Name = "I_ID22"
        Me.I_ID22.Size = New System.Drawing.Size(29, 18)
        Me.I_ID22.TabIndex = 2
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.BackColor = System.Drawing.Color.Transparent
        Me.Label54.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.Location = New System.Drawing.Point(3, 3)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(53, 13)
        Me.Label54.TabIndex = 166
        Me.Label54.Text = "Posicion7"
        '
        'Panel47
        '
        Me.Panel47.Controls.Add(Me.I_ID79)
        Me.Panel47.Controls.Add(Me.Label55)
        Me.Panel47.Location = New System.Drawing.Point(382, 407)
        Me.Panel47.Name = "Panel47"
        Me.Panel47.Size = New System.Drawing.Size(121, 18)
        Me.Panel47.TabIndex = 284
        '
        'I_ID79
        '
        Me.I_ID79.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID79.Location = New System.Drawing.Point(92, 0)
        Me.I_ID79.Name = "I_ID79"
        Me.I_ID79.Size = New System.Drawing.Size(29, 18)
        Me.I_ID79.TabIndex = 2
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.BackColor = System.Drawing.Color.Transparent
        Me.Label55.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label55.ForeColor = System.Drawing.Color.Black
        Me.Label55.Location = New System.Drawing.Point(3, 3)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(54, 13)
        Me.Label55.TabIndex = 176
        Me.Label55.Text = "ingcant11"
        '
        'Panel48
        '
        Me.Panel48.Controls.Add(Me.I_ID77)
        Me.Panel48.Controls.Add(Me.Label56)
        Me.Panel48.Location = New System.Drawing.Point(382, 369)
        Me.Panel48.Name = "Panel48"
        Me.Panel48.Size = New System.Drawing.Size(121, 18)
        Me.Panel48.TabIndex = 282
        '
        'I_ID77
        '
        Me.I_ID77.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID77.Location = New System.Drawing.Point(92, 0)
        Me.I_ID77.Name = "I_ID77"
        Me.I_ID77.Size = New System.Drawing.Size(29, 18)
        Me.I_ID77.TabIndex = 2
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.BackColor = System.Drawing.Color.Transparent
        Me.Label56.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label56.ForeColor = System.Drawing.Color.Black
        Me.Label56.Location = New System.Drawing.Point(3, 3)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(48, 13)
        Me.Label56.TabIndex = 176
        Me.Label56.Text = "ingcant9"
        '
        'Panel49
        '
        Me.Panel49.Controls.Add(Me.I_ID78)
        Me.Panel49.Controls.Add(Me.Label57)
        Me.Panel49.Location = New System.Drawing.Point(382, 388)
        Me.Panel49.Name = "Panel49"
        Me.Panel49.Size = New System.Drawing.Size(121, 18)
        Me.Panel49.TabIndex = 283
        '
        'I_ID78
        '
        Me.I_ID78.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID78.Location = New System.Drawing.Point(92, 0)
        Me.I_ID78.Name = "I_ID78"
        Me.I_ID78.Size = New System.Drawing.Size(29, 18)
        Me.I_ID78.TabIndex = 2
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.BackColor = System.Drawing.Color.Transparent
        Me.Label57.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label57.ForeColor = System.Drawing.Color.Black
        Me.Label57.Location = New System.Drawing.Point(3, 3)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(54, 13)
        Me.Label57.TabIndex = 176
        Me.Label57.Text = "ingcant10"
        '
        'Panel50
        '
        Me.Panel50.Controls.Add(Me.I_ID76)
        Me.Panel50.Controls.Add(Me.Label58)
        Me.Panel50.Location = New System.Drawing.Point(382, 350)
        Me.Panel50.Name = "Panel50"
        Me.Panel50.Size = New System.Drawing.Size(121, 18)
        Me.Panel50.TabIndex = 281
        '
        'I_ID76
        '
        Me.I_ID76.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID76.Location = New System.Drawing.Point(92, 0)
        Me.I_ID76.Name = "I_ID76"
        Me.I_ID76.Size = New System.Drawing.Size(29, 18)
        Me.I_ID76.TabIndex = 2
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.BackColor = System.Drawing.Color.Transparent
        Me.Label58.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label58.ForeColor = System.Drawing.Color.Black
        Me.Label58.Location = New System.Drawing.Point(3, 3)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(48, 13)
        Me.Label58.TabIndex = 176
        Me.Label58.Text = "ingcant8"
        '
        'Panel51
        '
        Me.Panel51.Controls.Add(Me.I_ID75)
        Me.Panel51.Controls.Add(Me.Label59)
        Me.Panel51.Location = New System.Drawing.Point(382, 331)
        Me.Panel51.Name = "Panel51"
        Me.Panel51.Size = New System.Drawing.Size(121, 18)
        Me.Panel51.TabIndex = 280
        '
        'I_ID75
        '
        Me.I_ID75.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID75.Location = New System.Drawing.Point(92, 0)
        Me.I_ID75.Name = "I_ID75"
        Me.I_ID75.Size = New System.Drawing.Size(29, 18)
        Me.I_ID75.TabIndex = 2
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.BackColor = System.Drawing.Color.Transparent
        Me.Label59.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label59.ForeColor = System.Drawing.Color.Black
        Me.Label59.Location = New System.Drawing.Point(3, 3)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(48, 13)
        Me.Label59.TabIndex = 176
        Me.Label59.Text = "ingcant7"
        '
        'Panel52
        '
        Me.Panel52.Controls.Add(Me.I_ID74)
        Me.Panel52.Controls.Add(Me.Label60)
        Me.Panel52.Location = New System.Drawing.Point(382, 312)
        Me.Panel52.Name = "Panel52"
        Me.Panel52.Size = New System.Drawing.Size(121, 18)
        Me.Panel52.TabIndex = 279
        '
        'I_ID74
        '
        Me.I_ID74.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID74.Location = New System.Drawing.Point(92, 0)
        Me.I_ID74.Name = "I_ID74"
        Me.I_ID74.Size = New System.Drawing.Size(29, 18)
        Me.I_ID74.TabIndex = 158
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.BackColor = System.Drawing.Color.Transparent
        Me.Label60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label60.ForeColor = System.Drawing.Color.Black
        Me.Label60.Location = New System.Drawing.Point(3, 3)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(48, 13)
        Me.Label60.TabIndex = 170
        Me.Label60.Text = "ingcant6"
        '
        'Panel53
        '
        Me.Panel53.Controls.Add(Me.I_ID73)
        Me.Panel53.Controls.Add(Me.Label61)
        Me.Panel53.Location = New System.Drawing.Point(382, 293)
        Me.Panel53.Name = "Panel53"
        Me.Panel53.Size = New System.Drawing.Size(121, 18)
        Me.Panel53.TabIndex = 278
        '
        'I_ID73
        '
        Me.I_ID73.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID73.Location = New System.Drawing.Point(92, 0)
        Me.I_ID73.Name = "I_ID73"
        Me.I_ID73.Size = New System.Drawing.Size(29, 18)
        Me.I_ID73.TabIndex = 158
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.Location = New System.Drawing.Point(3, 3)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(48, 13)
        Me.Label61.TabIndex = 179
        Me.Label61.Text = "ingcant5"
        '
        'Panel54
        '
        Me.Panel54.Controls.Add(Me.I_ID72)
        Me.Panel54.Controls.Add(Me.Label62)
        Me.Panel54.Location = New System.Drawing.Point(382, 274)
        Me.Panel54.Name = "Panel54"
        Me.Panel54.Size = New System.Drawing.Size(121, 18)
        Me.Panel54.TabIndex = 277
        '
        'I_ID72
        '
        Me.I_ID72.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID72.Location = New System.Drawing.Point(92, 0)
        Me.I_ID72.Name = "I_ID72"
        Me.I_ID72.Size = New System.Drawing.Size(29, 18)
        Me.I_ID72.TabIndex = 2
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.BackColor = System.Drawing.Color.Transparent
        Me.Label62.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label62.ForeColor = System.Drawing.Color.Black
        Me.Label62.Location = New System.Drawing.Point(3, 3)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(48, 13)
        Me.Label62.TabIndex = 169
        Me.Label62.Text = "ingcant4"
        '
        'Panel55
        '
        Me.Panel55.Controls.Add(Me.I_ID71)
        Me.Panel55.Controls.Add(Me.Label63)
        Me.Panel55.Location = New System.Drawing.Point(382, 255)
        Me.Panel55.Name = "Panel55"
        Me.Panel55.Size = New System.Drawing.Size(121, 18)
        Me.Panel55.TabIndex = 276
        '
        'I_ID71
        '
        Me.I_ID71.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID71.Location = New System.Drawing.Point(92, 0)
        Me.I_ID71.Name = "I_ID71"
        Me.I_ID71.Size = New System.Drawing.Size(29, 18)
        Me.I_ID71.TabIndex = 158
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.BackColor = System.Drawing.Color.Transparent
        Me.Label63.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label63.ForeColor = System.Drawing.Color.Black
        Me.Label63.Location = New System.Drawing.Point(3, 3)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(48, 13)
        Me.Label63.TabIndex = 170
        Me.Label63.Text = "ingcant3"
        '
        'Panel56
        '
        Me.Panel56.Controls.Add(Me.I_ID70)
        Me.Panel56.Controls.Add(Me.Label64)
        Me.Panel56.Location = New System.Drawing.Point(382, 236)
        Me.Panel56.Name = "Panel56"
        Me.Panel56.Size = New System.Drawing.Size(121, 18)
        Me.Panel56.TabIndex = 275
        '
        'I_ID70
        '
        Me.I_ID70.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID70.Location = New System.Drawing.Point(92, 0)
        Me.I_ID70.Name = "I_ID70"
        Me.I_ID70.Size = New System.Drawing.Size(29, 18)
        Me.I_ID70.TabIndex = 158
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.BackColor = System.Drawing.Color.Transparent
        Me.Label64.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label64.ForeColor = System.Drawing.Color.Black
        Me.Label64.Location = New System.Drawing.Point(3, 3)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(48, 13)
        Me.Label64.TabIndex = 170
        Me.Label64.Text = "ingcant2"
        '
        'Panel57
        '
        Me.Panel57.Controls.Add(Me.I_ID69)
        Me.Panel57.Controls.Add(Me.Label65)
        Me.Panel57.Location = New System.Drawing.Point(382, 217)
        Me.Panel57.Name = "Panel57"
        Me.Panel57.Size = New System.Drawing.Size(121, 18)
        Me.Panel57.TabIndex = 274
        '
        'I_ID69
        '
        Me.I_ID69.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID69.Location = New System.Drawing.Point(92, 0)
        Me.I_ID69.Name = "I_ID69"
        Me.I_ID69.Size = New System.Drawing.Size(29, 18)
        Me.I_ID69.TabIndex = 158
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.BackColor = System.Drawing.Color.Transparent
        Me.Label65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(3, 3)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(48, 13)
        Me.Label65.TabIndex = 179
        Me.Label65.Text = "ingcant1"
        '
        'Panel58
        '
        Me.Panel58.Controls.Add(Me.I_ID68)
        Me.Panel58.Controls.Add(Me.Label66)
        Me.Panel58.Location = New System.Drawing.Point(382, 198)
        Me.Panel58.Name = "Panel58"
        Me.Panel58.Size = New System.Drawing.Size(121, 18)
        Me.Panel58.TabIndex = 273
        '
        'I_ID68
        '
        Me.I_ID68.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID68.Location = New System.Drawing.Point(92, 0)
        Me.I_ID68.Name = "I_ID68"
        Me.I_ID68.Size = New System.Drawing.Size(29, 18)
        Me.I_ID68.TabIndex = 2
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.BackColor = System.Drawing.Color.Transparent
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Black
        Me.Label66.Location = New System.Drawing.Point(3, 3)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(50, 13)
        Me.Label66.TabIndex = 169
        Me.Label66.Text = "ingpos17"
        '
        'Panel59
        '
        Me.Panel59.Controls.Add(Me.I_ID67)
        Me.Panel59.Controls.Add(Me.Label67)
        Me.Panel59.Location = New System.Drawing.Point(382, 179)
        Me.Panel59.Name = "Panel59"
        Me.Panel59.Size = New System.Drawing.Size(121, 18)
        Me.Panel59.TabIndex = 272
        '
        'I_ID67
        '
        Me.I_ID67.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID67.Location = New System.Drawing.Point(92, 0)
        Me.I_ID67.Name = "I_ID67"
        Me.I_ID67.Size = New System.Drawing.Size(29, 18)
        Me.I_ID67.TabIndex = 158
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.BackColor = System.Drawing.Color.Transparent
        Me.Label67.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label67.ForeColor = System.Drawing.Color.Black
        Me.Label67.Location = New System.Drawing.Point(3, 3)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(50, 13)
        Me.Label67.TabIndex = 170
        Me.Label67.Text = "ingpos16"
        '
        'Panel60
        '
        Me.Panel60.Controls.Add(Me.I_ID66)
        Me.Panel60.Controls.Add(Me.Label68)
        Me.Panel60.Location = New System.Drawing.Point(382, 160)
        Me.Panel60.Name = "Panel60"
        Me.Panel60.Size = New System.Drawing.Size(121, 18)
        Me.Panel60.TabIndex = 271
        '
        'I_ID66
        '
        Me.I_ID66.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID66.Location = New System.Drawing.Point(92, 0)
        Me.I_ID66.Name = "I_ID66"
        Me.I_ID66.Size = New System.Drawing.Size(29, 18)
        Me.I_ID66.TabIndex = 158
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.BackColor = System.Drawing.Color.Transparent
        Me.Label68.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.ForeColor = System.Drawing.Color.Black
        Me.Label68.Location = New System.Drawing.Point(3, 3)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(50, 13)
        Me.Label68.TabIndex = 179
        Me.Label68.Text = "ingpos15"
        '
        'Panel61
        '
        Me.Panel61.Controls.Add(Me.I_ID64)
        Me.Panel61.Controls.Add(Me.Label69)
        Me.Panel61.Location = New System.Drawing.Point(382, 122)
        Me.Panel61.Name = "Panel61"
        Me.Panel61.Size = New System.Drawing.Size(121, 18)
        Me.Panel61.TabIndex = 269
        '
        'I_ID64
        '
        Me.I_ID64.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID64.Location = New System.Drawing.Point(92, 0)
        Me.I_ID64.Name = "I_ID64"
        Me.I_ID64.Size = New System.Drawing.Size(29, 18)
        Me.I_ID64.TabIndex = 4
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.BackColor = System.Drawing.Color.Transparent
        Me.Label69.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(3, 3)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(50, 13)
        Me.Label69.TabIndex = 168
        Me.Label69.Text = "ingpos13"
        '
        'Panel62
        '
        Me.Panel62.Controls.Add(Me.I_ID65)
        Me.Panel62.Controls.Add(Me.Label70)
        Me.Panel62.Location = New System.Drawing.Point(382, 141)
        Me.Panel62.Name = "Panel62"
        Me.Panel62.Size = New System.Drawing.Size(121, 18)
        Me.Panel62.TabIndex = 270
        '
        'I_ID65
        '
        Me.I_ID65.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID65.Location = New System.Drawing.Point(92, 0)
        Me.I_ID65.Name = "I_ID65"
        Me.I_ID65.Size = New System.Drawing.Size(29, 18)
        Me.I_ID65.TabIndex = 2
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.BackColor = System.Drawing.Color.Transparent
        Me.Label70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(3, 3)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(50, 13)
        Me.Label70.TabIndex = 169
        Me.Label70.Text = "ingpos14"
        '
        'Panel63
        '
        Me.Panel63.Controls.Add(Me.I_ID63)
        Me.Panel63.Controls.Add(Me.Label71)
        Me.Panel63.Location = New System.Drawing.Point(382, 103)
        Me.Panel63.Name = "Panel63"
        Me.Panel63.Size = New System.Drawing.Size(121, 18)
        Me.Panel63.TabIndex = 268
        '
        'I_ID63
        '
        Me.I_ID63.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID63.Location = New System.Drawing.Point(92, 0)
        Me.I_ID63.Name = "I_ID63"
        Me.I_ID63.Size = New System.Drawing.Size(29, 18)
        Me.I_ID63.TabIndex = 3
        '
        'Label71
        '
        Me.Label71.AutoSize = True
        Me.Label71.BackColor = System.Drawing.Color.Transparent
        Me.Label71.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label71.ForeColor = System.Drawing.Color.Black
        Me.Label71.Location = New System.Drawing.Point(3, 3)
        Me.Label71.Name = "Label71"
        Me.Label71.Size = New System.Drawing.Size(50, 13)
        Me.Label71.TabIndex = 167
        Me.Label71.Text = "ingpos12"
        '
        'Panel64
        '
        Me.Panel64.Controls.Add(Me.I_ID61)
        Me.Panel64.Controls.Add(Me.Label72)
        Me.Panel64.Location = New System.Drawing.Point(382, 65)
        Me.Panel64.Name = "Panel64"
        Me.Panel64.Size = New System.Drawing.Size(121, 18)
        Me.Panel64.TabIndex = 266
        '
        'I_ID61
        '
        Me.I_ID61.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID61.Location = New System.Drawing.Point(92, 0)
        Me.I_ID61.Name = "I_ID61"
        Me.I_ID61.Size = New System.Drawing.Size(29, 18)
        Me.I_ID61.TabIndex = 2
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.Black
        Me.Label72.Location = New System.Drawing.Point(3, 3)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(50, 13)
        Me.Label72.TabIndex = 176
        Me.Label72.Text = "ingpos10"
        '
        'Panel65
        '
        Me.Panel65.Controls.Add(Me.I_ID62)
        Me.Panel65.Controls.Add(Me.Label73)
        Me.Panel65.Location = New System.Drawing.Point(382, 84)
        Me.Panel65.Name = "Panel65"
        Me.Panel65.Size = New System.Drawing.Size(121, 18)
        Me.Panel65.TabIndex = 267
        '
        'I_ID62
        '
        Me.I_ID62.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID62.Location = New System.Drawing.Point(92, 0)
        Me.I_ID62.Name = "I_ID62"
        Me.I_ID62.Size = New System.Drawing.Size(29, 18)
        Me.I_ID62.TabIndex = 2
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.BackColor = System.Drawing.Color.Transparent
        Me.Label73.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label73.ForeColor = System.Drawing.Color.Black
        Me.Label73.Location = New System.Drawing.Point(3, 3)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(50, 13)
        Me.Label73.TabIndex = 166
        Me.Label73.Text = "ingpos11"
        '
        'Panel66
        '
        Me.Panel66.Controls.Add(Me.I_ID59)
        Me.Panel66.Controls.Add(Me.Label74)
        Me.Panel66.Location = New System.Drawing.Point(260, 407)
        Me.Panel66.Name = "Panel66"
        Me.Panel66.Size = New System.Drawing.Size(121, 18)
        Me.Panel66.TabIndex = 265
        '
        'I_ID59
        '
        Me.I_ID59.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.I_ID59.Location = New System.Drawing.Point(92, 0)
        Me.I_ID59.Name = "I_ID59"
        Me.I_ID59.Size = New System.Drawing.Size(29, 18)
        Me.I_ID59.TabIndex = 2
        '
        'Label74
        '
        Me.Label74.AutoSize = True
    End Sub
End Class
