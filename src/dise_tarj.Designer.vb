Partial Class dise_tarj
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dise_tarj))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator25 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSplitButton1 = New System.Windows.Forms.ToolStripSplitButton()
        Me.CargarDiseñoDeTarjetaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CargarDiseñoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.disenos = New System.Windows.Forms.ToolStripComboBox()
        Me.CargarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GuardarDiseñoDeTarjetaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GuardarComoNuevoDiseñoDeTarjetaEnElServidorToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.NuevoNombreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.N_N_DISE = New System.Windows.Forms.ToolStripTextBox()
        Me.GuardarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.impre = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.coord = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.prtDialog = New System.Windows.Forms.PrintDialog()
        Me.n_d_t = New System.Windows.Forms.ToolStripStatusLabel()
        Me.id_d_t = New System.Windows.Forms.ToolStripStatusLabel()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Barra_coordenadas = New System.Windows.Forms.StatusStrip()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripComboBox5 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox6 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem24 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox5 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem25 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox6 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem26 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripComboBox4 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripComboBox7 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox8 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem27 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox7 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem28 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox8 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem29 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem13 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripComboBox3 = New System.Windows.Forms.ToolStripComboBox()
        Me.FuenteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox2 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.TamañoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox1 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.CoordenadaXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.CoordenadaYToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox2 = New System.Windows.Forms.ToolStripTextBox()
        Me.EstablecerToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox3 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox4 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem23 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Barra_menu = New System.Windows.Forms.ToolStrip()
        Me.ToolStripDropDownButton2 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem2c = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem30 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox2c = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem31 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox1c = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem32 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox9 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem35 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox10 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem38 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem1c = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem33 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox3c = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem34 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox4c = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem41 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox11 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem42 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox12 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem43 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem3c = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem36 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox5c = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem37 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox6c = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem44 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox13 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem45 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox14 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem46 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator39 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem4c = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem39 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox7c = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem40 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox8c = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem47 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox15 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem48 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox16 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem49 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator40 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripDropDownButton3 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem2f = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox2f = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox1f = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem50 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox17 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem51 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox18 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem52 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator41 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem1f = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox3f = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox4f = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem53 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox19 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem54 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox20 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem55 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator42 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem3f = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox5f = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox6f = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem56 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox21 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem57 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox22 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem58 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator43 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem4f = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox7f = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem22 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox8f = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem59 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox23 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem60 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox24 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem61 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator44 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem6f = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox9 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox10 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem62 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox25 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem63 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox26 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem64 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator45 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripSplitButton()
        Me.SeleccionarImpresoraDeFacturasToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImprimirPruebaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.fondo = New System.Windows.Forms.Panel()
        Me.n_comen = New System.Windows.Forms.Label()
        Me.Fecha_hora = New System.Windows.Forms.Label()
        Me.loc_tpv = New System.Windows.Forms.Label()
        Me.com_mes = New System.Windows.Forms.Label()
        Me.n_fact = New System.Windows.Forms.Label()
        Me.nom_apel_cli = New System.Windows.Forms.Label()
        Me.telefono_cliente = New System.Windows.Forms.Label()
        Me.direccion_cliente = New System.Windows.Forms.Label()
        Me.cif_cli = New System.Windows.Forms.Label()
        Me.empresa = New System.Windows.Forms.Label()
        Me.telefono_empre = New System.Windows.Forms.Label()
        Me.direcc_empre = New System.Windows.Forms.Label()
        Me.cif_empre = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.sep_sup = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.Barra_coordenadas.SuspendLayout()
        Me.Barra_menu.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.fondo.SuspendLayout()
        Me.SuspendLayout()
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(128, 22)
        Me.ToolStripButton1.Text = "Guardar Posiciones"
        '
        'ToolStripSeparator25
        '
        Me.ToolStripSeparator25.Name = "ToolStripSeparator25"
        Me.ToolStripSeparator25.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripSplitButton1
        '
        Me.ToolStripSplitButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CargarDiseñoDeTarjetaToolStripMenuItem, Me.GuardarDiseñoDeTarjetaToolStripMenuItem, Me.GuardarComoNuevoDiseñoDeTarjetaEnElServidorToolStripMenuItem})
        Me.ToolStripSplitButton1.Image = CType(resources.GetObject("ToolStripSplitButton1.Image"), System.Drawing.Image)
        Me.ToolStripSplitButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripSplitButton1.Name = "ToolStripSplitButton1"
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(138, 22)
        Me.ToolStripSplitButton1.Text = "Diseños de Factura"
        '
        'CargarDiseñoDeTarjetaToolStripMenuItem
        '
        Me.CargarDiseñoDeTarjetaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CargarDiseñoToolStripMenuItem, Me.disenos, Me.CargarToolStripMenuItem})
        Me.CargarDiseñoDeTarjetaToolStripMenuItem.Name = "CargarDiseñoDeTarjetaToolStripMenuItem"
        Me.CargarDiseñoDeTarjetaToolStripMenuItem.Size = New System.Drawing.Size(365, 22)
        Me.CargarDiseñoDeTarjetaToolStripMenuItem.Text = "Cargar Diseño de Factura del Servidor"
        '
        'CargarDiseñoToolStripMenuItem
        '
        Me.CargarDiseñoToolStripMenuItem.Name = "CargarDiseñoToolStripMenuItem"
        Me.CargarDiseñoToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.CargarDiseñoToolStripMenuItem.Text = "Cargar diseño:"
        '
        'disenos
        '
        Me.disenos.FlatStyle = System.Windows.Forms.FlatStyle.Standard
        Me.disenos.Name = "disenos"
        Me.disenos.Size = New System.Drawing.Size(121, 23)
        '
        'CargarToolStripMenuItem
        '
        Me.CargarToolStripMenuItem.Name = "CargarToolStripMenuItem"
        Me.CargarToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.CargarToolStripMenuItem.Text = "Cargar"
        '
        'GuardarDiseñoDeTarjetaToolStripMenuItem
        '
        Me.GuardarDiseñoDeTarjetaToolStripMenuItem.Name = "GuardarDiseñoDeTarjetaToolStripMenuItem"
        Me.GuardarDiseñoDeTarjetaToolStripMenuItem.Size = New System.Drawing.Size(365, 22)
        Me.GuardarDiseñoDeTarjetaToolStripMenuItem.Text = "Guardar Cambios en el Diseño de Factura en el Servidor"
        '
        'GuardarComoNuevoDiseñoDeTarjetaEnElServidorToolStripMenuItem
        '
        Me.GuardarComoNuevoDiseñoDeTarjetaEnElServidorToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NuevoNombreToolStripMenuItem, Me.N_N_DISE, Me.GuardarToolStripMenuItem})
        Me.GuardarComoNuevoDiseñoDeTarjetaEnElServidorToolStripMenuItem.Name = "GuardarComoNuevoDiseñoDeTarjetaEnElServidorToolStripMenuItem"
        Me.GuardarComoNuevoDiseñoDeTarjetaEnElServidorToolStripMenuItem.Size = New System.Drawing.Size(365, 22)
        Me.GuardarComoNuevoDiseñoDeTarjetaEnElServidorToolStripMenuItem.Text = "Guardar como Nuevo Diseño de Factura en el Servidor"
        '
        'NuevoNombreToolStripMenuItem
        '
        Me.NuevoNombreToolStripMenuItem.Name = "NuevoNombreToolStripMenuItem"
        Me.NuevoNombreToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.NuevoNombreToolStripMenuItem.Text = "Nuevo Nombre"
        '
        'N_N_DISE
        '
        Me.N_N_DISE.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.N_N_DISE.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.N_N_DISE.Name = "N_N_DISE"
        Me.N_N_DISE.Size = New System.Drawing.Size(100, 23)
        '
        'GuardarToolStripMenuItem
        '
        Me.GuardarToolStripMenuItem.Name = "GuardarToolStripMenuItem"
        Me.GuardarToolStripMenuItem.Size = New System.Drawing.Size(160, 22)
        Me.GuardarToolStripMenuItem.Text = "Guardar"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(6, 25)
        '
        'impre
        '
        Me.impre.BackColor = System.Drawing.Color.Transparent
        Me.impre.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.impre.Name = "impre"
        Me.impre.Size = New System.Drawing.Size(57, 19)
        Me.impre.Text = "Ninguna"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel1.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Left
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(67, 19)
        Me.ToolStripStatusLabel1.Text = "Impresora:"
        '
        'coord
        '
        Me.coord.BackColor = System.Drawing.Color.Transparent
        Me.coord.Name = "coord"
        Me.coord.Size = New System.Drawing.Size(30, 19)
        Me.coord.Text = "(x,y)"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(166, 19)
        Me.ToolStripStatusLabel2.Text = "Diseño de Factura de Servidor:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 558)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(295, 13)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Nota: Solo se imprimirán los campos, el fondo no se imprimirá."
        '
        'prtDialog
        '
        Me.prtDialog.UseEXDialog = True
        '
        'n_d_t
        '
        Me.n_d_t.BackColor = System.Drawing.Color.Transparent
        Me.n_d_t.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.n_d_t.Name = "n_d_t"
        Me.n_d_t.Size = New System.Drawing.Size(58, 19)
        Me.n_d_t.Text = "Ninguno"
        '
        'id_d_t
        '
        Me.id_d_t.BackColor = System.Drawing.Color.Transparent
        Me.id_d_t.Name = "id_d_t"
        Me.id_d_t.Size = New System.Drawing.Size(12, 19)
        Me.id_d_t.Text = "-"
        '
        'lblStatus
        '
        Me.lblStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus.BorderSides = System.Windows.Forms.ToolStripStatusLabelBorderSides.Right
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(51, 19)
        Me.lblStatus.Text = "Control"
        '
        'Barra_coordenadas
        '
        Me.Barra_coordenadas.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.lblStatus, Me.coord, Me.ToolStripStatusLabel1, Me.impre, Me.ToolStripStatusLabel2, Me.id_d_t, Me.n_d_t})
        Me.Barra_coordenadas.Location = New System.Drawing.Point(0, 595)
        Me.Barra_coordenadas.Name = "Barra_coordenadas"
        Me.Barra_coordenadas.Size = New System.Drawing.Size(1010, 24)
        Me.Barra_coordenadas.TabIndex = 7
        Me.Barra_coordenadas.Text = "StatusStrip1"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(49, 22)
        Me.ToolStripButton2.Text = "Salir"
        '
        'ToolStripComboBox5
        '
        Me.ToolStripComboBox5.Name = "ToolStripComboBox5"
        Me.ToolStripComboBox5.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox5.Text = "Tahoma"
        '
        'ToolStripMenuItem16
        '
        Me.ToolStripMenuItem16.Name = "ToolStripMenuItem16"
        Me.ToolStripMenuItem16.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem16.Text = "Fuente"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem16, Me.ToolStripComboBox5, Me.ToolStripSeparator9, Me.ToolStripMenuItem17, Me.ToolStripComboBox6, Me.ToolStripSeparator10, Me.ToolStripMenuItem24, Me.ToolStripTextBox5, Me.ToolStripMenuItem25, Me.ToolStripTextBox6, Me.ToolStripMenuItem26, Me.ToolStripSeparator35})
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(141, 22)
        Me.ToolStripMenuItem3.Text = "3.- Telefono"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem17
        '
        Me.ToolStripMenuItem17.Name = "ToolStripMenuItem17"
        Me.ToolStripMenuItem17.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem17.Text = "Tamaño"
        '
        'ToolStripComboBox6
        '
        Me.ToolStripComboBox6.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "30"})
        Me.ToolStripComboBox6.Name = "ToolStripComboBox6"
        Me.ToolStripComboBox6.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox6.Text = "1"
        '
        'ToolStripSeparator10
        '
        Me.ToolStripSeparator10.Name = "ToolStripSeparator10"
        Me.ToolStripSeparator10.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem24
        '
        Me.ToolStripMenuItem24.Name = "ToolStripMenuItem24"
        Me.ToolStripMenuItem24.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem24.Text = "Coordenadas X"
        '
        'ToolStripTextBox5
        '
        Me.ToolStripTextBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox5.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox5.Name = "ToolStripTextBox5"
        Me.ToolStripTextBox5.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox5.Text = "3"
        '
        'ToolStripMenuItem25
        '
        Me.ToolStripMenuItem25.Name = "ToolStripMenuItem25"
        Me.ToolStripMenuItem25.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem25.Text = "Coordenada Y"
        '
        'ToolStripTextBox6
        '
        Me.ToolStripTextBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox6.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox6.Name = "ToolStripTextBox6"
        Me.ToolStripTextBox6.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox6.Text = "7"
        '
        'ToolStripMenuItem26
        '
        Me.ToolStripMenuItem26.Name = "ToolStripMenuItem26"
        Me.ToolStripMenuItem26.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem26.Text = "Establecer"
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripComboBox4
        '
        Me.ToolStripComboBox4.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "30"})
        Me.ToolStripComboBox4.Name = "ToolStripComboBox4"
        Me.ToolStripComboBox4.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox4.Text = "1"
        '
        'ToolStripComboBox7
        '
        Me.ToolStripComboBox7.Name = "ToolStripComboBox7"
        Me.ToolStripComboBox7.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox7.Text = "Tahoma"
        '
        'ToolStripMenuItem20
        '
        Me.ToolStripMenuItem20.Name = "ToolStripMenuItem20"
        Me.ToolStripMenuItem20.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem20.Text = "Fuente"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem20, Me.ToolStripComboBox7, Me.ToolStripSeparator11, Me.ToolStripMenuItem21, Me.ToolStripComboBox8, Me.ToolStripSeparator12, Me.ToolStripMenuItem27, Me.ToolStripTextBox7, Me.ToolStripMenuItem28, Me.ToolStripTextBox8, Me.ToolStripMenuItem29, Me.ToolStripSeparator36})
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(141, 22)
        Me.ToolStripMenuItem4.Text = "4.- Direccion"
        '
        'ToolStripSeparator11
        '
        Me.ToolStripSeparator11.Name = "ToolStripSeparator11"
        Me.ToolStripSeparator11.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem21
        '
        Me.ToolStripMenuItem21.Name = "ToolStripMenuItem21"
        Me.ToolStripMenuItem21.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem21.Text = "Tamaño"
        '
        'ToolStripComboBox8
        '
        Me.ToolStripComboBox8.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "30"})
        Me.ToolStripComboBox8.Name = "ToolStripComboBox8"
        Me.ToolStripComboBox8.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox8.Text = "1"
        '
        'ToolStripSeparator12
        '
        Me.ToolStripSeparator12.Name = "ToolStripSeparator12"
        Me.ToolStripSeparator12.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem27
        '
        Me.ToolStripMenuItem27.Name = "ToolStripMenuItem27"
        Me.ToolStripMenuItem27.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem27.Text = "Coordenadas X"
        '
        'ToolStripTextBox7
        '
        Me.ToolStripTextBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox7.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox7.Name = "ToolStripTextBox7"
        Me.ToolStripTextBox7.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox7.Text = "3"
        '
        'ToolStripMenuItem28
        '
        Me.ToolStripMenuItem28.Name = "ToolStripMenuItem28"
        Me.ToolStripMenuItem28.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem28.Text = "Coordenada Y"
        '
        'ToolStripTextBox8
        '
        Me.ToolStripTextBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox8.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox8.Name = "ToolStripTextBox8"
        Me.ToolStripTextBox8.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox8.Text = "7"
        '
        'ToolStripMenuItem29
        '
        Me.ToolStripMenuItem29.Name = "ToolStripMenuItem29"
        Me.ToolStripMenuItem29.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem29.Text = "Establecer"
        '
        'ToolStripSeparator36
        '
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        Me.ToolStripSeparator36.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem13
        '
        Me.ToolStripMenuItem13.Name = "ToolStripMenuItem13"
        Me.ToolStripMenuItem13.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem13.Text = "Tamaño"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripComboBox3
        '
        Me.ToolStripComboBox3.Name = "ToolStripComboBox3"
        Me.ToolStripComboBox3.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox3.Text = "Tahoma"
        '
        'FuenteToolStripMenuItem
        '
        Me.FuenteToolStripMenuItem.Name = "FuenteToolStripMenuItem"
        Me.FuenteToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.FuenteToolStripMenuItem.Text = "Fuente"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FuenteToolStripMenuItem, Me.ToolStripComboBox2, Me.ToolStripSeparator5, Me.TamañoToolStripMenuItem, Me.ToolStripComboBox1, Me.ToolStripSeparator4, Me.CoordenadaXToolStripMenuItem, Me.ToolStripTextBox1, Me.CoordenadaYToolStripMenuItem, Me.ToolStripTextBox2, Me.EstablecerToolStripMenuItem6, Me.ToolStripSeparator23})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(141, 22)
        Me.ToolStripMenuItem2.Text = "1 - Empresa"
        '
        'ToolStripComboBox2
        '
        Me.ToolStripComboBox2.Name = "ToolStripComboBox2"
        Me.ToolStripComboBox2.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox2.Text = "Tahoma"
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(178, 6)
        '
        'TamañoToolStripMenuItem
        '
        Me.TamañoToolStripMenuItem.Name = "TamañoToolStripMenuItem"
        Me.TamañoToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.TamañoToolStripMenuItem.Text = "Tamaño"
        '
        'ToolStripComboBox1
        '
        Me.ToolStripComboBox1.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "30"})
        Me.ToolStripComboBox1.Name = "ToolStripComboBox1"
        Me.ToolStripComboBox1.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox1.Text = "1"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(178, 6)
        '
        'CoordenadaXToolStripMenuItem
        '
        Me.CoordenadaXToolStripMenuItem.Name = "CoordenadaXToolStripMenuItem"
        Me.CoordenadaXToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.CoordenadaXToolStripMenuItem.Text = "Coordenadas X"
        '
        'ToolStripTextBox1
        '
        Me.ToolStripTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox1.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox1.Name = "ToolStripTextBox1"
        Me.ToolStripTextBox1.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox1.Text = "3"
        '
        'CoordenadaYToolStripMenuItem
        '
        Me.CoordenadaYToolStripMenuItem.Name = "CoordenadaYToolStripMenuItem"
        Me.CoordenadaYToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.CoordenadaYToolStripMenuItem.Text = "Coordenada Y"
        '
        'ToolStripTextBox2
        '
        Me.ToolStripTextBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox2.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox2.Name = "ToolStripTextBox2"
        Me.ToolStripTextBox2.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox2.Text = "7"
        '
        'EstablecerToolStripMenuItem6
        '
        Me.EstablecerToolStripMenuItem6.Name = "EstablecerToolStripMenuItem6"
        Me.EstablecerToolStripMenuItem6.Size = New System.Drawing.Size(181, 22)
        Me.EstablecerToolStripMenuItem6.Text = "Establecer"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem1, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripDropDownButton1.Text = "Campos a Mostrar Empresa"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem12, Me.ToolStripComboBox3, Me.ToolStripSeparator7, Me.ToolStripMenuItem13, Me.ToolStripComboBox4, Me.ToolStripSeparator8, Me.ToolStripMenuItem5, Me.ToolStripTextBox3, Me.ToolStripMenuItem18, Me.ToolStripTextBox4, Me.ToolStripMenuItem23, Me.ToolStripSeparator24})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(141, 22)
        Me.ToolStripMenuItem1.Text = "2.- CIF/NIF"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem12.Text = "Fuente"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem5.Text = "Coordenadas X"
        '
        'ToolStripTextBox3
        '
        Me.ToolStripTextBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox3.Name = "ToolStripTextBox3"
        Me.ToolStripTextBox3.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox3.Text = "3"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem18.Text = "Coordenada Y"
        '
        'ToolStripTextBox4
        '
        Me.ToolStripTextBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox4.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox4.Name = "ToolStripTextBox4"
        Me.ToolStripTextBox4.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox4.Text = "7"
        '
        'ToolStripMenuItem23
        '
        Me.ToolStripMenuItem23.Name = "ToolStripMenuItem23"
        Me.ToolStripMenuItem23.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem23.Text = "Establecer"
        '
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'Barra_menu
        '
        Me.Barra_menu.BackColor = System.Drawing.Color.Gainsboro
        Me.Barra_menu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator2, Me.ToolStripDropDownButton1, Me.ToolStripSeparator3, Me.ToolStripDropDownButton2, Me.ToolStripSeparator1, Me.ToolStripDropDownButton3, Me.ToolStripSeparator6, Me.ToolStripButton1, Me.ToolStripButton4, Me.ToolStripSeparator25, Me.ToolStripSplitButton1, Me.ToolStripSeparator26, Me.ToolStripButton2})
        Me.Barra_menu.Location = New System.Drawing.Point(0, 0)
        Me.Barra_menu.Name = "Barra_menu"
        Me.Barra_menu.Size = New System.Drawing.Size(1010, 25)
        Me.Barra_menu.TabIndex = 5
        Me.Barra_menu.Text = "ToolStrip1"
        '
        'ToolStripDropDownButton2
        '
        Me.ToolStripDropDownButton2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2c, Me.ToolStripMenuItem1c, Me.ToolStripMenuItem3c, Me.ToolStripMenuItem4c})
        Me.ToolStripDropDownButton2.Image = CType(resources.GetObject("ToolStripDropDownButton2.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton2.Name = "ToolStripDropDownButton2"
        Me.ToolStripDropDownButton2.Size = New System.Drawing.Size(173, 22)
        Me.ToolStripDropDownButton2.Text = "Campos a Mostrar Cliente"
        '
        'ToolStripMenuItem2c
        '
        Me.ToolStripMenuItem2c.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem30, Me.ToolStripComboBox2c, Me.ToolStripSeparator27, Me.ToolStripMenuItem31, Me.ToolStripComboBox1c, Me.ToolStripSeparator28, Me.ToolStripMenuItem32, Me.ToolStripTextBox9, Me.ToolStripMenuItem35, Me.ToolStripTextBox10, Me.ToolStripMenuItem38, Me.ToolStripSeparator37})
        Me.ToolStripMenuItem2c.Name = "ToolStripMenuItem2c"
        Me.ToolStripMenuItem2c.Size = New System.Drawing.Size(196, 22)
        Me.ToolStripMenuItem2c.Text = "1 - Nombre y Apellidos"
        '
        'ToolStripMenuItem30
        '
        Me.ToolStripMenuItem30.Name = "ToolStripMenuItem30"
        Me.ToolStripMenuItem30.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem30.Text = "Fuente"
        '
        'ToolStripComboBox2c
        '
        Me.ToolStripComboBox2c.Name = "ToolStripComboBox2c"
        Me.ToolStripComboBox2c.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox2c.Text = "Tahoma"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem31
        '
        Me.ToolStripMenuItem31.Name = "ToolStripMenuItem31"
        Me.ToolStripMenuItem31.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem31.Text = "Tamaño"
        '
        'ToolStripComboBox1c
        '
        Me.ToolStripComboBox1c.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "30"})
        Me.ToolStripComboBox1c.Name = "ToolStripComboBox1c"
        Me.ToolStripComboBox1c.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox1c.Text = "1"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem32
        '
        Me.ToolStripMenuItem32.Name = "ToolStripMenuItem32"
        Me.ToolStripMenuItem32.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem32.Text = "Coordenadas X"
        '
        'ToolStripTextBox9
        '
        Me.ToolStripTextBox9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox9.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox9.Name = "ToolStripTextBox9"
        Me.ToolStripTextBox9.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox9.Text = "3"
        '
        'ToolStripMenuItem35
        '
        Me.ToolStripMenuItem35.Name = "ToolStripMenuItem35"
        Me.ToolStripMenuItem35.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem35.Text = "Coordenada Y"
        '
        'ToolStripTextBox10
        '
        Me.ToolStripTextBox10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox10.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox10.Name = "ToolStripTextBox10"
        Me.ToolStripTextBox10.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox10.Text = "7"
        '
        'ToolStripMenuItem38
        '
        Me.ToolStripMenuItem38.Name = "ToolStripMenuItem38"
        Me.ToolStripMenuItem38.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem38.Text = "Establecer"
        '
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.ToolStripSeparator37.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem1c
        '
        Me.ToolStripMenuItem1c.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem33, Me.ToolStripComboBox3c, Me.ToolStripSeparator29, Me.ToolStripMenuItem34, Me.ToolStripComboBox4c, Me.ToolStripSeparator30, Me.ToolStripMenuItem41, Me.ToolStripTextBox11, Me.ToolStripMenuItem42, Me.ToolStripTextBox12, Me.ToolStripMenuItem43, Me.ToolStripSeparator38})
        Me.ToolStripMenuItem1c.Name = "ToolStripMenuItem1c"
        Me.ToolStripMenuItem1c.Size = New System.Drawing.Size(196, 22)
        Me.ToolStripMenuItem1c.Text = "2.- CIF / NIF"
        '
        'ToolStripMenuItem33
        '
        Me.ToolStripMenuItem33.Name = "ToolStripMenuItem33"
        Me.ToolStripMenuItem33.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem33.Text = "Fuente"
        '
        'ToolStripComboBox3c
        '
        Me.ToolStripComboBox3c.Name = "ToolStripComboBox3c"
        Me.ToolStripComboBox3c.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox3c.Text = "Tahoma"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem34
        '
        Me.ToolStripMenuItem34.Name = "ToolStripMenuItem34"
        Me.ToolStripMenuItem34.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem34.Text = "Tamaño"
        '
        'ToolStripComboBox4c
        '
        Me.ToolStripComboBox4c.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "30"})
        Me.ToolStripComboBox4c.Name = "ToolStripComboBox4c"
        Me.ToolStripComboBox4c.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox4c.Text = "1"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem41
        '
        Me.ToolStripMenuItem41.Name = "ToolStripMenuItem41"
        Me.ToolStripMenuItem41.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem41.Text = "Coordenadas X"
        '
        'ToolStripTextBox11
        '
        Me.ToolStripTextBox11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox11.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox11.Name = "ToolStripTextBox11"
        Me.ToolStripTextBox11.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox11.Text = "3"
        '
        'ToolStripMenuItem42
        '
        Me.ToolStripMenuItem42.Name = "ToolStripMenuItem42"
        Me.ToolStripMenuItem42.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem42.Text = "Coordenada Y"
        '
        'ToolStripTextBox12
        '
        Me.ToolStripTextBox12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox12.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox12.Name = "ToolStripTextBox12"
        Me.ToolStripTextBox12.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox12.Text = "7"
        '
        'ToolStripMenuItem43
        '
        Me.ToolStripMenuItem43.Name = "ToolStripMenuItem43"
        Me.ToolStripMenuItem43.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem43.Text = "Establecer"
        '
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        Me.ToolStripSeparator38.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem3c
        '
        Me.ToolStripMenuItem3c.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem36, Me.ToolStripComboBox5c, Me.ToolStripSeparator31, Me.ToolStripMenuItem37, Me.ToolStripComboBox6c, Me.ToolStripSeparator32, Me.ToolStripMenuItem44, Me.ToolStripTextBox13, Me.ToolStripMenuItem45, Me.ToolStripTextBox14, Me.ToolStripMenuItem46, Me.ToolStripSeparator39})
        Me.ToolStripMenuItem3c.Name = "ToolStripMenuItem3c"
        Me.ToolStripMenuItem3c.Size = New System.Drawing.Size(196, 22)
        Me.ToolStripMenuItem3c.Text = "3.- Telefono"
        '
        'ToolStripMenuItem36
        '
        Me.ToolStripMenuItem36.Name = "ToolStripMenuItem36"
        Me.ToolStripMenuItem36.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem36.Text = "Fuente"
        '
        'ToolStripComboBox5c
        '
        Me.ToolStripComboBox5c.Name = "ToolStripComboBox5c"
        Me.ToolStripComboBox5c.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox5c.Text = "Tahoma"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem37
        '
        Me.ToolStripMenuItem37.Name = "ToolStripMenuItem37"
        Me.ToolStripMenuItem37.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem37.Text = "Tamaño"
        '
        'ToolStripComboBox6c
        '
        Me.ToolStripComboBox6c.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "30"})
        Me.ToolStripComboBox6c.Name = "ToolStripComboBox6c"
        Me.ToolStripComboBox6c.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox6c.Text = "1"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem44
        '
        Me.ToolStripMenuItem44.Name = "ToolStripMenuItem44"
        Me.ToolStripMenuItem44.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem44.Text = "Coordenadas X"
        '
        'ToolStripTextBox13
        '
        Me.ToolStripTextBox13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox13.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox13.Name = "ToolStripTextBox13"
        Me.ToolStripTextBox13.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox13.Text = "3"
        '
        'ToolStripMenuItem45
        '
        Me.ToolStripMenuItem45.Name = "ToolStripMenuItem45"
        Me.ToolStripMenuItem45.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem45.Text = "Coordenada Y"
        '
        'ToolStripTextBox14
        '
        Me.ToolStripTextBox14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox14.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox14.Name = "ToolStripTextBox14"
        Me.ToolStripTextBox14.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox14.Text = "7"
        '
        'ToolStripMenuItem46
        '
        Me.ToolStripMenuItem46.Name = "ToolStripMenuItem46"
        Me.ToolStripMenuItem46.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem46.Text = "Establecer"
        '
        'ToolStripSeparator39
        '
        Me.ToolStripSeparator39.Name = "ToolStripSeparator39"
        Me.ToolStripSeparator39.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem4c
        '
        Me.ToolStripMenuItem4c.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem39, Me.ToolStripComboBox7c, Me.ToolStripSeparator33, Me.ToolStripMenuItem40, Me.ToolStripComboBox8c, Me.ToolStripSeparator34, Me.ToolStripMenuItem47, Me.ToolStripTextBox15, Me.ToolStripMenuItem48, Me.ToolStripTextBox16, Me.ToolStripMenuItem49, Me.ToolStripSeparator40})
        Me.ToolStripMenuItem4c.Name = "ToolStripMenuItem4c"
        Me.ToolStripMenuItem4c.Size = New System.Drawing.Size(196, 22)
        Me.ToolStripMenuItem4c.Text = "4.- Direccion"
        '
        'ToolStripMenuItem39
        '
        Me.ToolStripMenuItem39.Name = "ToolStripMenuItem39"
        Me.ToolStripMenuItem39.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem39.Text = "Fuente"
        '
        'ToolStripComboBox7c
        '
        Me.ToolStripComboBox7c.Name = "ToolStripComboBox7c"
        Me.ToolStripComboBox7c.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox7c.Text = "Tahoma"
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem40
        '
        Me.ToolStripMenuItem40.Name = "ToolStripMenuItem40"
        Me.ToolStripMenuItem40.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem40.Text = "Tamaño"
        '
        'ToolStripComboBox8c
        '
        Me.ToolStripComboBox8c.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "30"})
        Me.ToolStripComboBox8c.Name = "ToolStripComboBox8c"
        Me.ToolStripComboBox8c.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox8c.Text = "1"
        '
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        Me.ToolStripSeparator34.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem47
        '
        Me.ToolStripMenuItem47.Name = "ToolStripMenuItem47"
        Me.ToolStripMenuItem47.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem47.Text = "Coordenadas X"
        '
        'ToolStripTextBox15
        '
        Me.ToolStripTextBox15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox15.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox15.Name = "ToolStripTextBox15"
        Me.ToolStripTextBox15.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox15.Text = "3"
        '
        'ToolStripMenuItem48
        '
        Me.ToolStripMenuItem48.Name = "ToolStripMenuItem48"
        Me.ToolStripMenuItem48.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem48.Text = "Coordenada Y"
        '
        'ToolStripTextBox16
        '
        Me.ToolStripTextBox16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox16.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox16.Name = "ToolStripTextBox16"
        Me.ToolStripTextBox16.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox16.Text = "7"
        '
        'ToolStripMenuItem49
        '
        Me.ToolStripMenuItem49.Name = "ToolStripMenuItem49"
        Me.ToolStripMenuItem49.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem49.Text = "Establecer"
        '
        'ToolStripSeparator40
        '
        Me.ToolStripSeparator40.Name = "ToolStripSeparator40"
        Me.ToolStripSeparator40.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripDropDownButton3
        '
        Me.ToolStripDropDownButton3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2f, Me.ToolStripMenuItem1f, Me.ToolStripMenuItem3f, Me.ToolStripMenuItem4f, Me.ToolStripMenuItem6f})
        Me.ToolStripDropDownButton3.Image = CType(resources.GetObject("ToolStripDropDownButton3.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripDropDownButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton3.Name = "ToolStripDropDownButton3"
        Me.ToolStripDropDownButton3.Size = New System.Drawing.Size(177, 22)
        Me.ToolStripDropDownButton3.Text = "Campos a Mostrar Factura"
        '
        'ToolStripMenuItem2f
        '
        Me.ToolStripMenuItem2f.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem6, Me.ToolStripComboBox2f, Me.ToolStripSeparator13, Me.ToolStripMenuItem7, Me.ToolStripComboBox1f, Me.ToolStripSeparator14, Me.ToolStripMenuItem50, Me.ToolStripTextBox17, Me.ToolStripMenuItem51, Me.ToolStripTextBox18, Me.ToolStripMenuItem52, Me.ToolStripSeparator41})
        Me.ToolStripMenuItem2f.Name = "ToolStripMenuItem2f"
        Me.ToolStripMenuItem2f.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem2f.Text = "1 - Fecha y Hora"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem6.Text = "Fuente"
        '
        'ToolStripComboBox2f
        '
        Me.ToolStripComboBox2f.Name = "ToolStripComboBox2f"
        Me.ToolStripComboBox2f.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox2f.Text = "Tahoma"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem7.Text = "Tamaño"
        '
        'ToolStripComboBox1f
        '
        Me.ToolStripComboBox1f.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "30"})
        Me.ToolStripComboBox1f.Name = "ToolStripComboBox1f"
        Me.ToolStripComboBox1f.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox1f.Text = "1"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem50
        '
        Me.ToolStripMenuItem50.Name = "ToolStripMenuItem50"
        Me.ToolStripMenuItem50.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem50.Text = "Coordenadas X"
        '
        'ToolStripTextBox17
        '
        Me.ToolStripTextBox17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox17.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox17.Name = "ToolStripTextBox17"
        Me.ToolStripTextBox17.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox17.Text = "3"
        '
        'ToolStripMenuItem51
        '
        Me.ToolStripMenuItem51.Name = "ToolStripMenuItem51"
        Me.ToolStripMenuItem51.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem51.Text = "Coordenada Y"
        '
        'ToolStripTextBox18
        '
        Me.ToolStripTextBox18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox18.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox18.Name = "ToolStripTextBox18"
        Me.ToolStripTextBox18.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox18.Text = "7"
        '
        'ToolStripMenuItem52
        '
        Me.ToolStripMenuItem52.Name = "ToolStripMenuItem52"
        Me.ToolStripMenuItem52.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem52.Text = "Establecer"
        '
        'ToolStripSeparator41
        '
        Me.ToolStripSeparator41.Name = "ToolStripSeparator41"
        Me.ToolStripSeparator41.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem1f
        '
        Me.ToolStripMenuItem1f.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem9, Me.ToolStripComboBox3f, Me.ToolStripSeparator15, Me.ToolStripMenuItem10, Me.ToolStripComboBox4f, Me.ToolStripSeparator16, Me.ToolStripMenuItem53, Me.ToolStripTextBox19, Me.ToolStripMenuItem54, Me.ToolStripTextBox20, Me.ToolStripMenuItem55, Me.ToolStripSeparator42})
        Me.ToolStripMenuItem1f.Name = "ToolStripMenuItem1f"
        Me.ToolStripMenuItem1f.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem1f.Text = "2.- Nº Factura"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem9.Text = "Fuente"
        '
        'ToolStripComboBox3f
        '
        Me.ToolStripComboBox3f.Name = "ToolStripComboBox3f"
        Me.ToolStripComboBox3f.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox3f.Text = "Tahoma"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem10.Text = "Tamaño"
        '
        'ToolStripComboBox4f
        '
        Me.ToolStripComboBox4f.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "30"})
        Me.ToolStripComboBox4f.Name = "ToolStripComboBox4f"
        Me.ToolStripComboBox4f.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox4f.Text = "1"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem53
        '
        Me.ToolStripMenuItem53.Name = "ToolStripMenuItem53"
        Me.ToolStripMenuItem53.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem53.Text = "Coordenadas X"
        '
        'ToolStripTextBox19
        '
        Me.ToolStripTextBox19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox19.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox19.Name = "ToolStripTextBox19"
        Me.ToolStripTextBox19.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox19.Text = "3"
        '
        'ToolStripMenuItem54
        '
        Me.ToolStripMenuItem54.Name = "ToolStripMenuItem54"
        Me.ToolStripMenuItem54.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem54.Text = "Coordenada Y"
        '
        'ToolStripTextBox20
        '
        Me.ToolStripTextBox20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox20.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox20.Name = "ToolStripTextBox20"
        Me.ToolStripTextBox20.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox20.Text = "7"
        '
        'ToolStripMenuItem55
        '
        Me.ToolStripMenuItem55.Name = "ToolStripMenuItem55"
        Me.ToolStripMenuItem55.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem55.Text = "Establecer"
        '
        'ToolStripSeparator42
        '
        Me.ToolStripSeparator42.Name = "ToolStripSeparator42"
        Me.ToolStripSeparator42.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem3f
        '
        Me.ToolStripMenuItem3f.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem14, Me.ToolStripComboBox5f, Me.ToolStripSeparator17, Me.ToolStripMenuItem15, Me.ToolStripComboBox6f, Me.ToolStripSeparator18, Me.ToolStripMenuItem56, Me.ToolStripTextBox21, Me.ToolStripMenuItem57, Me.ToolStripTextBox22, Me.ToolStripMenuItem58, Me.ToolStripSeparator43})
        Me.ToolStripMenuItem3f.Name = "ToolStripMenuItem3f"
        Me.ToolStripMenuItem3f.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem3f.Text = "3.- Local y TPV"
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem14.Text = "Fuente"
        '
        'ToolStripComboBox5f
        '
        Me.ToolStripComboBox5f.Name = "ToolStripComboBox5f"
        Me.ToolStripComboBox5f.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox5f.Text = "Tahoma"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem15.Text = "Tamaño"
        '
        'ToolStripComboBox6f
        '
        Me.ToolStripComboBox6f.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "30"})
        Me.ToolStripComboBox6f.Name = "ToolStripComboBox6f"
        Me.ToolStripComboBox6f.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox6f.Text = "1"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem56
        '
        Me.ToolStripMenuItem56.Name = "ToolStripMenuItem56"
        Me.ToolStripMenuItem56.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem56.Text = "Coordenadas X"
        '
        'ToolStripTextBox21
        '
        Me.ToolStripTextBox21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox21.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox21.Name = "ToolStripTextBox21"
        Me.ToolStripTextBox21.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox21.Text = "3"
        '
        'ToolStripMenuItem57
        '
        Me.ToolStripMenuItem57.Name = "ToolStripMenuItem57"
        Me.ToolStripMenuItem57.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem57.Text = "Coordenada Y"
        '
        'ToolStripTextBox22
        '
        Me.ToolStripTextBox22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox22.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox22.Name = "ToolStripTextBox22"
        Me.ToolStripTextBox22.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox22.Text = "7"
        '
        'ToolStripMenuItem58
        '
        Me.ToolStripMenuItem58.Name = "ToolStripMenuItem58"
        Me.ToolStripMenuItem58.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem58.Text = "Establecer"
        '
        'ToolStripSeparator43
        '
        Me.ToolStripSeparator43.Name = "ToolStripSeparator43"
        Me.ToolStripSeparator43.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem4f
        '
        Me.ToolStripMenuItem4f.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem19, Me.ToolStripComboBox7f, Me.ToolStripSeparator19, Me.ToolStripMenuItem22, Me.ToolStripComboBox8f, Me.ToolStripSeparator20, Me.ToolStripMenuItem59, Me.ToolStripTextBox23, Me.ToolStripMenuItem60, Me.ToolStripTextBox24, Me.ToolStripMenuItem61, Me.ToolStripSeparator44})
        Me.ToolStripMenuItem4f.Name = "ToolStripMenuItem4f"
        Me.ToolStripMenuItem4f.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem4f.Text = "4.- Comedor / Mesa"
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem19.Text = "Fuente"
        '
        'ToolStripComboBox7f
        '
        Me.ToolStripComboBox7f.Name = "ToolStripComboBox7f"
        Me.ToolStripComboBox7f.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox7f.Text = "Tahoma"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem22
        '
        Me.ToolStripMenuItem22.Name = "ToolStripMenuItem22"
        Me.ToolStripMenuItem22.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem22.Text = "Tamaño"
        '
        'ToolStripComboBox8f
        '
        Me.ToolStripComboBox8f.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "30"})
        Me.ToolStripComboBox8f.Name = "ToolStripComboBox8f"
        Me.ToolStripComboBox8f.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox8f.Text = "1"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem59
        '
        Me.ToolStripMenuItem59.Name = "ToolStripMenuItem59"
        Me.ToolStripMenuItem59.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem59.Text = "Coordenadas X"
        '
        'ToolStripTextBox23
        '
        Me.ToolStripTextBox23.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox23.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox23.Name = "ToolStripTextBox23"
        Me.ToolStripTextBox23.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox23.Text = "3"
        '
        'ToolStripMenuItem60
        '
        Me.ToolStripMenuItem60.Name = "ToolStripMenuItem60"
        Me.ToolStripMenuItem60.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem60.Text = "Coordenada Y"
        '
        'ToolStripTextBox24
        '
        Me.ToolStripTextBox24.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox24.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox24.Name = "ToolStripTextBox24"
        Me.ToolStripTextBox24.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox24.Text = "7"
        '
        'ToolStripMenuItem61
        '
        Me.ToolStripMenuItem61.Name = "ToolStripMenuItem61"
        Me.ToolStripMenuItem61.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem61.Text = "Establecer"
        '
        'ToolStripSeparator44
        '
        Me.ToolStripSeparator44.Name = "ToolStripSeparator44"
        Me.ToolStripSeparator44.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem6f
        '
        Me.ToolStripMenuItem6f.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem8, Me.ToolStripComboBox9, Me.ToolStripSeparator21, Me.ToolStripMenuItem11, Me.ToolStripComboBox10, Me.ToolStripSeparator22, Me.ToolStripMenuItem62, Me.ToolStripTextBox25, Me.ToolStripMenuItem63, Me.ToolStripTextBox26, Me.ToolStripMenuItem64, Me.ToolStripSeparator45})
        Me.ToolStripMenuItem6f.Name = "ToolStripMenuItem6f"
        Me.ToolStripMenuItem6f.Size = New System.Drawing.Size(180, 22)
        Me.ToolStripMenuItem6f.Text = "5.- Nº Comensales"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem8.Text = "Fuente"
        '
        'ToolStripComboBox9
        '
        Me.ToolStripComboBox9.Name = "ToolStripComboBox9"
        Me.ToolStripComboBox9.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox9.Text = "Tahoma"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem11.Text = "Tamaño"
        '
        'ToolStripComboBox10
        '
        Me.ToolStripComboBox10.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "30"})
        Me.ToolStripComboBox10.Name = "ToolStripComboBox10"
        Me.ToolStripComboBox10.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox10.Text = "1"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem62
        '
        Me.ToolStripMenuItem62.Name = "ToolStripMenuItem62"
        Me.ToolStripMenuItem62.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem62.Text = "Coordenadas X"
        '
        'ToolStripTextBox25
        '
        Me.ToolStripTextBox25.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox25.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox25.Name = "ToolStripTextBox25"
        Me.ToolStripTextBox25.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox25.Text = "3"
        '
        'ToolStripMenuItem63
        '
        Me.ToolStripMenuItem63.Name = "ToolStripMenuItem63"
        Me.ToolStripMenuItem63.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem63.Text = "Coordenada Y"
        '
        'ToolStripTextBox26
        '
        Me.ToolStripTextBox26.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox26.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox26.Name = "ToolStripTextBox26"
        Me.ToolStripTextBox26.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox26.Text = "7"
        '
        'ToolStripMenuItem64
        '
        Me.ToolStripMenuItem64.Name = "ToolStripMenuItem64"
        Me.ToolStripMenuItem64.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem64.Text = "Establecer"
        '
        'ToolStripSeparator45
        '
        Me.ToolStripSeparator45.Name = "ToolStripSeparator45"
        Me.ToolStripSeparator45.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SeleccionarImpresoraDeFacturasToolStripMenuItem, Me.ImprimirPruebaToolStripMenuItem})
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(92, 22)
        Me.ToolStripButton4.Text = "Impresora"
        '
        'SeleccionarImpresoraDeFacturasToolStripMenuItem
        '
        Me.SeleccionarImpresoraDeFacturasToolStripMenuItem.Name = "SeleccionarImpresoraDeFacturasToolStripMenuItem"
        Me.SeleccionarImpresoraDeFacturasToolStripMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.SeleccionarImpresoraDeFacturasToolStripMenuItem.Text = "Seleccionar Impresora de Facturas"
        '
        'ImprimirPruebaToolStripMenuItem
        '
        Me.ImprimirPruebaToolStripMenuItem.Name = "ImprimirPruebaToolStripMenuItem"
        Me.ImprimirPruebaToolStripMenuItem.Size = New System.Drawing.Size(253, 22)
        Me.ImprimirPruebaToolStripMenuItem.Text = "Imprimir Prueba Factura"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(54, 53)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(92, 13)
        Me.Label2.TabIndex = 9
        Me.Label2.Text = "Cabecero Factura"
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.LightGray
        Me.Panel1.Controls.Add(Me.fondo)
        Me.Panel1.Location = New System.Drawing.Point(174, 44)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(586, 502)
        Me.Panel1.TabIndex = 10
        '
        'fondo
        '
        Me.fondo.BackColor = System.Drawing.Color.White
        Me.fondo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fondo.Controls.Add(Me.n_comen)
        Me.fondo.Controls.Add(Me.Fecha_hora)
        Me.fondo.Controls.Add(Me.loc_tpv)
        Me.fondo.Controls.Add(Me.com_mes)
        Me.fondo.Controls.Add(Me.n_fact)
        Me.fondo.Controls.Add(Me.nom_apel_cli)
        Me.fondo.Controls.Add(Me.telefono_cliente)
        Me.fondo.Controls.Add(Me.direccion_cliente)
        Me.fondo.Controls.Add(Me.cif_cli)
        Me.fondo.Controls.Add(Me.empresa)
        Me.fondo.Controls.Add(Me.telefono_empre)
        Me.fondo.Controls.Add(Me.direcc_empre)
        Me.fondo.Controls.Add(Me.cif_empre)
        Me.fondo.Location = New System.Drawing.Point(0, 3)
        Me.fondo.Name = "fondo"
        Me.fondo.Size = New System.Drawing.Size(586, 148)
        Me.fondo.TabIndex = 7
        '
        'n_comen
        '
        Me.n_comen.AutoSize = True
        Me.n_comen.Font = New System.Drawing.Font("Microsoft Sans Serif", 1.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.n_comen.Location = New System.Drawing.Point(414, 65)
        Me.n_comen.Name = "n_comen"
        Me.n_comen.Size = New System.Drawing.Size(15, 2)
        Me.n_comen.TabIndex = 29
        Me.n_comen.Text = "Nº Comensales"
        '
        'Fecha_hora
        '
        Me.Fecha_hora.AutoSize = True
        Me.Fecha_hora.Font = New System.Drawing.Font("Microsoft Sans Serif", 1.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Fecha_hora.Location = New System.Drawing.Point(414, 0)
        Me.Fecha_hora.Name = "Fecha_hora"
        Me.Fecha_hora.Size = New System.Drawing.Size(14, 2)
        Me.Fecha_hora.TabIndex = 28
        Me.Fecha_hora.Text = "Fecha / Hora"
        '
        'loc_tpv
        '
        Me.loc_tpv.AutoSize = True
        Me.loc_tpv.Font = New System.Drawing.Font("Microsoft Sans Serif", 1.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.loc_tpv.Location = New System.Drawing.Point(414, 32)
        Me.loc_tpv.Name = "loc_tpv"
        Me.loc_tpv.Size = New System.Drawing.Size(12, 2)
        Me.loc_tpv.TabIndex = 27
        Me.loc_tpv.Text = "Local / TPV"
        '
        'com_mes
        '
        Me.com_mes.AutoSize = True
        Me.com_mes.Font = New System.Drawing.Font("Microsoft Sans Serif", 1.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.com_mes.Location = New System.Drawing.Point(414, 49)
        Me.com_mes.Name = "com_mes"
        Me.com_mes.Size = New System.Drawing.Size(18, 2)
        Me.com_mes.TabIndex = 26
        Me.com_mes.Text = "Comedor / Mesa"
        '
        'n_fact
        '
        Me.n_fact.AutoSize = True
        Me.n_fact.Font = New System.Drawing.Font("Microsoft Sans Serif", 1.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.n_fact.Location = New System.Drawing.Point(414, 16)
        Me.n_fact.Name = "n_fact"
        Me.n_fact.Size = New System.Drawing.Size(12, 2)
        Me.n_fact.TabIndex = 25
        Me.n_fact.Text = "Nº Factura"
        '
        'nom_apel_cli
        '
        Me.nom_apel_cli.AutoSize = True
        Me.nom_apel_cli.Font = New System.Drawing.Font("Microsoft Sans Serif", 1.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.nom_apel_cli.Location = New System.Drawing.Point(203, 0)
        Me.nom_apel_cli.Name = "nom_apel_cli"
        Me.nom_apel_cli.Size = New System.Drawing.Size(24, 2)
        Me.nom_apel_cli.TabIndex = 24
        Me.nom_apel_cli.Text = "Nombre y Apellidos Cliente"
        '
        'telefono_cliente
        '
        Me.telefono_cliente.AutoSize = True
        Me.telefono_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 1.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.telefono_cliente.Location = New System.Drawing.Point(203, 32)
        Me.telefono_cliente.Name = "telefono_cliente"
        Me.telefono_cliente.Size = New System.Drawing.Size(15, 2)
        Me.telefono_cliente.TabIndex = 23
        Me.telefono_cliente.Text = "Telefono cliente"
        '
        'direccion_cliente
        '
        Me.direccion_cliente.AutoSize = True
        Me.direccion_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 1.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.direccion_cliente.Location = New System.Drawing.Point(203, 49)
        Me.direccion_cliente.Name = "direccion_cliente"
        Me.direccion_cliente.Size = New System.Drawing.Size(15, 2)
        Me.direccion_cliente.TabIndex = 22
        Me.direccion_cliente.Text = "Direccion Cliente"
        '
        'cif_cli
        '
        Me.cif_cli.AutoSize = True
        Me.cif_cli.Font = New System.Drawing.Font("Microsoft Sans Serif", 1.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cif_cli.Location = New System.Drawing.Point(203, 16)
        Me.cif_cli.Name = "cif_cli"
        Me.cif_cli.Size = New System.Drawing.Size(15, 2)
        Me.cif_cli.TabIndex = 21
        Me.cif_cli.Text = "CIF/NIF Cliente"
        '
        'empresa
        '
        Me.empresa.AutoSize = True
        Me.empresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 1.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.empresa.Location = New System.Drawing.Point(3, 0)
        Me.empresa.Name = "empresa"
        Me.empresa.Size = New System.Drawing.Size(10, 2)
        Me.empresa.TabIndex = 20
        Me.empresa.Text = "Empresa"
        '
        'telefono_empre
        '
        Me.telefono_empre.AutoSize = True
        Me.telefono_empre.Font = New System.Drawing.Font("Microsoft Sans Serif", 1.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.telefono_empre.Location = New System.Drawing.Point(3, 32)
        Me.telefono_empre.Name = "telefono_empre"
        Me.telefono_empre.Size = New System.Drawing.Size(18, 2)
        Me.telefono_empre.TabIndex = 18
        Me.telefono_empre.Text = "Telefono Empresa"
        '
        'direcc_empre
        '
        Me.direcc_empre.AutoSize = True
        Me.direcc_empre.Font = New System.Drawing.Font("Microsoft Sans Serif", 1.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.direcc_empre.Location = New System.Drawing.Point(3, 49)
        Me.direcc_empre.Name = "direcc_empre"
        Me.direcc_empre.Size = New System.Drawing.Size(18, 2)
        Me.direcc_empre.TabIndex = 15
        Me.direcc_empre.Text = "Direccion Empresa"
        '
        'cif_empre
        '
        Me.cif_empre.AutoSize = True
        Me.cif_empre.Font = New System.Drawing.Font("Microsoft Sans Serif", 1.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cif_empre.Location = New System.Drawing.Point(3, 16)
        Me.cif_empre.Name = "cif_empre"
        Me.cif_empre.Size = New System.Drawing.Size(18, 2)
        Me.cif_empre.TabIndex = 12
        Me.cif_empre.Text = "CIF/NIF Empresa"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.Label3.Location = New System.Drawing.Point(54, 102)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(104, 13)
        Me.Label3.TabIndex = 11
        Me.Label3.Text = "Separacion superior:"
        '
        'sep_sup
        '
        Me.sep_sup.AutoSize = True
        Me.sep_sup.Location = New System.Drawing.Point(54, 126)
        Me.sep_sup.Name = "sep_sup"
        Me.sep_sup.Size = New System.Drawing.Size(13, 13)
        Me.sep_sup.TabIndex = 12
        Me.sep_sup.Text = "3"
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(557, 552)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(200, 17)
        Me.CheckBox1.TabIndex = 13
        Me.CheckBox1.Text = "Imprimir total debajo de la ultima linea"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Location = New System.Drawing.Point(557, 575)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(265, 17)
        Me.CheckBox2.TabIndex = 14
        Me.CheckBox2.Text = "Imprimir total Nº de cuenta de empresa tras el total."
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'dise_tarj
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(1010, 619)
        Me.Controls.Add(Me.CheckBox2)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.sep_sup)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Barra_coordenadas)
        Me.Controls.Add(Me.Barra_menu)
        Me.Controls.Add(Me.Panel1)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "dise_tarj"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Diseño de Factura"
        Me.Barra_coordenadas.ResumeLayout(False)
        Me.Barra_coordenadas.PerformLayout()
        Me.Barra_menu.ResumeLayout(False)
        Me.Barra_menu.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.fondo.ResumeLayout(False)
        Me.fondo.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
