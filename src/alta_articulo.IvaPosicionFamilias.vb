' Event handlers for the alta_articulo form. Changing iva recomputes the nine pc, tpc and cpc
' result boxes from their matching ps, tps and cps base boxes. Leaving pc1 works the other way and
' recomputes ps1 from pc1. Ten row handlers, one each for fam1 to fam10, write a selection into
' nfam and set n_familia to the row number. Each then prepares posarticulo through INCIAR_TODO,
' with an optional subfam prefix, before showing it modally. Button3 seeds altaINGREDIENTES from
' Form1.ulting and calls Form1.llenaringaltaart once that dialog closes, while the remaining
' handlers put 0 into boxes left empty and filter keystrokes through SoloNumeros.
Imports System.Data.OleDb
Imports System.Data.Odbc
Imports MySql.Data.MySqlClient
Partial Public Class alta_articulo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each row n pairs a base box with a result box, and the result is base × (1 + rate/100)
    ''' rounded to 2 places, written here as base + base/100 × rate. Example: ps1 = 10 and iva = 21
    ''' give 10 + 0.1 × 21 = 12.1 in pc1. Only the ps and pc boxes get the empty-to-zero step below,
    ''' so the tps and cps boxes are read as they stand and need numeric text whenever the rate
    ''' changes.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged_1(sender As Object, e As EventArgs) Handles iva.SelectedIndexChanged
        ' A blank box becomes 0 so the CDbl calls further down have a number to parse, since CDbl
        ' of an empty string throws an InvalidCastException.
        If Me.ps1.Text = "" Then
            ps1.Text = "0"

        End If


        If Me.ps2.Text = "" Then

            ps2.Text = "0"
        End If


        If Me.ps3.Text = "" Then

            ps3.Text = "0"
        End If


        If Me.ps4.Text = "" Then

            ps4.Text = "0"
        End If


        If Me.ps5.Text = "" Then

            ps5.Text = "0"
        End If


        If Me.ps6.Text = "" Then

            ps6.Text = "0"
        End If


        If Me.ps7.Text = "" Then

            ps7.Text = "0"
        End If


        If Me.ps8.Text = "" Then

            ps8.Text = "0"
        End If


        If Me.ps9.Text = "" Then

            ps9.Text = "0"
        End If


        ' The pc boxes are zero-filled as well, though each one is overwritten by the
        ' recomputation that follows.
        If Me.pc1.Text = "" Then

            pc1.Text = "0"
        End If


        If Me.pc2.Text = "" Then

            pc2.Text = "0"
        End If


        If Me.pc3.Text = "" Then

            pc3.Text = "0"
        End If


        If Me.pc4.Text = "" Then

            pc4.Text = "0"
        End If


        If Me.pc5.Text = "" Then

            pc5.Text = "0"
        End If


        If Me.pc6.Text = "" Then

            pc6.Text = "0"
        End If


        If Me.pc7.Text = "" Then

            pc7.Text = "0"
        End If


        If Me.pc8.Text = "" Then

            pc8.Text = "0"
        End If


        If Me.pc9.Text = "" Then

            pc9.Text = "0"
        End If

        ' Math.Round with no mode rounds an exact midpoint to the even digit. The Double is then
        ' turned into text by the current culture with trailing zeros dropped, so 12.10 shows as
        ' 12.1, because nothing in this handler passes through Form1.poner_ceros_importes as
        ' pc1_Validating does.
        pc1.Text = Math.Round(CDbl(ps1.Text) + (CDbl(ps1.Text) / 100) * CDbl(iva.Text), 2)
        pc2.Text = Math.Round(CDbl(ps2.Text) + (CDbl(ps2.Text) / 100) * CDbl(iva.Text), 2)
        pc3.Text = Math.Round(CDbl(ps3.Text) + (CDbl(ps3.Text) / 100) * CDbl(iva.Text), 2)

        pc4.Text = Math.Round(CDbl(ps4.Text) + (CDbl(ps4.Text) / 100) * CDbl(iva.Text), 2)
        pc5.Text = Math.Round(CDbl(ps5.Text) + (CDbl(ps5.Text) / 100) * CDbl(iva.Text), 2)
        pc6.Text = Math.Round(CDbl(ps6.Text) + (CDbl(ps6.Text) / 100) * CDbl(iva.Text), 2)
        pc7.Text = Math.Round(CDbl(ps7.Text) + (CDbl(ps7.Text) / 100) * CDbl(iva.Text), 2)
        pc8.Text = Math.Round(CDbl(ps8.Text) + (CDbl(ps8.Text) / 100) * CDbl(iva.Text), 2)
        pc9.Text = Math.Round(CDbl(ps9.Text) + (CDbl(ps9.Text) / 100) * CDbl(iva.Text), 2)

        '''''' hasta aqui precio con iva


        '''''''''''' DESDE AQUI PAR

        tpc1.Text = Math.Round(CDbl(tps1.Text) + (CDbl(tps1.Text) / 100) * CDbl(iva.Text), 2)
        ' From tpc1 on, the same formula and the same iva rate fill tpc from tps for all nine
        ' rows, so a change to the formula has to be made in the pc, tpc and cpc groups alike to
        ' keep them consistent.
        tpc2.Text = Math.Round(CDbl(tps2.Text) + (CDbl(tps2.Text) / 100) * CDbl(iva.Text), 2)
        tpc3.Text = Math.Round(CDbl(tps3.Text) + (CDbl(tps3.Text) / 100) * CDbl(iva.Text), 2)

        tpc4.Text = Math.Round(CDbl(tps4.Text) + (CDbl(tps4.Text) / 100) * CDbl(iva.Text), 2)
        tpc5.Text = Math.Round(CDbl(tps5.Text) + (CDbl(tps5.Text) / 100) * CDbl(iva.Text), 2)
        tpc6.Text = Math.Round(CDbl(tps6.Text) + (CDbl(tps6.Text) / 100) * CDbl(iva.Text), 2)
        tpc7.Text = Math.Round(CDbl(tps7.Text) + (CDbl(tps7.Text) / 100) * CDbl(iva.Text), 2)
        tpc8.Text = Math.Round(CDbl(tps8.Text) + (CDbl(tps8.Text) / 100) * CDbl(iva.Text), 2)
        tpc9.Text = Math.Round(CDbl(tps9.Text) + (CDbl(tps9.Text) / 100) * CDbl(iva.Text), 2)

        '''''' Desde aqui CAÑA

        cpc1.Text = Math.Round(CDbl(cps1.Text) + (CDbl(cps1.Text) / 100) * CDbl(iva.Text), 2)
        cpc2.Text = Math.Round(CDbl(cps2.Text) + (CDbl(cps2.Text) / 100) * CDbl(iva.Text), 2)
        cpc3.Text = Math.Round(CDbl(cps3.Text) + (CDbl(cps3.Text) / 100) * CDbl(iva.Text), 2)

        cpc4.Text = Math.Round(CDbl(cps4.Text) + (CDbl(cps4.Text) / 100) * CDbl(iva.Text), 2)
        cpc5.Text = Math.Round(CDbl(cps5.Text) + (CDbl(cps5.Text) / 100) * CDbl(iva.Text), 2)
        cpc6.Text = Math.Round(CDbl(cps6.Text) + (CDbl(cps6.Text) / 100) * CDbl(iva.Text), 2)
        cpc7.Text = Math.Round(CDbl(cps7.Text) + (CDbl(cps7.Text) / 100) * CDbl(iva.Text), 2)
        cpc8.Text = Math.Round(CDbl(cps8.Text) + (CDbl(cps8.Text) / 100) * CDbl(iva.Text), 2)
        cpc9.Text = Math.Round(CDbl(cps9.Text) + (CDbl(cps9.Text) / 100) * CDbl(iva.Text), 2)

    End Sub
    Private Sub c1_TextChanged(sender As Object, e As EventArgs) Handles c1.TextChanged

    End Sub

    ''' <summary>
    ''' Validated fires after c1 loses focus and passes validation, and a cleared box is put back to
    ''' 0. The sixteen handlers for c2 to c17 that follow do the same for their own boxes.
    ''' </summary>
    Private Sub c1_Validated(sender As Object, e As EventArgs) Handles c1.Validated
        If c1.Text = "" Then c1.Text = "0"
    End Sub
    Private Sub c10_Validated(sender As Object, e As EventArgs) Handles c10.Validated
        If c10.Text = "" Then c10.Text = "0"
    End Sub
    Private Sub c11_Validated(sender As Object, e As EventArgs) Handles c11.Validated
        If c11.Text = "" Then c11.Text = "0"
    End Sub
    Private Sub c12_Validated(sender As Object, e As EventArgs) Handles c12.Validated
        If c12.Text = "" Then c12.Text = "0"
    End Sub
    Private Sub c13_Validated(sender As Object, e As EventArgs) Handles c13.Validated
        If c13.Text = "" Then c13.Text = "0"
    End Sub
    Private Sub c14_Validated(sender As Object, e As EventArgs) Handles c14.Validated
        If c14.Text = "" Then c14.Text = "0"
    End Sub
    Private Sub c15_Validated(sender As Object, e As EventArgs) Handles c15.Validated
        If c15.Text = "" Then c15.Text = "0"
    End Sub
    Private Sub c16_Validated(sender As Object, e As EventArgs) Handles c16.Validated
        If c16.Text = "" Then c16.Text = "0"
    End Sub
    Private Sub c17_Validated(sender As Object, e As EventArgs) Handles c17.Validated
        If c17.Text = "" Then c17.Text = "0"
    End Sub
    Private Sub c2_Validated(sender As Object, e As EventArgs) Handles c2.Validated
        If c2.Text = "" Then c2.Text = "0"
    End Sub
    Private Sub c3_Validated(sender As Object, e As EventArgs) Handles c3.Validated
        If c3.Text = "" Then c3.Text = "0"
    End Sub
    Private Sub c4_Validated(sender As Object, e As EventArgs) Handles c4.Validated
        If c4.Text = "" Then c4.Text = "0"
    End Sub
    Private Sub c5_Validated(sender As Object, e As EventArgs) Handles c5.Validated
        If c5.Text = "" Then c5.Text = "0"
    End Sub
    Private Sub c6_Validated(sender As Object, e As EventArgs) Handles c6.Validated
        If c6.Text = "" Then c6.Text = "0"
    End Sub
    Private Sub c7_Validated(sender As Object, e As EventArgs) Handles c7.Validated
        If c7.Text = "" Then c7.Text = "0"
    End Sub
    Private Sub c8_Validated(sender As Object, e As EventArgs) Handles c8.Validated
        If c8.Text = "" Then c8.Text = "0"
    End Sub
    Private Sub c9_Validated(sender As Object, e As EventArgs) Handles c9.Validated
        If c9.Text = "" Then c9.Text = "0"
    End Sub
    ''' <summary>
    ''' Of the ten row buttons, only this one writes part of the selected item's text into nfam.
    ''' Button7 to Button15 write their fam box's SelectedIndex instead.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

        Dim contador As Integer
        Dim tuvieja As String
        Dim ksuma As Integer
        Dim largo As Integer

        Dim tuvieja2 As String

        ' fam1 needs a selected item here, since SelectedItem is read with no check before
        ' ToString.
        largo = Len(fam1.SelectedItem.ToString)


        ' The loop walks the item text one character at a time with 1-based Mid and stops at the
        ' first space, keeping what comes before it. Example: "12 ABC" has its space at position
        ' 3, so ksuma is 2 and tuvieja2 becomes "12".
        For contador = 1 To largo

            tuvieja = Mid(fam1.SelectedItem.ToString, contador, 1)
            If tuvieja = " " Then
                ' A leading space gives ksuma 0, so Mid returns an empty prefix.
                ksuma = contador - 1

                tuvieja2 = Mid(fam1.SelectedItem.ToString, 1, ksuma)


                Exit For

            End If
        Next

        ' If the item contains no space, the loop ends without assigning tuvieja2 and nfam
        ' receives Nothing.
        nfam.Text = tuvieja2

        ' When CheckBox77 is checked, the subfam1 item is cut at its first space the same way and
        ' that prefix goes to INCIAR_TODO with True. Otherwise INCIAR_TODO gets False and an empty
        ' string.
        If CheckBox77.Checked = True Then

            ''''''''''''''''''''''''''ASIGNO SUBFAMILIA
            Dim tuvieja22 As String
            Dim largo2 As Integer
            Dim tuvieja3 As String
            Dim ksuma2 As Integer
            Dim contador2 As Integer


            largo2 = Len(subfam1.SelectedItem.ToString)
            For contador2 = 1 To largo2

                tuvieja22 = Mid(subfam1.SelectedItem.ToString, contador2, 1)
                If tuvieja22 = " " Then
                    ksuma2 = contador2 - 1

                    tuvieja3 = Mid(subfam1.SelectedItem.ToString, 1, ksuma2)


                    Exit For

                End If
            Next

            ' A subfam1 item with no space leaves tuvieja3 unassigned, so Nothing is what gets
            ' passed.
            posarticulo.INCIAR_TODO(True, tuvieja3)

        Else
            posarticulo.INCIAR_TODO(False, "")

        End If

        ' ShowDialog blocks until posarticulo closes, so n_familia and the INCIAR_TODO call are in
        ' place before the dialog runs. In this handler n_familia is assigned after INCIAR_TODO,
        ' while the other nine assign it before.
        n_familia = "1"
        posarticulo.ShowDialog()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click


        ' nfam gets fam2's zero-based SelectedIndex as text, so the third entry gives "2" and an
        ' empty selection gives "-1".
        nfam.Text = fam2.SelectedIndex
        n_familia = "2"


        ' The subfam2 prefix is cut out exactly as in Button6_Click, and subfam2 needs a selected
        ' item whenever CheckBox77 is checked.
        If CheckBox77.Checked = True Then

            ''''''''''''''''''''''''''ASIGNO SUBFAMILIA
            Dim tuvieja22 As String
            Dim largo2 As Integer
            Dim tuvieja3 As String
            Dim ksuma2 As Integer
            Dim contador2 As Integer


            largo2 = Len(subfam2.SelectedItem.ToString)
            For contador2 = 1 To largo2

                tuvieja22 = Mid(subfam2.SelectedItem.ToString, contador2, 1)
                If tuvieja22 = " " Then
                    ksuma2 = contador2 - 1

                    tuvieja3 = Mid(subfam2.SelectedItem.ToString, 1, ksuma2)


                    Exit For

                End If
            Next

            posarticulo.INCIAR_TODO(True, tuvieja3)

        Else
            posarticulo.INCIAR_TODO(False, "")

        End If
        posarticulo.ShowDialog()

    End Sub

    ''' <summary>
    ''' Handles row 3 (fam3, subfam3, n_familia "3") with the same steps as Button7_Click.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click


        nfam.Text = fam3.SelectedIndex

        n_familia = "3"
        If CheckBox77.Checked = True Then

            ''''''''''''''''''''''''''ASIGNO SUBFAMILIA
            Dim tuvieja22 As String
            Dim largo2 As Integer
            Dim tuvieja3 As String
            Dim ksuma2 As Integer
            Dim contador2 As Integer

            largo2 = Len(subfam3.SelectedItem.ToString)
            For contador2 = 1 To largo2

                tuvieja22 = Mid(subfam3.SelectedItem.ToString, contador2, 1)
                If tuvieja22 = " " Then
                    ksuma2 = contador2 - 1

                    tuvieja3 = Mid(subfam3.SelectedItem.ToString, 1, ksuma2)


                    Exit For

                End If
            Next

            posarticulo.INCIAR_TODO(True, tuvieja3)

        Else
            posarticulo.INCIAR_TODO(False, "")

        End If
        posarticulo.ShowDialog()
    End Sub

    ''' <summary>
    ''' Handles row 4. The button numbers do not follow row order: Button10 is row 5, Button9 row 6,
    ''' Button14 row 7, Button13 row 8, Button12 row 9 and Button15 row 10.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click


        nfam.Text = fam4.SelectedIndex
        n_familia = "4"
        If CheckBox77.Checked = True Then

            ''''''''''''''''''''''''''ASIGNO SUBFAMILIA
            Dim tuvieja22 As String
            Dim largo2 As Integer
            Dim tuvieja3 As String
            Dim ksuma2 As Integer
            Dim contador2 As Integer

            largo2 = Len(subfam4.SelectedItem.ToString)
            For contador2 = 1 To largo2

                tuvieja22 = Mid(subfam4.SelectedItem.ToString, contador2, 1)
                If tuvieja22 = " " Then
                    ksuma2 = contador2 - 1

                    tuvieja3 = Mid(subfam4.SelectedItem.ToString, 1, ksuma2)


                    Exit For

                End If
            Next

            posarticulo.INCIAR_TODO(True, tuvieja3)

        Else
            posarticulo.INCIAR_TODO(False, "")

        End If
        posarticulo.ShowDialog()
    End Sub

    ''' <summary>
    ''' Handles row 5 (fam5, subfam5).
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click


        nfam.Text = fam5.SelectedIndex
        n_familia = "5"
        If CheckBox77.Checked = True Then

            ''''''''''''''''''''''''''ASIGNO SUBFAMILIA
            Dim tuvieja22 As String
            Dim largo2 As Integer
            Dim tuvieja3 As String
            Dim ksuma2 As Integer
            Dim contador2 As Integer

            largo2 = Len(subfam5.SelectedItem.ToString)
            For contador2 = 1 To largo2

                tuvieja22 = Mid(subfam5.SelectedItem.ToString, contador2, 1)
                If tuvieja22 = " " Then
                    ksuma2 = contador2 - 1

                    tuvieja3 = Mid(subfam5.SelectedItem.ToString, 1, ksuma2)


                    Exit For

                End If
            Next

            posarticulo.INCIAR_TODO(True, tuvieja3)

        Else
            posarticulo.INCIAR_TODO(False, "")

        End If
        posarticulo.ShowDialog()
    End Sub

    ''' <summary>
    ''' Handles row 6 (fam6, subfam6).
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click


        nfam.Text = fam6.SelectedIndex
        n_familia = "6"
        If CheckBox77.Checked = True Then

            ''''''''''''''''''''''''''ASIGNO SUBFAMILIA
            Dim tuvieja22 As String
            Dim largo2 As Integer
            Dim tuvieja3 As String
            Dim ksuma2 As Integer
            Dim contador2 As Integer

            largo2 = Len(subfam6.SelectedItem.ToString)
            For contador2 = 1 To largo2

                tuvieja22 = Mid(subfam6.SelectedItem.ToString, contador2, 1)
                If tuvieja22 = " " Then
                    ksuma2 = contador2 - 1

                    tuvieja3 = Mid(subfam6.SelectedItem.ToString, 1, ksuma2)


                    Exit For

                End If
            Next

            posarticulo.INCIAR_TODO(True, tuvieja3)

        Else
            posarticulo.INCIAR_TODO(False, "")

        End If
        posarticulo.ShowDialog()
    End Sub

    ''' <summary>
    ''' Handles row 7 (fam7, subfam7).
    ''' </summary>
    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click

        nfam.Text = fam7.SelectedIndex


        n_familia = "7"
        If CheckBox77.Checked = True Then

            ''''''''''''''''''''''''''ASIGNO SUBFAMILIA
            Dim tuvieja22 As String
            Dim largo2 As Integer
            Dim tuvieja3 As String
            Dim ksuma2 As Integer
            Dim contador2 As Integer

            largo2 = Len(subfam7.SelectedItem.ToString)
            For contador2 = 1 To largo2

                tuvieja22 = Mid(subfam7.SelectedItem.ToString, contador2, 1)
                If tuvieja22 = " " Then
                    ksuma2 = contador2 - 1

                    tuvieja3 = Mid(subfam7.SelectedItem.ToString, 1, ksuma2)


                    Exit For

                End If
            Next

            posarticulo.INCIAR_TODO(True, tuvieja3)

        Else
            posarticulo.INCIAR_TODO(False, "")

        End If
        posarticulo.ShowDialog()

    End Sub

    ''' <summary>
    ''' Handles row 8 (fam8, subfam8).
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click


        nfam.Text = fam8.SelectedIndex
        n_familia = "8"
        If CheckBox77.Checked = True Then

            ''''''''''''''''''''''''''ASIGNO SUBFAMILIA
            Dim tuvieja22 As String
            Dim largo2 As Integer
            Dim tuvieja3 As String
            Dim ksuma2 As Integer
            Dim contador2 As Integer

            largo2 = Len(subfam8.SelectedItem.ToString)
            For contador2 = 1 To largo2

                tuvieja22 = Mid(subfam8.SelectedItem.ToString, contador2, 1)
                If tuvieja22 = " " Then
                    ksuma2 = contador2 - 1

                    tuvieja3 = Mid(subfam8.SelectedItem.ToString, 1, ksuma2)


                    Exit For

                End If
            Next

            posarticulo.INCIAR_TODO(True, tuvieja3)

        Else
            posarticulo.INCIAR_TODO(False, "")

        End If
        posarticulo.ShowDialog()
    End Sub

    ''' <summary>
    ''' Handles row 9 (fam9, subfam9).
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click

        nfam.Text = fam9.SelectedIndex
        n_familia = "9"

        If CheckBox77.Checked = True Then

            ''''''''''''''''''''''''''ASIGNO SUBFAMILIA
            Dim tuvieja22 As String
            Dim largo2 As Integer
            Dim tuvieja3 As String
            Dim ksuma2 As Integer
            Dim contador2 As Integer

            largo2 = Len(subfam9.SelectedItem.ToString)
            For contador2 = 1 To largo2

                tuvieja22 = Mid(subfam9.SelectedItem.ToString, contador2, 1)
                If tuvieja22 = " " Then
                    ksuma2 = contador2 - 1

                    tuvieja3 = Mid(subfam9.SelectedItem.ToString, 1, ksuma2)


                    Exit For

                End If
            Next

            posarticulo.INCIAR_TODO(True, tuvieja3)

        Else
            posarticulo.INCIAR_TODO(False, "")

        End If
        posarticulo.ShowDialog()
    End Sub

    ''' <summary>
    ''' Handles row 10 (fam10, subfam10). n_familia is the two-character string "10" here.
    ''' </summary>
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click


        nfam.Text = fam10.SelectedIndex

        n_familia = "10"

        If CheckBox77.Checked = True Then

            ''''''''''''''''''''''''''ASIGNO SUBFAMILIA
            Dim tuvieja22 As String
            Dim largo2 As Integer
            Dim tuvieja3 As String
            Dim ksuma2 As Integer
            Dim contador2 As Integer

            largo2 = Len(subfam10.SelectedItem.ToString)
            For contador2 = 1 To largo2

                tuvieja22 = Mid(subfam10.SelectedItem.ToString, contador2, 1)
                If tuvieja22 = " " Then
                    ksuma2 = contador2 - 1

                    tuvieja3 = Mid(subfam10.SelectedItem.ToString, 1, ksuma2)


                    Exit For

                End If
            Next

            posarticulo.INCIAR_TODO(True, tuvieja3)

        Else
            posarticulo.INCIAR_TODO(False, "")

        End If
        posarticulo.ShowDialog()

    End Sub


    ''' <summary>
    ''' altaINGREDIENTES.cod is filled from Form1.ulting before the dialog opens.
    ''' Form1.llenaringaltaart runs only after the dialog closes, because ShowDialog blocks until
    ''' then.
    ''' </summary>
    Private Sub Button3_Click_1(sender As Object, e As EventArgs) Handles Button3.Click
        altaINGREDIENTES.cod.Text = Form1.ulting
        altaINGREDIENTES.ShowDialog()

        Form1.llenaringaltaart()

    End Sub

    Private Sub pc1_MaskInputRejected(sender As Object, e As MaskInputRejectedEventArgs)

    End Sub

    Private Sub pc1_Validated1(sender As Object, e As EventArgs)

    End Sub

    Private Sub ps1_Validated1(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Keystroke filter for pc1. ps1_KeyPress1 further down applies the identical filter to ps1.
    ''' </summary>
    Private Sub pc1_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles pc1.KeyPress

        Dim ascII As Int16 'declaramos una variable de tipo integer corto para almacenar el valor ASCII de la letra pulsada
        ascII = Asc(e.KeyChar) 'capturamos el valor ASCII de la letra pulsada
        ascII = SoloNumeros(ascII) 'llamamos a Modsolonumeros y dejamos que haga su trabajo
        If ascII = 0 Then e.Handled = True 'si la letra presionada no es numerica lo reemplazamos por la cadena vacia
    End Sub

    ''' <summary>
    ''' Runs as pc1 is about to lose focus and recomputes ps1 from pc1, which is the reverse of the
    ''' forward formula in the iva handler. e.Cancel is never set, so focus always moves on.
    ''' </summary>
    Private Sub pc1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles pc1.Validating

        'NO PUEDE ESTAR VACIA
        If Me.pc1.Text = "" Then
            ' An empty pc1 is stored as 0 first, so CDbl(pc1.Text) below parses and ps1 comes out
            ' as 0.
            pc1.Text = "0"
        End If

        ' A one-digit rate is padded to two digits, so 4 becomes "04" and the text factor "1,04".
        ' The divisor below is computed from the rate as a number, so any rate length works.
        If Len(iva.Text) = 1 Then

            ' valor2 and valor are not declared in this method, so the values set here outlive
            ' this call.
            valor2 = "0" & iva.Text
        Else

            valor2 = iva.Text
        End If
        ' valor keeps the factor as text, "1," plus the two-digit rate. The divisor itself is
        ' 1 + rate/100, computed numerically so it does not depend on the decimal separator.
        ' Example: rate 21 gives 1.21, and a gross of 12.10 then yields a net of 10.00.
        valor = "1," & valor2
        ' With two separate roundings, going gross to net and back need not return the same
        ' figure. At 21%, a gross of 0.09 gives 0.09 / 1.21 = 0.0744, so the net is 0.07, and the
        ' iva handler then gives 0.07 × 1.21 = 0.0847, so the gross becomes 0.08.
        ps1.Text = Math.Round((CDbl(pc1.Text) / (1 + CDbl(valor2) / 100)), 2)
        ' The rounded Double goes as text to Form1.poner_ceros_importes, and its return replaces
        ' ps1.Text, while pc1 keeps the text that was typed.
        ps1.Text = Form1.poner_ceros_importes(ps1.Text)
    End Sub

    ''' <summary>
    ''' The same keystroke filter as pc1_KeyPress1, applied to ps1.
    ''' </summary>
    Private Sub ps1_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles ps1.KeyPress

        Dim ascII As Int16 'declaramos una variable de tipo integer corto para almacenar el valor ASCII de la letra pulsada
        ascII = Asc(e.KeyChar) 'capturamos el valor ASCII de la letra pulsada
        ascII = SoloNumeros(ascII) 'llamamos a Modsolonumeros y dejamos que haga su trabajo
        If ascII = 0 Then e.Handled = True 'si la letra presionada no es numerica lo reemplazamos por la cadena vacia
    End Sub

End Class
