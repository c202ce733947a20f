Imports MySql.Data.MySqlClient

''' <summary>
''' Ingredient edit window opened by INGREDIENTES with the ingredient's id in cod (Timer1 loads
''' it): description, code, prices, stock and minimum stock; Guardar writes them back to the
''' INGREDIENTES row and refreshes the ingredient list.
''' </summary>
Public Class Listingre
    Inherits Form

    Friend WithEvents cod As New TextBox With {.ReadOnly = True}
    Friend WithEvents Button1 As New Button With {.Text = "Guardar", .Size = New Size(100, 28)}
    Friend WithEvents Button2 As New Button With {.Text = "Cerrar", .Size = New Size(100, 28)}
    Friend WithEvents Timer1 As New Timer With {.Interval = 100}

    ''' <summary>The text boxes of the ingredient's columns, by column name.</summary>
    Private ReadOnly campos As New Dictionary(Of String, TextBox)

    Public Sub New()
        Text = "Ingrediente"
        Dim columnas As New List(Of String) From {"descripcion", "codigo", "STOCK", "STOCK_minimo"}
        For i = 1 To 9
            columnas.Add("ps" & i)
            columnas.Add("pc" & i)
        Next
        Controls.Add(New Label With {.Text = "Id", .Location = New Point(12, 15), .AutoSize = True})
        cod.Location = New Point(130, 12)
        Controls.Add(cod)
        For i = 0 To columnas.Count - 1
            Dim x = If(i < 4, 0, If(i Mod 2 = 0, 0, 230))
            Dim fila = If(i < 4, i + 1, 5 + (i - 4) \ 2)
            campos(columnas(i)) = New TextBox With {.Location = New Point(130 + x, 12 + fila * 26), .Size = New Size(If(i < 2, 300, 80), 20)}
            Controls.Add(New Label With {.Text = columnas(i), .Location = New Point(12 + x, 15 + fila * 26), .AutoSize = True})
            Controls.Add(campos(columnas(i)))
        Next
        ClientSize = New Size(480, 420)
        Button1.Location = New Point(250, 380)
        Button2.Location = New Point(360, 380)
        Controls.AddRange(New Control() {Button1, Button2})
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Using con As New MySqlConnection(Form1.constr), cmd As New MySqlCommand("SELECT * FROM INGREDIENTES WHERE id=@id", con)
            cmd.Parameters.AddWithValue("@id", Val(cod.Text))
            con.Open()
            Using r = cmd.ExecuteReader()
                If r.Read() Then
                    For Each c In campos.Keys
                        campos(c).Text = r(c).ToString
                    Next
                End If
            End Using
        End Using
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Using con As New MySqlConnection(Form1.constr), cmd As New MySqlCommand("UPDATE INGREDIENTES SET " & String.Join(", ", campos.Keys.Select(Function(c) c & "=@" & c)) & " WHERE id=@id", con)
            cmd.Parameters.AddWithValue("@id", Val(cod.Text))
            For Each c In campos.Keys
                cmd.Parameters.AddWithValue("@" & c, campos(c).Text)
            Next
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
        Form1.showgridbus_list_ingre("")
        Me.Hide()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub
End Class
