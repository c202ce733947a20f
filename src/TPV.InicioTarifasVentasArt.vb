' Builds a per-family sales listing of articles and runs the start-up, tariff switching and first
' family button of a point-of-sale form. The listing works through three nested levels. It reads
' families, then the articles linked to each family, then the ticket lines for each article in a
' date range, and each level has its own shared Form1 connection. A timer checks the date, weekday
' and hour on each tick. It reloads the active discount, tariff and family from the exception
' table or the weekly tariff table only when the day or hour changes. The load handler prepares
' the family buttons and identifies the vendor. The family button either adds a unit-priced line
' or opens that family's subfamilies or articles.
Imports System.security.cryptography
Imports MySql.Data.MySqlClient
Imports System.management
Imports System.text
Imports PdfSharp
Imports PdfSharp.pdf
Imports PdfSharp.Drawing
Imports System.Math
Imports System.Web
Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills art_vend.listview1 with one block per family: a header row, one row per sold article
    ''' with its summed quantity and amount, a family total row and a dashed separator. Nested
    ''' readers use dbCon2, dbCon3 and dbCon in turn, so each outer reader stays open while the
    ''' inner queries run. A failed query shows a message and ends the listing, and the rows already
    ''' added stay in the list.
    ''' </summary>
    Private Sub imprimir_venta_art_general()
        Dim desc As String
        Dim cantlinea As Integer
        ' tcart and timp hold the running quantity and amount for the current family. They start
        ' at zero and are reset after each family total row.
        Dim tcart As Integer
        Dim timp As Double

        art_vend.listview1.Items.Clear()
        If Not Form1.dbCon2 Is Nothing Then
            Form1.dbCon2.Close()
        End If

        Form1.dbCon2.Open()

        Dim idfam As String
        Dim des As String
        Dim idart As String
        Dim importelin As Double
        Dim importetotal As Double
        Dim carttotal As Integer

        Dim dbcmd2 As MySqlCommand
        dbcmd2 = New MySqlCommand
        dbcmd2.Connection = Form1.dbCon2
        dbcmd2.CommandText = "SELECT * FROM FAMILIAS"
        Dim dbreader2 As IDataReader
        Try
            dbreader2 = dbcmd2.ExecuteReader()
        Catch
            Form1.Msg_temp(5, "Error", "", 2)
            Return
        End Try
        While (dbreader2.Read())
            idfam = dbreader2("id")
            ' Language setting: 1 is Spanish, 2 French and 3 English, and any other value falls
            ' back to Spanish. The same mapping is used throughout.
            Select Case (My.Settings.idioma)
                Case "1"
                    des = " FAMILIA : " & dbreader2("descripcion")
                Case "2"
                    des = " FAMILLE : " & dbreader2("descripcion")
                Case "3"
                    des = " FAMILY : " & dbreader2("descripcion")
                Case Else
                    des = " FAMILIA : " & dbreader2("descripcion")
            End Select


            Dim lvitem As ListViewItem
            lvitem = New ListViewItem(idfam)
            lvitem.SubItems.Add(des)

            art_vend.listview1.Items.Add(lvitem)

            If Not Form1.dbCon3 Is Nothing Then
                Form1.dbCon3.Close()
            End If

            Form1.dbCon3.Open()

            Dim dbcmd3 As MySqlCommand
            dbcmd3 = New MySqlCommand
            dbcmd3.Connection = Form1.dbCon3
            ' An article matches if any of its ten family columns equals the family id. An article
            ' linked to families 4 and 9 is therefore listed, and its sales counted, under both.
            dbcmd3.CommandText = "SELECT id FROM ARTICULOS where (familia = @fam) or (familia2 = @fam) or (familia3 = @fam) or (familia4 = @fam) or (familia5 = @fam) or (familia6 = @fam) or (familia7 = @fam) or (familia8 = @fam) or (familia9 = @fam) or (familia10 = @fam)"
            dbcmd3.Parameters.AddWithValue("@fam", idfam)
            Dim dbreader3 As IDataReader
            Try
                dbreader3 = dbcmd3.ExecuteReader()

            Catch ex As Exception
                Form1.Msg_temp(5, "Error ", ex.ToString, 2)
                Return
            End Try

            While (dbreader3.Read())
                ' The string literals convert to 0, so the per-article totals restart for each
                ' article.
                carttotal = "0"
                importetotal = "0"
                idart = dbreader3("id")


                If Not Form1.dbCon Is Nothing Then
                    Form1.dbCon.Close()
                End If

                ' If opening fails, Form1.Conexion is called instead.
                Try
                    Form1.dbCon.Open()
                Catch
                    Form1.Conexion()
                End Try


                Dim dbcmd As MySqlCommand
                dbcmd = New MySqlCommand
                dbcmd.Connection = Form1.dbCon
                ' BETWEEN includes both end dates, and the dates are passed as the text shown in
                ' the listing form.
                dbcmd.CommandText = "SELECT * FROM L_TICKETS where (fecha between @fecha1 And @fecha2) and (cod_art = @art)"
                dbcmd.Parameters.AddWithValue("@fecha1", art_vend.fechalistados1.Text)
                dbcmd.Parameters.AddWithValue("@fecha2", art_vend.fechalistados2.Text)
                dbcmd.Parameters.AddWithValue("@art", idart)

                Dim dbreader As IDataReader
                Try
                    dbreader = dbcmd.ExecuteReader()
                Catch
                    Form1.Msg_temp(5, "Error", "", 2)
                    Return
                End Try

                While (dbreader.Read())
                    ' Val turns a non-numeric num_art into 0. desc keeps the description from the
                    ' last line read, and that description becomes the article's label.
                    cantlinea = Val((dbreader("num_art")))
                    importelin = dbreader("precio_CIVA")
                    desc = dbreader("desc_Art")

                    ' precio_CIVA is summed as stored, not multiplied by num_art. Two lines with
                    ' num_art 2 and 3 and precio_CIVA 4 and 6 give quantity 5 and amount 10.
                    carttotal = carttotal + cantlinea
                    importetotal = importetotal + importelin

                End While
                dbreader.Close()
                dbreader = Nothing

                Form1.dbCon.Close()


                ' carttotal starts at 0 for each article, so an article with no ticket lines
                ' in the date range is left out of the listing.
                If carttotal > 0 Then

                    lvitem = New ListViewItem(idart)
                    lvitem.SubItems.Add(desc)
                    lvitem.SubItems.Add(carttotal)

                    lvitem.SubItems.Add(importetotal)
                    art_vend.listview1.Items.Add(lvitem)
                    ' Only articles that appear in the list feed the family totals.
                    tcart = tcart + carttotal
                    timp = timp + importetotal
                Else

                End If

                ' These are cleared so that no value carries over into the next article's row.
                idart = ""
                cantlinea = 0
                importelin = 0
                desc = ""
            End While
            dbreader3.Close()
            dbreader3 = Nothing

            Form1.dbCon3.Close()

            ' The total row is written even when no article of the family sold, and then it shows
            ' 0 and 0.
            Dim lvitemf As ListViewItem
            lvitemf = New ListViewItem("--")
            Select Case (My.Settings.idioma)
                Case "1"
                    lvitemf.SubItems.Add("TOTAL FAMILIA")
                Case "2"
                    lvitemf.SubItems.Add("FAMILLE TOTAL")
                Case "3"
                    lvitemf.SubItems.Add("TOTAL FAMILY")
                Case Else
                    lvitemf.SubItems.Add("TOTAL FAMILIA")
            End Select

            lvitemf.SubItems.Add(tcart)
            lvitemf.SubItems.Add(timp)
            art_vend.listview1.Items.Add(lvitemf)
            tcart = 0
            timp = 0
            Dim lvitem2 As ListViewItem
            lvitem2 = New ListViewItem("--")
            lvitem2.SubItems.Add("------------------------------")
            lvitem2.SubItems.Add("-----")
            lvitem2.SubItems.Add("-----")
            art_vend.listview1.Items.Add(lvitem2)

        End While
        dbreader2.Close()
        dbreader2 = Nothing
        Form1.dbCon2.Close()

    End Sub

    ''' <summary>
    ''' Prepares the sales screen: it hides the family id labels, loads article data and the clock,
    ''' puts the logo on the family buttons, refreshes the families, identifies the vendor and
    ''' starts the sale with no customer.
    ''' </summary>
    Private Sub TPV_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        idfam1.Visible = False
        idfam2.Visible = False
        idfam3.Visible = False
        idfam4.Visible = False
        idfam5.Visible = False
        idfam6.Visible = False
        idfam7.Visible = False
        idfam8.Visible = False
        idfam9.Visible = False

        Form1.llenaringTPVdatart()
        ToolStripStatusLabel1.Text = Now
        ' Each Load replaces PictureBox1's image, and each button receives the image that is
        ' current at that moment.
        PictureBox1.Load(AppPath & "\" & "logomini.jpg")
        fam1.Image = PictureBox1.Image
        PictureBox1.Load(AppPath & "\" & "logomini.jpg")
        fam2.Image = PictureBox1.Image

        PictureBox1.Load(AppPath & "\" & "logomini.jpg")
        fam3.Image = PictureBox1.Image

        PictureBox1.Load(AppPath & "\" & "logomini.jpg")
        fam4.Image = PictureBox1.Image

        PictureBox1.Load(AppPath & "\" & "logomini.jpg")
        fam5.Image = PictureBox1.Image
        PictureBox1.Load(AppPath & "\" & "logomini.jpg")
        fam6.Image = PictureBox1.Image
        PictureBox1.Load(AppPath & "\" & "logomini.jpg")
        fam7.Image = PictureBox1.Image
        reset_FAMILIAS()
        actualizar_FAMILIAS()


        ' Unless ide_cama is 1, the vendor must identify through the entrdat entry form. With 1,
        ' the user already logged in on Form1 becomes the vendor.
        If ide_cama.Text <> "1" Then
            Select Case (My.Settings.idioma)
                Case "1"
                    entrdat.Label1.Text = "IDENTIFICACION DE VENDEDOR - Pase la Tarjeta o teclee su numero"
                Case "2"
                    entrdat.Label1.Text = "Vendor ID - glisser la carte ou clé de votre numéro"
                Case "3"
                    entrdat.Label1.Text = "Vendor ID - swipe the card or key in your number"
                Case Else
                    entrdat.Label1.Text = "IDENTIFICACION DE VENDEDOR - Pase la Tarjeta o teclee su numero"
            End Select
            entrdat.entdatos(nt, Me, 1)
        Else
            codcam.Text = Form1.ID_Usuario
            Select Case (My.Settings.idioma)
                Case "1"
                    Nvend.Text = Form1.N_usuario
                    N_usuario = Form1.N_usuario
                Case "2"
                    Nvend.Text = Form1.N_usuario
                    N_usuario = Form1.N_usuario
                Case Else
                    Nvend.Text = Form1.N_usuario
                    N_usuario = Form1.N_usuario
            End Select

        End If

        ' The sale starts with no customer: code 0 and the localized word for none.
        img_cliente.Image = Nothing


        Select Case (My.Settings.idioma)
            Case "1"
                Ncliente.Text = "Ninguno"
                ncli.Text = "Ninguno"
            Case "2"
                Ncliente.Text = "Aucun"
                ncli.Text = "Aucun"
            Case "3"
                Ncliente.Text = "None"
                ncli.Text = "None"
            Case Else
                Ncliente.Text = "Ninguno"
                ncli.Text = "Ninguno"
        End Select
        codcli.Text = "0"
        APEL_CLI.Text = ""
        DIRECC_CLI.Text = ""
        dni_cli.Text = ""
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ToolStripStatusLabel1.Text = Now
        Dim da_new As Date = Now
        Dim date_new As String = Format(da_new, "yyyy-MM-dd")
        ' DayOfWeek gives 0 for Sunday through 6 for Saturday. Sunday is remapped to 7, so Monday
        ' is 1 and Sunday is 7, the same numbering cargar_tarifa_dia_hora uses.
        Dim day_new As String = da_new.DayOfWeek
        Dim hor_new As String = da_new.Hour
        If day_new = "0" Then day_new = "7"

        ' The exception lookup is repeated only when the date changes, so excepcion stays fixed
        ' for the rest of that day.
        If date_new <> Me.fecha.Text Then
            fecha.Text = date_new
            If Form1.ex_excep(fecha.Text, Form1.ntpv.Text) > 0 Then
                excepcion = True
            Else
                excepcion = False
            End If

        Else

        End If
        ' d_semana and h_dia hold the last day and hour loaded, and a tariff is read only when
        ' either one changes. Example: after a load at Sunday 13:59, a tick at 14:05 gives day 7
        ' and hour 14. The hour differs, so the tariff reloads once, and later ticks in that hour
        ' skip the query.
        If Form1.ntpv.Text <> "---" Then
            If excepcion = True Then
                If day_new <> d_semana.Text Or hor_new <> h_dia.Text Then
                    ' The exception lookup receives the date text, not the weekday.
                    cargar_tarifa_excepcion(Form1.ntpv.Text, fecha.Text, hor_new)
                Else

                End If
            Else
                If day_new <> d_semana.Text Or hor_new <> h_dia.Text Then
                    cargar_tarifa_dia_hora(Form1.ntpv.Text, day_new, hor_new)
                Else

                End If
            End If

            d_semana.Text = day_new
            h_dia.Text = hor_new
        End If

    End Sub

    ''' <summary>
    ''' Loads the discount, tariff number and family for a weekday and hour from the table
    ''' T_TARIFAS_ followed by the TPV value, for example T_TARIFAS_3 for terminal 3. The table name
    ''' is concatenated because identifiers cannot be parameters, while day and hour are passed as
    ''' parameters. Every matching row is read, so the last one wins. With no match, the three
    ''' fields keep their previous values.
    ''' </summary>
    Private Sub cargar_tarifa_dia_hora(ByVal TPV As String, ByVal dia As String, ByVal hora As String)

        Dim tabla_tarifa As String
        tabla_tarifa = "T_TARIFAS_" & TPV
        If dia = "0" Then dia = "7"
        If Not Form1.dbCon3 Is Nothing Then
            Form1.dbCon3.Close()
        End If
        Try
            Form1.dbCon3.Open()
        Catch
            Form1.Conexion()
        End Try

        Dim dbcmd3 As MySqlCommand
        Dim dbreader3 As IDataReader
        Dim rs As Boolean

        Try

        Catch ex As MySqlException
            MsgBox(ex.Message().ToString())
            Form1.insertar_notificacion(" Error " & ex.Message().ToString())
            Form1.gestion_de_error(ex.Message().ToString())

            rs = False

        End Try


        dbcmd3 = New MySqlCommand

        dbcmd3.Connection = Form1.dbCon3

        dbcmd3.CommandText = "SELECT * FROM " & tabla_tarifa & " where dia_semana = @dia and tramo_horario = @hora;"
        dbcmd3.Parameters.AddWithValue("@dia", dia)
        dbcmd3.Parameters.AddWithValue("@hora", hora)
        dbcmd3.CommandType = CommandType.Text


        dbreader3 = dbcmd3.ExecuteReader()
        Try
            ' A read error ends the loop silently, and any fields already set keep their values.
            Do While dbreader3.Read()

                Try
                    ' A dto value that cannot be read or converted leaves the discount at 0.
                    dto.Text = dbreader3("dto")
                Catch
                    dto.Text = "0"
                End Try

                ntarifa.Text = dbreader3("tarifa")
                nfamilia.Text = dbreader3("familia")

            Loop
        Catch

        End Try
        dbreader3.Close()
        dbreader3 = Nothing

        Form1.dbCon3.Close()

    End Sub

    ''' <summary>
    ''' Works like cargar_tarifa_dia_hora but queries EXCEPCIONES, filtered by date, terminal and
    ''' hour, using dbCon, and it uses only the first matching row. The dia parameter receives the
    ''' yyyy-MM-dd date from the timer.
    ''' </summary>
    Private Sub cargar_tarifa_excepcion(ByVal TPV As String, ByVal dia As String, ByVal hora As String)

        Dim tabla_tarifa As String

        tabla_tarifa = "EXCEPCIONES"


        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open()
        Catch
            Form1.Conexion()
        End Try

        Dim dbcmd3 As MySqlCommand
        Dim dbreader3 As IDataReader
        Dim rs As Boolean

        Try

        Catch ex As MySqlException
            MsgBox(ex.Message().ToString())
            Form1.insertar_notificacion(" Error " & ex.Message().ToString())
            Form1.gestion_de_error(ex.Message().ToString())

            rs = False

        End Try


        dbcmd3 = New MySqlCommand


        dbcmd3.Connection = Form1.dbCon

        dbcmd3.CommandText = "SELECT * FROM " & tabla_tarifa & " where fecha = @fecha and TPV = @tpv and tramo_horario = @hora;"
        dbcmd3.Parameters.AddWithValue("@fecha", dia)
        dbcmd3.Parameters.AddWithValue("@tpv", TPV)
        dbcmd3.Parameters.AddWithValue("@hora", hora)
        dbcmd3.CommandType = CommandType.Text


        dbreader3 = dbcmd3.ExecuteReader()

        If dbreader3.Read() Then
            Try
                dto.Text = dbreader3("dto")
            Catch
                dto.Text = "0"
            End Try
            ntarifa.Text = dbreader3("tarifa")
            nfamilia.Text = dbreader3("familia")
        End If

        dbreader3.Close()
        dbreader3 = Nothing

        Form1.dbCon.Close()

    End Sub

    Private Sub TextBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBox1.KeyPress
        ' Each key press has its character replaced by the conversion of an empty string, so the
        ' typed character itself is not entered.
        e.KeyChar = ""
    End Sub

    Private Sub TextBox1_SystemColorsChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.SystemColorsChanged

    End Sub

    Private Sub TextBox1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBox1.TextChanged

    End Sub

    ''' <summary>
    ''' Handles the first family button, which either sells the family as a unit-priced line or
    ''' opens its subfamilies or articles.
    ''' </summary>
    Private Sub fam1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles fam1.Click
        ' Any exception, for example from non-numeric Cantidad or imp_pu1 text, is swallowed, and
        ' the steps that already ran stay done.
        Try
            grupo.Text = grupo_f1.Text
            ' When t_pu1 is 1, the family is sold as one item priced at imp_pu1, on a line coded
            ' fcu plus the family id.
            If t_pu1.Text = "1" Then
                Pu.Visible = True
                ' A lone minus becomes -1, which gives a negative quantity and amount. A blank or
                ' 0 quantity means one unit.
                If Cantidad.Text = "-" Then
                    Cantidad.Text = "-1"
                End If
                If Cantidad.Text = "" Or Cantidad.Text = "0" Then
                    ' Adding 0 turns imp_pu1's text into a number before multiplying. With
                    ' Cantidad 3 and imp_pu1 2, the line amount is 6.
                    añadir_linea("fcu" & idfam1.Text, fam1.Text, "1", "1" * (imp_pu1.Text + 0), grupo.Text, iv_f1.Text, "0", "0", ("1" * (imp_pu1.Text + 0)), "0", "0", "0", "0", "0")
                Else
                    añadir_linea("fcu" & idfam1.Text, fam1.Text, Cantidad.Text, Cantidad.Text * (imp_pu1.Text + 0), grupo.Text, iv_f1.Text, "0", "0", (Cantidad.Text * (imp_pu1.Text + 0)), "0", "0", "0", "0", "0")
                End If
            Else
                Pu.Visible = False

            End If

            ' Article paging restarts at page 1, so the previous button is disabled and the next
            ' button enabled.
            Npagart.Text = "1"
            If Npagart.Text = "1" Then
                antart.Enabled = False
            End If
            sigart.Enabled = True
            ' With usf1 set to 1, articles are cleared and the family's first subfamily page is
            ' shown. Otherwise subfamilies are cleared and the family's articles are shown.
            If usf1.Text = "1" Then
                reset_ARTICULOS()
                id_fam_ss.Text = idfam1.Text
                actualizar_SUBFAMILIAS(idfam1.Text, Npagart.Text)

            Else
                reset_SUBFAMILIAS()

                actualizar_ARTICULOS(idfam1.Text, False)

            End If
        Catch

        End Try
    End Sub

End Class
