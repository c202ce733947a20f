' Tags the selected line of the open ticket and drives the subfamily browser. Each marker button
' puts a prefix in Marca and, when seleccion holds a line id, rewrites that row's articulo in the
' ticket's temporary line table as prefix plus desc_Ar_seleccion; Button76 strips a known prefix
' instead. Every writer opens either Form1.dbCon6 or Form1.dbCon by the same server test, runs one
' UPDATE, closes the same connection and then calls actualizar_ticket. The subfamily buttons copy
' an id into id_subfam before calling actualizar_ARTICULOS, and the paging buttons hold subNpagfam
' between 1 and 9 by enabling and disabling each other.
Imports MySql.Data.MySqlClient

Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Mirrors the field order of the Win32 SECURITY_ATTRIBUTES record, with every member held as a
    ''' private Integer.
    ''' </summary>
    Public Structure SECURITY_ATTRIBUTES
        Private nLength As Integer
        Private lpSecurityDescriptor As Integer
        Private bInheritHandle As Integer
    End Structure

    ' -----------------------------------------------Funciones de inserccion 
    Private Sub Button74_Click(sender As Object, e As EventArgs) Handles Button74.Click
        ' Marca is set before the selection check, so it keeps this prefix even when no line is
        ' selected, and the ticket is still refreshed at the end.
        Marca.Text = "[ENT] "
        ' An empty seleccion means no ticket line is chosen, so no database work is done.
        If Not seleccion = "" Then
            ' Each terminal, session and ticket has its own line table; for example Ntpv "1",
            ' Nsesion "5" and Nticket "23" give temp_linea_1_5_23.
            Dim t As String = "temp_linea_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text
            Dim comand As New MySqlCommand
            Try


                ' The second connection is used only when server is none of the three listed
                ' spellings of localhost, op_line is "1" and server2 is not empty. Any other
                ' casing, such as "LocalHost", counts as remote. VB And evaluates every part.
                If Not Form1.server.Text = "Localhost" And Not Form1.server.Text = "localhost" And Not Form1.server.Text = "LOCALHOST" And My.Settings.op_line = "1" And Not Form1.server2.Text = "" Then
                    ' Closing first means Open is never called on a connection that is already
                    ' open, which MySqlConnection rejects.
                    If Not Form1.dbCon6 Is Nothing Then Form1.dbCon6.Close()
                    Form1.dbCon6.Open()
                    comand.Connection = Form1.dbCon6
                    ' The TextBox4 colour shows the path taken: LightCyan for the second
                    ' connection, White for the local one.
                    TextBox4.BackColor = Color.LightCyan


                Else
                    If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()
                    Form1.dbCon.Open()
                    comand.Connection = Form1.dbCon
                    TextBox4.BackColor = Color.White

                End If
            Catch
                ' Any failure while opening hands over to Form1.Conexion and leaves at once, so no
                ' UPDATE runs and actualizar_ticket is skipped.
                Form1.Conexion()
                Exit Sub
            End Try

            ' Only the articulo column of the row whose id equals seleccion changes; the table
            ' name is joined into the text and the values go in as parameters.
            Dim sql As String = "uPDAte " & t & " set articulo = @articulo where id = @id"

            comand.CommandText = sql
            comand.CommandType = CommandType.Text
            ' The stored text is prefix plus the plain description, e.g. "[ENT] " and "Sopa" give
            ' "[ENT] Sopa".
            comand.Parameters.AddWithValue("@articulo", Marca.Text & desc_Ar_seleccion)
            comand.Parameters.AddWithValue("@id", seleccion)
            comand.ExecuteNonQuery()

            ' This repeats the test above, so the connection that was opened is the one closed.
            If Not Form1.server.Text = "Localhost" And Not Form1.server.Text = "localhost" And Not Form1.server.Text = "LOCALHOST" And My.Settings.op_line = "1" And Not Form1.server2.Text = "" Then
                Form1.dbCon6.Close()
            Else

                Form1.dbCon.Close()

            End If
        End If

        ' Runs whether or not a row was updated, so the ticket view always reloads.
        actualizar_ticket()

    End Sub

    Private Sub Button72_Click(sender As Object, e As EventArgs) Handles Button72.Click
        ' "[1º] " is five characters including the space, which is the length Button76 cuts off
        ' for this prefix.
        Marca.Text = "[1º] "
        If Not seleccion = "" Then
            Dim t As String = "temp_linea_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text
            Dim comand As New MySqlCommand
            Try

                If Not Form1.server.Text = "Localhost" And Not Form1.server.Text = "localhost" And Not Form1.server.Text = "LOCALHOST" And My.Settings.op_line = "1" And Not Form1.server2.Text = "" Then
                    If Not Form1.dbCon6 Is Nothing Then Form1.dbCon6.Close()
                    Form1.dbCon6.Open()
                    comand.Connection = Form1.dbCon6
                    TextBox4.BackColor = Color.LightCyan


                Else
                    If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()
                    Form1.dbCon.Open()
                    comand.Connection = Form1.dbCon
                    TextBox4.BackColor = Color.White

                End If
            Catch
                Form1.Conexion()
                Exit Sub
            End Try

            Dim sql As String = "uPDAte " & t & " set articulo = @articulo where id = @id"

            comand.CommandText = sql
            comand.CommandType = CommandType.Text
            comand.Parameters.AddWithValue("@articulo", Marca.Text & desc_Ar_seleccion)
            comand.Parameters.AddWithValue("@id", seleccion)
            comand.ExecuteNonQuery()

            If Not Form1.server.Text = "Localhost" And Not Form1.server.Text = "localhost" And Not Form1.server.Text = "LOCALHOST" And My.Settings.op_line = "1" And Not Form1.server2.Text = "" Then
                Form1.dbCon6.Close()
            Else

                Form1.dbCon.Close()

            End If
        End If

        actualizar_ticket()

    End Sub

    Private Sub Button73_Click(sender As Object, e As EventArgs) Handles Button73.Click
        ' Same flow as the other markers, with the "[2º] " prefix.
        Marca.Text = "[2º] "
        If Not seleccion = "" Then
            Dim t As String = "temp_linea_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text
            Dim comand As New MySqlCommand
            Try

                If Not Form1.server.Text = "Localhost" And Not Form1.server.Text = "localhost" And Not Form1.server.Text = "LOCALHOST" And My.Settings.op_line = "1" And Not Form1.server2.Text = "" Then
                    If Not Form1.dbCon6 Is Nothing Then Form1.dbCon6.Close()
                    Form1.dbCon6.Open()
                    comand.Connection = Form1.dbCon6
                    TextBox4.BackColor = Color.LightCyan


                Else
                    If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()
                    Form1.dbCon.Open()
                    comand.Connection = Form1.dbCon
                    TextBox4.BackColor = Color.White

                End If
            Catch
                Form1.Conexion()
                Exit Sub
            End Try

            Dim sql As String = "uPDAte " & t & " set articulo = @articulo where id = @id"

            comand.CommandText = sql
            comand.CommandType = CommandType.Text
            comand.Parameters.AddWithValue("@articulo", Marca.Text & desc_Ar_seleccion)
            comand.Parameters.AddWithValue("@id", seleccion)
            comand.ExecuteNonQuery()
            If Not Form1.server.Text = "Localhost" And Not Form1.server.Text = "localhost" And Not Form1.server.Text = "LOCALHOST" And My.Settings.op_line = "1" And Not Form1.server2.Text = "" Then
                Form1.dbCon6.Close()
            Else

                Form1.dbCon.Close()

            End If
        End If
        actualizar_ticket()

    End Sub

    Private Sub Button75_Click(sender As Object, e As EventArgs) Handles Button75.Click
        ' "[COM] " is six characters long, like "[ENT] ", and Button76 strips both with the same
        ' cut.
        Marca.Text = "[COM] "
        If Not seleccion = "" Then
            Dim t As String = "temp_linea_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text
            Dim comand As New MySqlCommand
            Try

                If Not Form1.server.Text = "Localhost" And Not Form1.server.Text = "localhost" And Not Form1.server.Text = "LOCALHOST" And My.Settings.op_line = "1" And Not Form1.server2.Text = "" Then
                    If Not Form1.dbCon6 Is Nothing Then Form1.dbCon6.Close()
                    Form1.dbCon6.Open()
                    comand.Connection = Form1.dbCon6
                    TextBox4.BackColor = Color.LightCyan


                Else
                    If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()
                    Form1.dbCon.Open()
                    comand.Connection = Form1.dbCon
                    TextBox4.BackColor = Color.White

                End If
            Catch
                Form1.Conexion()
                Exit Sub
            End Try

            Dim sql As String = "uPDAte " & t & " set articulo = @articulo where id = @id"

            comand.CommandText = sql
            comand.CommandType = CommandType.Text
            comand.Parameters.AddWithValue("@articulo", Marca.Text & desc_Ar_seleccion)
            comand.Parameters.AddWithValue("@id", seleccion)
            comand.ExecuteNonQuery()
            If Not Form1.server.Text = "Localhost" And Not Form1.server.Text = "localhost" And Not Form1.server.Text = "LOCALHOST" And My.Settings.op_line = "1" And Not Form1.server2.Text = "" Then
                Form1.dbCon6.Close()
            Else

                Form1.dbCon.Close()

            End If
        End If

        actualizar_ticket()

    End Sub

    Private Sub Button76_Click(sender As Object, e As EventArgs) Handles Button76.Click
        ' Clearing Marca drops the marker; the stored text is rebuilt from desc_Ar_seleccion
        ' without any prefix.
        Marca.Text = ""

        If Not seleccion = "" Then
            Dim t As String = "temp_linea_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text
            Dim comand As New MySqlCommand
            Try

                If Not Form1.server.Text = "Localhost" And Not Form1.server.Text = "localhost" And Not Form1.server.Text = "LOCALHOST" And My.Settings.op_line = "1" And Not Form1.server2.Text = "" Then
                    If Not Form1.dbCon6 Is Nothing Then Form1.dbCon6.Close()
                    Form1.dbCon6.Open()
                    comand.Connection = Form1.dbCon6
                    TextBox4.BackColor = Color.LightCyan


                Else
                    If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()
                    Form1.dbCon.Open()
                    comand.Connection = Form1.dbCon
                    TextBox4.BackColor = Color.White

                End If
            Catch
                Form1.Conexion()
                Exit Sub
            End Try
            ' le is taken once before either strip, so the second test still uses the original
            ' length; Mid only returns up to the end of the string, so an overlong count does no
            ' harm.
            Dim le As Integer = Len(desc_Ar_seleccion)
            ' "[ENT] Sopa" (length 10) becomes Mid(text, 7, 4) = "Sopa". desc_Ar_seleccion itself
            ' is overwritten, so later marker clicks start from the stripped text.
            If Mid(desc_Ar_seleccion, 1, 5) = "[ENT]" Or Mid(desc_Ar_seleccion, 1, 5) = "[COM]" Then desc_Ar_seleccion = Mid(desc_Ar_seleccion, 7, le - 6)
            ' "[1º] Sopa" (length 9) becomes Mid(text, 6, 4) = "Sopa". This runs after the
            ' five-character strip, so text such as "[ENT] [1º] X" loses both prefixes.
            If Mid(desc_Ar_seleccion, 1, 4) = "[1º]" Or Mid(desc_Ar_seleccion, 1, 4) = "[2º]" Then desc_Ar_seleccion = Mid(desc_Ar_seleccion, 6, le - 5)

            Dim sql As String = "uPDAte " & t & " set articulo = @articulo where id = @id"

            comand.CommandText = sql
            comand.CommandType = CommandType.Text
            ' Here the description is written without Marca, unlike the four marker buttons.
            comand.Parameters.AddWithValue("@articulo", desc_Ar_seleccion)
            comand.Parameters.AddWithValue("@id", seleccion)
            comand.ExecuteNonQuery()
            If Not Form1.server.Text = "Localhost" And Not Form1.server.Text = "localhost" And Not Form1.server.Text = "LOCALHOST" And My.Settings.op_line = "1" And Not Form1.server2.Text = "" Then
                Form1.dbCon6.Close()
            Else

                Form1.dbCon.Close()

            End If
        End If

        actualizar_ticket()

    End Sub
    '-------------------------------fin funciones de insercion 


    '--------------------------------- funciones navegador familias y subfamilias
    Private Sub subfam1_Click(sender As Object, e As EventArgs) Handles subfam1.Click

        ' Button N copies id_SubfamN into id_subfam, then calls actualizar_ARTICULOS with idfamN
        ' and True; subfam2 to subfam8 follow the same pairing.
        id_subfam.Text = id_Subfam1.Text
        actualizar_ARTICULOS(idfam1.Text, True)
    End Sub

    ''' <summary>
    ''' Despite its name, this handles TextChanged of id_Subfam3, and its body is empty.
    ''' </summary>
    Private Sub TextBox17_TextChanged(sender As Object, e As EventArgs) Handles id_Subfam3.TextChanged

    End Sub

    Private Sub subsig_Click(sender As Object, e As EventArgs) Handles subsig.Click

        subant.Enabled = True
        ' Val turns the page text into a number, so "3" becomes 4; empty or non-numeric text
        ' counts as 0.
        subNpagfam.Text = Val(subNpagfam.Text) + 1

        ' The comparison is on text, so next is disabled only when the page reads exactly "9".
        If subNpagfam.Text = "9" Then subsig.Enabled = False
        ' The subfamily buttons are reloaded for the family in n_fami at the new page.
        actualizar_SUBFAMILIAS(n_fami.Text, subNpagfam.Text)
    End Sub
    Private Sub subant_Click(sender As Object, e As EventArgs) Handles subant.Click

        subsig.Enabled = True
        ' Moving back re-enables next, and previous is disabled once the page text is exactly "1".
        subNpagfam.Text = Val(subNpagfam.Text) - 1
        If subNpagfam.Text = "1" Then subant.Enabled = False
        actualizar_SUBFAMILIAS(n_fami.Text, subNpagfam.Text)
    End Sub
    ''' <summary>
    ''' The ninth subfamily button has an empty handler, so clicking it neither sets id_subfam nor
    ''' loads articles.
    ''' </summary>
    Private Sub subfam9_Click(sender As Object, e As EventArgs) Handles subfam9.Click

    End Sub

    Private Sub subfam2_Click(sender As Object, e As EventArgs) Handles subfam2.Click

        id_subfam.Text = id_Subfam2.Text
        actualizar_ARTICULOS(idfam2.Text, True)
    End Sub

    Private Sub subfam3_Click(sender As Object, e As EventArgs) Handles subfam3.Click

        id_subfam.Text = id_Subfam3.Text
        actualizar_ARTICULOS(idfam3.Text, True)
    End Sub

    Private Sub subfam4_Click(sender As Object, e As EventArgs) Handles subfam4.Click

        id_subfam.Text = id_Subfam4.Text
        actualizar_ARTICULOS(idfam4.Text, True)
    End Sub

    Private Sub subfam5_Click(sender As Object, e As EventArgs) Handles subfam5.Click

        id_subfam.Text = id_Subfam5.Text
        actualizar_ARTICULOS(idfam5.Text, True)
    End Sub

    Private Sub subfam6_Click(sender As Object, e As EventArgs) Handles subfam6.Click

        id_subfam.Text = id_Subfam6.Text
        actualizar_ARTICULOS(idfam6.Text, True)
    End Sub

    Private Sub subfam7_Click(sender As Object, e As EventArgs) Handles subfam7.Click

        id_subfam.Text = id_Subfam7.Text
        actualizar_ARTICULOS(idfam7.Text, True)
    End Sub

    Private Sub subfam8_Click(sender As Object, e As EventArgs) Handles subfam8.Click

        id_subfam.Text = id_Subfam8.Text
        actualizar_ARTICULOS(idfam8.Text, True)

    End Sub

    ''' <summary>
    ''' Carries no Handles clause, so it runs only if it is attached to an event by other means.
    ''' </summary>
    Private Sub cerrar_Click_1(sender As Object, e As EventArgs)
        ' The contact panel is hidden and the general client panel shown before the ticket is
        ' closed.
        dat_contac_cliente.Visible = False
        dat_gen_cliente.Visible = True
        btn_cerrar_Ticket()

    End Sub
    ' --------------------------------------------Fin funciones navegador familias y subfamilias


    Private Sub Button77_Click(sender As Object, e As EventArgs) Handles tot_base_imponible.Click

        ' Clicking tot_base_imponible does the same as cerrar_Click_1: it swaps back to the
        ' general client panel and then calls btn_cerrar_Ticket.
        dat_contac_cliente.Visible = False
        dat_gen_cliente.Visible = True
        btn_cerrar_Ticket()

    End Sub

End Class
