''' <summary>
''' A point-of-sale form that creates, redeems and cancels vouchers stored in the MySQL table VALES.
''' To create one, it opens one of two other forms with the next number from Form1.ultvale. To
''' redeem one, a scanned code is cut down to a voucher number and cargar_datos_vale loads that row
''' into the public fields. The voucher is then checked for expiry, cancellation and use, and its
''' amount is added to TPV as a negative line. Every query closes and reopens the shared Form1.dbCon
''' before running.
''' </summary>
Public Class VALES
    Public n_vale As String
    Public fecha_hasta As Date
    Public importe As Double
    Public anulado As String
    Public usado As String
    Private Sub Button4_Click(sender As System.Object, e As System.EventArgs) Handles Button4.Click
        ' The form is only hidden, so its fields and labels keep their values for the next time it
        ' is shown.
        Label1.Visible = False
        Label2.Visible = False
        Label3.Visible = False
        Me.Hide()
    End Sub
    Private Sub Button5_Click(sender As System.Object, e As System.EventArgs) Handles Button5.Click
        vale_X_ticket.n_vale.Text = Form1.ultvale()
        Dim fechafac2 As Date
        ' The default expiry is today plus the d_val_t_def setting in days, written as yyyy-MM-dd;
        ' for example, a setting of 30 gives a date 30 days from now.
        fechafac2 = Now.AddDays(My.Settings.d_val_t_def)
        vale_X_ticket.fechalistados2.Text = Format(fechafac2, "yyyy-MM-dd")
        vale_X_ticket.Show()
    End Sub

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        Vale_x_importe.n_vale.Text = Form1.ultvale()
        Vale_x_importe.Show()
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' Clearing the box first means the TextChanged handler fires again even when the same code
        ' is scanned twice; numeric mode is on only for this one entry.
        utilizar_vale_n.Text = ""
        entrdat.modo_numeros = True
        entrdat.entdatos(utilizar_vale_n, Me, 0)
        entrdat.modo_numeros = False
    End Sub

    Private Sub utilizar_vale_n_TextChanged(sender As System.Object, e As System.EventArgs) Handles utilizar_vale_n.TextChanged
        If utilizar_vale_n.Text <> "" Then
            Try
                ' Characters 9 to 12 of the scanned code are the voucher number, and Int drops
                ' leading zeros, so "0042" is looked up as 42. A non-numeric slice makes Int
                ' throw, and the Catch then ignores the scan.
                n_vale = Mid(utilizar_vale_n.Text, 9, 4)
                cargar_datos_vale(Int(n_vale))
            Catch ex As Exception
                ' The message box appears only when the slice was numeric, so a failed database
                ' lookup or update is reported while a bad scan is silently ignored.
                If IsNumeric(n_vale) Then MsgBox(ex.Message)
            End Try

        End If
    End Sub
    ''' <summary>
    ''' Works from the number alone; a call with an empty id does nothing.
    ''' </summary>
    Sub cargar_datos_vale(id As String)
        If id = "" Then Exit Sub
        Label1.Visible = False
        Label2.Visible = False
        Label3.Visible = False
        ' These defaults stay in force when no row matches, so an unknown number shows the
        ' cancelled label unless the expiry check stops it first.
        anulado = "1"
        usado = "1"
        importe = 0
        Dim es_necarga As String
        ' The name is inverted: True means the query succeeded, and the Catch sets it False to
        ' stop the checks below.
        Dim error_mysql As Boolean = True
        ' The shared connection is closed first so that Open does not throw on a connection
        ' another method left open.
        If (Not Form1.dbCon Is Nothing) Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open()

        Dim cmd As MySql.Data.MySqlClient.MySqlCommand = New MySql.Data.MySqlClient.MySqlCommand
        cmd.Connection = Form1.dbCon
        cmd.CommandText = "SELECT * FROM `VALES` WHERE n_vale=@n_vale;"
        cmd.Parameters.AddWithValue("@n_vale", id)
        cmd.CommandType = CommandType.Text
        Dim myReader = cmd.ExecuteReader()
        ' If several rows share the number, the values from the last row read are kept.
        While myReader.Read
            fecha_hasta = myReader("fecha")
            importe = myReader("importe_total")
            ' Val turns the column into a number, and assigning that to the String field gives "0"
            ' for zero, which the check below compares against.
            usado = Val(myReader("usado"))
            anulado = myReader("anulado")
            es_necarga = myReader("ilimitado")
        End While

        myReader.Close()
        myReader = Nothing

        Form1.dbCon.Close()
        Catch err As MySql.Data.MySqlClient.MySqlException
            MsgBox(err.Message.ToString)
            error_mysql = False
        End Try
        If Not error_mysql Then Exit Sub

        ' Only dates before today count as expired, so a voucher dated today can still be
        ' redeemed. The label language follows the idioma setting: 2 is French, 3 is English, and
        ' 1 or anything else is Spanish.
        If (fecha_hasta < Now.Date) Then
            Dim idioma1 As String = My.Settings.idioma
            Select Case idioma1

                Case "1"

                    Label3.Text = "Este vale caduco el dia: " & fecha_hasta
                Case "2"

                    Label3.Text = "Ce coupon obsolètes le jour: " & fecha_hasta

                Case "3"

                    Label3.Text = "This voucher outdated the day:" & fecha_hasta

                Case Else

                    Label3.Text = "Este vale caduco el dia: " & fecha_hasta

            End Select

            Label3.Visible = True
            Exit Sub
        End If

        ' Checks run in this order: expiry, then cancelled, then used. Only the first failing
        ' label is shown, and it stays visible until Button4 hides it or the next lookup starts.
        If anulado = "0" Then
        Else
            Label2.Visible = True
            Exit Sub
        End If
        If usado = "0" Then
        Else
            Label1.Visible = True
            Exit Sub
        End If

        Dim importe_txt As String
        Dim longitud_importe As Integer
        Dim letra_actual As String

        Dim longitud_decimales As Integer
        Dim total_txt2 As String

        Dim coma_encontrada As Boolean
        Dim decimales As String
        ' The Double becomes text in the current culture. The loop counts every character from the
        ' comma onward, the comma included, and the tests below pad the text to two decimals.
        importe_txt = importe
        longitud_importe = Len(importe_txt)
        For i = 1 To longitud_importe
            letra_actual = Mid(importe_txt, i, 1)
            If letra_actual = "," Or coma_encontrada Then
                If letra_actual <> "" And letra_actual <> " " Then
                    longitud_decimales = longitud_decimales + 1
                    coma_encontrada = True
                    decimales = decimales & letra_actual
                End If
            End If
        Next
        'A alegar a alegar a alegar a alegar Decimales!!!!!!!!!
        If longitud_decimales = 2 Then
            importe_txt = importe_txt & "0"
        End If
        If longitud_decimales = 1 Then
            importe_txt = importe_txt & "00"
        End If
        If longitud_decimales = 0 Then
            importe_txt = importe_txt & ",00"
        End If
        Me.Hide()
        ' Vouchers whose ilimitado is "1" are never marked used, so they can be redeemed again.
        ' Others are marked before the line is added.
        If es_necarga <> "1" Then
            vale_usado(id)
        End If
        ' The amount is passed with a leading minus so that the voucher reduces the sale total;
        ' the unsigned text is passed again further along the argument list.
        TPV.añadir_linea("Vale", "Vale_" & id, "1", "-" & importe_txt, "0", My.Settings.iva_defecto, "0", "0", importe_txt, "0", "0", "0", "0", "0")

    End Sub

    ''' <summary>
    ''' Flags the voucher as used with a parameterised UPDATE. It has no error handling, so
    ''' exceptions go to the caller, and a number with no matching row changes nothing.
    ''' </summary>
    Sub vale_usado(id As String)
        If (Not Form1.dbCon Is Nothing) Then
            Form1.dbCon.Close()
        End If
        Form1.dbCon.Open()

        Dim myCommand As New MySql.Data.MySqlClient.MySqlCommand
        Dim MyScript As String = "uPDAte VALES set usado = '1' Where n_vale = @n_vale"

        Dim MyCommandp As New MySql.Data.MySqlClient.MySqlCommand
        myCommand.CommandText = MyScript
        myCommand.Parameters.AddWithValue("@n_vale", id)
        myCommand.CommandType = System.Data.CommandType.Text
        myCommand.Connection = Form1.dbCon
        myCommand.ExecuteNonQuery()

        Form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' Sets anulado to '1' for the number and then shows the cancelled label, whether or not a row
    ''' was updated. Database exceptions are not caught here and go up to anula_vale_n_TextChanged.
    ''' </summary>
    Sub vale_anulado(id As String)
        If (Not Form1.dbCon Is Nothing) Then
            Form1.dbCon.Close()
        End If
        Form1.dbCon.Open()

        Dim myCommand As New MySql.Data.MySqlClient.MySqlCommand
        Dim MyScript As String = "uPDAte VALES set anulado = '1' Where n_vale = @n_vale"

        Dim MyCommandp As New MySql.Data.MySqlClient.MySqlCommand
        myCommand.CommandText = MyScript
        myCommand.Parameters.AddWithValue("@n_vale", id)
        myCommand.CommandType = System.Data.CommandType.Text
        myCommand.Connection = Form1.dbCon
        myCommand.ExecuteNonQuery()
        Label2.Visible = True
        Form1.dbCon.Close()
    End Sub

    ''' <summary>
    ''' The confirmation text follows the idioma setting. Number entry for cancelling opens only on
    ''' Yes, and No does nothing.
    ''' </summary>
    Private Sub Button3_Click(sender As System.Object, e As System.EventArgs) Handles Button3.Click
        Dim idioma1 As String = My.Settings.idioma
        Select Case idioma1

            Case "1"
                If MsgBox("¿Esta seguro de que desea anular un vale?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    anula_vale_n.Text = ""
                    entrdat.modo_numeros = True
                    entrdat.entdatos(anula_vale_n, Me, 0)
                    entrdat.modo_numeros = False
                Else
                End If

            Case "2"
                If MsgBox("Êtes-vous sûr de vouloir annuler le coupon?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    anula_vale_n.Text = ""
                    entrdat.modo_numeros = True
                    entrdat.entdatos(anula_vale_n, Me, 0)
                    entrdat.modo_numeros = False
                Else
                End If

            Case "3"
                If MsgBox("Are you sure you want to abort a voucher?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    anula_vale_n.Text = ""
                    entrdat.modo_numeros = True
                    entrdat.entdatos(anula_vale_n, Me, 0)
                    entrdat.modo_numeros = False
                Else
                End If


            Case Else
                If MsgBox("¿Esta seguro de que desea anular un vale?", MsgBoxStyle.Critical + MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    anula_vale_n.Text = ""
                    entrdat.modo_numeros = True
                    entrdat.entdatos(anula_vale_n, Me, 0)
                    entrdat.modo_numeros = False
                Else
                End If

        End Select

        
    End Sub

    Private Sub anula_vale_n_TextChanged(sender As System.Object, e As System.EventArgs) Handles anula_vale_n.TextChanged
        If anula_vale_n.Text <> "" Then
            ' The same characters 9 to 12 as in redemption are used. Here IsNumeric filters the
            ' slice up front instead of a Try, so a bad scan is ignored and no lookup or expiry
            ' check runs before the cancellation.
            n_vale = Mid(anula_vale_n.Text, 9, 4)
            If IsNumeric(n_vale) Then vale_anulado(Int(n_vale))
        End If

    End Sub

    Private Sub Label1_Click(sender As System.Object, e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub VALES_Load(sender As System.Object, e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
