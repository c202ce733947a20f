<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class alta_Factura_cliente_gestion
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(alta_Factura_cliente_gestion))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.total_con = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.MC2 = New System.Windows.Forms.MonthCalendar()
        Me.MC1 = New System.Windows.Forms.MonthCalendar()
        Me.total_sin = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.DataGrid4 = New System.Windows.Forms.DataGridView()
        Me.portes = New System.Windows.Forms.TextBox()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.albaran_valorado = New System.Windows.Forms.TextBox()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.detalles_envio = New System.Windows.Forms.TextBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.condiciones = New System.Windows.Forms.TextBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.observaciones = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.expedicion = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.referencia_del_pedido = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.fechalistados2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.fechalistados1 = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label26 = New System.Windows.Forms.Label()
        Me.F_PAGO = New System.Windows.Forms.ComboBox()
        Me.COD_F_PAGO = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.loc = New System.Windows.Forms.ComboBox()
        Me.cod_loc = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.simbolo_divisa = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.prove = New System.Windows.Forms.ComboBox()
        Me.cod_prove = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cod_pedido = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.COD_DIV = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.div = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Panel1.SuspendLayout()
        CType(Me.DataGrid4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button11)
        Me.Panel1.Controls.Add(Me.Button10)
        Me.Panel1.Controls.Add(Me.Button5)
        Me.Panel1.Controls.Add(Me.Button6)
        Me.Panel1.Controls.Add(Me.Button7)
        Me.Panel1.Enabled = False
        Me.Panel1.Location = New System.Drawing.Point(8, 256)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(249, 38)
        Me.Panel1.TabIndex = 269
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.Gainsboro
        Me.Button11.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button11.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(213, 5)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(30, 30)
        Me.Button11.TabIndex = 111
        Me.Button11.Text = "F"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.Gainsboro
        Me.Button10.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(169, 5)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(30, 30)
        Me.Button10.TabIndex = 110
        Me.Button10.Text = "A"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Gainsboro
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(76, 6)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(30, 30)
        Me.Button5.TabIndex = 109
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Gainsboro
        Me.Button6.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.Location = New System.Drawing.Point(40, 6)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(30, 30)
        Me.Button6.TabIndex = 108
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Gainsboro
        Me.Button7.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.Location = New System.Drawing.Point(4, 6)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(30, 30)
        Me.Button7.TabIndex = 107
        Me.Button7.UseVisualStyleBackColor = False
        '
        'total_con
        '
        Me.total_con.Location = New System.Drawing.Point(572, 264)
        Me.total_con.Name = "total_con"
        Me.total_con.Size = New System.Drawing.Size(57, 20)
        Me.total_con.TabIndex = 268
        Me.total_con.Text = "0,00"
        Me.total_con.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.total_con.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(486, 267)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(86, 13)
        Me.Label18.TabIndex = 267
        Me.Label18.Text = "Importe con IVA:"
        Me.Label18.Visible = False
        '
        'MC2
        '
        Me.MC2.Location = New System.Drawing.Point(4, 303)
        Me.MC2.Name = "MC2"
        Me.MC2.TabIndex = 246
        Me.MC2.Visible = False
        '
        'MC1
        '
        Me.MC1.Location = New System.Drawing.Point(8, 14)
        Me.MC1.Name = "MC1"
        Me.MC1.TabIndex = 243
        Me.MC1.Visible = False
        '
        'total_sin
        '
        Me.total_sin.Location = New System.Drawing.Point(417, 264)
        Me.total_sin.Name = "total_sin"
        Me.total_sin.Size = New System.Drawing.Size(57, 20)
        Me.total_sin.TabIndex = 266
        Me.total_sin.Text = "0,00"
        Me.total_sin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(337, 267)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(81, 13)
        Me.Label17.TabIndex = 265
        Me.Label17.Text = "Importe sin IVA:"
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Gainsboro
        Me.Button9.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Location = New System.Drawing.Point(8, 539)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(135, 29)
        Me.Button9.TabIndex = 264
        Me.Button9.Text = "Guardar"
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Gainsboro
        Me.Button8.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Location = New System.Drawing.Point(496, 539)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(135, 29)
        Me.Button8.TabIndex = 263
        Me.Button8.Text = "Cerrar"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'DataGrid4
        '
        Me.DataGrid4.AllowUserToAddRows = False
        Me.DataGrid4.AllowUserToDeleteRows = False
        Me.DataGrid4.AllowUserToOrderColumns = True
        Me.DataGrid4.BackgroundColor = System.Drawing.Color.White
        Me.DataGrid4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGrid4.Location = New System.Drawing.Point(8, 294)
        Me.DataGrid4.Name = "DataGrid4"
        Me.DataGrid4.ReadOnly = True
        Me.DataGrid4.Size = New System.Drawing.Size(623, 239)
        Me.DataGrid4.TabIndex = 262
        '
        'portes
        '
        Me.portes.Location = New System.Drawing.Point(280, 238)
        Me.portes.MaxLength = 20
        Me.portes.Name = "portes"
        Me.portes.Size = New System.Drawing.Size(122, 20)
        Me.portes.TabIndex = 261
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(185, 241)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(40, 13)
        Me.Label16.TabIndex = 260
        Me.Label16.Text = "Portes:"
        '
        'albaran_valorado
        '
        Me.albaran_valorado.Location = New System.Drawing.Point(507, 238)
        Me.albaran_valorado.MaxLength = 20
        Me.albaran_valorado.Name = "albaran_valorado"
        Me.albaran_valorado.Size = New System.Drawing.Size(122, 20)
        Me.albaran_valorado.TabIndex = 259
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(414, 241)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(91, 13)
        Me.Label15.TabIndex = 258
        Me.Label15.Text = "Albaran Valorado:"
        '
        'detalles_envio
        '
        Me.detalles_envio.Location = New System.Drawing.Point(280, 212)
        Me.detalles_envio.MaxLength = 100
        Me.detalles_envio.Name = "detalles_envio"
        Me.detalles_envio.Size = New System.Drawing.Size(349, 20)
        Me.detalles_envio.TabIndex = 257
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(185, 215)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(78, 13)
        Me.Label14.TabIndex = 256
        Me.Label14.Text = "Detalles Envio:"
        '
        'condiciones
        '
        Me.condiciones.Location = New System.Drawing.Point(280, 186)
        Me.condiciones.MaxLength = 100
        Me.condiciones.Name = "condiciones"
        Me.condiciones.Size = New System.Drawing.Size(349, 20)
        Me.condiciones.TabIndex = 255
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(185, 189)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 13)
        Me.Label9.TabIndex = 254
        Me.Label9.Text = "Condiciones:"
        '
        'observaciones
        '
        Me.observaciones.Location = New System.Drawing.Point(280, 160)
        Me.observaciones.MaxLength = 100
        Me.observaciones.Name = "observaciones"
        Me.observaciones.Size = New System.Drawing.Size(349, 20)
        Me.observaciones.TabIndex = 253
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(185, 163)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(81, 13)
        Me.Label8.TabIndex = 252
        Me.Label8.Text = "Observaciones:"
        '
        'expedicion
        '
        Me.expedicion.Location = New System.Drawing.Point(280, 134)
        Me.expedicion.MaxLength = 40
        Me.expedicion.Name = "expedicion"
        Me.expedicion.Size = New System.Drawing.Size(349, 20)
        Me.expedicion.TabIndex = 251
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(185, 137)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 13)
        Me.Label7.TabIndex = 250
        Me.Label7.Text = "Expedicion:"
        '
        'referencia_del_pedido
        '
        Me.referencia_del_pedido.Location = New System.Drawing.Point(280, 108)
        Me.referencia_del_pedido.MaxLength = 40
        Me.referencia_del_pedido.Name = "referencia_del_pedido"
        Me.referencia_del_pedido.Size = New System.Drawing.Size(276, 20)
        Me.referencia_del_pedido.TabIndex = 249
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(185, 111)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 13)
        Me.Label6.TabIndex = 248
        Me.Label6.Text = "Ref. Pedido:"
        '
        'fechalistados2
        '
        Me.fechalistados2.Location = New System.Drawing.Point(11, 238)
        Me.fechalistados2.Name = "fechalistados2"
        Me.fechalistados2.Size = New System.Drawing.Size(93, 20)
        Me.fechalistados2.TabIndex = 245
        Me.fechalistados2.Text = "1999/01/01"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(8, 222)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 13)
        Me.Label5.TabIndex = 247
        Me.Label5.Text = "Fecha Envio:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(6, 178)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 13)
        Me.Label4.TabIndex = 244
        Me.Label4.Text = "Fecha Pedido:"
        '
        'fechalistados1
        '
        Me.fechalistados1.Location = New System.Drawing.Point(9, 194)
        Me.fechalistados1.Name = "fechalistados1"
        Me.fechalistados1.Size = New System.Drawing.Size(93, 20)
        Me.fechalistados1.TabIndex = 242
        Me.fechalistados1.Text = "1999/01/01"
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gainsboro
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(560, 56)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(22, 22)
        Me.Button4.TabIndex = 241
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(329, 60)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(82, 13)
        Me.Label26.TabIndex = 240
        Me.Label26.Text = "Forma de Pago:"
        '
        'F_PAGO
        '
        Me.F_PAGO.FormattingEnabled = True
        Me.F_PAGO.Items.AddRange(New Object() {"Seleccione Pais"})
        Me.F_PAGO.Location = New System.Drawing.Point(417, 56)
        Me.F_PAGO.Name = "F_PAGO"
        Me.F_PAGO.Size = New System.Drawing.Size(139, 21)
        Me.F_PAGO.TabIndex = 239
        Me.F_PAGO.Text = "Seleccione Forma de Pago"
        '
        'COD_F_PAGO
        '
        Me.COD_F_PAGO.Location = New System.Drawing.Point(280, 56)
        Me.COD_F_PAGO.MaxLength = 4
        Me.COD_F_PAGO.Name = "COD_F_PAGO"
        Me.COD_F_PAGO.Size = New System.Drawing.Size(39, 20)
        Me.COD_F_PAGO.TabIndex = 238
        Me.COD_F_PAGO.Text = "0000"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(185, 59)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(83, 13)
        Me.Label27.TabIndex = 237
        Me.Label27.Text = "Codigo F. Pago:"
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gainsboro
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(560, 82)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(22, 22)
        Me.Button2.TabIndex = 236
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(329, 85)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 235
        Me.Label2.Text = "Local Destino:"
        '
        'loc
        '
        Me.loc.FormattingEnabled = True
        Me.loc.Items.AddRange(New Object() {"Seleccione Pais"})
        Me.loc.Location = New System.Drawing.Point(417, 81)
        Me.loc.Name = "loc"
        Me.loc.Size = New System.Drawing.Size(137, 21)
        Me.loc.TabIndex = 234
        Me.loc.Text = "Seleccione Local"
        '
        'cod_loc
        '
        Me.cod_loc.Location = New System.Drawing.Point(280, 82)
        Me.cod_loc.MaxLength = 4
        Me.cod_loc.Name = "cod_loc"
        Me.cod_loc.Size = New System.Drawing.Size(39, 20)
        Me.cod_loc.TabIndex = 233
        Me.cod_loc.Text = "0000"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(185, 85)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 13)
        Me.Label3.TabIndex = 232
        Me.Label3.Text = "Codigo Local:"
        '
        'simbolo_divisa
        '
        Me.simbolo_divisa.AutoSize = True
        Me.simbolo_divisa.Location = New System.Drawing.Point(585, 34)
        Me.simbolo_divisa.Name = "simbolo_divisa"
        Me.simbolo_divisa.Size = New System.Drawing.Size(10, 13)
        Me.simbolo_divisa.TabIndex = 231
        Me.simbolo_divisa.Text = "-"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gainsboro
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(560, 30)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(22, 22)
        Me.Button3.TabIndex = 230
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(329, 33)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(39, 13)
        Me.Label12.TabIndex = 229
        Me.Label12.Text = "Divisa:"
        '
        'prove
        '
        Me.prove.FormattingEnabled = True
        Me.prove.Items.AddRange(New Object() {"Seleccione Pais"})
        Me.prove.Location = New System.Drawing.Point(417, 3)
        Me.prove.Name = "prove"
        Me.prove.Size = New System.Drawing.Size(184, 21)
        Me.prove.TabIndex = 223
        Me.prove.Text = "Seleccione Cliente"
        '
        'cod_prove
        '
        Me.cod_prove.Location = New System.Drawing.Point(280, 4)
        Me.cod_prove.MaxLength = 6
        Me.cod_prove.Name = "cod_prove"
        Me.cod_prove.Size = New System.Drawing.Size(43, 20)
        Me.cod_prove.TabIndex = 222
        Me.cod_prove.Text = "0"
        Me.cod_prove.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(183, 7)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(78, 13)
        Me.Label11.TabIndex = 221
        Me.Label11.Text = "Codigo Cliente:"
        '
        'cod_pedido
        '
        Me.cod_pedido.Location = New System.Drawing.Point(70, 4)
        Me.cod_pedido.Name = "cod_pedido"
        Me.cod_pedido.Size = New System.Drawing.Size(38, 20)
        Me.cod_pedido.TabIndex = 220
        Me.cod_pedido.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(9, 7)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 13)
        Me.Label1.TabIndex = 219
        Me.Label1.Text = "Pedido Nº"
        '
        'COD_DIV
        '
        Me.COD_DIV.Location = New System.Drawing.Point(280, 30)
        Me.COD_DIV.MaxLength = 4
        Me.COD_DIV.Name = "COD_DIV"
        Me.COD_DIV.Size = New System.Drawing.Size(39, 20)
        Me.COD_DIV.TabIndex = 227
        Me.COD_DIV.Text = "0000"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(185, 33)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(75, 13)
        Me.Label13.TabIndex = 226
        Me.Label13.Text = "Codigo Divisa:"
        '
        'div
        '
        Me.div.FormattingEnabled = True
        Me.div.Items.AddRange(New Object() {"Seleccione Pais"})
        Me.div.Location = New System.Drawing.Point(417, 29)
        Me.div.Name = "div"
        Me.div.Size = New System.Drawing.Size(137, 21)
        Me.div.TabIndex = 228
        Me.div.Text = "Seleccione Divisa"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gainsboro
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(607, 3)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(22, 22)
        Me.Button1.TabIndex = 225
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(329, 8)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(42, 13)
        Me.Label10.TabIndex = 224
        Me.Label10.Text = "Cliente:"
        '
        'alta_Factura_cliente_gestion
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(644, 582)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.total_con)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.MC2)
        Me.Controls.Add(Me.MC1)
        Me.Controls.Add(Me.total_sin)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.DataGrid4)
        Me.Controls.Add(Me.portes)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.albaran_valorado)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.detalles_envio)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.condiciones)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.observaciones)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.expedicion)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.referencia_del_pedido)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.fechalistados2)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.fechalistados1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.F_PAGO)
        Me.Controls.Add(Me.COD_F_PAGO)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.loc)
        Me.Controls.Add(Me.cod_loc)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.simbolo_divisa)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.prove)
        Me.Controls.Add(Me.cod_prove)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.cod_pedido)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.COD_DIV)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.div)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label10)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "alta_Factura_cliente_gestion"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Alta Factura Cliente Gestion"
        Me.Panel1.ResumeLayout(False)
        CType(Me.DataGrid4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents total_con As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents MC2 As System.Windows.Forms.MonthCalendar
    Friend WithEvents MC1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents total_sin As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents DataGrid4 As System.Windows.Forms.DataGridView
    Friend WithEvents portes As System.Windows.Forms.TextBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents albaran_valorado As System.Windows.Forms.TextBox
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents detalles_envio As System.Windows.Forms.TextBox
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents condiciones As System.Windows.Forms.TextBox
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents observaciones As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents expedicion As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents referencia_del_pedido As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents fechalistados2 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents fechalistados1 As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents F_PAGO As System.Windows.Forms.ComboBox
    Friend WithEvents COD_F_PAGO As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents loc As System.Windows.Forms.ComboBox
    Friend WithEvents cod_loc As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents simbolo_divisa As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Public WithEvents prove As System.Windows.Forms.ComboBox
    Friend WithEvents cod_prove As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents cod_pedido As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents COD_DIV As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents div As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
End Class
