<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class CrearBD
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(CrearBD))
        Me.pass = New System.Windows.Forms.TextBox()
        Me.serv = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ttabla = New System.Windows.Forms.Label()
        Me.PBc = New System.Windows.Forms.ProgressBar()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.rut = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.nbd = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.pbt = New System.Windows.Forms.ProgressBar()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.porccampo = New System.Windows.Forms.Label()
        Me.porctabla = New System.Windows.Forms.Label()
        Me.Campo = New System.Windows.Forms.Label()
        Me.Tabla = New System.Windows.Forms.Label()
        Me.consejo = New System.Windows.Forms.Panel()
        Me.consejo_text = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.usuario = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.port = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.c_e = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.p_e = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.consejo.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        'pass
        Me.pass.BackColor = System.Drawing.Color.LightCoral
        Me.pass.Location = New System.Drawing.Point(132, 123)
        Me.pass.Name = "pass"
        Me.pass.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.pass.Size = New System.Drawing.Size(104, 20)
        Me.pass.TabIndex = 31
        'serv
        Me.serv.ForeColor = System.Drawing.Color.Gray
        Me.serv.Location = New System.Drawing.Point(132, 19)
        Me.serv.Name = "serv"
        Me.serv.Size = New System.Drawing.Size(104, 20)
        Me.serv.TabIndex = 30
        Me.serv.Text = "localhost"
        'Label2
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.White
        Me.Label2.Location = New System.Drawing.Point(7, 126)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(99, 13)
        Me.Label2.TabIndex = 29
        Me.Label2.Text = "Password MySql"
        'Label1
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(7, 20)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(54, 13)
        Me.Label1.TabIndex = 28
        Me.Label1.Text = "Servidor"
        'ttabla
        Me.ttabla.AutoSize = True
        Me.ttabla.Location = New System.Drawing.Point(151, 123)
        Me.ttabla.Name = "ttabla"
        Me.ttabla.Size = New System.Drawing.Size(10, 13)
        Me.ttabla.TabIndex = 27
        Me.ttabla.Text = "."
        'PBc
        Me.PBc.Location = New System.Drawing.Point(31, 324)
        Me.PBc.Name = "PBc"
        Me.PBc.Size = New System.Drawing.Size(505, 10)
        Me.PBc.TabIndex = 25
        Me.PBc.Visible = False
        'Button1
        Me.Button1.BackColor = System.Drawing.Color.Gainsboro
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(8, 197)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(264, 38)
        Me.Button1.TabIndex = 24
        Me.Button1.Text = "Crear Base de Datos"
        Me.Button1.UseVisualStyleBackColor = False
        'rut
        Me.rut.ForeColor = System.Drawing.SystemColors.ControlDarkDark
        Me.rut.Location = New System.Drawing.Point(132, 149)
        Me.rut.Name = "rut"
        Me.rut.Size = New System.Drawing.Size(140, 20)
        Me.rut.TabIndex = 33
        Me.rut.Text = "c:\infodtpv2\"
        'Label9
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.White
        Me.Label9.Location = New System.Drawing.Point(5, 149)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(127, 45)
        Me.Label9.TabIndex = 32
        Me.Label9.Text = "Ruta Compartida BD Huellas"
        'Button8
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.Location = New System.Drawing.Point(375, 418)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(147, 23)
        Me.Button8.TabIndex = 34
        Me.Button8.Text = "Añadir datos Demo a la BD"
        Me.Button8.UseVisualStyleBackColor = True
        Me.Button8.Visible = False
        'CheckBox1
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.ForeColor = System.Drawing.Color.White
        Me.CheckBox1.Location = New System.Drawing.Point(328, 12)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(147, 17)
        Me.CheckBox1.TabIndex = 35
        Me.CheckBox1.Text = "Solo Memorizar Password"
        Me.CheckBox1.UseVisualStyleBackColor = False
        'nbd
        Me.nbd.ForeColor = System.Drawing.Color.Gray
        Me.nbd.Location = New System.Drawing.Point(132, 71)
        Me.nbd.Name = "nbd"
        Me.nbd.Size = New System.Drawing.Size(104, 20)
        Me.nbd.TabIndex = 37
        Me.nbd.Text = "D_TPV"
        'Label3
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(7, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(119, 13)
        Me.Label3.TabIndex = 36
        Me.Label3.Text = "Nombre Base Datos"
        'pbt
        Me.pbt.Location = New System.Drawing.Point(31, 290)
        Me.pbt.Name = "pbt"
        Me.pbt.Size = New System.Drawing.Size(505, 10)
        Me.pbt.TabIndex = 38
        Me.pbt.Visible = False
        'Label4
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.White
        Me.Label4.Location = New System.Drawing.Point(28, 272)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(94, 13)
        Me.Label4.TabIndex = 39
        Me.Label4.Text = "Creando Tabla:"
        Me.Label4.Visible = False
        'Label5
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(28, 308)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(100, 13)
        Me.Label5.TabIndex = 40
        Me.Label5.Text = "Creando Campo:"
        Me.Label5.Visible = False
        'Label6
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(564, 288)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(16, 13)
        Me.Label6.TabIndex = 41
        Me.Label6.Text = "%"
        Me.Label6.Visible = False
        'Label7
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(564, 324)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(16, 13)
        Me.Label7.TabIndex = 42
        Me.Label7.Text = "%"
        Me.Label7.Visible = False
        'porccampo
        Me.porccampo.AutoSize = True
        Me.porccampo.BackColor = System.Drawing.Color.Transparent
        Me.porccampo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.porccampo.ForeColor = System.Drawing.Color.White
        Me.porccampo.Location = New System.Drawing.Point(542, 324)
        Me.porccampo.Name = "porccampo"
        Me.porccampo.Size = New System.Drawing.Size(13, 13)
        Me.porccampo.TabIndex = 43
        Me.porccampo.Text = "0"
        Me.porccampo.Visible = False
        'porctabla
        Me.porctabla.AutoSize = True
        Me.porctabla.BackColor = System.Drawing.Color.Transparent
        Me.porctabla.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.porctabla.ForeColor = System.Drawing.Color.White
        Me.porctabla.Location = New System.Drawing.Point(542, 288)
        Me.porctabla.Name = "porctabla"
        Me.porctabla.Size = New System.Drawing.Size(13, 13)
        Me.porctabla.TabIndex = 44
        Me.porctabla.Text = "0"
        Me.porctabla.Visible = False
        'Campo
        Me.Campo.AutoSize = True
        Me.Campo.BackColor = System.Drawing.Color.Transparent
        Me.Campo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Campo.ForeColor = System.Drawing.Color.White
        Me.Campo.Location = New System.Drawing.Point(129, 308)
        Me.Campo.Name = "Campo"
        Me.Campo.Size = New System.Drawing.Size(15, 13)
        Me.Campo.TabIndex = 46
        Me.Campo.Text = "--"
        Me.Campo.Visible = False
        'Tabla
        Me.Tabla.AutoSize = True
        Me.Tabla.BackColor = System.Drawing.Color.Transparent
        Me.Tabla.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Tabla.ForeColor = System.Drawing.Color.White
        Me.Tabla.Location = New System.Drawing.Point(129, 272)
        Me.Tabla.Name = "Tabla"
        Me.Tabla.Size = New System.Drawing.Size(15, 13)
        Me.Tabla.TabIndex = 45
        Me.Tabla.Text = "--"
        Me.Tabla.Visible = False
        'consejo
        Me.consejo.BackColor = System.Drawing.Color.White
        Me.consejo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.consejo.Controls.Add(Me.consejo_text)
        Me.consejo.Controls.Add(Me.Label8)
        Me.consejo.Location = New System.Drawing.Point(31, 345)
        Me.consejo.Name = "consejo"
        Me.consejo.Size = New System.Drawing.Size(504, 67)
        Me.consejo.TabIndex = 47
        'consejo_text
        Me.consejo_text.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.consejo_text.ForeColor = System.Drawing.Color.Black
        Me.consejo_text.Location = New System.Drawing.Point(3, 21)
        Me.consejo_text.Name = "consejo_text"
        Me.consejo_text.Size = New System.Drawing.Size(496, 41)
        Me.consejo_text.TabIndex = 49
        Me.consejo_text.Text = resources.GetString("consejo_text.Text")
        Me.consejo_text.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        'Label8
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(215, 3)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(56, 13)
        Me.Label8.TabIndex = 48
        Me.Label8.Text = "Consejo:"
        'usuario
        Me.usuario.Location = New System.Drawing.Point(132, 97)
        Me.usuario.Name = "usuario"
        Me.usuario.Size = New System.Drawing.Size(104, 20)
        Me.usuario.TabIndex = 49
        Me.usuario.Text = "root"
        'Label10
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(7, 100)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(50, 13)
        Me.Label10.TabIndex = 48
        Me.Label10.Text = "Usuario"
        'CheckBox2
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox2.ForeColor = System.Drawing.Color.White
        Me.CheckBox2.Location = New System.Drawing.Point(328, 35)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(154, 17)
        Me.CheckBox2.TabIndex = 50
        Me.CheckBox2.Text = "No incluir datos de muestra"
        Me.CheckBox2.UseVisualStyleBackColor = False
        'CheckBox3
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox3.ForeColor = System.Drawing.Color.White
        Me.CheckBox3.Location = New System.Drawing.Point(328, 58)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(238, 17)
        Me.CheckBox3.TabIndex = 51
        Me.CheckBox3.Text = "No crear Base de Datos, solo Tablas ( Web )"
        Me.CheckBox3.UseVisualStyleBackColor = False
        'Label11
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(74, 178)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(140, 16)
        Me.Label11.TabIndex = 52
        Me.Label11.Text = "Espere por favor ..."
        Me.Label11.Visible = False
        'port
        Me.port.ForeColor = System.Drawing.Color.Gray
        Me.port.Location = New System.Drawing.Point(132, 45)
        Me.port.Name = "port"
        Me.port.Size = New System.Drawing.Size(33, 20)
        Me.port.TabIndex = 54
        Me.port.Text = "3306"
        'Label12
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.White
        Me.Label12.Location = New System.Drawing.Point(7, 46)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(44, 13)
        Me.Label12.TabIndex = 53
        Me.Label12.Text = "Puerto"
        'Button2
        Me.Button2.BackColor = System.Drawing.Color.Gainsboro
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(242, 123)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(20, 20)
        Me.Button2.TabIndex = 55
        Me.Button2.Text = "?"
        Me.Button2.UseVisualStyleBackColor = False
        'Button3
        Me.Button3.BackColor = System.Drawing.Color.Gainsboro
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(24, 81)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(227, 39)
        Me.Button3.TabIndex = 56
        Me.Button3.Text = "Identificacion web"
        Me.Button3.UseVisualStyleBackColor = False
        'c_e
        Me.c_e.Location = New System.Drawing.Point(147, 26)
        Me.c_e.Name = "c_e"
        Me.c_e.Size = New System.Drawing.Size(104, 20)
        Me.c_e.TabIndex = 60
        'Label13
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(22, 29)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(84, 13)
        Me.Label13.TabIndex = 59
        Me.Label13.Text = "Cod. empresa"
        'p_e
        Me.p_e.BackColor = System.Drawing.Color.White
        Me.p_e.Location = New System.Drawing.Point(147, 52)
        Me.p_e.Name = "p_e"
        Me.p_e.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.p_e.Size = New System.Drawing.Size(104, 20)
        Me.p_e.TabIndex = 58
        'Label14
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.White
        Me.Label14.Location = New System.Drawing.Point(22, 55)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(89, 13)
        Me.Label14.TabIndex = 57
        Me.Label14.Text = "Pass. empresa"
        'GroupBox1
        Me.GroupBox1.Controls.Add(Me.c_e)
        Me.GroupBox1.Controls.Add(Me.Label13)
        Me.GroupBox1.Controls.Add(Me.p_e)
        Me.GroupBox1.Controls.Add(Me.Label14)
        Me.GroupBox1.Controls.Add(Me.Button3)
        Me.GroupBox1.Location = New System.Drawing.Point(304, 100)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(276, 145)
        Me.GroupBox1.TabIndex = 61
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "BBDD Web"
        'CrearBD
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.DimGray
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(583, 448)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.port)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.usuario)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.consejo)
        Me.Controls.Add(Me.Campo)
        Me.Controls.Add(Me.Tabla)
        Me.Controls.Add(Me.porctabla)
        Me.Controls.Add(Me.porccampo)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.pbt)
        Me.Controls.Add(Me.nbd)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.rut)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.pass)
        Me.Controls.Add(Me.serv)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ttabla)
        Me.Controls.Add(Me.PBc)
        Me.DoubleBuffered = True
        Me.ForeColor = System.Drawing.Color.White
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "CrearBD"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Crear Base de Datos"
        Me.consejo.ResumeLayout(False)
        Me.consejo.PerformLayout()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents pass As System.Windows.Forms.TextBox
    Friend WithEvents serv As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ttabla As System.Windows.Forms.Label
    Friend WithEvents PBc As System.Windows.Forms.ProgressBar
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents rut As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents nbd As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents pbt As System.Windows.Forms.ProgressBar
End Class
