''' <summary>
''' Records incoming stock for an ingredient. The user finds an article by reference, description or
''' manufacturer, picks a row in the article grid or the ingredient grid, and types a quantity on an
''' on-screen keypad. Button2 then adds that quantity to the ingredient's stock for the current
''' location and logs the increment. Picking a row copies the article's fields into the headings,
''' pads the provider code to six characters and sets iding, which tells Button2 where the
''' ingredient ID comes from: "-" means the article's ingrediente column, and any other value is the
''' ingredient ID itself. sumar_STOCK rewrites one of the STOCK to STOCK9 columns, chosen by nlocal,
''' and inserts an INCREMENTOS_DE_STOCK row that uses the provider code without its leading zeros.
''' Database work goes through Form1's shared connections, each closed before it is reopened, and
''' Form1 fills the grids and looks up providers.
''' </summary>
Public Class añadir_estock_ref_desc
    ''' <summary>
    ''' Ingredient ID resolved for the current Button2 click, where "0" means none. cargar_Datos_art
    ''' overwrites it only when the article row is found. Button2 resets it to "0" at the end of
    ''' every click, so a failed lookup cannot reuse an earlier ingredient.
    ''' </summary>
    Dim id_ing As String = "0"
    ''' <summary>
    ''' Set by the two special barcode lookups below. BUSCAR_CODIGO_BARRAS_Especial fills both from
    ''' a FAMILIAS row, and BUSCAR_CODIGO_BARRAS_Especial_Articulo fills only the description.
    ''' </summary>
    Dim descripcion_fam As String
    Dim GRUPO_fam As String


    ''' <summary>
    ''' Adds the keypad quantity to the chosen ingredient's stock, may queue labels, then resets the
    ''' entry fields and refreshes both grids. The quantity defaults come first because sumar_STOCK
    ''' and the label loop both read cantidad.Text. The reset comes last because it erases the
    ''' albaran, lote, F_caducidad and quantity values that sumar_STOCK inserts.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Label4.Visible = False
        ' An empty quantity counts as one unit and a lone minus from Button7 as minus one, so CDbl
        ' and Int below never receive those texts.
        If cantidad.Text = "" Then
            cantidad.Text = "1"
        End If
        If cantidad.Text = "-" Then
            cantidad.Text = "-1"
        End If
        ' iding is "-" after an article-grid click or a reset, and the ingredient then comes from
        ' the article's ingrediente column. After an ingredient-grid pick it holds that row's
        ' column 0, which is used as is.
        If iding.Text = "-" Then
            cargar_Datos_art(ID.Text)
        Else
            id_ing = iding.Text
        End If
        ' An empty ingredient value is treated like "0".
        If id_ing = "" Then
            id_ing = "0"
        End If
        If id_ing = "0" Then
            ' Label4 is the only feedback when no ingredient was resolved, and nothing is written
            ' to the database in that case.
            Label4.Visible = True
        Else
            sumar_STOCK(id_ing)
        End If
        ' Label queueing depends only on this setting and the quantity, not on whether sumar_STOCK
        ' ran. Int floors the quantity. A quantity of 3 queues three copies of ID.Text, and 2,5
        ' queues two where a comma is the decimal separator. Zero and negative quantities queue
        ' none.
        If My.Settings.insertar_etiquetas_lista_a_Stock = "1" Then
            If Int(cantidad.Text) > 0 Then
                Dim cantidadE As Integer = Int(cantidad.Text)
                For i As Integer = 1 To cantidadE
                    Form1.añadir_a_lista_impresion(ID.Text)
                Next
            Else
                'no hacemos nada
            End If
        End If
        ' Clearing TextBox1 raises its TextChanged only when it held a reference search. That
        ' handler empties the article grid, and the refresh at the end then runs with the
        ' description, which the reference search had emptied.
        TextBox1.Text = ""
        ' With CheckBox1 ticked, the albaran text survives the reset and is reused by the next
        ' entry.
        If CheckBox1.Checked = False Then

            albaran.Text = ""
        End If
        ' Returns the entry to its starting state: id_ing back to "0", ID.Text to the literal ID
        ' and iding to "-". Button2 is disabled below and stays so until a grid pick enables it
        ' again.
        F_caducidad.Text = ""
        lote.Text = ""
        cantidad.Text = ""
        id_ing = "0"
        ID.Text = "ID"
        iding.Text = "-"

        ' Restores the heading texts that a grid pick had replaced with article data. idioma "1"
        ' and any unknown value both use the Spanish headings.
        Select Case My.Settings.idioma
            Case "1"
                articulo.Text = "Articulo"
                referencia.Text = "Referencia"
                fabricante.Text = "Fabricante"
            Case "2"
                articulo.Text = "Produit"
                referencia.Text = "Référence"
                fabricante.Text = "Fabricant"
            Case "3"
                articulo.Text = "Item"
                referencia.Text = "Reference"
                fabricante.Text = "Manufacturer"
            Case Else
                articulo.Text = "Articulo"
                referencia.Text = "Referencia"
                fabricante.Text = "Fabricante"
        End Select

        Button2.Enabled = False
        Form1.showgridbus_art_STOCK_Aña_desc(TextBox2.Text)
        Form1.showgridbus_ing_STOCK_Aña_desc(TextBox2.Text)
    End Sub
    ''' <summary>
    ''' Reads the ingredient's stock for the location in nlocal, writes back stock plus quantity,
    ''' logs a line in ListBox1 and inserts an INCREMENTOS_DE_STOCK row. Example: nlocal 3, STOCK3 =
    ''' 10 and cantidad 5 set STOCK3 to 15 and log 15 as the new total. The read uses dbCon3 and the
    ''' writes use dbCon2. Only MySqlException is caught; its message is shown and passed to
    ''' Form1.gestion_de_error.
    ''' </summary>
    Sub sumar_STOCK(id As String)
        Dim cant As String
        Dim descripcion As String
        Dim querys As String
        ' Each connection is closed before Open so the method starts from a closed state, whatever
        ' an earlier handler left. Closing an already closed connection does nothing.
        If Not Form1.dbCon3 Is Nothing Then
            Form1.dbCon3.Close()
        End If
        Form1.dbCon3.Open()

        If Not Form1.dbCon2 Is Nothing Then
            Form1.dbCon2.Close()
        End If
        Form1.dbCon2.Open()
        Try
            Dim cmd As New MySql.Data.MySqlClient.MySqlCommand
            Dim cmd2 As New MySql.Data.MySqlClient.MySqlCommand
            cmd.Connection = Form1.dbCon3
            cmd.CommandText = "SELECT * FROM INGREDIENTES where id = @id;"
            cmd.Parameters.AddWithValue("@id", id)
            cmd.CommandType = CommandType.Text
            ' The reader stays open on dbCon3 until the selected case has taken the stock value
            ' and descripcion from it. Each case closes it.
            Dim dr As IDataReader = cmd.ExecuteReader()
            Dim sauth_token As String
            sauth_token = nlocal.Text

            ' nlocal.Text picks the stock column: "1" is STOCK, and "2" to "9" are STOCK2 to
            ' STOCK9. Each loop keeps the values of the last row read.
            Select Case sauth_token
                Case "1"

                    While dr.Read
                        cant = dr("STOCK")

                        ' An empty stock value becomes "0" so the CDbl sum below can parse it.
                        If cant = "" Then
                            cant = "0"
                        End If
                        descripcion = dr("descripcion")
                    End While
                    dr.Close()
                    ' The UPDATE is only prepared inside the case. It runs on dbCon2 after the
                    ' reader has been closed.
                    querys = "uPDAte INGREDIENTES set STOCK = @stock where id = @id;"
                Case "2"
                    While dr.Read
                        cant = dr("STOCK2")
                        If cant = "" Then
                            cant = "0"
                        End If
                        descripcion = dr("descripcion")
                    End While
                    dr.Close()

                    querys = "uPDAte INGREDIENTES set STOCK2 = @stock where id = @id;"
                Case "3"
                    While dr.Read
                        cant = dr("STOCK3")
                        If cant = "" Then
                            cant = "0"
                        End If
                        descripcion = dr("descripcion")
                    End While
                    dr.Close()

                    querys = "uPDAte INGREDIENTES set STOCK3 = @stock where id = @id;"
                Case "4"
                    While dr.Read
                        cant = dr("STOCK4")
                        If cant = "" Then
                            cant = "0"
                        End If
                        descripcion = dr("descripcion")
                    End While
                    dr.Close()

                    querys = "uPDAte INGREDIENTES set STOCK4 = @stock where id = @id;"
                Case "5"
                    While dr.Read
                        cant = dr("STOCK5")
                        If cant = "" Then
                            cant = "0"
                        End If
                        descripcion = dr("descripcion")
                    End While
                    dr.Close()

                    querys = "uPDAte INGREDIENTES set STOCK5 = @stock where id = @id;"
                Case "6"
                    While dr.Read
                        cant = dr("STOCK6")
                        If cant = "" Then
                            cant = "0"
                        End If
                        descripcion = dr("descripcion")
                    End While
                    dr.Close()

                    querys = "uPDAte INGREDIENTES set STOCK6 = @stock where id = @id;"
                Case "7"
                    While dr.Read
                        cant = dr("STOCK7")
                        If cant = "" Then
                            cant = "0"
                        End If
                        descripcion = dr("descripcion")
                    End While
                    dr.Close()

                    querys = "uPDAte INGREDIENTES set STOCK7 = @stock where id = @id;"
                Case "8"
                    While dr.Read
                        cant = dr("STOCK8")
                        If cant = "" Then
                            cant = "0"
                        End If
                        descripcion = dr("descripcion")
                    End While
                    dr.Close()

                    querys = "uPDAte INGREDIENTES set STOCK8 = @stock where id = @id;"
                Case "9"
                    While dr.Read
                        cant = dr("STOCK9")
                        If cant = "" Then
                            cant = "0"
                        End If
                        descripcion = dr("descripcion")
                    End While
                    dr.Close()

                    querys = "uPDAte INGREDIENTES set STOCK9 = @stock where id = @id;"
            End Select
            cmd2 = New MySql.Data.MySqlClient.MySqlCommand
            cmd2.CommandText = querys
            ' The new stock is computed as a Double from the stored text plus the keypad text,
            ' then sent as text. A negative quantity lowers the stock, for example 10 and -3 give
            ' 7.
            cmd2.Parameters.AddWithValue("@stock", CStr(CDbl(cant) + CDbl(cantidad.Text)))
            cmd2.Parameters.AddWithValue("@id", id)
            cmd2.CommandType = CommandType.Text
            cmd2.Connection = Form1.dbCon2
            cmd2.ExecuteNonQuery()

            ' The log line recomputes the same total that was just written, in the language chosen
            ' by idioma.
            Select Case My.Settings.idioma
                Case "1"
                    ListBox1.Items.Add(" Se Añadio al STOCK: " & cantidad.Text & " unidad/es de " & descripcion & " el total en este local son " & CDbl(cant) + CDbl(cantidad.Text) & " unidad/es ")
                Case "2"
                    ListBox1.Items.Add(" Il a été ajouté au STOCK: " & cantidad.Text & " unités " & descripcion & " les unités totales dans cet emplacement sont " & CDbl(cant) + CDbl(cantidad.Text) & " unites ")
                Case "3"
                    ListBox1.Items.Add("was added to the STOCK:" & cantidad.Text & "unit / s of " & descripcion & " total at this location are " & CDbl(cant) + CDbl(cantidad.Text) & " unit / s ")
                Case Else
                    ListBox1.Items.Add(" Se Añadio al STOCK: " & cantidad.Text & " unidad/es de " & descripcion & " el total en este local son " & CDbl(cant) + CDbl(cantidad.Text) & " unidad/es ")
            End Select


            ' Both connections are closed after the update, and dbCon2 alone is reopened for the
            ' insert.
            Form1.dbCon2.Close()
            Form1.dbCon3.Close()
            If Not Form1.dbCon2 Is Nothing Then
                Form1.dbCon2.Close()
            End If
            Form1.dbCon2.Open()

            ' The increment is dated today as yyyy-MM-dd, the same format the calendar writes into
            ' F_caducidad.
            Dim fecha_actual As String = Format(Now.Date, "yyyy-MM-dd")
            Dim id_proveed As String = id_proveedor.Text
            ' Strips up to five of the leading zeros that the grid handlers padded onto the
            ' provider code. Example: 000042 becomes 00042, 0042, 042 and then 42, stopping at the
            ' 4, while 000000 ends as 0. An empty code stays empty. After the first step the
            ' checks compare a character with the number 0, so a character that can't convert to a
            ' number throws, and the catch stores "0".
            If Mid(id_proveed, 1, 1) = "0" Then
                Try
                    id_proveed = Mid(id_proveed, 2, 5)
                    If Mid(id_proveed, 1, 1) = 0 Then
                        id_proveed = Mid(id_proveed, 2, 4)
                        If Mid(id_proveed, 1, 1) = 0 Then
                            id_proveed = Mid(id_proveed, 2, 3)
                            If Mid(id_proveed, 1, 1) = 0 Then
                                id_proveed = Mid(id_proveed, 2, 2)
                                Try
                                    If Mid(id_proveed, 1, 1) = 0 Then
                                        id_proveed = Mid(id_proveed, 2, 1)
                                        If Mid(id_proveed, 1, 1) = 0 Then
                                            id_proveed = "0"
                                        End If
                                    End If
                                Catch
                                    id_proveed = "0"
                                End Try
                            End If
                        Else

                        End If
                    Else

                    End If

                Catch
                    id_proveed = "0"
                End Try
            Else

            End If

            ' Records the typed quantity, not the new total, together with the location, albaran,
            ' lote, the F_caducidad text and vet.Text.
            querys = "Insert into INCREMENTOS_DE_STOCK (id_proveedor, albaran, lote, fecha_caducidad, id_ingrediente,nombre_ingrediente, cantidad_incrementada_ingrediente, local,fecha,veterinaria) values (@id_proveedor, @albaran, @lote, @fecha_caducidad, @id_ingrediente, @nombre_ingrediente, @cantidad, @local, @fecha, @veterinaria)"

            cmd2 = New MySql.Data.MySqlClient.MySqlCommand
            cmd2.CommandText = querys
            cmd2.Parameters.AddWithValue("@id_proveedor", id_proveed)
            cmd2.Parameters.AddWithValue("@albaran", albaran.Text)
            cmd2.Parameters.AddWithValue("@lote", lote.Text)
            cmd2.Parameters.AddWithValue("@fecha_caducidad", F_caducidad.Text)
            cmd2.Parameters.AddWithValue("@id_ingrediente", id)
            ' descripcion is Nothing when no ingredient row was read, and an empty name is stored
            ' in its place.
            cmd2.Parameters.AddWithValue("@nombre_ingrediente", If(descripcion, ""))
            cmd2.Parameters.AddWithValue("@cantidad", cantidad.Text)
            cmd2.Parameters.AddWithValue("@local", nlocal.Text)
            cmd2.Parameters.AddWithValue("@fecha", fecha_actual)
            cmd2.Parameters.AddWithValue("@veterinaria", vet.Text)
            cmd2.CommandType = CommandType.Text
            cmd2.Connection = Form1.dbCon2
            cmd2.ExecuteNonQuery()

        Catch ex As MySql.Data.MySqlClient.MySqlException
            MsgBox(ex.Message.ToString)
            Form1.gestion_de_error(ex.Message.ToString)
        End Try
        ' Runs whether or not a MySqlException was caught, so dbCon2 ends closed.
        Form1.dbCon2.Close()
    End Sub
    ''' <summary>
    ''' Looks up the article ID in ARTICULOS and copies its ingrediente column into id_ing for
    ''' Button2. An empty ID returns at once, and an ID with no matching row leaves id_ing
    ''' unchanged. In both cases id_ing keeps "0" after a reset.
    ''' </summary>
    Sub cargar_Datos_art(ByVal id As String)
        If id = "" Then
            Exit Sub
        End If

        Dim flagEsCorrecto As Boolean = True
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Form1.dbCon.Open()

        Try

        Catch ex As MySql.Data.MySqlClient.MySqlException
            MsgBox(ex.Message.ToString)
            Form1.gestion_de_error(ex.Message.ToString)
            flagEsCorrecto = False
        End Try
        Dim cmd As New MySql.Data.MySqlClient.MySqlCommand
        cmd.Connection = Form1.dbCon
        cmd.CommandText = "SELECT * FROM `ARTICULOS` WHERE `ID`=@id;"
        cmd.Parameters.AddWithValue("@id", id)
        cmd.CommandType = CommandType.Text
        Dim dr As IDataReader = cmd.ExecuteReader()
        While dr.Read

            id_ing = dr("ingrediente")
        End While
        dr = Nothing

        Form1.dbCon.Close()

    End Sub
    ''' <summary>
    ''' Builds an amount from characters 8 to 12 of cod. The first three form the integer part and
    ''' the next two the decimals, joined with a comma, and the sixth character taken is dropped.
    ''' Example: 2000001001505 gives 001505, then 001,50, then 1.5 where a comma is the decimal
    ''' separator, since the text-to-Double conversion follows the current culture.
    ''' </summary>
    Public Function sacar_importe(ByVal cod As String)
        Dim dato As String
        Dim dato2 As String
        Dim precio As Double
        dato = Mid(cod, 8, 6)
        dato2 = Mid(dato, 1, 3) & "," & Mid(dato, 4, 2)
        precio = dato2
        Return precio
    End Function
    ''' <summary>
    ''' Returns the id of the ARTICULOS row whose codigo_de_barras equals CODIGO. If several rows
    ''' match it returns the last one, and if none does it returns Nothing.
    ''' </summary>
    Public Function BUSCAR_CODIGO_BARRAS(ByVal CODIGO As String)
        Dim ID As String
        Dim flagEsCorrecto As Boolean = True
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Form1.dbCon.Open()

        Try

        Catch ex As MySql.Data.MySqlClient.MySqlException
            MsgBox(ex.Message.ToString)
            flagEsCorrecto = False
        End Try
        Dim cmd As New MySql.Data.MySqlClient.MySqlCommand
        cmd.Connection = Form1.dbCon
        cmd.CommandText = "SELECT * FROM `ARTICULOS` WHERE codigo_de_barras = @codigo;"
        cmd.Parameters.AddWithValue("@codigo", CODIGO)
        cmd.CommandType = CommandType.Text
        Dim dr As IDataReader = cmd.ExecuteReader()
        While dr.Read

            ID = dr("id")
        End While
        Return ID
    End Function
    ''' <summary>
    ''' Runs the same kind of lookup against FAMILIAS by cod_barr_especial and also copies the row's
    ''' description and GRUPO into the class fields. Both fields are emptied first, so a miss leaves
    ''' them empty rather than holding an earlier result.
    ''' </summary>
    Public Function BUSCAR_CODIGO_BARRAS_Especial(ByVal CODIGO As String)
        Dim ID As String
        Dim flagEsCorrecto As Boolean = True
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Form1.dbCon.Open()

        Try

        Catch ex As MySql.Data.MySqlClient.MySqlException
            MsgBox(ex.Message.ToString)
            flagEsCorrecto = False
        End Try
        descripcion_fam = ""
        GRUPO_fam = ""
        Dim cmd As New MySql.Data.MySqlClient.MySqlCommand
        cmd.Connection = Form1.dbCon
        cmd.CommandText = "SELECT * FROM `FAMILIAS` WHERE cod_barr_especial = @codigo;"
        cmd.Parameters.AddWithValue("@codigo", CODIGO)
        cmd.CommandType = CommandType.Text
        Dim dr As IDataReader = cmd.ExecuteReader()
        While dr.Read

            ID = dr("id")
            descripcion_fam = dr("descripcion")
            GRUPO_fam = dr("GRUPO")
        End While
        Return ID
    End Function
    ''' <summary>
    ''' Looks up ARTICULOS by codigo_de_barras like BUSCAR_CODIGO_BARRAS and also stores the article
    ''' description in descripcion_fam. GRUPO_fam is emptied and stays empty.
    ''' </summary>
    Public Function BUSCAR_CODIGO_BARRAS_Especial_Articulo(ByVal CODIGO As String)
        Dim ID As String
        Dim flagEsCorrecto As Boolean = True
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Form1.dbCon.Open()

        Try

        Catch ex As MySql.Data.MySqlClient.MySqlException
            MsgBox(ex.Message.ToString)
            flagEsCorrecto = False
        End Try
        descripcion_fam = ""
        GRUPO_fam = ""
        Dim cmd As New MySql.Data.MySqlClient.MySqlCommand
        cmd.Connection = Form1.dbCon
        cmd.CommandText = "SELECT * FROM `ARTICULOS` WHERE codigo_de_barras = @codigo;"
        cmd.Parameters.AddWithValue("@codigo", CODIGO)
        cmd.CommandType = CommandType.Text
        Dim dr As IDataReader = cmd.ExecuteReader()
        While dr.Read

            ID = dr("id")
            descripcion_fam = dr("descripcion")
        End While
        Return ID
    End Function

    ''' <summary>
    ''' Each time the form becomes active, focus goes to TextBox1, so typed input lands in the
    ''' reference search.
    ''' </summary>
    Private Sub LECT_COD_BARRAS_Activated(sender As Object, e As EventArgs) Handles Me.Activated
        TextBox1.Focus()
    End Sub

    Private Sub LECT_COD_BARRAS_Load(sender As Object, e As EventArgs) Handles MyBase.Load


    End Sub


    ''' <summary>
    ''' Resets vet and hides the form instead of closing it, so the instance and its other field
    ''' values remain for the next time it is shown.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        vet.Text = "0"
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Each keypad digit is appended to the quantity text, and focus returns to TextBox1 for the
    ''' next keyboard input.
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
    ''' Clears the quantity, which Button2 then reads as one unit.
    ''' </summary>
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        cantidad.Text = ""
        TextBox1.Focus()
    End Sub


    Private Sub TextBox1_Click(sender As Object, e As EventArgs) Handles TextBox1.Click

    End Sub

    Private Sub TextBox1_DoubleClick(sender As Object, e As EventArgs) Handles TextBox1.DoubleClick

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ListBox1.Items.Clear()
    End Sub


    ''' <summary>
    ''' Appends a comma as the decimal mark, which CDbl and Int later parse according to the current
    ''' culture. Unlike the digit keys, it does not move focus back to TextBox1.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        cantidad.Text = cantidad.Text & ","
    End Sub

    ''' <summary>
    ''' Sign key. A lone minus is cleared, and a number is negated through a numeric conversion, so
    ''' 12 becomes -12 and -12 becomes 12. An empty quantity becomes a lone minus, which Button2
    ''' reads as -1.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        If cantidad.Text = "-" Then
            cantidad.Text = ""
        ElseIf cantidad.Text <> "" Then
            cantidad.Text = -cantidad.Text
        Else
            cantidad.Text = "-"
        End If
    End Sub

    Private Sub TextBox1_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TextBox1.Validating

    End Sub

    ''' <summary>
    ''' The three search boxes exclude each other: typing in one empties the other two. Clearing a
    ''' box raises its TextChanged only if it held text; a cleared box leaves the other boxes alone.
    ''' A description search fills both grids; reference and manufacturer searches fill only
    ''' the article grid.
    ''' </summary>
    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles TextBox2.TextChanged
        If TextBox2.Text <> "" Then
            TextBox1.Text = ""
            TextBox3.Text = ""
            Form1.showgridbus_art_STOCK_Aña_desc(TextBox2.Text)
            Form1.showgridbus_ing_STOCK_Aña_desc(TextBox2.Text)
        Else
            DataGrid1.DataSource = Nothing
            DataGridView1.DataSource = Nothing
        End If
    End Sub

    Private Sub TextBox2_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TextBox2.Validating

    End Sub

    Private Sub TextBox3_TextChanged(sender As Object, e As EventArgs) Handles TextBox3.TextChanged
        If TextBox3.Text <> "" Then
            TextBox2.Text = ""
            TextBox1.Text = ""
            Form1.showgridbus_art_STOCK_Aña_fabri(TextBox3.Text)
        Else
            DataGrid1.DataSource = Nothing
        End If
    End Sub


    Private Sub DataGrid1_CausesValidationChanged(sender As Object, e As EventArgs) Handles DataGrid1.CausesValidationChanged

    End Sub

    ''' <summary>
    ''' Column 0 of the article grid holds the article ID and column 2 the value passed to the
    ''' ingredient search. Row index -1 is the header row. Like the content-click handler, this
    ''' one resets vet and iding for the chosen article.
    ''' </summary>
    Private Sub DataGrid1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid1.CellClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        ' A row whose cell 0 is empty leaves the form unchanged.
        Dim idCelda As Object = DataGrid1.Rows(e.RowIndex).Cells(0).Value
        If idCelda.ToString = "" Then
            Exit Sub
        End If
        Dim devolutionID As Object = DataGrid1.Rows(e.RowIndex).Cells(0).Value

        Dim flagEsCorrecto As Boolean = True
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Form1.dbCon.Open()

        Try

        Catch ex As MySql.Data.MySqlClient.MySqlException
            MsgBox(ex.Message.ToString)
            Form1.gestion_de_error(ex.Message.ToString)
            flagEsCorrecto = False
        End Try
        Dim cmd As New MySql.Data.MySqlClient.MySqlCommand
        cmd.Connection = Form1.dbCon
        cmd.CommandText = "SELECT * FROM `ARTICULOS` WHERE `ID`=@id;"
        ' Str turns the cell value into text, with a leading space for a non-negative number.
        cmd.Parameters.AddWithValue("@id", Str(devolutionID))
        cmd.CommandType = CommandType.Text
        ' vet and iding are reset before the read. vet keeps "0" if the veterinaria value can't be
        ' assigned, and iding "-" tells Button2 to use the article's ingrediente column.
        vet.Text = "0"
        iding.Text = "-"
        Dim dr As IDataReader = cmd.ExecuteReader()
        While dr.Read
            ID.Text = dr("id")
            articulo.Text = dr("DESCRIPCION")
            referencia.Text = dr("codigo")
            fabricante.Text = dr("fabricante")
            Button2.Enabled = True
            ' Each optional column is read in its own Try. A value that can't be assigned to Text
            ' leaves that field as it was, without stopping the load.
            Try
                vet.Text = dr("veterinaria")
            Catch

            End Try
            Try
                id_proveedor.Text = dr("proveedor")
            Catch

            End Try
        End While
        ' Pads the provider code to six characters with leading zeros, for example 42 becomes
        ' 000042. Each assignment raises id_proveedor_TextChanged. Shorter values show the
        ' provider placeholder, and the six-character value triggers the provider lookup.
        Do While Len(id_proveedor.Text) < 6
            id_proveedor.Text = "0" & id_proveedor.Text
        Loop

        Form1.dbCon.Close()
        Form1.showgridbus_ing_STOCK_Aña_desc(DataGrid1.Rows(e.RowIndex).Cells(2).Value)
    End Sub

    ''' <summary>
    ''' A click on cell content also raises CellClick, so this handler repeats the same load for the
    ''' same row. Here vet is reset inside the Try and iding is reset after the read.
    ''' </summary>
    Private Sub DataGrid1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid1.CellContentClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        Dim idCelda As Object = DataGrid1.Rows(e.RowIndex).Cells(0).Value
        If idCelda.ToString = "" Then
            Exit Sub
        End If

        Dim devolutionID As Object = DataGrid1.Rows(e.RowIndex).Cells(0).Value

        Dim flagEsCorrecto As Boolean = True
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Form1.dbCon.Open()

        Try
            vet.Text = "0"
        Catch ex As MySql.Data.MySqlClient.MySqlException
            MsgBox(ex.Message.ToString)
            Form1.gestion_de_error(ex.Message.ToString)
            flagEsCorrecto = False
        End Try
        Dim cmd As New MySql.Data.MySqlClient.MySqlCommand
        cmd.Connection = Form1.dbCon
        cmd.CommandText = "SELECT * FROM `ARTICULOS` WHERE `ID`=@id;"
        cmd.Parameters.AddWithValue("@id", Str(devolutionID))
        cmd.CommandType = CommandType.Text
        Dim dr As IDataReader = cmd.ExecuteReader()
        While dr.Read
            ID.Text = dr("id")
            articulo.Text = dr("DESCRIPCION")
            referencia.Text = dr("codigo")
            fabricante.Text = dr("fabricante")
            Try
                vet.Text = dr("veterinaria")

            Catch

            End Try
            Try
                id_proveedor.Text = dr("proveedor")
            Catch

            End Try
            Button2.Enabled = True
        End While
        Do While Len(id_proveedor.Text) < 6
            id_proveedor.Text = "0" & id_proveedor.Text
        Loop
        iding.Text = "-"
        Form1.dbCon.Close()
        Form1.showgridbus_ing_STOCK_Aña_desc(DataGrid1.Rows(e.RowIndex).Cells(2).Value)
    End Sub
    ''' <summary>
    ''' Loads the article's description, reference and manufacturer into the headings and enables
    ''' Button2 when the row exists. Unlike the grid handlers, it leaves vet, iding, id_proveedor
    ''' and the ingredient grid as they are.
    ''' </summary>
    Public Sub carga_Datos_Art(ByVal el_id As String)


        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Form1.dbCon.Open()

        Try

        Catch ex As MySql.Data.MySqlClient.MySqlException
            MsgBox(ex.Message.ToString)
            Form1.gestion_de_error(ex.Message.ToString)

        End Try
        Dim cmd As New MySql.Data.MySqlClient.MySqlCommand
        cmd.Connection = Form1.dbCon
        cmd.CommandText = "SELECT * FROM `ARTICULOS` WHERE `ID`=@id;"
        cmd.Parameters.AddWithValue("@id", el_id)
        cmd.CommandType = CommandType.Text
        Dim dr As IDataReader = cmd.ExecuteReader()
        While dr.Read
            ID.Text = dr("id")
            articulo.Text = dr("DESCRIPCION")
            referencia.Text = dr("codigo")
            fabricante.Text = dr("fabricante")
            Button2.Enabled = True
        End While
        Form1.dbCon.Close()
    End Sub
    ''' <summary>
    ''' Setting TextBox2 runs its TextChanged. A non-empty description therefore clears the other
    ''' search boxes and fills both grids.
    ''' </summary>
    Public Sub carga_Datos_Art_des(ByVal desc_Art As String)

        TextBox2.Text = desc_Art
    End Sub
    ''' <summary>
    ''' Double-click variant of the article load. It neither touches vet and iding nor reads
    ''' veterinaria, because the first click of a double-click has already raised CellClick, which
    ''' reset them.
    ''' </summary>
    Private Sub DataGrid1_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid1.CellContentDoubleClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        Dim idCelda As Object = DataGrid1.Rows(e.RowIndex).Cells(0).Value
        If idCelda.ToString = "" Then
            Exit Sub
        End If

        Dim devolutionID As Object = DataGrid1.Rows(e.RowIndex).Cells(0).Value

        Dim flagEsCorrecto As Boolean = True
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Form1.dbCon.Open()

        Try

        Catch ex As MySql.Data.MySqlClient.MySqlException
            MsgBox(ex.Message.ToString)
            Form1.gestion_de_error(ex.Message.ToString)
            flagEsCorrecto = False
        End Try
        Dim cmd As New MySql.Data.MySqlClient.MySqlCommand
        cmd.Connection = Form1.dbCon
        cmd.CommandText = "SELECT * FROM `ARTICULOS` WHERE `ID`=@id;"
        cmd.Parameters.AddWithValue("@id", Str(devolutionID))
        cmd.CommandType = CommandType.Text
        Dim dr As IDataReader = cmd.ExecuteReader()
        While dr.Read
            ID.Text = dr("id")
            articulo.Text = dr("DESCRIPCION")
            referencia.Text = dr("codigo")
            fabricante.Text = dr("fabricante")
            Button2.Enabled = True
            Try
                id_proveedor.Text = dr("proveedor")
            Catch

            End Try
        End While
        Do While Len(id_proveedor.Text) < 6
            id_proveedor.Text = "0" & id_proveedor.Text
        Loop

        Form1.dbCon.Close()
        Form1.showgridbus_ing_STOCK_Aña_desc(DataGrid1.Rows(e.RowIndex).Cells(2).Value)
    End Sub

    ''' <summary>
    ''' Same load as CellContentDoubleClick, for a double-click anywhere in the cell.
    ''' </summary>
    Private Sub DataGrid1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid1.CellDoubleClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        Dim idCelda As Object = DataGrid1.Rows(e.RowIndex).Cells(0).Value
        If idCelda.ToString = "" Then
            Exit Sub
        End If

        Dim devolutionID As Object = DataGrid1.Rows(e.RowIndex).Cells(0).Value

        Dim flagEsCorrecto As Boolean = True
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Form1.dbCon.Open()

        Try

        Catch ex As MySql.Data.MySqlClient.MySqlException
            MsgBox(ex.Message.ToString)
            Form1.gestion_de_error(ex.Message.ToString)
            flagEsCorrecto = False
        End Try
        Dim cmd As New MySql.Data.MySqlClient.MySqlCommand
        cmd.Connection = Form1.dbCon
        cmd.CommandText = "SELECT * FROM `ARTICULOS` WHERE `ID`=@id;"
        cmd.Parameters.AddWithValue("@id", Str(devolutionID))
        cmd.CommandType = CommandType.Text
        Dim dr As IDataReader = cmd.ExecuteReader()
        While dr.Read
            ID.Text = dr("id")
            articulo.Text = dr("DESCRIPCION")
            referencia.Text = dr("codigo")
            fabricante.Text = dr("fabricante")
            Button2.Enabled = True
            Try
                id_proveedor.Text = dr("proveedor")
            Catch

            End Try
        End While
        Do While Len(id_proveedor.Text) < 6
            id_proveedor.Text = "0" & id_proveedor.Text
        Loop
        Form1.dbCon.Close()
        Form1.showgridbus_ing_STOCK_Aña_desc(DataGrid1.Rows(e.RowIndex).Cells(2).Value)
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles TextBox1.TextChanged
        If TextBox1.Text <> "" Then
            TextBox2.Text = ""
            TextBox3.Text = ""
            Form1.showgridbus_art_STOCK_Aña_ref(TextBox1.Text)
        Else
            DataGrid1.DataSource = Nothing
        End If
    End Sub



    ''' <summary>
    ''' Clicking the F_caducidad field shows the calendar, and the calendar hides itself again when
    ''' it loses focus.
    ''' </summary>
    Private Sub TextBox4_Click(sender As Object, e As EventArgs) Handles F_caducidad.Click
        calendario.Visible = True
    End Sub

    Private Sub TextBox4_TextChanged(sender As Object, e As EventArgs) Handles F_caducidad.TextChanged

    End Sub

    ''' <summary>
    ''' Both the change and the select events write the start of the range as yyyy-MM-dd, so
    ''' F_caducidad follows the calendar as the date moves.
    ''' </summary>
    Private Sub MC1_DateChanged(sender As Object, e As DateRangeEventArgs) Handles calendario.DateChanged

        F_caducidad.Text = e.Start.ToString("yyyy-MM-dd")

    End Sub

    Private Sub MC1_DateSelected(sender As Object, e As DateRangeEventArgs) Handles calendario.DateSelected

        F_caducidad.Text = e.Start.ToString("yyyy-MM-dd")

    End Sub

    Private Sub MC1_LostFocus(sender As Object, e As EventArgs) Handles calendario.LostFocus
        calendario.Visible = False
    End Sub

    Private Sub Label16_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub Label16_TextChanged(sender As Object, e As EventArgs)
        If Len(id_proveedor.Text) = 6 And id_proveedor.Text <> "000000" Then
            Dim id_proveed As String = id_proveedor.Text
            If Mid(id_proveed, 1, 1) = 0 Then
                id_proveed = Mid(id_proveed, 2, 5)
                If Mid(id_proveed, 1, 1) = 0 Then
                    id_proveed = Mid(id_proveed, 2, 4)
                    If Mid(id_proveed, 1, 1) = 0 Then
                        id_proveed = Mid(id_proveed, 2, 3)
                        If Mid(id_proveed, 1, 1) = 0 Then
                            id_proveed = Mid(id_proveed, 2, 2)
                            If Mid(id_proveed, 1, 1) = 0 Then
                                id_proveed = Mid(id_proveed, 2, 1)
                                If Mid(id_proveed, 1, 1) = 0 Then
                                    Select Case My.Settings.idioma
                                        Case "1"
                                            MsgBox("Introduzca un codigo de Proveedor valido")
                                        Case "2"
                                            MsgBox("Entrez un code de Fournisseur valide")
                                        Case "3"
                                            MsgBox("Enter a valid Provider Code")
                                        Case Else
                                            MsgBox("Introduzca un codigo de Proveedor valido")
                                    End Select
                                    Exit Sub
                                End If
                            End If
                        End If
                    End If
                End If
            Else

            End If

            Form1.busqu_provee_mod_a_STOCK_desc(id_proveed)
        Else
            Select Case My.Settings.idioma
                Case "1"
                    desc_proveedor.Text = "Sin Proveedor"
                Case "2"
                    desc_proveedor.Text = "Sélectionnez Fournisseur"
                Case "3"
                    desc_proveedor.Text = "Select Provider"
                Case Else
                    desc_proveedor.Text = "Sin Proveedor"
            End Select

        End If
    End Sub

    ''' <summary>
    ''' Choosing a provider name asks Form1 to look it up by name. Choosing the localized
    ''' placeholder sets the code to 000000, which id_proveedor_TextChanged turns back into the
    ''' placeholder without a lookup. Any exception raised here is swallowed.
    ''' </summary>
    Private Sub desc_proveedor_SelectedIndexChanged(sender As Object, e As EventArgs) Handles desc_proveedor.SelectedIndexChanged
        Try
            Select Case My.Settings.idioma
                Case "1"
                    If desc_proveedor.Text <> "Seleccione Proveedor" Then
                        Form1.busqu_añad_STOCK_art_provee_nombre(desc_proveedor.Text)
                    Else
                        id_proveedor.Text = "000000"
                    End If
                Case "2"
                    If desc_proveedor.Text <> "Sélectionnez Fournisseur" Then
                        Form1.busqu_añad_STOCK_art_provee_nombre(desc_proveedor.Text)
                    Else
                        id_proveedor.Text = "000000"
                    End If
                Case "3"
                    If desc_proveedor.Text <> "Select Provider" Then
                        Form1.busqu_añad_STOCK_art_provee_nombre(desc_proveedor.Text)
                    Else
                        id_proveedor.Text = "000000"
                    End If
                Case Else
                    If desc_proveedor.Text <> "Seleccione Proveedor" Then
                        Form1.busqu_añad_STOCK_art_provee_nombre(desc_proveedor.Text)
                    Else
                        id_proveedor.Text = "000000"
                    End If
            End Select


        Catch
            'no hacemos nada
        End Try

    End Sub

    ''' <summary>
    ''' Looks up only a six-character code other than 000000. Its leading zeros are stripped the
    ''' same way as in sumar_STOCK, so 000042 is sent to Form1 as 42. Any other value, including the
    ''' partial values written while a grid handler pads the code, shows the localized placeholder
    ''' in desc_proveedor.
    ''' </summary>
    Private Sub id_proveedor_TextChanged(sender As Object, e As EventArgs) Handles id_proveedor.TextChanged

        If Len(id_proveedor.Text) = 6 And id_proveedor.Text <> "000000" Then
            Dim id_proveed As String = id_proveedor.Text
            If Mid(id_proveed, 1, 1) = "0" Then
                id_proveed = Mid(id_proveed, 2, 5)
                If Mid(id_proveed, 1, 1) = "0" Then
                    id_proveed = Mid(id_proveed, 2, 4)
                    If Mid(id_proveed, 1, 1) = "0" Then
                        id_proveed = Mid(id_proveed, 2, 3)
                        If Mid(id_proveed, 1, 1) = "0" Then
                            id_proveed = Mid(id_proveed, 2, 2)
                            If Mid(id_proveed, 1, 1) = "0" Then
                                id_proveed = Mid(id_proveed, 2, 1)
                                If Mid(id_proveed, 1, 1) = "0" Then
                                    Select Case My.Settings.idioma
                                        Case "1"
                                            MsgBox("Introduzca un codigo de Proveedor valido")
                                        Case "2"
                                            MsgBox("Entrez un code de Fournisseur valide")
                                        Case "3"
                                            MsgBox("Enter a valid Provider Code")
                                        Case Else
                                            MsgBox("Introduzca un codigo de Proveedor valido")
                                    End Select
                                    Exit Sub
                                End If
                            End If
                        End If
                    End If
                End If
            Else

            End If

            Form1.busqu_provee_añadir_STOCK_art(id_proveed)
        Else
            Select Case My.Settings.idioma
                Case "1"
                    desc_proveedor.Text = "Seleccione Proveedor"
                Case "2"
                    desc_proveedor.Text = "Sélectionnez Fournisseur"
                Case "3"
                    desc_proveedor.Text = "Select Provider"
                Case Else
                    desc_proveedor.Text = "Seleccione Proveedor"
            End Select


        End If
    End Sub

    ''' <summary>
    ''' Ingredient-grid pick. Column 3 gives the article ID to load, and column 0 goes into iding,
    ''' which Button2 then uses directly as the ingredient ID instead of the article's ingrediente
    ''' column. The article load matches the article-grid handlers, but the ingredient grid is not
    ''' refilled.
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        Dim idCelda As Object = DataGridView1.Rows(e.RowIndex).Cells(3).Value
        If idCelda.ToString = "" Then
            Exit Sub
        End If
        Dim devolutionID As Object = DataGridView1.Rows(e.RowIndex).Cells(3).Value

        Dim flagEsCorrecto As Boolean = True
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Form1.dbCon.Open()

        Try
            vet.Text = "0"
        Catch ex As MySql.Data.MySqlClient.MySqlException
            MsgBox(ex.Message.ToString)
            Form1.gestion_de_error(ex.Message.ToString)
            flagEsCorrecto = False
        End Try
        Dim cmd As New MySql.Data.MySqlClient.MySqlCommand
        cmd.Connection = Form1.dbCon
        cmd.CommandText = "SELECT * FROM `ARTICULOS` WHERE `ID`=@id;"
        cmd.Parameters.AddWithValue("@id", Str(devolutionID))
        cmd.CommandType = CommandType.Text
        Dim dr As IDataReader = cmd.ExecuteReader()
        While dr.Read
            ID.Text = dr("id")
            articulo.Text = dr("DESCRIPCION")
            referencia.Text = dr("codigo")
            fabricante.Text = dr("fabricante")
            Try
                vet.Text = dr("veterinaria")

            Catch

            End Try
            Try
                id_proveedor.Text = dr("proveedor")
            Catch

            End Try
            Button2.Enabled = True
        End While
        Do While Len(id_proveedor.Text) < 6
            id_proveedor.Text = "0" & id_proveedor.Text
        Loop
        ' Set after the read. The value stays until Button2 or an article-grid click resets iding
        ' to "-".
        iding.Text = DataGridView1.Rows(e.RowIndex).Cells(0).Value
        Form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' A click on content also raises CellClick, so this handler repeats that load and the iding
    ''' assignment for the same row.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        Dim idCelda As Object = DataGridView1.Rows(e.RowIndex).Cells(3).Value
        If idCelda.ToString = "" Then
            Exit Sub
        End If
        Dim devolutionID As Object = DataGridView1.Rows(e.RowIndex).Cells(3).Value

        Dim flagEsCorrecto As Boolean = True
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Form1.dbCon.Open()

        Try
            vet.Text = "0"
        Catch ex As MySql.Data.MySqlClient.MySqlException
            MsgBox(ex.Message.ToString)
            Form1.gestion_de_error(ex.Message.ToString)
            flagEsCorrecto = False
        End Try
        Dim cmd As New MySql.Data.MySqlClient.MySqlCommand
        cmd.Connection = Form1.dbCon
        cmd.CommandText = "SELECT * FROM `ARTICULOS` WHERE `ID`=@id;"
        cmd.Parameters.AddWithValue("@id", Str(devolutionID))
        cmd.CommandType = CommandType.Text
        Dim dr As IDataReader = cmd.ExecuteReader()
        While dr.Read
            ID.Text = dr("id")
            articulo.Text = dr("DESCRIPCION")
            referencia.Text = dr("codigo")
            fabricante.Text = dr("fabricante")
            Try
                vet.Text = dr("veterinaria")

            Catch

            End Try
            Try
                id_proveedor.Text = dr("proveedor")
            Catch

            End Try
            Button2.Enabled = True
        End While
        Do While Len(id_proveedor.Text) < 6
            id_proveedor.Text = "0" & id_proveedor.Text
        Loop
        iding.Text = DataGridView1.Rows(e.RowIndex).Cells(0).Value
        Form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' Double-click variant with the same steps as the single-click ingredient handlers, so the
    ''' chosen row's column 0 again ends up in iding.
    ''' </summary>
    Private Sub DataGridView1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellDoubleClick
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        Dim idCelda As Object = DataGridView1.Rows(e.RowIndex).Cells(3).Value
        If idCelda.ToString = "" Then
            Exit Sub
        End If
        Dim devolutionID As Object = DataGridView1.Rows(e.RowIndex).Cells(3).Value

        Dim flagEsCorrecto As Boolean = True
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Form1.dbCon.Open()

        Try
            vet.Text = "0"
        Catch ex As MySql.Data.MySqlClient.MySqlException
            MsgBox(ex.Message.ToString)
            Form1.gestion_de_error(ex.Message.ToString)
            flagEsCorrecto = False
        End Try
        Dim cmd As New MySql.Data.MySqlClient.MySqlCommand
        cmd.Connection = Form1.dbCon
        cmd.CommandText = "SELECT * FROM `ARTICULOS` WHERE `ID`=@id;"
        cmd.Parameters.AddWithValue("@id", Str(devolutionID))
        cmd.CommandType = CommandType.Text
        Dim dr As IDataReader = cmd.ExecuteReader()
        While dr.Read
            ID.Text = dr("id")
            articulo.Text = dr("DESCRIPCION")
            referencia.Text = dr("codigo")
            fabricante.Text = dr("fabricante")
            Try
                vet.Text = dr("veterinaria")

            Catch

            End Try
            Try
                id_proveedor.Text = dr("proveedor")
            Catch

            End Try
            Button2.Enabled = True
        End While
        Do While Len(id_proveedor.Text) < 6
            id_proveedor.Text = "0" & id_proveedor.Text
        Loop
        iding.Text = DataGridView1.Rows(e.RowIndex).Cells(0).Value
        Form1.dbCon.Close()
    End Sub
End Class
