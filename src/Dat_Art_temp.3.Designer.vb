Partial Class dat_Art_temp
    Inherits System.Windows.Forms.Form

End Class
