Imports MySql.Data.MySqlClient

''' <summary>
''' Settings of the price board (pantalla_bolsa): the four header pictures shown in turn (pc1..pc4),
''' the four shown during a crash (pcr1..pcr4) and the sound played when a crash starts
''' (audio_Crack). Each is a file path kept in CONFIGURACION under its name ("bolsa_pc1" …);
''' clicking a picture chooses its file.
''' </summary>
Public Class configuracion_bolsa
    Inherits Form

    Friend WithEvents pc1, pc2, pc3, pc4, pcr1, pcr2, pcr3, pcr4 As PictureBox
    Friend audio_Crack As New TextBox With {.Location = New Point(110, 250), .Width = 420}
    Friend WithEvents Button1 As New Button With {.Text = "Guardar", .Location = New Point(110, 285), .Width = 100}
    Friend WithEvents Button2 As New Button With {.Text = "Salir", .Location = New Point(220, 285), .Width = 100}
    Private rutas As New Dictionary(Of PictureBox, String)

    Public Sub New()
        Text = "Configuracion pantalla bolsa"
        ClientSize = New Size(560, 320)
        Dim cuadro = Function(x As Integer, y As Integer) New PictureBox With {.Location = New Point(x, y), .Size = New Size(120, 90), .SizeMode = PictureBoxSizeMode.Zoom, .BorderStyle = BorderStyle.FixedSingle}
        pc1 = cuadro(10, 30) : pc2 = cuadro(140, 30) : pc3 = cuadro(270, 30) : pc4 = cuadro(400, 30)
        pcr1 = cuadro(10, 145) : pcr2 = cuadro(140, 145) : pcr3 = cuadro(270, 145) : pcr4 = cuadro(400, 145)
        Controls.Add(New Label With {.Text = "Cabecero", .Location = New Point(10, 10), .AutoSize = True})
        Controls.Add(New Label With {.Text = "Cabecero durante el crack", .Location = New Point(10, 125), .AutoSize = True})
        Controls.Add(New Label With {.Text = "Audio crack", .Location = New Point(10, 253), .AutoSize = True})
        Controls.AddRange(New Control() {pc1, pc2, pc3, pc4, pcr1, pcr2, pcr3, pcr4, audio_Crack, Button1, Button2})
        cargar()
    End Sub

    Private Function nombres() As Dictionary(Of String, PictureBox)
        Return New Dictionary(Of String, PictureBox) From {{"pc1", pc1}, {"pc2", pc2}, {"pc3", pc3}, {"pc4", pc4}, {"pcr1", pcr1}, {"pcr2", pcr2}, {"pcr3", pcr3}, {"pcr4", pcr4}}
    End Function

    Private Sub poner_imagen(ByVal cuadro As PictureBox, ByVal ruta As String)
        rutas(cuadro) = ruta
        Try
            If ruta <> "" AndAlso IO.File.Exists(ruta) Then cuadro.Image = Image.FromFile(ruta) Else cuadro.Image = Nothing
        Catch
            cuadro.Image = Nothing
        End Try
    End Sub

    ''' <summary>Reads the paths from CONFIGURACION (nothing when the database can't be reached).</summary>
    Private Sub cargar()
        Try
            Using con As New MySqlConnection(Form1.constr), cmd As New MySqlCommand("SELECT id, VALOR FROM CONFIGURACION WHERE id LIKE 'bolsa\_%'", con)
                con.Open()
                Using r = cmd.ExecuteReader()
                    While r.Read()
                        Dim nombre As String = r("id").ToString.Substring(6)
                        If nombre = "audio_Crack" Then audio_Crack.Text = r("VALOR").ToString
                        If nombres.ContainsKey(nombre) Then poner_imagen(nombres()(nombre), r("VALOR").ToString)
                    End While
                End Using
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Private Sub elegir_imagen(sender As Object, e As EventArgs) Handles pc1.Click, pc2.Click, pc3.Click, pc4.Click, pcr1.Click, pcr2.Click, pcr3.Click, pcr4.Click
        Using d As New OpenFileDialog With {.Filter = "Imagenes|*.jpg;*.jpeg;*.png;*.gif;*.bmp"}
            If d.ShowDialog() = DialogResult.OK Then poner_imagen(DirectCast(sender, PictureBox), d.FileName)
        End Using
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        For Each par In nombres()
            Form1.insertar_CONFIGURACION("bolsa_" & par.Key, If(rutas.ContainsKey(par.Value), rutas(par.Value), ""), True)
        Next
        Form1.insertar_CONFIGURACION("bolsa_audio_Crack", audio_Crack.Text, True)
        Me.Hide()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub
End Class
