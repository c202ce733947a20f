Imports MySql.Data.MySqlClient

''' <summary>
''' One cash closure (ARQUEOS row) to add, view or edit, opened from ARQUEOS and listARQUEOS.
''' The place of a shop in "local" and of a till in "n_tpv" is its number; "vendedor" holds the
''' employee as stored. Button2 saves; GroupBox1 shows the tickets of the closure's session.
''' </summary>
Public Class modarq
    Inherits Form

    Friend nticket As New Label With {.Location = New Point(130, 12), .AutoSize = True}
    Friend id_Arq_man As New TextBox With {.Location = New Point(330, 10), .Width = 80}
    Friend local As New ComboBox With {.Location = New Point(130, 40), .Width = 200, .DropDownStyle = ComboBoxStyle.DropDownList}
    Friend n_tpv As New ComboBox With {.Location = New Point(130, 70), .Width = 200, .DropDownStyle = ComboBoxStyle.DropDownList}
    Friend nsesion As New TextBox With {.Location = New Point(130, 100), .Width = 80}
    Friend ntickets As New TextBox With {.Location = New Point(330, 100), .Width = 80}
    Friend vendedor As New ComboBox With {.Location = New Point(130, 130), .Width = 200}
    Friend fecha As New TextBox With {.Location = New Point(130, 160), .Width = 100}
    Friend tvc As New TextBox With {.Location = New Point(130, 190), .Width = 80}
    Friend tvtc As New TextBox With {.Location = New Point(330, 190), .Width = 80}
    Friend tvt As New TextBox With {.Location = New Point(130, 220), .Width = 80}
    Friend tvh As New TextBox With {.Location = New Point(330, 220), .Width = 80}
    Friend tvr As New TextBox With {.Location = New Point(130, 250), .Width = 80}
    Friend ti As New TextBox With {.Location = New Point(330, 250), .Width = 80}
    Friend imp_tot As New TextBox With {.Location = New Point(130, 280), .Width = 80}
    Friend WithEvents Button2 As New Button With {.Text = "Guardar", .Location = New Point(130, 315), .Width = 100}
    Friend WithEvents Button1 As New Button With {.Text = "Salir", .Location = New Point(240, 315), .Width = 100}
    Friend GroupBox1 As New GroupBox With {.Text = "Tickets de la sesion", .Location = New Point(430, 10), .Size = New Size(420, 330)}
    Friend DataGridView1 As New DataGridView With {.Dock = DockStyle.Fill, .ReadOnly = True, .AllowUserToAddRows = False}

    Public Sub New()
        Text = "Arqueo"
        ClientSize = New Size(860, 350)
        Dim etiquetas = {"Nº arqueo", "Local", "TPV", "Sesion", "Vendedor", "Fecha", "Contado", "Tarjeta", "Recargas", "Importe total"}
        Dim filas = {12, 43, 73, 103, 133, 163, 193, 223, 253, 283}
        For i = 0 To etiquetas.Length - 1
            Controls.Add(New Label With {.Text = etiquetas(i), .Location = New Point(10, filas(i)), .AutoSize = True})
        Next
        Dim derecha = {"Arqueo manual", "Nº tickets", "Tarjeta credito", "Huella", "Invitaciones"}
        Dim filas2 = {12, 103, 193, 223, 253}
        For i = 0 To derecha.Length - 1
            Controls.Add(New Label With {.Text = derecha(i), .Location = New Point(230, filas2(i)), .AutoSize = True})
        Next
        GroupBox1.Controls.Add(DataGridView1)
        Controls.AddRange(New Control() {nticket, id_Arq_man, local, n_tpv, nsesion, ntickets, vendedor, fecha, tvc, tvtc, tvt, tvh, tvr, ti, imp_tot, Button2, Button1, GroupBox1})
    End Sub

    Private Function tabla(ByVal sql As String, ParamArray valores() As Object) As DataTable
        Dim t As New DataTable
        Using con As New MySqlConnection(Form1.constr), cmd As New MySqlCommand(sql, con)
            For i = 0 To valores.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            Using da As New MySqlDataAdapter(cmd)
                da.Fill(t)
            End Using
        End Using
        Return t
    End Function

    ''' <summary>Shops as "id - descripcion" after "Escoja Local".</summary>
    Public Sub llenarLOCALES()
        local.Items.Clear()
        local.Items.Add("Escoja Local")
        For Each r As DataRow In tabla("SELECT id, descripcion FROM LOCALES ORDER BY id").Rows
            local.Items.Add(r("id").ToString & " - " & r("descripcion").ToString)
        Next
    End Sub

    ''' <summary>Sellers as "id - nombre" after "Escoja Vendedor".</summary>
    Public Sub llenar_vendedores()
        vendedor.Items.Clear()
        vendedor.Items.Add("Escoja Vendedor")
        For Each r As DataRow In tabla("SELECT id, nombre FROM CAMAREROS ORDER BY id").Rows
            vendedor.Items.Add(r("id").ToString & " - " & r("nombre").ToString)
        Next
    End Sub

    ''' <summary>The tickets of the closure's shop, till and session.</summary>
    Public Sub llenar_tickec()
        DataGridView1.DataSource = tabla("SELECT ID, n_ticket, fecha, hora, vendedor, f_pago, importe_total, tipo FROM TICKETS WHERE local = @p0 AND TPV = @p1 AND sesion = @p2 ORDER BY ID",
                                         CStr(local.SelectedIndex), CStr(n_tpv.SelectedIndex), nsesion.Text)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If fecha.Text = "" Then
            MsgBox("Introduzca la fecha del arqueo")
            Exit Sub
        End If
        ' The count and the amounts are read back as numbers: an empty one is stored as 0.
        Dim cero = Function(t As String) If(t.Trim = "", "0", t)
        Dim valores As Object() = {CStr(local.SelectedIndex), CStr(n_tpv.SelectedIndex), nsesion.Text, vendedor.Text, cero(ntickets.Text), cero(tvc.Text), cero(tvtc.Text), cero(tvt.Text), cero(tvh.Text), cero(tvr.Text),
                                   cero(ti.Text), If(IsDate(fecha.Text), Format(CDate(fecha.Text), "yyyy-MM-dd"), fecha.Text), cero(imp_tot.Text), id_Arq_man.Text, nticket.Text}
        Dim sql As String
        If tabla("SELECT id FROM ARQUEOS WHERE id = @p0", nticket.Text).Rows.Count > 0 Then
            sql = "UPDATE ARQUEOS SET local = @p0, TPV = @p1, sesion = @p2, empleado = @p3, Numero_de_TICKETS = @p4, total_ventas_contado = @p5, Total_Ventas_Tarjeta_Credito = @p6, " &
                  "total_ventas_tarjeta = @p7, total_ventas_huella = @p8, total_ventas_recargas = @p9, total_invitaciones = @p10, fecha_arqueo = @p11, total_Ventas = @p12, id_arq_manual = @p13 WHERE id = @p14"
        Else
            sql = "INSERT INTO ARQUEOS (local, TPV, sesion, empleado, Numero_de_TICKETS, total_ventas_contado, Total_Ventas_Tarjeta_Credito, total_ventas_tarjeta, total_ventas_huella, " &
                  "total_ventas_recargas, total_invitaciones, fecha_arqueo, total_Ventas, id_arq_manual, id) VALUES (@p0, @p1, @p2, @p3, @p4, @p5, @p6, @p7, @p8, @p9, @p10, @p11, @p12, @p13, @p14)"
        End If
        Using con As New MySqlConnection(Form1.constr), cmd As New MySqlCommand(sql, con)
            For i = 0 To valores.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, valores(i))
            Next
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
        Me.Hide()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Hide()
    End Sub
End Class
