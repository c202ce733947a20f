''' <summary>
''' Lets the user create a price offer for an article and review existing offers. Family and article
''' combos hand list filling to Form1. The two date boxes are filled only from pop-up calendars.
''' Each net/gross price pair recomputes its partner from the VAT combo when a box is validated, so
''' the VAT rate must be chosen before the prices are entered. Saving and grid refresh run through
''' Form1. A click on a DataGrid4 row reads that offer from OFERTAS and its article's VAT from
''' ARTICULOS into mod_oferta, then opens mod_oferta modally. Form1.dbCon is shared by all of these
''' queries and is closed and reopened around each one.
''' </summary>
Public Class alta_Oferta



    Private Sub ComboBox2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles familia.KeyPress
        ' Overwrites the typed character with the conversion of an empty string, so keystrokes do
        ' not change the text and the family is chosen from the list.
        e.KeyChar = ""

    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles familia.SelectedIndexChanged
        ' Refilling after a family change is done by Form1, which reads this form's controls.
        Call Form1.llenar_art_fam_oferta()
    End Sub

    Private Sub fechalistados2_Click(sender As Object, e As EventArgs) Handles fechalistados2.Click
        ' Clicking the end-date box shows calendar MC2. MC2_DateChanged writes the chosen date
        ' back, and MC2 hides again when it loses focus.
        MC2.Visible = True
    End Sub
    Private Sub fechalistados2_TextChanged(sender As Object, e As EventArgs) Handles fechalistados2.TextChanged

    End Sub

    Private Sub fechalistados1_Click(sender As Object, e As EventArgs) Handles fechalistados1.Click
        MC1.Visible = True
    End Sub

    Private Sub fechalistados2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles fechalistados2.KeyPress
        ' Typed keys are discarded, so the end date can only arrive through MC2 in the fixed
        ' yyyy-MM-dd form.
        e.KeyChar = ""
    End Sub

    Private Sub fechalistados1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles fechalistados1.KeyPress
        e.KeyChar = ""
    End Sub


    Private Sub MC1_DateChanged(sender As Object, e As DateRangeEventArgs) Handles MC1.DateChanged
        ' e.Start is the first day of the selected range, so only a single date is kept. The
        ' format matches the dates loaded into mod_oferta from the grid.
        fechalistados1.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC2_DateChanged(sender As Object, e As DateRangeEventArgs) Handles MC2.DateChanged
        fechalistados2.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub MC2_LostFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MC2.LostFocus
        ' Hides the calendar once focus moves elsewhere, so it only shows while a date is being
        ' picked.
        MC2.Visible = False
    End Sub

    Private Sub MC1_LostFocus(sender As Object, e As System.EventArgs) Handles MC1.LostFocus
        MC1.Visible = False
    End Sub

    Private Sub ps1_TextChanged(sender As Object, e As EventArgs) Handles ps1.TextChanged
        Exit Sub
    End Sub

    Private Sub ps1_Validated(sender As Object, e As EventArgs) Handles ps1.Validated
        ' An empty box becomes "0" so CDbl has a number to convert. Other non-numeric text is
        ' passed to CDbl unchanged.
        If ps1.Text = "" Then ps1.Text = "0"
        ' Adds the VAT percentage to the net price and rounds to cents. With ps1 = 100 and iva =
        ' 21: 100 + 100 / 100 * 21 = 121.
        pc1.Text = Math.Round(CDbl(ps1.Text) + ((CDbl(ps1.Text)) / 100 * CDbl(iva.Text)), 2)
    End Sub

    Private Sub pc1_TextChanged(sender As Object, e As EventArgs) Handles pc1.TextChanged
        Exit Sub
    End Sub

    Private Sub pc1_Validated(sender As Object, e As EventArgs) Handles pc1.Validated
        ' Runs the reverse of ps1_Validated, so entering either price fills the other one.
        If pc1.Text = "" Then pc1.Text = "0"
        Dim iva1 As String
        Dim total As String
        If Len(iva.Text) = 1 Then
            iva1 = "0" & iva.Text
        Else
            iva1 = iva.Text
        End If
        ' Builds the divisor as text with the current culture's decimal separator, which CDbl reads
        ' back. Rate "21" gives "1,21", and rate "4" is padded to "04" so it gives "1,04" rather
        ' than "1,4". Rates are expected to have one or two digits.
        total = "1" & Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator & iva1
        ' Divides the gross price by 1 plus the rate. With pc1 = 121 and the divisor 1.21, the
        ' result is 100. Rounding can make the round trip differ by a cent.
        ps1.Text = Math.Round(CDbl(pc1.Text) / CDbl(total), 2)
    End Sub

    Private Sub pso1_TextChanged(sender As Object, e As EventArgs) Handles pso1.TextChanged
        Exit Sub
    End Sub
    Private Sub pso1_Validated(sender As Object, e As EventArgs) Handles pso1.Validated
        ' Unlike ps1, any text that is not numeric is reset to "0", not only empty text.
        If Not IsNumeric(pso1.Text) Then pso1.Text = "0"
        ' Same net-to-gross formula as ps1_Validated, applied to the second price pair. With pso1
        ' = 50 and iva = 10: 50 + 5 = 55.
        pco1.Text = Math.Round(CDbl(pso1.Text) + ((CDbl(pso1.Text)) / 100 * CDbl(iva.Text)), 2)
    End Sub

    Private Sub pco1_TextChanged(sender As Object, e As EventArgs) Handles pco1.TextChanged
        Exit Sub
    End Sub

    Private Sub pco1_Validated(sender As Object, e As EventArgs) Handles pco1.Validated
        If Not IsNumeric(pco1.Text) Then pco1.Text = "0"
        Dim iva1 As String
        Dim total As String
        If Len(iva.Text) = 1 Then
            iva1 = "0" & iva.Text
        Else
            iva1 = iva.Text
        End If
        ' The divisor is built as in pc1_Validated, with the culture's decimal separator and a
        ' one-digit rate padded with a zero.
        total = "1" & Globalization.CultureInfo.CurrentCulture.NumberFormat.NumberDecimalSeparator & iva1
        pso1.Text = Math.Round(CDbl(pco1.Text) / CDbl(total), 2)

    End Sub


    Private Sub ComboBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles articulo.KeyPress
        ' Typed keys are discarded, so the article can only be picked from the list.
        e.KeyChar = ""
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles articulo.SelectedIndexChanged
        ' Form1 fills the article details for the new selection.
        Call Form1.llenar_dar_art_oferta()
    End Sub




    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Hides the form instead of closing it, so the instance and its entered values remain for
        ' the next time it is shown.
        Me.Hide()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Empty price boxes are set to "0" before Form1's save routine runs. The offers grid is
        ' then reloaded so the new entry appears.
        If pco1.Text = "" Then pco1.Text = "0"
        If pso1.Text = "" Then pso1.Text = "0"
        Call Form1.altaoferta()
        Call Form1.showgrid_OFERTAS()

    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Reloads the offers grid without saving anything.
        Call Form1.showgrid_OFERTAS()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Loads the offer whose ID is in the first cell into mod_oferta, then sets its article's VAT,
    ''' and opens it for editing. The two double-click handlers below repeat this; the content click
    ''' handler leaves at once, as this one already handles that click.
    ''' </summary>
    Private Sub DataGrid4_CellClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellClick
        Dim codigo As Object
        ' A negative row index means the header row was clicked, so there is no offer to load.
        If e.RowIndex < 0 Then Exit Sub
        codigo = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        ' Rows with a blank first cell hold no offer ID and are skipped.
        If codigo.ToString = "" Then Exit Sub
        codigo = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        Dim pasa As Boolean
        pasa = True

        ' Closing before opening avoids calling Open on a connection that is already open, which
        ' ADO.NET connections reject.
        If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
        Form1.dbCon.Open()
        Try
        Catch myerror As MySql.Data.MySqlClient.MySqlException
            MsgBox(myerror.Message.ToString)
            Call Form1.gestion_de_error(myerror.Message.ToString)
            pasa = False
        End Try
        'prepara form para guardar

        With mod_oferta
            ' Resets mod_oferta's fields so values from a previously opened offer do not remain.
            ' If no OFERTAS row matches, these placeholders stay. The "-" article ID then matches
            ' no ARTICULOS row, so the VAT selection is left unchanged.
            .ID_art.Text = "-"
            .nom_art.Text = "-"
            .pso1.Text = "0"
            .pco1.Text = "0"
            .fechalistados1.Text = ""
            .fechalistados2.Text = ""
            .id_o.Text = ""

            Dim ExportCommand As New MySql.Data.MySqlClient.MySqlCommand
            Dim dtr1 As IDataReader
            ExportCommand.Connection = Form1.dbCon
            ExportCommand.CommandText = "SELECT * FROM `OFERTAS` WHERE `ID`=@id;"
            ExportCommand.Parameters.AddWithValue("@id", Str(codigo))
            ExportCommand.CommandType = CommandType.Text
            ' Each matching row overwrites the fields, so if several rows matched, the last one
            ' read would win.
            dtr1 = ExportCommand.ExecuteReader
            While dtr1.Read
                .ID_art.Text = dtr1("id_Art")
                .nom_art.Text = dtr1("art")
                Dim fec1 As Date
                fec1 = dtr1("fecha_desde")
                ' Dates are shown in the same yyyy-MM-dd form that the calendars write.
                .fechalistados1.Text = Format(fec1, "yyyy-MM-dd")
                Dim fec2 As Date
                fec2 = dtr1("fecha_hasta")
                .fechalistados2.Text = Format(fec2, "yyyy-MM-dd")
                .pso1.Text = dtr1("precio_oferta")
                .pco1.Text = dtr1("precio_oferta_c")
                .id_o.Text = dtr1("id")
            End While
            ' Closing the connection also ends reader dtr1, which has to happen before the same
            ' connection can run the ARTICULOS query.
            Form1.dbCon.Close()
            'relleno el iva

            If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
            Form1.dbCon.Open()
            Dim HelpCommand As New MySql.Data.MySqlClient.MySqlCommand
            Dim dtr6 As IDataReader

            HelpCommand.Connection = Form1.dbCon
            HelpCommand.CommandText = "SELECT * FROM ARTICULOS where id = @id;"
            ' The article ID comes from the OFERTAS row just read, so this lookup depends on the
            ' first query having run.
            HelpCommand.Parameters.AddWithValue("@id", .ID_art.Text)
            HelpCommand.CommandType = CommandType.Text


            Try
                dtr6 = HelpCommand.ExecuteReader
            Catch
                ' If the article query fails, a message is shown and the handler returns before
                ' mod_oferta is displayed.
                Form1.Msg_temp(5, "Error " & Err.Description, "", 2)
                Exit Sub
            End Try


            While dtr6.Read
                Try
                    ' The article's stored VAT value is taken as a position in mod_oferta's VAT
                    ' list. If Val gives an index outside that list, the assignment throws, the
                    ' empty catch swallows it, and the previous selection stays.
                    mod_oferta.iva.SelectedIndex = Val(dtr6("iva"))


                Catch ex As Exception

                End Try

            End While
            dtr6 = Nothing
        End With
        Form1.dbCon.Close()

        ' ShowDialog blocks here until mod_oferta is closed.
        mod_oferta.ShowDialog()
    End Sub

    Private Sub DataGrid4_CellContentClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick
        ' CellClick is raised for the same click and already opens the offer's edit form.
        Exit Sub
        Dim codigo As Object
        If e.RowIndex < 0 Then Exit Sub
        ' The rest of this body never runs because of the Exit Sub above. It matches CellClick
        ' except for the Msg_temp arguments.
        codigo = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If codigo.ToString = "" Then Exit Sub
        codigo = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        Dim pasa As Boolean
        pasa = True

        If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
        Form1.dbCon.Open()
        Try
        Catch myerror As MySql.Data.MySqlClient.MySqlException
            MsgBox(myerror.Message.ToString)
            Call Form1.gestion_de_error(myerror.Message.ToString)
            pasa = False
        End Try
        'prepara form para guardar

        With mod_oferta
            .ID_art.Text = "-"
            .nom_art.Text = "-"
            .pso1.Text = "0"
            .pco1.Text = "0"
            .fechalistados1.Text = ""
            .fechalistados2.Text = ""
            .id_o.Text = ""

            Dim ExportCommand As New MySql.Data.MySqlClient.MySqlCommand
            Dim dtr1 As IDataReader
            ExportCommand.Connection = Form1.dbCon
            ExportCommand.CommandText = "SELECT * FROM `OFERTAS` WHERE `ID`=@id;"
            ExportCommand.Parameters.AddWithValue("@id", Str(codigo))
            ExportCommand.CommandType = CommandType.Text
            dtr1 = ExportCommand.ExecuteReader
            While dtr1.Read
                .ID_art.Text = dtr1("id_Art")
                .nom_art.Text = dtr1("art")
                Dim fec1 As Date
                fec1 = dtr1("fecha_desde")
                .fechalistados1.Text = Format(fec1, "yyyy-MM-dd")
                Dim fec2 As Date
                fec2 = dtr1("fecha_hasta")
                .fechalistados2.Text = Format(fec2, "yyyy-MM-dd")
                .pso1.Text = dtr1("precio_oferta")
                .pco1.Text = dtr1("precio_oferta_c")
                .id_o.Text = dtr1("id")
            End While
            Form1.dbCon.Close()
            'relleno el iva

            If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
            Form1.dbCon.Open()
            Dim HelpCommand As New MySql.Data.MySqlClient.MySqlCommand
            Dim dtr6 As IDataReader

            HelpCommand.Connection = Form1.dbCon
            HelpCommand.CommandText = "SELECT * FROM ARTICULOS where id = @id;"
            HelpCommand.Parameters.AddWithValue("@id", .ID_art.Text)
            HelpCommand.CommandType = CommandType.Text


            Try
                dtr6 = HelpCommand.ExecuteReader
            Catch
                Form1.Msg_temp(5, "Error ", Err.Description, 2)
                Exit Sub
            End Try


            While dtr6.Read
                Try
                    mod_oferta.iva.SelectedIndex = Val(dtr6("iva"))

                Catch ex As Exception

                End Try

            End While
            dtr6 = Nothing
            Form1.dbCon.Close()
        End With
        mod_oferta.ShowDialog()
    End Sub

    Private Sub DataGrid4_CellContentDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellContentDoubleClick
        ' Same loading sequence as CellClick, raised on a double-click over a cell's content.
        Dim codigo As Object
        If e.RowIndex < 0 Then Exit Sub
        codigo = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If codigo.ToString = "" Then Exit Sub
        codigo = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        Dim pasa As Boolean
        pasa = True

        If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
        Form1.dbCon.Open()
        Try
        Catch myerror As MySql.Data.MySqlClient.MySqlException
            MsgBox(myerror.Message.ToString)
            Call Form1.gestion_de_error(myerror.Message.ToString)
            pasa = False
        End Try
        'prepara form para guardar

        With mod_oferta
            .ID_art.Text = "-"
            .nom_art.Text = "-"
            .pso1.Text = "0"
            .pco1.Text = "0"
            .fechalistados1.Text = ""
            .fechalistados2.Text = ""
            .id_o.Text = ""

            Dim ExportCommand As New MySql.Data.MySqlClient.MySqlCommand
            Dim dtr1 As IDataReader
            ExportCommand.Connection = Form1.dbCon
            ExportCommand.CommandText = "SELECT * FROM `OFERTAS` WHERE `ID`=@id;"
            ExportCommand.Parameters.AddWithValue("@id", Str(codigo))
            ExportCommand.CommandType = CommandType.Text
            dtr1 = ExportCommand.ExecuteReader
            While dtr1.Read
                .ID_art.Text = dtr1("id_Art")
                .nom_art.Text = dtr1("art")
                Dim fec1 As Date
                fec1 = dtr1("fecha_desde")
                .fechalistados1.Text = Format(fec1, "yyyy-MM-dd")
                Dim fec2 As Date
                fec2 = dtr1("fecha_hasta")
                .fechalistados2.Text = Format(fec2, "yyyy-MM-dd")
                .pso1.Text = dtr1("precio_oferta")
                .pco1.Text = dtr1("precio_oferta_c")
                .id_o.Text = dtr1("id")
            End While
            Form1.dbCon.Close()
            'relleno el iva

            If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
            Form1.dbCon.Open()
            Dim HelpCommand As New MySql.Data.MySqlClient.MySqlCommand
            Dim dtr6 As IDataReader

            HelpCommand.Connection = Form1.dbCon
            HelpCommand.CommandText = "SELECT * FROM ARTICULOS where id = @id;"
            HelpCommand.Parameters.AddWithValue("@id", .ID_art.Text)
            HelpCommand.CommandType = CommandType.Text


            Try
                dtr6 = HelpCommand.ExecuteReader
            Catch
                ' Here the error text goes in Msg_temp's third argument, where CellClick puts it
                ' in the second.
                Form1.Msg_temp(5, "Error ", Err.Description, 2)
                Exit Sub
            End Try


            While dtr6.Read
                Try
                    mod_oferta.iva.SelectedIndex = Val(dtr6("iva"))

                Catch ex As Exception

                End Try

            End While
            dtr6 = Nothing
        End With
        ' The connection is closed after the With block, just before the modal form is shown.
        Form1.dbCon.Close()
        mod_oferta.ShowDialog()
    End Sub


    Private Sub DataGrid4_CellDoubleClick(sender As Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellDoubleClick
        ' Same loading sequence again, raised on a double-click anywhere in a cell.
        Dim codigo As Object
        If e.RowIndex < 0 Then Exit Sub
        codigo = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If codigo.ToString = "" Then Exit Sub
        codigo = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        Dim pasa As Boolean
        pasa = True

        If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
        Form1.dbCon.Open()
        Try
        Catch myerror As MySql.Data.MySqlClient.MySqlException
            MsgBox(myerror.Message.ToString)
            Call Form1.gestion_de_error(myerror.Message.ToString)
            pasa = False
        End Try
        'prepara form para guardar

        With mod_oferta
            .ID_art.Text = "-"
            .nom_art.Text = "-"
            .pso1.Text = "0"
            .pco1.Text = "0"
            .fechalistados1.Text = ""
            .fechalistados2.Text = ""
            .id_o.Text = ""

            Dim ExportCommand As New MySql.Data.MySqlClient.MySqlCommand
            Dim dtr1 As IDataReader
            ExportCommand.Connection = Form1.dbCon
            ExportCommand.CommandText = "SELECT * FROM `OFERTAS` WHERE `ID`=@id;"
            ExportCommand.Parameters.AddWithValue("@id", Str(codigo))
            ExportCommand.CommandType = CommandType.Text
            dtr1 = ExportCommand.ExecuteReader
            While dtr1.Read
                .ID_art.Text = dtr1("id_Art")
                .nom_art.Text = dtr1("art")
                Dim fec1 As Date
                fec1 = dtr1("fecha_desde")
                .fechalistados1.Text = Format(fec1, "yyyy-MM-dd")
                Dim fec2 As Date
                fec2 = dtr1("fecha_hasta")
                .fechalistados2.Text = Format(fec2, "yyyy-MM-dd")
                .pso1.Text = dtr1("precio_oferta")
                .pco1.Text = dtr1("precio_oferta_c")
                .id_o.Text = dtr1("id")
            End While
            Form1.dbCon.Close()
            'relleno el iva

            If Form1.dbCon IsNot Nothing Then Form1.dbCon.Close()
            Form1.dbCon.Open()
            Dim HelpCommand As New MySql.Data.MySqlClient.MySqlCommand
            Dim dtr6 As IDataReader

            HelpCommand.Connection = Form1.dbCon
            HelpCommand.CommandText = "SELECT * FROM ARTICULOS where id = @id;"
            HelpCommand.Parameters.AddWithValue("@id", .ID_art.Text)
            HelpCommand.CommandType = CommandType.Text


            Try
                dtr6 = HelpCommand.ExecuteReader
            Catch
                Form1.Msg_temp(5, "Error ", Err.Description, 2)
                Exit Sub
            End Try


            While dtr6.Read
                Try
                    mod_oferta.iva.SelectedIndex = Val(dtr6("iva"))


                Catch ex As Exception

                End Try

            End While
            dtr6 = Nothing
        End With
        ' The connection is closed before the modal form opens, so mod_oferta starts with no open
        ' reader on it.
        Form1.dbCon.Close()
        mod_oferta.ShowDialog()
    End Sub

    Private Sub Label8_Click(sender As Object, e As EventArgs) Handles Label8.Click

    End Sub

    Private Sub Button4_Click_1(sender As Object, e As EventArgs) Handles Button4.Click
        ' Opens the offers barcode-reading form modally, so this form waits until it closes.
        lect_cod_bar_OFERTAS.ShowDialog()
    End Sub

    Private Sub alta_Oferta_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub iva_SelectedIndexChanged(sender As Object, e As EventArgs) Handles iva.SelectedIndexChanged

    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim re As String
        ' re is a String, so each assignment turns the number into text, and CDbl converts it back
        ' for the next step.
        re = CDbl(pc1.Text)
        ' Reduces the pc1 price by the percentage in d_temp. With pc1 = 100 and d_temp = 10: 100 -
        ' 100 * 10 / 100 = 90.
        re = re - ((CDbl(re) * CDbl(d_temp.Text)) / 100)
        re = Math.Round(CDbl(re), 2)
        ' The rounded amount passes through Form1.poner_ceros_importes before it is written to
        ' pco1.
        re = Form1.poner_ceros_importes(re)
        pco1.Text = re


        ' pco1 has just been written, so this guard only applies if the Form1 helper returned
        ' empty text.
        If pco1.Text = "" Then pco1.Text = "0"
        Dim iva1 As String
        Dim total As String
        If Len(iva.Text) = 1 Then
            iva1 = "0" & iva.Text
        Else
            iva1 = iva.Text
        End If
        ' Here the divisor uses a literal comma as its separator, while the validated handlers use
        ' the culture's separator. With iva = 21, the text is "1,21".
        total = "1," & iva1
        ' Fills the net box from the reduced gross price. With pco1 = 90 and a divisor of 1.21: 90
        ' / 1.21 = 74.38.
        pso1.Text = Math.Round(CDbl(pco1.Text) / CDbl(total), 2)
    End Sub
End Class
