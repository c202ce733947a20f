Imports MySql.Data.MySqlClient

''' <summary>
''' Form1 members of listfam (family change), which joins the build with the VAT rates window IVAs
''' that listfam opens.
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
    ''' Refills the families list of the FAMILIAS window when it is open (that window is reached by
    ''' name, as it belongs to another part).
    ''' </summary>
    Public Sub llenarFAMILIAS()
        Dim ventana As Object = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Name = "FAMILIAS")
        If ventana Is Nothing Then Exit Sub
        ventana.DataGrid4.DataSource = tabla_sql("SELECT id, codigo, descripcion, pagina, posicion FROM FAMILIAS ORDER BY id")
    End Sub
End Class
