' Handles clicks on four option buttons of the ventcomb form, and each click runs the same
' sequence with its own quantity box, id label and button caption. A click defaults the quantities
' to 1 and calls cargar_INGREDIENTES with the option id. When the controlar_stock setting is "1",
' it passes stock quantities to TPV.añadir_scan. It then works out a line total, pads it to two
' decimals and adds lines through TPV.añadir_linea. When the multi_combi setting is "1", the Pr
' label carries a running total across clicks: "0" means no option has been picked yet, and later
' clicks add only the option surcharge.
Partial Public Class ventcomb
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The option quantity comes from dat_Art_temp.c8 and the line quantity from TPV.Cantidad. Both
    ''' are set to "1" when empty, so the CDbl calls below never receive an empty string, which they
    ''' cannot convert.
    ''' </summary>
    Private Sub art8_Click(sender As System.Object, e As System.EventArgs) Handles art8.Click
        TPV.cant.Text = dat_Art_temp.c8.Text
        If TPV.cant.Text = "" Then TPV.cant.Text = "1"
        If TPV.Cantidad.Text = "" Then TPV.Cantidad.Text = "1"
        cargar_INGREDIENTES(Me.idart8.Text)
        ' The option's stock quantity is the option quantity times the line quantity. For example,
        ' c8 = 2 and Cantidad = 3 give 6, which is passed with idart8. cantidad is then reused for
        ' the second movement.
        cantidad = CDbl(TPV.cant.Text) * CDbl(TPV.Cantidad.Text)
        If My.Settings.controlar_stock = "1" Then TPV.añadir_scan(idart8.Text, cantidad)
        cantidad = CDbl(TPV.cantpri.Text) * CDbl(TPV.Cantidad.Text)
        ' The movement for the entry selected in ingre_1 uses cantpri times Cantidad. In
        ' multi_combi mode it happens only while Pr is still "0", that is on the first option
        ' picked, so later picks do not count it again.
        If My.Settings.controlar_stock = "1" AndAlso (My.Settings.multi_combi <> "1" OrElse Pr.Text = "0") Then TPV.añadir_scan(dat_Art_temp.ingre_1.SelectedIndex, cantidad)
        Dim totlin As String
        ' The base total is Cantidad × (pc + pic). In multi_combi mode the first click seeds Pr
        ' with that total, and later clicks add only Cantidad × pic to it. Example: Cantidad 2, pc
        ' 3,5 and pic 0,5 give 8, and a following click with pic 0,25 makes Pr 8,5.
        If My.Settings.multi_combi <> "1" Then
            totlin = CDbl(TPV.Cantidad.Text) * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
        Else
            If Pr.Text = "0" Then
                totlin = CDbl(TPV.Cantidad.Text) * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
                Pr.Text = totlin
            Else
                totlin = CDbl(Pr.Text) + (CDbl(TPV.Cantidad.Text) * CDbl(TPV.pic.Text))
                Pr.Text = totlin
            End If
        End If
        ' The rounded Double is stored back into a String, so the current culture formats it. The
        ' comma search below and the "0,00" literal expect a comma as the decimal separator.
        totlin = Math.Round(CDbl(totlin), 2)
        Dim mystring As String
        Dim longitud As Integer
        longitud = Len(Int(totlin))
        Dim cantidad_desp_dec As Integer
        Dim sacar_dec As Boolean
        Dim str_dec, tipo_impu As String
        ' Counts the comma and every non-space character after it, within the first longitud
        ' characters of the formatted total.
        For i = 1 To longitud
            mystring = Mid(totlin, i, 1)
            If mystring = "," Or sacar_dec = True Then
                If mystring <> "" And mystring <> " " Then
                    cantidad_desp_dec = cantidad_desp_dec + 1
                    sacar_dec = True
                    str_dec = str_dec & mystring
                End If
            End If
        Next
        ' Padding depends on the count. A count of 2 (comma plus one digit, as in "8,5") gets "0"
        ' and becomes "8,50". A count of 1 (a bare comma) gets "00". A count of 0 (no comma, as in
        ' "8") gets ",00" and becomes "8,00". A count of 3 or more is left unchanged.
        If cantidad_desp_dec = 2 Then
            totlin = totlin + "0"
        End If
        If cantidad_desp_dec = 1 Then
            totlin = totlin + "00"
        End If
        If cantidad_desp_dec = 0 Then
            totlin = totlin + ",00"
        End If
        ' For the tipo_impu code, CheckBox16 wins over CheckBox5 when both are checked, and when
        ' neither is checked the code is "0".
        If dat_Art_temp.CheckBox16.Checked = True Then
            tipo_impu = "1"
        ElseIf dat_Art_temp.CheckBox5.Checked = True Then
            tipo_impu = "2"
        Else
            tipo_impu = "0"
        End If
        ' Outside multi_combi mode, the dat_Art_temp article is added with the padded total in
        ' both of its price arguments, and the option line follows. In multi_combi mode only the
        ' option line is added per click, while the accumulated amount stays in Pr.
        If My.Settings.multi_combi <> "1" Then
            TPV.añadir_linea(dat_Art_temp.cod.Text, dat_Art_temp.desc.Text, TPV.Cantidad.Text, totlin, TPV.grupo.Text, dat_Art_temp.iva.SelectedIndex, tipo_impu, "0", totlin, "0", "0", "0", "0", "0")
        End If
        ' The option line code is "I-" plus the option id, so id 57 gives "I-57". The line is
        ' priced "0,00" and uses TPV.iva_ing instead of the article's iva index.
        TPV.añadir_linea("I-" + idart8.Text, art8.Text, TPV.Cantidad.Text, "0,00", TPV.grupo.Text, TPV.iva_ing.Text, tipo_impu, "0", "0", "0", "0", "0", "0", "0")
    End Sub

    ''' <summary>
    ''' Runs the same sequence as art8_Click, reading c9, idart9 and art9. A change to the pricing,
    ''' padding or stock rules must be made in all four handlers to keep them matching.
    ''' </summary>
    Private Sub art9_Click(sender As System.Object, e As System.EventArgs) Handles art9.Click
        TPV.cant.Text = dat_Art_temp.c9.Text
        If TPV.cant.Text = "" Then TPV.cant.Text = "1"
        If TPV.Cantidad.Text = "" Then TPV.Cantidad.Text = "1"
        cargar_INGREDIENTES(Me.idart9.Text)
        cantidad = CDbl(TPV.cant.Text) * CDbl(TPV.Cantidad.Text)
        If My.Settings.controlar_stock = "1" Then TPV.añadir_scan(idart9.Text, cantidad)
        cantidad = CDbl(TPV.cantpri.Text) * CDbl(TPV.Cantidad.Text)
        If My.Settings.controlar_stock = "1" AndAlso (My.Settings.multi_combi <> "1" OrElse Pr.Text = "0") Then TPV.añadir_scan(dat_Art_temp.ingre_1.SelectedIndex, cantidad)
        Dim totlin As String
        If My.Settings.multi_combi <> "1" Then
            totlin = CDbl(TPV.Cantidad.Text) * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
        Else
            If Pr.Text = "0" Then
                totlin = CDbl(TPV.Cantidad.Text) * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
                Pr.Text = totlin
            Else
                totlin = CDbl(Pr.Text) + (CDbl(TPV.Cantidad.Text) * CDbl(TPV.pic.Text))
                Pr.Text = totlin
            End If
        End If
        totlin = Math.Round(CDbl(totlin), 2)
        Dim mystring As String
        Dim longitud As Integer
        longitud = Len(Int(totlin))
        Dim cantidad_desp_dec As Integer
        Dim sacar_dec As Boolean
        Dim str_dec, tipo_impu As String
        For i = 1 To longitud
            mystring = Mid(totlin, i, 1)
            If mystring = "," Or sacar_dec = True Then
                If mystring <> "" And mystring <> " " Then
                    cantidad_desp_dec = cantidad_desp_dec + 1
                    sacar_dec = True
                    str_dec = str_dec & mystring
                End If
            End If
        Next
        If cantidad_desp_dec = 2 Then
            totlin = totlin + "0"
        End If
        If cantidad_desp_dec = 1 Then
            totlin = totlin + "00"
        End If
        If cantidad_desp_dec = 0 Then
            totlin = totlin + ",00"
        End If
        If dat_Art_temp.CheckBox16.Checked = True Then
            tipo_impu = "1"
        ElseIf dat_Art_temp.CheckBox5.Checked = True Then
            tipo_impu = "2"
        Else
            tipo_impu = "0"
        End If
        If My.Settings.multi_combi <> "1" Then
            TPV.añadir_linea(dat_Art_temp.cod.Text, dat_Art_temp.desc.Text, TPV.Cantidad.Text, totlin, TPV.grupo.Text, dat_Art_temp.iva.SelectedIndex, tipo_impu, "0", totlin, "0", "0", "0", "0", "0")
        End If
        TPV.añadir_linea("I-" + idart9.Text, art9.Text, TPV.Cantidad.Text, "0,00", TPV.grupo.Text, TPV.iva_ing.Text, tipo_impu, "0", "0", "0", "0", "0", "0", "0")
    End Sub

    ''' <summary>
    ''' Runs the sequence for option 10 using c10, idart10 and art10. The _1 suffix only names the
    ''' method, and the Handles clause binds it to the button.
    ''' </summary>
    Private Sub art10_Click_1(sender As System.Object, e As System.EventArgs) Handles art10.Click
        TPV.cant.Text = dat_Art_temp.c10.Text
        If TPV.cant.Text = "" Then TPV.cant.Text = "1"
        If TPV.Cantidad.Text = "" Then TPV.Cantidad.Text = "1"
        cargar_INGREDIENTES(Me.idart10.Text)
        cantidad = CDbl(TPV.cant.Text) * CDbl(TPV.Cantidad.Text)
        If My.Settings.controlar_stock = "1" Then TPV.añadir_scan(idart10.Text, cantidad)
        cantidad = CDbl(TPV.cantpri.Text) * CDbl(TPV.Cantidad.Text)
        ' Here too, once Pr has left "0" in multi_combi mode, the ingre_1 movement is skipped.
        If My.Settings.controlar_stock = "1" AndAlso (My.Settings.multi_combi <> "1" OrElse Pr.Text = "0") Then TPV.añadir_scan(dat_Art_temp.ingre_1.SelectedIndex, cantidad)
        Dim totlin As String
        If My.Settings.multi_combi <> "1" Then
            totlin = CDbl(TPV.Cantidad.Text) * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
        Else
            If Pr.Text = "0" Then
                totlin = CDbl(TPV.Cantidad.Text) * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
                Pr.Text = totlin
            Else
                totlin = CDbl(Pr.Text) + (CDbl(TPV.Cantidad.Text) * CDbl(TPV.pic.Text))
                Pr.Text = totlin
            End If
        End If
        totlin = Math.Round(CDbl(totlin), 2)
        Dim mystring As String
        Dim longitud As Integer
        longitud = Len(Int(totlin))
        Dim cantidad_desp_dec As Integer
        Dim sacar_dec As Boolean
        Dim str_dec, tipo_impu As String
        For i = 1 To longitud
            mystring = Mid(totlin, i, 1)
            If mystring = "," Or sacar_dec = True Then
                If mystring <> "" And mystring <> " " Then
                    cantidad_desp_dec = cantidad_desp_dec + 1
                    sacar_dec = True
                    str_dec = str_dec & mystring
                End If
            End If
        Next
        If cantidad_desp_dec = 2 Then
            totlin = totlin + "0"
        End If
        If cantidad_desp_dec = 1 Then
            totlin = totlin + "00"
        End If
        If cantidad_desp_dec = 0 Then
            totlin = totlin + ",00"
        End If
        If dat_Art_temp.CheckBox16.Checked = True Then
            tipo_impu = "1"
        ElseIf dat_Art_temp.CheckBox5.Checked = True Then
            tipo_impu = "2"
        Else
            tipo_impu = "0"
        End If
        If My.Settings.multi_combi <> "1" Then
            TPV.añadir_linea(dat_Art_temp.cod.Text, dat_Art_temp.desc.Text, TPV.Cantidad.Text, totlin, TPV.grupo.Text, dat_Art_temp.iva.SelectedIndex, tipo_impu, "0", totlin, "0", "0", "0", "0", "0")
        End If
        TPV.añadir_linea("I-" + idart10.Text, art10.Text, TPV.Cantidad.Text, "0,00", TPV.grupo.Text, TPV.iva_ing.Text, tipo_impu, "0", "0", "0", "0", "0", "0", "0")
    End Sub

    ''' <summary>
    ''' Handles option 11, reading c11, idart11 and art11 with the same defaults, stock rules and
    ''' total handling as the other three handlers.
    ''' </summary>
    Private Sub art11_Click_1(sender As System.Object, e As System.EventArgs) Handles art11.Click
        TPV.cant.Text = dat_Art_temp.c11.Text
        If TPV.cant.Text = "" Then TPV.cant.Text = "1"
        If TPV.Cantidad.Text = "" Then TPV.Cantidad.Text = "1"
        cargar_INGREDIENTES(Me.idart11.Text)
        cantidad = CDbl(TPV.cant.Text) * CDbl(TPV.Cantidad.Text)
        If My.Settings.controlar_stock = "1" Then TPV.añadir_scan(idart11.Text, cantidad)
        cantidad = CDbl(TPV.cantpri.Text) * CDbl(TPV.Cantidad.Text)
        If My.Settings.controlar_stock = "1" AndAlso (My.Settings.multi_combi <> "1" OrElse Pr.Text = "0") Then TPV.añadir_scan(dat_Art_temp.ingre_1.SelectedIndex, cantidad)
        Dim totlin As String
        If My.Settings.multi_combi <> "1" Then
            totlin = CDbl(TPV.Cantidad.Text) * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
        Else
            If Pr.Text = "0" Then
                totlin = CDbl(TPV.Cantidad.Text) * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
                Pr.Text = totlin
            Else
                ' Each click accumulates onto Pr, so picking option 11 twice in multi_combi mode
                ' adds Cantidad × pic twice.
                totlin = CDbl(Pr.Text) + (CDbl(TPV.Cantidad.Text) * CDbl(TPV.pic.Text))
                Pr.Text = totlin
            End If
        End If
        totlin = Math.Round(CDbl(totlin), 2)
        Dim mystring As String
        Dim longitud As Integer
        longitud = Len(Int(totlin))
        Dim cantidad_desp_dec As Integer
        Dim sacar_dec As Boolean
        Dim str_dec, tipo_impu As String
        For i = 1 To longitud
            mystring = Mid(totlin, i, 1)
            If mystring = "," Or sacar_dec = True Then
                If mystring <> "" And mystring <> " " Then
                    cantidad_desp_dec = cantidad_desp_dec + 1
                    sacar_dec = True
                    str_dec = str_dec & mystring
                End If
            End If
        Next
        If cantidad_desp_dec = 2 Then
            totlin = totlin + "0"
        End If
        If cantidad_desp_dec = 1 Then
            totlin = totlin + "00"
        End If
        If cantidad_desp_dec = 0 Then
            totlin = totlin + ",00"
        End If
        If dat_Art_temp.CheckBox16.Checked = True Then
            tipo_impu = "1"
        ElseIf dat_Art_temp.CheckBox5.Checked = True Then
            tipo_impu = "2"
        Else
            tipo_impu = "0"
        End If
        If My.Settings.multi_combi <> "1" Then
            TPV.añadir_linea(dat_Art_temp.cod.Text, dat_Art_temp.desc.Text, TPV.Cantidad.Text, totlin, TPV.grupo.Text, dat_Art_temp.iva.SelectedIndex, tipo_impu, "0", totlin, "0", "0", "0", "0", "0")
        End If
        ' As in the other handlers, the option line is added on every click whatever the
        ' multi_combi setting.
        TPV.añadir_linea("I-" + idart11.Text, art11.Text, TPV.Cantidad.Text, "0,00", TPV.grupo.Text, TPV.iva_ing.Text, tipo_impu, "0", "0", "0", "0", "0", "0", "0")
    End Sub
End Class
