' Declares the designer-managed half of a Windows Forms form: its check boxes, buttons, text
' boxes, combo boxes, radio buttons, tab pages, panels, a print dialog and a print document, each
' held in a field that the rest of the partial class can reach. Alongside the controls it keeps
' form-level state: two public strings, five private string fields, a socket and endpoint pair
' under a client heading, a printer-settings object and an encriptador instance. The Imports make
' the management, printing, web, MySQL client and JSON namespaces usable in this file without
' qualification. Every field is a reference type, so each starts as Nothing until code assigns it.
Imports System.Management
Imports System.Drawing.Printing
Imports System.Web
Imports MySql.Data.MySqlClient
Imports Newtonsoft.Json

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class opciones
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses in the class attach event handlers to these controls.
    ''' Assigning a new object to one of these fields detaches the handlers from the old control and
    ''' attaches them to the new one. Friend scope exposes the controls to any code in the same
    ''' assembly.
    ''' </summary>
    Friend WithEvents Check2 As System.Windows.Forms.CheckBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents prtDialog As System.Windows.Forms.PrintDialog
    ''' <summary>
    ''' Declaring the print document WithEvents lets its PrintPage event be handled through a
    ''' Handles clause, which is where page content is drawn.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Check3 As System.Windows.Forms.CheckBox
    Friend WithEvents Check4 As System.Windows.Forms.CheckBox
    Friend WithEvents n_vend As System.Windows.Forms.Button
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents ComboBox1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CheckBox2 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents CheckBox4 As System.Windows.Forms.CheckBox
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents ComboBox2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents text_def_p_f As System.Windows.Forms.TextBox
    Friend WithEvents Button11 As System.Windows.Forms.Button
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage7 As System.Windows.Forms.TabPage
    Friend WithEvents cola As System.Windows.Forms.TextBox
    Friend WithEvents Button13 As System.Windows.Forms.Button
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents pde As System.Windows.Forms.TextBox
    Friend WithEvents Button14 As System.Windows.Forms.Button
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox8 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox9 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents Button15 As System.Windows.Forms.Button
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents pdea As System.Windows.Forms.TextBox
    Friend WithEvents tp1 As System.Windows.Forms.TextBox
    Friend WithEvents tp8 As System.Windows.Forms.TextBox
    Friend WithEvents tp7 As System.Windows.Forms.TextBox
    Friend WithEvents tp6 As System.Windows.Forms.TextBox
    Friend WithEvents tp5 As System.Windows.Forms.TextBox
    Friend WithEvents tp4 As System.Windows.Forms.TextBox
    Friend WithEvents tp3 As System.Windows.Forms.TextBox
    Friend WithEvents tp2 As System.Windows.Forms.TextBox
    Friend WithEvents Button17 As System.Windows.Forms.Button
    Friend WithEvents CheckBox18 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox19 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents r_out As System.Windows.Forms.TextBox
    Friend WithEvents Label74 As System.Windows.Forms.Label
    Friend WithEvents Button66 As System.Windows.Forms.Button
    Friend WithEvents r_in As System.Windows.Forms.TextBox
    Friend WithEvents Label80 As System.Windows.Forms.Label
    Friend WithEvents ar_pendientes As System.Windows.Forms.Label
    Friend WithEvents CheckBox98 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox35 As System.Windows.Forms.GroupBox
    Friend WithEvents CheckBox99 As System.Windows.Forms.CheckBox
    Friend WithEvents Label79 As System.Windows.Forms.Label
    Friend WithEvents Button68 As System.Windows.Forms.Button
    Friend WithEvents ult_n_f_la As System.Windows.Forms.TextBox
    Friend WithEvents Label84 As System.Windows.Forms.Label
    Friend WithEvents pas_lag As System.Windows.Forms.TextBox
    Friend WithEvents Label83 As System.Windows.Forms.Label
    Friend WithEvents usu_lag As System.Windows.Forms.TextBox
    Friend WithEvents Label82 As System.Windows.Forms.Label
    Friend WithEvents bd_lag As System.Windows.Forms.TextBox
    Friend WithEvents Label81 As System.Windows.Forms.Label
    Friend WithEvents ser_lag As System.Windows.Forms.TextBox
    Friend WithEvents Label85 As System.Windows.Forms.Label
    Friend WithEvents por_lag As System.Windows.Forms.TextBox
    Friend WithEvents Label86 As System.Windows.Forms.Label
    Friend WithEvents GroupBox36 As System.Windows.Forms.GroupBox
    Friend WithEvents Label87 As System.Windows.Forms.Label
    Friend WithEvents ComboBox4 As System.Windows.Forms.ComboBox
    Friend WithEvents Button69 As System.Windows.Forms.Button
    Friend WithEvents Panel_VFD As System.Windows.Forms.Panel
    Friend WithEvents Panel_TFT As System.Windows.Forms.Panel
    Friend WithEvents Label88 As System.Windows.Forms.Label
    Friend WithEvents r_i_e As System.Windows.Forms.TextBox
    Friend WithEvents Label89 As System.Windows.Forms.Label
    Friend WithEvents Button71 As System.Windows.Forms.Button
    Friend WithEvents r_i_v As System.Windows.Forms.TextBox
    Friend WithEvents Button70 As System.Windows.Forms.Button
    Friend WithEvents Label78 As System.Windows.Forms.Label
    Friend WithEvents Label77 As System.Windows.Forms.Label

    ''' <summary>
    ''' Dim at class level makes this field Private to the form. It stays Nothing until assigned, so
    ''' any member call on it before then raises a NullReferenceException.
    ''' </summary>
    Dim encrip As encriptador

    ''' <summary>
    ''' These are public fields rather than properties, so any code holding a reference to the form
    ''' can read or overwrite them directly, with no validation.
    ''' </summary>
    Public solicitado As String
    Public los_datos As String

    ''' <summary>
    ''' Private string buffers; the fields ending in 1 and 4 each have a temp_ counterpart. All
    ''' start as Nothing, so calling a String method on one before assignment throws, while
    ''' concatenation with &amp; treats Nothing as an empty string.
    ''' </summary>
    Dim ddd_recib As String
    Dim ddd_recib_1 As String
    Dim temp_ddd_rec_1 As String
    Dim ddd_recib_4 As String
    Dim temp_ddd_rec_4 As String


    'CLIENTE

    Dim senderSocket As System.Net.Sockets.Socket
    ''' <summary>
    ''' This field is typed as Object, so it accepts any endpoint type. Passing it where an EndPoint
    ''' is required, such as Socket.Connect, needs a conversion, which happens implicitly only when
    ''' Option Strict is Off.
    ''' </summary>
    Dim senderEndPoint As Object

    ''' <summary>
    ''' Because this is a form-level field, the printer settings it holds persist across calls for
    ''' the form's lifetime; it stays Nothing until assigned.
    ''' </summary>
    Dim prtsettings As PrinterSettings

End Class
