<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class linea_de_pedido_de_CLIENTES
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(linea_de_pedido_de_CLIENTES))
        Me.Label9 = New System.Windows.Forms.Label()
        Me.id = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.n_pedido = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.articulo_pers = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.comentarios_linea = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.importe_linea = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.descuento_linea = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.precio_unidad = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.cantidad = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.referencia_articulo = New System.Windows.Forms.TextBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.articulo = New System.Windows.Forms.TextBox()
        Me.iva = New System.Windows.Forms.ComboBox()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.BackColor = System.Drawing.Color.Transparent
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label9.Location = New System.Drawing.Point(700, 35)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(65, 12)
        Me.Label9.TabIndex = 150
        Me.Label9.Text = "Codigo Interno"
        '
        'id
        '
        Me.id.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.id.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.id.Location = New System.Drawing.Point(715, 48)
        Me.id.Name = "id"
        Me.id.Size = New System.Drawing.Size(36, 18)
        Me.id.TabIndex = 149
        Me.id.Text = "-"
        Me.id.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.BackColor = System.Drawing.Color.Transparent
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.Location = New System.Drawing.Point(698, 1)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(71, 12)
        Me.Label12.TabIndex = 148
        Me.Label12.Text = "Linea del Pedido"
        '
        'n_pedido
        '
        Me.n_pedido.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.n_pedido.Font = New System.Drawing.Font("Microsoft Sans Serif", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.n_pedido.Location = New System.Drawing.Point(715, 13)
        Me.n_pedido.Name = "n_pedido"
        Me.n_pedido.Size = New System.Drawing.Size(36, 18)
        Me.n_pedido.TabIndex = 147
        Me.n_pedido.Text = "-"
        Me.n_pedido.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Location = New System.Drawing.Point(490, 192)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(77, 13)
        Me.Label1.TabIndex = 146
        Me.Label1.Text = "Iva no Incluido"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.articulo_pers)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(601, 78)
        Me.GroupBox1.TabIndex = 130
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Articulo de Texto Libre"
        Me.GroupBox1.Visible = False
        '
        'articulo_pers
        '
        Me.articulo_pers.Location = New System.Drawing.Point(61, 19)
        Me.articulo_pers.MaxLength = 100
        Me.articulo_pers.Name = "articulo_pers"
        Me.articulo_pers.Size = New System.Drawing.Size(520, 20)
        Me.articulo_pers.TabIndex = 3
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(6, 19)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(45, 13)
        Me.Label2.TabIndex = 0
        Me.Label2.Text = "Articulo:"
        '
        'Button2
        '
        Me.Button2.Location = New System.Drawing.Point(205, 8)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(22, 22)
        Me.Button2.TabIndex = 145
        Me.Button2.Text = "Ir"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(623, 125)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(63, 13)
        Me.Label3.TabIndex = 144
        Me.Label3.Text = "Tipo de IVA"
        '
        'comentarios_linea
        '
        Me.comentarios_linea.Location = New System.Drawing.Point(108, 90)
        Me.comentarios_linea.Name = "comentarios_linea"
        Me.comentarios_linea.Size = New System.Drawing.Size(471, 20)
        Me.comentarios_linea.TabIndex = 142
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.BackColor = System.Drawing.Color.Transparent
        Me.Label8.Location = New System.Drawing.Point(4, 93)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(97, 13)
        Me.Label8.TabIndex = 141
        Me.Label8.Text = "Comentarios Linea:"
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(7, 184)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(135, 29)
        Me.Button9.TabIndex = 140
        Me.Button9.Text = "Guardar"
        Me.Button9.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(624, 184)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(135, 29)
        Me.Button8.TabIndex = 139
        Me.Button8.Text = "Cerrar"
        Me.Button8.UseVisualStyleBackColor = True
        '
        'importe_linea
        '
        Me.importe_linea.Location = New System.Drawing.Point(493, 144)
        Me.importe_linea.Name = "importe_linea"
        Me.importe_linea.Size = New System.Drawing.Size(86, 20)
        Me.importe_linea.TabIndex = 138
        Me.importe_linea.Text = "0,00"
        Me.importe_linea.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Location = New System.Drawing.Point(411, 147)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(74, 13)
        Me.Label7.TabIndex = 137
        Me.Label7.Text = "Importe Linea:"
        '
        'descuento_linea
        '
        Me.descuento_linea.Location = New System.Drawing.Point(355, 144)
        Me.descuento_linea.Name = "descuento_linea"
        Me.descuento_linea.Size = New System.Drawing.Size(40, 20)
        Me.descuento_linea.TabIndex = 136
        Me.descuento_linea.Text = "0,00"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Location = New System.Drawing.Point(274, 147)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(82, 13)
        Me.Label6.TabIndex = 135
        Me.Label6.Text = "Descuento (%) :"
        '
        'precio_unidad
        '
        Me.precio_unidad.Location = New System.Drawing.Point(196, 144)
        Me.precio_unidad.Name = "precio_unidad"
        Me.precio_unidad.Size = New System.Drawing.Size(62, 20)
        Me.precio_unidad.TabIndex = 134
        Me.precio_unidad.Text = "1"
        Me.precio_unidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(105, 147)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(85, 13)
        Me.Label5.TabIndex = 133
        Me.Label5.Text = "Precio / Unidad:"
        '
        'cantidad
        '
        Me.cantidad.Location = New System.Drawing.Point(59, 144)
        Me.cantidad.Name = "cantidad"
        Me.cantidad.Size = New System.Drawing.Size(40, 20)
        Me.cantidad.TabIndex = 132
        Me.cantidad.Text = "1"
        Me.cantidad.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(3, 147)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(52, 13)
        Me.Label4.TabIndex = 131
        Me.Label4.Text = "Cantidad:"
        '
        'CheckBox1
        '
        Me.CheckBox1.BackColor = System.Drawing.Color.Transparent
        Me.CheckBox1.Location = New System.Drawing.Point(624, 89)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(145, 27)
        Me.CheckBox1.TabIndex = 129
        Me.CheckBox1.Text = "Articulo de Texto Libre"
        Me.CheckBox1.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(11, 41)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(45, 13)
        Me.Label10.TabIndex = 127
        Me.Label10.Text = "Articulo:"
        '
        'referencia_articulo
        '
        Me.referencia_articulo.Location = New System.Drawing.Point(108, 9)
        Me.referencia_articulo.MaxLength = 40
        Me.referencia_articulo.Name = "referencia_articulo"
        Me.referencia_articulo.Size = New System.Drawing.Size(91, 20)
        Me.referencia_articulo.TabIndex = 125
        Me.referencia_articulo.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(7, 13)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(100, 13)
        Me.Label11.TabIndex = 124
        Me.Label11.Text = "Referencia Articulo:"
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.Location = New System.Drawing.Point(581, 36)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(22, 22)
        Me.Button1.TabIndex = 128
        Me.Button1.UseVisualStyleBackColor = True
        '
        'articulo
        '
        Me.articulo.Location = New System.Drawing.Point(108, 38)
        Me.articulo.Name = "articulo"
        Me.articulo.Size = New System.Drawing.Size(471, 20)
        Me.articulo.TabIndex = 151
        '
        'iva
        '
        Me.iva.FormattingEnabled = True
        Me.iva.Items.AddRange(New Object() {"21", "10", "4", "21", "22", "0", "5"})
        Me.iva.Location = New System.Drawing.Point(700, 122)
        Me.iva.Name = "iva"
        Me.iva.Size = New System.Drawing.Size(42, 21)
        Me.iva.TabIndex = 152
        Me.iva.Text = "21"
        '
        'linea_de_pedido_de_clientes
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(772, 220)
        Me.Controls.Add(Me.iva)
        Me.Controls.Add(Me.Label9)
        Me.Controls.Add(Me.id)
        Me.Controls.Add(Me.Label12)
        Me.Controls.Add(Me.n_pedido)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.comentarios_linea)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.importe_linea)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.descuento_linea)
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.precio_unidad)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.cantidad)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.CheckBox1)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.Label10)
        Me.Controls.Add(Me.referencia_articulo)
        Me.Controls.Add(Me.Label11)
        Me.Controls.Add(Me.articulo)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "linea_de_pedido_de_clientes"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Linea de Pedido de Clientes"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents id As System.Windows.Forms.Label
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents n_pedido As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents articulo_pers As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents comentarios_linea As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents importe_linea As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents descuento_linea As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents precio_unidad As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents cantidad As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents referencia_articulo As System.Windows.Forms.TextBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents articulo As System.Windows.Forms.TextBox
    Friend WithEvents iva As System.Windows.Forms.ComboBox
End Class
