Imports Microsoft.Win32

''' <summary>
''' Customer orders and delivery notes, and the options window.
''' These members fill the lists (customers, currencies, payment methods, shops) of the order and
''' delivery-note windows, show the name of a typed code and the code of a chosen name, fill their
''' line grids with the totals, and hold the Form1 items that opciones shows or hides.
''' The document windows come in pairs (new / modify) that call the same members, so a member acts
''' on the window of its family that is open and shows the code it was given; with none open, on
''' the window its name gives.
''' </summary>
Partial Public Class Form1

    ' ---- Items that opciones shows, hides or switches ----

    Public WithEvents md As New ToolStripMenuItem("Modo domiciliación") With {.Name = "md", .Visible = False}
    Public WithEvents mp As New ToolStripMenuItem("Modo pago") With {.Name = "mp", .Visible = False}
    Public WithEvents obvitix As New ToolStripMenuItem("Obvitix") With {.Name = "obvitix", .Visible = False}
    Public WithEvents beldaro As New ToolStripMenuItem("Beldaro") With {.Name = "beldaro", .Visible = False}
    Public WithEvents IniciarModoCartaVirtualToolStripMenuItem As New ToolStripMenuItem("Iniciar modo carta virtual") With {.Name = "IniciarModoCartaVirtualToolStripMenuItem", .Visible = False}
    Public WithEvents Timer_api As New Timer
    Public WithEvents Timer_laguna As New Timer
    Public TabControl2 As New TabControl With {.Name = "TabControl2", .Visible = False}
    Public TabPage6 As New TabPage With {.Name = "TabPage6"}
    ''' <summary>Default text of the invoice footer, as opciones stores it.</summary>
    Public text_def_p_f As New TextBox With {.Name = "text_def_p_f", .Visible = False}

    ''' <summary>Starts the program with the user's session (the Run key of the current user) or stops doing so.</summary>
    Public Sub start_Up(ByVal iniciar As Boolean)
        Try
            Using clave = Registry.CurrentUser.CreateSubKey("Software\Microsoft\Windows\CurrentVersion\Run")
                If iniciar Then
                    clave.SetValue(Application.ProductName, Application.ExecutablePath)
                ElseIf clave.GetValue(Application.ProductName) IsNot Nothing Then
                    clave.DeleteValue(Application.ProductName)
                End If
            End Using
        Catch ex As Exception
            gestion_de_error(ex.Message)
        End Try
    End Sub

    ''' <summary>Menu item of the options window (iniciar_todo adds it with the other menus).</summary>
    Public Sub menu_orders_options()
        MenuStrip1.Items.Add(New ToolStripMenuItem("Opciones", Nothing, Sub() opciones.Show()) With {.Name = "OpcionesToolStripMenuItem"})
    End Sub

    ' ---- Shared helpers of the document windows ----

    ''' <summary>The default instance of a window by its class name.</summary>
    Private Function doc_form(ByVal nombre As String) As Object
        Return CallByName(My.Forms, nombre, CallType.Get)
    End Function

    ''' <summary>A control of a window by its name (the windows' controls are Friend: late binding can't reach them).</summary>
    Private Function doc_control(ByVal ventana As Object, ByVal nombre As String) As Object
        Return CType(ventana, Form).Controls.Find(nombre, True)(0)
    End Function

    ''' <summary>
    ''' The window that asked: among the visible open windows with these names, the only one, or
    ''' the one whose control shows the text (or the same number); else the default instance of
    ''' the first name.
    ''' </summary>
    Private Function doc_ventana(ByVal control As String, ByVal texto As String, ByVal ParamArray nombres() As String) As Object
        Dim abiertas = Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Visible AndAlso nombres.Contains(f.Name, StringComparer.OrdinalIgnoreCase)).ToList()
        If abiertas.Count = 1 Then Return abiertas(0)
        For Each f In abiertas
            Dim c = f.Controls.Find(control, True)
            If c.Length > 0 AndAlso (c(0).Text = texto OrElse (IsNumeric(c(0).Text) AndAlso IsNumeric(texto) AndAlso Val(c(0).Text) = Val(texto))) Then Return f
        Next
        Return doc_form(nombres(0))
    End Function

    ''' <summary>Fills a pick list: the "choose …" entry first, then the first column of the rows.</summary>
    Private Sub doc_llenar_lista(ByVal combo As ComboBox, ByVal primero As String, ByVal sql As String)
        llenar_lista(combo, primero, sql)
        combo.SelectedIndex = 0
    End Sub

    ''' <summary>Shows a name in a pick list, adding it when the list lacks it.</summary>
    Private Sub doc_mostrar(ByVal combo As ComboBox, ByVal texto As String)
        Dim i = combo.FindStringExact(texto)
        If i < 0 Then i = combo.Items.Add(texto)
        combo.SelectedIndex = i
    End Sub

    ''' <summary>First value of a query, Nothing when there is no row.</summary>
    Private Function doc_valor(ByVal sql As String, ByVal ParamArray valores() As Object) As String
        Dim t = tabla_sql(sql, valores)
        If t.Rows.Count = 0 Then Return Nothing
        Return Convert.ToString(t.Rows(0)(0))
    End Function

    Private Function doc_ceros(ByVal codigo As String, ByVal cifras As Integer) As String
        Return codigo.PadLeft(cifras, "0"c)
    End Function

    ' The names of the lists of every document window.
    Private Const doc_sql_divisas As String = "SELECT descripcion FROM DIVISAS ORDER BY id"
    Private Const doc_sql_formas As String = "SELECT descripcion FROM FORMAS_DE_PAGO ORDER BY id"
    Private Const doc_sql_locales As String = "SELECT descripcion FROM LOCALES ORDER BY id"
    Private Const doc_sql_clientes As String = "SELECT TRIM(CONCAT(IFNULL(nombre,''), ' ', IFNULL(apellidos,''))) FROM CLIENTES ORDER BY id"

    ''' <summary>Shows the currency of the code (and its symbol); an unknown code shows "choose a currency".</summary>
    Private Sub doc_busqu_div(ByVal ventana As Object, ByVal codigo As String)
        Dim t = tabla_sql("SELECT descripcion, simbolo FROM DIVISAS WHERE id=@p0", codigo)
        If t.Rows.Count = 0 Then
            doc_mostrar(doc_control(ventana, "div"), "Seleccione Divisa")
            Exit Sub
        End If
        doc_mostrar(doc_control(ventana, "div"), Convert.ToString(t.Rows(0)(0)))
        Dim simbolo = CType(ventana, Form).Controls.Find("simbolo_divisa", True)
        If simbolo.Length > 0 Then simbolo(0).Text = Convert.ToString(t.Rows(0)(1))
    End Sub

    Private Sub doc_busqu_div_nombre(ByVal ventana As Object, ByVal nombre As String)
        Dim codigo = doc_valor("SELECT id FROM DIVISAS WHERE descripcion=@p0 ORDER BY id", nombre)
        If codigo IsNot Nothing Then doc_control(ventana, "COD_DIV").Text = doc_ceros(codigo, 4)
    End Sub

    Private Sub doc_busqu_f_p(ByVal ventana As Object, ByVal codigo As String)
        doc_mostrar(doc_control(ventana, "F_PAGO"), If(doc_valor("SELECT descripcion FROM FORMAS_DE_PAGO WHERE id=@p0", codigo), "Seleccione Forma de Pago"))
    End Sub

    Private Sub doc_busqu_f_p_nombre(ByVal ventana As Object, ByVal nombre As String)
        Dim codigo = doc_valor("SELECT id FROM FORMAS_DE_PAGO WHERE descripcion=@p0 ORDER BY id", nombre)
        If codigo IsNot Nothing Then doc_control(ventana, "COD_F_PAGO").Text = doc_ceros(codigo, 4)
    End Sub

    Private Sub doc_busqu_local(ByVal ventana As Object, ByVal codigo As String)
        doc_mostrar(doc_control(ventana, "loc"), If(doc_valor("SELECT descripcion FROM LOCALES WHERE id=@p0", codigo), "Seleccione Local"))
    End Sub

    Private Sub doc_busqu_local_nombre(ByVal ventana As Object, ByVal nombre As String)
        Dim codigo = doc_valor("SELECT id FROM LOCALES WHERE descripcion=@p0 ORDER BY id", nombre)
        If codigo IsNot Nothing Then doc_control(ventana, "cod_loc").Text = doc_ceros(codigo, 4)
    End Sub

    ''' <summary>Shows the name of the customer of that code in the window's customer list.</summary>
    Private Sub doc_busqu_cliente(ByVal ventana As Object, ByVal codigo As String)
        doc_mostrar(doc_control(ventana, "prove"), If(doc_valor("SELECT TRIM(CONCAT(IFNULL(nombre,''), ' ', IFNULL(apellidos,''))) FROM CLIENTES WHERE id=@p0", Val(codigo)), "Seleccione Cliente"))
    End Sub

    ''' <summary>An amount as the windows write it (comma or point as decimal mark).</summary>
    Private Function doc_importe(ByVal valor As Object) As Double
        Dim texto = Convert.ToString(valor)
        Dim d As Double
        If Double.TryParse(texto, Globalization.NumberStyles.Any, Globalization.CultureInfo.CurrentCulture, d) Then Return d
        Return Val(texto.Replace(",", "."))
    End Function

    ''' <summary>The VAT rates of the line windows' iva list; a line stores its place in that list.</summary>
    Private doc_tasas As String()

    Private Function doc_tasa(ByVal posicion As Object) As Double
        If doc_tasas Is Nothing Then
            doc_tasas = linea_de_pedido_de_CLIENTES.iva.Items.Cast(Of Object)().Select(Function(o) Convert.ToString(o)).ToArray()
        End If
        Dim i = CInt(Val(Convert.ToString(posicion)))
        If i < 0 OrElse i >= doc_tasas.Length Then Return 0
        Return Val(doc_tasas(i))
    End Function

    ''' <summary>
    ''' Fills a document window's line grid (0 line id, 1 description …) and its totals without
    ''' and with VAT.
    ''' </summary>
    Private Sub doc_lineas(ByVal ventana As Object, ByVal sql As String, ByVal ParamArray valores() As Object)
        Dim t = tabla_sql(sql, valores)
        doc_control(ventana, "DataGrid4").DataSource = t
        Dim sin_iva, con_iva As Double
        For Each fila As DataRow In t.Rows
            Dim importe = doc_importe(fila("total_linea"))
            sin_iva += importe
            con_iva += importe * (1 + doc_tasa(fila("tipo_iva")) / 100)
        Next
        doc_control(ventana, "total_sin").Text = poner_ceros_importes(Math.Round(sin_iva, 2))
        doc_control(ventana, "total_con").Text = poner_ceros_importes(Math.Round(con_iva, 2))
    End Sub

    Private Const doc_sql_lineas_pedido_cli As String = "SELECT id, descripcion_articulo, referencia, cantidad, precio_compra_unidad, descuento_linea, total_linea, tipo_iva, articulo_enviado, comentarios_articulo FROM LINEAS_PEDIDOS_DE_CLIENTES WHERE codigo_pedido=@p0 AND serie_pedido=@p1 ORDER BY id"
    Private Const doc_sql_lineas_albaran_cli As String = "SELECT ID, descripcion_articulo, referencia, cantidad, precio_compra_unidad, descuento_linea, total_linea, tipo_iva, Articulo_Enviado, comentarios_Articulo FROM LINEAS_ALBARANES_DE_CLIENTES WHERE codigo_albaran=@p0 AND serie_albaran=@p1 ORDER BY ID"

    ''' <summary>Shows in a line window the article of that reference (description, price, VAT, id).</summary>
    Private Sub doc_articulo(ByVal ventana As Object, ByVal columna As String, ByVal valor As String, ByVal precio As String)
        Dim t = tabla_sql("SELECT ID, descripcion, codigo, " & precio & ", iva FROM ARTICULOS WHERE " & columna & "=@p0 ORDER BY ID", valor)
        If t.Rows.Count = 0 Then
            MsgBox("No existe el articulo " & valor)
            Exit Sub
        End If
        Dim fila = t.Rows(0)
        If columna = "codigo" Then doc_control(ventana, "articulo").Text = Convert.ToString(fila("descripcion")) Else doc_control(ventana, "referencia_articulo").Text = Convert.ToString(fila("codigo"))
        doc_control(ventana, "precio_unidad").Text = poner_ceros_importes(doc_importe(fila(3)))
        Dim iva = CInt(Val(Convert.ToString(fila("iva"))))
        If iva >= 0 AndAlso iva < doc_control(ventana, "iva").Items.Count Then doc_control(ventana, "iva").SelectedIndex = iva
        doc_control(ventana, "id").Text = Convert.ToString(fila("ID"))
    End Sub

    ' ---- Customer orders ----

    Private Function doc_pedido_cli(ByVal control As String, ByVal texto As String) As Object
        Return doc_ventana(control, texto, "alta_pedido_De_clientes", "modificar_pedido_De_clientes", "alta_albaran_de_clientes", "modificar_albaran_de_clientes")
    End Function

    ''' <summary>Lists the customer orders: 0 series (a number: the window reads it with Str), 1 number, 5 sent, 6 delivery note, 7 invoice, as PEDIDOS_DE_CLIENTES reads them.</summary>
    Public Sub llenar_PEDIDOS_DE_CLIENTES()
        PEDIDOS_DE_CLIENTES.DataGrid4.DataSource = tabla_sql("SELECT CAST(serie_pedido AS UNSIGNED) AS serie_pedido, numero_pedido, cliente, fecha, importe, enviado, Albaran, Factura, codigo_cliente FROM PEDIDOS_DE_CLIENTES ORDER BY CAST(serie_pedido AS UNSIGNED), CAST(numero_pedido AS UNSIGNED)")
    End Sub

    ''' <summary>Lines of a new customer order (its number and series).</summary>
    Public Sub llenar_lineas_pedido_de_CLIENTES(ByVal pedido As String, ByVal serie As Object)
        doc_lineas(doc_ventana("cod_pedido", pedido, "alta_pedido_De_clientes", "modificar_pedido_De_clientes"), doc_sql_lineas_pedido_cli, pedido, Convert.ToString(serie))
    End Sub

    Public Sub llenar_lineas_mod_pedido_de_CLIENTES(ByVal pedido As String, ByVal serie As Object)
        doc_lineas(doc_ventana("cod_pedido", pedido, "modificar_pedido_De_clientes", "alta_pedido_De_clientes", "modificar_albaran_de_clientes"), doc_sql_lineas_pedido_cli, pedido, Convert.ToString(serie))
    End Sub

    Public Sub busqu_cliente_alta_pedido_cliente(ByVal codigo As String)
        doc_busqu_cliente(alta_pedido_De_clientes, codigo)
    End Sub

    Public Sub busqu_provee_mod_pedido_cliente(ByVal codigo As String)
        doc_busqu_cliente(doc_ventana("cod_prove", codigo, "modificar_pedido_De_clientes", "modificar_albaran_de_clientes"), codigo)
    End Sub

    Public Sub busqu_div_pedido_cliente(ByVal codigo As String)
        doc_busqu_div(alta_pedido_De_clientes, codigo)
    End Sub

    Public Sub busqu_div_mod_pedido_cliente(ByVal codigo As String)
        doc_busqu_div(modificar_pedido_De_clientes, codigo)
    End Sub

    Public Sub busqu_div_pedido_cliente_nombre(ByVal nombre As String)
        doc_busqu_div_nombre(doc_ventana("div", nombre, "alta_pedido_De_clientes", "modificar_pedido_De_clientes"), nombre)
    End Sub

    Public Sub busqu_f_p_pedido_cliente(ByVal codigo As String)
        doc_busqu_f_p(alta_pedido_De_clientes, codigo)
    End Sub

    Public Sub busqu_f_p_mod_pedido_clientee(ByVal codigo As String)
        doc_busqu_f_p(modificar_pedido_De_clientes, codigo)
    End Sub

    Public Sub busqu_f_p_pedido_cliente_nombre(ByVal nombre As String)
        doc_busqu_f_p_nombre(doc_pedido_cli("F_PAGO", nombre), nombre)
    End Sub

    Public Sub busqu_local_pedido_cliente(ByVal codigo As String)
        doc_busqu_local(alta_pedido_De_clientes, codigo)
    End Sub

    Public Sub busqu_loc_pedido_cliente_nombre(ByVal nombre As String)
        doc_busqu_local_nombre(doc_pedido_cli("loc", nombre), nombre)
    End Sub

    ' ---- Customer delivery notes ----

    ''' <summary>The next free delivery note number.</summary>
    Public Function ult_albaran_cliente() As String
        Return Convert.ToString(tabla_sql("SELECT IFNULL(MAX(CAST(numero_albaran AS UNSIGNED)), 0) + 1 FROM ALBARANES_DE_CLIENTES").Rows(0)(0))
    End Function

    ''' <summary>Lists the customer delivery notes: 1 series, 2 number, 6 sent, 7 invoice, as ALBARANES_DE_CLIENTES reads them.</summary>
    Public Sub llenar_ALBARANES_DE_CLIENTES()
        ALBARANES_DE_CLIENTES.DataGrid4.DataSource = tabla_sql("SELECT pedido, CAST(serie_albaran AS UNSIGNED) AS serie_albaran, numero_albaran, cliente, Fecha, Importe, Enviado, Factura, codigo_cliente FROM ALBARANES_DE_CLIENTES ORDER BY CAST(serie_albaran AS UNSIGNED), CAST(numero_albaran AS UNSIGNED)")
    End Sub

    Public Sub llenar_lineas_albaran_de_CLIENTES(ByVal albaran As String, ByVal serie As Object)
        doc_lineas(doc_ventana("cod_pedido", albaran, "alta_albaran_de_clientes", "modificar_albaran_de_clientes"), doc_sql_lineas_albaran_cli, albaran, Convert.ToString(serie))
    End Sub

    Public Sub llenar_lineas_mod_albaran_de_CLIENTES(ByVal albaran As String, ByVal serie As Object)
        doc_lineas(doc_ventana("cod_pedido", albaran, "modificar_albaran_de_clientes", "alta_albaran_de_clientes"), doc_sql_lineas_albaran_cli, albaran, Convert.ToString(serie))
    End Sub

    Public Sub busqu_cliente_alta_albaran_cliente(ByVal codigo As String)
        doc_busqu_cliente(alta_albaran_de_clientes, codigo)
    End Sub

    Public Sub busqu_div_albaran_cliente(ByVal codigo As String)
        doc_busqu_div(alta_albaran_de_clientes, codigo)
    End Sub

    Public Sub busqu_div_alta_albaran_cliente_nombre(ByVal nombre As String)
        doc_busqu_div_nombre(alta_albaran_de_clientes, nombre)
    End Sub

    Public Sub busqu_f_p_albaran_cliente(ByVal codigo As String)
        doc_busqu_f_p(alta_albaran_de_clientes, codigo)
    End Sub

    Public Sub busqu_local_albaran_cliente(ByVal codigo As String)
        doc_busqu_local(alta_albaran_de_clientes, codigo)
    End Sub

    ' ---- Articles of the customer line windows (sale price without VAT) ----

    Public Sub busqu_articulo_linea_alta_pedido_cliente(ByVal referencia As String)
        doc_articulo(linea_de_pedido_de_CLIENTES, "codigo", referencia, "ps1")
    End Sub

    Public Sub busqu_art_linea_albaran_cliente_nombre(ByVal nombre As String)
        doc_articulo(linea_de_pedido_de_CLIENTES, "descripcion", nombre, "ps1")
    End Sub

    Public Sub busqu_articulo_mod_linea_pedido_cliente(ByVal referencia As String)
        doc_articulo(modificar_linea_de_pedido_de_Cliente, "codigo", referencia, "ps1")
    End Sub

    Public Sub busqu_art_mod_linea_pedido_cliente_nombre(ByVal nombre As String)
        doc_articulo(modificar_linea_de_pedido_de_Cliente, "descripcion", nombre, "ps1")
    End Sub

    Public Sub busqu_articulo_linea_alta_albaran_cliente(ByVal referencia As String)
        doc_articulo(linea_de_albaran_de_CLIENTES, "codigo", referencia, "ps1")
    End Sub

    Public Sub busqu_articulo_mod_linea_alta_albaran_cliente(ByVal referencia As String)
        doc_articulo(modificar_linea_de_albaran_de_Cliente, "codigo", referencia, "ps1")
    End Sub

    Public Sub busqu_art_mod_linea_alta_albaran_cliente_nombre(ByVal nombre As String)
        doc_articulo(modificar_linea_de_albaran_de_Cliente, "descripcion", nombre, "ps1")
    End Sub

    ' ---- Lists shared with the supplier documents and articles ----

    ''' <summary>Fills the supplier list (0 code, 1 name) of the PROVEEDORES window.</summary>
    Public Sub llenar_Proveedores()
        PROVEEDORES.DataGrid4.DataSource = tabla_sql("SELECT id, nombre FROM PROVEEDORES ORDER BY id")
    End Sub

    ''' <summary>The article list of the supplier order line window.</summary>
    Public Sub llenar_ARTICULOS_alta_linea_pedido_prove()
        doc_llenar_lista(Linea_de_Pedido_a_PROVEEDORES.articulo, "Seleccione Articulo", "SELECT descripcion FROM ARTICULOS ORDER BY ID")
    End Sub

End Class
