' Manages parked tickets, per-ticket temporary MySQL tables and a few print jobs on the TPV form.
' The parked-ticket button opens a list dialog, filled by showgrid2, only when the current ticket
' grid is empty, and hay_aparcados counts this terminal's parked tickets. When the terminal,
' session or ticket label changes to a real value, two tables named after those three values are
' created if possible, and then actualizar_escan and actualizar_ticket run. Each database routine
' closes the shared Form1.dbCon, reopens it or falls back to Form1.Conexion, and closes it again
' on its normal path. The kitchen button prints through a new PrintDocument aimed at the printer
' named on the form.
Imports System.Data.OleDb
Imports LANMETO.Form1
Imports System.Data.SqlClient
Imports MySql.Data.MySqlClient.MySqlConnection
Imports MySql.Data.MySqlClient
Imports System.Net.Mail
Imports MySql.Data
Imports System.Windows.Forms.DataVisualization.Charting
Imports System.Drawing.Printing
Imports System.Management

Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Carries the number of lines already printed from one PrintPage call to the next, so a ticket
    ''' split over pages resumes where it stopped; it is reset to 0 once the 10-line total is
    ''' reached.
    ''' </summary>
    Private lineasTicket As Integer = 0

    ''' <summary>
    ''' Page handler that draws a header and then one fixed line per loop, up to 10 lines in total
    ''' across all pages.
    ''' </summary>
    Private Sub prt_Printticket(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)


        Dim linesPerPage As Single = 0
        Dim yPos As Single = e.MarginBounds.Top
        Dim count As Integer = 0
        Dim leftMargin As Single = e.MarginBounds.Left


        Dim printFont As New System.Drawing.Font("Arial", 10, System.Drawing.FontStyle.Regular)

        Dim minombre As String
        minombre = "PRueba"

        Dim header As String = "Listado de " + minombre
        Dim headerFont As New System.Drawing.Font("Arial", 8, System.Drawing.FontStyle.Bold)


        ' The height of one line in the body font, used as the vertical step between printed
        ' lines.
        linesPerPage = printFont.GetHeight(e.Graphics)

        ' Resume the count from the previous page, so the 10-line limit covers the whole print job
        ' rather than each page.
        count = lineasTicket
        Dim limit As Boolean
        e.Graphics.DrawString(header, headerFont, Brushes.Black, leftMargin, yPos)
        yPos += headerFont.GetHeight(e.Graphics)
        ' A Do...Loop While always draws at least one line per page, even if the header already
        ' reached the bottom margin. The position advances before drawing, so the first line sits
        ' one line-height below the header.
        Do
            yPos += linesPerPage
            ' Draws a fixed string built from control characters in the body font.
            e.Graphics.DrawString(Chr(27) + "p" & Chr(0) + Chr(60) & Chr(210), printFont, Brushes.Black, leftMargin, yPos)
            count += 1
            ' The stop test runs after drawing, so the last line on a page may start at or below
            ' the bottom margin.
            limit = yPos >= e.MarginBounds.Bottom OrElse count >= 10
        Loop While limit = False
        ' A count under 10 means the page filled first. Example: if a page fits 6 lines, count is
        ' 6, it is stored and another page is requested. That page starts at 6 and stops after 4
        ' more lines at 10, which ends the job and resets the field.
        If count < 10 Then
            lineasTicket = count
            e.HasMorePages = True
        Else
            lineasTicket = 0
            e.HasMorePages = False
        End If
        printFont.Dispose()
        headerFont.Dispose()
    End Sub

    ''' <summary>
    ''' Opens the parked-ticket list only while the current ticket grid has no rows. Otherwise it
    ''' shows a warning in the language held in My.Settings.idioma, where "1", "2" and "3" choose a
    ''' text and any other value falls back to the "1" text.
    ''' </summary>
    Private Sub Button17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button17.Click
        If DataGridView1.RowCount = 0 Then
            showgrid2()
            ' Buttons 1 and 3 of the list dialog are disabled before it is shown modally from
            ' here.
            listtickapar.Button1.Enabled = False
            listtickapar.Button3.Enabled = False
            listtickapar.ShowDialog()
        Else

            Select Case My.Settings.idioma
                Case "1"
                    Form1.Msg_temp(5, "Atencion !! Cierre el ticket o aparquelo antes de abrir un ticket aparcado", "", 2)
                Case "2"
                    Form1.Msg_temp(5, "Attention! Fermer le billet ou aparquelo avant d'ouvrir un ticket de stationnement", "", 2)
                Case "3"
                    Form1.Msg_temp(5, "Warning!! Close the ticket or park it before opening a ticket parked", "", 2)
                Case Else
                    Form1.Msg_temp(5, "Atencion !! Cierre el ticket o aparquelo antes de abrir un ticket aparcado", "", 2)
            End Select

        End If

    End Sub
    ''' <summary>
    ''' Loads into listtickapar.DataGrid4 every parked ticket that is not annulled and either
    ''' belongs to this terminal or has a PDA value other than '0'. The rows are sorted by Ticket,
    ''' descending.
    ''' </summary>
    Public Sub showgrid2()

        ' If dbCon is Nothing, the Open below throws and the bare Catch hands over to
        ' Form1.Conexion instead.
        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open()
        Catch
            Form1.Conexion()
        End Try
        Dim conct As New MySql.Data.MySqlClient.MySqlCommand
        Dim msqlad As MySql.Data.MySqlClient.MySqlDataAdapter
        Dim Dst As DataSet

        conct.Connection = Form1.dbCon
        With conct

            .CommandText = "SELECT Ticket,n_cliente,Vendedor,Hora,Importe,comedor,mesa,PDA FROM TICKETS_APAR where ( ( TPV = @tpv) or (PDA <> '0')) and ( anulado <> '1');"
            ' The terminal number is passed as a parameter rather than concatenated into the SQL
            ' text.
            .Parameters.AddWithValue("@tpv", Ntpv.Text)

            .CommandType = CommandType.Text
            .Connection = Form1.dbCon

        End With
        msqlad = New MySql.Data.MySqlClient.MySqlDataAdapter(conct)
        Dst = New DataSet()
        msqlad.Fill(Dst)
        listtickapar.DataGrid4.DataSource = Dst.Tables(0).DefaultView
        ' Sorting the grid column after binding sets the display order shown in the dialog.
        listtickapar.DataGrid4.Sort(listtickapar.DataGrid4.Columns("Ticket"), System.ComponentModel.ListSortDirection.Descending)

        Form1.dbCon.Close()

    End Sub

    ''' <summary>
    ''' Returns how many non-annulled parked tickets belong to this terminal only, unlike showgrid2,
    ''' which also lists rows with a PDA value. With no As clause the result is an Object. If the
    ''' fill fails, Exit Function returns Nothing, and the shared connection is not closed on that
    ''' path.
    ''' </summary>
    Public Function hay_aparcados()

        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open()
        Catch
            Form1.Conexion()
        End Try

        Dim mreg As Integer

        ' A second Open on the shared connection, with every exception from it discarded.
        Try

            Form1.dbCon.Open()
        Catch
        End Try

        Dim date2 As String = "SELECT Ticket FROM TICKETS_APAR where ( TPV = @tpv) and ( anulado <> '1');"
        ' The adapter gets its own connection from Form1.constr rather than dbCon, and Fill opens
        ' and closes that connection itself.
        Dim Conexion As MySql.Data.MySqlClient.MySqlDataAdapter = New MySql.Data.MySqlClient.MySqlDataAdapter(date2, Form1.constr)
        Conexion.SelectCommand.Parameters.AddWithValue("@tpv", Ntpv.Text)

        ' Creamos el dataset para conectar los datos con el servidor mysql

        Dim DS As DataSet = New DataSet


        ' Rellenar el dataset DS por medio de la connexion de la tabla
        Try

            Conexion.Fill(DS)

        Catch ex As Exception
            Exit Function
        End Try

        ' Only the row count is kept; the dataset is discarded afterwards.
        mreg = DS.Tables(0).Rows.Count
        Conexion = Nothing
        DS = Nothing
        Form1.dbCon.Close()

        hay_aparcados = mreg
    End Function
    Private Sub Nsesion_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Nsesion.Click
    End Sub

    ''' <summary>
    ''' Creates the two temporary tables for the ticket now shown. The body is identical to
    ''' Nsesion_TextChanged, so both must be changed together.
    ''' </summary>
    Private Sub NTPV_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Ntpv.TextChanged
        ' Skips the work while any of the three labels holds a "---" or "----" placeholder, or the
        ' terminal label is empty. An empty session or ticket label is not caught here.
        If Nticket.Text = "---" Or Nsesion.Text = "---" Or Ntpv.Text = "" Or Ntpv.Text = "---" Or Nticket.Text = "----" Or Nsesion.Text = "----" Or Ntpv.Text = "----" Then
            Exit Sub
        End If
        Dim sql As String
        Dim comando As MySqlCommand
        ' The table name joins terminal, session and ticket. Example: Ntpv "2", Nsesion "15" and
        ' Nticket "340" give temp_linea_2_15_340 in the database named by Form1.nbd.Text.
        Dim tabla_luz As String = "temp_linea_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text

        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open()
        Catch
            Form1.Conexion()
        End Try

        ' The table is created with only an id column, and each remaining column is added by its
        ' own ALTER. Every step shares one Try with an empty Catch, so if CREATE fails, for
        ' instance because the table exists, the ALTERs are skipped and the existing table is left
        ' as it is.
        Try
            sql = "CREATE TABLE `" & Form1.nbd.Text & "`.`" & tabla_luz & "` (" & _
            "  `id` int(11) NOT NULL AUTO_INCREMENT," & _
            "  PRIMARY KEY (`id`)) ENGINE=InnoDB;"
            comando = New MySqlCommand
            With comando
                .CommandText = sql
                .CommandType = CommandType.Text
                .Connection = Form1.dbCon
                .ExecuteNonQuery()

            End With
            ' Each added column is a varchar defaulting to 0, so quantities and amounts are stored
            ' as text.
            sql = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & tabla_luz & "` ADD COLUMN `Cod_Articulo`  varchar(10) NULL DEFAULT 0;"
            comando = New MySqlCommand
            With comando
                .CommandText = sql
                .CommandType = CommandType.Text
                .Connection = Form1.dbCon
                .ExecuteNonQuery()

            End With
            sql = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & tabla_luz & "` ADD COLUMN `Articulo`  varchar(30) NULL DEFAULT 0;"
            comando = New MySqlCommand
            With comando
                .CommandText = sql
                .CommandType = CommandType.Text
                .Connection = Form1.dbCon
                .ExecuteNonQuery()

            End With
            sql = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & tabla_luz & "` ADD COLUMN `Cant` varchar(10) NULL DEFAULT 0;"
            comando = New MySqlCommand
            With comando
                .CommandText = sql
                .CommandType = CommandType.Text
                .Connection = Form1.dbCon
                .ExecuteNonQuery()

            End With
            sql = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & tabla_luz & "` ADD COLUMN `Importe` varchar(10) NULL DEFAULT 0;"
            comando = New MySqlCommand
            With comando
                .CommandText = sql
                .CommandType = CommandType.Text
                .Connection = Form1.dbCon
                .ExecuteNonQuery()

            End With


        Catch
        End Try
        Form1.dbCon.Close()

        Dim sql2 As String
        Dim comando2 As MySqlCommand
        ' The second table, temp_scan_<tpv>_<session>_<ticket>, gets its columns Cod and cant the
        ' same way and has the same silent-failure rule.
        Dim tabla_luz2 As String = "temp_scan_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text

        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If

        Try
            Form1.dbCon.Open()
        Catch
            Form1.Conexion()
        End Try

        Try
            sql2 = "CREATE TABLE `" & Form1.nbd.Text & "`.`" & tabla_luz2 & "` (" & _
            "  `id` int(11) NOT NULL AUTO_INCREMENT," & _
            "  PRIMARY KEY (`id`)) ENGINE=InnoDB;"
            comando2 = New MySqlCommand
            With comando2
                .CommandText = sql2
                .CommandType = CommandType.Text
                .Connection = Form1.dbCon
                .ExecuteNonQuery()

            End With
            sql2 = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & tabla_luz2 & "` ADD COLUMN `Cod`  varchar(10) NULL DEFAULT 0;"
            comando2 = New MySqlCommand
            With comando2
                .CommandText = sql2
                .CommandType = CommandType.Text
                .Connection = Form1.dbCon
                .ExecuteNonQuery()

            End With
            sql2 = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & tabla_luz2 & "` ADD COLUMN `cant`  varchar(30) NULL DEFAULT 0;"
            comando2 = New MySqlCommand
            With comando2
                .CommandText = sql2
                .CommandType = CommandType.Text
                .Connection = Form1.dbCon
                .ExecuteNonQuery()

            End With


        Catch
        End Try
        Form1.dbCon.Close()
        ' These run after both tables have been attempted and the shared connection has been
        ' closed.
        actualizar_escan()
        actualizar_ticket()
    End Sub

    ''' <summary>
    ''' Same table setup as NTPV_TextChanged, triggered by a change of session number.
    ''' </summary>
    Private Sub Nsesion_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Nsesion.TextChanged
        If Nticket.Text = "---" Or Nsesion.Text = "---" Or Ntpv.Text = "" Or Ntpv.Text = "---" Or Nticket.Text = "----" Or Nsesion.Text = "----" Or Ntpv.Text = "----" Then
            Exit Sub
        End If
        Dim sql As String
        Dim comando As MySqlCommand
        Dim tabla_luz As String = "temp_linea_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text

        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open()
        Catch
            Form1.Conexion()
        End Try

        Try
            sql = "CREATE TABLE `" & Form1.nbd.Text & "`.`" & tabla_luz & "` (" & _
            "  `id` int(11) NOT NULL AUTO_INCREMENT," & _
            "  PRIMARY KEY (`id`)) ENGINE=InnoDB;"
            comando = New MySqlCommand
            With comando
                .CommandText = sql
                .CommandType = CommandType.Text
                .Connection = Form1.dbCon
                .ExecuteNonQuery()

            End With
            sql = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & tabla_luz & "` ADD COLUMN `Cod_Articulo`  varchar(10) NULL DEFAULT 0;"
            comando = New MySqlCommand
            With comando
                .CommandText = sql
                .CommandType = CommandType.Text
                .Connection = Form1.dbCon
                .ExecuteNonQuery()

            End With
            sql = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & tabla_luz & "` ADD COLUMN `Articulo`  varchar(30) NULL DEFAULT 0;"
            comando = New MySqlCommand
            With comando
                .CommandText = sql
                .CommandType = CommandType.Text
                .Connection = Form1.dbCon
                .ExecuteNonQuery()

            End With
            sql = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & tabla_luz & "` ADD COLUMN `Cant` varchar(10) NULL DEFAULT 0;"
            comando = New MySqlCommand
            With comando
                .CommandText = sql
                .CommandType = CommandType.Text
                .Connection = Form1.dbCon
                .ExecuteNonQuery()

            End With
            sql = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & tabla_luz & "` ADD COLUMN `Importe` varchar(10) NULL DEFAULT 0;"
            comando = New MySqlCommand
            With comando
                .CommandText = sql
                .CommandType = CommandType.Text
                .Connection = Form1.dbCon
                .ExecuteNonQuery()

            End With


        Catch
        End Try
        Form1.dbCon.Close()

        Dim sql2 As String
        Dim comando2 As MySqlCommand
        Dim tabla_luz2 As String = "temp_scan_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text

        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If

        Try
            Form1.dbCon.Open()
        Catch
            Form1.Conexion()
        End Try

        Try
            sql2 = "CREATE TABLE `" & Form1.nbd.Text & "`.`" & tabla_luz2 & "` (" & _
            "  `id` int(11) NOT NULL AUTO_INCREMENT," & _
            "  PRIMARY KEY (`id`)) ENGINE=InnoDB;"
            comando2 = New MySqlCommand
            With comando2
                .CommandText = sql2
                .CommandType = CommandType.Text
                .Connection = Form1.dbCon
                .ExecuteNonQuery()

            End With
            sql2 = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & tabla_luz2 & "` ADD COLUMN `Cod`  varchar(10) NULL DEFAULT 0;"
            comando2 = New MySqlCommand
            With comando2
                .CommandText = sql2
                .CommandType = CommandType.Text
                .Connection = Form1.dbCon
                .ExecuteNonQuery()

            End With
            sql2 = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & tabla_luz2 & "` ADD COLUMN `cant`  varchar(30) NULL DEFAULT 0;"
            comando2 = New MySqlCommand
            With comando2
                .CommandText = sql2
                .CommandType = CommandType.Text
                .Connection = Form1.dbCon
                .ExecuteNonQuery()

            End With


        Catch
        End Try
        Form1.dbCon.Close()
        actualizar_escan()
        actualizar_ticket()
    End Sub

    Private Sub Label14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Label14.Click

    End Sub

    ''' <summary>
    ''' Page handler of the form's PrintDocument2 component, drawing a single fixed test line.
    ''' </summary>
    Private Sub PrintDocument2_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles PrintDocument2.PrintPage
        e.Graphics.DrawString("Prueba Impresion Cocina ", New Font("Tahoma", 10, FontStyle.Bold), Brushes.Black, 10, 20)
    End Sub

    ''' <summary>
    ''' Prints to the kitchen only when tiene_impre_coci holds exactly "1".
    ''' </summary>
    Private Sub Button20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button20.Click
        If tiene_impre_coci.Text = "1" Then
            imprimir_cocina()
        End If

    End Sub
    ''' <summary>
    ''' Prints a kitchen ticket on the printer whose name is in n_impre_coci.
    ''' </summary>
    Private Sub imprimir_cocina()
        ' This local variable hides the form's PrintDocument2 component, so
        ' PrintDocument2_PrintPage is not attached here. The page content comes only from
        ' prt_PrintPagecoci.
        Dim PrintDocument2 As PrintDocument = New PrintDocument
        PrintDocument2.PrinterSettings.PrinterName = n_impre_coci.Text
        AddHandler PrintDocument2.PrintPage, AddressOf prt_PrintPagecoci

        ' Any printing exception is shown in a message box and then passed as text to
        ' Form1.gestion_de_error. It does not propagate to the button handler.
        Try
            PrintDocument2.Print()


        Catch ex As Exception

            MsgBox(ex.ToString)

            Form1.gestion_de_error(ex.ToString)
        End Try
    End Sub
End Class
