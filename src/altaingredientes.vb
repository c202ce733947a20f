' Backs an entry form for a new ingredient. It holds nine pairs of amount boxes (ps1–ps9 and
' pc1–pc9) linked by the percentage in iva, plus stock fields, a description, an optional picture
' and a save button. Keystrokes in the numeric boxes pass through Modsolonumeros.SoloNumeros.
' Leaving a box fills a blank with "0" and recomputes its partner: a ps box adds iva percent to
' give its pc value, and a pc box divides by one plus the rate to give back the ps value. Choosing
' a picture writes a resized copy beside the original. Saving trims the amount texts, hands cod
' and the picture path to Form1.Guardar_ingrediente, resets every field and reloads cod from
' Form1.ulting.
Imports System.Management
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient
Imports System.Drawing.Imaging
Public Class altaINGREDIENTES
    ''' <summary>
    ''' valor2 and valor are scratch text shared by the nine pc Validated handlers. Each handler
    ''' rewrites both before reading them, so neither carries meaning from one call to the next.
    ''' </summary>
    Dim valor2 As String
    Dim valor As String
    ''' <summary>
    ''' Load does no work, so the form starts from whatever state its controls already hold. Because
    ''' Button4 only hides the form, showing it again brings back the previous entries.
    ''' </summary>
    Private Sub altaINGREDIENTES_Load(sender As Object, e As EventArgs) Handles Me.Load
    End Sub

    ''' <summary>
    ''' Every numeric box on the form uses this same filter. The character code goes to
    ''' Modsolonumeros.SoloNumeros, and a return of 0 marks the key as handled, so it never reaches
    ''' the TextBox. Any other return lets the original key through untouched, because the returned
    ''' code is only compared with 0 and is never written back into e.KeyChar.
    ''' </summary>
    Private Sub ps1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ps1.KeyPress
        ' Asc gives the code of the typed character, and CShort narrows it to the Short that
        ' SoloNumeros is passed and returns here.
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))
        keyAscii = Modsolonumeros.SoloNumeros(CShort(keyAscii))
        If keyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' No reaction to ps1 changing while typing; ps1 only drives pc1 when focus leaves it, through
    ''' ps1_Validated.
    ''' </summary>
    Private Sub ps1_TextChanged(sender As Object, e As EventArgs) Handles ps1.TextChanged
    End Sub

    Private Sub pc1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pc1.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))
        keyAscii = Modsolonumeros.SoloNumeros(CShort(keyAscii))
        If keyAscii = 0 Then
            e.Handled = True
        End If
    End Sub
    ''' <summary>
    ''' pc1 is the only one of the nine pc boxes that colours itself. It turns LightCoral when its
    ''' text is empty or reads exactly "0" or "0,00", so spellings such as "0.00" or "0,0" still
    ''' show white.
    ''' </summary>
    Private Sub pc1_TextChanged(sender As Object, e As EventArgs) Handles pc1.TextChanged

        If pc1.Text = "0,00" Or pc1.Text = "0" Or pc1.Text = "" Then
            pc1.BackColor = Color.LightCoral
        Else
            pc1.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Despite the TextBox names, the handlers from here down to ComboBox1_SelectedIndexChanged are
    ''' wired by their Handles clauses to ps2–ps9 and pc2–pc9. Each KeyPress repeats the SoloNumeros
    ''' filter, and each TextChanged does nothing.
    ''' </summary>
    Private Sub TextBox2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ps2.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))
        keyAscii = Modsolonumeros.SoloNumeros(CShort(keyAscii))
        If keyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles ps2.TextChanged

    End Sub

    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pc2.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))
        keyAscii = Modsolonumeros.SoloNumeros(CShort(keyAscii))
        If keyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox4_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ps3.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))
        keyAscii = Modsolonumeros.SoloNumeros(CShort(keyAscii))
        If keyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox4_TextChanged(sender As Object, e As EventArgs) Handles ps3.TextChanged

    End Sub

    Private Sub TextBox3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pc3.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))
        keyAscii = Modsolonumeros.SoloNumeros(CShort(keyAscii))
        If keyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles pc3.TextChanged

    End Sub

    Private Sub TextBox6_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ps4.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))
        keyAscii = Modsolonumeros.SoloNumeros(CShort(keyAscii))
        If keyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox6_TextChanged(sender As Object, e As EventArgs) Handles ps4.TextChanged

    End Sub

    Private Sub TextBox5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pc4.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))
        keyAscii = Modsolonumeros.SoloNumeros(CShort(keyAscii))
        If keyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox5_TextChanged(sender As Object, e As EventArgs) Handles pc4.TextChanged

    End Sub

    Private Sub TextBox8_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ps5.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))
        keyAscii = Modsolonumeros.SoloNumeros(CShort(keyAscii))
        If keyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox8_TextChanged(sender As Object, e As EventArgs) Handles ps5.TextChanged

    End Sub

    Private Sub TextBox7_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pc5.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))
        keyAscii = Modsolonumeros.SoloNumeros(CShort(keyAscii))
        If keyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox7_TextChanged(sender As Object, e As EventArgs) Handles pc5.TextChanged

    End Sub

    Private Sub TextBox10_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ps6.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))
        keyAscii = Modsolonumeros.SoloNumeros(CShort(keyAscii))
        If keyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox10_TextChanged(sender As Object, e As EventArgs) Handles ps6.TextChanged

    End Sub

    Private Sub TextBox9_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pc6.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))
        keyAscii = Modsolonumeros.SoloNumeros(CShort(keyAscii))
        If keyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox9_TextChanged(sender As Object, e As EventArgs) Handles pc6.TextChanged

    End Sub

    Private Sub TextBox12_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ps7.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))
        keyAscii = Modsolonumeros.SoloNumeros(CShort(keyAscii))
        If keyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox12_TextChanged(sender As Object, e As EventArgs) Handles ps7.TextChanged

    End Sub

    Private Sub TextBox11_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pc7.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))
        keyAscii = Modsolonumeros.SoloNumeros(CShort(keyAscii))
        If keyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox11_TextChanged(sender As Object, e As EventArgs) Handles pc7.TextChanged

    End Sub

    Private Sub TextBox14_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ps8.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))
        keyAscii = Modsolonumeros.SoloNumeros(CShort(keyAscii))
        If keyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox14_TextChanged(sender As Object, e As EventArgs) Handles ps8.TextChanged

    End Sub

    Private Sub TextBox13_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pc8.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))
        keyAscii = Modsolonumeros.SoloNumeros(CShort(keyAscii))
        If keyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox13_TextChanged(sender As Object, e As EventArgs) Handles pc8.TextChanged

    End Sub

    Private Sub TextBox16_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ps9.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))
        keyAscii = Modsolonumeros.SoloNumeros(CShort(keyAscii))
        If keyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox16_TextChanged(sender As Object, e As EventArgs) Handles ps9.TextChanged

    End Sub

    Private Sub TextBox15_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pc9.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))
        keyAscii = Modsolonumeros.SoloNumeros(CShort(keyAscii))
        If keyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox15_TextChanged(sender As Object, e As EventArgs) Handles pc9.TextChanged

    End Sub

    ''' <summary>
    ''' Recomputes all nine pc boxes at once as ps plus iva percent of ps. For example, ps "10" with
    ''' iva "21" gives 10 + 10/100*21 = 12.1. Unlike the Validated handlers, it neither swaps commas
    ''' for dots nor rounds the result.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs)
        pc1.Text = Val(ps1.Text) + (Val(ps1.Text) / 100 * Val(iva.Text))
        pc2.Text = Val(ps2.Text) + (Val(ps2.Text) / 100 * Val(iva.Text))
        pc3.Text = Val(ps3.Text) + (Val(ps3.Text) / 100 * Val(iva.Text))

        pc4.Text = Val(ps4.Text) + (Val(ps4.Text) / 100 * Val(iva.Text))
        pc5.Text = Val(ps5.Text) + (Val(ps5.Text) / 100 * Val(iva.Text))
        pc6.Text = Val(ps6.Text) + (Val(ps6.Text) / 100 * Val(iva.Text))
        pc7.Text = Val(ps7.Text) + (Val(ps7.Text) / 100 * Val(iva.Text))
        pc8.Text = Val(ps8.Text) + (Val(ps8.Text) / 100 * Val(iva.Text))
        pc9.Text = Val(ps9.Text) + (Val(ps9.Text) / 100 * Val(iva.Text))
    End Sub

    ''' <summary>
    ''' Back-calculates ps1 from the amount in pc1 by dividing by 1 + iva/100, with the divisor
    ''' built as text. The same body repeats for pc2–pc9 below, and each copy writes only its own ps
    ''' partner. Setting ps1.Text here does not raise ps1's Validated event, so the pair of handlers
    ''' never bounces values back and forth.
    ''' </summary>
    Private Sub pc1_Validated(sender As Object, e As EventArgs) Handles pc1.Validated
        ' A blank box becomes "0" first, so the division below always sees a number and the field
        ' is not left empty.
        If pc1.Text = "" Then
            pc1.Text = "0"
        End If
        ' The rate is padded to two digits so it can follow "1.": iva "7" gives "07" and then
        ' "1.07", while iva "21" gives "1.21". This equals 1 + iva/100 only while iva.Text holds
        ' one or two digits. An empty iva gives "1.", which Val reads as 1, leaving the amount
        ' unchanged.
        If Len(iva.Text) = 1 Then
            valor2 = "0" & iva.Text
        Else
            valor2 = iva.Text
        End If
        ' valor is parsed by Val, which accepts only a dot as decimal separator, so the divisor
        ' must be built with "." whatever the culture.
        valor = "1." & valor2
        ' The comma in pc1 is swapped for a dot so Val reads the decimals, and Math.Round keeps
        ' two places using its default round-half-to-even rule. Example: pc1 "12,10" with iva "21"
        ' gives 12.1 / 1.21 = 10, so ps1 shows "10"; pc1 "10" gives 8.264… and ps1 shows 8.26.
        ' Assigning the Double to Text formats it with the current culture, so results can come
        ' back with a comma, which is why every reader replaces it.
        ps1.Text = Math.Round(Val(pc1.Text.Replace(",", ".")) / Val(valor), 2)
    End Sub

    ''' <summary>
    ''' Forward calculation for the first pair: pc1 becomes ps1 plus iva percent of ps1, rounded to
    ''' two decimals. Example: ps1 "10" with iva "21" gives 10 + 10/100*21 = 12.1, the value that
    ''' pc1_Validated turns back into 10. Writing pc1.Text raises pc1_TextChanged, so the coral
    ''' highlight clears as soon as a non-zero amount arrives.
    ''' </summary>
    Private Sub ps1_Validated(sender As Object, e As EventArgs) Handles ps1.Validated
        ' Leaving ps1 empty stores "0" and therefore also forces pc1 to 0 on the next line.
        If ps1.Text = "" Then
            ps1.Text = "0"
        End If
        pc1.Text = Math.Round(Val(ps1.Text.Replace(",", ".")) + (Val(ps1.Text.Replace(",", ".")) / 100 * Val(iva.Text)), 2)

    End Sub

    ''' <summary>
    ''' Same back-calculation as pc1_Validated, wired to pc2 despite its name and writing ps2.
    ''' TextBox3, 5, 7, 9, 11, 13 and 15 below follow the same pattern for pc3–pc9 in turn.
    ''' </summary>
    Private Sub TextBox1_Validated(sender As Object, e As EventArgs) Handles pc2.Validated
        If pc2.Text = "" Then
            pc2.Text = "0"
        End If
        If Len(iva.Text) = 1 Then
            valor2 = "0" & iva.Text
        Else
            valor2 = iva.Text
        End If
        valor = "1." & valor2
        ps2.Text = Math.Round(Val(pc2.Text.Replace(",", ".")) / Val(valor), 2)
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
        valor = "1." & valor2
        ps3.Text = Math.Round(Val(pc3.Text.Replace(",", ".")) / Val(valor), 2)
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
        valor = "1." & valor2
        ps4.Text = Math.Round(Val(pc4.Text.Replace(",", ".")) / Val(valor), 2)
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
        valor = "1." & valor2
        ps5.Text = Math.Round(Val(pc5.Text.Replace(",", ".")) / Val(valor), 2)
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
        valor = "1." & valor2
        ps6.Text = Math.Round(Val(pc6.Text.Replace(",", ".")) / Val(valor), 2)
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
        valor = "1." & valor2
        ps7.Text = Math.Round(Val(pc7.Text.Replace(",", ".")) / Val(valor), 2)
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
        valor = "1." & valor2
        ps8.Text = Math.Round(Val(pc8.Text.Replace(",", ".")) / Val(valor), 2)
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
        valor = "1." & valor2
        ps9.Text = Math.Round(Val(pc9.Text.Replace(",", ".")) / Val(valor), 2)
    End Sub

    ''' <summary>
    ''' The forward calculations for ps2–ps9 follow. They are identical to ps1_Validated apart from
    ''' the pair they touch, and they appear out of numeric order, with ps7–ps9 before ps5 and ps6.
    ''' </summary>
    Private Sub ps2_Validated(sender As Object, e As EventArgs) Handles ps2.Validated
        If ps2.Text = "" Then
            ps2.Text = "0"
        End If
        pc2.Text = Math.Round(Val(ps2.Text.Replace(",", ".")) + (Val(ps2.Text.Replace(",", ".")) / 100 * Val(iva.Text)), 2)
    End Sub

    Private Sub ps3_Validated(sender As Object, e As EventArgs) Handles ps3.Validated
        If ps3.Text = "" Then
            ps3.Text = "0"
        End If
        pc3.Text = Math.Round(Val(ps3.Text.Replace(",", ".")) + (Val(ps3.Text.Replace(",", ".")) / 100 * Val(iva.Text)), 2)
    End Sub

    Private Sub ps4_Validated(sender As Object, e As EventArgs) Handles ps4.Validated
        If ps4.Text = "" Then
            ps4.Text = "0"
        End If
        pc4.Text = Math.Round(Val(ps4.Text.Replace(",", ".")) + (Val(ps4.Text.Replace(",", ".")) / 100 * Val(iva.Text)), 2)
    End Sub

    Private Sub ps7_Validated(sender As Object, e As EventArgs) Handles ps7.Validated
        If ps7.Text = "" Then
            ps7.Text = "0"
        End If
        pc7.Text = Math.Round(Val(ps7.Text.Replace(",", ".")) + (Val(ps7.Text.Replace(",", ".")) / 100 * Val(iva.Text)), 2)
    End Sub

    Private Sub ps8_Validated(sender As Object, e As EventArgs) Handles ps8.Validated
        If ps8.Text = "" Then
            ps8.Text = "0"
        End If
        pc8.Text = Math.Round(Val(ps8.Text.Replace(",", ".")) + (Val(ps8.Text.Replace(",", ".")) / 100 * Val(iva.Text)), 2)
    End Sub

    Private Sub ps9_Validated(sender As Object, e As EventArgs) Handles ps9.Validated
        If ps9.Text = "" Then
            ps9.Text = "0"
        End If
        pc9.Text = Math.Round(Val(ps9.Text.Replace(",", ".")) + (Val(ps9.Text.Replace(",", ".")) / 100 * Val(iva.Text)), 2)
    End Sub

    Private Sub ps5_Validated(sender As Object, e As EventArgs) Handles ps5.Validated
        If ps5.Text = "" Then
            ps5.Text = "0"
        End If
        pc5.Text = Math.Round(Val(ps5.Text.Replace(",", ".")) + (Val(ps5.Text.Replace(",", ".")) / 100 * Val(iva.Text)), 2)
    End Sub

    Private Sub ps6_Validated(sender As Object, e As EventArgs) Handles ps6.Validated
        If ps6.Text = "" Then
            ps6.Text = "0"
        End If
        pc6.Text = Math.Round(Val(ps6.Text.Replace(",", ".")) + (Val(ps6.Text.Replace(",", ".")) / 100 * Val(iva.Text)), 2)
    End Sub

    ''' <summary>
    ''' Picks a JPEG, builds a small copy beside it and shows that copy. On Cancel the dialog keeps
    ''' its previous FileName, so the steps below either repeat for that older path or fail into the
    ''' Catch.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        OpenFileDialog1.Filter = "Archivos Jpg|*.jpg"
        ' Browsing starts in Resources\Imagenes under the executable's folder, and the filter
        ' offers only .jpg files.
        OpenFileDialog1.InitialDirectory = Application.StartupPath & "\Resources\Imagenes\"
        OpenFileDialog1.ShowDialog()
        Try
            PictureBox1.Load(OpenFileDialog1.FileName)
            ' The preview box is forced to 45 by 45 pixels whatever the size of the picture loaded
            ' into it.
            PictureBox1.Width = 45
            PictureBox1.Height = 45

            ' Form1.resizeImage receives the full path, and the Image it returns is kept in
            ' imagenred so it can be written to disk below.
            imagenred.Image = Form1.resizeImage(OpenFileDialog1.FileName)
            Label1.Text = OpenFileDialog1.FileName
            ' nom2 gets the path with "mini" inserted before the last four characters, the ".jpg"
            ' extension. Example: "C:\img\pan.jpg" has length 14, Mid(…,1,10) is "C:\img\pan" and
            ' Mid(…,11,14) is ".jpg", giving "C:\img\panmini.jpg". The split relies on a
            ' four-character extension, which the filter supplies.
            Dim [long] As Integer = Len(Label1.Text)
            nom2.Text = Mid(Label1.Text, 1, [long] - 4) & "mini" & Mid(Label1.Text, [long] - 3, [long])

            ' The reduced image is saved under the nom2 path, then PictureBox1 reloads from that
            ' file, so the preview shows the copy actually written to disk rather than the
            ' original.
            imagenred.Image.Save(nom2.Text)
            PictureBox1.Load(nom2.Text)

        Catch ex As Exception
            ' Any failure in loading, resizing or saving ends here. The message language follows
            ' My.Settings.idioma ("1", "2" or "3"), and any other value falls back to the Spanish
            ' text.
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
        ' Label1 is set to the chosen path even when the Try failed, so it can name a file that
        ' has no reduced copy.
        Label1.Text = OpenFileDialog1.FileName
    End Sub

    ''' <summary>
    ''' Leaves by hiding rather than closing, so the entries survive until the form is shown again.
    ''' cod is locked first, so it stays read-only on return until PictureBox1 is clicked.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        cod.Enabled = False
        Me.Hide()
        Form1.Show()


    End Sub

    ''' <summary>
    ''' Only stock and stockm carry the digit filter and the blank-to-"0" rule in this form.
    ''' stock2–stock9 and stockm2–stockm9 are only touched when Button2 resets them.
    ''' </summary>
    Private Sub TextBox1_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles stock.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))
        keyAscii = Modsolonumeros.SoloNumeros(CShort(keyAscii))
        If keyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox1_TextChanged_1(sender As Object, e As EventArgs) Handles stock.TextChanged

    End Sub

    ''' <summary>
    ''' Saves the ingredient through Form1 and then clears the form for the next entry. The order
    ''' matters: cod is locked, the amounts are trimmed and Ncod is defaulted before Form1 is
    ''' called, and everything is reset only after the call returns.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        cod.Enabled = False
        'comprobar longitudes, recordatar longitud está en DECIMAL(11,2)
        If Len(ps1.Text) > 9 Then
            ' Mid keeps the first nine characters, cutting rather than rounding. "123456789,12"
            ' becomes "123456789", and "12345678,55" becomes "12345678,", keeping the comma and
            ' dropping the decimals. The same cut is applied to each ps and pc box.
            ps1.Text = Mid(ps1.Text, 1, 9)
        End If
        If Len(ps2.Text) > 9 Then
            ps2.Text = Mid(ps2.Text, 1, 9)
        End If
        If Len(ps3.Text) > 9 Then
            ps3.Text = Mid(ps3.Text, 1, 9)
        End If
        If Len(ps4.Text) > 9 Then
            ps4.Text = Mid(ps4.Text, 1, 9)
        End If
        If Len(ps5.Text) > 9 Then
            ps5.Text = Mid(ps5.Text, 1, 9)
        End If
        If Len(ps6.Text) > 9 Then
            ps6.Text = Mid(ps6.Text, 1, 9)
        End If
        If Len(ps7.Text) > 9 Then
            ps7.Text = Mid(ps7.Text, 1, 9)
        End If
        If Len(ps8.Text) > 9 Then
            ps8.Text = Mid(ps8.Text, 1, 9)
        End If
        If Len(ps9.Text) > 9 Then
            ps9.Text = Mid(ps9.Text, 1, 9)
        End If

        If Len(pc1.Text) > 9 Then
            pc1.Text = Mid(pc1.Text, 1, 9)
        End If
        If Len(pc2.Text) > 9 Then
            pc2.Text = Mid(pc2.Text, 1, 9)
        End If
        If Len(pc3.Text) > 9 Then
            pc3.Text = Mid(pc3.Text, 1, 9)
        End If
        If Len(pc4.Text) > 9 Then
            pc4.Text = Mid(pc4.Text, 1, 9)
        End If
        If Len(pc5.Text) > 9 Then
            pc5.Text = Mid(pc5.Text, 1, 9)
        End If
        If Len(pc6.Text) > 9 Then
            pc6.Text = Mid(pc6.Text, 1, 9)
        End If
        If Len(pc7.Text) > 9 Then
            pc7.Text = Mid(pc7.Text, 1, 9)
        End If
        If Len(pc8.Text) > 9 Then
            pc8.Text = Mid(pc8.Text, 1, 9)
        End If
        If Len(pc9.Text) > 9 Then
            pc9.Text = Mid(pc9.Text, 1, 9)
        End If
        ' A blank Ncod is sent as "0", so the save never sees an empty code.
        If Ncod.Text = "" Then
            Ncod.Text = "0"
        End If
        ' Form1 reads the rest of the data itself. The path passed in is whatever the dialog last
        ' held, and it is cleared after each save so it does not carry over to the next one.
        Form1.Guardar_ingrediente(cod.Text, OpenFileDialog1.FileName, "0")
        ' From here every field returns to its starting value: amounts and stock to "0", text
        ' fields to "", Label1 to "---" and the picture to nothing. Afterwards pc1 and desc show
        ' LightCoral again through their TextChanged handlers.
        OpenFileDialog1.FileName = ""
        Ncod.Text = ""
        desc.Text = ""
        ps1.Text = "0"
        ps2.Text = "0"
        ps3.Text = "0"
        ps4.Text = "0"
        ps5.Text = "0"
        ps6.Text = "0"
        ps7.Text = "0"
        ps8.Text = "0"
        ps9.Text = "0"
        pc1.Text = "0"
        pc2.Text = "0"
        pc3.Text = "0"
        pc4.Text = "0"
        pc5.Text = "0"
        pc6.Text = "0"
        pc7.Text = "0"
        pc8.Text = "0"
        pc9.Text = "0"
        stock.Text = "0"
        stock2.Text = "0"
        stock3.Text = "0"
        stock4.Text = "0"
        stock5.Text = "0"
        stock6.Text = "0"
        stock7.Text = "0"
        stock8.Text = "0"
        stock9.Text = "0"
        stockm.Text = "0"
        stockm2.Text = "0"
        stockm3.Text = "0"
        stockm4.Text = "0"
        stockm5.Text = "0"
        stockm6.Text = "0"
        stockm7.Text = "0"
        stockm8.Text = "0"
        stockm9.Text = "0"

        ' Index 1 selects the second entry of each list, so ttalla and ccolor need at least two
        ' items or this assignment throws.
        ttalla.SelectedIndex = 1
        ccolor.SelectedIndex = 1
        cbp.Text = ""
        avisar.Checked = False
        Label1.Text = "---"
        PictureBox1.Image = Nothing
        ' cod is refilled from Form1.ulting once Guardar_ingrediente has run, so it shows whatever
        ' value Form1 holds after the save.
        cod.Text = Form1.ulting
    End Sub

    ''' <summary>
    ''' Each clickable picture hands one textbox, this form and 0 to entrdat.entdatos. The targets
    ''' are Ncod, desc, stock, then ps1–ps9 through PictureBox5 to PictureBox13.
    ''' </summary>
    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        entrdat.entdatos(Ncod, Me, 0)
    End Sub

    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        entrdat.entdatos(desc, Me, 0)
    End Sub

    Private Sub PictureBox4_Click(sender As Object, e As EventArgs) Handles PictureBox4.Click
        entrdat.entdatos(stock, Me, 0)
    End Sub

    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click
        entrdat.entdatos(ps1, Me, 0)
    End Sub

    Private Sub PictureBox6_Click(sender As Object, e As EventArgs) Handles PictureBox6.Click
        entrdat.entdatos(ps2, Me, 0)
    End Sub

    Private Sub PictureBox7_Click(sender As Object, e As EventArgs) Handles PictureBox7.Click
        entrdat.entdatos(ps3, Me, 0)
    End Sub

    Private Sub PictureBox8_Click(sender As Object, e As EventArgs) Handles PictureBox8.Click
        entrdat.entdatos(ps4, Me, 0)
    End Sub

    Private Sub PictureBox9_Click(sender As Object, e As EventArgs) Handles PictureBox9.Click
        entrdat.entdatos(ps5, Me, 0)
    End Sub

    Private Sub PictureBox10_Click(sender As Object, e As EventArgs) Handles PictureBox10.Click
        entrdat.entdatos(ps6, Me, 0)
    End Sub

    Private Sub PictureBox11_Click(sender As Object, e As EventArgs) Handles PictureBox11.Click
        entrdat.entdatos(ps7, Me, 0)
    End Sub

    Private Sub PictureBox12_Click(sender As Object, e As EventArgs) Handles PictureBox12.Click
        entrdat.entdatos(ps8, Me, 0)
    End Sub

    Private Sub PictureBox13_Click(sender As Object, e As EventArgs) Handles PictureBox13.Click
        entrdat.entdatos(ps9, Me, 0)
    End Sub

    ''' <summary>
    ''' Numbering runs backwards for the pc boxes: PictureBox22 feeds pc1 and PictureBox14 feeds
    ''' pc9.
    ''' </summary>
    Private Sub PictureBox22_Click(sender As Object, e As EventArgs) Handles PictureBox22.Click
        entrdat.entdatos(pc1, Me, 0)
    End Sub

    Private Sub PictureBox21_Click(sender As Object, e As EventArgs) Handles PictureBox21.Click
        entrdat.entdatos(pc2, Me, 0)
    End Sub

    Private Sub PictureBox20_Click(sender As Object, e As EventArgs) Handles PictureBox20.Click
        entrdat.entdatos(pc3, Me, 0)
    End Sub

    Private Sub PictureBox19_Click(sender As Object, e As EventArgs) Handles PictureBox19.Click
        entrdat.entdatos(pc4, Me, 0)
    End Sub

    Private Sub PictureBox18_Click(sender As Object, e As EventArgs) Handles PictureBox18.Click
        entrdat.entdatos(pc5, Me, 0)
    End Sub

    Private Sub PictureBox17_Click(sender As Object, e As EventArgs) Handles PictureBox17.Click
        entrdat.entdatos(pc6, Me, 0)
    End Sub

    Private Sub PictureBox16_Click(sender As Object, e As EventArgs) Handles PictureBox16.Click
        entrdat.entdatos(pc7, Me, 0)
    End Sub

    Private Sub PictureBox15_Click(sender As Object, e As EventArgs) Handles PictureBox15.Click
        entrdat.entdatos(pc8, Me, 0)
    End Sub

    Private Sub PictureBox14_Click(sender As Object, e As EventArgs) Handles PictureBox14.Click
        entrdat.entdatos(pc9, Me, 0)
    End Sub

    ''' <summary>
    ''' A stock box left blank becomes "0" when focus leaves it; stockm below gets the same rule and
    ''' the same key filter.
    ''' </summary>
    Private Sub STOCK_Validated(sender As Object, e As EventArgs) Handles stock.Validated
        If stock.Text = "" Then
            stock.Text = "0"
        End If
    End Sub

    Private Sub STOCKm_KeyPress(sender As Object, e As KeyPressEventArgs) Handles stockm.KeyPress
        Dim keyAscii As Short = CShort(Asc(e.KeyChar))
        keyAscii = Modsolonumeros.SoloNumeros(CShort(keyAscii))
        If keyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub STOCKm_Validated(sender As Object, e As EventArgs) Handles stockm.Validated
        If stockm.Text = "" Then
            stockm.Text = "0"
        End If
    End Sub

    ''' <summary>
    ''' Clicking the preview picture is the only way shown here to unlock cod; Button4 and Button2
    ''' both lock it again.
    ''' </summary>
    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click
        cod.Enabled = True
    End Sub

    ''' <summary>
    ''' Fills the title and body of the Ayuda form in the language chosen by My.Settings.idioma,
    ''' then shows it. Unknown values fall back to the Spanish text, repeated word for word under
    ''' Case Else. Ayuda is used through its default instance, so its labels keep the last text set
    ''' until this handler runs again.
    ''' </summary>
    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        Select Case My.Settings.idioma
            Case "1"
                Ayuda.tema.Text = "¿ Como crear nuevos INGREDIENTES ?"
                Ayuda.explicacion.Text = "Si se desea controlar el STOCK ó utilizar ARTICULOS combinados ( tipo licor 43 con cocacola ) se utilizan los INGREDIENTES. Si se habilita la opcion ‘Todos los ARTICULOS crean Ingrediente’ en ‘CONFIGURACION’ -> ‘Opciones’ -> Pestaña ‘Automatizaciones’ al dar de alta cada articulo se crea un ingrediente con el mismo nombre automaticamente. Y se indica que descuente una unidad por unidad de articulo vendido. Otra opcion es crear los INGREDIENTES manualmente e introducir los INGREDIENTES y cantidades a descontar por articulo." & vbNewLine & vbNewLine & "Codigo Interno: Es el ID del Ingrediente en la tabla de INGREDIENTES de la base de datos. Campo no modificable ya que es automatico." & vbNewLine & vbNewLine & "Codigo: No es obligatorio su uso. Se puede utilizar para introducir una refencia del Ingrediente heredada, por ejemplo, de un anterior programa de gestion / venta." & vbNewLine & vbNewLine & "Descripcion: Descripcion del ingrediente que se muestra en los botones de venta cuando se combina un articulo con ese Ingrediente y siempre que se haga referencia al mismo." & vbNewLine & vbNewLine & "Seleccionar Imagen: Opcionalmente tambien se puede introducir una imagen al boton del ingrediente. Haciendo clic en ‘Seleccionar Imagen’ aparecera un explorador que le permitirá buscar la imagen, D-TPV se encargará de reducirla al tamaño del boton." & vbNewLine & vbNewLine & "Tipo de IVA: puede seleccionar el tipo de IVA para el ingrediente" & vbNewLine & vbNewLine & "STOCK: Cada local tiene su propio STOCK y al consumir INGREDIENTES / ARTICULOS descuenta siempre del STOCK de su local. Aunque se puede modificar el STOCK a traves de otros menus, cuando se da da del alta el ingrediente se puede definir un STOCK inicial por local." & vbNewLine & vbNewLine & "STOCK Minimo: Cada local tiene su propio STOCK minimo. Al alcanzar el STOCK minimo se avisará del STOCK con alertas. " & vbNewLine & vbNewLine & "Avisar: Seleccionar esta opcion si se desea que el sistema avise cuando se llegue al STOCK minimo." & vbNewLine & vbNewLine & " Para mas informacion consulte el Manual de Usuario Online"
            Case "2"
                Ayuda.tema.Text = "Comment créer de nouveaux ingrédients?"
                Ayuda.explicacion.Text = "Si vous voulez contrôler le STOCK ou les articles utilisés combinés ingrédients (type 43 alcool et de coke) sont utilisés en activant l'option« Tous les objets créés ingrédient »dans« Paramètres »-.>« Options » -> onglet 'Automatisation' de s'enrôler chaque ingrédient est automatiquement créé avec le même nom Y ont indiqué que les remises d'une unité par unité de produit vendu Une autre option consiste à créer les ingrédients manuellement et saisissez les ingrédients et les quantités à déduire.. par article. " & vbNewLine & vbNewLine & "Code interne:. L'ID de l'ingrédient dans la base de données de la table d'ingrédients Campo immuable parce qu'elle est automatique." & vbNewLine & vbNewLine & "Code: Pas nécessaire. Utilisation peut être utilisés pour introduire des ingrédients refencia hérité, par exemple, à partir d'une gestion / vente du programme précédent." & vbNewLine & vbNewLine & ". Description: Description de l'ingrédient qui est affiché sur les boutons lorsque combiné vente d'un article à cet ingrédient et chaque fois il est fait référence à elle" & vbNewLine & vbNewLine & "Select Image:. Option, vous pouvez également insérer une image pour le bouton de l'ingrédient cliquant sur 'Select Image' apparaît un navigateur qui vous permet de rechercher l'image, D-POS est responsable de la réduction de la taille du bouton. " & vbNewLine & vbNewLine & "type de fiscalité: Vous pouvez sélectionner le type de TVA pour l'ingrédient" & vbNewLine & vbNewLine & "STOCK: Chaque magasin dispose de son propre STOCK et à consommer des ingrédients / articles chaque fois que les réductions des STOCKs de ses Locaux cependant. peuvent modifier l'action par d'autres menus, lorsque la décharge da da ingrédient peut définir un STOCK initial localement »." & vbNewLine & vbNewLine & "STOCK minimum:. Chaque magasin dispose de son propre STOCK minimum Après avoir atteint le STOCK minimum de STOCK seront informés des alertes." & vbNewLine & vbNewLine & "Warn: Sélectionnez cette option si vous voulez que le système pour indiquer quand il STOCK atteint le minimum " & vbNewLine & vbNewLine & "Pour plus d'informations, voir le manuel d'utilisation en ligne"
            Case "3"
                Ayuda.tema.Text = "How to create new ingredients?"
                Ayuda.explicacion.Text = "If you want to control the STOCK or used items combined (type 43 liquor and coke) ingredients are used. Enabling the option 'All Items created Ingredient' in 'Settings' -> 'Options' -> Tab 'Automation' to enlist each ingredient item is created automatically with the same name. Y indicated that discounts a unit per unit of item sold. Another option is to create the ingredients manually and enter the ingredients and amounts to be deducted per article. " & vbNewLine & vbNewLine & "Internal Code: The ID of the ingredient in the ingredients table database. Campo unchangeable because it is automatic." & vbNewLine & vbNewLine & "Code: Not required use. Can be used to introduce Ingredient refencia inherited, for example, from a previous program management / sale." & vbNewLine & vbNewLine & "Description: Description of the ingredient that is displayed on the buttons when combined selling an article with that ingredient and whenever reference is made to it." & vbNewLine & vbNewLine & "Select Image: Optionally you can also insert an image to the button of the ingredient. Clicking 'Select Image' appear a browser that allows you to search the image, D-POS is responsible for reducing the size of the button. " & vbNewLine & vbNewLine & "Type of Tax: You can select the type of VAT for the ingredient" & vbNewLine & vbNewLine & "STOCK: Each store has its own STOCK and to consume ingredients / items whenever the STOCK discounts its premises. Though can modify the STOCK through other menus, when discharge da da ingredient can define an initial STOCK locally. " & vbNewLine & vbNewLine & "STOCK Minimum: Each store has its own minimum STOCK. Upon reaching the minimum STOCK of STOCK will be notified with alerts." & vbNewLine & vbNewLine & "Warn: Select this option if you want the system to indicate when it STOCK reaches the minimum. " & vbNewLine & vbNewLine & "For more information see the User Manual Online"
            Case Else
                Ayuda.tema.Text = "¿ Como crear nuevos INGREDIENTES ?"
                Ayuda.explicacion.Text = "Si se desea controlar el STOCK ó utilizar ARTICULOS combinados ( tipo licor 43 con cocacola ) se utilizan los INGREDIENTES. Si se habilita la opcion ‘Todos los ARTICULOS crean Ingrediente’ en ‘CONFIGURACION’ -> ‘Opciones’ -> Pestaña ‘Automatizaciones’ al dar de alta cada articulo se crea un ingrediente con el mismo nombre automaticamente. Y se indica que descuente una unidad por unidad de articulo vendido. Otra opcion es crear los INGREDIENTES manualmente e introducir los INGREDIENTES y cantidades a descontar por articulo." & vbNewLine & vbNewLine & "Codigo Interno: Es el ID del Ingrediente en la tabla de INGREDIENTES de la base de datos. Campo no modificable ya que es automatico." & vbNewLine & vbNewLine & "Codigo: No es obligatorio su uso. Se puede utilizar para introducir una refencia del Ingrediente heredada, por ejemplo, de un anterior programa de gestion / venta." & vbNewLine & vbNewLine & "Descripcion: Descripcion del ingrediente que se muestra en los botones de venta cuando se combina un articulo con ese Ingrediente y siempre que se haga referencia al mismo." & vbNewLine & vbNewLine & "Seleccionar Imagen: Opcionalmente tambien se puede introducir una imagen al boton del ingrediente. Haciendo clic en ‘Seleccionar Imagen’ aparecera un explorador que le permitirá buscar la imagen, D-TPV se encargará de reducirla al tamaño del boton." & vbNewLine & vbNewLine & "Tipo de IVA: puede seleccionar el tipo de IVA para el ingrediente" & vbNewLine & vbNewLine & "STOCK: Cada local tiene su propio STOCK y al consumir INGREDIENTES / ARTICULOS descuenta siempre del STOCK de su local. Aunque se puede modificar el STOCK a traves de otros menus, cuando se da da del alta el ingrediente se puede definir un STOCK inicial por local." & vbNewLine & vbNewLine & "STOCK Minimo: Cada local tiene su propio STOCK minimo. Al alcanzar el STOCK minimo se avisará del STOCK con alertas. " & vbNewLine & vbNewLine & "Avisar: Seleccionar esta opcion si se desea que el sistema avise cuando se llegue al STOCK minimo." & vbNewLine & vbNewLine & " Para mas informacion consulte el Manual de Usuario Online"
        End Select
        ' ShowDialog is modal, so this form waits until the help window closes.
        Ayuda.ShowDialog()
    End Sub

    ''' <summary>
    ''' desc turns LightCoral while it is empty, flagging a missing description; a description of
    ''' only spaces counts as filled and shows white.
    ''' </summary>
    Private Sub desc_TextChanged(sender As Object, e As EventArgs) Handles desc.TextChanged

        If desc.Text = "" Then
            desc.BackColor = Color.LightCoral
        Else
            desc.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Typed single quotes are refused here; only keystrokes pass through this handler, so text
    ''' placed in desc by other means is not checked.
    ''' </summary>
    Private Sub desc_KeyPress(sender As Object, e As KeyPressEventArgs) Handles desc.KeyPress
        If e.KeyChar = "'" Then
            e.Handled = True
        End If
    End Sub
End Class
