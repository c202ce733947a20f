''' <summary>
''' Shows the offers held in Form1's shared arrays eight at a time, one per panel, with the offer's
''' id and title in that panel's labels. The current page number is kept only as the text of the
''' pagina label. The next and previous handlers change that number and call cargar_pag, which turns
''' it into a start index and fills the eight slots. Each slot's button sends an XML "OfertaDetalle"
''' command to the web service through Form1.PostData_detalles_OFERTAS, using Form1's VIP login and
''' password and the id shown in that slot. When the call returns True, the Ofertas_vip dialog
''' opens.
''' </summary>
Public Class Listado_de_OFERTAS_vip

    Private Sub Listado_de_OFERTAS_vip_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    Sub cargar_pag(pag As String)
        ' The page number maps to the array index of the first slot. For example, page "3" gives
        ' (3 - 1) * 8 = 16, so the slots show indexes 16 to 23 and pos moves up by one per slot.
        Dim pos As Integer = (Int(pag) - 1) * 8

        ' Every panel is hidden first. A slot becomes visible only if the code below reaches its
        ' True branch, so slots with no data, or slots that throw, stay hidden.
        Panel1.Visible = False
        Panel2.Visible = False
        Panel3.Visible = False
        Panel4.Visible = False
        Panel5.Visible = False
        Panel6.Visible = False
        Panel7.Visible = False
        Panel8.Visible = False
        ' The loop counter j picks which of the eight hard-wired label and panel sets to fill,
        ' while pos picks the array entry. Both move together, so slot j always shows entry start
        ' + j.
        For j As Integer = 0 To 7
            ' Each slot has its own Try. An index past the end of Form1's arrays is swallowed here
            ' and affects only that slot. The slot keeps its hidden panel, but its labels keep
            ' whatever text they had before.
            Try
                Select Case j
                    'CAS 0
                    Case 0
                        ' An empty id string marks an unused array entry. The slot's labels are
                        ' cleared so its button can't send a stale id.
                        If Form1.array_id_OFERTAS(pos) <> "" Then
                            id1.Text = Form1.array_id_OFERTAS(pos)
                            titulo_1.Text = Form1.array_nombre_OFERTAS(pos)
                            Panel1.Visible = True

                        Else
                            id1.Text = ""
                            titulo_1.Text = ""
                            Panel1.Visible = False
                        End If
                        'CASO 1
                    Case 1
                        If Form1.array_id_OFERTAS(pos) <> "" Then
                            id2.Text = Form1.array_id_OFERTAS(pos)
                            titulo2.Text = Form1.array_nombre_OFERTAS(pos)
                            Panel2.Visible = True

                        Else
                            id2.Text = ""
                            titulo2.Text = ""
                            Panel2.Visible = False
                        End If
                        'CASOS
                    Case 2
                        If Form1.array_id_OFERTAS(pos) <> "" Then
                            id3.Text = Form1.array_id_OFERTAS(pos)
                            titulo3.Text = Form1.array_nombre_OFERTAS(pos)
                            Panel3.Visible = True

                        Else
                            id3.Text = ""
                            titulo3.Text = ""
                            Panel3.Visible = False
                        End If
                        'CASOS
                    Case 3
                        If Form1.array_id_OFERTAS(pos) <> "" Then
                            id4.Text = Form1.array_id_OFERTAS(pos)
                            titulo4.Text = Form1.array_nombre_OFERTAS(pos)
                            Panel4.Visible = True

                        Else
                            id4.Text = ""
                            titulo4.Text = ""
                            Panel4.Visible = False
                        End If
                        'CASOS
                    Case 4
                        If Form1.array_id_OFERTAS(pos) <> "" Then
                            id5.Text = Form1.array_id_OFERTAS(pos)
                            titulo5.Text = Form1.array_nombre_OFERTAS(pos)
                            Panel5.Visible = True

                        Else
                            id5.Text = ""
                            titulo5.Text = ""
                            Panel5.Visible = False
                        End If
                        'CASOS
                    Case 5
                        If Form1.array_id_OFERTAS(pos) <> "" Then
                            id6.Text = Form1.array_id_OFERTAS(pos)
                            titulo6.Text = Form1.array_nombre_OFERTAS(pos)
                            Panel6.Visible = True

                        Else
                            id6.Text = ""
                            titulo6.Text = ""
                            Panel6.Visible = False
                        End If
                        'CASOS
                    Case 6
                        If Form1.array_id_OFERTAS(pos) <> "" Then
                            id7.Text = Form1.array_id_OFERTAS(pos)
                            titulo7.Text = Form1.array_nombre_OFERTAS(pos)
                            Panel7.Visible = True

                        Else
                            id7.Text = ""
                            titulo7.Text = ""
                            Panel7.Visible = False
                        End If
                        'CASOS
                    Case 7
                        If Form1.array_id_OFERTAS(pos) <> "" Then
                            id8.Text = Form1.array_id_OFERTAS(pos)
                            titulo8.Text = Form1.array_nombre_OFERTAS(pos)
                            Panel8.Visible = True

                        Else
                            id8.Text = ""
                            titulo8.Text = ""
                            Panel8.Visible = False
                        End If
                End Select
            Catch

            End Try
            ' pos is advanced outside the Try, so a slot that threw still uses up its index. This
            ' keeps the following slots aligned with their entries.
            pos += 1
        Next
    End Sub

    Private Sub sigart_Click(sender As Object, e As EventArgs) Handles sigart.Click
        ' Moving forward always leaves a page before this one, so Previous is turned back on.
        ' Nothing here caps the page number; a page past the data just shows all panels hidden.
        antart.Enabled = True
        ' Int reads the label text as a number. The result is written back as text, because
        ' pagina.Text is the only place the page number is kept.
        pagina.Text = Int(pagina.Text) + 1
        cargar_pag(pagina.Text)
    End Sub

    Private Sub antart_Click(sender As Object, e As EventArgs) Handles antart.Click
        ' The page is reloaded first, then Previous is disabled once page "1" is reached. With
        ' Previous off, this handler can't take the number below 1.
        pagina.Text = Int(pagina.Text) - 1
        cargar_pag(pagina.Text)
        If pagina.Text = "1" Then
            antart.Enabled = False
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Hide keeps this instance alive, so the current page and labels are still there when the
        ' form is shown again.
        Me.Hide()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Button1 belongs to the first slot and sends id1.Text. The id is taken from the label
        ' rather than the array, so it matches what the user sees. The password is wrapped in
        ' CDATA so characters such as < or & in it are read as text, not markup.
        Dim PostVData As String = "<?xml version=""1.0"" encoding=""UTF-8""?> <ws-v1c> <login>" & Form1.identificador_vip & "</login> <pass><![CDATA[" & Form1.contraseña_vip & "]]></pass> <comando nombre=""OfertaDetalle"" > <id>" & id1.Text & "</id>  </comando> </ws-v1c>"
        ' The call's Boolean result decides the outcome. Only on True does Ofertas_vip open, and
        ' ShowDialog blocks this form until that dialog closes. On False, a message box reports
        ' the failure.
        If Form1.PostData_detalles_OFERTAS(PostVData, "https://melrotro.com/ws") Then
            Ofertas_vip.ShowDialog()
        Else
            MsgBox("Error en la recuperacion de datos con MelroTro")
        End If
    End Sub

    ''' <summary>
    ''' Button2 closes the form, so the buttons map to slots as Button1 to slot 1, then Button3 to
    ''' Button9 to slots 2 to 8. Button3 therefore sends id2.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Dim PostVData As String = "<?xml version=""1.0"" encoding=""UTF-8""?> <ws-v1c> <login>" & Form1.identificador_vip & "</login> <pass><![CDATA[" & Form1.contraseña_vip & "]]></pass> <comando nombre=""OfertaDetalle"" > <id>" & id2.Text & "</id>  </comando> </ws-v1c>"
        If Form1.PostData_detalles_OFERTAS(PostVData, "https://melrotro.com/ws") Then
            Ofertas_vip.ShowDialog()
        Else
            MsgBox("Error en la recuperacion de datos con MelroTro")
        End If
    End Sub

    ''' <summary>
    ''' This is slot 3 and sends id3.Text. It follows the same request and dialog steps as the other
    ''' slot buttons.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Dim PostVData As String = "<?xml version=""1.0"" encoding=""UTF-8""?> <ws-v1c> <login>" & Form1.identificador_vip & "</login> <pass><![CDATA[" & Form1.contraseña_vip & "]]></pass> <comando nombre=""OfertaDetalle"" > <id>" & id3.Text & "</id>  </comando> </ws-v1c>"
        If Form1.PostData_detalles_OFERTAS(PostVData, "https://melrotro.com/ws") Then
            Ofertas_vip.ShowDialog()
        Else
            MsgBox("Error en la recuperacion de datos con MelroTro")
        End If
    End Sub

    ''' <summary>
    ''' This is slot 4 and sends id4.Text.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim PostVData As String = "<?xml version=""1.0"" encoding=""UTF-8""?> <ws-v1c> <login>" & Form1.identificador_vip & "</login> <pass><![CDATA[" & Form1.contraseña_vip & "]]></pass> <comando nombre=""OfertaDetalle"" > <id>" & id4.Text & "</id>  </comando> </ws-v1c>"
        If Form1.PostData_detalles_OFERTAS(PostVData, "https://melrotro.com/ws") Then
            Ofertas_vip.ShowDialog()
        Else
            MsgBox("Error en la recuperacion de datos con MelroTro")
        End If
    End Sub

    ''' <summary>
    ''' This is slot 5 and sends id5.Text.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim PostVData As String = "<?xml version=""1.0"" encoding=""UTF-8""?> <ws-v1c> <login>" & Form1.identificador_vip & "</login> <pass><![CDATA[" & Form1.contraseña_vip & "]]></pass> <comando nombre=""OfertaDetalle"" > <id>" & id5.Text & "</id>  </comando> </ws-v1c>"
        If Form1.PostData_detalles_OFERTAS(PostVData, "https://melrotro.com/ws") Then
            Ofertas_vip.ShowDialog()
        Else
            MsgBox("Error en la recuperacion de datos con MelroTro")
        End If
    End Sub

    ''' <summary>
    ''' This is slot 6 and sends id6.Text.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        Dim PostVData As String = "<?xml version=""1.0"" encoding=""UTF-8""?> <ws-v1c> <login>" & Form1.identificador_vip & "</login> <pass><![CDATA[" & Form1.contraseña_vip & "]]></pass> <comando nombre=""OfertaDetalle"" > <id>" & id6.Text & "</id>  </comando> </ws-v1c>"
        If Form1.PostData_detalles_OFERTAS(PostVData, "https://melrotro.com/ws") Then
            Ofertas_vip.ShowDialog()
        Else
            MsgBox("Error en la recuperacion de datos con MelroTro")
        End If
    End Sub

    ''' <summary>
    ''' This is slot 7 and sends id7.Text.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Dim PostVData As String = "<?xml version=""1.0"" encoding=""UTF-8""?> <ws-v1c> <login>" & Form1.identificador_vip & "</login> <pass><![CDATA[" & Form1.contraseña_vip & "]]></pass> <comando nombre=""OfertaDetalle"" > <id>" & id7.Text & "</id>  </comando> </ws-v1c>"
        If Form1.PostData_detalles_OFERTAS(PostVData, "https://melrotro.com/ws") Then
            Ofertas_vip.ShowDialog()
        Else
            MsgBox("Error en la recuperacion de datos con MelroTro")
        End If
    End Sub

    ''' <summary>
    ''' This is the last slot, 8, and sends id8.Text. Its panel is hidden when the page has fewer
    ''' than eight offers.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        Dim PostVData As String = "<?xml version=""1.0"" encoding=""UTF-8""?> <ws-v1c> <login>" & Form1.identificador_vip & "</login> <pass><![CDATA[" & Form1.contraseña_vip & "]]></pass> <comando nombre=""OfertaDetalle"" > <id>" & id8.Text & "</id>  </comando> </ws-v1c>"
        If Form1.PostData_detalles_OFERTAS(PostVData, "https://melrotro.com/ws") Then
            Ofertas_vip.ShowDialog()
        Else
            MsgBox("Error en la recuperacion de datos con MelroTro")
        End If
    End Sub
End Class
