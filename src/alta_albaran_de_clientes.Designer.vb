<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class alta_albaran_de_clientes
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(alta_albaran_de_clientes))
        Me.MC1 = New System.Windows.Forms.MonthCalendar()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.serie = New System.Windows.Forms.ComboBox()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.tarifa = New System.Windows.Forms.ComboBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.total_con = New System.Windows.Forms.TextBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.total_sin = New System.Windows.Forms.TextBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.MC2 = New System.Windows.Forms.MonthCalendar()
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
        Me.Label26 = New System.Windows.Forms.Label()
        Me.F_PAGO = New System.Windows.Forms.ComboBox()
        Me.COD_F_PAGO = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.loc = New System.Windows.Forms.ComboBox()
        Me.cod_loc = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.simbolo_divisa = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.prove = New System.Windows.Forms.ComboBox()
        Me.cod_prove = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.cod_pedido = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.COD_DIV = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.div = New System.Windows.Forms.ComboBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        CType(Me.DataGrid4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'MC1
        '
        Me.MC1.Location = New System.Drawing.Point(6, 37)
        Me.MC1.Name = "MC1"
        Me.MC1.TabIndex = 298
        Me.MC1.Visible = False
        '
        'serie
        '
        Me.serie.FormattingEnabled = True
        Me.serie.Items.AddRange(New Object() {"0", "1", "2", "3", "4", "5", "6", "7", "8", "9"})
        Me.serie.Location = New System.Drawing.Point(72, 37)
        Me.serie.Name = "serie"
        Me.serie.Size = New System.Drawing.Size(52, 21)
        Me.serie.TabIndex = 328
        Me.serie.Text = "1"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.BackColor = System.Drawing.Color.Transparent
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(11, 40)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(31, 13)
        Me.Label20.TabIndex = 327
        Me.Label20.Text = "Serie"
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(187, 119)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(91, 13)
        Me.Label19.TabIndex = 326
        Me.Label19.Text = "Tarifa por defecto"
        '
        'tarifa
        '
        Me.tarifa.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tarifa.FormattingEnabled = True
        Me.tarifa.Items.AddRange(New Object() {"Por Defecto", "Tarifa 1", "Tarifa 2", "Tarifa 3", "Tarifa 4", "Tarifa 5", "Tarifa 6", "Tarifa 7", "Tarifa 8", "Tarifa 9"})
        Me.tarifa.Location = New System.Drawing.Point(282, 115)
        Me.tarifa.Name = "tarifa"
        Me.tarifa.Size = New System.Drawing.Size(137, 20)
        Me.tarifa.TabIndex = 325
        Me.tarifa.Text = "Por Defecto"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button11)
        Me.Panel1.Controls.Add(Me.Button10)
        Me.Panel1.Controls.Add(Me.Button5)
        Me.Panel1.Controls.Add(Me.Button6)
        Me.Panel1.Controls.Add(Me.Button7)
        Me.Panel1.Enabled = False
        Me.Panel1.Location = New System.Drawing.Point(10, 291)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(249, 38)
        Me.Panel1.TabIndex = 324
        '
        'Button11
        '
        Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button11.Location = New System.Drawing.Point(213, 5)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(30, 30)
        Me.Button11.TabIndex = 111
        Me.Button11.Text = "F"
        Me.Button11.UseVisualStyleBackColor = True
        '
        'Button10
        '
        Me.Button10.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button10.Location = New System.Drawing.Point(169, 5)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(30, 30)
        Me.Button10.TabIndex = 110
        Me.Button10.Text = "A"
        Me.Button10.UseVisualStyleBackColor = True
        '
        'total_con
        '
        Me.total_con.Location = New System.Drawing.Point(574, 295)
        Me.total_con.Name = "total_con"
        Me.total_con.Size = New System.Drawing.Size(57, 20)
        Me.total_con.TabIndex = 323
        Me.total_con.Text = "0,00"
        Me.total_con.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.total_con.Visible = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(488, 298)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(86, 13)
        Me.Label18.TabIndex = 322
        Me.Label18.Text = "Importe con IVA:"
        Me.Label18.Visible = False
        '
        'total_sin
        '
        Me.total_sin.Location = New System.Drawing.Point(419, 295)
        Me.total_sin.Name = "total_sin"
        Me.total_sin.Size = New System.Drawing.Size(57, 20)
        Me.total_sin.TabIndex = 321
        Me.total_sin.Text = "0,00"
        Me.total_sin.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(339, 298)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(81, 13)
        Me.Label17.TabIndex = 320
        Me.Label17.Text = "Importe sin IVA:"
        '
        'MC2
        '
        Me.MC2.Location = New System.Drawing.Point(6, 311)
        Me.MC2.Name = "MC2"
        Me.MC2.TabIndex = 301
        Me.MC2.Visible = False
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(10, 547)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(135, 29)
        Me.Button9.TabIndex = 319
        Me.Button9.Text = "Guardar"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(496, 547)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(135, 29)
        Me.Button8.TabIndex = 318
        Me.Button8.Text = "Cerrar"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'DataGrid4
        '
        Me.DataGrid4.AllowUserToAddRows = False
        Me.DataGrid4.AllowUserToDeleteRows = False
        Me.DataGrid4.AllowUserToOrderColumns = True
        Me.DataGrid4.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid4.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGrid4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGrid4.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGrid4.Location = New System.Drawing.Point(10, 332)
        Me.DataGrid4.Name = "DataGrid4"
        Me.DataGrid4.ReadOnly = True
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid4.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGrid4.Size = New System.Drawing.Size(621, 209)
        Me.DataGrid4.TabIndex = 317
        '
        'portes
        '
        Me.portes.Location = New System.Drawing.Point(282, 270)
        Me.portes.MaxLength = 20
        Me.portes.Name = "portes"
        Me.portes.Size = New System.Drawing.Size(122, 20)
        Me.portes.TabIndex = 316
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(187, 273)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(40, 13)
        Me.Label16.TabIndex = 315
        Me.Label16.Text = "Portes:"
        '
        'albaran_valorado
        '
        Me.albaran_valorado.Location = New System.Drawing.Point(509, 270)
        Me.albaran_valorado.MaxLength = 20
        Me.albaran_valorado.Name = "albaran_valorado"
        Me.albaran_valorado.Size = New System.Drawing.Size(122, 20)
        Me.albaran_valorado.TabIndex = 314
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(416, 273)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(91, 13)
        Me.Label15.TabIndex = 313
        Me.Label15.Text = "Albaran Valorado:"
        '
        'detalles_envio
        '
        Me.detalles_envio.Location = New System.Drawing.Point(282, 244)
        Me.detalles_envio.MaxLength = 100
        Me.detalles_envio.Name = "detalles_envio"
        Me.detalles_envio.Size = New System.Drawing.Size(349, 20)
        Me.detalles_envio.TabIndex = 312
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(187, 247)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(78, 13)
        Me.Label14.TabIndex = 311
        Me.Label14.Text = "Detalles Envio:"
        '
        'condiciones
        '
        Me.condiciones.Location = New System.Drawing.Point(282, 218)
        Me.condiciones.MaxLength = 100
        Me.condiciones.Name = "condiciones"
        Me.condiciones.Size = New System.Drawing.Size(349, 20)
        Me.condiciones.TabIndex = 310
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(187, 221)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(68, 13)
        Me.Label9.TabIndex = 309
        Me.Label9.Text = "Condiciones:"
        '
        'observaciones
        '
        Me.observaciones.Location = New System.Drawing.Point(282, 192)
        Me.observaciones.MaxLength = 100
        Me.observaciones.Name = "observaciones"
        Me.observaciones.Size = New System.Drawing.Size(349, 20)
        Me.observaciones.TabIndex = 308
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(187, 195)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(81, 13)
        Me.Label8.TabIndex = 307
        Me.Label8.Text = "Observaciones:"
        '
        'expedicion
        '
        Me.expedicion.Location = New System.Drawing.Point(282, 166)
        Me.expedicion.MaxLength = 40
        Me.expedicion.Name = "expedicion"
        Me.expedicion.Size = New System.Drawing.Size(349, 20)
        Me.expedicion.TabIndex = 306
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(187, 169)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(62, 13)
        Me.Label7.TabIndex = 305
        Me.Label7.Text = "Expedicion:"
        '
        'referencia_del_pedido
        '
        Me.referencia_del_pedido.Location = New System.Drawing.Point(282, 140)
        Me.referencia_del_pedido.MaxLength = 40
        Me.referencia_del_pedido.Name = "referencia_del_pedido"
        Me.referencia_del_pedido.Size = New System.Drawing.Size(276, 20)
        Me.referencia_del_pedido.TabIndex = 304
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(187, 143)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(66, 13)
        Me.Label6.TabIndex = 303
        Me.Label6.Text = "Ref. Pedido:"
        '
        'fechalistados2
        '
        Me.fechalistados2.Location = New System.Drawing.Point(13, 246)
        Me.fechalistados2.Name = "fechalistados2"
        Me.fechalistados2.Size = New System.Drawing.Size(93, 20)
        Me.fechalistados2.TabIndex = 300
        Me.fechalistados2.Text = "1999/01/01"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(10, 230)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(70, 13)
        Me.Label5.TabIndex = 302
        Me.Label5.Text = "Fecha Envio:"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(8, 186)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(76, 13)
        Me.Label4.TabIndex = 299
        Me.Label4.Text = "Fecha Pedido:"
        '
        'fechalistados1
        '
        Me.fechalistados1.Location = New System.Drawing.Point(11, 202)
        Me.fechalistados1.Name = "fechalistados1"
        Me.fechalistados1.Size = New System.Drawing.Size(93, 20)
        Me.fechalistados1.TabIndex = 297
        Me.fechalistados1.Text = "1999/01/01"
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(331, 68)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(82, 13)
        Me.Label26.TabIndex = 295
        Me.Label26.Text = "Forma de Pago:"
        '
        'F_PAGO
        '
        Me.F_PAGO.FormattingEnabled = True
        Me.F_PAGO.Items.AddRange(New Object() {"Seleccione Pais"})
        Me.F_PAGO.Location = New System.Drawing.Point(419, 64)
        Me.F_PAGO.Name = "F_PAGO"
        Me.F_PAGO.Size = New System.Drawing.Size(139, 21)
        Me.F_PAGO.TabIndex = 294
        Me.F_PAGO.Text = "Seleccione Forma de Pago"
        '
        'COD_F_PAGO
        '
        Me.COD_F_PAGO.Location = New System.Drawing.Point(282, 64)
        Me.COD_F_PAGO.MaxLength = 4
        Me.COD_F_PAGO.Name = "COD_F_PAGO"
        Me.COD_F_PAGO.Size = New System.Drawing.Size(39, 20)
        Me.COD_F_PAGO.TabIndex = 293
        Me.COD_F_PAGO.Text = "0000"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(187, 67)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(83, 13)
        Me.Label27.TabIndex = 292
        Me.Label27.Text = "Codigo F. Pago:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(331, 93)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(75, 13)
        Me.Label2.TabIndex = 290
        Me.Label2.Text = "Local Destino:"
        '
        'loc
        '
        Me.loc.FormattingEnabled = True
        Me.loc.Items.AddRange(New Object() {"Seleccione Pais"})
        Me.loc.Location = New System.Drawing.Point(419, 89)
        Me.loc.Name = "loc"
        Me.loc.Size = New System.Drawing.Size(137, 21)
        Me.loc.TabIndex = 289
        Me.loc.Text = "Seleccione Local"
        '
        'cod_loc
        '
        Me.cod_loc.Location = New System.Drawing.Point(282, 90)
        Me.cod_loc.MaxLength = 4
        Me.cod_loc.Name = "cod_loc"
        Me.cod_loc.Size = New System.Drawing.Size(39, 20)
        Me.cod_loc.TabIndex = 288
        Me.cod_loc.Text = "0000"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(187, 93)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(72, 13)
        Me.Label3.TabIndex = 287
        Me.Label3.Text = "Codigo Local:"
        '
        'simbolo_divisa
        '
        Me.simbolo_divisa.AutoSize = True
        Me.simbolo_divisa.Location = New System.Drawing.Point(583, 42)
        Me.simbolo_divisa.Name = "simbolo_divisa"
        Me.simbolo_divisa.Size = New System.Drawing.Size(10, 13)
        Me.simbolo_divisa.TabIndex = 286
        Me.simbolo_divisa.Text = "-"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(331, 41)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(39, 13)
        Me.Label12.TabIndex = 284
        Me.Label12.Text = "Divisa:"
        '
        'prove
        '
        Me.prove.Enabled = False
        Me.prove.FormattingEnabled = True
        Me.prove.Items.AddRange(New Object() {"Seleccione Pais"})
        Me.prove.Location = New System.Drawing.Point(419, 11)
        Me.prove.Name = "prove"
        Me.prove.Size = New System.Drawing.Size(184, 21)
        Me.prove.TabIndex = 278
        Me.prove.Text = "Seleccione Cliente"
        '
        'cod_prove
        '
        Me.cod_prove.Location = New System.Drawing.Point(282, 12)
        Me.cod_prove.MaxLength = 6
        Me.cod_prove.Name = "cod_prove"
        Me.cod_prove.Size = New System.Drawing.Size(43, 20)
        Me.cod_prove.TabIndex = 277
        Me.cod_prove.Text = "0"
        Me.cod_prove.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(185, 15)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(78, 13)
        Me.Label11.TabIndex = 276
        Me.Label11.Text = "Codigo Cliente:"
        '
        'cod_pedido
        '
        Me.cod_pedido.Location = New System.Drawing.Point(72, 12)
        Me.cod_pedido.Name = "cod_pedido"
        Me.cod_pedido.Size = New System.Drawing.Size(52, 20)
        Me.cod_pedido.TabIndex = 275
        Me.cod_pedido.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(11, 15)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(58, 13)
        Me.Label1.TabIndex = 274
        Me.Label1.Text = "Albaran Nº"
        '
        'COD_DIV
        '
        Me.COD_DIV.Location = New System.Drawing.Point(282, 38)
        Me.COD_DIV.MaxLength = 4
        Me.COD_DIV.Name = "COD_DIV"
        Me.COD_DIV.Size = New System.Drawing.Size(39, 20)
        Me.COD_DIV.TabIndex = 282
        Me.COD_DIV.Text = "0000"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(187, 41)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(75, 13)
        Me.Label13.TabIndex = 281
        Me.Label13.Text = "Codigo Divisa:"
        '
        'div
        '
        Me.div.FormattingEnabled = True
        Me.div.Items.AddRange(New Object() {"Seleccione Pais"})
        Me.div.Location = New System.Drawing.Point(419, 37)
        Me.div.Name = "div"
        Me.div.Size = New System.Drawing.Size(137, 21)
        Me.div.TabIndex = 283
        Me.div.Text = "Seleccione Divisa"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(331, 16)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(42, 13)
        Me.Label10.TabIndex = 279
        Me.Label10.Text = "Cliente:"
        '
        'Button5
        '
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(76, 6)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(30, 30)
        Me.Button5.TabIndex = 109
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.Image = CType(resources.GetObject("Button6.Image"), System.Drawing.Image)
        Me.Button6.Location = New System.Drawing.Point(40, 6)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(30, 30)
        Me.Button6.TabIndex = 108
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.Location = New System.Drawing.Point(4, 6)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(30, 30)
        Me.Button7.TabIndex = 107
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(562, 64)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(22, 22)
        Me.Button4.TabIndex = 296
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(562, 90)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(22, 22)
        Me.Button2.TabIndex = 291
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(562, 38)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(22, 22)
        Me.Button3.TabIndex = 285
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(609, 11)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(22, 22)
        Me.Button1.TabIndex = 280
        Me.Button1.UseVisualStyleBackColor = True
        '
        'alta_albaran_de_clientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(641, 582)
        Me.Controls.Add(Me.MC1)
        Me.Controls.Add(Me.serie)
        Me.Controls.Add(Me.Label20)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.tarifa)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.total_con)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.total_sin)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.MC2)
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
        Me.Name = "alta_albaran_de_clientes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Alta albaran de clientes"
        Me.Panel1.ResumeLayout(False)
        CType(Me.DataGrid4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MC1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Public WithEvents serie As System.Windows.Forms.ComboBox
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents tarifa As System.Windows.Forms.ComboBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents total_con As System.Windows.Forms.TextBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents total_sin As System.Windows.Forms.TextBox
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents MC2 As System.Windows.Forms.MonthCalendar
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
