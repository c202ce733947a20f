' Handles the TPV form's actions for starting a new sale, parking the current ticket as an order,
' printing the customer receipt and sending order lines to the kitchen and bar printers. Parking
' (apar_t) is the central path. It prints kitchen items to one or two kitchen printers, forcing a
' table choice first, and optionally prints bar items. It then moves the temporary lines, and the
' scans when stock control is on, to the parked ticket, closes it and resets the on-screen totals
' and customer. The idioma setting selects the message text and the word that means "no printer",
' with Spanish as the fallback; printer names, automatic kitchen printing and the receipt layout
' all come from My.Settings.
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
Imports System.IO.Ports
Imports System.Security.Cryptography
Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Starts a new sale: refreshes customer-type prices, enables listclie's Button6 only when a
    ''' receipt printer is configured, shows moddat modally and restores the default customer. It
    ''' then identifies the seller either by prompting or from Form1's logged-in user, depending on
    ''' ide_cama.
    ''' </summary>
    Private Sub Button10_Click(sender As System.Object, e As System.EventArgs) Handles Button10.Click

        '--ASIGNAMOS LOS PRECIOS PARA CADA TIPO DE CLIENTE----------------------
        Form1.llenarTIPO_CLIENTE()

        ' A printer counts as configured when the setting is non-empty and differs from the word
        ' for "none" in the current language; any unlisted language falls back to the Spanish
        ' word.
        Select Case My.Settings.idioma
            Case "1"
                If My.Settings.impresora <> "" And My.Settings.impresora <> "Ninguna" Then
                    listclie.Button6.Enabled = True
                End If
            Case "2"
                If My.Settings.impresora <> "" And My.Settings.impresora <> "Aucun" Then
                    listclie.Button6.Enabled = True
                End If
            Case "3"
                If My.Settings.impresora <> "" And My.Settings.impresora <> "None" Then
                    listclie.Button6.Enabled = True
                End If
            Case Else
                If My.Settings.impresora <> "" And My.Settings.impresora <> "Ninguna" Then
                    listclie.Button6.Enabled = True
                End If
        End Select

        ' ShowDialog blocks, so cliente_Defecto and the seller step run only after moddat closes.
        moddat.ShowDialog()
        cliente_Defecto()
        '--ID VENDEDOR----------------------------------------------------------
        If ide_cama.Text <> "1" Then
            Select Case My.Settings.idioma
                Case "1"
                    entrdat.Label1.Text = "IDENTIFICACION DE VENDEDOR - Pase la Tarjeta o teclee su numero"
                Case "2"
                    entrdat.Label1.Text = "Vendor ID - Glisser la carte ou clé de votre numéro"
                Case "3"
                    entrdat.Label1.Text = "Vendor ID - swipe the card or key in your number"
                Case Else
                    entrdat.Label1.Text = "IDENTIFICACION DE VENDEDOR - Pase la Tarjeta o teclee su numero"
            End Select
            entrdat.entdatos(nt, Me, 1)
        Else
            codcam.Text = Form1.ID_Usuario
            ' All branches assign the same values, so the seller name does not depend on the
            ' language.
            Select Case My.Settings.idioma
                Case "1"
                    Nvend.Text = Form1.N_usuario
                    N_usuario = Form1.N_usuario
                Case "2"
                    Nvend.Text = Form1.N_usuario
                    N_usuario = Form1.N_usuario
                Case Else
                    Nvend.Text = Form1.N_usuario
                    N_usuario = Form1.N_usuario
            End Select
            'Puesta del Lector de codigos de barra -----------------------------------------------
            If cod_bar_s.Text = "1" Then
                LECT_COD_BARRAS.TextBox1.Focus()
                LECT_COD_BARRAS.ShowDialog()
            End If
        End If
    End Sub
    Private Sub Button6_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub ap_Click(sender As System.Object, e As System.EventArgs) Handles aparcar_Ticket.Click
        apar_t()
    End Sub
    ''' <summary>
    ''' Parks the current ticket and does nothing when the grid has no rows.
    ''' </summary>
    Public Sub apar_t()
        If DataGridView1.RowCount > 0 Then
            dat_contac_cliente.Visible = False
            dat_gen_cliente.Visible = True
            ' Tickets with MelroTro offer quantities are never parked; they only get the message
            ' below, and the article list is still reloaded.
            If l_ofertas_Cantidades.Text = "" Then
                formapago.Text = ""
                'PARA IMPRIMIR AL APARCAR LA COMANDA----------------------------------------
                If hay_Art_coci.Text <> "0" And My.Settings.impr_cocina_Auto = "1" And My.Settings.tiene_impre_cocina = "1" Then
                    ' A parked kitchen order must belong to a table, so the table dialog is
                    ' reopened until nmesa changes from "0", resetting and reloading the dining
                    ' rooms each time; closing it without choosing shows it again.
                    Do While nmesa.Text = "0"
                        TPV_MESAS_2.reset_COMEDORES()
                        TPV_MESAS_2.actualizar_COMEDORES()
                        TPV_MESAS_2.ShowDialog()
                    Loop
                    imprimir_art_Coci()
                End If
                ' Same rule for the second kitchen printer; if the first block already chose a
                ' table, this loop is skipped.
                If hay_art_coci_2.Text <> "0" And My.Settings.impr_cocina_Auto = "1" And My.Settings.tiene_impre_cocina = "1" Then
                    Do While nmesa.Text = "0"
                        TPV_MESAS_2.reset_COMEDORES()
                        TPV_MESAS_2.actualizar_COMEDORES()
                        TPV_MESAS_2.ShowDialog()
                    Loop
                    imprimir_art_Coci_2()
                End If
                '"--------------------------------------------------------------------------"
                If My.Settings.impr_cocina_Auto_barra = "1" Then
                    ' Bar items go to the default printer, since no printer name is set on that
                    ' document.
                    imprimir_art_no_Coci_barra()
                End If
                ' Lines are moved only after all kitchen and bar printing, so printing happens
                ' while the lines are still in their temporary form; scan records are moved only
                ' under stock control.
                pasar_lineas_temporales_A_aparcado()
                If My.Settings.controlar_stock = "1" Then
                    pasar_scan_temporales_A_aparcado()
                End If
                cerrar_ticket_apar()
                '"--------------------------------------------------------------------------"
                actualizar_ticket()
                ' The customer subtotal and its regular part are summed into ascli; for example,
                ' "12,50" and "3,00" give "15,5" under a comma-decimal culture, since CDbl and
                ' CStr follow the current culture.
                ascli.Text = CStr(CDbl(scli.Text) + CDbl(scli_reg.Text))
                scli.Text = "0,00"
                scli_reg.Text = "0,00"
                atotal.Text = total.Text
                total.Text = "0,00"
                ' The secondary display is sent the already-reset total, so it shows "0,00".
                display_Secundario.total.Text = total.Text   '--Pasamos el valor a otro frm
                ancli.Text = ncli.Text
                pre_exce.Text = ""
                img_cliente.Image = Nothing
                ' The "no customer" label follows the language, with Spanish as the default.
                Select Case My.Settings.idioma
                    Case "1"
                        ncli.Text = "Ninguno"
                    Case "2"
                        ncli.Text = "Aucun"
                    Case "3"
                        ncli.Text = "None"
                    Case Else
                        ncli.Text = "Ninguno"
                End Select
                '--------------------------------------------------------------------------"
                andto.Text = ndto.Text
                ndto.Text = "0"
                ' Resetting the table to "0" means the next parked ticket with kitchen items asks
                ' for a table again.
                nmesa.Text = "0"
                comedor.Text = "0"
            Else
                Form1.Msg_temp(5, "No se permite aparcar TICKETS con OFERTAS de MelroTro", "", 2)
            End If

            ' The family groups and articles are reloaded in both branches, including when parking
            ' is refused.
            cargar_GRUPO_familia(nfamilia.Text)
            actualizar_ARTICULOS(nfamilia.Text, False)
        Else
            Exit Sub
        End If
    End Sub

    Private Sub Button14_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub atotal_Click(sender As System.Object, e As System.EventArgs) Handles atotal.Click

    End Sub

    ''' <summary>
    ''' Prints the customer receipt for the current grid and does nothing when the grid is empty.
    ''' </summary>
    Private Sub Button4_Click_1(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        If DataGridView1.RowCount > 0 Then
            Dim n As Integer
            'SI ESTA CONECTADA FIRMA ADVANCED- firmamos con ella
            If My.Settings.usar_firma = True Then
                'para poder saber si hay que lanzar o no el frm de firmar
                Dim nombre_img = Nlocal.Text & Ntpv.Text & Now.Day & Now.Month & Now.Year & Now.Hour & Now.Minute & Now.Second & Now.Millisecond
                MainWindow.nombre_img = nombre_img & ".png"
                MainWindow.ButtonStartCancel.Text = "Start"
                MainWindow.StartCancel()
                firm.Show()
                firm.Visible = True
                Do While MainWindow.firmando = True
                    Me.Cursor = Cursors.WaitCursor
                    Application.DoEvents()
                Loop
                Me.Cursor = Cursors.Default
            End If
            Dim docToPrint2 As New System.Drawing.Printing.PrintDocument
            ' Two settings choose among four page handlers: ticket_ivas picks the tax-breakdown
            ' layout and impr_ticket_separado_grupo picks the per-group layout.
            If My.Settings.ticket_ivas = False Then
                If My.Settings.impr_ticket_separado_grupo = "1" Then
                    AddHandler docToPrint2.PrintPage, AddressOf prt_PrintPage_por_GRUPO
                Else
                    AddHandler docToPrint2.PrintPage, AddressOf prt_PrintPage
                End If
            Else
                If My.Settings.impr_ticket_separado_grupo = "1" Then
                    AddHandler docToPrint2.PrintPage, AddressOf prt_PrintPage_ivas_por_GRUPOs
                Else
                    AddHandler docToPrint2.PrintPage, AddressOf prt_PrintPage_ivas
                End If
            End If
            ' The copy count is read from opciones; each copy is a separate Print call on the same
            ' document, so a count of 2 prints twice and zero or less prints nothing.
            Dim nn As Integer = Int(opciones.n_copias.Text)
            For n = 1 To nn
                docToPrint2.Print()
            Next
        Else
            Exit Sub
        End If
    End Sub

#Region "IMPRIMIR_ARTICULOSa_COCINA    AL APARCAR o CERRAR COMANDA"
    ''' <summary>
    ''' Sends kitchen items to the kitchen printer named in settings, and stops with a message when
    ''' none is set.
    ''' </summary>
    Public Sub imprimir_art_Coci()
        Select Case My.Settings.idioma
            Case "1"
                ' Only the empty name and the "none" word of the current language count as unset.
                If My.Settings.impresora_cocina = "" Or My.Settings.impresora_cocina = "Ninguna" Then
                    Form1.Msg_temp(5, "Por favor, primero seleccione impresora de Cocina", "", 2)
                    Exit Sub
                End If
            Case "2"
                If My.Settings.impresora_cocina = "" Or My.Settings.impresora_cocina = "Aucun" Then
                    Form1.Msg_temp(5, "S'il vous plaît premier Kitchen imprimante, sélectionnez", "", 2)
                    Exit Sub
                End If
            Case "3"
                If My.Settings.impresora_cocina = "" Or My.Settings.impresora_cocina = "None" Then
                    Form1.Msg_temp(5, "Please first select printer Kitchen", "", 2)
                    Exit Sub
                End If
            Case Else
                If My.Settings.impresora_cocina = "" Or My.Settings.impresora_cocina = "Ninguna" Then
                    Form1.Msg_temp(5, "Por favor, primero seleccione impresora de Cocina", "", 2)
                    Exit Sub
                End If
        End Select
        Dim docToPrint3 As New Printing.PrintDocument
        docToPrint3.PrinterSettings.PrinterName = My.Settings.impresora_cocina
        AddHandler docToPrint3.PrintPage, AddressOf prt_Print_art_coci
        ' Print errors are shown to the user with full details and are not rethrown, so parking
        ' continues after a failed or skipped kitchen print.
        Try
            docToPrint3.Print()
        Catch ex As Exception
            Select Case My.Settings.idioma
                Case "1"
                    Form1.Msg_temp(5, "Error imprimiendo en cocina", ex.ToString, 2)
                Case "2"
                    Form1.Msg_temp(5, "Erreur d'impression à la cuisine", ex.ToString, 2)
                Case "3"
                    Form1.Msg_temp(5, "Error printing to kitchen", ex.ToString, 2)
                Case Else
                    Form1.Msg_temp(5, "Error imprimiendo en cocina", ex.ToString, 2)
            End Select

        End Try
    End Sub
    ''' <summary>
    ''' Same as imprimir_art_Coci, but uses the second kitchen printer setting and its own page
    ''' handler.
    ''' </summary>
    Public Sub imprimir_art_Coci_2()
        Select Case My.Settings.idioma
            Case "1"
                If My.Settings.impresora_cocina_2 = "" Or My.Settings.impresora_cocina_2 = "Ninguna" Then
                    Form1.Msg_temp(5, "Por favor, primero seleccione impresora de Cocina 2", "", 2)
                    Exit Sub
                End If
            Case "2"
                If My.Settings.impresora_cocina_2 = "" Or My.Settings.impresora_cocina_2 = "Aucun" Then
                    Form1.Msg_temp(5, "S'il vous plaît premier Kitchen imprimante 2, sélectionnez", "", 2)
                    Exit Sub
                End If
            Case "3"
                If My.Settings.impresora_cocina_2 = "" Or My.Settings.impresora_cocina_2 = "None" Then
                    Form1.Msg_temp(5, "Please first select printer Kitchen 2", "", 2)
                    Exit Sub
                End If
            Case Else
                If My.Settings.impresora_cocina_2 = "" Or My.Settings.impresora_cocina_2 = "Ninguna" Then
                    Form1.Msg_temp(5, "Por favor, primero seleccione impresora de Cocina 2", "", 2)
                    Exit Sub
                End If
        End Select
        Dim docToPrint3 As New Printing.PrintDocument
        docToPrint3.PrinterSettings.PrinterName = My.Settings.impresora_cocina_2
        AddHandler docToPrint3.PrintPage, AddressOf prt_Print_art_coci_2
        Try
            docToPrint3.Print()
        Catch ex As Exception
            Select Case My.Settings.idioma
                Case "1"
                    Form1.Msg_temp(5, "Error imprimiendo en cocina", ex.ToString, 2)
                Case "2"
                    Form1.Msg_temp(5, "Erreur d'impression à la cuisine", ex.ToString, 2)
                Case "3"
                    Form1.Msg_temp(5, "Error printing to kitchen", ex.ToString, 2)
                Case Else
                    Form1.Msg_temp(5, "Error imprimiendo en cocina", ex.ToString, 2)
            End Select

        End Try
    End Sub
    ''' <summary>
    ''' Prints bar items on the system default printer; errors are shown in a message box and
    ''' swallowed, so the caller continues.
    ''' </summary>
    Public Sub imprimir_art_no_Coci_barra()
        Dim docToPrint3 As New Printing.PrintDocument
        AddHandler docToPrint3.PrintPage, AddressOf prt_Print_art_no_coci
        Try
            docToPrint3.Print()
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

    End Sub
#End Region
End Class
