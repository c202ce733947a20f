Imports MySql.Data.MySqlClient

Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Takes every value from forms that are already open: fields written with a leading dot come
    ''' from alta_FACTURAS_A_CLIENTES_TPV, and the rest come from this form, Form1, EMPRESA and
    ''' ultitick. It needs Form1.dbCon and Form1.dbCon2 to be usable, because both are opened here.
    ''' The whole invoice goes on a single page.
    ''' </summary>
    Private Sub prt_PrintFactura_A4_per(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim pos_y_nom_cli As Single


        Dim altura As Single = e.MarginBounds.Top
        Dim izquierda As Single = e.MarginBounds.Left
        Dim fuente As Font
        Dim fuente_2 As Font
        Dim tipo_iva As Integer


        ' These two fixed Arial fonts are separate from the configurable header fonts. The 8-point
        ' font draws group headers, invoice lines, subtotals and footer figures, and the 5-point
        ' font draws the version line.
        fuente = New Font("Arial", 8, FontStyle.Regular)
        fuente_2 = New Font("Arial", 5, FontStyle.Regular)

        With alta_FACTURAS_A_CLIENTES_TPV
            Dim fact As String
            ' The invoice reference is series and number joined by a slash, so series "A" and
            ' number "125" print as "A/125" after the language's invoice label.
            fact = .serie_f.Text + "/" + .n_fact.Text


            ' Each header font size that is empty or zero is set to 10 before the fonts are built,
            ' because System.Drawing.Font rejects a zero size. The value is written back into
            ' My.Settings, so later reads in this session see 10.
            If My.Settings.tama_fuen_empre = "" OrElse My.Settings.tama_fuen_empre = 0 Then
                My.Settings.tama_fuen_empre = 10
            End If
            If My.Settings.tama_fuen_cif_empre = "" OrElse My.Settings.tama_fuen_cif_empre = 0 Then
                My.Settings.tama_fuen_cif_empre = 10
            End If
            If My.Settings.tama_fuen_telefono_empre = "" OrElse My.Settings.tama_fuen_telefono_empre = 0 Then
                My.Settings.tama_fuen_telefono_empre = 10
            End If
            If My.Settings.tama_fuen_direcc_empre = "" OrElse My.Settings.tama_fuen_direcc_empre = 0 Then
                My.Settings.tama_fuen_direcc_empre = 10
            End If
            If My.Settings.tama_fuen_nom_cli = "" OrElse My.Settings.tama_fuen_nom_cli = 0 Then
                My.Settings.tama_fuen_nom_cli = 10
            End If
            If My.Settings.tama_fuen_cif_clie = "" OrElse My.Settings.tama_fuen_cif_clie = 0 Then
                My.Settings.tama_fuen_cif_clie = 10
            End If
            If My.Settings.tama_fuen_telefono_cli = "" OrElse My.Settings.tama_fuen_telefono_cli = 0 Then
                My.Settings.tama_fuen_telefono_cli = 10
            End If
            If My.Settings.tama_fuen_direcc_cli = "" OrElse My.Settings.tama_fuen_direcc_cli = 0 Then
                My.Settings.tama_fuen_direcc_cli = 10
            End If
            If My.Settings.tama_fuen_fecha_hora = "" OrElse My.Settings.tama_fuen_fecha_hora = 0 Then
                My.Settings.tama_fuen_fecha_hora = 10
            End If
            If My.Settings.tama_fuen_n_fact = "" OrElse My.Settings.tama_fuen_n_fact = 0 Then
                My.Settings.tama_fuen_n_fact = 10
            End If

            If My.Settings.tama_fuen_loc = "" OrElse My.Settings.tama_fuen_loc = 0 Then
                My.Settings.tama_fuen_loc = 10
            End If
            If My.Settings.tama_fuen_mesa = "" OrElse My.Settings.tama_fuen_mesa = 0 Then
                My.Settings.tama_fuen_mesa = 10
            End If
            If My.Settings.tama_fuen_n_comen = "" OrElse My.Settings.tama_fuen_n_comen = 0 Then
                My.Settings.tama_fuen_n_comen = 10
            End If

            ' Each header item has its own font, built from a family-name setting and a size
            ' setting. All of these fonts are disposed at the end of the method.
            Dim f_empre As Font = New Font(My.Settings.t_fuen_empre, My.Settings.tama_fuen_empre)
            Dim f_cif_empre As Font = New Font(My.Settings.t_fuen_cif_empre, My.Settings.tama_fuen_cif_empre)
            Dim f_telefono_empre As Font = New Font(My.Settings.t_fuen_telefono_empre, My.Settings.tama_fuen_telefono_empre)
            Dim f_direcc_empre As Font = New Font(My.Settings.t_fuen_direcc_empre, My.Settings.tama_fuen_direcc_empre)
            Dim f_nombre_cli As Font = New Font(My.Settings.t_fuen_nom_cli, My.Settings.tama_fuen_nom_cli)
            Dim f_cif_clie As Font = New Font(My.Settings.t_fuen_cif_clie, My.Settings.tama_fuen_cif_clie)
            Dim f_telefono_cli As Font = New Font(My.Settings.t_fuen_telefono_cli, My.Settings.tama_fuen_telefono_cli)
            Dim f_direcc_cli As Font = New Font(My.Settings.t_fuen_direcc_cli, My.Settings.tama_fuen_direcc_cli)
            Dim f_fecha_hora As Font = New Font(My.Settings.t_fuen_fecha_hora, My.Settings.tama_fuen_fecha_hora)
            Dim f_n_fact As Font = New Font(My.Settings.t_fuen_n_fact, My.Settings.tama_fuen_n_fact)

            Dim f_loc As Font = New Font(My.Settings.t_fuen_loc, My.Settings.tama_fuen_loc)
            Dim f_mesa As Font = New Font(My.Settings.t_fuen_mesa, My.Settings.tama_fuen_mesa)
            Dim f_n_comen As Font = New Font(My.Settings.t_fuen_n_comen, My.Settings.tama_fuen_n_comen)

            If My.Settings.visi_empre = True Then

                ' Every header item follows the same pattern. The stored X is cut to its whole
                ' part with Int and then multiplied by 1.4, while Y is used as stored, so a saved
                ' X of 100,7 is drawn at 140. Positions are absolute page coordinates and do not
                ' depend on the page margins.
                e.Graphics.DrawString(Me.nempresa.Text, f_empre, Brushes.Black, Int(My.Settings.empre_x) * 1.4, My.Settings.empre_y)
                altura = altura + f_empre.GetHeight(e.Graphics)
                altura = altura + pos_y_nom_cli
            End If

            If My.Settings.visi_cif_empre = True Then

                e.Graphics.DrawString(Me.nif.Text, f_cif_empre, Brushes.Black, Int(My.Settings.cif_empre_x) * 1.4, My.Settings.cif_empre_y)
                altura = altura + f_cif_empre.GetHeight(e.Graphics)
                altura = altura + pos_y_nom_cli
            End If
            If My.Settings.visi_telefono_empre = True Then

                e.Graphics.DrawString(Me.telefono.Text, f_telefono_empre, Brushes.Black, Int(My.Settings.telefono_empre_x) * 1.4, My.Settings.telefono_empre_y)
                altura = altura + f_telefono_empre.GetHeight(e.Graphics)
                altura = altura + pos_y_nom_cli
            End If
            If My.Settings.visi_direcc_empre = True Then

                e.Graphics.DrawString(Me.direccion.Text, f_direcc_empre, Brushes.Black, Int(My.Settings.direcc_empre_x) * 1.4, My.Settings.direcc_empre_y)
                altura = altura + f_direcc_empre.GetHeight(e.Graphics)
                altura = altura + pos_y_nom_cli
            End If


            'cliente
            Select Case My.Settings.idioma
                ' Language "1" and Case Else share the same Spanish labels. "2" uses French labels
                ' and "3" uses English labels.
                Case "1"


                    ' The customer block is skipped when the customer field on this form holds the
                    ' language's word for "none". The name, tax id, phone and address are still
                    ' read from the invoice form.
                    If Me.ncli.Text = "Ninguno" Then
                    Else
                        If My.Settings.visi_nom_cli = True Then

                            ' First name and surname are joined with one space into a single
                            ' string and drawn with the customer-name font.
                            e.Graphics.DrawString(.N_CLI.Text + " " + .APE_CLI.Text, f_nombre_cli, Brushes.Black, Int(My.Settings.nombre_cli_x) * 1.4, My.Settings.Nombre_cli_y)
                            altura = altura + f_nombre_cli.GetHeight(e.Graphics)
                            altura = altura + pos_y_nom_cli
                        End If
                        If My.Settings.visi_cif_clie = True Then

                            e.Graphics.DrawString(.DNI_CLI.Text, f_cif_clie, Brushes.Black, Int(My.Settings.cif_clie_x) * 1.4, My.Settings.cif_clie_y)
                            altura = altura + f_cif_clie.GetHeight(e.Graphics)
                            altura = altura + pos_y_nom_cli
                        End If
                        If My.Settings.visi_telefono_cli = True Then

                            e.Graphics.DrawString(.tel_cli.Text, f_telefono_cli, Brushes.Black, Int(My.Settings.telefono_cli_x) * 1.4, My.Settings.telefono_cli_y)
                            altura = altura + f_telefono_cli.GetHeight(e.Graphics)
                            altura = altura + pos_y_nom_cli
                        End If
                        If My.Settings.visi_direcc_cli = True Then

                            e.Graphics.DrawString(.DIRECC_CLI.Text, f_direcc_cli, Brushes.Black, Int(My.Settings.direcc_cli_x) * 1.4, My.Settings.direcc_cli_y)
                            altura = altura + f_direcc_cli.GetHeight(e.Graphics)
                            altura = altura + pos_y_nom_cli
                        End If


                    End If
                    'fin español
                Case "2"
                    ' Under language "2" the "no customer" marker is the French word, so a Spanish
                    ' marker left in the field would still print the customer block.
                    If Me.ncli.Text = "Aucun" Then
                    Else
                        If My.Settings.visi_nom_cli = True Then

                            e.Graphics.DrawString(.N_CLI.Text + " " + .APE_CLI.Text, f_nombre_cli, Brushes.Black, Int(My.Settings.nombre_cli_x) * 1.4, My.Settings.Nombre_cli_y)
                            altura = altura + f_nombre_cli.GetHeight(e.Graphics)
                            altura = altura + pos_y_nom_cli
                        End If
                        If My.Settings.visi_cif_clie = True Then

                            e.Graphics.DrawString(.DNI_CLI.Text, f_cif_clie, Brushes.Black, Int(My.Settings.cif_clie_x) * 1.4, My.Settings.cif_clie_y)
                            altura = altura + f_cif_clie.GetHeight(e.Graphics)
                            altura = altura + pos_y_nom_cli
                        End If
                        If My.Settings.visi_telefono_cli = True Then

                            e.Graphics.DrawString(.tel_cli.Text, f_telefono_cli, Brushes.Black, Int(My.Settings.telefono_cli_x) * 1.4, My.Settings.telefono_cli_y)
                            altura = altura + f_telefono_cli.GetHeight(e.Graphics)
                            altura = altura + pos_y_nom_cli
                        End If
                        If My.Settings.visi_direcc_cli = True Then

                            e.Graphics.DrawString(.DIRECC_CLI.Text, f_direcc_cli, Brushes.Black, Int(My.Settings.direcc_cli_x) * 1.4, My.Settings.direcc_cli_y)
                            altura = altura + f_direcc_cli.GetHeight(e.Graphics)
                            altura = altura + pos_y_nom_cli
                        End If

                    End If
                    'fin frances
                Case "3"
                    ' Under language "3" the marker is "None". Case Else below falls back to the
                    ' Spanish "Ninguno".
                    If Me.ncli.Text = "None" Then
                    Else
                        If My.Settings.visi_nom_cli = True Then

                            e.Graphics.DrawString(.N_CLI.Text + " " + .APE_CLI.Text, f_nombre_cli, Brushes.Black, Int(My.Settings.nombre_cli_x) * 1.4, My.Settings.Nombre_cli_y)
                            altura = altura + f_nombre_cli.GetHeight(e.Graphics)
                            altura = altura + pos_y_nom_cli
                        End If
                        If My.Settings.visi_cif_clie = True Then

                            e.Graphics.DrawString(.DNI_CLI.Text, f_cif_clie, Brushes.Black, Int(My.Settings.cif_clie_x) * 1.4, My.Settings.cif_clie_y)
                            altura = altura + f_cif_clie.GetHeight(e.Graphics)
                            altura = altura + pos_y_nom_cli
                        End If

                        If My.Settings.visi_telefono_cli = True Then

                            e.Graphics.DrawString(.tel_cli.Text, f_telefono_cli, Brushes.Black, Int(My.Settings.telefono_cli_x) * 1.4, My.Settings.telefono_cli_y)
                            altura = altura + f_telefono_cli.GetHeight(e.Graphics)
                            altura = altura + pos_y_nom_cli
                        End If
                        If My.Settings.visi_direcc_cli = True Then

                            e.Graphics.DrawString(.DIRECC_CLI.Text, f_direcc_cli, Brushes.Black, Int(My.Settings.direcc_cli_x) * 1.4, My.Settings.direcc_cli_y)
                            altura = altura + f_direcc_cli.GetHeight(e.Graphics)
                            altura = altura + pos_y_nom_cli
                        End If
                    End If
                    'fin ingles
                Case Else
                    If Me.ncli.Text = "Ninguno" Then
                    Else
                        If My.Settings.visi_nom_cli = True Then

                            e.Graphics.DrawString(.N_CLI.Text + " " + .APE_CLI.Text, f_nombre_cli, Brushes.Black, Int(My.Settings.nombre_cli_x) * 1.4, My.Settings.Nombre_cli_y)
                            altura = altura + f_nombre_cli.GetHeight(e.Graphics)
                            altura = altura + pos_y_nom_cli
                        End If
                        If My.Settings.visi_cif_clie = True Then

                            e.Graphics.DrawString(.DNI_CLI.Text, f_cif_clie, Brushes.Black, Int(My.Settings.cif_clie_x) * 1.4, My.Settings.cif_clie_y)
                            altura = altura + f_cif_clie.GetHeight(e.Graphics)
                            altura = altura + pos_y_nom_cli
                        End If
                        If My.Settings.visi_telefono_cli = True Then

                            e.Graphics.DrawString(.tel_cli.Text, f_telefono_cli, Brushes.Black, Int(My.Settings.telefono_cli_x) * 1.4, My.Settings.telefono_cli_y)
                            altura = altura + f_telefono_cli.GetHeight(e.Graphics)
                            altura = altura + pos_y_nom_cli
                        End If
                        If My.Settings.visi_direcc_cli = True Then

                            e.Graphics.DrawString(.DIRECC_CLI.Text, f_direcc_cli, Brushes.Black, Int(My.Settings.direcc_cli_x) * 1.4, My.Settings.direcc_cli_y)
                            altura = altura + f_direcc_cli.GetHeight(e.Graphics)
                            altura = altura + pos_y_nom_cli
                        End If

                    End If
            End Select

            If My.Settings.visi_fecha_hora = True Then

                ' The date and time come from Now, so they show when the page was rendered, not a
                ' date stored with the invoice. Here Y also goes through Int, unlike the other
                ' items.
                e.Graphics.DrawString(Now.ToString, f_fecha_hora, Brushes.Black, Int(My.Settings.fecha_hora_x) * 1.4, Int(My.Settings.fecha_hora_y))
                altura = altura + f_fecha_hora.GetHeight(e.Graphics)
                altura = altura + pos_y_nom_cli
            End If

            ' The second language switch covers only the labelled header items. The same
            ' visibility settings and positions apply in every language.
            Select Case My.Settings.idioma

                Case "1"

                    If My.Settings.visi_n_fact = True Then

                        e.Graphics.DrawString("Factura Nº:" + fact, f_n_fact, Brushes.Black, Int(My.Settings.n_fact_x) * 1.4, My.Settings.n_fact_y)
                        altura = altura + f_n_fact.GetHeight(e.Graphics)
                        altura = altura + pos_y_nom_cli
                    End If
                    If My.Settings.visi_loc = True Then

                        ' Shows the location name from Form1 and this terminal's number.
                        e.Graphics.DrawString(Form1.Nlocal.Text + " - TPV Nº " + Ntpv.Text, f_loc, Brushes.Black, Int(My.Settings.loc_x) * 1.4, My.Settings.loc_y)
                        altura = altura + f_loc.GetHeight(e.Graphics)
                        altura = altura + pos_y_nom_cli
                    End If
                    If My.Settings.visi_mesa = True Then

                        ' Dining room and table from the invoice form are drawn as "room/table".
                        e.Graphics.DrawString("sala: " + .comedor.Text + "/" + .mesa.Text, f_mesa, Brushes.Black, Int(My.Settings.mesa_x) * 1.4, My.Settings.mesa_y)
                        altura = altura + f_mesa.GetHeight(e.Graphics)
                        altura = altura + pos_y_nom_cli
                    End If
                    If My.Settings.visi_n_comen = True Then

                        e.Graphics.DrawString("Nº Comensales: " + .n_comen.Text, f_n_comen, Brushes.Black, Int(My.Settings.n_comen_x) * 1.4, My.Settings.n_comen_y)
                        altura = altura + f_n_comen.GetHeight(e.Graphics)
                        altura = altura + pos_y_nom_cli
                    End If


                    'fin español
                Case "2"
                    If My.Settings.visi_n_fact = True Then

                        e.Graphics.DrawString("Numéro de facture:" + fact, f_n_fact, Brushes.Black, Int(My.Settings.n_fact_x) * 1.4, My.Settings.n_fact_y)
                        altura = altura + f_n_fact.GetHeight(e.Graphics)
                        altura = altura + pos_y_nom_cli
                    End If
                    If My.Settings.visi_loc = True Then

                        e.Graphics.DrawString(Form1.Nlocal.Text + " - POS: " + Ntpv.Text, f_loc, Brushes.Black, Int(My.Settings.loc_x) * 1.4, My.Settings.loc_y)
                        altura = altura + f_loc.GetHeight(e.Graphics)
                        altura = altura + pos_y_nom_cli
                    End If
                    If My.Settings.visi_mesa = True Then

                        e.Graphics.DrawString("Salle à manger " + .comedor.Text + "/" + .mesa.Text, f_mesa, Brushes.Black, Int(My.Settings.mesa_x) * 1.4, My.Settings.mesa_y)
                        altura = altura + f_mesa.GetHeight(e.Graphics)
                        altura = altura + pos_y_nom_cli
                    End If
                    If My.Settings.visi_n_comen = True Then

                        e.Graphics.DrawString("Nombre de dîners: " + .n_comen.Text, f_n_comen, Brushes.Black, Int(My.Settings.n_comen_x) * 1.4, My.Settings.n_comen_y)
                        altura = altura + f_n_comen.GetHeight(e.Graphics)
                        altura = altura + pos_y_nom_cli
                    End If

                    'fin frances
                Case "3"
                    If My.Settings.visi_n_fact = True Then

                        e.Graphics.DrawString("Invoice Number: " + fact, f_n_fact, Brushes.Black, Int(My.Settings.n_fact_x) * 1.4, My.Settings.n_fact_y)
                        altura = altura + f_n_fact.GetHeight(e.Graphics)
                        altura = altura + pos_y_nom_cli
                    End If
                    If My.Settings.visi_loc = True Then

                        e.Graphics.DrawString(Form1.Nlocal.Text + "- TPV No." + Ntpv.Text, f_loc, Brushes.Black, Int(My.Settings.loc_x) * 1.4, My.Settings.loc_y)
                        altura = altura + f_loc.GetHeight(e.Graphics)
                        altura = altura + pos_y_nom_cli
                    End If
                    If My.Settings.visi_mesa = True Then

                        e.Graphics.DrawString("room:" + .comedor.Text + "/" + .mesa.Text, f_mesa, Brushes.Black, Int(My.Settings.mesa_x) * 1.4, My.Settings.mesa_y)
                        altura = altura + f_mesa.GetHeight(e.Graphics)
                        altura = altura + pos_y_nom_cli
                    End If
                    If My.Settings.visi_n_comen = True Then

                        e.Graphics.DrawString("No. diners:" + .n_comen.Text, f_n_comen, Brushes.Black, Int(My.Settings.n_comen_x) * 1.4, My.Settings.n_comen_y)
                        altura = altura + f_n_comen.GetHeight(e.Graphics)
                        altura = altura + pos_y_nom_cli
                    End If

                    'fin ingles
                Case Else
                    If My.Settings.visi_n_fact = True Then

                        e.Graphics.DrawString("Factura Nº:" + fact, f_n_fact, Brushes.Black, Int(My.Settings.n_fact_x) * 1.4, My.Settings.n_fact_y)
                        altura = altura + f_n_fact.GetHeight(e.Graphics)
                        altura = altura + pos_y_nom_cli
                    End If
                    If My.Settings.visi_loc = True Then

                        e.Graphics.DrawString(Form1.Nlocal.Text + " - TPV Nº " + Ntpv.Text, f_loc, Brushes.Black, Int(My.Settings.loc_x) * 1.4, My.Settings.loc_y)
                        altura = altura + f_loc.GetHeight(e.Graphics)
                        altura = altura + pos_y_nom_cli
                    End If
                    If My.Settings.visi_mesa = True Then

                        e.Graphics.DrawString("sala: " + .comedor.Text + "/" + .mesa.Text, f_mesa, Brushes.Black, Int(My.Settings.mesa_x) * 1.4, My.Settings.mesa_y)
                        altura = altura + f_mesa.GetHeight(e.Graphics)
                        altura = altura + pos_y_nom_cli
                    End If
                    If My.Settings.visi_n_comen = True Then

                        e.Graphics.DrawString("Nº Comensales: " + .n_comen.Text, f_n_comen, Brushes.Black, Int(My.Settings.n_comen_x) * 1.4, My.Settings.n_comen_y)
                        altura = altura + f_n_comen.GetHeight(e.Graphics)
                        altura = altura + pos_y_nom_cli
                    End If

            End Select

            'fin fact cabe

            'detalle factura cabe

            Dim fuente_negrita As Font
            Dim fuente_negrita_2 As Font
            ' The bold 9-point font is used only for the grand total. The 5-point regular font
            ' draws the company name and the trailing dot in the footer.
            fuente_negrita = New Font("Arial", 9, FontStyle.Bold)
            fuente_negrita_2 = New Font("Arial", 5, FontStyle.Regular)

            Dim xs As Integer
            ' pos_y_det is where the next group header goes, starting at 155. ys is the row where
            ' the next invoice line is drawn. Both are plain page coordinates, not offsets from
            ' the configured header items.
            Dim ys As Integer = 195
            Dim pos_y_det As Integer = 155

            ' The connection is closed before it is opened, because Open on a connection that is
            ' already open throws. If it is Nothing or Open fails, Form1.Conexion() is called
            ' instead, and the query below uses whatever Form1.dbCon holds afterwards.
            If Not Form1.dbCon Is Nothing Then
                Form1.dbCon.Close()
            End If
            Try
                Form1.dbCon.Open()
            Catch
                Form1.Conexion()
            End Try
            Dim conexion_ok As Boolean
            Try
            Catch ex As MySqlException
                MsgBox(ex.Message.ToString)
                Form1.insertar_notificacion(" Error " & ex.Message.ToString)
                Form1.gestion_de_error(ex.Message.ToString)
                conexion_ok = False
            End Try

            Dim tabla_grupo As String

            tabla_grupo = "GRUPO"

            Dim comand As New MySqlCommand
            Dim cmd As New MySqlCommand
            Dim importe As String
            comand.Connection = Form1.dbCon
            ' One header and one subtotal are printed for every row of the group table, in the
            ' order the server returns them, even when a group has no lines.
            comand.CommandText = "SELECT * FROM " & tabla_grupo & ";"
            comand.CommandType = CommandType.Text


            ' This reader stays open on Form1.dbCon while each group's lines are read. MySQL
            ' Connector/NET allows only one open reader per connection, so the line query uses the
            ' second connection, Form1.dbCon2.
            Dim dr As IDataReader
            dr = comand.ExecuteReader
            Dim total_lin As Double
            Dim t_t As String
            Dim t_t2 As String

            Dim copia_t As String

            While dr.Read

                Select Case My.Settings.idioma
                    Case "1"
                        altura = altura + pos_y_nom_cli
                        ' The group header shows the group's description at x 10 and the quantity,
                        ' unit price and amount column titles at 540, 600 and 660. A horizontal
                        ' rule from x 10 to 760 is drawn 20 units lower.
                        e.Graphics.DrawString(dr("descripcion"), fuente, Brushes.Black, 10, pos_y_det)
                        e.Graphics.DrawString("Cant", fuente, Brushes.Black, 540, pos_y_det)
                        e.Graphics.DrawString("Unidad", fuente, Brushes.Black, 600, pos_y_det)
                        e.Graphics.DrawString("Importe", fuente, Brushes.Black, 660, pos_y_det)
                        pos_y_det = pos_y_det + 20
                        e.Graphics.DrawLine(Pens.Black, 10, pos_y_det, 760, pos_y_det)
                        'fin español
                    Case "2"
                        altura = altura + pos_y_nom_cli
                        e.Graphics.DrawString(dr("descripcion"), fuente, Brushes.Black, 10, pos_y_det)
                        e.Graphics.DrawString("Quantité", fuente, Brushes.Black, 540, pos_y_det)
                        e.Graphics.DrawString("Unité", fuente, Brushes.Black, 600, pos_y_det)
                        e.Graphics.DrawString("Montant", fuente, Brushes.Black, 660, pos_y_det)
                        pos_y_det = pos_y_det + 20
                        e.Graphics.DrawLine(Pens.Black, 10, pos_y_det, 760, pos_y_det)
                        'fin frances
                    Case "3"
                        altura = altura + pos_y_nom_cli
                        e.Graphics.DrawString(dr("descripcion"), fuente, Brushes.Black, 10, pos_y_det)
                        e.Graphics.DrawString("Qty", fuente, Brushes.Black, 540, pos_y_det)
                        e.Graphics.DrawString("Unity", fuente, Brushes.Black, 600, pos_y_det)
                        e.Graphics.DrawString("Amount", fuente, Brushes.Black, 660, pos_y_det)
                        pos_y_det = pos_y_det + 20
                        e.Graphics.DrawLine(Pens.Black, 10, pos_y_det, 760, pos_y_det)
                        'fin ingles
                    Case Else
                        altura = altura + pos_y_nom_cli
                        e.Graphics.DrawString(dr("descripcion"), fuente, Brushes.Black, 10, pos_y_det)
                        e.Graphics.DrawString("Cant", fuente, Brushes.Black, 540, pos_y_det)
                        e.Graphics.DrawString("Unidad", fuente, Brushes.Black, 600, pos_y_det)
                        e.Graphics.DrawString("Importe", fuente, Brushes.Black, 660, pos_y_det)
                        pos_y_det = pos_y_det + 20
                        e.Graphics.DrawLine(Pens.Black, 10, pos_y_det, 760, pos_y_det)
                End Select

                ' The group's first line starts 5 units below the rule, so a header at 155 puts
                ' its rule at 175 and its first line at 180.
                ys = pos_y_det + 5

                Dim fecha_hoy As String
                fecha_hoy = Format(Now.Date, "yyyy/MM/dd")

                Dim tabla As String


                Select Case Form1.conn.Text
                    Case "1"
                        tabla = "L_TICKETS_APAR"
                    Case "2"
                        tabla = "L_TICKETS_APAR"
                End Select

                Dim t_lin As String
                ' For type "N" the lines are read from a table whose name is built from the
                ' terminal, session and ticket numbers, e.g. temp_linea_2_14_305. The name is
                ' concatenated into the SQL because a table name cannot be a command parameter.
                t_lin = "temp_linea_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text

                Dim comand2 As New MySqlCommand
                Dim cmd2 As New MySqlCommand

                Dim dr2 As IDataReader
                ' The second connection is closed and reopened for every group. It is closed again
                ' after that group's lines are read.
                If Not Form1.dbCon2 Is Nothing Then
                    Form1.dbCon2.Close()
                End If


                Form1.dbCon2.Open()
                comand2.Connection = Form1.dbCon2

                ' The invoice type on the invoice form chooses the source. "N" reads the
                ' per-ticket temporary line table, and "R" reads stored ticket lines for the
                ' ticket id on the ultitick form. Both filter by the current group's id through a
                ' parameter.
                Select Case alta_FACTURAS_A_CLIENTES_TPV.tipo.Text
                    Case "N"
                        comand2.CommandText = "SELECT * FROM " & t_lin & " where GRUPO = @grupo;"
                        comand2.Parameters.AddWithValue("@grupo", dr("id").ToString())
                    Case "R"
                        comand2.CommandText = "SELECT ID,Desc_art,num_art,total_importe FROM L_TICKETS where (n_ticket = @n_ticket) and (GRUPO = @grupo);"
                        comand2.Parameters.AddWithValue("@n_ticket", ultitick.id_t.Text)
                        comand2.Parameters.AddWithValue("@grupo", dr("id").ToString())
                End Select

                comand2.CommandType = CommandType.Text
                dr2 = comand2.ExecuteReader

                While dr2.Read

                    Select Case alta_FACTURAS_A_CLIENTES_TPV.tipo.Text
                        Case "N"
                            ' A line whose quantity text is empty gets the "-> " prefix and no
                            ' unit price. The text is cut to 60 characters, prefix included.
                            If (dr2("CANT") = "") Then
                                e.Graphics.DrawString(Mid("-> " & dr2("articulo"), 1, 60), fuente, Brushes.Black, 10, ys)
                            Else
                                e.Graphics.DrawString(Mid(dr2("articulo"), 1, 60), fuente, Brushes.Black, 10, ys)
                            End If
                            ' The quantity is drawn as read, left-aligned at x 550. Amounts and
                            ' unit prices are positioned by text length instead.
                            e.Graphics.DrawString(dr2("cant"), fuente, Brushes.Black, 550, ys)

                            Dim xv As Integer = 660

                            importe = dr2("importe")

                            ' The group subtotal adds each line amount rounded to 2 decimals,
                            ' using the value before it is padded for display. CDbl reads it in
                            ' the current culture.
                            total_lin = total_lin + Math.Round(CDbl(importe), 2)

                            Dim xt = 0
                            Dim str_t = ""

                            Dim c_t As Integer = 0
                            Dim b_t As Integer = 0
                            Dim sw1 As Boolean = False
                            Dim c1 As String = ""

                            ' This loop and the checks after it pad the amount to two decimals.
                            ' Within the scanned positions, the count starts at the first comma
                            ' and then includes every non-space character. Mid past the end of the
                            ' string returns "", which is not counted.
                            c_t = Len(Int(importe))
                            Dim num_c As Integer = c_t
                            For xt = 1 To num_c
                                str_t = Mid(importe, xt, 1)
                                ' Only a comma starts the count. Amounts written with a point as
                                ' the decimal separator are treated as having no decimals.
                                If (str_t = "," Or sw1) Then
                                    If str_t <> "" And str_t <> " " Then
                                        b_t = b_t + 1
                                        sw1 = True
                                        c1 = c1 & str_t
                                    Else
                                    End If
                                Else

                                End If
                            Next

                            ' A count of 2 means a comma and one decimal, so "12,5" becomes
                            ' "12,50". A count of 1 means a bare trailing comma, which gets "00".
                            ' A count of 0 means no comma, so "12" becomes "12,00". Counts of 3 or
                            ' more, as in "12,50", are left as they are.
                            If b_t = 2 Then
                                importe = importe & "0"
                            End If
                            If b_t = 1 Then
                                importe = importe & "00"
                            End If
                            If b_t = 0 Then
                                importe = importe & ",00"
                            End If

                            'calcular precio unitario solo si es distinto de 0
                            t_t2 = dr2("cant")
                            ' The unit price is skipped when the quantity text is empty, so
                            ' "->" lines have none. A quantity of 0 is also skipped, so it
                            ' never reaches the division.
                            If (t_t2 <> "") AndAlso (CDbl(t_t2) <> 0) Then
                                ' The quotient is rounded to 2 decimals. 7,50/3 becomes "2,5" and
                                ' is padded to "2,50". 10,00/3 becomes "3,33".
                                t_t = CStr(Math.Round(CDbl(importe) / CDbl(dr2("cant")), 2))

                                '-----validar importe
                                Dim xu = 0
                                Dim str_t2 = ""

                                Dim c_t2 As Integer = 0
                                Dim b_t2 As Integer = 0
                                Dim sw2 As Boolean = False
                                Dim c2 As String = ""

                                ' The unit-price string is padded with the same comma-counting
                                ' rule as the amount, so "3,3" from 10/3 rounding would become
                                ' "3,30". "3,33" stays unchanged.
                                c_t2 = Len(Int(t_t))
                                Dim num_c2 As Integer = c_t2
                                For xu = 1 To num_c2
                                    str_t2 = Mid(t_t, xu, 1)
                                    If (str_t2 = "," Or sw2) Then
                                        If str_t2 <> "" And str_t2 <> " " Then
                                            b_t2 = b_t2 + 1
                                            sw2 = True
                                            c2 = c2 & str_t2
                                        Else
                                        End If
                                    Else

                                    End If
                                Next

                                If b_t2 = 2 Then
                                    t_t = t_t & "0"
                                End If
                                If b_t2 = 1 Then
                                    t_t = t_t & "00"
                                End If
                                If b_t2 = 0 Then
                                    t_t = t_t & ",00"
                                End If
                                ' The unit price is roughly right-aligned by picking the starting
                                ' X from its length. "2,50" (4 characters) starts at 613 and
                                ' "12,50" (5) at 607. For lengths outside 4 to 8, xs keeps its
                                ' previous value, which starts at 0 and otherwise comes from the
                                ' last unit price drawn.
                                Select Case Len(t_t)
                                    Case 4
                                        xs = 613
                                    Case 5
                                        xs = 607
                                    Case 6
                                        xs = 600
                                    Case 7
                                        xs = 595
                                    Case 8
                                        xs = 590
                                End Select
                                e.Graphics.DrawString(t_t, fuente, Brushes.Black, xs, ys)
                            Else

                            End If

                            ' Amounts use the same length-to-X table, shifted to the amount
                            ' column. "2,50" starts at 673 and "1234,50" (7) at 655. For any other
                            ' length the default of 660 set for this line is used.
                            Select Case Len(importe)
                                Case 4
                                    xv = 673
                                Case 5
                                    xv = 667
                                Case 6
                                    xv = 660
                                Case 7
                                    xv = 655
                                Case 8
                                    xv = 650
                            End Select
                            e.Graphics.DrawString(importe, fuente, Brushes.Black, xv, ys)

                            ' Each invoice line takes 15 units of height. There is no page-break
                            ' check, so the lines keep going down the page.
                            ys = ys + 15

                        Case "R"
                            ' For type "R" the description, quantity and amount columns are
                            ' Desc_art, Num_art and total_importe. The empty-quantity prefix and
                            ' 60-character cut work as in type "N".
                            If (dr2("Num_art") = "") Then
                                e.Graphics.DrawString(Mid("-> " & dr2("desc_Art"), 1, 60), fuente, Brushes.Black, 10, ys)
                            Else
                                e.Graphics.DrawString(Mid(dr2("desc_Art"), 1, 60), fuente, Brushes.Black, 10, ys)
                            End If


                            e.Graphics.DrawString(dr2("Num_art"), fuente, Brushes.Black, 550, ys)

                            Dim xv As Integer = 660

                            importe = dr2("total_importe")

                            total_lin = total_lin + Math.Round(CDbl(importe), 2)

                            Dim xt = 0
                            Dim str_t = ""

                            Dim c_t As Integer = 0
                            Dim b_t As Integer = 0
                            Dim sw1 As Boolean = False
                            Dim c1 As String = ""

                            ' The scan bound is taken from a copy made before padding. In this
                            ' branch the unit price is computed from the unpadded amount, and the
                            ' amount is padded afterwards. CDbl gives the same value either way.
                            copia_t = importe
                            c_t = Len(Int(copia_t))

                            ' The unit price is printed only when the quantity text is non-empty
                            ' and not zero. For example, 7,50 with quantity 3 gives "2,5", which
                            ' is padded to "2,50" and drawn at x 613.
                            t_t = dr2("num_art")
                            If (t_t <> "") AndAlso (CDbl(t_t) <> 0) Then
                                t_t = CStr(Math.Round(CDbl(importe) / CDbl(dr2("num_art")), 2))

                                '-----validar importe
                                Dim xu = 0
                                Dim str_t2 = ""

                                Dim c_t2 As Integer = 0
                                Dim b_t2 As Integer = 0
                                Dim sw2 As Boolean = False
                                Dim c2 As String = ""

                                c_t2 = Len(Int(t_t))
                                Dim num_c2 As Integer = c_t2
                                For xu = 1 To num_c2
                                    str_t2 = Mid(t_t, xu, 1)
                                    If (str_t2 = "," Or sw2) Then
                                        If str_t2 <> "" And str_t2 <> " " Then
                                            b_t2 = b_t2 + 1
                                            sw2 = True
                                            c2 = c2 & str_t2
                                        Else
                                        End If
                                    Else

                                    End If
                                Next

                                If b_t2 = 2 Then
                                    t_t = t_t & "0"
                                End If
                                If b_t2 = 1 Then
                                    t_t = t_t & "00"
                                End If
                                If b_t2 = 0 Then
                                    t_t = t_t & ",00"
                                End If
                                Select Case Len(t_t)
                                    Case 4
                                        xs = 613
                                    Case 5
                                        xs = 607
                                    Case 6
                                        xs = 600
                                    Case 7
                                        xs = 595
                                    Case 8
                                        xs = 590
                                End Select
                                e.Graphics.DrawString(t_t, fuente, Brushes.Black, xs, ys)
                            Else

                            End If

                            Dim l_t_n As Integer = c_t

                            ' This is the same padding as in type "N", applied after the unit
                            ' price has been drawn, so "12" is drawn as "12,00" at x 667.
                            For xt = 1 To l_t_n


                                str_t = Mid(importe, xt, 1)
                                If (str_t = "," Or sw1) Then

                                    If str_t <> "" And str_t <> " " Then

                                        b_t = b_t + 1

                                        sw1 = True

                                        c1 = c1 & str_t
                                    Else

                                    End If

                                Else

                                End If

                            Next

                            If b_t = 2 Then
                                importe = importe & "0"
                            End If
                            If b_t = 1 Then
                                importe = importe & "00"
                            End If
                            If b_t = 0 Then
                                importe = importe & ",00"
                            End If

                            Select Case Len(importe)
                                Case 4
                                    xv = 673
                                Case 5
                                    xv = 667
                                Case 6
                                    xv = 660
                                Case 7
                                    xv = 655
                                Case 8
                                    xv = 650
                            End Select

                            e.Graphics.DrawString(importe, fuente, Brushes.Black, xv, ys)

                            ys = ys + 15

                    End Select
                    'FIN DE TRATAMIENTO DE LINEA (IMPORTE Y AIVA)

                End While
                ' The line reader and the second connection are closed before the next group. This
                ' lets the next iteration close and reopen dbCon2 and run a fresh reader on it.
                dr2.Close()
                Form1.dbCon2.Close()
                dr2 = Nothing

                ' The group sum is turned into a string in the current culture. With a comma
                ' culture, lines of 12,50 and 25,00 give "37,5", which is padded to "37,50" by the
                ' same comma rule.
                Dim total_l As String = total_lin
                Dim xte = 0
                Dim str_te = ""

                Dim c_te As Integer = 0
                Dim b_te As Integer = 0
                Dim sw1e As Boolean = False
                Dim c1e As String = ""

                c_te = Len(Int(total_l))
                Dim total_l_ce As Integer = c_te

                For xte = 1 To total_l_ce

                    str_te = Mid(total_l, xte, 1)

                    If (str_te = "," Or sw1e) Then

                        If str_te <> "" And str_te <> " " Then

                            b_te = b_te + 1

                            sw1e = True

                            c1e = c1e & str_te
                        Else

                        End If
                    Else

                    End If
                Next

                If b_te = 2 Then
                    total_l = total_l & "0"
                End If
                If b_te = 1 Then
                    total_l = total_l & "00"
                End If
                If b_te = 0 Then
                    total_l = total_l & ",00"
                End If

                ' The subtotal label includes the group description and Form1's currency symbol,
                ' indented to x 60, and is drawn on the row after the group's last line.
                e.Graphics.DrawString("Sub Total " & dr("descripcion") & " = " & total_l & " " & Form1.simbolo_moneda.Text, fuente, Brushes.Black, 60, ys)
                ' Resetting the sum here keeps each subtotal limited to its own group.
                total_lin = 0
                ' The next group header goes 20 units below the subtotal row, so groups stack down
                ' the page one after another.
                pos_y_det = ys + 20
            End While


            ' Form1.dbCon is closed only after every group, because its reader has to stay open
            ' throughout the nested line queries.
            dr.Close()
            Form1.dbCon.Close()

            ' The footer always starts at y 1035, however far down the invoice lines reached.
            ys = 1020
            ys = ys + 15

            ' When the discount in dto is larger than ndto and ndto is not "0", ndto's text box is
            ' overwritten with dto. For example, dto 10 and ndto 5 print 10%. This change stays on
            ' the form after printing.
            If (CDbl(dto.Text) > CDbl(ndto.Text) And (ndto.Text <> "0")) Then
                ndto.Text = dto.Text
            End If

            Select Case My.Settings.idioma
                Case "1"

                    ' The discount line is drawn only when ndto is not exactly the text "0". When
                    ' it is drawn, the taxable base moves down one row.
                    If ndto.Text <> "0" Then
                        e.Graphics.DrawString("Dto: " & ndto.Text & "%", fuente, Brushes.Black, 10, ys)
                        ys = ys + 15
                    End If
                    ' The taxable base, VAT rate and VAT amount are copied as text from the
                    ' invoice form and are not recomputed from the lines printed above.
                    e.Graphics.DrawString("Base Imponible: " & .base_i.Text & " " & Form1.simbolo_moneda.Text, fuente, Brushes.Black, 10, ys)
                    ys = ys + 15
                    e.Graphics.DrawString("Iva (" & .iva.Text & " %): " & .imp_iva.Text & " " & Form1.simbolo_moneda.Text, fuente, Brushes.Black, 10, ys)
                Case "2"
                    If ndto.Text <> "0" Then
                        e.Graphics.DrawString("Rabais: " & ndto.Text & "%", fuente, Brushes.Black, 10, ys)
                        ys = ys + 15
                    End If
                    e.Graphics.DrawString("Assiette fiscale: " & .base_i.Text & " " & Form1.simbolo_moneda.Text, fuente, Brushes.Black, 10, ys)
                    ys = ys + 15
                    e.Graphics.DrawString("Impôt (" & .iva.Text & " %): " & .imp_iva.Text & " " & Form1.simbolo_moneda.Text, fuente, Brushes.Black, 10, ys)
                Case "3"
                    If ndto.Text <> "0" Then

                        e.Graphics.DrawString("Discount:" & ndto.Text & "%", fuente, Brushes.Black, 10, ys)
                        ys = ys + 15
                    End If
                    e.Graphics.DrawString("Taxable: " & .base_i.Text & " " & Form1.simbolo_moneda.Text, fuente, Brushes.Black, 10, ys)
                    ys = ys + 15
                    e.Graphics.DrawString("VAT (" & .iva.Text & " %): " & .imp_iva.Text & " " & Form1.simbolo_moneda.Text, fuente, Brushes.Black, 10, ys)

                Case Else
                    If ndto.Text <> "0" Then
                        e.Graphics.DrawString("Dto: " & ndto.Text & "%", fuente, Brushes.Black, 10, ys)
                        ys = ys + 15
                    End If
                    e.Graphics.DrawString("Base Imponible: " & .base_i.Text & " " & Form1.simbolo_moneda.Text, fuente, Brushes.Black, 10, ys)
                    ys = ys + 15
                    e.Graphics.DrawString("Iva (" & .iva.Text & " %): " & .imp_iva.Text & " " & Form1.simbolo_moneda.Text, fuente, Brushes.Black, 10, ys)

            End Select


            ' The grand total is drawn one row below the VAT line.
            ys = ys + 15
            'REALIZAREMOS UN BUCLE PARA CONTAR EL NUMERO DE CARACTERES DE DESTINO
            'TOMAMOS EL TOTAL DE IMPORTE DE DESTINO

            Dim total As String = .total.Text

            Dim x As Integer = 0
            Dim str As String = ""

            Dim c As Integer = 0
            Dim b As Integer = 0
            Dim sw As Boolean = False
            Dim c_has As String = ""

            Dim l_to As Integer 'TAMAÑO DE LA LONGITUD DE LA CADENA

            ' The scan bound is taken from the total before its points are replaced with commas.
            ' The total text comes straight from the invoice form.
            l_to = Len(Int(total))

            ' Points become commas so that the comma-based padding also works on a total typed
            ' with a point, e.g. "45.5" becomes "45,5" and then "45,50".
            total = Replace(total, ".", ",")
            Dim l_to_n As Integer = l_to 'CASTEAR A SEGURO PARA QUE SIGA FUNCIONANDO EL FOR
            For x = 1 To l_to_n

                str = Mid(total, x, 1)
                If (str = "," Or sw) Then
                    If str <> "" And str <> " " Then
                        b = b + 1
                        sw = True
                        c_has = c_has & str
                    Else
                    End If
                Else

                End If
            Next

            ' This is the same padding rule as for line amounts: a count of 2 adds "0", a count of
            ' 1 adds "00" and a count of 0 adds ",00".
            If b = 2 Then
                total = total & "0"
            End If
            If b = 1 Then
                total = total & "00"
            End If
            If b = 0 Then
                total = total & ",00"
            End If


            ' The grand total is the only text drawn in bold 9 point, with the label in the
            ' selected language.
            Select Case My.Settings.idioma

                Case "1"
                    e.Graphics.DrawString("TOTAL IMPORTE: " & total & " " & Form1.simbolo_moneda.Text, fuente_negrita, Brushes.Black, 10, ys)
                Case "2"
                    e.Graphics.DrawString("MONTANT TOTAL: " & total & " " & Form1.simbolo_moneda.Text, fuente_negrita, Brushes.Black, 10, ys)
                Case "3"
                    e.Graphics.DrawString("TOTAL AMOUNT: " & total & " " & Form1.simbolo_moneda.Text, fuente_negrita, Brushes.Black, 10, ys)

                Case Else
                    e.Graphics.DrawString("TOTAL IMPORTE: " & total & " " & Form1.simbolo_moneda.Text, fuente_negrita, Brushes.Black, 10, ys)
            End Select


            ys = ys + 20


            ' Under the total come the program's version text from Form1 in 5-point type and then
            ' the company name taken from the EMPRESA form.
            e.Graphics.DrawString("D-TPV " & Form1.ver.Text, fuente_2, Brushes.Black, 10, ys)

            ys = ys + 15

            e.Graphics.DrawString(EMPRESA.nempresa.Text, fuente_negrita_2, Brushes.Black, 10, ys)

            ys = ys + 10

            ' A single dot is drawn 160 units below the company name, after a further 10-unit
            ' step.
            ys = ys + 150
            e.Graphics.DrawString(".", fuente_negrita_2, Brushes.Black, 10, ys)
            ys = ys + 10


            ' Setting HasMorePages to False ends the print job after this page, so the invoice
            ' always fits in one page event.
            e.HasMorePages = False
            Form1.dbCon2.Close()
            ' All fonts created in this method are disposed here. An exception earlier in the
            ' method skips these calls.
            f_empre.Dispose()
            f_cif_empre.Dispose()
            f_telefono_empre.Dispose()
            f_direcc_empre.Dispose()
            f_nombre_cli.Dispose()
            f_cif_clie.Dispose()
            f_telefono_cli.Dispose()
            f_direcc_cli.Dispose()
            f_fecha_hora.Dispose()
            f_n_fact.Dispose()
            f_loc.Dispose()
            f_mesa.Dispose()
            f_n_comen.Dispose()
            fuente_negrita.Dispose()
            fuente_negrita_2.Dispose()
            fuente.Dispose()
            fuente_2.Dispose()
        End With
    End Sub

End Class
