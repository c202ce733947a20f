' Declares the fields of a Windows Forms form: label and picture controls numbered within groups
' by a grN_ prefix, four UI timers, and private counters, flags, text values and times. Every
' control field is WithEvents, so a method can bind to that control's events with a Handles
' clause. The private fields start at their type defaults (0, False, Nothing, DateTime.MinValue)
' until something assigns them.
Imports MySql.Data.MySqlClient
Imports System.Threading
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class pantalla_bolsa
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Group 5 has precio labels numbered 1 to 8, while group 6 has id, art and precio labels
    ''' numbered 1 to 10, so code that picks a label by number must keep to each group's own range.
    ''' </summary>
    Friend WithEvents gr5_precio_8 As System.Windows.Forms.Label
    Friend WithEvents gr5_precio_7 As System.Windows.Forms.Label
    Friend WithEvents gr5_precio_6 As System.Windows.Forms.Label
    Friend WithEvents gr5_precio_5 As System.Windows.Forms.Label
    Friend WithEvents gr5_precio_4 As System.Windows.Forms.Label
    Friend WithEvents gr5_precio_3 As System.Windows.Forms.Label
    Friend WithEvents gr5_precio_2 As System.Windows.Forms.Label
    Friend WithEvents gr5_precio_1 As System.Windows.Forms.Label
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents gr6_art10 As System.Windows.Forms.Label
    Friend WithEvents gr6_art9 As System.Windows.Forms.Label
    Friend WithEvents gr6_art8 As System.Windows.Forms.Label
    Friend WithEvents gr6_art7 As System.Windows.Forms.Label
    Friend WithEvents gr6_art6 As System.Windows.Forms.Label
    Friend WithEvents gr6_art5 As System.Windows.Forms.Label
    Friend WithEvents gr6_art4 As System.Windows.Forms.Label
    Friend WithEvents gr6_art3 As System.Windows.Forms.Label
    Friend WithEvents gr6_art2 As System.Windows.Forms.Label
    Friend WithEvents gr6_art1 As System.Windows.Forms.Label
    Friend WithEvents gr6_desc As System.Windows.Forms.Label
    Friend WithEvents gr6_id_10 As System.Windows.Forms.Label
    Friend WithEvents gr6_id_9 As System.Windows.Forms.Label
    Friend WithEvents gr6_id_8 As System.Windows.Forms.Label
    Friend WithEvents gr6_id_7 As System.Windows.Forms.Label
    Friend WithEvents gr6_id_6 As System.Windows.Forms.Label
    Friend WithEvents gr6_id_5 As System.Windows.Forms.Label
    Friend WithEvents gr6_id_4 As System.Windows.Forms.Label
    Friend WithEvents gr6_id_3 As System.Windows.Forms.Label
    Friend WithEvents gr6_id_2 As System.Windows.Forms.Label
    Friend WithEvents gr6_id_1 As System.Windows.Forms.Label
    Friend WithEvents gr6_imagen As System.Windows.Forms.PictureBox
    Friend WithEvents gr6_precio_10 As System.Windows.Forms.Label
    Friend WithEvents gr6_precio_9 As System.Windows.Forms.Label
    Friend WithEvents gr6_precio_8 As System.Windows.Forms.Label
    Friend WithEvents gr6_precio_7 As System.Windows.Forms.Label
    Friend WithEvents gr6_precio_6 As System.Windows.Forms.Label
    Friend WithEvents gr6_precio_5 As System.Windows.Forms.Label
    Friend WithEvents gr6_precio_4 As System.Windows.Forms.Label
    Friend WithEvents gr6_precio_3 As System.Windows.Forms.Label
    Friend WithEvents gr6_precio_2 As System.Windows.Forms.Label
    Friend WithEvents gr6_precio_1 As System.Windows.Forms.Label
    ''' <summary>
    ''' Each group from 2 to 8 has one imp_sumar label, declared here out of numeric order, so match
    ''' them by name rather than by position.
    ''' </summary>
    Friend WithEvents gr2_imp_sumar As System.Windows.Forms.Label
    Friend WithEvents gr3_imp_sumar As System.Windows.Forms.Label
    Friend WithEvents gr4_imp_sumar As System.Windows.Forms.Label
    Friend WithEvents gr8_imp_sumar As System.Windows.Forms.Label
    Friend WithEvents gr7_imp_sumar As System.Windows.Forms.Label
    Friend WithEvents gr5_imp_sumar As System.Windows.Forms.Label
    Friend WithEvents gr6_imp_sumar As System.Windows.Forms.Label
    ''' <summary>
    ''' System.Windows.Forms.Timer raises Tick on the UI thread, so a Tick handler can update these
    ''' labels directly without Invoke, but a slow handler stalls painting and input for the whole
    ''' form.
    ''' </summary>
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents Timer3 As System.Windows.Forms.Timer
    Friend WithEvents Timer4 As System.Windows.Forms.Timer
    Friend WithEvents Timer5 As System.Windows.Forms.Timer
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents HORA_CRACK As System.Windows.Forms.Label
    ''' <summary>
    ''' c_g_1 to c_g_8 are declared out of numeric order, with Label8 between them, so only the name
    ''' ties each label to its number.
    ''' </summary>
    Friend WithEvents c_g_1 As System.Windows.Forms.Label
    Friend WithEvents c_g_2 As System.Windows.Forms.Label
    Friend WithEvents c_g_3 As System.Windows.Forms.Label
    Friend WithEvents c_g_4 As System.Windows.Forms.Label
    Friend WithEvents c_g_8 As System.Windows.Forms.Label
    Friend WithEvents c_g_7 As System.Windows.Forms.Label
    Friend WithEvents c_g_5 As System.Windows.Forms.Label
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents c_g_6 As System.Windows.Forms.Label

    ''' <summary>
    ''' Integer fields start at 0 and Boolean fields at False when the form is created, so these
    ''' counters and flags begin cleared.
    ''' </summary>
    Private CUENTA As Integer

    Private numero_imagen As Integer
    Private numero_imagen_crack As Integer

    Private revisando As Boolean
    Private la_revisando As Boolean

    Private DAT_CRACK_CARGADOS As Boolean

    Private seg_crack As Integer


    ''' <summary>
    ''' These values are held as String, not numbers, so comparing them compares text: "9" sorts
    ''' after "10". Convert them before doing arithmetic or ordering.
    ''' </summary>
    Private id_Art As String
    Private precio_min As String
    Private precio_max As String
    Private min_vend As String
    Private max_vend As String
    Private tiempo As String
    Private cantidad_variacion As String
    Private precio_Actual As String

    ''' <summary>
    ''' An unassigned DateTime holds DateTime.MinValue, so hora2 - hora1 gives a zero TimeSpan until
    ''' at least one of them is set.
    ''' </summary>
    Private hora1 As DateTime
    Private hora2 As DateTime


End Class
