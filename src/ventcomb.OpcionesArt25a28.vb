' Adds one of four option articles (art25 to art28) of a combination to the ticket on the TPV
' form, and each click handler runs the same steps with its own controls. A handler reads
' quantities, loads the option's ingredients, and records stock through TPV.añadir_scan when stock
' control is on. It then computes and pads a price and posts lines through TPV.añadir_linea. State
' shared across clicks is Pr.Text, which in multi-combination mode holds the combination's running
' price, with "0" meaning nothing is priced yet, plus the form-level cantidad. The TPV and
' dat_Art_temp controls must hold numeric text before a click, since every value is parsed with
' CDbl.
Partial Public Class ventcomb
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The per-option quantity comes from c25 and the article id from idart25, and the button
    ''' caption becomes the description of the ingredient line.
    ''' </summary>
    Private Sub art25_Click(sender As Object, e As EventArgs) Handles art25.Click
        TPV.cant.Text = dat_Art_temp.c25.Text
        ' An empty option quantity or ticket quantity defaults to 1, because CDbl on an empty
        ' string throws in the multiplications below.
        If TPV.cant.Text = "" Then TPV.cant.Text = "1"
        If TPV.Cantidad.Text = "" Then TPV.Cantidad.Text = "1"
        cargar_INGREDIENTES(idart25.Text)
        ' The stock moved for the option is its own quantity times the ticket quantity, so c25 = 2
        ' and Cantidad = 3 gives 6.
        cantidad = CDbl(TPV.cant.Text) * CDbl(TPV.Cantidad.Text)
        If My.Settings.controlar_stock = "1" Then TPV.añadir_scan(idart25.Text, cantidad)

        cantidad = CDbl(TPV.cantpri.Text) * CDbl(TPV.Cantidad.Text)
        ' The main article, identified by the ingre_1 selected index, is scanned with cantpri
        ' times Cantidad. In multi-combination mode this happens only while Pr is still "0", which
        ' works because Pr is updated after this test, so only the first option chosen triggers
        ' it.
        If My.Settings.controlar_stock = "1" AndAlso (My.Settings.multi_combi <> "1" OrElse Pr.Text = "0") Then TPV.añadir_scan(CStr(dat_Art_temp.ingre_1.SelectedIndex), cantidad)

        Dim tot As String

        If My.Settings.multi_combi = "1" Then

            ' The first click charges the base price pc plus pic, and later clicks add only
            ' Cantidad times pic to the stored total. For example, Cantidad 2, pc 5 and pic 1 give
            ' 12, and a second click with pic still 1 makes Pr 14.
            If Pr.Text = "0" Then
                tot = CDbl(TPV.Cantidad.Text) * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
                Pr.Text = tot
            Else
                tot = CDbl(Pr.Text) + (CDbl(TPV.Cantidad.Text) * CDbl(TPV.pic.Text))
                Pr.Text = tot
            End If
        Else
            ' Without multi-combination, each click prices the whole article on its own and keeps
            ' no running total.
            tot = CDbl(TPV.Cantidad.Text) * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
        End If

        Dim cuen As Integer
        Dim res As String
        Dim max As Integer
        Dim ent As Integer
        Dim aa As Boolean
        Dim asso As String

        ' The result is rounded to two decimals and turned back into text, so the comma scan below
        ' works on the string the current culture produces.
        tot = Math.Round(CDbl(tot), 2)
        ' max is the length of the integer part of tot. The loop looks only at the first max
        ' characters and counts in ent a comma found there plus every non-blank character after
        ' it.
        max = Len(Int(tot))
        For cuen = 1 To max

            res = Mid(tot, cuen, 1)
            If res = "," Or aa = True Then
                If res <> "" And res <> " " Then
                    ent = ent + 1
                    aa = True
                    asso = asso & res
                Else
                End If
            Else
            End If
        Next
        ' The padding is chosen by ent. A whole amount such as 12 has no comma in its first two
        ' characters, so ent stays 0 and the text becomes "12,00".
        If ent = 2 Then tot = tot & "0"
        If ent = 1 Then tot = tot & "00"
        If ent = 0 Then tot = tot & ",00"

        ' This flag goes on both lines below. CheckBox16 takes precedence over CheckBox5, and the
        ' value is "0" when neither box is checked.
        Dim ivipre As String
        If dat_Art_temp.CheckBox16.Checked Then
            ivipre = "1"
        Else
            If dat_Art_temp.CheckBox5.Checked Then
                ivipre = "2"
            Else
                ivipre = "0"
            End If
        End If

        ' Outside multi-combination mode, the main article line carries tot as both the fourth and
        ' ninth argument, and its tax value is the iva list position.
        If My.Settings.multi_combi <> "1" Then
            TPV.añadir_linea(dat_Art_temp.cod.Text, dat_Art_temp.desc.Text, TPV.Cantidad.Text, tot, TPV.grupo.Text,
                            CStr(dat_Art_temp.iva.SelectedIndex), ivipre, "0", tot, "0", "0", "0", "0", "0")

        End If
        ' The option is always posted as a zero-priced line whose code is its id prefixed with
        ' "I-", taxed with iva_ing. In multi-combination mode this is the only line added, and the
        ' price stays accumulated in Pr.
        TPV.añadir_linea("I-" + idart25.Text, art25.Text, TPV.Cantidad.Text, "0,00", TPV.grupo.Text, TPV.iva_ing.Text, ivipre,
                         "0", "0", "0", "0", "0", "0", "0")

    End Sub

    ''' <summary>
    ''' This runs the same flow as art25_Click for the art26 option, reading c26 and idart26.
    ''' </summary>
    Private Sub art26_Click(sender As Object, e As EventArgs) Handles art26.Click
        TPV.cant.Text = dat_Art_temp.c26.Text
        If TPV.cant.Text = "" Then TPV.cant.Text = "1"
        If TPV.Cantidad.Text = "" Then TPV.Cantidad.Text = "1"
        ' Ingredients are loaded before any stock scan or pricing.
        cargar_INGREDIENTES(idart26.Text)
        cantidad = CDbl(TPV.cant.Text) * CDbl(TPV.Cantidad.Text)
        If My.Settings.controlar_stock = "1" Then TPV.añadir_scan(idart26.Text, cantidad)

        cantidad = CDbl(TPV.cantpri.Text) * CDbl(TPV.Cantidad.Text)
        If My.Settings.controlar_stock = "1" AndAlso (My.Settings.multi_combi <> "1" OrElse Pr.Text = "0") Then TPV.añadir_scan(CStr(dat_Art_temp.ingre_1.SelectedIndex), cantidad)

        Dim tot As String

        If My.Settings.multi_combi = "1" Then

            If Pr.Text = "0" Then
                tot = CDbl(TPV.Cantidad.Text) * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
                Pr.Text = tot
            Else
                ' Pr.Text holds the Double as text, so this parse relies on the same culture that
                ' wrote it.
                tot = CDbl(Pr.Text) + (CDbl(TPV.Cantidad.Text) * CDbl(TPV.pic.Text))
                Pr.Text = tot
            End If
        Else
            tot = CDbl(TPV.Cantidad.Text) * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
        End If

        Dim cuen As Integer
        Dim res As String
        Dim max As Integer
        Dim ent As Integer
        Dim aa As Boolean
        Dim asso As String

        tot = Math.Round(CDbl(tot), 2)
        max = Len(Int(tot))
        For cuen = 1 To max

            res = Mid(tot, cuen, 1)
            If res = "," Or aa = True Then
                If res <> "" And res <> " " Then
                    ent = ent + 1
                    aa = True
                    asso = asso & res
                Else
                End If
            Else
            End If
        Next
        If ent = 2 Then tot = tot & "0"
        If ent = 1 Then tot = tot & "00"
        ' This appends ",00" when no comma was counted, two zeros after a lone comma, or one zero
        ' after a comma and one digit.
        If ent = 0 Then tot = tot & ",00"
        Dim ivipre As String
        If dat_Art_temp.CheckBox16.Checked Then
            ivipre = "1"
        Else
            If dat_Art_temp.CheckBox5.Checked Then
                ivipre = "2"
            Else
                ivipre = "0"
            End If
        End If

        If My.Settings.multi_combi <> "1" Then
            TPV.añadir_linea(dat_Art_temp.cod.Text, dat_Art_temp.desc.Text, TPV.Cantidad.Text, tot, TPV.grupo.Text,
                            CStr(dat_Art_temp.iva.SelectedIndex), ivipre, "0", tot, "0", "0", "0", "0", "0")

        End If
        ' Only this zero-priced line is added when multi_combi is "1".
        TPV.añadir_linea("I-" + idart26.Text, art26.Text, TPV.Cantidad.Text, "0,00", TPV.grupo.Text, TPV.iva_ing.Text, ivipre,
                         "0", "0", "0", "0", "0", "0", "0")
    End Sub

    ''' <summary>
    ''' This runs the same flow for the art27 option, reading c27 and idart27.
    ''' </summary>
    Private Sub art27_Click(sender As Object, e As EventArgs) Handles art27.Click
        TPV.cant.Text = dat_Art_temp.c27.Text
        If TPV.cant.Text = "" Then TPV.cant.Text = "1"
        If TPV.Cantidad.Text = "" Then TPV.Cantidad.Text = "1"
        cargar_INGREDIENTES(idart27.Text)
        cantidad = CDbl(TPV.cant.Text) * CDbl(TPV.Cantidad.Text)
        If My.Settings.controlar_stock = "1" Then TPV.añadir_scan(idart27.Text, cantidad)

        cantidad = CDbl(TPV.cantpri.Text) * CDbl(TPV.Cantidad.Text)
        ' This scans the main article once per combination in multi mode, because Pr is still "0"
        ' only on the first click.
        If My.Settings.controlar_stock = "1" AndAlso (My.Settings.multi_combi <> "1" OrElse Pr.Text = "0") Then TPV.añadir_scan(CStr(dat_Art_temp.ingre_1.SelectedIndex), cantidad)

        Dim tot As String

        If My.Settings.multi_combi = "1" Then

            If Pr.Text = "0" Then
                tot = CDbl(TPV.Cantidad.Text) * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
                Pr.Text = tot
            Else
                tot = CDbl(Pr.Text) + (CDbl(TPV.Cantidad.Text) * CDbl(TPV.pic.Text))
                Pr.Text = tot
            End If
        Else
            tot = CDbl(TPV.Cantidad.Text) * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
        End If

        Dim cuen As Integer
        Dim res As String
        Dim max As Integer
        Dim ent As Integer
        Dim aa As Boolean
        Dim asso As String

        tot = Math.Round(CDbl(tot), 2)
        max = Len(Int(tot))
        For cuen = 1 To max

            res = Mid(tot, cuen, 1)
            If res = "," Or aa = True Then
                If res <> "" And res <> " " Then
                    ent = ent + 1
                    aa = True
                    asso = asso & res
                Else
                End If
            Else
            End If
        Next
        If ent = 2 Then tot = tot & "0"
        If ent = 1 Then tot = tot & "00"
        ' This is the same padding-by-count rule as in art25_Click.
        If ent = 0 Then tot = tot & ",00"

        Dim ivipre As String
        If dat_Art_temp.CheckBox16.Checked Then
            ivipre = "1"
        Else
            If dat_Art_temp.CheckBox5.Checked Then
                ivipre = "2"
            Else
                ivipre = "0"
            End If
        End If

        If My.Settings.multi_combi <> "1" Then
            TPV.añadir_linea(dat_Art_temp.cod.Text, dat_Art_temp.desc.Text, TPV.Cantidad.Text, tot, TPV.grupo.Text,
                            CStr(dat_Art_temp.iva.SelectedIndex), ivipre, "0", tot, "0", "0", "0", "0", "0")

        End If
        TPV.añadir_linea("I-" + idart27.Text, art27.Text, TPV.Cantidad.Text, "0,00", TPV.grupo.Text, TPV.iva_ing.Text, ivipre,
                         "0", "0", "0", "0", "0", "0", "0")
    End Sub

    ''' <summary>
    ''' This runs the same flow for art28 with c28 and idart28, so a change to the pricing or line
    ''' layout must be made in all four handlers.
    ''' </summary>
    Private Sub art28_Click(sender As Object, e As EventArgs) Handles art28.Click
        TPV.cant.Text = dat_Art_temp.c28.Text
        If TPV.cant.Text = "" Then TPV.cant.Text = "1"
        If TPV.Cantidad.Text = "" Then TPV.Cantidad.Text = "1"
        cargar_INGREDIENTES(idart28.Text)
        cantidad = CDbl(TPV.cant.Text) * CDbl(TPV.Cantidad.Text)
        If My.Settings.controlar_stock = "1" Then TPV.añadir_scan(idart28.Text, cantidad)

        cantidad = CDbl(TPV.cantpri.Text) * CDbl(TPV.Cantidad.Text)
        If My.Settings.controlar_stock = "1" AndAlso (My.Settings.multi_combi <> "1" OrElse Pr.Text = "0") Then TPV.añadir_scan(CStr(dat_Art_temp.ingre_1.SelectedIndex), cantidad)

        Dim tot As String

        If My.Settings.multi_combi = "1" Then

            ' A Pr of "0" starts a new combination at base plus option price.
            If Pr.Text = "0" Then
                tot = CDbl(TPV.Cantidad.Text) * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
                Pr.Text = tot
            Else
                tot = CDbl(Pr.Text) + (CDbl(TPV.Cantidad.Text) * CDbl(TPV.pic.Text))
                Pr.Text = tot
            End If
        Else
            tot = CDbl(TPV.Cantidad.Text) * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
        End If

        Dim cuen As Integer
        Dim res As String
        Dim max As Integer
        Dim ent As Integer
        Dim aa As Boolean
        Dim asso As String

        tot = Math.Round(CDbl(tot), 2)
        max = Len(Int(tot))
        For cuen = 1 To max

            res = Mid(tot, cuen, 1)
            If res = "," Or aa = True Then
                If res <> "" And res <> " " Then
                    ent = ent + 1
                    aa = True
                    asso = asso & res
                Else
                End If
            Else
            End If
        Next
        If ent = 2 Then tot = tot & "0"
        If ent = 1 Then tot = tot & "00"
        If ent = 0 Then tot = tot & ",00"

        Dim ivipre As String
        If dat_Art_temp.CheckBox16.Checked Then
            ivipre = "1"
        Else
            If dat_Art_temp.CheckBox5.Checked Then
                ivipre = "2"
            Else
                ivipre = "0"
            End If
        End If

        If My.Settings.multi_combi <> "1" Then
            TPV.añadir_linea(dat_Art_temp.cod.Text, dat_Art_temp.desc.Text, TPV.Cantidad.Text, tot, TPV.grupo.Text,
                            CStr(dat_Art_temp.iva.SelectedIndex), ivipre, "0", tot, "0", "0", "0", "0", "0")

        End If
        ' The "I-" prefix keeps the option's line code separate from the main article code posted
        ' above.
        TPV.añadir_linea("I-" + idart28.Text, art28.Text, TPV.Cantidad.Text, "0,00", TPV.grupo.Text, TPV.iva_ing.Text, ivipre,
                         "0", "0", "0", "0", "0", "0", "0")
    End Sub

End Class
