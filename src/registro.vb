' Runs the registration window of the point-of-sale program. It checks the serial the user types
' against pairs of reference labels on the form, one pair each for Standart, Basic, Professional
' and Rent. It confirms the match through Form1.EXISTE_licencia, then stores the licence in
' My.Settings and again through Form1.insertar_CONFIGURACION. The same window also starts a 30-day
' Demo, registers the Free edition, or opens the purchase and upgrade dialogs, depending on the
' licence type shown when it loads. Every successful path shows the new type in the tipo_licencia
' label of inicio, TPV, Form1 and this form. Mail goes out through enviar_Email and
' enviar_Email_a, which share the Mailmsg field and store the text of a failed send in
' My.Settings.email_pendiente. My.Settings.idioma "1", "2" and "3" pick Spanish, French and
' English messages, and any other value falls back to Spanish.
Imports System.Web.Mail
Imports System.Net.Mail

Public Class registro

    Dim obj As SmtpMail
    Dim Attachment As MailAttachment

    ''' <summary>
    ''' Used only by enviar_correo. Because the field lives as long as the form, its To list must be
    ''' cleared before each send or the recipients of earlier calls would stay on it.
    ''' </summary>
    Dim correo As New System.Net.Mail.MailMessage
    ''' <summary>
    ''' Shared by enviar_Email and enviar_Email_a. Each of them overwrites To, From, BodyFormat,
    ''' Subject and Body before sending, so those properties never carry over from the previous
    ''' message.
    ''' </summary>
    Dim Mailmsg As New System.Web.Mail.MailMessage()


    ''' <summary>
    ''' Exit button: calls Form1.salir first, then closes ini.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Form1.salir()
        ini.Close()

    End Sub

    ''' <summary>
    ''' Hides Form1 so that only this window is visible, which is why every successful registration
    ''' below ends with Form1.Show.
    ''' </summary>
    Private Sub registro_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Form1.Hide()
        Form1.VolumeSerialNumber()    ' se requiere cuando uno quiere cambiar la maquina, porque hay que ejecutar otra vez para que lo saque


        ' Picks the buttons from the licence type already on the label. Basic may upgrade to
        ' Standart or Professional, Standart only to Professional, and Professional can do
        ' neither. Any other text (Demo, Free, Rent or empty) disables upgrade and enables
        ' purchase. The match is on the exact strings, so "Standart" must be spelled as it is
        ' written in the registration branches.
        If tipo_licencia.Text = "Basic" Then
            Buttonupgrade.Text = "Upgrade Licencia a Standart o Professional ( PayPal )"
            Buttoncompra.Enabled = False


        ElseIf tipo_licencia.Text = "Standart" Then
            Buttoncompra.Enabled = False
            Buttonupgrade.Text = "Upgrade Licencia a Professional ( PayPal )"

        ElseIf tipo_licencia.Text = "Professional" Then
            Buttoncompra.Enabled = False
            Buttonupgrade.Enabled = False
        Else

            Buttonupgrade.Enabled = False
            Buttoncompra.Enabled = True

        End If

    End Sub

    ''' <summary>
    ''' Activates a paid serial. Two validation passes come first: the serial, machine and company
    ''' boxes, then the email box. Each pass shows the message in the current language and leaves
    ''' through Exit Sub before any setting is touched.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Select Case My.Settings.idioma
            Case "1"
                If nserie.Text = "" Or nmaquina.Text = "" Or registradoa.Text = "" Then
                    MsgBox("Por favor, rellene todos los campos.")
                    Exit Sub
                End If

            Case "2"
                If nserie.Text = "" Or nmaquina.Text = "" Or registradoa.Text = "" Then
                    MsgBox("S'il vous plaît remplir toutes les données.")
                    Exit Sub
                End If
            Case "3"

                If nserie.Text = "" Or nmaquina.Text = "" Or registradoa.Text = "" Then
                    MsgBox("Please fill in all fields.")
                    Exit Sub
                End If
            Case Else
                If nserie.Text = "" Or nmaquina.Text = "" Or registradoa.Text = "" Then
                    MsgBox("Por favor, rellene todos los campos.")
                    Exit Sub
                End If
        End Select

        Select Case My.Settings.idioma
            Case "1"

                If email.Text = "" Then
                    MsgBox("Introduzca email, por favor.")
                    Exit Sub
                End If
            Case "2"

                If email.Text = "" Then
                    MsgBox("Veuillez entrer une adresse, s'il vous plaît.")
                    Exit Sub
                End If
            Case "3"
                If email.Text = "" Then
                    MsgBox("Please enter email, please.")
                    Exit Sub
                End If
            Case Else
                If email.Text = "" Then
                    MsgBox("Introduzca email, por favor.")
                    Exit Sub
                End If

        End Select

        ' Company is set in memory before the serial is classified. On the unknown-serial path
        ' enviar_Email calls My.Settings.Save, so even a rejected serial persists this company
        ' name.
        My.Settings.empresa = registradoa.Text
        Form1.VolumeSerialNumber()

        ' Classifies the serial. Each type accepts either of its two reference labels, and the
        ' first matching ElseIf wins. For example, if a serial equalled both standart.Text and
        ' Basic.Text, it would be registered as Standart and the Basic branch would never run.
        If nserie.Text = standart.Text Or nserie.Text = standart2.Text Then
            ' Even a serial that matches a label is still rejected unless EXISTE_licencia accepts
            ' the combination of machine, serial, email and company. On False only the mismatch
            ' message is shown and nothing is stored.
            If Form1.EXISTE_licencia(nmaquina.Text, nserie.Text, email.Text, registradoa.Text) = False Then

                Select Case My.Settings.idioma
                    Case "1"
                        MsgBox("Por favor revise los datos introducidos como EMPRESA, Numero de Serie, Email." & vbCrLf & vbCrLf & "No coinciden con ninguna de las licencias generadas." & vbCrLf & vbCrLf & " Necesita Conexion a Internet para ACTIVAR la licencia")

                    Case "2"
                        MsgBox("S'il vous plaît vérifier votre saisie et de la société, numéro de série, e-mail." & vbCrLf & vbCrLf & "ne correspond à aucun des licences générés." & vbCrLf & vbCrLf & "Connexion à Internet requise pour activer la licence")

                    Case "3"
                        MsgBox("Please check your input and Company, Serial Number, Email." & vbCrLf & vbCrLf & "do not match any of the licenses generated." & vbCrLf & vbCrLf & "Internet connection required to activate the license")

                    Case Else
                        MsgBox("Por favor revise los datos introducidos como EMPRESA, Numero de Serie, Email." & vbCrLf & vbCrLf & "No coinciden con ninguna de las licencias generadas." & vbCrLf & vbCrLf & " Necesita Conexion a Internet para ACTIVAR la licencia")

                End Select


            Else
                ' Successful Standart activation. registrado becomes "1", ID_licencia is copied
                ' from the id_lic label and ID_IAE is cleared. Settings are saved before the
                ' configuration writes, so both stores end up holding the same values.
                My.Settings.empresa = registradoa.Text
                My.Settings.maquina = nmaquina.Text
                My.Settings.n_serie = nserie.Text
                My.Settings.email = email.Text
                My.Settings.registrado = "1"
                My.Settings.ID_licencia = id_lic.Text
                My.Settings.Tipo_licencia = "Standart"
                ' Pushes the new type into the label on each open form, so they show it without
                ' reloading from settings.
                inicio.tipo_licencia.Text = My.Settings.Tipo_licencia
                tipo_licencia.Text = My.Settings.Tipo_licencia
                TPV.tipo_licencia.Text = My.Settings.Tipo_licencia
                Form1.tipo_licencia.Text = My.Settings.Tipo_licencia
                My.Settings.ID_IAE = ""
                My.Settings.Save()

                Dim enc As New encriptador

                ' Writes each value a second time under its ".dp" key through
                ' Form1.insertar_CONFIGURACION. The keys must match the ones the Demo and Free
                ' paths use, because they overwrite the same entries.
                Form1.insertar_CONFIGURACION("maq.dp", My.Settings.maquina, True)        'maquina
                Form1.insertar_CONFIGURACION("ns.dp", My.Settings.n_serie, True)        'n_serie
                Form1.insertar_CONFIGURACION("emp.dp", My.Settings.empresa, True)        'empresa
                Form1.insertar_CONFIGURACION("reg.dp", My.Settings.registrado, True)        'registrado bueno
                Form1.insertar_CONFIGURACION("t_lic.dp", My.Settings.Tipo_licencia, True)


                ' Of the four serial branches, only Standart also stores the email under ema.dp.
                Form1.insertar_CONFIGURACION("ema.dp", My.Settings.email, True)        'Email

                Select Case My.Settings.idioma
                    Case "1"
                        MsgBox("Programa Registrado con licencia tipo " & My.Settings.Tipo_licencia & ", Gracias.")

                    Case "2"
                        MsgBox("Registered type de programme sous licence" & My.Settings.Tipo_licencia & "Merci.")

                    Case "3"
                        MsgBox("Registered Licensed Program type" & My.Settings.Tipo_licencia & "Thank you.")

                    Case Else
                        MsgBox("Programa Registrado con licencia tipo " & My.Settings.Tipo_licencia & ", Gracias.")

                End Select


                ' Vendor notification; only this branch adds Form1.id_usuario_licencia to the
                ' body. enviar_Email already catches its own send errors and records them as
                ' pending, so this Try only guards the building of the arguments.
                Try
                    enviar_Email("Programa Registrado con exito", "ID USUARIO Licencia: " & Form1.id_usuario_licencia & " - " & email.Text & " - " & registradoa.Text & " - " & nmaquina.Text & " - " & nserie.Text)
                Catch ex As Exception

                End Try

                ' Confirmation to the address the user typed, with the subject in the current
                ' language. Its body holds email, company, machine and serial, joined by " - " (by
                ' "-" in English).
                Try
                    Select Case My.Settings.idioma

                        Case "1"
                            enviar_Email_a(email.Text, "Programa Registrado con exito", email.Text & " - " & registradoa.Text & " - " & nmaquina.Text & " - " & nserie.Text)

                        Case "2"
                            enviar_Email_a(email.Text, "Programme enregistré avec succès", email.Text & " - " & registradoa.Text & " - " & nmaquina.Text & " - " & nserie.Text)

                        Case "3"
                            enviar_Email_a(email.Text, "Program successfully registered", email.Text & "-" & registradoa.Text & "-" & nmaquina.Text & "-" & nserie.Text)

                        Case Else
                            enviar_Email_a(email.Text, "Programa Registrado con exito", email.Text & " - " & registradoa.Text & " - " & nmaquina.Text & " - " & nserie.Text)

                    End Select

                Catch ex As Exception

                End Try

                ' Returns to the main window that Load hid.
                Me.Hide()
                Form1.Show()
            End If


        ElseIf nserie.Text = Basic.Text Or nserie.Text = basic2.Text Then
            ' Basic branch: same checks and storage as the Standart branch, but with Tipo_licencia
            ' "Basic". Its vendor mail leaves out the licence user id, and no ema.dp entry is
            ' written.
            If Form1.EXISTE_licencia(nmaquina.Text, nserie.Text, email.Text, registradoa.Text) = False Then


                Select Case My.Settings.idioma
                    Case "1"
                        MsgBox("Por favor revise los datos introducidos como EMPRESA, Numero de Serie, Email." & vbCrLf & vbCrLf & "No coinciden con ninguna de las licencias generadas." & vbCrLf & vbCrLf & "Necesita Conexion a Internet para ACTIVAR la licencia")

                    Case "2"
                        MsgBox("S'il vous plaît vérifier votre saisie et de la société, numéro de série, e-mail." & vbCrLf & vbCrLf & "ne correspond à aucun des licences générés." & vbCrLf & vbCrLf & "Connexion à Internet requise pour activer la licence")

                    Case "3"
                        MsgBox("Please check your input and Company, Serial Number, Email." & vbCrLf & vbCrLf & "do not match any of the licenses generated." & vbCrLf & vbCrLf & "Internet connection required to activate the license")

                    Case Else
                        MsgBox("Por favor revise los datos introducidos como EMPRESA, Numero de Serie, Email." & vbCrLf & vbCrLf & "No coinciden con ninguna de las licencias generadas." & vbCrLf & vbCrLf & "Necesita Conexion a Internet para ACTIVAR la licencia")

                End Select


            Else
                ' From here to Save, the fields written match the Standart branch, so the settings
                ' read elsewhere look the same for every paid type.
                My.Settings.empresa = registradoa.Text
                My.Settings.maquina = nmaquina.Text
                My.Settings.n_serie = nserie.Text
                My.Settings.email = email.Text
                My.Settings.registrado = "1"
                My.Settings.ID_licencia = id_lic.Text
                My.Settings.Tipo_licencia = "Basic"
                inicio.tipo_licencia.Text = My.Settings.Tipo_licencia
                tipo_licencia.Text = My.Settings.Tipo_licencia
                TPV.tipo_licencia.Text = My.Settings.Tipo_licencia
                Form1.tipo_licencia.Text = My.Settings.Tipo_licencia
                My.Settings.ID_IAE = ""
                My.Settings.Save()

                ' The same five configuration keys as in Standart are rewritten, with t_lic.dp now
                ' holding "Basic".
                Form1.insertar_CONFIGURACION("maq.dp", My.Settings.maquina, True)        'maquina
                Form1.insertar_CONFIGURACION("ns.dp", My.Settings.n_serie, True)        'n_serie
                Form1.insertar_CONFIGURACION("emp.dp", My.Settings.empresa, True)        'empresa
                Form1.insertar_CONFIGURACION("reg.dp", My.Settings.registrado, True)        'registrado bueno
                Form1.insertar_CONFIGURACION("t_lic.dp", My.Settings.Tipo_licencia, True)

                Select Case My.Settings.idioma
                    Case "1"
                        MsgBox("Programa Registrado con licencia tipo " & My.Settings.Tipo_licencia & ", Gracias.")

                    Case "2"
                        MsgBox("Registered type de programme sous licence" & My.Settings.Tipo_licencia & "Merci.")

                    Case "3"
                        MsgBox("Registered Licensed Program type" & My.Settings.Tipo_licencia & "Thank you.")

                    Case Else
                        MsgBox("Programa Registrado con licencia tipo " & My.Settings.Tipo_licencia & ", Gracias.")

                End Select


                ' Vendor mail body here: email - company - machine - serial, with "D-TPV - " added
                ' in front by enviar_Email.
                Try
                    enviar_Email("Programa Registrado con exito", email.Text & " - " & registradoa.Text & " - " & nmaquina.Text & " - " & nserie.Text)
                Catch ex As Exception

                End Try

                Try
                    Select Case My.Settings.idioma

                        Case "1"
                            enviar_Email_a(email.Text, "Programa Registrado con exito", email.Text & " - " & registradoa.Text & " - " & nmaquina.Text & " - " & nserie.Text)

                        Case "2"
                            enviar_Email_a(email.Text, "Programme enregistré avec succès", email.Text & " - " & registradoa.Text & " - " & nmaquina.Text & " - " & nserie.Text)

                        Case "3"
                            enviar_Email_a(email.Text, "Program successfully registered", email.Text & "-" & registradoa.Text & "-" & nmaquina.Text & "-" & nserie.Text)

                        Case Else
                            enviar_Email_a(email.Text, "Programa Registrado con exito", email.Text & " - " & registradoa.Text & " - " & nmaquina.Text & " - " & nserie.Text)

                    End Select

                Catch ex As Exception

                End Try

                ' Hides this form and brings back the main window, as in the Standart branch.
                Me.Hide()

                Form1.Show()
            End If


        ElseIf nserie.Text = professional.Text Or nserie.Text = professional2.Text Then
            ' Professional branch: it also requires the EXISTE_licencia match before storing
            ' anything.
            If Form1.EXISTE_licencia(nmaquina.Text, nserie.Text, email.Text, registradoa.Text) = False Then


                Select Case My.Settings.idioma
                    Case "1"
                        MsgBox("Por favor revise los datos introducidos como EMPRESA, Numero de Serie, Email." & vbCrLf & vbCrLf & "No coinciden con ninguna de las licencias generadas." & vbCrLf & vbCrLf & " Necesita Conexion a Internet para ACTIVAR la licencia")

                    Case "2"
                        MsgBox("S'il vous plaît vérifier votre saisie et de la société, numéro de série, e-mail." & vbCrLf & vbCrLf & "ne correspond à aucun des licences générés." & vbCrLf & vbCrLf & "Connexion à Internet requise pour activer la licence")

                    Case "3"
                        MsgBox("Please check your input and Company, Serial Number, Email." & vbCrLf & vbCrLf & "do not match any of the licenses generated." & vbCrLf & vbCrLf & "Internet connection required to activate the license")

                    Case Else
                        MsgBox("Por favor revise los datos introducidos como EMPRESA, Numero de Serie, Email." & vbCrLf & vbCrLf & "No coinciden con ninguna de las licencias generadas." & vbCrLf & vbCrLf & " Necesita Conexion a Internet para ACTIVAR la licencia")

                End Select


            Else
                ' Same stored fields as the other paid branches, with Tipo_licencia
                ' "Professional". After this, Load disables both the purchase and the upgrade
                ' buttons.
                My.Settings.empresa = registradoa.Text
                My.Settings.maquina = nmaquina.Text
                My.Settings.n_serie = nserie.Text
                My.Settings.email = email.Text
                My.Settings.registrado = "1"
                My.Settings.ID_licencia = id_lic.Text
                My.Settings.Tipo_licencia = "Professional"
                inicio.tipo_licencia.Text = My.Settings.Tipo_licencia
                tipo_licencia.Text = My.Settings.Tipo_licencia
                TPV.tipo_licencia.Text = My.Settings.Tipo_licencia
                Form1.tipo_licencia.Text = My.Settings.Tipo_licencia
                My.Settings.ID_IAE = ""
                My.Settings.Save()

                ' Rewrites the configuration keys so that t_lic.dp holds "Professional".
                Form1.insertar_CONFIGURACION("maq.dp", My.Settings.maquina, True)        'maquina
                Form1.insertar_CONFIGURACION("ns.dp", My.Settings.n_serie, True)        'n_serie
                Form1.insertar_CONFIGURACION("emp.dp", My.Settings.empresa, True)        'empresa
                Form1.insertar_CONFIGURACION("reg.dp", My.Settings.registrado, True)        'registrado bueno
                Form1.insertar_CONFIGURACION("t_lic.dp", My.Settings.Tipo_licencia, True)

                Select Case My.Settings.idioma
                    Case "1"
                        MsgBox("Programa Registrado con licencia tipo " & My.Settings.Tipo_licencia & ", Gracias.")

                    Case "2"
                        MsgBox("Registered type de programme sous licence" & My.Settings.Tipo_licencia & "Merci.")

                    Case "3"
                        MsgBox("Registered Licensed Program type" & My.Settings.Tipo_licencia & "Thank you.")

                    Case Else
                        MsgBox("Programa Registrado con licencia tipo " & My.Settings.Tipo_licencia & ", Gracias.")

                End Select


                ' Any failure of either mail is kept in email_pendiente by the mail routines
                ' themselves; registration is already saved by this point and is not undone.
                Try
                    enviar_Email("Programa Registrado con exito", email.Text & " - " & registradoa.Text & " - " & nmaquina.Text & " - " & nserie.Text)
                Catch ex As Exception

                End Try

                Try
                    Select Case My.Settings.idioma

                        Case "1"
                            enviar_Email_a(email.Text, "Programa Registrado con exito", email.Text & " - " & registradoa.Text & " - " & nmaquina.Text & " - " & nserie.Text)

                        Case "2"
                            enviar_Email_a(email.Text, "Programme enregistré avec succès", email.Text & " - " & registradoa.Text & " - " & nmaquina.Text & " - " & nserie.Text)

                        Case "3"
                            enviar_Email_a(email.Text, "Program successfully registered", email.Text & "-" & registradoa.Text & "-" & nmaquina.Text & "-" & nserie.Text)

                        Case Else
                            enviar_Email_a(email.Text, "Programa Registrado con exito", email.Text & " - " & registradoa.Text & " - " & nmaquina.Text & " - " & nserie.Text)

                    End Select

                Catch ex As Exception

                End Try

                Me.Hide()

                Form1.Show()
            End If

            'alquiler
        ElseIf nserie.Text = RENT.Text Or nserie.Text = rent2.Text Then
            ' Rent branch, reached only when no earlier type matched. It is checked against RENT
            ' and rent2 in the same way.
            If Form1.EXISTE_licencia(nmaquina.Text, nserie.Text, email.Text, registradoa.Text) = False Then

                Select Case My.Settings.idioma
                    Case "1"
                        MsgBox("Por favor revise los datos introducidos como EMPRESA, Numero de Serie, Email." & vbCrLf & vbCrLf & "No coinciden con ninguna de las licencias generadas." & vbCrLf & vbCrLf & " Necesita Conexion a Internet para ACTIVAR la licencia")

                    Case "2"
                        MsgBox("S'il vous plaît vérifier votre saisie et de la société, numéro de série, e-mail." & vbCrLf & vbCrLf & "ne correspond à aucun des licences générés." & vbCrLf & vbCrLf & "Connexion à Internet requise pour activer la licence")

                    Case "3"
                        MsgBox("Please check your input and Company, Serial Number, Email." & vbCrLf & vbCrLf & "do not match any of the licenses generated." & vbCrLf & vbCrLf & "Internet connection required to activate the license")

                    Case Else
                        MsgBox("Por favor revise los datos introducidos como EMPRESA, Numero de Serie, Email." & vbCrLf & vbCrLf & "No coinciden con ninguna de las licencias generadas." & vbCrLf & vbCrLf & " Necesita Conexion a Internet para ACTIVAR la licencia")

                End Select


            Else
                ' Stores Tipo_licencia "Rent". Load does not list this value, so a rented copy
                ' sees purchase enabled and upgrade disabled.
                My.Settings.empresa = registradoa.Text
                My.Settings.maquina = nmaquina.Text
                My.Settings.n_serie = nserie.Text
                My.Settings.email = email.Text
                My.Settings.registrado = "1"
                My.Settings.ID_licencia = id_lic.Text
                My.Settings.Tipo_licencia = "Rent"
                inicio.tipo_licencia.Text = My.Settings.Tipo_licencia
                tipo_licencia.Text = My.Settings.Tipo_licencia
                TPV.tipo_licencia.Text = My.Settings.Tipo_licencia
                Form1.tipo_licencia.Text = My.Settings.Tipo_licencia
                My.Settings.ID_IAE = ""
                My.Settings.Save()

                ' Same five configuration keys as the other paid types.
                Form1.insertar_CONFIGURACION("maq.dp", My.Settings.maquina, True)        'maquina
                Form1.insertar_CONFIGURACION("ns.dp", My.Settings.n_serie, True)        'n_serie
                Form1.insertar_CONFIGURACION("emp.dp", My.Settings.empresa, True)        'empresa
                Form1.insertar_CONFIGURACION("reg.dp", My.Settings.registrado, True)        'registrado bueno
                Form1.insertar_CONFIGURACION("t_lic.dp", My.Settings.Tipo_licencia, True)

                Select Case My.Settings.idioma
                    Case "1"
                        MsgBox("Programa Registrado con licencia tipo " & My.Settings.Tipo_licencia & ", Gracias.")

                    Case "2"
                        MsgBox("Registered type de programme sous licence" & My.Settings.Tipo_licencia & "Merci.")

                    Case "3"
                        MsgBox("Registered Licensed Program type" & My.Settings.Tipo_licencia & "Thank you.")

                    Case Else
                        MsgBox("Programa Registrado con licencia tipo " & My.Settings.Tipo_licencia & ", Gracias.")

                End Select


                ' Notification and confirmation mails, built the same way as in the Basic branch.
                Try
                    enviar_Email("Programa Registrado con exito", email.Text & " - " & registradoa.Text & " - " & nmaquina.Text & " - " & nserie.Text)
                Catch ex As Exception

                End Try

                Try
                    Select Case My.Settings.idioma

                        Case "1"
                            enviar_Email_a(email.Text, "Programa Registrado con exito", email.Text & " - " & registradoa.Text & " - " & nmaquina.Text & " - " & nserie.Text)

                        Case "2"
                            enviar_Email_a(email.Text, "Programme enregistré avec succès", email.Text & " - " & registradoa.Text & " - " & nmaquina.Text & " - " & nserie.Text)

                        Case "3"
                            enviar_Email_a(email.Text, "Program successfully registered", email.Text & "-" & registradoa.Text & "-" & nmaquina.Text & "-" & nserie.Text)

                        Case Else
                            enviar_Email_a(email.Text, "Programa Registrado con exito", email.Text & " - " & registradoa.Text & " - " & nmaquina.Text & " - " & nserie.Text)

                    End Select

                Catch ex As Exception

                End Try

                ' Hides this form and returns to the main window, the same ending as the other
                ' paid types.
                Me.Hide()

                Form1.Show()
            End If

        Else
            ' No label matched, so a failed attempt is reported to the vendor inbox before the
            ' message is shown. This call has no Try around it because enviar_Email handles its
            ' own exceptions.
            enviar_Email("Intento fallido de Registro", email.Text & " - " & registradoa.Text & " - " & nmaquina.Text & " - " & nserie.Text)
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Numero de serie incorrecto.")

                Case "2"
                    MsgBox("Numéro de série incorrecte.")

                Case "3"
                    MsgBox("incorrect serial number.")

                Case Else
                    MsgBox("Numero de serie incorrecto.")

            End Select

        End If
    End Sub

    ''' <summary>
    ''' Sends tema as the subject and tema2 as the body to the vendor inbox. On success
    ''' Enviado_email becomes True. On any exception it becomes False and email_pendiente holds the
    ''' subject and body joined by " - ". Only the latest failure is kept, because each one
    ''' overwrites the previous text. Settings are saved in both cases. Example: tema "Intento
    ''' fallido de Registro" and tema2 "a@b - Shop - M1 - X" store "Intento fallido de Registro -
    ''' a@b - Shop - M1 - X".
    ''' </summary>
    Sub enviar_Email(ByVal tema As String, ByVal tema2 As String)

        Try
            ' SmtpMail.SmtpServer is a shared property of System.Web.Mail, so this assignment
            ' applies to every later SmtpMail.Send in the process, including those from
            ' enviar_Email_a.
            SmtpMail.SmtpServer = "smtp.velnenix.example"
            Mailmsg.To = "info@velnenix.example"
            ' Fills a blank email box with a fixed automatic address. This changes the text the
            ' user sees, and every later read of email.Text, such as a following enviar_Email_a
            ' call, gets that address.
            If email.Text = "" Then
                email.Text = "automatico@velnenix.example"
            End If

            ' The sender's display text is made from the company and email boxes, so the vendor
            ' can tell who registered without opening the body.
            Mailmsg.From = "\" & registradoa.Text & " - " & email.Text & "\ < registro@velnenix.example >"
            Mailmsg.BodyFormat = MailFormat.Text
            Mailmsg.Subject = tema

            ' Every body starts with "D-TPV - ", followed by the caller's text.
            Mailmsg.Body = "D-TPV - " & tema2
            SmtpMail.Send(Mailmsg)

            My.Settings.Enviado_email = True

        Catch ex As Exception
            My.Settings.Enviado_email = False
            My.Settings.email_pendiente = tema & " - " & tema2
        End Try
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Builds a Spanish message carrying the user name and password for the licence management area
    ''' and sends it with System.Net.Mail on port 25 using fixed credentials. The recipient comes
    ''' from the email box. A send error is swallowed without touching Enviado_email or
    ''' email_pendiente, unlike the two System.Web.Mail routines.
    ''' </summary>
    Sub enviar_correo(ByVal destinatario As String, ByVal usuario As String, ByVal password As String)
        Dim msg As String
        msg = "Estimado " & usuario & "," & vbCrLf & vbCrLf
        msg = msg & "Se le ha dado de alta como usuario en la zona privada de velnenix. " & vbCrLf & vbCrLf
        msg = msg & "Para acceder vaya a www.velnenix.example y haga clic sobre 'Gestion de Licencias'. " & vbCrLf & vbCrLf
        msg = msg & "Le remitimos sus datos de Acceso: " & vbCrLf & vbCrLf
        msg = msg & "Usuario: " & usuario & vbCrLf
        msg = msg & "Password: " & password & " " & vbCrLf & vbCrLf
        msg = msg & "Desde el Area Privada usted podra generar el numero de serie de las licencias de software adquiridas. " & vbCrLf & vbCrLf
        msg = msg & "Por favor cuando entre cambie su password de acceso en la zona 'Mis Datos'. " & vbCrLf & vbCrLf
        msg = msg & "Atentamente," & vbCrLf
        msg = msg & "Administracion Interna de Velnenix"

        correo.From = New System.Net.Mail.MailAddress("administracion@velnenix.example")
        correo.To.Clear()
        correo.To.Add(email.Text)
        correo.Subject = "Se creo su usuario para acceder a la Gestion de Licencias de Velnenix"
        correo.Body = msg
        correo.IsBodyHtml = False
        correo.Priority = System.Net.Mail.MailPriority.Normal

        Dim smtp As New SmtpClient
        smtp.Host = "mail.velnenix.example"
        ' Port is given as a string; Visual Basic converts it to the Integer 25.
        smtp.Port = "25"
        smtp.Credentials = New System.Net.NetworkCredential("info@velnenix.example", "YOUR_SMTP_PASSWORD")

        Try
            smtp.Send(correo)

        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Same flow and failure bookkeeping as enviar_Email, but the recipient is the destinatario
    ''' argument and the sender is a fixed administration address. The blank-email fill still runs,
    ''' even though From here does not use the email box.
    ''' </summary>
    Sub enviar_Email_a(ByVal destinatario As String, ByVal tema As String, ByVal tema2 As String)

        Try
            SmtpMail.SmtpServer = "smtp.velnenix.example"
            Mailmsg.To = destinatario
            If email.Text = "" Then
                email.Text = "automatico@velnenix.example"
            End If

            Mailmsg.From = "\ Administracion de Velnenix - administracion@velnenix.example\ < administracion@velnenix.example >"
            Mailmsg.BodyFormat = MailFormat.Text
            Mailmsg.Subject = tema
            Mailmsg.Body = "D-TPV - " & tema2

            SmtpMail.Send(Mailmsg)
            My.Settings.Enviado_email = True
        Catch ex As Exception
            My.Settings.Enviado_email = False
            My.Settings.email_pendiente = tema & " - " & tema2
        End Try
        My.Settings.Save()
    End Sub

    ''' <summary>
    ''' Starts the 30-day trial. Email and company must be non-empty, and the vendor's own inbox
    ''' (the address enviar_Email sends to) is refused by exact comparison. The machine box is not
    ''' checked here.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        If email.Text = "" Then

            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Introduzca un email VALIDO, por favor.")

                Case "2"
                    MsgBox("S'il vous plaît entrer une adresse email valide, s'il vous plaît.")

                Case "3"
                    MsgBox("Please enter a valid email address, please.")

                Case Else
                    MsgBox("Introduzca un email VALIDO, por favor.")

            End Select

        Else


            If registradoa.Text = "" Then


                Select Case My.Settings.idioma
                    Case "1"
                        MsgBox("Introduzca una EMPRESA VALIDA, por favor.")

                    Case "2"
                        MsgBox("S'il vous plaît entrer une société valide, s'il vous plaît.")

                    Case "3"
                        MsgBox("Please enter a valid company, please.")

                    Case Else
                        MsgBox("Introduzca una EMPRESA VALIDA, por favor.")

                End Select


            Else

                If email.Text = "info@velnenix.example" Then
                    MsgBox("Introduzca email VALIDO, por favor. No utilice NUESTRO email.")
                Else


                    ' The literal "Prueba" becomes the serial, and it is stored as n_serie in both
                    ' settings and configuration.
                    nserie.Text = "Prueba"

                    ' Trial state: prueba "1", F_prueba set to today's date at midnight (Now.Date
                    ' drops the time), and Tipo_licencia "Demo". registrado is left as it was.
                    My.Settings.n_serie = nserie.Text
                    My.Settings.prueba = "1"
                    My.Settings.maquina = nmaquina.Text
                    My.Settings.email = email.Text
                    My.Settings.empresa = registradoa.Text
                    My.Settings.F_prueba = Now.Date
                    My.Settings.Tipo_licencia = "Demo"
                    inicio.tipo_licencia.Text = My.Settings.Tipo_licencia
                    tipo_licencia.Text = My.Settings.Tipo_licencia
                    TPV.tipo_licencia.Text = My.Settings.Tipo_licencia
                    Form1.tipo_licencia.Text = My.Settings.Tipo_licencia
                    My.Settings.ID_IAE = ""
                    My.Settings.Save()

                    ' Besides the usual keys, the trial writes ema.dp, f_p.dp (the start date) and
                    ' pru.dp, but no reg.dp.
                    Form1.insertar_CONFIGURACION("ema.dp", My.Settings.email, True)        'Email
                    Form1.insertar_CONFIGURACION("f_p.dp", My.Settings.F_prueba, True)        'Fecha de Prueba
                    Form1.insertar_CONFIGURACION("pru.dp", My.Settings.prueba, True)        'Prueba
                    Form1.insertar_CONFIGURACION("maq.dp", My.Settings.maquina, True)        'maquina
                    Form1.insertar_CONFIGURACION("ns.dp", My.Settings.n_serie, True)        'n_serie
                    Form1.insertar_CONFIGURACION("emp.dp", My.Settings.empresa, True)        'empresa
                    Form1.insertar_CONFIGURACION("t_lic.dp", My.Settings.Tipo_licencia, True)

                    ' Vendor notification of the trial; the subject and body are in Spanish
                    ' whatever the language setting.
                    enviar_Email("Version de Prueba D-TPV", "Version de Prueba " & email.Text & " - EMPRESA: " & registradoa.Text)


                    Select Case My.Settings.idioma
                        Case "1"
                            MsgBox("Dispone de 30 dias de prueba. Reinicie la aplicacion")

                        Case "2"
                            MsgBox("Vous avez 30 jours d'essai. Redémarrez l'application")

                        Case "3"
                            MsgBox("You have 30-day trial. Restart the application")

                        Case Else
                            MsgBox("Dispone de 30 dias de prueba. Reinicie la aplicacion")

                    End Select


                    ' Closes ini and hides this form instead of showing Form1, matching the
                    ' message that asks for a restart.
                    ini.Close()
                    Me.Hide()



                End If

            End If
        End If


    End Sub

    Private Sub nserie_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nserie.TextChanged

    End Sub

    ''' <summary>
    ''' Replaces each typed character with the null character, so keystrokes do not change the
    ''' machine box.
    ''' </summary>
    Private Sub nmaquina_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles nmaquina.KeyPress
        e.KeyChar = ""
    End Sub

    Private Sub nmaquina_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles nmaquina.TextChanged

    End Sub

    Private Sub registradoa_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles registradoa.TextChanged

    End Sub


    Private Sub email_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles email.TextChanged

    End Sub
    ''' <summary>
    ''' Registers the Free edition with no serial check. It requires the machine and company boxes,
    ''' then a non-empty EMPRESA control (separate from registradoa), then an email.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        'validaciones

        If nmaquina.Text = "" Or registradoa.Text = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Por favor, rellene todos los campos.")

                Case "2"
                    MsgBox("S'il vous plaît remplir tous les champs.")

                Case "3"
                    MsgBox("Please fill in all fields.")

                Case Else
                    MsgBox("Por favor, rellene todos los campos.")

            End Select
            Exit Sub
        End If

        If EMPRESA.Text = "" Then

            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Introduzca una EMPRESA VALIDA, por favor.")

                Case "2"
                    MsgBox("S'il vous plaît entrer une société valide, s'il vous plaît.")

                Case "3"
                    MsgBox("Please fill in all fields.")

                Case Else
                    MsgBox("Introduzca una EMPRESA VALIDA, por favor.")

            End Select
            Exit Sub


        ElseIf email.Text = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Introduzca un email VALIDO, por favor.")

                Case "2"
                    MsgBox("S'il vous plaît entrer une adresse email valide, s'il vous plaît.")

                Case "3"
                    MsgBox("Please enter a valid email address, please.")

                Case Else
                    MsgBox("Introduzca un email VALIDO, por favor.")
            End Select
            Exit Sub
        Else

            ' Free state: n_serie and Tipo_licencia are both "Free", registrado is "1", and ID_IAE
            ' is cleared.
            My.Settings.email = email.Text
            My.Settings.empresa = registradoa.Text
            My.Settings.maquina = nmaquina.Text
            My.Settings.n_serie = "Free"
            My.Settings.registrado = "1"
            My.Settings.ID_licencia = id_lic.Text
            My.Settings.Tipo_licencia = "Free"
            inicio.tipo_licencia.Text = My.Settings.Tipo_licencia
            tipo_licencia.Text = My.Settings.Tipo_licencia
            TPV.tipo_licencia.Text = My.Settings.Tipo_licencia
            Form1.tipo_licencia.Text = My.Settings.Tipo_licencia
            My.Settings.ID_IAE = ""
            My.Settings.Save()



            ' Rewrites the same five configuration keys as the paid branches, with ns.dp and
            ' t_lic.dp holding "Free".
            Form1.insertar_CONFIGURACION("maq.dp", My.Settings.maquina, True)        'maquina
            Form1.insertar_CONFIGURACION("ns.dp", My.Settings.n_serie, True)        'n_serie
            Form1.insertar_CONFIGURACION("emp.dp", My.Settings.empresa, True)        'empresa
            Form1.insertar_CONFIGURACION("reg.dp", My.Settings.registrado, True)        'registrado bueno
            Form1.insertar_CONFIGURACION("t_lic.dp", My.Settings.Tipo_licencia, True)

            ' Only this path clears id_usu_licencia. It needs its own Save, because the earlier
            ' Save has already run.
            My.Settings.id_usu_licencia = ""
            My.Settings.Save()

            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Programa Registrado con licencia tipo " & My.Settings.Tipo_licencia & ", Gracias. Por favor reincie la aplicacion")

                Case "2"
                    MsgBox("Registered type de programme sous licence" & My.Settings.Tipo_licencia & ", Merci. S'il vous plaît redémarrage de l'application")

                Case "3"
                    MsgBox("Registered Licensed Program type" & My.Settings.Tipo_licencia & ", Thanks. Please reboots the application")

                Case Else
                    MsgBox("Programa Registrado con licencia tipo " & My.Settings.Tipo_licencia & ", Gracias. Por favor reincie la aplicacion")

            End Select


            ' The subject is tagged [FREE] so the vendor can tell this registration from a paid
            ' one.
            Try
                enviar_Email("Programa Registrado con exito [FREE]", email.Text & " - " & registradoa.Text & " - " & nmaquina.Text & " - " & nserie.Text)
            Catch ex As Exception

            End Try

            ' After hiding the form, the End statement that follows stops the whole application at
            ' once, matching the message that asks the user to restart.
            Me.Hide()
            End

            ini.Close()
        End If


    End Sub

    Private Sub Label11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label11.Click

    End Sub

    ''' <summary>
    ''' Purchase button (its handler name says Button5, but it handles Buttoncompra). Load enables
    ''' it only when the label holds no Basic, Standart or Professional type. It needs email,
    ''' machine and company, then opens web_login as a modal dialog.
    ''' </summary>
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttoncompra.Click
        Select Case My.Settings.idioma
            Case "1"
                If email.Text = "" Or nmaquina.Text = "" Or registradoa.Text = "" Then
                    MsgBox("Por favor, rellene todos los campos. Email, Registrado a.")
                    Exit Sub
                End If

            Case "2"
                If email.Text = "" Or nmaquina.Text = "" Or registradoa.Text = "" Then
                    MsgBox("S'il vous plaît remplir toutes les données.")
                    Exit Sub
                End If
            Case "3"

                If email.Text = "" Or nmaquina.Text = "" Or registradoa.Text = "" Then
                    MsgBox("Please fill in all fields.")
                    Exit Sub
                End If
            Case Else
                If email.Text = "" Or nmaquina.Text = "" Or registradoa.Text = "" Then
                    MsgBox("Por favor, rellene todos los campos. Email, Registrado a.")
                    Exit Sub
                End If
        End Select

        web_login.ShowDialog()

    End Sub

    ''' <summary>
    ''' Upgrade button, enabled by Load for Basic and Standart only. It needs the same three fields
    ''' as purchase and then opens upgrade_licencia modally.
    ''' </summary>
    Private Sub Buttonupgrade_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Buttonupgrade.Click
        Select Case My.Settings.idioma
            Case "1"
                If email.Text = "" Or nmaquina.Text = "" Or registradoa.Text = "" Then
                    MsgBox("Por favor, rellene todos los campos. Email, Registrado a.")
                    Exit Sub
                End If

            Case "2"
                If email.Text = "" Or nmaquina.Text = "" Or registradoa.Text = "" Then
                    MsgBox("S'il vous plaît remplir toutes les données.")
                    Exit Sub
                End If
            Case "3"

                If email.Text = "" Or nmaquina.Text = "" Or registradoa.Text = "" Then
                    MsgBox("Please fill in all fields.")
                    Exit Sub
                End If
            Case Else
                If email.Text = "" Or nmaquina.Text = "" Or registradoa.Text = "" Then
                    MsgBox("Por favor, rellene todos los campos. Email, Registrado a.")
                    Exit Sub
                End If
        End Select

        upgrade_licencia.ShowDialog()
    End Sub
End Class
