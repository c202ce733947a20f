<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class posventcomb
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(posventcomb))
        Me.ingpos1 = New System.Windows.Forms.TextBox()
        Me.ingpos2 = New System.Windows.Forms.TextBox()
        Me.ingpos3 = New System.Windows.Forms.TextBox()
        Me.ingpos4 = New System.Windows.Forms.TextBox()
        Me.ingpos5 = New System.Windows.Forms.TextBox()
        Me.ingpos10 = New System.Windows.Forms.TextBox()
        Me.ingpos9 = New System.Windows.Forms.TextBox()
        Me.ingpos8 = New System.Windows.Forms.TextBox()
        Me.ingpos7 = New System.Windows.Forms.TextBox()
        Me.ingpos6 = New System.Windows.Forms.TextBox()
        Me.ingpos15 = New System.Windows.Forms.TextBox()
        Me.ingpos14 = New System.Windows.Forms.TextBox()
        Me.ingpos13 = New System.Windows.Forms.TextBox()
        Me.ingpos12 = New System.Windows.Forms.TextBox()
        Me.ingpos11 = New System.Windows.Forms.TextBox()
        Me.ingpos17 = New System.Windows.Forms.TextBox()
        Me.ingpos16 = New System.Windows.Forms.TextBox()
        Me.idart28 = New System.Windows.Forms.Label()
        Me.idart27 = New System.Windows.Forms.Label()
        Me.idart21 = New System.Windows.Forms.Label()
        Me.idart20 = New System.Windows.Forms.Label()
        Me.art28 = New System.Windows.Forms.Button()
        Me.art27 = New System.Windows.Forms.Button()
        Me.art21 = New System.Windows.Forms.Button()
        Me.art20 = New System.Windows.Forms.Button()
        Me.idart17 = New System.Windows.Forms.Label()
        Me.idart29 = New System.Windows.Forms.Label()
        Me.idart30b = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.art30b = New System.Windows.Forms.Button()
        Me.art29 = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.idart26 = New System.Windows.Forms.Label()
        Me.idart25 = New System.Windows.Forms.Label()
        Me.idart24 = New System.Windows.Forms.Label()
        Me.idart23 = New System.Windows.Forms.Label()
        Me.idart22 = New System.Windows.Forms.Label()
        Me.art26 = New System.Windows.Forms.Button()
        Me.art25 = New System.Windows.Forms.Button()
        Me.art24 = New System.Windows.Forms.Button()
        Me.art23 = New System.Windows.Forms.Button()
        Me.art22 = New System.Windows.Forms.Button()
        Me.idart19 = New System.Windows.Forms.Label()
        Me.idart18 = New System.Windows.Forms.Label()
        Me.art19 = New System.Windows.Forms.Button()
        Me.art18 = New System.Windows.Forms.Button()
        Me.Pr = New System.Windows.Forms.Label()
        Me.idart31 = New System.Windows.Forms.Label()
        Me.idart30 = New System.Windows.Forms.Label()
        Me.idart16 = New System.Windows.Forms.Label()
        Me.idart15 = New System.Windows.Forms.Label()
        Me.idart14 = New System.Windows.Forms.Label()
        Me.idart13 = New System.Windows.Forms.Label()
        Me.idart12 = New System.Windows.Forms.Label()
        Me.idart9 = New System.Windows.Forms.Label()
        Me.idart8 = New System.Windows.Forms.Label()
        Me.idart7 = New System.Windows.Forms.Label()
        Me.idart6 = New System.Windows.Forms.Label()
        Me.idart5 = New System.Windows.Forms.Label()
        Me.idart4 = New System.Windows.Forms.Label()
        Me.idart3 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.art34 = New System.Windows.Forms.Button()
        Me.art17 = New System.Windows.Forms.Button()
        Me.art16 = New System.Windows.Forms.Button()
        Me.art31 = New System.Windows.Forms.Button()
        Me.art30 = New System.Windows.Forms.Button()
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
        Me.art1 = New System.Windows.Forms.Button()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.idart = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.pos = New System.Windows.Forms.Label()
        Me.ingpos30 = New System.Windows.Forms.TextBox()
        Me.ingpos29 = New System.Windows.Forms.TextBox()
        Me.ingpos28 = New System.Windows.Forms.TextBox()
        Me.ingpos27 = New System.Windows.Forms.TextBox()
        Me.ingpos26 = New System.Windows.Forms.TextBox()
        Me.ingpos25 = New System.Windows.Forms.TextBox()
        Me.ingpos24 = New System.Windows.Forms.TextBox()
        Me.ingpos23 = New System.Windows.Forms.TextBox()
        Me.ingpos22 = New System.Windows.Forms.TextBox()
        Me.ingpos21 = New System.Windows.Forms.TextBox()
        Me.ingpos20 = New System.Windows.Forms.TextBox()
        Me.ingpos19 = New System.Windows.Forms.TextBox()
        Me.ingpos18 = New System.Windows.Forms.TextBox()
        Me.Button2 = New System.Windows.Forms.Button()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ingpos1
        '
        Me.ingpos1.Location = New System.Drawing.Point(21, 407)
        Me.ingpos1.Name = "ingpos1"
        Me.ingpos1.Size = New System.Drawing.Size(52, 20)
        Me.ingpos1.TabIndex = 146
        '
        'ingpos2
        '
        Me.ingpos2.Location = New System.Drawing.Point(79, 407)
        Me.ingpos2.Name = "ingpos2"
        Me.ingpos2.Size = New System.Drawing.Size(46, 20)
        Me.ingpos2.TabIndex = 147
        '
        'ingpos3
        '
        Me.ingpos3.Location = New System.Drawing.Point(131, 407)
        Me.ingpos3.Name = "ingpos3"
        Me.ingpos3.Size = New System.Drawing.Size(46, 20)
        Me.ingpos3.TabIndex = 148
        '
        'ingpos4
        '
        Me.ingpos4.Location = New System.Drawing.Point(183, 407)
        Me.ingpos4.Name = "ingpos4"
        Me.ingpos4.Size = New System.Drawing.Size(46, 20)
        Me.ingpos4.TabIndex = 149
        '
        'ingpos5
        '
        Me.ingpos5.Location = New System.Drawing.Point(231, 407)
        Me.ingpos5.Name = "ingpos5"
        Me.ingpos5.Size = New System.Drawing.Size(46, 20)
        Me.ingpos5.TabIndex = 150
        '
        'ingpos10
        '
        Me.ingpos10.Location = New System.Drawing.Point(231, 433)
        Me.ingpos10.Name = "ingpos10"
        Me.ingpos10.Size = New System.Drawing.Size(46, 20)
        Me.ingpos10.TabIndex = 155
        '
        'ingpos9
        '
        Me.ingpos9.Location = New System.Drawing.Point(183, 433)
        Me.ingpos9.Name = "ingpos9"
        Me.ingpos9.Size = New System.Drawing.Size(46, 20)
        Me.ingpos9.TabIndex = 154
        '
        'ingpos8
        '
        Me.ingpos8.Location = New System.Drawing.Point(131, 433)
        Me.ingpos8.Name = "ingpos8"
        Me.ingpos8.Size = New System.Drawing.Size(46, 20)
        Me.ingpos8.TabIndex = 153
        '
        'ingpos7
        '
        Me.ingpos7.Location = New System.Drawing.Point(79, 433)
        Me.ingpos7.Name = "ingpos7"
        Me.ingpos7.Size = New System.Drawing.Size(46, 20)
        Me.ingpos7.TabIndex = 152
        '
        'ingpos6
        '
        Me.ingpos6.Location = New System.Drawing.Point(21, 433)
        Me.ingpos6.Name = "ingpos6"
        Me.ingpos6.Size = New System.Drawing.Size(52, 20)
        Me.ingpos6.TabIndex = 151
        '
        'ingpos15
        '
        Me.ingpos15.Location = New System.Drawing.Point(231, 459)
        Me.ingpos15.Name = "ingpos15"
        Me.ingpos15.Size = New System.Drawing.Size(46, 20)
        Me.ingpos15.TabIndex = 160
        '
        'ingpos14
        '
        Me.ingpos14.Location = New System.Drawing.Point(183, 459)
        Me.ingpos14.Name = "ingpos14"
        Me.ingpos14.Size = New System.Drawing.Size(46, 20)
        Me.ingpos14.TabIndex = 159
        '
        'ingpos13
        '
        Me.ingpos13.Location = New System.Drawing.Point(131, 459)
        Me.ingpos13.Name = "ingpos13"
        Me.ingpos13.Size = New System.Drawing.Size(46, 20)
        Me.ingpos13.TabIndex = 158
        '
        'ingpos12
        '
        Me.ingpos12.Location = New System.Drawing.Point(79, 459)
        Me.ingpos12.Name = "ingpos12"
        Me.ingpos12.Size = New System.Drawing.Size(46, 20)
        Me.ingpos12.TabIndex = 157
        '
        'ingpos11
        '
        Me.ingpos11.Location = New System.Drawing.Point(21, 459)
        Me.ingpos11.Name = "ingpos11"
        Me.ingpos11.Size = New System.Drawing.Size(52, 20)
        Me.ingpos11.TabIndex = 156
        '
        'ingpos17
        '
        Me.ingpos17.Location = New System.Drawing.Point(70, 485)
        Me.ingpos17.Name = "ingpos17"
        Me.ingpos17.Size = New System.Drawing.Size(46, 20)
        Me.ingpos17.TabIndex = 162
        '
        'ingpos16
        '
        Me.ingpos16.Location = New System.Drawing.Point(22, 485)
        Me.ingpos16.Name = "ingpos16"
        Me.ingpos16.Size = New System.Drawing.Size(46, 20)
        Me.ingpos16.TabIndex = 161
        '
        'idart28
        '
        Me.idart28.AutoSize = True
        Me.idart28.Location = New System.Drawing.Point(481, 287)
        Me.idart28.Name = "idart28"
        Me.idart28.Size = New System.Drawing.Size(39, 13)
        Me.idart28.TabIndex = 320
        Me.idart28.Text = "Label6"
        Me.idart28.Visible = False
        '
        'idart27
        '
        Me.idart27.AutoSize = True
        Me.idart27.Location = New System.Drawing.Point(400, 287)
        Me.idart27.Name = "idart27"
        Me.idart27.Size = New System.Drawing.Size(39, 13)
        Me.idart27.TabIndex = 319
        Me.idart27.Text = "Label2"
        Me.idart27.Visible = False
        '
        'idart21
        '
        Me.idart21.AutoSize = True
        Me.idart21.Location = New System.Drawing.Point(481, 211)
        Me.idart21.Name = "idart21"
        Me.idart21.Size = New System.Drawing.Size(39, 13)
        Me.idart21.TabIndex = 318
        Me.idart21.Text = "Label6"
        Me.idart21.Visible = False
        '
        'idart20
        '
        Me.idart20.AutoSize = True
        Me.idart20.Location = New System.Drawing.Point(394, 211)
        Me.idart20.Name = "idart20"
        Me.idart20.Size = New System.Drawing.Size(45, 13)
        Me.idart20.TabIndex = 317
        Me.idart20.Text = "Label16"
        Me.idart20.Visible = False
        '
        'art28
        '
        Me.art28.BackColor = System.Drawing.Color.Gainsboro
        Me.art28.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art28.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art28.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art28.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art28.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art28.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art28.Location = New System.Drawing.Point(459, 253)
        Me.art28.Name = "art28"
        Me.art28.Size = New System.Drawing.Size(70, 70)
        Me.art28.TabIndex = 305
        Me.art28.Text = "Posicion 28"
        Me.art28.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art28.UseVisualStyleBackColor = False
        Me.art28.Visible = False
        '
        'art27
        '
        Me.art27.BackColor = System.Drawing.Color.Gainsboro
        Me.art27.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art27.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art27.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art27.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art27.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art27.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art27.Location = New System.Drawing.Point(383, 254)
        Me.art27.Name = "art27"
        Me.art27.Size = New System.Drawing.Size(70, 70)
        Me.art27.TabIndex = 304
        Me.art27.Text = "Posicion 27"
        Me.art27.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art27.UseVisualStyleBackColor = False
        Me.art27.Visible = False
        '
        'art21
        '
        Me.art21.BackColor = System.Drawing.Color.Gainsboro
        Me.art21.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art21.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art21.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art21.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art21.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art21.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art21.Location = New System.Drawing.Point(459, 177)
        Me.art21.Name = "art21"
        Me.art21.Size = New System.Drawing.Size(70, 70)
        Me.art21.TabIndex = 296
        Me.art21.Text = "Posicion 21"
        Me.art21.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art21.UseVisualStyleBackColor = False
        Me.art21.Visible = False
        '
        'art20
        '
        Me.art20.BackColor = System.Drawing.Color.Gainsboro
        Me.art20.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art20.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art20.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art20.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art20.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art20.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art20.Location = New System.Drawing.Point(383, 178)
        Me.art20.Name = "art20"
        Me.art20.Size = New System.Drawing.Size(70, 70)
        Me.art20.TabIndex = 295
        Me.art20.Text = "Posicion 20"
        Me.art20.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art20.UseVisualStyleBackColor = False
        Me.art20.Visible = False
        '
        'idart17
        '
        Me.idart17.AutoSize = True
        Me.idart17.Location = New System.Drawing.Point(397, 190)
        Me.idart17.Name = "idart17"
        Me.idart17.Size = New System.Drawing.Size(45, 13)
        Me.idart17.TabIndex = 289
        Me.idart17.Text = "Label13"
        Me.idart17.Visible = False
        '
        'idart29
        '
        Me.idart29.AutoSize = True
        Me.idart29.Location = New System.Drawing.Point(326, 359)
        Me.idart29.Name = "idart29"
        Me.idart29.Size = New System.Drawing.Size(39, 13)
        Me.idart29.TabIndex = 316
        Me.idart29.Text = "Label7"
        Me.idart29.Visible = False
        '
        'idart30b
        '
        Me.idart30b.AutoSize = True
        Me.idart30b.Location = New System.Drawing.Point(408, 359)
        Me.idart30b.Name = "idart30b"
        Me.idart30b.Size = New System.Drawing.Size(39, 13)
        Me.idart30b.TabIndex = 315
        Me.idart30b.Text = "Label6"
        Me.idart30b.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(327, 359)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(45, 13)
        Me.Label10.TabIndex = 314
        Me.Label10.Text = "Label10"
        Me.Label10.Visible = False
        '
        'art30b
        '
        Me.art30b.BackColor = System.Drawing.Color.Gainsboro
        Me.art30b.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art30b.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art30b.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art30b.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art30b.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art30b.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art30b.Location = New System.Drawing.Point(383, 329)
        Me.art30b.Name = "art30b"
        Me.art30b.Size = New System.Drawing.Size(70, 70)
        Me.art30b.TabIndex = 313
        Me.art30b.Text = "Posicion 30"
        Me.art30b.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art30b.UseVisualStyleBackColor = False
        Me.art30b.Visible = False
        '
        'art29
        '
        Me.art29.BackColor = System.Drawing.Color.Gainsboro
        Me.art29.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art29.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art29.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art29.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art29.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art29.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art29.Location = New System.Drawing.Point(307, 329)
        Me.art29.Name = "art29"
        Me.art29.Size = New System.Drawing.Size(70, 70)
        Me.art29.TabIndex = 312
        Me.art29.Text = "Posicion 29"
        Me.art29.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art29.UseVisualStyleBackColor = False
        Me.art29.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Location = New System.Drawing.Point(374, 374)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(35, 28)
        Me.PictureBox2.TabIndex = 311
        Me.PictureBox2.TabStop = False
        Me.PictureBox2.Visible = False
        '
        'idart26
        '
        Me.idart26.AutoSize = True
        Me.idart26.Location = New System.Drawing.Point(326, 284)
        Me.idart26.Name = "idart26"
        Me.idart26.Size = New System.Drawing.Size(39, 13)
        Me.idart26.TabIndex = 310
        Me.idart26.Text = "Label7"
        Me.idart26.Visible = False
        '
        'idart25
        '
        Me.idart25.AutoSize = True
        Me.idart25.Location = New System.Drawing.Point(256, 284)
        Me.idart25.Name = "idart25"
        Me.idart25.Size = New System.Drawing.Size(39, 13)
        Me.idart25.TabIndex = 309
        Me.idart25.Text = "Label6"
        Me.idart25.Visible = False
        '
        'idart24
        '
        Me.idart24.AutoSize = True
        Me.idart24.Location = New System.Drawing.Point(175, 284)
        Me.idart24.Name = "idart24"
        Me.idart24.Size = New System.Drawing.Size(39, 13)
        Me.idart24.TabIndex = 308
        Me.idart24.Text = "Label5"
        Me.idart24.Visible = False
        '
        'idart23
        '
        Me.idart23.AutoSize = True
        Me.idart23.Location = New System.Drawing.Point(95, 287)
        Me.idart23.Name = "idart23"
        Me.idart23.Size = New System.Drawing.Size(39, 13)
        Me.idart23.TabIndex = 307
        Me.idart23.Text = "Label4"
        Me.idart23.Visible = False
        '
        'idart22
        '
        Me.idart22.AutoSize = True
        Me.idart22.Location = New System.Drawing.Point(20, 287)
        Me.idart22.Name = "idart22"
        Me.idart22.Size = New System.Drawing.Size(39, 13)
        Me.idart22.TabIndex = 306
        Me.idart22.Text = "Label3"
        Me.idart22.Visible = False
        '
        'art26
        '
        Me.art26.BackColor = System.Drawing.Color.Gainsboro
        Me.art26.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art26.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art26.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art26.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art26.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art26.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art26.Location = New System.Drawing.Point(307, 254)
        Me.art26.Name = "art26"
        Me.art26.Size = New System.Drawing.Size(70, 70)
        Me.art26.TabIndex = 303
        Me.art26.Text = "Posicion 26"
        Me.art26.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art26.UseVisualStyleBackColor = False
        Me.art26.Visible = False
        '
        'art25
        '
        Me.art25.BackColor = System.Drawing.Color.Gainsboro
        Me.art25.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art25.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art25.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art25.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art25.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art25.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art25.Location = New System.Drawing.Point(231, 254)
        Me.art25.Name = "art25"
        Me.art25.Size = New System.Drawing.Size(70, 70)
        Me.art25.TabIndex = 302
        Me.art25.Text = "Posicion 25"
        Me.art25.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art25.UseVisualStyleBackColor = False
        Me.art25.Visible = False
        '
        'art24
        '
        Me.art24.BackColor = System.Drawing.Color.Gainsboro
        Me.art24.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art24.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art24.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art24.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art24.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art24.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art24.Location = New System.Drawing.Point(155, 254)
        Me.art24.Name = "art24"
        Me.art24.Size = New System.Drawing.Size(70, 70)
        Me.art24.TabIndex = 301
        Me.art24.Text = "Posicion 24"
        Me.art24.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art24.UseVisualStyleBackColor = False
        Me.art24.Visible = False
        '
        'art23
        '
        Me.art23.BackColor = System.Drawing.Color.Gainsboro
        Me.art23.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art23.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art23.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art23.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art23.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art23.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art23.Location = New System.Drawing.Point(79, 254)
        Me.art23.Name = "art23"
        Me.art23.Size = New System.Drawing.Size(70, 70)
        Me.art23.TabIndex = 300
        Me.art23.Text = "Posicion 23"
        Me.art23.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art23.UseVisualStyleBackColor = False
        Me.art23.Visible = False
        '
        'art22
        '
        Me.art22.BackColor = System.Drawing.Color.Gainsboro
        Me.art22.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art22.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art22.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art22.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art22.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art22.Location = New System.Drawing.Point(3, 254)
        Me.art22.Name = "art22"
        Me.art22.Size = New System.Drawing.Size(70, 70)
        Me.art22.TabIndex = 299
        Me.art22.Text = "Posicion 22"
        Me.art22.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art22.UseVisualStyleBackColor = False
        Me.art22.Visible = False
        '
        'idart19
        '
        Me.idart19.AutoSize = True
        Me.idart19.Location = New System.Drawing.Point(326, 208)
        Me.idart19.Name = "idart19"
        Me.idart19.Size = New System.Drawing.Size(39, 13)
        Me.idart19.TabIndex = 298
        Me.idart19.Text = "Label7"
        Me.idart19.Visible = False
        '
        'idart18
        '
        Me.idart18.AutoSize = True
        Me.idart18.Location = New System.Drawing.Point(256, 208)
        Me.idart18.Name = "idart18"
        Me.idart18.Size = New System.Drawing.Size(39, 13)
        Me.idart18.TabIndex = 297
        Me.idart18.Text = "Label6"
        Me.idart18.Visible = False
        '
        'art19
        '
        Me.art19.BackColor = System.Drawing.Color.Gainsboro
        Me.art19.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art19.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art19.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art19.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art19.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art19.Location = New System.Drawing.Point(307, 178)
        Me.art19.Name = "art19"
        Me.art19.Size = New System.Drawing.Size(70, 70)
        Me.art19.TabIndex = 294
        Me.art19.Text = "Posicion 19"
        Me.art19.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art19.UseVisualStyleBackColor = False
        Me.art19.Visible = False
        '
        'art18
        '
        Me.art18.BackColor = System.Drawing.Color.Gainsboro
        Me.art18.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art18.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art18.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art18.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art18.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art18.Location = New System.Drawing.Point(231, 178)
        Me.art18.Name = "art18"
        Me.art18.Size = New System.Drawing.Size(70, 70)
        Me.art18.TabIndex = 293
        Me.art18.Text = "Posicion 18"
        Me.art18.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art18.UseVisualStyleBackColor = False
        Me.art18.Visible = False
        '
        'Pr
        '
        Me.Pr.Location = New System.Drawing.Point(429, 5)
        Me.Pr.Name = "Pr"
        Me.Pr.Size = New System.Drawing.Size(100, 18)
        Me.Pr.TabIndex = 292
        Me.Pr.Text = "0"
        Me.Pr.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'idart31
        '
        Me.idart31.AutoSize = True
        Me.idart31.Location = New System.Drawing.Point(155, 260)
        Me.idart31.Name = "idart31"
        Me.idart31.Size = New System.Drawing.Size(45, 13)
        Me.idart31.TabIndex = 291
        Me.idart31.Text = "Label14"
        Me.idart31.Visible = False
        '
        'idart30
        '
        Me.idart30.AutoSize = True
        Me.idart30.Location = New System.Drawing.Point(14, 241)
        Me.idart30.Name = "idart30"
        Me.idart30.Size = New System.Drawing.Size(45, 13)
        Me.idart30.TabIndex = 290
        Me.idart30.Text = "Label15"
        Me.idart30.Visible = False
        '
        'idart16
        '
        Me.idart16.AutoSize = True
        Me.idart16.Location = New System.Drawing.Point(320, 208)
        Me.idart16.Name = "idart16"
        Me.idart16.Size = New System.Drawing.Size(45, 13)
        Me.idart16.TabIndex = 288
        Me.idart16.Text = "Label14"
        Me.idart16.Visible = False
        '
        'idart15
        '
        Me.idart15.AutoSize = True
        Me.idart15.Location = New System.Drawing.Point(250, 208)
        Me.idart15.Name = "idart15"
        Me.idart15.Size = New System.Drawing.Size(45, 13)
        Me.idart15.TabIndex = 287
        Me.idart15.Text = "Label15"
        Me.idart15.Visible = False
        '
        'idart14
        '
        Me.idart14.AutoSize = True
        Me.idart14.Location = New System.Drawing.Point(169, 208)
        Me.idart14.Name = "idart14"
        Me.idart14.Size = New System.Drawing.Size(45, 13)
        Me.idart14.TabIndex = 286
        Me.idart14.Text = "Label16"
        Me.idart14.Visible = False
        '
        'idart13
        '
        Me.idart13.AutoSize = True
        Me.idart13.Location = New System.Drawing.Point(89, 211)
        Me.idart13.Name = "idart13"
        Me.idart13.Size = New System.Drawing.Size(45, 13)
        Me.idart13.TabIndex = 285
        Me.idart13.Text = "Label17"
        Me.idart13.Visible = False
        '
        'idart12
        '
        Me.idart12.AutoSize = True
        Me.idart12.Location = New System.Drawing.Point(14, 211)
        Me.idart12.Name = "idart12"
        Me.idart12.Size = New System.Drawing.Size(45, 13)
        Me.idart12.TabIndex = 284
        Me.idart12.Text = "Label18"
        Me.idart12.Visible = False
        '
        'idart9
        '
        Me.idart9.AutoSize = True
        Me.idart9.Location = New System.Drawing.Point(481, 114)
        Me.idart9.Name = "idart9"
        Me.idart9.Size = New System.Drawing.Size(39, 13)
        Me.idart9.TabIndex = 283
        Me.idart9.Text = "Label9"
        Me.idart9.Visible = False
        '
        'idart8
        '
        Me.idart8.AutoSize = True
        Me.idart8.Location = New System.Drawing.Point(403, 114)
        Me.idart8.Name = "idart8"
        Me.idart8.Size = New System.Drawing.Size(39, 13)
        Me.idart8.TabIndex = 282
        Me.idart8.Text = "Label8"
        Me.idart8.Visible = False
        '
        'idart7
        '
        Me.idart7.AutoSize = True
        Me.idart7.Location = New System.Drawing.Point(326, 132)
        Me.idart7.Name = "idart7"
        Me.idart7.Size = New System.Drawing.Size(39, 13)
        Me.idart7.TabIndex = 281
        Me.idart7.Text = "Label7"
        Me.idart7.Visible = False
        '
        'idart6
        '
        Me.idart6.AutoSize = True
        Me.idart6.Location = New System.Drawing.Point(256, 132)
        Me.idart6.Name = "idart6"
        Me.idart6.Size = New System.Drawing.Size(39, 13)
        Me.idart6.TabIndex = 280
        Me.idart6.Text = "Label6"
        Me.idart6.Visible = False
        '
        'idart5
        '
        Me.idart5.AutoSize = True
        Me.idart5.Location = New System.Drawing.Point(175, 132)
        Me.idart5.Name = "idart5"
        Me.idart5.Size = New System.Drawing.Size(39, 13)
        Me.idart5.TabIndex = 279
        Me.idart5.Text = "Label5"
        Me.idart5.Visible = False
        '
        'idart4
        '
        Me.idart4.AutoSize = True
        Me.idart4.Location = New System.Drawing.Point(95, 135)
        Me.idart4.Name = "idart4"
        Me.idart4.Size = New System.Drawing.Size(39, 13)
        Me.idart4.TabIndex = 278
        Me.idart4.Text = "Label4"
        Me.idart4.Visible = False
        '
        'idart3
        '
        Me.idart3.AutoSize = True
        Me.idart3.Location = New System.Drawing.Point(20, 135)
        Me.idart3.Name = "idart3"
        Me.idart3.Size = New System.Drawing.Size(39, 13)
        Me.idart3.TabIndex = 277
        Me.idart3.Text = "Label3"
        Me.idart3.Visible = False
        '
        'Button1
        '
        Me.Button1.Location = New System.Drawing.Point(244, 334)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(84, 24)
        Me.Button1.TabIndex = 276
        Me.Button1.Text = "Aceptar"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'art34
        '
        Me.art34.BackColor = System.Drawing.Color.Gainsboro
        Me.art34.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art34.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art34.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art34.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art34.Image = CType(resources.GetObject("art34.Image"), System.Drawing.Image)
        Me.art34.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art34.Location = New System.Drawing.Point(459, 329)
        Me.art34.Name = "art34"
        Me.art34.Size = New System.Drawing.Size(70, 70)
        Me.art34.TabIndex = 275
        Me.art34.Text = "Cerrar"
        Me.art34.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art34.UseVisualStyleBackColor = False
        '
        'art17
        '
        Me.art17.BackColor = System.Drawing.Color.Gainsboro
        Me.art17.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art17.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art17.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art17.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art17.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art17.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art17.Location = New System.Drawing.Point(155, 178)
        Me.art17.Name = "art17"
        Me.art17.Size = New System.Drawing.Size(70, 70)
        Me.art17.TabIndex = 274
        Me.art17.Text = "Posicion 17"
        Me.art17.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art17.UseVisualStyleBackColor = False
        Me.art17.Visible = False
        '
        'art16
        '
        Me.art16.BackColor = System.Drawing.Color.Gainsboro
        Me.art16.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art16.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art16.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art16.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art16.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art16.Location = New System.Drawing.Point(79, 178)
        Me.art16.Name = "art16"
        Me.art16.Size = New System.Drawing.Size(70, 70)
        Me.art16.TabIndex = 273
        Me.art16.Text = "Posicion 16"
        Me.art16.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art16.UseVisualStyleBackColor = False
        Me.art16.Visible = False
        '
        'art31
        '
        Me.art31.BackColor = System.Drawing.Color.Gainsboro
        Me.art31.Enabled = False
        Me.art31.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art31.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art31.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art31.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art31.Image = CType(resources.GetObject("art31.Image"), System.Drawing.Image)
        Me.art31.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art31.Location = New System.Drawing.Point(79, 329)
        Me.art31.Name = "art31"
        Me.art31.Size = New System.Drawing.Size(70, 70)
        Me.art31.TabIndex = 272
        Me.art31.Text = "Copa"
        Me.art31.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art31.UseVisualStyleBackColor = False
        Me.art31.Visible = False
        '
        'art30
        '
        Me.art30.BackColor = System.Drawing.Color.Gainsboro
        Me.art30.Enabled = False
        Me.art30.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art30.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art30.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art30.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art30.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art30.Image = CType(resources.GetObject("art30.Image"), System.Drawing.Image)
        Me.art30.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art30.Location = New System.Drawing.Point(3, 329)
        Me.art30.Name = "art30"
        Me.art30.Size = New System.Drawing.Size(70, 70)
        Me.art30.TabIndex = 271
        Me.art30.Text = "Chupito"
        Me.art30.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art30.UseVisualStyleBackColor = False
        Me.art30.Visible = False
        '
        'art15
        '
        Me.art15.BackColor = System.Drawing.Color.Gainsboro
        Me.art15.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art15.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art15.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art15.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art15.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art15.Location = New System.Drawing.Point(3, 178)
        Me.art15.Name = "art15"
        Me.art15.Size = New System.Drawing.Size(70, 70)
        Me.art15.TabIndex = 270
        Me.art15.Text = "Posicion 15"
        Me.art15.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art15.UseVisualStyleBackColor = False
        Me.art15.Visible = False
        '
        'art14
        '
        Me.art14.BackColor = System.Drawing.Color.Gainsboro
        Me.art14.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art14.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art14.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art14.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art14.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art14.Location = New System.Drawing.Point(459, 101)
        Me.art14.Name = "art14"
        Me.art14.Size = New System.Drawing.Size(70, 70)
        Me.art14.TabIndex = 269
        Me.art14.Text = "Posicion 14"
        Me.art14.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art14.UseVisualStyleBackColor = False
        Me.art14.Visible = False
        '
        'art13
        '
        Me.art13.BackColor = System.Drawing.Color.Gainsboro
        Me.art13.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art13.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art13.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art13.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art13.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art13.Location = New System.Drawing.Point(383, 102)
        Me.art13.Name = "art13"
        Me.art13.Size = New System.Drawing.Size(70, 70)
        Me.art13.TabIndex = 268
        Me.art13.Text = "Posicion 13"
        Me.art13.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art13.UseVisualStyleBackColor = False
        Me.art13.Visible = False
        '
        'art12
        '
        Me.art12.BackColor = System.Drawing.Color.Gainsboro
        Me.art12.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art12.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art12.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art12.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art12.Location = New System.Drawing.Point(307, 102)
        Me.art12.Name = "art12"
        Me.art12.Size = New System.Drawing.Size(70, 70)
        Me.art12.TabIndex = 267
        Me.art12.Text = "Posicion 12"
        Me.art12.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art12.UseVisualStyleBackColor = False
        Me.art12.Visible = False
        '
        'art11
        '
        Me.art11.BackColor = System.Drawing.Color.Gainsboro
        Me.art11.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art11.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art11.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art11.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art11.Location = New System.Drawing.Point(231, 102)
        Me.art11.Name = "art11"
        Me.art11.Size = New System.Drawing.Size(70, 70)
        Me.art11.TabIndex = 266
        Me.art11.Text = "Posicion 11"
        Me.art11.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art11.UseVisualStyleBackColor = False
        Me.art11.Visible = False
        '
        'art10
        '
        Me.art10.BackColor = System.Drawing.Color.Gainsboro
        Me.art10.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art10.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art10.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art10.Location = New System.Drawing.Point(155, 102)
        Me.art10.Name = "art10"
        Me.art10.Size = New System.Drawing.Size(70, 70)
        Me.art10.TabIndex = 265
        Me.art10.Text = "Posicion 10"
        Me.art10.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art10.UseVisualStyleBackColor = False
        Me.art10.Visible = False
        '
        'art9
        '
        Me.art9.BackColor = System.Drawing.Color.Gainsboro
        Me.art9.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art9.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art9.Location = New System.Drawing.Point(79, 102)
        Me.art9.Name = "art9"
        Me.art9.Size = New System.Drawing.Size(70, 70)
        Me.art9.TabIndex = 264
        Me.art9.Text = "Posicion 9"
        Me.art9.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art9.UseVisualStyleBackColor = False
        Me.art9.Visible = False
        '
        'art8
        '
        Me.art8.BackColor = System.Drawing.Color.Gainsboro
        Me.art8.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art8.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art8.Location = New System.Drawing.Point(3, 102)
        Me.art8.Name = "art8"
        Me.art8.Size = New System.Drawing.Size(70, 70)
        Me.art8.TabIndex = 263
        Me.art8.Text = "Posicion 8"
        Me.art8.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art8.UseVisualStyleBackColor = False
        Me.art8.Visible = False
        '
        'art7
        '
        Me.art7.BackColor = System.Drawing.Color.Gainsboro
        Me.art7.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art7.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art7.Location = New System.Drawing.Point(459, 26)
        Me.art7.Name = "art7"
        Me.art7.Size = New System.Drawing.Size(70, 70)
        Me.art7.TabIndex = 262
        Me.art7.Text = "Posicion 7"
        Me.art7.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art7.UseVisualStyleBackColor = False
        Me.art7.Visible = False
        '
        'art6
        '
        Me.art6.BackColor = System.Drawing.Color.Gainsboro
        Me.art6.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art6.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art6.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art6.Location = New System.Drawing.Point(383, 26)
        Me.art6.Name = "art6"
        Me.art6.Size = New System.Drawing.Size(70, 70)
        Me.art6.TabIndex = 261
        Me.art6.Text = "Posicion 6"
        Me.art6.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art6.UseVisualStyleBackColor = False
        Me.art6.Visible = False
        '
        'art5
        '
        Me.art5.BackColor = System.Drawing.Color.Gainsboro
        Me.art5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art5.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art5.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art5.Location = New System.Drawing.Point(307, 26)
        Me.art5.Name = "art5"
        Me.art5.Size = New System.Drawing.Size(70, 70)
        Me.art5.TabIndex = 260
        Me.art5.Text = "Posicion 5"
        Me.art5.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art5.UseVisualStyleBackColor = False
        Me.art5.Visible = False
        '
        'art4
        '
        Me.art4.BackColor = System.Drawing.Color.Gainsboro
        Me.art4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art4.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art4.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art4.Location = New System.Drawing.Point(231, 26)
        Me.art4.Name = "art4"
        Me.art4.Size = New System.Drawing.Size(70, 70)
        Me.art4.TabIndex = 259
        Me.art4.Text = "Posicion 4"
        Me.art4.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art4.UseVisualStyleBackColor = False
        Me.art4.Visible = False
        '
        'art3
        '
        Me.art3.BackColor = System.Drawing.Color.Gainsboro
        Me.art3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art3.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art3.Location = New System.Drawing.Point(155, 26)
        Me.art3.Name = "art3"
        Me.art3.Size = New System.Drawing.Size(70, 70)
        Me.art3.TabIndex = 258
        Me.art3.Text = "Posicion 3"
        Me.art3.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art3.UseVisualStyleBackColor = False
        Me.art3.Visible = False
        '
        'art2
        '
        Me.art2.BackColor = System.Drawing.Color.Gainsboro
        Me.art2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art2.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art2.Location = New System.Drawing.Point(79, 26)
        Me.art2.Name = "art2"
        Me.art2.Size = New System.Drawing.Size(70, 70)
        Me.art2.TabIndex = 257
        Me.art2.Text = "Posicion 2"
        Me.art2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art2.UseVisualStyleBackColor = False
        Me.art2.Visible = False
        '
        'art1
        '
        Me.art1.BackColor = System.Drawing.Color.Gainsboro
        Me.art1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.art1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.art1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.art1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.art1.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.art1.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.art1.Location = New System.Drawing.Point(3, 26)
        Me.art1.Name = "art1"
        Me.art1.Size = New System.Drawing.Size(70, 70)
        Me.art1.TabIndex = 256
        Me.art1.Text = "Posicion 1"
        Me.art1.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.art1.UseVisualStyleBackColor = False
        Me.art1.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Location = New System.Drawing.Point(374, 299)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(35, 28)
        Me.PictureBox1.TabIndex = 255
        Me.PictureBox1.TabStop = False
        Me.PictureBox1.Visible = False
        '
        'idart
        '
        Me.idart.Location = New System.Drawing.Point(250, 363)
        Me.idart.Name = "idart"
        Me.idart.Size = New System.Drawing.Size(100, 20)
        Me.idart.TabIndex = 254
        Me.idart.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(34, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(10, 13)
        Me.Label1.TabIndex = 321
        Me.Label1.Text = "-"
        '
        'pos
        '
        Me.pos.AutoSize = True
        Me.pos.Location = New System.Drawing.Point(89, 5)
        Me.pos.Name = "pos"
        Me.pos.Size = New System.Drawing.Size(10, 13)
        Me.pos.TabIndex = 322
        Me.pos.Text = "-"
        '
        'ingpos30
        '
        Me.ingpos30.Location = New System.Drawing.Point(300, 286)
        Me.ingpos30.Name = "ingpos30"
        Me.ingpos30.Size = New System.Drawing.Size(46, 20)
        Me.ingpos30.TabIndex = 336
        Me.ingpos30.Visible = False
        '
        'ingpos29
        '
        Me.ingpos29.Location = New System.Drawing.Point(292, 278)
        Me.ingpos29.Name = "ingpos29"
        Me.ingpos29.Size = New System.Drawing.Size(46, 20)
        Me.ingpos29.TabIndex = 335
        Me.ingpos29.Visible = False
        '
        'ingpos28
        '
        Me.ingpos28.Location = New System.Drawing.Point(284, 270)
        Me.ingpos28.Name = "ingpos28"
        Me.ingpos28.Size = New System.Drawing.Size(46, 20)
        Me.ingpos28.TabIndex = 334
        Me.ingpos28.Visible = False
        '
        'ingpos27
        '
        Me.ingpos27.Location = New System.Drawing.Point(276, 262)
        Me.ingpos27.Name = "ingpos27"
        Me.ingpos27.Size = New System.Drawing.Size(46, 20)
        Me.ingpos27.TabIndex = 333
        Me.ingpos27.Visible = False
        '
        'ingpos26
        '
        Me.ingpos26.Location = New System.Drawing.Point(268, 254)
        Me.ingpos26.Name = "ingpos26"
        Me.ingpos26.Size = New System.Drawing.Size(46, 20)
        Me.ingpos26.TabIndex = 332
        Me.ingpos26.Visible = False
        '
        'ingpos25
        '
        Me.ingpos25.Location = New System.Drawing.Point(260, 246)
        Me.ingpos25.Name = "ingpos25"
        Me.ingpos25.Size = New System.Drawing.Size(46, 20)
        Me.ingpos25.TabIndex = 331
        Me.ingpos25.Visible = False
        '
        'ingpos24
        '
        Me.ingpos24.Location = New System.Drawing.Point(252, 238)
        Me.ingpos24.Name = "ingpos24"
        Me.ingpos24.Size = New System.Drawing.Size(46, 20)
        Me.ingpos24.TabIndex = 330
        Me.ingpos24.Visible = False
        '
        'ingpos23
        '
        Me.ingpos23.Location = New System.Drawing.Point(244, 230)
        Me.ingpos23.Name = "ingpos23"
        Me.ingpos23.Size = New System.Drawing.Size(46, 20)
        Me.ingpos23.TabIndex = 329
        Me.ingpos23.Visible = False
        '
        'ingpos22
        '
        Me.ingpos22.Location = New System.Drawing.Point(236, 222)
        Me.ingpos22.Name = "ingpos22"
        Me.ingpos22.Size = New System.Drawing.Size(46, 20)
        Me.ingpos22.TabIndex = 328
        Me.ingpos22.Visible = False
        '
        'ingpos21
        '
        Me.ingpos21.Location = New System.Drawing.Point(228, 214)
        Me.ingpos21.Name = "ingpos21"
        Me.ingpos21.Size = New System.Drawing.Size(46, 20)
        Me.ingpos21.TabIndex = 327
        Me.ingpos21.Visible = False
        '
        'ingpos20
        '
        Me.ingpos20.Location = New System.Drawing.Point(220, 206)
        Me.ingpos20.Name = "ingpos20"
        Me.ingpos20.Size = New System.Drawing.Size(46, 20)
        Me.ingpos20.TabIndex = 326
        Me.ingpos20.Visible = False
        '
        'ingpos19
        '
        Me.ingpos19.Location = New System.Drawing.Point(212, 198)
        Me.ingpos19.Name = "ingpos19"
        Me.ingpos19.Size = New System.Drawing.Size(46, 20)
        Me.ingpos19.TabIndex = 325
        Me.ingpos19.Visible = False
        '
        'ingpos18
        '
        Me.ingpos18.Location = New System.Drawing.Point(204, 190)
        Me.ingpos18.Name = "ingpos18"
        Me.ingpos18.Size = New System.Drawing.Size(46, 20)
        Me.ingpos18.TabIndex = 324
        Me.ingpos18.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gainsboro
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ImageAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.Button2.Location = New System.Drawing.Point(191, 100)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(70, 70)
        Me.Button2.TabIndex = 323
        Me.Button2.Text = "Posicion 11"
        Me.Button2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        Me.Button2.UseVisualStyleBackColor = False
        Me.Button2.Visible = False
        '
        'posventcomb
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(536, 407)
        Me.Controls.Add(Me.ingpos30)
        Me.Controls.Add(Me.ingpos29)
        Me.Controls.Add(Me.ingpos28)
        Me.Controls.Add(Me.ingpos27)
        Me.Controls.Add(Me.ingpos26)
        Me.Controls.Add(Me.ingpos25)
        Me.Controls.Add(Me.ingpos24)
        Me.Controls.Add(Me.ingpos23)
        Me.Controls.Add(Me.ingpos22)
        Me.Controls.Add(Me.ingpos21)
        Me.Controls.Add(Me.ingpos20)
        Me.Controls.Add(Me.ingpos19)
        Me.Controls.Add(Me.ingpos18)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.pos)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.idart28)
        Me.Controls.Add(Me.idart27)
        Me.Controls.Add(Me.idart21)
        Me.Controls.Add(Me.idart20)
        Me.Controls.Add(Me.art28)
        Me.Controls.Add(Me.art27)
        Me.Controls.Add(Me.art21)
        Me.Controls.Add(Me.art20)
        Me.Controls.Add(Me.idart17)
        Me.Controls.Add(Me.idart29)
        Me.Controls.Add(Me.idart30b)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.art30b)
        Me.Controls.Add(Me.art29)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.idart26)
        Me.Controls.Add(Me.idart25)
        Me.Controls.Add(Me.idart24)
        Me.Controls.Add(Me.idart23)
        Me.Controls.Add(Me.idart22)
        Me.Controls.Add(Me.art26)
        Me.Controls.Add(Me.art25)
        Me.Controls.Add(Me.art24)
        Me.Controls.Add(Me.art23)
        Me.Controls.Add(Me.art22)
        Me.Controls.Add(Me.idart19)
        Me.Controls.Add(Me.idart18)
        Me.Controls.Add(Me.art19)
        Me.Controls.Add(Me.art18)
        Me.Controls.Add(Me.Pr)
        Me.Controls.Add(Me.idart31)
        Me.Controls.Add(Me.idart30)
        Me.Controls.Add(Me.idart16)
        Me.Controls.Add(Me.idart15)
        Me.Controls.Add(Me.idart14)
        Me.Controls.Add(Me.idart13)
        Me.Controls.Add(Me.idart12)
        Me.Controls.Add(Me.idart9)
        Me.Controls.Add(Me.idart8)
        Me.Controls.Add(Me.idart7)
        Me.Controls.Add(Me.idart6)
        Me.Controls.Add(Me.idart5)
        Me.Controls.Add(Me.idart4)
        Me.Controls.Add(Me.idart3)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.art34)
        Me.Controls.Add(Me.art17)
        Me.Controls.Add(Me.art16)
        Me.Controls.Add(Me.art31)
        Me.Controls.Add(Me.art30)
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
        Me.Controls.Add(Me.art1)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.idart)
        Me.Controls.Add(Me.ingpos17)
        Me.Controls.Add(Me.ingpos16)
        Me.Controls.Add(Me.ingpos15)
        Me.Controls.Add(Me.ingpos14)
        Me.Controls.Add(Me.ingpos13)
        Me.Controls.Add(Me.ingpos12)
        Me.Controls.Add(Me.ingpos11)
        Me.Controls.Add(Me.ingpos10)
        Me.Controls.Add(Me.ingpos9)
        Me.Controls.Add(Me.ingpos8)
        Me.Controls.Add(Me.ingpos7)
        Me.Controls.Add(Me.ingpos6)
        Me.Controls.Add(Me.ingpos5)
        Me.Controls.Add(Me.ingpos4)
        Me.Controls.Add(Me.ingpos3)
        Me.Controls.Add(Me.ingpos2)
        Me.Controls.Add(Me.ingpos1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "posventcomb"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Posicion en ventana de Combinacion / Enlace"
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ingpos1 As System.Windows.Forms.TextBox
    Friend WithEvents ingpos2 As System.Windows.Forms.TextBox
    Friend WithEvents ingpos3 As System.Windows.Forms.TextBox
    Friend WithEvents ingpos4 As System.Windows.Forms.TextBox
    Friend WithEvents ingpos5 As System.Windows.Forms.TextBox
    Friend WithEvents ingpos10 As System.Windows.Forms.TextBox
    Friend WithEvents ingpos9 As System.Windows.Forms.TextBox
    Friend WithEvents ingpos8 As System.Windows.Forms.TextBox
    Friend WithEvents ingpos7 As System.Windows.Forms.TextBox
    Friend WithEvents ingpos6 As System.Windows.Forms.TextBox
    Friend WithEvents ingpos15 As System.Windows.Forms.TextBox
    Friend WithEvents ingpos14 As System.Windows.Forms.TextBox
    Friend WithEvents ingpos13 As System.Windows.Forms.TextBox
    Friend WithEvents ingpos12 As System.Windows.Forms.TextBox
    Friend WithEvents ingpos11 As System.Windows.Forms.TextBox
    Friend WithEvents ingpos17 As System.Windows.Forms.TextBox
    Friend WithEvents ingpos16 As System.Windows.Forms.TextBox
    Friend WithEvents idart28 As System.Windows.Forms.Label
    Friend WithEvents idart27 As System.Windows.Forms.Label
    Friend WithEvents idart21 As System.Windows.Forms.Label
    Friend WithEvents idart20 As System.Windows.Forms.Label
    Friend WithEvents art28 As System.Windows.Forms.Button
    Friend WithEvents art27 As System.Windows.Forms.Button
    Friend WithEvents art21 As System.Windows.Forms.Button
    Friend WithEvents art20 As System.Windows.Forms.Button
    Friend WithEvents idart17 As System.Windows.Forms.Label
    Friend WithEvents idart29 As System.Windows.Forms.Label
    Friend WithEvents idart30b As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents art30b As System.Windows.Forms.Button
    Friend WithEvents art29 As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents idart26 As System.Windows.Forms.Label
    Friend WithEvents idart25 As System.Windows.Forms.Label
    Friend WithEvents idart24 As System.Windows.Forms.Label
    Friend WithEvents idart23 As System.Windows.Forms.Label
    Friend WithEvents idart22 As System.Windows.Forms.Label
    Friend WithEvents art26 As System.Windows.Forms.Button
    Friend WithEvents art25 As System.Windows.Forms.Button
    Friend WithEvents art24 As System.Windows.Forms.Button
    Friend WithEvents art23 As System.Windows.Forms.Button
    Friend WithEvents art22 As System.Windows.Forms.Button
    Friend WithEvents idart19 As System.Windows.Forms.Label
    Friend WithEvents idart18 As System.Windows.Forms.Label
    Friend WithEvents art19 As System.Windows.Forms.Button
    Friend WithEvents art18 As System.Windows.Forms.Button
    Friend WithEvents Pr As System.Windows.Forms.Label
    Friend WithEvents idart31 As System.Windows.Forms.Label
    Friend WithEvents idart30 As System.Windows.Forms.Label
    Friend WithEvents idart16 As System.Windows.Forms.Label
    Friend WithEvents idart15 As System.Windows.Forms.Label
    Friend WithEvents idart14 As System.Windows.Forms.Label
    Friend WithEvents idart13 As System.Windows.Forms.Label
    Friend WithEvents idart12 As System.Windows.Forms.Label
    Friend WithEvents idart9 As System.Windows.Forms.Label
    Friend WithEvents idart8 As System.Windows.Forms.Label
    Friend WithEvents idart7 As System.Windows.Forms.Label
    Friend WithEvents idart6 As System.Windows.Forms.Label
    Friend WithEvents idart5 As System.Windows.Forms.Label
    Friend WithEvents idart4 As System.Windows.Forms.Label
    Friend WithEvents idart3 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents art34 As System.Windows.Forms.Button
    Friend WithEvents art17 As System.Windows.Forms.Button
    Friend WithEvents art16 As System.Windows.Forms.Button
    Friend WithEvents art31 As System.Windows.Forms.Button
    Friend WithEvents art30 As System.Windows.Forms.Button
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
    Friend WithEvents art1 As System.Windows.Forms.Button
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents idart As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents pos As System.Windows.Forms.Label
    Friend WithEvents ingpos30 As System.Windows.Forms.TextBox
    Friend WithEvents ingpos29 As System.Windows.Forms.TextBox
    Friend WithEvents ingpos28 As System.Windows.Forms.TextBox
    Friend WithEvents ingpos27 As System.Windows.Forms.TextBox
    Friend WithEvents ingpos26 As System.Windows.Forms.TextBox
    Friend WithEvents ingpos25 As System.Windows.Forms.TextBox
    Friend WithEvents ingpos24 As System.Windows.Forms.TextBox
    Friend WithEvents ingpos23 As System.Windows.Forms.TextBox
    Friend WithEvents ingpos22 As System.Windows.Forms.TextBox
    Friend WithEvents ingpos21 As System.Windows.Forms.TextBox
    Friend WithEvents ingpos20 As System.Windows.Forms.TextBox
    Friend WithEvents ingpos19 As System.Windows.Forms.TextBox
    Friend WithEvents ingpos18 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
