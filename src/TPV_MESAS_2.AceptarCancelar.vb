' Button1 confirms the chosen table, saving a changed diner count and copying the selection to TPV
' and Carta_Virtual; Button2 discards the selection; both reset and hide the form.
Partial Public Class TPV_MESAS_2
    Inherits System.Windows.Forms.Form

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If N_comensales.Text <> com_def.Text Then
            ' Nothing is saved when the count is empty or no table is chosen ("-").
            If N_comensales.Text <> "" And mesa.Text <> "-" Then
                Form1.guardarcomensales_temp(mesa.Text, N_comensales.Text)
            End If

        End If


        TPV.comedor.Text = comedor.Text
        TPV.nmesa.Text = mesa.Text

        Carta_Virtual.comedor.Text = comedor.Text
        Carta_Virtual.nmesa.Text = mesa.Text

        reset_MESAS()

        ' "-" and "0" mark no selection, so the hidden form reopens with nothing chosen.
        comedor.Text = "-"
        mesa.Text = "-"
        N_comensales.Text = "0"
        com_def.Text = "0"
        Me.Hide()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        reset_MESAS()

        comedor.Text = "-"
        mesa.Text = "-"
        N_comensales.Text = "0"
        com_def.Text = "0"
        Me.Hide()

    End Sub


End Class
