Imports MySql.Data.MySqlClient

''' <summary>
''' Form1 members of the families windows: FAMILIAS' list and export, and the VAT and group lists of
''' altafamilia (add) and listfam (change).
''' </summary>
Partial Public Class Form1

    ''' <summary>Saves listfam's fields; the picture only changes when a new file was chosen (Label1).</summary>
    Public Sub Modificar_familia(ByVal id As String, ByVal fichero As String)
        With listfam
            Dim grupo As String = .grupo.Text.Trim
            If grupo.Contains(" ") Then grupo = grupo.Substring(0, grupo.IndexOf(" "))
            Using con As New MySqlConnection(constr), cmd As New MySqlCommand(
                "UPDATE FAMILIAS SET codigo=@codigo, descripcion=@desc, iva=@iva, pagina=@pag, posicion=@pos, cobro_unico=@cobro, precio_c_iva=@pc, precio_s_iva=@ps, " &
                "usa_sub_fam=@usa, GRUPO=@grupo, mostrar_en_carta_virtual=@carta, Cod_Barr_especial=@cbe WHERE id=@id", con)
                cmd.Parameters.AddWithValue("@id", id)
                cmd.Parameters.AddWithValue("@codigo", .Ncod.Text)
                cmd.Parameters.AddWithValue("@desc", .desc.Text)
                cmd.Parameters.AddWithValue("@iva", Math.Max(.iva.SelectedIndex, 0).ToString)
                cmd.Parameters.AddWithValue("@pag", .pag.Text)
                cmd.Parameters.AddWithValue("@pos", .pos.Text)
                cmd.Parameters.AddWithValue("@cobro", If(.cobro_unico.Checked, "1", "0"))
                cmd.Parameters.AddWithValue("@pc", .TextBox1.Text)
                cmd.Parameters.AddWithValue("@ps", .TextBox2.Text)
                cmd.Parameters.AddWithValue("@usa", If(.CheckBox77.Checked, "1", "0"))
                cmd.Parameters.AddWithValue("@grupo", grupo)
                cmd.Parameters.AddWithValue("@carta", If(.mostrar_en_carta.Checked, "1", "0"))
                cmd.Parameters.AddWithValue("@cbe", .Cod_Barr_especial.Text)
                con.Open()
                cmd.ExecuteNonQuery()
                Dim nuevo = .Label1.Text
                If nuevo <> "" AndAlso IO.File.Exists(nuevo) Then
                    cmd.CommandText = "UPDATE FAMILIAS SET filename=@f, imagen=@img WHERE id=@id"
                    cmd.Parameters.AddWithValue("@f", nuevo)
                    cmd.Parameters.AddWithValue("@img", IO.File.ReadAllBytes(nuevo))
                    cmd.ExecuteNonQuery()
                End If
            End Using
        End With
    End Sub

    ''' <summary>
    ''' Refills the families list of the FAMILIAS window: 0 id (FAMILIAS picks it with Str, so it
    ''' must be a number) and 1 description, as FAMILIAS reads its cells.
    ''' </summary>
    Public Sub llenarFAMILIAS()
        FAMILIAS.DataGrid4.DataSource = tabla_sql("SELECT id, descripcion, codigo, pagina, posicion FROM FAMILIAS ORDER BY id")
    End Sub

    ''' <summary>Every column of the families (but the picture) in FAMILIAS' list, for the export.</summary>
    Public Sub llenarFAMILIAS_TOTAL_nuevo()
        FAMILIAS.DataGrid4.DataSource = tabla_sql("SELECT id, descripcion, codigo, iva, GRUPO, pagina, posicion, cobro_unico, precio_c_iva, precio_s_iva, usa_sub_fam, mostrar_en_carta_virtual, Cod_Barr_especial, filename FROM FAMILIAS ORDER BY id")
    End Sub

    Public Sub Exportar_esp_FAMILIAS(ByVal grid As DataGridView)
        Exportar(grid)
    End Sub

    ''' <summary>Position in the VAT lists (the default VAT setting) that FAMILIAS and ARTICULOS preselect.</summary>
    Friend ReadOnly index_iva_d As New TextBox With {.Text = My.Settings.iva_defecto}

    ''' <summary>
    ''' Fills the VAT lists of the family and article windows with the rates of TIPOS_DE_IVA by ID:
    ''' a list position is the ID less one, as IVAs gives it and the windows store it.
    ''' </summary>
    Public Sub llenar_ivas_ventanas()
        index_iva_d.Text = My.Settings.iva_defecto
        Dim tipos = tabla_sql("SELECT tipo FROM TIPOS_DE_IVA ORDER BY ID")
        For Each combo In {altafamilia.iva, listfam.iva, listart.iva}
            combo.Items.Clear()
            For Each fila As DataRow In tipos.Rows
                combo.Items.Add(fila("tipo").ToString)
            Next
        Next
    End Sub

    ''' <summary>The product groups as "id description": the windows keep the text before the space.</summary>
    Private Sub llenar_grupos(ByVal combo As ComboBox)
        combo.Items.Clear()
        For Each fila As DataRow In tabla_sql("SELECT id, descripcion FROM GRUPO ORDER BY id").Rows
            combo.Items.Add(fila("id").ToString & " " & fila("descripcion").ToString)
        Next
    End Sub

    Public Sub llenarGRUPOs()
        llenar_grupos(altafamilia.grupo)
    End Sub

    Public Sub llenarGRUPOs_list_fam()
        llenar_grupos(listfam.grupo)
    End Sub
End Class
