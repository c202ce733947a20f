' Handles the article form's image selection and its price tiers. Each tier pairs a ps box and a
' pc box that are kept in step using the percentage rate typed in iva. Key presses on the price
' boxes are filtered through Modsolonumeros.SoloNumeros. Leaving a box (Validated) recomputes its
' partner: ps to pc multiplies by 1 + iva/100, and pc to ps divides by the same factor; both
' results are rounded to two decimals and passed through Form1.poner_ceros_importes. The image
' button saves a resized sibling file with "mini" in its name and shows that copy. Handler names
' such as TextBox5 do not match the controls; the Handles clause on each one decides which box it
' serves.
Imports System.Net.Mail
Imports MySql.Data.MySqlClient.MySqlConnection
Imports MySql.Data.MySqlClient
Imports System.Security.Cryptography
Imports System.Drawing.Imaging
Imports System.Drawing.Printing
Imports MySql.Data

Partial Public Class alta_articulo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Declared without a type, so it holds Object; ps1_Validated declares a local of the same
    ''' name, which hides this field inside that method.
    ''' </summary>
    Private ivas

    Private Sub Button3_Click(sender As Object, e As EventArgs)
    End Sub

    ''' <summary>
    ''' Lets the user pick a JPEG, writes a resized copy next to it and shows that copy; a failure
    ''' anywhere in the Try is logged through Form1.gestion_de_error and announced in the language
    ''' chosen by My.Settings.idioma.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' aqui carga imagen
        OpenFileDialog1.InitialDirectory = Application.StartupPath & "\Resources\Imagenes\"
        OpenFileDialog1.Filter = "Archivos Jpg|*.jpg"
        ' The dialog result is not examined, so the steps below run on whatever FileName holds
        ' once the dialog closes, and any exception they raise lands in the Catch.
        OpenFileDialog1.ShowDialog()

        Try

            PictureBox1.Load(OpenFileDialog1.FileName)
            ' The box is forced to 50 by 50 pixels after loading the full-size file; it is loaded
            ' again from the small copy further down.
            PictureBox1.Width = 50
            PictureBox1.Height = 50

            imagenred.Image = Form1.resizeImage(OpenFileDialog1.FileName)
            Label1.Text = OpenFileDialog1.FileName
            Dim long1 = Len(Label1.Text)

            ' Inserts "mini" before the last four characters: for "C:\img\foto.jpg" (15 chars),
            ' Mid(…,1,11) gives "C:\img\foto" and Mid(…,12,15) gives ".jpg", so the copy becomes
            ' "C:\img\fotomini.jpg". The naming relies on a four-character extension such as
            ' ".jpg".
            nom2.Text = Mid(Label1.Text, 1, long1 - 4) & "mini" & Mid(Label1.Text, long1 - 3, long1)

            ' The resized image is written to disk first so that PictureBox1 can then be loaded
            ' from the saved file.
            imagenred.Image.Save(nom2.Text)

            PictureBox1.Load(nom2.Text)

        Catch ex As Exception
            Form1.gestion_de_error(ex.ToString())
            ' Codes "1", "2" and "3" pick Spanish, French and English text; any other value falls
            ' back to the Spanish message.
            Select Case My.Settings.idioma
                Case "1"

                    Form1.Msg_temp(5, "No se cargo la imagen", "", 2)

                Case "2"

                    Form1.Msg_temp(5, "Pas de charge image", "", 2)

                Case "3"

                    Form1.Msg_temp(5, "No image charge", "", 2)

                Case Else

                    Form1.Msg_temp(5, "No se cargo la imagen", "", 2)

            End Select
        End Try

        ' Runs whether or not the Try succeeded, so Label1 shows the picked path even when loading
        ' failed.
        Label1.Text = OpenFileDialog1.FileName

    End Sub

    ''' <summary>
    ''' Setting a TabPage's Parent to Nothing removes it from its TabControl, hiding these tabs
    ''' until something re-parents them. With no Handles clause, this runs only when attached with
    ''' AddHandler or called directly.
    ''' </summary>
    Private Sub alataarticulo_Load(sender As Object, e As EventArgs)
        TabPage2.Parent = Nothing
        TabPage3.Parent = Nothing
        TabPage4.Parent = Nothing
        TabPage9.Parent = Nothing
        TabPage10.Parent = Nothing
        TabPage11.Parent = Nothing
        TabPage12.Parent = Nothing
        TabPage13.Parent = Nothing
    End Sub

    Private Sub TabPage1_Click(sender As Object, e As EventArgs) Handles TabPage1.Click

    End Sub

    ''' <summary>
    ''' No Handles clause here or on pc1_KeyPress, so ps1 and pc1 are filtered only if these
    ''' handlers are attached with AddHandler.
    ''' </summary>
    Private Sub ps1_KeyPress(sender As Object, e As KeyPressEventArgs)

        ' The character code goes to SoloNumeros; a return of 0 marks the key as handled, which
        ' stops the TextBox from inserting it. Every KeyPress handler below repeats this pattern.
        Dim cod As Short = Asc(e.KeyChar)
        cod = Modsolonumeros.SoloNumeros(cod)
        If cod = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub ps1_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub pc1_KeyPress(sender As Object, e As KeyPressEventArgs)
        Dim cod As Short = Asc(e.KeyChar)
        cod = Modsolonumeros.SoloNumeros(cod)
        If cod = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub pc1_TextChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Despite its name this serves ps2. Below, even-numbered TextBoxN handlers serve ps(N/2+1) and
    ''' odd-numbered ones serve pc((N+1)/2+1); for example, TextBox5 serves pc4 and TextBox16 serves
    ''' ps9.
    ''' </summary>
    Private Sub TextBox2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ps2.KeyPress

        Dim cod As Short = Asc(e.KeyChar)
        cod = Modsolonumeros.SoloNumeros(cod)
        If cod = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles ps2.TextChanged

    End Sub

    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pc2.KeyPress
        Dim cod As Short = Asc(e.KeyChar)
        cod = Modsolonumeros.SoloNumeros(cod)
        If cod = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles pc2.TextChanged

    End Sub

    Private Sub TextBox4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ps3.KeyPress

        Dim cod As Short = Asc(e.KeyChar)
        cod = Modsolonumeros.SoloNumeros(cod)
        If cod = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox4_TextChanged(sender As Object, e As EventArgs) Handles ps3.TextChanged

    End Sub

    Private Sub TextBox3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pc3.KeyPress

        Dim cod As Short = Asc(e.KeyChar)
        cod = Modsolonumeros.SoloNumeros(cod)
        If cod = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles pc3.TextChanged

    End Sub

    Private Sub TextBox6_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ps4.KeyPress

        Dim cod As Short = Asc(e.KeyChar)
        cod = Modsolonumeros.SoloNumeros(cod)
        If cod = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox6_TextChanged(sender As Object, e As EventArgs) Handles ps4.TextChanged

    End Sub

    Private Sub TextBox5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pc4.KeyPress

        Dim cod As Short = Asc(e.KeyChar)
        cod = Modsolonumeros.SoloNumeros(cod)
        If cod = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox5_TextChanged(sender As Object, e As EventArgs) Handles pc4.TextChanged

    End Sub

    Private Sub TextBox8_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ps5.KeyPress

        Dim cod As Short = Asc(e.KeyChar)
        cod = Modsolonumeros.SoloNumeros(cod)
        If cod = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox8_TextChanged(sender As Object, e As EventArgs) Handles ps5.TextChanged

    End Sub

    Private Sub TextBox7_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pc5.KeyPress

        Dim cod As Short = Asc(e.KeyChar)
        cod = Modsolonumeros.SoloNumeros(cod)
        If cod = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox7_TextChanged(sender As Object, e As EventArgs) Handles pc5.TextChanged

    End Sub

    Private Sub TextBox10_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ps6.KeyPress

        Dim cod As Short = Asc(e.KeyChar)
        cod = Modsolonumeros.SoloNumeros(cod)
        If cod = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox10_TextChanged(sender As Object, e As EventArgs) Handles ps6.TextChanged

    End Sub

    Private Sub TextBox9_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pc6.KeyPress

        Dim cod As Short = Asc(e.KeyChar)
        cod = Modsolonumeros.SoloNumeros(cod)
        If cod = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox9_TextChanged(sender As Object, e As EventArgs) Handles pc6.TextChanged

    End Sub

    Private Sub TextBox12_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ps7.KeyPress

        Dim cod As Short = Asc(e.KeyChar)
        cod = Modsolonumeros.SoloNumeros(cod)
        If cod = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox12_TextChanged(sender As Object, e As EventArgs) Handles ps7.TextChanged

    End Sub

    Private Sub TextBox11_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pc7.KeyPress

        Dim cod As Short = Asc(e.KeyChar)
        cod = Modsolonumeros.SoloNumeros(cod)
        If cod = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox11_TextChanged(sender As Object, e As EventArgs) Handles pc7.TextChanged

    End Sub

    Private Sub TextBox14_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ps8.KeyPress

        Dim cod As Short = Asc(e.KeyChar)
        cod = Modsolonumeros.SoloNumeros(cod)
        If cod = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox14_TextChanged(sender As Object, e As EventArgs) Handles ps8.TextChanged

    End Sub

    Private Sub TextBox13_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pc8.KeyPress

        Dim cod As Short = Asc(e.KeyChar)
        cod = Modsolonumeros.SoloNumeros(cod)
        If cod = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox13_TextChanged(sender As Object, e As EventArgs) Handles pc8.TextChanged

    End Sub

    Private Sub TextBox16_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ps9.KeyPress

        Dim cod As Short = Asc(e.KeyChar)
        cod = Modsolonumeros.SoloNumeros(cod)
        If cod = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox16_TextChanged(sender As Object, e As EventArgs) Handles ps9.TextChanged

    End Sub

    Private Sub TextBox15_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pc9.KeyPress

        Dim cod As Short = Asc(e.KeyChar)
        cod = Modsolonumeros.SoloNumeros(cod)
        If cod = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox15_TextChanged(sender As Object, e As EventArgs) Handles pc9.TextChanged

    End Sub

    ''' <summary>
    ''' Gross is net plus net/100 times the rate: ps1 = 10 and iva = 21 give 10 + 0.1 × 21 = 12.1.
    ''' Unlike ps2_Validated, the result is neither rounded nor passed through poner_ceros_importes,
    ''' and there is no Handles clause.
    ''' </summary>
    Private Sub ps1_Validated(sender As Object, e As EventArgs)

        ' CDbl on an empty string throws, so a blank box is treated as 0 before converting;
        ' iva.Text gets no such default and must already hold a number in every Validated handler.
        If ps1.Text = "" Then
            ps1.Text = "0"
        End If

        Dim ivas = iva.Text
        pc1.Text = CDbl(ps1.Text) + (CDbl(ps1.Text) / 100) * CDbl(iva.Text)


    End Sub

    ''' <summary>
    ''' Recovers the net price in ps2 from the gross one in pc2 by dividing by 1 + rate/100; the
    ''' same steps repeat for pc3 to pc9 below.
    ''' </summary>
    Private Sub TextBox1_Validated(sender As Object, e As EventArgs) Handles pc2.Validated

        If pc2.Text = "" Then
            pc2.Text = "0"
        End If

        ' Pads a one-digit rate so that 4 becomes "04" and the divisor "1,04" means 1.04 rather
        ' than 1.4.
        If Len(iva.Text) = 1 Then
            valor2 = "0" & iva.Text
        Else
            valor2 = iva.Text
        End If

        ' The factor is built as text with a comma, so CDbl reads it as a decimal only where the
        ' current culture uses a comma as its decimal separator. Example: iva = 21 gives "1,21" =
        ' 1.21, and pc2 = 121 yields ps2 = 100.
        valor = "1," & valor2

        ' Rounds to two decimals; assigning the Double to Text converts it back to a string in the
        ' current culture.
        ps2.Text = Math.Round(CDbl(pc2.Text) / CDbl(valor), 2)

        ' The rounded text passes through Form1.poner_ceros_importes, and its result replaces the
        ' box content.
        ps2.Text = Form1.poner_ceros_importes(ps2.Text)

    End Sub

    Private Sub TextBox3_Validated(sender As Object, e As EventArgs) Handles pc3.Validated

        If pc3.Text = "" Then
            pc3.Text = "0"
        End If

        If Len(iva.Text) = 1 Then
            valor2 = "0" & iva.Text
        Else
            valor2 = iva.Text
        End If

        valor = "1," & valor2

        ps3.Text = Math.Round(CDbl(pc3.Text) / CDbl(valor), 2)

        ps3.Text = Form1.poner_ceros_importes(ps3.Text)


    End Sub

    Private Sub TextBox5_Validated(sender As Object, e As EventArgs) Handles pc4.Validated

        If pc4.Text = "" Then
            pc4.Text = "0"
        End If

        If Len(iva.Text) = 1 Then
            valor2 = "0" & iva.Text
        Else
            valor2 = iva.Text
        End If

        valor = "1," & valor2

        ps4.Text = Math.Round(CDbl(pc4.Text) / CDbl(valor), 2)

        ps4.Text = Form1.poner_ceros_importes(ps4.Text)

    End Sub

    Private Sub TextBox7_Validated(sender As Object, e As EventArgs) Handles pc5.Validated

        If pc5.Text = "" Then
            pc5.Text = "0"
        End If

        If Len(iva.Text) = 1 Then
            valor2 = "0" & iva.Text
        Else
            valor2 = iva.Text
        End If

        valor = "1," & valor2

        ' With iva = 4 the divisor is 1.04, so pc5 = 52 gives ps5 = 50.
        ps5.Text = Math.Round(CDbl(pc5.Text) / CDbl(valor), 2)

        ps5.Text = Form1.poner_ceros_importes(ps5.Text)

    End Sub

    Private Sub TextBox9_Validated(sender As Object, e As EventArgs) Handles pc6.Validated

        If pc6.Text = "" Then
            pc6.Text = "0"
        End If

        If Len(iva.Text) = 1 Then
            valor2 = "0" & iva.Text
        Else
            valor2 = iva.Text
        End If

        valor = "1," & valor2

        ps6.Text = Math.Round(CDbl(pc6.Text) / CDbl(valor), 2)

        ps6.Text = Form1.poner_ceros_importes(ps6.Text)

    End Sub

    Private Sub TextBox11_Validated(sender As Object, e As EventArgs) Handles pc7.Validated

        If pc7.Text = "" Then
            pc7.Text = "0"
        End If

        If Len(iva.Text) = 1 Then
            valor2 = "0" & iva.Text
        Else
            valor2 = iva.Text
        End If

        valor = "1," & valor2

        ' Rounding happens after the division: pc7 = 10 with iva = 21 gives 8.2644…, shown as
        ' 8.26.
        ps7.Text = Math.Round(CDbl(pc7.Text) / CDbl(valor), 2)

        ps7.Text = Form1.poner_ceros_importes(ps7.Text)

    End Sub

    Private Sub TextBox13_Validated(sender As Object, e As EventArgs) Handles pc8.Validated

        If pc8.Text = "" Then
            pc8.Text = "0"
        End If

        If Len(iva.Text) = 1 Then
            valor2 = "0" & iva.Text
        Else
            valor2 = iva.Text
        End If

        valor = "1," & valor2

        ps8.Text = Math.Round(CDbl(pc8.Text) / CDbl(valor), 2)

        ps8.Text = Form1.poner_ceros_importes(ps8.Text)

    End Sub

    Private Sub TextBox15_Validated(sender As Object, e As EventArgs) Handles pc9.Validated

        If pc9.Text = "" Then
            pc9.Text = "0"
        End If

        If Len(iva.Text) = 1 Then
            valor2 = "0" & iva.Text
        Else
            valor2 = iva.Text
        End If

        valor = "1," & valor2

        ' A blanked pc9 was set to "0" above, so it yields ps9 = 0 for any rate.
        ps9.Text = Math.Round(CDbl(pc9.Text) / CDbl(valor), 2)

        ps9.Text = Form1.poner_ceros_importes(ps9.Text)


    End Sub

    ''' <summary>
    ''' Opposite direction to the pc handlers: the rate is used directly as a percentage, without
    ''' the "1," string they build. For example, ps2 = 100 with iva = 21 gives pc2 = 100 + 1 × 21 =
    ''' 121.
    ''' </summary>
    Private Sub ps2_Validated(sender As Object, e As EventArgs) Handles ps2.Validated

        If ps2.Text = "" Then
            ps2.Text = "0"
        End If



        ' Each direction rounds separately, so a round trip can shift a cent: ps2 = 8.26 at 21
        ' gives 8.26 × 1.21 = 9.9946, shown as 9.99, not 10.
        pc2.Text = Math.Round(CDbl(ps2.Text) + (CDbl(ps2.Text) / 100) * CDbl(iva.Text), 2)

        pc2.Text = Form1.poner_ceros_importes(pc2.Text)

    End Sub

    Private Sub ps3_Validated(sender As Object, e As EventArgs) Handles ps3.Validated

        If ps3.Text = "" Then
            ps3.Text = "0"
        End If

        ' Same formula as ps2_Validated, applied to the third tier: ps3 = 50 with iva = 10 gives
        ' 50 + 0.5 × 10 = 55.
        pc3.Text = Math.Round(CDbl(ps3.Text) + (CDbl(ps3.Text) / 100) * CDbl(iva.Text), 2)

        pc3.Text = Form1.poner_ceros_importes(pc3.Text)

    End Sub

End Class
