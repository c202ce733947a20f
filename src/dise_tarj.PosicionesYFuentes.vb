' Lets the user lay out the fields of a printed ticket on this form by dragging them with the
' mouse, then restores each field's saved position, visibility and font from My.Settings.
' AsignarEventos walks the control tree and hooks the mouse handlers. Control_MouseMove moves the
' dragged control using the DX and DY offset fields it shares with the MouseDown handler.
' cargar_posiciones applies the stored layout and keeps the visibility menu checks in step with
' it, and cargar_fuentes fills the font lists from the installed font families.
Imports System.Drawing.Text

Partial Class dise_tarj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Toggles the resizable frame on a control's native window: a control with the frame loses it,
    ''' and one without gains it. Any failure is swallowed, so the control simply keeps its current
    ''' style.
    ''' </summary>
    Private Sub CambiarEstilo(ByVal aControl As System.Windows.Forms.Control)
        Dim lngStyle As Integer
        Try


            '(CONST para representar sin barra ) ^ (CONST de la barra) 
            'WS_THICKFRAME es Barra de ajuste 'WS_BORDER=Barra CON borde
            ' el proceso verifica si ya tiene la barra de ajuste para quitársela
            ' o, si no la tiene, le agrega la barra de ajuste
            lngStyle = GetWindowLong(aControl.Handle.ToInt32, GWL_STYLE)
            ' Xor is used only when the bit is already set, so it always clears it here. Or in the
            ' other branch always sets it, so neither branch can flip the wrong way.
            If (lngStyle And WS_THICKFRAME) = WS_THICKFRAME Then
                lngStyle = lngStyle Xor WS_THICKFRAME
            Else
                lngStyle = lngStyle Or WS_THICKFRAME
            End If

            '  'Todas la funciones anteriores pertenecen a la libreria User32
            '2 SWP_NOMOVE ignora el (0,0)
            '1 SWP_NOSIZE ignora el (0,0)
            '32 SWP_FRAMECHANGED IMPORTANTE redibuja la ventana desactivando las alteraciones en la 'presentación de estilo
            '4 SWP_NOZORDER mantiene el order de alturas actual (es decir, ignora el parámetro hWndInsertAfter).

            SetWindowLong(aControl.Handle.ToInt32, GWL_STYLE, lngStyle)
            ' 39 is the sum of the flags described above (32+4+2+1), so position, size and Z order
            ' stay as they are and only the frame is redrawn with the new style.
            SetWindowPos(aControl.Handle.ToInt32, Me.Handle.ToInt32, 0, 0, 0, 0, 39)
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' While the left button is held, the control follows the pointer and keeps the grab point
    ''' under it. e.X is relative to the control, so Left=100, DX=10 and e.X=25 give a new Left of
    ''' 115.
    ''' </summary>
    Private Sub Control_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

        If e.Button = Windows.Forms.MouseButtons.Left Then
            DirectCast(sender, Control).Left = e.X + DirectCast(sender, Control).Left - DX
            DirectCast(sender, Control).Top = e.Y + DirectCast(sender, Control).Top - DY
            ' For fondo only the vertical position is shown, as the same Y value that Sep_superior
            ' restores as fondo's top.
            If DirectCast(sender, Control).Name = "fondo" Then
                sep_sup.Text = DirectCast(sender, Control).Location.Y
            End If

        End If

    End Sub

    ''' <summary>
    ''' Every position is applied only when both of its X and Y settings are non-empty, so an
    ''' unsaved field keeps its designer location. The text goes through Int, which drops any
    ''' fraction, so "12.7" places the field at 12.
    ''' </summary>
    Public Sub cargar_posiciones()

        If My.Settings.Sep_superior <> "" Then
            ' fondo is always pinned to X=0; only its vertical offset is configurable.
            fondo.Location = New Point(0, Int(My.Settings.Sep_superior))
        End If


        id_d_t.Text = My.Settings.id_d_t
        n_d_t.Text = My.Settings.n_d_T

        If My.Settings.empre_x <> "" And My.Settings.empre_y <> "" Then
            empresa.Location = New Point(Int(My.Settings.empre_x), Int(My.Settings.empre_y))
        Else

        End If

        If My.Settings.cif_empre_x <> "" And My.Settings.cif_empre_y <> "" Then
            cif_empre.Location = New Point(Int(My.Settings.cif_empre_x), Int(My.Settings.cif_empre_y))
        Else

        End If

        If My.Settings.telefono_empre_x <> "" And My.Settings.telefono_empre_y <> "" Then
            telefono_empre.Location = New Point(Int(My.Settings.telefono_empre_x), Int(My.Settings.telefono_empre_y))
        Else

        End If

        If My.Settings.direcc_empre_x <> "" And My.Settings.direcc_empre_y <> "" Then
            direcc_empre.Location = New Point(Int(My.Settings.direcc_empre_x), Int(My.Settings.direcc_empre_y))
        Else

        End If

        If My.Settings.nombre_cli_x <> "" And My.Settings.Nombre_cli_y <> "" Then
            nom_apel_cli.Location = New Point(Int(My.Settings.nombre_cli_x), Int(My.Settings.Nombre_cli_y))
        Else

        End If

        If My.Settings.cif_clie_x <> "" And My.Settings.cif_clie_y <> "" Then
            cif_cli.Location = New Point(Int(My.Settings.cif_clie_x), Int(My.Settings.cif_clie_y))
        Else

        End If

        If My.Settings.direcc_cli_x <> "" And My.Settings.direcc_cli_y <> "" Then
            direccion_cliente.Location = New Point(Int(My.Settings.direcc_cli_x), Int(My.Settings.direcc_cli_y))
        Else

        End If

        If My.Settings.telefono_cli_x <> "" And My.Settings.telefono_cli_y <> "" Then
            telefono_cliente.Location = New Point(Int(My.Settings.telefono_cli_x), Int(My.Settings.telefono_cli_y))
        Else

        End If

        If My.Settings.fecha_hora_x <> "" And My.Settings.fecha_hora_y <> "" Then
            Fecha_hora.Location = New Point(Int(My.Settings.fecha_hora_x), Int(My.Settings.fecha_hora_y))
        Else

        End If

        If My.Settings.n_fact_x <> "" And My.Settings.n_fact_y <> "" Then
            n_fact.Location = New Point(Int(My.Settings.n_fact_x), Int(My.Settings.n_fact_y))
        Else

        End If

        If My.Settings.loc_x <> "" And My.Settings.loc_y <> "" Then
            loc_tpv.Location = New Point(Int(My.Settings.loc_x), Int(My.Settings.loc_y))
        Else

        End If

        If My.Settings.mesa_x <> "" And My.Settings.mesa_y <> "" Then
            com_mes.Location = New Point(Int(My.Settings.mesa_x), Int(My.Settings.mesa_y))
        Else

        End If
        If My.Settings.n_comen_x <> "" And My.Settings.n_comen_y <> "" Then
            n_comen.Location = New Point(Int(My.Settings.n_comen_x), Int(My.Settings.n_comen_y))
        Else

        End If
        'VISUALIZAR O  NO
        Try
            empresa.Visible = My.Settings.visi_empre
            ToolStripMenuItem2.Checked = My.Settings.visi_empre
        Catch

        End Try
        Try
            cif_empre.Visible = My.Settings.visi_cif_empre
            ToolStripMenuItem1.Checked = My.Settings.visi_cif_empre
        Catch

        End Try
        Try
            telefono_empre.Visible = My.Settings.visi_telefono_empre
            ToolStripMenuItem3.Checked = My.Settings.visi_telefono_empre
        Catch

        End Try
        Try
            direcc_empre.Visible = My.Settings.visi_direcc_empre
            ToolStripMenuItem4.Checked = My.Settings.visi_direcc_empre
        Catch

        End Try
        Try
            nom_apel_cli.Visible = My.Settings.visi_nom_cli
            ToolStripMenuItem2c.Checked = My.Settings.visi_nom_cli
        Catch

        End Try
        Try
            cif_cli.Visible = My.Settings.visi_cif_clie
            ToolStripMenuItem1c.Checked = My.Settings.visi_cif_clie
        Catch

        End Try
        Try

            telefono_cliente.Visible = My.Settings.visi_telefono_cli
            ToolStripMenuItem3c.Checked = My.Settings.visi_telefono_cli
        Catch

        End Try
        Try
            direccion_cliente.Visible = My.Settings.visi_direcc_cli
            ToolStripMenuItem4c.Checked = My.Settings.visi_direcc_cli
        Catch

        End Try
        Try

            Fecha_hora.Visible = My.Settings.visi_fecha_hora
            ToolStripMenuItem2f.Checked = My.Settings.visi_fecha_hora
        Catch

        End Try
        Try
            n_fact.Visible = My.Settings.visi_n_fact
            ToolStripMenuItem1f.Checked = My.Settings.visi_n_fact
        Catch

        End Try
        Try
            loc_tpv.Visible = My.Settings.visi_loc
            ToolStripMenuItem3f.Checked = My.Settings.visi_loc
        Catch

        End Try
        Try
            com_mes.Visible = My.Settings.visi_mesa
            ToolStripMenuItem4f.Checked = My.Settings.visi_mesa
        Catch

        End Try
        Try
            n_comen.Visible = My.Settings.visi_n_comen
            ToolStripMenuItem6f.Checked = My.Settings.visi_n_comen
        Catch

        End Try
        'TAMAÑOS 
        Try
            ' New Font throws for a size of zero or less. The Catch then leaves the control with
            ' the font it already had.
            empresa.Font = New Font(My.Settings.t_fuen_empre, My.Settings.tama_fuen_empre)
        Catch ex As Exception

        End Try
        Try
            cif_empre.Font = New Font(My.Settings.t_fuen_cif_empre, My.Settings.tama_fuen_cif_empre)
        Catch ex As Exception

        End Try
        Try
            telefono_empre.Font = New Font(My.Settings.t_fuen_telefono_empre, My.Settings.tama_fuen_telefono_empre)
        Catch ex As Exception

        End Try
        Try
            direcc_empre.Font = New Font(My.Settings.t_fuen_direcc_empre, My.Settings.tama_fuen_direcc_empre)
        Catch ex As Exception

        End Try
        Try
            nom_apel_cli.Font = New Font(My.Settings.t_fuen_nom_cli, My.Settings.tama_fuen_nom_cli)
        Catch ex As Exception

        End Try
        Try
            cif_cli.Font = New Font(My.Settings.t_fuen_cif_clie, My.Settings.tama_fuen_cif_clie)
        Catch ex As Exception

        End Try
        Try
            telefono_cliente.Font = New Font(My.Settings.t_fuen_telefono_cli, My.Settings.tama_fuen_telefono_cli)
        Catch ex As Exception

        End Try
        Try
            direccion_cliente.Font = New Font(My.Settings.t_fuen_direcc_cli, My.Settings.tama_fuen_direcc_cli)
        Catch ex As Exception

        End Try
        Try
            Fecha_hora.Font = New Font(My.Settings.t_fuen_fecha_hora, My.Settings.tama_fuen_fecha_hora)
        Catch ex As Exception

        End Try
        Try
            n_fact.Font = New Font(My.Settings.t_fuen_n_fact, My.Settings.tama_fuen_n_fact)
        Catch ex As Exception

        End Try
        Try
            loc_tpv.Font = New Font(My.Settings.t_fuen_loc, My.Settings.tama_fuen_loc)
        Catch ex As Exception

        End Try
        Try
            com_mes.Font = New Font(My.Settings.t_fuen_mesa, My.Settings.tama_fuen_mesa)
        Catch ex As Exception

        End Try
        Try
            n_comen.Font = New Font(My.Settings.t_fuen_n_comen, My.Settings.tama_fuen_n_comen)
        Catch ex As Exception

        End Try

        Try
            ' An empty printer setting shows a localized "none" label. Language codes other than
            ' "1", "2" and "3" fall back to the Spanish text.
            If My.Settings.impresora_facturas <> "" Then
                impre.Text = My.Settings.impresora_facturas
            Else
                Select Case My.Settings.idioma
                    Case "1" 'Español
                        impre.Text = "Ninguna"
                    Case "2" 'Francés
                        impre.Text = "Aucun"
                    Case "3" 'Inglés
                        impre.Text = "None"
                    Case Else 'Idioma por defecto
                        impre.Text = "Ninguna"
                End Select
            End If
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Shows the name and current location of the control under the pointer, so the user can read
    ''' exact coordinates while arranging the layout.
    ''' </summary>
    Private Sub Control_MouseEnter(ByVal sender As Object, ByVal e As System.EventArgs)
        lblStatus.Text = "Control: " & DirectCast(sender, Control).Name
        coord.Text = DirectCast(sender, Control).Location.X & "," & DirectCast(sender, Control).Location.Y
        If DirectCast(sender, Control).Name = "fondo" Then
            sep_sup.Text = DirectCast(sender, Control).Location.Y
        End If

    End Sub


    ''' <summary>
    ''' Recurses through nested containers, so controls inside panels or group boxes also become
    ''' draggable. Each call adds the handlers again, so calling it twice on the same tree makes
    ''' each event run twice.
    ''' </summary>
    Private Sub AsignarEventos(ByVal elControl As System.Windows.Forms.Control)
        ' Establezco los eventos MouseDown, MouseMove y MouseEnter a cada control contenido dentro del formulario
        Dim elControl2 As System.Windows.Forms.Control
        For Each elControl2 In elControl.Controls

            ' The three named controls are skipped along with all their children, which stay
            ' fixed.
            If elControl2.Name = "cmdSalir" Or elControl2.Name = "PictureBox1" Or elControl2.Name = "Label1" Then
            Else
                AddHandler elControl2.MouseDown, AddressOf Control_MouseDown
                AddHandler elControl2.MouseMove, AddressOf Control_MouseMove
                AddHandler elControl2.MouseEnter, AddressOf Control_MouseEnter
                ' coord is overwritten on each visit, so after the walk it shows the last control
                ' visited.
                coord.Text = elControl2.Location.X & "," & elControl2.Location.Y
                If elControl2.Name = "fondo" Then
                    sep_sup.Text = elControl2.Location.Y
                End If
                'Si es un Contenedor como GroupBox o Panel, llamo de nuevo a la rutina
                'pasándole el Control para establecer los eventos
                AsignarEventos(elControl2)
            End If
        Next
    End Sub

    ''' <summary>
    ''' Flips the company name's visibility, the menu check and the stored setting together. The
    ''' settings are then saved at once, so the choice survives a restart without a separate save.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click
        ' Ocultar/mostrar el nombre de la empresa
        If ToolStripMenuItem2.Checked = True Then
            ToolStripMenuItem2.Checked = False
            empresa.Visible = False
            My.Settings.visi_empre = False
        Else
            ToolStripMenuItem2.Checked = True
            empresa.Visible = True
            My.Settings.visi_empre = True
        End If

        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Only ever sets the check and never clears it; it does not touch any field's visibility or
    ''' the stored settings.
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click(sender As Object, e As EventArgs)
        ToolStripMenuItem4.Checked = True
    End Sub

    Private Sub ComboBox1_KeyPress(sender As Object, e As KeyPressEventArgs)
        ' Replacing the typed character with the null character discards it, so the combo cannot
        ' take typed text and only its list items can be chosen.
        e.KeyChar = vbNullChar
    End Sub

    Private Sub ComboBox1_SystemColorsChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub Panel2_Paint(sender As Object, e As PaintEventArgs)

    End Sub
    Private Sub Nombre_Click(sender As Object, e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' Each list is cleared before it is filled, so calling this again does not duplicate entries.
    ''' All thirteen lists get the same font names in the same order.
    ''' </summary>
    Public Sub cargar_fuentes()

        'carga en una lista los tipos de fuentes de windows independientemente del S.O.

        ToolStripComboBox2.Items.Clear()
        ' ToolStripComboBox2 is cleared on its own above and is not in this array, yet it is
        ' filled in the loop below like the others.
        For Each lista As ToolStripComboBox In New ToolStripComboBox() {ToolStripComboBox3, ToolStripComboBox5, ToolStripComboBox7, ToolStripComboBox2c, ToolStripComboBox3c, ToolStripComboBox5c, ToolStripComboBox7c, ToolStripComboBox2f, ToolStripComboBox3f, ToolStripComboBox5f, ToolStripComboBox7f, ToolStripComboBox9}
            lista.Items.Clear()
        Next
        Dim InsFonts As InstalledFontCollection

        ' Families is read once, and each name is added to every list in the same pass, so index N
        ' refers to the same family in every list.
        InsFonts = New InstalledFontCollection
        For Each FontFamily As System.Drawing.FontFamily In InsFonts.Families
            ToolStripComboBox2.Items.Add(FontFamily.Name)
            ToolStripComboBox3.Items.Add(FontFamily.Name)
            ToolStripComboBox5.Items.Add(FontFamily.Name)
            ToolStripComboBox7.Items.Add(FontFamily.Name)

            ToolStripComboBox2c.Items.Add(FontFamily.Name)
            ToolStripComboBox3c.Items.Add(FontFamily.Name)
            ToolStripComboBox5c.Items.Add(FontFamily.Name)
            ToolStripComboBox7c.Items.Add(FontFamily.Name)

            ToolStripComboBox2f.Items.Add(FontFamily.Name)
            ToolStripComboBox3f.Items.Add(FontFamily.Name)
            ToolStripComboBox5f.Items.Add(FontFamily.Name)
            ToolStripComboBox7f.Items.Add(FontFamily.Name)

            ToolStripComboBox9.Items.Add(FontFamily.Name)
        Next
    End Sub

    Private Sub Nombre_Move(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' The toolbar button hands the saving of the layout to guardar_Cambios.
    ''' </summary>
    Private Sub ToolStripButton1_Click(sender As Object, e As EventArgs) Handles ToolStripButton1.Click
        guardar_Cambios()
    End Sub

End Class
