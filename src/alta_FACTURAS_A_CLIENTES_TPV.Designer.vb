<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class alta_FACTURAS_A_CLIENTES_TPV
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(alta_FACTURAS_A_CLIENTES_TPV))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.F_PAGO = New System.Windows.Forms.ComboBox()
        Me.COD_F_PAGO = New System.Windows.Forms.TextBox()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.prove = New System.Windows.Forms.ComboBox()
        Me.cod_prove = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.tel_cli = New System.Windows.Forms.Label()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.DIRECC_CLI = New System.Windows.Forms.Label()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.DNI_CLI = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.APE_CLI = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.N_CLI = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.ID_CLI = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.n_fact = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.serie_f = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.sim_moneda_iva = New System.Windows.Forms.Label()
        Me.imp_iva = New System.Windows.Forms.Label()
        Me.sim_moneda_total = New System.Windows.Forms.Label()
        Me.total = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.sim_moneda_base = New System.Windows.Forms.Label()
        Me.base_i = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.iva = New System.Windows.Forms.Label()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.n_comen = New System.Windows.Forms.Label()
        Me.l_n_comen = New System.Windows.Forms.Label()
        Me.inser_actu = New System.Windows.Forms.Label()
        Me.tipo = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.mesa = New System.Windows.Forms.Label()
        Me.l_mesa = New System.Windows.Forms.Label()
        Me.comedor = New System.Windows.Forms.Label()
        Me.l_comedor = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.MC1 = New System.Windows.Forms.MonthCalendar()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.fechalistados1 = New System.Windows.Forms.TextBox()
        Me.proviene_De = New System.Windows.Forms.TextBox()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.tipo_proviene = New System.Windows.Forms.TextBox()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.dto = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.imp_sdto = New System.Windows.Forms.Label()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.imp_iva3 = New System.Windows.Forms.Label()
        Me.base_i3 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.iva3 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.imp_iva2 = New System.Windows.Forms.Label()
        Me.base_i2 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.iva2 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.imp_iva4 = New System.Windows.Forms.Label()
        Me.base_i4 = New System.Windows.Forms.Label()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.iva4 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.Panel1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.BackColor = System.Drawing.Color.Transparent
        Me.Label26.Enabled = False
        Me.Label26.Location = New System.Drawing.Point(360, 36)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(82, 13)
        Me.Label26.TabIndex = 147
        Me.Label26.Text = "Forma de Pago:"
        '
        'F_PAGO
        '
        Me.F_PAGO.Enabled = False
        Me.F_PAGO.FormattingEnabled = True
        Me.F_PAGO.Items.AddRange(New Object() {"Seleccione Pais"})
        Me.F_PAGO.Location = New System.Drawing.Point(445, 33)
        Me.F_PAGO.Name = "F_PAGO"
        Me.F_PAGO.Size = New System.Drawing.Size(184, 21)
        Me.F_PAGO.TabIndex = 146
        Me.F_PAGO.Text = "Seleccione Forma de Pago"
        '
        'COD_F_PAGO
        '
        Me.COD_F_PAGO.Enabled = False
        Me.COD_F_PAGO.Location = New System.Drawing.Point(311, 32)
        Me.COD_F_PAGO.MaxLength = 4
        Me.COD_F_PAGO.Name = "COD_F_PAGO"
        Me.COD_F_PAGO.Size = New System.Drawing.Size(39, 20)
        Me.COD_F_PAGO.TabIndex = 145
        Me.COD_F_PAGO.Text = "0000"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.BackColor = System.Drawing.Color.Transparent
        Me.Label27.Enabled = False
        Me.Label27.Location = New System.Drawing.Point(231, 35)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(83, 13)
        Me.Label27.TabIndex = 144
        Me.Label27.Text = "Codigo F. Pago:"
        '
        'prove
        '
        Me.prove.Enabled = False
        Me.prove.FormattingEnabled = True
        Me.prove.Items.AddRange(New Object() {"Seleccione Pais"})
        Me.prove.Location = New System.Drawing.Point(445, 9)
        Me.prove.Name = "prove"
        Me.prove.Size = New System.Drawing.Size(184, 21)
        Me.prove.TabIndex = 142
        Me.prove.Text = "Seleccione Cliente"
        '
        'cod_prove
        '
        Me.cod_prove.Enabled = False
        Me.cod_prove.Location = New System.Drawing.Point(311, 8)
        Me.cod_prove.MaxLength = 6
        Me.cod_prove.Name = "cod_prove"
        Me.cod_prove.Size = New System.Drawing.Size(43, 20)
        Me.cod_prove.TabIndex = 141
        Me.cod_prove.Text = "000000"
        Me.cod_prove.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Enabled = False
        Me.Label11.Location = New System.Drawing.Point(231, 11)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(78, 13)
        Me.Label11.TabIndex = 140
        Me.Label11.Text = "Codigo Cliente:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Enabled = False
        Me.Label1.Location = New System.Drawing.Point(360, 12)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(42, 13)
        Me.Label1.TabIndex = 149
        Me.Label1.Text = "Cliente:"
        '
        'tel_cli
        '
        Me.tel_cli.AutoSize = True
        Me.tel_cli.BackColor = System.Drawing.Color.Transparent
        Me.tel_cli.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tel_cli.ForeColor = System.Drawing.Color.Black
        Me.tel_cli.Location = New System.Drawing.Point(585, 136)
        Me.tel_cli.Name = "tel_cli"
        Me.tel_cli.Size = New System.Drawing.Size(11, 13)
        Me.tel_cli.TabIndex = 202
        Me.tel_cli.Text = " "
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.BackColor = System.Drawing.Color.Transparent
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(517, 136)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(52, 13)
        Me.Label19.TabIndex = 201
        Me.Label19.Text = "Telefono:"
        '
        'DIRECC_CLI
        '
        Me.DIRECC_CLI.AutoSize = True
        Me.DIRECC_CLI.BackColor = System.Drawing.Color.Transparent
        Me.DIRECC_CLI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DIRECC_CLI.ForeColor = System.Drawing.Color.Black
        Me.DIRECC_CLI.Location = New System.Drawing.Point(294, 111)
        Me.DIRECC_CLI.Name = "DIRECC_CLI"
        Me.DIRECC_CLI.Size = New System.Drawing.Size(11, 13)
        Me.DIRECC_CLI.TabIndex = 200
        Me.DIRECC_CLI.Text = " "
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.BackColor = System.Drawing.Color.Transparent
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(223, 111)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(55, 13)
        Me.Label18.TabIndex = 199
        Me.Label18.Text = "Direccion:"
        '
        'DNI_CLI
        '
        Me.DNI_CLI.AutoSize = True
        Me.DNI_CLI.BackColor = System.Drawing.Color.Transparent
        Me.DNI_CLI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DNI_CLI.ForeColor = System.Drawing.Color.Black
        Me.DNI_CLI.Location = New System.Drawing.Point(278, 136)
        Me.DNI_CLI.Name = "DNI_CLI"
        Me.DNI_CLI.Size = New System.Drawing.Size(11, 13)
        Me.DNI_CLI.TabIndex = 198
        Me.DNI_CLI.Text = " "
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.BackColor = System.Drawing.Color.Transparent
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(223, 136)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(48, 13)
        Me.Label16.TabIndex = 197
        Me.Label16.Text = "CIF/NIF:"
        '
        'APE_CLI
        '
        Me.APE_CLI.AutoSize = True
        Me.APE_CLI.BackColor = System.Drawing.Color.Transparent
        Me.APE_CLI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.APE_CLI.ForeColor = System.Drawing.Color.Black
        Me.APE_CLI.Location = New System.Drawing.Point(575, 86)
        Me.APE_CLI.Name = "APE_CLI"
        Me.APE_CLI.Size = New System.Drawing.Size(11, 13)
        Me.APE_CLI.TabIndex = 196
        Me.APE_CLI.Text = " "
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(517, 86)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(52, 13)
        Me.Label14.TabIndex = 195
        Me.Label14.Text = "Apellidos:"
        '
        'N_CLI
        '
        Me.N_CLI.AutoSize = True
        Me.N_CLI.BackColor = System.Drawing.Color.Transparent
        Me.N_CLI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.N_CLI.ForeColor = System.Drawing.Color.Black
        Me.N_CLI.Location = New System.Drawing.Point(373, 86)
        Me.N_CLI.Name = "N_CLI"
        Me.N_CLI.Size = New System.Drawing.Size(54, 13)
        Me.N_CLI.TabIndex = 194
        Me.N_CLI.Text = "Contado"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(320, 86)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(47, 13)
        Me.Label7.TabIndex = 193
        Me.Label7.Text = "Nombre:"
        '
        'ID_CLI
        '
        Me.ID_CLI.AutoSize = True
        Me.ID_CLI.BackColor = System.Drawing.Color.Transparent
        Me.ID_CLI.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ID_CLI.ForeColor = System.Drawing.Color.Black
        Me.ID_CLI.Location = New System.Drawing.Point(279, 86)
        Me.ID_CLI.Name = "ID_CLI"
        Me.ID_CLI.Size = New System.Drawing.Size(14, 13)
        Me.ID_CLI.TabIndex = 192
        Me.ID_CLI.Text = "0"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(223, 86)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(42, 13)
        Me.Label12.TabIndex = 191
        Me.Label12.Text = "Cliente:"
        '
        'n_fact
        '
        Me.n_fact.AutoSize = True
        Me.n_fact.BackColor = System.Drawing.Color.Transparent
        Me.n_fact.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.n_fact.ForeColor = System.Drawing.Color.Black
        Me.n_fact.Location = New System.Drawing.Point(48, 26)
        Me.n_fact.Name = "n_fact"
        Me.n_fact.Size = New System.Drawing.Size(15, 13)
        Me.n_fact.TabIndex = 206
        Me.n_fact.Text = "X"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(29, 26)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(13, 13)
        Me.Label2.TabIndex = 205
        Me.Label2.Text = "/"
        '
        'serie_f
        '
        Me.serie_f.AutoSize = True
        Me.serie_f.BackColor = System.Drawing.Color.Transparent
        Me.serie_f.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.serie_f.ForeColor = System.Drawing.Color.Black
        Me.serie_f.Location = New System.Drawing.Point(12, 26)
        Me.serie_f.Name = "serie_f"
        Me.serie_f.Size = New System.Drawing.Size(15, 13)
        Me.serie_f.TabIndex = 204
        Me.serie_f.Text = "X"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(5, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(61, 13)
        Me.Label3.TabIndex = 203
        Me.Label3.Text = "Factura Nº:"
        '
        'sim_moneda_iva
        '
        Me.sim_moneda_iva.AutoSize = True
        Me.sim_moneda_iva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sim_moneda_iva.ForeColor = System.Drawing.Color.Black
        Me.sim_moneda_iva.Location = New System.Drawing.Point(864, 108)
        Me.sim_moneda_iva.Name = "sim_moneda_iva"
        Me.sim_moneda_iva.Size = New System.Drawing.Size(0, 13)
        Me.sim_moneda_iva.TabIndex = 217
        '
        'imp_iva
        '
        Me.imp_iva.AutoSize = True
        Me.imp_iva.BackColor = System.Drawing.Color.Transparent
        Me.imp_iva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.imp_iva.ForeColor = System.Drawing.Color.Black
        Me.imp_iva.Location = New System.Drawing.Point(804, 142)
        Me.imp_iva.Name = "imp_iva"
        Me.imp_iva.Size = New System.Drawing.Size(14, 13)
        Me.imp_iva.TabIndex = 216
        Me.imp_iva.Text = "0"
        '
        'sim_moneda_total
        '
        Me.sim_moneda_total.AutoSize = True
        Me.sim_moneda_total.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sim_moneda_total.ForeColor = System.Drawing.Color.Black
        Me.sim_moneda_total.Location = New System.Drawing.Point(586, 224)
        Me.sim_moneda_total.Name = "sim_moneda_total"
        Me.sim_moneda_total.Size = New System.Drawing.Size(0, 13)
        Me.sim_moneda_total.TabIndex = 215
        '
        'total
        '
        Me.total.AutoSize = True
        Me.total.BackColor = System.Drawing.Color.Transparent
        Me.total.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.total.ForeColor = System.Drawing.Color.Black
        Me.total.Location = New System.Drawing.Point(532, 224)
        Me.total.Name = "total"
        Me.total.Size = New System.Drawing.Size(14, 13)
        Me.total.TabIndex = 214
        Me.total.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(429, 224)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 13)
        Me.Label5.TabIndex = 213
        Me.Label5.Text = "Total:"
        '
        'sim_moneda_base
        '
        Me.sim_moneda_base.AutoSize = True
        Me.sim_moneda_base.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.sim_moneda_base.ForeColor = System.Drawing.Color.Black
        Me.sim_moneda_base.Location = New System.Drawing.Point(864, 86)
        Me.sim_moneda_base.Name = "sim_moneda_base"
        Me.sim_moneda_base.Size = New System.Drawing.Size(0, 13)
        Me.sim_moneda_base.TabIndex = 212
        '
        'base_i
        '
        Me.base_i.AutoSize = True
        Me.base_i.BackColor = System.Drawing.Color.Transparent
        Me.base_i.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.base_i.ForeColor = System.Drawing.Color.Black
        Me.base_i.Location = New System.Drawing.Point(804, 120)
        Me.base_i.Name = "base_i"
        Me.base_i.Size = New System.Drawing.Size(14, 13)
        Me.base_i.TabIndex = 211
        Me.base_i.Text = "0"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Black
        Me.Label8.Location = New System.Drawing.Point(701, 120)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(82, 13)
        Me.Label8.TabIndex = 210
        Me.Label8.Text = "Base Imponible:"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(759, 142)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(15, 13)
        Me.Label10.TabIndex = 209
        Me.Label10.Text = "%"
        '
        'iva
        '
        Me.iva.AutoSize = True
        Me.iva.BackColor = System.Drawing.Color.Transparent
        Me.iva.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iva.ForeColor = System.Drawing.Color.Black
        Me.iva.Location = New System.Drawing.Point(738, 142)
        Me.iva.Name = "iva"
        Me.iva.Size = New System.Drawing.Size(14, 13)
        Me.iva.TabIndex = 208
        Me.iva.Text = "0"
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(701, 142)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(27, 13)
        Me.Label13.TabIndex = 207
        Me.Label13.Text = "IVA:"
        '
        'n_comen
        '
        Me.n_comen.AutoSize = True
        Me.n_comen.BackColor = System.Drawing.Color.Transparent
        Me.n_comen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.n_comen.ForeColor = System.Drawing.Color.Black
        Me.n_comen.Location = New System.Drawing.Point(355, 224)
        Me.n_comen.Name = "n_comen"
        Me.n_comen.Size = New System.Drawing.Size(14, 13)
        Me.n_comen.TabIndex = 231
        Me.n_comen.Text = "0"
        '
        'l_n_comen
        '
        Me.l_n_comen.AutoSize = True
        Me.l_n_comen.BackColor = System.Drawing.Color.Transparent
        Me.l_n_comen.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_n_comen.ForeColor = System.Drawing.Color.Black
        Me.l_n_comen.Location = New System.Drawing.Point(262, 224)
        Me.l_n_comen.Name = "l_n_comen"
        Me.l_n_comen.Size = New System.Drawing.Size(82, 13)
        Me.l_n_comen.TabIndex = 230
        Me.l_n_comen.Text = "Nº Comensales:"
        '
        'inser_actu
        '
        Me.inser_actu.AutoSize = True
        Me.inser_actu.BackColor = System.Drawing.Color.Transparent
        Me.inser_actu.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.inser_actu.ForeColor = System.Drawing.Color.Black
        Me.inser_actu.Location = New System.Drawing.Point(183, 9)
        Me.inser_actu.Name = "inser_actu"
        Me.inser_actu.Size = New System.Drawing.Size(10, 13)
        Me.inser_actu.TabIndex = 229
        Me.inser_actu.Text = "I"
        '
        'tipo
        '
        Me.tipo.AutoSize = True
        Me.tipo.BackColor = System.Drawing.Color.Transparent
        Me.tipo.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tipo.ForeColor = System.Drawing.Color.Black
        Me.tipo.Location = New System.Drawing.Point(161, 9)
        Me.tipo.Name = "tipo"
        Me.tipo.Size = New System.Drawing.Size(15, 13)
        Me.tipo.TabIndex = 228
        Me.tipo.Text = "N"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.BackColor = System.Drawing.Color.Transparent
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(128, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(31, 13)
        Me.Label15.TabIndex = 227
        Me.Label15.Text = "Tipo:"
        '
        'mesa
        '
        Me.mesa.AutoSize = True
        Me.mesa.BackColor = System.Drawing.Color.Transparent
        Me.mesa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.mesa.ForeColor = System.Drawing.Color.Black
        Me.mesa.Location = New System.Drawing.Point(355, 202)
        Me.mesa.Name = "mesa"
        Me.mesa.Size = New System.Drawing.Size(14, 13)
        Me.mesa.TabIndex = 226
        Me.mesa.Text = "0"
        '
        'l_mesa
        '
        Me.l_mesa.AutoSize = True
        Me.l_mesa.BackColor = System.Drawing.Color.Transparent
        Me.l_mesa.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_mesa.ForeColor = System.Drawing.Color.Black
        Me.l_mesa.Location = New System.Drawing.Point(308, 202)
        Me.l_mesa.Name = "l_mesa"
        Me.l_mesa.Size = New System.Drawing.Size(36, 13)
        Me.l_mesa.TabIndex = 225
        Me.l_mesa.Text = "Mesa:"
        '
        'comedor
        '
        Me.comedor.AutoSize = True
        Me.comedor.BackColor = System.Drawing.Color.Transparent
        Me.comedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.comedor.ForeColor = System.Drawing.Color.Black
        Me.comedor.Location = New System.Drawing.Point(281, 202)
        Me.comedor.Name = "comedor"
        Me.comedor.Size = New System.Drawing.Size(14, 13)
        Me.comedor.TabIndex = 224
        Me.comedor.Text = "0"
        '
        'l_comedor
        '
        Me.l_comedor.AutoSize = True
        Me.l_comedor.BackColor = System.Drawing.Color.Transparent
        Me.l_comedor.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.l_comedor.ForeColor = System.Drawing.Color.Black
        Me.l_comedor.Location = New System.Drawing.Point(225, 202)
        Me.l_comedor.Name = "l_comedor"
        Me.l_comedor.Size = New System.Drawing.Size(52, 13)
        Me.l_comedor.TabIndex = 223
        Me.l_comedor.Text = "Comedor:"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Button5)
        Me.Panel1.Controls.Add(Me.Button6)
        Me.Panel1.Controls.Add(Me.Button7)
        Me.Panel1.Enabled = False
        Me.Panel1.Location = New System.Drawing.Point(8, 177)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(124, 38)
        Me.Panel1.TabIndex = 232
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
        'MC1
        '
        Me.MC1.Location = New System.Drawing.Point(97, 53)
        Me.MC1.Name = "MC1"
        Me.MC1.TabIndex = 234
        Me.MC1.Visible = False
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.BackColor = System.Drawing.Color.Transparent
        Me.Label22.Location = New System.Drawing.Point(5, 53)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(79, 13)
        Me.Label22.TabIndex = 235
        Me.Label22.Text = "Fecha Factura:"
        '
        'fechalistados1
        '
        Me.fechalistados1.Location = New System.Drawing.Point(8, 69)
        Me.fechalistados1.Name = "fechalistados1"
        Me.fechalistados1.Size = New System.Drawing.Size(70, 20)
        Me.fechalistados1.TabIndex = 233
        Me.fechalistados1.Text = "1999/01/01"
        '
        'proviene_De
        '
        Me.proviene_De.Location = New System.Drawing.Point(8, 113)
        Me.proviene_De.Name = "proviene_De"
        Me.proviene_De.Size = New System.Drawing.Size(70, 20)
        Me.proviene_De.TabIndex = 237
        Me.proviene_De.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label23
        '
        Me.Label23.AutoSize = True
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.Location = New System.Drawing.Point(5, 98)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(67, 13)
        Me.Label23.TabIndex = 236
        Me.Label23.Text = "Proviene de:"
        '
        'tipo_proviene
        '
        Me.tipo_proviene.Location = New System.Drawing.Point(8, 151)
        Me.tipo_proviene.Name = "tipo_proviene"
        Me.tipo_proviene.Size = New System.Drawing.Size(70, 20)
        Me.tipo_proviene.TabIndex = 239
        Me.tipo_proviene.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label24
        '
        Me.Label24.AutoSize = True
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Location = New System.Drawing.Point(5, 136)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(31, 13)
        Me.Label24.TabIndex = 238
        Me.Label24.Text = "Tipo:"
        '
        'Button9
        '
        Me.Button9.BackColor = System.Drawing.Color.Gainsboro
        Me.Button9.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button9.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button9.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Location = New System.Drawing.Point(242, 575)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(135, 32)
        Me.Button9.TabIndex = 241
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
        Me.Button8.Location = New System.Drawing.Point(747, 575)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(135, 32)
        Me.Button8.TabIndex = 240
        Me.Button8.Text = "Cerrar"
        Me.Button8.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.Gainsboro
        Me.Button10.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Location = New System.Drawing.Point(8, 575)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(135, 32)
        Me.Button10.TabIndex = 242
        Me.Button10.Text = "Imprimir Factura"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.Gainsboro
        Me.Button11.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button11.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Location = New System.Drawing.Point(488, 575)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(158, 32)
        Me.Button11.TabIndex = 243
        Me.Button11.Text = "Cerrar Factura"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gainsboro
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button3.Location = New System.Drawing.Point(678, 42)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(204, 32)
        Me.Button3.TabIndex = 222
        Me.Button3.Text = "Crear Cliente desde zona Venta"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.Enabled = False
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(635, 7)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(22, 22)
        Me.Button2.TabIndex = 150
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.Enabled = False
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(635, 35)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(22, 22)
        Me.Button4.TabIndex = 148
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gainsboro
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.Location = New System.Drawing.Point(678, 6)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(204, 32)
        Me.Button1.TabIndex = 143
        Me.Button1.Text = "Buscar Cliente desde zona Venta"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(223, 161)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(62, 13)
        Me.Label6.TabIndex = 244
        Me.Label6.Text = "Descuento:"
        '
        'dto
        '
        Me.dto.Location = New System.Drawing.Point(294, 157)
        Me.dto.Name = "dto"
        Me.dto.Size = New System.Drawing.Size(26, 20)
        Me.dto.TabIndex = 245
        Me.dto.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(326, 161)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(15, 13)
        Me.Label4.TabIndex = 246
        Me.Label4.Text = "%"
        '
        'imp_sdto
        '
        Me.imp_sdto.AutoSize = True
        Me.imp_sdto.BackColor = System.Drawing.Color.Transparent
        Me.imp_sdto.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.imp_sdto.ForeColor = System.Drawing.Color.Black
        Me.imp_sdto.Location = New System.Drawing.Point(532, 203)
        Me.imp_sdto.Name = "imp_sdto"
        Me.imp_sdto.Size = New System.Drawing.Size(14, 13)
        Me.imp_sdto.TabIndex = 248
        Me.imp_sdto.Text = "0"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.BackColor = System.Drawing.Color.Transparent
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(429, 203)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(76, 13)
        Me.Label17.TabIndex = 247
        Me.Label17.Text = "Total sin DTO:"
        '
        'imp_iva3
        '
        Me.imp_iva3.AutoSize = True
        Me.imp_iva3.BackColor = System.Drawing.Color.Transparent
        Me.imp_iva3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.imp_iva3.ForeColor = System.Drawing.Color.Black
        Me.imp_iva3.Location = New System.Drawing.Point(804, 230)
        Me.imp_iva3.Name = "imp_iva3"
        Me.imp_iva3.Size = New System.Drawing.Size(14, 13)
        Me.imp_iva3.TabIndex = 254
        Me.imp_iva3.Text = "0"
        '
        'base_i3
        '
        Me.base_i3.AutoSize = True
        Me.base_i3.BackColor = System.Drawing.Color.Transparent
        Me.base_i3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.base_i3.ForeColor = System.Drawing.Color.Black
        Me.base_i3.Location = New System.Drawing.Point(804, 208)
        Me.base_i3.Name = "base_i3"
        Me.base_i3.Size = New System.Drawing.Size(14, 13)
        Me.base_i3.TabIndex = 253
        Me.base_i3.Text = "0"
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.BackColor = System.Drawing.Color.Transparent
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(701, 208)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(82, 13)
        Me.Label21.TabIndex = 252
        Me.Label21.Text = "Base Imponible:"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.BackColor = System.Drawing.Color.Transparent
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(759, 230)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(15, 13)
        Me.Label25.TabIndex = 251
        Me.Label25.Text = "%"
        '
        'iva3
        '
        Me.iva3.AutoSize = True
        Me.iva3.BackColor = System.Drawing.Color.Transparent
        Me.iva3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iva3.ForeColor = System.Drawing.Color.Black
        Me.iva3.Location = New System.Drawing.Point(738, 230)
        Me.iva3.Name = "iva3"
        Me.iva3.Size = New System.Drawing.Size(14, 13)
        Me.iva3.TabIndex = 250
        Me.iva3.Text = "0"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.BackColor = System.Drawing.Color.Transparent
        Me.Label29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(701, 230)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(27, 13)
        Me.Label29.TabIndex = 249
        Me.Label29.Text = "IVA:"
        '
        'imp_iva2
        '
        Me.imp_iva2.AutoSize = True
        Me.imp_iva2.BackColor = System.Drawing.Color.Transparent
        Me.imp_iva2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.imp_iva2.ForeColor = System.Drawing.Color.Black
        Me.imp_iva2.Location = New System.Drawing.Point(804, 186)
        Me.imp_iva2.Name = "imp_iva2"
        Me.imp_iva2.Size = New System.Drawing.Size(14, 13)
        Me.imp_iva2.TabIndex = 260
        Me.imp_iva2.Text = "0"
        '
        'base_i2
        '
        Me.base_i2.AutoSize = True
        Me.base_i2.BackColor = System.Drawing.Color.Transparent
        Me.base_i2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.base_i2.ForeColor = System.Drawing.Color.Black
        Me.base_i2.Location = New System.Drawing.Point(804, 164)
        Me.base_i2.Name = "base_i2"
        Me.base_i2.Size = New System.Drawing.Size(14, 13)
        Me.base_i2.TabIndex = 259
        Me.base_i2.Text = "0"
        '
        'Label32
        '
        Me.Label32.AutoSize = True
        Me.Label32.BackColor = System.Drawing.Color.Transparent
        Me.Label32.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label32.ForeColor = System.Drawing.Color.Black
        Me.Label32.Location = New System.Drawing.Point(701, 164)
        Me.Label32.Name = "Label32"
        Me.Label32.Size = New System.Drawing.Size(82, 13)
        Me.Label32.TabIndex = 258
        Me.Label32.Text = "Base Imponible:"
        '
        'Label33
        '
        Me.Label33.AutoSize = True
        Me.Label33.BackColor = System.Drawing.Color.Transparent
        Me.Label33.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label33.ForeColor = System.Drawing.Color.Black
        Me.Label33.Location = New System.Drawing.Point(759, 186)
        Me.Label33.Name = "Label33"
        Me.Label33.Size = New System.Drawing.Size(15, 13)
        Me.Label33.TabIndex = 257
        Me.Label33.Text = "%"
        '
        'iva2
        '
        Me.iva2.AutoSize = True
        Me.iva2.BackColor = System.Drawing.Color.Transparent
        Me.iva2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iva2.ForeColor = System.Drawing.Color.Black
        Me.iva2.Location = New System.Drawing.Point(738, 186)
        Me.iva2.Name = "iva2"
        Me.iva2.Size = New System.Drawing.Size(14, 13)
        Me.iva2.TabIndex = 256
        Me.iva2.Text = "0"
        '
        'Label35
        '
        Me.Label35.AutoSize = True
        Me.Label35.BackColor = System.Drawing.Color.Transparent
        Me.Label35.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label35.ForeColor = System.Drawing.Color.Black
        Me.Label35.Location = New System.Drawing.Point(701, 186)
        Me.Label35.Name = "Label35"
        Me.Label35.Size = New System.Drawing.Size(27, 13)
        Me.Label35.TabIndex = 255
        Me.Label35.Text = "IVA:"
        '
        'imp_iva4
        '
        Me.imp_iva4.AutoSize = True
        Me.imp_iva4.BackColor = System.Drawing.Color.Transparent
        Me.imp_iva4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.imp_iva4.ForeColor = System.Drawing.Color.Black
        Me.imp_iva4.Location = New System.Drawing.Point(967, 246)
        Me.imp_iva4.Name = "imp_iva4"
        Me.imp_iva4.Size = New System.Drawing.Size(14, 13)
        Me.imp_iva4.TabIndex = 266
        Me.imp_iva4.Text = "0"
        Me.imp_iva4.Visible = False
        '
        'base_i4
        '
        Me.base_i4.AutoSize = True
        Me.base_i4.BackColor = System.Drawing.Color.Transparent
        Me.base_i4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.base_i4.ForeColor = System.Drawing.Color.Black
        Me.base_i4.Location = New System.Drawing.Point(967, 224)
        Me.base_i4.Name = "base_i4"
        Me.base_i4.Size = New System.Drawing.Size(14, 13)
        Me.base_i4.TabIndex = 265
        Me.base_i4.Text = "0"
        Me.base_i4.Visible = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.BackColor = System.Drawing.Color.Transparent
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(864, 224)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(82, 13)
        Me.Label28.TabIndex = 264
        Me.Label28.Text = "Base Imponible:"
        Me.Label28.Visible = False
        '
        'Label30
        '
        Me.Label30.AutoSize = True
        Me.Label30.BackColor = System.Drawing.Color.Transparent
        Me.Label30.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label30.ForeColor = System.Drawing.Color.Black
        Me.Label30.Location = New System.Drawing.Point(922, 246)
        Me.Label30.Name = "Label30"
        Me.Label30.Size = New System.Drawing.Size(15, 13)
        Me.Label30.TabIndex = 263
        Me.Label30.Text = "%"
        Me.Label30.Visible = False
        '
        'iva4
        '
        Me.iva4.AutoSize = True
        Me.iva4.BackColor = System.Drawing.Color.Transparent
        Me.iva4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.iva4.ForeColor = System.Drawing.Color.Black
        Me.iva4.Location = New System.Drawing.Point(901, 246)
        Me.iva4.Name = "iva4"
        Me.iva4.Size = New System.Drawing.Size(14, 13)
        Me.iva4.TabIndex = 262
        Me.iva4.Text = "0"
        Me.iva4.Visible = False
        '
        'Label34
        '
        Me.Label34.AutoSize = True
        Me.Label34.BackColor = System.Drawing.Color.Transparent
        Me.Label34.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label34.ForeColor = System.Drawing.Color.Black
        Me.Label34.Location = New System.Drawing.Point(864, 246)
        Me.Label34.Name = "Label34"
        Me.Label34.Size = New System.Drawing.Size(27, 13)
        Me.Label34.TabIndex = 261
        Me.Label34.Text = "IVA:"
        Me.Label34.Visible = False
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.Location = New System.Drawing.Point(8, 251)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView1.Size = New System.Drawing.Size(874, 318)
        Me.DataGridView1.TabIndex = 221
        '
        'alta_FACTURAS_A_CLIENTES_TPV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(894, 619)
        Me.Controls.Add(Me.imp_iva4)
        Me.Controls.Add(Me.base_i4)
        Me.Controls.Add(Me.Label28)
        Me.Controls.Add(Me.Label30)
        Me.Controls.Add(Me.iva4)
        Me.Controls.Add(Me.Label34)
        Me.Controls.Add(Me.imp_iva2)
        Me.Controls.Add(Me.base_i2)
        Me.Controls.Add(Me.Label32)
        Me.Controls.Add(Me.Label33)
        Me.Controls.Add(Me.iva2)
        Me.Controls.Add(Me.Label35)
        Me.Controls.Add(Me.imp_iva3)
        Me.Controls.Add(Me.base_i3)
        Me.Controls.Add(Me.Label21)
        Me.Controls.Add(Me.Label25)
        Me.Controls.Add(Me.iva3)
        Me.Controls.Add(Me.Label29)
        Me.Controls.Add(Me.imp_sdto)
        Me.Controls.Add(Me.Label17)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.MC1)
        Me.Controls.Add(Me.dto)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Button11)
        Me.Controls.Add(Me.Button10)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.tipo_proviene)
        Me.Controls.Add(Me.Label24)
        Me.Controls.Add(Me.proviene_De)
        Me.Controls.Add(Me.Label23)
        Me.Controls.Add(Me.Label22)
        Me.Controls.Add(Me.fechalistados1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.n_comen)
        Me.Controls.Add(Me.l_n_comen)
        Me.Controls.Add(Me.inser_actu)
        Me.Controls.Add(Me.tipo)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.mesa)
        Me.Controls.Add(Me.l_mesa)
        Me.Controls.Add(Me.comedor)
        Me.Controls.Add(Me.l_comedor)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.DataGridView1)
        Me.Controls.Add(Me.sim_moneda_iva)
        Me.Controls.Add(Me.imp_iva)
        Me.Controls.Add(Me.sim_moneda_total)
        Me.Controls.Add(Me.total)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.sim_moneda_base)
        Me.Controls.Add(Me.base_i)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.iva)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.n_fact)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.serie_f)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.tel_cli)
        Me.Controls.Add(Me.Label19)
        Me.Controls.Add(Me.DIRECC_CLI)
        Me.Controls.Add(Me.Label18)
        Me.Controls.Add(Me.DNI_CLI)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.APE_CLI)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.N_CLI)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.ID_CLI)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Label26)
        Me.Controls.Add(Me.F_PAGO)
        Me.Controls.Add(Me.COD_F_PAGO)
        Me.Controls.Add(Me.Label27)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.prove)
        Me.Controls.Add(Me.cod_prove)
        Me.Controls.Add(Me.Label11)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "alta_facturas_A_clientes_tpv"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Alta Facturas a Clientes TPV"
        Me.Panel1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents F_PAGO As System.Windows.Forms.ComboBox
    Friend WithEvents COD_F_PAGO As System.Windows.Forms.TextBox
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Public WithEvents prove As System.Windows.Forms.ComboBox
    Friend WithEvents cod_prove As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents tel_cli As System.Windows.Forms.Label
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents DIRECC_CLI As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents DNI_CLI As System.Windows.Forms.Label
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents APE_CLI As System.Windows.Forms.Label
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents N_CLI As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents ID_CLI As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents n_fact As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents serie_f As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents sim_moneda_iva As System.Windows.Forms.Label
    Friend WithEvents imp_iva As System.Windows.Forms.Label
    Friend WithEvents sim_moneda_total As System.Windows.Forms.Label
    Friend WithEvents total As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents sim_moneda_base As System.Windows.Forms.Label
    Friend WithEvents base_i As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents iva As System.Windows.Forms.Label
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents n_comen As System.Windows.Forms.Label
    Friend WithEvents l_n_comen As System.Windows.Forms.Label
    Friend WithEvents inser_actu As System.Windows.Forms.Label
    Friend WithEvents tipo As System.Windows.Forms.Label
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents mesa As System.Windows.Forms.Label
    Friend WithEvents l_mesa As System.Windows.Forms.Label
    Friend WithEvents comedor As System.Windows.Forms.Label
    Friend WithEvents l_comedor As System.Windows.Forms.Label
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents MC1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents fechalistados1 As System.Windows.Forms.TextBox
    Friend WithEvents proviene_De As System.Windows.Forms.TextBox
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents tipo_proviene As System.Windows.Forms.TextBox
    Friend WithEvents Label24 As System.Windows.Forms.Label
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents dto As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents imp_sdto As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents imp_iva3 As System.Windows.Forms.Label
    Friend WithEvents base_i3 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents iva3 As System.Windows.Forms.Label
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents imp_iva2 As System.Windows.Forms.Label
    Friend WithEvents base_i2 As System.Windows.Forms.Label
    Friend WithEvents Label32 As System.Windows.Forms.Label
    Friend WithEvents Label33 As System.Windows.Forms.Label
    Friend WithEvents iva2 As System.Windows.Forms.Label
    Friend WithEvents Label35 As System.Windows.Forms.Label
    Friend WithEvents imp_iva4 As System.Windows.Forms.Label
    Friend WithEvents base_i4 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents iva4 As System.Windows.Forms.Label
    Friend WithEvents Label34 As System.Windows.Forms.Label
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
End Class
