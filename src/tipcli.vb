''' <summary>
''' A Windows Forms window for editing rows of the TIPO_CLIENTE table through the connection and
''' routines kept on Form1. Button2 hands the numeric value of cod to Form1.Guardar_TIPO_CLIENTE,
''' clears the entry boxes and has Form1 refresh them. Four grid event handlers run the same lookup:
''' they close and reopen the shared Form1.dbCon, select the row whose ID is in the clicked row's
''' first cell, and copy its id, descripcion, codigo and descuento into the edit boxes. Button1
''' calls Form1.modificartipocli only when moddescu is filled in.
''' </summary>
Public Class tipcli

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' Val reads only the leading number of the text, so "12abc" gives 12 and empty or
        ' non-numeric text gives 0. CInt then turns that Double into the Integer passed to Form1.
        Form1.Guardar_TIPO_CLIENTE(CInt(Val(cod.Text)))

        'limpiar registros 
        Ncod.Text = ""
        desc.Text = ""
        dto.Text = ""
        ' cod is refilled from Form1.ulttipcli after the boxes are cleared. The two fill calls
        ' then run after the save.
        cod.Text = Form1.ulttipcli()
        Form1.llenartipocli()
        Form1.llenarTIPO_CLIENTE()

    End Sub

    ''' <summary>
    ''' Runs the same TIPO_CLIENTE lookup as the other three grid handlers. Clicking a cell's
    ''' content raises both CellClick and CellContentClick, so the query runs twice for one click.
    ''' </summary>
    Private Sub DataGrid3_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid3.CellClick


        Dim id As Object
        Dim yaexiste As Boolean = True


        ' Clicking a header gives a RowIndex of -1, and Rows(-1) would throw, so the handler stops
        ' here.
        If e.RowIndex < 0 Then Exit Sub

        Dim cellID As Object = DataGrid3.Rows(e.RowIndex).Cells(0).Value

        ' An empty first cell leaves no ID to search for, so no query is sent.
        If cellID.ToString = "" Then : Exit Sub
        End If

        id = DataGrid3.Rows(e.RowIndex).Cells(0).Value

        ' Closing first lets Open succeed even when an earlier handler left the shared connection
        ' open. If dbCon is Nothing, the Open call below throws inside the Try, and the handler
        ' leaves through yaexiste.
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open()

        Catch myerror As Exception
            MsgBox(myerror.Message.ToString)
            yaexiste = False
        End Try
        If Not yaexiste Then Exit Sub

        Dim sqlComm As New MySql.Data.MySqlClient.MySqlCommand
        Dim sqlReader As IDataReader
        sqlComm.Connection = Form1.dbCon

        sqlComm.CommandText = "SELECT * FROM `TIPO_CLIENTE` WHERE `ID`=@id;"
        ' Str turns the cell value into text with a leading space for non-negative numbers, so 7
        ' is sent as " 7".
        sqlComm.Parameters.AddWithValue("@id", Str(id))
        sqlComm.CommandType = CommandType.Text
        sqlReader = sqlComm.ExecuteReader

        ' With no matching row, the edit boxes keep whatever text they held before. If several
        ' rows matched, the last one read would be left showing.
        Do While sqlReader.Read
            elcod.Text = sqlReader("id")
            moddesc.Text = sqlReader("descripcion")
            modcod.Text = sqlReader("codigo")
            moddescu.Text = sqlReader("descuento")
        Loop
        ' The connection is left closed, which is the state the next handler's close-then-open
        ' step expects.
        Form1.dbCon.Close()

    End Sub


    ''' <summary>
    ''' Copy of the CellClick lookup, raised when the content of a cell is clicked.
    ''' </summary>
    Private Sub DataGrid3_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid3.CellContentClick

        Dim id As Object
        Dim yaexiste As Boolean = True


        If e.RowIndex < 0 Then Exit Sub

        Dim cellID As Object = DataGrid3.Rows(e.RowIndex).Cells(0).Value

        If cellID.ToString = "" Then : Exit Sub
        End If

        id = DataGrid3.Rows(e.RowIndex).Cells(0).Value

        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open()

        Catch myerror As Exception
            MsgBox(myerror.Message.ToString)
            yaexiste = False
        End Try
        If Not yaexiste Then Exit Sub

        Dim sqlComm As New MySql.Data.MySqlClient.MySqlCommand
        Dim sqlReader As IDataReader
        sqlComm.Connection = Form1.dbCon

        sqlComm.CommandText = "SELECT * FROM `TIPO_CLIENTE` WHERE `ID`=@id;"
        sqlComm.Parameters.AddWithValue("@id", Str(id))
        sqlComm.CommandType = CommandType.Text
        sqlReader = sqlComm.ExecuteReader

        Do While sqlReader.Read
            elcod.Text = sqlReader("id")
            moddesc.Text = sqlReader("descripcion")
            modcod.Text = sqlReader("codigo")
            moddescu.Text = sqlReader("descuento")
        Loop
        Form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' Copy of the CellClick lookup, raised when the content of a cell is double-clicked.
    ''' </summary>
    Private Sub DataGrid3_CellContentDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid3.CellContentDoubleClick


        Dim id As Object
        Dim yaexiste As Boolean = True


        If e.RowIndex < 0 Then Exit Sub

        Dim cellID As Object = DataGrid3.Rows(e.RowIndex).Cells(0).Value

        If cellID.ToString = "" Then : Exit Sub
        End If

        id = DataGrid3.Rows(e.RowIndex).Cells(0).Value

        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open()

        Catch myerror As Exception
            MsgBox(myerror.Message.ToString)
            yaexiste = False
        End Try
        If Not yaexiste Then Exit Sub

        Dim sqlComm As New MySql.Data.MySqlClient.MySqlCommand
        Dim sqlReader As IDataReader
        sqlComm.Connection = Form1.dbCon

        sqlComm.CommandText = "SELECT * FROM `TIPO_CLIENTE` WHERE `ID`=@id;"
        sqlComm.Parameters.AddWithValue("@id", Str(id))
        sqlComm.CommandType = CommandType.Text
        sqlReader = sqlComm.ExecuteReader

        Do While sqlReader.Read
            elcod.Text = sqlReader("id")
            moddesc.Text = sqlReader("descripcion")
            modcod.Text = sqlReader("codigo")
            moddescu.Text = sqlReader("descuento")
        Loop
        Form1.dbCon.Close()

    End Sub

    ''' <summary>
    ''' Copy of the CellClick lookup, raised on a cell double-click.
    ''' </summary>
    Private Sub DataGrid3_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid3.CellDoubleClick
        Dim id As Object
        Dim yaexiste As Boolean = True


        If e.RowIndex < 0 Then Exit Sub

        Dim cellID As Object = DataGrid3.Rows(e.RowIndex).Cells(0).Value

        If cellID.ToString = "" Then : Exit Sub
        End If

        id = DataGrid3.Rows(e.RowIndex).Cells(0).Value

        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open()

        Catch myerror As Exception
            MsgBox(myerror.Message.ToString)
            yaexiste = False
        End Try
        If Not yaexiste Then Exit Sub

        Dim sqlComm As New MySql.Data.MySqlClient.MySqlCommand
        Dim sqlReader As IDataReader
        sqlComm.Connection = Form1.dbCon

        sqlComm.CommandText = "SELECT * FROM `TIPO_CLIENTE` WHERE `ID`=@id;"
        sqlComm.Parameters.AddWithValue("@id", Str(id))
        sqlComm.CommandType = CommandType.Text
        sqlReader = sqlComm.ExecuteReader

        Do While sqlReader.Read
            elcod.Text = sqlReader("id")
            moddesc.Text = sqlReader("descripcion")
            modcod.Text = sqlReader("codigo")
            moddescu.Text = sqlReader("descuento")
        Loop
        Form1.dbCon.Close()


    End Sub

   
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Only the discount box is checked before the update. My.Settings.idioma selects the
        ' language of the message, and any value other than "1", "2" or "3" falls back to the
        ' Spanish text.
        If moddescu.Text = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Introduzca Descuento del Tipo de Cliente")
                Case "2"
                    MsgBox("Entrez rabais Type de client")
                Case "3"
                    MsgBox("Enter Customer Type discount")
                Case Else
                    MsgBox("Introduzca Descuento del Tipo de Cliente")
            End Select

        Else
            ' The modify call comes first, so the refill runs after the change is made.
            Form1.modificartipocli()
            Form1.llenartipocli()
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        ' Hide keeps this form instance and the text in its boxes, so showing it again brings back
        ' the last values.
        Me.Hide()
    End Sub


    Private Sub tipcli_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
