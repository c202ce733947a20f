' Edits a client card design: it loads a stored design row from the D_TAR table into My.Settings,
' lets the user show or hide each client field and change its font face and size, and hands saving
' off to Form1. My.Settings is the shared state. The load handler fills it from the database, the
' menu handlers change single entries, and most of them call Save straight away so the values
' persist. Form1.dbCon is the one connection the load handler uses. It is closed, reopened,
' queried and closed again on each load. After a successful row read, the settings are saved
' before cargar_posiciones runs.
Imports MySql.Data.MySqlClient
Partial Public Class dise_tarj
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the design whose ID equals the position chosen in the disenos list. Every column of
    ''' the matching row is copied into My.Settings and mirrored into the id_d_t and n_d_t boxes.
    ''' Database IDs must line up with list positions, or the wrong row is loaded.
    ''' </summary>
    Private Sub CargarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CargarToolStripMenuItem.Click
        Dim h As Boolean = True
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If

        ' The connection is closed first when it exists, so Open here always starts from a closed
        ' state rather than one that is already open.
        Form1.dbCon.Open()
        Try


        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            h = False

        End Try


        Dim dataCommand As New MySqlCommand()
        dataCommand.Connection = Form1.dbCon
        ' The ID comes from SelectedIndex, not from the item text. For example, picking the third
        ' entry gives index 2, so the query asks for ID='2'. Nothing is selected gives -1, which
        ' matches no row.
        dataCommand.CommandText = "SELECT * FROM `D_TAR` WHERE `ID`='" & Me.disenos.SelectedIndex & "';"
        dataCommand.CommandType = Data.CommandType.Text
        Try
            ' A failure from ExecuteReader, such as no reachable server, goes to the outer Catch
            ' and is ignored without a message. The settings are left untouched and the connection
            ' is still closed at the end.
            Dim reader As IDataReader = dataCommand.ExecuteReader()
            While reader.Read()
                Try
                    ' One row is expected per ID, so this body normally runs once. When no row
                    ' matches, no setting changes and cargar_posiciones is not called.
                    My.Settings.id_d_t = reader("ID")
                    My.Settings.n_d_T = reader("NOMBRE")
                    Me.id_d_t.Text = My.Settings.id_d_t
                    Me.n_d_t.Text = My.Settings.n_d_T

                    '////empresa////
                    '////nombre de la empresa////
                    My.Settings.visi_empre = reader("VISI_empre")
                    My.Settings.t_fuen_empre = reader("T_FUEN_empre")
                    ' Val reads the leading number of the size column. A value of "12" becomes 12,
                    ' and text that starts with no digits becomes 0.
                    My.Settings.tama_fuen_empre = Val(reader("TAMA_FUEN_empre"))
                    My.Settings.empre_x = reader("empre_X")
                    My.Settings.empre_y = reader("empre_Y")
                    '////cif empresa////
                    My.Settings.visi_cif_empre = reader("VISI_cif_empre")
                    My.Settings.t_fuen_cif_empre = reader("T_FUEN_cif_empre")
                    My.Settings.tama_fuen_cif_empre = Val(reader("TAMA_FUEN_cif_empre"))
                    My.Settings.cif_empre_x = reader("cif_empre_X")
                    My.Settings.cif_empre_y = reader("cif_empre_Y")
                    '////telefono empresa////
                    My.Settings.visi_telefono_empre = reader("VISI_tele_empre")
                    My.Settings.t_fuen_telefono_empre = reader("T_FUEN_tele_empre")
                    My.Settings.tama_fuen_telefono_empre = Val(reader("TAMA_FUEN_tele_empre"))
                    My.Settings.telefono_empre_x = reader("tele_Empre_X")
                    My.Settings.telefono_empre_y = reader("tele_Empre_Y")
                    '////direccion empresa///
                    My.Settings.visi_direcc_empre = reader("VISI_direcc_Empre")
                    My.Settings.t_fuen_direcc_empre = reader("T_FUEN_direcc_empre")
                    My.Settings.tama_fuen_direcc_empre = Val(reader("TAMA_FUEN_direcc_empre"))
                    My.Settings.direcc_empre_x = reader("direcc_empre_X")
                    My.Settings.direcc_empre_y = reader("direcc_empre_Y")
                    '////cliente////
                    '////nombre cliente////
                    My.Settings.visi_nom_cli = reader("VISI_nom_cli")
                    My.Settings.t_fuen_nom_cli = reader("T_FUEN_nom_cli")
                    My.Settings.tama_fuen_nom_cli = Val(reader("TAMA_FUEN_nom_cli"))
                    My.Settings.nombre_cli_x = reader("nom_cli_X")
                    My.Settings.Nombre_cli_y = reader("nom_cli_Y")
                    '////cif cliente////
                    My.Settings.visi_cif_clie = reader("VISI_cif_cli")
                    My.Settings.t_fuen_cif_clie = reader("T_FUEN_cif_cli")
                    My.Settings.tama_fuen_cif_clie = Val(reader("TAMA_FUEN_cif_cli"))
                    My.Settings.cif_clie_x = reader("cif_cli_X")
                    My.Settings.cif_clie_y = reader("cif_cli_Y")
                    '////telefono cliente////
                    My.Settings.visi_telefono_cli = reader("VISI_TELE_cli")
                    My.Settings.t_fuen_telefono_cli = reader("T_FUEN_TELE_cli")
                    My.Settings.tama_fuen_telefono_cli = Val(reader("TAMA_FUEN_TELE_cli"))
                    My.Settings.telefono_cli_x = reader("TELE_cli_X")
                    My.Settings.telefono_cli_y = reader("TELE_cli_Y")
                    '////direccion cliente///
                    My.Settings.visi_direcc_cli = reader("VISI_direcc_CLI")
                    My.Settings.t_fuen_direcc_cli = reader("T_FUEN_direcc_CLI")
                    My.Settings.tama_fuen_direcc_cli = Val(reader("TAMA_FUEN_direcc_CLI"))
                    My.Settings.direcc_cli_x = reader("direcc_CLI_X")
                    My.Settings.direcc_cli_y = reader("direcc_CLI_Y")
                    '////Fecha y Hora////
                    My.Settings.visi_fecha_hora = reader("VISI_fecha")
                    My.Settings.t_fuen_fecha_hora = reader("T_FUEN_fecha")
                    My.Settings.tama_fuen_fecha_hora = Val(reader("TAMA_FUEN_fecha"))
                    My.Settings.fecha_hora_x = reader("fecha_X")
                    My.Settings.fecha_hora_y = reader("fecha_Y")
                    '////Numero de factura////
                    My.Settings.visi_n_fact = reader("VISI_n_fact")
                    My.Settings.t_fuen_n_fact = reader("T_FUEN_n_fact")
                    My.Settings.tama_fuen_n_fact = Val(reader("TAMA_FUEN_n_fact"))
                    My.Settings.n_fact_x = reader("n_fact_X")
                    My.Settings.n_fact_y = reader("n_fact_Y")
                    '////Localizacion////
                    My.Settings.visi_loc = reader("VISI_loc")
                    My.Settings.t_fuen_loc = reader("T_FUEN_loc")
                    My.Settings.tama_fuen_loc = Val(reader("TAMA_FUEN_loc"))
                    My.Settings.loc_x = reader("loc_X")
                    My.Settings.loc_y = reader("loc_Y")
                    '////Mesa////
                    My.Settings.visi_mesa = reader("VISI_mesa")
                    My.Settings.t_fuen_mesa = reader("T_FUEN_mesa")
                    My.Settings.tama_fuen_mesa = Val(reader("TAMA_FUEN_mesa"))
                    My.Settings.mesa_x = reader("mesa_X")
                    My.Settings.mesa_y = reader("mesa_Y")

                    '////Numero de comensales////
                    My.Settings.visi_n_comen = reader("VISI_n_comen")
                    My.Settings.t_fuen_n_comen = reader("T_FUEN_n_comen")
                    My.Settings.tama_fuen_n_comen = Val(reader("TAMA_FUEN_n_comen"))
                    My.Settings.n_comen_x = reader("n_comen_X")
                    My.Settings.n_comen_y = reader("n_comen_Y")
                    ' Everything read so far is saved before cargar_posiciones runs, so the new
                    ' values are already in My.Settings when it executes.
                    My.Settings.Save()


                    cargar_posiciones()
                Catch ex As Exception

                    ' If any column is missing or cannot be converted, its message is shown and
                    ' the handler leaves at once. Settings assigned before the failing column keep
                    ' their new values in memory but are not saved.
                    MessageBox.Show(ex.Message)
                    Exit Sub
                End Try
            End While
        Catch ex As Exception

            '** No MYSQL Server Running
        End Try


        Form1.dbCon.Close()
    End Sub
    ''' <summary>
    ''' A non-empty name in N_N_DISE is required. Otherwise the prompt appears in the language held
    ''' by idioma: 1 Spanish, 2 French, 3 English, and anything else Spanish.
    ''' </summary>
    Private Sub GuardarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuardarToolStripMenuItem.Click

        If N_N_DISE.Text = "" Then

            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Introduzca nombre para el nuevo diseño de Tarjeta de Cliente")
                Case "2"
                    MsgBox("Entrez le nom de la clientèle, nouveau design")
                Case "3"
                    MsgBox("Enter name for the new design Customer Card")
                Case Else
                    MsgBox("Introduzca nombre para el nuevo diseño de Tarjeta de Cliente")
            End Select
        Else
            ' Form1.nuevODISENO is called first and Form1.llenardiseños second, in that order.
            Form1.nuevODISENO()
            Form1.llenardiseños()
        End If

    End Sub

    ''' <summary>
    ''' Enables the save-design item only when n_d_t holds a real design name. The placeholder word
    ''' checked depends on idioma: "Ninguno" for 1 and the default, "Aucun" for 2, "None" for 3. For
    ''' example, with idioma "3" the text "Ninguno" still enables saving, because only "None" is
    ''' tested. Empty text disables saving in every language.
    ''' </summary>
    Private Sub n_d_t_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles n_d_t.Click

        Select Case My.Settings.idioma
            Case "1"
                '////si es ninguno que no permita guardar//
                If n_d_t.Text = "Ninguno" Or n_d_t.Text = "" Then

                    GuardarDiseñoDeTarjetaToolStripMenuItem.Enabled = False

                Else
                    GuardarDiseñoDeTarjetaToolStripMenuItem.Enabled = True
                End If
            Case "2"
                '////si es ninguno que no permita guardar//
                If n_d_t.Text = "Aucun" Or n_d_t.Text = "" Then

                    GuardarDiseñoDeTarjetaToolStripMenuItem.Enabled = False

                Else
                    GuardarDiseñoDeTarjetaToolStripMenuItem.Enabled = True

                End If
            Case "3"
                '////si es ninguno que no permita guardar//
                If n_d_t.Text = "None" Or n_d_t.Text = "" Then

                    GuardarDiseñoDeTarjetaToolStripMenuItem.Enabled = False

                Else
                    GuardarDiseñoDeTarjetaToolStripMenuItem.Enabled = True
                End If
            Case Else
                '////si es ninguno que no permita guardar//
                If n_d_t.Text = "Ninguno" Or n_d_t.Text = "" Then

                    GuardarDiseñoDeTarjetaToolStripMenuItem.Enabled = False

                Else
                    GuardarDiseñoDeTarjetaToolStripMenuItem.Enabled = True
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Saves under the ID shown in id_d_t, which the load handler fills from the row's ID column.
    ''' </summary>
    Private Sub GuardarDiseñoDeTarjetaToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GuardarDiseñoDeTarjetaToolStripMenuItem.Click
        Form1.guardardiseno(Me.id_d_t.Text)

    End Sub

    Private Sub ToolStripComboBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox3.Click

    End Sub
    Private Sub ToolStripComboBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox4.Click

    End Sub
    Private Sub ToolStripComboBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox5.Click

    End Sub
    Private Sub ToolStripComboBox6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox6.Click

    End Sub
    Private Sub ToolStripComboBox8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox8.Click

    End Sub

    ''' <summary>
    ''' Each visibility item follows the same pattern. It flips its own check mark, the field's
    ''' Visible flag and the matching visi_ setting together, so all three stay in agreement. Save
    ''' then keeps the choice across restarts.
    ''' </summary>
    Private Sub ToolStripMenuItem2c_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2c.Click
        If ToolStripMenuItem2c.Checked = True Then
            ToolStripMenuItem2c.Checked = False
            nom_apel_cli.Visible = False
            My.Settings.visi_nom_cli = False
        Else
            ToolStripMenuItem2c.Checked = True
            nom_apel_cli.Visible = True
            My.Settings.visi_nom_cli = True
        End If

        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' Same pattern, applied to cif_cli and visi_cif_clie.
    ''' </summary>
    Private Sub ToolStripMenuItem1c_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1c.Click
        If ToolStripMenuItem1c.Checked = True Then
            ToolStripMenuItem1c.Checked = False
            cif_cli.Visible = False
            My.Settings.visi_cif_clie = False
        Else
            ToolStripMenuItem1c.Checked = True
            cif_cli.Visible = True
            My.Settings.visi_cif_clie = True
        End If

        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' Same pattern, applied to telefono_cliente and visi_telefono_cli.
    ''' </summary>
    Private Sub ToolStripMenuItem3c_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3c.Click
        If ToolStripMenuItem3c.Checked = True Then
            ToolStripMenuItem3c.Checked = False
            telefono_cliente.Visible = False
            My.Settings.visi_telefono_cli = False
        Else
            ToolStripMenuItem3c.Checked = True
            telefono_cliente.Visible = True
            My.Settings.visi_telefono_cli = True
        End If

        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Flips the check mark, the direccion_cliente visibility and visi_direcc_cli together, with no
    ''' Save call in this handler.
    ''' </summary>
    Private Sub ToolStripMenuItem4c_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4c.Click
        If ToolStripMenuItem4c.Checked = True Then
            ToolStripMenuItem4c.Checked = False
            direccion_cliente.Visible = False
            My.Settings.visi_direcc_cli = False
        Else
            ToolStripMenuItem4c.Checked = True
            direccion_cliente.Visible = True
            My.Settings.visi_direcc_cli = True
        End If
    End Sub

    Private Sub ToolStripComboBox2c_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox2c.Click

    End Sub

    ''' <summary>
    ''' Index 0 is skipped, so choosing the first entry never changes the font. Any other entry
    ''' stores its text as the font name for nom_apel_cli.
    ''' </summary>
    Private Sub ToolStripComboBox2c_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox2c.SelectedIndexChanged
        If Me.ToolStripComboBox2c.SelectedIndex <> 0 Then
            My.Settings.t_fuen_nom_cli = ToolStripComboBox2c.SelectedItem.ToString()
            ' The setting is saved before the font is rebuilt. If the Font constructor fails, the
            ' exception is swallowed: the label keeps its old font while the stored name is
            ' already the new one.
            My.Settings.Save()

            Try

                ' The font is rebuilt from both stored values, pairing the chosen face with the
                ' current size setting.
                nom_apel_cli.Font = New Font(My.Settings.t_fuen_nom_cli, My.Settings.tama_fuen_nom_cli)

            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub ToolStripComboBox1c_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1c.Click

    End Sub

    Private Sub ToolStripComboBox1c_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox1c.SelectedIndexChanged
        ' As with the face list, entry 0 is ignored. Other entries set tama_fuen_nom_cli from the
        ' item text, so "14" gives a 14-point font when the label is rebuilt below.
        If Me.ToolStripComboBox1c.SelectedIndex <> 0 Then
            My.Settings.tama_fuen_nom_cli = ToolStripComboBox1c.SelectedItem.ToString()
            My.Settings.Save()

            Try

                ' The face comes from t_fuen_nom_cli, so a size change keeps whatever face was
                ' chosen last.
                nom_apel_cli.Font = New Font(My.Settings.t_fuen_nom_cli, My.Settings.tama_fuen_nom_cli)

            Catch ex As Exception

            End Try

        Else

        End If

    End Sub

    Private Sub ToolStripComboBox3c_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox3c.Click

    End Sub

    ''' <summary>
    ''' Face selection for cif_cli. It skips entry 0, saves the name into t_fuen_cif_clie, and then
    ''' rebuilds the font with tama_fuen_cif_clie.
    ''' </summary>
    Private Sub ToolStripComboBox3c_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox3c.SelectedIndexChanged
        If Me.ToolStripComboBox3c.SelectedIndex <> 0 Then
            My.Settings.t_fuen_cif_clie = ToolStripComboBox3c.SelectedItem.ToString()
            My.Settings.Save()

            Try

                cif_cli.Font = New Font(My.Settings.t_fuen_cif_clie, My.Settings.tama_fuen_cif_clie)

            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub ToolStripComboBox4c_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox4c.Click

    End Sub

    ''' <summary>
    ''' Size selection for cif_cli. It skips entry 0, stores the item text in tama_fuen_cif_clie and
    ''' saves. Any failure building the font is silently ignored.
    ''' </summary>
    Private Sub ToolStripComboBox4c_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox4c.SelectedIndexChanged
        If Me.ToolStripComboBox4c.SelectedIndex <> 0 Then
            My.Settings.tama_fuen_cif_clie = ToolStripComboBox4c.SelectedItem.ToString()
            My.Settings.Save()

            Try

                cif_cli.Font = New Font(My.Settings.t_fuen_cif_clie, My.Settings.tama_fuen_cif_clie)

            Catch ex As Exception

            End Try

        Else

        End If
    End Sub

    Private Sub ToolStripComboBox5c_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox5c.Click

    End Sub

    ''' <summary>
    ''' Face selection for telefono_cliente, paired with the size in tama_fuen_telefono_cli. Entry 0
    ''' is skipped, as in the other font lists.
    ''' </summary>
    Private Sub ToolStripComboBox5c_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox5c.SelectedIndexChanged
        If Me.ToolStripComboBox5c.SelectedIndex <> 0 Then
            My.Settings.t_fuen_telefono_cli = ToolStripComboBox5c.SelectedItem.ToString()
            My.Settings.Save()

            Try

                telefono_cliente.Font = New Font(My.Settings.t_fuen_telefono_cli, My.Settings.tama_fuen_telefono_cli)

            Catch ex As Exception

            End Try
        End If
    End Sub

    Private Sub ToolStripComboBox6c_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripComboBox6c.Click

    End Sub
End Class
