' Lists sales tickets in DataGrid4 and runs the actions on them: modifying, cancelling the
' TicketBAI/Batuz submission, printing, Excel export and import, filtering by session and creating
' a delivery note. Clicking a row stores the ticket's identifiers in the shared fields
' a_modificar, id_tick and id_TPV, and the modify and cancel handlers refuse to run while
' a_modificar is empty, so a row must be clicked first. Modifying fills the Modtick dialog's
' lists, reads the ticket row from the TICKETS table and copies its fields into that dialog.
' Cancelling reads the ticket's number, series and date, has Form1 build a cancellation XML,
' records the signed file name and signs the file. Each query closes and reopens the shared
' Form1.dbCon connection.
Imports MySql.Data
Imports MySql.Data.MySqlClient
Partial Public Class TICKETS_ventas_de_CLIENTES
    Inherits System.Windows.Forms.Form



    ''' <summary>
    ''' Printing is skipped when the grid has no rows; page drawing is left to prt_PrintPage_ivas,
    ''' and with no printer name set the job goes to the default printer.
    ''' </summary>
    Private Sub ImprimirPorTiposDeIVAImprTICKETSToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles ImprimirPorTiposDeIVAImprTicketsToolStripMenuItem.Click
        If Me.DataGrid4.RowCount > 0 Then
            Dim myPrintDocument As Printing.PrintDocument = New Printing.PrintDocument()
            AddHandler myPrintDocument.PrintPage, AddressOf Me.prt_PrintPage_ivas
            Try
                myPrintDocument.Print()
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
        Else
        End If

    End Sub


    Private Sub DataGrid4_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick

        ' A header click gives RowIndex -1, which would fail when indexing Rows.
        If e.RowIndex < 0 Then Return
        Dim contenido As Object = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        ' A row whose first cell is empty leaves the previous selection in place.
        If contenido Is Nothing OrElse contenido.ToString = "" Then Return
        ' Str puts a leading space before non-negative numbers, so 42 becomes " 42"; Trim removes
        ' it so the ID can be used as the query parameter.
        a_modificar = Str(DataGrid4.Rows(e.RowIndex).Cells(0).Value)
        a_modificar = a_modificar.Trim
        id_tick = Str(DataGrid4.Rows(e.RowIndex).Cells(1).Value)
        id_tick = id_tick.Trim
        id_TPV = Str(DataGrid4.Rows(e.RowIndex).Cells(2).Value)
        id_TPV = id_TPV.Trim

        ' Column 23 holds the signature image's file name, relative to the fixed signatures
        ' folder.
        If e.ColumnIndex = 23 Then
            ver_firma.Show()
            ver_firma.Visible = True
            ' The old image is kept and disposed only after the new one is assigned, so the
            ' PictureBox never holds a disposed image; Image.FromFile keeps its file locked until
            ' the image is disposed.
            Dim firma_anterior As Image = ver_firma.PictureBox1.Image
            ver_firma.PictureBox1.Image = Image.FromFile("c:\infodTPV2\firmas\" & DataGrid4.Rows(e.RowIndex).Cells(23).Value)
            If firma_anterior IsNot Nothing Then firma_anterior.Dispose()

        End If
        ' Column 24 is checked on every content click, so the cancel button (Button12) shows only
        ' while the last clicked row reads "Correcto".
        Dim verificado As String = DataGrid4.Rows(e.RowIndex).Cells(24).Value
        If verificado = "Correcto" Then
            Button12.Visible = True
        Else
            Button12.Visible = False
        End If
    End Sub




    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs) Handles Button9.Click
        Dim s As String
        s = ""
        ' InputBox also returns an empty string on Cancel, so cancelling and an empty entry both
        ' leave without filtering.
        s = InputBox("Por favor introduzca el número de sesion a buscar.", "     Filtro de búsqueda.")
        If s = "" Then Exit Sub
        ' The grid is reloaded with that session's tickets before the totals are recomputed from
        ' it.
        Form1.showgrid4_tick_sesi(s)
        sacar_totales()
    End Sub

    ''' <summary>
    ''' The combo lists are filled before the ticket is read, so the SelectedIndex values set below
    ''' have items to point to.
    ''' </summary>
    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        If a_modificar = "" Then
            MsgBox("Seleccione ticket a modificar")
            Exit Sub
        End If
        Modtick.llenarLOCALES()
        Modtick.llenar_cliente()
        Modtick.llenar_vendedores()

        Form1.llenarTPV_mod()
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open()
        Catch myerror As MySqlClient.MySqlException
            MsgBox(myerror.Message.ToString)
            Exit Sub
        End Try
        ' Al abrir el comando encontramos las funciones como Execute,
        ' ExecuteNonQuery, ExecuteScalar que se utilizan cuando se
        ' realizan consultas en la base de datos.
        Dim vSql As MySqlClient.MySqlCommand
        vSql = New MySqlClient.MySqlCommand
        vSql.Connection = Form1.dbCon
        vSql.CommandText = "SELECT * FROM `TICKETS` WHERE `ID`=@id;"
        vSql.Parameters.AddWithValue("@id", a_modificar)
        vSql.CommandType = CommandType.Text
        Dim dr As IDataReader : dr = vSql.ExecuteReader()
        Dim modi As Modtick
        While dr.Read()
            ' modi is another name for the default Modtick instance, so the fields set here appear
            ' in the dialog shown later.
            modi = Modtick
            modi.nticket.Text = dr.Item("n_ticket")
            ' The stored local code is used directly as a list position, so local 3 selects the
            ' fourth item; Val yields 0 for non-numeric text.
            modi.local.SelectedIndex = Val(dr.Item("local"))
            modi.local.Text = Val(dr.Item("local"))
            modi.tpv.SelectedIndex = Val(dr.Item("TPV"))
            modi.tpv.Text = Val(dr.Item("TPV"))
            modi.nsesion.Text = dr.Item("sesion")

            Try
                ' A seller code outside the list range makes SelectedIndex throw, and the code is
                ' then shown as plain text instead.
                modi.vendedor.SelectedIndex = Val(dr.Item("vendedor"))
            Catch
                modi.vendedor.Text = Val(dr.Item("vendedor"))
            End Try
            modi.cliente.SelectedIndex = Val(dr.Item("cliente"))
            modi.fpago.Text = dr.Item("f_pago")
            modi.fecha.Text = dr.Item("fecha")
            modi.hora.Text = dr.Item("hora")
            modi.imp_entre.Text = dr.Item("importe_entregado_fp1")
            modi.imp_dev.Text = dr.Item("importe_devuelto")
            modi.imp_tot.Text = dr.Item("importe_total")
            modi.tipo.Text = dr.Item("tipo")
            modi = Nothing

        End While
        ' The reader is closed before the dialog opens, but the connection stays open until
        ' ShowDialog returns.
        dr.Close()
        dr = Nothing

        Modtick.llenar_ltickect()
        Modtick.ShowDialog()
        Form1.dbCon.Close()
    End Sub
    Private Sub Modificar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Modificar.Click

    End Sub

    ''' <summary>
    ''' Repeats Button2's steps for the menu entry; any change to the modify flow has to be made in
    ''' both handlers.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click
        If a_modificar = "" Then
            MsgBox("Seleccione ticket a modificar")
            Exit Sub
        End If
        Modtick.llenarLOCALES()
        Modtick.llenar_cliente()
        Modtick.llenar_vendedores()

        Form1.llenarTPV_mod()
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open()
        Catch myerror As MySqlClient.MySqlException
            MsgBox(myerror.Message.ToString)
            Exit Sub
        End Try
        ' Al abrir el comando encontramos las funciones como Execute,
        ' ExecuteNonQuery, ExecuteScalar que se utilizan cuando se
        ' realizan consultas en la base de datos.
        Dim vSql As MySqlClient.MySqlCommand
        vSql = New MySqlClient.MySqlCommand
        vSql.Connection = Form1.dbCon
        vSql.CommandText = "SELECT * FROM `TICKETS` WHERE `ID`=@id;"
        vSql.Parameters.AddWithValue("@id", a_modificar)
        vSql.CommandType = CommandType.Text
        Dim dr As IDataReader : dr = vSql.ExecuteReader()
        Dim modi As Modtick
        While dr.Read()
            modi = Modtick
            modi.nticket.Text = dr.Item("n_ticket")
            modi.local.SelectedIndex = Val(dr.Item("local"))
            modi.local.Text = Val(dr.Item("local"))
            modi.tpv.SelectedIndex = Val(dr.Item("TPV"))
            modi.tpv.Text = Val(dr.Item("TPV"))
            modi.nsesion.Text = dr.Item("sesion")

            Try
                modi.vendedor.SelectedIndex = Val(dr.Item("vendedor"))
            Catch
                modi.vendedor.Text = Val(dr.Item("vendedor"))
            End Try
            modi.cliente.SelectedIndex = Val(dr.Item("cliente"))
            modi.fpago.Text = dr.Item("f_pago")
            modi.fecha.Text = dr.Item("fecha")
            modi.hora.Text = dr.Item("hora")
            modi.imp_entre.Text = dr.Item("importe_entregado_fp1")
            modi.imp_dev.Text = dr.Item("importe_devuelto")
            modi.imp_tot.Text = dr.Item("importe_total")
            modi.tipo.Text = dr.Item("tipo")
            modi = Nothing

        End While
        dr.Close()
        dr = Nothing

        Modtick.llenar_ltickect()
        Modtick.ShowDialog()
        Form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' Both date fields start at today in yyyy-MM-dd form, and the lines are loaded for the
    ''' delivery note number returned by ult_albaran_cliente with the series currently selected.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Form1.llenar_CLIENTES_alta_albaran_de_cliente()
        alta_albaran_de_clientes.fechalistados1.Text = Format(Now.Date, "yyyy-MM-dd")
        alta_albaran_de_clientes.fechalistados2.Text = Format(Now.Date, "yyyy-MM-dd")

        Form1.llenar_FORMAS_DE_PAGO_Alta_albaran_cliente()

        alta_albaran_de_clientes.cod_pedido.Text = Form1.ult_albaran_cliente()


        Form1.llenar_LOCALES_Alta_albaran_cliente()
        Form1.llenar_DIVISAS_alta_albaran_cliente()

        Form1.llenar_lineas_albaran_de_CLIENTES(alta_albaran_de_clientes.cod_pedido.Text, alta_albaran_de_clientes.serie.SelectedIndex)

        alta_albaran_de_clientes.ShowDialog()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
    End Sub

    ''' <summary>
    ''' Repeats Button1's steps for the menu entry; changes must be made in both.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        Form1.llenar_CLIENTES_alta_albaran_de_cliente()
        alta_albaran_de_clientes.fechalistados1.Text = Format(Now.Date, "yyyy-MM-dd")
        alta_albaran_de_clientes.fechalistados2.Text = Format(Now.Date, "yyyy-MM-dd")
        Form1.llenar_FORMAS_DE_PAGO_Alta_albaran_cliente()

        alta_albaran_de_clientes.cod_pedido.Text = Form1.ult_albaran_cliente()


        Form1.llenar_LOCALES_Alta_albaran_cliente()
        Form1.llenar_DIVISAS_alta_albaran_cliente()

        Form1.llenar_lineas_albaran_de_CLIENTES(alta_albaran_de_clientes.cod_pedido.Text, alta_albaran_de_clientes.serie.SelectedIndex)

        alta_albaran_de_clientes.ShowDialog()
    End Sub

    Private Sub ExportarAExcelToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportarAExcelToolStripMenuItem2.Click
        Try
            ' Any export failure is shown with its full exception text.
            Form1.Exportar(Me.DataGrid4)
        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try
    End Sub


    Private Sub ImportarDesdeExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImportarDesdeExcelToolStripMenuItem.Click
        Importar_ventas_excel.ShowDialog()
    End Sub


    Private Sub ImprimirEnImpresoraDeFacturasToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ImprimirEnImpresoraDeFacturasToolStripMenuItem.Click

        ' The language setting picks both the message and the word that means "no printer": "1"
        ' Spanish "Ninguna", "2" French "Aucun", "3" English "None", and any other value falls
        ' back to Spanish.
        Select Case My.Settings.idioma
            Case "1"
                If My.Settings.impresora_facturas = "" Or My.Settings.impresora_facturas = "Ninguna" Then
                    MsgBox("Por favor, primero seleccione impresora")
                    Exit Sub
                End If
            Case "2"
                If My.Settings.impresora_facturas = "" Or My.Settings.impresora_facturas = "Aucun" Then
                    MsgBox("S'il vous plaît première imprimante select")
                    Exit Sub
                End If
            Case "3"
                If My.Settings.impresora_facturas = "" Or My.Settings.impresora_facturas = "None" Then
                    MsgBox("Please first select printer")
                    Exit Sub
                End If
            Case Else
                If My.Settings.impresora_facturas = "" Or My.Settings.impresora_facturas = "Ninguna" Then
                    MsgBox("Por favor, primero seleccione impresora")
                    Exit Sub
                End If
        End Select
        ' datgr, Filas, Columnas and pagina are shared fields read by prt_PrintPage; pagina is
        ' reset so each job starts at page 1.
        datgr = DataGrid4
        Filas = datgr.RowCount
        Columnas = datgr.ColumnCount
        Dim myPrintDocument As Printing.PrintDocument = New Printing.PrintDocument()
        myPrintDocument.PrinterSettings.PrinterName = My.Settings.impresora_facturas
        myPrintDocument.DefaultPageSettings.Landscape = True

        pagina = 1


        AddHandler myPrintDocument.PrintPage, AddressOf Me.prt_PrintPage
        Try
            myPrintDocument.Print()

        Catch ex As Exception
            MsgBox(ex.ToString)
        End Try

        ' f is reset once the job ends, so the next print starts from 0 again.
        f = 0
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        If a_modificar = "" Then
            MsgBox("Seleccione ticket a anular")
            Exit Sub
        End If
        ' Only an explicit Yes continues; No leaves the selection intact.
        If MsgBox("¿Esta seguro de que desea anular el envio a TicketBAI/Batuz de ese ticket?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical) = MsgBoxResult.Yes Then
            If Not Form1.dbCon Is Nothing Then
                Form1.dbCon.Close()
            End If


            ' If reopening fails, Form1.Conexion is called instead of reporting the error.
            Try
                Form1.dbCon.Open()
            Catch
                Form1.Conexion()
            End Try

            Dim serie, id_enlace_bbdd As String
            ' This local f is a Date and hides the form's field f inside this method.
            Dim f As Date
            Dim fecha As String

            ' Any exception in the lookup is shown and the cancellation is not built.
            Try
                Dim vSql As New MySqlClient.MySqlCommand
                vSql.Connection = Form1.dbCon
                vSql.CommandText = "SELECT * FROM `tickets` WHERE id = @id"
                vSql.Parameters.AddWithValue("@id", a_modificar)

                vSql.CommandType = CommandType.Text
                Dim dr As IDataReader : dr = vSql.ExecuteReader()

                ' With several matching rows the last one wins; with none, f keeps the Date
                ' default and fecha becomes "01/01/0001" while serie and the ticket number stay
                ' Nothing.
                While dr.Read()
                    id_enlace_bbdd = dr.Item("N_Ticket")
                    serie = dr.Item("serie")
                    f = dr.Item("Fecha")
                End While
                ' The cancellation XML is given the date as two-digit day, two-digit month and
                ' four-digit year, separated by slashes.
                fecha = Format(f, "dd/MM/yyyy")

                dr.Close()
                dr = Nothing

            Catch ex As Exception
                MsgBox(ex.Message)
                Form1.dbCon.Close()
                Exit Sub
            End Try
            Form1.dbCon.Close()
            Dim archivo_direc As String
            ' crear_anulacion_ticket_bai_xml returns the path of the XML it wrote, and the signed
            ' file name is derived from that path.
            archivo_direc = Form1.crear_anulacion_ticket_bai_xml(serie, id_enlace_bbdd, fecha)

            Dim n_letras As Integer
            Dim cadena, cadena_sin_xml As String
            n_letras = Len(archivo_direc)

            ' The last four characters (".xml") are dropped and "_xml_signed.xml" is added, so
            ' "T1.xml" becomes "T1_xml_signed.xml".
            cadena = Mid(archivo_direc, 1, n_letras - 4)
            cadena_sin_xml = cadena & "_xml_signed.xml"
            ' The signed file name is stored against the series and ticket number before the
            ' signing step runs.
            Form1.INSERTAR_NOMBRE_TICKET_BAI_TICKET(cadena_sin_xml, serie, id_enlace_bbdd)
            Form1.solo_firmar_anulacion("c:\infoLANMETO\TicketBAI\pendientes_anulacion\", archivo_direc)
            ' Clearing the selection means a second cancellation needs a new row click.
            a_modificar = ""


        End If

    End Sub


End Class
