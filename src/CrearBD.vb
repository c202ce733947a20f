' Restores a MySQL database from c:\demo.sql, shows localized help about the server password and
' saves connection data before asking for a restart. The restore reads the server folder from the
' registry, writes a batch command through Form1.creararchivobat and runs it with the password in
' the process environment. Option Compare Text makes string comparisons here, such as the empty
' checks and the language cases, ignore case.
Option Compare Text

Imports System.IO.Ports
Imports System.Math
Partial Public Class CrearBD
    Inherits System.Windows.Forms.Form

    Private y As Integer


    Private Sub Button1_Click_1(sender As Object, e As EventArgs) Handles Button1.Click


    End Sub

    Private Sub CrearBD_Load(sender As Object, e As EventArgs) Handles MyBase.Load



    End Sub

    Private Sub PictureBox1_Click(sender As Object, e As EventArgs)

    End Sub

    Private Sub PictureBox1_DoubleClick(sender As Object, e As EventArgs)

    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click
        Dim directorio As String
        Dim comando As String
        Dim archivo As Boolean
        ' These are characters cmd.exe treats specially; a database name containing any of them is
        ' rejected before it is pasted into the batch line.
        Dim caracteresNoPermitidos As Char() = "&|<>^""%".ToCharArray()

        Try

            ' The Location value is expected to be the server folder ending in a backslash,
            ' because "bin" is appended directly to it.
            directorio = CStr(My.Computer.Registry.GetValue("HKEY_LOCAL_MACHINE\SOFTWARE\MySQL AB\MYSQL Server 5.0", "Location", ""))

            ' The password comes from the pass box on this form and reaches mysql through the
            ' MYSQL_PWD environment variable of the script process, not through the command.
            If directorio = "" OrElse nbd.Text.IndexOfAny(caracteresNoPermitidos) >= 0 Then
                MsgBox("Revise los datos por favor")
                Exit Sub
            End If

            ' With directorio "C:\MySQL\" and database "tienda", this builds
            ' "C:\MySQL\bin\"mysql.exe --host=localhost --user=root --force tienda < c:\demo.sql;
            ' --force makes mysql continue past SQL errors in the script.
            comando = """" + directorio + "bin\""mysql.exe --host=localhost --user=root --force " + nbd.Text + " < c:\demo.sql"
            ' Both the inner and outer handlers show the same message, so any failure, from the
            ' registry read through process start, reports one restore error.
            Try

                archivo = Form1.creararchivobat(comando, IO.Path.Combine(Application.StartupPath, "restaurar.bat"), "")

                ' The batch is run only when creararchivobat returns True.
                If archivo = True Then
                    Dim inicio As New ProcessStartInfo(IO.Path.Combine(Application.StartupPath, "restaurar.bat"))
                    ' ProcessStartInfo only applies EnvironmentVariables when UseShellExecute is
                    ' False. Without it, MYSQL_PWD would not reach mysql.
                    inicio.UseShellExecute = False
                    inicio.EnvironmentVariables("MYSQL_PWD") = pass.Text
                    ' Process.Start does not wait, so this handler returns while the restore may
                    ' still be running, and mysql's own errors are not reported here.
                    Process.Start(inicio)
                Else
                    MsgBox("sucedio un error al respaldar")
                End If


            Catch ex As Exception
                MsgBox("Ha ocurrido un error al intentar restaurar la base de datos", MsgBoxStyle.Critical, "Error al Restaurar")
            End Try


        Catch ex As Exception
            MsgBox("Ha ocurrido un error al intentar restaurar la base de datos", MsgBoxStyle.Critical, "Error al Restaurar")
        End Try

    End Sub

    Private Sub PBc_Click(sender As Object, e As EventArgs) Handles PBc.Click
    End Sub

    Private Sub pass_TextChanged(sender As Object, e As EventArgs) Handles pass.TextChanged


        ' An empty password box is tinted light coral as a visible prompt. Any text restores the
        ' white background.
        If pass.Text = "" Then
            pass.BackColor = Color.LightCoral
        Else
            pass.BackColor = Color.White
        End If
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' idioma "1" is Spanish, "2" French and "3" English. Any other value falls back to the
        ' Spanish text.
        Select Case My.Settings.idioma
            Case "1"
                Ayuda.tema.Text = "¿ Que password ?"
                Ayuda.explicacion.Text = "Cuando has ejecutado el instalador, seguramente tuviste que instalar el MySQL Server. Al instalarlo deberia iniciarse automaticamente el MySQL Instance Config Wizard, si no es asi ejecutalo." & vbCrLf & vbCrLf &
                    "Alli en el último paso debe establecer un password y escribirlo dos veces." & vbCrLf & vbCrLf &
                    "Ese es el password que debes introducir aqui."
            Case "2"
                Ayuda.tema.Text = "Quel mot de passe?"

                Ayuda.explicacion.Text = "Lorsque vous exécutez le programme d'installation, vous avez sûrement dû installer le serveur MySQL. Lors de l'installation " & vbCrLf & vbCrLf &
                    " devrait démarrer automatiquement l'assistant de configuration MySQL instance, si elle ne fonctionne pas. " & vbCrLf & vbCrLf &
                    " Alli dans la dernière étape doit établir un mot de passe et d'écrire deux fois. Voilà le mot de passe vous devez entrer ici."
            Case "3"

                Ayuda.tema.Text = "What password?"
                Ayuda.explicacion.Text = "When you run the installer, surely you had to install the MySQL Server. When installing " & vbCrLf & vbCrLf &
                    " should automatically start the MySQL Instance Config Wizard, if it does not run it. " & vbCrLf & vbCrLf &
                    " Alli in the last step must establish a password and write it twice." & vbCrLf & vbCrLf &
                    "That is the password that you must enter here. "
            Case Else

                Ayuda.tema.Text = "¿ Que password ?"
                Ayuda.explicacion.Text = "Cuando has ejecutado el instalador, seguramente tuviste que instalar el MySQL Server. Al instalarlo deberia iniciarse automaticamente el MySQL Instance Config Wizard, si no es asi ejecutalo." & vbCrLf & vbCrLf &
                    "Alli en el último paso debe establecer un password y escribirlo dos veces." & vbCrLf & vbCrLf &
                    "Ese es el password que debes introducir aqui."
        End Select

        ' ShowDialog blocks this form until the help window is closed.
        Ayuda.ShowDialog()
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click

        Form1.datos_conexion(c_e.Text, p_e.Text)

        ' A non-empty cod_ew setting after datos_conexion is treated as success. Otherwise the
        ' user is asked to check the data and nothing closes.
        If My.Settings.cod_ew <> "" Then
            Select Case My.Settings.idioma
                Case "1"
                    MsgBox("Proceso Finalizado, es preciso reiniciar el programa")
                Case "2"
                    MsgBox("Processus terminé, vous devez redémarrer le programme")
                Case "3"
                    MsgBox("Process Completed, you must restart the program")
                Case Else
                    MsgBox("Proceso Finalizado, es preciso reiniciar el programa")
            End Select


            ' Form1.salir runs before ini.Close, after the restart message has been acknowledged.
            Form1.salir()


            ini.Close()
        Else
            MsgBox("Revise los datos por favor")
        End If
    End Sub
End Class
