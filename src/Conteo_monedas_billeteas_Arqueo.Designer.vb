<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Conteo_monedas_billeteas_Arqueo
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Conteo_monedas_billeteas_Arqueo))
        Me.Button3 = New System.Windows.Forms.Button()
        Me.tot = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label38 = New System.Windows.Forms.Label()
        Me.Label39 = New System.Windows.Forms.Label()
        Me.Label40 = New System.Windows.Forms.Label()
        Me.Label41 = New System.Windows.Forms.Label()
        Me.Label42 = New System.Windows.Forms.Label()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label44 = New System.Windows.Forms.Label()
        Me.Label45 = New System.Windows.Forms.Label()
        Me.Label47 = New System.Windows.Forms.Label()
        Me.Label48 = New System.Windows.Forms.Label()
        Me.Label49 = New System.Windows.Forms.Label()
        Me.Label50 = New System.Windows.Forms.Label()
        Me.Label51 = New System.Windows.Forms.Label()
        Me.Label52 = New System.Windows.Forms.Label()
        Me.Label53 = New System.Windows.Forms.Label()
        Me.Label54 = New System.Windows.Forms.Label()
        Me.iM_B_7 = New System.Windows.Forms.TextBox()
        Me.iM_B_6 = New System.Windows.Forms.TextBox()
        Me.iM_B_5 = New System.Windows.Forms.TextBox()
        Me.iM_B_4 = New System.Windows.Forms.TextBox()
        Me.iM_B_3 = New System.Windows.Forms.TextBox()
        Me.iM_B_2 = New System.Windows.Forms.TextBox()
        Me.iM_B_1 = New System.Windows.Forms.TextBox()
        Me.Label55 = New System.Windows.Forms.Label()
        Me.B_7 = New System.Windows.Forms.TextBox()
        Me.B_6 = New System.Windows.Forms.TextBox()
        Me.B_5 = New System.Windows.Forms.TextBox()
        Me.B_4 = New System.Windows.Forms.TextBox()
        Me.B_3 = New System.Windows.Forms.TextBox()
        Me.B_2 = New System.Windows.Forms.TextBox()
        Me.B_1 = New System.Windows.Forms.TextBox()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.iM_M_8 = New System.Windows.Forms.TextBox()
        Me.iM_M_7 = New System.Windows.Forms.TextBox()
        Me.iM_M_6 = New System.Windows.Forms.TextBox()
        Me.iM_M_5 = New System.Windows.Forms.TextBox()
        Me.iM_M_4 = New System.Windows.Forms.TextBox()
        Me.iM_M_3 = New System.Windows.Forms.TextBox()
        Me.iM_M_2 = New System.Windows.Forms.TextBox()
        Me.iM_M_1 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.M_8 = New System.Windows.Forms.TextBox()
        Me.M_7 = New System.Windows.Forms.TextBox()
        Me.M_6 = New System.Windows.Forms.TextBox()
        Me.M_5 = New System.Windows.Forms.TextBox()
        Me.M_4 = New System.Windows.Forms.TextBox()
        Me.M_3 = New System.Windows.Forms.TextBox()
        Me.M_2 = New System.Windows.Forms.TextBox()
        Me.m_1 = New System.Windows.Forms.TextBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.IMP_INGRE = New System.Windows.Forms.TextBox()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gainsboro
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(664, 360)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(52, 38)
        Me.Button3.TabIndex = 318
        Me.Button3.Text = "=>"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'tot
        '
        Me.tot.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tot.Location = New System.Drawing.Point(477, 360)
        Me.tot.Name = "tot"
        Me.tot.Size = New System.Drawing.Size(173, 38)
        Me.tot.TabIndex = 317
        Me.tot.Text = "0,00"
        Me.tot.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(409, 369)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(59, 26)
        Me.Label3.TabIndex = 316
        Me.Label3.Text = "Total"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gainsboro
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(14, 455)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(962, 55)
        Me.Button2.TabIndex = 315
        Me.Button2.Text = "Aceptar"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(153, 396)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(45, 13)
        Me.Label38.TabIndex = 314
        Me.Label38.Text = "Label38"
        Me.Label38.Visible = False
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(535, 330)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(13, 13)
        Me.Label39.TabIndex = 312
        Me.Label39.Text = "="
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(535, 286)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(13, 13)
        Me.Label40.TabIndex = 311
        Me.Label40.Text = "="
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(535, 240)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(13, 13)
        Me.Label41.TabIndex = 310
        Me.Label41.Text = "="
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(535, 196)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(13, 13)
        Me.Label42.TabIndex = 309
        Me.Label42.Text = "="
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(535, 146)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(13, 13)
        Me.Label43.TabIndex = 308
        Me.Label43.Text = "="
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(535, 102)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(13, 13)
        Me.Label44.TabIndex = 307
        Me.Label44.Text = "="
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(535, 56)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(13, 13)
        Me.Label45.TabIndex = 306
        Me.Label45.Text = "="
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(459, 332)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(12, 13)
        Me.Label47.TabIndex = 305
        Me.Label47.Text = "x"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(459, 288)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(12, 13)
        Me.Label48.TabIndex = 304
        Me.Label48.Text = "x"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(459, 242)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(12, 13)
        Me.Label49.TabIndex = 303
        Me.Label49.Text = "x"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(459, 198)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(12, 13)
        Me.Label50.TabIndex = 302
        Me.Label50.Text = "x"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(459, 148)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(12, 13)
        Me.Label51.TabIndex = 301
        Me.Label51.Text = "x"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(459, 104)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(12, 13)
        Me.Label52.TabIndex = 300
        Me.Label52.Text = "x"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(459, 58)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(12, 13)
        Me.Label53.TabIndex = 299
        Me.Label53.Text = "x"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(549, 13)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(42, 13)
        Me.Label54.TabIndex = 298
        Me.Label54.Text = "Importe"
        '
        'iM_B_7
        '
        Me.iM_B_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iM_B_7.Location = New System.Drawing.Point(551, 311)
        Me.iM_B_7.Name = "iM_B_7"
        Me.iM_B_7.Size = New System.Drawing.Size(99, 38)
        Me.iM_B_7.TabIndex = 297
        Me.iM_B_7.Text = "0,00"
        Me.iM_B_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'iM_B_6
        '
        Me.iM_B_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iM_B_6.Location = New System.Drawing.Point(551, 265)
        Me.iM_B_6.Name = "iM_B_6"
        Me.iM_B_6.Size = New System.Drawing.Size(99, 38)
        Me.iM_B_6.TabIndex = 296
        Me.iM_B_6.Text = "0,00"
        Me.iM_B_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'iM_B_5
        '
        Me.iM_B_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iM_B_5.Location = New System.Drawing.Point(551, 219)
        Me.iM_B_5.Name = "iM_B_5"
        Me.iM_B_5.Size = New System.Drawing.Size(99, 38)
        Me.iM_B_5.TabIndex = 295
        Me.iM_B_5.Text = "0,00"
        Me.iM_B_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'iM_B_4
        '
        Me.iM_B_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iM_B_4.Location = New System.Drawing.Point(551, 173)
        Me.iM_B_4.Name = "iM_B_4"
        Me.iM_B_4.Size = New System.Drawing.Size(99, 38)
        Me.iM_B_4.TabIndex = 294
        Me.iM_B_4.Text = "0,00"
        Me.iM_B_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'iM_B_3
        '
        Me.iM_B_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iM_B_3.Location = New System.Drawing.Point(551, 127)
        Me.iM_B_3.Name = "iM_B_3"
        Me.iM_B_3.Size = New System.Drawing.Size(99, 38)
        Me.iM_B_3.TabIndex = 293
        Me.iM_B_3.Text = "0,00"
        Me.iM_B_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'iM_B_2
        '
        Me.iM_B_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iM_B_2.Location = New System.Drawing.Point(551, 81)
        Me.iM_B_2.Name = "iM_B_2"
        Me.iM_B_2.Size = New System.Drawing.Size(99, 38)
        Me.iM_B_2.TabIndex = 292
        Me.iM_B_2.Text = "0,00"
        Me.iM_B_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'iM_B_1
        '
        Me.iM_B_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iM_B_1.Location = New System.Drawing.Point(551, 35)
        Me.iM_B_1.Name = "iM_B_1"
        Me.iM_B_1.Size = New System.Drawing.Size(99, 38)
        Me.iM_B_1.TabIndex = 291
        Me.iM_B_1.Text = "0,00"
        Me.iM_B_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(475, 13)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(52, 13)
        Me.Label55.TabIndex = 290
        Me.Label55.Text = "Unidades"
        '
        'B_7
        '
        Me.B_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_7.Location = New System.Drawing.Point(477, 311)
        Me.B_7.Name = "B_7"
        Me.B_7.Size = New System.Drawing.Size(52, 38)
        Me.B_7.TabIndex = 289
        Me.B_7.Text = "0"
        Me.B_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'B_6
        '
        Me.B_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_6.Location = New System.Drawing.Point(477, 265)
        Me.B_6.Name = "B_6"
        Me.B_6.Size = New System.Drawing.Size(52, 38)
        Me.B_6.TabIndex = 288
        Me.B_6.Text = "0"
        Me.B_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'B_5
        '
        Me.B_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_5.Location = New System.Drawing.Point(477, 219)
        Me.B_5.Name = "B_5"
        Me.B_5.Size = New System.Drawing.Size(52, 38)
        Me.B_5.TabIndex = 287
        Me.B_5.Text = "0"
        Me.B_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'B_4
        '
        Me.B_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_4.Location = New System.Drawing.Point(477, 173)
        Me.B_4.Name = "B_4"
        Me.B_4.Size = New System.Drawing.Size(52, 38)
        Me.B_4.TabIndex = 286
        Me.B_4.Text = "0"
        Me.B_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'B_3
        '
        Me.B_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_3.Location = New System.Drawing.Point(477, 127)
        Me.B_3.Name = "B_3"
        Me.B_3.Size = New System.Drawing.Size(52, 38)
        Me.B_3.TabIndex = 285
        Me.B_3.Text = "0"
        Me.B_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'B_2
        '
        Me.B_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_2.Location = New System.Drawing.Point(477, 81)
        Me.B_2.Name = "B_2"
        Me.B_2.Size = New System.Drawing.Size(52, 38)
        Me.B_2.TabIndex = 284
        Me.B_2.Text = "0"
        Me.B_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'B_1
        '
        Me.B_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_1.Location = New System.Drawing.Point(477, 35)
        Me.B_1.Name = "B_1"
        Me.B_1.Size = New System.Drawing.Size(52, 38)
        Me.B_1.TabIndex = 283
        Me.B_1.Text = "0"
        Me.B_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(185, 378)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(13, 13)
        Me.Label30.TabIndex = 282
        Me.Label30.Text = "="
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(185, 328)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(13, 13)
        Me.Label31.TabIndex = 281
        Me.Label31.Text = "="
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(185, 284)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(13, 13)
        Me.Label32.TabIndex = 280
        Me.Label32.Text = "="
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(185, 238)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(13, 13)
        Me.Label33.TabIndex = 279
        Me.Label33.Text = "="
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(185, 194)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(13, 13)
        Me.Label34.TabIndex = 278
        Me.Label34.Text = "="
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(185, 144)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(13, 13)
        Me.Label35.TabIndex = 277
        Me.Label35.Text = "="
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(185, 100)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(13, 13)
        Me.Label36.TabIndex = 276
        Me.Label36.Text = "="
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(185, 54)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(13, 13)
        Me.Label37.TabIndex = 275
        Me.Label37.Text = "="
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(109, 380)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(12, 13)
        Me.Label26.TabIndex = 274
        Me.Label26.Text = "x"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(109, 330)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(12, 13)
        Me.Label27.TabIndex = 273
        Me.Label27.Text = "x"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(109, 286)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(12, 13)
        Me.Label28.TabIndex = 272
        Me.Label28.Text = "x"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(109, 240)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(12, 13)
        Me.Label29.TabIndex = 271
        Me.Label29.Text = "x"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(109, 196)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(12, 13)
        Me.Label25.TabIndex = 270
        Me.Label25.Text = "x"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(109, 146)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(12, 13)
        Me.Label24.TabIndex = 269
        Me.Label24.Text = "x"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(109, 102)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(12, 13)
        Me.Label23.TabIndex = 268
        Me.Label23.Text = "x"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(109, 56)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(12, 13)
        Me.Label22.TabIndex = 267
        Me.Label22.Text = "x"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(199, 11)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(42, 13)
        Me.Label21.TabIndex = 266
        Me.Label21.Text = "Importe"
        '
        'iM_M_8
        '
        Me.iM_M_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iM_M_8.Location = New System.Drawing.Point(201, 355)
        Me.iM_M_8.Name = "iM_M_8"
        Me.iM_M_8.Size = New System.Drawing.Size(99, 38)
        Me.iM_M_8.TabIndex = 265
        Me.iM_M_8.Text = "0,00"
        Me.iM_M_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'iM_M_7
        '
        Me.iM_M_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iM_M_7.Location = New System.Drawing.Point(201, 309)
        Me.iM_M_7.Name = "iM_M_7"
        Me.iM_M_7.Size = New System.Drawing.Size(99, 38)
        Me.iM_M_7.TabIndex = 264
        Me.iM_M_7.Text = "0,00"
        Me.iM_M_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'iM_M_6
        '
        Me.iM_M_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iM_M_6.Location = New System.Drawing.Point(201, 263)
        Me.iM_M_6.Name = "iM_M_6"
        Me.iM_M_6.Size = New System.Drawing.Size(99, 38)
        Me.iM_M_6.TabIndex = 263
        Me.iM_M_6.Text = "0,00"
        Me.iM_M_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'iM_M_5
        '
        Me.iM_M_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iM_M_5.Location = New System.Drawing.Point(201, 217)
        Me.iM_M_5.Name = "iM_M_5"
        Me.iM_M_5.Size = New System.Drawing.Size(99, 38)
        Me.iM_M_5.TabIndex = 262
        Me.iM_M_5.Text = "0,00"
        Me.iM_M_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'iM_M_4
        '
        Me.iM_M_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iM_M_4.Location = New System.Drawing.Point(201, 171)
        Me.iM_M_4.Name = "iM_M_4"
        Me.iM_M_4.Size = New System.Drawing.Size(99, 38)
        Me.iM_M_4.TabIndex = 261
        Me.iM_M_4.Text = "0,00"
        Me.iM_M_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'iM_M_3
        '
        Me.iM_M_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iM_M_3.Location = New System.Drawing.Point(201, 125)
        Me.iM_M_3.Name = "iM_M_3"
        Me.iM_M_3.Size = New System.Drawing.Size(99, 38)
        Me.iM_M_3.TabIndex = 260
        Me.iM_M_3.Text = "0,00"
        Me.iM_M_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'iM_M_2
        '
        Me.iM_M_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iM_M_2.Location = New System.Drawing.Point(201, 79)
        Me.iM_M_2.Name = "iM_M_2"
        Me.iM_M_2.Size = New System.Drawing.Size(99, 38)
        Me.iM_M_2.TabIndex = 259
        Me.iM_M_2.Text = "0,00"
        Me.iM_M_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'iM_M_1
        '
        Me.iM_M_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iM_M_1.Location = New System.Drawing.Point(201, 33)
        Me.iM_M_1.Name = "iM_M_1"
        Me.iM_M_1.Size = New System.Drawing.Size(99, 38)
        Me.iM_M_1.TabIndex = 258
        Me.iM_M_1.Text = "0,00"
        Me.iM_M_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(125, 11)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(52, 13)
        Me.Label20.TabIndex = 257
        Me.Label20.Text = "Unidades"
        '
        'M_8
        '
        Me.M_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.M_8.Location = New System.Drawing.Point(127, 355)
        Me.M_8.Name = "M_8"
        Me.M_8.Size = New System.Drawing.Size(52, 38)
        Me.M_8.TabIndex = 256
        Me.M_8.Text = "0"
        Me.M_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'M_7
        '
        Me.M_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.M_7.Location = New System.Drawing.Point(127, 309)
        Me.M_7.Name = "M_7"
        Me.M_7.Size = New System.Drawing.Size(52, 38)
        Me.M_7.TabIndex = 255
        Me.M_7.Text = "0"
        Me.M_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'M_6
        '
        Me.M_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.M_6.Location = New System.Drawing.Point(127, 263)
        Me.M_6.Name = "M_6"
        Me.M_6.Size = New System.Drawing.Size(52, 38)
        Me.M_6.TabIndex = 254
        Me.M_6.Text = "0"
        Me.M_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'M_5
        '
        Me.M_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.M_5.Location = New System.Drawing.Point(127, 217)
        Me.M_5.Name = "M_5"
        Me.M_5.Size = New System.Drawing.Size(52, 38)
        Me.M_5.TabIndex = 253
        Me.M_5.Text = "0"
        Me.M_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'M_4
        '
        Me.M_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.M_4.Location = New System.Drawing.Point(127, 171)
        Me.M_4.Name = "M_4"
        Me.M_4.Size = New System.Drawing.Size(52, 38)
        Me.M_4.TabIndex = 252
        Me.M_4.Text = "0"
        Me.M_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'M_3
        '
        Me.M_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.M_3.Location = New System.Drawing.Point(127, 125)
        Me.M_3.Name = "M_3"
        Me.M_3.Size = New System.Drawing.Size(52, 38)
        Me.M_3.TabIndex = 251
        Me.M_3.Text = "0"
        Me.M_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'M_2
        '
        Me.M_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.M_2.Location = New System.Drawing.Point(127, 79)
        Me.M_2.Name = "M_2"
        Me.M_2.Size = New System.Drawing.Size(52, 38)
        Me.M_2.TabIndex = 250
        Me.M_2.Text = "0"
        Me.M_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'm_1
        '
        Me.m_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_1.Location = New System.Drawing.Point(127, 33)
        Me.m_1.Name = "m_1"
        Me.m_1.Size = New System.Drawing.Size(52, 38)
        Me.m_1.TabIndex = 249
        Me.m_1.Text = "0"
        Me.m_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(411, 330)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(44, 17)
        Me.Label19.TabIndex = 248
        Me.Label19.Text = "500 €"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(411, 284)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(44, 17)
        Me.Label13.TabIndex = 247
        Me.Label13.Text = "200 €"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(411, 238)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(44, 17)
        Me.Label14.TabIndex = 246
        Me.Label14.Text = "100 €"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(411, 192)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(36, 17)
        Me.Label15.TabIndex = 245
        Me.Label15.Text = "50 €"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(411, 146)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(36, 17)
        Me.Label16.TabIndex = 244
        Me.Label16.Text = "20 €"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(411, 100)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(36, 17)
        Me.Label17.TabIndex = 243
        Me.Label17.Text = "10 €"
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(411, 54)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(28, 17)
        Me.Label18.TabIndex = 235
        Me.Label18.Text = "5 €"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(60, 376)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(28, 17)
        Me.Label9.TabIndex = 234
        Me.Label9.Text = "2 €"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(60, 330)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(28, 17)
        Me.Label10.TabIndex = 233
        Me.Label10.Text = "1 €"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(60, 284)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 17)
        Me.Label11.TabIndex = 232
        Me.Label11.Text = "0,50 €"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(60, 238)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 17)
        Me.Label12.TabIndex = 231
        Me.Label12.Text = "0,20 €"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(60, 192)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 17)
        Me.Label8.TabIndex = 230
        Me.Label8.Text = "0,10 €"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(60, 146)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 17)
        Me.Label7.TabIndex = 229
        Me.Label7.Text = "0,05 €"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(60, 100)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 17)
        Me.Label6.TabIndex = 228
        Me.Label6.Text = "0,02 €"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(60, 54)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 17)
        Me.Label5.TabIndex = 219
        Me.Label5.Text = "0,01 €"
        '
        'IMP_INGRE
        '
        Me.IMP_INGRE.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMP_INGRE.Location = New System.Drawing.Point(728, 354)
        Me.IMP_INGRE.Name = "IMP_INGRE"
        Me.IMP_INGRE.Size = New System.Drawing.Size(248, 47)
        Me.IMP_INGRE.TabIndex = 218
        Me.IMP_INGRE.Text = "0,00"
        Me.IMP_INGRE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(328, 307)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(80, 40)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 242
        Me.PictureBox9.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(328, 261)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(80, 40)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 241
        Me.PictureBox10.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(328, 215)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(80, 40)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox11.TabIndex = 240
        Me.PictureBox11.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(328, 169)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(80, 40)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox12.TabIndex = 239
        Me.PictureBox12.TabStop = False
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(328, 123)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(80, 40)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox13.TabIndex = 238
        Me.PictureBox13.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.Image = CType(resources.GetObject("PictureBox14.Image"), System.Drawing.Image)
        Me.PictureBox14.Location = New System.Drawing.Point(328, 77)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(80, 40)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox14.TabIndex = 237
        Me.PictureBox14.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.Image = CType(resources.GetObject("PictureBox15.Image"), System.Drawing.Image)
        Me.PictureBox15.Location = New System.Drawing.Point(328, 31)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(80, 40)
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox15.TabIndex = 236
        Me.PictureBox15.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(14, 353)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 227
        Me.PictureBox8.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(14, 307)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 226
        Me.PictureBox7.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(14, 261)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 225
        Me.PictureBox6.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(14, 215)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 224
        Me.PictureBox5.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(14, 169)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 223
        Me.PictureBox4.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(14, 123)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 222
        Me.PictureBox3.TabStop = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(14, 77)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 221
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(14, 31)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 220
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(245, 426)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(471, 16)
        Me.Label1.TabIndex = 320
        Me.Label1.Text = "Cuente TODO el dinero METALICO en caja en introduzca el importe"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(752, 288)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(198, 58)
        Me.Label4.TabIndex = 319
        Me.Label4.Text = "Importe Metalico " & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "TOTAL en Caja"
        Me.Label4.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Conteo_monedas_billeteas_Arqueo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(991, 524)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.tot)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Label39)
        Me.Controls.Add(Me.Label40)
        Me.Controls.Add(Me.Label41)
        Me.Controls.Add(Me.Label42)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Label44)
        Me.Controls.Add(Me.Label45)
        Me.Controls.Add(Me.Label47)
        Me.Controls.Add(Me.Label48)
        Me.Controls.Add(Me.Label49)
        Me.Controls.Add(Me.Label50)
        Me.Controls.Add(Me.Label51)
        Me.Controls.Add(Me.Label52)
        Me.Controls.Add(Me.Label53)
        Me.Controls.Add(Me.Label54)
        Me.Controls.Add(Me.iM_B_7)
        Me.Controls.Add(Me.iM_B_6)
        Me.Controls.Add(Me.iM_B_5)
        Me.Controls.Add(Me.iM_B_4)
        Me.Controls.Add(Me.iM_B_3)
        Me.Controls.Add(Me.iM_B_2)
        Me.Controls.Add(Me.iM_B_1)
        Me.Controls.Add(Me.Label55)
        Me.Controls.Add(Me.B_7)
        Me.Controls.Add(Me.B_6)
        Me.Controls.Add(Me.B_5)
        Me.Controls.Add(Me.B_4)
        Me.Controls.Add(Me.B_3)
        Me.Controls.Add(Me.B_2)
        Me.Controls.Add(Me.B_1)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.Label31)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.Label36)
        Me.Controls.Add(Me.Label37)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.iM_M_8)
        Me.Controls.Add(Me.iM_M_7)
        Me.Controls.Add(Me.iM_M_6)
        Me.Controls.Add(Me.iM_M_5)
        Me.Controls.Add(Me.iM_M_4)
        Me.Controls.Add(Me.iM_M_3)
        Me.Controls.Add(Me.iM_M_2)
        Me.Controls.Add(Me.iM_M_1)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.M_8)
        Me.Controls.Add(Me.M_7)
        Me.Controls.Add(Me.M_6)
        Me.Controls.Add(Me.M_5)
        Me.Controls.Add(Me.M_4)
        Me.Controls.Add(Me.M_3)
        Me.Controls.Add(Me.M_2)
        Me.Controls.Add(Me.m_1)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.PictureBox9)
        Me.Controls.Add(Me.PictureBox10)
        Me.Controls.Add(Me.PictureBox11)
        Me.Controls.Add(Me.PictureBox12)
        Me.Controls.Add(Me.PictureBox13)
        Me.Controls.Add(Me.PictureBox14)
        Me.Controls.Add(Me.PictureBox15)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.PictureBox8)
        Me.Controls.Add(Me.PictureBox7)
        Me.Controls.Add(Me.PictureBox6)
        Me.Controls.Add(Me.PictureBox5)
        Me.Controls.Add(Me.PictureBox4)
        Me.Controls.Add(Me.PictureBox3)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.IMP_INGRE)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Conteo_monedas_billeteas_Arqueo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Conteo de monedas y billetes del Arqueo"
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents tot As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label38 As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents Label40 As System.Windows.Forms.Label
    Friend WithEvents Label41 As System.Windows.Forms.Label
    Friend WithEvents Label42 As System.Windows.Forms.Label
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label44 As System.Windows.Forms.Label
    Friend WithEvents Label45 As System.Windows.Forms.Label
    Friend WithEvents Label47 As System.Windows.Forms.Label
    Friend WithEvents Label48 As System.Windows.Forms.Label
    Friend WithEvents Label49 As System.Windows.Forms.Label
    Friend WithEvents Label50 As System.Windows.Forms.Label
    Friend WithEvents Label51 As System.Windows.Forms.Label
    Friend WithEvents Label52 As System.Windows.Forms.Label
    Friend WithEvents Label53 As System.Windows.Forms.Label
    Friend WithEvents Label54 As System.Windows.Forms.Label
    Friend WithEvents iM_B_7 As System.Windows.Forms.TextBox
    Friend WithEvents iM_B_6 As System.Windows.Forms.TextBox
    Friend WithEvents iM_B_5 As System.Windows.Forms.TextBox
    Friend WithEvents iM_B_4 As System.Windows.Forms.TextBox
    Friend WithEvents iM_B_3 As System.Windows.Forms.TextBox
    Friend WithEvents iM_B_2 As System.Windows.Forms.TextBox
    Friend WithEvents iM_B_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label55 As System.Windows.Forms.Label
    Friend WithEvents B_7 As System.Windows.Forms.TextBox
    Friend WithEvents B_6 As System.Windows.Forms.TextBox
    Friend WithEvents B_5 As System.Windows.Forms.TextBox
    Friend WithEvents B_4 As System.Windows.Forms.TextBox
    Friend WithEvents B_3 As System.Windows.Forms.TextBox
    Friend WithEvents B_2 As System.Windows.Forms.TextBox
    Friend WithEvents B_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents iM_M_8 As System.Windows.Forms.TextBox
    Friend WithEvents iM_M_7 As System.Windows.Forms.TextBox
    Friend WithEvents iM_M_6 As System.Windows.Forms.TextBox
    Friend WithEvents iM_M_5 As System.Windows.Forms.TextBox
    Friend WithEvents iM_M_4 As System.Windows.Forms.TextBox
    Friend WithEvents iM_M_3 As System.Windows.Forms.TextBox
    Friend WithEvents iM_M_2 As System.Windows.Forms.TextBox
    Friend WithEvents iM_M_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents M_8 As System.Windows.Forms.TextBox
    Friend WithEvents M_7 As System.Windows.Forms.TextBox
    Friend WithEvents M_6 As System.Windows.Forms.TextBox
    Friend WithEvents M_5 As System.Windows.Forms.TextBox
    Friend WithEvents M_4 As System.Windows.Forms.TextBox
    Friend WithEvents M_3 As System.Windows.Forms.TextBox
    Friend WithEvents M_2 As System.Windows.Forms.TextBox
    Friend WithEvents m_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents PictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox13 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents IMP_INGRE As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
End Class
