<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class recargas_gratuitas
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.usa_l = New System.Windows.Forms.CheckBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.hd_l = New System.Windows.Forms.MaskedTextBox()
        Me.hh_l = New System.Windows.Forms.MaskedTextBox()
        Me.r_g_l = New System.Windows.Forms.TextBox()
        Me.e_r_l = New System.Windows.Forms.TextBox()
        Me.r_g_m = New System.Windows.Forms.TextBox()
        Me.e_r_m = New System.Windows.Forms.TextBox()
        Me.hh_m = New System.Windows.Forms.MaskedTextBox()
        Me.hd_m = New System.Windows.Forms.MaskedTextBox()
        Me.usa_m = New System.Windows.Forms.CheckBox()
        Me.r_g_x = New System.Windows.Forms.TextBox()
        Me.e_r_x = New System.Windows.Forms.TextBox()
        Me.hh_x = New System.Windows.Forms.MaskedTextBox()
        Me.hd_x = New System.Windows.Forms.MaskedTextBox()
        Me.usa_x = New System.Windows.Forms.CheckBox()
        Me.r_g_j = New System.Windows.Forms.TextBox()
        Me.e_r_j = New System.Windows.Forms.TextBox()
        Me.hh_j = New System.Windows.Forms.MaskedTextBox()
        Me.hd_j = New System.Windows.Forms.MaskedTextBox()
        Me.usa_j = New System.Windows.Forms.CheckBox()
        Me.r_g_v = New System.Windows.Forms.TextBox()
        Me.e_r_v = New System.Windows.Forms.TextBox()
        Me.hh_v = New System.Windows.Forms.MaskedTextBox()
        Me.hd_v = New System.Windows.Forms.MaskedTextBox()
        Me.usa_v = New System.Windows.Forms.CheckBox()
        Me.r_g_s = New System.Windows.Forms.TextBox()
        Me.e_r_s = New System.Windows.Forms.TextBox()
        Me.hh_s = New System.Windows.Forms.MaskedTextBox()
        Me.hd_s = New System.Windows.Forms.MaskedTextBox()
        Me.usa_s = New System.Windows.Forms.CheckBox()
        Me.r_g_d = New System.Windows.Forms.TextBox()
        Me.e_r_d = New System.Windows.Forms.TextBox()
        Me.hh_d = New System.Windows.Forms.MaskedTextBox()
        Me.hd_d = New System.Windows.Forms.MaskedTextBox()
        Me.usa_d = New System.Windows.Forms.CheckBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'usa_l
        '
        Me.usa_l.AutoSize = True
        Me.usa_l.Location = New System.Drawing.Point(26, 55)
        Me.usa_l.Name = "usa_l"
        Me.usa_l.Size = New System.Drawing.Size(55, 17)
        Me.usa_l.TabIndex = 0
        Me.usa_l.Text = "Lunes"
        Me.usa_l.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(133, 31)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 1
        Me.Label1.Text = "Desde las"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(204, 31)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Hasta las"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(271, 31)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(142, 13)
        Me.Label3.TabIndex = 3
        Me.Label3.Text = "Por cada ____ € recargados"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(433, 31)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(151, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "€ recargados en Saldo Regalo"
        '
        'hd_l
        '
        Me.hd_l.Location = New System.Drawing.Point(136, 55)
        Me.hd_l.Mask = "00:00"
        Me.hd_l.Name = "hd_l"
        Me.hd_l.Size = New System.Drawing.Size(39, 20)
        Me.hd_l.TabIndex = 100
        Me.hd_l.Text = "0000"
        Me.hd_l.ValidatingType = GetType(Date)
        '
        'hh_l
        '
        Me.hh_l.Location = New System.Drawing.Point(207, 55)
        Me.hh_l.Mask = "00:00"
        Me.hh_l.Name = "hh_l"
        Me.hh_l.Size = New System.Drawing.Size(39, 20)
        Me.hh_l.TabIndex = 101
        Me.hh_l.Text = "0000"
        Me.hh_l.ValidatingType = GetType(Date)
        '
        'r_g_l
        '
        Me.r_g_l.Location = New System.Drawing.Point(461, 55)
        Me.r_g_l.Name = "r_g_l"
        Me.r_g_l.Size = New System.Drawing.Size(50, 20)
        Me.r_g_l.TabIndex = 103
        Me.r_g_l.Text = "0,00"
        '
        'e_r_l
        '
        Me.e_r_l.Location = New System.Drawing.Point(306, 55)
        Me.e_r_l.Name = "e_r_l"
        Me.e_r_l.Size = New System.Drawing.Size(50, 20)
        Me.e_r_l.TabIndex = 102
        Me.e_r_l.Text = "0,00"
        '
        'r_g_m
        '
        Me.r_g_m.Location = New System.Drawing.Point(461, 81)
        Me.r_g_m.Name = "r_g_m"
        Me.r_g_m.Size = New System.Drawing.Size(50, 20)
        Me.r_g_m.TabIndex = 108
        Me.r_g_m.Text = "0,00"
        '
        'e_r_m
        '
        Me.e_r_m.Location = New System.Drawing.Point(306, 81)
        Me.e_r_m.Name = "e_r_m"
        Me.e_r_m.Size = New System.Drawing.Size(50, 20)
        Me.e_r_m.TabIndex = 107
        Me.e_r_m.Text = "0,00"
        '
        'hh_m
        '
        Me.hh_m.Location = New System.Drawing.Point(207, 81)
        Me.hh_m.Mask = "00:00"
        Me.hh_m.Name = "hh_m"
        Me.hh_m.Size = New System.Drawing.Size(39, 20)
        Me.hh_m.TabIndex = 106
        Me.hh_m.Text = "0000"
        Me.hh_m.ValidatingType = GetType(Date)
        '
        'hd_m
        '
        Me.hd_m.Location = New System.Drawing.Point(136, 81)
        Me.hd_m.Mask = "00:00"
        Me.hd_m.Name = "hd_m"
        Me.hd_m.Size = New System.Drawing.Size(39, 20)
        Me.hd_m.TabIndex = 105
        Me.hd_m.Text = "0000"
        Me.hd_m.ValidatingType = GetType(Date)
        '
        'usa_m
        '
        Me.usa_m.AutoSize = True
        Me.usa_m.Location = New System.Drawing.Point(26, 81)
        Me.usa_m.Name = "usa_m"
        Me.usa_m.Size = New System.Drawing.Size(58, 17)
        Me.usa_m.TabIndex = 104
        Me.usa_m.Text = "Martes"
        Me.usa_m.UseVisualStyleBackColor = True
        '
        'r_g_x
        '
        Me.r_g_x.Location = New System.Drawing.Point(461, 107)
        Me.r_g_x.Name = "r_g_x"
        Me.r_g_x.Size = New System.Drawing.Size(50, 20)
        Me.r_g_x.TabIndex = 113
        Me.r_g_x.Text = "0,00"
        '
        'e_r_x
        '
        Me.e_r_x.Location = New System.Drawing.Point(306, 107)
        Me.e_r_x.Name = "e_r_x"
        Me.e_r_x.Size = New System.Drawing.Size(50, 20)
        Me.e_r_x.TabIndex = 112
        Me.e_r_x.Text = "0,00"
        '
        'hh_x
        '
        Me.hh_x.Location = New System.Drawing.Point(207, 107)
        Me.hh_x.Mask = "00:00"
        Me.hh_x.Name = "hh_x"
        Me.hh_x.Size = New System.Drawing.Size(39, 20)
        Me.hh_x.TabIndex = 111
        Me.hh_x.Text = "0000"
        Me.hh_x.ValidatingType = GetType(Date)
        '
        'hd_x
        '
        Me.hd_x.Location = New System.Drawing.Point(136, 107)
        Me.hd_x.Mask = "00:00"
        Me.hd_x.Name = "hd_x"
        Me.hd_x.Size = New System.Drawing.Size(39, 20)
        Me.hd_x.TabIndex = 110
        Me.hd_x.Text = "0000"
        Me.hd_x.ValidatingType = GetType(Date)
        '
        'usa_x
        '
        Me.usa_x.AutoSize = True
        Me.usa_x.Location = New System.Drawing.Point(26, 107)
        Me.usa_x.Name = "usa_x"
        Me.usa_x.Size = New System.Drawing.Size(71, 17)
        Me.usa_x.TabIndex = 109
        Me.usa_x.Text = "Miercoles"
        Me.usa_x.UseVisualStyleBackColor = True
        '
        'r_g_j
        '
        Me.r_g_j.Location = New System.Drawing.Point(461, 133)
        Me.r_g_j.Name = "r_g_j"
        Me.r_g_j.Size = New System.Drawing.Size(50, 20)
        Me.r_g_j.TabIndex = 118
        Me.r_g_j.Text = "0,00"
        '
        'e_r_j
        '
        Me.e_r_j.Location = New System.Drawing.Point(306, 133)
        Me.e_r_j.Name = "e_r_j"
        Me.e_r_j.Size = New System.Drawing.Size(50, 20)
        Me.e_r_j.TabIndex = 117
        Me.e_r_j.Text = "0,00"
        '
        'hh_j
        '
        Me.hh_j.Location = New System.Drawing.Point(207, 133)
        Me.hh_j.Mask = "00:00"
        Me.hh_j.Name = "hh_j"
        Me.hh_j.Size = New System.Drawing.Size(39, 20)
        Me.hh_j.TabIndex = 116
        Me.hh_j.Text = "0000"
        Me.hh_j.ValidatingType = GetType(Date)
        '
        'hd_j
        '
        Me.hd_j.Location = New System.Drawing.Point(136, 133)
        Me.hd_j.Mask = "00:00"
        Me.hd_j.Name = "hd_j"
        Me.hd_j.Size = New System.Drawing.Size(39, 20)
        Me.hd_j.TabIndex = 115
        Me.hd_j.Text = "0000"
        Me.hd_j.ValidatingType = GetType(Date)
        '
        'usa_j
        '
        Me.usa_j.AutoSize = True
        Me.usa_j.Location = New System.Drawing.Point(26, 133)
        Me.usa_j.Name = "usa_j"
        Me.usa_j.Size = New System.Drawing.Size(60, 17)
        Me.usa_j.TabIndex = 114
        Me.usa_j.Text = "Jueves"
        Me.usa_j.UseVisualStyleBackColor = True
        '
        'r_g_v
        '
        Me.r_g_v.Location = New System.Drawing.Point(461, 159)
        Me.r_g_v.Name = "r_g_v"
        Me.r_g_v.Size = New System.Drawing.Size(50, 20)
        Me.r_g_v.TabIndex = 123
        Me.r_g_v.Text = "0,00"
        '
        'e_r_v
        '
        Me.e_r_v.Location = New System.Drawing.Point(306, 159)
        Me.e_r_v.Name = "e_r_v"
        Me.e_r_v.Size = New System.Drawing.Size(50, 20)
        Me.e_r_v.TabIndex = 122
        Me.e_r_v.Text = "0,00"
        '
        'hh_v
        '
        Me.hh_v.Location = New System.Drawing.Point(207, 159)
        Me.hh_v.Mask = "00:00"
        Me.hh_v.Name = "hh_v"
        Me.hh_v.Size = New System.Drawing.Size(39, 20)
        Me.hh_v.TabIndex = 121
        Me.hh_v.Text = "0000"
        Me.hh_v.ValidatingType = GetType(Date)
        '
        'hd_v
        '
        Me.hd_v.Location = New System.Drawing.Point(136, 159)
        Me.hd_v.Mask = "00:00"
        Me.hd_v.Name = "hd_v"
        Me.hd_v.Size = New System.Drawing.Size(39, 20)
        Me.hd_v.TabIndex = 120
        Me.hd_v.Text = "0000"
        Me.hd_v.ValidatingType = GetType(Date)
        '
        'usa_v
        '
        Me.usa_v.AutoSize = True
        Me.usa_v.Location = New System.Drawing.Point(26, 159)
        Me.usa_v.Name = "usa_v"
        Me.usa_v.Size = New System.Drawing.Size(61, 17)
        Me.usa_v.TabIndex = 119
        Me.usa_v.Text = "Viernes"
        Me.usa_v.UseVisualStyleBackColor = True
        '
        'r_g_s
        '
        Me.r_g_s.Location = New System.Drawing.Point(461, 185)
        Me.r_g_s.Name = "r_g_s"
        Me.r_g_s.Size = New System.Drawing.Size(50, 20)
        Me.r_g_s.TabIndex = 128
        Me.r_g_s.Text = "0,00"
        '
        'e_r_s
        '
        Me.e_r_s.Location = New System.Drawing.Point(306, 185)
        Me.e_r_s.Name = "e_r_s"
        Me.e_r_s.Size = New System.Drawing.Size(50, 20)
        Me.e_r_s.TabIndex = 127
        Me.e_r_s.Text = "0,00"
        '
        'hh_s
        '
        Me.hh_s.Location = New System.Drawing.Point(207, 185)
        Me.hh_s.Mask = "00:00"
        Me.hh_s.Name = "hh_s"
        Me.hh_s.Size = New System.Drawing.Size(39, 20)
        Me.hh_s.TabIndex = 126
        Me.hh_s.Text = "0000"
        Me.hh_s.ValidatingType = GetType(Date)
        '
        'hd_s
        '
        Me.hd_s.Location = New System.Drawing.Point(136, 185)
        Me.hd_s.Mask = "00:00"
        Me.hd_s.Name = "hd_s"
        Me.hd_s.Size = New System.Drawing.Size(39, 20)
        Me.hd_s.TabIndex = 125
        Me.hd_s.Text = "0000"
        Me.hd_s.ValidatingType = GetType(Date)
        '
        'usa_s
        '
        Me.usa_s.AutoSize = True
        Me.usa_s.Location = New System.Drawing.Point(26, 185)
        Me.usa_s.Name = "usa_s"
        Me.usa_s.Size = New System.Drawing.Size(63, 17)
        Me.usa_s.TabIndex = 124
        Me.usa_s.Text = "Sabado"
        Me.usa_s.UseVisualStyleBackColor = True
        '
        'r_g_d
        '
        Me.r_g_d.Location = New System.Drawing.Point(461, 211)
        Me.r_g_d.Name = "r_g_d"
        Me.r_g_d.Size = New System.Drawing.Size(50, 20)
        Me.r_g_d.TabIndex = 133
        Me.r_g_d.Text = "0,00"
        '
        'e_r_d
        '
        Me.e_r_d.Location = New System.Drawing.Point(306, 211)
        Me.e_r_d.Name = "e_r_d"
        Me.e_r_d.Size = New System.Drawing.Size(50, 20)
        Me.e_r_d.TabIndex = 132
        Me.e_r_d.Text = "0,00"
        '
        'hh_d
        '
        Me.hh_d.Location = New System.Drawing.Point(207, 211)
        Me.hh_d.Mask = "00:00"
        Me.hh_d.Name = "hh_d"
        Me.hh_d.Size = New System.Drawing.Size(39, 20)
        Me.hh_d.TabIndex = 131
        Me.hh_d.Text = "0000"
        Me.hh_d.ValidatingType = GetType(Date)
        '
        'hd_d
        '
        Me.hd_d.Location = New System.Drawing.Point(136, 211)
        Me.hd_d.Mask = "00:00"
        Me.hd_d.Name = "hd_d"
        Me.hd_d.Size = New System.Drawing.Size(39, 20)
        Me.hd_d.TabIndex = 130
        Me.hd_d.Text = "0000"
        Me.hd_d.ValidatingType = GetType(Date)
        '
        'usa_d
        '
        Me.usa_d.AutoSize = True
        Me.usa_d.Location = New System.Drawing.Point(26, 211)
        Me.usa_d.Name = "usa_d"
        Me.usa_d.Size = New System.Drawing.Size(68, 17)
        Me.usa_d.TabIndex = 129
        Me.usa_d.Text = "Domingo"
        Me.usa_d.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gainsboro
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(487, 274)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(97, 34)
        Me.Button1.TabIndex = 134
        Me.Button1.Text = "Cerrar"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gainsboro
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(26, 274)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(97, 34)
        Me.Button2.TabIndex = 135
        Me.Button2.Text = "Guardar"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'recargas_gratuitas
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(615, 320)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.r_g_d)
        Me.Controls.Add(Me.e_r_d)
        Me.Controls.Add(Me.hh_d)
        Me.Controls.Add(Me.hd_d)
        Me.Controls.Add(Me.usa_d)
        Me.Controls.Add(Me.r_g_s)
        Me.Controls.Add(Me.e_r_s)
        Me.Controls.Add(Me.hh_s)
        Me.Controls.Add(Me.hd_s)
        Me.Controls.Add(Me.usa_s)
        Me.Controls.Add(Me.r_g_v)
        Me.Controls.Add(Me.e_r_v)
        Me.Controls.Add(Me.hh_v)
        Me.Controls.Add(Me.hd_v)
        Me.Controls.Add(Me.usa_v)
        Me.Controls.Add(Me.r_g_j)
        Me.Controls.Add(Me.e_r_j)
        Me.Controls.Add(Me.hh_j)
        Me.Controls.Add(Me.hd_j)
        Me.Controls.Add(Me.usa_j)
        Me.Controls.Add(Me.r_g_x)
        Me.Controls.Add(Me.e_r_x)
        Me.Controls.Add(Me.hh_x)
        Me.Controls.Add(Me.hd_x)
        Me.Controls.Add(Me.usa_x)
        Me.Controls.Add(Me.r_g_m)
        Me.Controls.Add(Me.e_r_m)
        Me.Controls.Add(Me.hh_m)
        Me.Controls.Add(Me.hd_m)
        Me.Controls.Add(Me.usa_m)
        Me.Controls.Add(Me.r_g_l)
        Me.Controls.Add(Me.e_r_l)
        Me.Controls.Add(Me.hh_l)
        Me.Controls.Add(Me.hd_l)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.usa_l)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "recargas_gratuitas"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Recargas gratuitas"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents usa_l As CheckBox
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents hd_l As MaskedTextBox
    Friend WithEvents hh_l As MaskedTextBox
    Friend WithEvents r_g_l As TextBox
    Friend WithEvents e_r_l As TextBox
    Friend WithEvents r_g_m As TextBox
    Friend WithEvents e_r_m As TextBox
    Friend WithEvents hh_m As MaskedTextBox
    Friend WithEvents hd_m As MaskedTextBox
    Friend WithEvents usa_m As CheckBox
    Friend WithEvents r_g_x As TextBox
    Friend WithEvents e_r_x As TextBox
    Friend WithEvents hh_x As MaskedTextBox
    Friend WithEvents hd_x As MaskedTextBox
    Friend WithEvents usa_x As CheckBox
    Friend WithEvents r_g_j As TextBox
    Friend WithEvents e_r_j As TextBox
    Friend WithEvents hh_j As MaskedTextBox
    Friend WithEvents hd_j As MaskedTextBox
    Friend WithEvents usa_j As CheckBox
    Friend WithEvents r_g_v As TextBox
    Friend WithEvents e_r_v As TextBox
    Friend WithEvents hh_v As MaskedTextBox
    Friend WithEvents hd_v As MaskedTextBox
    Friend WithEvents usa_v As CheckBox
    Friend WithEvents r_g_s As TextBox
    Friend WithEvents e_r_s As TextBox
    Friend WithEvents hh_s As MaskedTextBox
    Friend WithEvents hd_s As MaskedTextBox
    Friend WithEvents usa_s As CheckBox
    Friend WithEvents r_g_d As TextBox
    Friend WithEvents e_r_d As TextBox
    Friend WithEvents hh_d As MaskedTextBox
    Friend WithEvents hd_d As MaskedTextBox
    Friend WithEvents usa_d As CheckBox
    Friend WithEvents Button1 As Button
    Friend WithEvents Button2 As Button
End Class
