<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Control_pago_Cash_Cube
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Control_pago_Cash_Cube))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.imp_total = New System.Windows.Forms.TextBox()
        Me.IMP_INGRE = New System.Windows.Forms.TextBox()
        Me.IMP_PEN = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.PictureBox4 = New System.Windows.Forms.PictureBox()
        Me.PictureBox5 = New System.Windows.Forms.PictureBox()
        Me.PictureBox6 = New System.Windows.Forms.PictureBox()
        Me.PictureBox7 = New System.Windows.Forms.PictureBox()
        Me.PictureBox8 = New System.Windows.Forms.PictureBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.PictureBox9 = New System.Windows.Forms.PictureBox()
        Me.PictureBox10 = New System.Windows.Forms.PictureBox()
        Me.PictureBox11 = New System.Windows.Forms.PictureBox()
        Me.PictureBox12 = New System.Windows.Forms.PictureBox()
        Me.PictureBox13 = New System.Windows.Forms.PictureBox()
        Me.PictureBox14 = New System.Windows.Forms.PictureBox()
        Me.PictureBox15 = New System.Windows.Forms.PictureBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.m_1 = New System.Windows.Forms.TextBox()
        Me.M_2 = New System.Windows.Forms.TextBox()
        Me.M_3 = New System.Windows.Forms.TextBox()
        Me.M_4 = New System.Windows.Forms.TextBox()
        Me.M_8 = New System.Windows.Forms.TextBox()
        Me.M_7 = New System.Windows.Forms.TextBox()
        Me.M_6 = New System.Windows.Forms.TextBox()
        Me.M_5 = New System.Windows.Forms.TextBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.iM_M_8 = New System.Windows.Forms.TextBox()
        Me.iM_M_7 = New System.Windows.Forms.TextBox()
        Me.iM_M_6 = New System.Windows.Forms.TextBox()
        Me.iM_M_5 = New System.Windows.Forms.TextBox()
        Me.iM_M_4 = New System.Windows.Forms.TextBox()
        Me.iM_M_3 = New System.Windows.Forms.TextBox()
        Me.iM_M_2 = New System.Windows.Forms.TextBox()
        Me.iM_M_1 = New System.Windows.Forms.TextBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.Label37 = New System.Windows.Forms.Label()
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
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label38 = New System.Windows.Forms.Label()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(721, 52)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(139, 26)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Importe Total"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(721, 149)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(188, 26)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Importe Ingresado"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 16.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(721, 246)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(190, 26)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Importe Pendiente"
        '
        'imp_total
        '
        Me.imp_total.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.imp_total.Location = New System.Drawing.Point(726, 81)
        Me.imp_total.Name = "imp_total"
        Me.imp_total.Size = New System.Drawing.Size(248, 47)
        Me.imp_total.TabIndex = 3
        Me.imp_total.Text = "0,00"
        Me.imp_total.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'IMP_INGRE
        '
        Me.IMP_INGRE.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMP_INGRE.Location = New System.Drawing.Point(726, 178)
        Me.IMP_INGRE.Name = "IMP_INGRE"
        Me.IMP_INGRE.Size = New System.Drawing.Size(248, 47)
        Me.IMP_INGRE.TabIndex = 4
        Me.IMP_INGRE.Text = "0,00"
        Me.IMP_INGRE.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'IMP_PEN
        '
        Me.IMP_PEN.Font = New System.Drawing.Font("Microsoft Sans Serif", 26.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IMP_PEN.Location = New System.Drawing.Point(726, 275)
        Me.IMP_PEN.Name = "IMP_PEN"
        Me.IMP_PEN.Size = New System.Drawing.Size(248, 47)
        Me.IMP_PEN.TabIndex = 5
        Me.IMP_PEN.Text = "0,00"
        Me.IMP_PEN.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.Location = New System.Drawing.Point(12, 15)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(217, 20)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Detalle del importe Ingresado"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(58, 100)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(48, 17)
        Me.Label5.TabIndex = 7
        Me.Label5.Text = "0,01 €"
        '
        'PictureBox2
        '
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(12, 123)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 9
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(12, 77)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 8
        Me.PictureBox1.TabStop = False
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(12, 169)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox3.TabIndex = 10
        Me.PictureBox3.TabStop = False
        '
        'PictureBox4
        '
        Me.PictureBox4.Image = CType(resources.GetObject("PictureBox4.Image"), System.Drawing.Image)
        Me.PictureBox4.Location = New System.Drawing.Point(12, 215)
        Me.PictureBox4.Name = "PictureBox4"
        Me.PictureBox4.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox4.TabIndex = 11
        Me.PictureBox4.TabStop = False
        '
        'PictureBox5
        '
        Me.PictureBox5.Image = CType(resources.GetObject("PictureBox5.Image"), System.Drawing.Image)
        Me.PictureBox5.Location = New System.Drawing.Point(12, 261)
        Me.PictureBox5.Name = "PictureBox5"
        Me.PictureBox5.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox5.TabIndex = 12
        Me.PictureBox5.TabStop = False
        '
        'PictureBox6
        '
        Me.PictureBox6.Image = CType(resources.GetObject("PictureBox6.Image"), System.Drawing.Image)
        Me.PictureBox6.Location = New System.Drawing.Point(12, 307)
        Me.PictureBox6.Name = "PictureBox6"
        Me.PictureBox6.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox6.TabIndex = 13
        Me.PictureBox6.TabStop = False
        '
        'PictureBox7
        '
        Me.PictureBox7.Image = CType(resources.GetObject("PictureBox7.Image"), System.Drawing.Image)
        Me.PictureBox7.Location = New System.Drawing.Point(12, 353)
        Me.PictureBox7.Name = "PictureBox7"
        Me.PictureBox7.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox7.TabIndex = 14
        Me.PictureBox7.TabStop = False
        '
        'PictureBox8
        '
        Me.PictureBox8.Image = CType(resources.GetObject("PictureBox8.Image"), System.Drawing.Image)
        Me.PictureBox8.Location = New System.Drawing.Point(12, 399)
        Me.PictureBox8.Name = "PictureBox8"
        Me.PictureBox8.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox8.TabIndex = 15
        Me.PictureBox8.TabStop = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.Location = New System.Drawing.Point(58, 146)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(48, 17)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "0,02 €"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(58, 192)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(48, 17)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "0,05 €"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(58, 238)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(48, 17)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "0,10 €"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(58, 422)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(28, 17)
        Me.Label9.TabIndex = 22
        Me.Label9.Text = "2 €"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.Location = New System.Drawing.Point(58, 376)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(28, 17)
        Me.Label10.TabIndex = 21
        Me.Label10.Text = "1 €"
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.Location = New System.Drawing.Point(58, 330)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(48, 17)
        Me.Label11.TabIndex = 20
        Me.Label11.Text = "0,50 €"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(58, 284)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(48, 17)
        Me.Label12.TabIndex = 19
        Me.Label12.Text = "0,20 €"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.Location = New System.Drawing.Point(409, 330)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(44, 17)
        Me.Label13.TabIndex = 35
        Me.Label13.Text = "200 €"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.Location = New System.Drawing.Point(409, 284)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(44, 17)
        Me.Label14.TabIndex = 34
        Me.Label14.Text = "100 €"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.Location = New System.Drawing.Point(409, 238)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(36, 17)
        Me.Label15.TabIndex = 33
        Me.Label15.Text = "50 €"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.Location = New System.Drawing.Point(409, 192)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(36, 17)
        Me.Label16.TabIndex = 32
        Me.Label16.Text = "20 €"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.Location = New System.Drawing.Point(409, 146)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(36, 17)
        Me.Label17.TabIndex = 31
        Me.Label17.Text = "10 €"
        '
        'PictureBox9
        '
        Me.PictureBox9.Image = CType(resources.GetObject("PictureBox9.Image"), System.Drawing.Image)
        Me.PictureBox9.Location = New System.Drawing.Point(326, 353)
        Me.PictureBox9.Name = "PictureBox9"
        Me.PictureBox9.Size = New System.Drawing.Size(80, 40)
        Me.PictureBox9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox9.TabIndex = 30
        Me.PictureBox9.TabStop = False
        '
        'PictureBox10
        '
        Me.PictureBox10.Image = CType(resources.GetObject("PictureBox10.Image"), System.Drawing.Image)
        Me.PictureBox10.Location = New System.Drawing.Point(326, 307)
        Me.PictureBox10.Name = "PictureBox10"
        Me.PictureBox10.Size = New System.Drawing.Size(80, 40)
        Me.PictureBox10.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox10.TabIndex = 29
        Me.PictureBox10.TabStop = False
        '
        'PictureBox11
        '
        Me.PictureBox11.Image = CType(resources.GetObject("PictureBox11.Image"), System.Drawing.Image)
        Me.PictureBox11.Location = New System.Drawing.Point(326, 261)
        Me.PictureBox11.Name = "PictureBox11"
        Me.PictureBox11.Size = New System.Drawing.Size(80, 40)
        Me.PictureBox11.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox11.TabIndex = 28
        Me.PictureBox11.TabStop = False
        '
        'PictureBox12
        '
        Me.PictureBox12.Image = CType(resources.GetObject("PictureBox12.Image"), System.Drawing.Image)
        Me.PictureBox12.Location = New System.Drawing.Point(326, 215)
        Me.PictureBox12.Name = "PictureBox12"
        Me.PictureBox12.Size = New System.Drawing.Size(80, 40)
        Me.PictureBox12.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox12.TabIndex = 27
        Me.PictureBox12.TabStop = False
        '
        'PictureBox13
        '
        Me.PictureBox13.Image = CType(resources.GetObject("PictureBox13.Image"), System.Drawing.Image)
        Me.PictureBox13.Location = New System.Drawing.Point(326, 169)
        Me.PictureBox13.Name = "PictureBox13"
        Me.PictureBox13.Size = New System.Drawing.Size(80, 40)
        Me.PictureBox13.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox13.TabIndex = 26
        Me.PictureBox13.TabStop = False
        '
        'PictureBox14
        '
        Me.PictureBox14.Image = CType(resources.GetObject("PictureBox14.Image"), System.Drawing.Image)
        Me.PictureBox14.Location = New System.Drawing.Point(326, 123)
        Me.PictureBox14.Name = "PictureBox14"
        Me.PictureBox14.Size = New System.Drawing.Size(80, 40)
        Me.PictureBox14.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox14.TabIndex = 25
        Me.PictureBox14.TabStop = False
        '
        'PictureBox15
        '
        Me.PictureBox15.Image = CType(resources.GetObject("PictureBox15.Image"), System.Drawing.Image)
        Me.PictureBox15.Location = New System.Drawing.Point(326, 77)
        Me.PictureBox15.Name = "PictureBox15"
        Me.PictureBox15.Size = New System.Drawing.Size(80, 40)
        Me.PictureBox15.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox15.TabIndex = 24
        Me.PictureBox15.TabStop = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.Location = New System.Drawing.Point(409, 100)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(28, 17)
        Me.Label18.TabIndex = 23
        Me.Label18.Text = "5 €"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.Location = New System.Drawing.Point(409, 376)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(44, 17)
        Me.Label19.TabIndex = 36
        Me.Label19.Text = "500 €"
        '
        'm_1
        '
        Me.m_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.m_1.Location = New System.Drawing.Point(125, 79)
        Me.m_1.Name = "m_1"
        Me.m_1.Size = New System.Drawing.Size(52, 38)
        Me.m_1.TabIndex = 37
        Me.m_1.Text = "0"
        Me.m_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'M_2
        '
        Me.M_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.M_2.Location = New System.Drawing.Point(125, 125)
        Me.M_2.Name = "M_2"
        Me.M_2.Size = New System.Drawing.Size(52, 38)
        Me.M_2.TabIndex = 38
        Me.M_2.Text = "0"
        Me.M_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'M_3
        '
        Me.M_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.M_3.Location = New System.Drawing.Point(125, 171)
        Me.M_3.Name = "M_3"
        Me.M_3.Size = New System.Drawing.Size(52, 38)
        Me.M_3.TabIndex = 39
        Me.M_3.Text = "0"
        Me.M_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'M_4
        '
        Me.M_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.M_4.Location = New System.Drawing.Point(125, 217)
        Me.M_4.Name = "M_4"
        Me.M_4.Size = New System.Drawing.Size(52, 38)
        Me.M_4.TabIndex = 40
        Me.M_4.Text = "0"
        Me.M_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'M_8
        '
        Me.M_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.M_8.Location = New System.Drawing.Point(125, 401)
        Me.M_8.Name = "M_8"
        Me.M_8.Size = New System.Drawing.Size(52, 38)
        Me.M_8.TabIndex = 44
        Me.M_8.Text = "0"
        Me.M_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'M_7
        '
        Me.M_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.M_7.Location = New System.Drawing.Point(125, 355)
        Me.M_7.Name = "M_7"
        Me.M_7.Size = New System.Drawing.Size(52, 38)
        Me.M_7.TabIndex = 43
        Me.M_7.Text = "0"
        Me.M_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'M_6
        '
        Me.M_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.M_6.Location = New System.Drawing.Point(125, 309)
        Me.M_6.Name = "M_6"
        Me.M_6.Size = New System.Drawing.Size(52, 38)
        Me.M_6.TabIndex = 42
        Me.M_6.Text = "0"
        Me.M_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'M_5
        '
        Me.M_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.M_5.Location = New System.Drawing.Point(125, 263)
        Me.M_5.Name = "M_5"
        Me.M_5.Size = New System.Drawing.Size(52, 38)
        Me.M_5.TabIndex = 41
        Me.M_5.Text = "0"
        Me.M_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Location = New System.Drawing.Point(123, 57)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(52, 13)
        Me.Label20.TabIndex = 45
        Me.Label20.Text = "Unidades"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Location = New System.Drawing.Point(197, 57)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(42, 13)
        Me.Label21.TabIndex = 54
        Me.Label21.Text = "Importe"
        '
        'iM_M_8
        '
        Me.iM_M_8.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iM_M_8.Location = New System.Drawing.Point(199, 401)
        Me.iM_M_8.Name = "iM_M_8"
        Me.iM_M_8.Size = New System.Drawing.Size(99, 38)
        Me.iM_M_8.TabIndex = 53
        Me.iM_M_8.Text = "0,00"
        Me.iM_M_8.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'iM_M_7
        '
        Me.iM_M_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iM_M_7.Location = New System.Drawing.Point(199, 355)
        Me.iM_M_7.Name = "iM_M_7"
        Me.iM_M_7.Size = New System.Drawing.Size(99, 38)
        Me.iM_M_7.TabIndex = 52
        Me.iM_M_7.Text = "0,00"
        Me.iM_M_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'iM_M_6
        '
        Me.iM_M_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iM_M_6.Location = New System.Drawing.Point(199, 309)
        Me.iM_M_6.Name = "iM_M_6"
        Me.iM_M_6.Size = New System.Drawing.Size(99, 38)
        Me.iM_M_6.TabIndex = 51
        Me.iM_M_6.Text = "0,00"
        Me.iM_M_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'iM_M_5
        '
        Me.iM_M_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iM_M_5.Location = New System.Drawing.Point(199, 263)
        Me.iM_M_5.Name = "iM_M_5"
        Me.iM_M_5.Size = New System.Drawing.Size(99, 38)
        Me.iM_M_5.TabIndex = 50
        Me.iM_M_5.Text = "0,00"
        Me.iM_M_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'iM_M_4
        '
        Me.iM_M_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iM_M_4.Location = New System.Drawing.Point(199, 217)
        Me.iM_M_4.Name = "iM_M_4"
        Me.iM_M_4.Size = New System.Drawing.Size(99, 38)
        Me.iM_M_4.TabIndex = 49
        Me.iM_M_4.Text = "0,00"
        Me.iM_M_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'iM_M_3
        '
        Me.iM_M_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iM_M_3.Location = New System.Drawing.Point(199, 171)
        Me.iM_M_3.Name = "iM_M_3"
        Me.iM_M_3.Size = New System.Drawing.Size(99, 38)
        Me.iM_M_3.TabIndex = 48
        Me.iM_M_3.Text = "0,00"
        Me.iM_M_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'iM_M_2
        '
        Me.iM_M_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iM_M_2.Location = New System.Drawing.Point(199, 125)
        Me.iM_M_2.Name = "iM_M_2"
        Me.iM_M_2.Size = New System.Drawing.Size(99, 38)
        Me.iM_M_2.TabIndex = 47
        Me.iM_M_2.Text = "0,00"
        Me.iM_M_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'iM_M_1
        '
        Me.iM_M_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iM_M_1.Location = New System.Drawing.Point(199, 79)
        Me.iM_M_1.Name = "iM_M_1"
        Me.iM_M_1.Size = New System.Drawing.Size(99, 38)
        Me.iM_M_1.TabIndex = 46
        Me.iM_M_1.Text = "0,00"
        Me.iM_M_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Location = New System.Drawing.Point(107, 102)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(12, 13)
        Me.Label22.TabIndex = 55
        Me.Label22.Text = "x"
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.Location = New System.Drawing.Point(107, 148)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(12, 13)
        Me.Label23.TabIndex = 56
        Me.Label23.Text = "x"
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.Location = New System.Drawing.Point(107, 192)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(12, 13)
        Me.Label24.TabIndex = 57
        Me.Label24.Text = "x"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Location = New System.Drawing.Point(107, 242)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(12, 13)
        Me.Label25.TabIndex = 58
        Me.Label25.Text = "x"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Location = New System.Drawing.Point(107, 426)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(12, 13)
        Me.Label26.TabIndex = 62
        Me.Label26.Text = "x"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Location = New System.Drawing.Point(107, 376)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(12, 13)
        Me.Label27.TabIndex = 61
        Me.Label27.Text = "x"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Location = New System.Drawing.Point(107, 332)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(12, 13)
        Me.Label28.TabIndex = 60
        Me.Label28.Text = "x"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Location = New System.Drawing.Point(107, 286)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(12, 13)
        Me.Label29.TabIndex = 59
        Me.Label29.Text = "x"
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.Location = New System.Drawing.Point(183, 424)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(13, 13)
        Me.Label30.TabIndex = 70
        Me.Label30.Text = "="
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(183, 374)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(13, 13)
        Me.Label31.TabIndex = 69
        Me.Label31.Text = "="
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.Location = New System.Drawing.Point(183, 330)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(13, 13)
        Me.Label32.TabIndex = 68
        Me.Label32.Text = "="
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.Location = New System.Drawing.Point(183, 284)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(13, 13)
        Me.Label33.TabIndex = 67
        Me.Label33.Text = "="
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.Location = New System.Drawing.Point(183, 240)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(13, 13)
        Me.Label34.TabIndex = 66
        Me.Label34.Text = "="
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.Location = New System.Drawing.Point(183, 190)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(13, 13)
        Me.Label35.TabIndex = 65
        Me.Label35.Text = "="
        '
        'Label36
        '
        Me.Label36.AutoSize = True
        Me.Label36.Location = New System.Drawing.Point(183, 146)
        Me.Label36.Name = "Label36"
        Me.Label36.Size = New System.Drawing.Size(13, 13)
        Me.Label36.TabIndex = 64
        Me.Label36.Text = "="
        '
        'Label37
        '
        Me.Label37.AutoSize = True
        Me.Label37.Location = New System.Drawing.Point(183, 100)
        Me.Label37.Name = "Label37"
        Me.Label37.Size = New System.Drawing.Size(13, 13)
        Me.Label37.TabIndex = 63
        Me.Label37.Text = "="
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Location = New System.Drawing.Point(533, 376)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(13, 13)
        Me.Label39.TabIndex = 103
        Me.Label39.Text = "="
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Location = New System.Drawing.Point(533, 332)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(13, 13)
        Me.Label40.TabIndex = 102
        Me.Label40.Text = "="
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Location = New System.Drawing.Point(533, 286)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(13, 13)
        Me.Label41.TabIndex = 101
        Me.Label41.Text = "="
        '
        'Label42
        '
        Me.Label42.AutoSize = True
        Me.Label42.Location = New System.Drawing.Point(533, 242)
        Me.Label42.Name = "Label42"
        Me.Label42.Size = New System.Drawing.Size(13, 13)
        Me.Label42.TabIndex = 100
        Me.Label42.Text = "="
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Location = New System.Drawing.Point(533, 192)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(13, 13)
        Me.Label43.TabIndex = 99
        Me.Label43.Text = "="
        '
        'Label44
        '
        Me.Label44.AutoSize = True
        Me.Label44.Location = New System.Drawing.Point(533, 148)
        Me.Label44.Name = "Label44"
        Me.Label44.Size = New System.Drawing.Size(13, 13)
        Me.Label44.TabIndex = 98
        Me.Label44.Text = "="
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Location = New System.Drawing.Point(533, 102)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(13, 13)
        Me.Label45.TabIndex = 97
        Me.Label45.Text = "="
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Location = New System.Drawing.Point(457, 378)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(12, 13)
        Me.Label47.TabIndex = 95
        Me.Label47.Text = "x"
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Location = New System.Drawing.Point(457, 334)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(12, 13)
        Me.Label48.TabIndex = 94
        Me.Label48.Text = "x"
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(457, 288)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(12, 13)
        Me.Label49.TabIndex = 93
        Me.Label49.Text = "x"
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Location = New System.Drawing.Point(457, 244)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(12, 13)
        Me.Label50.TabIndex = 92
        Me.Label50.Text = "x"
        '
        'Label51
        '
        Me.Label51.AutoSize = True
        Me.Label51.Location = New System.Drawing.Point(457, 194)
        Me.Label51.Name = "Label51"
        Me.Label51.Size = New System.Drawing.Size(12, 13)
        Me.Label51.TabIndex = 91
        Me.Label51.Text = "x"
        '
        'Label52
        '
        Me.Label52.AutoSize = True
        Me.Label52.Location = New System.Drawing.Point(457, 150)
        Me.Label52.Name = "Label52"
        Me.Label52.Size = New System.Drawing.Size(12, 13)
        Me.Label52.TabIndex = 90
        Me.Label52.Text = "x"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(457, 104)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(12, 13)
        Me.Label53.TabIndex = 89
        Me.Label53.Text = "x"
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Location = New System.Drawing.Point(547, 59)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(42, 13)
        Me.Label54.TabIndex = 88
        Me.Label54.Text = "Importe"
        '
        'iM_B_7
        '
        Me.iM_B_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iM_B_7.Location = New System.Drawing.Point(549, 357)
        Me.iM_B_7.Name = "iM_B_7"
        Me.iM_B_7.Size = New System.Drawing.Size(99, 38)
        Me.iM_B_7.TabIndex = 86
        Me.iM_B_7.Text = "0,00"
        Me.iM_B_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'iM_B_6
        '
        Me.iM_B_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iM_B_6.Location = New System.Drawing.Point(549, 311)
        Me.iM_B_6.Name = "iM_B_6"
        Me.iM_B_6.Size = New System.Drawing.Size(99, 38)
        Me.iM_B_6.TabIndex = 85
        Me.iM_B_6.Text = "0,00"
        Me.iM_B_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'iM_B_5
        '
        Me.iM_B_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iM_B_5.Location = New System.Drawing.Point(549, 265)
        Me.iM_B_5.Name = "iM_B_5"
        Me.iM_B_5.Size = New System.Drawing.Size(99, 38)
        Me.iM_B_5.TabIndex = 84
        Me.iM_B_5.Text = "0,00"
        Me.iM_B_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'iM_B_4
        '
        Me.iM_B_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iM_B_4.Location = New System.Drawing.Point(549, 219)
        Me.iM_B_4.Name = "iM_B_4"
        Me.iM_B_4.Size = New System.Drawing.Size(99, 38)
        Me.iM_B_4.TabIndex = 83
        Me.iM_B_4.Text = "0,00"
        Me.iM_B_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'iM_B_3
        '
        Me.iM_B_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iM_B_3.Location = New System.Drawing.Point(549, 173)
        Me.iM_B_3.Name = "iM_B_3"
        Me.iM_B_3.Size = New System.Drawing.Size(99, 38)
        Me.iM_B_3.TabIndex = 82
        Me.iM_B_3.Text = "0,00"
        Me.iM_B_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'iM_B_2
        '
        Me.iM_B_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iM_B_2.Location = New System.Drawing.Point(549, 127)
        Me.iM_B_2.Name = "iM_B_2"
        Me.iM_B_2.Size = New System.Drawing.Size(99, 38)
        Me.iM_B_2.TabIndex = 81
        Me.iM_B_2.Text = "0,00"
        Me.iM_B_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'iM_B_1
        '
        Me.iM_B_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iM_B_1.Location = New System.Drawing.Point(549, 81)
        Me.iM_B_1.Name = "iM_B_1"
        Me.iM_B_1.Size = New System.Drawing.Size(99, 38)
        Me.iM_B_1.TabIndex = 80
        Me.iM_B_1.Text = "0,00"
        Me.iM_B_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Label55
        '
        Me.Label55.AutoSize = True
        Me.Label55.Location = New System.Drawing.Point(473, 59)
        Me.Label55.Name = "Label55"
        Me.Label55.Size = New System.Drawing.Size(52, 13)
        Me.Label55.TabIndex = 79
        Me.Label55.Text = "Unidades"
        '
        'B_7
        '
        Me.B_7.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_7.Location = New System.Drawing.Point(475, 357)
        Me.B_7.Name = "B_7"
        Me.B_7.Size = New System.Drawing.Size(52, 38)
        Me.B_7.TabIndex = 77
        Me.B_7.Text = "0"
        Me.B_7.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'B_6
        '
        Me.B_6.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_6.Location = New System.Drawing.Point(475, 311)
        Me.B_6.Name = "B_6"
        Me.B_6.Size = New System.Drawing.Size(52, 38)
        Me.B_6.TabIndex = 76
        Me.B_6.Text = "0"
        Me.B_6.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'B_5
        '
        Me.B_5.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_5.Location = New System.Drawing.Point(475, 265)
        Me.B_5.Name = "B_5"
        Me.B_5.Size = New System.Drawing.Size(52, 38)
        Me.B_5.TabIndex = 75
        Me.B_5.Text = "0"
        Me.B_5.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'B_4
        '
        Me.B_4.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_4.Location = New System.Drawing.Point(475, 219)
        Me.B_4.Name = "B_4"
        Me.B_4.Size = New System.Drawing.Size(52, 38)
        Me.B_4.TabIndex = 74
        Me.B_4.Text = "0"
        Me.B_4.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'B_3
        '
        Me.B_3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_3.Location = New System.Drawing.Point(475, 173)
        Me.B_3.Name = "B_3"
        Me.B_3.Size = New System.Drawing.Size(52, 38)
        Me.B_3.TabIndex = 73
        Me.B_3.Text = "0"
        Me.B_3.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'B_2
        '
        Me.B_2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_2.Location = New System.Drawing.Point(475, 127)
        Me.B_2.Name = "B_2"
        Me.B_2.Size = New System.Drawing.Size(52, 38)
        Me.B_2.TabIndex = 72
        Me.B_2.Text = "0"
        Me.B_2.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'B_1
        '
        Me.B_1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.B_1.Location = New System.Drawing.Point(475, 81)
        Me.B_1.Name = "B_1"
        Me.B_1.Size = New System.Drawing.Size(52, 38)
        Me.B_1.TabIndex = 71
        Me.B_1.Text = "0"
        Me.B_1.TextAlign = System.Windows.Forms.HorizontalAlignment.Right
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gainsboro
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(716, 384)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(269, 55)
        Me.Button1.TabIndex = 104
        Me.Button1.Text = "Cancelar Operacion"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        Me.Timer1.Interval = 500
        '
        'Label38
        '
        Me.Label38.AutoSize = True
        Me.Label38.Location = New System.Drawing.Point(355, 441)
        Me.Label38.Name = "Label38"
        Me.Label38.Size = New System.Drawing.Size(45, 13)
        Me.Label38.TabIndex = 105
        Me.Label38.Text = "Label38"
        Me.Label38.Visible = False
        '
        'Control_pago_Cash_Cube
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1007, 466)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.Button1)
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
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.IMP_PEN)
        Me.Controls.Add(Me.IMP_INGRE)
        Me.Controls.Add(Me.imp_total)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "Control_pago_Cash_Cube"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Control pago Cash Cube"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox15, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents imp_total As System.Windows.Forms.TextBox
    Friend WithEvents IMP_INGRE As System.Windows.Forms.TextBox
    Friend WithEvents IMP_PEN As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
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
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents m_1 As System.Windows.Forms.TextBox
    Friend WithEvents M_2 As System.Windows.Forms.TextBox
    Friend WithEvents M_3 As System.Windows.Forms.TextBox
    Friend WithEvents M_4 As System.Windows.Forms.TextBox
    Friend WithEvents M_8 As System.Windows.Forms.TextBox
    Friend WithEvents M_7 As System.Windows.Forms.TextBox
    Friend WithEvents M_6 As System.Windows.Forms.TextBox
    Friend WithEvents M_5 As System.Windows.Forms.TextBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents iM_M_8 As System.Windows.Forms.TextBox
    Friend WithEvents iM_M_7 As System.Windows.Forms.TextBox
    Friend WithEvents iM_M_6 As System.Windows.Forms.TextBox
    Friend WithEvents iM_M_5 As System.Windows.Forms.TextBox
    Friend WithEvents iM_M_4 As System.Windows.Forms.TextBox
    Friend WithEvents iM_M_3 As System.Windows.Forms.TextBox
    Friend WithEvents iM_M_2 As System.Windows.Forms.TextBox
    Friend WithEvents iM_M_1 As System.Windows.Forms.TextBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents Label31 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents Label36 As System.Windows.Forms.Label
    Friend WithEvents Label37 As System.Windows.Forms.Label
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
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label38 As System.Windows.Forms.Label

End Class
