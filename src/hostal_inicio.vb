''' <summary>
''' Runs the front desk for ten ticket slots. The fixed buttons cover 101–109, and Button9 takes a
''' typed number, slot 10. Choosing a slot calls inicializar_Ticket, which makes sure TPV has an
''' open session and a fresh ticket number, shows Panel2 and locks Panel1. It then loads that slot's
''' parked ticket through listtickapar. While Panel2 is open, grid clicks choose a line in TPV, and
''' the buttons edit, delete or add lines, park the ticket (Button13) or close it (Button11). Park
''' and close both find or create the customer by DNI. They then copy the customer and slot number
''' into TPV's controls before calling TPV, so that data travels only through other forms' controls.
''' </summary>
Public Class hostal_inicio


    ''' <summary>
    ''' Each fixed slot button runs this same order: start the ticket, set h_sel, hide n_ha_pre,
    ''' then load the parked ticket. The string passed here ("1") is the same nmesa value that the
    ''' Select Case later gives for "101".
    ''' </summary>
    Private Sub b_101_Click(sender As Object, e As EventArgs) Handles b_101.Click
        inicializar_Ticket()
        h_sel.Text = "101"
        n_ha_pre.Visible = False
        listtickapar.CARGAR_T_aPAR_MESA("1")
    End Sub

    ''' <summary>
    ''' Hides the form rather than closing it, and only when Panel2 is hidden, which means no ticket
    ''' is open.
    ''' </summary>
    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        If Panel2.Visible = False Then
            Me.Hide()
        Else
            MsgBox("Por favor aparque, cierre o cancele la operacion antes.")
        End If

    End Sub

    ''' <summary>
    ''' Cod_cli and h_sel are not cleared here. The total uses a comma decimal, "0,00". Every call
    ''' also refreshes slots 1–9.
    ''' </summary>
    Sub reset_datos()
        nombre.Text = ""
        apellidos.Text = ""
        email.Text = ""
        telefono.Text = ""

        dni.Text = ""
        total.Text = "0,00"
        revisar_habitaciones()
    End Sub

    ''' <summary>
    ''' Nothing changes unless the user answers Yes. TPV's ticket is emptied before the slot panel
    ''' is enabled again.
    ''' </summary>
    Private Sub Button16_Click(sender As Object, e As EventArgs) Handles Button16.Click
        If (MsgBox("¿Esta seguro de que deseas cancelar?", vbCritical + vbYesNo) = vbYes) Then

            reset_datos()
            TPV.vaciar_ticket()
            Panel2.Visible = False
            Panel1.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Fills in the default IVA index from settings and a description prefix, then opens the
    ''' free-line dialog as a modal window.
    ''' </summary>
    Private Sub Button12_Click(sender As Object, e As EventArgs) Handles Button12.Click
        Añadir_lina_libre.iva.SelectedIndex = My.Settings.iva_defecto

        Añadir_lina_libre.desc.Text = "Habitacion "

        Añadir_lina_libre.ShowDialog()
    End Sub

    ''' <summary>
    ''' Clicks on the header row have index -1 and are ignored. Columns 0 and 1 and the first four
    ''' characters of column 5 become TPV's selection, which Button14 and Button15 then act on. For
    ''' example, "ABCDEF" gives "ABCD".
    ''' </summary>
    Private Sub DataGridView1_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellClick

        If (e.RowIndex < 0) Then
            Return
        End If

        TPV.seleccion = DataGridView1.Rows(e.RowIndex).Cells(0).Value

        TPV.desc_Ar_seleccion = DataGridView1.Rows(e.RowIndex).Cells(1).Value
        TPV.control_borrar_VOC = Mid(DataGridView1.Rows(e.RowIndex).Cells(5).Value, 1, 4)

    End Sub

    ''' <summary>
    ''' Sets the same three selection values as CellClick. When both events fire for one click, they
    ''' write the same values.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGridView1.CellContentClick

        If (e.RowIndex < 0) Then
            Return
        End If

        TPV.desc_Ar_seleccion = DataGridView1.Rows(e.RowIndex).Cells(1).Value
        TPV.seleccion = DataGridView1.Rows(e.RowIndex).Cells(0).Value
        TPV.control_borrar_VOC = Mid(DataGridView1.Rows(e.RowIndex).Cells(5).Value, 1, 4)

    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs) Handles Button14.Click
        TPV.mod_imp_linea()
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs) Handles Button15.Click
        TPV.elim_linea()
    End Sub

    ''' <summary>
    ''' i runs from 1 to 9, so slot 10 is never passed to CARGAR_info_h here.
    ''' </summary>
    Sub revisar_habitaciones()
        Dim i As Integer = 1
        While (i < 10)

            listtickapar.CARGAR_info_h(i)
            i = i + 1
        End While
    End Sub

    ''' <summary>
    ''' Parks the ticket. When ex_dni_cli returns 0, a customer is created from the typed fields
    ''' with Tcli index 1 and both pw fields set to "0". In either case, Cod_cli is then read back
    ''' by DNI, so it holds the stored code.
    ''' </summary>
    Private Sub Button13_Click(sender As Object, e As EventArgs) Handles Button13.Click


        If (Form1.ex_dni_cli(dni.Text) = 0) Then
            altacliente.nombrealta.Text = nombre.Text
            altacliente.apellidosalta.Text = apellidos.Text
            altacliente.DNI.Text = dni.Text
            altacliente.telefonoalta.Text = telefono.Text
            altacliente.emailalta.Text = email.Text
            altacliente.Tcli.SelectedIndex = 1
            altacliente.pw1.Text = "0"
            altacliente.pw2.Text = "0"

            altacliente.guardar_cliente()
            Cod_cli.Text = Form1.dime_cliente_por_dni(dni.Text)
        Else
            Cod_cli.Text = Form1.dime_cliente_por_dni(dni.Text)
        End If

        TPV.dni_cli.Text = dni.Text

        TPV.codcli.Text = Cod_cli.Text
        TPV.Ncliente.Text = nombre.Text
        TPV.APEL_CLI.Text = apellidos.Text
        TPV.comedor.Text = "1"

        ' h_sel becomes the table number. For example, "105" gives "5". Any other text, including
        ' a number typed in n_ha_pre or an empty box, gives "10".
        Select Case h_sel.Text
            Case "101"
                TPV.nmesa.Text = "1"
            Case "102"
                TPV.nmesa.Text = "2"
            Case "103"
                TPV.nmesa.Text = "3"
            Case "104"
                TPV.nmesa.Text = "4"
            Case "105"
                TPV.nmesa.Text = "5"
            Case "106"
                TPV.nmesa.Text = "6"

            Case "107"
                TPV.nmesa.Text = "7"
            Case "108"
                TPV.nmesa.Text = "8"
            Case "109"
                TPV.nmesa.Text = "9"

            Case Else
                TPV.nmesa.Text = "10"

        End Select
        ' apar_t runs only after every TPV field above is set, so it sees this customer and slot.
        TPV.apar_t()

        ' The reset comes after parking, so the slot states refresh to include the ticket just
        ' parked.
        reset_datos()

        Panel2.Visible = False
        Panel1.Enabled = True

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        inicializar_Ticket()
        h_sel.Text = "102"
        n_ha_pre.Visible = False
        listtickapar.CARGAR_T_aPAR_MESA("2")
    End Sub
    ''' <summary>
    ''' Reuses the open session for TPV.Ntpv. If there is none, it opens one and checks again. If
    ''' that check still fails, Nsesion keeps its previous text.
    ''' </summary>
    Sub inicializar_Ticket()
        If (Form1.tiene_sesion_Abierta(TPV.Ntpv.Text)) Then
            TPV.Nsesion.Text = Form1.n_d_sesion
        Else
            Form1.abrir_sesion(TPV.Ntpv.Text)
            If (Form1.tiene_sesion_Abierta(TPV.Ntpv.Text)) Then
                TPV.Nsesion.Text = Form1.n_d_sesion
            End If
        End If


        Panel2.Visible = True
        Panel1.Enabled = False
        reset_datos()

        ' The ticket number is read only after the session is settled. It is copied into n_t and
        ' then drawn by actualizar_ticket.
        TPV.Nticket.Text = Form1.ultticket()
        n_t.Text = TPV.Nticket.Text
        TPV.actualizar_ticket()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        inicializar_Ticket()
        h_sel.Text = "103"
        n_ha_pre.Visible = False
        listtickapar.CARGAR_T_aPAR_MESA("3")
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        inicializar_Ticket()
        h_sel.Text = "104"
        n_ha_pre.Visible = False
        listtickapar.CARGAR_T_aPAR_MESA("4")
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        inicializar_Ticket()
        h_sel.Text = "105"
        n_ha_pre.Visible = False
        listtickapar.CARGAR_T_aPAR_MESA("5")
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        inicializar_Ticket()
        h_sel.Text = "106"
        n_ha_pre.Visible = False
        listtickapar.CARGAR_T_aPAR_MESA("6")
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        inicializar_Ticket()
        h_sel.Text = "107"
        n_ha_pre.Visible = False
        listtickapar.CARGAR_T_aPAR_MESA("7")
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs) Handles Button7.Click
        inicializar_Ticket()
        h_sel.Text = "108"
        n_ha_pre.Visible = False
        listtickapar.CARGAR_T_aPAR_MESA("8")
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        inicializar_Ticket()
        h_sel.Text = "109"
        n_ha_pre.Visible = False
        listtickapar.CARGAR_T_aPAR_MESA("9")
    End Sub

    ''' <summary>
    ''' h_sel takes the current text of n_ha_pre, so leaving the box empty parks or closes
    ''' under slot 10.
    ''' </summary>
    Private Sub Button9_Click(sender As Object, e As EventArgs) Handles Button9.Click
        inicializar_Ticket()
        h_sel.Text = n_ha_pre.Text
        ' n_ha_pre is shown only for this slot, and the fixed slot buttons hide it again.
        n_ha_pre.Visible = True
        listtickapar.CARGAR_T_aPAR_MESA("10")
    End Sub

    Private Sub n_ha_pre_TextChanged(sender As Object, e As EventArgs) Handles n_ha_pre.TextChanged
        ' Keeps h_sel equal to the typed text. Typing "103" here therefore maps to nmesa "3" when
        ' the ticket is parked or closed, even though the ticket was loaded from slot "10".
        h_sel.Text = n_ha_pre.Text
    End Sub

    Private Sub n_ha_pre_Validated(sender As Object, e As EventArgs) Handles n_ha_pre.Validated
        ' Also copies the text on validation, so h_sel matches the box when focus leaves it.
        h_sel.Text = n_ha_pre.Text
    End Sub

    ''' <summary>
    ''' Closes the ticket using the same customer and slot steps as Button13. Afterwards it only
    ''' refreshes the slots. The fields are not reset and Panel2 stays visible.
    ''' </summary>
    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click

        If (Form1.ex_dni_cli(dni.Text) = 0) Then
            altacliente.nombrealta.Text = nombre.Text
            altacliente.apellidosalta.Text = apellidos.Text
            altacliente.DNI.Text = dni.Text
            altacliente.telefonoalta.Text = telefono.Text
            altacliente.emailalta.Text = email.Text
            altacliente.Tcli.SelectedIndex = 1
            altacliente.pw1.Text = "0"
            altacliente.pw2.Text = "0"

            altacliente.guardar_cliente()
            Cod_cli.Text = Form1.dime_cliente_por_dni(dni.Text)
        Else
            Cod_cli.Text = Form1.dime_cliente_por_dni(dni.Text)
        End If
        TPV.codcli.Text = Cod_cli.Text
        TPV.Ncliente.Text = nombre.Text
        TPV.APEL_CLI.Text = apellidos.Text
        TPV.dni_cli.Text = dni.Text
        TPV.comedor.Text = "1"


        Select Case h_sel.Text
            Case "101"
                TPV.nmesa.Text = "1"
            Case "102"
                TPV.nmesa.Text = "2"
            Case "103"
                TPV.nmesa.Text = "3"
            Case "104"
                TPV.nmesa.Text = "4"
            Case "105"
                TPV.nmesa.Text = "5"
            Case "106"
                TPV.nmesa.Text = "6"

            Case "107"
                TPV.nmesa.Text = "7"
            Case "108"
                TPV.nmesa.Text = "8"
            Case "109"
                TPV.nmesa.Text = "9"

            Case Else
                TPV.nmesa.Text = "10"

        End Select
        ' Called only after the customer fields, comedor and nmesa are all set.
        TPV.btn_cerrar_Ticket()

        revisar_habitaciones()
    End Sub

    ''' <summary>
    ''' Runs when the DNI box loses focus and fills the customer fields from the clientes table. If
    ''' several rows match, the last row read wins. If none match, the fields keep what was typed.
    ''' </summary>
    Private Sub dni_Validated(sender As Object, e As EventArgs) Handles dni.Validated

        If (Form1.dbCon3 IsNot Nothing) Then
            Form1.dbCon3.Close()
        End If
        Form1.dbCon3.Open()
        Dim myCommand As New MySql.Data.MySqlClient.MySqlCommand

        myCommand.Connection = Form1.dbCon3
        myCommand.CommandText = "SELECT nombre,apellidos,dni,telefono,email FROM clientes WHERE dni = @dni;"
        ' The DNI is sent as a parameter, not joined into the SQL text.
        myCommand.Parameters.AddWithValue("@dni", dni.Text)

        Dim reader As MySql.Data.MySqlClient.MySqlDataReader = myCommand.ExecuteReader()

        Try
            While reader.Read

                nombre.Text = reader("nombre")
                apellidos.Text = reader("apellidos")
                email.Text = reader("email")
                telefono.Text = reader("telefono")
            End While
        Finally
            ' The Finally block closes both the reader and the shared dbCon3, even when reading a
            ' field fails.
            reader.Close()
            reader = Nothing
            Form1.dbCon3.Close()
        End Try
    End Sub
End Class
