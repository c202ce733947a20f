' Fills the invoice form alta_FACTURAS_A_CLIENTES_TPV with invoice lines read from MySQL, then
' works out up to four tax bases, their VAT amounts and the invoice total. Both methods first loop
' until the query succeeds. Each pass reopens the shared Form1.dbCon connection, and a failed fill
' calls reintento before trying again. The result is then bound to DataGridView1, and amounts are
' read back out of the grid by column position. The first method reads a temporary line table for
' one terminal, session and ticket, and takes each VAT amount as the difference between the line
' price with and without VAT; the second reads a table holding lines of several tickets and
' computes VAT from each base and the rates listed in the opciones form. All sums are kept in the
' form's text boxes, so each value written there must stay parseable by CDbl for the next row, and
' both methods close Form1.dbCon at the end.
Imports MySql.Data.MySqlClient
Imports System.Text
Imports System.Text.RegularExpressions     '    For Regex
Imports System.IO.Ports
Imports System.DirectoryServices.Protocols
Imports System.Security.Cryptography
Imports PdfSharp
Imports PdfSharp.Pdf
Imports PdfSharp.Drawing
Imports System.Net.Mail
Imports System.Xml.XPath
Imports Microsoft.VisualBasic
Imports FirmaXadesNet
Imports FirmaXadesNet.Clases
Imports FirmaXadesNet.Utils
Imports System.Security.Cryptography.X509Certificates
Imports System.Management
Imports System.Data.OleDb
Imports KS_DESCargaWS
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Web.UI
Imports KS_ConsultaDNIeWS
Imports KS_RutinasCriptoWS
Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    Public Sub actualizar_lineas_factura_nuevo()
        Dim columna_select As String
        Dim tablenameLT As String
        Dim dbDataSetLT As DataSet
        Dim dbDataAdapterLT As MySqlDataAdapter
        Dim commandLT As MySqlCommand
        ' The loop ends only once a DataSet has been filled: each pass reopens the connection from
        ' scratch, and a failed Fill calls reintento and starts over, so while the database stays
        ' unreachable the method does not return.
        While (1)

            ' The table name comes from the terminal, session and ticket numbers shown on the
            ' form, e.g. terminal 2, session 15, ticket 340 gives temp_linea_2_15_340, so those
            ' text boxes must hold the current ticket before this runs.
            tablenameLT = "temp_linea_" & Ntpv.Text & "_" & Nsesion.Text & "_" & Nticket.Text

            ' Closing first means Open below starts from a closed connection; if dbCon is Nothing
            ' the Open throws, and the Catch falls back to Form1.Conexion.
            If Not Form1.dbCon Is Nothing Then
                Form1.dbCon.Close()
            End If
            Try
                Form1.dbCon.Open()
            Catch
                Form1.Conexion()
            End Try
            commandLT = New MySqlCommand
            commandLT.Connection = Form1.dbCon
            ' This column order fixes the grid indexes used below: 3 is importe (with VAT), 5 is
            ' the VAT type code and 6 is importe_siva (without VAT).
            commandLT.CommandText = "SELECT ID,Articulo,cant,importe,GRUPO,iva,importe_siva,dto_linea FROM " & tablenameLT
            commandLT.CommandType = CommandType.Text
            commandLT.Connection = Form1.dbCon
            dbDataAdapterLT = New MySqlDataAdapter(commandLT)
            dbDataSetLT = New DataSet

            Try
                dbDataAdapterLT.Fill(dbDataSetLT)

            Catch
                reintento()
                Continue While
            End Try

            Exit While
        End While

        ' The four base/VAT pairs are zeroed because the loop adds onto their current text;
        ' without this a second call would add the same lines again.
        alta_FACTURAS_A_CLIENTES_TPV.base_i.Text = "0"
        alta_FACTURAS_A_CLIENTES_TPV.imp_iva.Text = "0"
        alta_FACTURAS_A_CLIENTES_TPV.base_i2.Text = "0"
        alta_FACTURAS_A_CLIENTES_TPV.imp_iva2.Text = "0"
        alta_FACTURAS_A_CLIENTES_TPV.base_i3.Text = "0"
        alta_FACTURAS_A_CLIENTES_TPV.imp_iva3.Text = "0"
        alta_FACTURAS_A_CLIENTES_TPV.base_i4.Text = "0"
        alta_FACTURAS_A_CLIENTES_TPV.imp_iva4.Text = "0"

        ' Binding replaces the grid contents; widths of 5 for ID and GRUPO leave those columns
        ' nearly hidden while their values stay in the row data.
        alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.DataSource = dbDataSetLT.Tables(0).DefaultView
        alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Columns(0).Width = 5
        alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Columns(1).Width = 355
        alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Columns(2).Width = 132
        alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Columns(3).Width = 145
        alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Columns(4).Width = 5
        alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Columns(5).Width = 20
        alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Columns(6).Width = 145
        alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Columns(7).Width = 45

        alta_FACTURAS_A_CLIENTES_TPV.imp_sdto.Text = "0,00"
        alta_FACTURAS_A_CLIENTES_TPV.total.Text = "0,00"

        For i = 0 To alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.RowCount - 1

            ' This running sum is replaced after the loop by the sum of the bases and VAT amounts,
            ' so the final total depends only on those eight fields.
            alta_FACTURAS_A_CLIENTES_TPV.total.Text = CDbl(alta_FACTURAS_A_CLIENTES_TPV.total.Text) + CDbl(alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Item(3, i).Value)

            ' The VAT type code is compared as text "1" to "4", and each code selects one base/VAT
            ' pair of text boxes.
            Select Case alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Item(5, i).Value

                Case "1"
                    Dim imp As String

                    If Len(alta_FACTURAS_A_CLIENTES_TPV.iva.Text) = 1 Then
                        imp = "0" & alta_FACTURAS_A_CLIENTES_TPV.iva.Text
                    Else
                        imp = alta_FACTURAS_A_CLIENTES_TPV.iva.Text
                    End If

                    columna_select = "1," & imp
                    ' The base adds importe_siva and the VAT adds importe minus importe_siva, both
                    ' rounded to 2 decimals after every row; e.g. a line of 12,10 that is 10,00
                    ' without VAT adds 10,00 to the base and 2,10 to the VAT.
                    alta_FACTURAS_A_CLIENTES_TPV.base_i.Text = Math.Round(CDbl(alta_FACTURAS_A_CLIENTES_TPV.base_i.Text) + CDbl(alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Item(6, i).Value), 2)
                    ' The formatted result is read back by CDbl on the next row of the same type,
                    ' so poner_ceros_importes has to return text that CDbl can parse.
                    alta_FACTURAS_A_CLIENTES_TPV.base_i.Text = Form1.poner_ceros_importes(alta_FACTURAS_A_CLIENTES_TPV.base_i.Text)
                    alta_FACTURAS_A_CLIENTES_TPV.imp_iva.Text = Math.Round(CDbl(alta_FACTURAS_A_CLIENTES_TPV.imp_iva.Text) + CDbl(alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Item(3, i).Value) - CDbl(alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Item(6, i).Value), 2)
                    alta_FACTURAS_A_CLIENTES_TPV.imp_iva.Text = Form1.poner_ceros_importes(alta_FACTURAS_A_CLIENTES_TPV.imp_iva.Text)

                Case "2"
                    Dim imp As String

                    If Len(alta_FACTURAS_A_CLIENTES_TPV.iva2.Text) = 1 Then
                        imp = "0" & alta_FACTURAS_A_CLIENTES_TPV.iva2.Text
                    Else
                        imp = alta_FACTURAS_A_CLIENTES_TPV.iva2.Text
                    End If

                    columna_select = "1," & imp
                    ' Same accumulation as type 1, into the second base/VAT pair.
                    alta_FACTURAS_A_CLIENTES_TPV.base_i2.Text = Math.Round(CDbl(alta_FACTURAS_A_CLIENTES_TPV.base_i2.Text) + CDbl(alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Item(6, i).Value), 2)
                    alta_FACTURAS_A_CLIENTES_TPV.base_i2.Text = Form1.poner_ceros_importes(alta_FACTURAS_A_CLIENTES_TPV.base_i2.Text)
                    alta_FACTURAS_A_CLIENTES_TPV.imp_iva2.Text = Math.Round(CDbl(alta_FACTURAS_A_CLIENTES_TPV.imp_iva2.Text) + CDbl(alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Item(3, i).Value) - CDbl(alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Item(6, i).Value), 2)
                    alta_FACTURAS_A_CLIENTES_TPV.imp_iva2.Text = Form1.poner_ceros_importes(alta_FACTURAS_A_CLIENTES_TPV.imp_iva2.Text)

                Case "3"
                    Dim imp As String

                    If Len(alta_FACTURAS_A_CLIENTES_TPV.iva3.Text) = 1 Then
                        imp = "0" & alta_FACTURAS_A_CLIENTES_TPV.iva3.Text
                    Else
                        imp = alta_FACTURAS_A_CLIENTES_TPV.iva3.Text
                    End If

                    columna_select = "1," & imp
                    ' Same accumulation as type 1, into the third base/VAT pair.
                    alta_FACTURAS_A_CLIENTES_TPV.base_i3.Text = Math.Round(CDbl(alta_FACTURAS_A_CLIENTES_TPV.base_i3.Text) + CDbl(alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Item(6, i).Value), 2)
                    alta_FACTURAS_A_CLIENTES_TPV.base_i3.Text = Form1.poner_ceros_importes(alta_FACTURAS_A_CLIENTES_TPV.base_i3.Text)
                    alta_FACTURAS_A_CLIENTES_TPV.imp_iva3.Text = Math.Round(CDbl(alta_FACTURAS_A_CLIENTES_TPV.imp_iva3.Text) + CDbl(alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Item(3, i).Value) - CDbl(alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Item(6, i).Value), 2)
                    alta_FACTURAS_A_CLIENTES_TPV.imp_iva3.Text = Form1.poner_ceros_importes(alta_FACTURAS_A_CLIENTES_TPV.imp_iva3.Text)

                Case "4"
                    Dim imp As String

                    If Len(alta_FACTURAS_A_CLIENTES_TPV.iva4.Text) = 1 Then
                        imp = "0" & alta_FACTURAS_A_CLIENTES_TPV.iva4.Text
                    Else
                        imp = alta_FACTURAS_A_CLIENTES_TPV.iva4.Text
                    End If

                    columna_select = "1," & imp
                    ' Same accumulation as type 1, into the fourth base/VAT pair.
                    alta_FACTURAS_A_CLIENTES_TPV.base_i4.Text = Math.Round(CDbl(alta_FACTURAS_A_CLIENTES_TPV.base_i4.Text) + CDbl(alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Item(6, i).Value), 2)
                    alta_FACTURAS_A_CLIENTES_TPV.base_i4.Text = Form1.poner_ceros_importes(alta_FACTURAS_A_CLIENTES_TPV.base_i4.Text)
                    alta_FACTURAS_A_CLIENTES_TPV.imp_iva4.Text = Math.Round(CDbl(alta_FACTURAS_A_CLIENTES_TPV.imp_iva4.Text) + CDbl(alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Item(3, i).Value) - CDbl(alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Item(6, i).Value), 2)
                    alta_FACTURAS_A_CLIENTES_TPV.imp_iva4.Text = Form1.poner_ceros_importes(alta_FACTURAS_A_CLIENTES_TPV.imp_iva4.Text)

                Case Else
                    ' Any other code is only shown in a message box; that row adds to no base or
                    ' VAT pair and is therefore left out of the total rebuilt after the loop.
                    MsgBox(alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Item(5, i).Value)

            End Select
        Next

        ' The total is rebuilt from the four bases and four VAT amounts, e.g. bases 10,00 and 5,00
        ' with VAT 2,10 and 0,50 give 17,6 before formatting.
        alta_FACTURAS_A_CLIENTES_TPV.total.Text = CDbl(alta_FACTURAS_A_CLIENTES_TPV.imp_iva.Text) + CDbl(alta_FACTURAS_A_CLIENTES_TPV.base_i.Text) + CDbl(alta_FACTURAS_A_CLIENTES_TPV.imp_iva2.Text) + CDbl(alta_FACTURAS_A_CLIENTES_TPV.base_i2.Text) + CDbl(alta_FACTURAS_A_CLIENTES_TPV.imp_iva3.Text) + CDbl(alta_FACTURAS_A_CLIENTES_TPV.base_i3.Text) + CDbl(alta_FACTURAS_A_CLIENTES_TPV.imp_iva4.Text) + CDbl(alta_FACTURAS_A_CLIENTES_TPV.base_i4.Text)

        If alta_FACTURAS_A_CLIENTES_TPV.total.Text = "" Then
            alta_FACTURAS_A_CLIENTES_TPV.total.Text = "0"
        End If


        alta_FACTURAS_A_CLIENTES_TPV.total.Text = Form1.poner_ceros_importes(alta_FACTURAS_A_CLIENTES_TPV.total.Text)
        ' imp_sdto receives the same formatted value as total.
        alta_FACTURAS_A_CLIENTES_TPV.imp_sdto.Text = alta_FACTURAS_A_CLIENTES_TPV.total.Text


        ' Closes the shared connection opened in the retry loop.
        Form1.dbCon.Close()

    End Sub

    ''' <summary>
    ''' Loads the lines of several tickets being invoiced together, sums the bases per VAT type from
    ''' the price without VAT, and computes the VAT amounts from the configured rates instead of
    ''' from line totals.
    ''' </summary>
    Public Sub actualizar_lineas_factura_nuevo_varias()
        Dim tablenameLT As String
        Dim dbDataSetLT As DataSet
        Dim dbDataAdapterLT As MySqlDataAdapter
        Dim commandLT As MySqlCommand
        While (1)

            tablenameLT = "L_TICKETS"

            If Not Form1.dbCon Is Nothing Then
                Form1.dbCon.Close()
            End If
            Try
                Form1.dbCon.Open()
            Catch
                Form1.Conexion()
            End Try
            commandLT = New MySqlCommand
            ' Column indexes used below: 4 is precio_siva, 7 is total_importe and 12 is tipo_iva;
            ' the query has no filter, so every row in L_TICKETS_TEMP_FACT is loaded.
            commandLT.CommandText = "SELECT ID,cod_art,desc_Art,num_art,precio_siva,precio_civa,dto,total_importe,GRUPO,iva_Art,fecha,n_ticket,tipo_iva FROM L_TICKETS_TEMP_FACT"
            commandLT.CommandType = CommandType.Text
            commandLT.Connection = Form1.dbCon
            dbDataAdapterLT = New MySqlDataAdapter(commandLT)
            dbDataSetLT = New DataSet

            Try
                dbDataAdapterLT.Fill(dbDataSetLT)

            Catch
                reintento()
                Continue While
            End Try

            Exit While
        End While


        alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.DataSource = dbDataSetLT.Tables(0).DefaultView
        alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Columns(0).Width = 5
        alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Columns(1).Width = 60
        alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Columns(2).Width = 220
        alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Columns(3).Width = 60
        alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Columns(4).Width = 60
        alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Columns(5).Width = 60
        alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Columns(6).Width = 40
        alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Columns(7).Width = 60
        alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Columns(8).Width = 40
        alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Columns(9).Width = 40
        alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Columns(10).Width = 90
        alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Columns(11).Width = 60
        alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Columns(12).Width = 60

        ' Only the totals are reset here; base_i to base_i4 are not, so the loop adds onto
        ' whatever they already hold, and they need to be zeroed beforehand for a fresh invoice.
        alta_FACTURAS_A_CLIENTES_TPV.imp_sdto.Text = "0,00"
        alta_FACTURAS_A_CLIENTES_TPV.total.Text = "0,00"

        For i = 0 To alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.RowCount - 1

            ' total sums total_importe over every row whatever its VAT type, and unlike the first
            ' method it is not rebuilt from the bases and VAT afterwards.
            alta_FACTURAS_A_CLIENTES_TPV.total.Text = CDbl(alta_FACTURAS_A_CLIENTES_TPV.total.Text) + CDbl(alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Item(7, i).Value)

            ' tipo_iva is matched as a number from 1 to 4; a row with any other value still adds
            ' to total but to no base. Bases are summed here without rounding.
            Select Case alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Item(12, i).Value
                Case 1
                    alta_FACTURAS_A_CLIENTES_TPV.base_i.Text = CDbl(alta_FACTURAS_A_CLIENTES_TPV.base_i.Text) + CDbl(alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Item(4, i).Value)

                Case 2
                    alta_FACTURAS_A_CLIENTES_TPV.base_i2.Text = CDbl(alta_FACTURAS_A_CLIENTES_TPV.base_i2.Text) + CDbl(alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Item(4, i).Value)

                Case 3
                    alta_FACTURAS_A_CLIENTES_TPV.base_i3.Text = CDbl(alta_FACTURAS_A_CLIENTES_TPV.base_i3.Text) + CDbl(alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Item(4, i).Value)

                Case 4
                    alta_FACTURAS_A_CLIENTES_TPV.base_i4.Text = CDbl(alta_FACTURAS_A_CLIENTES_TPV.base_i4.Text) + CDbl(alta_FACTURAS_A_CLIENTES_TPV.DataGridView1.Item(4, i).Value)


            End Select

        Next


        If alta_FACTURAS_A_CLIENTES_TPV.total.Text = "" Then
            alta_FACTURAS_A_CLIENTES_TPV.total.Text = "0"
        End If


        alta_FACTURAS_A_CLIENTES_TPV.total.Text = Form1.poner_ceros_importes(alta_FACTURAS_A_CLIENTES_TPV.total.Text)
        alta_FACTURAS_A_CLIENTES_TPV.imp_sdto.Text = alta_FACTURAS_A_CLIENTES_TPV.total.Text
        ' Rates are taken from items 1 to 4 of the opciones.iva list, so that list needs at least
        ' five items; item 0 is not read.
        alta_FACTURAS_A_CLIENTES_TPV.iva.Text = opciones.iva.Items(1).ToString
        alta_FACTURAS_A_CLIENTES_TPV.iva2.Text = opciones.iva.Items(2).ToString
        alta_FACTURAS_A_CLIENTES_TPV.iva3.Text = opciones.iva.Items(3).ToString
        alta_FACTURAS_A_CLIENTES_TPV.iva4.Text = opciones.iva.Items(4).ToString

        ' VAT per type is base / 100 * rate rounded to 2 decimals, e.g. base 10,00 at rate 21
        ' gives 2,10; both text boxes are converted to numbers implicitly, so each must hold
        ' numeric text.
        alta_FACTURAS_A_CLIENTES_TPV.imp_iva.Text = Form1.poner_ceros_importes(Math.Round(((alta_FACTURAS_A_CLIENTES_TPV.base_i.Text / 100) * (alta_FACTURAS_A_CLIENTES_TPV.iva.Text)), 2))

        alta_FACTURAS_A_CLIENTES_TPV.imp_iva2.Text = Form1.poner_ceros_importes(Math.Round(((alta_FACTURAS_A_CLIENTES_TPV.base_i2.Text / 100) * (alta_FACTURAS_A_CLIENTES_TPV.iva2.Text)), 2))

        alta_FACTURAS_A_CLIENTES_TPV.imp_iva3.Text = Form1.poner_ceros_importes(Math.Round(((alta_FACTURAS_A_CLIENTES_TPV.base_i3.Text / 100) * (alta_FACTURAS_A_CLIENTES_TPV.iva3.Text)), 2))

        alta_FACTURAS_A_CLIENTES_TPV.imp_iva4.Text = Form1.poner_ceros_importes(Math.Round(((alta_FACTURAS_A_CLIENTES_TPV.base_i4.Text / 100) * (alta_FACTURAS_A_CLIENTES_TPV.iva4.Text)), 2))

        ' Closes the shared connection opened in the retry loop.
        Form1.dbCon.Close()

    End Sub

End Class
