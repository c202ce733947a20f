<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class modificar_formas_De_pago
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
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.fp = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.cod_fp = New System.Windows.Forms.TextBox()
        Me.label1 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.t_apla_2 = New System.Windows.Forms.RadioButton()
        Me.t_apla_1 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.p_metalico = New System.Windows.Forms.CheckBox()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.r_p_def_2 = New System.Windows.Forms.RadioButton()
        Me.r_p_def_1 = New System.Windows.Forms.RadioButton()
        Me.d_apla = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.n_plazos = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.i_apla = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.pag_al_ven = New System.Windows.Forms.CheckBox()
        Me.GroupBox1.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Gainsboro
        Me.Button6.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Location = New System.Drawing.Point(264, 397)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(115, 30)
        Me.Button6.TabIndex = 53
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
        Me.Button5.Location = New System.Drawing.Point(12, 397)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(115, 30)
        Me.Button5.TabIndex = 52
        Me.Button5.Text = "Guardar"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'fp
        '
        Me.fp.Location = New System.Drawing.Point(107, 42)
        Me.fp.Name = "fp"
        Me.fp.Size = New System.Drawing.Size(272, 20)
        Me.fp.TabIndex = 51
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.Location = New System.Drawing.Point(12, 42)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(83, 33)
        Me.Label4.TabIndex = 50
        Me.Label4.Text = "Nombre FP:"
        '
        'cod_fp
        '
        Me.cod_fp.Enabled = False
        Me.cod_fp.Location = New System.Drawing.Point(107, 16)
        Me.cod_fp.MaxLength = 4
        Me.cod_fp.Name = "cod_fp"
        Me.cod_fp.Size = New System.Drawing.Size(39, 20)
        Me.cod_fp.TabIndex = 49
        Me.cod_fp.Text = "0000"
        '
        'label1
        '
        Me.label1.AutoSize = True
        Me.label1.BackColor = System.Drawing.Color.Transparent
        Me.label1.Location = New System.Drawing.Point(12, 19)
        Me.label1.Name = "label1"
        Me.label1.Size = New System.Drawing.Size(59, 13)
        Me.label1.TabIndex = 48
        Me.label1.Text = "Codigo FP:"
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox1.Controls.Add(Me.Panel1)
        Me.GroupBox1.Location = New System.Drawing.Point(15, 93)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(364, 68)
        Me.GroupBox1.TabIndex = 54
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Tipo de Aplazamiento"
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.t_apla_2)
        Me.Panel1.Controls.Add(Me.t_apla_1)
        Me.Panel1.Location = New System.Drawing.Point(15, 19)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(335, 34)
        Me.Panel1.TabIndex = 0
        '
        't_apla_2
        '
        Me.t_apla_2.AutoSize = True
        Me.t_apla_2.Location = New System.Drawing.Point(191, 7)
        Me.t_apla_2.Name = "t_apla_2"
        Me.t_apla_2.Size = New System.Drawing.Size(93, 17)
        Me.t_apla_2.TabIndex = 1
        Me.t_apla_2.TabStop = True
        Me.t_apla_2.Text = "Pago a Plazos"
        Me.t_apla_2.UseVisualStyleBackColor = True
        '
        't_apla_1
        '
        Me.t_apla_1.AutoSize = True
        Me.t_apla_1.Checked = True
        Me.t_apla_1.Location = New System.Drawing.Point(26, 7)
        Me.t_apla_1.Name = "t_apla_1"
        Me.t_apla_1.Size = New System.Drawing.Size(79, 17)
        Me.t_apla_1.TabIndex = 0
        Me.t_apla_1.TabStop = True
        Me.t_apla_1.Text = "Importe Fijo"
        Me.t_apla_1.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.Transparent
        Me.GroupBox2.Controls.Add(Me.p_metalico)
        Me.GroupBox2.Controls.Add(Me.Panel2)
        Me.GroupBox2.Location = New System.Drawing.Point(15, 167)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(364, 87)
        Me.GroupBox2.TabIndex = 55
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Recibos por Defecto"
        '
        'p_metalico
        '
        Me.p_metalico.AutoSize = True
        Me.p_metalico.Location = New System.Drawing.Point(118, 64)
        Me.p_metalico.Name = "p_metalico"
        Me.p_metalico.Size = New System.Drawing.Size(109, 17)
        Me.p_metalico.TabIndex = 1
        Me.p_metalico.Text = "Pago en Metalico"
        Me.p_metalico.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.r_p_def_2)
        Me.Panel2.Controls.Add(Me.r_p_def_1)
        Me.Panel2.Location = New System.Drawing.Point(15, 19)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(335, 34)
        Me.Panel2.TabIndex = 0
        '
        'r_p_def_2
        '
        Me.r_p_def_2.AutoSize = True
        Me.r_p_def_2.Checked = True
        Me.r_p_def_2.Location = New System.Drawing.Point(191, 7)
        Me.r_p_def_2.Name = "r_p_def_2"
        Me.r_p_def_2.Size = New System.Drawing.Size(64, 17)
        Me.r_p_def_2.TabIndex = 1
        Me.r_p_def_2.TabStop = True
        Me.r_p_def_2.Text = "Emitidos"
        Me.r_p_def_2.UseVisualStyleBackColor = True
        '
        'r_p_def_1
        '
        Me.r_p_def_1.AutoSize = True
        Me.r_p_def_1.Location = New System.Drawing.Point(23, 7)
        Me.r_p_def_1.Name = "r_p_def_1"
        Me.r_p_def_1.Size = New System.Drawing.Size(67, 17)
        Me.r_p_def_1.TabIndex = 0
        Me.r_p_def_1.TabStop = True
        Me.r_p_def_1.Text = "Pagados"
        Me.r_p_def_1.UseVisualStyleBackColor = True
        '
        'd_apla
        '
        Me.d_apla.Location = New System.Drawing.Point(133, 301)
        Me.d_apla.Name = "d_apla"
        Me.d_apla.Size = New System.Drawing.Size(39, 20)
        Me.d_apla.TabIndex = 57
        Me.d_apla.Text = "0"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Location = New System.Drawing.Point(12, 304)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(83, 13)
        Me.Label2.TabIndex = 56
        Me.Label2.Text = "Dias Aplazados:"
        '
        'n_plazos
        '
        Me.n_plazos.Location = New System.Drawing.Point(133, 275)
        Me.n_plazos.Name = "n_plazos"
        Me.n_plazos.Size = New System.Drawing.Size(39, 20)
        Me.n_plazos.TabIndex = 59
        Me.n_plazos.Text = "0"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Location = New System.Drawing.Point(12, 278)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(56, 13)
        Me.Label3.TabIndex = 58
        Me.Label3.Text = "Nº Plazos:"
        '
        'i_apla
        '
        Me.i_apla.Location = New System.Drawing.Point(304, 275)
        Me.i_apla.Name = "i_apla"
        Me.i_apla.Size = New System.Drawing.Size(61, 20)
        Me.i_apla.TabIndex = 61
        Me.i_apla.Text = "0"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Location = New System.Drawing.Point(209, 278)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(92, 13)
        Me.Label5.TabIndex = 60
        Me.Label5.Text = "Importe Aplazado:"
        '
        'pag_al_ven
        '
        Me.pag_al_ven.AutoSize = True
        Me.pag_al_ven.BackColor = System.Drawing.Color.Transparent
        Me.pag_al_ven.Location = New System.Drawing.Point(56, 351)
        Me.pag_al_ven.Name = "pag_al_ven"
        Me.pag_al_ven.Size = New System.Drawing.Size(135, 17)
        Me.pag_al_ven.TabIndex = 62
        Me.pag_al_ven.Text = "Pagado al Vencimiento"
        Me.pag_al_ven.UseVisualStyleBackColor = False
        '
        'modificar_formas_De_pago
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(391, 438)
        Me.Controls.Add(Me.pag_al_ven)
        Me.Controls.Add(Me.i_apla)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.n_plazos)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.d_apla)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.fp)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.cod_fp)
        Me.Controls.Add(Me.label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "modificar_formas_De_pago"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "    Modificar Forma de Pago"
        Me.GroupBox1.ResumeLayout(False)
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents fp As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents cod_fp As System.Windows.Forms.TextBox
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents t_apla_2 As System.Windows.Forms.RadioButton
    Friend WithEvents t_apla_1 As System.Windows.Forms.RadioButton
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents r_p_def_2 As System.Windows.Forms.RadioButton
    Friend WithEvents r_p_def_1 As System.Windows.Forms.RadioButton
    Friend WithEvents p_metalico As System.Windows.Forms.CheckBox
    Friend WithEvents d_apla As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents n_plazos As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents i_apla As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents pag_al_ven As System.Windows.Forms.CheckBox
End Class
