' Records cash-drawer entries and prints a receipt for them, and also prepares and opens the
' invoice, split-payment and cash-note dialogs of the TPV form. añadir_saldo_a_caja builds date
' and time strings, reopens the shared Form1.dbCon connection and inserts an 'Entrada' row. It
' then fills titulo_c, importe_c and concepto_c, which prt_Printcosa reads when imprimir_cosa
' prints. Those form-level fields are the only link between the insert and the page handler, so
' they must be set before Print is called, and the handler empties them after drawing.
' imprimir_cosa_a_alguien can wait for a signature capture, then prints several copies through a
' different handler.
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing

Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the invoice dialog from this form's current table, customer and settings, then shows
    ''' it modally, so the caller resumes only after the dialog closes.
    ''' </summary>
    Public Sub alta_FACTURAS_a_CLIENTES_obligatoria()


        ' opciones.iva must hold at least four items, because indexes 0 to 3 are read unguarded
        ' and a shorter list throws ArgumentOutOfRangeException.
        alta_FACTURAS_A_CLIENTES_TPV.iva.Text = opciones.iva.Items(0).ToString
        alta_FACTURAS_A_CLIENTES_TPV.iva2.Text = opciones.iva.Items(1).ToString
        alta_FACTURAS_A_CLIENTES_TPV.iva3.Text = opciones.iva.Items(2).ToString
        alta_FACTURAS_A_CLIENTES_TPV.iva4.Text = opciones.iva.Items(3).ToString

        actualizar_lineas_factura()
        alta_FACTURAS_A_CLIENTES_TPV.inser_actu.Text = "I"

        alta_FACTURAS_A_CLIENTES_TPV.comedor.Text = comedor.Text
        alta_FACTURAS_A_CLIENTES_TPV.mesa.Text = nmesa.Text


        ' SERIE_F_ID values 0 to 3 pick settings s1 to s4. Any other value, such as 7 or -1, falls
        ' back to s1_serie.
        Select Case SERIE_F_ID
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

        ' This must come after serie_f is set, because ultfact receives that text. Reversing the
        ' order would ask for a number using whatever serie the dialog held before.
        alta_FACTURAS_A_CLIENTES_TPV.n_fact.Text = Form1.ultfact(alta_FACTURAS_A_CLIENTES_TPV.serie_f.Text)
        alta_FACTURAS_A_CLIENTES_TPV.ID_CLI.Text = codcli.Text
        alta_FACTURAS_A_CLIENTES_TPV.APE_CLI.Text = APEL_CLI.Text
        alta_FACTURAS_A_CLIENTES_TPV.DNI_CLI.Text = dni_cli.Text
        alta_FACTURAS_A_CLIENTES_TPV.DIRECC_CLI.Text = DIRECC_CLI.Text
        alta_FACTURAS_A_CLIENTES_TPV.N_CLI.Text = Ncliente.Text

        ' Button3 is re-enabled on every call, so state left over from an earlier showing of this
        ' dialog does not keep it disabled.
        alta_FACTURAS_A_CLIENTES_TPV.Button3.Enabled = True
        alta_FACTURAS_A_CLIENTES_TPV.ShowDialog()

    End Sub

    Private Sub Button18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button18.Click
        ' The split-payment dialog gets the total as displayed text, not as a parsed number.
        pago_fraccionado.tot_compra.Text = total.Text
        pago_fraccionado.ShowDialog()
    End Sub

    Private Sub Label18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles grupo_f3.Click

    End Sub

    Private Sub Button25_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button25.Click
        ' Form1 prepares the dialog before it is shown modally. Button26 below follows the same
        ' two-step order for adding balance.
        Form1.show_anotacion_act_caja()
        anot_ini.ShowDialog()
    End Sub

    Private Sub Button26_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button26.Click
        Form1.show_anotacion_añadir_caja()
        añadir_saldo_caja.ShowDialog()
    End Sub
    ''' <summary>
    ''' Takes amount, description and running balance as strings, and stores them exactly as
    ''' received, without parsing or validation.
    ''' </summary>
    Public Sub añadir_saldo_a_caja(ByVal importe As String, ByVal descripcion As String, ByVal total As String)

        Dim TABLA1 As String
        Dim CADENAU As String
        Dim comando1 As MySqlCommand
        TABLA1 = "ANOTACIONES_DE_CAJA"

        Dim fecha As String
        Dim ahora As Date = Now
        ' In a .NET custom date format, "/" is the culture's date separator, so the stored text
        ' follows the machine's regional settings rather than always using a slash.
        fecha = Format(ahora.Date, "yyyy/MM/dd")

        ' valhor(3) has four slots, 0 to 3, but only the first three hold hour, minute and second.
        Dim valhor(3) As String
        Dim lahora As String
        valhor(0) = ahora.Hour.ToString
        valhor(1) = ahora.Minute.ToString
        valhor(2) = ahora.Second.ToString


        For i = 0 To 2

            ' Pads single digits, so hour 9, minute 5 and second 30 become "09:05:30". Two-digit
            ' parts are left as they are.
            If Len(valhor(i)) = 1 Then valhor(i) = "0" + valhor(i)
        Next

        lahora = valhor(0) + ":" + valhor(1) + ":" + valhor(2)

        ' Closes the shared connection first so the Open below starts from a closed state, because
        ' opening an already open MySqlConnection throws.
        If Not Form1.dbCon Is Nothing Then

            Form1.dbCon.Close()

        End If

        ' If Open fails for any reason, including dbCon being Nothing, the Catch calls
        ' Form1.Conexion to set up the connection instead.
        Try
            Form1.dbCon.Open()
        Catch
            Call Form1.Conexion()
        End Try
        Try

            ' Only the database name from Form1.nbd.Text is concatenated into the SQL. Every
            ' column value is a parameter, and tipo_movimiento is always the literal 'Entrada'.
            CADENAU = "INSERT INTO " & Form1.nbd.Text & "." & TABLA1 & " (" & "tipo_movimiento" & "," & "descripcion" & "," & "importe" & "," & "fecha" & "," & "hora" & "," & "local" & "," & "TPV" & "," & "sesion" & "," & "saldo_caja" & ")" & " " & _
                "values ( 'Entrada',@descripcion,@importe,@fecha,@hora,@local,@tpv,@sesion,@saldo_caja)"

            comando1 = New MySqlCommand
            comando1.CommandText = CADENAU
            comando1.CommandType = CommandType.Text
            comando1.Connection = Form1.dbCon
            ' If(x, "") turns a Nothing argument into an empty string, so the parameter always
            ' carries a value.
            comando1.Parameters.AddWithValue("@descripcion", If(descripcion, ""))
            comando1.Parameters.AddWithValue("@importe", If(importe, ""))
            comando1.Parameters.AddWithValue("@fecha", fecha)
            comando1.Parameters.AddWithValue("@hora", lahora)
            ' Local, terminal and session are read from this form's text boxes at the moment of
            ' the call.
            comando1.Parameters.AddWithValue("@local", Nlocal.Text)
            comando1.Parameters.AddWithValue("@tpv", Ntpv.Text)
            comando1.Parameters.AddWithValue("@sesion", Nsesion.Text)
            comando1.Parameters.AddWithValue("@saldo_caja", If(total, ""))

            comando1.ExecuteNonQuery()

            Form1.dbCon.Close()

            ' Picks the receipt title by the idioma setting. Any value other than "2" or "3" gets
            ' the same text as "1".
            Select Case My.Settings.idioma
                Case "1"
                    titulo_c = "Saldo de Caja Añadido"
                Case "2"
                    titulo_c = "Solde de trésorerie Ajouté"
                Case "3"
                    titulo_c = "Added Cash Balance"
                Case Else
                    titulo_c = "Saldo de Caja Añadido"
            End Select

            ' These are set only after ExecuteNonQuery succeeds, so a failed insert jumps to the
            ' Catch and nothing is printed.
            importe_c = importe
            concepto_c = descripcion

            ' Printing is skipped only when no_imp_ano_caja is exactly "1". Any other value,
            ' including empty, prints.
            If My.Settings.no_imp_ano_caja <> "1" Then
                imprimir_cosa()
            End If


        Catch ex As Exception
            ' Any exception from the insert, the connection or the printing shows its full text in
            ' a message box, and no error reaches the caller.
            MsgBox(ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Prints one copy to the default printer, with prt_Printcosa drawing the single page.
    ''' </summary>
    Public Sub imprimir_cosa()

        Dim pd As New PrintDocument()

        ' The handler is attached to a new PrintDocument on every call, so it runs once per print
        ' and does not pile up across calls.
        AddHandler pd.PrintPage, AddressOf prt_Printcosa

        pd.Print()


    End Sub
    Public Sub imprimir_cosa_a_alguien(Optional ByVal hay_Saldo_regalo As String = "No")

        Dim c As Integer

        Dim pd As New PrintDocument()
        Dim codigo_f As String

        ' When signing is enabled, the image name is built from local, terminal and unpadded date
        ' and time parts. Any exception in this step is swallowed by the empty Catch, and printing
        ' continues.
        If My.Settings.usar_firma Then
            Try

                codigo_f = Nlocal.Text & Ntpv.Text & Now.Day & Now.Month & Now.Year & Now.Hour & Now.Minute & Now.Second & Now.Millisecond
                MainWindow.nombre_img = codigo_f & ".png"
                MainWindow.ButtonStartCancel.Text = "Start"
                MainWindow.StartCancel()
                firm.Show()
                firm.Visible = True

                ' Busy-waits until MainWindow.firmando turns False. DoEvents keeps the UI
                ' responsive, which also lets other form events run while this loop waits.
                While MainWindow.firmando = True
                    Me.Cursor = Cursors.WaitCursor
                    Application.DoEvents()
                End While

                Me.Cursor = Cursors.Default
            Catch
            End Try
        End If


        ' The flag is reset first and becomes True only for the exact string "Si", so the default
        ' "No" or any other value leaves it False.
        hay_nuevo_saldo_regalo = False
        If hay_Saldo_regalo = "Si" Then
            hay_nuevo_saldo_regalo = True
        End If

        AddHandler pd.PrintPage, AddressOf prt_Printcosa_a_alguien

        ' Prints Int(n_copias) copies: "2" gives two, "2.7" gives two and "0" gives none.
        ' Non-numeric text throws InvalidCastException.
        For c = 1 To Int(opciones.n_copias.Text)
            pd.Print()
        Next
        ' The fields are cleared only after all copies are printed, so every copy draws the same
        ' content.
        titulo_c = ""
        importe_c = ""
        concepto_c = ""
        cantidad_c = ""
        a_aquien_c = ""
        importe_n_saldo_c = ""

    End Sub
    ''' <summary>
    ''' Lays the receipt out top to bottom. The vertical position linea_h grows by a fixed number of
    ''' units per line, and all text is drawn at x 10 except the amount and footer.
    ''' </summary>
    Private Sub prt_Printcosa(ByVal sender As Object, ByVal e As PrintPageEventArgs)

        Dim TextHeight As Single
        Dim espacio_entre_lineas2 As Single
        Dim espacio_entre_lineas As Single = e.MarginBounds.Top
        Dim espacio_horizontal As Single = e.MarginBounds.Left
        Dim font As Font = New System.Drawing.Font("Arial", 8, FontStyle.Regular)
        Dim linea_h As Integer

        Dim negritas As Font = New System.Drawing.Font("Arial", 9, FontStyle.Bold)
        Dim Fuente_pie As Font = New System.Drawing.Font("Arial", 5, FontStyle.Regular)

        ' When impri_image is "1", PictureBox3 must hold an image, otherwise reading Image.Width
        ' throws.
        If impri_image.Text = "1" Then



            Dim ancho_image, alto_image As Integer
            ancho_image = PictureBox3.Image.Width
            alto_image = PictureBox3.Image.Height


            ' Draws the image at 100 by 100 unless impri_image_200 is "1", which draws it 200 wide
            ' and 100 high.
            If impri_image_200.Text <> "1" Then
                Dim inicio_x_image As Integer
                ' Centering uses the drawn width in a 270-unit strip: (270 - 100) / 2 = 85.
                inicio_x_image = (270 - 100) / 2
                e.Graphics.DrawImage(PictureBox3.Image, inicio_x_image, 10, 100, 100)
            Else
                Dim inicio_x_image As Integer
                ' For the wide image: (270 - 200) / 2 = 35.
                inicio_x_image = (270 - 200) / 2
                e.Graphics.DrawImage(PictureBox3.Image, inicio_x_image, 10, 200, 100)
            End If

            ' Text starts below the drawn height of 100 plus 20, so the first text line is at
            ' 100 + 20 + 15 = 135.
            linea_h = 100 + 20
        Else
            ' Without an image, text starts higher: 10 + 15 = 25 for the first line.
            linea_h = 10

        End If




        ' TextHeight and espacio_entre_lineas are computed and accumulated, but placement uses
        ' only the fixed linea_h steps.
        TextHeight = font.GetHeight(e.Graphics)
        espacio_entre_lineas2 = negritas.GetHeight(e.Graphics)

        linea_h = linea_h + 15
        espacio_entre_lineas = espacio_entre_lineas + TextHeight

        ' Each language branch draws the same layout with different labels. With an image the
        ' trace is: header lines at 135, 150, 165, 180, 195 and 210, vendor at 225, title at 245,
        ' concept at 260, the internal label at 285 and the footer from 310.
        Select Case My.Settings.idioma

            Case "1"

                e.Graphics.DrawString(Form1.Local.Text & " - " & "TPV Nº " & Ntpv.Text, font, Brushes.Black, 10, linea_h)
                linea_h = linea_h + 15
                espacio_entre_lineas = espacio_entre_lineas + TextHeight
                e.Graphics.DrawString(Now.ToString, font, Brushes.Black, 10, linea_h)
                linea_h = linea_h + 15
                espacio_entre_lineas = espacio_entre_lineas + TextHeight

                e.Graphics.DrawString(nempresa.Text, font, Brushes.Black, 10, linea_h)
                linea_h = linea_h + 15
                espacio_entre_lineas = espacio_entre_lineas + TextHeight

                e.Graphics.DrawString("NIF: " & nif.Text, font, Brushes.Black, 10, linea_h)
                linea_h = linea_h + 15
                espacio_entre_lineas = espacio_entre_lineas + TextHeight


                e.Graphics.DrawString(direccion.Text, font, Brushes.Black, 10, linea_h)
                linea_h = linea_h + 15
                espacio_entre_lineas = espacio_entre_lineas + TextHeight

                e.Graphics.DrawString("TFNO: " & telefono.Text, font, Brushes.Black, 10, linea_h)
                linea_h = linea_h + 15
                espacio_entre_lineas = espacio_entre_lineas + TextHeight


                e.Graphics.DrawString("Realizado por: " & Nvend.Text, font, Brushes.Black, 10, linea_h)
                ' Only 5 is added here, and the 15 below makes a 20-unit gap before the bold
                ' title.
                linea_h = linea_h + 5

                Dim FECHA_F_S As String
                FECHA_F_S = Format(Date.Now.Date, "yyyy/MM/dd")

                linea_h = linea_h + 15
                e.Graphics.DrawString(titulo_c, negritas, Brushes.Black, 10, linea_h)
                espacio_entre_lineas = espacio_entre_lineas + espacio_entre_lineas2

                linea_h = linea_h + 15
                e.Graphics.DrawString(concepto_c, negritas, Brushes.Black, 10, linea_h)

                ' The amount and currency symbol share the concept's line, placed at x 180 rather
                ' than on a line of their own.
                e.Graphics.DrawString(importe_c & " " & Form1.simbolo_moneda.Text, negritas, Brushes.Black, 180, linea_h)
                ' A 25-unit gap separates the amounts from the internal-document label, and
                ' another 25 follows it.
                linea_h = linea_h + 25
                e.Graphics.DrawString("               Documento Interno", font, Brushes.Black, 10, linea_h)


                linea_h = linea_h + 25


            Case "2"


                e.Graphics.DrawString(Form1.Local.Text & " - " & "POS: " & Ntpv.Text, font, Brushes.Black, 10, linea_h)
                linea_h = linea_h + 15
                espacio_entre_lineas = espacio_entre_lineas + TextHeight


                e.Graphics.DrawString(Now.ToString, font, Brushes.Black, 10, linea_h)
                linea_h = linea_h + 15
                espacio_entre_lineas = espacio_entre_lineas + TextHeight

                e.Graphics.DrawString(nempresa.Text, font, Brushes.Black, 10, linea_h)
                linea_h = linea_h + 15
                espacio_entre_lineas = espacio_entre_lineas + TextHeight


                e.Graphics.DrawString("Numéro d'identification TVA: " & nif.Text, font, Brushes.Black, 10, linea_h)
                linea_h = linea_h + 15
                espacio_entre_lineas = espacio_entre_lineas + TextHeight


                e.Graphics.DrawString(direccion.Text, font, Brushes.Black, 10, linea_h)
                linea_h = linea_h + 15
                espacio_entre_lineas = espacio_entre_lineas + TextHeight

                e.Graphics.DrawString("Telephone: " & telefono.Text, font, Brushes.Black, 10, linea_h)
                linea_h = linea_h + 15
                espacio_entre_lineas = espacio_entre_lineas + TextHeight


                e.Graphics.DrawString("Vendeur: " & Nvend.Text, font, Brushes.Black, 10, linea_h)
                linea_h = linea_h + 5

                Dim FECHA_F_S As String
                FECHA_F_S = Format(Date.Now.Date, "yyyy/MM/dd")
                linea_h = linea_h + 15
                e.Graphics.DrawString(titulo_c, negritas, Brushes.Black, 10, linea_h)
                espacio_entre_lineas = espacio_entre_lineas + espacio_entre_lineas2

                linea_h = linea_h + 15
                e.Graphics.DrawString(concepto_c, negritas, Brushes.Black, 10, linea_h)

                e.Graphics.DrawString(importe_c & " " & Form1.simbolo_moneda.Text, negritas, Brushes.Black, 180, linea_h)
                linea_h = linea_h + 25
                e.Graphics.DrawString("               Document interne", font, Brushes.Black, 10, linea_h)


                linea_h = linea_h + 25


            Case "3"
                ' The concatenation adds no space between the local name and "- POS No.", unlike
                ' the other branches.
                e.Graphics.DrawString(Form1.Local.Text & "" & "- POS No." & Ntpv.Text, font, Brushes.Black, 10, linea_h)
                linea_h = linea_h + 15
                espacio_entre_lineas = espacio_entre_lineas + TextHeight


                e.Graphics.DrawString(Now.ToString, font, Brushes.Black, 10, linea_h)
                linea_h = linea_h + 15
                espacio_entre_lineas = espacio_entre_lineas + TextHeight

                e.Graphics.DrawString(nempresa.Text, font, Brushes.Black, 10, linea_h)
                linea_h = linea_h + 15
                espacio_entre_lineas = espacio_entre_lineas + TextHeight


                e.Graphics.DrawString("Identify Card: " & nif.Text, font, Brushes.Black, 10, linea_h)
                linea_h = linea_h + 15
                espacio_entre_lineas = espacio_entre_lineas + TextHeight


                e.Graphics.DrawString(direccion.Text, font, Brushes.Black, 10, linea_h)
                linea_h = linea_h + 15
                espacio_entre_lineas = espacio_entre_lineas + TextHeight

                e.Graphics.DrawString("Phone:" & telefono.Text, font, Brushes.Black, 10, linea_h)
                linea_h = linea_h + 15
                espacio_entre_lineas = espacio_entre_lineas + TextHeight


                e.Graphics.DrawString("Made by:" & Nvend.Text, font, Brushes.Black, 10, linea_h)
                linea_h = linea_h + 5

                Dim FECHA_F_S As String
                FECHA_F_S = Format(Date.Now.Date, "yyyy/MM/dd")
                linea_h = linea_h + 15
                e.Graphics.DrawString(titulo_c, negritas, Brushes.Black, 10, linea_h)
                espacio_entre_lineas = espacio_entre_lineas + espacio_entre_lineas2

                linea_h = linea_h + 15
                e.Graphics.DrawString(concepto_c, negritas, Brushes.Black, 10, linea_h)

                e.Graphics.DrawString(importe_c & " " & Form1.simbolo_moneda.Text, negritas, Brushes.Black, 180, linea_h)
                linea_h = linea_h + 25
                e.Graphics.DrawString("internal document", font, Brushes.Black, 10, linea_h)


                linea_h = linea_h + 25
            ' Any idioma value other than "1", "2" or "3" draws the same labels as case "1".
            Case Else
                e.Graphics.DrawString(Form1.Local.Text & " - " & "TPV Nº " & Ntpv.Text, font, Brushes.Black, 10, linea_h)
                linea_h = linea_h + 15
                espacio_entre_lineas = espacio_entre_lineas + TextHeight
                e.Graphics.DrawString(Now.ToString, font, Brushes.Black, 10, linea_h)
                linea_h = linea_h + 15
                espacio_entre_lineas = espacio_entre_lineas + TextHeight

                e.Graphics.DrawString(nempresa.Text, font, Brushes.Black, 10, linea_h)
                linea_h = linea_h + 15
                espacio_entre_lineas = espacio_entre_lineas + TextHeight

                e.Graphics.DrawString("NIF: " & nif.Text, font, Brushes.Black, 10, linea_h)
                linea_h = linea_h + 15
                espacio_entre_lineas = espacio_entre_lineas + TextHeight


                e.Graphics.DrawString(direccion.Text, font, Brushes.Black, 10, linea_h)
                linea_h = linea_h + 15
                espacio_entre_lineas = espacio_entre_lineas + TextHeight

                e.Graphics.DrawString("TFNO: " & telefono.Text, font, Brushes.Black, 10, linea_h)
                linea_h = linea_h + 15
                espacio_entre_lineas = espacio_entre_lineas + TextHeight


                e.Graphics.DrawString("Realizado por: " & Nvend.Text, font, Brushes.Black, 10, linea_h)
                linea_h = linea_h + 5


                Dim FECHA_F_S As String
                FECHA_F_S = Format(Date.Now.Date, "yyyy/MM/dd")

                linea_h = linea_h + 15
                e.Graphics.DrawString(titulo_c, negritas, Brushes.Black, 10, linea_h)
                espacio_entre_lineas = espacio_entre_lineas + espacio_entre_lineas2

                linea_h = linea_h + 15
                e.Graphics.DrawString(concepto_c, negritas, Brushes.Black, 10, linea_h)

                e.Graphics.DrawString(importe_c & " " & Form1.simbolo_moneda.Text, negritas, Brushes.Black, 180, linea_h)
                linea_h = linea_h + 25
                e.Graphics.DrawString("               Documento Interno", font, Brushes.Black, 10, linea_h)


                linea_h = linea_h + 25

        End Select


        ' The footer uses the 5-point font: the version text sits at x 40, and the company name
        ' from the EMPRESA form comes on the next line.
        e.Graphics.DrawString("D-TPV v." & Form1.ver.Text, Fuente_pie, Brushes.Black, 40, linea_h)
        linea_h = linea_h + 15
        e.Graphics.DrawString(EMPRESA.nempresa.Text, Fuente_pie, Brushes.Black, 10, linea_h)
        linea_h = linea_h + 10

        ' When impr_ticket_enri is True nothing extra is drawn. Otherwise a dot at x 100 and 40
        ' more units extend the printed area.
        If My.Settings.impr_ticket_enri Then

        Else
            e.Graphics.DrawString(".", Fuente_pie, Brushes.Black, 100, linea_h)
            linea_h = linea_h + 40

        End If

        linea_h = linea_h + 10

        ' Clearing the fields here means a later imprimir_cosa call without new values prints an
        ' empty title, concept and amount.
        titulo_c = ""
        importe_c = ""
        concepto_c = ""

        ' The receipt is always a single page, whatever its content.
        e.HasMorePages = False

        ' The three fonts are created on every page and released here, so repeated printing does
        ' not keep GDI font handles alive.
        font.Dispose()
        negritas.Dispose()
        Fuente_pie.Dispose()

    End Sub


End Class
