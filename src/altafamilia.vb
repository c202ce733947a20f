Imports MySql.Data.MySqlClient

''' <summary>
''' New family: code (proposed by FAMILIAS from Form1.ultfam), description, VAT (its list position
''' is what FAMILIAS.iva keeps), product group (filled by Form1.llenarGRUPOs), and page and slot on
''' the sales screen, chosen in Posfam.
''' n_max_fam holds the edition's family limit that FAMILIAS checks.
''' </summary>
Public Class altafamilia
    Inherits Form

    Friend WithEvents cod As New TextBox With {.Location = New Point(110, 12), .Size = New Size(80, 20), .Enabled = False}
    Friend WithEvents desc As New TextBox With {.Location = New Point(110, 40), .Size = New Size(260, 20)}
    Friend WithEvents iva As New ComboBox With {.Location = New Point(110, 68), .Size = New Size(60, 21), .DropDownStyle = ComboBoxStyle.DropDownList}
    Friend WithEvents pag As New TextBox With {.Location = New Point(110, 96), .Size = New Size(40, 20), .ReadOnly = True}
    Friend WithEvents pos As New TextBox With {.Location = New Point(210, 96), .Size = New Size(40, 20), .ReadOnly = True}
    Friend WithEvents Button3 As New Button With {.Location = New Point(270, 93), .Size = New Size(100, 26), .Text = "Posición"}
    Friend WithEvents Button2 As New Button With {.Location = New Point(110, 135), .Size = New Size(100, 28), .Text = "Guardar"}
    Friend WithEvents Button4 As New Button With {.Location = New Point(270, 135), .Size = New Size(100, 28), .Text = "Cancelar"}
    Friend WithEvents grupo As New ComboBox With {.Location = New Point(250, 68), .Size = New Size(120, 21)}
    Friend WithEvents n_max_fam As New Label With {.Text = "Ilimitado", .Visible = False}

    Public Sub New()
        Text = "Nueva familia"
        ClientSize = New Size(390, 180)
        iva.Items.AddRange(New Object() {"21", "10", "4", "21", "22", "0", "5"})
        Controls.Add(New Label With {.Text = "Código", .Location = New Point(12, 15), .AutoSize = True})
        Controls.Add(New Label With {.Text = "Descripción", .Location = New Point(12, 43), .AutoSize = True})
        Controls.Add(New Label With {.Text = "IVA", .Location = New Point(12, 71), .AutoSize = True})
        Controls.Add(New Label With {.Text = "Grupo", .Location = New Point(200, 71), .AutoSize = True})
        Controls.Add(New Label With {.Text = "Página", .Location = New Point(12, 99), .AutoSize = True})
        Controls.Add(New Label With {.Text = "Posición", .Location = New Point(155, 99), .AutoSize = True})
        Controls.AddRange(New Control() {cod, desc, iva, grupo, pag, pos, Button3, Button2, Button4, n_max_fam})
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        Posfam.ShowDialog()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Using con As New MySqlConnection(Form1.constr), cmd As New MySqlCommand(
            "INSERT INTO FAMILIAS (id, codigo, descripcion, iva, pagina, posicion, cobro_unico, precio_c_iva, precio_s_iva, usa_sub_fam, mostrar_en_carta_virtual, GRUPO, Cod_Barr_especial) " &
            "VALUES (@id, @id, @desc, @iva, @pag, @pos, '0', '0', '0', '0', '0', @grupo, '000000')", con)
            cmd.Parameters.AddWithValue("@id", cod.Text)
            cmd.Parameters.AddWithValue("@desc", desc.Text)
            cmd.Parameters.AddWithValue("@iva", Math.Max(iva.SelectedIndex, 0).ToString)
            cmd.Parameters.AddWithValue("@pag", pag.Text)
            cmd.Parameters.AddWithValue("@pos", pos.Text)
            ' The group is kept by its id, the text before the space ("3 Cafés" gives "3").
            cmd.Parameters.AddWithValue("@grupo", grupo.Text.Trim.Split(" "c)(0))
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
        desc.Text = ""
        grupo.Text = ""
        pag.Text = ""
        pos.Text = ""
        ' FAMILIAS' list shows the new family, as listfam refreshes it after a change.
        Form1.llenarFAMILIAS()
        Me.Hide()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Me.Hide()
    End Sub
End Class
