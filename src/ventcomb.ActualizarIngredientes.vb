' Fills up to thirty ingredient slots on this form from the thirty ci combo boxes of dat_Art_temp,
' then looks each one up in the INGREDIENTES table. The method first calls reset_ARTICULOS. It
' then goes slot by slot, cuts the selected combo text at its first space, and stores the leading
' part in ingposN as the ingredient id. Only after all thirty ids are parsed does it choose and
' open one of Form1's shared connections, dbCon6 or dbCon, and tint the form to show which one.
' One reused command runs a parameterised SELECT for each non-empty id and writes the description,
' picture, visibility and id into the slot's artN (art30b for the last slot) and idartN controls,
' after which the Finally block closes any open reader and the connection it opened.
Imports MySql.Data.MySqlClient

Partial Public Class ventcomb
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Returns nothing; every result lands in this form's controls. The data comes from
    ''' dat_Art_temp's combos and from Form1's connections and helpers, so those forms and their
    ''' combos must be ready before the call. Open is called on whichever of Form1.dbCon6 or
    ''' Form1.dbCon the routing test picks, whether or not its Nothing check passed, so that
    ''' connection object has to exist beforehand.
    ''' </summary>
    Public Sub actualizar_ventcomb()

        ' Runs before any slot is touched. Everything below skips slots whose combo yields no id
        ' and slots whose id matches no row, so what those slots show afterwards is whatever
        ' reset_ARTICULOS leaves in them.
        reset_ARTICULOS()

        ' ingr1 to ingr30 each hold only the character count of one combo's selected text and
        ' serve as that slot's loop bound; none is read after its loop.
        Dim ingr1 As Integer
        Dim ingr2 As Integer
        Dim ingr3 As Integer
        Dim ingr4 As Integer
        Dim ingr5 As Integer
        Dim ingr6 As Integer
        Dim ingr7 As Integer
        Dim ingr8 As Integer
        Dim ingr9 As Integer
        Dim ingr10 As Integer
        Dim ingr11 As Integer
        Dim ingr12 As Integer
        Dim ingr13 As Integer
        Dim ingr14 As Integer
        Dim ingr15 As Integer
        Dim ingr16 As Integer
        Dim ingr17 As Integer
        Dim ingr18 As Integer
        Dim ingr19 As Integer
        Dim ingr20 As Integer
        Dim ingr21 As Integer
        Dim ingr22 As Integer
        Dim ingr23 As Integer
        Dim ingr24 As Integer
        Dim ingr25 As Integer
        Dim ingr26 As Integer
        Dim ingr27 As Integer
        Dim ingr28 As Integer
        Dim ingr29 As Integer
        Dim ingr30 As Integer
        ' byteingr is one buffer shared by all thirty lookups; each slot overwrites it with its
        ' own row's imagen bytes before handing them to Form1.Bytes_imagen.
        Dim byteingr() As Byte
        ' c carries the parsed id from a loop to the matching ingposN box. The same variable
        ' serves every slot, which is why it is set back to an empty string before each of slots 2
        ' to 30.
        Dim c As String


        ingpos1.Text = dat_Art_temp.ci1.SelectedIndex
        ingpos2.Text = dat_Art_temp.ci2.SelectedIndex
        ingpos3.Text = dat_Art_temp.ci3.SelectedIndex
        ingpos4.Text = dat_Art_temp.ci4.SelectedIndex
        ingpos5.Text = dat_Art_temp.ci5.SelectedIndex
        ingpos6.Text = dat_Art_temp.ci6.SelectedIndex
        ingpos7.Text = dat_Art_temp.ci7.SelectedIndex
        ingpos8.Text = dat_Art_temp.ci8.SelectedIndex
        ingpos9.Text = dat_Art_temp.ci9.SelectedIndex
        ingpos10.Text = dat_Art_temp.ci10.SelectedIndex
        ingpos11.Text = dat_Art_temp.ci11.SelectedIndex
        ingpos12.Text = dat_Art_temp.ci12.SelectedIndex
        ingpos13.Text = dat_Art_temp.ci13.SelectedIndex
        ingpos14.Text = dat_Art_temp.ci14.SelectedIndex
        ingpos15.Text = dat_Art_temp.ci15.SelectedIndex
        ingpos16.Text = dat_Art_temp.ci16.SelectedIndex
        ingpos17.Text = dat_Art_temp.ci17.SelectedIndex

        ' A combo with no selection, or an empty selected text, has length 0, so the loop below does
        ' not run at all.
        ingr1 = Len(CType(dat_Art_temp.ci1.SelectedItem, String))
        ' Scans the selected text one character at a time with Mid, which counts from 1. For "15
        ' Queso" the loop reaches i = 3, finds the space, sets b = 2 and takes Mid(text, 1, 2) =
        ' "15".
        For i = 1 To ingr1
            Dim a As String
            a = Mid(dat_Art_temp.ci1.SelectedItem.ToString, i, 1)
            ' Exit For stops at the first space, so later spaces never matter: "7 Salsa de tomate"
            ' still yields "7".
            If a = " " Then
                Dim b As Integer
                b = i - 1
                ' If the text starts with a space, i = 1 gives b = 0 and Mid returns an empty
                ' string, so the slot ends up with no id and its query is skipped.
                c = Mid(dat_Art_temp.ci1.SelectedItem.ToString, 1, b)
                Exit For
            End If
        Next
        ' Whatever precedes the first space is copied as text. Nothing here checks that it is
        ' numeric, so that exact text becomes the @id value of slot 1's query.
        ingpos1.Text = c

        ' Without this reset, a slot whose text has no space would keep the id parsed for the
        ' previous slot and look up that ingredient a second time. With it, a text such as "Sal"
        ' leaves c empty, ingpos2 blank and slot 2 unqueried.
        c = ""
        ingr2 = Len(CType(dat_Art_temp.ci2.SelectedItem, String))
        ' The upper bound is fixed when the For starts, at the length measured just above.
        ' Reaching it without finding a space leaves c exactly as the reset set it.
        For i = 1 To ingr2
            Dim a As String
            a = Mid(dat_Art_temp.ci2.SelectedItem.ToString, i, 1)
            If a = " " Then
                Dim b As Integer
                b = i - 1
                c = Mid(dat_Art_temp.ci2.SelectedItem.ToString, 1, b)
                Exit For
            End If
        Next
        ingpos2.Text = c

        c = ""
        ingr3 = Len(CType(dat_Art_temp.ci3.SelectedItem, String))
        For i = 1 To ingr3
            Dim a As String
            a = Mid(dat_Art_temp.ci3.SelectedItem.ToString, i, 1)
            If a = " " Then
                Dim b As Integer
                b = i - 1
                c = Mid(dat_Art_temp.ci3.SelectedItem.ToString, 1, b)
                Exit For
            End If
        Next
        ingpos3.Text = c

        c = ""
        ingr4 = Len(CType(dat_Art_temp.ci4.SelectedItem, String))
        For i = 1 To ingr4
            Dim a As String
            a = Mid(dat_Art_temp.ci4.SelectedItem.ToString, i, 1)
            If a = " " Then
                Dim b As Integer
                b = i - 1
                c = Mid(dat_Art_temp.ci4.SelectedItem.ToString, 1, b)
                Exit For
            End If
        Next
        ingpos4.Text = c

        c = ""
        ' Slots 5 to 30 repeat this parse, and only the combo and the target box change. A change
        ' to the id format has to be made in every one of the thirty loops to keep them in step.
        ingr5 = Len(CType(dat_Art_temp.ci5.SelectedItem, String))
        For i = 1 To ingr5
            Dim a As String
            a = Mid(dat_Art_temp.ci5.SelectedItem.ToString, i, 1)
            If a = " " Then
                Dim b As Integer
                b = i - 1
                c = Mid(dat_Art_temp.ci5.SelectedItem.ToString, 1, b)
                Exit For
            End If
        Next
        ingpos5.Text = c

        c = ""
        ingr6 = Len(CType(dat_Art_temp.ci6.SelectedItem, String))
        For i = 1 To ingr6
            Dim a As String
            a = Mid(dat_Art_temp.ci6.SelectedItem.ToString, i, 1)
            If a = " " Then
                Dim b As Integer
                b = i - 1
                c = Mid(dat_Art_temp.ci6.SelectedItem.ToString, 1, b)
                Exit For
            End If
        Next
        ingpos6.Text = c

        c = ""
        ingr7 = Len(CType(dat_Art_temp.ci7.SelectedItem, String))
        For i = 1 To ingr7
            Dim a As String
            a = Mid(dat_Art_temp.ci7.SelectedItem.ToString, i, 1)
            If a = " " Then
                Dim b As Integer
                b = i - 1
                c = Mid(dat_Art_temp.ci7.SelectedItem.ToString, 1, b)
                Exit For
            End If
        Next
        ingpos7.Text = c

        c = ""
        ingr8 = Len(CType(dat_Art_temp.ci8.SelectedItem, String))
        For i = 1 To ingr8
            Dim a As String
            a = Mid(dat_Art_temp.ci8.SelectedItem.ToString, i, 1)
            If a = " " Then
                Dim b As Integer
                b = i - 1
                c = Mid(dat_Art_temp.ci8.SelectedItem.ToString, 1, b)
                Exit For
            End If
        Next
        ingpos8.Text = c

        c = ""
        ' For "123 Cebolla" on ci9, i = 4 is the space, b = 3, and ingpos9 receives "123".
        ingr9 = Len(CType(dat_Art_temp.ci9.SelectedItem, String))
        For i = 1 To ingr9
            Dim a As String
            a = Mid(dat_Art_temp.ci9.SelectedItem.ToString, i, 1)
            If a = " " Then
                Dim b As Integer
                b = i - 1
                c = Mid(dat_Art_temp.ci9.SelectedItem.ToString, 1, b)
                Exit For
            End If
        Next
        ingpos9.Text = c

        c = ""
        ingr10 = Len(CType(dat_Art_temp.ci10.SelectedItem, String))
        For i = 1 To ingr10
            Dim a As String
            a = Mid(dat_Art_temp.ci10.SelectedItem.ToString, i, 1)
            If a = " " Then
                Dim b As Integer
                b = i - 1
                c = Mid(dat_Art_temp.ci10.SelectedItem.ToString, 1, b)
                Exit For
            End If
        Next
        ingpos10.Text = c

        c = ""
        ingr11 = Len(CType(dat_Art_temp.ci11.SelectedItem, String))
        For i = 1 To ingr11
            Dim a As String
            a = Mid(dat_Art_temp.ci11.SelectedItem.ToString, i, 1)
            If a = " " Then
                Dim b As Integer
                b = i - 1
                c = Mid(dat_Art_temp.ci11.SelectedItem.ToString, 1, b)
                Exit For
            End If
        Next
        ingpos11.Text = c

        c = ""
        ingr12 = Len(CType(dat_Art_temp.ci12.SelectedItem, String))
        For i = 1 To ingr12
            Dim a As String
            a = Mid(dat_Art_temp.ci12.SelectedItem.ToString, i, 1)
            If a = " " Then
                Dim b As Integer
                b = i - 1
                c = Mid(dat_Art_temp.ci12.SelectedItem.ToString, 1, b)
                Exit For
            End If
        Next
        ingpos12.Text = c

        c = ""
        ' An item that is only a number with no following text, such as "42", contains no space,
        ' so ingpos13 ends up empty and slot 13 is not looked up even though an id is present.
        ingr13 = Len(CType(dat_Art_temp.ci13.SelectedItem, String))
        For i = 1 To ingr13
            Dim a As String
            a = Mid(dat_Art_temp.ci13.SelectedItem.ToString, i, 1)
            If a = " " Then
                Dim b As Integer
                b = i - 1
                c = Mid(dat_Art_temp.ci13.SelectedItem.ToString, 1, b)
                Exit For
            End If
        Next
        ingpos13.Text = c

        c = ""
        ingr14 = Len(CType(dat_Art_temp.ci14.SelectedItem, String))
        For i = 1 To ingr14
            Dim a As String
            a = Mid(dat_Art_temp.ci14.SelectedItem.ToString, i, 1)
            If a = " " Then
                Dim b As Integer
                b = i - 1
                c = Mid(dat_Art_temp.ci14.SelectedItem.ToString, 1, b)
                Exit For
            End If
        Next
        ingpos14.Text = c

        c = ""
        ingr15 = Len(CType(dat_Art_temp.ci15.SelectedItem, String))
        For i = 1 To ingr15
            Dim a As String
            a = Mid(dat_Art_temp.ci15.SelectedItem.ToString, i, 1)
            If a = " " Then
                Dim b As Integer
                b = i - 1
                c = Mid(dat_Art_temp.ci15.SelectedItem.ToString, 1, b)
                Exit For
            End If
        Next
        ingpos15.Text = c

        c = ""
        ingr16 = Len(CType(dat_Art_temp.ci16.SelectedItem, String))
        For i = 1 To ingr16
            Dim a As String
            a = Mid(dat_Art_temp.ci16.SelectedItem.ToString, i, 1)
            If a = " " Then
                Dim b As Integer
                b = i - 1
                c = Mid(dat_Art_temp.ci16.SelectedItem.ToString, 1, b)
                Exit For
            End If
        Next
        ingpos16.Text = c

        c = ""
        ingr17 = Len(CType(dat_Art_temp.ci17.SelectedItem, String))
        For i = 1 To ingr17
            Dim a As String
            a = Mid(dat_Art_temp.ci17.SelectedItem.ToString, i, 1)
            If a = " " Then
                Dim b As Integer
                b = i - 1
                c = Mid(dat_Art_temp.ci17.SelectedItem.ToString, 1, b)
                Exit For
            End If
        Next
        ingpos17.Text = c

        c = ""
        ' From slot 18 onward the ingposN boxes get their value only from these loops, because the
        ' SelectedIndex assignments near the top stop at ingpos17.
        ingr18 = Len(CType(dat_Art_temp.ci18.SelectedItem, String))
        For i = 1 To ingr18
            Dim a As String
            a = Mid(dat_Art_temp.ci18.SelectedItem.ToString, i, 1)
            If a = " " Then
                Dim b As Integer
                b = i - 1
                c = Mid(dat_Art_temp.ci18.SelectedItem.ToString, 1, b)
                Exit For
            End If
        Next
        ingpos18.Text = c

        c = ""
        ingr19 = Len(CType(dat_Art_temp.ci19.SelectedItem, String))
        For i = 1 To ingr19
            Dim a As String
            a = Mid(dat_Art_temp.ci19.SelectedItem.ToString, i, 1)
            If a = " " Then
                Dim b As Integer
                b = i - 1
                c = Mid(dat_Art_temp.ci19.SelectedItem.ToString, 1, b)
                Exit For
            End If
        Next
        ingpos19.Text = c

        c = ""
        ingr20 = Len(CType(dat_Art_temp.ci20.SelectedItem, String))
        For i = 1 To ingr20
            Dim a As String
            a = Mid(dat_Art_temp.ci20.SelectedItem.ToString, i, 1)
            If a = " " Then
                Dim b As Integer
                b = i - 1
                c = Mid(dat_Art_temp.ci20.SelectedItem.ToString, 1, b)
                Exit For
            End If
        Next
        ingpos20.Text = c

        c = ""
        ingr21 = Len(CType(dat_Art_temp.ci21.SelectedItem, String))
        For i = 1 To ingr21
            Dim a As String
            a = Mid(dat_Art_temp.ci21.SelectedItem.ToString, i, 1)
            If a = " " Then
                Dim b As Integer
                b = i - 1
                c = Mid(dat_Art_temp.ci21.SelectedItem.ToString, 1, b)
                Exit For
            End If
        Next
        ingpos21.Text = c

        c = ""
        ' An item with leading spaces, such as "  9 Ajo", stops at i = 1 and leaves ingpos22
        ' empty, because only the position of the first space is used.
        ingr22 = Len(CType(dat_Art_temp.ci22.SelectedItem, String))
        For i = 1 To ingr22
            Dim a As String
            a = Mid(dat_Art_temp.ci22.SelectedItem.ToString, i, 1)
            If a = " " Then
                Dim b As Integer
                b = i - 1
                c = Mid(dat_Art_temp.ci22.SelectedItem.ToString, 1, b)
                Exit For
            End If
        Next
        ingpos22.Text = c

        c = ""
        ingr23 = Len(CType(dat_Art_temp.ci23.SelectedItem, String))
        For i = 1 To ingr23
            Dim a As String
            a = Mid(dat_Art_temp.ci23.SelectedItem.ToString, i, 1)
            If a = " " Then
                Dim b As Integer
                b = i - 1
                c = Mid(dat_Art_temp.ci23.SelectedItem.ToString, 1, b)
                Exit For
            End If
        Next
        ingpos23.Text = c

        c = ""
        ingr24 = Len(CType(dat_Art_temp.ci24.SelectedItem, String))
        For i = 1 To ingr24
            Dim a As String
            a = Mid(dat_Art_temp.ci24.SelectedItem.ToString, i, 1)
            If a = " " Then
                Dim b As Integer
                b = i - 1
                c = Mid(dat_Art_temp.ci24.SelectedItem.ToString, 1, b)
                Exit For
            End If
        Next
        ingpos24.Text = c

        c = ""
        ingr25 = Len(CType(dat_Art_temp.ci25.SelectedItem, String))
        For i = 1 To ingr25
            Dim a As String
            a = Mid(dat_Art_temp.ci25.SelectedItem.ToString, i, 1)
            If a = " " Then
                Dim b As Integer
                b = i - 1
                c = Mid(dat_Art_temp.ci25.SelectedItem.ToString, 1, b)
                Exit For
            End If
        Next
        ingpos25.Text = c

        c = ""
        ' The length comes from the String cast, while each character is read through ToString.
        ' For a String item both see the same text, so the bound and the reads agree.
        ingr26 = Len(CType(dat_Art_temp.ci26.SelectedItem, String))
        For i = 1 To ingr26
            Dim a As String
            a = Mid(dat_Art_temp.ci26.SelectedItem.ToString, i, 1)
            If a = " " Then
                Dim b As Integer
                b = i - 1
                c = Mid(dat_Art_temp.ci26.SelectedItem.ToString, 1, b)
                Exit For
            End If
        Next
        ingpos26.Text = c

        c = ""
        ingr27 = Len(CType(dat_Art_temp.ci27.SelectedItem, String))
        For i = 1 To ingr27
            Dim a As String
            a = Mid(dat_Art_temp.ci27.SelectedItem.ToString, i, 1)
            If a = " " Then
                Dim b As Integer
                b = i - 1
                c = Mid(dat_Art_temp.ci27.SelectedItem.ToString, 1, b)
                Exit For
            End If
        Next
        ingpos27.Text = c

        c = ""
        ingr28 = Len(CType(dat_Art_temp.ci28.SelectedItem, String))
        For i = 1 To ingr28
            Dim a As String
            a = Mid(dat_Art_temp.ci28.SelectedItem.ToString, i, 1)
            If a = " " Then
                Dim b As Integer
                b = i - 1
                c = Mid(dat_Art_temp.ci28.SelectedItem.ToString, 1, b)
                Exit For
            End If
        Next
        ingpos28.Text = c

        c = ""
        ingr29 = Len(CType(dat_Art_temp.ci29.SelectedItem, String))
        For i = 1 To ingr29
            Dim a As String
            a = Mid(dat_Art_temp.ci29.SelectedItem.ToString, i, 1)
            If a = " " Then
                Dim b As Integer
                b = i - 1
                c = Mid(dat_Art_temp.ci29.SelectedItem.ToString, 1, b)
                Exit For
            End If
        Next
        ingpos29.Text = c

        c = ""
        ' This is the last parse. Its result in ingpos30 drives the lookup that fills art30b
        ' rather than an art30 control.
        ingr30 = Len(CType(dat_Art_temp.ci30.SelectedItem, String))
        For i = 1 To ingr30
            Dim a As String
            a = Mid(dat_Art_temp.ci30.SelectedItem.ToString, i, 1)
            If a = " " Then
                Dim b As Integer
                b = i - 1
                c = Mid(dat_Art_temp.ci30.SelectedItem.ToString, 1, b)
                Exit For
            End If
        Next
        ingpos30.Text = c

        c = ""


        ' One command object is reused for all thirty lookups. Only its text and parameters are
        ' reset per slot, and the branch below sets its Connection once.
        Dim dbcmd As New MySqlCommand

        ' Routes to the second connection only when all four tests hold: server is not exactly
        ' "Localhost", "localhost" or "LOCALHOST", the op_vent setting is "1", and server2 is not
        ' blank. Any other spelling, such as "LocalHost", counts as not local here. With any such
        ' server name, op_vent = "1" and server2 filled, dbCon6 is used; otherwise dbCon is used.
        If Not Form1.server.Text = "Localhost" And Not Form1.server.Text = "localhost" And Not Form1.server.Text = "LOCALHOST" And My.Settings.op_vent = "1" And Not Form1.server2.Text = "" Then
            If Not Form1.dbCon6 Is Nothing Then
                ' Closing first means Open always starts from a closed connection. Calling Open on
                ' an ADO.NET connection that is already open throws, while Close on a closed one
                ' does nothing.
                Form1.dbCon6.Close()
            End If
            Form1.dbCon6.Open()
            dbcmd.Connection = Form1.dbCon6
            ' The back colour is the visible sign of which connection served the lookups: light
            ' cyan for dbCon6, white for dbCon.
            Me.BackColor = Color.LightCyan
        Else
            If Not Form1.dbCon Is Nothing Then
                Form1.dbCon.Close()
            End If

            ' This is the same close-then-open sequence on the default connection. The Finally
            ' block repeats the routing test to close whichever of the two was opened here.
            Form1.dbCon.Open()
            dbcmd.Connection = Form1.dbCon
            Me.BackColor = Color.White
        End If

        ' Declared outside the Try so the Finally block can close a reader that an exception left
        ' open.
        Dim MyDataReader As IDataReader = Nothing
        ' There is no Catch here. An exception from a query, or from copying descripcion or id,
        ' ends the method once Finally has closed the reader and connection.
        Try

        ' A blank ingpos1 means the parse found no id, so slot 1 sends no query at all.
        If Not ingpos1.Text = "" Then

            dbcmd.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            ' The command is shared, so the previous slot's @id must be removed before this one is
            ' added; otherwise the command would carry a second @id parameter.
            dbcmd.Parameters.Clear()
            ' AddWithValue passes the id as text. Because it travels as a parameter, the combo
            ' text never becomes part of the SQL string.
            dbcmd.Parameters.AddWithValue("@id", ingpos1.Text)
            dbcmd.CommandType = CommandType.Text
            ' Only one reader can be open on a MySQL connection at a time, so this reader has to
            ' be closed before the next slot calls ExecuteReader.
            MyDataReader = dbcmd.ExecuteReader()

            ' If several rows share the id, each pass overwrites the slot and the last row wins.
            ' If none match, the body never runs and the slot keeps its earlier state.
            While MyDataReader.Read()
                ' descripcion is converted implicitly to String. This line sits outside the inner
                ' Try, so a value that cannot be converted ends the whole method.
                art1.Text = MyDataReader!descripcion
                ' Image errors are swallowed here. A missing or non-binary imagen makes the Byte()
                ' cast throw, and the slot still gets its text, visibility and id, just without a
                ' picture.
                Try
                    byteingr = CType(MyDataReader!imagen, Byte())
                    ' PictureBox1 serves as the output for Form1.Bytes_imagen, which also receives
                    ' the slot's id. The image is read back from it on the next line, before the
                    ' next slot reuses the same box.
                    Form1.Bytes_imagen(byteingr, ingpos1.Text, PictureBox1)
                    art1.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                ' The slot becomes visible only when a row was read; a slot without a row stays as
                ' reset_ARTICULOS left it.
                art1.Visible = True
                ' idart1 receives the id as read from the row, not the text parsed from the combo.
                idart1.Text = MyDataReader!id

            End While

            ' Closing here frees the connection for slot 2's query. Setting the variable to
            ' Nothing tells Finally that no reader from a completed slot is still open.
            MyDataReader.Close()
            MyDataReader = Nothing
        Else

        End If

        ' Slot 2 repeats slot 1's lookup with ingpos2, art2 and idart2. Slots 3 to 30 follow the
        ' same pattern, and each relies on the reader having been closed at the end of the slot
        ' before.
        If Not ingpos2.Text = "" Then

            dbcmd.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbcmd.Parameters.Clear()
            dbcmd.Parameters.AddWithValue("@id", ingpos2.Text)
            dbcmd.CommandType = CommandType.Text
            MyDataReader = dbcmd.ExecuteReader()

            While MyDataReader.Read()
                art2.Text = MyDataReader!descripcion
                Try
                    byteingr = CType(MyDataReader!imagen, Byte())
                    Form1.Bytes_imagen(byteingr, ingpos2.Text, PictureBox1)
                    art2.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art2.Visible = True
                idart2.Text = MyDataReader!id

            End While

            MyDataReader.Close()
            MyDataReader = Nothing
        Else

        End If

        ' For a combo item "15 Queso" parsed into ingpos3, this block runs with @id = "15". If a
        ' row with id 15 exists, art3 shows its descripcion and idart3 shows 15.
        If Not ingpos3.Text = "" Then

            dbcmd.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbcmd.Parameters.Clear()
            dbcmd.Parameters.AddWithValue("@id", ingpos3.Text)
            dbcmd.CommandType = CommandType.Text
            MyDataReader = dbcmd.ExecuteReader()

            While MyDataReader.Read()
                art3.Text = MyDataReader!descripcion
                Try
                    byteingr = CType(MyDataReader!imagen, Byte())
                    Form1.Bytes_imagen(byteingr, ingpos3.Text, PictureBox1)
                    art3.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art3.Visible = True
                idart3.Text = MyDataReader!id

            End While

            MyDataReader.Close()
            MyDataReader = Nothing
        Else

        End If

        If Not ingpos4.Text = "" Then

            dbcmd.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbcmd.Parameters.Clear()
            dbcmd.Parameters.AddWithValue("@id", ingpos4.Text)
            dbcmd.CommandType = CommandType.Text
            MyDataReader = dbcmd.ExecuteReader()

            While MyDataReader.Read()
                art4.Text = MyDataReader!descripcion
                Try
                    byteingr = CType(MyDataReader!imagen, Byte())
                    Form1.Bytes_imagen(byteingr, ingpos4.Text, PictureBox1)
                    art4.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art4.Visible = True
                idart4.Text = MyDataReader!id

            End While

            MyDataReader.Close()
            MyDataReader = Nothing
        Else

        End If

        ' Apart from the shared dbcmd, byteingr, PictureBox1 and reader variable, which are reused
        ' in order, each slot works with its own ingpos, art and idart controls.
        If Not ingpos5.Text = "" Then

            dbcmd.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbcmd.Parameters.Clear()
            dbcmd.Parameters.AddWithValue("@id", ingpos5.Text)
            dbcmd.CommandType = CommandType.Text
            MyDataReader = dbcmd.ExecuteReader()

            While MyDataReader.Read()
                art5.Text = MyDataReader!descripcion
                Try
                    byteingr = CType(MyDataReader!imagen, Byte())
                    Form1.Bytes_imagen(byteingr, ingpos5.Text, PictureBox1)
                    art5.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art5.Visible = True
                idart5.Text = MyDataReader!id

            End While

            MyDataReader.Close()
            MyDataReader = Nothing
        Else

        End If

        If Not ingpos6.Text = "" Then

            dbcmd.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbcmd.Parameters.Clear()
            dbcmd.Parameters.AddWithValue("@id", ingpos6.Text)
            dbcmd.CommandType = CommandType.Text
            MyDataReader = dbcmd.ExecuteReader()

            While MyDataReader.Read()
                art6.Text = MyDataReader!descripcion
                Try
                    byteingr = CType(MyDataReader!imagen, Byte())
                    Form1.Bytes_imagen(byteingr, ingpos6.Text, PictureBox1)
                    art6.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art6.Visible = True
                idart6.Text = MyDataReader!id

            End While

            MyDataReader.Close()
            MyDataReader = Nothing
        Else

        End If

        If Not ingpos7.Text = "" Then

            dbcmd.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbcmd.Parameters.Clear()
            dbcmd.Parameters.AddWithValue("@id", ingpos7.Text)
            dbcmd.CommandType = CommandType.Text
            MyDataReader = dbcmd.ExecuteReader()

            While MyDataReader.Read()
                art7.Text = MyDataReader!descripcion
                Try
                    byteingr = CType(MyDataReader!imagen, Byte())
                    Form1.Bytes_imagen(byteingr, ingpos7.Text, PictureBox1)
                    art7.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art7.Visible = True
                idart7.Text = MyDataReader!id

            End While

            MyDataReader.Close()
            MyDataReader = Nothing
        Else

        End If

        ' If the imagen cast fails for slot 8, byteingr still holds the previous slot's bytes. The
        ' Catch skips both Bytes_imagen and the art8.Image assignment, though, so no earlier
        ' picture is carried across.
        If Not ingpos8.Text = "" Then

            dbcmd.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbcmd.Parameters.Clear()
            dbcmd.Parameters.AddWithValue("@id", ingpos8.Text)
            dbcmd.CommandType = CommandType.Text
            MyDataReader = dbcmd.ExecuteReader()

            While MyDataReader.Read()
                art8.Text = MyDataReader!descripcion
                Try
                    byteingr = CType(MyDataReader!imagen, Byte())
                    Form1.Bytes_imagen(byteingr, ingpos8.Text, PictureBox1)
                    art8.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art8.Visible = True
                idart8.Text = MyDataReader!id

            End While

            MyDataReader.Close()
            MyDataReader = Nothing
        Else

        End If

        If Not ingpos9.Text = "" Then

            dbcmd.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbcmd.Parameters.Clear()
            dbcmd.Parameters.AddWithValue("@id", ingpos9.Text)
            dbcmd.CommandType = CommandType.Text
            MyDataReader = dbcmd.ExecuteReader()

            While MyDataReader.Read()
                art9.Text = MyDataReader!descripcion
                Try
                    byteingr = CType(MyDataReader!imagen, Byte())
                    Form1.Bytes_imagen(byteingr, ingpos9.Text, PictureBox1)
                    art9.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art9.Visible = True
                idart9.Text = MyDataReader!id

            End While

            MyDataReader.Close()
            MyDataReader = Nothing
        Else

        End If

        If Not ingpos10.Text = "" Then

            dbcmd.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbcmd.Parameters.Clear()
            dbcmd.Parameters.AddWithValue("@id", ingpos10.Text)
            dbcmd.CommandType = CommandType.Text
            MyDataReader = dbcmd.ExecuteReader()

            While MyDataReader.Read()
                art10.Text = MyDataReader!descripcion
                Try
                    byteingr = CType(MyDataReader!imagen, Byte())
                    Form1.Bytes_imagen(byteingr, ingpos10.Text, PictureBox1)
                    art10.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art10.Visible = True
                idart10.Text = MyDataReader!id

            End While

            MyDataReader.Close()
            MyDataReader = Nothing
        Else

        End If

        ' If a failure happens inside the While, for example a descripcion that cannot be
        ' converted, this block does not close the reader. The Finally block handles it because
        ' MyDataReader is still set.
        If Not ingpos11.Text = "" Then

            dbcmd.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbcmd.Parameters.Clear()
            dbcmd.Parameters.AddWithValue("@id", ingpos11.Text)
            dbcmd.CommandType = CommandType.Text
            MyDataReader = dbcmd.ExecuteReader()

            While MyDataReader.Read()
                art11.Text = MyDataReader!descripcion
                Try
                    byteingr = CType(MyDataReader!imagen, Byte())
                    Form1.Bytes_imagen(byteingr, ingpos11.Text, PictureBox1)
                    art11.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art11.Visible = True
                idart11.Text = MyDataReader!id

            End While

            MyDataReader.Close()
            MyDataReader = Nothing
        Else

        End If

        If Not ingpos12.Text = "" Then

            dbcmd.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbcmd.Parameters.Clear()
            dbcmd.Parameters.AddWithValue("@id", ingpos12.Text)
            dbcmd.CommandType = CommandType.Text
            MyDataReader = dbcmd.ExecuteReader()

            While MyDataReader.Read()
                art12.Text = MyDataReader!descripcion
                Try
                    byteingr = CType(MyDataReader!imagen, Byte())
                    Form1.Bytes_imagen(byteingr, ingpos12.Text, PictureBox1)
                    art12.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art12.Visible = True
                idart12.Text = MyDataReader!id

            End While

            MyDataReader.Close()
            MyDataReader = Nothing
        Else

        End If

        If Not ingpos13.Text = "" Then

            dbcmd.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbcmd.Parameters.Clear()
            dbcmd.Parameters.AddWithValue("@id", ingpos13.Text)
            dbcmd.CommandType = CommandType.Text
            MyDataReader = dbcmd.ExecuteReader()

            While MyDataReader.Read()
                art13.Text = MyDataReader!descripcion
                Try
                    byteingr = CType(MyDataReader!imagen, Byte())
                    Form1.Bytes_imagen(byteingr, ingpos13.Text, PictureBox1)
                    art13.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art13.Visible = True
                idart13.Text = MyDataReader!id

            End While

            MyDataReader.Close()
            MyDataReader = Nothing
        Else

        End If

        ' Slots run strictly from 1 to 30, and each query starts only after the previous reader is
        ' closed. An error in slot 14 therefore leaves slots 1 to 13 filled and no lookup made for
        ' slots 15 to 30.
        If Not ingpos14.Text = "" Then

            dbcmd.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbcmd.Parameters.Clear()
            dbcmd.Parameters.AddWithValue("@id", ingpos14.Text)
            dbcmd.CommandType = CommandType.Text
            MyDataReader = dbcmd.ExecuteReader()

            While MyDataReader.Read()
                art14.Text = MyDataReader!descripcion
                Try
                    byteingr = CType(MyDataReader!imagen, Byte())
                    Form1.Bytes_imagen(byteingr, ingpos14.Text, PictureBox1)
                    art14.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art14.Visible = True
                idart14.Text = MyDataReader!id

            End While

            MyDataReader.Close()
            MyDataReader = Nothing
        Else

        End If

        If Not ingpos15.Text = "" Then

            dbcmd.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbcmd.Parameters.Clear()
            dbcmd.Parameters.AddWithValue("@id", ingpos15.Text)
            dbcmd.CommandType = CommandType.Text
            MyDataReader = dbcmd.ExecuteReader()

            While MyDataReader.Read()
                art15.Text = MyDataReader!descripcion
                Try
                    byteingr = CType(MyDataReader!imagen, Byte())
                    Form1.Bytes_imagen(byteingr, ingpos15.Text, PictureBox1)
                    art15.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art15.Visible = True
                idart15.Text = MyDataReader!id

            End While

            MyDataReader.Close()
            MyDataReader = Nothing
        Else

        End If

        If Not ingpos16.Text = "" Then

            dbcmd.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbcmd.Parameters.Clear()
            dbcmd.Parameters.AddWithValue("@id", ingpos16.Text)
            dbcmd.CommandType = CommandType.Text
            MyDataReader = dbcmd.ExecuteReader()

            While MyDataReader.Read()
                art16.Text = MyDataReader!descripcion
                Try
                    byteingr = CType(MyDataReader!imagen, Byte())
                    Form1.Bytes_imagen(byteingr, ingpos16.Text, PictureBox1)
                    art16.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art16.Visible = True
                idart16.Text = MyDataReader!id

            End While

            MyDataReader.Close()
            MyDataReader = Nothing
        Else

        End If

        ' Nothing checks whether two slots carry the same id. Two combos holding the same
        ' ingredient produce two identical lookups and two filled slots.
        If Not ingpos17.Text = "" Then

            dbcmd.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbcmd.Parameters.Clear()
            dbcmd.Parameters.AddWithValue("@id", ingpos17.Text)
            dbcmd.CommandType = CommandType.Text
            MyDataReader = dbcmd.ExecuteReader()

            While MyDataReader.Read()
                art17.Text = MyDataReader!descripcion
                Try
                    byteingr = CType(MyDataReader!imagen, Byte())
                    Form1.Bytes_imagen(byteingr, ingpos17.Text, PictureBox1)
                    art17.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art17.Visible = True
                idart17.Text = MyDataReader!id

            End While

            MyDataReader.Close()
            MyDataReader = Nothing
        Else

        End If

        If Not ingpos18.Text = "" Then

            dbcmd.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbcmd.Parameters.Clear()
            dbcmd.Parameters.AddWithValue("@id", ingpos18.Text)
            dbcmd.CommandType = CommandType.Text
            MyDataReader = dbcmd.ExecuteReader()

            While MyDataReader.Read()
                art18.Text = MyDataReader!descripcion
                Try
                    byteingr = CType(MyDataReader!imagen, Byte())
                    Form1.Bytes_imagen(byteingr, ingpos18.Text, PictureBox1)
                    art18.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art18.Visible = True
                idart18.Text = MyDataReader!id

            End While

            MyDataReader.Close()
            MyDataReader = Nothing
        Else

        End If

        If Not ingpos19.Text = "" Then

            dbcmd.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbcmd.Parameters.Clear()
            dbcmd.Parameters.AddWithValue("@id", ingpos19.Text)
            dbcmd.CommandType = CommandType.Text
            MyDataReader = dbcmd.ExecuteReader()

            While MyDataReader.Read()
                art19.Text = MyDataReader!descripcion
                Try
                    byteingr = CType(MyDataReader!imagen, Byte())
                    Form1.Bytes_imagen(byteingr, ingpos19.Text, PictureBox1)
                    art19.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art19.Visible = True
                idart19.Text = MyDataReader!id

            End While

            MyDataReader.Close()
            MyDataReader = Nothing
        Else

        End If

        ' When ingpos20 holds "0" the query still runs. A row with id 0 fills slot 20; otherwise
        ' the While body is skipped and slot 20 keeps its earlier state.
        If Not ingpos20.Text = "" Then

            dbcmd.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbcmd.Parameters.Clear()
            dbcmd.Parameters.AddWithValue("@id", ingpos20.Text)
            dbcmd.CommandType = CommandType.Text
            MyDataReader = dbcmd.ExecuteReader()

            While MyDataReader.Read()
                art20.Text = MyDataReader!descripcion
                Try
                    byteingr = CType(MyDataReader!imagen, Byte())
                    Form1.Bytes_imagen(byteingr, ingpos20.Text, PictureBox1)
                    art20.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art20.Visible = True
                idart20.Text = MyDataReader!id

            End While

            MyDataReader.Close()
            MyDataReader = Nothing
        Else

        End If

        If Not ingpos21.Text = "" Then

            dbcmd.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbcmd.Parameters.Clear()
            dbcmd.Parameters.AddWithValue("@id", ingpos21.Text)
            dbcmd.CommandType = CommandType.Text
            MyDataReader = dbcmd.ExecuteReader()

            While MyDataReader.Read()
                art21.Text = MyDataReader!descripcion
                Try
                    byteingr = CType(MyDataReader!imagen, Byte())
                    Form1.Bytes_imagen(byteingr, ingpos21.Text, PictureBox1)
                    art21.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art21.Visible = True
                idart21.Text = MyDataReader!id

            End While

            MyDataReader.Close()
            MyDataReader = Nothing
        Else

        End If

        If Not ingpos22.Text = "" Then

            dbcmd.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbcmd.Parameters.Clear()
            dbcmd.Parameters.AddWithValue("@id", ingpos22.Text)
            dbcmd.CommandType = CommandType.Text
            MyDataReader = dbcmd.ExecuteReader()

            While MyDataReader.Read()
                art22.Text = MyDataReader!descripcion
                Try
                    byteingr = CType(MyDataReader!imagen, Byte())
                    Form1.Bytes_imagen(byteingr, ingpos22.Text, PictureBox1)
                    art22.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art22.Visible = True
                idart22.Text = MyDataReader!id

            End While

            MyDataReader.Close()
            MyDataReader = Nothing
        Else

        End If

        If Not ingpos23.Text = "" Then

            dbcmd.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbcmd.Parameters.Clear()
            dbcmd.Parameters.AddWithValue("@id", ingpos23.Text)
            dbcmd.CommandType = CommandType.Text
            MyDataReader = dbcmd.ExecuteReader()

            While MyDataReader.Read()
                art23.Text = MyDataReader!descripcion
                Try
                    byteingr = CType(MyDataReader!imagen, Byte())
                    Form1.Bytes_imagen(byteingr, ingpos23.Text, PictureBox1)
                    art23.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art23.Visible = True
                ' The ! operator reads the id column by name through the reader's default indexer,
                ' the same late-bound access used for descripcion and imagen.
                idart23.Text = MyDataReader!id

            End While

            MyDataReader.Close()
            MyDataReader = Nothing
        Else

        End If

        If Not ingpos24.Text = "" Then

            dbcmd.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbcmd.Parameters.Clear()
            dbcmd.Parameters.AddWithValue("@id", ingpos24.Text)
            dbcmd.CommandType = CommandType.Text
            MyDataReader = dbcmd.ExecuteReader()

            While MyDataReader.Read()
                art24.Text = MyDataReader!descripcion
                Try
                    byteingr = CType(MyDataReader!imagen, Byte())
                    Form1.Bytes_imagen(byteingr, ingpos24.Text, PictureBox1)
                    art24.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art24.Visible = True
                idart24.Text = MyDataReader!id

            End While

            MyDataReader.Close()
            MyDataReader = Nothing
        Else

        End If

        If Not ingpos25.Text = "" Then

            dbcmd.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbcmd.Parameters.Clear()
            dbcmd.Parameters.AddWithValue("@id", ingpos25.Text)
            dbcmd.CommandType = CommandType.Text
            MyDataReader = dbcmd.ExecuteReader()

            While MyDataReader.Read()
                art25.Text = MyDataReader!descripcion
                Try
                    byteingr = CType(MyDataReader!imagen, Byte())
                    Form1.Bytes_imagen(byteingr, ingpos25.Text, PictureBox1)
                    art25.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art25.Visible = True
                idart25.Text = MyDataReader!id

            End While

            MyDataReader.Close()
            MyDataReader = Nothing
        Else

        End If

        ' Every slot sends SELECT *, but only descripcion, imagen and id are read from the row;
        ' any other columns are fetched and ignored.
        If Not ingpos26.Text = "" Then

            dbcmd.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbcmd.Parameters.Clear()
            dbcmd.Parameters.AddWithValue("@id", ingpos26.Text)
            dbcmd.CommandType = CommandType.Text
            MyDataReader = dbcmd.ExecuteReader()

            While MyDataReader.Read()
                art26.Text = MyDataReader!descripcion
                Try
                    byteingr = CType(MyDataReader!imagen, Byte())
                    Form1.Bytes_imagen(byteingr, ingpos26.Text, PictureBox1)
                    art26.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art26.Visible = True
                idart26.Text = MyDataReader!id

            End While

            MyDataReader.Close()
            MyDataReader = Nothing
        Else

        End If

        If Not ingpos27.Text = "" Then

            dbcmd.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbcmd.Parameters.Clear()
            dbcmd.Parameters.AddWithValue("@id", ingpos27.Text)
            dbcmd.CommandType = CommandType.Text
            MyDataReader = dbcmd.ExecuteReader()

            While MyDataReader.Read()
                art27.Text = MyDataReader!descripcion
                Try
                    byteingr = CType(MyDataReader!imagen, Byte())
                    Form1.Bytes_imagen(byteingr, ingpos27.Text, PictureBox1)
                    art27.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art27.Visible = True
                idart27.Text = MyDataReader!id

            End While

            MyDataReader.Close()
            MyDataReader = Nothing
        Else

        End If

        If Not ingpos28.Text = "" Then

            dbcmd.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbcmd.Parameters.Clear()
            dbcmd.Parameters.AddWithValue("@id", ingpos28.Text)
            dbcmd.CommandType = CommandType.Text
            MyDataReader = dbcmd.ExecuteReader()

            While MyDataReader.Read()
                art28.Text = MyDataReader!descripcion
                Try
                    byteingr = CType(MyDataReader!imagen, Byte())
                    Form1.Bytes_imagen(byteingr, ingpos28.Text, PictureBox1)
                    art28.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art28.Visible = True
                idart28.Text = MyDataReader!id

            End While

            MyDataReader.Close()
            MyDataReader = Nothing
        Else

        End If

        If Not ingpos29.Text = "" Then

            dbcmd.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbcmd.Parameters.Clear()
            dbcmd.Parameters.AddWithValue("@id", ingpos29.Text)
            dbcmd.CommandType = CommandType.Text
            MyDataReader = dbcmd.ExecuteReader()

            While MyDataReader.Read()
                art29.Text = MyDataReader!descripcion
                Try
                    byteingr = CType(MyDataReader!imagen, Byte())
                    Form1.Bytes_imagen(byteingr, ingpos29.Text, PictureBox1)
                    art29.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art29.Visible = True
                idart29.Text = MyDataReader!id

            End While

            MyDataReader.Close()
            MyDataReader = Nothing
        Else

        End If

        ' Slot 30 reads ingpos30 and writes idart30 like the other slots, but its description and
        ' picture go to art30b.
        If Not ingpos30.Text = "" Then

            dbcmd.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbcmd.Parameters.Clear()
            dbcmd.Parameters.AddWithValue("@id", ingpos30.Text)
            dbcmd.CommandType = CommandType.Text
            MyDataReader = dbcmd.ExecuteReader()

            While MyDataReader.Read()
                art30b.Text = MyDataReader!descripcion
                Try
                    byteingr = CType(MyDataReader!imagen, Byte())
                    Form1.Bytes_imagen(byteingr, ingpos30.Text, PictureBox1)
                    art30b.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art30b.Visible = True
                idart30.Text = MyDataReader!id

            End While

            ' After the last slot the reader is closed and cleared. On a run without errors,
            ' Finally therefore finds MyDataReader already Nothing and only closes the connection.
            MyDataReader.Close()
            MyDataReader = Nothing
        Else

        End If

        Finally
            ' Only a reader left open by an exception reaches this Close, since every completed
            ' slot has already closed and cleared its own.
            If MyDataReader IsNot Nothing Then
                MyDataReader.Close()
            End If
        ' Repeats the routing test from before the Try, so the connection opened there is the one
        ' closed here. Both copies read the same Form1 boxes and setting, so a change to one
        ' condition must be made in both places.
        If Not Form1.server.Text = "Localhost" And Not Form1.server.Text = "localhost" And Not Form1.server.Text = "LOCALHOST" And My.Settings.op_vent = "1" And Not Form1.server2.Text = "" Then
            ' The connection is closed but not disposed. The Form1 object stays in place for the
            ' next call, which closes and reopens it.
            Form1.dbCon6.Close()
        Else
            Form1.dbCon.Close()
        End If
        End Try

    End Sub

End Class
