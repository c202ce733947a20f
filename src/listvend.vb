''' <summary>
''' Edits one waiter record from the CAMAREROS table. cargar_datos clears the form, then fills it
''' from the row whose ID matches; Timer1 runs it once using the code already in ncod. Button3 picks
''' a picture, writes a reduced "mini" copy next to it and shows that copy. guar hands the code, an
''' image file name and a "Si"/"No" image flag to Form1.Modificar_CAMAREROS, refreshes Form1's list
''' and hides the form. The icon clicks send single text fields to entrdat.entdatos, and both guar
''' and Button1 hide the form rather than closing it.
''' </summary>
Public Class listvend
    Private Sub GroupBox1_Enter(sender As System.Object, e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub listcama_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub ntarjeta_Click(sender As System.Object, e As System.EventArgs) Handles ntarjeta.Click

    End Sub

    Private Sub guar_Click(sender As System.Object, e As System.EventArgs) Handles guar.Click

        ' Underscores and percent signs are stripped from the card number before the save call
        ' below, so "_12%3" becomes "123".
        ntarjeta.Text = Replace(ntarjeta.Text, "_", "")
        ntarjeta.Text = Replace(ntarjeta.Text, "%", "")

        ' An empty FileName means no picture was chosen since the last load, because cargar_datos
        ' clears it. In that case the stored file name kept in Label11 is sent with "No";
        ' otherwise the newly chosen path is sent with "Si".
        If OpenFileDialog1.FileName = "" Then
            Form1.Modificar_CAMAREROS(ncod.Text, Label11.Text, "No")
        Else
            Form1.Modificar_CAMAREROS(ncod.Text, OpenFileDialog1.FileName, "Si")
        End If
        Form1.llenarvendedores()

        Me.Hide()
    End Sub
    Sub cargar_datos(ByVal id As String)
        ' An empty id returns before any field is cleared, so the form keeps whatever it showed
        ' before.
        If id = "" Or id = Nothing Then Exit Sub

        ' Every field is blanked first so nothing from a previously shown record survives if the
        ' query finds no row.
        ncod.Text = ""
        nombre.Text = ""
        apellidos.Text = ""
        email.Text = ""
        telefono.Text = ""
        Label1.Text = "---"
        nom2.Text = "---"
        direcc.Text = ""
        pobla.Text = ""
        cod.Text = ""
        pw1.Text = ""
        ntarjeta.Text = ""
        pw2.Text = ""
        usuario.Text = ""
        OpenFileDialog1.FileName = ""
        ' These four boxes must be reset here because the loop below only ever sets them to True
        ' when the column holds "1".
        CheckBox_dtpva_m_mesas.Checked = False
        CheckBox_dtpva_m_varios.Checked = False
        CheckBox_dtpva_m_recargar.Checked = False
        CheckBox_dtpva_m_mod_lin.Checked = False

        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If
        Form1.dbCon.Open()

        Dim Activo, Encargado, gestion As String
        Dim rowImage As Byte()
        Dim dtpva_m_mesas, dtpva_m_varios, dtpva_m_recargar, dtpva_m_mod_lin As String

        Dim cmd4 As New MySql.Data.MySqlClient.MySqlCommand
        cmd4.Connection = Form1.dbCon
        cmd4.CommandText = "SELECT * FROM `CAMAREROS` WHERE `ID`=@id;"
        cmd4.Parameters.AddWithValue("@id", id)
        cmd4.CommandType = CommandType.Text
        Dim r4 As IDataReader
        r4 = cmd4.ExecuteReader()
        While r4.Read

            ncod.Text = r4("id")
            nombre.Text = r4("nombre")
            apellidos.Text = r4("apellidos")
            falta.Text = r4("fechaalta")
            email.Text = r4("email")
            telefono.Text = r4("telefono")
            usuario.Text = r4("usuario")
            ' If the imagen column cannot be read as a byte array, for example when it is null,
            ' the error is swallowed and rowImage stays Nothing.
            Try
                rowImage = r4("imagen")
            Catch ex As Exception

            End Try

            Label11.Text = r4("filename")
            Activo = r4("activo")
            Encargado = r4("encargado")
            gestion = r4("gestion")
            ntarjeta.Text = r4("N_Tarjeta")
            pw1.Text = r4("password")

            dtpva_m_mesas = r4("dtpva_m_mesas")
            dtpva_m_varios = r4("dtpva_m_varios")
            dtpva_m_recargar = r4("dtpva_m_recargar")
            dtpva_m_mod_lin = r4("dtpva_m_mod_lin")

            ' The three address fields share one Try block, so a failure reading direccion also
            ' leaves poblacion and codigo blank.
            Try
                direcc.Text = r4("direccion")
                pobla.Text = r4("poblacion")
                cod.Text = r4("codigo")
            Catch ex As Exception

            End Try

            ' Unlike the four permission boxes, these three are set both ways, so any value other
            ' than "1" unticks them.
            If Activo = "1" Then
                checkbox1.Checked = True
            Else
                checkbox1.Checked = False
            End If

            If Encargado = "1" Then
                CheckBox2.Checked = True
            Else
                CheckBox2.Checked = False
            End If
            If gestion = "1" Then
                CheckBox3.Checked = True
            Else
                CheckBox3.Checked = False

            End If


            If dtpva_m_mesas = "1" Then
                CheckBox_dtpva_m_mesas.Checked = True
            End If

            If dtpva_m_varios = "1" Then
                CheckBox_dtpva_m_varios.Checked = True
            End If

            If dtpva_m_recargar = "1" Then
                CheckBox_dtpva_m_recargar.Checked = True
            End If

            If dtpva_m_mod_lin = "1" Then
                CheckBox_dtpva_m_mod_lin.Checked = True
            End If

            ' A row without an image closes the connection and leaves the method, so no further
            ' rows are read. Otherwise the bytes go to Form1.Bytes_imagen along with Label8's text
            ' and PictureBox1.
            If rowImage Is Nothing Then
                Form1.dbCon.Close()
                Exit Sub
            Else
                Form1.Bytes_imagen(rowImage, Label8.Text, PictureBox1)
            End If

        End While
        Form1.dbCon.Close()
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim longitud As Integer
        ' Filter text follows the language setting ("1", "2" or "3"). Any other value falls back
        ' to the same filter as "1".
        Select Case My.Settings.idioma
            Case "1"
                OpenFileDialog1.Filter = "Archivos Jpg|*.jpg|Archivos Bmp|*.bmp|Archivos Gif|*.gif|Archivos de íconos|*.ico"
            Case "2"
                OpenFileDialog1.Filter = "fichiers JPG | JPG | * | *. Bmp Bmp. | Fichiers GIF | * | Gif. Icône des fichiers | *. Ico"
            Case "3"
                OpenFileDialog1.Filter = "Jpg Files|*.jpg|Bmp Files|*.bmp|Gif Files|*.gif|Icon Files|*.ico"
            Case Else
                OpenFileDialog1.Filter = "Archivos Jpg|*.jpg|Archivos Bmp|*.bmp|Archivos Gif|*.gif|Archivos de íconos|*.ico"
        End Select
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Try
            PictureBox1.Load(OpenFileDialog1.FileName)
            PictureBox1.Width = 45
            PictureBox1.Height = 45
            imagenred.Image = Form1.resizeImage(OpenFileDialog1.FileName)
            Label1.Text = OpenFileDialog1.FileName
            longitud = Len(Label1.Text)
            ' The last four characters are treated as the extension, and "mini" is inserted before
            ' them. For example, C:\a\foto.jpg (13 characters) becomes C:\a\foto plus mini plus
            ' .jpg, giving C:\a\fotomini.jpg.
            nom2.Text = Mid(Label1.Text, 1, longitud - 4) & "mini" & Mid(Label1.Text, longitud - 3, longitud)
            imagenred.Image.Save(nom2.Text)
            PictureBox1.Load(nom2.Text)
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
        Label1.Text = OpenFileDialog1.FileName
    End Sub

    Private Sub PictureBox2_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Hiding without saving leaves edits in the controls until the next cargar_datos clears them.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Me.Hide()
    End Sub

    Private Sub PictureBox10_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox10.Click
        ' Each icon handler passes its paired text box to entrdat.entdatos with the form and the
        ' argument 0.
        entrdat.entdatos(ntarjeta, Me, 0)
    End Sub

    Private Sub PictureBox9_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox9.Click
        entrdat.entdatos(pw2, Me, 0)
    End Sub
    Private Sub PictureBox2_Click_1(sender As System.Object, e As System.EventArgs) Handles PictureBox2.Click
        entrdat.entdatos(nombre, Me, 0)
    End Sub

    Private Sub PictureBox8_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox8.Click
        entrdat.entdatos(pw1, Me, 0)
    End Sub

    Private Sub PictureBox7_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox7.Click
        entrdat.entdatos(usuario, Me, 0)
    End Sub

    Private Sub PictureBox6_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox6.Click
        entrdat.entdatos(email, Me, 0)
    End Sub

    Private Sub PictureBox4_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox4.Click
        entrdat.entdatos(telefono, Me, 0)
    End Sub

    Private Sub PictureBox3_Click(sender As System.Object, e As System.EventArgs) Handles PictureBox3.Click
        entrdat.entdatos(apellidos, Me, 0)
    End Sub

    Private Sub Timer1_Tick(sender As System.Object, e As System.EventArgs) Handles Timer1.Tick
        ' The timer reloads the record for the current code, then disables itself so the load
        ' happens only once per time it is enabled.
        cargar_datos(ncod.Text)
        Timer1.Enabled = False
    End Sub

    Private Sub ntarjeta_TextChanged(sender As System.Object, e As System.EventArgs) Handles ntarjeta.TextChanged

    End Sub
End Class
