' Click handlers for two combination options that add an ingredient to the current sale on the TPV
' form. Each handler takes the option's quantity from dat_Art_temp, updates stock through
' TPV.añadir_scan, works out a price from TPV.pc and TPV.pic, pads it as a comma-decimal string
' and posts lines with TPV.añadir_linea. When My.Settings.multi_combi is "1", Pr.Text keeps a
' running price from one click to the next, and only the ingredient line is posted.
Partial Public Class ventcomb
    Inherits System.Windows.Forms.Form

    Private Sub art29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles art29.Click
        TPV.cant.Text = dat_Art_temp.c29.Text
        ' Empty quantities default to 1 so the multiplications below get numbers; with c29 empty
        ' and Cantidad "3", the stock quantity is 1 * 3 = 3.
        If TPV.cant.Text = "" Then : TPV.cant.Text = "1" : End If
        If TPV.Cantidad.Text = "" Then : TPV.Cantidad.Text = "1" : End If
        cargar_INGREDIENTES(idart29.Text)

        'ACTUALIZAR STOCK
        cantidad = TPV.cant.Text * TPV.Cantidad.Text
        If My.Settings.controlar_stock = "1" Then
            TPV.añadir_scan(idart29.Text, cantidad)
        End If

        ' cantidad is reused for the base article, scanned by the selected index of ingre_1. In
        ' multi-combination mode this happens only while Pr is still "0", so the base is counted
        ' once.
        cantidad = TPV.cantpri.Text * TPV.Cantidad.Text
        If My.Settings.controlar_stock = "1" AndAlso (My.Settings.multi_combi <> "1" OrElse Pr.Text = "0") Then
            TPV.añadir_scan(dat_Art_temp.ingre_1.SelectedIndex, cantidad)
        End If
        'ACTUALIZAR STOCK

        Dim pre As String
        ' Single mode prices the line as Cantidad * (pc + pic), so 2 * (3 + 0,5) = 7. In multi
        ' mode the first pick stores that in Pr, and each later pick adds Cantidad * pic, so the
        ' next pick gives 7 + 2 * 0,5 = 8.
        If My.Settings.multi_combi <> "1" Then
            pre = (TPV.Cantidad.Text * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text)))
        Else
            If Pr.Text = "0" Then
                pre = (TPV.Cantidad.Text * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text)))
                Pr.Text = pre
            Else
                pre = Pr.Text + (TPV.Cantidad.Text * TPV.pic.Text)
                Pr.Text = pre
            End If

        End If

        ' The rounded value goes back into a String, so its text follows the current culture, and
        ' the padding below looks for a comma as the decimal separator.
        pre = System.Math.Round(CDbl(pre), 2)
        Dim relleno As Integer
        Dim signo As String
        Dim Longitud As Integer
        Longitud = Len(Int(pre))
        Dim Cont_dec As Integer
        Dim decimales As Boolean
        Dim cifras2 As String
        Dim cifras As String
        ' Scans the first Longitud characters, the length of the integer part, counting a comma
        ' and each non-blank character after it; Cont_dec then decides which suffix is appended.
        For relleno = 1 To Longitud
            signo = Mid(pre, relleno, 1)
            If signo = "," Or decimales = True Then
                If signo <> "" And signo <> " " Then
                    Cont_dec = Cont_dec + 1
                    decimales = True
                    cifras = cifras & signo
                Else
                End If
            Else
            End If

        Next
        If Cont_dec = 2 Then
            pre = pre & "0"
        End If
        If Cont_dec = 1 Then
            pre = pre & "00"
        End If
        If Cont_dec = 0 Then
            pre = pre & ",00"
        End If
        ' CheckBox16 wins over CheckBox5; the code goes into the seventh argument of both lines
        ' posted below.
        If dat_Art_temp.CheckBox16.Checked Then
            cifras2 = "1"
        Else
            If dat_Art_temp.CheckBox5.Checked Then
                cifras2 = "2"
            Else
                cifras2 = "0"
            End If
        End If
        ' The priced article line is posted only outside multi-combination mode. The ingredient
        ' line is always posted, with "I-" before its id, a zero price and the tax from
        ' TPV.iva_ing.
        If My.Settings.multi_combi <> "1" Then
            TPV.añadir_linea(dat_Art_temp.cod.Text, dat_Art_temp.desc.Text, TPV.Cantidad.Text, pre, TPV.grupo.Text, dat_Art_temp.iva.SelectedIndex, cifras2, "0", pre, "0", "0", "0", "0", "0")
        End If


        TPV.añadir_linea("I-" & idart29.Text, art29.Text, TPV.Cantidad.Text, "0,00", TPV.grupo.Text, TPV.iva_ing.Text, cifras2, "0", "0", "0", "0", "0", "0", "0")
    End Sub
    ''' <summary>
    ''' Same steps as art29_Click, but the quantity comes from c30b and the ingredient id from
    ''' idart30b.
    ''' </summary>
    Private Sub art30b_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles art30b.Click
        TPV.cant.Text = dat_Art_temp.c30b.Text
        If TPV.cant.Text = "" Then : TPV.cant.Text = "1" : End If
        If TPV.Cantidad.Text = "" Then : TPV.Cantidad.Text = "1" : End If
        cargar_INGREDIENTES(idart30b.Text)

        'ACTUALIZAR STOCK
        cantidad = TPV.cant.Text * TPV.Cantidad.Text
        If My.Settings.controlar_stock = "1" Then
            TPV.añadir_scan(idart30b.Text, cantidad)
        End If

        cantidad = TPV.cantpri.Text * TPV.Cantidad.Text
        If My.Settings.controlar_stock = "1" AndAlso (My.Settings.multi_combi <> "1" OrElse Pr.Text = "0") Then
            TPV.añadir_scan(dat_Art_temp.ingre_1.SelectedIndex, cantidad)
        End If
        'ACTUALIZAR STOCK

        Dim pre As String
        If My.Settings.multi_combi <> "1" Then
            pre = (TPV.Cantidad.Text * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text)))
        Else
            If Pr.Text = "0" Then
                pre = (TPV.Cantidad.Text * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text)))
                Pr.Text = pre
            Else
                pre = Pr.Text + (TPV.Cantidad.Text * TPV.pic.Text)
                Pr.Text = pre
            End If

        End If

        pre = System.Math.Round(CDbl(pre), 2)
        Dim relleno As Integer
        Dim signo As String
        Dim Longitud As Integer
        Longitud = Len(Int(pre))
        Dim Cont_dec As Integer
        Dim decimales As Boolean
        Dim cifras2 As String
        Dim cifras As String
        For relleno = 1 To Longitud
            signo = Mid(pre, relleno, 1)
            If signo = "," Or decimales = True Then
                If signo <> "" And signo <> " " Then
                    Cont_dec = Cont_dec + 1
                    decimales = True
                    cifras = cifras & signo
                Else
                End If
            Else
            End If

        Next
        If Cont_dec = 2 Then
            pre = pre & "0"
        End If
        If Cont_dec = 1 Then
            pre = pre & "00"
        End If
        If Cont_dec = 0 Then
            pre = pre & ",00"
        End If
        If dat_Art_temp.CheckBox16.Checked Then
            cifras2 = "1"
        Else
            If dat_Art_temp.CheckBox5.Checked Then
                cifras2 = "2"
            Else
                cifras2 = "0"
            End If
        End If
        If My.Settings.multi_combi <> "1" Then
            TPV.añadir_linea(dat_Art_temp.cod.Text, dat_Art_temp.desc.Text, TPV.Cantidad.Text, pre, TPV.grupo.Text, dat_Art_temp.iva.SelectedIndex, cifras2, "0", pre, "0", "0", "0", "0", "0")
        End If

        TPV.añadir_linea("I-" & idart30b.Text, art30b.Text, TPV.Cantidad.Text, "0,00", TPV.grupo.Text, TPV.iva_ing.Text, cifras2, "0", "0", "0", "0", "0", "0", "0")
    End Sub


End Class
