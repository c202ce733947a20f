''' <summary>
''' A form for entering a sub-family under the family picked in fam1, where index 0 counts as "no
''' family" and the family id is the text of the selected item before its first space. Button1 loads
''' a JPG and saves a resized copy next to it, while Button3 opens Possubfam for that family.
''' Button2 saves the record through Form1 along with the original image path, clears the inputs,
''' refreshes Form1's sub-family list and hides the form.
''' </summary>
Public Class altasubfamilia

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        If fam1.SelectedIndex <> 0 Then
            Dim idfam As String
            ' Scans the item text one character at a time and keeps what comes before the first
            ' space, so "12 Tools" gives "12"; if the text has no space, idfam stays Nothing.
            For i = 1 To Len(fam1.SelectedItem.ToString)

                Dim y As String = Mid(fam1.SelectedItem.ToString, i, 1)

                If y = " " Then
                    Dim cuan As Integer = i - 1
                    idfam = Mid(fam1.SelectedItem.ToString, 1, cuan)
                    Exit For
                End If
            Next


            Possubfam.id_fam.Text = idfam
            Possubfam.actualizar_FAMILIAS()
            Possubfam.ShowDialog()
        Else
            MsgBox("Seleccione familia primero")
        End If
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        OpenFileDialog1.Filter = "Archivos Jpg|*.jpg"

        OpenFileDialog1.ShowDialog()
        ' A failure while loading, resizing or saving the image goes to the Catch block below.
        Try
            PictureBox1.Load(OpenFileDialog1.FileName)
            PictureBox1.Width = 45
            PictureBox1.Height = 45

            imagenred.Image = Form1.resizeImage(OpenFileDialog1.FileName)


            Label1.Text = OpenFileDialog1.FileName
            Dim largo As Integer = Len(Label1.Text)
            ' Inserts "mini" before the four-character extension: "C:\a\foto.jpg" (length 13)
            ' becomes "C:\a\foto" + "mini" + ".jpg".
            nom2.Text = Mid(Label1.Text, 1, largo - 4) + "mini" + Mid(Label1.Text, (largo - 3), largo)
            imagenred.Image.Save(nom2.Text)
            PictureBox1.Load(nom2.Text)

        Catch ex As Exception

            ' The message language follows My.Settings.idioma, and any unknown value falls back to
            ' Spanish.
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

        ' Runs even when loading failed, so the label always shows the chosen path.
        Label1.Text = OpenFileDialog1.FileName

    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click


        entrdat.entdatos(desc, Me, 0)

    End Sub

    Private Sub fam1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles fam1.SelectedIndexChanged

        ' Item 0 is the placeholder and is marked in coral until a real family is picked.
        If fam1.SelectedIndex = 0 Then
            fam1.BackColor = Color.LightCoral
        Else
            fam1.BackColor = Color.White
        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Dim idfam As String
        If fam1.SelectedIndex <> 0 Then

            For i = 1 To Len(fam1.SelectedItem.ToString)

                Dim y As String = Mid(fam1.SelectedItem.ToString, i, 1)

                If y = " " Then
                    Dim cuan As Integer = i - 1
                    idfam = Mid(fam1.SelectedItem.ToString, 1, cuan)
                    Exit For
                End If
            Next
        Else
            MsgBox("Seleccione familia primero")
            Exit Sub
        End If

        ' Val turns a non-numeric code into 0, and the path saved is the original file, not the
        ' "mini" copy.
        Form1.Guardar_sub_familia(CInt(Val(cod.Text)), idfam, OpenFileDialog1.FileName)

        desc.Text = ""
        pos.Text = ""
        pag.Text = ""
        Label1.Text = "---"
        PictureBox1.Image = Nothing
        OpenFileDialog1.FileName = ""
        cod.Text = Form1.ultfam()

        ' The family id is read again here so Form1 can reload the sub-families of that family.
        If fam1.SelectedIndex <> 0 Then

            For i = 1 To Len(fam1.SelectedItem.ToString)

                Dim y As String = Mid(fam1.SelectedItem.ToString, i, 1)

                If y = " " Then
                    Dim cuan As Integer = i - 1
                    idfam = Mid(fam1.SelectedItem.ToString, 1, cuan)
                    Exit For
                End If
            Next

            Form1.llenarSUBFAMILIAS(idfam)
        End If

        Me.Hide()
    End Sub


    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        ' Hides the form rather than closing it, so the instance and its field values stay in
        ' place.
        Me.Hide()

    End Sub


End Class
