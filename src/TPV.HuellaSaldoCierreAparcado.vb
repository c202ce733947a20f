' Settles a sale against a customer's loyalty balances and closes the ticket on the TPV form. It
' checks the normal and gift balances against the ticket total, applies the customer discount
' once, and charges the balances in the CLIENTES table before handing off to the ticket-closing
' routines. finalizar_pago_huella is the entry point. When the balances cover the total it calls
' actualizar_saldo and then cerrar_ticket_hu; otherwise it prepares the metalico dialog so the
' shortfall can be paid another way. cerrar_ticket_apar writes the sale and a TICKETS_APAR row,
' then resets the form's shared fields, tax accumulators and session for the next ticket, and
' every database step closes and reopens the shared Form1.dbCon around its command.
Imports System.Security.Cryptography
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports System.Data.SqlClient
Imports PdfSharp
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Imports System.Runtime.InteropServices
Imports System.Management
Imports DirectShowLib
Imports System.Media

Partial Public Class TPV
    Inherits System.Windows.Forms.Form

#Region "INSERTAR HUELLA"
    ''' <summary>
    ''' Reads a fingerprint through NSDK.NDSK_GetHuella and passes the returned string to
    ''' Form1.UserIdentify, keeping the answer in the local ID.
    ''' </summary>
    Public Sub ident_huella()

        Dim ID As String

        Dim huella As String = NSDK.NDSK_GetHuella()


        ID = Form1.UserIdentify(huella)


    End Sub

#End Region
#Region "VARIOS"
    ''' <summary>
    ''' Settles the current ticket against the customer's balances, running comprobar_TIPO_CLIENTE
    ''' first so that scli, scli_reg and modo_domi are read after it. There are three outcomes: with
    ''' no balance outside modo_domi "1" the customer is cleared, a shortfall opens metalico for a
    ''' mixed payment, and otherwise the balances are charged and the ticket is closed through
    ''' cerrar_ticket_hu.
    ''' </summary>
    Public Sub finalizar_pago_huella()

        comprobar_TIPO_CLIENTE()
        entrdat.Opacity = 0
        entrdat.ShowInTaskbar = False
        ' Zero is tested as the exact text "0", so a balance shown as "0,00" does not take this
        ' branch and goes on to the balance comparison instead.
        If scli.Text = "0" And scli_reg.Text = "0" And modo_domi.Text <> "1" Then
            entrdat.Opacity = 0
            entrdat.ShowInTaskbar = False
            ' Message language follows My.Settings.idioma: "1" is Spanish, "2" French, "3"
            ' English, and any other value Spanish. Every Select on idioma below uses the same
            ' mapping.
            Select Case My.Settings.idioma
                Case Is = "1"
                    Form1.Msg_temp(5, "El saldo del cliente es Cero", "", 2)
                Case Is = "2"
                    Form1.Msg_temp(5, "Le solde du client est nul", "", 2)
                Case Is = "3"
                    Form1.Msg_temp(5, "The customer's balance is zero", "", 2)
                Case Else
                    Form1.Msg_temp(5, "El saldo del cliente es Cero", "", 2)
            End Select
            fpago.Hide()
            img_cliente.Image = Nothing
            ' Resets the customer to the language's "none" placeholder with zero discount, so the
            ' sale continues as an anonymous one.
            Select Case My.Settings.idioma
                Case Is = "1"
                    Ncliente.Text = "Ninguno"
                    codcli.Text = "0"
                    ncli.Text = "Ninguno"
                    APEL_CLI.Text = ""
                    DIRECC_CLI.Text = ""
                    dni_cli.Text = ""
                    ndto.Text = "0"
                Case Is = "2"
                    Ncliente.Text = "Aucun"
                    codcli.Text = "0"
                    ncli.Text = "Aucun"
                    APEL_CLI.Text = ""
                    DIRECC_CLI.Text = ""
                    dni_cli.Text = ""
                    ndto.Text = "0"
                Case Is = "3"
                    Ncliente.Text = "None"
                    codcli.Text = "0"
                    ncli.Text = "None"
                    APEL_CLI.Text = ""
                    DIRECC_CLI.Text = ""
                    dni_cli.Text = ""
                    ndto.Text = "0"
                Case Else
                    Ncliente.Text = "Ninguno"
                    codcli.Text = "0"
                    ncli.Text = "Ninguno"
                    APEL_CLI.Text = ""
                    DIRECC_CLI.Text = ""
                    dni_cli.Text = ""
                    ndto.Text = "0"
            End Select
        Else

            ' The larger of dto and ndto is kept as the discount percentage to apply.
            If CDbl(dto.Text) > CDbl(ndto.Text) Then
                ndto.Text = dto.Text
            End If

            ' descuento_aplicado stops the percentage from being applied twice if this method runs
            ' again on the same ticket, and cerrar_ticket_apar clears it. Example: a total of 20
            ' with ndto 10 becomes 20 - 20*10/100 = 18, and imp_sdto keeps 20.
            If ndto.Text <> "0" And descuento_aplicado = False Then

                imp_sdto.Text = total.Text

                total.Text = Math.Round((total.Text - total.Text * ndto.Text / 100), 2)

                display_Secundario.total.Text = total.Text
                descuento_aplicado = True
            Else
            End If
            ' With modo_domi "1" the balance check is skipped entirely and the ticket closes for
            ' the full total.
            If modo_domi.Text <> "1" Then
                ' Both balances together must cover the discounted total. Example: a total of 30
                ' with scli 20 and scli_reg 5 is short by 5.
                If CDbl(total.Text) > CDbl(scli.Text) + CDbl(scli_reg.Text) Then


                    Select Case My.Settings.idioma
                        Case Is = "1"
                            Form1.Msg_temp(5, "Saldo de Cliente Insuficiente", "", 2)
                        Case Is = "2"
                            Form1.Msg_temp(5, "Le solde du client est insuffisant pour payer le billet", "", 2)
                        Case Is = "3"
                            Form1.Msg_temp(5, "Insufficient Customer Balance", "", 2)
                        Case Else
                            Form1.Msg_temp(5, "Saldo de Cliente Insuficiente", "", 2)
                    End Select


                    ' Prepares metalico for a split payment: the first method is the loyalty
                    ' balance, and impp carries the shortfall, which cerrar_ticket_apar adds to
                    ' one of the stored payment amounts. With the figures above, impt is 30, impe
                    ' 25 and impp 5.
                    metalico.fp1.Text = "Fidelizacion"
                    metalico.impfp1.Text = scli.Text
                    ' The gift balance row and the plus sign appear only when that balance is not
                    ' "0".
                    If scli_reg.Text <> "0" Then
                        metalico.saldo_reg.Visible = True
                        metalico.mas.Visible = True
                        metalico.saldo_reg.Text = scli_reg.Text
                    Else
                    End If

                    metalico.impt.Text = Math.Round(CDbl(total.Text), 2)
                    metalico.impe.Text = Math.Round(CDbl(scli.Text) + CDbl(scli_reg.Text), 2)
                    metalico.impp.Text = Math.Round(CDbl(total.Text) - (CDbl(scli.Text) + CDbl(scli_reg.Text)), 2)
                    metalico.codcli.Text = codcli.Text
                    metalico.cli.Text = Ncliente.Text


                    ' Button2 is shown instead of Button1, and a second method labelled "Contado"
                    ' is offered, with RadioButton1 selected by default.
                    metalico.Button2.Visible = True
                    metalico.Button1.Visible = False
                    metalico.RadioButton1.Visible = True
                    metalico.RadioButton2.Visible = True
                    metalico.RadioButton1.Checked = True
                    metalico.fp2.Text = "Contado"
                    metalico.fp2.Visible = True
                    metalico.impfp2.Visible = True

                    ' ShowDialog blocks until metalico closes, so fpago is hidden only after that.
                    metalico.ShowDialog()

                    fpago.Hide()

                Else


                    ' The per-balance spend figures are zeroed before actualizar_saldo fills them,
                    ' so the test below reflects only this charge.
                    saldo_normal_venta = 0
                    saldo_regalo_venta = 0
                    actualizar_saldo()
                    ' The line and scan transfers run after the balances are written to CLIENTES
                    ' and before cerrar_ticket_hu closes the ticket.
                    pasar_lineas_temporales_Afinales(False)
                    If My.Settings.controlar_stock = "1" Then
                        pasar_scan_temporales_Afinales()
                    End If

                    ' When no gift balance was used, impfp1 is the whole total; otherwise it is
                    ' only the part taken from the normal balance. Example: 20 of a 30 total when
                    ' the other 10 came from gift balance.
                    If saldo_regalo_venta = 0 Then
                        metalico.impfp1.Text = Math.Round(CDbl(total.Text), 2)
                    Else

                        metalico.impfp1.Text = saldo_normal_venta
                    End If
                    cerrar_ticket_hu()

                End If
            Else

                pasar_lineas_temporales_Afinales(False)
                If My.Settings.controlar_stock = "1" Then
                    pasar_scan_temporales_Afinales()
                End If

                ' In modo_domi "1" no balance is charged, and impfp1 is simply the rounded total.
                metalico.impfp1.Text = Math.Round(CDbl(total.Text), 2)

                cerrar_ticket_hu()
            End If

        End If

    End Sub
#End Region

    Private Sub descontar_scandillao()

    End Sub

    ''' <summary>
    ''' Charges the ticket total to the customer, normal balance first and gift balance for the
    ''' remainder. It writes both new balances to CLIENTES for codcli and shows them in scli and
    ''' scli_reg. It also leaves in saldo_normal_venta and saldo_regalo_venta how much came from
    ''' each balance, which finalizar_pago_huella reads afterwards.
    ''' </summary>
    Public Sub actualizar_saldo()
        Dim saldo_n As Double
        Dim saldo_reg As Double

        Dim sconsult As String
        Dim dbcommand As New MySql.Data.MySqlClient.MySqlCommand


        ' Example: scli 50 and total 30 give saldo_n 20, with the gift balance untouched and all
        ' 30 recorded as normal spend.
        If CDbl(scli.Text) >= CDbl(total.Text) Then


            saldo_reg = scli_reg.Text


            saldo_normal_venta = total.Text
            saldo_regalo_venta = "0"



            saldo_n = Math.Round(scli.Text - total.Text, 2)

        Else

            ' Example: scli 20, scli_reg 15 and total 30 leave 10 uncovered, which comes from the
            ' gift balance. That gives saldo_reg 5 and saldo_n 0, with 20 and 10 recorded as
            ' normal and gift spend.
            saldo_reg = Math.Round(scli_reg.Text - (total.Text - scli.Text), 2)

            saldo_n = "0"
            saldo_normal_venta = scli.Text
            saldo_regalo_venta = (total.Text - scli.Text)

        End If


        ' The shared connection is closed first so that Open starts from a closed state. If Open
        ' throws for any reason, including dbCon being Nothing, Form1.Conexion() is called
        ' instead.
        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If

        Try
            Form1.dbCon.Open()
        Catch
2:          Form1.Conexion()
        End Try

        'guardamos la venta a fidelizacion
        sconsult = "uPDAte CLIENTES set saldo= @saldo, saldo_regalo =@saldo_regalo Where ID = @id"

        dbcommand = New MySqlCommand

        dbcommand.CommandText = sconsult
        dbcommand.CommandType = CommandType.Text
        ' Balances are sent as strings produced by CStr, which formats them with the current
        ' culture.
        dbcommand.Parameters.AddWithValue("@saldo", CStr(saldo_n))
        dbcommand.Parameters.AddWithValue("@saldo_regalo", CStr(saldo_reg))
        dbcommand.Parameters.AddWithValue("@id", codcli.Text)

        dbcommand.Connection = Form1.dbCon
        dbcommand.ExecuteNonQuery()

        ' The form fields change only after ExecuteNonQuery returns, so an exception from the
        ' update leaves the shown balances as they were.
        scli.Text = saldo_n
        scli_reg.Text = saldo_reg

        Form1.dbCon.Close()


    End Sub
    ''' <summary>
    ''' Consumes the customer's entire balances. The current scli and scli_reg are recorded as spent
    ''' in saldo_normal_venta and saldo_regalo_venta, both balances are written as 0 to CLIENTES for
    ''' codcli, and the connection is handled the same way as in actualizar_saldo.
    ''' </summary>
    Public Sub actualizar_saldo_meta()
        Dim saldo_n As Double
        Dim saldo_reg As Double

        Dim sconsult As String
        Dim dbcommand As New MySql.Data.MySqlClient.MySqlCommand

        saldo_reg = "0"
        saldo_normal_venta = scli.Text
        saldo_regalo_venta = scli_reg.Text
        saldo_n = "0"

        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If

        Try
            Form1.dbCon.Open()
        Catch
2:          Form1.Conexion()
        End Try

        'guardamos la venta a fidelizacion
        sconsult = "uPDAte CLIENTES set saldo= @saldo, saldo_regalo =@saldo_regalo Where ID = @id"

        dbcommand = New MySqlCommand

        dbcommand.CommandText = sconsult
        dbcommand.CommandType = CommandType.Text
        dbcommand.Parameters.AddWithValue("@saldo", CStr(saldo_n))
        dbcommand.Parameters.AddWithValue("@saldo_regalo", CStr(saldo_reg))
        dbcommand.Parameters.AddWithValue("@id", codcli.Text)

        dbcommand.Connection = Form1.dbCon
        dbcommand.ExecuteNonQuery()

        scli.Text = saldo_n
        scli_reg.Text = saldo_reg
        Form1.dbCon.Close()

    End Sub


    ''' <summary>
    ''' Writes the finished sale to the ticket table and a row to TICKETS_APAR, then prepares the
    ''' form for the next ticket. It resets the customer, totals, discount, tax accumulators,
    ''' metalico amounts, session and ticket number, and finally asks for or fills in the vendor.
    ''' </summary>
    Public Sub cerrar_ticket_apar()
        Dim sconsult, tabla_vent As String
        Dim dbcommand As New MySql.Data.MySqlClient.MySqlCommand

        Dim tabla_venta_aparcamiento As String

        ' An empty customer code or "---" is stored as customer 0.
        If codcli.Text = "" Or codcli.Text = "---" Then
            codcli.Text = "0"
        End If

        ' Placeholder names for no customer (empty, "none" or "default" in the current language)
        ' are replaced by the cash customer label before storing.
        Select Case My.Settings.idioma
            Case Is = "1"
                If Ncliente.Text = "" Or Ncliente.Text = "Ninguno" Or Ncliente.Text = "Por defecto" Then
                    Ncliente.Text = "Contado"
                End If
            Case Is = "2"
                If Ncliente.Text = "" Or Ncliente.Text = "Aucun" Or Ncliente.Text = "Par défaut" Then
                    Ncliente.Text = "Cash"
                End If
            Case Is = "3"
                If Ncliente.Text = "" Or Ncliente.Text = "None" Or Ncliente.Text = "Default" Then
                    Ncliente.Text = "Cash"
                End If
            Case Else
                If Ncliente.Text = "" Or Ncliente.Text = "Ninguno" Or Ncliente.Text = "Por defecto" Then
                    Ncliente.Text = "Contado"
                End If
        End Select

        Dim fch As String
        Dim ahora As Date = Now
        ' Date and time both come from the single reading of Now held in ahora, so they cannot
        ' straddle midnight; fch takes the yyyy/MM/dd form.
        fch = Format(ahora.Date, "yyyy/MM/dd")


        tabla_venta_aparcamiento = "TICKETS_APAR"

        ' Form1.conn.Text chooses the sale table: "1" writes to TICKETS and "2" to TICKETS_TEMP.
        Select Case Form1.conn.Text
            Case Is = "1"
                tabla_vent = "TICKETS"
            Case Is = "2"
                tabla_vent = "TICKETS_TEMP"
            Case Else
                GoTo 3
        End Select
3:
        Dim hora As String
        Dim minutos, segundos, horaCompleta As String

        'creamos variables para hora, minuto, y segundo
        hora = ahora.Hour.ToString
        minutos = ahora.Minute.ToString
        segundos = ahora.Second.ToString

        'le agregamos ceros a la izquierda en caso de ser necesario
        If Len(hora) = 1 Then hora = "0" & hora
        ' Example: 9:5:7 becomes 09:05:07.
        If Len(minutos) = 1 Then minutos = "0" & minutos
        If Len(segundos) = 1 Then segundos = "0" & segundos

        'juntamos todo en "horaCompleta"
        horaCompleta = hora & ":" & minutos & ":" & segundos

        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open()
        Catch
4:          Form1.Conexion()
        End Try

        'guardamos la venta
        If metalico.impfp2.Text > 0 Then
            ' When a second payment amount exists, both fp1 and fp2 are sent with importe_devuelto
            ' as '0'; otherwise fp2 and importe_devuelto are both fixed at '0'.
            sconsult = "INSERT INTO " & tabla_vent & "(serie,nombre_cliente,comedor,mesa,N_ticket,local,TPV,sesion,vendedor,cliente,f_pago,fecha,hora,importe_entregado_fp1,importe_entregado_fp2,importe_devuelto,importe_total,tipo,PDA) values( @serie,@nombre_cliente,@comedor,@mesa,@n_ticket,@local,@tpv,@sesion,@vendedor,@cliente,@f_pago,@fecha,@hora,@fp1,@fp2,'0',@total,@tipo,@pda)"
        Else

            sconsult = "INSERT INTO " & tabla_vent & "(serie,nombre_cliente,comedor,mesa,N_ticket,local,TPV,sesion,vendedor,cliente,f_pago,fecha,hora,importe_entregado_fp1,importe_entregado_fp2,importe_devuelto,importe_total,tipo,PDA) values( @serie,@nombre_cliente,@comedor,@mesa,@n_ticket,@local,@tpv,@sesion,@vendedor,@cliente,@f_pago,@fecha,@hora,@fp1,'0','0',@total,@tipo,@pda )"
        End If
        dbcommand = New MySqlCommand

        dbcommand.CommandText = sconsult
        dbcommand.CommandType = CommandType.Text
        dbcommand.Parameters.AddWithValue("@serie", SERIE_F_ID)
        ' The stored name joins the first name and APEL_CLI and is cut to 120 characters by Mid.
        dbcommand.Parameters.AddWithValue("@nombre_cliente", Mid(Ncliente.Text + " " + APEL_CLI.Text, 1, 120))
        dbcommand.Parameters.AddWithValue("@comedor", comedor.Text)
        dbcommand.Parameters.AddWithValue("@mesa", nmesa.Text)
        dbcommand.Parameters.AddWithValue("@n_ticket", Nticket.Text)
        dbcommand.Parameters.AddWithValue("@local", Nlocal.Text)
        dbcommand.Parameters.AddWithValue("@tpv", Ntpv.Text)
        dbcommand.Parameters.AddWithValue("@sesion", Nsesion.Text)
        ' The ticket row stores codcam as vendedor, while the TICKETS_APAR row below stores Nvend.
        dbcommand.Parameters.AddWithValue("@vendedor", codcam.Text)
        dbcommand.Parameters.AddWithValue("@cliente", codcli.Text)
        dbcommand.Parameters.AddWithValue("@f_pago", formapago.Text)
        dbcommand.Parameters.AddWithValue("@fecha", fch)
        dbcommand.Parameters.AddWithValue("@hora", horaCompleta)
        ' The shortfall impp is added to the second amount when there is one, and to the first
        ' otherwise. Example: impfp1 20, impfp2 0 and impp 5 store fp1 as 25.
        If metalico.impfp2.Text > 0 Then
            dbcommand.Parameters.AddWithValue("@fp1", metalico.impfp1.Text)
            dbcommand.Parameters.AddWithValue("@fp2", CStr(CDbl(metalico.impfp2.Text) + CDbl(metalico.impp.Text)))
        Else
            dbcommand.Parameters.AddWithValue("@fp1", CStr(CDbl(metalico.impfp1.Text) + CDbl(metalico.impp.Text)))
        End If
        dbcommand.Parameters.AddWithValue("@total", total.Text)
        dbcommand.Parameters.AddWithValue("@tipo", tipooperacion.Text)
        dbcommand.Parameters.AddWithValue("@pda", npda.Text)

        dbcommand.Connection = Form1.dbCon
        dbcommand.ExecuteNonQuery()

        Form1.dbCon.Close()

        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If

        Try
            Form1.dbCon.Open()
        Catch
8:          Form1.Conexion()
        End Try
        'guardamos el aparcamiento
        sconsult = "INSERT INTO " & tabla_venta_aparcamiento & "(serie,cliente,n_cliente,comedor,mesa,ticket,TPV,sesion,vendedor,hora,importe,n_pedido) values( @serie,@cliente,@n_cliente,@comedor,@mesa,@ticket,@tpv,@sesion,@vendedor,@hora,@importe,@n_pedido )"
        dbcommand = New MySqlCommand

        dbcommand.CommandText = sconsult
        dbcommand.CommandType = CommandType.Text
        dbcommand.Parameters.AddWithValue("@serie", SERIE_F_ID)
        dbcommand.Parameters.AddWithValue("@cliente", codcli.Text)
        dbcommand.Parameters.AddWithValue("@n_cliente", Ncliente.Text)
        dbcommand.Parameters.AddWithValue("@comedor", comedor.Text)
        dbcommand.Parameters.AddWithValue("@mesa", nmesa.Text)
        dbcommand.Parameters.AddWithValue("@ticket", Nticket.Text)
        dbcommand.Parameters.AddWithValue("@tpv", Ntpv.Text)
        dbcommand.Parameters.AddWithValue("@sesion", Nsesion.Text)
        dbcommand.Parameters.AddWithValue("@vendedor", Nvend.Text)
        dbcommand.Parameters.AddWithValue("@hora", horaCompleta)
        dbcommand.Parameters.AddWithValue("@importe", total.Text)
        dbcommand.Parameters.AddWithValue("@n_pedido", ped_n.Text)

        dbcommand.Connection = Form1.dbCon
        dbcommand.ExecuteNonQuery()

        Form1.dbCon.Close()

        Dim fecha_dia As String

        fecha_dia = Format(Now.Date, "dd-MM-yyyy")

        ' Per-rate tax bases and quotas are zeroed so the next ticket starts its accumulation from
        ' nothing.
        ps_iva_1 = 0
        ps_iva_2 = 0
        ps_iva_3 = 0
        ps_iva_4 = 0
        ps_iva_5 = 0
        ps_iva_6 = 0

        cuot_iva_1 = 0
        cuot_iva_2 = 0
        cuot_iva_3 = 0
        cuot_iva_4 = 0
        cuot_iva_5 = 0
        cuot_iva_6 = 0

        ' Before clearing, the closed ticket's combined balance, total, customer name and discount
        ' are copied into ascli, atotal, ancli and andto.
        ascli.Text = CDbl(scli.Text) + CDbl(scli_reg.Text)
        scli.Text = "0,00"
        scli_reg.Text = "0,00"

        atotal.Text = total.Text
        total.Text = "0,00"
        display_Secundario.total.Text = total.Text


        npda.Text = "0"

        ancli.Text = ncli.Text
        img_cliente.Image = Nothing
        Select Case My.Settings.idioma
            Case Is = "1"
                ncli.Text = "Ninguno"
                Ncliente.Text = "Ninguno"
                la_tarifa_puntual.Text = "Tarifa Puntual"
            Case Is = "2"
                ncli.Text = "Aucun"
                Ncliente.Text = "Aucun"
                la_tarifa_puntual.Text = "Tarifs occasionnel"
            Case Is = "3"
                ncli.Text = "None"
                Ncliente.Text = "None"
                la_tarifa_puntual.Text = "Puntual Price"
            Case Else
                ncli.Text = "Ninguno"
                Ncliente.Text = "Ninguno"
                la_tarifa_puntual.Text = "Tarifa Puntual"
        End Select


        andto.Text = ndto.Text
        ndto.Text = "0"
        codcli.Text = "0"
        metalico.impfp1.Text = "0"
        metalico.impfp2.Text = "0"
        metalico.impe.Text = "0"
        metalico.saldo_reg.Text = "0"
        pre_exce.Text = ""

        ' If Ntpv has no open session, one is opened and checked again. If there is still none,
        ' Nsesion keeps its previous value.
        If Form1.tiene_sesion_Abierta(Ntpv.Text) Then
            Nsesion.Text = Form1.n_d_sesion
        Else
            Form1.abrir_sesion(Ntpv.Text)
            If Form1.tiene_sesion_Abierta(Ntpv.Text) Then
                Nsesion.Text = Form1.n_d_sesion
            End If
        End If


        ' Clearing descuento_aplicado lets finalizar_pago_huella apply a discount on the next
        ' ticket.
        descuento_aplicado = False

        vueltas.Text = "0"
        APEL_CLI.Text = ""
        d_t.Text = "0"
        dni_cli.Text = ""
        DIRECC_CLI.Text = ""
        ' Ncliente ends empty, overriding the language placeholder set above.
        Ncliente.Text = ""
        ' The next ticket number comes from Form1.ultticket().
        Nticket.Text = Form1.ultticket()

        GroupBox1.Visible = True

        tarifa_puntual = ""

        ' Unless ide_cama is "1", the vendor must identify through entrdat. With "1", the
        ' logged-in Form1 user becomes the vendor without a prompt.
        If ide_cama.Text <> "1" Then

            Select Case My.Settings.idioma
                Case Is = "1"
                    entrdat.Label1.Text = "IDENTIFICACION DE VENDEDOR - Pase la Tarjeta o teclee su numero"
                Case Is = "2"
                    entrdat.Label1.Text = "Vendor ID - glisser la carte ou clé de votre numéro"
                Case Is = "3"
                    entrdat.Label1.Text = "Vendor ID - swipe the card or key in your number"
                Case Else
                    entrdat.Label1.Text = "IDENTIFICACION DE VENDEDOR - Pase la Tarjeta o teclee su numero"
            End Select
            entrdat.entdatos(nt, Me, 1)
        Else
            codcam.Text = Form1.ID_Usuario
            Select Case My.Settings.idioma
                Case Is = "1"
                    Nvend.Text = Form1.N_usuario
                    N_usuario = Form1.N_usuario
                Case Is = "2"
                    Nvend.Text = Form1.N_usuario
                    N_usuario = Form1.N_usuario
                Case Is = "3"
                    Nvend.Text = Form1.N_usuario
                    N_usuario = Form1.N_usuario
                Case Else
                    Nvend.Text = Form1.N_usuario
                    N_usuario = Form1.N_usuario
            End Select

            ' With cod_bar_s "1", the barcode reader form opens modally with its text box focused.
            If cod_bar_s.Text = "1" Then
                LECT_COD_BARRAS.TextBox1.Focus()
                LECT_COD_BARRAS.ShowDialog()
            End If


        End If

    End Sub


End Class
