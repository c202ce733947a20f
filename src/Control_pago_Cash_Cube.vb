''' <summary>
''' Runs a cash-device payment screen: Timer1 polls PAYSTATUS through TPV, parses the
''' semicolon-separated reply, and when the running total changes it shows the amount entered and
''' counts the coin or note reported. Each count label's TextChanged handler turns its count into a
''' value label, and IMP_INGRE's handler recomputes the pending amount from imp_total. When the
''' status field reads 3, PAGO_REALIZADO sends ENDPAY then RELEASEDEVICE, hands the entered amount
''' to TPV, closes the ticket and hides the form. Button1 sends the same two commands but only stops
''' polling, resets and hides. IMPORTE and the labels are shared state that RESET_DATOS zeroes after
''' either path.
''' </summary>
Public Class Control_pago_Cash_Cube
    Dim CAMBIO As Boolean
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim COMAN, RESP As String
        COMAN = "ENDPAY"
        RESP = TPV.Enviar_comando_con_respuesta_cas_cube(COMAN)
        ' The reply is checked from its second character, so the first character of the reply is
        ' skipped; RELEASEDEVICE is only sent once ENDPAY has answered with ";1".
        If Mid(RESP, 2, 8) <> "ENDPAY;1" Then
            MsgBox("Error de cobro")
        Else
            COMAN = "RELEASEDEVICE"
            RESP = TPV.Enviar_comando_con_respuesta_cas_cube(COMAN)
            If Mid(RESP, 2, 15) <> "RELEASEDEVICE;1" Then
                MsgBox("Error de cobro")
            Else
                ' Polling stops before the reset so that no further tick can count money into the
                ' cleared labels.
                Timer1.Enabled = False
                RESET_DATOS()
                Me.TopMost = False
                Me.Hide()
            End If
        End If
    End Sub
    ''' <summary>
    ''' Both commands must succeed in order. On any failure a message is shown and the form stays
    ''' visible. Polling stays off here, because the timer was disabled before this call.
    ''' </summary>
    Public Sub PAGO_REALIZADO()
        Dim COMAN, RESP As String
        COMAN = "ENDPAY"
        RESP = TPV.Enviar_comando_con_respuesta_cas_cube(COMAN)
        If Mid(RESP, 2, 8) <> "ENDPAY;1" Then
            MsgBox("Error de cobro")
        Else
            COMAN = "RELEASEDEVICE"
            RESP = TPV.Enviar_comando_con_respuesta_cas_cube(COMAN)
            If Mid(RESP, 2, 15) <> "RELEASEDEVICE;1" Then
                MsgBox("Error de cobro")
            Else
                ' The amount is copied to TPV before RESET_DATOS, which would otherwise clear
                ' IMP_INGRE first.
                TPV.Cantidad.Text = Me.IMP_INGRE.Text
                TPV.btn_cerrar_Ticket()
                RESET_DATOS()
                Me.TopMost = False
                Me.Hide()
            End If
        End If
    End Sub
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Dim RESP As String
        RESP = TPV.Enviar_comando_con_respuesta_cas_cube("PAYSTATUS")
        Dim ITER1, ititn1, ititn2 As Integer
        Dim CABECERA As String
        Dim STAS As String
        Dim ENTRADA As String
        Dim TOTALES As String
        Dim VALOR As String
        Dim CARACTER As String
        ITER1 = Len(RESP)
        ' The first and last characters of the reply are dropped before the fields are split. A
        ' reply of two characters or fewer leaves nothing to parse.
        RESP = Mid(RESP, 2, ITER1 - 2)
        ' Each of the five loops takes the text up to the next ';' as one field, then cuts that
        ' field and its ';' off RESP. A field is only set when a ';' follows it, so VALOR also
        ' needs a trailing ';'.
        For ititn1 = 1 To Len(RESP)
            CARACTER = Mid(RESP, ititn1, 1)
            If CARACTER = ";" Then
                ititn2 = ititn1 - 1
                CABECERA = Mid(RESP, 1, ititn2)
                Exit For
            End If
        Next
        ' Worked example: for "A;3;B;1250;500;" the first ';' is at position 2, so ititn2 = 1,
        ' CABECERA = "A", and Mid(RESP, 3, 15 - 2) leaves "3;B;1250;500;". The next loops give
        ' STAS "3", ENTRADA "B", TOTALES "1250" and VALOR "500".
        RESP = Mid(RESP, ititn2 + 2, Len(RESP) - ititn2 - 1)
        For ititn1 = 1 To Len(RESP)
            CARACTER = Mid(RESP, ititn1, 1)
            If CARACTER = ";" Then
                ititn2 = ititn1 - 1
                STAS = Mid(RESP, 1, ititn2)
                Exit For
            End If
        Next
        RESP = Mid(RESP, ititn2 + 2, Len(RESP) - ititn2 - 1)
        For ititn1 = 1 To Len(RESP)
            CARACTER = Mid(RESP, ititn1, 1)
            If CARACTER = ";" Then
                ititn2 = ititn1 - 1
                ENTRADA = Mid(RESP, 1, ititn2)
                Exit For
            End If
        Next
        RESP = Mid(RESP, ititn2 + 2, Len(RESP) - ititn2 - 1)
        For ititn1 = 1 To Len(RESP)
            CARACTER = Mid(RESP, ititn1, 1)
            If CARACTER = ";" Then
                ititn2 = ititn1 - 1
                TOTALES = Mid(RESP, 1, ititn2)
                Exit For
            End If
        Next
        RESP = Mid(RESP, ititn2 + 2, Len(RESP) - ititn2 - 1)
        For ititn1 = 1 To Len(RESP)
            CARACTER = Mid(RESP, ititn1, 1)
            If CARACTER = ";" Then
                ititn2 = ititn1 - 1
                VALOR = Mid(RESP, 1, ititn2)
                Exit For
            End If
        Next
        ' A new deposit is detected only by a change of the total, compared with IMPORTE. Each
        ' observed change advances one counter by one, using the VALOR from that same poll.
        If TOTALES <> IMPORTE Then
            IMPORTE = TOTALES
            ' TOTALES is in hundredths: 1250 / 100 gives 12,5 for display, and the change of
            ' IMP_INGRE then refreshes IMP_PEN.
            Me.IMP_INGRE.Text = Form1.poner_ceros_importes(TOTALES / 100)
            ' VALOR is matched in hundredths, so "500" counts in B_1, whose handler values each
            ' unit at 5. Values not listed leave every counter unchanged.
            Select Case VALOR
                Case "1"
                    m_1.Text = Int(m_1.Text) + 1
                Case "2"
                    M_2.Text = Int(M_2.Text) + 1
                Case "5"
                    M_3.Text = Int(M_3.Text) + 1
                Case "10"
                    M_4.Text = Int(M_4.Text) + 1
                Case "20"
                    M_5.Text = Int(M_5.Text) + 1
                Case "50"
                    M_6.Text = Int(M_6.Text) + 1
                Case "100"
                    M_7.Text = Int(M_7.Text) + 1
                Case "200"
                    M_8.Text = Int(M_8.Text) + 1
                Case "500"
                    B_1.Text = Int(B_1.Text) + 1
                Case "1000"
                    B_2.Text = Int(B_2.Text) + 1
                Case "2000"
                    B_3.Text = Int(B_3.Text) + 1
                Case "5000"
                    B_4.Text = Int(B_4.Text) + 1
                Case "10000"
                    B_5.Text = Int(B_5.Text) + 1
                Case "20000"
                    B_6.Text = Int(B_6.Text) + 1
                Case "50000"
                    B_7.Text = Int(B_7.Text) + 1
                Case Else

            End Select
        End If
        ' Status 3 ends the payment. The timer is disabled first so that no tick can call
        ' PAGO_REALIZADO a second time while it sends its commands.
        If STAS = "3" Then
            Timer1.Enabled = False
            PAGO_REALIZADO()
        End If
    End Sub
    ''' <summary>
    ''' Holds the last total seen, in hundredths. It is reset to 0 so that the first nonzero total
    ''' of the next payment counts as a change.
    ''' </summary>
    Dim IMPORTE As _
   Integer = 0
    ''' <summary>
    ''' Setting each label to "0" fires its TextChanged handler, which zeroes the matching value
    ''' label. Setting IMP_INGRE recomputes IMP_PEN from imp_total, so IMP_PEN is overwritten with
    ''' "0,00" last.
    ''' </summary>
    Public Sub RESET_DATOS()
        IMPORTE = 0
        Me.m_1.Text = "0"
        Me.M_2.Text = "0"
        Me.M_3.Text = "0"
        Me.M_4.Text = "0"
        Me.M_5.Text = "0"
        Me.M_6.Text = "0"
        Me.M_7.Text = "0"
        Me.M_8.Text = "0"
        Me.B_1.Text = "0"
        Me.B_2.Text = "0"
        Me.B_3.Text = "0"
        Me.B_4.Text = "0"
        Me.B_5.Text = "0"
        Me.B_6.Text = "0"
        Me.B_7.Text = "0"
        Me.IMP_INGRE.Text = "0,00"
        Me.IMP_PEN.Text = "0,00"
    End Sub
    Private Sub m_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles m_1.TextChanged
        ' The factor is a numeric literal, so it reads as 0,01 under any culture. Worked example:
        ' 3 × 0,01 = 0,03.
        Me.iM_M_1.Text = Form1.poner_ceros_importes(Me.m_1.Text * 0.01)

    End Sub

    Private Sub M_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_2.TextChanged
        Me.iM_M_2.Text = Form1.poner_ceros_importes(Me.M_2.Text * 0.02)

    End Sub

    Private Sub M_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_3.TextChanged
        Me.iM_M_3.Text = Form1.poner_ceros_importes(Me.M_3.Text * 0.05)

    End Sub

    Private Sub M_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_4.TextChanged
        Me.iM_M_4.Text = Form1.poner_ceros_importes(Me.M_4.Text * 0.1)

    End Sub

    Private Sub M_5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_5.TextChanged
        Me.iM_M_5.Text = Form1.poner_ceros_importes(Me.M_5.Text * 0.2)

    End Sub

    Private Sub M_6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_6.TextChanged
        Me.iM_M_6.Text = Form1.poner_ceros_importes(Me.M_6.Text * 0.5)

    End Sub

    Private Sub M_7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_7.TextChanged
        ' From M_7 through B_7 the factor is a whole-number string that Visual Basic converts at
        ' run time. Worked example: a B_4 count of 2 × "50" gives 100.
        Me.iM_M_7.Text = Form1.poner_ceros_importes(Me.M_7.Text * "1")

    End Sub

    Private Sub M_8_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles M_8.TextChanged
        Me.iM_M_8.Text = Form1.poner_ceros_importes(Me.M_8.Text * "2")

    End Sub


    Private Sub B_1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_1.TextChanged
        Me.iM_B_1.Text = Form1.poner_ceros_importes(Me.B_1.Text * "5")

    End Sub

    Private Sub B_2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_2.TextChanged
        Me.iM_B_2.Text = Form1.poner_ceros_importes(Me.B_2.Text * "10")

    End Sub

    Private Sub B_3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_3.TextChanged
        Me.iM_B_3.Text = Form1.poner_ceros_importes(Me.B_3.Text * "20")

    End Sub

    Private Sub B_4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_4.TextChanged
        Me.iM_B_4.Text = Form1.poner_ceros_importes(Me.B_4.Text * "50")

    End Sub

    Private Sub B_5_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_5.TextChanged
        Me.iM_B_5.Text = Form1.poner_ceros_importes(Me.B_5.Text * "100")

    End Sub

    Private Sub B_6_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_6.TextChanged
        Me.iM_B_6.Text = Form1.poner_ceros_importes(Me.B_6.Text * "200")

    End Sub

    Private Sub B_7_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles B_7.TextChanged
        Me.iM_B_7.Text = Form1.poner_ceros_importes(Me.B_7.Text * "500")

    End Sub


    Private Sub IMP_INGRE_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IMP_INGRE.TextChanged
        ' Both operands are label text converted under the current culture. Worked example: a
        ' total of 20,00 with 12,50 entered leaves 7,50 pending. The result goes negative once
        ' more than the total is entered.
        Me.IMP_PEN.Text = Form1.poner_ceros_importes(Me.imp_total.Text - Me.IMP_INGRE.Text)
    End Sub
End Class
