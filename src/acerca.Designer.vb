<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class acerca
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
        Me.Button31 = New System.Windows.Forms.Button()
        Me.Label43 = New System.Windows.Forms.Label()
        Me.Label66 = New System.Windows.Forms.Label()
        Me.ver_dtpv = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Button31
        '
        Me.Button31.BackColor = System.Drawing.Color.Gainsboro
        Me.Button31.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button31.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button31.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button31.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button31.Location = New System.Drawing.Point(145, 101)
        Me.Button31.Name = "Button31"
        Me.Button31.Size = New System.Drawing.Size(113, 23)
        Me.Button31.TabIndex = 128
        Me.Button31.Text = "Cerrar"
        Me.Button31.UseVisualStyleBackColor = False
        '
        'Label43
        '
        Me.Label43.AutoSize = True
        Me.Label43.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label43.ForeColor = System.Drawing.Color.Black
        Me.Label43.Location = New System.Drawing.Point(12, 54)
        Me.Label43.Name = "Label43"
        Me.Label43.Size = New System.Drawing.Size(394, 16)
        Me.Label43.TabIndex = 154
        Me.Label43.Text = "Desarrollado por Velnenix Servicios Integrales S.L. (B12345678)"
        '
        'Label66
        '
        Me.Label66.AutoSize = True
        Me.Label66.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label66.ForeColor = System.Drawing.Color.Black
        Me.Label66.Location = New System.Drawing.Point(12, 24)
        Me.Label66.Name = "Label66"
        Me.Label66.Size = New System.Drawing.Size(112, 16)
        Me.Label66.TabIndex = 153
        Me.Label66.Text = "D-TPV 2  version:"
        '
        'ver_dtpv
        '
        Me.ver_dtpv.AutoSize = True
        Me.ver_dtpv.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ver_dtpv.ForeColor = System.Drawing.Color.Black
        Me.ver_dtpv.Location = New System.Drawing.Point(121, 24)
        Me.ver_dtpv.Name = "ver_dtpv"
        Me.ver_dtpv.Size = New System.Drawing.Size(49, 16)
        Me.ver_dtpv.TabIndex = 152
        Me.ver_dtpv.Text = "2.03.68"
        '
        'acerca
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(431, 145)
        Me.Controls.Add(Me.Label43)
        Me.Controls.Add(Me.Label66)
        Me.Controls.Add(Me.ver_dtpv)
        Me.Controls.Add(Me.Button31)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "acerca"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Acerca de D-TPV 2"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button31 As System.Windows.Forms.Button
    Friend WithEvents Label43 As System.Windows.Forms.Label
    Friend WithEvents Label66 As System.Windows.Forms.Label
    Friend WithEvents ver_dtpv As System.Windows.Forms.Label
End Class
