' Edits lines of the open ticket and prepares a customer invoice from it. mod_imp_linea loads the
' selected row of the per-ticket temp_linea table into the mod_lin dialog and shows it.
' modificar_linea reads the edited quantity and amount back from mod_lin, pads the amount to two
' comma decimals and derives its pre-tax value. It writes both to that row and the quantity to the
' matching temp_scan row, then calls actualizar_ticket and actualizar_escan. modificar_linea_2
' applies the same amount padding to a row of L_TICKETS. Each database step picks Form1.dbCon6 or
' Form1.dbCon with the same server test and closes it after the command.
Imports MySql.Data.MySqlClient

Partial Public Class TPV
    Inherits System.Windows.Forms.Form

#Region "modificar_linea"
    ''' <summary>
    ''' Expects mod_lin to hold the edited values and seleccion to name the row; neither is checked
    ''' here.
    ''' </summary>
    Public Sub modificar_linea()
        Dim MYSTR_TICKET As String
        ' Each ticket has its own line table, named from the Ntpv, Nsesion and Nticket texts, so
        ' terminal 1, session 3, ticket 45 gives temp_linea_1_3_45; the name is concatenated into
        ' the SQL because a table name cannot be a parameter.
        MYSTR_TICKET = "temp_linea_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text
        Dim dbCmd As New MySqlCommand
        Try
            ' dbCon6 is used only when server is not localhost in one of the three spellings
            ' tested, op_line is "1" and server2 is filled; otherwise dbCon. The connection is
            ' closed first because opening one that is already open throws.
            If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                If Form1.dbCon6 IsNot Nothing Then
                    Form1.dbCon6.Close()
                End If
                Form1.dbCon6.Open()
                dbCmd.Connection = Form1.dbCon6
            Else
                If Form1.dbCon IsNot Nothing Then
                    Form1.dbCon.Close()
                End If
                Form1.dbCon.Open()
                dbCmd.Connection = Form1.dbCon
            End If
        Catch
            ' If opening fails, Form1.Conexion is called and the method carries on with the
            ' command as it stands.
            Form1.Conexion()
        End Try

        Dim importeiva As Double
        Dim importe As String
        Dim nchar As String
        importe = mod_lin.importe.Text
        Dim longitud As Integer
        longitud = Len(importe) 'LONGITUD DE IMPORTE 
        Dim i As Integer
        Dim num_puntos As Integer
        Dim bandera As Boolean
        Dim decimales As String
        ' Counts the comma and every non-space character after it, so num_puntos is one more than
        ' the number of decimals typed.
        For i = 1 To longitud
            nchar = Mid(importe, i, 1)
            If nchar = "," Or bandera = True Then
                If nchar <> "" And nchar <> " " Then
                    num_puntos = num_puntos + 1
                    bandera = True
                    decimales = decimales & nchar
                End If
            End If
        Next
        ' "12,5" gives num_puntos 2 and becomes "12,50"; "12," gives 1 and becomes "12,00"; "12"
        ' gives 0 and becomes "12,00". With two or more decimals typed the text is left as it is.
        If num_puntos = 2 Then
            importe = importe & "0"
        End If
        If num_puntos = 1 Then
            importe = importe & "00"
        End If
        If num_puntos = 0 Then
            importe = importe & ",00"
        End If
        Dim s_iva, e_iva As String
        ' The rate text is padded to two digits and put after "1," to form the divisor, so 21
        ' gives "1,21" and 4 gives "1,04". This CDbl and the division of the string importe both
        ' follow the current culture; with a comma decimal separator, "12,10" / 1,21 = 10, then
        ' rounded to two decimals.
        e_iva = Form1.dime_tipo_iva_por_id(mod_lin.t_iva.Text)
        If e_iva.Length < 2 Then
            e_iva = "0" & e_iva
        End If
        s_iva = "1," & e_iva
        importeiva = importe / CDbl(s_iva)
        importeiva = Math.Round(importeiva, 2)


        Dim sqlquery, newcantidad As String
        newcantidad = mod_lin.cant.Text
        ' The row is found by Me.seleccion; the quantity and padded amount are stored as typed
        ' text and the pre-tax amount as its CStr.
        sqlquery = "uPDAte " & MYSTR_TICKET & " set cant=@cant, importe_siva =@importe_siva,importe=@importe where id = @id"
        dbCmd.CommandText = sqlquery
        dbCmd.Parameters.AddWithValue("@cant", newcantidad)
        dbCmd.Parameters.AddWithValue("@importe_siva", CStr(importeiva))
        dbCmd.Parameters.AddWithValue("@importe", importe)
        dbCmd.Parameters.AddWithValue("@id", Me.seleccion)

        dbCmd.CommandType = CommandType.Text
        ' A failed update is shown and logged but does not stop the method, so the list refresh
        ' and the scan update still run.
        Try
            dbCmd.ExecuteNonQuery()
        Catch ex6 As Exception
            Form1.Msg_temp(5, "Error ", ex6.ToString, 2)
            Form1.gestion_de_error(ex6.ToString)
        End Try
        Try
            If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                Form1.dbCon6.Close()
            Else
                Form1.dbCon.Close()
            End If
        Catch
        End Try

        ' Runs only after the update has been executed and the connection closed.
        actualizar_ticket()



        Try
            'ACTUALIZAR SCANNER
            Dim MYSTR_ESCAN As String
            ' The scan table uses the same per-ticket naming and the same line id, so only the
            ' quantity is copied there. Any exception in this block, such as a missing table, is
            ' swallowed by the outer Catch, and actualizar_escan is then skipped.
            MYSTR_ESCAN = "temp_scan_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text
            Dim dbCmd2 As New MySqlCommand
            'CAntidad correcta
            Try
                If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                    If Form1.dbCon6 IsNot Nothing Then
                        Form1.dbCon6.Close()
                    End If
                    Form1.dbCon6.Open()
                    dbCmd2.Connection = Form1.dbCon6
                Else
                    If Form1.dbCon IsNot Nothing Then
                        Form1.dbCon.Close()
                    End If
                    Form1.dbCon.Open()
                    dbCmd2.Connection = Form1.dbCon
                End If
            Catch
                Form1.Conexion()
            End Try



            Dim sqlquery2, newcant As String

            newcant = mod_lin.cant.Text


            sqlquery2 = "uPDAte " & MYSTR_ESCAN & " set cant=@cant where id = @id"
            dbCmd2.CommandText = sqlquery2
            dbCmd2.Parameters.AddWithValue("@cant", newcant)
            dbCmd2.Parameters.AddWithValue("@id", Me.seleccion)

            dbCmd2.CommandType = CommandType.Text
            dbCmd2.ExecuteNonQuery()

            Dim dbCmd6 As New MySqlCommand
            Try
                If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                    Form1.dbCon6.Close()
                Else
                    Form1.dbCon.Close()
                End If
            Catch

            End Try

            actualizar_escan()

        Catch : End Try


    End Sub
#End Region


    ''' <summary>
    ''' Updates one row of L_TICKETS by id. The amount comes from Mod_lin_2.importe, padded as in
    ''' modificar_linea, and goes unchanged into total_importe, total_importe_sdto and precio_civa.
    ''' No pre-tax value is derived here, and iva_art fills both iva_Art and Tipo_iva.
    ''' </summary>
    Sub modificar_linea_2(ByVal cant As String, ByVal import As String, ByVal id As String, ByVal precio_SIVA As String, ByVal iva_art As Integer)
        Dim MYSTR_TICKET As String
        MYSTR_TICKET = "L_TICKETS"
        Dim dbCmd As New MySqlCommand
        Try
            If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                If Form1.dbCon6 IsNot Nothing Then
                    Form1.dbCon6.Close()
                End If
                Form1.dbCon6.Open()
                dbCmd.Connection = Form1.dbCon6
            Else
                If Form1.dbCon IsNot Nothing Then
                    Form1.dbCon.Close()
                End If
                Form1.dbCon.Open()
                dbCmd.Connection = Form1.dbCon
            End If
        Catch
            Form1.Conexion()
        End Try

        Dim importe As String
        Dim nchar As String
        importe = Mod_lin_2.importe.Text
        Dim longitud As Integer
        longitud = Len(importe) 'LONGITUD DE IMPORTE 
        Dim i As Integer
        Dim num_puntos As Integer
        Dim bandera As Boolean
        Dim decimales As String
        For i = 1 To longitud
            nchar = Mid(importe, i, 1)
            If nchar = "," Or bandera = True Then
                If nchar <> "" And nchar <> " " Then
                    num_puntos = num_puntos + 1
                    bandera = True
                    decimales = decimales & nchar
                End If
            End If
        Next
        If num_puntos = 2 Then
            importe = importe & "0"
        End If
        If num_puntos = 1 Then
            importe = importe & "00"
        End If
        If num_puntos = 0 Then
            importe = importe & ",00"
        End If

        Dim sqlquery As String


        sqlquery = "update " & MYSTR_TICKET & " set iva_Art =@iva_art, Tipo_iva=@tipo_iva, precio_SIVA=@precio_siva, num_art =@num_art,total_importe=@total_importe,total_importe_sdto=@total_importe_sdto,precio_civa=@precio_civa where id = @id"

        dbCmd.CommandText = sqlquery
        dbCmd.Parameters.AddWithValue("@iva_art", CStr(iva_art))
        dbCmd.Parameters.AddWithValue("@tipo_iva", CStr(iva_art))
        dbCmd.Parameters.AddWithValue("@precio_siva", precio_SIVA)
        dbCmd.Parameters.AddWithValue("@num_art", cant)
        dbCmd.Parameters.AddWithValue("@total_importe", importe)
        dbCmd.Parameters.AddWithValue("@total_importe_sdto", importe)
        dbCmd.Parameters.AddWithValue("@precio_civa", importe)
        dbCmd.Parameters.AddWithValue("@id", id)
        dbCmd.CommandType = CommandType.Text
        Try
            dbCmd.ExecuteNonQuery()
        Catch ex6 As Exception
            Form1.Msg_temp(5, "Error ", ex6.ToString, 2)
            Form1.gestion_de_error(ex6.ToString)
        End Try
        Try
            If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                Form1.dbCon6.Close()
            Else
                Form1.dbCon.Close()
            End If
        Catch

        End Try

    End Sub

    Private Sub Button24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button24.Click
        mod_imp_linea()
    End Sub
    ''' <summary>
    ''' Nothing selected gives a message in the language chosen by My.Settings.idioma, with any
    ''' value other than "2" or "3" falling back to the Spanish text. A line whose
    ''' control_borrar_VOC is "VOC-" is refused before any query runs.
    ''' </summary>
    Sub mod_imp_linea()
        If seleccion = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    Form1.Msg_temp(5, "Por favor seleccione una linea de la lista", "", 2)
                Case "2"
                    Form1.Msg_temp(5, "S'il vous plaît sélectionnez une ligne dans la liste", "", 2)
                Case "3"
                    Form1.Msg_temp(5, "Please select a line from the list", "", 2)
                Case Else
                    Form1.Msg_temp(5, "Por favor seleccione una linea de la lista", "", 2)
            End Select
        ElseIf control_borrar_VOC = "VOC-" Then
            Form1.Msg_temp(5, "No se puede modificar el importe de una Oferta MelroTro", "", 2)
        Else

            Dim MYSTR_TICKET As String
            MYSTR_TICKET = "temp_linea_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text
            Dim dbCmd As New MySqlCommand
            Try
                If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                    If Form1.dbCon6 IsNot Nothing Then
                        Form1.dbCon6.Close()
                    End If
                    Form1.dbCon6.Open()
                    dbCmd.Connection = Form1.dbCon6
                    ' TextBox4's colour shows which connection was opened: LightCyan for dbCon6,
                    ' White for dbCon.
                    Me.TextBox4.BackColor = System.Drawing.Color.LightCyan
                Else
                    If Form1.dbCon IsNot Nothing Then
                        Form1.dbCon.Close()
                    End If
                    Form1.dbCon.Open()
                    dbCmd.Connection = Form1.dbCon
                    Me.TextBox4.BackColor = System.Drawing.Color.White
                End If
            Catch
                Form1.Conexion()
            End Try
            dbCmd.CommandText = "SELECT * FROM " & MYSTR_TICKET & " where id =@id;"
            dbCmd.Parameters.AddWithValue("@id", seleccion)
            Dim reader As IDataReader
            Try
                reader = dbCmd.ExecuteReader
            Catch ex6 As Exception
                Form1.Msg_temp(5, "Error ", ex6.ToString, 2)
                Form1.gestion_de_error(ex6.ToString)
                ' If the read fails, the method leaves before the dialog opens.
                Exit Sub
            End Try
            ' If several rows matched, the last one read would win; if none match, mod_lin keeps
            ' whatever values it held before.
            Do While reader.Read
                mod_lin.t_iva.Text = reader.Item("tipo_Iva")
                mod_lin.Desc.Text = reader.Item("articulo")
                mod_lin.cant.Text = reader.Item("cant")
                mod_lin.importe.Text = reader.Item("importe")
            Loop
            reader.Close()
            reader = Nothing

            If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                Form1.dbCon6.Close()
            Else
                Form1.dbCon.Close()
            End If
            ' ShowDialog blocks until mod_lin closes and is reached only after the connection has
            ' been closed.
            mod_lin.ShowDialog()
            mod_lin.Focus()
        End If
    End Sub

    Private Sub Button23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button23.Click
        BUSC_ART.ShowDialog()

    End Sub


    ''' <summary>
    ''' Article pages run from 1 to 9: next is disabled on reaching 9 and previous on reaching 1.
    ''' Each move clears the buttons before reloading the family held in id_fam.
    ''' </summary>
    Private Sub sigart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sigart.Click
        reset_ARTICULOS()
        Npagart.Text = Val(Npagart.Text) + 1
        antart.Enabled = True
        If Npagart.Text = "9" Then
            sigart.Enabled = False
        End If
        antart.Enabled = True
        actualizar_ARTICULOS(id_fam, False)
    End Sub

    Private Sub antart_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles antart.Click
        reset_ARTICULOS()
        Npagart.Text = Val(Npagart.Text) - 1
        antart.Enabled = True

        If Npagart.Text = "1" Then
            antart.Enabled = False
        End If
        sigart.Enabled = True
        actualizar_ARTICULOS(id_fam, False)
    End Sub

    Private Sub Button6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' Items 1 to 4 of opciones.iva become the invoice's four rates, so that list needs at
        ' least five entries or this throws.
        alta_FACTURAS_A_CLIENTES_TPV.iva.Text = opciones.iva.Items.Item(1).ToString
        alta_FACTURAS_A_CLIENTES_TPV.iva2.Text = opciones.iva.Items.Item(2).ToString
        alta_FACTURAS_A_CLIENTES_TPV.iva3.Text = opciones.iva.Items.Item(3).ToString
        alta_FACTURAS_A_CLIENTES_TPV.iva4.Text = opciones.iva.Items.Item(4).ToString
        actualizar_lineas_factura_nuevo()
        alta_FACTURAS_A_CLIENTES_TPV.tipo.Text = "N"


        alta_FACTURAS_A_CLIENTES_TPV.fechalistados1.Text = Format(Now.Date, "yyyy-MM-dd") 'Formateamos la fecha de hoy
        alta_FACTURAS_A_CLIENTES_TPV.comedor.Text = comedor.Text
        alta_FACTURAS_A_CLIENTES_TPV.mesa.Text = nmesa.Text

        ' serie_f must be set before the number lookup below, because ultfact is passed its text.
        ' SERIE_F_ID 0 to 3 maps to s1 to s4, and any other value maps to s1.
        Select Case Me.SERIE_F_ID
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
        'ACTUALIZAR NUMERO DE FACTURAS

        If Form1.ex_Fact(Nticket.Text) = 0 Then 'Creamos una nueva factura
            ' With no invoice yet for this ticket, the form opens in mode "I" with the number
            ' ultfact returns for the series. Otherwise it opens in mode "A" and the existing
            ' number is recovered from the ticket number.
            alta_FACTURAS_A_CLIENTES_TPV.inser_actu.Text = "I"

            Dim facturas As Integer
            facturas = Form1.ultfact(alta_FACTURAS_A_CLIENTES_TPV.serie_f.Text)
            alta_FACTURAS_A_CLIENTES_TPV.n_fact.Text = facturas

        Else
            alta_FACTURAS_A_CLIENTES_TPV.inser_actu.Text = "A"
            Form1.recuperar_numero_Factura_nuevo(Nticket.Text)
        End If

        alta_FACTURAS_A_CLIENTES_TPV.ID_CLI.Text = codcli.Text
        alta_FACTURAS_A_CLIENTES_TPV.APE_CLI.Text = APEL_CLI.Text
        alta_FACTURAS_A_CLIENTES_TPV.DNI_CLI.Text = dni_cli.Text
        alta_FACTURAS_A_CLIENTES_TPV.DIRECC_CLI.Text = DIRECC_CLI.Text
        alta_FACTURAS_A_CLIENTES_TPV.N_CLI.Text = Ncliente.Text
        ' The ticket number is recorded as the invoice's source, with type "Ticket".
        alta_FACTURAS_A_CLIENTES_TPV.proviene_De.Text = Nticket.Text
        alta_FACTURAS_A_CLIENTES_TPV.tipo_proviene.Text = "Ticket"
        alta_FACTURAS_A_CLIENTES_TPV.Button9.Enabled = True

        alta_FACTURAS_A_CLIENTES_TPV.ShowDialog()
    End Sub

End Class
