Partial Class pantalla_bolsa_2
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pantalla_bolsa_2))
        Me.gr7_id_3.TabIndex = 95
        Me.gr7_id_3.Text = "Nombre de Articulo uno"
        Me.gr7_id_3.Visible = False
        '
        'gr7_id_2
        '
        Me.gr7_id_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr7_id_2.ForeColor = System.Drawing.Color.Red
        Me.gr7_id_2.Location = New System.Drawing.Point(163, 82)
        Me.gr7_id_2.Name = "gr7_id_2"
        Me.gr7_id_2.Size = New System.Drawing.Size(36, 19)
        Me.gr7_id_2.TabIndex = 94
        Me.gr7_id_2.Text = "Nombre de Articulo uno"
        Me.gr7_id_2.Visible = False
        '
        'gr7_id_1
        '
        Me.gr7_id_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr7_id_1.ForeColor = System.Drawing.Color.Red
        Me.gr7_id_1.Location = New System.Drawing.Point(163, 56)
        Me.gr7_id_1.Name = "gr7_id_1"
        Me.gr7_id_1.Size = New System.Drawing.Size(36, 19)
        Me.gr7_id_1.TabIndex = 93
        Me.gr7_id_1.Text = "Nombre de Articulo uno"
        Me.gr7_id_1.Visible = False
        '
        'gr7_imagen
        '
        Me.gr7_imagen.BackColor = System.Drawing.Color.LightSteelBlue
        Me.gr7_imagen.Location = New System.Drawing.Point(1038, 314)
        Me.gr7_imagen.Name = "gr7_imagen"
        Me.gr7_imagen.Size = New System.Drawing.Size(252, 49)
        Me.gr7_imagen.TabIndex = 72
        Me.gr7_imagen.TabStop = False
        Me.gr7_imagen.Visible = False
        '
        'gr7_precio_10
        '
        Me.gr7_precio_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr7_precio_10.Location = New System.Drawing.Point(189, 290)
        Me.gr7_precio_10.Name = "gr7_precio_10"
        Me.gr7_precio_10.Size = New System.Drawing.Size(63, 21)
        Me.gr7_precio_10.TabIndex = 92
        Me.gr7_precio_10.Text = "0,00"
        Me.gr7_precio_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr7_precio_10.Visible = False
        '
        'gr7_precio_9
        '
        Me.gr7_precio_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr7_precio_9.Location = New System.Drawing.Point(189, 264)
        Me.gr7_precio_9.Name = "gr7_precio_9"
        Me.gr7_precio_9.Size = New System.Drawing.Size(63, 21)
        Me.gr7_precio_9.TabIndex = 90
        Me.gr7_precio_9.Text = "0,00"
        Me.gr7_precio_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr7_precio_9.Visible = False
        '
        'gr7_precio_8
        '
        Me.gr7_precio_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr7_precio_8.Location = New System.Drawing.Point(189, 238)
        Me.gr7_precio_8.Name = "gr7_precio_8"
        Me.gr7_precio_8.Size = New System.Drawing.Size(63, 21)
        Me.gr7_precio_8.TabIndex = 88
        Me.gr7_precio_8.Text = "0,00"
        Me.gr7_precio_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr7_precio_8.Visible = False
        '
        'gr7_precio_7
        '
        Me.gr7_precio_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr7_precio_7.Location = New System.Drawing.Point(189, 212)
        Me.gr7_precio_7.Name = "gr7_precio_7"
        Me.gr7_precio_7.Size = New System.Drawing.Size(63, 21)
        Me.gr7_precio_7.TabIndex = 86
        Me.gr7_precio_7.Text = "0,00"
        Me.gr7_precio_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr7_precio_7.Visible = False
        '
        'gr7_precio_6
        '
        Me.gr7_precio_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr7_precio_6.Location = New System.Drawing.Point(189, 186)
        Me.gr7_precio_6.Name = "gr7_precio_6"
        Me.gr7_precio_6.Size = New System.Drawing.Size(63, 21)
        Me.gr7_precio_6.TabIndex = 84
        Me.gr7_precio_6.Text = "0,00"
        Me.gr7_precio_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr7_precio_6.Visible = False
        '
        'gr4_art7
        '
        Me.gr4_art7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr4_art7.Location = New System.Drawing.Point(4, 212)
        Me.gr4_art7.Name = "gr4_art7"
        Me.gr4_art7.Size = New System.Drawing.Size(195, 19)
        Me.gr4_art7.TabIndex = 85
        Me.gr4_art7.Text = "Nombre de Articulo uno"
        Me.gr4_art7.Visible = False
        '
        'gr4_art5
        '
        Me.gr4_art5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr4_art5.Location = New System.Drawing.Point(4, 160)
        Me.gr4_art5.Name = "gr4_art5"
        Me.gr4_art5.Size = New System.Drawing.Size(195, 19)
        Me.gr4_art5.TabIndex = 81
        Me.gr4_art5.Text = "Nombre de Articulo uno"
        Me.gr4_art5.Visible = False
        '
        'gr4_art4
        '
        Me.gr4_art4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr4_art4.Location = New System.Drawing.Point(4, 134)
        Me.gr4_art4.Name = "gr4_art4"
        Me.gr4_art4.Size = New System.Drawing.Size(195, 19)
        Me.gr4_art4.TabIndex = 79
        Me.gr4_art4.Text = "Nombre de Articulo uno"
        Me.gr4_art4.Visible = False
        '
        'gr4_art3
        '
        Me.gr4_art3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr4_art3.Location = New System.Drawing.Point(4, 108)
        Me.gr4_art3.Name = "gr4_art3"
        Me.gr4_art3.Size = New System.Drawing.Size(195, 19)
        Me.gr4_art3.TabIndex = 77
        Me.gr4_art3.Text = "Nombre de Articulo uno"
        Me.gr4_art3.Visible = False
        '
        'gr4_art2
        '
        Me.gr4_art2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr4_art2.Location = New System.Drawing.Point(4, 82)
        Me.gr4_art2.Name = "gr4_art2"
        Me.gr4_art2.Size = New System.Drawing.Size(195, 19)
        Me.gr4_art2.TabIndex = 75
        Me.gr4_art2.Text = "Nombre de Articulo uno"
        Me.gr4_art2.Visible = False
        '
        'gr4_art1
        '
        Me.gr4_art1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr4_art1.Location = New System.Drawing.Point(4, 56)
        Me.gr4_art1.Name = "gr4_art1"
        Me.gr4_art1.Size = New System.Drawing.Size(195, 19)
        Me.gr4_art1.TabIndex = 73
        Me.gr4_art1.Text = "Nombre de Articulo uno"
        Me.gr4_art1.Visible = False
        '
        'Panel5
        '
        Me.Panel5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel5.Controls.Add(Me.gr8_id_10)
        Me.Panel5.Controls.Add(Me.gr8_id_9)
        Me.Panel5.Controls.Add(Me.gr8_id_8)
        Me.Panel5.Controls.Add(Me.gr8_id_7)
        Me.Panel5.Controls.Add(Me.gr8_id_6)
        Me.Panel5.Controls.Add(Me.gr8_id_5)
        Me.Panel5.Controls.Add(Me.gr8_id_4)
        Me.Panel5.Controls.Add(Me.gr8_id_3)
        Me.Panel5.Controls.Add(Me.gr8_id_2)
        Me.Panel5.Controls.Add(Me.gr8_id_1)
        Me.Panel5.Controls.Add(Me.gr8_precio_10)
        Me.Panel5.Controls.Add(Me.gr8_precio_9)
        Me.Panel5.Controls.Add(Me.gr8_precio_8)
        Me.Panel5.Controls.Add(Me.gr8_precio_7)
        Me.Panel5.Controls.Add(Me.gr8_precio_6)
        Me.Panel5.Controls.Add(Me.gr8_precio_5)
        Me.Panel5.Controls.Add(Me.gr8_precio_4)
        Me.Panel5.Controls.Add(Me.gr8_precio_3)
        Me.Panel5.Controls.Add(Me.gr8_precio_2)
        Me.Panel5.Controls.Add(Me.gr8_precio_1)
        Me.Panel5.Controls.Add(Me.gr8_art10)
        Me.Panel5.Controls.Add(Me.gr8_art9)
        Me.Panel5.Controls.Add(Me.gr8_art8)
        Me.Panel5.Controls.Add(Me.gr8_art7)
        Me.Panel5.Controls.Add(Me.gr8_art6)
        Me.Panel5.Controls.Add(Me.gr8_art5)
        Me.Panel5.Controls.Add(Me.gr8_art4)
        Me.Panel5.Controls.Add(Me.gr8_art3)
        Me.Panel5.Controls.Add(Me.gr8_art2)
        Me.Panel5.Controls.Add(Me.gr8_art1)
        Me.Panel5.Location = New System.Drawing.Point(1231, 552)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(256, 319)
        Me.Panel5.TabIndex = 20
        Me.Panel5.Visible = False
        '
        'gr8_id_10
        '
        Me.gr8_id_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr8_id_10.ForeColor = System.Drawing.Color.Red
        Me.gr8_id_10.Location = New System.Drawing.Point(163, 290)
        Me.gr8_id_10.Name = "gr8_id_10"
        Me.gr8_id_10.Size = New System.Drawing.Size(36, 19)
        Me.gr8_id_10.TabIndex = 102
        Me.gr8_id_10.Text = "Nombre de Articulo uno"
        Me.gr8_id_10.Visible = False
        '
        'gr8_id_9
        '
        Me.gr8_id_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr8_id_9.ForeColor = System.Drawing.Color.Red
        Me.gr8_id_9.Location = New System.Drawing.Point(163, 264)
        Me.gr8_id_9.Name = "gr8_id_9"
        Me.gr8_id_9.Size = New System.Drawing.Size(36, 19)
        Me.gr8_id_9.TabIndex = 101
        Me.gr8_id_9.Text = "Nombre de Articulo uno"
        Me.gr8_id_9.Visible = False
        '
        'gr8_id_8
        '
        Me.gr8_id_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr8_id_8.ForeColor = System.Drawing.Color.Red
        Me.gr8_id_8.Location = New System.Drawing.Point(163, 238)
        Me.gr8_id_8.Name = "gr8_id_8"
        Me.gr8_id_8.Size = New System.Drawing.Size(36, 19)
        Me.gr8_id_8.TabIndex = 100
        Me.gr8_id_8.Text = "Nombre de Articulo uno"
        Me.gr8_id_8.Visible = False
        '
        'gr8_id_7
        '
        Me.gr8_id_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr8_id_7.ForeColor = System.Drawing.Color.Red
        Me.gr8_id_7.Location = New System.Drawing.Point(163, 212)
        Me.gr8_id_7.Name = "gr8_id_7"
        Me.gr8_id_7.Size = New System.Drawing.Size(36, 19)
        Me.gr8_id_7.TabIndex = 99
        Me.gr8_id_7.Text = "Nombre de Articulo uno"
        Me.gr8_id_7.Visible = False
        '
        'gr8_id_6
        '
        Me.gr8_id_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr8_id_6.ForeColor = System.Drawing.Color.Red
        Me.gr8_id_6.Location = New System.Drawing.Point(163, 186)
        Me.gr8_id_6.Name = "gr8_id_6"
        Me.gr8_id_6.Size = New System.Drawing.Size(36, 19)
        Me.gr8_id_6.TabIndex = 98
        Me.gr8_id_6.Text = "Nombre de Articulo uno"
        Me.gr8_id_6.Visible = False
        '
        'gr8_id_5
        '
        Me.gr8_id_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr8_id_5.ForeColor = System.Drawing.Color.Red
        Me.gr8_id_5.Location = New System.Drawing.Point(163, 160)
        Me.gr8_id_5.Name = "gr8_id_5"
        Me.gr8_id_5.Size = New System.Drawing.Size(36, 19)
        Me.gr8_id_5.TabIndex = 97
        Me.gr8_id_5.Text = "Nombre de Articulo uno"
        Me.gr8_id_5.Visible = False
        '
        'gr8_id_4
        '
        Me.gr8_id_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr8_id_4.ForeColor = System.Drawing.Color.Red
        Me.gr8_id_4.Location = New System.Drawing.Point(163, 134)
        Me.gr8_id_4.Name = "gr8_id_4"
        Me.gr8_id_4.Size = New System.Drawing.Size(36, 19)
        Me.gr8_id_4.TabIndex = 96
        Me.gr8_id_4.Text = "Nombre de Articulo uno"
        Me.gr8_id_4.Visible = False
        '
        'gr8_id_3
        '
        Me.gr8_id_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr8_id_3.ForeColor = System.Drawing.Color.Red
        Me.gr8_id_3.Location = New System.Drawing.Point(163, 108)
        Me.gr8_id_3.Name = "gr8_id_3"
        Me.gr8_id_3.Size = New System.Drawing.Size(36, 19)
        Me.gr8_id_3.TabIndex = 95
        Me.gr8_id_3.Text = "Nombre de Articulo uno"
        Me.gr8_id_3.Visible = False
        '
        'gr8_id_2
        '
        Me.gr8_id_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr8_id_2.ForeColor = System.Drawing.Color.Red
        Me.gr8_id_2.Location = New System.Drawing.Point(163, 82)
        Me.gr8_id_2.Name = "gr8_id_2"
        Me.gr8_id_2.Size = New System.Drawing.Size(36, 19)
        Me.gr8_id_2.TabIndex = 94
        Me.gr8_id_2.Text = "Nombre de Articulo uno"
        Me.gr8_id_2.Visible = False
        '
        'gr8_id_1
        '
        Me.gr8_id_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr8_id_1.ForeColor = System.Drawing.Color.Red
        Me.gr8_id_1.Location = New System.Drawing.Point(163, 56)
        Me.gr8_id_1.Name = "gr8_id_1"
        Me.gr8_id_1.Size = New System.Drawing.Size(36, 19)
        Me.gr8_id_1.TabIndex = 93
        Me.gr8_id_1.Text = "Nombre de Articulo uno"
        Me.gr8_id_1.Visible = False
        '
        'gr8_precio_10
        '
        Me.gr8_precio_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr8_precio_10.Location = New System.Drawing.Point(189, 290)
        Me.gr8_precio_10.Name = "gr8_precio_10"
        Me.gr8_precio_10.Size = New System.Drawing.Size(63, 21)
        Me.gr8_precio_10.TabIndex = 92
        Me.gr8_precio_10.Text = "0,00"
        Me.gr8_precio_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr8_precio_10.Visible = False
        '
        'gr8_precio_9
        '
        Me.gr8_precio_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr8_precio_9.Location = New System.Drawing.Point(189, 264)
        Me.gr8_precio_9.Name = "gr8_precio_9"
        Me.gr8_precio_9.Size = New System.Drawing.Size(63, 21)
        Me.gr8_precio_9.TabIndex = 90
        Me.gr8_precio_9.Text = "0,00"
        Me.gr8_precio_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr8_precio_9.Visible = False
        '
        'gr8_precio_8
        '
        Me.gr8_precio_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr8_precio_8.Location = New System.Drawing.Point(189, 238)
        Me.gr8_precio_8.Name = "gr8_precio_8"
        Me.gr8_precio_8.Size = New System.Drawing.Size(63, 21)
        Me.gr8_precio_8.TabIndex = 88
        Me.gr8_precio_8.Text = "0,00"
        Me.gr8_precio_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr8_precio_8.Visible = False
        '
        'gr8_precio_7
        '
        Me.gr8_precio_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr8_precio_7.Location = New System.Drawing.Point(189, 212)
        Me.gr8_precio_7.Name = "gr8_precio_7"
        Me.gr8_precio_7.Size = New System.Drawing.Size(63, 21)
        Me.gr8_precio_7.TabIndex = 86
        Me.gr8_precio_7.Text = "0,00"
        Me.gr8_precio_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr8_precio_7.Visible = False
        '
        'gr8_precio_6
        '
        Me.gr8_precio_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr8_precio_6.Location = New System.Drawing.Point(189, 186)
        Me.gr8_precio_6.Name = "gr8_precio_6"
        Me.gr8_precio_6.Size = New System.Drawing.Size(63, 21)
        Me.gr8_precio_6.TabIndex = 84
        Me.gr8_precio_6.Text = "0,00"
        Me.gr8_precio_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr8_precio_6.Visible = False
        '
        'gr8_precio_5
        '
        Me.gr8_precio_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr8_precio_5.Location = New System.Drawing.Point(189, 160)
        Me.gr8_precio_5.Name = "gr8_precio_5"
        Me.gr8_precio_5.Size = New System.Drawing.Size(63, 21)
        Me.gr8_precio_5.TabIndex = 82
        Me.gr8_precio_5.Text = "0,00"
        Me.gr8_precio_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr8_precio_5.Visible = False
        '
        'gr8_precio_4
        '
        Me.gr8_precio_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr8_precio_4.Location = New System.Drawing.Point(189, 134)
        Me.gr8_precio_4.Name = "gr8_precio_4"
        Me.gr8_precio_4.Size = New System.Drawing.Size(63, 21)
        Me.gr8_precio_4.TabIndex = 80
        Me.gr8_precio_4.Text = "0,00"
        Me.gr8_precio_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr8_precio_4.Visible = False
        '
        'gr8_precio_3
        '
        Me.gr8_precio_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr8_precio_3.Location = New System.Drawing.Point(189, 108)
        Me.gr8_precio_3.Name = "gr8_precio_3"
        Me.gr8_precio_3.Size = New System.Drawing.Size(63, 21)
        Me.gr8_precio_3.TabIndex = 78
        Me.gr8_precio_3.Text = "0,00"
        Me.gr8_precio_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr8_precio_3.Visible = False
        '
        'gr8_precio_2
        '
        Me.gr8_precio_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr8_precio_2.Location = New System.Drawing.Point(189, 82)
        Me.gr8_precio_2.Name = "gr8_precio_2"
        Me.gr8_precio_2.Size = New System.Drawing.Size(63, 21)
        Me.gr8_precio_2.TabIndex = 76
        Me.gr8_precio_2.Text = "0,00"
        Me.gr8_precio_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr8_precio_2.Visible = False
        '
        'gr8_precio_1
        '
        Me.gr8_precio_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr8_precio_1.Location = New System.Drawing.Point(189, 56)
        Me.gr8_precio_1.Name = "gr8_precio_1"
        Me.gr8_precio_1.Size = New System.Drawing.Size(63, 21)
        Me.gr8_precio_1.TabIndex = 74
        Me.gr8_precio_1.Text = "0,00"
        Me.gr8_precio_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr8_precio_1.Visible = False
        '
        'gr8_art10
        '
        Me.gr8_art10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr8_art10.Location = New System.Drawing.Point(4, 290)
        Me.gr8_art10.Name = "gr8_art10"
        Me.gr8_art10.Size = New System.Drawing.Size(195, 19)
        Me.gr8_art10.TabIndex = 91
        Me.gr8_art10.Text = "Nombre de Articulo uno"
        Me.gr8_art10.Visible = False
        '
        'gr8_art9
        '
        Me.gr8_art9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr8_art9.Location = New System.Drawing.Point(4, 264)
        Me.gr8_art9.Name = "gr8_art9"
        Me.gr8_art9.Size = New System.Drawing.Size(195, 19)
        Me.gr8_art9.TabIndex = 89
        Me.gr8_art9.Text = "Nombre de Articulo uno"
        Me.gr8_art9.Visible = False
        '
        'gr8_art8
        '
        Me.gr8_art8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr8_art8.Location = New System.Drawing.Point(4, 238)
        Me.gr8_art8.Name = "gr8_art8"
        Me.gr8_art8.Size = New System.Drawing.Size(195, 19)
        Me.gr8_art8.TabIndex = 87
        Me.gr8_art8.Text = "Nombre de Articulo uno"
        Me.gr8_art8.Visible = False
        '
        'gr8_art7
        '
        Me.gr8_art7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr8_art7.Location = New System.Drawing.Point(4, 212)
        Me.gr8_art7.Name = "gr8_art7"
        Me.gr8_art7.Size = New System.Drawing.Size(195, 19)
        Me.gr8_art7.TabIndex = 85
        Me.gr8_art7.Text = "Nombre de Articulo uno"
        Me.gr8_art7.Visible = False
        '
        'gr8_art6
        '
        Me.gr8_art6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr8_art6.Location = New System.Drawing.Point(4, 186)
        Me.gr8_art6.Name = "gr8_art6"
        Me.gr8_art6.Size = New System.Drawing.Size(195, 19)
        Me.gr8_art6.TabIndex = 83
        Me.gr8_art6.Text = "Nombre de Articulo uno"
        Me.gr8_art6.Visible = False
        '
        'gr8_art5
        '
        Me.gr8_art5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr8_art5.Location = New System.Drawing.Point(4, 160)
        Me.gr8_art5.Name = "gr8_art5"
        Me.gr8_art5.Size = New System.Drawing.Size(195, 19)
        Me.gr8_art5.TabIndex = 81
        Me.gr8_art5.Text = "Nombre de Articulo uno"
        Me.gr8_art5.Visible = False
        '
        'gr8_art4
        '
        Me.gr8_art4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr8_art4.Location = New System.Drawing.Point(4, 134)
        Me.gr8_art4.Name = "gr8_art4"
        Me.gr8_art4.Size = New System.Drawing.Size(195, 19)
        Me.gr8_art4.TabIndex = 79
        Me.gr8_art4.Text = "Nombre de Articulo uno"
        Me.gr8_art4.Visible = False
        '
        'gr8_art3
        '
        Me.gr8_art3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr8_art3.Location = New System.Drawing.Point(4, 108)
        Me.gr8_art3.Name = "gr8_art3"
        Me.gr8_art3.Size = New System.Drawing.Size(195, 19)
        Me.gr8_art3.TabIndex = 77
        Me.gr8_art3.Text = "Nombre de Articulo uno"
        Me.gr8_art3.Visible = False
        '
        'gr8_art2
        '
        Me.gr8_art2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr8_art2.Location = New System.Drawing.Point(4, 82)
        Me.gr8_art2.Name = "gr8_art2"
        Me.gr8_art2.Size = New System.Drawing.Size(195, 19)
        Me.gr8_art2.TabIndex = 75
        Me.gr8_art2.Text = "Nombre de Articulo uno"
        Me.gr8_art2.Visible = False
        '
        'gr8_art1
        '
        Me.gr8_art1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr8_art1.Location = New System.Drawing.Point(4, 56)
        Me.gr8_art1.Name = "gr8_art1"
        Me.gr8_art1.Size = New System.Drawing.Size(195, 19)
        Me.gr8_art1.TabIndex = 73
        Me.gr8_art1.Text = "Nombre de Articulo uno"
        Me.gr8_art1.Visible = False
        '
        'gr8_imp_sumar
        '
        Me.gr8_imp_sumar.AutoSize = True
        Me.gr8_imp_sumar.Location = New System.Drawing.Point(1273, 394)
        Me.gr8_imp_sumar.Name = "gr8_imp_sumar"
        Me.gr8_imp_sumar.Size = New System.Drawing.Size(13, 13)
        Me.gr8_imp_sumar.TabIndex = 104
        Me.gr8_imp_sumar.Text = "2"
        Me.gr8_imp_sumar.Visible = False
        '
        'gr8_desc
        '
        Me.gr8_desc.BackColor = System.Drawing.Color.Transparent
        Me.gr8_desc.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr8_desc.ForeColor = System.Drawing.Color.Black
        Me.gr8_desc.Location = New System.Drawing.Point(1039, 371)
        Me.gr8_desc.Name = "gr8_desc"
        Me.gr8_desc.Size = New System.Drawing.Size(247, 36)
        Me.gr8_desc.TabIndex = 103
        Me.gr8_desc.Text = "Label2"
        Me.gr8_desc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.gr8_desc.Visible = False
        '
        'gr8_imagen
        '
        Me.gr8_imagen.BackColor = System.Drawing.Color.LightSteelBlue
        Me.gr8_imagen.Location = New System.Drawing.Point(1038, 365)
        Me.gr8_imagen.Name = "gr8_imagen"
        Me.gr8_imagen.Size = New System.Drawing.Size(252, 49)
        Me.gr8_imagen.TabIndex = 72
        Me.gr8_imagen.TabStop = False
        Me.gr8_imagen.Visible = False
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.Black
        Me.Panel10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel10.Controls.Add(Me.HORA_CRACK)
        Me.Panel10.Location = New System.Drawing.Point(768, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(256, 100)
        Me.Panel10.TabIndex = 24
        Me.Panel10.Visible = False
        '
        'HORA_CRACK
        '
        Me.HORA_CRACK.AutoSize = True
        Me.HORA_CRACK.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.HORA_CRACK.Font = New System.Drawing.Font("Arcade", 90.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.HORA_CRACK.ForeColor = System.Drawing.Color.Red
        Me.HORA_CRACK.Location = New System.Drawing.Point(-4, 22)
        Me.HORA_CRACK.Name = "HORA_CRACK"
        Me.HORA_CRACK.Size = New System.Drawing.Size(274, 80)
        Me.HORA_CRACK.TabIndex = 0
        Me.HORA_CRACK.Text = "00:00"
        '
        'Panel6
        '
        Me.Panel6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel6.Controls.Add(Me.gr7_id_10)
        Me.Panel6.Controls.Add(Me.gr7_id_9)
        Me.Panel6.Controls.Add(Me.gr7_id_8)
        Me.Panel6.Controls.Add(Me.gr7_id_7)
        Me.Panel6.Controls.Add(Me.gr7_id_6)
        Me.Panel6.Controls.Add(Me.gr7_id_5)
        Me.Panel6.Controls.Add(Me.gr7_id_4)
        Me.Panel6.Controls.Add(Me.gr7_id_3)
        Me.Panel6.Controls.Add(Me.gr7_id_2)
        Me.Panel6.Controls.Add(Me.gr7_id_1)
        Me.Panel6.Controls.Add(Me.gr7_precio_10)
        Me.Panel6.Controls.Add(Me.gr7_precio_9)
        Me.Panel6.Controls.Add(Me.gr7_precio_8)
        Me.Panel6.Controls.Add(Me.gr7_precio_7)
        Me.Panel6.Controls.Add(Me.gr7_precio_6)
        Me.Panel6.Controls.Add(Me.gr7_precio_5)
        Me.Panel6.Controls.Add(Me.gr7_precio_4)
        Me.Panel6.Controls.Add(Me.gr7_precio_3)
        Me.Panel6.Controls.Add(Me.gr7_precio_2)
        Me.Panel6.Controls.Add(Me.gr7_precio_1)
        Me.Panel6.Controls.Add(Me.gr7_art10)
        Me.Panel6.Controls.Add(Me.gr7_art9)
        Me.Panel6.Controls.Add(Me.gr7_art8)
        Me.Panel6.Controls.Add(Me.gr7_art7)
        Me.Panel6.Controls.Add(Me.gr7_art6)
        Me.Panel6.Controls.Add(Me.gr7_art5)
        Me.Panel6.Controls.Add(Me.gr7_art4)
        Me.Panel6.Controls.Add(Me.gr7_art3)
        Me.Panel6.Controls.Add(Me.gr7_art2)
        Me.Panel6.Controls.Add(Me.gr7_art1)
        Me.Panel6.Location = New System.Drawing.Point(1175, 517)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(256, 319)
        Me.Panel6.TabIndex = 19
        Me.Panel6.Visible = False
        '
        'gr7_precio_5
        '
        Me.gr7_precio_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr7_precio_5.Location = New System.Drawing.Point(189, 160)
        Me.gr7_precio_5.Name = "gr7_precio_5"
        Me.gr7_precio_5.Size = New System.Drawing.Size(63, 21)
        Me.gr7_precio_5.TabIndex = 82
        Me.gr7_precio_5.Text = "0,00"
        Me.gr7_precio_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr7_precio_5.Visible = False
        '
        'gr7_precio_4
        '
        Me.gr7_precio_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr7_precio_4.Location = New System.Drawing.Point(189, 134)
        Me.gr7_precio_4.Name = "gr7_precio_4"
        Me.gr7_precio_4.Size = New System.Drawing.Size(63, 21)
        Me.gr7_precio_4.TabIndex = 80
        Me.gr7_precio_4.Text = "0,00"
        Me.gr7_precio_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr7_precio_4.Visible = False
        '
        'gr7_precio_3
        '
        Me.gr7_precio_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr7_precio_3.Location = New System.Drawing.Point(189, 108)
        Me.gr7_precio_3.Name = "gr7_precio_3"
        Me.gr7_precio_3.Size = New System.Drawing.Size(63, 21)
        Me.gr7_precio_3.TabIndex = 78
        Me.gr7_precio_3.Text = "0,00"
        Me.gr7_precio_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr7_precio_3.Visible = False
        '
        'gr7_precio_2
        '
        Me.gr7_precio_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr7_precio_2.Location = New System.Drawing.Point(189, 82)
        Me.gr7_precio_2.Name = "gr7_precio_2"
        Me.gr7_precio_2.Size = New System.Drawing.Size(63, 21)
        Me.gr7_precio_2.TabIndex = 76
        Me.gr7_precio_2.Text = "0,00"
        Me.gr7_precio_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr7_precio_2.Visible = False
        '
        'gr7_precio_1
        '
        Me.gr7_precio_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr7_precio_1.Location = New System.Drawing.Point(189, 56)
        Me.gr7_precio_1.Name = "gr7_precio_1"
        Me.gr7_precio_1.Size = New System.Drawing.Size(63, 21)
        Me.gr7_precio_1.TabIndex = 74
        Me.gr7_precio_1.Text = "0,00"
        Me.gr7_precio_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr7_precio_1.Visible = False
        '
        'gr7_art10
        '
        Me.gr7_art10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr7_art10.Location = New System.Drawing.Point(4, 290)
        Me.gr7_art10.Name = "gr7_art10"
        Me.gr7_art10.Size = New System.Drawing.Size(195, 19)
        Me.gr7_art10.TabIndex = 91
        Me.gr7_art10.Text = "Nombre de Articulo uno"
        Me.gr7_art10.Visible = False
        '
        'gr7_art9
        '
        Me.gr7_art9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr7_art9.Location = New System.Drawing.Point(4, 264)
        Me.gr7_art9.Name = "gr7_art9"
        Me.gr7_art9.Size = New System.Drawing.Size(195, 19)
        Me.gr7_art9.TabIndex = 89
        Me.gr7_art9.Text = "Nombre de Articulo uno"
        Me.gr7_art9.Visible = False
        '
        'gr7_art8
        '
        Me.gr7_art8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr7_art8.Location = New System.Drawing.Point(4, 238)
        Me.gr7_art8.Name = "gr7_art8"
        Me.gr7_art8.Size = New System.Drawing.Size(195, 19)
        Me.gr7_art8.TabIndex = 87
        Me.gr7_art8.Text = "Nombre de Articulo uno"
        Me.gr7_art8.Visible = False
        '
        'gr7_art7
        '
        Me.gr7_art7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr7_art7.Location = New System.Drawing.Point(4, 212)
        Me.gr7_art7.Name = "gr7_art7"
        Me.gr7_art7.Size = New System.Drawing.Size(195, 19)
        Me.gr7_art7.TabIndex = 85
        Me.gr7_art7.Text = "Nombre de Articulo uno"
        Me.gr7_art7.Visible = False
        '
        'gr7_art6
        '
        Me.gr7_art6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr7_art6.Location = New System.Drawing.Point(4, 186)
        Me.gr7_art6.Name = "gr7_art6"
        Me.gr7_art6.Size = New System.Drawing.Size(195, 19)
        Me.gr7_art6.TabIndex = 83
        Me.gr7_art6.Text = "Nombre de Articulo uno"
        Me.gr7_art6.Visible = False
        '
        'gr7_art5
        '
        Me.gr7_art5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr7_art5.Location = New System.Drawing.Point(4, 160)
        Me.gr7_art5.Name = "gr7_art5"
        Me.gr7_art5.Size = New System.Drawing.Size(195, 19)
        Me.gr7_art5.TabIndex = 81
        Me.gr7_art5.Text = "Nombre de Articulo uno"
        Me.gr7_art5.Visible = False
        '
        'gr7_art4
        '
        Me.gr7_art4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr7_art4.Location = New System.Drawing.Point(4, 134)
        Me.gr7_art4.Name = "gr7_art4"
        Me.gr7_art4.Size = New System.Drawing.Size(195, 19)
        Me.gr7_art4.TabIndex = 79
        Me.gr7_art4.Text = "Nombre de Articulo uno"
        Me.gr7_art4.Visible = False
        '
        'gr7_art3
        '
        Me.gr7_art3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr7_art3.Location = New System.Drawing.Point(4, 108)
        Me.gr7_art3.Name = "gr7_art3"
        Me.gr7_art3.Size = New System.Drawing.Size(195, 19)
        Me.gr7_art3.TabIndex = 77
        Me.gr7_art3.Text = "Nombre de Articulo uno"
        Me.gr7_art3.Visible = False
        '
        'gr7_art2
        '
        Me.gr7_art2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr7_art2.Location = New System.Drawing.Point(4, 82)
        Me.gr7_art2.Name = "gr7_art2"
        Me.gr7_art2.Size = New System.Drawing.Size(195, 19)
        Me.gr7_art2.TabIndex = 75
        Me.gr7_art2.Text = "Nombre de Articulo uno"
        Me.gr7_art2.Visible = False
        '
        'gr7_art1
        '
        Me.gr7_art1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr7_art1.Location = New System.Drawing.Point(4, 56)
        Me.gr7_art1.Name = "gr7_art1"
        Me.gr7_art1.Size = New System.Drawing.Size(195, 19)
        Me.gr7_art1.TabIndex = 73
        Me.gr7_art1.Text = "Nombre de Articulo uno"
        Me.gr7_art1.Visible = False
        '
        'FECHA_HORA
        '
        Me.FECHA_HORA.BackColor = System.Drawing.Color.Transparent
        Me.FECHA_HORA.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.FECHA_HORA.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FECHA_HORA.ForeColor = System.Drawing.Color.White
        Me.FECHA_HORA.Name = "FECHA_HORA"
        Me.FECHA_HORA.Size = New System.Drawing.Size(112, 17)
        Me.FECHA_HORA.Text = "Fecha y Hora Actual"
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        Me.Timer1.Interval = 1000
        '
        'Panel9
        '
        Me.Panel9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel9.Controls.Add(Me.gr6_id_10)
        Me.Panel9.Controls.Add(Me.gr6_id_9)
        Me.Panel9.Controls.Add(Me.gr6_id_8)
        Me.Panel9.Controls.Add(Me.gr6_id_7)
        Me.Panel9.Controls.Add(Me.gr6_id_6)
        Me.Panel9.Controls.Add(Me.gr6_id_5)
        Me.Panel9.Controls.Add(Me.gr6_id_4)
        Me.Panel9.Controls.Add(Me.gr6_id_3)
        Me.Panel9.Controls.Add(Me.gr6_id_2)
        Me.Panel9.Controls.Add(Me.gr6_id_1)
        Me.Panel9.Controls.Add(Me.gr6_precio_10)
        Me.Panel9.Controls.Add(Me.gr6_precio_9)
        Me.Panel9.Controls.Add(Me.gr6_precio_8)
        Me.Panel9.Controls.Add(Me.gr6_precio_7)
        Me.Panel9.Controls.Add(Me.gr6_precio_6)
        Me.Panel9.Controls.Add(Me.gr6_precio_5)
        Me.Panel9.Controls.Add(Me.gr6_precio_4)
        Me.Panel9.Controls.Add(Me.gr6_precio_3)
        Me.Panel9.Controls.Add(Me.gr6_precio_2)
        Me.Panel9.Controls.Add(Me.gr6_precio_1)
        Me.Panel9.Controls.Add(Me.gr6_art10)
        Me.Panel9.Controls.Add(Me.gr6_art9)
        Me.Panel9.Controls.Add(Me.gr6_art8)
        Me.Panel9.Controls.Add(Me.gr6_art7)
        Me.Panel9.Controls.Add(Me.gr6_art6)
        Me.Panel9.Controls.Add(Me.gr6_art4)
        Me.Panel9.Controls.Add(Me.gr6_art3)
        Me.Panel9.Controls.Add(Me.gr6_art2)
        Me.Panel9.Controls.Add(Me.gr6_art1)
        Me.Panel9.Location = New System.Drawing.Point(1133, 486)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(256, 319)
        Me.Panel9.TabIndex = 7
        Me.Panel9.Visible = False
        '
        'gr6_id_10
        '
        Me.gr6_id_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr6_id_10.ForeColor = System.Drawing.Color.Red
        Me.gr6_id_10.Location = New System.Drawing.Point(163, 290)
        Me.gr6_id_10.Name = "gr6_id_10"
        Me.gr6_id_10.Size = New System.Drawing.Size(36, 19)
        Me.gr6_id_10.TabIndex = 102
        Me.gr6_id_10.Text = "Nombre de Articulo uno"
        Me.gr6_id_10.Visible = False
        '
        'gr6_id_9
        '
        Me.gr6_id_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr6_id_9.ForeColor = System.Drawing.Color.Red
        Me.gr6_id_9.Location = New System.Drawing.Point(163, 264)
        Me.gr6_id_9.Name = "gr6_id_9"
        Me.gr6_id_9.Size = New System.Drawing.Size(36, 19)
        Me.gr6_id_9.TabIndex = 101
        Me.gr6_id_9.Text = "Nombre de Articulo uno"
        Me.gr6_id_9.Visible = False
        '
        'gr6_id_8
        '
        Me.gr6_id_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr6_id_8.ForeColor = System.Drawing.Color.Red
        Me.gr6_id_8.Location = New System.Drawing.Point(163, 238)
        Me.gr6_id_8.Name = "gr6_id_8"
        Me.gr6_id_8.Size = New System.Drawing.Size(36, 19)
        Me.gr6_id_8.TabIndex = 100
        Me.gr6_id_8.Text = "Nombre de Articulo uno"
        Me.gr6_id_8.Visible = False
        '
        'gr6_id_7
        '
        Me.gr6_id_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr6_id_7.ForeColor = System.Drawing.Color.Red
        Me.gr6_id_7.Location = New System.Drawing.Point(163, 212)
        Me.gr6_id_7.Name = "gr6_id_7"
        Me.gr6_id_7.Size = New System.Drawing.Size(36, 19)
        Me.gr6_id_7.TabIndex = 99
        Me.gr6_id_7.Text = "Nombre de Articulo uno"
        Me.gr6_id_7.Visible = False
        '
        'gr6_id_6
        '
        Me.gr6_id_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr6_id_6.ForeColor = System.Drawing.Color.Red
        Me.gr6_id_6.Location = New System.Drawing.Point(163, 186)
        Me.gr6_id_6.Name = "gr6_id_6"
        Me.gr6_id_6.Size = New System.Drawing.Size(36, 19)
        Me.gr6_id_6.TabIndex = 98
        Me.gr6_id_6.Text = "Nombre de Articulo uno"
        Me.gr6_id_6.Visible = False
        '
        'gr6_id_5
        '
        Me.gr6_id_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr6_id_5.ForeColor = System.Drawing.Color.Red
        Me.gr6_id_5.Location = New System.Drawing.Point(163, 160)
        Me.gr6_id_5.Name = "gr6_id_5"
        Me.gr6_id_5.Size = New System.Drawing.Size(36, 19)
        Me.gr6_id_5.TabIndex = 97
        Me.gr6_id_5.Text = "Nombre de Articulo uno"
        Me.gr6_id_5.Visible = False
        '
        'gr6_id_4
        '
        Me.gr6_id_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr6_id_4.ForeColor = System.Drawing.Color.Red
        Me.gr6_id_4.Location = New System.Drawing.Point(163, 134)
        Me.gr6_id_4.Name = "gr6_id_4"
        Me.gr6_id_4.Size = New System.Drawing.Size(36, 19)
        Me.gr6_id_4.TabIndex = 96
        Me.gr6_id_4.Text = "Nombre de Articulo uno"
        Me.gr6_id_4.Visible = False
        '
        'gr6_id_3
        '
        Me.gr6_id_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr6_id_3.ForeColor = System.Drawing.Color.Red
        Me.gr6_id_3.Location = New System.Drawing.Point(163, 108)
        Me.gr6_id_3.Name = "gr6_id_3"
        Me.gr6_id_3.Size = New System.Drawing.Size(36, 19)
        Me.gr6_id_3.TabIndex = 95
        Me.gr6_id_3.Text = "Nombre de Articulo uno"
        Me.gr6_id_3.Visible = False
        '
        'gr6_id_2
        '
        Me.gr6_id_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr6_id_2.ForeColor = System.Drawing.Color.Red
        Me.gr6_id_2.Location = New System.Drawing.Point(163, 82)
        Me.gr6_id_2.Name = "gr6_id_2"
        Me.gr6_id_2.Size = New System.Drawing.Size(36, 19)
        Me.gr6_id_2.TabIndex = 94
        Me.gr6_id_2.Text = "Nombre de Articulo uno"
        Me.gr6_id_2.Visible = False
        '
        'gr6_id_1
        '
        Me.gr6_id_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr6_id_1.ForeColor = System.Drawing.Color.Red
        Me.gr6_id_1.Location = New System.Drawing.Point(163, 56)
        Me.gr6_id_1.Name = "gr6_id_1"
        Me.gr6_id_1.Size = New System.Drawing.Size(36, 19)
        Me.gr6_id_1.TabIndex = 93
        Me.gr6_id_1.Text = "Nombre de Articulo uno"
        Me.gr6_id_1.Visible = False
        '
        'gr6_precio_10
        '
        Me.gr6_precio_10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr6_precio_10.Location = New System.Drawing.Point(189, 290)
        Me.gr6_precio_10.Name = "gr6_precio_10"
        Me.gr6_precio_10.Size = New System.Drawing.Size(63, 21)
        Me.gr6_precio_10.TabIndex = 92
        Me.gr6_precio_10.Text = "0,00"
        Me.gr6_precio_10.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr6_precio_10.Visible = False
        '
        'gr6_precio_9
        '
        Me.gr6_precio_9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr6_precio_9.Location = New System.Drawing.Point(189, 264)
        Me.gr6_precio_9.Name = "gr6_precio_9"
        Me.gr6_precio_9.Size = New System.Drawing.Size(63, 21)
        Me.gr6_precio_9.TabIndex = 90
        Me.gr6_precio_9.Text = "0,00"
        Me.gr6_precio_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr6_precio_9.Visible = False
        '
        'gr6_precio_8
        '
        Me.gr6_precio_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr6_precio_8.Location = New System.Drawing.Point(189, 238)
        Me.gr6_precio_8.Name = "gr6_precio_8"
        Me.gr6_precio_8.Size = New System.Drawing.Size(63, 21)
        Me.gr6_precio_8.TabIndex = 88
        Me.gr6_precio_8.Text = "0,00"
        Me.gr6_precio_8.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr6_precio_8.Visible = False
        '
        'gr6_precio_7
        '
        Me.gr6_precio_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr6_precio_7.Location = New System.Drawing.Point(189, 212)
        Me.gr6_precio_7.Name = "gr6_precio_7"
        Me.gr6_precio_7.Size = New System.Drawing.Size(63, 21)
        Me.gr6_precio_7.TabIndex = 86
        Me.gr6_precio_7.Text = "0,00"
        Me.gr6_precio_7.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr6_precio_7.Visible = False
        '
        'gr6_precio_6
        '
        Me.gr6_precio_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr6_precio_6.Location = New System.Drawing.Point(189, 186)
        Me.gr6_precio_6.Name = "gr6_precio_6"
        Me.gr6_precio_6.Size = New System.Drawing.Size(63, 21)
        Me.gr6_precio_6.TabIndex = 84
        Me.gr6_precio_6.Text = "0,00"
        Me.gr6_precio_6.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr6_precio_6.Visible = False
        '
        'gr6_precio_5
        '
        Me.gr6_precio_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr6_precio_5.Location = New System.Drawing.Point(189, 160)
        Me.gr6_precio_5.Name = "gr6_precio_5"
        Me.gr6_precio_5.Size = New System.Drawing.Size(63, 21)
        Me.gr6_precio_5.TabIndex = 82
        Me.gr6_precio_5.Text = "0,00"
        Me.gr6_precio_5.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr6_precio_5.Visible = False
        '
        'gr6_precio_4
        '
        Me.gr6_precio_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr6_precio_4.Location = New System.Drawing.Point(189, 134)
        Me.gr6_precio_4.Name = "gr6_precio_4"
        Me.gr6_precio_4.Size = New System.Drawing.Size(63, 21)
        Me.gr6_precio_4.TabIndex = 80
        Me.gr6_precio_4.Text = "0,00"
        Me.gr6_precio_4.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr6_precio_4.Visible = False
        '
        'gr6_precio_3
        '
        Me.gr6_precio_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr6_precio_3.Location = New System.Drawing.Point(189, 108)
        Me.gr6_precio_3.Name = "gr6_precio_3"
        Me.gr6_precio_3.Size = New System.Drawing.Size(63, 21)
        Me.gr6_precio_3.TabIndex = 78
        Me.gr6_precio_3.Text = "0,00"
        Me.gr6_precio_3.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr6_precio_3.Visible = False
        '
        'gr6_precio_2
        '
        Me.gr6_precio_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr6_precio_2.Location = New System.Drawing.Point(189, 82)
        Me.gr6_precio_2.Name = "gr6_precio_2"
        Me.gr6_precio_2.Size = New System.Drawing.Size(63, 21)
        Me.gr6_precio_2.TabIndex = 76
        Me.gr6_precio_2.Text = "0,00"
        Me.gr6_precio_2.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr6_precio_2.Visible = False
        '
        'gr6_precio_1
        '
        Me.gr6_precio_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr6_precio_1.Location = New System.Drawing.Point(189, 56)
        Me.gr6_precio_1.Name = "gr6_precio_1"
        Me.gr6_precio_1.Size = New System.Drawing.Size(63, 21)
        Me.gr6_precio_1.TabIndex = 74
        Me.gr6_precio_1.Text = "0,00"
        Me.gr6_precio_1.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr6_precio_1.Visible = False
        '
        'gr6_art10
        '
        Me.gr6_art10.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr6_art10.Location = New System.Drawing.Point(4, 290)
        Me.gr6_art10.Name = "gr6_art10"
        Me.gr6_art10.Size = New System.Drawing.Size(195, 19)
        Me.gr6_art10.TabIndex = 91
        Me.gr6_art10.Text = "Nombre de Articulo uno"
        Me.gr6_art10.Visible = False
        '
        'gr6_art9
        '
        Me.gr6_art9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr6_art9.Location = New System.Drawing.Point(4, 264)
        Me.gr6_art9.Name = "gr6_art9"
        Me.gr6_art9.Size = New System.Drawing.Size(195, 19)
        Me.gr6_art9.TabIndex = 89
        Me.gr6_art9.Text = "Nombre de Articulo uno"
        Me.gr6_art9.Visible = False
        '
        'gr6_art8
        '
        Me.gr6_art8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr6_art8.Location = New System.Drawing.Point(4, 238)
        Me.gr6_art8.Name = "gr6_art8"
        Me.gr6_art8.Size = New System.Drawing.Size(195, 19)
        Me.gr6_art8.TabIndex = 87
        Me.gr6_art8.Text = "Nombre de Articulo uno"
        Me.gr6_art8.Visible = False
        '
        'gr6_art7
        '
        Me.gr6_art7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr6_art7.Location = New System.Drawing.Point(4, 212)
        Me.gr6_art7.Name = "gr6_art7"
        Me.gr6_art7.Size = New System.Drawing.Size(195, 19)
        Me.gr6_art7.TabIndex = 85
        Me.gr6_art7.Text = "Nombre de Articulo uno"
        Me.gr6_art7.Visible = False
        '
        'gr6_art6
        '
        Me.gr6_art6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr6_art6.Location = New System.Drawing.Point(4, 186)
        Me.gr6_art6.Name = "gr6_art6"
        Me.gr6_art6.Size = New System.Drawing.Size(195, 19)
        Me.gr6_art6.TabIndex = 83
        Me.gr6_art6.Text = "Nombre de Articulo uno"
        Me.gr6_art6.Visible = False
        '
        'gr6_art4
        '
        Me.gr6_art4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr6_art4.Location = New System.Drawing.Point(4, 134)
        Me.gr6_art4.Name = "gr6_art4"
        Me.gr6_art4.Size = New System.Drawing.Size(195, 19)
        Me.gr6_art4.TabIndex = 79
        Me.gr6_art4.Text = "Nombre de Articulo uno"
        Me.gr6_art4.Visible = False
        '
        'gr6_art3
        '
        Me.gr6_art3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr6_art3.Location = New System.Drawing.Point(4, 108)
        Me.gr6_art3.Name = "gr6_art3"
        Me.gr6_art3.Size = New System.Drawing.Size(195, 19)
        Me.gr6_art3.TabIndex = 77
        Me.gr6_art3.Text = "Nombre de Articulo uno"
        Me.gr6_art3.Visible = False
        '
        'gr6_art2
        '
        Me.gr6_art2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr6_art2.Location = New System.Drawing.Point(4, 82)
        Me.gr6_art2.Name = "gr6_art2"
        Me.gr6_art2.Size = New System.Drawing.Size(195, 19)
        Me.gr6_art2.TabIndex = 75
        Me.gr6_art2.Text = "Nombre de Articulo uno"
        Me.gr6_art2.Visible = False
        '
        'gr6_art1
        '
        Me.gr6_art1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr6_art1.Location = New System.Drawing.Point(4, 56)
        Me.gr6_art1.Name = "gr6_art1"
        Me.gr6_art1.Size = New System.Drawing.Size(195, 19)
        Me.gr6_art1.TabIndex = 73
        Me.gr6_art1.Text = "Nombre de Articulo uno"
        Me.gr6_art1.Visible = False
        '
        'gr6_imp_sumar
        '
        Me.gr6_imp_sumar.AutoSize = True
        Me.gr6_imp_sumar.Location = New System.Drawing.Point(1275, 291)
        Me.gr6_imp_sumar.Name = "gr6_imp_sumar"
        Me.gr6_imp_sumar.Size = New System.Drawing.Size(13, 13)
        Me.gr6_imp_sumar.TabIndex = 104
        Me.gr6_imp_sumar.Text = "2"
        Me.gr6_imp_sumar.Visible = False
        '
        'gr6_desc
        '
        Me.gr6_desc.BackColor = System.Drawing.Color.Transparent
        Me.gr6_desc.Font = New System.Drawing.Font("Microsoft Sans Serif", 21.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr6_desc.ForeColor = System.Drawing.Color.Black
        Me.gr6_desc.Location = New System.Drawing.Point(1039, 268)
        Me.gr6_desc.Name = "gr6_desc"
        Me.gr6_desc.Size = New System.Drawing.Size(247, 36)
        Me.gr6_desc.TabIndex = 103
        Me.gr6_desc.Text = "Label2"
        Me.gr6_desc.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.gr6_desc.Visible = False
        '
        'gr6_imagen
        '
        Me.gr6_imagen.BackColor = System.Drawing.Color.LightSteelBlue
        Me.gr6_imagen.Location = New System.Drawing.Point(1038, 262)
        Me.gr6_imagen.Name = "gr6_imagen"
        Me.gr6_imagen.Size = New System.Drawing.Size(252, 49)
        Me.gr6_imagen.TabIndex = 72
        Me.gr6_imagen.TabStop = False
        Me.gr6_imagen.Visible = False
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel2.Font = New System.Drawing.Font("Segoe UI", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel2.ForeColor = System.Drawing.Color.Gainsboro
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(150, 17)
        Me.ToolStripStatusLabel2.Text = "Velnenix Biometria © 2018"
        '
        'gr4_art6
        '
        Me.gr4_art6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr4_art6.Location = New System.Drawing.Point(4, 186)
        Me.gr4_art6.Name = "gr4_art6"
        Me.gr4_art6.Size = New System.Drawing.Size(195, 19)
        Me.gr4_art6.TabIndex = 83
        Me.gr4_art6.Text = "Nombre de Articulo uno"
        Me.gr4_art6.Visible = False
        '
        'Timer2
        '
        Me.Timer2.Enabled = True
        Me.Timer2.Interval = 60000
        '
        'Timer3
        '
        Me.Timer3.Enabled = True
        Me.Timer3.Interval = 1000
        '
        'cabecero_bolsa
        '
        Me.cabecero_bolsa.BackColor = System.Drawing.Color.Black
        Me.cabecero_bolsa.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.cabecero_bolsa.Image = CType(resources.GetObject("cabecero_bolsa.Image"), System.Drawing.Image)
        Me.cabecero_bolsa.Location = New System.Drawing.Point(1, 0)
        Me.cabecero_bolsa.Name = "cabecero_bolsa"
        Me.cabecero_bolsa.Size = New System.Drawing.Size(1024, 100)
        Me.cabecero_bolsa.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.cabecero_bolsa.TabIndex = 21
        Me.cabecero_bolsa.TabStop = False
        '
        'Timer4
        '
        Me.Timer4.Interval = 1000
        '
        'StatusStrip1
        '
        Me.StatusStrip1.BackColor = System.Drawing.Color.Black
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FECHA_HORA, Me.ToolStripStatusLabel2, Me.Revision_X, Me.rev_revision})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 746)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1028, 22)
        Me.StatusStrip1.TabIndex = 23
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'Revision_X
        '
        Me.Revision_X.ActiveLinkColor = System.Drawing.Color.Crimson
        Me.Revision_X.BackColor = System.Drawing.Color.Crimson
        Me.Revision_X.Font = New System.Drawing.Font("Arial Rounded MT Bold", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Revision_X.ForeColor = System.Drawing.Color.DarkRed
        Me.Revision_X.Name = "Revision_X"
        Me.Revision_X.Size = New System.Drawing.Size(12, 17)
        Me.Revision_X.Text = " 0"
        Me.Revision_X.Visible = False
        '
        'rev_revision
        '
        Me.rev_revision.BackColor = System.Drawing.Color.LimeGreen
        Me.rev_revision.Font = New System.Drawing.Font("Arial Rounded MT Bold", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rev_revision.ForeColor = System.Drawing.Color.Green
        Me.rev_revision.Name = "rev_revision"
        Me.rev_revision.Size = New System.Drawing.Size(12, 17)
        Me.rev_revision.Text = " 0"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(7, 761)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(39, 13)
        Me.Label1.TabIndex = 22
        Me.Label1.Text = "Label1"
        Me.Label1.Visible = False
        '
        'gr1_precio_9
        '
        Me.gr1_precio_9.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_9.ForeColor = System.Drawing.Color.White
        Me.gr1_precio_9.Location = New System.Drawing.Point(237, 358)
        Me.gr1_precio_9.Name = "gr1_precio_9"
        Me.gr1_precio_9.Size = New System.Drawing.Size(80, 30)
        Me.gr1_precio_9.TabIndex = 27
        Me.gr1_precio_9.Text = "0,00"
        Me.gr1_precio_9.TextAlign = System.Drawing.ContentAlignment.TopRight
        Me.gr1_precio_9.Visible = False
        '
        'gr1_precio_7
        '
        Me.gr1_precio_7.Font = New System.Drawing.Font("Arcade", 21.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.gr1_precio_7.ForeColor = System.Drawing.Color.White

    End Sub

End Class
