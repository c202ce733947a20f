Imports System.Net.Mail

''' <summary>
''' E-mail to customers, opened from CLIENTES: the subject and text typed here go to every customer
''' with an e-mail address, through the mail server of the settings (smpt_serv, smpt_port,
''' smpt_usu, smpt_pass).
''' </summary>
Public Class correo
    Inherits Form

    Friend asunto As New TextBox With {.Location = New Point(80, 10), .Width = 400}
    Friend mensaje As New TextBox With {.Location = New Point(80, 40), .Size = New Size(400, 200), .Multiline = True, .ScrollBars = ScrollBars.Vertical}
    Friend WithEvents Button1 As New Button With {.Text = "Enviar", .Location = New Point(80, 250), .Width = 100}
    Friend WithEvents Button2 As New Button With {.Text = "Salir", .Location = New Point(190, 250), .Width = 100}
    Friend estado As New Label With {.Location = New Point(300, 255), .AutoSize = True}

    Public Sub New()
        Text = "Enviar email a clientes"
        ClientSize = New Size(500, 285)
        Controls.Add(New Label With {.Text = "Asunto", .Location = New Point(10, 13), .AutoSize = True})
        Controls.Add(New Label With {.Text = "Mensaje", .Location = New Point(10, 43), .AutoSize = True})
        Controls.AddRange(New Control() {asunto, mensaje, Button1, Button2, estado})
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If My.Settings.smpt_serv = "" Then
            MsgBox("Configure antes el servidor de correo en Opciones")
            Exit Sub
        End If
        Dim direcciones As New List(Of String)
        Using con As New MySql.Data.MySqlClient.MySqlConnection(Form1.constr), cmd As New MySql.Data.MySqlClient.MySqlCommand("SELECT EMAIL FROM CLIENTES WHERE EMAIL <> ''", con)
            con.Open()
            Using r = cmd.ExecuteReader()
                While r.Read()
                    direcciones.Add(r(0).ToString)
                End While
            End Using
        End Using
        Dim enviados As Integer
        Using smtp As New SmtpClient(My.Settings.smpt_serv, CInt(Val(If(My.Settings.smpt_port = "", "25", My.Settings.smpt_port))))
            If My.Settings.smpt_usu <> "" Then smtp.Credentials = New Net.NetworkCredential(My.Settings.smpt_usu, My.Settings.smpt_pass)
            For Each direccion In direcciones
                Try
                    Using m As New MailMessage(If(My.Settings.smpt_usu.Contains("@"), My.Settings.smpt_usu, "lanmeto@localhost"), direccion)
                        m.Subject = asunto.Text
                        m.Body = mensaje.Text
                        m.IsBodyHtml = False
                        m.Priority = MailPriority.Normal
                        smtp.Send(m)
                        enviados += 1
                    End Using
                Catch ex As Exception
                    Form1.insertar_notificacion("Email a " & direccion & ": " & ex.Message)
                End Try
            Next
        End Using
        estado.Text = enviados & " de " & direcciones.Count & " enviados"
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub
End Class
