' Lets the user pick tickets in DataGrid4 and turn them into one customer invoice, open a ticket
' for editing by double-click, or reprint a ticket. Invoicing copies each selected ticket's lines
' from L_TICKETS into the emptied staging table L_TICKETS_TEMP_FACT. It then fills the
' alta_FACTURAS_A_CLIENTES_TPV window with series, next number and client code, shows it modally,
' and afterwards links the ticket to the invoice through Form1.poner_ticket_Factura. The handlers
' share Form1.dbCon and Form1.dbCon2, each closed and reopened around its use, with Form1.Conexion
' called in the invoicing path when an open fails.
Imports MySql.Data.MySqlClient
Partial Public Class TICKETS_ventas_de_CLIENTES
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' Collects the selected rows, stops on any already invoiced ticket, asks for confirmation,
    ''' stages the ticket lines and opens the invoice window.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim contador As Integer
        Dim comando As New MySqlCommand
        Dim comando2 As New MySqlCommand
        Dim NFilas As Integer
        Dim x As Integer
        Dim y As String
        Dim prove As String
        NFilas = Me.DataGrid4.RowCount

        For x = 0 To Me.DataGrid4.RowCount - 1
            ' A row counts as selected when its cell in column 1 (ticket number) is selected.
            ' Columns 2, 3 and 5 give its TPV, session and client code, and column 22 holds "1"
            ' once the ticket is invoiced.
            If Me.DataGrid4.Item(1, x).Selected = True Then
                ' contador is both the next free slot in the three parallel arrays and, after the
                ' loop, the number of selected tickets. Slot n of each array belongs to the same
                ' ticket.
                Me.TICKETS_a_facturar(contador) = Me.DataGrid4.Item(1, x).Value
                Me.TICKETS_TPV_a_facturar(contador) = Me.DataGrid4.Item(2, x).Value
                Me.TICKETS_sesion_a_facturar(contador) = Me.DataGrid4.Item(3, x).Value
                If Me.DataGrid4.Item(22, x).Value = "1" Then
                    MsgBox("El ticket Nº " & Me.TICKETS_a_facturar(contador) & " ya ha sido facturado.")
                    ' Leaving here stops the whole run before any database work, even when other
                    ' selected tickets are not invoiced yet.
                    Exit Sub
                End If
                contador = contador + 1
                ' Each selected row overwrites prove, so the client code used is the one from the
                ' last selected row.
                prove = Me.DataGrid4.Rows(x).Cells(5).Value
            End If
        Next
        ' Left-pads the client code with zeros to six characters, e.g. "42" becomes "000042".
        ' Codes of six or more characters are left unchanged.
        While Len(prove) < 6
            prove = "0" & prove
        End While


        If contador = 0 Then

            ' Each language setting shows the same text.
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione Ticket(s) a Facturar")
                Case "2"
                    MsgBox("Seleccione Ticket(s) a Facturar")
                Case "3"
                    MsgBox("Seleccione Ticket(s) a Facturar")
                Case Else
                    MsgBox("Seleccione Ticket(s) a Facturar")
            End Select

        Else

            ' Answering No falls through to the empty Else, and nothing is changed.
            If MessageBox.Show("¿Esta seguro de que desea crear una factura con los TICKETS seleccionados ?", "D-TPV - Crear Factura", MessageBoxButtons.YesNo, MessageBoxIcon.Warning) = Windows.Forms.DialogResult.Yes Then
                Form1.inicializar_TPVp()

                alta_FACTURAS_A_CLIENTES_TPV.iva.Text = Form1.IVA_s.Text

                Form1.llenar_CLIENTES_alta_factura_de_cliente()

                ' Closing first and then opening makes sure the command below runs on a freshly
                ' opened connection. If the open throws, Form1.Conexion is called instead.
                If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
                Try
                    Form1.dbCon.Open()
                Catch
                    Form1.Conexion()
                End Try

                ' Emptying the staging table first means it holds only the lines of the tickets
                ' chosen in this run.
                Dim consulta_ As String = "Truncate Table L_TICKETS_TEMP_FACT"
                comando2 = New MySqlCommand
                comando2.CommandText = consulta_
                comando2.CommandType = CommandType.Text
                comando2.Connection = Form1.dbCon
                comando2.ExecuteNonQuery()

                Form1.dbCon.Close()
                ' Walks the selected tickets in grid order, and each one's lines are matched by
                ' both ticket number and TPV.
                For x = 0 To contador - 1
                    If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
                    Try
                        Form1.dbCon.Open()
                    Catch
                        Form1.Conexion()
                    End Try

                    Dim data As IDataReader
                    y = ""

                    comando.Connection = Form1.dbCon
                    comando.CommandText = "SELECT ID,cod_art,desc_Art,num_art,precio_siva,precio_civa,dto,total_importe,GRUPO,iva_Art,fecha,n_ticket,tipo_iva FROM L_TICKETS where (n_ticket =@n_ticket) and (TPV =@tpv);"
                    ' comando is reused on every pass, so its parameters are cleared before the
                    ' new pair is added.
                    comando.Parameters.Clear()
                    comando.Parameters.AddWithValue("@n_ticket", Me.TICKETS_a_facturar(x))
                    comando.Parameters.AddWithValue("@tpv", Me.TICKETS_TPV_a_facturar(x))
                    comando.CommandType = CommandType.Text
                    data = comando.ExecuteReader

                    While data.Read

                        ' Inserts go through the second connection because dbCon stays busy with
                        ' the open reader until its rows are exhausted. A MySQL connection cannot
                        ' run another command while one of its readers is open.
                        If Form1.dbCon2 IsNot Nothing Then Form1.dbCon2.Close()
                        Try
                            Form1.dbCon2.Open()
                        Catch
                            Form1.Conexion()
                        End Try
                        ' The ticket date is sent as year-month-day text rather than as the raw
                        ' field value.
                        Dim d3 As String = Format(data!fecha, "yyyy-MM-dd")
                        consulta_ = "INSERT INTO  L_TICKETS_TEMP_FACT (cod_art,desc_Art,num_art,precio_siva,precio_civa,dto,total_importe,GRUPO,iva_Art,fecha,n_ticket,tipo_iva) values( @cod_art,@desc_art,@num_art,@precio_siva,@precio_civa,@dto,@total_importe,@grupo,@iva_art,@fecha,@n_ticket,@tipo_iva)"
                        comando2 = New MySqlCommand
                        comando2.CommandText = consulta_
                        comando2.Parameters.AddWithValue("@cod_art", data!cod_Art)
                        comando2.Parameters.AddWithValue("@desc_art", data!desc_Art)
                        comando2.Parameters.AddWithValue("@num_art", data!num_Art)
                        comando2.Parameters.AddWithValue("@precio_siva", data!precio_siva)
                        comando2.Parameters.AddWithValue("@precio_civa", data!precio_civa)
                        comando2.Parameters.AddWithValue("@dto", data!dto)
                        comando2.Parameters.AddWithValue("@total_importe", data!total_importe)
                        comando2.Parameters.AddWithValue("@grupo", data!GRUPO)
                        comando2.Parameters.AddWithValue("@iva_art", data!iva_Art)
                        comando2.Parameters.AddWithValue("@fecha", d3)
                        comando2.Parameters.AddWithValue("@n_ticket", data!n_Ticket)
                        comando2.Parameters.AddWithValue("@tipo_iva", data!tipo_iva)
                        comando2.CommandType = CommandType.Text
                        comando2.Connection = Form1.dbCon2
                        comando2.ExecuteNonQuery()

                        ' dbCon2 is closed after every inserted line and reopened for the next
                        ' one.
                        Form1.dbCon2.Close()
                    End While
                    Form1.dbCon.Close()

                Next
                ' Runs only after every selected ticket's lines are in the staging table.
                TPV.actualizar_lineas_factura_nuevo_varias()
                alta_FACTURAS_A_CLIENTES_TPV.tipo.Text = "N"
                alta_FACTURAS_A_CLIENTES_TPV.fechalistados1.Text = Format(Now.Date, "yyyy-MM-dd")
                alta_FACTURAS_A_CLIENTES_TPV.comedor.Text = TPV.comedor.Text
                alta_FACTURAS_A_CLIENTES_TPV.mesa.Text = TPV.nmesa.Text
                alta_FACTURAS_A_CLIENTES_TPV.serie_f.Text = My.Settings.Serie_facturas
                TPV.cargar_n_comensales_mesa_temp_nuevo(TPV.nmesa.Text)
                alta_FACTURAS_A_CLIENTES_TPV.inser_actu.Text = "I"
                ' Overrides the Serie_facturas value set just above. Index 0 to 3 picks s1_serie
                ' to s4_serie, and any other index falls back to s1_serie.
                Select Case TPV.SERIE_F_ID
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
                ' The next invoice number is looked up for the series chosen just above, so the
                ' series must be set first.
                alta_FACTURAS_A_CLIENTES_TPV.n_fact.Text = Form1.ultfact(alta_FACTURAS_A_CLIENTES_TPV.serie_f.Text)
                alta_FACTURAS_A_CLIENTES_TPV.cod_prove.Text = prove
                ' The chosen ticket: the invoice window marks it invoiced by this number.
                alta_FACTURAS_A_CLIENTES_TPV.proviene_De.Text = TICKETS_a_facturar(0)
                alta_FACTURAS_A_CLIENTES_TPV.tipo_proviene.Text = "Gestion"
                alta_FACTURAS_A_CLIENTES_TPV.Button9.Enabled = True
                ' ShowDialog blocks until the invoice window closes. The call below then reads the
                ' series and number as they stand in that window.
                alta_FACTURAS_A_CLIENTES_TPV.ShowDialog()
                ' Passes slot 0 of each array, which is the first selected ticket's number,
                ' session and TPV.
                Form1.poner_ticket_Factura(alta_FACTURAS_A_CLIENTES_TPV.serie_f.Text, alta_FACTURAS_A_CLIENTES_TPV.n_fact.Text, TICKETS_a_facturar(0), TICKETS_sesion_a_facturar(0), TICKETS_TPV_a_facturar(0))
                Return
            Else
            End If
        End If

    End Sub

    Private Sub DataGrid4_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellContentDoubleClick
        ' Clicks on the header row give RowIndex -1 and are ignored.
        If e.RowIndex >= 0 Then

            ' The Modtick lists are filled before the ticket is read, ahead of the SelectedIndex
            ' assignments below.
            Modtick.llenarLOCALES()
            Modtick.llenar_cliente()
            Modtick.llenar_vendedores()
            Form1.llenarTPV_mod()
            Dim micelda As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value ' Leeo su valor


            If Not micelda.ToString = "" Then

                'buscamos en la base de datos.

                Dim miscodigo As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value

                Dim miscoincidencia As Boolean = True


                ' Unlike the invoicing path, a failed open here shows the MySQL error and leaves
                ' the handler without opening Modtick.
                If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()

                Try
                    Form1.dbCon.Open()
                Catch ex As MySqlException
                    MsgBox(ex.Message.ToString)
                    miscoincidencia = False
                    Exit Sub


                End Try

                Dim comando As New MySqlCommand
                Dim data As IDataReader
                comando.Connection = Form1.dbCon
                comando.CommandText = "SELECT * FROM `TICKETS` WHERE `ID`=@id;"
                comando.Parameters.AddWithValue("@id", Str(miscodigo))
                comando.CommandType = CommandType.Text
                data = comando.ExecuteReader

                ' If no row matches the ID, the Modtick fields keep whatever they held before.
                While data.Read
                    With Modtick
                        .nticket.Text = data!n_ticket
                        ' Stored numeric codes are used as list positions, e.g. local 2 selects
                        ' the third item. Text is then set to the same number.
                        .local.SelectedIndex = Val(data!local)
                        .local.Text = Val(data!local)
                        .tpv.SelectedIndex = Val(data!TPV)
                        .tpv.Text = Val(data!TPV)
                        .nsesion.Text = data!sesion
                        .nsesion.Text = data!sesion
                        ' If the seller code is not a valid list position, the exception is caught
                        ' and the code is shown as text instead.
                        Try
                            .vendedor.SelectedIndex = Val(data!vendedor)

                        Catch
                            .vendedor.Text = Val(data!vendedor)
                        End Try
                        .cliente.SelectedIndex = Val(data!cliente)
                        .fpago.Text = data!f_pago
                        .fecha.Text = data!fecha
                        .hora.Text = data!hora
                        .imp_entre.Text = data!importe_entregado_fp1
                        .imp_dev.Text = data!importe_devuelto
                        .imp_tot.Text = data!importe_total
                        .tipo.Text = data!tipo

                    End With

                End While
                ' The reader is closed before Modtick loads its lines and shows. dbCon itself
                ' stays open until the dialog returns.
                data.Close()
                data = Nothing
                Modtick.llenar_ltickect()
                Modtick.ShowDialog()
                Form1.dbCon.Close()
            End If
        End If
    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        ' An empty a_modificar means no ticket is chosen. Otherwise the reprint uses the id_tick
        ' and id_TPV fields.
        If Me.a_modificar = "" Then
            MsgBox("Seleccione ticket a imprimir")
        Else
            TPV.imprimir_ant_tick(Me.id_tick, Me.id_TPV)

        End If
    End Sub

End Class
