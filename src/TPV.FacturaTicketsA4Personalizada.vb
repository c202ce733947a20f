' Draws a one-page A4 invoice that gathers every ticket billed under the current invoice series
' and number. Header items such as company, client, date, invoice number and table are placed at
' absolute coordinates read from My.Settings, which also supplies their fonts and visibility, and
' My.Settings.idioma chooses the label language. Ticket rows are read from TICKETS over
' Form1.dbCon. For each ticket, its lines are read from L_TICKETS over Form1.dbCon2 while the
' outer reader stays open. Tax bases, VAT and the grand total are then drawn from text on
' alta_FACTURAS_A_CLIENTES_TPV, and every font created here is disposed at the end.
Imports MySql.Data.MySqlClient

Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Paints the whole invoice within a single PrintPage call. Values come from three places:
    ''' unqualified controls on this TPV form (nempresa, nif, ncli, Ntpv, dto, ndto), dot-prefixed
    ''' members inside the With block, and the Form1 and EMPRESA forms. As side effects the method
    ''' rewrites dto.Text and ndto.Text and fills blank My.Settings values, so those changes stay in
    ''' place after printing.
    ''' </summary>
    Private Sub prt_PrintFactura_A4_per_nuevo_2(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        ' f_f starts at 0, because Nothing becomes the default value of a Single, so each yPos =
        ' yPos + f_f step adds nothing unless f_f is changed.
        Dim f_f As Single = Nothing
        ' ent_x_art is the X of the unit price text. It is set only for unit-price texts of 4 to 8
        ' characters and otherwise keeps its last value, which starts at 0.
        Dim ent_x_art As Integer = Nothing
        ' total sums the rounded line amounts of the current ticket and is reset to 0 after that
        ' ticket's total line is drawn.
        Dim total As Double = Nothing
        ' yPos grows by the font height of each drawn header item, but every header DrawString
        ' takes its Y from settings plus Sep_superior, not from yPos.
        Dim yPos As Single = e.MarginBounds.Top   'Margen Superior
        Dim tMargin As Single = e.MarginBounds.Left 'Margen izquierdo
        ' fuente1 (8 pt) is the body font for ticket headings, lines, tax lines and the account
        ' line. fuente2 (5 pt) is used only for the version footer.
        Dim fuente1 As Font = New Font("Arial", 8, FontStyle.Regular)
        Dim fuente2 As Font = New Font("Arial", 5, FontStyle.Regular)
        ' fuente refers to the same Font object as fuente1, so fuente1.Dispose at the end releases
        ' it too.
        Dim fuente As Font = fuente1

        ' Inside this block, a leading dot refers to members of alta_FACTURAS_A_CLIENTES_TPV,
        ' which supplies the series, number, client, table, tax and total fields. Names without a
        ' dot belong to this TPV form.
        With alta_FACTURAS_A_CLIENTES_TPV
            Dim num_f As String

            ' num_f joins series and number with a slash: series "A" and number "15" give "A/15".
            ' The same two texts filter the TICKETS query further down.
            num_f = .serie_f.Text & "/" & .n_fact.Text

            ' Int() is applied to Sep_superior for every placed item, so a blank value is stored
            ' as "0" first, which makes the top offset zero.
            If My.Settings.Sep_superior = "" Then
                My.Settings.Sep_superior = "0"
            End If
            ' Each font size that is blank or 0 is replaced with 10 points in My.Settings before
            ' the fonts are built, because a Font cannot be created with a zero size. OrElse stops
            ' at the blank test, so the comparison with 0 only runs on a non-blank value.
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

            ' The date, invoice number, location, table and diner fonts get the same fallback of
            ' 10 points.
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

            ' Each header item has its own family name and size from settings. Every Font here is
            ' therefore a separate object, and each one is disposed at the end of the method.
            Dim fuente_empre As Font = New Font(My.Settings.t_fuen_empre, My.Settings.tama_fuen_empre)
            Dim fuente_cif_empre As Font = New Font(My.Settings.t_fuen_cif_empre, My.Settings.tama_fuen_cif_empre)
            Dim fuente_telefono_empre As Font = New Font(My.Settings.t_fuen_telefono_empre, My.Settings.tama_fuen_telefono_empre)
            Dim fuente_direcc_empre As Font = New Font(My.Settings.t_fuen_direcc_empre, My.Settings.tama_fuen_direcc_empre)
            Dim fuente_nom_cli As Font = New Font(My.Settings.t_fuen_nom_cli, My.Settings.tama_fuen_nom_cli)
            Dim fuente_cif_clie As Font = New Font(My.Settings.t_fuen_cif_clie, My.Settings.tama_fuen_cif_clie)
            Dim fuente_telefono_cli As Font = New Font(My.Settings.t_fuen_telefono_cli, My.Settings.tama_fuen_telefono_cli)
            Dim fuente_direcc_cli As Font = New Font(My.Settings.t_fuen_direcc_cli, My.Settings.tama_fuen_direcc_cli)

            Dim fuente_fecha_hora As Font = New Font(My.Settings.t_fuen_fecha_hora, My.Settings.tama_fuen_fecha_hora)
            Dim fuente_n_fact As Font = New Font(My.Settings.t_fuen_n_fact, My.Settings.tama_fuen_n_fact)
            Dim fuente_loc As Font = New Font(My.Settings.t_fuen_loc, My.Settings.tama_fuen_loc)
            Dim fuente_mesa As Font = New Font(My.Settings.t_fuen_mesa, My.Settings.tama_fuen_mesa)
            Dim fuente_n_comen As Font = New Font(My.Settings.t_fuen_n_comen, My.Settings.tama_fuen_n_comen)

            Dim font1 As Font
            Dim font2 As Font
            Dim ent_y, ent_y_cab As Integer
            ' dbReader2 holds the line rows of one ticket at a time. It is closed and set to
            ' Nothing before the next ticket opens a new one.
            Dim dbReader2 As IDataReader

            Dim tabla As String

            '==== INICIO Cabecera ====

            '=== Datos Empresa ===

            ' Nombre Empresa
            If My.Settings.visi_empre = True Then
                ' Header items are drawn at absolute positions. X is the integer part of the
                ' setting times 1.4, and Y is the setting plus Sep_superior. For example, empre_x
                ' 100, empre_y 20 and Sep_superior 15 put the company name at (140, 35). Each item
                ' is drawn only when its visi_ flag is True.
                e.Graphics.DrawString(nempresa.Text, fuente_empre, Brushes.Black, Int(My.Settings.empre_x) * 1.4, (Int(My.Settings.empre_y) + Int(My.Settings.Sep_superior)))
                yPos = yPos + fuente_empre.GetHeight(e.Graphics)
                yPos = yPos + f_f
            End If
            ' Empresa NIF
            If My.Settings.visi_cif_empre = True Then
                ' The NIF, telephone and address lines follow the same rule, each with its own X,
                ' Y, font and visibility flag.
                e.Graphics.DrawString(nif.Text, fuente_cif_empre, Brushes.Black, Int(My.Settings.cif_empre_x) * 1.4, (Int(My.Settings.cif_empre_y) + Int(My.Settings.Sep_superior)))
                yPos = yPos + fuente_cif_empre.GetHeight(e.Graphics)
                yPos = yPos + f_f
            End If
            ' Empresa Telefono
            If My.Settings.visi_telefono_empre = True Then
                e.Graphics.DrawString(telefono.Text, fuente_telefono_empre, Brushes.Black, Int(My.Settings.telefono_empre_x) * 1.4, (Int(My.Settings.telefono_empre_y) + Int(My.Settings.Sep_superior)))
                yPos = yPos + fuente_telefono_empre.GetHeight(e.Graphics)
                yPos = yPos + f_f
            End If
            ' Empresa direccion
            If My.Settings.visi_direcc_empre = True Then
                e.Graphics.DrawString(direccion.Text, fuente_direcc_empre, Brushes.Black, Int(My.Settings.direcc_empre_x) * 1.4, (Int(My.Settings.direcc_empre_y) + Int(My.Settings.Sep_superior)))
                yPos = yPos + fuente_direcc_empre.GetHeight(e.Graphics)
                yPos = yPos + f_f
            End If

            ' The language setting picks which text in ncli means no client. When ncli shows that
            ' text, the whole client block is skipped. Cases "1" and Else compare with "Ninguno",
            ' "2" with "Aucun" and "3" with "None". The test reads ncli on this form, while the
            ' printed client values come from the invoice form.
            Select Case My.Settings.idioma
                Case "1"
                    ' Nombre cliente
                    If ncli.Text = "Ninguno" Then
                    Else
                        If My.Settings.visi_nom_cli = True Then
                            ' Name and surname are joined with one space, so a blank surname still
                            ' leaves a trailing space after the name.
                            e.Graphics.DrawString(.N_CLI.Text + " " + .APE_CLI.Text, fuente_nom_cli, Brushes.Black, Int(My.Settings.nombre_cli_x) * 1.4, (Int(My.Settings.Nombre_cli_y) + Int(My.Settings.Sep_superior)))
                            yPos = yPos + fuente_nom_cli.GetHeight(e.Graphics)
                            yPos = yPos + f_f
                        End If
                        ' Cliente NIF
                        If My.Settings.visi_cif_clie = True Then
                            e.Graphics.DrawString(.DNI_CLI.Text, fuente_cif_clie, Brushes.Black, Int(My.Settings.cif_clie_x) * 1.4, (Int(My.Settings.cif_clie_y) + Int(My.Settings.Sep_superior)))
                            yPos = yPos + fuente_cif_clie.GetHeight(e.Graphics)
                            yPos = yPos + f_f
                        End If
                        ' Cliente Telefono
                        If My.Settings.visi_telefono_cli = True Then
                            e.Graphics.DrawString(.tel_cli.Text, fuente_telefono_cli, Brushes.Black, Int(My.Settings.telefono_cli_x) * 1.4, (Int(My.Settings.telefono_cli_y) + Int(My.Settings.Sep_superior)))
                            yPos = yPos + fuente_telefono_cli.GetHeight(e.Graphics)
                            yPos = yPos + f_f
                        End If
                        ' Cliente direccion
                        If My.Settings.visi_direcc_cli = True Then
                            e.Graphics.DrawString(.DIRECC_CLI.Text, fuente_direcc_cli, Brushes.Black, Int(My.Settings.direcc_cli_x) * 1.4, (Int(My.Settings.direcc_cli_y) + Int(My.Settings.Sep_superior)))
                            yPos = yPos + fuente_direcc_cli.GetHeight(e.Graphics)
                            yPos = yPos + f_f
                        End If
                    End If

                ' Same client block as case "1", differing only in the text that marks no client.
                Case "2"
                    ' Nombre cliente
                    If ncli.Text = "Aucun" Then
                    Else
                        If My.Settings.visi_nom_cli = True Then
                            e.Graphics.DrawString(.N_CLI.Text + " " + .APE_CLI.Text, fuente_nom_cli, Brushes.Black, Int(My.Settings.nombre_cli_x) * 1.4, (Int(My.Settings.Nombre_cli_y) + Int(My.Settings.Sep_superior)))
                            yPos = yPos + fuente_nom_cli.GetHeight(e.Graphics)
                            yPos = yPos + f_f
                        End If
                        ' Cliente NIF
                        If My.Settings.visi_cif_clie = True Then
                            e.Graphics.DrawString(.DNI_CLI.Text, fuente_cif_clie, Brushes.Black, Int(My.Settings.cif_clie_x) * 1.4, (Int(My.Settings.cif_clie_y) + Int(My.Settings.Sep_superior)))
                            yPos = yPos + fuente_cif_clie.GetHeight(e.Graphics)
                            yPos = yPos + f_f
                        End If
                        ' Cliente Telefono
                        If My.Settings.visi_telefono_cli = True Then
                            e.Graphics.DrawString(.tel_cli.Text, fuente_telefono_cli, Brushes.Black, Int(My.Settings.telefono_cli_x) * 1.4, (Int(My.Settings.telefono_cli_y) + Int(My.Settings.Sep_superior)))
                            yPos = yPos + fuente_telefono_cli.GetHeight(e.Graphics)
                            yPos = yPos + f_f
                        End If
                        ' Cliente direccion
                        If My.Settings.visi_direcc_cli = True Then
                            e.Graphics.DrawString(.DIRECC_CLI.Text, fuente_direcc_cli, Brushes.Black, Int(My.Settings.direcc_cli_x) * 1.4, (Int(My.Settings.direcc_cli_y) + Int(My.Settings.Sep_superior)))
                            yPos = yPos + fuente_direcc_cli.GetHeight(e.Graphics)
                            yPos = yPos + f_f
                        End If
                    End If
                ' Same client block again, with "None" as the no-client text.
                Case "3"
                    ' Nombre cliente
                    If ncli.Text = "None" Then
                    Else
                        If My.Settings.visi_nom_cli = True Then
                            e.Graphics.DrawString(.N_CLI.Text + " " + .APE_CLI.Text, fuente_nom_cli, Brushes.Black, Int(My.Settings.nombre_cli_x) * 1.4, (Int(My.Settings.Nombre_cli_y) + Int(My.Settings.Sep_superior)))
                            yPos = yPos + fuente_nom_cli.GetHeight(e.Graphics)
                            yPos = yPos + f_f
                        End If
                        ' Cliente NIF
                        If My.Settings.visi_cif_clie = True Then
                            e.Graphics.DrawString(.DNI_CLI.Text, fuente_cif_clie, Brushes.Black, Int(My.Settings.cif_clie_x) * 1.4, (Int(My.Settings.cif_clie_y) + Int(My.Settings.Sep_superior)))
                            yPos = yPos + fuente_cif_clie.GetHeight(e.Graphics)
                            yPos = yPos + f_f
                        End If
                        ' Cliente Telefono
                        If My.Settings.visi_telefono_cli = True Then
                            e.Graphics.DrawString(.tel_cli.Text, fuente_telefono_cli, Brushes.Black, Int(My.Settings.telefono_cli_x) * 1.4, (Int(My.Settings.telefono_cli_y) + Int(My.Settings.Sep_superior)))
                            yPos = yPos + fuente_telefono_cli.GetHeight(e.Graphics)
                            yPos = yPos + f_f
                        End If
                        ' Cliente direccion
                        If My.Settings.visi_direcc_cli = True Then
                            e.Graphics.DrawString(.DIRECC_CLI.Text, fuente_direcc_cli, Brushes.Black, Int(My.Settings.direcc_cli_x) * 1.4, (Int(My.Settings.direcc_cli_y) + Int(My.Settings.Sep_superior)))
                            yPos = yPos + fuente_direcc_cli.GetHeight(e.Graphics)
                            yPos = yPos + f_f
                        End If
                    End If

                ' Any idioma other than "1", "2" or "3" behaves exactly like case "1".
                Case Else
                    ' Nombre cliente
                    If ncli.Text = "Ninguno" Then
                    Else
                        If My.Settings.visi_nom_cli = True Then
                            e.Graphics.DrawString(.N_CLI.Text + " " + .APE_CLI.Text, fuente_nom_cli, Brushes.Black, Int(My.Settings.nombre_cli_x) * 1.4, (Int(My.Settings.Nombre_cli_y) + Int(My.Settings.Sep_superior)))
                            yPos = yPos + fuente_nom_cli.GetHeight(e.Graphics)
                            yPos = yPos + f_f
                        End If
                        ' Cliente NIF
                        If My.Settings.visi_cif_clie = True Then
                            e.Graphics.DrawString(.DNI_CLI.Text, fuente_cif_clie, Brushes.Black, Int(My.Settings.cif_clie_x) * 1.4, (Int(My.Settings.cif_clie_y) + Int(My.Settings.Sep_superior)))
                            yPos = yPos + fuente_cif_clie.GetHeight(e.Graphics)
                            yPos = yPos + f_f
                        End If
                        ' Cliente Telefono
                        If My.Settings.visi_telefono_cli = True Then
                            e.Graphics.DrawString(.tel_cli.Text, fuente_telefono_cli, Brushes.Black, Int(My.Settings.telefono_cli_x) * 1.4, (Int(My.Settings.telefono_cli_y) + Int(My.Settings.Sep_superior)))
                            yPos = yPos + fuente_telefono_cli.GetHeight(e.Graphics)
                            yPos = yPos + f_f
                        End If
                        ' Cliente direccion
                        If My.Settings.visi_direcc_cli = True Then
                            e.Graphics.DrawString(.DIRECC_CLI.Text, fuente_direcc_cli, Brushes.Black, Int(My.Settings.direcc_cli_x) * 1.4, (Int(My.Settings.direcc_cli_y) + Int(My.Settings.Sep_superior)))
                            yPos = yPos + fuente_direcc_cli.GetHeight(e.Graphics)
                            yPos = yPos + f_f
                        End If
                    End If
            End Select
            ' FECHA Y HORA
            If My.Settings.visi_fecha_hora = True Then
                ' Now is read at draw time, in the current culture's format. The printed date and
                ' time is therefore the moment this page is rendered, and each rendering of the
                ' page shows its own time.
                e.Graphics.DrawString(Now.ToString, fuente_fecha_hora, Brushes.Black, Int(My.Settings.fecha_hora_x) * 1.4, (Int(My.Settings.fecha_hora_y) + Int(My.Settings.Sep_superior)))
                yPos = yPos + fuente_fecha_hora.GetHeight(e.Graphics)
                yPos = yPos + f_f
            End If
            '=== Fin Datos Empresa ===

            '=== Datos Ticket ===

            Select Case My.Settings.idioma

                ' Case "1" and Case Else print the same Spanish labels. Cases "2" and "3" print
                ' French and English labels with the same values, fonts and positions.
                Case "1"
                    ' Nº DE FACTURA
                    If My.Settings.visi_n_fact = True Then
                        ' num_f follows the label with no space in between, e.g. "Factura
                        ' Nº:A/15".
                        e.Graphics.DrawString("Factura Nº:" + num_f, fuente_n_fact, Brushes.Black, Int(My.Settings.n_fact_x) * 1.4, (Int(My.Settings.n_fact_y) + Int(My.Settings.Sep_superior)))
                        yPos = yPos + fuente_n_fact.GetHeight(e.Graphics)
                        yPos = yPos + f_f
                    End If
                    ' Local TPV
                    If My.Settings.visi_loc = True Then
                        ' The location line joins the local name from Form1 with the Ntpv text of
                        ' this form.
                        e.Graphics.DrawString(Form1.Nlocal.Text + " - TPV Nº " + Ntpv.Text, fuente_loc, Brushes.Black, Int(My.Settings.loc_x) * 1.4, (Int(My.Settings.loc_y) + Int(My.Settings.Sep_superior)))
                        yPos = yPos + fuente_loc.GetHeight(e.Graphics)
                        yPos = yPos + f_f
                    End If
                    ' Mesa
                    If My.Settings.visi_mesa = True Then
                        ' comedor and mesa are joined with a slash: comedor "1" and mesa "7" print
                        ' "sala: 1/7".
                        e.Graphics.DrawString("sala: " + .comedor.Text + "/" + .mesa.Text, fuente_mesa, Brushes.Black, Int(My.Settings.mesa_x) * 1.4, (Int(My.Settings.mesa_y) + Int(My.Settings.Sep_superior)))
                        yPos = yPos + fuente_mesa.GetHeight(e.Graphics)
                        yPos = yPos + f_f
                    End If
                    ' Num comensales
                    If My.Settings.visi_n_comen = True Then
                        ' The diner count is printed as the invoice form's n_comen text, without
                        ' any check or formatting.
                        e.Graphics.DrawString("Nº Comensales: " + .n_comen.Text, fuente_n_comen, Brushes.Black, Int(My.Settings.n_comen_x) * 1.4, (Int(My.Settings.n_comen_y) + Int(My.Settings.Sep_superior)))
                        yPos = yPos + fuente_n_comen.GetHeight(e.Graphics)
                        yPos = yPos + f_f
                    End If

                Case "2"
                    ' Nº DE FACTURA
                    If My.Settings.visi_n_fact = True Then
                        e.Graphics.DrawString("N ° de facture:" + num_f, fuente_n_fact, Brushes.Black, Int(My.Settings.n_fact_x) * 1.4, (Int(My.Settings.n_fact_y) + Int(My.Settings.Sep_superior)))
                        yPos = yPos + fuente_n_fact.GetHeight(e.Graphics)
                        yPos = yPos + f_f
                    End If
                    ' Local TPV
                    If My.Settings.visi_loc = True Then
                        e.Graphics.DrawString(Form1.Nlocal.Text + " - POS: " + Ntpv.Text, fuente_loc, Brushes.Black, Int(My.Settings.loc_x) * 1.4, (Int(My.Settings.loc_y) + Int(My.Settings.Sep_superior)))
                        yPos = yPos + fuente_loc.GetHeight(e.Graphics)
                        yPos = yPos + f_f
                    End If
                    ' Mesa
                    If My.Settings.visi_mesa = True Then
                        e.Graphics.DrawString("Salle à manger: " + .comedor.Text + "/" + .mesa.Text, fuente_mesa, Brushes.Black, Int(My.Settings.mesa_x) * 1.4, (Int(My.Settings.mesa_y) + Int(My.Settings.Sep_superior)))
                        yPos = yPos + fuente_mesa.GetHeight(e.Graphics)
                        yPos = yPos + f_f
                    End If
                    ' Num comensales
                    If My.Settings.visi_n_comen = True Then
                        e.Graphics.DrawString("Nombre de dîners: " + .n_comen.Text, fuente_n_comen, Brushes.Black, Int(My.Settings.n_comen_x) * 1.4, (Int(My.Settings.n_comen_y) + Int(My.Settings.Sep_superior)))
                        yPos = yPos + fuente_n_comen.GetHeight(e.Graphics)
                        yPos = yPos + f_f
                    End If
                Case "3"
                    ' Nº DE FACTURA
                    If My.Settings.visi_n_fact = True Then
                        e.Graphics.DrawString("Invoice Number:" + num_f, fuente_n_fact, Brushes.Black, Int(My.Settings.n_fact_x) * 1.4, (Int(My.Settings.n_fact_y) + Int(My.Settings.Sep_superior)))
                        yPos = yPos + fuente_n_fact.GetHeight(e.Graphics)
                        yPos = yPos + f_f
                    End If
                    ' Local TPV
                    If My.Settings.visi_loc = True Then
                        e.Graphics.DrawString(Form1.Nlocal.Text + "- POS No." + Ntpv.Text, fuente_loc, Brushes.Black, Int(My.Settings.loc_x) * 1.4, (Int(My.Settings.loc_y) + Int(My.Settings.Sep_superior)))
                        yPos = yPos + fuente_loc.GetHeight(e.Graphics)
                        yPos = yPos + f_f
                    End If
                    ' Mesa
                    If My.Settings.visi_mesa = True Then
                        e.Graphics.DrawString("room:" + .comedor.Text + "/" + .mesa.Text, fuente_mesa, Brushes.Black, Int(My.Settings.mesa_x) * 1.4, (Int(My.Settings.mesa_y) + Int(My.Settings.Sep_superior)))
                        yPos = yPos + fuente_mesa.GetHeight(e.Graphics)
                        yPos = yPos + f_f
                    End If
                    ' Num comensales
                    If My.Settings.visi_n_comen = True Then
                        e.Graphics.DrawString("No. diners:" + .n_comen.Text, fuente_n_comen, Brushes.Black, Int(My.Settings.n_comen_x) * 1.4, (Int(My.Settings.n_comen_y) + Int(My.Settings.Sep_superior)))
                        yPos = yPos + fuente_n_comen.GetHeight(e.Graphics)
                        yPos = yPos + f_f
                    End If
                Case Else
                    ' Nº DE FACTURA
                    If My.Settings.visi_n_fact = True Then
                        e.Graphics.DrawString("Factura Nº:" + num_f, fuente_n_fact, Brushes.Black, Int(My.Settings.n_fact_x) * 1.4, (Int(My.Settings.n_fact_y) + Int(My.Settings.Sep_superior)))
                        yPos = yPos + fuente_n_fact.GetHeight(e.Graphics)
                        yPos = yPos + f_f
                    End If
                    ' Local TPV
                    If My.Settings.visi_loc = True Then
                        e.Graphics.DrawString(Form1.Nlocal.Text + " - TPV Nº " + Ntpv.Text, fuente_loc, Brushes.Black, Int(My.Settings.loc_x) * 1.4, (Int(My.Settings.loc_y) + Int(My.Settings.Sep_superior)))
                        yPos = yPos + fuente_loc.GetHeight(e.Graphics)
                        yPos = yPos + f_f
                    End If
                    ' Mesa
                    If My.Settings.visi_mesa = True Then
                        e.Graphics.DrawString("sala: " + .comedor.Text + "/" + .mesa.Text, fuente_mesa, Brushes.Black, Int(My.Settings.mesa_x) * 1.4, (Int(My.Settings.mesa_y) + Int(My.Settings.Sep_superior)))
                        yPos = yPos + fuente_mesa.GetHeight(e.Graphics)
                        yPos = yPos + f_f
                    End If
                    ' Num comensales
                    If My.Settings.visi_n_comen = True Then
                        e.Graphics.DrawString("Nº Comensales: " + .n_comen.Text, fuente_n_comen, Brushes.Black, Int(My.Settings.n_comen_x) * 1.4, (Int(My.Settings.n_comen_y) + Int(My.Settings.Sep_superior)))
                        yPos = yPos + fuente_n_comen.GetHeight(e.Graphics)
                        yPos = yPos + f_f
                    End If
            End Select
            '=== FIN Datos Ticket ===

            '==== FIN Cabecera ====

            '==== INICIO Articulos ====

            ' SELECCION DE FUENTE

            font1 = New Font("Arial", 9, FontStyle.Bold)
            ' font1 (9 pt bold) is used only for the grand total line. font2 (5 pt) is used for
            ' the footer company name and the final dot.
            font2 = New Font("Arial", 5, FontStyle.Regular)

            ' The article area starts at fixed positions, not below the header items. Ticket
            ' headings begin at 155 and lines at 195, both shifted down by Sep_superior. ent_y is
            ' replaced on the first ticket, so 195 only survives when no ticket matches, and the
            ' totals block then starts from it.
            ent_y = 195 + Int(My.Settings.Sep_superior)
            ent_y_cab = 155 + Int(My.Settings.Sep_superior)

            ' The shared connection is closed before it is reopened, so that Open starts from a
            ' closed state.
            If Form1.dbCon Is Nothing Then
            Else
                Form1.dbCon.Close()
            End If
            ' If Open throws for any reason, the empty Catch calls Form1.Conexion. This includes
            ' dbCon being Nothing, where the Close above was skipped.
            Try
                Form1.dbCon.Open()
            Catch
                Form1.Conexion()
            End Try

            tabla = "TICKETS"

            Dim cmd1 As New MySqlCommand
            Dim cmd As New MySqlCommand
            cmd1.Connection = Form1.dbCon
            ' The table name is a fixed constant joined into the SQL text, while series and number
            ' are passed as parameters. The reader therefore returns every TICKETS row billed
            ' under this invoice, in whatever order the server sends them.
            cmd1.CommandText = "SELECT * FROM " & tabla & " where (serie_factura = @serie_factura) and (numero_factura = @numero_factura)"
            cmd1.Parameters.AddWithValue("@serie_factura", .serie_f.Text)
            cmd1.Parameters.AddWithValue("@numero_factura", .n_fact.Text)

            cmd1.CommandType = CommandType.Text
            Dim dbReader1 As IDataReader
            ' dbReader1 stays open on Form1.dbCon for the whole loop, which is why each ticket's
            ' lines are read over the separate Form1.dbCon2: a MySQL connection serves only one
            ' open reader at a time.
            dbReader1 = cmd1.ExecuteReader

            ' Leemos los datos obtenidos

            While dbReader1.Read

                ' For each ticket, a heading row is drawn at ent_y_cab. It shows the ticket number
                ' and date from the row at X 10, and the quantity, unit and amount column titles
                ' at X 540, 600 and 660. Only the column titles change with the language; the
                ' ticket label text is the same in every case.
                Select Case My.Settings.idioma

                    Case "1"
                        ' Dibujamos las cabeceras
                        yPos = yPos + f_f
                        e.Graphics.DrawString("Ticket/Albaran Nº: " & dbReader1("n_ticket") & " Fecha: " & dbReader1("fecha"), fuente, Brushes.Black, 10, ent_y_cab)
                        e.Graphics.DrawString("Cant", fuente, Brushes.Black, 540, ent_y_cab)
                        e.Graphics.DrawString("Unidad", fuente, Brushes.Black, 600, ent_y_cab)
                        e.Graphics.DrawString("Importe", fuente, Brushes.Black, 660, ent_y_cab)

                        ' ent_y_cab moves 20 down, and a rule is drawn there from X 10 to 760
                        ' under the heading.
                        ent_y_cab = ent_y_cab + 20
                        ' Rayado
                        e.Graphics.DrawLine(Pens.Black, 10, ent_y_cab, 760, ent_y_cab)
                    Case "2"
                        ' Dibujamos las cabeceras
                        yPos = yPos + f_f
                        e.Graphics.DrawString("Ticket/Albaran Nº: " & dbReader1("n_ticket") & " Fecha: " & dbReader1("fecha"), fuente, Brushes.Black, 10, ent_y_cab)
                        e.Graphics.DrawString("Quantité", fuente, Brushes.Black, 540, ent_y_cab)
                        e.Graphics.DrawString("Unité", fuente, Brushes.Black, 600, ent_y_cab)
                        e.Graphics.DrawString("Montant", fuente, Brushes.Black, 660, ent_y_cab)

                        ent_y_cab = ent_y_cab + 20
                        ' Rayado
                        e.Graphics.DrawLine(Pens.Black, 10, ent_y_cab, 760, ent_y_cab)
                    Case "3"
                        ' Dibujamos las cabeceras
                        yPos = yPos + f_f
                        e.Graphics.DrawString("Ticket/Albaran Nº: " & dbReader1("n_ticket") & " Fecha: " & dbReader1("fecha"), fuente, Brushes.Black, 10, ent_y_cab)
                        e.Graphics.DrawString("Qty", fuente, Brushes.Black, 540, ent_y_cab)
                        e.Graphics.DrawString("Unity", fuente, Brushes.Black, 600, ent_y_cab)
                        e.Graphics.DrawString("Amount", fuente, Brushes.Black, 660, ent_y_cab)

                        ent_y_cab = ent_y_cab + 20
                        ' Rayado
                        e.Graphics.DrawLine(Pens.Black, 10, ent_y_cab, 760, ent_y_cab)
                    Case Else
                        ' Dibujamos las cabeceras
                        yPos = yPos + f_f
                        e.Graphics.DrawString("Ticket/Albaran Nº: " & dbReader1("n_ticket") & " Fecha: " & dbReader1("fecha"), fuente, Brushes.Black, 10, ent_y_cab)
                        e.Graphics.DrawString("Cant", fuente, Brushes.Black, 540, ent_y_cab)
                        e.Graphics.DrawString("Unidad", fuente, Brushes.Black, 600, ent_y_cab)
                        e.Graphics.DrawString("Importe", fuente, Brushes.Black, 660, ent_y_cab)

                        ent_y_cab = ent_y_cab + 20
                        ' Rayado
                        e.Graphics.DrawLine(Pens.Black, 10, ent_y_cab, 760, ent_y_cab)
                End Select

                ' Lines start 5 below the rule. For example, with Sep_superior 0 on the first
                ' ticket, the heading is at 155, the rule at 175 and the first line at 180.
                ent_y = ent_y_cab + 5

                Dim hora As String
                hora = Format(Now.Date, "yyyy/MM/dd")

                Dim ntabla As String
                Select Case Form1.conn.Text
                    Case "1"
                        ntabla = "L_TICKETS_APAR"
                    Case "2"
                        ntabla = "L_TICKETS_APAR"
                End Select

                ' Miramos si existe tabla temporal por si se imprime antes de dejar cuenta
                Dim tabla_temp As String
                tabla_temp = "temp_linea_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text
                Dim cmd2 As New MySqlCommand
                Dim cmd3 As New MySqlCommand

                ' dbCon2 is closed and reopened for every ticket, because it is closed again once
                ' that ticket's lines are read. An exception from this Open is not caught here and
                ' leaves the method.
                If Form1.dbCon2 Is Nothing Then
                Else
                    Form1.dbCon2.Close()
                End If
                Form1.dbCon2.Open()

                cmd2.Connection = Form1.dbCon2
                ' Lines are matched only by ticket number, which is taken as text from the current
                ' TICKETS row.
                cmd2.CommandText = "SELECT ID,Desc_art,num_art,total_importe FROM L_TICKETS where (n_ticket = @n_ticket);"
                cmd2.Parameters.AddWithValue("@n_ticket", dbReader1("n_Ticket").ToString())
                cmd2.CommandType = CommandType.Text

                dbReader2 = cmd2.ExecuteReader
                While dbReader2.Read

                    ' The invoice form's tipo chooses the line layout. "N" and "R" draw the same
                    ' columns and differ only in the order of the formatting steps. Any other
                    ' value draws no lines, adds nothing to total and leaves ent_y unchanged,
                    ' while the ticket heading and its stored total are still printed.
                    Select Case alta_FACTURAS_A_CLIENTES_TPV.tipo.Text
                        Case "N"
                            Dim total_x As Integer
                            Dim imp1 As String
                            Dim num_art1 As String
                            Dim e_uni As String

                            ' A line with an empty quantity gets a "-> " prefix. Mid then cuts the
                            ' text, prefix included, to 60 characters.
                            If dbReader2.Item("num_art") = "" Then
                                e.Graphics.DrawString(Mid("-> " & dbReader2.Item("desc_art"), 1, 60), fuente, Brushes.Black, 10, ent_y)
                            Else
                                e.Graphics.DrawString(Mid(dbReader2.Item("desc_art"), 1, 60), fuente, Brushes.Black, 10, ent_y)
                            End If

                            ' The quantity is drawn as stored, left-aligned at X 550.
                            e.Graphics.DrawString(dbReader2.Item("num_art"), fuente, Brushes.Black, 550, ent_y)

                            total_x = 660

                            imp1 = dbReader2.Item("total_importe")

                            ' total adds each line amount rounded to 2 decimals. CDbl parses imp1
                            ' using the current culture's number format.
                            total = total + Math.Round(CDbl(imp1), 2)

                            Dim o As Integer = 0
                            Dim cadena As String = ""
                            Dim longitud As Integer = 0
                            Dim s2 As Integer = 0
                            Dim encontrado3 As Boolean = False
                            Dim cadena1 As String = ""

                            ' Contamos la longitud total del texto
                            longitud = Len((Int(imp1)))

                            For o = 1 To longitud
                                'Buscamos inicio de la cadena
                                cadena = Mid(imp1, o, 1)
                                ' Corregimos  si encontramos punto o coma
                                If cadena = "," Or encontrado3 = True Then
                                    If cadena <> "" And cadena <> " " Then
                                        s2 = s2 + 1
                                        encontrado3 = True
                                        cadena1 = cadena1 + cadena
                                    End If
                                Else

                                End If
                            Next
                            ' The padding brings the amount to two decimals. s2 = 2 (one decimal)
                            ' adds "0", so "12,5" becomes "12,50" when the scan has covered both
                            ' the comma and the 5. s2 = 1 (a trailing comma) adds "00". s2 = 0 (no
                            ' comma seen) adds ",00", so "12" becomes "12,00". Two or more
                            ' decimals add nothing.
                            If s2 = 2 Then
                                imp1 = imp1 & "0"
                            End If
                            If s2 = 1 Then
                                imp1 = imp1 & "00"
                            End If
                            If s2 = 0 Then
                                imp1 = imp1 & ",00"
                            End If

                            num_art1 = dbReader2.Item("num_art")

                            ' The unit price is worked out only for a non-empty, non-zero
                            ' quantity. Lines without a quantity therefore never divide by zero
                            ' and leave the unit column blank. AndAlso keeps CDbl from running on
                            ' an empty quantity.
                            If num_art1 <> "" AndAlso CDbl(num_art1) <> 0 Then

                                ' The unit price is derived as amount divided by quantity,
                                ' rounded to 2 decimals, e.g. 12,50 / 2 = 6,25. The Double result
                                ' becomes text through the current culture, so the comma scan
                                ' below relies on a comma decimal separator.
                                e_uni = Math.Round(CDbl(imp1) / CDbl(dbReader2.Item("num_art")), 2)

                                Dim posic6 As Integer = 0
                                Dim cadena6 As String = ""
                                Dim longitud6 As Integer = 0
                                Dim x6 As Integer = 0
                                Dim encontrado6 As Boolean = False
                                Dim cadena7 As String = ""

                                ' Contamos la longitud total del texto
                                longitud6 = Len((Int(e_uni)))

                                ' The unit price goes through the same comma scan and padding as
                                ' the line amount, so "6,3" becomes "6,30" and "6" becomes "6,00".
                                For posic6 = 1 To longitud6
                                    'Buscamos inicio de la cadena
                                    cadena6 = Mid(e_uni, posic6, 1)
                                    ' Corregimos  si encontramos punto o coma
                                    If cadena6 = "," Or encontrado6 = True Then
                                        If cadena6 <> "" And cadena6 <> " " Then
                                            x6 = x6 + 1
                                            encontrado6 = True
                                            cadena7 = cadena7 + cadena6
                                        End If
                                    Else

                                    End If
                                Next
                                If x6 = 2 Then
                                    e_uni = e_uni & "0"
                                End If
                                If x6 = 1 Then
                                    e_uni = e_uni & "00"
                                End If
                                If x6 = 0 Then
                                    e_uni = e_uni & ",00"
                                End If

                                'imprimir precio unidad
                                Select Case Len(e_uni)
                                    Case 4
                                        ent_x_art = 613
                                    Case 5
                                        ent_x_art = 607
                                    Case 6
                                        ent_x_art = 600
                                    Case 7
                                        ent_x_art = 595
                                    Case 8
                                        ent_x_art = 590
                                End Select
                                e.Graphics.DrawString(e_uni, fuente, Brushes.Black, ent_x_art, ent_y)

                            Else
                                ' articulos no numericos
                            End If

                            ' The amount is aligned the same way, one column further right: "6,25"
                            ' at 673, "12,50" at 667, 8 characters at 650. Lengths outside 4 to 8
                            ' keep the 660 set above.
                            Select Case Len(imp1)
                                Case 4
                                    total_x = 673
                                Case 5
                                    total_x = 667
                                Case 6
                                    total_x = 660
                                Case 7
                                    total_x = 655
                                Case 8
                                    total_x = 650
                            End Select

                            ' imprimir el_total del articulo
                            e.Graphics.DrawString(imp1, fuente, Brushes.Black, total_x, ent_y)

                            ' Each line advances 15 units down the page.
                            ent_y = ent_y + 15

                        ' The "R" layout draws the same description, quantity, unit price and
                        ' amount, but it works out the unit price before imp1 is padded. The
                        ' quotient is the same either way, because CDbl reads "12,5" and "12,50"
                        ' as the same number.
                        Case "R"
                            Dim total_x As Integer
                            Dim imp1 As String
                            Dim num_art1 As String
                            Dim e_uni As String

                            ' dbReader2!Num_art is the bang form of dbReader2("Num_art"), a lookup
                            ' of the same column by name.
                            If dbReader2!Num_art = "" Then
                                e.Graphics.DrawString(Mid("-> " & dbReader2("desc_Art"), 1, 60), fuente, Brushes.Black, 10, ent_y)
                            Else
                                e.Graphics.DrawString(Mid(dbReader2("desc_Art"), 1, 60), fuente, Brushes.Black, 10, ent_y)
                            End If

                            e.Graphics.DrawString(dbReader2!Num_art, fuente, Brushes.Black, 550, ent_y)

                            total_x = 660

                            imp1 = dbReader2.Item("total_importe")

                            total = total + Math.Round(CDbl(imp1), 2)

                            Dim o As Integer = 0
                            Dim cadena As String = ""
                            Dim longitud As Integer = 0
                            Dim s2 As Integer = 0
                            Dim encontrado3 As Boolean = False
                            Dim cadena1 As String = ""

                            ' Contamos la longitud total del texto
                            longitud = Len((Int(imp1)))

                            num_art1 = dbReader2!num_art

                            If num_art1 <> "" AndAlso CDbl(num_art1) <> 0 Then

                                ' imp1 is still unpadded at this point: "12,5" divided by quantity
                                ' 2 gives 6,25.
                                e_uni = Math.Round(CDbl(imp1) / CDbl(dbReader2.Item("num_art")), 2)

                                Dim posic6 As Integer = 0
                                Dim cadena6 As String = ""
                                Dim longitud6 As Integer = 0
                                Dim x6 As Integer = 0
                                Dim encontrado6 As Boolean = False
                                Dim cadena7 As String = ""

                                ' Contamos la longitud total del texto
                                longitud6 = Len((Int(e_uni)))

                                For posic6 = 1 To longitud6
                                    'Buscamos inicio de la cadena
                                    cadena6 = Mid(e_uni, posic6, 1)
                                    ' Corregimos  si encontramos punto o coma
                                    If cadena6 = "," Or encontrado6 = True Then
                                        If cadena6 <> "" And cadena6 <> " " Then
                                            x6 = x6 + 1
                                            encontrado6 = True
                                            cadena7 = cadena7 + cadena6
                                        End If
                                    Else

                                    End If
                                Next
                                If x6 = 2 Then
                                    e_uni = e_uni & "0"
                                End If
                                If x6 = 1 Then
                                    e_uni = e_uni & "00"
                                End If
                                If x6 = 0 Then
                                    e_uni = e_uni & ",00"
                                End If

                                'imprimir precio unidad
                                Select Case Len(e_uni)
                                    Case 4
                                        ent_x_art = 613
                                    Case 5
                                        ent_x_art = 607
                                    Case 6
                                        ent_x_art = 600
                                    Case 7
                                        ent_x_art = 595
                                    Case 8
                                        ent_x_art = 590
                                End Select
                                e.Graphics.DrawString(e_uni, fuente, Brushes.Black, ent_x_art, ent_y)

                            Else
                                ' articulos no numericos
                            End If

                            ' The amount is padded only after the unit price has been drawn. The
                            ' scan and the padding rules match the "N" branch.
                            For o = 1 To longitud
                                'Buscamos inicio de la cadena
                                cadena = Mid(imp1, o, 1)
                                ' Corregimos  si encontramos punto o coma
                                If cadena = "," Or encontrado3 = True Then
                                    If cadena <> "" And cadena <> " " Then
                                        s2 = s2 + 1
                                        encontrado3 = True
                                        cadena1 = cadena1 + cadena
                                    End If
                                Else

                                End If
                            Next
                            If s2 = 2 Then
                                imp1 = imp1 & "0"
                            End If
                            If s2 = 1 Then
                                imp1 = imp1 & "00"
                            End If
                            If s2 = 0 Then
                                imp1 = imp1 & ",00"
                            End If

                            ' Same alignment table as the "N" branch, keyed on the padded amount
                            ' length.
                            Select Case Len(imp1)
                                Case 4
                                    total_x = 673
                                Case 5
                                    total_x = 667
                                Case 6
                                    total_x = 660
                                Case 7
                                    total_x = 655
                                Case 8
                                    total_x = 650
                            End Select

                            ' imprimir el total del articulo
                            e.Graphics.DrawString(imp1, fuente, Brushes.Black, total_x, ent_y)

                            ent_y = ent_y + 15

                    End Select

                End While
                ' The line reader and dbCon2 are closed for each ticket, so the next ticket
                ' reopens dbCon2 for a fresh reader.
                dbReader2.Close()
                Form1.dbCon2.Close()
                dbReader2 = Nothing
                Dim cad_total As String
                ' cad_total is total turned into text in the current culture, then padded to two
                ' decimals with the same comma scan used for lines.
                cad_total = total
                Dim posi_total As Integer = 0
                Dim linea_total As String = ""
                Dim puntos As Integer = 0
                Dim posici_total As Integer = 0
                Dim encontrado_total As Boolean = False
                Dim cadena_total As String = ""
                puntos = Len(Int(cad_total))
                For posi_total = 1 To puntos
                    'Buscamos inicio de la cadena
                    linea_total = Mid(cad_total, posi_total, 1)
                    ' Corregimos  si encontramos punto o coma
                    If linea_total = "," Or encontrado_total = True Then
                        If linea_total <> "" And linea_total <> " " Then
                            posici_total = posici_total + 1
                            encontrado_total = True
                            cadena_total = cadena_total & linea_total
                        End If
                    Else
                    End If
                Next
                If posici_total = 2 Then
                    cad_total = cad_total & "0"
                End If
                If posici_total = 1 Then
                    cad_total = cad_total & "00"
                End If
                If posici_total = 0 Then
                    cad_total = cad_total & ",00"
                End If

                ' The ticket's total line prints the importe_total stored in the TICKETS row, as
                ' read, followed by Form1's currency symbol, at X 60 on the current ent_y.
                e.Graphics.DrawString("Total Ticket/ Albaran  = " & dbReader1("importe_total") & " " & Form1.simbolo_moneda.Text, fuente, Brushes.Black, 60, ent_y)
                ' total restarts at zero for the next ticket, and that ticket's heading begins 20
                ' below this total line.
                total = 0.0
                ent_y_cab = ent_y + 20

            End While

            ' The ticket reader and dbCon are closed only after every ticket has been drawn.
            dbReader1.Close()
            Form1.dbCon.Close()

            ' With Impri_total_Abajo other than "1", the totals block is pinned low on the
            ' page at 970 + 25, or follows the last ticket when the tickets pass it. With "1",
            ' it follows directly after the last article line.
            If My.Settings.Impri_total_Abajo <> "1" Then
                ent_y = Math.Max(970, ent_y)
            End If

            ' Imprimir TOTALes
            ent_y = ent_y + 25

            ' A "--" discount is written back to dto on this form as "0". The form then shows 0
            ' after printing, and CDbl below can parse the value.
            If dto.Text = "--" Then
                dto.Text = "0"
            End If

            ' si se ha utilizado descuento para el ticket
            If CDbl(dto.Text) > CDbl(ndto.Text) And ndto.Text <> "0" And dto.Text <> "--" Then
                ndto.Text = dto.Text
            End If

            ' The discount line is printed only when ndto is not "0". Cases "1" and Else then
            ' print three base and VAT pairs (base_i/iva, base_i2/iva2, base_i3/iva3), while "2"
            ' and "3" print only the first pair. Every line is 15 apart at X 10 and shows the
            ' invoice form's text as is, followed by Form1's currency symbol.
            Select Case My.Settings.idioma

                Case "1"
                    If ndto.Text <> "0" Then
                        e.Graphics.DrawString("Dto: " + ndto.Text + "%", fuente, Brushes.Black, 10, ent_y)
                        ent_y = ent_y + 15
                    Else
                    End If

                    ' The base and VAT texts are printed as the invoice form shows them, with no
                    ' padding, unlike the line amounts and the grand total.
                    e.Graphics.DrawString("Base Imponible: " + .base_i.Text + " " + Form1.simbolo_moneda.Text, fuente, Brushes.Black, 10, ent_y)

                    ent_y = ent_y + 15
                    e.Graphics.DrawString("Iva (" + .iva.Text + " %): " + .imp_iva.Text + " " + Form1.simbolo_moneda.Text, fuente, Brushes.Black, 10, ent_y)

                    ent_y = ent_y + 15

                    e.Graphics.DrawString("Base Imponible: " + .base_i2.Text + " " + Form1.simbolo_moneda.Text, fuente, Brushes.Black, 10, ent_y)

                    ent_y = ent_y + 15

                    e.Graphics.DrawString("Iva2 (" + .iva2.Text + " %): " + .imp_iva2.Text + " " + Form1.simbolo_moneda.Text, fuente, Brushes.Black, 10, ent_y)

                    ent_y = ent_y + 15

                    e.Graphics.DrawString("Base Imponible: " + .base_i3.Text + " " + Form1.simbolo_moneda.Text, fuente, Brushes.Black, 10, ent_y)
                    ent_y = ent_y + 15

                    e.Graphics.DrawString("Iva3 (" + .iva3.Text + " %): " + .imp_iva3.Text + " " + Form1.simbolo_moneda.Text, fuente, Brushes.Black, 10, ent_y)

                    ent_y = ent_y + 15
                ' The French labels cover the discount, the first taxable base and its VAT only.
                Case "2"
                    If ndto.Text <> "0" Then
                        e.Graphics.DrawString("Rabais: " + ndto.Text + "%", fuente, Brushes.Black, 10, ent_y)
                        ent_y = ent_y + 15
                    Else
                    End If

                    e.Graphics.DrawString("Assiette fiscale: " + .base_i.Text + " " + Form1.simbolo_moneda.Text, fuente, Brushes.Black, 10, ent_y)

                    ent_y = ent_y + 15
                    e.Graphics.DrawString("Impôt (" + .iva.Text + " %): " + .imp_iva.Text + " " + Form1.simbolo_moneda.Text, fuente, Brushes.Black, 10, ent_y)

                    ent_y = ent_y + 15
                ' The English labels cover the discount, the first taxable base and its VAT only.
                Case "3"
                    If ndto.Text <> "0" Then
                        e.Graphics.DrawString("Discount:" + ndto.Text + "%", fuente, Brushes.Black, 10, ent_y)
                        ent_y = ent_y + 15
                    Else
                    End If

                    e.Graphics.DrawString("Taxable: " + .base_i.Text + " " + Form1.simbolo_moneda.Text, fuente, Brushes.Black, 10, ent_y)

                    ent_y = ent_y + 15
                    e.Graphics.DrawString("VAT (" + .iva.Text + "%): " + .imp_iva.Text + " " + Form1.simbolo_moneda.Text, fuente, Brushes.Black, 10, ent_y)

                    ent_y = ent_y + 15
                Case Else
                    If ndto.Text <> "0" Then
                        e.Graphics.DrawString("Dto: " + ndto.Text + "%", fuente, Brushes.Black, 10, ent_y)
                        ent_y = ent_y + 15
                    Else
                    End If

                    e.Graphics.DrawString("Base Imponible: " + .base_i.Text + " " + Form1.simbolo_moneda.Text, fuente, Brushes.Black, 10, ent_y)

                    ent_y = ent_y + 15
                    e.Graphics.DrawString("Iva (" + .iva.Text + " %): " + .imp_iva.Text + " " + Form1.simbolo_moneda.Text, fuente, Brushes.Black, 10, ent_y)

                    ent_y = ent_y + 15

                    e.Graphics.DrawString("Base Imponible: " + .base_i2.Text + " " + Form1.simbolo_moneda.Text, fuente, Brushes.Black, 10, ent_y)

                    ent_y = ent_y + 15

                    e.Graphics.DrawString("Iva2 (" + .iva2.Text + " %): " + .imp_iva2.Text + " " + Form1.simbolo_moneda.Text, fuente, Brushes.Black, 10, ent_y)

                    ent_y = ent_y + 15

                    e.Graphics.DrawString("Base Imponible: " + .base_i3.Text + " " + Form1.simbolo_moneda.Text, fuente, Brushes.Black, 10, ent_y)
                    ent_y = ent_y + 15

                    e.Graphics.DrawString("Iva3 (" + .iva3.Text + " %): " + .imp_iva3.Text + " " + Form1.simbolo_moneda.Text, fuente, Brushes.Black, 10, ent_y)

                    ent_y = ent_y + 15
            End Select

            ' Ponemos los puntos antes de la coma del precio
            Dim cad_total_ As String
            ' The grand total comes from the invoice form's total text, not from the ticket sums
            ' drawn above.
            cad_total_ = .total.Text
            Dim posi_total_ As Integer = 0
            Dim linea_total_ As String = ""
            Dim puntos_ As Integer = 0
            Dim posici_total_ As Integer = 0
            Dim encontrado_total_ As Boolean = False
            Dim cadena_total_ As String = ""
            puntos_ = Len(Int(cad_total_))
            ' Dots are turned into commas before the scan, so "45.5" becomes "45,5" and is then
            ' padded to "45,50".
            cad_total_ = Replace(cad_total_, ".", ",")
            For posi_total_ = 1 To puntos_
                'Buscamos inicio de la cadena
                linea_total_ = Mid(cad_total_, posi_total_, 1)
                ' Corregimos  si encontramos punto o coma
                If linea_total_ = "," Or encontrado_total_ = True Then
                    If linea_total_ <> "" And linea_total_ <> " " Then
                        posici_total_ = posici_total_ + 1
                        encontrado_total_ = True
                        cadena_total_ = cadena_total_ & linea_total_
                    End If
                Else
                End If
            Next
            If posici_total_ = 2 Then
                cad_total_ = cad_total_ & "0"
            End If
            If posici_total_ = 1 Then
                cad_total_ = cad_total_ & "00"
            End If
            If posici_total_ = 0 Then
                cad_total_ = cad_total_ & ",00"
            End If

            ' The grand total uses font1, the 9-point bold font, with its label in the chosen
            ' language.
            Select Case My.Settings.idioma

                Case "1"
                    e.Graphics.DrawString("TOTAL IMPORTE: " + cad_total_ + " " + Form1.simbolo_moneda.Text, font1, Brushes.Black, 10, ent_y)

                Case "2"
                    e.Graphics.DrawString("MONTANT TOTAL: " + cad_total_ + " " + Form1.simbolo_moneda.Text, font1, Brushes.Black, 10, ent_y)
                Case "3"
                    e.Graphics.DrawString("TOTAL AMOUNT: " + cad_total_ + " " + Form1.simbolo_moneda.Text, font1, Brushes.Black, 10, ent_y)
                Case Else
                    e.Graphics.DrawString("TOTAL IMPORTE: " + cad_total_ + " " + Form1.simbolo_moneda.Text, font1, Brushes.Black, 10, ent_y)
            End Select

            ent_y = ent_y + 15

            ' When Impri_n_cuenta is "1", the bank name and account parts from the EMPRESA form
            ' are joined with single spaces on one line.
            If My.Settings.Impri_n_cuenta = "1" Then
                e.Graphics.DrawString(EMPRESA.desc_banco.Text + " " + EMPRESA.entidad.Text + " " + EMPRESA.oficina.Text + " " + EMPRESA.dc.Text + " " + EMPRESA.ncuenta.Text, fuente, Brushes.Black, 10, ent_y)
                ent_y = ent_y + 15
            End If

            ' The version footer uses the 5-point fuente2 with the text of Form1.ver.
            e.Graphics.DrawString("D-TPV " + Form1.ver.Text, fuente2, Brushes.Black, 10, ent_y)
            ent_y = ent_y + 15

            ' The footer company name is taken from the EMPRESA form, while the header used
            ' nempresa on this form.
            e.Graphics.DrawString(EMPRESA.nempresa.Text, font2, Brushes.Black, 10, ent_y)
            ent_y = ent_y + 10

            ' The extra 150 puts the final dot 160 units below the footer company name (10 and
            ' then 150).
            ent_y = ent_y + 150
            e.Graphics.DrawString(".", font2, Brushes.Black, 10, ent_y)
            ent_y = ent_y + 10

            ' HasMorePages is False, so this handler prints exactly one page. Anything drawn past
            ' the bottom edge, such as a long run of tickets, is not carried over to another page.
            e.HasMorePages = False

            Form1.dbCon2.Close()

            ' Every font created in this method is disposed here. Brushes.Black and Pens.Black are
            ' shared system objects and are not disposed. fuente is not disposed separately,
            ' because it is fuente1.
            fuente1.Dispose()
            fuente2.Dispose()
            font1.Dispose()
            font2.Dispose()
            fuente_empre.Dispose()
            fuente_cif_empre.Dispose()
            fuente_telefono_empre.Dispose()
            fuente_direcc_empre.Dispose()
            fuente_nom_cli.Dispose()
            fuente_cif_clie.Dispose()
            fuente_telefono_cli.Dispose()
            fuente_direcc_cli.Dispose()
            fuente_fecha_hora.Dispose()
            fuente_n_fact.Dispose()
            fuente_loc.Dispose()
            fuente_mesa.Dispose()
            fuente_n_comen.Dispose()

            ' Fin de ticket
        End With
    End Sub

End Class
