Partial Class TICKETS_ventas_de_CLIENTES
    Inherits System.Windows.Forms.Form

    'NOTA: el siguiente procedimiento es necesario para el Diseñador de Windows Forms
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TICKETS_ventas_de_CLIENTES))
        Me.aviso_version = New System.Windows.Forms.Label()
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
        Me.ToolStripStatusLabel4 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.totmr = New System.Windows.Forms.ToolStripStatusLabel()
        Me.DataGrid4 = New System.Windows.Forms.DataGridView()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button22 = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.EliminarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FiltroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportarAExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ExportarAExcelToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImportarDesdeExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImprimirEnImpresoraDeFacturasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImprimirPorTiposDeIVAImprTicketsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.que = New System.Windows.Forms.TextBox()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Opciones = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.Añadir = New System.Windows.Forms.ToolStripMenuItem()
        Me.Modificar = New System.Windows.Forms.ToolStripMenuItem()
        Me.Eliminar = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.FiltroDeBusquedaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ExportarAExcelToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImprimirEnImpresoraDeFacturasToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.CrearFacturaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.Button13 = New System.Windows.Forms.Button()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.DataGrid4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.MenuStrip1.SuspendLayout()
        Me.Opciones.SuspendLayout()
        Me.SuspendLayout()
        '
        'aviso_version
        '
        Me.aviso_version.BackColor = System.Drawing.Color.Red
        Me.aviso_version.ForeColor = System.Drawing.Color.White
        Me.aviso_version.Location = New System.Drawing.Point(12, 507)
        Me.aviso_version.Name = "aviso_version"
        Me.aviso_version.Size = New System.Drawing.Size(891, 34)
        Me.aviso_version.TabIndex = 74
        Me.aviso_version.Text = "Parte de las Opciones de esta ventana No estan hablilitadas porque usted no tiene " & _
    "permiso para Actualizar a esta version. Si desea utilizarlas Contrate la Asisten" & _
    "cia Tecnica Online y Mantenimiento."
        Me.aviso_version.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.aviso_version.Visible = False
        '
        'StatusStrip1
        '
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.totti, Me.ToolStripStatusLabel3, Me.totvc, Me.ToolStripStatusLabel2, Me.totvtc, Me.ToolStripStatusLabel5, Me.totvt, Me.ToolStripStatusLabel7, Me.totvh, Me.ToolStripStatusLabel11, Me.totr, Me.ToolStripStatusLabel13, Me.toti, Me.ToolStripStatusLabel9, Me.totv, Me.ToolStripStatusLabel4, Me.totmr})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 542)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.Size = New System.Drawing.Size(1018, 24)
        Me.StatusStrip1.TabIndex = 73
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
        'ToolStripStatusLabel4
        '
        Me.ToolStripStatusLabel4.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel4.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel4.Name = "ToolStripStatusLabel4"
        Me.ToolStripStatusLabel4.Size = New System.Drawing.Size(49, 19)
        Me.ToolStripStatusLabel4.Text = "Total M.R."
        '
        'totmr
        '
        Me.totmr.Name = "totmr"
        Me.totmr.Size = New System.Drawing.Size(13, 19)
        Me.totmr.Text = "0"
        '
        'DataGrid4
        '
        Me.DataGrid4.AllowUserToAddRows = False
        Me.DataGrid4.AllowUserToDeleteRows = False
        Me.DataGrid4.AllowUserToOrderColumns = True
        Me.DataGrid4.BackgroundColor = System.Drawing.Color.White
        Me.DataGrid4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGrid4.Location = New System.Drawing.Point(7, 71)
        Me.DataGrid4.Name = "DataGrid4"
        Me.DataGrid4.ReadOnly = True
        Me.DataGrid4.Size = New System.Drawing.Size(1002, 434)
        Me.DataGrid4.TabIndex = 72
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Gainsboro
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Image = CType(resources.GetObject("Button5.Image"), System.Drawing.Image)
        Me.Button5.Location = New System.Drawing.Point(182, 29)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(30, 30)
        Me.Button5.TabIndex = 156
        Me.Button5.Tag = "Filtro"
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
        Me.Button6.Location = New System.Drawing.Point(218, 29)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(30, 30)
        Me.Button6.TabIndex = 157
        Me.Button6.Tag = "Filtro"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button22
        '
        Me.Button22.BackColor = System.Drawing.Color.Gainsboro
        Me.Button22.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button22.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button22.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button22.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button22.Location = New System.Drawing.Point(859, 30)
        Me.Button22.Name = "Button22"
        Me.Button22.Size = New System.Drawing.Size(147, 35)
        Me.Button22.TabIndex = 155
        Me.Button22.Text = "Buscar Por Cliente"
        Me.Button22.UseVisualStyleBackColor = False
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Gainsboro
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.EliminarToolStripMenuItem, Me.FiltroToolStripMenuItem, Me.ExportarAExcelToolStripMenuItem, Me.ImprimirEnImpresoraDeFacturasToolStripMenuItem, Me.ImprimirPorTiposDeIVAImprTicketsToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(1018, 24)
        Me.MenuStrip1.TabIndex = 152
        Me.MenuStrip1.Text = "Eliminar"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(54, 20)
        Me.ToolStripMenuItem1.Text = "Añadir"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(70, 20)
        Me.ToolStripMenuItem2.Text = "Modificar"
        '
        'EliminarToolStripMenuItem
        '
        Me.EliminarToolStripMenuItem.Enabled = False
        Me.EliminarToolStripMenuItem.Name = "EliminarToolStripMenuItem"
        Me.EliminarToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
        Me.EliminarToolStripMenuItem.Text = "Eliminar"
        '
        'FiltroToolStripMenuItem
        '
        Me.FiltroToolStripMenuItem.Name = "FiltroToolStripMenuItem"
        Me.FiltroToolStripMenuItem.Size = New System.Drawing.Size(117, 20)
        Me.FiltroToolStripMenuItem.Text = "Filtro de Busqueda"
        '
        'ExportarAExcelToolStripMenuItem
        '
        Me.ExportarAExcelToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ExportarAExcelToolStripMenuItem2, Me.ImportarDesdeExcelToolStripMenuItem})
        Me.ExportarAExcelToolStripMenuItem.Name = "ExportarAExcelToolStripMenuItem"
        Me.ExportarAExcelToolStripMenuItem.Size = New System.Drawing.Size(46, 20)
        Me.ExportarAExcelToolStripMenuItem.Text = "Excel"
        '
        'ExportarAExcelToolStripMenuItem2
        '
        Me.ExportarAExcelToolStripMenuItem2.Name = "ExportarAExcelToolStripMenuItem2"
        Me.ExportarAExcelToolStripMenuItem2.Size = New System.Drawing.Size(184, 22)
        Me.ExportarAExcelToolStripMenuItem2.Text = "Exportar a Excel"
        '
        'ImportarDesdeExcelToolStripMenuItem
        '
        Me.ImportarDesdeExcelToolStripMenuItem.Name = "ImportarDesdeExcelToolStripMenuItem"
        Me.ImportarDesdeExcelToolStripMenuItem.Size = New System.Drawing.Size(184, 22)
        Me.ImportarDesdeExcelToolStripMenuItem.Text = "Importar desde Excel"
        '
        'ImprimirEnImpresoraDeFacturasToolStripMenuItem
        '
        Me.ImprimirEnImpresoraDeFacturasToolStripMenuItem.Name = "ImprimirEnImpresoraDeFacturasToolStripMenuItem"
        Me.ImprimirEnImpresoraDeFacturasToolStripMenuItem.Size = New System.Drawing.Size(252, 20)
        Me.ImprimirEnImpresoraDeFacturasToolStripMenuItem.Text = "Imprimir en Impresora de Facturas [Imp. A4]"
        '
        'ImprimirPorTiposDeIVAImprTicketsToolStripMenuItem
        '
        Me.ImprimirPorTiposDeIVAImprTicketsToolStripMenuItem.Name = "ImprimirPorTiposDeIVAImprTicketsToolStripMenuItem"
        Me.ImprimirPorTiposDeIVAImprTicketsToolStripMenuItem.Size = New System.Drawing.Size(231, 20)
        Me.ImprimirPorTiposDeIVAImprTicketsToolStripMenuItem.Text = "Imprimir por Tipos de IVA [Impr. Tickets]"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gainsboro
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(4, 29)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(30, 30)
        Me.Button1.TabIndex = 149
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gainsboro
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(40, 29)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(30, 30)
        Me.Button2.TabIndex = 150
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gainsboro
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Location = New System.Drawing.Point(909, 511)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(97, 28)
        Me.Button4.TabIndex = 153
        Me.Button4.Text = "Cerrar"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'que
        '
        Me.que.Location = New System.Drawing.Point(733, 35)
        Me.que.Name = "que"
        Me.que.Size = New System.Drawing.Size(144, 20)
        Me.que.TabIndex = 154
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gainsboro
        Me.Button3.Enabled = False
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(76, 29)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(30, 30)
        Me.Button3.TabIndex = 151
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Opciones
        '
        Me.Opciones.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Añadir, Me.Modificar, Me.Eliminar, Me.ToolStripSeparator1, Me.FiltroDeBusquedaToolStripMenuItem, Me.ToolStripSeparator2, Me.ExportarAExcelToolStripMenuItem1, Me.ImprimirEnImpresoraDeFacturasToolStripMenuItem1, Me.ToolStripSeparator3, Me.CrearFacturaToolStripMenuItem})
        Me.Opciones.Name = "Opciones"
        Me.Opciones.Size = New System.Drawing.Size(256, 176)
        '
        'Añadir
        '
        Me.Añadir.Name = "Añadir"
        Me.Añadir.Size = New System.Drawing.Size(255, 22)
        Me.Añadir.Text = "Añadir"
        '
        'Modificar
        '
        Me.Modificar.Name = "Modificar"
        Me.Modificar.Size = New System.Drawing.Size(255, 22)
        Me.Modificar.Text = "Modificar"
        '
        'Eliminar
        '
        Me.Eliminar.Enabled = False
        Me.Eliminar.Name = "Eliminar"
        Me.Eliminar.Size = New System.Drawing.Size(255, 22)
        Me.Eliminar.Text = "Eliminar"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(252, 6)
        '
        'FiltroDeBusquedaToolStripMenuItem
        '
        Me.FiltroDeBusquedaToolStripMenuItem.Name = "FiltroDeBusquedaToolStripMenuItem"
        Me.FiltroDeBusquedaToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
        Me.FiltroDeBusquedaToolStripMenuItem.Text = "Filtro de Busqueda"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(252, 6)
        '
        'ExportarAExcelToolStripMenuItem1
        '
        Me.ExportarAExcelToolStripMenuItem1.Name = "ExportarAExcelToolStripMenuItem1"
        Me.ExportarAExcelToolStripMenuItem1.Size = New System.Drawing.Size(255, 22)
        Me.ExportarAExcelToolStripMenuItem1.Text = "Exportar a Excel"
        '
        'ImprimirEnImpresoraDeFacturasToolStripMenuItem1
        '
        Me.ImprimirEnImpresoraDeFacturasToolStripMenuItem1.Name = "ImprimirEnImpresoraDeFacturasToolStripMenuItem1"
        Me.ImprimirEnImpresoraDeFacturasToolStripMenuItem1.Size = New System.Drawing.Size(255, 22)
        Me.ImprimirEnImpresoraDeFacturasToolStripMenuItem1.Text = "Imprimir en Impresora de Facturas"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(252, 6)
        '
        'CrearFacturaToolStripMenuItem
        '
        Me.CrearFacturaToolStripMenuItem.Name = "CrearFacturaToolStripMenuItem"
        Me.CrearFacturaToolStripMenuItem.Size = New System.Drawing.Size(255, 22)
        Me.CrearFacturaToolStripMenuItem.Text = "Crear Factura"
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Gainsboro
        Me.Button7.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Image = CType(resources.GetObject("Button7.Image"), System.Drawing.Image)
        Me.Button7.Location = New System.Drawing.Point(304, 29)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(30, 30)
        Me.Button7.TabIndex = 158
        Me.Button7.Tag = "Imprimir"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Gainsboro
        Me.Button8.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Image = CType(resources.GetObject("Button8.Image"), System.Drawing.Image)
        Me.Button8.Location = New System.Drawing.Point(340, 29)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(30, 30)
        Me.Button8.TabIndex = 159
        Me.Button8.Tag = "Imprimir"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Gainsboro
        Me.Button9.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Image = CType(resources.GetObject("Button9.Image"), System.Drawing.Image)
        Me.Button9.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button9.Location = New System.Drawing.Point(429, 29)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(62, 36)
        Me.Button9.TabIndex = 160
        Me.Button9.Tag = "Sesion"
        Me.Button9.Text = "Sesion"
        Me.Button9.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button9.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.Gainsboro
        Me.Button10.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Image = CType(resources.GetObject("Button10.Image"), System.Drawing.Image)
        Me.Button10.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button10.Location = New System.Drawing.Point(501, 29)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(108, 36)
        Me.Button10.TabIndex = 161
        Me.Button10.Tag = "Sesion"
        Me.Button10.Text = "Crear Factura"
        Me.Button10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.Gainsboro
        Me.Button11.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button11.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button11.Location = New System.Drawing.Point(619, 29)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(108, 36)
        Me.Button11.TabIndex = 162
        Me.Button11.Tag = "Sesion"
        Me.Button11.Text = "Imprimir Ticket"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button12
        '
        Me.Button12.AutoSize = True
        Me.Button12.BackColor = System.Drawing.Color.Gainsboro
        Me.Button12.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button12.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button12.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button12.Location = New System.Drawing.Point(127, 27)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(49, 36)
        Me.Button12.TabIndex = 163
        Me.Button12.Tag = "Anular envio BATUZ"
        Me.Button12.Text = "Anular" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "envio"
        Me.Button12.UseVisualStyleBackColor = False
        Me.Button12.Visible = False
        '
        'Button13
        '
        Me.Button13.BackColor = System.Drawing.Color.Gainsboro
        Me.Button13.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button13.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button13.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button13.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button13.Image = CType(resources.GetObject("Button13.Image"), System.Drawing.Image)
        Me.Button13.Location = New System.Drawing.Point(254, 30)
        Me.Button13.Name = "Button13"
        Me.Button13.Size = New System.Drawing.Size(30, 30)
        Me.Button13.TabIndex = 164
        Me.Button13.Tag = "Filtro"
        Me.Button13.Text = "2"
        Me.Button13.TextAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Button13.UseVisualStyleBackColor = False
        '
        'TICKETS_ventas_de_CLIENTES
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1018, 566)
        Me.Controls.Add(Me.Button13)
        Me.Controls.Add(Me.Button12)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button22)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.que)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.aviso_version)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.DataGrid4)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "TICKETS_ventas_de_CLIENTES"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Tickets / Ventas de Clientes"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.DataGrid4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.Opciones.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
