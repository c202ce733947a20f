' Declares the controls of a Windows Forms form and a set of public fields that hold its state.
' The controls are mostly labels, plus picture boxes, one button and two timers. Each control is a
' Friend WithEvents field, so any code in the same assembly can reach it, and Handles clauses can
' bind its events. The public fields are separate from the controls, and no binding links them.
Imports MySql.Data.MySqlClient

Imports System.Data.SqlClient

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class ASISTENCIAS
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds non-visual components that are given to the form. It stays Nothing until something
    ''' assigns it.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents makes a Handles clause detach from the old control and attach to the new one
    ''' whenever one of these fields is reassigned.
    ''' </summary>
    Friend WithEvents apellidos As System.Windows.Forms.Label
    Friend WithEvents nombre As System.Windows.Forms.Label
    Friend WithEvents imagenred As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents activo As System.Windows.Forms.Label
    Friend WithEvents t_cliente As System.Windows.Forms.Label
    Friend WithEvents email As System.Windows.Forms.Label
    Friend WithEvents telefono As System.Windows.Forms.Label
    Friend WithEvents a_d7 As System.Windows.Forms.Label
    Friend WithEvents a_d6 As System.Windows.Forms.Label
    Friend WithEvents a_d5 As System.Windows.Forms.Label
    Friend WithEvents a_d3 As System.Windows.Forms.Label
    Friend WithEvents a_D2 As System.Windows.Forms.Label
    Friend WithEvents a_d1 As System.Windows.Forms.Label
    Friend WithEvents Label17 As System.Windows.Forms.Label
    Friend WithEvents lmnn As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Button49 As System.Windows.Forms.Button
    Friend WithEvents hora As System.Windows.Forms.Label
    ''' <summary>
    ''' A System.Windows.Forms.Timer raises Tick on the UI thread, so its handlers can set label
    ''' text directly without Invoke.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents tipo_entrada As System.Windows.Forms.Label
    Friend WithEvents t_e As System.Windows.Forms.Label
    Friend WithEvents t_a As System.Windows.Forms.Label
    Friend WithEvents Label39 As System.Windows.Forms.Label
    Friend WithEvents e_d4 As System.Windows.Forms.Label
    Friend WithEvents e_D7 As System.Windows.Forms.Label
    Friend WithEvents e_d6 As System.Windows.Forms.Label
    Friend WithEvents e_D5 As System.Windows.Forms.Label
    Friend WithEvents e_d3 As System.Windows.Forms.Label
    Friend WithEvents e_D2 As System.Windows.Forms.Label
    Friend WithEvents e_D1 As System.Windows.Forms.Label
    Friend WithEvents a_d4 As System.Windows.Forms.Label
    Friend WithEvents Label28 As System.Windows.Forms.Label
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TARJ_DESC As System.Windows.Forms.Label
    Friend WithEvents segu As System.Windows.Forms.Label
    ''' <summary>
    ''' A second, independent timer. Its interval and enabled state are separate from Timer1's.
    ''' </summary>
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents logo_guas As System.Windows.Forms.PictureBox
    Friend WithEvents logo_guas_2 As System.Windows.Forms.PictureBox
    Friend WithEvents Label12 As System.Windows.Forms.Label

    ''' <summary>
    ''' These public strings start as Nothing until assigned, so code that reads them before then
    ''' must handle Nothing.
    ''' </summary>
    Public ano As String
    Public mes As String
    Public dia As String
    Public dia_sema As String
    ''' <summary>
    ''' Starts as False.
    ''' </summary>
    Public pagar_Entrada As Boolean
    ''' <summary>
    ''' Every name in this one declaration is an Integer that starts at 0. Writing a value here does
    ''' not change any label's text.
    ''' </summary>
    Public ad1, ad2, ad3, ad4, ad5, ad6, ad7, ta, ed1, ed2, ed3, ed4, ed5, ed6, ed7, te, segundos_cierre As Integer

End Class
