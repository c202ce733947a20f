' Handles three parts of the ticket screen: picking a sale line, identifying the seller, and
' closing the ticket and taking payment. A double click on a grid row stores the row's id,
' description and a four-character code, then loads that line from the ticket's own temporary
' table into the mod_lin editor. Seller identification runs through the entrdat prompt, and
' comprobacion checks the number that was entered, asking again when it fails. btn_cerrar_Ticket
' finishes any invoice linked to the ticket and applies the pending discount only once. It then
' either settles a cash payment against the amount tendered or hands off to the client or
' payment-method flow, and finally resets the screen to the current family.
Imports System.Management
Imports Newtonsoft.Json
Imports System.Windows.Forms
Imports VB = Microsoft.VisualBasic
Imports System.Drawing.Printing

Partial Public Class TPV
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Fires on a double click of a cell's content. It stores the selection the same way
    ''' CellDoubleClick does and also opens the line editor. The header row, with index -1, is
    ''' ignored.
    ''' </summary>
    Private Sub DataGridView1_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellContentDoubleClick
        If e.RowIndex >= 0 Then
            desc_Ar_seleccion = DataGridView1.Rows(e.RowIndex).Cells(1).Value
            seleccion = DataGridView1.Rows(e.RowIndex).Cells(0).Value
            ' Only the first four characters of cell 5 are kept, and Mid returns a shorter value
            ' whole.
            control_borrar_VOC = Mid(DataGridView1.Rows(e.RowIndex).Cells(5).Value, 1, 4)
            ' An empty id cell means there is no usable line, so a prompt in the chosen language
            ' is shown instead of the editor. Any unknown language setting falls back to Spanish.
            If seleccion = "" Then
                Select Case My.Settings.idioma
                    Case "1"
                        Form1.Msg_temp(5, "Por favor seleccione una linea de la lista.", "", 2)
                    Case "2"
                        Form1.Msg_temp(5, "S'il vous plaît sélectionner une ligne de la liste.", "", 2)
                    Case "3"
                        Form1.Msg_temp(5, "Please select a line of the list.", "", 2)
                    Case Else
                        Form1.Msg_temp(5, "Por favor seleccione una linea de la lista.", "", 2)
                End Select

            Else
                Dim Tabla As String
                Dim com1 As New MySql.Data.MySqlClient.MySqlCommand
                Dim dr1 As IDataReader

                ' Each ticket keeps its lines in its own table named from the terminal, session
                ' and ticket numbers. For example, terminal 2, session 15 and ticket 340 give
                ' temp_linea_2_15_340. Only the id below is bound as a parameter.
                Tabla = "temp_linea_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text

                Try

                    ' The secondary connection dbCon6 is used only when the main server is not
                    ' localhost in any of the three spellings, op_line is "1" and a second server
                    ' is set. Otherwise dbCon is used. The same test is repeated after reading so
                    ' that the connection opened here is the one that gets closed.
                    If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                        If Form1.dbCon6 IsNot Nothing Then
                            ' The connection is closed before it is opened again because an
                            ' ADO.NET connection that is already open throws on Open.
                            Form1.dbCon6.Close()

                        End If
                        Form1.dbCon6.Open()
                        com1.Connection = Form1.dbCon6
                    Else
                        If Form1.dbCon IsNot Nothing Then
                            Form1.dbCon.Close()

                        End If
                        Form1.dbCon.Open()
                        com1.Connection = Form1.dbCon
                    End If
                Catch
                    ' A failure while closing or opening falls back to Form1.Conexion.
                    Form1.Conexion()
                End Try

                com1.CommandText = "SELECT * FROM " & Tabla & " where id = @id;"
                com1.Parameters.AddWithValue("@id", seleccion)
                Try
                    ' A failed query is shown and logged, and the handler returns before the
                    ' editor opens.
                    dr1 = com1.ExecuteReader

                Catch ex As Exception
                    Form1.Msg_temp(5, "Error ", ex.ToString, 2)
                    Form1.gestion_de_error(ex.ToString)
                    Exit Sub
                End Try

                ' Copies the line's description, quantity, amount and tax into mod_lin. If several
                ' rows share the id, the last one read wins. If no row matches, the editor keeps
                ' whatever values it already had.
                While dr1.Read()
                    mod_lin.Desc.Text = (dr1("articulo"))
                    mod_lin.cant.Text = (dr1("cant"))
                    mod_lin.importe.Text = (dr1("importe"))
                    mod_lin.t_iva.Text = dr1("iva").ToString
                End While
                dr1.Close()
                dr1 = Nothing
                Try
                    If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                        Form1.dbCon6.Close()
                    Else
                        Form1.dbCon.Close()
                    End If

                Catch
                    Form1.Conexion()
                End Try

                ' ShowDialog blocks until the editor closes, so the Focus call runs only after
                ' that.
                mod_lin.ShowDialog()
                mod_lin.Focus()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Records the same three selection values as the content handler but opens nothing, so a
    ''' double click anywhere in a cell still updates the selection.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex >= 0 Then
            desc_Ar_seleccion = DataGridView1.Rows(e.RowIndex).Cells(1).Value
            seleccion = DataGridView1.Rows(e.RowIndex).Cells(0).Value
            control_borrar_VOC = Mid(DataGridView1.Rows(e.RowIndex).Cells(5).Value, 1, 4)
        End If
    End Sub

    ''' <summary>
    ''' Sets the seller prompt in the chosen language, then passes the nt box and this form to
    ''' entrdat.entdatos.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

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


    End Sub
    ''' <summary>
    ''' A positive result from Form1.ex_TAR for the number in nt identifies the user by card.
    ''' Otherwise the prompt gets an "incorrect identification" ending and the number is asked for
    ''' again while this form is hidden.
    ''' </summary>
    Public Sub comprobacion()

        If Form1.ex_TAR(nt.Text) > 0 Then
            Form1.identificacion_usuario_TARJETA(nt.Text)
        Else
            Select Case My.Settings.idioma
                Case "1"
                    entrdat.Label1.Text = "IDENTIFICACION DE VENDEDOR - Pase la Tarjeta o teclee su numero - Identificacion Incorrecta"
                Case "2"
                    entrdat.Label1.Text = "Vendor ID - glisser la carte ou entrer leur numéro - identification erronée"
                Case "3"
                    entrdat.Label1.Text = "Vendor ID - swipe the card or enter their number - misidentification"
                Case Else
                    entrdat.Label1.Text = "IDENTIFICACION DE VENDEDOR - Pase la Tarjeta o teclee su numero - Identificacion Incorrecta"
            End Select

            Me.Hide()
            entrdat.entdatos(nt, Me, 1)
            ' Shown again after the prompt, as the menu's opener shows it after the seller prompt.
            Me.Show()

        End If
    End Sub

    Private Sub cpc_TextChanged(sender As Object, e As EventArgs) Handles cpc.TextChanged

    End Sub

    Private Sub Button54_Click(sender As Object, e As EventArgs) Handles subfam9.Click
        ' Copies the first subfamily id into id_subfam, then reloads the articles of family
        ' idfam1.
        id_subfam.Text = id_Subfam1.Text
        actualizar_ARTICULOS(idfam1.Text, True)
    End Sub
    ''' <summary>
    ''' Closes the current ticket, and does nothing before the final screen reset when the grid has
    ''' no lines. Early exits skip the reset entirely.
    ''' </summary>
    Sub btn_cerrar_Ticket()
        If DataGridView1.RowCount > 0 Then
            'control de si se debe crear ticket

            If Form1.ex_Fact(Nticket.Text) = 0 Then
                If obli_factura.Text = "1" Then
                    No_se_creo_factura.ShowDialog()
                    Exit Sub
                End If

            Else

                ' The invoice steps run in order: get the number, update the lines, copy the
                ' header fields, modify the invoice, then close it. A failure while updating lines
                ' or modifying aborts the method before the invoice is closed.
                Form1.recuperar_numero_Factura_nuevo(Nticket.Text)

                Try
                    actualizar_lineas_factura_nuevo()
                Catch ex As Exception
                    Form1.Msg_temp(5, "Error ", ex.ToString, 2)
                    Form1.gestion_de_error(ex.ToString)
                    Exit Sub
                End Try

                alta_FACTURAS_A_CLIENTES_TPV.comedor.Text = comedor.Text
                alta_FACTURAS_A_CLIENTES_TPV.mesa.Text = nmesa.Text
                ' SERIE_F_ID values 0 to 3 map to the s1 to s4 series settings, and any other
                ' value falls back to s1.
                Select Case SERIE_F_ID
                    Case 0
                        alta_FACTURAS_A_CLIENTES_TPV.serie_f.Text = My.Settings.s1_serie
                    Case 1
                        alta_FACTURAS_A_CLIENTES_TPV.serie_f.Text = My.Settings.s2_serie
                    Case 2
                        alta_FACTURAS_A_CLIENTES_TPV.serie_f.Text = My.Settings.s3_serie
                    Case 3
                        alta_FACTURAS_A_CLIENTES_TPV.serie_f.Text = My.Settings.s4_serie
                    Case Else
                        alta_FACTURAS_A_CLIENTES_TPV.serie_f.Text = My.Settings.s1_serie
                End Select

                cargar_n_comensales_mesa_temp_nuevo(nmesa.Text)

                alta_FACTURAS_A_CLIENTES_TPV.ID_CLI.Text = codcli.Text
                alta_FACTURAS_A_CLIENTES_TPV.APE_CLI.Text = APEL_CLI.Text
                alta_FACTURAS_A_CLIENTES_TPV.DNI_CLI.Text = dni_cli.Text
                alta_FACTURAS_A_CLIENTES_TPV.DIRECC_CLI.Text = DIRECC_CLI.Text
                alta_FACTURAS_A_CLIENTES_TPV.N_CLI.Text = Ncliente.Text
                Try
                    Form1.Modificar_Factura_nuevo(alta_FACTURAS_A_CLIENTES_TPV.n_fact.Text)
                Catch ex As Exception
                    Form1.Msg_temp(5, "Error ", ex.ToString, 2)
                    Form1.gestion_de_error(ex.ToString)
                    Exit Sub
                End Try


                Form1.cerrar_Factura(alta_FACTURAS_A_CLIENTES_TPV.n_fact.Text)



            End If

            ' The "--" placeholder becomes 0 so that the CDbl comparisons below do not throw.
            If dto.Text = "--" Then dto.Text = 0

            ' A non-empty Cantidad means a cash amount was keyed in. An empty one leads to the
            ' client or payment-method flow further down.
            If Cantidad.Text <> "" Then
                ' A larger dto replaces ndto only when ndto is already nonzero. For example, dto
                ' 15 with ndto 10 gives 15, but with ndto "0" no discount applies.
                If CDbl(dto.Text) > CDbl(ndto.Text) And ndto.Text <> "0" Then
                    ndto.Text = dto.Text
                End If
                ' descuento_aplicado stops the discount from being applied twice if closing is
                ' retried after an insufficient payment. imp_sdto keeps the total before the
                ' discount. For example, 50.00 at 10 gives 50 - 5 = 45.00.
                If ndto.Text <> "0" And descuento_aplicado = False Then
                    imp_sdto.Text = total.Text
                    total.Text = Math.Round(total.Text - (total.Text * ndto.Text / 100), 2)
                    total.Text = Form1.poner_ceros_importes(total.Text)
                    display_Secundario.total.Text = total.Text
                    descuento_aplicado = True
                End If

                total.Text = Form1.poner_ceros_importes(total.Text)
                display_Secundario.total.Text = total.Text
                Cantidad.Text = Form1.poner_ceros_importes(Cantidad.Text)


                ' Both values were just formatted as text and are compared as numbers.
                If CDbl(total.Text) > CDbl(Cantidad.Text) Then

                    Select Case My.Settings.idioma
                        Case "1"
                            Form1.Msg_temp(5, "Importe entregado Insuficiente", "", 2)
                        Case "2"
                            Form1.Msg_temp(5, "Pas une quantité suffisante remises aux fins de paiement", "", 2)
                        Case "3"
                            Form1.Msg_temp(5, "Insufficient amount paid", "", 2)
                        Case Else
                            Form1.Msg_temp(5, "Importe entregado Insuficiente", "", 2)
                    End Select

                    ' Prepares metalico for the remaining balance, impp = total - Cantidad. For
                    ' example, 45.00 - 40.00 = 5. The method then returns after the dialog, so the
                    ' display update and family reload at the end are skipped.
                    metalico.fp1.Text = "Contado"
                    tipooperacion.Text = "Venta"
                    metalico.Button1.Visible = True
                    metalico.impt.Text = total.Text
                    metalico.impe.Text = Cantidad.Text
                    metalico.Button2.Visible = False
                    metalico.fp2.Text = ""
                    metalico.impp.Text = Math.Round(total.Text - Cantidad.Text, 2)
                    ' A client code that is empty, "0" or "----" counts as no client, and gets
                    ' code 0 with a cash label.
                    If codcli.Text = "" Or codcli.Text = "0" Or codcli.Text = "----" Then
                        metalico.codcli.Text = "0"
                        Select Case My.Settings.idioma
                            Case "1"
                                metalico.cli.Text = "Contado"
                            Case "2"
                                metalico.cli.Text = "Cash"
                            Case "3"
                                metalico.cli.Text = "Cash"
                            Case Else
                                metalico.cli.Text = "Contado"
                        End Select
                    Else
                        metalico.codcli.Text = codcli.Text
                        metalico.cli.Text = cliente.Text

                    End If
                    If My.Settings.impr_rece = "1" Then impr_receta()
                    metalico.ShowDialog()
                    Exit Sub
                Else
                    ' The amount is paid in full here, so impp is zero or negative. For example, a
                    ' total of 45.00 with 50.00 tendered gives -5.
                    metalico.impfp1.Text = total.Text
                    metalico.impe.Text = Cantidad.Text
                    metalico.impp.Text = Math.Round(total.Text - Cantidad.Text, 2)
                    metalico.fp1.Text = "Contado"
                    formapago.Text = "Contado"
                    tipooperacion.Text = "Venta"
                    If codcli.Text = "" Or codcli.Text = "0" Or codcli.Text = "----" Then
                        metalico.codcli.Text = "0"
                        Select Case My.Settings.idioma
                            Case "1"
                                metalico.cli.Text = "Contado"
                            Case "2"
                                metalico.cli.Text = "Cash"
                            Case "3"
                                metalico.cli.Text = "Cash"
                            Case Else
                                metalico.cli.Text = "Contado"
                        End Select
                    Else
                        metalico.codcli.Text = codcli.Text
                        metalico.cli.Text = cliente.Text

                    End If


                    ' Temporary lines are moved to their final storage before the ticket is
                    ' closed. Scanned entries move too, but only when stock control is "1".
                    pasar_lineas_temporales_Afinales(True)
                    If My.Settings.controlar_stock = "1" Then
                        pasar_scan_temporales_Afinales()
                    End If
                    If My.Settings.impr_rece = "1" Then impr_receta()
                    cerrar_ticket_me()
                End If
            Else
                ' Without a tendered amount, printing the recipe also requires CheckBox12 on
                ' dat_Art_temp to be checked.
                If My.Settings.impr_rece = "1" Then
                    If dat_Art_temp.CheckBox12.Checked = True Then
                        impr_receta()
                    End If
                End If

                ' Uses the same once-only discount rule as the cash path, but Cantidad is not
                ' formatted here.
                If CDbl(dto.Text) > CDbl(ndto.Text) And ndto.Text <> "0" Then
                    ndto.Text = dto.Text
                End If
                If ndto.Text <> "0" And descuento_aplicado = False Then
                    imp_sdto.Text = total.Text
                    total.Text = Math.Round(total.Text - (total.Text * ndto.Text / 100), 2)
                    total.Text = Form1.poner_ceros_importes(total.Text)
                    display_Secundario.total.Text = total.Text

                    descuento_aplicado = True
                End If

                ' When a client is set and forzar_forma_de_pago is not "1", the sale goes through
                ' the client search, with the payment form defaulting to "Huella". Otherwise the
                ' payment-method dialog is shown.
                If codcli.Text <> "0" And codcli.Text <> "" And My.Settings.forzar_forma_de_pago <> "1" Then
                    If formapago.Text = "" Or formapago.Text = "---" Then formapago.Text = "Huella"
                    tipooperacion.Text = "Venta"
                    Form1.CodeSearch(codcli.Text, Ncliente.Text, codcli.Text)
                Else
                    Try
                        ' The card button label follows the PAYTEF setting. Any exception from the
                        ' dialog is caught and ignored, so closing continues to the display
                        ' update.
                        If My.Settings.usar_paytef = "1" Then
                            fpago.Button5.Text = "Pago Tarjeta Credito (PAYTEF)"
                        Else
                            fpago.Button5.Text = "Pago con Tarjeta Credito"
                        End If
                        fpago.ShowDialog()
                    Catch ex As Exception

                    End Try
                End If
            End If
        End If

        ' Runs after every path that did not exit early, including an empty grid. Language 1 and
        ' the fallback honour the display type, while languages 2 and 3 always write text lines.
        ' This step shows atotal, not total.
        Select Case My.Settings.idioma
            Case "1"
                If My.Settings.usar_display = "1" Then
                    Select Case My.Settings.tipo_display_secundario
                        Case "0"
                            Form1.escribir_lineas_total("   IMPORTE  TOTAL   ", atotal.Text)
                        Case "1"
                            display_Secundario.Panel_reposo.Visible = False
                            display_Secundario.Panel_venta.Visible = True

                    End Select
                End If
            Case "2"
                If My.Settings.usar_display = "1" Then Form1.escribir_lineas_total("    MONTANT TOTAL   ", atotal.Text)
            Case "3"
                If My.Settings.usar_display = "1" Then Form1.escribir_lineas_total("         TOTAL      ", atotal.Text)
            Case Else
                If My.Settings.usar_display = "1" Then
                    Select Case My.Settings.tipo_display_secundario
                        Case "0"
                            Form1.escribir_lineas_total("   IMPORTE  TOTAL   ", atotal.Text)
                        Case "1"
                            display_Secundario.Panel_reposo.Visible = False
                            display_Secundario.Panel_venta.Visible = True

                    End Select
                End If
        End Select

        ' Resets the screen for the next ticket: the button colour, the no-print flag set to "0",
        ' and the group and articles of the current family reloaded.
        Button29.ForeColor = Color.Black
        no_imprimir_Este_ticket.Text = "0"

        cargar_GRUPO_familia(nfamilia.Text)
        actualizar_ARTICULOS(nfamilia.Text, False)
    End Sub


End Class
