Partial Class dise_tarj2
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(dise_tarj2))
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.ToolStripButton4 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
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
        Me.ToolStripSeparator24 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripComboBox20 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripMenuItem27 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator21 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripComboBox17 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripMenuItem26 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem23 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox18 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator22 = New System.Windows.Forms.ToolStripSeparator()
        Me.ResetPosicionToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator36 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem43 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox17 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem44 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox18 = New System.Windows.Forms.ToolStripTextBox()
        Me.EstablecerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem29 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator23 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripComboBox19 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripMenuItem28 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetPosicionToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator37 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem45 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox19 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem46 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox20 = New System.Windows.Forms.ToolStripTextBox()
        Me.EstablecerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.empresa = New System.Windows.Forms.Label()
        Me.t_cliente = New System.Windows.Forms.Label()
        Me.impre = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.coord = New System.Windows.Forms.ToolStripStatusLabel()
        Me.establecimiento = New System.Windows.Forms.Label()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.telefono = New System.Windows.Forms.Label()
        Me.email = New System.Windows.Forms.Label()
        Me.f_alta = New System.Windows.Forms.Label()
        Me.prtDialog = New System.Windows.Forms.PrintDialog()
        Me.n_d_t = New System.Windows.Forms.ToolStripStatusLabel()
        Me.id_d_t = New System.Windows.Forms.ToolStripStatusLabel()
        Me.n_socio = New System.Windows.Forms.Label()
        Me.id_cliente = New System.Windows.Forms.Label()
        Me.lblStatus = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Barra_coordenadas = New System.Windows.Forms.StatusStrip()
        Me.ToolStripSeparator26 = New System.Windows.Forms.ToolStripSeparator()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.Apellidos = New System.Windows.Forms.Label()
        Me.fondo = New System.Windows.Forms.Panel()
        Me.foto = New System.Windows.Forms.PictureBox()
        Me.Codigo_barras_n_socio = New System.Windows.Forms.PictureBox()
        Me.Nombre = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.ToolStripSeparator20 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripComboBox16 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripMenuItem22 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox5 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripMenuItem16 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem17 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox6 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator10 = New System.Windows.Forms.ToolStripSeparator()
        Me.ResetPosicionToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator30 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem31 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox5 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem32 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox6 = New System.Windows.Forms.ToolStripTextBox()
        Me.EstablecerToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripComboBox4 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripComboBox7 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripMenuItem20 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem21 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox8 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator12 = New System.Windows.Forms.ToolStripSeparator()
        Me.ResetPosicionToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator31 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem33 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox7 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem34 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox8 = New System.Windows.Forms.ToolStripTextBox()
        Me.EstablecimientoToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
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
        Me.ResetPosicionToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator27 = New System.Windows.Forms.ToolStripSeparator()
        Me.CoordenadaXToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox1 = New System.Windows.Forms.ToolStripTextBox()
        Me.CoordenadaYToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox2 = New System.Windows.Forms.ToolStripTextBox()
        Me.EstablecerToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem12 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator28 = New System.Windows.Forms.ToolStripSeparator()
        Me.ResetPosicionToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator29 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox3 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem30 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox4 = New System.Windows.Forms.ToolStripTextBox()
        Me.EstablecerToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem24 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox9 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator13 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem25 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox10 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator14 = New System.Windows.Forms.ToolStripSeparator()
        Me.ResetPosicionToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator32 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem35 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox9 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem36 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox10 = New System.Windows.Forms.ToolStripTextBox()
        Me.EstablecimientoToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox11 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator15 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem14 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox12 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator16 = New System.Windows.Forms.ToolStripSeparator()
        Me.ResetPosicionToolStripMenuItem5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator33 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem37 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox11 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem38 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox12 = New System.Windows.Forms.ToolStripTextBox()
        Me.EstablecimientoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem15 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem18 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox13 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator17 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem19 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox14 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator18 = New System.Windows.Forms.ToolStripSeparator()
        Me.ResetPosicionToolStripMenuItem6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator34 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem39 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox13 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem40 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox14 = New System.Windows.Forms.ToolStripTextBox()
        Me.EstablecerToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripComboBox15 = New System.Windows.Forms.ToolStripComboBox()
        Me.ToolStripSeparator19 = New System.Windows.Forms.ToolStripSeparator()
        Me.ResetPosicionToolStripMenuItem7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator35 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem41 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox15 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem42 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox16 = New System.Windows.Forms.ToolStripTextBox()
        Me.EstablecerToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.CodigoDeBarrasDelNºDeSocioToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.FotoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ResetPosicionToolStripMenuItem10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator38 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem47 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox21 = New System.Windows.Forms.ToolStripTextBox()
        Me.ToolStripMenuItem48 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripTextBox22 = New System.Windows.Forms.ToolStripTextBox()
        Me.EstablecimientoToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.Barra_menu = New System.Windows.Forms.ToolStrip()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.imagenred = New System.Windows.Forms.PictureBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.nom2 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Barra_coordenadas.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.fondo.SuspendLayout()
        CType(Me.foto, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Codigo_barras_n_socio, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Barra_menu.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imagenred, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ToolStripButton4
        '
        Me.ToolStripButton4.Image = CType(resources.GetObject("ToolStripButton4.Image"), System.Drawing.Image)
        Me.ToolStripButton4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton4.Name = "ToolStripButton4"
        Me.ToolStripButton4.Size = New System.Drawing.Size(80, 22)
        Me.ToolStripButton4.Text = "Impresora"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(6, 25)
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(113, 22)
        Me.ToolStripButton3.Text = "Imprimir Prueba"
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
        Me.ToolStripSplitButton1.Size = New System.Drawing.Size(133, 22)
        Me.ToolStripSplitButton1.Text = "Diseños de Tarjeta"
        '
        'CargarDiseñoDeTarjetaToolStripMenuItem
        '
        Me.CargarDiseñoDeTarjetaToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CargarDiseñoToolStripMenuItem, Me.disenos, Me.CargarToolStripMenuItem})
        Me.CargarDiseñoDeTarjetaToolStripMenuItem.Name = "CargarDiseñoDeTarjetaToolStripMenuItem"
        Me.CargarDiseñoDeTarjetaToolStripMenuItem.Size = New System.Drawing.Size(360, 22)
        Me.CargarDiseñoDeTarjetaToolStripMenuItem.Text = "Cargar Diseño de Tarjeta del Servidor"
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
        Me.GuardarDiseñoDeTarjetaToolStripMenuItem.Size = New System.Drawing.Size(360, 22)
        Me.GuardarDiseñoDeTarjetaToolStripMenuItem.Text = "Guardar Cambios en el Diseño de Tarjeta en el Servidor"
        '
        'GuardarComoNuevoDiseñoDeTarjetaEnElServidorToolStripMenuItem
        '
        Me.GuardarComoNuevoDiseñoDeTarjetaEnElServidorToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.NuevoNombreToolStripMenuItem, Me.N_N_DISE, Me.GuardarToolStripMenuItem})
        Me.GuardarComoNuevoDiseñoDeTarjetaEnElServidorToolStripMenuItem.Name = "GuardarComoNuevoDiseñoDeTarjetaEnElServidorToolStripMenuItem"
        Me.GuardarComoNuevoDiseñoDeTarjetaEnElServidorToolStripMenuItem.Size = New System.Drawing.Size(360, 22)
        Me.GuardarComoNuevoDiseñoDeTarjetaEnElServidorToolStripMenuItem.Text = "Guardar como Nuevo Diseño de Tarjeta en el Servidor"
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
        'ToolStripSeparator24
        '
        Me.ToolStripSeparator24.Name = "ToolStripSeparator24"
        Me.ToolStripSeparator24.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripComboBox20
        '
        Me.ToolStripComboBox20.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "30"})
        Me.ToolStripComboBox20.Name = "ToolStripComboBox20"
        Me.ToolStripComboBox20.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox20.Text = "1"
        '
        'ToolStripMenuItem27
        '
        Me.ToolStripMenuItem27.Name = "ToolStripMenuItem27"
        Me.ToolStripMenuItem27.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem27.Text = "Tamaño"
        '
        'ToolStripSeparator21
        '
        Me.ToolStripSeparator21.Name = "ToolStripSeparator21"
        Me.ToolStripSeparator21.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripComboBox17
        '
        Me.ToolStripComboBox17.Name = "ToolStripComboBox17"
        Me.ToolStripComboBox17.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox17.Text = "Tahoma"
        '
        'ToolStripMenuItem26
        '
        Me.ToolStripMenuItem26.Name = "ToolStripMenuItem26"
        Me.ToolStripMenuItem26.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem26.Text = "Fuente"
        '
        'ToolStripMenuItem23
        '
        Me.ToolStripMenuItem23.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem26, Me.ToolStripComboBox17, Me.ToolStripSeparator21, Me.ToolStripMenuItem27, Me.ToolStripComboBox18, Me.ToolStripSeparator22, Me.ResetPosicionToolStripMenuItem8, Me.ToolStripSeparator36, Me.ToolStripMenuItem43, Me.ToolStripTextBox17, Me.ToolStripMenuItem44, Me.ToolStripTextBox18, Me.EstablecerToolStripMenuItem1})
        Me.ToolStripMenuItem23.Name = "ToolStripMenuItem23"
        Me.ToolStripMenuItem23.Size = New System.Drawing.Size(271, 22)
        Me.ToolStripMenuItem23.Text = "9.- Empresa"
        '
        'ToolStripComboBox18
        '
        Me.ToolStripComboBox18.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "30"})
        Me.ToolStripComboBox18.Name = "ToolStripComboBox18"
        Me.ToolStripComboBox18.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox18.Text = "1"
        '
        'ToolStripSeparator22
        '
        Me.ToolStripSeparator22.Name = "ToolStripSeparator22"
        Me.ToolStripSeparator22.Size = New System.Drawing.Size(178, 6)
        '
        'ResetPosicionToolStripMenuItem8
        '
        Me.ResetPosicionToolStripMenuItem8.Name = "ResetPosicionToolStripMenuItem8"
        Me.ResetPosicionToolStripMenuItem8.Size = New System.Drawing.Size(181, 22)
        Me.ResetPosicionToolStripMenuItem8.Text = "Reset Posicion"
        '
        'ToolStripSeparator36
        '
        Me.ToolStripSeparator36.Name = "ToolStripSeparator36"
        Me.ToolStripSeparator36.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem43
        '
        Me.ToolStripMenuItem43.Name = "ToolStripMenuItem43"
        Me.ToolStripMenuItem43.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem43.Text = "Coordenadas X"
        '
        'ToolStripTextBox17
        '
        Me.ToolStripTextBox17.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox17.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox17.Name = "ToolStripTextBox17"
        Me.ToolStripTextBox17.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox17.Text = "3"
        '
        'ToolStripMenuItem44
        '
        Me.ToolStripMenuItem44.Name = "ToolStripMenuItem44"
        Me.ToolStripMenuItem44.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem44.Text = "Coordenada Y"
        '
        'ToolStripTextBox18
        '
        Me.ToolStripTextBox18.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox18.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox18.Name = "ToolStripTextBox18"
        Me.ToolStripTextBox18.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox18.Text = "108"
        '
        'EstablecerToolStripMenuItem1
        '
        Me.EstablecerToolStripMenuItem1.Name = "EstablecerToolStripMenuItem1"
        Me.EstablecerToolStripMenuItem1.Size = New System.Drawing.Size(181, 22)
        Me.EstablecerToolStripMenuItem1.Text = "Establecer"
        '
        'ToolStripMenuItem29
        '
        Me.ToolStripMenuItem29.Name = "ToolStripMenuItem29"
        Me.ToolStripMenuItem29.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem29.Text = "Tamaño"
        '
        'ToolStripSeparator23
        '
        Me.ToolStripSeparator23.Name = "ToolStripSeparator23"
        Me.ToolStripSeparator23.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripComboBox19
        '
        Me.ToolStripComboBox19.Name = "ToolStripComboBox19"
        Me.ToolStripComboBox19.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox19.Text = "Tahoma"
        '
        'ToolStripMenuItem28
        '
        Me.ToolStripMenuItem28.Name = "ToolStripMenuItem28"
        Me.ToolStripMenuItem28.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem28.Text = "Fuente"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem28, Me.ToolStripComboBox19, Me.ToolStripSeparator23, Me.ToolStripMenuItem29, Me.ToolStripComboBox20, Me.ToolStripSeparator24, Me.ResetPosicionToolStripMenuItem9, Me.ToolStripSeparator37, Me.ToolStripMenuItem45, Me.ToolStripTextBox19, Me.ToolStripMenuItem46, Me.ToolStripTextBox20, Me.EstablecerToolStripMenuItem})
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(271, 22)
        Me.ToolStripMenuItem10.Text = "10.- Establecimiento"
        '
        'ResetPosicionToolStripMenuItem9
        '
        Me.ResetPosicionToolStripMenuItem9.Name = "ResetPosicionToolStripMenuItem9"
        Me.ResetPosicionToolStripMenuItem9.Size = New System.Drawing.Size(181, 22)
        Me.ResetPosicionToolStripMenuItem9.Text = "Reset Posicion"
        '
        'ToolStripSeparator37
        '
        Me.ToolStripSeparator37.Name = "ToolStripSeparator37"
        Me.ToolStripSeparator37.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem45
        '
        Me.ToolStripMenuItem45.Name = "ToolStripMenuItem45"
        Me.ToolStripMenuItem45.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem45.Text = "Coordenadas X"
        '
        'ToolStripTextBox19
        '
        Me.ToolStripTextBox19.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox19.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox19.Name = "ToolStripTextBox19"
        Me.ToolStripTextBox19.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox19.Text = "3"
        '
        'ToolStripMenuItem46
        '
        Me.ToolStripMenuItem46.Name = "ToolStripMenuItem46"
        Me.ToolStripMenuItem46.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem46.Text = "Coordenada Y"
        '
        'ToolStripTextBox20
        '
        Me.ToolStripTextBox20.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox20.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox20.Name = "ToolStripTextBox20"
        Me.ToolStripTextBox20.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox20.Text = "120"
        '
        'EstablecerToolStripMenuItem
        '
        Me.EstablecerToolStripMenuItem.Name = "EstablecerToolStripMenuItem"
        Me.EstablecerToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.EstablecerToolStripMenuItem.Text = "Establecer"
        '
        'empresa
        '
        Me.empresa.AutoSize = True
        Me.empresa.BackColor = System.Drawing.Color.White
        Me.empresa.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.empresa.Location = New System.Drawing.Point(3, 128)
        Me.empresa.Name = "empresa"
        Me.empresa.Size = New System.Drawing.Size(63, 16)
        Me.empresa.TabIndex = 20
        Me.empresa.Text = "Empresa"
        '
        't_cliente
        '
        Me.t_cliente.AutoSize = True
        Me.t_cliente.BackColor = System.Drawing.Color.White
        Me.t_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.t_cliente.Location = New System.Drawing.Point(3, 112)
        Me.t_cliente.Name = "t_cliente"
        Me.t_cliente.Size = New System.Drawing.Size(99, 16)
        Me.t_cliente.TabIndex = 19
        Me.t_cliente.Text = "Tipo de Cliente"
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
        'establecimiento
        '
        Me.establecimiento.AutoSize = True
        Me.establecimiento.BackColor = System.Drawing.Color.White
        Me.establecimiento.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.establecimiento.Location = New System.Drawing.Point(3, 144)
        Me.establecimiento.Name = "establecimiento"
        Me.establecimiento.Size = New System.Drawing.Size(104, 16)
        Me.establecimiento.TabIndex = 21
        Me.establecimiento.Text = "Establecimiento"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(161, 19)
        Me.ToolStripStatusLabel2.Text = "Diseño de Tarjeta de Servidor:"
        '
        'telefono
        '
        Me.telefono.AutoSize = True
        Me.telefono.BackColor = System.Drawing.Color.White
        Me.telefono.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.telefono.Location = New System.Drawing.Point(7, 96)
        Me.telefono.Name = "telefono"
        Me.telefono.Size = New System.Drawing.Size(62, 16)
        Me.telefono.TabIndex = 18
        Me.telefono.Text = "Telefono"
        '
        'email
        '
        Me.email.AutoSize = True
        Me.email.BackColor = System.Drawing.Color.White
        Me.email.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.email.Location = New System.Drawing.Point(3, 80)
        Me.email.Name = "email"
        Me.email.Size = New System.Drawing.Size(42, 16)
        Me.email.TabIndex = 17
        Me.email.Text = "Email"
        '
        'f_alta
        '
        Me.f_alta.AutoSize = True
        Me.f_alta.BackColor = System.Drawing.Color.White
        Me.f_alta.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.f_alta.Location = New System.Drawing.Point(3, 64)
        Me.f_alta.Name = "f_alta"
        Me.f_alta.Size = New System.Drawing.Size(91, 16)
        Me.f_alta.TabIndex = 16
        Me.f_alta.Text = "Fecha de Alta"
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
        'n_socio
        '
        Me.n_socio.AutoSize = True
        Me.n_socio.BackColor = System.Drawing.Color.White
        Me.n_socio.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.n_socio.Location = New System.Drawing.Point(3, 32)
        Me.n_socio.Name = "n_socio"
        Me.n_socio.Size = New System.Drawing.Size(61, 16)
        Me.n_socio.TabIndex = 15
        Me.n_socio.Text = "Nº Socio"
        '
        'id_cliente
        '
        Me.id_cliente.AutoSize = True
        Me.id_cliente.BackColor = System.Drawing.Color.White
        Me.id_cliente.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.id_cliente.Location = New System.Drawing.Point(7, 48)
        Me.id_cliente.Name = "id_cliente"
        Me.id_cliente.Size = New System.Drawing.Size(65, 16)
        Me.id_cliente.TabIndex = 14
        Me.id_cliente.Text = "ID Cliente"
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
        Me.Barra_coordenadas.Location = New System.Drawing.Point(0, 330)
        Me.Barra_coordenadas.Name = "Barra_coordenadas"
        Me.Barra_coordenadas.Size = New System.Drawing.Size(785, 24)
        Me.Barra_coordenadas.TabIndex = 7
        Me.Barra_coordenadas.Text = "StatusStrip1"
        '
        'ToolStripSeparator26
        '
        Me.ToolStripSeparator26.Name = "ToolStripSeparator26"
        Me.ToolStripSeparator26.Size = New System.Drawing.Size(6, 25)
        '
        'PictureBox1
        '
        Me.PictureBox1.BackColor = System.Drawing.Color.White
        Me.PictureBox1.Location = New System.Drawing.Point(0, 0)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(332, 212)
        Me.PictureBox1.TabIndex = 13
        Me.PictureBox1.TabStop = False
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(49, 22)
        Me.ToolStripButton2.Text = "Salir"
        '
        'Apellidos
        '
        Me.Apellidos.AutoSize = True
        Me.Apellidos.BackColor = System.Drawing.Color.White
        Me.Apellidos.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Apellidos.Location = New System.Drawing.Point(3, 16)
        Me.Apellidos.Name = "Apellidos"
        Me.Apellidos.Size = New System.Drawing.Size(65, 16)
        Me.Apellidos.TabIndex = 12
        Me.Apellidos.Text = "Apellidos"
        '
        'fondo
        '
        Me.fondo.BackColor = System.Drawing.Color.CornflowerBlue
        Me.fondo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.fondo.Controls.Add(Me.foto)
        Me.fondo.Controls.Add(Me.Codigo_barras_n_socio)
        Me.fondo.Controls.Add(Me.establecimiento)
        Me.fondo.Controls.Add(Me.empresa)
        Me.fondo.Controls.Add(Me.t_cliente)
        Me.fondo.Controls.Add(Me.telefono)
        Me.fondo.Controls.Add(Me.email)
        Me.fondo.Controls.Add(Me.f_alta)
        Me.fondo.Controls.Add(Me.n_socio)
        Me.fondo.Controls.Add(Me.id_cliente)
        Me.fondo.Controls.Add(Me.Apellidos)
        Me.fondo.Controls.Add(Me.Nombre)
        Me.fondo.Controls.Add(Me.Label5)
        Me.fondo.Controls.Add(Me.PictureBox1)
        Me.fondo.Location = New System.Drawing.Point(321, 60)
        Me.fondo.Name = "fondo"
        Me.fondo.Size = New System.Drawing.Size(332, 212)
        Me.fondo.TabIndex = 6
        '
        'foto
        '
        Me.foto.BackColor = System.Drawing.Color.White
        Me.foto.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.foto.Image = CType(resources.GetObject("foto.Image"), System.Drawing.Image)
        Me.foto.Location = New System.Drawing.Point(227, 3)
        Me.foto.Name = "foto"
        Me.foto.Size = New System.Drawing.Size(100, 100)
        Me.foto.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.foto.TabIndex = 24
        Me.foto.TabStop = False
        Me.foto.Visible = False
        '
        'Codigo_barras_n_socio
        '
        Me.Codigo_barras_n_socio.Image = CType(resources.GetObject("Codigo_barras_n_socio.Image"), System.Drawing.Image)
        Me.Codigo_barras_n_socio.Location = New System.Drawing.Point(10, 163)
        Me.Codigo_barras_n_socio.Name = "Codigo_barras_n_socio"
        Me.Codigo_barras_n_socio.Size = New System.Drawing.Size(134, 32)
        Me.Codigo_barras_n_socio.TabIndex = 23
        Me.Codigo_barras_n_socio.TabStop = False
        Me.Codigo_barras_n_socio.Visible = False
        '
        'Nombre
        '
        Me.Nombre.AutoSize = True
        Me.Nombre.BackColor = System.Drawing.Color.White
        Me.Nombre.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Nombre.Location = New System.Drawing.Point(7, 1)
        Me.Nombre.Name = "Nombre"
        Me.Nombre.Size = New System.Drawing.Size(57, 16)
        Me.Nombre.TabIndex = 11
        Me.Nombre.Text = "Nombre"
        Me.Nombre.Visible = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.Location = New System.Drawing.Point(367, 507)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(130, 18)
        Me.Label5.TabIndex = 10
        Me.Label5.Text = "Version en puebas"
        '
        'ToolStripSeparator20
        '
        Me.ToolStripSeparator20.Name = "ToolStripSeparator20"
        Me.ToolStripSeparator20.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripComboBox16
        '
        Me.ToolStripComboBox16.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "30"})
        Me.ToolStripComboBox16.Name = "ToolStripComboBox16"
        Me.ToolStripComboBox16.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox16.Text = "1"
        '
        'ToolStripMenuItem22
        '
        Me.ToolStripMenuItem22.Name = "ToolStripMenuItem22"
        Me.ToolStripMenuItem22.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem22.Text = "Tamaño"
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
        Me.ToolStripMenuItem3.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem16, Me.ToolStripComboBox5, Me.ToolStripSeparator9, Me.ToolStripMenuItem17, Me.ToolStripComboBox6, Me.ToolStripSeparator10, Me.ResetPosicionToolStripMenuItem2, Me.ToolStripSeparator30, Me.ToolStripMenuItem31, Me.ToolStripTextBox5, Me.ToolStripMenuItem32, Me.ToolStripTextBox6, Me.EstablecerToolStripMenuItem4})
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(271, 22)
        Me.ToolStripMenuItem3.Text = "3.- ID Cliente"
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
        'ResetPosicionToolStripMenuItem2
        '
        Me.ResetPosicionToolStripMenuItem2.Name = "ResetPosicionToolStripMenuItem2"
        Me.ResetPosicionToolStripMenuItem2.Size = New System.Drawing.Size(181, 22)
        Me.ResetPosicionToolStripMenuItem2.Text = "Reset Posicion"
        '
        'ToolStripSeparator30
        '
        Me.ToolStripSeparator30.Name = "ToolStripSeparator30"
        Me.ToolStripSeparator30.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem31
        '
        Me.ToolStripMenuItem31.Name = "ToolStripMenuItem31"
        Me.ToolStripMenuItem31.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem31.Text = "Coordenadas X"
        '
        'ToolStripTextBox5
        '
        Me.ToolStripTextBox5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox5.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox5.Name = "ToolStripTextBox5"
        Me.ToolStripTextBox5.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox5.Text = "3"
        '
        'ToolStripMenuItem32
        '
        Me.ToolStripMenuItem32.Name = "ToolStripMenuItem32"
        Me.ToolStripMenuItem32.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem32.Text = "Coordenada Y"
        '
        'ToolStripTextBox6
        '
        Me.ToolStripTextBox6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox6.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox6.Name = "ToolStripTextBox6"
        Me.ToolStripTextBox6.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox6.Text = "32"
        '
        'EstablecerToolStripMenuItem4
        '
        Me.EstablecerToolStripMenuItem4.Name = "EstablecerToolStripMenuItem4"
        Me.EstablecerToolStripMenuItem4.Size = New System.Drawing.Size(181, 22)
        Me.EstablecerToolStripMenuItem4.Text = "Establecer"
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
        Me.ToolStripMenuItem4.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem20, Me.ToolStripComboBox7, Me.ToolStripSeparator11, Me.ToolStripMenuItem21, Me.ToolStripComboBox8, Me.ToolStripSeparator12, Me.ResetPosicionToolStripMenuItem3, Me.ToolStripSeparator31, Me.ToolStripMenuItem33, Me.ToolStripTextBox7, Me.ToolStripMenuItem34, Me.ToolStripTextBox8, Me.EstablecimientoToolStripMenuItem2})
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(271, 22)
        Me.ToolStripMenuItem4.Text = "4.- Nº Socio"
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
        'ResetPosicionToolStripMenuItem3
        '
        Me.ResetPosicionToolStripMenuItem3.Name = "ResetPosicionToolStripMenuItem3"
        Me.ResetPosicionToolStripMenuItem3.Size = New System.Drawing.Size(181, 22)
        Me.ResetPosicionToolStripMenuItem3.Text = "Reset Posicion"
        '
        'ToolStripSeparator31
        '
        Me.ToolStripSeparator31.Name = "ToolStripSeparator31"
        Me.ToolStripSeparator31.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem33
        '
        Me.ToolStripMenuItem33.Name = "ToolStripMenuItem33"
        Me.ToolStripMenuItem33.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem33.Text = "Coordenadas X"
        '
        'ToolStripTextBox7
        '
        Me.ToolStripTextBox7.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox7.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox7.Name = "ToolStripTextBox7"
        Me.ToolStripTextBox7.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox7.Text = "3"
        '
        'ToolStripMenuItem34
        '
        Me.ToolStripMenuItem34.Name = "ToolStripMenuItem34"
        Me.ToolStripMenuItem34.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem34.Text = "Coordenada Y"
        '
        'ToolStripTextBox8
        '
        Me.ToolStripTextBox8.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox8.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox8.Name = "ToolStripTextBox8"
        Me.ToolStripTextBox8.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox8.Text = "48"
        '
        'EstablecimientoToolStripMenuItem2
        '
        Me.EstablecimientoToolStripMenuItem2.Name = "EstablecimientoToolStripMenuItem2"
        Me.EstablecimientoToolStripMenuItem2.Size = New System.Drawing.Size(181, 22)
        Me.EstablecimientoToolStripMenuItem2.Text = "Establecimiento"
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
        Me.ToolStripMenuItem2.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FuenteToolStripMenuItem, Me.ToolStripComboBox2, Me.ToolStripSeparator5, Me.TamañoToolStripMenuItem, Me.ToolStripComboBox1, Me.ToolStripSeparator4, Me.ResetPosicionToolStripMenuItem, Me.ToolStripSeparator27, Me.CoordenadaXToolStripMenuItem, Me.ToolStripTextBox1, Me.CoordenadaYToolStripMenuItem, Me.ToolStripTextBox2, Me.EstablecerToolStripMenuItem6})
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(271, 22)
        Me.ToolStripMenuItem2.Text = "1 - Nombre"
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
        'ResetPosicionToolStripMenuItem
        '
        Me.ResetPosicionToolStripMenuItem.Name = "ResetPosicionToolStripMenuItem"
        Me.ResetPosicionToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.ResetPosicionToolStripMenuItem.Text = "Reset Posicion"
        '
        'ToolStripSeparator27
        '
        Me.ToolStripSeparator27.Name = "ToolStripSeparator27"
        Me.ToolStripSeparator27.Size = New System.Drawing.Size(178, 6)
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
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem2, Me.ToolStripMenuItem1, Me.ToolStripMenuItem3, Me.ToolStripMenuItem4, Me.ToolStripMenuItem5, Me.ToolStripMenuItem6, Me.ToolStripMenuItem15, Me.ToolStripMenuItem8, Me.ToolStripMenuItem23, Me.ToolStripMenuItem10, Me.CodigoDeBarrasDelNºDeSocioToolStripMenuItem, Me.FotoToolStripMenuItem})
        Me.ToolStripDropDownButton1.Image = CType(resources.GetObject("ToolStripDropDownButton1.Image"), System.Drawing.Image)
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(133, 22)
        Me.ToolStripDropDownButton1.Text = "Campos a Mostrar"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem12, Me.ToolStripComboBox3, Me.ToolStripSeparator7, Me.ToolStripMenuItem13, Me.ToolStripComboBox4, Me.ToolStripSeparator8, Me.ToolStripSeparator28, Me.ResetPosicionToolStripMenuItem1, Me.ToolStripSeparator29, Me.ToolStripMenuItem11, Me.ToolStripTextBox3, Me.ToolStripMenuItem30, Me.ToolStripTextBox4, Me.EstablecerToolStripMenuItem5})
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(271, 22)
        Me.ToolStripMenuItem1.Text = "2.- Apellidos"
        '
        'ToolStripMenuItem12
        '
        Me.ToolStripMenuItem12.Name = "ToolStripMenuItem12"
        Me.ToolStripMenuItem12.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem12.Text = "Fuente"
        '
        'ToolStripSeparator28
        '
        Me.ToolStripSeparator28.Name = "ToolStripSeparator28"
        Me.ToolStripSeparator28.Size = New System.Drawing.Size(178, 6)
        '
        'ResetPosicionToolStripMenuItem1
        '
        Me.ResetPosicionToolStripMenuItem1.Name = "ResetPosicionToolStripMenuItem1"
        Me.ResetPosicionToolStripMenuItem1.Size = New System.Drawing.Size(181, 22)
        Me.ResetPosicionToolStripMenuItem1.Text = "Reset Posicion"
        '
        'ToolStripSeparator29
        '
        Me.ToolStripSeparator29.Name = "ToolStripSeparator29"
        Me.ToolStripSeparator29.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem11.Text = "Coordenadas X"
        '
        'ToolStripTextBox3
        '
        Me.ToolStripTextBox3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox3.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox3.Name = "ToolStripTextBox3"
        Me.ToolStripTextBox3.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox3.Text = "3"
        '
        'ToolStripMenuItem30
        '
        Me.ToolStripMenuItem30.Name = "ToolStripMenuItem30"
        Me.ToolStripMenuItem30.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem30.Text = "Coordenada Y"
        '
        'ToolStripTextBox4
        '
        Me.ToolStripTextBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox4.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox4.Name = "ToolStripTextBox4"
        Me.ToolStripTextBox4.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox4.Text = "16"
        '
        'EstablecerToolStripMenuItem5
        '
        Me.EstablecerToolStripMenuItem5.Name = "EstablecerToolStripMenuItem5"
        Me.EstablecerToolStripMenuItem5.Size = New System.Drawing.Size(181, 22)
        Me.EstablecerToolStripMenuItem5.Text = "Establecer"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem24, Me.ToolStripComboBox9, Me.ToolStripSeparator13, Me.ToolStripMenuItem25, Me.ToolStripComboBox10, Me.ToolStripSeparator14, Me.ResetPosicionToolStripMenuItem4, Me.ToolStripSeparator32, Me.ToolStripMenuItem35, Me.ToolStripTextBox9, Me.ToolStripMenuItem36, Me.ToolStripTextBox10, Me.EstablecimientoToolStripMenuItem1})
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(271, 22)
        Me.ToolStripMenuItem5.Text = "5.- Fecha de Alta"
        '
        'ToolStripMenuItem24
        '
        Me.ToolStripMenuItem24.Name = "ToolStripMenuItem24"
        Me.ToolStripMenuItem24.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem24.Text = "Fuente"
        '
        'ToolStripComboBox9
        '
        Me.ToolStripComboBox9.Name = "ToolStripComboBox9"
        Me.ToolStripComboBox9.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox9.Text = "Tahoma"
        '
        'ToolStripSeparator13
        '
        Me.ToolStripSeparator13.Name = "ToolStripSeparator13"
        Me.ToolStripSeparator13.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem25
        '
        Me.ToolStripMenuItem25.Name = "ToolStripMenuItem25"
        Me.ToolStripMenuItem25.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem25.Text = "Tamaño"
        '
        'ToolStripComboBox10
        '
        Me.ToolStripComboBox10.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "30"})
        Me.ToolStripComboBox10.Name = "ToolStripComboBox10"
        Me.ToolStripComboBox10.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox10.Text = "1"
        '
        'ToolStripSeparator14
        '
        Me.ToolStripSeparator14.Name = "ToolStripSeparator14"
        Me.ToolStripSeparator14.Size = New System.Drawing.Size(178, 6)
        '
        'ResetPosicionToolStripMenuItem4
        '
        Me.ResetPosicionToolStripMenuItem4.Name = "ResetPosicionToolStripMenuItem4"
        Me.ResetPosicionToolStripMenuItem4.Size = New System.Drawing.Size(181, 22)
        Me.ResetPosicionToolStripMenuItem4.Text = "Reset Posicion"
        '
        'ToolStripSeparator32
        '
        Me.ToolStripSeparator32.Name = "ToolStripSeparator32"
        Me.ToolStripSeparator32.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem35
        '
        Me.ToolStripMenuItem35.Name = "ToolStripMenuItem35"
        Me.ToolStripMenuItem35.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem35.Text = "Coordenadas X"
        '
        'ToolStripTextBox9
        '
        Me.ToolStripTextBox9.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox9.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox9.Name = "ToolStripTextBox9"
        Me.ToolStripTextBox9.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox9.Text = "3"
        '
        'ToolStripMenuItem36
        '
        Me.ToolStripMenuItem36.Name = "ToolStripMenuItem36"
        Me.ToolStripMenuItem36.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem36.Text = "Coordenada Y"
        '
        'ToolStripTextBox10
        '
        Me.ToolStripTextBox10.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox10.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox10.Name = "ToolStripTextBox10"
        Me.ToolStripTextBox10.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox10.Text = "60"
        '
        'EstablecimientoToolStripMenuItem1
        '
        Me.EstablecimientoToolStripMenuItem1.Name = "EstablecimientoToolStripMenuItem1"
        Me.EstablecimientoToolStripMenuItem1.Size = New System.Drawing.Size(181, 22)
        Me.EstablecimientoToolStripMenuItem1.Text = "Establecimiento"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem7, Me.ToolStripComboBox11, Me.ToolStripSeparator15, Me.ToolStripMenuItem14, Me.ToolStripComboBox12, Me.ToolStripSeparator16, Me.ResetPosicionToolStripMenuItem5, Me.ToolStripSeparator33, Me.ToolStripMenuItem37, Me.ToolStripTextBox11, Me.ToolStripMenuItem38, Me.ToolStripTextBox12, Me.EstablecimientoToolStripMenuItem})
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(271, 22)
        Me.ToolStripMenuItem6.Text = "6.- Email"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem7.Text = "Fuente"
        '
        'ToolStripComboBox11
        '
        Me.ToolStripComboBox11.Name = "ToolStripComboBox11"
        Me.ToolStripComboBox11.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox11.Text = "Tahoma"
        '
        'ToolStripSeparator15
        '
        Me.ToolStripSeparator15.Name = "ToolStripSeparator15"
        Me.ToolStripSeparator15.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem14
        '
        Me.ToolStripMenuItem14.Name = "ToolStripMenuItem14"
        Me.ToolStripMenuItem14.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem14.Text = "Tamaño"
        '
        'ToolStripComboBox12
        '
        Me.ToolStripComboBox12.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "30"})
        Me.ToolStripComboBox12.Name = "ToolStripComboBox12"
        Me.ToolStripComboBox12.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox12.Text = "1"
        '
        'ToolStripSeparator16
        '
        Me.ToolStripSeparator16.Name = "ToolStripSeparator16"
        Me.ToolStripSeparator16.Size = New System.Drawing.Size(178, 6)
        '
        'ResetPosicionToolStripMenuItem5
        '
        Me.ResetPosicionToolStripMenuItem5.Name = "ResetPosicionToolStripMenuItem5"
        Me.ResetPosicionToolStripMenuItem5.Size = New System.Drawing.Size(181, 22)
        Me.ResetPosicionToolStripMenuItem5.Text = "Reset Posicion"
        '
        'ToolStripSeparator33
        '
        Me.ToolStripSeparator33.Name = "ToolStripSeparator33"
        Me.ToolStripSeparator33.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem37
        '
        Me.ToolStripMenuItem37.Name = "ToolStripMenuItem37"
        Me.ToolStripMenuItem37.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem37.Text = "Coordenadas X"
        '
        'ToolStripTextBox11
        '
        Me.ToolStripTextBox11.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox11.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox11.Name = "ToolStripTextBox11"
        Me.ToolStripTextBox11.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox11.Text = "3"
        '
        'ToolStripMenuItem38
        '
        Me.ToolStripMenuItem38.Name = "ToolStripMenuItem38"
        Me.ToolStripMenuItem38.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem38.Text = "Coordenada Y"
        '
        'ToolStripTextBox12
        '
        Me.ToolStripTextBox12.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox12.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox12.Name = "ToolStripTextBox12"
        Me.ToolStripTextBox12.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox12.Text = "72"
        '
        'EstablecimientoToolStripMenuItem
        '
        Me.EstablecimientoToolStripMenuItem.Name = "EstablecimientoToolStripMenuItem"
        Me.EstablecimientoToolStripMenuItem.Size = New System.Drawing.Size(181, 22)
        Me.EstablecimientoToolStripMenuItem.Text = "Establecimiento"
        '
        'ToolStripMenuItem15
        '
        Me.ToolStripMenuItem15.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem18, Me.ToolStripComboBox13, Me.ToolStripSeparator17, Me.ToolStripMenuItem19, Me.ToolStripComboBox14, Me.ToolStripSeparator18, Me.ResetPosicionToolStripMenuItem6, Me.ToolStripSeparator34, Me.ToolStripMenuItem39, Me.ToolStripTextBox13, Me.ToolStripMenuItem40, Me.ToolStripTextBox14, Me.EstablecerToolStripMenuItem3})
        Me.ToolStripMenuItem15.Name = "ToolStripMenuItem15"
        Me.ToolStripMenuItem15.Size = New System.Drawing.Size(271, 22)
        Me.ToolStripMenuItem15.Text = "7.- Telefono"
        '
        'ToolStripMenuItem18
        '
        Me.ToolStripMenuItem18.Name = "ToolStripMenuItem18"
        Me.ToolStripMenuItem18.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem18.Text = "Fuente"
        '
        'ToolStripComboBox13
        '
        Me.ToolStripComboBox13.Name = "ToolStripComboBox13"
        Me.ToolStripComboBox13.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox13.Text = "Tahoma"
        '
        'ToolStripSeparator17
        '
        Me.ToolStripSeparator17.Name = "ToolStripSeparator17"
        Me.ToolStripSeparator17.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem19
        '
        Me.ToolStripMenuItem19.Name = "ToolStripMenuItem19"
        Me.ToolStripMenuItem19.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem19.Text = "Tamaño"
        '
        'ToolStripComboBox14
        '
        Me.ToolStripComboBox14.Items.AddRange(New Object() {"1", "2", "3", "4", "5", "6", "7", "8", "9", "10", "11", "12", "14", "16", "18", "20", "22", "24", "26", "28", "30"})
        Me.ToolStripComboBox14.Name = "ToolStripComboBox14"
        Me.ToolStripComboBox14.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox14.Text = "1"
        '
        'ToolStripSeparator18
        '
        Me.ToolStripSeparator18.Name = "ToolStripSeparator18"
        Me.ToolStripSeparator18.Size = New System.Drawing.Size(178, 6)
        '
        'ResetPosicionToolStripMenuItem6
        '
        Me.ResetPosicionToolStripMenuItem6.Name = "ResetPosicionToolStripMenuItem6"
        Me.ResetPosicionToolStripMenuItem6.Size = New System.Drawing.Size(181, 22)
        Me.ResetPosicionToolStripMenuItem6.Text = "Reset Posicion"
        '
        'ToolStripSeparator34
        '
        Me.ToolStripSeparator34.Name = "ToolStripSeparator34"
        Me.ToolStripSeparator34.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem39
        '
        Me.ToolStripMenuItem39.Name = "ToolStripMenuItem39"
        Me.ToolStripMenuItem39.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem39.Text = "Coordenadas X"
        '
        'ToolStripTextBox13
        '
        Me.ToolStripTextBox13.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox13.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox13.Name = "ToolStripTextBox13"
        Me.ToolStripTextBox13.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox13.Text = "3"
        '
        'ToolStripMenuItem40
        '
        Me.ToolStripMenuItem40.Name = "ToolStripMenuItem40"
        Me.ToolStripMenuItem40.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem40.Text = "Coordenada Y"
        '
        'ToolStripTextBox14
        '
        Me.ToolStripTextBox14.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox14.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox14.Name = "ToolStripTextBox14"
        Me.ToolStripTextBox14.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox14.Text = "84"
        '
        'EstablecerToolStripMenuItem3
        '
        Me.EstablecerToolStripMenuItem3.Name = "EstablecerToolStripMenuItem3"
        Me.EstablecerToolStripMenuItem3.Size = New System.Drawing.Size(181, 22)
        Me.EstablecerToolStripMenuItem3.Text = "Establecer"
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem9, Me.ToolStripComboBox15, Me.ToolStripSeparator19, Me.ToolStripMenuItem22, Me.ToolStripComboBox16, Me.ToolStripSeparator20, Me.ResetPosicionToolStripMenuItem7, Me.ToolStripSeparator35, Me.ToolStripMenuItem41, Me.ToolStripTextBox15, Me.ToolStripMenuItem42, Me.ToolStripTextBox16, Me.EstablecerToolStripMenuItem2})
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(271, 22)
        Me.ToolStripMenuItem8.Text = "8.- Tipo de Cliente"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem9.Text = "Fuente"
        '
        'ToolStripComboBox15
        '
        Me.ToolStripComboBox15.Name = "ToolStripComboBox15"
        Me.ToolStripComboBox15.Size = New System.Drawing.Size(121, 23)
        Me.ToolStripComboBox15.Text = "Tahoma"
        '
        'ToolStripSeparator19
        '
        Me.ToolStripSeparator19.Name = "ToolStripSeparator19"
        Me.ToolStripSeparator19.Size = New System.Drawing.Size(178, 6)
        '
        'ResetPosicionToolStripMenuItem7
        '
        Me.ResetPosicionToolStripMenuItem7.Name = "ResetPosicionToolStripMenuItem7"
        Me.ResetPosicionToolStripMenuItem7.Size = New System.Drawing.Size(181, 22)
        Me.ResetPosicionToolStripMenuItem7.Text = "Reset Posicion"
        '
        'ToolStripSeparator35
        '
        Me.ToolStripSeparator35.Name = "ToolStripSeparator35"
        Me.ToolStripSeparator35.Size = New System.Drawing.Size(178, 6)
        '
        'ToolStripMenuItem41
        '
        Me.ToolStripMenuItem41.Name = "ToolStripMenuItem41"
        Me.ToolStripMenuItem41.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem41.Text = "Coordenadas X"
        '
        'ToolStripTextBox15
        '
        Me.ToolStripTextBox15.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox15.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox15.Name = "ToolStripTextBox15"
        Me.ToolStripTextBox15.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox15.Text = "3"
        '
        'ToolStripMenuItem42
        '
        Me.ToolStripMenuItem42.Name = "ToolStripMenuItem42"
        Me.ToolStripMenuItem42.Size = New System.Drawing.Size(181, 22)
        Me.ToolStripMenuItem42.Text = "Coordenada Y"
        '
        'ToolStripTextBox16
        '
        Me.ToolStripTextBox16.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox16.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox16.Name = "ToolStripTextBox16"
        Me.ToolStripTextBox16.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox16.Text = "96"
        '
        'EstablecerToolStripMenuItem2
        '
        Me.EstablecerToolStripMenuItem2.Name = "EstablecerToolStripMenuItem2"
        Me.EstablecerToolStripMenuItem2.Size = New System.Drawing.Size(181, 22)
        Me.EstablecerToolStripMenuItem2.Text = "Establecer"
        '
        'CodigoDeBarrasDelNºDeSocioToolStripMenuItem
        '
        Me.CodigoDeBarrasDelNºDeSocioToolStripMenuItem.Name = "CodigoDeBarrasDelNºDeSocioToolStripMenuItem"
        Me.CodigoDeBarrasDelNºDeSocioToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.CodigoDeBarrasDelNºDeSocioToolStripMenuItem.Text = "11.- Codigo de Barras del Nº de Socio"
        '
        'FotoToolStripMenuItem
        '
        Me.FotoToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ResetPosicionToolStripMenuItem10, Me.ToolStripSeparator38, Me.ToolStripMenuItem47, Me.ToolStripTextBox21, Me.ToolStripMenuItem48, Me.ToolStripTextBox22, Me.EstablecimientoToolStripMenuItem3})
        Me.FotoToolStripMenuItem.Name = "FotoToolStripMenuItem"
        Me.FotoToolStripMenuItem.Size = New System.Drawing.Size(271, 22)
        Me.FotoToolStripMenuItem.Text = "11.- Foto"
        '
        'ResetPosicionToolStripMenuItem10
        '
        Me.ResetPosicionToolStripMenuItem10.Name = "ResetPosicionToolStripMenuItem10"
        Me.ResetPosicionToolStripMenuItem10.Size = New System.Drawing.Size(160, 22)
        Me.ResetPosicionToolStripMenuItem10.Text = "Reset Posicion"
        '
        'ToolStripSeparator38
        '
        Me.ToolStripSeparator38.Name = "ToolStripSeparator38"
        Me.ToolStripSeparator38.Size = New System.Drawing.Size(157, 6)
        '
        'ToolStripMenuItem47
        '
        Me.ToolStripMenuItem47.Name = "ToolStripMenuItem47"
        Me.ToolStripMenuItem47.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItem47.Text = "Coordenadas X"
        '
        'ToolStripTextBox21
        '
        Me.ToolStripTextBox21.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox21.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox21.Name = "ToolStripTextBox21"
        Me.ToolStripTextBox21.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox21.Text = "227"
        '
        'ToolStripMenuItem48
        '
        Me.ToolStripMenuItem48.Name = "ToolStripMenuItem48"
        Me.ToolStripMenuItem48.Size = New System.Drawing.Size(160, 22)
        Me.ToolStripMenuItem48.Text = "3"
        '
        'ToolStripTextBox22
        '
        Me.ToolStripTextBox22.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ToolStripTextBox22.Font = New System.Drawing.Font("Segoe UI", 9.0!)
        Me.ToolStripTextBox22.Name = "ToolStripTextBox22"
        Me.ToolStripTextBox22.Size = New System.Drawing.Size(100, 23)
        Me.ToolStripTextBox22.Text = "7"
        '
        'EstablecimientoToolStripMenuItem3
        '
        Me.EstablecimientoToolStripMenuItem3.Name = "EstablecimientoToolStripMenuItem3"
        Me.EstablecimientoToolStripMenuItem3.Size = New System.Drawing.Size(160, 22)
        Me.EstablecimientoToolStripMenuItem3.Text = "Establecimiento"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'Barra_menu
        '
        Me.Barra_menu.BackColor = System.Drawing.Color.Gainsboro
        Me.Barra_menu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripSeparator2, Me.ToolStripDropDownButton1, Me.ToolStripSeparator3, Me.ToolStripButton1, Me.ToolStripSeparator1, Me.ToolStripButton3, Me.ToolStripSeparator6, Me.ToolStripButton4, Me.ToolStripSeparator25, Me.ToolStripSplitButton1, Me.ToolStripSeparator26, Me.ToolStripButton2})
        Me.Barra_menu.Location = New System.Drawing.Point(0, 0)
        Me.Barra_menu.Name = "Barra_menu"
        Me.Barra_menu.Size = New System.Drawing.Size(785, 25)
        Me.Barra_menu.TabIndex = 5
        Me.Barra_menu.Text = "ToolStrip1"
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(23, 184)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(109, 109)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.PictureBox2.TabIndex = 9
        Me.PictureBox2.TabStop = False
        '
        'imagenred
        '
        Me.imagenred.BackColor = System.Drawing.Color.White
        Me.imagenred.Location = New System.Drawing.Point(37, 45)
        Me.imagenred.Name = "imagenred"
        Me.imagenred.Size = New System.Drawing.Size(332, 212)
        Me.imagenred.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imagenred.TabIndex = 131
        Me.imagenred.TabStop = False
        Me.imagenred.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(91, 297)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(19, 13)
        Me.Label11.TabIndex = 134
        Me.Label11.Text = "---"
        Me.Label11.Visible = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(10, 297)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(83, 13)
        Me.Label10.TabIndex = 135
        Me.Label10.Text = "Ruta Imagen:"
        Me.Label10.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gainsboro
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(492, 278)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(162, 32)
        Me.Button2.TabIndex = 133
        Me.Button2.Text = "Eliminar Imagen de Fondo"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gainsboro
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(321, 278)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(162, 32)
        Me.Button1.TabIndex = 132
        Me.Button1.Text = "Buscar Imagen de Fondo"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'nom2
        '
        Me.nom2.AutoSize = True
        Me.nom2.ForeColor = System.Drawing.Color.Black
        Me.nom2.Location = New System.Drawing.Point(14, 313)
        Me.nom2.Name = "nom2"
        Me.nom2.Size = New System.Drawing.Size(16, 13)
        Me.nom2.TabIndex = 136
        Me.nom2.Text = "---"
        Me.nom2.Visible = False
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'dise_tarj2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(785, 354)
        Me.Controls.Add(Me.nom2)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Barra_coordenadas)
        Me.Controls.Add(Me.fondo)
        Me.Controls.Add(Me.Barra_menu)
        Me.Controls.Add(Me.imagenred)
        Me.DoubleBuffered = True
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "dise_tarj2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Diseño de Tarjeta"
        Me.Barra_coordenadas.ResumeLayout(False)
        Me.Barra_coordenadas.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.fondo.ResumeLayout(False)
        Me.fondo.PerformLayout()
        CType(Me.foto, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Codigo_barras_n_socio, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Barra_menu.ResumeLayout(False)
        Me.Barra_menu.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imagenred, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
