<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Importar_Familias_desde_Excel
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
		Me.I_ID11 = New System.Windows.Forms.TextBox()
		Me.Panel12 = New System.Windows.Forms.Panel()
		Me.Label28 = New System.Windows.Forms.Label()
		Me.I_ID10 = New System.Windows.Forms.TextBox()
		Me.Panel9 = New System.Windows.Forms.Panel()
		Me.Label22 = New System.Windows.Forms.Label()
		Me.I_ID8 = New System.Windows.Forms.TextBox()
		Me.I_ID6 = New System.Windows.Forms.TextBox()
		Me.Panel10 = New System.Windows.Forms.Panel()
		Me.Label26 = New System.Windows.Forms.Label()
		Me.I_ID9 = New System.Windows.Forms.TextBox()
		Me.Panel11 = New System.Windows.Forms.Panel()
		Me.Label27 = New System.Windows.Forms.Label()
		Me.Tabla = New System.Windows.Forms.Label()
		Me.BARRA = New System.Windows.Forms.Panel()
		Me.porctabla = New System.Windows.Forms.Label()
		Me.Label20 = New System.Windows.Forms.Label()
		Me.Label21 = New System.Windows.Forms.Label()
		Me.pb = New System.Windows.Forms.ProgressBar()
		Me.n_reg = New System.Windows.Forms.Label()
		Me.errores = New System.Windows.Forms.Panel()
		Me.ListBox1 = New System.Windows.Forms.ListBox()
		Me.Label23 = New System.Windows.Forms.Label()
		Me.Label13 = New System.Windows.Forms.Label()
		Me.Button3 = New System.Windows.Forms.Button()
		Me.Label11 = New System.Windows.Forms.Label()
		Me.I_ID7 = New System.Windows.Forms.TextBox()
		Me.Button2 = New System.Windows.Forms.Button()
		Me.datagridview1 = New System.Windows.Forms.DataGridView()
		Me.Button1 = New System.Windows.Forms.Button()
		Me.Panel8 = New System.Windows.Forms.Panel()
		Me.Label6 = New System.Windows.Forms.Label()
		Me.Button4 = New System.Windows.Forms.Button()
		Me.TextBox1 = New System.Windows.Forms.TextBox()
		Me.Label14 = New System.Windows.Forms.Label()
		Me.Label12 = New System.Windows.Forms.Label()
		Me.Label17 = New System.Windows.Forms.Label()
		Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
		Me.Panel7 = New System.Windows.Forms.Panel()
		Me.Label5 = New System.Windows.Forms.Label()
		Me.I_ID3 = New System.Windows.Forms.TextBox()
		Me.Panel5 = New System.Windows.Forms.Panel()
		Me.Label3 = New System.Windows.Forms.Label()
		Me.I_ID4 = New System.Windows.Forms.TextBox()
		Me.I_ID5 = New System.Windows.Forms.TextBox()
		Me.Panel6 = New System.Windows.Forms.Panel()
		Me.Label4 = New System.Windows.Forms.Label()
		Me.Panel4 = New System.Windows.Forms.Panel()
		Me.Label2 = New System.Windows.Forms.Label()
		Me.Panel2 = New System.Windows.Forms.Panel()
		Me.I_ID1 = New System.Windows.Forms.TextBox()
		Me.I_ID0 = New System.Windows.Forms.TextBox()
		Me.CheckBox2 = New System.Windows.Forms.CheckBox()
		Me.Panel3 = New System.Windows.Forms.Panel()
		Me.Label1 = New System.Windows.Forms.Label()
		Me.I_ID2 = New System.Windows.Forms.TextBox()
		Me.Label15 = New System.Windows.Forms.Label()
		Me.Panel1 = New System.Windows.Forms.Panel()
		Me.CheckBox3 = New System.Windows.Forms.CheckBox()
		Me.CheckBox4 = New System.Windows.Forms.CheckBox()
		Me.Button5 = New System.Windows.Forms.Button()
		Me.Label7 = New System.Windows.Forms.Label()
		Me.Label8 = New System.Windows.Forms.Label()
		Me.Panel12.SuspendLayout
		Me.Panel9.SuspendLayout
		Me.Panel10.SuspendLayout
		Me.Panel11.SuspendLayout
		Me.BARRA.SuspendLayout
		Me.errores.SuspendLayout
		CType(Me.datagridview1,System.ComponentModel.ISupportInitialize).BeginInit
		Me.Panel8.SuspendLayout
		Me.Panel7.SuspendLayout
		Me.Panel5.SuspendLayout
		Me.Panel6.SuspendLayout
		Me.Panel4.SuspendLayout
		Me.Panel2.SuspendLayout
		Me.Panel3.SuspendLayout
		Me.Panel1.SuspendLayout
		Me.SuspendLayout
		'
		'I_ID11
		'
		Me.I_ID11.Location = New System.Drawing.Point(194, 2)
		Me.I_ID11.Name = "I_ID11"
		Me.I_ID11.Size = New System.Drawing.Size(46, 20)
		Me.I_ID11.TabIndex = 2
		'
		'Panel12
		'
		Me.Panel12.Controls.Add(Me.Label28)
		Me.Panel12.Controls.Add(Me.I_ID11)
		Me.Panel12.Location = New System.Drawing.Point(280, 212)
		Me.Panel12.Name = "Panel12"
		Me.Panel12.Size = New System.Drawing.Size(255, 26)
		Me.Panel12.TabIndex = 197
		'
		'Label28
		'
		Me.Label28.AutoSize = true
		Me.Label28.BackColor = System.Drawing.Color.Transparent
		Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.Label28.ForeColor = System.Drawing.Color.Black
		Me.Label28.Location = New System.Drawing.Point(18, 6)
		Me.Label28.Name = "Label28"
		Me.Label28.Size = New System.Drawing.Size(24, 13)
		Me.Label28.TabIndex = 179
		Me.Label28.Text = "IVA"
		'
		'I_ID10
		'
		Me.I_ID10.Location = New System.Drawing.Point(194, 3)
		Me.I_ID10.Name = "I_ID10"
		Me.I_ID10.Size = New System.Drawing.Size(46, 20)
		Me.I_ID10.TabIndex = 2
		'
		'Panel9
		'
		Me.Panel9.Controls.Add(Me.Label22)
		Me.Panel9.Controls.Add(Me.I_ID8)
		Me.Panel9.Location = New System.Drawing.Point(280, 123)
		Me.Panel9.Name = "Panel9"
		Me.Panel9.Size = New System.Drawing.Size(255, 26)
		Me.Panel9.TabIndex = 194
		'
		'Label22
		'
		Me.Label22.AutoSize = true
		Me.Label22.BackColor = System.Drawing.Color.Transparent
		Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.Label22.ForeColor = System.Drawing.Color.Black
		Me.Label22.Location = New System.Drawing.Point(18, 5)
		Me.Label22.Name = "Label22"
		Me.Label22.Size = New System.Drawing.Size(36, 13)
		Me.Label22.TabIndex = 178
		Me.Label22.Text = "Grupo"
		'
		'I_ID8
		'
		Me.I_ID8.Location = New System.Drawing.Point(194, 2)
		Me.I_ID8.Name = "I_ID8"
		Me.I_ID8.Size = New System.Drawing.Size(46, 20)
		Me.I_ID8.TabIndex = 2
		'
		'I_ID6
		'
		Me.I_ID6.Location = New System.Drawing.Point(194, 4)
		Me.I_ID6.Name = "I_ID6"
		Me.I_ID6.Size = New System.Drawing.Size(46, 20)
		Me.I_ID6.TabIndex = 158
		'
		'Panel10
		'
		Me.Panel10.Controls.Add(Me.Label26)
		Me.Panel10.Controls.Add(Me.I_ID9)
		Me.Panel10.Location = New System.Drawing.Point(280, 153)
		Me.Panel10.Name = "Panel10"
		Me.Panel10.Size = New System.Drawing.Size(255, 26)
		Me.Panel10.TabIndex = 195
		'
		'Label26
		'
		Me.Label26.AutoSize = true
		Me.Label26.BackColor = System.Drawing.Color.Transparent
		Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.Label26.ForeColor = System.Drawing.Color.Black
		Me.Label26.Location = New System.Drawing.Point(18, 6)
		Me.Label26.Name = "Label26"
		Me.Label26.Size = New System.Drawing.Size(122, 13)
		Me.Label26.TabIndex = 178
		Me.Label26.Text = "Codigo_Barras_Especial"
		'
		'I_ID9
		'
		Me.I_ID9.Location = New System.Drawing.Point(194, 3)
		Me.I_ID9.Name = "I_ID9"
		Me.I_ID9.Size = New System.Drawing.Size(46, 20)
		Me.I_ID9.TabIndex = 2
		'
		'Panel11
		'
		Me.Panel11.Controls.Add(Me.Label27)
		Me.Panel11.Controls.Add(Me.I_ID10)
		Me.Panel11.Location = New System.Drawing.Point(280, 182)
		Me.Panel11.Name = "Panel11"
		Me.Panel11.Size = New System.Drawing.Size(255, 26)
		Me.Panel11.TabIndex = 196
		'
		'Label27
		'
		Me.Label27.AutoSize = true
		Me.Label27.BackColor = System.Drawing.Color.Transparent
		Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.Label27.ForeColor = System.Drawing.Color.Black
		Me.Label27.Location = New System.Drawing.Point(18, 7)
		Me.Label27.Name = "Label27"
		Me.Label27.Size = New System.Drawing.Size(124, 13)
		Me.Label27.TabIndex = 179
		Me.Label27.Text = "Mostrar_en_carta_virtual"
		'
		'Tabla
		'
		Me.Tabla.AutoSize = true
		Me.Tabla.BackColor = System.Drawing.Color.Transparent
		Me.Tabla.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.Tabla.ForeColor = System.Drawing.Color.Black
		Me.Tabla.Location = New System.Drawing.Point(134, 12)
		Me.Tabla.Name = "Tabla"
		Me.Tabla.Size = New System.Drawing.Size(15, 13)
		Me.Tabla.TabIndex = 60
		Me.Tabla.Text = "--"
		'
		'BARRA
		'
		Me.BARRA.Controls.Add(Me.Tabla)
		Me.BARRA.Controls.Add(Me.porctabla)
		Me.BARRA.Controls.Add(Me.Label20)
		Me.BARRA.Controls.Add(Me.Label21)
		Me.BARRA.Controls.Add(Me.pb)
		Me.BARRA.Location = New System.Drawing.Point(10, 522)
		Me.BARRA.Name = "BARRA"
		Me.BARRA.Size = New System.Drawing.Size(834, 43)
		Me.BARRA.TabIndex = 210
		Me.BARRA.Visible = false
		'
		'porctabla
		'
		Me.porctabla.BackColor = System.Drawing.Color.Transparent
		Me.porctabla.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.porctabla.ForeColor = System.Drawing.Color.Black
		Me.porctabla.Location = New System.Drawing.Point(749, 12)
		Me.porctabla.Name = "porctabla"
		Me.porctabla.Size = New System.Drawing.Size(53, 13)
		Me.porctabla.TabIndex = 59
		Me.porctabla.Text = "0"
		Me.porctabla.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Label20
		'
		Me.Label20.AutoSize = true
		Me.Label20.BackColor = System.Drawing.Color.Transparent
		Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.Label20.ForeColor = System.Drawing.Color.Black
		Me.Label20.Location = New System.Drawing.Point(800, 12)
		Me.Label20.Name = "Label20"
		Me.Label20.Size = New System.Drawing.Size(16, 13)
		Me.Label20.TabIndex = 58
		Me.Label20.Text = "%"
		'
		'Label21
		'
		Me.Label21.AutoSize = true
		Me.Label21.BackColor = System.Drawing.Color.Transparent
		Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.Label21.ForeColor = System.Drawing.Color.Black
		Me.Label21.Location = New System.Drawing.Point(3, 12)
		Me.Label21.Name = "Label21"
		Me.Label21.Size = New System.Drawing.Size(125, 13)
		Me.Label21.TabIndex = 57
		Me.Label21.Text = "Importando Registro:"
		'
		'pb
		'
		Me.pb.Location = New System.Drawing.Point(6, 30)
		Me.pb.Name = "pb"
		Me.pb.Size = New System.Drawing.Size(813, 10)
		Me.pb.TabIndex = 56
		'
		'n_reg
		'
		Me.n_reg.AutoSize = true
		Me.n_reg.Location = New System.Drawing.Point(988, 519)
		Me.n_reg.Name = "n_reg"
		Me.n_reg.Size = New System.Drawing.Size(13, 13)
		Me.n_reg.TabIndex = 209
		Me.n_reg.Text = "0"
		'
		'errores
		'
		Me.errores.Controls.Add(Me.ListBox1)
		Me.errores.Controls.Add(Me.Label23)
		Me.errores.Location = New System.Drawing.Point(738, 65)
		Me.errores.Name = "errores"
		Me.errores.Size = New System.Drawing.Size(267, 173)
		Me.errores.TabIndex = 211
		Me.errores.Visible = false
		'
		'ListBox1
		'
		Me.ListBox1.FormattingEnabled = true
		Me.ListBox1.Location = New System.Drawing.Point(6, 23)
		Me.ListBox1.Name = "ListBox1"
		Me.ListBox1.Size = New System.Drawing.Size(258, 147)
		Me.ListBox1.TabIndex = 1
		'
		'Label23
		'
		Me.Label23.AutoSize = true
		Me.Label23.Location = New System.Drawing.Point(3, 7)
		Me.Label23.Name = "Label23"
		Me.Label23.Size = New System.Drawing.Size(118, 13)
		Me.Label23.TabIndex = 0
		Me.Label23.Text = "Importaciones Erroneas"
		'
		'Label13
		'
		Me.Label13.Location = New System.Drawing.Point(862, 519)
		Me.Label13.Name = "Label13"
		Me.Label13.Size = New System.Drawing.Size(120, 13)
		Me.Label13.TabIndex = 208
		Me.Label13.Text = "Nº Registros:"
		Me.Label13.TextAlign = System.Drawing.ContentAlignment.MiddleRight
		'
		'Button3
		'
		Me.Button3.BackColor = System.Drawing.Color.Gainsboro
		Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer))
		Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
		Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
		Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.Button3.Location = New System.Drawing.Point(854, 588)
		Me.Button3.Name = "Button3"
		Me.Button3.Size = New System.Drawing.Size(154, 35)
		Me.Button3.TabIndex = 207
		Me.Button3.Text = "Cerrar"
		Me.Button3.UseVisualStyleBackColor = false
		'
		'Label11
		'
		Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.Label11.ForeColor = System.Drawing.Color.DarkRed
		Me.Label11.Location = New System.Drawing.Point(298, 35)
		Me.Label11.Name = "Label11"
		Me.Label11.Size = New System.Drawing.Size(250, 27)
		Me.Label11.TabIndex = 206
		Me.Label11.Text = "Las columnas empiezan por el Nº 0"
		'
		'I_ID7
		'
		Me.I_ID7.Location = New System.Drawing.Point(194, 3)
		Me.I_ID7.Name = "I_ID7"
		Me.I_ID7.Size = New System.Drawing.Size(46, 20)
		Me.I_ID7.TabIndex = 158
		'
		'Button2
		'
		Me.Button2.BackColor = System.Drawing.Color.Gainsboro
		Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer))
		Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
		Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
		Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.Button2.Location = New System.Drawing.Point(854, 546)
		Me.Button2.Name = "Button2"
		Me.Button2.Size = New System.Drawing.Size(154, 34)
		Me.Button2.TabIndex = 205
		Me.Button2.Text = "Importar"
		Me.Button2.UseVisualStyleBackColor = false
		'
		'datagridview1
		'
		DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.datagridview1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
		Me.datagridview1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
		DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
		DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
		DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
		Me.datagridview1.DefaultCellStyle = DataGridViewCellStyle2
		Me.datagridview1.Location = New System.Drawing.Point(8, 244)
		Me.datagridview1.Name = "datagridview1"
		DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
		DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
		DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
		DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
		DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
		DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
		Me.datagridview1.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
		Me.datagridview1.Size = New System.Drawing.Size(998, 272)
		Me.datagridview1.TabIndex = 203
		'
		'Button1
		'
		Me.Button1.BackColor = System.Drawing.Color.Gainsboro
		Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer))
		Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
		Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
		Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.Button1.Location = New System.Drawing.Point(850, 8)
		Me.Button1.Name = "Button1"
		Me.Button1.Size = New System.Drawing.Size(156, 23)
		Me.Button1.TabIndex = 202
		Me.Button1.Text = "Cargar Archivo Excel"
		Me.Button1.UseVisualStyleBackColor = false
		'
		'Panel8
		'
		Me.Panel8.Controls.Add(Me.Label6)
		Me.Panel8.Controls.Add(Me.I_ID7)
		Me.Panel8.Location = New System.Drawing.Point(280, 94)
		Me.Panel8.Name = "Panel8"
		Me.Panel8.Size = New System.Drawing.Size(255, 26)
		Me.Panel8.TabIndex = 193
		'
		'Label6
		'
		Me.Label6.AutoSize = true
		Me.Label6.BackColor = System.Drawing.Color.Transparent
		Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.Label6.ForeColor = System.Drawing.Color.Black
		Me.Label6.Location = New System.Drawing.Point(14, 4)
		Me.Label6.Name = "Label6"
		Me.Label6.Size = New System.Drawing.Size(47, 13)
		Me.Label6.TabIndex = 178
		Me.Label6.Text = "Posicion"
		'
		'Button4
		'
		Me.Button4.BackColor = System.Drawing.Color.Gainsboro
		Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer))
		Me.Button4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
		Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
		Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.Button4.Location = New System.Drawing.Point(696, 8)
		Me.Button4.Name = "Button4"
		Me.Button4.Size = New System.Drawing.Size(75, 23)
		Me.Button4.TabIndex = 185
		Me.Button4.Text = "Explorar"
		Me.Button4.UseVisualStyleBackColor = false
		'
		'TextBox1
		'
		Me.TextBox1.Location = New System.Drawing.Point(131, 10)
		Me.TextBox1.Name = "TextBox1"
		Me.TextBox1.Size = New System.Drawing.Size(559, 20)
		Me.TextBox1.TabIndex = 184
		'
		'Label14
		'
		Me.Label14.AutoSize = true
		Me.Label14.ForeColor = System.Drawing.Color.Black
		Me.Label14.Location = New System.Drawing.Point(5, 17)
		Me.Label14.Name = "Label14"
		Me.Label14.Size = New System.Drawing.Size(120, 13)
		Me.Label14.TabIndex = 183
		Me.Label14.Text = "Ruta  del archivo Excel:"
		'
		'Label12
		'
		Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.Label12.ForeColor = System.Drawing.Color.DarkRed
		Me.Label12.Location = New System.Drawing.Point(5, 573)
		Me.Label12.Name = "Label12"
		Me.Label12.Size = New System.Drawing.Size(843, 50)
		Me.Label12.TabIndex = 182
		Me.Label12.Text = "Es conveniente revisar los datos tras ser importados."
		'
		'Label17
		'
		Me.Label17.AutoSize = true
		Me.Label17.BackColor = System.Drawing.Color.Transparent
		Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.Label17.ForeColor = System.Drawing.Color.Black
		Me.Label17.Location = New System.Drawing.Point(11, 6)
		Me.Label17.Name = "Label17"
		Me.Label17.Size = New System.Drawing.Size(40, 13)
		Me.Label17.TabIndex = 176
		Me.Label17.Text = "Codigo"
		'
		'OpenFileDialog1
		'
		Me.OpenFileDialog1.FileName = "OpenFileDialog1"
		'
		'Panel7
		'
		Me.Panel7.Controls.Add(Me.Label5)
		Me.Panel7.Controls.Add(Me.I_ID6)
		Me.Panel7.Location = New System.Drawing.Point(280, 65)
		Me.Panel7.Name = "Panel7"
		Me.Panel7.Size = New System.Drawing.Size(255, 26)
		Me.Panel7.TabIndex = 192
		'
		'Label5
		'
		Me.Label5.AutoSize = true
		Me.Label5.BackColor = System.Drawing.Color.Transparent
		Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.Label5.ForeColor = System.Drawing.Color.Black
		Me.Label5.Location = New System.Drawing.Point(14, 6)
		Me.Label5.Name = "Label5"
		Me.Label5.Size = New System.Drawing.Size(73, 13)
		Me.Label5.TabIndex = 178
		Me.Label5.Text = "Precio_S_IVA"
		'
		'I_ID3
		'
		Me.I_ID3.Location = New System.Drawing.Point(194, 3)
		Me.I_ID3.Name = "I_ID3"
		Me.I_ID3.Size = New System.Drawing.Size(46, 20)
		Me.I_ID3.TabIndex = 3
		'
		'Panel5
		'
		Me.Panel5.Controls.Add(Me.Label3)
		Me.Panel5.Controls.Add(Me.I_ID4)
		Me.Panel5.Location = New System.Drawing.Point(10, 182)
		Me.Panel5.Name = "Panel5"
		Me.Panel5.Size = New System.Drawing.Size(255, 26)
		Me.Panel5.TabIndex = 190
		'
		'Label3
		'
		Me.Label3.AutoSize = true
		Me.Label3.BackColor = System.Drawing.Color.Transparent
		Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.Label3.ForeColor = System.Drawing.Color.Black
		Me.Label3.Location = New System.Drawing.Point(11, 7)
		Me.Label3.Name = "Label3"
		Me.Label3.Size = New System.Drawing.Size(66, 13)
		Me.Label3.TabIndex = 178
		Me.Label3.Text = "Cobro Unico"
		'
		'I_ID4
		'
		Me.I_ID4.Location = New System.Drawing.Point(194, 1)
		Me.I_ID4.Name = "I_ID4"
		Me.I_ID4.Size = New System.Drawing.Size(46, 20)
		Me.I_ID4.TabIndex = 4
		'
		'I_ID5
		'
		Me.I_ID5.Location = New System.Drawing.Point(194, 2)
		Me.I_ID5.Name = "I_ID5"
		Me.I_ID5.Size = New System.Drawing.Size(46, 20)
		Me.I_ID5.TabIndex = 2
		'
		'Panel6
		'
		Me.Panel6.Controls.Add(Me.Label4)
		Me.Panel6.Controls.Add(Me.I_ID5)
		Me.Panel6.Location = New System.Drawing.Point(10, 212)
		Me.Panel6.Name = "Panel6"
		Me.Panel6.Size = New System.Drawing.Size(255, 26)
		Me.Panel6.TabIndex = 191
		'
		'Label4
		'
		Me.Label4.AutoSize = true
		Me.Label4.BackColor = System.Drawing.Color.Transparent
		Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.Label4.ForeColor = System.Drawing.Color.Black
		Me.Label4.Location = New System.Drawing.Point(14, 5)
		Me.Label4.Name = "Label4"
		Me.Label4.Size = New System.Drawing.Size(73, 13)
		Me.Label4.TabIndex = 178
		Me.Label4.Text = "Precio_C_IVA"
		'
		'Panel4
		'
		Me.Panel4.Controls.Add(Me.Label2)
		Me.Panel4.Controls.Add(Me.I_ID3)
		Me.Panel4.Location = New System.Drawing.Point(10, 153)
		Me.Panel4.Name = "Panel4"
		Me.Panel4.Size = New System.Drawing.Size(255, 26)
		Me.Panel4.TabIndex = 189
		'
		'Label2
		'
		Me.Label2.AutoSize = true
		Me.Label2.BackColor = System.Drawing.Color.Transparent
		Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.Label2.ForeColor = System.Drawing.Color.Black
		Me.Label2.Location = New System.Drawing.Point(11, 5)
		Me.Label2.Name = "Label2"
		Me.Label2.Size = New System.Drawing.Size(40, 13)
		Me.Label2.TabIndex = 212
		Me.Label2.Text = "Pagina"
		'
		'Panel2
		'
		Me.Panel2.Controls.Add(Me.I_ID1)
		Me.Panel2.Controls.Add(Me.Label17)
		Me.Panel2.Location = New System.Drawing.Point(10, 94)
		Me.Panel2.Name = "Panel2"
		Me.Panel2.Size = New System.Drawing.Size(255, 26)
		Me.Panel2.TabIndex = 187
		'
		'I_ID1
		'
		Me.I_ID1.Location = New System.Drawing.Point(194, 3)
		Me.I_ID1.Name = "I_ID1"
		Me.I_ID1.Size = New System.Drawing.Size(46, 20)
		Me.I_ID1.TabIndex = 2
		'
		'I_ID0
		'
		Me.I_ID0.Location = New System.Drawing.Point(194, 3)
		Me.I_ID0.Name = "I_ID0"
		Me.I_ID0.Size = New System.Drawing.Size(46, 20)
		Me.I_ID0.TabIndex = 1
		'
		'CheckBox2
		'
		Me.CheckBox2.AutoSize = true
		Me.CheckBox2.Checked = true
		Me.CheckBox2.CheckState = System.Windows.Forms.CheckState.Checked
		Me.CheckBox2.Location = New System.Drawing.Point(14, 6)
		Me.CheckBox2.Name = "CheckBox2"
		Me.CheckBox2.Size = New System.Drawing.Size(103, 17)
		Me.CheckBox2.TabIndex = 0
		Me.CheckBox2.Text = "Autoincrementar"
		Me.CheckBox2.UseVisualStyleBackColor = true
		'
		'Panel3
		'
		Me.Panel3.Controls.Add(Me.Label1)
		Me.Panel3.Controls.Add(Me.I_ID2)
		Me.Panel3.Location = New System.Drawing.Point(10, 123)
		Me.Panel3.Name = "Panel3"
		Me.Panel3.Size = New System.Drawing.Size(255, 26)
		Me.Panel3.TabIndex = 188
		'
		'Label1
		'
		Me.Label1.AutoSize = true
		Me.Label1.BackColor = System.Drawing.Color.Transparent
		Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.Label1.ForeColor = System.Drawing.Color.Black
		Me.Label1.Location = New System.Drawing.Point(11, 6)
		Me.Label1.Name = "Label1"
		Me.Label1.Size = New System.Drawing.Size(63, 13)
		Me.Label1.TabIndex = 177
		Me.Label1.Text = "Descripcion"
		'
		'I_ID2
		'
		Me.I_ID2.Location = New System.Drawing.Point(194, 4)
		Me.I_ID2.Name = "I_ID2"
		Me.I_ID2.Size = New System.Drawing.Size(46, 20)
		Me.I_ID2.TabIndex = 2
		'
		'Label15
		'
		Me.Label15.AutoSize = true
		Me.Label15.Location = New System.Drawing.Point(151, 42)
		Me.Label15.Name = "Label15"
		Me.Label15.Size = New System.Drawing.Size(122, 13)
		Me.Label15.TabIndex = 164
		Me.Label15.Text = "Enlazar con Columna Nº"
		'
		'Panel1
		'
		Me.Panel1.Controls.Add(Me.I_ID0)
		Me.Panel1.Controls.Add(Me.CheckBox2)
		Me.Panel1.Location = New System.Drawing.Point(10, 65)
		Me.Panel1.Name = "Panel1"
		Me.Panel1.Size = New System.Drawing.Size(255, 26)
		Me.Panel1.TabIndex = 186
		'
		'CheckBox3
		'
		Me.CheckBox3.AutoSize = true
		Me.CheckBox3.Location = New System.Drawing.Point(577, 218)
		Me.CheckBox3.Name = "CheckBox3"
		Me.CheckBox3.Size = New System.Drawing.Size(133, 17)
		Me.CheckBox3.TabIndex = 363
		Me.CheckBox3.Text = "Vaciar Familias previas"
		Me.CheckBox3.UseVisualStyleBackColor = true
		'
		'CheckBox4
		'
		Me.CheckBox4.AutoSize = true
		Me.CheckBox4.Location = New System.Drawing.Point(577, 198)
		Me.CheckBox4.Name = "CheckBox4"
		Me.CheckBox4.Size = New System.Drawing.Size(130, 17)
		Me.CheckBox4.TabIndex = 362
		Me.CheckBox4.Text = "Columnas Correlativas"
		Me.CheckBox4.UseVisualStyleBackColor = true
		'
		'Button5
		'
		Me.Button5.BackColor = System.Drawing.Color.Gainsboro
		Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer), CType(CType(64,Byte),Integer))
		Me.Button5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
		Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
		Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
		Me.Button5.Location = New System.Drawing.Point(979, 36)
		Me.Button5.Name = "Button5"
		Me.Button5.Size = New System.Drawing.Size(27, 23)
		Me.Button5.TabIndex = 364
		Me.Button5.Text = "?"
		Me.Button5.UseVisualStyleBackColor = false
		'
		'Label7
		'
		Me.Label7.AutoSize = true
		Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.Label7.ForeColor = System.Drawing.Color.DimGray
		Me.Label7.Location = New System.Drawing.Point(782, 38)
		Me.Label7.Name = "Label7"
		Me.Label7.Size = New System.Drawing.Size(191, 24)
		Me.Label7.TabIndex = 420
		Me.Label7.Text = "Requiere tener instalado: Office 2007 (32 bits)"&Global.Microsoft.VisualBasic.ChrW(13)&Global.Microsoft.VisualBasic.ChrW(10)&"                  "&
    "                          Office 2010 (64 bits)"
		Me.Label7.TextAlign = System.Drawing.ContentAlignment.TopRight
		'
		'Label8
		'
		Me.Label8.AutoSize = true
		Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0,Byte))
		Me.Label8.ForeColor = System.Drawing.Color.DimGray
		Me.Label8.Location = New System.Drawing.Point(571, 38)
		Me.Label8.Name = "Label8"
		Me.Label8.Size = New System.Drawing.Size(122, 12)
		Me.Label8.TabIndex = 419
		Me.Label8.Text = "Libro de Excel 97-2003 ( .xls)"
		'
		'Importar_Familias_desde_Excel
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6!, 13!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.White
		Me.ClientSize = New System.Drawing.Size(1013, 630)
		Me.Controls.Add(Me.Label7)
		Me.Controls.Add(Me.Label8)
		Me.Controls.Add(Me.Button5)
		Me.Controls.Add(Me.CheckBox3)
		Me.Controls.Add(Me.CheckBox4)
		Me.Controls.Add(Me.Panel12)
		Me.Controls.Add(Me.Panel9)
		Me.Controls.Add(Me.Panel10)
		Me.Controls.Add(Me.Panel11)
		Me.Controls.Add(Me.BARRA)
		Me.Controls.Add(Me.n_reg)
		Me.Controls.Add(Me.errores)
		Me.Controls.Add(Me.Label13)
		Me.Controls.Add(Me.Button3)
		Me.Controls.Add(Me.Label11)
		Me.Controls.Add(Me.Button2)
		Me.Controls.Add(Me.datagridview1)
		Me.Controls.Add(Me.Button1)
		Me.Controls.Add(Me.Panel8)
		Me.Controls.Add(Me.Button4)
		Me.Controls.Add(Me.TextBox1)
		Me.Controls.Add(Me.Label14)
		Me.Controls.Add(Me.Label12)
		Me.Controls.Add(Me.Panel7)
		Me.Controls.Add(Me.Panel5)
		Me.Controls.Add(Me.Panel6)
		Me.Controls.Add(Me.Panel4)
		Me.Controls.Add(Me.Panel2)
		Me.Controls.Add(Me.Panel3)
		Me.Controls.Add(Me.Label15)
		Me.Controls.Add(Me.Panel1)
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
		Me.Name = "Importar_Familias_desde_Excel"
		Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
		Me.Text = "     Importar Familias desde Excel"
		Me.Panel12.ResumeLayout(false)
		Me.Panel12.PerformLayout
		Me.Panel9.ResumeLayout(false)
		Me.Panel9.PerformLayout
		Me.Panel10.ResumeLayout(false)
		Me.Panel10.PerformLayout
		Me.Panel11.ResumeLayout(false)
		Me.Panel11.PerformLayout
		Me.BARRA.ResumeLayout(false)
		Me.BARRA.PerformLayout
		Me.errores.ResumeLayout(false)
		Me.errores.PerformLayout
		CType(Me.datagridview1,System.ComponentModel.ISupportInitialize).EndInit
		Me.Panel8.ResumeLayout(false)
		Me.Panel8.PerformLayout
		Me.Panel7.ResumeLayout(false)
		Me.Panel7.PerformLayout
		Me.Panel5.ResumeLayout(false)
		Me.Panel5.PerformLayout
		Me.Panel6.ResumeLayout(false)
		Me.Panel6.PerformLayout
		Me.Panel4.ResumeLayout(false)
		Me.Panel4.PerformLayout
		Me.Panel2.ResumeLayout(false)
		Me.Panel2.PerformLayout
		Me.Panel3.ResumeLayout(false)
		Me.Panel3.PerformLayout
		Me.Panel1.ResumeLayout(false)
		Me.Panel1.PerformLayout
		Me.ResumeLayout(false)
		Me.PerformLayout

End Sub
    Friend WithEvents I_ID11 As System.Windows.Forms.TextBox
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents I_ID10 As System.Windows.Forms.TextBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents I_ID8 As System.Windows.Forms.TextBox
    Friend WithEvents I_ID6 As System.Windows.Forms.TextBox
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents I_ID9 As System.Windows.Forms.TextBox
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Tabla As System.Windows.Forms.Label
    Friend WithEvents BARRA As System.Windows.Forms.Panel
    Friend WithEvents porctabla As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents pb As System.Windows.Forms.ProgressBar
    Friend WithEvents n_reg As System.Windows.Forms.Label
    Friend WithEvents errores As System.Windows.Forms.Panel
    Friend WithEvents ListBox1 As System.Windows.Forms.ListBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents I_ID7 As System.Windows.Forms.TextBox
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents datagridview1 As System.Windows.Forms.DataGridView
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents I_ID3 As System.Windows.Forms.TextBox
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents I_ID4 As System.Windows.Forms.TextBox
    Friend WithEvents I_ID5 As System.Windows.Forms.TextBox
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents I_ID1 As System.Windows.Forms.TextBox
    Friend WithEvents I_ID0 As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents I_ID2 As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
End Class
