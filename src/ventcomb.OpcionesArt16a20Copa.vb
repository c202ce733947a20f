' Handles this combination window's buttons: art16, art18, art19 and art20 each add one ingredient
' to the current TPV ticket, and art31 adds the article as a "Copa" line and then hides the
' window. Each ingredient handler first defaults empty quantities to 1 and calls
' cargar_INGREDIENTES. It then optionally records stock movements through TPV.añadir_scan,
' computes and pads a comma-decimal price, and writes lines with TPV.añadir_linea. When
' multi_combi is "1", the label Pr carries a running price across clicks, and only the zero-price
' ingredient line is written. Every handler overwrites the shared cantidad variable.
Partial Public Class ventcomb
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds ingredient 16, whose per-unit quantity comes from dat_Art_temp.c16 and whose id comes
    ''' from idart16; the window stays open so more ingredients can be picked.
    ''' </summary>
    Private Sub art16_Click(sender As Object, e As EventArgs) Handles art16.Click
        TPV.cant.Text = dat_Art_temp.c16.Text
        ' An empty per-ingredient quantity or ticket quantity counts as one unit, so the CDbl
        ' calls below get a number; other non-numeric text still makes CDbl throw.
        If TPV.cant.Text = "" Then
            TPV.cant.Text = "1"
        End If
        If TPV.Cantidad.Text = "" Then
            TPV.Cantidad.Text = "1"
        End If

        ' Runs before the stock and price steps, which read TPV.cantpri, TPV.pc and TPV.pic.
        cargar_INGREDIENTES(idart16.Text)
        ' The stock for the ingredient is its own quantity times the ticket quantity, e.g. c16 = 2
        ' and Cantidad = 3 give 6.
        cantidad = CDbl(TPV.cant.Text) * CDbl(TPV.Cantidad.Text)
        If My.Settings.controlar_stock = "1" Then
            TPV.añadir_scan(idart16.Text, cantidad)
        End If
        ' The second movement is cantpri times the ticket quantity, booked against the text form
        ' of the index selected in dat_Art_temp.ingre_1.
        cantidad = CDbl(TPV.cantpri.Text) * CDbl(TPV.Cantidad.Text)
        ' Pr is tested before the price block updates it, so in multi_combi mode this movement is
        ' recorded only while Pr still reads "0", that is, for the first ingredient.
        If My.Settings.controlar_stock = "1" AndAlso (My.Settings.multi_combi <> "1" OrElse Pr.Text = "0") Then
            TPV.añadir_scan(CStr(dat_Art_temp.ingre_1.SelectedIndex), cantidad)
        End If
        Dim precio As String

        ' Without multi_combi each click prices the whole combination on its own: Cantidad × (pc +
        ' pic), e.g. 2 × (3,50 + 0,50) = 8.
        If My.Settings.multi_combi <> "1" Then
            precio = CDbl(TPV.Cantidad.Text) * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
        Else
            ' In multi_combi mode Pr holds the running total. The first ingredient charges base
            ' plus ingredient price, and each later one adds Cantidad × pic, e.g. Pr 8, Cantidad
            ' 2, pic 0,25 gives 8,5. Pr keeps the unrounded value.
            If Pr.Text = "0" Then
                precio = CDbl(TPV.Cantidad.Text) * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
                Pr.Text = precio
            Else
                precio = CDbl(Pr.Text) + CDbl(TPV.Cantidad.Text) * CDbl(TPV.pic.Text)
                Pr.Text = precio
            End If

        End If
        ' Rounded to cents and stored back as text, so the decimal separator comes from the
        ' current culture; the padding below looks for a comma.
        precio = Math.Round(CDbl(precio), 2)
        Dim k As Integer
        Dim letra As String
        Dim long1 As Integer
        Dim long2 As Integer
        Dim Paso As Boolean
        Dim xstring As String
        ' Scans the first Len(Int(precio)) characters; from the first comma onward, each non-blank
        ' character, the comma included, adds one to long2.
        long1 = Len(Int(precio))
        For k = 1 To long1
            letra = Mid(precio, k, 1)
            If letra = "," Or Paso Then
                If Not letra = "" And Not letra = " " Then
                    long2 = long2 + 1
                    Paso = True
                    xstring = xstring & letra
                Else
                End If
            Else
            End If
        Next
        ' long2 = 2 means a comma and one decimal, so "8,5" becomes "8,50"; 1 means a bare comma
        ' and gets "00"; 0 means no comma was counted, so "8" becomes "8,00".
        If long2 = 2 Then
            precio = precio & "0"
        End If
        If long2 = 1 Then
            precio = precio & "00"
        End If
        If long2 = 0 Then
            precio = precio & ",00"
        End If

        Dim iva As String
        ' Tax flag for both lines: "1" when CheckBox16 is ticked, else "2" when CheckBox5 is, else
        ' "0"; CheckBox16 wins when both are ticked.
        If dat_Art_temp.CheckBox16.Checked = True Then
            iva = "1"
        Else
            If dat_Art_temp.CheckBox5.Checked = True Then
                iva = "2"
            Else
                iva = "0"
            End If
        End If
        ' The priced combination line, with precio in both price positions, is written only
        ' outside multi_combi mode.
        If My.Settings.multi_combi <> "1" Then
            TPV.añadir_linea(dat_Art_temp.cod.Text, dat_Art_temp.desc.Text, TPV.Cantidad.Text, precio, TPV.grupo.Text, dat_Art_temp.iva.SelectedIndex, iva, "0", precio, "0", "0", "0", "0", "0")
        End If
        ' Every click adds the ingredient as a zero-price line whose code is its id prefixed with
        ' "I-", taxed with TPV.iva_ing.
        TPV.añadir_linea("I-" + idart16.Text, art16.Text, TPV.Cantidad.Text, "0,00", TPV.grupo.Text, TPV.iva_ing.Text, iva, "0", "0", "0", "0", "0", "0", "0")
    End Sub
    ''' <summary>
    ''' Adds the article as a glass line priced Cantidad × TPV.cpc, e.g. 2 × 4,00 = 8,00, and then
    ''' hides the window.
    ''' </summary>
    Private Sub art31_Click_1(sender As Object, e As EventArgs) Handles art31.Click

        ' An empty Cantidad is defaulted to "1"; a non-numeric value still makes CDbl throw.
        If TPV.Cantidad.Text = "" Then
            TPV.Cantidad.Text = "1"
        End If
        ' No ingredient is loaded and no stock movement is recorded here; cantidad is just the
        ' ticket quantity.
        cantidad = CDbl(TPV.Cantidad.Text)


        Dim precio As String
        precio = CDbl(TPV.Cantidad.Text) * CDbl(TPV.cpc.Text)
        ' Same rounding and comma padding as in the ingredient handlers.
        precio = Math.Round(CDbl(precio), 2)
        Dim k As Integer
        Dim letra As String
        Dim long1 As Integer
        Dim long2 As Integer
        Dim Paso As Boolean
        Dim xstring As String
        long1 = Len(Int(precio))
        For k = 1 To long1
            letra = Mid(precio, k, 1)
            If letra = "," Or Paso Then
                If Not letra = "" And Not letra = " " Then
                    long2 = long2 + 1
                    Paso = True
                    xstring = xstring & letra
                Else
                End If
            Else
            End If
        Next
        If long2 = 2 Then
            precio = precio & "0"
        End If
        If long2 = 1 Then
            precio = precio & "00"
        End If
        If long2 = 0 Then
            precio = precio & ",00"
        End If

        Dim iva As String
        ' Only CheckBox16 is consulted, so the flag here is "1" or "0", never "2".
        If dat_Art_temp.CheckBox16.Checked = True Then
            iva = "1"
        Else
            iva = "0"
        End If

        ' The line's code and description are the article's own, prefixed with "Co-" and "Copa ".
        TPV.añadir_linea("Co-" + dat_Art_temp.cod.Text, "Copa " + dat_Art_temp.desc.Text, TPV.Cantidad.Text, precio, TPV.grupo.Text, dat_Art_temp.iva.SelectedIndex, iva, "0", precio, "0", "0", "0", "0", "0")

        ' Hide leaves the form loaded; of the handlers here, only this one dismisses the window.
        Me.Hide()
    End Sub

    Private Sub art1_DragEnter(sender As Object, e As DragEventArgs) Handles art1.DragEnter

    End Sub

    Private Sub idart13_Click(sender As Object, e As EventArgs) Handles idart13.Click

    End Sub

    ''' <summary>
    ''' Same flow as art16 for ingredient 18, reading c18 and idart18.
    ''' </summary>
    Private Sub art18_Click(sender As Object, e As EventArgs) Handles art18.Click
        TPV.cant.Text = dat_Art_temp.c18.Text
        If TPV.cant.Text = "" Then
            TPV.cant.Text = "1"
        End If
        If TPV.Cantidad.Text = "" Then
            TPV.Cantidad.Text = "1"
        End If
        cargar_INGREDIENTES(idart18.Text)
        cantidad = CDbl(TPV.cant.Text) * CDbl(TPV.Cantidad.Text)
        If My.Settings.controlar_stock = "1" Then
            TPV.añadir_scan(idart18.Text, cantidad)
        End If
        cantidad = CDbl(TPV.cantpri.Text) * CDbl(TPV.Cantidad.Text)
        ' Reading Pr before it changes limits this movement to the first ingredient of a
        ' multi_combi combination.
        If My.Settings.controlar_stock = "1" AndAlso (My.Settings.multi_combi <> "1" OrElse Pr.Text = "0") Then
            TPV.añadir_scan(CStr(dat_Art_temp.ingre_1.SelectedIndex), cantidad)
        End If
        Dim precio As String
        If My.Settings.multi_combi <> "1" Then
            precio = CDbl(TPV.Cantidad.Text) * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
        Else
            If Pr.Text = "0" Then
                precio = CDbl(TPV.Cantidad.Text) * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
                ' Pr.Text receives the culture-formatted Double, and the next click parses it
                ' again with CDbl.
                Pr.Text = precio
            Else
                precio = CDbl(Pr.Text) + CDbl(TPV.Cantidad.Text) * CDbl(TPV.pic.Text)
                Pr.Text = precio
            End If

        End If
        precio = Math.Round(CDbl(precio), 2)
        Dim k As Integer
        Dim letra As String
        Dim long1 As Integer
        Dim long2 As Integer
        Dim Paso As Boolean
        Dim xstring As String
        long1 = Len(Int(precio))
        For k = 1 To long1
            letra = Mid(precio, k, 1)
            If letra = "," Or Paso Then
                If Not letra = "" And Not letra = " " Then
                    long2 = long2 + 1
                    Paso = True
                    xstring = xstring & letra
                Else
                End If
            Else
            End If
        Next
        If long2 = 2 Then
            precio = precio & "0"
        End If
        If long2 = 1 Then
            precio = precio & "00"
        End If
        If long2 = 0 Then
            precio = precio & ",00"
        End If

        Dim iva As String
        ' Same tax precedence as art16: CheckBox16, then CheckBox5, then "0".
        If dat_Art_temp.CheckBox16.Checked = True Then
            iva = "1"
        Else
            If dat_Art_temp.CheckBox5.Checked = True Then
                iva = "2"
            Else
                iva = "0"
            End If
        End If
        If My.Settings.multi_combi <> "1" Then
            TPV.añadir_linea(dat_Art_temp.cod.Text, dat_Art_temp.desc.Text, TPV.Cantidad.Text, precio, TPV.grupo.Text, dat_Art_temp.iva.SelectedIndex, iva, "0", precio, "0", "0", "0", "0", "0")
        End If
        ' Written even in multi_combi mode, so each selected ingredient appears on the ticket at
        ' 0,00.
        TPV.añadir_linea("I-" + idart18.Text, art18.Text, TPV.Cantidad.Text, "0,00", TPV.grupo.Text, TPV.iva_ing.Text, iva, "0", "0", "0", "0", "0", "0", "0")
    End Sub

    ''' <summary>
    ''' Same flow as art16 for ingredient 19, reading c19 and idart19.
    ''' </summary>
    Private Sub art19_Click(sender As Object, e As EventArgs) Handles art19.Click
        TPV.cant.Text = dat_Art_temp.c19.Text
        If TPV.cant.Text = "" Then
            TPV.cant.Text = "1"
        End If
        If TPV.Cantidad.Text = "" Then
            TPV.Cantidad.Text = "1"
        End If
        cargar_INGREDIENTES(idart19.Text)
        cantidad = CDbl(TPV.cant.Text) * CDbl(TPV.Cantidad.Text)
        If My.Settings.controlar_stock = "1" Then
            TPV.añadir_scan(idart19.Text, cantidad)
        End If
        ' For example, cantpri 1 and Cantidad 3 record 3 units against the selected ingre_1 index.
        cantidad = CDbl(TPV.cantpri.Text) * CDbl(TPV.Cantidad.Text)
        If My.Settings.controlar_stock = "1" AndAlso (My.Settings.multi_combi <> "1" OrElse Pr.Text = "0") Then
            TPV.añadir_scan(CStr(dat_Art_temp.ingre_1.SelectedIndex), cantidad)
        End If
        Dim precio As String
        If My.Settings.multi_combi <> "1" Then
            precio = CDbl(TPV.Cantidad.Text) * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
        Else
            If Pr.Text = "0" Then
                precio = CDbl(TPV.Cantidad.Text) * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
                Pr.Text = precio
            Else
                ' For example, a running Pr of 5 with Cantidad 1 and pic 0,40 becomes 5,4, later
                ' padded to "5,40".
                precio = CDbl(Pr.Text) + CDbl(TPV.Cantidad.Text) * CDbl(TPV.pic.Text)
                Pr.Text = precio
            End If

        End If
        precio = Math.Round(CDbl(precio), 2)
        Dim k As Integer
        Dim letra As String
        Dim long1 As Integer
        Dim long2 As Integer
        Dim Paso As Boolean
        Dim xstring As String
        long1 = Len(Int(precio))
        For k = 1 To long1
            letra = Mid(precio, k, 1)
            If letra = "," Or Paso Then
                If Not letra = "" And Not letra = " " Then
                    long2 = long2 + 1
                    Paso = True
                    xstring = xstring & letra
                Else
                End If
            Else
            End If
        Next
        ' The padding assumes a comma decimal separator; with long2 = 2, "5,4" becomes "5,40".
        If long2 = 2 Then
            precio = precio & "0"
        End If
        If long2 = 1 Then
            precio = precio & "00"
        End If
        If long2 = 0 Then
            precio = precio & ",00"
        End If

        Dim iva As String
        If dat_Art_temp.CheckBox16.Checked = True Then
            iva = "1"
        Else
            If dat_Art_temp.CheckBox5.Checked = True Then
                iva = "2"
            Else
                iva = "0"
            End If
        End If
        If My.Settings.multi_combi <> "1" Then
            TPV.añadir_linea(dat_Art_temp.cod.Text, dat_Art_temp.desc.Text, TPV.Cantidad.Text, precio, TPV.grupo.Text, dat_Art_temp.iva.SelectedIndex, iva, "0", precio, "0", "0", "0", "0", "0")
        End If
        ' The ingredient line uses the button's own text as its description.
        TPV.añadir_linea("I-" + idart19.Text, art19.Text, TPV.Cantidad.Text, "0,00", TPV.grupo.Text, TPV.iva_ing.Text, iva, "0", "0", "0", "0", "0", "0", "0")
    End Sub

    ''' <summary>
    ''' Same flow as art16 for ingredient 20, reading c20 and idart20.
    ''' </summary>
    Private Sub art20_Click1(sender As Object, e As EventArgs) Handles art20.Click
        TPV.cant.Text = dat_Art_temp.c20.Text
        If TPV.cant.Text = "" Then
            TPV.cant.Text = "1"
        End If
        If TPV.Cantidad.Text = "" Then
            TPV.Cantidad.Text = "1"
        End If

        ' Called before cantidad and the prices are computed from the TPV fields.
        cargar_INGREDIENTES(idart20.Text)
        cantidad = CDbl(TPV.cant.Text) * CDbl(TPV.Cantidad.Text)
        If My.Settings.controlar_stock = "1" Then
            TPV.añadir_scan(idart20.Text, cantidad)
        End If
        cantidad = CDbl(TPV.cantpri.Text) * CDbl(TPV.Cantidad.Text)
        If My.Settings.controlar_stock = "1" AndAlso (My.Settings.multi_combi <> "1" OrElse Pr.Text = "0") Then
            TPV.añadir_scan(CStr(dat_Art_temp.ingre_1.SelectedIndex), cantidad)
        End If
        Dim precio As String
        If My.Settings.multi_combi <> "1" Then
            precio = CDbl(TPV.Cantidad.Text) * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
        Else
            If Pr.Text = "0" Then
                precio = CDbl(TPV.Cantidad.Text) * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
                Pr.Text = precio
            Else
                precio = CDbl(Pr.Text) + CDbl(TPV.Cantidad.Text) * CDbl(TPV.pic.Text)
                ' Each later ingredient raises Pr only by its own Cantidad × pic; pc is charged
                ' once per combination.
                Pr.Text = precio
            End If

        End If
        precio = Math.Round(CDbl(precio), 2)
        Dim k As Integer
        Dim letra As String
        Dim long1 As Integer
        Dim long2 As Integer
        Dim Paso As Boolean
        Dim xstring As String
        long1 = Len(Int(precio))
        For k = 1 To long1
            letra = Mid(precio, k, 1)
            If letra = "," Or Paso Then
                If Not letra = "" And Not letra = " " Then
                    long2 = long2 + 1
                    Paso = True
                    xstring = xstring & letra
                Else
                End If
            Else
            End If
        Next
        ' A value that already has two decimals counts long2 = 3 and is left unchanged.
        If long2 = 2 Then
            precio = precio & "0"
        End If
        If long2 = 1 Then
            precio = precio & "00"
        End If
        If long2 = 0 Then
            precio = precio & ",00"
        End If

        Dim iva As String
        If dat_Art_temp.CheckBox16.Checked = True Then
            iva = "1"
        Else
            If dat_Art_temp.CheckBox5.Checked = True Then
                iva = "2"
            Else
                iva = "0"
            End If
        End If
        ' In multi_combi mode no priced line is added here; the total stays in Pr.
        If My.Settings.multi_combi <> "1" Then

            TPV.añadir_linea(dat_Art_temp.cod.Text, dat_Art_temp.desc.Text, TPV.Cantidad.Text, precio, TPV.grupo.Text, dat_Art_temp.iva.SelectedIndex, iva, "0", precio, "0", "0", "0", "0", "0")
        End If
        ' The ingredient line is added last, after the optional priced combination line.
        TPV.añadir_linea("I-" + idart20.Text, art20.Text, TPV.Cantidad.Text, "0,00", TPV.grupo.Text, TPV.iva_ing.Text, iva, "0", "0", "0", "0", "0", "0", "0")
    End Sub
End Class
