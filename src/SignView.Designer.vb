<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class SignView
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
        Me.GroupBoxExtraData = New System.Windows.Forms.GroupBox()
        Me.LabelKey = New System.Windows.Forms.Label()
        Me.LabelHash2 = New System.Windows.Forms.Label()
        Me.LabelTimestamp = New System.Windows.Forms.Label()
        Me.LabelHash1 = New System.Windows.Forms.Label()
        Me.LabelSerial = New System.Windows.Forms.Label()
        Me.LabelFirmware = New System.Windows.Forms.Label()
        Me.AxSignDraw1 = New AxSIGNVIEWLib.AxSignDraw()
        Me.GroupBoxExtraData.SuspendLayout()
        CType(Me.AxSignDraw1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'GroupBoxExtraData
        '
        Me.GroupBoxExtraData.Controls.Add(Me.LabelKey)
        Me.GroupBoxExtraData.Controls.Add(Me.LabelHash2)
        Me.GroupBoxExtraData.Controls.Add(Me.LabelTimestamp)
        Me.GroupBoxExtraData.Controls.Add(Me.LabelHash1)
        Me.GroupBoxExtraData.Controls.Add(Me.LabelSerial)
        Me.GroupBoxExtraData.Controls.Add(Me.LabelFirmware)
        Me.GroupBoxExtraData.Location = New System.Drawing.Point(62, 167)
        Me.GroupBoxExtraData.Name = "GroupBoxExtraData"
        Me.GroupBoxExtraData.Size = New System.Drawing.Size(530, 124)
        Me.GroupBoxExtraData.TabIndex = 9
        Me.GroupBoxExtraData.TabStop = False
        Me.GroupBoxExtraData.Text = "Extra Data"
        '
        'LabelKey
        '
        Me.LabelKey.AutoSize = True
        Me.LabelKey.Location = New System.Drawing.Point(218, 16)
        Me.LabelKey.Name = "LabelKey"
        Me.LabelKey.Size = New System.Drawing.Size(66, 13)
        Me.LabelKey.TabIndex = 3
        Me.LabelKey.Text = "Signing Key:"
        '
        'LabelHash2
        '
        Me.LabelHash2.Location = New System.Drawing.Point(6, 80)
        Me.LabelHash2.Name = "LabelHash2"
        Me.LabelHash2.Size = New System.Drawing.Size(518, 32)
        Me.LabelHash2.TabIndex = 6
        Me.LabelHash2.Text = "Hash 2:"
        '
        'LabelTimestamp
        '
        Me.LabelTimestamp.AutoSize = True
        Me.LabelTimestamp.Location = New System.Drawing.Point(6, 16)
        Me.LabelTimestamp.Name = "LabelTimestamp"
        Me.LabelTimestamp.Size = New System.Drawing.Size(61, 13)
        Me.LabelTimestamp.TabIndex = 1
        Me.LabelTimestamp.Text = "Timestamp:"
        '
        'LabelHash1
        '
        Me.LabelHash1.Location = New System.Drawing.Point(6, 48)
        Me.LabelHash1.Name = "LabelHash1"
        Me.LabelHash1.Size = New System.Drawing.Size(518, 32)
        Me.LabelHash1.TabIndex = 5
        Me.LabelHash1.Text = "Hash 1:"
        '
        'LabelSerial
        '
        Me.LabelSerial.AutoSize = True
        Me.LabelSerial.Location = New System.Drawing.Point(6, 32)
        Me.LabelSerial.Name = "LabelSerial"
        Me.LabelSerial.Size = New System.Drawing.Size(58, 13)
        Me.LabelSerial.TabIndex = 2
        Me.LabelSerial.Text = "Pad Serial:"
        '
        'LabelFirmware
        '
        Me.LabelFirmware.AutoSize = True
        Me.LabelFirmware.Location = New System.Drawing.Point(218, 32)
        Me.LabelFirmware.Name = "LabelFirmware"
        Me.LabelFirmware.Size = New System.Drawing.Size(74, 13)
        Me.LabelFirmware.TabIndex = 4
        Me.LabelFirmware.Text = "Pad Firmware:"
        '
        'AxSignDraw1
        '
        Me.AxSignDraw1.Enabled = True
        Me.AxSignDraw1.Location = New System.Drawing.Point(0, 0)
        Me.AxSignDraw1.Name = "AxSignDraw1"
        Me.AxSignDraw1.TabIndex = 0
        '
        'SignView
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(654, 459)
        Me.Controls.Add(Me.AxSignDraw1)
        Me.Controls.Add(Me.GroupBoxExtraData)
        Me.Name = "SignView"
        Me.Text = "SignView"
        Me.GroupBoxExtraData.ResumeLayout(False)
        Me.GroupBoxExtraData.PerformLayout()
        CType(Me.AxSignDraw1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Private WithEvents GroupBoxExtraData As System.Windows.Forms.GroupBox
    Private WithEvents LabelKey As System.Windows.Forms.Label
    Private WithEvents LabelHash2 As System.Windows.Forms.Label
    Private WithEvents LabelTimestamp As System.Windows.Forms.Label
    Private WithEvents LabelHash1 As System.Windows.Forms.Label
    Private WithEvents LabelSerial As System.Windows.Forms.Label
    Private WithEvents LabelFirmware As System.Windows.Forms.Label
    Friend WithEvents AxSignDraw1 As AxSIGNVIEWLib.AxSignDraw
End Class
