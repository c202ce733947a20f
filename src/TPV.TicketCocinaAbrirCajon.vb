' Prints the kitchen copy of the current ticket and opens the cash drawer. It also holds small
' form handlers that reset the customer to cash sale, mirror totals onto duplicate labels and open
' the tables, bookings, last-tickets, barcode and identification dialogs. The print handler reads
' the shared Form1.dbCon connection and a per-ticket temporary line table named from Ntpv, Nsesion
' and Nticket, so those fields must match an existing table when printing starts. Language choice
' comes from My.Settings.idioma everywhere: "1" is Spanish, "2" French, "3" English, and any other
' value falls back to Spanish. cliente_Contado writes the same per-language "no customer" word
' that the print header later tests in ncli.
Imports LANMETO.Funciones

Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Drawing.Printing
Imports System.Runtime.InteropServices
Imports Microsoft.Win32.SafeHandles
Imports LANMETO.RawPrinterHelper


Partial Public Class TPV
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' PrintPage handler for the kitchen ticket. The header is drawn at fixed coordinates 15 units
    ''' apart, from 20 down to the column titles at 155, with a rule at 175. Item rows come from the
    ''' ticket's temporary line table, followed by the total and a footer. It prints a single page.
    ''' </summary>
    Private Sub prt_PrintPagecoci(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim OS As String


        Dim Y As Single = e.MarginBounds.Top
        Dim X As Single = e.MarginBounds.Left

        Dim fuente As New Font("Arial", 8, FontStyle.Regular)



        Dim numero_ticket As String = Nticket.Text


        Dim lineheight As Single = fuente.GetHeight(e.Graphics)

        Dim fuente2 As New Font("Arial", 9, FontStyle.Bold)


        Dim fuente_piede As New Font("Arial", 5, FontStyle.Regular)

        Select Case My.Settings.idioma
            Case "1"

                'imprimit
                e.Graphics.DrawString(opciones.txt_ticket.Text + " " + numero_ticket, fuente2, Brushes.Black, 10, 20)
                Y = Y + fuente2.GetHeight(e.Graphics)
                Y = +Y + lineheight
                e.Graphics.DrawString("Local Nº " + Nlocal.Text + " - TPV Nº " + Ntpv.Text, fuente, Brushes.Black, 10, 35)
                Y = Y + lineheight
                e.Graphics.DrawString("Fecha: " + Now.ToString, fuente, Brushes.Black, 10, 50)
                Y = Y + lineheight
                e.Graphics.DrawString("EMPRESA: " + nempresa.Text, fuente, Brushes.Black, 10, 65)
                Y = Y + lineheight
                e.Graphics.DrawString("NIF: " + nif.Text, fuente, Brushes.Black, 10, 80)
                Y = Y + lineheight
                e.Graphics.DrawString("Direccion: " + direccion.Text, fuente, Brushes.Black, 10, 95)
                Y = Y + lineheight
                e.Graphics.DrawString("Telefono: " + telefono.Text, fuente, Brushes.Black, 10, 110)
                Y = Y + lineheight
                e.Graphics.DrawString("Le atendio: " + Nvend.Text, fuente, Brushes.Black, 10, 125)


                ' The cash-sale label is printed only when ncli holds the exact word that
                ' cliente_Contado writes for this language. If the language setting changed
                ' between choosing the customer and printing, the stored word is printed as a
                ' name.
                If ncli.Text = "Ninguno" Then
                    e.Graphics.DrawString("Cliente: Contado", fuente, Brushes.Black, 10, 140)
                Else
                    e.Graphics.DrawString("Cliente: " + ncli.Text, fuente, Brushes.Black, 10, 140)
                End If

                Y = Y + lineheight
                e.Graphics.DrawString("Articulo", fuente, Brushes.Black, 10, 155)
                e.Graphics.DrawString("Cant", fuente, Brushes.Black, 250, 155)
                e.Graphics.DrawString("Importe", fuente, Brushes.Black, 330, 155)

                e.Graphics.DrawLine(Pens.Black, 5, 175, 160, 175)
            Case "2"


                e.Graphics.DrawString("Numero Billet: " + numero_ticket, fuente2, Brushes.Black, 10, 20)
                Y = Y + fuente2.GetHeight(e.Graphics)
                Y = +Y + lineheight
                e.Graphics.DrawString("Numero Local: " + Nlocal.Text + " - TPV Nº " + Ntpv.Text, fuente, Brushes.Black, 10, 35)
                Y = Y + lineheight
                e.Graphics.DrawString("Date: " + Now.ToString, fuente, Brushes.Black, 10, 50)
                Y = Y + lineheight
                e.Graphics.DrawString("Société: " + nempresa.Text, fuente, Brushes.Black, 10, 65)
                Y = Y + lineheight
                e.Graphics.DrawString("Document d'identité: " + nif.Text, fuente, Brushes.Black, 10, 80)
                Y = Y + lineheight
                e.Graphics.DrawString("" + direccion.Text, fuente, Brushes.Black, 10, 95)
                Y = Y + lineheight
                e.Graphics.DrawString("Telephone: " + telefono.Text, fuente, Brushes.Black, 10, 110)
                Y = Y + lineheight
                e.Graphics.DrawString("Vendeur: " + Nvend.Text, fuente, Brushes.Black, 10, 125)


                If ncli.Text = "Aucun" Then
                    e.Graphics.DrawString("Client: Cash", fuente, Brushes.Black, 10, 140)
                Else
                    e.Graphics.DrawString("Client: " + ncli.Text, fuente, Brushes.Black, 10, 140)
                End If

                Y = Y + lineheight
                e.Graphics.DrawString("Produit", fuente, Brushes.Black, 10, 155)
                e.Graphics.DrawString("Quantité", fuente, Brushes.Black, 250, 155)
                e.Graphics.DrawString("Montant", fuente, Brushes.Black, 330, 155)

                e.Graphics.DrawLine(Pens.Black, 5, 175, 160, 175)
            Case "3"

                e.Graphics.DrawString("Ticket No." + numero_ticket, fuente2, Brushes.Black, 10, 20)
                Y = Y + fuente2.GetHeight(e.Graphics)
                Y = +Y + lineheight
                e.Graphics.DrawString("Shop No. " + Nlocal.Text + "- TPV No. " + Ntpv.Text, fuente, Brushes.Black, 10, 35)
                Y = Y + lineheight
                e.Graphics.DrawString("Date:" + Now.ToString, fuente, Brushes.Black, 10, 50)
                Y = Y + lineheight
                e.Graphics.DrawString("Company:" + nempresa.Text, fuente, Brushes.Black, 10, 65)
                Y = Y + lineheight
                e.Graphics.DrawString("Identify Card:" + nif.Text, fuente, Brushes.Black, 10, 80)
                Y = Y + lineheight
                e.Graphics.DrawString("Address:" + direccion.Text, fuente, Brushes.Black, 10, 95)
                Y = Y + lineheight
                e.Graphics.DrawString("Phone:" + telefono.Text, fuente, Brushes.Black, 10, 110)
                Y = Y + lineheight
                e.Graphics.DrawString("Vendor:" + Nvend.Text, fuente, Brushes.Black, 10, 125)


                If ncli.Text = "None" Then
                    e.Graphics.DrawString("Client: Cash", fuente, Brushes.Black, 10, 140)
                Else
                    e.Graphics.DrawString("Client:" + ncli.Text, fuente, Brushes.Black, 10, 140)
                End If

                Y = Y + lineheight
                e.Graphics.DrawString("Item", fuente, Brushes.Black, 10, 155)
                e.Graphics.DrawString("Qty", fuente, Brushes.Black, 250, 155)
                e.Graphics.DrawString("Amount", fuente, Brushes.Black, 330, 155)

                e.Graphics.DrawLine(Pens.Black, 5, 175, 160, 175)
            Case Else
                'imprimit
                e.Graphics.DrawString(opciones.txt_ticket.Text + " " + numero_ticket, fuente2, Brushes.Black, 10, 20)
                Y = Y + fuente2.GetHeight(e.Graphics)
                Y = +Y + lineheight
                e.Graphics.DrawString("Local Nº " + Nlocal.Text + " - TPV Nº " + Ntpv.Text, fuente, Brushes.Black, 10, 35)
                Y = Y + lineheight
                e.Graphics.DrawString("Fecha: " + Now.ToString, fuente, Brushes.Black, 10, 50)
                Y = Y + lineheight
                e.Graphics.DrawString("EMPRESA: " + nempresa.Text, fuente, Brushes.Black, 10, 65)
                Y = Y + lineheight
                e.Graphics.DrawString("NIF: " + nif.Text, fuente, Brushes.Black, 10, 80)
                Y = Y + lineheight
                e.Graphics.DrawString("Direccion: " + direccion.Text, fuente, Brushes.Black, 10, 95)
                Y = Y + lineheight
                e.Graphics.DrawString("Telefono: " + telefono.Text, fuente, Brushes.Black, 10, 110)
                Y = Y + lineheight
                e.Graphics.DrawString("Le atendio: " + Nvend.Text, fuente, Brushes.Black, 10, 125)


                If ncli.Text = "Ninguno" Then
                    e.Graphics.DrawString("Cliente: Contado", fuente, Brushes.Black, 10, 140)
                Else
                    e.Graphics.DrawString("Cliente: " + ncli.Text, fuente, Brushes.Black, 10, 140)
                End If

                Y = Y + lineheight
                e.Graphics.DrawString("Articulo", fuente, Brushes.Black, 10, 155)
                e.Graphics.DrawString("Cant", fuente, Brushes.Black, 250, 155)
                e.Graphics.DrawString("Importe", fuente, Brushes.Black, 330, 155)

                e.Graphics.DrawLine(Pens.Black, 5, 175, 160, 175)

        End Select
        ' Item rows start at 180, just below the separator line drawn at 175 in every language
        ' branch.
        Dim Y0 As Integer = 180


        Dim fdia As String = Format(Now.Date, "yyyy/MM/dd")

        Dim nombre_tabla As String
        Dim Tlinea As String

        ''impresion detalle
        Select Case Form1.conn.Text

            Case "1"
                nombre_tabla = "L_TICKETS_APAR"
            Case "2"

                nombre_tabla = "L_TICKETS_APAR"

            Case Else

        End Select


        ' The shared connection is closed and then reopened, so the reader below starts on a fresh
        ' connection. If Open throws, Form1.Conexion() is called instead.
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open()
        Catch
            Form1.Conexion()
        End Try

        Dim Correcto As Boolean

        Try

        Catch ex As MySqlException

            MsgBox(ex.Message.ToString)

            Form1.insertar_notificacion(" Error " + ex.Message.ToString)
            Form1.gestion_de_error(ex.Message.ToString)

            Correcto = False
        End Try
        ' The line table is per terminal, session and ticket. For example, Ntpv "2", Nsesion "15"
        ' and Nticket "340" give temp_linea_2_15_340.
        Tlinea = "temp_linea_" + Ntpv.Text + "_" + Nsesion.Text + "_" + Nticket.Text

        Dim miComando As MySqlCommand
        Dim MAlbaran As MySqlCommand
        miComando = New MySqlCommand()
        MAlbaran = New MySqlCommand
        miComando.Connection = Form1.dbCon

        ' Backticks inside the name are doubled so the whole value stays one quoted MySQL
        ' identifier.
        miComando.CommandText = "SELECT * FROM `" & Tlinea.Replace("`", "``") & "`"
        miComando.CommandType = CommandType.Text
        Try
        Catch ex As MySqlException
            MsgBox(ex.Message.ToString)
            Form1.insertar_notificacion(" Error " + ex.Message.ToString)
            Form1.gestion_de_error(ex.Message.ToString)
        End Try


        Dim reader As IDataReader

        reader = miComando.ExecuteReader()

        ' Each row takes 15 units of height, plus another 15 when it carries a series tag. A
        ' ticket of 4 rows with one tag therefore ends at Y0 = 180 + 5 × 15 = 255 before the
        ' totals gap.
        While reader.Read()


            ' Rows with an empty quantity are marked with "-> ". The name is cut to 14 characters
            ' after the marker is added, so "-> Pizza grande" prints as "-> Pizza grand".
            If reader("CANT") = "" Then
                e.Graphics.DrawString(Mid("-> " & reader("articulo"), 1, 14), fuente, Brushes.Black, 10, Y0)

            Else
                e.Graphics.DrawString(Mid(reader("articulo"), 1, 14), fuente, Brushes.Black, 10, Y0)

            End If

            ' Quantity and amount are drawn 20 units to the right of their column titles at 250
            ' and 330.
            e.Graphics.DrawString(reader("cant"), fuente, Brushes.Black, 270, Y0)
            e.Graphics.DrawString(reader("Importe"), fuente, Brushes.Black, 350, Y0)
            Y0 = Y0 + 15
            ' A non-zero tag_Serie is printed in brackets on its own line under the item.
            If reader("tag_Serie") <> 0 Then
                e.Graphics.DrawString("[" & reader("tag_serie") & "]", fuente, Brushes.Black, 10, Y0)
                Y0 = Y0 + 15
            End If

        End While
        reader.Close()
        ' Leaves one empty row between the last item and the total.
        Y0 = Y0 + 15

        Select Case My.Settings.idioma
            Case "1"

                e.Graphics.DrawString("TOTAL IMPORTE: " + total.Text, fuente2, Brushes.Black, 10, Y0)
                Y0 = Y0 + 15
                e.Graphics.DrawString("D-TPV - Velnenix Terminal Punto de Venta V" + Form1.ver.Text, fuente, Brushes.Black, 10, Y0)
                Y0 = Y0 + 15

            Case "2"

                e.Graphics.DrawString("MONTANT TOTAL: " + total.Text, fuente2, Brushes.Black, 10, Y0)
                Y0 = Y0 + 15
                e.Graphics.DrawString("D-TPV - Velnenix Point de vente V " + Form1.ver.Text, fuente, Brushes.Black, 10, Y0)
                Y0 = Y0 + 15


            Case "3"
                e.Graphics.DrawString("TOTAL AMOUNT" + total.Text, fuente2, Brushes.Black, 10, Y0)
                Y0 = Y0 + 15
                e.Graphics.DrawString("D-TPV - Velnenix Point of Sale V." + Form1.ver.Text, fuente, Brushes.Black, 10, Y0)
                Y0 = Y0 + 15


            Case Else

                e.Graphics.DrawString("TOTAL IMPORTE: " + total.Text, fuente2, Brushes.Black, 10, Y0)
                Y0 = Y0 + 15
                e.Graphics.DrawString("D-TPV - Velnenix Terminal Punto de Venta V" + Form1.ver.Text, fuente, Brushes.Black, 10, Y0)
                Y0 = Y0 + 15

        End Select

        e.Graphics.DrawString("Velnenix Biometria - www.velnenix.example", fuente, Brushes.Black, 8, Y0)
        ' A single dot is drawn 150 units below the footer, so the printed area runs that far past
        ' the last text line.
        Y0 = Y0 + 150
        e.Graphics.DrawString(".", fuente, Brushes.Black, 10, Y0)
        Y0 = Y0 + 15
        ' Only one page is produced, so rows that fall below the page bottom are not carried onto
        ' another page.
        e.HasMorePages = False
        fuente.Dispose()
        fuente2.Dispose()
        fuente_piede.Dispose()

    End Sub

    ''' <summary>
    ''' Fills the last-tickets grid for this shop, terminal and session, then shows that dialog
    ''' modally with three of its buttons disabled.
    ''' </summary>
    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        Form1.showgridultitck(Nlocal.Text, Ntpv.Text, Nsesion.Text)
        ultitick.Button1.Enabled = False
        ultitick.Button3.Enabled = False
        ultitick.Button4.Enabled = False
        ultitick.ShowDialog()
    End Sub


    ''' <summary>
    ''' An emptied box is reset to "1". Setting Text fires this handler once more, but it then finds
    ''' "1" and stops.
    ''' </summary>
    Private Sub cantpri_TextChanged(sender As Object, e As EventArgs) Handles cantpri.TextChanged
        If cantpri.Text = "" Then cantpri.Text = "1"
    End Sub
    ''' <summary>
    ''' Each of these handlers copies a value onto its second label, so both displays stay equal on
    ''' every change.
    ''' </summary>
    Private Sub atotal_TextChanged(sender As Object, e As EventArgs) Handles atotal.TextChanged
        atotal2.Text = atotal.Text
    End Sub
    Private Sub vueltas_TextChanged(sender As Object, e As EventArgs) Handles vueltas.TextChanged
        vueltas2.Text = vueltas.Text
    End Sub
    Private Sub ancli_TextChanged(sender As Object, e As EventArgs) Handles ancli.TextChanged
        ancli2.Text = ancli.Text
    End Sub
    Private Sub andto_TextChanged(sender As Object, e As EventArgs) Handles andto.TextChanged
        andto2.Text = andto.Text
    End Sub
    Private Sub ascli_TextChanged(sender As Object, e As EventArgs) Handles ascli.TextChanged
        ascli2.Text = ascli.Text
    End Sub

    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click
        cliente_Contado()
    End Sub
    ''' <summary>
    ''' Resets the customer to a cash sale. Contact data shows "-", discount and points go to "0",
    ''' balances go to "0,00", codcli goes to "0", and the one-off tariff is cleared. The name
    ''' fields get the language's "no customer" word, which the ticket header then checks.
    ''' </summary>
    Sub cliente_Contado()
        img_cliente.Image = Nothing
        scli.Text = "0,00"

        scli_reg.Text = "0,00"
        dat_contac_cliente.Visible = False
        dat_gen_cliente.Visible = True
        municipio_cli.Text = "-"
        telefono_cli.Text = "-"
        email_cli.Text = "-"
        cod_explo.Text = "-"
        cod_ident.Text = "-"
        ndto.Text = "0"
        npto.Text = "0"

        Select Case My.Settings.idioma
            Case "1"
                Ncliente.Text = "Ninguno"
                codcli.Text = "0"
                ncli.Text = "Ninguno"
                APEL_CLI.Text = ""
                DIRECC_CLI.Text = ""
                dni_cli.Text = ""
                tarifa_puntual = ""
                la_tarifa_puntual.Text = "Tarifa Puntual " & tarifa_puntual
            Case "2"
                Ncliente.Text = "Aucun"
                codcli.Text = "0"
                ncli.Text = "Aucun"
                APEL_CLI.Text = ""
                DIRECC_CLI.Text = ""
                dni_cli.Text = ""
                tarifa_puntual = ""
                la_tarifa_puntual.Text = "Tarif occasionnel " & tarifa_puntual
            Case "3"
                Ncliente.Text = "None"
                codcli.Text = "0"
                ncli.Text = "None"
                APEL_CLI.Text = ""
                DIRECC_CLI.Text = ""
                dni_cli.Text = ""
                tarifa_puntual = ""
                la_tarifa_puntual.Text = "Puntual Price " & tarifa_puntual
            Case Else
                Ncliente.Text = "Ninguno"
                codcli.Text = "0"
                ncli.Text = "Ninguno"
                APEL_CLI.Text = ""
                DIRECC_CLI.Text = ""
                dni_cli.Text = ""
                tarifa_puntual = ""
                la_tarifa_puntual.Text = "Tarifa Puntual " & tarifa_puntual
        End Select
        ' Clears the applied-discount flag so a discount from the previous customer is not kept.
        descuento_aplicado = False

    End Sub
    ''' <summary>
    ''' Opens the cash drawer. It beeps, optionally records the opening when guardar_Aperturas_cajon
    ''' is "1", logs a notification, then chooses the method by the exact text in puerto_cajon.
    ''' </summary>
    Sub abrir_cajon()

        Dim pd As New System.Drawing.Printing.PrintDocument()
        Beep()
        If My.Settings.guardar_Aperturas_cajon = "1" Then
            guardar_APERTURA_DE_CAJON()
        End If
        Form1.insertar_notificacion("Abriendo cajon puerto: " + puerto_cajon.Text + "")
        Select Case puerto_cajon.Text

            ' Starts a print job whose only page is drawn by prt_Print_ABRIR2.
            Case "Impresion Directa"

                AddHandler pd.PrintPage, AddressOf prt_Print_ABRIR2
                pd.Print()

            Case "LPT1"

                LPTPORT = puerto_cajon.Text

                ' Opens the parallel port as a file with write access and wraps the raw handle for
                ' a FileStream.
                hPort = CreateFile(LPTPORT, GENERIC_WRITE, 2, SA, 3, 0, 0)
                hPortP = New System.IntPtr(hPort)

                ' The SafeFileHandle is created without ownership, so closing the stream leaves
                ' the port handle open. CloseHandle below is what releases it.
                Safe = New SafeFileHandle(hPortP, False)


                If Not Safe.IsInvalid Then
                    outFile = New FileStream(Safe, FileAccess.Write)

                    Dim outStream As New StreamWriter(outFile)
                    outStream.AutoFlush = True
                    ' Sends ESC, "p" and "0" followed by a line break. AutoFlush pushes it to the
                    ' port at once.
                    outStream.WriteLine(Chr(27) & "p" & CInt(0))


                    outStream.Close()

                End If


                ' CloseHandle runs whether or not the open succeeded.
                Call CloseHandle(hPort)


            Case "Cajon PT-6215"
                ' Tests A and B each run in their own Try, so a failure in A still lets B run.
                ' Each result is logged.
                Try

                    com_apertura_Cajon.CmdOPen_TestA_Click()
                    Form1.insertar_notificacion("Abriendo Cajon PT-6215: A ")
                Catch ex As Exception


                    Form1.insertar_notificacion("Error Abriendo Cajon PT-6215: A - " & ex.ToString)

                End Try

                Try
                    com_apertura_Cajon.CmdOPen_TestB_Click()
                    Form1.insertar_notificacion("Abriendo Cajon PT-6215: B ")
                Catch ex As Exception


                    Form1.insertar_notificacion("Error Abriendo Cajon PT-6215: B - " & ex.ToString)

                End Try


            Case Else

                Try

                    Dim comando As String = Chr(27)
                    ' A new PrinterSettings names the system default printer, so the raw command
                    ' goes to that printer.
                    Dim pd2 As New PrinterSettings()
                    Dim prt As String = pd2.PrinterName

                    ' A no_00_100 setting of "1" sends the bare ESC p. Any other value adds the "
                    ' 0 100 100"-style parameters.
                    If My.Settings.no_00_100 <> "1" Then

                        RawPrinterHelper.SendStringToPrinter(prt, comando & "p0 100 100")
                    Else

                        RawPrinterHelper.SendStringToPrinter(prt, comando & "p")
                    End If

                Catch ex As Exception

                End Try

        End Select

    End Sub
    ''' <summary>The "Abrir Cajon" button opens the drawer by hand.</summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        abrir_cajon()
    End Sub
    ''' <summary>
    ''' Draws the ESC-prefixed command as text at the top-left of the page and ends that job's page.
    ''' It then builds and prints a separate job on a printer named in the code.
    ''' </summary>
    Private Sub prt_PrintPage_abrir_empon(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim myFont As New Font("control", 10, FontStyle.Regular)
        Dim char_esc As String = Chr(27)
        e.Graphics.DrawString(char_esc & "p0 100 100", myFont, Brushes.Black, 1, 1)
        e.HasMorePages = False
        Dim fs As New System.IO.StreamReader("C:\file.docx")
        Dim pd As New System.Drawing.Printing.PrintDocument()
        pd.PrinterSettings.PrinterName = "EPSON TM-T20 ReceiptE4"
        pd.Print()
    End Sub

    Private Sub nif_Click(sender As Object, e As EventArgs) Handles nif.Click

    End Sub

    ''' <summary>
    ''' The dining rooms are reset and reloaded before the tables dialog opens, so the dialog shows
    ''' current data.
    ''' </summary>
    Private Sub Button14_Click_1(sender As Object, e As EventArgs) Handles Button14.Click  '' BOTON ABRIR  mesas
        TPV_MESAS_2.reset_COMEDORES()

        TPV_MESAS_2.actualizar_COMEDORES()

        TPV_MESAS_2.ShowDialog()


    End Sub
    ''' <summary>
    ''' Sets the bookings list date to today in yyyy-MM-dd form and loads the dining rooms before
    ''' showing the dialog.
    ''' </summary>
    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click  '' BOTON ABRIR  reservas
        RESERVAS.fechalistados1.Text = Now.ToString("yyyy-MM-dd")


        Form1.llenarCOMEDORES()
        RESERVAS.ShowDialog()


    End Sub

    ''' <summary>
    ''' Switches the customer panel back to general data before opening the identification dialog.
    ''' </summary>
    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        dat_contac_cliente.Visible = False
        dat_gen_cliente.Visible = True
        f_ident.ShowDialog()
    End Sub
    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        ' Focus is set before ShowDialog, so scanned input lands in the barcode box as soon as the
        ' dialog appears.
        LECT_COD_BARRAS.TextBox1.Focus()
        LECT_COD_BARRAS.ShowDialog()
    End Sub
    ''' <summary>
    ''' Flips the sign: "3" becomes "-3" and "-3" becomes "3". An empty box gets a lone "-" so
    ''' digits can follow it, and a lone "-" goes back to empty. Any other non-numeric text raises
    ''' InvalidCastException when the unary minus converts it.
    ''' </summary>
    Private Sub Button50_Click(sender As Object, e As EventArgs) Handles Button50.Click
        If Cantidad.Text = "-" Then
            Cantidad.Text = ""
        ElseIf Cantidad.Text <> "" Then
            ' The unary minus converts the text to a number under the current culture, and the
            ' result goes back as text. So "2,5" becomes "-2,5" where the comma is the decimal
            ' separator.
            Cantidad.Text = -Cantidad.Text
        Else
            Cantidad.Text = "-"
        End If
    End Sub

End Class
