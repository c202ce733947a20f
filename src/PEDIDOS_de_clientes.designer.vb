<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PEDIDOS_DE_CLIENTES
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
    Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PEDIDOS_DE_CLIENTES))
    Me.PasarAAlbaranToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
    Me.Button4 = New System.Windows.Forms.Button()
    Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
    Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
    Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
    Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
    Me.EliminarToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.EnviadoToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.PasarAAlbaranToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
    Me.PasarAFacturaToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
    Me.Eliminar = New System.Windows.Forms.ToolStripMenuItem()
    Me.Modificar = New System.Windows.Forms.ToolStripMenuItem()
    Me.Añadir = New System.Windows.Forms.ToolStripMenuItem()
    Me.DataGrid4 = New System.Windows.Forms.DataGridView()
    Me.Opciones = New System.Windows.Forms.ContextMenuStrip(Me.components)
    Me.ErrorProvider1 = New System.Windows.Forms.ErrorProvider(Me.components)
    Me.Button11 = New System.Windows.Forms.Button()
    Me.Button10 = New System.Windows.Forms.Button()
    Me.Button5 = New System.Windows.Forms.Button()
    Me.Button3 = New System.Windows.Forms.Button()
    Me.Button2 = New System.Windows.Forms.Button()
    Me.Button1 = New System.Windows.Forms.Button()
    Me.MenuStrip1.SuspendLayout()
    CType(Me.DataGrid4, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.Opciones.SuspendLayout()
    CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).BeginInit()
    Me.SuspendLayout()
    '
    'PasarAAlbaranToolStripMenuItem
    '
    Me.PasarAAlbaranToolStripMenuItem.Name = "PasarAAlbaranToolStripMenuItem"
    Me.PasarAAlbaranToolStripMenuItem.Size = New System.Drawing.Size(155, 22)
    Me.PasarAAlbaranToolStripMenuItem.Text = "Pasar a Albaran"
    '
    'ToolStripSeparator2
    '
    Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
    Me.ToolStripSeparator2.Size = New System.Drawing.Size(152, 6)
    '
    'Button4
    '
    Me.Button4.BackColor = System.Drawing.Color.Gainsboro
    Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Button4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
    Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
    Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.Button4.Location = New System.Drawing.Point(745, 33)
    Me.Button4.Name = "Button4"
    Me.Button4.Size = New System.Drawing.Size(135, 29)
    Me.Button4.TabIndex = 38
    Me.Button4.Text = "Cerrar"
    Me.Button4.UseVisualStyleBackColor = False
    '
    'ToolStripSeparator1
    '
    Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
    Me.ToolStripSeparator1.Size = New System.Drawing.Size(152, 6)
    '
    'MenuStrip1
    '
    Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1, Me.ToolStripMenuItem2, Me.EliminarToolStripMenuItem, Me.EnviadoToolStripMenuItem, Me.PasarAAlbaranToolStripMenuItem1, Me.PasarAFacturaToolStripMenuItem})
    Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
    Me.MenuStrip1.Name = "MenuStrip1"
    Me.MenuStrip1.Size = New System.Drawing.Size(888, 24)
    Me.MenuStrip1.TabIndex = 37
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
    Me.EliminarToolStripMenuItem.Name = "EliminarToolStripMenuItem"
    Me.EliminarToolStripMenuItem.Size = New System.Drawing.Size(62, 20)
    Me.EliminarToolStripMenuItem.Text = "Eliminar"
    '
    'EnviadoToolStripMenuItem
    '
    Me.EnviadoToolStripMenuItem.Name = "EnviadoToolStripMenuItem"
    Me.EnviadoToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
    Me.EnviadoToolStripMenuItem.Text = "Enviado"
    '
    'PasarAAlbaranToolStripMenuItem1
    '
    Me.PasarAAlbaranToolStripMenuItem1.Name = "PasarAAlbaranToolStripMenuItem1"
    Me.PasarAAlbaranToolStripMenuItem1.Size = New System.Drawing.Size(100, 20)
    Me.PasarAAlbaranToolStripMenuItem1.Text = "Pasar a Albaran"
    '
    'PasarAFacturaToolStripMenuItem
    '
    Me.PasarAFacturaToolStripMenuItem.Name = "PasarAFacturaToolStripMenuItem"
    Me.PasarAFacturaToolStripMenuItem.Size = New System.Drawing.Size(98, 20)
    Me.PasarAFacturaToolStripMenuItem.Text = "Pasar a Factura"
    '
    'Eliminar
    '
    Me.Eliminar.Name = "Eliminar"
    Me.Eliminar.Size = New System.Drawing.Size(155, 22)
    Me.Eliminar.Text = "Eliminar"
    '
    'Modificar
    '
    Me.Modificar.Name = "Modificar"
    Me.Modificar.Size = New System.Drawing.Size(155, 22)
    Me.Modificar.Text = "Modificar"
    '
    'Añadir
    '
    Me.Añadir.Name = "Añadir"
    Me.Añadir.Size = New System.Drawing.Size(155, 22)
    Me.Añadir.Text = "Añadir"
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
    Me.DataGrid4.ContextMenuStrip = Me.Opciones
    DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
    DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
    DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
    DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
    DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
    DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
    Me.DataGrid4.DefaultCellStyle = DataGridViewCellStyle2
    Me.DataGrid4.Location = New System.Drawing.Point(5, 67)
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
    Me.DataGrid4.Size = New System.Drawing.Size(875, 496)
    Me.DataGrid4.TabIndex = 33
    '
    'Opciones
    '
    Me.Opciones.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.Añadir, Me.Modificar, Me.Eliminar, Me.ToolStripSeparator1, Me.PasarAAlbaranToolStripMenuItem, Me.ToolStripSeparator2})
    Me.Opciones.Name = "Opciones"
    Me.Opciones.Size = New System.Drawing.Size(156, 104)
    '
    'ErrorProvider1
    '
    Me.ErrorProvider1.ContainerControl = Me
    '
    'Button11
    '
    Me.Button11.BackColor = System.Drawing.Color.Gainsboro
    Me.Button11.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Button11.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
    Me.Button11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
    Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.Button11.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Button11.Location = New System.Drawing.Point(255, 33)
    Me.Button11.Name = "Button11"
    Me.Button11.Size = New System.Drawing.Size(30, 30)
    Me.Button11.TabIndex = 113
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
    Me.Button10.Location = New System.Drawing.Point(211, 33)
    Me.Button10.Name = "Button10"
    Me.Button10.Size = New System.Drawing.Size(30, 30)
    Me.Button10.TabIndex = 112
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
    Me.Button5.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
    Me.Button5.Location = New System.Drawing.Point(166, 33)
    Me.Button5.Name = "Button5"
    Me.Button5.Size = New System.Drawing.Size(30, 30)
    Me.Button5.TabIndex = 114
    Me.Button5.Text = "E"
    Me.Button5.UseVisualStyleBackColor = False
    '
    'Button3
    '
    Me.Button3.BackColor = System.Drawing.Color.Gainsboro
    Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
    Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
    Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
    Me.Button3.Location = New System.Drawing.Point(77, 33)
    Me.Button3.Name = "Button3"
    Me.Button3.Size = New System.Drawing.Size(30, 30)
    Me.Button3.TabIndex = 36
    Me.Button3.UseVisualStyleBackColor = False
    '
    'Button2
    '
    Me.Button2.BackColor = System.Drawing.Color.Gainsboro
    Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
    Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
    Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
    Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
    Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
    Me.Button2.Location = New System.Drawing.Point(41, 33)
    Me.Button2.Name = "Button2"
    Me.Button2.Size = New System.Drawing.Size(30, 30)
    Me.Button2.TabIndex = 35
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
    Me.Button1.Location = New System.Drawing.Point(5, 33)
    Me.Button1.Name = "Button1"
    Me.Button1.Size = New System.Drawing.Size(30, 30)
    Me.Button1.TabIndex = 34
    Me.Button1.UseVisualStyleBackColor = False
    '
    'PEDIDOS_DE_CLIENTES
    '
    Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
    Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
    Me.BackColor = System.Drawing.Color.White
    Me.ClientSize = New System.Drawing.Size(888, 566)
    Me.Controls.Add(Me.Button11)
    Me.Controls.Add(Me.Button5)
    Me.Controls.Add(Me.Button10)
    Me.Controls.Add(Me.Button4)
    Me.Controls.Add(Me.Button3)
    Me.Controls.Add(Me.Button2)
    Me.Controls.Add(Me.Button1)
    Me.Controls.Add(Me.MenuStrip1)
    Me.Controls.Add(Me.DataGrid4)
    Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
    Me.Name = "Pedidos_De_clientes"
    Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
    Me.Text = "     Pedidos de Clientes"
    Me.MenuStrip1.ResumeLayout(False)
    Me.MenuStrip1.PerformLayout()
    CType(Me.DataGrid4, System.ComponentModel.ISupportInitialize).EndInit()
    Me.Opciones.ResumeLayout(False)
    CType(Me.ErrorProvider1, System.ComponentModel.ISupportInitialize).EndInit()
    Me.ResumeLayout(False)
    Me.PerformLayout()

  End Sub
  Friend WithEvents PasarAAlbaranToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents Button4 As System.Windows.Forms.Button
  Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
  Friend WithEvents Button3 As System.Windows.Forms.Button
  Friend WithEvents Button2 As System.Windows.Forms.Button
  Friend WithEvents Button1 As System.Windows.Forms.Button
  Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
  Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents EliminarToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents Eliminar As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents Modificar As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents Añadir As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents DataGrid4 As System.Windows.Forms.DataGridView
  Friend WithEvents Opciones As System.Windows.Forms.ContextMenuStrip
  Friend WithEvents ErrorProvider1 As System.Windows.Forms.ErrorProvider
  Friend WithEvents Button11 As System.Windows.Forms.Button
  Friend WithEvents Button10 As System.Windows.Forms.Button
  Friend WithEvents PasarAFacturaToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents PasarAAlbaranToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
  Friend WithEvents Button5 As System.Windows.Forms.Button
  Friend WithEvents EnviadoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
End Class
