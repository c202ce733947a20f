' Event handlers and helpers of the point-of-sale form TPV: setting or clearing a one-off tariff,
' adding a free-priced "Varios" line, emptying or closing the ticket, the daily summary and cash
' count, top-ups, and polling for replies from the options form. Most messages come in the
' language picked by My.Settings.idioma: "1" Spanish, "2" French, "3" English, and any other value
' falls back to Spanish. DataGridView1.RowCount is the shared test for a sale in progress, and
' several actions refuse to run while it is above zero. The text of Ntpv, Nsesion and Nticket
' names the per-ticket temporary tables that vaciar_ticket truncates on Form1's connections.
Imports MySql.Data.MySqlClient
Imports ThoughtWorks.QRCode.Codec
Imports System.Drawing.Printing
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Imports System.Web
Imports Newtonsoft.Json.Linq
Imports System.Drawing
Imports System.Threading
Imports System.Windows.Forms.DataVisualization.Charting

Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    Private Sub Button58_Click(sender As Object, e As EventArgs) Handles Button58.Click
        ' The tariff is kept as text, and the label shows it after a language-specific prefix.
        tarifa_puntual = "9"
        Select Case My.Settings.idioma
            Case "1"
                la_tarifa_puntual.Text = "Tarifa Puntual " & tarifa_puntual
            Case "2"
                la_tarifa_puntual.Text = "Tarif occasionnel " & tarifa_puntual
            Case "3"
                la_tarifa_puntual.Text = "Puntual Price " & tarifa_puntual
            Case Else
                la_tarifa_puntual.Text = "Tarifa Puntual " & tarifa_puntual
        End Select
    End Sub

    Private Sub Button36_Click(sender As Object, e As EventArgs) Handles Button36.Click
        ' An empty tariff clears the one-off price, so the label shows only the prefix.
        tarifa_puntual = ""
        Select Case My.Settings.idioma
            Case "1"
                la_tarifa_puntual.Text = "Tarifa Puntual " & tarifa_puntual
            Case "2"
                la_tarifa_puntual.Text = "Tarif occasionnel " & tarifa_puntual
            Case "3"
                la_tarifa_puntual.Text = "Puntual Price " & tarifa_puntual
            Case Else
                la_tarifa_puntual.Text = "Tarifa Puntual " & tarifa_puntual
        End Select
    End Sub


    Private Sub Button61_Click(sender As Object, e As EventArgs) Handles Button61.Click
        ' The exchange grid and its categories on Form1 are filled before the modal exchange
        ' dialog opens, so it shows current data.
        Form1.showgridart_Canjeo()
        Form1.llenarCATEGORIAS_Canjeo()
        canjeO_puntos.ShowDialog()
    End Sub

    Private Sub viponecar_botton_Click(sender As Object, e As EventArgs) Handles viponecar_botton.Click
        Buscar_Cliente_MelroTro.ShowDialog()
    End Sub

    Private Sub Button62_Click(sender As Object, e As EventArgs) Handles Button62.Click
        ' A gift ticket is printed only when there are lines. The drawing is done by
        ' prt_PrintPage_regalo on the PrintDocument's default printer settings.
        If DataGridView1.RowCount > 0 Then
            Dim prt_ticket As New PrintDocument
            AddHandler prt_ticket.PrintPage, AddressOf prt_PrintPage_regalo
            prt_ticket.Print()
        Else
        End If
    End Sub

    Private Sub Button46_Click(sender As Object, e As EventArgs) Handles btn_varios.Click
        If Not Cantidad.Text = "" Then
            Dim texto As String = Cantidad.Text
            Dim letra As String
            Dim i As Integer
            Dim longitud As Integer = Len(texto)
            Dim coma As Boolean
            Dim num_coma As Integer
            Dim a_restar_centimo As String
            ' The loop counts every non-space character from the first comma onward, counting the
            ' comma itself. With a comma present, num_coma is 1 plus the digits after it.
            For i = 1 To longitud
                letra = Mid(texto, i, 1)
                If letra = "," Or coma = True Then
                    If Not letra = "" And Not letra = " " Then
                        num_coma = num_coma + 1
                        coma = True
                        a_restar_centimo = a_restar_centimo & letra
                    End If
                End If
            Next i


            ' The amount is padded to two decimals: "5" (0) becomes "5,00", "5," (1) becomes
            ' "5,00" and "5,5" (2) becomes "5,50". "5,50" (3) or more is left as typed.
            If num_coma = 2 Then
                texto = texto & "0"
            End If
            If num_coma = 1 Then
                texto = texto & "00"
            End If
            If num_coma = 0 Then
                texto = texto & ",00"
            End If

            ' Language "3" has no case of its own here, so English users get the Spanish line name
            ' "Varios". The padded amount goes in both the fourth and the ninth argument.
            Select Case My.Settings.idioma
                Case "1"
                    añadir_linea("Var", "Varios", "1", texto, grupo.Text, My.Settings.iva_defecto, "0", "0", texto, "0", "0", "0", "0", "0")
                Case "2"
                    añadir_linea("Var", "Plusieurs", "1", texto, grupo.Text, My.Settings.iva_defecto, "0", "0", texto, "0", "0", "0", "0", "0")
                Case Else
                    añadir_linea("Var", "Varios", "1", texto, grupo.Text, My.Settings.iva_defecto, "0", "0", texto, "0", "0", "0", "0", "0")
            End Select
            ' Cantidad is cleared so the next amount starts fresh.
            Cantidad.Text = ""
        Else
            Select Case My.Settings.idioma
                Case "1"
                    Form1.Msg_temp(5, "Introducir primero el importe del Articulo 'Varios' con los botones de 'Teclas'", "", 2)
                Case "2"
                    Form1.Msg_temp(5, "Entrez d'abord le coût du« nombre »de l'élément avec les 'Touches' boutons", "", 2)
                Case "3"
                    Form1.Msg_temp(5, "Enter first the cost of the item 'number' with the buttons 'Keys'", "", 2)
                Case Else
                    Form1.Msg_temp(5, "Introducir primero el importe del Articulo 'Varios' con los botones de 'Teclas'", "", 2)
            End Select
        End If
    End Sub

    Private Sub Button37_Click(sender As Object, e As EventArgs) Handles Button37.Click
        ' Button37 only reruns Form1's connection routine.
        Form1.Conexion()
    End Sub
    Private Sub Button63_Click(sender As Object, e As EventArgs) Handles Button63.Click
        ' The stock list is computed on Form1 before the stock dialog shows it.
        Form1.comprobar_STOCK_listado()
        cons_stock.ShowDialog()
    End Sub

    ''' <summary>
    ''' Empties the current ticket by truncating its temporary line table,
    ''' temp_linea_&lt;terminal&gt;_&lt;session&gt;_&lt;ticket&gt;. With stock control on, it also
    ''' truncates the matching temp_scan table, then redraws through actualizar_ticket and
    ''' actualizar_escan.
    ''' </summary>
    Public Sub vaciar_ticket()
        Dim uu As String = "temp_linea_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text
        Dim elcomando As New MySqlCommand
        Try
            ' A server other than localhost (in any of the three listed casings), online mode "1"
            ' and a non-empty second server select dbCon6, and TextBox4 turns light cyan.
            ' Otherwise dbCon is used and TextBox4 is white.
            If Not Form1.server.Text = "Localhost" And Not Form1.server.Text = "localhost" And Not Form1.server.Text = "LOCALHOST" And My.Settings.op_line = "1" And Not Form1.server2.Text = "" Then
                If Form1.dbCon6 IsNot Nothing Then
                    Form1.dbCon6.Close()
                End If
                Form1.dbCon6.Open()
                elcomando.Connection = Form1.dbCon6
                TextBox4.BackColor = Color.LightCyan
            Else
                If Form1.dbCon IsNot Nothing Then
                    Form1.dbCon.Close()
                End If
                Form1.dbCon.Open()
                elcomando.Connection = Form1.dbCon
                TextBox4.BackColor = Color.White
            End If

        Catch
            ' If opening fails, the connection is rebuilt and nothing is truncated, so the ticket
            ' keeps its lines.
            Form1.Conexion()
            Exit Sub
        End Try

        Dim str1 = "truncate table " & uu
        elcomando.CommandText = str1
        elcomando.CommandType = CommandType.Text
        elcomando.ExecuteNonQuery()

        ' The same test as above picks which connection to close, so it matches the one that was
        ' opened.
        If Not Form1.server.Text = "Localhost" And Not Form1.server.Text = "localhost" And Not Form1.server.Text = "LOCALHOST" And My.Settings.op_line = "1" And Not Form1.server2.Text = "" Then
            Form1.dbCon6.Close()
        Else
            Form1.dbCon.Close()
        End If
        ' The prescription flag is reset before the grid is reloaded from the now empty table.
        tiene_receta = False
        actualizar_ticket()
        If My.Settings.controlar_stock = "1" Then
            Dim uuscan As String = "temp_scan_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text

            ' The scan table is always truncated on the local dbCon, whichever connection held the
            ' line table.
            If Form1.dbCon IsNot Nothing Then
                Form1.dbCon.Close()
            End If
            Try
                Form1.dbCon.Open()
            Catch
                Form1.Conexion()
            End Try
            Dim str11 As String = "truncate table " & uuscan
            Dim elcomando11 As New MySqlCommand
            elcomando11.CommandText = str11
            elcomando11.CommandType = CommandType.Text
            elcomando11.Connection = Form1.dbCon
            Try
                ' A failing truncate of the scan table is ignored, and actualizar_escan still
                ' runs.
                elcomando11.ExecuteNonQuery()
            Catch
            End Try

            Form1.dbCon.Close()
            actualizar_escan()
        End If
    End Sub

    Private Sub Button64_Click(sender As Object, e As EventArgs) Handles Button64.Click
        Dim acutalizar As String = MsgBox("¿ Desea vaciar el ticket ?", MsgBoxStyle.YesNo, "Confirmación")
        ' The MsgBox result is compared as a number, and 6 is the Yes answer.
        If acutalizar = 6 Then
            vaciar_ticket()
        Else

        End If
        ' The discount flag is cleared even when the user answers No.
        descuento_aplicado = False
    End Sub

    Private Sub Button65_Click(sender As Object, e As EventArgs) Handles BUTTONCR.Click
        ' The ticket total is copied into Cantidad before closing, so btn_cerrar_Ticket runs with
        ' the amount equal to the total.
        Cantidad.Text = total.Text
        btn_cerrar_Ticket()
    End Sub

    Private Sub Button66_Click(sender As Object, e As EventArgs) Handles Button66.Click, Button3.Click
        ' The day's totals can be shown only with no open lines and no parked tickets; the session's
        ' cash count ("Arquear y Cerrar Sesion", Button3) is refused alike.
        If DataGridView1.RowCount > 0 Then
            Select Case My.Settings.idioma
                Case "1"
                    Form1.Msg_temp(5, "No puede ver el resumen en mitad de una venta.", "", 2)
                Case "2"
                    Form1.Msg_temp(5, "Vous ne pouvez pas faire une fermeture quotidiens dans le milieu de la vente.", "", 2)
                Case "3"
                    Form1.Msg_temp(5, "You can not make a daily close box in the middle of a sale.", "", 2)
                Case Else
                    Form1.Msg_temp(5, "No puede  ver el resumen en mitad de una venta.", "", 2)
            End Select
        Else
            ' The parked-ticket grid is refreshed first, so the check below sees the current
            ' count.
            showgrid2()
            If listtickapar.DataGrid4.RowCount > 0 Then
                Select Case My.Settings.idioma
                    Case "1"
                        Form1.Msg_temp(5, "No puede  ver el resumen, hay TICKETS aparcados.", "", 2)
                    Case "2"
                        Form1.Msg_temp(5, "Vous ne pouvez pas realziar fermeture journalière, billets garée là.", "", 2)
                    Case "3"
                        Form1.Msg_temp(5, "You can not cash a daily close, TICKETS are parked", "", 2)
                    Case Else
                        Form1.Msg_temp(5, "No puede  ver el resumen, hay TICKETS aparcados.", "", 2)
                End Select
            Else
                ' The flag is set before the totals are computed and read again afterwards, so its
                ' value after sacar_totales_para_ver decides whether anything is stored or
                ' printed.
                realizar_Arqueo_con_tickers = True
                Form1.sacar_totales_para_ver(Nsesion.Text)
                If realizar_Arqueo_con_tickers = True And sender Is Button3 Then
                    ' The cash count is stored and printed, and the next sale opens a new session.
                    Form1.guardar_arqueo(Nsesion.Text)
                    Imprimir_arqueo()
                    Form1.abrir_sesion(Ntpv.Text)
                    ' Nsesion takes the new session number only if Form1 confirms an open session
                    ' for this terminal.
                    If Form1.tiene_sesion_Abierta(Ntpv.Text) = True Then Nsesion.Text = Form1.n_d_sesion
                ElseIf realizar_Arqueo_con_tickers = True Then
                    Imprimir_arqueo_ver()
                End If


                ' Unless ide_cama is "1", the seller must identify again through the data-entry
                ' dialog. With "1", the seller is taken from Form1's logged-in user.
                If Not ide_cama.Text = "1" Then
                    Select Case My.Settings.idioma
                        Case "1"
                            entrdat.Label1.Text = "IDENTIFICACION DE VENDEDOR - Pase la Tarjeta o teclee su numero"
                        Case "2"
                            entrdat.Label1.Text = "Vendor ID - glisser la carte ou clé de votre numéro"
                        Case "3"
                            entrdat.Label1.Text = "Vendor ID - swipe the card or key in your number"
                        Case Else
                            entrdat.Label1.Text = "IDENTIFICACION DE VENDEDOR - Pase la Tarjeta o teclee su numero"
                    End Select
                    entrdat.entdatos(nt, Me, 1)
                Else
                    codcam.Text = Form1.ID_Usuario
                    Select Case My.Settings.idioma
                        Case "1"
                            Nvend.Text = Form1.N_usuario
                            N_usuario = Form1.N_usuario
                        Case "2"
                            Nvend.Text = Form1.N_usuario
                            N_usuario = Form1.N_usuario
                        Case "3"
                            Nvend.Text = Form1.N_usuario
                            N_usuario = Form1.N_usuario
                        Case Else
                            Nvend.Text = Form1.N_usuario
                            N_usuario = Form1.N_usuario
                    End Select

                End If

            End If

        End If
    End Sub

    Private Sub Button33_Click(sender As Object, e As EventArgs) Handles Button33.Click
        ' The attendance form's date fields are set to today and its timer enabled before it
        ' checks the day and shows itself.
        ASISTENCIAS.Timer1.Enabled = True
        ASISTENCIAS.ano = Now.Year.ToString
        ASISTENCIAS.mes = Now.Month.ToString
        ASISTENCIAS.dia = Now.Day.ToString
        ASISTENCIAS.comprobar_dia(Now.Year.ToString, Now.Month.ToString, Now.Day.ToString)
        ASISTENCIAS.MOSTRAR()
    End Sub

    Private Sub Button67_Click(sender As Object, e As EventArgs) Handles Button67.Click, Button9.Click
        ' Top-ups (Button9 "Recargar", Button67 "Recarga Gratuita") are refused while the ticket has lines.
        If DataGridView1.RowCount > 0 Then
            Select Case My.Settings.idioma
                Case "1"
                    Form1.Msg_temp(5, "No puede recargar en mitad de una venta", "", 2)
                Case "2"
                    Form1.Msg_temp(5, "Vous ne pouvez pas recharger au milieu d'une vente", "", 2)
                Case "3"
                    Form1.Msg_temp(5, "Can not recharge in the middle of a sale", "", 2)
                Case Else
                    Form1.Msg_temp(5, "No puede recargar en mitad de una venta", "", 2)
            End Select
        Else
            ' tipo_rec is set before tiporec opens, so the dialog sees the "gratuita" or normal mode.
            Form1.tipo_rec = If(sender Is Button9, "normal", "gratuita")
            tiporec.ShowDialog()
        End If
    End Sub

    Private Sub ndto_Click(sender As Object, e As EventArgs) Handles ndto.Click

    End Sub

    Private Sub Button68_Click(sender As Object, e As EventArgs)

    End Sub


    ''' <summary>
    ''' Puts the command in the options form's message box and sends it, then returns the first
    ''' non-empty reply left in opciones.los_datos.
    ''' </summary>
    Public Function Enviar_comando_con_respuesta_cas_cube(comando As String) As String
        opciones.txtMensaje.Text = comando
        opciones.enviar_mensaje()
        Dim respuesta_cascube As String
        ' respuesta_cascube starts as Nothing, which equals "" in VB, so the loop is entered. It
        ' pumps UI messages with DoEvents until a reply appears, and it ends only then.
        While respuesta_cascube = ""
            Application.DoEvents()
            Refresh()
            If Not opciones.los_datos = "" Then
                respuesta_cascube = opciones.los_datos
            End If
        End While
        ' The reply buffer is cleared so the next call waits for a fresh answer instead of reading
        ' this one again.
        opciones.los_datos = ""
        Return respuesta_cascube
    End Function
    Private Sub TextBox5_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox5.KeyPress
        ' Every typed character is replaced, so keystrokes do not edit this box and its text
        ' changes only from code.
        e.KeyChar = ""
    End Sub

    Private Sub TextBox5_TextChanged(sender As Object, e As EventArgs) Handles TextBox5.TextChanged

    End Sub

    Private Sub TextBox2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles TextBox2.KeyPress
        ' As with TextBox5, keyboard input is discarded.
        e.KeyChar = ""
    End Sub

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged

    End Sub

    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        ' "-" marks that there is no new reading. Each reading is copied into Cantidad once and
        ' then reset to "-" so it is not used twice.
        If Not opciones.Ult_lectura.Text = "-" Then
            Cantidad.Text = opciones.Ult_lectura.Text
            opciones.Ult_lectura.Text = "-"
        End If
    End Sub

    Private Sub img_cliente_Click(sender As Object, e As EventArgs) Handles img_cliente.Click
        f_ident.ShowDialog()
    End Sub
    Private Sub ncli_Click(sender As Object, e As EventArgs) Handles ncli.Click
        f_ident.ShowDialog()
    End Sub

    Private Sub Button68_Click_1(sender As Object, e As EventArgs) Handles Button68.Click
        ' The default VAT setting is used here as the list index of the combo box before the
        ' free-line dialog opens.
        Añadir_lina_libre.iva.SelectedIndex = My.Settings.iva_defecto
        Añadir_lina_libre.ShowDialog()
    End Sub
End Class
