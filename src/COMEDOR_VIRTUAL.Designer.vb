<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class COMEDOR_VIRTUAL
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(COMEDOR_VIRTUAL))
        Me.idart39 = New System.Windows.Forms.Label()
        Me.idart38 = New System.Windows.Forms.Label()
        Me.idart37 = New System.Windows.Forms.Label()
        Me.idart36 = New System.Windows.Forms.Label()
        Me.idart35 = New System.Windows.Forms.Label()
        Me.idart34 = New System.Windows.Forms.Label()
        Me.idart33 = New System.Windows.Forms.Label()
        Me.idart32 = New System.Windows.Forms.Label()
        Me.idart31 = New System.Windows.Forms.Label()
        Me.idart30 = New System.Windows.Forms.Label()
        Me.idart29 = New System.Windows.Forms.Label()
        Me.idart28 = New System.Windows.Forms.Label()
        Me.idart27 = New System.Windows.Forms.Label()
        Me.idart26 = New System.Windows.Forms.Label()
        Me.idart25 = New System.Windows.Forms.Label()
        Me.idart24 = New System.Windows.Forms.Label()
        Me.idart23 = New System.Windows.Forms.Label()
        Me.idart22 = New System.Windows.Forms.Label()
        Me.idart21 = New System.Windows.Forms.Label()
        Me.idart20 = New System.Windows.Forms.Label()
        Me.idart19 = New System.Windows.Forms.Label()
        Me.idart18 = New System.Windows.Forms.Label()
        Me.idart17 = New System.Windows.Forms.Label()
        Me.idart16 = New System.Windows.Forms.Label()
        Me.idart15 = New System.Windows.Forms.Label()
        Me.idart14 = New System.Windows.Forms.Label()
        Me.idart13 = New System.Windows.Forms.Label()
        Me.idart12 = New System.Windows.Forms.Label()
        Me.idart11 = New System.Windows.Forms.Label()
        Me.idart10 = New System.Windows.Forms.Label()
        Me.idart9 = New System.Windows.Forms.Label()
        Me.idart8 = New System.Windows.Forms.Label()
        Me.idart7 = New System.Windows.Forms.Label()
        Me.idart6 = New System.Windows.Forms.Label()
        Me.idart5 = New System.Windows.Forms.Label()
        Me.idart4 = New System.Windows.Forms.Label()
        Me.idart3 = New System.Windows.Forms.Label()
        Me.idart2 = New System.Windows.Forms.Label()
        Me.idart1 = New System.Windows.Forms.Label()
        Me.art39 = New System.Windows.Forms.Button()
        Me.art29 = New System.Windows.Forms.Button()
        Me.art19 = New System.Windows.Forms.Button()
        Me.art38 = New System.Windows.Forms.Button()
        Me.art37 = New System.Windows.Forms.Button()
        Me.art36 = New System.Windows.Forms.Button()
        Me.art35 = New System.Windows.Forms.Button()
        Me.art34 = New System.Windows.Forms.Button()
        Me.art33 = New System.Windows.Forms.Button()
        Me.art32 = New System.Windows.Forms.Button()
        Me.art31 = New System.Windows.Forms.Button()
        Me.art30 = New System.Windows.Forms.Button()
        Me.art28 = New System.Windows.Forms.Button()
        Me.art27 = New System.Windows.Forms.Button()
        Me.art26 = New System.Windows.Forms.Button()
        Me.art25 = New System.Windows.Forms.Button()
        Me.art24 = New System.Windows.Forms.Button()
        Me.art23 = New System.Windows.Forms.Button()
        Me.art22 = New System.Windows.Forms.Button()
        Me.art21 = New System.Windows.Forms.Button()
        Me.art20 = New System.Windows.Forms.Button()
        Me.art18 = New System.Windows.Forms.Button()
        Me.art17 = New System.Windows.Forms.Button()
        Me.art16 = New System.Windows.Forms.Button()
        Me.art15 = New System.Windows.Forms.Button()
        Me.art14 = New System.Windows.Forms.Button()
        Me.art13 = New System.Windows.Forms.Button()
        Me.art12 = New System.Windows.Forms.Button()
        Me.art11 = New System.Windows.Forms.Button()
        Me.art10 = New System.Windows.Forms.Button()
        Me.art9 = New System.Windows.Forms.Button()
        Me.art8 = New System.Windows.Forms.Button()
        Me.art7 = New System.Windows.Forms.Button()
        Me.art6 = New System.Windows.Forms.Button()
        Me.art5 = New System.Windows.Forms.Button()
        Me.art4 = New System.Windows.Forms.Button()
        Me.art3 = New System.Windows.Forms.Button()
        Me.art2 = New System.Windows.Forms.Button()
        Me.imp_pu9 = New System.Windows.Forms.Label()
        Me.imp_pu7 = New System.Windows.Forms.Label()
        Me.imp_pu8 = New System.Windows.Forms.Label()
        Me.imp_pu6 = New System.Windows.Forms.Label()
        Me.imp_pu5 = New System.Windows.Forms.Label()
        Me.imp_pu4 = New System.Windows.Forms.Label()
        Me.imp_pu3 = New System.Windows.Forms.Label()
        Me.imp_pu2 = New System.Windows.Forms.Label()
        Me.imp_pu1 = New System.Windows.Forms.Label()
        Me.idfam9 = New System.Windows.Forms.Label()
        Me.idfam7 = New System.Windows.Forms.Label()
        Me.idfam8 = New System.Windows.Forms.Label()
        Me.idfam6 = New System.Windows.Forms.Label()
        Me.idfam5 = New System.Windows.Forms.Label()
        Me.idfam4 = New System.Windows.Forms.Label()
        Me.idfam3 = New System.Windows.Forms.Label()
        Me.idfam2 = New System.Windows.Forms.Label()
        Me.idfam1 = New System.Windows.Forms.Label()
        Me.com_def = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.N_comensales = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button33 = New System.Windows.Forms.Button()
        Me.Button36 = New System.Windows.Forms.Button()
        Me.Button38 = New System.Windows.Forms.Button()
        Me.Button39 = New System.Windows.Forms.Button()
        Me.Button41 = New System.Windows.Forms.Button()
        Me.Button42 = New System.Windows.Forms.Button()
        Me.Button43 = New System.Windows.Forms.Button()
        Me.Button44 = New System.Windows.Forms.Button()
        Me.mesa = New System.Windows.Forms.Label()
        Me.comedor = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.fam1 = New System.Windows.Forms.PictureBox()
        Me.fam2 = New System.Windows.Forms.PictureBox()
        Me.fam3 = New System.Windows.Forms.PictureBox()
        Me.fam4 = New System.Windows.Forms.PictureBox()
        Me.fam5 = New System.Windows.Forms.PictureBox()
        Me.fam6 = New System.Windows.Forms.PictureBox()
        Me.fam7 = New System.Windows.Forms.PictureBox()
        Me.fam8 = New System.Windows.Forms.PictureBox()
        Me.fam9 = New System.Windows.Forms.PictureBox()
        Me.art1 = New System.Windows.Forms.PictureBox()
        Me.TextBox1 = New System.Windows.Forms.TextBox()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button16 = New System.Windows.Forms.Button()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fam1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fam2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fam3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fam4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fam5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fam6, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fam7, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fam8, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.fam9, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.art1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'idart39
        '
        Me.idart39.AutoSize = True
        Me.idart39.Location = New System.Drawing.Point(816, 380)
        Me.idart39.Name = "idart39"
        Me.idart39.Size = New System.Drawing.Size(45, 13)
        Me.idart39.TabIndex = 510
        Me.idart39.Text = "Label31"
        Me.idart39.Visible = False
        '
        'idart38
        '
        Me.idart38.AutoSize = True
        Me.idart38.Location = New System.Drawing.Point(738, 380)
        Me.idart38.Name = "idart38"
        Me.idart38.Size = New System.Drawing.Size(45, 13)
        Me.idart38.TabIndex = 509
        Me.idart38.Text = "Label32"
        Me.idart38.Visible = False
        '
        'idart37
        '
        Me.idart37.AutoSize = True
        Me.idart37.Location = New System.Drawing.Point(664, 380)
        Me.idart37.Name = "idart37"
        Me.idart37.Size = New System.Drawing.Size(45, 13)
        Me.idart37.TabIndex = 508
        Me.idart37.Text = "Label33"
        Me.idart37.Visible = False
        '
        'idart36
        '
        Me.idart36.AutoSize = True
        Me.idart36.Location = New System.Drawing.Point(590, 377)
        Me.idart36.Name = "idart36"
        Me.idart36.Size = New System.Drawing.Size(45, 13)
        Me.idart36.TabIndex = 507
        Me.idart36.Text = "Label34"
        Me.idart36.Visible = False
        '
        'idart35
        '
        Me.idart35.AutoSize = True
        Me.idart35.Location = New System.Drawing.Point(525, 377)
        Me.idart35.Name = "idart35"
        Me.idart35.Size = New System.Drawing.Size(45, 13)
        Me.idart35.TabIndex = 506
        Me.idart35.Text = "Label35"
        Me.idart35.Visible = False
        '
        'idart34
        '
        Me.idart34.AutoSize = True
        Me.idart34.Location = New System.Drawing.Point(448, 377)
        Me.idart34.Name = "idart34"
        Me.idart34.Size = New System.Drawing.Size(45, 13)
        Me.idart34.TabIndex = 505
        Me.idart34.Text = "Label36"
        Me.idart34.Visible = False
        '
        'idart33
        '
        Me.idart33.AutoSize = True
        Me.idart33.Location = New System.Drawing.Point(372, 380)
        Me.idart33.Name = "idart33"
        Me.idart33.Size = New System.Drawing.Size(45, 13)
        Me.idart33.TabIndex = 504
        Me.idart33.Text = "Label37"
        Me.idart33.Visible = False
        '
        'idart32
        '
        Me.idart32.AutoSize = True
        Me.idart32.Location = New System.Drawing.Point(301, 380)
        Me.idart32.Name = "idart32"
        Me.idart32.Size = New System.Drawing.Size(45, 13)
        Me.idart32.TabIndex = 503
        Me.idart32.Text = "Label38"
        Me.idart32.Visible = False
        '
        'idart31
        '
        Me.idart31.AutoSize = True
        Me.idart31.Location = New System.Drawing.Point(232, 380)
        Me.idart31.Name = "idart31"
        Me.idart31.Size = New System.Drawing.Size(45, 13)
        Me.idart31.TabIndex = 502
        Me.idart31.Text = "Label39"
        Me.idart31.Visible = False
        '
        'idart30
        '
        Me.idart30.AutoSize = True
        Me.idart30.Location = New System.Drawing.Point(158, 380)
        Me.idart30.Name = "idart30"
        Me.idart30.Size = New System.Drawing.Size(39, 13)
        Me.idart30.TabIndex = 501
        Me.idart30.Text = "Label2"
        Me.idart30.Visible = False
        '
        'idart29
        '
        Me.idart29.AutoSize = True
        Me.idart29.Location = New System.Drawing.Point(816, 308)
        Me.idart29.Name = "idart29"
        Me.idart29.Size = New System.Drawing.Size(45, 13)
        Me.idart29.TabIndex = 500
        Me.idart29.Text = "Label21"
        Me.idart29.Visible = False
        '
        'idart28
        '
        Me.idart28.AutoSize = True
        Me.idart28.Location = New System.Drawing.Point(738, 308)
        Me.idart28.Name = "idart28"
        Me.idart28.Size = New System.Drawing.Size(45, 13)
        Me.idart28.TabIndex = 499
        Me.idart28.Text = "Label22"
        Me.idart28.Visible = False
        '
        'idart27
        '
        Me.idart27.AutoSize = True
        Me.idart27.Location = New System.Drawing.Point(664, 308)
        Me.idart27.Name = "idart27"
        Me.idart27.Size = New System.Drawing.Size(45, 13)
        Me.idart27.TabIndex = 498
        Me.idart27.Text = "Label23"
        Me.idart27.Visible = False
        '
        'idart26
        '
        Me.idart26.AutoSize = True
        Me.idart26.Location = New System.Drawing.Point(590, 305)
        Me.idart26.Name = "idart26"
        Me.idart26.Size = New System.Drawing.Size(45, 13)
        Me.idart26.TabIndex = 497
        Me.idart26.Text = "Label24"
        Me.idart26.Visible = False
        '
        'idart25
        '
        Me.idart25.AutoSize = True
        Me.idart25.Location = New System.Drawing.Point(525, 305)
        Me.idart25.Name = "idart25"
        Me.idart25.Size = New System.Drawing.Size(45, 13)
        Me.idart25.TabIndex = 496
        Me.idart25.Text = "Label25"
        Me.idart25.Visible = False
        '
        'idart24
        '
        Me.idart24.AutoSize = True
        Me.idart24.Location = New System.Drawing.Point(448, 305)
        Me.idart24.Name = "idart24"
        Me.idart24.Size = New System.Drawing.Size(45, 13)
        Me.idart24.TabIndex = 495
        Me.idart24.Text = "Label26"
        Me.idart24.Visible = False
        '
        'idart23
        '
        Me.idart23.AutoSize = True
        Me.idart23.Location = New System.Drawing.Point(372, 308)
        Me.idart23.Name = "idart23"
        Me.idart23.Size = New System.Drawing.Size(45, 13)
        Me.idart23.TabIndex = 494
        Me.idart23.Text = "Label27"
        Me.idart23.Visible = False
        '
        'idart22
        '
        Me.idart22.AutoSize = True
        Me.idart22.Location = New System.Drawing.Point(301, 308)
        Me.idart22.Name = "idart22"
        Me.idart22.Size = New System.Drawing.Size(45, 13)
        Me.idart22.TabIndex = 493
        Me.idart22.Text = "Label28"
        Me.idart22.Visible = False
        '
        'idart21
        '
        Me.idart21.AutoSize = True
        Me.idart21.Location = New System.Drawing.Point(232, 308)
        Me.idart21.Name = "idart21"
        Me.idart21.Size = New System.Drawing.Size(45, 13)
        Me.idart21.TabIndex = 492
        Me.idart21.Text = "Label29"
        Me.idart21.Visible = False
        '
        'idart20
        '
        Me.idart20.AutoSize = True
        Me.idart20.Location = New System.Drawing.Point(158, 308)
        Me.idart20.Name = "idart20"
        Me.idart20.Size = New System.Drawing.Size(39, 13)
        Me.idart20.TabIndex = 491
        Me.idart20.Text = "Label2"
        Me.idart20.Visible = False
        '
        'idart19
        '
        Me.idart19.AutoSize = True
        Me.idart19.Location = New System.Drawing.Point(816, 232)
        Me.idart19.Name = "idart19"
        Me.idart19.Size = New System.Drawing.Size(45, 13)
        Me.idart19.TabIndex = 490
        Me.idart19.Text = "Label11"
        Me.idart19.Visible = False
        '
        'idart18
        '
        Me.idart18.AutoSize = True
        Me.idart18.Location = New System.Drawing.Point(738, 232)
        Me.idart18.Name = "idart18"
        Me.idart18.Size = New System.Drawing.Size(45, 13)
        Me.idart18.TabIndex = 489
        Me.idart18.Text = "Label12"
        Me.idart18.Visible = False
        '
        'idart17
        '
        Me.idart17.AutoSize = True
        Me.idart17.Location = New System.Drawing.Point(664, 232)
        Me.idart17.Name = "idart17"
        Me.idart17.Size = New System.Drawing.Size(45, 13)
        Me.idart17.TabIndex = 488
        Me.idart17.Text = "Label13"
        Me.idart17.Visible = False
        '
        'idart16
        '
        Me.idart16.AutoSize = True
        Me.idart16.Location = New System.Drawing.Point(590, 229)
        Me.idart16.Name = "idart16"
        Me.idart16.Size = New System.Drawing.Size(45, 13)
        Me.idart16.TabIndex = 487
        Me.idart16.Text = "Label14"
        Me.idart16.Visible = False
        '
        'idart15
        '
        Me.idart15.AutoSize = True
        Me.idart15.Location = New System.Drawing.Point(525, 229)
        Me.idart15.Name = "idart15"
        Me.idart15.Size = New System.Drawing.Size(45, 13)
        Me.idart15.TabIndex = 486
        Me.idart15.Text = "Label15"
        Me.idart15.Visible = False
        '
        'idart14
        '
        Me.idart14.AutoSize = True
        Me.idart14.Location = New System.Drawing.Point(448, 229)
        Me.idart14.Name = "idart14"
        Me.idart14.Size = New System.Drawing.Size(45, 13)
        Me.idart14.TabIndex = 485
        Me.idart14.Text = "Label16"
        Me.idart14.Visible = False
        '
        'idart13
        '
        Me.idart13.AutoSize = True
        Me.idart13.Location = New System.Drawing.Point(372, 232)
        Me.idart13.Name = "idart13"
        Me.idart13.Size = New System.Drawing.Size(45, 13)
        Me.idart13.TabIndex = 484
        Me.idart13.Text = "Label17"
        Me.idart13.Visible = False
        '
        'idart12
        '
        Me.idart12.AutoSize = True
        Me.idart12.Location = New System.Drawing.Point(301, 232)
        Me.idart12.Name = "idart12"
        Me.idart12.Size = New System.Drawing.Size(45, 13)
        Me.idart12.TabIndex = 483
        Me.idart12.Text = "Label18"
        Me.idart12.Visible = False
        '
        'idart11
        '
        Me.idart11.AutoSize = True
        Me.idart11.Location = New System.Drawing.Point(232, 232)
        Me.idart11.Name = "idart11"
        Me.idart11.Size = New System.Drawing.Size(45, 13)
        Me.idart11.TabIndex = 482
        Me.idart11.Text = "Label19"
        Me.idart11.Visible = False
        '
        'idart10
        '
        Me.idart10.AutoSize = True
        Me.idart10.Location = New System.Drawing.Point(158, 232)
        Me.idart10.Name = "idart10"
        Me.idart10.Size = New System.Drawing.Size(39, 13)
        Me.idart10.TabIndex = 481
        Me.idart10.Text = "Label2"
        Me.idart10.Visible = False
        '
        'idart9
        '
        Me.idart9.AutoSize = True
        Me.idart9.Location = New System.Drawing.Point(757, 159)
        Me.idart9.Name = "idart9"
        Me.idart9.Size = New System.Drawing.Size(39, 13)
        Me.idart9.TabIndex = 480
        Me.idart9.Text = "Label9"
        Me.idart9.Visible = False
        '
        'idart8
        '
        Me.idart8.AutoSize = True
        Me.idart8.Location = New System.Drawing.Point(683, 159)
        Me.idart8.Name = "idart8"
        Me.idart8.Size = New System.Drawing.Size(39, 13)
        Me.idart8.TabIndex = 479
        Me.idart8.Text = "Label8"
        Me.idart8.Visible = False
        '
        'idart7
        '
        Me.idart7.AutoSize = True
        Me.idart7.Location = New System.Drawing.Point(609, 156)
        Me.idart7.Name = "idart7"
        Me.idart7.Size = New System.Drawing.Size(39, 13)
        Me.idart7.TabIndex = 478
        Me.idart7.Text = "Label7"
        Me.idart7.Visible = False
        '
        'idart6
        '
        Me.idart6.AutoSize = True
        Me.idart6.Location = New System.Drawing.Point(544, 156)
        Me.idart6.Name = "idart6"
        Me.idart6.Size = New System.Drawing.Size(39, 13)
        Me.idart6.TabIndex = 477
        Me.idart6.Text = "Label6"
        Me.idart6.Visible = False
        '
        'idart5
        '
        Me.idart5.AutoSize = True
        Me.idart5.Location = New System.Drawing.Point(467, 156)
        Me.idart5.Name = "idart5"
        Me.idart5.Size = New System.Drawing.Size(39, 13)
        Me.idart5.TabIndex = 476
        Me.idart5.Text = "Label5"
        Me.idart5.Visible = False
        '
        'idart4
        '
        Me.idart4.AutoSize = True
        Me.idart4.Location = New System.Drawing.Point(387, 159)
        Me.idart4.Name = "idart4"
        Me.idart4.Size = New System.Drawing.Size(39, 13)
        Me.idart4.TabIndex = 475
        Me.idart4.Text = "Label4"
        Me.idart4.Visible = False
        '
        'idart3
        '
        Me.idart3.AutoSize = True
        Me.idart3.Location = New System.Drawing.Point(316, 159)
        Me.idart3.Name = "idart3"
        Me.idart3.Size = New System.Drawing.Size(39, 13)
        Me.idart3.TabIndex = 474
        Me.idart3.Text = "Label3"
        Me.idart3.Visible = False
        '
        'idart2
        '
        Me.idart2.AutoSize = True
        Me.idart2.Location = New System.Drawing.Point(242, 159)
        Me.idart2.Name = "idart2"
        Me.idart2.Size = New System.Drawing.Size(39, 13)
        Me.idart2.TabIndex = 473
        Me.idart2.Text = "Label2"
        Me.idart2.Visible = False
        '
        'idart1
        '
        Me.idart1.AutoSize = True
        Me.idart1.Location = New System.Drawing.Point(164, 159)
        Me.idart1.Name = "idart1"
        Me.idart1.Size = New System.Drawing.Size(39, 13)
        Me.idart1.TabIndex = 472
        Me.idart1.Text = "Label2"
        Me.idart1.Visible = False
        '
        'art39
        '
        Me.art39.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art39.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art39.Location = New System.Drawing.Point(725, 385)
        Me.art39.Name = "art39"
        Me.art39.Size = New System.Drawing.Size(70, 70)
        Me.art39.TabIndex = 471
        Me.art39.Text = "Button63"
        Me.art39.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art39.UseVisualStyleBackColor = True
        Me.art39.Visible = False
        '
        'art29
        '
        Me.art29.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art29.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art29.Location = New System.Drawing.Point(727, 314)
        Me.art29.Name = "art29"
        Me.art29.Size = New System.Drawing.Size(70, 70)
        Me.art29.TabIndex = 470
        Me.art29.Text = "Button64"
        Me.art29.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art29.UseVisualStyleBackColor = True
        Me.art29.Visible = False
        '
        'art19
        '
        Me.art19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art19.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art19.Location = New System.Drawing.Point(727, 243)
        Me.art19.Name = "art19"
        Me.art19.Size = New System.Drawing.Size(70, 70)
        Me.art19.TabIndex = 469
        Me.art19.Text = "Button65"
        Me.art19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art19.UseVisualStyleBackColor = True
        Me.art19.Visible = False
        '
        'art38
        '
        Me.art38.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art38.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art38.Location = New System.Drawing.Point(652, 385)
        Me.art38.Name = "art38"
        Me.art38.Size = New System.Drawing.Size(70, 70)
        Me.art38.TabIndex = 468
        Me.art38.Text = "Button35"
        Me.art38.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art38.UseVisualStyleBackColor = True
        Me.art38.Visible = False
        '
        'art37
        '
        Me.art37.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art37.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art37.Location = New System.Drawing.Point(580, 385)
        Me.art37.Name = "art37"
        Me.art37.Size = New System.Drawing.Size(70, 70)
        Me.art37.TabIndex = 467
        Me.art37.Text = "Button36"
        Me.art37.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art37.UseVisualStyleBackColor = True
        Me.art37.Visible = False
        '
        'art36
        '
        Me.art36.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art36.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art36.Location = New System.Drawing.Point(508, 385)
        Me.art36.Name = "art36"
        Me.art36.Size = New System.Drawing.Size(70, 70)
        Me.art36.TabIndex = 466
        Me.art36.Text = "Button37"
        Me.art36.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art36.UseVisualStyleBackColor = True
        Me.art36.Visible = False
        '
        'art35
        '
        Me.art35.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art35.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art35.Location = New System.Drawing.Point(437, 385)
        Me.art35.Name = "art35"
        Me.art35.Size = New System.Drawing.Size(70, 70)
        Me.art35.TabIndex = 465
        Me.art35.Text = "Button57"
        Me.art35.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art35.UseVisualStyleBackColor = True
        Me.art35.Visible = False
        '
        'art34
        '
        Me.art34.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art34.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art34.Location = New System.Drawing.Point(365, 385)
        Me.art34.Name = "art34"
        Me.art34.Size = New System.Drawing.Size(70, 70)
        Me.art34.TabIndex = 464
        Me.art34.Text = "Button58"
        Me.art34.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art34.UseVisualStyleBackColor = True
        Me.art34.Visible = False
        '
        'art33
        '
        Me.art33.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art33.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art33.Location = New System.Drawing.Point(293, 385)
        Me.art33.Name = "art33"
        Me.art33.Size = New System.Drawing.Size(70, 70)
        Me.art33.TabIndex = 463
        Me.art33.Text = "Button59"
        Me.art33.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art33.UseVisualStyleBackColor = True
        Me.art33.Visible = False
        '
        'art32
        '
        Me.art32.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art32.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art32.Location = New System.Drawing.Point(221, 385)
        Me.art32.Name = "art32"
        Me.art32.Size = New System.Drawing.Size(70, 70)
        Me.art32.TabIndex = 462
        Me.art32.Text = "Button60"
        Me.art32.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art32.UseVisualStyleBackColor = True
        Me.art32.Visible = False
        '
        'art31
        '
        Me.art31.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art31.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art31.Location = New System.Drawing.Point(150, 385)
        Me.art31.Name = "art31"
        Me.art31.Size = New System.Drawing.Size(70, 70)
        Me.art31.TabIndex = 461
        Me.art31.Text = "Button61"
        Me.art31.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art31.UseVisualStyleBackColor = True
        Me.art31.Visible = False
        '
        'art30
        '
        Me.art30.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art30.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art30.Location = New System.Drawing.Point(799, 314)
        Me.art30.Name = "art30"
        Me.art30.Size = New System.Drawing.Size(70, 70)
        Me.art30.TabIndex = 460
        Me.art30.Text = "Button2"
        Me.art30.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art30.UseVisualStyleBackColor = True
        Me.art30.Visible = False
        '
        'art28
        '
        Me.art28.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art28.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art28.Location = New System.Drawing.Point(654, 314)
        Me.art28.Name = "art28"
        Me.art28.Size = New System.Drawing.Size(70, 70)
        Me.art28.TabIndex = 459
        Me.art28.Text = "Button25"
        Me.art28.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art28.UseVisualStyleBackColor = True
        Me.art28.Visible = False
        '
        'art27
        '
        Me.art27.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art27.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art27.Location = New System.Drawing.Point(582, 314)
        Me.art27.Name = "art27"
        Me.art27.Size = New System.Drawing.Size(70, 70)
        Me.art27.TabIndex = 458
        Me.art27.Text = "Button26"
        Me.art27.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art27.UseVisualStyleBackColor = True
        Me.art27.Visible = False
        '
        'art26
        '
        Me.art26.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art26.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art26.Location = New System.Drawing.Point(510, 314)
        Me.art26.Name = "art26"
        Me.art26.Size = New System.Drawing.Size(70, 70)
        Me.art26.TabIndex = 457
        Me.art26.Text = "Button27"
        Me.art26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art26.UseVisualStyleBackColor = True
        Me.art26.Visible = False
        '
        'art25
        '
        Me.art25.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art25.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art25.Location = New System.Drawing.Point(439, 314)
        Me.art25.Name = "art25"
        Me.art25.Size = New System.Drawing.Size(70, 70)
        Me.art25.TabIndex = 456
        Me.art25.Text = "Button28"
        Me.art25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art25.UseVisualStyleBackColor = True
        Me.art25.Visible = False
        '
        'art24
        '
        Me.art24.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art24.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art24.Location = New System.Drawing.Point(367, 314)
        Me.art24.Name = "art24"
        Me.art24.Size = New System.Drawing.Size(70, 70)
        Me.art24.TabIndex = 455
        Me.art24.Text = "Button29"
        Me.art24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art24.UseVisualStyleBackColor = True
        Me.art24.Visible = False
        '
        'art23
        '
        Me.art23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art23.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art23.Location = New System.Drawing.Point(295, 314)
        Me.art23.Name = "art23"
        Me.art23.Size = New System.Drawing.Size(70, 70)
        Me.art23.TabIndex = 454
        Me.art23.Text = "Button31"
        Me.art23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art23.UseVisualStyleBackColor = True
        Me.art23.Visible = False
        '
        'art22
        '
        Me.art22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art22.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art22.Location = New System.Drawing.Point(223, 314)
        Me.art22.Name = "art22"
        Me.art22.Size = New System.Drawing.Size(70, 70)
        Me.art22.TabIndex = 453
        Me.art22.Text = "Button32"
        Me.art22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art22.UseVisualStyleBackColor = True
        Me.art22.Visible = False
        '
        'art21
        '
        Me.art21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art21.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art21.Location = New System.Drawing.Point(152, 314)
        Me.art21.Name = "art21"
        Me.art21.Size = New System.Drawing.Size(70, 70)
        Me.art21.TabIndex = 452
        Me.art21.Text = "Button33"
        Me.art21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art21.UseVisualStyleBackColor = True
        Me.art21.Visible = False
        '
        'art20
        '
        Me.art20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art20.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art20.Location = New System.Drawing.Point(798, 243)
        Me.art20.Name = "art20"
        Me.art20.Size = New System.Drawing.Size(70, 70)
        Me.art20.TabIndex = 451
        Me.art20.Text = "Button2"
        Me.art20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art20.UseVisualStyleBackColor = True
        Me.art20.Visible = False
        '
        'art18
        '
        Me.art18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art18.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art18.Location = New System.Drawing.Point(654, 243)
        Me.art18.Name = "art18"
        Me.art18.Size = New System.Drawing.Size(70, 70)
        Me.art18.TabIndex = 450
        Me.art18.Text = "Button14"
        Me.art18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art18.UseVisualStyleBackColor = True
        Me.art18.Visible = False
        '
        'art17
        '
        Me.art17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art17.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art17.Location = New System.Drawing.Point(582, 243)
        Me.art17.Name = "art17"
        Me.art17.Size = New System.Drawing.Size(70, 70)
        Me.art17.TabIndex = 449
        Me.art17.Text = "Button15"
        Me.art17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art17.UseVisualStyleBackColor = True
        Me.art17.Visible = False
        '
        'art16
        '
        Me.art16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art16.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art16.Location = New System.Drawing.Point(510, 243)
        Me.art16.Name = "art16"
        Me.art16.Size = New System.Drawing.Size(70, 70)
        Me.art16.TabIndex = 448
        Me.art16.Text = "Button16"
        Me.art16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art16.UseVisualStyleBackColor = True
        Me.art16.Visible = False
        '
        'art15
        '
        Me.art15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art15.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art15.Location = New System.Drawing.Point(439, 243)
        Me.art15.Name = "art15"
        Me.art15.Size = New System.Drawing.Size(70, 70)
        Me.art15.TabIndex = 447
        Me.art15.Text = "Button17"
        Me.art15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art15.UseVisualStyleBackColor = True
        Me.art15.Visible = False
        '
        'art14
        '
        Me.art14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art14.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art14.Location = New System.Drawing.Point(367, 243)
        Me.art14.Name = "art14"
        Me.art14.Size = New System.Drawing.Size(70, 70)
        Me.art14.TabIndex = 446
        Me.art14.Text = "Button18"
        Me.art14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art14.UseVisualStyleBackColor = True
        Me.art14.Visible = False
        '
        'art13
        '
        Me.art13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art13.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art13.Location = New System.Drawing.Point(295, 243)
        Me.art13.Name = "art13"
        Me.art13.Size = New System.Drawing.Size(70, 70)
        Me.art13.TabIndex = 445
        Me.art13.Text = "Button19"
        Me.art13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art13.UseVisualStyleBackColor = True
        Me.art13.Visible = False
        '
        'art12
        '
        Me.art12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art12.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art12.Location = New System.Drawing.Point(223, 243)
        Me.art12.Name = "art12"
        Me.art12.Size = New System.Drawing.Size(70, 70)
        Me.art12.TabIndex = 444
        Me.art12.Text = "Button22"
        Me.art12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art12.UseVisualStyleBackColor = True
        Me.art12.Visible = False
        '
        'art11
        '
        Me.art11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art11.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art11.Location = New System.Drawing.Point(152, 243)
        Me.art11.Name = "art11"
        Me.art11.Size = New System.Drawing.Size(70, 70)
        Me.art11.TabIndex = 443
        Me.art11.Text = "Button23"
        Me.art11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art11.UseVisualStyleBackColor = True
        Me.art11.Visible = False
        '
        'art10
        '
        Me.art10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art10.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art10.Location = New System.Drawing.Point(797, 173)
        Me.art10.Name = "art10"
        Me.art10.Size = New System.Drawing.Size(70, 70)
        Me.art10.TabIndex = 442
        Me.art10.Text = "Button2"
        Me.art10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art10.UseVisualStyleBackColor = True
        Me.art10.Visible = False
        '
        'art9
        '
        Me.art9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art9.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art9.Location = New System.Drawing.Point(726, 172)
        Me.art9.Name = "art9"
        Me.art9.Size = New System.Drawing.Size(70, 70)
        Me.art9.TabIndex = 441
        Me.art9.Text = "Button3"
        Me.art9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art9.UseVisualStyleBackColor = True
        Me.art9.Visible = False
        '
        'art8
        '
        Me.art8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art8.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art8.Location = New System.Drawing.Point(654, 172)
        Me.art8.Name = "art8"
        Me.art8.Size = New System.Drawing.Size(70, 70)
        Me.art8.TabIndex = 440
        Me.art8.Text = "Button4"
        Me.art8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art8.UseVisualStyleBackColor = True
        Me.art8.Visible = False
        '
        'art7
        '
        Me.art7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art7.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art7.Location = New System.Drawing.Point(582, 172)
        Me.art7.Name = "art7"
        Me.art7.Size = New System.Drawing.Size(70, 70)
        Me.art7.TabIndex = 439
        Me.art7.Text = "Button5"
        Me.art7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art7.UseVisualStyleBackColor = True
        Me.art7.Visible = False
        '
        'art6
        '
        Me.art6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art6.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art6.Location = New System.Drawing.Point(511, 172)
        Me.art6.Name = "art6"
        Me.art6.Size = New System.Drawing.Size(70, 70)
        Me.art6.TabIndex = 438
        Me.art6.Text = "Button6"
        Me.art6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art6.UseVisualStyleBackColor = True
        Me.art6.Visible = False
        '
        'art5
        '
        Me.art5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art5.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art5.Location = New System.Drawing.Point(439, 172)
        Me.art5.Name = "art5"
        Me.art5.Size = New System.Drawing.Size(70, 70)
        Me.art5.TabIndex = 437
        Me.art5.Text = "Button7"
        Me.art5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art5.UseVisualStyleBackColor = True
        Me.art5.Visible = False
        '
        'art4
        '
        Me.art4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art4.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art4.Location = New System.Drawing.Point(367, 172)
        Me.art4.Name = "art4"
        Me.art4.Size = New System.Drawing.Size(70, 70)
        Me.art4.TabIndex = 436
        Me.art4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art4.UseVisualStyleBackColor = True
        Me.art4.Visible = False
        '
        'art3
        '
        Me.art3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art3.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art3.Location = New System.Drawing.Point(295, 172)
        Me.art3.Name = "art3"
        Me.art3.Size = New System.Drawing.Size(70, 70)
        Me.art3.TabIndex = 435
        Me.art3.Text = "Button9"
        Me.art3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art3.UseVisualStyleBackColor = True
        Me.art3.Visible = False
        '
        'art2
        '
        Me.art2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art2.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art2.Location = New System.Drawing.Point(224, 172)
        Me.art2.Name = "art2"
        Me.art2.Size = New System.Drawing.Size(70, 70)
        Me.art2.TabIndex = 434
        Me.art2.Text = "Button10"
        Me.art2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art2.UseVisualStyleBackColor = True
        Me.art2.Visible = False
        '
        'imp_pu9
        '
        Me.imp_pu9.AutoSize = True
        Me.imp_pu9.Location = New System.Drawing.Point(781, 158)
        Me.imp_pu9.Name = "imp_pu9"
        Me.imp_pu9.Size = New System.Drawing.Size(39, 13)
        Me.imp_pu9.TabIndex = 432
        Me.imp_pu9.Text = "Label4"
        Me.imp_pu9.Visible = False
        '
        'imp_pu7
        '
        Me.imp_pu7.AutoSize = True
        Me.imp_pu7.Location = New System.Drawing.Point(633, 158)
        Me.imp_pu7.Name = "imp_pu7"
        Me.imp_pu7.Size = New System.Drawing.Size(39, 13)
        Me.imp_pu7.TabIndex = 431
        Me.imp_pu7.Text = "Label4"
        Me.imp_pu7.Visible = False
        '
        'imp_pu8
        '
        Me.imp_pu8.AutoSize = True
        Me.imp_pu8.Location = New System.Drawing.Point(709, 158)
        Me.imp_pu8.Name = "imp_pu8"
        Me.imp_pu8.Size = New System.Drawing.Size(39, 13)
        Me.imp_pu8.TabIndex = 430
        Me.imp_pu8.Text = "Label4"
        Me.imp_pu8.Visible = False
        '
        'imp_pu6
        '
        Me.imp_pu6.AutoSize = True
        Me.imp_pu6.Location = New System.Drawing.Point(587, 158)
        Me.imp_pu6.Name = "imp_pu6"
        Me.imp_pu6.Size = New System.Drawing.Size(39, 13)
        Me.imp_pu6.TabIndex = 429
        Me.imp_pu6.Text = "Label4"
        Me.imp_pu6.Visible = False
        '
        'imp_pu5
        '
        Me.imp_pu5.AutoSize = True
        Me.imp_pu5.Location = New System.Drawing.Point(494, 158)
        Me.imp_pu5.Name = "imp_pu5"
        Me.imp_pu5.Size = New System.Drawing.Size(39, 13)
        Me.imp_pu5.TabIndex = 428
        Me.imp_pu5.Text = "Label4"
        Me.imp_pu5.Visible = False
        '
        'imp_pu4
        '
        Me.imp_pu4.AutoSize = True
        Me.imp_pu4.Location = New System.Drawing.Point(435, 158)
        Me.imp_pu4.Name = "imp_pu4"
        Me.imp_pu4.Size = New System.Drawing.Size(39, 13)
        Me.imp_pu4.TabIndex = 427
        Me.imp_pu4.Text = "Label4"
        Me.imp_pu4.Visible = False
        '
        'imp_pu3
        '
        Me.imp_pu3.AutoSize = True
        Me.imp_pu3.Location = New System.Drawing.Point(355, 158)
        Me.imp_pu3.Name = "imp_pu3"
        Me.imp_pu3.Size = New System.Drawing.Size(39, 13)
        Me.imp_pu3.TabIndex = 426
        Me.imp_pu3.Text = "Label4"
        Me.imp_pu3.Visible = False
        '
        'imp_pu2
        '
        Me.imp_pu2.AutoSize = True
        Me.imp_pu2.Location = New System.Drawing.Point(281, 158)
        Me.imp_pu2.Name = "imp_pu2"
        Me.imp_pu2.Size = New System.Drawing.Size(39, 13)
        Me.imp_pu2.TabIndex = 425
        Me.imp_pu2.Text = "Label4"
        Me.imp_pu2.Visible = False
        '
        'imp_pu1
        '
        Me.imp_pu1.AutoSize = True
        Me.imp_pu1.Location = New System.Drawing.Point(212, 158)
        Me.imp_pu1.Name = "imp_pu1"
        Me.imp_pu1.Size = New System.Drawing.Size(39, 13)
        Me.imp_pu1.TabIndex = 424
        Me.imp_pu1.Text = "Label4"
        Me.imp_pu1.Visible = False
        '
        'idfam9
        '
        Me.idfam9.AutoSize = True
        Me.idfam9.Location = New System.Drawing.Point(780, 94)
        Me.idfam9.Name = "idfam9"
        Me.idfam9.Size = New System.Drawing.Size(39, 13)
        Me.idfam9.TabIndex = 423
        Me.idfam9.Text = "Label4"
        Me.idfam9.Visible = False
        '
        'idfam7
        '
        Me.idfam7.AutoSize = True
        Me.idfam7.Location = New System.Drawing.Point(632, 94)
        Me.idfam7.Name = "idfam7"
        Me.idfam7.Size = New System.Drawing.Size(39, 13)
        Me.idfam7.TabIndex = 422
        Me.idfam7.Text = "Label4"
        Me.idfam7.Visible = False
        '
        'idfam8
        '
        Me.idfam8.AutoSize = True
        Me.idfam8.Location = New System.Drawing.Point(708, 94)
        Me.idfam8.Name = "idfam8"
        Me.idfam8.Size = New System.Drawing.Size(39, 13)
        Me.idfam8.TabIndex = 421
        Me.idfam8.Text = "Label4"
        Me.idfam8.Visible = False
        '
        'idfam6
        '
        Me.idfam6.AutoSize = True
        Me.idfam6.Location = New System.Drawing.Point(586, 94)
        Me.idfam6.Name = "idfam6"
        Me.idfam6.Size = New System.Drawing.Size(39, 13)
        Me.idfam6.TabIndex = 420
        Me.idfam6.Text = "Label4"
        Me.idfam6.Visible = False
        '
        'idfam5
        '
        Me.idfam5.AutoSize = True
        Me.idfam5.Location = New System.Drawing.Point(493, 94)
        Me.idfam5.Name = "idfam5"
        Me.idfam5.Size = New System.Drawing.Size(39, 13)
        Me.idfam5.TabIndex = 419
        Me.idfam5.Text = "Label4"
        Me.idfam5.Visible = False
        '
        'idfam4
        '
        Me.idfam4.AutoSize = True
        Me.idfam4.Location = New System.Drawing.Point(434, 94)
        Me.idfam4.Name = "idfam4"
        Me.idfam4.Size = New System.Drawing.Size(39, 13)
        Me.idfam4.TabIndex = 418
        Me.idfam4.Text = "Label4"
        Me.idfam4.Visible = False
        '
        'idfam3
        '
        Me.idfam3.AutoSize = True
        Me.idfam3.Location = New System.Drawing.Point(354, 94)
        Me.idfam3.Name = "idfam3"
        Me.idfam3.Size = New System.Drawing.Size(39, 13)
        Me.idfam3.TabIndex = 417
        Me.idfam3.Text = "Label4"
        Me.idfam3.Visible = False
        '
        'idfam2
        '
        Me.idfam2.AutoSize = True
        Me.idfam2.Location = New System.Drawing.Point(280, 94)
        Me.idfam2.Name = "idfam2"
        Me.idfam2.Size = New System.Drawing.Size(39, 13)
        Me.idfam2.TabIndex = 416
        Me.idfam2.Text = "Label4"
        Me.idfam2.Visible = False
        '
        'idfam1
        '
        Me.idfam1.AutoSize = True
        Me.idfam1.Location = New System.Drawing.Point(211, 94)
        Me.idfam1.Name = "idfam1"
        Me.idfam1.Size = New System.Drawing.Size(39, 13)
        Me.idfam1.TabIndex = 415
        Me.idfam1.Text = "Label4"
        Me.idfam1.Visible = False
        '
        'com_def
        '
        Me.com_def.AutoSize = True
        Me.com_def.Location = New System.Drawing.Point(750, 470)
        Me.com_def.Name = "com_def"
        Me.com_def.Size = New System.Drawing.Size(10, 13)
        Me.com_def.TabIndex = 405
        Me.com_def.Text = "-"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(620, 470)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(124, 13)
        Me.Label4.TabIndex = 404
        Me.Label4.Text = "Comensales por defecto:"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(460, 460)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(31, 24)
        Me.PictureBox2.TabIndex = 403
        Me.PictureBox2.TabStop = False
        '
        'N_comensales
        '
        Me.N_comensales.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.N_comensales.Location = New System.Drawing.Point(365, 456)
        Me.N_comensales.Name = "N_comensales"
        Me.N_comensales.Size = New System.Drawing.Size(84, 31)
        Me.N_comensales.TabIndex = 402
        Me.N_comensales.Text = "1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.Location = New System.Drawing.Point(195, 459)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(160, 25)
        Me.Label3.TabIndex = 401
        Me.Label3.Text = "Nº Comensales"
        '
        'Button4
        '
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(792, 548)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(60, 60)
        Me.Button4.TabIndex = 400
        Me.Button4.Text = "20"
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(195, 548)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(60, 60)
        Me.Button6.TabIndex = 399
        Me.Button6.Text = "11"
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(328, 548)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(60, 60)
        Me.Button7.TabIndex = 398
        Me.Button7.Text = "13"
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(262, 548)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(60, 60)
        Me.Button8.TabIndex = 397
        Me.Button8.Text = "12"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(526, 548)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(60, 60)
        Me.Button9.TabIndex = 396
        Me.Button9.Text = "16"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(460, 548)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(60, 60)
        Me.Button10.TabIndex = 395
        Me.Button10.Text = "15"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(394, 548)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(60, 60)
        Me.Button11.TabIndex = 394
        Me.Button11.Text = "14"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button12
        '
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.Location = New System.Drawing.Point(724, 548)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(60, 60)
        Me.Button12.TabIndex = 393
        Me.Button12.Text = "19"
        Me.Button12.UseVisualStyleBackColor = True
        '
        'Button13
        '
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.Location = New System.Drawing.Point(658, 548)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(60, 60)
        Me.Button13.TabIndex = 392
        Me.Button13.Text = "18"
        Me.Button13.UseVisualStyleBackColor = True
        '
        'Button14
        '
        Me.Button14.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.Location = New System.Drawing.Point(592, 548)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(60, 60)
        Me.Button14.TabIndex = 391
        Me.Button14.Text = "17"
        Me.Button14.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(792, 488)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(60, 60)
        Me.Button5.TabIndex = 390
        Me.Button5.Text = "10"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(195, 488)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(60, 60)
        Me.Button3.TabIndex = 389
        Me.Button3.Text = "1"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button33
        '
        Me.Button33.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button33.Location = New System.Drawing.Point(328, 488)
        Me.Button33.Name = "Button33"
        Me.Button33.Size = New System.Drawing.Size(60, 60)
        Me.Button33.TabIndex = 388
        Me.Button33.Text = "3"
        Me.Button33.UseVisualStyleBackColor = True
        '
        'Button36
        '
        Me.Button36.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button36.Location = New System.Drawing.Point(262, 488)
        Me.Button36.Name = "Button36"
        Me.Button36.Size = New System.Drawing.Size(60, 60)
        Me.Button36.TabIndex = 387
        Me.Button36.Text = "2"
        Me.Button36.UseVisualStyleBackColor = True
        '
        'Button38
        '
        Me.Button38.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button38.Location = New System.Drawing.Point(526, 488)
        Me.Button38.Name = "Button38"
        Me.Button38.Size = New System.Drawing.Size(60, 60)
        Me.Button38.TabIndex = 386
        Me.Button38.Text = "6"
        Me.Button38.UseVisualStyleBackColor = True
        '
        'Button39
        '
        Me.Button39.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button39.Location = New System.Drawing.Point(460, 488)
        Me.Button39.Name = "Button39"
        Me.Button39.Size = New System.Drawing.Size(60, 60)
        Me.Button39.TabIndex = 385
        Me.Button39.Text = "5"
        Me.Button39.UseVisualStyleBackColor = True
        '
        'Button41
        '
        Me.Button41.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button41.Location = New System.Drawing.Point(394, 488)
        Me.Button41.Name = "Button41"
        Me.Button41.Size = New System.Drawing.Size(60, 60)
        Me.Button41.TabIndex = 384
        Me.Button41.Text = "4"
        Me.Button41.UseVisualStyleBackColor = True
        '
        'Button42
        '
        Me.Button42.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button42.Location = New System.Drawing.Point(724, 488)
        Me.Button42.Name = "Button42"
        Me.Button42.Size = New System.Drawing.Size(60, 60)
        Me.Button42.TabIndex = 383
        Me.Button42.Text = "9"
        Me.Button42.UseVisualStyleBackColor = True
        '
        'Button43
        '
        Me.Button43.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button43.Location = New System.Drawing.Point(658, 488)
        Me.Button43.Name = "Button43"
        Me.Button43.Size = New System.Drawing.Size(60, 60)
        Me.Button43.TabIndex = 382
        Me.Button43.Text = "8"
        Me.Button43.UseVisualStyleBackColor = True
        '
        'Button44
        '
        Me.Button44.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button44.Location = New System.Drawing.Point(592, 488)
        Me.Button44.Name = "Button44"
        Me.Button44.Size = New System.Drawing.Size(60, 60)
        Me.Button44.TabIndex = 381
        Me.Button44.Text = "7"
        Me.Button44.UseVisualStyleBackColor = True
        '
        'mesa
        '
        Me.mesa.AutoSize = True
        Me.mesa.Location = New System.Drawing.Point(80, 97)
        Me.mesa.Name = "mesa"
        Me.mesa.Size = New System.Drawing.Size(10, 13)
        Me.mesa.TabIndex = 380
        Me.mesa.Text = "-"
        '
        'comedor
        '
        Me.comedor.AutoSize = True
        Me.comedor.Location = New System.Drawing.Point(80, 0)
        Me.comedor.Name = "comedor"
        Me.comedor.Size = New System.Drawing.Size(10, 13)
        Me.comedor.TabIndex = 379
        Me.comedor.Text = "-"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.Location = New System.Drawing.Point(3, -3)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(71, 16)
        Me.Label2.TabIndex = 378
        Me.Label2.Text = "Comedor"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 94)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(46, 16)
        Me.Label1.TabIndex = 377
        Me.Label1.Text = "Mesa"
        '
        'Button2
        '
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(526, 608)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(326, 50)
        Me.Button2.TabIndex = 376
        Me.Button2.Text = "Cancelar"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(195, 608)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(325, 50)
        Me.Button1.TabIndex = 375
        Me.Button1.Text = "Aceptar"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'fam1
        '
        Me.fam1.Image = CType(resources.GetObject("fam1.Image"), System.Drawing.Image)
        Me.fam1.Location = New System.Drawing.Point(12, 16)
        Me.fam1.Name = "fam1"
        Me.fam1.Size = New System.Drawing.Size(98, 75)
        Me.fam1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.fam1.TabIndex = 511
        Me.fam1.TabStop = False
        '
        'fam2
        '
        Me.fam2.Image = CType(resources.GetObject("fam2.Image"), System.Drawing.Image)
        Me.fam2.Location = New System.Drawing.Point(124, 16)
        Me.fam2.Name = "fam2"
        Me.fam2.Size = New System.Drawing.Size(98, 75)
        Me.fam2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.fam2.TabIndex = 512
        Me.fam2.TabStop = False
        '
        'fam3
        '
        Me.fam3.Image = CType(resources.GetObject("fam3.Image"), System.Drawing.Image)
        Me.fam3.Location = New System.Drawing.Point(235, 16)
        Me.fam3.Name = "fam3"
        Me.fam3.Size = New System.Drawing.Size(98, 75)
        Me.fam3.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.fam3.TabIndex = 513
        Me.fam3.TabStop = False
        '
        'fam4
        '
        Me.fam4.Image = CType(resources.GetObject("fam4.Image"), System.Drawing.Image)
        Me.fam4.Location = New System.Drawing.Point(351, 16)
        Me.fam4.Name = "fam4"
        Me.fam4.Size = New System.Drawing.Size(98, 75)
        Me.fam4.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.fam4.TabIndex = 514
        Me.fam4.TabStop = False
        '
        'fam5
        '
        Me.fam5.Image = CType(resources.GetObject("fam5.Image"), System.Drawing.Image)
        Me.fam5.Location = New System.Drawing.Point(460, 16)
        Me.fam5.Name = "fam5"
        Me.fam5.Size = New System.Drawing.Size(98, 75)
        Me.fam5.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.fam5.TabIndex = 515
        Me.fam5.TabStop = False
        '
        'fam6
        '
        Me.fam6.Image = CType(resources.GetObject("fam6.Image"), System.Drawing.Image)
        Me.fam6.Location = New System.Drawing.Point(574, 16)
        Me.fam6.Name = "fam6"
        Me.fam6.Size = New System.Drawing.Size(98, 75)
        Me.fam6.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.fam6.TabIndex = 516
        Me.fam6.TabStop = False
        '
        'fam7
        '
        Me.fam7.Image = CType(resources.GetObject("fam7.Image"), System.Drawing.Image)
        Me.fam7.Location = New System.Drawing.Point(685, 16)
        Me.fam7.Name = "fam7"
        Me.fam7.Size = New System.Drawing.Size(98, 75)
        Me.fam7.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.fam7.TabIndex = 517
        Me.fam7.TabStop = False
        '
        'fam8
        '
        Me.fam8.Image = CType(resources.GetObject("fam8.Image"), System.Drawing.Image)
        Me.fam8.Location = New System.Drawing.Point(799, 16)
        Me.fam8.Name = "fam8"
        Me.fam8.Size = New System.Drawing.Size(98, 75)
        Me.fam8.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.fam8.TabIndex = 518
        Me.fam8.TabStop = False
        '
        'fam9
        '
        Me.fam9.Image = CType(resources.GetObject("fam9.Image"), System.Drawing.Image)
        Me.fam9.Location = New System.Drawing.Point(906, 16)
        Me.fam9.Name = "fam9"
        Me.fam9.Size = New System.Drawing.Size(98, 75)
        Me.fam9.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.fam9.TabIndex = 519
        Me.fam9.TabStop = False
        '
        'art1
        '
        Me.art1.Image = CType(resources.GetObject("art1.Image"), System.Drawing.Image)
        Me.art1.Location = New System.Drawing.Point(12, 138)
        Me.art1.Name = "art1"
        Me.art1.Size = New System.Drawing.Size(297, 265)
        Me.art1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.art1.TabIndex = 520
        Me.art1.TabStop = False
        '
        'TextBox1
        '
        Me.TextBox1.Location = New System.Drawing.Point(23, 339)
        Me.TextBox1.Name = "TextBox1"
        Me.TextBox1.Size = New System.Drawing.Size(100, 20)
        Me.TextBox1.TabIndex = 521
        '
        'Button15
        '
        Me.Button15.Location = New System.Drawing.Point(35, 418)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(75, 23)
        Me.Button15.TabIndex = 522
        Me.Button15.Text = "Button15"
        Me.Button15.UseVisualStyleBackColor = True
        '
        'Button16
        '
        Me.Button16.Location = New System.Drawing.Point(35, 463)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(75, 23)
        Me.Button16.TabIndex = 523
        Me.Button16.Text = "Button16"
        Me.Button16.UseVisualStyleBackColor = True
        '
        'COMEDOR_VIRTUAL
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1016, 744)
        Me.Controls.Add(Me.Button16)
        Me.Controls.Add(Me.Button15)
        Me.Controls.Add(Me.TextBox1)
        Me.Controls.Add(Me.art1)
        Me.Controls.Add(Me.fam9)
        Me.Controls.Add(Me.fam8)
        Me.Controls.Add(Me.fam7)
        Me.Controls.Add(Me.fam6)
        Me.Controls.Add(Me.fam5)
        Me.Controls.Add(Me.fam4)
        Me.Controls.Add(Me.fam3)
        Me.Controls.Add(Me.fam2)
        Me.Controls.Add(Me.fam1)
        Me.Controls.Add(Me.idart39)
        Me.Controls.Add(Me.idart38)
        Me.Controls.Add(Me.idart37)
        Me.Controls.Add(Me.idart36)
        Me.Controls.Add(Me.idart35)
        Me.Controls.Add(Me.idart34)
        Me.Controls.Add(Me.idart33)
        Me.Controls.Add(Me.idart32)
        Me.Controls.Add(Me.idart31)
        Me.Controls.Add(Me.idart30)
        Me.Controls.Add(Me.idart29)
        Me.Controls.Add(Me.idart28)
        Me.Controls.Add(Me.idart27)
        Me.Controls.Add(Me.idart26)
        Me.Controls.Add(Me.idart25)
        Me.Controls.Add(Me.idart24)
        Me.Controls.Add(Me.idart23)
        Me.Controls.Add(Me.idart22)
        Me.Controls.Add(Me.idart21)
        Me.Controls.Add(Me.idart20)
        Me.Controls.Add(Me.idart19)
        Me.Controls.Add(Me.idart18)
        Me.Controls.Add(Me.idart17)
        Me.Controls.Add(Me.idart16)
        Me.Controls.Add(Me.idart15)
        Me.Controls.Add(Me.idart14)
        Me.Controls.Add(Me.idart13)
        Me.Controls.Add(Me.idart12)
        Me.Controls.Add(Me.idart11)
        Me.Controls.Add(Me.idart10)
        Me.Controls.Add(Me.idart9)
        Me.Controls.Add(Me.idart8)
        Me.Controls.Add(Me.idart7)
        Me.Controls.Add(Me.idart6)
        Me.Controls.Add(Me.idart5)
        Me.Controls.Add(Me.idart4)
        Me.Controls.Add(Me.idart3)
        Me.Controls.Add(Me.idart2)
        Me.Controls.Add(Me.idart1)
        Me.Controls.Add(Me.art39)
        Me.Controls.Add(Me.art29)
        Me.Controls.Add(Me.art19)
        Me.Controls.Add(Me.art38)
        Me.Controls.Add(Me.art37)
        Me.Controls.Add(Me.art36)
        Me.Controls.Add(Me.art35)
        Me.Controls.Add(Me.art34)
        Me.Controls.Add(Me.art33)
        Me.Controls.Add(Me.art32)
        Me.Controls.Add(Me.art31)
        Me.Controls.Add(Me.art30)
        Me.Controls.Add(Me.art28)
        Me.Controls.Add(Me.art27)
        Me.Controls.Add(Me.art26)
        Me.Controls.Add(Me.art25)
        Me.Controls.Add(Me.art24)
        Me.Controls.Add(Me.art23)
        Me.Controls.Add(Me.art22)
        Me.Controls.Add(Me.art21)
        Me.Controls.Add(Me.art20)
        Me.Controls.Add(Me.art18)
        Me.Controls.Add(Me.art17)
        Me.Controls.Add(Me.art16)
        Me.Controls.Add(Me.art15)
        Me.Controls.Add(Me.art14)
        Me.Controls.Add(Me.art13)
        Me.Controls.Add(Me.art12)
        Me.Controls.Add(Me.art11)
        Me.Controls.Add(Me.art10)
        Me.Controls.Add(Me.art9)
        Me.Controls.Add(Me.art8)
        Me.Controls.Add(Me.art7)
        Me.Controls.Add(Me.art6)
        Me.Controls.Add(Me.art5)
        Me.Controls.Add(Me.art4)
        Me.Controls.Add(Me.art3)
        Me.Controls.Add(Me.art2)
        Me.Controls.Add(Me.imp_pu9)
        Me.Controls.Add(Me.imp_pu7)
        Me.Controls.Add(Me.imp_pu8)
        Me.Controls.Add(Me.imp_pu6)
        Me.Controls.Add(Me.imp_pu5)
        Me.Controls.Add(Me.imp_pu4)
        Me.Controls.Add(Me.imp_pu3)
        Me.Controls.Add(Me.imp_pu2)
        Me.Controls.Add(Me.imp_pu1)
        Me.Controls.Add(Me.idfam9)
        Me.Controls.Add(Me.idfam7)
        Me.Controls.Add(Me.idfam8)
        Me.Controls.Add(Me.idfam6)
        Me.Controls.Add(Me.idfam5)
        Me.Controls.Add(Me.idfam4)
        Me.Controls.Add(Me.idfam3)
        Me.Controls.Add(Me.idfam2)
        Me.Controls.Add(Me.idfam1)
        Me.Controls.Add(Me.com_def)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.N_comensales)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button14)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button33)
        Me.Controls.Add(Me.Button36)
        Me.Controls.Add(Me.Button38)
        Me.Controls.Add(Me.Button39)
        Me.Controls.Add(Me.Button41)
        Me.Controls.Add(Me.Button42)
        Me.Controls.Add(Me.Button43)
        Me.Controls.Add(Me.Button44)
        Me.Controls.Add(Me.mesa)
        Me.Controls.Add(Me.comedor)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "COMEDOR_VIRTUAL"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Comedor Virtual"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fam1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fam2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fam3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fam4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fam5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fam6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fam7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fam8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.fam9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.art1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents idart39 As System.Windows.Forms.Label
    Friend WithEvents idart38 As System.Windows.Forms.Label
    Friend WithEvents idart37 As System.Windows.Forms.Label
    Friend WithEvents idart36 As System.Windows.Forms.Label
    Friend WithEvents idart35 As System.Windows.Forms.Label
    Friend WithEvents idart34 As System.Windows.Forms.Label
    Friend WithEvents idart33 As System.Windows.Forms.Label
    Friend WithEvents idart32 As System.Windows.Forms.Label
    Friend WithEvents idart31 As System.Windows.Forms.Label
    Friend WithEvents idart30 As System.Windows.Forms.Label
    Friend WithEvents idart29 As System.Windows.Forms.Label
    Friend WithEvents idart28 As System.Windows.Forms.Label
    Friend WithEvents idart27 As System.Windows.Forms.Label
    Friend WithEvents idart26 As System.Windows.Forms.Label
    Friend WithEvents idart25 As System.Windows.Forms.Label
    Friend WithEvents idart24 As System.Windows.Forms.Label
    Friend WithEvents idart23 As System.Windows.Forms.Label
    Friend WithEvents idart22 As System.Windows.Forms.Label
    Friend WithEvents idart21 As System.Windows.Forms.Label
    Friend WithEvents idart20 As System.Windows.Forms.Label
    Friend WithEvents idart19 As System.Windows.Forms.Label
    Friend WithEvents idart18 As System.Windows.Forms.Label
    Friend WithEvents idart17 As System.Windows.Forms.Label
    Friend WithEvents idart16 As System.Windows.Forms.Label
    Friend WithEvents idart15 As System.Windows.Forms.Label
    Friend WithEvents idart14 As System.Windows.Forms.Label
    Friend WithEvents idart13 As System.Windows.Forms.Label
    Friend WithEvents idart12 As System.Windows.Forms.Label
    Friend WithEvents idart11 As System.Windows.Forms.Label
    Friend WithEvents idart10 As System.Windows.Forms.Label
    Friend WithEvents idart9 As System.Windows.Forms.Label
    Friend WithEvents idart8 As System.Windows.Forms.Label
    Friend WithEvents idart7 As System.Windows.Forms.Label
    Friend WithEvents idart6 As System.Windows.Forms.Label
    Friend WithEvents idart5 As System.Windows.Forms.Label
    Friend WithEvents idart4 As System.Windows.Forms.Label
    Friend WithEvents idart3 As System.Windows.Forms.Label
    Friend WithEvents idart2 As System.Windows.Forms.Label
    Friend WithEvents idart1 As System.Windows.Forms.Label
    Friend WithEvents art39 As System.Windows.Forms.Button
    Friend WithEvents art29 As System.Windows.Forms.Button
    Friend WithEvents art19 As System.Windows.Forms.Button
    Friend WithEvents art38 As System.Windows.Forms.Button
    Friend WithEvents art37 As System.Windows.Forms.Button
    Friend WithEvents art36 As System.Windows.Forms.Button
    Friend WithEvents art35 As System.Windows.Forms.Button
    Friend WithEvents art34 As System.Windows.Forms.Button
    Friend WithEvents art33 As System.Windows.Forms.Button
    Friend WithEvents art32 As System.Windows.Forms.Button
    Friend WithEvents art31 As System.Windows.Forms.Button
    Friend WithEvents art30 As System.Windows.Forms.Button
    Friend WithEvents art28 As System.Windows.Forms.Button
    Friend WithEvents art27 As System.Windows.Forms.Button
    Friend WithEvents art26 As System.Windows.Forms.Button
    Friend WithEvents art25 As System.Windows.Forms.Button
    Friend WithEvents art24 As System.Windows.Forms.Button
    Friend WithEvents art23 As System.Windows.Forms.Button
    Friend WithEvents art22 As System.Windows.Forms.Button
    Friend WithEvents art21 As System.Windows.Forms.Button
    Friend WithEvents art20 As System.Windows.Forms.Button
    Friend WithEvents art18 As System.Windows.Forms.Button
    Friend WithEvents art17 As System.Windows.Forms.Button
    Friend WithEvents art16 As System.Windows.Forms.Button
    Friend WithEvents art15 As System.Windows.Forms.Button
    Friend WithEvents art14 As System.Windows.Forms.Button
    Friend WithEvents art13 As System.Windows.Forms.Button
    Friend WithEvents art12 As System.Windows.Forms.Button
    Friend WithEvents art11 As System.Windows.Forms.Button
    Friend WithEvents art10 As System.Windows.Forms.Button
    Friend WithEvents art9 As System.Windows.Forms.Button
    Friend WithEvents art8 As System.Windows.Forms.Button
    Friend WithEvents art7 As System.Windows.Forms.Button
    Friend WithEvents art6 As System.Windows.Forms.Button
    Friend WithEvents art5 As System.Windows.Forms.Button
    Friend WithEvents art4 As System.Windows.Forms.Button
    Friend WithEvents art3 As System.Windows.Forms.Button
    Friend WithEvents art2 As System.Windows.Forms.Button
    Friend WithEvents imp_pu9 As System.Windows.Forms.Label
    Friend WithEvents imp_pu7 As System.Windows.Forms.Label
    Friend WithEvents imp_pu8 As System.Windows.Forms.Label
    Friend WithEvents imp_pu6 As System.Windows.Forms.Label
    Friend WithEvents imp_pu5 As System.Windows.Forms.Label
    Friend WithEvents imp_pu4 As System.Windows.Forms.Label
    Friend WithEvents imp_pu3 As System.Windows.Forms.Label
    Friend WithEvents imp_pu2 As System.Windows.Forms.Label
    Friend WithEvents imp_pu1 As System.Windows.Forms.Label
    Friend WithEvents idfam9 As System.Windows.Forms.Label
    Friend WithEvents idfam7 As System.Windows.Forms.Label
    Friend WithEvents idfam8 As System.Windows.Forms.Label
    Friend WithEvents idfam6 As System.Windows.Forms.Label
    Friend WithEvents idfam5 As System.Windows.Forms.Label
    Friend WithEvents idfam4 As System.Windows.Forms.Label
    Friend WithEvents idfam3 As System.Windows.Forms.Label
    Friend WithEvents idfam2 As System.Windows.Forms.Label
    Friend WithEvents idfam1 As System.Windows.Forms.Label
    Friend WithEvents com_def As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents N_comensales As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents Button36 As System.Windows.Forms.Button
    Friend WithEvents Button38 As System.Windows.Forms.Button
    Friend WithEvents Button39 As System.Windows.Forms.Button
    Friend WithEvents Button41 As System.Windows.Forms.Button
    Friend WithEvents Button42 As System.Windows.Forms.Button
    Friend WithEvents Button43 As System.Windows.Forms.Button
    Friend WithEvents Button44 As System.Windows.Forms.Button
    Friend WithEvents mesa As System.Windows.Forms.Label
    Friend WithEvents comedor As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents fam1 As System.Windows.Forms.PictureBox
    Friend WithEvents fam2 As System.Windows.Forms.PictureBox
    Friend WithEvents fam3 As System.Windows.Forms.PictureBox
    Friend WithEvents fam4 As System.Windows.Forms.PictureBox
    Friend WithEvents fam5 As System.Windows.Forms.PictureBox
    Friend WithEvents fam6 As System.Windows.Forms.PictureBox
    Friend WithEvents fam7 As System.Windows.Forms.PictureBox
    Friend WithEvents fam8 As System.Windows.Forms.PictureBox
    Friend WithEvents fam9 As System.Windows.Forms.PictureBox
    Friend WithEvents art1 As System.Windows.Forms.PictureBox
    Friend WithEvents TextBox1 As TextBox
    Friend WithEvents Button15 As Button
    Friend WithEvents Button16 As Button
End Class
