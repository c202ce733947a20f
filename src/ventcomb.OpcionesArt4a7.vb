' Handles clicks on the fourth to seventh option buttons of a combination picker and adds the
' chosen option to the sale on the TPV form. Each handler takes the option's count from
' dat_Art_temp and may record stock through TPV.añadir_scan. It then works out a price, pads it to
' a comma-decimal text and posts lines through TPV.añadir_linea. With My.Settings.multi_combi off,
' each click posts the main article at base plus ingredient price, followed by a zero-priced
' ingredient line. With it on, Pr.Text carries a running total across clicks and only ingredient
' lines are posted. The shared field cantidad is overwritten on every click before it is used.
Partial Public Class ventcomb
    Inherits System.Windows.Forms.Form

    Private Sub art4_Click_1(sender As Object, e As EventArgs) Handles art4.Click
        ' The option's own count comes from the matching c4 field. Both multipliers default to "1"
        ' so that the text-to-number multiplications below do not fail on empty text.
        TPV.cant.Text = dat_Art_temp.c4.Text
        If TPV.cant.Text = "" Then TPV.cant.Text = "1"
        If TPV.Cantidad.Text = "" Then TPV.Cantidad.Text = "1"


        ' Runs before any stock or price is read from the TPV fields.
        cargar_INGREDIENTES(idart4.Text)

        ' Units of the ingredient consumed are the option count times the line quantity, so cant 2
        ' and Cantidad 3 give 6. The texts convert implicitly, and non-numeric text raises an
        ' exception here.
        cantidad = TPV.cant.Text * TPV.Cantidad.Text
        If My.Settings.controlar_stock = "1" Then
            TPV.añadir_scan(idart4.Text, cantidad)
        End If
        ' cantidad is reused for the main article's stock, scaled by cantpri and passed with the
        ' SelectedIndex of ingre_1 in the id position. In multi_combi mode this runs only while Pr
        ' is "0", so the main article is recorded once per combination and not again for each
        ' extra option.
        cantidad = TPV.cantpri.Text * TPV.Cantidad.Text
        If My.Settings.controlar_stock = "1" AndAlso (My.Settings.multi_combi <> "1" OrElse Pr.Text = "0") Then
            TPV.añadir_scan(dat_Art_temp.ingre_1.SelectedIndex, cantidad)

        End If

        Dim administer As String

        If My.Settings.multi_combi <> "1" Then
            ' With Cantidad 2, pc 3,5 and pic 0,75, the price is 2 × 4,25 = 8,5.
            administer = TPV.Cantidad.Text * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))

        Else
            ' Pr holds the running combination total, and "0" means no option has been priced yet.
            ' The first option therefore seeds Pr with base plus ingredient price.
            If Pr.Text = "0" Then
                administer = TPV.Cantidad.Text * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))

                Pr.Text = administer
            Else
                ' Later options add only their ingredient price, so with Pr 8,5, Cantidad 2 and
                ' pic 0,75 the total becomes 10. Because the other operand is numeric, Pr.Text is
                ' converted to a number and + adds rather than concatenates.
                administer = Pr.Text + TPV.Cantidad.Text * TPV.pic.Text
                Pr.Text = administer
            End If
        End If

        ' Rounds to two decimals. administer remains a String, so the steps below work on its text
        ' as formatted in the current culture.
        administer = Math.Round(CDbl(administer), 2)
        Dim longitud As Integer = Len(Int(administer))
        Dim f As Integer
        Dim contas As Integer
        Dim coma As Boolean
        Dim valor_numero_Aux, caracter As String
        ' Scans the first longitud characters. From the first comma onward, contas counts the
        ' comma itself and every following non-blank character.
        For f = 1 To longitud
            caracter = Mid(administer, f, 1)

            If caracter = "," Or coma = True Then
                If caracter <> "" And caracter <> " " Then
                    contas += 1
                    coma = True
                    valor_numero_Aux = valor_numero_Aux + caracter
                Else

                End If
            Else

            End If

        Next
        ' Pads the text according to contas: 2 (comma plus one digit) adds one zero, 1 (bare
        ' comma) adds two, and 0 (no comma seen) appends ",00", turning "12" into "12,00".
        If contas = 2 Then administer = administer & "0"
        If contas = 1 Then administer = administer & "00"
        If contas = 0 Then administer = administer & ",00"
        Dim recar As String
        ' recar is "1" when CheckBox16 is checked, otherwise "2" when CheckBox5 is, otherwise "0".
        ' CheckBox16 takes precedence if both are checked.
        If dat_Art_temp.CheckBox16.Checked = True Then
            recar = "1"
        ElseIf dat_Art_temp.CheckBox5.Checked = True Then
            recar = "2"
        Else
            recar = "0"
        End If
        ' Outside multi_combi mode, each click posts the main article with the computed price in
        ' both price positions. In multi mode no main line is posted here, and the total stays in
        ' Pr.
        If My.Settings.multi_combi <> "1" Then
            TPV.añadir_linea(dat_Art_temp.cod.Text, dat_Art_temp.desc.Text, TPV.Cantidad.Text, administer, TPV.grupo.Text, dat_Art_temp.iva.SelectedIndex, recar, "0", administer, "0", "0", "0", "0", "0")

        End If
        ' Every click posts the chosen ingredient as a zero-priced line keyed "I-" plus its id. It
        ' uses the button text as the description and takes VAT from TPV.iva_ing rather than from
        ' the article.
        TPV.añadir_linea("I-" & idart4.Text, art4.Text, TPV.Cantidad.Text, "0,00", TPV.grupo.Text, TPV.iva_ing.Text, recar, "0", "0", "0", "0", "0", "0", "0")


    End Sub

    ''' <summary>
    ''' Follows the same sequence as art4_Click_1, using c5 and idart5, and shares the same Pr total
    ''' in multi_combi mode.
    ''' </summary>
    Private Sub art5_Click_1(sender As Object, e As EventArgs) Handles art5.Click
        TPV.cant.Text = dat_Art_temp.c5.Text
        If TPV.cant.Text = "" Then TPV.cant.Text = "1"
        If TPV.Cantidad.Text = "" Then TPV.Cantidad.Text = "1"

        cargar_INGREDIENTES(idart5.Text)

        cantidad = TPV.cant.Text * TPV.Cantidad.Text
        If My.Settings.controlar_stock = "1" Then
            TPV.añadir_scan(idart5.Text, cantidad)
        End If
        cantidad = TPV.cantpri.Text * TPV.Cantidad.Text
        If My.Settings.controlar_stock = "1" AndAlso (My.Settings.multi_combi <> "1" OrElse Pr.Text = "0") Then
            TPV.añadir_scan(dat_Art_temp.ingre_1.SelectedIndex, cantidad)

        End If
        Dim administer As String

        If My.Settings.multi_combi <> "1" Then
            administer = TPV.Cantidad.Text * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))

        Else
            ' The first option priced in a combination seeds Pr; any option clicked afterwards
            ' only adds its ingredient price.
            If Pr.Text = "0" Then
                administer = TPV.Cantidad.Text * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))

                Pr.Text = administer
            Else
                administer = Pr.Text + TPV.Cantidad.Text * TPV.pic.Text
                Pr.Text = administer
            End If
        End If
        administer = Math.Round(CDbl(administer), 2)
        Dim longitud As Integer = Len(Int(administer))
        Dim f As Integer
        Dim contas As Integer
        Dim coma As Boolean
        Dim valor_numero_Aux, caracter As String
        For f = 1 To longitud
            caracter = Mid(administer, f, 1)

            If caracter = "," Or coma = True Then
                If caracter <> "" And caracter <> " " Then
                    contas += 1
                    coma = True
                    valor_numero_Aux = valor_numero_Aux + caracter
                Else

                End If
            Else

            End If

        Next
        ' Applies the same padding by contas as the other handlers.
        If contas = 2 Then administer = administer & "0"
        If contas = 1 Then administer = administer & "00"
        If contas = 0 Then administer = administer & ",00"
        Dim recar As String
        If dat_Art_temp.CheckBox16.Checked = True Then
            recar = "1"
        ElseIf dat_Art_temp.CheckBox5.Checked = True Then
            recar = "2"
        Else
            recar = "0"
        End If
        If My.Settings.multi_combi <> "1" Then
            TPV.añadir_linea(dat_Art_temp.cod.Text, dat_Art_temp.desc.Text, TPV.Cantidad.Text, administer, TPV.grupo.Text, dat_Art_temp.iva.SelectedIndex, recar, "0", administer, "0", "0", "0", "0", "0")

        End If
        ' Posts the ingredient line for option 5 whether or not multi_combi is on.
        TPV.añadir_linea("I-" & idart5.Text, art5.Text, TPV.Cantidad.Text, "0,00", TPV.grupo.Text, TPV.iva_ing.Text, recar, "0", "0", "0", "0", "0", "0", "0")


    End Sub

    Private Sub idart3_Click(sender As Object, e As EventArgs) Handles idart3.Click

    End Sub

    ''' <summary>
    ''' Follows the same sequence as art4_Click_1, using c6 and idart6.
    ''' </summary>
    Private Sub art6_Click(sender As Object, e As EventArgs) Handles art6.Click
        TPV.cant.Text = dat_Art_temp.c6.Text
        If TPV.cant.Text = "" Then TPV.cant.Text = "1"
        If TPV.Cantidad.Text = "" Then TPV.Cantidad.Text = "1"


        cargar_INGREDIENTES(idart6.Text)

        cantidad = TPV.cant.Text * TPV.Cantidad.Text
        If My.Settings.controlar_stock = "1" Then
            TPV.añadir_scan(idart6.Text, cantidad)
        End If
        cantidad = TPV.cantpri.Text * TPV.Cantidad.Text
        ' Main-article stock is skipped in multi_combi mode once Pr already holds a total.
        If My.Settings.controlar_stock = "1" AndAlso (My.Settings.multi_combi <> "1" OrElse Pr.Text = "0") Then
            TPV.añadir_scan(dat_Art_temp.ingre_1.SelectedIndex, cantidad)

        End If
        Dim administer As String

        If My.Settings.multi_combi <> "1" Then
            administer = TPV.Cantidad.Text * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))

        Else
            If Pr.Text = "0" Then
                administer = TPV.Cantidad.Text * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))

                Pr.Text = administer
            Else
                ' Accumulates onto the existing combination total in Pr.
                administer = Pr.Text + TPV.Cantidad.Text * TPV.pic.Text
                Pr.Text = administer
            End If
        End If

        administer = Math.Round(CDbl(administer), 2)
        Dim longitud As Integer = Len(Int(administer))
        Dim f As Integer
        Dim contas As Integer
        Dim coma As Boolean
        Dim valor_numero_Aux, caracter As String
        For f = 1 To longitud
            caracter = Mid(administer, f, 1)

            If caracter = "," Or coma = True Then
                If caracter <> "" And caracter <> " " Then
                    contas += 1
                    coma = True
                    valor_numero_Aux = valor_numero_Aux + caracter
                Else

                End If
            Else

            End If

        Next
        If contas = 2 Then administer = administer & "0"
        If contas = 1 Then administer = administer & "00"
        If contas = 0 Then administer = administer & ",00"
        Dim recar As String
        If dat_Art_temp.CheckBox16.Checked = True Then
            recar = "1"
        ElseIf dat_Art_temp.CheckBox5.Checked = True Then
            recar = "2"
        Else
            recar = "0"
        End If
        If My.Settings.multi_combi <> "1" Then
            TPV.añadir_linea(dat_Art_temp.cod.Text, dat_Art_temp.desc.Text, TPV.Cantidad.Text, administer, TPV.grupo.Text, dat_Art_temp.iva.SelectedIndex, recar, "0", administer, "0", "0", "0", "0", "0")

        End If
        ' Posts the ingredient line for option 6 at zero price with the ingredient VAT.
        TPV.añadir_linea("I-" & idart6.Text, art6.Text, TPV.Cantidad.Text, "0,00", TPV.grupo.Text, TPV.iva_ing.Text, recar, "0", "0", "0", "0", "0", "0", "0")
    End Sub

    ''' <summary>
    ''' Follows the same sequence as art4_Click_1, using c7 and idart7.
    ''' </summary>
    Private Sub art7_Click(sender As Object, e As EventArgs) Handles art7.Click
        TPV.cant.Text = dat_Art_temp.c7.Text
        If TPV.cant.Text = "" Then TPV.cant.Text = "1"
        If TPV.Cantidad.Text = "" Then TPV.Cantidad.Text = "1"


        cargar_INGREDIENTES(idart7.Text)

        cantidad = TPV.cant.Text * TPV.Cantidad.Text
        If My.Settings.controlar_stock = "1" Then
            TPV.añadir_scan(idart7.Text, cantidad)
        End If
        cantidad = TPV.cantpri.Text * TPV.Cantidad.Text
        ' Main-article stock is recorded only outside multi_combi mode or for the first option of
        ' a combination.
        If My.Settings.controlar_stock = "1" AndAlso (My.Settings.multi_combi <> "1" OrElse Pr.Text = "0") Then
            TPV.añadir_scan(dat_Art_temp.ingre_1.SelectedIndex, cantidad)

        End If
        Dim administer As String

        If My.Settings.multi_combi <> "1" Then
            administer = TPV.Cantidad.Text * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))

        Else
            If Pr.Text = "0" Then
                administer = TPV.Cantidad.Text * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))

                Pr.Text = administer
            Else
                ' Adds Cantidad times pic to the running total and writes the new total back to
                ' Pr.
                administer = Pr.Text + TPV.Cantidad.Text * TPV.pic.Text
                Pr.Text = administer
            End If
        End If

        administer = Math.Round(CDbl(administer), 2)
        Dim longitud As Integer = Len(Int(administer))
        Dim f As Integer
        Dim contas As Integer
        Dim coma As Boolean
        Dim valor_numero_Aux, caracter As String
        For f = 1 To longitud
            caracter = Mid(administer, f, 1)

            If caracter = "," Or coma = True Then
                If caracter <> "" And caracter <> " " Then
                    contas += 1
                    coma = True
                    valor_numero_Aux = valor_numero_Aux + caracter
                Else

                End If
            Else

            End If

        Next
        If contas = 2 Then administer = administer & "0"
        If contas = 1 Then administer = administer & "00"
        ' A result with no comma in the scanned characters gets ",00" appended.
        If contas = 0 Then administer = administer & ",00"
        Dim recar As String
        If dat_Art_temp.CheckBox16.Checked = True Then
            recar = "1"
        ElseIf dat_Art_temp.CheckBox5.Checked = True Then
            recar = "2"
        Else
            recar = "0"
        End If

        If My.Settings.multi_combi <> "1" Then
            TPV.añadir_linea(dat_Art_temp.cod.Text, dat_Art_temp.desc.Text, TPV.Cantidad.Text, administer, TPV.grupo.Text, dat_Art_temp.iva.SelectedIndex, recar, "0", administer, "0", "0", "0", "0", "0")

        End If
        ' Posts the ingredient line for option 7, keyed "I-" plus idart7.
        TPV.añadir_linea("I-" & idart7.Text, art7.Text, TPV.Cantidad.Text, "0,00", TPV.grupo.Text, TPV.iva_ing.Text, recar, "0", "0", "0", "0", "0", "0", "0")
    End Sub
End Class
