' Hides and re-shows the attendance form while keeping focus on n_tarj. Button1 stops Timer1 and
' hides the form, Button49 stops Timer2 and resets the closing countdown from opciones, and
' MOSTRAR opens the form modally.
Imports System.Drawing.Drawing2D
Imports System.Drawing.Imaging
Imports System.Net.Mail
Imports System.Management
Imports System.Web
Imports System.Security.Cryptography
Imports System.Security.Cryptography.X509Certificates
Imports Xml = System.Xml
Imports System.Xml.Serialization

Partial Public Class ASISTENCIAS
    Inherits System.Windows.Forms.Form

    Private Sub ASISTENCIAS_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        n_tarj.Focus()
    End Sub

    Private Sub ASISTENCIAS_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        n_tarj.Focus()
        Button16.Select()
    End Sub
    Private Sub Button48_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Timer1.Enabled = False
        Button16.Select()
        n_tarj.Focus()
        Me.Hide()
    End Sub
    Private Sub Button49_Click(sender As Object, e As EventArgs) Handles Button49.Click
        Timer2.Enabled = False
        ' Int drops any fraction from the options text before CInt, so "4.7" gives 4.
        segundos_cierre = CInt(Int(opciones.t_ocultar_Asis.Text))
        GroupBox1.Visible = False
        segu.Visible = False
        segu.Text = CStr(segundos_cierre)
    End Sub
    Public Sub MOSTRAR()
        ' ShowDialog cannot run on a form that is already visible, so the form is shown to create
        ' it and then hidden before the modal call.
        MyBase.Show()
        Me.Hide()
        Button16.Select()
        n_tarj.Focus()
        Me.ShowDialog()
    End Sub
End Class
