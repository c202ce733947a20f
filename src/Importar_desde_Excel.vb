' Imports client records from an Excel worksheet into the MySQL CLIENTES table in two user-driven
' stages. The browse and load buttons pick a workbook and fill the grid through an OLE DB adapter,
' trying the Jet provider first and the ACE provider if that fails. The user then maps each client
' field to a zero-based grid column typed in a text box, or ticks the field's check box to use a
' default. The import button walks every grid row and builds one parameterised INSERT per row on
' Form1's shared connection. Row failures are listed on screen and sent to Form1's notification
' log while the loop continues.
Imports MySql.Data.MySqlClient
Public Class Importar_desde_Excel
    Private Sub Label12_Click(sender As Object, e As EventArgs) Handles Label12.Click

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        'pulsa boton explorar
        OpenFileDialog1.Filter = "Archivos xls|*.xls"
        OpenFileDialog1.ShowDialog()
        ' FileName is copied even when the dialog is cancelled, so TextBox1 then keeps the
        ' dialog's previous or empty name.
        TextBox1.Text = OpenFileDialog1.FileName
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim vHoja As String
        ' InputBox takes the prompt first and the title second, so "Hoja1" appears as the prompt
        ' text and the input field starts empty; the typed text becomes the sheet name, and Cancel
        ' returns an empty string.
        vHoja = InputBox("Hoja1", "Nombre de la Hoja donde se encuentran los datos")
        'Cargar el archivo
        CargarExcel(datagridview1, TextBox1.Text, vHoja)
    End Sub
    ''' <summary>
    ''' Fills the given grid with every row of one worksheet and writes the row count to n_reg.
    ''' HDR=YES makes the first sheet row the column headers, so grid row 0 is the sheet's second
    ''' row. The sheet name becomes a table name with a trailing $: vHoja "Hoja1" gives select *
    ''' from [Hoja1$]. Any failure in the Jet attempt, including an unsupported format, falls
    ''' through to a second attempt with the ACE provider, and only a failure there is reported.
    ''' </summary>
    Public Sub CargarExcel(ByVal dgDespacho As DataGridView, ByVal vLibro As String, ByVal vHoja As String)
        Dim vConn As String = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & vLibro & ";Extended Properties=""Excel 8.0;HDR=YES"""
        Dim vCommand As String = "select * from [" & vHoja & "$]"

        'Conexion al libro
        Try
            Dim OleDbConn As New OleDbConnection(vConn)
            ' The existence check comes before any adapter work, so a missing path ends the method
            ' with a warning and never reaches the ACE retry.
            If Not IO.File.Exists(vLibro) Then
                MsgBox("No se encontro un libro válido en la ubicación especificada.", vbExclamation)
                Exit Sub
            End If
            'Cargar los datos de la hoja en el datagrid

            Dim dsImport As New OleDbDataAdapter(vCommand, vConn)
            Dim objDataSet As New DataSet()


            dsImport.Fill(objDataSet)
            ' Only the first table of the DataSet is bound, which holds the single result of the
            ' select.
            dgDespacho.DataSource = objDataSet.Tables(0)

            ' RowCount includes the grid's blank new-row entry when adding rows is allowed, which
            ' the minus one discounts; for example 10 data rows give RowCount 11 and show 10.
            n_reg.Text = dgDespacho.RowCount - 1

        Catch ex As Exception
            'Para libros con Extensión (.xlsx)
            vConn = "Provider=Microsoft.ACE.OLEDB.12.0;Data Source=" & vLibro & ";Extended Properties=""" & If(LCase(vLibro).EndsWith(".xlsx"), "Excel 12.0 Xml", "Excel 8.0") & ";HDR=YES"""
            Try
                Dim OleDbConn2 As New OleDbConnection(vConn)
                If Not IO.File.Exists(vLibro) Then
                    MsgBox("No se encontro un libro válido en la ubicación especificada.", vbExclamation)
                    Exit Sub
                End If
                'Cargar los datos de la hoja en el datagrid

                Dim dsImport2 As New OleDbDataAdapter(vCommand, vConn)
                Dim objDataSet2 As New DataSet()

                dsImport2.Fill(objDataSet2)
                dgDespacho.DataSource = objDataSet2.Tables(0)
                n_reg.Text = dgDespacho.RowCount - 1
            Catch x As Exception
                ' The second failure's message is appended so the user sees the provider's reason,
                ' such as an unknown sheet name.
                MsgBox("No se encontro un libro válido en la ubicación especificada. " + x.Message.ToString, vbExclamation)
            End Try
        End Try


    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        ' Help text is chosen by the idioma setting: "1" Spanish, "2" French, "3" English, and any
        ' other value a second Spanish text whose step 4 options and sample columns differ from
        ' the first.
        Select Case My.Settings.idioma
            Case "1"
                Ayuda.tema.Text = "¿ Como Importar clientes desde un Archivo Excel ?"
                Ayuda.explicacion.Text = "1.- Lo primero que hay que hacer es buscar el archivo haciendo click en el boton 'Explorar'. ( Hay que tener en cuenta que solo se importa desde archivos Libros Excel 97 - 2003 con la extension .xls )" & vbCrLf & vbCrLf & " 2.- Luego hacer clic sobre el boton 'Cargar Archivo Excel' para cargar el Archivo en el DataGrid." & vbCrLf & vbCrLf & "3.- Una vez cargado, enlazar las columnas de la base de datos con las columnas del archivo Excel. ( por ejemplo si la 1º columna del excel es el nombre a importar, introducir en la casilla a enlazar el numero 0, si por ejemplo el apellido es la casilla 2, introducir en la casilla apellido el valor 1. Teniendo en cuenta siempre que empieza por el 0 ) " & vbCrLf & vbCrLf & "4.- Revisar las opciones:" & vbCrLf & "  - Es importante ir luego ficha por ficha revisando campos como Horario / Calendario, Departamento, seccion, etc." & vbCrLf & vbCrLf & vbCrLf &
                                   "- Hacer clic en 'Importar' y esperar. Si algun dato a importar da un error lo anotara en una lista de 'Errores de importacion' que aparecera automaticamente si se detecta cualquier error. El sistema seguirá importando el resto de los datos." & vbCrLf & "Si desea mas informacion de porque no pudo importar esos datos en la pantalla principal del programa vaya a ->'CONFIGURACION' -> 'NOTIFICACIONES Internas' introduzca la fecha de hoy y alli recibira informacion extendidas con el asunto 'Error importando ... "

            Case "2"
                Ayuda.tema.Text = "Familles Comment importer depuis un fichier Excel?"
                Ayuda.explicacion.Text = "1 -. La première chose à faire est de trouver le fichier en cliquant sur le bouton Parcourir (Gardez à l'esprit que seul importés depuis des fichiers Excel avec l'extension xls.)." & vbCrLf & vbCrLf & "2 -. cliquez ensuite sur le bouton 'charger le fichier Excel'pour transférer le fichier dans le DataGrid." & vbCrLf & vbCrLf & "3 -. Une fois chargé, lier les colonnes des colonnes de base de données dans le fichier Excel (Par exemple, si la 1ère colonne Excel est la description d'importer, entrez dans la boîte de lier l'. nombre 0, si par exemple le prix sans la TVA est encadré 2, entrez dans la boîte de precio_sin_iva la valeur 1 Considérant que commence toujours par 0) " & vbCrLf & vbCrLf & " 4 - Examiner les options:.. " & vbCrLf & "-'Vider les familles précédentes' si vous souhaitez supprimer les familles actuelles et ne laissant que ceux qui sont importés. " & vbCrLf & "-'corrélative des colonnes'si vous voulez que le système d'entrer dans les indices lien en corrélation (0, 1, 2, 3 ...)" & vbCrLf & vbCrLf & "5 -. Cliquez sur 'Importer »et d'attendre. Si certaines données à importer il donne une erreur de marquer sur une 'liste des erreurs d'importation' qui apparaissent automatiquement si elle détecte des erreurs. le système continuera à importer le reste des données." & vbCrLf & "Si vous voulez plus d'information, car il ne pouvait pas importer les données dans l'écran principal, allez à -> ' Paramètres' -> 'Notifications interne' la date du jour et y recevoir les informations étendues avec une erreur du sujet importation ... "

            Case "3"
                Ayuda.tema.Text = "Families How to import from an Excel file?"
                Ayuda.explicacion.Text = "1. - The first thing to do is find the file by clicking the browse button. (Keep in mind that only imported from Excel files with the extension. Xls)" & vbCrLf & vbCrLf & "2. - Then click on the button 'Load Excel File' to upload the file to the DataGrid." & vbCrLf & vbCrLf & "3. - Once loaded, bind the columns of the database columns in the Excel file. (Eg if the 1st column of excel is the description to import, enter in the box to link the number 0, if for example the price without VAT is box 2, enter in the box precio_sin_iva the value 1. Considering that always begins with 0) " & vbCrLf & vbCrLf & " 4. - Review options: " & vbCrLf & "- Empty previous families' if you want to delete the current families and leaving only those that are imported. " & vbCrLf & "- Columns correlative 'if you want the system to enter the link indices in correlation (0, 1, 2, 3 ...) " & vbCrLf & vbCrLf & " 5. - Click on' Import 'and wait. If some data to import it gives an error to score on a list of' import errors' that appear automatically if it detects any errors. the system will continue to import the rest of the data. " & vbCrLf & "If you want more information because it could not import that data in the main screen go to -> 'Settings' ->' Notifications Internal 'insert today's date and there receive extended information with the subject' Error importing ... "

            Case Else
                Ayuda.tema.Text = "¿ Como Importar clientes desde un Archivo Excel ?"
                Ayuda.explicacion.Text = "1.- Lo primero que hay que hacer es buscar el archivo haciendo click en el boton 'Explorar'. ( Hay que tener en cuenta que solo se importa desde archivos Excel con la extension .xls )" & vbCrLf & vbCrLf & " 2.- Luego hacer clic sobre el boton 'Cargar Archivo Excel' para cargar el Archivo en el DataGrid." & vbCrLf & vbCrLf & "3.- Una vez cargado, enlazar las columnas de la base de datos con las columnas del archivo Excel. ( por ejemplo si la 1º columna del excel es la descripcion a importar, introducir en la casilla a enlazar el numero 0, si por ejemplo el precio sin iva es la casilla 2, introducir en la casilla precio_sin_iva el valor 1. Teniendo en cuenta siempre que empieza por el 0 ) " & vbCrLf & vbCrLf & "4.- Revisar las opciones:" & vbCrLf & "  - 'Vaciar FAMILIAS previas' por si se desea borrar las FAMILIAS actuales y dejar solo las que se van a importar." & vbCrLf & "  -'Columnas correlativas' por si quiere que el sistema introduzca los indices a enlazar de forma correlativa ( 0, 1, 2, 3 ...)" & vbCrLf & vbCrLf & "5.- Hacer clic en 'Importar' y esperar. Si algun dato a importar da un error lo anotara en una lista de 'Errores de importacion' que aparecera automaticamente si se detecta cualquier error. El sistema seguirá importando el resto de los datos." & vbCrLf & "Si desea mas informacion de porque no pudo importar esos datos en la pantalla principal del programa vaya a ->'CONFIGURACION' -> 'NOTIFICACIONES Internas' introduzca la fecha de hoy y alli recibira informacion extendidas con el asunto 'Error importando ... "
        End Select
        ' Ayuda is shown modally after both labels are set, so the text is in place before it
        ' appears and this handler waits until it closes.
        Ayuda.ShowDialog()
    End Sub


    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Each row's errors are caught inside the import loop, so only failures outside that loop
        ' reach this message.
        Try
            Guardaralta_importada()
        Catch
            MsgBox("Error, por favor compruebe que enlazo correctamente el numero de columna o su valor 'Vacio'")
        End Try
    End Sub
    ''' <summary>
    ''' Inserts one CLIENTES row per grid row. For each field, an unticked check box means the
    ''' field's text box holds a zero-based grid column index; the cell is read and, if the read
    ''' fails (index out of range, or an empty cell that cannot become a String), a default is used.
    ''' A ticked box uses the default directly. Several parameters do not match their variable
    ''' names: the nsoc column feeds saldo, the f_baja column feeds puntos, and the I_AN column
    ''' feeds FECHA_NACIMIENTO.
    ''' </summary>
    Sub Guardaralta_importada()
        ' nom is declared outside the loop so the outer per-row Catch can include it in its error
        ' entry.
        Dim nom As String

        ' The bar runs from 0 to the last row index, so pb.Value = i2 reaches Maximum on the final
        ' row.
        pb.Maximum = datagridview1.RowCount - 1
        pb.Minimum = 0
        BARRA.Visible = True

        Dim i2 As Integer
        For i2 = 0 To datagridview1.RowCount - 1
            Try
                pb.Value = i2
                Tabla.Text = i2
                ' Percentage of the last index reached; with 5 rows (Maximum 4) row 2 shows 50 and
                ' row 4 shows 100.
                porctabla.Text = Math.Round(i2 / (datagridview1.RowCount - 1) * 100, 2)
                ' The loop runs on the UI thread; DoEvents and Refresh let the progress labels
                ' repaint between rows, and DoEvents also processes any other pending input while
                ' the import runs.
                Application.DoEvents()
                Me.Refresh()

                Dim activo As String

                ' activo is a String, so the integers 1 and 0 are converted to "1" or "0" for the
                ' @activo parameter.
                If CheckBox1.Checked = True Then
                    activo = 1
                Else
                    activo = 0
                End If

                Dim Col As Integer
                Dim id As String
                ' Here the column index is parsed inside the Try, so non-numeric I_ID text falls
                ' back to an empty id; for the other fields the Int call sits outside the inner
                ' Try, and bad index text fails the whole row through the outer Catch.
                If CheckBox2.Checked = False Then
                    Try
                        Col = Int(I_ID.Text)
                        id = datagridview1.Rows(i2).Cells(Col).Value
                    Catch ex As Exception
                        id = ""
                    End Try
                Else
                    id = ""
                End If
                Dim nsoc, apel, Apel2, poblacion, tel, email, faltacli, tarj, dni, saldoRegalo, direccion, f_baja, codMunicipio, fValResi As String
                Dim actcli As String
                Dim CMD_INSERT As MySqlCommand
                ' This column, with default "0", is what the INSERT stores in saldo.
                If CheckBox3.Checked = False Then
                    Col = Int(I_NSOC.Text)
                    Try
                        nsoc = datagridview1.Rows(i2).Cells(Col).Value
                    Catch ex As Exception
                        nsoc = "0"
                    End Try
                Else
                    nsoc = "0"
                End If
                ' Points become commas, so a value such as "12.5" is sent as "12,5"; saldoRegalo
                ' gets the same treatment below.
                nsoc = Replace(nsoc, ".", ",")
                If CheckBox4.Checked = False Then
                    Col = Int(I_NOM.Text)
                    Try
                        nom = datagridview1.Rows(i2).Cells(Col).Value
                    Catch ex As Exception
                        nom = ""
                    End Try

                Else
                    nom = ""
                End If
                ' Rows without a name are skipped before any database work, which also drops any
                ' row whose name cell is empty or unreadable.
                If nom = "" Then
                    'si no tiene nombre no lo importa
                    GoTo siguiente
                End If

                If CheckBox5.Checked = False Then
                    Col = Int(I_APEL.Text)
                    Try
                        apel = datagridview1.Rows(i2).Cells(Col).Value
                    Catch ex As Exception
                        apel = ""
                    End Try
                Else
                    apel = ""
                End If

                If CheckBox5_2.Checked = False Then
                    Col = Int(I_APEL_2.Text)
                    Try
                        Apel2 = datagridview1.Rows(i2).Cells(Col).Value
                    Catch ex As Exception
                        Apel2 = ""
                    End Try
                Else
                    Apel2 = ""
                End If

                If CheckBox6.Checked = False Then
                    Col = Int(I_TEL.Text)
                    Try
                        tel = datagridview1.Rows(i2).Cells(Col).Value
                    Catch ex As Exception
                        tel = ""
                    End Try

                Else
                    tel = ""
                End If


                ' The registration date has no fallback: an empty or non-date cell throws here and
                ' the row is reported as an error. Either branch yields a year, month, day string,
                ' with a ticked box giving today's date.
                If CheckBox7.Checked = False Then
                    Col = Int(I_F_ALTA.Text)
                    Dim fecha As Date
                    fecha = datagridview1.Rows(i2).Cells(Col).Value
                    faltacli = Format(fecha, "yyyy/MM/dd")
                Else
                    faltacli = Format(Now.Date, "yyyy/MM/dd")
                End If


                ' The value read here, default "0", is what the INSERT stores in puntos.
                If CheckBox8.Checked = False Then
                    Col = Int(I_F_BAJA.Text)
                    Try
                        f_baja = datagridview1.Rows(i2).Cells(Col).Value
                    Catch ex As Exception
                        f_baja = "0"
                    End Try
                Else
                    f_baja = "0"
                End If

                If CheckBox9.Checked = False Then
                    Col = Int(I_EMAIL.Text)
                    Try
                        email = datagridview1.Rows(i2).Cells(Col).Value
                    Catch ex As Exception
                        email = ""
                    End Try

                Else
                    email = ""
                End If
                ' This column, defaulting to today's date, is stored as FECHA_NACIMIENTO.
                If CheckBox10.Checked = False Then
                    Col = Int(I_AN.Text)
                    Try
                        actcli = datagridview1.Rows(i2).Cells(Col).Value
                    Catch ex As Exception
                        actcli = Format(Now.Date, "yyyy/MM/dd")
                    End Try

                Else
                    actcli = Format(Now.Date, "yyyy/MM/dd")
                End If
                If CheckBox11.Checked = False Then
                    Col = Int(I_DIRECC.Text)
                    Try
                        direccion = datagridview1.Rows(i2).Cells(Col).Value
                    Catch ex As Exception
                        direccion = ""
                    End Try
                Else
                    direccion = ""
                End If

                If CheckBox12.Checked = False Then
                    Col = Int(I_POBLACION.Text)
                    Try
                        poblacion = datagridview1.Rows(i2).Cells(Col).Value
                    Catch ex As Exception
                        poblacion = ""
                    End Try

                Else
                    poblacion = ""
                End If

                If CheckBox13.Checked = False Then
                    Col = Int(I_TARJ.Text)
                    Try
                        tarj = datagridview1.Rows(i2).Cells(Col).Value
                    Catch ex As Exception
                        tarj = ""
                    End Try

                Else
                    tarj = ""
                End If
                If CheckBox14.Checked = False Then
                    Col = Int(I_DNI.Text)
                    Try
                        dni = datagridview1.Rows(i2).Cells(Col).Value
                    Catch ex As Exception
                        dni = ""
                    End Try

                Else
                    dni = ""
                End If
                If CheckBox15.Checked = False Then
                    ' Gift balance column, default "0", later converted to comma decimals and
                    ' stored as saldo_regalo.
                    Col = Int(S_reg.Text)
                    Try
                        saldoRegalo = datagridview1.Rows(i2).Cells(Col).Value
                    Catch ex As Exception
                        saldoRegalo = "0"
                    End Try

                Else
                    saldoRegalo = "0"
                End If
                saldoRegalo = Replace(saldoRegalo, ".", ",")
                If CheckBox16.Checked = False Then
                    Col = Int(c_muni.Text)
                    Try
                        codMunicipio = datagridview1.Rows(i2).Cells(Col).Value
                    Catch ex As Exception
                        codMunicipio = ""
                    End Try
                Else
                    codMunicipio = ""
                End If

                ' The default is a date string that CType parses back below, so it must stay
                ' parseable under the current culture; cell text that cannot be parsed as a date
                ' makes the row fail in the outer Catch.
                If CheckBox17.Checked = False Then
                    Col = Int(f_val_resi.Text)
                    Try
                        fValResi = datagridview1.Rows(i2).Cells(Col).Value
                    Catch ex As Exception
                        fValResi = "01/01/1970"
                    End Try
                Else
                    fValResi = "01/01/1970"
                End If

                ' The shared connection is closed before Open because opening an already open
                ' connection throws, and a row that failed after Open would otherwise leave it
                ' open for the next row.
                If Form1.dbCon IsNot Nothing Then
                    Form1.dbCon.Close()
                End If
                Form1.dbCon.Open()
                CMD_INSERT = New MySqlCommand
                CMD_INSERT.Connection = Form1.dbCon
                Dim pais2 As String = "0"

                If nom = "" Then
                    GoTo s_nom
                End If

                ' CType parses with the current culture, then the date is reformatted for
                ' F_VALIDEZ_RESIDENCIA; the default "01/01/1970" becomes "1970-01-01".
                Dim fe As Date = CType(fValResi, Date)
                Dim facturar As String = Format(Now.Date, "yyyy-MM-dd")
                fValResi = Format(fe, "yyyy-MM-dd")

                ' With CheckBox2 ticked, the ID column is left out of the statement and the
                ' database decides its value; otherwise the mapped id, or an empty string if it
                ' could not be read, is inserted. The two statements also differ in
                ' tarifa_defecto: '0' without ID, an empty string with it.
                If CheckBox2.Checked = True Then
                    CMD_INSERT.CommandText = "INSERT INTO CLIENTES(APELLIDOS_2,F_VALIDEZ_RESIDENCIA,CODIGO_MUNICIPIO,ORIGEN,tarifa_defecto,ultima_modificacion,FECHA_NACIMIENTO,pais,provincia,DNI,nombre,apellidos,telefono,EMAIL,fechaalta,TIPO_CLIENTE,password,n_tarjeta,filename,activo,saldo,puntos,N_CUENTA,direccion,forma_de_pago,saldo_regalo) values(@apel2,@fvalresi,@cmuni,'1','0',@ultmod,@fnac,'','',@dni,@nom,@apel,@tel,@email,@falta,@tcli,'',@tarj,'',@activo,@saldo,@puntos,'',@direccion,'',@sreg)"
                Else
                    CMD_INSERT.CommandText = "INSERT INTO CLIENTES(APELLIDOS_2,F_VALIDEZ_RESIDENCIA,CODIGO_MUNICIPIO,ORIGEN,ID,tarifa_defecto,ultima_modificacion,FECHA_NACIMIENTO,pais,provincia,DNI,nombre,apellidos,telefono,EMAIL,fechaalta,TIPO_CLIENTE,password,n_tarjeta,filename,activo,saldo,puntos,N_CUENTA,direccion,forma_de_pago,saldo_regalo) values(@apel2,@fvalresi,@cmuni,'1',@id,'',@ultmod,@fnac,'','',@dni,@nom,@apel,@tel,@email,@falta,@tcli,'',@tarj,'',@activo,@saldo,@puntos,'',@direccion,'',@sreg)"
                    CMD_INSERT.Parameters.AddWithValue("@id", id)
                End If
                CMD_INSERT.Parameters.AddWithValue("@apel2", Apel2)
                CMD_INSERT.Parameters.AddWithValue("@fvalresi", fValResi)
                CMD_INSERT.Parameters.AddWithValue("@cmuni", codMunicipio)
                CMD_INSERT.Parameters.AddWithValue("@ultmod", facturar)
                CMD_INSERT.Parameters.AddWithValue("@fnac", actcli)
                CMD_INSERT.Parameters.AddWithValue("@dni", dni)
                CMD_INSERT.Parameters.AddWithValue("@nom", nom)
                CMD_INSERT.Parameters.AddWithValue("@apel", apel)
                CMD_INSERT.Parameters.AddWithValue("@tel", tel)
                CMD_INSERT.Parameters.AddWithValue("@email", email)
                CMD_INSERT.Parameters.AddWithValue("@falta", faltacli)
                ' Tcli's selected index is stored as TIPO_CLIENTE, so the list order defines the
                ' code; no selection gives "-1".
                CMD_INSERT.Parameters.AddWithValue("@tcli", CStr(Tcli.SelectedIndex))
                CMD_INSERT.Parameters.AddWithValue("@tarj", tarj)
                CMD_INSERT.Parameters.AddWithValue("@activo", activo)
                CMD_INSERT.Parameters.AddWithValue("@saldo", nsoc)
                CMD_INSERT.Parameters.AddWithValue("@puntos", f_baja)
                CMD_INSERT.Parameters.AddWithValue("@direccion", direccion)
                CMD_INSERT.Parameters.AddWithValue("@sreg", saldoRegalo)

                CMD_INSERT.CommandType = CommandType.Text
                ' An INSERT failure only logs this row, with its zero-based grid index and name,
                ' and the loop continues; the full exception text goes to Form1's notification
                ' log.
                Try
                    CMD_INSERT.ExecuteNonQuery()

                Catch ex As Exception
                    errores.Visible = True
                    ListBox1.Items.Add("Error Importando Fila Nº : " & i2 & " Nombre: " & nom)
                    Form1.insertar_notificacion("Alta Cliente - Error Guardando Datos " + ex.ToString)
                End Try

                ' Each row opens and closes the connection itself, so it stays closed between
                ' rows.
                Form1.dbCon.Close()

s_nom:

' Both labels sit at the end of the Try block, so a GoTo jumps past the INSERT straight to the
' next iteration without entering the Catch.
siguiente:

            Catch ex As Exception
                ' Any other failure in the row, such as unparseable index text, a bad registration
                ' date or a failed Open, lands here and the import moves on to the next row.
                errores.Visible = True
                ListBox1.Items.Add("Error Importando Fila Nº : " & i2 & " Nombre: " & nom)

                Form1.insertar_notificacion("Alta Cliente - Error Guardando Datos :" + ex.ToString)
            End Try

        Next

        ' A row that failed after Open leaves the connection open, so it is closed once more after
        ' the loop.
        If Form1.dbCon IsNot Nothing Then
            Form1.dbCon.Close()
        End If

        ' The client list call runs once after all rows, not once per row.
        Form1.llenarCLIENTES_nuevo()
        MsgBox("Importacion finalizada")
        Form1.insertar_notificacion("Alta Usuario - Importacion de datos Finalizada.")
        BARRA.Visible = False
    End Sub

    ''' <summary>
    ''' Hiding keeps this form instance, with its loaded grid and column mappings, for the next time
    ''' it is shown.
    ''' </summary>
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Me.Hide()
    End Sub

    ''' <summary>
    ''' The form does no setup on load, so the grid stays empty until the load button runs
    ''' CargarExcel.
    ''' </summary>
    Private Sub Importar_desde_Excel_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub

    Private Sub Label13_Click(sender As Object, e As EventArgs) Handles Label13.Click

    End Sub

    Private Sub n_reg_Click(sender As Object, e As EventArgs) Handles n_reg.Click

    End Sub

    Private Sub BARRA_Paint(sender As Object, e As PaintEventArgs) Handles BARRA.Paint

    End Sub
End Class
