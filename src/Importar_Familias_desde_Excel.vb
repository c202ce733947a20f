' Lets a user pick a legacy .xls workbook, load one of its sheets into a grid, and copy each grid
' row into the MySQL FAMILIAS table. Button4 fills the path, Button1 chooses the sheet and calls
' CargarExcel to bind the grid, and Button2 runs Guardaralta_importada, which reads the grid, not
' the file. For each database field, an I_ID text box holds the zero-based grid column to read it
' from. CheckBox4 fills those boxes with a preset layout, CheckBox2 decides whether ids come from
' the sheet, and CheckBox3 empties the table first. Row failures go to ListBox1 and Form1's
' notification log, and the loop carries on.
Imports MySql.Data.MySqlClient
Imports System.IO

Public Class Importar_Familias_desde_Excel

    ''' <summary>
    ''' Has no Handles clause, so no event reaches it; CheckBox3 is only read when
    ''' Guardaralta_importada starts.
    ''' </summary>
    Private Sub CheckBox3_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' The Select below assigns hoja in every branch, Case Else included, so this initial value
        ' is always replaced by the InputBox answer.
        Dim hoja As String = "FAMILIAS"
        ' idioma "1" is Spanish, "2" French, "3" English, and any other value falls back to
        ' Spanish; every message in this form switches the same way. The InputBox default is the
        ' usual first-sheet name for that language.
        Select Case My.Settings.idioma
            Case Is = "1" : hoja = InputBox("Introduzca el hombre de la hoja que desea cargar", "Carga desde Excel", "Hoja1")
            Case Is = "2" : hoja = InputBox("Entrez l'homme de la feuille que vous voulez charger", "Charger à partir d'Excel", "Feuil1")
            Case Is = "3" : hoja = InputBox("Enter the man of the sheet you want to load", "Load from Excel", "Sheet1")
            Case Else : hoja = InputBox("Introduzca el hombre de la hoja que desea cargar", "Carga desde Excel", "Hoja1")
        End Select

        ' Loads whatever path is in TextBox1, whether typed or filled by Button4. A cancelled
        ' InputBox returns an empty string, which gives the query "[$]"; that fails inside
        ' CargarExcel and shows its error message.
        CargarExcel(datagridview1, TextBox1.Text, hoja)
    End Sub

    ''' <summary>
    ''' Fills dgDespacho with every row of sheet vHoja in workbook vLibro and shows the row count in
    ''' n_reg. Any failure, from a missing file to a bad sheet name, shows the same localized
    ''' message and leaves the grid as it was.
    ''' </summary>
    Public Sub CargarExcel(ByVal dgDespacho As DataGridView, ByVal vLibro As String, ByVal vHoja As String)

        ' Jet 4.0 with "Excel 8.0" reads only the 97-2003 .xls format. HDR=YES makes the first
        ' sheet row the column headers, so it never becomes a data row in the grid.
        Dim cnstringEXCEL As String = "Provider=Microsoft.Jet.OLEDB.4.0;" & "Data Source=" & vLibro & ";Extended Properties=""Excel 8.0;HDR=YES"""

        Try

            Dim st As New OleDbConnection(cnstringEXCEL)

            Dim da As OleDbDataAdapter
            Dim ds As DataSet

            ' Checked before any query so that a bad path gets a clear message instead of a
            ' provider error. It returns early without touching the grid.
            If File.Exists(vLibro) = False Then
                Select Case My.Settings.idioma
                    Case Is = "1": MsgBox("No se encontro un libro válido en la ubicación especificada. El Archivo debe ser un 'Libro de Excel 97-2003'. Si tiene otro formato abralo y 'Guardar Como' 'Libro de Excel 97-2003'", MsgBoxStyle.Exclamation)
                    Case Is = "2": MsgBox("Impossible de trouver un livre disponible à l'emplacement spécifié. Le fichier doit être un« classeur Excel 97-2003. Si un autre format de l'ouvrir et 'Enregistrer sous' Excel 97-2003", MsgBoxStyle.Exclamation)
                    Case Is = "3": MsgBox("Could not find a book available at the specified location. The file must be an 'Excel 97-2003 Workbook'. If another format open it and 'Save As' 'Excel 97-2003 Workbook'", MsgBoxStyle.Exclamation)
                    Case Else : MsgBox("No se encontro un libro válido en la ubicación especificada. El Archivo debe ser un 'Libro de Excel 97-2003'. Si tiene otro formato abralo y 'Guardar Como' 'Libro de Excel 97-2003'", MsgBoxStyle.Exclamation)
                End Select
                Exit Sub
            End If

            ' Jet addresses a worksheet as [Name$]. Any "]" is stripped from the name so it cannot
            ' end the bracket early; for example, "Hoja1" becomes "select * from [Hoja1$]".
            da = New OleDbDataAdapter("select * from [" & Replace(vHoja, "]", "") & "$]", cnstringEXCEL)
            ds = New DataSet
            ' The adapter was built from a connection string, so Fill opens and closes its own
            ' connection; the sheet lands as the DataSet's first table.
            da.Fill(ds)


            ' The grid shows the DataTable's column order. That order is what the zero-based
            ' indices in the I_ID boxes refer to during import.
            dgDespacho.DataSource = ds.Tables(0)

            ' Shows the grid's RowCount minus one, so a grid with 11 rows reports 10.
            n_reg.Text = dgDespacho.RowCount - 1


        Catch ex As Exception

            ' Every exception lands here, including a wrong sheet name, so the user always sees
            ' the "valid workbook not found" wording whatever the real cause.
            Select Case My.Settings.idioma
                Case Is = "1": MsgBox("No se encontro un libro válido en la ubicación especificada. El Archivo debe ser un 'Libro de Excel 97-2003'. Si tiene otro formato abralo y 'Guardar Como' 'Libro de Excel 97-2003'", MsgBoxStyle.Exclamation)
                Case Is = "2": MsgBox("Impossible de trouver un livre disponible à l'emplacement spécifié. Le fichier doit être un« classeur Excel 97-2003. Si un autre format de l'ouvrir et 'Enregistrer sous' Excel 97-2003", MsgBoxStyle.Exclamation)
                Case Is = "3": MsgBox("Could not find a book available at the specified location. The file must be an 'Excel 97-2003 Workbook'. If another format open it and 'Save As' 'Excel 97-2003 Workbook'", MsgBoxStyle.Exclamation)
                Case Else : MsgBox("No se encontro un libro válido en la ubicación especificada. El Archivo debe ser un 'Libro de Excel 97-2003'. Si tiene otro formato abralo y 'Guardar Como' 'Libro de Excel 97-2003'", MsgBoxStyle.Exclamation)
            End Select
            Exit Sub

        End Try
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        Select Case My.Settings.idioma
            ' Only *.xls is offered, which matches the Jet/Excel 8.0 provider that CargarExcel
            ' uses.
            Case Is = "1" : OpenFileDialog1.Filter = "Archivos xls|*.xls"
            Case Is = "2" : OpenFileDialog1.Filter = "Fichiers xls|*.xls"
            Case Is = "3" : OpenFileDialog1.Filter = "xls Files|*.xls"
            Case Else : OpenFileDialog1.Filter = "Archivos xls|*.xls"
        End Select

        OpenFileDialog1.ShowDialog()
        ' FileName is copied whatever the dialog returns, so a cancel leaves whatever FileName
        ' already held, and that can overwrite a path the user typed.
        TextBox1.Text = OpenFileDialog1.FileName

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Hides rather than closes, so the loaded grid, the mapping boxes and the error list stay
        ' as they were if the form is shown again.
        Me.Hide()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Row-level errors are caught inside Guardaralta_importada, so this handler only sees
        ' failures outside the row loop, such as the optional TRUNCATE. That is why its message
        ' asks the user to check the column mapping.
        Try
            Guardaralta_importada()
        Catch ex As Exception
            Select Case My.Settings.idioma
                Case Is = "1" : MsgBox("Error, por favor compruebe que enlazo correctamente el numero de columna o su valor 'Vacio'", MsgBoxStyle.OkOnly)
                Case Is = "2" : MsgBox("Erreur, s'il vous plaît vérifier que le numéro correctement je lier colonne ou 'Void' value", MsgBoxStyle.OkOnly)
                Case Is = "3" : MsgBox("Error, please verify that number correctly I link column or value 'Void'", MsgBoxStyle.OkOnly)
                Case Else : MsgBox("Error, por favor compruebe que enlazo correctamente el numero de columna o su valor 'Vacio'", MsgBoxStyle.OkOnly)
            End Select

        End Try

    End Sub

    ''' <summary>
    ''' Walks every grid row, maps cells to FAMILIAS fields through the I_ID index boxes, and
    ''' inserts one record per row whose description is not empty. Progress shows in pb, Tabla and
    ''' porctabla, and errors collect in ListBox1. At the end it reports completion and calls
    ''' Form1.llenarFAMILIAS.
    ''' </summary>
    Public Sub Guardaralta_importada()

        Dim icoincidencia As Integer

        Dim pagina, posicion, descripcion, silva, civa, grupo, codigo As String
        Dim cobro_unico, mostrar_en_carta_virtual, cod_barr_especial, iva As String
        Dim serial As String

        ' The loop below runs i from 0 to RowCount - 1, so this Maximum lets pb.Value reach
        ' exactly the last index without going out of range.
        pb.Maximum = Me.datagridview1.RowCount - 1
        pb.Minimum = 0

        BARRA.Visible = True

        Dim i As Integer

        Dim sql As String
        ' With CheckBox3 ticked, every existing FAMILIAS row is removed on dbCon2 before any
        ' insert. That happens once, so a failure later in the loop still leaves the table
        ' emptied.
        If Me.CheckBox3.Checked Then

            ' The connection is closed before Open so that it starts from a closed state; opening
            ' a connection that is already open throws.
            If Form1.dbCon2 IsNot Nothing Then
                Form1.dbCon2.Close()
            End If
            Form1.dbCon2.Open()
            sql = "Truncate Table FAMILIAS"
            Dim cm As New MySqlCommand()
            cm.CommandText = sql
            cm.CommandType = CommandType.Text
            cm.Connection = Form1.dbCon2
            cm.ExecuteNonQuery()

        End If


        ' The row loop runs over the grid's rows, not the workbook, so edits made in the grid
        ' before import are what gets saved.
        For i = 0 To Datagridview1.RowCount - 1

            Try

                pb.Value = i
                Tabla.Text = i
                ' Percentage of rows done, rounded to two decimals; for example, with RowCount 11
                ' and i = 5, 5 / 10 * 100 gives 50.
                porctabla.Text = Math.Round((((i) / (Datagridview1.RowCount - 1)) * 100), 2)

                ' DoEvents plus Refresh let the labels and progress bar repaint during a long
                ' loop; they also let other clicks on the form run before the loop ends.
                Application.DoEvents()
                Refresh()

                codigo = ""
                descripcion = ""
                iva = "0,"
                mostrar_en_carta_virtual = "1"
                cod_barr_especial = ""
                cobro_unico = "0"
                grupo = "0"
                civa = "0,00"
                silva = "0,00"
                pagina = "0"
                posicion = "0"

                ' With CheckBox2 unticked, the id comes from the column in I_ID0 and goes into the
                ' id column. When ticked, no id is sent and the INSERT leaves that column to the
                ' database.
                If CheckBox2.Checked = False Then
                    Try
                        icoincidencia = Int(I_ID0.Text)
                        serial = Datagridview1.Rows(i).Cells(icoincidencia).Value
                    Catch ex As Exception
                        serial = ""
                    End Try
                Else
                    serial = ""
                End If


                ' Each field follows the same pattern: read the index from its I_ID box, then read
                ' that cell. If the box is blank or not numeric, the index is past the last
                ' column, or the cell value cannot become a String (an empty Excel cell comes back
                ' as DBNull), the field falls back to the default in its Catch.
                Try
                    icoincidencia = Int(I_ID1.Text)
                    codigo = Datagridview1.Rows(i).Cells(icoincidencia).Value
                Catch ex As Exception
                    codigo = ""
                End Try

                Try
                    icoincidencia = Int(I_ID2.Text)
                    descripcion = Datagridview1.Rows(i).Cells(icoincidencia).Value
                Catch ex As Exception
                    descripcion = ""
                End Try

                Try
                    icoincidencia = Int(I_ID3.Text)
                    pagina = Datagridview1.Rows(i).Cells(icoincidencia).Value
                Catch ex As Exception
                    pagina = ""
                End Try
                Try
                    icoincidencia = Int(I_ID4.Text)
                    ' The extra Int around icoincidencia has no effect, because the value is
                    ' already a whole number.
                    cobro_unico = Datagridview1.Rows(i).Cells(Int(icoincidencia)).Value
                Catch ex As Exception
                    cobro_unico = "0"
                End Try
                Try
                    icoincidencia = Int(I_ID5.Text)
                    civa = Datagridview1.Rows(i).Cells(icoincidencia).Value
                Catch ex As Exception
                    civa = "0,00"
                End Try
                Try
                    icoincidencia = Int(I_ID6.Text)
                    silva = Datagridview1.Rows(i).Cells(icoincidencia).Value
                Catch ex As Exception
                    silva = "0,00"
                End Try
                Try
                    icoincidencia = Int(I_ID7.Text)
                    posicion = Datagridview1.Rows(i).Cells(icoincidencia).Value
                Catch ex As Exception
                    posicion = "0"
                End Try

                Try
                    icoincidencia = Int(I_ID8.Text)
                    grupo = Datagridview1.Rows(i).Cells(icoincidencia).Value
                Catch ex As Exception
                    grupo = "0"
                End Try
                Try
                    icoincidencia = Int(I_ID9.Text)
                    cod_barr_especial = Datagridview1.Rows(i).Cells(icoincidencia).Value
                Catch ex As Exception
                    cod_barr_especial = ""
                End Try
                ' The iva field reads its column from I_ID11, and mostrar_en_carta_virtual below
                ' reads from I_ID10, so the box numbers do not follow the order in which the
                ' fields are read.
                Try
                    icoincidencia = Int(I_ID11.Text)
                    iva = Datagridview1.Rows(i).Cells(icoincidencia).Value
                Catch ex As Exception
                    iva = "0"
                End Try

                Try
                    icoincidencia = Int(I_ID10.Text)
                    mostrar_en_carta_virtual = Datagridview1.Rows(i).Cells(icoincidencia).Value
                Catch ex As Exception
                    mostrar_en_carta_virtual = "1"
                End Try

                ' The main connection is closed and reopened for every row, then closed again
                ' after the insert. Each row therefore starts on a freshly opened connection, even
                ' when the previous row failed.
                If Form1.dbCon IsNot Nothing Then
                    Form1.dbCon.Close()
                End If
                Form1.dbCon.Open()


                Dim cmd As New MySqlCommand()
                cmd.Connection = Form1.dbCon

                Dim verificacion As String = "0"

                ' A row with an empty description is skipped silently: nothing is inserted and
                ' nothing is logged. If no mapping boxes are filled, every row ends up here.
                If descripcion = "" Then

                Else

                    If CheckBox2.Checked Then
                        ' This branch omits id so the database supplies it. The other branch sends
                        ' @id taken from the sheet, where duplicate or non-numeric ids make that
                        ' row's insert fail and get logged.
                        cmd.CommandText = "INSERT INTO FAMILIAS(iva,mostrar_en_carta_virtual,Cod_Barr_especial,GRUPO,cobro_unico, precio_c_IVA,precio_s_IVA,codigo,DESCRIPCION,pagina,posicion,filename) values( @iva,@mostrar_en_carta_virtual,@cod_barr_especial,@grupo,@cobro_unico,@precio_c_iva,@precio_s_iva,@codigo,@descripcion,@pagina,@posicion,'' )"

                    Else
                        cmd.CommandText = "INSERT INTO FAMILIAS(id,iva,mostrar_en_carta_virtual,Cod_Barr_especial,GRUPO,cobro_unico, precio_c_IVA,precio_s_IVA,codigo,DESCRIPCION,pagina,posicion,filename) values( @id,@iva,@mostrar_en_carta_virtual,@cod_barr_especial,@grupo,@cobro_unico,@precio_c_iva,@precio_s_iva,@codigo,@descripcion,@pagina,@posicion,'' )"
                        ' Appending "" turns a Nothing string into "", so no parameter is ever
                        ' sent as null; the same applies to every AddWithValue below. All values
                        ' go as strings and MySQL converts them to the column types.
                        cmd.Parameters.AddWithValue("@id", serial & "")

                    End If
                    cmd.Parameters.AddWithValue("@iva", iva & "")
                    cmd.Parameters.AddWithValue("@mostrar_en_carta_virtual", mostrar_en_carta_virtual & "")
                    cmd.Parameters.AddWithValue("@cod_barr_especial", cod_barr_especial & "")
                    cmd.Parameters.AddWithValue("@grupo", grupo & "")
                    cmd.Parameters.AddWithValue("@cobro_unico", cobro_unico & "")
                    cmd.Parameters.AddWithValue("@precio_c_iva", civa & "")
                    cmd.Parameters.AddWithValue("@precio_s_iva", silva & "")
                    cmd.Parameters.AddWithValue("@codigo", codigo & "")
                    cmd.Parameters.AddWithValue("@descripcion", descripcion & "")
                    cmd.Parameters.AddWithValue("@pagina", pagina & "")
                    cmd.Parameters.AddWithValue("@posicion", posicion & "")


                    cmd.CommandType = CommandType.Text
                    Try
                        ' A failed insert is logged with its grid row index and description. The
                        ' full exception text goes to Form1's notification log, which the help
                        ' text points users to, and the loop continues with the next row.
                        cmd.ExecuteNonQuery()
                    Catch ex As Exception
                        errores.Visible = True
                        Select Case My.Settings.idioma
                            Case Is = "1" : ListBox1.Items.Add("Error Importando Fila Nº : " & i & " Descripcion: " & descripcion)
                            Case Is = "2" : ListBox1.Items.Add("Erreur Importation numéro de ligne: " & i & " Description: " & descripcion)
                            Case Is = "3" : ListBox1.Items.Add("Importing Row Error Number: " & i & " Description:" & descripcion)
                            Case Else : ListBox1.Items.Add("Error Importando Fila Nº : " & i & " Descripcion: " & descripcion)
                        End Select

                        Form1.insertar_notificacion("Alta FAMILIAS - Error Importando Datos " & ex.ToString)
                    End Try
                    Form1.dbCon.Close()

                End If
            Catch ex As Exception

                ' Catches failures outside the insert itself, such as opening the connection or a
                ' progress update, and logs them in the same format so the row is reported instead
                ' of stopping the import.
                errores.Visible = True
                Select Case My.Settings.idioma
                    Case Is = "1" : ListBox1.Items.Add("Error Importando Fila Nº : " & i & " Descripcion: " & descripcion)
                    Case Is = "2" : ListBox1.Items.Add("Erreur Importation numéro de ligne: " & i & " Description: " & descripcion)
                    Case Is = "3" : ListBox1.Items.Add("Importing Row Error Number:" & i & "Description:" & descripcion)
                    Case Else : ListBox1.Items.Add("Error Importando Fila Nº : " & i & " Descripcion: " & descripcion)
                End Select
                Form1.insertar_notificacion("Alta FAMILIAS - Error Importando Datos :" & ex.ToString)

            End Try
        Next

        Select Case My.Settings.idioma
            Case Is = "1" : MsgBox("Importacion finalizada", MsgBoxStyle.OkOnly)
            Case Is = "2" : MsgBox("Importation terminée", MsgBoxStyle.OkOnly)
            Case Is = "3" : MsgBox("Import Complete", MsgBoxStyle.OkOnly)
            Case Else : MsgBox("Importacion finalizada", MsgBoxStyle.OkOnly)
        End Select

        ' Runs once, after all rows and after the completion message, so Form1 is called a single
        ' time per import.
        Form1.llenarFAMILIAS()
        Form1.insertar_notificacion("Alta FAMILIAS - Importacion de datos Finalizada.")
        BARRA.Visible = False

    End Sub

    Private Sub Importar_FAMILIAS_desde_Excel_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    Private Sub CheckBox4_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox4.CheckedChanged
        ' Ticked, it fills a preset layout: the first eight fields read columns 0-7, the last four
        ' read 10-13, and columns 8 and 9 are never read. Unticked, it blanks every box, which
        ' sends every field to its default.
        If CheckBox4.Checked Then
            I_ID0.Text = "0"
            I_ID1.Text = "1"
            I_ID2.Text = "2"
            I_ID3.Text = "3"
            I_ID4.Text = "4"
            I_ID5.Text = "5"
            I_ID6.Text = "6"
            I_ID7.Text = "7"
            I_ID8.Text = "10"
            I_ID9.Text = "11"
            I_ID10.Text = "12"
            I_ID11.Text = "13"

        Else
            I_ID0.Text = ""
            I_ID1.Text = ""
            I_ID2.Text = ""
            I_ID3.Text = ""
            I_ID4.Text = ""
            I_ID5.Text = ""
            I_ID6.Text = ""
            I_ID7.Text = ""
            I_ID8.Text = ""
            I_ID9.Text = ""
            I_ID10.Text = ""
            I_ID11.Text = ""
        End If

    End Sub

    Private Sub Button2_MouseHover(sender As Object, e As EventArgs) Handles Button2.MouseHover


    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Select Case My.Settings.idioma
            Case Is = "1"
                ' The help text describes the mapping boxes and the two options. Its examples use
                ' zero-based column numbers, matching how the import reads cells.
                Ayuda.tema.Text = "¿ Como Importar FAMILIAS desde un Archivo Excel ?"
                Ayuda.explicacion.Text = "1.- Lo primero que hay que hacer es buscar el archivo haciendo click en el boton 'Explorar'. ( Hay que tener en cuenta que solo se importa desde archivos Libro Excel 97 - 2007 con la extension .xls )" & vbCrLf & vbCrLf & " 2.- Luego hacer clic sobre el boton 'Cargar Archivo Excel' para cargar el Archivo en el DataGrid." & vbCrLf & vbCrLf & "3.- Una vez cargado, enlazar las columnas de la base de datos con las columnas del archivo Excel. ( por ejemplo si la 1º columna del excel es la descripcion a importar, introducir en la casilla a enlazar el numero 0, si por ejemplo el precio sin iva es la casilla 2, introducir en la casilla precio_sin_iva el valor 1. Teniendo en cuenta siempre que empieza por el 0 ) " & vbCrLf & vbCrLf & "4.- Revisar las opciones:" & vbCrLf & "  - 'Vaciar FAMILIAS previas' por si se desea borrar las FAMILIAS actuales y dejar solo las que se van a importar." & vbCrLf & "  -'Columnas correlativas' por si quiere que el sistema introduzca los indices a enlazar de forma correlativa ( 0, 1, 2, 3 ...)" & vbCrLf & vbCrLf & "5.- Hacer clic en 'Importar' y esperar. Si algun dato a importar da un error lo anotara en una lista de 'Errores de importacion' que aparecera automaticamente si se detecta cualquier error. El sistema seguirá importando el resto de los datos." & vbCrLf & "Si desea mas informacion de porque no pudo importar esos datos en la pantalla principal del programa vaya a ->'CONFIGURACION' -> 'NOTIFICACIONES Internas' introduzca la fecha de hoy y alli recibira informacion extendidas con el asunto 'Error importando ... "

            Case Is = "2"
                Ayuda.tema.Text = "Familles Comment importer depuis un fichier Excel?"
                Ayuda.explicacion.Text = "1 -. La première chose à faire est de trouver le fichier en cliquant sur le bouton Parcourir (Gardez à l'esprit que seul importés depuis des fichiers Excel avec l'extension xls.)." & vbCrLf & vbCrLf & "2 -. cliquez ensuite sur le bouton 'charger le fichier Excel'pour transférer le fichier dans le DataGrid." & vbCrLf & vbCrLf & "3 -. Une fois chargé, lier les colonnes des colonnes de base de données dans le fichier Excel (Par exemple, si la 1ère colonne Excel est la description d'importer, entrez dans la boîte de lier l'. nombre 0, si par exemple le prix sans la TVA est encadré 2, entrez dans la boîte de precio_sin_iva la valeur 1 Considérant que commence toujours par 0) " & vbCrLf & vbCrLf & " 4 - Examiner les options:.. " & vbCrLf & "-'Vider les familles précédentes' si vous souhaitez supprimer les familles actuelles et ne laissant que ceux qui sont importés. " & vbCrLf & "-'corrélative des colonnes'si vous voulez que le système d'entrer dans les indices lien en corrélation (0, 1, 2, 3 ...)" & vbCrLf & vbCrLf & "5 -. Cliquez sur 'Importer »et d'attendre. Si certaines données à importer il donne une erreur de marquer sur une 'liste des erreurs d'importation' qui apparaissent automatiquement si elle détecte des erreurs. le système continuera à importer le reste des données." & vbCrLf & "Si vous voulez plus d'information, car il ne pouvait pas importer les données dans l'écran principal, allez à -> ' Paramètres' -> 'Notifications interne' la date du jour et y recevoir les informations étendues avec une erreur du sujet importation ... "
            Case Is = "3"
                Ayuda.tema.Text = "Families How to import from an Excel file?"
                Ayuda.explicacion.Text = "1. - The first thing to do is find the file by clicking the browse button. (Keep in mind that only imported from Excel files with the extension. Xls)" & vbCrLf & vbCrLf & "2. - Then click on the button 'Load Excel File' to upload the file to the DataGrid." & vbCrLf & vbCrLf & "3. - Once loaded, bind the columns of the database columns in the Excel file. (Eg if the 1st column of excel is the description to import, enter in the box to link the number 0, if for example the price without VAT is box 2, enter in the box precio_sin_iva the value 1. Considering that always begins with 0) " & vbCrLf & vbCrLf & " 4. - Review options: " & vbCrLf & "- Empty previous families' if you want to delete the current families and leaving only those that are imported. " & vbCrLf & "- Columns correlative 'if you want the system to enter the link indices in correlation (0, 1, 2, 3 ...) " & vbCrLf & vbCrLf & " 5. - Click on' Import 'and wait. If some data to import it gives an error to score on a list of' import errors' that appear automatically if it detects any errors. the system will continue to import the rest of the data. " & vbCrLf & "If you want more information because it could not import that data in the main screen go to -> 'Settings' ->' Notifications Internal 'insert today's date and there receive extended information with the subject' Error importing ... "
            Case Else
                Ayuda.tema.Text = "¿ Como Importar FAMILIAS desde un Archivo Excel ?"
                Ayuda.explicacion.Text = "1.- Lo primero que hay que hacer es buscar el archivo haciendo click en el boton 'Explorar'. ( Hay que tener en cuenta que solo se importa desde archivos Excel con la extension .xls )" & vbCrLf & vbCrLf & " 2.- Luego hacer clic sobre el boton 'Cargar Archivo Excel' para cargar el Archivo en el DataGrid." & vbCrLf & vbCrLf & "3.- Una vez cargado, enlazar las columnas de la base de datos con las columnas del archivo Excel. ( por ejemplo si la 1º columna del excel es la descripcion a importar, introducir en la casilla a enlazar el numero 0, si por ejemplo el precio sin iva es la casilla 2, introducir en la casilla precio_sin_iva el valor 1. Teniendo en cuenta siempre que empieza por el 0 ) " & vbCrLf & vbCrLf & "4.- Revisar las opciones:" & vbCrLf & "  - 'Vaciar FAMILIAS previas' por si se desea borrar las FAMILIAS actuales y dejar solo las que se van a importar." & vbCrLf & "  -'Columnas correlativas' por si quiere que el sistema introduzca los indices a enlazar de forma correlativa ( 0, 1, 2, 3 ...)" & vbCrLf & vbCrLf & "5.- Hacer clic en 'Importar' y esperar. Si algun dato a importar da un error lo anotara en una lista de 'Errores de importacion' que aparecera automaticamente si se detecta cualquier error. El sistema seguirá importando el resto de los datos." & vbCrLf & "Si desea mas informacion de porque no pudo importar esos datos en la pantalla principal del programa vaya a ->'CONFIGURACION' -> 'NOTIFICACIONES Internas' introduzca la fecha de hoy y alli recibira informacion extendidas con el asunto 'Error importando ... "

        End Select
        ' Shown modally, so the import form waits until the help dialog is closed.
        Ayuda.ShowDialog()
    End Sub
End Class
