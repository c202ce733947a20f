''' <summary>
''' Barcode entry for the offers window: the code read (or typed) in TextBox1 finds its article, and
''' alta_Oferta shows that article's family and the article itself, as if picked from its lists.
''' </summary>
Public Class lect_cod_bar_OFERTAS
    Inherits System.Windows.Forms.Form

    Friend WithEvents TextBox1 As New TextBox With {.Location = New Point(12, 32), .Width = 260}
    Friend WithEvents Button1 As New Button With {.Text = "Aceptar", .Location = New Point(116, 64)}
    Friend WithEvents Button2 As New Button With {.Text = "Cerrar", .Location = New Point(197, 64)}

    Public Sub New()
        Text = "Codigo de barras"
        ClientSize = New Size(286, 100)
        FormBorderStyle = FormBorderStyle.FixedToolWindow
        StartPosition = FormStartPosition.CenterScreen
        Controls.Add(New Label With {.Text = "Lea el codigo de barras del articulo", .Location = New Point(12, 10), .AutoSize = True})
        Controls.AddRange({TextBox1, Button1, Button2})
        AcceptButton = Button1
        CancelButton = Button2
        Button2.DialogResult = DialogResult.Cancel
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        If TextBox1.Text = "" Then Exit Sub
        Dim id As Object = Nothing, familia As Object = Nothing
        Using con As New MySql.Data.MySqlClient.MySqlConnection(Form1.constr),
              cmd As New MySql.Data.MySqlClient.MySqlCommand("SELECT ID, familia FROM ARTICULOS WHERE codigo_de_barras = @cb LIMIT 1", con)
            cmd.Parameters.AddWithValue("@cb", TextBox1.Text)
            con.Open()
            Using r = cmd.ExecuteReader()
                If r.Read() Then id = r("ID") : familia = r("familia")
            End Using
        End Using
        If id Is Nothing Then
            MsgBox("No hay ningun articulo con el codigo de barras " & TextBox1.Text)
            TextBox1.SelectAll()
            Exit Sub
        End If
        alta_Oferta.familia.SelectedValue = CInt(Val(familia.ToString()))
        alta_Oferta.articulo.SelectedValue = id
        TextBox1.Text = ""
        DialogResult = DialogResult.OK
    End Sub


End Class
