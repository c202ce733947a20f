Imports System.Data.OleDb
Imports MySql.Data.MySqlClient

Partial Public Class pantalla_bolsa_2
    Inherits System.Windows.Forms.Form

    Private Sub pantalla_bolsa_KeyDown(sender As Object, e As KeyEventArgs) Handles Me.KeyDown


        Try

            ' Unlike Ctrl+Shift+S, this also stops Timer1 and Timer2, so no reloads or change
            ' checks run while the form is hidden.
            If e.KeyData = (Keys.Control Or Keys.Shift Or Keys.C) Then
                Form1.UPDATE_CONFIGURACION("0", 30)
                Timer1.Enabled = False
                Timer2.Enabled = False
                Timer3.Enabled = False
                My.Settings.en_Crack = "0"

                Form1.UPDATE_CONFIGURACION("0", 31)
                Timer4.Enabled = False
                Timer5.Enabled = False
                StatusStrip1.BackColor = Color.Black
                ToolStripStatusLabel2.ForeColor = Color.White
                FECHA_HORA.ForeColor = Color.White
                seg_crack = 0
                Panel10.Visible = False
                Me.Hide()

            End If
            ' The setting is saved here, so Crack mode is kept after a restart.
            If e.KeyData = (Keys.Control Or Keys.Shift Or Keys.I) Then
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
                ' The end time is now plus the configured seconds, truncated by Int. For example,
                ' a setting of 60 puts hora1 one minute ahead.
                hora1 = Now.AddSeconds(Int(My.Settings.segundos_duracion_crack))
                ' Loads Crack data at once instead of waiting up to ten Timer1 ticks.
                cargar_datos_Crack()

            End If
            If e.KeyData = (Keys.Control Or Keys.Shift Or Keys.S) Then
                My.Settings.en_Crack = "0"

                Form1.UPDATE_CONFIGURACION("0", 31)
                Timer4.Enabled = False
                Timer3.Enabled = True
                Timer5.Enabled = False
                CUENTA = 9
                cabecero_bolsa.Image = configuracion_bolsa.pc1.Image

                StatusStrip1.BackColor = Color.Black
                ToolStripStatusLabel2.ForeColor = Color.White
                FECHA_HORA.ForeColor = Color.White
                Panel10.Visible = False
                seg_crack = 0
                ' With CUENTA at 10 and la_revisando cleared, the next Timer1 tick takes CUENTA to
                ' 11 and reloads normal data right away.
                CUENTA = 10
                la_revisando = False


            End If

            If e.KeyData = (Keys.Control Or Keys.Shift Or Keys.R) Then
                Form1.cmdrestaurar_Valores_bolsa()


            End If
        Catch ex As Exception
            Form1.insertar_notificacion("Error en atajo de teclado pantalla bolsa " + ex.ToString)
        End Try

    End Sub
    Private Sub pantalla_bolsa_Load(sender As Object, e As EventArgs) Handles MyBase.Load


        cabecero_bolsa.Image = configuracion_bolsa.pc1.Image
        numero_imagen = numero_imagen + 1

    End Sub
    ''' <summary>
    ''' The flag is set before loading and cleared if either group fails, so Timer1 calls this again
    ''' on its next tenth tick while Crack mode lasts. Each group has its own Try, so a failure in
    ''' group 1 does not stop group 2.
    ''' </summary>
    Public Sub cargar_datos_Crack()

        DAT_CRACK_CARGADOS = True

        NUM_ARTICULO_CRACK = 1
        Try

            Form1.cargar_datos_CRACK_ART_BOLSA_GRUPO_pantalla_2("1")
        Catch ex As Exception
            DAT_CRACK_CARGADOS = False
            Form1.insertar_notificacion("Error cargando datos crack " + ex.ToString)
        End Try
        Application.DoEvents()
        Try

            Form1.cargar_datos_CRACK_ART_BOLSA_GRUPO_pantalla_2("2")
        Catch ex As Exception
            DAT_CRACK_CARGADOS = False
            Form1.insertar_notificacion("Error cargando datos crack " + ex.ToString)
        End Try
        Application.DoEvents()


    End Sub
    ''' <summary>
    ''' CUENTA counts ticks. It goes from 0 up to 10, triggers one reload and is reset to 0, so data
    ''' is reloaded once every ten ticks.
    ''' </summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        FECHA_HORA.Text = Now()

        CUENTA = CUENTA + 1


        If CUENTA >= 10 And la_revisando = False Then
            If My.Settings.en_Crack <> "1" Then
                Revision_X.Text = Int(Revision_X.Text) + 1
                ' Clearing the flag here makes a later switch to Crack mode through this timer
                ' load Crack data again.
                DAT_CRACK_CARGADOS = False
                ' DoEvents below can run this handler again before it ends, and the flag keeps
                ' such a nested tick from starting a second reload.
                la_revisando = True
                num_articulo = 1
                Try
                    Form1.cargar_datos_ART_BOLSA_GRUPO_pantalla_2("1")
                Catch ex As Exception
                    Form1.insertar_notificacion("Fallo cargando datos ARTICULOS bolsa GR 1 " + ex.ToString)
                End Try

                FECHA_HORA.Text = Now()
                Me.Refresh()
                Application.DoEvents()
                Try
                    Form1.cargar_datos_ART_BOLSA_GRUPO_pantalla_2("2")
                Catch ex As Exception
                    Form1.insertar_notificacion("Fallo cargando datos ARTICULOS bolsa GR 2 " + ex.ToString)
                End Try

                FECHA_HORA.Text = Now()
                Me.Refresh()
                Application.DoEvents()
            Else
                If DAT_CRACK_CARGADOS = False Then
                    Try
                        Call cargar_datos_Crack()
                    Catch ex As Exception
                        Form1.insertar_notificacion("Fallo cargando datos CRACK bolsa  " + ex.ToString)
                    End Try

                End If
            End If
            la_revisando = False

            CUENTA = 0
        End If

    End Sub
    Private Sub gr1_art1_Click(sender As Object, e As EventArgs) Handles gr1_art1.Click

    End Sub

    Private Sub Panel4_Paint(sender As Object, e As PaintEventArgs) Handles Panel4.Paint

    End Sub
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles cabecero_bolsa.Click

    End Sub

    Private Sub gr1_desc_Click(sender As Object, e As EventArgs) Handles gr1_desc.Click

    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick


        Try
            ' The Catch clears revisando so that a failed check does not block the following
            ' ticks.
            If revisando = False And My.Settings.en_Crack <> "1" Then

                Me.revisar_cambios_bolsa()

            End If
        Catch ex As Exception
            revisando = False
            Form1.insertar_notificacion("Fallo revisando cambios bolsa " + ex.ToString)
        End Try


    End Sub

End Class
