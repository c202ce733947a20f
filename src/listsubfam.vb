' A form for viewing and editing one subfamily record. A timer tick loads the row whose ID is in
' cod through a parameterized query on the shared Form1.dbCon connection, filling the text fields,
' the family box and the picture. The family box text starts with the family id and a space, and
' both family buttons read the id from the text before that first space. Button1 picks a JPG and
' saves a reduced "mini" copy beside it, and Button2 saves through Form1 and refreshes the
' subfamily list.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Public Class listsubfam

    Dim valor2 As String
    Dim valor As String
    Dim cobro_unic As String
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Hide()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        cargar_datos_fam(cod.Text)
        ' The timer is switched off after the first tick, so each enabling loads the record only
        ' once.
        Me.Timer1.Enabled = False
    End Sub
    Sub cargar_datos_fam(ByVal id As String)
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Form1.dbCon.Open()
        Dim sql As String
        Dim comando As New MySqlCommand
        comando.Connection = Form1.dbCon
        sql = "SELECT * FROM `SUBFAMILIAS` WHERE `ID`=@id;"
        comando.CommandText = sql
        comando.Parameters.AddWithValue("@id", id)
        comando.CommandType = CommandType.Text
        Dim drFinal As IDataReader
        drFinal = comando.ExecuteReader
        Dim imgart() As Byte
        Try
        While drFinal.Read
            Me.cod.Text = drFinal.Item(("id"))
            Me.desc.Text = drFinal.Item(("descripcion"))
            ' The trailing space makes sure the id-parsing loops in Button2 and Button3 always
            ' find a terminator, even when the text holds only the id.
            Me.fam1.Text = drFinal.Item(("id_familia")) & " "
            Me.pos.Text = drFinal.Item(("posicion"))
            Me.pag.Text = drFinal.Item(("pagina"))
            Me.Label8.Text = ""
            ' Label1 shows "---" until a new image file is chosen in Button1.
            Me.Label1.Text = "---"
            Me.PictureBox1.Image = Nothing
            ' A missing or unreadable filename or image only leaves the label empty and the
            ' picture blank; the other fields are still filled.
            Try
                Me.Label8.Text = drFinal.Item(("filename"))
                imgart = drFinal.Item("imagen")
                Form1.Bytes_imagen(imgart, "Imagen", PictureBox1)
            Catch ex As Exception
            End Try

        End While
        Finally
            drFinal.Close()
            Form1.dbCon.Close()
        End Try
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim car As String
        Dim codi As String
        Dim ncaracteres As Integer
        ' Index 0 counts as no family selected.
        If Me.fam1.SelectedIndex <> 0 Then
            ncaracteres = Len(Me.fam1.Text)
            For i = 1 To ncaracteres
                car = Mid(Me.fam1.Text, i, 1)
                If car = " " Then
                    ' For "12 Bebidas" the space is at i=3, so codi is "12".
                    codi = Mid(Me.fam1.Text, 1, i - 1)
                    Exit For
                End If
            Next

            Possubfammod.id_fam.Text = codi
            ' id_fam is set before the family list is updated and the dialog is shown modally.
            Possubfammod.actualizar_FAMILIAS()

            Possubfammod.ShowDialog()
        Else
            MsgBox("Seleccione familia primero")
        End If


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        OpenFileDialog1.Filter = "Archivos Jpg|*.jpg"

        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

        Try
            Me.PictureBox1.Load(OpenFileDialog1.FileName)
            Me.PictureBox1.Width = 45
            Me.PictureBox1.Height = 45
            Me.imagenred.Image = Form1.resizeImage(OpenFileDialog1.FileName)
            Me.Label1.Text = OpenFileDialog1.FileName
            Dim longitud = Len(Me.Label1.Text)
            ' For "C:\a\foto.jpg" (13 characters) this gives "C:\a\foto" + "mini" + ".jpg", i.e.
            ' "C:\a\fotomini.jpg"; this relies on a four-character extension.
            Me.nom2.Text = Mid(Me.Label1.Text, 1, longitud - 4) + "mini" + Mid(Me.Label1.Text, longitud - 3, longitud)
            Me.imagenred.Image.Save(Me.nom2.Text)
            ' The picture is reloaded from the saved reduced copy.
            Me.PictureBox1.Load(Me.nom2.Text)
        Catch ex As Exception
            Select Case My.Settings.idioma

                Case "1"
                    MsgBox("No se cargo la imagen")
                Case "2"
                    MsgBox("Pas de charge image")
                Case "3"
                    MsgBox("No image charge")
                Case Else
                    MsgBox("No se cargo la imagen")
            End Select
        End Try
        ' This runs even if the load failed.
        Me.Label1.Text = OpenFileDialog1.FileName
    End Sub
   
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim car As String
        Dim codfam As String
        Dim ncaracteres As Integer
        ncaracteres = Len(Me.fam1.Text)
        For i = 1 To ncaracteres
            car = Mid(Me.fam1.Text, i, 1)
            If car = " " Then
                codfam = Mid(Me.fam1.Text, 1, i - 1)
                Exit For
            End If
        Next
        ' cod.Text must convert to an integer. The filename passed is Label8, the one read from
        ' the record, not the newly chosen path.
        Form1.Modificar_sub_familia(CInt(Me.cod.Text), codfam, Me.Label8.Text)
        Form1.llenarSUBFAMILIAS(codfam)
        Me.Hide()
    End Sub


End Class
