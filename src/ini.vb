''' <summary>
''' Startup form that ends the program if another copy is running, hides itself, reads three
''' optional command-line arguments into public fields, then calls Form1.iniciar_todo, ending the
''' program with a message if that throws.
''' </summary>
Public Class ini

    Public use_com
    Public pass_com
    Public com_com

    Private Sub ini_Load(sender As Object, e As EventArgs) Handles Me.Load
        If PrevInstance() Then
            End
        Else

        End If

        Me.Hide()

        Try
            ' With one or two arguments, reading index 1 or 2 throws, and the Catch sets all three
            ' fields to empty.
            If My.Application.CommandLineArgs.Count > 0 Then
                use_com = My.Application.CommandLineArgs(0)
                pass_com = My.Application.CommandLineArgs(1)
                com_com = My.Application.CommandLineArgs(2)
            Else
                use_com = ""
                pass_com = ""
                com_com = ""
            End If
        Catch
            use_com = ""
            pass_com = ""
            com_com = ""
        End Try

        Try
            Form1.iniciar_todo()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "Error al iniciar la aplicación")
            End
        End Try

    End Sub

    Sub cam_resolucion()
    End Sub

    Friend Function PrevInstance() As Boolean
        ' UBound above zero means at least two processes share this name, counting the current
        ' one.
        If UBound(Process.GetProcessesByName(Process.GetCurrentProcess.ProcessName)) > 0 Then
            MsgBox("Ya Esta en ejecución", MsgBoxStyle.Information Or MsgBoxStyle.DefaultButton3, "La Aplicación ya se esta ejecutando")
            Close()

            Return True
        Else
            Return False
        End If
    End Function


    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click

    End Sub
End Class
