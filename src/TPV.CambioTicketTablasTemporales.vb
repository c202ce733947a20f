' Handles the till screen's article buttons, the family and tariff fields, and the loading of a
' table's diner count. Its main job is to prepare temporary per-ticket tables whenever the ticket
' number changes. The routines share Form1.dbCon, and Nticket_TextChanged can use Form1.dbCon6
' instead. Each routine closes the shared connection before opening it, and closes it again when
' done, so that no call finds it left open by another. On a ticket change the order is: create the
' line table, optionally create the scan table, then call actualizar_escan and actualizar_ticket.
Imports System.Data
Imports MySql.Data.MySqlClient
Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each artNN button passes the article id held in its paired idartNN control to
    ''' cargar_Datos_art, with "TPV" as the second argument; buttons 36 to 39 repeat this pattern
    ''' with their own id controls.
    ''' </summary>
    Private Sub art35_Click(sender As Object, e As EventArgs) Handles art35.Click
        cargar_Datos_art(idart35.Text, "TPV")
    End Sub

    Private Sub art36_Click(sender As Object, e As EventArgs) Handles art36.Click
        cargar_Datos_art(idart36.Text, "TPV")
    End Sub

    Private Sub art37_Click(sender As Object, e As EventArgs) Handles art37.Click
        cargar_Datos_art(idart37.Text, "TPV")
    End Sub

    Private Sub art38_Click(sender As Object, e As EventArgs) Handles art38.Click
        cargar_Datos_art(idart38.Text, "TPV")
    End Sub

    Private Sub art39_Click(sender As Object, e As EventArgs) Handles art39.Click
        cargar_Datos_art(idart39.Text, "TPV")
    End Sub

    ''' <summary>
    ''' A family change first fills grupo from FAMILIAS and only then reloads the article buttons
    ''' through actualizar_ARTICULOS with False, so grupo already holds the new family's group when
    ''' the articles load.
    ''' </summary>
    Private Sub TextBox7_TextChanged(sender As Object, e As EventArgs) Handles nfamilia.TextChanged
        cargar_GRUPO_familia(nfamilia.Text)
        actualizar_ARTICULOS(nfamilia.Text, False)
    End Sub
    ''' <summary>
    ''' Looks up the FAMILIAS row whose ID equals fam and copies its GRUPO value into the grupo text
    ''' box; if no row matches, grupo keeps whatever it showed before.
    ''' </summary>
    Private Sub cargar_GRUPO_familia(ByVal fam As String)
        ' The connection is closed first so that Open does not meet a connection left open
        ' elsewhere; if Open still throws, Form1.Conexion is called in its place.
        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If
        Dim op As Boolean = True

        Try
            Form1.dbCon.Open()
        Catch
            Form1.Conexion()

        End Try

        Try

        Catch myerror As MySql.Data.MySqlClient.MySqlException
            MsgBox(myerror.Message.ToString())
            Form1.insertar_notificacion(" Error " & myerror.Message.ToString())
            op = False

        End Try
        Dim DBcomm As MySqlCommand
        DBcomm = New MySqlCommand


        DBcomm.Connection = Form1.dbCon
        DBcomm.CommandText = "SELECT * FROM `FAMILIAS` WHERE `ID`=@id;"
        ' fam is sent as a bound parameter rather than concatenated, so quotes in the family code
        ' cannot change the query text.
        DBcomm.Parameters.AddWithValue("@id", fam)

        DBcomm.CommandType = CommandType.Text
        Dim DBReader As MySqlDataReader
        DBReader = DBcomm.ExecuteReader


        ' If several rows share the ID, the last one read wins; a value that cannot be assigned,
        ' such as a DBNull GRUPO, is swallowed and leaves the previous text.
        Do While (DBReader.Read())
            Try
                grupo.Text = DBReader("GRUPO")

            Catch myerror As Exception


            End Try


        Loop

        ' Closing here lets the next routine that uses the shared connection open it again without
        ' the close-then-open dance failing.
        Form1.dbCon.Close()

    End Sub
    ''' <summary>
    ''' Same pattern as cargar_GRUPO_familia, but fam holds a table ID: it reads that MESAS row and
    ''' writes n_comensales_temp into n_comen on the alta_FACTURAS_A_CLIENTES_TPV form.
    ''' </summary>
    Private Sub cargar_n_comensales_mesa_temp(ByVal fam As String)
        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If
        Dim op As Boolean = True

        Try
            Form1.dbCon.Open()
        Catch
            Form1.Conexion()

        End Try

        Try

        Catch myerror As MySql.Data.MySqlClient.MySqlException
            MsgBox(myerror.Message.ToString())
            Form1.insertar_notificacion(" Error " & myerror.Message.ToString())
            op = False

        End Try
        Dim DBcomm As MySqlCommand
        DBcomm = New MySqlCommand


        DBcomm.Connection = Form1.dbCon
        DBcomm.CommandText = "SELECT * FROM `MESAS` WHERE `ID`=@id;"
        DBcomm.Parameters.AddWithValue("@id", fam)


        DBcomm.CommandType = CommandType.Text
        Dim DBReader As MySqlDataReader
        DBReader = DBcomm.ExecuteReader


        Do While (DBReader.Read())
            Try

                ' Writes to the form's default instance, so the value lands on whichever instance
                ' VB treats as default for alta_FACTURAS_A_CLIENTES_TPV.
                alta_FACTURAS_A_CLIENTES_TPV.n_comen.Text = DBReader("n_comensales_temp")


            Catch myerror As Exception


            End Try


        Loop

        Form1.dbCon.Close()

    End Sub


    ''' <summary>
    ''' Public copy of cargar_n_comensales_mesa_temp with the same query and target, so other forms
    ''' can trigger the diner-count load.
    ''' </summary>
    Public Sub cargar_n_comensales_mesa_temp_nuevo(ByVal fam As String)
        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If
        Dim op As Boolean = True

        Try
            Form1.dbCon.Open()
        Catch
            Form1.Conexion()

        End Try

        Try

        Catch myerror As MySql.Data.MySqlClient.MySqlException
            MsgBox(myerror.Message.ToString())
            Form1.insertar_notificacion(" Error " & myerror.Message.ToString())
            op = False

        End Try
        Dim DBcomm As MySqlCommand
        DBcomm = New MySqlCommand


        DBcomm.Connection = Form1.dbCon
        DBcomm.CommandText = "SELECT * FROM `MESAS` WHERE `ID`=@id;"
        DBcomm.Parameters.AddWithValue("@id", fam)


        DBcomm.CommandType = CommandType.Text
        Dim DBReader As MySqlDataReader
        DBReader = DBcomm.ExecuteReader


        Do While (DBReader.Read())
            Try

                alta_FACTURAS_A_CLIENTES_TPV.n_comen.Text = DBReader("n_comensales_temp")


            Catch myerror As Exception


            End Try


        Loop

        Form1.dbCon.Close()

    End Sub
    Private Sub ndto_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub Ntarifa_Click(sender As Object, e As EventArgs) Handles ntarifa.Click

    End Sub

    ''' <summary>
    ''' Tariff 0 is forced to 1; assigning "1" raises TextChanged again, but the test then fails, so
    ''' this recurses only once.
    ''' </summary>
    Private Sub Ntarifa_TextChanged(sender As Object, e As EventArgs) Handles ntarifa.TextChanged
        If ntarifa.Text = "0" Then
            ntarifa.Text = "1"
        End If
    End Sub

    Private Sub Nticket_Click(sender As Object, e As EventArgs) Handles Nticket.Click

    End Sub

    ''' <summary>
    ''' Prepares the ticket's temporary storage every time the ticket number changes.
    ''' </summary>
    Private Sub Nticket_TextChanged(sender As Object, e As EventArgs) Handles Nticket.TextChanged
        ' "---" or "----" in the ticket, session or terminal field means no real ticket is open
        ' yet, so no table is created for a placeholder name.
        If Nticket.Text = "---" Or Nsesion.Text = "---" Or Ntpv.Text = "---" Or Nticket.Text = "----" Or Nsesion.Text = "----" Or Ntpv.Text = "----" Then
            Exit Sub
        End If

        Dim comando2 As MySqlCommand

        comando2 = New MySqlCommand

        Dim Command As String

        ' The table name joins terminal, session and ticket; for example Ntpv 1, Nsesion 12 and
        ' Nticket 345 give temp_linea_1_12_345.
        Dim te As String = "temp_linea_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text
        Try
            Try
                ' Remote mode needs a server other than the three spellings of localhost tested
                ' here, op_line "1" and a non-empty server2. It then uses dbCon6 and tints
                ' TextBox4 light cyan; otherwise it uses dbCon and white. Other casings such as
                ' "LocalHost" count as remote.
                If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                    If Form1.dbCon6 IsNot Nothing Then
                        Form1.dbCon6.Close()
                    End If

                    Form1.dbCon6.Open()
                    comando2.Connection = Form1.dbCon6

                    TextBox4.BackColor = Color.LightCyan
                Else
                    If Form1.dbCon IsNot Nothing Then
                        Form1.dbCon.Close()
                    End If

                    Form1.dbCon.Open()
                    comando2.Connection = Form1.dbCon
                    TextBox4.BackColor = Color.White
                End If
            Catch
                ' If opening either connection fails, the command falls back to a rebuilt dbCon.
                Form1.Conexion()
                Form1.dbCon.Open()
                comando2.Connection = Form1.dbCon
            End Try
        Catch
            Form1.Conexion()
        End Try

        ' CREATE and the first six columns share one Try. When the table already exists, CREATE
        ' throws and those ALTERs are skipped, so this block only shapes new tables.
        Try

            Command = "CREATE TABLE `" & Form1.nbd.Text & "`.`" & te & "` (  `id` int(11) NOT NULL AUTO_INCREMENT,  PRIMARY KEY (`id`)) ENGINE=InnoDB;"

            comando2.CommandText = Command
            comando2.CommandType = CommandType.Text
            comando2.ExecuteNonQuery()

            ' Every column is varchar with default 0, so codes, quantities, amounts and VAT are
            ' all stored and read back as text.
            Command = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & te & "` ADD COLUMN `Cod_Articulo`  varchar(10) NULL DEFAULT 0;"
            comando2.CommandText = Command
            comando2.CommandType = CommandType.Text
            comando2.ExecuteNonQuery()

            Command = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & te & "` ADD COLUMN `Articulo`  varchar(40) NULL DEFAULT 0;"
            comando2.CommandText = Command
            comando2.CommandType = CommandType.Text
            comando2.ExecuteNonQuery()

            Command = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & te & "` ADD COLUMN `Cant` varchar(10) NULL DEFAULT 0;"
            comando2.CommandText = Command
            comando2.CommandType = CommandType.Text
            comando2.ExecuteNonQuery()


            Command = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & te & "` ADD COLUMN `Importe` varchar(15) NULL DEFAULT 0;"
            comando2.CommandText = Command
            comando2.CommandType = CommandType.Text
            comando2.ExecuteNonQuery()



            Command = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & te & "` ADD COLUMN `Iva` varchar(10) NULL DEFAULT 0;"
            comando2.CommandText = Command
            comando2.CommandType = CommandType.Text
            comando2.ExecuteNonQuery()

            Command = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & te & "` ADD COLUMN `tipo_Iva` varchar(2) NULL DEFAULT 0;"
            comando2.CommandText = Command
            comando2.CommandType = CommandType.Text
            comando2.ExecuteNonQuery()

        Catch myerror As Exception

        End Try
        ' Each later column has its own Try, so a duplicate-column error on an existing table
        ' skips only that column. Older tables still gain any column they lack.
        Try


            Command = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & te & "` ADD COLUMN `GRUPO` varchar(5) NULL DEFAULT 0;"
            comando2.CommandText = Command
            comando2.CommandType = CommandType.Text
            comando2.ExecuteNonQuery()

        Catch
        End Try

        Try
            Command = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & te & "` ADD COLUMN `impr_coci` varchar(5) NULL DEFAULT 0;"
            comando2.CommandText = Command
            comando2.CommandType = CommandType.Text
            comando2.ExecuteNonQuery()


        Catch myerror As Exception

        End Try

        Try
            Command = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & te & "` ADD COLUMN `importe_siva` varchar(15) NULL DEFAULT 0;"
            comando2.CommandText = Command
            comando2.CommandType = CommandType.Text
            comando2.ExecuteNonQuery()

        Catch myerror As Exception


        End Try

        Try

            Command = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & te & "` ADD COLUMN `dto_linea` varchar(15) NULL DEFAULT 0;"
            comando2.CommandText = Command
            comando2.CommandType = CommandType.Text
            comando2.ExecuteNonQuery()


        Catch myerror As Exception


        End Try


        Try
            Command = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & te & "` ADD COLUMN `imp_sin_dto` varchar(10) NULL DEFAULT 0;"
            comando2.CommandText = Command
            comando2.CommandType = CommandType.Text
            comando2.ExecuteNonQuery()


        Catch myerror As Exception


        End Try


        Try

            Command = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & te & "` ADD COLUMN `ID_Tag_serie` varchar(5) NULL DEFAULT 0;"
            comando2.CommandText = Command
            comando2.CommandType = CommandType.Text
            comando2.ExecuteNonQuery()

        Catch
        End Try

        Try

            Command = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & te & "` ADD COLUMN `Tag_serie` varchar(25) NULL DEFAULT 0;"
            comando2.CommandText = Command
            comando2.CommandType = CommandType.Text
            comando2.ExecuteNonQuery()

        Catch
        End Try

        Try

            Command = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & te & "` ADD COLUMN `MR` varchar(10) NULL DEFAULT 0;"
            comando2.CommandText = Command
            comando2.CommandType = CommandType.Text
            comando2.ExecuteNonQuery()

        Catch
        End Try

        Try

            Command = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & te & "` ADD COLUMN `DR` varchar(10) NULL DEFAULT 0;"
            comando2.CommandText = Command
            comando2.CommandType = CommandType.Text
            comando2.ExecuteNonQuery()

        Catch
        End Try

        Try

            Command = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & te & "` ADD COLUMN `TP` varchar(2) NULL DEFAULT 0;"
            comando2.CommandText = Command
            comando2.CommandType = CommandType.Text
            comando2.ExecuteNonQuery()

        Catch
        End Try

        Try

            ' Adding Lote is also the point where the order number is advanced. This happens
            ' whether the ALTER succeeds or throws, because the catch repeats the same logic.
            Command = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & te & "` ADD COLUMN `Lote` varchar(40) NULL DEFAULT 0;"
            comando2.CommandText = Command
            comando2.CommandType = CommandType.Text
            comando2.ExecuteNonQuery()
            ' With impr_num_ped on and de_apar False, configuration entry 32 is read, incremented
            ' and saved; for example, tvalor "41" shows "42" in ped_n and stores 42. When de_apar
            ' is True it is only cleared, so that one change skips the increment.
            If My.Settings.impr_num_ped = True Then
                If de_apar = False Then
                    Form1.recuperar_CONFIGURACION(32)
                    ped_n.Text = Int(Form1.tvalor) + 1
                    Form1.UPDATE_CONFIGURACION(ped_n.Text, 32)

                Else
                    de_apar = False

                End If
            End If
        Catch myerror As Exception

            If My.Settings.impr_num_ped = True Then
                If de_apar = False Then
                    Form1.recuperar_CONFIGURACION(32)
                    ped_n.Text = Int(Form1.tvalor) + 1
                    Form1.UPDATE_CONFIGURACION(ped_n.Text, 32)

                Else
                    de_apar = False

                End If
            End If

        End Try
        ' Closes dbCon even when the table work used dbCon6; dbCon6 is closed further down under
        ' the same remote test.
        Form1.dbCon.Close()
        ' With stock control "1", a matching temp_scan_ table with Cod and cant columns is built
        ' on dbCon, never on dbCon6. All its steps share one Try, so an existing scan table is
        ' left unchanged.
        If My.Settings.controlar_stock = "1" Then

            Dim tablas_comp As String
            Dim te3 As String = "temp_scan_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text

            If Form1.dbCon IsNot Nothing Then
                Form1.dbCon.Close()
            End If
            Try
                Form1.dbCon.Open()
            Catch
                Form1.Conexion()
            End Try
            Try
                tablas_comp = "CREATE TABLE `" & Form1.nbd.Text & "`.`" & te3 & "` (  `id` int(11) NOT NULL AUTO_INCREMENT,  PRIMARY KEY (`id`)) ENGINE=InnoDB;"
                Dim comando3 As MySqlCommand
                comando3 = New MySqlCommand
                comando3.CommandText = tablas_comp
                comando3.CommandType = CommandType.Text
                comando3.Connection = Form1.dbCon
                comando3.ExecuteNonQuery()


                tablas_comp = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & te3 & "` ADD COLUMN `Cod`  varchar(10) NULL DEFAULT 0;"
                comando3 = New MySqlCommand
                comando3.CommandText = tablas_comp
                comando3.CommandType = CommandType.Text
                comando3.Connection = Form1.dbCon
                comando3.ExecuteNonQuery()

                tablas_comp = "ALTER TABLE `" & Form1.nbd.Text & "`.`" & te3 & "` ADD COLUMN `cant`  varchar(30) NULL DEFAULT 0;"
                comando3 = New MySqlCommand
                comando3.CommandText = tablas_comp
                comando3.CommandType = CommandType.Text
                comando3.Connection = Form1.dbCon
                comando3.ExecuteNonQuery()

            Catch
            End Try


        Else

        End If


        Try
            ' Repeats the remote test from the start so that the connection chosen there is the
            ' one closed; a failure here falls back to Conexion.
            If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_line = "1" And Form1.server2.Text <> "" Then
                Form1.dbCon6.Close()
            Else
                Form1.dbCon.Close()
            End If
        Catch

            Form1.Conexion()
        End Try
        ' The refreshes run last so that both views read from tables that now exist for this
        ' ticket.
        actualizar_escan()
        actualizar_ticket()
    End Sub
End Class
