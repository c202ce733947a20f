Imports MySql.Data.MySqlClient

''' <summary>
''' Page (1 to 9) and slot (1 to 9) of a family button on the sales screen, chosen while changing a
''' family in listfam: the nine buttons show the families of the page, Accept hands page and slot
''' back to listfam.
''' </summary>
Public Class posfammod
    Inherits Form

    Friend WithEvents pag As New TextBox With {.Location = New Point(60, 250), .Size = New Size(30, 20), .ReadOnly = True, .Text = "1"}
    Friend WithEvents pos As New TextBox With {.Location = New Point(160, 250), .Size = New Size(30, 20), .ReadOnly = True, .Text = "1"}
    Friend WithEvents ant As New Button With {.Location = New Point(12, 210), .Size = New Size(80, 28), .Text = "<<", .Enabled = False}
    Friend WithEvents sig As New Button With {.Location = New Point(270, 210), .Size = New Size(80, 28), .Text = ">>"}
    Friend WithEvents Button1 As New Button With {.Location = New Point(170, 280), .Size = New Size(90, 28), .Text = "Aceptar"}
    Friend WithEvents Button2 As New Button With {.Location = New Point(265, 280), .Size = New Size(90, 28), .Text = "Cancelar"}
    Friend PictureBox1 As New PictureBox With {.Visible = False}
    Friend ReadOnly fam As New List(Of Button)

    Public Sub New()
        Text = "Posición de la familia"
        ClientSize = New Size(365, 320)
        For i = 1 To 9
            Dim n = i
            Dim b As New Button With {.Name = "fam" & i, .Location = New Point(12 + ((i - 1) Mod 3) * 115, 12 + ((i - 1) \ 3) * 65), .Size = New Size(110, 60)}
            AddHandler b.Click, Sub() pos.Text = n.ToString
            fam.Add(b)
            Controls.Add(b)
        Next
        Controls.Add(New Label With {.Text = "Página", .Location = New Point(12, 253), .AutoSize = True})
        Controls.Add(New Label With {.Text = "Posición", .Location = New Point(105, 253), .AutoSize = True})
        Controls.AddRange(New Control() {pag, pos, ant, sig, Button1, Button2, PictureBox1})
    End Sub

    ''' <summary>Shows on the nine buttons the names and pictures of the families of the page.</summary>
    Public Sub actualizar_FAMILIAS()
        For Each b In fam
            b.Text = ""
            b.Image = Nothing
        Next
        Using con As New MySqlConnection(Form1.constr), cmd As New MySqlCommand("SELECT descripcion, posicion, imagen FROM FAMILIAS WHERE pagina=@pagina", con)
            cmd.Parameters.AddWithValue("@pagina", pag.Text)
            con.Open()
            Using r = cmd.ExecuteReader()
                While r.Read()
                    Dim n As Integer = CInt(Val(r("posicion").ToString))
                    If n < 1 Or n > 9 Then Continue While
                    fam(n - 1).Text = r("descripcion").ToString
                    If Not IsDBNull(r("imagen")) Then
                        Form1.Bytes_imagen(r("imagen"), "Imagen", PictureBox1)
                        fam(n - 1).Image = PictureBox1.Image
                    End If
                End While
            End Using
        End Using
    End Sub

    Private Sub sig_Click(sender As Object, e As EventArgs) Handles sig.Click
        pag.Text = Val(pag.Text) + 1
        ant.Enabled = True
        If pag.Text = "9" Then sig.Enabled = False
        actualizar_FAMILIAS()
    End Sub

    Private Sub ant_Click(sender As Object, e As EventArgs) Handles ant.Click
        pag.Text = Val(pag.Text) - 1
        sig.Enabled = True
        If pag.Text = "1" Then ant.Enabled = False
        actualizar_FAMILIAS()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        listfam.pag.Text = pag.Text
        listfam.pos.Text = pos.Text
        Me.Hide()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub
End Class
