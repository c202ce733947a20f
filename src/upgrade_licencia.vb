''' <summary>
''' Offers license upgrades based on the license type shown on Form1 and, for the chosen upgrade,
''' opens a payment URL whose query values each pass through encriptador.EncriptarCadena. Load fills
''' the option captions. Button1 reads lic_Act and the radio buttons to pick a price and a target
''' type, and gathers data from the registro, EMPRESA and opciones forms. It then starts the URL as
''' a process, shows Form1.avi_inter and enables Form1.Timer11. Button2 only hides the form.
''' </summary>
Public Class upgrade_licencia

    Private Sub upgrade_licencia_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load
        lic_Act.Text = Form1.tipo_licencia.Text

        ' Basic offers both upgrades, while Standart hides RadioButton2 and leaves only
        ' Professional. Any other value keeps the captions already set.
        Select Case lic_Act.Text
            Case "Basic"
                RadioButton2.Text = "Upgrade a D-TPV 2 Standart = 156,00 € + IVA"
                RadioButton3.Text = "Upgrade a D-TPV 2 Professional = 566,00 € + IVA"
            Case "Standart"
                RadioButton2.Visible = False
                RadioButton3.Text = "Upgrade a D-TPV 2 Professional = 410,00 € + IVA"
        End Select

    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Dim tipo_lic As String
        Dim precio As String

        '--------------------------------Datos empresa (cambiamos los espacios por _ para poder enviar parametros por URL)
        Dim registrado As String = Replace(registro.registradoa.Text, " ", "_")
        Dim direcc As String = Replace(EMPRESA.direccion.Text, " ", "_")
        Dim cif As String = Replace(EMPRESA.nif.Text, " ", "_")
        Dim telef As String = Replace(EMPRESA.telefono.Text, " ", "_")


        Dim encrip As encriptador

        ' Prices here must match the captions written in Load. If no option is checked, the
        ' handler exits before it hides the form or opens anything.
        Select Case lic_Act.Text
            Case "Basic"
                If Me.RadioButton2.Checked = True Then
                    precio = "156,00"
                    tipo_lic = "Standart"
                ElseIf Me.RadioButton3.Checked = True Then
                    precio = "566,00"
                    tipo_lic = "Professional"
                Else
                    MsgBox("Por favor selecione una opcion de Upgrade")
                    Exit Sub
                End If
            Case "Standart"
                If Me.RadioButton3.Checked = True Then
                    precio = "410,00"
                    tipo_lic = "Professional"
                Else
                    MsgBox("Por favor selecione una opcion de Upgrade")
                    Exit Sub
                End If

        End Select


        Me.Hide()

        encrip = New encriptador

        Form1.avi_inter.Visible = True

        ' Empty values become "-" so that every query parameter carries some text before
        ' encryption, and the ID_IAE change is written into My.Settings.
        If Form1.id_usuario_licencia = "" Then
            Form1.id_usuario_licencia = "-"
        End If

        If My.Settings.ID_IAE = "" Then
            My.Settings.ID_IAE = "-"
        End If

        'Iniciamos la pagina
        Dim proceso As New Process
        ' A non-empty url_cobro setting replaces the default address, and MESES carries the target
        ' license type. The outer Replace strips every space from the assembled string, including
        ' any in EncriptarCadena's output. Starting a process with a URL as its file name hands it
        ' to the shell's default handler.
        With proceso
            'Modificar link al publicar
            .StartInfo.FileName = Replace(If(My.Settings.url_cobro <> "", My.Settings.url_cobro, "http://www.vendor.example/SoftServer/Recepcion_cobro2.aspx") & "?IAD=" & encrip.EncriptarCadena(My.Settings.ID_IAE) & "&USU_IAD=" & encrip.EncriptarCadena(Form1.id_usuario_licencia) & "&EMP=" & encrip.EncriptarCadena(registrado & "-" & opciones.mac.Text) & "&N_SER=" & encrip.EncriptarCadena("-") & "&N_MAQ=" & encrip.EncriptarCadena(registro.nmaquina.Text) & "&F_HASTA=" & encrip.EncriptarCadena(Form1.f_hasta_Asis.Text) & "&REF=" & encrip.EncriptarCadena("Upgrade_LANMETO_de_" & lic_Act.Text & "_a_" & tipo_lic) & "&ART=" & encrip.EncriptarCadena("Upgrade_Licencia_LANMETO_de_" & lic_Act.Text & "_a_" & tipo_lic) & "&MESES=" & encrip.EncriptarCadena(tipo_lic) & "&PRECIO=" & encrip.EncriptarCadena(precio) & "&SOFT=" & encrip.EncriptarCadena("LANMETO") & "&EMAIL=" & encrip.EncriptarCadena(registro.email.Text) & "&DIRECC=" & encrip.EncriptarCadena(direcc) & "&CIF=" & encrip.EncriptarCadena(cif) & "&TELE=" & encrip.EncriptarCadena(telef), " ", "")
            .Start()
        End With

        Form1.Timer11.Enabled = True
        Me.Hide()

    End Sub

    Private Sub Label3_Click(sender As System.Object, e As System.EventArgs) Handles Label3.Click
        diferencias_versiones.Show()
    End Sub
End Class
