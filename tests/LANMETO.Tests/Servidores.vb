''' <summary>
''' The servers beside the program: the stand-ins program on the addresses of the settings, the ferry
''' ticket service of Más → Venta de billetes, and the second MariaDB that Más → Copia de seguridad
''' copies into.
''' </summary>
<Collection("programa")>
Public Class Servidores

    Private Sub Menu(texto As String)
        Ui(Sub()
               Dim m = CType(F.Form1.MenuStrip1.Items("menu_mas"), ToolStripMenuItem)
               m.DropDownItems.Cast(Of ToolStripItem).First(Function(i) i.Text = texto).PerformClick()
           End Sub)
    End Sub

    ''' <summary>A click on a button the window keeps hidden (PerformClick needs it shown).</summary>
    Private Shared Sub Clic(boton As Button)
        GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(boton, {EventArgs.Empty})
    End Sub

    <Fact>
    Sub Los_servicios_de_los_ajustes_tienen_su_servidor()
        For Each ajuste In {"url_s3", "url_melrotro", "url_registro_viajeros", "url_tbai_gipuzkoa", "url_tbai_araba", "url_ferry", "url_cobro"}
            Dim url = CStr(Ui(Function() LANMETO.My.Settings.Properties(ajuste).DefaultValue))
            Using c As New Net.WebClient()
                Try
                    c.DownloadString(url)
                Catch ex As Net.WebException When ex.Response IsNot Nothing
                    ' An HTTP answer, even an error status, is a server answering there.
                End Try
            End Using
        Next
    End Sub

    <Fact>
    Sub Venta_de_billetes_consulta_las_salidas_y_vende()
        Dim cliente = "FE" & Now.Ticks.ToString.Substring(10)
        Menu("Venta de billetes")
        ' The query: today's sailings of the route, from the service that url_ferry names.
        Ui(Sub() Clic(F.v_e_1.Button4))
        Dim salidas = Ui(Function() F.v_e_1.TextBox2.Text)
        Assert.Contains("""status"":""OK""", salidas)
        Assert.Contains("""departure"":""09:30""", salidas)
        ' The sale: the booking written in TextBox1, signed as the query is, posted.
        Dim fecha = Format(Now.Date, "yyyy-MM-dd")
        Dim firma = Ui(Function() F.SHA.GenerateSHA256String(fecha & "11" & "YOUR_API_SECRET"))
        Ui(Sub()
               F.v_e_1.TextBox1.Text = "{""method"":""setBooking"",""provider_id"":""11"",""route"":""FRM-IBZ"",""out_date"":""" & fecha &
                   """,""departure"":""09:30"",""id_cliente"":""" & cliente & """,""passengers"":2,""sign"":""" & firma & """}"
               Clic(F.v_e_1.Button5)
           End Sub)
        Assert.Contains("""status"":""OK""", Ui(Function() F.v_e_1.TextBox2.Text))
        ' The service's sale page of that customer lists the booking.
        Using c As New Net.WebClient()
            Dim pagina = c.DownloadString(Ui(Function() LANMETO.My.Settings.url_ferry) & "/administrator/index.php?option=com_reservas&view=venta&layout=venta30&id_cliente=" & cliente)
            Assert.Contains("<td>FRM-IBZ</td><td>" & fecha & "</td><td>09:30</td><td>2</td>", pagina)
        End Using
        Ui(Sub() F.v_e_1.Button14.PerformClick())
    End Sub

    <Fact>
    Sub Venta_de_billetes_lee_el_DNI_que_llega_a_trozos()
        Menu("Venta de billetes")
        ' The reader's three lines, as its port hands them over: in several pieces.
        Dim leido = Ui(Function()
                           For Each trozo In {"IDESPAAA0000001", "88000024T<<<<<<" & vbCr & "8001014M3", "001015ESP<<<<<<<<<<<4" & vbCr & "GARCIA<L", "OPEZ<<JUAN<CARLOS<<<<<"}
                               F.v_e_1.DATA_RECI(trozo)
                           Next
                           Dim campo = Function(n As String) CStr(GetType(LANMETO.v_e_1).GetField(n, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(F.v_e_1))
                           Dim r = String.Join("|", campo("ELdni"), campo("apell_1"), campo("apell_2"), campo("nombre"))
                           GetType(LANMETO.v_e_1).GetField("LISTO", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).SetValue(F.v_e_1, "0")
                           F.v_e_1.Button14.PerformClick()
                           Return r
                       End Function)
        Assert.Equal("88000024T|GARCIA|LOPEZ|JUAN CARLOS", leido)
    End Sub

    <Fact>
    Sub La_copia_de_seguridad_lleva_las_filas_al_segundo_servidor()
        Dim nombre = "Copia" & Now.Ticks.ToString.Substring(10)
        Ejecutar("INSERT INTO FAMILIAS (DESCRIPCION) VALUES (@p0)", nombre)
        ' The backup copies every seller with its alta date, which the program always gives
        ' (Form1.Guardar_camarero); sellers other tests insert by SQL may lack it.
        Ejecutar("UPDATE CAMAREROS SET fechaalta = CURDATE() WHERE fechaalta IS NULL")
        ' The second server, as the window reaches it: root with the password of its setting. A row
        ' only it holds goes: its tables are emptied before the copy.
        Dim segundo = Ui(Function() "server=" & F.Form1.server2.Text & ";uid=root;password=" & F.Form1.password2.Text & ";database=" & F.Form1.nbd.Text)
        Assert.Contains("server=127.0.0.2;", segundo)
        Dim enSegundo = Function(sql As String)
                            Using con As New MySqlConnection(segundo), cmd As New MySqlCommand(sql, con)
                                cmd.Parameters.AddWithValue("@p0", nombre)
                                con.Open()
                                Return cmd.ExecuteScalar()
                            End Using
                        End Function
        enSegundo("INSERT INTO FAMILIAS (DESCRIPCION) VALUES (CONCAT(@p0, '-antigua'))")
        Menu("Copia de seguridad")
        Ui(Sub() F.COPIA_SEGURIDAD.Button1.PerformClick())
        Assert.True(Ui(Function() F.COPIA_SEGURIDAD.Panel3.Visible))
        Assert.Equal(1L, enSegundo("SELECT COUNT(*) FROM FAMILIAS WHERE DESCRIPCION=@p0"))
        Assert.Equal(0L, enSegundo("SELECT COUNT(*) FROM FAMILIAS WHERE DESCRIPCION LIKE CONCAT(@p0, '%antigua')"))
        Ui(Sub() F.COPIA_SEGURIDAD.Button3.PerformClick())
    End Sub

    <Fact>
    Sub La_copia_de_seguridad_lleva_un_vendedor_con_apostrofo()
        Dim nombre = "Copia" & Now.Ticks.ToString.Substring(10)
        Ejecutar("UPDATE CAMAREROS SET fechaalta = CURDATE() WHERE fechaalta IS NULL")
        Ejecutar("INSERT INTO CAMAREROS (nombre, apellidos, fechaalta) VALUES (@p0, 'O''Neill', CURDATE())", nombre)
        Dim segundo = Ui(Function() "server=" & F.Form1.server2.Text & ";uid=root;password=" & F.Form1.password2.Text & ";database=" & F.Form1.nbd.Text)
        Dim enSegundo = Function(sql As String)
                            Using con As New MySqlConnection(segundo), cmd As New MySqlCommand(sql, con)
                                cmd.Parameters.AddWithValue("@p0", nombre)
                                con.Open()
                                Return cmd.ExecuteScalar()
                            End Using
                        End Function
        Try
            Menu("Copia de seguridad")
            ' The window hides its start button once a copy has run.
            Ui(Sub() Clic(F.COPIA_SEGURIDAD.Button1))
            Assert.Equal("O'Neill", enSegundo("SELECT apellidos FROM CAMAREROS WHERE nombre=@p0"))
        Finally
            Ejecutar("DELETE FROM CAMAREROS WHERE nombre=@p0", nombre)
            ' The window as it first opens, for the next copy.
            Ui(Sub()
                   Clic(F.COPIA_SEGURIDAD.Button3)
                   F.COPIA_SEGURIDAD.Panel3.Visible = False
                   F.COPIA_SEGURIDAD.Panel2.Visible = True
               End Sub)
        End Try
    End Sub
    ''' <summary>
    ''' The TicketBAI duplicate (usa_Ticketbai "1") of ticket 97461 of till 1, made on 2025-02-05 with a
    ''' line of VAT code 1 (base 5,00) and one of code 2 (base 8,00), printed in that language from
    ''' Tickets de venta; the text of its PDF.
    ''' </summary>
    Private Shared Function DuplicadoTicketBAI(idioma As String) As String
        Ejecutar("DELETE FROM L_TICKETS WHERE n_ticket = '97461'")
        Ejecutar("DELETE FROM TICKETS WHERE n_ticket = '97461'")
        Ejecutar("INSERT INTO TICKETS (n_ticket, local, TPV, sesion, f_pago, fecha, hora, importe_entregado_fp1, importe_total, tipo, anulado) VALUES " &
                 "('97461', '1', '1', '9746', 'Contado', '2025-02-05', '10:00:00', '14,85', '14,85', 'Venta', '0')")
        Ejecutar("INSERT INTO L_TICKETS (n_ticket, local, TPV, cod_art, Desc_art, num_art, fecha, precio_SIVA, Precio_CIVA, total_importe, tipo_iva) VALUES " &
                 "('97461', '1', '1', 'TB1', 'Cafe TBAI', '1', '2025-02-05', '5,00', '6,05', '6,05', '1'), ('97461', '1', '1', 'TB2', 'Pan TBAI', '1', '2025-02-05', '8,00', '8,80', '8,80', '2')")
        Dim lista = Function() F.TICKETS_ventas_de_CLIENTES
        Ui(Sub() CType(F.Form1.MenuStrip1.Items("menu_tickets_cash"), ToolStripMenuItem).DropDownItems.OfType(Of ToolStripMenuItem).First(Function(m) m.Text = "Tickets de venta").PerformClick())
        Dim fallo As Exception = Nothing
        Ui(Sub() F.Form1.BeginInvoke(New Action(Sub()
                                                    Try
                                                        lista().Button5.PerformClick()
                                                    Catch ex As Exception
                                                        fallo = ex
                                                    End Try
                                                End Sub)))
        Dim fin = Now.AddSeconds(10)
        While Not Ui(Function() F.Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES.Visible)
            If fallo IsNot Nothing Then Throw New Exception("opening the filter failed", fallo)
            If Now > fin Then Throw New TimeoutException("the filter did not open")
            Threading.Thread.Sleep(50)
        End While
        Ui(Sub()
               With F.Filtro_busqueda_ALBARANES_TICKETS_de_CLIENTES
                   .fechalistados1.Text = "2025-02-01" : .fechalistados2.Text = "2025-02-28" : .CheckBox1.Checked = True
                   .Button1.PerformClick()
               End With
           End Sub)
        Esperar(300)
        Ui(Sub()
               Dim fila = lista().DataGrid4.Rows.Cast(Of DataGridViewRow).First(Function(r) Convert.ToString(r.Cells("n_ticket").Value) = "97461").Index
               GetType(DataGridView).GetMethod("OnCellClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(lista().DataGrid4, {New DataGridViewCellEventArgs(1, fila)})
           End Sub)
        Dim antes = Ui(Function() LANMETO.My.Settings.idioma)
        Dim pdfs = "/var/spool/cups-pdf/out"
        IO.Directory.CreateDirectory(pdfs)
        Dim viejos = IO.Directory.GetFiles(pdfs).ToList()
        Try
            Ui(Sub()
                   LANMETO.My.Settings.usa_Ticketbai = "1"
                   LANMETO.My.Settings.idioma = idioma
                   Clic(lista().Button11)
               End Sub)
        Finally
            Ui(Sub()
                   LANMETO.My.Settings.usa_Ticketbai = ""
                   LANMETO.My.Settings.idioma = antes
               End Sub)
        End Try
        fin = Now.AddSeconds(40)
        Do
            Threading.Thread.Sleep(500)
            For Each nuevo In IO.Directory.GetFiles(pdfs, "*.pdf").Except(viejos).ToList()
                Threading.Thread.Sleep(1000)
                Dim p = Process.Start(New ProcessStartInfo("pdftotext", "-layout """ & nuevo & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                Dim texto = p.StandardOutput.ReadToEnd()
                p.WaitForExit()
                If texto.Contains("Cafe TBAI") Then Return texto
                viejos.Add(nuevo)
            Next
        Loop While Now < fin
        Return ""
    End Function

    <Fact>
    Sub Duplicado_TicketBAI_de_otro_dia_lleva_la_fecha_del_ticket()
        Dim texto = DuplicadoTicketBAI("1")
        ' The identifier under the code: TBAI-, the NIF, the ticket's date as ddMMyy, ...
        Assert.Contains("TBAI-" & Ui(Function() F.EMPRESA.nif.Text) & "-050225-", texto)
    End Sub
    <Fact>
    Sub Duplicado_TicketBAI_en_frances_e_ingles_lleva_cada_base()
        ' The line of VAT code 2 (base 8) has its base as the one of code 1 (base 5) has.
        Dim frances = DuplicadoTicketBAI("2")
        Assert.Contains("Assiette fiscale: 5 ", frances)
        Assert.Contains("Assiette fiscale: 8 ", frances)
        Dim ingles = DuplicadoTicketBAI("3")
        Assert.Contains("Taxable: 5 ", ingles)
        Assert.Contains("Taxable: 8 ", ingles)
    End Sub
End Class

''' <summary>The S3 stand-in's object (url_s3 by default), Nothing when it keeps none.</summary>
Public Module ServidorS3DePrueba
    Public Function ObjetoS3(cubo As String, clave As String) As String
        Try
            Using c As New Net.WebClient()
                Return c.DownloadString("http://127.0.0.1:9200/" & cubo & "/" & Uri.EscapeDataString(clave))
            End Using
        Catch ex As Net.WebException When CType(ex.Response, Net.HttpWebResponse)?.StatusCode = Net.HttpStatusCode.NotFound
            Return Nothing
        End Try
    End Function
End Module
