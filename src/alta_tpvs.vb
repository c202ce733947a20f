''' <summary>
''' Collects a new point-of-sale terminal and, on save, validates the form and then calls Form1 to
''' create the terminal and a tariff table named after its code. After saving it refreshes Form1's
''' grid and hides. It also reloads codseccion from Form1.ultTPV, so the same form instance is ready
''' for the next entry when it is shown again.
''' </summary>
Public Class alta_TPVs

    ''' <summary>
    ''' Setting KeyChar to Chr(0) discards every typed key, so depsec changes only by picking an
    ''' item from the list.
    ''' </summary>
    Private Sub depsec_KeyPress(sender As Object, e As KeyPressEventArgs) Handles depsec.KeyPress
        e.KeyChar = Chr(0)
    End Sub

    ''' <summary>
    ''' Each change of the selected local refreshes Form1's third grid straight away.
    ''' </summary>
    Private Sub depsec_SelectedIndexChanged(sender As Object, e As EventArgs) Handles depsec.SelectedIndexChanged
        Form1.showgrid3()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Checks run in order and show only the first failing message, in the language from
    ''' My.Settings.idioma ("1" Spanish, "2" French, "3" English, anything else Spanish). Nothing is
    ''' saved until all checks pass, and index 0 in each combo counts as no selection.
    ''' </summary>
    Private Sub guarsec_Click(sender As Object, e As EventArgs) Handles guarsec.Click

        Dim LETRAANTERIOR As String

        If depsec.SelectedIndex = 0 Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione Local, por favor")
                Case "2"
                    MsgBox("Sélectionnez Local, s'il vous plaît")
                Case "3"
                    MsgBox("Select Local, please")
                Case Else
                    MsgBox("Seleccione Local, por favor")
            End Select

        ElseIf descseccion.Text = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Introduzca Descripccion de la TPV, por favor")
                Case "2"
                    MsgBox("Entrez Description complète du POS, s'il vous plaît")
                Case "3"
                    MsgBox("Enter Full Description of the POS, please")
                Case Else
                    MsgBox("Introduzca Descripccion de la TPV, por favor")
            End Select
        ElseIf ComboBox1.SelectedIndex = 0 Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione tarifa, por favor")
                Case "2"
                    MsgBox("Sélectionnez tarif, s'il vous plaît")
                Case "3"
                    MsgBox("Select Price, please")
                Case Else
                    MsgBox("Seleccione tarifa, por favor")
            End Select

        ElseIf ComboBox2.SelectedIndex = 0 Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione Familia, por favor")
                Case "2"
                    MsgBox("Sélectionnez la famille, s'il vous plaît")
                Case "3"
                    MsgBox("Select Family, please")
                Case Else
                    MsgBox("Seleccione Familia, por favor")
            End Select
        ElseIf TextBox1.Text = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Introduzca Descripccion de la TPV, por favor")
                Case "2"
                    MsgBox("Entrez Description complète du POS, s'il vous plaît")
                Case "3"
                    MsgBox("Enter Full Description of the POS, please")
                Case Else
                    MsgBox("Introduzca Descripccion de la TPV, por favor")
            End Select
        Else
            ' An empty eur_punt becomes "0" before saving.
            If eur_punt.Text = "" Then
                eur_punt.Text = "0"
            End If
            Label10.Visible = True

            Dim tamaño As Integer = Len(ComboBox2.SelectedItem.ToString)
            Dim i As Integer
            Dim letra As String

            ' Takes the text before the first space of the selected family item. For example, for
            ' "12 Bebidas" the space is at i = 3, so final = 2 and LETRAANTERIOR becomes "12";
            ' GoTo leaves the loop at that first space.
            For i = 1 To tamaño Step 1
                letra = Mid(ComboBox2.SelectedItem.ToString, i, 1)

                If letra = " " Then
                    Dim final As Integer

                    final = i - 1

                    LETRAANTERIOR = Mid(ComboBox2.SelectedItem.ToString, 1, final)

                    GoTo salir
                End If
            Next
salir:
            ' nuevaTPV runs before crear_tabla_tarifas. The table name comes from codseccion (code
            ' "5" gives "T_TARIFAS_5"), and the call also receives the tariff index, the family
            ' prefix and TextBox1's text.
            Form1.nuevaTPV()
            Form1.crear_tabla_tarifas("T_TARIFAS_" & codseccion.Text, ComboBox1.SelectedIndex, LETRAANTERIOR, TextBox1.Text)

            ' The code and description are cleared only after both Form1 calls have read
            ' codseccion.
            codseccion.Text = ""
            descseccion.Text = ""

            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Datos Guardados")
                Case "2"
                    MsgBox("Données sauvegardées")
                Case "3"
                    MsgBox("Data Saved")
                Case Else
                    MsgBox("Datos Guardados")
            End Select

            Me.Hide()
            Form1.showgrid3()
            Label10.Visible = False
            codseccion.Text = Form1.ultTPV()
        End If
    End Sub

    ''' <summary>
    ''' Cancel only hides the form, so the instance and its field values survive for the next
    ''' showing.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub

    Private Sub alta_TPVs_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles es_Serv_bolsa.CheckedChanged

    End Sub
End Class
