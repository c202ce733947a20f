''' <summary>
''' "Añadir linea libre": a sale line with a free description and price, added to the open ticket
''' of TPV (Button68 of TPV and Button12 of hostal_inicio open it, set desc or the VAT type first).
''' iva holds the VAT types in the same order as the article data window's list (dat_Art_temp), so
''' the VAT setting's number selects the same type in both.
''' </summary>
Public Class Añadir_lina_libre
    Inherits Form

    Public desc As New TextBox With {.Name = "desc", .Location = New Point(110, 15), .Width = 260}
    Public iva As New ComboBox With {.Name = "iva", .Location = New Point(110, 45), .Width = 80, .DropDownStyle = ComboBoxStyle.DropDownList}
    Public cantidad As New TextBox With {.Name = "cantidad", .Location = New Point(110, 75), .Width = 80, .Text = "1"}
    Public precio As New TextBox With {.Name = "precio", .Location = New Point(110, 105), .Width = 80, .Text = "0,00"}
    Public WithEvents Aceptar As New Button With {.Name = "Aceptar", .Text = "Aceptar", .Location = New Point(110, 145)}
    Public WithEvents Cancelar As New Button With {.Name = "Cancelar", .Text = "Cancelar", .Location = New Point(200, 145)}

    Public Sub New()
        Text = "Añadir linea libre"
        Name = "Añadir_lina_libre"
        ClientSize = New Size(390, 185)
        StartPosition = FormStartPosition.CenterScreen
        iva.Items.AddRange(dat_Art_temp.iva.Items.Cast(Of Object)().ToArray())
        For Each x In {New Label With {.Text = "Descripción", .Location = New Point(10, 18)}, New Label With {.Text = "IVA", .Location = New Point(10, 48)},
                       New Label With {.Text = "Cantidad", .Location = New Point(10, 78)}, New Label With {.Text = "Precio", .Location = New Point(10, 108)}}
            Controls.Add(x)
        Next
        Controls.AddRange({desc, iva, cantidad, precio, Aceptar, Cancelar})
        AcceptButton = Aceptar
        CancelButton = Cancelar
    End Sub

    ''' <summary>Adds the line (quantity × price) to the ticket and closes.</summary>
    Private Sub Aceptar_Click(sender As Object, e As EventArgs) Handles Aceptar.Click
        If desc.Text.Trim = "" Then
            MsgBox("Introduzca una descripción")
            Exit Sub
        End If
        If Not IsNumeric(cantidad.Text) Or Not IsNumeric(precio.Text) Then
            MsgBox("Introduzca cantidad y precio")
            Exit Sub
        End If
        Dim importe = Form1.poner_ceros_importes(CDbl(cantidad.Text) * CDbl(precio.Text))
        Me.Hide()
        TPV.añadir_linea("0", desc.Text, cantidad.Text, importe, "0", iva.SelectedIndex, "0", "0", importe, "0", "0", "0", "0", "0")
        desc.Text = ""
        cantidad.Text = "1"
        precio.Text = "0,00"
    End Sub

    Private Sub Cancelar_Click(sender As Object, e As EventArgs) Handles Cancelar.Click
        Me.Hide()
    End Sub
End Class
