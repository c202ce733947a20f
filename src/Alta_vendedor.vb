''' <summary>
''' Registers a new vendor: it collects user name, passwords, card number, contact and address
''' fields, permission boxes and an optional photo, and hands them to Form1.Guardar_camarero. The
''' photo button loads the picked image, writes a resized "mini" copy beside it through
''' Form1.resizeImage and shows that copy. The save button stops on an empty user, confirms a blank
''' password or requires matching ones, strips the card number, saves, and then resets every field,
''' refills the code from Form1.ultcam, calls Form1.llenarvendedores and hides the form.
''' OpenFileDialog1.FileName is shared state: Load empties it, the photo button sets it, and the
''' save reads it to pick the image name. Every message, filter and help text is chosen by
''' My.Settings.idioma, with "1" Spanish, "2" French, "3" English and any other value falling back
''' to Spanish.
''' </summary>
Public Class alta_vendedor
    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' The file filter follows the interface language; an unknown idioma value gets the same
        ' Spanish filter as "1".
        Select Case My.Settings.idioma
            Case "1"
                OpenFileDialog1.Filter = "Archivos Jpg|*.jpg|Archivos Bmp|*.bmp|Archivos Gif|*.gif|Archivos de íconos|*.ico"
            Case "2"
                OpenFileDialog1.Filter = "fichiers JPG | JPG | * | *. Bmp Bmp. | Fichiers GIF | * | Gif. Icône des fichiers | *. Ico"
            Case "3"
                OpenFileDialog1.Filter = "Jpg Files|*.jpg|Bmp Files|*.bmp|Gif Files|*.gif|Icon Files|*.ico"
            Case Else
                OpenFileDialog1.Filter = "Archivos Jpg|*.jpg|Archivos Bmp|*.bmp|Archivos Gif|*.gif|Archivos de íconos|*.ico"
        End Select

        ' On Cancel nothing is loaded and the earlier photo, if any, stays as it was.
        If OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Exit Sub

        ' Holds the length of the chosen path for the mini-file name built below.
        Dim s As Integer
        Try

            ' The full image is loaded first and then the box is forced to 45 by 45; it is
            ' replaced by the mini copy a few lines down if everything succeeds.
            PictureBox1.Load(OpenFileDialog1.FileName)
            PictureBox1.Width = 45
            PictureBox1.Height = 45

            ' Form1.resizeImage is given the file path, not the loaded picture, and its result is
            ' kept in imagenred so it can be written to disk next.
            imagenred.Image = Form1.resizeImage(OpenFileDialog1.FileName)

            Label1.Text = OpenFileDialog1.FileName
            ' The length is taken from the label, which at this point holds the same text as
            ' OpenFileDialog1.FileName.
            s = Len(Label1.Text)
            ' Inserts "mini" before the last four characters, which assumes a dot and a
            ' three-letter extension. For "C:\fotos\ana.jpg", s is 16, Mid(1, 12) gives
            ' "C:\fotos\ana", Mid(13, 16) gives ".jpg", and nom2 becomes "C:\fotos\anamini.jpg".
            nom2.Text = Mid(Label1.Text, 1, s - 4) & "mini" & Mid(Label1.Text, s - 3, s)
            ' The mini copy is written next to the original file, under the name now held in nom2.
            imagenred.Image.Save(nom2.Text)
            ' Reloading from the saved path means the preview shows the file that was written, not
            ' the in-memory image.
            PictureBox1.Load(nom2.Text)

        Catch ex As Exception
            ' The full exception text goes to Form1's error handler before the user sees a short
            ' "image not loaded" message in the current language.
            Form1.gestion_de_error(ex.ToString())
            Select Case My.Settings.idioma
                Case "1"
                    Form1.Msg_temp(5, "No se cargo la imagen", "", 2)
                Case "2"
                    Form1.Msg_temp(5, "Pas de charge image", "", 2)
                Case "3"
                    Form1.Msg_temp(5, "No image charge", "", 2)
                Case Else
                    Form1.Msg_temp(5, "No se cargo la imagen", "", 2)
            End Select
        End Try

        ' Runs whether or not the try block failed, so after an error Label1 still shows the
        ' picked path while nom2 keeps its old value.
        Label1.Text = OpenFileDialog1.FileName
    End Sub

    ''' <summary>
    ''' Validation and saving run in this order: user name, photo choice, password check, card
    ''' clean-up, save, form reset, list refresh, hide. Any exit before the save leaves every field
    ''' as typed.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim img As String

        ' The user name is the only field whose emptiness stops the save here; other coral-marked
        ' fields do not.
        If usuario.Text = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    Form1.Msg_temp(5, "Por favor introduzca el nombre de usuario", "", 2)
                Case "2"
                    Form1.Msg_temp(5, "S'il vous plaît entrer votre nom d'utilisateur", "", 2)
                Case "3"
                    Form1.Msg_temp(5, "Please enter your user name", "", 2)
                Case Else
                    Form1.Msg_temp(5, "Por favor introduzca el nombre de usuario", "", 2)
            End Select
        Else

            'comprobamos passwords

            If OpenFileDialog1.FileName = "" Then
                ' With no photo picked, the image name sent to the save falls back to the bare
                ' file name "logomini.jpg", while Label1 shows a full path on drive C.
                Label1.Text = "c:\logomini.jpg"
                img = "logomini.jpg"
            Else
                ' img carries the path of the file the user picked, not the mini copy whose path
                ' sits in nom2.
                img = OpenFileDialog1.FileName
            End If

            ' A blank first password asks for confirmation; a filled one must equal pw2 instead.
            If pw1.Text = "" Then

                Dim r2 As String
                Select Case My.Settings.idioma
                    Case "1"
                        ' The style adds DefaultButton2 (256), Question (32), OkCancel (1) and
                        ' AbortRetryIgnore (2). The button bits 1 + 2 make 3, which is
                        ' YesNoCancel, so the box offers Yes, No and Cancel with No as the
                        ' default.
                        r2 = MsgBox("¿Seguro que desea dejar en blanco el password de ese usuario ?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question + MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore, "Confirmacion")
                    Case "2"
                        r2 = MsgBox("Etes-vous sûr de vouloir laisser vide le mot de passe pour cet utilisateur?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question + MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore, "Confirmation")
                    Case "3"
                        r2 = MsgBox("Are you sure you want to leave blank the password for that user?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question + MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore, "Confirmation")
                    Case Else
                        r2 = MsgBox("¿Seguro que desea dejar en blanco el password de ese usuario ?", MsgBoxStyle.DefaultButton2 + MsgBoxStyle.Question + MsgBoxStyle.OkCancel + MsgBoxStyle.AbortRetryIgnore, "Confirmacion")
                End Select


                ' Yes returns 6 and is the only answer that saves; No (7) and Cancel (2) leave
                ' through Exit Sub with nothing saved or cleared.
                If r2 = 6 Then
                    ' Both save branches remove every "_" and "%" from the card number before
                    ' saving.
                    ntarjeta.Text = Replace(ntarjeta.Text, "_", "")
                    ntarjeta.Text = Replace(ntarjeta.Text, "%", "")
                    ' ncod is read before it is cleared. Val gives 7 for "7" and 0 for an empty or
                    ' non-numeric text.
                    Form1.Guardar_camarero(Val(ncod.Text), img)
                    ' Clearing comes after Guardar_camarero returns, so the form still holds the
                    ' entered values while that call runs.
                    ncod.Text = ""
                    nombrealta.Text = ""
                    apellidosalta.Text = ""
                    emailalta.Text = ""
                    telefonoalta.Text = ""
                    Label1.Text = "---"
                    nom2.Text = "---"
                    ' direcc, pobla and cod are cleared in both branches.
                    direcc.Text = ""
                    pobla.Text = ""
                    cod.Text = ""
                    pw1.Text = ""
                    ntarjeta.Text = ""
                    pw2.Text = ""
                    usuario.Text = ""
                    ' The four dtpva boxes start unticked for the next vendor.
                    CheckBox_dtpva_m_mesas.Checked = False
                    CheckBox_dtpva_m_varios.Checked = False
                    CheckBox_dtpva_m_recargar.Checked = False
                    CheckBox_dtpva_m_mod_lin.Checked = False
                    ' Activo, Encargado and Gestion go back to how the form starts, so the next
                    ' vendor gets none of the previous choices.
                    CheckBox1.Checked = True
                    CheckBox2.Checked = False
                    CheckBox3.Checked = False
                    ' Drops the preview; Label1 and nom2 were already set back to "---".
                    PictureBox1.Image = Nothing

                    ' Setting ncod fires ncod_TextChanged, so when Form1.ultcam is "1" Acceso a
                    ' Gestion is ticked again right after being cleared above.
                    ncod.Text = Form1.ultcam
                Else
                    Exit Sub
                End If

            Else
                ' On a mismatch the save is skipped and every field, both passwords included,
                ' stays as typed so the user can correct them.
                If pw1.Text <> pw2.Text Then
                    Select Case My.Settings.idioma
                        Case "1"
                            Form1.Msg_temp(5, "Los passwords no coinciden", "", 2)
                        Case "2"
                            Form1.Msg_temp(5, "Les mots de passe ne correspondent pas", "", 2)
                        Case "3"
                            Form1.Msg_temp(5, "The passwords do not match", "", 2)
                        Case Else
                            Form1.Msg_temp(5, "Los passwords no coinciden", "", 2)
                    End Select

                    Exit Sub
                End If
                ' For example, a card text "%5501_" is stored as "5501".
                ntarjeta.Text = Replace(ntarjeta.Text, "_", "")
                ntarjeta.Text = Replace(ntarjeta.Text, "%", "")
                ' Same call and same arguments as in the blank-password branch.
                Form1.Guardar_camarero(Val(ncod.Text), img)
                ' As in the blank-password branch, direcc, pobla and cod are cleared here.
                ncod.Text = ""
                direcc.Text = ""
                pobla.Text = ""
                cod.Text = ""
                nombrealta.Text = ""
                apellidosalta.Text = ""
                emailalta.Text = ""
                telefonoalta.Text = ""
                Label1.Text = "---"
                nom2.Text = "---"
                pw1.Text = ""
                ntarjeta.Text = ""
                pw2.Text = ""
                usuario.Text = ""
                CheckBox_dtpva_m_mesas.Checked = False
                CheckBox_dtpva_m_varios.Checked = False
                CheckBox_dtpva_m_recargar.Checked = False
                CheckBox_dtpva_m_mod_lin.Checked = False
                CheckBox1.Checked = True
                CheckBox2.Checked = False
                CheckBox3.Checked = False
                ' The rest of the reset matches the blank-password branch field by field, so a
                ' change to one branch should be copied to the other.
                PictureBox1.Image = Nothing

                ' As in the other branch, this assignment can retick CheckBox3 through
                ' ncod_TextChanged.
                ncod.Text = Form1.ultcam
            End If
            ' Only reached after one of the two saves; every refusal above has already left the
            ' method.
            Form1.llenarvendedores()
            ' Hiding keeps this instance alive, so the next time it is shown it holds the cleared
            ' fields and the new code.
            Me.Hide()

        End If
    End Sub

    Private Sub ntarjeta_Click(sender As Object, e As EventArgs) Handles ntarjeta.Click

    End Sub

    ''' <summary>
    ''' An empty card number is shown in coral as a cue only; Button1 does not check it.
    ''' </summary>
    Private Sub ntarjeta_TextChanged(sender As Object, e As EventArgs) Handles ntarjeta.TextChanged
        If ntarjeta.Text = "" Then
            ntarjeta.BackColor = Color.LightCoral
        Else
            ntarjeta.BackColor = Color.White
        End If

    End Sub

    ''' <summary>
    ''' Each of these picture clicks sends one text box of this form to entrdat.entdatos for entry,
    ''' together with Me.
    ''' </summary>
    Private Sub PictureBox2_Click(sender As Object, e As EventArgs) Handles PictureBox2.Click
        entrdat.entdatos(nombrealta, Me, 0)
    End Sub

    Private Sub PictureBox3_Click(sender As Object, e As EventArgs) Handles PictureBox3.Click
        entrdat.entdatos(apellidosalta, Me, 0)
    End Sub

    Private Sub PictureBox4_Click(sender As Object, e As EventArgs) Handles PictureBox4.Click
        entrdat.entdatos(telefonoalta, Me, 0)
    End Sub

    Private Sub PictureBox6_Click(sender As Object, e As EventArgs) Handles PictureBox6.Click
        entrdat.entdatos(emailalta, Me, 0)
    End Sub

    ''' <summary>
    ''' Coral marks the empty user name, which is the field Button1 refuses to save without.
    ''' </summary>
    Private Sub usuario_TextChanged(sender As Object, e As EventArgs) Handles usuario.TextChanged
        If usuario.Text = "" Then
            usuario.BackColor = Color.LightCoral
        Else
            usuario.BackColor = Color.White
        End If
    End Sub

    Private Sub PictureBox7_Click(sender As Object, e As EventArgs) Handles PictureBox7.Click
        entrdat.entdatos(usuario, Me, 0)
    End Sub

    ''' <summary>
    ''' The shared entry box is masked only for this call and unmasked right after it returns, so
    ''' other fields entered through it show plain text.
    ''' </summary>
    Private Sub PictureBox8_Click(sender As Object, e As EventArgs) Handles PictureBox8.Click
        entrdat.TextBox1.PasswordChar = "*"
        entrdat.entdatos(pw1, Me, 0)
        entrdat.TextBox1.PasswordChar = ""
    End Sub

    ''' <summary>
    ''' Same masking around the entry of the repeated password.
    ''' </summary>
    Private Sub PictureBox9_Click(sender As Object, e As EventArgs) Handles PictureBox9.Click
        entrdat.TextBox1.PasswordChar = "*"
        entrdat.entdatos(pw2, Me, 0)
        entrdat.TextBox1.PasswordChar = ""
    End Sub

    Private Sub PictureBox10_Click(sender As Object, e As EventArgs) Handles PictureBox10.Click
        entrdat.entdatos(ntarjeta, Me, 0)
    End Sub

    ''' <summary>
    ''' Leaves without saving or clearing; whatever was typed is still there when the form is shown
    ''' again.
    ''' </summary>
    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        Me.Hide()
        Form1.Show()
    End Sub


    ''' <summary>
    ''' Emptying the file name lets Button1 treat the photo as not chosen until the photo button
    ''' sets it.
    ''' </summary>
    Private Sub altacama_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        OpenFileDialog1.FileName = ""
    End Sub


    Private Sub ncod_TextChanged(sender As Object, e As EventArgs) Handles ncod.TextChanged
        ' Code 1 is the first vendor, and the help text requires the first vendor to have Acceso a
        ' Gestion. Only a save unticks the box again, before the next code is filled in.
        If ncod.Text = "1" Then
            CheckBox3.Checked = True
        End If

    End Sub

    Private Sub Label10_Click(sender As Object, e As EventArgs) Handles Label10.Click
    End Sub

    Private Sub nom2_Click(sender As Object, e As EventArgs) Handles nom2.Click

    End Sub

    Private Sub Label11_Click(sender As Object, e As EventArgs) Handles Label11.Click

    End Sub

    ''' <summary>
    ''' Fills the shared Ayuda form with the title and field-by-field help in the current language;
    ''' any idioma other than "2" or "3" gets the Spanish text.
    ''' </summary>
    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        Select Case My.Settings.idioma
            Case "1"
                Ayuda.tema.Text = "¿ Como crear Nuevos Vendedores ?"
                Ayuda.explicacion.Text = "Codigo: Es el ID del Vendedor en la tabla de Vendedores de la base de datos. Campo no modificable ya que es automatico." & vbCrLf & vbCrLf & "Nombre: Introducir el nombre del vendedor, es un campo obligatorio." & vbCrLf & vbCrLf & "Apellidos: Introducir los apellidos del vendedor, no es un campo obligatorio." & vbCrLf & vbCrLf & "Telefono: Introducir el telefono del vendedor, no es un campo obligatorio." & vbCrLf & vbCrLf & "Fecha Alta: Es un campo automatico no modificable que indica la fecha de alta del vendedor." & vbCrLf & vbCrLf & "Email: Introducir el email del vendedor, no es un campo obligatorio." & vbCrLf & vbCrLf & "Usuario: Este dato se usara en la identificacion inicial cuando entras en D-TPV. Tambien se mostrará en los TICKETS de venta como ‘Vendedor’ si se deshabilita la opcion ‘No utilizar identificaciones de vendedores en TPV’ en ‘CONFIGURACION’-> 'Opciones’ -> Pestaña ‘CONFIGURACION’." & vbCrLf & vbCrLf & "Password: Introducir el password para identificarse como usuario. ( El password se puede dejar en blanco si se desea )" & vbCrLf & vbCrLf & "Repetir password: Volver a introducir el password, los passwords deben coincidir." & vbCrLf & vbCrLf & "Nº Tarjeta: Si se desea utilizar la identificacion de vendedores en TPV para asociar cada venta u operacion a cada vendedor, se pueden utilizar tarjetas de banda mangnetica, proximidad, codigo de barras, pulsera de proximidad,etc ... Simplemente hay que selecionar el campo y pasar la tarjeta por el lector. Se asociará esa tarjeta al vendedor.  Si no se va a utilizar ningun tipo de tarjeta ni lector, tambien se puede introducir numeros manualmente, es decir, podemos asignar el Nº Tarjeta ‘1’ al ‘vendedor uno’ y asi en la zona de venta, cuando se solicite tarjeta el vendedor solo debe introducir ‘1’ y ‘Aceptar’ el sistema le reconocerá como el ‘vendedor uno’." & vbCrLf & vbCrLf & "Seleccionar Fotografia: Se puede asignar una fotografia al vendedor haciendo clic en el boton ‘Seleccionar Fotografia’." & vbCrLf & vbCrLf & "Activo: Esta opcion determina si el vendedor está activo o no. Si no lo está no tendra acceso al sistema. Se puede usar para evitar que en bajas temporales los vendedores tengan acceso al sistema." & vbCrLf & vbCrLf & "Es encargado: si se selecciona esta opcion el vendedor podra realizar operaciones limitadas solo a encargado. Para limitar estas acciones ir a ‘CONFIGURACION’-> ’Opciones’ -> Pestaña ‘Automatizacione’ zona ‘Limitaciones Funciones Vendedor / Encargado’." & vbCrLf & vbCrLf & "Acceso a Gestion: Esta opcion da acceso a todo el menu de Gestion, Alta de Articulo, vendedores, ventas, etc. Si se  desactiva esa opcion el vendedor solo podra vender y realizar otras funciones basicas, no teniendo acceso a ver ventas ni  a modificar datos. El alta del primer vendedor siempre debe tener’Acceso a Gestion’."
            Case "2"
                Ayuda.tema.Text = "Comment créer de nouveaux fournisseurs?"
                Ayuda.explicacion.Text = "Code.: L'ID du vendeur dans la table Vendor dans la base de Campo immuable parce qu'elle est automatique." & vbCrLf & vbCrLf & "Nom: Entrez le nom du vendeur, est un champ obligatoire." & vbCrLf & vbCrLf & "Last Name: Entrez le nom du vendeur, pas un champ obligatoire." & vbCrLf & vbCrLf & "Téléphone: Entrez le numéro de téléphone du vendeur, pas un champ obligatoire." & vbCrLf & vbCrLf & "Date: Il s'agit d'un champ non modifiable indiquant la date de la libération d'office du vendeur." & vbCrLf & vbCrLf & "Email: entrez l'email du vendeur, pas un champ obligatoire." & vbCrLf & vbCrLf & "Utilisateur: Ces données ont été utilisées dans l'identification initiale quand vous marchez dans D-POS également être affiché sur les ventes de billets comme« vendeur »si vous désactivez l'option 'Ne pas utiliser POS identifications des fournisseurs» dans. «CONFIGURACION'-> 'Options' -> onglet  ' Paramètres' " & vbCrLf & vbCrLf & "Mot de passe: Entrez le mot de passe pour ouvrir une session en tant qu'utilisateur (Le mot de passe peut être laissé vide si désiré)." & vbCrLf & vbCrLf & "mot de passe: Re-entrez le mot de passe, les mots de passe doivent correspondre." & vbCrLf & vbCrLf & "Numéro de la carte: Si vous voulez utiliser l'identification des fournisseurs POS d'associer à chaque vente ou de l'exploitation de chaque fournisseur, vous pouvez utiliser des cartes mangnetica rayure, proximité, code à barres, bracelet de proximité, etc .. . suffit de sélectionner le champ et de passer la carte dans le lecteur. était associé cette carte vendeur. défaut d'utiliser tout type de carte ou un lecteur, vous pouvez également entrer des numéros manuellement, soit on peut attribuer le numéro de la carte '1 'à' vendre un et également dans la vente lorsque la carte de demande de vendeur devrait entrer '1 'et' OK 'le système le reconnaît comme le« vendeur d'un'. " & vbCrLf & vbCrLf & "Choisir Photographies: Vous pouvez attribuer une image au vendeur en cliquant sur le bouton« Sélectionner »Photographies»." & vbCrLf & vbCrLf & "Actif: Cette option détermine si le vendeur est actif ou non Si non, vous n'aurez pas accès au système informatique peut être utilisé pour prévenir les faibles ventes temporaires à accéder au système..»." & vbCrLf & vbCrLf & "est responsable: si vous sélectionnez cette option, le vendeur peut exécuter seul responsable des opérations limitées action Limite d'aller à« CONFIGURACION'-> 'Options' -> onglet Fonctions« zone Automatizacione Limitations Vendeur /. Manager '. " & vbCrLf & vbCrLf & "Access Management: Cette option donne accès à l'ensemble du menu Gestion, haut:. L'article, vendeurs, ventes, etc désactivation de cette option, le vendeur ne peut vendre et effectuer d'autres fonctions de base, ne pas avoir accès pour afficher ou modifier les ventes de données. Décharge du premier vendeur doit toujours tener'Acceso de gestion. "
            Case "3"
                Ayuda.tema.Text = "How to create New Vendors?"
                Ayuda.explicacion.Text = "Code: The Vendor ID in the Vendor table in the database. Campo unchangeable because it is automatic." & vbCrLf & vbCrLf & "Name: Enter the name of the seller, is a required field." & vbCrLf & vbCrLf & "Last Name: Enter the last name of the seller, not a mandatory field." & vbCrLf & vbCrLf & "Phone: Enter the phone number of the seller, not a mandatory field." & vbCrLf & vbCrLf & "Date Added: It is a non-editable field indicating automatic discharge date of the seller." & vbCrLf & vbCrLf & "Email: Enter the email of the seller, not a mandatory field." & vbCrLf & vbCrLf & "User: This data was used in the initial identification when you walk into D-POS. Also be displayed on the TICKETS sales as 'Seller' if you disable the option 'Do not use POS Vendor identifications' in 'CONFIGURACION'->' Options' -> tab 'Settings'. " & vbCrLf & vbCrLf & "Password: Enter the password to log in as user. (The password can be left blank if desired)" & vbCrLf & vbCrLf & "Repeat password: Re-enter the password, the passwords must match." & vbCrLf & vbCrLf & "Card Number: If you want to use the identification of POS vendors to associate each sale or operation each vendor, you can use mangnetica stripe cards, proximity, barcode, proximity bracelet, etc. .. . Simply selecting the field and pass the card through the reader. was associate that card seller. Failure to use any type of card or reader, you can also enter numbers manually, ie, we can assign the card number '1 'to' selling one 'and also in the sale when the seller request card should enter '1' and 'OK' the system will recognize it as the 'seller one'. " & vbCrLf & vbCrLf & "Select Photographs: You can assign a picture to the seller by clicking on the button 'Select Photographs'." & vbCrLf & vbCrLf & "Active: This option determines whether the seller is active or not. If not you will not have access to the system. It can be used to prevent temporary low sellers in accessing the system." & vbCrLf & vbCrLf & "is responsible: if you select this option the seller may perform only limited operations manager. Limit action to go to 'CONFIGURACION'->' Options '-> tab' Automatizacione 'zone' Functions Limitations Seller / Manager '. " & vbCrLf & vbCrLf & "Access Management: This option provides access to the entire Management menu, High: Article, vendors, sales, etc.. Disabling this option the seller may only sell and perform other basic functions, not having access to view or modify data sales. Discharge from the first seller must always tener'Acceso to Management '. "
            Case Else
                Ayuda.tema.Text = "¿ Como crear Nuevos Vendedores ?"
                Ayuda.explicacion.Text = "Codigo: Es el ID del Vendedor en la tabla de Vendedores de la base de datos. Campo no modificable ya que es automatico." & vbCrLf & vbCrLf & "Nombre: Introducir el nombre del vendedor, es un campo obligatorio." & vbCrLf & vbCrLf & "Apellidos: Introducir los apellidos del vendedor, no es un campo obligatorio." & vbCrLf & vbCrLf & "Telefono: Introducir el telefono del vendedor, no es un campo obligatorio." & vbCrLf & vbCrLf & "Fecha Alta: Es un campo automatico no modificable que indica la fecha de alta del vendedor." & vbCrLf & vbCrLf & "Email: Introducir el email del vendedor, no es un campo obligatorio." & vbCrLf & vbCrLf & "Usuario: Este dato se usara en la identificacion inicial cuando entras en D-TPV. Tambien se mostrará en los TICKETS de venta como ‘Vendedor’ si se deshabilita la opcion ‘No utilizar identificaciones de vendedores en TPV’ en ‘CONFIGURACION’-> 'Opciones’ -> Pestaña ‘CONFIGURACION’." & vbCrLf & vbCrLf & "Password: Introducir el password para identificarse como usuario. ( El password se puede dejar en blanco si se desea )" & vbCrLf & vbCrLf & "Repetir password: Volver a introducir el password, los passwords deben coincidir." & vbCrLf & vbCrLf & "Nº Tarjeta: Si se desea utilizar la identificacion de vendedores en TPV para asociar cada venta u operacion a cada vendedor, se pueden utilizar tarjetas de banda mangnetica, proximidad, codigo de barras, pulsera de proximidad,etc ... Simplemente hay que selecionar el campo y pasar la tarjeta por el lector. Se asociará esa tarjeta al vendedor.  Si no se va a utilizar ningun tipo de tarjeta ni lector, tambien se puede introducir numeros manualmente, es decir, podemos asignar el Nº Tarjeta ‘1’ al ‘vendedor uno’ y asi en la zona de venta, cuando se solicite tarjeta el vendedor solo debe introducir ‘1’ y ‘Aceptar’ el sistema le reconocerá como el ‘vendedor uno’." & vbCrLf & vbCrLf & "Seleccionar Fotografia: Se puede asignar una fotografia al vendedor haciendo clic en el boton ‘Seleccionar Fotografia’." & vbCrLf & vbCrLf & "Activo: Esta opcion determina si el vendedor está activo o no. Si no lo está no tendra acceso al sistema. Se puede usar para evitar que en bajas temporales los vendedores tengan acceso al sistema." & vbCrLf & vbCrLf & "Es encargado: si se selecciona esta opcion el vendedor podra realizar operaciones limitadas solo a encargado. Para limitar estas acciones ir a ‘CONFIGURACION’-> ’Opciones’ -> Pestaña ‘Automatizacione’ zona ‘Limitaciones Funciones Vendedor / Encargado’." & vbCrLf & vbCrLf & "Acceso a Gestion: Esta opcion da acceso a todo el menu de Gestion, Alta de Articulo, vendedores, ventas, etc. Si se  desactiva esa opcion el vendedor solo podra vender y realizar otras funciones basicas, no teniendo acceso a ver ventas ni  a modificar datos. El alta del primer vendedor siempre debe tener’Acceso a Gestion’."
        End Select

        ' Shown modally, so this form waits until the help is closed.
        Ayuda.ShowDialog()
    End Sub

    ''' <summary>
    ''' Coral marks an empty name as a cue; Button1 saves without checking it.
    ''' </summary>
    Private Sub nombrealta_TextChanged(sender As Object, e As EventArgs) Handles nombrealta.TextChanged
        If nombrealta.Text = "" Then
            nombrealta.BackColor = Color.LightCoral
        Else
            nombrealta.BackColor = Color.White
        End If
    End Sub

    ''' <summary>
    ''' Address, town and code fields use the same entry call as the others.
    ''' </summary>
    Private Sub PictureBox5_Click(sender As Object, e As EventArgs) Handles PictureBox5.Click
        entrdat.entdatos(direcc, Me, 0)
    End Sub

    Private Sub PictureBox11_Click(sender As Object, e As EventArgs) Handles PictureBox11.Click
        entrdat.entdatos(pobla, Me, 0)
    End Sub

    Private Sub PictureBox12_Click(sender As Object, e As EventArgs) Handles PictureBox12.Click
        entrdat.entdatos(cod, Me, 0)
    End Sub

    ''' <summary>
    ''' Has no Handles clause, so nothing in this class attaches it to a click.
    ''' </summary>
    Private Sub PictureBox13_Click(sender As Object, e As EventArgs)

    End Sub
End Class
