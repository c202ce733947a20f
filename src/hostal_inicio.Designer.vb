<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class hostal_inicio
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.b_101 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.h9 = New System.Windows.Forms.Label()
        Me.h8 = New System.Windows.Forms.Label()
        Me.h7 = New System.Windows.Forms.Label()
        Me.h6 = New System.Windows.Forms.Label()
        Me.h5 = New System.Windows.Forms.Label()
        Me.h4 = New System.Windows.Forms.Label()
        Me.h3 = New System.Windows.Forms.Label()
        Me.h2 = New System.Windows.Forms.Label()
        Me.h1 = New System.Windows.Forms.Label()
        Me.e9 = New System.Windows.Forms.Label()
        Me.e8 = New System.Windows.Forms.Label()
        Me.e7 = New System.Windows.Forms.Label()
        Me.e6 = New System.Windows.Forms.Label()
        Me.e5 = New System.Windows.Forms.Label()
        Me.e4 = New System.Windows.Forms.Label()
        Me.e3 = New System.Windows.Forms.Label()
        Me.e2 = New System.Windows.Forms.Label()
        Me.e1 = New System.Windows.Forms.Label()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.n_t = New System.Windows.Forms.Label()
        Me.Cod_cli = New System.Windows.Forms.Label()
        Me.n_ha_pre = New System.Windows.Forms.TextBox()
        Me.Button16 = New System.Windows.Forms.Button()
        Me.total = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Button15 = New System.Windows.Forms.Button()
        Me.Button14 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.email = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.telefono = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dni = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.apellidos = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.nombre = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.h_sel = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        Me.Panel2.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'b_101
        '
        Me.b_101.BackColor = System.Drawing.Color.White
        Me.b_101.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.b_101.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.b_101.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.b_101.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.b_101.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.b_101.Location = New System.Drawing.Point(12, 14)
        Me.b_101.Name = "b_101"
        Me.b_101.Size = New System.Drawing.Size(91, 70)
        Me.b_101.TabIndex = 371
        Me.b_101.Text = "101"
        Me.b_101.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.White
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button1.Location = New System.Drawing.Point(159, 14)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(91, 70)
        Me.Button1.TabIndex = 372
        Me.Button1.Text = "102"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.White
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.Location = New System.Drawing.Point(303, 14)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(91, 70)
        Me.Button2.TabIndex = 373
        Me.Button2.Text = "103"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.White
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.Location = New System.Drawing.Point(303, 139)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(91, 70)
        Me.Button3.TabIndex = 376
        Me.Button3.Text = "106"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.White
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.Location = New System.Drawing.Point(159, 139)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(91, 70)
        Me.Button4.TabIndex = 375
        Me.Button4.Text = "105"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.White
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button5.Location = New System.Drawing.Point(12, 139)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(91, 70)
        Me.Button5.TabIndex = 374
        Me.Button5.Text = "104"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.White
        Me.Button6.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button6.Location = New System.Drawing.Point(303, 263)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(91, 70)
        Me.Button6.TabIndex = 379
        Me.Button6.Text = "109"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.White
        Me.Button7.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button7.Location = New System.Drawing.Point(159, 263)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(91, 70)
        Me.Button7.TabIndex = 378
        Me.Button7.Text = "108"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.White
        Me.Button8.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button8.Location = New System.Drawing.Point(12, 263)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(91, 70)
        Me.Button8.TabIndex = 377
        Me.Button8.Text = "107"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.White
        Me.Button9.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button9.Location = New System.Drawing.Point(105, 386)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(214, 70)
        Me.Button9.TabIndex = 380
        Me.Button9.Text = "PRECOBRO"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.h9)
        Me.Panel1.Controls.Add(Me.h8)
        Me.Panel1.Controls.Add(Me.h7)
        Me.Panel1.Controls.Add(Me.h6)
        Me.Panel1.Controls.Add(Me.h5)
        Me.Panel1.Controls.Add(Me.h4)
        Me.Panel1.Controls.Add(Me.h3)
        Me.Panel1.Controls.Add(Me.h2)
        Me.Panel1.Controls.Add(Me.h1)
        Me.Panel1.Controls.Add(Me.e9)
        Me.Panel1.Controls.Add(Me.e8)
        Me.Panel1.Controls.Add(Me.e7)
        Me.Panel1.Controls.Add(Me.e6)
        Me.Panel1.Controls.Add(Me.e5)
        Me.Panel1.Controls.Add(Me.e4)
        Me.Panel1.Controls.Add(Me.e3)
        Me.Panel1.Controls.Add(Me.e2)
        Me.Panel1.Controls.Add(Me.e1)
        Me.Panel1.Controls.Add(Me.Button9)
        Me.Panel1.Controls.Add(Me.Button6)
        Me.Panel1.Controls.Add(Me.Button7)
        Me.Panel1.Controls.Add(Me.Button8)
        Me.Panel1.Controls.Add(Me.Button3)
        Me.Panel1.Controls.Add(Me.Button4)
        Me.Panel1.Controls.Add(Me.Button5)
        Me.Panel1.Controls.Add(Me.Button2)
        Me.Panel1.Controls.Add(Me.Button1)
        Me.Panel1.Controls.Add(Me.b_101)
        Me.Panel1.Location = New System.Drawing.Point(12, 12)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(412, 504)
        Me.Panel1.TabIndex = 381
        '
        'h9
        '
        Me.h9.AutoSize = True
        Me.h9.BackColor = System.Drawing.Color.DarkViolet
        Me.h9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.h9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.h9.ForeColor = System.Drawing.Color.White
        Me.h9.Location = New System.Drawing.Point(374, 263)
        Me.h9.Name = "h9"
        Me.h9.Size = New System.Drawing.Size(20, 22)
        Me.h9.TabIndex = 398
        Me.h9.Text = "h"
        Me.h9.Visible = False
        '
        'h8
        '
        Me.h8.AutoSize = True
        Me.h8.BackColor = System.Drawing.Color.DarkViolet
        Me.h8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.h8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.h8.ForeColor = System.Drawing.Color.White
        Me.h8.Location = New System.Drawing.Point(230, 263)
        Me.h8.Name = "h8"
        Me.h8.Size = New System.Drawing.Size(20, 22)
        Me.h8.TabIndex = 397
        Me.h8.Text = "h"
        Me.h8.Visible = False
        '
        'h7
        '
        Me.h7.AutoSize = True
        Me.h7.BackColor = System.Drawing.Color.DarkViolet
        Me.h7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.h7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.h7.ForeColor = System.Drawing.Color.White
        Me.h7.Location = New System.Drawing.Point(83, 263)
        Me.h7.Name = "h7"
        Me.h7.Size = New System.Drawing.Size(20, 22)
        Me.h7.TabIndex = 396
        Me.h7.Text = "h"
        Me.h7.Visible = False
        '
        'h6
        '
        Me.h6.AutoSize = True
        Me.h6.BackColor = System.Drawing.Color.DarkViolet
        Me.h6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.h6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.h6.ForeColor = System.Drawing.Color.White
        Me.h6.Location = New System.Drawing.Point(374, 139)
        Me.h6.Name = "h6"
        Me.h6.Size = New System.Drawing.Size(20, 22)
        Me.h6.TabIndex = 395
        Me.h6.Text = "h"
        Me.h6.Visible = False
        '
        'h5
        '
        Me.h5.AutoSize = True
        Me.h5.BackColor = System.Drawing.Color.DarkViolet
        Me.h5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.h5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.h5.ForeColor = System.Drawing.Color.White
        Me.h5.Location = New System.Drawing.Point(230, 138)
        Me.h5.Name = "h5"
        Me.h5.Size = New System.Drawing.Size(20, 22)
        Me.h5.TabIndex = 394
        Me.h5.Text = "h"
        Me.h5.Visible = False
        '
        'h4
        '
        Me.h4.AutoSize = True
        Me.h4.BackColor = System.Drawing.Color.DarkViolet
        Me.h4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.h4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.h4.ForeColor = System.Drawing.Color.White
        Me.h4.Location = New System.Drawing.Point(83, 138)
        Me.h4.Name = "h4"
        Me.h4.Size = New System.Drawing.Size(20, 22)
        Me.h4.TabIndex = 393
        Me.h4.Text = "h"
        Me.h4.Visible = False
        '
        'h3
        '
        Me.h3.AutoSize = True
        Me.h3.BackColor = System.Drawing.Color.DarkViolet
        Me.h3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.h3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.h3.ForeColor = System.Drawing.Color.White
        Me.h3.Location = New System.Drawing.Point(374, 14)
        Me.h3.Name = "h3"
        Me.h3.Size = New System.Drawing.Size(20, 22)
        Me.h3.TabIndex = 392
        Me.h3.Text = "h"
        Me.h3.Visible = False
        '
        'h2
        '
        Me.h2.AutoSize = True
        Me.h2.BackColor = System.Drawing.Color.DarkViolet
        Me.h2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.h2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.h2.ForeColor = System.Drawing.Color.White
        Me.h2.Location = New System.Drawing.Point(230, 14)
        Me.h2.Name = "h2"
        Me.h2.Size = New System.Drawing.Size(20, 22)
        Me.h2.TabIndex = 391
        Me.h2.Text = "h"
        Me.h2.Visible = False
        '
        'h1
        '
        Me.h1.AutoSize = True
        Me.h1.BackColor = System.Drawing.Color.DarkViolet
        Me.h1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.h1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.h1.ForeColor = System.Drawing.Color.White
        Me.h1.Location = New System.Drawing.Point(83, 14)
        Me.h1.Name = "h1"
        Me.h1.Size = New System.Drawing.Size(20, 22)
        Me.h1.TabIndex = 390
        Me.h1.Text = "h"
        Me.h1.Visible = False
        '
        'e9
        '
        Me.e9.AutoSize = True
        Me.e9.BackColor = System.Drawing.Color.Red
        Me.e9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.e9.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.e9.ForeColor = System.Drawing.Color.White
        Me.e9.Location = New System.Drawing.Point(374, 311)
        Me.e9.Name = "e9"
        Me.e9.Size = New System.Drawing.Size(20, 22)
        Me.e9.TabIndex = 389
        Me.e9.Text = "€"
        Me.e9.Visible = False
        '
        'e8
        '
        Me.e8.AutoSize = True
        Me.e8.BackColor = System.Drawing.Color.Red
        Me.e8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.e8.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.e8.ForeColor = System.Drawing.Color.White
        Me.e8.Location = New System.Drawing.Point(230, 311)
        Me.e8.Name = "e8"
        Me.e8.Size = New System.Drawing.Size(20, 22)
        Me.e8.TabIndex = 388
        Me.e8.Text = "€"
        Me.e8.Visible = False
        '
        'e7
        '
        Me.e7.AutoSize = True
        Me.e7.BackColor = System.Drawing.Color.Red
        Me.e7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.e7.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.e7.ForeColor = System.Drawing.Color.White
        Me.e7.Location = New System.Drawing.Point(83, 311)
        Me.e7.Name = "e7"
        Me.e7.Size = New System.Drawing.Size(20, 22)
        Me.e7.TabIndex = 387
        Me.e7.Text = "€"
        Me.e7.Visible = False
        '
        'e6
        '
        Me.e6.AutoSize = True
        Me.e6.BackColor = System.Drawing.Color.Red
        Me.e6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.e6.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.e6.ForeColor = System.Drawing.Color.White
        Me.e6.Location = New System.Drawing.Point(374, 187)
        Me.e6.Name = "e6"
        Me.e6.Size = New System.Drawing.Size(20, 22)
        Me.e6.TabIndex = 386
        Me.e6.Text = "€"
        Me.e6.Visible = False
        '
        'e5
        '
        Me.e5.AutoSize = True
        Me.e5.BackColor = System.Drawing.Color.Red
        Me.e5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.e5.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.e5.ForeColor = System.Drawing.Color.White
        Me.e5.Location = New System.Drawing.Point(230, 187)
        Me.e5.Name = "e5"
        Me.e5.Size = New System.Drawing.Size(20, 22)
        Me.e5.TabIndex = 385
        Me.e5.Text = "€"
        Me.e5.Visible = False
        '
        'e4
        '
        Me.e4.AutoSize = True
        Me.e4.BackColor = System.Drawing.Color.Red
        Me.e4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.e4.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.e4.ForeColor = System.Drawing.Color.White
        Me.e4.Location = New System.Drawing.Point(83, 187)
        Me.e4.Name = "e4"
        Me.e4.Size = New System.Drawing.Size(20, 22)
        Me.e4.TabIndex = 384
        Me.e4.Text = "€"
        Me.e4.Visible = False
        '
        'e3
        '
        Me.e3.AutoSize = True
        Me.e3.BackColor = System.Drawing.Color.Red
        Me.e3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.e3.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.e3.ForeColor = System.Drawing.Color.White
        Me.e3.Location = New System.Drawing.Point(374, 62)
        Me.e3.Name = "e3"
        Me.e3.Size = New System.Drawing.Size(20, 22)
        Me.e3.TabIndex = 383
        Me.e3.Text = "€"
        Me.e3.Visible = False
        '
        'e2
        '
        Me.e2.AutoSize = True
        Me.e2.BackColor = System.Drawing.Color.Red
        Me.e2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.e2.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.e2.ForeColor = System.Drawing.Color.White
        Me.e2.Location = New System.Drawing.Point(230, 62)
        Me.e2.Name = "e2"
        Me.e2.Size = New System.Drawing.Size(20, 22)
        Me.e2.TabIndex = 382
        Me.e2.Text = "€"
        Me.e2.Visible = False
        '
        'e1
        '
        Me.e1.AutoSize = True
        Me.e1.BackColor = System.Drawing.Color.Red
        Me.e1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.e1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.e1.ForeColor = System.Drawing.Color.White
        Me.e1.Location = New System.Drawing.Point(83, 62)
        Me.e1.Name = "e1"
        Me.e1.Size = New System.Drawing.Size(20, 22)
        Me.e1.TabIndex = 381
        Me.e1.Text = "€"
        Me.e1.Visible = False
        '
        'Button10
        '
        Me.Button10.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Button10.BackColor = System.Drawing.Color.White
        Me.Button10.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(819, 534)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(91, 51)
        Me.Button10.TabIndex = 372
        Me.Button10.Text = "Salir"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Panel2
        '
        Me.Panel2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel2.Controls.Add(Me.n_t)
        Me.Panel2.Controls.Add(Me.Cod_cli)
        Me.Panel2.Controls.Add(Me.n_ha_pre)
        Me.Panel2.Controls.Add(Me.Button16)
        Me.Panel2.Controls.Add(Me.total)
        Me.Panel2.Controls.Add(Me.Label9)
        Me.Panel2.Controls.Add(Me.Button15)
        Me.Panel2.Controls.Add(Me.Button14)
        Me.Panel2.Controls.Add(Me.Button13)
        Me.Panel2.Controls.Add(Me.Button12)
        Me.Panel2.Controls.Add(Me.Button11)
        Me.Panel2.Controls.Add(Me.Label8)
        Me.Panel2.Controls.Add(Me.DataGridView1)
        Me.Panel2.Controls.Add(Me.email)
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.telefono)
        Me.Panel2.Controls.Add(Me.Label6)
        Me.Panel2.Controls.Add(Me.dni)
        Me.Panel2.Controls.Add(Me.Label5)
        Me.Panel2.Controls.Add(Me.apellidos)
        Me.Panel2.Controls.Add(Me.Label4)
        Me.Panel2.Controls.Add(Me.nombre)
        Me.Panel2.Controls.Add(Me.Label3)
        Me.Panel2.Controls.Add(Me.h_sel)
        Me.Panel2.Controls.Add(Me.Label1)
        Me.Panel2.Location = New System.Drawing.Point(437, 13)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(419, 503)
        Me.Panel2.TabIndex = 382
        Me.Panel2.Visible = False
        '
        'n_t
        '
        Me.n_t.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.n_t.Location = New System.Drawing.Point(385, 428)
        Me.n_t.Name = "n_t"
        Me.n_t.Size = New System.Drawing.Size(29, 16)
        Me.n_t.TabIndex = 383
        Me.n_t.Text = "-"
        Me.n_t.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'Cod_cli
        '
        Me.Cod_cli.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Cod_cli.Location = New System.Drawing.Point(369, 21)
        Me.Cod_cli.Name = "Cod_cli"
        Me.Cod_cli.Size = New System.Drawing.Size(29, 16)
        Me.Cod_cli.TabIndex = 382
        Me.Cod_cli.Text = "-"
        Me.Cod_cli.TextAlign = System.Drawing.ContentAlignment.BottomRight
        '
        'n_ha_pre
        '
        Me.n_ha_pre.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.n_ha_pre.Location = New System.Drawing.Point(76, 8)
        Me.n_ha_pre.Name = "n_ha_pre"
        Me.n_ha_pre.Size = New System.Drawing.Size(43, 26)
        Me.n_ha_pre.TabIndex = 381
        Me.n_ha_pre.Visible = False
        '
        'Button16
        '
        Me.Button16.BackColor = System.Drawing.Color.White
        Me.Button16.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button16.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button16.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button16.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button16.Location = New System.Drawing.Point(173, 472)
        Me.Button16.Name = "Button16"
        Me.Button16.Size = New System.Drawing.Size(77, 26)
        Me.Button16.TabIndex = 380
        Me.Button16.Text = "Cancelar"
        Me.Button16.UseVisualStyleBackColor = False
        '
        'total
        '
        Me.total.BackColor = System.Drawing.Color.Transparent
        Me.total.Font = New System.Drawing.Font("Microsoft Sans Serif", 28.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.total.ForeColor = System.Drawing.Color.Black
        Me.total.Location = New System.Drawing.Point(71, 391)
        Me.total.Name = "total"
        Me.total.Size = New System.Drawing.Size(169, 44)
        Me.total.TabIndex = 379
        Me.total.Text = "0,00"
        Me.total.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.ForeColor = System.Drawing.Color.DimGray
        Me.Label9.Location = New System.Drawing.Point(12, 405)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(31, 13)
        Me.Label9.TabIndex = 378
        Me.Label9.Text = "Total"
        '
        'Button15
        '
        Me.Button15.BackColor = System.Drawing.Color.White
        Me.Button15.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button15.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button15.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button15.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button15.ForeColor = System.Drawing.Color.Red
        Me.Button15.Location = New System.Drawing.Point(310, 180)
        Me.Button15.Name = "Button15"
        Me.Button15.Size = New System.Drawing.Size(88, 32)
        Me.Button15.TabIndex = 377
        Me.Button15.Text = "Eliminar"
        Me.Button15.UseVisualStyleBackColor = False
        '
        'Button14
        '
        Me.Button14.BackColor = System.Drawing.Color.White
        Me.Button14.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button14.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button14.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button14.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button14.Location = New System.Drawing.Point(178, 180)
        Me.Button14.Name = "Button14"
        Me.Button14.Size = New System.Drawing.Size(88, 32)
        Me.Button14.TabIndex = 376
        Me.Button14.Text = "Modificar"
        Me.Button14.UseVisualStyleBackColor = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.White
        Me.Button13.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button13.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button13.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.Location = New System.Drawing.Point(3, 447)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(143, 51)
        Me.Button13.TabIndex = 375
        Me.Button13.Text = "Aparcar"
        Me.Button13.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.White
        Me.Button12.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button12.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button12.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.Location = New System.Drawing.Point(62, 180)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(81, 32)
        Me.Button12.TabIndex = 374
        Me.Button12.Text = "Añadir"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.White
        Me.Button11.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button11.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(271, 447)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(143, 51)
        Me.Button11.TabIndex = 373
        Me.Button11.Text = "Cobrar y cerrar"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.ForeColor = System.Drawing.Color.DimGray
        Me.Label8.Location = New System.Drawing.Point(12, 190)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(38, 13)
        Me.Label8.TabIndex = 176
        Me.Label8.Text = "Lineas"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.Location = New System.Drawing.Point(62, 218)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.NullValue = Nothing
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataGridView1.Size = New System.Drawing.Size(336, 170)
        Me.DataGridView1.TabIndex = 175
        '
        'email
        '
        Me.email.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.email.Location = New System.Drawing.Point(62, 136)
        Me.email.Name = "email"
        Me.email.Size = New System.Drawing.Size(336, 26)
        Me.email.TabIndex = 11
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.ForeColor = System.Drawing.Color.DimGray
        Me.Label7.Location = New System.Drawing.Point(12, 142)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(32, 13)
        Me.Label7.TabIndex = 10
        Me.Label7.Text = "Email"
        '
        'telefono
        '
        Me.telefono.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.telefono.Location = New System.Drawing.Point(265, 104)
        Me.telefono.Name = "telefono"
        Me.telefono.Size = New System.Drawing.Size(133, 26)
        Me.telefono.TabIndex = 9
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.ForeColor = System.Drawing.Color.DimGray
        Me.Label6.Location = New System.Drawing.Point(210, 110)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 13)
        Me.Label6.TabIndex = 8
        Me.Label6.Text = "Telefono"
        '
        'dni
        '
        Me.dni.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dni.Location = New System.Drawing.Point(62, 104)
        Me.dni.Name = "dni"
        Me.dni.Size = New System.Drawing.Size(133, 26)
        Me.dni.TabIndex = 7
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.ForeColor = System.Drawing.Color.DimGray
        Me.Label5.Location = New System.Drawing.Point(12, 110)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(26, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "DNI"
        '
        'apellidos
        '
        Me.apellidos.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.apellidos.Location = New System.Drawing.Point(62, 72)
        Me.apellidos.Name = "apellidos"
        Me.apellidos.Size = New System.Drawing.Size(336, 26)
        Me.apellidos.TabIndex = 5
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.ForeColor = System.Drawing.Color.DimGray
        Me.Label4.Location = New System.Drawing.Point(12, 79)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(49, 13)
        Me.Label4.TabIndex = 4
        Me.Label4.Text = "Apellidos"
        '
        'nombre
        '
        Me.nombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nombre.Location = New System.Drawing.Point(62, 40)
        Me.nombre.Name = "nombre"
        Me.nombre.Size = New System.Drawing.Size(336, 26)
        Me.nombre.TabIndex = 3
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(12, 47)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(44, 13)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Nombre"
        '
        'h_sel
        '
        Me.h_sel.AutoSize = True
        Me.h_sel.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.h_sel.Location = New System.Drawing.Point(76, 10)
        Me.h_sel.Name = "h_sel"
        Me.h_sel.Size = New System.Drawing.Size(32, 16)
        Me.h_sel.TabIndex = 1
        Me.h_sel.Text = "101"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(12, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Habitacion"
        '
        'hostal_inicio
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.LightBlue
        Me.ClientSize = New System.Drawing.Size(923, 597)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Panel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "hostal_inicio"
        Me.Text = "hostal_inicio"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents b_101 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents email As TextBox
    Friend WithEvents Label7 As Label
    Friend WithEvents telefono As TextBox
    Friend WithEvents Label6 As Label
    Friend WithEvents dni As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents apellidos As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents nombre As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents h_sel As Label
    Friend WithEvents Label1 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents Button15 As Button
    Friend WithEvents Button14 As Button
    Friend WithEvents Button13 As Button
    Friend WithEvents Button12 As Button
    Friend WithEvents Button11 As Button
    Friend WithEvents Label8 As Label
    Friend WithEvents DataGridView1 As DataGridView
    Friend WithEvents total As Label
    Friend WithEvents Button16 As Button
    Friend WithEvents n_ha_pre As TextBox
    Friend WithEvents Cod_cli As Label
    Friend WithEvents n_t As Label
    Friend WithEvents h1 As Label
    Friend WithEvents e9 As Label
    Friend WithEvents e8 As Label
    Friend WithEvents e7 As Label
    Friend WithEvents e6 As Label
    Friend WithEvents e5 As Label
    Friend WithEvents e4 As Label
    Friend WithEvents e3 As Label
    Friend WithEvents e2 As Label
    Friend WithEvents e1 As Label
    Friend WithEvents h9 As Label
    Friend WithEvents h8 As Label
    Friend WithEvents h7 As Label
    Friend WithEvents h6 As Label
    Friend WithEvents h5 As Label
    Friend WithEvents h4 As Label
    Friend WithEvents h3 As Label
    Friend WithEvents h2 As Label
End Class
