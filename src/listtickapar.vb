' Lists parked tickets in DataGrid4 and acts on the one the user picks. A click on any grid row
' copies the ticket number from its first column into id_t, and that text is the value Button1 and
' Button3 both read. The click also decides whether Button3 is enabled. Button1 reads that parked
' ticket's header from TICKETS_APAR into the TPV form, copies its lines into the temporary tables
' and hides this form. Button3 marks the ticket void in TICKETS_APAR and TICKETS and voids its
' invoice. Two public methods do the same load by table number, or set an hN marker on
' hostal_inicio.
Imports System.Data.Odbc
Imports System.Data.Sql
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient
''' <summary>
''' LISTADO DE TICKETS APARCADOS
''' </summary>
''' <remarks></remarks>
Public Class listtickapar
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Hides the form instead of closing it, so the instance and the ticket number left in id_t
        ' remain until the form is shown again.
        Me.Hide()
    End Sub

    Private Sub DataGrid4_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellClick
        'obtenemos el numero de ticket de la primera columna
        If e.RowIndex < 0 Then Exit Sub
        ' RowIndex -1, from a header click, was already rejected. Here a first cell whose value is
        ' DBNull or empty text turns into "" and ends the handler before id_t is changed.
        Dim VALOR As New Object
        VALOR = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If VALOR.ToString = "" Then Exit Sub

        Dim RESULTADO As New Object
        RESULTADO = DataGrid4.Rows(e.RowIndex).Cells(0).Value

        ' Str puts a leading space before a non-negative number, so the first character is checked
        ' and dropped. Example: a cell value of 57 gives " 57" with length 3, and Mid from
        ' position 2 leaves "57". Mid returns only what remains when the count is too large. A
        ' negative value has no leading space and is kept as it is.
        id_t.Text = Str(RESULTADO)
        Dim lenght = Len(id_t.Text)
        Dim parte_caracter = Mid(id_t.Text, 1, 1)
        If parte_caracter = " " Then
            id_t.Text = Mid(id_t.Text, 2, lenght)

        End If

        ' The delete button is disabled only when both conditions hold: the role label is not the
        ' manager text and solo_encargado_eliminar is "1". In every other case it is enabled, so
        ' both inner branches for the manager give True. The manager text depends on the language:
        ' "2" and "3" compare against "Manager", and the other values compare against "Encargado".
        Select Case My.Settings.idioma
            Case "1"
                If TPV.cama_encar.Text = "Encargado" Then
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        Button3.Enabled = True
                    Else
                        Button3.Enabled = True
                    End If
                Else
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        Button3.Enabled = False
                    Else
                        Button3.Enabled = True
                    End If
                End If
            ' Here "2" and "3" share one branch; the other grid handlers list them as separate
            ' cases with identical bodies.
            Case "2", "3"
                If TPV.cama_encar.Text = "Manager" Then
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        Button3.Enabled = True
                    Else
                        Button3.Enabled = True
                    End If
                Else
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        Button3.Enabled = False
                    Else
                        Button3.Enabled = True
                    End If
                End If

            Case Else
                If TPV.cama_encar.Text = "Encargado" Then
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        Button3.Enabled = True
                    Else
                        Button3.Enabled = True
                    End If
                Else
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        Button3.Enabled = False
                    Else
                        Button3.Enabled = True
                    End If
                End If

        End Select


    End Sub

    Private Sub DataGrid4_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick
        'obtenemos el numero de ticket de la primera columna
        If e.RowIndex < 0 Then Exit Sub
        ' Does the same row handling as CellClick and also enables Button1, so loading a ticket
        ' becomes possible from a content click.
        Dim VALOR As New Object
        VALOR = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If VALOR.ToString = "" Then Exit Sub

        Dim RESULTADO As New Object
        RESULTADO = DataGrid4.Rows(e.RowIndex).Cells(0).Value

        ' Strips the leading space from Str as in CellClick, so id_t holds only the digits that
        ' the SQL parameters later use.
        id_t.Text = Str(RESULTADO)
        Dim lenght = Len(id_t.Text)
        Dim parte_caracter = Mid(id_t.Text, 1, 1)
        If parte_caracter = " " Then
            id_t.Text = Mid(id_t.Text, 2, lenght)

        End If

        ' Button1 is enabled before the role check, and no branch below disables it again.
        Button1.Enabled = True
        ' Applies the same rule as CellClick. Example: idioma "2", label "Encargado" and setting
        ' "1" give Button3 False, because for "2" the label has to read "Manager" to count as the
        ' manager.
        Select Case My.Settings.idioma
            Case "1"
                If TPV.cama_encar.Text = "Encargado" Then
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        Button3.Enabled = True
                    Else
                        Button3.Enabled = True
                    End If
                Else
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        Button3.Enabled = False
                    Else
                        Button3.Enabled = True
                    End If
                End If
            Case "2"
                If TPV.cama_encar.Text = "Manager" Then
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        Button3.Enabled = True
                    Else
                        Button3.Enabled = True
                    End If
                Else
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        Button3.Enabled = False
                    Else
                        Button3.Enabled = True
                    End If
                End If
            Case "3"
                If TPV.cama_encar.Text = "Manager" Then
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        Button3.Enabled = True
                    Else
                        Button3.Enabled = True
                    End If
                Else
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        Button3.Enabled = False
                    Else
                        Button3.Enabled = True
                    End If
                End If
            Case Else
                If TPV.cama_encar.Text = "Encargado" Then
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        Button3.Enabled = True
                    Else
                        Button3.Enabled = True
                    End If
                Else
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        Button3.Enabled = False
                    Else
                        Button3.Enabled = True
                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' para hacer un double click en el contenido del grid
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DataGrid4_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellContentDoubleClick
        'obtenemos el numero de ticket de la primera columna
        If e.RowIndex < 0 Then Exit Sub
        ' Repeats the single-click work, so a double click on cell content leaves id_t and Button3
        ' exactly as a single click would; Button1 is not changed here.
        Dim VALOR As New Object
        VALOR = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If VALOR.ToString = "" Then Exit Sub

        Dim RESULTADO As New Object
        RESULTADO = DataGrid4.Rows(e.RowIndex).Cells(0).Value

        id_t.Text = Str(RESULTADO)
        Dim lenght = Len(id_t.Text)
        Dim parte_caracter = Mid(id_t.Text, 1, 1)
        If parte_caracter = " " Then
            id_t.Text = Mid(id_t.Text, 2, lenght)

        End If

        ' Button3 is off only for a non-manager label while solo_encargado_eliminar is "1"; every
        ' other combination enables it.
        Select Case My.Settings.idioma
            Case "1"
                If TPV.cama_encar.Text = "Encargado" Then
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        Button3.Enabled = True
                    Else
                        Button3.Enabled = True
                    End If
                Else
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        Button3.Enabled = False
                    Else
                        Button3.Enabled = True
                    End If
                End If
            Case "2"
                If TPV.cama_encar.Text = "Manager" Then
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        Button3.Enabled = True
                    Else
                        Button3.Enabled = True
                    End If
                Else
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        Button3.Enabled = False
                    Else
                        Button3.Enabled = True
                    End If
                End If
            Case "3"
                If TPV.cama_encar.Text = "Manager" Then
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        Button3.Enabled = True
                    Else
                        Button3.Enabled = True
                    End If
                Else
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        Button3.Enabled = False
                    Else
                        Button3.Enabled = True
                    End If
                End If
            Case Else
                If TPV.cama_encar.Text = "Encargado" Then
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        Button3.Enabled = True
                    Else
                        Button3.Enabled = True
                    End If
                Else
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        Button3.Enabled = False
                    Else
                        Button3.Enabled = True
                    End If
                End If
        End Select


    End Sub
    ''' <summary>
    ''' para el doble click en el grid
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub DataGrid4_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellDoubleClick
        'obtenemos el numero de ticket de la primera columna
        If e.RowIndex < 0 Then Exit Sub
        ' Same steps as the other grid handlers: reject empty first cells, copy the ticket number
        ' into id_t without the Str space, then set Button3.
        Dim VALOR As New Object
        VALOR = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If VALOR.ToString = "" Then Exit Sub

        Dim RESULTADO As New Object
        RESULTADO = DataGrid4.Rows(e.RowIndex).Cells(0).Value

        id_t.Text = Str(RESULTADO)
        Dim lenght = Len(id_t.Text)
        Dim parte_caracter = Mid(id_t.Text, 1, 1)
        If parte_caracter = " " Then
            id_t.Text = Mid(id_t.Text, 2, lenght)

        End If

        ' The result depends only on whether the label matches the manager text for the language
        ' and on the solo_encargado_eliminar setting.
        Select Case My.Settings.idioma
            Case "1"
                If TPV.cama_encar.Text = "Encargado" Then
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        Button3.Enabled = True
                    Else
                        Button3.Enabled = True
                    End If
                Else
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        Button3.Enabled = False
                    Else
                        Button3.Enabled = True
                    End If
                End If
            Case "2"
                If TPV.cama_encar.Text = "Manager" Then
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        Button3.Enabled = True
                    Else
                        Button3.Enabled = True
                    End If
                Else
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        Button3.Enabled = False
                    Else
                        Button3.Enabled = True
                    End If
                End If
            Case "3"
                If TPV.cama_encar.Text = "Manager" Then
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        Button3.Enabled = True
                    Else
                        Button3.Enabled = True
                    End If
                Else
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        Button3.Enabled = False
                    Else
                        Button3.Enabled = True
                    End If
                End If
            Case Else
                If TPV.cama_encar.Text = "Encargado" Then
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        Button3.Enabled = True
                    Else
                        Button3.Enabled = True
                    End If
                Else
                    If My.Settings.solo_encargado_eliminar = "1" Then
                        Button3.Enabled = False
                    Else
                        Button3.Enabled = True
                    End If
                End If
        End Select



    End Sub
    ''' <summary>
    ''' con un sencillo click sobre el boton traemos el t_aparcado con ese ticket
    ''' </summary>
    ''' <param name="sender"></param>
    ''' <param name="e"></param>
    ''' <remarks></remarks>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' salir becomes False when opening the connection fails, and the method then stops before
        ' any command is built.
        Dim salir = True
        Dim n_ticket As String
        Dim cliente_n As String

        ' With no ticket chosen there is nothing to look up, so the click does nothing.
        If id_t.Text = "" Then
            Exit Sub
        End If

        ' Closing first lets Open succeed whether or not earlier code left the shared connection
        ' open.
        If Not (Form1.dbCon4 Is Nothing) Then Form1.dbCon4.Close()
        Try
            Form1.dbCon4.Open()
        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            salir = False
        End Try
        If Not salir Then Exit Sub
        Dim cmd As New MySqlCommand
        Dim reader As IDataReader
        cmd.Connection = Form1.dbCon4
        cmd.CommandText = "SELECT * FROM TICKETS_APAR WHERE `ticket`=@ticket;"
        cmd.Parameters.AddWithValue("@ticket", id_t.Text)
        cmd.CommandType = CommandType.Text
        reader = cmd.ExecuteReader
        ' Each matching row overwrites the same TPV fields, so with several rows the last one read
        ' wins. With no row, those fields keep their earlier values and de_apar is not set here.
        While reader.Read     'Vamos leyendo registro a registro

            ' Nticket takes the number typed or picked in id_t, not a column of the row.
            TPV.Nticket.Text = id_t.Text
            TPV.comedor.Text = reader("comedor")
            TPV.nmesa.Text = reader("mesa")
            TPV.codcli.Text = reader("cliente")
            TPV.Ncliente.Text = reader("n_cliente")
            TPV.ped_n.Text = reader("n_pedido")
            TPV.npda.Text = reader("PDA")
            TPV.de_apar = True
        End While
        ' dbCon4 is released before the TPV helpers are called.
        reader.Close()
        reader = Nothing
        Form1.dbCon4.Close()

        ' The parked lines are copied first. Scan records follow only when controlar_stock is "1",
        ' and then actualizar_ticket runs on the copied data.
        TPV.pasar_lineas_aparcadas_A_temporales(id_t.Text)

        If My.Settings.controlar_stock = "1" Then
            TPV.pasar_scan__aparcado_a_temporales(id_t.Text)
        End If

        TPV.actualizar_ticket()
        ' codcli came from the cliente column of the row just read.
        Form1.identificacion_cliente_ID_Aparcado(TPV.codcli.Text)
        Me.Hide()
        ' dbCon and dbCon2 are closed at the end, although this method never opened them.
        Form1.dbCon.Close()
        Form1.dbCon2.Close()
    End Sub

    ''' <summary>
    ''' Loads the parked ticket for table ID_MESA as Button1 does by number, but it takes the ticket
    ''' number from the row instead of id_t and also mirrors it and the customer code on
    ''' hostal_inicio.
    ''' </summary>
    Public Sub CARGAR_T_aPAR_MESA(ID_MESA As Integer)
        Dim salir = True
        Dim n_ticket As String
        Dim cliente_n As String


        If Not (Form1.dbCon4 Is Nothing) Then Form1.dbCon4.Close()
        Try
            Form1.dbCon4.Open()
        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            salir = False
        End Try
        If Not salir Then Exit Sub
        Dim cmd As New MySqlCommand
        Dim reader As IDataReader
        cmd.Connection = Form1.dbCon4
        cmd.CommandText = "SELECT * FROM TICKETS_APAR WHERE `mesa`=@mesa;"
        cmd.Parameters.AddWithValue("@mesa", CStr(ID_MESA))
        cmd.CommandType = CommandType.Text
        ' codcli is cleared first, so a table with no parked ticket ends with an empty customer
        ' code. Nticket is not cleared, so in that case its earlier value is what the line copy
        ' receives.
        TPV.codcli.Text = ""
        reader = cmd.ExecuteReader
        While reader.Read     'Vamos leyendo registro a registro

            TPV.Nticket.Text = reader("ticket")
            TPV.comedor.Text = reader("comedor")
            TPV.nmesa.Text = reader("mesa")
            TPV.codcli.Text = reader("cliente")
            TPV.Ncliente.Text = reader("n_cliente")
            TPV.ped_n.Text = reader("n_pedido")
            TPV.npda.Text = reader("PDA")
            ' n_t is rewritten for each row, so it ends with the same ticket number as
            ' TPV.Nticket.
            hostal_inicio.n_t.Text = TPV.Nticket.Text
            TPV.de_apar = True
        End While
        reader.Close()
        reader = Nothing
        Form1.dbCon4.Close()

        ' Passes the ticket number read from the row, or the earlier Nticket when no row matched,
        ' to the line and scan copies.
        TPV.pasar_lineas_aparcadas_A_temporales(TPV.Nticket.Text)
        If My.Settings.controlar_stock = "1" Then
            TPV.pasar_scan__aparcado_a_temporales(TPV.Nticket.Text)
        End If

        TPV.actualizar_ticket()
        Form1.identificacion_cliente_ID_Aparcado(TPV.codcli.Text)
        Me.Hide()
        ' The hostal_inicio customer code is set after the form hides; it is empty when no row
        ' matched.
        hostal_inicio.Cod_cli.Text = TPV.codcli.Text
        Form1.dbCon.Close()
        Form1.dbCon2.Close()
    End Sub

    ''' <summary>
    ''' Reads the parked ticket for table ID_h and shows or hides the matching marker h1 to h9 on
    ''' hostal_inicio. It then passes that ticket and the number to TPV.hay_lineas_A_temporales. Of
    ''' the TPV fields it only clears codcli.
    ''' </summary>
    Public Sub CARGAR_info_h(ID_h As Integer)
        Dim salir = True

        Dim cliente As String
        Dim n_cliente As String
        Dim n_pedido As String
        Dim codcli As String
        Dim PDA As String
        Dim c_ticket As String
        If Not (Form1.dbCon4 Is Nothing) Then Form1.dbCon4.Close()
        Try
            Form1.dbCon4.Open()
        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            salir = False
        End Try
        If Not salir Then Exit Sub
        Dim cmd As New MySqlCommand
        Dim reader As IDataReader
        cmd.Connection = Form1.dbCon4
        cmd.CommandText = "SELECT * FROM TICKETS_APAR WHERE `mesa`=@mesa;"
        cmd.Parameters.AddWithValue("@mesa", CStr(ID_h))
        cmd.CommandType = CommandType.Text
        TPV.codcli.Text = ""
        reader = cmd.ExecuteReader
        ' Only the cliente and ticket columns are kept; with several rows the last row's values
        ' are used.
        While reader.Read     'Vamos leyendo registro a registro
            cliente = reader("cliente")
            c_ticket = reader("ticket")
        End While
        reader.Close()
        reader = Nothing
        ' ID_h is an Integer and each Case is a string, so they are compared after conversion and
        ' 3 selects Case "3". Numbers outside 1 to 9 change no marker, but the connection is still
        ' closed and the TPV call is still made.
        Select Case ID_h
            Case "1"
                ' The marker shows only when the customer code is neither empty nor "0". If no row
                ' matched, cliente is still Nothing, which VB string comparison treats as equal to
                ' "", so the marker is hidden.
                If cliente <> "" And cliente <> "0" Then
                    hostal_inicio.h1.Visible = True
                Else
                    hostal_inicio.h1.Visible = False
                End If
                Exit Select
            Case "2"
                If cliente <> "" And cliente <> "0" Then
                    hostal_inicio.h2.Visible = True
                Else
                    hostal_inicio.h2.Visible = False
                End If
                Exit Select
            Case "3"
                If cliente <> "" And cliente <> "0" Then
                    hostal_inicio.h3.Visible = True
                Else
                    hostal_inicio.h3.Visible = False
                End If
                Exit Select
            Case "4"
                If cliente <> "" And cliente <> "0" Then
                    hostal_inicio.h4.Visible = True
                Else
                    hostal_inicio.h4.Visible = False
                End If
                Exit Select
            Case "5"
                If cliente <> "" And cliente <> "0" Then
                    hostal_inicio.h5.Visible = True
                Else
                    hostal_inicio.h5.Visible = False
                End If
                Exit Select
            Case "6"
                If cliente <> "" And cliente <> "0" Then
                    hostal_inicio.h6.Visible = True
                Else
                    hostal_inicio.h6.Visible = False
                End If
                Exit Select
            Case "7"
                If cliente <> "" And cliente <> "0" Then
                    hostal_inicio.h7.Visible = True
                Else
                    hostal_inicio.h7.Visible = False
                End If
                Exit Select
            Case "8"
                If cliente <> "" And cliente <> "0" Then
                    hostal_inicio.h8.Visible = True
                Else
                    hostal_inicio.h8.Visible = False
                End If
                Exit Select
            Case "9"
                If cliente <> "" And cliente <> "0" Then
                    hostal_inicio.h9.Visible = True
                Else
                    hostal_inicio.h9.Visible = False
                End If
                Exit Select
        End Select
        ' dbCon4 is closed only after the marker update, since the reader above was already
        ' closed.
        Form1.dbCon4.Close()

        ' c_ticket stays Nothing when the table has no parked ticket, and that is what is passed
        ' on.
        TPV.hay_lineas_A_temporales(c_ticket, ID_h)


        Form1.dbCon.Close()
        Form1.dbCon2.Close()
    End Sub

    ''' <summary>
    ''' Voids the selected ticket by setting anulado to '1' for the id_t value in TICKETS_APAR,
    ''' matched on ticket, and in TICKETS, matched on n_ticket. It then voids the invoice number
    ''' Form1 finds for that ticket and refreshes TPV with showgrid2. Whether the button can be
    ''' pressed depends on the Enabled rule the grid handlers set.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        Dim n1 As String
        If Not (Form1.dbCon Is Nothing) Then Form1.dbCon.Close()
        Form1.dbCon.Open()

        n1 = "uPDAte TICKETS_APAR set anulado = '1' WHERE ticket = @ticket;"
        Dim dbCmd4 As New MySqlCommand
        dbCmd4.CommandText = n1
        dbCmd4.CommandType = CommandType.Text
        dbCmd4.Connection = Form1.dbCon
        dbCmd4.Parameters.AddWithValue("@ticket", id_t.Text)
        dbCmd4.ExecuteNonQuery()

        ' A fresh command is built for the second update; it uses the same open dbCon and the same
        ' ticket value, so the parked row and the ticket row are both marked.
        n1 = "uPDAte TICKETS set anulado = '1' WHERE n_ticket = @ticket;"
        dbCmd4 = New MySqlCommand
        dbCmd4.CommandText = n1
        dbCmd4.CommandType = CommandType.Text
        dbCmd4.Connection = Form1.dbCon
        dbCmd4.Parameters.AddWithValue("@ticket", id_t.Text)
        dbCmd4.ExecuteNonQuery()
        ' dbCon is closed before the invoice number is looked up and voided.
        Form1.dbCon.Close()

        ''buscamos el numero de factura para su anulacion
        Form1.anular_Factura(Form1.sacar_numero_Factura(id_t.Text))

        ' showgrid2 runs last, after both updates and the invoice voiding have been issued.
        TPV.showgrid2()
    End Sub

    Private Sub id_t_Click(sender As Object, e As EventArgs) Handles id_t.Click

    End Sub

    Private Sub listtickapar_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
End Class
