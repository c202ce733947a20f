''' <summary>
''' Signs a shop in to the melrotro web service by posting an XML LoginComercio request through
''' Form1.PostData_login. On success it stores the identifier and password encrypted, both in user
''' settings and in Form1's configuration, then hides the dialog. On failure it shows an error and
''' stays open.
''' </summary>
Public Class datos_establecimiento_melrotro


    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        ' The password sits in CDATA, and any "]]>" in it is split across two sections so it
        ' cannot end the section early: "a]]>b" becomes "a]]]]><![CDATA[>b".
        Dim arg_PostData As String = "<?xml version=""1.0"" encoding=""UTF-8""?> <ws-v1c> <login>" + System.Security.SecurityElement.Escape(identificador.Text) + "</login> <pass><![CDATA[" + contrasena.Text.Replace("]]>", "]]]]><![CDATA[>") + "]]></pass> <comando nombre=""LoginComercio"" /> </ws-v1c>"
        Dim resp_login As Boolean = Form1.PostData_login(arg_PostData, "https://melrotro.com/ws")

        If resp_login = False Then

        Else
            Dim encri As New encriptador

            My.Settings.identificador_melrotro = encri.EncriptarCadena(identificador.Text)
            My.Settings.contrasena_melrotro = encri.EncriptarCadena(contrasena.Text)
            My.Settings.Save()

            ' These rows reuse the ciphertext just saved in My.Settings, so both stores hold the
            ' same encrypted values.
            Form1.insertar_CONFIGURACION("id_v1c.dp", My.Settings.identificador_melrotro, False)
            Form1.insertar_CONFIGURACION("C_v1c.dp", My.Settings.contrasena_melrotro, False)

            Me.Hide()
            Return
        End If
        ' Reached only on a failed login, because the success branch returns early.
        MsgBox("Error de Identificacion ó conexion con el servidor")
       
    End Sub

    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            contrasena.PasswordChar = ""
        Else
            contrasena.PasswordChar = "*"
        End If
    End Sub

    Private Sub datos_establecimiento_melrotro_FormClosing(sender As Object, e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        ' A close by the user is cancelled, so the dialog leaves the screen only by hiding after a
        ' successful sign-in. A close by Windows (shutdown) goes ahead.
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If

    End Sub

  
End Class
