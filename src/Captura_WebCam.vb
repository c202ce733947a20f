' Drives a webcam capture dialog that previews a camera inside a picture box, freezes frames and
' saves them as JPEG files named from the current time plus DNI. Live preview runs through the
' DSCamCapture object started by INCIAR_cAM or INCIAR_cAM2. A parallel path talks to the avicap32
' capture window directly through SendMessage and the clipboard. Saved paths are left in Label2
' for single shots, or in Label_si_dos_a and Label_si_dos_b for a front and back pair, which
' Button12 passes to the PDF builder. CERRAR_TODO resets every control and releases the camera, so
' it must run before the form is hidden for reuse.
Imports System
Imports System.Data.SqlClient
Imports System.Drawing.Imaging
Imports System.Runtime.InteropServices

Public Class Captura_WebCam

    ''' <summary>
    ''' The avicap32 and user32 imports take window handles as Integer, matching hHwnd and the
    ''' ToInt32 handle passed by OpenPreviewWindow.
    ''' </summary>
    Public Declare Function SendMessage Lib "user32" _
       Alias "SendMessageA" _
       (ByVal hwnd As Integer, _
        ByVal wMsg As Integer, _
        ByVal wParam As Integer, _
        ByVal lParam As Object) As Integer

    Public Declare Function SetWindowPos Lib "user32" _
         Alias "SetWindowPos" _
        (ByVal hwnd As Integer, _
        ByVal hWndInsertAfter As Integer, _
        ByVal x As Integer, _
        ByVal y As Integer, _
        ByVal cx As Integer, _
        ByVal cy As Integer, _
        ByVal wFlags As Integer) As Integer

    Public Declare Function DestroyWindow Lib "user32" _
        (ByVal hndw As Integer) As Boolean

    Declare Function capCreateCaptureWindowA Lib "avicap32.dll" _
        (ByVal lpszWindowName As String, _
        ByVal dwStyle As Integer, _
        ByVal x As Integer, _
        ByVal y As Integer, _
        ByVal nWidth As Integer, _
        ByVal nHeight As Short, _
        ByVal hWndParent As Integer, _
        ByVal nID As Integer) As Integer

    Declare Function capGetDriverDescriptionA Lib "avicap32.dll" _
        (ByVal wDriver As Short, _
        ByVal lpszName As String, _
        ByVal cbName As Integer, _
        ByVal lpszVer As String, _
        ByVal cbVer As Integer) As Boolean

    ''' <summary>
    ''' Set False when INCIAR_cAM starts a session and True by CERRAR_TODO, so it reports whether
    ''' the last session has been closed.
    ''' </summary>
    Public FINALIZADO As Boolean
    WithEvents cam As New DSCamCapture
    Dim MyPicturesFolder As String = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
    Public form_destino
    ''' <summary>
    ''' Appended to every saved file name built by Button7, Button10 and Button11, so it must be set
    ''' before those buttons are used.
    ''' </summary>
    Public DNI As String
    Public es_dni As Boolean


    ''' <summary>
    ''' Each capture message below is an offset from this base, which equals the Windows WM_USER
    ''' value; for example, driver connect is &amp;H400 + 10.
    ''' </summary>
    Private Const WM_CAP As Short = &H400S
    Private Const WM_CAP_DRIVER_CONNECT As Integer = WM_CAP + 10
    Private Const WM_CAP_DRIVER_DISCONNECT As Integer = WM_CAP + 11
    Private Const WM_CAP_EDIT_COPY As Integer = WM_CAP + 30
    Private Const WM_CAP_SET_PREVIEW As Integer = WM_CAP + 50
    Private Const WM_CAP_SET_PREVIEWRATE As Integer = WM_CAP + 52
    Private Const WM_CAP_SET_SCALE As Integer = WM_CAP + 53
    Private Const WS_CHILD As Integer = &H40000000
    Private Const WS_VISIBLE As Integer = &H10000000
    Private Const SWP_NOMOVE As Short = &H2S
    Private Const SWP_NOSIZE As Short = 1
    Private Const SWP_NOZORDER As Short = &H4S
    Private Const HWND_BOTTOM As Short = 1

    ''' <summary>
    ''' Driver index used both as the capture window name and as the connect parameter; it is never
    ''' changed from 0, so the first driver is always used.
    ''' </summary>
    Private iDevice As Integer = 0
    ''' <summary>
    ''' Handle of the avicap window created by OpenPreviewWindow; Button3 sends its copy message
    ''' here, so it is only meaningful after a successful preview.
    ''' </summary>
    Private hHwnd As Integer

    ''' <summary>
    ''' The camera is released only when still connected, so closing after CERRAR_TODO has already
    ''' disposed it does nothing more.
    ''' </summary>
    Private Sub Form1_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If cam.IsConnected Then
            CERRAR_TODO()
        End If
    End Sub

    ''' <summary>
    ''' Enumerates capture drivers by index from 0 upward until the API reports no driver at that
    ''' index; if index 0 fails, the list stays empty.
    ''' </summary>
    Private Sub LoadDeviceList()

        '' Used to retrieve driver names 
        Dim strName As String = Space(100)
        Dim strVer As String = Space(100)

        Dim bReturn As Boolean
        Dim i As Integer

        Do
            '' Get Driver name and version 
            bReturn = capGetDriverDescriptionA(i, strName, 100, strVer, 100)

            '' If there was a driver, add the name 
            '' to the list 
            If bReturn Then
                lstDevices.Items.Add(strName.Trim())
            End If
            i = i + 1
        Loop Until bReturn = False

    End Sub

    ''' <summary>
    ''' Creates an avicap child window inside picCapture, connects it to the driver, and starts a
    ''' scaled preview. Button state reflects whether the connection succeeded.
    ''' </summary>
    Private Sub OpenPreviewWindow()

        Dim iHeight As Integer
        Dim iWidth As Integer

        '' Get the height of the picturebox holding the image 
        iHeight = picCapture.Height
        '' Get the width of the picturebox holding the image 
        iWidth = picCapture.Width

        '' Open Preview window in picturebox 
        hHwnd = capCreateCaptureWindowA(CStr(iDevice), _
                WS_VISIBLE Or WS_CHILD, 0, 0, 640, _
                480, picCapture.Handle.ToInt32, 0)

        '' Connect to device 
        If SendMessage(hHwnd, WM_CAP_DRIVER_CONNECT, _
                         iDevice, 0) Then

            '' Enable scaling and preview 
            SendMessage(hHwnd, WM_CAP_SET_SCALE, True, 0)
            ' The preview rate is in milliseconds per frame, so 66 gives roughly 15 frames a
            ' second.
            SendMessage(hHwnd, WM_CAP_SET_PREVIEWRATE, 66, 0)
            SendMessage(hHwnd, WM_CAP_SET_PREVIEW, True, 0)

            '' Cause fit to window 
            SetWindowPos(hHwnd, HWND_BOTTOM, 0, 0, _
                         picCapture.Width, picCapture.Height, _
                         SWP_NOMOVE Or SWP_NOZORDER)

            '' Enable/disable buttons 
            Button3.Enabled = True
            Button2.Enabled = True
            Button1.Enabled = False
        Else
            '' Error connecting to device close window 
            DestroyWindow(hHwnd)

            '' Allow to try again 
            Button3.Enabled = False
            Button2.Enabled = False
            Button1.Enabled = True
        End If
    End Sub

    Private Sub ClosePreviewWindow()

    End Sub


    '' Connect to the device and start the streaming 
    Private Sub ConnectToFirstCam()
        picCapture.Width = 680
        picCapture.Height = 500
        If cam.ConnectToDevice(0, 15, picCapture.ClientSize, _
             DSCamCapture.FrameSizes.s1600x1200, picCapture.Handle) Then
            cam.Start()
            Me.Text = "WebCam - Connected"

        Else
            Me.Text = "WebCam - Not Found"
        End If
    End Sub

    ''' <summary>
    ''' Lower-resolution variant at 640 by 480, used directly by INCIAR_cAM2 and as the fallback in
    ''' INCIAR_cAM.
    ''' </summary>
    Public Sub ConnectToFirstCam2()

        If cam.ConnectToDevice(0, 15, picCapture.ClientSize, DSCamCapture.FrameSizes.s640x480, picCapture.Handle) Then
            cam.Start()
            Me.Text = "WebCam - Connected"
        Else
            Me.Text = "WebCam - Not Found"
        End If
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        OpenPreviewWindow()
        picCapture.Height = 500
        picCapture.Width = 666
        Button1.Enabled = False
        Button2.Enabled = True
        Button3.Enabled = True
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ClosePreviewWindow()
        Button1.Enabled = True
        Button2.Enabled = False
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        ' Asks the capture window to copy its current frame to the clipboard, which is then read
        ' back as a Bitmap; if no bitmap is present nothing happens.
        SendMessage(hHwnd, WM_CAP_EDIT_COPY, 0, 0)
        '' Get image from clipboard and convert it to a bitmap. 
        Dim iData As IDataObject
        iData = Clipboard.GetDataObject()
        If (iData.GetDataPresent(GetType(System.Drawing.Bitmap))) Then
            Dim bitmap As System.Drawing.Image = _
              CType(iData.GetData(GetType(System.Drawing.Bitmap)), Bitmap)
            picCapture.Image = bitmap
            ClosePreviewWindow()
            Button3.Enabled = False
            Button2.Enabled = False
            Button1.Enabled = True
            'GUARDO LA FOTO PARA PODER GRABARLA MAS ADELANTE
            Dim nombre As String = Now.ToString
            nombre = Replace(nombre, "/", "")
            nombre = Replace(nombre, ":", "")
            nombre = Replace(nombre, " ", "")
            SaveFileDialog1.FileName = nombre
            SaveFileDialog1.Filter = "Archivo jpg|*.jpg"
            If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
                bitmap.Save(SaveFileDialog1.FileName, ImageFormat.Jpeg)
                Label2.Text = SaveFileDialog1.FileName
                ' Hiding rather than closing keeps the form and Label2's saved path available
                ' after a successful save; cancelling the dialog keeps the form open.
                Me.Hide()
            End If
        End If
    End Sub

    Private Sub Captura_WebCam_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub
    ''' <summary>
    ''' The fallback runs only if the high-resolution connect throws; a connect that simply returns
    ''' False leaves the title at "Not Found" with no retry.
    ''' </summary>
    Public Sub INCIAR_cAM()
        picCapture2.Visible = False
        picCapture.Visible = True
        FINALIZADO = False
        Try
            ConnectToFirstCam()
        Catch ex As Exception
            ConnectToFirstCam2()
        End Try
    End Sub

    Public Sub INCIAR_cAM2()
        ' Anchoring to all four sides lets the preview grow with the form, and SizeChanged then
        ' resizes the camera window.
        picCapture.Anchor = AnchorStyles.Top Or AnchorStyles.Bottom Or AnchorStyles.Left Or AnchorStyles.Right
        ConnectToFirstCam2()
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Blanking Label2 before hiding clears any saved path when the dialog is cancelled.
        Label2.Text = ""
        CERRAR_TODO()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Restores the initial single-shot layout, clears both side previews, and resets the side
    ''' labels to the "-" placeholder that Button6 tests. It disposes the camera only if it is
    ''' connected.
    ''' </summary>
    Public Sub CERRAR_TODO()
        picCapture.Visible = True
        picCapture2.Visible = False
        Button8.Visible = False
        Button7.Enabled = False
        Button10.Enabled = False
        Button12.Enabled = False
        Button11.Enabled = False
        PictureBox1.Image = Nothing
        PictureBox2.Image = Nothing
        Panel_si_dos.Visible = False
        Label_si_dos_a.Text = "-"
        CheckBox1.Checked = False
        Label_si_dos_b.Text = "-"
        Button6.Visible = True
        FINALIZADO = True
        If cam.IsConnected Then
            cam.Dispose()
        End If
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        Try
            ' If picCapture2 holds no image the cast yields Nothing and RotateFlip throws, which
            ' the handler reports as a request to capture first.
            Dim myImage As Bitmap = CType(picCapture2.Image, Bitmap)
            myImage.RotateFlip(RotateFlipType.Rotate90FlipNone)
            picCapture2.Image = myImage
        Catch ex As Exception
            MsgBox("Captura la imagen antes")
        End Try
    End Sub

    ''' <summary>
    ''' Freezes the current frame: it swaps to picCapture2, writes the frame to the temp folder, and
    ''' enables saving as a single shot or as the front side.
    ''' </summary>
    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        picCapture2.Visible = True
        picCapture.Visible = False
        Button10.Enabled = True
        'guardo la foto
        Dim nombre As String
        Dim anyo1 As String = Now.Year
        Dim mes1 As String = Now.Month
        Dim dia1 As String = Now.Day
        Dim hora1 As String = Now.Hour
        Dim minuto1 As String = Now.Minute
        Dim segundo1 As String = Now.Second
        ' Each part is zero-padded to two digits so names sort by time; for example, month 3
        ' becomes "03", giving a 14-character year-to-second stamp.
        If Len(mes1) < 2 Then
            mes1 = "0" & mes1
        End If
        If Len(dia1) < 2 Then
            dia1 = "0" & dia1
        End If
        If Len(hora1) < 2 Then
            hora1 = "0" & hora1
        End If
        If Len(minuto1) < 2 Then
            minuto1 = "0" & minuto1
        End If
        If Len(segundo1) < 2 Then
            segundo1 = "0" & segundo1
        End If
        nombre = anyo1 & mes1 & dia1 & hora1 & minuto1 & segundo1
        ' The numeric parts hold none of these characters, so the removals only affect stamps
        ' built with DNI in the sibling handlers.
        nombre = Replace(nombre, "/", "")
        nombre = Replace(nombre, "\", "")
        nombre = Replace(nombre, "-", "")
        nombre = Replace(nombre, ":", "")
        nombre = Replace(nombre, " ", "")
        nombre = Replace(nombre, ".", "")
        ' A 14-character stamp is padded with 26 zeros to reach 40 characters; the padding keeps
        ' every name the same length.
        While Len(nombre) < 40
            nombre = nombre & "0"
        End While

        cam.SaveCurrentFrame("C:\infoLanmeto\img_temp\" & nombre & ".jpeg", System.Drawing.Imaging.ImageFormat.Jpeg)
        Label2.Text = "C:\infoLanmeto\img_temp\" & nombre & ".jpeg"
        Button7.Enabled = True
        ' The back-side button opens only in two-sided mode once a front image is stored, meaning
        ' its label is no longer the "-" placeholder.
        If Panel_si_dos.Visible = True And Label_si_dos_a.Text <> "-" Then
            Button11.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Saves the frozen picCapture2 image as a single shot, with DNI in the name, then resets and
    ''' hides the form.
    ''' </summary>
    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        picCapture.Visible = True
        Button3.Enabled = False
        Button2.Enabled = False
        Button1.Enabled = True
        Dim nombre As String

        Dim anyo1 As String = Now.Year
        Dim mes1 As String = Now.Month
        Dim dia1 As String = Now.Day
        Dim hora1 As String = Now.Hour
        Dim minuto1 As String = Now.Minute
        Dim segundo1 As String = Now.Second
        If Len(mes1) < 2 Then
            mes1 = "0" & mes1
        End If
        If Len(dia1) < 2 Then
            dia1 = "0" & dia1
        End If
        If Len(hora1) < 2 Then
            hora1 = "0" & hora1
        End If
        If Len(minuto1) < 2 Then
            minuto1 = "0" & minuto1
        End If
        If Len(segundo1) < 2 Then
            segundo1 = "0" & segundo1
        End If
        ' With a 9-character DNI the name is 23 characters and gets 17 padding zeros; a DNI longer
        ' than 26 characters gets no padding, and the name just grows.
        nombre = anyo1 & mes1 & dia1 & hora1 & minuto1 & segundo1 & DNI
        nombre = Replace(nombre, "/", "")
        nombre = Replace(nombre, "\", "")
        nombre = Replace(nombre, "-", "")
        nombre = Replace(nombre, ":", "")
        nombre = Replace(nombre, " ", "")
        nombre = Replace(nombre, ".", "")
        While Len(nombre) < 40
            nombre = nombre & "0"
        End While
        Dim buff As System.Drawing.Image
        buff = picCapture2.Image
        buff.Save("C:\infoLanmeto\img_temp\" & nombre & ".jpeg", System.Drawing.Imaging.ImageFormat.Jpeg)
        Label2.Text = "C:\infoLanmeto\img_temp\" & nombre & ".jpeg"

        CERRAR_TODO()
        Me.Hide()
    End Sub


    ''' <summary>
    ''' Keeps the DSCamCapture display filling the box whenever its size changes, including the
    ''' changes made in ConnectToFirstCam and Button9.
    ''' </summary>
    Private Sub picCapture_SizeChanged(sender As Object, e As EventArgs) Handles picCapture.SizeChanged
        cam.ResizeWindow(0, 0, picCapture.ClientSize.Width, picCapture.ClientSize.Height)
    End Sub

    ''' <summary>
    ''' Discards the frozen frame and returns to live preview without saving anything.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        picCapture.Visible = True
        picCapture2.Visible = False
        Button8.Visible = False
        Button7.Enabled = False
        Button6.Visible = True
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        picCapture.Visible = True
        Dim size1 As New Size(600, 400)

        picCapture.Size = size1

    End Sub

    ''' <summary>
    ''' Stores the frozen image as the front side: its path goes into Label_si_dos_a and the file is
    ''' reloaded into PictureBox1 as a thumbnail.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        picCapture.Visible = True
        picCapture2.Visible = False
        Button3.Enabled = False
        Button2.Enabled = False
        Button1.Enabled = True
        Button6.Visible = True

        Dim nombre As String

        Dim anyo1 As String = Now.Year
        Dim mes1 As String = Now.Month
        Dim dia1 As String = Now.Day

        Dim hora1 As String = Now.Hour
        Dim minuto1 As String = Now.Minute
        Dim segundo1 As String = Now.Second
        If Len(mes1) < 2 Then
            mes1 = "0" & mes1
        End If
        If Len(dia1) < 2 Then
            dia1 = "0" & dia1
        End If
        If Len(hora1) < 2 Then
            hora1 = "0" & hora1
        End If
        If Len(minuto1) < 2 Then
            minuto1 = "0" & minuto1
        End If
        If Len(segundo1) < 2 Then
            segundo1 = "0" & segundo1
        End If

        nombre = anyo1 & mes1 & dia1 & hora1 & minuto1 & segundo1 & DNI
        nombre = Replace(nombre, "/", "")
        nombre = Replace(nombre, "\", "")
        nombre = Replace(nombre, "-", "")
        nombre = Replace(nombre, ":", "")
        nombre = Replace(nombre, " ", "")
        nombre = Replace(nombre, ".", "")
        While Len(nombre) < 40
            nombre = nombre & "0"
        End While
        Dim buff As System.Drawing.Image
        buff = picCapture2.Image
        buff.Save("C:\infoLanmeto\img_temp\" & nombre & ".jpeg", System.Drawing.Imaging.ImageFormat.Jpeg)

        ' The label doubles as storage for the path, and Button12 and Button6 read it back.
        Label_si_dos_a.Text = "C:\infoLanmeto\img_temp\" & nombre & ".jpeg"

        PictureBox1.Load(Label_si_dos_a.Text)
    End Sub

    ''' <summary>
    ''' Stores the frozen image as the back side in Label_si_dos_b and PictureBox2, then enables
    ''' Button12 to build the PDF.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        picCapture.Visible = True
        picCapture2.Visible = False
        Button3.Enabled = False
        Button2.Enabled = False
        Button1.Enabled = True
        Button12.Enabled = True

        Dim nombre As String

        Dim anyo1 As String = Now.Year
        Dim mes1 As String = Now.Month
        Dim dia1 As String = Now.Day

        Dim hora1 As String = Now.Hour
        Dim minuto1 As String = Now.Minute
        Dim segundo1 As String = Now.Second
        If Len(mes1) < 2 Then
            mes1 = "0" & mes1
        End If
        If Len(dia1) < 2 Then
            dia1 = "0" & dia1
        End If
        If Len(hora1) < 2 Then
            hora1 = "0" & hora1
        End If
        If Len(minuto1) < 2 Then
            minuto1 = "0" & minuto1
        End If
        If Len(segundo1) < 2 Then
            segundo1 = "0" & segundo1
        End If


        ' The name uses a fresh timestamp, so front and back taken in different seconds get
        ' distinct files even with the same DNI.
        nombre = anyo1 & mes1 & dia1 & hora1 & minuto1 & segundo1 & DNI
        nombre = Replace(nombre, "/", "")
        nombre = Replace(nombre, "\", "")
        nombre = Replace(nombre, "-", "")
        nombre = Replace(nombre, ":", "")
        nombre = Replace(nombre, " ", "")
        nombre = Replace(nombre, ".", "")
        While Len(nombre) < 40
            nombre = nombre & "0"
        End While
        Dim buff As System.Drawing.Image
        buff = picCapture2.Image
        buff.Save("C:\infoLanmeto\img_temp\" & nombre & ".jpeg", System.Drawing.Imaging.ImageFormat.Jpeg)

        Label_si_dos_b.Text = "C:\infoLanmeto\img_temp\" & nombre & ".jpeg"

        PictureBox2.Load(Label_si_dos_b.Text)
    End Sub

    ''' <summary>
    ''' Sends both side paths to the PDF builder, then resets and hides the form like the other
    ''' finishing paths.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        CREAR_PDF.CREAR_dni_pdf(Label_si_dos_a.Text, Label_si_dos_b.Text)
        CERRAR_TODO()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Checking switches to the single-panel layout; unchecking changes nothing here, and
    ''' CERRAR_TODO unchecks the box during reset.
    ''' </summary>
    Private Sub CheckBox1_CheckedChanged(sender As Object, e As EventArgs) Handles CheckBox1.CheckedChanged
        If CheckBox1.Checked = True Then
            Panel_si_dos.Visible = False
            ' Hiding Panel_dos also raises its VisibleChanged handler, which hides Panel_si_dos
            ' again.
            Panel_dos.Visible = False
            Panel_uno.Visible = True
        End If

    End Sub

    Private Sub Panel_dos_Paint(sender As Object, e As PaintEventArgs) Handles Panel_dos.Paint

    End Sub

    ''' <summary>
    ''' Makes Panel_si_dos follow Panel_dos, so the two-sided controls show exactly when Panel_dos
    ''' does.
    ''' </summary>
    Private Sub Panel_dos_VisibleChanged(sender As Object, e As EventArgs) Handles Panel_dos.VisibleChanged
        If Panel_dos.Visible = True Then
            Panel_si_dos.Visible = True
        Else
            Panel_si_dos.Visible = False
        End If
    End Sub

End Class
