<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class display_Secundario
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(display_Secundario))
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.TextBox4 = New System.Windows.Forms.TextBox()
        Me.total = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Panel_venta = New System.Windows.Forms.Panel()
        Me.logotipo_empresa = New System.Windows.Forms.PictureBox()
        Me.PictureBox_venta = New System.Windows.Forms.PictureBox()
        Me.Panel_reposo = New System.Windows.Forms.Panel()
        Me.Label_reposo = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label1 = New System.Windows.Forms.Label()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_venta.SuspendLayout()
        CType(Me.logotipo_empresa, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox_venta, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_reposo.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.White
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Microsoft Sans Serif", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.WhiteSmoke
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridView1.Location = New System.Drawing.Point(772, 37)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 18.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridView1.RowHeadersWidth = 60
        Me.DataGridView1.RowHeadersWidthSizeMode = System.Windows.Forms.DataGridViewRowHeadersWidthSizeMode.DisableResizing
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle20.NullValue = Nothing
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridView1.RowTemplate.Height = 40
        Me.DataGridView1.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataGridView1.Size = New System.Drawing.Size(502, 645)
        Me.DataGridView1.TabIndex = 176
        '
        'TextBox4
        '
        Me.TextBox4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TextBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox4.Location = New System.Drawing.Point(772, 2)
        Me.TextBox4.Name = "TextBox4"
        Me.TextBox4.Size = New System.Drawing.Size(503, 29)
        Me.TextBox4.TabIndex = 175
        Me.TextBox4.Text = "Articulos del Ticket"
        Me.TextBox4.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'total
        '
        Me.total.BackColor = System.Drawing.Color.Transparent
        Me.total.Font = New System.Drawing.Font("Leelawadee UI", 48.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.total.ForeColor = System.Drawing.Color.Black
        Me.total.Location = New System.Drawing.Point(862, 685)
        Me.total.Name = "total"
        Me.total.Size = New System.Drawing.Size(411, 78)
        Me.total.TabIndex = 178
        Me.total.Text = "0,00"
        Me.total.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(769, 745)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(51, 18)
        Me.Label2.TabIndex = 177
        Me.Label2.Text = "Total:"
        '
        'Panel_venta
        '
        Me.Panel_venta.Controls.Add(Me.logotipo_empresa)
        Me.Panel_venta.Controls.Add(Me.PictureBox_venta)
        Me.Panel_venta.Controls.Add(Me.Label2)
        Me.Panel_venta.Controls.Add(Me.total)
        Me.Panel_venta.Controls.Add(Me.DataGridView1)
        Me.Panel_venta.Controls.Add(Me.TextBox4)
        Me.Panel_venta.Location = New System.Drawing.Point(1, 1)
        Me.Panel_venta.Name = "Panel_venta"
        Me.Panel_venta.Size = New System.Drawing.Size(1277, 779)
        Me.Panel_venta.TabIndex = 180
        Me.Panel_venta.Visible = False
        '
        'logotipo_empresa
        '
        Me.logotipo_empresa.Image = CType(resources.GetObject("logotipo_empresa.Image"), System.Drawing.Image)
        Me.logotipo_empresa.Location = New System.Drawing.Point(5, 686)
        Me.logotipo_empresa.Name = "logotipo_empresa"
        Me.logotipo_empresa.Size = New System.Drawing.Size(761, 89)
        Me.logotipo_empresa.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.logotipo_empresa.TabIndex = 180
        Me.logotipo_empresa.TabStop = False
        '
        'PictureBox_venta
        '
        Me.PictureBox_venta.Image = CType(resources.GetObject("PictureBox_venta.Image"), System.Drawing.Image)
        Me.PictureBox_venta.Location = New System.Drawing.Point(2, 6)
        Me.PictureBox_venta.Name = "PictureBox_venta"
        Me.PictureBox_venta.Size = New System.Drawing.Size(764, 676)
        Me.PictureBox_venta.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox_venta.TabIndex = 179
        Me.PictureBox_venta.TabStop = False
        '
        'Panel_reposo
        '
        Me.Panel_reposo.Controls.Add(Me.Label_reposo)
        Me.Panel_reposo.Controls.Add(Me.PictureBox1)
        Me.Panel_reposo.Location = New System.Drawing.Point(1, 1)
        Me.Panel_reposo.Name = "Panel_reposo"
        Me.Panel_reposo.Size = New System.Drawing.Size(1277, 779)
        Me.Panel_reposo.TabIndex = 181
        '
        'Label_reposo
        '
        Me.Label_reposo.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label_reposo.BackColor = System.Drawing.Color.White
        Me.Label_reposo.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label_reposo.Font = New System.Drawing.Font("Leelawadee UI", 36.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label_reposo.ForeColor = System.Drawing.Color.Black
        Me.Label_reposo.Location = New System.Drawing.Point(11, 358)
        Me.Label_reposo.Name = "Label_reposo"
        Me.Label_reposo.Size = New System.Drawing.Size(1257, 105)
        Me.Label_reposo.TabIndex = 178
        Me.Label_reposo.Text = "0,00"
        Me.Label_reposo.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(3, 5)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(1271, 771)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 179
        Me.PictureBox1.TabStop = False
        '
        'Label1
        '
        Me.Label1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Tai Le", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 783)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(225, 14)
        Me.Label1.TabIndex = 182
        Me.Label1.Text = "D-TPV 2 - Mirorel Servicios Integrales S.L."
        '
        'display_Secundario
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1280, 800)
        Me.Controls.Add(Me.Panel_venta)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.Panel_reposo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Location = New System.Drawing.Point(1361, 0)
        Me.Name = "display_Secundario"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "display_Secundario"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_venta.ResumeLayout(False)
        Me.Panel_venta.PerformLayout()
        CType(Me.logotipo_empresa, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox_venta, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_reposo.ResumeLayout(False)
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents total As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Panel_venta As System.Windows.Forms.Panel
    Friend WithEvents PictureBox_venta As System.Windows.Forms.PictureBox
    Friend WithEvents Panel_reposo As System.Windows.Forms.Panel
    Friend WithEvents Label_reposo As System.Windows.Forms.Label
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents logotipo_empresa As System.Windows.Forms.PictureBox
End Class
