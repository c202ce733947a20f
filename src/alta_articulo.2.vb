Partial Class alta_articulo
    Inherits System.Windows.Forms.Form

End Class
