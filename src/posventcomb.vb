Imports MySql.Data.MySqlClient

''' <summary>
''' Window where staff pick a position in the combination window. Positions 1 to 30 are artN
''' buttons, except position 30, which is art30b. Each button shows the ingredient chosen for the
''' same slot on alta_articulo. All of its data comes from actualizar_ventcomb, which callers run
''' before showing the form.
''' </summary>
Public Class posventcomb
    Private Sub art34_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Each of the artN_Click handlers below stores its button's position number as text in the pos
    ''' label at the top of the form. For example, art12 stores "12".
    ''' </summary>
    Private Sub art1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' The value written matches this button's slot number, the same number actualizar_ventcomb
        ' uses for ingpos1 and art1, so pos and the slot filled there are linked only by sharing
        ' that number.
        pos.Text = "1"
    End Sub

    Private Sub art2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Position 2 is the slot filled from ci2 on alta_articulo, so "2" here refers to the same
        ' ingredient that ingpos2 and art2 show.
        pos.Text = "2"
    End Sub

    Private Sub art3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Overwrites whatever position was stored before. pos holds one position at a time, so a
        ' later click on another button replaces "3" rather than adding to it.
        pos.Text = "3"
    End Sub

    Private Sub art4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' pos.Text is a String, so "4" stays text, and a numeric comparison on it needs an
        ' explicit conversion.
        pos.Text = "4"
    End Sub

    Private Sub art5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        pos.Text = "5"
    End Sub

    Private Sub art6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        pos.Text = "6"
    End Sub

    Private Sub art7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        pos.Text = "7"
    End Sub

    Private Sub art8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        pos.Text = "8"
    End Sub

    Private Sub art9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        pos.Text = "9"
    End Sub

    Private Sub art10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Two-digit positions are stored the same way, so position 10 becomes the two-character
        ' text "10". A plain text comparison would order it before "2".
        pos.Text = "10"
    End Sub

    Private Sub art11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        pos.Text = "11"
    End Sub

    Private Sub art12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        pos.Text = "12"
    End Sub

    Private Sub art13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        pos.Text = "13"
    End Sub

    Private Sub art14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        pos.Text = "14"
    End Sub

    Private Sub art15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        pos.Text = "15"
    End Sub

    Private Sub art16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        pos.Text = "16"
    End Sub

    Private Sub art17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Position 17 is the last slot whose lookup in actualizar_ventcomb passes the fixed word
        ' "Imagen" to Form1.Bytes_imagen and fills no idart label.
        pos.Text = "17"
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Hide()
    End Sub

    Private Sub posventcomb_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
    ''' <summary>
    ''' Fills the thirty hidden ingposN boxes from the combo boxes ci1 to ci30 on alta_articulo. It
    ''' then looks each non-empty id up in INGREDIENTES and shows the matching artN button with the
    ''' row's description and picture. A combo box with no selected item has length 0, so its slot
    ''' is left empty.
    ''' </summary>
    Public Sub actualizar_ventcomb()
        ingpos1.Text = alta_articulo.ci1.SelectedIndex

        'SELECCIONAR ID DE INGREDIENTRES 1
        Dim ss As String
        ' Holds the one character under test on each pass of a parse loop.
        Dim f As String
        ' Length of the id prefix. It is only set when a space is found, and a value from an
        ' earlier block may linger in it, but only ss is ever written to a slot.
        Dim h As Integer
        ' Length of the selected item's text, used as the loop bound in each of the thirty parse
        ' blocks.
        Dim k As Integer
        ' Each item's text is expected to begin with the id, followed by a space and then the rest
        ' of the item. Only the part before the first space is kept.
        k = Len(CType(alta_articulo.ci1.SelectedItem, String))

        ' Mid counts from 1, so the loop runs from 1 to the full length to test every character.
        For i As Integer = 1 To k
            ' Len of a missing item is 0, so with no selection this line never runs and ToString
            ' is never called on Nothing. ToString is taken again on every pass, giving the one
            ' character at position i.
            f = Mid(alta_articulo.ci1.SelectedItem.ToString, i, 1)

            ' Only a plain space ends the id. A tab or any other character counts as part of the
            ' id, and an item with no space at all never sets ss, so that slot stays empty.
            If f = " " Then
                ' Subtracting one drops the space itself. For the item "12 Ron blanco", the first
                ' space is at position 3, so h is 2 and the id kept is "12". If the text starts
                ' with a space, h is 0 and the id is empty, which makes the lookup below skip that
                ' slot.
                h = i - 1
                ss = Mid(alta_articulo.ci1.SelectedItem.ToString, 1, h)
                ' Stopping at the first space keeps later words out of the id. Without Exit For,
                ' the second space in "12 Ron blanco" would reset h to 6 and give "12 Ron".
                Exit For
            End If
        Next

        ' For ci1, ss has not been assigned when no space was found, so it is Nothing here. VB
        ' compares Nothing as equal to "", so the lookup's empty test skips this slot either way.
        ingpos1.Text = ss

        ' Each block below repeats the parse for the next combo box. It reuses k, f and h from the
        ' block before; ss is cleared first, so a text with no space leaves the slot empty instead
        ' of giving it the previous slot's id.
        ss = ""
        ' Slot 2 reads only ci2 and writes only ingpos2. The ci number in every line of a block
        ' and the ingpos number after it must agree, or an id lands in the wrong slot.
        k = Len(CType(alta_articulo.ci2.SelectedItem, String))

        For i As Integer = 1 To k
            f = Mid(alta_articulo.ci2.SelectedItem.ToString, i, 1)

            If f = " " Then
                h = i - 1
                ss = Mid(alta_articulo.ci2.SelectedItem.ToString, 1, h)
                Exit For
            End If
        Next

        ingpos2.Text = ss

        ' Worked case for ci3: the item "305 Tonica" has k = 10, the space is found at i = 4, so h
        ' = 3 and ingpos3 becomes "305".
        ss = ""
        k = Len(CType(alta_articulo.ci3.SelectedItem, String))

        For i As Integer = 1 To k
            f = Mid(alta_articulo.ci3.SelectedItem.ToString, i, 1)

            If f = " " Then
                h = i - 1
                ss = Mid(alta_articulo.ci3.SelectedItem.ToString, 1, h)
                Exit For
            End If
        Next

        ingpos3.Text = ss

        ' Clearing ss here keeps slot 3's id out of slot 4 when ci4 has no selection, because then
        ' k is 0 and the loop body never assigns ss.
        ss = ""
        k = Len(CType(alta_articulo.ci4.SelectedItem, String))

        For i As Integer = 1 To k
            f = Mid(alta_articulo.ci4.SelectedItem.ToString, i, 1)

            If f = " " Then
                h = i - 1
                ss = Mid(alta_articulo.ci4.SelectedItem.ToString, 1, h)
                Exit For
            End If
        Next

        ingpos4.Text = ss

        ' An item with two spaces in a row, such as "45  Cola", still yields "45", because the
        ' scan ends at the first space, at i = 3.
        ss = ""
        k = Len(CType(alta_articulo.ci5.SelectedItem, String))

        For i As Integer = 1 To k
            f = Mid(alta_articulo.ci5.SelectedItem.ToString, i, 1)

            If f = " " Then
                h = i - 1
                ss = Mid(alta_articulo.ci5.SelectedItem.ToString, 1, h)
                Exit For
            End If
        Next

        ingpos5.Text = ss

        ' An item that is an id followed only by a space, such as "7 ", gives k = 2, a space at i
        ' = 2 and the id "7", so the slot is still looked up.
        ss = ""
        k = Len(CType(alta_articulo.ci6.SelectedItem, String))

        For i As Integer = 1 To k
            f = Mid(alta_articulo.ci6.SelectedItem.ToString, i, 1)

            If f = " " Then
                h = i - 1
                ss = Mid(alta_articulo.ci6.SelectedItem.ToString, 1, h)
                Exit For
            End If
        Next

        ingpos6.Text = ss

        ' Ids of any length pass through unchanged: "1000 Agua" has its space at i = 5, so h = 4
        ' and ingpos7 gets all four digits.
        ss = ""
        k = Len(CType(alta_articulo.ci7.SelectedItem, String))

        For i As Integer = 1 To k
            f = Mid(alta_articulo.ci7.SelectedItem.ToString, i, 1)

            If f = " " Then
                h = i - 1
                ss = Mid(alta_articulo.ci7.SelectedItem.ToString, 1, h)
                Exit For
            End If
        Next

        ingpos7.Text = ss

        ' An item made of one word, such as "Hielo", has no space, so the loop runs to k without
        ' assigning ss and ingpos8 is left empty.
        ss = ""
        k = Len(CType(alta_articulo.ci8.SelectedItem, String))

        For i As Integer = 1 To k
            f = Mid(alta_articulo.ci8.SelectedItem.ToString, i, 1)

            If f = " " Then
                h = i - 1
                ss = Mid(alta_articulo.ci8.SelectedItem.ToString, 1, h)
                Exit For
            End If
        Next

        ingpos8.Text = ss

        ' The parse does not check that the prefix is numeric. "A1 Lima" gives "A1", which is sent
        ' unchanged as the @id value for slot 9.
        ss = ""
        k = Len(CType(alta_articulo.ci9.SelectedItem, String))

        For i As Integer = 1 To k
            f = Mid(alta_articulo.ci9.SelectedItem.ToString, i, 1)

            If f = " " Then
                h = i - 1
                ss = Mid(alta_articulo.ci9.SelectedItem.ToString, 1, h)
                Exit For
            End If
        Next

        ingpos9.Text = ss

        ' Each block makes its own pass over its own item. Nothing read from ci9 affects ci10,
        ' because ss is reset and k and f are overwritten before they are used.
        ss = ""
        k = Len(CType(alta_articulo.ci10.SelectedItem, String))

        For i As Integer = 1 To k
            f = Mid(alta_articulo.ci10.SelectedItem.ToString, i, 1)

            If f = " " Then
                h = i - 1
                ss = Mid(alta_articulo.ci10.SelectedItem.ToString, 1, h)
                Exit For
            End If
        Next

        ingpos10.Text = ss

        ' The prefix is copied with Mid and is not trimmed or converted, so leading zeros are
        ' kept: "007 Lima" gives "007".
        ss = ""
        k = Len(CType(alta_articulo.ci11.SelectedItem, String))

        For i As Integer = 1 To k
            f = Mid(alta_articulo.ci11.SelectedItem.ToString, i, 1)

            If f = " " Then
                h = i - 1
                ss = Mid(alta_articulo.ci11.SelectedItem.ToString, 1, h)
                Exit For
            End If
        Next

        ingpos11.Text = ss

        ' Choosing the same item in two combo boxes gives both slots the same id, and both buttons
        ' later show that ingredient. Duplicates are not filtered here.
        ss = ""
        k = Len(CType(alta_articulo.ci12.SelectedItem, String))

        For i As Integer = 1 To k
            f = Mid(alta_articulo.ci12.SelectedItem.ToString, i, 1)

            If f = " " Then
                h = i - 1
                ss = Mid(alta_articulo.ci12.SelectedItem.ToString, 1, h)
                Exit For
            End If
        Next

        ingpos12.Text = ss

        ' A slot's place on this form follows the combo box number alone. Whatever is chosen in
        ' ci13 appears on art13, not on the next free button, so empty combo boxes leave gaps.
        ss = ""
        k = Len(CType(alta_articulo.ci13.SelectedItem, String))

        For i As Integer = 1 To k
            f = Mid(alta_articulo.ci13.SelectedItem.ToString, i, 1)

            If f = " " Then
                h = i - 1
                ss = Mid(alta_articulo.ci13.SelectedItem.ToString, 1, h)
                Exit For
            End If
        Next

        ingpos13.Text = ss

        ' An item whose only space is its last character, such as "Menta ", gives h = 5 and the
        ' whole word "Menta" as the id.
        ss = ""
        k = Len(CType(alta_articulo.ci14.SelectedItem, String))

        For i As Integer = 1 To k
            f = Mid(alta_articulo.ci14.SelectedItem.ToString, i, 1)

            If f = " " Then
                h = i - 1
                ss = Mid(alta_articulo.ci14.SelectedItem.ToString, 1, h)
                Exit For
            End If
        Next

        ingpos14.Text = ss

        ' Only the first space counts, so for "9 1/2 Limon" the id is "9", not "9 1/2".
        ss = ""
        k = Len(CType(alta_articulo.ci15.SelectedItem, String))

        For i As Integer = 1 To k
            f = Mid(alta_articulo.ci15.SelectedItem.ToString, i, 1)

            If f = " " Then
                h = i - 1
                ss = Mid(alta_articulo.ci15.SelectedItem.ToString, 1, h)
                Exit For
            End If
        Next

        ingpos15.Text = ss

        ' k is reassigned from ci16 before the loop, so the bound never carries over from ci15 and
        ' a shorter item here is never read past its end.
        ss = ""
        k = Len(CType(alta_articulo.ci16.SelectedItem, String))

        For i As Integer = 1 To k
            f = Mid(alta_articulo.ci16.SelectedItem.ToString, i, 1)

            If f = " " Then
                h = i - 1
                ss = Mid(alta_articulo.ci16.SelectedItem.ToString, 1, h)
                Exit For
            End If
        Next

        ingpos16.Text = ss

        ' Slot 17 is parsed like all the others. The difference from slot 18 on appears only in
        ' the lookup, not in the parse.
        ss = ""
        k = Len(CType(alta_articulo.ci17.SelectedItem, String))

        For i As Integer = 1 To k
            f = Mid(alta_articulo.ci17.SelectedItem.ToString, i, 1)

            If f = " " Then
                h = i - 1
                ss = Mid(alta_articulo.ci17.SelectedItem.ToString, 1, h)
                Exit For
            End If
        Next

        ingpos17.Text = ss

        ' From here to slot 30, the parsed id is also passed later as the second argument to
        ' Form1.Bytes_imagen. This text therefore feeds both the query and that call.
        ss = ""
        k = Len(CType(alta_articulo.ci18.SelectedItem, String))

        For i As Integer = 1 To k
            f = Mid(alta_articulo.ci18.SelectedItem.ToString, i, 1)

            If f = " " Then
                h = i - 1
                ss = Mid(alta_articulo.ci18.SelectedItem.ToString, 1, h)
                Exit For
            End If
        Next

        ingpos18.Text = ss

        ' Example for ci19: "250 Granadina" gives k = 13, the space at i = 4, h = 3 and "250" in
        ' ingpos19.
        ss = ""
        k = Len(CType(alta_articulo.ci19.SelectedItem, String))

        For i As Integer = 1 To k
            f = Mid(alta_articulo.ci19.SelectedItem.ToString, i, 1)

            If f = " " Then
                h = i - 1
                ss = Mid(alta_articulo.ci19.SelectedItem.ToString, 1, h)
                Exit For
            End If
        Next

        ingpos19.Text = ss

        ' With no item chosen in ci20, CType of Nothing to String is Nothing and Len returns 0.
        ' ingpos20 ends up empty and the slot 20 lookup is skipped.
        ss = ""
        k = Len(CType(alta_articulo.ci20.SelectedItem, String))

        For i As Integer = 1 To k
            f = Mid(alta_articulo.ci20.SelectedItem.ToString, i, 1)

            If f = " " Then
                h = i - 1
                ss = Mid(alta_articulo.ci20.SelectedItem.ToString, 1, h)
                Exit For
            End If
        Next

        ingpos20.Text = ss

        ' An item that starts with its description and ends with the id, such as "Cola 12", would
        ' give "Cola" here, since only the text before the first space is taken.
        ss = ""
        k = Len(CType(alta_articulo.ci21.SelectedItem, String))

        For i As Integer = 1 To k
            f = Mid(alta_articulo.ci21.SelectedItem.ToString, i, 1)

            If f = " " Then
                h = i - 1
                ss = Mid(alta_articulo.ci21.SelectedItem.ToString, 1, h)
                Exit For
            End If
        Next

        ingpos21.Text = ss

        ' Any punctuation before the first space stays in the id, so "22-B Cava" gives "22-B".
        ss = ""
        k = Len(CType(alta_articulo.ci22.SelectedItem, String))

        For i As Integer = 1 To k
            f = Mid(alta_articulo.ci22.SelectedItem.ToString, i, 1)

            If f = " " Then
                h = i - 1
                ss = Mid(alta_articulo.ci22.SelectedItem.ToString, 1, h)
                Exit For
            End If
        Next

        ingpos22.Text = ss

        ' ingpos23 receives either the id or an empty string, never the whole item, because ss is
        ' only assigned inside the found-space branch.
        ss = ""
        k = Len(CType(alta_articulo.ci23.SelectedItem, String))

        For i As Integer = 1 To k
            f = Mid(alta_articulo.ci23.SelectedItem.ToString, i, 1)

            If f = " " Then
                h = i - 1
                ss = Mid(alta_articulo.ci23.SelectedItem.ToString, 1, h)
                Exit For
            End If
        Next

        ingpos23.Text = ss

        ' The loop variable i is declared by For and exists only inside this loop, so each block
        ' starts counting from 1 again.
        ss = ""
        k = Len(CType(alta_articulo.ci24.SelectedItem, String))

        For i As Integer = 1 To k
            f = Mid(alta_articulo.ci24.SelectedItem.ToString, i, 1)

            If f = " " Then
                h = i - 1
                ss = Mid(alta_articulo.ci24.SelectedItem.ToString, 1, h)
                Exit For
            End If
        Next

        ingpos24.Text = ss

        ' For "8 Naranja", the first pass sees "8" and the second pass sees the space, so h = 1
        ' and ingpos25 is "8".
        ss = ""
        k = Len(CType(alta_articulo.ci25.SelectedItem, String))

        For i As Integer = 1 To k
            f = Mid(alta_articulo.ci25.SelectedItem.ToString, i, 1)

            If f = " " Then
                h = i - 1
                ss = Mid(alta_articulo.ci25.SelectedItem.ToString, 1, h)
                Exit For
            End If
        Next

        ingpos25.Text = ss

        ' The loop examines at most the id's length plus one character. For "26 Sirope de fresa"
        ' it stops after three passes, however long the rest of the text is.
        ss = ""
        k = Len(CType(alta_articulo.ci26.SelectedItem, String))

        For i As Integer = 1 To k
            f = Mid(alta_articulo.ci26.SelectedItem.ToString, i, 1)

            If f = " " Then
                h = i - 1
                ss = Mid(alta_articulo.ci26.SelectedItem.ToString, 1, h)
                Exit For
            End If
        Next

        ingpos26.Text = ss

        ' An empty-string item in ci27 has Len 0 and is treated exactly like no selection.
        ss = ""
        k = Len(CType(alta_articulo.ci27.SelectedItem, String))

        For i As Integer = 1 To k
            f = Mid(alta_articulo.ci27.SelectedItem.ToString, i, 1)

            If f = " " Then
                h = i - 1
                ss = Mid(alta_articulo.ci27.SelectedItem.ToString, 1, h)
                Exit For
            End If
        Next

        ingpos27.Text = ss

        ' The result is written to ingpos28 only after the loop, so a partly scanned item never
        ' reaches the slot.
        ss = ""
        k = Len(CType(alta_articulo.ci28.SelectedItem, String))

        For i As Integer = 1 To k
            f = Mid(alta_articulo.ci28.SelectedItem.ToString, i, 1)

            If f = " " Then
                h = i - 1
                ss = Mid(alta_articulo.ci28.SelectedItem.ToString, 1, h)
                Exit For
            End If
        Next

        ingpos28.Text = ss

        ' Example: "99 Menta" gives "99" in ingpos29, which the slot 29 lookup then sends as @id.
        ss = ""
        k = Len(CType(alta_articulo.ci29.SelectedItem, String))

        For i As Integer = 1 To k
            f = Mid(alta_articulo.ci29.SelectedItem.ToString, i, 1)

            If f = " " Then
                h = i - 1
                ss = Mid(alta_articulo.ci29.SelectedItem.ToString, 1, h)
                Exit For
            End If
        Next

        ingpos29.Text = ss

        ' ci30 feeds ingpos30, whose lookup fills art30b rather than a button named art30.
        ss = ""
        k = Len(CType(alta_articulo.ci30.SelectedItem, String))

        For i As Integer = 1 To k
            f = Mid(alta_articulo.ci30.SelectedItem.ToString, i, 1)

            If f = " " Then
                h = i - 1
                ss = Mid(alta_articulo.ci30.SelectedItem.ToString, 1, h)
                Exit For
            End If
        Next

        ' This is the last parse. From here on, the lookups read only the ingposN boxes, not the
        ' combo boxes themselves.
        ingpos30.Text = ss


        Dim ssw As Boolean
        ssw = True
        ' Opening a MySqlConnection that is already open throws, so the connection is closed
        ' first. That lets this method run whether or not an earlier caller left dbCon open.
        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If
        ' A failure to open is not caught in this method and reaches the caller before any button
        ' is touched.
        Form1.dbCon.Open()

        Try
        Catch ex As MySqlException
            MsgBox(ex.Message.ToString)

            ssw = False
        End Try

        ' One command object serves all thirty lookups. Each slot sets the same text and a fresh
        ' @id value on it, in turn.
        Dim dbCommand As MySqlCommand = New MySqlCommand
        ' All lookups run on dbCon, which stays open from the Open call above until the closing
        ' lines after slot 30. Moving those closing lines earlier would make the later
        ' ExecuteReader calls fail on a closed connection.
        dbCommand.Connection = Form1.dbCon

        ' Every slot's button starts hidden and without a picture, so a slot cleared, or whose id
        ' no longer matches a row, since an earlier run shows nothing; the lookups show the rest.
        For Each boton As Button In {art1, art2, art3, art4, art5, art6, art7, art8, art9, art10, art11, art12, art13, art14, art15, art16, art17, art18, art19, art20, art21, art22, art23, art24, art25, art26, art27, art28, art29, art30b}
            boton.Visible = False
            ' Image is reset as well as Visible because a slot whose picture fails to load keeps
            ' whatever Image its button had. Text and the idart labels are not reset here; they
            ' change only when a row is found.
            boton.Image = Nothing
        Next

        ' Primera Fila
        If ingpos1.Text <> "" Then
            ' SELECT * returns every column, but each slot reads only descripcion and imagen, plus
            ' id for slots 18 to 30.
            dbCommand.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            ' CommandType.Text makes the string run as an SQL statement rather than as the name of
            ' a stored procedure.
            dbCommand.CommandType = CommandType.Text
            ' Clearing is needed because the command is reused. Without it, the second slot would
            ' add a second @id to the one already there.
            dbCommand.Parameters.Clear()
            ' AddWithValue takes its type from the .NET value, so the id is sent as a string
            ' parameter. The label's text is never joined into the SQL string.
            dbCommand.Parameters.AddWithValue("@id", ingpos1.Text)
            ' The connection allows only one open reader at a time. Each slot's reader must be
            ' closed before the next slot calls ExecuteReader on the same connection.
            Dim reader As IDataReader = dbCommand.ExecuteReader()
            ' If no row matches, the loop body never runs and the button stays hidden, as every
            ' position button was hidden above. If several rows share the id, the last one read
            ' decides the text and picture.
            While reader.Read()
                ' The description cast sits outside the inner Try. A NULL descripcion therefore
                ' throws a conversion error out of this method, while a NULL or unreadable image
                ' does not.
                art1.Text = CType(reader("descripcion"), String)
                ' The image has its own Try so that a row without a usable picture still shows its
                ' button with text only. A NULL imagen fails the cast to Byte().
                Try
                    Dim bytes_imagen As Byte()
                    ' The cast to Byte() needs imagen to come back as binary data. DBNull or any
                    ' other type throws here and jumps to the empty Catch.
                    bytes_imagen = CType(reader("imagen"), Byte())
                    ' PictureBox1 is a hidden control shared by every slot. The button takes
                    ' whatever PictureBox1 holds right after this call, so the button must be
                    ' assigned before the next slot reuses PictureBox1.
                    Call Form1.Bytes_imagen(bytes_imagen, "Imagen", PictureBox1)
                    ' When the cast or the call above throws, this assignment is skipped and art1
                    ' keeps the Nothing image set before the lookups.
                    art1.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                ' Only a slot whose row is found is shown again; the rest stay hidden from above.
                art1.Visible = True
            End While
            ' Setting reader to Nothing lets the next block declare its own reader under the same
            ' name without keeping this one reachable.
            reader.Close()
            reader = Nothing
        Else
        End If

        ' Each block below repeats the first slot's lookup for the next ingposN box. It writes
        ' only to the button and labels of that same slot number.
        If ingpos2.Text <> "" Then
            ' The empty test uses the text left by the parse. An item with no space in ci2 skips
            ' this query entirely, while an id that matches no row runs it and finds nothing.
            dbCommand.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbCommand.CommandType = CommandType.Text
            dbCommand.Parameters.Clear()
            dbCommand.Parameters.AddWithValue("@id", ingpos2.Text)
            Dim reader As IDataReader = dbCommand.ExecuteReader()
            While reader.Read()
                art2.Text = CType(reader("descripcion"), String)
                Try
                    Dim bytes_imagen As Byte()
                    bytes_imagen = CType(reader("imagen"), Byte())
                    Call Form1.Bytes_imagen(bytes_imagen, "Imagen", PictureBox1)
                    art2.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art2.Visible = True
            End While
            reader.Close()
            reader = Nothing
        Else
        End If

        If ingpos3.Text <> "" Then
            ' Each filled slot makes its own round trip to the server, so thirty filled slots mean
            ' thirty queries, run one after another.
            dbCommand.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbCommand.CommandType = CommandType.Text
            dbCommand.Parameters.Clear()
            dbCommand.Parameters.AddWithValue("@id", ingpos3.Text)
            Dim reader As IDataReader = dbCommand.ExecuteReader()
            While reader.Read()
                art3.Text = CType(reader("descripcion"), String)
                Try
                    Dim bytes_imagen As Byte()
                    bytes_imagen = CType(reader("imagen"), Byte())
                    Call Form1.Bytes_imagen(bytes_imagen, "Imagen", PictureBox1)
                    art3.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art3.Visible = True
            End While
            reader.Close()
            reader = Nothing
        Else
        End If

        If ingpos4.Text <> "" Then
            ' A found row sets art4.Text, then tries the image, then makes art4 visible, in that
            ' order. A throw from the descripcion cast stops before Visible is set.
            dbCommand.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbCommand.CommandType = CommandType.Text
            dbCommand.Parameters.Clear()
            dbCommand.Parameters.AddWithValue("@id", ingpos4.Text)
            Dim reader As IDataReader = dbCommand.ExecuteReader()
            While reader.Read()
                art4.Text = CType(reader("descripcion"), String)
                Try
                    Dim bytes_imagen As Byte()
                    bytes_imagen = CType(reader("imagen"), Byte())
                    Call Form1.Bytes_imagen(bytes_imagen, "Imagen", PictureBox1)
                    art4.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art4.Visible = True
            End While
            reader.Close()
            reader = Nothing
        Else
        End If

        If ingpos5.Text <> "" Then
            ' If imagen is not NULL but Form1.Bytes_imagen throws while handling it, art5 keeps
            ' the Nothing image and still becomes visible with its description.
            dbCommand.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbCommand.CommandType = CommandType.Text
            dbCommand.Parameters.Clear()
            dbCommand.Parameters.AddWithValue("@id", ingpos5.Text)
            Dim reader As IDataReader = dbCommand.ExecuteReader()
            While reader.Read()
                art5.Text = CType(reader("descripcion"), String)
                Try
                    Dim bytes_imagen As Byte()
                    bytes_imagen = CType(reader("imagen"), Byte())
                    Call Form1.Bytes_imagen(bytes_imagen, "Imagen", PictureBox1)
                    art5.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art5.Visible = True
            End While
            reader.Close()
            reader = Nothing
        Else
        End If

        If ingpos6.Text <> "" Then
            ' Every slot from 1 to 17 passes the literal "Imagen" to Form1.Bytes_imagen, so the
            ' second argument is the same for all of them.
            dbCommand.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbCommand.CommandType = CommandType.Text
            dbCommand.Parameters.Clear()
            dbCommand.Parameters.AddWithValue("@id", ingpos6.Text)
            Dim reader As IDataReader = dbCommand.ExecuteReader()
            While reader.Read()
                art6.Text = CType(reader("descripcion"), String)
                Try
                    Dim bytes_imagen As Byte()
                    bytes_imagen = CType(reader("imagen"), Byte())
                    Call Form1.Bytes_imagen(bytes_imagen, "Imagen", PictureBox1)
                    art6.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art6.Visible = True
            End While
            reader.Close()
            reader = Nothing
        Else
        End If

        If ingpos7.Text <> "" Then
            ' Assigning CommandText again gives the same string as before. Between slots, the
            ' command really changes only through its @id value.
            dbCommand.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbCommand.CommandType = CommandType.Text
            dbCommand.Parameters.Clear()
            dbCommand.Parameters.AddWithValue("@id", ingpos7.Text)
            Dim reader As IDataReader = dbCommand.ExecuteReader()
            While reader.Read()
                art7.Text = CType(reader("descripcion"), String)
                Try
                    Dim bytes_imagen As Byte()
                    bytes_imagen = CType(reader("imagen"), Byte())
                    Call Form1.Bytes_imagen(bytes_imagen, "Imagen", PictureBox1)
                    art7.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art7.Visible = True
            End While
            reader.Close()
            reader = Nothing
        Else
        End If

        If ingpos8.Text <> "" Then
            ' Columns are read by name, as in reader("descripcion"), so the code does not depend
            ' on the column order of INGREDIENTES that SELECT * returns.
            dbCommand.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbCommand.CommandType = CommandType.Text
            dbCommand.Parameters.Clear()
            dbCommand.Parameters.AddWithValue("@id", ingpos8.Text)
            Dim reader As IDataReader = dbCommand.ExecuteReader()
            While reader.Read()
                art8.Text = CType(reader("descripcion"), String)
                Try
                    Dim bytes_imagen As Byte()
                    bytes_imagen = CType(reader("imagen"), Byte())
                    Call Form1.Bytes_imagen(bytes_imagen, "Imagen", PictureBox1)
                    art8.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art8.Visible = True
            End While
            reader.Close()
            reader = Nothing
        Else
        End If

        If ingpos9.Text <> "" Then
            ' The button's Text comes straight from descripcion. This code does not shorten a long
            ' description before showing it.
            dbCommand.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbCommand.CommandType = CommandType.Text
            dbCommand.Parameters.Clear()
            dbCommand.Parameters.AddWithValue("@id", ingpos9.Text)
            Dim reader As IDataReader = dbCommand.ExecuteReader()
            While reader.Read()
                art9.Text = CType(reader("descripcion"), String)
                Try
                    Dim bytes_imagen As Byte()
                    bytes_imagen = CType(reader("imagen"), Byte())
                    Call Form1.Bytes_imagen(bytes_imagen, "Imagen", PictureBox1)
                    art9.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art9.Visible = True
            End While
            reader.Close()
            reader = Nothing
        Else
        End If

        If ingpos10.Text <> "" Then
            ' A found row makes art10 visible even when its picture is missing. Visibility
            ' therefore means a matching row exists, not that a picture exists.
            dbCommand.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbCommand.CommandType = CommandType.Text
            dbCommand.Parameters.Clear()
            dbCommand.Parameters.AddWithValue("@id", ingpos10.Text)
            Dim reader As IDataReader = dbCommand.ExecuteReader()
            While reader.Read()
                art10.Text = CType(reader("descripcion"), String)
                Try
                    Dim bytes_imagen As Byte()
                    bytes_imagen = CType(reader("imagen"), Byte())
                    Call Form1.Bytes_imagen(bytes_imagen, "Imagen", PictureBox1)
                    art10.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art10.Visible = True
            End While
            reader.Close()
            reader = Nothing
        Else
        End If

        If ingpos11.Text <> "" Then
            ' The reader for slot 11 is opened only when ingpos11 is filled. Skipped slots never
            ' open a reader, so they have nothing to close.
            dbCommand.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbCommand.CommandType = CommandType.Text
            dbCommand.Parameters.Clear()
            dbCommand.Parameters.AddWithValue("@id", ingpos11.Text)
            Dim reader As IDataReader = dbCommand.ExecuteReader()
            While reader.Read()
                art11.Text = CType(reader("descripcion"), String)
                Try
                    Dim bytes_imagen As Byte()
                    bytes_imagen = CType(reader("imagen"), Byte())
                    Call Form1.Bytes_imagen(bytes_imagen, "Imagen", PictureBox1)
                    art11.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art11.Visible = True
            End While
            reader.Close()
            reader = Nothing
        Else
        End If

        If ingpos12.Text <> "" Then
            ' PictureBox1 may still hold the picture of an earlier slot. art12 copies
            ' PictureBox1.Image only after its own Bytes_imagen call returns, so a throw in this
            ' slot does not copy that older picture.
            dbCommand.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbCommand.CommandType = CommandType.Text
            dbCommand.Parameters.Clear()
            dbCommand.Parameters.AddWithValue("@id", ingpos12.Text)
            Dim reader As IDataReader = dbCommand.ExecuteReader()
            While reader.Read()
                art12.Text = CType(reader("descripcion"), String)
                Try
                    Dim bytes_imagen As Byte()
                    bytes_imagen = CType(reader("imagen"), Byte())
                    Call Form1.Bytes_imagen(bytes_imagen, "Imagen", PictureBox1)
                    art12.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art12.Visible = True
            End While
            reader.Close()
            reader = Nothing
        Else
        End If

        If ingpos13.Text <> "" Then
            ' Two slots holding the same id run the same query twice and end up with identical
            ' text and pictures on both buttons.
            dbCommand.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbCommand.CommandType = CommandType.Text
            dbCommand.Parameters.Clear()
            dbCommand.Parameters.AddWithValue("@id", ingpos13.Text)
            Dim reader As IDataReader = dbCommand.ExecuteReader()
            While reader.Read()
                art13.Text = CType(reader("descripcion"), String)
                Try
                    Dim bytes_imagen As Byte()
                    bytes_imagen = CType(reader("imagen"), Byte())
                    Call Form1.Bytes_imagen(bytes_imagen, "Imagen", PictureBox1)
                    art13.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art13.Visible = True
            End While
            reader.Close()
            reader = Nothing
        Else
        End If

        If ingpos14.Text <> "" Then
            ' The id reaches the query exactly as parsed, so "014" and "14" are sent as different
            ' strings. Whether both match a row is decided by the server's comparison.
            dbCommand.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbCommand.CommandType = CommandType.Text
            dbCommand.Parameters.Clear()
            dbCommand.Parameters.AddWithValue("@id", ingpos14.Text)
            Dim reader As IDataReader = dbCommand.ExecuteReader()
            While reader.Read()
                art14.Text = CType(reader("descripcion"), String)
                Try
                    Dim bytes_imagen As Byte()
                    bytes_imagen = CType(reader("imagen"), Byte())
                    Call Form1.Bytes_imagen(bytes_imagen, "Imagen", PictureBox1)
                    art14.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art14.Visible = True
            End While
            reader.Close()
            reader = Nothing
        Else
        End If

        If ingpos15.Text <> "" Then
            ' If no row matches, art15 keeps whatever Text an earlier run gave it but stays
            ' hidden, so that old text is not seen.
            dbCommand.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbCommand.CommandType = CommandType.Text
            dbCommand.Parameters.Clear()
            dbCommand.Parameters.AddWithValue("@id", ingpos15.Text)
            Dim reader As IDataReader = dbCommand.ExecuteReader()
            While reader.Read()
                art15.Text = CType(reader("descripcion"), String)
                Try
                    Dim bytes_imagen As Byte()
                    bytes_imagen = CType(reader("imagen"), Byte())
                    Call Form1.Bytes_imagen(bytes_imagen, "Imagen", PictureBox1)
                    art15.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art15.Visible = True
            End While
            reader.Close()
            reader = Nothing
        Else
        End If

        If ingpos16.Text <> "" Then
            ' The While loop reads every returned row before Close, so the reader is fully
            ' consumed before slot 17 uses the connection.
            dbCommand.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbCommand.CommandType = CommandType.Text
            dbCommand.Parameters.Clear()
            dbCommand.Parameters.AddWithValue("@id", ingpos16.Text)
            Dim reader As IDataReader = dbCommand.ExecuteReader()
            While reader.Read()
                art16.Text = CType(reader("descripcion"), String)
                Try
                    Dim bytes_imagen As Byte()
                    bytes_imagen = CType(reader("imagen"), Byte())
                    Call Form1.Bytes_imagen(bytes_imagen, "Imagen", PictureBox1)
                    art16.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art16.Visible = True
            End While
            reader.Close()
            reader = Nothing
        Else
        End If

        If ingpos17.Text <> "" Then
            ' Slot 17 is the last block without an idart label. A found row here changes only
            ' art17's text, image and visibility.
            dbCommand.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbCommand.CommandType = CommandType.Text
            dbCommand.Parameters.Clear()
            dbCommand.Parameters.AddWithValue("@id", ingpos17.Text)
            Dim reader As IDataReader = dbCommand.ExecuteReader()
            While reader.Read()
                art17.Text = CType(reader("descripcion"), String)
                Try
                    Dim bytes_imagen As Byte()
                    bytes_imagen = CType(reader("imagen"), Byte())
                    Call Form1.Bytes_imagen(bytes_imagen, "Imagen", PictureBox1)
                    art17.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art17.Visible = True
            End While
            reader.Close()
            reader = Nothing
        Else
        End If

        If ingpos18.Text <> "" Then
            ' From this block on, a found row also writes an idartN label, so each of slots 18 to
            ' 30 updates four things: text, image, visibility and id.
            dbCommand.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbCommand.CommandType = CommandType.Text
            dbCommand.Parameters.Clear()
            dbCommand.Parameters.AddWithValue("@id", ingpos18.Text)
            Dim reader As IDataReader = dbCommand.ExecuteReader()
            While reader.Read()
                art18.Text = CType(reader("descripcion"), String)
                Try
                    Dim bytes_imagen As Byte()
                    bytes_imagen = CType(reader("imagen"), Byte())
                    ' From slot 18 on, the second argument is the slot's id text rather than the
                    ' fixed word "Imagen" used for slots 1 to 17.
                    Call Form1.Bytes_imagen(bytes_imagen, ingpos18.Text, PictureBox1)
                    art18.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                ' Visible is set before idart18 is written, so if the id cast throws, the button
                ' is already shown while idart18 is not updated.
                art18.Visible = True

                ' Only slots 18 to 30 copy the row's id into a hidden idartN label. In those
                ' labels the numeric id becomes its text form, so 12 becomes "12".
                idart18.Text = CType(reader("id"), String)
            End While
            reader.Close()
            reader = Nothing
        Else
        End If

        If ingpos19.Text <> "" Then
            ' idart19 is written in the same loop pass as the button. When several rows share the
            ' id, the button and idart19 both end with the last row's values.
            dbCommand.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbCommand.CommandType = CommandType.Text
            dbCommand.Parameters.Clear()
            dbCommand.Parameters.AddWithValue("@id", ingpos19.Text)
            Dim reader As IDataReader = dbCommand.ExecuteReader()
            While reader.Read()
                art19.Text = CType(reader("descripcion"), String)
                Try
                    Dim bytes_imagen As Byte()
                    bytes_imagen = CType(reader("imagen"), Byte())
                    Call Form1.Bytes_imagen(bytes_imagen, ingpos19.Text, PictureBox1)
                    art19.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art19.Visible = True

                idart19.Text = CType(reader("id"), String)
            End While
            reader.Close()
            reader = Nothing
        Else
        End If

        If ingpos20.Text <> "" Then
            ' ingpos20.Text is used twice, once as @id and once as the argument to
            ' Form1.Bytes_imagen, so both receive the same parsed text.
            dbCommand.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbCommand.CommandType = CommandType.Text
            dbCommand.Parameters.Clear()
            dbCommand.Parameters.AddWithValue("@id", ingpos20.Text)
            Dim reader As IDataReader = dbCommand.ExecuteReader()
            While reader.Read()
                art20.Text = CType(reader("descripcion"), String)
                Try
                    Dim bytes_imagen As Byte()
                    bytes_imagen = CType(reader("imagen"), Byte())
                    Call Form1.Bytes_imagen(bytes_imagen, ingpos20.Text, PictureBox1)
                    art20.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art20.Visible = True

                idart20.Text = CType(reader("id"), String)
            End While
            reader.Close()
            reader = Nothing
        Else
        End If

        If ingpos21.Text <> "" Then
            ' A slot 21 that is hidden because its combo box was cleared keeps the idart21 text of
            ' the last row it found, because idart21 is written only inside this loop.
            dbCommand.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbCommand.CommandType = CommandType.Text
            dbCommand.Parameters.Clear()
            dbCommand.Parameters.AddWithValue("@id", ingpos21.Text)
            Dim reader As IDataReader = dbCommand.ExecuteReader()
            While reader.Read()
                art21.Text = CType(reader("descripcion"), String)
                Try
                    Dim bytes_imagen As Byte()
                    bytes_imagen = CType(reader("imagen"), Byte())
                    Call Form1.Bytes_imagen(bytes_imagen, ingpos21.Text, PictureBox1)
                    art21.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art21.Visible = True

                idart21.Text = CType(reader("id"), String)
            End While
            reader.Close()
            reader = Nothing
        Else
        End If

        If ingpos22.Text <> "" Then
            ' idart22 holds the id read back from the row rather than the parsed text, so it shows
            ' the value in the database's own form.
            dbCommand.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbCommand.CommandType = CommandType.Text
            dbCommand.Parameters.Clear()
            dbCommand.Parameters.AddWithValue("@id", ingpos22.Text)
            Dim reader As IDataReader = dbCommand.ExecuteReader()
            While reader.Read()
                art22.Text = CType(reader("descripcion"), String)
                Try
                    Dim bytes_imagen As Byte()
                    bytes_imagen = CType(reader("imagen"), Byte())
                    Call Form1.Bytes_imagen(bytes_imagen, ingpos22.Text, PictureBox1)
                    art22.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art22.Visible = True

                idart22.Text = CType(reader("id"), String)
            End While
            reader.Close()
            reader = Nothing
        Else
        End If

        If ingpos23.Text <> "" Then
            ' Because Text and the idart labels are not reset, idart23 matches the ingredient on
            ' art23 only while art23 is visible after this method runs.
            dbCommand.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbCommand.CommandType = CommandType.Text
            dbCommand.Parameters.Clear()
            dbCommand.Parameters.AddWithValue("@id", ingpos23.Text)
            Dim reader As IDataReader = dbCommand.ExecuteReader()
            While reader.Read()
                art23.Text = CType(reader("descripcion"), String)
                Try
                    Dim bytes_imagen As Byte()
                    bytes_imagen = CType(reader("imagen"), Byte())
                    Call Form1.Bytes_imagen(bytes_imagen, ingpos23.Text, PictureBox1)
                    art23.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art23.Visible = True
                idart23.Text = CType(reader("id"), String)
            End While
            reader.Close()
            reader = Nothing
        Else
        End If

        If ingpos24.Text <> "" Then
            ' The button list above hides art24 first, so a visible art24 after this method means
            ' a row was found for ingpos24 during this run.
            dbCommand.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbCommand.CommandType = CommandType.Text
            dbCommand.Parameters.Clear()
            dbCommand.Parameters.AddWithValue("@id", ingpos24.Text)
            Dim reader As IDataReader = dbCommand.ExecuteReader()
            While reader.Read()
                art24.Text = CType(reader("descripcion"), String)
                Try
                    Dim bytes_imagen As Byte()
                    bytes_imagen = CType(reader("imagen"), Byte())
                    Call Form1.Bytes_imagen(bytes_imagen, ingpos24.Text, PictureBox1)
                    art24.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art24.Visible = True
                idart24.Text = CType(reader("id"), String)
            End While
            reader.Close()
            reader = Nothing
        Else
        End If

        If ingpos25.Text <> "" Then
            ' Slot 25 must finish with both PictureBox1 and the reader before slot 26 starts. The
            ' blocks running one after another in order is what ensures this.
            dbCommand.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbCommand.CommandType = CommandType.Text
            dbCommand.Parameters.Clear()
            dbCommand.Parameters.AddWithValue("@id", ingpos25.Text)
            Dim reader As IDataReader = dbCommand.ExecuteReader()
            While reader.Read()
                art25.Text = CType(reader("descripcion"), String)
                Try
                    Dim bytes_imagen As Byte()
                    bytes_imagen = CType(reader("imagen"), Byte())
                    Call Form1.Bytes_imagen(bytes_imagen, ingpos25.Text, PictureBox1)
                    art25.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art25.Visible = True
                idart25.Text = CType(reader("id"), String)
            End While
            reader.Close()
            reader = Nothing
        Else
        End If

        If ingpos26.Text <> "" Then
            ' Only descripcion, imagen and id are read from the row. Any other INGREDIENTES column
            ' fetched by SELECT * is dropped when the reader closes.
            dbCommand.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbCommand.CommandType = CommandType.Text
            dbCommand.Parameters.Clear()
            dbCommand.Parameters.AddWithValue("@id", ingpos26.Text)
            Dim reader As IDataReader = dbCommand.ExecuteReader()
            While reader.Read()
                art26.Text = CType(reader("descripcion"), String)
                Try
                    Dim bytes_imagen As Byte()
                    bytes_imagen = CType(reader("imagen"), Byte())
                    Call Form1.Bytes_imagen(bytes_imagen, ingpos26.Text, PictureBox1)
                    art26.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art26.Visible = True
                idart26.Text = CType(reader("id"), String)
            End While
            reader.Close()
            reader = Nothing
        Else
        End If

        If ingpos27.Text <> "" Then
            ' The parameter name @id must be the same in the SQL text and in AddWithValue.
            ' Renaming one without the other would leave the placeholder unbound and make the
            ' query fail.
            dbCommand.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbCommand.CommandType = CommandType.Text
            dbCommand.Parameters.Clear()
            dbCommand.Parameters.AddWithValue("@id", ingpos27.Text)
            Dim reader As IDataReader = dbCommand.ExecuteReader()
            While reader.Read()
                art27.Text = CType(reader("descripcion"), String)
                Try
                    Dim bytes_imagen As Byte()
                    bytes_imagen = CType(reader("imagen"), Byte())
                    Call Form1.Bytes_imagen(bytes_imagen, ingpos27.Text, PictureBox1)
                    art27.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art27.Visible = True
                idart27.Text = CType(reader("id"), String)
            End While
            reader.Close()
            reader = Nothing
        Else
        End If

        If ingpos28.Text <> "" Then
            ' A found row sets idart28 even when its picture failed, because the idart assignment
            ' comes after the image Try and its empty Catch.
            dbCommand.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbCommand.CommandType = CommandType.Text
            dbCommand.Parameters.Clear()
            dbCommand.Parameters.AddWithValue("@id", ingpos28.Text)
            Dim reader As IDataReader = dbCommand.ExecuteReader()
            While reader.Read()
                art28.Text = CType(reader("descripcion"), String)
                Try
                    Dim bytes_imagen As Byte()
                    bytes_imagen = CType(reader("imagen"), Byte())
                    Call Form1.Bytes_imagen(bytes_imagen, ingpos28.Text, PictureBox1)
                    art28.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art28.Visible = True
                idart28.Text = CType(reader("id"), String)
            End While
            reader.Close()
            reader = Nothing
        Else
        End If

        If ingpos29.Text <> "" Then
            ' Each block closes its reader before the next ingpos box is tested, so at most one
            ' reader is open at any point in this method.
            dbCommand.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbCommand.CommandType = CommandType.Text
            dbCommand.Parameters.Clear()
            dbCommand.Parameters.AddWithValue("@id", ingpos29.Text)
            Dim reader As IDataReader = dbCommand.ExecuteReader()
            While reader.Read()
                art29.Text = CType(reader("descripcion"), String)
                Try
                    Dim bytes_imagen As Byte()
                    bytes_imagen = CType(reader("imagen"), Byte())
                    Call Form1.Bytes_imagen(bytes_imagen, ingpos29.Text, PictureBox1)
                    art29.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art29.Visible = True
                idart29.Text = CType(reader("id"), String)
            End While
            reader.Close()
            reader = Nothing
        Else
        End If

        If ingpos30.Text <> "" Then
            ' Slot 30 sends ingpos30 as @id like every other slot. Only the button it fills is
            ' named differently.
            dbCommand.CommandText = "SELECT * FROM `INGREDIENTES` WHERE id = @id;"
            dbCommand.CommandType = CommandType.Text
            dbCommand.Parameters.Clear()
            dbCommand.Parameters.AddWithValue("@id", ingpos30.Text)
            Dim reader As IDataReader = dbCommand.ExecuteReader()
            While reader.Read()
                ' Slot 30 fills art30b. art30 is the separate button that the designer labels
                ' Chupito and leaves disabled.
                art30b.Text = CType(reader("descripcion"), String)
                Try
                    Dim bytes_imagen As Byte()
                    bytes_imagen = CType(reader("imagen"), Byte())
                    Call Form1.Bytes_imagen(bytes_imagen, ingpos30.Text, PictureBox1)
                    art30b.Image = PictureBox1.Image
                Catch ex As Exception

                End Try
                art30b.Visible = True
                ' The id for slot 30 goes to idart30, while the button it belongs to is art30b.
                idart30.Text = CType(reader("id"), String)
            End While
            ' This is the last reader. Once it closes, this method has no further use for the
            ' connection, and the closing lines below follow.
            reader.Close()
            reader = Nothing
        Else
        End If

        ' VB's And does not short-circuit, so all five conditions are read every time. Only the
        ' three spellings Localhost, localhost and LOCALHOST count as local; any other casing
        ' takes the first branch. dbCon6 is closed only when the server is not local, op_vent is
        ' "1" and server2 is not empty.
        If Form1.server.Text <> "Localhost" And Form1.server.Text <> "localhost" And Form1.server.Text <> "LOCALHOST" And My.Settings.op_vent = "1" And Form1.server2.Text <> "" Then
            ' This method never opens dbCon6; this branch only closes it. dbCon is then closed by
            ' the line after the If.
            Form1.dbCon6.Close()
        Else
            Form1.dbCon.Close()
        End If
        ' dbCon is closed on both branches. Closing an already closed connection does not throw,
        ' so this line leaves dbCon closed even when the line above took the dbCon6 branch.
        Form1.dbCon.Close()
    End Sub

    Private Sub Button1_Click_1(sender As System.Object, e As System.EventArgs) Handles Button1.Click

    End Sub

    ''' <summary>
    ''' This is the handler attached to the Cerrar button. Hide keeps the form object alive, so its
    ''' filled buttons and the pos label keep their values for the next time it is shown.
    ''' </summary>
    Private Sub art34_Click_1(sender As System.Object, e As System.EventArgs) Handles art34.Click
        Me.Hide()
    End Sub

    Private Sub art31_Click(sender As System.Object, e As System.EventArgs) Handles art31.Click

    End Sub

End Class
