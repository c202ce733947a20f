<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class alta_tratamiento_list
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
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.especie = New System.Windows.Forms.TextBox()
        Me.Label139 = New System.Windows.Forms.Label()
        Me.p_tratamiento = New System.Windows.Forms.TextBox()
        Me.Label138 = New System.Windows.Forms.Label()
        Me.t_e_l = New System.Windows.Forms.TextBox()
        Me.t_e_c_h = New System.Windows.Forms.TextBox()
        Me.Label137 = New System.Windows.Forms.Label()
        Me.Label136 = New System.Windows.Forms.Label()
        Me.Label135 = New System.Windows.Forms.Label()
        Me.SuspendLayout()
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gainsboro
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(279, 192)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(98, 31)
        Me.Button2.TabIndex = 30
        Me.Button2.Text = "Cancelar"
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gainsboro
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(31, 192)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(98, 31)
        Me.Button1.TabIndex = 29
        Me.Button1.Text = "Guardar"
        Me.Button1.UseVisualStyleBackColor = False
        '
        'especie
        '
        Me.especie.Location = New System.Drawing.Point(31, 157)
        Me.especie.Name = "especie"
        Me.especie.Size = New System.Drawing.Size(83, 20)
        Me.especie.TabIndex = 28
        '
        'Label139
        '
        Me.Label139.AutoSize = True
        Me.Label139.Location = New System.Drawing.Point(18, 135)
        Me.Label139.Name = "Label139"
        Me.Label139.Size = New System.Drawing.Size(45, 13)
        Me.Label139.TabIndex = 27
        Me.Label139.Text = "Especie"
        '
        'p_tratamiento
        '
        Me.p_tratamiento.Location = New System.Drawing.Point(34, 111)
        Me.p_tratamiento.Name = "p_tratamiento"
        Me.p_tratamiento.Size = New System.Drawing.Size(343, 20)
        Me.p_tratamiento.TabIndex = 26
        '
        'Label138
        '
        Me.Label138.AutoSize = True
        Me.Label138.Location = New System.Drawing.Point(18, 95)
        Me.Label138.Name = "Label138"
        Me.Label138.Size = New System.Drawing.Size(111, 13)
        Me.Label138.TabIndex = 25
        Me.Label138.Text = "Pauta del Tratamiento"
        '
        't_e_l
        '
        Me.t_e_l.Location = New System.Drawing.Point(120, 65)
        Me.t_e_l.Name = "t_e_l"
        Me.t_e_l.Size = New System.Drawing.Size(47, 20)
        Me.t_e_l.TabIndex = 24
        '
        't_e_c_h
        '
        Me.t_e_c_h.Location = New System.Drawing.Point(120, 39)
        Me.t_e_c_h.Name = "t_e_c_h"
        Me.t_e_c_h.Size = New System.Drawing.Size(47, 20)
        Me.t_e_c_h.TabIndex = 23
        '
        'Label137
        '
        Me.Label137.AutoSize = True
        Me.Label137.Location = New System.Drawing.Point(28, 68)
        Me.Label137.Name = "Label137"
        Me.Label137.Size = New System.Drawing.Size(40, 13)
        Me.Label137.TabIndex = 22
        Me.Label137.Text = "Leche:"
        '
        'Label136
        '
        Me.Label136.AutoSize = True
        Me.Label136.Location = New System.Drawing.Point(28, 42)
        Me.Label136.Name = "Label136"
        Me.Label136.Size = New System.Drawing.Size(86, 13)
        Me.Label136.TabIndex = 21
        Me.Label136.Text = "Carne / Huevos:"
        '
        'Label135
        '
        Me.Label135.AutoSize = True
        Me.Label135.Location = New System.Drawing.Point(15, 16)
        Me.Label135.Name = "Label135"
        Me.Label135.Size = New System.Drawing.Size(92, 13)
        Me.Label135.TabIndex = 20
        Me.Label135.Text = "Tiempo de espera"
        '
        'alta_tratamiento_list
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(411, 239)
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
        Me.Name = "alta_tratamiento_list"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Alta Tratamiento"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents especie As System.Windows.Forms.TextBox
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents p_tratamiento As System.Windows.Forms.TextBox
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents t_e_l As System.Windows.Forms.TextBox
    Friend WithEvents t_e_c_h As System.Windows.Forms.TextBox
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
End Class
