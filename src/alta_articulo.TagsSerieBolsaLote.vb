' Handles events for the alta_articulo form, covering two kinds of record: tag or serial numbers
' in TAGS_NUMEROS and lot lines in LOTES. Clicking a row in DataGrid1 loads that tag into
' id_tag_m, tag_n_m and the sold radio buttons. Button21 saves those fields through
' Form1.guardartag_numero and Button22 deletes by the loaded ID; both then redraw the grid through
' Form1.showgridbus_alta_tag, filtered by RadioButton3. Every database handler shares the single
' connection Form1.dbCon, closing it first, opening it, and closing it again when done. The
' remaining handlers show or hide tab pages on Precio, block typing in two combo boxes and filter
' keys in 36 price text boxes.
Partial Public Class alta_articulo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Loads the TAGS_NUMEROS row whose ID sits in the first cell of the clicked grid row into the
    ''' edit fields, so Button21 and Button22 then act on that tag.
    ''' </summary>
    Private Sub DataGrid1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid1.CellClick

        ' Header cells report row index -1, which would make the Rows lookup below fail.
        If e.RowIndex < 0 Then
            ' if clicking column headers, don’t do anything
            Return
        End If

        ' Column 0 of the grid is taken to hold the ID, kept as Object until Str converts it for
        ' the query parameter.
        Dim valor_id As Object = DataGrid1.Rows(e.RowIndex).Cells(0).Value

        Dim valorComprovado As Boolean = True

        ' Miramos si cerrar la conexion con la BBDD antes de abrir la conexion.
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If

        ' Only MySqlException is caught here; the message is shown and the handler stops before
        ' any query runs, leaving the fields unchanged.
        Try
            Form1.dbCon.Open()        ' Abrimos la conexion con la BBDD
        Catch ex As MySql.Data.MySqlClient.MySqlException
            ' En caso de error.... (conexion no disponible)
            MsgBox(ex.Message.ToString)
            valorComprovado = False
            Return
        End Try

        Dim MycomandoBBDD_articulos As MySql.Data.MySqlClient.MySqlCommand
        MycomandoBBDD_articulos = New MySql.Data.MySqlClient.MySqlCommand()
        MycomandoBBDD_articulos.Connection = Form1.dbCon
        ' The ID is bound as a parameter rather than concatenated into the SQL text.
        MycomandoBBDD_articulos.CommandText = "SELECT * FROM `TAGS_NUMEROS` WHERE `ID`=@id;"
        MycomandoBBDD_articulos.Parameters.AddWithValue("@id", Str(valor_id))
        MycomandoBBDD_articulos.CommandType = CommandType.Text

        Try
            Dim MycomandoBBDD_articulosReader As IDataReader = MycomandoBBDD_articulos.ExecuteReader()
            ' Each matching row overwrites the same fields, so with several matches the last one
            ' wins; with no match the fields keep whatever they showed before.
            While MycomandoBBDD_articulosReader.Read()
                Try
                    id_tag_m.Text = MycomandoBBDD_articulosReader("ID")
                    tag_n_m.Text = MycomandoBBDD_articulosReader("N_TAG_Serie")
                    Dim here_vendido As String = MycomandoBBDD_articulosReader("Vendido")
                    ' A Vendido value of "1" selects RadioButton1; any other text, "0" included,
                    ' selects RadioButton2, so exactly one of the pair ends up checked.
                    If here_vendido = "1" Then
                        RadioButton1.Checked = True
                    Else
                        RadioButton2.Checked = True
                    End If
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Return
                End Try

            End While
        Catch ex As Exception
            ' En caso de error.... (conexion no disponible)
            MessageBox.Show(ex.Message)
        End Try

        ' Cerramos la conexion con la BBDD 
        Form1.dbCon.Close()

    End Sub
    ''' <summary>
    ''' Performs the same load as DataGrid1_CellClick; clicking a cell's content raises both events,
    ''' so the same query runs twice with the same result.
    ''' </summary>
    Private Sub DataGrid1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid1.CellContentClick

        ' Header row clicks arrive with index -1 and are ignored.
        If e.RowIndex < 0 Then
            ' if clicking column headers, don’t do anything
            Return
        End If

        Dim valor_id As Object = DataGrid1.Rows(e.RowIndex).Cells(0).Value

        Dim valorComprovado As Boolean = True

        ' Miramos si cerrar la conexion con la BBDD antes de abrir la conexion.
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If

        Try
            Form1.dbCon.Open()        ' Abrimos la conexion con la BBDD
        Catch ex As MySql.Data.MySqlClient.MySqlException
            ' En caso de error.... (conexion no disponible)
            MsgBox(ex.Message.ToString)
            valorComprovado = False
            Return
        End Try

        Dim MycomandoBBDD_articulos As MySql.Data.MySqlClient.MySqlCommand
        MycomandoBBDD_articulos = New MySql.Data.MySqlClient.MySqlCommand()
        MycomandoBBDD_articulos.Connection = Form1.dbCon
        MycomandoBBDD_articulos.CommandText = "SELECT * FROM `TAGS_NUMEROS` WHERE `ID`=@id;"
        MycomandoBBDD_articulos.Parameters.AddWithValue("@id", Str(valor_id))
        MycomandoBBDD_articulos.CommandType = CommandType.Text

        Try
            Dim MycomandoBBDD_articulosReader As IDataReader = MycomandoBBDD_articulos.ExecuteReader()
            ' Fills the same fields and radio buttons as the CellClick handler, with the last
            ' matching row winning.
            While MycomandoBBDD_articulosReader.Read()
                Try
                    id_tag_m.Text = MycomandoBBDD_articulosReader("ID")
                    tag_n_m.Text = MycomandoBBDD_articulosReader("N_TAG_Serie")
                    Dim here_vendido As String = MycomandoBBDD_articulosReader("Vendido")
                    If here_vendido = "1" Then
                        RadioButton1.Checked = True
                    Else
                        RadioButton2.Checked = True
                    End If
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Return
                End Try

            End While
        Catch ex As Exception
            ' En caso de error.... (conexion no disponible)
            MessageBox.Show(ex.Message)
        End Try

        ' Cerramos la conexion con la BBDD 
        Form1.dbCon.Close()

    End Sub
    ''' <summary>
    ''' Same load as DataGrid1_CellClick, triggered by double-clicking a cell's content; the
    ''' single-click events have already loaded the row by then.
    ''' </summary>
    Private Sub DataGrid1_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid1.CellContentDoubleClick

        ' Ignores header double-clicks, which carry row index -1.
        If e.RowIndex < 0 Then
            ' if clicking column headers, don’t do anything
            Return
        End If

        Dim valor_id As Object = DataGrid1.Rows(e.RowIndex).Cells(0).Value

        Dim valorComprovado As Boolean = True

        ' Miramos si cerrar la conexion con la BBDD antes de abrir la conexion.
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If

        Try
            Form1.dbCon.Open()        ' Abrimos la conexion con la BBDD
        Catch ex As MySql.Data.MySqlClient.MySqlException
            ' En caso de error.... (conexion no disponible)
            MsgBox(ex.Message.ToString)
            valorComprovado = False
            Return
        End Try

        Dim MycomandoBBDD_articulos As MySql.Data.MySqlClient.MySqlCommand
        MycomandoBBDD_articulos = New MySql.Data.MySqlClient.MySqlCommand()
        MycomandoBBDD_articulos.Connection = Form1.dbCon
        MycomandoBBDD_articulos.CommandText = "SELECT * FROM `TAGS_NUMEROS` WHERE `ID`=@id;"
        MycomandoBBDD_articulos.Parameters.AddWithValue("@id", Str(valor_id))
        MycomandoBBDD_articulos.CommandType = CommandType.Text

        Try
            Dim MycomandoBBDD_articulosReader As IDataReader = MycomandoBBDD_articulos.ExecuteReader()
            ' Writes ID, N_TAG_Serie and the sold state into the edit controls exactly as the
            ' single-click handlers do.
            While MycomandoBBDD_articulosReader.Read()
                Try
                    id_tag_m.Text = MycomandoBBDD_articulosReader("ID")
                    tag_n_m.Text = MycomandoBBDD_articulosReader("N_TAG_Serie")
                    Dim here_vendido As String = MycomandoBBDD_articulosReader("Vendido")
                    If here_vendido = "1" Then
                        RadioButton1.Checked = True
                    Else
                        RadioButton2.Checked = True
                    End If
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Return
                End Try

            End While
        Catch ex As Exception
            ' En caso de error.... (conexion no disponible)
            MessageBox.Show(ex.Message)
        End Try

        ' Cerramos la conexion con la BBDD 
        Form1.dbCon.Close()

    End Sub
    ''' <summary>
    ''' Same load again, for a double-click anywhere in a cell rather than only on its content.
    ''' </summary>
    Private Sub DataGrid1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid1.CellDoubleClick

        ' Row index -1 means the header was double-clicked.
        If e.RowIndex < 0 Then
            ' if clicking column headers, don’t do anything
            Return
        End If

        Dim valor_id As Object = DataGrid1.Rows(e.RowIndex).Cells(0).Value

        Dim valorComprovado As Boolean = True

        ' Miramos si cerrar la conexion con la BBDD antes de abrir la conexion.
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If

        Try
            Form1.dbCon.Open()        ' Abrimos la conexion con la BBDD
        Catch ex As MySql.Data.MySqlClient.MySqlException
            ' En caso de error.... (conexion no disponible)
            MsgBox(ex.Message.ToString)
            valorComprovado = False
            Return
        End Try

        Dim MycomandoBBDD_articulos As MySql.Data.MySqlClient.MySqlCommand
        MycomandoBBDD_articulos = New MySql.Data.MySqlClient.MySqlCommand()
        MycomandoBBDD_articulos.Connection = Form1.dbCon
        MycomandoBBDD_articulos.CommandText = "SELECT * FROM `TAGS_NUMEROS` WHERE `ID`=@id;"
        MycomandoBBDD_articulos.Parameters.AddWithValue("@id", Str(valor_id))
        MycomandoBBDD_articulos.CommandType = CommandType.Text

        Try
            Dim MycomandoBBDD_articulosReader As IDataReader = MycomandoBBDD_articulos.ExecuteReader()
            While MycomandoBBDD_articulosReader.Read()
                Try
                    id_tag_m.Text = MycomandoBBDD_articulosReader("ID")
                    tag_n_m.Text = MycomandoBBDD_articulosReader("N_TAG_Serie")
                    Dim here_vendido As String = MycomandoBBDD_articulosReader("Vendido")
                    ' "1" in Vendido checks RadioButton1; anything else checks RadioButton2.
                    If here_vendido = "1" Then
                        RadioButton1.Checked = True
                    Else
                        RadioButton2.Checked = True
                    End If
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Return
                End Try

            End While
        Catch ex As Exception
            ' En caso de error.... (conexion no disponible)
            MessageBox.Show(ex.Message)
        End Try

        ' Cerramos la conexion con la BBDD 
        Form1.dbCon.Close()

    End Sub
    ''' <summary>
    ''' Saves the tag currently in the edit fields and then redraws the tag grid so the change
    ''' shows.
    ''' </summary>
    Private Sub Button21_Click(sender As Object, e As EventArgs) Handles Button21.Click
        ' An empty tag or serial number is rejected with a temporary message and nothing is saved
        ' or redrawn.
        If tag_n_m.Text = "" Then
            Form1.Msg_temp(5, "Introduzca TAG ó Numero de Serie, por favor", "", 2)
            Return
        End If

        'insertar insert_a_tag_numeros
        Dim T_vendido As String
        ' RadioButton1 stands for sold ("1") and RadioButton2 for not sold ("0"), matching how the
        ' click handlers read Vendido back.
        If RadioButton1.Checked Then
            T_vendido = "1"
        Else
            T_vendido = "0"
        End If
        ' id_tag_m.Text is passed as it stands, so after a delete it carries the "---" placeholder
        ' set by Button22.
        Form1.guardartag_numero(id_tag_m.Text, tag_n_m.Text, T_vendido)
        'insert_a_tag_numeros

        'mostrar grid
        Dim T_vendido_a_buscar As String
        ' The grid filter is the reverse of the edit pair: RadioButton3 checked asks for "0" rows,
        ' otherwise "1" rows. Example: saving a tag as sold while RadioButton3 is checked redraws
        ' only unsold tags, so the saved tag drops out of view.
        If RadioButton3.Checked Then
            T_vendido_a_buscar = "0"
        Else
            T_vendido_a_buscar = "1"
        End If
        ' Redrawing happens after the save call returns, so the grid reflects the new state.
        Form1.showgridbus_alta_tag(T_vendido_a_buscar)
        'mostrar grid

    End Sub
    ''' <summary>
    ''' Deletes the loaded tag after a Yes/No confirmation naming its number and ID, then redraws
    ''' the grid and clears the edit fields.
    ''' </summary>
    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        ' Answering No falls through to the empty Else and nothing changes.
        If MessageBox.Show("¿Desea eliminar el TAG / Nº de Serie " & tag_n_m.Text & " con ID " & id_tag_m.Text & " ?", "D-TPV  - Eliminacion de TAG / Nº Serie", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then

            ' Miramos si cerrar la conexion con la BBDD antes de abrir la conexion.
            If Not Form1.dbCon Is Nothing Then
                ' Closed first so the following Open does not throw on an already open shared
                ' connection.
                Form1.dbCon.Close()
            End If

            Try
                Form1.dbCon.Open()        ' Abrimos la conexion con la BBDD
            Catch ex As MySql.Data.MySqlClient.MySqlException
                ' En caso de error.... (conexion no disponible)
                MsgBox(ex.Message.ToString)
                ' Besides the message box, the error text is handed to Form1.gestion_de_error; the
                ' handler then stops before any delete.
                Form1.gestion_de_error(ex.Message.ToString)
                Return
            End Try

            'borrar tag o numero
            Dim query As String = "DELETE FROM TAGS_NUMEROS WHERE id = @id;"
            Dim commandDatabase As New MySql.Data.MySqlClient.MySqlCommand()
            commandDatabase.CommandText = query
            ' The ID comes from the text box filled by a grid click, bound as a parameter.
            commandDatabase.Parameters.AddWithValue("@id", id_tag_m.Text)
            commandDatabase.CommandType = CommandType.Text
            commandDatabase.Connection = Form1.dbCon
            ' Finally closes dbCon whether the delete succeeds or throws, including when the Catch
            ' block returns.
            Try
                commandDatabase.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox(ex.Message.ToString)
                Form1.gestion_de_error(ex.Message.ToString)
                ' On failure the grid is not redrawn and the edit fields keep the tag that could
                ' not be deleted.
                Return
            Finally
                Form1.dbCon.Close()
            End Try
            'borrar tag o numero

            'mostrar grid
            Dim T_vendido_a_buscar As String
            ' Same filter rule as Button21: RadioButton3 checked shows "0" rows, otherwise "1"
            ' rows.
            If RadioButton3.Checked Then
                T_vendido_a_buscar = "0"
            Else
                T_vendido_a_buscar = "1"
            End If
            Form1.showgridbus_alta_tag(T_vendido_a_buscar)
            'mostrar grid


            id_tag_m.Text = "---"
            tag_n_m.Text = ""

        Else

        End If

    End Sub
    ''' <summary>
    ''' Shows TabPage9 inside the Precio control while CheckBox7 is checked; setting Parent to
    ''' Nothing removes the page from the tabs without disposing it, so it can be reattached later.
    ''' </summary>
    Private Sub CheckBox7_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox7.CheckedChanged
        If CheckBox7.Checked Then
            TabPage9.Parent = Precio
        Else
            TabPage9.Parent = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Replaces every typed character in pb_grupo with the null character, so typing does not
    ''' change the text and a value can only be picked from the list.
    ''' </summary>
    Private Sub ComboBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pb_grupo.KeyPress
        e.KeyChar = vbNullChar
    End Sub
    ''' <summary>
    ''' Empty handler; changing the pb_grupo selection has no effect here.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles pb_grupo.SelectedIndexChanged
    End Sub
    ''' <summary>
    ''' The nine pbtNmin boxes (1 to 9) share this key filter: the character code from Asc goes to
    ''' SoloNumeros, and a result of 0 marks the key handled so it is not entered; any other result
    ''' lets the key through.
    ''' </summary>
    Private Sub pbt1min_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pbt1min.KeyPress
        Dim num As Short = Asc(e.KeyChar)
        num = SoloNumeros(num)
        ' e.Handled = True is what stops the character from reaching the text box.
        If num = 0 Then e.Handled = True
    End Sub
    Private Sub pbt2min_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pbt2min.KeyPress
        Dim num As Short = Asc(e.KeyChar)
        num = SoloNumeros(num)
        If num = 0 Then e.Handled = True
    End Sub
    Private Sub pbt3min_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pbt3min.KeyPress
        Dim num As Short = Asc(e.KeyChar)
        num = SoloNumeros(num)
        If num = 0 Then e.Handled = True
    End Sub
    Private Sub pbt4min_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pbt4min.KeyPress
        Dim num As Short = Asc(e.KeyChar)
        num = SoloNumeros(num)
        If num = 0 Then e.Handled = True
    End Sub
    Private Sub pbt5min_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pbt5min.KeyPress
        Dim num As Short = Asc(e.KeyChar)
        num = SoloNumeros(num)
        If num = 0 Then e.Handled = True
    End Sub
    Private Sub pbt6min_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pbt6min.KeyPress
        Dim num As Short = Asc(e.KeyChar)
        num = SoloNumeros(num)
        If num = 0 Then e.Handled = True
    End Sub
    Private Sub pbt7min_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pbt7min.KeyPress
        Dim num As Short = Asc(e.KeyChar)
        num = SoloNumeros(num)
        If num = 0 Then e.Handled = True
    End Sub
    Private Sub pbt8min_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pbt8min.KeyPress
        Dim num As Short = Asc(e.KeyChar)
        num = SoloNumeros(num)
        If num = 0 Then e.Handled = True
    End Sub
    Private Sub pbt9min_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pbt9min.KeyPress
        Dim num As Short = Asc(e.KeyChar)
        num = SoloNumeros(num)
        If num = 0 Then e.Handled = True
    End Sub
    ''' <summary>
    ''' The nine pbtNmax boxes use the same SoloNumeros check as the min boxes, rejecting a key only
    ''' when the function returns 0.
    ''' </summary>
    Private Sub pbt1max_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pbt1max.KeyPress
        Dim num As Short = Asc(e.KeyChar)
        num = SoloNumeros(num)
        If num = 0 Then e.Handled = True
    End Sub
    Private Sub pbt2max_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pbt2max.KeyPress
        Dim num As Short = Asc(e.KeyChar)
        num = SoloNumeros(num)
        If num = 0 Then e.Handled = True
    End Sub
    Private Sub pbt3max_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pbt3max.KeyPress
        Dim num As Short = Asc(e.KeyChar)
        num = SoloNumeros(num)
        If num = 0 Then e.Handled = True
    End Sub
    Private Sub pbt4max_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pbt4max.KeyPress
        Dim num As Short = Asc(e.KeyChar)
        num = SoloNumeros(num)
        If num = 0 Then e.Handled = True
    End Sub
    Private Sub pbt5max_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pbt5max.KeyPress
        Dim num As Short = Asc(e.KeyChar)
        num = SoloNumeros(num)
        If num = 0 Then e.Handled = True
    End Sub
    Private Sub pbt6max_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pbt6max.KeyPress
        Dim num As Short = Asc(e.KeyChar)
        num = SoloNumeros(num)
        If num = 0 Then e.Handled = True
    End Sub
    Private Sub pbt7max_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pbt7max.KeyPress
        Dim num As Short = Asc(e.KeyChar)
        num = SoloNumeros(num)
        If num = 0 Then e.Handled = True
    End Sub
    Private Sub pbt8max_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pbt8max.KeyPress
        Dim num As Short = Asc(e.KeyChar)
        num = SoloNumeros(num)
        If num = 0 Then e.Handled = True
    End Sub
    Private Sub pbt9max_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pbt9max.KeyPress
        Dim num As Short = Asc(e.KeyChar)
        num = SoloNumeros(num)
        If num = 0 Then e.Handled = True
    End Sub
    ''' <summary>
    ''' The nine pbtNimp_vari boxes apply the same SoloNumeros key filter.
    ''' </summary>
    Private Sub pbt1imp_vari_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pbt1imp_vari.KeyPress
        Dim num As Short = Asc(e.KeyChar)
        num = SoloNumeros(num)
        If num = 0 Then e.Handled = True
    End Sub
    Private Sub pbt2imp_vari_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pbt2imp_vari.KeyPress
        Dim num As Short = Asc(e.KeyChar)
        num = SoloNumeros(num)
        If num = 0 Then e.Handled = True
    End Sub
    Private Sub pbt3imp_vari_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pbt3imp_vari.KeyPress
        Dim num As Short = Asc(e.KeyChar)
        num = SoloNumeros(num)
        If num = 0 Then e.Handled = True
    End Sub
    Private Sub pbt4imp_vari_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pbt4imp_vari.KeyPress
        Dim num As Short = Asc(e.KeyChar)
        num = SoloNumeros(num)
        If num = 0 Then e.Handled = True
    End Sub
    Private Sub pbt5imp_vari_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pbt5imp_vari.KeyPress
        Dim num As Short = Asc(e.KeyChar)
        num = SoloNumeros(num)
        If num = 0 Then e.Handled = True
    End Sub
    Private Sub pbt6imp_vari_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pbt6imp_vari.KeyPress
        Dim num As Short = Asc(e.KeyChar)
        num = SoloNumeros(num)
        If num = 0 Then e.Handled = True
    End Sub
    Private Sub pbt7imp_vari_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pbt7imp_vari.KeyPress
        Dim num As Short = Asc(e.KeyChar)
        num = SoloNumeros(num)
        If num = 0 Then e.Handled = True
    End Sub
    Private Sub pbt8imp_vari_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pbt8imp_vari.KeyPress
        Dim num As Short = Asc(e.KeyChar)
        num = SoloNumeros(num)
        If num = 0 Then e.Handled = True
    End Sub
    Private Sub pbt9imp_vari_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pbt9imp_vari.KeyPress
        Dim num As Short = Asc(e.KeyChar)
        num = SoloNumeros(num)
        If num = 0 Then e.Handled = True
    End Sub
    ''' <summary>
    ''' The nine pbtNcr boxes apply the same SoloNumeros key filter; all four groups must stay
    ''' consistent if SoloNumeros changes.
    ''' </summary>
    Private Sub pbt1cr_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pbt1cr.KeyPress
        Dim num As Short = Asc(e.KeyChar)
        num = SoloNumeros(num)
        If num = 0 Then e.Handled = True
    End Sub
    Private Sub pbt2cr_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pbt2cr.KeyPress
        Dim num As Short = Asc(e.KeyChar)
        num = SoloNumeros(num)
        If num = 0 Then e.Handled = True
    End Sub
    Private Sub pbt3cr_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pbt3cr.KeyPress
        Dim num As Short = Asc(e.KeyChar)
        num = SoloNumeros(num)
        If num = 0 Then e.Handled = True
    End Sub
    Private Sub pbt4cr_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pbt4cr.KeyPress
        Dim num As Short = Asc(e.KeyChar)
        num = SoloNumeros(num)
        If num = 0 Then e.Handled = True
    End Sub
    Private Sub pbt5cr_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pbt5cr.KeyPress
        Dim num As Short = Asc(e.KeyChar)
        num = SoloNumeros(num)
        If num = 0 Then e.Handled = True
    End Sub
    Private Sub pbt6cr_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pbt6cr.KeyPress
        Dim num As Short = Asc(e.KeyChar)
        num = SoloNumeros(num)
        If num = 0 Then e.Handled = True
    End Sub
    Private Sub pbt7cr_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pbt7cr.KeyPress
        Dim num As Short = Asc(e.KeyChar)
        num = SoloNumeros(num)
        If num = 0 Then e.Handled = True
    End Sub
    Private Sub pbt8cr_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pbt8cr.KeyPress
        Dim num As Short = Asc(e.KeyChar)
        num = SoloNumeros(num)
        If num = 0 Then e.Handled = True
    End Sub
    Private Sub pbt9cr_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pbt9cr.KeyPress
        Dim num As Short = Asc(e.KeyChar)
        num = SoloNumeros(num)
        If num = 0 Then e.Handled = True
    End Sub
    ''' <summary>
    ''' Shows TabPage10 on Precio while CheckBox8 is checked and detaches it otherwise.
    ''' </summary>
    Private Sub CheckBox8_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox8.CheckedChanged
        If CheckBox8.Checked Then
            TabPage10.Parent = Precio
        Else
            TabPage10.Parent = Nothing
        End If
    End Sub
    ''' <summary>
    ''' Shows or hides TabPage11 on Precio and reloads the lot grid for the current article.
    ''' </summary>
    Private Sub CheckBox9_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox9.CheckedChanged
        If CheckBox9.Checked Then
            TabPage11.Parent = Precio
        Else
            TabPage11.Parent = Nothing
        End If

        ' The reload runs on both check and uncheck, using the article code in cod.Text.
        Form1.showgrid_lote_alta_art(cod.Text)

    End Sub
    ''' <summary>
    ''' Same typing block as pb_grupo, applied to the DR combo box.
    ''' </summary>
    Private Sub ComboBox1_KeyPress1(sender As Object, e As KeyPressEventArgs) Handles DR.KeyPress
        e.KeyChar = vbNullChar
    End Sub
    ''' <summary>
    ''' Empty handler; changing the DR selection has no effect here.
    ''' </summary>
    Private Sub ComboBox1_SelectedIndexChanged_2(sender As Object, e As EventArgs) Handles DR.SelectedIndexChanged
    End Sub
    ''' <summary>
    ''' Opens Busc_Art_lote modally; ShowDialog blocks this form until that dialog closes.
    ''' </summary>
    Private Sub Button24_Click(sender As Object, e As EventArgs) Handles Button24.Click

        Busc_Art_lote.ShowDialog()

    End Sub
    ''' <summary>
    ''' Deletes the selected lot line from LOTES after confirmation, then reloads the lot grid for
    ''' cod.Text and resets the selection fields.
    ''' </summary>
    Private Sub Button25_Click(sender As Object, e As EventArgs) Handles Button25.Click

        ' "-" is the placeholder meaning no lot line is selected; it is also what the success path
        ' writes back below.
        If id_lote.Text = "-" Then
            ' The prompt language follows My.Settings.idioma: "1" Spanish, "2" French, "3"
            ' English.
            Select Case My.Settings.idioma
                Case "1"
                    Form1.Msg_temp(5, "Seleccione el Linea a Eliminar", "", 2)
                Case "2"
                    Form1.Msg_temp(5, "Sélectionnez l'élément à supprimer", "", 2)
                Case "3"
                    Form1.Msg_temp(5, "Select the item to delete", "", 2)
                ' Any other setting value falls back to the Spanish text.
                Case Else
                    Form1.Msg_temp(5, "Seleccione el Linea a Eliminar", "", 2)
            End Select
            Exit Sub
        End If

        ' The lot ID is copied before the dialog, so the delete uses the value present when the
        ' button was pressed.
        Dim id_bor As String = id_lote.Text

        ' The prompt shows desc_art and id_Art for the user to recognise, but the delete key is
        ' id_bor from id_lote.
        If MessageBox.Show("¿Esta seguro de que desea eliminar la linea " & desc_art.Text & " con ID " & id_Art.Text & " del lote ?", "D-TPV - Eliminacion de Datos", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) = DialogResult.Yes Then

            ' Miramos si cerrar la conexion con la BBDD antes de abrir la conexion.
            If Not Form1.dbCon Is Nothing Then
                Form1.dbCon.Close()
            End If

            Try
                Form1.dbCon.Open()        ' Abrimos la conexion con la BBDD
            Catch ex As MySql.Data.MySqlClient.MySqlException
                ' En caso de error.... (conexion no disponible)
                MsgBox(ex.Message.ToString)
                Return
            End Try

            'borrar
            Dim query As String = "DELETE FROM LOTES WHERE id = @id;"
            Dim commandDatabase As New MySql.Data.MySqlClient.MySqlCommand()
            commandDatabase.CommandText = query
            ' Binds the lot line's ID, not the article ID, as the parameter.
            commandDatabase.Parameters.AddWithValue("@id", id_bor)
            commandDatabase.CommandType = CommandType.Text
            commandDatabase.Connection = Form1.dbCon
            ' Finally closes dbCon after the delete, on success and on failure alike.
            Try
                commandDatabase.ExecuteNonQuery()
            Catch ex As Exception
                MsgBox(ex.Message.ToString)
                ' A failed delete returns before the success message, the grid reload and the
                ' field reset, so the selection stays as it was.
                Return
            Finally
                Form1.dbCon.Close()
            End Try
            'borrar

            Form1.Msg_temp(5, "Datos Borrados.", "", 1)
            ' Reloading with cod.Text shows the lot lines left for the current article.
            Form1.showgrid_lote_alta_art(cod.Text)

            ' Setting the fields back to "-" means a second press without picking a new line hits
            ' the guard at the top instead of deleting again.
            id_lote.Text = "-"
            id_Art.Text = "-"
            desc_art.Text = "-"
            cant_Art.Text = ""

        Else

        End If

    End Sub
End Class
