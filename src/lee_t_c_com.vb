' Reads card swipes from a serial port and turns each complete "%B" swipe into the same fixed
' 16+4+26 layout, written to a caller's TextBox. iniciar_todo stores the target TextBox and form,
' opens the port through conectar_bm and starts Timer3. DataReceived fires off the UI thread and
' goes through DATA_RECI_4, which cleans incoming text and collects it in temp_ddd_rec_4. Once the
' text reaches the configured length, it moves to ddd_recib_4. Timer3 polls ddd_recib_4 and calls
' GESTIONAR, which formats the text, closes the port, stops the timer and returns focus to forma.
Imports System.IO.Ports

Public Class lee_t_c_com
    Public tex As TextBox
    Public forma As Form
    Private ddd_recib As String
    Private ddd_recib_1 As String
    Private temp_ddd_rec_1 As String

    Private ddd_recib_4 As String
    Private temp_ddd_rec_4 As String

    Private Sub n_vend_Click(sender As Object, e As EventArgs) Handles n_vend.Click
        ' Closing the port stops further DataReceived calls, and the form is only hidden, not
        ' closed.
        sppuerto4.Close()


        Timer3.Enabled = True
        Me.Hide()

    End Sub

    Public Sub iniciar_todo(text1, formi)
        tex = text1
        forma = formi

        ' Clearing both buffers drops any partial or pending swipe left from an earlier session.
        temp_ddd_rec_4 = ""
        ddd_recib_4 = ""
        conectar_bm()
        ' Timer3 is the only caller of GESTIONAR in this class, so swipes are handled only while
        ' it runs.
        Timer3.Enabled = True

        Me.ShowInTaskbar = True
        Me.Opacity = 1

    End Sub
    Private Sub Panel1_Paint(sender As Object, e As PaintEventArgs) Handles Panel1.Paint

    End Sub
    Public Sub GESTIONAR()
        TextBox1.Text = UCase(TextBox1.Text)
        Dim XXX As String

        Dim xxxxxxxxxxxxx As String
        Dim cont As Integer, cont1 As Integer


        XXX = TextBox1.Text

        xxxxxxxxxxxxx = Mid(TextBox1.Text, 1, 2)

        Select Case xxxxxxxxxxxxx
            Case "%B"

                Dim e_ve As Integer = Len(XXX)
                Dim num_a As String
                Dim num_tar As String
                Dim num_sn1 As String
                Dim cadena As String
                Dim punto As Integer = e_ve + 1
                ' The number runs up to the first "^" (19 for 16 digits), padded or cut to 16.
                Dim ini As Integer = InStr(3, XXX, "^") + 1
                ' InStr returns 0 when no "^" follows, making ini 1, so it falls back to 20, the
                ' position after a 16-digit number.
                If ini = 1 Then ini = 20
                ' A "^" at 17 gives ini 18 and a 14-character number, padded with two spaces to
                ' 16.
                num_tar = Mid(Mid(XXX, 3, ini - 4).PadRight(16), 1, 16)
                cont = 0
                ' The name runs from ini up to the next "^". For example, with ini 20, a "^" at 30
                ' gives a 10-character name and punto 31, where the 4-character expiry starts.
                For cont1 = ini To e_ve
                    num_a = Mid(XXX, cont1, 1)
                    If num_a = "^" Then
                        cadena = Mid(XXX, ini, cont)
                        punto = ini + cont + 1
                        Exit For
                    End If

                    cont = cont + 1
                Next

                num_sn1 = Mid(TextBox1.Text, punto, 4)
                ' The name is padded but never cut, so a name over 26 characters makes tex.Text
                ' longer than 46.
                While Len(cadena) < 26
                    cadena = cadena + " "
                End While


                tex.Text = num_tar + num_sn1 + cadena

            ' This branch still falls through to closing the port and switching back to forma,
            ' leaving tex unchanged.
            Case Else

                TextBox1.Text = ""

                MsgBox("Por favor vuelva a pasar la tarjeta")

        End Select



        Me.Opacity = 0

        forma.ShowInTaskbar = True
        Me.ShowInTaskbar = False


        sppuerto4.Close()

        Timer3.Enabled = False
        TextBox1.Text = ""


        forma.Show()
        forma.Focus()

    End Sub

    Public Sub conectar_bm()
        Try
            With sppuerto4
                .BaudRate = 9600
                .DataBits = 8
                .ReadTimeout = 4000
                .Parity = Parity.None
                .StopBits = StopBits.One
                .PortName = opciones.cmbPort4.Text
                .Open()
                ' A failed Open throws into the Catch, so the handler below is then never
                ' attached.
                If .IsOpen Then
                Else
                    MsgBox("CONEXION FALLIDA!", MsgBoxStyle.Critical)
                End If
                temp_ddd_rec_4 = ""
            End With
            ' Removing before adding keeps a single handler when conectar_bm runs again, so each
            ' chunk is processed once.
            RemoveHandler sppuerto4.DataReceived, AddressOf DataReceviedHandler_4
            AddHandler sppuerto4.DataReceived, AddressOf DataReceviedHandler_4
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical)
        End Try
    End Sub

    Public Sub DataReceviedHandler_4(ByVal sender As Object, ByVal e As IO.Ports.SerialDataReceivedEventArgs)
        Dim sp As SerialPort = CType(sender, SerialPort)
        ' ReadExisting returns only what has arrived so far, so one swipe can come in several
        ' chunks that DATA_RECI_4 joins.
        Dim Data As String = sp.ReadExisting()
        DATA_RECI_4(Data)
    End Sub

    Public Sub DATA_RECI_4(ByVal DATA As String)

        temp_ddd_rec_4 = temp_ddd_rec_4 & DATA
        Dim coments As String
        Dim coments1 As String
        Dim coments2 As String
        Dim coments3 As String
        Dim sXX1 As Integer, sXX2 As Integer, sXX3 As Integer

        coments = Chr(2)
        coments1 = Chr(10)
        coments2 = Chr(13)
        coments3 = Chr(27)

        ' Strips STX, LF, CR, ESC and every space before the "%B" check.
        temp_ddd_rec_4 = Replace(temp_ddd_rec_4, coments, "")
        temp_ddd_rec_4 = Replace(temp_ddd_rec_4, coments1, "")
        temp_ddd_rec_4 = Replace(temp_ddd_rec_4, coments2, "")
        temp_ddd_rec_4 = Replace(temp_ddd_rec_4, coments3, "")
        temp_ddd_rec_4 = Replace(temp_ddd_rec_4, " ", "")

        Dim xxxxxxxxxxxxx As String
        xxxxxxxxxxxxx = Mid(temp_ddd_rec_4, 1, 2)

        Select Case xxxxxxxxxxxxx
            ' "%" and "" pass because an early chunk may hold only the first character, or only
            ' bytes stripped above.
            Case "%B", "%", ""
            Case Else

                temp_ddd_rec_4 = ""

                MsgBox("Por favor vuelva a pasar la tarjeta")

                ddd_recib_4 = ""

        End Select


        ' With a setting of 40, chunks of 25 and 20 characters complete on the second, giving a
        ' 45-character ddd_recib_4.
        If Len(temp_ddd_rec_4) >= Int(My.Settings.tam_tarj_bm) Then
            ddd_recib_4 = temp_ddd_rec_4
            ddd_recib_4 = ddd_recib_4.Trim
            temp_ddd_rec_4 = ""
        Else
        End If
    End Sub


    Private Sub Timer3_Tick(sender As Object, e As EventArgs) Handles Timer3.Tick
        ' Polling from the timer keeps TextBox updates and GESTIONAR on the UI thread rather than
        ' the serial thread.
        If ddd_recib_4 = "" Then
        Else
            TextBox1.Text = ddd_recib_4
            ddd_recib_4 = ""
            GESTIONAR()
            ' Clearing again after GESTIONAR drops anything buffered while it ran.
            ddd_recib_4 = ""
            temp_ddd_rec_4 = ""
        End If

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The next tick sends "1234" to GESTIONAR, which rejects it for lacking "%B" and returns
        ' to forma.
        ddd_recib_4 = "1234"
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Only polling restarts here; the port stays as it was.
        Timer3.Enabled = True
    End Sub
End Class
