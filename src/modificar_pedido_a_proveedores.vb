Imports MySql.Data.MySqlClient

''' <summary>
''' Modify window of a supplier order: the new-order window (alta_pedido_a_proveedores) with the
''' order's header loaded by Timer1 (PEDIDOS_A_PROVEEDORES sets cod_pedido and arms it before
''' ShowDialog), a Guardar that updates the order instead of inserting it, and a Cerrar that keeps
''' the order's lines (they are stored as they are entered).
''' </summary>
Public Class modificar_pedido_a_proveedores
    Inherits alta_pedido_a_proveedores

    Public WithEvents Timer1 As New Timer With {.Interval = 100}
    Private WithEvents guardar As New Button
    Private WithEvents cerrar As New Button

    Public Sub New()
        MyBase.New()
        Name = "modificar_pedido_a_proveedores"
        Text = "Modificar Pedido a Proveedor"
        ocupar_lugar(Button9, guardar)
        ocupar_lugar(Button8, cerrar)
    End Sub

    ''' <summary>Puts the new button where the new-order window's button was, and hides that one.</summary>
    Private Shared Sub ocupar_lugar(ByVal antiguo As Button, ByVal nuevo As Button)
        nuevo.Text = antiguo.Text
        nuevo.Bounds = antiguo.Bounds
        nuevo.Anchor = antiguo.Anchor
        antiguo.Parent.Controls.Add(nuevo)
        antiguo.Visible = False
    End Sub

    Private Shared Function con_ceros(ByVal valor As Object, ByVal cifras As Integer) As String
        Return Convert.ToString(valor).PadLeft(cifras, "0"c)
    End Function

    ''' <summary>Loads the header of the order in cod_pedido once, with no line of an earlier order left picked, then switches itself off.</summary>
    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        a_modificar = ""
        Using con As New MySqlConnection(Form1.constr), cmd As New MySqlCommand("SELECT * FROM PEDIDOS_A_PROVEEDORES WHERE id=@id", con)
            cmd.Parameters.AddWithValue("@id", cod_pedido.Text)
            con.Open()
            Using r = cmd.ExecuteReader()
                If Not r.Read() Then Exit Sub
                cod_prove.Text = con_ceros(r("codigo_proveedor"), 6)
                COD_DIV.Text = con_ceros(r("codigo_divisa"), 4)
                COD_F_PAGO.Text = con_ceros(r("codigo_forma_de_pago"), 4)
                cod_loc.Text = con_ceros(r("codigo_local"), 4)
                referencia_del_pedido.Text = Convert.ToString(r("referencia_pedido"))
                expedicion.Text = Convert.ToString(r("expedicion"))
                observaciones.Text = Convert.ToString(r("observaciones"))
                condiciones.Text = Convert.ToString(r("Ccondiciones"))
                detalles_envio.Text = Convert.ToString(r("detalles_envio"))
                portes.Text = Convert.ToString(r("portes"))
                albaran_valorado.Text = Convert.ToString(r("albara_valorado"))
                If Not IsDBNull(r("Fecha")) Then fechalistados1.Text = Format(r("Fecha"), "yyyy-MM-dd")
                If Not IsDBNull(r("Fecha_recepcion")) Then fechalistados2.Text = Format(r("Fecha_recepcion"), "yyyy-MM-dd")
            End Using
        End Using
    End Sub

    ''' <summary>Stores the header of the order, with the same checks as a new order.</summary>
    Private Sub guardar_Click(sender As Object, e As EventArgs) Handles guardar.Click
        If DataGrid4.RowCount = 0 Then
            MsgBox("Introduzca algun articulo al pedido")
            Exit Sub
        End If
        If COD_F_PAGO.Text = "0000" Then
            MsgBox("Por favor seleccione Forma de Pago.")
            Exit Sub
        End If
        If COD_DIV.Text = "0000" Then
            MsgBox("Por favor seleccione Divisa.")
            Exit Sub
        End If
        If Val(cod_prove.Text) = 0 Then
            MsgBox("Por favor seleccione Proveedor.")
            Exit Sub
        End If
        Using con As New MySqlConnection(Form1.constr), cmd As New MySqlCommand("UPDATE PEDIDOS_A_PROVEEDORES SET codigo_proveedor=@codigo_proveedor, proveedor=@proveedor, codigo_divisa=@codigo_divisa, codigo_forma_de_pago=@codigo_forma_de_pago, codigo_local=@codigo_local, referencia_pedido=@referencia_pedido, expedicion=@expedicion, observaciones=@observaciones, Ccondiciones=@condiciones, detalles_envio=@detalles_envio, portes=@portes, albara_valorado=@albara_valorado, Fecha=@fecha, Fecha_recepcion=@fecha_recepcion, Importe=@importe WHERE id=@id", con)
            cmd.Parameters.AddWithValue("@codigo_proveedor", CStr(Val(cod_prove.Text)))
            cmd.Parameters.AddWithValue("@proveedor", prove.Text)
            cmd.Parameters.AddWithValue("@codigo_divisa", CStr(Val(COD_DIV.Text)))
            cmd.Parameters.AddWithValue("@codigo_forma_de_pago", CStr(Val(COD_F_PAGO.Text)))
            cmd.Parameters.AddWithValue("@codigo_local", CStr(Val(cod_loc.Text)))
            cmd.Parameters.AddWithValue("@referencia_pedido", referencia_del_pedido.Text)
            cmd.Parameters.AddWithValue("@expedicion", expedicion.Text)
            cmd.Parameters.AddWithValue("@observaciones", observaciones.Text)
            cmd.Parameters.AddWithValue("@condiciones", condiciones.Text)
            cmd.Parameters.AddWithValue("@detalles_envio", detalles_envio.Text)
            cmd.Parameters.AddWithValue("@portes", portes.Text)
            cmd.Parameters.AddWithValue("@albara_valorado", albaran_valorado.Text)
            cmd.Parameters.AddWithValue("@fecha", fechalistados1.Text)
            cmd.Parameters.AddWithValue("@fecha_recepcion", fechalistados2.Text)
            cmd.Parameters.AddWithValue("@importe", total_sin.Text)
            cmd.Parameters.AddWithValue("@id", cod_pedido.Text)
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
        MsgBox("Datos Guardados")
        Me.Hide()
        Form1.llenar_PEDIDOS_A_Proveedores()
    End Sub

    Private Sub cerrar_Click(sender As Object, e As EventArgs) Handles cerrar.Click
        Me.Hide()
    End Sub
End Class
