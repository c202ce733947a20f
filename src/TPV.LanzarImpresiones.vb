' Printing routines for the TPV form. Each routine creates a PrintDocument, optionally sets the
' printer name, attaches one PrintPage handler and calls Print, which raises PrintPage so that
' handler draws the page. Invoices use a two-level choice: the invoice printer type ("1" ticket,
' "2" A5, "3" A4), then Form1.dise_per ("" or "0" standard layout, "1" custom). Some handlers read
' class fields that must be filled before Print: the invoice values, el_ant_ticket and id_TPV_ant.
' After a ticket prints, a promotional voucher may be issued from the PROMO_IMPORTE table.
Imports System.Data
Imports System.Data.OleDb
Imports MySql.Data.MySqlClient

Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes the printer and type from the form's controls. For example, type "3" with dise_per "1"
    ''' attaches prt_PrintFactura_A4_per_nuevo.
    ''' </summary>
    Public Sub imprimir_Factura()
        Dim prt As New Printing.PrintDocument

        prt.PrinterSettings.PrinterName = impresora_facturas.Text

        Select Case tipo_impresora_facturas.Text
            Case "1"        '############ IMPRESORA TIKET 
                AddHandler prt.PrintPage, AddressOf prt_PrintFactura_ticket
            Case "2"        ' ############ FACTURAS
                Select Case Form1.dise_per.Text
                    Case ""
                        AddHandler prt.PrintPage, AddressOf prt_PrintFactura_A5_nuevo
                    Case "0"
                        AddHandler prt.PrintPage, AddressOf prt_PrintFactura_A5_nuevo
                    Case "1"
                        AddHandler prt.PrintPage, AddressOf prt_PrintFactura_A5_per_nuevo
                End Select

            Case "3"        ' ############ FACTURAS
                Select Case Form1.dise_per.Text
                    Case ""
                        AddHandler prt.PrintPage, AddressOf prt_PrintFactura_A4_nuevo
                    Case "0"
                        AddHandler prt.PrintPage, AddressOf prt_PrintFactura_A4_nuevo
                    Case "1"
                        AddHandler prt.PrintPage, AddressOf prt_PrintFactura_A4_per_nuevo
                End Select
        End Select
        ' A failed print is shown to the user in full and passed to Form1.gestion_de_error, and
        ' the method then returns normally. Exceptions thrown inside the page handler also reach
        ' this Catch, because Print raises PrintPage before it returns.
        Try
            prt.Print()
        Catch ex As Exception
            MsgBox(ex.ToString)
            Form1.gestion_de_error(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The dispatch matches imprimir_Factura except for A4 with the standard layout ("" or "0"),
    ''' which uses the TBAI ticket-as-invoice layout.
    ''' </summary>
    Public Sub imprimir_Ticket_como_Factura()
        Dim prt As New Printing.PrintDocument

        prt.PrinterSettings.PrinterName = impresora_facturas.Text

        Select Case tipo_impresora_facturas.Text
            Case "1"        '############ IMPRESORA TIKET 
                AddHandler prt.PrintPage, AddressOf prt_PrintFactura_ticket
            Case "2"        ' ############ FACTURAS
                Select Case Form1.dise_per.Text
                    Case ""
                        AddHandler prt.PrintPage, AddressOf prt_PrintFactura_A5_nuevo
                    Case "0"
                        AddHandler prt.PrintPage, AddressOf prt_PrintFactura_A5_nuevo
                    Case "1"
                        AddHandler prt.PrintPage, AddressOf prt_PrintFactura_A5_per_nuevo
                End Select

            Case "3"        ' ############ FACTURAS
                Select Case Form1.dise_per.Text
                    Case ""
                        AddHandler prt.PrintPage, AddressOf prt_PrintFactura_A4_nuevo_ticket_como_FRA_TBAI
                    Case "0"
                        AddHandler prt.PrintPage, AddressOf prt_PrintFactura_A4_nuevo_ticket_como_FRA_TBAI
                    Case "1"
                        AddHandler prt.PrintPage, AddressOf prt_PrintFactura_A4_per_nuevo
                End Select
        End Select
        Try
            prt.Print()
        Catch ex As Exception
            MsgBox(ex.ToString)
            Form1.gestion_de_error(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The untyped parameters are copied into class fields before Print, because the TBAI page
    ''' handler reads those fields while it draws rather than taking them as arguments.
    ''' </summary>
    Public Sub imprimir_Ticket_como_Factura_API_TBAI(ByVal arch_t, ByVal seriefactura_t, ByVal numfactura_t, ByVal importetotalfactura_t, ByVal destinatario_nif_t, ByVal destinatario_apellidosnombrerazonsocial_t,
                                                     ByVal baseimponible_t, ByVal tipoimpositivo_t, ByVal cuotaimpuesto_t, ByVal fechaexpedicionfactura_t, ByVal horaexpedicionfactura_t)
        arch = arch_t
        seriefactura = seriefactura_t
        numfactura = numfactura_t
        importetotalfactura = importetotalfactura_t
        destinatario_nif = destinatario_nif_t
        destinatario_apellidosnombrerazonsocial = destinatario_apellidosnombrerazonsocial_t
        baseimponible = baseimponible_t
        tipoimpositivo = tipoimpositivo_t
        cuotaimpuesto = cuotaimpuesto_t
        fechaexpedicionfactura = fechaexpedicionfactura_t
        horaexpedicionfactura = horaexpedicionfactura_t

        Dim prt As New Printing.PrintDocument

        ' Unlike the other invoice routines, the printer and its type come from My.Settings and
        ' not from the form controls. With tipo_impr_fact "3" and dise_per "0", the API TBAI A4
        ' layout is chosen.
        prt.PrinterSettings.PrinterName = My.Settings.impresora_facturas
        Select Case My.Settings.tipo_impr_fact
            Case "1"        '############ IMPRESORA TIKET 
                AddHandler prt.PrintPage, AddressOf prt_PrintFactura_ticket
            Case "2"        ' ############ FACTURAS
                Select Case Form1.dise_per.Text
                    Case ""
                        AddHandler prt.PrintPage, AddressOf prt_PrintFactura_A5_nuevo
                    Case "0"
                        AddHandler prt.PrintPage, AddressOf prt_PrintFactura_A5_nuevo
                    Case "1"
                        AddHandler prt.PrintPage, AddressOf prt_PrintFactura_A5_per_nuevo
                End Select

            Case "3"        ' ############ FACTURAS
                Select Case Form1.dise_per.Text
                    Case ""
                        AddHandler prt.PrintPage, AddressOf prt_PrintFactura_A4_nuevo_ticket_como_FRA_API_TBAI
                    Case "0"
                        AddHandler prt.PrintPage, AddressOf prt_PrintFactura_A4_nuevo_ticket_como_FRA_API_TBAI
                    Case "1"
                        AddHandler prt.PrintPage, AddressOf prt_PrintFactura_A4_per_nuevo
                End Select
        End Select
        Try
            prt.Print()
        Catch ex As Exception
            MsgBox(ex.ToString)
            Form1.gestion_de_error(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' The dispatch matches imprimir_Factura except that the custom design ("1") picks the _2
    ''' variants of the A5 and A4 layouts.
    ''' </summary>
    Public Sub imprimir_Factura_2()
        Dim prt As New Printing.PrintDocument

        prt.PrinterSettings.PrinterName = impresora_facturas.Text

        Select Case tipo_impresora_facturas.Text
            Case "1"        '############ IMPRESORA TIKET 
                AddHandler prt.PrintPage, AddressOf prt_PrintFactura_ticket
            Case "2"        ' ############ FACTURAS
                Select Case Form1.dise_per.Text
                    Case ""
                        AddHandler prt.PrintPage, AddressOf prt_PrintFactura_A5_nuevo
                    Case "0"
                        AddHandler prt.PrintPage, AddressOf prt_PrintFactura_A5_nuevo
                    Case "1"
                        AddHandler prt.PrintPage, AddressOf prt_PrintFactura_A5_per_nuevo_2
                End Select

            Case "3"        ' ############ FACTURAS
                Select Case Form1.dise_per.Text
                    Case ""
                        AddHandler prt.PrintPage, AddressOf prt_PrintFactura_A4_nuevo
                    Case "0"
                        AddHandler prt.PrintPage, AddressOf prt_PrintFactura_A4_nuevo
                    Case "1"
                        AddHandler prt.PrintPage, AddressOf prt_PrintFactura_A4_per_nuevo_2
                End Select
        End Select
        Try
            prt.Print()
        Catch ex As Exception
            MsgBox(ex.ToString)
            Form1.gestion_de_error(ex.ToString)
        End Try
    End Sub

    ''' <summary>
    ''' No printer name is set here, so the default printer is used. There is no Try, so print
    ''' errors reach the caller.
    ''' </summary>
    Private Sub Imprimir_arqueo()
        Dim prt As New Printing.PrintDocument
        AddHandler prt.PrintPage, AddressOf prt_PrintArqueo
        prt.Print()
    End Sub

    Private Sub Imprimir_arqueo_ver()
        Dim prt As New Printing.PrintDocument
        AddHandler prt.PrintPage, AddressOf prt_PrintArqueo_ver
        prt.Print()
    End Sub
    Private Sub Imprimir_list_CLIENTES()
        Dim prt As New Printing.PrintDocument
        AddHandler prt.PrintPage, AddressOf prt_listado_CLIENTES
        prt.Print()
    End Sub
    Public Sub Imprimir_arqueo_re()
        Dim prt As New Printing.PrintDocument
        AddHandler prt.PrintPage, AddressOf prt_PrintArqueo_re
        prt.Print()
    End Sub

    ''' <summary>
    ''' Prints the current sale on the default printer. The ticket-as-invoice branch is the only one
    ''' that switches to the invoice printer.
    ''' </summary>
    Private Sub imprimir_ticket()
        Dim i As Integer
        Dim prt As Printing.PrintDocument
        Dim el_nombre_img As String

        If My.Settings.usar_firma Then
            ' The signature image name joins the local number, the TPV number and the parts of the
            ' current time, with no separators between them.
            el_nombre_img = Nlocal.Text & Ntpv.Text & Now.Day & Now.Month & Now.Year & Now.Hour & Now.Minute & Now.Second & Now.Millisecond
            MainWindow.nombre_img = el_nombre_img & ".png"
            MainWindow.ButtonStartCancel.Text = "Start"
            MainWindow.StartCancel() 'firma
            firm.Show()
            firm.Visible = True
            ' Waits until MainWindow.firmando becomes False. DoEvents keeps the message loop
            ' running so the signature window can take input and end the wait. Printing does not
            ' start until then, and the loop does not end if the flag never clears.
            Do While MainWindow.firmando = True
                Me.Cursor = Cursors.WaitCursor
                Application.DoEvents()
            Loop
            Me.Cursor = Cursors.Default
        End If

        prt = New Printing.PrintDocument

        ' ticket_ivas chooses between plain layouts and layouts that itemise IVA.
        ' impr_ticket_separado_grupo "1" splits the lines by group in both cases.
        If Not My.Settings.ticket_ivas Then
            If (My.Settings.impr_ticket_separado_grupo = "1") Then
                AddHandler prt.PrintPage, AddressOf prt_PrintPage_por_GRUPO
            Else
                AddHandler prt.PrintPage, AddressOf prt_PrintPage
            End If

        Else
            If My.Settings.impr_ticket_separado_grupo = "1" Then
                AddHandler prt.PrintPage, AddressOf prt_PrintPage_ivas_por_GRUPOs
            Else
                '01/10/2021 no estaba , y por eso no me salia al imprimir el ticket que era una factura
                If (My.Settings.impr_tick_como_fact = "1") Then
                    ' A ticket printed as an invoice goes to the invoice printer. It uses the API
                    ' TBAI layout when usa_Ticketbai is "1", and the IVA invoice layout otherwise.
                    prt.PrinterSettings.PrinterName = impresora_facturas.Text
                    If (My.Settings.usa_Ticketbai = "1") Then

                        AddHandler prt.PrintPage, AddressOf prt_PrintFactura_A4_nuevo_ticket_como_FRA_API_TBAI

                    Else
                        AddHandler prt.PrintPage, AddressOf prt_PrintPage_ivas_fact
                    End If
                Else
                    AddHandler prt.PrintPage, AddressOf prt_PrintPage_ivas
                End If

            End If
        End If

        ' Print is called once per copy, and each call raises PrintPage again. A count of 0 prints
        ' nothing. Text that cannot be converted throws here, and no handler catches it.
        For i = 1 To Int(opciones.n_copias.Text)
            prt.Print()
        Next
        ' The voucher check runs after all copies have printed and uses the sale total as text.
        If My.Settings.esta_tpv_usa_promo_imp = "1" Then
            revision_vale_importe(total.Text)
        End If
    End Sub

    ''' <summary>
    ''' Issues at most one voucher. It uses the first PROMO_IMPORTE row, in the order the reader
    ''' returns them, whose inclusive range holds the amount. If no row matches, nothing is issued.
    ''' </summary>
    Public Sub revision_vale_importe(importe As String)
        'ESTA_TPV_USA_PROMO_IMP
        If Not Form1.dbCon Is Nothing Then
            ' The shared connection is closed first so that Open starts from a closed state. If
            ' Open fails, including when dbCon was never created, Form1.Conexion is called
            ' instead.
            Form1.dbCon.Close()
        End If

        Try
            Form1.dbCon.Open()
        Catch
            Form1.Conexion()
        End Try

        Dim importe_desde As String
        Dim importe_hasta As String
        Dim importe_Vale As String
        Dim dias_valido As String

        Dim objComm As New MySqlCommand
        objComm.Connection = Form1.dbCon
        objComm.CommandText = "SELECT * FROM PROMO_IMPORTE"

        Dim ReadCliente As IDataReader

        Try
            ' If the query fails, a temporary error message is shown and no voucher is made.
            ReadCliente = objComm.ExecuteReader
        Catch
            Form1.Msg_temp(5, "Error", "", 2)
            Exit Sub
        End Try

        Try
        While ReadCliente.Read
            importe_desde = ReadCliente.Item("importe_desde")
            importe_hasta = ReadCliente.Item("importe_hasta")
            importe_Vale = ReadCliente.Item("importe_Vale")
            dias_valido = ReadCliente.Item("dias_valido")

            ' Both ends of the range are inclusive. For example, an amount of "25" with a row from
            ' 20 to 50 matches, and so does exactly 20 or 50. CDbl parses with the current
            ' culture.
            If CDbl(importe) <= CDbl(importe_hasta) And CDbl(importe) >= CDbl(importe_desde) Then
                Vale_x_importe.importe_vale.Text = importe_Vale
                Dim hoy As DateTime = DateTime.Now
                ' dias_valido is converted to a number of days. With a value of 30, the voucher
                ' expires 30 days from now and the date is formatted as yyyy-MM-dd.
                Dim fechafin_Vale As DateTime = hoy.AddDays(dias_valido)

                ' The voucher number comes from Form1.ultvale. The form fields are filled before
                ' generar_Vale_x_importe, which reads them.
                Vale_x_importe.n_vale.Text = CStr(Form1.ultvale())
                Vale_x_importe.fechalistados2.Text = Format((fechafin_Vale), "yyyy-MM-dd")
                Vale_x_importe.generar_Vale_x_importe()
                Form1.dbCon.Close()
                ' Exit Sub inside the Try still runs the Finally block, so the reader and the
                ' connection are closed on this path as well.
                Exit Sub
            End If
        End While
        Finally
            ReadCliente.Close()
            Form1.dbCon.Close()
        End Try
        ReadCliente = Nothing


    End Sub

    ''' <summary>
    ''' Reprints the last ticket on the default printer, without error handling.
    ''' </summary>
    Public Sub imprimir_ult_tick()
        Dim prt As Printing.PrintDocument
        prt = New Printing.PrintDocument

        AddHandler prt.PrintPage, AddressOf prt_PrintPage_ult_tick
        prt.Print()
    End Sub

    Public Sub imprimir_ant_tick(ByVal id_ticket As String, ByVal id_TPV As String)
        Dim prt As Printing.PrintDocument
        prt = New Printing.PrintDocument


        ' The page handler reads el_ant_ticket and id_TPV_ant rather than parameters, so both are
        ' set before Print.
        el_ant_ticket = id_ticket
        ' An empty terminal id falls back to this terminal's own number in Ntpv.
        If id_TPV = "" Then
            id_TPV = Ntpv.Text
        End If
        id_TPV_ant = id_TPV

        ' With TicketBAI enabled, the reprint uses the layout that includes the TBAI QR.
        If My.Settings.usa_Ticketbai = "1" Then
            AddHandler prt.PrintPage, AddressOf prt_PrintPage_ant_tick_QR_Tbai

        Else
            AddHandler prt.PrintPage, AddressOf prt_PrintPage_ant_tick


        End If
        prt.Print()

        ' Print has already raised PrintPage by this point, so clearing the ticket id does not
        ' affect this reprint. id_TPV_ant keeps its value.
        el_ant_ticket = ""
    End Sub
End Class
