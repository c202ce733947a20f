' Fills a grid of nine subfamily buttons from the SUBFAMILIAS table for one family and one page,
' and handles a click on family button 2 by either showing that family's subfamilies or loading
' its articles directly. Each load opens the shared Form1.dbCon connection, reads the matching
' rows, places each row on the button whose slot equals its posicion, and closes the connection
' again. PictureBox1 serves as scratch space: each row's image bytes go through Form1.Bytes_imagen
' into it and are then copied onto the button. The current family and page live in form text boxes
' (n_fami, id_fam_ss, Npagart).
Imports MySql.Data.MySqlClient
Imports System.Data.OleDb
Imports System.IO.Ports
Imports KNetLib
Imports System.Data.SqlClient
Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Resets the grid first, so a slot with no matching row keeps whatever state reset_SUBFAMILIAS
    ''' leaves it in.
    ''' </summary>
    Sub actualizar_SUBFAMILIAS(ByVal familia As String, pagina As String)

        reset_SUBFAMILIAS()

        Dim imagen As Byte()
        Dim i As String
        Dim conn2 As Boolean = True

        '0)Abrimos la conexion a la BD
        If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()

        ' The connection is closed just before this, so Open does not fail because an earlier call
        ' left it open. If Open throws, only a message box is shown and the method returns without
        ' loading anything.
        Try
            Form1.dbCon.Open()
        Catch myerror As MySql.Data.MySqlClient.MySqlException
            MsgBox(myerror.Message.ToString)
            conn2 = False
            Exit Sub
        End Try

        n_fami.Text = familia

        Dim cmd As New MySqlCommand
        cmd.Connection = Form1.dbCon
        ' Both filters are bound as parameters. A family with no rows for this page yields an
        ' empty reader, and the loop body never runs.
        cmd.CommandText = "SELECT * FROM `SUBFAMILIAS` WHERE pagina = @pagina and id_familia=@familia;"
        cmd.Parameters.AddWithValue("@pagina", pagina)
        cmd.Parameters.AddWithValue("@familia", familia)
        cmd.CommandType = CommandType.Text
        Dim reader = cmd.ExecuteReader

        While reader.Read
            ' posicion is compared as text against "1" to "9". Any other value, such as "10",
            ' matches no Case and that row is skipped. If two rows share a position, the later row
            ' overwrites the earlier one on the same button.
            i = reader("posicion")


            Select Case i

                Case "1"

                    subfam1.Text = reader("descripcion")
                    id_Subfam1.Text = reader("id")


                    ' If the imagen column is NULL or cannot be converted, the exception is
                    ' swallowed. The button then keeps its text and id but receives no new image.
                    Try
                        imagen = reader("imagen")

                        Form1.Bytes_imagen(imagen, "Imagen", PictureBox1)
                        subfam1.Image = PictureBox1.Image
                    Catch ex As Exception
                    End Try

                    subfam1.Visible = True

                Case "2"

                    subfam2.Text = reader("descripcion")
                    id_Subfam2.Text = reader("id")


                    Try
                        imagen = reader("imagen")

                        Form1.Bytes_imagen(imagen, "Imagen", PictureBox1)
                        subfam2.Image = PictureBox1.Image
                    Catch ex As Exception
                    End Try

                    subfam2.Visible = True

                Case "3"

                    subfam3.Text = reader("descripcion")
                    id_Subfam3.Text = reader("id")

                    Try
                        imagen = reader("imagen")

                        Form1.Bytes_imagen(imagen, "Imagen", PictureBox1)
                        subfam3.Image = PictureBox1.Image
                    Catch ex As Exception
                    End Try

                    subfam3.Visible = True

                Case "4"

                    subfam4.Text = reader("descripcion")
                    id_Subfam4.Text = reader("id")

                    Try
                        imagen = reader("imagen")

                        Form1.Bytes_imagen(imagen, "Imagen", PictureBox1)
                        subfam4.Image = PictureBox1.Image
                    Catch ex As Exception
                    End Try

                    subfam4.Visible = True

                Case "5"

                    subfam5.Text = reader("descripcion")
                    id_Subfam5.Text = reader("id")

                    Try
                        imagen = reader("imagen")

                        Form1.Bytes_imagen(imagen, "Imagen", PictureBox1)
                        subfam5.Image = PictureBox1.Image
                    Catch ex As Exception
                    End Try

                    subfam5.Visible = True

                Case "6"

                    subfam6.Text = reader("descripcion")
                    id_Subfam6.Text = reader("id")

                    Try
                        imagen = reader("imagen")

                        Form1.Bytes_imagen(imagen, "Imagen", PictureBox1)
                        subfam6.Image = PictureBox1.Image
                    Catch ex As Exception
                    End Try

                    subfam6.Visible = True

                Case "7"

                    subfam7.Text = reader("descripcion")
                    id_Subfam7.Text = reader("id")

                    Try
                        imagen = reader("imagen")

                        Form1.Bytes_imagen(imagen, "Imagen", PictureBox1)
                        subfam7.Image = PictureBox1.Image
                    Catch ex As Exception
                    End Try

                    subfam7.Visible = True

                Case "8"

                    subfam8.Text = reader("descripcion")
                    id_Subfam8.Text = reader("id")

                    Try
                        imagen = reader("imagen")

                        Form1.Bytes_imagen(imagen, "Imagen", PictureBox1)
                        subfam8.Image = PictureBox1.Image
                    Catch ex As Exception
                    End Try

                    subfam8.Visible = True

                Case "9"

                    subfam9.Text = reader("descripcion")
                    id_Subfam9.Text = reader("id")

                    Try
                        imagen = reader("imagen")

                        Form1.Bytes_imagen(imagen, "Imagen", PictureBox1)
                        subfam9.Image = PictureBox1.Image
                    Catch ex As Exception
                    End Try

                    subfam9.Visible = True

            End Select

        End While


        ' The panel is shown even when no row matched.
        Panel_subfamilia.Visible = True

        ' The reader is closed before the connection, because a MySqlConnection cannot be closed
        ' cleanly while a reader is still open on it.
        reader.Close()
        reader = Nothing

        Form1.dbCon.Close()

    End Sub
    Private Sub fam2_Click(sender As Object, e As EventArgs) Handles fam2.Click


        ' When t_pu2 is "1", choosing the family itself adds a priced line, with the code "fcu"
        ' followed by the family id. grupo is set first, so that line carries this family's grupo.
        grupo.Text = grupo_f2.Text
        If t_pu2.Text = "1" Then
            Pu.Visible = True
            ' An empty or zero quantity is treated as 1. Adding + 0 forces the price text to
            ' become a number. For example, with Cantidad "3" and imp_pu2 "2.5", the line total is
            ' 3 × 2.5 = 7.5. The parsing follows the current culture's decimal separator.
            If Cantidad.Text = "" Or Cantidad.Text = "0" Then
                añadir_linea("fcu" & idfam2.Text, fam2.Text, "1", "1" * (imp_pu2.Text + 0), grupo.Text, iv_f2.Text, "0", "0", "1" * (imp_pu2.Text + 0), "0", "0", "0", "0", "0")
            Else
                añadir_linea("fcu" & idfam2.Text, fam2.Text, Cantidad.Text, Cantidad.Text * (imp_pu2.Text + 0), grupo.Text, iv_f2.Text, "0", "0", Cantidad.Text * (imp_pu2.Text + 0), "0", "0", "0", "0", "0")
            End If
        Else
            Pu.Visible = False
        End If

        ' Choosing a family always restarts at page 1. That is why the previous-page button is
        ' disabled and the next-page button is enabled.
        Npagart.Text = "1"

        If Npagart.Text = "1" Then antart.Enabled = False
        sigart.Enabled = True

        ' When usf2 is "1", the subfamily grid is loaded for page 1. The family id is kept in
        ' id_fam_ss, and the articles are cleared. Otherwise the subfamilies are cleared and the
        ' family's articles are loaded directly.
        If usf2.Text = "1" Then
            reset_ARTICULOS()
            id_fam_ss.Text = idfam2.Text
            actualizar_SUBFAMILIAS(idfam2.Text, Npagart.Text)


        Else
            reset_SUBFAMILIAS()
            actualizar_ARTICULOS(idfam2.Text, False)

        End If

    End Sub
End Class
