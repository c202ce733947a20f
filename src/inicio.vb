''' <summary>
''' Startup splash form that steps a progress bar through five timed loading stages and then hides
''' itself. Each Timer1 tick raises the counter T by one and picks that stage's status text for
''' Label8, in the language chosen by My.Settings.idioma. The fourth stage opens the borrar_img_temp
''' form, runs its borrar_img_tem routine and hides it again. Once T has reached 6, the next tick
''' hides this form and stops the timer.
''' </summary>
Public Class inicio
  
    Private Sub version_Click(ByVal sender As Object, ByVal e As EventArgs) Handles version.Click

    End Sub
 
    Private Sub Label1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label1.Click

    End Sub

  
    Private Sub inicio_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' A maximum of 100 matches the value set by the fifth stage, so the last stage fills the
        ' bar; every stage value stays within 0 to 100.
        ProgressBar1.Maximum = 100
    End Sub

    ''' <summary>
    ''' Tick counter that starts at 0 as a field default and is shared across ticks; it only grows,
    ''' so each stage runs once.
    ''' </summary>
    Dim T As Integer
    Private Sub Timer1_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer1.Tick

        ' Trace: ticks 1 to 5 show stages 1 to 5. Tick 6 raises T to 6 but matches no stage, so
        ' nothing changes. Only tick 7 hides the form and disables the timer.
        If T = 6 Then
            Me.Hide()
            Timer1.Enabled = False
        Else
            With ProgressBar1
                T = T + 1

                ' The setting is compared as a string: "1" for Spanish, "2" for French. Any other
                ' value, including an unset one, falls to Case Else, which shows Spanish text with
                ' the French branch's bar values (25, 50, 65).
                Select Case My.Settings.idioma
                    Case "1" ' Español
                        Select Case T
                            Case 1
                                Label8.Text = ("Cargando base de datos")
                                .Value = 15
                            Case 2
                                Label8.Text = "Cargando CONFIGURACION"
                                .Value = 30
                            Case 3
                                Label8.Text = "Cargando D-TPV"
                                .Value = 55
                            Case 4
                                Label8.Text = "Eliminando Imagenes Temporales ..."
                                ' The cleanup runs synchronously inside the tick, so the bar does
                                ' not move until borrar_img_tem returns. Any exception from hiding
                                ' the form is discarded so the splash sequence continues.
                                borrar_img_temp.Show()
                                borrar_img_temp.borrar_img_tem()
                                Try
                                    borrar_img_temp.Hide()
                                Catch ex As Exception

                                End Try

                                .Value = 70
                            ' The final stage sets the bar to its maximum. The next tick changes
                            ' nothing, and the one after that hides the form.
                            Case 5
                                Label8.Text = "Iniciando Aplicacion"
                                .Value = 100
                        End Select
                    Case "2" ' Francés
                        Select Case T
                            Case 1
                                Label8.Text = ("base de données en cours de chargement")
                                .Value = 25
                            Case 2
                                Label8.Text = "Paramètres Chargement"
                                .Value = 50
                            Case 3
                                Label8.Text = "Chargement D-TPV"
                                .Value = 65
                            Case 4
                                Label8.Text = ("Images temporelles éliminés ...")
                                borrar_img_temp.Show()
                                borrar_img_temp.borrar_img_tem()
                                Try
                                    borrar_img_temp.Hide()
                                Catch ex As Exception

                                End Try

                                .Value = 70
                            Case 5
                                Label8.Text = "Démarrage de l'application"
                                .Value = 100
                        End Select
                    Case Else
                        Select Case T
                            Case 1
                                Label8.Text = ("Cargando base de datos")
                                .Value = 25
                            Case 2
                                Label8.Text = "Cargando CONFIGURACION"
                                .Value = 50
                            Case 3
                                Label8.Text = "Cargando D-TPV"
                                .Value = 65
                            Case 4
                                Label8.Text = "Eliminando Imagenes Temporales ..."
                                borrar_img_temp.Show()
                                borrar_img_temp.borrar_img_tem()
                                Try
                                    borrar_img_temp.Hide()
                                Catch ex As Exception

                                End Try

                                .Value = 70
                            Case 5
                                Label8.Text = "Iniciando Aplicacion"
                                .Value = 100
                        End Select
                End Select
            End With

        End If
    End Sub

   
    Private Sub Label8_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label8.Click

    End Sub

   
    Private Sub Label9_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Label9.Click

    End Sub
End Class
