<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class alta_TPVs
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
        Me.guarsec = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.descseccion = New System.Windows.Forms.TextBox()
        Me.codseccion = New System.Windows.Forms.TextBox()
        Me.depsec = New System.Windows.Forms.ComboBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.ComboBox2 = New System.Windows.Forms.ComboBox()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.n_max_tpv = New System.Windows.Forms.Label()
        Me.Label83 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.eur_punt = New System.Windows.Forms.TextBox()
        Me.es_Serv_bolsa = New System.Windows.Forms.CheckBox()
        Me.es_tpv_usa_bolsa = New System.Windows.Forms.CheckBox()
        Me.aviso_version = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'guarsec
        '
        Me.guarsec.BackColor = System.Drawing.Color.Gainsboro
        Me.guarsec.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.guarsec.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.guarsec.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.guarsec.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.guarsec.Location = New System.Drawing.Point(12, 266)
        Me.guarsec.Name = "guarsec"
        Me.guarsec.Size = New System.Drawing.Size(129, 32)
        Me.guarsec.TabIndex = 27
        Me.guarsec.Text = "Guardar"
        Me.guarsec.UseVisualStyleBackColor = False
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(7, 87)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 13)
        Me.Label3.TabIndex = 20
        Me.Label3.Text = "Descripcion TPV"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(7, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(64, 13)
        Me.Label2.TabIndex = 19
        Me.Label2.Text = "Codigo TPV"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(7, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 13)
        Me.Label1.TabIndex = 18
        Me.Label1.Text = "Local"
        '
        'descseccion
        '
        Me.descseccion.Location = New System.Drawing.Point(10, 103)
        Me.descseccion.Name = "descseccion"
        Me.descseccion.Size = New System.Drawing.Size(235, 20)
        Me.descseccion.TabIndex = 17
        '
        'codseccion
        '
        Me.codseccion.Enabled = False
        Me.codseccion.Location = New System.Drawing.Point(10, 64)
        Me.codseccion.Name = "codseccion"
        Me.codseccion.Size = New System.Drawing.Size(79, 20)
        Me.codseccion.TabIndex = 16
        '
        'depsec
        '
        Me.depsec.FormattingEnabled = True
        Me.depsec.Location = New System.Drawing.Point(10, 24)
        Me.depsec.Name = "depsec"
        Me.depsec.Size = New System.Drawing.Size(235, 21)
        Me.depsec.TabIndex = 15
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(469, 49)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(112, 13)
        Me.Label7.TabIndex = 31
        Me.Label7.Text = "% Dto VIP por defecto"
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(484, 65)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(55, 20)
        Me.TextBox1.TabIndex = 30
        Me.TextBox1.Text = "0"
        '
        'ComboBox2
        '
        Me.ComboBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox2.FormattingEnabled = True
        Me.ComboBox2.Location = New System.Drawing.Point(267, 65)
        Me.ComboBox2.Name = "ComboBox2"
        Me.ComboBox2.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox2.TabIndex = 33
        '
        'ComboBox1
        '
        Me.ComboBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Items.AddRange(New Object() {"Seleccionar Tarifa", "Tarifa 1", "Tarifa 2", "Tarifa 3", "Tarifa 4", "Tarifa 5", "Tarifa 6", "Tarifa 7", "Tarifa 8", "Tarifa 9"})
        Me.ComboBox1.Location = New System.Drawing.Point(124, 65)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(121, 20)
        Me.ComboBox1.TabIndex = 32
        Me.ComboBox1.Text = "Seleccionar Tarifa"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(121, 49)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(91, 13)
        Me.Label8.TabIndex = 34
        Me.Label8.Text = "Tarifa por defecto"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(264, 48)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(142, 13)
        Me.Label9.TabIndex = 35
        Me.Label9.Text = "Familia Principal  por defecto"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(7, 208)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(94, 13)
        Me.Label10.TabIndex = 36
        Me.Label10.Text = "Espere por favor..."
        Me.Label10.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gainsboro
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(496, 266)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(112, 32)
        Me.Button2.TabIndex = 37
        Me.Button2.Text = "Cerrar"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'n_max_tpv
        '
        Me.n_max_tpv.AutoSize = True
        Me.n_max_tpv.BackColor = System.Drawing.Color.White
        Me.n_max_tpv.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.n_max_tpv.Location = New System.Drawing.Point(374, 24)
        Me.n_max_tpv.Name = "n_max_tpv"
        Me.n_max_tpv.Size = New System.Drawing.Size(47, 15)
        Me.n_max_tpv.TabIndex = 114
        Me.n_max_tpv.Text = "Ilimitado"
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.BackColor = System.Drawing.Color.White
        Me.Label83.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label83.Location = New System.Drawing.Point(267, 24)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(107, 15)
        Me.Label83.TabIndex = 113
        Me.Label83.Text = "Nº Maximo de TPV´s"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(264, 88)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(191, 13)
        Me.Label4.TabIndex = 116
        Me.Label4.Text = "Euros a Consumir para obtener 1 punto"
        '
        'eur_punt
        '
        Me.eur_punt.Location = New System.Drawing.Point(267, 104)
        Me.eur_punt.Name = "eur_punt"
        Me.eur_punt.Size = New System.Drawing.Size(33, 20)
        Me.eur_punt.TabIndex = 115
        Me.eur_punt.Text = "10"
        '
        'es_Serv_bolsa
        '
        Me.es_Serv_bolsa.AutoSize = True
        Me.es_Serv_bolsa.Location = New System.Drawing.Point(10, 143)
        Me.es_Serv_bolsa.Name = "es_Serv_bolsa"
        Me.es_Serv_bolsa.Size = New System.Drawing.Size(182, 17)
        Me.es_Serv_bolsa.TabIndex = 122
        Me.es_Serv_bolsa.Text = "Esta TPV es el Servidor de Bolsa"
        Me.es_Serv_bolsa.UseVisualStyleBackColor = True
        '
        'es_tpv_usa_bolsa
        '
        Me.es_tpv_usa_bolsa.AutoSize = True
        Me.es_tpv_usa_bolsa.Location = New System.Drawing.Point(10, 166)
        Me.es_tpv_usa_bolsa.Name = "es_tpv_usa_bolsa"
        Me.es_tpv_usa_bolsa.Size = New System.Drawing.Size(150, 17)
        Me.es_tpv_usa_bolsa.TabIndex = 121
        Me.es_tpv_usa_bolsa.Text = "Esta TPV trabaja en Bolsa"
        Me.es_tpv_usa_bolsa.UseVisualStyleBackColor = True
        '
        'aviso_version
        '
        Me.aviso_version.BackColor = System.Drawing.Color.MistyRose
        Me.aviso_version.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.aviso_version.Location = New System.Drawing.Point(12, 230)
        Me.aviso_version.Name = "aviso_version"
        Me.aviso_version.Size = New System.Drawing.Size(596, 24)
        Me.aviso_version.TabIndex = 172
        Me.aviso_version.Text = "Parte de las Opciones de esta ventana No estan hablilitadas porque su tipo de lic" & _
    "encia no permite utilizarlas."
        Me.aviso_version.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.aviso_version.Visible = False
        '
        'alta_tpvs
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(620, 307)
        Me.Controls.Add(Me.aviso_version)
        Me.Controls.Add(Me.es_Serv_bolsa)
        Me.Controls.Add(Me.es_tpv_usa_bolsa)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.eur_punt)
        Me.Controls.Add(Me.n_max_tpv)
        Me.Controls.Add(Me.Label83)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.ComboBox2)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.guarsec)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.descseccion)
        Me.Controls.Add(Me.codseccion)
        Me.Controls.Add(Me.depsec)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "alta_tpvs"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     TPV´s"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents guarsec As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents descseccion As System.Windows.Forms.TextBox
    Friend WithEvents codseccion As System.Windows.Forms.TextBox
    Friend WithEvents depsec As System.Windows.Forms.ComboBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents n_max_tpv As System.Windows.Forms.Label
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents eur_punt As System.Windows.Forms.TextBox
    Friend WithEvents es_Serv_bolsa As System.Windows.Forms.CheckBox
    Friend WithEvents es_tpv_usa_bolsa As System.Windows.Forms.CheckBox
    Friend WithEvents aviso_version As System.Windows.Forms.Label
End Class
