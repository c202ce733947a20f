<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Ofertas_vip
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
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
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Ofertas_vip))
        Me.sigart = New System.Windows.Forms.Button()
        Me.antart = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.cantidad = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.id = New System.Windows.Forms.Label()
        Me.caducidad = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.f_fin = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.f_inicio = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.cardis = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.simbolo = New System.Windows.Forms.Label()
        Me.descuento = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.descripcion = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.condiciones = New System.Windows.Forms.Label()
        Me.detalles = New System.Windows.Forms.Label()
        Me.vipis = New System.Windows.Forms.Label()
        Me.precio_oferta = New System.Windows.Forms.Label()
        Me.precio_normal = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.titulo_1 = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'sigart
        '
        Me.sigart.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sigart.Image = CType(resources.GetObject("sigart.Image"), System.Drawing.Image)
        Me.sigart.Location = New System.Drawing.Point(767, 378)
        Me.sigart.Name = "sigart"
        Me.sigart.Size = New System.Drawing.Size(70, 70)
        Me.sigart.TabIndex = 106
        Me.sigart.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.sigart.UseVisualStyleBackColor = True
        '
        'antart
        '
        Me.antart.Enabled = False
        Me.antart.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.antart.Image = CType(resources.GetObject("antart.Image"), System.Drawing.Image)
        Me.antart.Location = New System.Drawing.Point(617, 378)
        Me.antart.Name = "antart"
        Me.antart.Size = New System.Drawing.Size(70, 70)
        Me.antart.TabIndex = 105
        Me.antart.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.antart.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(-3, 457)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(284, 70)
        Me.Button2.TabIndex = 108
        Me.Button2.Text = "Atras"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'cantidad
        '
        Me.cantidad.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cantidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cantidad.Location = New System.Drawing.Point(693, 396)
        Me.cantidad.Name = "cantidad"
        Me.cantidad.Size = New System.Drawing.Size(68, 49)
        Me.cantidad.TabIndex = 109
        Me.cantidad.Text = "1"
        Me.cantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.PictureBox2)
        Me.Panel1.Controls.Add(Me.Label4)
        Me.Panel1.Controls.Add(Me.id)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.caducidad)
        Me.Panel1.Controls.Add(Me.Label22)
        Me.Panel1.Controls.Add(Me.cantidad)
        Me.Panel1.Controls.Add(Me.f_fin)
        Me.Panel1.Controls.Add(Me.Label18)
        Me.Panel1.Controls.Add(Me.sigart)
        Me.Panel1.Controls.Add(Me.antart)
        Me.Panel1.Controls.Add(Me.f_inicio)
        Me.Panel1.Controls.Add(Me.Label20)
        Me.Panel1.Controls.Add(Me.cardis)
        Me.Panel1.Controls.Add(Me.Label16)
        Me.Panel1.Controls.Add(Me.simbolo)
        Me.Panel1.Controls.Add(Me.descuento)
        Me.Panel1.Controls.Add(Me.Label13)
        Me.Panel1.Controls.Add(Me.descripcion)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.Label5)
        Me.Panel1.Controls.Add(Me.condiciones)
        Me.Panel1.Controls.Add(Me.detalles)
        Me.Panel1.Controls.Add(Me.vipis)
        Me.Panel1.Controls.Add(Me.precio_oferta)
        Me.Panel1.Controls.Add(Me.precio_normal)
        Me.Panel1.Controls.Add(Me.Label3)
        Me.Panel1.Controls.Add(Me.Label2)
        Me.Panel1.Controls.Add(Me.Label1)
        Me.Panel1.Controls.Add(Me.titulo_1)
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(876, 541)
        Me.Panel1.TabIndex = 110
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(340, 457)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(184, 70)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 137
        Me.PictureBox2.TabStop = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(699, 374)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(48, 18)
        Me.Label4.TabIndex = 136
        Me.Label4.Text = "Cant."
        '
        'id
        '
        Me.id.AutoSize = True
        Me.id.Location = New System.Drawing.Point(334, 164)
        Me.id.Name = "id"
        Me.id.Size = New System.Drawing.Size(15, 13)
        Me.id.TabIndex = 111
        Me.id.Text = "id"
        '
        'caducidad
        '
        Me.caducidad.AutoSize = True
        Me.caducidad.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.caducidad.ForeColor = System.Drawing.Color.Black
        Me.caducidad.Location = New System.Drawing.Point(731, 341)
        Me.caducidad.Name = "caducidad"
        Me.caducidad.Size = New System.Drawing.Size(19, 20)
        Me.caducidad.TabIndex = 135
        Me.caducidad.Text = "0"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(616, 341)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(97, 18)
        Me.Label22.TabIndex = 134
        Me.Label22.Text = "Caducidad :"
        '
        'f_fin
        '
        Me.f_fin.AutoSize = True
        Me.f_fin.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.f_fin.ForeColor = System.Drawing.Color.Black
        Me.f_fin.Location = New System.Drawing.Point(731, 321)
        Me.f_fin.Name = "f_fin"
        Me.f_fin.Size = New System.Drawing.Size(19, 20)
        Me.f_fin.TabIndex = 133
        Me.f_fin.Text = "0"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(616, 321)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(92, 18)
        Me.Label18.TabIndex = 132
        Me.Label18.Text = "Fecha Fin :"
        '
        'f_inicio
        '
        Me.f_inicio.AutoSize = True
        Me.f_inicio.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.f_inicio.ForeColor = System.Drawing.Color.Black
        Me.f_inicio.Location = New System.Drawing.Point(731, 300)
        Me.f_inicio.Name = "f_inicio"
        Me.f_inicio.Size = New System.Drawing.Size(19, 20)
        Me.f_inicio.TabIndex = 131
        Me.f_inicio.Text = "0"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(616, 300)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(109, 18)
        Me.Label20.TabIndex = 130
        Me.Label20.Text = "Fecha Inicio :"
        '
        'cardis
        '
        Me.cardis.AutoSize = True
        Me.cardis.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cardis.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.cardis.Location = New System.Drawing.Point(731, 280)
        Me.cardis.Name = "cardis"
        Me.cardis.Size = New System.Drawing.Size(19, 20)
        Me.cardis.TabIndex = 129
        Me.cardis.Text = "0"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.DarkGoldenrod
        Me.Label16.Location = New System.Drawing.Point(616, 280)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(70, 20)
        Me.Label16.TabIndex = 128
        Me.Label16.Text = "Cardis :"
        '
        'simbolo
        '
        Me.simbolo.AutoSize = True
        Me.simbolo.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.simbolo.ForeColor = System.Drawing.Color.Black
        Me.simbolo.Location = New System.Drawing.Point(781, 217)
        Me.simbolo.Name = "simbolo"
        Me.simbolo.Size = New System.Drawing.Size(19, 20)
        Me.simbolo.TabIndex = 127
        Me.simbolo.Text = "€"
        '
        'descuento
        '
        Me.descuento.AutoSize = True
        Me.descuento.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.descuento.ForeColor = System.Drawing.Color.Black
        Me.descuento.Location = New System.Drawing.Point(731, 218)
        Me.descuento.Name = "descuento"
        Me.descuento.Size = New System.Drawing.Size(44, 20)
        Me.descuento.TabIndex = 126
        Me.descuento.Text = "0,00"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(616, 218)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(94, 18)
        Me.Label13.TabIndex = 125
        Me.Label13.Text = "Descuento:"
        '
        'descripcion
        '
        Me.descripcion.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.descripcion.ForeColor = System.Drawing.Color.Black
        Me.descripcion.Location = New System.Drawing.Point(337, 75)
        Me.descripcion.Name = "descripcion"
        Me.descripcion.Size = New System.Drawing.Size(501, 102)
        Me.descripcion.TabIndex = 124
        Me.descripcion.Text = "Descripcion de la Oferta"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(9, 183)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(53, 13)
        Me.Label10.TabIndex = 123
        Me.Label10.Text = "Detalles"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(9, 351)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(76, 13)
        Me.Label5.TabIndex = 122
        Me.Label5.Text = "Condiciones"
        '
        'condiciones
        '
        Me.condiciones.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.condiciones.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.condiciones.ForeColor = System.Drawing.Color.Black
        Me.condiciones.Location = New System.Drawing.Point(9, 366)
        Me.condiciones.Name = "condiciones"
        Me.condiciones.Size = New System.Drawing.Size(578, 89)
        Me.condiciones.TabIndex = 121
        Me.condiciones.Text = "Descripcion de la Oferta"
        '
        'detalles
        '
        Me.detalles.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.detalles.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.detalles.ForeColor = System.Drawing.Color.Black
        Me.detalles.Location = New System.Drawing.Point(9, 198)
        Me.detalles.Name = "detalles"
        Me.detalles.Size = New System.Drawing.Size(578, 141)
        Me.detalles.TabIndex = 120
        Me.detalles.Text = "Descripcion de la Oferta"
        '
        'vipis
        '
        Me.vipis.AutoSize = True
        Me.vipis.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.vipis.ForeColor = System.Drawing.Color.OliveDrab
        Me.vipis.Location = New System.Drawing.Point(731, 259)
        Me.vipis.Name = "vipis"
        Me.vipis.Size = New System.Drawing.Size(19, 20)
        Me.vipis.TabIndex = 119
        Me.vipis.Text = "0"
        '
        'precio_oferta
        '
        Me.precio_oferta.AutoSize = True
        Me.precio_oferta.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.precio_oferta.ForeColor = System.Drawing.Color.Red
        Me.precio_oferta.Location = New System.Drawing.Point(731, 237)
        Me.precio_oferta.Name = "precio_oferta"
        Me.precio_oferta.Size = New System.Drawing.Size(49, 24)
        Me.precio_oferta.TabIndex = 118
        Me.precio_oferta.Text = "0,00"
        '
        'precio_normal
        '
        Me.precio_normal.AutoSize = True
        Me.precio_normal.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.precio_normal.ForeColor = System.Drawing.Color.Black
        Me.precio_normal.Location = New System.Drawing.Point(731, 198)
        Me.precio_normal.Name = "precio_normal"
        Me.precio_normal.Size = New System.Drawing.Size(44, 20)
        Me.precio_normal.TabIndex = 117
        Me.precio_normal.Text = "0,00"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.OliveDrab
        Me.Label3.Location = New System.Drawing.Point(616, 259)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(58, 20)
        Me.Label3.TabIndex = 116
        Me.Label3.Text = "Vipis :"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(616, 239)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(102, 18)
        Me.Label2.TabIndex = 115
        Me.Label2.Text = "PVP Oferta :"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(616, 198)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(105, 18)
        Me.Label1.TabIndex = 114
        Me.Label1.Text = "PVP Normal:"
        '
        'titulo_1
        '
        Me.titulo_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.titulo_1.ForeColor = System.Drawing.Color.Black
        Me.titulo_1.Location = New System.Drawing.Point(370, 9)
        Me.titulo_1.Name = "titulo_1"
        Me.titulo_1.Size = New System.Drawing.Size(501, 66)
        Me.titulo_1.TabIndex = 113
        Me.titulo_1.Text = "Titulo de Descripcion"
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(9, 9)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(307, 168)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 112
        Me.PictureBox1.TabStop = False
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(585, 457)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(275, 70)
        Me.Button1.TabIndex = 111
        Me.Button1.Text = "Añadir"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Ofertas_vip
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(901, 560)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Ofertas_vip"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Ofertas VIP ONE CARD"
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents sigart As System.Windows.Forms.Button
    Friend WithEvents antart As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents cantidad As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents detalles As System.Windows.Forms.Label
    Friend WithEvents vipis As System.Windows.Forms.Label
    Friend WithEvents precio_oferta As System.Windows.Forms.Label
    Friend WithEvents precio_normal As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents titulo_1 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents caducidad As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents f_fin As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents f_inicio As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents cardis As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents simbolo As System.Windows.Forms.Label
    Friend WithEvents descuento As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents descripcion As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents condiciones As System.Windows.Forms.Label
    Friend WithEvents id As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
End Class
