' Lets the user pick a legacy .xls workbook, name one of its sheets, and see that sheet's rows in
' a grid along with a row count. Button4 puts the chosen path into TextBox1. Button1 asks for a
' sheet name and passes the grid, that path and the name to CargarExcel. CargarExcel reads the
' whole sheet through the Jet OLE DB provider into a DataSet and binds its first table to the
' grid. Prompts and messages follow My.Settings.idioma: "1", "2" and "3" choose a language, and
' any other value gets the same text as "1".
Imports System.Data.OleDb

Partial Public Class importar_art_desde_excel
    Inherits System.Windows.Forms.Form

    Private Property Unidades As Object

    Private Sub Importar_desde_excel_Load(sender As System.Object, e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' The filter shows only .xls files, which matches the Excel 8.0 format named in the loader's
    ''' connection string.
    ''' </summary>
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        Select Case My.Settings.idioma
            Case "1"
                OpenFileDialog1.Filter = "Archivos xls|*.xls"
            Case "2"
                'Francais
                OpenFileDialog1.Filter = "Fichiers xls|*.xls"
            Case "3"
                'Ingles
                OpenFileDialog1.Filter = "xls Files|*.xls"
            Case Else
                OpenFileDialog1.Filter = "Archivos xls|*.xls"
        End Select
        ' ShowDialog's result is not checked, so after a cancel FileName keeps its previous value
        ' and that value is copied into the box.
        OpenFileDialog1.ShowDialog()
        TextBox1.Text = OpenFileDialog1.FileName
    End Sub

#Region "cargarExcel"
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim vHoja As String
        vHoja = "ARTICULOS"
        Select Case My.Settings.idioma
            Case "1"
                ' Each language branch offers the default first-sheet name Excel uses in that
                ' language.
                vHoja = InputBox("Introduzca el hombre de la hoja que desea cargar", "Carga desde Excel", "Hoja1")
            Case "2"
                'Francais
                vHoja = InputBox("Entrez l'homme de la feuille que vous voulez charger", "Charger à partir d'Excel", "Feuil1")

            Case "3"
                'ingles
                vHoja = InputBox("Enter the man of the sheet you want to load", "Load from Excel", "Sheet1")
            Case Else
                vHoja = InputBox("Introduzca el hombre de la hoja que desea cargar", "Carga desde Excel", "Hoja1")
        End Select

        ' CargarExcel itself reports a missing file or a failed read, so nothing is checked here.
        CargarExcel(datagridview1, TextBox1.Text, vHoja)
    End Sub

    ''' <summary>
    ''' Builds a Jet 4.0 connection string for an Excel 97-2003 workbook. HDR=YES makes the sheet's
    ''' first row the column names, so data starts on the second row. For example, a path of
    ''' C:\a.xls gives Data Source=C:\a.xls.
    ''' </summary>
    Public Sub CargarExcel(ByVal dgDespacho As DataGridView, ByVal vLibro As String, ByVal vHoja As String)
        Dim vCnx As String
        vCnx = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & vLibro &
            ";Extended Properties=""Excel 8.0;HDR=YES"""

        Dim oleCnx As OleDbConnection
        Dim oleData As OleDbDataAdapter
        Dim dataset As DataSet

        Try
            oleCnx = New OleDbConnection(vCnx)
            ' This check runs before any query. A missing file shows the localized message and
            ' returns without changing the grid.
            If Not System.IO.File.Exists(vLibro) Then
                Select Case My.Settings.idioma
                    Case "1"
                        MsgBox("No se encontro un libro válido en la ubicación especificada. El Archivo debe ser un 'Libro de Excel 97-2003'. Si tiene otro formato abralo y 'Guardar Como' 'Libro de Excel 97-2003'", MsgBoxStyle.Exclamation)
                    Case "2"
                        'Francais
                        MsgBox("Impossible de trouver un livre disponible à l'emplacement spécifié. Le fichier doit être un« classeur Excel 97-2003. Si un autre format de l'ouvrir et 'Enregistrer sous' Excel 97-2003", MsgBoxStyle.Exclamation)
                    Case "3"
                        'ingles
                        MsgBox("Could not find a book available at the specified location. The file must be an 'Excel 97-2003 Workbook'. If another format open it and 'Save As' 'Excel 97-2003 Workbook'", MsgBoxStyle.Exclamation)
                    Case Else
                        MsgBox("No se encontro un libro válido en la ubicación especificada. El Archivo debe ser un 'Libro de Excel 97-2003'. Si tiene otro formato abralo y 'Guardar Como' 'Libro de Excel 97-2003'", MsgBoxStyle.Exclamation)
                End Select

                Exit Sub
            End If
            ' Jet addresses a worksheet as [Name$], and any ] in the entered name is removed so it
            ' cannot close the bracket early. For example, "Hoja1" becomes select * from [Hoja1$].
            ' Given a connection string, the adapter opens and closes its own connection during
            ' Fill.
            oleData = New OleDbDataAdapter("select * from [" & Replace(vHoja, "]", "") & "$]", vCnx)
            dataset = New DataSet
            oleData.Fill(dataset)
            ' Only the first table of the DataSet is bound.
            dgDespacho.DataSource = dataset.Tables(0)
            ' The subtraction assumes the grid shows its empty new-row line. With 10 data rows,
            ' RowCount is 11 and n_reg shows 10.
            n_reg.Text = (dgDespacho.RowCount - 1)
        Catch ex As Exception
            ' Any failure, such as a sheet name that does not exist or a file that cannot be read,
            ' shows the same localized text followed by the full exception details.
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("No se encontro un libro válido en la ubicación especificada. El Archivo debe ser un 'Libro de Excel 97-2003'. Si tiene otro formato abralo y 'Guardar Como' 'Libro de Excel 97-2003'" & vbCrLf & vbCrLf & "Detalles error:" & vbCrLf & ex.ToString, MsgBoxStyle.Exclamation)
                Case "2"
                    'Francais
                    MsgBox("Impossible de trouver un livre disponible à l'emplacement spécifié. Le fichier doit être un« classeur Excel 97-2003. Si un autre format de l'ouvrir et 'Enregistrer sous' Excel 97-2003" & vbCrLf & vbCrLf & "Detalles error:" & vbCrLf & ex.ToString, MsgBoxStyle.Exclamation)
                Case "3"
                    'ingles
                    MsgBox("Could not find a book available at the specified location. The file must be an 'Excel 97-2003 Workbook'. If another format open it and 'Save As' 'Excel 97-2003 Workbook'" & vbCrLf & vbCrLf & "Detalles error:" & vbCrLf & ex.ToString, MsgBoxStyle.Exclamation)
                Case Else
                    MsgBox("No se encontro un libro válido en la ubicación especificada. El Archivo debe ser un 'Libro de Excel 97-2003'. Si tiene otro formato abralo y 'Guardar Como' 'Libro de Excel 97-2003'" & vbCrLf & vbCrLf & "Detalles error:" & vbCrLf & ex.ToString, MsgBoxStyle.Exclamation)
            End Select
        End Try
    End Sub
#End Region

End Class
