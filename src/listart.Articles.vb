''' <summary>The part of listart that needs the article list window ARTICULOS, built with it.</summary>
Partial Class listart
    Private Sub cargar_articulo()
        ARTICULOS.cargar_datos(cod.Text)
    End Sub
End Class
