''' <summary>
''' Lets the user pick a page and a slot position for a subfamily. It shows up to nine subfamily
''' entries per page, read from the `SUBFAMILIAS` table for the family id held in `id_fam`. Load,
''' `sig` and `ant` each follow the same order: call `reset_FAMILIAS`, set `pag`, then call
''' `actualizar_FAMILIAS`. That method fills the slots `fam1` to `fam9` by each row's `posicion`
''' value. Clicking a slot only sets `pos`. `Button1` copies `pag` and `pos` into `altasubfamilia`
''' and hides the form.
''' </summary>
Public Class Possubfam

    ''' <summary>
    ''' Starts on page 1, position 1, and disables `ant` because page 1 is the lower bound; the
    ''' state of `sig` is left unchanged here.
    ''' </summary>
    Private Sub Posfam_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        reset_FAMILIAS()

        pag.Text = "1"
        pos.Text = "1"
        ant.Enabled = False
        actualizar_FAMILIAS()


    End Sub


    Private Sub TextBox6_KeyPress(sender As Object, e As KeyPressEventArgs)

        ' Replaces each typed key with an empty character, so the user cannot type into this box.
        e.KeyChar = ""

    End Sub

    Private Sub TextBox6_TextChanged(sender As Object, e As EventArgs)

    End Sub

    Private Sub pos_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pos.KeyPress

        ' Blocks typing so `pos` changes only through the slot click handlers and the load
        ' handler.
        e.KeyChar = ""

    End Sub

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles pos.TextChanged

    End Sub

    Private Sub pag_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pag.KeyPress
        ' Blocks typing so `pag` changes only through the paging buttons and the load handler.
        e.KeyChar = ""
    End Sub

    Private Sub pag_TextChanged(sender As Object, e As EventArgs) Handles pag.TextChanged

    End Sub

    ''' <summary>
    ''' Each slot handler records only its own number (1 to 9) as the position and does not reload
    ''' anything.
    ''' </summary>
    Private Sub fam1_Click(sender As Object, e As EventArgs) Handles fam1.Click
        pos.Text = "1"
    End Sub

    Private Sub fam2_Click(sender As Object, e As EventArgs) Handles fam2.Click
        pos.Text = "2"
    End Sub

    Private Sub fam3_Click(sender As Object, e As EventArgs) Handles fam3.Click
        pos.Text = "3"
    End Sub

    Private Sub fam4_Click(sender As Object, e As EventArgs) Handles fam4.Click
        pos.Text = "4"
    End Sub

    Private Sub fam5_Click(sender As Object, e As EventArgs) Handles fam5.Click
        pos.Text = "5"
    End Sub

    Private Sub fam6_Click(sender As Object, e As EventArgs) Handles fam6.Click
        pos.Text = "6"
    End Sub

    Private Sub fam7_Click(sender As Object, e As EventArgs) Handles fam7.Click
        pos.Text = "7"
    End Sub

    Private Sub fam8_Click(sender As Object, e As EventArgs) Handles fam8.Click
        pos.Text = "8"
    End Sub

    Private Sub fam9_Click(sender As Object, e As EventArgs) Handles fam9.Click
        pos.Text = "9"
    End Sub

    Private Sub sig_Click(sender As Object, e As EventArgs) Handles sig.Click
        ' The slots are cleared first because `actualizar_FAMILIAS` writes only the positions that
        ' have rows, so entries from the previous page would otherwise stay visible.
        reset_FAMILIAS()
        ' `Val` turns the page text into a number and adds one, for example "3" becomes 4, which
        ' is stored back as "4".
        pag.Text = Val(pag.Text) + 1
        ant.Enabled = True
        ' Page 9 is the upper bound, so reaching it disables `sig`.
        If pag.Text = "9" Then
            sig.Enabled = False
        End If

        actualizar_FAMILIAS()
    End Sub

    Private Sub ant_Click(sender As Object, e As EventArgs) Handles ant.Click

        reset_FAMILIAS()

        pag.Text = Val(pag.Text) - 1
        sig.Enabled = True

        ' Going back from "2" gives "1", which disables `ant` again.
        If pag.Text = "1" Then
            ant.Enabled = False
        End If

        actualizar_FAMILIAS()

    End Sub

    ''' <summary>
    ''' Passes the chosen page and position to the `altasubfamilia` form. The form is hidden, not
    ''' closed, so its current values stay in place.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        altasubfamilia.pag.Text = pag.Text
        altasubfamilia.pos.Text = pos.Text
        Me.Hide()

    End Sub
    Private Sub reset_FAMILIAS()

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


    End Sub


    ''' <summary>
    ''' Requires `id_fam.Text` to hold the family id and `pag.Text` the page before it is called.
    ''' The shared connection is closed and reopened so that it starts from a closed state. If
    ''' opening fails, a message is shown and the slots are left untouched.
    ''' </summary>
    Public Sub actualizar_FAMILIAS()
        Dim imagenBytes As Byte()

        Dim consulta As String
        Dim flag As Boolean


        flag = True
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open()
        Catch myerror As MySql.Data.MySqlClient.MySqlException
            MsgBox(myerror.Message.ToString())
            flag = False
        End Try
        If Not flag Then
            Exit Sub
        End If


        Dim cmd = New MySql.Data.MySqlClient.MySqlCommand
        Dim reader As IDataReader

        cmd.Connection = Form1.dbCon
        cmd.CommandText = "SELECT * FROM `SUBFAMILIAS` WHERE pagina = @pagina and id_familia=@id_familia;"
        cmd.Parameters.AddWithValue("@pagina", pag.Text)
        cmd.Parameters.AddWithValue("@id_familia", id_fam.Text)
        cmd.CommandType = CommandType.Text
        reader = cmd.ExecuteReader

        While reader.Read

            ' `posicion` is compared as text against "1" to "9". Any other value is ignored. If
            ' two rows share a position, the later row overwrites the earlier one.
            consulta = reader("posicion")
            Select Case consulta

                Case "1"
                    fam1.Text = reader("descripcion")
                    ' Every slot uses this same pattern. The image bytes are decoded by
                    ' `Form1.Bytes_imagen` into `PictureBox1`, which serves as a shared buffer,
                    ' and the result is copied into the slot. Any failure, such as an empty image
                    ' column that cannot be cast to bytes, is swallowed, so the slot keeps its
                    ' text but shows no image.
                    Try

                        imagenBytes = reader("imagen")

                        Form1.Bytes_imagen(imagenBytes, "Imagen", PictureBox1)

                        fam1.Image = PictureBox1.Image
                    Catch

                    End Try




                Case "2"

                    fam2.Text = reader("descripcion")

                    Try

                        imagenBytes = reader("imagen")

                        Form1.Bytes_imagen(imagenBytes, "Imagen", PictureBox1)

                        fam2.Image = PictureBox1.Image
                    Catch

                    End Try

                Case "3"
                    fam3.Text = reader("descripcion")

                    Try

                        imagenBytes = reader("imagen")

                        Form1.Bytes_imagen(imagenBytes, "Imagen", PictureBox1)

                        fam3.Image = PictureBox1.Image
                    Catch

                    End Try

                Case "4"
                    fam4.Text = reader("descripcion")

                    Try

                        imagenBytes = reader("imagen")

                        Form1.Bytes_imagen(imagenBytes, "Imagen", PictureBox1)

                        fam4.Image = PictureBox1.Image
                    Catch

                    End Try


                Case "5"
                    fam5.Text = reader("descripcion")

                    Try

                        imagenBytes = reader("imagen")

                        Form1.Bytes_imagen(imagenBytes, "Imagen", PictureBox1)

                        fam5.Image = PictureBox1.Image
                    Catch

                    End Try


                Case "6"
                    fam6.Text = reader("descripcion")

                    Try

                        imagenBytes = reader("imagen")

                        Form1.Bytes_imagen(imagenBytes, "Imagen", PictureBox1)

                        fam6.Image = PictureBox1.Image
                    Catch

                    End Try


                Case "7"
                    fam7.Text = reader("descripcion")

                    Try

                        imagenBytes = reader("imagen")

                        Form1.Bytes_imagen(imagenBytes, "Imagen", PictureBox1)

                        fam7.Image = PictureBox1.Image
                    Catch

                    End Try


                Case "8"
                    fam8.Text = reader("descripcion")

                    Try

                        imagenBytes = reader("imagen")

                        Form1.Bytes_imagen(imagenBytes, "Imagen", PictureBox1)

                        fam8.Image = PictureBox1.Image
                    Catch

                    End Try


                Case "9"
                    fam9.Text = reader("descripcion")

                    Try

                        imagenBytes = reader("imagen")

                        Form1.Bytes_imagen(imagenBytes, "Imagen", PictureBox1)

                        fam9.Image = PictureBox1.Image
                    Catch

                    End Try


            End Select





        End While

        ' The reader is closed before the connection it reads through.
        reader.Close()
        reader = Nothing

        Form1.dbCon.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        ' Hides the form without passing `pag` or `pos` to `altasubfamilia`.
        Me.Hide()

    End Sub
End Class
