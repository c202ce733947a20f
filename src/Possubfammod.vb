' Shows nine subfamily slots per page, across pages 1 to 9, for the family whose id sits in
' id_fam, and lets the user pick one slot. Loading and each page change first blank all nine
' buttons with reset_FAMILIAS, then refill them with actualizar_FAMILIAS. That method queries
' SUBFAMILIAS over the shared Form1.dbCon connection and routes each row to a button by its
' posicion column. Clicking a button stores its slot in pos, and Button1 copies pag and pos into
' listsubfam before hiding the form.
Imports System.Data
Imports System.Security
Imports System.Security.Cryptography
Imports System.Data.Common
Imports MySql.Data.MySqlClient
Public Class Possubfammod

    ''' <summary>
    ''' Opens on page 1 with slot 1 preselected and the back button disabled, since there is no page
    ''' before 1.
    ''' </summary>
    Private Sub Posfam_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        reset_FAMILIAS()
        pag.Text = "1"
        pos.Text = "1"
        ant.Enabled = False
        actualizar_FAMILIAS()
    End Sub

    Private Sub TextBox6_KeyPress(sender As Object, e As KeyPressEventArgs)
        e.KeyChar = ChrW(0)
    End Sub

    Private Sub TextBox6_TextChanged(sender As Object, e As EventArgs)
    End Sub


    ''' <summary>
    ''' Replacing the typed character with ChrW(0) discards every keystroke, so pos changes only
    ''' through the slot buttons and the load handler; pag uses the same trick below.
    ''' </summary>
    Private Sub pos_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pos.KeyPress
        e.KeyChar = ChrW(0)
    End Sub

    Private Sub TextBox2_TextChanged(sender As Object, e As EventArgs) Handles pos.TextChanged
    End Sub


    Private Sub pag_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pag.KeyPress
        e.KeyChar = ChrW(0)
    End Sub

    Private Sub pag_TextChanged(sender As Object, e As EventArgs) Handles pag.TextChanged
    End Sub

    ''' <summary>
    ''' Each famN handler writes its own number N into pos whether or not a row filled that slot,
    ''' and paging leaves pos unchanged.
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

    ''' <summary>
    ''' Val reads the page text as a number and the sum is stored back as text; for example "8"
    ''' becomes 9 and then "9", which disables sig, so forward paging stops at page 9.
    ''' </summary>
    Private Sub sig_Click(sender As Object, e As EventArgs) Handles sig.Click
        reset_FAMILIAS()
        pag.Text = Val(pag.Text) + 1
        ant.Enabled = True
        If pag.Text = "9" Then
            sig.Enabled = False
        End If

        actualizar_FAMILIAS()
    End Sub

    ''' <summary>
    ''' Mirrors sig_Click: going from "2" to "1" disables ant, keeping the page at 1 or above while
    ''' sig is re-enabled.
    ''' </summary>
    Private Sub ant_Click(sender As Object, e As EventArgs) Handles ant.Click
        reset_FAMILIAS()
        pag.Text = Val(pag.Text) - 1
        sig.Enabled = True
        If pag.Text = "1" Then
            ant.Enabled = False
        End If
        actualizar_FAMILIAS()
    End Sub

    ''' <summary>
    ''' Hands the selection over by writing listsubfam's own pag and pos boxes; the form is only
    ''' hidden, so its current page and slot are still there when it is shown again.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        listsubfam.pag.Text = pag.Text
        listsubfam.pos.Text = pos.Text
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Clearing both text and image is needed because actualizar_FAMILIAS only writes the slots
    ''' that have a row; without it, empty slots would keep the previous page's contents.
    ''' </summary>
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
    Public Sub actualizar_FAMILIAS()
        Dim b As Boolean
        Dim lee_posicion As String
        Dim mybytearray() As Byte
        b = True
        ' The shared connection is closed before opening, so Open does not fail on a connection
        ' another form left open.
        If Not (Form1.dbCon Is Nothing) Then
            Form1.dbCon.Close()
        End If

        ' If Open raises a MySqlException, the message is shown and the method returns with the
        ' buttons left as reset_FAMILIAS cleared them.
        Try
            Form1.dbCon.Open()
        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString())
            b = False
        End Try
        If Not b Then Exit Sub
        Dim cmd As New MySqlCommand
        cmd.Connection = Form1.dbCon
        cmd.CommandText = "SELECT * FROM `SUBFAMILIAS` WHERE pagina = @pagina and id_familia=@id_familia;"
        ' The page and family id are bound as parameters from the text boxes, so the filter
        ' follows whatever pag and id_fam currently hold.
        cmd.Parameters.AddWithValue("@pagina", Me.pag.Text)
        cmd.Parameters.AddWithValue("@id_familia", Me.id_fam.Text)
        cmd.CommandType = CommandType.Text

        Dim dr0 As IDataReader = Nothing
        Try
        dr0 = cmd.ExecuteReader()


        While dr0.Read()

            ' posicion is matched as text against "1" to "9"; a row with any other value matches
            ' no Case and is skipped, and a later row with the same position overwrites an earlier
            ' one.
            lee_posicion = dr0("posicion")
            Select Case lee_posicion
                Case "1"
                    fam1.Text = CStr(dr0("descripcion"))
                    Try
                        ' The image column is cast to a byte array and decoded into PictureBox1,
                        ' whose Image is then copied to the button; a NULL imagen fails the cast,
                        ' and that or any decode error is swallowed, leaving the description
                        ' without a picture.
                        mybytearray = DirectCast(dr0("imagen"), Byte())
                        Form1.Bytes_imagen(mybytearray, "Imagen", PictureBox1)

                        fam1.Image = PictureBox1.Image
                    Catch
                    End Try

                Case "2"
                    fam2.Text = CStr(dr0("descripcion"))
                    Try
                        mybytearray = DirectCast(dr0("imagen"), Byte())
                        Form1.Bytes_imagen(mybytearray, "Imagen", PictureBox1)
                        fam2.Image = PictureBox1.Image
                    Catch
                    End Try
                Case "3"
                    fam3.Text = CStr(dr0("descripcion"))
                    Try
                        mybytearray = DirectCast(dr0("imagen"), Byte())
                        Form1.Bytes_imagen(mybytearray, "Imagen", PictureBox1)
                        fam3.Image = PictureBox1.Image
                    Catch
                    End Try
                Case "4"
                    fam4.Text = CStr(dr0("descripcion"))
                    Try
                        mybytearray = DirectCast(dr0("imagen"), Byte())
                        Form1.Bytes_imagen(mybytearray, "Imagen", PictureBox1)

                        fam4.Image = PictureBox1.Image
                    Catch
                    End Try

                Case "5"
                    fam5.Text = CStr(dr0("descripcion"))
                    Try
                        mybytearray = DirectCast(dr0("imagen"), Byte())
                        Form1.Bytes_imagen(mybytearray, "Imagen", PictureBox1)
                        fam5.Image = PictureBox1.Image
                    Catch
                    End Try
                Case "6"
                    fam6.Text = CStr(dr0("descripcion"))
                    Try
                        mybytearray = DirectCast(dr0("imagen"), Byte())
                        Form1.Bytes_imagen(mybytearray, "Imagen", PictureBox1)
                        fam6.Image = PictureBox1.Image
                    Catch
                    End Try
                Case "7"
                    fam7.Text = CStr(dr0("descripcion"))
                    Try
                        mybytearray = DirectCast(dr0("imagen"), Byte())
                        Form1.Bytes_imagen(mybytearray, "Imagen", PictureBox1)

                        fam7.Image = PictureBox1.Image
                    Catch
                    End Try
                Case "8"
                    fam8.Text = CStr(dr0("descripcion"))
                    Try
                        mybytearray = DirectCast(dr0("imagen"), Byte())
                        Form1.Bytes_imagen(mybytearray, "Imagen", PictureBox1)
                        fam8.Image = PictureBox1.Image
                    Catch
                    End Try
                Case "9"
                    fam9.Text = CStr(dr0("descripcion"))
                    Try
                        mybytearray = DirectCast(dr0("imagen"), Byte())
                        Form1.Bytes_imagen(mybytearray, "Imagen", PictureBox1)
                        fam9.Image = PictureBox1.Image
                    Catch
                    End Try

            End Select
        End While


        Finally
        ' Runs even when reading throws: the reader is closed before the command is disposed and
        ' the shared connection is closed, so the connection is not left open for other forms.
        If dr0 IsNot Nothing Then dr0.Close()
        dr0 = Nothing
        cmd.Dispose()

        Form1.dbCon.Close()
        End Try
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub
End Class
