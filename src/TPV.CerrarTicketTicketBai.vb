' Closes the current point-of-sale ticket and prepares the form for the next sale. It first fills
' in default customer and payment values, then writes one row to the tickets table picked by
' Form1.conn. When TicketBAI is enabled, it assigns Form1's shared el_* fields and then calls
' crear_ticket_bai_xml, solo_firmar and a regional send routine. Afterwards it clears customer,
' total and payment controls, copying some of them into the "a"-prefixed controls first. It then
' keeps or opens a session, takes the next ticket number and asks for the seller.
Imports System.Drawing
Imports System.Drawing.Printing
Imports System.Windows.Forms
Imports System.Management
Imports MySql.Data.MySqlClient

Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Steps run in a fixed order: insert, TicketBAI, linking to an invoice, reset, session, next
    ''' ticket. An exception in the unguarded steps, such as ExecuteNonQuery, stops the method
    ''' before the form is reset.
    ''' </summary>
    Sub cerrar_ticket_me()
        Dim insertar As String
        Dim inserta_directo As New MySqlCommand
        Dim nomt As String

        ' An empty or "---" customer code becomes "0", so the @cliente parameter always carries a
        ' value.
        If codcli.Text = "" Or codcli.Text = "---" Then codcli.Text = "0"

        ' Idioma "1" and any unknown value use the Spanish placeholders, "2" French and "3"
        ' English. A blank or "none"/"default" customer name becomes the cash-sale name in that
        ' language.
        Select Case My.Settings.idioma
            Case "1"
                If Ncliente.Text = "" Or Ncliente.Text = "Ninguno" Or Ncliente.Text = "Por defecto" Then Ncliente.Text = "Contado"
            Case "2"
                If Ncliente.Text = "" Or Ncliente.Text = "Aucun" Or Ncliente.Text = "Par défaut" Then Ncliente.Text = "Cash"
            Case "3"
                If Ncliente.Text = "" Or Ncliente.Text = "None" Or Ncliente.Text = "Default" Then Ncliente.Text = "Cash"
            Case Else
                If Ncliente.Text = "" Or Ncliente.Text = "Ninguno" Or Ncliente.Text = "Por defecto" Then Ncliente.Text = "Contado"
        End Select

        Dim mit_Ano As String
        Dim mit_h As String
        Dim mit_m As String
        Dim mit_s As String
        Dim mit_ho As String
        Dim mit_fecha As String

        Dim ahora As Date = Now
        ' mit_Ano is the year-first form written to the tickets row, and mit_fecha the day-first
        ' form given to TicketBAI; both come from the same instant.
        mit_Ano = Format(ahora.Date, "yyyy/MM/dd")
        mit_fecha = Format(ahora.Date, "dd-MM-yyyy")

        ' Connection mode "1" writes to TICKETS and "2" to TICKETS_TEMP.
        Select Case Form1.conn.Text
            Case "1"
                nomt = "TICKETS"
            Case "2"
                nomt = "TICKETS_TEMP"
        End Select

        mit_h = ahora.Hour.ToString
        mit_m = ahora.Minute.ToString
        mit_s = ahora.Second.ToString
        ' Single-digit parts get a leading zero, so 9:05:07 becomes "09:05:07".
        If Len(mit_h) = 1 Then mit_h = "0" & mit_h
        If Len(mit_m) = 1 Then mit_m = "0" & mit_m
        If Len(mit_s) = 1 Then mit_s = "0" & mit_s
        mit_ho = mit_h & ":" & mit_m & ":" & mit_s


        ' If the payment method or operation type is blank or a single space, the esc_f_pago
        ' dialog is shown modally before the row is written. Its result is not checked.
        If formapago.Text = "" Or formapago.Text = " " Or tipooperacion.Text = "" Or tipooperacion.Text = " " Then
            esc_f_pago.ShowDialog()
        End If

        ' The shared connection is closed and reopened. If Open throws, including when dbCon is
        ' Nothing, Form1.Conexion() is called instead.
        If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()
        Try
            Form1.dbCon.Open()
        Catch
            Form1.Conexion()
        End Try

        Dim imp_fp2 As String
        Dim imp_total As String
        ' The text is compared numerically. With a second-payment amount above zero, that amount
        ' is rounded to two decimals and the total goes in unrounded. Otherwise the second amount
        ' is "0" and the total is rounded, so 10.456 becomes 10.46.
        If metalico.impfp2.Text > 0 Then
            imp_fp2 = CStr(Math.Round(CDbl(metalico.impfp2.Text), 2))
            imp_total = total.Text
        Else
            imp_fp2 = "0"
            imp_total = CStr(Math.Round(CDbl(total.Text), 2))
        End If
        insertar = "INSERT INTO " & nomt & "(serie, nombre_cliente,comedor,mesa,N_ticket,local,TPV,sesion,vendedor,cliente,f_pago,f_pago_2,fecha,hora,importe_entregado_fp1,importe_entregado_fp2,importe_devuelto,importe_total,tipo,saldo_regalo,mr,n_pedido,Importe_base_Total) values(@serie,@nombre_cliente,@comedor,@mesa,@N_ticket,@local,@TPV,@sesion,@vendedor,@cliente,@f_pago,@f_pago_2,@fecha,@hora,@importe_entregado_fp1,@importe_entregado_fp2,@importe_devuelto,@importe_total,@tipo,@saldo_regalo,@mr,@n_pedido,@Importe_base_Total)"

        inserta_directo = New MySqlCommand
        inserta_directo.CommandText = insertar
        inserta_directo.CommandType = CommandType.Text
        inserta_directo.Connection = Form1.dbCon
        ' A Nothing series is sent as an empty string.
        inserta_directo.Parameters.AddWithValue("@serie", If(SERIE_F_ID, ""))
        ' First name, a space and surname are joined and cut to their first 120 characters.
        inserta_directo.Parameters.AddWithValue("@nombre_cliente", Mid(Ncliente.Text & " " & APEL_CLI.Text, 1, 120))
        inserta_directo.Parameters.AddWithValue("@comedor", comedor.Text)
        inserta_directo.Parameters.AddWithValue("@mesa", nmesa.Text)
        inserta_directo.Parameters.AddWithValue("@N_ticket", Nticket.Text)
        inserta_directo.Parameters.AddWithValue("@local", Nlocal.Text)
        inserta_directo.Parameters.AddWithValue("@TPV", Ntpv.Text)
        inserta_directo.Parameters.AddWithValue("@sesion", Nsesion.Text)
        inserta_directo.Parameters.AddWithValue("@vendedor", codcam.Text)
        inserta_directo.Parameters.AddWithValue("@cliente", codcli.Text)
        inserta_directo.Parameters.AddWithValue("@f_pago", formapago.Text)
        inserta_directo.Parameters.AddWithValue("@f_pago_2", metalico.fp2.Text)
        inserta_directo.Parameters.AddWithValue("@fecha", mit_Ano)
        inserta_directo.Parameters.AddWithValue("@hora", mit_ho)
        inserta_directo.Parameters.AddWithValue("@importe_entregado_fp1", CStr(Math.Round(CDbl(metalico.impfp1.Text), 2)))
        inserta_directo.Parameters.AddWithValue("@importe_entregado_fp2", imp_fp2)
        ' The change-given column is always written as "0" here.
        inserta_directo.Parameters.AddWithValue("@importe_devuelto", "0")
        inserta_directo.Parameters.AddWithValue("@importe_total", imp_total)
        inserta_directo.Parameters.AddWithValue("@tipo", tipooperacion.Text)
        inserta_directo.Parameters.AddWithValue("@saldo_regalo", metalico.saldo_reg.Text)
        inserta_directo.Parameters.AddWithValue("@mr", t_mr.Text)
        inserta_directo.Parameters.AddWithValue("@n_pedido", ped_n.Text)
        inserta_directo.Parameters.AddWithValue("@Importe_base_Total", CStr(total_bases_imponibles))
        inserta_directo.ExecuteNonQuery()
        If My.Settings.usa_Ticketbai = "1" Then

            ' The recipient is left blank when ncli reads "Ninguno", "Aucun" or "None".
            If ncli.Text = "Ninguno" Or ncli.Text = "Aucun" Or ncli.Text = "None" Then
                ' Every recipient field is blanked, so the XML is built with no recipient. Both
                ' branches mark the invoice as simplified ("S").
                Form1.el_NIF_destinatario = ""
                Form1.el_codigopais_destinatario = ""
                Form1.el_IDtype_destinatario = ""
                Form1.el_id_destinatario = ""
                Form1.el_apellidosnombrerazonsocial_destinatario = ""
                Form1.el_codigopostal_destinatario = ""
                Form1.el_facturasimplificada = "S"
            Else
                ' The customer's dni_cli value fills both the NIF and the ID, with country "ES"
                ' and ID type "02". The recipient name is surname followed by first name.
                Form1.el_NIF_destinatario = dni_cli.Text
                Form1.el_codigopais_destinatario = "ES"
                Form1.el_IDtype_destinatario = "02"
                Form1.el_id_destinatario = dni_cli.Text
                Form1.el_apellidosnombrerazonsocial_destinatario = APEL_CLI.Text & " " & ncli.Text
                Form1.el_codigopostal_destinatario = ""
                Form1.el_facturasimplificada = "S"
            End If

            ' The session number serves as invoice series and the ticket number as invoice number.
            ' Session 7, ticket 123 gives the description "TICKET TPV Nº7-123".
            Form1.el_seriefactura = Nsesion.Text
            Form1.el_numfactura = Nticket.Text
            Form1.el_fechaaexpedicionfactura = mit_fecha
            Form1.el_horaexpedicionfactura = mit_ho
            Form1.el_facturasustitucionsimplificada = "N"
            Form1.el_codigo_f_r = ""
            Form1.el_tipo_f_r = ""
            Form1.el_baserectificada = 0
            Form1.el_cuotarectificada = 0
            Form1.el_cuotarecargorectificada = ""
            Form1.el_seriefactura_sus = ""
            Form1.el_numfactura_sus = ""
            Form1.el_fechaexpedicionfactura_sus = ""
            Form1.el_fechaoperacion = mit_fecha
            Form1.el_descripcionfactura = "TICKET TPV Nº" & Nsesion.Text & "-" & Nticket.Text

            ' Only the total is rounded to two decimals here. The VAT bases and quotas are passed
            ' as the fields hold them.
            Form1.el_importetotalfactura = Math.Round(CDbl(total.Text), 2)
            Form1.el_Retencionsoportada = 0
            Form1.el_baseimponibleacoste = 0

            ' Two VAT breakdown slots, both typed "S1", take their base, rate and quota from
            ' ps_iva_1/t_iva_1/cuot_iva_1 and ps_iva_2/t_iva_2/cuot_iva_2. The third slot is
            ' zeroed.
            Form1.el_claveregimenivaoptrascendencia = My.Settings.clase_Reg_iva
            Form1.el_causaexcepcion_1 = ""
            Form1.el_baseImponible_1 = 0
            Form1.el_tipoNoExento_1b = "S1"
            Form1.el_baseImponible_1b = ps_iva_1
            Form1.el_tipoImpositivo_1b = t_iva_1
            Form1.el_cuotaImpuesto_1b = cuot_iva_1
            Form1.el_tiporecargoEquivalencia_1b = 0
            Form1.el_cuotarecargoEquivalencia_1b = 0
            Form1.el_operacionEmRecargoDeEquivalenciaORegimenSimplificado_1b = "N"
            Form1.el_causa_1b = ""
            Form1.el_Importe_1b = 0
            Form1.el_causaexcepcion_2 = ""
            Form1.el_baseimponible_2 = 0
            Form1.el_tiponoexenta_2b = "S1"
            Form1.el_baseimponible_2b = ps_iva_2
            Form1.el_tipoimpositico_2b = t_iva_2
            Form1.el_cuotaimpuesto_2b = cuot_iva_2
            Form1.el_tiporecargoequivalencia_2b = 0
            Form1.el_cuotarecargoequivalencia_2b = 0
            Form1.el_operacionenrecargodeequivalenciaoregimensimplificado_2b = "N"
            Form1.el_causa_2 = ""
            Form1.el_importe_2 = 0
            Form1.el_causaexencion_3 = ""
            Form1.el_baseimponible_3 = 0
            Form1.el_tiponoexenta_3b = ""
            Form1.el_baseimponible_3b = 0
            Form1.el_tipoimpositivo_3b = 0
            Form1.el_cuotaimpuesto_3b = 0
            Form1.el_tiporecargoequivalencia_3b = 0
            Form1.el_cuotarecargoequivalencia_3b = 0
            Form1.el_operacionenrecargodeequivalenciaoregimensimplificado_3b = "N"
            Form1.el_Causa_3b = ""
            Form1.el_importe_3b = 0

            ' The previous-invoice series, number, date and signature are copied from Form1's
            ' ant_*_tbai fields before the XML is created.
            Form1.el_seriefacturaanterior = Form1.ant_serie_fact_ant_tbai
            Form1.el_numFacturaAnterior = Form1.ant_tick_fact_ant_tbai
            Form1.el_FechaExpedicionFacturaAnterior = Form1.ant_fecha_fact_ant_tbai
            Form1.el_signatureValueFirmaFacturaAnterior = Form1.ant_firma_fact_ant_tbai

            Dim Nombre_archivo_y_directorio As String
            Dim mit_len As Integer
            Dim nuevonombre As String
            Dim donde_enviar As String


            'firmar ticket
            Nombre_archivo_y_directorio = Form1.crear_ticket_bai_xml(SERIE_F_ID, Nticket.Text)
            ' The file named by crear_ticket_bai_xml is signed using the fixed pending folder.
            Form1.solo_firmar("c:\infoLANMETO\TicketBAI\pendientes\", Nombre_archivo_y_directorio)
            ' The signed name drops the last four characters of the original name and appends
            ' "_xml_signed.xml", so "T_123.xml" becomes "T_123_xml_signed.xml".
            mit_len = Len(Nombre_archivo_y_directorio)
            nuevonombre = Mid(Nombre_archivo_y_directorio, 1, mit_len - 4) & "_xml_signed.xml"
            ' The signed file name is stored against the session and ticket before any sending, so
            ' it is recorded even when nothing is sent.
            Form1.INSERTAR_NOMBRE_TICKET_BAI_TICKET(nuevonombre, Nsesion.Text, Nticket.Text)
            'enviar ticket

            If Form1.est_Asis.Text = "Activa" Then

                ' Sending happens only while est_Asis reads "Activa". hacienda_foral "2" sends to
                ' Gipuzkoa and "3" to Araba. "1" and any other value send nothing.
                donde_enviar = My.Settings.hacienda_foral
                Select Case donde_enviar
                    Case "1"
                    Case "2"
                        Form1.enviar_ticketbai_gipuzkoa(nuevonombre, Nticket.Text, Nsesion.Text)
                    Case "3"
                        Form1.enviar_ticketbai_araba(nuevonombre, Nticket.Text, Nsesion.Text)
                End Select
            Else
                ' Without an active assistance status, the user is told that the sales were not
                ' sent; the signed file stays as created.
                MsgBox("Atencion compruebe que tiene la asistencia técnica y actualizaciones al dia para poder enviar las ventas a TicketBAI / BATUZ" & vbNewLine & "No se enviaron las ventas a TicketBAI/BATUZ")
            End If
        End If

        ' Customer fields are cleared here, and ncli/Ncliente are set again below in the active
        ' language.
        ncli.Text = "Ninguno"
        APEL_CLI.Text = ""
        DIRECC_CLI.Text = ""
        dni_cli.Text = ""

        ' A failed signature update is reported in a message box. The inner Try discards any error
        ' raised while showing that message.
        If My.Settings.usar_firma = True Then
            Try
                Form1.UPDATE_firma(Nticket.Text, MainWindow.nombre_img)
            Catch ex As Exception
                Try
                    MsgBox("Error imprimiendo firma:" & ex.ToString & " - c:\infodTPV2\firmas\" & MainWindow.nombre_img)
                Catch

                End Try

            End Try
        End If

        ' When Form1.ex_Fact returns -1 for this ticket number, the ticket is attached to an
        ' invoice and that invoice takes this ticket's payment method. Any exception there is
        ' ignored.
        If Form1.ex_Fact(Nticket.Text) = -1 Then
            Try
                ' The ticket, now stored, is marked as invoiced by its invoice.
                alta_FACTURAS_A_CLIENTES_TPV.proviene_De.Text = Nticket.Text
                alta_FACTURAS_A_CLIENTES_TPV.asignar_TICKETS_a_Factura()
                Form1.Modificar_F_pago_Factura(alta_FACTURAS_A_CLIENTES_TPV.n_fact.Text, formapago.Text)
            Catch
            End Try
        End If

        img_cliente.Image = Nothing

        Select Case My.Settings.idioma
            Case "1"
                ncli.Text = "Ninguno"
                Ncliente.Text = "Ninguno"
                la_tarifa_puntual.Text = "Tarifa Puntual"
            Case "2"
                ncli.Text = "Aucun"
                Ncliente.Text = "Aucun"
                la_tarifa_puntual.Text = "Tarifs occasionnel"
            Case "3"
                ncli.Text = "None"
                Ncliente.Text = "None"
                la_tarifa_puntual.Text = "Puntual Price"
            Case Else
                ncli.Text = "Ninguno"
                Ncliente.Text = "Ninguno"
                la_tarifa_puntual.Text = "Tarifa Puntual"
        End Select

        ' The previous-sale controls are filled before their sources are zeroed. ascli gets the
        ' sum of scli and scli_reg. ancli gets ncli, which already holds the language's "none"
        ' value.
        ascli.Text = CDbl(scli.Text) + CDbl(scli_reg.Text)
        scli.Text = "0,00"
        scli_reg.Text = "0,00"
        atotal.Text = total.Text
        total.Text = "0,00"
        ' The secondary display mirrors the zeroed total.
        display_Secundario.total.Text = total.Text
        ancli.Text = ncli.Text
        npda.Text = "0"
        andto.Text = ndto.Text
        nmesa.Text = "0"
        comedor.Text = "0"
        ndto.Text = "0"
        anpto.Text = n_punt.Text
        npto.Text = "0"
        punto_ob.Text = "0"
        n_punt.Text = "0"
        If My.Settings.usar_skin_hostal = True Then
            hostal_inicio.reset_datos()
            hostal_inicio.Panel2.Visible = False
            hostal_inicio.Panel1.Enabled = True
        End If
        descuento_aplicado = False
        codcli.Text = "0"
        tarifa_puntual = ""
        t_mr.Text = ""
        metalico.impfp1.Text = "0"
        metalico.impfp2.Text = "0"
        d_t.Text = "0"
        metalico.saldo_reg.Text = "0"
        ' The change display takes the negative of metalico.impp before impp is reset below, so
        ' "2,50" shows as -2.5.
        vueltas.Text = -metalico.impp.Text
        Form1.dbCon.Close()

        ' An open session for this terminal supplies Nsesion. Otherwise one is opened and checked
        ' again; if it is still not open, Nsesion keeps its old value.
        If Form1.tiene_sesion_Abierta(Ntpv.Text) = True Then
            Nsesion.Text = Form1.n_d_sesion
        Else
            Form1.abrir_sesion(Ntpv.Text)
            If Form1.tiene_sesion_Abierta(Ntpv.Text) = True Then Nsesion.Text = Form1.n_d_sesion
        End If
        metalico.impp.Text = "0,00"
        APEL_CLI.Text = ""
        dni_cli.Text = ""
        DIRECC_CLI.Text = ""
        Ncliente.Text = ""
        pre_exce.Text = ""
        ' The next ticket number is read only after this ticket's row has been inserted.
        Nticket.Text = Form1.ultticket()
        GroupBox1.Visible = True

        ' Unless ide_cama is "1", the seller must identify again through entrdat, with a prompt in
        ' the active language. Otherwise the logged-in Form1 user becomes the seller without a
        ' prompt.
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
            ' With cod_bar_s set to "1", the barcode reader dialog opens modally for the next
            ' sale.
            If cod_bar_s.Text = "1" Then
                LECT_COD_BARRAS.TextBox1.Focus()
                LECT_COD_BARRAS.ShowDialog()
            End If
        End If
    End Sub

End Class
