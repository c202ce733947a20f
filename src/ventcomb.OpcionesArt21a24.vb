' Handles clicks on the four combination option buttons (art21 to art24); each handler applies
' that option's data to the TPV sale screen. Each one reads the option's quantity from
' dat_Art_temp and loads its ingredients. When stock control is on, it records stock movements
' through TPV.añadir_scan, then works out a price and formats it with a comma and two decimals.
' Finally it adds the sale lines through TPV.añadir_linea. In multi-combination mode, Pr.Text
' carries the running price from one click to the next, so the first option clicked is priced
' differently from later ones. The four handlers are identical apart from the control suffix, so
' any change must be made to all four.
Partial Public Class ventcomb
    Inherits System.Windows.Forms.Form

    Private Sub art21_Click1(sender As Object, e As EventArgs) Handles art21.Click
        ' An empty option quantity or an empty TPV quantity both default to "1", so the
        ' multiplications below never see an empty string.
        TPV.cant.Text = dat_Art_temp.c21.Text
        If TPV.cant.Text = "" Then
            TPV.cant.Text = "1"
        End If
        If TPV.Cantidad.Text = "" Then
            TPV.Cantidad.Text = "1"
        End If
        cargar_INGREDIENTES(Me.idart21.Text)
        ' The text values are converted implicitly to numbers; for example, cant "2" and Cantidad
        ' "3" give a cantidad of 6 units of the option to take from stock.
        cantidad = TPV.cant.Text * TPV.Cantidad.Text
        If My.Settings.controlar_stock = "1" Then
            TPV.añadir_scan(Me.idart21.Text, cantidad)
        End If

        ' The same field is reused for the main item's stock quantity, which is cantpri times
        ' Cantidad.
        cantidad = TPV.cantpri.Text * TPV.Cantidad.Text
        ' In multi-combination mode, the main item's stock is recorded only on the first option
        ' clicked (while Pr.Text is still "0"), so adding more options does not deduct it again.
        ' The id passed is ingre_1.SelectedIndex.
        If My.Settings.controlar_stock = "1" AndAlso (My.Settings.multi_combi <> "1" OrElse Pr.Text = "0") Then
            TPV.añadir_scan(dat_Art_temp.ingre_1.SelectedIndex, cantidad)
        End If

        Dim prec As String

        ' In single mode, each click prices the line as Cantidad × (pc + pic).
        If My.Settings.multi_combi <> "1" Then
            prec = TPV.Cantidad.Text * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
        Else
            ' In multi mode, the first click charges base plus option and stores the total in
            ' Pr.Text. For example, with Cantidad 2, pc 5 and pic 1.5, it charges 13. A later
            ' click adds only Cantidad × pic, giving 13 + 3 = 16.
            If Pr.Text = "0" Then
                prec = TPV.Cantidad.Text * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
                Pr.Text = prec
            Else
                ' Pr.Text is a string, but adding a number to it makes VB convert it and add
                ' numerically rather than concatenate.
                prec = Pr.Text + (TPV.Cantidad.Text * TPV.pic.Text)
                Pr.Text = prec
            End If
        End If

        ' Rounding to two decimals happens after the running total is stored, so Pr.Text keeps the
        ' unrounded value.
        prec = Math.Round(CDbl(prec), 2)

        Dim I As Integer
        Dim K As String

        Dim longitud As Integer = Len(prec)
        Dim COM As Integer
        Dim CHECK As Boolean
        Dim Num As String
        ' COM counts the comma and every character after it. For example, "3,5" gives COM 2 and
        ' "3,25" gives COM 3. A value with no comma, such as "4", gives COM 0.
        For I = 1 To longitud
            K = Mid(prec, I, 1)
            If K = "," Or CHECK = True Then
                If K <> "" And K <> " " Then

                    COM = COM + 1

                    CHECK = True
                    Num = Num + K
                End If
            End If
        Next

        ' Padding produces two decimals: "3,5" becomes "3,50" and "4" becomes "4,00". A COM of 3
        ' or more leaves the text unchanged. The check relies on a comma being the decimal
        ' separator.
        If COM = 2 Then
            prec = prec + "0"
        End If

        If COM = 1 Then
            prec = prec + "00"
        End If

        If COM = 0 Then
            prec = prec + ",00"
        End If

        Dim estado As String
        ' CheckBox16 takes priority, so if both boxes are checked the state is "1", not "2".
        If dat_Art_temp.CheckBox16.Checked = True Then
            estado = "1"
        ElseIf dat_Art_temp.CheckBox5.Checked = True Then
            estado = "2"
        Else
            estado = "0"
        End If
        ' The main article line is added only in single mode. In multi mode it is skipped, and
        ' only the option line below is added.
        If My.Settings.multi_combi <> "1" Then
            TPV.añadir_linea(dat_Art_temp.cod.Text, dat_Art_temp.desc.Text, TPV.Cantidad.Text, prec, TPV.grupo.Text, dat_Art_temp.iva.SelectedIndex, estado, "0", prec, "0", "0", "0", "0", "0")
        End If
        ' The option line is marked with an "I-" prefix on its id and carries a zero price,
        ' because its cost is already in the price computed above.
        TPV.añadir_linea("I-" + Me.idart21.Text, Me.art21.Text, TPV.Cantidad.Text, "0,00", TPV.grupo.Text, TPV.iva_ing.Text, estado, "0", "0", "0", "0", "0", "0", "0")
    End Sub

    Private Sub art22_Click1(sender As Object, e As EventArgs) Handles art22.Click
        ' Same sequence as art21, reading the option's quantity from c22.
        TPV.cant.Text = dat_Art_temp.c22.Text
        If TPV.cant.Text = "" Then
            TPV.cant.Text = "1"
        End If
        If TPV.Cantidad.Text = "" Then
            TPV.Cantidad.Text = "1"
        End If
        cargar_INGREDIENTES(Me.idart22.Text)
        ' This product feeds the stock movement for this option's ingredient id.
        cantidad = TPV.cant.Text * TPV.Cantidad.Text
        If My.Settings.controlar_stock = "1" Then
            TPV.añadir_scan(Me.idart22.Text, cantidad)
        End If
        cantidad = TPV.cantpri.Text * TPV.Cantidad.Text
        ' In multi mode, this is skipped once Pr.Text holds a previous total, so only the first
        ' option clicked deducts the main item.
        If My.Settings.controlar_stock = "1" AndAlso (My.Settings.multi_combi <> "1" OrElse Pr.Text = "0") Then
            TPV.añadir_scan(dat_Art_temp.ingre_1.SelectedIndex, cantidad)
        End If
        Dim prec As String
        If My.Settings.multi_combi <> "1" Then
            prec = TPV.Cantidad.Text * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
        Else
            If Pr.Text = "0" Then
                prec = TPV.Cantidad.Text * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
                Pr.Text = prec
            Else
                ' The option charge is added to the existing running total, not to a fresh base
                ' price.
                prec = Pr.Text + (TPV.Cantidad.Text * TPV.pic.Text)
                Pr.Text = prec
            End If
        End If
        prec = Math.Round(CDbl(prec), 2)

        Dim I As Integer
        Dim K As String

        Dim longitud As Integer = Len(prec)
        Dim COM As Integer
        Dim CHECK As Boolean
        Dim Num As String
        For I = 1 To longitud
            K = Mid(prec, I, 1)
            If K = "," Or CHECK = True Then
                If K <> "" And K <> " " Then
                    ' CHECK stays True once the comma is found, so every later character is
                    ' counted and appended to Num.
                    COM = COM + 1
                    CHECK = True
                    Num = Num + K
                End If
            End If
        Next

        If COM = 2 Then
            prec = prec + "0"
        End If

        If COM = 1 Then
            prec = prec + "00"
        End If

        If COM = 0 Then
            prec = prec + ",00"
        End If

        Dim estado As String
        If dat_Art_temp.CheckBox16.Checked = True Then
            estado = "1"
        ElseIf dat_Art_temp.CheckBox5.Checked = True Then
            estado = "2"
        Else
            estado = "0"
        End If
        ' In multi mode, no article line is written here. The running total in Pr.Text is updated
        ' but not added as a line.
        If My.Settings.multi_combi <> "1" Then
            TPV.añadir_linea(dat_Art_temp.cod.Text, dat_Art_temp.desc.Text, TPV.Cantidad.Text, prec, TPV.grupo.Text, dat_Art_temp.iva.SelectedIndex, estado, "0", prec, "0", "0", "0", "0", "0")
        End If
        TPV.añadir_linea("I-" + Me.idart22.Text, Me.art22.Text, TPV.Cantidad.Text, "0,00", TPV.grupo.Text, TPV.iva_ing.Text, estado, "0", "0", "0", "0", "0", "0", "0")
    End Sub

    Private Sub art23_Click1(sender As Object, e As EventArgs) Handles art23.Click
        ' Same sequence as art21, reading the option's quantity from c23.
        TPV.cant.Text = dat_Art_temp.c23.Text
        If TPV.cant.Text = "" Then
            TPV.cant.Text = "1"
        End If
        If TPV.Cantidad.Text = "" Then
            TPV.Cantidad.Text = "1"
        End If
        cargar_INGREDIENTES(Me.idart23.Text)
        cantidad = TPV.cant.Text * TPV.Cantidad.Text
        If My.Settings.controlar_stock = "1" Then
            TPV.añadir_scan(Me.idart23.Text, cantidad)
        End If
        cantidad = TPV.cantpri.Text * TPV.Cantidad.Text
        If My.Settings.controlar_stock = "1" AndAlso (My.Settings.multi_combi <> "1" OrElse Pr.Text = "0") Then
            ' The stock call takes the combo's selected index, so changing the selected main item
            ' before clicking changes which id is deducted.
            TPV.añadir_scan(dat_Art_temp.ingre_1.SelectedIndex, cantidad)
        End If
        Dim prec As String

        If My.Settings.multi_combi <> "1" Then
            prec = TPV.Cantidad.Text * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
        Else
            If Pr.Text = "0" Then
                prec = TPV.Cantidad.Text * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
                ' The first option in multi mode sets the running total that later clicks add to.
                Pr.Text = prec
            Else
                prec = Pr.Text + (TPV.Cantidad.Text * TPV.pic.Text)
                Pr.Text = prec
            End If
        End If

        prec = Math.Round(CDbl(prec), 2)

        Dim I As Integer
        Dim K As String

        Dim longitud As Integer = Len(prec)
        Dim COM As Integer
        Dim CHECK As Boolean
        Dim Num As String
        For I = 1 To longitud
            K = Mid(prec, I, 1)
            If K = "," Or CHECK = True Then
                If K <> "" And K <> " " Then
                    COM = COM + 1
                    CHECK = True
                    Num = Num + K
                End If
            End If
        Next

        If COM = 2 Then
            prec = prec + "0"
        End If

        If COM = 1 Then
            prec = prec + "00"
        End If

        ' A whole-number price such as 7 becomes "7,00".
        If COM = 0 Then
            prec = prec + ",00"
        End If

        Dim estado As String
        If dat_Art_temp.CheckBox16.Checked = True Then
            estado = "1"
        ElseIf dat_Art_temp.CheckBox5.Checked = True Then
            estado = "2"
        Else
            estado = "0"
        End If
        If My.Settings.multi_combi <> "1" Then
            TPV.añadir_linea(dat_Art_temp.cod.Text, dat_Art_temp.desc.Text, TPV.Cantidad.Text, prec, TPV.grupo.Text, dat_Art_temp.iva.SelectedIndex, estado, "0", prec, "0", "0", "0", "0", "0")
        End If
        ' The option line is always added, whatever the mode.
        TPV.añadir_linea("I-" + Me.idart23.Text, Me.art23.Text, TPV.Cantidad.Text, "0,00", TPV.grupo.Text, TPV.iva_ing.Text, estado, "0", "0", "0", "0", "0", "0", "0")
    End Sub

    Private Sub art24_Click1(sender As Object, e As EventArgs) Handles art24.Click
        ' Same sequence as art21, reading the option's quantity from c24.
        TPV.cant.Text = dat_Art_temp.c24.Text
        If TPV.cant.Text = "" Then
            TPV.cant.Text = "1"
        End If
        If TPV.Cantidad.Text = "" Then
            TPV.Cantidad.Text = "1"
        End If
        cargar_INGREDIENTES(Me.idart24.Text)
        ' Both quantities default to "1" above, so this product has at least one factor of 1 when
        ' either field was empty.
        cantidad = TPV.cant.Text * TPV.Cantidad.Text
        If My.Settings.controlar_stock = "1" Then
            TPV.añadir_scan(Me.idart24.Text, cantidad)
        End If
        cantidad = TPV.cantpri.Text * TPV.Cantidad.Text
        If My.Settings.controlar_stock = "1" AndAlso (My.Settings.multi_combi <> "1" OrElse Pr.Text = "0") Then
            TPV.añadir_scan(dat_Art_temp.ingre_1.SelectedIndex, cantidad)
        End If
        Dim prec As String

        If My.Settings.multi_combi <> "1" Then
            prec = TPV.Cantidad.Text * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
        Else
            If Pr.Text = "0" Then
                prec = TPV.Cantidad.Text * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
                Pr.Text = prec
            Else
                ' For example, with Pr.Text at 16, Cantidad 1 and pic 2, the new total is 18.
                prec = Pr.Text + (TPV.Cantidad.Text * TPV.pic.Text)
                Pr.Text = prec
            End If
        End If
        prec = Math.Round(CDbl(prec), 2)

        Dim I As Integer
        Dim K As String

        Dim longitud As Integer = Len(prec)
        Dim COM As Integer
        Dim CHECK As Boolean
        Dim Num As String
        For I = 1 To longitud
            K = Mid(prec, I, 1)
            If K = "," Or CHECK = True Then
                If K <> "" And K <> " " Then
                    COM = COM + 1
                    CHECK = True
                    Num = Num + K
                End If
            End If
        Next

        If COM = 2 Then
            prec = prec + "0"
        End If

        If COM = 1 Then
            prec = prec + "00"
        End If

        If COM = 0 Then
            ' The appended ",00" assumes a comma is the decimal separator, matching the comma
            ' check above.
            prec = prec + ",00"
        End If

        Dim estado As String
        If dat_Art_temp.CheckBox16.Checked = True Then
            estado = "1"
        ElseIf dat_Art_temp.CheckBox5.Checked = True Then
            estado = "2"
        Else
            estado = "0"
        End If
        If My.Settings.multi_combi <> "1" Then
            ' The article line's price and its total argument both receive the same formatted
            ' price.
            TPV.añadir_linea(dat_Art_temp.cod.Text, dat_Art_temp.desc.Text, TPV.Cantidad.Text, prec, TPV.grupo.Text, dat_Art_temp.iva.SelectedIndex, estado, "0", prec, "0", "0", "0", "0", "0")
        End If
        ' The option line takes its VAT from TPV.iva_ing rather than from the article's own VAT
        ' selection.
        TPV.añadir_linea("I-" + Me.idart24.Text, Me.art24.Text, TPV.Cantidad.Text, "0,00", TPV.grupo.Text, TPV.iva_ing.Text, estado, "0", "0", "0", "0", "0", "0", "0")
    End Sub

End Class
