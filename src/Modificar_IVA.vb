Imports MySql.Data.MySqlClient

''' <summary>
''' Change of a VAT type: IVAs fills cod and tipo_iva from the chosen row; Guardar stores the new
''' rate, keeps it in Form1.tipo_iva_indice and reloads the list.
''' </summary>
Public Class Modificar_IVA
    Inherits Form

    Friend WithEvents cod As New TextBox With {.Name = "cod", .Location = New Point(105, 12), .Size = New Size(39, 20), .ReadOnly = True}
    Friend WithEvents tipo_iva As New TextBox With {.Name = "tipo_iva", .Location = New Point(105, 38), .Size = New Size(60, 20)}
    Friend WithEvents Button5 As New Button With {.Name = "Button5", .Location = New Point(10, 74), .Size = New Size(100, 30), .Text = "Guardar"}
    Friend WithEvents Button6 As New Button With {.Name = "Button6", .Location = New Point(170, 74), .Size = New Size(100, 30), .Text = "Cerrar"}

    Public Sub New()
        Text = "     Modificar Tipo de IVA"
        ClientSize = New Size(282, 116)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        Controls.Add(New Label With {.Text = "Codigo:", .Location = New Point(10, 15), .AutoSize = True})
        Controls.Add(New Label With {.Text = "Tipo de IVA:", .Location = New Point(10, 41), .AutoSize = True})
        Controls.AddRange({cod, tipo_iva, Button5, Button6})
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs) Handles Button5.Click
        If tipo_iva.Text = "" Then
            MsgBox("Por favor introduzca el tipo de IVA.")
            Exit Sub
        End If
        Dim id As Integer = CInt(Val(cod.Text))
        Using con As New MySqlConnection(Form1.constr), cmd As New MySqlCommand("UPDATE TIPOS_DE_IVA SET tipo=@tipo WHERE ID=@id", con)
            cmd.Parameters.AddWithValue("@id", id)
            cmd.Parameters.AddWithValue("@tipo", tipo_iva.Text)
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
        If id >= 0 And id <= UBound(Form1.tipo_iva_indice) Then Form1.tipo_iva_indice(id) = tipo_iva.Text
        MsgBox("Cambios Guardados")
        Form1.llenar_ivas_ivas()
        Hide()
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs) Handles Button6.Click
        Hide()
    End Sub
End Class
