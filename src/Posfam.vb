''' <summary>
''' Lets the user pick a slot for a family on a grid of nine pages with nine positions each, showing
''' the description and picture already stored in each slot. The sig and ant buttons keep the page
''' number in pag between 1 and 9. Each page change first blanks all nine buttons with
''' reset_FAMILIAS and then refills them from the FAMILIAS table with actualizar_FAMILIAS. Clicking
''' a slot button records its position in pos, and Button1 copies the chosen page and position into
''' altafamilia and hides this form.
''' </summary>
Public Class Posfam

    Private Sub Posfam_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        'Resetear valores
        reset_FAMILIAS()

        ' Start on page 1, slot 1, so the query below has a page to filter on.
        pag.Text = "1"
        pos.Text = "1"

        ' Page 1 is the lowest page, so going back is disabled from the start.
        ant.Enabled = False

        'Carga de valores
        actualizar_FAMILIAS()
    End Sub

    Private Sub TextBox6_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.KeyChar = ""
    End Sub

    Private Sub TextBox6_TextChanged(sender As Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Replaces every typed character, so only code changes pos; pag uses the same rule.
    ''' </summary>
    Private Sub pos_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pos.KeyPress
        e.KeyChar = ""
    End Sub

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles pos.TextChanged

    End Sub

    Private Sub pag_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pag.KeyPress
        e.KeyChar = ""
    End Sub

    Private Sub pag_TextChanged(sender As Object, e As EventArgs) Handles pag.TextChanged

    End Sub

    ''' <summary>
    ''' Each of the nine buttons writes only its own fixed slot number; the page stays as it is.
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

        'Resetear valores
        reset_FAMILIAS()

        ' Val turns the text into a number, and the sum is stored back as text, for example "8"
        ' becomes 9 and is shown as "9".
        pag.Text = Val(pag.Text) + 1

        ant.Enabled = True

        ' Page 9 is the highest page, so going forward stops there.
        If (pag.Text = "9") Then
            sig.Enabled = False
        End If

        'Carga de valores
        actualizar_FAMILIAS()
    End Sub

    Private Sub ant_Click(sender As Object, e As EventArgs) Handles ant.Click

        'Resetear valores
        reset_FAMILIAS()

        ' For example "2" becomes 1, which then disables the back button below.
        pag.Text = Val(pag.Text) - 1

        sig.Enabled = True

        If (pag.Text = "1") Then
            ant.Enabled = False
        End If

        'Carga de valores
        actualizar_FAMILIAS()
    End Sub

    ''' <summary>
    ''' Copies the current page and slot into altafamilia's own pag and pos boxes; the slot is
    ''' whatever button was clicked last, or 1 if none was.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        altafamilia.pag.Text = pag.Text
        altafamilia.pos.Text = pos.Text
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Blanking all nine buttons is needed before a reload, because the query only fills slots that
    ''' have a row on the new page.
    ''' </summary>
    Private Sub reset_FAMILIAS()

        'DESCRIPCIONES DE LA FAMILIAS
        fam1.Text = ""
        fam2.Text = ""
        fam3.Text = ""
        fam4.Text = ""
        fam5.Text = ""
        fam6.Text = ""
        fam7.Text = ""
        fam8.Text = ""
        fam9.Text = ""

        'FOTO DE LA FAMILIAS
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
    ''' Reads every FAMILIAS row whose pagina matches pag and puts each row's description and
    ''' picture on the button named by its posicion.
    ''' </summary>
    Public Sub actualizar_FAMILIAS()

        Dim valor_img As Byte()
        Dim valor As String

        ' Set to False when opening the connection fails, so the method returns before any query
        ' is run.
        Dim seleccion As Boolean = True

        'Final
        If Form1.dbCon Is Nothing Then
        Else
            ' The shared connection is closed first so the Open below works even if it was left
            ' open.
            Form1.dbCon.Close()
        End If

        Try
            Form1.dbCon.Open()
        Catch myerror As MySql.Data.MySqlClient.MySqlException
            MsgBox(myerror.Message.ToString)
            seleccion = False
        End Try

        If Not seleccion Then
            Exit Sub
        End If

        'Final
        Dim sqlComm As New MySql.Data.MySqlClient.MySqlCommand
        sqlComm.Connection = Form1.dbCon
        sqlComm.CommandText = "SELECT * FROM `FAMILIAS` WHERE pagina = @pagina;"
        ' The page is passed as a parameter rather than joined into the SQL text.
        sqlComm.Parameters.AddWithValue("@pagina", pag.Text)
        sqlComm.CommandType = CommandType.Text
        Dim myReader As IDataReader = sqlComm.ExecuteReader
        Try
        While myReader.Read

            ' Rows whose posicion is not "1" to "9" match no case below and are skipped; if two
            ' rows share a slot, the later row wins.
            valor = myReader("posicion")

            Select Case valor
                Case "1"
                    'DESCRIPCIONES DE LA FAMILIAS
                    fam1.Text = myReader("descripcion")
                    'FOTO DE LA FAMILIAS
                    Try
                        ' Any failure while reading or converting the picture is ignored, so the
                        ' button keeps its description with no image.
                        valor_img = myReader("imagen")
                        ' The bytes go to Form1.Bytes_imagen together with PictureBox1, and the
                        ' picture is then read back from PictureBox1.Image and put on the slot
                        ' button.
                        Form1.Bytes_imagen(valor_img, "Imagen", PictureBox1)
                        fam1.Image = PictureBox1.Image
                    Catch
                    End Try
                Case "2"
                    'DESCRIPCIONES DE LA FAMILIAS
                    fam2.Text = myReader("descripcion")
                    'FOTO DE LA FAMILIAS
                    Try
                        valor_img = myReader("imagen")
                        Form1.Bytes_imagen(valor_img, "Imagen", PictureBox1)
                        fam2.Image = PictureBox1.Image
                    Catch
                    End Try
                Case "3"
                    'DESCRIPCIONES DE LA FAMILIAS
                    fam3.Text = myReader("descripcion")
                    'FOTO DE LA FAMILIAS
                    Try
                        valor_img = myReader("imagen")
                        Form1.Bytes_imagen(valor_img, "Imagen", PictureBox1)
                        fam3.Image = PictureBox1.Image
                    Catch
                    End Try
                Case "4"
                    'DESCRIPCIONES DE LA FAMILIAS
                    fam4.Text = myReader("descripcion")
                    'FOTO DE LA FAMILIAS
                    Try
                        valor_img = myReader("imagen")
                        Form1.Bytes_imagen(valor_img, "Imagen", PictureBox1)
                        fam4.Image = PictureBox1.Image
                    Catch
                    End Try
                Case "5"
                    'DESCRIPCIONES DE LA FAMILIAS
                    fam5.Text = myReader("descripcion")
                    'FOTO DE LA FAMILIAS
                    Try
                        valor_img = myReader("imagen")
                        Form1.Bytes_imagen(valor_img, "Imagen", PictureBox1)
                        fam5.Image = PictureBox1.Image
                    Catch
                    End Try
                Case "6"
                    'DESCRIPCIONES DE LA FAMILIAS
                    fam6.Text = myReader("descripcion")
                    'FOTO DE LA FAMILIAS
                    Try
                        valor_img = myReader("imagen")
                        Form1.Bytes_imagen(valor_img, "Imagen", PictureBox1)
                        fam6.Image = PictureBox1.Image
                    Catch
                    End Try
                Case "7"
                    'DESCRIPCIONES DE LA FAMILIAS
                    fam7.Text = myReader("descripcion")
                    'FOTO DE LA FAMILIAS
                    Try
                        valor_img = myReader("imagen")
                        Form1.Bytes_imagen(valor_img, "Imagen", PictureBox1)
                        fam7.Image = PictureBox1.Image
                    Catch
                    End Try
                Case "8"
                    'DESCRIPCIONES DE LA FAMILIAS
                    fam8.Text = myReader("descripcion")
                    'FOTO DE LA FAMILIAS
                    Try
                        valor_img = myReader("imagen")
                        Form1.Bytes_imagen(valor_img, "Imagen", PictureBox1)
                        fam8.Image = PictureBox1.Image
                    Catch
                    End Try
                Case "9"
                    'DESCRIPCIONES DE LA FAMILIAS
                    fam9.Text = myReader("descripcion")
                    'FOTO DE LA FAMILIAS
                    Try
                        valor_img = myReader("imagen")
                        Form1.Bytes_imagen(valor_img, "Imagen", PictureBox1)
                        fam9.Image = PictureBox1.Image
                    Catch
                    End Try
            End Select


        End While
        Finally
            ' Runs even if a row fails, so the reader and the shared connection are closed for the
            ' next call.
            myReader.Close()
            myReader = Nothing

            Form1.dbCon.Close()
        End Try
    End Sub

    ''' <summary>
    ''' Hides the form without copying a page or slot into altafamilia.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub
End Class
