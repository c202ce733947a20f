' Restores a design form's layout from My.Settings and lets the user change it. cargar_posiciones
' loads a background image, trying three file extensions in turn. It then moves, shows or hides,
' and sets the fonts of the field controls from stored strings and flags, copying the same values
' into toolbar text boxes and menu check marks so the editors start in step with the layout.
' cargar_fuentes fills ten toolbar combo boxes with the installed font families. AsignarEventos
' hooks mouse handlers onto nested controls. Visibility menu items write their state back to
' settings, and the toolbar button hands saving to guardar_Cambios.
Imports System.Drawing.Imaging

Partial Public Class dise_tarj2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs the restore steps in a fixed order: background image, coordinates, visibility, fonts,
    ''' then printer name. The coordinate blocks have no Try, so a coordinate setting that Int
    ''' cannot convert raises out of the method and skips every later step, including visibility,
    ''' fonts and the printer label.
    ''' </summary>
    Public Sub cargar_posiciones()
        Try
            ' Tries fondo.jpg, then fondo.gif, then fondo.bmp. If PictureBox1 loads but imagenred
            ' fails, the exception falls through to the next extension. If no file loads, the
            ' third Catch swallows the error and both images and both path labels stay as they
            ' were.
            PictureBox1.Load("c:\infoLANMETO\fondo.jpg")
            imagenred.Load("c:\infoLANMETO\fondo.jpg")
            nom2.Text = "c:\infoLANMETO\fondo.jpg"
            Label11.Text = "c:\infoLANMETO\fondo.jpg"
        Catch ex As Exception
            Try
                PictureBox1.Load("c:\infoLANMETO\fondo.gif")
                imagenred.Load("c:\infoLANMETO\fondo.gif")
                Label11.Text = "c:\infoLANMETO\fondo.gif"
                nom2.Text = "c:\infoLANMETO\fondo.gif"
            Catch ex2 As Exception
                Try
                    PictureBox1.Load("c:\infoLANMETO\fondo.bmp")
                    imagenred.Load("c:\infoLANMETO\fondo.bmp")
                    Label11.Text = "c:\infoLANMETO\fondo.bmp"
                    nom2.Text = "c:\infoLANMETO\fondo.bmp"
                Catch ex3 As Exception

                End Try

            End Try
        End Try


        id_d_t.Text = My.Settings.id_d_t
        n_d_t.Text = My.Settings.n_d_T
        ' A control is moved only when both of its coordinate strings are non-empty; otherwise it
        ' keeps its designer position. Int rounds down rather than to the nearest integer, so
        ' "12.7" gives 12 and "-3.5" gives -4. The text boxes still show the raw stored strings,
        ' not the rounded values.
        If My.Settings.nom_x <> "" And My.Settings.nom_y <> "" Then
            Nombre.Location = New System.Drawing.Point(Int(My.Settings.nom_x), Int(My.Settings.nom_y))
            ToolStripTextBox1.Text = My.Settings.nom_x
            ToolStripTextBox2.Text = My.Settings.nom_y
        Else
        End If

        If My.Settings.foto_x <> "" And My.Settings.foto_y <> "" Then
            foto.Location = New System.Drawing.Point(Int(My.Settings.foto_x), Int(My.Settings.foto_y))
            ToolStripTextBox21.Text = My.Settings.foto_x
            ToolStripTextBox22.Text = My.Settings.foto_y
        Else
        End If


        If My.Settings.apell_x <> "" And My.Settings.apell_y <> "" Then
            Apellidos.Location = New System.Drawing.Point(Int(My.Settings.apell_x), Int(My.Settings.apell_y))
            ToolStripTextBox3.Text = My.Settings.apell_x
            ToolStripTextBox4.Text = My.Settings.apell_y
        Else
        End If

        If My.Settings.id_cli_x <> "" And My.Settings.id_cli_y <> "" Then
            id_cliente.Location = New System.Drawing.Point(Int(My.Settings.id_cli_x), Int(My.Settings.id_cli_y))
            ToolStripTextBox5.Text = My.Settings.id_cli_x
            ToolStripTextBox6.Text = My.Settings.id_cli_y
        Else
        End If

        If My.Settings.n_soc_x <> "" And My.Settings.n_soc_y <> "" Then
            n_socio.Location = New System.Drawing.Point(Int(My.Settings.n_soc_x), Int(My.Settings.n_soc_y))
            ToolStripTextBox7.Text = My.Settings.n_soc_x
            ToolStripTextBox8.Text = My.Settings.n_soc_y
        Else
        End If

        If My.Settings.f_alta_x <> "" And My.Settings.f_alta_y <> "" Then
            f_alta.Location = New System.Drawing.Point(Int(My.Settings.f_alta_x), Int(My.Settings.f_alta_y))
            ToolStripTextBox9.Text = My.Settings.f_alta_x
            ToolStripTextBox10.Text = My.Settings.f_alta_y
        Else
        End If

        If My.Settings.email_x <> "" And My.Settings.email_y <> "" Then
            email.Location = New System.Drawing.Point(Int(My.Settings.email_x), Int(My.Settings.email_y))
            ToolStripTextBox11.Text = My.Settings.email_x
            ToolStripTextBox12.Text = My.Settings.email_y
        Else
        End If

        If My.Settings.tele_x <> "" And My.Settings.tele_y <> "" Then
            telefono.Location = New System.Drawing.Point(Int(My.Settings.tele_x), Int(My.Settings.tele_y))
            ToolStripTextBox13.Text = My.Settings.tele_x
            ToolStripTextBox14.Text = My.Settings.tele_y
        Else
        End If

        If My.Settings.t_cli_x <> "" And My.Settings.t_cli_y <> "" Then
            t_cliente.Location = New System.Drawing.Point(Int(My.Settings.t_cli_x), Int(My.Settings.t_cli_y))
            ToolStripTextBox15.Text = My.Settings.t_cli_x
            ToolStripTextBox16.Text = My.Settings.t_cli_y
        Else
        End If

        If My.Settings.empre_x <> "" And My.Settings.empre_y <> "" Then
            empresa.Location = New System.Drawing.Point(Int(My.Settings.empre_x), Int(My.Settings.empre_y))
            ToolStripTextBox17.Text = My.Settings.empre_x
            ToolStripTextBox18.Text = My.Settings.empre_y
        Else
        End If

        If My.Settings.esta_x <> "" And My.Settings.esta_y <> "" Then
            establecimiento.Location = New System.Drawing.Point(Int(My.Settings.esta_x), Int(My.Settings.esta_y))
            ToolStripTextBox19.Text = My.Settings.esta_x
            ToolStripTextBox20.Text = My.Settings.esta_y
        Else
        End If

        ' Unlike the fields above, the barcode's stored position is applied without being copied
        ' into any toolbar text box.
        If My.Settings.c_b_ns_x <> "" And My.Settings.c_b_ns_y <> "" Then
            Me.Codigo_barras_n_socio.Location = New System.Drawing.Point(Int(My.Settings.c_b_ns_x), Int(My.Settings.c_b_ns_y))
        Else
        End If

        ' Each visibility pair has its own Try, so a bad or missing flag affects only that control
        ' and the rest still apply. Visible and the menu item's Checked are set from the same
        ' setting, so the check mark matches what is shown.
        Try
            foto.Visible = My.Settings.visi_foto
            FotoToolStripMenuItem.Checked = My.Settings.visi_foto
        Catch ex As Exception
        End Try

        Try
            Nombre.Visible = My.Settings.visi_nom
            ToolStripMenuItem2.Checked = My.Settings.visi_nom
        Catch
        End Try


        Try
            Apellidos.Visible = My.Settings.visi_apell
            ToolStripMenuItem1.Checked = My.Settings.visi_apell
        Catch
        End Try

        Try
            id_cliente.Visible = My.Settings.visi_id_cli
            ToolStripMenuItem3.Checked = My.Settings.visi_id_cli
        Catch
        End Try
        Try
            n_socio.Visible = My.Settings.visi_n_soc
            ToolStripMenuItem4.Checked = My.Settings.visi_n_soc
        Catch
        End Try
        Try
            f_alta.Visible = My.Settings.visi_f_alta
            ToolStripMenuItem5.Checked = My.Settings.visi_f_alta
        Catch
        End Try

        Try
            email.Visible = My.Settings.visi_email
            ToolStripMenuItem6.Checked = My.Settings.visi_email
        Catch
        End Try

        Try
            telefono.Visible = My.Settings.visi_tele
            ToolStripMenuItem15.Checked = My.Settings.visi_tele
        Catch
        End Try

        Try
            t_cliente.Visible = My.Settings.visi_t_cli
            ToolStripMenuItem8.Checked = My.Settings.visi_t_cli
        Catch
        End Try

        Try
            empresa.Visible = My.Settings.visi_empre
            ToolStripMenuItem23.Checked = My.Settings.visi_empre
        Catch
        End Try

        Try
            establecimiento.Visible = My.Settings.visi_esta
            ToolStripMenuItem10.Checked = My.Settings.visi_esta
        Catch
        End Try

        Try
            Codigo_barras_n_socio.Visible = My.Settings.visi_c_b_ns
            CodigoDeBarrasDelNºDeSocioToolStripMenuItem.Checked = My.Settings.visi_c_b_ns
        Catch
        End Try

        ' Each font is built from a family name setting and a size converted with CSng. If
        ' construction or conversion throws, for example because the size is zero or not numeric,
        ' the control keeps its current font. foto, n_socio and Codigo_barras_n_socio get no font
        ' here.
        Try
            Nombre.Font = New System.Drawing.Font(My.Settings.t_fuen_nom, CSng(My.Settings.tama_fuen_nom))
        Catch ex As Exception

        End Try
        Try
            Apellidos.Font = New System.Drawing.Font(My.Settings.t_fuen_apell, CSng(My.Settings.tama_fuen_apell))
        Catch ex As Exception

        End Try
        Try
            id_cliente.Font = New System.Drawing.Font(My.Settings.t_fuen_id_cli, CSng(My.Settings.tama_fuen_id_cli))
        Catch ex As Exception

        End Try
        Try
            f_alta.Font = New System.Drawing.Font(My.Settings.t_fuen_f_alta, CSng(My.Settings.tama_fuen_f_alta))
        Catch ex As Exception

        End Try
        Try
            email.Font = New System.Drawing.Font(My.Settings.t_fuen_email, CSng(My.Settings.tama_fuen_email))
        Catch ex As Exception

        End Try
        Try
            telefono.Font = New System.Drawing.Font(My.Settings.t_fuen_tele, CSng(My.Settings.tama_fuen_tele))
        Catch ex As Exception

        End Try
        Try
            t_cliente.Font = New System.Drawing.Font(My.Settings.t_fuen_t_cli, CSng(My.Settings.tama_fuen_t_cli))
        Catch ex As Exception

        End Try
        Try
            empresa.Font = New System.Drawing.Font(My.Settings.t_fuen_empre, CSng(My.Settings.tama_fuen_empre))
        Catch ex As Exception

        End Try
        Try
            establecimiento.Font = New System.Drawing.Font(My.Settings.t_fuen_esta, CSng(My.Settings.tama_fuen_esta))
        Catch ex As Exception

        End Try

        Try
            ' A stored printer name is shown as is. When it is empty, the placeholder text depends
            ' on the language code: "1" and any unknown code give the Spanish text, "2" the French
            ' text, and "3" the English text.
            If My.Settings.impresora <> "" Then

                impre.Text = My.Settings.impresora
            Else
                Select Case My.Settings.idioma
                    Case Is = "1"
                        impre.Text = "Ninguna"
                    Case Is = "2"
                        impre.Text = "Aucun"
                    Case Is = "3"
                        impre.Text = "None"
                    Case Else
                        impre.Text = "Ninguna"
                End Select
            End If

        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Shown on hover for every control that AsignarEventos wired. It puts the control's Name and
    ''' its Location, relative to its parent, into the two status labels.
    ''' </summary>
    Private Sub Control_MouseEnter(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim Ctrl As System.Windows.Forms.Control
        Ctrl = DirectCast(sender, Control)
        lblStatus.Text = "Control: " & Ctrl.Name
        coord.Text = Ctrl.Location.X & "," & Ctrl.Location.Y
    End Sub

    ''' <summary>
    ''' Walks the control tree depth first and attaches MouseDown, MouseMove and MouseEnter
    ''' handlers. The recursive call sits inside the name test, so the children of the three
    ''' excluded controls are never visited. Each call adds the handlers again, so calling it twice
    ''' on the same tree makes every event fire twice. coord ends up showing the position of the
    ''' last control visited.
    ''' </summary>
    Private Sub AsignarEventos(ByVal elControl As Control)
        Dim ctrl As Control
        For Each ctrl In elControl.Controls
            If ctrl.Name <> "cmdSalir" And ctrl.Name <> "PictureBox1" And ctrl.Name <> "Label1" Then
                AddHandler ctrl.MouseDown, AddressOf Control_MouseDown
                AddHandler ctrl.MouseMove, AddressOf Control_MouseMove
                AddHandler ctrl.MouseEnter, AddressOf Control_MouseEnter
                coord.Text = ctrl.Location.X & "," & ctrl.Location.Y
                AsignarEventos(ctrl)
            End If

        Next

    End Sub

    ''' <summary>
    ''' Flips the check mark, the label's visibility and the stored flag together, so all three
    ''' always agree. The Save call then persists the choice at once instead of waiting for the form
    ''' to close.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripMenuItem2.Click
        If ToolStripMenuItem2.Checked = True Then
            ToolStripMenuItem2.Checked = False
            Nombre.Visible = False
            My.Settings.visi_nom = False
        Else
            ToolStripMenuItem2.Checked = True
            Nombre.Visible = True
            My.Settings.visi_nom = True
        End If
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Only ever sets the item to checked. Unlike ToolStripMenuItem2_Click, it never clears the
    ''' mark and never touches visibility or settings.
    ''' </summary>
    Private Sub ToolStripMenuItem4_Click(ByVal sender As Object, ByVal e As EventArgs)
        ToolStripMenuItem4.Checked = True
    End Sub

    ''' <summary>
    ''' Like ToolStripMenuItem4_Click, it only sets the check mark and saves nothing.
    ''' </summary>
    Private Sub ToolStripMenuItem5_Click(ByVal sender As Object, ByVal e As EventArgs)
        ToolStripMenuItem5.Checked = True
    End Sub

    ''' <summary>
    ''' Replacing KeyChar with the null character makes the combo box ignore the typed key, so a
    ''' value can only be picked from the list.
    ''' </summary>
    Private Sub ComboBox1_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs)
        e.KeyChar = ChrW(0)
    End Sub

    Private Sub ComboBox1_SystemColorsChanged(ByVal sender As Object, ByVal e As EventArgs)

    End Sub

    Private Sub Panel2_Paint(ByVal sender As Object, ByVal e As PaintEventArgs) Handles fondo.Paint

    End Sub

    Private Sub Nombre_Click(ByVal sender As Object, ByVal e As EventArgs) Handles Nombre.Click


    End Sub

    ''' <summary>
    ''' Reads the installed families once and adds each name to all ten lists in the same order, so
    ''' a given index refers to the same family in every list.
    ''' </summary>
    Public Sub cargar_fuentes()
        ' Every list is cleared first, so a second call does not add the families again.
        ToolStripComboBox2.Items.Clear()
        ToolStripComboBox3.Items.Clear()
        ToolStripComboBox5.Items.Clear()
        ToolStripComboBox7.Items.Clear()
        ToolStripComboBox9.Items.Clear()
        ToolStripComboBox11.Items.Clear()
        ToolStripComboBox13.Items.Clear()
        ToolStripComboBox15.Items.Clear()
        ToolStripComboBox17.Items.Clear()
        ToolStripComboBox19.Items.Clear()
        ' The collection reflects the fonts installed at the time of the call; fonts added later
        ' appear only after cargar_fuentes runs again.
        Dim families As New Drawing.Text.InstalledFontCollection()
        Dim fontFamilies As FontFamily() = families.Families

        ' Save the family info to the ComboBox.
        For Each fam As FontFamily In fontFamilies

            ToolStripComboBox2.Items.Add(fam.Name)
            ToolStripComboBox3.Items.Add(fam.Name)
            ToolStripComboBox5.Items.Add(fam.Name)
            ToolStripComboBox7.Items.Add(fam.Name)
            ToolStripComboBox9.Items.Add(fam.Name)
            ToolStripComboBox11.Items.Add(fam.Name)
            ToolStripComboBox13.Items.Add(fam.Name)
            ToolStripComboBox15.Items.Add(fam.Name)
            ToolStripComboBox17.Items.Add(fam.Name)
            ToolStripComboBox19.Items.Add(fam.Name)
        Next
    End Sub

    Private Sub Nombre_Move(ByVal sender As Object, ByVal e As EventArgs) Handles Nombre.Move

    End Sub


    Private Sub ToolStripButton1_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ToolStripButton1.Click

        ' All persistence for this button is delegated to guardar_Cambios; this handler adds no
        ' checks of its own.
        guardar_Cambios()
    End Sub
End Class
