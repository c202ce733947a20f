Partial Class pantalla_bolsa_2
    Inherits System.Windows.Forms.Form

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart6()

        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(pantalla_bolsa_2))
        su_38.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        su_38.TabIndex = 76
        su_38.TabStop = False
        su_38.Visible = False
        su_37.Image = CType(resources.GetObject("su_37.Image"), System.Drawing.Image)
        su_37.Location = New System.Drawing.Point(315, 274)
        su_37.Name = "su_37"
        su_37.Size = New System.Drawing.Size(18, 14)
        su_37.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        su_37.TabIndex = 75
        su_37.TabStop = False
        su_37.Visible = False
        su_36.Image = CType(resources.GetObject("su_36.Image"), System.Drawing.Image)
        su_36.Location = New System.Drawing.Point(315, 232)
        su_36.Name = "su_36"
        su_36.Size = New System.Drawing.Size(18, 14)
        su_36.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        su_36.TabIndex = 74
        su_36.TabStop = False
        su_36.Visible = False
        su_35.Image = CType(resources.GetObject("su_35.Image"), System.Drawing.Image)
        su_35.Location = New System.Drawing.Point(315, 190)
        su_35.Name = "su_35"
        su_35.Size = New System.Drawing.Size(18, 14)
        su_35.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        su_35.TabIndex = 73
        su_35.TabStop = False
        su_35.Visible = False
        su_34.Image = CType(resources.GetObject("su_34.Image"), System.Drawing.Image)
        su_34.Location = New System.Drawing.Point(315, 147)
        su_34.Name = "su_34"
        su_34.Size = New System.Drawing.Size(18, 14)
        su_34.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        su_34.TabIndex = 72
        su_34.TabStop = False
        su_34.Visible = False
        su_33.Image = CType(resources.GetObject("su_33.Image"), System.Drawing.Image)
        su_33.Location = New System.Drawing.Point(315, 105)
        su_33.Name = "su_33"
        su_33.Size = New System.Drawing.Size(18, 14)
        su_33.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        su_33.TabIndex = 71
        su_33.TabStop = False
        su_33.Visible = False
        su_32.AccessibleName = "bj_2"
        su_32.Image = CType(resources.GetObject("su_32.Image"), System.Drawing.Image)
        su_32.Location = New System.Drawing.Point(315, 62)
        su_32.Name = "su_32"
        su_32.Size = New System.Drawing.Size(18, 14)
        su_32.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        su_32.TabIndex = 70
        su_32.TabStop = False
        su_32.Visible = False
        su_31.Image = CType(resources.GetObject("su_31.Image"), System.Drawing.Image)
        su_31.Location = New System.Drawing.Point(315, 21)
        su_31.Name = "su_31"
        su_31.Size = New System.Drawing.Size(18, 14)
        su_31.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        su_31.TabIndex = 69
        su_31.TabStop = False
        su_31.Visible = False
        su_45.Image = CType(resources.GetObject("su_45.Image"), System.Drawing.Image)
        su_45.Location = New System.Drawing.Point(315, 610)
        su_45.Name = "su_45"
        su_45.Size = New System.Drawing.Size(18, 14)
        su_45.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        su_45.TabIndex = 83
        su_45.TabStop = False
        su_45.Visible = False
        su_44.Image = CType(resources.GetObject("su_44.Image"), System.Drawing.Image)
        su_44.Location = New System.Drawing.Point(315, 568)
        su_44.Name = "su_44"
        su_44.Size = New System.Drawing.Size(18, 14)
        su_44.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        su_44.TabIndex = 82
        su_44.TabStop = False
        su_44.Visible = False
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1028, 768)
        Me.Controls.Add(Panel10)
        Me.Controls.Add(Panel1)
        Me.Controls.Add(Panel11)
        Me.Controls.Add(Panel7)
        Me.Controls.Add(Panel9)
        Me.Controls.Add(gr8_imp_sumar)
        Me.Controls.Add(gr7_imp_sumar)
        Me.Controls.Add(gr8_desc)
        Me.Controls.Add(gr6_imp_sumar)
        Me.Controls.Add(gr7_desc)
        Me.Controls.Add(gr5_imp_sumar)
        Me.Controls.Add(gr6_desc)
        Me.Controls.Add(gr4_imp_sumar)
        Me.Controls.Add(gr5_desc)
        Me.Controls.Add(gr3_imp_sumar)
        Me.Controls.Add(gr4_desc)
        Me.Controls.Add(gr2_imp_sumar)
        Me.Controls.Add(gr3_desc)
        Me.Controls.Add(gr8_imagen)
        Me.Controls.Add(Panel8)
        Me.Controls.Add(gr2_desc)
        Me.Controls.Add(gr7_imagen)
        Me.Controls.Add(Panel5)
        Me.Controls.Add(gr6_imagen)
        Me.Controls.Add(Panel6)
        Me.Controls.Add(gr5_imagen)
        Me.Controls.Add(cabecero_bolsa)
        Me.Controls.Add(StatusStrip1)
        Me.Controls.Add(gr4_imagen)
        Me.Controls.Add(Label1)
        Me.Controls.Add(Panel2)
        Me.Controls.Add(gr3_imagen)
        Me.Controls.Add(gr1_imp_sumar)
        Me.Controls.Add(Panel3)
        Me.Controls.Add(gr2_imagen)
        Me.Controls.Add(gr1_desc)
        Me.Controls.Add(Panel4)
        Me.Controls.Add(gr1_imagen)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "pantalla_bolsa_2"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pantalla_bolsa_2"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.Panel8.ResumeLayout(False)
        CType(Me.gr5_imagen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gr7_imagen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel5.ResumeLayout(False)
        CType(Me.gr8_imagen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        CType(Me.gr6_imagen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.cabecero_bolsa, System.ComponentModel.ISupportInitialize).EndInit()
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        CType(Me.gr2_imagen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel3.ResumeLayout(False)
        CType(Me.gr3_imagen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        CType(Me.bj_15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_13, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_12, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_11, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_10, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_9, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_8, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_7, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_6, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_5, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_4, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_3, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_15, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_14, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gr1_imagen, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.gr4_imagen, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel4.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        CType(Me.bj_30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_29, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_28, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_27, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_26, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_25, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_24, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_23, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_22, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_21, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_20, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_19, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_18, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_17, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_16, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_30, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_29, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel11.ResumeLayout(False)
        CType(Me.bj_45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_44, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.bj_31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_43, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_42, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_41, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_40, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_39, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_38, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_37, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_36, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_35, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_34, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_33, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_32, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_31, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_45, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.su_44, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
