' Reconciles customer balances against ticket movements. Button1 refreshes the analysis grid on
' Form1; sacar_totales then queries TICKETS for each ID in DataGrid4 and totals gift balances,
' card and Huella payments, and recharges into labels. totales_Saldos sums saldo and saldo_regalo
' over all CLIENTES and compares recharges with payments plus current balances, showing a verdict
' in the language chosen by My.Settings.idioma. Both steps share Form1.dbCon, and totales_Saldos
' reads the ticket totals back from the labels, so it must run after sacar_totales.
Imports MySql.Data.MySqlClient
Public Class analisis_Saldos

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        LANMETO.Form1.showgridanalisis()
        ' sacar_totales calls totales_Saldos at its end, so this one call fills every label.
        sacar_totales()
    End Sub

    Private Sub sacar_totales()
        Dim fila As Integer
        Dim impre As Double
        Dim impcom As Double
        Dim imppos As Double

        Dim regalo As Double
        Dim imp_regalos As Double
        Dim bucle As String

        ' RowCount is kept in a String and converted back implicitly for the test, the bar range
        ' and the loop bound. With no rows the method returns before totales_Saldos, so every
        ' label keeps its old value.
        bucle = DataGrid4.RowCount
        If bucle = 0 Then
            Exit Sub
        End If
        pb1.Minimum = 0
        pb1.Maximum = bucle
        pb1.Visible = True
        ' pb1.Value goes from 0 to rows minus one, so the bar stops one step short of Maximum.
        For fila = 0 To bucle - 1
            Dim id As Object
            id = DataGrid4.Rows(fila).Cells(0).Value
            Dim salir As Boolean = True
            pb1.Value = fila
            ' The connection is closed and reopened for every row. If opening fails, the error is
            ' shown and passed to gestion_de_error, the bar is hidden, and no label is updated.
            If Not Form1.dbCon Is Nothing Then
                Form1.dbCon.Close()
            End If

            Try
                Form1.dbCon.Open()
            Catch myerror As MySqlException
                MsgBox(myerror.Message.ToString)
                Form1.gestion_de_error(myerror.Message.ToString)
                salir = False
            End Try
            If Not salir Then
                pb1.Visible = False
                Exit Sub
            End If

            Dim conta As New MySqlCommand
            conta.Connection = Form1.dbCon

            Dim reader As IDataReader

            conta.CommandText = "SELECT * FROM `TICKETS` WHERE `ID`=@id;"
            conta.Parameters.AddWithValue("@id", Str(id))

            conta.CommandType = CommandType.Text
            reader = conta.ExecuteReader()

            ' Every ticket adds saldo_regalo. Only Tarjeta and Huella add importe_entregado_fp1,
            ' and only tipo Recarga adds importe_total. For example, a Recarga of 20 paid by
            ' Tarjeta with 20 entered adds 20 to both impcom and impre.
            While reader.Read
                imp_regalos += reader("saldo_regalo")
                Select Case reader("f_pago")
                    Case "Contado"
                    Case "Tarjeta"
                        impcom += reader("importe_entregado_fp1")

                    Case "Huella"
                        impcom += reader("importe_entregado_fp1")


                End Select

                Select Case reader("tipo")

                    Case "Recarga"
                        impre += reader("importe_total")
                End Select

            End While



        Next


        ' The totals build up across all rows and are written once, after the loop.
        Me.impcom_reg.Text = imp_regalos
        Me.impcom.Text = impcom
        Me.impre.Text = impre

        Form1.dbCon.Close()
        totales_Saldos()
    End Sub


    ''' <summary>
    ''' Sums balances over every CLIENTES row and checks them against the ticket totals already
    ''' shown.
    ''' </summary>
    Private Sub totales_Saldos()
        Dim totsaldos As Double
        Dim totregalo As Double
        Dim num_cli As Integer
        Dim salir As Boolean = True
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Try
            Form1.dbCon.Open()
        Catch myerror As MySqlException
            MsgBox(myerror.Message.ToString)
            Form1.gestion_de_error(myerror.Message.ToString)

            salir = False
        End Try
        If Not salir Then
            pb1.Visible = False
            Exit Sub
        End If

        Dim conta As New MySqlCommand
        conta.Connection = Form1.dbCon

        Dim reader As IDataReader

        conta.CommandText = "SELECT * FROM CLIENTES;"

        conta.CommandType = CommandType.Text
        reader = conta.ExecuteReader()

        ' The sums start at zero, so an empty table shows 0 in all three labels.
        While reader.Read
            totregalo += reader("saldo_regalo")
            totsaldos += reader("saldo")
            num_cli += 1
        End While
        reader.Close()
        Form1.dbCon.Close()

        ncli.Text = num_cli
        impsal.Text = totsaldos
        imp_sal_Reg.Text = totregalo

        ' Gift balances are left out of this difference. With impre 150 and impcom 100, an impsal
        ' of 50 gives 0, which is judged perfect. An impsal of 49.6 gives 0.4, the possible-error
        ' message. An impsal of 45 gives 5, the error message.
        descu.Text = CDbl(impre.Text) - (CDbl(impcom.Text) + CDbl(impsal.Text))
        ' "1" selects Spanish, "2" French and "3" English; any other value falls back to the
        ' Spanish texts.
        Select Case My.Settings.idioma


            Case "1"
                If descu.Text = 0 Then
                    como.Text = "¡¡ Perfecto !!"
                Else
                    ' Any nonzero value below 1 in size gets the "possible" message,
                    ' e.g. -0.4 as well as 0.4.
                    If Math.Abs(CDbl(descu.Text)) < 1 Then
                        como.Text = "¡¡ Posible error en el redondeo de decimales !!"
                    Else
                        como.Text = "¡¡ Error en el redondeo de decimales !!"
                    End If

                End If
            Case "2"
                If descu.Text = 0 Then
                    como.Text = "Parfait!"
                Else
                    If Math.Abs(CDbl(descu.Text)) < 1 Then
                        como.Text = "Erreur possible en décimales d'arrondi!"
                    Else
                        como.Text = "Erreur en décimales d'arrondi!"
                    End If
                End If
            Case "3"
                If descu.Text = 0 Then
                    como.Text = "Perfect!"
                Else
                    If Math.Abs(CDbl(descu.Text)) < 1 Then
                        como.Text = "Possible error in rounding decimals!"
                    Else
                        como.Text = "Error in rounding decimals!"
                    End If

                End If


            Case Else
                If descu.Text = 0 Then
                    como.Text = "¡¡ Perfecto !!"
                Else
                    If Math.Abs(CDbl(descu.Text)) < 1 Then
                        como.Text = "¡¡ Posible error en el redondeo de decimales !!"
                    Else
                        como.Text = "¡¡ Error en el redondeo de decimales !!"
                    End If

                End If
        End Select
        pb1.Visible = False
    End Sub

    Private Sub analisis_Saldos_Load(sender As Object, e As EventArgs) Handles MyBase.Load
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Hiding instead of closing keeps this form instance and its labels for the next time it
        ' is shown.
        Me.Hide()

    End Sub
End Class
