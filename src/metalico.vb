''' <summary>
''' Payment screen for closing a sale: an on-screen keypad builds an amount in TextBox1, and Button1
''' and Button2 post it as the first or second payment (impfp1, impfp2). Each posting recomputes the
''' amount given (impe) and the pending amount (impp = impt − impe). The radio buttons take client
''' and total from TPV and choose whether the second payment is cash or TC. aceptar refuses while
''' anything is pending; otherwise it settles the amounts, has TPV finalise and close the ticket,
''' resets the form and hides it. A negative pending amount is change owed, which g_val can turn
''' into a voucher before accepting.
''' </summary>
Public Class metalico

    ''' <summary>
    ''' The digit keys only append their character to TextBox1; nothing is checked until Button1 or
    ''' Button2 posts the text.
    ''' </summary>
    Private Sub Button47_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button47.Click
        TextBox1.Text = TextBox1.Text & "0"
    End Sub

    Private Sub Button44_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button44.Click
        TextBox1.Text = TextBox1.Text & "7"
    End Sub

    Private Sub Button43_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button43.Click
        TextBox1.Text = TextBox1.Text & "8"
    End Sub

    Private Sub Button42_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button42.Click
        TextBox1.Text = TextBox1.Text & "9"
    End Sub

    Private Sub Button39_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button39.Click
        TextBox1.Text = TextBox1.Text & "5"
    End Sub

    Private Sub Button38_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button38.Click
        TextBox1.Text = TextBox1.Text & "6"
    End Sub

    Private Sub Button37_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button37.Click
        TextBox1.Text = TextBox1.Text & "1"
    End Sub

    Private Sub Button36_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button36.Click
        TextBox1.Text = TextBox1.Text & "2"
    End Sub

    Private Sub Button33_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button33.Click
        TextBox1.Text = TextBox1.Text & "3"
    End Sub

    Private Sub Button41_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button41.Click
        TextBox1.Text = TextBox1.Text & "4"
    End Sub

    ''' <summary>
    ''' The decimal key uses a comma as the separator. An empty entry becomes "0,", and a second
    ''' comma is ignored, so an entry holds at most one comma from this key.
    ''' </summary>
    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        If TextBox1.Text = "" Then
            TextBox1.Text = "0,"
        Else
            If Not TextBox1.Text.Contains(",") Then
                TextBox1.Text = TextBox1.Text & ","
            End If
        End If
    End Sub

    Private Sub Button32_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button32.Click

        TextBox1.Text = ""

    End Sub

    ''' <summary>
    ''' Backspace removes the last character; an empty entry is left as it is.
    ''' </summary>
    Private Sub Button45_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button45.Click

        Dim longitud As Integer
        longitud = Len(TextBox1.Text)
        If longitud = 0 Then Exit Sub
        TextBox1.Text = Mid(TextBox1.Text, 1, longitud - 1)

    End Sub

    Private Sub Button21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button21.Click

        TextBox1.Text = TextBox1.Text & "-"

    End Sub

    ''' <summary>
    ''' Pads the entry to two decimals, posts it as the first payment and recomputes the given and
    ''' pending amounts. The text is handed straight to CDbl, so a bare "-" or any other non-numeric
    ''' entry fails there.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If TextBox1.Text = "" Then Exit Sub
        Dim recorre As Integer
        Dim cadena = TextBox1.Text
        Dim caracter As String
        Dim longitud As Integer
        Dim coma As Integer
        Dim bandera_coma As Boolean
        Dim soloenteros As String

        ' The scan covers only the first longitud characters, and that length comes from Int
        ' applied to the entry rather than from the text itself.
        longitud = Len(Int(cadena))

        For recorre = 1 To longitud
            caracter = Mid(cadena, recorre, 1)
            ' The flag stays set after the comma is seen, so coma counts the comma plus every
            ' following non-space character that the scan reaches.
            If caracter = "," Or bandera_coma = True Then
                If caracter <> "" And caracter <> " " Then
                    coma += 1
                    bandera_coma = True
                    soloenteros = soloenteros & caracter
                Else

                End If
            Else

            End If

        Next
        ' With coma = 2 there is one decimal digit ("12,5" → "12,50"), with 1 only a trailing
        ' comma ("12," → "12,00"), and with 0 no comma ("12" → "12,00"). With three or more
        ' nothing is appended.
        If coma = 2 Then
            cadena = cadena & "0"

        End If
        If coma = 1 Then
            cadena = cadena & "00"
        End If
        If coma = 0 Then
            cadena = cadena & ",00"
        End If

        impfp1.Text = cadena
        ' CDbl reads these comma-decimal strings through the current culture, so the amounts are
        ' right only where the comma is the decimal separator.
        impe.Text = Math.Round(CDbl(impfp1.Text) + CDbl(impfp2.Text), 2)
        impp.Text = Math.Round(CDbl(impt.Text) - CDbl(impe.Text), 2)
        TextBox1.Text = ""
    End Sub

    ''' <summary>
    ''' Same padding as Button1, but the amount is posted as the second payment.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        If TextBox1.Text = "" Then Exit Sub
        Dim cadena = TextBox1.Text
        Dim caracter As String
        Dim longitud As Integer
        Dim coma As Integer
        Dim bandera_coma As Boolean
        Dim soloenteros As String

        longitud = Len(Int(cadena))
        For recorre = 1 To longitud
            caracter = Mid(cadena, recorre, 1)
            If caracter = "," Or bandera_coma = True Then
                If caracter <> "" And caracter <> " " Then
                    coma += 1
                    bandera_coma = True
                    soloenteros = soloenteros & caracter
                Else

                End If
            Else

            End If

        Next
        If coma = 2 Then
            cadena = cadena & "0"

        End If
        If coma = 1 Then
            cadena = cadena & "00"
        End If
        If coma = 0 Then
            cadena = cadena & ",00"
        End If
        impfp2.Text = cadena
        ' Any value of saldo_reg other than "0" is added to the amount given. For example, 30 + 15
        ' with saldo_reg "5" gives impe 50.
        If saldo_reg.Text = "0" Then
            impe.Text = Math.Round(CDbl(impfp1.Text) + CDbl(cadena), 2)
        Else
            impe.Text = Math.Round(CDbl(impfp1.Text) + CDbl(cadena) + CDbl(saldo_reg.Text), 2)
        End If

        impp.Text = Math.Round(CDbl(impt.Text) - CDbl(impe.Text), 2)
        TextBox1.Text = ""

    End Sub

    ''' <summary>
    ''' Cancels without finishing the sale. The second payment is reset to hidden cash at "0,00", so
    ''' the next time the form is shown it starts from a single payment.
    ''' </summary>
    Private Sub Button46_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button46.Click

        RadioButton1.Visible = False
        RadioButton2.Visible = False
        TextBox1.Text = ""
        fp2.Visible = False
        fp2.Text = "Contado"
        TPV.formapago2.Text = ""
        impfp2.Text = "0,00"
        impfp2.Visible = False


        Me.Hide()
    End Sub

    Private Sub Button31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button31.Click
        aceptar()
    End Sub

    ''' <summary>
    ''' Finishes the sale once the pending amount is zero or negative. Because the form is only
    ''' hidden, every field is put back to its defaults here so it is ready for the next sale.
    ''' </summary>
    Sub aceptar()
        If CDbl(impp.Text) > 0 Then
            ' The message language follows My.Settings.idioma; any value other than "1", "2" or
            ' "3" falls back to the Spanish text.
            Select Case My.Settings.idioma
                Case "1" : MsgBox("El Importe entregado es inferior al total.")
                Case "2" : MsgBox("Le montant donné est inférieur au total.")
                Case "3" : MsgBox("The amount given is less than total.")
                Case Else : MsgBox("El Importe entregado es inferior al total.")
            End Select

        Else

            ' The customer's balance is updated only for a real client code (not "0" or "----")
            ' and when TPV.modo_domi is not "1".
            If codcli.Text <> "0" And codcli.Text <> "----" And TPV.modo_domi.Text <> "1" Then
                TPV.actualizar_saldo_meta() ' actualizamos las cuenta deudores lo entregado y pendiente para el cliente si lo hay.

            End If
            ' Sets the cash amount before TPV finalises the ticket. With cash plus TC, a total of
            ' 50 and impfp2 of 20 give impfp1 = 30. Other combinations leave impfp1 unchanged.
            If fp1.Text = "Contado" And fp2.Text = "Contado" Then
                impfp1.Text = impt.Text
                TPV.Cantidad.Text = impfp1.Text
            ElseIf fp1.Text = "Contado" And fp2.Text = "TC" Then
                impfp1.Text = Math.Round(CDbl(impt.Text) - CDbl(impfp2.Text), 2)
                TPV.Cantidad.Text = impfp1.Text
            End If



            ' Temporary lines are moved to final before the scans, and the ticket is closed only
            ' after both moves.
            TPV.pasar_lineas_temporales_Afinales(True)
            TPV.pasar_scan_temporales_Afinales()
            TPV.cerrar_ticket_me() ' la orden de a 1 pcmeta de cerrar ticket en todas las me.
            fp2.Visible = True
            impfp2.Visible = True
            Button2.Visible = True
            TextBox1.Text = ""
            codcli.Text = "0"
            cli.Text = "Contado"
            fp1.Text = "Contado"
            fp2.Text = "Contado"
            TPV.formapago2.Text = ""
            Button1.Enabled = True
            RadioButton1.Visible = False
            RadioButton2.Visible = False
            fp2.Visible = False
            impfp2.Visible = False
            impfp2.Text = "0,00"
            impp.Text = "0,00"
            Me.Hide()
        End If

    End Sub



    Private Sub impt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles impt.Click

    End Sub

    Private Sub impe_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles impe.Click

    End Sub

    ''' <summary>
    ''' Checked means the second payment is cash: nothing is given yet, so the whole total is
    ''' pending and only Button2 is offered. Unchecked means TC covers the rest, for example total
    ''' 50 and impfp1 30 give impfp2 20, so nothing is pending and both post buttons are hidden.
    ''' </summary>
    Private Sub RadioButton1_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton1.CheckedChanged
        If RadioButton1.Checked = True Then

            fp2.Text = "Contado"
            TPV.tipooperacion.Text = "Venta"
            cli.Text = TPV.Ncliente.Text
            codcli.Text = TPV.codcli.Text
            impt.Text = TPV.total.Text
            impe.Text = "0,00"

            impp.Text = TPV.total.Text
            Button1.Visible = False
            Button2.Visible = True

        Else
            fp2.Text = "TC"
            TPV.tipooperacion.Text = "Venta"
            cli.Text = TPV.Ncliente.Text
            codcli.Text = TPV.codcli.Text
            impt.Text = TPV.total.Text
            impfp2.Text = Math.Round(CDbl(TPV.total.Text) - CDbl(impfp1.Text), 2)
            impe.Text = TPV.total.Text

            Button1.Visible = False
            Button2.Visible = False
            impp.Text = "0"

        End If
    End Sub

    ''' <summary>
    ''' The body tests RadioButton1.Checked, not RadioButton2, so a change to either radio button
    ''' applies the same cash-or-TC choice.
    ''' </summary>
    Private Sub RadioButton2_CheckedChanged(sender As Object, e As EventArgs) Handles RadioButton2.CheckedChanged
        If RadioButton1.Checked = True Then
            fp2.Text = "Contado"
            TPV.tipooperacion.Text = "Venta"
            cli.Text = TPV.Ncliente.Text
            codcli.Text = TPV.codcli.Text
            impt.Text = TPV.total.Text
            impe.Text = "0,00"

            impp.Text = TPV.total.Text
            Button1.Visible = False
            Button2.Visible = True

        Else
            fp2.Text = "TC"
            TPV.tipooperacion.Text = "Venta"
            cli.Text = TPV.Ncliente.Text
            codcli.Text = TPV.codcli.Text
            impt.Text = TPV.total.Text
            impfp2.Text = Math.Round(CDbl(TPV.total.Text) - CDbl(impfp1.Text), 2)
            impe.Text = TPV.total.Text

            Button1.Visible = False
            Button2.Visible = False
            impp.Text = "0"

        End If
    End Sub

    Private Sub Panel2_Paint(sender As Object, e As PaintEventArgs) Handles Panel2.Paint

    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs) Handles saldo_reg.Click

    End Sub

    Private Sub impp_Click(sender As Object, e As EventArgs) Handles impp.Click

    End Sub

    ''' <summary>
    ''' Runs on every change to impp, including the resets in aceptar. A negative pending amount
    ''' means change is owed, and only then is the voucher button shown; impp must always hold text
    ''' that CDbl can parse.
    ''' </summary>
    Private Sub impp_TextChanged(sender As Object, e As EventArgs) Handles impp.TextChanged
        If CDbl(impp.Text) < 0 Then
            g_val.Visible = True
        Else
            g_val.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Turns the change owed into a voucher numbered by Form1.ultvale: an impp of -5,50 issues a
    ''' voucher for 5,50. impp is then zeroed, which hides g_val through TextChanged and lets
    ''' aceptar pass its pending check.
    ''' </summary>
    Private Sub g_val_Click(sender As Object, e As EventArgs) Handles g_val.Click
        Vale_x_importe.n_vale.Text = Form1.ultvale()
        Vale_x_importe.generar_vale_externo(CDbl(impp.Text) * -1)
        impp.Text = "0,00"
        Me.aceptar()
    End Sub
End Class
