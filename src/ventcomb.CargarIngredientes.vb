' Lets the user pick an ingredient for a combination article and writes the choice into the TPV
' sale form. cargar_INGREDIENTES reads one INGREDIENTES row over Form1's shared MySQL connection
' and copies its VAT and its prices for the active tariff into TPV's iva_ing, pis and pic boxes.
' Each button handler (art2, art3) sets the ingredient quantity, loads the ingredient, optionally
' records stock movements, computes the line total and adds ticket lines through TPV.añadir_linea.
' When the multi_combi setting is "1" the form stays open and Pr carries a running price across
' picks; otherwise the form hides after the ingredient is loaded.
Imports MySql.Data.MySqlClient

Partial Public Class ventcomb
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills TPV's ingredient fields that the click handlers read straight afterwards; an empty id
    ''' returns before the connection is touched, leaving those fields as they were.
    ''' </summary>
    Sub cargar_INGREDIENTES(id As String)

        If id = "" Then Exit Sub

        With LANMETO.TPV

            Dim st As Boolean = True

            ' The shared connection is closed first so Open starts from a closed state; if Open
            ' raises a MySqlException the message is shown and the method returns without querying
            ' or hiding the form.
            If Not Form1.dbCon Is Nothing Then
                Form1.dbCon.Close()
            End If

            Try
                Form1.dbCon.Open()
            Catch myerror As MySqlException
                MsgBox(myerror.Message.ToString)
                st = False
            End Try

            If Not st Then Exit Sub

            Dim cmd As New MySqlCommand
            Dim reader As IDataReader

            cmd.Connection = Form1.dbCon
            ' The id is bound as a parameter rather than concatenated into the SQL text.
            cmd.CommandText = "SELECT * FROM `INGREDIENTES` WHERE `ID`=@id;"
            cmd.Parameters.AddWithValue("@id", id)
            cmd.CommandType = CommandType.Text
            reader = cmd.ExecuteReader

            ' Every matching row overwrites the same boxes, so if several rows share the ID the
            ' last one read wins.
            While reader.Read

                .iva_ing.Text = (reader!iva)

                ' A non-empty tarifa_puntual overrides the tariff in ntarifa. The text is compared
                ' numerically with 1 to 9, so "3" loads ps3 into pis and pc3 into pic; any value
                ' outside 1 to 9 leaves pis and pic unchanged.
                If LANMETO.TPV.tarifa_puntual <> "" Then
                    Select Case LANMETO.TPV.tarifa_puntual
                        Case 1
                            .pis.Text = (reader!ps1)
                            .pic.Text = (reader!pc1)
                        Case 2
                            .pis.Text = (reader!ps2)
                            .pic.Text = (reader!pc2)
                        Case 3
                            .pis.Text = (reader!ps3)
                            .pic.Text = (reader!pc3)
                        Case 4
                            .pis.Text = (reader!ps4)
                            .pic.Text = (reader!pc4)
                        Case 5
                            .pis.Text = (reader!ps5)
                            .pic.Text = (reader!pc5)
                        Case 6
                            .pic.Text = (reader!pc6)
                            .pis.Text = (reader!ps6)
                        Case 7
                            .pic.Text = (reader!pc7)
                            .pis.Text = (reader!ps7)
                        Case 8
                            .pic.Text = (reader!pc8)
                            .pis.Text = (reader!ps8)
                        Case 9
                            .pis.Text = (reader!ps9)
                            .pic.Text = (reader!pc9)
                    End Select
                Else
                    Select Case LANMETO.TPV.ntarifa.Text
                        Case 1
                            .pis.Text = (reader!ps1)
                            .pic.Text = (reader!pc1)
                        Case 2
                            .pis.Text = (reader!ps2)
                            .pic.Text = (reader!pc2)
                        Case 3
                            .pis.Text = (reader!ps3)
                            .pic.Text = (reader!pc3)
                        Case 4
                            .pis.Text = (reader!ps4)
                            .pic.Text = (reader!pc4)
                        Case 5
                            .pis.Text = (reader!ps5)
                            .pic.Text = (reader!pc5)
                        Case 6
                            .pic.Text = (reader!pc6)
                            .pis.Text = (reader!ps6)
                        Case 7
                            .pic.Text = (reader!pc7)
                            .pis.Text = (reader!ps7)
                        Case 8
                            .pic.Text = (reader!pc8)
                            .pis.Text = (reader!ps8)
                        Case 9
                            .pis.Text = (reader!ps9)
                            .pic.Text = (reader!pc9)
                    End Select
                End If


            End While
        End With
        ' Runs after the load so an invitation always zeroes the ingredient price just read.
        If LANMETO.TPV.en_invitacion.Text = "1" Then LANMETO.TPV.pic.Text = "0"

        ' Only multi-combination mode keeps the form open for further picks.
        If My.Settings.multi_combi <> "1" Then
            Me.Hide()
        End If

    End Sub

    Private Sub art2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles art2.Click

        ' c2 holds the per-unit quantity of this ingredient; empty quantities default to 1 before
        ' they are multiplied.
        LANMETO.TPV.cant.Text = dat_Art_temp.c2.Text

        If LANMETO.TPV.cant.Text = "" Then LANMETO.TPV.cant.Text = "1"

        If LANMETO.TPV.Cantidad.Text = "" Then LANMETO.TPV.Cantidad.Text = "1"


        cargar_INGREDIENTES(idart2.Text)

        ' The texts are converted implicitly, e.g. cant "2" and Cantidad "3" give 6 units of
        ' ingredient idart2.
        cantidad = LANMETO.TPV.cant.Text * LANMETO.TPV.Cantidad.Text

        If My.Settings.controlar_stock = "1" Then
            LANMETO.TPV.añadir_scan(idart2.Text, cantidad)
        End If

        ' cantpri is the main article's quantity; in multi mode it is recorded only on the first
        ' pick (Pr "0"), so later picks don't move the main article's stock again.
        cantidad = LANMETO.TPV.cantpri.Text * LANMETO.TPV.Cantidad.Text

        If My.Settings.controlar_stock = "1" AndAlso (My.Settings.multi_combi <> "1" OrElse Pr.Text = "0") Then
            LANMETO.TPV.añadir_scan(dat_Art_temp.ingre_1.SelectedIndex, cantidad)
        End If

        Dim total As String

        ' Single mode prices the combination as Cantidad*(pc+pic), e.g. 2*(5+0,5)=11. In multi
        ' mode the first pick does the same and seeds Pr; later picks add only Cantidad*pic, e.g.
        ' Pr 11, Cantidad 2, pic 0,5 gives 12.
        If My.Settings.multi_combi <> "1" Then
            total = LANMETO.TPV.Cantidad.Text * (CDbl(LANMETO.TPV.pc.Text) + CDbl(LANMETO.TPV.pic.Text))
        Else
            If Pr.Text = "0" Then
                total = LANMETO.TPV.Cantidad.Text * (CDbl(LANMETO.TPV.pc.Text) + CDbl(LANMETO.TPV.pic.Text))
                Pr.Text = total
            Else
                total = Pr.Text + (LANMETO.TPV.Cantidad.Text * LANMETO.TPV.pic.Text)
                Pr.Text = total
            End If
        End If


        ' The rounded value is stored back as text, so its decimal separator comes from the
        ' current culture; the padding below looks for a comma.
        total = Math.Round(CDbl(total), 2)


        Dim M As Integer
        Dim B As String
        Dim L As Integer
        Dim C As Boolean
        Dim num As String
        ' L counts the comma plus each non-blank character scanned after it.
        For M = 1 To Len(Int(total))
            B = Mid(total, M, 1)
            If B = "," Or C Then
                If B <> "" And B <> " " Then
                    L = L + 1
                    C = True
                    num = num & B
                End If
            End If
        Next

        ' L=2 means a comma and one decimal, "12,5" becomes "12,50"; L=0 means no comma, "12"
        ' becomes "12,00".
        If L = 2 Then total = total & "0"
        If L = 1 Then total = total & "00"
        If L = 0 Then total = total & ",00"

        Dim re_equiv As String

        ' CheckBox16 takes precedence when both boxes are checked.
        If dat_Art_temp.CheckBox16.Checked = True Then
            re_equiv = "1"
        ElseIf dat_Art_temp.CheckBox5.Checked = True Then
            re_equiv = "2"
        Else
            re_equiv = "0"
        End If

        ' In single mode the main article line carries the whole price; the ingredient line then
        ' follows at "0,00" with the ingredient's own VAT and an "I-" prefix on its code. In multi
        ' mode only ingredient lines are added here.
        If My.Settings.multi_combi <> "1" Then
            LANMETO.TPV.añadir_linea(dat_Art_temp.cod.Text, dat_Art_temp.desc.Text, LANMETO.TPV.Cantidad.Text, total, LANMETO.TPV.grupo.Text, dat_Art_temp.iva.SelectedIndex, re_equiv, "0", total, "0", "0", "0", "0", "0")
        End If

        LANMETO.TPV.añadir_linea("I-" + idart2.Text, art2.Text, LANMETO.TPV.Cantidad.Text, "0,00", LANMETO.TPV.grupo.Text, LANMETO.TPV.iva_ing.Text, re_equiv, "0", "0", "0", "0", "0", "0", "0")

    End Sub


    ''' <summary>
    ''' Same flow as art2_Click_1, using c3 and idart3 for the ingredient.
    ''' </summary>
    Private Sub art3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles art3.Click

        LANMETO.TPV.cant.Text = dat_Art_temp.c3.Text

        If LANMETO.TPV.cant.Text = "" Then LANMETO.TPV.cant.Text = "1"

        If LANMETO.TPV.Cantidad.Text = "" Then LANMETO.TPV.Cantidad.Text = "1"

        cargar_INGREDIENTES(idart3.Text)

        cantidad = LANMETO.TPV.cant.Text * LANMETO.TPV.Cantidad.Text

        If My.Settings.controlar_stock = "1" Then
            LANMETO.TPV.añadir_scan(idart3.Text, cantidad)
        End If

        cantidad = LANMETO.TPV.cantpri.Text * LANMETO.TPV.Cantidad.Text

        If My.Settings.controlar_stock = "1" AndAlso (My.Settings.multi_combi <> "1" OrElse Pr.Text = "0") Then
            LANMETO.TPV.añadir_scan(dat_Art_temp.ingre_1.SelectedIndex, cantidad)
        End If

        Dim total As String

        If My.Settings.multi_combi <> "1" Then
            total = LANMETO.TPV.Cantidad.Text * (CDbl(LANMETO.TPV.pc.Text) + CDbl(LANMETO.TPV.pic.Text))
        Else
            If Pr.Text = "0" Then
                total = LANMETO.TPV.Cantidad.Text * (CDbl(LANMETO.TPV.pc.Text) + CDbl(LANMETO.TPV.pic.Text))
                Pr.Text = total
            Else
                total = Pr.Text + (LANMETO.TPV.Cantidad.Text * LANMETO.TPV.pic.Text)
                Pr.Text = total
            End If
        End If


        total = Math.Round(CDbl(total), 2)


        Dim M As Integer
        Dim B As String
        Dim L As Integer
        Dim C As Boolean
        Dim num As String
        For M = 1 To Len(Int(total))
            B = Mid(total, M, 1)
            If B = "," Or C Then
                If B <> "" And B <> " " Then
                    L = L + 1
                    C = True
                    num = num & B
                End If
            End If
        Next

        If L = 2 Then total = total & "0"
        If L = 1 Then total = total & "00"
        If L = 0 Then total = total & ",00"

        Dim re_equiv As String

        If dat_Art_temp.CheckBox16.Checked = True Then
            re_equiv = "1"
        ElseIf dat_Art_temp.CheckBox5.Checked = True Then
            re_equiv = "2"
        Else
            re_equiv = "0"
        End If

        If My.Settings.multi_combi <> "1" Then
            LANMETO.TPV.añadir_linea(dat_Art_temp.cod.Text, dat_Art_temp.desc.Text, LANMETO.TPV.Cantidad.Text, total, LANMETO.TPV.grupo.Text, dat_Art_temp.iva.SelectedIndex, re_equiv, "0", total, "0", "0", "0", "0", "0")
        End If

        ' Here the ninth argument carries total, where the art2 handler passes "0".
        LANMETO.TPV.añadir_linea("I-" + idart3.Text, art3.Text, LANMETO.TPV.Cantidad.Text, "0,00", LANMETO.TPV.grupo.Text, LANMETO.TPV.iva_ing.Text, re_equiv, "0", total, "0", "0", "0", "0", "0")


    End Sub

End Class
