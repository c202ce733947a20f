''' <summary>
''' Recomputes tax-inclusive prices in the FAMILIAS, ARTICULOS and INGREDIENTES tables from their
''' pre-tax prices, or skips that step, through a short button sequence. Button1 chooses
''' recalculation and shows Panel1; Button8, Button7 or Button9 then sets the rounding to 0, 1 or 2
''' decimals and enables Button3, while Button2 chooses the path without recalculation. Button3
''' either only hides the form or runs the three table passes in order, and on both paths it calls
''' Form1.UPDATE_CONFIGURACION("1", 29). Each pass streams rows through a reader on Form1.dbCon2 and
''' writes updates through Form1.dbCon. It takes the tax percentage from the text of a combo item
''' chosen by the row's iva value and shows its progress in its own panel.
''' </summary>
Public Class Adaptacion_IVA
    ''' <summary>
    ''' Button1 sets this to True and Button2 sets it to False, and Button3 reads it to choose its
    ''' branch. Until one of those buttons is pressed it holds the Boolean default False, so Button3
    ''' takes the branch that does not recalculate.
    ''' </summary>
    Public INCREMENTAR As Boolean
    ''' <summary>
    ''' Number of digits passed to Math.Round for every computed price. Only Button8, Button7 and
    ''' Button9 change it, to 0, 1 and 2, so it stays 0 if none of them was pressed.
    ''' </summary>
    Public decimales As Integer

    ''' <summary>
    ''' Shared by every UPDATE in all three passes. Each priced slot gets a new command assigned
    ''' here, so the parameters from one statement never carry over to the next.
    ''' </summary>
    Private cm As MySql.Data.MySqlClient.MySqlCommand
    Private sql As String

    ''' <summary>
    ''' Hides the form without running any pass and without calling Form1.UPDATE_CONFIGURACION. Hide
    ''' keeps the instance, so INCREMENTAR and decimales keep their values if the form is shown
    ''' again.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Chooses the path without recalculation. Button3 is enabled at once because no rounding
    ''' choice is needed, and Button4 is disabled so the only way on is to confirm with Button3.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Button3.Enabled = True
        Button4.Enabled = False
        Panel1.Visible = False
        INCREMENTAR = False
    End Sub

    ''' <summary>
    ''' Chooses recalculation. Button3 and Button4 are disabled, so Button3 can only be enabled
    ''' again through Button8, Button7 or Button9, and each of those sets decimales before doing so.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Panel1.Visible = True
        INCREMENTAR = True
        Button3.Enabled = False
        Button4.Enabled = False
    End Sub

    ''' <summary>
    ''' Both branches end by hiding the form and calling Form1.UPDATE_CONFIGURACION("1", 29). They
    ''' differ only in whether the three passes run first.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        If INCREMENTAR = False Then
            Me.Hide()
            Form1.UPDATE_CONFIGURACION("1", 29)
        Else
            ' The passes run one after another on the UI thread. The message box appears only
            ' after all three return. If any pass throws, the later passes, the message and the
            ' configuration call are all skipped.
            actualizar_FAMILIAS()
            actualizar_ARTICULOS()
            actualizar_INGREDIENTES()
            MsgBox("Proceso Finalizado.", vbInformation)
            Me.Hide()
            Form1.UPDATE_CONFIGURACION("1", 29)
        End If
    End Sub

    ''' <summary>
    ''' Writes precio_c_iva for every family whose precio_s_iva is neither "0" nor "". The formula
    ''' is pre-tax plus pre-tax/100 times the rate, rounded to decimales. Example: a pre-tax price
    ''' of 10 with a rate of 21 gives 10 + 0.1 × 21 = 12.1. That stays 12.1 at 2 decimals and
    ''' becomes 12 at 0.
    ''' </summary>
    Sub actualizar_FAMILIAS()

        ' The bar's range is Form1.ultfam minus one. It is written to famtot first and then read
        ' back through Int, which truncates any fraction.
        famtot.Text = Form1.ultfam - 1
        Panel2.Visible = True
        ProgressBar1.Maximum = Int(famtot.Text)

        ' The connection is closed before Open so the pass starts from a closed state, whatever an
        ' earlier pass left behind.
        If Not Form1.dbCon2 Is Nothing Then
            Form1.dbCon2.Close()
        End If
        Form1.dbCon2.Open()

        ' The reader keeps dbCon2 busy until the pass ends. A MySQL connection cannot run another
        ' command while a reader is open on it, so every UPDATE in the loop goes through
        ' Form1.dbCon instead.
        Dim DR As IDataReader
        Dim DRC As New MySql.Data.MySqlClient.MySqlCommand
        Dim precio As String

        DRC.Connection = Form1.dbCon2
        DRC.CommandText = "SELECT * FROM `FAMILIAS`;"
        DRC.CommandType = CommandType.Text
        DR = DRC.ExecuteReader

        While DR.Read
            famact.Text = DR("id")

            ' Setting Value outside 0..Maximum throws, and so does Int on non-numeric text. The
            ' empty Catch swallows both, so the bar simply stays where it was. Example: with
            ' ultfam 10 the Maximum is 9, and a row with id 10 leaves the bar unchanged.
            Try
                ProgressBar1.Value = Int(famact.Text)
            Catch
            End Try
            ' The loop never yields to the message loop, so without this forced repaint the
            ' counters and the bar would only show their final state.
            Refresh()


            ' The update connection is closed and reopened for every row, whether or not that row
            ' needs an update.
            If Not Form1.dbCon Is Nothing Then
                Form1.dbCon.Close()
            End If
            Form1.dbCon.Open()

            ' The price is compared as text, so only an exact "0" or an empty value is skipped,
            ' and the stored precio_c_iva is left as it was. A value such as "0.00" does not match
            ' and is recalculated, which gives 0.
            If DR("precio_s_iva") <> "0" And DR("precio_s_iva") <> "" Then
                ' The iva column is used as a position in the listfam.iva item list, not as the
                ' rate itself. The rate is the text of the item at that position, so a value
                ' beyond the last item makes this assignment throw.
                listfam.iva.SelectedIndex = Int(DR("iva"))
                ' Math.Round with a digit count rounds halves to the even neighbour. With
                ' decimales 0, 12.5 becomes 12 and 13.5 becomes 14. The Double result is then
                ' stored in a String, so its text follows the current culture's number format.
                precio = Math.Round(CDbl(DR("precio_s_iva")) + ((CDbl(DR("precio_s_iva")) / 100) * CDbl(listfam.iva.Text)), decimales)
                precio = Form1.poner_ceros_importes(precio)
                ' The price and id are sent as parameters, so the price text needs no quoting
                ' inside the SQL.
                sql = "uPDAte FAMILIAS set precio_c_iva = @precio Where ID = @id"
                cm = New MySql.Data.MySqlClient.MySqlCommand
                cm.CommandText = sql
                cm.Parameters.AddWithValue("@precio", precio)
                cm.Parameters.AddWithValue("@id", DR("ID"))
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.ExecuteNonQuery()
                Form1.dbCon.Close()
            Else

            End If
        End While
        ' Only the bar is hidden. Panel2 stays visible with its counters and the completion text
        ' set next.
        ProgressBar1.Visible = False
        texto_fami.Text = "FAMILIAS Actualizadas"
        Form1.dbCon2.Close()
    End Sub

    ''' <summary>
    ''' Handles the nine price slots ps1 to ps9 of each article, writing pc1 to pc9 with the same
    ''' formula and rounding as the families pass. Each slot is tested on its own, so a row can
    ''' produce anywhere from zero to nine UPDATEs. Example: ps1 "5" and ps2 "0" update pc1 only,
    ''' and pc2 keeps its old value.
    ''' </summary>
    Sub actualizar_ARTICULOS()

        ' Same progress set-up as the families pass, sized from Form1.ultart minus one.
        artitot.Text = Form1.ultart - 1
        Panel3.Visible = True
        ProgressBar2.Maximum = Int(artitot.Text)

        If Not Form1.dbCon2 Is Nothing Then
            Form1.dbCon2.Close()
        End If
        Form1.dbCon2.Open()

        Dim DR As IDataReader
        Dim DRC As New MySql.Data.MySqlClient.MySqlCommand
        Dim precio As String

        DRC.Connection = Form1.dbCon2
        DRC.CommandText = "SELECT * FROM `ARTICULOS`;"
        DRC.CommandType = CommandType.Text
        ' This reader holds dbCon2 until the closing line of the pass, while each row's updates
        ' use Form1.dbCon.
        DR = DRC.ExecuteReader

        While DR.Read
            artiact.Text = DR("id")

            Try
                ProgressBar2.Value = Int(artiact.Text)
            Catch
            End Try
            Refresh()


            ' Opened once per row and shared by all nine slot updates of that row. It is closed
            ' only after the ps9 block.
            If Not Form1.dbCon Is Nothing Then
                Form1.dbCon.Close()
            End If
            Form1.dbCon.Open()

            If DR("ps1") <> "0" And DR("ps1") <> "" Then
                ' The iva position selects an item in listart.iva, whose text supplies the rate.
                ' It is selected again in every slot with the same row value, so all nine prices
                ' of one article use the same rate.
                listart.iva.SelectedIndex = Int(DR("iva"))
                precio = Math.Round(CDbl(DR("ps1")) + ((CDbl(DR("ps1")) / 100) * CDbl(listart.iva.Text)), decimales)
                precio = Form1.poner_ceros_importes(precio)
                sql = "uPDAte ARTICULOS set pc1 = @precio Where ID = @id"
                cm = New MySql.Data.MySqlClient.MySqlCommand
                cm.CommandText = sql
                cm.Parameters.AddWithValue("@precio", precio)
                cm.Parameters.AddWithValue("@id", DR("ID"))
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.ExecuteNonQuery()
            Else

            End If

            ' Independent of the ps1 test: an empty or "0" ps1 does not stop ps2 or any later slot
            ' from being processed.
            If DR("ps2") <> "0" And DR("ps2") <> "" Then
                listart.iva.SelectedIndex = Int(DR("iva"))
                precio = Math.Round(CDbl(DR("ps2")) + ((CDbl(DR("ps2")) / 100) * CDbl(listart.iva.Text)), decimales)
                precio = Form1.poner_ceros_importes(precio)
                sql = "uPDAte ARTICULOS set pc2 = @precio Where ID = @id"
                cm = New MySql.Data.MySqlClient.MySqlCommand
                cm.CommandText = sql
                cm.Parameters.AddWithValue("@precio", precio)
                cm.Parameters.AddWithValue("@id", DR("ID"))
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.ExecuteNonQuery()
            Else

            End If

            If DR("ps3") <> "0" And DR("ps3") <> "" Then
                listart.iva.SelectedIndex = Int(DR("iva"))
                precio = Math.Round(CDbl(DR("ps3")) + ((CDbl(DR("ps3")) / 100) * CDbl(listart.iva.Text)), decimales)
                precio = Form1.poner_ceros_importes(precio)
                sql = "uPDAte ARTICULOS set pc3 = @precio Where ID = @id"
                cm = New MySql.Data.MySqlClient.MySqlCommand
                cm.CommandText = sql
                cm.Parameters.AddWithValue("@precio", precio)
                cm.Parameters.AddWithValue("@id", DR("ID"))
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.ExecuteNonQuery()
            Else

            End If

            If DR("ps4") <> "0" And DR("ps4") <> "" Then
                listart.iva.SelectedIndex = Int(DR("iva"))
                precio = Math.Round(CDbl(DR("ps4")) + ((CDbl(DR("ps4")) / 100) * CDbl(listart.iva.Text)), decimales)
                precio = Form1.poner_ceros_importes(precio)
                sql = "uPDAte ARTICULOS set pc4 = @precio Where ID = @id"
                cm = New MySql.Data.MySqlClient.MySqlCommand
                cm.CommandText = sql
                cm.Parameters.AddWithValue("@precio", precio)
                cm.Parameters.AddWithValue("@id", DR("ID"))
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.ExecuteNonQuery()
            Else

            End If

            If DR("ps5") <> "0" And DR("ps5") <> "" Then
                listart.iva.SelectedIndex = Int(DR("iva"))
                precio = Math.Round(CDbl(DR("ps5")) + ((CDbl(DR("ps5")) / 100) * CDbl(listart.iva.Text)), decimales)
                precio = Form1.poner_ceros_importes(precio)
                sql = "uPDAte ARTICULOS set pc5 = @precio Where ID = @id"
                cm = New MySql.Data.MySqlClient.MySqlCommand
                cm.CommandText = sql
                cm.Parameters.AddWithValue("@precio", precio)
                cm.Parameters.AddWithValue("@id", DR("ID"))
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.ExecuteNonQuery()
            Else

            End If

            If DR("ps6") <> "0" And DR("ps6") <> "" Then
                listart.iva.SelectedIndex = Int(DR("iva"))
                precio = Math.Round(CDbl(DR("ps6")) + ((CDbl(DR("ps6")) / 100) * CDbl(listart.iva.Text)), decimales)
                precio = Form1.poner_ceros_importes(precio)
                sql = "uPDAte ARTICULOS set pc6 = @precio Where ID = @id"
                cm = New MySql.Data.MySqlClient.MySqlCommand
                cm.CommandText = sql
                cm.Parameters.AddWithValue("@precio", precio)
                cm.Parameters.AddWithValue("@id", DR("ID"))
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.ExecuteNonQuery()
            Else

            End If

            If DR("ps7") <> "0" And DR("ps7") <> "" Then
                listart.iva.SelectedIndex = Int(DR("iva"))
                precio = Math.Round(CDbl(DR("ps7")) + ((CDbl(DR("ps7")) / 100) * CDbl(listart.iva.Text)), decimales)
                precio = Form1.poner_ceros_importes(precio)
                sql = "uPDAte ARTICULOS set pc7 = @precio Where ID = @id"
                cm = New MySql.Data.MySqlClient.MySqlCommand
                cm.CommandText = sql
                cm.Parameters.AddWithValue("@precio", precio)
                cm.Parameters.AddWithValue("@id", DR("ID"))
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.ExecuteNonQuery()
            Else

            End If

            If DR("ps8") <> "0" And DR("ps8") <> "" Then
                listart.iva.SelectedIndex = Int(DR("iva"))
                precio = Math.Round(CDbl(DR("ps8")) + ((CDbl(DR("ps8")) / 100) * CDbl(listart.iva.Text)), decimales)
                precio = Form1.poner_ceros_importes(precio)
                sql = "uPDAte ARTICULOS set pc8 = @precio Where ID = @id"
                cm = New MySql.Data.MySqlClient.MySqlCommand
                cm.CommandText = sql
                cm.Parameters.AddWithValue("@precio", precio)
                cm.Parameters.AddWithValue("@id", DR("ID"))
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.ExecuteNonQuery()
            Else

            End If

            If DR("ps9") <> "0" And DR("ps9") <> "" Then
                listart.iva.SelectedIndex = Int(DR("iva"))
                precio = Math.Round(CDbl(DR("ps9")) + ((CDbl(DR("ps9")) / 100) * CDbl(listart.iva.Text)), decimales)
                precio = Form1.poner_ceros_importes(precio)
                sql = "uPDAte ARTICULOS set pc9 = @precio Where ID = @id"
                cm = New MySql.Data.MySqlClient.MySqlCommand
                cm.CommandText = sql
                cm.Parameters.AddWithValue("@precio", precio)
                cm.Parameters.AddWithValue("@id", DR("ID"))
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.ExecuteNonQuery()
            Else

            End If
            ' Closing here, after all nine slots, lets the next row's Open start from a closed
            ' connection.
            Form1.dbCon.Close()
        End While
        ' The bar is hidden while Panel3 and its counters stay on screen with the completion text.
        ProgressBar2.Visible = False
        texto_arti.Text = "ARTICULOS Actualizados"
        Form1.dbCon2.Close()
    End Sub

    ''' <summary>
    ''' Same slot-by-slot recalculation as the articles pass, applied to INGREDIENTES and also using
    ''' the listart.iva list for the rate. The one difference is that an iva value of "16" selects
    ''' list position 1 instead of position 16.
    ''' </summary>
    Sub actualizar_INGREDIENTES()

        ' Progress range comes from Form1.ulting minus one, following the pattern of the other two
        ' passes.
        ingtot.Text = Form1.ulting - 1
        Panel4.Visible = True
        ProgressBar3.Maximum = Int(ingtot.Text)

        If Not Form1.dbCon2 Is Nothing Then
            Form1.dbCon2.Close()
        End If
        Form1.dbCon2.Open()

        Dim DR As IDataReader
        Dim DRC As New MySql.Data.MySqlClient.MySqlCommand
        Dim precio As String

        DRC.Connection = Form1.dbCon2
        DRC.CommandText = "SELECT * FROM `INGREDIENTES`;"
        DRC.CommandType = CommandType.Text
        DR = DRC.ExecuteReader

        While DR.Read
            ' The row id drives both the counter label and the bar position. Out-of-range values
            ' are absorbed by the Try block below.
            ingreact.Text = DR("id")

            Try
                ProgressBar3.Value = Int(ingreact.Text)
            Catch
            End Try
            Refresh()


            If Not Form1.dbCon Is Nothing Then
                Form1.dbCon.Close()
            End If
            Form1.dbCon.Open()

            If DR("ps1") <> "0" And DR("ps1") <> "" Then
                ' Example: iva "16" selects item 1, and the rate is that item's text. Any other
                ' value, such as "2", is used directly as the position, selecting item 2.
                If DR("iva") = "16" Then
                    listart.iva.SelectedIndex = 1
                Else
                    listart.iva.SelectedIndex = Int(DR("iva"))
                End If
                precio = Math.Round(CDbl(DR("ps1")) + ((CDbl(DR("ps1")) / 100) * CDbl(listart.iva.Text)), decimales)
                precio = Form1.poner_ceros_importes(precio)
                sql = "uPDAte INGREDIENTES set pc1 = @precio Where ID = @id"
                cm = New MySql.Data.MySqlClient.MySqlCommand
                cm.CommandText = sql
                cm.Parameters.AddWithValue("@precio", precio)
                cm.Parameters.AddWithValue("@id", DR("ID"))
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.ExecuteNonQuery()
            Else

            End If

            ' Each later slot repeats the "16" check for the same row, so every slot of one
            ' ingredient ends up with the same list position.
            If DR("ps2") <> "0" And DR("ps2") <> "" Then
                If DR("iva") = "16" Then
                    listart.iva.SelectedIndex = 1
                Else
                    listart.iva.SelectedIndex = Int(DR("iva"))
                End If
                precio = Math.Round(CDbl(DR("ps2")) + ((CDbl(DR("ps2")) / 100) * CDbl(listart.iva.Text)), decimales)
                precio = Form1.poner_ceros_importes(precio)
                sql = "uPDAte INGREDIENTES set pc2 = @precio Where ID = @id"
                cm = New MySql.Data.MySqlClient.MySqlCommand
                cm.CommandText = sql
                cm.Parameters.AddWithValue("@precio", precio)
                cm.Parameters.AddWithValue("@id", DR("ID"))
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.ExecuteNonQuery()
            Else

            End If

            If DR("ps3") <> "0" And DR("ps3") <> "" Then
                If DR("iva") = "16" Then
                    listart.iva.SelectedIndex = 1
                Else
                    listart.iva.SelectedIndex = Int(DR("iva"))
                End If
                precio = Math.Round(CDbl(DR("ps3")) + ((CDbl(DR("ps3")) / 100) * CDbl(listart.iva.Text)), decimales)
                precio = Form1.poner_ceros_importes(precio)
                sql = "uPDAte INGREDIENTES set pc3 = @precio Where ID = @id"
                cm = New MySql.Data.MySqlClient.MySqlCommand
                cm.CommandText = sql
                cm.Parameters.AddWithValue("@precio", precio)
                cm.Parameters.AddWithValue("@id", DR("ID"))
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.ExecuteNonQuery()
            Else

            End If

            If DR("ps4") <> "0" And DR("ps4") <> "" Then
                If DR("iva") = "16" Then
                    listart.iva.SelectedIndex = 1
                Else
                    listart.iva.SelectedIndex = Int(DR("iva"))
                End If
                precio = Math.Round(CDbl(DR("ps4")) + ((CDbl(DR("ps4")) / 100) * CDbl(listart.iva.Text)), decimales)
                precio = Form1.poner_ceros_importes(precio)
                sql = "uPDAte INGREDIENTES set pc4 = @precio Where ID = @id"
                cm = New MySql.Data.MySqlClient.MySqlCommand
                cm.CommandText = sql
                cm.Parameters.AddWithValue("@precio", precio)
                cm.Parameters.AddWithValue("@id", DR("ID"))
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.ExecuteNonQuery()
            Else

            End If

            If DR("ps5") <> "0" And DR("ps5") <> "" Then
                If DR("iva") = "16" Then
                    listart.iva.SelectedIndex = 1
                Else
                    listart.iva.SelectedIndex = Int(DR("iva"))
                End If
                precio = Math.Round(CDbl(DR("ps5")) + ((CDbl(DR("ps5")) / 100) * CDbl(listart.iva.Text)), decimales)
                precio = Form1.poner_ceros_importes(precio)
                sql = "uPDAte INGREDIENTES set pc5 = @precio Where ID = @id"
                cm = New MySql.Data.MySqlClient.MySqlCommand
                cm.CommandText = sql
                cm.Parameters.AddWithValue("@precio", precio)
                cm.Parameters.AddWithValue("@id", DR("ID"))
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.ExecuteNonQuery()
            Else

            End If

            If DR("ps6") <> "0" And DR("ps6") <> "" Then
                If DR("iva") = "16" Then
                    listart.iva.SelectedIndex = 1
                Else
                    listart.iva.SelectedIndex = Int(DR("iva"))
                End If
                precio = Math.Round(CDbl(DR("ps6")) + ((CDbl(DR("ps6")) / 100) * CDbl(listart.iva.Text)), decimales)
                precio = Form1.poner_ceros_importes(precio)
                sql = "uPDAte INGREDIENTES set pc6 = @precio Where ID = @id"
                cm = New MySql.Data.MySqlClient.MySqlCommand
                cm.CommandText = sql
                cm.Parameters.AddWithValue("@precio", precio)
                cm.Parameters.AddWithValue("@id", DR("ID"))
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.ExecuteNonQuery()
            Else

            End If

            If DR("ps7") <> "0" And DR("ps7") <> "" Then
                If DR("iva") = "16" Then
                    listart.iva.SelectedIndex = 1
                Else
                    listart.iva.SelectedIndex = Int(DR("iva"))
                End If
                precio = Math.Round(CDbl(DR("ps7")) + ((CDbl(DR("ps7")) / 100) * CDbl(listart.iva.Text)), decimales)
                precio = Form1.poner_ceros_importes(precio)
                sql = "uPDAte INGREDIENTES set pc7 = @precio Where ID = @id"
                cm = New MySql.Data.MySqlClient.MySqlCommand
                cm.CommandText = sql
                cm.Parameters.AddWithValue("@precio", precio)
                cm.Parameters.AddWithValue("@id", DR("ID"))
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.ExecuteNonQuery()
            Else

            End If

            If DR("ps8") <> "0" And DR("ps8") <> "" Then
                If DR("iva") = "16" Then
                    listart.iva.SelectedIndex = 1
                Else
                    listart.iva.SelectedIndex = Int(DR("iva"))
                End If
                precio = Math.Round(CDbl(DR("ps8")) + ((CDbl(DR("ps8")) / 100) * CDbl(listart.iva.Text)), decimales)
                precio = Form1.poner_ceros_importes(precio)
                sql = "uPDAte INGREDIENTES set pc8 = @precio Where ID = @id"
                cm = New MySql.Data.MySqlClient.MySqlCommand
                cm.CommandText = sql
                cm.Parameters.AddWithValue("@precio", precio)
                cm.Parameters.AddWithValue("@id", DR("ID"))
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.ExecuteNonQuery()
            Else

            End If

            If DR("ps9") <> "0" And DR("ps9") <> "" Then
                If DR("iva") = "16" Then
                    listart.iva.SelectedIndex = 1
                Else
                    listart.iva.SelectedIndex = Int(DR("iva"))
                End If
                precio = Math.Round(CDbl(DR("ps9")) + ((CDbl(DR("ps9")) / 100) * CDbl(listart.iva.Text)), decimales)
                precio = Form1.poner_ceros_importes(precio)
                sql = "uPDAte INGREDIENTES set pc9 = @precio Where ID = @id"
                cm = New MySql.Data.MySqlClient.MySqlCommand
                cm.CommandText = sql
                cm.Parameters.AddWithValue("@precio", precio)
                cm.Parameters.AddWithValue("@id", DR("ID"))
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.ExecuteNonQuery()
            Else

            End If
            ' One close per row, after all nine slot blocks, matching the Open at the top of the
            ' loop.
            Form1.dbCon.Close()
        End While
        ' The bar is hidden, and Panel4 keeps showing the counters with the completion message.
        ProgressBar3.Visible = False
        text_ingre.Text = "INGREDIENTES Actualizados"
        ' Closing dbCon2 ends the final pass. Button3 then shows its completion message and hides
        ' the form.
        Form1.dbCon2.Close()
    End Sub

    ''' <summary>
    ''' Button8, Button7 and Button9 set decimales to 0, 1 and 2 and each enables Button3. The last
    ''' one pressed before Button3 decides the rounding for all three passes.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click
        decimales = 0
        Button3.Enabled = True
    End Sub

    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click
        decimales = 1
        Button3.Enabled = True
    End Sub

    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click
        decimales = 2
        Button3.Enabled = True
    End Sub

    Private Sub Panel5_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles Panel5.Paint

    End Sub
End Class
