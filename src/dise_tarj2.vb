' Holds the designer-declared controls of a WinForms form: menu items paired with text boxes,
' separators, picture boxes, labels, buttons and a file dialog. It also imports user32
' window-style functions with their style and positioning flags, and keeps a few private counters
' plus one public string. The style calls read a window's style word through GWL_STYLE, change
' bits such as WS_THICKFRAME, write it back, then call SetWindowPos with the SWP flags so the new
' frame is drawn.
Imports LANMETO.miprincipal2
Imports System.Runtime.InteropServices
Imports MySql.Data
Imports MySql.Data.MySqlClient
Imports System.Drawing.Printing
Imports ThoughtWorks.QRCode.Codec
Imports System.Drawing.Drawing2D
Imports System.Net.Mail
Imports Newtonsoft.Json

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class dise_tarj2
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets methods declared with a Handles clause receive these controls' events, such
    ''' as Click on the menu items or text changes in the text boxes.
    ''' </summary>
    Friend WithEvents ToolStripTextBox9 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripMenuItem36 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox10 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents EstablecimientoToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetPosicionToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator33 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem37 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox11 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripMenuItem38 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox12 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents EstablecimientoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetPosicionToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator34 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem39 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox13 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripMenuItem40 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox14 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents EstablecerToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetPosicionToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator35 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem41 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox15 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripMenuItem42 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox16 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents EstablecerToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FotoToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ResetPosicionToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator38 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem47 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox21 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents ToolStripMenuItem48 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripTextBox22 As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents EstablecimientoToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' Both are PictureBox controls, so each can hold its own image independently of the other.
    ''' </summary>
    Friend WithEvents foto As System.Windows.Forms.PictureBox
    Friend WithEvents imagenred As System.Windows.Forms.PictureBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents nom2 As System.Windows.Forms.Label
    ''' <summary>
    ''' The dialog only returns a chosen path; the code that opens the selected file has to read
    ''' FileName after ShowDialog returns OK.
    ''' </summary>
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog

    ''' <summary>
    ''' Integer fields start at zero, so DX and DY read as 0 until code assigns them.
    ''' </summary>
    Private DX As Integer
    Private DY As Integer

    ' Set up the API calls needed to isolate a click on the full form - not just the title bar. 
    Private Declare Function GetWindowLong Lib "user32" Alias "GetWindowLongA" (ByVal hwnd As Integer, ByVal nIndex As Integer) As Integer
    ''' <summary>
    ''' These declarations bind to the ANSI entry points and take the window handle as a 32-bit
    ''' Integer, so a form's Handle must be converted, for example with Handle.ToInt32, before
    ''' passing it.
    ''' </summary>
    Private Declare Function SetWindowLong Lib "user32" Alias "SetWindowLongA" (ByVal hwnd As Integer, ByVal nIndex As Integer, ByVal dwNewLong As Integer) As Integer
    ''' <summary>
    ''' The last argument is a bit set built by combining the SWP constants below with Or.
    ''' </summary>
    Private Declare Function SetWindowPos Lib "user32" (ByVal hwnd As Integer, ByVal hWndInsertAfter As Integer, ByVal X As Integer, ByVal Y As Integer, ByVal cX As Integer, ByVal cY As Integer, ByVal wFlags As Integer) As Integer

    ''' <summary>
    ''' -16 is the Win32 index that makes GetWindowLong and SetWindowLong read or write the window
    ''' style word.
    ''' </summary>
    Private Const GWL_STYLE As Integer = (-16)
    Private Const WS_THICKFRAME As Integer = &H40000
    ''' <summary>
    ''' Combining the four flags gives &amp;H20 Or &amp;H2 Or &amp;H1 Or &amp;H4 = &amp;H27: redraw
    ''' the frame after a style change while keeping position, size and z-order.
    ''' </summary>
    Private Const SWP_DRAWFRAME As Integer = &H20
    Private Const SWP_NOMOVE As Integer = &H2
    Private Const SWP_NOSIZE As Integer = &H1
    Private Const SWP_NOZORDER As Integer = &H4

    ''' <summary>
    ''' Public, so code holding a reference to the form can read or set it; it is Nothing until
    ''' assigned.
    ''' </summary>
    Public tomate As String

    ''' <summary>
    ''' Private and zero until assigned.
    ''' </summary>
    Private n_campos As Integer

End Class
