''' <summary>
''' Customer identification for the sale (TPV, invoices, article entry): by fingerprint, by card
''' or by searching the customer list. What the identified customer fills is decided by the
''' caller (Form1.modo_rellenar_dat_fact / modo_rellenar_dat_al_empe, TPV.tipooperacion "ident").
''' </summary>
Public Class f_ident
    Inherits System.Windows.Forms.Form

    Friend WithEvents Button1 As New Button With {.Text = "Huella", .Location = New Point(10, 10), .Size = New Size(120, 60)}
    Friend WithEvents Button2 As New Button With {.Text = "Tarjeta", .Location = New Point(140, 10), .Size = New Size(120, 60)}
    Friend WithEvents Button3 As New Button With {.Text = "Buscar cliente", .Location = New Point(270, 10), .Size = New Size(120, 60)}
    Friend WithEvents Button4 As New Button With {.Text = "Cancelar", .Location = New Point(400, 10), .Size = New Size(120, 60)}

    Public Sub New()
        Text = "Identificacion de cliente"
        ClientSize = New Size(530, 80)
        StartPosition = FormStartPosition.CenterScreen
        Controls.AddRange({Button1, Button2, Button3, Button4})
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Hide()
        TPV.tipooperacion.Text = "ident"
        TPV.ident_huella()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Hide()
        TPV.tipooperacion.Text = "ident"
        TPV.ident_tarj()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        TPV.tipooperacion.Text = "ident"
        busqu_cli.ShowDialog()
        Me.Hide()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Hide()
    End Sub
End Class
