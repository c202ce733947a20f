' Declares a Windows Forms window whose fields hold labels, buttons, text boxes, a picture box and
' a string, and whose constructor leaves all setup to InitializeComponent.
Imports MySql.Data.MySqlClient
Imports System.Math
Imports System.Net.Sockets
Imports System.Web
Imports Newtonsoft

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ventcomb
    Inherits System.Windows.Forms.Form

    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' Because these control fields are WithEvents, methods can attach to their events with Handles
    ''' clauses, and assigning a new control to a field moves those handlers onto it.
    ''' </summary>
    Friend WithEvents idart23 As Label
    Friend WithEvents idart22 As Label
    Friend WithEvents art28 As Button
    Friend WithEvents art27 As Button
    Friend WithEvents art26 As Button
    Friend WithEvents art25 As Button
    Friend WithEvents art24 As Button
    Friend WithEvents art23 As Button
    Friend WithEvents art22 As Button
    Friend WithEvents idart29 As Label
    Friend WithEvents idart30b As Label
    Friend WithEvents Label10 As Label
    Friend WithEvents art30b As Button
    Friend WithEvents art29 As Button
    Friend WithEvents Button17 As Button
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents idart28 As Label
    Friend WithEvents idart27 As Label
    Friend WithEvents idart21 As Label
    Friend WithEvents idart20 As Label
    Friend WithEvents ingpos18 As TextBox
    Friend WithEvents ingpos19 As TextBox
    Friend WithEvents ingpos20 As TextBox
    Friend WithEvents ingpos21 As TextBox
    Friend WithEvents ingpos22 As TextBox
    Friend WithEvents ingpos23 As TextBox
    Friend WithEvents ingpos24 As TextBox
    Friend WithEvents ingpos25 As TextBox
    Friend WithEvents ingpos26 As TextBox
    Friend WithEvents ingpos27 As TextBox
    Friend WithEvents ingpos28 As TextBox
    Friend WithEvents ingpos29 As TextBox
    Friend WithEvents ingpos30 As TextBox
    ''' <summary>
    ''' At class level, Dim makes this field Private, and it starts as Nothing.
    ''' </summary>
    Dim cantidad As String

    ''' <summary>
    ''' The control fields stay Nothing until InitializeComponent assigns them, so it is called
    ''' before anything else here.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub
End Class
