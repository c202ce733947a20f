' Works on the open sale's ticket lines through MySQL, using connections shared on Form1. Two of
' the routines reload a stored ticket's lines into the alta_FACTURAS_A_CLIENTES_TPV invoice form
' and derive its total, tax base and VAT. actualizar_escan loads the scan table of the current
' till, session and ticket into DataGridView2. existe_cod_art_en_lineas merges a repeated article
' into its existing line and reports the outcome in existia_art_en_lineas. Each routine closes and
' reopens its shared connection before querying, and calls Form1.Conexion() if opening fails.
Imports MySql.Data
Imports MySql.Data.MySqlClient

Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the lines of the ticket held in ultitick.id_t into the invoice form. total_importe is
    ''' summed into total and imp_sdto, and the tax base and VAT are derived from the form's iva. If
    ''' Fill fails, the error is shown and the load stops.
    ''' </summary>
    Public Sub actualizar_lineas_factura_reimprimir()
        Dim iva As String
        ' A one-digit rate is padded so "4" gives "1,04", not "1,4". With a comma decimal
        ' separator, a total of 104,00 gives base 100 and VAT 4, and rate 21 turns 121,00 into 100
        ' and 21.
        Dim ivaT As String
1:
2:      Dim consulta As String = "temp_linea_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text

        ' The query returns ID, Desc_art, num_art, total_importe and GRUPO. Grid column 3
        ' (total_importe) is the only one summed into the total.
        Dim conComand As New MySqlCommand

3:      If Form1.dbCon IsNot Nothing Then
4:          Form1.dbCon.Close()
        End If
5:      Try
6:          Form1.dbCon.Open()
7:      Catch ex As Exception
8:          Form1.Conexion()
        End Try

9:      conComand.Connection = Form1.dbCon
10:     conComand.CommandText = "SELECT ID,Desc_art,num_art,total_importe,GRUPO FROM L_TICKETS where n_ticket = @n_ticket"
        ' The ticket number comes from ultitick.id_t, not from this form's Nticket.
        conComand.Parameters.AddWithValue("@n_ticket", ultitick.id_t.Text)

11:     conComand.CommandType = CommandType.Text
12:     conComand.Connection = Form1.dbCon
13:     Dim dataAdapter = New MySqlDataAdapter(conComand)
14:     Dim dataSet = New DataSet()

15:     Try
16:         dataAdapter.Fill(dataSet)


17:     Catch ex As Exception

18:         MsgBox(ex.ToString)
            ' The connection is closed before leaving, so the next caller's close-and-reopen
            ' starts from a closed state.
            Form1.dbCon.Close()
19:         Exit Sub
        End Try

20:     alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.DataSource = dataSet.Tables(0).DefaultView


21:     alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Columns(0).Width = 1
22:     alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Columns(1).Width = 355
23:     alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Columns(2).Width = 132
24:     alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Columns(3).Width = 145
25:     alta_FACTURAS_A_CLIENTES_TPV.imp_sdto.Text = "0,00"
26:     alta_FACTURAS_A_CLIENTES_TPV.total.Text = "0,00"

27:     For i = 0 To alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.RowCount - 1
28:         alta_FACTURAS_A_CLIENTES_TPV.total.Text = CDbl(alta_FACTURAS_A_CLIENTES_TPV.total.Text) + CDbl(alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Item(3, i).Value)
        Next
29:     If alta_FACTURAS_A_CLIENTES_TPV.total.Text = "" Then alta_FACTURAS_A_CLIENTES_TPV.total.Text = "0"
30:     alta_FACTURAS_A_CLIENTES_TPV.total.Text = Form1.poner_ceros_importes(alta_FACTURAS_A_CLIENTES_TPV.total.Text)
31:     alta_FACTURAS_A_CLIENTES_TPV.imp_sdto.Text = alta_FACTURAS_A_CLIENTES_TPV.total.Text

32:     If Len(alta_FACTURAS_A_CLIENTES_TPV.iva.Text) = 1 Then
33:         iva = "0" & alta_FACTURAS_A_CLIENTES_TPV.iva.Text
        Else

34:         iva = alta_FACTURAS_A_CLIENTES_TPV.iva.Text
        End If

35:     ivaT = "1," & iva
36:     alta_FACTURAS_A_CLIENTES_TPV.base_i.Text = Math.Round(CDbl(alta_FACTURAS_A_CLIENTES_TPV.total.Text) / CDbl(ivaT), 2)
37:     alta_FACTURAS_A_CLIENTES_TPV.imp_iva.Text = Math.Round(CDbl(alta_FACTURAS_A_CLIENTES_TPV.total.Text) - CDbl(alta_FACTURAS_A_CLIENTES_TPV.base_i.Text), 2)
38:     Form1.dbCon.Close()
    End Sub
    ''' <summary>
    ''' Does the same as actualizar_lineas_factura_reimprimir, step for step: same query, column
    ''' widths, summing and base/VAT split.
    ''' </summary>
    Public Sub actualizar_lineas_factura_reimprimir_nuevo()
        Dim iva As String
        Dim ivaT As String
1:
2:      Dim consulta As String = "temp_linea_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text

        Dim conComand As New MySqlCommand

3:      If Form1.dbCon IsNot Nothing Then
4:          Form1.dbCon.Close()
        End If
5:      Try
6:          Form1.dbCon.Open()
7:      Catch ex As Exception
8:          Form1.Conexion()
        End Try
9:      conComand.Connection = Form1.dbCon
10:     conComand.CommandText = "SELECT ID,Desc_art,num_art,total_importe,GRUPO FROM L_TICKETS where n_ticket = @n_ticket"
        conComand.Parameters.AddWithValue("@n_ticket", ultitick.id_t.Text)

11:     conComand.CommandType = CommandType.Text
12:     conComand.Connection = Form1.dbCon
13:     Dim dataAdapter = New MySqlDataAdapter(conComand)
14:     Dim dataSet = New DataSet()

15:     Try
16:         dataAdapter.Fill(dataSet)


17:     Catch ex As Exception

18:         MsgBox(ex.ToString)
            Form1.dbCon.Close()
19:         Exit Sub
        End Try

20:     alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.DataSource = dataSet.Tables(0).DefaultView


21:     alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Columns(0).Width = 1
22:     alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Columns(1).Width = 355
23:     alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Columns(2).Width = 132
24:     alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Columns(3).Width = 145
25:     alta_FACTURAS_A_CLIENTES_TPV.imp_sdto.Text = "0,00"
26:     alta_FACTURAS_A_CLIENTES_TPV.total.Text = "0,00"
27:     For i = 0 To alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.RowCount - 1
28:         alta_FACTURAS_A_CLIENTES_TPV.total.Text = CDbl(alta_FACTURAS_A_CLIENTES_TPV.total.Text) + CDbl(alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Item(3, i).Value)
        Next
29:     If alta_FACTURAS_A_CLIENTES_TPV.total.Text = "" Then alta_FACTURAS_A_CLIENTES_TPV.total.Text = "0"
30:     alta_FACTURAS_A_CLIENTES_TPV.total.Text = Form1.poner_ceros_importes(alta_FACTURAS_A_CLIENTES_TPV.total.Text)
31:     alta_FACTURAS_A_CLIENTES_TPV.imp_sdto.Text = alta_FACTURAS_A_CLIENTES_TPV.total.Text

32:     If Len(alta_FACTURAS_A_CLIENTES_TPV.iva.Text) = 1 Then
33:         iva = "0" & alta_FACTURAS_A_CLIENTES_TPV.iva.Text
        Else

34:         iva = alta_FACTURAS_A_CLIENTES_TPV.iva.Text
        End If

35:     ivaT = "1," & iva
36:     alta_FACTURAS_A_CLIENTES_TPV.base_i.Text = Math.Round(CDbl(alta_FACTURAS_A_CLIENTES_TPV.total.Text) / CDbl(ivaT), 2)
37:     alta_FACTURAS_A_CLIENTES_TPV.imp_iva.Text = Math.Round(CDbl(alta_FACTURAS_A_CLIENTES_TPV.total.Text) - CDbl(alta_FACTURAS_A_CLIENTES_TPV.base_i.Text), 2)
38:     Form1.dbCon.Close()
    End Sub
    ''' <summary>
    ''' Loads cod and cant from this ticket's scan table into DataGridView2. Any exception is
    ''' swallowed by the empty Catch, and nothing is reported to the user.
    ''' </summary>
    Public Sub actualizar_escan()
1:      Try

            ' The table name joins the till, session and ticket boxes, so Ntpv "1", Nsesion "3"
            ' and Nticket "17" read temp_scan_1_3_17.
            Dim consulta As String = "temp_scan_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text
            If Form1.dbCon IsNot Nothing Then
                Form1.dbCon.Close()
            End If
            ' If Open throws, Form1.Conexion() is called instead and the query goes ahead on
            ' whatever dbCon is afterwards.
            Try
                Form1.dbCon.Open()
            Catch ex As Exception
                Form1.Conexion()
            End Try
            Dim conComand As New MySqlCommand
            Dim dbDataAdapter As MySqlDataAdapter
            Dim dbDataSet As DataSet

            conComand.Connection = Form1.dbCon
            ' The table name is concatenated into the SQL because identifiers cannot be passed as
            ' parameters.
            conComand.CommandText = "SELECT cod,cant FROM " & consulta
            conComand.CommandType = CommandType.Text

            conComand.Connection = Form1.dbCon

            dbDataAdapter = New MySqlDataAdapter(conComand)

            dbDataSet = New DataSet()

            dbDataAdapter.Fill(dbDataSet)

            DataGridView2.DataSource = dbDataSet.Tables(0).DefaultView

            Dim tFilas As Integer = DataGridView2.RowCount - 1


            ' Reached only on success. A failure before this line leaves dbCon in whatever state
            ' it was in.
            Form1.dbCon.Close()
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Looks for a line with the same article code in the ticket's temp_linea table, skipping
    ''' articles whose name starts with "(#)". If one is found, adds cant_Art and imp_art to it,
    ''' calls actualizar_ticket and updates the secondary display. existia_art_en_lineas ends True
    ''' only in that case.
    ''' </summary>
    Public Sub existe_cod_art_en_lineas(ByVal cod_art As String, _
                                        ByVal art As String, _
                                        ByVal cant_Art As String, ByVal imp_art As String)
        existia_art_en_lineas = False
        ' cant stays "" unless a row is read, and that empty value is what later selects the "not
        ' found" branch.
        Dim cant, imp, total_imp_f, Tot_cant As String
        Dim n_dec_cont_ As Integer
        Dim v_coma As Boolean
        Dim imp_S_punto As String
        Dim consulta As String

10:     cant = ""
11:     imp = "" : total_imp_f = ""
12:     Tot_cant = ""
13:     Dim id As String = ""
1:      Do
2:          consulta = "temp_linea_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text

            ' The surrounding Do runs once (Loop Until 1 = 1), so Exit Do can skip to the merge
            ' test when the reader cannot be opened.
            Dim conComand As New MySqlCommand
3:          Try

4:              If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
5:                  If Form1.dbCon6 IsNot Nothing Then
6:                      Form1.dbCon6.Close()
                    End If

7:                  Form1.dbCon6.Open()
8:                  conComand.Connection = Form1.dbCon6
9:                  Me.TextBox4.BackColor = Color.LightCyan
                Else
14:                 If Form1.dbCon IsNot Nothing Then
15:                     Form1.dbCon.Close()
                    End If
17:                 Form1.dbCon.Open()
18:                 conComand.Connection = Form1.dbCon
19:                 Me.TextBox4.BackColor = Color.White
                End If
20:         Catch ex As Exception
21:             Form1.Conexion()

            End Try


22:         conComand.CommandText = "SELECT * FROM `" & consulta & "` WHERE `cod_articulo`=@cod_articulo and articulo not like '(#)%';"
            conComand.Parameters.AddWithValue("@cod_articulo", cod_art)

26:         conComand.CommandType = CommandType.Text
            Dim lector As IDataReader

27:         Try
28:             lector = conComand.ExecuteReader
29:         Catch ex As Exception
30:             reintento()
                ' reintento() runs and the lookup ends as if no line matched.
                Exit Do
            End Try
            ' When several lines match, each read overwrites the last, so the final row's cant,
            ' importe and id are used.
            While lector.Read()
                cant = lector("cant")
                imp = lector("importe")
                id = lector("id")
            End While
41:         lector.Close()

            lector = Nothing
        Loop Until 1 = 1

42:     If cant <> "" Then
43:         If Form1.dbCon2 IsNot Nothing Then
44:             Form1.dbCon2.Close()
            End If

45:         Form1.dbCon2.Open()

            ' Existing amount plus the new one, rounded to two places. For example, 2,50 + 2,50
            ' gives "5".
            total_imp_f = Math.Round(CDbl(imp) + CDbl(imp_art), 2)
            ' This is the length of the integer part's text, so "5" gives 1 and "123,4" gives 3.
            n_dec_cont_ = Len(Int(total_imp_f))
            Dim va As Integer
            Dim vc As String
            ' Scans that many leading characters and counts every non-blank character from the
            ' first comma onward into va.
            For I = 1 To n_dec_cont_
                vc = Mid(total_imp_f, I, 1)
                If vc = "," Or v_coma = True Then

                    If vc <> "" And vc <> " " Then

                        va = va + 1
                        v_coma = True
                        imp_S_punto = imp_S_punto + vc
                    Else
                        GoTo cont
                    End If
                Else
                    GoTo cont
                End If
cont:
            Next
            ' va picks the padding. For "5", no comma is seen, va is 0 and the result is "5,00".
            If va = 2 Then total_imp_f = total_imp_f & "0"
            If va = 1 Then total_imp_f = total_imp_f & "00"
            If va = 0 Then total_imp_f = total_imp_f & ",00"


            ' An empty quantity counts as one unit, so an existing cant of 2 becomes 3.
            If cant_Art = "" Then cant_Art = "1"
            ' Tot_cant is the old quantity plus the added one, rounded to two places.
            Tot_cant = Math.Round(CDbl(cant) + CDbl(cant_Art), 2)
            Dim conComand2 As New MySqlCommand
            Try

                ' The remote branch is taken only when server is not localhost in any of the three
                ' casings tested, op_line is "1" and server2 is set. It uses dbCon6 and tints
                ' TextBox4 light cyan. Otherwise TextBox4 is set white.
                If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                    If Form1.dbCon6 IsNot Nothing Then
                        Form1.dbCon6.Close()
                    End If

                    Form1.dbCon6.Open()
                    conComand2.Connection = Form1.dbCon6
                    Me.TextBox4.BackColor = Color.LightCyan
                Else
                    If Form1.dbCon IsNot Nothing Then
                        Form1.dbCon.Close()
                    End If
                    Form1.dbCon.Open()
                    conComand2.Connection = Form1.dbCon2
                    Me.TextBox4.BackColor = Color.White
                End If
            Catch ex As Exception
                ' A connection failure here is not fatal: Conexion() runs and the UPDATE is still
                ' attempted.
                Form1.Conexion()

            End Try
            ' Targets the single row by the ID read in the lookup, replacing its quantity and
            ' amount with the summed values.
            conComand2.CommandText = "uPDAte " & consulta & " set cant= @cant, importe = @importe Where ID = @id"
            conComand2.Parameters.AddWithValue("@cant", Tot_cant)
            conComand2.Parameters.AddWithValue("@importe", total_imp_f)
            conComand2.Parameters.AddWithValue("@id", id)
            conComand2.CommandType = CommandType.Text

            conComand2.ExecuteNonQuery()
            ' Uses the same condition as the connection choice, so the connection opened above is
            ' the one closed.
            If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                Form1.dbCon6.Close()
                Form1.dbCon2.Close()
            Else
                Form1.dbCon2.Close()
            End If
            ' Called only after the UPDATE has been executed, and before the flag is set.
            actualizar_ticket()
            existia_art_en_lineas = True

            ' The display is touched only when usar_display is "1".
            If My.Settings.usar_display = "1" Then

                Select Case My.Settings.tipo_display_secundario
                    Case "0"
                        ' Type "0" shows the article, its new quantity, the new line amount and
                        ' this form's total through Form1.escribir_lineas.
                        Form1.escribir_lineas(art, Tot_cant, total_imp_f, Me.total.Text)

                    Case "1"

                        ' Type "1" switches display_Secundario from its idle panel to its sale
                        ' panel. Any other type value changes nothing.
                        display_Secundario.Panel_reposo.Visible = False
                        display_Secundario.Panel_venta.Visible = True
                End Select
            End If

        Else


            ' No matching line was read, either because none exists or because the reader failed,
            ' so the caller gets False.
            existia_art_en_lineas = False
        End If
        ' The final close uses the same remote/local test, so it closes dbCon6 or dbCon whether or
        ' not a line was merged.
        If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
            Form1.dbCon6.Close()
        Else
            Form1.dbCon.Close()
        End If
    End Sub

End Class
