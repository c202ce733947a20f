Partial Class CrearBD
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label4 As Label
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents porccampo As Label
    Friend WithEvents porctabla As Label
    Friend WithEvents Campo As Label
    Friend WithEvents Tabla As Label
    Friend WithEvents consejo As Panel
    Friend WithEvents consejo_text As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents usuario As TextBox
    Friend WithEvents Label10 As Label
    Friend WithEvents CheckBox2 As CheckBox
    Friend WithEvents CheckBox3 As CheckBox
    Friend WithEvents Label11 As Label
    Friend WithEvents port As TextBox
    Friend WithEvents Label12 As Label
    Friend WithEvents Button2 As Button
    Friend WithEvents Button3 As Button
    Friend WithEvents c_e As TextBox
    Friend WithEvents Label13 As Label
    Friend WithEvents p_e As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents GroupBox1 As GroupBox
End Class
