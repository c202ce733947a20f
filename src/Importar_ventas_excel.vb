' Loads one sheet of a chosen spreadsheet into the grid and then sends its rows, one by one, to
' Form1.gestion_api_9 as sales. Button4 puts the file path in TextBox1. Button1 asks for the sheet
' name and calls CargarExcel, so the grid must be filled before Button6 walks it. Button6 reads
' columns 1 to 11 of each row and shows progress in pb, Tabla and porctabla. Button2 opens the
' import template.
Imports System.Data.OleDb
Imports System.Data.SqlClient
Imports System.IO
Imports LANMETO.Form1
Imports MySql.Data.MySqlClient

Public Class Importar_ventas_excel
    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' The dialog only lists .xls files, but CargarExcel's second attempt also handles a typed
        ' .xlsx path.
        OpenFileDialog1.Filter = "Archivos xls|*.xls"
        OpenFileDialog1.ShowDialog()
        TextBox1.Text = OpenFileDialog1.FileName
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The name is used as typed, apart from any ']' being removed, and the query reads the
        ' sheet named name plus '$'.
        Dim nombre_hoja = InputBox("Nombre de la Hoja donde se encuentran los datos", "", "Hoja1")
        CargarExcel(datagridview1, TextBox1.Text, nombre_hoja)
    End Sub

    ''' <summary>
    ''' Tries the Jet 4.0 provider first, and on any exception repeats the same steps with ACE 12.0.
    ''' HDR=YES turns the sheet's first row into column names rather than a data row.
    ''' </summary>
    Public Sub CargarExcel(ByVal dgDespacho As DataGridView, ByVal vLibro As String, ByVal vHoja As String)
        Dim cadena As String
        ' Cadena de conexion con Excel 2003
        cadena = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & vLibro & ";Extended Properties=""Excel 8.0;HDR=YES"""

        ' Nombre de la hoja sin corchetes de cierre
        Dim hoja As String = Replace(vHoja, "]", "")
        ' Registros de la hoja 
        Dim recordSet As DataSet
        ' Adaptador que hara de puente entre la hoja y el dataset
        Dim odbcA As OleDbDataAdapter
        ' establece la conexion

        Try
            Dim conn As New OleDbConnection(cadena)

            ' A missing file exits here, inside the Try, so the second provider is never tried.
            If Not File.Exists(vLibro) Then
                MsgBox("No se encontro un libro válido en la ubicación especificada.", 48)
                Exit Sub
            End If
            ' Construye el adaptador alojando la consulta y la conexion que utilizara
            odbcA = New OleDbDataAdapter("select * from [" & hoja & "$]", cadena)

            recordSet = New DataSet
            odbcA.Fill(recordSet)
            dgDespacho.DataSource = recordSet.Tables(0)

            ' Shows RowCount minus one, which is the number of data rows when the grid keeps its
            ' trailing blank row for new entries.
            n_reg.Text = dgDespacho.RowCount - 1

        Catch
            ' Cadena de conexion con Excel 2007
            cadena = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vLibro & ";Extended Properties=""" & If(LCase(vLibro).EndsWith(".xlsx"), "Excel 12.0 Xml", "Excel 8.0") & ";HDR=YES"""
            ' The lowercase check means ".XLSX" also selects the Excel 12.0 Xml format.
            Try
                Dim conn As New OleDbConnection(cadena)

                If Not File.Exists(vLibro) Then
                    MsgBox("No se encontro un libro válido en la ubicación especificada.", 48)
                    Exit Sub
                End If
                ' Construye el adaptador alojando la consulta y la conexion que utilizara
                odbcA = New OleDbDataAdapter("select * from [" & hoja & "$]", cadena)

                recordSet = New DataSet
                odbcA.Fill(recordSet)
                dgDespacho.DataSource = recordSet.Tables(0)

                n_reg.Text = dgDespacho.RowCount - 1

            Catch ex As Exception
                ' Only the second provider's error reaches the user; the first exception is
                ' discarded.
                MsgBox("No se encontro un libro válido en la ubicación especificada. " & ex.Message.ToString, 48)
            End Try
        End Try
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        ' i runs up to RowCount - 1, so pb.Value never exceeds this maximum.
        pb.Maximum = (datagridview1.RowCount) - 1
        pb.Minimum = 0

        BARRA.Visible = True
        Dim i As Integer
        Dim importacion_con_error As Boolean = False
        For i = 0 To datagridview1.RowCount - 1
            Try
                pb.Value = i
                Tabla.Text = i
                ' Example: with RowCount 201 and i = 50, the result is 50 / 200 * 100 = 25.
                porctabla.Text = Math.Round((CLng(i) / (datagridview1.RowCount - 1)) * 100, 2)
                ' Lets the labels and progress bar repaint while the loop runs on the UI thread.
                System.Windows.Forms.Application.DoEvents()
                Refresh()

                ' Grid rows 0 and 1 are never sent, and column 0 is never read.
                If i > 1 Then
                    Dim codigo As String, nombre As String, apellidos As String, cif As String, fecha_venta As Date

                    codigo = Convert.ToString(datagridview1.Rows(i).Cells(1).Value)
                    nombre = Convert.ToString(datagridview1.Rows(i).Cells(2).Value)
                    apellidos = Convert.ToString(datagridview1.Rows(i).Cells(3).Value)
                    cif = Convert.ToString(datagridview1.Rows(i).Cells(4).Value)
                    ' This is a direct conversion, so a non-date or empty cell throws and is
                    ' handled by the Catch below.
                    fecha_venta = datagridview1.Rows(i).Cells(5).Value
                    Dim fecha_venta_texto As String = Format(fecha_venta, "yyyy/MM/dd")

                    Dim codigo_servicio As String = Convert.ToString(datagridview1.Rows(i).Cells(6).Value)
                    Dim servicio As String = Convert.ToString(datagridview1.Rows(i).Cells(7).Value)
                    Dim cantidad As String = Convert.ToString(datagridview1.Rows(i).Cells(8).Value)
                    Dim precio_venta As String = Convert.ToString(datagridview1.Rows(i).Cells(9).Value)
                    Dim descuento As String = Convert.ToString(datagridview1.Rows(i).Cells(10).Value)
                    Dim iva As String = Convert.ToString(datagridview1.Rows(i).Cells(11).Value)

                    Dim codcom As String = My.Settings.codcom
                    Dim tipo_gestion As String = "no"


                    ' Convert.ToString gives "" for DBNull or Nothing, so the first row without a
                    ' code ends the import.
                    If codigo = "" Then
                        Exit For
                    End If

                    ' When no certificate is selected, rows are still read but nothing is sent,
                    ' and the import still reports as finished.
                    If Form1.seleccionado_certificado = True Then
                        Form1.gestion_api_9(codigo, nombre, apellidos, cif, fecha_venta_texto, codigo_servicio, servicio, cantidad, precio_venta, descuento, iva, codcom, tipo_gestion)
                    End If


                End If

            Catch ex As Exception
                ' Any failed conversion or call stops the remaining rows. Rows already sent stay
                ' registered, and an interruption message is shown.
                Form1.insertar_notificacion("Importacion de ventas desde excel :" + ex.ToString)
                importacion_con_error = True
                Exit For
            End Try
        Next
        ' Refreshes Form1's listing using the other form's que text, whether or not the import
        ' failed.
        Form1.showgridbus_list_tick_alba_cliente(TICKETS_ventas_de_CLIENTES.que.Text)

        If importacion_con_error Then
            ' i is the zero-based grid index where the loop stopped.
            MsgBox("Importacion interrumpida en la fila " & i & ". Revise las notificaciones.", 48)
        Else
            MsgBox("Importacion finalizada")
        End If
        Form1.insertar_notificacion("Importacion de ventas desde excel.")
        BARRA.Visible = False
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' The template address is handed to the shell, which opens it with the default handler.
        Dim pro As New Process
        With pro
            .StartInfo.FileName = "https://www.velnenix.example/files/Plantilla importacion ventas LANMETO.xls"
            .Start()
        End With

    End Sub


End Class
