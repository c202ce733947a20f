<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class MOD_TPV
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
        Me.local = New System.Windows.Forms.ComboBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.descripcion = New System.Windows.Forms.TextBox()
        Me.cod_tpv = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.Label2 = New System.Windows.Forms.Label()
        Me.eur_punt = New System.Windows.Forms.TextBox()
        Me.Es_tpv_usa_bolsa = New System.Windows.Forms.CheckBox()
        Me.es_serv_bolsa = New System.Windows.Forms.CheckBox()
        Me.aviso_version = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'local
        '
        Me.local.FormattingEnabled = True
        Me.local.Location = New System.Drawing.Point(125, 32)
        Me.local.Name = "local"
        Me.local.Size = New System.Drawing.Size(235, 21)
        Me.local.TabIndex = 33
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(12, 62)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(87, 13)
        Me.Label4.TabIndex = 32
        Me.Label4.Text = "Descripcion TPV"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(12, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(64, 13)
        Me.Label5.TabIndex = 31
        Me.Label5.Text = "Codigo TPV"
        '
        'descripcion
        '
        Me.descripcion.Location = New System.Drawing.Point(125, 59)
        Me.descripcion.Name = "descripcion"
        Me.descripcion.Size = New System.Drawing.Size(235, 20)
        Me.descripcion.TabIndex = 30
        '
        'cod_tpv
        '
        Me.cod_tpv.Enabled = False
        Me.cod_tpv.Location = New System.Drawing.Point(125, 6)
        Me.cod_tpv.Name = "cod_tpv"
        Me.cod_tpv.Size = New System.Drawing.Size(79, 20)
        Me.cod_tpv.TabIndex = 29
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(12, 35)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 13)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "Local"
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Gainsboro
        Me.Button6.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Location = New System.Drawing.Point(269, 222)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(115, 30)
        Me.Button6.TabIndex = 55
        Me.Button6.Text = "Cerrar"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Gainsboro
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Location = New System.Drawing.Point(12, 222)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(115, 30)
        Me.Button5.TabIndex = 54
        Me.Button5.Text = "Guardar"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Timer1
        '
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(13, 91)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(191, 13)
        Me.Label2.TabIndex = 118
        Me.Label2.Text = "Euros a Consumir para obtener 1 punto"
        '
        'eur_punt
        '
        Me.eur_punt.Location = New System.Drawing.Point(327, 88)
        Me.eur_punt.Name = "eur_punt"
        Me.eur_punt.Size = New System.Drawing.Size(33, 20)
        Me.eur_punt.TabIndex = 117
        Me.eur_punt.Text = "10"
        '
        'Es_tpv_usa_bolsa
        '
        Me.Es_tpv_usa_bolsa.AutoSize = True
        Me.Es_tpv_usa_bolsa.Location = New System.Drawing.Point(16, 151)
        Me.Es_tpv_usa_bolsa.Name = "Es_tpv_usa_bolsa"
        Me.Es_tpv_usa_bolsa.Size = New System.Drawing.Size(150, 17)
        Me.Es_tpv_usa_bolsa.TabIndex = 119
        Me.Es_tpv_usa_bolsa.Text = "Esta TPV trabaja en Bolsa"
        Me.Es_tpv_usa_bolsa.UseVisualStyleBackColor = True
        '
        'es_serv_bolsa
        '
        Me.es_serv_bolsa.AutoSize = True
        Me.es_serv_bolsa.Location = New System.Drawing.Point(16, 128)
        Me.es_serv_bolsa.Name = "es_serv_bolsa"
        Me.es_serv_bolsa.Size = New System.Drawing.Size(182, 17)
        Me.es_serv_bolsa.TabIndex = 120
        Me.es_serv_bolsa.Text = "Esta TPV es el Servidor de Bolsa"
        Me.es_serv_bolsa.UseVisualStyleBackColor = True
        '
        'aviso_version
        '
        Me.aviso_version.BackColor = System.Drawing.Color.MistyRose
        Me.aviso_version.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.aviso_version.Location = New System.Drawing.Point(12, 171)
        Me.aviso_version.Name = "aviso_version"
        Me.aviso_version.Size = New System.Drawing.Size(372, 35)
        Me.aviso_version.TabIndex = 171
        Me.aviso_version.Text = "Parte de las Opciones de esta ventana No estan hablilitadas porque su tipo de lic" &
    "encia no permite utilizarlas."
        Me.aviso_version.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.aviso_version.Visible = False
        '
        'MOD_TPV
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(399, 265)
        Me.Controls.Add(Me.aviso_version)
        Me.Controls.Add(Me.es_serv_bolsa)
        Me.Controls.Add(Me.Es_tpv_usa_bolsa)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.eur_punt)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.local)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.descripcion)
        Me.Controls.Add(Me.cod_tpv)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "MOD_TPV"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Modificar TPV"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents local As System.Windows.Forms.ComboBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents descripcion As System.Windows.Forms.TextBox
    Friend WithEvents cod_tpv As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents eur_punt As System.Windows.Forms.TextBox
    Friend WithEvents Es_tpv_usa_bolsa As System.Windows.Forms.CheckBox
    Friend WithEvents es_serv_bolsa As System.Windows.Forms.CheckBox
    Friend WithEvents aviso_version As System.Windows.Forms.Label
End Class
