<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class vale_X_ticket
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
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.DataGrid4 = New System.Windows.Forms.DataGridView()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.n_cb_ticket = New System.Windows.Forms.TextBox()
        Me.local = New System.Windows.Forms.TextBox()
        Me.n_ticket = New System.Windows.Forms.TextBox()
        Me.session = New System.Windows.Forms.TextBox()
        Me.ntpv = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.hora = New System.Windows.Forms.MaskedTextBox()
        Me.fecha = New System.Windows.Forms.TextBox()
        Me.imp_tot = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.cliente = New System.Windows.Forms.ComboBox()
        Me.vendedor = New System.Windows.Forms.ComboBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.formapago = New System.Windows.Forms.TextBox()
        Me.MC2 = New System.Windows.Forms.MonthCalendar()
        Me.fechalistados2 = New System.Windows.Forms.TextBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.n_vale = New System.Windows.Forms.TextBox()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.importe_vale = New System.Windows.Forms.TextBox()
        CType(Me.DataGrid4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGrid4
        '
        Me.DataGrid4.AllowUserToAddRows = False
        Me.DataGrid4.AllowUserToDeleteRows = False
        Me.DataGrid4.AllowUserToOrderColumns = True
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(192, Byte), Integer))
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.Color.Yellow
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGrid4.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle17
        Me.DataGrid4.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.DataGrid4.AutoSizeRowsMode = System.Windows.Forms.DataGridViewAutoSizeRowsMode.AllCells
        Me.DataGrid4.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid4.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.DataGrid4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.Color.White
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGrid4.DefaultCellStyle = DataGridViewCellStyle19
        Me.DataGrid4.Location = New System.Drawing.Point(12, 76)
        Me.DataGrid4.Name = "DataGrid4"
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle20.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid4.RowHeadersDefaultCellStyle = DataGridViewCellStyle20
        DataGridViewCellStyle21.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Microsoft Sans Serif", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGrid4.RowsDefaultCellStyle = DataGridViewCellStyle21
        Me.DataGrid4.Size = New System.Drawing.Size(990, 379)
        Me.DataGrid4.TabIndex = 67
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gainsboro
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(5, 2)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(175, 58)
        Me.Button1.TabIndex = 70
        Me.Button1.Text = "Cargar Datos Ticket (C.B.)"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'n_cb_ticket
        '
        Me.n_cb_ticket.BackColor = System.Drawing.Color.White
        Me.n_cb_ticket.Enabled = False
        Me.n_cb_ticket.ForeColor = System.Drawing.Color.Black
        Me.n_cb_ticket.Location = New System.Drawing.Point(859, 461)
        Me.n_cb_ticket.Name = "n_cb_ticket"
        Me.n_cb_ticket.Size = New System.Drawing.Size(143, 20)
        Me.n_cb_ticket.TabIndex = 71
        '
        'local
        '
        Me.local.BackColor = System.Drawing.Color.White
        Me.local.Enabled = False
        Me.local.ForeColor = System.Drawing.Color.Black
        Me.local.Location = New System.Drawing.Point(258, 21)
        Me.local.Name = "local"
        Me.local.Size = New System.Drawing.Size(58, 20)
        Me.local.TabIndex = 72
        '
        'n_ticket
        '
        Me.n_ticket.BackColor = System.Drawing.Color.White
        Me.n_ticket.Enabled = False
        Me.n_ticket.ForeColor = System.Drawing.Color.Black
        Me.n_ticket.Location = New System.Drawing.Point(400, 47)
        Me.n_ticket.Name = "n_ticket"
        Me.n_ticket.Size = New System.Drawing.Size(58, 20)
        Me.n_ticket.TabIndex = 73
        '
        'session
        '
        Me.session.BackColor = System.Drawing.Color.White
        Me.session.Enabled = False
        Me.session.ForeColor = System.Drawing.Color.Black
        Me.session.Location = New System.Drawing.Point(400, 21)
        Me.session.Name = "session"
        Me.session.Size = New System.Drawing.Size(58, 20)
        Me.session.TabIndex = 74
        '
        'ntpv
        '
        Me.ntpv.BackColor = System.Drawing.Color.White
        Me.ntpv.Enabled = False
        Me.ntpv.ForeColor = System.Drawing.Color.Black
        Me.ntpv.Location = New System.Drawing.Point(258, 47)
        Me.ntpv.Name = "ntpv"
        Me.ntpv.Size = New System.Drawing.Size(58, 20)
        Me.ntpv.TabIndex = 75
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(195, 21)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(37, 15)
        Me.Label3.TabIndex = 76
        Me.Label3.Text = "Local"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(195, 48)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 15)
        Me.Label4.TabIndex = 77
        Me.Label4.Text = "TPV"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(322, 19)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(51, 15)
        Me.Label5.TabIndex = 78
        Me.Label5.Text = "Session"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(322, 48)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(55, 15)
        Me.Label6.TabIndex = 79
        Me.Label6.Text = "Nº Ticket"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gainsboro
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(872, 526)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(130, 38)
        Me.Button2.TabIndex = 80
        Me.Button2.Text = "Cerrar"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'hora
        '
        Me.hora.BackColor = System.Drawing.Color.White
        Me.hora.Enabled = False
        Me.hora.ForeColor = System.Drawing.Color.Black
        Me.hora.Location = New System.Drawing.Point(786, 48)
        Me.hora.Mask = "00:00"
        Me.hora.Name = "hora"
        Me.hora.Size = New System.Drawing.Size(39, 20)
        Me.hora.TabIndex = 82
        Me.hora.Text = "0000"
        Me.hora.ValidatingType = GetType(Date)
        '
        'fecha
        '
        Me.fecha.BackColor = System.Drawing.Color.White
        Me.fecha.Enabled = False
        Me.fecha.ForeColor = System.Drawing.Color.Black
        Me.fecha.Location = New System.Drawing.Point(724, 21)
        Me.fecha.Name = "fecha"
        Me.fecha.Size = New System.Drawing.Size(100, 20)
        Me.fecha.TabIndex = 81
        '
        'imp_tot
        '
        Me.imp_tot.BackColor = System.Drawing.Color.White
        Me.imp_tot.Enabled = False
        Me.imp_tot.ForeColor = System.Drawing.Color.Black
        Me.imp_tot.Location = New System.Drawing.Point(928, 44)
        Me.imp_tot.Name = "imp_tot"
        Me.imp_tot.Size = New System.Drawing.Size(58, 20)
        Me.imp_tot.TabIndex = 83
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(831, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(69, 15)
        Me.Label1.TabIndex = 88
        Me.Label1.Text = "Total Ticket"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(662, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(34, 15)
        Me.Label2.TabIndex = 87
        Me.Label2.Text = "Hora"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(662, 22)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(41, 15)
        Me.Label7.TabIndex = 86
        Me.Label7.Text = "Fecha"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(464, 48)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(60, 15)
        Me.Label8.TabIndex = 85
        Me.Label8.Text = "Vendedor"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(464, 23)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(45, 15)
        Me.Label9.TabIndex = 92
        Me.Label9.Text = "Cliente"
        '
        'cliente
        '
        Me.cliente.BackColor = System.Drawing.Color.White
        Me.cliente.ForeColor = System.Drawing.Color.Black
        Me.cliente.FormattingEnabled = True
        Me.cliente.Location = New System.Drawing.Point(546, 22)
        Me.cliente.Name = "cliente"
        Me.cliente.Size = New System.Drawing.Size(110, 21)
        Me.cliente.TabIndex = 94
        '
        'vendedor
        '
        Me.vendedor.BackColor = System.Drawing.Color.White
        Me.vendedor.ForeColor = System.Drawing.Color.Black
        Me.vendedor.FormattingEnabled = True
        Me.vendedor.Location = New System.Drawing.Point(546, 49)
        Me.vendedor.Name = "vendedor"
        Me.vendedor.Size = New System.Drawing.Size(110, 21)
        Me.vendedor.TabIndex = 93
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(831, 22)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(75, 15)
        Me.Label11.TabIndex = 96
        Me.Label11.Text = "Forma Pago"
        '
        'formapago
        '
        Me.formapago.BackColor = System.Drawing.Color.White
        Me.formapago.Enabled = False
        Me.formapago.ForeColor = System.Drawing.Color.Black
        Me.formapago.Location = New System.Drawing.Point(928, 18)
        Me.formapago.Name = "formapago"
        Me.formapago.Size = New System.Drawing.Size(58, 20)
        Me.formapago.TabIndex = 95
        '
        'MC2
        '
        Me.MC2.Location = New System.Drawing.Point(192, 410)
        Me.MC2.Name = "MC2"
        Me.MC2.TabIndex = 99
        Me.MC2.Visible = False
        '
        'fechalistados2
        '
        Me.fechalistados2.Location = New System.Drawing.Point(87, 461)
        Me.fechalistados2.Name = "fechalistados2"
        Me.fechalistados2.Size = New System.Drawing.Size(93, 20)
        Me.fechalistados2.TabIndex = 98
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(14, 464)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(67, 13)
        Me.Label10.TabIndex = 97
        Me.Label10.Text = "Valido Hasta"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gainsboro
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Location = New System.Drawing.Point(12, 506)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(175, 58)
        Me.Button3.TabIndex = 100
        Me.Button3.Text = "Generar e Imprimir Vale"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'n_vale
        '
        Me.n_vale.BackColor = System.Drawing.Color.White
        Me.n_vale.Enabled = False
        Me.n_vale.ForeColor = System.Drawing.Color.Black
        Me.n_vale.Location = New System.Drawing.Point(928, 487)
        Me.n_vale.Name = "n_vale"
        Me.n_vale.Size = New System.Drawing.Size(74, 20)
        Me.n_vale.TabIndex = 101
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(856, 491)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(47, 15)
        Me.Label12.TabIndex = 102
        Me.Label12.Text = "Vale Nº"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(707, 465)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(49, 15)
        Me.Label13.TabIndex = 104
        Me.Label13.Text = "Importe"
        '
        'importe_vale
        '
        Me.importe_vale.BackColor = System.Drawing.Color.White
        Me.importe_vale.Enabled = False
        Me.importe_vale.ForeColor = System.Drawing.Color.Black
        Me.importe_vale.Location = New System.Drawing.Point(779, 461)
        Me.importe_vale.Name = "importe_vale"
        Me.importe_vale.Size = New System.Drawing.Size(74, 20)
        Me.importe_vale.TabIndex = 103
        '
        'vale_X_ticket
        '
        Me.AcceptButton = Me.Button1
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1014, 576)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.importe_vale)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.n_vale)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.MC2)
        Me.Controls.Add(Me.fechalistados2)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.formapago)
        Me.Controls.Add(Me.cliente)
        Me.Controls.Add(Me.vendedor)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.imp_tot)
        Me.Controls.Add(Me.hora)
        Me.Controls.Add(Me.fecha)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ntpv)
        Me.Controls.Add(Me.session)
        Me.Controls.Add(Me.n_ticket)
        Me.Controls.Add(Me.local)
        Me.Controls.Add(Me.n_cb_ticket)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DataGrid4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "vale_X_ticket"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Generar vale por articulos"
        CType(Me.DataGrid4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGrid4 As System.Windows.Forms.DataGridView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents n_cb_ticket As System.Windows.Forms.TextBox
    Friend WithEvents local As System.Windows.Forms.TextBox
    Friend WithEvents n_ticket As System.Windows.Forms.TextBox
    Friend WithEvents session As System.Windows.Forms.TextBox
    Friend WithEvents ntpv As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents hora As System.Windows.Forms.MaskedTextBox
    Friend WithEvents fecha As System.Windows.Forms.TextBox
    Friend WithEvents imp_tot As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents cliente As System.Windows.Forms.ComboBox
    Friend WithEvents vendedor As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents formapago As System.Windows.Forms.TextBox
    Friend WithEvents MC2 As System.Windows.Forms.MonthCalendar
    Friend WithEvents fechalistados2 As System.Windows.Forms.TextBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents n_vale As System.Windows.Forms.TextBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents importe_vale As System.Windows.Forms.TextBox
End Class
