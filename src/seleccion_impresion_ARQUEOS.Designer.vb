<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class seleccion_impresion_ARQUEOS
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
        Me.sesion_arqueo = New System.Windows.Forms.TextBox()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.desv = New System.Windows.Forms.TextBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.checkbox1 = New System.Windows.Forms.RadioButton()
        Me.checkbox2 = New System.Windows.Forms.RadioButton()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.id_Arq = New System.Windows.Forms.TextBox()
        Me.ellocal_ = New System.Windows.Forms.TextBox()
        Me.latpv_ = New System.Windows.Forms.TextBox()
        Me.CheckBox3 = New System.Windows.Forms.CheckBox()
        Me.desc_local = New System.Windows.Forms.TextBox()
        Me.SuspendLayout()
        '
        'sesion_arqueo
        '
        Me.sesion_arqueo.Location = New System.Drawing.Point(267, 29)
        Me.sesion_arqueo.Name = "sesion_arqueo"
        Me.sesion_arqueo.Size = New System.Drawing.Size(29, 20)
        Me.sesion_arqueo.TabIndex = 58
        Me.sesion_arqueo.Text = "0"
        Me.sesion_arqueo.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.BackColor = System.Drawing.Color.Transparent
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Black
        Me.Label7.Location = New System.Drawing.Point(396, 53)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(15, 13)
        Me.Label7.TabIndex = 57
        Me.Label7.Text = "%"
        Me.Label7.Visible = False
        '
        'desv
        '
        Me.desv.Location = New System.Drawing.Point(364, 50)
        Me.desv.Name = "desv"
        Me.desv.Size = New System.Drawing.Size(29, 20)
        Me.desv.TabIndex = 56
        Me.desv.Text = "0"
        Me.desv.Visible = False
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gainsboro
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Location = New System.Drawing.Point(36, 95)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(348, 32)
        Me.Button4.TabIndex = 55
        Me.Button4.Text = "Reimprimir Arqueo(s)"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'checkbox1
        '
        Me.checkbox1.AutoSize = True
        Me.checkbox1.BackColor = System.Drawing.Color.Transparent
        Me.checkbox1.Checked = True
        Me.checkbox1.Location = New System.Drawing.Point(11, 7)
        Me.checkbox1.Name = "checkbox1"
        Me.checkbox1.Size = New System.Drawing.Size(165, 17)
        Me.checkbox1.TabIndex = 60
        Me.checkbox1.TabStop = True
        Me.checkbox1.Text = "Reimprimir todos los de la lista"
        Me.checkbox1.UseVisualStyleBackColor = False
        '
        'checkbox2
        '
        Me.checkbox2.AutoSize = True
        Me.checkbox2.BackColor = System.Drawing.Color.Transparent
        Me.checkbox2.Location = New System.Drawing.Point(11, 30)
        Me.checkbox2.Name = "checkbox2"
        Me.checkbox2.Size = New System.Drawing.Size(159, 17)
        Me.checkbox2.TabIndex = 61
        Me.checkbox2.Text = "Reimprimir  el Arqueo con ID"
        Me.checkbox2.UseVisualStyleBackColor = False
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.Transparent
        Me.Panel1.Location = New System.Drawing.Point(383, 5)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(34, 31)
        Me.Panel1.TabIndex = 62
        '
        'id_Arq
        '
        Me.id_Arq.Location = New System.Drawing.Point(174, 29)
        Me.id_Arq.Name = "id_Arq"
        Me.id_Arq.Size = New System.Drawing.Size(29, 20)
        Me.id_Arq.TabIndex = 63
        Me.id_Arq.Text = "0"
        '
        'ellocal_
        '
        Me.ellocal_.Location = New System.Drawing.Point(174, 49)
        Me.ellocal_.Name = "ellocal_"
        Me.ellocal_.Size = New System.Drawing.Size(29, 20)
        Me.ellocal_.TabIndex = 65
        Me.ellocal_.Text = "0"
        Me.ellocal_.Visible = False
        '
        'latpv_
        '
        Me.latpv_.Location = New System.Drawing.Point(267, 49)
        Me.latpv_.Name = "latpv_"
        Me.latpv_.Size = New System.Drawing.Size(29, 20)
        Me.latpv_.TabIndex = 64
        Me.latpv_.Text = "0"
        Me.latpv_.Visible = False
        '
        'CheckBox3
        '
        Me.CheckBox3.AutoSize = True
        Me.CheckBox3.Location = New System.Drawing.Point(43, 69)
        Me.CheckBox3.Name = "CheckBox3"
        Me.CheckBox3.Size = New System.Drawing.Size(160, 17)
        Me.CheckBox3.TabIndex = 66
        Me.CheckBox3.Text = "No reimprimir tramos horarios"
        Me.CheckBox3.UseVisualStyleBackColor = True
        '
        'desc_local
        '
        Me.desc_local.Location = New System.Drawing.Point(302, 69)
        Me.desc_local.Name = "desc_local"
        Me.desc_local.Size = New System.Drawing.Size(29, 20)
        Me.desc_local.TabIndex = 67
        Me.desc_local.Text = "0"
        Me.desc_local.Visible = False
        '
        'seleccion_impresion_ARQUEOS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(418, 138)
        Me.Controls.Add(Me.desc_local)
        Me.Controls.Add(Me.CheckBox3)
        Me.Controls.Add(Me.ellocal_)
        Me.Controls.Add(Me.latpv_)
        Me.Controls.Add(Me.id_Arq)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.checkbox2)
        Me.Controls.Add(Me.checkbox1)
        Me.Controls.Add(Me.sesion_arqueo)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.desv)
        Me.Controls.Add(Me.Button4)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedToolWindow
        Me.Name = "seleccion_impresion_ARQUEOS"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "     Seleccion de Reimpresion Arqueos"
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents sesion_arqueo As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents desv As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents checkbox1 As System.Windows.Forms.RadioButton
    Friend WithEvents checkbox2 As System.Windows.Forms.RadioButton
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents id_Arq As System.Windows.Forms.TextBox
    Friend WithEvents ellocal_ As System.Windows.Forms.TextBox
    Friend WithEvents latpv_ As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents desc_local As System.Windows.Forms.TextBox
End Class
