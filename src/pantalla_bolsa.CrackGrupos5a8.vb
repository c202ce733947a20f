' Four click handlers toggle a flag on article groups 5 to 8, eight articles per group, by calling
' Form1.Modificar_crack_GRUPO_articulo through the default Form1 instance. Each handler reads its
' group's mark control, c_g_5 to c_g_8, as the group's current state. When the mark is visible it
' passes "0" for every id, and when it is hidden it passes "1". It then flips the mark. The ids
' are read from the Text of the group's eight gr N_id controls at click time, so those controls
' must already hold the ids. Every handler also sets the shared field tiempo to 10.
Partial Public Class pantalla_bolsa
    Inherits System.Windows.Forms.Form

    Private Sub g5_imagen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gr5_imagen.Click
        ' tiempo is set before the branch, so it becomes 10 on every click, even when an update
        ' throws and the mark stays as it was.
        tiempo = 10

        ' The mark's visibility is the only record of the group's state kept here, and nothing
        ' reads the articles back. For example, if the mark is hidden, one click sends "1" for all
        ' eight ids and then shows the mark, and the next click sends "0" and hides it. If the
        ' articles are changed elsewhere, the mark can disagree with them until this is clicked.
        If c_g_5.Visible = True Then
            ' The mark flips only after all eight articles are updated. If a call throws, the
            ' rest of the group is skipped and the mark keeps its old state.
            ' The Catch shows the exception message, so a click that updates only some of the
            ' eight articles is reported, and the next click repeats the same direction.
            Try
                ' The Text of each id control is passed as it stands, with no trimming or check,
                ' so the called method receives exactly what the control shows.
                Form1.Modificar_crack_GRUPO_articulo(gr5_id_1.Text, "0")
                Form1.Modificar_crack_GRUPO_articulo(gr5_id_2.Text, "0")
                Form1.Modificar_crack_GRUPO_articulo(gr5_id_3.Text, "0")
                Form1.Modificar_crack_GRUPO_articulo(gr5_id_4.Text, "0")
                Form1.Modificar_crack_GRUPO_articulo(gr5_id_5.Text, "0")
                Form1.Modificar_crack_GRUPO_articulo(gr5_id_6.Text, "0")
                Form1.Modificar_crack_GRUPO_articulo(gr5_id_7.Text, "0")
                Form1.Modificar_crack_GRUPO_articulo(gr5_id_8.Text, "0")
                c_g_5.Visible = False
            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show(ex.Message)
            End Try
        Else
            ' Same order as the unmark branch: the eight articles are updated from id_1 to id_8,
            ' then the mark shows.
            Try
                Form1.Modificar_crack_GRUPO_articulo(gr5_id_1.Text, "1")
                Form1.Modificar_crack_GRUPO_articulo(gr5_id_2.Text, "1")
                Form1.Modificar_crack_GRUPO_articulo(gr5_id_3.Text, "1")
                Form1.Modificar_crack_GRUPO_articulo(gr5_id_4.Text, "1")
                Form1.Modificar_crack_GRUPO_articulo(gr5_id_5.Text, "1")
                Form1.Modificar_crack_GRUPO_articulo(gr5_id_6.Text, "1")
                Form1.Modificar_crack_GRUPO_articulo(gr5_id_7.Text, "1")
                Form1.Modificar_crack_GRUPO_articulo(gr5_id_8.Text, "1")
                c_g_5.Visible = True
            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show(ex.Message)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' This handler runs the same toggle for group 6, using the gr6_id controls and the c_g_6 mark.
    ''' A change to the protocol, such as the values "0" and "1" or the order of the calls, has to
    ''' be repeated in all four handlers to keep the groups consistent.
    ''' </summary>
    Private Sub g6_imagen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gr6_imagen.Click
        tiempo = 10

        If c_g_6.Visible = True Then
            Try
                Form1.Modificar_crack_GRUPO_articulo(gr6_id_1.Text, "0")
                Form1.Modificar_crack_GRUPO_articulo(gr6_id_2.Text, "0")
                Form1.Modificar_crack_GRUPO_articulo(gr6_id_3.Text, "0")
                Form1.Modificar_crack_GRUPO_articulo(gr6_id_4.Text, "0")
                Form1.Modificar_crack_GRUPO_articulo(gr6_id_5.Text, "0")
                Form1.Modificar_crack_GRUPO_articulo(gr6_id_6.Text, "0")
                Form1.Modificar_crack_GRUPO_articulo(gr6_id_7.Text, "0")
                Form1.Modificar_crack_GRUPO_articulo(gr6_id_8.Text, "0")
                ' As in group 5, the mark is hidden only after all eight calls have returned.
                c_g_6.Visible = False
            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show(ex.Message)
            End Try
        Else
            ' The mark shows only when the id_1 to id_8 calls all complete. A throw partway
            ' through leaves the earlier ids at "1" and the later ones untouched.
            Try
                Form1.Modificar_crack_GRUPO_articulo(gr6_id_1.Text, "1")
                Form1.Modificar_crack_GRUPO_articulo(gr6_id_2.Text, "1")
                Form1.Modificar_crack_GRUPO_articulo(gr6_id_3.Text, "1")
                Form1.Modificar_crack_GRUPO_articulo(gr6_id_4.Text, "1")
                Form1.Modificar_crack_GRUPO_articulo(gr6_id_5.Text, "1")
                Form1.Modificar_crack_GRUPO_articulo(gr6_id_6.Text, "1")
                Form1.Modificar_crack_GRUPO_articulo(gr6_id_7.Text, "1")
                Form1.Modificar_crack_GRUPO_articulo(gr6_id_8.Text, "1")
                c_g_6.Visible = True
            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show(ex.Message)
            End Try
        End If


    End Sub

    ''' <summary>
    ''' This handler runs the same toggle for group 7, using the gr7_id controls and the c_g_7 mark.
    ''' </summary>
    Private Sub g7_imagen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gr7_imagen.Click
        tiempo = 10

        If c_g_7.Visible = True Then
            Try
                Form1.Modificar_crack_GRUPO_articulo(gr7_id_1.Text, "0")
                Form1.Modificar_crack_GRUPO_articulo(gr7_id_2.Text, "0")
                Form1.Modificar_crack_GRUPO_articulo(gr7_id_3.Text, "0")
                Form1.Modificar_crack_GRUPO_articulo(gr7_id_4.Text, "0")
                Form1.Modificar_crack_GRUPO_articulo(gr7_id_5.Text, "0")
                Form1.Modificar_crack_GRUPO_articulo(gr7_id_6.Text, "0")
                Form1.Modificar_crack_GRUPO_articulo(gr7_id_7.Text, "0")
                Form1.Modificar_crack_GRUPO_articulo(gr7_id_8.Text, "0")
                c_g_7.Visible = False
            Catch ex As Exception
                ' Only the exception message is shown. It does not say which of the eight ids
                ' failed, so after a partial update the next click repeats the same direction for
                ' all eight.
                System.Windows.Forms.MessageBox.Show(ex.Message)
            End Try
        Else
            Try
                Form1.Modificar_crack_GRUPO_articulo(gr7_id_1.Text, "1")
                Form1.Modificar_crack_GRUPO_articulo(gr7_id_2.Text, "1")
                Form1.Modificar_crack_GRUPO_articulo(gr7_id_3.Text, "1")
                Form1.Modificar_crack_GRUPO_articulo(gr7_id_4.Text, "1")
                Form1.Modificar_crack_GRUPO_articulo(gr7_id_5.Text, "1")
                Form1.Modificar_crack_GRUPO_articulo(gr7_id_6.Text, "1")
                Form1.Modificar_crack_GRUPO_articulo(gr7_id_7.Text, "1")
                Form1.Modificar_crack_GRUPO_articulo(gr7_id_8.Text, "1")
                c_g_7.Visible = True
            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show(ex.Message)
            End Try
        End If

    End Sub

    ''' <summary>
    ''' This handler runs the same toggle for group 8, using the gr8_id controls and the c_g_8 mark.
    ''' </summary>
    Private Sub g8_imagen_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles gr8_imagen.Click
        tiempo = 10

        If c_g_8.Visible = True Then
            Try
                Form1.Modificar_crack_GRUPO_articulo(gr8_id_1.Text, "0")
                Form1.Modificar_crack_GRUPO_articulo(gr8_id_2.Text, "0")
                Form1.Modificar_crack_GRUPO_articulo(gr8_id_3.Text, "0")
                Form1.Modificar_crack_GRUPO_articulo(gr8_id_4.Text, "0")
                Form1.Modificar_crack_GRUPO_articulo(gr8_id_5.Text, "0")
                Form1.Modificar_crack_GRUPO_articulo(gr8_id_6.Text, "0")
                Form1.Modificar_crack_GRUPO_articulo(gr8_id_7.Text, "0")
                Form1.Modificar_crack_GRUPO_articulo(gr8_id_8.Text, "0")
                ' Hiding the mark last means the next click tries "0" again if any of the eight
                ' calls failed.
                c_g_8.Visible = False
            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show(ex.Message)
            End Try
        Else
            Try
                Form1.Modificar_crack_GRUPO_articulo(gr8_id_1.Text, "1")
                Form1.Modificar_crack_GRUPO_articulo(gr8_id_2.Text, "1")
                Form1.Modificar_crack_GRUPO_articulo(gr8_id_3.Text, "1")
                Form1.Modificar_crack_GRUPO_articulo(gr8_id_4.Text, "1")
                Form1.Modificar_crack_GRUPO_articulo(gr8_id_5.Text, "1")
                Form1.Modificar_crack_GRUPO_articulo(gr8_id_6.Text, "1")
                Form1.Modificar_crack_GRUPO_articulo(gr8_id_7.Text, "1")
                Form1.Modificar_crack_GRUPO_articulo(gr8_id_8.Text, "1")
                ' The mark is made visible only here, at the end of a fully successful "1" pass
                ' for group 8.
                c_g_8.Visible = True
            Catch ex As Exception
                System.Windows.Forms.MessageBox.Show(ex.Message)
            End Try
        End If

    End Sub

    Private Sub c_g_1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles c_g_1.Click


    End Sub
End Class
