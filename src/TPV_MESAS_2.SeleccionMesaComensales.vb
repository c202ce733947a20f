' Lets the user pick a dining room, see its tables as buttons, pick one, and set how many diners
' sit at it. A dining-room button click hands the text of its paired id label to actualizar_MESAS.
' That method calls reset_MESAS, reads the MESAS rows whose N_comedor equals that text, and writes
' them into up to 39 table button and id label pairs in reader order. A table button click hands
' its paired id label's text to CARGAR_dATOS_MESA. The diner count lives in N_comensales, set by
' preset buttons for 1 to 20 or through entrdat.entdatos. Every refresh opens and closes the
' shared Form1.dbCon connection, so no reader or open connection outlives one call.
Imports MySql.Data.MySqlClient
Partial Public Class TPV_MESAS_2
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the table slots for dining room fam. An empty fam does nothing: no query runs and
    ''' every button keeps its text and visibility. Otherwise slot N gets the Nth row the reader
    ''' returns. Rows past the 39th are read but shown nowhere.
    ''' </summary>
    Private Sub actualizar_MESAS(ByVal fam As String)

        ' In Visual Basic, a Nothing string compares equal to "" with =, so a null argument also
        ' takes this do-nothing branch.
        If (fam = "") Then

        Else
            ' Runs before the connection is opened and before any row is read, so it runs even
            ' when the query later fails.
            reset_MESAS()
            Dim thumbnailArray As Byte()
            Dim comando As String
            Dim sinerror As Boolean = True

            ' Closing first means Open is never called on a connection that a previous caller left
            ' open, because MySqlConnection.Open throws if the connection is already open.
            If Not Form1.dbCon Is Nothing Then
                Form1.dbCon.Close()
            End If
            ' Open sits outside both Try blocks, so a connection error here propagates to the
            ' click handler that called this method, and no slot is filled.
            Form1.dbCon.Open()

            Try

            Catch ex As MySqlException
                MsgBox(ex.Message.ToString)
                Form1.gestion_de_error(ex.Message.ToString())
                sinerror = False
            End Try

            Try


                Dim micon As New MySqlCommand()
                ' One-based slot counter, raised once per row before it is matched, so the first
                ' row lands in slot 1.
                Dim en1 As Integer = 0

                micon.Connection = Form1.dbCon
                ' fam is bound as the @fam parameter rather than joined into the SQL text, so a
                ' label value with quotes or SQL still reaches the server only as a value to
                ' compare with N_comedor.
                micon.CommandText = "SELECT * FROM `MESAS` where N_comedor = @fam;"
                micon.Parameters.AddWithValue("@fam", fam)
                micon.CommandType = CommandType.Text
                ' The reader holds the shared connection until it is closed, so no other command
                ' may run on Form1.dbCon inside this loop.
                Dim myreder1 As IDataReader = micon.ExecuteReader()
                While myreder1.Read()

                    en1 = en1 + 1
                    ' en1 is an Integer and the Case labels are strings, so Visual Basic compares
                    ' them as numbers. Example: the third row raises en1 to 3, which matches Case
                    ' "3" and fills art3 and idart3. A 40th row gives en1 = 40, matches no Case,
                    ' and changes nothing.
                    Select Case en1
                        Case "1"
                            ' Item returns an Object that is converted to the label's String text.
                            ' A NULL descripcion or id arrives as DBNull, fails that conversion,
                            ' and jumps to the Catch. Slots filled by earlier rows stay filled.
                            art1.Text = myreder1.Item("descripcion")
                            ' The hidden idartN label keeps the row id next to its button.
                            ' artN_Click reads it back from there, so the text and the id of one
                            ' slot must always come from the same row.
                            idart1.Text = myreder1.Item("id")
                            ' Only slots that receive a row are made visible here. A room with 5
                            ' tables shows art1 to art5, and art6 onward get no change from this
                            ' loop.
                            art1.Visible = True

                        Case "2"
                            art2.Text = myreder1.Item("descripcion")
                            idart2.Text = myreder1.Item("id")
                            art2.Visible = True

                        Case "3"
                            art3.Text = myreder1.Item("descripcion")
                            idart3.Text = myreder1.Item("id")
                            art3.Visible = True

                        Case "4"
                            art4.Text = myreder1.Item("descripcion")
                            idart4.Text = myreder1.Item("id")
                            art4.Visible = True

                        Case "5"
                            art5.Text = myreder1.Item("descripcion")
                            idart5.Text = myreder1.Item("id")
                            art5.Visible = True

                        Case "6"
                            art6.Text = myreder1.Item("descripcion")
                            idart6.Text = myreder1.Item("id")
                            art6.Visible = True

                        Case "7"
                            art7.Text = myreder1.Item("descripcion")
                            idart7.Text = myreder1.Item("id")
                            art7.Visible = True

                        Case "8"
                            art8.Text = myreder1.Item("descripcion")
                            idart8.Text = myreder1.Item("id")
                            art8.Visible = True

                        Case "9"
                            art9.Text = myreder1.Item("descripcion")
                            idart9.Text = myreder1.Item("id")
                            art9.Visible = True

                        Case "10"
                            art10.Text = myreder1.Item("descripcion")
                            idart10.Text = myreder1.Item("id")
                            art10.Visible = True

                        Case "11"
                            art11.Text = myreder1.Item("descripcion")
                            idart11.Text = myreder1.Item("id")
                            art11.Visible = True

                        Case "12"
                            art12.Text = myreder1.Item("descripcion")
                            idart12.Text = myreder1.Item("id")
                            art12.Visible = True

                        Case "13"
                            art13.Text = myreder1.Item("descripcion")
                            idart13.Text = myreder1.Item("id")
                            art13.Visible = True

                        Case "14"
                            art14.Text = myreder1.Item("descripcion")
                            idart14.Text = myreder1.Item("id")
                            art14.Visible = True

                        Case "15"
                            art15.Text = myreder1.Item("descripcion")
                            idart15.Text = myreder1.Item("id")
                            art15.Visible = True

                        Case "16"
                            art16.Text = myreder1.Item("descripcion")
                            idart16.Text = myreder1.Item("id")
                            art16.Visible = True

                        Case "17"
                            art17.Text = myreder1.Item("descripcion")
                            idart17.Text = myreder1.Item("id")
                            art17.Visible = True

                        Case "18"
                            art18.Text = myreder1.Item("descripcion")
                            idart18.Text = myreder1.Item("id")
                            art18.Visible = True

                        Case "19"
                            art19.Text = myreder1.Item("descripcion")
                            idart19.Text = myreder1.Item("id")
                            art19.Visible = True

                        Case "20"
                            art20.Text = myreder1.Item("descripcion")
                            idart20.Text = myreder1.Item("id")
                            art20.Visible = True

                        Case "21"
                            art21.Text = myreder1.Item("descripcion")
                            idart21.Text = myreder1.Item("id")
                            art21.Visible = True

                        Case "22"
                            art22.Text = myreder1.Item("descripcion")
                            idart22.Text = myreder1.Item("id")
                            art22.Visible = True

                        Case "23"
                            art23.Text = myreder1.Item("descripcion")
                            idart23.Text = myreder1.Item("id")
                            art23.Visible = True

                        Case "24"
                            art24.Text = myreder1.Item("descripcion")
                            idart24.Text = myreder1.Item("id")
                            art24.Visible = True

                        Case "25"
                            art25.Text = myreder1.Item("descripcion")
                            idart25.Text = myreder1.Item("id")
                            art25.Visible = True

                        Case "26"
                            art26.Text = myreder1.Item("descripcion")
                            idart26.Text = myreder1.Item("id")
                            art26.Visible = True

                        Case "27"
                            art27.Text = myreder1.Item("descripcion")
                            idart27.Text = myreder1.Item("id")
                            art27.Visible = True

                        Case "28"
                            art28.Text = myreder1.Item("descripcion")
                            idart28.Text = myreder1.Item("id")
                            art28.Visible = True

                        Case "29"
                            art29.Text = myreder1.Item("descripcion")
                            idart29.Text = myreder1.Item("id")
                            art29.Visible = True

                        Case "30"
                            art30.Text = myreder1.Item("descripcion")
                            idart30.Text = myreder1.Item("id")
                            art30.Visible = True

                        Case "31"
                            art31.Text = myreder1.Item("descripcion")
                            idart31.Text = myreder1.Item("id")
                            art31.Visible = True

                        Case "32"
                            art32.Text = myreder1.Item("descripcion")
                            idart32.Text = myreder1.Item("id")
                            art32.Visible = True

                        Case "33"
                            art33.Text = myreder1.Item("descripcion")
                            idart33.Text = myreder1.Item("id")
                            art33.Visible = True

                        Case "34"
                            art34.Text = myreder1.Item("descripcion")
                            idart34.Text = myreder1.Item("id")
                            art34.Visible = True

                        Case "35"
                            art35.Text = myreder1.Item("descripcion")
                            idart35.Text = myreder1.Item("id")
                            art35.Visible = True

                        Case "36"
                            art36.Text = myreder1.Item("descripcion")
                            idart36.Text = myreder1.Item("id")
                            art36.Visible = True

                        Case "37"
                            art37.Text = myreder1.Item("descripcion")
                            idart37.Text = myreder1.Item("id")
                            art37.Visible = True

                        Case "38"
                            art38.Text = myreder1.Item("descripcion")
                            idart38.Text = myreder1.Item("id")
                            art38.Visible = True

                        Case "39"
                            art39.Text = myreder1.Item("descripcion")
                            idart39.Text = myreder1.Item("id")
                            art39.Visible = True

                    End Select


                End While

                myreder1.Close()
                myreder1 = Nothing
            Catch ex As Exception
                MsgBox(ex.ToString)
            End Try
            Form1.dbCon.Close()

        End If


    End Sub

#Region " SELECCIONAR MESA A CONFIGURAR"

    ''' <summary>
    ''' Each dining-room button passes the text of its paired idfamN label. That text is compared
    ''' with N_comedor, so an empty label makes actualizar_MESAS do nothing.
    ''' </summary>
    Private Sub fam2_Click(sender As Object, e As EventArgs) Handles fam2.Click
        actualizar_MESAS(idfam2.Text)
    End Sub

    ''' <summary>
    ''' Same pattern for slot 3: the idfam3 label supplies the N_comedor value to match.
    ''' </summary>
    Private Sub fam3_Click(sender As Object, e As EventArgs) Handles fam3.Click
        actualizar_MESAS(idfam3.Text)
    End Sub

    Private Sub fam4_Click(sender As Object, e As EventArgs) Handles fam4.Click
        actualizar_MESAS(idfam4.Text)
    End Sub

    Private Sub fam5_Click(sender As Object, e As EventArgs) Handles fam5.Click
        actualizar_MESAS(idfam5.Text)
    End Sub

    Private Sub fam6_Click(sender As Object, e As EventArgs) Handles fam6.Click
        actualizar_MESAS(idfam6.Text)
    End Sub

    Private Sub fam7_Click(sender As Object, e As EventArgs) Handles fam7.Click
        actualizar_MESAS(idfam7.Text)
    End Sub

    Private Sub fam8_Click(sender As Object, e As EventArgs) Handles fam8.Click
        actualizar_MESAS(idfam8.Text)
    End Sub

    Private Sub fam9_Click(sender As Object, e As EventArgs) Handles fam9.Click
        actualizar_MESAS(idfam9.Text)
    End Sub

    ''' <summary>
    ''' Each table button passes the row id that actualizar_MESAS stored in its paired idartN label.
    ''' A click is only meaningful for a slot filled by the latest refresh, since that is where the
    ''' pairing of text and id is set.
    ''' </summary>
    Private Sub art1_Click(sender As Object, e As EventArgs) Handles art1.Click
        CARGAR_dATOS_MESA(idart1.Text)

    End Sub

    ''' <summary>
    ''' Slot 2 forwards idart2; every artN handler below keeps the same index between button and id
    ''' label, and any new slot needs both a Case in actualizar_MESAS and a handler here.
    ''' </summary>
    Private Sub art2_Click(sender As Object, e As EventArgs) Handles art2.Click
        CARGAR_dATOS_MESA(idart2.Text)
    End Sub

    Private Sub art3_Click(sender As Object, e As EventArgs) Handles art3.Click
        CARGAR_dATOS_MESA(idart3.Text)
    End Sub

    Private Sub art4_Click(sender As Object, e As EventArgs) Handles art4.Click
        CARGAR_dATOS_MESA(idart4.Text)

    End Sub

    Private Sub art5_Click(sender As Object, e As EventArgs) Handles art5.Click
        CARGAR_dATOS_MESA(idart5.Text)

    End Sub

    Private Sub art6_Click(sender As Object, e As EventArgs) Handles art6.Click
        CARGAR_dATOS_MESA(idart6.Text)

    End Sub

    Private Sub art7_Click(sender As Object, e As EventArgs) Handles art7.Click
        CARGAR_dATOS_MESA(idart7.Text)

    End Sub

    Private Sub art8_Click(sender As Object, e As EventArgs) Handles art8.Click
        CARGAR_dATOS_MESA(idart8.Text)

    End Sub

    Private Sub art9_Click(sender As Object, e As EventArgs) Handles art9.Click
        CARGAR_dATOS_MESA(idart9.Text)

    End Sub

    ''' <summary>
    ''' Slot 10 follows the same one-to-one mapping: art10 text and idart10 id come from the tenth
    ''' row of the latest query.
    ''' </summary>
    Private Sub art10_Click(sender As Object, e As EventArgs) Handles art10.Click
        CARGAR_dATOS_MESA(idart10.Text)
    End Sub

    Private Sub art11_Click(sender As Object, e As EventArgs) Handles art11.Click
        CARGAR_dATOS_MESA(idart11.Text)

    End Sub

    Private Sub art12_Click(sender As Object, e As EventArgs) Handles art12.Click
        CARGAR_dATOS_MESA(idart12.Text)
    End Sub

    Private Sub art13_Click(sender As Object, e As EventArgs) Handles art13.Click
        CARGAR_dATOS_MESA(idart13.Text)

    End Sub

    Private Sub art14_Click(sender As Object, e As EventArgs) Handles art14.Click
        CARGAR_dATOS_MESA(idart14.Text)
    End Sub

    Private Sub art15_Click(sender As Object, e As EventArgs) Handles art15.Click
        CARGAR_dATOS_MESA(idart15.Text)

    End Sub

    Private Sub art16_Click(sender As Object, e As EventArgs) Handles art16.Click
        CARGAR_dATOS_MESA(idart16.Text)
    End Sub

    Private Sub art17_Click(sender As Object, e As EventArgs) Handles art17.Click
        CARGAR_dATOS_MESA(idart17.Text)

    End Sub

    Private Sub art18_Click(sender As Object, e As EventArgs) Handles art18.Click
        CARGAR_dATOS_MESA(idart18.Text)
    End Sub

    Private Sub art19_Click(sender As Object, e As EventArgs) Handles art19.Click
        CARGAR_dATOS_MESA(idart19.Text)

    End Sub

    ''' <summary>
    ''' Slot 20 forwards idart20, which only holds a fresh id when the chosen room returned at least
    ''' 20 rows.
    ''' </summary>
    Private Sub art20_Click(sender As Object, e As EventArgs) Handles art20.Click
        CARGAR_dATOS_MESA(idart20.Text)
    End Sub

    Private Sub art21_Click(sender As Object, e As EventArgs) Handles art21.Click
        CARGAR_dATOS_MESA(idart21.Text)

    End Sub

    Private Sub art22_Click(sender As Object, e As EventArgs) Handles art22.Click
        CARGAR_dATOS_MESA(idart22.Text)
    End Sub

    Private Sub art23_Click(sender As Object, e As EventArgs) Handles art23.Click
        CARGAR_dATOS_MESA(idart23.Text)

    End Sub

    Private Sub art24_Click(sender As Object, e As EventArgs) Handles art24.Click
        CARGAR_dATOS_MESA(idart24.Text)
    End Sub

    Private Sub art25_Click(sender As Object, e As EventArgs) Handles art25.Click
        CARGAR_dATOS_MESA(idart25.Text)

    End Sub

    Private Sub art26_Click(sender As Object, e As EventArgs) Handles art26.Click
        CARGAR_dATOS_MESA(idart26.Text)
    End Sub

    Private Sub art27_Click(sender As Object, e As EventArgs) Handles art27.Click
        CARGAR_dATOS_MESA(idart27.Text)

    End Sub

    Private Sub art28_Click(sender As Object, e As EventArgs) Handles art28.Click
        CARGAR_dATOS_MESA(idart28.Text)
    End Sub

    Private Sub art29_Click(sender As Object, e As EventArgs) Handles art29.Click
        CARGAR_dATOS_MESA(idart29.Text)
    End Sub

    Private Sub art30_Click(sender As Object, e As EventArgs) Handles art30.Click
        CARGAR_dATOS_MESA(idart30.Text)
    End Sub

    Private Sub art31_Click(sender As Object, e As EventArgs) Handles art31.Click
        CARGAR_dATOS_MESA(idart31.Text)
    End Sub

    Private Sub art32_Click(sender As Object, e As EventArgs) Handles art32.Click
        CARGAR_dATOS_MESA(idart32.Text)
    End Sub

    Private Sub art33_Click(sender As Object, e As EventArgs) Handles art33.Click
        CARGAR_dATOS_MESA(idart33.Text)
    End Sub

    Private Sub art34_Click(sender As Object, e As EventArgs) Handles art34.Click
        CARGAR_dATOS_MESA(idart34.Text)
    End Sub

    Private Sub art35_Click(sender As Object, e As EventArgs) Handles art35.Click
        CARGAR_dATOS_MESA(idart35.Text)
    End Sub

    Private Sub art36_Click(sender As Object, e As EventArgs) Handles art36.Click
        CARGAR_dATOS_MESA(idart36.Text)
    End Sub

    Private Sub art37_Click(sender As Object, e As EventArgs) Handles art37.Click
        CARGAR_dATOS_MESA(idart37.Text)
    End Sub

    Private Sub art38_Click(sender As Object, e As EventArgs) Handles art38.Click
        CARGAR_dATOS_MESA(idart38.Text)
    End Sub

    ''' <summary>
    ''' Slot 39 is the last one actualizar_MESAS fills, matching Case "39". No table past the 39th
    ''' row can be selected from this form.
    ''' </summary>
    Private Sub art39_Click(sender As Object, e As EventArgs) Handles art39.Click
        CARGAR_dATOS_MESA(idart39.Text)
    End Sub

#End Region

#Region " CONFIGURAR COMENSALES CORRESPONDIENTE A LA MESA SELECCIONADA "

    ''' <summary>
    ''' Passes the N_comensales control itself, this form and 0 to entrdat.entdatos, so a count
    ''' outside the 1 to 20 presets can be entered this way.
    ''' </summary>
    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        entrdat.entdatos(N_comensales, Me, 0)
    End Sub


    ''' <summary>
    ''' Each preset button writes a fixed count as text into N_comensales, replacing any earlier
    ''' value rather than adding to it. Button numbers don't follow the counts: Button3 writes 1,
    ''' Button36 writes 2 and Button5 writes 10, so the mapping lives only in these handlers.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        N_comensales.Text = "1"
    End Sub

    ''' <summary>
    ''' Button36 sets the count to 2; later presets keep writing plain digit strings, so
    ''' N_comensales always holds the text of a whole number from these buttons.
    ''' </summary>
    Private Sub Button36_Click(sender As Object, e As EventArgs) Handles Button36.Click
        N_comensales.Text = "2"
    End Sub

    Private Sub Button33_Click(sender As Object, e As EventArgs) Handles Button33.Click
        N_comensales.Text = "3"
    End Sub

    Private Sub Button41_Click(sender As Object, e As EventArgs) Handles Button41.Click
        N_comensales.Text = "4"
    End Sub

    Private Sub Button39_Click(sender As Object, e As EventArgs) Handles Button39.Click
        N_comensales.Text = "5"
    End Sub

    Private Sub Button38_Click(sender As Object, e As EventArgs) Handles Button38.Click
        N_comensales.Text = "6"
    End Sub

    Private Sub Button44_Click(sender As Object, e As EventArgs) Handles Button44.Click
        N_comensales.Text = "7"
    End Sub

    Private Sub Button43_Click(sender As Object, e As EventArgs) Handles Button43.Click
        N_comensales.Text = "8"
    End Sub

    Private Sub Button42_Click(sender As Object, e As EventArgs) Handles Button42.Click
        N_comensales.Text = "9"
    End Sub

    ''' <summary>
    ''' Button5 starts the second decade of presets, writing "10" as a two-character string.
    ''' </summary>
    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        N_comensales.Text = "10"
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        N_comensales.Text = "11"
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        N_comensales.Text = "12"
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        N_comensales.Text = "13"
    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        N_comensales.Text = "14"
    End Sub

    ''' <summary>
    ''' Button10 writes 15 despite its name; the count comes from this handler alone.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        N_comensales.Text = "15"
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        N_comensales.Text = "16"
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        N_comensales.Text = "17"
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click
        N_comensales.Text = "18"
    End Sub

    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        N_comensales.Text = "19"
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        N_comensales.Text = "20"
    End Sub


#End Region


End Class
