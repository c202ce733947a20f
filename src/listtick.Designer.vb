<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class listtick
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(listtick))
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DataGrid4 = New System.Windows.Forms.DataGridView()
        Me.MC2 = New System.Windows.Forms.MonthCalendar()
        Me.fechalistados2 = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.fechalistados1 = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.MC1 = New System.Windows.Forms.MonthCalendar()
        Me.usuarioslistados = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.ComboBox1 = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.totti = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.totvc = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.totvtc = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel5 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.totvt = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel7 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.totvh = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel11 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.totr = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel13 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.toti = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel9 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.totv = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.vendedor = New System.Windows.Forms.ComboBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.cliente = New System.Windows.Forms.ComboBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.aviso_version = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        CType(Me.DataGrid4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.StatusStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gainsboro
        Me.Button2.Enabled = False
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(14, 143)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(269, 25)
        Me.Button2.TabIndex = 23
        Me.Button2.Text = "Exportar a Excel"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gainsboro
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(763, 29)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(83, 34)
        Me.Button1.TabIndex = 21
        Me.Button1.Text = "Buscar"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = False
        '
        'DataGrid4
        '
        Me.DataGrid4.AllowUserToAddRows = False
        Me.DataGrid4.AllowUserToDeleteRows = False
        Me.DataGrid4.AllowUserToOrderColumns = True
        Me.DataGrid4.BackgroundColor = System.Drawing.Color.White
        Me.DataGrid4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGrid4.Location = New System.Drawing.Point(12, 236)
        Me.DataGrid4.Name = "DataGrid4"
        Me.DataGrid4.ReadOnly = True
        Me.DataGrid4.Size = New System.Drawing.Size(996, 296)
        Me.DataGrid4.TabIndex = 20
        '
        'MC2
        '
        Me.MC2.Location = New System.Drawing.Point(562, 58)
        Me.MC2.Name = "MC2"
        Me.MC2.TabIndex = 19
        Me.MC2.Visible = False
        '
        'fechalistados2
        '
        Me.fechalistados2.Location = New System.Drawing.Point(596, 33)
        Me.fechalistados2.Name = "fechalistados2"
        Me.fechalistados2.Size = New System.Drawing.Size(93, 20)
        Me.fechalistados2.TabIndex = 18
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(535, 36)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(52, 13)
        Me.Label3.TabIndex = 17
        Me.Label3.Text = "Hasta dia"
        '
        'fechalistados1
        '
        Me.fechalistados1.Location = New System.Drawing.Point(375, 33)
        Me.fechalistados1.Name = "fechalistados1"
        Me.fechalistados1.Size = New System.Drawing.Size(93, 20)
        Me.fechalistados1.TabIndex = 16
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(314, 36)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(55, 13)
        Me.Label2.TabIndex = 15
        Me.Label2.Text = "Desde dia"
        '
        'MC1
        '
        Me.MC1.Location = New System.Drawing.Point(338, 58)
        Me.MC1.Name = "MC1"
        Me.MC1.TabIndex = 14
        Me.MC1.Visible = False
        '
        'usuarioslistados
        '
        Me.usuarioslistados.FormattingEnabled = True
        Me.usuarioslistados.Location = New System.Drawing.Point(67, 47)
        Me.usuarioslistados.Name = "usuarioslistados"
        Me.usuarioslistados.Size = New System.Drawing.Size(137, 21)
        Me.usuarioslistados.TabIndex = 13
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(11, 5)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(133, 13)
        Me.Label1.TabIndex = 12
        Me.Label1.Text = "Mostrar Tickets/Ventas de"
        '
        'ComboBox1
        '
        Me.ComboBox1.FormattingEnabled = True
        Me.ComboBox1.Location = New System.Drawing.Point(67, 22)
        Me.ComboBox1.Name = "ComboBox1"
        Me.ComboBox1.Size = New System.Drawing.Size(137, 21)
        Me.ComboBox1.TabIndex = 24
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(9, 26)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(33, 13)
        Me.Label4.TabIndex = 25
        Me.Label4.Text = "Local"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(9, 50)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(28, 13)
        Me.Label5.TabIndex = 26
        Me.Label5.Text = "TPV"
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.totti, Me.ToolStripStatusLabel3, Me.totvc, Me.ToolStripStatusLabel2, Me.totvtc, Me.ToolStripStatusLabel5, Me.totvt, Me.ToolStripStatusLabel7, Me.totvh, Me.ToolStripStatusLabel11, Me.totr, Me.ToolStripStatusLabel13, Me.toti, Me.ToolStripStatusLabel9, Me.totv})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 551)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1020, 24)
        Me.StatusStrip1.TabIndex = 27
        Me.StatusStrip1.Text = "0"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(64, 19)
        Me.ToolStripStatusLabel1.Text = "Nº de Tickets:"
        '
        'totti
        '
        Me.totti.BackColor = System.Drawing.Color.Transparent
        Me.totti.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.totti.Name = "totti"
        Me.totti.Size = New System.Drawing.Size(17, 19)
        Me.totti.Text = "0"
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel3.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(96, 19)
        Me.ToolStripStatusLabel3.Text = "Total Ventas contado:"
        '
        'totvc
        '
        Me.totvc.BackColor = System.Drawing.Color.Transparent
        Me.totvc.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.totvc.Name = "totvc"
        Me.totvc.Size = New System.Drawing.Size(17, 19)
        Me.totvc.Text = "0"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel2.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(79, 19)
        Me.ToolStripStatusLabel2.Text = "Total ventas T C:"
        '
        'totvtc
        '
        Me.totvtc.BackColor = System.Drawing.Color.Transparent
        Me.totvtc.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.totvtc.Name = "totvtc"
        Me.totvtc.Size = New System.Drawing.Size(17, 19)
        Me.totvtc.Text = "0"
        '
        'ToolStripStatusLabel5
        '
        Me.ToolStripStatusLabel5.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel5.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel5.Name = "ToolStripStatusLabel5"
        Me.ToolStripStatusLabel5.Size = New System.Drawing.Size(93, 19)
        Me.ToolStripStatusLabel5.Text = "Total ventas Tarjeta:"
        '
        'totvt
        '
        Me.totvt.BackColor = System.Drawing.Color.Transparent
        Me.totvt.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.totvt.Name = "totvt"
        Me.totvt.Size = New System.Drawing.Size(17, 19)
        Me.totvt.Text = "0"
        '
        'ToolStripStatusLabel7
        '
        Me.ToolStripStatusLabel7.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel7.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel7.Name = "ToolStripStatusLabel7"
        Me.ToolStripStatusLabel7.Size = New System.Drawing.Size(89, 19)
        Me.ToolStripStatusLabel7.Text = "Total ventas Huella:"
        '
        'totvh
        '
        Me.totvh.BackColor = System.Drawing.Color.Transparent
        Me.totvh.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.totvh.Name = "totvh"
        Me.totvh.Size = New System.Drawing.Size(17, 19)
        Me.totvh.Text = "0"
        '
        'ToolStripStatusLabel11
        '
        Me.ToolStripStatusLabel11.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel11.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel11.Name = "ToolStripStatusLabel11"
        Me.ToolStripStatusLabel11.Size = New System.Drawing.Size(69, 19)
        Me.ToolStripStatusLabel11.Text = "Total Recargas:"
        '
        'totr
        '
        Me.totr.BackColor = System.Drawing.Color.Transparent
        Me.totr.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.totr.Name = "totr"
        Me.totr.Size = New System.Drawing.Size(17, 19)
        Me.totr.Text = "0"
        '
        'ToolStripStatusLabel13
        '
        Me.ToolStripStatusLabel13.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel13.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel13.Name = "ToolStripStatusLabel13"
        Me.ToolStripStatusLabel13.Size = New System.Drawing.Size(82, 19)
        Me.ToolStripStatusLabel13.Text = "Total Invitaciones:"
        '
        'toti
        '
        Me.toti.BackColor = System.Drawing.Color.Transparent
        Me.toti.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.toti.Name = "toti"
        Me.toti.Size = New System.Drawing.Size(17, 19)
        Me.toti.Text = "0"
        '
        'ToolStripStatusLabel9
        '
        Me.ToolStripStatusLabel9.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel9.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel9.Name = "ToolStripStatusLabel9"
        Me.ToolStripStatusLabel9.Size = New System.Drawing.Size(60, 19)
        Me.ToolStripStatusLabel9.Text = "Total ventas:"
        '
        'totv
        '
        Me.totv.BackColor = System.Drawing.Color.Transparent
        Me.totv.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.totv.Name = "totv"
        Me.totv.Size = New System.Drawing.Size(17, 19)
        Me.totv.Text = "0"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(9, 75)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(53, 13)
        Me.Label6.TabIndex = 29
        Me.Label6.Text = "Vendedor"
        '
        'vendedor
        '
        Me.vendedor.FormattingEnabled = True
        Me.vendedor.Location = New System.Drawing.Point(67, 72)
        Me.vendedor.Name = "vendedor"
        Me.vendedor.Size = New System.Drawing.Size(137, 21)
        Me.vendedor.TabIndex = 28
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gainsboro
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Location = New System.Drawing.Point(911, 29)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(83, 34)
        Me.Button3.TabIndex = 30
        Me.Button3.Text = "Cancelar"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(9, 100)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 13)
        Me.Label7.TabIndex = 32
        Me.Label7.Text = "Cliente"
        '
        'cliente
        '
        Me.cliente.FormattingEnabled = True
        Me.cliente.Location = New System.Drawing.Point(67, 97)
        Me.cliente.Name = "cliente"
        Me.cliente.Size = New System.Drawing.Size(137, 21)
        Me.cliente.TabIndex = 31
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.Location = New System.Drawing.Point(67, 125)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(101, 17)
        Me.CheckBox1.TabIndex = 69
        Me.CheckBox1.Text = "Incluir Anuladas"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gainsboro
        Me.Button4.Enabled = False
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Location = New System.Drawing.Point(14, 174)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(269, 25)
        Me.Button4.TabIndex = 70
        Me.Button4.Text = "Imprimir en Impresora de Facturas (A4)"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'aviso_version
        '
        Me.aviso_version.AutoSize = True
        Me.aviso_version.BackColor = System.Drawing.Color.Red
        Me.aviso_version.ForeColor = System.Drawing.Color.White
        Me.aviso_version.Location = New System.Drawing.Point(39, 535)
        Me.aviso_version.Name = "aviso_version"
        Me.aviso_version.Size = New System.Drawing.Size(934, 13)
        Me.aviso_version.TabIndex = 71
        Me.aviso_version.Text = "Parte de las Opciones de esta ventana No estan hablilitadas porque usted no tiene " & _
            "permiso para Actualizar a esta version. Si desea utilizarlas Contrate la Asistenci" & _
            "a Tecnica Online y Mantenimiento."
        Me.aviso_version.Visible = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Gainsboro
        Me.Button5.Enabled = False
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Location = New System.Drawing.Point(14, 205)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(269, 25)
        Me.Button5.TabIndex = 72
        Me.Button5.Text = "Imprimir por Tipos de IVA  (Impr. Tickets)"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'listtick
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1020, 575)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.aviso_version)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.cliente)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.vendedor)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.ComboBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DataGrid4)
        Me.Controls.Add(Me.MC2)
        Me.Controls.Add(Me.fechalistados2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.fechalistados1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.MC1)
        Me.Controls.Add(Me.usuarioslistados)
        Me.Controls.Add(Me.Label1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "listtick"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Listado de Tickets y Ventas"
        CType(Me.DataGrid4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DataGrid4 As System.Windows.Forms.DataGridView
    Friend WithEvents MC2 As System.Windows.Forms.MonthCalendar
    Friend WithEvents fechalistados2 As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents fechalistados1 As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents MC1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents usuarioslistados As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents ToolStripStatusLabel1 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents totti As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents totvc As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel5 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents totvt As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel7 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents totvh As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel9 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents totv As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel11 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents totr As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel13 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents toti As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents vendedor As System.Windows.Forms.ComboBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents totvtc As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents cliente As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents aviso_version As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
End Class
