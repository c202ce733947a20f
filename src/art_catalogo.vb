' Runs a catalogue of articles that are redeemed with points, with one set of fields for adding a
' new article and a second set, whose names end in n, for editing one picked from the grid. Data
' access and grid refresh are handed to Form1. Each grid handler closes Form1's shared connection
' dbCon, reopens it for a single ARTICULOS_PUNTOS lookup by ID, and closes it again.
' OpenFileDialog1.FileName carries state between handlers: the image picker sets it, and the add
' and save buttons pass it on and then empty it, so a picked image goes to whichever of the two
' succeeds next. Messages follow My.Settings.idioma, where "1" is Spanish, "2" French, "3"
' English, and any other value falls back to Spanish.
Imports MySql.Data.MySqlClient

Public Class art_catalogo
    ''' <summary>
    ''' Adds a new article after three checks that stop at the first failure with a message in the
    ''' chosen language; only when all pass is nuevoART called and the entry fields cleared.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click

        'comprobar que exista un establecimiento seleccionado en el combo
        If nempresa.SelectedIndex = 0 Then
            ' Only index 0 of nempresa blocks the add here, so choosing the first combo entry
            ' counts as having no category.
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione Categoria, por favor")
                Case "2"
                    MsgBox("Sélectionner une catégorie, s'il vous plaît")
                Case "3"
                    MsgBox("Select Category, please")
                Case Else
                    MsgBox("Seleccione Categoria, por favor")
            End Select
        ElseIf nestablecimiento.Text = "" Then  'comprobar existe descripcion del articulo 
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Introduzca Descripcion del Articulo, por favor")
                Case "2"
                    MsgBox("Entrez une description produit, s'il vous plaît")
                Case "3"
                    MsgBox("Enter item description, please")
                Case Else
                    MsgBox("Introduzca Descripcion del Articulo, por favor")
            End Select
        ElseIf eur_punt.Text = "" Then  'comprobar puntos
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Introduzca Puntos Canjeo, por favor")
                Case "2"
                    MsgBox("Entrez Échangez des points, s'il vous plaît")
                Case "3"
                    MsgBox("Enter Redeem Points, please")
                Case Else
                    MsgBox("Introduzca Puntos Canjeo, por favor")
            End Select
        Else
            ' nuevoART gets the code and the dialog's file name; if no image was picked since the
            ' last add or save, that name is empty.
            Form1.nuevoART(codseccion.Text, OpenFileDialog1.FileName)
            ' limpiar campos y seleccion del combo y datagrid
            PictureBox1.Image = Nothing
            PictureBox2.Image = Nothing
            ' Emptying FileName stops this image from being attached again by a later add or by
            ' guarsec's save.
            OpenFileDialog1.FileName = ""
            codseccion.Text = ""
            nestablecimiento.Text = ""
            REF_aRT.Text = ""
            desc_Ext.Text = ""
            ' Label12 and nom2 go back to the "---" placeholder instead of empty, matching the
            ' state before any image is picked.
            Label12.Text = "---"
            nom2.Text = "---"
            eur_punt.Text = ""

            ' The grid is reloaded so the new article shows up, then ultidART_CATALOGO is called
            ' on Form1.
            Form1.showgridART_PUNTOS()
            Form1.ultidART_CATALOGO()

        End If
    End Sub


    ''' <summary>
    ''' Changing the category combo reloads the article grid through Form1.
    ''' </summary>
    Private Sub nEMPRESA_SelectedIndexChanged(sender As System.Object, e As System.EventArgs) Handles nempresa.SelectedIndexChanged
        Form1.showgridART_PUNTOS()
    End Sub

    ''' <summary>
    ''' Loads the clicked row's article into the edit fields; the CellContentClick,
    ''' CellContentDoubleClick and CellDoubleClick handlers below repeat this exact load, so a
    ''' change here has to be copied to all four.
    ''' </summary>
    Private Sub DataGrid3_CellClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid3.CellClick
        'capturar el click de la linea 
        If e.RowIndex < 0 Then
            ' RowIndex is -1 for the column header row, which has no article to load.
            Exit Sub
        End If
        Dim idr As Object
        ' The lookup is keyed only by the value in column 0, so the grid's first column must hold
        ' the article ID.
        idr = DataGrid3.Rows(e.RowIndex).Cells(0).Value
        Dim band As Boolean = True
        If Not Form1.dbCon Is Nothing Then
            ' Closing first means the Open below starts from a closed connection, even if an
            ' earlier call left dbCon open.
            Form1.dbCon.Close()
        End If
        Dim cmd1 As New MySqlCommand
        Dim imageBytes As Byte()

        cmd1.Connection = Form1.dbCon
        cmd1.CommandText = "SELECT * FROM `ARTICULOS_PUNTOS` WHERE `ID`=@id;"
        ' The ID goes in as a parameter, so the grid value is never pasted into the SQL text.
        cmd1.Parameters.AddWithValue("@id", idr)
        cmd1.CommandType = CommandType.Text
        Try
            Form1.dbCon.Open()
            Dim objReader1 As IDataReader
            objReader1 = cmd1.ExecuteReader()
            ' Each returned row overwrites the edit fields, so if the ID matched several rows the
            ' last one would be what shows.
            While objReader1.Read()

                Try

                    codseccionn.Text = CType(objReader1("ID"), String)
                    nestablecimienton.Text = CType(objReader1("DESCRIPCION"), String)
                    REF_aRTN.Text = CType(objReader1("REFERENCIA"), String)
                    euro_punton.Text = CType(objReader1("COSTE_PUNTOS"), String)
                    ' Val turns the stored category into a number that is used as a position in
                    ' nempresan; a stored "3" selects the fourth entry, and non-numeric text gives
                    ' Val 0 and selects the first.
                    nempresan.SelectedIndex = CInt(Val(objReader1("CATEGORIA")))
                    ' The save button is switched on here once an article is loaded, so
                    ' codseccionn holds the ID that guarsec's save sends to Form1.
                    guarsec.Enabled = True
                    'desc_ext
                    Try
                        ' A missing or NULL extended description makes the cast throw; the inner
                        ' Catch empties the field so the rest of the row still loads.
                        desc_Extn.Text = CType(objReader1("DESCRIPCION_EXTENDIDA"), String)
                    Catch
                        desc_Extn.Text = ""
                    End Try


                    ' The stored file name is kept in Label12 so that a later save with no new
                    ' image can send it back with the "No" flag.
                    Label12.Text = CType(objReader1("filename"), String)
                    Try
                        imageBytes = CType(objReader1("imagen"), Byte())
                        ' Form1.Bytes_imagen gets the raw image bytes, the file name and the
                        ' target box; if the column is NULL or the conversion fails, the preview
                        ' is cleared and loading goes on.
                        Form1.Bytes_imagen(imageBytes, Label12.Text, PictureBox2)
                    Catch
                        PictureBox2.Image = Nothing
                    End Try
                Catch ex As Exception
                    ' Any other error in the row shows its message and leaves the handler without
                    ' reading further rows.
                    MessageBox.Show(ex.Message)
                    Exit Sub
                End Try
            End While
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        ' The connection is closed again so the next handler or Form1 call finds it closed.
        Form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' Same article load as DataGrid3_CellClick, run when the click lands on a cell's content.
    ''' </summary>
    Private Sub DataGrid3_CellContentClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid3.CellContentClick
        'capturar el click de la linea 
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        Dim idr As Object
        idr = DataGrid3.Rows(e.RowIndex).Cells(0).Value
        Dim band As Boolean = True
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Dim cmd1 As New MySqlCommand
        Dim imageBytes As Byte()

        cmd1.Connection = Form1.dbCon
        cmd1.CommandText = "SELECT * FROM `ARTICULOS_PUNTOS` WHERE `ID`=@id;"
        cmd1.Parameters.AddWithValue("@id", idr)
        cmd1.CommandType = CommandType.Text
        Try
            Form1.dbCon.Open()
            Dim objReader1 As IDataReader
            objReader1 = cmd1.ExecuteReader()
            While objReader1.Read()

                Try

                    codseccionn.Text = CType(objReader1("ID"), String)
                    nestablecimienton.Text = CType(objReader1("DESCRIPCION"), String)
                    REF_aRTN.Text = CType(objReader1("REFERENCIA"), String)
                    euro_punton.Text = CType(objReader1("COSTE_PUNTOS"), String)
                    nempresan.SelectedIndex = CInt(Val(objReader1("CATEGORIA")))
                    guarsec.Enabled = True
                    'desc_ext
                    Try
                        desc_Extn.Text = CType(objReader1("DESCRIPCION_EXTENDIDA"), String)
                    Catch
                        desc_Extn.Text = ""
                    End Try


                    Label12.Text = CType(objReader1("filename"), String)
                    Try
                        imageBytes = CType(objReader1("imagen"), Byte())
                        Form1.Bytes_imagen(imageBytes, Label12.Text, PictureBox2)
                    Catch
                        PictureBox2.Image = Nothing
                    End Try
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Exit Sub
                End Try
            End While
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' Same article load as DataGrid3_CellClick, run on a double click on a cell's content.
    ''' </summary>
    Private Sub DataGrid3_CellContentDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid3.CellContentDoubleClick
        'capturar el click de la linea 
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        Dim idr As Object
        idr = DataGrid3.Rows(e.RowIndex).Cells(0).Value
        Dim band As Boolean = True
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Dim cmd1 As New MySqlCommand
        Dim imageBytes As Byte()

        cmd1.Connection = Form1.dbCon
        cmd1.CommandText = "SELECT * FROM `ARTICULOS_PUNTOS` WHERE `ID`=@id;"
        cmd1.Parameters.AddWithValue("@id", idr)
        cmd1.CommandType = CommandType.Text
        Try
            Form1.dbCon.Open()
            Dim objReader1 As IDataReader
            objReader1 = cmd1.ExecuteReader()
            While objReader1.Read()

                Try
                    codseccionn.Text = CType(objReader1("ID"), String)
                    nestablecimienton.Text = CType(objReader1("DESCRIPCION"), String)
                    REF_aRTN.Text = CType(objReader1("REFERENCIA"), String)
                    euro_punton.Text = CType(objReader1("COSTE_PUNTOS"), String)
                    nempresan.SelectedIndex = CInt(Val(objReader1("CATEGORIA")))
                    guarsec.Enabled = True
                    'desc_ext
                    Try
                        desc_Extn.Text = CType(objReader1("DESCRIPCION_EXTENDIDA"), String)
                    Catch
                        desc_Extn.Text = ""
                    End Try


                    Label12.Text = CType(objReader1("filename"), String)
                    Try
                        imageBytes = CType(objReader1("imagen"), Byte())
                        Form1.Bytes_imagen(imageBytes, Label12.Text, PictureBox2)
                    Catch
                        PictureBox2.Image = Nothing
                    End Try
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Exit Sub
                End Try
            End While
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' Same article load as DataGrid3_CellClick, run on a double click anywhere in a cell.
    ''' </summary>
    Private Sub DataGrid3_CellDoubleClick(sender As System.Object, e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid3.CellDoubleClick
        'capturar el click de la linea 
        If e.RowIndex < 0 Then
            Exit Sub
        End If
        Dim idr As Object
        idr = DataGrid3.Rows(e.RowIndex).Cells(0).Value
        Dim band As Boolean = True
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Dim cmd1 As New MySqlCommand
        Dim imageBytes As Byte()

        cmd1.Connection = Form1.dbCon
        cmd1.CommandText = "SELECT * FROM `ARTICULOS_PUNTOS` WHERE `ID`=@id;"
        cmd1.Parameters.AddWithValue("@id", idr)
        cmd1.CommandType = CommandType.Text
        Try
            Form1.dbCon.Open()
            Dim objReader1 As IDataReader
            objReader1 = cmd1.ExecuteReader()
            While objReader1.Read()

                Try

                    codseccionn.Text = CType(objReader1("ID"), String)
                    nestablecimienton.Text = CType(objReader1("DESCRIPCION"), String)
                    REF_aRTN.Text = CType(objReader1("REFERENCIA"), String)
                    euro_punton.Text = CType(objReader1("COSTE_PUNTOS"), String)
                    nempresan.SelectedIndex = CInt(Val(objReader1("CATEGORIA")))
                    guarsec.Enabled = True
                    'desc_ext
                    Try
                        desc_Extn.Text = CType(objReader1("DESCRIPCION_EXTENDIDA"), String)
                    Catch
                        desc_Extn.Text = ""
                    End Try


                    Label12.Text = CType(objReader1("filename"), String)
                    Try
                        imageBytes = CType(objReader1("imagen"), Byte())
                        Form1.Bytes_imagen(imageBytes, Label12.Text, PictureBox2)
                    Catch
                        PictureBox2.Image = Nothing
                    End Try
                Catch ex As Exception
                    MessageBox.Show(ex.Message)
                    Exit Sub
                End Try
            End While
        Catch ex As Exception
            MessageBox.Show(ex.Message)
        End Try
        Form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' Lets the user pick an image, shows it, and writes a resized copy next to the original whose
    ''' path goes into nom2.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim ori As Integer
        Select Case My.Settings.idioma
            Case "1"
                ' The filter allows only .jpg, .bmp, .gif and .ico, all with three-letter
                ' extensions, which the thumbnail naming below depends on.
                OpenFileDialog1.Filter = "Archivos Jpg|*.jpg|Archivos Bmp|*.bmp|Archivos Gif|*.gif|Archivos de íconos|*.ico"
            Case "2"
                OpenFileDialog1.Filter = "Fichiers JPG|*.jpg|Fichiers BMP|*.bmp|Fichiers GIF|*.gif|Fichiers d'icônes|*.ico"
            Case "3"
                OpenFileDialog1.Filter = "Jpg Files|*.jpg|Bmp Files|*.bmp|Gif Files|*.gif|Icon Files|*.ico"
            Case Else
                OpenFileDialog1.Filter = "Archivos Jpg|*.jpg|Archivos Bmp|*.bmp|Archivos Gif|*.gif|Archivos de íconos|*.ico"
        End Select

        ' On cancel, nothing is loaded and the fields keep their current values.
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub
        Try
            ' The original is shown first at 200 by 200, then Form1.resizeImage makes the reduced
            ' copy held in imagenred.
            PictureBox2.Load(OpenFileDialog1.FileName)
            PictureBox2.Width = 200
            PictureBox2.Height = 200
            imagenred.Image = Form1.resizeImage(OpenFileDialog1.FileName)
            Label12.Text = OpenFileDialog1.FileName
            'calcular nombre minatura
            ori = Len(Label12.Text)
            ' Inserts "mini" before the last four characters: for C:\a\foto.jpg, ori is 13,
            ' Mid(…,1,9) gives C:\a\foto and Mid(…,10,13) gives .jpg, so the result is
            ' C:\a\fotomini.jpg.
            nom2.Text = Mid(Label12.Text, 1, ori - 4) + "mini" + Mid(Label12.Text, ori - 3, ori)
            ' The resized image is written to disk at the thumbnail path, in the same folder as
            ' the original.
            imagenred.Image.Save(nom2.Text)
            ' The preview is then reloaded from the saved thumbnail, so what shows is the reduced
            ' copy.
            PictureBox2.Load(nom2.Text)
        Catch ex As Exception
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("No se cargo la imagen")
                Case "2"
                    MsgBox("Pas de charge image")
                Case "3"
                    MsgBox("No image charge")
                Case Else
                    MsgBox("No se cargo la imagen")
            End Select
        End Try
        ' This runs after success or failure, so Label12 shows the chosen path even when loading
        ' or saving the thumbnail failed.
        Label12.Text = OpenFileDialog1.FileName
    End Sub

    ''' <summary>
    ''' Saves edits to the loaded article, checking name and then point cost before calling
    ''' Form1.guardarARTICULOS.
    ''' </summary>
    Private Sub guarsec_Click(sender As System.Object, e As System.EventArgs) Handles guarsec.Click
        ' comprobar existe nombre y descripcion del articulo 
        If nestablecimienton.Text = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Introduzca Nombre del Articulo, por favor")
                Case "2"
                    MsgBox("Entrez le nom du produit, s'il vous plaît")
                Case "3"
                    MsgBox("Enter item name, please")
                Case Else
                    MsgBox("Introduzca Nombre del Articulo, por favor")
            End Select
        ElseIf euro_punton.Text = "" Then  'comprobar puntos
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Introduzca Coste de Puntos Puntos, por favor")
                Case "2"
                    MsgBox("Entrez Points coût en points, s'il vous plaît")
                Case "3"
                    MsgBox("Enter Point Cost Points, please")
                Case Else
                    MsgBox("Introduzca Coste de Puntos Puntos, por favor")
            End Select
        Else

            ' FileName is emptied after each add and each save. While FileName is empty, the save passes
            ' the stored file name from Label12 with "No". Otherwise it passes the newly picked
            ' file with "Si".
            If OpenFileDialog1.FileName = "" Then
                Form1.guardarARTICULOS(codseccionn.Text, Label12.Text, "No")
            Else
                Form1.guardarARTICULOS(codseccionn.Text, OpenFileDialog1.FileName, "Si")

            End If
            OpenFileDialog1.FileName = ""
            ' The grid is reloaded so the saved values show up in it.
            Form1.showgridART_PUNTOS()
        End If
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' Hide keeps the form instance and its field values, so showing it again returns to the
        ' same state.
        Hide()
    End Sub

    Private Sub art_catalogo_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
