' Raises article prices by the percentage typed in a_incrementar, applied only to rows of
' ARTICULOS whose iva column equals the index chosen in ComboBox1. Button1 starts the run when
' RadioButton1 and RadioButton3 are both checked, then asks Form1 to reload the article list.
' Matching rows are read through Form1.dbCon2 while every UPDATE goes through Form1.dbCon, because
' a MySQL connection cannot run another command while a reader is still open on it. For each of
' the nine price slots ps1 to ps9 that holds a value, the raised price is stored back, and a
' tax-included price is stored in the matching pc column. The tax rate comes from the text of
' listart.iva.
Imports MySql.Data.MySqlClient

Public Class Incremento_de_precio
    Public INCREMENTAR As Boolean
    Public decimales As Integer
    ''' <summary>
    ''' Shared scratch state for the updates: each write builds a new command into cm and overwrites
    ''' sql, so nothing in them carries over from one statement to the next.
    ''' </summary>
    Private cm As MySqlCommand
    Private sql As String

    Private Sub Incremento_de_precio_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    ''' <summary>
    ''' Walks every article of one tax type and rewrites its prices in place. tipo is bound as a
    ''' parameter and compared against the iva column, so Button1 can pass a combo index converted
    ''' to text.
    ''' </summary>
    Sub incrementar_precio_ARTICULOS_tipo_iva(tipo As String)
        ' A non-numeric percentage ends the run silently, before any connection or control is
        ' touched.
        If Not IsNumeric(a_incrementar.Text) Then Exit Sub
        ' artitot shows one less than Form1.ultart(), and that figure becomes the progress
        ' maximum. The bar is later driven by article ids, not by a count of matching rows.
        artitot.Text = Form1.ultart() - 1
        Me.Panel3.Visible = True
        ProgressBar2.Visible = True
        ProgressBar2.Maximum = Int(artitot.Text)

        ' dbCon2 is closed before Open because opening a connection that is already open throws.
        If Form1.dbCon2 IsNot Nothing Then
            Form1.dbCon2.Close()
        End If

        Form1.dbCon2.Open()

        Dim pvp, pvr As String

        Dim command As MySqlCommand
        Dim dataReader2 As IDataReader
        command = New MySqlCommand
        command.Connection = Form1.dbCon2
        command.CommandText = "SELECT * FROM `ARTICULOS` where iva = @tipo;"
        command.Parameters.AddWithValue("@tipo", tipo)
        command.CommandType = CommandType.Text
        ' Try/Finally closes the reader, the command and both connections even if an update
        ' throws. There is no Catch, so the exception still reaches Button1_Click and skips its
        ' list reload.
        Try
        dataReader2 = command.ExecuteReader
        While dataReader2.Read

            ' The current id is shown in artiact and also drives the progress bar.
            artiact.Text = dataReader2("id")
            Try
                ' An id outside the bar's range would throw here; it is swallowed, and the bar
                ' keeps its previous value.
                ProgressBar2.Value = Int(artiact.Text)
            Catch
            End Try
            ' The loop runs on the UI thread, so the form is repainted by hand to show progress.
            Me.Refresh()

            ' dbCon is reopened for each article and closed again at the end of the row, so every
            ' row's updates run on a freshly opened writer connection.
            If Form1.dbCon IsNot Nothing Then
                Form1.dbCon.Close()
            End If

            Form1.dbCon.Open()

            ' Empty slots and slots holding "0" are skipped, so those prices stay unset and get no
            ' pc value.
            If dataReader2("ps1") <> "0" And dataReader2("ps1") <> "" Then
                ' The new price is the old price plus the typed percentage of it, rounded to two
                ' decimals with Math.Round's default to-even rule. Example: ps1 = 10.00 with 5
                ' typed gives 10 + 0.10 * 5 = 10.50.
                pvp = Math.Round(CDbl(dataReader2("ps1")) + (CDbl(dataReader2("ps1")) / 100) * CDbl(a_incrementar.Text), 2)
                ' The raised price passes through Form1.poner_ceros_importes before it is stored.
                ' pc1 below is computed from this returned string, not from the unrounded number.
                pvp = Form1.poner_ceros_importes(pvp)
                sql = "uPDAte ARTICULOS set ps1 = @valor Where ID = @id"
                cm = New MySqlCommand
                cm.CommandText = sql
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.Parameters.AddWithValue("@valor", pvp)
                ' Only the row whose ID matches the article being read is changed.
                cm.Parameters.AddWithValue("@id", dataReader2("ID"))
                cm.ExecuteNonQuery()

                ' The row's iva code is used as a list index so that listart.iva.Text gives the
                ' rate. This only works when the list's items are ordered by code, and an index
                ' outside the list throws.
                listart.iva.SelectedIndex = Int(dataReader2("iva"))
                ' The tax-included price adds the rate's percentage to the new price. Example: pvp
                ' 10.50 with rate text 21 gives 10.50 + 0.105 * 21 = 12.705 before rounding. pvp
                ' is a String here, so the arithmetic depends on VB's implicit, culture-dependent
                ' conversion to Double.
                pvr = Math.Round(pvp + (pvp / 100) * (listart.iva.Text), 2)
                pvr = Form1.poner_ceros_importes(pvr)
                sql = "uPDAte ARTICULOS set pc1 = @valor Where ID = @id"
                cm = New MySqlCommand
                cm.CommandText = sql
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.Parameters.AddWithValue("@valor", pvr)
                cm.Parameters.AddWithValue("@id", dataReader2("ID"))
                cm.ExecuteNonQuery()

            Else
            End If

            ' The ps2 to ps9 blocks repeat the ps1 logic column for column, so any change to the
            ' formula or to the skip rule must be made in all nine.
            If dataReader2("ps2") <> "0" And dataReader2("ps2") <> "" Then
                pvp = Math.Round(CDbl(dataReader2("ps2")) + (CDbl(dataReader2("ps2")) / 100) * CDbl(a_incrementar.Text), 2)
                pvp = Form1.poner_ceros_importes(pvp)
                sql = "uPDAte ARTICULOS set ps2 = @valor Where ID = @id"
                cm = New MySqlCommand
                cm.CommandText = sql
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.Parameters.AddWithValue("@valor", pvp)
                cm.Parameters.AddWithValue("@id", dataReader2("ID"))
                cm.ExecuteNonQuery()

                listart.iva.SelectedIndex = Int(dataReader2("iva"))
                pvr = Math.Round(pvp + (pvp / 100) * (listart.iva.Text), 2)
                pvr = Form1.poner_ceros_importes(pvr)
                sql = "uPDAte ARTICULOS set pc2 = @valor Where ID = @id"
                cm = New MySqlCommand
                cm.CommandText = sql
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.Parameters.AddWithValue("@valor", pvr)
                cm.Parameters.AddWithValue("@id", dataReader2("ID"))
                cm.ExecuteNonQuery()

            Else
            End If
            If dataReader2("ps3") <> "0" And dataReader2("ps3") <> "" Then
                pvp = Math.Round(CDbl(dataReader2("ps3")) + (CDbl(dataReader2("ps3")) / 100) * CDbl(a_incrementar.Text), 2)
                pvp = Form1.poner_ceros_importes(pvp)
                sql = "uPDAte ARTICULOS set ps3 = @valor Where ID = @id"
                cm = New MySqlCommand
                cm.CommandText = sql
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.Parameters.AddWithValue("@valor", pvp)
                cm.Parameters.AddWithValue("@id", dataReader2("ID"))
                cm.ExecuteNonQuery()

                listart.iva.SelectedIndex = Int(dataReader2("iva"))
                pvr = Math.Round(pvp + (pvp / 100) * (listart.iva.Text), 2)
                pvr = Form1.poner_ceros_importes(pvr)
                sql = "uPDAte ARTICULOS set pc3 = @valor Where ID = @id"
                cm = New MySqlCommand
                cm.CommandText = sql
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.Parameters.AddWithValue("@valor", pvr)
                cm.Parameters.AddWithValue("@id", dataReader2("ID"))
                cm.ExecuteNonQuery()

            Else
            End If
            If dataReader2("ps4") <> "0" And dataReader2("ps4") <> "" Then
                pvp = Math.Round(CDbl(dataReader2("ps4")) + (CDbl(dataReader2("ps4")) / 100) * CDbl(a_incrementar.Text), 2)
                pvp = Form1.poner_ceros_importes(pvp)
                sql = "uPDAte ARTICULOS set ps4 = @valor Where ID = @id"
                cm = New MySqlCommand
                cm.CommandText = sql
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.Parameters.AddWithValue("@valor", pvp)
                cm.Parameters.AddWithValue("@id", dataReader2("ID"))
                cm.ExecuteNonQuery()

                listart.iva.SelectedIndex = Int(dataReader2("iva"))
                pvr = Math.Round(pvp + (pvp / 100) * (listart.iva.Text), 2)
                pvr = Form1.poner_ceros_importes(pvr)
                sql = "uPDAte ARTICULOS set pc4 = @valor Where ID = @id"
                cm = New MySqlCommand
                cm.CommandText = sql
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.Parameters.AddWithValue("@valor", pvr)
                cm.Parameters.AddWithValue("@id", dataReader2("ID"))
                cm.ExecuteNonQuery()

            Else
            End If

            If dataReader2("ps5") <> "0" And dataReader2("ps5") <> "" Then
                pvp = Math.Round(CDbl(dataReader2("ps5")) + (CDbl(dataReader2("ps5")) / 100) * CDbl(a_incrementar.Text), 2)
                pvp = Form1.poner_ceros_importes(pvp)
                sql = "uPDAte ARTICULOS set ps5 = @valor Where ID = @id"
                cm = New MySqlCommand
                cm.CommandText = sql
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.Parameters.AddWithValue("@valor", pvp)
                cm.Parameters.AddWithValue("@id", dataReader2("ID"))
                cm.ExecuteNonQuery()

                listart.iva.SelectedIndex = Int(dataReader2("iva"))
                pvr = Math.Round(pvp + (pvp / 100) * (listart.iva.Text), 2)
                pvr = Form1.poner_ceros_importes(pvr)
                sql = "uPDAte ARTICULOS set pc5 = @valor Where ID = @id"
                cm = New MySqlCommand
                cm.CommandText = sql
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.Parameters.AddWithValue("@valor", pvr)
                cm.Parameters.AddWithValue("@id", dataReader2("ID"))
                cm.ExecuteNonQuery()

            Else
            End If
            If dataReader2("ps6") <> "0" And dataReader2("ps6") <> "" Then
                pvp = Math.Round(CDbl(dataReader2("ps6")) + (CDbl(dataReader2("ps6")) / 100) * CDbl(a_incrementar.Text), 2)
                pvp = Form1.poner_ceros_importes(pvp)
                sql = "uPDAte ARTICULOS set ps6 = @valor Where ID = @id"
                cm = New MySqlCommand
                cm.CommandText = sql
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.Parameters.AddWithValue("@valor", pvp)
                cm.Parameters.AddWithValue("@id", dataReader2("ID"))
                cm.ExecuteNonQuery()

                listart.iva.SelectedIndex = Int(dataReader2("iva"))
                pvr = Math.Round(pvp + (pvp / 100) * (listart.iva.Text), 2)
                pvr = Form1.poner_ceros_importes(pvr)
                sql = "uPDAte ARTICULOS set pc6 = @valor Where ID = @id"
                cm = New MySqlCommand
                cm.CommandText = sql
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.Parameters.AddWithValue("@valor", pvr)
                cm.Parameters.AddWithValue("@id", dataReader2("ID"))
                cm.ExecuteNonQuery()

            Else
            End If
            If dataReader2("ps7") <> "0" And dataReader2("ps7") <> "" Then
                pvp = Math.Round(CDbl(dataReader2("ps7")) + (CDbl(dataReader2("ps7")) / 100) * CDbl(a_incrementar.Text), 2)
                pvp = Form1.poner_ceros_importes(pvp)
                sql = "uPDAte ARTICULOS set ps7 = @valor Where ID = @id"
                cm = New MySqlCommand
                cm.CommandText = sql
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.Parameters.AddWithValue("@valor", pvp)
                cm.Parameters.AddWithValue("@id", dataReader2("ID"))
                cm.ExecuteNonQuery()

                listart.iva.SelectedIndex = Int(dataReader2("iva"))
                pvr = Math.Round(pvp + (pvp / 100) * (listart.iva.Text), 2)
                pvr = Form1.poner_ceros_importes(pvr)
                sql = "uPDAte ARTICULOS set pc7 = @valor Where ID = @id"
                cm = New MySqlCommand
                cm.CommandText = sql
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.Parameters.AddWithValue("@valor", pvr)
                cm.Parameters.AddWithValue("@id", dataReader2("ID"))
                cm.ExecuteNonQuery()

            Else
            End If
            If dataReader2("ps8") <> "0" And dataReader2("ps8") <> "" Then
                pvp = Math.Round(CDbl(dataReader2("ps8")) + (CDbl(dataReader2("ps8")) / 100) * CDbl(a_incrementar.Text), 2)
                pvp = Form1.poner_ceros_importes(pvp)
                sql = "uPDAte ARTICULOS set ps8 = @valor Where ID = @id"
                cm = New MySqlCommand
                cm.CommandText = sql
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.Parameters.AddWithValue("@valor", pvp)
                cm.Parameters.AddWithValue("@id", dataReader2("ID"))
                cm.ExecuteNonQuery()

                listart.iva.SelectedIndex = Int(dataReader2("iva"))
                pvr = Math.Round(pvp + (pvp / 100) * (listart.iva.Text), 2)
                pvr = Form1.poner_ceros_importes(pvr)
                sql = "uPDAte ARTICULOS set pc8 = @valor Where ID = @id"
                cm = New MySqlCommand
                cm.CommandText = sql
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.Parameters.AddWithValue("@valor", pvr)
                cm.Parameters.AddWithValue("@id", dataReader2("ID"))
                cm.ExecuteNonQuery()

            Else
            End If
            If dataReader2("ps9") <> "0" And dataReader2("ps9") <> "" Then
                pvp = Math.Round(CDbl(dataReader2("ps9")) + (CDbl(dataReader2("ps9")) / 100) * CDbl(a_incrementar.Text), 2)
                pvp = Form1.poner_ceros_importes(pvp)
                sql = "uPDAte ARTICULOS set ps9 = @valor Where ID = @id"
                cm = New MySqlCommand
                cm.CommandText = sql
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.Parameters.AddWithValue("@valor", pvp)
                cm.Parameters.AddWithValue("@id", dataReader2("ID"))
                cm.ExecuteNonQuery()

                listart.iva.SelectedIndex = Int(dataReader2("iva"))
                pvr = Math.Round(pvp + (pvp / 100) * (listart.iva.Text), 2)
                pvr = Form1.poner_ceros_importes(pvr)
                sql = "uPDAte ARTICULOS set pc9 = @valor Where ID = @id"
                cm = New MySqlCommand
                cm.CommandText = sql
                cm.CommandType = CommandType.Text
                cm.Connection = Form1.dbCon
                cm.Parameters.AddWithValue("@valor", pvr)
                cm.Parameters.AddWithValue("@id", dataReader2("ID"))
                cm.ExecuteNonQuery()

            Else
            End If
            ' Closing here pairs with the reopen at the start of the next row.
            Form1.dbCon.Close()
        End While
        Finally
            ' The reader may be Nothing if ExecuteReader itself failed, hence the check before
            ' closing it.
            If dataReader2 IsNot Nothing Then dataReader2.Close()
            command.Dispose()
            If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
            Form1.dbCon2.Close()
        End Try

        ProgressBar2.Visible = False

        ' The idioma setting picks the language of the status label; "1" and any unknown value
        ' give the Spanish text.
        Select Case My.Settings.idioma
            Case "1"
                texto_arti.Text = "ARTICULOS Actualizados"
            Case "2"
                texto_arti.Text = "Produits mis à jour"
            Case "3"
                texto_arti.Text = "UPDAted Items"
            Case Else
                texto_arti.Text = "ARTICULOS Actualizados"
        End Select


        Form1.dbCon2.Close()

        ' The completion message uses the same language codes and the same Spanish fallback as the
        ' label.
        Select Case My.Settings.idioma
            Case "1"
                MsgBox("Proceso Finalizado.", MsgBoxStyle.Information)
            Case "2"
                MsgBox("Processus terminé.", MsgBoxStyle.Information)
            Case "3"
                MsgBox("Process Completed.", MsgBoxStyle.Information)
            Case Else
                MsgBox("Proceso Finalizado.", MsgBoxStyle.Information)
        End Select

    End Sub


    ''' <summary>
    ''' Only one combination is wired: RadioButton1 together with RadioButton3 increases prices by
    ''' tax type. Every other combination does nothing except reload the list.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If Me.RadioButton1.Checked = True Then
            If Me.RadioButton3.Checked = True Then
                ' SelectedIndex is an Integer converted to the String parameter. With nothing
                ' selected, -1 is sent and matches no ordinary iva code.
                incrementar_precio_ARTICULOS_tipo_iva(Me.ComboBox1.SelectedIndex)
            Else

            End If
        Else

        End If
        ' The article list is reloaded after every click, whether or not any price changed.
        Form1.llenarARTICULOS_nuevo()
    End Sub

    ''' <summary>
    ''' Each key goes through SoloNumeros, and a returned 0 marks the key as rejected, so only keys
    ''' it accepts reach the text box.
    ''' </summary>
    Private Sub a_incrementar_KeyPress(sender As Object, e As KeyPressEventArgs) Handles a_incrementar.KeyPress
        Dim tecla As Short = Asc(e.KeyChar)
        tecla = SoloNumeros(tecla)
        If tecla = 0 Then e.Handled = True
    End Sub

    Private Sub a_incrementar_TextChanged(sender As Object, e As EventArgs) Handles a_incrementar.TextChanged

    End Sub

    ''' <summary>
    ''' Clearing KeyChar blocks typing in the family combo, so a value can only be chosen from its
    ''' list.
    ''' </summary>
    Private Sub fam1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles fam1.KeyPress
        e.KeyChar = Nothing
    End Sub

    Private Sub fam1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles fam1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Typing is blocked in the same way here, which keeps SelectedIndex tied to a list entry and
    ''' so to an iva code.
    ''' </summary>
    Private Sub ComboBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBox1.KeyPress
        e.KeyChar = Nothing
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged

    End Sub

    ''' <summary>
    ''' Hiding rather than closing keeps this form instance, with its entered percentage and
    ''' selections, for the next time it is shown.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Hide()
    End Sub
End Class
