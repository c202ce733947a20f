Partial Class alta_articulo
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Me.TabPage2.Controls.Add(Me.ci25)
        Me.TabPage2.Controls.Add(Me.Label159)
        Me.TabPage2.Controls.Add(Me.c24)
        Me.TabPage2.Controls.Add(Me.ci24)
        Me.TabPage2.Controls.Add(Me.Label160)
        Me.TabPage2.Controls.Add(Me.c23)
        Me.TabPage2.Controls.Add(Me.ci23)
        Me.TabPage2.Controls.Add(Me.Label161)
        Me.TabPage2.Controls.Add(Me.c22)
        Me.TabPage2.Controls.Add(Me.ci22)
        Me.TabPage2.Controls.Add(Me.Label162)
        Me.TabPage2.Controls.Add(Me.c21)
        Me.TabPage2.Controls.Add(Me.ci21)
        Me.TabPage2.Controls.Add(Me.Label163)
        Me.TabPage2.Controls.Add(Me.Label164)
        Me.TabPage2.Controls.Add(Me.Label165)
        Me.TabPage2.Controls.Add(Me.Label149)
        Me.TabPage2.Controls.Add(Me.c20)
        Me.TabPage2.Controls.Add(Me.ci20)
        Me.TabPage2.Controls.Add(Me.Label151)
        Me.TabPage2.Controls.Add(Me.c19)
        Me.TabPage2.Controls.Add(Me.ci19)
        Me.TabPage2.Controls.Add(Me.Label152)
        Me.TabPage2.Controls.Add(Me.c18)
        Me.TabPage2.Controls.Add(Me.ci18)
        Me.TabPage2.Controls.Add(Me.Label73)
        Me.TabPage2.Controls.Add(Me.Label43)
        Me.TabPage2.Controls.Add(Me.c17)
        Me.TabPage2.Controls.Add(Me.ci17)
        Me.TabPage2.Controls.Add(Me.Label44)
        Me.TabPage2.Controls.Add(Me.c16)
        Me.TabPage2.Controls.Add(Me.ci16)
        Me.TabPage2.Controls.Add(Me.Label45)
        Me.TabPage2.Controls.Add(Me.c15)
        Me.TabPage2.Controls.Add(Me.ci15)
        Me.TabPage2.Controls.Add(Me.Label46)
        Me.TabPage2.Controls.Add(Me.c14)
        Me.TabPage2.Controls.Add(Me.ci14)
        Me.TabPage2.Controls.Add(Me.Label47)
        Me.TabPage2.Controls.Add(Me.c13)
        Me.TabPage2.Controls.Add(Me.ci13)
        Me.TabPage2.Controls.Add(Me.Label48)
        Me.TabPage2.Controls.Add(Me.c12)
        Me.TabPage2.Controls.Add(Me.ci12)
        Me.TabPage2.Controls.Add(Me.Label49)
        Me.TabPage2.Controls.Add(Me.c11)
        Me.TabPage2.Controls.Add(Me.ci11)
        Me.TabPage2.Controls.Add(Me.Label50)
        Me.TabPage2.Controls.Add(Me.Label51)
        Me.TabPage2.Controls.Add(Me.c10)
        Me.TabPage2.Controls.Add(Me.Label52)
        Me.TabPage2.Controls.Add(Me.Label53)
        Me.TabPage2.Controls.Add(Me.ci10)
        Me.TabPage2.Controls.Add(Me.Label41)
        Me.TabPage2.Controls.Add(Me.c9)
        Me.TabPage2.Controls.Add(Me.ci9)
        Me.TabPage2.Controls.Add(Me.Label40)
        Me.TabPage2.Controls.Add(Me.c8)
        Me.TabPage2.Controls.Add(Me.ci8)
        Me.TabPage2.Controls.Add(Me.Label39)
        Me.TabPage2.Controls.Add(Me.c7)
        Me.TabPage2.Controls.Add(Me.ci7)
        Me.TabPage2.Controls.Add(Me.Label38)
        Me.TabPage2.Controls.Add(Me.c6)
        Me.TabPage2.Controls.Add(Me.ci6)
        Me.TabPage2.Controls.Add(Me.Label37)
        Me.TabPage2.Controls.Add(Me.c5)
        Me.TabPage2.Controls.Add(Me.ci5)
        Me.TabPage2.Controls.Add(Me.Label36)
        Me.TabPage2.Controls.Add(Me.c4)
        Me.TabPage2.Controls.Add(Me.ci4)
        Me.TabPage2.Controls.Add(Me.Label35)
        Me.TabPage2.Controls.Add(Me.c3)
        Me.TabPage2.Controls.Add(Me.ci3)
        Me.TabPage2.Controls.Add(Me.Label34)
        Me.TabPage2.Controls.Add(Me.c2)
        Me.TabPage2.Controls.Add(Me.ci2)
        Me.TabPage2.Controls.Add(Me.Label33)
        Me.TabPage2.Controls.Add(Me.Label32)
        Me.TabPage2.Controls.Add(Me.Button5)
        Me.TabPage2.Controls.Add(Me.c1)
        Me.TabPage2.Controls.Add(Me.Label29)
        Me.TabPage2.Controls.Add(Me.Label30)
        Me.TabPage2.Controls.Add(Me.ci1)
        Me.TabPage2.Location = New System.Drawing.Point(4, 22)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage2.Size = New System.Drawing.Size(920, 310)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Text = "Combina con ..."
        Me.TabPage2.UseVisualStyleBackColor = True
        '
        'Label153
        '
        Me.Label153.AutoSize = True
        Me.Label153.Location = New System.Drawing.Point(623, 263)
        Me.Label153.Name = "Label153"
        Me.Label153.Size = New System.Drawing.Size(19, 13)
        Me.Label153.TabIndex = 106
        Me.Label153.Text = "30"
        '
        'c30
        '
        Me.c30.Location = New System.Drawing.Point(872, 260)
        Me.c30.Name = "c30"
        Me.c30.Size = New System.Drawing.Size(36, 20)
        Me.c30.TabIndex = 105
        '
        'ci30
        '
        Me.ci30.FormattingEnabled = True
        Me.ci30.Location = New System.Drawing.Point(660, 260)
        Me.ci30.Name = "ci30"
        Me.ci30.Size = New System.Drawing.Size(206, 21)
        Me.ci30.TabIndex = 104
        '
        'Label154
        '
        Me.Label154.AutoSize = True
        Me.Label154.Location = New System.Drawing.Point(623, 236)
        Me.Label154.Name = "Label154"
        Me.Label154.Size = New System.Drawing.Size(19, 13)
        Me.Label154.TabIndex = 103
        Me.Label154.Text = "29"
        '
        'c29
        '
        Me.c29.Location = New System.Drawing.Point(872, 233)
        Me.c29.Name = "c29"
        Me.c29.Size = New System.Drawing.Size(36, 20)
        Me.c29.TabIndex = 102
        '
        'ci29
        '
        Me.ci29.FormattingEnabled = True
        Me.ci29.Location = New System.Drawing.Point(660, 233)
        Me.ci29.Name = "ci29"
        Me.ci29.Size = New System.Drawing.Size(206, 21)
        Me.ci29.TabIndex = 101
        '
        'Label155
        '
        Me.Label155.AutoSize = True
        Me.Label155.Location = New System.Drawing.Point(623, 209)
        Me.Label155.Name = "Label155"
        Me.Label155.Size = New System.Drawing.Size(19, 13)
        Me.Label155.TabIndex = 100
        Me.Label155.Text = "28"
        '
        'c28
        '
        Me.c28.Location = New System.Drawing.Point(872, 206)
        Me.c28.Name = "c28"
        Me.c28.Size = New System.Drawing.Size(36, 20)
        Me.c28.TabIndex = 99
        '
        'ci28
        '
        Me.ci28.FormattingEnabled = True
        Me.ci28.Location = New System.Drawing.Point(660, 206)
        Me.ci28.Name = "ci28"
        Me.ci28.Size = New System.Drawing.Size(206, 21)
        Me.ci28.TabIndex = 98
        '
        'Label156
        '
        Me.Label156.AutoSize = True
        Me.Label156.Location = New System.Drawing.Point(623, 183)
        Me.Label156.Name = "Label156"
        Me.Label156.Size = New System.Drawing.Size(19, 13)
        Me.Label156.TabIndex = 97
        Me.Label156.Text = "27"
        '
        'c27
        '
        Me.c27.Location = New System.Drawing.Point(872, 180)
        Me.c27.Name = "c27"
        Me.c27.Size = New System.Drawing.Size(36, 20)
        Me.c27.TabIndex = 96
        '
        'ci27
        '
        Me.ci27.FormattingEnabled = True
        Me.ci27.Location = New System.Drawing.Point(660, 180)
        Me.ci27.Name = "ci27"
        Me.ci27.Size = New System.Drawing.Size(206, 21)
        Me.ci27.TabIndex = 95
        '
        'Label157
        '
        Me.Label157.AutoSize = True
        Me.Label157.Location = New System.Drawing.Point(623, 156)
        Me.Label157.Name = "Label157"
        Me.Label157.Size = New System.Drawing.Size(19, 13)
        Me.Label157.TabIndex = 94
        Me.Label157.Text = "26"
        '
        'c26
        '
        Me.c26.Location = New System.Drawing.Point(872, 153)
        Me.c26.Name = "c26"
        Me.c26.Size = New System.Drawing.Size(36, 20)
        Me.c26.TabIndex = 93
        '
        'ci26
        '
        Me.ci26.FormattingEnabled = True
        Me.ci26.Location = New System.Drawing.Point(660, 153)
        Me.ci26.Name = "ci26"
        Me.ci26.Size = New System.Drawing.Size(206, 21)
        Me.ci26.TabIndex = 92
        '
        'Label158
        '
        Me.Label158.AutoSize = True
        Me.Label158.Location = New System.Drawing.Point(623, 129)
        Me.Label158.Name = "Label158"
        Me.Label158.Size = New System.Drawing.Size(19, 13)
        Me.Label158.TabIndex = 91
        Me.Label158.Text = "25"
        '
        'c25
        '
        Me.c25.Location = New System.Drawing.Point(872, 126)
        Me.c25.Name = "c25"
        Me.c25.Size = New System.Drawing.Size(36, 20)
        Me.c25.TabIndex = 90
        '
        'ci25
        '
        Me.ci25.FormattingEnabled = True
        Me.ci25.Location = New System.Drawing.Point(660, 126)
        Me.ci25.Name = "ci25"
        Me.ci25.Size = New System.Drawing.Size(206, 21)
        Me.ci25.TabIndex = 89
        '
        'Label159
        '
        Me.Label159.AutoSize = True
        Me.Label159.Location = New System.Drawing.Point(623, 102)
        Me.Label159.Name = "Label159"
        Me.Label159.Size = New System.Drawing.Size(19, 13)
        Me.Label159.TabIndex = 88
        Me.Label159.Text = "24"
        '
        'c24
        '
        Me.c24.Location = New System.Drawing.Point(872, 99)
        Me.c24.Name = "c24"
        Me.c24.Size = New System.Drawing.Size(36, 20)
        Me.c24.TabIndex = 87
        '
        'ci24
        '
        Me.ci24.FormattingEnabled = True
        Me.ci24.Location = New System.Drawing.Point(660, 99)
        Me.ci24.Name = "ci24"
        Me.ci24.Size = New System.Drawing.Size(206, 21)
        Me.ci24.TabIndex = 86
        '
        'Label160
        '
        Me.Label160.AutoSize = True
        Me.Label160.Location = New System.Drawing.Point(623, 75)
        Me.Label160.Name = "Label160"
        Me.Label160.Size = New System.Drawing.Size(19, 13)
        Me.Label160.TabIndex = 85
        Me.Label160.Text = "23"
        '
        'c23
        '
        Me.c23.Location = New System.Drawing.Point(872, 72)
        Me.c23.Name = "c23"
        Me.c23.Size = New System.Drawing.Size(36, 20)
        Me.c23.TabIndex = 84
        '
        'ci23
        '
        Me.ci23.FormattingEnabled = True
        Me.ci23.Location = New System.Drawing.Point(661, 71)
        Me.ci23.Name = "ci23"
        Me.ci23.Size = New System.Drawing.Size(205, 21)
        Me.ci23.TabIndex = 83
        '
        'Label161
        '
        Me.Label161.AutoSize = True
        Me.Label161.Location = New System.Drawing.Point(623, 48)
        Me.Label161.Name = "Label161"
        Me.Label161.Size = New System.Drawing.Size(19, 13)
        Me.Label161.TabIndex = 82
        Me.Label161.Text = "22"
        '
        'c22
        '
        Me.c22.Location = New System.Drawing.Point(872, 45)
        Me.c22.Name = "c22"
        Me.c22.Size = New System.Drawing.Size(36, 20)
        Me.c22.TabIndex = 81
        '
        'ci22
        '
        Me.ci22.FormattingEnabled = True
        Me.ci22.Location = New System.Drawing.Point(661, 45)
        Me.ci22.Name = "ci22"
        Me.ci22.Size = New System.Drawing.Size(205, 21)
        Me.ci22.TabIndex = 80
        '
        'Label162
        '
        Me.Label162.AutoSize = True
        Me.Label162.Location = New System.Drawing.Point(623, 24)
        Me.Label162.Name = "Label162"
        Me.Label162.Size = New System.Drawing.Size(19, 13)
        Me.Label162.TabIndex = 79
        Me.Label162.Text = "21"
        '
        'c21
        '
        Me.c21.Location = New System.Drawing.Point(872, 21)
        Me.c21.Name = "c21"
        Me.c21.Size = New System.Drawing.Size(36, 20)
        Me.c21.TabIndex = 78
        '
        'ci21
        '
        Me.ci21.FormattingEnabled = True
        Me.ci21.Location = New System.Drawing.Point(661, 21)
        Me.ci21.Name = "ci21"
        Me.ci21.Size = New System.Drawing.Size(205, 21)
        Me.ci21.TabIndex = 77
        '
        'Label163
        '
        Me.Label163.AutoSize = True
        Me.Label163.Location = New System.Drawing.Point(609, 2)
        Me.Label163.Name = "Label163"
        Me.Label163.Size = New System.Drawing.Size(50, 13)
        Me.Label163.TabIndex = 76
        Me.Label163.Text = "Posicion:"
        '
        'Label164
        '
        Me.Label164.AutoSize = True
        Me.Label164.Location = New System.Drawing.Point(871, 2)
        Me.Label164.Name = "Label164"
        Me.Label164.Size = New System.Drawing.Size(32, 13)
        Me.Label164.TabIndex = 75
        Me.Label164.Text = "Cant."
        '
        'Label165
        '
        Me.Label165.AutoSize = True
        Me.Label165.Location = New System.Drawing.Point(658, 2)
        Me.Label165.Name = "Label165"
        Me.Label165.Size = New System.Drawing.Size(63, 13)
        Me.Label165.TabIndex = 74
        Me.Label165.Text = "Ingrediente:"
        '
        'Label149
        '
        Me.Label149.AutoSize = True
        Me.Label149.Location = New System.Drawing.Point(320, 263)
        Me.Label149.Name = "Label149"
        Me.Label149.Size = New System.Drawing.Size(19, 13)
        Me.Label149.TabIndex = 73
        Me.Label149.Text = "20"
        '
        'c20
        '
        Me.c20.Location = New System.Drawing.Point(569, 260)
        Me.c20.Name = "c20"
        Me.c20.Size = New System.Drawing.Size(36, 20)
        Me.c20.TabIndex = 72
        '
        'ci20
        '
        Me.ci20.FormattingEnabled = True
        Me.ci20.Location = New System.Drawing.Point(357, 260)
        Me.ci20.Name = "ci20"
        Me.ci20.Size = New System.Drawing.Size(206, 21)
        Me.ci20.TabIndex = 71
        '
        'Label151
        '
        Me.Label151.AutoSize = True
        Me.Label151.Location = New System.Drawing.Point(320, 236)
        Me.Label151.Name = "Label151"
        Me.Label151.Size = New System.Drawing.Size(19, 13)
        Me.Label151.TabIndex = 70
        Me.Label151.Text = "19"
        '
        'c19
        '
        Me.c19.Location = New System.Drawing.Point(569, 233)
        Me.c19.Name = "c19"
        Me.c19.Size = New System.Drawing.Size(36, 20)
        Me.c19.TabIndex = 69
        '
        'ci19
        '
        Me.ci19.FormattingEnabled = True
        Me.ci19.Location = New System.Drawing.Point(357, 233)
        Me.ci19.Name = "ci19"
        Me.ci19.Size = New System.Drawing.Size(206, 21)
        Me.ci19.TabIndex = 68
        '
        'Label152
        '
        Me.Label152.AutoSize = True
        Me.Label152.Location = New System.Drawing.Point(320, 209)
        Me.Label152.Name = "Label152"
        Me.Label152.Size = New System.Drawing.Size(19, 13)
        Me.Label152.TabIndex = 67
        Me.Label152.Text = "18"
        '
        'c18
        '
        Me.c18.Location = New System.Drawing.Point(569, 206)
        Me.c18.Name = "c18"
        Me.c18.Size = New System.Drawing.Size(36, 20)
        Me.c18.TabIndex = 66
        '
        'ci18
        '
        Me.ci18.FormattingEnabled = True
        Me.ci18.Location = New System.Drawing.Point(357, 206)
        Me.ci18.Name = "ci18"
        Me.ci18.Size = New System.Drawing.Size(206, 21)
        Me.ci18.TabIndex = 65
        '
        'Label73
        '
        Me.Label73.AutoSize = True
        Me.Label73.Location = New System.Drawing.Point(83, 294)
        Me.Label73.Name = "Label73"
        Me.Label73.Size = New System.Drawing.Size(174, 13)
        Me.Label73.TabIndex = 64
        Me.Label73.Text = "Se sumara el Precio del Ingrediente"
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(320, 183)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(19, 13)
        Me.Label43.TabIndex = 63
        Me.Label43.Text = "17"
        '
        'c17
        '
        Me.c17.Location = New System.Drawing.Point(569, 180)
        Me.c17.Name = "c17"
        Me.c17.Size = New System.Drawing.Size(36, 20)
        Me.c17.TabIndex = 62
        '
        'ci17
        '
        Me.ci17.FormattingEnabled = True
        Me.ci17.Location = New System.Drawing.Point(357, 180)
        Me.ci17.Name = "ci17"
        Me.ci17.Size = New System.Drawing.Size(206, 21)
        Me.ci17.TabIndex = 61
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(320, 156)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(19, 13)
        Me.Label44.TabIndex = 60
        Me.Label44.Text = "16"
        '
        'c16
        '
        Me.c16.Location = New System.Drawing.Point(569, 153)
        Me.c16.Name = "c16"
        Me.c16.Size = New System.Drawing.Size(36, 20)
        Me.c16.TabIndex = 59
        '
        'ci16
        '
        Me.ci16.FormattingEnabled = True
        Me.ci16.Location = New System.Drawing.Point(357, 153)
        Me.ci16.Name = "ci16"
        Me.ci16.Size = New System.Drawing.Size(206, 21)
        Me.ci16.TabIndex = 58
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(320, 129)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(19, 13)
        Me.Label45.TabIndex = 57
        Me.Label45.Text = "15"
        '
        'c15
        '
        Me.c15.Location = New System.Drawing.Point(569, 126)
        Me.c15.Name = "c15"
        Me.c15.Size = New System.Drawing.Size(36, 20)
        Me.c15.TabIndex = 56
        '
        'ci15
        '
        Me.ci15.FormattingEnabled = True
        Me.ci15.Location = New System.Drawing.Point(357, 126)
        Me.ci15.Name = "ci15"
        Me.ci15.Size = New System.Drawing.Size(206, 21)
        Me.ci15.TabIndex = 55
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Location = New System.Drawing.Point(320, 102)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(19, 13)
        Me.Label46.TabIndex = 54
        Me.Label46.Text = "14"
        '
        'c14
        '
        Me.c14.Location = New System.Drawing.Point(569, 99)
        Me.c14.Name = "c14"
        Me.c14.Size = New System.Drawing.Size(36, 20)
        Me.c14.TabIndex = 53
        '
        'ci14
        '
        Me.ci14.FormattingEnabled = True
        Me.ci14.Location = New System.Drawing.Point(357, 99)
        Me.ci14.Name = "ci14"
        Me.ci14.Size = New System.Drawing.Size(206, 21)
        Me.ci14.TabIndex = 52
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(320, 75)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(19, 13)
        Me.Label47.TabIndex = 51
        Me.Label47.Text = "13"
        '
        'c13
        '
        Me.c13.Location = New System.Drawing.Point(569, 72)
        Me.c13.Name = "c13"
        Me.c13.Size = New System.Drawing.Size(36, 20)
        Me.c13.TabIndex = 50
        '
        'ci13
        '
        Me.ci13.FormattingEnabled = True
        Me.ci13.Location = New System.Drawing.Point(358, 71)
        Me.ci13.Name = "ci13"
        Me.ci13.Size = New System.Drawing.Size(205, 21)
        Me.ci13.TabIndex = 49
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(320, 48)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(19, 13)
        Me.Label48.TabIndex = 48
        Me.Label48.Text = "12"
        '
        'c12
        '
        Me.c12.Location = New System.Drawing.Point(569, 45)
        Me.c12.Name = "c12"
        Me.c12.Size = New System.Drawing.Size(36, 20)
        Me.c12.TabIndex = 47
        '
        'ci12
        '
        Me.ci12.FormattingEnabled = True
        Me.ci12.Location = New System.Drawing.Point(358, 45)
        Me.ci12.Name = "ci12"
        Me.ci12.Size = New System.Drawing.Size(205, 21)
        Me.ci12.TabIndex = 46
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(320, 24)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(19, 13)
        Me.Label49.TabIndex = 45
        Me.Label49.Text = "11"
        '
        'c11
        '
        Me.c11.Location = New System.Drawing.Point(569, 21)
        Me.c11.Name = "c11"
        Me.c11.Size = New System.Drawing.Size(36, 20)
        Me.c11.TabIndex = 44
        '
        'ci11
        '
        Me.ci11.FormattingEnabled = True
        Me.ci11.Location = New System.Drawing.Point(358, 21)
        Me.ci11.Name = "ci11"
        Me.ci11.Size = New System.Drawing.Size(205, 21)
        Me.ci11.TabIndex = 43
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(18, 262)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(19, 13)
        Me.Label50.TabIndex = 42
        Me.Label50.Text = "10"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(306, 2)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(50, 13)
        Me.Label51.TabIndex = 41
        Me.Label51.Text = "Posicion:"
        '
        'c10
        '
        Me.c10.Location = New System.Drawing.Point(267, 259)
        Me.c10.Name = "c10"
        Me.c10.Size = New System.Drawing.Size(36, 20)
        Me.c10.TabIndex = 40
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(568, 2)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(32, 13)
        Me.Label52.TabIndex = 39
        Me.Label52.Text = "Cant."
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(355, 2)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(63, 13)
        Me.Label53.TabIndex = 38
        Me.Label53.Text = "Ingrediente:"
        '
        'ci10
        '
        Me.ci10.FormattingEnabled = True
        Me.ci10.Location = New System.Drawing.Point(55, 259)
        Me.ci10.Name = "ci10"
        Me.ci10.Size = New System.Drawing.Size(206, 21)
        Me.ci10.TabIndex = 37
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(19, 237)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(13, 13)
        Me.Label41.TabIndex = 36
        Me.Label41.Text = "9"
        '
        'c9
        '
        Me.c9.Location = New System.Drawing.Point(268, 234)
        Me.c9.Name = "c9"
        Me.c9.Size = New System.Drawing.Size(36, 20)
        Me.c9.TabIndex = 35
        '
        'ci9
        '
        Me.ci9.FormattingEnabled = True
        Me.ci9.Location = New System.Drawing.Point(56, 234)
        Me.ci9.Name = "ci9"
        Me.ci9.Size = New System.Drawing.Size(206, 21)
        Me.ci9.TabIndex = 34
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(19, 210)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(13, 13)
        Me.Label40.TabIndex = 33
        Me.Label40.Text = "8"
        '
        'c8
        '
        Me.c8.Location = New System.Drawing.Point(268, 207)
        Me.c8.Name = "c8"
        Me.c8.Size = New System.Drawing.Size(36, 20)
        Me.c8.TabIndex = 32
        '
        'ci8
        '
        Me.ci8.FormattingEnabled = True
        Me.ci8.Location = New System.Drawing.Point(56, 207)
        Me.ci8.Name = "ci8"
        Me.ci8.Size = New System.Drawing.Size(206, 21)
        Me.ci8.TabIndex = 31
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(19, 183)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(13, 13)
        Me.Label39.TabIndex = 30
        Me.Label39.Text = "7"
        '
        'c7
        '
        Me.c7.Location = New System.Drawing.Point(268, 180)
        Me.c7.Name = "c7"
        Me.c7.Size = New System.Drawing.Size(36, 20)
        Me.c7.TabIndex = 29
        '
        'ci7
        '
        Me.ci7.FormattingEnabled = True
        Me.ci7.Location = New System.Drawing.Point(56, 180)
        Me.ci7.Name = "ci7"
        Me.ci7.Size = New System.Drawing.Size(206, 21)
        Me.ci7.TabIndex = 28
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(19, 156)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(13, 13)
        Me.Label38.TabIndex = 27
        Me.Label38.Text = "6"
        '
        'c6
        '
        Me.c6.Location = New System.Drawing.Point(268, 153)
        Me.c6.Name = "c6"
        Me.c6.Size = New System.Drawing.Size(36, 20)
        Me.c6.TabIndex = 26
        '
        'ci6
        '
        Me.ci6.FormattingEnabled = True
        Me.ci6.Location = New System.Drawing.Point(56, 153)
        Me.ci6.Name = "ci6"
        Me.ci6.Size = New System.Drawing.Size(206, 21)
        Me.ci6.TabIndex = 25
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(19, 129)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(13, 13)
        Me.Label37.TabIndex = 24
        Me.Label37.Text = "5"
        '
        'c5
        '
        Me.c5.Location = New System.Drawing.Point(268, 126)
        Me.c5.Name = "c5"
        Me.c5.Size = New System.Drawing.Size(36, 20)
        Me.c5.TabIndex = 23
        '
        'ci5
        '
        Me.ci5.FormattingEnabled = True
        Me.ci5.Location = New System.Drawing.Point(56, 126)
        Me.ci5.Name = "ci5"
        Me.ci5.Size = New System.Drawing.Size(206, 21)
        Me.ci5.TabIndex = 22
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(19, 102)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(13, 13)
        Me.Label36.TabIndex = 21
        Me.Label36.Text = "4"
        '
        'c4
        '
        Me.c4.Location = New System.Drawing.Point(268, 99)
        Me.c4.Name = "c4"
        Me.c4.Size = New System.Drawing.Size(36, 20)
        Me.c4.TabIndex = 20
        '
        'ci4
        '
        Me.ci4.FormattingEnabled = True
        Me.ci4.Location = New System.Drawing.Point(57, 98)
        Me.ci4.Name = "ci4"
        Me.ci4.Size = New System.Drawing.Size(205, 21)
        Me.ci4.TabIndex = 19
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(19, 75)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(13, 13)
        Me.Label35.TabIndex = 18
        Me.Label35.Text = "3"
        '
        'c3
        '
        Me.c3.Location = New System.Drawing.Point(268, 72)
        Me.c3.Name = "c3"
        Me.c3.Size = New System.Drawing.Size(36, 20)
        Me.c3.TabIndex = 17
        '
        'ci3
        '
        Me.ci3.FormattingEnabled = True
        Me.ci3.Location = New System.Drawing.Point(57, 72)
        Me.ci3.Name = "ci3"
        Me.ci3.Size = New System.Drawing.Size(205, 21)
        Me.ci3.TabIndex = 16
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(19, 48)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(13, 13)
        Me.Label34.TabIndex = 15
        Me.Label34.Text = "2"
        '
        'c2
        '
        Me.c2.Location = New System.Drawing.Point(268, 45)
        Me.c2.Name = "c2"
        Me.c2.Size = New System.Drawing.Size(36, 20)
        Me.c2.TabIndex = 14
        '
        'ci2
        '
        Me.ci2.FormattingEnabled = True
        Me.ci2.Location = New System.Drawing.Point(57, 45)
        Me.ci2.Name = "ci2"
        Me.ci2.Size = New System.Drawing.Size(205, 21)
        Me.ci2.TabIndex = 13
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(19, 21)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(13, 13)
        Me.Label33.TabIndex = 12
        Me.Label33.Text = "1"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(3, 2)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(50, 13)
        Me.Label32.TabIndex = 11
        Me.Label32.Text = "Posicion:"
        '
        'Button5
        '
        Me.Button5.Location = New System.Drawing.Point(406, 286)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(170, 21)
        Me.Button5.TabIndex = 8
        Me.Button5.Text = "DEMO Ventana Combinacion"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'c1
        '
        Me.c1.Location = New System.Drawing.Point(268, 18)
        Me.c1.Name = "c1"
        Me.c1.Size = New System.Drawing.Size(36, 20)
        Me.c1.TabIndex = 7
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(265, 2)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(32, 13)
        Me.Label29.TabIndex = 6
        Me.Label29.Text = "Cant."
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(52, 2)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(63, 13)
        Me.Label30.TabIndex = 5
        Me.Label30.Text = "Ingrediente:"
        '
        'ci1
        '
        Me.ci1.FormattingEnabled = True
        Me.ci1.Location = New System.Drawing.Point(56, 18)
        Me.ci1.Name = "ci1"
        Me.ci1.Size = New System.Drawing.Size(206, 21)
        Me.ci1.TabIndex = 4
        '
        'TabPage3
        '
        Me.TabPage3.Controls.Add(Me.Label42)
        Me.TabPage3.Controls.Add(Me.Label54)
        Me.TabPage3.Controls.Add(Me.Label55)
        Me.TabPage3.Controls.Add(Me.Label56)
        Me.TabPage3.Controls.Add(Me.Label57)
        Me.TabPage3.Controls.Add(Me.Label58)
        Me.TabPage3.Controls.Add(Me.Label59)
        Me.TabPage3.Controls.Add(Me.Label60)
        Me.TabPage3.Controls.Add(Me.Label61)
        Me.TabPage3.Controls.Add(Me.tpc9)
        Me.TabPage3.Controls.Add(Me.tps9)
        Me.TabPage3.Controls.Add(Me.tpc8)
        Me.TabPage3.Controls.Add(Me.tps8)
        Me.TabPage3.Controls.Add(Me.tpc7)
        Me.TabPage3.Controls.Add(Me.tps7)
        Me.TabPage3.Controls.Add(Me.tpc6)
        Me.TabPage3.Controls.Add(Me.tps6)
        Me.TabPage3.Controls.Add(Me.tpc5)
        Me.TabPage3.Controls.Add(Me.tps5)
        Me.TabPage3.Controls.Add(Me.tpc4)
        Me.TabPage3.Controls.Add(Me.tps4)
        Me.TabPage3.Controls.Add(Me.tpc3)
        Me.TabPage3.Controls.Add(Me.tps3)
        Me.TabPage3.Controls.Add(Me.tpc2)
        Me.TabPage3.Controls.Add(Me.tps2)
        Me.TabPage3.Controls.Add(Me.tpc1)
        Me.TabPage3.Controls.Add(Me.tps1)
        Me.TabPage3.Controls.Add(Me.Label21)
        Me.TabPage3.Controls.Add(Me.Label22)
        Me.TabPage3.Controls.Add(Me.Label23)
        Me.TabPage3.Location = New System.Drawing.Point(4, 22)
        Me.TabPage3.Name = "TabPage3"
        Me.TabPage3.Size = New System.Drawing.Size(920, 310)
        Me.TabPage3.TabIndex = 2
        Me.TabPage3.Text = "Chupito"
        Me.TabPage3.UseVisualStyleBackColor = True
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(22, 236)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(13, 13)
        Me.Label42.TabIndex = 73
        Me.Label42.Text = "9"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(22, 210)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(13, 13)
        Me.Label54.TabIndex = 72
        Me.Label54.Text = "8"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(22, 184)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(13, 13)
        Me.Label55.TabIndex = 71
        Me.Label55.Text = "7"
        '
        'Label56
        '
        Me.Label56.AutoSize = True
        Me.Label56.Location = New System.Drawing.Point(22, 158)
        Me.Label56.Name = "Label56"
        Me.Label56.Size = New System.Drawing.Size(13, 13)
        Me.Label56.TabIndex = 70
        Me.Label56.Text = "6"
        '
        'Label57
        '
        Me.Label57.AutoSize = True
        Me.Label57.Location = New System.Drawing.Point(22, 132)
        Me.Label57.Name = "Label57"
        Me.Label57.Size = New System.Drawing.Size(13, 13)
        Me.Label57.TabIndex = 69
        Me.Label57.Text = "5"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Location = New System.Drawing.Point(22, 106)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(13, 13)
        Me.Label58.TabIndex = 68
        Me.Label58.Text = "4"
        '
        'Label59
        '
        Me.Label59.AutoSize = True
        Me.Label59.Location = New System.Drawing.Point(22, 80)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(13, 13)
        Me.Label59.TabIndex = 67
        Me.Label59.Text = "3"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(22, 54)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(13, 13)
        Me.Label60.TabIndex = 66
        Me.Label60.Text = "2"
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.Location = New System.Drawing.Point(22, 28)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(13, 13)
        Me.Label61.TabIndex = 65
        Me.Label61.Text = "1"
        '
        'tpc9
        '
        Me.tpc9.Location = New System.Drawing.Point(206, 233)
        Me.tpc9.Name = "tpc9"
        Me.tpc9.Size = New System.Drawing.Size(50, 20)
        Me.tpc9.TabIndex = 64
        Me.tpc9.Text = "0"
        '
        'tps9
        '
        Me.tps9.Location = New System.Drawing.Point(105, 233)
        Me.tps9.Name = "tps9"
        Me.tps9.Size = New System.Drawing.Size(50, 20)
        Me.tps9.TabIndex = 63
        Me.tps9.Text = "0"
        '
        'tpc8
        '
        Me.tpc8.Location = New System.Drawing.Point(206, 207)
        Me.tpc8.Name = "tpc8"
        Me.tpc8.Size = New System.Drawing.Size(50, 20)
        Me.tpc8.TabIndex = 62
        Me.tpc8.Text = "0"
        '
        'tps8
        '
        Me.tps8.Location = New System.Drawing.Point(105, 207)
        Me.tps8.Name = "tps8"
        Me.tps8.Size = New System.Drawing.Size(50, 20)
        Me.tps8.TabIndex = 61
        Me.tps8.Text = "0"
        '
        'tpc7
        '
        Me.tpc7.Location = New System.Drawing.Point(206, 181)
        Me.tpc7.Name = "tpc7"
        Me.tpc7.Size = New System.Drawing.Size(50, 20)
        Me.tpc7.TabIndex = 60
        Me.tpc7.Text = "0"
        '
        'tps7
        '
        Me.tps7.Location = New System.Drawing.Point(105, 181)
        Me.tps7.Name = "tps7"
        Me.tps7.Size = New System.Drawing.Size(50, 20)
        Me.tps7.TabIndex = 59
        Me.tps7.Text = "0"
        '
        'tpc6
        '
        Me.tpc6.Location = New System.Drawing.Point(206, 155)
        Me.tpc6.Name = "tpc6"
        Me.tpc6.Size = New System.Drawing.Size(50, 20)
        Me.tpc6.TabIndex = 58
        Me.tpc6.Text = "0"
        '
        'tps6
        '
        Me.tps6.Location = New System.Drawing.Point(105, 155)
        Me.tps6.Name = "tps6"
        Me.tps6.Size = New System.Drawing.Size(50, 20)
        Me.tps6.TabIndex = 57
        Me.tps6.Text = "0"
        '
        'tpc5
        '
        Me.tpc5.Location = New System.Drawing.Point(206, 129)
        Me.tpc5.Name = "tpc5"
        Me.tpc5.Size = New System.Drawing.Size(50, 20)
        Me.tpc5.TabIndex = 56
        Me.tpc5.Text = "0"
        '
        'tps5
        '
        Me.tps5.Location = New System.Drawing.Point(105, 129)
        Me.tps5.Name = "tps5"
        Me.tps5.Size = New System.Drawing.Size(50, 20)
        Me.tps5.TabIndex = 55
        Me.tps5.Text = "0"
        '
        'tpc4
        '
        Me.tpc4.Location = New System.Drawing.Point(206, 103)
        Me.tpc4.Name = "tpc4"
        Me.tpc4.Size = New System.Drawing.Size(50, 20)
        Me.tpc4.TabIndex = 54
        Me.tpc4.Text = "0"
        '
        'tps4
        '
        Me.tps4.Location = New System.Drawing.Point(105, 103)
        Me.tps4.Name = "tps4"
        Me.tps4.Size = New System.Drawing.Size(50, 20)
        Me.tps4.TabIndex = 53
        Me.tps4.Text = "0"
        '
        'tpc3
        '
        Me.tpc3.Location = New System.Drawing.Point(206, 77)
        Me.tpc3.Name = "tpc3"
        Me.tpc3.Size = New System.Drawing.Size(50, 20)
        Me.tpc3.TabIndex = 52
        Me.tpc3.Text = "0"
        '
        'tps3
        '
        Me.tps3.Location = New System.Drawing.Point(105, 77)
        Me.tps3.Name = "tps3"
        Me.tps3.Size = New System.Drawing.Size(50, 20)
        Me.tps3.TabIndex = 51
        Me.tps3.Text = "0"
        '
        'tpc2
        '
        Me.tpc2.Location = New System.Drawing.Point(206, 51)
        Me.tpc2.Name = "tpc2"
        Me.tpc2.Size = New System.Drawing.Size(50, 20)
        Me.tpc2.TabIndex = 50
        Me.tpc2.Text = "0"
        '
        'tps2
        '
        Me.tps2.Location = New System.Drawing.Point(105, 51)
        Me.tps2.Name = "tps2"
        Me.tps2.Size = New System.Drawing.Size(50, 20)
        Me.tps2.TabIndex = 49
        Me.tps2.Text = "0"
        '
        'tpc1
        '
        Me.tpc1.Location = New System.Drawing.Point(206, 25)
        Me.tpc1.Name = "tpc1"
        Me.tpc1.Size = New System.Drawing.Size(50, 20)
        Me.tpc1.TabIndex = 48
        Me.tpc1.Text = "0"
        '
        'tps1
        '
        Me.tps1.Location = New System.Drawing.Point(105, 25)
        Me.tps1.Name = "tps1"
        Me.tps1.Size = New System.Drawing.Size(50, 20)
        Me.tps1.TabIndex = 47
        Me.tps1.Text = "0"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(190, 4)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(95, 13)
        Me.Label21.TabIndex = 46
        Me.Label21.Text = "Precio Iva Incluido"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(96, 4)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(73, 13)
        Me.Label22.TabIndex = 45
        Me.Label22.Text = "Precio sin IVA"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(15, 4)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(34, 13)
        Me.Label23.TabIndex = 44
        Me.Label23.Text = "Tarifa"
        '
        'TabPage4
        '
        Me.TabPage4.Controls.Add(Me.Label62)
        Me.TabPage4.Controls.Add(Me.Label63)
        Me.TabPage4.Controls.Add(Me.Label64)
        Me.TabPage4.Controls.Add(Me.Label65)
        Me.TabPage4.Controls.Add(Me.Label66)
        Me.TabPage4.Controls.Add(Me.Label67)
        Me.TabPage4.Controls.Add(Me.Label68)
        Me.TabPage4.Controls.Add(Me.Label69)
        Me.TabPage4.Controls.Add(Me.Label70)
        Me.TabPage4.Controls.Add(Me.cpc9)
        Me.TabPage4.Controls.Add(Me.cps9)
        Me.TabPage4.Controls.Add(Me.cpc8)
        Me.TabPage4.Controls.Add(Me.cps8)
        Me.TabPage4.Controls.Add(Me.cpc7)
        Me.TabPage4.Controls.Add(Me.cps7)
        Me.TabPage4.Controls.Add(Me.cpc6)
        Me.TabPage4.Controls.Add(Me.cps6)
        Me.TabPage4.Controls.Add(Me.cpc5)
        Me.TabPage4.Controls.Add(Me.cps5)
        Me.TabPage4.Controls.Add(Me.cpc4)
        Me.TabPage4.Controls.Add(Me.cps4)
        Me.TabPage4.Controls.Add(Me.cpc3)
        Me.TabPage4.Controls.Add(Me.cps3)
        Me.TabPage4.Controls.Add(Me.cpc2)
        Me.TabPage4.Controls.Add(Me.cps2)
        Me.TabPage4.Controls.Add(Me.cpc1)
        Me.TabPage4.Controls.Add(Me.cps1)
        Me.TabPage4.Controls.Add(Me.Label24)
        Me.TabPage4.Controls.Add(Me.Label25)
        Me.TabPage4.Controls.Add(Me.Label26)
        Me.TabPage4.Location = New System.Drawing.Point(4, 22)
        Me.TabPage4.Name = "TabPage4"
        Me.TabPage4.Size = New System.Drawing.Size(920, 310)
        Me.TabPage4.TabIndex = 3
        Me.TabPage4.Text = "Copa"
        Me.TabPage4.UseVisualStyleBackColor = True
        '
        'Label62
        '
        Me.Label62.AutoSize = True
        Me.Label62.Location = New System.Drawing.Point(22, 237)
        Me.Label62.Name = "Label62"
        Me.Label62.Size = New System.Drawing.Size(13, 13)
        Me.Label62.TabIndex = 73
        Me.Label62.Text = "9"
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Location = New System.Drawing.Point(22, 211)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(13, 13)
        Me.Label63.TabIndex = 72
        Me.Label63.Text = "8"
        '
        'Label64
        '
        Me.Label64.AutoSize = True
        Me.Label64.Location = New System.Drawing.Point(22, 185)
        Me.Label64.Name = "Label64"
        Me.Label64.Size = New System.Drawing.Size(13, 13)
        Me.Label64.TabIndex = 71
        Me.Label64.Text = "7"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Location = New System.Drawing.Point(22, 159)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(13, 13)
        Me.Label65.TabIndex = 70
        Me.Label65.Text = "6"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Location = New System.Drawing.Point(22, 133)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(13, 13)
        Me.Label66.TabIndex = 69
        Me.Label66.Text = "5"
        '
        'Label67
        '
        Me.Label67.AutoSize = True
        Me.Label67.Location = New System.Drawing.Point(22, 107)
        Me.Label67.Name = "Label67"
        Me.Label67.Size = New System.Drawing.Size(13, 13)
        Me.Label67.TabIndex = 68
        Me.Label67.Text = "4"
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(22, 81)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(13, 13)
        Me.Label68.TabIndex = 67
        Me.Label68.Text = "3"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Location = New System.Drawing.Point(22, 55)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(13, 13)
        Me.Label69.TabIndex = 66
        Me.Label69.Text = "2"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Location = New System.Drawing.Point(22, 29)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(13, 13)
        Me.Label70.TabIndex = 65
        Me.Label70.Text = "1"
        '
        'cpc9
        '
        Me.cpc9.Location = New System.Drawing.Point(206, 234)
        Me.cpc9.Name = "cpc9"
        Me.cpc9.Size = New System.Drawing.Size(50, 20)
        Me.cpc9.TabIndex = 64
        Me.cpc9.Text = "0"
        '
        'cps9
        '
        Me.cps9.Location = New System.Drawing.Point(105, 234)
        Me.cps9.Name = "cps9"
        Me.cps9.Size = New System.Drawing.Size(50, 20)
        Me.cps9.TabIndex = 63
        Me.cps9.Text = "0"
        '
        'cpc8
        '
        Me.cpc8.Location = New System.Drawing.Point(206, 208)
        Me.cpc8.Name = "cpc8"
        Me.cpc8.Size = New System.Drawing.Size(50, 20)
        Me.cpc8.TabIndex = 62
        Me.cpc8.Text = "0"
        '
        'cps8
        '
        Me.cps8.Location = New System.Drawing.Point(105, 208)
        Me.cps8.Name = "cps8"
        Me.cps8.Size = New System.Drawing.Size(50, 20)
        Me.cps8.TabIndex = 61
        Me.cps8.Text = "0"
        '
        'cpc7
        '
        Me.cpc7.Location = New System.Drawing.Point(206, 182)
        Me.cpc7.Name = "cpc7"
        Me.cpc7.Size = New System.Drawing.Size(50, 20)
        Me.cpc7.TabIndex = 60
        Me.cpc7.Text = "0"
        '
        'cps7
        '
        Me.cps7.Location = New System.Drawing.Point(105, 182)
        Me.cps7.Name = "cps7"
        Me.cps7.Size = New System.Drawing.Size(50, 20)
        Me.cps7.TabIndex = 59
        Me.cps7.Text = "0"
        '
        'cpc6
        '
        Me.cpc6.Location = New System.Drawing.Point(206, 156)
        Me.cpc6.Name = "cpc6"
        Me.cpc6.Size = New System.Drawing.Size(50, 20)
        Me.cpc6.TabIndex = 58
        Me.cpc6.Text = "0"
        '
        'cps6
        '
        Me.cps6.Location = New System.Drawing.Point(105, 156)
        Me.cps6.Name = "cps6"
        Me.cps6.Size = New System.Drawing.Size(50, 20)
        Me.cps6.TabIndex = 57
        Me.cps6.Text = "0"
        '
        'cpc5
        '
        Me.cpc5.Location = New System.Drawing.Point(206, 130)
        Me.cpc5.Name = "cpc5"
        Me.cpc5.Size = New System.Drawing.Size(50, 20)
        Me.cpc5.TabIndex = 56
        Me.cpc5.Text = "0"
        '
        'cps5
        '
        Me.cps5.Location = New System.Drawing.Point(105, 130)
        Me.cps5.Name = "cps5"
        Me.cps5.Size = New System.Drawing.Size(50, 20)
        Me.cps5.TabIndex = 55
        Me.cps5.Text = "0"
        '
        'cpc4
        '
        Me.cpc4.Location = New System.Drawing.Point(206, 104)
        Me.cpc4.Name = "cpc4"
        Me.cpc4.Size = New System.Drawing.Size(50, 20)
        Me.cpc4.TabIndex = 54
        Me.cpc4.Text = "0"
        '
        'cps4
        '
        Me.cps4.Location = New System.Drawing.Point(105, 104)
        Me.cps4.Name = "cps4"
        Me.cps4.Size = New System.Drawing.Size(50, 20)
        Me.cps4.TabIndex = 53
        Me.cps4.Text = "0"
        '
        'cpc3
        '
        Me.cpc3.Location = New System.Drawing.Point(206, 78)
        Me.cpc3.Name = "cpc3"
        Me.cpc3.Size = New System.Drawing.Size(50, 20)
        Me.cpc3.TabIndex = 52
        Me.cpc3.Text = "0"
        '
        'cps3
        '
        Me.cps3.Location = New System.Drawing.Point(105, 78)
        Me.cps3.Name = "cps3"
        Me.cps3.Size = New System.Drawing.Size(50, 20)
        Me.cps3.TabIndex = 51
        Me.cps3.Text = "0"
        '
        'cpc2
        '
        Me.cpc2.Location = New System.Drawing.Point(206, 52)
        Me.cpc2.Name = "cpc2"
        Me.cpc2.Size = New System.Drawing.Size(50, 20)
        Me.cpc2.TabIndex = 50
        Me.cpc2.Text = "0"
        '
        'cps2
        '
        Me.cps2.Location = New System.Drawing.Point(105, 52)
        Me.cps2.Name = "cps2"
        Me.cps2.Size = New System.Drawing.Size(50, 20)
        Me.cps2.TabIndex = 49
        Me.cps2.Text = "0"
        '
        'cpc1
        '
        Me.cpc1.Location = New System.Drawing.Point(206, 26)
        Me.cpc1.Name = "cpc1"
        Me.cpc1.Size = New System.Drawing.Size(50, 20)
        Me.cpc1.TabIndex = 48
        Me.cpc1.Text = "0"
        '
        'cps1
        '
        Me.cps1.Location = New System.Drawing.Point(105, 26)
        Me.cps1.Name = "cps1"
        Me.cps1.Size = New System.Drawing.Size(50, 20)
        Me.cps1.TabIndex = 47
        Me.cps1.Text = "0"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(190, 5)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(95, 13)
        Me.Label24.TabIndex = 46
        Me.Label24.Text = "Precio Iva Incluido"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(96, 5)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(73, 13)
        Me.Label25.TabIndex = 45
        Me.Label25.Text = "Precio sin IVA"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(15, 5)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(34, 13)
        Me.Label26.TabIndex = 44
        Me.Label26.Text = "Tarifa"
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.aviso_3)
        Me.TabPage5.Controls.Add(Me.Label93)
        Me.TabPage5.Controls.Add(Me.cant_ingre_9)
        Me.TabPage5.Controls.Add(Me.ingre_9)
        Me.TabPage5.Controls.Add(Me.Label92)
        Me.TabPage5.Controls.Add(Me.cant_ingre_8)
        Me.TabPage5.Controls.Add(Me.ingre_8)
        Me.TabPage5.Controls.Add(Me.Label91)
        Me.TabPage5.Controls.Add(Me.cant_ingre_7)
        Me.TabPage5.Controls.Add(Me.ingre_7)
        Me.TabPage5.Controls.Add(Me.Label90)
        Me.TabPage5.Controls.Add(Me.cant_ingre_6)
        Me.TabPage5.Controls.Add(Me.ingre_6)
        Me.TabPage5.Controls.Add(Me.Label89)
        Me.TabPage5.Controls.Add(Me.cant_ingre_5)
        Me.TabPage5.Controls.Add(Me.ingre_5)
        Me.TabPage5.Controls.Add(Me.Label88)
        Me.TabPage5.Controls.Add(Me.cant_ingre_4)
        Me.TabPage5.Controls.Add(Me.ingre_4)
        Me.TabPage5.Controls.Add(Me.Label87)
        Me.TabPage5.Controls.Add(Me.cant_ingre_3)
        Me.TabPage5.Controls.Add(Me.ingre_3)
        Me.TabPage5.Controls.Add(Me.Label86)
        Me.TabPage5.Controls.Add(Me.cant_ingre_2)
        Me.TabPage5.Controls.Add(Me.ingre_2)
        Me.TabPage5.Controls.Add(Me.Label85)
        Me.TabPage5.Controls.Add(Me.Label77)
        Me.TabPage5.Controls.Add(Me.Label7)
        Me.TabPage5.Controls.Add(Me.medida)
        Me.TabPage5.Controls.Add(Me.Unidades)
        Me.TabPage5.Controls.Add(Me.ltr)
        Me.TabPage5.Controls.Add(Me.Kg)
        Me.TabPage5.Controls.Add(Me.Button3)
        Me.TabPage5.Controls.Add(Me.cant_ingre)
        Me.TabPage5.Controls.Add(Me.Label28)
        Me.TabPage5.Controls.Add(Me.Label27)
        Me.TabPage5.Controls.Add(Me.ingre_1)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(920, 310)
        Me.TabPage5.TabIndex = 4
        Me.TabPage5.Text = "Ingrediente / Medidas"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'aviso_3
        '
        Me.aviso_3.BackColor = System.Drawing.Color.MistyRose
        Me.aviso_3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.aviso_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.aviso_3.Location = New System.Drawing.Point(398, 85)
        Me.aviso_3.Name = "aviso_3"
        Me.aviso_3.Size = New System.Drawing.Size(310, 57)
        Me.aviso_3.TabIndex = 141
        Me.aviso_3.Text = "Parte de las Opciones de esta ventana No estan hablilitadas porque usted no tiene " &
    "permiso para Actualizar a esta version. Si desea utilizarlas Contrate la Asistenc" &
    "ia Tecnica Online y Mantenimiento."
        Me.aviso_3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.aviso_3.Visible = False
        '
        'Label93
        '
        Me.Label93.AutoSize = True
        Me.Label93.Location = New System.Drawing.Point(10, 241)
        Me.Label93.Name = "Label93"
        Me.Label93.Size = New System.Drawing.Size(13, 13)
        Me.Label93.TabIndex = 114
        Me.Label93.Text = "9"
        '
        'cant_ingre_9
        '
        Me.cant_ingre_9.Location = New System.Drawing.Point(329, 238)
        Me.cant_ingre_9.Name = "cant_ingre_9"
        Me.cant_ingre_9.Size = New System.Drawing.Size(59, 20)
        Me.cant_ingre_9.TabIndex = 113
        Me.cant_ingre_9.Text = "1"
        '
        'ingre_9
        '
        Me.ingre_9.FormattingEnabled = True
        Me.ingre_9.Location = New System.Drawing.Point(29, 238)
        Me.ingre_9.Name = "ingre_9"
        Me.ingre_9.Size = New System.Drawing.Size(294, 21)
        Me.ingre_9.TabIndex = 112
        '
        'Label92
        '
        Me.Label92.AutoSize = True
        Me.Label92.Location = New System.Drawing.Point(10, 214)
        Me.Label92.Name = "Label92"
        Me.Label92.Size = New System.Drawing.Size(13, 13)
        Me.Label92.TabIndex = 111
        Me.Label92.Text = "8"
        '
        'cant_ingre_8
        '
        Me.cant_ingre_8.Location = New System.Drawing.Point(329, 211)
        Me.cant_ingre_8.Name = "cant_ingre_8"
        Me.cant_ingre_8.Size = New System.Drawing.Size(59, 20)
        Me.cant_ingre_8.TabIndex = 110
        Me.cant_ingre_8.Text = "1"
        '
        'ingre_8
        '
        Me.ingre_8.FormattingEnabled = True
        Me.ingre_8.Location = New System.Drawing.Point(29, 211)
        Me.ingre_8.Name = "ingre_8"
        Me.ingre_8.Size = New System.Drawing.Size(294, 21)
        Me.ingre_8.TabIndex = 109
        '
        'Label91
        '
        Me.Label91.AutoSize = True
        Me.Label91.Location = New System.Drawing.Point(10, 187)
        Me.Label91.Name = "Label91"
        Me.Label91.Size = New System.Drawing.Size(13, 13)
        Me.Label91.TabIndex = 108
        Me.Label91.Text = "7"
        '
        'cant_ingre_7
        '
        Me.cant_ingre_7.Location = New System.Drawing.Point(329, 184)
        Me.cant_ingre_7.Name = "cant_ingre_7"
        Me.cant_ingre_7.Size = New System.Drawing.Size(59, 20)
        Me.cant_ingre_7.TabIndex = 107
        Me.cant_ingre_7.Text = "1"
        '
        'ingre_7
        '
        Me.ingre_7.FormattingEnabled = True
        Me.ingre_7.Location = New System.Drawing.Point(29, 184)
        Me.ingre_7.Name = "ingre_7"
        Me.ingre_7.Size = New System.Drawing.Size(294, 21)
        Me.ingre_7.TabIndex = 106
        '
        'Label90
        '
        Me.Label90.AutoSize = True
        Me.Label90.Location = New System.Drawing.Point(10, 160)
        Me.Label90.Name = "Label90"
        Me.Label90.Size = New System.Drawing.Size(13, 13)
        Me.Label90.TabIndex = 105
        Me.Label90.Text = "6"
        '
        'cant_ingre_6
        '
        Me.cant_ingre_6.Location = New System.Drawing.Point(329, 157)
        Me.cant_ingre_6.Name = "cant_ingre_6"
        Me.cant_ingre_6.Size = New System.Drawing.Size(59, 20)
        Me.cant_ingre_6.TabIndex = 104
        Me.cant_ingre_6.Text = "1"
        '
        'ingre_6
        '
        Me.ingre_6.FormattingEnabled = True
        Me.ingre_6.Location = New System.Drawing.Point(29, 157)
        Me.ingre_6.Name = "ingre_6"
        Me.ingre_6.Size = New System.Drawing.Size(294, 21)
        Me.ingre_6.TabIndex = 103
        '
        'Label89
        '
        Me.Label89.AutoSize = True
        Me.Label89.Location = New System.Drawing.Point(10, 133)
        Me.Label89.Name = "Label89"
        Me.Label89.Size = New System.Drawing.Size(13, 13)
        Me.Label89.TabIndex = 102
        Me.Label89.Text = "5"
        '
        'cant_ingre_5
        '
        Me.cant_ingre_5.Location = New System.Drawing.Point(329, 130)
        Me.cant_ingre_5.Name = "cant_ingre_5"
        Me.cant_ingre_5.Size = New System.Drawing.Size(59, 20)
        Me.cant_ingre_5.TabIndex = 101
        Me.cant_ingre_5.Text = "1"
        '
        'ingre_5
        '
        Me.ingre_5.FormattingEnabled = True
        Me.ingre_5.Location = New System.Drawing.Point(29, 130)
        Me.ingre_5.Name = "ingre_5"
        Me.ingre_5.Size = New System.Drawing.Size(294, 21)
        Me.ingre_5.TabIndex = 100
        '
        'Label88
        '
        Me.Label88.AutoSize = True
        Me.Label88.Location = New System.Drawing.Point(10, 106)
        Me.Label88.Name = "Label88"
        Me.Label88.Size = New System.Drawing.Size(13, 13)
        Me.Label88.TabIndex = 99
        Me.Label88.Text = "4"
        '
        'cant_ingre_4
        '
        Me.cant_ingre_4.Location = New System.Drawing.Point(329, 103)
        Me.cant_ingre_4.Name = "cant_ingre_4"
        Me.cant_ingre_4.Size = New System.Drawing.Size(59, 20)
        Me.cant_ingre_4.TabIndex = 98
        Me.cant_ingre_4.Text = "1"
        '
        'ingre_4
        '
        Me.ingre_4.FormattingEnabled = True
        Me.ingre_4.Location = New System.Drawing.Point(29, 103)
        Me.ingre_4.Name = "ingre_4"
        Me.ingre_4.Size = New System.Drawing.Size(294, 21)
        Me.ingre_4.TabIndex = 97
        '
        'Label87
        '
        Me.Label87.AutoSize = True
        Me.Label87.Location = New System.Drawing.Point(10, 79)
        Me.Label87.Name = "Label87"
        Me.Label87.Size = New System.Drawing.Size(13, 13)
        Me.Label87.TabIndex = 96
        Me.Label87.Text = "3"
        '
        'cant_ingre_3
        '
        Me.cant_ingre_3.Location = New System.Drawing.Point(329, 76)
        Me.cant_ingre_3.Name = "cant_ingre_3"
        Me.cant_ingre_3.Size = New System.Drawing.Size(59, 20)
        Me.cant_ingre_3.TabIndex = 95
        Me.cant_ingre_3.Text = "1"
        '
        'ingre_3
        '
        Me.ingre_3.FormattingEnabled = True
        Me.ingre_3.Location = New System.Drawing.Point(29, 76)
        Me.ingre_3.Name = "ingre_3"
        Me.ingre_3.Size = New System.Drawing.Size(294, 21)
        Me.ingre_3.TabIndex = 94
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Location = New System.Drawing.Point(10, 52)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(13, 13)
        Me.Label86.TabIndex = 93
        Me.Label86.Text = "2"
        '
        'cant_ingre_2
        '
        Me.cant_ingre_2.Location = New System.Drawing.Point(329, 49)
        Me.cant_ingre_2.Name = "cant_ingre_2"
        Me.cant_ingre_2.Size = New System.Drawing.Size(59, 20)
        Me.cant_ingre_2.TabIndex = 92
        Me.cant_ingre_2.Text = "1"
        '
        'ingre_2
        '
        Me.ingre_2.FormattingEnabled = True
        Me.ingre_2.Location = New System.Drawing.Point(29, 49)
        Me.ingre_2.Name = "ingre_2"
        Me.ingre_2.Size = New System.Drawing.Size(294, 21)
        Me.ingre_2.TabIndex = 91
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(10, 25)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(13, 13)
        Me.Label85.TabIndex = 90
        Me.Label85.Text = "1"
        '
        'Label77
        '
        Me.Label77.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label77.ForeColor = System.Drawing.Color.DarkRed
        Me.Label77.Location = New System.Drawing.Point(394, 160)
        Me.Label77.Name = "Label77"
        Me.Label77.Size = New System.Drawing.Size(202, 99)
        Me.Label77.TabIndex = 89
        Me.Label77.Text = "No Usar, Automatizado: Se Creara Automaticamente."
        Me.Label77.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.Label77.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(624, 159)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(50, 13)
        Me.Label7.TabIndex = 88
        Me.Label7.Text = "Medidas:"
        '
        'medida
        '
        Me.medida.Location = New System.Drawing.Point(630, 176)
        Me.medida.Name = "medida"
        Me.medida.Size = New System.Drawing.Size(73, 20)
        Me.medida.TabIndex = 87
        Me.medida.Text = "1"
        '
        'Unidades
        '
        Me.Unidades.AutoSize = True
        Me.Unidades.Checked = True
        Me.Unidades.Location = New System.Drawing.Point(627, 202)
        Me.Unidades.Name = "Unidades"
        Me.Unidades.Size = New System.Drawing.Size(70, 17)
        Me.Unidades.TabIndex = 7
        Me.Unidades.TabStop = True
        Me.Unidades.Text = "Unidades"
        Me.Unidades.UseVisualStyleBackColor = True
        '
        'ltr
        '
        Me.ltr.AutoSize = True
        Me.ltr.Location = New System.Drawing.Point(627, 225)
        Me.ltr.Name = "ltr"
        Me.ltr.Size = New System.Drawing.Size(50, 17)
        Me.ltr.TabIndex = 6
        Me.ltr.Text = "Litros"
        Me.ltr.UseVisualStyleBackColor = True
        '
        'Kg
        '
        Me.Kg.AutoSize = True
        Me.Kg.Location = New System.Drawing.Point(627, 248)
        Me.Kg.Name = "Kg"
        Me.Kg.Size = New System.Drawing.Size(76, 17)
        Me.Kg.TabIndex = 5
        Me.Kg.Text = "Kilogramos"
        Me.Kg.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Location = New System.Drawing.Point(586, 22)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(111, 46)
        Me.Button3.TabIndex = 4
        Me.Button3.Text = "Crear Nuevo Ingrediente"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'cant_ingre
        '
        Me.cant_ingre.Location = New System.Drawing.Point(329, 22)
        Me.cant_ingre.Name = "cant_ingre"
        Me.cant_ingre.Size = New System.Drawing.Size(59, 20)
        Me.cant_ingre.TabIndex = 3
        Me.cant_ingre.Text = "1"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(326, 6)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(227, 13)
        Me.Label28.TabIndex = 2
        Me.Label28.Text = "Descuento de stock del Ingrediente por venta:"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(31, 6)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(63, 13)
        Me.Label27.TabIndex = 1
        Me.Label27.Text = "Ingrediente:"
        '
        'ingre_1
        '
        Me.ingre_1.FormattingEnabled = True
        Me.ingre_1.Location = New System.Drawing.Point(29, 22)
        Me.ingre_1.Name = "ingre_1"
        Me.ingre_1.Size = New System.Drawing.Size(294, 21)
        Me.ingre_1.TabIndex = 0
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Button16)
        Me.TabPage6.Controls.Add(Me.mostrar_carta)
        Me.TabPage6.Controls.Add(Me.Label76)
        Me.TabPage6.Controls.Add(Me.Label74)
        Me.TabPage6.Controls.Add(Me.descripcion_alta)
        Me.TabPage6.Controls.Add(Me.Label75)
        Me.TabPage6.Controls.Add(Me.img_cal_nom2)
        Me.TabPage6.Controls.Add(Me.rut_img_calidad)
        Me.TabPage6.Controls.Add(Me.imagen_calidad_red)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPage6.Size = New System.Drawing.Size(920, 310)
        Me.TabPage6.TabIndex = 5
        Me.TabPage6.Text = "Datos Carta Virtual"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(269, 211)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(192, 29)
        Me.Button16.TabIndex = 44
        Me.Button16.Text = "Seleccionar Imagen"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'mostrar_carta
        '
        Me.mostrar_carta.AutoSize = True
        Me.mostrar_carta.Location = New System.Drawing.Point(507, 4)
        Me.mostrar_carta.Name = "mostrar_carta"
        Me.mostrar_carta.Size = New System.Drawing.Size(136, 17)
        Me.mostrar_carta.TabIndex = 53
        Me.mostrar_carta.Text = "Mostrar en Carta Virtual"
        Me.mostrar_carta.UseVisualStyleBackColor = True
        '
        'Label76
        '
        Me.Label76.AutoSize = True
        Me.Label76.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.Label76.Location = New System.Drawing.Point(538, 216)
        Me.Label76.Name = "Label76"
        Me.Label76.Size = New System.Drawing.Size(105, 13)
        Me.Label76.TabIndex = 52
        Me.Label76.Text = "Max. 800 Caracteres"
        '
        'Label74
        '
        Me.Label74.AutoSize = True
        Me.Label74.Location = New System.Drawing.Point(266, 6)
        Me.Label74.Name = "Label74"
        Me.Label74.Size = New System.Drawing.Size(138, 13)
        Me.Label74.TabIndex = 51
        Me.Label74.Text = "Descripcion en Carta Virtual"
        '
        'descripcion_alta
        '
        Me.descripcion_alta.Location = New System.Drawing.Point(271, 22)
        Me.descripcion_alta.MaxLength = 800
        Me.descripcion_alta.Multiline = True
        Me.descripcion_alta.Name = "descripcion_alta"
        Me.descripcion_alta.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
    End Sub

End Class
