' Draws a veterinary prescription on one printed page, repeating the same form three times down
' the sheet. Every value comes from controls already filled in on this form and on other forms
' (select_lote, Select_tratamiento, dat_Art_temp), so those must be populated before printing
' starts. Only the first row of DataGridView1 is used.
Imports MySql.Data.MySqlClient
Imports System.Data.SqlClient
Imports System.Net.Mail
Imports System.Management
Imports ThoughtWorks.QRCode.Codec
Imports System.Drawing.Printing

Partial Public Class TPV
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' PrintPage handler. Each loop pass lays out one copy using a running vertical offset, pos.
    ''' The left column (x 25–35) holds product and veterinarian data, and the right column (x
    ''' 400–425) holds client and dispenser data.
    ''' </summary>
    Private Sub prt_PrintReceta(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs)
        Dim print_top As Single
        Dim print_left As Single
        Dim fnt As System.Drawing.Font
        Dim i As Integer

        print_top = e.MarginBounds.Top
        print_left = e.MarginBounds.Left
        Dim fnt1 As New Font("Arial", 10, FontStyle.Regular)
        Dim fnt3 As New Font("Arial", 6, FontStyle.Regular)

        Dim numticket As String

        Dim pos As Integer = 25
        fnt = fnt1
        numticket = Nticket.Text
        Dim fnt5 As New Font("Arial", 16, FontStyle.Bold)
        Dim fnt4 As New Font("Arial", 5, FontStyle.Regular)
        ' Three fixed outer frames of 790x360 are drawn once, 380 units apart, before any text is
        ' written.
        e.Graphics.DrawRectangle(Pens.Black, New Rectangle(20, 20, 790, 360))
        e.Graphics.DrawRectangle(Pens.Black, New Rectangle(20, 400, 790, 360))
        e.Graphics.DrawRectangle(Pens.Black, New Rectangle(20, 780, 790, 360))

        ' Each pass advances pos by 355 in total (30+25×5+57+22×4+55), so the copies start at
        ' y=25, 380 and 735.
        For i = 1 To 3

            e.Graphics.DrawString("Receta Veterinaria", fnt5, Brushes.Black, 25, pos)
            e.Graphics.DrawString(cod_vete.Text & " / " & Nticket.Text & " / " & Now.Year.ToString, fnt5, Brushes.Black, 450, pos)
            ' The 30-high band frames the title row, and the 220-high box drawn from the same top
            ' encloses the prescription block below it.
            e.Graphics.DrawRectangle(Pens.Black, New Rectangle(20, pos - 5, 790, 30)) 'E
            ' linea larga para contener los datos de la receta
            e.Graphics.DrawRectangle(Pens.Black, New Rectangle(20, pos - 5, 790, 220)) 'E
            pos += 30
            ' Reads row 0 of the grid, so the grid must hold at least one row or the indexing
            ' fails. Cell 1 is printed here and cell 2 as the units.
            e.Graphics.DrawString("Dps: " & DataGridView1.Rows(0).Cells(1).Value, fnt, Brushes.Black, 25, pos)
            e.Graphics.DrawString("Cliente: " & codcli.Text, fnt, Brushes.Black, 400, pos)
            e.Graphics.DrawString("Prescripcion Excepcional", fnt, Brushes.Black, 640, pos)

            ' An empty 15x15 box sits left of the label, and a large X is drawn over it, shifted 3
            ' left and 5 up, only when pres_excep is True.
            e.Graphics.DrawRectangle(Pens.Black, New Rectangle(625, pos, 15, 15))
            If pres_excep = True Then
                e.Graphics.DrawString("X", fnt5, Brushes.Black, 622, pos - 5)
            End If
            pos += 25
            e.Graphics.DrawString("Unidades: " & DataGridView1.Rows(0).Cells(2).Value & "      Lote:" & select_lote.n_lote.Text, fnt, Brushes.Black, 25, pos)
            e.Graphics.DrawString("Razon Social: " & ncli.Text & " " & APEL_CLI.Text, fnt, Brushes.Black, 400, pos)
            pos += 25
            e.Graphics.DrawString("Tiempo de espera: ", fnt, Brushes.Black, 25, pos)
            e.Graphics.DrawString("Domicilio: " & direc_Cli.Text, fnt, Brushes.Black, 400, pos)
            pos += 25
            ' Here pos is the copy's start+105, so the divider runs from start+25 to start+175 and
            ' separates the two data columns.
            e.Graphics.DrawLine(Pens.Black, 390, pos - 80, 390, pos + 70)
            e.Graphics.DrawRectangle(Pens.Black, New Rectangle(20, pos - 5, 370, 50)) ' A
            e.Graphics.DrawString("Carne / Huevos: " & Select_tratamiento.t_e_c_h.Text, fnt, Brushes.Black, 25, pos)
            e.Graphics.DrawString("Municipio: " & municipio_cli.Text, fnt, Brushes.Black, 400, pos)
            pos += 25
            e.Graphics.DrawString("Leche: " & Select_tratamiento.t_e_l.Text, fnt, Brushes.Black, 25, pos)
            e.Graphics.DrawString("Codigo Explotación: " & cod_explo.Text, fnt, Brushes.Black, 400, pos)
            pos += 25
            e.Graphics.DrawString("Naturaleza del tratamiento: " & dat_Art_temp.p_tratamiento.Text, fnt, Brushes.Black, 25, pos)
            e.Graphics.DrawString("Codigo de Identificacion: " & cod_ident.Text, fnt, Brushes.Black, 400, pos)
            pos += 25
            ' Frames the full-width treatment pattern row.
            e.Graphics.DrawRectangle(Pens.Black, New Rectangle(20, pos - 5, 790, 25)) 'C
            e.Graphics.DrawString("Pauta tratamiento: " & Select_tratamiento.p_tratamiento.Text, fnt, Brushes.Black, 25, pos)
            e.Graphics.DrawString("Especie: " & Select_tratamiento.especie.Text, fnt, Brushes.Black, 600, pos)
            'Marco para contener los datos del veterinario
            e.Graphics.DrawString("Datos del Veterinario", fnt, Brushes.Black, 45, pos + 37)
            e.Graphics.DrawRectangle(Pens.Black, New Rectangle(30, pos + 55, 380, 110))
            'Marco para contener los datos del dispensador
            e.Graphics.DrawString("Datos del Dispensador", fnt, Brushes.Black, 435, pos + 37)
            e.Graphics.DrawRectangle(Pens.Black, New Rectangle(420, pos + 55, 380, 110))
            ' Skipping 57 places the text just inside the two boxes, whose tops are at the old
            ' pos+55. The next five lines, 22 apart, fit within the 110-high frames.
            pos += 57
            e.Graphics.DrawString("Nombre: " & vend_nombre.Text & " " & vend_apellidos.Text, fnt, Brushes.Black, 35, pos)
            e.Graphics.DrawString(nempresa.Text, fnt, Brushes.Black, 425, pos)
            pos += 22
            e.Graphics.DrawString("Dirección: " & v_direccion.Text, fnt, Brushes.Black, 35, pos)
            e.Graphics.DrawString("CIF: " & nif.Text, fnt, Brushes.Black, 425, pos)
            pos += 22
            e.Graphics.DrawString("Población: " & v_poblacion.Text, fnt, Brushes.Black, 35, pos)
            e.Graphics.DrawString(direccion.Text, fnt, Brushes.Black, 425, pos)
            pos += 22
            e.Graphics.DrawString("Codigo: " & cod_vete.Text, fnt, Brushes.Black, 35, pos)
            e.Graphics.DrawString(ciudad.Text, fnt, Brushes.Black, 425, pos)
            pos += 22
            e.Graphics.DrawString("Fecha y Firma: " & Now.Date.ToString, fnt, Brushes.Black, 35, pos)
            e.Graphics.DrawString(Provincia.Text, fnt, Brushes.Black, 425, pos)
            ' This is set on every pass but is always False, so all three copies land on one page
            ' and no further page is requested.
            e.HasMorePages = False
            pos += 55
        Next
        ' fnt is the same object as fnt1, so this also releases it. All four fonts are created per
        ' call and disposed here.
        fnt1.Dispose()
        fnt3.Dispose()
        fnt4.Dispose()
        fnt5.Dispose()

    End Sub

End Class
