Imports MySql.Data.MySqlClient
Imports System.IO
Imports System.Drawing.Imaging

''' <summary>
''' Copies a fixed set of tables from the MySQL database on Form1.server into the database of the
''' same name on Form1.server2, all driven by Button1_Click. The click first empties each target
''' table through dbCon2 and drops the tariff table for the current terminal. It then reads every
''' table from the source through dbCon and rebuilds each row on the target as a literal INSERT,
''' closing and reopening both connections between tables. Images travel as blobs: Bytes_imagen
''' writes one to a temporary file and loads it into PictureBox1, imagen_Bytes reads the file back,
''' and UPDAteBD stores those bytes on the target through dbCon3. The pbt bar and the porctabla and
''' Tabla labels report progress, and the user can hide the form but not close it.
''' </summary>
Public Class COPIA_SEGURIDAD
    ''' <summary>
    ''' Connection string for the source server, Form1.server. Both dbCon and dbCon4 are built from
    ''' it.
    ''' </summary>
    Dim constr As String
    ''' <summary>
    ''' Connection string for the target server, Form1.server2. dbCon2 is built from it and runs the
    ''' truncates and most inserts.
    ''' </summary>
    Dim constr2 As String
    ''' <summary>
    ''' Same text as constr2. It gives dbCon3 a separate connection to the target, used for the
    ''' tariff inserts and by UPDAteBD.
    ''' </summary>
    Dim constr3 As String
    ''' <summary>
    ''' File name of the current row's image inside the temp folder. It is built from a per-table
    ''' prefix plus the row id.
    ''' </summary>
    Dim nombreimagen As String
    ''' <summary>
    ''' Reads from the source. Every table's SELECT runs on it, and it is closed and reopened
    ''' between tables.
    ''' </summary>
    Dim dbCon As New MySql.Data.MySqlClient.MySqlConnection
    Dim dbCon2 As New MySql.Data.MySqlClient.MySqlConnection
    ''' <summary>
    ''' Second target connection. UPDAteBD closes and reopens it on every call and closes it again
    ''' when done; the tariff section also opens and closes it for each terminal.
    ''' </summary>
    Dim dbCon3 As New MySql.Data.MySqlClient.MySqlConnection
    ''' <summary>
    ''' Second source connection. It is opened only inside the tariff loop, while dbCon still holds
    ''' the TPV reader.
    ''' </summary>
    Dim dbCon4 As New MySql.Data.MySqlClient.MySqlConnection
    ''' <summary>
    ''' Blob taken from the current source row's imagen column, before it is written to disk.
    ''' </summary>
    Dim imagen() As Byte
    ''' <summary>
    ''' Bytes read back from the temporary file and passed to UPDAteBD as the ?archivo value.
    ''' </summary>
    Dim imagenByte() As Byte
    Dim ms
    Dim pathTemporal As String

    ''' <summary>
    ''' Runs the whole copy synchronously on the UI thread in two phases: truncate the target
    ''' tables, then copy each table from source to target in the same order. A failed source SELECT
    ''' shows a message through Form1.Msg_temp, closes the connections and leaves the sub early. In
    ''' that case every target table from that step on stays empty, because all of them were already
    ''' truncated.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        ' Both servers log in as root with the passwords typed in Form1 and use the same database
        ' name, Form1.nbd. The INSERTs below therefore rely on both databases having the same
        ' tables and columns.
        constr = "server=" & Form1.server.Text & ";uid=root;password=" & Form1.password.Text & ";database=" & Form1.nbd.Text
        constr2 = "server=" & Form1.server2.Text & ";uid=root;password=" & Form1.password2.Text & ";database=" & Form1.nbd.Text
        constr3 = "server=" & Form1.server2.Text & ";uid=root;password=" & Form1.password2.Text & ";database=" & Form1.nbd.Text
        ' Panel2 is hidden and Panel1, which holds the progress display, is shown for the length
        ' of the copy. Panel3 replaces Panel1 only if the sub reaches its last lines.
        Panel2.Visible = False
        dbCon = New MySql.Data.MySqlClient.MySqlConnection(constr)
        dbCon2 = New MySql.Data.MySqlClient.MySqlConnection(constr2)
        dbCon3 = New MySql.Data.MySqlClient.MySqlConnection(constr3)
        dbCon4 = New MySql.Data.MySqlClient.MySqlConnection(constr)
        ' The bar accepts 0 to 100. Every later assignment goes through porctabla.Text, which VB
        ' converts implicitly to Integer, so the label must hold a whole number in that range or
        ' setting Value throws.
        pbt.Maximum = 100
        pbt.Minimum = 0
        ' Only dbCon2 is used during the truncate phase. dbCon is opened here and first used by
        ' the CAMAREROS reader in the second phase.
        dbCon.Open()
        dbCon2.Open()
        Dim sSQL As String
        Dim sSQL2 As String
        Dim cmddbco As New MySqlCommand
        Dim cmddbco2 As New MySqlCommand
        Panel1.Visible = True
        ' First phase: each step names the table in Tabla, empties it on the target and moves the
        ' bar on in steps of 3, from 3 up to 90.
        Label4.Text = "Reseteando Tabla local: "
        ' DoEvents processes pending window messages so the labels and bar repaint while this long
        ' handler blocks the UI thread.
        Application.DoEvents()
        pbt.Refresh()
        porctabla.Text = "3"
        pbt.Value = porctabla.Text
        Tabla.Text = "CAMAREROS"
        ' TRUNCATE removes every row on the target and resets its AUTO_INCREMENT counter, so
        ' copied rows, which keep their source ids, cannot collide with old ones. A failure here
        ' is not caught and ends the handler.
        sSQL = "Truncate Table CAMAREROS"
        Dim cmddb2 As New MySqlCommand
        cmddb2.CommandText = sSQL
        cmddb2.CommandType = CommandType.Text
        cmddb2.Connection = dbCon2
        cmddb2.ExecuteNonQuery()
        Application.DoEvents()
        pbt.Refresh()
        porctabla.Text = "6"
        pbt.Value = porctabla.Text
        Application.DoEvents()
        pbt.Refresh()
        porctabla.Text = "9"
        pbt.Value = porctabla.Text
        pbt.Refresh()
        porctabla.Text = "12"
        pbt.Value = porctabla.Text


        'INICIO FAMILIAS

        Tabla.Text = "FAMILIAS"
        ' Same truncate pattern as CAMAREROS. The extra bar steps up to 30 change only the
        ' display.
        sSQL = "Truncate Table FAMILIAS"
        cmddb2 = New MySqlCommand
        cmddb2.CommandText = sSQL
        cmddb2.CommandType = CommandType.Text
        cmddb2.Connection = dbCon2
        cmddb2.ExecuteNonQuery()
        Application.DoEvents()
        pbt.Refresh()
        porctabla.Text = "15"
        pbt.Value = porctabla.Text
        Application.DoEvents()
        pbt.Refresh()
        porctabla.Text = "18"
        pbt.Value = porctabla.Text
        Application.DoEvents()
        pbt.Refresh()
        porctabla.Text = "21"
        pbt.Value = porctabla.Text
        Application.DoEvents()
        pbt.Refresh()
        porctabla.Text = "24"
        pbt.Value = porctabla.Text
        pbt.Refresh()
        porctabla.Text = "27"
        pbt.Value = porctabla.Text
        Application.DoEvents()
        pbt.Refresh()
        porctabla.Text = "30"
        pbt.Value = porctabla.Text

            ' INICIO DE EXCEPCIONES
        Tabla.Text = "EXCEPCIONES"
        sSQL = "Truncate Table EXCEPCIONES"
        cmddb2 = New MySqlCommand
        cmddb2.CommandText = sSQL
        cmddb2.CommandType = CommandType.Text
        cmddb2.Connection = dbCon2
        cmddb2.ExecuteNonQuery()

        Application.DoEvents()
        pbt.Refresh()
        porctabla.Text = "33"
        pbt.Value = porctabla.Text
        Tabla.Text = "INGREDIENTES"
        sSQL = "Truncate Table INGREDIENTES"
        cmddb2 = New MySqlCommand
        cmddb2.CommandText = sSQL
        cmddb2.CommandType = CommandType.Text
        cmddb2.Connection = dbCon2
        cmddb2.ExecuteNonQuery()
        Application.DoEvents()
        pbt.Refresh()
        porctabla.Text = "36"
        pbt.Value = porctabla.Text
        Tabla.Text = "ARTICULOS"
        sSQL = "Truncate Table ARTICULOS"
        cmddb2 = New MySqlCommand
        cmddb2.CommandText = sSQL
        cmddb2.CommandType = CommandType.Text
        cmddb2.Connection = dbCon2
        cmddb2.ExecuteNonQuery()
        Application.DoEvents()
        pbt.Refresh()
        porctabla.Text = "39"
        pbt.Value = porctabla.Text
        Tabla.Text = "TPV"
        sSQL = "Truncate Table TPV"
        cmddb2 = New MySqlCommand
        cmddb2.CommandText = sSQL
        cmddb2.CommandType = CommandType.Text
        cmddb2.Connection = dbCon2
        cmddb2.ExecuteNonQuery()
        Application.DoEvents()
        pbt.Refresh()
        porctabla.Text = "42"
        pbt.Value = porctabla.Text
        ' TPV and LOCALES are both emptied before the tariff table is dropped. Their rows come
        ' back in the second phase, all terminals at once.
        Tabla.Text = "LOCALES"
        sSQL = "Truncate Table LOCALES"
        cmddb2 = New MySqlCommand
        cmddb2.CommandText = sSQL
        cmddb2.CommandType = CommandType.Text
        cmddb2.Connection = dbCon2
        cmddb2.ExecuteNonQuery()

        ' The tariff table is dropped rather than truncated. The second phase recreates it with
        ' CREATE TABLE and ALTER TABLE before filling it.
        Try
            ' Backticks in the terminal number are doubled so the name stays one quoted
            ' identifier; for ntpv 3 the statement is drop Table `T_TARIFAS_3`. An error, such as
            ' the table not existing, is ignored.
            sSQL = "drop Table `T_TARIFAS_" & Replace(Form1.ntpv.Text, "`", "``") & "`"
            cmddb2 = New MySqlCommand
            cmddb2.CommandText = sSQL
            cmddb2.CommandType = CommandType.Text
            cmddb2.Connection = dbCon2
            cmddb2.ExecuteNonQuery()
        Catch ex As Exception
            'no existe tabla
        End Try

        Application.DoEvents()
        pbt.Refresh()
        porctabla.Text = "45"
        pbt.Value = porctabla.Text
        Tabla.Text = "COMEDORES"
        sSQL = "Truncate Table COMEDORES"
        cmddb2 = New MySqlCommand
        cmddb2.CommandText = sSQL
        cmddb2.CommandType = CommandType.Text
        cmddb2.Connection = dbCon2
        cmddb2.ExecuteNonQuery()

        Application.DoEvents()
        pbt.Refresh()
        porctabla.Text = "48"
        pbt.Value = porctabla.Text
        Tabla.Text = "MESAS"
        sSQL = "Truncate Table MESAS"
        cmddb2 = New MySqlCommand
        cmddb2.CommandText = sSQL
        cmddb2.CommandType = CommandType.Text
        cmddb2.Connection = dbCon2
        cmddb2.ExecuteNonQuery()

        Application.DoEvents()
        pbt.Refresh()
        porctabla.Text = "51"
        pbt.Value = porctabla.Text
        Tabla.Text = "CONFIGURACION"
        sSQL = "Truncate Table CONFIGURACION"
        cmddb2 = New MySqlCommand
        cmddb2.CommandText = sSQL
        cmddb2.CommandType = CommandType.Text
        cmddb2.Connection = dbCon2
        cmddb2.ExecuteNonQuery()

        Application.DoEvents()
        pbt.Refresh()
        porctabla.Text = "54"
        pbt.Value = porctabla.Text

        ' Only the label and the bar change for D_TAR. No statement runs against that table in
        ' this phase.
        Tabla.Text = "D_TAR"

        pbt.Refresh()
        porctabla.Text = "57"
        pbt.Value = porctabla.Text


        Application.DoEvents()
        pbt.Refresh()
        porctabla.Text = "60"
        pbt.Value = porctabla.Text


        Application.DoEvents()
        pbt.Refresh()
        porctabla.Text = "63"
        pbt.Value = porctabla.Text
        Tabla.Text = "EMPRESA"
        sSQL = "Truncate Table EMPRESA"
        cmddb2 = New MySqlCommand
        cmddb2.CommandText = sSQL
        cmddb2.CommandType = CommandType.Text
        cmddb2.Connection = dbCon2
        cmddb2.ExecuteNonQuery()

        Application.DoEvents()
        pbt.Refresh()
        porctabla.Text = "66"
        pbt.Value = porctabla.Text


        pbt.Refresh()
        porctabla.Text = "69"
        pbt.Value = porctabla.Text

        Application.DoEvents()
        pbt.Refresh()
        porctabla.Text = "72"
        pbt.Value = porctabla.Text


        pbt.Refresh()
        porctabla.Text = "75"
        pbt.Value = porctabla.Text
        Tabla.Text = "RESERVAS"
        sSQL = "Truncate Table RESERVAS"
        cmddb2 = New MySqlCommand
        cmddb2.CommandText = sSQL
        cmddb2.CommandType = CommandType.Text
        cmddb2.Connection = dbCon2
        cmddb2.ExecuteNonQuery()

        Application.DoEvents()
        pbt.Refresh()
        porctabla.Text = "78"
        pbt.Value = porctabla.Text
        Tabla.Text = "OFERTAS"
        sSQL = "Truncate Table OFERTAS"
        cmddb2 = New MySqlCommand
        cmddb2.CommandText = sSQL
        cmddb2.CommandType = CommandType.Text
        cmddb2.Connection = dbCon2
        cmddb2.ExecuteNonQuery()

        Application.DoEvents()
        pbt.Refresh()
        porctabla.Text = "81"
        pbt.Value = porctabla.Text


        pbt.Refresh()
        porctabla.Text = "84"
        pbt.Value = porctabla.Text

        Application.DoEvents()
        pbt.Refresh()
        porctabla.Text = "87"
        pbt.Value = porctabla.Text

        pbt.Refresh()
        porctabla.Text = "90"
        pbt.Value = porctabla.Text

        ' Second phase: the bar restarts at 3, and each source table is read through dbCon and
        ' reinserted through dbCon2 in the same order as the truncates.
        Label4.Text = "Transfiriendo Tabla: "
        Application.DoEvents()
        pbt.Refresh()
        porctabla.Text = "3"
        pbt.Value = porctabla.Text
        Tabla.Text = "CAMAREROS"
        cmddbco.Connection = dbCon
        cmddbco.CommandText = "SELECT * FROM CAMAREROS"
        cmddbco.CommandType = CommandType.Text

        ' If the SELECT fails, the handler reports the error, closes both connections and returns,
        ' leaving CAMAREROS and every later target table empty.
        Dim lReader As MySqlDataReader
        Try
            lReader = cmddbco.ExecuteReader()
        Catch
            Form1.Msg_temp(5, "Error ", Err.Description, 2)
            dbCon.Close()
            dbCon2.Close()
            Exit Sub
        End Try
        ' Each source row becomes one INSERT. Every value is wrapped in single quotes and MySQL
        ' converts the text to the column's type. A DBNull value concatenates as an empty string,
        ' so it arrives as ''.
        Do While lReader.Read

            ' Formatted as year-month-day text so MySQL reads the date literal the same way
            ' whatever the client's regional date format.
            Dim fechaalta As String = Format(lReader("fechaalta"), "yyyy-MM-dd")
            ' Only nombre and apellidos pass through MySqlHelper.EscapeString, which
            ' backslash-escapes quotes so a name such as O'Neil stays inside its literal. The & ""
            ' first turns a DBNull into an empty string, because EscapeString takes a String.
            sSQL = "INSERT INTO CAMAREROS(id," &
                "nombre," &
                "apellidos," &
                "telefono," &
                "EMAIL," &
                "fechaalta," &
                "usuario," &
                "password," &
                "n_tarjeta," &
                "filename," &
                "activo," &
                "encargado," &
                "gestion) values( '" &
                lReader("id") & "','" &
                MySqlHelper.EscapeString(lReader("nombre") & "") & "','" &
                MySqlHelper.EscapeString(lReader("apellidos") & "") & "','" &
                lReader("telefono") & "','" &
                lReader("email") & "','" &
                fechaalta & "','" &
                lReader("usuario") & "','" &
                lReader("password") & "','" &
                lReader("n_tarjeta") & "','" &
                lReader("filename") & "','" &
                lReader("activo") & "','" &
                lReader("encargado") & "','" &
                lReader("gestion") & "' )"
            cmddb2 = New MySqlCommand
            cmddb2.CommandText = sSQL
            cmddb2.CommandType = CommandType.Text
            cmddb2.Connection = dbCon2
            ' An INSERT failure here is not caught, so it propagates out of the click handler and
            ' stops the copy partway.
            cmddb2.ExecuteNonQuery()
            ' The image is copied after the row exists, as an UPDATE on its id. Any failure in
            ' this block is swallowed and the row simply keeps no image. That includes the cast of
            ' a DBNull image column to Byte().
            Try

                imagen = Nothing
                ' For id 7 this gives IMAGEN_cam_7.JPG. Bytes_imagen writes it to
                ' c:\infoLANMETO\img_temp\IMAGEN_cam_7.JPG.
                nombreimagen = "IMAGEN_cam_" & lReader("id") & ".JPG"
                imagen = lReader("imagen")
                ' Bytes_imagen swallows its own errors. If it failed, the file is missing and
                ' imagen_Bytes below throws, which lands in this block's empty Catch.
                Bytes_imagen(imagen, nombreimagen, PictureBox1)
                Application.DoEvents()
                pbt.Refresh()
                ms = PictureBox1.Image
                Dim ruta As String = "c:\infoLANMETO\img_temp\" & nombreimagen
                If ruta = "---" Then Continue Do
                ' Reads back the file just written, so the bytes stored on the target are exactly
                ' those that reached the disk.
                imagenByte = imagen_Bytes(ruta)
                ' The id is quoted into the SQL text while the blob goes as the ?archivo
                ' parameter. UPDAteBD runs the statement on dbCon3 and returns the affected row
                ' count or an error message.
                Dim resultado As String = UPDAteBD("UPDATE CAMAREROS SET imagen = ?archivo WHERE id='" & lReader("ID") & "'", imagenByte)
                ' Removing the temp file after the update keeps the folder from collecting one
                ' file per waiter.
                If IO.File.Exists(ruta) Then
                    IO.File.Delete(ruta)
                End If
                ruta = "---"
            Catch
            End Try
        Loop
        ' Closing dbCon also ends the reader. Both connections are then reopened before the next
        ' table's SELECT, so each table starts without an open reader.
        lReader = Nothing
        dbCon.Close()
        dbCon2.Close()
        Application.DoEvents()
        pbt.Refresh()
        porctabla.Text = "6"
        pbt.Value = porctabla.Text
        Application.DoEvents()
        pbt.Refresh()
        porctabla.Text = "9"
        Application.DoEvents()
        pbt.Refresh()
        porctabla.Text = "12"
        pbt.Value = porctabla.Text

        ' INICIO FAMILIAS
        Tabla.Text = "FAMILIAS"
        ' Same read, insert and image pattern as CAMAREROS, using the IMAGEN_fam_ prefix. Here no
        ' field passes through EscapeString.
        dbCon.Open()
        dbCon2.Open()
        cmddbco.Connection = dbCon
        cmddbco.CommandText = "SELECT * FROM FAMILIAS"
        cmddbco.CommandType = CommandType.Text

        Dim lReader2 As MySqlDataReader
        Try
            lReader2 = cmddbco.ExecuteReader()
        Catch
            Form1.Msg_temp(5, "Error ", Err.Description, 2)
            dbCon.Close()
            dbCon2.Close()
            Exit Sub
        End Try

        Do While lReader2.Read
            sSQL = "INSERT INTO FAMILIAS(id," &
                "Cod_Barr_especial," &
                "GRUPO," &
                "cobro_unico, " &
                "precio_c_IVA," &
                "precio_s_IVA," &
                "codigo," &
                "DESCRIPCION," &
                "pagina," &
                "posicion," &
                "filename) values( '" &
                lReader2("id") & "','" &
                lReader2("cod_barr_Especial") & "','" &
                lReader2("GRUPO") & "','" &
                lReader2("cobro_unico") & "','" &
                lReader2("precio_c_IVA") & "','" &
                lReader2("precio_s_IVA") & "','" &
                lReader2("codigo") & "','" &
                lReader2("descripcion") & "','" &
                lReader2("pagina") & "','" &
                lReader2("posicion") & "','" &
                lReader2("filename") & "')"
            cmddb2 = New MySqlCommand
            cmddb2.CommandText = sSQL
            cmddb2.CommandType = CommandType.Text
            cmddb2.Connection = dbCon2
            cmddb2.ExecuteNonQuery()
            Try
                ' For id 12 this gives IMAGEN_fam_12.JPG in the same temp folder. A DBNull imagen
                ' again ends the block silently after the row was inserted.
                nombreimagen = "IMAGEN_fam_" & lReader2("id") & ".JPG"
                imagen = lReader2("imagen")
                Bytes_imagen(imagen, nombreimagen, PictureBox1)
                Application.DoEvents()
                pbt.Refresh()
                ms = PictureBox1.Image
                Dim ruta As String = "c:\infoLANMETO\img_temp\" & nombreimagen
                If ruta = "---" Then Continue Do
                imagenByte = imagen_Bytes(ruta)
                Dim resultado As String = UPDAteBD("UPDATE FAMILIAS SET imagen = ?archivo WHERE id='" & lReader2("ID") & "'", imagenByte)
                If IO.File.Exists(ruta) Then
                    IO.File.Delete(ruta)
                End If
            Catch
            End Try
        Loop
        lReader2 = Nothing
        dbCon.Close()
        dbCon2.Close()
        Application.DoEvents()
        pbt.Refresh()
        porctabla.Text = "15"
        pbt.Value = porctabla.Text

        Application.DoEvents()
        pbt.Refresh()
        porctabla.Text = "30"
        pbt.Value = porctabla.Text
        Tabla.Text = "EXCEPCIONES"
        ' INICIO DE EXCEPCIONES
        dbCon.Open()
        dbCon2.Open()
        cmddbco.Connection = dbCon
        cmddbco.CommandText = "SELECT * FROM EXCEPCIONES"
        cmddbco.CommandType = CommandType.Text

        Dim lReader3 As MySqlDataReader
        Try
            lReader3 = cmddbco.ExecuteReader()
        Catch
            Form1.Msg_temp(5, "Error ", Err.Description, 2)
            dbCon.Close()
            dbCon2.Close()
            Exit Sub
        End Try
        ' EXCEPCIONES has no image step. Its fecha column gets the same year-month-day formatting
        ' as fechaalta, and a failed INSERT is not caught.
        Do While lReader3.Read
            Dim fecha As String = Format(lReader3("fecha"), "yyyy-MM-dd")

            sSQL = "INSERT INTO EXCEPCIONES (id,fecha,TPV,Tramo_Horario,Tarifa,familia,dto) values( '" & lReader3("id") & "','" & fecha & "','" & lReader3("TPV") & "','" & lReader3("tramo_horario") & "','" & lReader3("tarifa") & "','" & lReader3("familia") & "','" & lReader3("dto") & "' )"
            cmddb2 = New MySqlCommand
            cmddb2.CommandText = sSQL
            cmddb2.CommandType = CommandType.Text
            cmddb2.Connection = dbCon2
            cmddb2.ExecuteNonQuery()
        Loop
        lReader3 = Nothing

        dbCon.Close()
        dbCon2.Close()
        Application.DoEvents()
        pbt.Refresh()
        porctabla.Text = "33"
        pbt.Value = porctabla.Text
        Tabla.Text = "INGREDIENTES"
        dbCon.Open()
        dbCon2.Open()
        cmddbco.Connection = dbCon
        cmddbco.CommandText = "SELECT * FROM INGREDIENTES"
        cmddbco.CommandType = CommandType.Text
        Dim lReader4 As MySqlDataReader
        Try
            lReader4 = cmddbco.ExecuteReader()
        Catch
            Form1.Msg_temp(5, "Error ", Err.Description, 2)
            dbCon.Close()
            dbCon2.Close()
            Exit Sub
        End Try
        ' Copies the stock fields and the ps1 to ps9 and pc1 to pc9 column series in one INSERT.
        ' The image follows, using the IMAGEN_ing_ prefix.
        Do While lReader4.Read
            sSQL = "INSERT INTO INGREDIENTES(id,STOCK_minimo,avisar,codigo,DESCRIPCION,ps1,ps2,ps3,ps4,ps5,ps6,ps7,ps8,ps9,pc1,pc2,pc3,pc4,pc5,pc6,pc7,pc8,pc9,STOCK,filename) values( '" & lReader4("id") & "','" & lReader4("STOCK_minimo") & "','" & lReader4("avisar") & "','" & lReader4("codigo") & "','" & lReader4("descripcion") & "','" & lReader4("ps1") & "','" & lReader4("ps2") & "','" & lReader4("ps3") & "','" & lReader4("ps4") & "','" & lReader4("ps5") & "','" & lReader4("ps6") & "','" & lReader4("ps7") & "','" & lReader4("ps8") & "','" & lReader4("ps9") & "','" & lReader4("pc1") & "','" & lReader4("pc2") & "','" & lReader4("pc3") & "','" & lReader4("pc4") & "','" & lReader4("pc5") & "','" & lReader4("pc6") & "','" & lReader4("pc7") & "','" & lReader4("pc8") & "','" & lReader4("pc9") & "','" & lReader4("STOCK") & "','" & lReader4("filename") & "' )"


            cmddb2 = New MySqlCommand
            cmddb2.CommandText = sSQL
            cmddb2.CommandType = CommandType.Text
            cmddb2.Connection = dbCon2
            cmddb2.ExecuteNonQuery()
            Try

                ' Clearing imagen first means a failed cast below leaves Nothing rather than the
                ' previous row's bytes. The whole image block is then abandoned anyway.
                imagen = Nothing
                nombreimagen = "IMAGEN_ing_" & lReader4("id") & ".JPG"
                imagen = lReader4("imagen")
                Bytes_imagen(imagen, nombreimagen, PictureBox1)
                Application.DoEvents()
                pbt.Refresh()
                ms = PictureBox1.Image
                Dim ruta As String = "c:\infoLANMETO\img_temp\" & nombreimagen
                If ruta = "---" Then Continue Do
                imagenByte = imagen_Bytes(ruta)
                Dim resultado As String = UPDAteBD("UPDATE INGREDIENTES SET imagen = ?archivo WHERE id='" & lReader4("ID") & "'", imagenByte)
                If IO.File.Exists(ruta) Then
                    IO.File.Delete(ruta)
                End If
            Catch ex As Exception

            End Try


        Loop
        lReader4 = Nothing
        dbCon.Close()
        dbCon2.Close()

        Application.DoEvents()
        pbt.Refresh()
        Application.DoEvents()
        pbt.Refresh()
        porctabla.Text = "39"
        pbt.Value = porctabla.Text
        Tabla.Text = "ARTICULOS ... Espere por favor ......."
        Tabla.Refresh()
        ' ex_dat is shown only while ARTICULOS is copied. It displays each row's ID so the user
        ' can see which article is in progress.
        ex_dat.Visible = True
        dbCon.Open()
        dbCon2.Open()
        cmddbco.Connection = dbCon
        cmddbco.CommandText = "SELECT * FROM ARTICULOS"
        cmddbco.CommandType = CommandType.Text
        Dim lReader5 As MySqlDataReader
        Try
            lReader5 = cmddbco.ExecuteReader()
        Catch
            Form1.Msg_temp(5, "Error ", Err.Description, 2)
            dbCon.Close()
            dbCon2.Close()
            Exit Sub
        End Try


        Do While lReader5.Read
            ' Unlike the earlier tables, each article row runs inside its own Try. A failed INSERT
            ' is passed to Form1.gestion_de_error and the loop continues with the next article.
            Try

                ex_dat.Text = lReader5("ID")
                ' The column list and the value list must stay in the same order, one quoted value
                ' per column. Adding a column means adding it in both lists, or MySQL rejects the
                ' row for a column-count mismatch.
                sSQL = "INSERT INTO ARTICULOS(descripcion_Alta," &
                    "id," &
                    "Fabricante," &
                    "unidad_medida," &
                    "unidades_o_medida," &
                    "codigo_de_barras," &
                    "codigo," &
                    "DESCRIPCION," &
                    "pagina," &
                    "posicion," &
                    "familia," &
                    "pagina2," &
                    "posicion2," &
                    "familia2," &
                    "pagina3," &
                    "posicion3," &
                    "familia3," &
                    "pagina4," &
                    "posicion4," &
                    "familia4," &
                    "pagina5," &
                    "posicion5," &
                    "familia5," &
                    "pagina6," &
                    "posicion6," &
                    "familia6," &
                    "pagina7," &
                    "posicion7," &
                    "familia7," &
                    "pagina8," &
                    "posicion8," &
                    "familia8," &
                    "pagina9," &
                    "posicion9," &
                    "familia9," &
                    "pagina10," &
                    "posicion10," &
                    "familia10," &
                    "ps1," &
                    "ps2," &
                    "ps3," &
                    "ps4," &
                    "ps5," &
                    "ps6," &
                    "ps7," &
                    "ps8," &
                    "ps9," &
                    "pc1," &
                    "pc2," &
                    "pc3," &
                    "pc4," &
                    "pc5," &
                    "pc6," &
                    "pc7," &
                    "pc8," &
                    "pc9," &
                    "ingpos1," &
                    "ingpos2," &
                    "ingpos3," &
                    "ingpos4," &
                    "ingpos5," &
                    "ingpos6," &
                    "ingpos7," &
                    "ingpos8," &
                    "ingpos9," &
                    "ingpos10," &
                    "ingpos11," &
                    "ingpos12," &
                    "ingpos13," &
                    "ingpos14," &
                    "ingpos15," &
                    "ingpos16," &
                    "ingpos17," &
                    "ingcant1," &
                    "ingcant2," &
                    "ingcant3," &
                    "ingcant4," &
                    "ingcant5," &
                    "ingcant6," &
                    "ingcant7," &
                    "ingcant8," &
                    "ingcant9," &
                    "ingcant10," &
                    "ingcant11," &
                    "ingcant12," &
                    "ingcant13," &
                    "ingcant14," &
                    "ingcant15," &
                    "ingcant16," &
                    "ingcant17," &
                    "combinable," &
                    "tps1," &
                    "tps2," &
                    "tps3," &
                    "tps4," &
                    "tps5," &
                    "tps6," &
                    "tps7," &
                    "tps8," &
                    "tps9," &
                    "tpc1," &
                    "tpc2," &
                    "tpc3," &
                    "tpc4," &
                    "tpc5," &
                    "tpc6," &
                    "tpc7," &
                    "tpc8," &
                    "tpc9," &
                    "chupito," &
                    "cps1," &
                    "cps2," &
                    "cps3," &
                    "cps4," &
                    "cps5," &
                    "cps6," &
                    "cps7," &
                    "cps8," &
                    "cps9," &
                    "cpc1," &
                    "cpc2," &
                    "cpc3," &
                    "cpc4," &
                    "cpc5," &
                    "cpc6," &
                    "cpc7," &
                    "cpc8," &
                    "cpc9," &
                    "copa," &
                    "ingrediente," &
                    "cant_ingrediente," &
                    "iva," &
                    "activo," &
                    "filename) values( '" &
                    lReader5("descripcion_Alta") & "','" &
                    lReader5("id") & "','" &
                    lReader5("Fabricante") & "','" &
                    lReader5("unidad_medida") & "','" &
                    lReader5("unidades_o_medida") & "','" &
                    lReader5("codigo_de_barras") & "','" &
                    lReader5("codigo") & "','" &
                    lReader5("descripcion") & "','" &
                    lReader5("pagina") & "','" &
                    lReader5("posicion") & "','" &
                    lReader5("familia") & "','" &
                    lReader5("pagina2") & "','" &
                    lReader5("posicion2") & "','" &
                    lReader5("familia2") & "','" &
                    lReader5("pagina3") & "','" &
                    lReader5("posicion3") & "','" &
                    lReader5("familia3") & "','" &
                    lReader5("pagina4") & "','" &
                    lReader5("posicion4") & "','" &
                    lReader5("familia4") & "','" &
                    lReader5("pagina5") & "','" &
                    lReader5("posicion5") & "','" &
                    lReader5("familia5") & "','" &
                    lReader5("pagina6") & "','" &
                    lReader5("posicion6") & "','" &
                    lReader5("familia6") & "','" &
                    lReader5("pagina7") & "','" &
                    lReader5("posicion7") & "','" &
                    lReader5("familia7") & "','" &
                    lReader5("pagina8") & "','" &
                    lReader5("posicion8") & "','" &
                    lReader5("familia8") & "','" &
                    lReader5("pagina9") & "','" &
                    lReader5("posicion9") & "','" &
                    lReader5("familia9") & "','" &
                    lReader5("pagina10") & "','" &
                    lReader5("posicion10") & "','" &
                    lReader5("familia10") & "','" &
                    lReader5("ps1") & "','" &
                    lReader5("ps2") & "','" &
                    lReader5("ps3") & "','" &
                    lReader5("ps4") & "','" &
                    lReader5("ps5") & "','" &
                    lReader5("ps6") & "','" &
                    lReader5("ps7") & "','" &
                    lReader5("ps8") & "','" &
                    lReader5("ps9") & "','" &
                    lReader5("pc1") & "','" &
                    lReader5("pc2") & "','" &
                    lReader5("pc3") & "','" &
                    lReader5("pc4") & "','" &
                    lReader5("pc5") & "','" &
                    lReader5("pc6") & "','" &
                    lReader5("pc7") & "','" &
                    lReader5("pc8") & "','" &
                    lReader5("pc9") & "','" &
                    lReader5("ingpos1") & "','" &
                    lReader5("ingpos2") & "','" &
                    lReader5("ingpos3") & "','" &
                    lReader5("ingpos4") & "','" &
                    lReader5("ingpos5") & "','" &
                    lReader5("ingpos6") & "','" &
                    lReader5("ingpos7") & "','" &
                    lReader5("ingpos8") & "','" &
                    lReader5("ingpos9") & "','" &
                    lReader5("ingpos10") & "','" &
                    lReader5("ingpos11") & "','" &
                    lReader5("ingpos12") & "','" &
                    lReader5("ingpos13") & "','" &
                    lReader5("ingpos14") & "','" &
                    lReader5("ingpos15") & "','" &
                    lReader5("ingpos16") & "','" &
                    lReader5("ingpos17") & "','" &
                    lReader5("ingcant1") & "','" &
                    lReader5("ingcant2") & "','" &
                    lReader5("ingcant3") & "','" &
                    lReader5("ingcant4") & "','" &
                    lReader5("ingcant5") & "','" &
                    lReader5("ingcant6") & "','" &
                    lReader5("ingcant7") & "','" &
                    lReader5("ingcant8") & "','" &
                    lReader5("ingcant9") & "','" &
                    lReader5("ingcant10") & "','" &
                    lReader5("ingcant11") & "','" &
                    lReader5("ingcant12") & "','" &
                    lReader5("ingcant13") & "','" &
                    lReader5("ingcant14") & "','" &
                    lReader5("ingcant15") & "','" &
                    lReader5("ingcant16") & "','" &
                    lReader5("ingcant17") & "','" &
                    lReader5("combinable") & "','" &
                    lReader5("tps1") & "','" &
                    lReader5("tps2") & "','" &
                    lReader5("tps3") & "','" &
                    lReader5("tps4") & "','" &
                    lReader5("tps5") & "','" &
                    lReader5("tps6") & "','" &
                    lReader5("tps7") & "','" &
                    lReader5("tps8") & "','" &
                    lReader5("tps9") & "','" &
                    lReader5("tpc1") & "','" &
                    lReader5("tpc2") & "','" &
                    lReader5("tpc3") & "','" &
                    lReader5("tpc4") & "','" &
                    lReader5("tpc5") & "','" &
                    lReader5("tpc6") & "','" &
                    lReader5("tpc7") & "','" &
                    lReader5("tpc8") & "','" &
                    lReader5("tpc9") & "','" &
                    lReader5("chupito") & "','" &
                    lReader5("cps1") & "','" &
                    lReader5("cps2") & "','" &
                    lReader5("cps3") & "','" &
                    lReader5("cps4") & "','" &
                    lReader5("cps5") & "','" &
                    lReader5("cps6") & "','" &
                    lReader5("cps7") & "','" &
                    lReader5("cps8") & "','" &
                    lReader5("cps9") & "','" &
                    lReader5("cpc1") & "','" &
                    lReader5("cpc2") & "','" &
                    lReader5("cpc3") & "','" &
                    lReader5("cpc4") & "','" &
                    lReader5("cpc5") & "','" &
                    lReader5("cpc6") & "','" &
                    lReader5("cpc7") & "','" &
                    lReader5("cpc8") & "','" &
                    lReader5("cpc9") & "','" &
                    lReader5("copa") & "','" &
                    lReader5("ingrediente") & "','" &
                    lReader5("cant_ingrediente") & "','" &
                    lReader5("iva") & "','" &
                    lReader5("activo") & "','" &
                    lReader5("filename") & "')"
                cmddb2 = New MySqlCommand
                cmddb2.CommandText = sSQL
                cmddb2.CommandType = CommandType.Text
                cmddb2.Connection = dbCon2
                cmddb2.ExecuteNonQuery()

                ' Image errors for an article are reported with the article id through
                ' Form1.insertar_notificacion instead of being swallowed. The article row itself
                ' has already been inserted.
                Try
                    imagen = Nothing
                    nombreimagen = "IMAGEN_articulo_" & lReader5("id") & ".JPG"
                    imagen = lReader5("imagen")

                    Try
                        Bytes_imagen(imagen, nombreimagen, PictureBox1)
                    Catch ex As Exception
                        Form1.insertar_notificacion("Error importando articulo id " & lReader5("id") & " Desc. error: Bytes_imagen - " & ex.ToString)
                    End Try

                    pbt.Refresh()
                    ms = PictureBox1.Image
                    Dim ruta As String = "c:\infoLANMETO\img_temp\" & nombreimagen
                    If ruta = "---" Then Continue Do
                    ' The temp file is not deleted in this table. Bytes_imagen deletes any file of
                    ' the same name before writing, so a later run overwrites it.
                    imagenByte = imagen_Bytes(ruta)
                    Dim resultado As String = UPDAteBD("UPDATE ARTICULOS SET imagen = ?archivo WHERE id='" & lReader5("ID") & "'", imagenByte)
                Catch ex As Exception
                    Form1.insertar_notificacion("Error importando articulo id " & lReader5("id") & " Desc. error: " & ex.ToString)
                End Try

            Catch ex As Exception
                Form1.gestion_de_error(ex.ToString)
            End Try
        Loop

        ' The article display and the preview picture are hidden once the reader is exhausted.
        ' PictureBox1 is not made visible again in this handler.
        lReader5 = Nothing
        dbCon.Close()
        dbCon2.Close()
        ex_dat.Visible = False
        PictureBox1.Visible = False
        Application.DoEvents()
        pbt.Refresh()
        porctabla.Text = "42"
        pbt.Value = porctabla.Text
        Tabla.Text = "TPV's tarifas ... espere por favor ..."
        dbCon.Open()
        dbCon2.Open()
        cmddbco.Connection = dbCon
        ' All terminals are copied here. The tariff table is handled further down, and only for
        ' the terminal selected in Form1.
        cmddbco.CommandText = "SELECT * FROM TPV"
        cmddbco.CommandType = CommandType.Text
        Dim lReaderTPV As MySqlDataReader
        Try
            lReaderTPV = cmddbco.ExecuteReader()
        Catch
            Form1.Msg_temp(5, "Error ", Err.Description, 2)
            dbCon.Close()
            dbCon2.Close()
            Exit Sub
        End Try


        Do While lReaderTPV.Read
            sSQL = "INSERT INTO TPV " &
                "(id," &
                "n_local, " &
                "descripcion) values('" &
                lReaderTPV("id") & "','" &
                lReaderTPV("n_local") & "','" &
                lReaderTPV("descripcion") & "')"

            cmddb2 = New MySqlCommand
            cmddb2.CommandText = sSQL
            cmddb2.CommandType = CommandType.Text
            cmddb2.Connection = dbCon2
            cmddb2.ExecuteNonQuery()
        Loop

        lReaderTPV = Nothing
        dbCon.Close()
        dbCon2.Close()
        Application.DoEvents()
        porctabla.Text = "45"
        pbt.Value = porctabla.Text
        Tabla.Text = "LOCALES ... espere por favor ..."
        pbt.Refresh()
        dbCon.Open()
        dbCon2.Open()
        cmddbco.Connection = dbCon
        cmddbco.CommandText = "SELECT * FROM LOCALES"
        cmddbco.CommandType = CommandType.Text
        Dim lReaderLoc As MySqlDataReader
        Try
            lReaderLoc = cmddbco.ExecuteReader()
        Catch
            Form1.Msg_temp(5, "Error ", Err.Description, 2)
            dbCon.Close()
            dbCon2.Close()
            Exit Sub
        End Try


        ' LOCALES copies only id and descripcion. A failed INSERT here is not caught.
        Do While lReaderLoc.Read
            sSQL = "INSERT INTO LOCALES " &
                "(id," &
                "descripcion) values('" &
                lReaderLoc("id") & "','" &
                lReaderLoc("descripcion") & "')"

            cmddb2 = New MySqlCommand
            cmddb2.CommandText = sSQL
            cmddb2.CommandType = CommandType.Text
            cmddb2.Connection = dbCon2
            cmddb2.ExecuteNonQuery()
        Loop

        lReaderLoc = Nothing
        dbCon.Close()
        dbCon2.Close()


        porctabla.Text = "46"
        pbt.Value = porctabla.Text
        Tabla.Text = "TPV's tarifas ... espere por favor ..."
        pbt.Refresh()
        dbCon.Open()
        dbCon2.Open()
        cmddbco.Connection = dbCon
        ' Selects only the terminal whose id matches Form1.ntpv, passed as the ?ntpv parameter
        ' instead of being joined into the SQL text.
        cmddbco.CommandText = "SELECT * FROM TPV where id = ?ntpv"
        cmddbco.Parameters.Clear()
        cmddbco.Parameters.AddWithValue("?ntpv", Form1.ntpv.Text)
        cmddbco.CommandType = CommandType.Text
        Dim lReaderTPV2 As MySqlDataReader
        Try
            lReaderTPV2 = cmddbco.ExecuteReader()
        Catch
            Form1.Msg_temp(5, "Error ", Err.Description, 2)
            dbCon.Close()
            dbCon2.Close()
            Exit Sub
        End Try

        ' Holds the id read from the source. The CREATE, ALTER, SELECT and INSERT statements below
        ' all build the T_TARIFAS_ name from it.
        Dim valor_tpv As String

        ' Normally one row matches. For each match, the target's T_TARIFAS_<id> table is created
        ' and filled from the source table of the same name.
        Do While lReaderTPV2.Read
            valor_tpv = lReaderTPV2("id")
            Try
                ' The table starts with just an AUTO_INCREMENT id key. The five ALTERs then add
                ' Dia_Semana, Tramo_horario, tarifa, familia and dto as nullable varchars
                ' defaulting to 0. If any step fails, for example because the table exists, the
                ' error is shown and the remaining ALTERs are skipped, but the copy below still
                ' runs.
                sSQL = "CREATE TABLE `T_TARIFAS_" & valor_tpv & "` " &
            "(  `id` int(11) NOT NULL AUTO_INCREMENT, " &
             " PRIMARY KEY (`id`)) ENGINE=InnoDB;"
                cmddb2 = New MySqlCommand
                cmddb2.CommandText = sSQL
                cmddb2.CommandType = CommandType.Text
                cmddb2.Connection = dbCon2
                cmddb2.ExecuteNonQuery()

                sSQL = "ALTER TABLE `T_TARIFAS_" & valor_tpv & "` ADD COLUMN `Dia_Semana` varchar(20) NULL DEFAULT 0;"
                cmddb2 = New MySqlCommand
                cmddb2.CommandText = sSQL
                cmddb2.CommandType = CommandType.Text
                cmddb2.Connection = dbCon2
                cmddb2.ExecuteNonQuery()


                sSQL = "ALTER TABLE `T_TARIFAS_" & valor_tpv & "` ADD COLUMN `Tramo_horario` varchar(20) NULL DEFAULT 0;"
                cmddb2 = New MySqlCommand
                cmddb2.CommandText = sSQL
                cmddb2.CommandType = CommandType.Text
                cmddb2.Connection = dbCon2
                cmddb2.ExecuteNonQuery()

                sSQL = "ALTER TABLE `T_TARIFAS_" & valor_tpv & "` ADD COLUMN `tarifa` varchar(10) NULL DEFAULT 0;"
                cmddb2 = New MySqlCommand
                cmddb2.CommandText = sSQL
                cmddb2.CommandType = CommandType.Text
                cmddb2.Connection = dbCon2
                cmddb2.ExecuteNonQuery()

                sSQL = "ALTER TABLE `T_TARIFAS_" & valor_tpv & "` ADD COLUMN `familia` varchar(10) NULL DEFAULT 0;"
                cmddb2 = New MySqlCommand
                cmddb2.CommandText = sSQL
                cmddb2.CommandType = CommandType.Text
                cmddb2.Connection = dbCon2
                cmddb2.ExecuteNonQuery()

                sSQL = "ALTER TABLE `T_TARIFAS_" & valor_tpv & "` ADD COLUMN `dto` varchar(10) NULL DEFAULT 0;"
                cmddb2 = New MySqlCommand
                cmddb2.CommandText = sSQL
                cmddb2.CommandType = CommandType.Text
                cmddb2.Connection = dbCon2
                cmddb2.ExecuteNonQuery()
            Catch ex As Exception
                Form1.Msg_temp(5, "Error ", ex.Message, 2)
            End Try

            ' Close before Open keeps Open from failing when a connection is still open from an
            ' earlier pass or from UPDAteBD. dbCon3 writes to the target and dbCon4 reads from the
            ' source.
            If dbCon3 IsNot Nothing Then
                dbCon3.Close()
            End If
            dbCon3.Open()
            If dbCon4 IsNot Nothing Then
                dbCon4.Close()
            End If
            dbCon4.Open()

            ' dbCon still has lReaderTPV2 open, and a MySQL connection serves one open reader at a
            ' time, so the source tariff rows are read through dbCon4.
            cmddbco2.Connection = dbCon4
            cmddbco2.CommandText = "SELECT * FROM T_TARIFAS_" & valor_tpv
            cmddbco2.CommandType = CommandType.Text
            Dim lReaderTPV_Tarifas As MySqlDataReader
            Try
                ' If the source lacks the table, for example T_TARIFAS_2 for id 2, all four
                ' connections are closed and the handler returns before COMEDORES.
                lReaderTPV_Tarifas = cmddbco2.ExecuteReader()
            Catch
                Form1.Msg_temp(5, "Error ", Err.Description, 2)
                dbCon.Close()
                dbCon2.Close()
                dbCon3.Close()
                dbCon4.Close()
                Exit Sub
            End Try

            Do While lReaderTPV_Tarifas.Read
                ' The source id is written into the AUTO_INCREMENT column explicitly, so tariff
                ' rows keep their source ids on the target.
                sSQL2 = _
                    "INSERT INTO T_TARIFAS_" & valor_tpv & "" &
                    "(id," &
                    "Dia_Semana," &
                    "Tramo_Horario," &
                    "Tarifa," &
                    "familia," &
                    "dto) values( '" &
                    lReaderTPV_Tarifas("id") & "','" & _
                    lReaderTPV_Tarifas("dia_Semana") & "','" & _
                    lReaderTPV_Tarifas("tramo_horario") & "','" & _
                    lReaderTPV_Tarifas("tarifa") & "','" & _
                    lReaderTPV_Tarifas("familia") & "','" & _
                    lReaderTPV_Tarifas("dto") & "' )"

                cmddb2 = New MySqlCommand
                cmddb2.CommandText = sSQL2
                cmddb2.CommandType = CommandType.Text
                cmddb2.Connection = dbCon3
                cmddb2.ExecuteNonQuery()
            Loop

            lReaderTPV_Tarifas = Nothing
            ' Both extra connections are closed at the end of each terminal and reopened at the
            ' start of the next.
            dbCon3.Close()
            dbCon4.Close()
        Loop

        lReaderTPV2 = Nothing
        dbCon.Close()
        dbCon2.Close()
        Application.DoEvents()
        pbt.Refresh()

        porctabla.Text = "48"
        pbt.Value = porctabla.Text
        Tabla.Text = "COMEDORES"
        dbCon.Open()
        dbCon2.Open()
        cmddbco.Connection = dbCon
        cmddbco.CommandText = "SELECT * FROM COMEDORES"
        cmddbco.CommandType = CommandType.Text
        Dim lReaderCom As MySqlDataReader
        Try
            lReaderCom = cmddbco.ExecuteReader()
        Catch
            Form1.Msg_temp(5, "Error ", Err.Description, 2)
            dbCon.Close()
            dbCon2.Close()
            Exit Sub
        End Try


        ' Only id and descripcion are copied for each dining room. MESAS, copied next, holds
        ' n_comedor values that presumably refer to these ids.
        Do While lReaderCom.Read
            sSQL = "INSERT INTO COMEDORES " &
                "(id," &
                "descripcion) values('" &
                lReaderCom("id") & "','" &
                lReaderCom("descripcion") & "')"

            cmddb2 = New MySqlCommand
            cmddb2.CommandText = sSQL
            cmddb2.CommandType = CommandType.Text
            cmddb2.Connection = dbCon2
            cmddb2.ExecuteNonQuery()
        Loop
        lReaderCom = Nothing
        dbCon.Close()
        dbCon2.Close()
        Application.DoEvents()
        pbt.Refresh()
        porctabla.Text = "51"
        pbt.Value = porctabla.Text
        Tabla.Text = "MESAS"
        dbCon.Open()
        dbCon2.Open()
        cmddbco.Connection = dbCon
        cmddbco.CommandText = "SELECT * FROM MESAS"
        cmddbco.CommandType = CommandType.Text
        Dim lReaderMesas As MySqlDataReader
        Try
            lReaderMesas = cmddbco.ExecuteReader()
        Catch
            Form1.Msg_temp(5, "Error ", Err.Description, 2)
            dbCon.Close()
            dbCon2.Close()
            Exit Sub

        End Try


        ' Each table row carries its dining room, number, description and seat count. A failed
        ' INSERT here is not caught.
        Do While lReaderMesas.Read
            sSQL = "INSERT INTO MESAS " &
                "(id," &
                "n_comedor, " &
                "n_mesa," &
                "descripcion," &
                "n_comensales) values('" &
                lReaderMesas("id") & "','" &
                lReaderMesas("n_comedor") & "','" &
                lReaderMesas("n_mesa") & "','" &
                lReaderMesas("descripcion") & "','" &
                lReaderMesas("n_comensales") & "')"

            cmddb2 = New MySqlCommand
            cmddb2.CommandText = sSQL
            cmddb2.CommandType = CommandType.Text
            cmddb2.Connection = dbCon2
            cmddb2.ExecuteNonQuery()
        Loop
        lReaderMesas = Nothing
        dbCon.Close()
        dbCon2.Close()


        Application.DoEvents()
        pbt.Refresh()
        porctabla.Text = "54"
        pbt.Value = porctabla.Text
        Tabla.Text = "CONFIGURACION"
        dbCon.Open()
        dbCon2.Open()
        cmddbco.Connection = dbCon
        cmddbco.CommandText = "SELECT * FROM CONFIGURACION"
        cmddbco.CommandType = CommandType.Text
        Dim lReaderConf As MySqlDataReader
        Try
            lReaderConf = cmddbco.ExecuteReader()
        Catch
            Form1.Msg_temp(5, "Error ", Err.Description, 2)
            dbCon.Close()
            dbCon2.Close()
            Exit Sub
        End Try


        ' Copies each id and VALOR pair of the configuration as it is.
        Do While lReaderConf.Read
            sSQL = "INSERT INTO CONFIGURACION(id,VALOR) values( '" & lReaderConf("id") & "','" & lReaderConf("valor") & "')"

            cmddb2 = New MySqlCommand
            cmddb2.CommandText = sSQL
            cmddb2.CommandType = CommandType.Text
            cmddb2.Connection = dbCon2
            cmddb2.ExecuteNonQuery()
        Loop
        lReaderConf = Nothing
        dbCon.Close()
        dbCon2.Close()

        'disear de facturas 

        Application.DoEvents()
        pbt.Refresh()
        porctabla.Text = "57"
        pbt.Value = porctabla.Text
        Tabla.Text = "Diseño de Factura"
        dbCon.Open()
        dbCon2.Open()
        cmddbco.Connection = dbCon
        ' The D_TAR step reads the source table but inserts nothing. Its reader handling differs
        ' from the other steps.
        cmddbco.CommandText = "SELECT * FROM d_tar"
        cmddbco.CommandType = CommandType.Text
        Dim lReaderDtar As MySqlDataReader
        Try
            lReaderDtar = cmddbco.ExecuteReader()
        Catch
            ' Unlike the other steps, a failed SELECT here only shows a message and carries on.
            ' lReaderDtar is then Nothing, and its Read call throws into the next Catch.
            Form1.Msg_temp(5, "Error ", Err.Description, 2)
        End Try
        Try
            ' The loop has no body, so no d_tar row reaches the target. On either path both
            ' connections end up closed before EMPRESA.
            While lReaderDtar.Read
            End While
            lReaderDtar = Nothing
            dbCon.Close()
            dbCon2.Close()
        Catch
            dbCon.Close()
            dbCon2.Close()
        End Try

        Application.DoEvents()
        porctabla.Text = "63"
        pbt.Value = porctabla.Text
        Tabla.Text = "EMPRESA"
        pbt.Refresh()
        dbCon.Open()
        dbCon2.Open()
        cmddbco.Connection = dbCon
        ' Only the row with ID '1' is read, so at most one company row is copied.
        cmddbco.CommandText = "SELECT * FROM EMPRESA WHERE ID ='1'"
        cmddbco.CommandType = CommandType.Text
        Dim lReaderDatosEmpresa As MySqlDataReader
        Try
            lReaderDatosEmpresa = cmddbco.ExecuteReader()
        Catch
            Form1.Msg_temp(5, "Error ", Err.Description, 2)
            dbCon.Close()
            dbCon2.Close()
            Exit Sub
        End Try
        While lReaderDatosEmpresa.Read
            Try
                ' The first attempt includes the file_name and file columns along with the
                ' company's text fields.
                sSQL = "INSERT INTO EMPRESA (id,EMPRESA,nif,direccion,telefono,file_name,file,email) values( '" _
                    & lReaderDatosEmpresa("id") & "','" & lReaderDatosEmpresa("EMPRESA") & "','" & _
                    lReaderDatosEmpresa("nif") & "','" & lReaderDatosEmpresa("direccion") & "','" & _
                    lReaderDatosEmpresa("telefono") & "','" & lReaderDatosEmpresa("file_name") & "','" & _
                    lReaderDatosEmpresa("file") & "','" & lReaderDatosEmpresa("email") & "')"


                cmddb2 = New MySqlCommand
                cmddb2.CommandText = sSQL
                cmddb2.CommandType = CommandType.Text
                cmddb2.Connection = dbCon2
                cmddb2.ExecuteNonQuery()
            Catch
                ' If the full INSERT fails, the same row is retried without file_name and file. If
                ' that also fails, the row is skipped without notice.
                Try
                    sSQL = "INSERT INTO EMPRESA (id,EMPRESA,nif,direccion,telefono,email) values( '" & _
                        lReaderDatosEmpresa("id") & "','" & lReaderDatosEmpresa("EMPRESA") & "','" & _
                        lReaderDatosEmpresa("nif") & "','" & lReaderDatosEmpresa("direccion") & "','" & _
                        lReaderDatosEmpresa("telefono") & "','" & lReaderDatosEmpresa("email") & "')"


                    cmddb2 = New MySqlCommand
                    cmddb2.CommandText = sSQL
                    cmddb2.CommandType = CommandType.Text
                    cmddb2.Connection = dbCon2
                    cmddb2.ExecuteNonQuery()
                Catch
                End Try
            End Try
        End While

        lReaderDatosEmpresa = Nothing
        dbCon.Close()
        dbCon2.Close()

        Application.DoEvents()
        porctabla.Text = "69"
        pbt.Value = porctabla.Text
        Tabla.Text = "RESERVAS"
        pbt.Refresh()
        dbCon.Open()
        dbCon2.Open()
        cmddbco.Connection = dbCon
        cmddbco.CommandText = "SELECT * FROM RESERVAS"
        cmddbco.CommandType = CommandType.Text
        Dim lReaderReservas As MySqlDataReader
        Dim fecha_res As String
        Try
            lReaderReservas = cmddbco.ExecuteReader()
        Catch
            Form1.Msg_temp(5, "Error ", Err.Description, 2)
            dbCon.Close()
            dbCon2.Close()
            Exit Sub
        End Try
        While lReaderReservas.Read
            ' The reservation date uses the same year-month-day formatting as the other date
            ' columns.
            fecha_res = Format(lReaderReservas("fecha"), "yyyy-MM-dd")
            ' The client's names and the comments go through EscapeString with the same & "" guard
            ' against DBNull as the waiter names.
            sSQL = "INSERT INTO RESERVAS(id," & _
                    "local," & _
                    "cod_cliente," & _
                    "nombre_cliente," & _
                    "apellidos_cliente," & _
                    "telefono_cliente," & _
                    "comedor," & _
                    "mesa," & _
                    "comensales," & _
                    "fecha," & _
                    "hora," & _
                    "comentarios) values( '" & _
                   lReaderReservas("id") & "','" & _
                   lReaderReservas("local") & "','" & _
                   lReaderReservas("cod_cliente") & "','" & _
                   MySqlHelper.EscapeString(lReaderReservas("nombre_cliente") & "") & "','" & _
                   MySqlHelper.EscapeString(lReaderReservas("apellidos_cliente") & "") & "','" & _
                   lReaderReservas("telefono_cliente") & "','" & _
                   lReaderReservas("comedor") & "','" & _
                   lReaderReservas("mesa") & "','" & _
                   lReaderReservas("comensales") & "','" & _
                   fecha_res & "','" & _
                   lReaderReservas("hora") & "','" & _
                   MySqlHelper.EscapeString(lReaderReservas("comentarios") & "") & "' )"
            ' Each reservation's INSERT has its own Try. A failure is recorded with the
            ' reservation id through Form1.insertar_notificacion and the loop continues.
            Try
                cmddb2 = New MySqlCommand
                cmddb2.CommandText = sSQL
                cmddb2.CommandType = CommandType.Text
                cmddb2.Connection = dbCon2
                cmddb2.ExecuteNonQuery()
            Catch ex As Exception
                Form1.insertar_notificacion("Error importando reserva id " & lReaderReservas("id") & " Desc. error: " & ex.ToString)
            End Try
        End While

        lReaderReservas = Nothing
        dbCon.Close()
        dbCon2.Close()

        Application.DoEvents()
        porctabla.Text = "72"
        pbt.Value = porctabla.Text
        Tabla.Text = "OFERTAS"
        pbt.Refresh()
        dbCon.Open()
        dbCon2.Open()
        cmddbco.Connection = dbCon
        cmddbco.CommandText = "SELECT * FROM OFERTAS"
        cmddbco.CommandType = CommandType.Text
        Dim lReaderOfertas As MySqlDataReader
        Dim fecha_des As String
        Dim fecha_has As String
        Try
            lReaderOfertas = cmddbco.ExecuteReader()
        Catch
            Form1.Msg_temp(5, "Error ", Err.Description, 2)
            dbCon.Close()
            dbCon2.Close()
            Exit Sub
        End Try
        While lReaderOfertas.Read
            ' Both ends of the offer period are formatted as year-month-day before being quoted
            ' into the INSERT.
            fecha_des = Format(lReaderOfertas("fecha_desde"), "yyyy-MM-dd")
            fecha_has = Format(lReaderOfertas("fecha_hasta"), "yyyy-MM-dd")
            sSQL = "INSERT INTO OFERTAS(" & _
                "ID," & _
                "art," & _
                "ID_art," & _
                "fecha_desde," & _
                "fecha_hasta," & _
                "precio_oferta," & _
                "precio_oferta_C) values( '" & _
               lReaderOfertas("id") & "','" & _
               lReaderOfertas("art") & "','" & _
               lReaderOfertas("id_art") & "','" & _
               fecha_des & "','" & _
               fecha_has & "','" & _
               lReaderOfertas("precio_oferta") & "','" & _
               lReaderOfertas("precio_oferta_c") & "' )"
            ' As with reservations, a failed offer is recorded with its id and the remaining
            ' offers are still copied.
            Try
                cmddb2 = New MySqlCommand
                cmddb2.CommandText = sSQL
                cmddb2.CommandType = CommandType.Text
                cmddb2.Connection = dbCon2
                cmddb2.ExecuteNonQuery()
            Catch ex As Exception
                Form1.insertar_notificacion("Error importando oferta id " & lReaderOfertas("id") & " Desc. error: " & ex.ToString)
            End Try
        End While

        lReaderOfertas = Nothing
        dbCon.Close()
        dbCon2.Close()

        ' Reached only if no step left the sub early. Panel3 replaces the progress panel, and the
        ' bar stays at 72.
        Panel3.Visible = True
        Panel1.Visible = False

    End Sub
    ''' <summary>
    ''' Runs one SQL statement on dbCon3 with Data bound to the ?archivo placeholder. It returns the
    ''' affected row count as text, for example "1" when one id matches. On any error it records a
    ''' notification through Form1.insertar_notificacion and returns the exception message instead.
    ''' The Finally closes dbCon3 on both paths.
    ''' </summary>
    Public Function UPDAteBD(ByVal Sql As String, ByVal Data() As Byte) As String
        Try
            ' Closing first lets Open succeed even if an earlier caller left dbCon3 open.
            If dbCon3 IsNot Nothing Then
                dbCon3.Close()
            End If
            dbCon3.Open()
            Dim micon As New MySqlCommand(Sql, dbCon3)
            micon.Parameters.AddWithValue("?archivo", Data)
            Dim Filas As String = micon.ExecuteNonQuery().ToString
            Return Filas
        Catch ex As Exception
            Form1.insertar_notificacion("Error actualizando imagen. Desc. error: " & ex.ToString)
            Return ex.Message
        Finally
            dbCon3.Close()
        End Try
    End Function
    ''' <summary>
    ''' Reads the whole file at Path into a new array sized to the file length. A 2,048-byte file
    ''' gives Bin(2047), which is 2,048 elements, and an empty file gives a zero-length array. Any
    ''' error, such as a missing file, is rethrown unchanged by Throw, so the caller's Try decides
    ''' what happens.
    ''' </summary>
    Public Function imagen_Bytes(ByVal Path As String) As Byte()
        Dim Arch_E As String = Path
        Try
            Using Fs As New System.IO.FileStream(Arch_E, IO.FileMode.Open, IO.FileAccess.Read)
                ' VB array declarations give the upper index, hence Length - 1.
                Dim Bin(Fs.Length - 1) As Byte
                Fs.Read(Bin, 0, Fs.Length)
                Fs.Close()
                Return Bin
            End Using
        Catch ex As Exception
            Throw
        End Try
    End Function
    ''' <summary>
    ''' Writes Bin to c:\infoLANMETO\img_temp\ under the name nombre, then loads that file into
    ''' picture. Errors are caught and not reported, so a caller learns of a failure only when the
    ''' file it expects is missing.
    ''' </summary>
    Public Sub Bytes_imagen(ByVal Bin() As Byte, ByVal nombre As String, ByVal picture As PictureBox)

        Dim Fs As IO.FileStream
        Dim ruta As String = "c:\infoLANMETO\img_temp\" & nombre
        Try
            ' FileMode.CreateNew throws if the file exists, so any leftover file with this name is
            ' deleted first.
            If IO.File.Exists(ruta) Then
                IO.File.Delete(ruta)
            End If
            Fs = New IO.FileStream(ruta, IO.FileMode.CreateNew)
            Fs.Write(Bin, 0, Bin.Length)
            Fs.Close()
            Fs = Nothing
            picture.Load(ruta)
        Catch ex As Exception
            ' If the write failed after the file was created, the stream is still open and is
            ' closed here. If Bin is Nothing, an empty file is left behind, and imagen_Bytes later
            ' reads it as zero bytes. After a successful write, Fs is already Nothing.
            If Fs IsNot Nothing Then Fs.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Cancels only closes started by the user, such as the window's close button. Other reasons,
    ''' like application shutdown, still close the form. The user leaves through Button2 or Button3,
    ''' which hide it instead.
    ''' </summary>
    Private Sub COPIA_SEGURIDAD_FormClosing(sender As Object, e As FormClosingEventArgs) Handles Me.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
        End If
    End Sub

    Private Sub COPIA_SEGURIDAD_Load(sender As Object, e As EventArgs) Handles Me.Load
    End Sub

    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        ' Clears TopMost and hides the form. The instance and its controls stay as they are until
        ' the form is shown again.
        Me.TopMost = False
        Me.Hide()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' Same exit as Button3: TopMost is cleared and the form is hidden, not closed.
        Me.TopMost = False
        Me.Hide()
    End Sub

    Private Sub Panel2_Paint(sender As System.Object, e As System.Windows.Forms.PaintEventArgs) Handles Panel2.Paint

    End Sub
End Class
