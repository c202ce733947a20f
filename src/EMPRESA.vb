Imports MySql.Data.MySqlClient

''' <summary>
''' Company data that tickets, invoices and lists print in their headers: name, tax number,
''' address, phone and the bank account. It keeps the single row of the EMPRESA table (id 1).
''' </summary>
Public Class EMPRESA
    Inherits System.Windows.Forms.Form

    Friend WithEvents nempresa, nif, direccion, telefono, desc_banco, entidad, oficina, dc, ncuenta As TextBox
    Friend WithEvents Button1, Button2 As Button

    Public Sub New()
        Dim campos() As String = {"Empresa", "NIF", "Dirección", "Teléfono", "Banco", "Entidad", "Oficina", "DC", "Nº cuenta"}
        Dim columnas() As String = {"EMPRESA", "nif", "direccion", "telefono", "desc_banco", "entidad", "oficina", "dc", "ncuenta"}
        Dim cajas(8) As TextBox
        For i As Integer = 0 To 8
            Controls.Add(New Label With {.Text = campos(i), .Location = New Point(12, 15 + i * 30), .AutoSize = True})
            cajas(i) = New TextBox With {.Location = New Point(110, 12 + i * 30), .Size = New Size(300, 24), .Name = columnas(i)}
            Controls.Add(cajas(i))
        Next
        nempresa = cajas(0) : nif = cajas(1) : direccion = cajas(2) : telefono = cajas(3)
        desc_banco = cajas(4) : entidad = cajas(5) : oficina = cajas(6) : dc = cajas(7) : ncuenta = cajas(8)
        Button1 = New Button With {.Text = "Guardar", .Location = New Point(230, 285), .Size = New Size(85, 28)}
        Button2 = New Button With {.Text = "Cerrar", .Location = New Point(325, 285), .Size = New Size(85, 28)}
        Controls.Add(Button1) : Controls.Add(Button2)
        ClientSize = New Size(425, 325)
        FormBorderStyle = FormBorderStyle.FixedDialog
        StartPosition = FormStartPosition.CenterScreen
        Text = "EMPRESA"
    End Sub

    ''' <summary>Fills the boxes from the EMPRESA row; Form1 calls it at the start.</summary>
    Public Sub cargar_datos()
        Using con As New MySqlConnection(Form1.constr), cmd As New MySqlCommand("SELECT * FROM EMPRESA WHERE id=1", con)
            con.Open()
            Using r = cmd.ExecuteReader()
                If r.Read() Then
                    For Each c In {nempresa, nif, direccion, telefono, desc_banco, entidad, oficina, dc, ncuenta}
                        c.Text = If(IsDBNull(r(c.Name)), "", r(c.Name).ToString)
                    Next
                End If
            End Using
        End Using
    End Sub

    Private Sub EMPRESA_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        Try
            cargar_datos()
        Catch ex As Exception
            Form1.gestion_de_error(ex.Message)
        End Try
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Using con As New MySqlConnection(Form1.constr), cmd As New MySqlCommand("REPLACE INTO EMPRESA (id,EMPRESA,nif,direccion,telefono,desc_banco,entidad,oficina,dc,ncuenta) VALUES (1,@e,@nif,@dir,@tel,@banco,@ent,@ofi,@dc,@cta)", con)
            cmd.Parameters.AddWithValue("@e", nempresa.Text)
            cmd.Parameters.AddWithValue("@nif", nif.Text)
            cmd.Parameters.AddWithValue("@dir", direccion.Text)
            cmd.Parameters.AddWithValue("@tel", telefono.Text)
            cmd.Parameters.AddWithValue("@banco", desc_banco.Text)
            cmd.Parameters.AddWithValue("@ent", entidad.Text)
            cmd.Parameters.AddWithValue("@ofi", oficina.Text)
            cmd.Parameters.AddWithValue("@dc", dc.Text)
            cmd.Parameters.AddWithValue("@cta", ncuenta.Text)
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
        Hide()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Hide()
    End Sub
End Class
