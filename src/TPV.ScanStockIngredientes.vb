' Moves the scanned lines of the current ticket, held in a table named
' temp_scan_<Ntpv>_<Nsesion>_<Nticket>, either into stock changes or into the parked table
' APAR_SCAN and back. When a ticket is finished, pasar_scan_temporales_Afinales subtracts each
' line's quantity from the current location's ingredient stock column. It then calls
' uPDAte_incrementos_STOCK for each line to add that quantity to the sold amount of an open stock
' increment for the chosen lot, and drops the temporary table. Parking copies the lines into
' APAR_SCAN and drops the table; unparking copies one ticket's lines back, deletes them from
' APAR_SCAN and calls actualizar_escan. All methods share Form1's connections dbCon, dbCon2 and
' dbCon3, closing and reopening them themselves so that a reader stays on one connection while
' writes go through another.
Imports MySql.Data.MySqlClient

Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Adds cantidad to cantidad_vendida of one INCREMENTOS_DE_STOCK row for this ingredient, lot
    ''' and location (Nlocal.Text) whose sold amount has not yet reached the incremented amount.
    ''' cantidad is a numeric string; it is converted to Double when it is added.
    ''' </summary>
    Public Sub uPDAte_incrementos_STOCK(ByVal id_ingre As String, lote As String, cantidad As String)

        ' Each method starts by closing dbCon and opening it fresh; if Open throws, it falls back
        ' to Form1.Conexion.
        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open()
        Catch
            Form1.Conexion()
        End Try

        Dim mySQLCommand4, mySQLCommand5, mySQLCommand As MySqlCommand

        mySQLCommand4 = New MySqlCommand
        mySQLCommand5 = New MySqlCommand
        mySQLCommand = New MySqlCommand


        mySQLCommand4.Connection = Form1.dbCon
        ' The <> filter keeps only increments that still have unsold quantity, so fully sold
        ' increments are never picked.
        mySQLCommand4.CommandText = "SELECT * FROM INCREMENTOS_DE_STOCK where (id_ingrediente = @id_ingrediente) and (lote = @lote) and (local = @local) and (cantidad_incrementada_ingrediente <> cantidad_vendida);"
        mySQLCommand4.CommandType = CommandType.Text
        mySQLCommand4.Parameters.AddWithValue("@id_ingrediente", id_ingre)
        mySQLCommand4.Parameters.AddWithValue("@lote", lote)
        mySQLCommand4.Parameters.AddWithValue("@local", Nlocal.Text)

        Dim var1, var2 As Double
        Dim id As String

        Dim dr1 As MySqlDataReader
        If Form1.dbCon2 IsNot Nothing Then
            Form1.dbCon2.Close()
        End If
        Form1.dbCon2.Open()
        dr1 = mySQLCommand4.ExecuteReader
        ' When several rows match, each one overwrites id and var1, so the update targets the last
        ' row read. If no row matches, var1 stays 0 and id is never assigned.
        Do While dr1.Read
            id = dr1.Item("id")
            var1 = dr1.Item("cantidad_vendida")
        Loop
        ' Closing dbCon also ends dr1, which is why the connection is reopened below before the
        ' update runs.
        Form1.dbCon.Close()

        ' Worked example: cantidad_vendida 3 and cantidad "2" give var2 = 5, which is written back
        ' as the string "5".
        var2 = var1 + cantidad
        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If
        ' Unlike the opening step above, a failed Open here is simply retried once, with no call
        ' to Conexion.
        Try
            Form1.dbCon.Open()
        Catch
            Form1.dbCon.Open()
        End Try

        Dim consulta As String
        consulta = "uPDAte INCREMENTOS_DE_STOCK set cantidad_vendida = @cantidad_vendida Where ID = @id"
        mySQLCommand5 = New MySqlCommand
        mySQLCommand5.CommandText = consulta
        mySQLCommand5.CommandType = CommandType.Text
        mySQLCommand5.Connection = Form1.dbCon
        ' The new total replaces the stored value outright; nothing is incremented in SQL, so the
        ' read above must come first.
        mySQLCommand5.Parameters.AddWithValue("@cantidad_vendida", CStr(var2))
        mySQLCommand5.Parameters.AddWithValue("@id", id)
        mySQLCommand5.ExecuteNonQuery()
        Form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' Finalises the current ticket by turning its scanned lines into stock deductions and
    ''' sold-amount updates, then removes the temporary scan table.
    ''' </summary>
    Public Sub pasar_scan_temporales_Afinales()
        ' This outer Catch has no handler, so any exception anywhere below ends the method with no
        ' message and leaves the temporary table in place.
        Try
            If Form1.dbCon IsNot Nothing Then
                Form1.dbCon.Close()
            End If
            Try
                Form1.dbCon.Open()
            Catch
                Form1.Conexion()
            End Try

            Dim cod, dolores, cant As String
            ' These two lists hold each line's cod and cant so that uPDAte_incrementos_STOCK can
            ' run after dr2 is closed. That method closes dbCon, which dr2 reads from.
            Dim codigos As New System.Collections.Generic.List(Of String)
            Dim cantidades As New System.Collections.Generic.List(Of String)
            Dim cons As String
            Dim resultado As Boolean
            Dim mySQLCommand, mySQLCommand2, mySQLCommand3 As MySqlCommand
            Try

            Catch myerror As MySqlException
                MsgBox(myerror.Message.ToString)
                Form1.insertar_notificacion(" Error " & myerror.Message.ToString)
                Form1.gestion_de_error(myerror.Message.ToString)
                resultado = False
            End Try
            Dim dr2, dr3 As MySqlDataReader
            ' The table name comes from the terminal, session and ticket numbers; for example 3,
            ' 12 and 45 give temp_scan_3_12_45. It is concatenated into the SQL, not passed as a
            ' parameter.
            Dim table As String = "temp_scan_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text

            mySQLCommand = New MySqlCommand
            mySQLCommand2 = New MySqlCommand
            mySQLCommand3 = New MySqlCommand

            mySQLCommand.Connection = Form1.dbCon
            mySQLCommand.CommandText = "SELECT * FROM " & table
            mySQLCommand.CommandType = CommandType.Text
            ' dbCon2 receives the stock updates while dr2 keeps dbCon busy, because a
            ' MySqlConnection allows only one open reader at a time.
            If Form1.dbCon2 IsNot Nothing Then
                Form1.dbCon2.Close()
            End If
            Form1.dbCon2.Open()
            Try

            Catch myerror As MySqlException
                MsgBox(myerror.Message.ToString)
                Form1.insertar_notificacion(" Error " & myerror.Message.ToString)
                Form1.gestion_de_error(myerror.Message.ToString)
            End Try

            dr2 = mySQLCommand.ExecuteReader
            Do While dr2.Read
                cod = dr2.Item("cod")
                cant = dr2.Item("cant")
                ' dbCon3 is reopened for every scanned line so that the INGREDIENTES lookup has
                ' its own connection, separate from dr2 and from the update on dbCon2.
                If Form1.dbCon3 IsNot Nothing Then
                    Form1.dbCon3.Close()
                End If
                Form1.dbCon3.Open()

                Try

                Catch myerror As MySqlException
                    MsgBox(myerror.Message.ToString)
                    Form1.insertar_notificacion(" Error " & myerror.Message.ToString)
                    Form1.gestion_de_error(myerror.Message.ToString)
                End Try
                mySQLCommand3.Connection = Form1.dbCon3
                mySQLCommand3.CommandText = "SELECT * FROM INGREDIENTES where id = @id;"
                mySQLCommand3.CommandType = CommandType.Text
                ' The parameters are cleared because mySQLCommand3 is reused on every pass of the
                ' loop.
                mySQLCommand3.Parameters.Clear()
                mySQLCommand3.Parameters.AddWithValue("@id", dr2.Item("cod"))

                dr3 = mySQLCommand3.ExecuteReader
                ' The location number picks the stock column: "1" maps to STOCK and "2" through
                ' "9" map to STOCK2 through STOCK9. Only these nine values set dolores and cons.
                Select Case Nlocal.Text
                    Case "1"
                        Do While dr3.Read
                            ' A NULL stock is read as "" and then turned into "0", so an
                            ' ingredient that has never been stocked starts its deduction from
                            ' zero.
                            dolores = If(IsDBNull(dr3.Item("STOCK")), "", CStr(CDbl(dr3.Item("STOCK"))))

                            If dolores = "" Then
                                dolores = "0"
                            End If
                        Loop
                        ' The reader has to be closed before the next line reuses dbCon3.
                        dr3.Close()

                        cons = "uPDAte INGREDIENTES set STOCK = @stock where id = @id;"

                    Case "2"

                        Do While dr3.Read
                            dolores = If(IsDBNull(dr3.Item("STOCK2")), "", CStr(CDbl(dr3.Item("STOCK2"))))

                            If dolores = "" Then
                                dolores = "0"
                            End If
                        Loop
                        dr3.Close()

                        cons = "uPDAte INGREDIENTES set STOCK2 = @stock where id = @id;"
                    Case "3"

                        Do While dr3.Read
                            dolores = If(IsDBNull(dr3.Item("STOCK3")), "", CStr(CDbl(dr3.Item("STOCK3"))))

                            If dolores = "" Then
                                dolores = "0"
                            End If
                        Loop
                        dr3.Close()

                        cons = "uPDAte INGREDIENTES set STOCK3 = @stock where id = @id;"
                    Case "4"

                        Do While dr3.Read
                            dolores = If(IsDBNull(dr3.Item("STOCK4")), "", CStr(CDbl(dr3.Item("STOCK4"))))

                            If dolores = "" Then
                                dolores = "0"
                            End If
                        Loop
                        dr3.Close()

                        cons = "uPDAte INGREDIENTES set STOCK4 = @stock where id = @id;"
                    Case "5"
                        Do While dr3.Read
                            dolores = If(IsDBNull(dr3.Item("STOCK5")), "", CStr(CDbl(dr3.Item("STOCK5"))))

                            If dolores = "" Then
                                dolores = "0"
                            End If
                        Loop
                        dr3.Close()

                        cons = "uPDAte INGREDIENTES set STOCK5 = @stock where id = @id;"
                    Case "6"
                        Do While dr3.Read
                            dolores = If(IsDBNull(dr3.Item("STOCK6")), "", CStr(CDbl(dr3.Item("STOCK6"))))

                            If dolores = "" Then
                                dolores = "0"
                            End If
                        Loop
                        dr3.Close()

                        cons = "uPDAte INGREDIENTES set STOCK6 = @stock where id = @id;"
                    Case "7"
                        Do While dr3.Read
                            dolores = If(IsDBNull(dr3.Item("STOCK7")), "", CStr(CDbl(dr3.Item("STOCK7"))))

                            If dolores = "" Then
                                dolores = "0"
                            End If
                        Loop
                        dr3.Close()

                        cons = "uPDAte INGREDIENTES set STOCK7 = @stock where id = @id;"
                    Case "8"
                        Do While dr3.Read
                            dolores = If(IsDBNull(dr3.Item("STOCK8")), "", CStr(CDbl(dr3.Item("STOCK8"))))

                            If dolores = "" Then
                                dolores = "0"
                            End If
                        Loop
                        dr3.Close()

                        cons = "uPDAte INGREDIENTES set STOCK8 = @stock where id = @id;"
                    Case "9"
                        Do While dr3.Read
                            dolores = If(IsDBNull(dr3.Item("STOCK9")), "", CStr(CDbl(dr3.Item("STOCK9"))))

                            If dolores = "" Then
                                dolores = "0"
                            End If
                        Loop
                        dr3.Close()

                        cons = "uPDAte INGREDIENTES set STOCK9 = @stock where id = @id;"
                End Select

                ' A new command is built on every pass, so the @stock and @id parameters never
                ' build up.
                mySQLCommand2 = New MySqlCommand


                mySQLCommand2.CommandText = cons
                mySQLCommand2.CommandType = CommandType.Text
                mySQLCommand2.Connection = Form1.dbCon2
                ' The new stock is the current stock minus the scanned quantity; for example,
                ' STOCK2 = 10 and cant 3 store "7". A negative result is stored as it is.
                mySQLCommand2.Parameters.AddWithValue("@stock", CStr(CDbl(dolores) - CDbl(dr2.Item("cant"))))
                mySQLCommand2.Parameters.AddWithValue("@id", dr2.Item("cod"))

                mySQLCommand2.ExecuteNonQuery()
                ' Each line is recorded only after its stock update has succeeded, so a failure
                ' there stops the loop before the lot update is queued.
                codigos.Add(cod)
                cantidades.Add(cant)

            Loop
            dr2.Close()
            Form1.dbCon2.Close()
            ' The lot number comes from select_lote.n_lote.Text and is the same for every line of
            ' the ticket.
            For i As Integer = 0 To codigos.Count - 1
                Try

                    ' This runs once per scanned line, after the loop, using that line's cod and
                    ' cant and the lot shown in select_lote. Failures are logged so the table drop
                    ' still runs.
                    uPDAte_incrementos_STOCK(codigos(i), select_lote.n_lote.Text, cantidades(i))
                Catch ex As Exception
                    Form1.insertar_notificacion(" Error " & ex.Message.ToString)
                    Form1.gestion_de_error(ex.Message.ToString)
                End Try
            Next
            ' uPDAte_incrementos_STOCK leaves dbCon closed, so the connection is reopened here for
            ' the drop.
            If Form1.dbCon.State <> ConnectionState.Open Then
                Form1.dbCon.Open()
            End If
            ' Dropping the table is the last step, so a failure earlier in the method leaves the
            ' scanned lines in place.
            cons = "drop table " & table & ";"
            mySQLCommand2 = New MySqlCommand


            mySQLCommand2.CommandText = cons
            mySQLCommand2.CommandType = CommandType.Text
            mySQLCommand2.Connection = Form1.dbCon

            mySQLCommand2.ExecuteNonQuery()
            Form1.dbCon.Close()
        Catch

        End Try

    End Sub

    ''' <summary>
    ''' Parks the current ticket by copying every scanned line into APAR_SCAN, keyed by terminal,
    ''' session and ticket, and then dropping the temporary table.
    ''' </summary>
    Public Sub pasar_scan_temporales_A_aparcado()

        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open()
        Catch
            Form1.Conexion()
        End Try

        Dim consulta As String
        Dim resultado As Boolean
        Dim cons As String
        Try

        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            Form1.insertar_notificacion(" Error " & myerror.Message.ToString)
            Form1.gestion_de_error(myerror.Message.ToString)
            resultado = False
        End Try
        Dim dr2 As MySqlDataReader
        Dim table As String = "temp_scan_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text

        Dim mySQLCommand, mySQLCommand2 As MySqlCommand
        mySQLCommand = New MySqlCommand
        mySQLCommand2 = New MySqlCommand
        Dim mySQLCommand4 As MySqlCommand


        mySQLCommand4 = New MySqlCommand
        ' The temporary table is read on dbCon while the inserts go to dbCon2, so the reader and
        ' the writes never share a connection.
        mySQLCommand.Connection = Form1.dbCon
        mySQLCommand.CommandText = "SELECT * FROM " & table
        mySQLCommand.CommandType = CommandType.Text
        If Form1.dbCon2 IsNot Nothing Then
            Form1.dbCon2.Close()
        End If
        Form1.dbCon2.Open()
        Try

        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            Form1.insertar_notificacion(" Error " & myerror.Message.ToString)
            Form1.gestion_de_error(myerror.Message.ToString)
        End Try

        dr2 = mySQLCommand.ExecuteReader
        Do While dr2.Read
            ' Each row keeps only cod and cant from the scan table; TPV, sesion and ticket come
            ' from the form's current fields.
            cons = "insert into APAR_SCAN (TPV,sesion,ticket,cod,cant) values (@tpv,@sesion,@ticket,@cod,@cant);"

            mySQLCommand2 = New MySqlCommand
            mySQLCommand2.CommandText = cons
            mySQLCommand2.CommandType = CommandType.Text
            mySQLCommand2.Connection = Form1.dbCon2
            mySQLCommand2.Parameters.AddWithValue("@tpv", Ntpv.Text)
            mySQLCommand2.Parameters.AddWithValue("@sesion", Nsesion.Text)
            mySQLCommand2.Parameters.AddWithValue("@ticket", Nticket.Text)
            mySQLCommand2.Parameters.AddWithValue("@cod", dr2.Item("cod"))
            mySQLCommand2.Parameters.AddWithValue("@cant", dr2.Item("cant"))
            mySQLCommand2.ExecuteNonQuery()
        Loop
        ' dr2 must be closed before the drop, because the drop runs on dbCon, the same connection
        ' the reader used.
        dr2.Close()

        cons = "drop table " & table
        mySQLCommand2 = New MySqlCommand


        mySQLCommand2.CommandText = cons
        mySQLCommand2.CommandType = CommandType.Text
        mySQLCommand2.Connection = Form1.dbCon

        mySQLCommand2.ExecuteNonQuery()

        Form1.dbCon.Close()
        Form1.dbCon2.Close()


    End Sub
    ''' <summary>
    ''' Unparks a ticket: it copies the APAR_SCAN rows of id_Tick into the current temporary scan
    ''' table, deletes them from APAR_SCAN and then calls actualizar_escan.
    ''' </summary>
    Public Sub pasar_scan__aparcado_a_temporales(ByVal id_Tick As String)


        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open()
        Catch
            Form1.Conexion()
        End Try

        Dim consulta As String
        Dim resultado As Boolean
        Dim cons As String
        Try

        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            Form1.insertar_notificacion(" Error " & myerror.Message.ToString)
            Form1.gestion_de_error(myerror.Message.ToString)
            resultado = False
        End Try
        Dim dr2 As MySqlDataReader
        Dim table As String = "temp_scan_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text

        Dim mySQLCommand, mySQLCommand2 As MySqlCommand
        mySQLCommand = New MySqlCommand
        mySQLCommand2 = New MySqlCommand
        Dim mySQLCommand4 As MySqlCommand
        mySQLCommand4 = New MySqlCommand
        mySQLCommand4.Connection = Form1.dbCon
        ' Rows are matched by ticket only, not by terminal or session, so every parked row with
        ' this ticket number is restored.
        mySQLCommand4.CommandText = "SELECT * FROM APAR_SCAN where ticket= @ticket;"
        mySQLCommand4.CommandType = CommandType.Text
        mySQLCommand4.Parameters.AddWithValue("@ticket", id_Tick)
        If Form1.dbCon2 IsNot Nothing Then
            Form1.dbCon2.Close()
        End If
        Form1.dbCon2.Open()
        Try

        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            Form1.insertar_notificacion(" Error " & myerror.Message.ToString)
            Form1.gestion_de_error(myerror.Message.ToString)
        End Try

        dr2 = mySQLCommand4.ExecuteReader
        Do While dr2.Read
            ' The target table is named from the form's current Ntpv, Nsesion and Nticket, not
            ' from id_Tick, and it must already exist for the insert to succeed.
            cons = "insert into " & table & " (cod,cant) values (@cod,@cant);"

            mySQLCommand2 = New MySqlCommand
            mySQLCommand2.CommandText = cons
            mySQLCommand2.CommandType = CommandType.Text
            mySQLCommand2.Connection = Form1.dbCon2
            mySQLCommand2.Parameters.AddWithValue("@cod", dr2.Item("cod"))
            mySQLCommand2.Parameters.AddWithValue("@cant", dr2.Item("cant"))
            mySQLCommand2.ExecuteNonQuery()
        Loop
        dr2.Close()

        ' The parked rows are deleted only after all of them have been copied, so an exception
        ' during the copy leaves them in APAR_SCAN.
        consulta = "DELETE FROM APAR_SCAN WHERE ticket = @ticket;"
        mySQLCommand = New MySqlCommand
        mySQLCommand.CommandText = consulta
        mySQLCommand.CommandType = CommandType.Text
        mySQLCommand.Connection = Form1.dbCon
        mySQLCommand.Parameters.AddWithValue("@ticket", id_Tick)

        mySQLCommand.ExecuteNonQuery()
        Form1.dbCon.Close()
        Form1.dbCon2.Close()


        ' actualizar_escan runs after both connections are closed, so it sees the restored rows.
        Me.actualizar_escan()
    End Sub
    ''' <summary>
    ''' Returns the five characters of desc that start at its second character, for example
    ''' "X12345Y" gives "12345". Mid returns fewer characters when desc is shorter. With no declared
    ''' type, the result is an Object.
    ''' </summary>
    Public Function sacar_h_desde(desc As String)
        Return Mid(desc, 2, 5)
    End Function

End Class
