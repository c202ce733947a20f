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
