' Runs the reservations window: panel1, Panel2 and Panel4 are alternative views, and only one of
' them is shown at a time. Clicking a customer row fills the new-reservation fields from the
' CLIENTES table, and clicking a reservation row stores its id in id_t, where the load and delete
' buttons read it. Saving, editing, table checks and grid refreshes are handed to methods on the
' default Form1 instance. Those methods share Form1.dbCon with this form, which is closed and
' reopened around every query here. Saving depends on occ being false after the table check has
' run.
Imports MySql.Data.MySqlClient
Public Class RESERVAS
    ''' <summary>
    ''' Availability flag that gates both save buttons. It is public, and in this form it is only
    ''' ever reset to False, by borrar_todo and borrar_todo2.
    ''' </summary>
    Public occ As Boolean = False
    ''' <summary>
    ''' Shows the first view and hides the other two.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        panel1.Visible = True
        Panel2.Visible = False
        Panel4.Visible = False
    End Sub

    ''' <summary>
    ''' Switches to the second view.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click


        Panel2.Visible = True
        panel1.Visible = False
        Panel4.Visible = False
    End Sub

    Private Sub Panel2_Paint(sender As Object, e As PaintEventArgs) Handles Panel2.Paint

    End Sub

    Private Sub Panel3_Paint(sender As Object, e As PaintEventArgs) Handles Panel3.Paint

    End Sub

    ''' <summary>
    ''' Assigning Nothing turns the typed character into Chr(0), so keystrokes are discarded and the
    ''' value can only be changed by picking from the list. The same trick is used on ComboBox1,
    ''' ComboBox3 and the date boxes.
    ''' </summary>
    Private Sub ComboBox2_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBox2.KeyPress
        e.KeyChar = Nothing
    End Sub

    Private Sub ComboBox2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox2.SelectedIndexChanged
        ' A change of dining room reloads the table choices through Form1.
        Form1.llenarMESAS()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' The radio button decides which search is run on que.Text: the text search when
        ' RadioButton1 is checked, otherwise the id search.
        If RadioButton1.Checked Then
            Form1.showgridbus(que.Text)
        Else
            Form1.showgridbusid(que.Text)
        End If
    End Sub

    Private Sub MC1_DateChanged(sender As Object, e As DateRangeEventArgs) Handles MC1.DateChanged
        ' Dates are written as yyyy-MM-dd, for example 5 March 2024 becomes "2024-03-05". The same
        ' format is used for every calendar-fed box in this form.
        fechalistados1.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    ''' <summary>
    ''' Loads the clicked customer into the new-reservation fields. Column 0 of the grid must hold
    ''' the customer id.
    ''' </summary>
    Private Sub DataGrid1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid1.CellClick


        Dim aux As Object
        Dim alta_categoria As Boolean
        Dim dataReader As MySqlDataReader


        ' A RowIndex of -1 means the header row was clicked, so there is no data to read.
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        ' Str formats the value as text and gives non-negative numbers a leading space, so an id
        ' of 7 is sent as " 7".
        aux = DataGrid1.Rows(e.RowIndex).Cells(0).Value

        If aux.ToString = "" Then
            Exit Sub
        End If

        aux = DataGrid1.Rows(e.RowIndex).Cells(0).Value

        alta_categoria = True

        ' The shared connection is closed first, so that Open does not fail on a connection left
        ' open elsewhere.
        If Not (Form1.dbCon Is Nothing) Then
            Form1.dbCon.Close()
        End If


        Try
            Form1.dbCon.Open()
        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            alta_categoria = False
            Exit Sub
        End Try

        Dim q As New MySql.Data.MySqlClient.MySqlCommand

        q.Connection = Form1.dbCon
        q.CommandText = "SELECT * FROM `CLIENTES` WHERE `ID`=@id;"
        q.Parameters.AddWithValue("@id", Str(aux))
        q.CommandType = CommandType.Text
        dataReader = q.ExecuteReader

        ' If several rows match, each later row overwrites the fields, so the last one read wins.
        ' If none match, the fields keep their previous values.
        While dataReader.Read()
            cod.Text = dataReader("id")
            nombre.Text = dataReader("nombre")
            apellidos.Text = dataReader("apellidos")
            telefono.Text = dataReader("telefono")



        End While
        Form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' Has the same body as the CellClick handler. A click on cell content raises both events, so
    ''' the lookup can run twice for a single click.
    ''' </summary>
    Private Sub DataGrid1_CellContentClick_1(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid1.CellContentClick


        Dim aux As Object
        Dim alta_categoria As Boolean
        Dim dataReader As MySqlDataReader


        If e.RowIndex < 0 Then
            Exit Sub
        End If

        aux = DataGrid1.Rows(e.RowIndex).Cells(0).Value

        If aux.ToString = "" Then
            Exit Sub
        End If

        aux = DataGrid1.Rows(e.RowIndex).Cells(0).Value

        alta_categoria = True

        If Not (Form1.dbCon Is Nothing) Then
            Form1.dbCon.Close()
        End If


        Try
            Form1.dbCon.Open()
        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            alta_categoria = False
            Exit Sub
        End Try

        Dim q As New MySql.Data.MySqlClient.MySqlCommand

        q.Connection = Form1.dbCon
        q.CommandText = "SELECT * FROM `CLIENTES` WHERE `ID`=@id;"
        q.Parameters.AddWithValue("@id", Str(aux))
        q.CommandType = CommandType.Text
        dataReader = q.ExecuteReader

        While dataReader.Read()
            cod.Text = dataReader("id")
            nombre.Text = dataReader("nombre")
            apellidos.Text = dataReader("apellidos")
            telefono.Text = dataReader("telefono")



        End While
        Form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' Repeats the customer lookup for double-clicks on cell content.
    ''' </summary>
    Private Sub DataGrid1_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid1.CellContentDoubleClick

        Dim aux As Object
        Dim alta_categoria As Boolean
        Dim dataReader As MySqlDataReader


        If e.RowIndex < 0 Then
            Exit Sub
        End If

        aux = DataGrid1.Rows(e.RowIndex).Cells(0).Value

        If aux.ToString = "" Then
            Exit Sub
        End If

        aux = DataGrid1.Rows(e.RowIndex).Cells(0).Value

        alta_categoria = True

        If Not (Form1.dbCon Is Nothing) Then
            Form1.dbCon.Close()
        End If


        Try
            Form1.dbCon.Open()
        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            alta_categoria = False
            Exit Sub
        End Try

        Dim q As New MySql.Data.MySqlClient.MySqlCommand

        q.Connection = Form1.dbCon
        q.CommandText = "SELECT * FROM `CLIENTES` WHERE `ID`=@id;"
        q.Parameters.AddWithValue("@id", Str(aux))
        q.CommandType = CommandType.Text
        dataReader = q.ExecuteReader

        While dataReader.Read()
            cod.Text = dataReader("id")
            nombre.Text = dataReader("nombre")
            apellidos.Text = dataReader("apellidos")
            telefono.Text = dataReader("telefono")


        End While
        Form1.dbCon.Close()

    End Sub

    ''' <summary>
    ''' Repeats the customer lookup for any cell double-click.
    ''' </summary>
    Private Sub DataGrid1_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid1.CellDoubleClick

        Dim aux As Object
        Dim alta_categoria As Boolean
        Dim dataReader As MySqlDataReader


        If e.RowIndex < 0 Then
            Exit Sub
        End If

        aux = DataGrid1.Rows(e.RowIndex).Cells(0).Value

        If aux.ToString = "" Then
            Exit Sub
        End If

        aux = DataGrid1.Rows(e.RowIndex).Cells(0).Value

        alta_categoria = True

        If Not (Form1.dbCon Is Nothing) Then
            Form1.dbCon.Close()
        End If


        Try
            Form1.dbCon.Open()
        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            alta_categoria = False
            Exit Sub
        End Try

        Dim q As New MySql.Data.MySqlClient.MySqlCommand

        q.Connection = Form1.dbCon
        q.CommandText = "SELECT * FROM `CLIENTES` WHERE `ID`=@id;"
        q.Parameters.AddWithValue("@id", Str(aux))
        q.CommandType = CommandType.Text
        dataReader = q.ExecuteReader

        While dataReader.Read()
            cod.Text = dataReader("id")
            nombre.Text = dataReader("nombre")
            apellidos.Text = dataReader("apellidos")
            telefono.Text = dataReader("telefono")


        End While
        Form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' Saves a new reservation. It runs the table check, then validates the input, saves through
    ''' Form1, clears the fields, refreshes the list and returns to the first view.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click

        Form1.comprobarMESAS()

        ' The check must run before occ is read. A true value stops the save without a message.
        If (occ = True) Then
            Exit Sub
        End If


        ' With no customer selected, the customer code is set to "0" so that the reservation can
        ' still be saved.
        If cod.Text = "" Then
            cod.Text = "0"
        End If

        ' Only blocked when both name and surname are empty. Either one alone is enough.
        If nombre.Text = "" And apellidos.Text = "" Then
            ' The idioma setting picks the message language: "1" Spanish, "2" French, "3" English,
            ' and any other value falls back to Spanish.
            Select Case My.Settings.idioma

                Case "1"

                    MsgBox("Introduzca nombre o apellido para la reserva")
                Case "2"

                    MsgBox("Entrez le nom de la réserve")
                Case "3"

                    MsgBox("Enter Name to the reservation")
                Case Else

                    MsgBox("Introduzca nombre o apellido para la reserva")
            End Select
            Exit Sub

        End If

        ' An empty guest count or "0" is rejected. Other text is passed on unchanged.
        If comensales.Text = "" Or comensales.Text = "0" Then
            Select Case My.Settings.idioma

                Case "1"

                    MsgBox("Introduzca Nº de comensales para la reserva")
                Case "2"

                    MsgBox("Entrez le nombre de personnes dans la réserve")
                Case "3"

                    MsgBox("Enter number of guests in the reserve")
                Case Else

                    MsgBox("Introduzca Nº de comensales para la reserva")
            End Select

            Exit Sub

        End If



        Form1.Guardar_reserva()
        borrar_todo()

        ' ComboBox1 decides which list is refreshed: index 0 uses showgridRESERVAS_todos, and any
        ' other index uses showgridRESERVAS. Button8, Button10 and Button12 repeat this choice.
        If ComboBox1.SelectedIndex <> 0 Then

            Form1.showgridRESERVAS()
        Else

            Form1.showgridRESERVAS_todos()
        End If
        panel1.Visible = True
        Panel2.Visible = False
        Panel4.Visible = False
    End Sub

    ''' <summary>
    ''' Resets the new-reservation fields: the customer code goes back to "0" and the guest count to
    ''' "2".
    ''' </summary>
    Private Sub borrar_todo()
        cod.Text = "0"
        nombre.Text = ""
        apellidos.Text = ""
        telefono.Text = ""
        comentarios.Text = ""

        comensales.Text = "2"
        ' Setting index 0 raises SelectedIndexChanged, which calls llenarMESAS, but only if the
        ' index actually changes. The explicit call below makes sure the tables are reloaded
        ' either way.
        ComboBox2.SelectedIndex = 0
        Form1.llenarMESAS()
        Select Case My.Settings.idioma

            Case "1"
                Label14.Text = "¿ Disponible ?"


            Case "2"
                Label14.Text = "Disponible?"

            Case "3"
                Label14.Text = "Available?"

            Case Else
                Label14.Text = "¿ Disponible ?"


        End Select
        ' Clearing occ lets the next save attempt go ahead unless the next table check sets it
        ' again.
        occ = False

    End Sub

    ''' <summary>
    ''' Resets the edit-view fields in the same way as borrar_todo. It writes Label14, the same
    ''' label that borrar_todo sets.
    ''' </summary>
    Private Sub borrar_todo2()
        cod2.Text = "0"
        nombre2.Text = ""
        apellidos2.Text = ""
        telefono2.Text = ""
        comentarios2.Text = ""

        comensales2.Text = "2"
        ' Can raise comedor2.SelectedIndexChanged, which reloads the edit-view tables through
        ' llenarMESAS_modi.
        comedor2.SelectedIndex = 0
        Form1.llenarMESAS()
        Select Case My.Settings.idioma

            Case "1"
                Label14.Text = "¿ Disponible ?"


            Case "2"
                Label14.Text = "Disponible?"

            Case "3"
                Label14.Text = "Available?"

            Case Else
                Label14.Text = "¿ Disponible ?"


        End Select
        occ = False

    End Sub
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Hides the window instead of closing it, so its controls keep their current values.
        Me.Hide()
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click

        borrar_todo()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Form1.comprobarMESAS()
    End Sub

    ''' <summary>
    ''' The calendar appears when the date box is clicked, and it hides itself again when it loses
    ''' focus.
    ''' </summary>
    Private Sub TextBox1_Click(sender As Object, e As EventArgs) Handles fechareservas.Click
        mc2.Visible = True

    End Sub

    Private Sub fechaRESERVAS_KeyPress(sender As Object, e As KeyPressEventArgs) Handles fechareservas.KeyPress
        e.KeyChar = Nothing
    End Sub

    Private Sub TextBox1_TextChanged(sender As Object, e As EventArgs) Handles fechareservas.TextChanged

    End Sub

    ''' <summary>
    ''' DateChanged and DateSelected both write the same formatted date, so browsing and confirming
    ''' a date have the same effect.
    ''' </summary>
    Private Sub MonthCalendar1_DateChanged(sender As Object, e As DateRangeEventArgs) Handles mc2.DateChanged
        fechareservas.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub mc2_DateSelected(sender As Object, e As DateRangeEventArgs) Handles mc2.DateSelected
        fechareservas.Text = e.Start.ToString("yyyy-MM-dd")

    End Sub

    Private Sub MonthCalendar1_LostFocus(sender As Object, e As EventArgs) Handles mc2.LostFocus
        mc2.Visible = False

    End Sub

    Private Sub ComboBox1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBox1.KeyPress
        e.KeyChar = Nothing
    End Sub

    Private Sub ComboBox1_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox1.SelectedIndexChanged

    End Sub

    Private Sub ComboBox3_KeyPress(sender As Object, e As KeyPressEventArgs) Handles ComboBox3.KeyPress
        e.KeyChar = Nothing
    End Sub

    Private Sub ComboBox3_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox3.SelectedIndexChanged

    End Sub

    Private Sub fechalistados1_KeyPress(sender As Object, e As KeyPressEventArgs) Handles fechalistados1.KeyPress
        e.KeyChar = Nothing
    End Sub

    Private Sub fechalistados1_TextChanged(sender As Object, e As EventArgs) Handles fechalistados1.TextChanged

    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click

        If ComboBox1.SelectedIndex <> 0 Then

            Form1.showgridRESERVAS()
        Else

            Form1.showgridRESERVAS_todos()
        End If
    End Sub

    Private Sub ComboBox4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles comedor2.SelectedIndexChanged
        Form1.llenarMESAS_modi()
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        Form1.showgridbus(que2.Text)
    End Sub

    Private Sub RESERVAS_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Stores the id from column 0 of the clicked reservation row in id_t. Button9 (load) and
    ''' Button10 (delete) act on that id.
    ''' </summary>
    Private Sub datagrid2_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles datagrid2.CellClick

        Dim aux As Object


        If e.RowIndex < 0 Then
            Exit Sub
        End If

        aux = datagrid2.Rows(e.RowIndex).Cells(0).Value

        If aux.ToString = "" Then
            Exit Sub
        End If

        aux = datagrid2.Rows(e.RowIndex).Cells(0).Value
        id_t.Text = Str(aux)

    End Sub

    Private Sub datagrid2_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles datagrid2.CellContentClick

        Dim aux As Object


        If e.RowIndex < 0 Then
            Exit Sub
        End If

        aux = datagrid2.Rows(e.RowIndex).Cells(0).Value

        If aux.ToString = "" Then
            Exit Sub
        End If

        aux = datagrid2.Rows(e.RowIndex).Cells(0).Value
        id_t.Text = Str(aux)

    End Sub


    ''' <summary>
    ''' Loads the chosen reservation before the edit view is shown, so that view opens already
    ''' filled in.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click

        cargar_reserva(id_t.Text)
        Panel2.Visible = False
        panel1.Visible = False
        Panel4.Visible = True
    End Sub

    ''' <summary>
    ''' Fills the edit-view fields with the reservation whose id matches. Label30 receives the id
    ''' even when no row is found.
    ''' </summary>
    Public Sub cargar_reserva(id As String)
        Dim dataReader As MySqlDataReader


        If Not (Form1.dbCon Is Nothing) Then
            Form1.dbCon.Close()
        End If

        ' This call has no Try block, so a failure to connect is raised to the caller instead of
        ' being shown in a message box.
        Form1.dbCon.Open()


        Dim q As New MySql.Data.MySqlClient.MySqlCommand

        q.Connection = Form1.dbCon
        q.CommandText = "SELECT * FROM `reservas` where id = @id;"
        q.Parameters.AddWithValue("@id", id)
        q.CommandType = CommandType.Text
        dataReader = q.ExecuteReader

        While dataReader.Read()

            cod2.Text = dataReader("cod_cliente")
            nombre2.Text = dataReader("Nombre_cliente")
            apellidos2.Text = dataReader("Apellidos_cliente")
            telefono2.Text = dataReader("Telefono_cliente")
            ' The stored comedor number is used directly as the list position, so comedor 2
            ' selects the third entry. Changing it also reloads the tables through
            ' llenarMESAS_modi.
            comedor2.SelectedIndex = Int(dataReader("comedor"))
            mesa2.Text = dataReader("mesa")
            comensales2.Text = dataReader("Comensales")
            ' Format converts the stored date to yyyy-MM-dd text, the same format the calendars
            ' write.
            fechareserva2.Text = Format(dataReader("fecha"), "yyyy-MM-dd")
            hora2.Text = dataReader("hora")
            comentarios2.Text = dataReader("comentarios")


        End While
        Label30.Text = id
        Form1.dbCon.Close()

    End Sub

    ''' <summary>
    ''' Deletes the reservation whose id is in id_t, confirms with a message, and then refreshes the
    ''' list chosen by ComboBox1.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        If Not (Form1.dbCon Is Nothing) Then
            Form1.dbCon.Close()
        End If

        Form1.dbCon.Open()
        Dim order As String = "delete from RESERVAS WHERE id = @id;"

        Dim npt As New MySql.Data.MySqlClient.MySqlCommand
        npt.CommandText = order
        npt.Parameters.AddWithValue("@id", id_t.Text)
        npt.CommandType = CommandType.Text
        npt.Connection = Form1.dbCon
        npt.ExecuteNonQuery()
        MsgBox("Reserva eliminada")

        Form1.dbCon.Close()
        If ComboBox1.SelectedIndex <> 0 Then

            Form1.showgridRESERVAS()
        Else

            Form1.showgridRESERVAS_todos()
        End If
    End Sub

    ''' <summary>
    ''' The edit view's calendar writes to fechareserva2.
    ''' </summary>
    Private Sub MonthCalendar1_DateChanged_1(sender As Object, e As DateRangeEventArgs) Handles MC3.DateChanged
        fechareserva2.Text = e.Start.ToString("yyyy-MM-dd")
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        ' Runs the edit-view table check on its own, without saving.
        Form1.comprobarMESAS2()
    End Sub

    ''' <summary>
    ''' Saves changes to the loaded reservation. It mirrors Button6: the edit-view check, the same
    ''' occ gate and validation, then MODIFICAR_reserva.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        Form1.comprobarMESAS2()

        If occ = True Then
            Exit Sub
        End If

        If cod2.Text = "" Then
            cod2.Text = "0"
        End If

        If nombre2.Text = "" And apellidos2.Text = "" Then

            Select Case My.Settings.idioma

                Case "1"

                    MsgBox("Introduzca nombre o apellido para la reserva")
                Case "2"

                    MsgBox("Entrez le nom de la réserve")
                Case "3"

                    MsgBox("Enter Name to the reservation")
                Case Else

                    MsgBox("Introduzca nombre o apellido para la reserva")
            End Select
            Exit Sub
        End If

        If comensales2.Text = "" Or comensales2.Text = "0" Then

            Select Case My.Settings.idioma

                Case "1"

                    MsgBox("Introduzca Nº de comensales para la reserva")
                Case "2"

                    MsgBox("Entrez le nombre de personnes dans la réserve")
                Case "3"

                    MsgBox("Enter number of guests in the reserve")
                Case Else

                    MsgBox("Introduzca Nº de comensales para la reserva")
            End Select

            Exit Sub
        End If

        Form1.MODIFICAR_reserva()
        ' Clears the edit fields once the change is saved, and the first view is then shown again.
        borrar_todo2()

        If ComboBox1.SelectedIndex <> 0 Then

            Form1.showgridRESERVAS()
        Else

            Form1.showgridRESERVAS_todos()
        End If
        panel1.Visible = True
        Panel2.Visible = False
        Panel4.Visible = False

    End Sub

End Class
