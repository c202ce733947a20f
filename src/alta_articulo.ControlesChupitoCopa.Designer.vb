Partial Class alta_articulo
    Inherits System.Windows.Forms.Form

    Friend WithEvents CheckBox3 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents tpc9 As System.Windows.Forms.TextBox
    Friend WithEvents tps9 As System.Windows.Forms.TextBox
    Friend WithEvents tpc8 As System.Windows.Forms.TextBox
    Friend WithEvents tps8 As System.Windows.Forms.TextBox
    Friend WithEvents tpc7 As System.Windows.Forms.TextBox
    Friend WithEvents tps7 As System.Windows.Forms.TextBox
    Friend WithEvents tpc6 As System.Windows.Forms.TextBox
    Friend WithEvents tps6 As System.Windows.Forms.TextBox
    Friend WithEvents tpc5 As System.Windows.Forms.TextBox
    Friend WithEvents tps5 As System.Windows.Forms.TextBox
    Friend WithEvents tpc4 As System.Windows.Forms.TextBox
    Friend WithEvents tps4 As System.Windows.Forms.TextBox
    Friend WithEvents tpc3 As System.Windows.Forms.TextBox
    Friend WithEvents tps3 As System.Windows.Forms.TextBox
    Friend WithEvents tpc2 As System.Windows.Forms.TextBox
    Friend WithEvents tps2 As System.Windows.Forms.TextBox
    Friend WithEvents tpc1 As System.Windows.Forms.TextBox
    Friend WithEvents tps1 As System.Windows.Forms.TextBox
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents cpc9 As System.Windows.Forms.TextBox
    Friend WithEvents cps9 As System.Windows.Forms.TextBox
    Friend WithEvents cpc8 As System.Windows.Forms.TextBox
    Friend WithEvents cps8 As System.Windows.Forms.TextBox
    Friend WithEvents cpc7 As System.Windows.Forms.TextBox
    Friend WithEvents cps7 As System.Windows.Forms.TextBox
    Friend WithEvents cpc6 As System.Windows.Forms.TextBox
    Friend WithEvents cps6 As System.Windows.Forms.TextBox
    Friend WithEvents cpc5 As System.Windows.Forms.TextBox
    Friend WithEvents cps5 As System.Windows.Forms.TextBox
    Friend WithEvents cpc4 As System.Windows.Forms.TextBox
    Friend WithEvents cps4 As System.Windows.Forms.TextBox
    Friend WithEvents cpc3 As System.Windows.Forms.TextBox
    Friend WithEvents cps3 As System.Windows.Forms.TextBox
    Friend WithEvents cpc2 As System.Windows.Forms.TextBox
End Class
