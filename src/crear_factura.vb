''' <summary>
''' Works as the invoice dialog, whose buttons pick or create a client, print, save or close the
''' invoice, or hide the form. The text field inser_actu holds the save mode: "I" inserts a new
''' invoice through TPV, and "A" updates the invoice numbered in n_fact through Form1. After the
''' first insert it becomes "A", so later saves update rather than insert again. Saving and closing
''' then refresh Form1's client search using ID_CLI and the client's name fields.
''' </summary>
Public Class crear_factura

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The flag is set before the modal f_ident dialog opens and, unlike in Button2, is not
        ' reset afterwards.
        Form1.modo_rellenar_dat_fact = True
        f_ident.ShowDialog()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        '' Crear un nuevo cliente
        Form1.llenarTIPO_CLIENTE()
        ' Pre-fills the client's registration date with today's date in year-month-day form with
        ' dashes.
        altacliente.faltaalta.Text = Format(Now.Date, "yyyy-MM-dd")
        altacliente.ncod.Text = Form1.ultcli()
        Form1.modo_rellenar_dat_fact = True
        altacliente.ShowDialog()
        ' ShowDialog blocks until the dialog closes, so the flag is true only while the new-client
        ' form is open.
        Form1.modo_rellenar_dat_fact = False

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' The form is hidden rather than closed, so tipo and the other field values remain
        ' readable.
        tipo.Text = "N"
        Me.Hide()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Printing aborts if the printer field is empty or shows the "none" label for the current
        ' language: "1" is Spanish, "2" French, "3" English, and any other value falls back to
        ' Spanish.
        Select Case My.Settings.idioma
            Case "1"
                If TPV.impresora_facturas.Text = "" Or TPV.impresora_facturas.Text = "Ninguna" Then
                    MsgBox("Por favor, primero seleccione impresora")
                    Exit Sub
                End If
            Case "2"
                If TPV.impresora_facturas.Text = "" Or TPV.impresora_facturas.Text = "Aucun" Then
                    MsgBox("S'il vous plaît première imprimante select")
                    Exit Sub
                End If
            Case "3"
                If TPV.impresora_facturas.Text = "" Or TPV.impresora_facturas.Text = "None" Then
                    MsgBox("Please first select printer")
                    Exit Sub
                End If
            Case Else
                If TPV.impresora_facturas.Text = "" Or TPV.impresora_facturas.Text = "Ninguna" Then
                    MsgBox("Por favor, primero seleccione impresora")
                    Exit Sub
                End If

        End Select
        TPV.imprimir_Factura()
        ''Guardar automáticamente
        If Button3.Enabled Then
            Select Case inser_actu.Text
                Case "I"
                    TPV.guardar_Factura()
                    inser_actu.Text = "A"
                Case "A"
                    Form1.Modificar_Factura(n_fact.Text)
            End Select
        End If
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Select Case inser_actu.Text
            Case "I"
                TPV.guardar_Factura()
                inser_actu.Text = "A"
            Case "A"
                Form1.Modificar_Factura(n_fact.Text)
        End Select
        Form1.CodeSearch(ID_CLI.Text, N_CLI.Text + " " + APE_CLI.Text, ID_CLI.Text)
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Dim sacar_op As String
        Select Case My.Settings.idioma
            Case "1"
                sacar_op = MsgBox("¿Seguro que desea cerrar la Factura?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Confirmacion")
            Case "2"
                sacar_op = MsgBox("Etes-vous sûr de vouloir fermer la facture?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Confirmation")
            Case "3"
                sacar_op = MsgBox("Are you sure you want to close the bill?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Confirmation")
            Case Else
                sacar_op = MsgBox("¿Seguro que desea cerrar la Factura?", MsgBoxStyle.YesNoCancel + MsgBoxStyle.Question + MsgBoxStyle.DefaultButton2, "Confirmacion")
        End Select
        ' Only Yes closes the invoice, while No, the default button, and Cancel leave it open.
        If sacar_op = vbYes Then
            Form1.cerrar_Factura(n_fact.Text)
            Form1.CodeSearch(ID_CLI.Text, N_CLI.Text + " " + APE_CLI.Text, ID_CLI.Text)
        Else

        End If
    End Sub

    Private Sub crear_factura_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

End Class
