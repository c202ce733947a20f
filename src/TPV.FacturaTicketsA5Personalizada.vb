' Draws one page of a customer invoice, laid out for A5, in response to a PrintPage event. Header
' values come from the invoice form alta_FACTURAS_A_CLIENTES_TPV, the EMPRESA form, Form1 and this
' form's own controls; ticket lines come from MySQL. The header block uses fonts, coordinates and
' visibility flags held in My.Settings, while the ticket table and totals use fixed coordinates.
' Control runs in order: settings defaults, fonts, the company and client header, invoice data,
' then one section per TICKETS row billed on the invoice (its L_TICKETS lines read over a second
' connection), then discount, base, VAT, total and a footer. Labels switch on My.Settings.idioma:
' "2" gives French, "3" gives English, and "1" and any other value share the Spanish wording.
Imports System
Imports MySql.Data.MySqlClient
Imports System.Linq
Imports System.Drawing.Printing
Imports System.Data
Imports BelushkinNewton.Progress
Imports System.Net.Mail
Imports PdfSharp.Drawing
Imports PdfSharp.Pdf
Imports PdfSharp.Fonts
Imports System.Drawing.Text
Imports PdfSharp
Imports System.IO.StringReader
Imports System.Windows.Forms

Imports ThoughtWorks.QRCode.Codec
Imports ThoughtWorks.QRCode.Codec.Data
Imports ThoughtWorks.QRCode.Codec.Util
Imports System.Media
Imports System.Drawing
Imports System.Management
Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The signature matches PrintPageEventHandler. The method draws the whole invoice onto the
    ''' single page in e and then sets HasMorePages to False, so rows that run below the page bottom
    ''' are not carried onto a further page. It reads alta_FACTURAS_A_CLIENTES_TPV, EMPRESA, Form1
    ''' and controls on this form, so all of them must already hold the invoice being printed when
    ''' the print job starts.
    ''' </summary>
    Private Sub prt_PrintFactura_A5_per_nuevo_2(sender As System.Object, e As System.Drawing.Printing.PrintPageEventArgs)
        'PRINT FACTURA CLIENTE EN IMPRESORA TERMICA. 


        Dim espaciado As Single
        Dim top As Single = e.MarginBounds.Top
        Dim left As Single = e.MarginBounds.Left

        ' f2 is the 8 pt body font for the ticket table and the totals, used through printfont.
        ' fpeke is the 5 pt font of the version footer.
        Dim f2 As New Font("Arial", 8, FontStyle.Regular)
        Dim fpeke As New Font("Arial", 5, FontStyle.Regular)
        ' printfont is a second reference to f2, not a separate font. That is why only f2 appears
        ' in the Dispose list at the end.
        Dim printfont As Font = f2
        Dim linea_total As Integer
        ' total_imp sums the rounded line amounts of the current ticket. It is reset to 0 after
        ' each ticket's total is drawn.
        Dim total_imp As Double


        Dim numero As String


        ' f is the default instance of the invoice form. Series, number, client, table, diners,
        ' base, VAT and total are all read from its controls.
        Dim f As alta_FACTURAS_A_CLIENTES_TPV = alta_FACTURAS_A_CLIENTES_TPV
        ' The invoice label is the series, a slash, then the number. For example, serie_f "A" and
        ' n_fact "125" give "A/125". The same two controls also filter the TICKETS query.
        numero = f.serie_f.Text + "/" + f.n_fact.Text

        ' Each font-size setting that is empty or zero is replaced by 10 in My.Settings before the
        ' fonts are built, because the Font constructor rejects a size of 0. OrElse matters here:
        ' CDbl only runs on non-empty text, since CDbl("") would throw. Text that is neither empty
        ' nor numeric still throws.
        If My.Settings.tama_fuen_empre = "" OrElse CDbl(My.Settings.tama_fuen_empre) = 0 Then
            My.Settings.tama_fuen_empre = 10
        End If
        If My.Settings.tama_fuen_cif_empre = "" OrElse CDbl(My.Settings.tama_fuen_cif_empre) = 0 Then
            My.Settings.tama_fuen_cif_empre = 10
        End If

        If My.Settings.tama_fuen_telefono_empre = "" OrElse CDbl(My.Settings.tama_fuen_telefono_empre) = 0 Then
            My.Settings.tama_fuen_telefono_empre = 10
        End If
        If My.Settings.tama_fuen_direcc_empre = "" OrElse CDbl(My.Settings.tama_fuen_direcc_empre) = 0 Then
            My.Settings.tama_fuen_direcc_empre = 10
        End If
        If My.Settings.tama_fuen_nom_cli = "" OrElse CDbl(My.Settings.tama_fuen_nom_cli) = 0 Then
            My.Settings.tama_fuen_nom_cli = 10
        End If
        If My.Settings.tama_fuen_cif_clie = "" OrElse CDbl(My.Settings.tama_fuen_cif_clie) = 0 Then
            My.Settings.tama_fuen_cif_clie = 10
        End If
        If My.Settings.tama_fuen_telefono_cli = "" OrElse CDbl(My.Settings.tama_fuen_telefono_cli) = 0 Then
            My.Settings.tama_fuen_telefono_cli = 10
        End If
        If My.Settings.tama_fuen_direcc_cli = "" OrElse CDbl(My.Settings.tama_fuen_direcc_cli) = 0 Then
            My.Settings.tama_fuen_direcc_cli = 10
        End If
        If My.Settings.tama_fuen_fecha_hora = "" OrElse CDbl(My.Settings.tama_fuen_fecha_hora) = 0 Then
            My.Settings.tama_fuen_fecha_hora = 10
        End If
        If My.Settings.tama_fuen_n_fact = "" OrElse CDbl(My.Settings.tama_fuen_n_fact) = 0 Then
            My.Settings.tama_fuen_n_fact = 10
        End If
        If My.Settings.tama_fuen_loc = "" OrElse CDbl(My.Settings.tama_fuen_loc) = 0 Then
            My.Settings.tama_fuen_loc = 10
        End If
        If My.Settings.tama_fuen_mesa = "" OrElse CDbl(My.Settings.tama_fuen_mesa) = 0 Then
            My.Settings.tama_fuen_mesa = 10
        End If
        If My.Settings.tama_fuen_n_comen = "" OrElse CDbl(My.Settings.tama_fuen_n_comen) = 0 Then
            My.Settings.tama_fuen_n_comen = 10
        End If



        'FORMATO PDF
        ' sin las clausulas protectoras de los datos, por ser factura simplificada

        Dim pdf_factur_nombre_empre As New Font(My.Settings.t_fuen_empre, CSng(My.Settings.tama_fuen_empre))
        ' Each header element's font combines the family in its t_fuen_* setting with the size in
        ' its tama_fuen_* setting. CSng reads the size with the current culture. An unknown family
        ' name falls back to the default sans-serif face rather than failing.
        Dim pdf_factur_nif_empre As New Font(My.Settings.t_fuen_cif_empre, CSng(My.Settings.tama_fuen_cif_empre))
        Dim pdf_factur_telefono_empre As New Font(My.Settings.t_fuen_telefono_empre, CSng(My.Settings.tama_fuen_telefono_empre))
        Dim pdf_factur_direccion_empre As New Font(My.Settings.t_fuen_direcc_empre, CSng(My.Settings.tama_fuen_direcc_empre))


        Dim pdf_factur_nombre_clie As New Font(My.Settings.t_fuen_nom_cli, CSng(My.Settings.tama_fuen_nom_cli))
        Dim pdf_factur_cif_clie As New Font(My.Settings.t_fuen_cif_clie, CSng(My.Settings.tama_fuen_cif_clie))
        Dim pdf_factur_telefono_clie As New Font(My.Settings.t_fuen_telefono_cli, CSng(My.Settings.tama_fuen_telefono_cli))
        Dim pdf_factur_direccion_clie As New Font(My.Settings.t_fuen_direcc_cli, CSng(My.Settings.tama_fuen_direcc_cli))

        Dim pdf_fecha_hora As New Font(My.Settings.t_fuen_fecha_hora, CSng(My.Settings.tama_fuen_fecha_hora))
        Dim pdf_n_fact As New Font(My.Settings.t_fuen_n_fact, CSng(My.Settings.tama_fuen_n_fact))
        Dim pdf_loc As New Font(My.Settings.t_fuen_loc, CSng(My.Settings.tama_fuen_loc))
        Dim pdf_mesa As New Font(My.Settings.t_fuen_mesa, CSng(My.Settings.tama_fuen_mesa))
        Dim pdf_n_comen As New Font(My.Settings.t_fuen_n_comen, CSng(My.Settings.tama_fuen_n_comen))


        'NOMBRE EMPRESA 
        If My.Settings.visi_empre = True Then
            ' Header elements are drawn at absolute x/y coordinates taken from settings, here
            ' empre_x and empre_y, and each is drawn only when its visi_* flag is True. The
            ' company name, NIF, phone and address come from this form's own controls.
            e.Graphics.DrawString(nempresa.Text, pdf_factur_nombre_empre, Brushes.Black, My.Settings.empre_x, My.Settings.empre_y)
            top = top + pdf_factur_nombre_empre.GetHeight(e.Graphics)
            top = top + espaciado

        End If

        'SET CIF/NIF EN PDF. 
        If My.Settings.visi_cif_empre = True Then
            e.Graphics.DrawString(nif.Text, pdf_factur_nif_empre, Brushes.Black, My.Settings.cif_empre_x, My.Settings.cif_empre_y)
            top = top + pdf_factur_nif_empre.GetHeight(e.Graphics)
            top = top + espaciado
        End If

        'SET TELEFONO DE LA EMPRESA
        If My.Settings.visi_telefono_empre = True Then
            e.Graphics.DrawString(telefono.Text, pdf_factur_telefono_empre, Brushes.Black, My.Settings.telefono_empre_x, My.Settings.telefono_empre_y)
            top = top + pdf_factur_telefono_empre.GetHeight(e.Graphics)
            top = top + espaciado
        End If

        'DIRECCION DE LA EMPRESA
        If My.Settings.visi_direcc_empre = True Then
            e.Graphics.DrawString(direccion.Text, pdf_factur_direccion_empre, Brushes.Black, My.Settings.direcc_empre_x, My.Settings.direcc_empre_y)
            top = top + pdf_factur_direccion_empre.GetHeight(e.Graphics)
            top = top + espaciado
        End If



        ' The client block is skipped when ncli holds the placeholder for "no client" in the
        ' chosen language: "Aucun" for "2", "None" for "3", and "Ninguno" for "1" and any other
        ' value. Otherwise every branch draws the same four client fields, each behind its own
        ' visi_* flag and at its own settings coordinates.
        Select Case My.Settings.idioma


            Case "1"

                If ncli.Text = "Ninguno" Then
                Else
                    If My.Settings.visi_nom_cli = True Then
                        ' N_CLI and APE_CLI are joined by a single space. An empty APE_CLI leaves
                        ' a trailing space.
                        e.Graphics.DrawString(f.N_CLI.Text + " " + f.APE_CLI.Text, pdf_factur_nombre_clie, Brushes.Black, My.Settings.nombre_cli_x, My.Settings.Nombre_cli_y)
                        top = top + pdf_factur_nombre_clie.GetHeight(e.Graphics)
                        top = top + espaciado
                    End If

                    'DNI_CLI/CIF//
                    If My.Settings.visi_cif_clie = True Then
                        e.Graphics.DrawString(f.DNI_CLI.Text, pdf_factur_cif_clie, Brushes.Black, My.Settings.cif_clie_x, My.Settings.cif_clie_y)
                        top = top + pdf_factur_cif_clie.GetHeight(e.Graphics)
                        top = top + espaciado
                    End If

                    'TELEFONO PDF
                    If My.Settings.visi_telefono_cli = True Then
                        e.Graphics.DrawString(f.tel_cli.Text, pdf_factur_telefono_clie, Brushes.Black, My.Settings.telefono_cli_x, My.Settings.telefono_cli_y)
                        top = top + pdf_factur_telefono_clie.GetHeight(e.Graphics)
                        top = top + espaciado
                    End If
                    'Direccion pdf
                    If My.Settings.visi_direcc_cli = True Then
                        e.Graphics.DrawString(f.DIRECC_CLI.Text, pdf_factur_direccion_clie, Brushes.Black, My.Settings.direcc_cli_x, My.Settings.direcc_cli_y)

                        top = top + pdf_factur_direccion_clie.GetHeight(e.Graphics)
                        top = top + espaciado


                    End If
                End If
            Case "2"
                If ncli.Text = "Aucun" Then
                Else
                    If My.Settings.visi_nom_cli = True Then
                        e.Graphics.DrawString(f.N_CLI.Text + " " + f.APE_CLI.Text, pdf_factur_nombre_clie, Brushes.Black, My.Settings.nombre_cli_x, My.Settings.Nombre_cli_y)
                        top = top + pdf_factur_nombre_clie.GetHeight(e.Graphics)
                        top = top + espaciado
                    End If

                    'DNI_CLI/CIF//
                    If My.Settings.visi_cif_clie = True Then
                        e.Graphics.DrawString(f.DNI_CLI.Text, pdf_factur_cif_clie, Brushes.Black, My.Settings.cif_clie_x, My.Settings.cif_clie_y)
                        top = top + pdf_factur_cif_clie.GetHeight(e.Graphics)
                        top = top + espaciado
                    End If

                    'TELEFONO PDF
                    If My.Settings.visi_telefono_cli = True Then
                        e.Graphics.DrawString(f.tel_cli.Text, pdf_factur_telefono_clie, Brushes.Black, My.Settings.telefono_cli_x, My.Settings.telefono_cli_y)
                        top = top + pdf_factur_telefono_clie.GetHeight(e.Graphics)
                        top = top + espaciado
                    End If
                    'Direccion pdf
                    If My.Settings.visi_direcc_cli = True Then
                        e.Graphics.DrawString(f.DIRECC_CLI.Text, pdf_factur_direccion_clie, Brushes.Black, My.Settings.direcc_cli_x, My.Settings.direcc_cli_y)

                        top = top + pdf_factur_direccion_clie.GetHeight(e.Graphics)
                        top = top + espaciado


                    End If
                End If
            Case "3"
                If ncli.Text = "None" Then
                Else
                    If My.Settings.visi_nom_cli = True Then
                        e.Graphics.DrawString(f.N_CLI.Text + " " + f.APE_CLI.Text, pdf_factur_nombre_clie, Brushes.Black, My.Settings.nombre_cli_x, My.Settings.Nombre_cli_y)
                        top = top + pdf_factur_nombre_clie.GetHeight(e.Graphics)
                        top = top + espaciado
                    End If

                    'DNI_CLI/CIF//
                    If My.Settings.visi_cif_clie = True Then
                        e.Graphics.DrawString(f.DNI_CLI.Text, pdf_factur_cif_clie, Brushes.Black, My.Settings.cif_clie_x, My.Settings.cif_clie_y)
                        top = top + pdf_factur_cif_clie.GetHeight(e.Graphics)
                        top = top + espaciado
                    End If

                    'TELEFONO PDF
                    If My.Settings.visi_telefono_cli = True Then
                        e.Graphics.DrawString(f.tel_cli.Text, pdf_factur_telefono_clie, Brushes.Black, My.Settings.telefono_cli_x, My.Settings.telefono_cli_y)
                        top = top + pdf_factur_telefono_clie.GetHeight(e.Graphics)
                        top = top + espaciado
                    End If
                    'Direccion pdf
                    If My.Settings.visi_direcc_cli = True Then
                        e.Graphics.DrawString(f.DIRECC_CLI.Text, pdf_factur_direccion_clie, Brushes.Black, My.Settings.direcc_cli_x, My.Settings.direcc_cli_y)

                        top = top + pdf_factur_direccion_clie.GetHeight(e.Graphics)
                        top = top + espaciado


                    End If
                End If

            Case Else
                If ncli.Text = "Ninguno" Then
                Else
                    If My.Settings.visi_nom_cli = True Then
                        e.Graphics.DrawString(f.N_CLI.Text + " " + f.APE_CLI.Text, pdf_factur_nombre_clie, Brushes.Black, My.Settings.nombre_cli_x, My.Settings.Nombre_cli_y)
                        top = top + pdf_factur_nombre_clie.GetHeight(e.Graphics)
                        top = top + espaciado
                    End If

                    'DNI_CLI/CIF//
                    If My.Settings.visi_cif_clie = True Then
                        e.Graphics.DrawString(f.DNI_CLI.Text, pdf_factur_cif_clie, Brushes.Black, My.Settings.cif_clie_x, My.Settings.cif_clie_y)
                        top = top + pdf_factur_cif_clie.GetHeight(e.Graphics)
                        top = top + espaciado
                    End If

                    'TELEFONO PDF
                    If My.Settings.visi_telefono_cli = True Then
                        e.Graphics.DrawString(f.tel_cli.Text, pdf_factur_telefono_clie, Brushes.Black, My.Settings.telefono_cli_x, My.Settings.telefono_cli_y)
                        top = top + pdf_factur_telefono_clie.GetHeight(e.Graphics)
                        top = top + espaciado
                    End If
                    'Direccion pdf
                    If My.Settings.visi_direcc_cli = True Then
                        e.Graphics.DrawString(f.DIRECC_CLI.Text, pdf_factur_direccion_clie, Brushes.Black, My.Settings.direcc_cli_x, My.Settings.direcc_cli_y)

                        top = top + pdf_factur_direccion_clie.GetHeight(e.Graphics)
                        top = top + espaciado


                    End If


                End If

        End Select
        'SET FECHA_HORA Y Nº FACTURA Y LOCALIDAD /SET NUMERO DE MESA/Nº COMENSALES 

        'FECHA HORA
        If My.Settings.visi_fecha_hora = True Then
            ' This prints the moment of printing, formatted by the current culture, not a date
            ' stored with the invoice. Reprinting later shows a different time.
            e.Graphics.DrawString(Now.ToString(), pdf_fecha_hora, Brushes.Black, My.Settings.fecha_hora_x, My.Settings.fecha_hora_y)
            top = top + pdf_fecha_hora.GetHeight(e.Graphics)
            top = top + espaciado

        End If

        ' The second language switch covers the invoice number, locality and terminal, table and
        ' diners labels. Only the label text differs between branches; positions, fonts and
        ' visibility flags are shared.
        Select Case My.Settings.idioma

            Case "1"    '  CATALAN

                If My.Settings.visi_n_fact = True Then
                    ' For example this renders "Factura Nº:A/125", with no space between the label
                    ' and the number.
                    e.Graphics.DrawString("Factura Nº:" + numero, pdf_n_fact, Brushes.Black, My.Settings.n_fact_x, My.Settings.n_fact_y)
                    top = top + pdf_n_fact.GetHeight(e.Graphics)
                    top = top + espaciado
                End If

                'LOCALIDAD
                If My.Settings.visi_loc = True Then
                    ' The locality comes from Form1 and the terminal number from this form's Ntpv
                    ' control. For example, "Centro" and "2" give "Centro - TPV Nº 2".
                    e.Graphics.DrawString(Form1.Local.Text & " - TPV Nº " + Ntpv.Text, pdf_loc, Brushes.Black, My.Settings.loc_x, My.Settings.loc_y)
                    top = top + pdf_loc.GetHeight(e.Graphics)
                    top = top + espaciado
                End If

                ' NUMERO DE MESA          
                If My.Settings.visi_mesa = True Then
                    ' The dining room and the table are separated by a slash. For example, comedor
                    ' "1" and mesa "7" give "Mesa: 1/7".
                    e.Graphics.DrawString("Mesa: " & f.comedor.Text + "/" + f.mesa.Text, pdf_mesa, Brushes.Black, My.Settings.mesa_x, My.Settings.mesa_y)

                    top = top + pdf_mesa.GetHeight(e.Graphics)
                    top = top + espaciado

                End If

                ' NUMERO DE COMENSALES 
                If My.Settings.visi_n_comen = True Then

                    e.Graphics.DrawString("Nº Comensales: " & f.n_comen.Text, pdf_n_comen, Brushes.Black, My.Settings.n_comen_x, My.Settings.n_comen_y)


                    top = top + pdf_n_comen.GetHeight(e.Graphics)
                    top = top + espaciado
                End If
            Case "2"

                If My.Settings.visi_n_fact = True Then
                    e.Graphics.DrawString("N ° de facture:" + numero, pdf_n_fact, Brushes.Black, My.Settings.n_fact_x, My.Settings.n_fact_y)
                    top = top + pdf_n_fact.GetHeight(e.Graphics)
                    top = top + espaciado
                End If

                'LOCALIDAD
                If My.Settings.visi_loc = True Then
                    e.Graphics.DrawString(Form1.Local.Text & " - POS: " + Ntpv.Text, pdf_loc, Brushes.Black, My.Settings.loc_x, My.Settings.loc_y)
                    top = top + pdf_loc.GetHeight(e.Graphics)
                    top = top + espaciado
                End If

                ' NUMERO DE MESA          
                If My.Settings.visi_mesa = True Then
                    e.Graphics.DrawString("Table: " & f.comedor.Text + "/" + f.mesa.Text, pdf_mesa, Brushes.Black, My.Settings.mesa_x, My.Settings.mesa_y)

                    top = top + pdf_mesa.GetHeight(e.Graphics)
                    top = top + espaciado

                End If

                ' NUMERO DE COMENSALES 
                If My.Settings.visi_n_comen = True Then

                    e.Graphics.DrawString("Nombre de Diners: " & f.n_comen.Text, pdf_n_comen, Brushes.Black, My.Settings.n_comen_x, My.Settings.n_comen_y)


                    top = top + pdf_n_comen.GetHeight(e.Graphics)
                    top = top + espaciado
                End If

            Case "3"

                If My.Settings.visi_n_fact = True Then
                    e.Graphics.DrawString("Invoice Number:" + numero, pdf_n_fact, Brushes.Black, My.Settings.n_fact_x, My.Settings.n_fact_y)
                    top = top + pdf_n_fact.GetHeight(e.Graphics)
                    top = top + espaciado
                End If

                'LOCALIDAD
                If My.Settings.visi_loc = True Then
                    e.Graphics.DrawString(Form1.Local.Text & "- POS No." + Ntpv.Text, pdf_loc, Brushes.Black, My.Settings.loc_x, My.Settings.loc_y)
                    top = top + pdf_loc.GetHeight(e.Graphics)
                    top = top + espaciado
                End If

                ' NUMERO DE MESA          
                If My.Settings.visi_mesa = True Then
                    e.Graphics.DrawString("Table:" & f.comedor.Text + "/" + f.mesa.Text, pdf_mesa, Brushes.Black, My.Settings.mesa_x, My.Settings.mesa_y)

                    top = top + pdf_mesa.GetHeight(e.Graphics)
                    top = top + espaciado

                End If

                ' NUMERO DE COMENSALES 
                If My.Settings.visi_n_comen = True Then

                    e.Graphics.DrawString("No. diners:" & f.n_comen.Text, pdf_n_comen, Brushes.Black, My.Settings.n_comen_x, My.Settings.n_comen_y)


                    top = top + pdf_n_comen.GetHeight(e.Graphics)
                    top = top + espaciado
                End If

            Case Else    '  CASTELLANO
                If My.Settings.visi_n_fact = True Then
                    e.Graphics.DrawString("Factura Nº:" + numero, pdf_n_fact, Brushes.Black, My.Settings.n_fact_x, My.Settings.n_fact_y)
                    top = top + pdf_n_fact.GetHeight(e.Graphics)
                    top = top + espaciado
                End If

                'LOCALIDAD
                If My.Settings.visi_loc = True Then
                    e.Graphics.DrawString(Form1.Local.Text & " - TPV Nº " + Ntpv.Text, pdf_loc, Brushes.Black, My.Settings.loc_x, My.Settings.loc_y)
                    top = top + pdf_loc.GetHeight(e.Graphics)
                    top = top + espaciado
                End If

                ' NUMERO DE MESA          
                If My.Settings.visi_mesa = True Then
                    e.Graphics.DrawString("Mesa: " & f.comedor.Text + "/" + f.mesa.Text, pdf_mesa, Brushes.Black, My.Settings.mesa_x, My.Settings.mesa_y)

                    top = top + pdf_mesa.GetHeight(e.Graphics)
                    top = top + espaciado

                End If

                ' NUMERO DE COMENSALES 
                If My.Settings.visi_n_comen = True Then

                    e.Graphics.DrawString("Nº Comensales: " & f.n_comen.Text, pdf_n_comen, Brushes.Black, My.Settings.n_comen_x, My.Settings.n_comen_y)


                    top = top + pdf_n_comen.GetHeight(e.Graphics)
                    top = top + espaciado
                End If
        End Select

        Dim Font As System.Drawing.Font
        Dim Font2 As System.Drawing.Font
        ' Font is a bold 9 pt face used only for the grand-total line. Font2 is 5 pt and is used
        ' for the company name and the final dot at the foot of the page.
        Font = New System.Drawing.Font("Arial", 9, FontStyle.Bold)
        Font2 = New System.Drawing.Font("Arial", 5, FontStyle.Regular)


        Dim y As Integer

        ' y keeps 195 only when no TICKETS row matches. In that case the Math.Max step before the
        ' totals moves it to 720.
        y = 195
        Dim yconlinea As Integer

        ' yconlinea is where the next ticket header is drawn. The table starts at 155 whatever the
        ' header settings are, so header elements placed by settings need y values above that to
        ' stay clear of the first ticket header.
        yconlinea = 155

        'tabla automatica
        'buscamos los registros de cada ticket en la base de datos y creamos una linea por ticket
        Dim auto As Boolean

        ' dbCon is closed and then reopened so it is open in a known state before the query,
        ' because Open on an already open connection throws. If Open fails, including when dbCon
        ' is Nothing, Form1.Conexion() is called as the fallback.
        If Not (Form1.dbCon Is Nothing) Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open()

        Catch
            Form1.Conexion()
        End Try

        Try

        Catch ex2 As MySqlException
            MsgBox(ex2.Message.ToString)
            Form1.insertar_notificacion(" Error " & ex2.Message.ToString)
            Form1.gestion_de_error(ex2.Message.ToString)
            auto = False
        End Try

        Dim tabla As String

        tabla = "TICKETS"
        Dim cGD As MySqlCommand
        cGD = New MySqlCommand
        Dim cGT As MySqlCommand
        cGT = New MySqlCommand


        cGD.Connection = Form1.dbCon
        ' This selects the TICKETS rows billed on this invoice, matched on both series and number
        ' through parameters. Each row becomes one section of the table, in the order the server
        ' returns them, since the query has no ORDER BY.
        cGD.CommandText = "SELECT * FROM " & tabla & " where (serie_factura = @serie_factura) and (numero_factura = @numero_factura)"
        cGD.Parameters.AddWithValue("@serie_factura", f.serie_f.Text)
        cGD.Parameters.AddWithValue("@numero_factura", f.n_fact.Text)

        cGD.CommandType = CommandType.Text

        ' reader3 stays open on dbCon for the whole loop. A MySQL connection carries only one open
        ' reader at a time, so each ticket's line query has to use the second connection, dbCon2.
        Dim reader3 As IDataReader = cGD.ExecuteReader()

        ' There is one pass per matching ticket. With no match, nothing is drawn between the
        ' header and the totals.
        While (reader3.Read())
            ' cabecera de cada ticket
            Select Case My.Settings.idioma

                ' The header text, ticket number and ticket date from the TICKETS row, is the same
                ' in every language. Only the quantity, unit and amount headings at x 320, 380 and
                ' 440 change. The rule is drawn 20 below the header, from x 10 to 560.
                Case "1"    '  CATALAN
                    top = top + espaciado
                    e.Graphics.DrawString("Ticket/Albaran Nº: " & reader3("n_ticket") & " Fecha: " & reader3("fecha"), printfont, Brushes.Black, 10, yconlinea)
                    e.Graphics.DrawString("Cant", printfont, Brushes.Black, 320, yconlinea)
                    e.Graphics.DrawString("Unidad", printfont, Brushes.Black, 380, yconlinea)
                    e.Graphics.DrawString("Importe", printfont, Brushes.Black, 440, yconlinea)
                    yconlinea = yconlinea + 20
                    e.Graphics.DrawLine(Pens.Black, 10, yconlinea, 560, yconlinea)
                Case "2"
                    top = top + espaciado
                    e.Graphics.DrawString("Ticket/Albaran Nº: " & reader3("n_ticket") & " Fecha: " & reader3("fecha"), printfont, Brushes.Black, 10, yconlinea)
                    e.Graphics.DrawString("Quantité", printfont, Brushes.Black, 320, yconlinea)
                    e.Graphics.DrawString("Unité", printfont, Brushes.Black, 380, yconlinea)
                    e.Graphics.DrawString("Montant", printfont, Brushes.Black, 440, yconlinea)
                    yconlinea = yconlinea + 20
                    e.Graphics.DrawLine(Pens.Black, 10, yconlinea, 560, yconlinea)
                Case "3"
                    top = top + espaciado
                    e.Graphics.DrawString("Ticket/Albaran Nº: " & reader3("n_ticket") & " Fecha: " & reader3("fecha"), printfont, Brushes.Black, 10, yconlinea)
                    e.Graphics.DrawString("Qty", printfont, Brushes.Black, 320, yconlinea)
                    e.Graphics.DrawString("Unity", printfont, Brushes.Black, 380, yconlinea)
                    e.Graphics.DrawString("Amount", printfont, Brushes.Black, 440, yconlinea)
                    yconlinea = yconlinea + 20
                    e.Graphics.DrawLine(Pens.Black, 10, yconlinea, 560, yconlinea)
                Case Else    '  CASTELLANO
                    top = top + espaciado
                    e.Graphics.DrawString("Ticket/Albaran Nº: " & reader3("n_ticket") & " Fecha: " & reader3("fecha"), printfont, Brushes.Black, 10, yconlinea)
                    e.Graphics.DrawString("Cant", printfont, Brushes.Black, 320, yconlinea)
                    e.Graphics.DrawString("Unidad", printfont, Brushes.Black, 380, yconlinea)
                    e.Graphics.DrawString("Importe", printfont, Brushes.Black, 440, yconlinea)
                    yconlinea = yconlinea + 20
                    e.Graphics.DrawLine(Pens.Black, 10, yconlinea, 560, yconlinea)
            End Select

            ' Item rows start 5 below the rule. For the first ticket: header at 155, rule at 175,
            ' first item at 180, second item at 195, since each item adds 15.
            y = yconlinea + 5

            ' para cada ticket buscamos linea por linea cuales son los articulos vendidos    
            Dim consulta As String
            Dim tabla2 As String

            consulta = Format(Now.Date, "yyyy/MM/dd")

            Dim tipograbac As String
            tipograbac = Form1.conn.Text

            Select Case tipograbac
                Case "1"
                    tabla2 = "L_TICKETS_APAR"
                Case "2"
                    tabla2 = "L_TICKETS_APAR"
            End Select

            Dim cmdl As MySqlCommand
            cmdl = New MySqlCommand

            Dim cmdl_art As MySqlCommand
            cmdl_art = New MySqlCommand

            If Not (Form1.dbCon2 Is Nothing) Then
                Form1.dbCon2.Close()
            End If
            ' dbCon2 is closed and reopened for every ticket, matching the Close after its lines
            ' are read. This Open has no fallback, so a failure here propagates out of the print
            ' handler.
            Form1.dbCon2.Open()

            cmdl.Connection = Form1.dbCon2
            ' Lines are matched on the ticket number alone, not on series. The number is passed as
            ' text by prefixing an empty string.
            cmdl.CommandText = "SELECT ID,Desc_art,num_art,total_importe FROM L_TICKETS where (n_ticket = @n_ticket);"
            cmdl.Parameters.AddWithValue("@n_ticket", "" & reader3("n_Ticket"))
            cmdl.CommandType = CommandType.Text

            Dim data_reader_tickets As IDataReader = cmdl.ExecuteReader()

            While data_reader_tickets.Read() = True


                Dim colum_uni As Integer


                ' imprimimos 

                Select Case alta_FACTURAS_A_CLIENTES_TPV.tipo.Text
                    ' The invoice type on the form decides how lines are drawn. "N" and "R"
                    ' produce the same output. Any other type draws no lines for the ticket and
                    ' does not advance y, so its total lands right under the rule.
                    Case "N"  ' NORMAL 

                        ' A line with an empty quantity is drawn as a sub-line, with its
                        ' description prefixed by "-> ". Mid then cuts the text to 30 characters,
                        ' so the prefix uses 3 of those 30.
                        If data_reader_tickets("num_art") = "" Then

                            e.Graphics.DrawString(Mid("-> " & data_reader_tickets("desc_art"), 1, 30), printfont, Brushes.Black, 10, y)
                        Else

                            e.Graphics.DrawString(Mid(data_reader_tickets("desc_art"), 1, 30), printfont, Brushes.Black, 10, y)

                        End If

                        ' The quantity is drawn as stored, without any formatting, at x 340.
                        e.Graphics.DrawString(data_reader_tickets("num_art"), printfont, Brushes.Black, 340, y)


                        ' 445 is the amount's x position for any text length the Select further
                        ' down does not list.
                        linea_total = 445
                        Dim valor_linea As String
                        valor_linea = data_reader_tickets("total_importe")
                        ' The running ticket sum uses the amount converted by CDbl under the
                        ' current culture and rounded to 2 decimals before adding.
                        total_imp = total_imp + Math.Round(CDbl(valor_linea), 2)

                        Dim Linea_n2 As Integer ' dando formato a la linea del importe que sean 2 digitos
                        Linea_n2 = 0
                        Dim caracter2 As String
                        caracter2 = ""
                        Dim num_veces_coma_x As Integer
                        num_veces_coma_x = 0
                        Dim dos_decimales_2 As Integer
                        dos_decimales_2 = 0
                        Dim numerico_coma_x As Boolean
                        numerico_coma_x = False
                        Dim numerico_total_x As String
                        numerico_total_x = ""

                        ' The length of Int of the amount limits how many leading characters the
                        ' scan below inspects, so a comma beyond that span is not seen. Int fails
                        ' on text that is not numeric.
                        num_veces_coma_x = Len(Int(valor_linea))
                        Dim num_pla_x As Integer
                        num_pla_x = num_veces_coma_x
                        ' SACA EL TAMAÑO DE LINEA QUE TIENE LA CIFRA DELANTE DE LA COMA
                        Linea_n2 = 1
                        ' This counts the comma and every non-blank character after it within the
                        ' scanned span, and the count decides the padding. Assuming the comma
                        ' falls in the span: 3 or more, as in "12,55", leaves the text as is. 2,
                        ' as in "12,5", appends "0" to give "12,50". 1 (a trailing comma) appends
                        ' "00". 0 (no comma seen) appends ",00", so "12" becomes "12,00".
                        Do While Linea_n2 <= num_pla_x
                            caracter2 = Mid(valor_linea, Linea_n2, 1)
                            If caracter2 = "," Or numerico_coma_x = True Then
                                If caracter2 <> "" And caracter2 <> " " Then
                                    dos_decimales_2 = dos_decimales_2 + 1
                                    numerico_coma_x = True
                                    numerico_total_x = numerico_total_x + caracter2

                                Else
                                End If
                            Else
                            End If
                            Linea_n2 = Linea_n2 + 1
                        Loop
                        If dos_decimales_2 = 2 Then
                            valor_linea = valor_linea & "0"
                        End If
                        If dos_decimales_2 = 1 Then
                            valor_linea = valor_linea & "00"
                        End If
                        If dos_decimales_2 = 0 Then
                            valor_linea = valor_linea & ",00"
                        End If

                        ' importe unidades si es distinto de 0 
                        Dim unidad As String
                        ' importe por unidad

                        Dim vl_ud As String
                        unidad = data_reader_tickets("num_art")
                        ' A unit price is shown only when the quantity is present and not zero.
                        ' AndAlso keeps CDbl away from empty text, and the zero test avoids
                        ' dividing by 0. Sub-lines with no quantity therefore show only a
                        ' description and an amount.
                        If unidad <> "" AndAlso CDbl(unidad) <> 0 Then

                            ' valor_linea and the quantity are converted from text with the
                            ' current culture, so "12,50" reads as 12.5 only under a comma-decimal
                            ' culture. A quantity of 0 gets no unit price.
                            vl_ud = Math.Round(valor_linea / CDbl(data_reader_tickets("num_art")), 2)

                            Dim Linea_n25 As Integer ' dando formato a la linea del importe que sean 2 digitos
                            Linea_n25 = 0
                            Dim caracter25 As String
                            caracter25 = ""
                            Dim num_veces_coma_x5 As Integer
                            num_veces_coma_x5 = 0
                            Dim dos_decimales_25 As Integer
                            dos_decimales_25 = 0
                            Dim numerico_coma_x5 As Boolean
                            numerico_coma_x5 = False
                            Dim numerico_total_x5 As String
                            numerico_total_x5 = ""
                            Dim num_pla_x5 As Integer

                            ' The unit-price text gets the same comma padding as the line amount,
                            ' using its own counters.
                            num_veces_coma_x5 = Len(Int(vl_ud))

                            num_pla_x5 = num_veces_coma_x5
                            ' SACA EL TAMAÑO DE LINEA QUE TIENE LA CIFRA DELANTE DE LA COMA
                            Linea_n25 = 1
                            Do While Linea_n25 <= num_pla_x5
                                caracter25 = Mid(vl_ud, Linea_n25, 1)
                                If caracter25 = "," Or numerico_coma_x5 = True Then
                                    If caracter25 <> "" And caracter25 <> " " Then
                                        dos_decimales_25 = dos_decimales_25 + 1
                                        numerico_coma_x5 = True
                                        numerico_total_x5 = numerico_total_x5 & caracter25

                                    Else
                                    End If
                                Else
                                End If
                                Linea_n25 = Linea_n25 + 1
                            Loop

                            If dos_decimales_25 = 2 Then
                                vl_ud = vl_ud & "0"
                            End If
                            If dos_decimales_25 = 1 Then
                                vl_ud = vl_ud & "00"
                            End If
                            If dos_decimales_25 = 0 Then
                                vl_ud = vl_ud & ",00"
                            End If



                            ' Longer text starts further left so the column ends at roughly the
                            ' same place: lengths 4 to 8 map to x 393 down to 370. For example,
                            ' 12,50 / 2 gives 6,25 under a comma culture, length 4, so x 393. Any
                            ' other length leaves colum_uni at its value from an earlier line, or
                            ' 0 if none was set, because a VB local declared inside a loop keeps
                            ' its value between iterations.
                            Select Case Len(vl_ud)
                                Case 4
                                    colum_uni = 393
                                Case 5
                                    colum_uni = 387
                                Case 6
                                    colum_uni = 380
                                Case 7
                                    colum_uni = 375
                                Case 8
                                    colum_uni = 370
                            End Select

                            e.Graphics.DrawString(vl_ud, printfont, Brushes.Black, colum_uni, y)
                        Else
                            ' si no hay numero desglosado no hace nada
                        End If

                        ' The amount uses the same idea: length 4 maps to 468, 5 to 462, 6 to 455,
                        ' 7 to 450 and 8 to 445, and other lengths keep the 445 set earlier.
                        ' "12,50" has length 5 and is drawn at 462; "1234,50" is drawn at 450.
                        Select Case Len(valor_linea)
                            Case 4
                                linea_total = 468
                            Case 5
                                linea_total = 462
                            Case 6
                                linea_total = 455
                            Case 7
                                linea_total = 450
                            Case 8
                                linea_total = 445
                        End Select

                        e.Graphics.DrawString(valor_linea, printfont, Brushes.Black, linea_total, y)

                        ' Each item row takes 15 units.
                        y = y + 15

                    ' Rectificative lines print exactly like "N" lines; only the order differs,
                    ' with the amount padded after the unit price is drawn. Any change to one
                    ' branch needs the same change in the other.
                    Case "R" '  RECTIFICATIVA


                        If data_reader_tickets("Num_art") = "" Then

                            e.Graphics.DrawString(Mid("-> " & data_reader_tickets("desc_Art"), 1, 30), printfont, Brushes.Black, 10, y)
                        Else

                            e.Graphics.DrawString(Mid(data_reader_tickets("desc_Art"), 1, 30), printfont, Brushes.Black, 10, y)

                        End If

                        e.Graphics.DrawString(data_reader_tickets("Num_art"), printfont, Brushes.Black, 340, y)


                        linea_total = 445
                        Dim valor_linea As String
                        valor_linea = data_reader_tickets("total_importe")
                        total_imp = total_imp + Math.Round(CDbl(valor_linea), 2)

                        Dim Linea_n2 As Integer ' dando formato a la linea del importe que sean 2 digitos
                        Linea_n2 = 0
                        Dim caracter2 As String
                        caracter2 = ""
                        Dim num_veces_coma_x As Integer
                        num_veces_coma_x = 0
                        Dim dos_decimales_2 As Integer
                        dos_decimales_2 = 0
                        Dim numerico_coma_x As Boolean
                        numerico_coma_x = False
                        Dim numerico_total_x As String
                        numerico_total_x = ""

                        num_veces_coma_x = Len(Int(valor_linea))

                        ' importe unidades si es distinto de 0 
                        Dim unidad As String
                        ' importe por unidad

                        Dim vl_ud As String
                        unidad = data_reader_tickets("num_art")
                        If unidad <> "" AndAlso CDbl(unidad) <> 0 Then

                            ' The unit price is computed from the raw, unpadded amount text, the
                            ' same as in the "N" branch.
                            vl_ud = Math.Round(valor_linea / CDbl(data_reader_tickets("num_art")), 2)

                            Dim Linea_n25 As Integer ' dando formato a la linea del importe que sean 2 digitos
                            Linea_n25 = 0
                            Dim caracter25 As String
                            caracter25 = ""
                            Dim num_veces_coma_x5 As Integer
                            num_veces_coma_x5 = 0
                            Dim dos_decimales_25 As Integer
                            dos_decimales_25 = 0
                            Dim numerico_coma_x5 As Boolean
                            numerico_coma_x5 = False
                            Dim numerico_total_x5 As String
                            numerico_total_x5 = ""
                            Dim num_pla_x5 As Integer

                            num_veces_coma_x5 = Len(Int(vl_ud))

                            num_pla_x5 = num_veces_coma_x5
                            ' SACA EL TAMAÑO DE LINEA QUE TIENE LA CIFRA DELANTE DE LA COMA
                            Linea_n25 = 1
                            Do While Linea_n25 <= num_pla_x5
                                caracter25 = Mid(vl_ud, Linea_n25, 1)
                                If caracter25 = "," Or numerico_coma_x5 = True Then
                                    If caracter25 <> "" And caracter25 <> " " Then
                                        dos_decimales_25 = dos_decimales_25 + 1
                                        numerico_coma_x5 = True
                                        numerico_total_x5 = numerico_total_x5 & caracter25

                                    Else
                                    End If
                                Else
                                End If
                                Linea_n25 = Linea_n25 + 1
                            Loop

                            If dos_decimales_25 = 2 Then
                                vl_ud = vl_ud & "0"
                            End If
                            If dos_decimales_25 = 1 Then
                                vl_ud = vl_ud & "00"
                            End If
                            If dos_decimales_25 = 0 Then
                                vl_ud = vl_ud & ",00"
                            End If



                            Select Case Len(vl_ud)
                                Case 4
                                    colum_uni = 393
                                Case 5
                                    colum_uni = 387
                                Case 6
                                    colum_uni = 380
                                Case 7
                                    colum_uni = 375
                                Case 8
                                    colum_uni = 370
                            End Select

                            e.Graphics.DrawString(vl_ud, printfont, Brushes.Black, colum_uni, y)
                        Else
                            ' si no hay numero desglosado no hace nada
                        End If

                        Dim num_pla_x As Integer
                        num_pla_x = num_veces_coma_x
                        ' SACA EL TAMAÑO DE LINEA QUE TIENE LA CIFRA DELANTE DE LA COMA
                        Linea_n2 = 1
                        Do While Linea_n2 <= num_pla_x
                            caracter2 = Mid(valor_linea, Linea_n2, 1)
                            If caracter2 = "," Or numerico_coma_x = True Then
                                If caracter2 <> "" And caracter2 <> " " Then
                                    dos_decimales_2 = dos_decimales_2 + 1
                                    numerico_coma_x = True
                                    numerico_total_x = numerico_total_x + caracter2

                                Else
                                End If
                            Else
                            End If
                            Linea_n2 = Linea_n2 + 1
                        Loop
                        If dos_decimales_2 = 2 Then
                            valor_linea = valor_linea & "0"
                        End If
                        If dos_decimales_2 = 1 Then
                            valor_linea = valor_linea & "00"
                        End If
                        If dos_decimales_2 = 0 Then
                            valor_linea = valor_linea & ",00"
                        End If

                        Select Case Len(valor_linea)
                            Case 4
                                linea_total = 468
                            Case 5
                                linea_total = 462
                            Case 6
                                linea_total = 455
                            Case 7
                                linea_total = 450
                            Case 8
                                linea_total = 445
                        End Select

                        e.Graphics.DrawString(valor_linea, printfont, Brushes.Black, linea_total, y)

                        y = y + 15
                End Select


            End While
            ' The lines reader is closed before dbCon2. dbCon2 is closed so the next ticket can
            ' reopen it without an error.
            data_reader_tickets.Close()
            data_reader_tickets = Nothing

            Form1.dbCon2.Close()

            ' ticket con articulos 
            Dim num_entero As String
            num_entero = "" & total_imp

            Dim n_coma2 As Integer
            n_coma2 = 0
            Dim caracter As String
            caracter = ""
            Dim num_veces_coma As Integer
            num_veces_coma = 0
            Dim dos_decimales As Integer
            dos_decimales = 0
            Dim n_coma As Boolean
            n_coma = False
            Dim numero_entero As String
            numero_entero = ""


            ' SACA EL TAMAÑO DE LA CIFRA DELANTE DE LA COMA

            num_veces_coma = Len(Int(num_entero))

            Dim num_pla As Integer
            num_pla = num_veces_coma
            ' SACA EL TAMAÑO DE LINEA QUE TIENE LA CIFRA DELANTE DE LA COMA

            ' comparar el tamaño de la linea 
            'tamaño de la linea de totales 
            'quitar a offset

            n_coma2 = 1
            Do While n_coma2 <= num_pla
                caracter = Mid(num_entero, n_coma2, 1)
                If caracter = "," Or n_coma = True Then
                    If caracter <> "" And caracter <> " " Then
                        dos_decimales = dos_decimales + 1
                        n_coma = True
                        numero_entero = numero_entero + caracter

                    Else
                    End If
                Else
                End If
                n_coma2 = n_coma2 + 1
            Loop
            If dos_decimales = 2 Then
                num_entero = num_entero & "0"
            End If
            If dos_decimales = 1 Then
                num_entero = num_entero & "00"
            End If
            If dos_decimales = 0 Then
                num_entero = num_entero & ",00"
            End If



            ' comparar el tamaño de la linea 
            'tamaño de la linea de totales 
            'quitar a offset

            ' total del ticket
            e.Graphics.DrawString("Total Ticket/ Albaran  = " & reader3("importe_total") & " " & Form1.simbolo_moneda.Text, printfont, Brushes.Black, 60, y)
            ' The ticket total drawn at x 60 is the importe_total stored on the TICKETS row,
            ' followed by Form1's currency symbol. total_imp is zeroed so the next ticket's lines
            ' sum from zero.
            total_imp = 0
            ' The next ticket header starts 20 below this total. Continuing the trace: items at
            ' 180 and 195 leave y at 210, the total is drawn at 210, and the next header is drawn
            ' at 230.
            yconlinea = y + 20

        End While

        ' reader3 has to be closed before dbCon is closed. After this step both connections are
        ' closed.
        reader3.Close()

        Form1.dbCon.Close()

        ' The totals block starts at 735 at the earliest, and below the last ticket total
        ' otherwise.
        y = Math.Max(720, y)
        y = y + 15


        ' TOTAL BASE IMPONIBLE

        If dto.Text = "--" Then
            ' A discount shown as "--" is changed to "0" on the control itself. That lets the CDbl
            ' below work, and the control keeps showing "0" after printing.
            dto.Text = "0"
        End If

        ' When ndto is already non-zero and dto is larger, ndto takes dto's value, so the printed
        ' rate is the larger of the two. When ndto is "0" it stays "0" and no discount line is
        ' printed, whatever dto holds. For example, dto 10 with ndto 5 prints "Dto: 10%", while
        ' dto 10 with ndto 0 prints nothing. Non-numeric text in either field makes CDbl throw.
        If CDbl(dto.Text) > CDbl(ndto.Text) And ndto.Text <> "0" Then
            ndto.Text = dto.Text
        End If

        ' In each branch the discount line, when present, and the base line each advance y by 15.
        ' The VAT line does not; the shared advance after the Select does that. Base, rate and VAT
        ' amount are printed as text straight from the invoice form.
        Select Case My.Settings.idioma

            Case "1"    '  CATALAN
                If ndto.Text <> "0" Then
                    e.Graphics.DrawString("Dto: " & ndto.Text & "%", printfont, Brushes.Black, 10, y)
                    y = y + 15
                End If

                e.Graphics.DrawString("Base Imponible: " + f.base_i.Text + " " + Form1.simbolo_moneda.Text, printfont, Brushes.Black, 10, y)
                y = y + 15

                ' IMP IVA
                e.Graphics.DrawString("Iva (" + f.iva.Text + " %): " + f.imp_iva.Text + " " + Form1.simbolo_moneda.Text, printfont, Brushes.Black, 10, y)
            Case "2"
                If ndto.Text <> "0" Then
                    e.Graphics.DrawString("Rabais: " & ndto.Text & "%", printfont, Brushes.Black, 10, y)
                    y = y + 15
                End If

                e.Graphics.DrawString("Assiette fiscale: " + f.base_i.Text + " " + Form1.simbolo_moneda.Text, printfont, Brushes.Black, 10, y)
                y = y + 15

                ' IMP IVA
                e.Graphics.DrawString("Impôt (" + f.iva.Text + " %): " + f.imp_iva.Text + " " + Form1.simbolo_moneda.Text, printfont, Brushes.Black, 10, y)

            Case "3"
                If ndto.Text <> "0" Then
                    e.Graphics.DrawString("Discount:" & ndto.Text & "%", printfont, Brushes.Black, 10, y)
                    y = y + 15
                End If

                e.Graphics.DrawString(("Taxable: " + f.base_i.Text) & " " & Form1.simbolo_moneda.Text, printfont, Brushes.Black, 10, y)
                y = y + 15

                ' IMP IVA
                e.Graphics.DrawString("VAT (" + f.iva.Text + "%) " + f.imp_iva.Text + " " + Form1.simbolo_moneda.Text, printfont, Brushes.Black, 10, y)
            Case Else
                If ndto.Text <> "0" Then
                    e.Graphics.DrawString("Dto: " & ndto.Text & "%", printfont, Brushes.Black, 10, y)
                    y = y + 15
                End If

                e.Graphics.DrawString("Base Imponible: " + f.base_i.Text + " " + Form1.simbolo_moneda.Text, printfont, Brushes.Black, 10, y)
                y = y + 15


                ' IMP IVA
                e.Graphics.DrawString("Iva (" + f.iva.Text + " %): " + f.imp_iva.Text + " " + Form1.simbolo_moneda.Text, printfont, Brushes.Black, 10, y)
        End Select

        y = y + 15

        Dim num_total As String
        ' The grand total is taken from the form's total text and padded in the same way as the
        ' line amounts.
        num_total = "" & f.total.Text


        'imprimir con coma y 2 digitos. 

        Dim n_coma3 As Integer
        n_coma3 = 0
        Dim caracter3 As String
        caracter3 = ""
        Dim num_veces_coma3 As Integer
        num_veces_coma3 = 0
        Dim dos_decimales3 As Integer
        dos_decimales3 = 0
        Dim n_coma34 As Boolean
        n_coma34 = False
        Dim numero_entero3 As String
        numero_entero3 = ""


        num_veces_coma3 = Len(Int(num_total))
        ' Points are changed to commas after the scan length has been taken. So "25.5" is scanned
        ' as "25,5" and, when the comma lies in the span, padded to "25,50".
        num_total = Replace(num_total, ".", ",")

        Dim num_pla3 As Integer
        num_pla3 = num_veces_coma3
        n_coma3 = 1
        ' This uses the same padding rule as the line amounts: the count of the comma plus the
        ' characters after it picks "0", "00", ",00" or nothing.
        Do While n_coma3 <= num_pla3
            caracter3 = Mid(num_total, n_coma3, 1)
            If caracter3 = "," Or n_coma34 = True Then
                If caracter3 <> "" And caracter3 <> " " Then
                    dos_decimales3 = dos_decimales3 + 1
                    n_coma34 = True
                    numero_entero3 = numero_entero3 + caracter3

                Else
                End If
            Else
            End If
            n_coma3 = n_coma3 + 1
        Loop
        If dos_decimales3 = 2 Then
            num_total = num_total & "0"
        End If
        If dos_decimales3 = 1 Then
            num_total = num_total & "00"
        End If
        If dos_decimales3 = 0 Then
            num_total = num_total & ",00"
        End If

        ' imprimir con coma y 2 digitos

        Select Case My.Settings.idioma

            Case "1"    '  CATALAN
                ' The grand total uses the bold 9 pt Font. For example, "TOTAL IMPORTE: 25,50 €"
                ' when the currency symbol is €.
                e.Graphics.DrawString("TOTAL IMPORTE: " & num_total & " " + Form1.simbolo_moneda.Text, Font, Brushes.Black, 10, y)
            Case "2"
                e.Graphics.DrawString("MONTANT TOTAL: " & num_total & " " + Form1.simbolo_moneda.Text, Font, Brushes.Black, 10, y)

            Case "3"
                e.Graphics.DrawString("TOTAL AMOUNT: " & num_total & " " + Form1.simbolo_moneda.Text, Font, Brushes.Black, 10, y)
            Case Else
                e.Graphics.DrawString("TOTAL IMPORTE: " & num_total & " " + Form1.simbolo_moneda.Text, Font, Brushes.Black, 10, y)
        End Select

        y = y + 15

        ' When Impri_n_cuenta is "1", the bank description and account parts from the EMPRESA form
        ' are printed on one line, separated by spaces.
        If My.Settings.Impri_n_cuenta = "1" Then
            e.Graphics.DrawString(EMPRESA.desc_banco.Text + " " + EMPRESA.entidad.Text + " " + EMPRESA.oficina.Text + " " + EMPRESA.dc.Text + " " + EMPRESA.ncuenta.Text, printfont, Brushes.Black, 10, y)
            y = y + 15
        End If

        ' The footer shows the program version from Form1 in 5 pt, then the company name from the
        ' EMPRESA form. That name comes from EMPRESA, not from this form's nempresa used in the
        ' header.
        e.Graphics.DrawString("D-TPV " + Form1.ver.Text, fpeke, Brushes.Black, 10, y)
        y = y + 15

        e.Graphics.DrawString(EMPRESA.nempresa.Text, Font2, Brushes.Black, 10, y)
        y = y + 10

        ' A gap of 150 units is left before a single "." is drawn, so the last mark on the page
        ' sits well below the footer.
        y = y + 150


        e.Graphics.DrawString(".", Font2, Brushes.Black, 10, y)
        y = y + 10

        ' No second page is requested, so the print job ends after this page.
        e.HasMorePages = False
        ' dbCon2 is already closed after each ticket, and Close on a closed connection has no
        ' effect. So this call also does nothing harmful when no ticket matched and dbCon2 was
        ' never opened here.
        Form1.dbCon2.Close()

        ' This disposes every Font created in the method; printfont is left out because it is f2.
        ' Any new font added above must also be added to this list, or its GDI handle stays alive
        ' until finalisation.
        For Each fuente As System.Drawing.Font In New System.Drawing.Font() {f2, fpeke, pdf_factur_nombre_empre, pdf_factur_nif_empre, pdf_factur_telefono_empre, pdf_factur_direccion_empre, pdf_factur_nombre_clie, pdf_factur_cif_clie, pdf_factur_telefono_clie, pdf_factur_direccion_clie, pdf_fecha_hora, pdf_n_fact, pdf_loc, pdf_mesa, pdf_n_comen, Font, Font2}
            fuente.Dispose()
        Next

        ' This only drops the local reference; the invoice form and its controls stay as they are.
        f = Nothing
        'fi creación de factura en pdf
    End Sub


End Class
