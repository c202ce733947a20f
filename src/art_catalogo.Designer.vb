<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class art_catalogo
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(art_catalogo))
        Me.Label14 = New System.Windows.Forms.Label()
        Me.desc_Extn = New System.Windows.Forms.TextBox()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.desc_Ext = New System.Windows.Forms.TextBox()
        Me.nom2 = New System.Windows.Forms.Label()
        Me.Label72 = New System.Windows.Forms.Label()
        Me.nfam = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.euro_punton = New System.Windows.Forms.TextBox()
        Me.REF_aRTN = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.eur_punt = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.REF_aRT = New System.Windows.Forms.TextBox()
        Me.nempresan = New System.Windows.Forms.ComboBox()
        Me.guarsec = New System.Windows.Forms.Button()
        Me.nestablecimienton = New System.Windows.Forms.TextBox()
        Me.codseccionn = New System.Windows.Forms.TextBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.DataGrid3 = New System.Windows.Forms.DataGridView()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.nestablecimiento = New System.Windows.Forms.TextBox()
        Me.codseccion = New System.Windows.Forms.TextBox()
        Me.nempresa = New System.Windows.Forms.ComboBox()
        Me.imagenred = New System.Windows.Forms.PictureBox()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.DataGrid3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.imagenred, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.BackColor = System.Drawing.Color.Transparent
        Me.Label14.Location = New System.Drawing.Point(376, 386)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(151, 13)
        Me.Label14.TabIndex = 136
        Me.Label14.Text = "Descripcion Extendida Articulo"
        '
        'desc_Extn
        '
        Me.desc_Extn.Location = New System.Drawing.Point(378, 402)
        Me.desc_Extn.MaxLength = 2000
        Me.desc_Extn.Multiline = True
        Me.desc_Extn.Name = "desc_Extn"
        Me.desc_Extn.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.desc_Extn.Size = New System.Drawing.Size(344, 100)
        Me.desc_Extn.TabIndex = 135
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.BackColor = System.Drawing.Color.Transparent
        Me.Label13.Location = New System.Drawing.Point(12, 129)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(151, 13)
        Me.Label13.TabIndex = 134
        Me.Label13.Text = "Descripcion Extendida Articulo"
        '
        'desc_Ext
        '
        Me.desc_Ext.Location = New System.Drawing.Point(14, 145)
        Me.desc_Ext.MaxLength = 2000
        Me.desc_Ext.Multiline = True
        Me.desc_Ext.Name = "desc_Ext"
        Me.desc_Ext.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.desc_Ext.Size = New System.Drawing.Size(344, 100)
        Me.desc_Ext.TabIndex = 133
        '
        'nom2
        '
        Me.nom2.AutoSize = True
        Me.nom2.BackColor = System.Drawing.Color.Transparent
        Me.nom2.Location = New System.Drawing.Point(374, 35)
        Me.nom2.Name = "nom2"
        Me.nom2.Size = New System.Drawing.Size(16, 13)
        Me.nom2.TabIndex = 132
        Me.nom2.Text = "---"
        Me.nom2.Visible = False
        '
        'Label72
        '
        Me.Label72.AutoSize = True
        Me.Label72.BackColor = System.Drawing.Color.Transparent
        Me.Label72.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label72.ForeColor = System.Drawing.Color.White
        Me.Label72.Location = New System.Drawing.Point(374, 26)
        Me.Label72.Name = "Label72"
        Me.Label72.Size = New System.Drawing.Size(11, 13)
        Me.Label72.TabIndex = 131
        Me.Label72.Text = "-"
        Me.Label72.Visible = False
        '
        'nfam
        '
        Me.nfam.AutoSize = True
        Me.nfam.BackColor = System.Drawing.Color.Transparent
        Me.nfam.Location = New System.Drawing.Point(506, 66)
        Me.nfam.Name = "nfam"
        Me.nfam.Size = New System.Drawing.Size(10, 13)
        Me.nfam.TabIndex = 130
        Me.nfam.Text = "-"
        Me.nfam.Visible = False
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.BackColor = System.Drawing.Color.Transparent
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label11.ForeColor = System.Drawing.Color.Gray
        Me.Label11.Location = New System.Drawing.Point(371, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(83, 13)
        Me.Label11.TabIndex = 128
        Me.Label11.Text = "Ruta Imagen:"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Gray
        Me.Label12.Location = New System.Drawing.Point(411, 16)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(16, 13)
        Me.Label12.TabIndex = 127
        Me.Label12.Text = "---"
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gainsboro
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Location = New System.Drawing.Point(524, 251)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(192, 29)
        Me.Button3.TabIndex = 125
        Me.Button3.Text = "Seleccionar Imagen"
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gainsboro
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(629, 536)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(92, 35)
        Me.Button2.TabIndex = 124
        Me.Button2.Text = "Cerrar"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(378, 512)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 13)
        Me.Label4.TabIndex = 123
        Me.Label4.Text = "Coste en Puntos"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(479, 309)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(114, 13)
        Me.Label5.TabIndex = 122
        Me.Label5.Text = "Referencia del Articulo"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(376, 347)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(101, 13)
        Me.Label6.TabIndex = 121
        Me.Label6.Text = "Descripcion Articulo"
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.FileName = "OpenFileDialog1"
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Location = New System.Drawing.Point(376, 309)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(78, 13)
        Me.Label9.TabIndex = 120
        Me.Label9.Text = "Codigo Articulo"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.BackColor = System.Drawing.Color.Transparent
        Me.Label10.Location = New System.Drawing.Point(376, 272)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(52, 13)
        Me.Label10.TabIndex = 119
        Me.Label10.Text = "Categoria"
        '
        'euro_punton
        '
        Me.euro_punton.Location = New System.Drawing.Point(655, 509)
        Me.euro_punton.Name = "euro_punton"
        Me.euro_punton.Size = New System.Drawing.Size(66, 20)
        Me.euro_punton.TabIndex = 118
        '
        'REF_aRTN
        '
        Me.REF_aRTN.Location = New System.Drawing.Point(480, 325)
        Me.REF_aRTN.Name = "REF_aRTN"
        Me.REF_aRTN.Size = New System.Drawing.Size(242, 20)
        Me.REF_aRTN.TabIndex = 117
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(9, 259)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(85, 13)
        Me.Label8.TabIndex = 116
        Me.Label8.Text = "Coste en Puntos"
        '
        'eur_punt
        '
        Me.eur_punt.Location = New System.Drawing.Point(202, 254)
        Me.eur_punt.Name = "eur_punt"
        Me.eur_punt.Size = New System.Drawing.Size(71, 20)
        Me.eur_punt.TabIndex = 115
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(111, 48)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(114, 13)
        Me.Label7.TabIndex = 114
        Me.Label7.Text = "Referencia del Articulo"
        '
        'REF_aRT
        '
        Me.REF_aRT.Location = New System.Drawing.Point(114, 64)
        Me.REF_aRT.Name = "REF_aRT"
        Me.REF_aRT.Size = New System.Drawing.Size(245, 20)
        Me.REF_aRT.TabIndex = 113
        '
        'nempresan
        '
        Me.nempresan.FormattingEnabled = True
        Me.nempresan.Location = New System.Drawing.Point(379, 288)
        Me.nempresan.Name = "nempresan"
        Me.nempresan.Size = New System.Drawing.Size(235, 21)
        Me.nempresan.TabIndex = 111
        '
        'guarsec
        '
        Me.guarsec.BackColor = System.Drawing.Color.Gainsboro
        Me.guarsec.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.guarsec.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.guarsec.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.guarsec.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.guarsec.Location = New System.Drawing.Point(401, 536)
        Me.guarsec.Name = "guarsec"
        Me.guarsec.Size = New System.Drawing.Size(210, 35)
        Me.guarsec.TabIndex = 110
        Me.guarsec.Text = "Modificar Articulo"
        Me.guarsec.UseVisualStyleBackColor = False
        '
        'nestablecimienton
        '
        Me.nestablecimienton.Location = New System.Drawing.Point(379, 363)
        Me.nestablecimienton.Name = "nestablecimienton"
        Me.nestablecimienton.Size = New System.Drawing.Size(343, 20)
        Me.nestablecimienton.TabIndex = 109
        '
        'codseccionn
        '
        Me.codseccionn.Enabled = False
        Me.codseccionn.Location = New System.Drawing.Point(379, 325)
        Me.codseccionn.Name = "codseccionn"
        Me.codseccionn.Size = New System.Drawing.Size(79, 20)
        Me.codseccionn.TabIndex = 108
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gainsboro
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(279, 251)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(80, 25)
        Me.Button1.TabIndex = 107
        Me.Button1.Text = "Añadir"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'DataGrid3
        '
        Me.DataGrid3.AllowUserToAddRows = False
        Me.DataGrid3.AllowUserToDeleteRows = False
        Me.DataGrid3.AllowUserToOrderColumns = True
        Me.DataGrid3.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.ColumnHeader
        Me.DataGrid3.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGrid3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGrid3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGrid3.DefaultCellStyle = DataGridViewCellStyle4
        Me.DataGrid3.Location = New System.Drawing.Point(12, 280)
        Me.DataGrid3.Name = "DataGrid3"
        Me.DataGrid3.ReadOnly = True
        Me.DataGrid3.Size = New System.Drawing.Size(358, 294)
        Me.DataGrid3.TabIndex = 106
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(9, 89)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(101, 13)
        Me.Label3.TabIndex = 105
        Me.Label3.Text = "Descripcion Articulo"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(9, 48)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 13)
        Me.Label2.TabIndex = 104
        Me.Label2.Text = "Codigo Articulo"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(9, 10)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(52, 13)
        Me.Label1.TabIndex = 103
        Me.Label1.Text = "Categoria"
        '
        'nestablecimiento
        '
        Me.nestablecimiento.Location = New System.Drawing.Point(12, 105)
        Me.nestablecimiento.Name = "nestablecimiento"
        Me.nestablecimiento.Size = New System.Drawing.Size(346, 20)
        Me.nestablecimiento.TabIndex = 102
        '
        'codseccion
        '
        Me.codseccion.Enabled = False
        Me.codseccion.Location = New System.Drawing.Point(12, 64)
        Me.codseccion.Name = "codseccion"
        Me.codseccion.Size = New System.Drawing.Size(79, 20)
        Me.codseccion.TabIndex = 101
        '
        'nempresa
        '
        Me.nempresa.FormattingEnabled = True
        Me.nempresa.Location = New System.Drawing.Point(12, 26)
        Me.nempresa.Name = "nempresa"
        Me.nempresa.Size = New System.Drawing.Size(235, 21)
        Me.nempresa.TabIndex = 100
        '
        'imagenred
        '
        Me.imagenred.BackColor = System.Drawing.Color.Transparent
        Me.imagenred.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.imagenred.Location = New System.Drawing.Point(433, 50)
        Me.imagenred.Name = "imagenred"
        Me.imagenred.Size = New System.Drawing.Size(50, 50)
        Me.imagenred.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.imagenred.TabIndex = 129
        Me.imagenred.TabStop = False
        Me.imagenred.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox2.Location = New System.Drawing.Point(522, 45)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(200, 200)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 126
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(507, 50)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(205, 202)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 112
        Me.PictureBox1.TabStop = False
        '
        'art_catalogo
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(734, 585)
        Me.Controls.Add(Me.Label14)
        Me.Controls.Add(Me.desc_Extn)
        Me.Controls.Add(Me.Label13)
        Me.Controls.Add(Me.desc_Ext)
        Me.Controls.Add(Me.nom2)
        Me.Controls.Add(Me.Label72)
        Me.Controls.Add(Me.nfam)
        Me.Controls.Add(Me.imagenred)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.euro_punton)
        Me.Controls.Add(Me.REF_aRTN)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.eur_punt)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.REF_aRT)
        Me.Controls.Add(Me.nempresan)
        Me.Controls.Add(Me.guarsec)
        Me.Controls.Add(Me.nestablecimienton)
        Me.Controls.Add(Me.codseccionn)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.DataGrid3)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.nestablecimiento)
        Me.Controls.Add(Me.codseccion)
        Me.Controls.Add(Me.nempresa)
        Me.Controls.Add(Me.PictureBox1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "art_catalogo"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Articulos Catalogo de Puntos"
        CType(Me.DataGrid3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.imagenred, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label14 As System.Windows.Forms.Label
    Friend WithEvents desc_Extn As System.Windows.Forms.TextBox
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents desc_Ext As System.Windows.Forms.TextBox
    Friend WithEvents nom2 As System.Windows.Forms.Label
    Friend WithEvents Label72 As System.Windows.Forms.Label
    Friend WithEvents nfam As System.Windows.Forms.Label
    Friend WithEvents imagenred As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents euro_punton As System.Windows.Forms.TextBox
    Friend WithEvents REF_aRTN As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents eur_punt As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents REF_aRT As System.Windows.Forms.TextBox
    Friend WithEvents nempresan As System.Windows.Forms.ComboBox
    Friend WithEvents guarsec As System.Windows.Forms.Button
    Friend WithEvents nestablecimienton As System.Windows.Forms.TextBox
    Friend WithEvents codseccionn As System.Windows.Forms.TextBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents DataGrid3 As System.Windows.Forms.DataGridView
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents nestablecimiento As System.Windows.Forms.TextBox
    Friend WithEvents codseccion As System.Windows.Forms.TextBox
    Friend WithEvents nempresa As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
End Class
