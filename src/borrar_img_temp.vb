''' <summary>
''' Small window shown while the splash screen deletes the temporary images that the program
''' writes under img_temp (decoded pictures, scanned documents, PDFs).
''' </summary>
Public Class borrar_img_temp
    Inherits System.Windows.Forms.Form

    Friend WithEvents Label1 As Label

    Public Sub New()
        Label1 = New Label With {.Dock = DockStyle.Fill, .TextAlign = ContentAlignment.MiddleCenter, .Text = "Eliminando imagenes temporales ..."}
        Controls.Add(Label1)
        FormBorderStyle = FormBorderStyle.None
        StartPosition = FormStartPosition.CenterScreen
        Size = New Size(300, 60)
        ShowInTaskbar = False
    End Sub

    ''' <summary>
    ''' Deletes every file in the img_temp folder. A file still in use is left for the next start.
    ''' </summary>
    Public Sub borrar_img_tem()
        Dim carpeta As String = "c:\infoLANMETO\img_temp\"
        If Not IO.Directory.Exists(carpeta) Then Exit Sub
        For Each archivo As String In IO.Directory.GetFiles(carpeta)
            Try
                IO.File.Delete(archivo)
            Catch ex As Exception
            End Try
        Next
    End Sub
End Class
