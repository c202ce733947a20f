''' <summary>
''' Barcode entry for the sales screen: the reader types the code into TextBox1 and ends it with
''' Enter; the article with that barcode (or code) is added to the ticket through
''' TPV.cargar_Datos_art, and the box is cleared for the next one. Cerrar ends the reading.
''' </summary>
Public Class LECT_COD_BARRAS
    Inherits Form

    Friend WithEvents Label1 As New Label With {.Text = "Lea el codigo de barras", .Location = New Point(10, 10), .AutoSize = True}
    Friend WithEvents TextBox1 As New TextBox With {.Location = New Point(10, 35), .Width = 300, .Font = New Font("Arial", 14)}
    Friend WithEvents Button1 As New Button With {.Text = "Cerrar", .Location = New Point(10, 75), .Size = New Size(100, 30)}

    Public Sub New()
        Text = "Lector de codigo de barras"
        ClientSize = New Size(330, 115)
        StartPosition = FormStartPosition.CenterScreen
        Controls.AddRange({Label1, TextBox1, Button1})
        CancelButton = Button1
    End Sub

    Private Sub TextBox1_KeyDown(sender As Object, e As KeyEventArgs) Handles TextBox1.KeyDown
        If e.KeyCode <> Keys.Enter Then Exit Sub
        e.SuppressKeyPress = True
        Dim codigo As String = Trim(TextBox1.Text)
        TextBox1.Text = ""
        If codigo = "" Then Exit Sub
        Dim t As DataTable = Form1.tabla_sql("SELECT ID FROM ARTICULOS WHERE codigo_de_barras = @p0 OR codigo = @p0 ORDER BY (codigo_de_barras = @p0) DESC LIMIT 1", codigo)
        If t.Rows.Count = 0 Then
            Form1.Msg_temp(3, "Articulo no encontrado", codigo, 2)
        Else
            TPV.cargar_Datos_art(t.Rows(0)("ID").ToString, "TPV")
        End If
        TextBox1.Focus()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Hide()
    End Sub
End Class
