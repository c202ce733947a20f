' Fills this form's buttons and fields from a MySQL database through the connection shared on
' Form1. actualizar_COMEDORES first clears and hides the nine room buttons, then reads every
' COMEDORES row and shows only the buttons whose id is 1 to 9. CARGAR_dATOS_MESA fetches one MESAS
' row by id into four text fields. Both loaders close Form1.dbCon, reopen it, read, and close it
' again, so they share that one connection and do not hold it between calls.
Imports System.Data
Imports MySql.Data.MySqlClient
Partial Public Class TPV_MESAS_2
    Inherits System.Windows.Forms.Form


    Private Sub TPV_MESAS_2_Load(sender As Object, e As EventArgs)

    End Sub
    ''' <summary>
    ''' Clears text and image and hides all nine room buttons, so a button stays visible only if a
    ''' later load sets it again.
    ''' </summary>
    Public Sub reset_COMEDORES() 'Borra todos familias
        fam1.Text = ""
        fam2.Text = ""
        fam3.Text = ""
        fam4.Text = ""
        fam5.Text = ""
        fam6.Text = ""
        fam7.Text = ""
        fam8.Text = ""
        fam9.Text = ""

        fam1.Image = Nothing
        fam2.Image = Nothing
        fam3.Image = Nothing
        fam4.Image = Nothing
        fam5.Image = Nothing
        fam6.Image = Nothing
        fam7.Image = Nothing
        fam8.Image = Nothing
        fam9.Image = Nothing

        fam1.Visible = False
        fam2.Visible = False
        fam3.Visible = False
        fam4.Visible = False
        fam5.Visible = False
        fam6.Visible = False
        fam7.Visible = False
        fam8.Visible = False
        fam9.Visible = False
    End Sub
    ''' <summary>
    ''' Rebuilds the room buttons. Clearing comes first, so a failed connection leaves every room
    ''' button hidden rather than showing stale rooms.
    ''' </summary>
    Public Sub actualizar_COMEDORES()
        Dim fotoFam() As Byte
        reset_COMEDORES()
        Dim perfecto As Boolean = True
        ' Opening an already open MySqlConnection throws, so the shared connection is closed first
        ' to make the Open below start from a known state.
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open() 'Nos conectamos a la base de datos
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
            Form1.gestion_de_error(ex.Message.ToString)
            perfecto = False
            Exit Sub
        End Try
        Dim dbcmd As New MySqlCommand
        dbcmd.Connection = Form1.dbCon
        dbcmd.CommandText = "SELECT * FROM `COMEDORES`;"
        dbcmd.CommandType = CommandType.Text
        'ejecutamos el comando

        Dim reader As IDataReader
        ' The reader is not inside a Try, so a failed query here propagates to the caller.
        reader = dbcmd.ExecuteReader()

        'recorremos los datos extraidos con el datareader
        Dim descripcion As String

        ' Each row's id is turned into a string and matched to one button slot. For example, a row
        ' with id 4 and descripcion "Terraza" sets fam4 to "Terraza", sets idfam4 to "4" and shows
        ' fam4. Rows with any id other than 1 to 9 match no case and are skipped. If two rows
        ' share an id, the later row's text wins.
        While reader.Read()

            'cargamos las fams
            descripcion = reader.Item("id")
            Select Case descripcion
                Case Is = "1"
                    fam1.Text = reader.Item("descripcion")
                    ' The hidden id label keeps the room's key so the click handler can pass it on
                    ' without another query.
                    idfam1.Text = reader.Item("id")
                    fam1.Visible = True


                Case Is = "2"
                    fam2.Text = reader.Item("descripcion")
                    idfam2.Text = reader.Item("id")
                    fam2.Visible = True


                Case Is = "3"
                    fam3.Text = reader.Item("descripcion")
                    idfam3.Text = reader.Item("id")
                    fam3.Visible = True


                Case Is = "4"
                    fam4.Text = reader.Item("descripcion")
                    idfam4.Text = reader.Item("id")

                    fam4.Visible = True


                Case Is = "5"
                    fam5.Text = reader.Item("descripcion")
                    idfam5.Text = reader.Item("id")
                    fam5.Visible = True


                Case Is = "6"
                    fam6.Text = reader.Item("descripcion")
                    idfam6.Text = reader.Item("id")
                    fam6.Visible = True


                Case Is = "7"
                    fam7.Text = reader.Item("descripcion")
                    idfam7.Text = reader.Item("id")
                    fam7.Visible = True


                Case Is = "8"
                    fam8.Text = reader.Item("descripcion")
                    idfam8.Text = reader.Item("id")
                    fam8.Visible = True


                Case Is = "9"
                    fam9.Text = reader.Item("descripcion")
                    idfam9.Text = reader.Item("id")

                    fam9.Visible = True

            End Select

        End While
        ' Closing the reader before the connection frees the connection for the next command on
        ' Form1.dbCon.
        reader.Close()
        reader = Nothing
        Form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' Passes the id stored for slot 1 when that room button is clicked. The label is empty until
    ''' actualizar_COMEDORES fills it.
    ''' </summary>
    Private Sub fam1_Click(sender As Object, e As EventArgs) Handles fam1.Click
        actualizar_MESAS(idfam1.Text)

    End Sub

    ''' <summary>
    ''' Does the same for the 39 table buttons that reset_COMEDORES does for the rooms: empty text,
    ''' no image, hidden.
    ''' </summary>
    Private Sub reset_MESAS()
        art1.Text = ""
        art2.Text = ""
        art3.Text = ""
        art4.Text = ""
        art5.Text = ""
        art6.Text = ""
        art7.Text = ""
        art8.Text = ""
        art9.Text = ""
        art10.Text = ""
        art11.Text = ""
        art12.Text = ""
        art13.Text = ""
        art14.Text = ""
        art15.Text = ""
        art16.Text = ""
        art17.Text = ""
        art18.Text = ""
        art19.Text = ""
        art20.Text = ""
        art21.Text = ""
        art22.Text = ""
        art23.Text = ""
        art24.Text = ""
        art25.Text = ""
        art26.Text = ""
        art27.Text = ""
        art28.Text = ""
        art29.Text = ""
        art30.Text = ""
        art31.Text = ""
        art32.Text = ""
        art33.Text = ""
        art34.Text = ""
        art35.Text = ""
        art36.Text = ""
        art37.Text = ""
        art38.Text = ""
        art39.Text = ""

        art1.Image = Nothing
        art2.Image = Nothing
        art3.Image = Nothing
        art4.Image = Nothing
        art5.Image = Nothing
        art6.Image = Nothing
        art7.Image = Nothing
        art8.Image = Nothing
        art9.Image = Nothing

        art10.Image = Nothing
        art11.Image = Nothing
        art12.Image = Nothing
        art13.Image = Nothing
        art14.Image = Nothing
        art15.Image = Nothing
        art16.Image = Nothing
        art17.Image = Nothing
        art18.Image = Nothing
        art19.Image = Nothing

        art20.Image = Nothing
        art21.Image = Nothing
        art22.Image = Nothing
        art23.Image = Nothing
        art24.Image = Nothing
        art25.Image = Nothing
        art26.Image = Nothing
        art27.Image = Nothing
        art28.Image = Nothing
        art29.Image = Nothing

        art30.Image = Nothing
        art31.Image = Nothing
        art32.Image = Nothing
        art33.Image = Nothing
        art34.Image = Nothing
        art35.Image = Nothing
        art36.Image = Nothing
        art37.Image = Nothing
        art38.Image = Nothing
        art39.Image = Nothing

        art1.Visible = False
        art2.Visible = False
        art3.Visible = False
        art4.Visible = False
        art5.Visible = False
        art6.Visible = False
        art7.Visible = False
        art8.Visible = False
        art9.Visible = False

        art10.Visible = False
        art11.Visible = False
        art12.Visible = False
        art13.Visible = False
        art14.Visible = False
        art15.Visible = False
        art16.Visible = False
        art17.Visible = False
        art18.Visible = False
        art19.Visible = False

        art20.Visible = False
        art21.Visible = False
        art22.Visible = False
        art23.Visible = False
        art24.Visible = False
        art25.Visible = False
        art26.Visible = False
        art27.Visible = False
        art28.Visible = False
        art29.Visible = False

        art30.Visible = False
        art31.Visible = False
        art32.Visible = False
        art33.Visible = False
        art34.Visible = False
        art35.Visible = False
        art36.Visible = False
        art37.Visible = False
        art38.Visible = False
        art39.Visible = False

    End Sub

    ''' <summary>
    ''' Loads one table by its ID into the diner count, room and table-number fields. When no row
    ''' matches, the loop never runs and the four fields keep the values they had before.
    ''' </summary>
    Private Sub CARGAR_dATOS_MESA(ID_MESA As String) 'SI EXISTE LA MESA LA CARGA SINO DEJA EN BLANCO
        Dim perfecto = True
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open() 'Nos conectamos a la base de datos
        Catch ex As Exception
            MsgBox(ex.Message.ToString)
            perfecto = False
            Exit Sub
        End Try
        Dim dbcmd As New MySqlCommand
        dbcmd.Connection = Form1.dbCon
        ' The ID goes in as the @id parameter rather than being joined into the SQL text, so the
        ' value cannot change the statement.
        dbcmd.CommandText = "SELECT * FROM `MESAS` WHERE `ID`=@id;"
        dbcmd.Parameters.AddWithValue("@id", ID_MESA)
        dbcmd.CommandType = CommandType.Text
        Try
            Dim reader As IDataReader
            reader = dbcmd.ExecuteReader()

            'recorremos los datos extraidos con el datareader
            While reader.Read()
                Try

                    ' The same diner count fills both N_comensales and com_def.
                    N_comensales.Text = reader.Item("n_comensales")
                    com_def.Text = reader.Item("n_comensales")
                    comedor.Text = reader.Item("N_comedor")
                    mesa.Text = reader.Item("n_mesa")
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Exit Sub
                End Try
            End While
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Form1.dbCon.Close()
    End Sub


End Class
