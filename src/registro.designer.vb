<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class registro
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(registro))
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.anmaquina = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.nserie = New System.Windows.Forms.TextBox()
        Me.nmaquina = New System.Windows.Forms.TextBox()
        Me.registradoa = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.standart = New System.Windows.Forms.Label()
        Me.version = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.email = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.id_lic = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.tipo_licencia = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Basic = New System.Windows.Forms.Label()
        Me.professional = New System.Windows.Forms.Label()
        Me.RENT = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Buttoncompra = New System.Windows.Forms.Button()
        Me.Buttonupgrade = New System.Windows.Forms.Button()
        Me.rent2 = New System.Windows.Forms.Label()
        Me.professional2 = New System.Windows.Forms.Label()
        Me.basic2 = New System.Windows.Forms.Label()
        Me.standart2 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.Label4.Location = New System.Drawing.Point(44, 545)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(337, 12)
        Me.Label4.TabIndex = 95
        Me.Label4.Text = "Todos los Derechos Registrados por VelneNix Biometria  ©  2022"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 24.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Red
        Me.Label12.Location = New System.Drawing.Point(457, 102)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(0, 37)
        Me.Label12.TabIndex = 108
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Arial", 6.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.White
        Me.Label13.Location = New System.Drawing.Point(208, 54)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(134, 10)
        Me.Label13.TabIndex = 107
        Me.Label13.Text = "Velnenix Terminal Punto de Venta"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gainsboro
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Location = New System.Drawing.Point(81, 384)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(278, 25)
        Me.Button3.TabIndex = 102
        Me.Button3.Text = "Version de Prueba de 30 dias "
        Me.Button3.UseVisualStyleBackColor = False
        '
        'anmaquina
        '
        Me.anmaquina.AutoSize = True
        Me.anmaquina.Location = New System.Drawing.Point(121, 142)
        Me.anmaquina.Name = "anmaquina"
        Me.anmaquina.Size = New System.Drawing.Size(39, 13)
        Me.anmaquina.TabIndex = 101
        Me.anmaquina.Text = "Label8"
        Me.anmaquina.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gainsboro
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(282, 468)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(77, 26)
        Me.Button2.TabIndex = 100
        Me.Button2.Text = "Salir"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gainsboro
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(81, 257)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(278, 42)
        Me.Button1.TabIndex = 99
        Me.Button1.Text = "Activar Licencia " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " ( D-TPV Basic, D-TPV Standart, D-TPV Professional)"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'nserie
        '
        Me.nserie.Location = New System.Drawing.Point(76, 220)
        Me.nserie.Name = "nserie"
        Me.nserie.Size = New System.Drawing.Size(287, 20)
        Me.nserie.TabIndex = 98
        Me.nserie.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'nmaquina
        '
        Me.nmaquina.Location = New System.Drawing.Point(76, 181)
        Me.nmaquina.Name = "nmaquina"
        Me.nmaquina.Size = New System.Drawing.Size(287, 20)
        Me.nmaquina.TabIndex = 97
        Me.nmaquina.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'registradoa
        '
        Me.registradoa.Location = New System.Drawing.Point(76, 142)
        Me.registradoa.Name = "registradoa"
        Me.registradoa.Size = New System.Drawing.Size(286, 20)
        Me.registradoa.TabIndex = 96
        Me.registradoa.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(76, 204)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(290, 13)
        Me.Label6.TabIndex = 94
        Me.Label6.Text = "Numero de Serie:"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.White
        Me.Label5.Location = New System.Drawing.Point(76, 165)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(291, 13)
        Me.Label5.TabIndex = 93
        Me.Label5.Text = "Numero de Maquina:"
        Me.Label5.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label7
        '
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.White
        Me.Label7.Location = New System.Drawing.Point(75, 126)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(287, 13)
        Me.Label7.TabIndex = 92
        Me.Label7.Text = "Registrado a: (Obligatorio)"
        Me.Label7.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'standart
        '
        Me.standart.AutoSize = True
        Me.standart.BackColor = System.Drawing.Color.White
        Me.standart.Location = New System.Drawing.Point(12, 266)
        Me.standart.Name = "standart"
        Me.standart.Size = New System.Drawing.Size(45, 13)
        Me.standart.TabIndex = 89
        Me.standart.Text = "standart"
        Me.standart.Visible = False
        '
        'version
        '
        Me.version.AutoSize = True
        Me.version.BackColor = System.Drawing.Color.Transparent
        Me.version.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.version.ForeColor = System.Drawing.Color.White
        Me.version.Location = New System.Drawing.Point(322, 66)
        Me.version.Name = "version"
        Me.version.Size = New System.Drawing.Size(11, 13)
        Me.version.TabIndex = 88
        Me.version.Text = "-"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.White
        Me.Label1.Location = New System.Drawing.Point(279, 66)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 13)
        Me.Label1.TabIndex = 87
        Me.Label1.Text = "Version"
        '
        'email
        '
        Me.email.Location = New System.Drawing.Point(76, 103)
        Me.email.Name = "email"
        Me.email.Size = New System.Drawing.Size(286, 20)
        Me.email.TabIndex = 110
        Me.email.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label10
        '
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.White
        Me.Label10.Location = New System.Drawing.Point(403, 217)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(429, 13)
        Me.Label10.TabIndex = 109
        Me.Label10.Text = "Email:"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label15
        '
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.White
        Me.Label15.Location = New System.Drawing.Point(142, 365)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(168, 14)
        Me.Label15.TabIndex = 111
        Me.Label15.Text = "Introduzca Email y Empresa"
        Me.Label15.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'id_lic
        '
        Me.id_lic.Location = New System.Drawing.Point(496, 54)
        Me.id_lic.Name = "id_lic"
        Me.id_lic.Size = New System.Drawing.Size(34, 20)
        Me.id_lic.TabIndex = 112
        Me.id_lic.Visible = False
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.White
        Me.Label16.Location = New System.Drawing.Point(478, 38)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(72, 13)
        Me.Label16.TabIndex = 113
        Me.Label16.Text = "ID Licencia"
        Me.Label16.Visible = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gainsboro
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Location = New System.Drawing.Point(81, 415)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(278, 25)
        Me.Button4.TabIndex = 114
        Me.Button4.Text = "Version de Gratuita  ( D-TPV Free )"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'tipo_licencia
        '
        Me.tipo_licencia.BackColor = System.Drawing.Color.Transparent
        Me.tipo_licencia.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tipo_licencia.ForeColor = System.Drawing.Color.White
        Me.tipo_licencia.Location = New System.Drawing.Point(68, 67)
        Me.tipo_licencia.Name = "tipo_licencia"
        Me.tipo_licencia.Size = New System.Drawing.Size(136, 21)
        Me.tipo_licencia.TabIndex = 116
        Me.tipo_licencia.Text = "Free"
        Me.tipo_licencia.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.White
        Me.Label11.Location = New System.Drawing.Point(100, 54)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(74, 13)
        Me.Label11.TabIndex = 115
        Me.Label11.Text = "Tipo Licencia:"
        '
        'Label17
        '
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.White
        Me.Label17.Location = New System.Drawing.Point(77, 87)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(287, 13)
        Me.Label17.TabIndex = 117
        Me.Label17.Text = "Email:(Obligatorio)"
        Me.Label17.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.White
        Me.Label3.Location = New System.Drawing.Point(72, 365)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(39, 13)
        Me.Label3.TabIndex = 118
        Me.Label3.Text = "Label3"
        Me.Label3.Visible = False
        '
        'Basic
        '
        Me.Basic.AutoSize = True
        Me.Basic.BackColor = System.Drawing.Color.White
        Me.Basic.Location = New System.Drawing.Point(12, 229)
        Me.Basic.Name = "Basic"
        Me.Basic.Size = New System.Drawing.Size(33, 13)
        Me.Basic.TabIndex = 119
        Me.Basic.Text = "Basic"
        Me.Basic.Visible = False
        '
        'professional
        '
        Me.professional.AutoSize = True
        Me.professional.BackColor = System.Drawing.Color.White
        Me.professional.Location = New System.Drawing.Point(12, 286)
        Me.professional.Name = "professional"
        Me.professional.Size = New System.Drawing.Size(64, 13)
        Me.professional.TabIndex = 120
        Me.professional.Text = "Professional"
        Me.professional.Visible = False
        '
        'RENT
        '
        Me.RENT.AutoSize = True
        Me.RENT.BackColor = System.Drawing.Color.White
        Me.RENT.Location = New System.Drawing.Point(12, 309)
        Me.RENT.Name = "RENT"
        Me.RENT.Size = New System.Drawing.Size(37, 13)
        Me.RENT.TabIndex = 121
        Me.RENT.Text = "RENT"
        Me.RENT.Visible = False
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.BackColor = System.Drawing.Color.Transparent
        Me.Label36.Font = New System.Drawing.Font("Arial", 7.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label36.ForeColor = System.Drawing.Color.White
        Me.Label36.Location = New System.Drawing.Point(208, 67)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(66, 12)
        Me.Label36.TabIndex = 323
        Me.Label36.Text = "2022 Edition"
        '
        'Buttoncompra
        '
        Me.Buttoncompra.BackColor = System.Drawing.Color.Gainsboro
        Me.Buttoncompra.Enabled = False
        Me.Buttoncompra.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Buttoncompra.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Buttoncompra.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Buttoncompra.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Buttoncompra.ForeColor = System.Drawing.Color.DarkRed
        Me.Buttoncompra.Location = New System.Drawing.Point(81, 305)
        Me.Buttoncompra.Name = "Buttoncompra"
        Me.Buttoncompra.Size = New System.Drawing.Size(278, 25)
        Me.Buttoncompra.TabIndex = 324
        Me.Buttoncompra.Text = "Comprar / Adquirir una Licencia online ( PayPal )"
        Me.Buttoncompra.UseVisualStyleBackColor = False
        '
        'Buttonupgrade
        '
        Me.Buttonupgrade.BackColor = System.Drawing.Color.Gainsboro
        Me.Buttonupgrade.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Buttonupgrade.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Buttonupgrade.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Buttonupgrade.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Buttonupgrade.ForeColor = System.Drawing.Color.DarkRed
        Me.Buttonupgrade.Location = New System.Drawing.Point(81, 336)
        Me.Buttonupgrade.Name = "Buttonupgrade"
        Me.Buttonupgrade.Size = New System.Drawing.Size(278, 25)
        Me.Buttonupgrade.TabIndex = 325
        Me.Buttonupgrade.Text = "Upgrade Licencia a Standart o Professional ( PayPal )"
        Me.Buttonupgrade.UseVisualStyleBackColor = False
        '
        'rent2
        '
        Me.rent2.AutoSize = True
        Me.rent2.BackColor = System.Drawing.Color.White
        Me.rent2.Location = New System.Drawing.Point(4, 169)
        Me.rent2.Name = "rent2"
        Me.rent2.Size = New System.Drawing.Size(39, 13)
        Me.rent2.TabIndex = 329
        Me.rent2.Text = "Label2"
        Me.rent2.Visible = False
        '
        'professional2
        '
        Me.professional2.AutoSize = True
        Me.professional2.BackColor = System.Drawing.Color.White
        Me.professional2.Location = New System.Drawing.Point(4, 146)
        Me.professional2.Name = "professional2"
        Me.professional2.Size = New System.Drawing.Size(64, 13)
        Me.professional2.TabIndex = 328
        Me.professional2.Text = "Professional"
        Me.professional2.Visible = False
        '
        'basic2
        '
        Me.basic2.AutoSize = True
        Me.basic2.BackColor = System.Drawing.Color.White
        Me.basic2.Location = New System.Drawing.Point(4, 89)
        Me.basic2.Name = "basic2"
        Me.basic2.Size = New System.Drawing.Size(39, 13)
        Me.basic2.TabIndex = 327
        Me.basic2.Text = "Label9"
        Me.basic2.Visible = False
        '
        'standart2
        '
        Me.standart2.AutoSize = True
        Me.standart2.BackColor = System.Drawing.Color.White
        Me.standart2.Location = New System.Drawing.Point(4, 126)
        Me.standart2.Name = "standart2"
        Me.standart2.Size = New System.Drawing.Size(45, 13)
        Me.standart2.TabIndex = 326
        Me.standart2.Text = "Label14"
        Me.standart2.Visible = False
        '
        'registro
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Silver
        Me.BackgroundImage = CType(resources.GetObject("$this.BackgroundImage"), System.Drawing.Image)
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(383, 557)
        Me.Controls.Add(Me.rent2)
        Me.Controls.Add(Me.professional2)
        Me.Controls.Add(Me.basic2)
        Me.Controls.Add(Me.standart2)
        Me.Controls.Add(Me.Buttonupgrade)
        Me.Controls.Add(Me.Buttoncompra)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.RENT)
        Me.Controls.Add(Me.professional)
        Me.Controls.Add(Me.Basic)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.tipo_licencia)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.id_lic)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.email)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.anmaquina)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.nserie)
        Me.Controls.Add(Me.nmaquina)
        Me.Controls.Add(Me.registradoa)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.standart)
        Me.Controls.Add(Me.version)
        Me.Controls.Add(Me.Label1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "registro"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Registro"
        Me.TransparencyKey = System.Drawing.Color.Silver
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents anmaquina As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents nserie As System.Windows.Forms.TextBox
    Friend WithEvents nmaquina As System.Windows.Forms.TextBox
    Friend WithEvents registradoa As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents standart As System.Windows.Forms.Label
    Friend WithEvents version As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents email As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents id_lic As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents tipo_licencia As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Basic As System.Windows.Forms.Label
    Friend WithEvents professional As System.Windows.Forms.Label
    Friend WithEvents RENT As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Buttoncompra As System.Windows.Forms.Button
    Friend WithEvents Buttonupgrade As System.Windows.Forms.Button
    Friend WithEvents rent2 As System.Windows.Forms.Label
    Friend WithEvents professional2 As System.Windows.Forms.Label
    Friend WithEvents basic2 As System.Windows.Forms.Label
    Friend WithEvents standart2 As System.Windows.Forms.Label

End Class
