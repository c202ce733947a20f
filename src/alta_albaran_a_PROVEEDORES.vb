Imports MySql.Data.MySqlClient

''' <summary>
''' New supplier delivery note: the modify window (Modificar_Albaran_a_Proveedores) with a Guardar
''' that inserts the note under the number in cod_albaran (ALBARANES_A_PROVEEDORES puts the next
''' free one there), and a Cerrar that, as for a new order, drops the lines entered when the note
''' is left unsaved.
''' </summary>
Public Class alta_albaran_a_PROVEEDORES
    Inherits Modificar_Albaran_a_Proveedores

    Private WithEvents guardar As New Button
    Private WithEvents cerrar As New Button

    Public Sub New()
        MyBase.New()
        Name = "alta_albaran_a_PROVEEDORES"
        Text = "Alta Albaran a Proveedor"
        ocupar_lugar(Button9, guardar)
        ocupar_lugar(Button8, cerrar)
    End Sub

    ''' <summary>Puts the new button where the modify window's button was, and hides that one.</summary>
    Private Shared Sub ocupar_lugar(ByVal antiguo As Button, ByVal nuevo As Button)
        nuevo.Text = antiguo.Text
        nuevo.Bounds = antiguo.Bounds
        nuevo.Anchor = antiguo.Anchor
        antiguo.Parent.Controls.Add(nuevo)
        antiguo.Visible = False
    End Sub

    Private Sub guardar_Click(sender As Object, e As EventArgs) Handles guardar.Click
        If DataGrid4.RowCount = 0 Then
            MsgBox("Introduzca algun articulo al Albaran")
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
        Using con As New MySqlConnection(Form1.constr), cmd As New MySqlCommand("INSERT INTO ALBARANES_A_PROVEEDORES (id, codigo_proveedor, proveedor, codigo_divisa, codigo_forma_de_pago, codigo_local, referencia_pedido, expedicion, observaciones, ccondiciones, detalles_envio, portes, fecha, recibido, factura, importe) VALUES (@id, @codigo_proveedor, @proveedor, @codigo_divisa, @codigo_forma_de_pago, @codigo_local, @referencia_pedido, @expedicion, @observaciones, @ccondiciones, @detalles_envio, @portes, @fecha, 'No', 'No', @importe)", con)
            cmd.Parameters.AddWithValue("@id", cod_albaran.Text)
            cmd.Parameters.AddWithValue("@codigo_proveedor", CStr(Val(cod_prove.Text)))
            cmd.Parameters.AddWithValue("@proveedor", prove.Text)
            cmd.Parameters.AddWithValue("@codigo_divisa", CStr(Val(COD_DIV.Text)))
            cmd.Parameters.AddWithValue("@codigo_forma_de_pago", CStr(Val(COD_F_PAGO.Text)))
            cmd.Parameters.AddWithValue("@codigo_local", CStr(Val(cod_loc.Text)))
            cmd.Parameters.AddWithValue("@referencia_pedido", referencia_del_pedido.Text)
            cmd.Parameters.AddWithValue("@expedicion", expedicion.Text)
            cmd.Parameters.AddWithValue("@observaciones", observaciones.Text)
            cmd.Parameters.AddWithValue("@ccondiciones", condiciones.Text)
            cmd.Parameters.AddWithValue("@detalles_envio", detalles_envio.Text)
            cmd.Parameters.AddWithValue("@portes", portes.Text)
            cmd.Parameters.AddWithValue("@fecha", fechalistados1.Text)
            cmd.Parameters.AddWithValue("@importe", total_sin.Text)
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
        MsgBox("Datos Guardados")
        Me.Hide()
        Form1.llenar_ALBARANES_A_Proveedores()
    End Sub

    Private Sub cerrar_Click(sender As Object, e As EventArgs) Handles cerrar.Click
        If MessageBox.Show("¿Esta seguro de que desea salir sin guardar el Albaran?", "D-TPV - Confirmacion", MessageBoxButtons.YesNo, MessageBoxIcon.Exclamation) <> DialogResult.Yes Then Exit Sub
        Using con As New MySqlConnection(Form1.constr), cmd As New MySqlCommand("DELETE FROM LINEAS_ALBARANES_A_PROVEEDORES WHERE codigo_albaran=@codigo", con)
            cmd.Parameters.AddWithValue("@codigo", cod_albaran.Text)
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
        Me.Hide()
    End Sub
End Class
