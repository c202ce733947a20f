Partial Class opciones
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Me.CheckBox11.Location = New System.Drawing.Point(10, 39)
        Me.CheckBox11.Name = "CheckBox11"
        Me.CheckBox11.Size = New System.Drawing.Size(250, 17)
        Me.CheckBox11.TabIndex = 101
        Me.CheckBox11.Text = "Introducir importe Caja antes de Imprimir Arqueo"
        Me.CheckBox11.UseVisualStyleBackColor = False

        Me.CheckBox3.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox3.ForeColor = System.Drawing.Color.Black
        Me.CheckBox3.Location = New System.Drawing.Point(10, 14)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(297, 24)
        Me.CheckBox3.TabIndex = 100
        Me.CheckBox3.Text = "No utilizar identificacion de vendedores en TPV"
        Me.CheckBox3.UseVisualStyleBackColor = False

        Me.GroupBox4.Controls.Add(Me.CheckBox94)
        Me.GroupBox4.Controls.Add(Me.CheckBox70)
        Me.GroupBox4.Controls.Add(Me.CheckBox66)
        Me.GroupBox4.Controls.Add(Me.CheckBox65)
        Me.GroupBox4.Controls.Add(Me.CheckBox60)
        Me.GroupBox4.Controls.Add(Me.CheckBox47)
        Me.GroupBox4.Controls.Add(Me.CheckBox45)
        Me.GroupBox4.Controls.Add(Me.CheckBox46)
        Me.GroupBox4.Controls.Add(Me.CheckBox23)
        Me.GroupBox4.Controls.Add(Me.CheckBox18)
        Me.GroupBox4.Controls.Add(Me.CheckBox6)
        Me.GroupBox4.Controls.Add(Me.CheckBox19)
        Me.GroupBox4.Location = New System.Drawing.Point(19, 5)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(287, 301)
        Me.GroupBox4.TabIndex = 78
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Funciones"

        Me.CheckBox94.AutoSize = True
        Me.CheckBox94.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox94.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox94.ForeColor = System.Drawing.Color.Black
        Me.CheckBox94.Location = New System.Drawing.Point(12, 101)
        Me.CheckBox94.Name = "CheckBox94"
        Me.CheckBox94.Size = New System.Drawing.Size(150, 17)
        Me.CheckBox94.TabIndex = 86
        Me.CheckBox94.Text = "Utilizar opciones Empeños"
        Me.CheckBox94.UseVisualStyleBackColor = False

        Me.CheckBox70.AutoSize = True
        Me.CheckBox70.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox70.ForeColor = System.Drawing.Color.Black
        Me.CheckBox70.Location = New System.Drawing.Point(12, 278)
        Me.CheckBox70.Name = "CheckBox70"
        Me.CheckBox70.Size = New System.Drawing.Size(165, 17)
        Me.CheckBox70.TabIndex = 85
        Me.CheckBox70.Text = "No utilizar teclado en pantalla"
        Me.CheckBox70.UseVisualStyleBackColor = True

        Me.CheckBox66.AutoSize = True
        Me.CheckBox66.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox66.ForeColor = System.Drawing.Color.Black
        Me.CheckBox66.Location = New System.Drawing.Point(12, 257)
        Me.CheckBox66.Name = "CheckBox66"
        Me.CheckBox66.Size = New System.Drawing.Size(262, 17)
        Me.CheckBox66.TabIndex = 84
        Me.CheckBox66.Text = "Los articulos combinan con mas de un ingrediente"
        Me.CheckBox66.UseVisualStyleBackColor = True

        Me.CheckBox65.AutoSize = True
        Me.CheckBox65.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox65.ForeColor = System.Drawing.Color.Black
        Me.CheckBox65.Location = New System.Drawing.Point(12, 238)
        Me.CheckBox65.Name = "CheckBox65"
        Me.CheckBox65.Size = New System.Drawing.Size(258, 17)
        Me.CheckBox65.TabIndex = 83
        Me.CheckBox65.Text = "Redondear los importes a multiplos de 5 centimos"
        Me.CheckBox65.UseVisualStyleBackColor = True

        Me.CheckBox60.AutoSize = True
        Me.CheckBox60.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox60.ForeColor = System.Drawing.Color.Black
        Me.CheckBox60.Location = New System.Drawing.Point(12, 217)
        Me.CheckBox60.Name = "CheckBox60"
        Me.CheckBox60.Size = New System.Drawing.Size(105, 17)
        Me.CheckBox60.TabIndex = 82
        Me.CheckBox60.Text = "No utilizar mesas"
        Me.CheckBox60.UseVisualStyleBackColor = True

        Me.CheckBox47.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox47.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox47.ForeColor = System.Drawing.Color.Black
        Me.CheckBox47.Location = New System.Drawing.Point(12, 124)
        Me.CheckBox47.Name = "CheckBox47"
        Me.CheckBox47.Size = New System.Drawing.Size(269, 30)
        Me.CheckBox47.TabIndex = 81
        Me.CheckBox47.Text = "Utilizar Promociones tipo 3x2 (#) ( No compatible con 'Agrupar lineas de venta igu" & _
    "ales')"
        Me.CheckBox47.UseVisualStyleBackColor = False

        Me.CheckBox45.AutoSize = True
        Me.CheckBox45.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox45.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox45.ForeColor = System.Drawing.Color.Black
        Me.CheckBox45.Location = New System.Drawing.Point(12, 59)
        Me.CheckBox45.Name = "CheckBox45"
        Me.CheckBox45.Size = New System.Drawing.Size(159, 17)
        Me.CheckBox45.TabIndex = 80
        Me.CheckBox45.Text = "Utilizar Funciones Pirotecnia"
        Me.CheckBox45.UseVisualStyleBackColor = False

        Me.CheckBox46.AutoSize = True
        Me.CheckBox46.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox46.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox46.ForeColor = System.Drawing.Color.Black
        Me.CheckBox46.Location = New System.Drawing.Point(12, 80)
        Me.CheckBox46.Name = "CheckBox46"
        Me.CheckBox46.Size = New System.Drawing.Size(156, 17)
        Me.CheckBox46.TabIndex = 79
        Me.CheckBox46.Text = "Utilizar Sistema de Lotes (L)"
        Me.CheckBox46.UseVisualStyleBackColor = False

        Me.CheckBox23.AutoSize = True
        Me.CheckBox23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox23.ForeColor = System.Drawing.Color.Black
        Me.CheckBox23.Location = New System.Drawing.Point(12, 197)
        Me.CheckBox23.Name = "CheckBox23"
        Me.CheckBox23.Size = New System.Drawing.Size(161, 17)
        Me.CheckBox23.TabIndex = 76
        Me.CheckBox23.Text = "Registrar Aperturas de Cajon"
        Me.CheckBox23.UseVisualStyleBackColor = True

        Me.CheckBox18.AutoSize = True
        Me.CheckBox18.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox18.ForeColor = System.Drawing.Color.Black
        Me.CheckBox18.Location = New System.Drawing.Point(12, 19)
        Me.CheckBox18.Name = "CheckBox18"
        Me.CheckBox18.Size = New System.Drawing.Size(177, 17)
        Me.CheckBox18.TabIndex = 21
        Me.CheckBox18.Text = "Utilizar Promociones por Importe"
        Me.CheckBox18.UseVisualStyleBackColor = False
        '
        'CheckBox6
        '
        Me.CheckBox6.AutoSize = True
        Me.CheckBox6.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox6.ForeColor = System.Drawing.Color.Black
        Me.CheckBox6.Location = New System.Drawing.Point(12, 38)
        Me.CheckBox6.Name = "CheckBox6"
        Me.CheckBox6.Size = New System.Drawing.Size(107, 17)
        Me.CheckBox6.TabIndex = 17
        Me.CheckBox6.Text = "Utilizar Ofertas (*)"
        Me.CheckBox6.UseVisualStyleBackColor = False
        '
        'CheckBox19
        '
        Me.CheckBox19.AutoSize = True
        Me.CheckBox19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox19.ForeColor = System.Drawing.Color.Black
        Me.CheckBox19.Location = New System.Drawing.Point(12, 177)
        Me.CheckBox19.Name = "CheckBox19"
        Me.CheckBox19.Size = New System.Drawing.Size(164, 17)
        Me.CheckBox19.TabIndex = 22
        Me.CheckBox19.Text = "Chequear Tickets Aparcados"
        Me.CheckBox19.UseVisualStyleBackColor = True
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.CheckBox80)
        Me.GroupBox3.Controls.Add(Me.CheckBox50)
        Me.GroupBox3.Controls.Add(Me.CheckBox21)
        Me.GroupBox3.Controls.Add(Me.CheckBox8)
        Me.GroupBox3.Location = New System.Drawing.Point(19, 375)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(287, 101)
        Me.GroupBox3.TabIndex = 77
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Botones"
        '
        'CheckBox80
        '
        Me.CheckBox80.AutoSize = True
        Me.CheckBox80.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox80.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox80.ForeColor = System.Drawing.Color.Black
        Me.CheckBox80.Location = New System.Drawing.Point(12, 82)
        Me.CheckBox80.Name = "CheckBox80"
        Me.CheckBox80.Size = New System.Drawing.Size(169, 17)
        Me.CheckBox80.TabIndex = 26
        Me.CheckBox80.Text = "Utilizar Boton ""Ultimos tickets"""
        Me.CheckBox80.UseVisualStyleBackColor = False
        '
        'CheckBox50
        '
        Me.CheckBox50.AutoSize = True
        Me.CheckBox50.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox50.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox50.ForeColor = System.Drawing.Color.Black
        Me.CheckBox50.Location = New System.Drawing.Point(12, 60)
        Me.CheckBox50.Name = "CheckBox50"
        Me.CheckBox50.Size = New System.Drawing.Size(204, 17)
        Me.CheckBox50.TabIndex = 25
        Me.CheckBox50.Text = "Utilizar Boton ""Cierre rápido de ticket"""
        Me.CheckBox50.UseVisualStyleBackColor = False
        '
        'CheckBox21
        '
        Me.CheckBox21.AutoSize = True
        Me.CheckBox21.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox21.ForeColor = System.Drawing.Color.Black
        Me.CheckBox21.Location = New System.Drawing.Point(12, 37)
        Me.CheckBox21.Name = "CheckBox21"
        Me.CheckBox21.Size = New System.Drawing.Size(169, 17)
        Me.CheckBox21.TabIndex = 24
        Me.CheckBox21.Text = "Utilizar Boton ""Imprimir Ticket"""
        Me.CheckBox21.UseVisualStyleBackColor = False

        Me.CheckBox8.AutoSize = True
        Me.CheckBox8.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox8.ForeColor = System.Drawing.Color.Black
        Me.CheckBox8.Location = New System.Drawing.Point(12, 14)
        Me.CheckBox8.Name = "CheckBox8"
        Me.CheckBox8.Size = New System.Drawing.Size(130, 17)
        Me.CheckBox8.TabIndex = 18
        Me.CheckBox8.Text = "Utilizar Boton ""Varios"""
        Me.CheckBox8.UseVisualStyleBackColor = False

        Me.GroupBox2.Controls.Add(Me.CheckBox12)
        Me.GroupBox2.Controls.Add(Me.CheckBox20)
        Me.GroupBox2.Location = New System.Drawing.Point(19, 478)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(287, 56)
        Me.GroupBox2.TabIndex = 76
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Resolucion"

        Me.CheckBox12.AutoSize = True
        Me.CheckBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox12.ForeColor = System.Drawing.Color.Black
        Me.CheckBox12.Location = New System.Drawing.Point(16, 15)
        Me.CheckBox12.Name = "CheckBox12"
        Me.CheckBox12.Size = New System.Drawing.Size(135, 17)
        Me.CheckBox12.TabIndex = 19
        Me.CheckBox12.Text = "Resolucion 1024 x 600"
        Me.CheckBox12.UseVisualStyleBackColor = True
        '
        'CheckBox20
        '
        Me.CheckBox20.AutoSize = True
        Me.CheckBox20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox20.ForeColor = System.Drawing.Color.Black
        Me.CheckBox20.Location = New System.Drawing.Point(16, 38)
        Me.CheckBox20.Name = "CheckBox20"
        Me.CheckBox20.Size = New System.Drawing.Size(141, 17)
        Me.CheckBox20.TabIndex = 23
        Me.CheckBox20.Text = "No modificar Resolucion"
        Me.CheckBox20.UseVisualStyleBackColor = True
        '
        'TabPage6
        '
        Me.TabPage6.Controls.Add(Me.Panel6)
        Me.TabPage6.Controls.Add(Me.Button25)
        Me.TabPage6.Controls.Add(Me.Label4)
        Me.TabPage6.Controls.Add(Me.fondo)
        Me.TabPage6.Controls.Add(Me.aviso_version)
        Me.TabPage6.Controls.Add(Me.Panel4)
        Me.TabPage6.Controls.Add(Me.Button20)
        Me.TabPage6.Controls.Add(Me.Panel3)
        Me.TabPage6.Controls.Add(Me.Button19)
        Me.TabPage6.Controls.Add(Me.Button18)
        Me.TabPage6.Controls.Add(Me.Panel2)
        Me.TabPage6.Controls.Add(Me.Button9)
        Me.TabPage6.Controls.Add(Me.Panel1)
        Me.TabPage6.Controls.Add(Me.Button8)
        Me.TabPage6.Location = New System.Drawing.Point(4, 22)
        Me.TabPage6.Name = "TabPage6"
        Me.TabPage6.Size = New System.Drawing.Size(861, 544)
        Me.TabPage6.TabIndex = 8
        Me.TabPage6.Text = "Colores TPV"
        Me.TabPage6.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Location = New System.Drawing.Point(498, 169)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(39, 30)
        Me.Panel6.TabIndex = 77
        '
        'Button25
        '
        Me.Button25.BackColor = System.Drawing.Color.Gainsboro
        Me.Button25.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button25.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button25.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button25.Location = New System.Drawing.Point(24, 169)
        Me.Button25.Name = "Button25"
        Me.Button25.Size = New System.Drawing.Size(468, 30)
        Me.Button25.TabIndex = 76
        Me.Button25.Text = "Color Fuentes de Botones en Ventana TPV"
        Me.Button25.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(559, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(44, 13)
        Me.Label4.TabIndex = 75
        Me.Label4.Text = "Ejemplo"
        '
        'fondo
        '
        Me.fondo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fondo.Controls.Add(Me.Button26)
        Me.fondo.Controls.Add(Me.Total)
        Me.fondo.Controls.Add(Me.textosvariables)
        Me.fondo.Controls.Add(Me.textosfijos)
        Me.fondo.Location = New System.Drawing.Point(562, 25)
        Me.fondo.Name = "fondo"
        Me.fondo.Size = New System.Drawing.Size(250, 138)
        Me.fondo.TabIndex = 74
        '
        'Button26
        '
        Me.Button26.BackColor = System.Drawing.Color.Gainsboro
        Me.Button26.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button26.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button26.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button26.Location = New System.Drawing.Point(25, 54)
        Me.Button26.Name = "Button26"
        Me.Button26.Size = New System.Drawing.Size(75, 28)
        Me.Button26.TabIndex = 3
        Me.Button26.Text = "Botones"
        Me.Button26.UseVisualStyleBackColor = False
        '
        'Total
        '
        Me.Total.AutoSize = True
        Me.Total.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Total.Location = New System.Drawing.Point(18, 85)
        Me.Total.Name = "Total"
        Me.Total.Size = New System.Drawing.Size(88, 39)
        Me.Total.TabIndex = 2
        Me.Total.Text = "0,00"
        '
        'textosvariables
        '
        Me.textosvariables.AutoSize = True
        Me.textosvariables.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textosvariables.Location = New System.Drawing.Point(131, 26)
        Me.textosvariables.Name = "textosvariables"
        Me.textosvariables.Size = New System.Drawing.Size(101, 13)
        Me.textosvariables.TabIndex = 1
        Me.textosvariables.Text = "Textos Variables"
        '
        'textosfijos
        '
        Me.textosfijos.AutoSize = True
        Me.textosfijos.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.textosfijos.Location = New System.Drawing.Point(22, 26)
        Me.textosfijos.Name = "textosfijos"
        Me.textosfijos.Size = New System.Drawing.Size(79, 13)
        Me.textosfijos.TabIndex = 0
        Me.textosfijos.Text = "Textos Fijos:"
        '
        'aviso_version
        '
        Me.aviso_version.BackColor = System.Drawing.Color.MistyRose
        Me.aviso_version.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.aviso_version.Location = New System.Drawing.Point(24, 251)
        Me.aviso_version.Name = "aviso_version"
        Me.aviso_version.Size = New System.Drawing.Size(730, 28)
        Me.aviso_version.TabIndex = 73
        Me.aviso_version.Text = "Parte de las Opciones de esta ventana No estan hablilitadas porque usted no tiene " & _
    "permiso para Actualizar a esta version. Si desea utilizarlas Contrate la Asistenc" & _
    "ia Tecnica Online y Mantenimiento."
        Me.aviso_version.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.aviso_version.Visible = False
        '
        'Panel4
        '
        Me.Panel4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel4.Location = New System.Drawing.Point(498, 133)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(39, 30)
        Me.Panel4.TabIndex = 8
        '
        'Button20
        '
        Me.Button20.BackColor = System.Drawing.Color.Gainsboro
        Me.Button20.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button20.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button20.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button20.Location = New System.Drawing.Point(24, 133)
        Me.Button20.Name = "Button20"
        Me.Button20.Size = New System.Drawing.Size(468, 30)
        Me.Button20.TabIndex = 7
        Me.Button20.Text = "Color Fuentes de Texto Importe Total  en Ventana TPV"
        Me.Button20.UseVisualStyleBackColor = False
        '
        'Panel3
        '
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel3.Location = New System.Drawing.Point(498, 97)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(39, 30)
        Me.Panel3.TabIndex = 6
        '
        'Button19
        '
        Me.Button19.BackColor = System.Drawing.Color.Gainsboro
        Me.Button19.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button19.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button19.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button19.Location = New System.Drawing.Point(24, 97)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(468, 30)
        Me.Button19.TabIndex = 5
        Me.Button19.Text = "Color Fuentes de Textos Valores en Ventana TPV"
        Me.Button19.UseVisualStyleBackColor = False
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.Color.Gainsboro
        Me.Button18.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button18.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button18.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button18.Location = New System.Drawing.Point(641, 429)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(171, 36)
        Me.Button18.TabIndex = 4
        Me.Button18.Text = "Restaurar Colores Originales"
        Me.Button18.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Location = New System.Drawing.Point(498, 61)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(39, 30)
        Me.Panel2.TabIndex = 3
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Gainsboro
        Me.Button9.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Location = New System.Drawing.Point(24, 61)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(468, 30)
        Me.Button9.TabIndex = 2
        Me.Button9.Text = "Color Fuentes de Textos Fijos en Ventana TPV"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(498, 25)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(39, 30)
        Me.Panel1.TabIndex = 1
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Gainsboro
        Me.Button8.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Location = New System.Drawing.Point(24, 25)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(468, 30)
        Me.Button8.TabIndex = 0
        Me.Button8.Text = "Color Fondo Ventana TPV"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'TabPage5
        '
        Me.TabPage5.Controls.Add(Me.GroupBox29)
        Me.TabPage5.Controls.Add(Me.GroupBox17)
        Me.TabPage5.Controls.Add(Me.aviso_version3)
        Me.TabPage5.Controls.Add(Me.GroupBox5)
        Me.TabPage5.Location = New System.Drawing.Point(4, 22)
        Me.TabPage5.Name = "TabPage5"
        Me.TabPage5.Size = New System.Drawing.Size(861, 544)
        Me.TabPage5.TabIndex = 9
        Me.TabPage5.Text = "Automatizaciones"
        Me.TabPage5.UseVisualStyleBackColor = True
        '
        'GroupBox29
        '
        Me.GroupBox29.Controls.Add(Me.Button54)
        Me.GroupBox29.Controls.Add(Me.text_email)
        Me.GroupBox29.Controls.Add(Me.asun_email)
        Me.GroupBox29.Controls.Add(Me.Label60)
        Me.GroupBox29.Controls.Add(Me.Label55)
        Me.GroupBox29.Controls.Add(Me.CheckBox86)
        Me.GroupBox29.Location = New System.Drawing.Point(447, 7)
        Me.GroupBox29.Name = "GroupBox29"
        Me.GroupBox29.Size = New System.Drawing.Size(378, 206)
        Me.GroupBox29.TabIndex = 84
        Me.GroupBox29.TabStop = False
        Me.GroupBox29.Text = "Autogeneracion de password de usuario"
        '
        'Button54
        '
        Me.Button54.BackColor = System.Drawing.Color.Gainsboro
        Me.Button54.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button54.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button54.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button54.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button54.Location = New System.Drawing.Point(298, 177)
        Me.Button54.Name = "Button54"
        Me.Button54.Size = New System.Drawing.Size(65, 23)
        Me.Button54.TabIndex = 124
        Me.Button54.Text = "Memorizar Destino"
        Me.Button54.UseVisualStyleBackColor = False
        '
        'text_email
        '
        Me.text_email.Location = New System.Drawing.Point(10, 97)
        Me.text_email.Multiline = True
        Me.text_email.Name = "text_email"
        Me.text_email.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.text_email.Size = New System.Drawing.Size(353, 74)
        Me.text_email.TabIndex = 25
        '
        'asun_email
        '
        Me.asun_email.Location = New System.Drawing.Point(55, 50)
        Me.asun_email.Name = "asun_email"
        Me.asun_email.Size = New System.Drawing.Size(304, 20)
        Me.asun_email.TabIndex = 24
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Location = New System.Drawing.Point(6, 79)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(137, 13)
        Me.Label60.TabIndex = 23
        Me.Label60.Text = "Texto a acompañar al email"
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(6, 54)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(40, 13)
        Me.Label55.TabIndex = 22
        Me.Label55.Text = "Asunto"
        '
        'CheckBox86
        '
        Me.CheckBox86.AutoSize = True
        Me.CheckBox86.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox86.ForeColor = System.Drawing.Color.Black
        Me.CheckBox86.Location = New System.Drawing.Point(6, 20)
        Me.CheckBox86.Name = "CheckBox86"
        Me.CheckBox86.Size = New System.Drawing.Size(353, 30)
        Me.CheckBox86.TabIndex = 21
        Me.CheckBox86.Text = "Autogenerar y enviar password por email en altas de cliente si se deja" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & " en blanco."
        Me.CheckBox86.UseVisualStyleBackColor = False
        '
        'GroupBox17
        '
        Me.GroupBox17.Controls.Add(Me.CheckBox48)
        Me.GroupBox17.Controls.Add(Me.CheckBox43)
        Me.GroupBox17.Controls.Add(Me.CheckBox37)
        Me.GroupBox17.Controls.Add(Me.CheckBox36)
        Me.GroupBox17.Controls.Add(Me.CheckBox35)
        Me.GroupBox17.Controls.Add(Me.CheckBox34)
        Me.GroupBox17.Controls.Add(Me.CheckBox33)
        Me.GroupBox17.Location = New System.Drawing.Point(13, 317)
        Me.GroupBox17.Name = "GroupBox17"
        Me.GroupBox17.Size = New System.Drawing.Size(403, 190)
        Me.GroupBox17.TabIndex = 83
        Me.GroupBox17.TabStop = False
        Me.GroupBox17.Text = "Limitacion Funciones Vendedor / Encargado"
        '
        'CheckBox48
        '
        Me.CheckBox48.AutoSize = True
        Me.CheckBox48.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox48.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox48.ForeColor = System.Drawing.Color.Black
        Me.CheckBox48.Location = New System.Drawing.Point(31, 157)
        Me.CheckBox48.Name = "CheckBox48"
        Me.CheckBox48.Size = New System.Drawing.Size(332, 17)
        Me.CheckBox48.TabIndex = 27
        Me.CheckBox48.Text = "Solo el encargado puede realizar Arqueos y ver ventas de sesion"
        Me.CheckBox48.UseVisualStyleBackColor = False
        '
        'CheckBox43
        '
        Me.CheckBox43.AutoSize = True
        Me.CheckBox43.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox43.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox43.ForeColor = System.Drawing.Color.Black
        Me.CheckBox43.Location = New System.Drawing.Point(31, 134)
        Me.CheckBox43.Name = "CheckBox43"
        Me.CheckBox43.Size = New System.Drawing.Size(275, 17)
        Me.CheckBox43.TabIndex = 26
        Me.CheckBox43.Text = "Solo el encargado puede realizar Recargas de Saldo"
        Me.CheckBox43.UseVisualStyleBackColor = False
        '
        'CheckBox37
        '
        Me.CheckBox37.AutoSize = True
        Me.CheckBox37.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox37.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox37.ForeColor = System.Drawing.Color.Black
        Me.CheckBox37.Location = New System.Drawing.Point(31, 111)
        Me.CheckBox37.Name = "CheckBox37"
        Me.CheckBox37.Size = New System.Drawing.Size(275, 17)
        Me.CheckBox37.TabIndex = 25
        Me.CheckBox37.Text = "Solo el encargado puede eliminar Tickets Aparcados"
        Me.CheckBox37.UseVisualStyleBackColor = False
        '
        'CheckBox36
        '
        Me.CheckBox36.AutoSize = True
        Me.CheckBox36.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox36.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox36.ForeColor = System.Drawing.Color.Black
        Me.CheckBox36.Location = New System.Drawing.Point(31, 88)
        Me.CheckBox36.Name = "CheckBox36"
        Me.CheckBox36.Size = New System.Drawing.Size(273, 17)
        Me.CheckBox36.TabIndex = 24
        Me.CheckBox36.Text = "Solo el encargado puede Modificar importes de linea"
        Me.CheckBox36.UseVisualStyleBackColor = False
        '
        'CheckBox35
        '
        Me.CheckBox35.AutoSize = True
        Me.CheckBox35.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox35.ForeColor = System.Drawing.Color.Black
        Me.CheckBox35.Location = New System.Drawing.Point(31, 65)
        Me.CheckBox35.Name = "CheckBox35"
        Me.CheckBox35.Size = New System.Drawing.Size(228, 17)
        Me.CheckBox35.TabIndex = 23
        Me.CheckBox35.Text = "Solo el encargado puede usar Invitaciones"
        Me.CheckBox35.UseVisualStyleBackColor = False
        '
        'CheckBox34
        '
        Me.CheckBox34.AutoSize = True
        Me.CheckBox34.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox34.ForeColor = System.Drawing.Color.Black
        Me.CheckBox34.Location = New System.Drawing.Point(31, 42)
        Me.CheckBox34.Name = "CheckBox34"
        Me.CheckBox34.Size = New System.Drawing.Size(321, 17)
        Me.CheckBox34.TabIndex = 22
        Me.CheckBox34.Text = "Solo el encargado puede aplicar Descuentos de linea y totales"
        Me.CheckBox34.UseVisualStyleBackColor = False
        '
        'CheckBox33
        '
        Me.CheckBox33.AutoSize = True
        Me.CheckBox33.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox33.ForeColor = System.Drawing.Color.Black
        Me.CheckBox33.Location = New System.Drawing.Point(31, 19)
        Me.CheckBox33.Name = "CheckBox33"
        Me.CheckBox33.Size = New System.Drawing.Size(225, 17)
        Me.CheckBox33.TabIndex = 21
        Me.CheckBox33.Text = "Solo el encargado puede Restar  Articulos"
        Me.CheckBox33.UseVisualStyleBackColor = False
        '
        'aviso_version3
        '
        Me.aviso_version3.BackColor = System.Drawing.Color.MistyRose
        Me.aviso_version3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.aviso_version3.Location = New System.Drawing.Point(478, 226)
        Me.aviso_version3.Name = "aviso_version3"
        Me.aviso_version3.Size = New System.Drawing.Size(315, 78)
        Me.aviso_version3.TabIndex = 81
        Me.aviso_version3.Text = "Parte de las Opciones de esta ventana No estan hablilitadas porque usted no tiene " & _
    "permiso para Actualizar a esta version. Si desea utilizarlas Contrate la Asistenc" & _
    "ia Tecnica Online y Mantenimiento."
        Me.aviso_version3.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.aviso_version3.Visible = False
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.CheckBox84)
        Me.GroupBox5.Controls.Add(Me.CheckBox51)
        Me.GroupBox5.Controls.Add(Me.CheckBox49)
        Me.GroupBox5.Controls.Add(Me.Button30)
        Me.GroupBox5.Controls.Add(Me.Label23)
        Me.GroupBox5.Controls.Add(Me.n_copias)
        Me.GroupBox5.Controls.Add(Me.CheckBox39)
        Me.GroupBox5.Controls.Add(Me.CheckBox27)
        Me.GroupBox5.Controls.Add(Me.CheckBox26)
        Me.GroupBox5.Controls.Add(Me.CheckBox10)
        Me.GroupBox5.Controls.Add(Me.CheckBox5)
        Me.GroupBox5.Controls.Add(Me.Check1)
        Me.GroupBox5.Controls.Add(Me.CheckBox1)
        Me.GroupBox5.Controls.Add(Me.CheckBox17)
        Me.GroupBox5.Controls.Add(Me.CheckBox16)
        Me.GroupBox5.Location = New System.Drawing.Point(11, 7)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Size = New System.Drawing.Size(404, 304)
        Me.GroupBox5.TabIndex = 80
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Automatizaciones"
        '
        'CheckBox84
        '
        Me.CheckBox84.AutoSize = True
        Me.CheckBox84.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox84.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox84.ForeColor = System.Drawing.Color.Black
        Me.CheckBox84.Location = New System.Drawing.Point(29, 280)
        Me.CheckBox84.Name = "CheckBox84"
        Me.CheckBox84.Size = New System.Drawing.Size(344, 17)
        Me.CheckBox84.TabIndex = 126
        Me.CheckBox84.Text = "Mostrar solo ventana emergente altas y listados de clientes al iniciar"
        Me.CheckBox84.UseVisualStyleBackColor = False
        '
        'CheckBox51
        '
        Me.CheckBox51.AutoSize = True
        Me.CheckBox51.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox51.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox51.ForeColor = System.Drawing.Color.Black
        Me.CheckBox51.Location = New System.Drawing.Point(29, 257)
        Me.CheckBox51.Name = "CheckBox51"
        Me.CheckBox51.Size = New System.Drawing.Size(191, 17)
        Me.CheckBox51.TabIndex = 125
        Me.CheckBox51.Text = "No registrar Notificaciones Internas"
        Me.CheckBox51.UseVisualStyleBackColor = False
        '
        'CheckBox49
        '
        Me.CheckBox49.AutoSize = True
        Me.CheckBox49.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox49.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox49.ForeColor = System.Drawing.Color.Black
        Me.CheckBox49.Location = New System.Drawing.Point(29, 235)
        Me.CheckBox49.Name = "CheckBox49"
        Me.CheckBox49.Size = New System.Drawing.Size(256, 17)
        Me.CheckBox49.TabIndex = 124
        Me.CheckBox49.Text = "No mostrar anotacion inicial de caja al iniciarTPV"
        Me.CheckBox49.UseVisualStyleBackColor = False
        '
        'Button30
        '
        Me.Button30.BackColor = System.Drawing.Color.Gainsboro
        Me.Button30.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button30.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button30.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button30.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button30.Location = New System.Drawing.Point(311, 69)
        Me.Button30.Name = "Button30"
        Me.Button30.Size = New System.Drawing.Size(65, 23)
        Me.Button30.TabIndex = 123
        Me.Button30.Text = "Memorizar Destino"
        Me.Button30.UseVisualStyleBackColor = False
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(260, 74)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(45, 13)
        Me.Label23.TabIndex = 122
        Me.Label23.Text = "Copia(s)"
        '
        'n_copias
        '
        Me.n_copias.Location = New System.Drawing.Point(236, 70)
        Me.n_copias.Name = "n_copias"
        Me.n_copias.Size = New System.Drawing.Size(20, 20)
        Me.n_copias.TabIndex = 121
        Me.n_copias.Text = "1"
        '
        'CheckBox39
        '
        Me.CheckBox39.AutoSize = True
        Me.CheckBox39.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox39.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox39.ForeColor = System.Drawing.Color.Black
        Me.CheckBox39.Location = New System.Drawing.Point(29, 120)
        Me.CheckBox39.Name = "CheckBox39"
        Me.CheckBox39.Size = New System.Drawing.Size(248, 17)
        Me.CheckBox39.TabIndex = 120
        Me.CheckBox39.Text = "Imprimir Tickets de Recargas Automaticamente"
        Me.CheckBox39.UseVisualStyleBackColor = False
        '
        'CheckBox27
        '
        Me.CheckBox27.AutoSize = True
        Me.CheckBox27.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox27.ForeColor = System.Drawing.Color.Black
        Me.CheckBox27.Location = New System.Drawing.Point(29, 212)
        Me.CheckBox27.Name = "CheckBox27"
        Me.CheckBox27.Size = New System.Drawing.Size(344, 17)
        Me.CheckBox27.TabIndex = 119
        Me.CheckBox27.Text = "Mostrar Resumenes de Ventas, Fidelizaciones, ... al entrar [Gestion]"
        Me.CheckBox27.UseVisualStyleBackColor = False
        '
        'CheckBox26
        '
        Me.CheckBox26.AutoSize = True
        Me.CheckBox26.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox26.ForeColor = System.Drawing.Color.Black
        Me.CheckBox26.Location = New System.Drawing.Point(29, 189)
        Me.CheckBox26.Name = "CheckBox26"
        Me.CheckBox26.Size = New System.Drawing.Size(279, 17)
        Me.CheckBox26.TabIndex = 118
        Me.CheckBox26.Text = "Imprimir Automaticamente saldo de clientes al Arquear"
        Me.CheckBox26.UseVisualStyleBackColor = False
        '
        'CheckBox10
        '
        Me.CheckBox10.AutoSize = True
        Me.CheckBox10.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox10.ForeColor = System.Drawing.Color.Black
        Me.CheckBox10.Location = New System.Drawing.Point(29, 166)
        Me.CheckBox10.Name = "CheckBox10"
        Me.CheckBox10.Size = New System.Drawing.Size(367, 17)
        Me.CheckBox10.TabIndex = 117
        Me.CheckBox10.Text = "Agrupar Lineas de Venta Iguales ( No compatible con promociones 3x2 )"
        Me.CheckBox10.UseVisualStyleBackColor = False
        '
        'CheckBox5
        '
        Me.CheckBox5.AutoSize = True
        Me.CheckBox5.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox5.ForeColor = System.Drawing.Color.Black
        Me.CheckBox5.Location = New System.Drawing.Point(29, 143)
        Me.CheckBox5.Name = "CheckBox5"
        Me.CheckBox5.Size = New System.Drawing.Size(183, 17)
        Me.CheckBox5.TabIndex = 115
        Me.CheckBox5.Text = "Siempre se debe generar Factura"
        Me.CheckBox5.UseVisualStyleBackColor = False
        '
        'Check1
        '
        Me.Check1.AutoSize = True
        Me.Check1.BackColor = System.Drawing.Color.Transparent
        Me.Check1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Check1.ForeColor = System.Drawing.Color.Black
        Me.Check1.Location = New System.Drawing.Point(29, 73)
        Me.Check1.Name = "Check1"
        Me.Check1.Size = New System.Drawing.Size(179, 17)
        Me.Check1.TabIndex = 80
        Me.Check1.Text = "Imprimir Ticket Automaticamente"
        Me.Check1.UseVisualStyleBackColor = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.Location = New System.Drawing.Point(29, 97)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(183, 17)
        Me.CheckBox1.TabIndex = 81
        Me.CheckBox1.Text = "Imprimir Arqueo Automaticamente"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'CheckBox17
        '
        Me.CheckBox17.AutoSize = True
        Me.CheckBox17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox17.ForeColor = System.Drawing.Color.Black
        Me.CheckBox17.Location = New System.Drawing.Point(29, 50)
        Me.CheckBox17.Name = "CheckBox17"
        Me.CheckBox17.Size = New System.Drawing.Size(168, 17)
        Me.CheckBox17.TabIndex = 114
        Me.CheckBox17.Text = "Autogenerar Codigo de Barras"
        Me.CheckBox17.UseVisualStyleBackColor = True
        '
        'CheckBox16
        '
        Me.CheckBox16.AutoSize = True
        Me.CheckBox16.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBox16.ForeColor = System.Drawing.Color.Black
        Me.CheckBox16.Location = New System.Drawing.Point(29, 27)
        Me.CheckBox16.Name = "CheckBox16"
        Me.CheckBox16.Size = New System.Drawing.Size(201, 17)
        Me.CheckBox16.TabIndex = 20
        Me.CheckBox16.Text = "Todos los Articulos crean Ingrediente"
        Me.CheckBox16.UseVisualStyleBackColor = False
        '
        'TabPage8
        '
        Me.TabPage8.Controls.Add(Me.Label25)
        Me.TabPage8.Controls.Add(Me.Button32)
        Me.TabPage8.Controls.Add(Me.CheckBox62)
        Me.TabPage8.Controls.Add(Me.GroupBox22)
        Me.TabPage8.Location = New System.Drawing.Point(4, 22)
        Me.TabPage8.Name = "TabPage8"
        Me.TabPage8.Size = New System.Drawing.Size(861, 544)
        Me.TabPage8.TabIndex = 10
        Me.TabPage8.Text = "Cash Cube"
        Me.TabPage8.UseVisualStyleBackColor = True
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(31, 299)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(45, 13)
        Me.Label25.TabIndex = 360
        Me.Label25.Text = "Label25"
        '
        'Button32
        '
        Me.Button32.BackColor = System.Drawing.Color.Gainsboro
        Me.Button32.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button32.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button32.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button32.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button32.Location = New System.Drawing.Point(31, 233)
        Me.Button32.Name = "Button32"
        Me.Button32.Size = New System.Drawing.Size(197, 23)
        Me.Button32.TabIndex = 359
        Me.Button32.Text = "Listado Monedas disponibles"
        Me.Button32.UseVisualStyleBackColor = False
        '
        'CheckBox62
        '
        Me.CheckBox62.AutoSize = True
        Me.CheckBox62.Location = New System.Drawing.Point(31, 21)
        Me.CheckBox62.Name = "CheckBox62"
        Me.CheckBox62.Size = New System.Drawing.Size(103, 17)
        Me.CheckBox62.TabIndex = 358
        Me.CheckBox62.Text = "Usar Cash Cube"
        Me.CheckBox62.UseVisualStyleBackColor = True
        '
        'GroupBox22
        '
        Me.GroupBox22.Controls.Add(Me.Label39)
        Me.GroupBox22.Controls.Add(Me.bePanel1)
        Me.GroupBox22.Controls.Add(Me.btEnviar)
        Me.GroupBox22.Controls.Add(Me.Label37)
        Me.GroupBox22.Controls.Add(Me.txtServidor)
        Me.GroupBox22.Controls.Add(Me.btDesconectar)
        Me.GroupBox22.Controls.Add(Me.Label38)
        Me.GroupBox22.Controls.Add(Me.txtMensaje)
        Me.GroupBox22.Controls.Add(Me.txtPuerto)
        Me.GroupBox22.Controls.Add(Me.txtMensajeRecibido)
        Me.GroupBox22.Controls.Add(Me.btConectar)
        Me.GroupBox22.Location = New System.Drawing.Point(31, 59)
        Me.GroupBox22.Name = "GroupBox22"
        Me.GroupBox22.Size = New System.Drawing.Size(703, 138)
        Me.GroupBox22.TabIndex = 357
        Me.GroupBox22.TabStop = False
        Me.GroupBox22.Text = "Test"
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(39, 29)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(135, 13)
        Me.Label39.TabIndex = 349
        Me.Label39.Text = "IP o hostname del  servidor"
        '
        'bePanel1
        '
        Me.bePanel1.AutoSize = True
        Me.bePanel1.Location = New System.Drawing.Point(33, 123)
        Me.bePanel1.Name = "bePanel1"
        Me.bePanel1.Size = New System.Drawing.Size(10, 13)
        Me.bePanel1.TabIndex = 356
        Me.bePanel1.Text = "-"
        '
        'btEnviar
        '
        Me.btEnviar.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btEnviar.BackColor = System.Drawing.Color.Gainsboro
        Me.btEnviar.Enabled = False
        Me.btEnviar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btEnviar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btEnviar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.btEnviar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btEnviar.Location = New System.Drawing.Point(561, 62)
        Me.btEnviar.Name = "btEnviar"
        Me.btEnviar.Size = New System.Drawing.Size(75, 23)
        Me.btEnviar.TabIndex = 350
        Me.btEnviar.Text = "&Enviar"
        Me.btEnviar.UseVisualStyleBackColor = False
        '
        'Label37
        '
        Me.Label37.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(39, 67)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(47, 13)
        Me.Label37.TabIndex = 355
        Me.Label37.Text = "Mensaje"
        '
        'txtServidor
        '
        Me.txtServidor.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtServidor.Location = New System.Drawing.Point(177, 26)
        Me.txtServidor.Name = "txtServidor"
        Me.txtServidor.Size = New System.Drawing.Size(200, 20)
        Me.txtServidor.TabIndex = 345
        Me.txtServidor.Text = "127.0.0.1"
        '
        'btDesconectar
        '
        Me.btDesconectar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btDesconectar.BackColor = System.Drawing.Color.Gainsboro
        Me.btDesconectar.Enabled = False
        Me.btDesconectar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btDesconectar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btDesconectar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.btDesconectar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btDesconectar.Location = New System.Drawing.Point(551, 22)
        Me.btDesconectar.Name = "btDesconectar"
        Me.btDesconectar.Size = New System.Drawing.Size(86, 26)
        Me.btDesconectar.TabIndex = 354
        Me.btDesconectar.Text = "&Desconectar"
        Me.btDesconectar.UseVisualStyleBackColor = False
        '
        'Label38
        '
        Me.Label38.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(386, 29)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(38, 13)
        Me.Label38.TabIndex = 351
        Me.Label38.Text = "Puerto"
        '
        'txtMensaje
        '
        Me.txtMensaje.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMensaje.Enabled = False
        Me.txtMensaje.Location = New System.Drawing.Point(90, 65)
        Me.txtMensaje.Name = "txtMensaje"
        Me.txtMensaje.Size = New System.Drawing.Size(462, 20)
        Me.txtMensaje.TabIndex = 348
        '
        'txtPuerto
        '
        Me.txtPuerto.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtPuerto.Location = New System.Drawing.Point(425, 26)
        Me.txtPuerto.Name = "txtPuerto"
        Me.txtPuerto.Size = New System.Drawing.Size(47, 20)
        Me.txtPuerto.TabIndex = 346
        Me.txtPuerto.Text = "2233"
        '
        'txtMensajeRecibido
        '
        Me.txtMensajeRecibido.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtMensajeRecibido.Location = New System.Drawing.Point(42, 91)
        Me.txtMensajeRecibido.Multiline = True
        Me.txtMensajeRecibido.Name = "txtMensajeRecibido"
        Me.txtMensajeRecibido.Size = New System.Drawing.Size(594, 28)
        Me.txtMensajeRecibido.TabIndex = 353
        '
        'btConectar
        '
        Me.btConectar.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btConectar.BackColor = System.Drawing.Color.Gainsboro
        Me.btConectar.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.btConectar.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btConectar.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.btConectar.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btConectar.Location = New System.Drawing.Point(477, 22)
        Me.btConectar.Name = "btConectar"
        Me.btConectar.Size = New System.Drawing.Size(69, 26)
        Me.btConectar.TabIndex = 347
        Me.btConectar.Text = "&Conectar"
        Me.btConectar.UseVisualStyleBackColor = False
        '
        'TabPage9
        '
        Me.TabPage9.Controls.Add(Me.GroupBox35)
        Me.TabPage9.Controls.Add(Me.GroupBox34)
        Me.TabPage9.Controls.Add(Me.GroupBox30)
        Me.TabPage9.Controls.Add(Me.GroupBox28)
        Me.TabPage9.Controls.Add(Me.GroupBox26)
        Me.TabPage9.Controls.Add(Me.GroupBox25)
        Me.TabPage9.Controls.Add(Me.GroupBox24)
        Me.TabPage9.Location = New System.Drawing.Point(4, 22)
        Me.TabPage9.Name = "TabPage9"
        Me.TabPage9.Size = New System.Drawing.Size(861, 544)
        Me.TabPage9.TabIndex = 11
        Me.TabPage9.Text = "USB / COM"
        Me.TabPage9.UseVisualStyleBackColor = True
        '
        'GroupBox35
        '
        Me.GroupBox35.Controls.Add(Me.Label85)
        Me.GroupBox35.Controls.Add(Me.por_lag)
        Me.GroupBox35.Controls.Add(Me.Label84)
        Me.GroupBox35.Controls.Add(Me.pas_lag)
        Me.GroupBox35.Controls.Add(Me.Label83)
        Me.GroupBox35.Controls.Add(Me.usu_lag)
        Me.GroupBox35.Controls.Add(Me.Label82)
        Me.GroupBox35.Controls.Add(Me.bd_lag)
        Me.GroupBox35.Controls.Add(Me.Label81)
        Me.GroupBox35.Controls.Add(Me.ser_lag)
        Me.GroupBox35.Controls.Add(Me.Label79)
        Me.GroupBox35.Controls.Add(Me.Button68)
        Me.GroupBox35.Controls.Add(Me.ult_n_f_la)
        Me.GroupBox35.Controls.Add(Me.CheckBox99)
        Me.GroupBox35.Location = New System.Drawing.Point(438, 444)
        Me.GroupBox35.Name = "GroupBox35"
        Me.GroupBox35.Size = New System.Drawing.Size(408, 97)
        Me.GroupBox35.TabIndex = 23
        Me.GroupBox35.TabStop = False
        Me.GroupBox35.Text = "Conexion adicional"
        '
        'Label85
        '
        Me.Label85.AutoSize = True
        Me.Label85.Location = New System.Drawing.Point(159, 40)
        Me.Label85.Name = "Label85"
        Me.Label85.Size = New System.Drawing.Size(38, 13)
        Me.Label85.TabIndex = 43
        Me.Label85.Text = "Puerto"
        '
        'por_lag
        '
        Me.por_lag.Location = New System.Drawing.Point(151, 55)
        Me.por_lag.Name = "por_lag"
        Me.por_lag.Size = New System.Drawing.Size(54, 20)
        Me.por_lag.TabIndex = 42
        Me.por_lag.Text = "3306"
        '
        'Label84
        '
        Me.Label84.AutoSize = True
        Me.Label84.Location = New System.Drawing.Point(287, 40)
        Me.Label84.Name = "Label84"
        Me.Label84.Size = New System.Drawing.Size(53, 13)
        Me.Label84.TabIndex = 41
        Me.Label84.Text = "Password"
        '
        'pas_lag
        '
        Me.pas_lag.Location = New System.Drawing.Point(279, 55)
        Me.pas_lag.Name = "pas_lag"
        Me.pas_lag.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.pas_lag.Size = New System.Drawing.Size(65, 20)
        Me.pas_lag.TabIndex = 40
        '
        'Label83
        '
        Me.Label83.AutoSize = True
        Me.Label83.Location = New System.Drawing.Point(219, 40)
        Me.Label83.Name = "Label83"
        Me.Label83.Size = New System.Drawing.Size(43, 13)
        Me.Label83.TabIndex = 39
        Me.Label83.Text = "Usuario"
        '
        'usu_lag
        '
        Me.usu_lag.Location = New System.Drawing.Point(208, 55)
        Me.usu_lag.Name = "usu_lag"
        Me.usu_lag.Size = New System.Drawing.Size(65, 20)
        Me.usu_lag.TabIndex = 38
        Me.usu_lag.Text = "root"
        '
        'Label82
        '
        Me.Label82.AutoSize = True
        Me.Label82.Location = New System.Drawing.Point(97, 40)
        Me.Label82.Name = "Label82"
        Me.Label82.Size = New System.Drawing.Size(37, 13)
        Me.Label82.TabIndex = 37
        Me.Label82.Text = "BBDD"
        '
        'bd_lag
        '
        Me.bd_lag.Location = New System.Drawing.Point(80, 55)
        Me.bd_lag.Name = "bd_lag"
        Me.bd_lag.Size = New System.Drawing.Size(65, 20)
        Me.bd_lag.TabIndex = 36
        Me.bd_lag.Text = "laguna"
        '
        'Label81
        '
        Me.Label81.AutoSize = True
        Me.Label81.Location = New System.Drawing.Point(11, 40)
        Me.Label81.Name = "Label81"
        Me.Label81.Size = New System.Drawing.Size(46, 13)
        Me.Label81.TabIndex = 35
        Me.Label81.Text = "Servidor"
        '
        'ser_lag
        '
        Me.ser_lag.Location = New System.Drawing.Point(9, 55)
        Me.ser_lag.Name = "ser_lag"
        Me.ser_lag.Size = New System.Drawing.Size(65, 20)
        Me.ser_lag.TabIndex = 34
        Me.ser_lag.Text = "localhost"
        '
        'Label79
        '
        Me.Label79.AutoSize = True
        Me.Label79.Location = New System.Drawing.Point(308, 12)
        Me.Label79.Name = "Label79"
        Me.Label79.Size = New System.Drawing.Size(94, 13)
        Me.Label79.TabIndex = 33
        Me.Label79.Text = "A partir de FRA Nº"
        '
        'Button68
        '
        Me.Button68.BackColor = System.Drawing.Color.Gainsboro
        Me.Button68.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button68.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button68.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button68.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button68.Location = New System.Drawing.Point(328, 68)
        Me.Button68.Name = "Button68"
        Me.Button68.Size = New System.Drawing.Size(80, 23)
        Me.Button68.TabIndex = 32
        Me.Button68.Text = "Memorizar"
        Me.Button68.UseVisualStyleBackColor = False
        '
        'ult_n_f_la
        '
        Me.ult_n_f_la.Location = New System.Drawing.Point(328, 26)
        Me.ult_n_f_la.Name = "ult_n_f_la"
        Me.ult_n_f_la.Size = New System.Drawing.Size(65, 20)
        Me.ult_n_f_la.TabIndex = 31
        '
        'CheckBox99
        '
        Me.CheckBox99.AutoSize = True
        Me.CheckBox99.Location = New System.Drawing.Point(8, 17)
        Me.CheckBox99.Name = "CheckBox99"
        Me.CheckBox99.Size = New System.Drawing.Size(265, 17)
        Me.CheckBox99.TabIndex = 27
        Me.CheckBox99.Text = "Conectar a BBDD secundaria para importar ventas"
        Me.CheckBox99.UseVisualStyleBackColor = True
        '
        'GroupBox34
        '
        Me.GroupBox34.Controls.Add(Me.Label86)
        Me.GroupBox34.Controls.Add(Me.CheckBox98)
        Me.GroupBox34.Controls.Add(Me.Label80)
        Me.GroupBox34.Controls.Add(Me.ar_pendientes)
        Me.GroupBox34.Controls.Add(Me.Label76)
        Me.GroupBox34.Controls.Add(Me.Label75)
        Me.GroupBox34.Controls.Add(Me.Button67)
        Me.GroupBox34.Controls.Add(Me.r_out)
        Me.GroupBox34.Controls.Add(Me.Label74)
        Me.GroupBox34.Controls.Add(Me.Button66)
        Me.GroupBox34.Controls.Add(Me.r_in)
        Me.GroupBox34.Controls.Add(Me.CheckBox97)
        Me.GroupBox34.Controls.Add(Me.Button65)
        Me.GroupBox34.Controls.Add(Me.cod_com)
        Me.GroupBox34.Location = New System.Drawing.Point(438, 274)
        Me.GroupBox34.Name = "GroupBox34"
        Me.GroupBox34.Size = New System.Drawing.Size(414, 163)
        Me.GroupBox34.TabIndex = 22
        Me.GroupBox34.TabStop = False
        Me.GroupBox34.Text = "Comunicacion JSON"
        '
        'Label86
        '
        Me.Label86.AutoSize = True
        Me.Label86.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label86.ForeColor = System.Drawing.Color.RoyalBlue
        Me.Label86.Location = New System.Drawing.Point(331, 44)
        Me.Label86.Name = "Label86"
        Me.Label86.Size = New System.Drawing.Size(62, 13)
        Me.Label86.TabIndex = 39
        Me.Label86.Text = "Manual API"
        '
        'CheckBox98
        '
        Me.CheckBox98.AutoSize = True
        Me.CheckBox98.Location = New System.Drawing.Point(9, 39)
        Me.CheckBox98.Name = "CheckBox98"
        Me.CheckBox98.Size = New System.Drawing.Size(255, 17)
        Me.CheckBox98.TabIndex = 38
        Me.CheckBox98.Text = "Generar QR en imagen en lugar de imprimir FRA."
        Me.CheckBox98.UseVisualStyleBackColor = True
        '
        'Label80
        '
        Me.Label80.AutoSize = True
        Me.Label80.Location = New System.Drawing.Point(6, 146)
        Me.Label80.Name = "Label80"
        Me.Label80.Size = New System.Drawing.Size(106, 13)
        Me.Label80.TabIndex = 37
    End Sub

End Class
