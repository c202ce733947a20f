' Prints a customised A4 invoice from a method with the signature of a PrintPage handler. It reads
' values from the invoice form alta_FACTURAS_A_CLIENTES_TPV, from TPV's own controls, and from
' Form1, EMPRESA and My.Settings. Header fields such as company, client, date, invoice number,
' location, table and diners are drawn at coordinates taken from settings, each with its own font
' and visibility flag, and with labels chosen by the idioma setting. The item table comes from
' MySQL: each row of GRUPO opens a section whose lines are read on a second connection, either
' from a per-ticket temporary table or from L_TICKETS depending on the invoice type, followed by a
' subtotal. A footer follows with the discount, up to four tax bases, the grand total, an optional
' bank account and the version. Amounts stay as text and are padded to two decimals after a comma
' by the same character scan, repeated for lines, unit prices, subtotals and the total.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing

Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Draws the whole invoice in one call and returns with HasMorePages set to False, so
    ''' everything has to fit on a single page. Vertical layout of the table and footer is driven by
    ''' rowcab (top of each group header) and rowfin (next free row), both in page units, while the
    ''' header section takes its coordinates straight from settings. The invoice form must be filled
    ''' in and Form1's connections usable before printing starts.
    ''' </summary>
    Private Sub prt_PrintFactura_A4_per_nuevo(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim posY As Single
        Dim rowfin As Integer
        Dim posx_unidad As Integer
        Dim lenght As Single
        Dim total As Double
        ' posY starts at the top margin and grows by the font height of each header field drawn,
        ' while the header DrawString calls themselves take their Y from settings.
        posY = e.MarginBounds.Top
        Dim posX As Single = e.MarginBounds.Left

        ' myFont (Arial 8), used through the alias miFuentecab, draws the item table, subtotals,
        ' discount, tax and bank lines; myInfo (Arial 5) is used only for the version line near
        ' the bottom.
        Dim myFont As New Font("Arial", 8, FontStyle.Regular)
        Dim myInfo As New Font("Arial", 5, FontStyle.Regular)

        Dim miFuentecab As System.Drawing.Font = myFont
        Dim n_fact As String
        n_fact = ""
        ' Inside this block, names starting with a dot such as .N_CLI, .base_i and .total are read
        ' from the invoice form alta_FACTURAS_A_CLIENTES_TPV, while bare names such as nempresa,
        ' ncli, dto, ndto or Ntpv are controls of TPV itself.
        With alta_FACTURAS_A_CLIENTES_TPV
            ' The invoice number in the header joins series and number with a slash, so series "A"
            ' and number "125" print as "A/125".
            n_fact = .serie_f.Text + "/" + .n_fact.Text

            ' Sep_superior is added to every header Y and to the starting rows of the item table,
            ' shifting the layout down by one amount. An empty value is replaced by "0" so that
            ' the Int(My.Settings.Sep_superior) calls below get a number, since converting an
            ' empty string raises a conversion error.
            If My.Settings.Sep_superior = "" Then My.Settings.Sep_superior = "0"
            ' Each header font size falls back to 10 when its setting is empty or zero, because
            ' the Font constructor rejects a size of zero or less. These assignments write into
            ' My.Settings, so the fallback values are what later readers of the same settings see
            ' in this session.
            If My.Settings.tama_fuen_empre = "" OrElse My.Settings.tama_fuen_empre = 0 Then My.Settings.tama_fuen_empre = 10
            If My.Settings.tama_fuen_cif_empre = "" OrElse My.Settings.tama_fuen_cif_empre = 0 Then My.Settings.tama_fuen_cif_empre = 10

            If My.Settings.tama_fuen_telefono_empre = "" OrElse My.Settings.tama_fuen_telefono_empre = 0 Then My.Settings.tama_fuen_telefono_empre = 10

            If My.Settings.tama_fuen_direcc_empre = "" OrElse My.Settings.tama_fuen_direcc_empre = 0 Then My.Settings.tama_fuen_direcc_empre = 10

            If My.Settings.tama_fuen_nom_cli = "" OrElse My.Settings.tama_fuen_nom_cli = 0 Then My.Settings.tama_fuen_nom_cli = 10

            If My.Settings.tama_fuen_cif_clie = "" OrElse My.Settings.tama_fuen_cif_clie = 0 Then My.Settings.tama_fuen_cif_clie = 10

            If My.Settings.tama_fuen_telefono_cli = "" OrElse My.Settings.tama_fuen_telefono_cli = 0 Then My.Settings.tama_fuen_telefono_cli = 10

            If My.Settings.tama_fuen_direcc_cli = "" OrElse My.Settings.tama_fuen_direcc_cli = 0 Then My.Settings.tama_fuen_direcc_cli = 10

            If My.Settings.tama_fuen_fecha_hora = "" OrElse My.Settings.tama_fuen_fecha_hora = 0 Then My.Settings.tama_fuen_fecha_hora = 10

            If My.Settings.tama_fuen_n_fact = "" OrElse My.Settings.tama_fuen_n_fact = 0 Then My.Settings.tama_fuen_n_fact = 10

            If My.Settings.tama_fuen_loc = "" OrElse My.Settings.tama_fuen_loc = 0 Then My.Settings.tama_fuen_loc = 10

            If My.Settings.tama_fuen_mesa = "" OrElse My.Settings.tama_fuen_mesa = 0 Then My.Settings.tama_fuen_mesa = 10

            If My.Settings.tama_fuen_n_comen = "" OrElse My.Settings.tama_fuen_n_comen = 0 Then My.Settings.tama_fuen_n_comen = 10

            ' Each header field gets its own font, built from a family name setting (t_fuen_...)
            ' and the size checked above; all thirteen fonts are created anew on each call.
            Dim fuen_empre As System.Drawing.Font = New Font(My.Settings.t_fuen_empre, My.Settings.tama_fuen_empre)
            Dim fuen_cif_empre As System.Drawing.Font = New Font(My.Settings.t_fuen_cif_empre, My.Settings.tama_fuen_cif_empre)
            Dim fuen_telefono_empre As System.Drawing.Font = New Font(My.Settings.t_fuen_telefono_empre, My.Settings.tama_fuen_telefono_empre)
            Dim fuen_direcc_empre As System.Drawing.Font = New Font(My.Settings.t_fuen_direcc_empre, My.Settings.tama_fuen_direcc_empre)
            Dim fuen_nom_cli As System.Drawing.Font = New Font(My.Settings.t_fuen_nom_cli, My.Settings.tama_fuen_nom_cli)
            Dim fuen_cif_clie As System.Drawing.Font = New Font(My.Settings.t_fuen_cif_clie, My.Settings.tama_fuen_cif_clie)
            Dim fuen_telefono_cli As System.Drawing.Font = New Font(My.Settings.t_fuen_telefono_cli, My.Settings.tama_fuen_telefono_cli)
            Dim fuen_direcc_cli As System.Drawing.Font = New Font(My.Settings.t_fuen_direcc_cli, My.Settings.tama_fuen_direcc_cli)
            Dim fuen_fecha_hora As System.Drawing.Font = New Font(My.Settings.t_fuen_fecha_hora, My.Settings.tama_fuen_fecha_hora)
            Dim fuen_n_fact As System.Drawing.Font = New Font(My.Settings.t_fuen_n_fact, My.Settings.tama_fuen_n_fact)
            Dim fuen_loc As System.Drawing.Font = New Font(My.Settings.t_fuen_loc, My.Settings.tama_fuen_loc)
            Dim fuen_mesa As System.Drawing.Font = New Font(My.Settings.t_fuen_mesa, My.Settings.tama_fuen_mesa)
            Dim fuen_n_comen As System.Drawing.Font = New Font(My.Settings.t_fuen_n_comen, My.Settings.tama_fuen_n_comen)

            ' Header fields ignore the page margins: X is the setting cut to a whole number by Int
            ' and scaled by 1.4, and Y is the setting plus Sep_superior. For example, empre_x
            ' "100", empre_y "30" and Sep_superior "20" place the company name at (140, 50). Each
            ' field is drawn only when its visi_ flag is True.
            If My.Settings.visi_empre = True Then
                e.Graphics.DrawString(nempresa.Text, fuen_empre, Brushes.Black, Int(My.Settings.empre_x) * 1.4, Int(My.Settings.empre_y) + Int(My.Settings.Sep_superior))
                ' GetHeight returns the line spacing of the font on this printer Graphics, so posY
                ' grows by one text line per field drawn.
                posY += fuen_empre.GetHeight(e.Graphics)
                posY += lenght
            End If
            If My.Settings.visi_cif_empre = True Then
                e.Graphics.DrawString(nif.Text, fuen_cif_empre, Brushes.Black, Int(My.Settings.cif_empre_x) * 1.4, Int(My.Settings.cif_empre_y) + Int(My.Settings.Sep_superior))
                posY += fuen_cif_empre.GetHeight(e.Graphics)
                posY += lenght
            End If
            If My.Settings.visi_telefono_empre = True Then
                e.Graphics.DrawString(telefono.Text, fuen_telefono_empre, Brushes.Black, Int(My.Settings.telefono_empre_x) * 1.4, Int(My.Settings.telefono_empre_y) + Int(My.Settings.Sep_superior))
                posY += fuen_telefono_empre.GetHeight(e.Graphics)
                posY += lenght
            End If
            If My.Settings.visi_direcc_empre = True Then
                e.Graphics.DrawString(direccion.Text, fuen_direcc_empre, Brushes.Black, Int(My.Settings.direcc_empre_x) * 1.4, Int(My.Settings.direcc_empre_y) + Int(My.Settings.Sep_superior))
                posY += fuen_direcc_empre.GetHeight(e.Graphics)
                posY += lenght
            End If

            ' The client block is chosen by idioma. Cases "1", "2" and "3" each compare ncli.Text
            ' with that language's word for no client (Ninguno, Aucun, None), and any other idioma
            ' repeats the check of "1". When ncli matches, no client field is printed; otherwise
            ' name, tax id, phone and address are each drawn if their visi_ flag is True. The four
            ' branches draw identically, so a layout change has to be repeated in each of them.
            Select Case My.Settings.idioma
                Case "1"

                    ' ncli is a TPV control, while the printed client details come from the
                    ' invoice form's N_CLI, APE_CLI, DNI_CLI, tel_cli and DIRECC_CLI.
                    If ncli.Text = "Ninguno" Then

                    Else

                        If My.Settings.visi_nom_cli = True Then
                            ' Name and surname are joined with one space, so an empty surname
                            ' leaves a trailing space.
                            e.Graphics.DrawString(.N_CLI.Text + " " + .APE_CLI.Text, fuen_nom_cli, Brushes.Black, Int(My.Settings.nombre_cli_x) * 1.4, Int(My.Settings.Nombre_cli_y) + Int(My.Settings.Sep_superior))
                            posY += fuen_nom_cli.GetHeight(e.Graphics)
                            posY += lenght

                        End If
                        If My.Settings.visi_cif_clie = True Then
                            e.Graphics.DrawString(.DNI_CLI.Text, fuen_cif_clie, Brushes.Black, Int(My.Settings.cif_clie_x) * 1.4, Int(My.Settings.cif_clie_y) + Int(My.Settings.Sep_superior))
                            posY += fuen_cif_clie.GetHeight(e.Graphics)
                            posY += lenght
                        End If
                        If My.Settings.visi_telefono_cli = True Then
                            e.Graphics.DrawString(.tel_cli.Text, fuen_telefono_cli, Brushes.Black, Int(My.Settings.telefono_cli_x) * 1.4, Int(My.Settings.telefono_cli_y) + Int(My.Settings.Sep_superior))
                            posY += fuen_telefono_cli.GetHeight(e.Graphics)
                            posY += lenght
                        End If
                        If My.Settings.visi_direcc_cli = True Then
                            e.Graphics.DrawString(.DIRECC_CLI.Text, fuen_direcc_cli, Brushes.Black, Int(My.Settings.direcc_cli_x) * 1.4, Int(My.Settings.direcc_cli_y) + Int(My.Settings.Sep_superior))
                            posY += fuen_direcc_cli.GetHeight(e.Graphics)
                            posY += lenght
                        End If
                    End If

                Case "2"
                    ' French branch: only the no-client word differs, and the drawing below
                    ' matches the Spanish branch.
                    If ncli.Text = "Aucun" Then

                    Else

                        If My.Settings.visi_nom_cli = True Then
                            e.Graphics.DrawString(.N_CLI.Text + " " + .APE_CLI.Text, fuen_nom_cli, Brushes.Black, Int(My.Settings.nombre_cli_x) * 1.4, Int(My.Settings.Nombre_cli_y) + Int(My.Settings.Sep_superior))
                            posY += fuen_nom_cli.GetHeight(e.Graphics)
                            posY += lenght

                        End If
                        If My.Settings.visi_cif_clie = True Then
                            e.Graphics.DrawString(.DNI_CLI.Text, fuen_cif_clie, Brushes.Black, Int(My.Settings.cif_clie_x) * 1.4, Int(My.Settings.cif_clie_y) + Int(My.Settings.Sep_superior))
                            posY += fuen_cif_clie.GetHeight(e.Graphics)
                            posY += lenght
                        End If
                        If My.Settings.visi_telefono_cli = True Then
                            e.Graphics.DrawString(.tel_cli.Text, fuen_telefono_cli, Brushes.Black, Int(My.Settings.telefono_cli_x) * 1.4, Int(My.Settings.telefono_cli_y) + Int(My.Settings.Sep_superior))
                            posY += fuen_telefono_cli.GetHeight(e.Graphics)
                            posY += lenght
                        End If
                        If My.Settings.visi_direcc_cli = True Then
                            e.Graphics.DrawString(.DIRECC_CLI.Text, fuen_direcc_cli, Brushes.Black, Int(My.Settings.direcc_cli_x) * 1.4, Int(My.Settings.direcc_cli_y) + Int(My.Settings.Sep_superior))
                            posY += fuen_direcc_cli.GetHeight(e.Graphics)
                            posY += lenght
                        End If
                    End If

                Case "3"

                    ' English branch, with "None" as the no-client word.
                    If ncli.Text = "None" Then

                    Else

                        If My.Settings.visi_nom_cli = True Then
                            e.Graphics.DrawString(.N_CLI.Text + " " + .APE_CLI.Text, fuen_nom_cli, Brushes.Black, Int(My.Settings.nombre_cli_x) * 1.4, Int(My.Settings.Nombre_cli_y) + Int(My.Settings.Sep_superior))
                            posY += fuen_nom_cli.GetHeight(e.Graphics)
                            posY += lenght

                        End If
                        If My.Settings.visi_cif_clie = True Then
                            e.Graphics.DrawString(.DNI_CLI.Text, fuen_cif_clie, Brushes.Black, Int(My.Settings.cif_clie_x) * 1.4, Int(My.Settings.cif_clie_y) + Int(My.Settings.Sep_superior))
                            posY += fuen_cif_clie.GetHeight(e.Graphics)
                            posY += lenght
                        End If
                        If My.Settings.visi_telefono_cli = True Then
                            e.Graphics.DrawString(.tel_cli.Text, fuen_telefono_cli, Brushes.Black, Int(My.Settings.telefono_cli_x) * 1.4, Int(My.Settings.telefono_cli_y) + Int(My.Settings.Sep_superior))
                            posY += fuen_telefono_cli.GetHeight(e.Graphics)
                            posY += lenght
                        End If
                        If My.Settings.visi_direcc_cli = True Then
                            e.Graphics.DrawString(.DIRECC_CLI.Text, fuen_direcc_cli, Brushes.Black, Int(My.Settings.direcc_cli_x) * 1.4, Int(My.Settings.direcc_cli_y) + Int(My.Settings.Sep_superior))
                            posY += fuen_direcc_cli.GetHeight(e.Graphics)
                            posY += lenght
                        End If
                    End If
                Case Else
                    ' Any idioma other than "1", "2" or "3" behaves like "1".
                    If ncli.Text = "Ninguno" Then

                    Else

                        If My.Settings.visi_nom_cli = True Then
                            e.Graphics.DrawString(.N_CLI.Text + " " + .APE_CLI.Text, fuen_nom_cli, Brushes.Black, Int(My.Settings.nombre_cli_x) * 1.4, Int(My.Settings.Nombre_cli_y) + Int(My.Settings.Sep_superior))
                            posY += fuen_nom_cli.GetHeight(e.Graphics)
                            posY += lenght

                        End If
                        If My.Settings.visi_cif_clie = True Then
                            e.Graphics.DrawString(.DNI_CLI.Text, fuen_cif_clie, Brushes.Black, Int(My.Settings.cif_clie_x) * 1.4, Int(My.Settings.cif_clie_y) + Int(My.Settings.Sep_superior))
                            posY += fuen_cif_clie.GetHeight(e.Graphics)
                            posY += lenght
                        End If
                        If My.Settings.visi_telefono_cli = True Then
                            e.Graphics.DrawString(.tel_cli.Text, fuen_telefono_cli, Brushes.Black, Int(My.Settings.telefono_cli_x) * 1.4, Int(My.Settings.telefono_cli_y) + Int(My.Settings.Sep_superior))
                            posY += fuen_telefono_cli.GetHeight(e.Graphics)
                            posY += lenght
                        End If
                        If My.Settings.visi_direcc_cli = True Then
                            e.Graphics.DrawString(.DIRECC_CLI.Text, fuen_direcc_cli, Brushes.Black, Int(My.Settings.direcc_cli_x) * 1.4, Int(My.Settings.direcc_cli_y) + Int(My.Settings.Sep_superior))
                            posY += fuen_direcc_cli.GetHeight(e.Graphics)
                            posY += lenght
                        End If
                    End If
            End Select

            If My.Settings.visi_fecha_hora = True Then
                ' Prints the moment of printing from Now in the current culture's default format,
                ' not a date stored with the invoice, so a reprint shows a later time.
                e.Graphics.DrawString(Now.ToString(), fuen_fecha_hora, Brushes.Black, Int(My.Settings.fecha_hora_x) * 1.4, Int(My.Settings.fecha_hora_y) + Int(My.Settings.Sep_superior))
                posY += fuen_fecha_hora.GetHeight(e.Graphics)
                posY += lenght
            End If

            ' Invoice number, location, room/table and diners are drawn with labels in the
            ' language chosen by idioma, and the Else branch repeats the Spanish texts of "1".
            ' Only the label text differs between branches; positions, fonts and visibility flags
            ' are shared.
            Select Case My.Settings.idioma
                Case "1"
                    If My.Settings.visi_n_fact = True Then
                        ' The label is followed directly by n_fact with no space, giving for
                        ' example "Factura Nº:A/125".
                        e.Graphics.DrawString("Factura Nº:" + n_fact, fuen_n_fact, Brushes.Black, Int(My.Settings.n_fact_x) * 1.4, Int(My.Settings.n_fact_y) + Int(My.Settings.Sep_superior))
                        posY += fuen_n_fact.GetHeight(e.Graphics)
                        posY += lenght
                    End If
                    If My.Settings.visi_loc = True Then
                        ' The location line joins Form1.Nlocal with this form's terminal number
                        ' Ntpv, so "Bar" and "2" give "Bar - TPV Nº 2".
                        e.Graphics.DrawString(Form1.Nlocal.Text + " - TPV Nº " + Ntpv.Text, fuen_loc, Brushes.Black, Int(My.Settings.loc_x) * 1.4, Int(My.Settings.loc_y) + Int(My.Settings.Sep_superior))
                        posY += fuen_loc.GetHeight(e.Graphics)
                        posY += lenght
                    End If
                    If My.Settings.visi_mesa = True Then
                        ' Room and table come from the invoice form's comedor and mesa, joined by
                        ' a slash.
                        e.Graphics.DrawString("sala: " + .comedor.Text + "/" + .mesa.Text, fuen_mesa, Brushes.Black, Int(My.Settings.mesa_x) * 1.4, Int(My.Settings.mesa_y) + Int(My.Settings.Sep_superior))
                        posY += fuen_mesa.GetHeight(e.Graphics)
                        posY += lenght
                    End If
                    If My.Settings.visi_n_comen = True Then
                        e.Graphics.DrawString("Nº Comensales: " + .n_comen.Text, fuen_n_comen, Brushes.Black, Int(My.Settings.n_comen_x) * 1.4, Int(My.Settings.n_comen_y) + Int(My.Settings.Sep_superior))
                        posY += fuen_n_comen.GetHeight(e.Graphics)
                        posY += lenght
                    End If
                Case "2"
                    If My.Settings.visi_n_fact = True Then
                        e.Graphics.DrawString("N ° de facture:" + n_fact, fuen_n_fact, Brushes.Black, Int(My.Settings.n_fact_x) * 1.4, Int(My.Settings.n_fact_y) + Int(My.Settings.Sep_superior))
                        posY += fuen_n_fact.GetHeight(e.Graphics)
                        posY += lenght
                    End If
                    If My.Settings.visi_loc = True Then
                        e.Graphics.DrawString(Form1.Nlocal.Text + " - POS: " + Ntpv.Text, fuen_loc, Brushes.Black, Int(My.Settings.loc_x) * 1.4, Int(My.Settings.loc_y) + Int(My.Settings.Sep_superior))
                        posY += fuen_loc.GetHeight(e.Graphics)
                        posY += lenght
                    End If
                    If My.Settings.visi_mesa = True Then
                        e.Graphics.DrawString("Salle à manger: " + .comedor.Text + "/" + .mesa.Text, fuen_mesa, Brushes.Black, Int(My.Settings.mesa_x) * 1.4, Int(My.Settings.mesa_y) + Int(My.Settings.Sep_superior))
                        posY += fuen_mesa.GetHeight(e.Graphics)
                        posY += lenght
                    End If
                    If My.Settings.visi_n_comen = True Then
                        e.Graphics.DrawString("Nombre de dîners: " + .n_comen.Text, fuen_n_comen, Brushes.Black, Int(My.Settings.n_comen_x) * 1.4, Int(My.Settings.n_comen_y) + Int(My.Settings.Sep_superior))
                        posY += fuen_n_comen.GetHeight(e.Graphics)
                        posY += lenght
                    End If
                Case "3"
                    If My.Settings.visi_n_fact = True Then
                        e.Graphics.DrawString("Invoice Number:" + n_fact, fuen_n_fact, Brushes.Black, Int(My.Settings.n_fact_x) * 1.4, Int(My.Settings.n_fact_y) + Int(My.Settings.Sep_superior))
                        posY += fuen_n_fact.GetHeight(e.Graphics)
                        posY += lenght
                    End If
                    If My.Settings.visi_loc = True Then
                        e.Graphics.DrawString(Form1.Nlocal.Text + "- POS No." + Ntpv.Text, fuen_loc, Brushes.Black, Int(My.Settings.loc_x) * 1.4, Int(My.Settings.loc_y) + Int(My.Settings.Sep_superior))
                        posY += fuen_loc.GetHeight(e.Graphics)
                        posY += lenght
                    End If
                    If My.Settings.visi_mesa = True Then
                        e.Graphics.DrawString("room:" + .comedor.Text + "/" + .mesa.Text, fuen_mesa, Brushes.Black, Int(My.Settings.mesa_x) * 1.4, Int(My.Settings.mesa_y) + Int(My.Settings.Sep_superior))
                        posY += fuen_mesa.GetHeight(e.Graphics)
                        posY += lenght
                    End If
                    If My.Settings.visi_n_comen = True Then
                        e.Graphics.DrawString("No. diners:" + .n_comen.Text, fuen_n_comen, Brushes.Black, Int(My.Settings.n_comen_x) * 1.4, Int(My.Settings.n_comen_y) + Int(My.Settings.Sep_superior))
                        posY += fuen_n_comen.GetHeight(e.Graphics)
                        posY += lenght
                    End If
                Case Else
                    If My.Settings.visi_n_fact = True Then
                        e.Graphics.DrawString("Factura Nº:" + n_fact, fuen_n_fact, Brushes.Black, Int(My.Settings.n_fact_x) * 1.4, Int(My.Settings.n_fact_y) + Int(My.Settings.Sep_superior))
                        posY += fuen_n_fact.GetHeight(e.Graphics)
                        posY += lenght
                    End If
                    If My.Settings.visi_loc = True Then
                        e.Graphics.DrawString(Form1.Nlocal.Text + " - TPV Nº " + Ntpv.Text, fuen_loc, Brushes.Black, Int(My.Settings.loc_x) * 1.4, Int(My.Settings.loc_y) + Int(My.Settings.Sep_superior))
                        posY += fuen_loc.GetHeight(e.Graphics)
                        posY += lenght
                    End If
                    If My.Settings.visi_mesa = True Then
                        e.Graphics.DrawString("sala: " + .comedor.Text + "/" + .mesa.Text, fuen_mesa, Brushes.Black, Int(My.Settings.mesa_x) * 1.4, Int(My.Settings.mesa_y) + Int(My.Settings.Sep_superior))
                        posY += fuen_mesa.GetHeight(e.Graphics)
                        posY += lenght
                    End If
                    If My.Settings.visi_n_comen = True Then
                        e.Graphics.DrawString("Nº Comensales: " + .n_comen.Text, fuen_n_comen, Brushes.Black, Int(My.Settings.n_comen_x) * 1.4, Int(My.Settings.n_comen_y) + Int(My.Settings.Sep_superior))
                        posY += fuen_n_comen.GetHeight(e.Graphics)
                        posY += lenght
                    End If
            End Select

            Dim fuen_letracab As Font
            Dim fuente_e_detallada_pie As Font

            ' fuen_letracab (Arial 9 bold) is used only for the grand total line, and
            ' fuente_e_detallada_pie (Arial 5) for the footer company name and the final dot.
            fuen_letracab = New Font("Arial", 9, FontStyle.Bold)
            fuente_e_detallada_pie = New Font("Arial", 5, FontStyle.Regular)

            ' Starting rows for the item table, both moved by Sep_superior. rowcab is where the
            ' first group header goes. rowfin is replaced inside the group loop, so 195 only
            ' survives when GRUPO returns no rows: with Sep_superior "0" the footer then begins at
            ' Max(1020, 195) + 25 = 1045, or at 220 when Impri_total_Abajo is "1".
            rowfin = 195 + Int(My.Settings.Sep_superior)
            Dim rowcab As Integer
            rowcab = 155 + Int(My.Settings.Sep_superior)

            ' dbCon is closed first when it exists, so the Open below starts from a closed
            ' connection, since opening an already open connection throws. If dbCon is Nothing,
            ' the Open call raises an exception that the Catch turns into a call to
            ' Form1.Conexion.
            If Form1.dbCon Is Nothing Then

            Else
                Form1.dbCon.Close()
            End If


            ' Any failure to open, of any exception type, falls back to Form1.Conexion, and the
            ' query below uses dbCon as if it were open afterwards.
            Try
                Form1.dbCon.Open()
            Catch
                Form1.Conexion()
            End Try
            Dim bandera_visual As Boolean
            Try
            Catch ex As MySql.Data.MySqlClient.MySqlException
                MsgBox(ex.Message.ToString())
                Form1.insertar_notificacion(" Error " + ex.Message.ToString)
                Form1.gestion_de_error(ex.Message.ToString)
                bandera_visual = False
            End Try

            Dim Consulta As String
            ' Groups come from table GRUPO in the order MySQL returns them, since the query has no
            ' ORDER BY. The loop reads the columns descripcion and id from each row.
            Consulta = "GRUPO"

            Dim comand As New MySqlCommand
            Dim comand2 As New MySqlCommand
            comand.Connection = Form1.dbCon
            comand.CommandText = "SELECT * " + _
                                 "FROM " + Consulta + ";"
            comand.CommandType = CommandType.Text

            ' This reader keeps dbCon busy for the whole group loop, and a MySQL connection
            ' carries only one open reader at a time, so the item lines of each group are read
            ' through the second connection dbCon2.
            Dim reader As IDataReader = comand.ExecuteReader()

            ' One pass per group: draw its header and rule, list its lines from rowfin downward,
            ' print its subtotal on the next free row, then set rowcab 20 units below it for the
            ' next group. A group with no lines is still printed, as a header followed by a
            ' subtotal of "0,00".
            While reader.Read()

                Select Case My.Settings.idioma
                    Case "1"
                        posY += lenght
                        ' Column layout shared by all four language branches: group description at
                        ' x 10, quantity title at 540, unit price title at 600 and amount title at
                        ' 660. Item values are drawn at 550 for quantity and near 600 and 660 for
                        ' the right-aligned figures.
                        e.Graphics.DrawString(reader("descripcion"), miFuentecab, Brushes.Black, 10, rowcab)
                        e.Graphics.DrawString("Cant", miFuentecab, Brushes.Black, 540, rowcab)
                        e.Graphics.DrawString("Unidad", miFuentecab, Brushes.Black, 600, rowcab)
                        e.Graphics.DrawString("Importe", miFuentecab, Brushes.Black, 660, rowcab)

                        ' The rule under the titles is drawn 20 units below them, running from x
                        ' 10 to 760.
                        rowcab += 20

                        e.Graphics.DrawLine(Pens.Black, 10, rowcab, 760, rowcab)

                    Case "2"

                        posY += lenght
                        e.Graphics.DrawString(reader("descripcion"), miFuentecab, Brushes.Black, 10, rowcab)
                        e.Graphics.DrawString("Quantité", miFuentecab, Brushes.Black, 540, rowcab)
                        e.Graphics.DrawString("Unité", miFuentecab, Brushes.Black, 600, rowcab)
                        e.Graphics.DrawString("Montant", miFuentecab, Brushes.Black, 660, rowcab)

                        rowcab += 20

                        ' It draw a line with the coordenades below.
                        e.Graphics.DrawLine(Pens.Black, 10, rowcab, 760, rowcab)

                    Case "3"
                        posY += lenght
                        e.Graphics.DrawString(reader("descripcion"), miFuentecab, Brushes.Black, 10, rowcab)
                        e.Graphics.DrawString("Qty", miFuentecab, Brushes.Black, 540, rowcab)
                        e.Graphics.DrawString("Unity", miFuentecab, Brushes.Black, 600, rowcab)
                        e.Graphics.DrawString("Amount", miFuentecab, Brushes.Black, 660, rowcab)

                        rowcab += 20

                        e.Graphics.DrawLine(Pens.Black, 10, rowcab, 760, rowcab)
                    Case Else
                        posY += lenght
                        e.Graphics.DrawString(reader("descripcion"), miFuentecab, Brushes.Black, 10, rowcab)
                        e.Graphics.DrawString("Cant", miFuentecab, Brushes.Black, 540, rowcab)
                        e.Graphics.DrawString("Unidad", miFuentecab, Brushes.Black, 600, rowcab)
                        e.Graphics.DrawString("Importe", miFuentecab, Brushes.Black, 660, rowcab)

                        rowcab += 20

                        ' It draw a line with the coordenades below.
                        e.Graphics.DrawLine(Pens.Black, 10, rowcab, 760, rowcab)

                End Select


                ' Lines start 5 units below the rule. With rowcab 155, the titles sit at 155, the
                ' rule at 175 and the first line at 180.
                rowfin = rowcab + 5


                Dim FechaT As String
                FechaT = Format(Now.Date, "yyyy/MM/dd")
                Dim tabla_lineas As String
                Select Case Form1.conn.Text
                    Case "1"
                        tabla_lineas = "L_TICKETS_APAR"
                    Case "2"
                        tabla_lineas = "L_TICKETS_APAR"
                End Select

                Dim ECuenta As String

                ' Name of the temporary line table for the current ticket, built from terminal,
                ' session and ticket numbers, so Ntpv "2", Nsesion "14" and Nticket "7" give
                ' temp_linea_2_14_7. It is concatenated into the SQL because a table name cannot
                ' be passed as a query parameter.
                ECuenta = "temp_linea_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text

                Dim command1 As New MySqlCommand
                Dim command2 As New MySqlCommand

                ' dbCon2 is closed and reopened for each group, and it is also closed after the
                ' group's lines are read, so each Open here starts from a closed connection.
                If Form1.dbCon2 Is Nothing Then

                Else
                    Form1.dbCon2.Close()
                End If


                Form1.dbCon2.Open()

                command1.Connection = Form1.dbCon2

                ' The invoice type selects the line source. "N" reads the current ticket's
                ' temporary table with columns articulo, cant and importe. "R" reads the stored
                ' lines of ticket ultitick.id_t from L_TICKETS, with desc_Art, num_art and
                ' total_importe. Both filter by the current group's id, passed as text.
                Select Case alta_FACTURAS_A_CLIENTES_TPV.tipo.Text
                    Case "N"
                        command1.CommandText = "SELECT * FROM " + ECuenta + " where GRUPO = @grupo;"
                        command1.Parameters.AddWithValue("@grupo", reader("id").ToString())
                    Case "R"
                        command1.CommandText = "SELECT ID,Desc_art,num_art,total_importe FROM L_TICKETS where (n_ticket = @n_ticket) and (GRUPO = @grupo);"
                        command1.Parameters.AddWithValue("@n_ticket", ultitick.id_t.Text)
                        command1.Parameters.AddWithValue("@grupo", reader("id").ToString())


                End Select



                command1.CommandType = CommandType.Text


                ' dr1 runs on dbCon2 while the outer group reader stays open on dbCon.
                Dim dr1 As IDataReader = command1.ExecuteReader()
                While (dr1.Read())

                    ' The row layout below is the same for both types; only the column names and
                    ' the point at which the amount text is padded differ.
                    Select Case alta_FACTURAS_A_CLIENTES_TPV.tipo.Text
                        Case "N"
                            ' A line with an empty quantity is printed with a "-> " prefix. Either
                            ' way the text is cut to its first 60 characters, prefix included.
                            If dr1("CANT") = "" Then
                                e.Graphics.DrawString(Mid("-> " & dr1("articulo"), 1, 60), miFuentecab, Brushes.Black, 10, rowfin)

                            Else
                                e.Graphics.DrawString(Mid(dr1("articulo"), 1, 60), miFuentecab, Brushes.Black, 10, rowfin)

                            End If


                            ' Quantity is drawn as stored, left-aligned at 550, unlike the
                            ' right-aligned money columns.
                            e.Graphics.DrawString(dr1("cant"), miFuentecab, Brushes.Black, 550, rowfin)
                            Dim posx_imp As Integer
                            posx_imp = 660
                            Dim im As String
                            Dim unidad As String

                            ' The amount is kept as text for printing, while total adds its value
                            ' parsed by CDbl in the current culture and rounded to 2 decimals;
                            ' that running sum becomes the group subtotal.
                            im = dr1("importe")
                            total = total + Math.Round(CDbl(im), 2)
                            Dim j As Integer
                            Dim k As String
                            Dim longitud As Integer
                            Dim num_p_decimal As Integer
                            Dim co_p_decimal As Boolean
                            Dim dec As String


                            j = 0
                            k = ""
                            longitud = 0
                            num_p_decimal = 0
                            co_p_decimal = False
                            dec = ""

                            longitud = Len(im)


                            ' Scans the amount once, character by character. From the first comma
                            ' onward, each character that is not a space is counted, so
                            ' num_p_decimal is the comma plus the decimal digits. For "12,5" the
                            ' count is 2, for "12,50" it is 3, and for "12" it is 0. Only a comma
                            ' starts the count, so text using a dot as separator counts 0.
                            For j = 1 To longitud

                                k = Mid(im, j, 1)
                                If k = "," Or co_p_decimal Then


                                    If k <> "" And k <> " " Then
                                        num_p_decimal = num_p_decimal + 1
                                        co_p_decimal = True
                                        dec = dec & k
                                    Else

                                    End If
                                Else

                                End If

                            Next

                            ' Pads to two decimals from that count: 2 (comma and one digit) gets
                            ' "0", 1 (a bare trailing comma) gets "00", and 0 (no comma) gets
                            ' ",00". So "12,5" becomes "12,50" and "12" becomes "12,00", while a
                            ' count of 3 or more is left as it is, so "1,234" keeps three
                            ' decimals.
                            If num_p_decimal = 2 Then
                                im = im & "0"
                            End If
                            If num_p_decimal = 1 Then
                                im = im & "00"
                            End If
                            If num_p_decimal = 0 Then
                                im = im & ",00"

                            End If


                            Dim tot As String
                            ' tot is the raw quantity text. AndAlso keeps CDbl from running on an
                            ' empty string, and a zero quantity also skips the unit price, so no
                            ' division by zero takes place.
                            tot = dr1("cant")

                            If tot <> "" AndAlso CDbl(tot) <> 0 Then
                                ' The unit price is the line amount divided by the quantity,
                                ' both parsed with CDbl in the current culture, rounded to 2
                                ' decimals. Rows with an empty or zero quantity get no unit price.
                                ' For example, "7,50" over "3" gives "2,5", which is padded to "2,50".
                                unidad = Math.Round(CDbl(im) / CDbl(dr1("cant")), 2)

                                Dim j_b As Integer
                                Dim k_b As String
                                Dim longitud_b As Integer
                                Dim num_p_decimal_b As Integer
                                Dim co_p_decimal_b As Boolean
                                Dim dec_b As String


                                j_b = 0
                                k_b = ""
                                longitud_b = 0
                                num_p_decimal_b = 0
                                co_p_decimal_b = False
                                dec_b = ""

                                ' The unit price text goes through the same comma count and
                                ' padding as the amount, so "2,5" becomes "2,50".
                                longitud_b = Len(unidad)


                                For j_b = 1 To longitud_b

                                    k_b = Mid(unidad, j_b, 1)
                                    If k_b = "," Or co_p_decimal_b Then


                                        If k_b <> "" And k_b <> " " Then
                                            num_p_decimal_b = num_p_decimal_b + 1
                                            co_p_decimal_b = True
                                            dec_b = dec_b & k_b
                                        Else

                                        End If
                                    Else

                                    End If

                                Next
                                If num_p_decimal_b = 2 Then
                                    unidad = unidad & "0"
                                End If
                                If num_p_decimal_b = 1 Then
                                    unidad = unidad & "00"
                                End If
                                If num_p_decimal_b = 0 Then
                                    unidad = unidad & ",00"


                                End If

                                ' Right-aligns the unit price by starting longer texts further
                                ' left: "2,50" (4 characters) at 613, "12,50" at 607, "125,00" at
                                ' 600, "1250,00" at 595 and "12500,00" at 590. posx_unidad is
                                ' declared for the whole method and never reset, so any other
                                ' length reuses the position of the previous unit price printed,
                                ' or 0 if there was none.
                                Select Case Len(unidad)
                                    Case 4
                                        posx_unidad = 613
                                    Case 5
                                        posx_unidad = 607
                                    Case 6
                                        posx_unidad = 600
                                    Case 7
                                        posx_unidad = 595
                                    Case 8
                                        posx_unidad = 590

                                End Select

                                e.Graphics.DrawString(unidad, miFuentecab, Brushes.Black, posx_unidad, rowfin)
                            Else

                            End If
                            ' Right-aligns the amount the same way, from 673 for 4 characters down
                            ' to 650 for 8. posx_imp is reset to 660 on each row, so texts shorter
                            ' than 4 or longer than 8 characters start at 660.
                            Select Case Len(im)
                                Case 4
                                    posx_imp = 673
                                Case 5
                                    posx_imp = 667
                                Case 6
                                    posx_imp = 660
                                Case 7
                                    posx_imp = 655
                                Case 8
                                    posx_imp = 650

                            End Select
                            e.Graphics.DrawString(im, miFuentecab, Brushes.Black, posx_imp, rowfin)

                            ' Each item row takes 15 units.
                            rowfin += 15

                        ' "R" lines follow the same layout, but the unit price is computed from
                        ' the raw total_importe before that text is padded, and the padding runs
                        ' afterwards. The printed unit price and amount come out the same as in
                        ' the "N" branch.
                        Case "R"

                            ' An empty num_art gives the line the "-> " prefix, as in the "N"
                            ' branch.
                            If dr1("Num_art") = "" Then
                                e.Graphics.DrawString(Mid("-> " & dr1("desc_Art"), 1, 60), miFuentecab, Brushes.Black, 10, rowfin)

                            Else
                                e.Graphics.DrawString(Mid(dr1("desc_Art"), 1, 60), miFuentecab, Brushes.Black, 10, rowfin)

                            End If


                            e.Graphics.DrawString(dr1("Num_art"), miFuentecab, Brushes.Black, 550, rowfin)
                            Dim posx_imp As Integer
                            posx_imp = 660
                            Dim t_imp As String
                            Dim unidad As String

                            t_imp = dr1("total_importe")
                            ' Adds this line's rounded amount to the group sum, as in the "N"
                            ' branch.
                            total = total + Math.Round(CDbl(t_imp), 2)
                            Dim j As Integer
                            Dim k As String
                            Dim longitud As Integer
                            Dim num_p_decimal As Integer
                            Dim co_p_decimal As Boolean
                            Dim dec As String


                            j = 0
                            k = ""
                            longitud = 0
                            num_p_decimal = 0
                            co_p_decimal = False
                            dec = ""

                            ' longitud is taken here from the unpadded text and used by the scan
                            ' further down, after the unit price has been drawn.
                            longitud = Len(t_imp)


                            Dim tot As String
                            tot = dr1("num_art")

                            If tot <> "" AndAlso CDbl(tot) <> 0 Then
                                ' The unit price is the line total divided by num_art, rounded to
                                ' 2 decimals and turned into text in the current culture, so "9"
                                ' over "2" gives "4,5", printed as "4,50".
                                unidad = Math.Round(CDbl(t_imp) / CDbl(dr1("num_art")), 2)

                                Dim j_b As Integer
                                Dim k_b As String
                                Dim longitud_b As Integer
                                Dim num_p_decimal_b As Integer
                                Dim co_p_decimal_b As Boolean
                                Dim dec_b As String


                                j_b = 0
                                k_b = ""
                                longitud_b = 0
                                num_p_decimal_b = 0
                                co_p_decimal_b = False
                                dec_b = ""

                                longitud_b = Len(unidad)


                                For j_b = 1 To longitud_b

                                    k_b = Mid(unidad, j_b, 1)
                                    If k_b = "," Or co_p_decimal_b Then


                                        If k_b <> "" And k_b <> " " Then
                                            num_p_decimal_b = num_p_decimal_b + 1
                                            co_p_decimal_b = True
                                            dec_b = dec_b & k_b
                                        Else

                                        End If
                                    Else

                                    End If

                                Next
                                If num_p_decimal_b = 2 Then
                                    unidad = unidad & "0"
                                End If
                                If num_p_decimal_b = 1 Then
                                    unidad = unidad & "00"
                                End If
                                If num_p_decimal_b = 0 Then
                                    unidad = unidad & ",00"


                                End If

                                ' Same right-alignment table as in the "N" branch, and posx_unidad
                                ' carries over between rows and between branches.
                                Select Case Len(unidad)
                                    Case 4
                                        posx_unidad = 613
                                    Case 5
                                        posx_unidad = 607
                                    Case 6
                                        posx_unidad = 600
                                    Case 7
                                        posx_unidad = 595
                                    Case 8
                                        posx_unidad = 590

                                End Select
                                e.Graphics.DrawString(unidad, miFuentecab, Brushes.Black, posx_unidad, rowfin)
                            Else

                            End If

                            ' Pads total_importe with the comma rule only now, after the unit
                            ' price has used the raw text.
                            For j = 1 To longitud

                                k = Mid(t_imp, j, 1)
                                If k = "," Or co_p_decimal Then


                                    If k <> "" And k <> " " Then
                                        num_p_decimal = num_p_decimal + 1
                                        co_p_decimal = True
                                        dec = dec & k
                                    Else

                                    End If
                                Else

                                End If

                            Next

                            If num_p_decimal = 2 Then
                                t_imp = t_imp & "0"
                            End If
                            If num_p_decimal = 1 Then
                                t_imp = t_imp & "00"
                            End If
                            If num_p_decimal = 0 Then
                                t_imp = t_imp & ",00"


                            End If


                            ' Same amount positions as in the "N" branch, from 673 for 4
                            ' characters to 650 for 8.
                            Select Case Len(t_imp)
                                Case 4
                                    posx_imp = 673
                                Case 5
                                    posx_imp = 667
                                Case 6
                                    posx_imp = 660
                                Case 7
                                    posx_imp = 655
                                Case 8
                                    posx_imp = 650

                            End Select
                            e.Graphics.DrawString(t_imp, miFuentecab, Brushes.Black, posx_imp, rowfin)

                            rowfin += 15
                    End Select

                End While
                ' Closing dr1 and dbCon2 here lets the next group reopen dbCon2 and run its own
                ' query.
                dr1.Close()
                Form1.dbCon2.Close()
                dr1 = Nothing
                Dim tot_sum As String
                ' The Double sum is rounded to two decimals and turned into text with the current
                ' culture. It is then padded with the same comma rule as the line amounts, so 15.5
                ' becomes "15,5" and then "15,50".
                tot_sum = Math.Round(total, 2)
                Dim j_c As Integer
                Dim k_c As String
                Dim longitud_c As Integer
                Dim num_p_decimal_c As Integer
                Dim co_p_decimal_c As Boolean
                Dim dec_c As String


                j_c = 0
                k_c = ""
                longitud_c = 0
                num_p_decimal_c = 0
                co_p_decimal_c = False
                dec_c = ""

                longitud_c = Len(tot_sum)


                ' Pads the subtotal with the comma rule; a group with no lines sums to 0, which is
                ' printed as "0,00".
                For j_c = 1 To longitud_c

                    k_c = Mid(tot_sum, j_c, 1)
                    If k_c = "," Or co_p_decimal_c Then


                        If k_c <> "" And k_c <> " " Then
                            num_p_decimal_c = num_p_decimal_c + 1
                            co_p_decimal_c = True
                            dec_c = dec_c & k_c
                        Else

                        End If
                    Else

                    End If

                Next
                If num_p_decimal_c = 2 Then
                    tot_sum = tot_sum & "0"
                End If
                If num_p_decimal_c = 1 Then
                    tot_sum = tot_sum & "00"
                End If
                If num_p_decimal_c = 0 Then
                    tot_sum = tot_sum & ",00"
                End If

                ' The subtotal is drawn at x 60 on the row after the last item, without advancing
                ' rowfin, and the next group's header is placed 20 units below it.
                e.Graphics.DrawString("Sub Total " & reader("descripcion") & " = " & tot_sum & " " & Form1.simbolo_moneda.Text, miFuentecab, Brushes.Black, 60, rowfin)
                ' Resetting total makes each subtotal cover one group only. The grand total
                ' printed later comes from the invoice form, not from these sums.
                total = 0
                rowcab = rowfin + 20

            End While

            ' Closing the group reader and dbCon releases the first connection once all groups are
            ' printed.
            reader.Close()
            Form1.dbCon.Close()

            ' Unless Impri_total_Abajo is "1", the footer starts at 1045 (1020 + 25) near the
            ' bottom of the page at the earliest, and below the last subtotal when the table
            ' passes it. With "1" it starts 25 units below the last subtotal.
            If My.Settings.Impri_total_Abajo <> "1" Then
                rowfin = Math.Max(1020, rowfin)
            End If
            rowfin += 25


            ' A discount shown as "--" is turned into "0" on the TPV control itself, so CDbl below
            ' can parse it, and the change stays on the form after printing.
            If dto.Text = "--" Then
                dto.Text = "0"
            End If
            ' ndto is raised to dto when dto is the larger value, unless ndto is "0". For dto "10"
            ' and ndto "5", ndto becomes "10"; with ndto "0" it stays "0" and no discount line is
            ' printed. Both texts are parsed with CDbl in the current culture.
            If CDbl(dto.Text) > CDbl(ndto.Text) And ndto.Text <> "0" Then
                ndto.Text = dto.Text

            End If

            Select Case My.Settings.idioma
                Case "1"


                    ' The discount line appears only when ndto is not "0", and prints its text as
                    ' stored, followed by a percent sign.
                    If ndto.Text <> "0" Then

                        e.Graphics.DrawString("Dto: " + ndto.Text + "%", miFuentecab, Brushes.Black, 10, rowfin)
                        rowfin += 15
                    Else

                    End If
                    ' The four pairs use base_i to base_i4 for the base, iva to iva4 for the rate
                    ' and imp_iva to imp_iva4 for the tax amount, all as text from the invoice
                    ' form, each followed by Form1's currency symbol.
                    If .base_i.Text <> "" And .base_i.Text <> "0" Then
                        e.Graphics.DrawString("Base Imponible: " + .base_i.Text + " " + Form1.simbolo_moneda.Text, miFuentecab, Brushes.Black, 10, rowfin)
                        rowfin += 15
                        e.Graphics.DrawString("Iva (" + .iva.Text + " %): " + .imp_iva.Text + " " + Form1.simbolo_moneda.Text, miFuentecab, Brushes.Black, 10, rowfin)
                        rowfin += 15

                    End If
                    If .base_i2.Text <> "" And .base_i2.Text <> "0" Then
                        e.Graphics.DrawString("Base Imponible: " + .base_i2.Text + " " + Form1.simbolo_moneda.Text, miFuentecab, Brushes.Black, 10, rowfin)
                        rowfin += 15
                        e.Graphics.DrawString("Iva (" + .iva2.Text + " %): " + .imp_iva2.Text + " " + Form1.simbolo_moneda.Text, miFuentecab, Brushes.Black, 10, rowfin)
                        rowfin += 15

                    End If
                    If .base_i3.Text <> "" And .base_i3.Text <> "0" Then
                        e.Graphics.DrawString("Base Imponible: " + .base_i3.Text + " " + Form1.simbolo_moneda.Text, miFuentecab, Brushes.Black, 10, rowfin)
                        rowfin += 15
                        e.Graphics.DrawString("Iva (" + .iva3.Text + " %): " + .imp_iva3.Text + " " + Form1.simbolo_moneda.Text, miFuentecab, Brushes.Black, 10, rowfin)
                        rowfin += 15

                    End If
                    If .base_i4.Text <> "" And .base_i4.Text <> "0" Then
                        e.Graphics.DrawString("Base Imponible: " + .base_i4.Text + " " + Form1.simbolo_moneda.Text, miFuentecab, Brushes.Black, 10, rowfin)
                        rowfin += 15
                        e.Graphics.DrawString("Iva (" + .iva4.Text + " %): " + .imp_iva4.Text + " " + Form1.simbolo_moneda.Text, miFuentecab, Brushes.Black, 10, rowfin)
                        rowfin += 15

                    End If
                    rowfin += 15
                Case "2"

                    If ndto.Text <> "0" Then
                        e.Graphics.DrawString("Rabais: " + ndto.Text + "%", miFuentecab, Brushes.Black, 10, rowfin)
                        rowfin += 15
                    Else

                    End If

                    If .base_i.Text <> "" And .base_i.Text <> "0" Then
                        e.Graphics.DrawString("Assiette fiscale: " + .base_i.Text + " " + Form1.simbolo_moneda.Text, miFuentecab, Brushes.Black, 10, rowfin)
                        rowfin += 15
                        e.Graphics.DrawString("Impôt (" + .iva.Text + " %): " + .imp_iva.Text + " " + Form1.simbolo_moneda.Text, miFuentecab, Brushes.Black, 10, rowfin)
                        rowfin += 15
                    End If
                    If .base_i2.Text <> "" And .base_i2.Text <> "0" Then
                        e.Graphics.DrawString("Assiette fiscale: " + .base_i2.Text + " " + Form1.simbolo_moneda.Text, miFuentecab, Brushes.Black, 10, rowfin)
                        rowfin += 15
                        e.Graphics.DrawString("Impôt (" + .iva2.Text + " %): " + .imp_iva2.Text + " " + Form1.simbolo_moneda.Text, miFuentecab, Brushes.Black, 10, rowfin)
                        rowfin += 15
                    End If
                    If .base_i3.Text <> "" And .base_i3.Text <> "0" Then
                        e.Graphics.DrawString("Assiette fiscale: " + .base_i3.Text + " " + Form1.simbolo_moneda.Text, miFuentecab, Brushes.Black, 10, rowfin)
                        rowfin += 15
                        e.Graphics.DrawString("Impôt (" + .iva3.Text + " %): " + .imp_iva3.Text + " " + Form1.simbolo_moneda.Text, miFuentecab, Brushes.Black, 10, rowfin)
                        rowfin += 15
                    End If
                    If .base_i4.Text <> "" And .base_i4.Text <> "0" Then
                        e.Graphics.DrawString("Assiette fiscale: " + .base_i4.Text + " " + Form1.simbolo_moneda.Text, miFuentecab, Brushes.Black, 10, rowfin)
                        rowfin += 15
                        e.Graphics.DrawString("Impôt (" + .iva4.Text + " %): " + .imp_iva4.Text + " " + Form1.simbolo_moneda.Text, miFuentecab, Brushes.Black, 10, rowfin)
                        rowfin += 15
                    End If
                Case "3"
                    If ndto.Text <> "0" Then
                        e.Graphics.DrawString("Discount:" + ndto.Text + "%", miFuentecab, Brushes.Black, 10, rowfin)
                        rowfin += 15
                    Else

                    End If

                    If .base_i.Text <> "" And .base_i.Text <> "0" Then
                        e.Graphics.DrawString("Taxable: " + .base_i.Text + " " + Form1.simbolo_moneda.Text, miFuentecab, Brushes.Black, 10, rowfin)
                        rowfin += 15
                        e.Graphics.DrawString("VAT (" + .iva.Text + "%): " + .imp_iva.Text + " " + Form1.simbolo_moneda.Text, miFuentecab, Brushes.Black, 10, rowfin)
                        rowfin += 15
                    End If
                    If .base_i2.Text <> "" And .base_i2.Text <> "0" Then
                        e.Graphics.DrawString("Taxable: " + .base_i2.Text + " " + Form1.simbolo_moneda.Text, miFuentecab, Brushes.Black, 10, rowfin)
                        rowfin += 15
                        e.Graphics.DrawString("VAT (" + .iva2.Text + "%): " + .imp_iva2.Text + " " + Form1.simbolo_moneda.Text, miFuentecab, Brushes.Black, 10, rowfin)
                        rowfin += 15
                    End If
                    If .base_i3.Text <> "" And .base_i3.Text <> "0" Then
                        e.Graphics.DrawString("Taxable: " + .base_i3.Text + " " + Form1.simbolo_moneda.Text, miFuentecab, Brushes.Black, 10, rowfin)
                        rowfin += 15
                        e.Graphics.DrawString("VAT (" + .iva3.Text + "%): " + .imp_iva3.Text + " " + Form1.simbolo_moneda.Text, miFuentecab, Brushes.Black, 10, rowfin)
                        rowfin += 15
                    End If
                    If .base_i4.Text <> "" And .base_i4.Text <> "0" Then
                        e.Graphics.DrawString("Taxable: " + .base_i4.Text + " " + Form1.simbolo_moneda.Text, miFuentecab, Brushes.Black, 10, rowfin)
                        rowfin += 15
                        e.Graphics.DrawString("VAT (" + .iva4.Text + "%): " + .imp_iva4.Text + " " + Form1.simbolo_moneda.Text, miFuentecab, Brushes.Black, 10, rowfin)
                        rowfin += 15
                    End If
                Case Else
                    If ndto.Text <> "0" Then

                        e.Graphics.DrawString("Dto: " + ndto.Text + "%", miFuentecab, Brushes.Black, 10, rowfin)
                        rowfin += 15
                    Else

                    End If
                    If .base_i.Text <> "" And .base_i.Text <> "0" Then
                        e.Graphics.DrawString("Base Imponible: " + .base_i.Text + " " + Form1.simbolo_moneda.Text, miFuentecab, Brushes.Black, 10, rowfin)
                        rowfin += 15
                        e.Graphics.DrawString("Iva (" + .iva.Text + " %): " + .imp_iva.Text + " " + Form1.simbolo_moneda.Text, miFuentecab, Brushes.Black, 10, rowfin)
                        rowfin += 15

                    End If
                    If .base_i2.Text <> "" And .base_i2.Text <> "0" Then
                        e.Graphics.DrawString("Base Imponible: " + .base_i2.Text + " " + Form1.simbolo_moneda.Text, miFuentecab, Brushes.Black, 10, rowfin)
                        rowfin += 15
                        e.Graphics.DrawString("Iva (" + .iva2.Text + " %): " + .imp_iva2.Text + " " + Form1.simbolo_moneda.Text, miFuentecab, Brushes.Black, 10, rowfin)
                        rowfin += 15

                    End If
                    If .base_i3.Text <> "" And .base_i3.Text <> "0" Then
                        e.Graphics.DrawString("Base Imponible: " + .base_i3.Text + " " + Form1.simbolo_moneda.Text, miFuentecab, Brushes.Black, 10, rowfin)
                        rowfin += 15
                        e.Graphics.DrawString("Iva (" + .iva3.Text + " %): " + .imp_iva3.Text + " " + Form1.simbolo_moneda.Text, miFuentecab, Brushes.Black, 10, rowfin)
                        rowfin += 15

                    End If
                    If .base_i4.Text <> "" And .base_i4.Text <> "0" Then
                        e.Graphics.DrawString("Base Imponible: " + .base_i4.Text + " " + Form1.simbolo_moneda.Text, miFuentecab, Brushes.Black, 10, rowfin)
                        rowfin += 15
                        e.Graphics.DrawString("Iva (" + .iva4.Text + " %): " + .imp_iva4.Text + " " + Form1.simbolo_moneda.Text, miFuentecab, Brushes.Black, 10, rowfin)
                        rowfin += 15

                    End If
                    rowfin += 15

            End Select

            Dim tot_imp As String
            ' The grand total is the invoice form's total text, not the sum of the group subtotals
            ' printed above.
            tot_imp = .total.Text
            Dim j_d As Integer
            Dim k_d As String
            Dim longitud_d As Integer
            Dim num_p_decimal_d As Integer
            Dim co_p_decimal_d As Boolean
            Dim dec_d As String


            j_d = 0
            k_d = ""
            longitud_d = 0
            num_p_decimal_d = 0
            co_p_decimal_d = False
            dec_d = ""

            ' Dots become commas before the scan, so a total such as "45.5" is counted like "45,5"
            ' and padded to "45,50"; line amounts and subtotals get no such replacement. Taking
            ' the length before Replace is harmless because Replace keeps the same length.
            longitud_d = Len(tot_imp)
            tot_imp = Replace(tot_imp, ".", ",")
            For j_d = 1 To longitud_d

                k_d = Mid(tot_imp, j_d, 1)
                If k_d = "," Or co_p_decimal_d Then


                    If k_d <> "" And k_d <> " " Then
                        num_p_decimal_d = num_p_decimal_d + 1
                        co_p_decimal_d = True
                        dec_d = dec_d & k_d
                    Else

                    End If
                Else

                End If

            Next
            ' Same padding rule as for the line amounts: a count of 2 gets "0", 1 gets "00" and 0
            ' gets ",00".
            If num_p_decimal_d = 2 Then
                tot_imp = tot_imp & "0"
            End If
            If num_p_decimal_d = 1 Then
                tot_imp = tot_imp & "00"
            End If
            If num_p_decimal_d = 0 Then
                tot_imp = tot_imp & ",00"

            End If


            ' The grand total is the only line drawn in bold 9-point fuen_letracab; its label
            ' follows idioma, and Else matches "1".
            Select Case My.Settings.idioma
                Case "1"
                    e.Graphics.DrawString("TOTAL IMPORTE: " + tot_imp + " " + Form1.simbolo_moneda.Text, fuen_letracab, Brushes.Black, 10, rowfin)


                Case "2"

                    e.Graphics.DrawString("MONTANT TOTAL: " + tot_imp + " " + Form1.simbolo_moneda.Text, fuen_letracab, Brushes.Black, 10, rowfin)

                Case "3"
                    e.Graphics.DrawString("TOTAL AMOUNT: " + tot_imp + " " + Form1.simbolo_moneda.Text, fuen_letracab, Brushes.Black, 10, rowfin)
                Case Else
                    e.Graphics.DrawString("TOTAL IMPORTE: " + tot_imp + " " + Form1.simbolo_moneda.Text, fuen_letracab, Brushes.Black, 10, rowfin)
            End Select

            ' rowfin moves 15 units below the total before the optional bank line.
            rowfin += 15

            ' When Impri_n_cuenta is "1", the bank name and account parts from the EMPRESA form
            ' are printed on one line, separated by single spaces.
            If My.Settings.Impri_n_cuenta = "1" Then

                e.Graphics.DrawString(EMPRESA.desc_banco.Text + " " + EMPRESA.entidad.Text + " " + EMPRESA.oficina.Text + " " + EMPRESA.dc.Text + " " + EMPRESA.ncuenta.Text, miFuentecab, Brushes.Black, 10, rowfin)


                rowfin += 15


            End If
            ' Version line in the 5-point font, built from Form1.ver.
            e.Graphics.DrawString("D-TPV " + Form1.ver.Text, myInfo, Brushes.Black, 10, rowfin)
            rowfin += 15

            ' The company name here comes from the EMPRESA form, while the header one came from
            ' TPV's own nempresa control.
            e.Graphics.DrawString(EMPRESA.nempresa.Text, fuente_e_detallada_pie, Brushes.Black, 10, rowfin)
            rowfin += 10


            ' A single dot is drawn 160 units (10 + 150) below the company name line.
            rowfin += 150
            e.Graphics.DrawString(".", fuente_e_detallada_pie, Brushes.Black, 10, rowfin)


            rowfin += 10
            ' Setting HasMorePages to False ends the print job after this page, so anything drawn
            ' beyond the page edge does not appear.
            e.HasMorePages = False

            ' Closes dbCon2 once more at the end; when GRUPO had no rows, this method did not open
            ' it.
            Form1.dbCon2.Close()
        End With
    End Sub

End Class
