''' <summary>
''' Lists vouchers and routes every action to other forms through their default instances. The add,
''' edit and delete entries all open the VALES dialog modally after hiding its three labels, then
''' hide TPV once that dialog closes. Filtering first fills Form1's locales and then opens the
''' filter dialog. Exporting hands DataGrid4 to Form1.Exportar.
''' </summary>
Public Class Listado_VALES

    Private Sub Listado_VALES_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click, FiltroToolStripMenuItem.Click, FiltroDeBusquedaToolStripMenuItem.Click
        ' This runs before ShowDialog, so Form1's locales are already filled when the modal filter
        ' dialog appears. One button and two menu items share this handler.
        Form1.llenarLOCALES()
        Filtro_busqueda_VALES.ShowDialog()
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click

        ' VALES is a default instance that keeps its label state between openings, so all three
        ' labels are reset before each ShowDialog. ShowDialog blocks, so TPV.Hide runs only after
        ' the user closes VALES.
        VALES.Label1.Visible = False
        VALES.Label2.Visible = False
        VALES.Label3.Visible = False
        VALES.ShowDialog()
        TPV.Hide()

    End Sub
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        ' Label3 is reset here as well, so it does not keep the visibility of the previous opening.
        VALES.Label1.Visible = False
        VALES.Label2.Visible = False
        VALES.Label3.Visible = False
        VALES.ShowDialog()
        TPV.Hide()

    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        VALES.Label1.Visible = False
        VALES.Label2.Visible = False
        VALES.Label3.Visible = False
        VALES.ShowDialog()
        TPV.Hide()

    End Sub
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click

        VALES.Label1.Visible = False
        VALES.Label2.Visible = False
        VALES.Label3.Visible = False
        VALES.ShowDialog()
        TPV.Hide()

    End Sub
    Private Sub ToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem2.Click

        VALES.Label1.Visible = False
        VALES.Label2.Visible = False
        VALES.Label3.Visible = False
        VALES.ShowDialog()
        TPV.Hide()

    End Sub
    Private Sub EliminarToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EliminarToolStripMenuItem.Click

        VALES.Label1.Visible = False
        VALES.Label2.Visible = False
        VALES.Label3.Visible = False
        VALES.ShowDialog()
        TPV.Hide()

    End Sub
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        ' The button and the menu item both export the same grid, DataGrid4.
        Call Form1.Exportar(DataGrid4)
    End Sub
    Private Sub ExportarAExcelToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExportarAExcelToolStripMenuItem.Click
        Call Form1.Exportar(DataGrid4)
    End Sub
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Hide keeps this default instance alive, so the grid's contents are still there when the
        ' form is shown again.
        Me.Hide()
    End Sub
End Class
