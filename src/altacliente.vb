Imports System.IO.Ports

''' <summary>
''' New customer. CLIENTES, alta_articulo, crear_factura and alta_FACTURAS_A_CLIENTES_TPV fill it
''' (code from Form1.ultcli, date, lists) and show it; hostal_inicio fills the fields and calls
''' guardar_cliente without showing it. "Guardar" stores the customer in CLIENTES; with impr_hoja
''' checked the sign-up sheet (CREAR_PDF.CREAR) is made. Button5 prints the customer card, Button4
''' takes the fingerprint, Button4b captures the identity document with the webcam; with the card
''' reader on (conectar_pcr, Timer2) a card read goes to ntarjeta.
''' </summary>
Public Class altacliente
    Inherits System.Windows.Forms.Form

    Friend WithEvents Panel_generales, Panel_RESIDENTE, Panel_fidelizacion, Panel_controles, Panel_EV2, Panel_invi_sara, p_n_n_1 As Panel
    Friend WithEvents GroupBox5, GroupBox8 As GroupBox
    Friend WithEvents ncod, nombrealta, apellidosalta, apellidosalta2, DNI, telefonoalta, telefonoalta2, emailalta, direccion, cod_postal,
        ntarjeta, pw1, pw2, TIT_TARJ, N_TARJ, CAD_TARJ_M, CAD_TARJ_A, paisexpedicion, iso_nacionalidad As TextBox
    Friend WithEvents faltaalta, F_NACIMIENTO, fexpedicion, fcaducidad, f_ex_doc, f_cad_doc As TextBox
    Friend WithEvents Tcli, tip_doc_dni, tip_resi, pais, prov, municipio, f_pago, t_i_combo, PROV_NACIMIENTO As ComboBox
    Friend WithEvents CheckBox2, CheckBox3, permi_dni, permi_huella, permi_tarj, impr_hoja, AC_GE_CE, AC_PB As CheckBox
    Friend WithEvents RadioButton1, RadioButton2 As RadioButton
    Friend WithEvents Label5, Label15, Label24, Label42, Label43, Label45, Label83, Label_EVO_RESI, n_max_cli, result_sara As Label
    Friend WithEvents PictureBox17, PictureBox18, PictureBox19, PictureBox20, PictureBox21, PictureBox22, PictureBox23 As PictureBox
    Friend WithEvents guar, Button4, Button4b, Button5, Button_sig1, Button_sig_2 As Button
    Friend WithEvents Timer2 As New Timer With {.Interval = 500}
    Private WithEvents sppuerto3 As New SerialPort

    ''' <summary>Fingerprint template taken for the customer (empty: none).</summary>
    Public HUELLA_FIR As String = ""
    ''' <summary>Descriptions of the customer's documents for the sign-up sheet (Form1.cargar_doc_alta_clie).</summary>
    Public n_doc As String() = {}
    Public num_doc As Integer
    ''' <summary>Names CREAR_PDF gives the uploaded sheet and the document PDF.</summary>
    Public nom_hoja_alta_s3 As String = ""
    Public nom_pdf_dni As String = ""
    Public RUT_pdf_dni As String = ""
    Private tarjeta_leida As String = ""

    Public Sub New()
        Text = "Alta de cliente"
        Size = New Size(760, 640)
        StartPosition = FormStartPosition.CenterScreen
        Panel_generales = New Panel With {.Dock = DockStyle.Fill, .AutoScroll = True}
        Panel_RESIDENTE = New Panel With {.Visible = False}
        Panel_fidelizacion = New Panel With {.Visible = False}
        Panel_controles = New Panel With {.Visible = False}
        Panel_EV2 = New Panel With {.Visible = False}
        Panel_invi_sara = New Panel With {.Visible = False}
        p_n_n_1 = New Panel
        GroupBox5 = New GroupBox With {.Text = "Tarjeta de credito"}
        GroupBox8 = New GroupBox With {.Text = "Documento"}
        Controls.Add(Panel_generales)

        Dim y = 10
        Dim fila = Function(texto As String, c As Control) As Control
                       Dim l As New Label With {.Text = texto, .Location = New Point(10, y + 3), .AutoSize = True}
                       c.Location = New Point(180, y)
                       c.Width = 260
                       Panel_generales.Controls.Add(l)
                       Panel_generales.Controls.Add(c)
                       y += 28
                       Return l
                   End Function
        ncod = New TextBox With {.ReadOnly = True}
        faltaalta = New TextBox : F_NACIMIENTO = New TextBox : fexpedicion = New TextBox : fcaducidad = New TextBox
        f_ex_doc = New TextBox : f_cad_doc = New TextBox
        nombrealta = New TextBox : apellidosalta = New TextBox : apellidosalta2 = New TextBox : DNI = New TextBox
        telefonoalta = New TextBox : telefonoalta2 = New TextBox : emailalta = New TextBox : direccion = New TextBox
        cod_postal = New TextBox : ntarjeta = New TextBox : pw1 = New TextBox With {.UseSystemPasswordChar = True}
        pw2 = New TextBox With {.UseSystemPasswordChar = True}
        TIT_TARJ = New TextBox : N_TARJ = New TextBox : CAD_TARJ_M = New TextBox : CAD_TARJ_A = New TextBox
        paisexpedicion = New TextBox : iso_nacionalidad = New TextBox
        Tcli = New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
        tip_doc_dni = New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
        tip_doc_dni.Items.AddRange({"Seleccione documento", "DNI", "Pasaporte", "Permiso de conducir", "Carta de identidad", "Permiso de residencia", "NIE", "CIF"})
        tip_resi = New ComboBox With {.DropDownStyle = ComboBoxStyle.DropDownList}
        tip_resi.Items.AddRange({"Sin definir", "Residente Ibiza, Mallorca o Menorca", "Residente Formentera", "Residente Formentera (otro)", "No residente"})
        pais = New ComboBox : prov = New ComboBox : municipio = New ComboBox : f_pago = New ComboBox
        t_i_combo = New ComboBox : PROV_NACIMIENTO = New ComboBox
        CheckBox2 = New CheckBox With {.Text = "Sin huella"} : CheckBox3 = New CheckBox With {.Text = "Sin tarjeta"}
        permi_dni = New CheckBox With {.Text = "Puede identificarse con documento"}
        permi_huella = New CheckBox With {.Text = "Puede identificarse con huella"}
        permi_tarj = New CheckBox With {.Text = "Puede identificarse con tarjeta"}
        impr_hoja = New CheckBox With {.Text = "Imprimir hoja de alta"}
        AC_GE_CE = New CheckBox With {.Text = "Acepta gestion de certificados"}
        AC_PB = New CheckBox With {.Text = "Acepta publicidad"}
        RadioButton1 = New RadioButton With {.Text = "Hombre"} : RadioButton2 = New RadioButton With {.Text = "Mujer"}
        n_max_cli = New Label With {.Text = If(My.Settings.idioma = "2", "Illimité", If(My.Settings.idioma = "3", "Unlimited", "Ilimitado"))}
        result_sara = New Label With {.Text = "Sin comprobar"}
        Label_EVO_RESI = New Label : Label83 = New Label : Label42 = New Label : Label43 = New Label
        Label15 = fila("Codigo", ncod)
        Label5 = fila("Fecha de alta", faltaalta)
        fila("Nombre", nombrealta)
        fila("Apellido 1º", apellidosalta)
        fila("Apellido 2º", apellidosalta2)
        fila("Tipo de documento", tip_doc_dni)
        fila("Numero de documento", DNI)
        Label42 = fila("Fecha de expedicion", fexpedicion)
        Label43 = fila("Fecha de caducidad", fcaducidad)
        fila("Fecha de nacimiento", F_NACIMIENTO)
        fila("Telefono", telefonoalta)
        fila("Telefono 2º", telefonoalta2)
        fila("Correo electronico", emailalta)
        Label45 = fila("Direccion", direccion)
        fila("Codigo postal", cod_postal)
        fila("Pais", pais)
        fila("Provincia", prov)
        fila("Municipio", municipio)
        fila("Tipo de cliente", Tcli)
        fila("Forma de pago", f_pago)
        fila("Residencia", tip_resi)
        fila("N. Tarjeta", ntarjeta)
        Label24 = New Label With {.Text = "Huella", .AutoSize = True, .Location = New Point(640, 396)}
        Panel_generales.Controls.Add(Label24)
        fila("Contraseña", pw1)
        fila("Repita contraseña", pw2)
        Label83 = fila("Maximo de clientes", n_max_cli)
        For Each c As Control In {permi_dni, permi_huella, permi_tarj, CheckBox2, CheckBox3, impr_hoja, AC_GE_CE, AC_PB, RadioButton1, RadioButton2}
            c.Location = New Point(If(c Is RadioButton2 OrElse c Is CheckBox3, 300, 10), y)
            c.AutoSize = True
            Panel_generales.Controls.Add(c)
            If c IsNot RadioButton1 AndAlso c IsNot CheckBox2 Then y += 24
        Next
        For Each c As Control In {GroupBox5, GroupBox8, Panel_EV2, Panel_invi_sara, p_n_n_1, Panel_RESIDENTE, Panel_fidelizacion, Panel_controles}
            c.Visible = c Is GroupBox5 OrElse c Is GroupBox8 OrElse c Is p_n_n_1
        Next
        GroupBox5.SetBounds(460, 10, 270, 130)
        For Each par In {Tuple.Create("Titular", CType(TIT_TARJ, Control)), Tuple.Create("Numero", CType(N_TARJ, Control)), Tuple.Create("Mes", CType(CAD_TARJ_M, Control)), Tuple.Create("Año", CType(CAD_TARJ_A, Control))}
            Dim n = GroupBox5.Controls.Count \ 2
            GroupBox5.Controls.Add(New Label With {.Text = par.Item1, .Location = New Point(8, 22 + n * 26), .AutoSize = True})
            par.Item2.SetBounds(80, 20 + n * 26, 180, 22)
            GroupBox5.Controls.Add(par.Item2)
        Next
        GroupBox8.SetBounds(460, 150, 270, 80)
        GroupBox8.Controls.Add(New Label With {.Text = "Expedicion / caducidad", .Location = New Point(8, 22), .AutoSize = True})
        f_ex_doc.SetBounds(8, 44, 120, 22) : f_cad_doc.SetBounds(140, 44, 120, 22)
        GroupBox8.Controls.AddRange({f_ex_doc, f_cad_doc})
        Panel_generales.Controls.AddRange({GroupBox5, GroupBox8, Panel_EV2, Panel_invi_sara, p_n_n_1, Panel_RESIDENTE, Panel_fidelizacion, Panel_controles})
        Panel_invi_sara.SetBounds(460, 240, 270, 60)
        Panel_invi_sara.Controls.Add(result_sara)
        Panel_invi_sara.Controls.Add(t_i_combo)
        t_i_combo.Top = 24
        Panel_EV2.Controls.Add(Label_EVO_RESI)
        Panel_RESIDENTE.Controls.AddRange({paisexpedicion, iso_nacionalidad, PROV_NACIMIENTO})
        PictureBox17 = New PictureBox : PictureBox18 = New PictureBox : PictureBox19 = New PictureBox : PictureBox20 = New PictureBox
        PictureBox21 = New PictureBox : PictureBox22 = New PictureBox : PictureBox23 = New PictureBox
        guar = New Button With {.Text = "Guardar"}
        Button5 = New Button With {.Text = "Imprimir tarjeta", .Enabled = False}
        Button4 = New Button With {.Text = "Tomar huella"}
        Button4b = New Button With {.Text = "Capturar documento"}
        Button_sig1 = New Button With {.Text = "Siguiente"} : Button_sig_2 = New Button With {.Text = "Siguiente", .Visible = False}
        For Each b In {guar, Button5, Button4, Button4b}
            b.SetBounds(460, 320 + (Array.IndexOf({guar, Button5, Button4, Button4b}, b)) * 36, 160, 30)
            Panel_generales.Controls.Add(b)
        Next
        p_n_n_1.Controls.Add(Button_sig1)
        listclie.llenar_tipos_cliente(Tcli)
        Panel_EV2.Controls.Add(Button_sig_2)
    End Sub

    ''' <summary>Opens the card reader's serial port (opciones' third port); Timer2 puts what it reads in ntarjeta.</summary>
    Public Sub conectar_pcr()
        Try
            sppuerto3.Close()
            sppuerto3.BaudRate = 9600
            sppuerto3.PortName = opciones.cmbPort3.Text
            sppuerto3.Open()
        Catch ex As Exception
            MsgBox(ex.Message, vbCritical)
        End Try
    End Sub

    Private Sub sppuerto3_DataReceived(sender As Object, e As SerialDataReceivedEventArgs) Handles sppuerto3.DataReceived
        tarjeta_leida = sppuerto3.ReadExisting().Trim()
    End Sub

    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        If tarjeta_leida <> "" Then
            ntarjeta.Text = tarjeta_leida
            permi_tarj.Checked = True
            tarjeta_leida = ""
        End If
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        HUELLA_FIR = NSDK.NSDK_GetUserFIR()
        If HUELLA_FIR <> "" Then permi_huella.Checked = True
    End Sub

    Private Sub CheckBox2_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox2.CheckedChanged
        If CheckBox2.Checked Then permi_huella.Checked = False
        permi_huella.Enabled = Not CheckBox2.Checked
        Button4.Enabled = Not CheckBox2.Checked
    End Sub

    Private Sub Button4b_Click(sender As Object, e As EventArgs) Handles Button4b.Click
        If DNI.Text = "" Then
            MsgBox("Primero introduzca el numero de documento de identidad")
            Exit Sub
        End If
        Captura_WebCam.DNI = DNI.Text
        Captura_WebCam.picCapture.Visible = True
        Captura_WebCam.Show()
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Dim doc As New Drawing.Printing.PrintDocument()
        doc.PrinterSettings.PrinterName = My.Settings.impresora
        AddHandler doc.PrintPage, Sub(s, ev)
                                      ev.Graphics.DrawString(nombrealta.Text & " " & apellidosalta.Text & vbCrLf & ncod.Text & vbCrLf & ntarjeta.Text, New Font("Arial", 12), Brushes.Black, 10, 10)
                                  End Sub
        doc.Print()
    End Sub

    Private Sub guar_Click(sender As Object, e As EventArgs) Handles guar.Click
        If nombrealta.Text = "" Then
            MsgBox("Introduzca el nombre")
            Exit Sub
        End If
        If pw1.Text <> pw2.Text Then
            MsgBox("Las contraseñas no coinciden")
            Exit Sub
        End If
        If documento_erroneo() Then
            MsgBox(If(tip_doc_dni.SelectedIndex = 7, "CIF ERRONEO", "DNI ERRONEO"))
            Exit Sub
        End If
        If DNI.Text <> "" AndAlso Form1.ex_dni_cli(DNI.Text) > 0 Then
            MsgBox("Ya existe otro usuario con ese numero de documento")
            Exit Sub
        End If
        guardar_cliente()
        If Form1.modo_rellenar_dat_fact Then rellenar_factura()
        If impr_hoja.Checked Then CREAR_PDF.CREAR()
        Hide()
        vaciar(Panel_generales)
        HUELLA_FIR = ""
    End Sub

    ''' <summary>As listclie.validate_dni: a DNI/NIE whose last letter is not its check letter, or a malformed CIF.</summary>
    Private Function documento_erroneo() As Boolean
        Try
            If tip_doc_dni.SelectedIndex = 7 Then Return Not LETRA_DNI.validar_CIF(DNI.Text)
            If tip_doc_dni.SelectedIndex <> 1 AndAlso tip_doc_dni.SelectedIndex <> 6 Then Return False
            Return LETRA_DNI.GetDcNif(Mid(DNI.Text, 1, Len(DNI.Text) - 1)) <> Mid(DNI.Text, Len(DNI.Text), 1)
        Catch
            Return False
        End Try
    End Function

    ''' <summary>Empties the entry fields for the next customer.</summary>
    Private Sub vaciar(padre As Control)
        For Each c As Control In padre.Controls
            If TypeOf c Is TextBox Then c.Text = ""
            vaciar(c)
        Next
    End Sub

    ''' <summary>Opened from an invoice (Form1.modo_rellenar_dat_fact): the new customer becomes the invoice's customer.</summary>
    Private Sub rellenar_factura()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(v) TypeOf v Is alta_FACTURAS_A_CLIENTES_TPV OrElse TypeOf v Is crear_factura).ToList()
            poner(f, "ID_CLI", ncod.Text)
            poner(f, "N_CLI", nombrealta.Text)
            poner(f, "APE_CLI", Trim(apellidosalta.Text & " " & apellidosalta2.Text))
            poner(f, "DNI_CLI", DNI.Text)
            poner(f, "DIRECC_CLI", direccion.Text)
            poner(f, "tel_cli", telefonoalta.Text)
        Next
    End Sub

    ''' <summary>The invoice windows' fields are Friend, which late binding can't reach: they are found by name.</summary>
    Private Shared Sub poner(f As Form, nombre As String, valor As String)
        f.Controls.Find(nombre, True)(0).Text = valor
    End Sub

    Private Shared Function fecha(texto As String) As Object
        Dim d As Date
        If Date.TryParse(texto, d) Then Return d
        Return DBNull.Value
    End Function

    Private Shared Function marca(c As CheckBox) As String
        Return If(c.Checked, "1", "0")
    End Function

    Private Shared Function ejecutar(sql As String, ParamArray valores() As Object) As Object
        Using con As New MySql.Data.MySqlClient.MySqlConnection(Form1.constr), cmd As New MySql.Data.MySqlClient.MySqlCommand(sql, con)
            For i = 0 To valores.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            con.Open()
            If sql.StartsWith("SELECT") Then Return cmd.ExecuteScalar()
            Return cmd.ExecuteNonQuery()
        End Using
    End Function

    ''' <summary>Four-digit code of the row of that table with that description ("0000" when none).</summary>
    Private Shared Function codigo_de(tabla As String, descripcion As String) As String
        Dim id = ejecutar("SELECT id FROM " & tabla & " WHERE descripcion=@p0 ORDER BY id", descripcion)
        If id Is Nothing OrElse IsDBNull(id) Then Return "0000"
        Return Convert.ToString(id).PadLeft(4, "0"c)
    End Function

    ''' <summary>Stores the customer entered here under the code in ncod (the next free one when empty).</summary>
    Public Sub guardar_cliente()
        If ncod.Text = "" Then ncod.Text = Form1.ultcli()
        Dim sql = "INSERT INTO CLIENTES (id, nombre, apellidos, APELLIDOS_2, dni, TIPO_DOC, telefono, telefono_2, EMAIL, direccion, COD_POSTAL, " &
            "municipio, n_provincia, fechaalta, FECHA_NACIMIENTO, F_EXPEDICION, F_CADUCIDAD, TIPO_CLIENTE, password, n_tarjeta, activo, " &
            "forma_de_pago, PUEDE_USAR_DNI, PUEDE_USAR_HUELLA, PUEDE_USAR_TARJETA, UserFIR, ACEPTA_GESTION_CERTIFICADOS, ACEPTA_PUBLICIDAD, " &
            "TARJETA_CREDITO_TITULAR, TARJETA_CREDITO_NUMERO, TARJETA_CREDITO_MES_CADUCIDAD, TARJETA_CREDITO_ANO_CADUCIDAD, TIPO_RESIDENTE, " &
            "PAIS_EXPEDICION, NACIONALIDAD, SEXO, TIPO_INVITADO, ultima_modificacion, pais, provincia, saldo, saldo_regalo, puntos) VALUES (" &
            String.Join(", ", Enumerable.Range(0, 43).Select(Function(i) "@p" & i)) & ")"
        Dim valores As Object() = {ncod.Text, nombrealta.Text, apellidosalta.Text, apellidosalta2.Text, DNI.Text, Math.Max(tip_doc_dni.SelectedIndex, 0).ToString,
            telefonoalta.Text, telefonoalta2.Text, emailalta.Text, direccion.Text, cod_postal.Text, municipio.Text, If(prov.SelectedIndex > 0, prov.Text, ""),
            If(fecha(faltaalta.Text) Is DBNull.Value, Now.Date, fecha(faltaalta.Text)), fecha(F_NACIMIENTO.Text), fecha(fexpedicion.Text),
            fecha(fcaducidad.Text), Math.Max(Tcli.SelectedIndex, 0).ToString, pw1.Text, ntarjeta.Text, "0",
            codigo_de("FORMAS_DE_PAGO", f_pago.Text), marca(permi_dni), marca(permi_huella), marca(permi_tarj), HUELLA_FIR,
            marca(AC_GE_CE), marca(AC_PB), TIT_TARJ.Text, N_TARJ.Text, CAD_TARJ_M.Text, CAD_TARJ_A.Text, Math.Max(tip_resi.SelectedIndex, 0).ToString,
            paisexpedicion.Text, iso_nacionalidad.Text, If(RadioButton1.Checked, "M", If(RadioButton2.Checked, "F", "")),
            Math.Max(t_i_combo.SelectedIndex, 0).ToString, Now.Date, codigo_de("PAISES", pais.Text), codigo_de("PROVINCIAS", prov.Text), "0", "0", "0"}
        ejecutar(sql, valores)
        If HUELLA_FIR <> "" Then NSDK.NSDK_AddFIR(HUELLA_FIR, CInt(ncod.Text))
    End Sub
End Class
