''' <summary>
''' List of the invoices made at the tills: "Filtro" opens Filtro_busqueda_FACTURAS_DE_CLIENTES,
''' which fills DataGrid4 and then has sacar_totales add up the listed invoices.
''' </summary>
Public Class FACTURAS_DE_CLIENTES_TPV
    Inherits System.Windows.Forms.Form

    Friend WithEvents DataGrid4 As New DataGridView With {.Dock = DockStyle.Fill, .AllowUserToAddRows = False, .ReadOnly = True}
    Friend WithEvents Button1 As New Button With {.Text = "Filtro", .Dock = DockStyle.Left}
    Friend WithEvents Button2 As New Button With {.Text = "Cerrar", .Dock = DockStyle.Right}
    Friend totfac As New ToolStripStatusLabel("0")
    Friend totbase As New ToolStripStatusLabel("0,00")
    Friend totiva As New ToolStripStatusLabel("0,00")
    Friend totimp As New ToolStripStatusLabel("0,00")

    Public Sub New()
        Text = "     Facturas de clientes"
        ClientSize = New Size(900, 500)
        Dim barra As New Panel With {.Dock = DockStyle.Top, .Height = 32}
        barra.Controls.Add(Button1)
        barra.Controls.Add(Button2)
        Dim estado As New StatusStrip
        estado.Items.AddRange(New ToolStripItem() {New ToolStripStatusLabel("Facturas:"), totfac, New ToolStripStatusLabel("Base:"), totbase,
                                                   New ToolStripStatusLabel("IVA:"), totiva, New ToolStripStatusLabel("Total:"), totimp})
        Controls.Add(DataGrid4)
        Controls.Add(barra)
        Controls.Add(estado)
    End Sub

    ''' <summary>Number of listed invoices and the sums of their base, VAT and total.</summary>
    Public Sub sacar_totales()
        Dim base, iva, total As Double
        For Each fila As DataGridViewRow In DataGrid4.Rows
            base += Val(Replace(fila.Cells("base_imponible").Value.ToString, ",", "."))
            iva += Val(Replace(fila.Cells("importe_iva").Value.ToString, ",", "."))
            total += Val(Replace(fila.Cells("importe").Value.ToString, ",", "."))
        Next
        totfac.Text = DataGrid4.Rows.Count
        totbase.Text = Form1.poner_ceros_importes(base)
        totiva.Text = Form1.poner_ceros_importes(iva)
        totimp.Text = Form1.poner_ceros_importes(total)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Form1.llenarLOCALES()
        Filtro_busqueda_FACTURAS_DE_CLIENTES.ShowDialog()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Hide()
    End Sub
End Class
