' Supplier list form: it opens the supplier entry dialog for a new record or for the selected row,
' filters the grid through Form1, and returns a picked supplier code to a form that has claimed
' it. A click on a grid row stores the row's code and description in a_modificar and
' desc_a_modificar, and the modify handlers need that code before they open the dialog. Before the
' dialog opens, Form1 fills countries, payment methods and currencies. proviene_De then tells
' alta_PROVEEDORES which mode to run and is cleared once ShowDialog returns. A caller that sets
' reclamado_por to another form gets the chosen code in respuesta after a double click hides this
' form.
Imports System.Data.SqlClient
Public Class PROVEEDORES

    ''' <summary>
    ''' Holding Me means no caller is waiting for a selection. Double clicks answer only while
    ''' another form is assigned here.
    ''' </summary>
    Public reclamado_por As Form = Me
    Public respuesta As String
    ''' <summary>
    ''' Empty means no row has been picked yet, and both modify handlers stop with a message in that
    ''' case.
    ''' </summary>
    Public a_modificar As String = ""
    Public desc_a_modificar As String

    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Form1.llenar_PAISES()
        Form1.llenar_FORMAS_DE_PAGO_Alta_prov()
        Form1.llenar_DIVISAS()
        ' The next code comes from Form1.ultprovee and is left-padded with zeros to six
        ' characters, so "42" becomes "000042". Values already six or more characters long are
        ' left unchanged.
        alta_PROVEEDORES.cod_provee.Text = Form1.ultprovee

        While Len(alta_PROVEEDORES.cod_provee.Text) < 6
            alta_PROVEEDORES.cod_provee.Text = "0" & alta_PROVEEDORES.cod_provee.Text
        End While
        alta_PROVEEDORES.proviene_De = "Alta"
        alta_PROVEEDORES.ShowDialog()
        ' Cleared after the modal dialog closes so a later opening does not inherit the mode.
        alta_PROVEEDORES.proviene_De = ""

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Hide keeps this instance and its public fields alive for callers that read respuesta
        ' afterwards.
        Me.Hide()

    End Sub

    Private Sub DataGrid4_CellClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellClick
        ' A header click arrives with RowIndex -1.
        If e.RowIndex < 0 Then Exit Sub
        Dim os = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If os.ToString = "" Then Exit Sub
        Dim xx = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        ' Str puts a leading space before non-negative numbers, which Trim removes, so 42 becomes
        ' " 42" and then "42".
        a_modificar = Str(xx)
        a_modificar = a_modificar.Trim
        desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        desc_a_modificar = desc_a_modificar.Trim

    End Sub

    Private Sub DataGrid4_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick
        If e.RowIndex < 0 Then Exit Sub
        Dim os = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If os.ToString = "" Then Exit Sub
        Dim xx = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        a_modificar = Str(xx)
        a_modificar = a_modificar.Trim
        desc_a_modificar = DataGrid4.Rows(e.RowIndex).Cells(1).Value
        desc_a_modificar = desc_a_modificar.Trim

    End Sub

    Private Sub DataGrid4_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellContentDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Dim os = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If os.ToString = "" Then Exit Sub
        Dim xx = DataGrid4.Rows(e.RowIndex).Cells(0).Value

        ' The empty branch makes a double click do nothing when no other form has claimed this
        ' one.
        If reclamado_por Is Me Then
        Else
            respuesta = Str(xx)
            respuesta = respuesta.Trim
            ' The returned code is padded the same way as new codes, so 7 becomes "000007".
            While Len(respuesta) < 6
                respuesta = "0" + respuesta
            End While

            ' The claim is released and the selection cleared before hiding, so the next use
            ' starts unclaimed.
            reclamado_por = Me
            a_modificar = ""
            Me.Hide()
        End If

    End Sub

    Private Sub DataGrid4_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellDoubleClick
        If e.RowIndex < 0 Then Exit Sub
        Dim os = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If os.ToString = "" Then Exit Sub
        Dim xx = DataGrid4.Rows(e.RowIndex).Cells(0).Value
        If reclamado_por Is Me Then
        Else
            respuesta = Str(xx)
            respuesta = respuesta.Trim
            While Len(respuesta) < 6
                respuesta = "0" + respuesta
            End While

            reclamado_por = Me
            a_modificar = ""
            Me.Hide()
        End If

    End Sub

    Private Sub que_TextChanged(sender As Object, e As EventArgs) Handles que.TextChanged

        ' Every keystroke reruns the grid search through Form1, and Button22 repeats the same call
        ' on demand.
        Form1.showgridbus_list_provee(que.Text)

    End Sub

    Private Sub Button22_Click(sender As Object, e As EventArgs) Handles Button22.Click
        Form1.showgridbus_list_provee(que.Text)

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        If a_modificar = "" Then
            ' A setting of "2" shows the second message, while "1" and any other value show the
            ' Spanish one.
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione Proveedor a Modificar")

                Case "2"
                    MsgBox("Fournisseur Select to Change")
                Case Else
                    MsgBox("Seleccione Proveedor a Modificar")

            End Select
            Exit Sub
        End If
        Form1.llenar_PAISES()
        Form1.llenar_FORMAS_DE_PAGO_Alta_prov()
        Form1.llenar_DIVISAS()
        ' Unlike the new-record path, the selected code is passed on without zero padding. Timer1
        ' on the dialog is switched on before the dialog is shown.
        alta_PROVEEDORES.cod_provee.Text = a_modificar
        alta_PROVEEDORES.proviene_De = "Modificar"
        alta_PROVEEDORES.Timer1.Enabled = True
        alta_PROVEEDORES.ShowDialog()
        alta_PROVEEDORES.proviene_De = ""
    End Sub

    ''' <summary>
    ''' Repeats Button1's new-record flow step for step.
    ''' </summary>
    Private Sub Añadir_Click(sender As Object, e As EventArgs) Handles Añadir.Click
        Form1.llenar_PAISES()
        Form1.llenar_FORMAS_DE_PAGO_Alta_prov()
        Form1.llenar_DIVISAS()
        alta_PROVEEDORES.cod_provee.Text = Form1.ultprovee

        While Len(alta_PROVEEDORES.cod_provee.Text) < 6
            alta_PROVEEDORES.cod_provee.Text = "0" & alta_PROVEEDORES.cod_provee.Text
        End While
        alta_PROVEEDORES.proviene_De = "Alta"
        alta_PROVEEDORES.ShowDialog()
        alta_PROVEEDORES.proviene_De = ""
    End Sub

    ''' <summary>
    ''' Repeats Button2's modify flow step for step.
    ''' </summary>
    Private Sub Modificar_Click(sender As Object, e As EventArgs) Handles Modificar.Click
        If a_modificar = "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione Proveedor a Modificar")

                Case "2"
                    MsgBox("Fournisseur Select to Change")
                Case Else
                    MsgBox("Seleccione Proveedor a Modificar")

            End Select
            Exit Sub
        End If
        Form1.llenar_PAISES()
        Form1.llenar_FORMAS_DE_PAGO_Alta_prov()
        Form1.llenar_DIVISAS()
        alta_PROVEEDORES.cod_provee.Text = a_modificar
        alta_PROVEEDORES.proviene_De = "Modificar"
        alta_PROVEEDORES.Timer1.Enabled = True
        alta_PROVEEDORES.ShowDialog()
        alta_PROVEEDORES.proviene_De = ""
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

    End Sub

    Private Sub PROVEEDORES_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
End Class
