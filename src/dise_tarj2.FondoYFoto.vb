' Lets the user choose a background picture for the card design and show the photo or hide it. The
' chosen file is resized by Form1.resizeImage_332_212 and saved beside the original as a "mini"
' copy, and the preview is reloaded from that copy. The original path and the photo's visibility
' are stored in My.Settings.
Partial Public Class dise_tarj2
    Inherits System.Windows.Forms.Form

    Private Sub Button1_Click(sender As System.Object, e As System.EventArgs) Handles Button1.Click
        OpenFileDialog1.Filter = "Archivos Jpg|*.jpg|Archivos Bmp|*.bmp|Archivos Gif|*.gif|Archivos de íconos|*.ico"
        If OpenFileDialog1.ShowDialog() <> System.Windows.Forms.DialogResult.OK Then Exit Sub
        Try
            PictureBox1.Load(OpenFileDialog1.FileName)
            PictureBox1.Width = 332
            PictureBox1.Height = 212
            ' The old image is held so it can be disposed after imagenred gets the new one, so the
            ' control never shows a disposed image.
            Dim imagenAnterior As System.Drawing.Image = imagenred.Image
            imagenred.Image = Form1.resizeImage_332_212(OpenFileDialog1.FileName)
            If imagenAnterior IsNot Nothing Then imagenAnterior.Dispose()
            Label11.Text = OpenFileDialog1.FileName
            Dim c As Integer = Len(Label11.Text)
            Dim d As String
            ' Mid takes the last four characters: for "C:\f\a.jpg" (length 10), Mid(text, 7, 10)
            ' gives ".jpg".
            d = Mid(Label11.Text, c - 3, c)
            Dim nombre As String
            ' Everything before those four characters, so nom2 becomes "C:\f\amini.jpg".
            nombre = Mid(Label11.Text, 1, c - 4)
            nom2.Text = nombre + "mini" + d
            imagenred.Image.Save(nom2.Text)
            PictureBox1.Load(nom2.Text)
            ' The path is stored only when every earlier step succeeded.
            My.Settings.nombre_fondo = Label11.Text
            My.Settings.Save()
        Catch ex As Exception
            MsgBox("No se cargo la imagen")
        End Try
        ' This runs outside the Try, so the label shows the chosen path even when loading failed.
        Label11.Text = OpenFileDialog1.FileName
    End Sub

    Private Sub Button2_Click(sender As System.Object, e As System.EventArgs) Handles Button2.Click
        ' Only the preview and labels are cleared. imagenred and the saved setting stay as they
        ' were.
        PictureBox1.Image = Nothing
        Label11.Text = "---"
        nom2.Text = "---"
    End Sub


    Private Sub Barra_menu_ItemClicked(sender As System.Object, e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles Barra_menu.ItemClicked

    End Sub

    Private Sub FotoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FotoToolStripMenuItem.Click
        ' The menu check, the visibility of foto and the saved setting are switched together, so
        ' they stay in step.
        If FotoToolStripMenuItem.Checked = True Then
            FotoToolStripMenuItem.Checked = False
            foto.Visible = False
            My.Settings.visi_foto = False
        Else
            FotoToolStripMenuItem.Checked = True
            foto.Visible = True
            My.Settings.visi_foto = True
        End If
        My.Settings.Save()
    End Sub

    Private Sub foto_Click(sender As System.Object, e As System.EventArgs) Handles foto.Click

    End Sub

    Private Sub Codigo_barras_n_socio_Click(sender As System.Object, e As System.EventArgs) Handles Codigo_barras_n_socio.Click

    End Sub

    Private Sub ToolStripSplitButton1_ButtonClick(sender As System.Object, e As System.EventArgs) Handles ToolStripSplitButton1.ButtonClick

    End Sub

    Private Sub CargarDiseñoToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles CargarDiseñoToolStripMenuItem.Click

    End Sub
End Class
