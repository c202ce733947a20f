''' <summary>
''' Joins the front and back images of a customer's identity document into one PDF
''' (CREAR_PDF.CREAR_dni_pdf). listclie sets DNI, shows it and waits until FINALIZADO.
''' </summary>
Public Class combinar_imagenes
    Inherits System.Windows.Forms.Form

    Public DNI As String = ""
    Public FINALIZADO As Boolean = True
    Friend WithEvents anverso As New TextBox With {.Location = New Point(10, 10), .Width = 300}
    Friend WithEvents reverso As New TextBox With {.Location = New Point(10, 40), .Width = 300}
    Friend WithEvents Button1 As New Button With {.Text = "Anverso…", .Location = New Point(320, 8), .Width = 100}
    Friend WithEvents Button2 As New Button With {.Text = "Reverso…", .Location = New Point(320, 38), .Width = 100}
    Friend WithEvents Button3 As New Button With {.Text = "Combinar", .Location = New Point(10, 75), .Width = 100}
    Friend WithEvents Button4 As New Button With {.Text = "Cancelar", .Location = New Point(120, 75), .Width = 100}

    Public Sub New()
        Text = "Combinar imagenes del documento"
        ClientSize = New Size(430, 110)
        Controls.AddRange({anverso, reverso, Button1, Button2, Button3, Button4})
    End Sub

    Public Sub reset()
        anverso.Text = ""
        reverso.Text = ""
    End Sub

    Private Sub elegir(caja As TextBox)
        Using d As New OpenFileDialog With {.Filter = "Imagenes|*.jpg;*.jpeg;*.png;*.bmp"}
            If d.ShowDialog() = DialogResult.OK Then caja.Text = d.FileName
        End Using
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        elegir(anverso)
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        elegir(reverso)
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        If anverso.Text = "" Or reverso.Text = "" Then
            MsgBox("Elija las dos imagenes")
            Exit Sub
        End If
        CREAR_PDF.CREAR_dni_pdf(anverso.Text, reverso.Text)
        terminar()
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        listclie.nom_pdf_dni = "0"
        terminar()
    End Sub

    Private Sub combinar_imagenes_FormClosing(sender As Object, e As FormClosingEventArgs) Handles MyBase.FormClosing
        If e.CloseReason = CloseReason.UserClosing Then
            e.Cancel = True
            listclie.nom_pdf_dni = "0"
            terminar()
        End If
    End Sub

    Private Sub terminar()
        FINALIZADO = True
        Hide()
    End Sub
End Class
