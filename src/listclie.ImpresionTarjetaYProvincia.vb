' Prints a client card on the printer named in My.Settings and handles the province and
' payment-method code boxes of the client form. Button6_Click checks that a printer is chosen,
' creates a PrintDocument for it and attaches prt_PrintPage, which draws a single page. That page
' gets a background image from Form1, each field switched on in settings at that field's settings
' coordinates, a photo, the company and store names, and a bar pattern read from etiquetas.tomate
' after BarCode128.GenerarBarrasImpresora is called. The code handlers strip leading zeros from
' four-character codes before Form1 looks them up, and the province combo is looked up by its
' visible name.
Imports KNet
Imports System.Drawing.Printing

Partial Public Class listclie
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each language setting has its own "no printer" text, and an empty value or that text stops
    ''' the job before a document is built. Any language other than "2" or "3" uses the Spanish
    ''' text, so a setting of "4" checks against "Ninguna". A print failure is shown as the full
    ''' exception text, and the document is disposed in either case.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        Select Case My.Settings.idioma
            Case "1"
                If My.Settings.impresora = "" Or My.Settings.impresora = "Ninguna" Then
                    MsgBox("Por favor, primero seleccione impresora")
                    Exit Sub
                End If
            Case "2"
                If My.Settings.impresora = "" Or My.Settings.impresora = "Aucun" Then
                    MsgBox("S'il vous plaît première imprimante select")
                    Exit Sub
                End If
            Case "3"
                If My.Settings.impresora = "" Or My.Settings.impresora = "None" Then
                    MsgBox("Please first select printer")
                    Exit Sub
                End If
            Case Else
                If My.Settings.impresora = "" Or My.Settings.impresora = "Ninguna" Then
                    MsgBox("Por favor, primero seleccione impresora")
                    Exit Sub
                End If
        End Select
        ' The printer name has to be set before Print is called so the page goes to the configured
        ' device instead of the default one.
        Dim prt As New PrintDocument
        prt.PrinterSettings.PrinterName = My.Settings.impresora
        AddHandler prt.PrintPage, AddressOf prt_PrintPage
        Try
            prt.Print()
        Catch ex As Exception
            MsgBox(ex.ToString)
        Finally
            prt.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Every item is placed at absolute coordinates taken from My.Settings, in the page units of
    ''' e.Graphics. The running top value adds up the heights of the drawn fonts, but it does not
    ''' move anything that is drawn.
    ''' </summary>
    Private Sub prt_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim top As Single = e.MarginBounds.Top
        Dim left As Single = e.MarginBounds.Left
        Dim g_size As Single
        Dim font1 As Font
        Dim font2 As Font
        Dim font3 As Font
        Dim font4 As Font
        Dim font5 As Font
        Dim font6 As Font
        Dim font7 As Font
        Dim font8 As Font
        Dim font9 As Font
        Dim font10 As Font

        ' Each font is built in its own Try, so a bad family or size in settings leaves only that
        ' font Nothing. The DrawString that later uses it then throws inside that field's own Try,
        ' and the page prints without that field.
        Try
            font1 = New Font(My.Settings.t_fuen_nom, My.Settings.tama_fuen_nom)
        Catch
        End Try
        Try
            font2 = New Font(My.Settings.t_fuen_apell, My.Settings.tama_fuen_apell)
        Catch
        End Try
        Try
            font3 = New Font(My.Settings.t_fuen_id_cli, My.Settings.tama_fuen_id_cli)
        Catch
        End Try

        ' The card-number font gets defaults of size 10 and Arial when its settings are empty, or
        ' when the size is "0". The defaults are written back into My.Settings, so later prints
        ' see them too.
        If My.Settings.tama_fuen_n_soc = "" Or My.Settings.tama_fuen_n_soc = "0" Then
            My.Settings.tama_fuen_n_soc = "10"
        End If
        If My.Settings.t_fuen_n_soc = "" Then
            My.Settings.t_fuen_n_soc = "Arial"
        End If
        Try
            font4 = New Font(My.Settings.t_fuen_n_soc, My.Settings.tama_fuen_n_soc)
        Catch
        End Try
        Try
            font5 = New Font(My.Settings.t_fuen_f_alta, My.Settings.tama_fuen_f_alta)
        Catch
        End Try
        Try
            font6 = New Font(My.Settings.t_fuen_email, My.Settings.tama_fuen_email)
        Catch
        End Try
        Try
            font7 = New Font(My.Settings.t_fuen_tele, My.Settings.tama_fuen_tele)
        Catch
        End Try
        Try
            font8 = New Font(My.Settings.t_fuen_t_cli, My.Settings.tama_fuen_t_cli)
        Catch
        End Try
        Try
            font9 = New Font(My.Settings.t_fuen_empre, My.Settings.tama_fuen_empre)
        Catch
        End Try

        Try
            font10 = New Font(My.Settings.t_fuen_esta, My.Settings.tama_fuen_esta)
        Catch
        End Try
        Try
            ' The background is drawn first so that all text lands on top of it. It is scaled to
            ' 332 by 212 at the origin and is skipped when nombre_fondo is "---". A missing image
            ' only drops the background.
            If My.Settings.nombre_fondo <> "---" Then
                Dim area As New Point(0, 0)

                e.Graphics.DrawImage(Form1.PictureBox4.Image, area.X, area.Y, 332, 212)

            Else
            End If
        Catch ex As Exception
        End Try

        Try
            ' The text fields all follow this pattern: a visi_ flag gates the field, and CSng
            ' converts its stored x and y. For example, nom_x "20" and nom_y "35" put the name at
            ' (20, 35).
            If My.Settings.visi_nom = True Then

                e.Graphics.DrawString(nombre.Text, font1, Brushes.Black, CSng(My.Settings.nom_x), CSng(My.Settings.nom_y))
                top = top + (font1.GetHeight(e.Graphics))
                top = top + g_size
            End If
        Catch
        End Try

        Try
            If My.Settings.visi_apell = True Then
                e.Graphics.DrawString(apellidos.Text, font2, Brushes.Black, CSng(My.Settings.apell_x), CSng(My.Settings.apell_y))

                top = top + (font2.GetHeight(e.Graphics))
                top = top + g_size
            End If
        Catch
        End Try

        Try
            If My.Settings.visi_id_cli = True Then
                e.Graphics.DrawString(ncod.Text, font3, Brushes.Black, CSng(My.Settings.id_cli_x), CSng(My.Settings.id_cli_y))

                top = top + (font3.GetHeight(e.Graphics))
                top = top + g_size
            End If
        Catch
        End Try

        Try
        Catch
        End Try

        Try
            If My.Settings.visi_f_alta = True Then
                e.Graphics.DrawString(falta.Text, font5, Brushes.Black, CSng(My.Settings.f_alta_x), CSng(My.Settings.f_alta_y))

                top = top + (font5.GetHeight(e.Graphics))
                top = top + g_size

            End If
        Catch
        End Try

        Try
            If My.Settings.visi_email = True Then
                e.Graphics.DrawString(email.Text, font6, Brushes.Black, CSng(My.Settings.email_x), CSng(My.Settings.email_y))

                top = top + (font6.GetHeight(e.Graphics))
                top = top + g_size
            End If
        Catch
        End Try

        Try
            If My.Settings.visi_tele = True Then
                e.Graphics.DrawString(telefono.Text, font7, Brushes.Black, CSng(My.Settings.tele_x), CSng(My.Settings.tele_y))

                top = top + (font7.GetHeight(e.Graphics))
                top = top + g_size
            End If
        Catch
        End Try

        Try
            ' The photo position is truncated before use, so "12.7" becomes 12. The photo is
            ' scaled to 100 by 100, and a non-numeric coordinate or an empty picture drops only
            ' the photo.
            Dim area As New Point(CInt(Int(My.Settings.foto_x)), CInt(Int(My.Settings.foto_y)))

            If My.Settings.visi_foto = True Then
                e.Graphics.DrawImage(PictureBox1.Image, area.X, area.Y, 100, 100)
            Else
            End If
        Catch ex As Exception
        End Try

        Try
            If My.Settings.visi_empre = True Then
                ' The company name is read from the TPV form's nempresa box, not from this form.
                e.Graphics.DrawString(TPV.nempresa.Text, font9, Brushes.Black, CSng(My.Settings.empre_x), CSng(My.Settings.empre_y))

                top = top + (font9.GetHeight(e.Graphics))
                top = top + g_size
            End If
        Catch
        End Try

        Try
            If My.Settings.visi_esta = True Then
                ' The store text comes from Form1.Local.
                e.Graphics.DrawString(Form1.Local.Text, font10, Brushes.Black, CSng(My.Settings.esta_x), CSng(My.Settings.esta_y))

                top = top + (font10.GetHeight(e.Graphics))
                top = top + g_size
            End If
        Catch
        End Try
        ' tipo_codigo is passed to GenerarBarrasImpresora at the default value of its enum type.
        Dim tipo_codigo As BarCode128.eTipoDeCódigo128
        If My.Settings.visi_c_b_ns = True Then
            Dim norte As New BarCode128
            norte.GenerarBarrasImpresora(Me.ntarjeta.Text, tipo_codigo, -1, 2, 10, 250, False, "System", 4)

            Dim espacio As Integer = 32
            Dim n_espacio As Object = 1 'pixel a rellenar
            Dim y1 As Integer = My.Settings.c_b_ns_y 'donde comienza eje y principio
            Dim x1 As Single = My.Settings.c_b_ns_x 'donde comienza eje x principio
            Dim x2 As Single = x1 'donde comienza eje x principio rellenado de espacios
            Dim pen1 As New Pen(Color.White, 1)
            Dim pen2 As New Pen(Color.Black, 1)
            Dim n_pen1 As Short
            Dim n_pen2 As Short

            ' Each character of etiquetas.tomate is a run width. Characters at odd positions draw
            ' black lines and those at even positions draw white ones, and each line is 32 units
            ' tall and moves x forward by 1. For example, "2113" gives 2 black, 1 white, 1 black
            ' and 3 white lines, for a width of 7. A non-digit character gives Val 0 and draws
            ' nothing.
            For n_pen1 = 1 To Len(etiquetas.tomate)
                For n_pen2 = 1 To Val(Mid(etiquetas.tomate, n_pen1, 1))
                    If n_pen1 Mod 2 = 0 Then
                        e.Graphics.DrawLine(pen1, x2, y1, x2, y1 + espacio)
                    Else
                        e.Graphics.DrawLine(pen2, x2, y1, x2, y1 + espacio)
                    End If

                    x2 += n_espacio
                Next n_pen2

            Next n_pen1
            pen1.Dispose()
            pen2.Dispose()

            ' The card number is printed in font4, starting at the same x as the bars and 30 units
            ' below their top edge.
            e.Graphics.DrawString(ntarjeta.Text, font4, Brushes.Black, CSng(My.Settings.c_b_ns_x), CSng(My.Settings.c_b_ns_y + 30))
        Else
        End If

        ' HasMorePages is set to False, so the job is always one page. All ten fonts are then
        ' disposed, and any that failed to build are skipped.
        e.HasMorePages = False
        For Each f As Font In New Font() {font1, font2, font3, font4, font5, font6, font7, font8, font9, font10}
            If f IsNot Nothing Then f.Dispose()
        Next
    End Sub

    Private Sub OpenFileDialog1_FileOk(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles OpenFileDialog1.FileOk

    End Sub

    Private Sub TabPage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.Click

    End Sub

    Private Sub cod_pais_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub pais_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' PAISES is told which form called it, and Form1 fills its list before the dialog opens.
        PAISES.reclamado_por = Me
        Form1.llenar_PAISES_PAISES()

        ' respuesta is preset to "0000", so cod_pais receives "0000" unless the dialog replaces
        ' it.
        PAISES.respuesta = "0000"
        PAISES.ShowDialog()
        cod_pais.Text = PAISES.respuesta

    End Sub

    Private Sub cod_prov_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Nothing happens until the box holds exactly four characters, and the no-selection code
        ' "0000" is ignored.
        If Len(cod_prov.Text) = 4 And cod_prov.Text <> "0000" Then
            Dim codi As String
            codi = cod_prov.Text

            ' Leading zeros are stripped one at a time before the lookup, so "0042" becomes "42"
            ' and "0100" becomes "100". If the last remaining character is also zero, a message in
            ' the current language is shown and no lookup is made.
            If Mid(codi, 1, 1) = 0 Then
                codi = Mid(codi, 2, 3)
                If Mid(codi, 1, 1) = 0 Then
                    codi = Mid(codi, 2, 2)
                    If Mid(codi, 1, 1) = 0 Then
                        codi = Mid(codi, 2, 1)
                        If Mid(codi, 1, 1) = 0 Then
                            Select Case My.Settings.idioma
                                Case "1"
                                    MsgBox("Introduzca un codigo de provincia valido")
                                Case "2"
                                    MsgBox("Entrez un code de province valide")
                                Case "3"
                                    MsgBox("Enter a valid province code")

                                Case Else
                                    MsgBox("Introduzca un codigo de provincia valido")
                            End Select
                            Exit Sub
                        End If
                    End If
                End If
            Else
            End If

            Form1.busqu_prov_list_Clie(codi)
        End If

    End Sub

    Private Sub prov_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles prov.KeyPress
        ' Every key press is blanked, so the province can only be picked from the list.
        e.KeyChar = ""
    End Sub

    Private Sub prov_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles prov.SelectedIndexChanged
        ' With np "1" the province is looked up by LOCODE (prov_SelectedIndexChanged_1) alone.
        If My.Settings.np = "1" Then Exit Sub
        ' The language-specific placeholder text maps back to the no-selection code "0000". Any
        ' other text is passed by name to Form1 for the lookup, and errors from that lookup are
        ' swallowed.
        Try
            Select Case My.Settings.idioma
                Case "1"
                    If prov.Text <> "Seleccione Provincia" Then
                        Form1.busqu_prov_clie_nombre(prov.Text)

                    Else
                        cod_prov.Text = "0000"
                    End If
                Case "2"
                    If prov.Text <> "Sélectionnez Province" Then
                        Form1.busqu_prov_clie_nombre(prov.Text)

                    Else
                        cod_prov.Text = "0000"
                    End If
                Case "3"
                    If prov.Text <> "Select Region" Then
                        Form1.busqu_prov_clie_nombre(prov.Text)

                    Else
                        cod_prov.Text = "0000"
                    End If
                Case Else
                    If prov.Text <> "Seleccione Provincia" Then
                        Form1.busqu_prov_clie_nombre(prov.Text)

                    Else
                        cod_prov.Text = "0000"
                    End If
            End Select
        Catch

        End Try

    End Sub

    Private Sub BUS_PRO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        entrdat.entdatos(email, Me, 0)
    End Sub

    Private Sub PictureBox11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        entrdat.entdatos(F_NACIMIENTO, Me, 0)
    End Sub

    Private Sub f_nacimiento_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub cod_fp_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cod_fp.TextChanged
        ' This handler works like the province one, but it compares with the string "0". For
        ' example, "0007" is looked up as "7".
        If Len(cod_fp.Text) = 4 And cod_fp.Text <> "0000" Then
            Dim codi As String
            codi = cod_fp.Text

            If Mid(codi, 1, 1) = "0" Then
                codi = Mid(codi, 2, 3)
                If Mid(codi, 1, 1) = "0" Then
                    codi = Mid(codi, 2, 2)
                    If Mid(codi, 1, 1) = "0" Then
                        codi = Mid(codi, 2, 1)
                        If Mid(codi, 1, 1) = "0" Then
                            Select Case My.Settings.idioma
                                Case "1"
                                    MsgBox("Introduzca un codigo de Forma de Pago valida")
                                Case "2"
                                    MsgBox("Entrez un code valide forme de paiement")
                                Case "3"
                                    MsgBox("Enter a code valid form of payment")

                                Case Else
                                    MsgBox("Introduzca un codigo de Forma de Pago valida")
                            End Select
                            Exit Sub
                        End If
                    End If
                End If
            Else
            End If

            Form1.busqu_forma_pago_list_Clie(codi)
        Else
            ' Any length other than four, or the code "0000", resets the payment box to the
            ' placeholder for the current language. This means every partial entry shows the
            ' placeholder until the fourth character is typed.
            Select Case My.Settings.idioma
                Case "1"
                    f_pago.Text = "Seleccione Forma de Pago"
                Case "2"
                    f_pago.Text = "Sélectionnez paiement"
                Case "3"
                    f_pago.Text = "Select Payment"
                Case Else
                    f_pago.Text = "Seleccione Forma de Pago"
            End Select

        End If
    End Sub

End Class
