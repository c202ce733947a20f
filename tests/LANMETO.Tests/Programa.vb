Imports System.Threading

''' <summary>
''' Runs the program once for all tests, as its start does (ini → Form1.iniciar_todo), on one UI
''' thread: the forms' default instances belong to the thread that made them, so every test step
''' goes through Programa.Ui. Modal message boxes are closed by a timer and their texts kept.
''' </summary>
Public Module Programa
    Private hilo As Thread
    Private contexto As WindowsFormsSynchronizationContext
    Private ReadOnly listo As New ManualResetEvent(False)
    Public ReadOnly Mensajes As New List(Of String)
    ''' <summary>While True, a box with a Yes button is answered Yes instead of being closed.</summary>
    Public ContestarSi As Boolean

    ''' <summary>The program's forms (default instances of the UI thread): use inside Ui.</summary>
    Friend ReadOnly Property F As LANMETO.My.MyProject.MyForms
        Get
            Return LANMETO.My.MyProject.Forms
        End Get
    End Property

    Private Sub Arrancar()
        If hilo IsNot Nothing Then Exit Sub
        ' The server stand-ins run beside the program, started (when not running) as the README starts them.
        Dim raiz = AppDomain.CurrentDomain.BaseDirectory
        While Not IO.File.Exists(IO.Path.Combine(raiz, "stubs", "start-servidores.sh"))
            raiz = IO.Path.GetDirectoryName(raiz.TrimEnd("/"c))
        End While
        Process.Start(New ProcessStartInfo("bash", "stubs/start-servidores.sh") With {.WorkingDirectory = raiz, .UseShellExecute = False}).WaitForExit()
        ' The program runs in its own folder, where it finds the files it reads by relative name.
        IO.Directory.SetCurrentDirectory(AppDomain.CurrentDomain.BaseDirectory)
        ' The pictures it reads as Application.StartupPath & "\…" are put beside its .exe by its build
        ' (under Mono, files of that whole name in the folder above); here the .exe is the test host.
        Try
            For Each copia In {"logotipo2.jpg>\logotipo2.jpg", "logotipo2.jpg>\Resources\logotipo2.jpg", "resources/2018-07-02_1059.png>\resources\2018-07-02_1059.png", "resources/pdf-3383632_960_720.png>\Resources\pdf-3383632_960_720.png"}
                Dim par = copia.Split(">"c)
                IO.File.Copy(IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, par(0)), Application.StartupPath & par(1), True)
            Next
        Catch ex As UnauthorizedAccessException
            ' A test host's folder that can't be written: the prints that need the logo fail.
        End Try
        Globalization.CultureInfo.DefaultThreadCurrentCulture = New Globalization.CultureInfo("es-ES")
        hilo = New Thread(Sub()
                              Thread.CurrentThread.CurrentCulture = New Globalization.CultureInfo("es-ES")
                              contexto = New WindowsFormsSynchronizationContext()
                              SynchronizationContext.SetSynchronizationContext(contexto)
                              Dim cierre As New Windows.Forms.Timer With {.Interval = 200}
                              AddHandler cierre.Tick, AddressOf CerrarMensajes
                              cierre.Start()
                              ' The start form's Load runs Form1.iniciar_todo, as when the program starts.
                              Dim inicial = LANMETO.My.MyProject.Forms.ini
                              inicial.Show()
                              listo.Set()
                              Application.Run()
                          End Sub)
        hilo.SetApartmentState(ApartmentState.STA)
        hilo.IsBackground = True
        hilo.Start()
        listo.WaitOne()
    End Sub

    ''' <summary>Closes any message box that is open, keeping its text in Mensajes.</summary>
    Private Sub CerrarMensajes(sender As Object, e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name.Contains("MessageBox") Then
                SyncLock Mensajes
                    ' Mono's box draws its message: the text is in a private field of the box.
                    Dim texto = f.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Where(Function(c) c.FieldType Is GetType(String)).Select(Function(c) CStr(c.GetValue(f)))
                    Mensajes.Add(String.Join(" ", f.Controls.Cast(Of Control).Select(Function(c) c.Text)) & " " & f.Text & " " & String.Join(" ", texto))
                End SyncLock
                Dim si = f.Controls.OfType(Of Button)().FirstOrDefault(Function(b) {"Yes", "Sí", "Si"}.Contains(b.Text.Replace("&", "")))
                If ContestarSi AndAlso si IsNot Nothing Then
                    GetType(Button).GetMethod("OnClick", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(si, {EventArgs.Empty})
                Else
                    f.Close()
                End If
            End If
        Next
    End Sub

    ''' <summary>Runs a step on the program's UI thread and waits for it.</summary>
    Public Sub Ui(paso As Action)
        Arrancar()
        Dim fallo As Exception = Nothing
        contexto.Send(Sub()
                          Try
                              paso()
                          Catch ex As Exception
                              fallo = ex
                          End Try
                      End Sub, Nothing)
        If fallo IsNot Nothing Then Throw New Exception(fallo.Message, fallo)
    End Sub

    Public Function Ui(Of T)(paso As Func(Of T)) As T
        Dim r As T
        Ui(Sub() r = paso())
        Return r
    End Function

    ''' <summary>Lets the UI thread handle pending events (timers, message boxes) for a while.</summary>
    Public Sub Esperar(milisegundos As Integer)
        Dim fin = Now.AddMilliseconds(milisegundos)
        While Now < fin
            Ui(Sub() Application.DoEvents())
            Thread.Sleep(20)
        End While
    End Sub

    ''' <summary>The first value of a query on the program's database.</summary>
    Public Function Valor(sql As String, ParamArray parametros() As Object) As Object
        Using con As New MySqlConnection(Ui(Function() LANMETO.My.MyProject.Forms.Form1.constr)), cmd As New MySqlCommand(sql, con)
            For i = 0 To parametros.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, parametros(i))
            Next
            con.Open()
            Return cmd.ExecuteScalar()
        End Using
    End Function

    Public Sub Ejecutar(sql As String, ParamArray parametros() As Object)
        Using con As New MySqlConnection(Ui(Function() LANMETO.My.MyProject.Forms.Form1.constr)), cmd As New MySqlCommand(sql, con)
            For i = 0 To parametros.Length - 1
                cmd.Parameters.AddWithValue("@p" & i, parametros(i))
            Next
            con.Open()
            cmd.ExecuteNonQuery()
        End Using
    End Sub
End Module
