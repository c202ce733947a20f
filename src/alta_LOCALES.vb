''' <summary>
''' Collects a description and related fields for a new local and passes the save to form1. The save
''' handler rejects an empty description with a warning in the language set by idioma. Otherwise it
''' calls form1.nuevodepartamento, resets the inputs, hides the form and has form1 refresh its grid
''' through showgrid2. Hiding keeps this instance and its control values between showings, which is
''' why the inputs are reset after each save.
''' </summary>
Public Class alta_LOCALES

    Private Sub Button1_Click(sender As Object, e As EventArgs)


        If descdepartamento.Text = "" Then
            ' An idioma of "1" selects Spanish, "2" French and "3" English, and any other value
            ' falls back to the Spanish text.
            Select Case My.Settings.idioma
                Case "1"
                    form1.Msg_temp(5, "Introduzca Descripcion del Local, por favor", "", 2)
                Case "2"
                    form1.Msg_temp(5, "Entrez description de l'local, s'il vous plaît", "", 2)
                Case "3"
                    form1.Msg_temp(5, "Enter business description, please", "", 2)
                Case Else
                    form1.Msg_temp(5, "Introduzca Descripcion del Local, por favor", "", 2)
            End Select
        Else
            form1.nuevodepartamento()
            cod.Text = ""
            descdepartamento.Text = ""

        End If

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Hides the form without clearing its inputs, so any typed text stays in this instance's
        ' controls.
        Me.Hide()
    End Sub

    Private Sub coddepartamento_TextChanged(sender As Object, e As EventArgs) Handles cod.TextChanged

    End Sub

    Private Sub descdepartamento_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub coddepartamenton_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub descdepartamenton_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    Private Sub Label2_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label4_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label3_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub guardep_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub guardep_Click_1(sender As Object, e As EventArgs) Handles guardep.Click
        If descdepartamento.Text = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    form1.Msg_temp(5, "Introduzca Descripcion del Local, por favor", "", 2)
                Case "2"
                    form1.Msg_temp(5, "Entrez description de l'local, s'il vous plaît", "", 2)
                Case "3"
                    form1.Msg_temp(5, "Enter business description, please", "", 2)
                Case Else
                    form1.Msg_temp(5, "Introduzca Descripcion del Local, por favor", "", 2)
            End Select
        Else
            ' The inputs are cleared only after nuevodepartamento returns, so the entered values
            ' remain in place while it runs.
            form1.nuevodepartamento()
            ' The code box is reset to "0000", while Button1_Click blanks it instead.
            cod.Text = "0000"
            descdepartamento.Text = ""
            ref.Text = ""
            pw.Text = ""

            Me.Hide()
            form1.showgrid2()
        End If
    End Sub

    Private Sub alta_LOCALES_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

End Class
