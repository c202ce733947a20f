<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Captura_WebCam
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
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.lstDevices = New System.Windows.Forms.ListBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.picCapture = New System.Windows.Forms.PictureBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.picCapture2 = New System.Windows.Forms.PictureBox()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Panel_uno = New System.Windows.Forms.Panel()
        Me.Panel_dos = New System.Windows.Forms.Panel()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.Button11 = New System.Windows.Forms.Button()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Panel_si_dos = New System.Windows.Forms.Panel()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Button12 = New System.Windows.Forms.Button()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label_si_dos_a = New System.Windows.Forms.Label()
        Me.Label_si_dos_b = New System.Windows.Forms.Label()
        CType(Me.picCapture, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.picCapture2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel_uno.SuspendLayout()
        Me.Panel_dos.SuspendLayout()
        Me.Panel_si_dos.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Button4
        '
        Me.Button4.BackColor = System.Drawing.Color.Gainsboro
        Me.Button4.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button4.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button4.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Location = New System.Drawing.Point(1044, 9)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(158, 25)
        Me.Button4.TabIndex = 14
        Me.Button4.Text = "Cancelar"
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.BackColor = System.Drawing.Color.Gainsboro
        Me.Button3.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button3.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button3.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Location = New System.Drawing.Point(8, 413)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(210, 40)
        Me.Button3.TabIndex = 13
        Me.Button3.Text = "Capturar y Guardar"
        Me.Button3.UseVisualStyleBackColor = False
        Me.Button3.Visible = False
        '
        'Button2
        '
        Me.Button2.BackColor = System.Drawing.Color.Gainsboro
        Me.Button2.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button2.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button2.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(144, 182)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(74, 40)
        Me.Button2.TabIndex = 12
        Me.Button2.Text = "Parar"
        Me.Button2.UseVisualStyleBackColor = False
        Me.Button2.Visible = False
        '
        'Button1
        '
        Me.Button1.BackColor = System.Drawing.Color.Gainsboro
        Me.Button1.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button1.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button1.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(8, 182)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(130, 40)
        Me.Button1.TabIndex = 11
        Me.Button1.Text = "Iniciar"
        Me.Button1.UseVisualStyleBackColor = False
        Me.Button1.Visible = False
        '
        'lstDevices
        '
        Me.lstDevices.FormattingEnabled = True
        Me.lstDevices.Location = New System.Drawing.Point(8, 42)
        Me.lstDevices.Name = "lstDevices"
        Me.lstDevices.Size = New System.Drawing.Size(210, 134)
        Me.lstDevices.TabIndex = 9
        Me.lstDevices.Visible = False
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(224, 504)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(10, 13)
        Me.Label2.TabIndex = 16
        Me.Label2.Text = "-"
        Me.Label2.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 7.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.DimGray
        Me.Label1.Location = New System.Drawing.Point(5, 26)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(161, 13)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Lista de dispositivos de WebCam"
        Me.Label1.Visible = False
        '
        'picCapture
        '
        Me.picCapture.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picCapture.Location = New System.Drawing.Point(6, 45)
        Me.picCapture.Name = "picCapture"
        Me.picCapture.Size = New System.Drawing.Size(1200, 700)
        Me.picCapture.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCapture.TabIndex = 10
        Me.picCapture.TabStop = False
        Me.picCapture.Tag = "1"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.ForeColor = System.Drawing.Color.DimGray
        Me.Label3.Location = New System.Drawing.Point(-1, 10)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(225, 13)
        Me.Label3.TabIndex = 18
        Me.Label3.Text = "Seleccionar dispositivo y clic en boton""Iniciar"""
        Me.Label3.Visible = False
        '
        'Button5
        '
        Me.Button5.BackColor = System.Drawing.Color.Gainsboro
        Me.Button5.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button5.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button5.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Location = New System.Drawing.Point(376, 10)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(159, 25)
        Me.Button5.TabIndex = 19
        Me.Button5.Text = "Girar"
        Me.Button5.UseVisualStyleBackColor = False
        '
        'Button6
        '
        Me.Button6.BackColor = System.Drawing.Color.Gainsboro
        Me.Button6.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button6.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button6.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Location = New System.Drawing.Point(153, 9)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(210, 25)
        Me.Button6.TabIndex = 20
        Me.Button6.Text = "Capturar"
        Me.Button6.UseVisualStyleBackColor = False
        '
        'Button7
        '
        Me.Button7.BackColor = System.Drawing.Color.Gainsboro
        Me.Button7.Enabled = False
        Me.Button7.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button7.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button7.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Location = New System.Drawing.Point(4, 5)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(210, 25)
        Me.Button7.TabIndex = 21
        Me.Button7.Text = "Guardar"
        Me.Button7.UseVisualStyleBackColor = False
        '
        'picCapture2
        '
        Me.picCapture2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.picCapture2.Location = New System.Drawing.Point(6, 45)
        Me.picCapture2.Name = "picCapture2"
        Me.picCapture2.Size = New System.Drawing.Size(1200, 700)
        Me.picCapture2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.picCapture2.TabIndex = 22
        Me.picCapture2.TabStop = False
        Me.picCapture2.Tag = "2"
        Me.picCapture2.Visible = False
        '
        'Button8
        '
        Me.Button8.BackColor = System.Drawing.Color.Gainsboro
        Me.Button8.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button8.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button8.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Location = New System.Drawing.Point(2, 10)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(136, 25)
        Me.Button8.TabIndex = 23
        Me.Button8.Text = "Reset"
        Me.Button8.UseVisualStyleBackColor = False
        Me.Button8.Visible = False
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(172, 26)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(75, 23)
        Me.Button9.TabIndex = 24
        Me.Button9.Text = "Button9"
        Me.Button9.UseVisualStyleBackColor = True
        Me.Button9.Visible = False
        '
        'Panel_uno
        '
        Me.Panel_uno.Controls.Add(Me.Button7)
        Me.Panel_uno.Location = New System.Drawing.Point(557, 6)
        Me.Panel_uno.Name = "Panel_uno"
        Me.Panel_uno.Size = New System.Drawing.Size(461, 33)
        Me.Panel_uno.TabIndex = 25
        '
        'Panel_dos
        '
        Me.Panel_dos.Controls.Add(Me.CheckBox1)
        Me.Panel_dos.Controls.Add(Me.Button11)
        Me.Panel_dos.Controls.Add(Me.Button10)
        Me.Panel_dos.Location = New System.Drawing.Point(554, 6)
        Me.Panel_dos.Name = "Panel_dos"
        Me.Panel_dos.Size = New System.Drawing.Size(484, 33)
        Me.Panel_dos.TabIndex = 26
        Me.Panel_dos.Visible = False
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Location = New System.Drawing.Point(6, 9)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(80, 17)
        Me.CheckBox1.TabIndex = 22
        Me.CheckBox1.Text = "Solo 1 cara"
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'Button11
        '
        Me.Button11.BackColor = System.Drawing.Color.Gainsboro
        Me.Button11.Enabled = False
        Me.Button11.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button11.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button11.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button11.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button11.Location = New System.Drawing.Point(291, 3)
        Me.Button11.Name = "Button11"
        Me.Button11.Size = New System.Drawing.Size(190, 25)
        Me.Button11.TabIndex = 21
        Me.Button11.Text = "Guardar Cara 2"
        Me.Button11.UseVisualStyleBackColor = False
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.Gainsboro
        Me.Button10.Enabled = False
        Me.Button10.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button10.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button10.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.Location = New System.Drawing.Point(95, 3)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(190, 25)
        Me.Button10.TabIndex = 20
        Me.Button10.Text = "Guardar Cara 1"
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Panel_si_dos
        '
        Me.Panel_si_dos.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel_si_dos.Controls.Add(Me.Label6)
        Me.Panel_si_dos.Controls.Add(Me.Button12)
        Me.Panel_si_dos.Controls.Add(Me.PictureBox2)
        Me.Panel_si_dos.Controls.Add(Me.PictureBox1)
        Me.Panel_si_dos.Controls.Add(Me.Label5)
        Me.Panel_si_dos.Controls.Add(Me.Label4)
        Me.Panel_si_dos.Location = New System.Drawing.Point(1032, 59)
        Me.Panel_si_dos.Name = "Panel_si_dos"
        Me.Panel_si_dos.Size = New System.Drawing.Size(161, 341)
        Me.Panel_si_dos.TabIndex = 27
        Me.Panel_si_dos.Visible = False
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Black
        Me.Label6.ForeColor = System.Drawing.Color.White
        Me.Label6.Location = New System.Drawing.Point(-1, -1)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(161, 13)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Escaneo de DNI a 2 caras"
        Me.Label6.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Button12
        '
        Me.Button12.BackColor = System.Drawing.Color.Gainsboro
        Me.Button12.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Button12.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button12.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DarkGray
        Me.Button12.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button12.Location = New System.Drawing.Point(4, 306)
        Me.Button12.Name = "Button12"
        Me.Button12.Size = New System.Drawing.Size(151, 25)
        Me.Button12.TabIndex = 15
        Me.Button12.Text = "Guardar y crear PDF"
        Me.Button12.UseVisualStyleBackColor = False
        '
        'PictureBox2
        '
        Me.PictureBox2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox2.Location = New System.Drawing.Point(4, 177)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(151, 113)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 3
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PictureBox1.Location = New System.Drawing.Point(4, 37)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(151, 113)
        Me.PictureBox1.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox1.TabIndex = 2
        Me.PictureBox1.TabStop = False
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(24, 161)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(38, 13)
        Me.Label5.TabIndex = 1
        Me.Label5.Text = "Cara 2"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(24, 21)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(38, 13)
        Me.Label4.TabIndex = 0
        Me.Label4.Text = "Cara 1"
        '
        'Label_si_dos_a
        '
        Me.Label_si_dos_a.AutoSize = True
        Me.Label_si_dos_a.Location = New System.Drawing.Point(794, 42)
        Me.Label_si_dos_a.Name = "Label_si_dos_a"
        Me.Label_si_dos_a.Size = New System.Drawing.Size(10, 13)
        Me.Label_si_dos_a.TabIndex = 28
        Me.Label_si_dos_a.Text = "-"
        Me.Label_si_dos_a.Visible = False
        '
        'Label_si_dos_b
        '
        Me.Label_si_dos_b.AutoSize = True
        Me.Label_si_dos_b.Location = New System.Drawing.Point(794, 59)
        Me.Label_si_dos_b.Name = "Label_si_dos_b"
        Me.Label_si_dos_b.Size = New System.Drawing.Size(10, 13)
        Me.Label_si_dos_b.TabIndex = 29
        Me.Label_si_dos_b.Text = "-"
        Me.Label_si_dos_b.Visible = False
        '
        'Captura_WebCam
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1218, 757)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Panel_dos)
        Me.Controls.Add(Me.Label_si_dos_b)
        Me.Controls.Add(Me.Label_si_dos_a)
        Me.Controls.Add(Me.Panel_si_dos)
        Me.Controls.Add(Me.Panel_uno)
        Me.Controls.Add(Me.picCapture2)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.picCapture)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.lstDevices)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Location = New System.Drawing.Point(300, 0)
        Me.Name = "Captura_WebCam"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "     Captura_WebCam"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.picCapture, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.picCapture2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel_uno.ResumeLayout(False)
        Me.Panel_dos.ResumeLayout(False)
        Me.Panel_dos.PerformLayout()
        Me.Panel_si_dos.ResumeLayout(False)
        Me.Panel_si_dos.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents lstDevices As System.Windows.Forms.ListBox
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents picCapture As System.Windows.Forms.PictureBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents picCapture2 As System.Windows.Forms.PictureBox
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents Panel_uno As System.Windows.Forms.Panel
    Friend WithEvents Panel_dos As System.Windows.Forms.Panel
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents Button10 As System.Windows.Forms.Button
    Friend WithEvents Panel_si_dos As System.Windows.Forms.Panel
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label_si_dos_a As System.Windows.Forms.Label
    Friend WithEvents Label_si_dos_b As System.Windows.Forms.Label
    Friend WithEvents Button12 As System.Windows.Forms.Button
    Friend WithEvents CheckBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
End Class
