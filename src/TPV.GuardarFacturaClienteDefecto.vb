' Records a customer invoice for the current point-of-sale ticket and then shows or clears the
' customer on the till. Both save routines take amounts, series, invoice number and customer data
' from the alta_FACTURAS_A_CLIENTES_TPV form, and take till identifiers from this form's own
' controls. Each one reopens the shared connection Form1.dbCon, builds an INSERT into FACTURAS and
' hands it to parametros_Factura for binding. guardar_Factura retries once with the customer text
' shortened if the first insert fails, while guardar_Factura_nuevo makes a single attempt. After
' saving, both copy the invoiced customer's details onto this form unless the customer is the
' language's cash placeholder, and cliente_Defecto resets those fields to a blank customer.
Imports MySql.Data.MySqlClient
Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Binds every named placeholder used by the INSERT statements below, so these names must stay
    ''' in step with that SQL text. The caller passes the ticket and customer text because they vary
    ''' with invoice type and retry. Everything else is read as control text at call time, so the
    ''' invoice form must still hold its values. Each value is bound as a string, and any conversion
    ''' to a column's type happens on the database side.
    ''' </summary>
    Private Sub parametros_Factura(ByVal cmd As MySqlCommand, ByVal ticket_f As String, ByVal cliente_f As String)
        cmd.Parameters.AddWithValue("@comedor", alta_FACTURAS_A_CLIENTES_TPV.comedor.Text)
        cmd.Parameters.AddWithValue("@mesa", alta_FACTURAS_A_CLIENTES_TPV.mesa.Text)
        cmd.Parameters.AddWithValue("@ticket", ticket_f)
        cmd.Parameters.AddWithValue("@local", Nlocal.Text)
        cmd.Parameters.AddWithValue("@tpv", Ntpv.Text)
        cmd.Parameters.AddWithValue("@sesion", Nsesion.Text)
        cmd.Parameters.AddWithValue("@vendedor", Nvend.Text)
        cmd.Parameters.AddWithValue("@cliente", cliente_f)
        cmd.Parameters.AddWithValue("@base_imponible", alta_FACTURAS_A_CLIENTES_TPV.base_i.Text)
        cmd.Parameters.AddWithValue("@importe_iva", alta_FACTURAS_A_CLIENTES_TPV.imp_iva.Text)
        cmd.Parameters.AddWithValue("@importe", alta_FACTURAS_A_CLIENTES_TPV.total.Text)
        cmd.Parameters.AddWithValue("@serie", alta_FACTURAS_A_CLIENTES_TPV.serie_f.Text)
        cmd.Parameters.AddWithValue("@n_factura", alta_FACTURAS_A_CLIENTES_TPV.n_fact.Text)
        ' @n_cliente receives the customer's ID while @cliente holds the name text, and
        ' @n_vendedor comes from codcam, separate from the Nvend text bound to @vendedor.
        cmd.Parameters.AddWithValue("@n_cliente", alta_FACTURAS_A_CLIENTES_TPV.ID_CLI.Text)
        cmd.Parameters.AddWithValue("@n_vendedor", codcam.Text)
    End Sub

    ''' <summary>
    ''' Inserts one FACTURAS row with estado 'Abierta' for the invoice typed on
    ''' alta_FACTURAS_A_CLIENTES_TPV. It then shows that customer on this form and puts the customer
    ''' ID into the window caption.
    ''' </summary>
    Public Sub guardar_Factura()
        Dim dbcmd As New MySqlCommand
        Dim cons As String
        Dim ahora As Date = Now
        ' fecha and hora go into the SQL as literal text rather than as parameters. In a .NET
        ' custom format, '/' stands for the current culture's date separator, so the stored date
        ' text follows the machine's regional settings.
        Dim fech As String = Format(ahora.Date, "yyyy/MM/dd")
        Dim sql_ins As String
        Dim hora_aux, min_aux, seg_aux, hora_b As String
        Dim tabla As String
        Dim ticket_f, cliente_f As String
        tabla = "FACTURAS"
        hora_aux = ahora.Hour.ToString
        min_aux = ahora.Minute.ToString
        seg_aux = ahora.Second.ToString

        ' Pads each part to two digits: at 9:05:07 the parts are "9", "5" and "7", which gives
        ' "09:05:07". All three parts come from the single Now value read above, so the date and
        ' time agree.
        If Len(hora_aux) = 1 Then hora_aux = "0" & hora_aux
        If Len(min_aux) = 1 Then min_aux = "0" & min_aux
        If Len(seg_aux) = 1 Then seg_aux = "0" & seg_aux
        hora_b = hora_aux & ":" & min_aux & ":" & seg_aux

        ' The shared connection is closed and reopened on every save so the insert runs on a
        ' freshly opened connection. If Open throws, Form1.Conexion is called instead, and the
        ' command below still uses Form1.dbCon.
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open()

        Catch ex As Exception
            Form1.Conexion()
        End Try

        ' Only "N" and "R" are handled. Both build the same statement and differ only in the
        ' ticket source: the till's current Nticket for N, and ultitick's id_t for R.
        Select Case alta_FACTURAS_A_CLIENTES_TPV.tipo.Text
            Case "N"

                ' estado is written as the fixed text 'Abierta'. The column list and value list
                ' are positional, so adding a column means editing both lists here and the
                ' bindings in parametros_Factura.
                sql_ins = "INSERT INTO " & tabla & "(" & _
                                                   "estado,comedor,mesa,ticket,local,TPV,sesion,vendedor,cliente" & _
                                                    ",fecha,hora,base_imponible,importe_iva,importe,serie,n_factura,n_cliente,n_vendedor) values( " & _
                                                    "'Abierta'" & "," & _
                                                    "@comedor,@mesa,@ticket,@local,@tpv,@sesion,@vendedor,@cliente,'" & _
                                                    fech & "','" & _
                                                    hora_b & "'," & _
                                                    "@base_imponible,@importe_iva,@importe,@serie,@n_factura,@n_cliente,@n_vendedor )"
                ticket_f = Nticket.Text
                ' Customer text is the first name, a space, then the surname, so "Ana" and "Ruiz"
                ' give "Ana Ruiz". On this first attempt it is kept at full length.
                cliente_f = alta_FACTURAS_A_CLIENTES_TPV.N_CLI.Text & " " & alta_FACTURAS_A_CLIENTES_TPV.APE_CLI.Text
            Case "R"

                sql_ins = "INSERT INTO " & tabla & "(" & _
                                                  "estado,comedor,mesa,ticket,local,TPV,sesion,vendedor,cliente" & _
                                                   ",fecha,hora,base_imponible,importe_iva,importe,serie,n_factura,n_cliente,n_vendedor) values( " & _
                                                   "'Abierta'" & "," & _
                                                    "@comedor,@mesa,@ticket,@local,@tpv,@sesion,@vendedor,@cliente,'" & _
                                                    fech & "','" & _
                                                    hora_b & "'," & _
                                                    "@base_imponible,@importe_iva,@importe,@serie,@n_factura,@n_cliente,@n_vendedor )"
                ticket_f = ultitick.id_t.Text
                cliente_f = alta_FACTURAS_A_CLIENTES_TPV.N_CLI.Text & " " & alta_FACTURAS_A_CLIENTES_TPV.APE_CLI.Text

        End Select

        ' The command is built only after the SQL is chosen. parametros_Factura must run on it
        ' before execution, because every placeholder in sql_ins needs a value.
        dbcmd = New MySqlCommand
        dbcmd.CommandText = sql_ins
        dbcmd.CommandType = CommandType.Text
        dbcmd.Connection = Form1.dbCon
        parametros_Factura(dbcmd, ticket_f, cliente_f)

        ' Any failure of this first insert, whatever its cause, leads to one retry below. Only a
        ' failure of that retry reaches the caller.
        Try
            dbcmd.ExecuteNonQuery()
        Catch
            Select Case alta_FACTURAS_A_CLIENTES_TPV.tipo.Text
                Case "N"

                    sql_ins = "INSERT INTO " & tabla & "(" & _
                                                       "estado,comedor,mesa,ticket,local,TPV,sesion,vendedor,cliente" & _
                                                        ",fecha,hora,base_imponible,importe_iva,importe,serie,n_factura,n_cliente,n_vendedor) values( " & _
                                                        "'Abierta'" & "," & _
                                                        "@comedor,@mesa,@ticket,@local,@tpv,@sesion,@vendedor,@cliente,'" & _
                                                        fech & "','" & _
                                                        hora_b & "'," & _
                                                        "@base_imponible,@importe_iva,@importe,@serie,@n_factura,@n_cliente,@n_vendedor )"
                    ticket_f = Nticket.Text
                    ' The retry changes one thing: Mid cuts the customer text to its first 40
                    ' characters. A 52-character name keeps characters 1 to 40, while "Ana Ruiz"
                    ' stays unchanged.
                    cliente_f = Mid(alta_FACTURAS_A_CLIENTES_TPV.N_CLI.Text & " " & alta_FACTURAS_A_CLIENTES_TPV.APE_CLI.Text, 1, 40)
                Case "R"

                    sql_ins = "INSERT INTO " & tabla & "(" & _
                                                      "estado,comedor,mesa,ticket,local,TPV,sesion,vendedor,cliente" & _
                                                       ",fecha,hora,base_imponible,importe_iva,importe,serie,n_factura,n_cliente,n_vendedor) values( " & _
                                                       "'Abierta'" & "," & _
                                                        "@comedor,@mesa,@ticket,@local,@tpv,@sesion,@vendedor,@cliente,'" & _
                                                        fech & "','" & _
                                                        hora_b & "'," & _
                                                        "@base_imponible,@importe_iva,@importe,@serie,@n_factura,@n_cliente,@n_vendedor )"
                    ticket_f = ultitick.id_t.Text
                    cliente_f = Mid(alta_FACTURAS_A_CLIENTES_TPV.N_CLI.Text & " " & alta_FACTURAS_A_CLIENTES_TPV.APE_CLI.Text, 1, 40)

            End Select
            ' A new command is created so the parameter names are not added a second time to the
            ' command that failed.
            dbcmd = New MySqlCommand
            dbcmd.CommandText = sql_ins
            dbcmd.CommandType = CommandType.Text
            dbcmd.Connection = Form1.dbCon
            parametros_Factura(dbcmd, ticket_f, cliente_f)
            dbcmd.ExecuteNonQuery()

        End Try
        ' The cash-customer placeholder depends on the language setting: "Contado" for setting 1
        ' and any unlisted value, "Cash" for 2 and 3. For a real customer, the ID, surname, DNI,
        ' address and name are copied onto this form. For the placeholder, nothing on the form
        ' changes.
        Select Case My.Settings.idioma

            Case "1"
                If alta_FACTURAS_A_CLIENTES_TPV.N_CLI.Text <> "Contado" Then
                    ' Here the customer ID goes into the form caption rather than into codcli, as
                    ' guardar_Factura_nuevo does.
                    Me.Text = alta_FACTURAS_A_CLIENTES_TPV.ID_CLI.Text
                    Me.APEL_CLI.Text = alta_FACTURAS_A_CLIENTES_TPV.APE_CLI.Text
                    Me.dni_cli.Text = alta_FACTURAS_A_CLIENTES_TPV.DNI_CLI.Text
                    Me.DIRECC_CLI.Text = alta_FACTURAS_A_CLIENTES_TPV.DIRECC_CLI.Text
                    Me.Ncliente.Text = alta_FACTURAS_A_CLIENTES_TPV.N_CLI.Text
                Else

                End If
            Case "2"
                If alta_FACTURAS_A_CLIENTES_TPV.N_CLI.Text <> "Cash" Then
                    Me.Text = alta_FACTURAS_A_CLIENTES_TPV.ID_CLI.Text
                    Me.APEL_CLI.Text = alta_FACTURAS_A_CLIENTES_TPV.APE_CLI.Text
                    Me.dni_cli.Text = alta_FACTURAS_A_CLIENTES_TPV.DNI_CLI.Text
                    Me.DIRECC_CLI.Text = alta_FACTURAS_A_CLIENTES_TPV.DIRECC_CLI.Text
                    Me.Ncliente.Text = alta_FACTURAS_A_CLIENTES_TPV.N_CLI.Text
                Else

                End If
            Case "3"
                If alta_FACTURAS_A_CLIENTES_TPV.N_CLI.Text <> "Cash" Then
                    Me.Text = alta_FACTURAS_A_CLIENTES_TPV.ID_CLI.Text
                    Me.APEL_CLI.Text = alta_FACTURAS_A_CLIENTES_TPV.APE_CLI.Text
                    Me.dni_cli.Text = alta_FACTURAS_A_CLIENTES_TPV.DNI_CLI.Text
                    Me.DIRECC_CLI.Text = alta_FACTURAS_A_CLIENTES_TPV.DIRECC_CLI.Text
                    Me.Ncliente.Text = alta_FACTURAS_A_CLIENTES_TPV.N_CLI.Text
                Else

                End If
            Case Else
                If alta_FACTURAS_A_CLIENTES_TPV.N_CLI.Text <> "Contado" Then
                    Me.Text = alta_FACTURAS_A_CLIENTES_TPV.ID_CLI.Text
                    Me.APEL_CLI.Text = alta_FACTURAS_A_CLIENTES_TPV.APE_CLI.Text
                    Me.dni_cli.Text = alta_FACTURAS_A_CLIENTES_TPV.DNI_CLI.Text
                    Me.DIRECC_CLI.Text = alta_FACTURAS_A_CLIENTES_TPV.DIRECC_CLI.Text
                    Me.Ncliente.Text = alta_FACTURAS_A_CLIENTES_TPV.N_CLI.Text
                Else

                End If

        End Select

    End Sub
    ''' <summary>
    ''' Runs the same insert as guardar_Factura but makes a single attempt with the customer text at
    ''' full length. Afterwards it writes the customer ID into codcli instead of the window caption.
    ''' </summary>
    Public Sub guardar_Factura_nuevo()
        Dim dbcmd As New MySqlCommand
        Dim cons As String
        Dim ahora As Date = Now
        Dim fech As String = Format(ahora.Date, "yyyy/MM/dd")
        Dim sql_ins As String
        Dim hora_aux, min_aux, seg_aux, hora_b As String
        Dim tabla As String
        Dim ticket_f, cliente_f As String
        tabla = "FACTURAS"
        hora_aux = ahora.Hour.ToString
        min_aux = ahora.Minute.ToString
        seg_aux = ahora.Second.ToString

        If Len(hora_aux) = 1 Then hora_aux = "0" & hora_aux
        If Len(min_aux) = 1 Then min_aux = "0" & min_aux
        If Len(seg_aux) = 1 Then seg_aux = "0" & seg_aux
        hora_b = hora_aux & ":" & min_aux & ":" & seg_aux

        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open()

        Catch ex As Exception
            Form1.Conexion()
        End Try

        ' The ticket source follows the same N/R split as in guardar_Factura, and the statement
        ' text is identical.
        Select Case alta_FACTURAS_A_CLIENTES_TPV.tipo.Text
            Case "N"

                sql_ins = "INSERT INTO " & tabla & "(" & _
                                                   "estado,comedor,mesa,ticket,local,TPV,sesion,vendedor,cliente" & _
                                                    ",fecha,hora,base_imponible,importe_iva,importe,serie,n_factura,n_cliente,n_vendedor) values( " & _
                                                    "'Abierta'" & "," & _
                                                    "@comedor,@mesa,@ticket,@local,@tpv,@sesion,@vendedor,@cliente,'" & _
                                                    fech & "','" & _
                                                    hora_b & "'," & _
                                                    "@base_imponible,@importe_iva,@importe,@serie,@n_factura,@n_cliente,@n_vendedor )"
                ticket_f = Nticket.Text
                cliente_f = alta_FACTURAS_A_CLIENTES_TPV.N_CLI.Text & " " & alta_FACTURAS_A_CLIENTES_TPV.APE_CLI.Text
            Case "R"

                sql_ins = "INSERT INTO " & tabla & "(" & _
                                                  "estado,comedor,mesa,ticket,local,TPV,sesion,vendedor,cliente" & _
                                                   ",fecha,hora,base_imponible,importe_iva,importe,serie,n_factura,n_cliente,n_vendedor) values( " & _
                                                   "'Abierta'" & "," & _
                                                    "@comedor,@mesa,@ticket,@local,@tpv,@sesion,@vendedor,@cliente,'" & _
                                                    fech & "','" & _
                                                    hora_b & "'," & _
                                                    "@base_imponible,@importe_iva,@importe,@serie,@n_factura,@n_cliente,@n_vendedor )"
                ticket_f = ultitick.id_t.Text
                cliente_f = alta_FACTURAS_A_CLIENTES_TPV.N_CLI.Text & " " & alta_FACTURAS_A_CLIENTES_TPV.APE_CLI.Text

        End Select

        dbcmd = New MySqlCommand
        dbcmd.CommandText = sql_ins
        dbcmd.CommandType = CommandType.Text
        dbcmd.Connection = Form1.dbCon
        parametros_Factura(dbcmd, ticket_f, cliente_f)
        ' There is no retry here. An exception from this call ends the method before any customer
        ' field on this form is updated.
        dbcmd.ExecuteNonQuery()

        ' The placeholder names match guardar_Factura: "Contado" for setting 1 and unlisted
        ' values, "Cash" for 2 and 3.
        Select Case My.Settings.idioma

            Case "1"
                If alta_FACTURAS_A_CLIENTES_TPV.N_CLI.Text <> "Contado" Then
                    Me.codcli.Text = alta_FACTURAS_A_CLIENTES_TPV.ID_CLI.Text
                    Me.APEL_CLI.Text = alta_FACTURAS_A_CLIENTES_TPV.APE_CLI.Text
                    Me.dni_cli.Text = alta_FACTURAS_A_CLIENTES_TPV.DNI_CLI.Text
                    Me.DIRECC_CLI.Text = alta_FACTURAS_A_CLIENTES_TPV.DIRECC_CLI.Text
                    Me.Ncliente.Text = alta_FACTURAS_A_CLIENTES_TPV.N_CLI.Text
                Else

                End If
            Case "2"
                If alta_FACTURAS_A_CLIENTES_TPV.N_CLI.Text <> "Cash" Then
                    Me.codcli.Text = alta_FACTURAS_A_CLIENTES_TPV.ID_CLI.Text
                    Me.APEL_CLI.Text = alta_FACTURAS_A_CLIENTES_TPV.APE_CLI.Text
                    Me.dni_cli.Text = alta_FACTURAS_A_CLIENTES_TPV.DNI_CLI.Text
                    Me.DIRECC_CLI.Text = alta_FACTURAS_A_CLIENTES_TPV.DIRECC_CLI.Text
                    Me.Ncliente.Text = alta_FACTURAS_A_CLIENTES_TPV.N_CLI.Text
                Else

                End If
            Case "3"
                If alta_FACTURAS_A_CLIENTES_TPV.N_CLI.Text <> "Cash" Then
                    Me.codcli.Text = alta_FACTURAS_A_CLIENTES_TPV.ID_CLI.Text
                    Me.APEL_CLI.Text = alta_FACTURAS_A_CLIENTES_TPV.APE_CLI.Text
                    Me.dni_cli.Text = alta_FACTURAS_A_CLIENTES_TPV.DNI_CLI.Text
                    Me.DIRECC_CLI.Text = alta_FACTURAS_A_CLIENTES_TPV.DIRECC_CLI.Text
                    Me.Ncliente.Text = alta_FACTURAS_A_CLIENTES_TPV.N_CLI.Text
                Else

                End If
            Case Else
                If alta_FACTURAS_A_CLIENTES_TPV.N_CLI.Text <> "Contado" Then
                    Me.codcli.Text = alta_FACTURAS_A_CLIENTES_TPV.ID_CLI.Text
                    Me.APEL_CLI.Text = alta_FACTURAS_A_CLIENTES_TPV.APE_CLI.Text
                    Me.dni_cli.Text = alta_FACTURAS_A_CLIENTES_TPV.DNI_CLI.Text
                    Me.DIRECC_CLI.Text = alta_FACTURAS_A_CLIENTES_TPV.DIRECC_CLI.Text
                    Me.Ncliente.Text = alta_FACTURAS_A_CLIENTES_TPV.N_CLI.Text
                Else

                End If

        End Select

    End Sub
    ''' <summary>
    ''' Resets the till to no customer. Both balances and the total become the comma-decimal text
    ''' "0,00", the customer picture is removed, the customer code and discount become "0", and ncli
    ''' and Ncliente get a language-dependent "none" label.
    ''' </summary>
    Sub cliente_Defecto()
        Me.scli.Text = "0,00"
        Me.scli_reg.Text = "0,00"
        Me.total.Text = "0,00"
        ' This copy runs after Me.total is set, so the secondary display shows the zeroed total
        ' rather than the previous one.
        display_Secundario.total.Text = Me.total.Text
        Me.img_cliente.Image = Nothing
        ' Setting 1 and any unlisted value give "Ninguno", 2 gives "Aucun", and 3 gives "None".
        ' The code and discount resets are identical in every branch.
        Select Case My.Settings.idioma

            Case "1"
                Me.ncli.Text = "Ninguno"
                Me.codcli.Text = "0"
                Me.Ncliente.Text = "Ninguno"
                Me.ndto.Text = "0"
            Case "2"
                Me.ncli.Text = "Aucun"
                Me.codcli.Text = "0"
                Me.Ncliente.Text = "Aucun"
                Me.ndto.Text = "0"
            Case "3"
                Me.ncli.Text = "None"
                Me.codcli.Text = "0"
                Me.Ncliente.Text = "None"
                Me.ndto.Text = "0"
            Case Else
                Me.ncli.Text = "Ninguno"
                Me.codcli.Text = "0"
                Me.Ncliente.Text = "Ninguno"
                Me.ndto.Text = "0"
        End Select

    End Sub
End Class
