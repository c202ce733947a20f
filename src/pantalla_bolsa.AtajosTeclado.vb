' Handles keyboard shortcuts on the stock display form that turn crack mode on or off, hide the
' form, or restore values. Each branch sets the shared en_Crack flag in My.Settings and through
' Form1.UPDATE_CONFIGURACION, switches timers, and recolors the status strip.
Partial Public Class pantalla_bolsa
    Inherits System.Windows.Forms.Form

    Private Sub pantalla_bolsa_KeyDown(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        ' The empty Catch swallows any exception, so a failing step skips the rest of that branch
        ' without closing the form.
        Try
            ' KeyData must match exactly, so pressing Alt as well matches no branch. Ctrl+Shift+C
            ' stops all five timers before hiding the form.
            If (e.KeyData = (Keys.Control Or Keys.Shift Or Keys.C)) Then
                Form1.UPDATE_CONFIGURACION("0", 30)
                Timer1.Enabled = False
                Timer2.Enabled = False
                Timer3.Enabled = False
                My.Settings.en_Crack = "0"
                Form1.UPDATE_CONFIGURACION("0", 31)
                Timer4.Enabled = False
                Timer5.Enabled = False
                StatusStrip1.BackColor = Color.White
                ToolStripStatusLabel2.ForeColor = Color.Black
                FECHA_HORA.ForeColor = Color.Black
                seg_crack = 0
                Panel10.Visible = False
                Me.Hide()
            End If

            If (e.KeyData = (Keys.Control Or Keys.Shift Or Keys.I)) Then
                My.Settings.en_Crack = "1"
                My.Settings.Save()
                Form1.UPDATE_CONFIGURACION("1", 31)
                numero_imagen_crack = 0

                Timer4.Enabled = True
                Timer3.Enabled = False
                Timer5.Enabled = True

                StatusStrip1.BackColor = Color.Red
                ToolStripStatusLabel2.ForeColor = Color.White
                FECHA_HORA.ForeColor = Color.White
                Form1.reproducir_Audio(configuracion_bolsa.audio_Crack.Text)
                ' Int drops any fraction of the setting, so a setting of 60 puts hora1 one minute
                ' from now.
                hora1 = Now.AddSeconds(Int(My.Settings.segundos_duracion_crack))
                cargar_datos_Crack()
            End If
            ' Unlike Ctrl+Shift+C, this keeps the form visible, turns Timer3 back on and restores
            ' the normal header image.
            If (e.KeyData = (Keys.Control Or Keys.Shift Or Keys.S)) Then
                My.Settings.en_Crack = "0"
                Form1.UPDATE_CONFIGURACION("0", 31)
                Timer4.Enabled = False
                Timer3.Enabled = True
                Timer5.Enabled = False
                CUENTA = 9
                cabecero_bolsa.Image = configuracion_bolsa.pc1.Image
                StatusStrip1.BackColor = Color.White
                ToolStripStatusLabel2.ForeColor = Color.Black
                FECHA_HORA.ForeColor = Color.Black
                Panel10.Visible = False
                seg_crack = 0
            End If

            If (e.KeyData = (Keys.Control Or Keys.Shift Or Keys.R)) Then
                Form1.cmdrestaurar_Valores_bolsa()

            End If
        Catch

        End Try
    End Sub

    Private Sub pantalla_bolsa_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        cabecero_bolsa.Image = configuracion_bolsa.pc1.Image
        numero_imagen = numero_imagen + 1
    End Sub


End Class
