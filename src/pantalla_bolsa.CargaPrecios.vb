' Keeps a price screen current by refreshing eight numbered article groups through Form1's
' loaders. Each group is loaded in turn, with the clock label updated and the UI pumped between
' groups. Timer1_Tick runs a refresh on every tenth tick, while Timer2_Tick calls
' revisar_cambios_bolsa. The en_Crack setting switches between two modes. When it is not "1", each
' group uses the normal or the CRACK loader according to whether its c_g_N control is visible.
' When it is "1", cargar_datos_Crack loads all groups through the CRACK loader until a full pass
' succeeds, and DAT_CRACK_CARGADOS records whether that has happened.
Partial Public Class pantalla_bolsa
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads CRACK data for groups "1" to "8" in order, each inside its own Try so that one failing
    ''' group does not stop the rest. Any failure clears the flag, so the flag ends up True only
    ''' when all eight loads succeed.
    ''' </summary>
    Public Sub cargar_datos_Crack()
        ' Set before any load so that a single failure below can clear it. While it stays False,
        ' Timer1_Tick calls this method again on its next ten-tick cycle.
        DAT_CRACK_CARGADOS = True
        Try

            Form1.cargar_datos_CRACK_ART_BOLSA_GRUPO("1")
        Catch ex As Exception
            DAT_CRACK_CARGADOS = False
            Form1.insertar_notificacion("Error cargando datos crack " + ex.ToString)
        End Try
        ' Pumps pending window messages between groups so the form keeps repainting during a long
        ' load. Timer ticks can also be handled here.
        Application.DoEvents()
        Try

            Form1.cargar_datos_CRACK_ART_BOLSA_GRUPO("2")
        Catch ex As Exception
            DAT_CRACK_CARGADOS = False
            Form1.insertar_notificacion("Error cargando datos crack " + ex.ToString)
        End Try
        Application.DoEvents()
        Try

            Form1.cargar_datos_CRACK_ART_BOLSA_GRUPO("3")
        Catch ex As Exception
            DAT_CRACK_CARGADOS = False
            Form1.insertar_notificacion("Error cargando datos crack " + ex.ToString)
        End Try
        Application.DoEvents()
        Try

            Form1.cargar_datos_CRACK_ART_BOLSA_GRUPO("4")
        Catch ex As Exception
            DAT_CRACK_CARGADOS = False
            Form1.insertar_notificacion("Error cargando datos crack " + ex.ToString)
        End Try
        Application.DoEvents()
        Try

            Form1.cargar_datos_CRACK_ART_BOLSA_GRUPO("5")
        Catch ex As Exception
            DAT_CRACK_CARGADOS = False
            Form1.insertar_notificacion("Error cargando datos crack " + ex.ToString)
        End Try
        Application.DoEvents()
        Try

            Form1.cargar_datos_CRACK_ART_BOLSA_GRUPO("6")
        Catch ex As Exception
            DAT_CRACK_CARGADOS = False
            Form1.insertar_notificacion("Error cargando datos crack " + ex.ToString)
        End Try
        Application.DoEvents()
        Try

            Form1.cargar_datos_CRACK_ART_BOLSA_GRUPO("7")
        Catch ex As Exception
            DAT_CRACK_CARGADOS = False
            Form1.insertar_notificacion("Error cargando datos crack " + ex.ToString)
        End Try
        Application.DoEvents()
        Try

            ' The last group is not followed by DoEvents, because nothing else is loaded after it.
            Form1.cargar_datos_CRACK_ART_BOLSA_GRUPO("8")
        Catch ex As Exception
            DAT_CRACK_CARGADOS = False
            Form1.insertar_notificacion("Error cargando datos crack " + ex.ToString)
        End Try


    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        FECHA_HORA.Text = Now
        ' Work starts once CUENTA reaches 10 and is then reset to 0, so a refresh happens once
        ' every ten ticks. The test uses >= rather than =. If la_revisando is still True, CUENTA
        ' keeps rising, and the refresh starts on the first tick after the flag clears.
        CUENTA = CUENTA + 1
        If CUENTA >= 10 And la_revisando = False Then
            If My.Settings.en_Crack <> "1" Then
                ' Clearing the flag in normal mode means a later switch of en_Crack to "1"
                ' triggers a fresh full CRACK load.
                DAT_CRACK_CARGADOS = False
                ' Marks a refresh as running. The DoEvents calls below can deliver another tick,
                ' and this flag stops that tick from starting a second pass. It is cleared only
                ' after group 8.
                la_revisando = True
                Try

                    ' The visibility of the group's c_g_N control picks the loader: hidden uses
                    ' the normal loader and visible uses the CRACK loader. The same pattern
                    ' repeats for groups 2 to 8.
                    If c_g_1.Visible = False Then
                        Form1.cargar_datos_ART_BOLSA_GRUPO("1")
                    Else
                        Form1.cargar_datos_CRACK_ART_BOLSA_GRUPO("1")
                    End If
                Catch ex As Exception
                    ' The failure is logged with the group number and full exception text, and the
                    ' loop continues with the next group.
                    Form1.insertar_notificacion("Fallo cargando datos ARTICULOS bolsa GR 1 " + ex.ToString)
                End Try
                FECHA_HORA.Text = Now
                ' Forces an immediate repaint so the new group data and time show before the next
                ' group loads.
                Me.Refresh()
                Application.DoEvents()
                Try

                    If c_g_2.Visible = False Then
                        Form1.cargar_datos_ART_BOLSA_GRUPO("2")
                    Else
                        Form1.cargar_datos_CRACK_ART_BOLSA_GRUPO("2")
                    End If
                Catch ex As Exception
                    Form1.insertar_notificacion("Fallo cargando datos ARTICULOS bolsa GR 2 " + ex.ToString)
                End Try
                FECHA_HORA.Text = Now
                Me.Refresh()
                Application.DoEvents()
                Try

                    If c_g_3.Visible = False Then
                        Form1.cargar_datos_ART_BOLSA_GRUPO("3")
                    Else
                        Form1.cargar_datos_CRACK_ART_BOLSA_GRUPO("3")
                    End If
                Catch ex As Exception
                    Form1.insertar_notificacion("Fallo cargando datos ARTICULOS bolsa GR 3 " + ex.ToString)
                End Try
                FECHA_HORA.Text = Now
                Me.Refresh()
                Application.DoEvents()
                Try

                    If c_g_4.Visible = False Then
                        Form1.cargar_datos_ART_BOLSA_GRUPO("4")
                    Else
                        Form1.cargar_datos_CRACK_ART_BOLSA_GRUPO("4")
                    End If
                Catch ex As Exception
                    Form1.insertar_notificacion("Fallo cargando datos ARTICULOS bolsa GR 4 " + ex.ToString)
                End Try
                FECHA_HORA.Text = Now
                Me.Refresh()
                Application.DoEvents()
                Try

                    If c_g_5.Visible = False Then
                        Form1.cargar_datos_ART_BOLSA_GRUPO("5")
                    Else
                        Form1.cargar_datos_CRACK_ART_BOLSA_GRUPO("5")
                    End If
                Catch ex As Exception
                    Form1.insertar_notificacion("Fallo cargando datos ARTICULOS bolsa GR 5 " + ex.ToString)
                End Try
                FECHA_HORA.Text = Now
                Me.Refresh()
                Application.DoEvents()
                Try

                    If c_g_6.Visible = False Then
                        Form1.cargar_datos_ART_BOLSA_GRUPO("6")
                    Else
                        Form1.cargar_datos_CRACK_ART_BOLSA_GRUPO("6")
                    End If
                Catch ex As Exception
                    Form1.insertar_notificacion("Fallo cargando datos ARTICULOS bolsa GR 6 " + ex.ToString)
                End Try
                FECHA_HORA.Text = Now
                Me.Refresh()
                Application.DoEvents()
                Try

                    If c_g_7.Visible = False Then
                        Form1.cargar_datos_ART_BOLSA_GRUPO("7")
                    Else
                        Form1.cargar_datos_CRACK_ART_BOLSA_GRUPO("7")
                    End If
                Catch ex As Exception
                    Form1.insertar_notificacion("Fallo cargando datos ARTICULOS bolsa GR 7 " + ex.ToString)
                End Try
                FECHA_HORA.Text = Now
                Me.Refresh()
                Application.DoEvents()
                Try
                    If c_g_8.Visible = False Then
                        Form1.cargar_datos_ART_BOLSA_GRUPO("8")
                    Else
                        Form1.cargar_datos_CRACK_ART_BOLSA_GRUPO("8")
                    End If
                Catch ex As Exception
                    Form1.insertar_notificacion("Fallo cargando datos ARTICULOS bolsa GR 8 " + ex.ToString)
                End Try
                FECHA_HORA.Text = Now
                Me.Refresh()
                Application.DoEvents()
                ' Reached after all eight steps, because each load has its own handler.
                la_revisando = False
            Else
                ' In CRACK mode, the load runs only until one full pass succeeds. After that,
                ' ticks do nothing except count.
                If DAT_CRACK_CARGADOS = False Then
                    Try
                        cargar_datos_Crack()
                    Catch ex As Exception
                        Form1.insertar_notificacion("Fallo cargando datos CRACK bolsa  " + ex.ToString)
                    End Try
                End If
            End If
            ' Reset in both branches, so the next cycle again waits ten ticks.
            CUENTA = 0
        End If


    End Sub

    Private Sub gr1_art1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gr1_art1.Click

    End Sub

    Private Sub Panel4_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel4.Paint

    End Sub
    ''' <summary>
    ''' Wired to cabecero_bolsa.Click despite its name, and left empty.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cabecero_bolsa.Click

    End Sub

    Private Sub gr1_desc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles gr1_desc.Click
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        Try
            ' Skips the check while a previous one is flagged as running, and skips it entirely in
            ' CRACK mode.
            If revisando = False And My.Settings.en_Crack <> "1" Then
                revisar_cambios_bolsa()
            End If
        Catch ex As Exception
            ' Clears the running flag after an exception so the next Timer2 tick can try again.
            revisando = False
            Form1.insertar_notificacion("Fallo revisando cambios bolsa " + ex.ToString)
        End Try


    End Sub
End Class
