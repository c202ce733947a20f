' Handles the button, checkbox and help events of a form that imports article rows from an Excel
' sheet. The import button hands all the work to Guardaralta_importada and turns any exception
' into one localized message. The close button only hides the form. The checkbox fills or clears
' the column-mapping textboxes I_ID0 to I_ID158, which the help text and the error message both
' tell the user to link. The language comes from My.Settings.idioma: "1" gives Spanish, "2"
' French, "3" English, and any other value falls back to Spanish. The help button fills the shared
' Ayuda form with that language's text and shows it modally.
Imports System.Data.OleDb
Partial Public Class importar_art_desde_excel
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Wired to the grid's CellContentClick but has an empty body, so clicking inside a cell does
    ''' nothing beyond the grid's default behavior.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles datagridview1.CellContentClick

    End Sub

    ''' <summary>
    ''' The name mentions TextBox7, but the Handles clause binds it to I_ID5, the sixth mapping box.
    ''' The body is empty, so editing that box, by hand or through the checkbox, triggers no extra
    ''' work.
    ''' </summary>
    Private Sub TextBox7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles I_ID5.TextChanged

    End Sub

    ''' <summary>
    ''' Runs the import and reports failure. Whatever Guardaralta_importada does before it throws,
    ''' this handler only shows a message and does nothing to undo it.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' The Try covers the whole import call, so an exception from any step inside it ends up in
        ' the one Catch below.
        Try
            Guardaralta_importada()
        Catch ex As Exception
            ' The setting is compared as a string, so a numeric 1 stored elsewhere only matches if
            ' it converts to the text "1". An empty or unknown value goes to Case Else.
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Error, por favor compruebe que enlazo correctamente el numero de columna o su valor 'Vacio'")
                Case "2"
                    MsgBox("Erreur, s'il vous plaît vérifier que le numéro correctement je lier colonne ou 'Void' value")
                Case "3"
                    MsgBox("Error, please verify that number correctly I link column or value 'Void'")
                ' The Case Else text matches the Spanish text in Case "1". A change to the Spanish
                ' wording has to be made in both places, or the fallback will differ from the
                ' explicit Spanish choice.
                Case Else
                    MsgBox("Error, por favor compruebe que enlazo correctamente el numero de columna o su valor 'Vacio'")
            End Select

        End Try



    End Sub

    ''' <summary>
    ''' An empty click handler for a label, kept only as the target of the Handles clause.
    ''' </summary>
    Private Sub Label12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label12.Click

    End Sub

    ''' <summary>
    ''' Closes the import screen from the user's point of view.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Hide only makes the form invisible without disposing it. The same instance keeps its
        ' mapping boxes, the checkbox state and the grid contents for the next time it is shown.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Toggles the zero-based column mapping for all 159 boxes, I_ID0 through I_ID158. When
    ''' checked, every box gets its own index, so database field n links to Excel column n. When
    ''' unchecked, every box is blanked.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBox1.CheckedChanged
        ' Each assignment below raises that box's TextChanged event. The only such handler in this
        ' file, for I_ID5, is empty, so the loop-free assignments run without side effects here.
        If CheckBox1.Checked = True Then
            ' Columns count from 0, as the help text explains. So the first box links to the first
            ' Excel column: I_ID0 gets "0", and I_ID37 later gets "37", meaning the 38th column.
            I_ID0.Text = "0"
            I_ID1.Text = "1"
            I_ID2.Text = "2"
            I_ID3.Text = "3"
            I_ID4.Text = "4"
            I_ID5.Text = "5"
            I_ID6.Text = "6"
            I_ID7.Text = "7"
            I_ID8.Text = "8"
            I_ID9.Text = "9"
            I_ID10.Text = "10"
            I_ID11.Text = "11"
            I_ID12.Text = "12"
            I_ID13.Text = "13"
            I_ID14.Text = "14"
            I_ID15.Text = "15"
            I_ID16.Text = "16"
            I_ID17.Text = "17"
            I_ID18.Text = "18"
            I_ID19.Text = "19"
            I_ID20.Text = "20"
            I_ID21.Text = "21"
            I_ID22.Text = "22"
            I_ID23.Text = "23"
            I_ID24.Text = "24"
            I_ID25.Text = "25"
            I_ID26.Text = "26"
            I_ID27.Text = "27"
            I_ID28.Text = "28"
            I_ID29.Text = "29"
            I_ID30.Text = "30"
            I_ID31.Text = "31"
            I_ID32.Text = "32"
            I_ID33.Text = "33"
            I_ID34.Text = "34"
            I_ID35.Text = "35"
            I_ID36.Text = "36"
            I_ID37.Text = "37"
            I_ID38.Text = "38"
            I_ID39.Text = "39"
            I_ID40.Text = "40"
            I_ID41.Text = "41"
            I_ID42.Text = "42"
            I_ID43.Text = "43"
            I_ID44.Text = "44"
            I_ID45.Text = "45"
            I_ID46.Text = "46"
            I_ID47.Text = "47"
            I_ID48.Text = "48"
            I_ID49.Text = "49"
            I_ID50.Text = "50"
            I_ID51.Text = "51"
            I_ID52.Text = "52"
            I_ID53.Text = "53"
            I_ID54.Text = "54"
            I_ID55.Text = "55"
            I_ID56.Text = "56"
            I_ID57.Text = "57"
            I_ID58.Text = "58"
            I_ID59.Text = "59"
            I_ID60.Text = "60"
            I_ID61.Text = "61"
            I_ID62.Text = "62"
            I_ID63.Text = "63"
            I_ID64.Text = "64"
            I_ID65.Text = "65"
            I_ID66.Text = "66"
            I_ID67.Text = "67"
            I_ID68.Text = "68"
            I_ID69.Text = "69"
            I_ID70.Text = "70"
            I_ID71.Text = "71"
            I_ID72.Text = "72"
            I_ID73.Text = "73"
            I_ID74.Text = "74"
            I_ID75.Text = "75"
            I_ID76.Text = "76"
            I_ID77.Text = "77"
            I_ID78.Text = "78"
            I_ID79.Text = "79"
            I_ID80.Text = "80"
            I_ID81.Text = "81"
            I_ID82.Text = "82"
            I_ID83.Text = "83"
            I_ID84.Text = "84"
            I_ID85.Text = "85"
            I_ID86.Text = "86"
            I_ID87.Text = "87"
            I_ID88.Text = "88"
            I_ID89.Text = "89"
            I_ID90.Text = "90"
            I_ID91.Text = "91"
            I_ID92.Text = "92"
            I_ID93.Text = "93"
            I_ID94.Text = "94"
            I_ID95.Text = "95"
            I_ID96.Text = "96"
            I_ID97.Text = "97"
            I_ID98.Text = "98"
            I_ID99.Text = "99"
            I_ID100.Text = "100"
            I_ID101.Text = "101"
            I_ID102.Text = "102"
            I_ID103.Text = "103"
            I_ID104.Text = "104"
            I_ID105.Text = "105"
            I_ID106.Text = "106"
            I_ID107.Text = "107"
            I_ID108.Text = "108"
            I_ID109.Text = "109"
            I_ID110.Text = "110"
            I_ID111.Text = "111"
            I_ID112.Text = "112"
            I_ID113.Text = "113"
            I_ID114.Text = "114"
            I_ID115.Text = "115"
            I_ID116.Text = "116"
            I_ID117.Text = "117"
            I_ID118.Text = "118"
            I_ID119.Text = "119"
            I_ID120.Text = "120"
            I_ID121.Text = "121"
            I_ID122.Text = "122"
            I_ID123.Text = "123"
            I_ID124.Text = "124"
            I_ID125.Text = "125"
            I_ID126.Text = "126"
            I_ID127.Text = "127"
            I_ID128.Text = "128"
            I_ID129.Text = "129"
            I_ID130.Text = "130"
            I_ID131.Text = "131"
            I_ID132.Text = "132"
            I_ID133.Text = "133"
            I_ID134.Text = "134"
            I_ID135.Text = "135"
            I_ID136.Text = "136"
            I_ID137.Text = "137"
            I_ID138.Text = "138"
            I_ID139.Text = "139"
            I_ID140.Text = "140"
            I_ID141.Text = "141"
            I_ID142.Text = "142"
            I_ID143.Text = "143"
            I_ID144.Text = "144"
            I_ID145.Text = "145"
            I_ID146.Text = "146"
            I_ID147.Text = "147"
            I_ID148.Text = "148"
            I_ID149.Text = "149"
            I_ID150.Text = "150"
            I_ID151.Text = "151"
            I_ID152.Text = "152"
            I_ID153.Text = "153"
            I_ID154.Text = "154"
            I_ID155.Text = "155"
            I_ID156.Text = "156"
            I_ID157.Text = "157"
            ' This is the last mapping box. A new box would need a matching line here and another
            ' in the Else branch, or it would keep its old text when the checkbox changes.
            I_ID158.Text = "158"
        Else
            ' Unchecking wipes every box, including values the user typed by hand after checking.
            ' Custom links therefore have to be re-entered after any toggle.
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
            I_ID12.Text = ""
            I_ID13.Text = ""
            I_ID14.Text = ""
            I_ID15.Text = ""
            I_ID16.Text = ""
            I_ID17.Text = ""
            I_ID18.Text = ""
            I_ID19.Text = ""
            I_ID20.Text = ""
            I_ID21.Text = ""
            I_ID22.Text = ""
            I_ID23.Text = ""
            I_ID24.Text = ""
            I_ID25.Text = ""
            I_ID26.Text = ""
            I_ID27.Text = ""
            I_ID28.Text = ""
            I_ID29.Text = ""
            I_ID30.Text = ""
            I_ID31.Text = ""
            I_ID32.Text = ""
            I_ID33.Text = ""
            I_ID34.Text = ""
            I_ID35.Text = ""
            I_ID36.Text = ""
            I_ID37.Text = ""
            I_ID38.Text = ""
            I_ID39.Text = ""
            I_ID40.Text = ""
            I_ID41.Text = ""
            I_ID42.Text = ""
            I_ID43.Text = ""
            I_ID44.Text = ""
            I_ID45.Text = ""
            I_ID46.Text = ""
            I_ID47.Text = ""
            I_ID48.Text = ""
            I_ID49.Text = ""
            I_ID50.Text = ""
            I_ID51.Text = ""
            I_ID52.Text = ""
            I_ID53.Text = ""
            I_ID54.Text = ""
            I_ID55.Text = ""
            I_ID56.Text = ""
            I_ID57.Text = ""
            I_ID58.Text = ""
            I_ID59.Text = ""
            I_ID60.Text = ""
            I_ID61.Text = ""
            I_ID62.Text = ""
            I_ID63.Text = ""
            I_ID64.Text = ""
            I_ID65.Text = ""
            I_ID66.Text = ""
            I_ID67.Text = ""
            I_ID68.Text = ""
            I_ID69.Text = ""
            I_ID70.Text = ""
            I_ID71.Text = ""
            I_ID72.Text = ""
            I_ID73.Text = ""
            I_ID74.Text = ""
            I_ID75.Text = ""
            I_ID76.Text = ""
            I_ID77.Text = ""
            I_ID78.Text = ""
            I_ID79.Text = ""
            I_ID80.Text = ""
            I_ID81.Text = ""
            I_ID82.Text = ""
            I_ID83.Text = ""
            I_ID84.Text = ""
            I_ID85.Text = ""
            I_ID86.Text = ""
            I_ID87.Text = ""
            I_ID88.Text = ""
            I_ID89.Text = ""
            I_ID90.Text = ""
            I_ID91.Text = ""
            I_ID92.Text = ""
            I_ID93.Text = ""
            I_ID94.Text = ""
            I_ID95.Text = ""
            I_ID96.Text = ""
            I_ID97.Text = ""
            I_ID98.Text = ""
            I_ID99.Text = ""
            I_ID100.Text = ""
            I_ID101.Text = ""
            I_ID102.Text = ""
            I_ID103.Text = ""
            I_ID104.Text = ""
            I_ID105.Text = ""
            I_ID106.Text = ""
            I_ID107.Text = ""
            I_ID108.Text = ""
            I_ID109.Text = ""
            I_ID110.Text = ""
            I_ID111.Text = ""
            I_ID112.Text = ""
            I_ID113.Text = ""
            I_ID114.Text = ""
            I_ID115.Text = ""
            I_ID116.Text = ""
            I_ID117.Text = ""
            I_ID118.Text = ""
            I_ID119.Text = ""
            I_ID120.Text = ""
            I_ID121.Text = ""
            I_ID122.Text = ""
            I_ID123.Text = ""
            I_ID124.Text = ""
            I_ID125.Text = ""
            I_ID126.Text = ""
            I_ID127.Text = ""
            I_ID128.Text = ""
            I_ID129.Text = ""
            I_ID130.Text = ""
            I_ID131.Text = ""
            I_ID132.Text = ""
            I_ID133.Text = ""
            I_ID134.Text = ""
            I_ID135.Text = ""
            I_ID136.Text = ""
            I_ID137.Text = ""
            I_ID138.Text = ""
            I_ID139.Text = ""
            I_ID140.Text = ""
            I_ID141.Text = ""
            I_ID142.Text = ""
            I_ID143.Text = ""
            I_ID144.Text = ""
            I_ID145.Text = ""
            I_ID146.Text = ""
            I_ID147.Text = ""
            I_ID148.Text = ""
            I_ID149.Text = ""
            I_ID150.Text = ""
            I_ID151.Text = ""
            I_ID152.Text = ""
            I_ID153.Text = ""
            I_ID154.Text = ""
            I_ID155.Text = ""
            I_ID156.Text = ""
            I_ID157.Text = ""
            I_ID158.Text = ""

        End If
    End Sub
    ''' <summary>
    ''' Fills the help form in the configured language and shows it. The same idioma codes pick the
    ''' language as in the import error message: "1" Spanish, "2" French, "3" English, and anything
    ''' else Spanish.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        '****ayuda****
        Select Case My.Settings.idioma
            Case "1"
                ' The title is set on the Ayuda form's tema control before the form is shown, so
                ' the dialog opens with its content already in place.
                Ayuda.tema.Text = "¿ Como Importar ARTICULOS desde un Archivo Excel ?"
                ' The steps are joined with vbCrLf pairs, which puts a blank line between each
                ' numbered step. The text explains the zero-based linking with an example: if the
                ' price without VAT is in the second Excel column, the user enters 1 in the
                ' precio_sin_iva box.
                Ayuda.explicacion.Text = "1.- Lo primero que hay que hacer es buscar el archivo haciendo click en el boton 'Explorar'. ( Hay que tener en cuenta que solo se importa desde archivos Excel con la extension .xls )" & vbCrLf & vbCrLf & " 2.- Luego hacer clic sobre el boton 'Cargar Archivo Excel' para cargar el Archivo en el DataGrid." & vbCrLf & vbCrLf & "3.- Una vez cargado, enlazar las columnas de la base de datos con las columnas del archivo Excel. ( por ejemplo si la 1º columna del excel es la descripcion a importar, introducir en la casilla a enlazar el numero 0, si por ejemplo el precio sin iva es la casilla 2, introducir en la casilla precio_sin_iva el valor 1. Teniendo en cuenta siempre que empieza por el 0 ) " & vbCrLf & vbCrLf & "4.- Revisar las opciones:" & vbCrLf & "  - 'Vaciar FAMILIAS previas' por si se desea borrar las FAMILIAS actuales y dejar solo las que se van a importar." & vbCrLf & "  -'Columnas correlativas' por si quiere que el sistema introduzca los indices a enlazar de forma correlativa ( 0, 1, 2, 3 ...)" & vbCrLf & vbCrLf & "5.- Hacer clic en 'Importar' y esperar. Si algun dato a importar da un error lo anotara en una lista de 'Errores de importacion' que aparecera automaticamente si se detecta cualquier error. El sistema seguirá importando el resto de los datos." & vbCrLf & "Si desea mas informacion de porque no pudo importar esos datos en la pantalla principal del programa vaya a ->'CONFIGURACION' -> 'NOTIFICACIONES Internas' introduzca la fecha de hoy y alli recibira informacion extendidas con el asunto 'Error importando ... "

            Case "2"
                ' French version of the same title. Each language case sets both controls, so
                ' switching languages never leaves a title from one language beside a body from
                ' another.
                Ayuda.tema.Text = "Comment importer des éléments à partir d'un fichier Excel?"
                ' The French body follows the same five steps and vbCrLf layout as the Spanish
                ' one, so the numbered structure stays aligned across languages.
                Ayuda.explicacion.Text = "1 -. La première chose à faire est de trouver le fichier en cliquant sur le bouton Parcourir (Gardez à l'esprit que seul importés depuis des fichiers Excel avec l'extension xls.)." & vbCrLf & vbCrLf & "2 -. cliquez ensuite sur le bouton 'charger le fichier Excel'pour transférer le fichier dans le DataGrid." & vbCrLf & vbCrLf & "3 -. Une fois chargé, lier les colonnes des colonnes de base de données dans le fichier Excel (Par exemple, si la 1ère colonne Excel est la description d'importer, entrez dans la boîte de lier l'. nombre 0, si par exemple le prix sans la TVA est encadré 2, entrez dans la boîte de precio_sin_iva la valeur 1 Considérant que commence toujours par 0) " & vbCrLf & vbCrLf & " 4 - Examiner les options:.. " & vbCrLf & "-'Vider les familles précédentes' si vous souhaitez supprimer les familles actuelles et ne laissant que ceux qui sont importés. " & vbCrLf & "-'corrélative des colonnes'si vous voulez que le système d'entrer dans les indices lien en corrélation (0, 1, 2, 3 ...)" & vbCrLf & vbCrLf & "5 -. Cliquez sur 'Importer »et d'attendre. Si certaines données à importer il donne une erreur de marquer sur une 'liste des erreurs d'importation' qui apparaissent automatiquement si elle détecte des erreurs. le système continuera à importer le reste des données." & vbCrLf & "Si vous voulez plus d'information, car il ne pouvait pas importer les données dans l'écran principal, allez à -> ' Paramètres' -> 'Notifications interne' la date du jour et y recevoir les informations étendues avec une erreur du sujet importation ... "

            Case "3"
                ' English title. It is assigned the same way as the other languages, and it
                ' replaces any text left over from a previous click, because Ayuda is reused.
                Ayuda.tema.Text = "How to import items from an Excel file?"
                ' The English body, like the other versions, says only .xls files are imported.
                ' The file-type check itself is not done here.
                Ayuda.explicacion.Text = "1. - The first thing to do is find the file by clicking the browse button. (Keep in mind that only imported from Excel files with the extension. Xls)" & vbCrLf & vbCrLf & "2. - Then click on the button 'Load Excel File' to upload the file to the DataGrid." & vbCrLf & vbCrLf & "3. - Once loaded, bind the columns of the database columns in the Excel file. (Eg if the 1st column of excel is the description to import, enter in the box to link the number 0, if for example the price without VAT is box 2, enter in the box precio_sin_iva the value 1. Considering that always begins with 0) " & vbCrLf & vbCrLf & " 4. - Review options: " & vbCrLf & "- Empty previous families' if you want to delete the current families and leaving only those that are imported. " & vbCrLf & "- Columns correlative 'if you want the system to enter the link indices in correlation (0, 1, 2, 3 ...) " & vbCrLf & vbCrLf & " 5. - Click on' Import 'and wait. If some data to import it gives an error to score on a list of' import errors' that appear automatically if it detects any errors. the system will continue to import the rest of the data. " & vbCrLf & "If you want more information because it could not import that data in the main screen go to -> 'Settings' ->' Notifications Internal 'insert today's date and there receive extended information with the subject' Error importing ... "

            Case Else
                ' This fallback repeats Case "1" word for word. Any edit to the Spanish help has
                ' to be copied here, or users with an unset language will see outdated help.
                Ayuda.tema.Text = "¿ Como Importar ARTICULOS desde un Archivo Excel ?"
                ' The same Spanish body as Case "1". It is shown whenever idioma holds anything
                ' other than "2" or "3".
                Ayuda.explicacion.Text = "1.- Lo primero que hay que hacer es buscar el archivo haciendo click en el boton 'Explorar'. ( Hay que tener en cuenta que solo se importa desde archivos Excel con la extension .xls )" & vbCrLf & vbCrLf & " 2.- Luego hacer clic sobre el boton 'Cargar Archivo Excel' para cargar el Archivo en el DataGrid." & vbCrLf & vbCrLf & "3.- Una vez cargado, enlazar las columnas de la base de datos con las columnas del archivo Excel. ( por ejemplo si la 1º columna del excel es la descripcion a importar, introducir en la casilla a enlazar el numero 0, si por ejemplo el precio sin iva es la casilla 2, introducir en la casilla precio_sin_iva el valor 1. Teniendo en cuenta siempre que empieza por el 0 ) " & vbCrLf & vbCrLf & "4.- Revisar las opciones:" & vbCrLf & "  - 'Vaciar FAMILIAS previas' por si se desea borrar las FAMILIAS actuales y dejar solo las que se van a importar." & vbCrLf & "  -'Columnas correlativas' por si quiere que el sistema introduzca los indices a enlazar de forma correlativa ( 0, 1, 2, 3 ...)" & vbCrLf & vbCrLf & "5.- Hacer clic en 'Importar' y esperar. Si algun dato a importar da un error lo anotara en una lista de 'Errores de importacion' que aparecera automaticamente si se detecta cualquier error. El sistema seguirá importando el resto de los datos." & vbCrLf & "Si desea mas informacion de porque no pudo importar esos datos en la pantalla principal del programa vaya a ->'CONFIGURACION' -> 'NOTIFICACIONES Internas' introduzca la fecha de hoy y alli recibira informacion extendidas con el asunto 'Error importando ... "
        End Select
        ' ShowDialog blocks this handler until the user closes the help window, so the import form
        ' cannot be used while help is open. The Ayuda instance is shared, so each click
        ' overwrites the title and body set by the previous click.
        Ayuda.ShowDialog()
        '****fin_ayuda***

    End Sub
End Class
