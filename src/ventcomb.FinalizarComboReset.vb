' Turns clicks on the combo window's article buttons into sale lines on the TPV form. Each
' ingredient button adds a zero-priced line whose code starts with "I-", and registers stock
' movements through TPV.añadir_scan when controlar_stock is "1". When multi_combi is "1", the
' running combo price builds up in Pr over several clicks, and only art34 writes the priced header
' line and resets Pr to "0". Otherwise every ingredient click writes its own priced header line.
' Prices are handled as text with a comma as the decimal separator, and the priority flag comes
' from two check boxes on dat_Art_temp.
Imports MySql.Data.MySqlClient
Partial Public Class ventcomb
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' A blank quantity is set to "1" so that the multiplications in the click handlers have text
    ''' they can convert to a number.
    ''' </summary>
    Private Sub ventcomb_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        If TPV.Cantidad.Text = "" Then TPV.Cantidad.Text = "1"
    End Sub
    ''' <summary>
    ''' Finishes a combo: in multi_combi mode it writes the one priced header line from the total
    ''' kept in Pr and clears Pr. In either mode the window is then hidden.
    ''' </summary>
    Private Sub art34_Click_1(sender As Object, e As EventArgs) Handles art34.Click
        Dim tot As String
        Dim cadena As String
        Dim fin As Integer
        Dim ic As Integer
        Dim can As String
        Dim cont As Integer
        Dim decimales As Boolean
        Dim pri As String
        ' CheckBox16 wins over CheckBox5: both ticked gives "1", only CheckBox5 gives "2", neither
        ' gives "0".
        If dat_Art_temp.CheckBox16.Checked = True Then
            pri = "1"
        Else
            If dat_Art_temp.CheckBox5.Checked = True Then
                pri = "2"
            Else
                pri = "0"
            End If
        End If
        ' Outside multi_combi mode nothing is written here, because each ingredient click has
        ' already added its own header line.
        If My.Settings.multi_combi = "1" Then
            If TPV.cant.Text = "" Then TPV.cant.Text = "1"
            If TPV.Cantidad.Text = "" Then TPV.Cantidad.Text = "1"
            ' Pr still at "0" means no ingredient click has priced this combo yet, so the base
            ' price Cantidad × pc is used, e.g. 2 × 3 = 6.
            If Pr.Text = "0" Then
                tot = TPV.Cantidad.Text * TPV.pc.Text
                Pr.Text = tot
            End If
            ' The rounded Double is stored back into a String, so the character scan below works
            ' on its text form.
            tot = Math.Round(CDbl(Pr.Text), 2)
            fin = Len(Int(tot))
            cont = 0
            cadena = ""
            ' cont counts the comma and each non-blank character after it among the first fin
            ' characters. Its final value picks which zero padding is appended below.
            For ic = 1 To fin
                can = Mid(tot, ic, 1)
                If can = "," Or decimales = True Then
                    If can <> "" And can <> " " Then
                        cont = cont + 1
                        decimales = True
                        cadena = cadena + can
                    Else
                    End If
                Else
                End If
            Next
            If cont = 2 Then tot = tot & "0"
            If cont = 1 Then tot = tot & "00"
            If cont = 0 Then tot = tot & ",00"
            Pr.Text = tot
            TPV.añadir_linea(dat_Art_temp.cod.Text, dat_Art_temp.desc.Text, TPV.Cantidad.Text, Pr.Text, TPV.grupo.Text, dat_Art_temp.iva.SelectedIndex, pri, "0", Pr.Text, "0", "0", "0", "0", "0")
            ' Putting Pr back to "0" marks the next combo as fresh, so its first ingredient click
            ' starts again from the base price and counts the base article's stock.
            Pr.Text = "0"
        End If
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Adds ingredient slot 17 to the combo. art1_Click_1 repeats the same steps with slot 1's
    ''' controls.
    ''' </summary>
    Private Sub art17_Click(sender As Object, e As EventArgs) Handles art17.Click
        Dim PRECIO As String
        Dim cadena As String
        Dim fin As Integer
        Dim ic As Integer
        Dim can As String
        Dim cont As Integer
        Dim decimales As Boolean
        Dim pri As String
        ' The quantity per ingredient comes from slot 17's field on dat_Art_temp and becomes "1"
        ' when that field is blank.
        TPV.cant.Text = dat_Art_temp.c17.Text
        If TPV.cant.Text = "" Then TPV.cant.Text = "1"
        If TPV.Cantidad.Text = "" Then TPV.Cantidad.Text = "1"
        cargar_INGREDIENTES(Me.idart17.Text)

        ' Ingredient stock is its own quantity times the number of combos, e.g. cant 2 and
        ' Cantidad 3 move 6 units.
        cantidad = TPV.cant.Text * TPV.Cantidad.Text
        If My.Settings.controlar_stock = "1" Then TPV.añadir_scan(Me.idart17.Text, cantidad)

        ' The base article is counted with cantpri. In multi_combi mode this happens only on the
        ' first pick (Pr = "0"), so later picks for the same combo don't count it again.
        cantidad = TPV.cantpri.Text * TPV.Cantidad.Text
        If My.Settings.controlar_stock = "1" AndAlso (My.Settings.multi_combi <> "1" OrElse Pr.Text = "0") Then TPV.añadir_scan(dat_Art_temp.ingre_1.SelectedIndex, cantidad)

        ' Without multi_combi each pick is priced alone as Cantidad × (pc + pic). In multi_combi
        ' mode the first pick stores that value in Pr, and later picks add Cantidad × pic, e.g.
        ' Cantidad 2, pc 3, pic 1 gives 8, then a pick with pic 2 gives 8 + 4 = 12.
        If My.Settings.multi_combi <> "1" Then
            PRECIO = TPV.Cantidad.Text * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
        Else

            If Pr.Text = "0" Then
                PRECIO = TPV.Cantidad.Text * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
                Pr.Text = PRECIO
            Else
                ' Pr.Text is converted to a number here, so + adds the values rather than joining
                ' the strings.
                PRECIO = Pr.Text + TPV.Cantidad.Text * TPV.pic.Text
                Pr.Text = PRECIO
            End If
        End If


        ' Same rounding and comma-based zero padding as in art34_Click_1.
        PRECIO = Math.Round(CDbl(PRECIO), 2)
        fin = Len(Int(PRECIO))
        cont = 0
        cadena = ""
        For ic = 1 To fin
            can = Mid(PRECIO, ic, 1)

            If can = "," Or decimales = True Then
                If can <> "" And can <> " " Then
                    cont = cont + 1
                    decimales = True
                    cadena = cadena + can

                Else

                End If
            Else
            End If

        Next

        If cont = 2 Then PRECIO = PRECIO & "0"
        If cont = 1 Then PRECIO = PRECIO & "00"
        If cont = 0 Then PRECIO = PRECIO & ",00"
        ' Same priority rule as in art34_Click_1: CheckBox16 first, then CheckBox5.
        If dat_Art_temp.CheckBox16.Checked = True Then
            pri = "1"
        Else
            If dat_Art_temp.CheckBox5.Checked = True Then
                pri = "2"
            Else
                pri = "0"
            End If
        End If
        ' In multi_combi mode the header line is left to art34, which writes it once with the
        ' final total.
        If My.Settings.multi_combi <> "1" Then TPV.añadir_linea(dat_Art_temp.cod.Text, dat_Art_temp.desc.Text, TPV.Cantidad.Text, PRECIO, TPV.grupo.Text, dat_Art_temp.iva.SelectedIndex, pri, "0", PRECIO, "0", "0", "0", "0", "0")

        ' The ingredient line has a zero price and the "I-" prefix on its code. Its VAT comes from
        ' TPV.iva_ing, not from the article's iva index.
        TPV.añadir_linea("I-" + Me.idart17.Text, Me.art17.Text, TPV.Cantidad.Text, "0,00", TPV.grupo.Text, TPV.iva_ing.Text, pri, "0", "0", "0", "0", "0", "0", "0")

    End Sub
    ''' <summary>
    ''' Clears the text and image and hides each of the 30 article buttons, art1 through art29 plus
    ''' art30b.
    ''' </summary>
    Private Sub reset_ARTICULOS()
        art1.Text = ""
        art2.Text = ""
        art3.Text = ""
        art4.Text = ""
        art5.Text = ""
        art6.Text = ""
        art7.Text = ""
        art8.Text = ""
        art9.Text = ""
        art10.Text = ""
        art11.Text = ""
        art12.Text = ""
        art13.Text = ""
        art14.Text = ""
        art15.Text = ""
        art16.Text = ""
        art17.Text = ""
        art18.Text = ""
        art19.Text = ""
        art20.Text = ""
        art21.Text = ""
        art22.Text = ""
        art23.Text = ""
        art24.Text = ""
        art25.Text = ""
        art26.Text = ""
        art27.Text = ""
        art28.Text = ""
        art29.Text = ""
        art30b.Text = ""

        art1.Image = Nothing
        art2.Image = Nothing
        art3.Image = Nothing
        art4.Image = Nothing
        art5.Image = Nothing
        art6.Image = Nothing
        art7.Image = Nothing
        art8.Image = Nothing
        art9.Image = Nothing
        art10.Image = Nothing
        art11.Image = Nothing
        art12.Image = Nothing
        art13.Image = Nothing
        art14.Image = Nothing
        art15.Image = Nothing
        art16.Image = Nothing
        art17.Image = Nothing
        art18.Image = Nothing
        art19.Image = Nothing
        art20.Image = Nothing
        art21.Image = Nothing
        art22.Image = Nothing
        art23.Image = Nothing
        art24.Image = Nothing
        art25.Image = Nothing
        art26.Image = Nothing
        art27.Image = Nothing
        art28.Image = Nothing
        art29.Image = Nothing
        art30b.Image = Nothing

        art1.Visible = False
        art2.Visible = False
        art3.Visible = False
        art4.Visible = False
        art5.Visible = False
        art6.Visible = False
        art7.Visible = False
        art8.Visible = False
        art9.Visible = False
        art10.Visible = False
        art11.Visible = False
        art12.Visible = False
        art13.Visible = False
        art14.Visible = False
        art15.Visible = False
        art16.Visible = False
        art17.Visible = False
        art18.Visible = False
        art19.Visible = False
        art20.Visible = False
        art21.Visible = False
        art22.Visible = False
        art23.Visible = False
        art24.Visible = False
        art25.Visible = False
        art26.Visible = False
        art27.Visible = False
        art28.Visible = False
        art29.Visible = False
        art30b.Visible = False
    End Sub

    ''' <summary>
    ''' Adds ingredient slot 1 to the combo, with the same stock, pricing and line steps as
    ''' art17_Click.
    ''' </summary>
    Private Sub art1_Click_1(sender As Object, e As EventArgs) Handles art1.Click
        Dim PRECIO As String
        Dim cadena As String
        Dim fin As Integer
        Dim ic As Integer
        Dim can As String
        Dim cont As Integer
        Dim decimales As Boolean
        Dim pri As String
        TPV.cant.Text = dat_Art_temp.c1.Text
        If TPV.cant.Text = "" Then TPV.cant.Text = "1"
        If TPV.Cantidad.Text = "" Then TPV.Cantidad.Text = "1"
        cargar_INGREDIENTES(Me.idart1.Text)

        cantidad = TPV.cant.Text * TPV.Cantidad.Text
        If My.Settings.controlar_stock = "1" Then TPV.añadir_scan(Me.idart1.Text, cantidad)

        cantidad = TPV.cantpri.Text * TPV.Cantidad.Text
        ' The base article's stock is counted only on a combo's first pick in multi_combi mode, as
        ' in art17_Click.
        If My.Settings.controlar_stock = "1" AndAlso (My.Settings.multi_combi <> "1" OrElse Pr.Text = "0") Then TPV.añadir_scan(dat_Art_temp.ingre_1.SelectedIndex, cantidad)

        If My.Settings.multi_combi <> "1" Then
            PRECIO = TPV.Cantidad.Text * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
        Else

            If Pr.Text = "0" Then
                PRECIO = TPV.Cantidad.Text * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
                Pr.Text = PRECIO
            Else
                PRECIO = Pr.Text + TPV.Cantidad.Text * TPV.pic.Text
                Pr.Text = PRECIO
            End If
        End If


        PRECIO = Math.Round(CDbl(PRECIO), 2)
        fin = Len(Int(PRECIO))
        cont = 0
        cadena = ""
        For ic = 1 To fin
            can = Mid(PRECIO, ic, 1)

            If can = "," Or decimales = True Then
                If can <> "" And can <> " " Then
                    cont = cont + 1
                    decimales = True
                    cadena = cadena + can

                Else

                End If
            Else
            End If

        Next

        If cont = 2 Then PRECIO = PRECIO & "0"
        If cont = 1 Then PRECIO = PRECIO & "00"
        If cont = 0 Then PRECIO = PRECIO & ",00"
        If dat_Art_temp.CheckBox16.Checked = True Then
            pri = "1"
        Else
            If dat_Art_temp.CheckBox5.Checked = True Then
                pri = "2"
            Else
                pri = "0"
            End If
        End If
        ' Writes a priced header line for every pick only outside multi_combi mode.
        If My.Settings.multi_combi <> "1" Then TPV.añadir_linea(dat_Art_temp.cod.Text, dat_Art_temp.desc.Text, TPV.Cantidad.Text, PRECIO, TPV.grupo.Text, dat_Art_temp.iva.SelectedIndex, pri, "0", PRECIO, "0", "0", "0", "0", "0")

        TPV.añadir_linea("I-" + Me.idart1.Text, Me.art1.Text, TPV.Cantidad.Text, "0,00", TPV.grupo.Text, TPV.iva_ing.Text, pri, "0", "0", "0", "0", "0", "0", "0")

        ' Cantidad is checked for blank again after the lines are added, so it holds "1" for the
        ' next pick if it was left empty.
        If TPV.Cantidad.Text = "" Then TPV.Cantidad.Text = "1"

    End Sub
End Class
