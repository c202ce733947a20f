' Drives the sale screen's selection grids: nine family buttons paged by sig and ant, nine
' subfamily buttons, and article buttons art1 to art34, each paired with a hidden idartN label
' holding its article id. A family click copies that family's group into grupo, may add a
' fixed-price sale line at once through añadir_linea, resets article paging to page 1, and then
' fills either the subfamily grid or the article grid. Article clicks hand their id and "TPV" to
' cargar_Datos_art. lote_STOCK and cargar_tratamiento read MySQL rows through the shared
' Form1.dbCon3 connection, close it before showing a modal picker, and open the picker only when
' rows came back. Page numbers are kept as text in Npagfam and Npagart rather than in fields.
Imports System.Management
Imports System
Imports System.Drawing.Printing
Imports System.Security.Cryptography
Imports MySql.Data.MySqlClient
Imports System.Net.Sockets
Imports System.Data.SqlClient
Imports Newtonsoft

Partial Public Class TPV
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The current family page is kept only as text in Npagfam. Val reads an empty or non-numeric
    ''' label as 0, so the first press from "" shows page 1. From "8" the sum 9 is written back as
    ''' "9", which disables this button and makes 9 the last page. ant is re-enabled first because
    ''' any page reached by moving forward has one before it.
    ''' </summary>
    Private Sub sig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles sig.Click
        ant.Enabled = True
        Npagfam.Text = Val(Npagfam.Text) + 1
        If Npagfam.Text = "9" Then sig.Enabled = False
        Call actualizar_FAMILIAS()
    End Sub
    ''' <summary>
    ''' Mirror of sig_Click: moving back from page 2 writes "1" and disables ant, and sig is
    ''' re-enabled because a page was just left behind. Both handlers compare the label's text, so
    ''' the buttons are disabled only on the exact strings "1" and "9".
    ''' </summary>
    Private Sub ant_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ant.Click
        sig.Enabled = True
        Npagfam.Text = Val(Npagfam.Text) - 1
        If Npagfam.Text = "1" Then ant.Enabled = False
        Call actualizar_FAMILIAS()
    End Sub
    ''' <summary>
    ''' Blanks all nine family buttons, drops their images and hides them, so a page with fewer
    ''' families shows no leftovers. A button is seen again only once code sets its Visible back to
    ''' True.
    ''' </summary>
    Sub reset_FAMILIAS()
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
        fam1.Visible = False
        fam2.Visible = False
        fam3.Visible = False
        fam4.Visible = False
        fam5.Visible = False
        fam6.Visible = False
        fam7.Visible = False
        fam8.Visible = False
        fam9.Visible = False
    End Sub
    ''' <summary>
    ''' Does the same clearing for the nine subfamily buttons. Family clicks call it when the family
    ''' has no subfamilies, so the grid from the previously chosen family does not stay on screen
    ''' beside its articles.
    ''' </summary>
    Sub reset_SUBFAMILIAS()
        subfam1.Text = ""
        subfam2.Text = ""
        subfam3.Text = ""
        subfam4.Text = ""
        subfam5.Text = ""
        subfam6.Text = ""
        subfam7.Text = ""
        subfam8.Text = ""
        subfam9.Text = ""
        subfam1.Image = Nothing
        subfam2.Image = Nothing
        subfam3.Image = Nothing
        subfam4.Image = Nothing
        subfam5.Image = Nothing
        subfam6.Image = Nothing
        subfam7.Image = Nothing
        subfam8.Image = Nothing
        subfam9.Image = Nothing
        subfam1.Visible = False
        subfam2.Visible = False
        subfam3.Visible = False
        subfam4.Visible = False
        subfam5.Visible = False
        subfam6.Visible = False
        subfam7.Visible = False
        subfam8.Visible = False
        subfam9.Visible = False
    End Sub


    ''' <summary>
    ''' Handles art4 despite its name. Like the other article handlers, it reads the id from the
    ''' hidden label with the same number and passes "TPV" as the second argument to
    ''' cargar_Datos_art.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As System.EventArgs) Handles art4.Click
        Call cargar_Datos_art(idart4.Text, "TPV")
    End Sub

    Private Sub art12_Click(sender As System.Object, e As System.EventArgs) Handles art12.Click
        Call cargar_Datos_art(idart12.Text, "TPV")
    End Sub

    Private Sub fam3_Click(sender As System.Object, e As System.EventArgs) Handles fam3.Click
        ' A t_pu3 value of "1" marks a fixed-price family. Clicking it adds a sale line at once,
        ' and the line's code is "fcu" plus the family id instead of an article id. Pu is shown
        ' only for such families. grupo is set first, so that line carries this family's group.
        grupo.Text = grupo_f3.Text
        If t_pu3.Text = "1" Then
            Pu.Visible = True
            If Cantidad.Text = "" Or Cantidad.Text = "0" Then
                ' An empty or "0" quantity counts as one unit. imp_pu3.Text + 0 makes VB convert
                ' the price text to Double, using the current culture, because the other operand
                ' is numeric. "1" * price gives the same Double, so a price of "2.5" yields a
                ' total of 2.5, passed as both the fourth and the ninth argument. A price text
                ' that is not a number throws InvalidCastException before any line is added.
                Call añadir_linea("fcu" + idfam3.Text, fam3.Text, "1", "1" * (imp_pu3.Text + 0), grupo.Text, iv_f3.Text, "0", "0", "1" * (imp_pu3.Text + 0), "0", "0", "0", "0", "0")
            Else
                ' With a quantity typed, the total is quantity times price: Cantidad "3" and price
                ' "2.5" give 7.5. The raw Cantidad text goes in as the quantity argument, and
                ' non-numeric Cantidad text makes the multiplication throw.
                Call añadir_linea("fcu" + idfam3.Text, fam3.Text, Cantidad.Text, Cantidad.Text * (imp_pu3.Text + 0), grupo.Text, iv_f3.Text, "0", "0", Cantidad.Text * (imp_pu3.Text + 0), "0", "0", "0", "0", "0")
            End If
        Else
            Pu.Visible = False
        End If
        ' A new family always starts its articles at page 1. The following test is always true
        ' here, so the previous-page button is disabled and the next-page button enabled.
        Npagart.Text = "1"
        If Npagart.Text = "1" Then antart.Enabled = False
        sigart.Enabled = True
        ' A value of "1" in usf3 routes the click to the subfamily grid: the article grid is
        ' emptied, the family id is kept in id_fam_ss, and page 1 of its subfamilies is loaded.
        ' Otherwise the subfamily grid is cleared and the family's articles load directly.
        If usf3.Text = "1" Then
            Call reset_ARTICULOS()
            id_fam_ss.Text = idfam3.Text
            actualizar_SUBFAMILIAS(idfam3.Text, Npagart.Text)
        Else
            Call reset_SUBFAMILIAS()
            Call actualizar_ARTICULOS(idfam3.Text, False)
        End If
    End Sub

    ''' <summary>
    ''' Same flow as fam3_Click, but reading the fourth family's labels: grupo_f4, t_pu4, imp_pu4,
    ''' iv_f4, usf4 and idfam4. The seven family handlers here differ only in that label set, so a
    ''' change to one must be copied to all of them.
    ''' </summary>
    Private Sub fam4_Click(sender As System.Object, e As System.EventArgs) Handles fam4.Click
        grupo.Text = grupo_f4.Text
        If t_pu4.Text = "1" Then
            Pu.Visible = True
            If Cantidad.Text = "" Or Cantidad.Text = "0" Then
                Call añadir_linea("fcu" + idfam4.Text, fam4.Text, "1", "1" * (imp_pu4.Text + 0), grupo.Text, iv_f4.Text, "0", "0", "1" * (imp_pu4.Text + 0), "0", "0", "0", "0", "0")
            Else
                ' The line code joins "fcu" to the family id as text, so an idfam4 of "12" gives
                ' "fcu12".
                Call añadir_linea("fcu" + idfam4.Text, fam4.Text, Cantidad.Text, Cantidad.Text * (imp_pu4.Text + 0), grupo.Text, iv_f4.Text, "0", "0", Cantidad.Text * (imp_pu4.Text + 0), "0", "0", "0", "0", "0")
            End If
        Else
            Pu.Visible = False
        End If
        Npagart.Text = "1"
        If Npagart.Text = "1" Then antart.Enabled = False
        sigart.Enabled = True
        If usf4.Text = "1" Then
            Call reset_ARTICULOS()
            id_fam_ss.Text = idfam4.Text
            actualizar_SUBFAMILIAS(idfam4.Text, Npagart.Text)
        Else
            Call reset_SUBFAMILIAS()
            Call actualizar_ARTICULOS(idfam4.Text, False)
        End If
    End Sub

    ''' <summary>
    ''' Fifth family button: the same steps, with grupo_f5, t_pu5, imp_pu5, iv_f5, usf5 and idfam5.
    ''' </summary>
    Private Sub fam5_Click(sender As System.Object, e As System.EventArgs) Handles fam5.Click
        grupo.Text = grupo_f5.Text
        If t_pu5.Text = "1" Then
            Pu.Visible = True
            If Cantidad.Text = "" Or Cantidad.Text = "0" Then
                Call añadir_linea("fcu" + idfam5.Text, fam5.Text, "1", "1" * (imp_pu5.Text + 0), grupo.Text, iv_f5.Text, "0", "0", "1" * (imp_pu5.Text + 0), "0", "0", "0", "0", "0")
            Else
                Call añadir_linea("fcu" + idfam5.Text, fam5.Text, Cantidad.Text, Cantidad.Text * (imp_pu5.Text + 0), grupo.Text, iv_f5.Text, "0", "0", Cantidad.Text * (imp_pu5.Text + 0), "0", "0", "0", "0", "0")
            End If
        Else
            Pu.Visible = False
        End If
        Npagart.Text = "1"
        If Npagart.Text = "1" Then antart.Enabled = False
        sigart.Enabled = True
        If usf5.Text = "1" Then
            Call reset_ARTICULOS()
            id_fam_ss.Text = idfam5.Text
            ' Npagart.Text, set to "1" a few lines above, is the page number passed for the
            ' subfamily load.
            actualizar_SUBFAMILIAS(idfam5.Text, Npagart.Text)
        Else
            Call reset_SUBFAMILIAS()
            Call actualizar_ARTICULOS(idfam5.Text, False)
        End If
    End Sub

    ''' <summary>
    ''' Sixth family button: the same steps, with the labels ending in 6.
    ''' </summary>
    Private Sub fam6_Click(sender As System.Object, e As System.EventArgs) Handles fam6.Click
        grupo.Text = grupo_f6.Text
        If t_pu6.Text = "1" Then
            Pu.Visible = True
            If Cantidad.Text = "" Or Cantidad.Text = "0" Then
                Call añadir_linea("fcu" + idfam6.Text, fam6.Text, "1", "1" * (imp_pu6.Text + 0), grupo.Text, iv_f6.Text, "0", "0", "1" * (imp_pu6.Text + 0), "0", "0", "0", "0", "0")
            Else
                Call añadir_linea("fcu" + idfam6.Text, fam6.Text, Cantidad.Text, Cantidad.Text * (imp_pu6.Text + 0), grupo.Text, iv_f6.Text, "0", "0", Cantidad.Text * (imp_pu6.Text + 0), "0", "0", "0", "0", "0")
            End If
        Else
            Pu.Visible = False
        End If
        Npagart.Text = "1"
        If Npagart.Text = "1" Then antart.Enabled = False
        sigart.Enabled = True
        If usf6.Text = "1" Then
            Call reset_ARTICULOS()
            id_fam_ss.Text = idfam6.Text
            actualizar_SUBFAMILIAS(idfam6.Text, Npagart.Text)
        Else
            Call reset_SUBFAMILIAS()
            Call actualizar_ARTICULOS(idfam6.Text, False)
        End If
    End Sub

    ''' <summary>
    ''' Seventh family button: the same steps, with the labels ending in 7.
    ''' </summary>
    Private Sub fam7_Click(sender As System.Object, e As System.EventArgs) Handles fam7.Click
        grupo.Text = grupo_f7.Text
        If t_pu7.Text = "1" Then
            Pu.Visible = True
            If Cantidad.Text = "" Or Cantidad.Text = "0" Then
                Call añadir_linea("fcu" + idfam7.Text, fam7.Text, "1", "1" * (imp_pu7.Text + 0), grupo.Text, iv_f7.Text, "0", "0", "1" * (imp_pu7.Text + 0), "0", "0", "0", "0", "0")
            Else
                Call añadir_linea("fcu" + idfam7.Text, fam7.Text, Cantidad.Text, Cantidad.Text * (imp_pu7.Text + 0), grupo.Text, iv_f7.Text, "0", "0", Cantidad.Text * (imp_pu7.Text + 0), "0", "0", "0", "0", "0")
            End If
        Else
            Pu.Visible = False
        End If
        Npagart.Text = "1"
        If Npagart.Text = "1" Then antart.Enabled = False
        sigart.Enabled = True
        If usf7.Text = "1" Then
            Call reset_ARTICULOS()
            id_fam_ss.Text = idfam7.Text
            actualizar_SUBFAMILIAS(idfam7.Text, Npagart.Text)
        Else
            Call reset_SUBFAMILIAS()
            Call actualizar_ARTICULOS(idfam7.Text, False)
        End If
    End Sub

    ''' <summary>
    ''' Eighth family button: the same steps, with the labels ending in 8.
    ''' </summary>
    Private Sub fam8_Click(sender As System.Object, e As System.EventArgs) Handles fam8.Click
        grupo.Text = grupo_f8.Text
        If t_pu8.Text = "1" Then
            Pu.Visible = True
            If Cantidad.Text = "" Or Cantidad.Text = "0" Then
                Call añadir_linea("fcu" + idfam8.Text, fam8.Text, "1", "1" * (imp_pu8.Text + 0), grupo.Text, iv_f8.Text, "0", "0", "1" * (imp_pu8.Text + 0), "0", "0", "0", "0", "0")
            Else
                Call añadir_linea("fcu" + idfam8.Text, fam8.Text, Cantidad.Text, Cantidad.Text * (imp_pu8.Text + 0), grupo.Text, iv_f8.Text, "0", "0", Cantidad.Text * (imp_pu8.Text + 0), "0", "0", "0", "0", "0")
            End If
        Else
            Pu.Visible = False
        End If
        Npagart.Text = "1"
        If Npagart.Text = "1" Then antart.Enabled = False
        sigart.Enabled = True
        If usf8.Text = "1" Then
            Call reset_ARTICULOS()
            id_fam_ss.Text = idfam8.Text
            actualizar_SUBFAMILIAS(idfam8.Text, Npagart.Text)
        Else
            Call reset_SUBFAMILIAS()
            Call actualizar_ARTICULOS(idfam8.Text, False)
        End If
    End Sub

    ''' <summary>
    ''' Ninth and last family button on a page: the same steps, with the labels ending in 9.
    ''' </summary>
    Private Sub fam9_Click(sender As System.Object, e As System.EventArgs) Handles fam9.Click
        grupo.Text = grupo_f9.Text
        If t_pu9.Text = "1" Then
            Pu.Visible = True
            If Cantidad.Text = "" Or Cantidad.Text = "0" Then
                Call añadir_linea("fcu" + idfam9.Text, fam9.Text, "1", "1" * (imp_pu9.Text + 0), grupo.Text, iv_f9.Text, "0", "0", "1" * (imp_pu9.Text + 0), "0", "0", "0", "0", "0")
            Else
                Call añadir_linea("fcu" + idfam9.Text, fam9.Text, Cantidad.Text, Cantidad.Text * (imp_pu9.Text + 0), grupo.Text, iv_f9.Text, "0", "0", Cantidad.Text * (imp_pu9.Text + 0), "0", "0", "0", "0", "0")
            End If
        Else
            Pu.Visible = False
        End If
        Npagart.Text = "1"
        If Npagart.Text = "1" Then antart.Enabled = False
        sigart.Enabled = True
        If usf9.Text = "1" Then
            Call reset_ARTICULOS()
            id_fam_ss.Text = idfam9.Text
            actualizar_SUBFAMILIAS(idfam9.Text, Npagart.Text)
        Else
            Call reset_SUBFAMILIAS()
            Call actualizar_ARTICULOS(idfam9.Text, False)
        End If
    End Sub

    Private Sub Label7_Click(sender As System.Object, e As System.EventArgs) Handles idart7.Click

    End Sub

    ''' <summary>
    ''' Lets staff pick a stock lot for an ingredient in the current local (Nlocal) and returns the
    ''' text left in select_lote.n_lote. That field is preset to "-", so when no lot has units left
    ''' the dialog is not shown and "-" is returned. The caller also gets "-" if the dialog closes
    ''' without changing the field.
    ''' </summary>
    Function lote_STOCK(ByVal id_que As String) As String
        ' The shared connection is closed first so that the Open below does not meet a connection
        ' another query left open.
        If Not Form1.dbCon3 Is Nothing Then Form1.dbCon3.Close()

        select_lote.n_lote.Text = "-"

        ' There is one retry: if the first Open throws it is tried once more, and a second failure
        ' propagates to the caller.
        Try
            Form1.dbCon3.Open()
        Catch
            Form1.dbCon3.Open()
        End Try
        Dim tabla As MySqlDataAdapter
        Dim ds As DataSet
        Dim mycommand As New MySqlCommand
        mycommand.Connection = Form1.dbCon3

        ' Only increments whose added quantity differs from the quantity sold are listed, that is,
        ' lots still holding units. The id and the local are bound as parameters rather than
        ' spliced into the SQL text.
        mycommand.CommandText = "SELECT ID,id_ingrediente,Nombre_Ingrediente,lote,albaran,fecha,fecha_caducidad,cantidad_incrementada_ingrediente,cantidad_vendida  FROM INCREMENTOS_DE_STOCK where (id_ingrediente =@id_que) and (local =@local) and (cantidad_incrementada_ingrediente <> cantidad_vendida);"
        mycommand.Parameters.AddWithValue("@id_que", id_que)
        mycommand.Parameters.AddWithValue("@local", Nlocal.Text)

        mycommand.CommandType = CommandType.Text
        tabla = New MySqlDataAdapter(mycommand)
        ds = New DataSet
        ' If the query fails, the connection is closed before the exception is rethrown unchanged,
        ' so it is not left open.
        Try
            tabla.Fill(ds)
        Catch
            Form1.dbCon3.Close()
            Throw
        End Try

        ' Column indexes follow the SELECT list: 2 Nombre_Ingrediente, 3 lote, 4 albaran, 5 fecha,
        ' 6 fecha_caducidad, 7 and 8 the two quantities.
        With select_lote
            .DataGrid4.DataSource = ds.Tables(0).DefaultView
            ' Widths of 5, the narrowest a column takes (its MinimumWidth; less throws), keep ID
            ' and id_ingrediente in the grid, where they can still be read from the rows, while
            ' hiding them on screen.
            .DataGrid4.Columns(0).Width = 5
            .DataGrid4.Columns(1).Width = 5
            .DataGrid4.Columns(2).Width = 220
            .DataGrid4.Columns(3).Width = 100
            .DataGrid4.Columns(4).Width = 100
            .DataGrid4.Columns(5).Width = 70
            .DataGrid4.Columns(6).Width = 100
            .DataGrid4.Columns(7).Width = 120
            .DataGrid4.Columns(8).Width = 100
        End With

        ' The connection is closed before ShowDialog, so it is not held open while the picker
        ' waits for the user.
        Form1.dbCon3.Close()
        If select_lote.DataGrid4.RowCount > 0 Then
            ' Timer1 on the picker is switched on before each showing. ShowDialog blocks until the
            ' picker closes, and only then is n_lote read.
            select_lote.Timer1.Enabled = True
            select_lote.ShowDialog()
        End If

        Return select_lote.n_lote.Text

    End Function

    ''' <summary>
    ''' Fills Select_tratamiento with one article's TRATAMIENTOS rows and shows it when any exist.
    ''' Nothing is returned; results stay in the picker's n_lote, t_e_c_h, t_e_l, especie and
    ''' p_tratamiento fields. Those fields are reset first, so a call with no rows leaves "-" and
    ''' blanks instead of the previous article's values.
    ''' </summary>
    Sub cargar_tratamiento(ByVal id_que As String)
        If Not Form1.dbCon3 Is Nothing Then Form1.dbCon3.Close()

        Select_tratamiento.n_lote.Text = "-"
        Select_tratamiento.t_e_c_h.Text = ""
        Select_tratamiento.t_e_l.Text = ""
        Select_tratamiento.especie.Text = ""
        Select_tratamiento.p_tratamiento.Text = ""

        ' Uses the same single retry on Open as lote_STOCK.
        Try
            Form1.dbCon3.Open()
        Catch
            Form1.dbCon3.Open()
        End Try
        Dim tabla As MySqlDataAdapter
        Dim ds As DataSet
        Dim mycommand As New MySqlCommand
        mycommand.Connection = Form1.dbCon3

        ' Rows are selected by article id alone; unlike the lot query, there is no filter on the
        ' local.
        mycommand.CommandText = "SELECT ID,carne_huevos,leche,Especie,tratamiento FROM TRATAMIENTOS where (id_articulo =@id_que);"
        mycommand.Parameters.AddWithValue("@id_que", id_que)

        mycommand.CommandType = CommandType.Text
        tabla = New MySqlDataAdapter(mycommand)
        ds = New DataSet
        ' On failure the connection is closed and the original exception is rethrown.
        Try
            tabla.Fill(ds)
        Catch
            Form1.dbCon3.Close()
            Throw
        End Try

        With Select_tratamiento
            .DataGrid4.DataSource = ds.Tables(0).DefaultView
            ' Column 0 is the ID, kept at the least width a column takes (5) so it stays hidden
            ' (Mono refuses a smaller one). The widths follow the order of the SELECT list.
            .DataGrid4.Columns(0).Width = 5
            .DataGrid4.Columns(1).Width = 60
            .DataGrid4.Columns(2).Width = 60
            .DataGrid4.Columns(3).Width = 140
            .DataGrid4.Columns(4).Width = 220
        End With

        Form1.dbCon3.Close()

        ' With no rows the picker stays hidden and its fields keep the values reset above.
        If Select_tratamiento.DataGrid4.RowCount > 0 Then
            Select_tratamiento.ShowDialog()

        End If

    End Sub

    Private Sub art1_Click(sender As System.Object, e As System.EventArgs) Handles art1.Click
        ' Exceptions from loading article 1 are shown to staff here. The other article buttons let
        ' them propagate.
        Try
            Call cargar_Datos_art(idart1.Text, "TPV")
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        dat_Art_temp.ShowDialog()

    End Sub

    ''' <summary>
    ''' Each article handler is tied to its button only by its Handles clause, so the order of the
    ''' handlers in the class has no effect (art6 comes after art7).
    ''' </summary>
    Private Sub art2_Click(sender As System.Object, e As System.EventArgs) Handles art2.Click
        Call cargar_Datos_art(idart2.Text, "TPV")
    End Sub

    Private Sub art3_Click(sender As System.Object, e As System.EventArgs) Handles art3.Click
        Call cargar_Datos_art(idart3.Text, "TPV")
    End Sub

    Private Sub art5_Click(sender As System.Object, e As System.EventArgs) Handles art5.Click
        Call cargar_Datos_art(idart5.Text, "TPV")
    End Sub

    Private Sub art7_Click(sender As System.Object, e As System.EventArgs) Handles art7.Click
        Call cargar_Datos_art(idart7.Text, "TPV")
    End Sub

    Private Sub art6_Click(sender As System.Object, e As System.EventArgs) Handles art6.Click
        Call cargar_Datos_art(idart6.Text, "TPV")
    End Sub

    Private Sub art8_Click(sender As System.Object, e As System.EventArgs) Handles art8.Click
        Call cargar_Datos_art(idart8.Text, "TPV")
    End Sub

    Private Sub art9_Click(sender As System.Object, e As System.EventArgs) Handles art9.Click
        Call cargar_Datos_art(idart9.Text, "TPV")
    End Sub

    Private Sub art10_Click(sender As System.Object, e As System.EventArgs) Handles art10.Click
        Call cargar_Datos_art(idart10.Text, "TPV")
    End Sub

    Private Sub art11_Click(sender As System.Object, e As System.EventArgs) Handles art11.Click
        Call cargar_Datos_art(idart11.Text, "TPV")
    End Sub

    Private Sub art13_Click(sender As System.Object, e As System.EventArgs) Handles art13.Click
        Call cargar_Datos_art(idart13.Text, "TPV")
    End Sub

    Private Sub art14_Click(sender As System.Object, e As System.EventArgs) Handles art14.Click
        Call cargar_Datos_art(idart14.Text, "TPV")
    End Sub

    ''' <summary>
    ''' This empty handler is for the idart25 label, not the art25 button; clicks on the label add
    ''' nothing.
    ''' </summary>
    Private Sub idart25_Click(sender As System.Object, e As System.EventArgs) Handles idart25.Click

    End Sub

    ''' <summary>
    ''' art15 to art34 follow the same pattern: the id comes from the idart label with the matching
    ''' number.
    ''' </summary>
    Private Sub art15_Click(sender As System.Object, e As System.EventArgs) Handles art15.Click
        Call cargar_Datos_art(idart15.Text, "TPV")
    End Sub

    Private Sub art16_Click(sender As System.Object, e As System.EventArgs) Handles art16.Click
        Call cargar_Datos_art(idart16.Text, "TPV")
    End Sub

    Private Sub art17_Click(sender As System.Object, e As System.EventArgs) Handles art17.Click
        Call cargar_Datos_art(idart17.Text, "TPV")
    End Sub

    Private Sub art18_Click(sender As System.Object, e As System.EventArgs) Handles art18.Click
        Call cargar_Datos_art(idart18.Text, "TPV")
    End Sub

    Private Sub art19_Click(sender As System.Object, e As System.EventArgs) Handles art19.Click
        Call cargar_Datos_art(idart19.Text, "TPV")
    End Sub

    Private Sub art20_Click(sender As System.Object, e As System.EventArgs) Handles art20.Click
        Call cargar_Datos_art(idart20.Text, "TPV")
    End Sub

    Private Sub art21_Click(sender As System.Object, e As System.EventArgs) Handles art21.Click
        Call cargar_Datos_art(idart21.Text, "TPV")
    End Sub

    Private Sub art22_Click(sender As System.Object, e As System.EventArgs) Handles art22.Click
        Call cargar_Datos_art(idart22.Text, "TPV")
    End Sub

    Private Sub art23_Click(sender As System.Object, e As System.EventArgs) Handles art23.Click
        Call cargar_Datos_art(idart23.Text, "TPV")
    End Sub

    Private Sub art24_Click(sender As System.Object, e As System.EventArgs) Handles art24.Click
        Call cargar_Datos_art(idart24.Text, "TPV")
    End Sub

    Private Sub art25_Click(sender As System.Object, e As System.EventArgs) Handles art25.Click
        Call cargar_Datos_art(idart25.Text, "TPV")
    End Sub

    Private Sub art26_Click(sender As System.Object, e As System.EventArgs) Handles art26.Click
        Call cargar_Datos_art(idart26.Text, "TPV")
    End Sub

    Private Sub art27_Click(sender As System.Object, e As System.EventArgs) Handles art27.Click
        Call cargar_Datos_art(idart27.Text, "TPV")
    End Sub

    Private Sub art28_Click(sender As System.Object, e As System.EventArgs) Handles art28.Click
        Call cargar_Datos_art(idart28.Text, "TPV")
    End Sub

    Private Sub art29_Click(sender As System.Object, e As System.EventArgs) Handles art29.Click
        Call cargar_Datos_art(idart29.Text, "TPV")
    End Sub

    Private Sub art30_Click(sender As System.Object, e As System.EventArgs) Handles art30.Click
        Call cargar_Datos_art(idart30.Text, "TPV")
    End Sub

    Private Sub art31_Click(sender As System.Object, e As System.EventArgs) Handles art31.Click
        Call cargar_Datos_art(idart31.Text, "TPV")
    End Sub

    Private Sub art32_Click(sender As System.Object, e As System.EventArgs) Handles art32.Click
        Call cargar_Datos_art(idart32.Text, "TPV")
    End Sub

    Private Sub art33_Click(sender As System.Object, e As System.EventArgs) Handles art33.Click
        Call cargar_Datos_art(idart33.Text, "TPV")
    End Sub

    ''' <summary>
    ''' Last article handler in this file; the article buttons handled here run from art1 to art34.
    ''' </summary>
    Private Sub art34_Click(sender As System.Object, e As System.EventArgs) Handles art34.Click
        Call cargar_Datos_art(idart34.Text, "TPV")
    End Sub





End Class
