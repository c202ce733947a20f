''' <summary>
''' Form that shows a customer's details for a card number and, once a card number is present,
''' fetches a list of offers from the MelroTro web service and shows it. The card box cannot be
''' typed into, so its text is set only through the call in Button1_Click. Hiding the form with
''' Button3 or closing it resets every field to its blank state.
''' </summary>
Public Class Buscar_Cliente_MelroTro
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Button2.Enabled = False
        nombre.Text = "Sin Datos"
        apellidos.Text = "Sin Datos"
        dni.Text = "Sin Datos"
        vipis.Text = "Sin Datos"
        cardis.Text = "Sin Datos"
        ' Clearing the card box also raises TextChanged, which disables Button2 again.
        n_tarjeta.Text = ""
        Me.Hide()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click


        entrdat.entdatos(n_tarjeta, Me, 3)
    End Sub

    Private Sub Buscar_Cliente_MelroTro_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        Button2.Enabled = False
        nombre.Text = "Sin Datos"
        apellidos.Text = "Sin Datos"
        dni.Text = "Sin Datos"
        vipis.Text = "Sin Datos"
        cardis.Text = "Sin Datos"
        n_tarjeta.Text = ""
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The password sits inside CDATA so characters such as < or & in it do not break the XML.
        Dim datos_saldo As String = "<?xml version=""1.0"" encoding=""UTF-8""?>" &
        " <ws-v1c>" &
        " <login>" & Form1.identificador_vip & "</login>" &
        " <pass><![CDATA[" & Form1.contraseña_vip & "]]></pass>" &
        " <comando nombre=""OFERTASListado"" />" &
        " </ws-v1c>"

        If Form1.PostData_list_OFERTAS(datos_saldo, "https://melrotro.com/ws") = True Then


            ' Page 1 is loaded before the modal listing opens, and only if the post returned True.
            Listado_de_OFERTAS_vip.cargar_pag(1)


            Listado_de_OFERTAS_vip.ShowDialog()

        Else
            MsgBox("Error en la recuperacion de datos con MelroTro")

        End If
    End Sub

    Private Sub n_tarjeta_KeyPress(sender As Object, e As KeyPressEventArgs) Handles n_tarjeta.KeyPress
        ' Every keystroke is swallowed, so the card number cannot be typed in by hand.
        e.KeyChar = ""
    End Sub


    Private Sub n_tarjeta_TextChanged(sender As Object, e As EventArgs) Handles n_tarjeta.TextChanged
        ' The offers button stays usable only while a card number is present.
        Button2.Enabled = n_tarjeta.Text <> ""
    End Sub
End Class
