' Edits one payment-method row. Button5 checks the description and code typed into the form and
' turns the option and check controls into coded strings held in the public fields. It then writes
' them with a parameterised UPDATE over the shared connection Form1.dbCon, asks Form1 to reload
' its payment-method list and hides itself. Messages follow My.Settings.idioma: 1 Spanish, 2
' French, 3 English, anything else Spanish.
Imports MySql.Data.MySqlClient
Imports LANMETO.ticket
Imports System.Drawing.Printing
Public Class modificar_formas_De_pago
    ''' <summary>
    ''' Filled from the controls on each save, as strings: option pairs give "1" or "2", check boxes
    ''' give "1" or "0", and the day, instalment and amount values are the raw box text.
    ''' </summary>
    Public tipo_de_aplazamiento As String
    Public recibos_por_defecto As String
    Public dias_aplazados As String
    Public plazos As String
    Public importe_Aplazado As String
    Public pagado_al_vencimiento As String
    Public pago_metalico As String

    Private Sub modificar_FORMAS_DE_PAGO_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Swallows the key by setting Handled when SoloNumeros returns 0 for its character code;
    ''' n_plazos and i_apla use the same rule.
    ''' </summary>
    Private Sub TextBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles d_apla.KeyPress
        Dim solonumeros As Int16
        solonumeros = Modsolonumeros.SoloNumeros(Asc(e.KeyChar))

        If solonumeros = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles d_apla.TextChanged

    End Sub

    Private Sub TextBox2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles n_plazos.KeyPress
        Dim solonumeros As Int16
        solonumeros = Modsolonumeros.SoloNumeros(Asc(e.KeyChar))

        If solonumeros = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles n_plazos.TextChanged

    End Sub

    Private Sub i_apla_KeyPress(sender As Object, e As KeyPressEventArgs) Handles i_apla.KeyPress
        Dim solonumeros As Int16
        solonumeros = Modsolonumeros.SoloNumeros(Asc(e.KeyChar))

        If solonumeros = 0 Then
            e.Handled = True
        End If
    End Sub


    Private Sub fp_TextChanged(sender As Object, e As EventArgs) Handles fp.TextChanged

    End Sub
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' An empty description stops the save before any database work.
        If fp.Text = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Por favor introduzca una descripcion.")
                Case "2"
                    MsgBox("S'il vous plaît entrer une description.")
                Case "3"
                    MsgBox("Please enter a description.")
                Case Else
                    MsgBox("Por favor introduzca una descripcion.")
            End Select
        Else

            ' N_FP becomes the row ID: up to three leading zeros are stripped from the code, each
            ' pass dropping the first character, so "0007" gives "007", "07", then "7", and "0070"
            ' gives "70". A code of all zeros reaches the innermost test and aborts with a
            ' message.
            Dim N_FP As String
            N_FP = (cod_fp.Text)
            If Mid(N_FP, 1, 1) = 0 Then
                N_FP = Mid(N_FP, 2, 3)
                If Mid(N_FP, 1, 1) = 0 Then
                    N_FP = Mid(N_FP, 2, 2)

                    If Mid(N_FP, 1, 1) = 0 Then
                        N_FP = Mid(N_FP, 2, 1)

                        If Mid(N_FP, 1, 1) = 0 Then

                            Select Case My.Settings.idioma
                                Case "1"
                                    MsgBox("Introduzca un codigo de Forma de Pago valido")
                                Case "2"
                                    MsgBox("Entrez un code valide Méthode de paiement")
                                Case "3"
                                    MsgBox("Enter a code valid Payment Method")
                                Case Else
                                    MsgBox("Introduzca un codigo de Forma de Pago valido")
                            End Select

                            Exit Sub
                        End If
                    End If
                End If
            Else
            End If


            If t_apla_1.Checked Then
                tipo_de_aplazamiento = "1"
            Else
                tipo_de_aplazamiento = "2"
            End If


            If r_p_def_1.Checked Then
                recibos_por_defecto = "1"
            Else
                recibos_por_defecto = "2"
            End If
            dias_aplazados = (d_apla.Text)
            plazos = (n_plazos.Text)
            importe_Aplazado = (i_apla.Text)
            If pag_al_ven.Checked Then
                pagado_al_vencimiento = "1"
            Else
                pagado_al_vencimiento = "0"
            End If

            If p_metalico.Checked Then
                pago_metalico = "1"
            Else
                pago_metalico = "0"
            End If


            ' The shared connection is closed first so that Open does not fail on a connection
            ' left open elsewhere. The Finally block closes it again and disposes the command even
            ' if the UPDATE throws; in that case the exception passes on and no success message
            ' appears.
            If (Form1.dbCon) IsNot Nothing Then
                Form1.dbCon.Close()
            End If
            Form1.dbCon.Open()
            Dim Comando As New MySqlCommand
            Try
            Comando.CommandText = "uPDAte FORMAS_DE_PAGO set descripcion= @descripcion, tipo_de_aplazamiento =@tipo_de_aplazamiento, recibos_por_defecto =@recibos_por_defecto, dias_aplazados =@dias_aplazados,  plazos =@plazos, importe_Aplazado =@importe_Aplazado, pagado_al_vencimiento =@pagado_al_vencimiento, pago_metalico =@pago_metalico Where ID = @id"
            Comando.Parameters.AddWithValue("@descripcion", fp.Text)
            Comando.Parameters.AddWithValue("@tipo_de_aplazamiento", tipo_de_aplazamiento)
            Comando.Parameters.AddWithValue("@recibos_por_defecto", recibos_por_defecto)
            Comando.Parameters.AddWithValue("@dias_aplazados", dias_aplazados)
            Comando.Parameters.AddWithValue("@plazos", plazos)
            Comando.Parameters.AddWithValue("@importe_Aplazado", importe_Aplazado)
            Comando.Parameters.AddWithValue("@pagado_al_vencimiento", pagado_al_vencimiento)
            Comando.Parameters.AddWithValue("@pago_metalico", pago_metalico)
            ' The stripped code is bound as the ID. A code with no matching row changes nothing,
            ' and the success message is still shown.
            Comando.Parameters.AddWithValue("@id", N_FP)
            Comando.CommandType = CommandType.Text
            Comando.Connection = Form1.dbCon
            Comando.ExecuteNonQuery()
            Finally
                Form1.dbCon.Close()
                Comando.Dispose()
            End Try

            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Cambios Guardados")
                Case "2"
                    MsgBox("Changements sauvegardés")
                Case "3"
                    MsgBox("Changes Saved")
                Case Else
                    MsgBox("Cambios Guardados")
            End Select

            ' Form1 reloads its list so the edit appears there. The form is only hidden, so this
            ' instance and its control contents remain for the next time it is shown.
            Form1.llenar_formas_depago_FORMAS_DE_PAGO()
            Me.Hide()

        End If
    End Sub
    ''' <summary>
    ''' Cancels by hiding without writing anything; the public fields keep whatever the last save
    ''' left in them.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Me.Hide()

    End Sub
End Class
