''' <summary>
''' Mail settings: the SMTP server the program sends mail through (setting smpt_serv). opciones
''' opens it when mail sending is switched on and no server is stored yet.
''' </summary>
Public Class CONFIGURACION_correo
    Inherits Form

    Public servidor As New TextBox With {.Name = "servidor", .Location = New Point(120, 15), .Width = 220}
    Public WithEvents Guardar As New Button With {.Name = "Guardar", .Text = "Guardar", .Location = New Point(120, 50)}
    Public WithEvents Cerrar As New Button With {.Name = "Cerrar", .Text = "Cerrar", .Location = New Point(210, 50)}

    Public Sub New()
        Text = "Configuración de correo"
        Name = "CONFIGURACION_correo"
        ClientSize = New Size(360, 90)
        StartPosition = FormStartPosition.CenterScreen
        Controls.Add(New Label With {.Text = "Servidor SMTP", .Location = New Point(10, 18)})
        Controls.AddRange({servidor, Guardar, Cerrar})
    End Sub

    Private Sub CONFIGURACION_correo_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Visible Then servidor.Text = My.Settings.smpt_serv
    End Sub

    Private Sub Guardar_Click(sender As Object, e As EventArgs) Handles Guardar.Click
        My.Settings.smpt_serv = servidor.Text
        My.Settings.Save()
        Me.Hide()
    End Sub

    Private Sub Cerrar_Click(sender As Object, e As EventArgs) Handles Cerrar.Click
        Me.Hide()
    End Sub
End Class
