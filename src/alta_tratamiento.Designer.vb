<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class alta_tratamiento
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
        Me.especie = New System.Windows.Forms.TextBox()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.p_tratamiento = New System.Windows.Forms.TextBox()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.t_e_l = New System.Windows.Forms.TextBox()
        Me.t_e_c_h = New System.Windows.Forms.TextBox()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'especie
        '
        Me.especie.Location = New System.Drawing.Point(27, 157)
        Me.especie.Name = "especie"
        Me.especie.Size = New System.Drawing.Size(83, 20)
        Me.especie.TabIndex = 17
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(14, 135)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(45, 13)
        Me.Label139.TabIndex = 16
        Me.Label139.Text = "Especie"
        '
        'p_tratamiento
        '
        Me.p_tratamiento.Location = New System.Drawing.Point(30, 111)
        Me.p_tratamiento.Name = "p_tratamiento"
        Me.p_tratamiento.Size = New System.Drawing.Size(343, 20)
        Me.p_tratamiento.TabIndex = 15
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(14, 95)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(111, 13)
        Me.Label138.TabIndex = 14
        Me.Label138.Text = "Pauta del Tratamiento"
        '
        't_e_l
        '
        Me.t_e_l.Location = New System.Drawing.Point(116, 65)
        Me.t_e_l.Name = "t_e_l"
        Me.t_e_l.Size = New System.Drawing.Size(47, 20)
        Me.t_e_l.TabIndex = 13
        '
        't_e_c_h
        '
        Me.t_e_c_h.Location = New System.Drawing.Point(116, 39)
        Me.t_e_c_h.Name = "t_e_c_h"
        Me.t_e_c_h.Size = New System.Drawing.Size(47, 20)
        Me.t_e_c_h.TabIndex = 12
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(24, 68)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(40, 13)
        Me.Label137.TabIndex = 11
        Me.Label137.Text = "Leche:"
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(24, 42)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(86, 13)
        Me.Label136.TabIndex = 10
        Me.Label136.Text = "Carne / Huevos:"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(11, 16)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(92, 13)
        Me.Label135.TabIndex = 9
        Me.Label135.Text = "Tiempo de espera"
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gainsboro
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(27, 192)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(98, 31)
        Me.Button1.TabIndex = 18
        Me.Button1.Text = "Guardar"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gainsboro
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(275, 192)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(98, 31)
        Me.Button2.TabIndex = 19
        Me.Button2.Text = "Cancelar"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'alta_tratamiento
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(404, 238)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.especie)
        Me.Controls.Add(Me.Label139)
        Me.Controls.Add(Me.p_tratamiento)
        Me.Controls.Add(Me.Label138)
        Me.Controls.Add(Me.t_e_l)
        Me.Controls.Add(Me.t_e_c_h)
        Me.Controls.Add(Me.Label137)
        Me.Controls.Add(Me.Label136)
        Me.Controls.Add(Me.Label135)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "alta_tratamiento"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Alta Tratamiento"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents especie As System.Windows.Forms.TextBox
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents p_tratamiento As System.Windows.Forms.TextBox
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents t_e_l As System.Windows.Forms.TextBox
    Friend WithEvents t_e_c_h As System.Windows.Forms.TextBox
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
End Class
