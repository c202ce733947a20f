' Fills the family buttons of the point-of-sale form for the page number typed in Npagfam. The
' method first resets the buttons and reopens the shared connection Form1.dbCon. It then reads
' every FAMILIAS row for that page and copies each row into the numbered button that matches its
' posicion, along with companion text controls for the group, the subfamily flag, VAT, id, the
' single-charge flag and its price. A failure in one row or one field is logged through
' Form1.insertar_notificacion and loading carries on, and the connection is closed at the end.
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports DeclaracionTipos
Imports FirmaXadesNet

Imports System.Data
Imports System
Imports System.Net.Mail
Imports System.Drawing.Imaging
Imports System.Net.Sockets
Imports System.Security.Cryptography

Imports System.Security.Cryptography.X509Certificates
Imports KISS.TBAI.ClientSDK

Imports System.Management


Imports Newtonsoft.Json

Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' reset_FAMILIAS runs before any row is read. After that, a button is made visible here only
    ''' when a row for its slot reaches the Visible line.
    ''' </summary>
    Private Sub actualizar_FAMILIAS()
        reset_FAMILIAS()
        ' Holds the raw image bytes of the row being read and is cleared again for every row.
        Dim I As Byte() = Nothing
        Dim h As Boolean = True
        ' Closing first means Open starts from a closed connection, whatever state the previous
        ' caller left it in. If dbCon is Nothing or Open throws, the catch hands over to
        ' Form1.Conexion.
        If Not (Form1.dbCon Is Nothing) Then Form1.dbCon.Close()
        Try
            Form1.dbCon.Open()
        Catch
            Form1.Conexion()
        End Try

        Dim cmd As MySqlCommand
        Dim dr As IDataReader
        Try
        Catch myerror As MySqlException

            MsgBox(myerror.Message.ToString)
            Form1.insertar_notificacion(" Error " & myerror.Message.ToString)
            Form1.gestion_de_error(myerror.Message.ToString)

            h = False
        End Try

        ' The page number is sent as a query parameter taken straight from the Npagfam text, so
        ' the SQL string never contains it.
        cmd = New MySqlCommand()
        cmd.Connection = Form1.dbCon
        cmd.CommandText = "SELECT * FROM `FAMILIAS` WHERE pagina = @pagina;"
        cmd.Parameters.AddWithValue("@pagina", Npagfam.Text)
        cmd.CommandType = CommandType.Text

        ' ExecuteReader is outside any Try, so a query error leaves the method at this point and
        ' the closing steps at the end do not run.
        dr = cmd.ExecuteReader()

        ' Each row is handled inside its own Try. An exception thrown anywhere in a slot stops
        ' that row only; it is logged below and the loop moves on to the next row.
        Do While dr.Read()
            Try
            I = Nothing
            ' posicion is compared as text, so only "1" to "9" fill a button and any other value
            ' is skipped. If two rows share a position, the later one read overwrites the earlier.
            ' A NULL posicion cannot be converted by CStr, so it throws and that row is skipped.
            Select Case CStr(dr("posicion"))
                ' Every Case from "1" to "9" repeats the same steps for its own set of numbered
                ' controls, so a change to how one field is loaded has to be made in all nine.
                Case "1"
                    ' The description is read before any guarded block. If converting it throws,
                    ' for example on a NULL, nothing else in this slot is set and the button stays
                    ' as reset_FAMILIAS left it.
                    fam1.Text = dr("descripcion")

                    Try
                        '-------carga imagen
                        I = dr("imagen")
                        ' PictureBox1 serves as a shared scratch target. It is cleared first, so
                        ' if Bytes_imagen sets no image the button receives Nothing rather than
                        ' the previous family's picture.
                        PictureBox1.Image = Nothing
                        Form1.Bytes_imagen(I, dr("id"), PictureBox1)
                        fam1.Image = PictureBox1.Image

                    Catch ex As Exception
                        ' The log records the family id and the full exception text, not only its
                        ' message.
                        Form1.insertar_notificacion("Error cargando imagen FAMILIA ID: " & dr("id") & " Desc. error: " & ex.ToString)
                    End Try

                    Try
                        ' GRUPO and usa_sub_fam each have their own empty catch, so a missing or
                        ' NULL value leaves that control's text unchanged and does not stop the
                        ' slot.
                        grupo_f1.Text = dr("GRUPO")
                    Catch ex As Exception

                    End Try

                    Try
                        usf1.Text = dr("usa_sub_fam")
                    Catch ex As Exception

                    End Try

                    ' Unlike GRUPO, iva and id are not guarded. A NULL here throws, the button
                    ' stays hidden, and loading goes on with the next row.
                    iv_f1.Text = dr("iva")
                    idfam1.Text = dr("id")
                    ' The button becomes visible only after descripcion, iva and id have all been
                    ' converted without error.
                    fam1.Visible = True
                    Try
                        ' The price is copied only when the flag text is exactly "1". With a flag
                        ' of "0", imp_pu1 is not touched and keeps its earlier text.
                        t_pu1.Text = dr("cobro_unico")
                        If t_pu1.Text = "1" Then imp_pu1.Text = dr("precio_c_iva")
                    Catch
                    End Try

                ' Slot 2 follows the same sequence as slot 1.
                Case "2"
                    fam2.Text = dr("descripcion")
                    Try
                        '-------carga imagen
                        I = dr("imagen")
                        ' The scratch PictureBox is cleared again here, so slot 2 cannot pick up
                        ' slot 1's picture.
                        PictureBox1.Image = Nothing
                        Form1.Bytes_imagen(I, dr("id"), PictureBox1)
                        fam2.Image = PictureBox1.Image

                    Catch ex As Exception
                        Form1.insertar_notificacion("Error cargando imagen FAMILIA ID: " & dr("id") & " Desc. error: " & ex.ToString)
                    End Try

                    Try
                        grupo_f2.Text = dr("GRUPO")
                    Catch ex As Exception

                    End Try

                    Try
                        usf2.Text = dr("usa_sub_fam")
                    Catch ex As Exception

                    End Try

                    iv_f2.Text = dr("iva")
                    idfam2.Text = dr("id")
                    fam2.Visible = True
                    Try
                        t_pu2.Text = dr("cobro_unico")
                        If t_pu2.Text = "1" Then imp_pu2.Text = dr("precio_c_iva")
                    Catch
                    End Try

                ' Slot 3 follows the same sequence as slot 1.
                Case "3"
                    fam3.Text = dr("descripcion")
                    Try
                        '-------carga imagen
                        I = dr("imagen")
                        PictureBox1.Image = Nothing
                        Form1.Bytes_imagen(I, dr("id"), PictureBox1)
                        fam3.Image = PictureBox1.Image

                    Catch ex As Exception
                        Form1.insertar_notificacion("Error cargando imagen FAMILIA ID: " & dr("id") & " Desc. error: " & ex.ToString)
                    End Try
                    ' From slot 3 onward, usa_sub_fam is read before GRUPO. Each read is guarded
                    ' on its own, so the order does not change the result.
                    Try
                        usf3.Text = dr("usa_sub_fam")
                    Catch ex As Exception

                    End Try
                    Try
                        grupo_f3.Text = dr("GRUPO")
                    Catch ex As Exception

                    End Try
                    iv_f3.Text = dr("iva")
                    idfam3.Text = dr("id")
                    ' As in every slot, Visible is set only after iva and id have loaded.
                    fam3.Visible = True
                    Try
                        t_pu3.Text = dr("cobro_unico")
                        If t_pu3.Text = "1" Then imp_pu3.Text = dr("precio_c_iva")
                    Catch
                    End Try

                ' Slot 4 follows the same sequence as slot 1.
                Case "4"
                    fam4.Text = dr("descripcion")

                    Try
                        '-------carga imagen
                        I = dr("imagen")
                        PictureBox1.Image = Nothing
                        Form1.Bytes_imagen(I, dr("id"), PictureBox1)
                        fam4.Image = PictureBox1.Image

                    Catch ex As Exception
                        Form1.insertar_notificacion("Error cargando imagen FAMILIA ID: " & dr("id") & " Desc. error: " & ex.ToString)
                    End Try

                    Try
                        usf4.Text = dr("usa_sub_fam")
                    Catch ex As Exception

                    End Try


                    Try
                        grupo_f4.Text = dr("GRUPO")
                    Catch ex As Exception

                    End Try
                    iv_f4.Text = dr("iva")
                    idfam4.Text = dr("id")
                    fam4.Visible = True
                    Try
                        t_pu4.Text = dr("cobro_unico")
                        ' A price from a row read earlier stays in imp_pu4 when this row's flag is
                        ' not "1".
                        If t_pu4.Text = "1" Then imp_pu4.Text = dr("precio_c_iva")
                    Catch
                    End Try

                ' Slot 5 follows the same sequence as slot 1.
                Case "5"
                    fam5.Text = dr("descripcion")

                    Try
                        '-------carga imagen
                        I = dr("imagen")
                        PictureBox1.Image = Nothing
                        Form1.Bytes_imagen(I, dr("id"), PictureBox1)
                        fam5.Image = PictureBox1.Image

                    Catch ex As Exception
                        Form1.insertar_notificacion("Error cargando imagen FAMILIA ID: " & dr("id") & " Desc. error: " & ex.ToString)
                    End Try

                    Try
                        usf5.Text = dr("usa_sub_fam")
                    Catch ex As Exception

                    End Try

                    Try
                        grupo_f5.Text = dr("GRUPO")
                    Catch ex As Exception

                    End Try
                    iv_f5.Text = dr("iva")
                    idfam5.Text = dr("id")
                    fam5.Visible = True
                    Try
                        t_pu5.Text = dr("cobro_unico")
                        If t_pu5.Text = "1" Then imp_pu5.Text = dr("precio_c_iva")
                    Catch
                    End Try

                ' Slot 6 follows the same sequence as slot 1.
                Case "6"
                    fam6.Text = dr("descripcion")

                    Try
                        '-------carga imagen
                        I = dr("imagen")
                        PictureBox1.Image = Nothing
                        Form1.Bytes_imagen(I, dr("id"), PictureBox1)
                        fam6.Image = PictureBox1.Image

                    Catch ex As Exception
                        Form1.insertar_notificacion("Error cargando imagen FAMILIA ID: " & dr("id") & " Desc. error: " & ex.ToString)
                    End Try

                    Try
                        usf6.Text = dr("usa_sub_fam")
                    Catch ex As Exception

                    End Try
                    Try
                        grupo_f6.Text = dr("GRUPO")
                    Catch ex As Exception

                    End Try
                    iv_f6.Text = dr("iva")
                    idfam6.Text = dr("id")
                    fam6.Visible = True
                    Try
                        t_pu6.Text = dr("cobro_unico")
                        If t_pu6.Text = "1" Then imp_pu6.Text = dr("precio_c_iva")
                    Catch
                    End Try

                ' Slot 7 follows the same sequence as slot 1.
                Case "7"
                    fam7.Text = dr("descripcion")

                    Try
                        '-------carga imagen
                        I = dr("imagen")
                        PictureBox1.Image = Nothing
                        Form1.Bytes_imagen(I, dr("id"), PictureBox1)
                        fam7.Image = PictureBox1.Image

                    Catch ex As Exception
                        Form1.insertar_notificacion("Error cargando imagen FAMILIA ID: " & dr("id") & " Desc. error: " & ex.ToString)
                    End Try

                    Try
                        usf7.Text = dr("usa_sub_fam")
                    Catch ex As Exception

                    End Try
                    Try
                        grupo_f7.Text = dr("GRUPO")
                    Catch ex As Exception

                    End Try
                    iv_f7.Text = dr("iva")
                    idfam7.Text = dr("id")
                    fam7.Visible = True
                    Try
                        t_pu7.Text = dr("cobro_unico")
                        If t_pu7.Text = "1" Then imp_pu7.Text = dr("precio_c_iva")
                    Catch
                    End Try

                ' Slot 8 follows the same sequence as slot 1.
                Case "8"
                    fam8.Text = dr("descripcion")

                    Try
                        '-------carga imagen
                        I = dr("imagen")
                        PictureBox1.Image = Nothing
                        Form1.Bytes_imagen(I, dr("id"), PictureBox1)
                        fam8.Image = PictureBox1.Image

                    Catch ex As Exception
                        Form1.insertar_notificacion("Error cargando imagen FAMILIA ID: " & dr("id") & " Desc. error: " & ex.ToString)
                    End Try

                    Try
                        usf8.Text = dr("usa_sub_fam")
                    Catch ex As Exception

                    End Try
                    Try
                        grupo_f8.Text = dr("GRUPO")
                    Catch ex As Exception

                    End Try
                    iv_f8.Text = dr("iva")
                    idfam8.Text = dr("id")
                    fam8.Visible = True
                    Try
                        t_pu8.Text = dr("cobro_unico")
                        If t_pu8.Text = "1" Then imp_pu8.Text = dr("precio_c_iva")
                    Catch
                    End Try

                ' Slot 9 is the last one. A posicion such as "0" or "10" matches no Case, so that
                ' row loads into no button and no error is logged.
                Case "9"
                    fam9.Text = dr("descripcion")

                    Try
                        '-------carga imagen
                        I = dr("imagen")
                        PictureBox1.Image = Nothing
                        Form1.Bytes_imagen(I, dr("id"), PictureBox1)
                        fam9.Image = PictureBox1.Image

                    Catch ex As Exception
                        Form1.insertar_notificacion("Error cargando imagen FAMILIA ID: " & dr("id") & " Desc. error: " & ex.ToString)
                    End Try
                    Try
                        usf9.Text = dr("usa_sub_fam")
                    Catch ex As Exception

                    End Try
                    Try
                        grupo_f9.Text = dr("GRUPO")
                    Catch ex As Exception

                    End Try
                    iv_f9.Text = dr("iva")
                    idfam9.Text = dr("id")
                    fam9.Visible = True
                    Try
                        t_pu9.Text = dr("cobro_unico")
                        ' A NULL precio_c_iva throws into the empty catch, leaving imp_pu9
                        ' unchanged while t_pu9 already holds "1".
                        If t_pu9.Text = "1" Then imp_pu9.Text = dr("precio_c_iva")
                    Catch
                    End Try


            End Select
            Catch ex As Exception
                ' Row-level failures log only ex.Message and carry no id, unlike the image log,
                ' which includes both.
                Form1.insertar_notificacion("Error cargando FAMILIA. Desc. error: " & ex.Message)
            End Try
        Loop
        ' The reader is closed before the connection, because the connection cannot be reused
        ' while a reader is still open on it.
        dr.Close()
        dr = Nothing
        ' The connection is closed on the normal path, so the next call reopens it at the top of
        ' this method.
        Form1.dbCon.Close()
    End Sub
End Class
