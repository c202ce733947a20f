''' <summary>
''' Barcode-driven stock intake form. The code in TextBox1 is looked up in ARTICULOS to get an
''' article id, and that article's ingrediente column gives an ingredient id in id_ing. The quantity
''' from the on-screen keypad is then added to that ingredient's stock column for the location in
''' nlocal. Each addition updates INGREDIENTES, adds a localized line to ListBox1 and inserts a
''' history row into INCREMENTOS_DE_STOCK with delivery note, lot, expiry and date. Form1's dbCon,
''' dbCon2 and dbCon3 connections are shared, and each is closed and reopened before use.
''' </summary>
Public Class Añadir_STOCK_cb
    ''' <summary>
    ''' "0" means no ingredient is linked. Button2_Click resets it to "0" after every scan, so a
    ''' lookup that finds nothing cannot reuse the previous ingredient.
    ''' </summary>
    Dim id_ing As String = "0"
    ''' <summary>
    ''' Filled only by the two Especial lookups, which clear both fields first so that a miss leaves
    ''' them empty.
    ''' </summary>
    Dim descripcion_fam, GRUPO_fam As String


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click


        ' With no barcode there is nothing to look up, and the quantity and other fields are left
        ' as typed.
        If TextBox1.Text = "" Then Exit Sub

        ' An empty quantity defaults to 1. A lone "-", which Button7 leaves when pressed on an
        ' empty field, becomes -1, so a bare minus press removes one unit.
        If cantidad.Text = "" Then cantidad.Text = "1"
        If cantidad.Text = "-" Then cantidad.Text = "-1"

        ' Two chained lookups: barcode to article id, then article id to ingredient id in id_ing.
        ' An unmatched barcode returns Nothing, which VB compares equal to "", so cargar_Datos_art
        ' exits and id_ing stays "0".
        cargar_Datos_art(BUSCAR_CODIGO_BARRAS(TextBox1.Text))

        ' An article whose ingrediente column is an empty string is treated the same as no match.
        If id_ing = "" Then id_ing = "0"
        If id_ing = "0" Then
            ' Label4 is shown when the barcode has no linked ingredient and is hidden once one is
            ' found.
            Label4.Visible = True
        Else
            Label4.Visible = False
            sumar_STOCK(id_ing)
        End If

        ' Inputs are cleared whether or not stock was added, and focus goes back so the next scan
        ' lands in TextBox1.
        TextBox1.Text = ""
        albaran.Text = ""
        F_caducidad.Text = ""
        lote.Text = ""
        cantidad.Text = ""
        id_ing = "0"
        TextBox1.Focus()

    End Sub
    ''' <summary>
    ''' Reads the ingredient's current stock for the selected location, adds cantidad, writes the
    ''' sum back, logs it in ListBox1 and records the movement. Reading runs on dbCon3 and writing
    ''' on dbCon2.
    ''' </summary>
    Sub sumar_STOCK(id As String)

        ' If either connection fails to open, the error is shown and passed to
        ' Form1.gestion_de_error, and the method returns before anything is read or written.
        Try
        If Form1.dbCon3 IsNot Nothing Then
            Form1.dbCon3.Close()
        End If
        Form1.dbCon3.Open()

        If Form1.dbCon2 IsNot Nothing Then
            Form1.dbCon2.Close()
        End If
        Form1.dbCon2.Open()

        Catch ex As MySql.Data.MySqlClient.MySqlException
            MsgBox(ex.Message.ToString)
            Form1.gestion_de_error(ex.Message.ToString)
            Exit Sub
        End Try

        Dim comando As New MySql.Data.MySqlClient.MySqlCommand
        Dim comando2 As New MySql.Data.MySqlClient.MySqlCommand

        comando.Connection = Form1.dbCon3
        comando.CommandText = "SELECT * FROM INGREDIENTES where id = @id;"
        comando.Parameters.AddWithValue("@id", id)

        comando.CommandType = CommandType.Text
        Dim reader As IDataReader = comando.ExecuteReader()
        Dim stock, ing, sql As String
        ' The column name cannot be a parameter, so each location value picks its own SQL text:
        ' "1" maps to STOCK and "2" to "9" map to STOCK2 to STOCK9. In every case an empty stock
        ' reads as 0, and if several rows matched, the last one read wins.
        Select Case nlocal.Text

            Case "1"
                While reader.Read()
                    stock = reader.Item("STOCK")
                    If stock = "" Then stock = "0"
                    ing = reader.Item("descripcion")
                End While

                reader.Close()

                sql = "uPDAte INGREDIENTES set STOCK = @stock where id = @id;"

            Case "2"
                While reader.Read()
                    stock = reader.Item("STOCK2")
                    If stock = "" Then stock = "0"
                    ing = reader.Item("descripcion")
                End While

                reader.Close()

                sql = "uPDAte INGREDIENTES set STOCK2 = @stock where id = @id;"

            Case "3"
                While reader.Read()
                    stock = reader.Item("STOCK3")
                    If stock = "" Then stock = "0"
                    ing = reader.Item("descripcion")
                End While

                reader.Close()

                sql = "uPDAte INGREDIENTES set STOCK3 = @stock where id = @id;"


            Case "4"
                While reader.Read()
                    stock = reader.Item("STOCK4")
                    If stock = "" Then stock = "0"
                    ing = reader.Item("descripcion")
                End While

                reader.Close()

                sql = "uPDAte INGREDIENTES set STOCK4 = @stock where id = @id;"


            Case "5"
                While reader.Read()
                    stock = reader.Item("STOCK5")
                    If stock = "" Then stock = "0"
                    ing = reader.Item("descripcion")
                End While

                reader.Close()

                sql = "uPDAte INGREDIENTES set STOCK5 = @stock where id = @id;"

            Case "6"
                While reader.Read()
                    stock = reader.Item("STOCK6")
                    If stock = "" Then stock = "0"
                    ing = reader.Item("descripcion")
                End While

                reader.Close()

                sql = "uPDAte INGREDIENTES set STOCK6 = @stock where id = @id;"


            Case "7"
                While reader.Read()
                    stock = reader.Item("STOCK7")
                    If stock = "" Then stock = "0"
                    ing = reader.Item("descripcion")
                End While

                reader.Close()

                sql = "uPDAte INGREDIENTES set STOCK7 = @stock where id = @id;"


            Case "8"
                While reader.Read()
                    stock = reader.Item("STOCK8")
                    If stock = "" Then stock = "0"
                    ing = reader.Item("descripcion")
                End While

                reader.Close()

                sql = "uPDAte INGREDIENTES set STOCK8 = @stock where id = @id;"


            Case "9"
                While reader.Read()
                    stock = reader.Item("STOCK9")
                    If stock = "" Then stock = "0"
                    ing = reader.Item("descripcion")
                End While

                reader.Close()

                sql = "uPDAte INGREDIENTES set STOCK9 = @stock where id = @id;"


        End Select

        ' The reader was closed inside the chosen case, so the update can now run on dbCon2.
        comando2 = New MySql.Data.MySqlClient.MySqlCommand

        comando2.CommandText = sql
        comando2.CommandType = CommandType.Text
        comando2.Connection = Form1.dbCon2
        ' The new total is computed here rather than in SQL: stock "12" with cantidad "-3" writes
        ' "9". CDbl parses with the current culture, so "2,5" from the keypad's comma button is
        ' 2.5 only where comma is the decimal separator.
        comando2.Parameters.AddWithValue("@stock", CStr(CDbl(stock) + CDbl(cantidad.Text)))
        comando2.Parameters.AddWithValue("@id", id)

        comando2.ExecuteNonQuery()


        ' Message language follows My.Settings.idioma: 1 Spanish, 2 French, 3 English, and any
        ' other value Spanish. The total shown is recomputed the same way as the value written.
        Select Case My.Settings.idioma
            Case "1"
                ListBox1.Items.Add(" Se Añadio al STOCK: " & cantidad.Text & " unidad/es de " & ing & " el total en este local son " & CDbl(stock) + CDbl(cantidad.Text) & " unidad/es ")
            Case "2"
                ListBox1.Items.Add(" Il a été ajouté au STOCK: " & cantidad.Text & " unités " & ing & " les unités totales dans cet emplacement sont " & CDbl(stock) + CDbl(cantidad.Text) & " unites ")
            Case "3"
                ListBox1.Items.Add("was added to the STOCK:" & cantidad.Text & "unit / s of" & ing & "total at this location are" & CDbl(stock) + CDbl(cantidad.Text) & "unit / s ")
            Case Else
                ListBox1.Items.Add(" Se Añadio al STOCK: " & cantidad.Text & " unidad/es de " & ing & " el total en este local son " & CDbl(stock) + CDbl(cantidad.Text) & " unidad/es ")

        End Select


        ' Both connections are released after the update, and dbCon2 is then reopened alone for
        ' the history insert.
        Form1.dbCon2.Close()
        Form1.dbCon3.Close()


        If Form1.dbCon2 IsNot Nothing Then
            Form1.dbCon2.Close()
        End If
        Form1.dbCon2.Open()

        Dim fecha, query As String
        ' Today's date with no time part, in yyyy-MM-dd form, the same form the calendar writes
        ' into F_caducidad.
        fecha = Format(Now.Date, "yyyy-MM-dd")

        ' The raw cantidad text is logged, so a negative adjustment is recorded as a negative
        ' increment, together with the location number from nlocal.
        query = "Insert into INCREMENTOS_DE_STOCK ( albaran, lote, fecha_caducidad, id_ingrediente,nombre_ingrediente, cantidad_incrementada_ingrediente, local,fecha) values (@albaran,@lote,@fecha_caducidad,@id_ingrediente,@nombre_ingrediente,@cantidad,@local,@fecha)"

        comando2 = New MySql.Data.MySqlClient.MySqlCommand

        comando2.CommandText = query
        comando2.CommandType = CommandType.Text
        comando2.Connection = Form1.dbCon2
        comando2.Parameters.AddWithValue("@albaran", albaran.Text)
        comando2.Parameters.AddWithValue("@lote", lote.Text)
        ' Either a yyyy-MM-dd date chosen in MC1 or an empty string when no expiry was picked.
        comando2.Parameters.AddWithValue("@fecha_caducidad", F_caducidad.Text)
        comando2.Parameters.AddWithValue("@id_ingrediente", id)
        comando2.Parameters.AddWithValue("@nombre_ingrediente", ing)
        comando2.Parameters.AddWithValue("@cantidad", cantidad.Text)
        comando2.Parameters.AddWithValue("@local", nlocal.Text)
        comando2.Parameters.AddWithValue("@fecha", fecha)

        comando2.ExecuteNonQuery()

        Form1.dbCon2.Close()

    End Sub
    ''' <summary>
    ''' Turns an article id into the ingredient id stored in id_ing. An empty id, or Nothing from an
    ''' unmatched barcode, exits without touching id_ing.
    ''' </summary>
    Sub cargar_Datos_art(id As String)
        If id = "" Then Exit Sub
        Dim estado_conexionBBDD As Boolean = True

        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If

        ' On a failed open the error is reported and id_ing keeps its prior value, which
        ' Button2_Click then treats as no ingredient.
        Try
        Form1.dbCon.Open()
        Catch ex As MySql.Data.MySqlClient.MySqlException
            MsgBox(ex.Message.ToString)
            Form1.gestion_de_error(ex.Message.ToString)
            estado_conexionBBDD = False
            Exit Sub
        End Try

        Dim comando As New MySql.Data.MySqlClient.MySqlCommand

        comando.Connection = Form1.dbCon
        comando.CommandText = "SELECT * FROM `ARTICULOS` WHERE `ID`=@id;"
        comando.Parameters.AddWithValue("@id", id)

        comando.CommandType = CommandType.Text
        Dim reader As IDataReader = comando.ExecuteReader()
        ' If no row matches, id_ing is unchanged; if several match, the last one read wins.
        While reader.Read()
            id_ing = reader.Item("ingrediente")
        End While
        reader = Nothing

        Form1.dbCon.Close()

    End Sub

    ''' <summary>
    ''' Reads a price embedded in a code. Mid is 1-based: it takes six characters from position 8,
    ''' joins the first three and the next two with a comma and drops the sixth. For "2123456012345"
    ''' that is "012345", then "012,34", which is 12.34 under a comma-decimal culture.
    ''' </summary>
    Function sacar_importe(cod As String)
        Dim c, k As String
        k = Mid(cod, 8, 6)
        c = Mid(k, 1, 3) & "," & Mid(k, 4, 2)
        Dim cant As Double = CDbl(c)

        Return cant

    End Function

    ''' <summary>
    ''' Returns the ARTICULOS id for a barcode, or "" if the connection fails to open. With no match
    ''' the string stays Nothing, and with several matches the last id read is returned.
    ''' </summary>
    Function BUSCAR_CODIGO_BARRAS(CODIGO As String)
        Dim codigo_res As String
        Dim estado_conexionBBDD As Boolean = True

        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If

        Try
        Form1.dbCon.Open()
        Catch ex As MySql.Data.MySqlClient.MySqlException
            MsgBox(ex.Message.ToString)
            estado_conexionBBDD = False
            Return ""
        End Try

        Dim comando As New MySql.Data.MySqlClient.MySqlCommand

        comando.Connection = Form1.dbCon
        comando.CommandText = "SELECT * FROM `ARTICULOS` WHERE codigo_de_barras = @codigo;"
        comando.Parameters.AddWithValue("@codigo", CODIGO)

        comando.CommandType = CommandType.Text
        Dim reader As IDataReader = comando.ExecuteReader()
        While reader.Read()
            codigo_res = reader.Item("id")
        End While
        Return codigo_res

    End Function
    ''' <summary>
    ''' Looks the code up in FAMILIAS by cod_barr_especial and returns the family id. As side
    ''' effects it fills descripcion_fam and GRUPO_fam from the last matching row.
    ''' </summary>
    Function BUSCAR_CODIGO_BARRAS_Especial(CODIGO As String)

        Dim codigo_res As String
        Dim estado_conexionBBDD As Boolean = True

        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If
        Form1.dbCon.Open()

        Try

        Catch ex As MySql.Data.MySqlClient.MySqlException
            MsgBox(ex.Message.ToString)
            estado_conexionBBDD = False
        End Try

        descripcion_fam = ""
        GRUPO_fam = ""
        Dim comando As New MySql.Data.MySqlClient.MySqlCommand

        comando.Connection = Form1.dbCon
        comando.CommandText = "SELECT * FROM `FAMILIAS` WHERE cod_barr_especial = @codigo;"
        comando.Parameters.AddWithValue("@codigo", CODIGO)

        comando.CommandType = CommandType.Text
        Dim reader As IDataReader = comando.ExecuteReader()
        While reader.Read()

            codigo_res = reader.Item("id")
            descripcion_fam = reader.Item("descripcion")
            GRUPO_fam = reader.Item("GRUPO")

        End While

        Return codigo_res

    End Function

    ''' <summary>
    ''' Same pattern against ARTICULOS by codigo_de_barras: returns the article id and puts the
    ''' article's description in descripcion_fam, while GRUPO_fam stays empty.
    ''' </summary>
    Function BUSCAR_CODIGO_BARRAS_Especial_Articulo(CODIGO As String)
        Dim codigo_res As String
        Dim estado_conexionBBDD As Boolean = True

        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If
        Form1.dbCon.Open()

        Try

        Catch ex As MySql.Data.MySqlClient.MySqlException
            MsgBox(ex.Message.ToString)
            estado_conexionBBDD = False
        End Try

        descripcion_fam = ""
        GRUPO_fam = ""
        Dim comando As New MySql.Data.MySqlClient.MySqlCommand

        comando.Connection = Form1.dbCon
        comando.CommandText = "SELECT * FROM `ARTICULOS` WHERE codigo_de_barras = @codigo;"
        comando.Parameters.AddWithValue("@codigo", CODIGO)

        comando.CommandType = CommandType.Text
        Dim reader As IDataReader = comando.ExecuteReader()
        While reader.Read()

            codigo_res = reader.Item("id")
            descripcion_fam = reader.Item("descripcion")


        End While

        Return codigo_res
    End Function
    Private Sub LECT_COD_BARRAS_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        ' Every time the form is activated, focus returns to the barcode box so scanner input goes
        ' there.
        TextBox1.Focus()

    End Sub

    Private Sub LECT_COD_BARRAS_Load(sender As Object, e As EventArgs) Handles Me.Load

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The form is hidden rather than closed, so its instance, including the ListBox1 log, is
        ' kept.
        Me.Hide()
    End Sub


    ''' <summary>
    ''' The digit keypad buttons append their digit to cantidad and return focus to TextBox1, so the
    ''' next scan still reaches the barcode box.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        cantidad.Text = cantidad.Text & "0"
        TextBox1.Focus()
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        cantidad.Text = cantidad.Text & "1"
        TextBox1.Focus()
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        cantidad.Text = cantidad.Text & "2"
        TextBox1.Focus()
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        cantidad.Text = cantidad.Text & "3"
        TextBox1.Focus()
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        cantidad.Text = cantidad.Text & "4"
        TextBox1.Focus()
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        cantidad.Text = cantidad.Text & "5"
        TextBox1.Focus()
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        cantidad.Text = cantidad.Text & "6"
        TextBox1.Focus()
    End Sub

    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        cantidad.Text = cantidad.Text & "7"
        TextBox1.Focus()
    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        cantidad.Text = cantidad.Text & "8"
        TextBox1.Focus()
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        cantidad.Text = cantidad.Text & "9"
        TextBox1.Focus()
    End Sub

    ''' <summary>
    ''' Clears only the quantity; the barcode and the other fields are kept.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        cantidad.Text = ""
        TextBox1.Focus()
    End Sub

    Private Sub TextBox1_Click(sender As Object, e As EventArgs) Handles TextBox1.Click
        ' A single click and a double click both pass TextBox1 and this form to entrdat.entdatos
        ' with 0.
        entrdat.entdatos(TextBox1, Me, 0)
    End Sub

    Private Sub TextBox1_DoubleClick(sender As Object, e As EventArgs) Handles TextBox1.DoubleClick
        entrdat.entdatos(TextBox1, Me, 0)
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Clears only the on-screen log; rows already written to the database stay as they are.
        ListBox1.Items.Clear()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' Appends the decimal comma. Unlike the digit buttons, focus stays where it is.
        cantidad.Text = cantidad.Text & ","

    End Sub

    ''' <summary>
    ''' Toggles the sign: "5" becomes "-5" and "-5" becomes "5". On an empty field it leaves "-",
    ''' which Button2_Click turns into -1.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        If cantidad.Text <> "" Then
            cantidad.Text = -CDbl(cantidad.Text)
        Else
            cantidad.Text = "-"
        End If

    End Sub
    Private Sub Label2_Click(sender As Object, e As EventArgs) Handles Label2.Click

    End Sub

    Private Sub TextBox4_Click(sender As Object, e As EventArgs) Handles F_caducidad.Click
        ' Clicking the expiry field shows the MC1 calendar, which MC1_LostFocus hides again.
        MC1.Visible = True

    End Sub

    Private Sub TextBox4_TextChanged(sender As Object, e As EventArgs) Handles F_caducidad.TextChanged

    End Sub

    Private Sub MC1_DateChanged(sender As Object, e As DateRangeEventArgs) Handles MC1.DateChanged
        ' DateChanged and DateSelected both write the first selected day, so browsing or picking a
        ' date fills the field in yyyy-MM-dd form.
        F_caducidad.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC1_DateSelected(sender As Object, e As DateRangeEventArgs) Handles MC1.DateSelected
        F_caducidad.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC1_LostFocus(sender As Object, e As EventArgs) Handles MC1.LostFocus
        MC1.Visible = False

    End Sub
End Class
