''' <summary>
''' Purchase of a licence, opened by web_login once the web account (usu, idu, passsa) is checked:
''' the edition is chosen and the maker's payment page (setting url_cobro) opened; the licence
''' itself is entered later in registro.
''' </summary>
Public Class Adquirir_licencia
    Inherits Form

    Friend usu As New TextBox With {.Location = New Point(110, 10), .Width = 200, .ReadOnly = True}
    Friend idu As New TextBox With {.Location = New Point(110, 40), .Width = 200, .ReadOnly = True}
    Friend passsa As New TextBox With {.Location = New Point(110, 70), .Width = 200, .UseSystemPasswordChar = True, .ReadOnly = True}
    Friend RadioButton1 As New RadioButton With {.Text = "Basic", .Location = New Point(110, 105), .AutoSize = True}
    Friend RadioButton2 As New RadioButton With {.Text = "Standart", .Location = New Point(110, 130), .AutoSize = True}
    Friend RadioButton3 As New RadioButton With {.Text = "Professional", .Location = New Point(110, 155), .AutoSize = True}
    Friend WithEvents Button1 As New Button With {.Text = "Comprar ( PayPal )", .Location = New Point(110, 190), .Width = 130}
    Friend WithEvents Button2 As New Button With {.Text = "Salir", .Location = New Point(250, 190), .Width = 80}

    Public Sub New()
        Text = "Adquirir licencia"
        ClientSize = New Size(350, 230)
        Controls.Add(New Label With {.Text = "Usuario", .Location = New Point(10, 13), .AutoSize = True})
        Controls.Add(New Label With {.Text = "ID usuario", .Location = New Point(10, 43), .AutoSize = True})
        Controls.Add(New Label With {.Text = "Password", .Location = New Point(10, 73), .AutoSize = True})
        Controls.Add(New Label With {.Text = "Licencia", .Location = New Point(10, 107), .AutoSize = True})
        Controls.AddRange(New Control() {usu, idu, passsa, RadioButton1, RadioButton2, RadioButton3, Button1, Button2})
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim tipo_lic As String
        If RadioButton1.Checked Then
            tipo_lic = "Basic"
        ElseIf RadioButton2.Checked Then
            tipo_lic = "Standart"
        ElseIf RadioButton3.Checked Then
            tipo_lic = "Professional"
        Else
            MsgBox("Por favor seleccione el tipo de licencia")
            Exit Sub
        End If
        Me.Hide()
        Form1.id_usuario_licencia = idu.Text
        Form1.avi_inter.Visible = True
        Dim encrip As New encriptador
        Try
            Process.Start(Replace(If(My.Settings.url_cobro <> "", My.Settings.url_cobro, "http://www.vendor.example/SoftServer/Recepcion_cobro2.aspx") & "?USU_IAD=" & encrip.EncriptarCadena(idu.Text) & "&N_MAQ=" & encrip.EncriptarCadena(registro.nmaquina.Text) &
                                  "&REF=" & encrip.EncriptarCadena("Licencia_LANMETO_" & tipo_lic) & "&SOFT=" & encrip.EncriptarCadena("LANMETO") & "&EMAIL=" & encrip.EncriptarCadena(registro.email.Text), " ", ""))
        Catch ex As Exception
            Form1.insertar_notificacion("No se pudo abrir la pagina de pago: " & ex.Message)
        End Try
        Form1.Timer11.Enabled = True
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub
End Class
