' Builds and maintains the per-ticket MySQL scratch tables behind the point-of-sale form, and
' drives its on-screen quantity keypad. reintento names the tables from the terminal, session and
' ticket labels, opens either the secondary or the main shared connection held on Form1, creates
' or completes the line table (and the scan table when stock control is on), then refreshes both
' views. The grid click handlers store the chosen row's id, description and article-code prefix in
' form fields that elim_linea reads to delete either that one line or every VOC- offer line. The
' keypad handlers only edit Cantidad's text.
Imports System.Data
Imports System.Data.OleDb
Imports MySql.Data
Imports MySql.Data.MySqlClient

Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Makes sure the current ticket's line table exists with every column, adding only what is
    ''' missing, so it can be called again on a ticket whose table already exists.
    ''' </summary>
    Public Sub reintento()

        ' Any of the three labels still holding a dash placeholder means there is no ticket to
        ' name a table after, so nothing is created.
        If Nticket.Text = "---" Or Nsesion.Text = "---" Or Ntpv.Text = "---" Or Nticket.Text = "----" Or Nsesion.Text = "----" Or Ntpv.Text = "----" Then
            Exit Sub
        End If


        ' Table name is the three label values joined by underscores, e.g. terminal 2, session 15,
        ' ticket 340 gives temp_linea_2_15_340.
        Dim sql_add As String = "temp_linea_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text
        Dim cmd As New MySqlCommand


        If Not Form1.dbCon Is Nothing Then

            Form1.dbCon.Close()
        End If

        Try
            ' The secondary connection dbCon6 is used only when the main server is not localhost
            ' (in any of the three spellings tested), op_line is "1" and server2 is filled in;
            ' TextBox4 turns LightCyan to show that choice, white otherwise.
            If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then


                If Not Form1.dbCon6 Is Nothing Then
                    Form1.dbCon6.Close()
                End If
                Form1.dbCon6.Open()
                cmd.Connection = Form1.dbCon6
                TextBox4.BackColor = Color.LightCyan
            Else


                If Not Form1.dbCon Is Nothing Then
                    Form1.dbCon.Close()
                End If
                Form1.dbCon.Open()
                cmd.Connection = Form1.dbCon
                TextBox4.BackColor = Color.White

            End If
        Catch
            ' If opening fails, Form1.Conexion() is called and the method carries on rather than
            ' returning as elim_linea does; the later statements then run inside their own Try
            ' blocks.
            Form1.Conexion()

        End Try

        Dim sql_1 As String

        'en esta subrutina creamos una tabla temporal para tomar los datos de la venta++++++++++++++++++++++++
        Try
            ' The table starts with only the auto-increment id; each data column is then added by
            ' its own ALTER, all stored as varchar with default 0.
            sql_1 = "CREATE TABLE `" & Form1.nbd.Text & "`.`" & sql_add & "` (  `id` int(11) NOT NULL AUTO_INCREMENT,  PRIMARY KEY (`id`)) ENGINE=InnoDB;"
            cmd.CommandText = sql_1
            cmd.CommandType = CommandType.Text
            cmd.ExecuteNonQuery()

            ' These five ALTERs share the CREATE's Try, so when CREATE fails because the table
            ' already exists, they are skipped too.
            sql_1 = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & sql_add & "` ADD COLUMN `Cod_Articulo`  varchar(10) NULL DEFAULT 0;"
            cmd.CommandText = sql_1
            cmd.CommandType = CommandType.Text
            cmd.ExecuteNonQuery()

            sql_1 = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & sql_add & "` ADD COLUMN `Articulo`  varchar(40) NULL DEFAULT 0;"
            cmd.CommandText = sql_1
            cmd.CommandType = CommandType.Text
            cmd.ExecuteNonQuery()

            sql_1 = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & sql_add & "` ADD COLUMN `Cant` varchar(10) NULL DEFAULT 0;"
            cmd.CommandText = sql_1
            cmd.CommandType = CommandType.Text
            cmd.ExecuteNonQuery()

            sql_1 = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & sql_add & "` ADD COLUMN `Importe` varchar(10) NULL DEFAULT 0;"
            cmd.CommandText = sql_1
            cmd.CommandType = CommandType.Text
            cmd.ExecuteNonQuery()

            sql_1 = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & sql_add & "` ADD COLUMN `Iva` varchar(10) NULL DEFAULT 0;"
            cmd.CommandText = sql_1
            cmd.CommandType = CommandType.Text
            cmd.ExecuteNonQuery()


        Catch ex As Exception
        End Try

        Try

            ' From here each column sits in its own Try, so MySQL's duplicate-column error on an
            ' existing column is swallowed and the following columns are still attempted; this is
            ' what lets older tables gain the newer columns.
            sql_1 = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & sql_add & "` ADD COLUMN `GRUPO` varchar(5) NULL DEFAULT 0;"
            cmd.CommandText = sql_1
            cmd.CommandType = CommandType.Text
            cmd.ExecuteNonQuery()

        Catch

        End Try

        Try
            sql_1 = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & sql_add & "` ADD COLUMN `impr_coci` varchar(5) NULL DEFAULT 0;"
            cmd.CommandText = sql_1
            cmd.CommandType = CommandType.Text
            cmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        Try
            sql_1 = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & sql_add & "` ADD COLUMN `dto_linea` varchar(5) NULL DEFAULT 0;"
            cmd.CommandText = sql_1
            cmd.CommandType = CommandType.Text
            cmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        Try
            sql_1 = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & sql_add & "` ADD COLUMN `imp_sin_dto` varchar(10) NULL DEFAULT 0;"
            cmd.CommandText = sql_1
            cmd.CommandType = CommandType.Text
            cmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        Try
            sql_1 = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & sql_add & "` ADD COLUMN `ID_Tag_serie` varchar(5) NULL DEFAULT 0;"
            cmd.CommandText = sql_1
            cmd.CommandType = CommandType.Text
            cmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        Try

            sql_1 = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & sql_add & "` ADD COLUMN `Tag_serie` varchar(25) NULL DEFAULT 0;"
            cmd.CommandText = sql_1
            cmd.CommandType = CommandType.Text
            cmd.ExecuteNonQuery()

        Catch ex As Exception

        End Try

        Try
            sql_1 = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & sql_add & "` ADD COLUMN `MR` varchar(10) NULL DEFAULT 0;"
            cmd.CommandText = sql_1
            cmd.CommandType = CommandType.Text
            cmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        Try
            sql_1 = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & sql_add & "` ADD COLUMN `DR` varchar(10) NULL DEFAULT 0;"
            cmd.CommandText = sql_1
            cmd.CommandType = CommandType.Text
            cmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        Try
            sql_1 = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & sql_add & "` ADD COLUMN `TP` varchar(2) NULL DEFAULT 0;"
            cmd.CommandText = sql_1
            cmd.CommandType = CommandType.Text
            cmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try
        ' The columns the full line insert writes and the ticket's closing reads (lot, VAT type, base).
        Try
            ' The three columns go in one statement, so if any one of them already exists MySQL
            ' rejects the whole ALTER and none of the three is added by it.
            cmd.CommandText = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & sql_add & "` ADD COLUMN `lote` varchar(50) NULL DEFAULT 0, ADD COLUMN `tipo_iva` varchar(5) NULL DEFAULT 0, ADD COLUMN `importe_siva` varchar(10) NULL DEFAULT 0;"
            cmd.ExecuteNonQuery()
        Catch ex As Exception
        End Try

        ' Only dbCon is closed here, whichever connection the commands above used.
        Form1.dbCon.Close()
        ' The scan table exists only when stock control is enabled; elim_linea checks the same
        ' setting before touching it.
        If My.Settings.controlar_stock = "1" Then

            ' Same naming scheme as the line table with the temp_scan_ prefix, e.g.
            ' temp_scan_2_15_340.
            Dim sql_add_scan As String = "temp_scan_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text

            If Not Form1.dbCon Is Nothing Then
                Form1.dbCon.Close()
            End If

            ' The scan table always uses dbCon, never dbCon6, and this open is not skipped when it
            ' fails.
            Try
                Form1.dbCon.Open()
            Catch
                Form1.Conexion()
            End Try

            ' CREATE and both ALTERs share one Try, so on a scan table that already exists the Cod
            ' and cant columns are not re-attempted.
            Try


                Dim sql_scan As String = "CREATE TABLE `" & Form1.nbd.Text & "`.`" & sql_add_scan & "` (  `id` int(11) NOT NULL AUTO_INCREMENT,  PRIMARY KEY (`id`)) ENGINE=InnoDB;"
                Dim cmd_scan As New MySqlCommand
                cmd_scan.CommandText = sql_scan
                cmd_scan.CommandType = CommandType.Text
                cmd_scan.Connection = Form1.dbCon
                cmd_scan.ExecuteNonQuery()


                sql_scan = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & sql_add_scan & "` ADD COLUMN `Cod`  varchar(10) NULL DEFAULT 0;"
                cmd_scan = New MySqlCommand
                cmd_scan.CommandText = sql_scan
                cmd_scan.CommandType = CommandType.Text
                cmd_scan.Connection = Form1.dbCon
                cmd_scan.ExecuteNonQuery()


                sql_scan = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & sql_add_scan & "` ADD COLUMN `cant`  varchar(30) NULL DEFAULT 0;"
                cmd_scan = New MySqlCommand
                cmd_scan.CommandText = sql_scan
                cmd_scan.CommandType = CommandType.Text
                cmd_scan.Connection = Form1.dbCon
                cmd_scan.ExecuteNonQuery()


            Catch
            End Try
        Else

        End If

        Form1.dbCon.Close()

        ' Both refreshes run after the connection is closed, so they read tables whose schema is
        ' complete by now.
        actualizar_escan()
        actualizar_ticket()


    End Sub

    Private Sub NTPV_Click(sender As Object, e As EventArgs) Handles Ntpv.Click

    End Sub

    Private Sub Button53_Click(sender As Object, e As EventArgs) Handles Button53.Click
        ' Each digit button appends one character to Cantidad; digits have no length limit.
        Cantidad.Text = Cantidad.Text & "0"
    End Sub

    Private Sub Button49_Click(sender As Object, e As EventArgs) Handles Button49.Click
        Cantidad.Text = Cantidad.Text & "1"
    End Sub

    Private Sub Button48_Click(sender As Object, e As EventArgs) Handles Button48.Click
        Cantidad.Text = Cantidad.Text & "2"
    End Sub

    ''' <summary>
    ''' The decimal separator is a comma; on an empty field it gives "0," and a second comma is
    ''' never added, e.g. "12" becomes "12," and a further press leaves it unchanged.
    ''' </summary>
    Private Sub Button52_Click(sender As Object, e As EventArgs) Handles Button52.Click
        If Cantidad.Text = "" Then
            Cantidad.Text = "0,"
            Exit Sub
        End If
        If Not Cantidad.Text.Contains(",") Then
            Cantidad.Text = Cantidad.Text & ","
        End If

    End Sub

    Private Sub Button47_Click(sender As Object, e As EventArgs) Handles Button47.Click
        Cantidad.Text = Cantidad.Text & "3"
    End Sub

    Private Sub Button45_Click(sender As Object, e As EventArgs) Handles Button45.Click
        Cantidad.Text = Cantidad.Text & "4"
    End Sub

    Private Sub Button44_Click(sender As Object, e As EventArgs) Handles Button44.Click
        Cantidad.Text = Cantidad.Text & "5"
    End Sub

    Private Sub Button42_Click(sender As Object, e As EventArgs) Handles Button42.Click
        Cantidad.Text = Cantidad.Text & "6"
    End Sub

    Private Sub Button43_Click(sender As Object, e As EventArgs) Handles Button43.Click
        Cantidad.Text = Cantidad.Text & "7"
    End Sub

    Private Sub Button38_Click(sender As Object, e As EventArgs) Handles Button38.Click
        Cantidad.Text = Cantidad.Text & "8"
    End Sub

    Private Sub Button39_Click(sender As Object, e As EventArgs) Handles Button39.Click
        Cantidad.Text = Cantidad.Text & "9"
    End Sub

    Private Sub Button51_Click(sender As Object, e As EventArgs) Handles Button51.Click
        ' Clears the quantity entirely rather than removing the last digit.
        Cantidad.Text = ""
    End Sub

    ''' <summary>
    ''' When it runs, a lone "," becomes "0,", and a leading zero not followed by a comma is
    ''' dropped, e.g. "05" becomes "5" while "0,5" stays.
    ''' </summary>
    Private Sub cantidad_TextChanged(sender As Object, e As EventArgs)
        If Mid(Cantidad.Text, 1, 1) = "," And Len(Cantidad.Text) = 1 Then Cantidad.Text = "0,"
        If Mid(Cantidad.Text, 1, 1) = "0" And Not Mid(Cantidad.Text, 2, 1) = "," Then Cantidad.Text = Mid(Cantidad.Text, 2, Len(Cantidad.Text) - 1)
    End Sub

    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click

        elim_linea()

    End Sub

    ''' <summary>
    ''' Deletes the grid line chosen through the click handlers, then the matching scan row when
    ''' stock control is on, refreshing the ticket and scan views afterwards.
    ''' </summary>
    Sub elim_linea()
        ' seleccion is empty until a grid row has been clicked; the warning's language follows
        ' idioma: 1 Spanish, 2 French, 3 English, anything else Spanish.
        If seleccion = "" Then

            Select Case My.Settings.idioma
                Case Is = "1"
                    Form1.Msg_temp(5, "Por favor seleccione una linea de la lista", "", 2)
                Case Is = "2"
                    Form1.Msg_temp(5, "S'il vous plaît sélectionnez une ligne dans la liste", "", 2)
                Case Is = "3"
                    Form1.Msg_temp(5, "Please select a line from the list", "", 2)
                Case Else

                    Form1.Msg_temp(5, "Por favor seleccione una linea de la lista", "", 2)
            End Select

            Exit Sub
        End If
        Dim control_MsgBox As String


        ' control_borrar_VOC holds the first four characters of the selected row's article code,
        ' so this branch runs only for offer lines whose code starts with VOC-.
        If control_borrar_VOC = "VOC-" Then
            control_MsgBox = MsgBox("Si elimina una oferta MelroTro de esta venta se eliminaran el resto de las OFERTAS MelroTro de este ticket. " & vbCrLf & vbCrLf & " ¿ Desea Continuar ?", vbOKCancel + vbAbortRetryIgnore + vbQuestion + vbDefaultButton2, "Confirmacion")

            If control_MsgBox <> vbYes Then


                Exit Sub
            End If


            ' Same table name and connection choice as reintento; on an open failure it reconnects
            ' and returns before deleting anything.
            Dim sql_add As String = "temp_linea_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text
            Dim cmd As New MySqlCommand

            Try
                If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then


                    If Not Form1.dbCon6 Is Nothing Then
                        Form1.dbCon6.Close()
                    End If
                    Form1.dbCon6.Open()
                    cmd.Connection = Form1.dbCon6
                    TextBox4.BackColor = Color.LightCyan
                Else


                    If Not Form1.dbCon Is Nothing Then
                        Form1.dbCon.Close()
                    End If
                    Form1.dbCon.Open()
                    cmd.Connection = Form1.dbCon
                    TextBox4.BackColor = Color.White

                End If
            Catch
                Form1.Conexion()
                Exit Sub

            End Try


            Dim sql_1 As String

            ' Removes every VOC- line in the ticket, not just the selected one, so all offers go
            ' together as the confirmation text warns.
            sql_1 = "delete from " & sql_add & " where cod_Articulo like 'VOC-%'"
            cmd.CommandText = sql_1
            cmd.CommandType = CommandType.Text
            cmd.ExecuteNonQuery()

            If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                Form1.dbCon6.Close()
            Else
                Form1.dbCon.Close()
            End If


            ' With the offer lines gone, the offer and card labels are reset to "0" or empty so
            ' they no longer describe the removed offers.
            L_vipis.Text = "0"
            l_cardis.Text = "0"
            l_ofertas_Cantidades.Text = ""
            L_ID_USU_VIPIS.Text = ""
            l_Nombre_Apellidos_VIPIS.Text = ""
            l_ant_cardis.Text = ""
            l_ant_vipis.Text = ""

        Else

            Dim sql_add As String = "temp_linea_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text
            Dim cmd As New MySqlCommand

            Try
                If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then


                    If Not Form1.dbCon6 Is Nothing Then
                        Form1.dbCon6.Close()
                    End If
                    Form1.dbCon6.Open()
                    cmd.Connection = Form1.dbCon6
                    TextBox4.BackColor = Color.LightCyan
                Else


                    If Not Form1.dbCon Is Nothing Then
                        Form1.dbCon.Close()
                    End If
                    Form1.dbCon.Open()
                    cmd.Connection = Form1.dbCon
                    TextBox4.BackColor = Color.White

                End If
            Catch
                Form1.Conexion()
                Exit Sub

            End Try


            Dim sql_1 As String

            ' The selected id is passed as a parameter; the table name is concatenated because
            ' identifiers cannot be parameters.
            sql_1 = "delete from " & sql_add & " where id = @id"
            cmd.CommandText = sql_1
            cmd.CommandType = CommandType.Text
            cmd.Parameters.AddWithValue("@id", seleccion)
            cmd.ExecuteNonQuery()

            If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                Form1.dbCon6.Close()
            Else
                Form1.dbCon.Close()
            End If

        End If


        ' The ticket view is refreshed before the scan row is removed, in both branches.
        actualizar_ticket()


        If My.Settings.controlar_stock = "1" Then


            Dim sql_add_scan As String = "temp_scan_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text

            If Not Form1.dbCon Is Nothing Then
                Form1.dbCon.Close()
            End If

            Try
                Form1.dbCon.Open()
            Catch
                Form1.Conexion()
            End Try


            ' The scan row removed is the one whose id equals the selected line's id, in both
            ' branches, so in the VOC case only that one scan row goes.
            Dim sql_scan As String = "delete from " & sql_add_scan & " where id = @id"
            Dim cmd_scan As New MySqlCommand
            cmd_scan.CommandText = sql_scan
            cmd_scan.CommandType = CommandType.Text
            cmd_scan.Parameters.AddWithValue("@id", seleccion)
            cmd_scan.Connection = Form1.dbCon
            ' A failure here, for instance a missing scan table, is ignored and the scan view is
            ' still refreshed.
            Try
                cmd_scan.ExecuteNonQuery()
            Catch

            End Try
            Form1.dbCon.Close()

            actualizar_escan()

        Else

        End If
    End Sub
    ''' <summary>
    ''' Captures which line later actions act on: cell 0 the line id used by the deletes, cell 1 its
    ''' description, cell 5 the article code.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        Dim i As Integer = e.RowIndex

        ' Header-row clicks report row index -1 and are ignored.
        If i < 0 Then
            Exit Sub
        End If


        seleccion = DataGridView1.Rows(i).Cells(0).Value
        desc_Ar_seleccion = DataGridView1.Rows(i).Cells(1).Value
        ' Mid takes up to four characters, so a code shorter than four characters yields a shorter
        ' prefix that never equals "VOC-".
        control_borrar_VOC = Mid(DataGridView1.Rows(i).Cells(5).Value, 1, 4) 'la columna 5 lleva el codigo de articulo

    End Sub

    ''' <summary>
    ''' Sets the same three fields as the cell click, so clicking a cell's content selects the line
    ''' the same way.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

        Dim i As Integer = e.RowIndex

        If i < 0 Then
            Exit Sub
        End If
        desc_Ar_seleccion = DataGridView1.Rows(i).Cells(1).Value
        seleccion = DataGridView1.Rows(i).Cells(0).Value
        control_borrar_VOC = Mid(DataGridView1.Rows(i).Cells(5).Value, 1, 4) 'la columna 5 lleva el codigo de articulo
    End Sub

End Class
