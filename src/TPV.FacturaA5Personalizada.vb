' Prints one customizable invoice page from the TPV form. The header fields (company, client,
' date, invoice number, location, table, diners) are drawn at positions, fonts and visibility
' flags read from My.Settings. Below them, the code reads every GRUPO row through Form1.dbCon and,
' for each group, queries that group's item lines through Form1.dbCon2. It draws a heading, the
' item rows and a subtotal for each group. A totals block at a fixed height then takes discount,
' taxable base, VAT and total from the invoice form's text boxes. The groups reader stays open on
' dbCon while the line readers run, which is why a second connection is needed.
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports MySql.Data.MySqlClient
Imports MySql.Data
Imports System.Runtime.InteropServices
Imports System
Imports ThoughtWorks.QRCode.Codec
Imports ThoughtWorks.QRCode.Codec.Data
Imports System.Drawing.Imaging
Imports Newtonsoft.Json
Imports System.Security.Cryptography
Imports System.Web
Imports FirmaXadesNet
Imports System.Xml.Serialization


Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' PrintPage handler that draws the whole invoice in a single call onto e.Graphics. It reads
    ''' data from the alta_FACTURAS_A_CLIENTES_TPV, EMPRESA and Form1 default instances and from
    ''' this form's own controls. It takes no input from sender.
    ''' </summary>
    Private Sub prt_PrintFactura_A5_per(sender As Object, e As System.Drawing.Printing.PrintPageEventArgs)

        '--Impresion Factura PERSONALIZABLE
        Dim interlineado As Single
        ' Declared outside the row loop, so it keeps its value from one row to the next. A unit
        ' price whose text length falls outside 4–8 is drawn at the last x chosen, or at 0 if no
        ' earlier row matched.
        Dim pos_pvp_x As Integer
        ' Starts at the top margin and grows by the line height of each header field drawn. The
        ' header fields themselves are placed at their own configured coordinates, not at this
        ' running value.
        Dim anchura As Single = e.MarginBounds.Top
        Dim margen As Single = e.MarginBounds.Left
        '--Declramos el objeto fuente Iniciamos
        Dim fuente As Font = New Font("Arial", 8, FontStyle.Regular)
        ' 5-point font used only for the program-version footer line.
        Dim fuente7 As Font = New Font("Arial", 5, FontStyle.Regular)
        ' Same Font object as fuente (Arial 8). It is used for group headings, item rows,
        ' subtotals and the tax lines.
        Dim fuente6 As Font = fuente
        ' Refers to the invoice form's default instance. Its text boxes supply client name, DNI,
        ' phone, address, series, number, dining room, table, diners, line source type and totals,
        ' so they must be filled in before printing starts.
        Dim datos_factura = alta_FACTURAS_A_CLIENTES_TPV
        ' Series and number joined with a slash. Series "A" and number "125" give "A/125", which
        ' is printed after the invoice-number label.
        Dim d_t As String = datos_factura.serie_f.Text + "/" + datos_factura.n_fact.Text
        '--Controlamos la carga de fuentes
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
        ' Each header element gets its own family (t_fuen_*) and size in points (tama_fuen_*) from
        ' the settings, in Regular style. Changing one element's font leaves the others alone.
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
        ' Each header element is drawn only when its visi_* flag is True, at the absolute x/y
        ' stored for it (here empre_x, empre_y). Moving or hiding one element therefore never
        ' shifts the others.
        If My.Settings.visi_empre = True Then
            e.Graphics.DrawString(nempresa.Text, fuente_empre, Brushes.Black, My.Settings.empre_x, My.Settings.empre_y)
            anchura = anchura + fuente_empre.GetHeight(e.Graphics)
            anchura = anchura + interlineado
        End If
        If My.Settings.visi_cif_empre = True Then
            e.Graphics.DrawString(nif.Text, fuente_cif_empre, Brushes.Black, My.Settings.cif_empre_x, My.Settings.cif_empre_y)
            anchura = anchura + fuente_cif_empre.GetHeight(e.Graphics)
            anchura = anchura + interlineado
        End If
        If My.Settings.visi_telefono_empre = True Then
            e.Graphics.DrawString(telefono.Text, fuente_telefono_empre, Brushes.Black, My.Settings.telefono_empre_x, My.Settings.telefono_empre_y)
            anchura = anchura + fuente_telefono_empre.GetHeight(e.Graphics)
            anchura = anchura + interlineado
        End If
        If My.Settings.visi_direcc_empre = True Then
            e.Graphics.DrawString(direccion.Text, fuente_direcc_empre, Brushes.Black, My.Settings.direcc_empre_x, My.Settings.direcc_empre_y)
            anchura = anchura + fuente_direcc_empre.GetHeight(e.Graphics)
            anchura = anchura + interlineado
        End If
        ' Client block. The idioma values "1", "2" and "3" select the Spanish, French or English
        ' no-client placeholder for the check against ncli. The comparison is exact text, so a
        ' placeholder in a language other than the current setting is treated as a real client and
        ' the fields are printed.
        Select Case My.Settings.idioma
            Case "1" 'es'

                If ncli.Text = "Ninguno" Then
                Else
                    If My.Settings.visi_nom_cli = True Then
                        ' Name and surname are joined with one space. An empty surname leaves a
                        ' trailing space that is not visible.
                        e.Graphics.DrawString(datos_factura.N_CLI.Text + " " + datos_factura.APE_CLI.Text, fuente_nom_cli, Brushes.Black, My.Settings.nombre_cli_x, My.Settings.Nombre_cli_y)
                        anchura = anchura + fuente_nom_cli.GetHeight(e.Graphics)
                        anchura = anchura + interlineado
                    End If
                    If My.Settings.visi_cif_clie = True Then
                        e.Graphics.DrawString(datos_factura.DNI_CLI.Text, fuente_cif_clie, Brushes.Black, My.Settings.cif_clie_x, My.Settings.cif_clie_y)
                        anchura = anchura + fuente_cif_clie.GetHeight(e.Graphics)
                        anchura = anchura + interlineado
                    End If

                    If My.Settings.visi_telefono_cli = True Then
                        e.Graphics.DrawString(datos_factura.tel_cli.Text, fuente_telefono_cli, Brushes.Black, My.Settings.telefono_cli_x, My.Settings.telefono_cli_y)
                        anchura = anchura + fuente_telefono_cli.GetHeight(e.Graphics)
                        anchura = anchura + interlineado
                    End If

                    If My.Settings.visi_direcc_cli = True Then
                        e.Graphics.DrawString(datos_factura.DIRECC_CLI.Text, fuente_direcc_cli, Brushes.Black, My.Settings.direcc_cli_x, My.Settings.direcc_cli_y)
                        anchura = anchura + fuente_direcc_cli.GetHeight(e.Graphics)
                        anchura = anchura + interlineado
                    End If
                End If
            Case "2"
                If ncli.Text = "Aucun" Then
                Else
                    If My.Settings.visi_nom_cli = True Then
                        e.Graphics.DrawString(datos_factura.N_CLI.Text + " " + datos_factura.APE_CLI.Text, fuente_nom_cli, Brushes.Black, My.Settings.nombre_cli_x, My.Settings.Nombre_cli_y)
                        anchura = anchura + fuente_nom_cli.GetHeight(e.Graphics)
                        anchura = anchura + interlineado
                    End If
                    If My.Settings.visi_cif_clie = True Then
                        e.Graphics.DrawString(datos_factura.DNI_CLI.Text, fuente_cif_clie, Brushes.Black, My.Settings.cif_clie_x, My.Settings.cif_clie_y)
                        anchura = anchura + fuente_cif_clie.GetHeight(e.Graphics)
                        anchura = anchura + interlineado
                    End If

                    If My.Settings.visi_telefono_cli = True Then
                        e.Graphics.DrawString(datos_factura.tel_cli.Text, fuente_telefono_cli, Brushes.Black, My.Settings.telefono_cli_x, My.Settings.telefono_cli_y)
                        anchura = anchura + fuente_telefono_cli.GetHeight(e.Graphics)
                        anchura = anchura + interlineado
                    End If

                    If My.Settings.visi_direcc_cli = True Then
                        e.Graphics.DrawString(datos_factura.DIRECC_CLI.Text, fuente_direcc_cli, Brushes.Black, My.Settings.direcc_cli_x, My.Settings.direcc_cli_y)
                        anchura = anchura + fuente_direcc_cli.GetHeight(e.Graphics)
                        anchura = anchura + interlineado
                    End If
                End If
            Case "3"
                If ncli.Text = "None" Then
                Else
                    If My.Settings.visi_nom_cli = True Then
                        e.Graphics.DrawString(datos_factura.N_CLI.Text + " " + datos_factura.APE_CLI.Text, fuente_nom_cli, Brushes.Black, My.Settings.nombre_cli_x, My.Settings.Nombre_cli_y)
                        anchura = anchura + fuente_nom_cli.GetHeight(e.Graphics)
                        anchura = anchura + interlineado
                    End If
                    If My.Settings.visi_cif_clie = True Then
                        e.Graphics.DrawString(datos_factura.DNI_CLI.Text, fuente_cif_clie, Brushes.Black, My.Settings.cif_clie_x, My.Settings.cif_clie_y)
                        anchura = anchura + fuente_cif_clie.GetHeight(e.Graphics)
                        anchura = anchura + interlineado
                    End If

                    If My.Settings.visi_telefono_cli = True Then
                        e.Graphics.DrawString(datos_factura.tel_cli.Text, fuente_telefono_cli, Brushes.Black, My.Settings.telefono_cli_x, My.Settings.telefono_cli_y)
                        anchura = anchura + fuente_telefono_cli.GetHeight(e.Graphics)
                        anchura = anchura + interlineado
                    End If

                    If My.Settings.visi_direcc_cli = True Then
                        e.Graphics.DrawString(datos_factura.DIRECC_CLI.Text, fuente_direcc_cli, Brushes.Black, My.Settings.direcc_cli_x, My.Settings.direcc_cli_y)
                        anchura = anchura + fuente_direcc_cli.GetHeight(e.Graphics)
                        anchura = anchura + interlineado
                    End If
                End If
            ' The Case Else branch repeats the Spanish branch, so an empty or unknown idioma
            ' setting prints exactly as "1" does.
            Case Else
                If ncli.Text = "Ninguno" Then
                Else
                    If My.Settings.visi_nom_cli = True Then
                        e.Graphics.DrawString(datos_factura.N_CLI.Text + " " + datos_factura.APE_CLI.Text, fuente_nom_cli, Brushes.Black, My.Settings.nombre_cli_x, My.Settings.Nombre_cli_y)
                        anchura = anchura + fuente_nom_cli.GetHeight(e.Graphics)
                        anchura = anchura + interlineado
                    End If
                    If My.Settings.visi_cif_clie = True Then
                        e.Graphics.DrawString(datos_factura.DNI_CLI.Text, fuente_cif_clie, Brushes.Black, My.Settings.cif_clie_x, My.Settings.cif_clie_y)
                        anchura = anchura + fuente_cif_clie.GetHeight(e.Graphics)
                        anchura = anchura + interlineado
                    End If

                    If My.Settings.visi_telefono_cli = True Then
                        e.Graphics.DrawString(datos_factura.tel_cli.Text, fuente_telefono_cli, Brushes.Black, My.Settings.telefono_cli_x, My.Settings.telefono_cli_y)
                        anchura = anchura + fuente_telefono_cli.GetHeight(e.Graphics)
                        anchura = anchura + interlineado
                    End If

                    If My.Settings.visi_direcc_cli = True Then
                        e.Graphics.DrawString(datos_factura.DIRECC_CLI.Text, fuente_direcc_cli, Brushes.Black, My.Settings.direcc_cli_x, My.Settings.direcc_cli_y)
                        anchura = anchura + fuente_direcc_cli.GetHeight(e.Graphics)
                        anchura = anchura + interlineado
                    End If
                End If


        End Select
        If My.Settings.visi_fecha_hora = True Then
            ' Prints the moment of printing, in the current culture's default date/time format,
            ' not a stored invoice date. Printing the same invoice again shows a new time.
            e.Graphics.DrawString(Date.Now.ToString, fuente_fecha_hora, Brushes.Black, My.Settings.fecha_hora_x, My.Settings.fecha_hora_y)
            anchura = anchura + fuente_fecha_hora.GetHeight(e.Graphics)
            anchura = anchura + interlineado
        End If
        If My.Settings.visi_n_fact = True Then
            ' Only the label text changes with the language. The position is the same
            ' n_fact_x/n_fact_y in every case, and d_t is appended directly after the label.
            Select Case My.Settings.idioma
                Case "1" 'es'
                    e.Graphics.DrawString("Factura Nº:" + d_t, fuente_n_fact, Brushes.Black, My.Settings.n_fact_x, My.Settings.n_fact_y)
                Case "2"
                    e.Graphics.DrawString("Numéro de facture:" + d_t, fuente_n_fact, Brushes.Black, My.Settings.n_fact_x, My.Settings.n_fact_y)
                Case "3"
                    e.Graphics.DrawString("Invoice Number: " + d_t, fuente_n_fact, Brushes.Black, My.Settings.n_fact_x, My.Settings.n_fact_y)
                Case Else
                    e.Graphics.DrawString("Factura Nº:" + d_t, fuente_n_fact, Brushes.Black, My.Settings.n_fact_x, My.Settings.n_fact_y)
            End Select

            anchura = anchura + fuente_n_fact.GetHeight(e.Graphics)
            anchura = anchura + interlineado
        End If


        ' Location, table and diners lines, with labels chosen by language. The location line
        ' combines Form1.Local with the terminal number in Ntpv, for example "Centro" and "3"
        ' giving "Centro - TPV Nº 3". The table line joins dining room and table, for example
        ' "Terraza/5".
        Select Case My.Settings.idioma

            Case "1" 'es'
                If My.Settings.visi_loc = True Then
                    e.Graphics.DrawString(Form1.Local.Text + " - TPV Nº " + Ntpv.Text, fuente_loc, Brushes.Black, My.Settings.loc_x, My.Settings.loc_y)
                    anchura = anchura + fuente_loc.GetHeight(e.Graphics)
                    anchura = anchura + interlineado
                End If
                If My.Settings.visi_mesa = True Then
                    e.Graphics.DrawString("Mesa: " + datos_factura.comedor.Text + "/" + datos_factura.mesa.Text, fuente_mesa, Brushes.Black, My.Settings.mesa_x, My.Settings.mesa_y)
                    anchura = anchura + fuente_mesa.GetHeight(e.Graphics)
                    anchura = anchura + interlineado
                End If
                If My.Settings.visi_n_comen = True Then
                    e.Graphics.DrawString("Nº Comensales: " + datos_factura.n_comen.Text, fuente_n_comen, Brushes.Black, My.Settings.n_comen_x, My.Settings.n_comen_y)
                    anchura = anchura + fuente_n_comen.GetHeight(e.Graphics)
                    anchura = anchura + interlineado
                End If
            Case "2"
                If My.Settings.visi_loc = True Then
                    e.Graphics.DrawString(Form1.Local.Text + " - POS: " + Ntpv.Text, fuente_loc, Brushes.Black, My.Settings.loc_x, My.Settings.loc_y)
                    anchura = anchura + fuente_loc.GetHeight(e.Graphics)
                    anchura = anchura + interlineado
                End If
                If My.Settings.visi_mesa = True Then
                    e.Graphics.DrawString("Table: " + datos_factura.comedor.Text + "/" + datos_factura.mesa.Text, fuente_mesa, Brushes.Black, My.Settings.mesa_x, My.Settings.mesa_y)
                    anchura = anchura + fuente_mesa.GetHeight(e.Graphics)
                    anchura = anchura + interlineado
                End If
                If My.Settings.visi_n_comen = True Then
                    e.Graphics.DrawString("Nombre de Diners: " + datos_factura.n_comen.Text, fuente_n_comen, Brushes.Black, My.Settings.n_comen_x, My.Settings.n_comen_y)
                    anchura = anchura + fuente_n_comen.GetHeight(e.Graphics)
                    anchura = anchura + interlineado
                End If
            Case "3"
                If My.Settings.visi_loc = True Then
                    e.Graphics.DrawString(Form1.Local.Text + "- POS No." + Ntpv.Text, fuente_loc, Brushes.Black, My.Settings.loc_x, My.Settings.loc_y)
                    anchura = anchura + fuente_loc.GetHeight(e.Graphics)
                    anchura = anchura + interlineado
                End If
                If My.Settings.visi_mesa = True Then
                    e.Graphics.DrawString("Table:" + datos_factura.comedor.Text + "/" + datos_factura.mesa.Text, fuente_mesa, Brushes.Black, My.Settings.mesa_x, My.Settings.mesa_y)
                    anchura = anchura + fuente_mesa.GetHeight(e.Graphics)
                    anchura = anchura + interlineado
                End If
                If My.Settings.visi_n_comen = True Then
                    e.Graphics.DrawString("No. diners:" + datos_factura.n_comen.Text, fuente_n_comen, Brushes.Black, My.Settings.n_comen_x, My.Settings.n_comen_y)
                    anchura = anchura + fuente_n_comen.GetHeight(e.Graphics)
                    anchura = anchura + interlineado
                End If
            Case Else
                If My.Settings.visi_loc = True Then
                    e.Graphics.DrawString(Form1.Local.Text + " - TPV Nº " + Ntpv.Text, fuente_loc, Brushes.Black, My.Settings.loc_x, My.Settings.loc_y)
                    anchura = anchura + fuente_loc.GetHeight(e.Graphics)
                    anchura = anchura + interlineado
                End If
                If My.Settings.visi_mesa = True Then
                    e.Graphics.DrawString("Mesa: " + datos_factura.comedor.Text + "/" + datos_factura.mesa.Text, fuente_mesa, Brushes.Black, My.Settings.mesa_x, My.Settings.mesa_y)
                    anchura = anchura + fuente_mesa.GetHeight(e.Graphics)
                    anchura = anchura + interlineado
                End If
                If My.Settings.visi_n_comen = True Then
                    e.Graphics.DrawString("Nº Comensales: " + datos_factura.n_comen.Text, fuente_n_comen, Brushes.Black, My.Settings.n_comen_x, My.Settings.n_comen_y)
                    anchura = anchura + fuente_n_comen.GetHeight(e.Graphics)
                    anchura = anchura + interlineado
                End If
        End Select


        ' The bold 9-point font is used only for the grand-total line. The 5-point font is used
        ' for the company-name footer and the final dot.
        Dim fuente_articulos As New System.Drawing.Font("Arial", 9, FontStyle.Bold)
        Dim fuente7_articulos As New System.Drawing.Font("Arial", 5, FontStyle.Regular)
        '--Controlamos las posiciones 
        Dim pos1 As Integer = 195
        ' pos2 is the Y of the next group heading, starting at 155. pos1 is the Y of the next item
        ' row; its initial 195 is overwritten before first use.
        Dim pos2 As Integer = 155
        ' Resets the first connection by closing it and opening it again. Any exception from Open,
        ' including the one raised when dbCon is Nothing, falls through to Form1.Conexion(). The
        ' groups reader below runs on this connection.
        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open()
        Catch
            Form1.Conexion()
        End Try

        Try
        Catch ex As MySqlException
            MsgBox(ex.Message.ToString)
            Form1.insertar_notificacion(" Error " + ex.Message.ToString)
            Form1.gestion_de_error(ex.Message.ToString)
            Dim no_pills As Boolean = False

        End Try
        ' The query reads every row of GRUPO with no ORDER BY, so the query itself does not fix
        ' the order in which groups are printed. A group appears even if it has no item lines,
        ' showing only its heading and a zero subtotal.
        Dim tabla_pills_grupo As String = "GRUPO"
        Dim comm_pills_grupo As MySqlCommand = New MySqlCommand
        Dim comm_3 As New MySqlCommand
        comm_pills_grupo.Connection = Form1.dbCon
        comm_pills_grupo.CommandText = "SELECT * FROM " + tabla_pills_grupo + ";"
        comm_pills_grupo.CommandType = CommandType.Text
        ' This reader stays open for the whole group loop. A MySqlConnection allows only one open
        ' reader at a time, so the per-group line queries use Form1.dbCon2 instead.
        Dim Reader_pills_grupo As MySqlDataReader = comm_pills_grupo.ExecuteReader
        ' Running subtotal for the current group. It is reset to 0 after each group's subtotal
        ' line is drawn.
        Dim total As Double = 0
        While Reader_pills_grupo.Read
            ' Heading columns: group description at x=10, quantity at 320, unit price at 380,
            ' amount at 440. A rule 20 units lower runs from x=10 to 560. Only the column labels
            ' differ by language, and Case Else falls back to Spanish.
            Select Case My.Settings.idioma
                Case "1" 'es'
                    anchura = anchura + interlineado
                    e.Graphics.DrawString(CStr(Reader_pills_grupo("descripcion")), fuente6, Brushes.Black, 10, pos2)
                    e.Graphics.DrawString("Cant", fuente6, Brushes.Black, 320, pos2)
                    e.Graphics.DrawString("Unidad", fuente6, Brushes.Black, 380, pos2)
                    e.Graphics.DrawString("Importe", fuente6, Brushes.Black, 440, pos2)
                    pos2 = pos2 + 20
                    e.Graphics.DrawLine(Pens.Black, 10, pos2, 560, pos2)
                Case "2"

                    anchura = anchura + interlineado
                    e.Graphics.DrawString(CStr(Reader_pills_grupo("descripcion")), fuente6, Brushes.Black, 10, pos2)
                    e.Graphics.DrawString("Quantité", fuente6, Brushes.Black, 320, pos2)
                    e.Graphics.DrawString("Unité", fuente6, Brushes.Black, 380, pos2)
                    e.Graphics.DrawString("Montant", fuente6, Brushes.Black, 440, pos2)
                    pos2 = pos2 + 20
                    e.Graphics.DrawLine(Pens.Black, 10, pos2, 560, pos2)
                Case "3"

                    anchura = anchura + interlineado
                    e.Graphics.DrawString(CStr(Reader_pills_grupo("descripcion")), fuente6, Brushes.Black, 10, pos2)
                    e.Graphics.DrawString("Qty", fuente6, Brushes.Black, 320, pos2)
                    e.Graphics.DrawString("Unity", fuente6, Brushes.Black, 380, pos2)
                    e.Graphics.DrawString("Amount", fuente6, Brushes.Black, 440, pos2)
                    pos2 = pos2 + 20
                    e.Graphics.DrawLine(Pens.Black, 10, pos2, 560, pos2)
                Case Else
                    anchura = anchura + interlineado
                    e.Graphics.DrawString(CStr(Reader_pills_grupo("descripcion")), fuente6, Brushes.Black, 10, pos2)
                    e.Graphics.DrawString("Cant", fuente6, Brushes.Black, 320, pos2)
                    e.Graphics.DrawString("Unidad", fuente6, Brushes.Black, 380, pos2)
                    e.Graphics.DrawString("Importe", fuente6, Brushes.Black, 440, pos2)
                    pos2 = pos2 + 20
                    e.Graphics.DrawLine(Pens.Black, 10, pos2, 560, pos2)
            End Select


            ' Item rows start 5 units below the heading rule. For the first group the heading is
            ' at 155, the rule at 175 and the first row at 180.
            pos1 = pos2 + 5
            Dim fecha As String = Format(Date.Now.Date, "yyyy/MM/dd")
            Dim dbcom As String
            Select Case Form1.conn.Text
                Case "1"
                    dbcom = "L_TICKETS_APAR"
                Case "2"
                    dbcom = "L_TICKETS_APAR"
            End Select
            ' The name is built from terminal, session and ticket numbers; terminal 1, session 4,
            ' ticket 12 gives temp_linea_1_4_12. Table names cannot be bound as parameters, so the
            ' name is concatenated, while the group id is passed as @grupo.
            Dim tabla_pills_temp_final As String = "temp_linea_" + Ntpv.Text + "_" + Nsesion.Text + "_" + Nticket.Text
            Dim Comm_temp_2 As New MySqlCommand
            Dim comm_temp_3 As New MySqlCommand
            Comm_temp_2.Connection = Form1.dbCon2
            ' tipo on the invoice form picks the line source. Only "N" and "R" set a query text;
            ' any other value leaves the command without one.
            Select Case alta_FACTURAS_A_CLIENTES_TPV.tipo.Text
                Case "N"
                    ' "N" reads the per-ticket temporary table, whose rows are later read through
                    ' the columns articulo, cant and importe.
                    Comm_temp_2.CommandText = "SELECT * FROM " + tabla_pills_temp_final + " where GRUPO = @grupo;"
                    Comm_temp_2.Parameters.AddWithValue("@grupo", Reader_pills_grupo("id").ToString())
                Case "R"
                    ' "R" reads the stored lines of L_TICKETS for the ticket whose id is in
                    ' ultitick.id_t, limited to the current group, through Desc_art, num_art and
                    ' total_importe.
                    Comm_temp_2.CommandText = "SELECT ID,Desc_art,num_art,total_importe FROM L_TICKETS where (n_ticket = @n_ticket) and (GRUPO = @grupo);"
                    Comm_temp_2.Parameters.AddWithValue("@n_ticket", ultitick.id_t.Text)
                    Comm_temp_2.Parameters.AddWithValue("@grupo", Reader_pills_grupo("id").ToString())
            End Select
            Comm_temp_2.CommandType = CommandType.Text
            Dim Reader_temp2_2 As MySqlDataReader = Comm_temp_2.ExecuteReader

            While Reader_temp2_2.Read
                Select Case alta_FACTURAS_A_CLIENTES_TPV.tipo.Text
                    Case "N"
                        ' A row with an empty quantity gets a "-> " prefix. Mid then keeps the
                        ' first 30 characters including the prefix, so a prefixed line shows 27
                        ' characters of description. This keeps descriptions clear of the quantity
                        ' column at 320.
                        If Reader_temp2_2("CANT") = "" Then
                            e.Graphics.DrawString(Mid("-> " & Reader_temp2_2("articulo"), 1, 30), fuente6, Brushes.Black, 10, pos1)
                        Else
                            e.Graphics.DrawString(Mid(Reader_temp2_2("articulo"), 1, 30), fuente6, Brushes.Black, 10, pos1)
                        End If

                        ' The quantity is drawn as read, without number formatting, at x=340.
                        e.Graphics.DrawString(Reader_temp2_2("cant"), fuente6, Brushes.Black, 340, pos1)
                        Dim pos_importe_x As Integer = 445
                        Dim importe As String = Reader_temp2_2("importe")
                        ' Each line amount is converted with CDbl under the current culture and
                        ' rounded to 2 decimals before being added to the group subtotal.
                        total = total + Math.Round(CDbl(importe), 2)
                        Dim contador_importe_1n As Integer = 0
                        Dim importe_1n As String = ""
                        Dim long_importe_1n As Integer = 0
                        Dim cant_importe1 As Integer = 0
                        Dim punto As Boolean = False 'comprobamos si hay coma
                        Dim importe_split_1 As String = ""

                        ' The loop scans the amount text character by character. Once a comma is
                        ' seen it sets punto and counts the comma and every non-blank character
                        ' after it, so cant_importe1 ends up as one plus the number of decimals
                        ' scanned.
                        long_importe_1n = Len(Int(importe))
                        For contador_importe_1n = 1 To long_importe_1n
                            importe_1n = Mid(importe, contador_importe_1n, 1)
                            If importe_1n = "," Or punto = True Then
                                If importe_1n <> "" And importe_1n <> " " Then
                                    cant_importe1 = cant_importe1 + 1
                                    punto = True
                                    importe_split_1 = importe_split_1 + importe_1n
                                Else
                                End If
                            Else
                            End If
                        Next

                        ' Pads to two decimals based on that count. A count of 2 means one
                        ' decimal, so "7,5" becomes "7,50". A count of 1 means a bare comma, so
                        ' "00" is added. A count of 0 means no comma, so "12" becomes "12,00".
                        ' Counts of 3 or more are left unchanged.
                        If cant_importe1 = 2 Then importe = importe + "0"
                        If cant_importe1 = 1 Then importe = importe + "00"
                        If cant_importe1 = 0 Then importe = importe + ",00"

                        Dim cant_text As String = Reader_temp2_2("cant")
                        If cant_text <> "" AndAlso CDbl(cant_text) <> 0 Then
                            ' The unit price is derived rather than read: importe divided by
                            ' quantity, rounded to 2 decimals, so 7,50 / 3 gives 2,5, printed as
                            ' "2,50", and 10 / 3 gives 3,33. A quantity of 0 gets none.
                            Dim PVP As String = CStr(Math.Round(CDbl(importe) / CDbl(Reader_temp2_2("cant")), 2))
                            Dim contador_PVP As Integer = 0
                            Dim PVP_split As String = ""
                            Dim long_PVP As Integer = 0
                            Dim cant_PVP As Integer = 0
                            Dim punto2 As Boolean = False
                            Dim PVP_final As String = ""
                            ' The unit price text is padded with the same comma-counting rule as
                            ' the amount, for example "2,5" becoming "2,50".
                            long_PVP = Len(Int(PVP))
                            For contador_PVP = 1 To long_PVP
                                PVP_split = Mid(PVP, contador_PVP, 1)
                                If PVP_split = "," Or punto2 = True Then
                                    If PVP_split <> "" And PVP_split <> " " Then
                                        cant_PVP = cant_PVP + 1
                                        punto2 = True
                                        PVP_final = PVP_final + PVP_split
                                    Else
                                    End If
                                Else
                                End If
                            Next

                            If cant_PVP = 2 Then PVP = PVP + "0"
                            If cant_PVP = 1 Then PVP = PVP + "00"
                            If cant_PVP = 0 Then PVP = PVP + ",00"

                            ' Right-aligns the unit price by starting longer text further left, so
                            ' the numbers end near the same edge. "2,50" (length 4) goes at 393,
                            ' "12,50" at 387 and "123,50" at 380.
                            Select Case Len(PVP)
                                Case 4
                                    pos_pvp_x = 393
                                Case 5
                                    pos_pvp_x = 387
                                Case 6
                                    pos_pvp_x = 380
                                Case 7
                                    pos_pvp_x = 375
                                Case 8
                                    pos_pvp_x = 370
                            End Select

                            e.Graphics.DrawString(PVP, fuente6, Brushes.Black, (pos_pvp_x), pos1)


                        Else
                        End If
                        ' Same alignment for the amount column. "7,50" goes at 468 and "1234,50"
                        ' (length 7) at 450. Lengths outside 4–8 keep the default of 445 set for
                        ' this row.
                        Select Case Len(importe)
                            Case 4
                                pos_importe_x = 468
                            Case 5
                                pos_importe_x = 462
                            Case 6
                                pos_importe_x = 455
                            Case 7
                                pos_importe_x = 450
                            Case 8
                                pos_importe_x = 445
                        End Select

                        e.Graphics.DrawString(importe, fuente6, Brushes.Black, (pos_importe_x), pos1)

                        ' Each item row takes 15 units, so the next row of the same group sits 15
                        ' lower.
                        pos1 = pos1 + 15
                    Case "R"
                        ' The "R" branch mirrors the "N" branch but uses the L_TICKETS column
                        ' names. An empty Num_art gets the same "-> " prefix and 30-character cut.
                        If Reader_temp2_2("Num_art") = "" Then
                            e.Graphics.DrawString(Mid("-> " & Reader_temp2_2("desc_Art"), 1, 30), fuente6, Brushes.Black, 10, pos1)
                        Else
                            e.Graphics.DrawString(Mid(Reader_temp2_2("desc_Art"), 1, 30), fuente6, Brushes.Black, 10, pos1)
                        End If

                        e.Graphics.DrawString(Reader_temp2_2("Num_art"), fuente6, Brushes.Black, 340, pos1)
                        Dim pos_importe_x As Integer = 445
                        Dim importe As String = Reader_temp2_2("total_importe")
                        total = total + Math.Round(CDbl(importe), 2)
                        Dim contador_importe_1n As Integer = 0
                        Dim importe_1n As String = ""
                        Dim long_importe_1n As Integer = 0
                        Dim cant_importe1 As Integer = 0
                        Dim punto As Boolean = False 'comprobamos si hay coma
                        Dim importe_split_1 As String = ""

                        ' In this branch the padding loop runs after the unit price is computed.
                        ' The unit price therefore divides the unpadded amount, which has the same
                        ' numeric value as the padded one.
                        long_importe_1n = Len(Int(importe))
                        Dim num_art As String = Reader_temp2_2("num_art")
                        If num_art <> "" AndAlso CDbl(num_art) <> 0 Then
                            Dim PVP As String = CStr(Math.Round(CDbl(importe) / CDbl(Reader_temp2_2("num_art")), 2))
                            Dim contador_PVP As Integer = 0
                            Dim PVP_split As String = ""
                            Dim long_PVP As Integer = 0
                            Dim cant_PVP As Integer = 0
                            Dim punto2 As Boolean = False
                            Dim PVP_final As String = ""
                            long_PVP = Len(Int(PVP))
                            For contador_PVP = 1 To long_PVP
                                PVP_split = Mid(PVP, contador_PVP, 1)
                                If PVP_split = "," Or punto2 = True Then
                                    If PVP_split <> "" And PVP_split <> " " Then
                                        cant_PVP = cant_PVP + 1
                                        punto2 = True
                                        PVP_final = PVP_final + PVP_split
                                    Else
                                    End If
                                Else
                                End If
                            Next

                            If cant_PVP = 2 Then PVP = PVP + "0"
                            If cant_PVP = 1 Then PVP = PVP + "00"
                            If cant_PVP = 0 Then PVP = PVP + ",00"

                            Select Case Len(PVP)
                                Case 4
                                    pos_pvp_x = 393
                                Case 5
                                    pos_pvp_x = 387
                                Case 6
                                    pos_pvp_x = 380
                                Case 7
                                    pos_pvp_x = 375
                                Case 8
                                    pos_pvp_x = 370
                            End Select

                            e.Graphics.DrawString(PVP, fuente6, Brushes.Black, (pos_pvp_x), pos1)


                        Else
                        End If
                        For contador_importe_1n = 1 To long_importe_1n
                            importe_1n = Mid(importe, contador_importe_1n, 1)
                            If importe_1n = "," Or punto = True Then
                                If importe_1n <> "" And importe_1n <> " " Then
                                    cant_importe1 = cant_importe1 + 1
                                    punto = True
                                    importe_split_1 = importe_split_1 + importe_1n
                                Else
                                End If
                            Else
                            End If
                        Next

                        If cant_importe1 = 2 Then importe = importe + "0"
                        If cant_importe1 = 1 Then importe = importe + "00"
                        If cant_importe1 = 0 Then importe = importe + ",00"


                        Select Case Len(importe)
                            Case 4
                                pos_importe_x = 468
                            Case 5
                                pos_importe_x = 462
                            Case 6
                                pos_importe_x = 455
                            Case 7
                                pos_importe_x = 450
                            Case 8
                                pos_importe_x = 445
                        End Select

                        e.Graphics.DrawString(importe, fuente6, Brushes.Black, (pos_importe_x), pos1)

                        pos1 = pos1 + 15
                End Select
            End While
            ' The line reader is closed before the next group's query on dbCon2, because that
            ' connection can hold only one open reader.
            Reader_temp2_2.Close()
            Reader_temp2_2 = Nothing
            ' The subtotal Double is turned into text by CStr using the current culture's decimal
            ' separator, then padded with the same rule. Under a comma-decimal culture, 15.5
            ' becomes "15,5" and then "15,50".
            Dim total_st As String = CStr(total)
            Dim contador_st_tot As Integer = 0
            Dim total_st_tot As String = ""
            Dim long_total_st_tot As Integer = 0
            Dim cant_total_st_tot As Integer = 0
            Dim punto4 As Boolean = False
            Dim total_st_final As String = ""
            long_total_st_tot = Len(Int(total_st))
            For contador_st_tot = 1 To long_total_st_tot
                total_st_tot = Mid(total_st, contador_st_tot, 1)
                If total_st_tot = "," Or punto4 = True Then
                    If total_st_tot <> "" And total_st_tot <> " " Then
                        cant_total_st_tot = cant_total_st_tot + 1
                        punto4 = True
                        total_st_final = total_st_final + total_st_tot
                    Else
                    End If
                Else
                End If
            Next


            If cant_total_st_tot = 2 Then total_st = total_st + "0"
            If cant_total_st_tot = 1 Then total_st = total_st + "00"
            If cant_total_st_tot = 0 Then total_st = total_st + ",00"

            ' The subtotal line is drawn at x=60 with the group description and the currency
            ' symbol from Form1.simbolo_moneda.
            e.Graphics.DrawString("Sub Total " & Reader_pills_grupo("descripcion") & " = " & total_st & " " & Form1.simbolo_moneda.Text, fuente6, Brushes.Black, 60, pos1)
            total = 0
            ' The next heading goes 20 units below the subtotal. With two rows at 180 and 195, the
            ' subtotal lands at 210 and the next heading at 230.
            pos2 = pos1 + 20
        End While

        ' Closing the groups reader frees dbCon after the last group.
        Reader_pills_grupo.Close()
        ' The totals block starts at a fixed height of 720, then moves to 735, whatever the number
        ' of item rows drawn above. It does not move with the item table.
        pos1 = 720


        pos1 = pos1 + 15

        ' When a discount is already set (ndto not "0") and dto is larger, ndto takes dto. For
        ' example, dto 10 and ndto 5 make ndto 10. This changes the form control itself, so the
        ' new value stays after printing. An ndto of "0" is left alone and no discount line is
        ' printed.
        If CDbl(dto.Text) > CDbl(ndto.Text) And ndto.Text <> "0" Then
            ndto.Text = dto.Text
        End If
        ' Discount, taxable base and VAT lines, with language-specific labels. The values come
        ' straight from the invoice form's text boxes and are not recomputed from the item lines
        ' printed above.
        Select Case My.Settings.idioma

            Case "1"
                If ndto.Text <> "0" Then
                    e.Graphics.DrawString("Dto: " + ndto.Text + "%", fuente6, Brushes.Black, 10, pos1)
                    pos1 = pos1 + 15
                Else
                End If
                e.Graphics.DrawString("Base Imponible: " + alta_FACTURAS_A_CLIENTES_TPV.base_i.Text + " " + Form1.simbolo_moneda.Text, fuente6, Brushes.Black, 10, pos1)
                pos1 = pos1 + 15
                e.Graphics.DrawString("Iva (" + alta_FACTURAS_A_CLIENTES_TPV.iva.Text + " %): " + alta_FACTURAS_A_CLIENTES_TPV.imp_iva.Text + " " + Form1.simbolo_moneda.Text, fuente6, Brushes.Black, 10, pos1)
                pos1 = pos1 + 15
            Case "2"
                If ndto.Text <> "0" Then
                    e.Graphics.DrawString("Rabais: " + ndto.Text + "%", fuente6, Brushes.Black, 10, pos1)
                    pos1 = pos1 + 15
                Else
                End If
                e.Graphics.DrawString("Assiette fiscale: " + alta_FACTURAS_A_CLIENTES_TPV.base_i.Text + " " + Form1.simbolo_moneda.Text, fuente6, Brushes.Black, 10, pos1)
                pos1 = pos1 + 15
                e.Graphics.DrawString("Impôt (" + alta_FACTURAS_A_CLIENTES_TPV.iva.Text + " %): " + alta_FACTURAS_A_CLIENTES_TPV.imp_iva.Text + " " + Form1.simbolo_moneda.Text, fuente6, Brushes.Black, 10, pos1)
                pos1 = pos1 + 15

            Case "3"
                If ndto.Text <> "0" Then
                    e.Graphics.DrawString("Discount:" + ndto.Text + "%", fuente6, Brushes.Black, 10, pos1)
                    pos1 = pos1 + 15
                Else
                End If
                e.Graphics.DrawString("Taxable: " + alta_FACTURAS_A_CLIENTES_TPV.base_i.Text + " " + Form1.simbolo_moneda.Text, fuente6, Brushes.Black, 10, pos1)
                pos1 = pos1 + 15
                e.Graphics.DrawString("VAT (" + alta_FACTURAS_A_CLIENTES_TPV.iva.Text + "%): " + alta_FACTURAS_A_CLIENTES_TPV.imp_iva.Text + " " + Form1.simbolo_moneda.Text, fuente6, Brushes.Black, 10, pos1)
                pos1 = pos1 + 15

            Case Else
                If ndto.Text <> "0" Then
                    e.Graphics.DrawString("Dto: " + ndto.Text + "%", fuente6, Brushes.Black, 10, pos1)
                    pos1 = pos1 + 15
                Else
                End If
                e.Graphics.DrawString("Base Imponible: " + alta_FACTURAS_A_CLIENTES_TPV.base_i.Text + " " + Form1.simbolo_moneda.Text, fuente6, Brushes.Black, 10, pos1)
                pos1 = pos1 + 15
                e.Graphics.DrawString("Iva (" + alta_FACTURAS_A_CLIENTES_TPV.iva.Text + " %): " + alta_FACTURAS_A_CLIENTES_TPV.imp_iva.Text + " " + Form1.simbolo_moneda.Text, fuente6, Brushes.Black, 10, pos1)
                pos1 = pos1 + 15
        End Select

        ' The grand total is taken from the invoice form's total text box, not from the group
        ' subtotals.
        Dim imp_total_fact As String = alta_FACTURAS_A_CLIENTES_TPV.total.Text
        Dim cont_imp_1_total As Integer = 0
        Dim split_imp_1_total As String = ""
        Dim long_imp_1_total As Integer = 0
        Dim cant_imp_1_total As Integer = 0
        Dim punto3 As Boolean = False
        Dim imp_split_1_total As String = ""
        ' The scan length is taken from the text before the period-to-comma replacement below.
        long_imp_1_total = Len(Int(imp_total_fact))
        ' Turns a period separator into a comma so the counting loop recognises the decimals.
        ' "12.5" becomes "12,5", and the padding then makes it "12,50".
        imp_total_fact = Replace(imp_total_fact, ".", ",")
        For cont_imp_1_total = 1 To long_imp_1_total
            split_imp_1_total = Mid(imp_total_fact, cont_imp_1_total, 1)
            If split_imp_1_total = "," Or punto3 = True Then
                If split_imp_1_total <> "" And split_imp_1_total <> " " Then
                    cant_imp_1_total = cant_imp_1_total + 1
                    punto3 = True
                    imp_split_1_total = imp_split_1_total + split_imp_1_total
                Else
                End If
            Else
            End If
        Next

        If cant_imp_1_total = 2 Then imp_total_fact = imp_total_fact + "0"
        If cant_imp_1_total = 1 Then imp_total_fact = imp_total_fact + "00"
        If cant_imp_1_total = 0 Then imp_total_fact = imp_total_fact + ",00"


        ' The grand total uses the bold 9-point font, with the currency symbol appended after a
        ' space.
        Select Case My.Settings.idioma

            Case "1"
                e.Graphics.DrawString("TOTAL IMPORTE: " + imp_total_fact + " " + Form1.simbolo_moneda.Text, fuente_articulos, Brushes.Black, 10, pos1)
            Case "2"
                e.Graphics.DrawString("MONTANT TOTAL: " + imp_total_fact + " " + Form1.simbolo_moneda.Text, fuente_articulos, Brushes.Black, 10, pos1)
            Case "3"
                e.Graphics.DrawString("TOTAL AMOUNT: " + imp_total_fact + " " + Form1.simbolo_moneda.Text, fuente_articulos, Brushes.Black, 10, pos1)
            Case Else
                e.Graphics.DrawString("TOTAL IMPORTE: " + imp_total_fact + " " + Form1.simbolo_moneda.Text, fuente_articulos, Brushes.Black, 10, pos1)
        End Select

        pos1 = pos1 + 15
        ' When Impri_n_cuenta is "1", the bank name and account fields from the EMPRESA form are
        ' printed on one line, joined with single spaces.
        If My.Settings.Impri_n_cuenta = "1" Then
            e.Graphics.DrawString(EMPRESA.desc_banco.Text + " " + EMPRESA.entidad.Text + " " + EMPRESA.oficina.Text + " " + EMPRESA.dc.Text + " " + EMPRESA.ncuenta.Text, fuente6, Brushes.Black, 10, pos1)
            pos1 = pos1 + 15
        End If

        ' Footer: a program label with Form1.ver in 5 points, then the company name from EMPRESA
        ' 15 units lower.
        e.Graphics.DrawString("D-TPV " + Form1.ver.Text, fuente7, Brushes.Black, 10, pos1)
        pos1 = pos1 + 15
        e.Graphics.DrawString(EMPRESA.nempresa.Text, fuente7_articulos, Brushes.Black, 10, pos1)

        pos1 = pos1 + 10
        ' A further 150 units are skipped before a single dot is drawn at x=10.
        pos1 = pos1 + 150
        e.Graphics.DrawString(".", fuente7_articulos, Brushes.Black, 10, pos1)
        pos1 = pos1 + 10
        ' The invoice is always a single page, so PrintPage is not raised again. Anything drawn
        ' past the bottom of the page does not appear on paper.
        e.HasMorePages = False

        ' Closes the connection used for the item lines; dbCon is left open. This method reads
        ' through dbCon2 without opening it, so dbCon2 must be opened again before the next print.
        Form1.dbCon2.Close()
        ' Clears only the local reference; the invoice form instance and its contents are
        ' untouched.
        datos_factura = Nothing

    End Sub

End Class
