' Prints a personalised A5 invoice as a single page, as a PrintPage handler that draws header
' fields, item lines grouped by product group, a subtotal per group, discount and tax lines, the
' invoice total and a small footer. Header text placement and fonts come from My.Settings, invoice
' figures from the alta_FACTURAS_A_CLIENTES_TPV form, and shop data from controls on TPV and
' Form1. Item rows come from MySQL over two connections: Form1.dbCon streams the GRUPO rows while
' Form1.dbCon2 is reopened for each group to read that group's lines. My.Settings.idioma picks the
' label language: "1" and any unrecognised value give Spanish labels, "2" French and "3" English.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing

Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Lays out the whole invoice in one call and ends by setting HasMorePages to False, so
    ''' anything placed below the printable area is cut off rather than moved to a second page.
    ''' Header fields use absolute coordinates taken from settings. The item list, totals and footer
    ''' use fixed x values and a running vertical position that only moves downward.
    ''' </summary>
    Private Sub prt_PrintFactura_A5_per_nuevo(sender As Object, e As PrintPageEventArgs)
        Dim v1 As Single = e.MarginBounds.Top
        Dim left As Single = e.MarginBounds.Left
        Dim interlineado As Single
        ' The 8 pt Arial font is used for every item row, column heading, subtotal and tax line.
        ' fuente_individual below points to this same Font object, so it is disposed once, through
        ' fuente_albaran, at the end of the handler.
        Dim fuente_albaran As New Font("Arial", 8, FontStyle.Regular)
        Dim fuente_firma As New Font("Arial", 5, FontStyle.Regular)
        Dim fuente_individual As Font = fuente_albaran
        ' Inside this With block, every member written with a leading dot (.serie_f, .N_CLI,
        ' .total, .base_i and so on) is read from alta_FACTURAS_A_CLIENTES_TPV. Bare names such as
        ' ncli, dto, ndto and Ntpv are controls on this TPV form.
        With alta_FACTURAS_A_CLIENTES_TPV
            ' The printed invoice number joins the series and the number with a slash. For
            ' example, series "A" and number "125" give "A/125", which is appended to the
            ' localized label further down.
            Dim n_fact As String = .serie_f.Text + "/" + .n_fact.Text
            ' Any header font size that is empty or zero is replaced by 10 before the fonts are
            ' built, because the Font constructor rejects a size of zero. The replacement is
            ' assigned to My.Settings itself, so later prints in the same run also see 10.
            If (My.Settings.tama_fuen_empre = "" OrElse My.Settings.tama_fuen_empre = 0) Then My.Settings.tama_fuen_empre = 10
            If (My.Settings.tama_fuen_cif_empre = "" OrElse My.Settings.tama_fuen_cif_empre = 0) Then My.Settings.tama_fuen_cif_empre = 10
            If (My.Settings.tama_fuen_telefono_empre = "" OrElse My.Settings.tama_fuen_telefono_empre = 0) Then My.Settings.tama_fuen_telefono_empre = 10
            If (My.Settings.tama_fuen_direcc_empre = "" OrElse My.Settings.tama_fuen_direcc_empre = 0) Then My.Settings.tama_fuen_direcc_empre = 10
            If (My.Settings.tama_fuen_nom_cli = "" OrElse My.Settings.tama_fuen_nom_cli = 0) Then My.Settings.tama_fuen_nom_cli = 10
            If (My.Settings.tama_fuen_cif_clie = "" OrElse My.Settings.tama_fuen_cif_clie = 0) Then My.Settings.tama_fuen_cif_clie = 10
            If (My.Settings.tama_fuen_telefono_cli = "" OrElse My.Settings.tama_fuen_telefono_cli = 0) Then My.Settings.tama_fuen_telefono_cli = 10
            If (My.Settings.tama_fuen_direcc_cli = "" OrElse My.Settings.tama_fuen_direcc_cli = 0) Then My.Settings.tama_fuen_direcc_cli = 10
            If (My.Settings.tama_fuen_fecha_hora = "" OrElse My.Settings.tama_fuen_fecha_hora = 0) Then My.Settings.tama_fuen_fecha_hora = 10
            If (My.Settings.tama_fuen_n_fact = "" OrElse My.Settings.tama_fuen_n_fact = 0) Then My.Settings.tama_fuen_n_fact = 10
            If (My.Settings.tama_fuen_loc = "" OrElse My.Settings.tama_fuen_loc = 0) Then My.Settings.tama_fuen_loc = 10
            If (My.Settings.tama_fuen_mesa = "" OrElse My.Settings.tama_fuen_mesa = 0) Then My.Settings.tama_fuen_mesa = 10
            If (My.Settings.tama_fuen_n_comen = "" OrElse My.Settings.tama_fuen_n_comen = 0) Then My.Settings.tama_fuen_n_comen = 10
            ' Each header element gets its own family (t_fuen_*) and size (tama_fuen_*) from
            ' settings, in the regular style. All thirteen of these fonts are disposed at the end
            ' of the handler.
            Dim fuente_empresa As New System.Drawing.Font(My.Settings.t_fuen_empre, My.Settings.tama_fuen_empre)
            Dim fuente_cif_empresa As New System.Drawing.Font(My.Settings.t_fuen_cif_empre, My.Settings.tama_fuen_cif_empre)
            Dim fuente_telefono_empresa As New System.Drawing.Font(My.Settings.t_fuen_telefono_empre, My.Settings.tama_fuen_telefono_empre)
            Dim fuente_direcc_empresa As New System.Drawing.Font(My.Settings.t_fuen_direcc_empre, My.Settings.tama_fuen_direcc_empre)
            Dim fuente_nom_cli As New System.Drawing.Font(My.Settings.t_fuen_nom_cli, My.Settings.tama_fuen_nom_cli)
            Dim fuente_cif_clie As New System.Drawing.Font(My.Settings.t_fuen_cif_clie, My.Settings.tama_fuen_cif_clie)
            Dim fuente_telefono_cli As New System.Drawing.Font(My.Settings.t_fuen_telefono_cli, My.Settings.tama_fuen_telefono_cli)
            Dim fuente_direcc_cli As New System.Drawing.Font(My.Settings.t_fuen_direcc_cli, My.Settings.tama_fuen_direcc_cli)
            Dim fuente_fecha_hora As New System.Drawing.Font(My.Settings.t_fuen_fecha_hora, My.Settings.tama_fuen_fecha_hora)
            Dim fuente_n_fact As New System.Drawing.Font(My.Settings.t_fuen_n_fact, My.Settings.tama_fuen_n_fact)
            Dim fuente_loc As New System.Drawing.Font(My.Settings.t_fuen_loc, My.Settings.tama_fuen_loc)
            Dim fuente_mesa As New System.Drawing.Font(My.Settings.t_fuen_mesa, My.Settings.tama_fuen_mesa)
            Dim fuente_n_comen As New System.Drawing.Font(My.Settings.t_fuen_n_comen, My.Settings.tama_fuen_n_comen)
            If My.Settings.visi_empre = True Then
                e.Graphics.DrawString(nempresa.Text, fuente_empresa, Brushes.Black, My.Settings.empre_x, My.Settings.empre_y)
                v1 += fuente_empresa.GetHeight(e.Graphics)
                v1 += interlineado
            End If
            If My.Settings.visi_cif_empre = True Then
                e.Graphics.DrawString(nif.Text, fuente_cif_empresa, Brushes.Black, My.Settings.cif_empre_x, My.Settings.cif_empre_y)
                v1 += fuente_cif_empresa.GetHeight(e.Graphics)
                v1 += interlineado
            End If
            If My.Settings.visi_telefono_empre = True Then
                e.Graphics.DrawString(telefono.Text, fuente_telefono_empresa, Brushes.Black, My.Settings.telefono_empre_x, My.Settings.telefono_empre_y)
                v1 += fuente_telefono_empresa.GetHeight(e.Graphics)
                v1 += interlineado
            End If
            If My.Settings.visi_direcc_empre = True Then
                e.Graphics.DrawString(direccion.Text, fuente_direcc_empresa, Brushes.Black, My.Settings.direcc_empre_x, My.Settings.direcc_empre_y)
                v1 += fuente_direcc_empresa.GetHeight(e.Graphics)
                v1 += interlineado
            End If
            ' The client block is skipped when ncli shows the "no client" word for the chosen
            ' language ("Ninguno", "Aucun" or "None"). The word checked must match the language,
            ' so a Spanish placeholder under English settings would still print the client fields.
            ' Apart from that word, the four branches draw the same fields.
            Select Case My.Settings.idioma
                Case "1"
                    If ncli.Text = "Ninguno" Then
                    Else
                        If My.Settings.visi_nom_cli = True Then
                            ' The name and surname are joined by one space, so a client with no
                            ' surname prints a name followed by a trailing space.
                            e.Graphics.DrawString(.N_CLI.Text + " " + .APE_CLI.Text, fuente_nom_cli, Brushes.Black, My.Settings.nombre_cli_x, My.Settings.Nombre_cli_y)
                            v1 += fuente_nom_cli.GetHeight(e.Graphics)
                            v1 += interlineado
                        End If
                        If My.Settings.visi_cif_clie = True Then
                            ' The client's tax ID comes from DNI_CLI. Like the other client
                            ' fields, it is placed at its own cif_clie_x/cif_clie_y position, not
                            ' below the name.
                            e.Graphics.DrawString(.DNI_CLI.Text, fuente_cif_clie, Brushes.Black, My.Settings.cif_clie_x, My.Settings.cif_clie_y)
                            v1 += fuente_cif_clie.GetHeight(e.Graphics)
                            v1 += interlineado
                        End If
                        If My.Settings.visi_telefono_cli = True Then
                            e.Graphics.DrawString(.tel_cli.Text, fuente_telefono_cli, Brushes.Black, My.Settings.telefono_cli_x, My.Settings.telefono_cli_y)
                            v1 += fuente_telefono_cli.GetHeight(e.Graphics)
                            v1 += interlineado
                        End If
                        If My.Settings.visi_direcc_cli = True Then
                            e.Graphics.DrawString(.DIRECC_CLI.Text, fuente_direcc_cli, Brushes.Black, My.Settings.direcc_cli_x, My.Settings.direcc_cli_y)
                            v1 += fuente_direcc_cli.GetHeight(e.Graphics)
                            v1 += interlineado
                        End If
                    End If
                Case "2"
                    If ncli.Text = "Aucun" Then
                    Else
                        If My.Settings.visi_nom_cli = True Then
                            e.Graphics.DrawString(.N_CLI.Text + " " + .APE_CLI.Text, fuente_nom_cli, Brushes.Black, My.Settings.nombre_cli_x, My.Settings.Nombre_cli_y)
                            v1 += fuente_nom_cli.GetHeight(e.Graphics)
                            v1 += interlineado
                        End If
                        If My.Settings.visi_cif_clie = True Then
                            e.Graphics.DrawString(.DNI_CLI.Text, fuente_cif_clie, Brushes.Black, My.Settings.cif_clie_x, My.Settings.cif_clie_y)
                            v1 += fuente_cif_clie.GetHeight(e.Graphics)
                            v1 += interlineado
                        End If
                        If My.Settings.visi_telefono_cli = True Then
                            e.Graphics.DrawString(.tel_cli.Text, fuente_telefono_cli, Brushes.Black, My.Settings.telefono_cli_x, My.Settings.telefono_cli_y)
                            v1 += fuente_telefono_cli.GetHeight(e.Graphics)
                            v1 += interlineado
                        End If
                        If My.Settings.visi_direcc_cli = True Then
                            e.Graphics.DrawString(.DIRECC_CLI.Text, fuente_direcc_cli, Brushes.Black, My.Settings.direcc_cli_x, My.Settings.direcc_cli_y)
                            v1 += fuente_direcc_cli.GetHeight(e.Graphics)
                            v1 += interlineado
                        End If
                    End If
                Case "3"
                    If ncli.Text = "None" Then
                    Else
                        If My.Settings.visi_nom_cli = True Then
                            e.Graphics.DrawString(.N_CLI.Text + " " + .APE_CLI.Text, fuente_nom_cli, Brushes.Black, My.Settings.nombre_cli_x, My.Settings.Nombre_cli_y)
                            v1 += fuente_nom_cli.GetHeight(e.Graphics)
                            v1 += interlineado
                        End If
                        If My.Settings.visi_cif_clie = True Then
                            e.Graphics.DrawString(.DNI_CLI.Text, fuente_cif_clie, Brushes.Black, My.Settings.cif_clie_x, My.Settings.cif_clie_y)
                            v1 += fuente_cif_clie.GetHeight(e.Graphics)
                            v1 += interlineado
                        End If
                        If My.Settings.visi_telefono_cli = True Then
                            e.Graphics.DrawString(.tel_cli.Text, fuente_telefono_cli, Brushes.Black, My.Settings.telefono_cli_x, My.Settings.telefono_cli_y)
                            v1 += fuente_telefono_cli.GetHeight(e.Graphics)
                            v1 += interlineado
                        End If
                        If My.Settings.visi_direcc_cli = True Then
                            e.Graphics.DrawString(.DIRECC_CLI.Text, fuente_direcc_cli, Brushes.Black, My.Settings.direcc_cli_x, My.Settings.direcc_cli_y)
                            v1 += fuente_direcc_cli.GetHeight(e.Graphics)
                            v1 += interlineado
                        End If
                    End If
                Case Else
                    If ncli.Text = "Ninguno" Then
                    Else
                        If My.Settings.visi_nom_cli = True Then
                            e.Graphics.DrawString(.N_CLI.Text + " " + .APE_CLI.Text, fuente_nom_cli, Brushes.Black, My.Settings.nombre_cli_x, My.Settings.Nombre_cli_y)
                            v1 += fuente_nom_cli.GetHeight(e.Graphics)
                            v1 += interlineado
                        End If
                        If My.Settings.visi_cif_clie = True Then
                            e.Graphics.DrawString(.DNI_CLI.Text, fuente_cif_clie, Brushes.Black, My.Settings.cif_clie_x, My.Settings.cif_clie_y)
                            v1 += fuente_cif_clie.GetHeight(e.Graphics)
                            v1 += interlineado
                        End If
                        If My.Settings.visi_telefono_cli = True Then
                            e.Graphics.DrawString(.tel_cli.Text, fuente_telefono_cli, Brushes.Black, My.Settings.telefono_cli_x, My.Settings.telefono_cli_y)
                            v1 += fuente_telefono_cli.GetHeight(e.Graphics)
                            v1 += interlineado
                        End If
                        If My.Settings.visi_direcc_cli = True Then
                            e.Graphics.DrawString(.DIRECC_CLI.Text, fuente_direcc_cli, Brushes.Black, My.Settings.direcc_cli_x, My.Settings.direcc_cli_y)
                            v1 += fuente_direcc_cli.GetHeight(e.Graphics)
                            v1 += interlineado
                        End If
                    End If
            End Select
            If My.Settings.visi_fecha_hora = True Then
                ' Prints the moment of printing as Now.ToString gives it, which is the current
                ' culture's short date plus long time. It is not a date stored with the invoice,
                ' so a reprint shows the reprint time.
                e.Graphics.DrawString(Now.ToString, fuente_fecha_hora, Brushes.Black, My.Settings.fecha_hora_x, My.Settings.fecha_hora_y)
                v1 += fuente_fecha_hora.GetHeight(e.Graphics)
                v1 += interlineado
            End If
            Select Case My.Settings.idioma
                Case "1"
                    If My.Settings.visi_n_fact = True Then
                        e.Graphics.DrawString("Factura Nº:" & n_fact, fuente_n_fact, Brushes.Black, My.Settings.n_fact_x, My.Settings.n_fact_y)
                        v1 += fuente_n_fact.GetHeight(e.Graphics)
                        v1 += interlineado
                    End If
                    If My.Settings.visi_loc = True Then
                        ' The location line joins Form1.Local with this terminal's number from
                        ' Ntpv. For example, local "Centro" and terminal "3" print "Centro - TPV
                        ' Nº 3" in Spanish.
                        e.Graphics.DrawString(Form1.Local.Text + " - TPV Nº " + Ntpv.Text, fuente_loc, Brushes.Black, My.Settings.loc_x, My.Settings.loc_y)
                        v1 += fuente_loc.GetHeight(e.Graphics)
                        v1 += interlineado
                    End If
                    If My.Settings.visi_mesa = True Then
                        ' The table is shown as dining room and table joined by "/". For example,
                        ' comedor "2" and mesa "14" print "Mesa: 2/14".
                        e.Graphics.DrawString("Mesa: " + .comedor.Text + "/" + .mesa.Text, fuente_mesa, Brushes.Black, My.Settings.mesa_x, My.Settings.mesa_y)
                        v1 += fuente_mesa.GetHeight(e.Graphics)
                        v1 += interlineado
                    End If
                    If My.Settings.visi_n_comen = True Then
                        e.Graphics.DrawString("Nº Comensales: " + .n_comen.Text, fuente_n_comen, Brushes.Black, My.Settings.n_comen_x, My.Settings.n_comen_y)
                        v1 += fuente_n_comen.GetHeight(e.Graphics)
                        v1 += interlineado
                    End If
                Case "2"
                    If My.Settings.visi_n_fact = True Then
                        e.Graphics.DrawString("N ° de facture:" & n_fact, fuente_n_fact, Brushes.Black, My.Settings.n_fact_x, My.Settings.n_fact_y)
                        v1 += fuente_n_fact.GetHeight(e.Graphics)
                        v1 += interlineado
                    End If
                    If My.Settings.visi_loc = True Then
                        e.Graphics.DrawString(Form1.Local.Text + " - POS: " + Ntpv.Text, fuente_loc, Brushes.Black, My.Settings.loc_x, My.Settings.loc_y)
                        v1 += fuente_loc.GetHeight(e.Graphics)
                        v1 += interlineado
                    End If
                    If My.Settings.visi_mesa = True Then
                        e.Graphics.DrawString("Table: " + .comedor.Text + "/" + .mesa.Text, fuente_mesa, Brushes.Black, My.Settings.mesa_x, My.Settings.mesa_y)
                        v1 += fuente_mesa.GetHeight(e.Graphics)
                        v1 += interlineado
                    End If
                    If My.Settings.visi_n_comen = True Then
                        e.Graphics.DrawString("Nombre de Diners: " + .n_comen.Text, fuente_n_comen, Brushes.Black, My.Settings.n_comen_x, My.Settings.n_comen_y)
                        v1 += fuente_n_comen.GetHeight(e.Graphics)
                        v1 += interlineado
                    End If
                Case "3"
                    If My.Settings.visi_n_fact = True Then
                        e.Graphics.DrawString("Invoice Number:" & n_fact, fuente_n_fact, Brushes.Black, My.Settings.n_fact_x, My.Settings.n_fact_y)
                        v1 += fuente_n_fact.GetHeight(e.Graphics)
                        v1 += interlineado
                    End If
                    If My.Settings.visi_loc = True Then
                        e.Graphics.DrawString(Form1.Local.Text + "- POS No." + Ntpv.Text, fuente_loc, Brushes.Black, My.Settings.loc_x, My.Settings.loc_y)
                        v1 += fuente_loc.GetHeight(e.Graphics)
                        v1 += interlineado
                    End If
                    If My.Settings.visi_mesa = True Then
                        e.Graphics.DrawString("Table:" + .comedor.Text + "/" + .mesa.Text, fuente_mesa, Brushes.Black, My.Settings.mesa_x, My.Settings.mesa_y)
                        v1 += fuente_mesa.GetHeight(e.Graphics)
                        v1 += interlineado
                    End If
                    If My.Settings.visi_n_comen = True Then
                        e.Graphics.DrawString("No. diners:" + .n_comen.Text, fuente_n_comen, Brushes.Black, My.Settings.n_comen_x, My.Settings.n_comen_y)
                        v1 += fuente_n_comen.GetHeight(e.Graphics)
                        v1 += interlineado
                    End If
                Case Else
                    If My.Settings.visi_n_fact = True Then
                        e.Graphics.DrawString("Factura Nº:" & n_fact, fuente_n_fact, Brushes.Black, My.Settings.n_fact_x, My.Settings.n_fact_y)
                        v1 += fuente_n_fact.GetHeight(e.Graphics)
                        v1 += interlineado
                    End If
                    If My.Settings.visi_loc = True Then
                        e.Graphics.DrawString(Form1.Local.Text + " - TPV Nº " + Ntpv.Text, fuente_loc, Brushes.Black, My.Settings.loc_x, My.Settings.loc_y)
                        v1 += fuente_loc.GetHeight(e.Graphics)
                        v1 += interlineado
                    End If
                    If My.Settings.visi_mesa = True Then
                        e.Graphics.DrawString("Mesa: " + .comedor.Text + "/" + .mesa.Text, fuente_mesa, Brushes.Black, My.Settings.mesa_x, My.Settings.mesa_y)
                        v1 += fuente_mesa.GetHeight(e.Graphics)
                        v1 += interlineado
                    End If
                    If My.Settings.visi_n_comen = True Then
                        e.Graphics.DrawString("Nº Comensales: " + .n_comen.Text, fuente_n_comen, Brushes.Black, My.Settings.n_comen_x, My.Settings.n_comen_y)
                        v1 += fuente_n_comen.GetHeight(e.Graphics)
                        v1 += interlineado
                    End If
            End Select
            'INICIO COLUMNAS
            Dim fuente_descripcion_art As New System.Drawing.Font("Arial", 9, FontStyle.Bold)
            ' fuente_firma_comienzo is the 5 pt font for the company-name line and the closing dot
            ' of the footer.
            Dim fuente_firma_comienzo As New Font("Arial", 5, FontStyle.Regular)
            ' The item list starts at a fixed y of 155, whatever the header settings are. Header
            ' fields placed below that will be overprinted. Trace: the first group title is at
            ' 155, its rule at 175 and its first row at 180.
            Dim v As Integer = 195
            Dim v_fuen As Integer = 155
            Dim pos_unit As Integer

            ' Any open state on dbCon is reset by closing it first. If Open then throws for any
            ' reason, including dbCon being Nothing, Form1.Conexion() is called in its place.
            If Not Form1.dbCon Is Nothing Then Form1.dbCon.Close()
            Try
                Form1.dbCon.Open()
            Catch
                Form1.Conexion()
            End Try
            Try
            Catch myerror As MySql.Data.MySqlClient.MySqlException
                MsgBox(myerror.Message.ToString)
                Form1.insertar_notificacion(" Error " + myerror.Message.ToString)
                Form1.gestion_de_error(myerror.Message.ToString)
                Dim result As Boolean = False
            End Try
            Dim tabla_grupos As String = "GRUPO"
            Dim comGrupos As New MySql.Data.MySqlClient.MySqlCommand
            Dim comArticulo As New MySql.Data.MySqlClient.MySqlCommand
            comGrupos.Connection = Form1.dbCon
            ' Reads every row of GRUPO, in whatever order the server returns them, because the
            ' query has no ORDER BY. Each group gets a title and a subtotal line even when it has
            ' no item rows.
            comGrupos.CommandText = "SELECT * FROM " & tabla_grupos & ";"
            comGrupos.CommandType = CommandType.Text
            ' This reader keeps dbCon busy for the whole group loop. It is only closed after the
            ' loop, so the item rows must be read through the second connection.
            Dim miReaderGrupos As IDataReader = comGrupos.ExecuteReader()
            Dim total As Double = 0
            While miReaderGrupos.Read
                ' For each group, the group description is drawn at x 10, and column headings in
                ' the chosen language are drawn at x 320, 380 and 440. A rule is then drawn 20
                ' units lower, from x 10 to 560.
                Select Case My.Settings.idioma
                    Case "1"
                        v1 += interlineado
                        e.Graphics.DrawString(miReaderGrupos("descripcion"), fuente_individual, Brushes.Black, 10, v_fuen)
                        e.Graphics.DrawString("Cant", fuente_individual, Brushes.Black, 320, v_fuen)
                        e.Graphics.DrawString("Unidad", fuente_individual, Brushes.Black, 380, v_fuen)
                        e.Graphics.DrawString("Importe", fuente_individual, Brushes.Black, 440, v_fuen)
                        v_fuen = v_fuen + 20
                        e.Graphics.DrawLine(Pens.Black, 10, v_fuen, 560, v_fuen)
                    Case "2"
                        v1 += interlineado
                        e.Graphics.DrawString(miReaderGrupos("descripcion"), fuente_individual, Brushes.Black, 10, v_fuen)
                        e.Graphics.DrawString("Quantité", fuente_individual, Brushes.Black, 320, v_fuen)
                        e.Graphics.DrawString("Unité", fuente_individual, Brushes.Black, 380, v_fuen)
                        e.Graphics.DrawString("Montant", fuente_individual, Brushes.Black, 440, v_fuen)
                        v_fuen = v_fuen + 20
                        e.Graphics.DrawLine(Pens.Black, 10, v_fuen, 560, v_fuen)
                    Case "3"
                        v1 += interlineado
                        e.Graphics.DrawString(miReaderGrupos("descripcion"), fuente_individual, Brushes.Black, 10, v_fuen)
                        e.Graphics.DrawString("Qty", fuente_individual, Brushes.Black, 320, v_fuen)
                        e.Graphics.DrawString("Unity", fuente_individual, Brushes.Black, 380, v_fuen)
                        e.Graphics.DrawString("Amount", fuente_individual, Brushes.Black, 440, v_fuen)
                        v_fuen = v_fuen + 20
                        e.Graphics.DrawLine(Pens.Black, 10, v_fuen, 560, v_fuen)
                    Case Else
                        v1 += interlineado
                        e.Graphics.DrawString(miReaderGrupos("descripcion"), fuente_individual, Brushes.Black, 10, v_fuen)
                        e.Graphics.DrawString("Cant", fuente_individual, Brushes.Black, 320, v_fuen)
                        e.Graphics.DrawString("Unidad", fuente_individual, Brushes.Black, 380, v_fuen)
                        e.Graphics.DrawString("Importe", fuente_individual, Brushes.Black, 440, v_fuen)
                        v_fuen = v_fuen + 20
                        e.Graphics.DrawLine(Pens.Black, 10, v_fuen, 560, v_fuen)
                End Select

                ' Item rows start 5 units below the rule under the group title.
                v = v_fuen + 5
                Dim fecha1 As String = Format(Now.Date, "yyyy/MM/dd")
                Dim tabla_lineas_temp As String
                Select Case Form1.conn.Text
                    Case "1"
                        tabla_lineas_temp = "L_TICKETS_APAR"
                    Case "2"
                        tabla_lineas_temp = "L_TICKETS_APAR"
                End Select
                ' The lines for the current sale come from a per-ticket temporary table whose name
                ' joins the terminal, session and ticket numbers. For example, Ntpv "2", Nsesion
                ' "14" and Nticket "7" give temp_linea_2_14_7.
                Dim tabla_lineas As String = "temp_linea_" + Ntpv.Text + "_" + Nsesion.Text + "_" + Nticket.Text
                Dim miComando As New MySql.Data.MySqlClient.MySqlCommand
                Dim miComando2 As New MySql.Data.MySqlClient.MySqlCommand
                ' dbCon2 is closed and reopened for each group because MySQL allows only one open
                ' data reader per connection, and dbCon is still held by the group reader.
                If Not Form1.dbCon2 Is Nothing Then Form1.dbCon2.Close()
                Form1.dbCon2.Open()
                miComando.Connection = Form1.dbCon2
                ' With tipo "N", lines come from the temporary table and use the columns articulo,
                ' cant and importe. With tipo "R", they come from L_TICKETS for the ticket number
                ' in ultitick.id_t, using desc_Art, Num_art and total_importe. Both filter by the
                ' current group's id, which is passed as text.
                Select Case alta_FACTURAS_A_CLIENTES_TPV.tipo.Text
                    Case "N"
                        miComando.CommandText = "SELECT * FROM " & tabla_lineas & " where GRUPO = @grupo;"
                        miComando.Parameters.AddWithValue("@grupo", miReaderGrupos("id").ToString())
                    Case "R"
                        miComando.CommandText = "SELECT ID,Desc_art,num_art,total_importe FROM L_TICKETS where " &
                             "(n_ticket = @n_ticket) and (GRUPO = @grupo);"
                        miComando.Parameters.AddWithValue("@n_ticket", ultitick.id_t.Text)
                        miComando.Parameters.AddWithValue("@grupo", miReaderGrupos("id").ToString())
                End Select
                miComando.CommandType = CommandType.Text
                Dim miReader As IDataReader = miComando.ExecuteReader()
                ' Each item row is drawn at v, and v then moves down 15 units. Nothing checks the
                ' page bottom, so a long list runs down the page and pushes the totals along with
                ' it.
                While miReader.Read
                    Select Case alta_FACTURAS_A_CLIENTES_TPV.tipo.Text
                        Case "N"
                            ' A row with an empty quantity gets a "-> " prefix. The description is
                            ' cut to 30 characters with the prefix included, so such rows keep at
                            ' most 27 characters of the article name.
                            If miReader("CANT") = "" Then
                                e.Graphics.DrawString(Mid("-> " & miReader("articulo"), 1, 30), fuente_individual, Brushes.Black, 10, v)
                            Else
                                e.Graphics.DrawString(Mid(miReader("articulo"), 1, 30), fuente_individual, Brushes.Black, 10, v)
                            End If
                            ' The quantity is drawn at x 340 exactly as stored, with no number
                            ' formatting.
                            e.Graphics.DrawString(miReader("cant"), fuente_individual, Brushes.Black, 340, v)
                            Dim ccampo_8 = 445
                            Dim valor_d1 As String = miReader("importe")
                            ' The group subtotal adds each line amount rounded to two decimals.
                            ' The amount is converted with CDbl, so the stored text must parse in
                            ' the current culture.
                            total = total + Math.Round(CDbl(valor_d1), 2)
                            Dim i As Integer
                            Dim valor_f As String = ""
                            Dim tama_ent As Integer = 0
                            Dim tama_decimal As Integer = 0
                            Dim inicio_imp_dec As Boolean = False
                            Dim valor_f_dec As String = ""
                            ' This scan looks at the amount text one character at a time. From the
                            ' first comma onward, it counts the comma and each non-blank character
                            ' after it, so tama_decimal is 1 plus the number of digits after the
                            ' comma.
                            tama_ent = Len(Int(valor_d1))
                            For i = 1 To tama_ent
                                valor_f = Mid(valor_d1, i, 1)
                                If Not (valor_f = "," Or inicio_imp_dec = True) Then
                                ElseIf Not (valor_f = "" Or valor_f = " ") Then
                                    tama_decimal = tama_decimal + 1
                                    inicio_imp_dec = True
                                    valor_f_dec = valor_f_dec + valor_f
                                Else
                                End If
                            Next
                            ' Padding pads every amount to two decimals with a comma. "7" has a
                            ' count of 0 and becomes "7,00". "7," has a count of 1 and becomes
                            ' "7,00". "7,5" has a count of 2 and becomes "7,50". "7,50" has a
                            ' count of 3 and is left unchanged.
                            If tama_decimal = 2 Then
                                valor_d1 = (valor_d1 + "0")
                            End If
                            If tama_decimal = 1 Then
                                valor_d1 = (valor_d1 + "00")
                            End If
                            If tama_decimal = 0 Then
                                valor_d1 = (valor_d1 + ",00")
                            End If
                            Dim cant_lin As String = miReader("cant")
                            ' Only a non-empty, non-zero quantity gets a unit price, so an empty
                            ' or zero quantity is never divided by.
                            If Not cant_lin = "" AndAlso CDbl(cant_lin) <> 0 Then
                                Dim total_unit As String
                                ' The unit price is the line amount divided by the quantity, both
                                ' converted from text, rounded to 2 decimals. For example, 7,50
                                ' over 3 gives 2,5, which is padded below to 2,50.
                                total_unit = Math.Round(valor_d1 / CDbl(miReader("cant")), 2)
                                Dim ii_dos As Integer
                                Dim valor_f_dos As String = ""
                                Dim tama_ent_dos As Integer = 0
                                Dim tama_decimal_dos As Integer = 0
                                Dim inicio_imp_dec_dos As Boolean = False
                                Dim valor_f_dec_dos As String = ""
                                ' The unit price is a Double converted to text in the current
                                ' culture. It goes through the same comma scan and padding as the
                                ' line amount, so 2,5 prints as 2,50.
                                tama_ent_dos = Len(Int(total_unit))
                                For ii_dos = 1 To tama_ent_dos
                                    valor_f_dos = Mid(total_unit, ii_dos, 1)
                                    If Not (valor_f_dos = "," Or inicio_imp_dec_dos = True) Then
                                    ElseIf Not (valor_f_dos = "" Or valor_f_dos = " ") Then
                                        tama_decimal_dos = tama_decimal_dos + 1
                                        inicio_imp_dec_dos = True
                                        valor_f_dec_dos = valor_f_dec_dos + valor_f_dos
                                    Else
                                    End If
                                Next
                                If tama_decimal_dos = 2 Then
                                    total_unit = (total_unit + "0")
                                End If
                                If tama_decimal_dos = 1 Then
                                    total_unit = (total_unit + "00")
                                End If
                                If tama_decimal_dos = 0 Then
                                    total_unit = (total_unit + ",00")
                                End If
                                ' The unit price is roughly right-aligned by choosing its x from
                                ' its text length. For example, "2,50" (4 characters) is drawn at
                                ' 393 and "12,50" (5 characters) at 387. pos_unit is declared
                                ' outside the loops, so a length outside 4 to 8 reuses the last
                                ' position chosen.
                                Select Case Len(total_unit)
                                    Case 4
                                        pos_unit = 393
                                    Case 5
                                        pos_unit = 387
                                    Case 6
                                        pos_unit = 380
                                    Case 7
                                        pos_unit = 375
                                    Case 8
                                        pos_unit = 370
                                End Select
                                e.Graphics.DrawString(total_unit, fuente_individual, Brushes.Black, pos_unit, v)
                            Else
                            End If
                            ' The line amount is placed the same way, with x taken from its padded
                            ' length. For example, "7,50" goes to 468 and "125,00" to 455. Any
                            ' length outside 4 to 8 keeps the starting value of 445.
                            Select Case Len(valor_d1)
                                Case 4
                                    ccampo_8 = 468
                                Case 5
                                    ccampo_8 = 462
                                Case 6
                                    ccampo_8 = 455
                                Case 7
                                    ccampo_8 = 450
                                Case 8
                                    ccampo_8 = 445
                            End Select
                            e.Graphics.DrawString(valor_d1, fuente_individual, Brushes.Black, ccampo_8, v)
                            v = v + 15
                        ' The "R" branch draws the same row layout from the L_TICKETS columns.
                        ' Here the unit price is computed before the amount is padded, which gives
                        ' the same result, because padding only adds zeros after the comma.
                        Case "R"
                            If miReader("Num_art") = "" Then
                                e.Graphics.DrawString(Mid("-> " & miReader("desc_Art"), 1, 30), fuente_individual, Brushes.Black, 10, v)
                            Else
                                e.Graphics.DrawString(Mid(miReader("desc_Art"), 1, 30), fuente_individual, Brushes.Black, 10, v)
                            End If
                            e.Graphics.DrawString(miReader("Num_art"), fuente_individual, Brushes.Black, 340, v)
                            Dim ccampo_8 = 445
                            Dim valor_d1 As String = miReader("total_importe")
                            total = total + Math.Round(CDbl(valor_d1), 2)
                            Dim i As Integer
                            Dim valor_f As String = ""
                            Dim tama_ent As Integer = 0
                            Dim tama_decimal As Integer = 0
                            Dim inicio_imp_dec As Boolean = False
                            Dim valor_f_dec As String = ""
                            tama_ent = Len(Int(valor_d1))
                            ' The quantity read from num_art follows the same empty-or-zero guard
                            ' as in the "N" branch before it is used as a divisor.
                            Dim cant_lin As String = miReader("num_art")
                            If Not cant_lin = "" AndAlso CDbl(cant_lin) <> 0 Then
                                Dim total_unit As String
                                total_unit = Math.Round(valor_d1 / CDbl(miReader("num_art")), 2)
                                Dim ii_dos As Integer
                                Dim valor_f_dos As String = ""
                                Dim tama_ent_dos As Integer = 0
                                Dim tama_decimal_dos As Integer = 0
                                Dim inicio_imp_dec_dos As Boolean = False
                                Dim valor_f_dec_dos As String = ""
                                tama_ent_dos = Len(Int(total_unit))
                                For ii_dos = 1 To tama_ent_dos
                                    valor_f_dos = Mid(total_unit, ii_dos, 1)
                                    If Not (valor_f_dos = "," Or inicio_imp_dec_dos = True) Then
                                    ElseIf Not (valor_f_dos = "" Or valor_f_dos = " ") Then
                                        tama_decimal_dos = tama_decimal_dos + 1
                                        inicio_imp_dec_dos = True
                                        valor_f_dec_dos = valor_f_dec_dos + valor_f_dos
                                    Else
                                    End If
                                Next
                                If tama_decimal_dos = 2 Then
                                    total_unit = (total_unit + "0")
                                End If
                                If tama_decimal_dos = 1 Then
                                    total_unit = (total_unit + "00")
                                End If
                                If tama_decimal_dos = 0 Then
                                    total_unit = (total_unit + ",00")
                                End If
                                Select Case Len(total_unit)
                                    Case 4
                                        pos_unit = 393
                                    Case 5
                                        pos_unit = 387
                                    Case 6
                                        pos_unit = 380
                                    Case 7
                                        pos_unit = 375
                                    Case 8
                                        pos_unit = 370
                                End Select
                                e.Graphics.DrawString(total_unit, fuente_individual, Brushes.Black, pos_unit, v)
                            Else
                            End If
                            For i = 1 To tama_ent
                                valor_f = Mid(valor_d1, i, 1)
                                If Not (valor_f = "," Or inicio_imp_dec = True) Then
                                ElseIf Not (valor_f = "" Or valor_f = " ") Then
                                    tama_decimal = tama_decimal + 1
                                    inicio_imp_dec = True
                                    valor_f_dec = valor_f_dec + valor_f
                                Else
                                End If
                            Next
                            If tama_decimal = 2 Then
                                valor_d1 = (valor_d1 + "0")
                            End If
                            If tama_decimal = 1 Then
                                valor_d1 = (valor_d1 + "00")
                            End If
                            If tama_decimal = 0 Then
                                valor_d1 = (valor_d1 + ",00")
                            End If
                            Select Case Len(valor_d1)
                                Case 4
                                    ccampo_8 = 468
                                Case 5
                                    ccampo_8 = 462
                                Case 6
                                    ccampo_8 = 455
                                Case 7
                                    ccampo_8 = 450
                                Case 8
                                    ccampo_8 = 445
                            End Select
                            e.Graphics.DrawString(valor_d1, fuente_individual, Brushes.Black, ccampo_8, v)
                            v = v + 15
                    End Select
                End While
                ' Closing the line reader and dbCon2 at the end of each group lets the next group
                ' reopen dbCon2 for its own query.
                miReader.Close()
                miReader = Nothing
                Form1.dbCon2.Close()
                ' The Double subtotal, rounded to two decimals, becomes text in the current culture,
                ' so the comma scan below pads it only where that culture writes ','. With a comma
                ' culture, 12.5 prints as 12,50, and a group with no rows prints as 0,00.
                Dim cadena As String = Math.Round(total, 2)
                Dim i_cad As Integer
                Dim valor_f_cad As String = ""
                Dim tama_ent_cad As Integer = 0
                Dim tama_decimal_cad As Integer = 0
                Dim inicio_imp_dec_cad As Boolean = False
                Dim valor_f_dec_cad As String = ""
                tama_ent_cad = Len(Int(cadena))
                For i_cad = 1 To tama_ent_cad
                    valor_f_cad = Mid(cadena, i_cad, 1)
                    If Not (valor_f_cad = "," Or inicio_imp_dec_cad = True) Then
                    ElseIf Not (valor_f_cad = "" Or valor_f_cad = " ") Then
                        tama_decimal_cad = tama_decimal_cad + 1
                        inicio_imp_dec_cad = True
                        valor_f_dec_cad = valor_f_dec_cad + valor_f_cad
                    Else
                    End If
                Next
                If tama_decimal_cad = 2 Then
                    cadena = (cadena + "0")
                End If
                If tama_decimal_cad = 1 Then
                    cadena = (cadena + "00")
                End If
                If tama_decimal_cad = 0 Then
                    cadena = (cadena + ",00")
                End If
                ' The subtotal line is drawn at x 60, level with the last item row plus 15. It
                ' names the group and appends Form1's currency symbol.
                e.Graphics.DrawString("Sub Total " & miReaderGrupos("descripcion") & " = " & cadena & " " & Form1.simbolo_moneda.Text, fuente_individual, Brushes.Black, 60, v)
                ' The running sum is reset here so each subtotal covers only its own group. The
                ' invoice total printed later is taken from the form, not from these sums.
                total = 0
                ' The next group's title starts 20 units below this subtotal.
                v_fuen = v + 20
            End While
            miReaderGrupos.Close()
            Form1.dbCon.Close()
            'FIN COLUMNAS
            ' The totals start at 635 at the earliest, and below the last subtotal otherwise.
            v = Math.Max(620, v)
            ' The discount and tax lines start 15 units below the point set by the Math.Max above.
            v = v + 15
            ' The "--" shown for no discount is replaced by "0" in the control itself, so the CDbl
            ' comparison below can parse it, and the form then also shows "0".
            If dto.Text = "--" Then
                dto.Text = "0"
            End If
            ' ndto is raised to the line discount only when it is already non-zero. For example,
            ' dto "10" with ndto "5" makes ndto "10", while dto "10" with ndto "0" leaves it at
            ' "0" and prints no discount line.
            If CDbl(dto.Text) > CDbl(ndto.Text) And ndto.Text <> "0" Then
                ndto.Text = dto.Text
            End If
            Select Case My.Settings.idioma
                Case "1"
                    If ndto.Text <> "0" Then
                        e.Graphics.DrawString("Dto: " + ndto.Text + "%", fuente_individual, Brushes.Black, 10, v)
                        v = v + 15
                    Else
                    End If
                    ' The Spanish layout prints up to four tax bands. Each base-and-VAT pair
                    ' appears only when its base is neither empty nor "0", and each line advances
                    ' v by 15.
                    If Not (.base_i.Text = "" Or .base_i.Text = "0") Then
                        e.Graphics.DrawString("Base Imponible: " + .base_i.Text + " " + Form1.simbolo_moneda.Text, fuente_individual, Brushes.Black, 10, v)
                        v = v + 15
                        e.Graphics.DrawString("Iva (" + .iva.Text + " %): " + .imp_iva.Text + " " + Form1.simbolo_moneda.Text, fuente_individual, Brushes.Black, 10, v)
                        v = v + 15
                    End If
                    If Not (.base_i2.Text = "" Or .base_i2.Text = "0") Then
                        e.Graphics.DrawString("Base Imponible: " + .base_i2.Text + " " + Form1.simbolo_moneda.Text, fuente_individual, Brushes.Black, 10, v)
                        v = v + 15
                        e.Graphics.DrawString("Iva (" + .iva2.Text + " %): " + .imp_iva2.Text + " " + Form1.simbolo_moneda.Text, fuente_individual, Brushes.Black, 10, v)
                        v = v + 15
                    End If
                    If Not (.base_i3.Text = "" Or .base_i3.Text = "0") Then
                        e.Graphics.DrawString("Base Imponible: " + .base_i3.Text + " " + Form1.simbolo_moneda.Text, fuente_individual, Brushes.Black, 10, v)
                        v = v + 15
                        e.Graphics.DrawString("Iva (" + .iva3.Text + " %): " + .imp_iva3.Text + " " + Form1.simbolo_moneda.Text, fuente_individual, Brushes.Black, 10, v)
                        v = v + 15
                    End If
                    If Not (.base_i4.Text = "" Or .base_i4.Text = "0") Then
                        e.Graphics.DrawString("Base Imponible: " + .base_i4.Text + " " + Form1.simbolo_moneda.Text, fuente_individual, Brushes.Black, 10, v)
                        v = v + 15
                        e.Graphics.DrawString("Iva (" + .iva4.Text + " %): " + .imp_iva4.Text + " " + Form1.simbolo_moneda.Text, fuente_individual, Brushes.Black, 10, v)
                        v = v + 15
                    End If
                Case "2"
                    If ndto.Text <> "0" Then
                        e.Graphics.DrawString("Rabais: " + ndto.Text + "%", fuente_individual, Brushes.Black, 10, v)
                        v = v + 15
                    Else
                    End If
                    ' The French and English layouts always print only the first band, even when
                    ' its base is empty. They do not advance v after the VAT line, so the total
                    ' lands 15 units below it instead of 30 as in Spanish.
                    e.Graphics.DrawString("Assiette fiscale: " + .base_i.Text + " " + Form1.simbolo_moneda.Text, fuente_individual, Brushes.Black, 10, v)
                    v = v + 15
                    e.Graphics.DrawString("Impôt (" + .iva.Text + " %): " + .imp_iva.Text + " " + Form1.simbolo_moneda.Text, fuente_individual, Brushes.Black, 10, v)
                Case "3"
                    If ndto.Text <> "0" Then
                        e.Graphics.DrawString("Discount:" + ndto.Text + "%", fuente_individual, Brushes.Black, 10, v)
                        v = v + 15
                    Else
                    End If
                    e.Graphics.DrawString("Taxable: " + .base_i.Text + " " + Form1.simbolo_moneda.Text, fuente_individual, Brushes.Black, 10, v)
                    v = v + 15
                    e.Graphics.DrawString("VAT (" + .iva.Text + "%) " + .imp_iva.Text + " " + Form1.simbolo_moneda.Text, fuente_individual, Brushes.Black, 10, v)
                Case Else
                    If ndto.Text <> "0" Then
                        e.Graphics.DrawString("Dto: " + ndto.Text + "%", fuente_individual, Brushes.Black, 10, v)
                        v = v + 15
                    Else
                    End If
                    If Not (.base_i.Text = "" Or .base_i.Text = "0") Then
                        e.Graphics.DrawString("Base Imponible: " + .base_i.Text + " " + Form1.simbolo_moneda.Text, fuente_individual, Brushes.Black, 10, v)
                        v = v + 15
                        e.Graphics.DrawString("Iva (" + .iva.Text + " %): " + .imp_iva.Text + " " + Form1.simbolo_moneda.Text, fuente_individual, Brushes.Black, 10, v)
                        v = v + 15
                    End If
                    If Not (.base_i2.Text = "" Or .base_i2.Text = "0") Then
                        e.Graphics.DrawString("Base Imponible: " + .base_i2.Text + " " + Form1.simbolo_moneda.Text, fuente_individual, Brushes.Black, 10, v)
                        v = v + 15
                        e.Graphics.DrawString("Iva (" + .iva2.Text + " %): " + .imp_iva2.Text + " " + Form1.simbolo_moneda.Text, fuente_individual, Brushes.Black, 10, v)
                        v = v + 15
                    End If
                    If Not (.base_i3.Text = "" Or .base_i3.Text = "0") Then
                        e.Graphics.DrawString("Base Imponible: " + .base_i3.Text + " " + Form1.simbolo_moneda.Text, fuente_individual, Brushes.Black, 10, v)
                        v = v + 15
                        e.Graphics.DrawString("Iva (" + .iva3.Text + " %): " + .imp_iva3.Text + " " + Form1.simbolo_moneda.Text, fuente_individual, Brushes.Black, 10, v)
                        v = v + 15
                    End If
                    If Not (.base_i4.Text = "" Or .base_i4.Text = "0") Then
                        e.Graphics.DrawString("Base Imponible: " + .base_i4.Text + " " + Form1.simbolo_moneda.Text, fuente_individual, Brushes.Black, 10, v)
                        v = v + 15
                        e.Graphics.DrawString("Iva (" + .iva4.Text + " %): " + .imp_iva4.Text + " " + Form1.simbolo_moneda.Text, fuente_individual, Brushes.Black, 10, v)
                        v = v + 15
                    End If
            End Select
            v = v + 15

            ' The invoice total is taken as text from the form. Dots are turned into commas before
            ' the scan, so "12.5" becomes "12,5" and is padded to "12,50", matching the amount
            ' formatting above.
            Dim cadena2 As String = .total.Text
            Dim dos As Integer
            Dim valor_f_tot As String = ""
            Dim tama_ent_tot As Integer = 0
            Dim tama_decimal_tot As Integer = 0
            Dim inicio_imp_dec_tot As Boolean = False
            Dim valor_f_dec_tot As String = ""
            tama_ent_tot = Len(Int(cadena2))
            cadena2 = Replace(cadena2, ".", ",")
            For dos = 1 To tama_ent_tot
                valor_f_tot = Mid(cadena2, dos, 1)
                If Not (valor_f_tot = "," Or inicio_imp_dec_tot = True) Then
                ElseIf Not (valor_f_tot = "" Or valor_f_tot = " ") Then
                    tama_decimal_tot = tama_decimal_tot + 1
                    inicio_imp_dec_tot = True
                    valor_f_dec_tot = valor_f_dec_tot + valor_f_tot
                Else
                End If
            Next
            If tama_decimal_tot = 2 Then
                cadena2 = (cadena2 + "0")
            End If
            If tama_decimal_tot = 1 Then
                cadena2 = (cadena2 + "00")
            End If
            If tama_decimal_tot = 0 Then
                cadena2 = (cadena2 + ",00")
            End If
            ' The total is the only line drawn in the 9 pt bold font, labelled in the chosen
            ' language and followed by the currency symbol.
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("TOTAL IMPORTE: " + cadena2 + " " + Form1.simbolo_moneda.Text, fuente_descripcion_art, Brushes.Black, 10, v)
                Case "2"
                    e.Graphics.DrawString("MONTANT TOTAL: " + cadena2 + " " + Form1.simbolo_moneda.Text, fuente_descripcion_art, Brushes.Black, 10, v)
                Case "3"
                    e.Graphics.DrawString("TOTAL AMOUNT: " + cadena2 + " " + Form1.simbolo_moneda.Text, fuente_descripcion_art, Brushes.Black, 10, v)
                Case Else
                    e.Graphics.DrawString("TOTAL IMPORTE: " + cadena2 + " " + Form1.simbolo_moneda.Text, fuente_descripcion_art, Brushes.Black, 10, v)
            End Select
            v = v + 20
            ' The footer draws the program name with Form1.ver at 5 pt, then the company name from
            ' the EMPRESA form 15 units lower.
            e.Graphics.DrawString("D-TPV " + Form1.ver.Text, fuente_firma, Brushes.Black, 10, v)
            v = v + 15
            e.Graphics.DrawString(EMPRESA.nempresa.Text, fuente_firma_comienzo, Brushes.Black, 10, v)
            v = v + 10
            ' A lone "." is drawn 160 units below the company name, making it the lowest mark on
            ' the page.
            v = v + 150
            e.Graphics.DrawString(".", fuente_firma_comienzo, Brushes.Black, 10, v)
            v = v + 10

            ' Setting HasMorePages to False ends the print job after this page, whatever the
            ' length of the content.
            e.HasMorePages = False
            Form1.dbCon2.Close()
            ' Each font created in this handler is disposed here. fuente_individual is not
            ' disposed separately, because it refers to the same object as fuente_albaran.
            fuente_empresa.Dispose()
            fuente_cif_empresa.Dispose()
            fuente_telefono_empresa.Dispose()
            fuente_direcc_empresa.Dispose()
            fuente_nom_cli.Dispose()
            fuente_cif_clie.Dispose()
            fuente_telefono_cli.Dispose()
            fuente_direcc_cli.Dispose()
            fuente_fecha_hora.Dispose()
            fuente_n_fact.Dispose()
            fuente_loc.Dispose()
            fuente_mesa.Dispose()
            fuente_n_comen.Dispose()
            fuente_descripcion_art.Dispose()
            fuente_firma_comienzo.Dispose()
            fuente_albaran.Dispose()
            fuente_firma.Dispose()
        End With
    End Sub

End Class
