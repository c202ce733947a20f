Imports MySql.Data.MySqlClient

''' <summary>
''' New payment method: FORMAS_DE_PAGO puts the next code in cod_fp and opens this dialog. It has
''' the same fields as modificar_formas_De_pago and stores them with the same values ("1"/"2" for
''' the two choices, "1"/"0" for the boxes) under that code, then reloads the list.
''' </summary>
Public Class alta_forma_De_pago
    Inherits Form

    Friend WithEvents cod_fp As New TextBox With {.Name = "cod_fp", .Location = New Point(107, 16), .Size = New Size(39, 20), .Text = "0000", .ReadOnly = True}
    Friend WithEvents fp As New TextBox With {.Name = "fp", .Location = New Point(107, 42), .Size = New Size(272, 20)}
    Friend WithEvents t_apla_1 As New RadioButton With {.Name = "t_apla_1", .Location = New Point(26, 7), .AutoSize = True, .Text = "Importe Fijo", .Checked = True}
    Friend WithEvents t_apla_2 As New RadioButton With {.Name = "t_apla_2", .Location = New Point(191, 7), .AutoSize = True, .Text = "Pago a Plazos"}
    Friend WithEvents r_p_def_1 As New RadioButton With {.Name = "r_p_def_1", .Location = New Point(23, 7), .AutoSize = True, .Text = "Pagados"}
    Friend WithEvents r_p_def_2 As New RadioButton With {.Name = "r_p_def_2", .Location = New Point(191, 7), .AutoSize = True, .Text = "Emitidos", .Checked = True}
    Friend WithEvents p_metalico As New CheckBox With {.Name = "p_metalico", .Location = New Point(118, 60), .AutoSize = True, .Text = "Pago en Metalico"}
    Friend WithEvents n_plazos As New TextBox With {.Name = "n_plazos", .Location = New Point(133, 275), .Size = New Size(39, 20), .Text = "0"}
    Friend WithEvents i_apla As New TextBox With {.Name = "i_apla", .Location = New Point(304, 275), .Size = New Size(61, 20), .Text = "0"}
    Friend WithEvents d_apla As New TextBox With {.Name = "d_apla", .Location = New Point(133, 301), .Size = New Size(39, 20), .Text = "0"}
    Friend WithEvents pag_al_ven As New CheckBox With {.Name = "pag_al_ven", .Location = New Point(56, 340), .AutoSize = True, .Text = "Pagado al Vencimiento"}
    Friend WithEvents Button5 As New Button With {.Name = "Button5", .Location = New Point(12, 380), .Size = New Size(115, 30), .Text = "Guardar"}
    Friend WithEvents Button6 As New Button With {.Name = "Button6", .Location = New Point(264, 380), .Size = New Size(115, 30), .Text = "Cerrar"}

    Public Sub New()
        Text = "    Alta Forma de Pago"
        ClientSize = New Size(394, 422)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        Dim aplazamiento As New GroupBox With {.Text = "Tipo de Aplazamiento", .Location = New Point(15, 93), .Size = New Size(364, 68)}
        Dim panel1 As New Panel With {.Location = New Point(15, 19), .Size = New Size(335, 34)}
        panel1.Controls.AddRange({t_apla_1, t_apla_2})
        aplazamiento.Controls.Add(panel1)
        Dim recibos As New GroupBox With {.Text = "Recibos por Defecto", .Location = New Point(15, 167), .Size = New Size(364, 87)}
        Dim panel2 As New Panel With {.Location = New Point(15, 19), .Size = New Size(335, 34)}
        panel2.Controls.AddRange({r_p_def_1, r_p_def_2})
        recibos.Controls.AddRange({panel2, p_metalico})
        Controls.Add(New Label With {.Text = "Codigo FP:", .Location = New Point(12, 19), .AutoSize = True})
        Controls.Add(New Label With {.Text = "Nombre FP:", .Location = New Point(12, 45), .AutoSize = True})
        Controls.Add(New Label With {.Text = "Nº Plazos:", .Location = New Point(12, 278), .AutoSize = True})
        Controls.Add(New Label With {.Text = "Importe Aplazado:", .Location = New Point(209, 278), .AutoSize = True})
        Controls.Add(New Label With {.Text = "Dias Aplazados:", .Location = New Point(12, 304), .AutoSize = True})
        Controls.AddRange({cod_fp, fp, aplazamiento, recibos, n_plazos, i_apla, d_apla, pag_al_ven, Button5, Button6})
    End Sub

    Private Sub solo_numeros(sender As Object, e As KeyPressEventArgs) Handles d_apla.KeyPress, n_plazos.KeyPress, i_apla.KeyPress
        If Modsolonumeros.SoloNumeros(Asc(e.KeyChar)) = 0 Then e.Handled = True
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If fp.Text = "" Then
            MsgBox("Por favor introduzca una descripcion.")
            Exit Sub
        End If
        Using con As New MySqlConnection(Form1.constr), cmd As New MySqlCommand("INSERT INTO FORMAS_DE_PAGO (id, descripcion, tipo_de_aplazamiento, recibos_por_defecto, dias_aplazados, plazos, importe_Aplazado, pagado_al_vencimiento, pago_metalico) VALUES (@id, @descripcion, @tipo_de_aplazamiento, @recibos_por_defecto, @dias_aplazados, @plazos, @importe_Aplazado, @pagado_al_vencimiento, @pago_metalico)", con)
            cmd.Parameters.AddWithValue("@id", CInt(Val(cod_fp.Text)))
            cmd.Parameters.AddWithValue("@descripcion", fp.Text)
            cmd.Parameters.AddWithValue("@tipo_de_aplazamiento", If(t_apla_1.Checked, "1", "2"))
            cmd.Parameters.AddWithValue("@recibos_por_defecto", If(r_p_def_1.Checked, "1", "2"))
            cmd.Parameters.AddWithValue("@dias_aplazados", d_apla.Text)
            cmd.Parameters.AddWithValue("@plazos", n_plazos.Text)
            cmd.Parameters.AddWithValue("@importe_Aplazado", i_apla.Text)
            cmd.Parameters.AddWithValue("@pagado_al_vencimiento", If(pag_al_ven.Checked, "1", "0"))
            cmd.Parameters.AddWithValue("@pago_metalico", If(p_metalico.Checked, "1", "0"))
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
        MsgBox("Datos Guardados")
        fp.Text = ""
        Form1.llenar_formas_depago_FORMAS_DE_PAGO()
        Hide()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Hide()
    End Sub
End Class
