' Drives the supplier, cost and pricing part of the article-creation form, along with image
' selection, duplicate checks and tag or serial entry. Prices are chained through Validated
' handlers. psp and pcp convert into each other through the iva rate, psp plus the Beneficio
' percentage gives ps1, and ps1 plus the iva rate gives pc1, so editing a field rewrites the
' fields that follow from it. The supplier code box and the supplier combo keep each other in
' step, with "000000" standing for no supplier and a per-language placeholder shown in the combo.
' The modal forms PROVEEDORES and ivas are opened with a preset answer that is read back once they
' close, and text shown to the user follows My.Settings.idioma, where unknown values fall back to
' Spanish.
Partial Public Class alta_articulo
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Recomputes pc1 from ps1 when ps1 is validated. An empty ps1 first becomes "0" so CDbl has a
    ''' number to convert, and then the iva percentage is added. With ps1 = 15 and iva = 21, pc1 =
    ''' 15 + 15 / 100 * 21 = 18.15, rounded to two decimals and passed through
    ''' Form1.poner_ceros_importes before it is shown.
    ''' </summary>
    Private Sub ps1_Validated2(sender As Object, e As EventArgs) Handles ps1.Validated
        If ps1.Text = "" Then ps1.Text = "0"

        pc1.Text = Math.Round(CDbl(ps1.Text) + CDbl(ps1.Text) / 100 * CDbl(iva.Text), 2)
        pc1.Text = Form1.poner_ceros_importes(pc1.Text)
    End Sub

    ''' <summary>
    ''' Marks pc1 in light coral while it is empty or holds zero in either form the price handlers
    ''' write ("0" or "0,00"). Any other text turns it white again, including other spellings of
    ''' zero such as "0,0". It runs on assignments from the price handlers as well as on typing.
    ''' </summary>
    Private Sub pc1_TextChanged_1(sender As Object, e As EventArgs) Handles pc1.TextChanged
        If pc1.Text = "0,00" Or
            pc1.Text = "0" Or
            pc1.Text = "" Then
            pc1.BackColor = Color.LightCoral
        Else
            pc1.BackColor = Color.White
        End If
    End Sub
    Private Sub ps1_TextChanged_1(sender As Object, e As EventArgs) Handles ps1.TextChanged

    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs)


    End Sub

    Private Sub nfam_Click(sender As Object, e As EventArgs) Handles nfam.Click

    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs) Handles PictureBox1.Click

    End Sub

    Private Sub Label72_Click(sender As Object, e As EventArgs) Handles Label72.Click

    End Sub

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click

    End Sub

    Private Sub imagenred_Click(sender As Object, e As EventArgs) Handles imagenred.Click

    End Sub

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub

    ''' <summary>
    ''' Lets the user pick an image and shows it at 250 by 250. It then builds a reduced copy with
    ''' Form1.resizeImage_Calidad, saves that copy beside the original and shows it in PictureBox1.
    ''' The file filter wording follows My.Settings.idioma: Spanish for "1" and unknown values,
    ''' French for "2" and English for "3".
    ''' </summary>
    Private Sub Button16_Click_1(sender As Object, e As EventArgs) Handles Button16.Click
        Select Case My.Settings.idioma
            Case Is = "1"
                OpenFileDialog1.Filter = "Archivos Jpg|*.jpg|Archivos Bmp|*.bmp|Archivos Gif|*.gif|Archivos de íconos|*.ico"
            Case Is = "2"
                OpenFileDialog1.Filter = "Fichiers Jpg|*.jpg|Fichiers Bmp|*.bmp|Fichiers Gif|*.gif|Fichiers d'icônes|*.ico"
            Case Is = "3"
                OpenFileDialog1.Filter = "Jpg Files|*.jpg|Bmp Files|*.bmp|Gif Files|*.gif|Icon Files|*.ico"
            Case Else
                OpenFileDialog1.Filter = "Archivos Jpg|*.jpg|Archivos Bmp|*.bmp|Archivos Gif|*.gif|Archivos de íconos|*.ico"
        End Select

        ' The dialog result is not checked. On cancel, FileName keeps its previous value, and if
        ' that value is empty, Load throws and the Catch branch reports the failure.
        OpenFileDialog1.ShowDialog()
        Try
            imagen_Calidad.Load(OpenFileDialog1.FileName)
            imagen_Calidad.Width = 250
            imagen_Calidad.Height = 250
            imagen_calidad_red.Image = Form1.resizeImage_Calidad(OpenFileDialog1.FileName)
            rut_img_calidad.Text = OpenFileDialog1.FileName

            ' The reduced copy's name inserts "mini_Calidad" before the last four characters,
            ' which hold the dot and extension for the three-letter types the filter offers. For
            ' "C:\img\a.jpg" (12 characters), Mid(…, 1, 8) gives "C:\img\a" and Mid(…, 9, 12)
            ' gives ".jpg", so the result is "C:\img\amini_Calidad.jpg".
            Dim n_l As Integer
            n_l = Len(rut_img_calidad.Text)
            img_cal_nom2.Text = Mid(rut_img_calidad.Text, 1, n_l - 4) + "mini_Calidad" + Mid(rut_img_calidad.Text, n_l - 3, n_l)
            ' The save has to come first, because PictureBox1 reads the reduced image back from
            ' the file just written. A failure while saving also ends in the Catch branch.
            imagen_calidad_red.Image.Save(img_cal_nom2.Text)
            PictureBox1.Load(img_cal_nom2.Text)

        Catch ex As Exception
            Form1.gestion_de_error(ex.ToString)
            Select Case My.Settings.idioma
                Case Is = "1"
                    Form1.Msg_temp(5, "No se cargo la imagen", "", 2)
                Case Is = "2"
                    Form1.Msg_temp(5, "Pas de charge image", "", 2)
                Case Is = "3"
                    Form1.Msg_temp(5, "No image charge", "", 2)
                Case Else
                    Form1.Msg_temp(5, "No se cargo la imagen", "", 2)
            End Select

        End Try
        ' Set again outside the Try, so rut_img_calidad holds the dialog's file name even when
        ' loading or saving failed before the earlier assignment.
        rut_img_calidad.Text = OpenFileDialog1.FileName
    End Sub

    ''' <summary>
    ''' Overwrites each typed character so the supplier combo cannot be typed into. Its text changes
    ''' only by picking from the list or by code such as cod_prove_TextChanged.
    ''' </summary>
    Private Sub ComboBox12_KeyPress(sender As Object, e As KeyPressEventArgs) Handles prove.KeyPress
        e.KeyChar = ""
    End Sub

    ''' <summary>
    ''' A real supplier is looked up by name through Form1.busqu_art_provee_nombre; the placeholder
    ''' for the current language is excluded from this. Choosing the placeholder sets cod_prove to
    ''' "000000", which cod_prove_TextChanged treats as no supplier. These placeholder strings must
    ''' match the ones cod_prove_TextChanged writes, or the placeholder would be searched for as a
    ''' supplier name.
    ''' </summary>
    Private Sub ComboBox12_SelectedIndexChanged(sender As Object, e As EventArgs) Handles prove.SelectedIndexChanged
        Try
            Select Case My.Settings.idioma
                Case Is = "1"
                    If prove.Text <> "Seleccione Proveedor" Then
                        Form1.busqu_art_provee_nombre(prove.Text)
                    Else
                        cod_prove.Text = "000000"
                    End If
                Case Is = "2"
                    If prove.Text <> "Sélectionnez Fournisseur" Then
                        Form1.busqu_art_provee_nombre(prove.Text)
                    Else
                        cod_prove.Text = "000000"
                    End If
                Case Is = "3"
                    If prove.Text <> "Select Provider" Then
                        Form1.busqu_art_provee_nombre(prove.Text)
                    Else
                        cod_prove.Text = "000000"
                    End If
                Case Else
                    If prove.Text <> "Seleccione Proveedor" Then
                        Form1.busqu_art_provee_nombre(prove.Text)
                    Else
                        cod_prove.Text = "000000"
                    End If
            End Select


        Catch ex As Exception
            ' Failures are logged through Form1.gestion_de_error and reported with a Spanish
            ' message whatever the language setting.
            Form1.gestion_de_error(ex.ToString)
            Form1.Msg_temp(5, "No se pudo buscar el Proveedor", "", 2)
        End Try


    End Sub


    ''' <summary>
    ''' Keys are passed through SoloNumeros. A result of 0 marks the key as rejected, and Handled
    ''' stops it from reaching the box.
    ''' </summary>
    Private Sub cod_prove_KeyPress(sender As Object, e As KeyPressEventArgs) Handles cod_prove.KeyPress
        Dim KeyAscii2 As Int16 = CShort(Asc(e.KeyChar))
        KeyAscii2 = SoloNumeros(KeyAscii2)

        If KeyAscii2 = 0 Then
            e.Handled = True
        End If
    End Sub

    ''' <summary>
    ''' A lookup runs only when the code has exactly six characters and is not the no-supplier value
    ''' "000000". Shorter, longer or all-zero text resets the supplier combo to its placeholder
    ''' instead.
    ''' </summary>
    Private Sub cod_prove_TextChanged(sender As Object, e As EventArgs) Handles cod_prove.TextChanged
        If Len(cod_prove.Text) = 6 And cod_prove.Text <> "000000" Then
            Dim cod As String

            cod = cod_prove.Text

            ' Leading zeros are dropped one at a time, at most five, before the lookup. "000123"
            ' becomes "00123", then "0123", then "123", which is passed to
            ' Form1.busqu_provee_alta_art. "120000" has no leading zero and is passed whole.
            ' Mid(cod, 1, 1) = 0 compares a character with a number, so the character is converted
            ' numerically.
            If Mid(cod, 1, 1) = 0 Then
                cod = Mid(cod, 2, 5)

                If Mid(cod, 1, 1) = 0 Then
                    cod = Mid(cod, 2, 4)

                    If Mid(cod, 1, 1) = 0 Then
                        cod = Mid(cod, 2, 3)

                        If Mid(cod, 1, 1) = 0 Then
                            cod = Mid(cod, 2, 2)

                            If Mid(cod, 1, 1) = 0 Then
                                cod = Mid(cod, 2, 1)

                                If Mid(cod, 1, 1) = 0 Then
                                    Form1.Msg_temp(5, "Introduzca un codigo de Proveedor valido", "", 2)
                                    Exit Sub
                                End If
                            End If
                        End If
                    End If
                End If
            Else

            End If
            Form1.busqu_provee_alta_art(cod)
        Else
            ' Language "1" is covered by Case Else here, so it gets the same Spanish placeholder
            ' as unknown settings. These strings must match the ones
            ' ComboBox12_SelectedIndexChanged compares against.
            Select Case My.Settings.idioma
                Case Is = "2"
                    prove.Text = "Sélectionnez Fournisseur"
                Case Is = "3"
                    prove.Text = "Select Provider"
                Case Else
                    prove.Text = "Seleccione Proveedor"
            End Select


        End If
    End Sub

    ''' <summary>
    ''' Opens the supplier picker. It stores this form in PROVEEDORES.reclamado_por and fills the
    ''' list before showing it. respuesta is preset to "000000", so the value read after the dialog
    ''' closes is the no-supplier code unless the picker changes it. Writing the answer into
    ''' cod_prove fires cod_prove_TextChanged, which does the actual lookup.
    ''' </summary>
    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        PROVEEDORES.reclamado_por = Me
        Form1.llenar_Proveedores()
        PROVEEDORES.respuesta = "000000"
        PROVEEDORES.ShowDialog()
        cod_prove.Text = PROVEEDORES.respuesta
    End Sub

    ''' <summary>
    ''' A non-empty reference is checked for duplicates through Form1.ex_referencia. A positive
    ''' count only shows a warning and leaves the text in place. A new reference is copied into
    ''' ref_prove only when that box is still empty, so a supplier reference already entered is
    ''' kept.
    ''' </summary>
    Private Sub referencia_Validated(sender As Object, e As EventArgs) Handles referencia.Validated
        If referencia.Text <> "" Then
            If Form1.ex_referencia(referencia.Text) > 0 Then
                Form1.Msg_temp(5, "Ya existe un Articulo con esa Referencia", "", 2)

            Else
                If ref_prove.Text = "" Then
                    ref_prove.Text = referencia.Text
                End If
            End If
        Else

        End If
    End Sub

    ''' <summary>
    ''' A positive count from Form1.ex_codigo_barras means the barcode is already in use. The user
    ''' is warned, but the value stays and nothing is blocked.
    ''' </summary>
    Private Sub codigo_de_barras_Validated(sender As Object, e As EventArgs) Handles codigo_de_barras.Validated
        If codigo_de_barras.Text <> "" Then
            If Form1.ex_codigo_barras(codigo_de_barras.Text) > 0 Then
                Form1.Msg_temp(5, "Ya existe un Articulo con ese Codigo de Barras", "", 2)

            Else

            End If

        Else

        End If
    End Sub

    ''' <summary>
    ''' Uses the same SoloNumeros filter as cod_prove, so keys for which it returns 0 are swallowed.
    ''' </summary>
    Private Sub pcp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles pcp.KeyPress
        Dim KeyAscii As Int16 = CShort(Asc(e.KeyChar))
        KeyAscii = SoloNumeros(KeyAscii)

        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub pcp_TextChanged(sender As Object, e As EventArgs) Handles pcp.TextChanged


    End Sub

    ''' <summary>
    ''' Keys are filtered exactly as in pcp_KeyPress.
    ''' </summary>
    Private Sub psp_KeyPress(sender As Object, e As KeyPressEventArgs) Handles psp.KeyPress
        Dim KeyAscii As Int16 = CShort(Asc(e.KeyChar))
        KeyAscii = SoloNumeros(KeyAscii)

        If KeyAscii = 0 Then
            e.Handled = True
        End If
    End Sub

    Private Sub psp_TextChanged(sender As Object, e As EventArgs) Handles psp.TextChanged

    End Sub

    Private Sub referencia_TextChanged(sender As Object, e As EventArgs) Handles referencia.TextChanged

    End Sub

    ''' <summary>
    ''' Rebuilds the prices that follow from psp. pcp is psp plus the iva percentage. Only when
    ''' Beneficio is above zero, ps1 becomes psp plus Beneficio percent and pc1 becomes ps1 plus
    ''' iva. With psp = 10, iva = 21 and Beneficio = 50, this gives pcp = 12.1, ps1 = 15 and pc1 =
    ''' 18.15. With Beneficio at 0, ps1 and pc1 keep whatever they held.
    ''' </summary>
    Private Sub psp_Validated(sender As Object, e As EventArgs) Handles psp.Validated
        ' An empty psp becomes "0,00" so CDbl has a value to convert; the comma matches the zero
        ' form that pc1_TextChanged checks for.
        If psp.Text = "" Then psp.Text = "0,00"

        pcp.Text = Math.Round(CDbl(psp.Text) + CDbl(psp.Text) / 100 * CDbl(iva.Text), 2)
        pcp.Text = Form1.poner_ceros_importes(pcp.Text)

        If psp.Text = "" Then psp.Text = "0,00"

        If Beneficio.Text = "" Then Beneficio.Text = "0,00"
        If CDbl(Beneficio.Text) > 0 Then
            ps1.Text = Math.Round(CDbl(psp.Text) + CDbl(psp.Text) / 100 * CDbl(Beneficio.Text), 2)
            ps1.Text = Form1.poner_ceros_importes(ps1.Text)
            ' Guards against Form1.poner_ceros_importes returning empty text, which would make the
            ' CDbl below fail.
            If ps1.Text = "" Then ps1.Text = "0"

            pc1.Text = Math.Round(CDbl(ps1.Text) + CDbl(ps1.Text) / 100 * CDbl(iva.Text), 2)
            pc1.Text = Form1.poner_ceros_importes(pc1.Text)
        End If

    End Sub

    ''' <summary>
    ''' Works backwards from pcp: psp is pcp divided by 1 + iva/100. ps1 and pc1 then follow as in
    ''' psp_Validated, again only when Beneficio is above zero.
    ''' </summary>
    Private Sub pcp_Validated(sender As Object, e As EventArgs) Handles pcp.Validated
        If pcp.Text = "" Then pcp.Text = "0,00"

        ' valor keeps the factor as text: the rate is padded to two digits and put after "1,". Rate
        ' 21 gives "1,21" and rate 4 gives "1,04". The divisor below is 1 + rate/100, computed
        ' numerically so it does not depend on the decimal separator.
        If Len(iva.Text) = 1 Then
            valor2 = "0" + iva.Text
        Else
            valor2 = iva.Text
        End If

        valor = "1," + valor2

        ' With pcp = 12,10 and iva = 21, psp = 12.10 / 1.21 = 10. Because both directions round to
        ' two decimals, a round trip can move by a cent. pcp = 10 gives psp = 8.26, and 8.26 plus
        ' 21 % is 9.99.
        psp.Text = Math.Round(CDbl(pcp.Text) / (1 + CDbl(valor2) / 100), 2)
        psp.Text = Form1.poner_ceros_importes(psp.Text)

        If psp.Text = "" Then psp.Text = "0,00"

        If Beneficio.Text = "" Then Beneficio.Text = "0,00"
        ' Same rule as in psp_Validated: a zero or negative Beneficio leaves ps1 and pc1
        ' untouched.
        If CDbl(Beneficio.Text) > 0 Then
            ps1.Text = Math.Round(CDbl(psp.Text) + CDbl(psp.Text) / 100 * CDbl(Beneficio.Text), 2)
            ps1.Text = Form1.poner_ceros_importes(ps1.Text)

            If ps1.Text = "" Then ps1.Text = "0"
            pc1.Text = Math.Round(CDbl(ps1.Text) + CDbl(ps1.Text) / 100 * CDbl(iva.Text), 2)
            pc1.Text = Form1.poner_ceros_importes(pc1.Text)
        End If

    End Sub

    Private Sub TextBox5_TextChanged_1(sender As Object, e As EventArgs) Handles Beneficio.TextChanged

    End Sub

    ''' <summary>
    ''' Unlike psp_Validated, this recomputes ps1 and pc1 for any Beneficio value, so a Beneficio of
    ''' 0 makes ps1 equal to psp. Empty psp and Beneficio are set to "0,00" first.
    ''' </summary>
    Private Sub TextBox5_Validated1(sender As Object, e As EventArgs) Handles Beneficio.Validated
        If psp.Text = "" Then psp.Text = "0,00"
        If Beneficio.Text = "" Then Beneficio.Text = "0,00"

        ' With psp = 8 and Beneficio = 25, ps1 = 8 + 8 / 100 * 25 = 10, and with iva = 10 the next
        ' step gives pc1 = 11.
        ps1.Text = Math.Round(CDbl(psp.Text) + CDbl(psp.Text) / 100 * CDbl(Beneficio.Text), 2)
        ps1.Text = Form1.poner_ceros_importes(ps1.Text)

        If ps1.Text = "" Then ps1.Text = "0"
        pc1.Text = Math.Round(CDbl(ps1.Text) + CDbl(ps1.Text) / 100 * CDbl(iva.Text), 2)
        pc1.Text = Form1.poner_ceros_importes(pc1.Text)

    End Sub

    Private Sub CheckBox5_CheckedChanged(sender As Object, e As EventArgs) Handles CheckImpr_cocina.CheckedChanged

    End Sub

    Private Sub cant_ingre_2_TextChanged(sender As Object, e As EventArgs) Handles cant_ingre_2.TextChanged

    End Sub

    ''' <summary>
    ''' Opens the tax picker after storing this form in ivas.reclamado_por and filling its list.
    ''' respuesta is preset to "0" and the answer is used as a list index into iva, so "0" selects
    ''' the first entry. The rate shown in iva is what the price handlers read through iva.Text.
    ''' </summary>
    Private Sub Button18_Click(sender As Object, e As EventArgs) Handles Button18.Click
        ivas.reclamado_por = Me
        Form1.llenar_ivas_ivas()
        ivas.respuesta = "0"
        ivas.ShowDialog()

        iva.SelectedIndex = ivas.respuesta

    End Sub

    ''' <summary>
    ''' Fills the help window's title and explanation in the language set by My.Settings.idioma,
    ''' using Spanish for "1" and for any unknown value, then shows the window modally.
    ''' </summary>
    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        Select Case My.Settings.idioma
            Case Is = "1" 'Español
                Ayuda.tema.Text = "¿ Como dar de Alta ARTICULOS ?"
                Ayuda.explicacion.Text = "La ventana de 'Alta de ARTICULOS' tiene muchas opciones, pero no es necesario usar todas. Lo imprescindible es usar la 'Descripcion' y el precio de venta de la 'Tarifa 1', aunque tambien es recomendable asignar el Articulo a una Familia y fijar una posición en la zona de venta ( primero selecciona familia en el desplegable y luego haz clic en el boton 'Seleccionar' que esta justo a su derecha).

Los campos habituales en esta ventana son: 

Codigo Interno: Es el ID del Articulo en la tabla de ARTICULOS de la base de datos. Campo no modificable ya que es automatico.

Referencia: No es obligatorio su uso. Se puede utilizar para introducir una refencia del Articulo heredada, por ejemplo, de un anterior programa de gestion / venta.

 Proveedor: Este campo solo se utiliza en la version D-TPV profesional. Indica el proveedor del articulo para realizar  pedidos.

Descripcion: Descripcion del articulo que se muestra en los botones de venta y siempre que se haga referencia a la mismo.

Codigo de Barras: En este campo introducir el codigo de barras del articulo, simplemente selecionar el area y leer el codigo. si no dispone de codigo de barras y desea crear codigos de barras de forma automatica basados en el ID del articulo, debe activar la opcion en ‘CONFIGURACION’ -> ‘Opciones’ -> Pestaña ‘Automatizaciones’ seleccionar ‘Autogenerar Codigo de Barras’.

Seleccionar Imagen: Opcionalmente tambien se puede introducir una imagen al boton del articulo. Haciendo clic en ‘Seleccionar Imagen’ aparecera un explorador que le permitirá buscar la imagen, D-TPV se encargará de reducirla al  tamaño del boton.

Tipo de IVA: puede seleccionar el tipo de IVA para el articulo.

Familia: Seleccione con el desplegable a la familia a la que pertenece el Articulo. Al hacer clic sobre el boton de la familia en  la zona de venta mostrará los ARTICULOS de la misma. Pagina / Posicion: La zona de venta tiene treinta y nueve botones ( posiciones ) por pagina. Mediante el boton ‘Seleccionar Posicion’ puedes elegir con un clic donde quieres que se muestre el Articulo dentro de la Familia. El articulo puede estar hasta en 10 FAMILIAS a la vez"

            Case Is = "2" 'Frances
                Ayuda.tema.Text = "Comment fabriquer de nouveaux produits?"
                Ayuda.explicacion.Text = "La fenêtre dispose de nombreuses options, mais il n'est pas nécessaire d'utiliser chacun d'eux. L'essentiel est d'utiliser la' Description 'et le prix de vente de la «Taux 1», mais il est également recommandé affecter le produit d'une famille et d'établir une position dans la vente (première famille sélectionnée dans la liste déroulante et cliquez ensuite sur le bouton «Sélectionner» sur votre droite). 

Les domaines typiques de cette fenêtre sont:

Code interne:. L'ID de l'élément dans la table des éléments de la base de Campo immuable parce qu'elle est automatique.

Référence:.. Il n'est pas obligatoire d'utiliser peut être utilisé pour saisir un refencia de l'article hérité, par exemple, à partir d'une gestion / vente programme précédent

Provider: Ce champ est utilisé uniquement dans la version D-TPV professionnel Indique élément du fournisseur à l'ordre.».

Description: Description de l'élément est représenté sur les boutons de vente et où il est fait référence à la même chose.

Code-barres:. Dans ce domaine, saisissez le code à barres de l'article, il suffit de sélectionner la zone et lire le code à moins qu'il n'ait code à barres et que vous voulez créer des codes à barres en fonction formulaire ID automatique article, vous devez activer l'option dans «Paramètres» -> «Options» -> onglet 'Automatisation' select 'Auto Generate Barcode 

Select Image:. Option, vous pouvez également insérer une image pour le bouton de l'élément cliquant sur 'Select Image' apparaît un navigateur qui vous permet de rechercher l'image, D-POS est responsable de la réduction de la taille du bouton. 

type de fiscalité: Vous pouvez sélectionner le taux de TVA pour l'élément.

Famille: Sélectionnez dans la liste déroulante de la famille qui possède l'élément Lorsque vous cliquez sur le bouton de la famille dans le domaine des ventes affiche les éléments de ce PAGE / Position:.. Région vente a trente-neuf boutons (positions) par page. moyen de la touche 'Select Position' en un seul clic, vous pouvez choisir l'endroit où vous souhaitez afficher l'article dans la famille. L'article peut être jusqu'à 10 familles à la fois"

            Case Is = "3" 'Ingles
                Ayuda.tema.Text = "How to make new products?"
                Ayuda.explicacion.Text = "The window 'New of Items' has many options, but it is not necessary to use all of them. The essential thing is to use the 'Description' and the selling price of the 'Rate 1', although it is also recommended assign the item to a family and establish a position in the sale (first family selected in the dropdown and then click on the button 'Select' out near on your right). 

Typical fields in this window are:

Internal Code: The ID of the item in the Items table of the database. Campo unchangeable because it is automatic.

Reference: It is not mandatory to use. Can be used to enter a refencia of Article inherited, for example, from a previous program management / sale.

Provider: This field is only used in the D-TPV professional version. Indicates provider item to order.

Description: Description of the item is shown in the sale buttons and whenever reference is made to the same.

Barcode: In this field enter the bar code of the article, simply selecting the area and read the code. Unless it has barcode and want to create bar codes based automatic form ID article, you must enable the option in 'Settings' -> 'Options' -> tab 'Automation' select 'Auto Generate Barcode'. 

Select Image: Optionally you can also insert an image to the button of the item. Clicking 'Select Image' appear a browser that allows you to search the image, D-POS is responsible for reducing the size of the button. 

Type of Tax: You can select the VAT rate for the item.

Family: Select the dropdown to the family that owns the item. When you click on the button of the family in the sales area displays the items from it. Page / Position: area sale has thirty-nine buttons (positions) per page. means of the button 'Select Position' with one click you can choose where you want to display the item in the Family. The article can be up to 10 families at a time "


            Case Else
                Ayuda.tema.Text = "¿ Como dar de Alta ARTICULOS ?"
                Ayuda.explicacion.Text = "La ventana de 'Alta de ARTICULOS' tiene muchas opciones, pero no es necesario usar todas. Lo imprescindible es usar la 'Descripcion' y el precio de venta de la 'Tarifa 1', aunque tambien es recomendable asignar el Articulo a una Familia y fijar una posición en la zona de venta ( primero selecciona familia en el desplegable y luego haz clic en el boton 'Seleccionar' que esta jsuto a su derecha).

Los campos habituales en esta ventana son: 

Codigo Interno: Es el ID del Articulo en la tabla de ARTICULOS de la base de datos. Campo no modificable ya que es automatico.

Referencia: No es obligatorio su uso. Se puede utilizar para introducir una refencia del Articulo heredada, por ejemplo, de un anterior programa de gestion / venta.

 Proveedor: Este campo solo se utiliza en la version D-TPV profesional. Indica el proveedor del articulo para realizar  pedidos.

Descripcion: Descripcion del articulo que se muestra en los botones de venta y siempre que se haga referencia a la mismo.

Codigo de Barras: En este campo introducir el codigo de barras del articulo, simplemente selecionar el area y leer el codigo. si no dispone de codigo de barras y desea crear codigos de barras de forma automatica basados en el ID del articulo, debe activar la opcion en ‘CONFIGURACION’ -> ‘Opciones’ -> Pestaña ‘Automatizaciones’ seleccionar ‘Autogenerar Codigo de Barras’.

Seleccionar Imagen: Opcionalmente tambien se puede introducir una imagen al boton del articulo. Haciendo clic en ‘Seleccionar Imagen’ aparecera un explorador que le permitirá buscar la imagen, D-TPV se encargará de reducirla al  tamaño del boton.

Tipo de IVA: puede seleccionar el tipo de IVA para el articulo.

Familia: Seleccione con el desplegable a la familia a la que pertenece el Articulo. Al hacer clic sobre el boton de la familia en  la zona de venta mostrará los ARTICULOS de la misma. Pagina / Posicion: La zona de venta tiene treinta y nueve botones ( posiciones ) por pagina. Mediante el boton ‘Seleccionar Posicion’ puedes elegir con un clic donde quieres que se muestre el Articulo dentro de la Familia. El articulo puede estar hasta en 10 FAMILIAS a la vez"
        End Select


        Ayuda.ShowDialog()


    End Sub

    ''' <summary>
    ''' Registers the tag or serial typed in tag_n for the article in cod. A positive
    ''' Form1.ex_tag_nun count means it already exists, and only a warning is shown. Otherwise
    ''' Form1.nuevo_tag_numero stores it with "0" as its third argument. An empty tag_n does
    ''' nothing.
    ''' </summary>
    Private Sub Button23_Click(sender As Object, e As EventArgs) Handles Button23.Click
        If tag_n.Text <> "" Then
            If Form1.ex_tag_nun(tag_n.Text) > 0 Then
                Form1.Msg_temp(5, "Ese TAG / Numero de Serie ya esta introducido en la base de datos.", "", 2)
            Else
                Form1.nuevo_tag_numero(cod.Text, tag_n.Text, "0")
                ' When CheckBox6 is ticked, the grid is refreshed right away, passing "0" if
                ' RadioButton3 is checked and "1" otherwise, the same choice Button20_Click makes.
                If CheckBox6.Checked = True Then
                    Dim buscar_como As String
                    If RadioButton3.Checked = True Then
                        buscar_como = "0"
                    Else
                        buscar_como = "1"
                    End If

                    Form1.showgridbus_alta_tag(buscar_como)
                Else

                End If
            End If
        Else

        End If
        ' Cleared on every path, including after a duplicate warning or an empty entry, so the
        ' next entry starts from an empty box.
        tag_n.Text = ""
    End Sub

    ''' <summary>
    ''' Refreshes the tag grid on demand, with the "0" or "1" mode taken from RadioButton3 as in
    ''' Button23_Click.
    ''' </summary>
    Private Sub Button20_Click(sender As Object, e As EventArgs) Handles Button20.Click
        Dim buscar_como As String
        If RadioButton3.Checked = True Then
            buscar_como = "0"
        Else
            buscar_como = "1"
        End If

        Form1.showgridbus_alta_tag(buscar_como)
    End Sub

End Class
