' Declares the labels and status-strip labels of a Windows Forms form, along with counters, flags,
' string-valued price and quantity fields and two timestamps. Being Partial, these members join
' the rest of the class at compile time.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class pantalla_bolsa_2
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' WithEvents lets Handles clauses attach event handlers to these labels.
    ''' </summary>
    Friend WithEvents gr1_id_35 As System.Windows.Forms.Label
    Friend WithEvents gr1_id_33 As System.Windows.Forms.Label
    Friend WithEvents gr1_id_32 As System.Windows.Forms.Label
    Friend WithEvents gr1_id_31 As System.Windows.Forms.Label
    Friend WithEvents gr1_art34 As System.Windows.Forms.Label
    Friend WithEvents gr1_id_34 As System.Windows.Forms.Label
    Friend WithEvents Revision_X As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents rev_revision As System.Windows.Forms.ToolStripStatusLabel

    Private CUENTA As Integer
    Private numero_imagen As Integer
    Private numero_imagen_crack As Integer
    ''' <summary>
    ''' Public, so code outside the form can read or set it, unlike the Private revisando.
    ''' </summary>
    Public la_revisando As Boolean
    Private revisando As Boolean
    Private DAT_CRACK_CARGADOS As Boolean
    Private seg_crack As Integer
    Private id_Art As String
    ''' <summary>
    ''' Prices and quantities are held as String, so arithmetic on them needs conversion first.
    ''' </summary>
    Private precio_min As String
    Private precio_max As String
    Private min_vend As String
    Private max_vend As String
    Private tiempo As String
    Private cantidad_variacion As String
    Private precio_Actual As String
    Private hora1 As DateTime
    Private hora2 As DateTime
    ''' <summary>
    ''' Both counters are Public Integers that start at zero.
    ''' </summary>
    Public num_articulo, NUM_ARTICULO_CRACK As Integer
End Class
