Public Class selecTPV

 
    Private Sub depsec_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles depsec.SelectedIndexChanged
        Call Form1.llenarTPVs()
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles ComboBox1.SelectedIndexChanged


    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim var As String
        ' Index 0 counts as no choice, so the first entry of either list can never be saved.
        If depsec.SelectedIndex < 1 Or ComboBox1.SelectedIndex < 1 Then
            ' "1" is Spanish, "2" French and "3" English. Any other value falls back to Spanish.
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione Local y TPV, por favor", MsgBoxStyle.Exclamation)
                Case "2"
                    MsgBox("Select locale et POS, s'il vous plaît", MsgBoxStyle.Exclamation)
                Case "3"
                    MsgBox("Select Local and POS, please", MsgBoxStyle.Exclamation)
                Case Else
                    MsgBox("Seleccione Local y TPV, por favor", MsgBoxStyle.Exclamation)
            End Select

        Else
            Dim con As Integer
            Dim le As Integer = Len(ComboBox1.SelectedItem.ToString)
            Dim letra As String
            ' The TPV number is the text before the first space, for example "3 Barra" gives "3".
            ' An item with no space leaves var as Nothing.
            For con = 1 To le
                letra = Mid(ComboBox1.SelectedItem.ToString, con, 1)

                If letra = " " Then
                    Dim no As Integer = con - 1
                    var = Mid(ComboBox1.SelectedItem.ToString, 1, no)
                    Exit For
                End If
            Next

            ' The store is stored as its list index, not its text.
            My.Settings.n_local = depsec.SelectedIndex

            Form1.Nlocal.Text = depsec.SelectedIndex
            My.Settings.n_tpv = var
            Form1.ntpv.Text = var
            ' The settings are saved before the configuration writes, so they persist even if
            ' those calls throw.
            My.Settings.Save()


            Form1.insertar_CONFIGURACION("s_tp.dp", My.Settings.n_tpv, True)
            Form1.insertar_CONFIGURACION("s_lo.dp", My.Settings.n_local, True)

            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccion Completada", MsgBoxStyle.Information)
                Case "2"
                    MsgBox("Sélection Terminé", MsgBoxStyle.Information)
                Case "3"
                    MsgBox("Selection Completed", MsgBoxStyle.Information)
                Case Else
                    MsgBox("Seleccion Completada", MsgBoxStyle.Information)
            End Select

            Me.Hide()
        End If
    End Sub

    Private Sub selecTPV_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

        

    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click

        Me.Hide()

    End Sub
End Class
