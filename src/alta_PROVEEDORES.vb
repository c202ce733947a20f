Imports MySql.Data.MySqlClient

''' <summary>
''' Supplier entry and edit window, opened by PROVEEDORES with the code in cod_provee and
''' proviene_De "Alta" (new supplier) or "Modificar" (Timer1 loads the supplier of that code).
''' Guardar writes the PROVEEDORES row and refreshes the supplier list.
''' </summary>
Public Class alta_PROVEEDORES
    Inherits Form

    Public proviene_De As String = ""
    Friend WithEvents cod_provee As New TextBox With {.ReadOnly = True}
    Friend WithEvents pais As New ComboBox
    Friend WithEvents divisa As New ComboBox
    Friend WithEvents forma_de_pago As New ComboBox
    Friend WithEvents Button1 As New Button With {.Text = "Guardar", .Size = New Size(100, 28)}
    Friend WithEvents Button2 As New Button With {.Text = "Cerrar", .Size = New Size(100, 28)}
    Friend WithEvents Timer1 As New Timer With {.Interval = 100}

    ''' <summary>The text boxes of the other columns, by column name.</summary>
    Private ReadOnly campos As New Dictionary(Of String, TextBox)

    Public Sub New()
        Text = "Proveedor"
        ClientSize = New Size(460, 420)
        Dim filas As New List(Of Tuple(Of String, Control)) From {Tuple.Create("Código", CType(cod_provee, Control))}
        For Each c In {"nombre", "nif", "direccion", "poblacion", "provincia", "cp", "telefono", "email", "observaciones"}
            campos(c) = New TextBox
            filas.Add(Tuple.Create(StrConv(c, VbStrConv.ProperCase), CType(campos(c), Control)))
        Next
        filas.Add(Tuple.Create("País", CType(pais, Control)))
        filas.Add(Tuple.Create("Divisa", CType(divisa, Control)))
        filas.Add(Tuple.Create("Forma de pago", CType(forma_de_pago, Control)))
        For i = 0 To filas.Count - 1
            Controls.Add(New Label With {.Text = filas(i).Item1, .Location = New Point(12, 15 + i * 28), .AutoSize = True})
            filas(i).Item2.Location = New Point(130, 12 + i * 28)
            filas(i).Item2.Size = New Size(300, 21)
            Controls.Add(filas(i).Item2)
        Next
        Button1.Location = New Point(220, 380)
        Button2.Location = New Point(330, 380)
        Controls.AddRange(New Control() {Button1, Button2})
    End Sub

    Private Sub Timer1_Tick(sender As Object, e As EventArgs) Handles Timer1.Tick
        Timer1.Enabled = False
        Using con As New MySqlConnection(Form1.constr), cmd As New MySqlCommand("SELECT * FROM PROVEEDORES WHERE id=@id", con)
            cmd.Parameters.AddWithValue("@id", Val(cod_provee.Text))
            con.Open()
            Using r = cmd.ExecuteReader()
                If r.Read() Then
                    For Each c In campos.Keys
                        campos(c).Text = r(c).ToString
                    Next
                    pais.Text = r("pais").ToString
                    divisa.Text = r("divisa").ToString
                    forma_de_pago.Text = r("forma_de_pago").ToString
                End If
            End Using
        End Using
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim columnas = campos.Keys.Concat({"pais", "divisa", "forma_de_pago"}).ToList()
        Dim sql As String
        If proviene_De = "Modificar" Then
            sql = "UPDATE PROVEEDORES SET " & String.Join(", ", columnas.Select(Function(c) c & "=@" & c)) & " WHERE id=@id"
        Else
            sql = "INSERT INTO PROVEEDORES (id, " & String.Join(", ", columnas) & ") VALUES (@id, " & String.Join(", ", columnas.Select(Function(c) "@" & c)) & ")"
        End If
        Using con As New MySqlConnection(Form1.constr), cmd As New MySqlCommand(sql, con)
            cmd.Parameters.AddWithValue("@id", Val(cod_provee.Text))
            For Each c In campos.Keys
                cmd.Parameters.AddWithValue("@" & c, campos(c).Text)
            Next
            cmd.Parameters.AddWithValue("@pais", pais.Text)
            cmd.Parameters.AddWithValue("@divisa", divisa.Text)
            cmd.Parameters.AddWithValue("@forma_de_pago", forma_de_pago.Text)
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
        For Each c In campos.Values
            c.Text = ""
        Next
        Form1.showgridbus_list_provee("")
        Me.Hide()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub
End Class
