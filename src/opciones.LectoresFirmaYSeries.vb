' Handles part of the options form, where checkboxes and buttons write their choices into
' My.Settings and call Save. Most flags are stored as "1"/"0" strings, and some handlers also pass
' the value to Form1.insertar_CONFIGURACION or switch timers and controls on other forms. Two
' serial readers share one pattern. conectar_pcr or conectar_bm opens the port and subscribes a
' DataReceived handler, and that handler passes the text to DATA_RECI_3 or DATA_RECI_4, which
' gather chunks until a configured length is reached and then publish the result. Timer2 or Timer3
' then copies the published text into a label on the UI thread. Within these methods, each
' reader's buffers are read and written only under that reader's own lock object, because
' DataReceived runs on a thread other than the UI thread.
Imports System
Imports ThoughtWorks.QRCode
Imports System.Io
Imports System.Drawing.Imaging
Imports System.Threading.Thread
Imports System.IO.Ports
Imports System.Drawing.Printing
Imports Microsoft.VisualBasic
Imports System.Security
Imports System.Drawing
Imports System.Data.Odbc
Imports System.Diagnostics
Imports System.Windows.Forms

Partial Public Class opciones
    Inherits Form

    ''' <summary>
    ''' Guards temp_ddd_rec_1 and ddd_recib_1, which DATA_RECI_3 writes on the serial thread while
    ''' Timer2_Tick reads and clears them on the UI thread.
    ''' </summary>
    Private ReadOnly lock_pcr As New Object
    ''' <summary>
    ''' Guards temp_ddd_rec_4 and ddd_recib_4 in the same way, shared by DATA_RECI_4 and
    ''' Timer3_Tick.
    ''' </summary>
    Private ReadOnly lock_bm As New Object

    ''' <summary>
    ''' Stores the flag as the strings "True"/"False", unlike most flags here, which use "1"/"0".
    ''' </summary>
    Private Sub CheckBox81_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox81.CheckedChanged
        Dim tx As String
        If CheckBox81.Checked = True Then

            Try
                MainWindow.init()

            Catch ex As Exception
                ' A failure in MainWindow.init only shows this message, and the setting is still
                ' saved as "True" below.
                MsgBox("Error cargando el panel de firma")

            End Try

            tx = "True"
        Else
            tx = "False"
        End If


        My.Settings.usar_firma = tx
        My.Settings.Save()
    End Sub

    Private Sub Button39_Click(sender As Object, e As EventArgs) Handles Button39.Click
        My.Settings.texto_firma = Text_firma.Text
        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' Applies the chosen printer to PrintDocument1 and persists its name; cancelling the dialog
    ''' changes nothing.
    ''' </summary>
    Private Sub Button40_Click(sender As Object, e As EventArgs) Handles Button40.Click

        If prtDialog.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            PrintDocument1.PrinterSettings = prtDialog.PrinterSettings
            My.Settings.impresora_etiquetas = prtDialog.PrinterSettings.PrinterName
            My.Settings.Save()
        End If
    End Sub

    Private Sub CheckBox82_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox82.CheckedChanged
        Dim XX As String

        If CheckBox82.Checked = True Then
            XX = "1"
            ' Also mirrors the choice onto altacliente.impr_hoja, so that form shows it without
            ' reloading settings.
            altacliente.impr_hoja.Checked = True
        Else
            altacliente.impr_hoja.Checked = False
            XX = "0"
        End If
        My.Settings.impri_hoja_alta = XX
        My.Settings.Save()
    End Sub

    Private Sub Button41_Click(sender As Object, e As EventArgs) Handles Button41.Click
        If OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        ruta_anexo.Text = OpenFileDialog1.FileName

        My.Settings.ruta_anexo = ruta_anexo.Text
        My.Settings.Save()
    End Sub

    Private Sub TabPage9_Click(sender As Object, e As EventArgs) Handles TabPage9.Click

    End Sub

    Private Sub Button45_Click(sender As Object, e As EventArgs) Handles Button45.Click
        conectar_dni()
    End Sub

    Private Sub Button44_Click(sender As Object, e As EventArgs) Handles Button44.Click
        sppuerto2.Close()
        lblestado2.Text = "DESCONECTADO"
    End Sub

    Private Sub CheckBox83_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox83.CheckedChanged
        Dim XX As String
        If CheckBox83.Checked = True Then
            XX = "1"
        Else
            XX = "0"
        End If
        My.Settings.usar_dni = XX
        My.Settings.Save()
    End Sub

    Private Sub cmbPort2_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPort2.SelectedIndexChanged

    End Sub

    Private Sub Button42_Click(sender As Object, e As EventArgs) Handles Button42.Click

        My.Settings.puerto_dni = cmbPort2.Text
        My.Settings.Save()
        ' After saving locally, the same port name is also passed to Form1.insertar_CONFIGURACION
        ' under the key "p_dni.dp".
        Form1.insertar_CONFIGURACION("p_dni.dp", My.Settings.puerto_dni, True)
    End Sub

    Private Sub Button46_Click(sender As Object, e As EventArgs) Handles Button46.Click
        ' np becomes "1" only when the typed text matches the setting clave_np exactly, including
        ' case. np also decides whether Ventana_emergente shows Button4 and Button5.
        If navi_pass.Text = My.Settings.clave_np Then
            My.Settings.np = "1"
        Else
            My.Settings.np = "0"
        End If
        My.Settings.Save()
        Form1.insertar_CONFIGURACION("np.dp", My.Settings.np, True)
    End Sub

    Private Sub Button43_Click(sender As Object, e As EventArgs) Handles Button43.Click
        If sppuerto2.IsOpen = True Then
            ' WriteLine appends the port's NewLine string after the typed text.
            sppuerto2.WriteLine(txtenvia2.Text)

        Else
            MsgBox("NO ESTAS CONECTADO", vbExclamation)
        End If
    End Sub

    Private Sub Button47_Click(sender As Object, e As EventArgs) Handles Button47.Click
        If sppuerto2.IsOpen = True Then
            ' Sends a fixed four-byte command, the same one leer_mrz sends; nothing is written
            ' when the port is closed.
            Dim cmd() As Byte = {&H49, &H0, &H0, &H0}
            sppuerto2.Write(cmd, 0, cmd.Length)
        Else
            MsgBox("NO ESTAS CONECTADO", vbExclamation)
        End If
    End Sub

    ''' <summary>
    ''' Sends the same command as Button47_Click, callable from code instead of the button.
    ''' </summary>
    Sub leer_mrz()
        If sppuerto2.IsOpen = True Then
            Dim cmd() As Byte = {&H49, &H0, &H0, &H0}
            sppuerto2.Write(cmd, 0, cmd.Length)
        Else
            MsgBox("NO ESTAS CONECTADO", vbExclamation)
        End If
    End Sub

    Private Sub Ult_lectura_Click(sender As Object, e As EventArgs) Handles Ult_lectura.Click

    End Sub

    Private Sub Button48_Click(sender As Object, e As EventArgs) Handles Button48.Click

        ' Sets solicitado before feeding a fixed sample string straight to DATA_RECI, which
        ' exercises that path without a connected reader.
        solicitado = "altacliente"

        DATA_RECI("IDESPAAA000000100000000T<<<<<<8001014M3001015ESP<<<<<<<<<<<4PRUEBA<EJEMPLO<<JUAN<<<<<<<<<<")


    End Sub

    Private Sub CheckBox84_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox84.CheckedChanged

        Dim X As String

        If CheckBox84.Checked = True Then
            X = "1"

            ' TopMost and the visibility of the two buttons are set before Show, and the window is
            ' placed at the stored V_E_X/V_E_Y coordinates.
            Ventana_emergente.TopMost = True
            If My.Settings.np = "1" Then
                Ventana_emergente.Button4.Visible = True
                Ventana_emergente.Button5.Visible = True
            Else
                Ventana_emergente.Button4.Visible = False
                Ventana_emergente.Button5.Visible = False

            End If
            Ventana_emergente.Location = New System.Drawing.Point(My.Settings.V_E_X, My.Settings.V_E_Y)
            Ventana_emergente.Show()
        Else

            Ventana_emergente.TopMost = False
            ' Hide keeps the same instance, so checking the box again reuses it.
            Ventana_emergente.Hide()
            X = "0"
        End If

        My.Settings.vent_emer = X
        My.Settings.Save()

    End Sub

    ''' <summary>
    ''' Runs on the UI thread, so it can update Ult_lectura3. It clears the published value and the
    ''' partial buffer together, so any chunk gathered after a publish but before this tick is
    ''' discarded.
    ''' </summary>
    Private Sub Timer2_Tick(sender As Object, e As EventArgs) Handles Timer2.Tick
        SyncLock lock_pcr
            If ddd_recib_1 <> "" Then
                Ult_lectura3.Text = ddd_recib_1
                ddd_recib_1 = ""
                temp_ddd_rec_1 = ""
            End If
        End SyncLock
    End Sub

    Private Sub Button49_Click(sender As Object, e As EventArgs) Handles Button49.Click

        My.Settings.puerto_pcr = cmbPort3.Text
        My.Settings.Save()
    End Sub

    Private Sub Button52_Click(sender As Object, e As EventArgs) Handles Button52.Click
        conectar_pcr()
        Timer2.Enabled = True
    End Sub


    ''' <summary>
    ''' Opens sppuerto3 at 9600 baud, 8 data bits, Parity 0 (None), StopBits 1 (One) and a 4-second
    ''' read timeout. If Open throws because the port is missing or busy, control jumps to the Catch
    ''' block, and the DataReceived handler is not attached.
    ''' </summary>
    Sub conectar_pcr()
        Try
            With sppuerto3
                .BaudRate = 9600
                .DataBits = 8
                .ReadTimeout = 4000
                .Parity = 0
                .StopBits = 1
                .PortName = cmbPort3.Text
                .Open()
                If .IsOpen = True Then
                    lblestado2.Text = "CONECTADO"

                    Timer2.Enabled = True
                Else
                    MsgBox("CONEXION FALLIDA!", vbCritical)
                End If
            End With
            ' Removing before adding keeps a single subscription even when connect is pressed
            ' several times; RemoveHandler with no existing subscription does nothing.
            RemoveHandler sppuerto3.DataReceived, AddressOf DataReceviedHandler_3
            AddHandler sppuerto3.DataReceived, AddressOf DataReceviedHandler_3

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical)

        End Try
    End Sub


    ''' <summary>
    ''' Same port settings as conectar_pcr, applied to sppuerto4 with cmbPort4 and lblestado4.
    ''' Unlike conectar_pcr, it does not enable its timer; Button59_Click does that after the call.
    ''' </summary>
    Sub conectar_bm()
        Try
            With sppuerto4
                .BaudRate = 9600
                .DataBits = 8
                .ReadTimeout = 4000
                .Parity = 0
                .StopBits = 1
                .PortName = cmbPort4.Text
                .Open()
                If .IsOpen = True Then
                    lblestado4.Text = "CONECTADO"

                Else
                    MsgBox("CONEXION FALLIDA!", vbCritical)
                End If
            End With
            RemoveHandler sppuerto4.DataReceived, AddressOf DataReceviedHandler_4
            AddHandler sppuerto4.DataReceived, AddressOf DataReceviedHandler_4

        Catch ex As Exception
            MsgBox(ex.Message, vbCritical)

        End Try
    End Sub

    ''' <summary>
    ''' Raised on a secondary thread by SerialPort. ReadExisting returns whatever is buffered at
    ''' that moment, which may be part of a reading or several readings joined together.
    ''' </summary>
    Sub DataReceviedHandler_3(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs)
        Dim textolee As String
        Dim port As Io.Ports.SerialPort
        port = CType(sender, Io.Ports.SerialPort)

        textolee = port.ReadExisting()
        DATA_RECI_3(textolee)

    End Sub
    Sub DataReceviedHandler_4(ByVal sender As Object, ByVal e As SerialDataReceivedEventArgs)
        Dim textolee As String
        Dim port As Io.Ports.SerialPort
        port = CType(sender, Io.Ports.SerialPort)

        textolee = port.ReadExisting()
        DATA_RECI_4(textolee)

    End Sub

    ''' <summary>
    ''' Appends each chunk to temp_ddd_rec_1 and publishes into ddd_recib_1 once the cleaned buffer
    ''' is long enough; the whole body runs under lock_pcr.
    ''' </summary>
    Sub DATA_RECI_3(ByVal DATA As String)
        SyncLock lock_pcr

        temp_ddd_rec_1 = temp_ddd_rec_1 + DATA
        Dim ua As Integer
        Dim ub As Integer
        Dim uc As Integer



        Dim Ini_trama As String = Chr(2)

        Dim Salto_linea As String = Chr(10)

        Dim Retorno_carro As String = Chr(13)
        Dim Fin_trama2 As String = Chr(27)
        ' The cleanup runs over the whole accumulated buffer on every call, so the removed STX
        ' (2), LF (10), ESC (27) and space characters never count toward the length check; vbLf is
        ' the same character as Chr(10).
        temp_ddd_rec_1 = Replace(temp_ddd_rec_1, Ini_trama, "")
        temp_ddd_rec_1 = Replace(temp_ddd_rec_1, Salto_linea, "")
        temp_ddd_rec_1 = Replace(temp_ddd_rec_1, vbLf, "")
        temp_ddd_rec_1 = Replace(temp_ddd_rec_1, Fin_trama2, "")

        temp_ddd_rec_1 = Replace(temp_ddd_rec_1, " ", "")

        ' Example: tam_tarj = "10". A first chunk of Chr(2) & "ABC 12" leaves "ABC12" (5
        ' characters) and the code waits. A next chunk of "34567" makes "ABC1234567" (10
        ' characters), which is published. If the setting is empty or not numeric, the chunks are
        ' kept and nothing is published. A value of 0 makes every chunk count as a complete
        ' read.
        If IsNumeric(My.Settings.tam_tarj) AndAlso Len(temp_ddd_rec_1) >= Int(My.Settings.tam_tarj) Then

            ddd_recib_1 = temp_ddd_rec_1

            ' Trim also drops any remaining white space at either end, such as a carriage return,
            ' from the published text.
            ddd_recib_1 = ddd_recib_1.Trim

            temp_ddd_rec_1 = ""

        End If
        End SyncLock
    End Sub
    ''' <summary>
    ''' Mirrors DATA_RECI_3 for the second reader, using temp_ddd_rec_4, ddd_recib_4, lock_bm and
    ''' the setting tam_tarj_bm.
    ''' </summary>
    Sub DATA_RECI_4(ByVal DATA As String)
        SyncLock lock_bm

        temp_ddd_rec_4 = temp_ddd_rec_4 + DATA
        Dim ua As Integer
        Dim ub As Integer
        Dim uc As Integer



        Dim Ini_trama As String = Chr(2)

        Dim Salto_linea As String = Chr(10)

        Dim Retorno_carro As String = Chr(13)
        Dim Fin_trama2 As String = Chr(27)
        temp_ddd_rec_4 = Replace(temp_ddd_rec_4, Ini_trama, "")
        temp_ddd_rec_4 = Replace(temp_ddd_rec_4, Salto_linea, "")
        temp_ddd_rec_4 = Replace(temp_ddd_rec_4, vbLf, "")
        temp_ddd_rec_4 = Replace(temp_ddd_rec_4, Fin_trama2, "")

        temp_ddd_rec_4 = Replace(temp_ddd_rec_4, " ", "")

        ' Example: with tam_tarj_bm = "8", a chunk "12 34" leaves "1234" (4 characters) and waits,
        ' and a next chunk "5678" makes "12345678", which is published. A non-numeric setting
        ' keeps accumulating without publishing.
        If IsNumeric(My.Settings.tam_tarj_bm) AndAlso Len(temp_ddd_rec_4) >= Int(My.Settings.tam_tarj_bm) Then

            ddd_recib_4 = temp_ddd_rec_4

            ddd_recib_4 = ddd_recib_4.Trim


            temp_ddd_rec_4 = ""
        End If
        End SyncLock
    End Sub

    Private Sub Button51_Click(sender As Object, e As EventArgs) Handles Button51.Click
        ' Stops Timer2 along with closing the port, so no further readings are copied to the
        ' label.
        sppuerto3.Close()
        lblestado2.Text = "DESCONECTADO"
        Timer2.Enabled = False
    End Sub

    Private Sub cmbPort_SelectedIndexChanged(sender As Object, e As EventArgs) Handles cmbPort.SelectedIndexChanged

    End Sub

    Private Sub Button53_Click(sender As Object, e As EventArgs) Handles Button53.Click

        ' Saved as typed; DATA_RECI_3 accepts it only if IsNumeric passes.
        My.Settings.tam_tarj = tam_tarj.Text
        My.Settings.Save()
    End Sub

    Private Sub CheckBox85_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox85.CheckedChanged
        Dim XX As String
        If CheckBox85.Checked = True Then
            XX = "1"
        Else
            XX = "0"
        End If
        My.Settings.USAR_PCR = XX
        My.Settings.Save()
    End Sub

    Private Sub CheckBox86_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox86.CheckedChanged
        Dim XX As String

        ' When enabling and smpt_serv is empty, CONFIGURACION_correo is shown modally first. The
        ' flag is saved as "1" whatever happens in that dialog.
        If CheckBox86.Checked = True Then
            XX = "1"
            If My.Settings.smpt_serv = "" Then
                CONFIGURACION_correo.ShowDialog()
            End If
        Else
            XX = "0"
        End If
        My.Settings.mandar_pass = XX
        My.Settings.Save()
    End Sub

    Private Sub aviso_version3_Click(sender As Object, e As EventArgs) Handles aviso_version3.Click

    End Sub

    Private Sub Button54_Click(sender As Object, e As EventArgs) Handles Button54.Click
        My.Settings.asun_email = asun_email.Text
        My.Settings.text_email = text_email.Text
        My.Settings.Save()
        MsgBox("Memorizado")

    End Sub

    Private Sub Button55_Click(sender As Object, e As EventArgs) Handles Button55.Click

        ' Refreshes the Form1 relations grid before the dialog opens modally.
        Form1.showgrid_relaciones()
        Tipos_relaciones.ShowDialog()

    End Sub

    Private Sub Button56_Click(sender As Object, e As EventArgs) Handles Button56.Click
        My.Settings.puerto_bm = cmbPort4.Text
        My.Settings.Save()
    End Sub

    Private Sub Button59_Click(sender As Object, e As EventArgs) Handles Button59.Click
        conectar_bm()
        Timer3.Enabled = True
    End Sub

    ''' <summary>
    ''' Counterpart of Timer2_Tick for the second reader; it clears both buffers under lock_bm after
    ''' showing the value in Ult_lectura4.
    ''' </summary>
    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        SyncLock lock_bm
            If ddd_recib_4 <> "" Then
                Ult_lectura4.Text = ddd_recib_4
                ddd_recib_4 = ""
                temp_ddd_rec_4 = ""
            End If
        End SyncLock
    End Sub

    Private Sub Button60_Click(sender As Object, e As EventArgs) Handles Button60.Click
        My.Settings.tam_tarj_bm = tam_tarj_bm.Text
        My.Settings.Save()
    End Sub

    Private Sub Button58_Click(sender As Object, e As EventArgs) Handles Button58.Click
        ' Stops Timer3 with the port, matching Button59_Click, which starts it.
        sppuerto4.Close()
        lblestado4.Text = "DESCONECTADO"
        Timer3.Enabled = False
    End Sub

    Private Sub GroupBox30_Enter(sender As Object, e As EventArgs) Handles GroupBox30.Enter

    End Sub

    Private Sub CheckBox87_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox87.CheckedChanged
        Dim XX As String
        If CheckBox87.Checked = True Then
            XX = "1"
        Else
            XX = "0"
        End If
        My.Settings.USAR_bm_tc = XX
        My.Settings.Save()
    End Sub

    Private Sub CheckBox88_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox88.CheckedChanged
        Dim XX As String
        If CheckBox88.Checked = True Then
            XX = "1"
        Else
            XX = "0"
        End If
        My.Settings.sara_real = XX
        My.Settings.Save()
    End Sub

    Private Sub ruta_anexo_Click(sender As Object, e As EventArgs) Handles ruta_anexo.Click

    End Sub

    Private Sub Label66_Click(sender As Object, e As EventArgs) Handles Label66.Click

    End Sub

    Private Sub Button63_Click(sender As Object, e As EventArgs) Handles Button63.Click
        ' Saves only when the integer part is above zero: "7" is stored as "7", while "0" is
        ' silently not saved.
        If Int(d_val.Text) > 0 Then
            My.Settings.d_val_t_def = d_val.Text
            My.Settings.Save()
        End If

    End Sub

    Private Sub Label69_Click(sender As Object, e As EventArgs) Handles Label69.Click

    End Sub

    Private Sub Label70_Click(sender As Object, e As EventArgs) Handles Label70.Click

    End Sub

    Private Sub Button64_Click(sender As Object, e As EventArgs) Handles Button64.Click

        ' Stores all eight series fields as typed, in one Save.
        My.Settings.s1_serie = s1_serie.Text
        My.Settings.s2_serie = s2_serie.Text
        My.Settings.s3_serie = s3_serie.Text
        My.Settings.s4_serie = s4_serie.Text
        My.Settings.s1_epi = s1_epi.Text
        My.Settings.s2_epi = s2_epi.Text
        My.Settings.s3_epi = s3_epi.Text
        My.Settings.s4_epi = s4_epi.Text
        My.Settings.Save()
        MsgBox("Memorizado")

    End Sub

    Private Sub CheckBox90_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox90.CheckedChanged
        Dim XX As String
        If CheckBox90.Checked = True Then
            XX = "1"
        Else
            XX = "0"
        End If
        My.Settings.IngresoAComputarIRPFDiferenteBaseImpoIVA = XX
        My.Settings.Save()
        Form1.insertar_CONFIGURACION("IngresoAComputarIRPFDiferenteBaseImpoIVA.dp", My.Settings.IngresoAComputarIRPFDiferenteBaseImpoIVA, True)
    End Sub

    Private Sub CheckBox91_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox91.CheckedChanged
        Dim XX As String
        If CheckBox91.Checked = True Then
            XX = "1"
        Else
            XX = "0"
        End If
        My.Settings.IngresoAComputarIRPFDiferenteBaseImpoIVA1 = XX
        My.Settings.Save()
        Form1.insertar_CONFIGURACION("IngresoAComputarIRPFDiferenteBaseImpoIVA1.dp", My.Settings.IngresoAComputarIRPFDiferenteBaseImpoIVA1, True)
    End Sub

    Private Sub CheckBox93_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox93.CheckedChanged
        Dim XX As String
        If CheckBox93.Checked = True Then
            XX = "1"
        Else
            XX = "0"
        End If
        My.Settings.IngresoAComputarIRPFDiferenteBaseImpoIVA2 = XX
        My.Settings.Save()
        Form1.insertar_CONFIGURACION("IngresoAComputarIRPFDiferenteBaseImpoIVA2.dp", My.Settings.IngresoAComputarIRPFDiferenteBaseImpoIVA2, True)
    End Sub

    Private Sub CheckBox92_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox92.CheckedChanged
        Dim XX As String
        If CheckBox92.Checked = True Then
            XX = "1"
        Else
            XX = "0"
        End If
        My.Settings.IngresoAComputarIRPFDiferenteBaseImpoIVA3 = XX
        My.Settings.Save()
        Form1.insertar_CONFIGURACION("IngresoAComputarIRPFDiferenteBaseImpoIVA3.dp", My.Settings.IngresoAComputarIRPFDiferenteBaseImpoIVA3, True)
    End Sub

    Private Sub CheckBox94_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox94.CheckedChanged
        Dim XX As String
        If CheckBox94.Checked = True Then
            XX = "1"
            ' Enabling moves Form1.TabPage6 into Form1.TabControl2 by setting its Parent.
            ' Disabling only hides ARTICULOS.Panel1 and leaves the tab where it is.
            Form1.TabPage6.Parent = Form1.TabControl2
            ARTICULOS.Panel1.Visible = True
        Else
            ARTICULOS.Panel1.Visible = False
            XX = "0"
        End If
        My.Settings.controlar_empenos = XX
        My.Settings.Save()

        Form1.insertar_CONFIGURACION("c_emp.dp", My.Settings.controlar_empenos, True)

    End Sub

    Private Sub CheckBox95_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox95.CheckedChanged
        Dim XX As Boolean
        If CheckBox95.Checked = True Then
            XX = True

        Else
            XX = False
        End If
        ' Stored as a Boolean rather than a "1"/"0" string.
        My.Settings.usar_skin_hostal = XX
        My.Settings.Save()

    End Sub

    Private Sub Button65_Click(sender As Object, e As EventArgs) Handles Button65.Click
        ' The setting holds the result of encrip.EncriptarCadena, not the typed text.
        My.Settings.codcom = encrip.EncriptarCadena(cod_com.Text)
        My.Settings.Save()
        MsgBox("Memorizado")

    End Sub

    Private Sub CheckBox96_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox96.CheckedChanged
        If CheckBox96.Checked = True Then
            My.Settings.impr_tick_como_fact = "1"
        Else
            My.Settings.impr_tick_como_fact = "0"
        End If
        My.Settings.Save()
    End Sub

    Private Sub CheckBox97_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox97.CheckedChanged
        Dim XX As String
        If CheckBox97.Checked = True Then
            XX = "1"
            ' Form1.Timer_api is switched immediately, so the running state matches the saved flag
            ' without a restart.
            Form1.Timer_api.Enabled = True
        Else
            XX = "0"
            Form1.Timer_api.Enabled = False
        End If
        My.Settings.usar_api = XX
        My.Settings.Save()
    End Sub

    Private Sub Button66_Click(sender As Object, e As EventArgs) Handles Button66.Click
        My.Settings.r_in = r_in.Text
        My.Settings.Save()
    End Sub

    Private Sub Button67_Click(sender As Object, e As EventArgs) Handles Button67.Click
        My.Settings.r_out = r_out.Text
        My.Settings.Save()
    End Sub

    Private Sub CheckBox98_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox98.CheckedChanged
        Dim XX As String
        If CheckBox98.Checked = True Then
            XX = "1"
        Else
            XX = "0"
        End If
        My.Settings.crear_img_qr_tbai = XX
        My.Settings.Save()
    End Sub

    Private Sub CheckBox99_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox99.CheckedChanged
        Dim XX As String
        If CheckBox99.Checked = True Then
            XX = "1"
            ' Likewise starts or stops Form1.Timer_laguna at once to match importar_ventas_laguna.
            Form1.Timer_laguna.Enabled = True
        Else
            XX = "0"
            Form1.Timer_laguna.Enabled = False
        End If
        My.Settings.importar_ventas_laguna = XX
        My.Settings.Save()
    End Sub

    Private Sub Button68_Click(sender As Object, e As EventArgs) Handles Button68.Click
        ' All six fields are stored exactly as typed, with no validation, in one Save.
        My.Settings.ult_n_f_la = ult_n_f_la.Text
        My.Settings.ser_lag = ser_lag.Text
        My.Settings.bd_lag = bd_lag.Text
        My.Settings.por_lag = por_lag.Text
        My.Settings.usu_lag = usu_lag.Text
        My.Settings.pas_lag = pas_lag.Text
        My.Settings.Save()

    End Sub

    Private Sub Label86_Click(sender As Object, e As EventArgs) Handles Label86.Click

        ' Starts a process with a fixed address, so the system opens it with its default handler.
        Dim p As New Process()
        With p
            .StartInfo.FileName = "https://docs.example/manual-configuracion"
            .Start()
        End With
    End Sub

    Private Sub ComboBox4_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBox4.SelectedIndexChanged
        ' Index 0 shows Panel_VFD; this only affects the screen, and Button69_Click persists the
        ' choice.
        If ComboBox4.SelectedIndex = 0 Then
            Panel_VFD.Visible = True
        Else
            Panel_VFD.Visible = False
        End If
    End Sub

    Private Sub Button69_Click(sender As Object, e As EventArgs) Handles Button69.Click
        ' Stored as the SelectedIndex number, which is -1 when nothing is selected.
        My.Settings.tipo_display_secundario = ComboBox4.SelectedIndex
        My.Settings.Save()

    End Sub

    Private Sub Button71_Click(sender As Object, e As EventArgs) Handles Button71.Click
        My.Settings.r_i_v = r_i_v.Text
        My.Settings.Save()
        ' Resets the red colour set by r_i_v_Click, marking the path as saved.
        r_i_v.ForeColor = Color.Black
        MsgBox("Memorizado")
    End Sub

    Private Sub Button70_Click(sender As Object, e As EventArgs) Handles Button70.Click
        My.Settings.r_i_e = r_i_e.Text
        My.Settings.Save()
        r_i_e.ForeColor = Color.Black
        MsgBox("Memorizado")
    End Sub

    Private Sub CheckBox89_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox89.CheckedChanged
        Dim XX As String
        If CheckBox89.Checked = True Then
            XX = "1"
        Else
            XX = "0"
        End If
        My.Settings.no_usa_tarj = XX
        My.Settings.Save()

    End Sub

    Private Sub Button57_Click(sender As Object, e As EventArgs) Handles Button57.Click
        ' Passes the value to Form1.UPDATE_CONFIGURACION with 35, then assigns the local setting;
        ' Save is not called here.
        Form1.UPDATE_CONFIGURACION(url_sara.Text, 35)
        My.Settings.url_sara = url_sara.Text
        MsgBox("Memorizado")
    End Sub

    Private Sub r_i_e_TextChanged(sender As Object, e As EventArgs) Handles r_i_e.TextChanged

    End Sub

    Private Sub Button61_Click(sender As Object, e As EventArgs) Handles Button61.Click
        ' Only assigns the setting; Save is not called in this handler.
        My.Settings.rut_reg_bio = rut_reg_bio.Text
        MsgBox("Memorizado")

    End Sub

    Private Sub Button62_Click(sender As Object, e As EventArgs) Handles Button62.Click
        ' Only assigns the setting; Save is not called in this handler.
        My.Settings.rut_ide_bio = rut_ide_bio.Text
        MsgBox("Memorizado")

    End Sub

    Private Sub r_i_v_Click(sender As Object, e As EventArgs) Handles r_i_v.Click
        If OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        r_i_v.Text = OpenFileDialog1.FileName
        ' Red marks a chosen path that has not been stored yet; Button71_Click stores it and turns
        ' it black.
        r_i_v.ForeColor = Color.Red
    End Sub

    Private Sub r_i_e_Click(sender As Object, e As EventArgs) Handles r_i_e.Click
        OpenFileDialog1.ShowDialog()
        r_i_e.Text = OpenFileDialog1.FileName
        ' Turns the path red until Button70_Click stores it and resets the colour.
        r_i_e.ForeColor = Color.Red
    End Sub
End Class
