' Lets the user pick and edit tax types listed in DataGrid4, stored in the MySQL table
' TIPOS_DE_IVA and reached through the shared Form1.dbCon connection. A single click stores the
' chosen row's trimmed ID and description in a_modificar and desc_a_modificar. The modify button
' or menu item then loads that row's tipo into Modificar_IVA and shows it modally. A double click
' serves a calling form instead: it puts the chosen ID minus one in respuesta and hides this form,
' but only while reclamado_por refers to some other form.
Imports MySql.Data.MySqlClient
Imports System.Data
Imports System.Data.SqlClient

Public Class IVAs
    'public form que me localiza el formulario que referenciado actualmente en la llamada a Familias
    Public reclamado_por As Form = Me

    Public respuesta As String
    ''' <summary>
    ''' Stays empty until a row is clicked; the modify handlers show a message and stop while it is
    ''' empty.
    ''' </summary>
    Public a_modificar As String = ""
    Public desc_a_modificar As String

    Private Sub IVA_Load(sender As Object, e As EventArgs) Handles MyBase.Load

    End Sub
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' The new-entry dialog is prefilled with Form1.ultiva before it is shown modally.
        altaiva.cod.Text = Form1.ultiva
        altaiva.ShowDialog()
    End Sub
    Private Sub ToolStripMenuItem1_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem1.Click
        altaiva.cod.Text = Form1.ultiva
        altaiva.ShowDialog()
    End Sub

    Private Sub DataGrid4_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGrid4.CellClick

        ' A header click gives row index -1, which has no data row to read.
        If (e.RowIndex < 0) Then
            Exit Sub
        End If

        ' Here you can access the cell value which you want.
        Dim ColName As Object = Me.DataGrid4.Rows(e.RowIndex).Cells(0).Value()
        If ColName.ToString = "" Then
            Exit Sub
        End If


        Dim valor As Object = Me.DataGrid4.Rows(e.RowIndex).Cells(0).Value()
        ' Str puts a leading space before non-negative numbers, so the Trim is needed: an ID of 7
        ' becomes " 7" and then "7".
        a_modificar = Str(valor)
        a_modificar = a_modificar.Trim
        desc_a_modificar = Me.DataGrid4.Rows(e.RowIndex).Cells(1).Value()
        desc_a_modificar = desc_a_modificar.Trim

    End Sub

    ''' <summary>
    ''' Records the same selection as CellClick, so clicking directly on cell content also updates
    ''' it.
    ''' </summary>
    Private Sub DataGrid4_CellContentClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellContentClick

        If (e.RowIndex < 0) Then
            Exit Sub
        End If

        ' Here you can access the cell value which you want.
        Dim ColName As Object = Me.DataGrid4.Rows(e.RowIndex).Cells(0).Value()
        If ColName.ToString = "" Then
            Exit Sub
        End If

        Dim valor As Object = Me.DataGrid4.Rows(e.RowIndex).Cells(0).Value()
        a_modificar = Str(valor)
        a_modificar = a_modificar.Trim

        desc_a_modificar = Me.DataGrid4.Rows(e.RowIndex).Cells(1).Value()
        desc_a_modificar = desc_a_modificar.Trim

    End Sub

    Private Sub DataGrid4_CellContentDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellContentDoubleClick

        If (e.RowIndex < 0) Then
            Exit Sub
        End If

        ' Here you can access the cell value which you want.
        Dim ColName As Object = Me.DataGrid4.Rows(e.RowIndex).Cells(0).Value()
        If ColName.ToString = "" Then
            Exit Sub
        End If

        Dim valor As Object = Me.DataGrid4.Rows(e.RowIndex).Cells(0).Value()
        ' When no other form is waiting for a selection, a double click does nothing.
        If reclamado_por Is Me Then
            Exit Sub
        End If

        ' Worked case: a cell value of 5 gives Str " 5", CInt 5, then 4, which is stored as the
        ' string "4".
        respuesta = CInt(Str(valor)) - 1
        respuesta = respuesta.Trim


        ' The form is hidden rather than closed, so the instance and respuesta stay readable by
        ' the caller once it regains control.
        reclamado_por = Me
        Me.Hide()

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        ' Cancels the selection without changing respuesta, so the caller sees whatever value it
        ' held before.
        reclamado_por = Me
        Me.Hide()
    End Sub

    Private Sub DataGrid4_CellDoubleClick(sender As Object, e As DataGridViewCellEventArgs) Handles DataGrid4.CellDoubleClick

        If (e.RowIndex < 0) Then
            Exit Sub
        End If

        ' Here you can access the cell value which you want.
        Dim ColName As Object = Me.DataGrid4.Rows(e.RowIndex).Cells(0).Value()
        If ColName.ToString = "" Then
            Exit Sub
        End If

        Dim valor As Object = Me.DataGrid4.Rows(e.RowIndex).Cells(0).Value()
        If reclamado_por Is Me Then
            Exit Sub
        End If

        respuesta = CInt(Str(valor)) - 1
        respuesta = respuesta.Trim


        reclamado_por = Me
        Me.Hide()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click

        If a_modificar = "" Then

            ' The message language follows My.Settings.idioma; "1" and any unknown value give
            ' Spanish.
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione Tipo de IVA a Modificar")
                Case "2"
                    MsgBox("Sélectionnez le type d'impôt Modifier")
                Case "3"
                    MsgBox("Select Modify tax type")
                Case Else
                    MsgBox("Seleccione Tipo de IVA a Modificar")
            End Select

            Exit Sub
        End If

        ' Closing first avoids calling Open on a connection that is already open.
        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Form1.dbCon.Open()

        Dim Comando = New MySqlCommand

        Comando.Connection = Form1.dbCon
        Comando.CommandText = "SELECT * FROM `TIPOS_DE_IVA` WHERE `ID`=@id;"
        Comando.Parameters.AddWithValue("@id", a_modificar)
        Comando.CommandType = CommandType.Text

        Dim reader As IDataReader = Comando.ExecuteReader()
        ' Only the first matching row is used; if no row matches, Modificar_IVA opens with
        ' whatever its fields already held.
        While reader.Read()
            With Modificar_IVA
                .tipo_iva.Text = (reader("tipo"))
                .cod.Text = a_modificar

            End With
            Exit While
        End While
        reader.Close()
        reader = Nothing

        ' The connection is released before the modal dialog so it is not held open while the user
        ' edits.
        Form1.dbCon.Close()
        Modificar_IVA.ShowDialog()
    End Sub

    ''' <summary>
    ''' Same steps as Button2, reached through the menu.
    ''' </summary>
    Private Sub ToolStripMenuItem2_Click(sender As Object, e As EventArgs) Handles ToolStripMenuItem2.Click

        If a_modificar = "" Then

            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Seleccione Tipo de IVA a Modificar")
                Case "2"
                    MsgBox("Sélectionnez le type d'impôt Modifier")
                Case "3"
                    MsgBox("Select Modify tax type")
                Case Else
                    MsgBox("Seleccione Tipo de IVA a Modificar")
            End Select

            Exit Sub
        End If

        If Not Form1.dbCon Is Nothing Then
            Form1.dbCon.Close()
        End If
        Form1.dbCon.Open()

        Dim Comando = New MySqlCommand

        Comando.Connection = Form1.dbCon
        Comando.CommandText = "SELECT * FROM `TIPOS_DE_IVA` WHERE `ID`=@id;"
        Comando.Parameters.AddWithValue("@id", a_modificar)
        Comando.CommandType = CommandType.Text

        Dim reader As IDataReader = Comando.ExecuteReader()
        While reader.Read()
            With Modificar_IVA
                .tipo_iva.Text = (reader("tipo"))
                .cod.Text = a_modificar

            End With
            Exit While
        End While
        reader.Close()
        reader = Nothing

        Form1.dbCon.Close()
        Modificar_IVA.ShowDialog()
    End Sub
End Class
