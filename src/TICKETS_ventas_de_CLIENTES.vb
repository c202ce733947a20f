' Declares the form's fields: a menu item, a button, integer and string fields, a page counter
' that starts at 1, a grid reference and three string arrays of the same size. Dispose releases
' the component container before the base form's cleanup.
Imports MySql.Data
Imports MySql.Data.Types
Imports MySql.Data.MySqlClient
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class TICKETS_ventas_de_CLIENTES
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ImportarDesdeExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents Button13 As System.Windows.Forms.Button

    Dim f As Integer
    Dim c As Integer
    Dim ft As Integer
    Dim ct As Integer
    Dim a_modificar As String
    Dim id_tick As String
    Dim id_TPV As String

    Dim Filas As Object
    Dim Columnas As Object

    Private pagina As Integer = 1

    Private datgr As DataGridView

    ''' <summary>
    ''' Each array has upper bound 100, so it holds 101 elements, indexed 0 to 100.
    ''' </summary>
    Dim TICKETS_a_facturar(100) As String
    Dim TICKETS_sesion_a_facturar(100) As String
    Dim TICKETS_TPV_a_facturar(100) As String

    Public Sub New()
        InitializeComponent()
    End Sub

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Finally makes the base Dispose run even if disposing the components throws.
        Try
            ' Components are disposed only on an explicit dispose and only when the container
            ' exists.
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
