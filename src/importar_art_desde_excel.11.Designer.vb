Partial Class importar_art_desde_excel
    Inherits System.Windows.Forms.Form

End Class
