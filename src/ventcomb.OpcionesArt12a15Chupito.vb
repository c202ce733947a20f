' Event handlers for the combination form's buttons art12 to art15 and art30, each turning one
' click into stock movements and ticket lines on the TPV form. An art12 to art15 click reads a
' per-unit quantity from dat_Art_temp, calls cargar_INGREDIENTES for the button's id, records
' stock through TPV.añadir_scan when controlar_stock is "1", prices the combination from TPV.pc
' and TPV.pic, and adds lines through TPV.añadir_linea. The class-level cantidad field and the Pr
' control carry state between calls. cantidad is overwritten before each stock call. With
' multi_combi set to "1", Pr holds a running total, so the first pick prices base plus option and
' later picks add only the option price. The art30 click prices from TPV.tpc instead and hides the
' form.
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports System.Security.Cryptography
Imports System.Data.OleDb
Partial Public Class ventcomb
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds the option behind art12, whose id is in idart12 and whose per-unit quantity is in
    ''' dat_Art_temp.c12, to the current TPV ticket.
    ''' </summary>
    Private Sub art12_Click_1(sender As Object, e As EventArgs) Handles art12.Click
        TPV.cant.Text = dat_Art_temp.c12.Text
        ' Both quantities default to "1" because the multiplications below convert this text to
        ' numbers, and an empty string cannot be converted.
        If TPV.cant.Text = "" Then
            TPV.cant.Text = "1"
        End If
        If TPV.Cantidad.Text = "" Then
            TPV.Cantidad.Text = "1"
        End If
        ' Loads the option's data before any stock movement or ticket line is produced for it.
        cargar_INGREDIENTES(idart12.Text)
        ' Stock quantity of the option is its per-unit quantity times the units sold, for example
        ' c12 "2" and Cantidad "3" give 6.
        cantidad = TPV.cant.Text * TPV.Cantidad.Text
        If My.Settings.controlar_stock = "1" Then
            TPV.añadir_scan(idart12.Text, cantidad)
        End If
        ' cantidad is reused for the base article: cantpri per unit times the units sold.
        cantidad = TPV.cantpri.Text * TPV.Cantidad.Text
        ' In multi-combination mode the base article is deducted only on the first pick, while Pr
        ' is still "0", so later picks do not deduct it again.
        If My.Settings.controlar_stock = "1" AndAlso (My.Settings.multi_combi <> "1" OrElse Pr.Text = "0") Then
            TPV.añadir_scan(dat_Art_temp.ingre_1.SelectedIndex, cantidad)
        End If
        Dim Importe As String

        ' Outside multi-combination mode each click prices the whole combination, for example
        ' Cantidad 2, pc 3,50 and pic 0,50 give 8.
        If My.Settings.multi_combi <> "1" Then
            Importe = TPV.Cantidad.Text * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
        Else
            ' Pr at "0" marks the first pick, which prices base plus option like single mode and
            ' stores the total in Pr.
            If Pr.Text = "0" Then
                Importe = TPV.Cantidad.Text * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
                Pr.Text = Importe
            Else
                ' Later picks add only the option price to the stored total, for example Pr 8,
                ' Cantidad 2 and pic 0,50 give 9, and the new total goes back into Pr.
                Importe = Pr.Text + TPV.Cantidad.Text * (TPV.pic.Text)
                Pr.Text = Importe
            End If
        End If

        ' The amount is rounded to two decimals and then converted back to text for the suffix
        ' step below.
        Importe = Math.Round(CDbl(Importe), 2)
        Dim Longitud As Integer
        Dim Caracter As String
        ' Longitud is the length of the integer part, and only that many leading characters of the
        ' text are scanned for the comma.
        Longitud = Len(Int(Importe))
        Dim Posicion As Integer
        Dim Encontrado As Boolean
        Dim Coincide As String
        Dim number As Integer
        For number = 1 To Longitud
            Caracter = Mid(Importe, number, 1)
            If Caracter = "," Or Encontrado = True Then
                If Caracter <> "" And Caracter <> " " Then
                    Posicion = Posicion + 1
                    Encontrado = True
                    Coincide = Coincide + Caracter
                End If
            End If
        Next number
        ' A suffix is appended based on how many characters from the comma onward were counted, so
        ' a whole amount such as 3 finds no comma and becomes "3,00"; the suffixes assume a comma
        ' decimal separator.
        If Posicion = 2 Then
            Importe = Importe + "0"
        End If
        If Posicion = 1 Then
            Importe = Importe + "00"
        End If
        If Posicion = 0 Then
            Importe = Importe + ",00"
        End If

        Dim impreso As String
        ' The print flag passed to añadir_linea is "1" when CheckBox16 is checked, which takes
        ' precedence, otherwise "2" for CheckBox5, otherwise "0".
        If dat_Art_temp.CheckBox16.Checked = True Then
            impreso = "1"
        Else
            If dat_Art_temp.CheckBox5.Checked = True Then
                impreso = "2"
            Else
                impreso = "0"
            End If
        End If
        ' The priced base line is added only outside multi-combination mode, with Importe passed
        ' both as the price and as the ninth argument.
        If My.Settings.multi_combi <> "1" Then
            TPV.añadir_linea(dat_Art_temp.cod.Text, dat_Art_temp.desc.Text, TPV.Cantidad.Text, Importe, TPV.grupo.Text, dat_Art_temp.iva.SelectedIndex, impreso, "0", Importe, "0", "0", "0", "0", "0")
        End If

        ' The option line uses the IVA index held in TPV.iva_ing rather than the base article's.
        Dim i = TPV.iva_ing.Text
        ' The option line is added at 0,00 with an "I-" code prefix, because its price is already
        ' part of the base line or of the running total in Pr.
        TPV.añadir_linea("I-" + idart12.Text, art12.Text, TPV.Cantidad.Text, "0,00", TPV.grupo.Text, i, impreso, "0", "0", "0", "0", "0", "0", "0")
    End Sub



    ''' <summary>
    ''' Handles art13 with dat_Art_temp.c13 and idart13, using the same defaulting, pricing, suffix
    ''' and line-adding steps as art12_Click_1.
    ''' </summary>
    Private Sub art13_Click_1(sender As Object, e As EventArgs) Handles art13.Click
        TPV.cant.Text = dat_Art_temp.c13.Text
        If TPV.cant.Text = "" Then
            TPV.cant.Text = "1"
        End If
        If TPV.Cantidad.Text = "" Then
            TPV.Cantidad.Text = "1"
        End If
        cargar_INGREDIENTES(idart13.Text)
        ' Quantity for the option's stock movement, c13 per unit times the units sold.
        cantidad = TPV.cant.Text * TPV.Cantidad.Text
        If My.Settings.controlar_stock = "1" Then
            TPV.añadir_scan(idart13.Text, cantidad)
        End If

        cantidad = TPV.cantpri.Text * TPV.Cantidad.Text

        Dim Importe As String


        If My.Settings.multi_combi <> "1" Then
            Importe = TPV.Cantidad.Text * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
        Else
            ' First pick in multi-combination mode, storing base plus option in Pr.
            If Pr.Text = "0" Then
                Importe = TPV.Cantidad.Text * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
                Pr.Text = Importe
            Else
                Importe = Pr.Text + TPV.Cantidad.Text * (TPV.pic.Text)
                Pr.Text = Importe
            End If
        End If

        Importe = Math.Round(CDbl(Importe), 2)
        Dim Longitud As Integer
        Dim Caracter As String
        Longitud = Len(Int(Importe))
        Dim Posicion As Integer
        Dim Encontrado As Boolean
        Dim Coincide As String
        Dim number As Integer
        For number = 1 To Longitud
            Caracter = Mid(Importe, number, 1)
            If Caracter = "," Or Encontrado = True Then
                If Caracter <> "" And Caracter <> " " Then
                    Posicion = Posicion + 1
                    Encontrado = True
                    Coincide = Coincide + Caracter
                End If
            End If
        Next number
        If Posicion = 2 Then
            Importe = Importe + "0"
        End If
        If Posicion = 1 Then
            Importe = Importe + "00"
        End If
        If Posicion = 0 Then
            Importe = Importe + ",00"
        End If


        Dim impreso As String
        ' Same print-flag precedence as the other handlers: CheckBox16, then CheckBox5.
        If dat_Art_temp.CheckBox16.Checked = True Then
            impreso = "1"
        Else
            If dat_Art_temp.CheckBox5.Checked = True Then
                impreso = "2"
            Else
                impreso = "0"
            End If
        End If
        If My.Settings.multi_combi <> "1" Then
            TPV.añadir_linea(dat_Art_temp.cod.Text, dat_Art_temp.desc.Text, TPV.Cantidad.Text, Importe, TPV.grupo.Text, dat_Art_temp.iva.SelectedIndex, impreso, "0", Importe, "0", "0", "0", "0", "0")
        End If

        Dim i = TPV.iva_ing.Text
        ' The zero-priced option line with its own IVA from TPV.iva_ing.
        TPV.añadir_linea("I-" + idart13.Text, art13.Text, TPV.Cantidad.Text, "0,00", TPV.grupo.Text, i, impreso, "0", "0", "0", "0", "0", "0", "0")
    End Sub

    ''' <summary>
    ''' Handles art14 with dat_Art_temp.c14 and idart14, following art12_Click_1 step for step.
    ''' </summary>
    Private Sub art14_Click_1(sender As Object, e As EventArgs) Handles art14.Click
        TPV.cant.Text = dat_Art_temp.c14.Text
        If TPV.cant.Text = "" Then
            TPV.cant.Text = "1"
        End If
        If TPV.Cantidad.Text = "" Then
            TPV.Cantidad.Text = "1"
        End If
        cargar_INGREDIENTES(idart14.Text)
        cantidad = TPV.cant.Text * TPV.Cantidad.Text
        If My.Settings.controlar_stock = "1" Then
            TPV.añadir_scan(idart14.Text, cantidad)
        End If
        cantidad = TPV.cantpri.Text * TPV.Cantidad.Text
        ' The base article is deducted unless multi-combination mode is on and a total already
        ' sits in Pr.
        If My.Settings.controlar_stock = "1" AndAlso (My.Settings.multi_combi <> "1" OrElse Pr.Text = "0") Then
            TPV.añadir_scan(dat_Art_temp.ingre_1.SelectedIndex, cantidad)
        End If
        Dim Importe As String


        If My.Settings.multi_combi <> "1" Then
            Importe = TPV.Cantidad.Text * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
        Else
            If Pr.Text = "0" Then
                Importe = TPV.Cantidad.Text * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
                Pr.Text = Importe
            Else
                ' Adds only this option's price to the total built up by earlier picks.
                Importe = Pr.Text + TPV.Cantidad.Text * (TPV.pic.Text)
                Pr.Text = Importe
            End If
        End If

        Importe = Math.Round(CDbl(Importe), 2)
        Dim Longitud As Integer
        Dim Caracter As String
        ' Integer-part length that bounds the comma scan.
        Longitud = Len(Int(Importe))
        Dim Posicion As Integer
        Dim Encontrado As Boolean
        Dim Coincide As String
        Dim number As Integer
        For number = 1 To Longitud
            Caracter = Mid(Importe, number, 1)
            If Caracter = "," Or Encontrado = True Then
                If Caracter <> "" And Caracter <> " " Then
                    Posicion = Posicion + 1
                    Encontrado = True
                    Coincide = Coincide + Caracter
                End If
            End If
        Next number
        If Posicion = 2 Then
            Importe = Importe + "0"
        End If
        If Posicion = 1 Then
            Importe = Importe + "00"
        End If
        If Posicion = 0 Then
            Importe = Importe + ",00"
        End If

        Dim impreso As String
        If dat_Art_temp.CheckBox16.Checked = True Then
            impreso = "1"
        Else
            If dat_Art_temp.CheckBox5.Checked = True Then
                impreso = "2"
            Else
                impreso = "0"
            End If
        End If
        If My.Settings.multi_combi <> "1" Then
            ' The base line carries the full priced amount when multi-combination mode is off.
            TPV.añadir_linea(dat_Art_temp.cod.Text, dat_Art_temp.desc.Text, TPV.Cantidad.Text, Importe, TPV.grupo.Text, dat_Art_temp.iva.SelectedIndex, impreso, "0", Importe, "0", "0", "0", "0", "0")
        End If

        Dim i = TPV.iva_ing.Text
        TPV.añadir_linea("I-" + idart14.Text, art14.Text, TPV.Cantidad.Text, "0,00", TPV.grupo.Text, i, impreso, "0", "0", "0", "0", "0", "0", "0")
    End Sub


    ''' <summary>
    ''' Handles art15 with dat_Art_temp.c15 and idart15, following art12_Click_1 step for step.
    ''' </summary>
    Private Sub art15_Click(sender As Object, e As EventArgs) Handles art15.Click
        TPV.cant.Text = dat_Art_temp.c15.Text
        If TPV.cant.Text = "" Then
            TPV.cant.Text = "1"
        End If
        If TPV.Cantidad.Text = "" Then
            TPV.Cantidad.Text = "1"
        End If
        cargar_INGREDIENTES(idart15.Text)
        cantidad = TPV.cant.Text * TPV.Cantidad.Text
        If My.Settings.controlar_stock = "1" Then
            TPV.añadir_scan(idart15.Text, cantidad)
        End If
        cantidad = TPV.cantpri.Text * TPV.Cantidad.Text
        ' Deducts the base article's stock on single-mode clicks and on the first
        ' multi-combination pick.
        If My.Settings.controlar_stock = "1" AndAlso (My.Settings.multi_combi <> "1" OrElse Pr.Text = "0") Then
            TPV.añadir_scan(dat_Art_temp.ingre_1.SelectedIndex, cantidad)
        End If
        Dim Importe As String


        If My.Settings.multi_combi <> "1" Then
            Importe = TPV.Cantidad.Text * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
        Else
            If Pr.Text = "0" Then
                Importe = TPV.Cantidad.Text * (CDbl(TPV.pc.Text) + CDbl(TPV.pic.Text))
                Pr.Text = Importe
            Else
                ' Pr text and the option price are combined numerically, not concatenated, and the
                ' result becomes the new running total.
                Importe = Pr.Text + TPV.Cantidad.Text * (TPV.pic.Text)
                Pr.Text = Importe
            End If
        End If

        Importe = Math.Round(CDbl(Importe), 2)
        Dim Longitud As Integer
        Dim Caracter As String
        Longitud = Len(Int(Importe))
        Dim Posicion As Integer
        Dim Encontrado As Boolean
        Dim Coincide As String
        Dim number As Integer
        For number = 1 To Longitud
            Caracter = Mid(Importe, number, 1)
            If Caracter = "," Or Encontrado = True Then
                If Caracter <> "" And Caracter <> " " Then
                    Posicion = Posicion + 1
                    Encontrado = True
                    Coincide = Coincide + Caracter
                End If
            End If
        Next number
        If Posicion = 2 Then
            Importe = Importe + "0"
        End If
        If Posicion = 1 Then
            Importe = Importe + "00"
        End If
        If Posicion = 0 Then
            ' Whole amounts get ",00" appended.
            Importe = Importe + ",00"
        End If

        Dim impreso As String
        If dat_Art_temp.CheckBox16.Checked = True Then
            impreso = "1"
        Else
            If dat_Art_temp.CheckBox5.Checked = True Then
                impreso = "2"
            Else
                impreso = "0"
            End If
        End If
        If My.Settings.multi_combi <> "1" Then
            TPV.añadir_linea(dat_Art_temp.cod.Text, dat_Art_temp.desc.Text, TPV.Cantidad.Text, Importe, TPV.grupo.Text, dat_Art_temp.iva.SelectedIndex, impreso, "0", Importe, "0", "0", "0", "0", "0")
        End If

        Dim i = TPV.iva_ing.Text
        ' Option line with the "I-" prefix, zero price and IVA from TPV.iva_ing.
        TPV.añadir_linea("I-" + idart15.Text, art15.Text, TPV.Cantidad.Text, "0,00", TPV.grupo.Text, i, impreso, "0", "0", "0", "0", "0", "0", "0")
    End Sub

    ''' <summary>
    ''' Adds the current article as a chupito, priced per unit from TPV.tpc, then hides this form.
    ''' </summary>
    Private Sub art30_Click_1(sender As Object, e As EventArgs) Handles art30.Click
        If TPV.Cantidad.Text = "" Then
            TPV.Cantidad.Text = "1"
        End If
        cantidad = CDbl(TPV.Cantidad.Text)
        ' Amount is units times the chupito price, for example 2 times 1,50 gives 3; unlike the
        ' option handlers, no base price or Pr total is involved.
        Dim Importe As String = TPV.Cantidad.Text * TPV.tpc.Text
        Importe = Math.Round(CDbl(Importe), 2)
        Dim Longitud As Integer
        Dim Caracter As String
        Longitud = Len(Int(Importe))
        Dim Posicion As Integer
        Dim Encontrado As Boolean
        Dim Coincide As String
        Dim number As Integer
        For number = 1 To Longitud
            Caracter = Mid(Importe, number, 1)
            If Caracter = "," Or Encontrado = True Then
                If Caracter <> "" And Caracter <> " " Then
                    Posicion = Posicion + 1
                    Encontrado = True
                    Coincide = Coincide + Caracter
                End If
            End If
        Next number
        If Posicion = 2 Then
            Importe = Importe + "0"
        End If
        If Posicion = 1 Then
            Importe = Importe + "00"
        End If
        If Posicion = 0 Then
            Importe = Importe + ",00"
        End If

        Dim impreso As String
        ' Only CheckBox16 is considered here, so the flag is "1" or "0" and never "2".
        If dat_Art_temp.CheckBox16.Checked = True Then
            impreso = "1"
        Else
            impreso = "0"
        End If
        ' The code gets a "Ch-" prefix and the description a "Chupito " prefix, keeping the
        ' article's IVA index.
        TPV.añadir_linea("Ch-" + dat_Art_temp.cod.Text, "Chupito " + dat_Art_temp.desc.Text, TPV.Cantidad.Text, Importe, TPV.grupo.Text, dat_Art_temp.iva.SelectedIndex, impreso, "0", Importe, "0", "0", "0", "0", "0")
        ' The form is hidden, not closed, after the chupito line is added.
        Me.Hide()
    End Sub


End Class
