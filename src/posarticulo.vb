Imports MySql.Data.MySqlClient

''' <summary>
''' Picks the page and slot of the article's button in one of its families on the sale screen.
''' alta_articulo sets nfam (the family code) and n_familia (which of its ten families) and calls
''' INCIAR_TODO before showing it; the nine slot buttons show the articles already placed on that
''' page of the family, and Aceptar writes page and slot into alta_articulo's pag/pos pair of that
''' family.
''' </summary>
Public Class posarticulo
    Inherits Form

    Friend WithEvents pag As New TextBox With {.Location = New Point(60, 330), .Size = New Size(40, 20), .ReadOnly = True}
    Friend WithEvents pos As New TextBox With {.Location = New Point(160, 330), .Size = New Size(40, 20), .ReadOnly = True}
    Friend WithEvents ant As New Button With {.Location = New Point(12, 290), .Size = New Size(100, 28), .Text = "<< Anterior"}
    Friend WithEvents sig As New Button With {.Location = New Point(218, 290), .Size = New Size(100, 28), .Text = "Siguiente >>"}
    Friend WithEvents Button1 As New Button With {.Location = New Point(12, 362), .Size = New Size(150, 28), .Text = "Aceptar"}
    Friend WithEvents Button2 As New Button With {.Location = New Point(168, 362), .Size = New Size(150, 28), .Text = "Cancelar"}
    Private ReadOnly huecos(8) As Button

    ''' <summary>Whether the article is placed in a subfamily, and that subfamily's code.</summary>
    Public usa_subfamilia As Boolean
    Public subfamilia As String = ""

    Public Sub New()
        Text = "Posición del artículo"
        ClientSize = New Size(330, 400)
        For i = 0 To 8
            Dim n = i + 1
            huecos(i) = New Button With {.Location = New Point(12 + (i Mod 3) * 103, 12 + (i \ 3) * 90), .Size = New Size(100, 86)}
            AddHandler huecos(i).Click, Sub() pos.Text = CStr(n)
            Controls.Add(huecos(i))
        Next
        Controls.Add(New Label With {.Text = "Página", .Location = New Point(12, 333), .AutoSize = True})
        Controls.Add(New Label With {.Text = "Posición", .Location = New Point(110, 333), .AutoSize = True})
        Controls.AddRange(New Control() {pag, pos, ant, sig, Button1, Button2})
    End Sub

    ''' <summary>Starts on page 1, slot 1, for the family alta_articulo has chosen.</summary>
    Public Sub INCIAR_TODO(ByVal usa_sub As Boolean, ByVal cod_subfamilia As String)
        usa_subfamilia = usa_sub
        subfamilia = cod_subfamilia
        pag.Text = "1"
        pos.Text = "1"
        ant.Enabled = False
        sig.Enabled = True
    End Sub

    Private Sub posarticulo_VisibleChanged(sender As Object, e As EventArgs) Handles Me.VisibleChanged
        If Visible Then actualizar()
    End Sub

    ''' <summary>Names the slot buttons with the articles placed on this page of the family (in any of their ten families).</summary>
    Private Sub actualizar()
        For Each b In huecos
            b.Text = ""
        Next
        Dim partes As New List(Of String)
        For k = 1 To 10
            Dim sufijo = If(k = 1, "", CStr(k))
            partes.Add("SELECT descripcion, posicion" & sufijo & " AS hueco FROM ARTICULOS WHERE familia" & sufijo & "=@f AND pagina" & sufijo & "=@p")
        Next
        Using con As New MySqlConnection(Form1.constr), cmd As New MySqlCommand(String.Join(" UNION ALL ", partes), con)
            cmd.Parameters.AddWithValue("@f", alta_articulo.nfam.Text)
            cmd.Parameters.AddWithValue("@p", pag.Text)
            con.Open()
            Using r = cmd.ExecuteReader()
                While r.Read()
                    Dim n = CInt(Val(r("hueco").ToString))
                    If n >= 1 And n <= 9 Then huecos(n - 1).Text = r("descripcion").ToString
                End While
            End Using
        End Using
    End Sub

    Private Sub sig_Click(sender As Object, e As EventArgs) Handles sig.Click
        pag.Text = Val(pag.Text) + 1
        ant.Enabled = True
        If pag.Text = "9" Then sig.Enabled = False
        actualizar()
    End Sub

    Private Sub ant_Click(sender As Object, e As EventArgs) Handles ant.Click
        pag.Text = Val(pag.Text) - 1
        sig.Enabled = True
        If pag.Text = "1" Then ant.Enabled = False
        actualizar()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Dim n = alta_articulo.n_familia
        alta_articulo.Controls.Find(If(n = "1" Or n = "", "pag", "pag" & n), True)(0).Text = pag.Text
        alta_articulo.Controls.Find(If(n = "1" Or n = "", "pos", "pos" & n), True)(0).Text = pos.Text
        Me.Hide()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub
End Class
