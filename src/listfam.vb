''' <summary>
''' Edits one family record from the FAMILIAS table. cargar_datos_fam fills the controls from the
''' row whose ID is in cod, and Button2 passes cod and Label8 to Form1.Modificar_familia, then
''' refreshes Form1's family list. The two price boxes are kept in step through the tax combo iva:
''' leaving TextBox1 (price with tax) recomputes TextBox2 by division, while leaving TextBox2 or
''' changing the rate recomputes TextBox1 by adding the percentage. Button1 loads a JPG, stores a
''' resized copy beside it with "mini" before the extension and shows that copy. The form is hidden
''' rather than closed, so its controls keep their values between uses.
''' </summary>
Public Class listfam
    ''' <summary>
    ''' valor2 holds the tax rate padded to two digits and valor holds the divisor text built from
    ''' it; both are set only in TextBox1_Validated.
    ''' </summary>
    Dim valor2 As String
    Dim valor As String
    ''' <summary>
    ''' Raw text of the cobro_unico column, set while loading a family and compared with "1" to tick
    ''' the checkbox.
    ''' </summary>
    Dim cobro_unic As String
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Hiding keeps this instance and its control values alive for the next time it is shown.
        Me.Hide()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' Empty prices are stored as "0" before saving.
        If TextBox2.Text = "" Then
            TextBox2.Text = "0"

        End If
        If TextBox1.Text = "" Then
            TextBox1.Text = "0"

        End If
        'meter 0 si hace falta
        Do While Len(Cod_Barr_especial.Text) < 6
            ' Left-pads the special barcode to six characters, so "123" becomes "000123"; longer
            ' codes are left unchanged.
            Cod_Barr_especial.Text = "0" + Cod_Barr_especial.Text
        Loop
        Form1.Modificar_familia(cod.Text, Label8.Text)
        Form1.llenarFAMILIAS()
        ' Hidden only after Form1 has saved the family and reloaded its list.
        Me.Hide()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        OpenFileDialog1.Filter = "Archivos Jpg|*.jpg"

        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Try
            PictureBox1.Load(OpenFileDialog1.FileName)
            PictureBox1.Width = 45
            PictureBox1.Height = 45

            imagenred.Image = Form1.resizeImage(OpenFileDialog1.FileName)
            Label1.Text = OpenFileDialog1.FileName

            'ajuste de imagen mini
            Dim longi As Integer = Len(Label1.Text)
            ' Inserts "mini" before the last four characters, so "C:\fotos\pan.jpg" (16
            ' characters) becomes "C:\fotos\pan" + "mini" + ".jpg" = "C:\fotos\panmini.jpg".
            nom2.Text = Mid(Label1.Text, 1, longi - 4) + "mini" + Mid(Label1.Text, longi - 3, longi)

            imagenred.Image.Save(nom2.Text)
            PictureBox1.Load(nom2.Text)
        Catch ex As Exception
            ' The message language follows My.Settings.idioma: "2" gives French, "3" English, and
            ' "1" or any other value Spanish.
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
        ' This runs whether or not the load succeeded, so Label1 shows the chosen path even after
        ' the error message.
        Label1.Text = OpenFileDialog1.FileName

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' The position form's family data is refreshed before it opens modally.
        posfammod.actualizar_FAMILIAS()
        posfammod.ShowDialog()
    End Sub

    Private Sub cobro_unico_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cobro_unico.CheckedChanged
        If cobro_unico.Checked = True Then
            ' The group of options is visible only while cobro_unico is ticked.
            GroupBox1.Visible = True
        Else
            GroupBox1.Visible = False
        End If
    End Sub

    Private Sub TextBox2_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox2.KeyPress
        Dim keyascii As Int16 = Asc(e.KeyChar)
        ' A result of 0 from SoloNumeros means the key is rejected, and setting Handled keeps the
        ' character out of the box.
        keyascii = Modsolonumeros.SoloNumeros(keyascii)
        If keyascii = 0 Then
            e.Handled = True
        End If

    End Sub

    Private Sub TextBox2_TextChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox2.TextChanged

    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        Dim keyascii As Int16 = Asc(e.KeyChar)
        keyascii = Modsolonumeros.SoloNumeros(keyascii)
        ' Same filter as for TextBox2.
        If keyascii = 0 Then
            e.Handled = True
        End If

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub ComboBox1_KeyPress(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyPressEventArgs)
        e.KeyChar = ""
    End Sub

    Private Sub GroupBox1_Enter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles GroupBox1.Enter

    End Sub

    Private Sub TextBox1_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox1.Validated
        If TextBox1.Text = "" Then
            TextBox1.Text = "0"
        End If
        ' A single-digit rate such as 4 becomes "04", so the divisor reads 1,04 rather than 1,4.
        If Len(iva.Text) = 1 Then
            valor2 = "0" + iva.Text

        Else
            valor2 = iva.Text
        End If
        ' Builds the divisor as text with the current culture's decimal separator, so a 21% rate
        ' gives "1,21" (or "1.21") and a 4% rate gives "1,04" because of the padding above.
        valor = "1" + Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator + valor2

        ' The divisor is text, so it is read back with the current culture. With 121 entered at
        ' 21%: 121 / 1,21 = 100.
        TextBox2.Text = Math.Round(TextBox1.Text / valor, 2)


    End Sub

    Private Sub TextBox2_Validated(ByVal sender As Object, ByVal e As System.EventArgs) Handles TextBox2.Validated
        Dim res As Double
        If TextBox2.Text = "" Then
            TextBox2.Text = "0"

        End If
        ' Adds the rate as a percentage to the net price: 100 at 21 gives 100 + (100 / 100) * 21 =
        ' 121. The texts are converted using the current culture.
        res = Math.Round(TextBox2.Text + ((TextBox2.Text / 100) * iva.Text), 2)
        TextBox1.Text = res


    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click

        entrdat.entdatos(Cod_Barr_especial, Me, 0)
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Loads the family on the first tick after Timer1 is enabled, then stops the timer, so
        ' each enable gives one load.
        cargar_datos_fam(cod.Text)
        Timer1.Enabled = False

    End Sub
    Sub cargar_datos_fam(ByVal id As String)
        ' Closing first means Open is never called on a connection that is already open.
        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If
        Form1.dbCon.Open()
        Dim img As Byte()

        Dim sqlComm As New MySql.Data.MySqlClient.MySqlCommand

        sqlComm.Connection = Form1.dbCon

        sqlComm.CommandText = "SELECT * FROM `FAMILIAS` WHERE `ID`=@id;"
        ' The id is sent as a parameter, not spliced into the SQL text.
        sqlComm.Parameters.AddWithValue("@id", id)

        sqlComm.CommandType = CommandType.Text

        Dim sqlReader As IDataReader
        sqlReader = sqlComm.ExecuteReader()

        ' Each row read overwrites the controls, so the last matching row is shown. With no match,
        ' the controls keep the previous family's values.
        While sqlReader.Read()
            cod.Text = sqlReader.Item("id")
            Ncod.Text = sqlReader.Item("codigo")
            iva.SelectedIndex = sqlReader.Item("iva")
            '0= no;1= si
            Try
                ' An empty (NULL) column reads as empty text, so this family's own values replace
                ' the previous family's: no charge and empty prices, which Button2 saves as 0.
                cobro_unic = sqlReader.Item("cobro_unico") & ""
                TextBox1.Text = sqlReader.Item("precio_c_iva") & ""
                TextBox2.Text = sqlReader.Item("precio_s_iva") & ""
                If cobro_unic = "1" Then
                    cobro_unico.Checked = True
                Else
                    cobro_unico.Checked = False
                End If
            Catch : End Try

            If sqlReader.Item("usa_sub_fam") = "1" Then
                CheckBox77.Checked = True
            Else
                CheckBox77.Checked = False
            End If


            Try
                ' A failure here leaves grupo with its previous text.
                grupo.Text = sqlReader.Item("GRUPO") & " "
            Catch ex As Exception

            End Try

            Dim carta_v As String
            carta_v = sqlReader.Item("mostrar_en_carta_virtual")
            If carta_v = "1" Then
                mostrar_en_carta.Checked = True
            Else
                mostrar_en_carta.Checked = False
            End If
            desc.Text = sqlReader.Item("descripcion")
            pos.Text = sqlReader.Item("posicion")
            pag.Text = sqlReader.Item("pagina")

            ' Cleared first, so a family with no filename or picture (NULL) shows none, and a
            ' picture picked for the previous family is not saved onto this one.
            Label8.Text = ""
            Label1.Text = "---"
            PictureBox1.Image = Nothing
            Try
                'imagen
                Label8.Text = sqlReader.Item("filename")

                img = sqlReader.Item("imagen")

                ' Label8 feeds the filename to Button2's save. If reading the filename or the
                ' image fails, the cleared values above remain.
                Form1.Bytes_imagen(img, "Imagen", PictureBox1)
            Catch
            End Try


            Try
                ' The & "" turns a NULL code into empty text; Button2 later pads it to six zeros.
                Cod_Barr_especial.Text = sqlReader.Item("Cod_Barr_especial") & ""


            Catch ex As Exception

            End Try
        End While
        ' Closed after the loop so the shared connection is free for Form1's other calls.
        Form1.dbCon.Close()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles iva.SelectedIndexChanged
        Dim res As Double
        If TextBox2.Text = "" Then
            TextBox2.Text = "0"
        End If
        If TextBox1.Text = "" Then
            TextBox1.Text = "0"
        End If

        ' Uses Val, so text that cannot be read as a number counts as 0 here instead of throwing; the
        ' decimal comma is read as Val's decimal point.
        res = Val(Replace(TextBox2.Text, ",", ".")) + ((Val(Replace(TextBox2.Text, ",", ".")) / 100) * Val(iva.Text))
        ' With net 100 and rate 21 this gives 121. It is also reached when loading a family and
        ' after Button27 picks a rate.
        TextBox1.Text = res
    End Sub

    Private Sub Button27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button27.Click

        ' The IVAs dialog is told which form called it, and its list is filled before it opens.
        IVAs.reclamado_por = Me
        Form1.llenar_ivas_ivas()
        IVAs.respuesta = "0"
        IVAs.ShowDialog()
        iva.SelectedIndex = IVAs.respuesta

    End Sub

    Private Sub listfam_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
