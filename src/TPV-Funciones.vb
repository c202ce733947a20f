' Closes a point-of-sale sale. It stores the ticket row in MySQL and, when enabled, builds, signs,
' records and submits a TicketBAI receipt. It then links any pending invoice and clears the form
' for the next sale. The single method on the partial TPV form reads its own controls and the
' payment form metalico, and writes shared state held on Form1 (the connection, the el_* receipt
' fields, the session and last-ticket values) before calling Form1's XML, signing and sending
' routines. The el_* fields must be set before crear_ticket_bai_xml runs, and ticket, session and
' total values are read before the reset blanks them.
Imports MySql.Data.MySqlClient
Imports System.globalization
Imports System.Xml
Imports System.Security.Cryptography.X509Certificates
Imports System.Security.Cryptography
Imports System.Management
Imports System.Security.Cryptography.Pkcs
Imports DirectShowLib
Imports LANMETO.pc.printticket


Partial Public Class TPV
    Inherits Form

    ''' <summary>
    ''' Order matters: the insert and the TicketBAI receipt use the sale's current control values,
    ''' then the controls are reset, a session is ensured, the next ticket number is loaded and
    ''' finally the seller is identified again for the next sale.
    ''' </summary>
    Public Sub cerrar_ticket_hu()

        Dim sql3 As String
        Dim cbCommand As New MySqlCommand

        'FECHA AÑO/MES/DIA
        Dim FECHA As String
        'FECHA DIA/MES/AÑO
        Dim FECHA_TRA As String

        ' A blank or "---" client code is stored as client 0.
        If codcli.Text = "" Or codcli.Text = "---" Then codcli.Text = "0"
        ' An empty client name or the active language's "none"/"default" placeholder is replaced
        ' by that language's cash-sale label before it is stored; unknown language settings use
        ' the Spanish labels.
        If My.Settings.idioma = "1" Then
            If Ncliente.Text = "" Or Ncliente.Text = "Ninguno" Or Ncliente.Text = "Por defecto" Then Ncliente.Text = "Contado"
        ElseIf My.Settings.idioma = "2" Then
            If Ncliente.Text = "" Or Ncliente.Text = "Aucun" Or Ncliente.Text = "Par défaut" Then Ncliente.Text = "Cash"
        ElseIf My.Settings.idioma = "3" Then
            If Ncliente.Text = "" Or Ncliente.Text = "None" Or Ncliente.Text = "Default" Then Ncliente.Text = "Cash"
        Else
            If Ncliente.Text = "" Or Ncliente.Text = "Ninguno" Or Ncliente.Text = "Por defecto" Then Ncliente.Text = "Contado"
        End If

        ' FECHA is year-first ("yyyy/MM/dd") for the fecha column; FECHA_TRA is day-first
        ' ("dd-MM-yyyy") for the TicketBAI issue and operation dates.
        FECHA = Format(Now.Date, "yyyy/MM/dd")
        FECHA_TRA = Format(Now.Date, "dd-MM-yyyy")
        Dim Nombre_Tabla As String

        ' Connection mode "1" writes to TICKETS and mode "2" to TICKETS_TEMP.
        Select Case Form1.conn.Text
            Case "1"
                Nombre_Tabla = "TICKETS"
            Case "2"
                Nombre_Tabla = "TICKETS_TEMP"
        End Select

        Dim horas As String
        Dim minutos As String
        Dim segundos As String
        Dim horas_minutos_segund As String

        horas = Now.Hour.ToString
        minutos = Now.Minute.ToString
        segundos = Now.Second.ToString

        ' Each part is zero-padded to two digits, so 9:5:7 becomes "09:05:07"; the same string is
        ' used for the hora column and the TicketBAI issue time.
        If Len(horas) = 1 Then horas = "0" & horas
        If Len(minutos) = 1 Then minutos = "0" & minutos
        If Len(segundos) = 1 Then segundos = "0" & segundos
        horas_minutos_segund = horas & ":" & minutos & ":" & segundos

        ' The shared connection is closed and reopened so the insert runs on a freshly opened
        ' connection; if Open throws, Form1.Conexion is called instead.
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open()


        Catch
            Form1.Conexion()
        End Try
        ' With no payment method chosen, the modal dialog is shown so one can be picked before the
        ' row is written.
        If formapago.Text = "" Then esc_f_pago.ShowDialog()

        'APUNTAMOS EL TICKET
        If metalico.impfp2.Text > 0 Then
            ' With a second payment amount, both delivered amounts come from parameters; otherwise
            ' the second amount is the literal '0'. The returned-change column is '0' in both
            ' statements.
            sql3 = "INSERT INTO " & Nombre_Tabla & "(serie,nombre_cliente,comedor,mesa,N_ticket,local,TPV,sesion,vendedor,cliente,f_pago,f_pago_2,fecha,hora,importe_entregado_fp1,importe_entregado_fp2,importe_devuelto,importe_total,tipo,saldo_regalo,mr,n_pedido) values(@serie,@nombre_cliente,@comedor,@mesa,@n_ticket,@local,@tpv,@sesion,@vendedor,@cliente,@f_pago,@f_pago_2,@fecha,@hora,@imp_fp1,@imp_fp2,'0',@importe_total,@tipo,@saldo_regalo,@mr,@n_pedido)"
        Else
            sql3 = "INSERT INTO " & Nombre_Tabla & "(serie,nombre_cliente,comedor,mesa,N_ticket,local,TPV,sesion,vendedor,cliente,f_pago,f_pago_2,fecha,hora,importe_entregado_fp1,importe_entregado_fp2,importe_devuelto,importe_total,tipo,saldo_regalo,mr,n_pedido) values(@serie,@nombre_cliente,@comedor,@mesa,@n_ticket,@local,@tpv,@sesion,@vendedor,@cliente,@f_pago,@f_pago_2,@fecha,@hora,@imp_fp1,'0','0',@importe_total,@tipo,@saldo_regalo,@mr,@n_pedido)"
        End If

        cbCommand = New MySqlCommand
        cbCommand.Parameters.AddWithValue("@serie", SERIE_F_ID)
        ' Client name and surname are joined and cut to the first 120 characters.
        cbCommand.Parameters.AddWithValue("@nombre_cliente", Mid(Ncliente.Text & " " & APEL_CLI.Text, 1, 120))
        cbCommand.Parameters.AddWithValue("@comedor", comedor.Text)
        cbCommand.Parameters.AddWithValue("@mesa", nmesa.Text)
        cbCommand.Parameters.AddWithValue("@n_ticket", Nticket.Text)
        cbCommand.Parameters.AddWithValue("@local", Nlocal.Text)
        cbCommand.Parameters.AddWithValue("@tpv", Ntpv.Text)
        cbCommand.Parameters.AddWithValue("@sesion", Nsesion.Text)
        cbCommand.Parameters.AddWithValue("@vendedor", codcam.Text)
        cbCommand.Parameters.AddWithValue("@cliente", codcli.Text)
        cbCommand.Parameters.AddWithValue("@f_pago", formapago.Text)
        cbCommand.Parameters.AddWithValue("@f_pago_2", metalico.fp2.Text)
        cbCommand.Parameters.AddWithValue("@fecha", FECHA)
        cbCommand.Parameters.AddWithValue("@hora", horas_minutos_segund)
        ' Amounts are parsed with the current culture, rounded to two decimals and turned back to
        ' text, e.g. "10,456" becomes "10,46" under a comma-decimal culture.
        cbCommand.Parameters.AddWithValue("@imp_fp1", CStr(Math.Round(CDbl(metalico.impfp1.Text), 2)))
        ' @imp_fp2 is only added in the same case where the first statement references it.
        If metalico.impfp2.Text > 0 Then
            ' The stored second amount adds impp to impfp2, e.g. 5 + 2,5 gives "7,5".
            cbCommand.Parameters.AddWithValue("@imp_fp2", CStr(Math.Round(CDbl(metalico.impfp2.Text) + CDbl(metalico.impp.Text), 2)))
        End If
        cbCommand.Parameters.AddWithValue("@importe_total", CStr(Math.Round(CDbl(total.Text), 2)))
        cbCommand.Parameters.AddWithValue("@tipo", tipooperacion.Text)
        cbCommand.Parameters.AddWithValue("@saldo_regalo", CStr(saldo_regalo_venta))
        cbCommand.Parameters.AddWithValue("@mr", t_mr.Text)
        cbCommand.Parameters.AddWithValue("@n_pedido", ped_n.Text)

        cbCommand.CommandText = sql3
        cbCommand.CommandType = CommandType.Text
        cbCommand.Connection = Form1.dbCon
        cbCommand.ExecuteNonQuery()


        ' The TicketBAI path fills Form1's el_* fields, which crear_ticket_bai_xml reads when
        ' building the receipt XML.
        If My.Settings.usa_Ticketbai = "1" Then
            ' The recipient is left blank only when ncli reads "Ninguno", "Aucun" or "None". Any other text sends
            ' dni_cli as the NIF with country ES and ID type 02. Both branches keep the receipt
            ' simplified ("S").
            If ncli.Text = "Ninguno" Or ncli.Text = "Aucun" Or ncli.Text = "None" Then
                Form1.el_NIF_destinatario = "" 'FD
                Form1.el_codigopais_destinatario = "" 'FD
                Form1.el_IDtype_destinatario = "" 'FD
                Form1.el_id_destinatario = "" 'FD
                Form1.el_apellidosnombrerazonsocial_destinatario = "" 'FD
                Form1.el_codigopostal_destinatario = "" 'FD
                Form1.el_facturasimplificada = "S" 'FD

            Else
                Form1.el_NIF_destinatario = dni_cli.Text 'FD
                Form1.el_codigopais_destinatario = "ES" 'FD
                Form1.el_IDtype_destinatario = "02" 'FD
                Form1.el_id_destinatario = dni_cli.Text 'FD
                Form1.el_apellidosnombrerazonsocial_destinatario = APEL_CLI.Text & " " & ncli.Text 'FD
                Form1.el_codigopostal_destinatario = "" 'FD
                Form1.el_facturasimplificada = "S" 'FD
            End If
            ' The receipt series is the session number and its number is the ticket number; the
            ' receipt is marked as not a substitution, and the rectification and substitution
            ' fields are cleared.
            Form1.el_seriefactura = Nsesion.Text 'FD
            Form1.el_numfactura = Nticket.Text 'FD
            Form1.el_fechaaexpedicionfactura = FECHA_TRA 'FD
            Form1.el_horaexpedicionfactura = horas_minutos_segund
            Form1.el_facturasustitucionsimplificada = "N" 'FD
            Form1.el_codigo_f_r = "" 'FD tipo_factura_rectificada
            Form1.el_tipo_f_r = "" 'FR tipo_factura_rectificada
            Form1.el_baserectificada = 0.0 'FR datos_factura_rectificada
            Form1.el_cuotarectificada = 0.0 'FR datos_factura_rectificada
            Form1.el_cuotarecargorectificada = "" 'FR datos_factura_rectificada
            Form1.el_seriefactura_sus = "" 'FR datos_factura_sustituida
            Form1.el_numfactura_sus = "" 'FR datos_factura_sustituida
            Form1.el_fechaexpedicionfactura_sus = "" 'FR datos_factura_sustituida

            'datos_factura
            Form1.el_fechaoperacion = FECHA_TRA
            ' With session 12 and ticket 345, the description becomes "TICKET TPV Nº12-345".
            Form1.el_descripcionfactura = "TICKET TPV Nº" & Nsesion.Text & "-" & Nticket.Text
            Form1.el_importetotalfactura = Math.Round(CDbl(total.Text), 2)
            Form1.el_Retencionsoportada = 0.0
            Form1.el_baseimponibleacoste = 0.0

            ' The VAT regime key comes straight from the settings.
            Form1.el_claveregimenivaoptrascendencia = My.Settings.clase_Reg_iva

            'detalle_iva

            '1
            Form1.el_causaexcepcion_1 = ""
            Form1.el_baseImponible_1 = 0.0
            '1b
            Form1.el_tipoNoExento_1b = "S1"
            Form1.el_baseImponible_1b = ps_iva_1
            Form1.el_tipoImpositivo_1b = t_iva_1
            Form1.el_cuotaImpuesto_1b = cuot_iva_1
            Form1.el_tiporecargoEquivalencia_1b = 0.0
            Form1.el_cuotarecargoEquivalencia_1b = 0.0
            Form1.el_operacionEmRecargoDeEquivalenciaORegimenSimplificado_1b = "N"
            Form1.el_causa_1b = ""
            Form1.el_Importe_1b = 0.0

            '2
            Form1.el_causaexcepcion_2 = ""
            Form1.el_baseimponible_2 = 0.0
            '2b
            Form1.el_tiponoexenta_2b = "S1"
            Form1.el_baseimponible_2b = ps_iva_2
            Form1.el_tipoimpositico_2b = t_iva_2
            Form1.el_cuotaimpuesto_2b = cuot_iva_2
            Form1.el_tiporecargoequivalencia_2b = 0.0
            Form1.el_cuotarecargoequivalencia_2b = 0.0
            Form1.el_operacionenrecargodeequivalenciaoregimensimplificado_2b = "N"
            Form1.el_causa_2 = ""
            Form1.el_importe_2 = 0.0

            '3
            Form1.el_causaexencion_3 = ""
            Form1.el_baseimponible_3 = 0.0
            '3b
            Form1.el_tiponoexenta_3b = ""
            Form1.el_baseimponible_3b = 0.0
            Form1.el_tipoimpositivo_3b = 0.0
            Form1.el_cuotaimpuesto_3b = 0.0
            Form1.el_tiporecargoequivalencia_3b = 0
            Form1.el_cuotarecargoequivalencia_3b = 0.0
            Form1.el_operacionenrecargodeequivalenciaoregimensimplificado_3b = "N"
            Form1.el_Causa_3b = ""
            Form1.el_importe_3b = 0.0

            'datos de la factura anterior (se usa solo para bizkaia en el caso de que la factua original libere el cef)
            Form1.el_seriefacturaanterior = Form1.ant_serie_fact_ant_tbai
            Form1.el_numFacturaAnterior = Form1.ant_tick_fact_ant_tbai
            Form1.el_FechaExpedicionFacturaAnterior = Form1.ant_fecha_fact_ant_tbai
            Form1.el_signatureValueFirmaFacturaAnterior = Form1.ant_firma_fact_ant_tbai

            'PASO 1 generar xml del ticket
            ' lo generamos y ponemos aqui su nombre para que luego pueda ser firmado
            'aqui guardamos el nombre para luego firmarlo

            Dim nombre_f_ex As String

            ' The generated file name is returned so the same file can be signed from the pending
            ' folder.
            nombre_f_ex = Form1.crear_ticket_bai_xml(SERIE_F_ID, Nticket.Text)

            'PASO 2 firmar el xml del ticket
            Form1.solo_firmar("c:\infoLANMETO\TicketBAI\pendientes\", nombre_f_ex)

            'AL DEVOLVER EL NOMBRE GENERAMOS EL SIGNED
            Dim tamPos As Integer
            tamPos = Len(nombre_f_ex)
            Dim nombre_f_ex_1 As String
            Dim nombre_f_ex_2 As String

            ' The last four characters (the extension) are dropped and "_xml_signed.xml" appended,
            ' so "T123.xml" yields "T123_xml_signed.xml".
            nombre_f_ex_1 = Mid(nombre_f_ex, 1, tamPos - 4)
            nombre_f_ex_2 = nombre_f_ex_1 & "_xml_signed.xml"

            'PASO 3 guardar en la bbdd el nombre del ficheros
            Form1.INSERTAR_NOMBRE_TICKET_BAI_TICKET(nombre_f_ex_2, Nsesion.Text, Nticket.Text)

            'PASO 4 Enviar ticket a hacienda
            If Form1.est_Asis.Text = "Activa" Then

                Select Case My.Settings.hacienda_foral
                    Case "1"

                    Case "2"
                        'aqui llamamos para enviar el ticket en gipuzkoa
                        Form1.enviar_ticketbai_gipuzkoa(nombre_f_ex_2, Nticket.Text, Nsesion.Text)

                    Case "3"
                        'aqui llamamos para enviar el ticket en araba
                        Form1.enviar_ticketbai_araba(nombre_f_ex_2, Nticket.Text, Nsesion.Text)

                End Select

            Else

                ' Without active assistance only a warning is shown; the signed file name stays
                ' recorded but nothing is sent.
                MsgBox("Atencion compruebe que tiene la asistencia técnica y actualizaciones al dia para poder enviar las ventas a TicketBAI / BATUZ" & vbNewLine & "No se enviaron las ventas a TicketBAI/BATUZ")

            End If


        End If

        ' Errors while linking the signature image are shown in a message, and a failure of that
        ' message itself is swallowed.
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

        ' When ex_Fact returns -1 for this ticket, the tickets are assigned to the invoice and the
        ' invoice's payment method is set; any error there is ignored.
        If Form1.ex_Fact(Nticket.Text) = -1 Then
            Try
                ' The ticket, now stored, is marked as invoiced by its invoice.
                alta_FACTURAS_A_CLIENTES_TPV.proviene_De.Text = Nticket.Text
                alta_FACTURAS_A_CLIENTES_TPV.asignar_TICKETS_a_Factura()
                Form1.Modificar_F_pago_Factura(alta_FACTURAS_A_CLIENTES_TPV.n_fact.Text, formapago.Text)
            Catch

            End Try
        End If

        ' The finished sale's values are copied into the a* fields before reset, so the display
        ' can still show them; client balances "3,00" and "1,50" give ascli 4,5.
        ascli.Text = CDbl(scli.Text) + CDbl(scli_reg.Text)
        scli.Text = "0,00"
        scli_reg.Text = "0,00"
        atotal.Text = total.Text

        ' Totals are reset as "0,00" text and mirrored to the secondary display.
        total.Text = "0,00"
        display_Secundario.total.Text = total.Text

        ancli.Text = ncli.Text
        img_cliente.Image = Nothing 'logotipo
        ' Client names are reset to the language's "none" placeholder, which is what the TicketBAI
        ' branch compares ncli against on the next sale.
        If My.Settings.idioma = "1" Then
            ncli.Text = "Ninguno"
            Ncliente.Text = "Ninguno"
            la_tarifa_puntual.Text = "Tarifa Puntual"
        ElseIf My.Settings.idioma = "2" Then
            ncli.Text = "Aucun"
            Ncliente.Text = "Aucun"
            la_tarifa_puntual.Text = "Tarifs occasionnel"
        ElseIf My.Settings.idioma = "3" Then
            ncli.Text = "None"
            Ncliente.Text = "None"
            la_tarifa_puntual.Text = "Puntual Price"
        Else
            ncli.Text = "Ninguno"
            Ncliente.Text = "Ninguno"
            la_tarifa_puntual.Text = "Tarifa Puntual"
        End If
        ' Discount, table, dining room, points, payment amounts, reference and special price are
        ' cleared for the next sale.
        descuento_aplicado = False
        andto.Text = ndto.Text
        nmesa.Text = "0"
        comedor.Text = "0"
        ndto.Text = "0"

        anpto.Text = n_punt.Text
        npto.Text = "0"
        punto_ob.Text = "0"
        npda.Text = "0"
        n_punt.Text = "0"
        t_mr.Text = ""

        codcli.Text = "0"
        metalico.impfp1.Text = "0"
        metalico.impfp2.Text = "0"
        metalico.impe.Text = "0"
        metalico.saldo_reg.Text = "0"

        tarifa_puntual = ""

        t_mr.Text = ""

        pre_exce.Text = ""
        ' The shared connection is closed after all database work for this ticket.
        Form1.dbCon.Close()

        ' With the hostel skin on, its start screen is reset and its first panel re-enabled.
        If My.Settings.usar_skin_hostal = True Then
            hostal_inicio.reset_datos()
            hostal_inicio.Panel2.Visible = False
            hostal_inicio.Panel1.Enabled = True

        End If
        d_t.Text = "0"
        ' An open session for this terminal is reused; otherwise one is opened and its number
        ' taken, and if it still reports none, Nsesion keeps its previous value.
        If Form1.tiene_sesion_Abierta(Ntpv.Text) = True Then
            Nsesion.Text = Form1.n_d_sesion
        Else
            Form1.abrir_sesion(Ntpv.Text)
            If Form1.tiene_sesion_Abierta(Ntpv.Text) = True Then
                Nsesion.Text = Form1.n_d_sesion
            End If
        End If

        vueltas.Text = "0"

        APEL_CLI.Text = ""
        dni_cli.Text = ""
        DIRECC_CLI.Text = ""
        Ncliente.Text = ""

        ' The next ticket number is taken from Form1.ultticket.
        Nticket.Text = Form1.ultticket

        GroupBox1.Visible = True
        ' The customer display shows the last total: for Spanish or unknown language settings,
        ' display type "0" writes a text line and type "1" switches panels; French and English
        ' always write the text line.
        If My.Settings.idioma = "1" Then
            If My.Settings.usar_display = "1" Then
                Select Case My.Settings.tipo_display_secundario
                    Case "0"
                        Form1.escribir_lineas_total("   IMPORTE  TOTAL   ", atotal.Text)
                    Case "1"
                        display_Secundario.Panel_reposo.Visible = False
                        display_Secundario.Panel_venta.Visible = True
                End Select
            End If
        ElseIf My.Settings.idioma = "2" Then
            If My.Settings.usar_display = "1" Then
                Form1.escribir_lineas_total("    MONTANT TOTAL   ", atotal.Text)
            End If
        ElseIf My.Settings.idioma = "3" Then
            If My.Settings.usar_display = "1" Then
                Form1.escribir_lineas_total("        TOTAL       ", atotal.Text)
            End If
        Else
            If My.Settings.usar_display = "1" Then
                Select Case My.Settings.tipo_display_secundario
                    Case "0"
                        Form1.escribir_lineas_total("   IMPORTE  TOTAL   ", atotal.Text)
                    Case "1"
                        display_Secundario.Panel_reposo.Visible = False
                        display_Secundario.Panel_venta.Visible = True
                End Select
            End If
        End If
        ' Unless ide_cama is "1", the seller must identify again through entrdat; otherwise the
        ' logged-in user becomes the seller, with the same assignment in every language.
        If ide_cama.Text <> "1" Then
            If My.Settings.idioma = "1" Then
                entrdat.Label1.Text = "IDENTIFICACION DE VENDEDOR - Pase la Tarjeta o teclee su numero"
            ElseIf My.Settings.idioma = "2" Then
                entrdat.Label1.Text = "Vendor ID - glisser la carte ou clé de votre numéro"
            ElseIf My.Settings.idioma = "3" Then
                entrdat.Label1.Text = "Vendor ID - swipe the card or key in your number"
            Else
                entrdat.Label1.Text = "IDENTIFICACION DE VENDEDOR - Pase la Tarjeta o teclee su numero"
            End If
            entrdat.entdatos(nt, Me, 1)

        Else
            codcam.Text = Form1.ID_Usuario
            If My.Settings.idioma = "1" Then
                Nvend.Text = Form1.N_usuario
                N_usuario = Form1.N_usuario

            ElseIf My.Settings.idioma = "2" Then
                Nvend.Text = Form1.N_usuario
                N_usuario = Form1.N_usuario
            ElseIf My.Settings.idioma = "3" Then
                Nvend.Text = Form1.N_usuario
                N_usuario = Form1.N_usuario
            Else
                Nvend.Text = Form1.N_usuario
                N_usuario = Form1.N_usuario
            End If
            ' When cod_bar_s is "1", the barcode reader dialog opens, focused on its input, ready
            ' for the next sale.
            If cod_bar_s.Text = "1" Then
                LECT_COD_BARRAS.TextBox1.Focus()
                LECT_COD_BARRAS.ShowDialog()
            End If


        End If

    End Sub
End Class
