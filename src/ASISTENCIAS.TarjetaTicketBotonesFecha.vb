' Checks in attendance by card and prints an optional ticket. A button click looks up the typed
' card number, loads that client's attendance for the chosen year and month, may print a ticket,
' then records the visit. The ticket is laid out in a PrintPage handler that moves a running y
' coordinate down the page: logo, date, eight configurable text lines, version, then either a
' barcode or a lone dot. The year, month and day buttons each set one of ano, mes and dia and pass
' all three to comprobar_dia. Timer1 keeps a clock label current, and Timer2 counts
' segundos_cierre down to hide the result panel.
Partial Public Class ASISTENCIAS
    Inherits System.Windows.Forms.Form

    Public Sub enviar_impi()

        ' A new document is built on each call, so the PrintPage handler is attached just once per
        ' print job. Print runs the page event before it returns, which is why the document can be
        ' disposed on the next line.
        Dim prt As New System.Drawing.Printing.PrintDocument
        AddHandler prt.PrintPage, AddressOf prt_PrintPage
        prt.Print()
        prt.Dispose()
    End Sub

    ''' <summary>
    ''' Draws the whole ticket on a single page. Positions are absolute page units measured from y,
    ''' and the margin bounds are not used for placement.
    ''' </summary>
    Private Sub prt_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)

        Dim first As Boolean = True

        Dim linesPerPage As Single = 0
        Dim yPos As Single = 0
        Dim count As Integer = 0
        Dim leftMargin As Single = e.MarginBounds.Left
        Dim topMargin As Single = e.MarginBounds.Top
        Dim textoimprimir As String = "Ticket de Asistencia"
        Dim font11 As New Font("Arial", 8, FontStyle.Regular)


        Dim fuente As Font
        Dim h_ticket_image As Integer
        Dim y As Integer

        ' The logo is drawn only when the flag text is exactly "1". It is then stretched to
        ' 100x100 or, when the 200 flag is "1", to 200x100, whatever the image's own size.
        If TPV.impri_image.Text = "1" Then
            Dim w_Imag As Integer = TPV.PictureBox3.Image.Width
            h_ticket_image = TPV.PictureBox3.Image.Height

            If TPV.impri_image_200.Text <> "1" Then
                ' X is centred on the drawn width. "/" yields a
                ' Double and the Integer assignment rounds to even. For example, drawn width 100
                ' gives 85.
                Dim X As Integer = (270 - 100) / 2
                e.Graphics.DrawImage(TPV.PictureBox3.Image, X, 10, 100, 100)
            Else
                ' Same centring for the wider draw: (270 - 200) / 2 gives exactly 35.
                Dim X As Integer = (270 - 200) / 2
                e.Graphics.DrawImage(TPV.PictureBox3.Image, X, 10, 200, 100)

            End If
            ' Text starts below the drawn height of 100 plus 20, whatever size the logo image
            ' has.
            y = 100 + 20
        Else
            y = 10
        End If
        fuente = font11
        linesPerPage = fuente.GetHeight(e.Graphics)
        Dim fuente19 As New Font("Arial", 9, FontStyle.Bold)
        Dim fuente1 As New Font("Arial", 4, FontStyle.Regular)
        yPos = topMargin + linesPerPage
        ' Worked trace with a logo: y is 120 and becomes 125 here, the date prints at 125, TA1 at
        ' 150, TA8 at 255, and the version line at 310.
        y = y + 5

        e.Graphics.DrawString("             FECHA " + Now.ToString, fuente, System.Drawing.Brushes.Black, 10, y)
        y = y + 25


        ' Eight text lines from the options form print 15 units apart. An empty TextBox prints
        ' nothing but still uses its 15-unit slot.
        e.Graphics.DrawString(opciones.TA1.Text, fuente, System.Drawing.Brushes.Black, 10, y)
        y = y + 15
        e.Graphics.DrawString(opciones.TA2.Text, fuente, System.Drawing.Brushes.Black, 10, y)
        y = y + 15
        e.Graphics.DrawString(opciones.TA3.Text, fuente, System.Drawing.Brushes.Black, 10, y)
        y = y + 15
        e.Graphics.DrawString(opciones.TA4.Text, fuente, System.Drawing.Brushes.Black, 10, y)
        y = y + 15
        e.Graphics.DrawString(opciones.TA5.Text, fuente, System.Drawing.Brushes.Black, 10, y)
        y = y + 15
        e.Graphics.DrawString(opciones.TA6.Text, fuente, System.Drawing.Brushes.Black, 10, y)
        y = y + 15
        e.Graphics.DrawString(opciones.TA7.Text, fuente, System.Drawing.Brushes.Black, 10, y)
        y = y + 15
        e.Graphics.DrawString(opciones.TA8.Text, fuente, System.Drawing.Brushes.Black, 10, y)
        y = y + 55


        e.Graphics.DrawString("D-TPV v." + Form1.ver.Text, fuente1, System.Drawing.Brushes.Black, 40, y)

        y = (y + 10)
        ' impr_ticket_enri is Boolean, so exactly one branch runs: either a single dot or a
        ' barcode followed by the timestamp.
        If My.Settings.impr_ticket_enri = False Then

            ' Without a barcode, a single dot is drawn 150 units lower, which extends the printed
            ' area. In the trace it lands at y 470.
            y = y + 150
            e.Graphics.DrawString(".", fuente1, System.Drawing.Brushes.Black, 100, y)

        ElseIf My.Settings.impr_ticket_enri = True Then
            Dim TIPOCODIGO As LANMETO.BarCode128.eTipoDeCódigo128
            Dim code128 As New LANMETO.BarCode128
            Dim simbologia As String = Now.ToString
            Dim altoBarra As Single = -1
            Dim anchobarra As Single = 2
            Dim posX As Single = 10
            Dim posY As Single = 250
            Dim MostrarTextoSimbologia As Boolean = False
            Dim Tipofuente As String = "System"
            Dim tamñofuente As Short = 4

            ' This call gets the current date-time string. The bars drawn below are read from
            ' etiquetas.tomate, not from any value handled in this method.
            code128.GenerarBarrasImpresora(simbologia, TIPOCODIGO, altoBarra, anchobarra, posX, posY, MostrarTextoSimbologia, Tipofuente, tamñofuente)
            Dim A0 As Integer = 25
            Dim superior As Integer = 1

            Dim yBarras As Integer
            Dim i As Short
            Dim j As Short
            Dim vu
            yBarras = y + 5
            Dim jx As Single = 10
            jx = jx
            Dim verde1 As New Pen(Color.White, 2)
            Dim negro1 As New Pen(Color.Black, 2)

            For i = 1 To Len(etiquetas.tomate)
                For j = 1 To Val(Mid(etiquetas.tomate, i, 1))
                    If i Mod 2 = 0 Then
                        e.Graphics.DrawLine(verde1, jx, yBarras, jx, yBarras + A0)
                    Else
                        e.Graphics.DrawLine(negro1, jx, yBarras, jx, yBarras + A0)
                    End If
                    jx += superior
                Next
            Next i
            verde1.Dispose()
            negro1.Dispose()
            ' The bars run from y + 5 to y + 30, so the timestamp starts right at the bars' bottom
            ' edge.
            y = y + 30
            e.Graphics.DrawString(Now.ToString, fuente1, System.Drawing.Brushes.Black, 50, y)
        End If
        y = y + 10

        ' Only fonts created in this handler are disposed. HasMorePages False ends the job after
        ' this one page.
        font11.Dispose()
        fuente19.Dispose()
        fuente1.Dispose()
        e.HasMorePages = False

    End Sub

    ''' <summary>
    ''' Handles a card submission. The panels are hidden first so no earlier client's data stays
    ''' visible while the lookup runs.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        TARJ_DESC.Visible = False
        GroupBox1.Visible = False
        pagar_Entrada = True

        Form1.identificacion_cliente_TARJETA_Asistencia(n_tarj.Text)
        ' The lookup's outcome is read from id.Text. When it is empty, loading, printing and
        ' recording are all skipped, and only the card box is reset.
        If id.Text = "" Then

        Else
            ' ano and mes are whatever the date buttons last set, so the data loaded follows the
            ' selected period, not the current date.
            Form1.Sacar_Datos_ASISTENCIAS_cliente(id.Text, ano, mes)
            If opciones.CheckBox28.Checked = True Then
                Timer2.Enabled = True
            End If
            ' The countdown restarts from the configured value on every accepted card. Int fails
            ' on text that is not numeric, and that happens before any printing or recording.
            segundos_cierre = Int(opciones.t_ocultar_Asis.Text)
            If opciones.CheckBox30.Checked = True Then
                ' Printing runs before the visit is added. An exception from printing is shown
                ' and the visit is still recorded.
                Try
                    enviar_impi()
                Catch ex As Exception
                    MsgBox(ex.Message)
                End Try
            End If
            Form1.añadir_asistencia()
        End If
        ' Both branches end here, so the card box is always cleared and focused for the next
        ' entry.
        n_tarj.Text = ""
        n_tarj.Focus()


    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' TimeOfDay formats as hh:mm:ss followed by a fraction. The first 8 characters keep just
        ' the whole time, e.g. "14:05:09.1234567" becomes "14:05:09".
        hora.Text = Mid((Now.TimeOfDay.ToString), 1, 8)

    End Sub

    ''' <summary>
    ''' Each year, month and day button below follows one pattern: it stores its part of the date as
    ''' a string, then passes the current three parts to comprobar_dia. A part not yet chosen is
    ''' passed with whatever value it already has.
    ''' </summary>
    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles a_1.Click
        ano = "2013"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub a_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles a_2.Click
        ano = "2014"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub a_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles a_3.Click
        ano = "2015"
        comprobar_dia(ano, mes, dia)
    End Sub

    ''' <summary>
    ''' Months are stored without a leading zero, "1" to "12".
    ''' </summary>
    Private Sub m_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_1.Click
        mes = "1"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub m_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_2.Click
        mes = "2"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub m_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_3.Click
        mes = "3"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub m_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_4.Click
        mes = "4"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub m_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_5.Click
        mes = "5"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub m_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_6.Click
        mes = "6"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub m_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_7.Click
        mes = "7"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub m_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_8.Click
        mes = "8"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub m_9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_9.Click
        mes = "9"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub m_10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_10.Click
        mes = "10"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub m_11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_11.Click
        mes = "11"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub m_12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_12.Click
        mes = "12"
        comprobar_dia(ano, mes, dia)

    End Sub

    ''' <summary>
    ''' Days are stored without a leading zero, "1" to "31". No check against the month is made
    ''' here.
    ''' </summary>
    Private Sub d_1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d_1.Click
        dia = "1"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub d_2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d_2.Click
        dia = "2"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub d_3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d_3.Click
        dia = "3"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub d_4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d_4.Click
        dia = "4"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub d_5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d_5.Click
        dia = "5"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub d_6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d_6.Click
        dia = "6"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub d_7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d_7.Click
        dia = "7"
        comprobar_dia(ano, mes, dia)

    End Sub

    Private Sub d_8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d_8.Click
        dia = "8"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub d_9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d_9.Click
        dia = "9"
        comprobar_dia(ano, mes, dia)

    End Sub

    Private Sub d_10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d_10.Click
        dia = "10"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub d_11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d_11.Click
        dia = "11"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub d_12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d_12.Click
        dia = "12"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub d_13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d_13.Click
        dia = "13"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub d_14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d_14.Click
        dia = "14"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub d_15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d_15.Click
        dia = "15"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub d_16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d_16.Click
        dia = "16"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub d_17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d_17.Click
        dia = "17"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub d_18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d_18.Click
        dia = "18"
        comprobar_dia(ano, mes, dia)

    End Sub

    Private Sub d_19_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d_19.Click
        dia = "19"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub d_20_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d_20.Click
        dia = "20"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub d_21_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d_21.Click
        dia = "21"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub d_22_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d_22.Click
        dia = "22"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub d_23_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d_23.Click
        dia = "23"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub d_24_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d_24.Click
        dia = "24"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub d_25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d_25.Click
        dia = "25"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub d_26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d_26.Click
        dia = "26"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub d_27_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d_27.Click
        dia = "27"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub d_28_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d_28.Click
        dia = "28"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub d_29_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d_29.Click
        dia = "29"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub d_30_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d_30.Click
        dia = "30"
        comprobar_dia(ano, mes, dia)
    End Sub

    Private Sub d_31_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles d_31.Click
        dia = "31"
        comprobar_dia(ano, mes, dia)
    End Sub

    ''' <summary>
    ''' Taking focus back whenever the box loses it keeps keyboard input going into the card field.
    ''' </summary>
    Private Sub n_tarj_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles n_tarj.LostFocus
        n_tarj.Focus()
    End Sub

    Private Sub n_tarj_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles n_tarj.TextChanged

    End Sub

    ''' <summary>
    ''' One step per tick. With a configured value of 3, the ticks show 2, 1 and 0, and the fourth
    ''' tick stops the timer, reloads the value and hides the panel and counter.
    ''' </summary>
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        If segundos_cierre = 0 Then
            Timer2.Enabled = False
            segundos_cierre = Int(opciones.t_ocultar_Asis.Text)

            GroupBox1.Visible = False
            segu.Visible = False
            segu.Text = segundos_cierre
        Else
            segundos_cierre = segundos_cierre - 1
            segu.Visible = True
            segu.Text = segundos_cierre
        End If

    End Sub
End Class
