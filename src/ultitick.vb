''' <summary>
''' Lets the user pick a ticket from the DataGrid4 grid and then reprint it, turn it into an
''' invoice, or delete it. Each click or double-click handler on the grid copies the first cell of
''' the chosen row into id_t and enables Button1, Button3 and Button4. id_t is the state the three
''' action buttons read, and each action disables those buttons again, so a new row must be picked
''' before the next action. Button3 fills fields on alta_FACTURAS_A_CLIENTES_TPV, prepares its lines
''' through TPV, hides this form and shows the invoice form modally. Button4 deletes the ticket
''' through Form1 and reloads the grid from TPV.Nlocal, TPV.Ntpv and TPV.Nsesion.
''' </summary>
Public Class ultitick

    Private Sub DataGrid4_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellClick

        ' Row index -1 is the column header row, which holds no ticket.
        If e.RowIndex < 0 Then
            Exit Sub
        End If

        Dim DataGridViewRow = DataGrid4.Rows(e.RowIndex)
        Dim celdaValor = DataGridViewRow.Cells(0).Value()

        ' A row whose first cell is empty leaves id_t and the buttons as they were.
        If celdaValor.ToString = "" Then
            Exit Sub
        End If

        ' Str reserves a leading space for the sign of a non-negative number, so 42 becomes " 42".
        id_t.Text = Str(DataGrid4.Rows(e.RowIndex).Cells(0).Value)
        Dim longitud = Len(id_t.Text)

        Dim letra = Mid(id_t.Text, 1, 1)
        ' Mid from position 2 with length longitud returns the rest of the text, so " 42" becomes
        ' "42".
        If letra = " " Then
            id_t.Text = Mid(id_t.Text, 2, longitud)
        End If

        Button1.Enabled = True
        Button3.Enabled = True
        Button4.Enabled = True

    End Sub

    ''' <summary>
    ''' Same body as DataGrid4_CellClick; a click on cell content raises both events, which set id_t
    ''' to the same value.
    ''' </summary>
    Private Sub DataGrid4_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick

        If e.RowIndex < 0 Then
            Exit Sub
        End If

        Dim DataGridViewRow = DataGrid4.Rows(e.RowIndex)
        Dim celdaValor = DataGridViewRow.Cells(0).Value()

        If celdaValor.ToString = "" Then
            Exit Sub
        End If

        id_t.Text = Str(DataGrid4.Rows(e.RowIndex).Cells(0).Value)
        Dim longitud = Len(id_t.Text)

        Dim letra = Mid(id_t.Text, 1, 1)
        If letra = " " Then
            id_t.Text = Mid(id_t.Text, 2, longitud)
        End If

        Button1.Enabled = True
        Button3.Enabled = True
        Button4.Enabled = True

    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Nothing is printed until a row has been picked.
        If id_t.Text = "" Then
            Exit Sub
        End If

        TPV.imprimir_ult_tick()
        Button1.Enabled = False
        Button3.Enabled = False
        Button4.Enabled = False
        ' Hide keeps the form instance, so it can be shown again with its grid intact.
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Same body as DataGrid4_CellClick, so a double-click on cell content also picks the row.
    ''' </summary>
    Private Sub DataGrid4_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellContentDoubleClick

        If e.RowIndex < 0 Then
            Exit Sub
        End If

        Dim DataGridViewRow = DataGrid4.Rows(e.RowIndex)
        Dim celdaValor = DataGridViewRow.Cells(0).Value()

        If celdaValor.ToString = "" Then
            Exit Sub
        End If

        id_t.Text = Str(DataGrid4.Rows(e.RowIndex).Cells(0).Value)
        Dim longitud = Len(id_t.Text)

        Dim letra = Mid(id_t.Text, 1, 1)
        If letra = " " Then
            id_t.Text = Mid(id_t.Text, 2, longitud)
        End If

        Button1.Enabled = True
        Button3.Enabled = True
        Button4.Enabled = True


    End Sub

    ''' <summary>
    ''' Same body again, covering a double-click anywhere in the cell.
    ''' </summary>
    Private Sub DataGrid4_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellDoubleClick

        If e.RowIndex < 0 Then
            Exit Sub
        End If

        Dim DataGridViewRow = DataGrid4.Rows(e.RowIndex)
        Dim celdaValor = DataGridViewRow.Cells(0).Value()

        If celdaValor.ToString = "" Then
            Exit Sub
        End If

        id_t.Text = Str(DataGrid4.Rows(e.RowIndex).Cells(0).Value)
        Dim longitud = Len(id_t.Text)

        Dim letra = Mid(id_t.Text, 1, 1)
        If letra = " " Then
            id_t.Text = Mid(id_t.Text, 2, longitud)
        End If

        Button1.Enabled = True
        Button3.Enabled = True
        Button4.Enabled = True


    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Closing without an action disables the buttons, so reopening requires a new row choice.
        Button1.Enabled = False
        Button3.Enabled = False
        Button4.Enabled = False
        Me.Hide()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        If id_t.Text = "" Then : Exit Sub : End If

        ' Marks the invoice as coming from the ticket in id_t.
        alta_FACTURAS_A_CLIENTES_TPV.proviene_De.Text = id_t.Text
        alta_FACTURAS_A_CLIENTES_TPV.tipo_proviene.Text = "Ticket"


        ' A result of 0 from Form1.ex_Fact_cerrada takes the normal invoice path. Any other value
        ' shows a message, then opens the same form with Button9 and Button11 disabled and without
        ' calling cerrar_Factura.
        If Form1.ex_Fact_cerrada(id_t.Text) = 0 Then

            alta_FACTURAS_A_CLIENTES_TPV.iva.Text = Form1.IVA_s.Text

            alta_FACTURAS_A_CLIENTES_TPV.tipo.Text = "R"
            ' Serie_facturas is only the default series; it is replaced below when Form1.ex_Fact
            ' returns 0.
            alta_FACTURAS_A_CLIENTES_TPV.serie_f.Text = My.Settings.Serie_facturas

            If Form1.ex_Fact(id_t.Text) = 0 Then

                ' Maps 0 to s1_serie, 1 to s2_serie, 2 to s3_serie and 3 to s4_serie; any other
                ' value, such as 7, falls back to s1_serie.
                Select Case TPV.SERIE_F_ID
                    Case 0
                        alta_FACTURAS_A_CLIENTES_TPV.serie_f.Text = My.Settings.s1_serie
                    Case 1
                        alta_FACTURAS_A_CLIENTES_TPV.serie_f.Text = My.Settings.s2_serie
                    Case 2
                        alta_FACTURAS_A_CLIENTES_TPV.serie_f.Text = My.Settings.s3_serie
                    Case 3
                        alta_FACTURAS_A_CLIENTES_TPV.serie_f.Text = My.Settings.s4_serie
                    Case Else
                        alta_FACTURAS_A_CLIENTES_TPV.serie_f.Text = My.Settings.s1_serie
                End Select

                ' ultfact is given the series chosen above, so the series must be set before this
                ' line.
                alta_FACTURAS_A_CLIENTES_TPV.n_fact.Text = Form1.ultfact(alta_FACTURAS_A_CLIENTES_TPV.serie_f.Text)
            Else
                Form1.recuperar_numero_Factura_nuevo(id_t.Text)
            End If

            alta_FACTURAS_A_CLIENTES_TPV.Button3.Enabled = True

            ' The invoice lines are prepared before the dialog opens so the form shows them.
            TPV.actualizar_lineas_factura_reimprimir_nuevo()
            Button1.Enabled = False
            Button3.Enabled = False
            Button4.Enabled = False
            Me.Hide()

            ' ShowDialog blocks until the invoice form closes, so cerrar_Factura runs afterwards
            ' with whatever n_fact then holds.
            alta_FACTURAS_A_CLIENTES_TPV.ShowDialog()


            Form1.cerrar_Factura(alta_FACTURAS_A_CLIENTES_TPV.n_fact.Text)

        Else
            ' The idioma setting selects the message language: "2" French, "3" English, and "1" or
            ' any other value Spanish.
            Dim lang As String : lang = My.Settings.idioma

            Select Case lang
                Case "1"
                    MsgBox("Ya existe una factura sobre ese ticket solo se puede reimprimir")
                Case "2"
                    MsgBox("Il ya déjà une facture sur ce billet ne peut être réimprimée seulement")
                Case "3"
                    MsgBox("There is already a bill on that ticket may be reprinted only")
                Case Else
                    MsgBox("Ya existe una factura sobre ese ticket solo se puede reimprimir")
            End Select

            alta_FACTURAS_A_CLIENTES_TPV.iva.Text = Form1.IVA_s.Text
            alta_FACTURAS_A_CLIENTES_TPV.tipo.Text = "R"
            alta_FACTURAS_A_CLIENTES_TPV.serie_f.Text = My.Settings.Serie_facturas

            If Form1.ex_Fact(id_t.Text) = 0 Then

                Select Case TPV.SERIE_F_ID
                    Case 0
                        alta_FACTURAS_A_CLIENTES_TPV.serie_f.Text = My.Settings.s1_serie
                    Case 1
                        alta_FACTURAS_A_CLIENTES_TPV.serie_f.Text = My.Settings.s2_serie
                    Case 2
                        alta_FACTURAS_A_CLIENTES_TPV.serie_f.Text = My.Settings.s3_serie
                    Case 3
                        alta_FACTURAS_A_CLIENTES_TPV.serie_f.Text = My.Settings.s4_serie
                    Case Else
                        alta_FACTURAS_A_CLIENTES_TPV.serie_f.Text = My.Settings.s1_serie
                End Select

                alta_FACTURAS_A_CLIENTES_TPV.n_fact.Text = Form1.ultfact(alta_FACTURAS_A_CLIENTES_TPV.serie_f.Text)
            Else
                Form1.recuperar_numero_Factura_nuevo(id_t.Text)
                ' Only this path sets these flags and calls CodeSearch. CodeSearch reads ID_CLI,
                ' N_CLI and APE_CLI from the invoice form after recuperar_numero_Factura_nuevo has
                ' run.
                Form1.modo_rellenar_dat_fact = True
                TPV.tipooperacion.Text = "ident"
                Form1.CodeSearch(alta_FACTURAS_A_CLIENTES_TPV.ID_CLI.Text, alta_FACTURAS_A_CLIENTES_TPV.N_CLI.Text + " " + alta_FACTURAS_A_CLIENTES_TPV.APE_CLI.Text, alta_FACTURAS_A_CLIENTES_TPV.ID_CLI.Text)

            End If

            alta_FACTURAS_A_CLIENTES_TPV.Button3.Enabled = True
            TPV.actualizar_lineas_factura_reimprimir_nuevo()

            Button1.Enabled = False
            Button3.Enabled = False
            Button4.Enabled = False

            Me.Hide()
            ' Both buttons are disabled only while this dialog is open and are re-enabled
            ' afterwards, so later openings of the form have them back.
            alta_FACTURAS_A_CLIENTES_TPV.Button9.Enabled = False
            alta_FACTURAS_A_CLIENTES_TPV.Button11.Enabled = False
            alta_FACTURAS_A_CLIENTES_TPV.ShowDialog()
            alta_FACTURAS_A_CLIENTES_TPV.Button9.Enabled = True
            alta_FACTURAS_A_CLIENTES_TPV.Button11.Enabled = True


        End If

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click

        ' A result of 6 is MsgBoxResult.Yes; any other answer deletes nothing.
        If MsgBox("¿Esta seguro de que desea eliminar el ticket ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical) = 6 Then
            ' id_t is checked only after the user confirms.
            If id_t.Text = "" Then : Exit Sub : End If
            ' The ticket and its lines are deleted with the same id, header first.
            Form1.eliminar_TICKETS(id_t.Text)
            Form1.eliminar_linea_TICKETS(id_t.Text)

            ' Reloads the grid for the current TPV values so the deleted ticket disappears.
            Form1.showgridultitck(TPV.Nlocal.Text, TPV.Ntpv.Text, TPV.Nsesion.Text)

            ' id_t keeps the deleted id, so the buttons are disabled until another row is picked.
            Button1.Enabled = False
            Button4.Enabled = False
            Button3.Enabled = False
        End If

    End Sub

End Class
