' Stand-in for the signature pad's driver window (the pad itself is not on this machine). It keeps
' what the callers use: the image name, the Start/Cancel button and the "signing" flag. The
' signature is drawn with the mouse on the firm window, which saves it under nombre_img.
Public Module MainWindow
    ''' <summary>File name (in the firmas folder) the next signature is saved under.</summary>
    Public nombre_img As String = ""
    ''' <summary>True from StartCancel ("Start") until the signature is saved or cancelled.</summary>
    Public firmando As Boolean = False
    Public ButtonStartCancel As New Button With {.Text = "Start"}
    Public Const carpeta_firmas As String = "c:\infodTPV2\firmas\"

    ''' <summary>Prepares the signature folder.</summary>
    Public Sub init()
        IO.Directory.CreateDirectory(carpeta_firmas)
    End Sub

    ''' <summary>"Start" begins a capture on the firm window; "Cancel" ends it unsaved.</summary>
    Public Sub StartCancel()
        If ButtonStartCancel.Text = "Start" Then
            firmando = True
            ButtonStartCancel.Text = "Cancel"
            firm.borrar()
        Else
            firmando = False
            ButtonStartCancel.Text = "Start"
        End If
    End Sub
End Module
