' Holds the control references and a few working values for a Windows Forms dialog that edits an
' item record across several tab pages, with grids, paired text boxes, radio buttons, a date entry
' and a calendar. Each control field is declared WithEvents, so event handlers in the other part
' of the partial class can bind to it with Handles clauses. Those handlers also share the private
' string fields below, plus one public field that code outside the form can set or read. The class
' is marked designer-generated, so the Windows Forms Designer creates and places these controls in
' its InitializeComponent routine.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class alta_articulo
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Because this field is declared WithEvents, assigning a different CheckBox to it moves any
    ''' Handles-bound handlers to the new instance, and setting it to Nothing leaves them with no
    ''' source of events.
    ''' </summary>
    Friend WithEvents CheckImpr_cocina As System.Windows.Forms.CheckBox
    Friend WithEvents Button18 As System.Windows.Forms.Button
    ''' <summary>
    ''' A TextBox only ever holds text, so any handler that uses this value or min_min as a number
    ''' must convert it first, and an empty box gives an empty string rather than zero.
    ''' </summary>
    Friend WithEvents min_gratu As System.Windows.Forms.TextBox
    Friend WithEvents min_min As System.Windows.Forms.TextBox
    Friend WithEvents Label95 As System.Windows.Forms.Label
    Friend WithEvents Label94 As System.Windows.Forms.Label
    Friend WithEvents tari_minutos As System.Windows.Forms.CheckBox
    Friend WithEvents Button19 As System.Windows.Forms.Button
    ''' <summary>
    ''' Controls placed on a TabPage are created even while their tab is not selected, so handlers
    ''' can read them whichever page the user is on.
    ''' </summary>
    Friend WithEvents TabPage8 As System.Windows.Forms.TabPage
    Friend WithEvents id_tag_m As System.Windows.Forms.Label
    Friend WithEvents Label96 As System.Windows.Forms.Label
    Friend WithEvents CheckBox6 As System.Windows.Forms.CheckBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    ''' <summary>
    ''' Windows Forms radio buttons exclude each other only inside the same parent container, so
    ''' whether RadioButton1 to RadioButton4 act as one group or as two depends on whether they are
    ''' placed in Panel1.
    ''' </summary>
    Friend WithEvents RadioButton3 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton4 As System.Windows.Forms.RadioButton
    Friend WithEvents Button20 As System.Windows.Forms.Button
    Friend WithEvents Button21 As System.Windows.Forms.Button
    Friend WithEvents RadioButton2 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton1 As System.Windows.Forms.RadioButton
    Friend WithEvents Label97 As System.Windows.Forms.Label
    Friend WithEvents Button22 As System.Windows.Forms.Button
    Friend WithEvents tag_n_m As System.Windows.Forms.TextBox
    Friend WithEvents Label98 As System.Windows.Forms.Label
    ''' <summary>
    ''' A DataGridView's selected row and cell values come back as Object, so handlers that read
    ''' them must convert them before comparing or storing them.
    ''' </summary>
    Friend WithEvents DataGrid1 As System.Windows.Forms.DataGridView
    Friend WithEvents Button23 As System.Windows.Forms.Button
    Friend WithEvents Label99 As System.Windows.Forms.Label
    Friend WithEvents tag_n As System.Windows.Forms.TextBox
    Friend WithEvents CheckBox7 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage9 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' The pbtNmin and pbtNmax fields form numbered pairs of text boxes, and each box holds text
    ''' that must be converted before any numeric comparison between a minimum and its maximum.
    ''' </summary>
    Friend WithEvents pbt1max As System.Windows.Forms.TextBox
    Friend WithEvents pbt1min As System.Windows.Forms.TextBox
    Friend WithEvents Label100 As System.Windows.Forms.Label
    Friend WithEvents Label101 As System.Windows.Forms.Label
    Friend WithEvents Label102 As System.Windows.Forms.Label
    Friend WithEvents Label103 As System.Windows.Forms.Label
    Friend WithEvents Label104 As System.Windows.Forms.Label
    Friend WithEvents Label105 As System.Windows.Forms.Label
    Friend WithEvents Label106 As System.Windows.Forms.Label
    Friend WithEvents Label107 As System.Windows.Forms.Label
    Friend WithEvents Label108 As System.Windows.Forms.Label
    Friend WithEvents pbt9max As System.Windows.Forms.TextBox
    Friend WithEvents pbt9min As System.Windows.Forms.TextBox
    Friend WithEvents pbt8max As System.Windows.Forms.TextBox
    Friend WithEvents pbt8min As System.Windows.Forms.TextBox
    Friend WithEvents pbt7max As System.Windows.Forms.TextBox
    Friend WithEvents pbt7min As System.Windows.Forms.TextBox
    Friend WithEvents pbt6max As System.Windows.Forms.TextBox
    Friend WithEvents pbt6min As System.Windows.Forms.TextBox
    Friend WithEvents pbt5max As System.Windows.Forms.TextBox
    Friend WithEvents pbt5min As System.Windows.Forms.TextBox
    Friend WithEvents pbt4max As System.Windows.Forms.TextBox
    Friend WithEvents pbt4min As System.Windows.Forms.TextBox
    Friend WithEvents pbt3max As System.Windows.Forms.TextBox
    Friend WithEvents pbt3min As System.Windows.Forms.TextBox
    Friend WithEvents pbt2min As System.Windows.Forms.TextBox
    Friend WithEvents Label109 As System.Windows.Forms.Label
    Friend WithEvents Label110 As System.Windows.Forms.Label
    Friend WithEvents Label111 As System.Windows.Forms.Label
    Friend WithEvents pbt1imp_vari As System.Windows.Forms.TextBox
    ''' <summary>
    ''' A ComboBox may allow free typing as well as picking from its list, so its Text can hold a
    ''' value that is not among its Items unless DropDownStyle is DropDownList.
    ''' </summary>
    Friend WithEvents DR As System.Windows.Forms.ComboBox
    Friend WithEvents Label121 As System.Windows.Forms.Label
    Friend WithEvents MR As System.Windows.Forms.TextBox
    Friend WithEvents Label120 As System.Windows.Forms.Label
    Friend WithEvents Label122 As System.Windows.Forms.Label
    Friend WithEvents Button26 As System.Windows.Forms.Button
    Friend WithEvents Button25 As System.Windows.Forms.Button
    Friend WithEvents Button24 As System.Windows.Forms.Button
    ''' <summary>
    ''' DataGrid4 sits beside the cant_Art box and the desc_art, id_Art and id_lote labels, and
    ''' labels like these can show a selected row's values because users cannot edit them.
    ''' </summary>
    Friend WithEvents DataGrid4 As System.Windows.Forms.DataGridView
    Friend WithEvents cant_Art As System.Windows.Forms.TextBox
    Friend WithEvents desc_art As System.Windows.Forms.Label
    Friend WithEvents id_Art As System.Windows.Forms.Label
    Friend WithEvents id_lote As System.Windows.Forms.Label
    Friend WithEvents Label126 As System.Windows.Forms.Label
    Friend WithEvents Label125 As System.Windows.Forms.Label
    Friend WithEvents Label124 As System.Windows.Forms.Label
    Friend WithEvents Label123 As System.Windows.Forms.Label
    Friend WithEvents Label133 As System.Windows.Forms.Label
    Friend WithEvents Label132 As System.Windows.Forms.Label
    Friend WithEvents Label131 As System.Windows.Forms.Label
    Friend WithEvents Label130 As System.Windows.Forms.Label
    Friend WithEvents Label129 As System.Windows.Forms.Label
    Friend WithEvents Label128 As System.Windows.Forms.Label
    Friend WithEvents Label127 As System.Windows.Forms.Label
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label356 As System.Windows.Forms.Label
    Friend WithEvents Label357 As System.Windows.Forms.Label
    Friend WithEvents Label354 As System.Windows.Forms.Label
    Friend WithEvents Label355 As System.Windows.Forms.Label
    Friend WithEvents Label352 As System.Windows.Forms.Label
    Friend WithEvents Label353 As System.Windows.Forms.Label
    Friend WithEvents Label350 As System.Windows.Forms.Label
    Friend WithEvents Label351 As System.Windows.Forms.Label
    Friend WithEvents Label348 As System.Windows.Forms.Label
    Friend WithEvents Label349 As System.Windows.Forms.Label
    Friend WithEvents Label346 As System.Windows.Forms.Label
    Friend WithEvents Label347 As System.Windows.Forms.Label
    Friend WithEvents Label344 As System.Windows.Forms.Label
    Friend WithEvents Label345 As System.Windows.Forms.Label
    Friend WithEvents Label134 As System.Windows.Forms.Label
    Friend WithEvents TabPage12 As System.Windows.Forms.TabPage
    Friend WithEvents especie As System.Windows.Forms.TextBox
    Friend WithEvents Label139 As System.Windows.Forms.Label
    Friend WithEvents p_tratamiento As System.Windows.Forms.TextBox
    Friend WithEvents Label138 As System.Windows.Forms.Label
    Friend WithEvents t_e_l As System.Windows.Forms.TextBox
    Friend WithEvents t_e_c_h As System.Windows.Forms.TextBox
    Friend WithEvents Label137 As System.Windows.Forms.Label
    Friend WithEvents Label136 As System.Windows.Forms.Label
    Friend WithEvents Label135 As System.Windows.Forms.Label
    Friend WithEvents CheckBox12 As System.Windows.Forms.CheckBox
    Friend WithEvents CheckBox11 As System.Windows.Forms.CheckBox
    Friend WithEvents id_tra As System.Windows.Forms.Label
    Friend WithEvents Label142 As System.Windows.Forms.Label
    Friend WithEvents Button27 As System.Windows.Forms.Button
    Friend WithEvents Button28 As System.Windows.Forms.Button
    Friend WithEvents Button29 As System.Windows.Forms.Button
    Friend WithEvents DataGrid5 As System.Windows.Forms.DataGridView
    Friend WithEvents Label140 As System.Windows.Forms.Label
    Friend WithEvents n_tratamiento As System.Windows.Forms.TextBox
    Friend WithEvents Label141 As System.Windows.Forms.Label
    Friend WithEvents CheckBox13 As System.Windows.Forms.CheckBox
    Friend WithEvents TabPage13 As System.Windows.Forms.TabPage
    ''' <summary>
    ''' Visual Basic accepts non-ASCII letters in identifiers, so this GroupBox field can be named
    ''' Añadir and referred to by that spelling in Handles clauses and other code.
    ''' </summary>
    Friend WithEvents Añadir As System.Windows.Forms.GroupBox
    Friend WithEvents Button30 As System.Windows.Forms.Button
    Friend WithEvents cbp As System.Windows.Forms.TextBox
    Friend WithEvents ccolor As System.Windows.Forms.ComboBox
    Friend WithEvents Label168 As System.Windows.Forms.Label
    Friend WithEvents CheckBox5 As System.Windows.Forms.CheckBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents Button33 As System.Windows.Forms.Button
    Friend WithEvents n_empe As System.Windows.Forms.Label
    Friend WithEvents Label169 As System.Windows.Forms.Label
    Friend WithEvents Label170 As System.Windows.Forms.Label
    Friend WithEvents Label171 As System.Windows.Forms.Label
    Friend WithEvents dni_empe As System.Windows.Forms.Label
    Friend WithEvents id_empe As System.Windows.Forms.Label
    Friend WithEvents Button34 As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Button35 As System.Windows.Forms.Button
    Friend WithEvents PictureBox20 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A MaskedTextBox returns prompt and literal characters in Text depending on TextMaskFormat,
    ''' so an incomplete entry can still produce a non-empty string, and MaskCompleted tells whether
    ''' every required position has been filled.
    ''' </summary>
    Friend WithEvents F_m_desempeño As System.Windows.Forms.MaskedTextBox
    ''' <summary>
    ''' A MonthCalendar reports its choice through SelectionStart and SelectionEnd, which can differ
    ''' when a range is selected, so a handler copying one date must pick one of them.
    ''' </summary>
    Friend WithEvents MC1 As System.Windows.Forms.MonthCalendar
    Friend WithEvents CheckBox14 As System.Windows.Forms.CheckBox
    Friend WithEvents p_empe As System.Windows.Forms.Label
    Friend WithEvents l_empe As System.Windows.Forms.Label
    Friend WithEvents d_empe As System.Windows.Forms.Label
    Friend WithEvents Label174 As System.Windows.Forms.Label
    Friend WithEvents Label173 As System.Windows.Forms.Label
    Friend WithEvents Label172 As System.Windows.Forms.Label
    Friend WithEvents Label175 As System.Windows.Forms.Label
    Friend WithEvents tel_empe As System.Windows.Forms.Label
    Friend WithEvents n_art_act As System.Windows.Forms.Label
    Friend WithEvents Label177 As System.Windows.Forms.Label

    ''' <summary>
    ''' A Dim at class level is Private, so valor and valor2 are shared only by this form's own
    ''' procedures and keep their values between event calls for as long as the form instance lives.
    ''' </summary>
    Dim valor2 As String
    Dim valor As String
    ''' <summary>
    ''' Being Public, n_familia can be assigned by code outside the form; a String field starts as
    ''' Nothing until something sets it.
    ''' </summary>
    Public n_familia As String

    ''' <summary>
    ''' These private strings keep their values between event handlers, so one handler can store
    ''' something in them that a later handler reads; each starts as Nothing until first assigned.
    ''' </summary>
    Dim a_modificar As String
    Dim a_modificar_2 As String
    Dim desc_a_modificar_2 As String
    Dim cb_A_modificar_2 As String

    ''' <summary>
    ''' With Option Strict off, a field with no As clause is typed Object, so any value can be
    ''' stored here and member access on it is late-bound and checked only at run time.
    ''' </summary>
    Dim _ivas
End Class
