''' <summary>
''' Form for editing connection settings for a main server and a local server: database name, user,
''' password, address, port and shared path. Button1 copies each text box into My.Settings and into
''' the matching field on Form1, saves the settings, passes each value to
''' Form1.insertar_CONFIGURACION under its own key, then hides the form. Button2 switches password
''' masking on or off.
''' </summary>
Public Class datcon
   
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The database name goes only to My.Settings. Form1 receives no copy of it.
        My.Settings.n_bd = nbd.Text
        My.Settings.pass_servidor_principal = pass.Text
        Form1.password.Text = pass.Text
        My.Settings.pass_Servidor_local = pass2.Text
        Form1.password2.Text = pass2.Text
        Form1.usu_prin.Text = usu_prin.Text
        Form1.usu_loc.Text = usu_loc.Text
        My.Settings.usuario_principal = usu_prin.Text
        My.Settings.usuario_local = usu_loc.Text
        My.Settings.ip_servidor_principal = serv.Text
        Form1.server.Text = serv.Text
        My.Settings.ip_servidor_local = serv2.Text
        Form1.server2.Text = serv2.Text
        My.Settings.ruta_comp_servidor_principal = rut.Text
        Form1.rut_serv.Text = rut.Text
        My.Settings.ruta_comp_servidor_local = rut2.Text
        Form1.rut_serv2.Text = rut2.Text
        My.Settings.port_servidor_principal = port.Text
        Form1.port.Text = port.Text
        My.Settings.port_servidor_local = port2.Text
        Form1.port2.Text = port2.Text

        ' Each value is assigned to My.Settings before this point, so the calls below read back
        ' the values just entered.
        My.Settings.Save()
        ' Keys end in "_p" for the main server and "_l" for the local one. Every call passes True.
        Form1.insertar_CONFIGURACION("pass_p.dp", My.Settings.pass_servidor_principal, True)
        Form1.insertar_CONFIGURACION("server_p.dp", My.Settings.ip_servidor_principal, True)
        Form1.insertar_CONFIGURACION("usu_p.dp", My.Settings.usuario_principal, True)
        Form1.insertar_CONFIGURACION("n_bd.dp", My.Settings.n_bd, True)
        Form1.insertar_CONFIGURACION("rut_hue_p.dp", My.Settings.ruta_comp_servidor_principal, True)
        Form1.insertar_CONFIGURACION("port_p.dp", My.Settings.port_servidor_principal, True)
        Form1.insertar_CONFIGURACION("port_l.dp", My.Settings.port_servidor_local, True)
        Form1.insertar_CONFIGURACION("pass_l.dp", My.Settings.pass_Servidor_local, True)
        Form1.insertar_CONFIGURACION("server_l.dp", My.Settings.ip_servidor_local, True)
        Form1.insertar_CONFIGURACION("usu_l.dp", My.Settings.usuario_local, True)
        Form1.insertar_CONFIGURACION("rut_hue_l.dp", My.Settings.ruta_comp_servidor_local, True)
        ' Hide keeps this instance and its entered text for the next time it is shown.
        Me.Hide()
    End Sub


    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles passl.TextChanged

    End Sub

    Private Sub datcon_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub rut_TextChanged(sender As Object, e As EventArgs) Handles rut.TextChanged

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Each box toggles on its own. If one is masked and the other is not, a click swaps their
        ' states.
        If pass.PasswordChar = "*" Then
            pass.PasswordChar = ""
        Else
            pass.PasswordChar = "*"
        End If

        If pass2.PasswordChar = "*" Then
            pass2.PasswordChar = ""
        Else
            pass2.PasswordChar = "*"
        End If

    End Sub
End Class
