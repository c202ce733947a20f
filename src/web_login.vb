Imports System.ComponentModel

''' <summary>
''' Login and sign-up form: login reads the user row through the MySQL connection held on Form1 and
''' opens Adquirir_licencia on a password match, while sign-up relies on warning labels set by the
''' field validation handlers before inserting a new row and logging that user straight in.
''' </summary>
Public Class web_login

    Private Sub Label5_Click(sender As Object, e As EventArgs) Handles Label5.Click
        ' Starts the fixed web address as an external process, then enables Timer11, whose first
        ' tick hides avi_inter and stops the timer again.
        Dim oProceso As New Process

        With oProceso
            .StartInfo.FileName = "http://www.velnenix.example/gestion/recordar.php"
            .Start()
        End With
        Timer11.Enabled = True
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs) Handles Button3.Click
        ' Hides rather than closes, so the form instance and its typed values survive until it is
        ' shown again.
        Me.Hide()

    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        sacar_pass()
    End Sub

    ''' <summary>
    ''' Resets the shared connection by closing and reopening it, and returns silently if it cannot
    ''' open. It then walks every row whose usuario equals the typed name. With no matching row
    ''' nothing visible changes, so Label11 keeps whatever state it had.
    ''' </summary>
    Sub sacar_pass()

        If Form1.dbCon_ext IsNot Nothing Then
            Form1.dbCon_ext.Close()
        End If
        Try
            Form1.dbCon_ext.Open()
        Catch
            Exit Sub
        End Try

        Dim usuario As String
        Dim id As String
        Dim pass_usu As String
        Dim tipo_usu As Integer
        Dim Command2 As New MySql.Data.MySqlClient.MySqlCommand
        Command2.Connection = Form1.dbCon_ext
        Command2.CommandText = "SELECT * FROM usuariosbdc946111b3 where usuario = @usuario"
        Command2.Parameters.AddWithValue("@usuario", usu.Text)
        Command2.CommandType = CommandType.Text
        Dim Reader As IDataReader
        Try
            Reader = Command2.ExecuteReader
        Catch
            Exit Sub
        End Try

        While Reader.Read
            id = Reader("id")
            usuario = Reader("usuario")
            pass_usu = Reader("password")
            tipo_usu = Reader("tipo_usuario")
            ' Ordinary case-sensitive string comparison between the stored password column and the
            ' typed text.
            If Not pass_usu = pass.Text Then
                Label11.Visible = True
            Else
                ' On a match the id and user name are pushed into Form1's fields and saved through
                ' Form1.insertar_CONFIGURACION_DK before the license form is filled in.
                Form1.usuDK.Text = usuario
                Form1.idDK.Text = id
                Label11.Visible = False
                Form1.insertar_CONFIGURACION_DK("ID.IO", id, True)
                Form1.insertar_CONFIGURACION_DK("U.IO", usuario, True)
                Adquirir_licencia.passsa.Text = pass.Text
                Adquirir_licencia.idu.Text = Form1.idDK.Text
                Adquirir_licencia.usu.Text = Form1.usuDK.Text
                ' ShowDialog blocks until Adquirir_licencia closes, and the reader stays open
                ' during that time. The login fields are cleared only afterwards.
                Adquirir_licencia.ShowDialog()
                usu.Text = ""
                pass.Text = ""
            End If
        End While
        Reader.Close()
        Reader = Nothing
        Form1.dbCon_ext.Close()
    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        ' Required fields are checked in order, and only the first empty one is reported.
        If usuario.Text = "" Then
            MsgBox("Por favor introduzca el nombre de usuario")
            Exit Sub
        End If

        If password.Text = "" Then
            MsgBox("Por favor introduzca el password de usuario")
            Exit Sub
        End If

        If email.Text = "" Then
            MsgBox("Por favor introduzca el email de usuario")
            Exit Sub
        End If

        ' These labels are set by the Validating and Validated handlers below: Label12 means the
        ' user name exists, Label13 means the email exists, Label14 means the passwords differ and
        ' Label15 means the emails differ. Any one of them that is visible blocks saving.
        If Label12.Visible = True Or Label13.Visible = True Or Label14.Visible = True Or Label15.Visible = True Then
            Exit Sub
        End If

        Guardaralta()

    End Sub

    ''' <summary>
    ''' Inserts a new user with fixed values: desc_soft '0', activo '1', tipo_usuario '1' and empty
    ''' strings for the profile columns. Only the date, email, user name and password come from the
    ''' form.
    ''' </summary>
    Sub Guardaralta()

        If Form1.dbCon_ext IsNot Nothing Then
            Form1.dbCon_ext.Close()
        End If
        Try
            Form1.dbCon_ext.Open()
        Catch
            Exit Sub
        End Try

        'activo, --> si
        ' tipo_usuario '1'
        Dim Command As New MySql.Data.MySqlClient.MySqlCommand
        Command.Connection = Form1.dbCon_ext
        Command.CommandText = "INSERT INTO usuariosbdc946111b3 (desc_soft,fechaalta,email,usuario,activo,tipo_usuario,password,nombre,apellidos,EMPRESA,telefono,cargo,cif,infoextra) values('0',@fechaalta,@email,@usuario,'1','1',@password,'','','','','','','')"
        Command.Parameters.AddWithValue("@fechaalta", Fecha_alta.Text)
        Command.Parameters.AddWithValue("@email", email.Text)
        Command.Parameters.AddWithValue("@usuario", usuario.Text)
        Command.Parameters.AddWithValue("@password", password.Text)
        Command.CommandType = CommandType.Text
        Try
            Command.ExecuteNonQuery()
            ' The connection is closed here because sacar_pass reopens it itself. Copying the new
            ' credentials into usu and pass lets sacar_pass log the new account in at once. An
            ' exception from the insert, the mail call or the login lands in the catch block and
            ' is shown in aviso.
            Form1.dbCon_ext.Close()
            usu.Text = usuario.Text
            pass.Text = password.Text
            registro.enviar_correo(email.Text, usuario.Text, password.Text)
            sacar_pass()
        Catch osqlE As Exception
            aviso.Text = "Error Guardando." & osqlE.ToString
            aviso.Visible = True
            Form1.dbCon_ext.Close()
        End Try

    End Sub

    Private Sub web_login_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The yyyy-MM-dd text is what gets bound as @fechaalta at sign-up.
        Fecha_alta.Text = Format(Now.Date, "yyyy-MM-dd")
    End Sub

    Private Sub usuario_TextChanged(sender As Object, e As EventArgs) Handles usuario.TextChanged

    End Sub

    Private Sub usuario_Validating(sender As Object, e As CancelEventArgs) Handles usuario.Validating
        ' An empty name clears the warning without querying the database.
        If usuario.Text = "" Then
            Label12.Visible = False
            Exit Sub
        End If
        If ex_usu(usuario.Text) > 0 Then
            Label12.Visible = True
        Else
            Label12.Visible = False
        End If
    End Sub

    ''' <summary>
    ''' Returns the number of rows with this user name. The adapter builds its own connection from
    ''' Form1.constr_Ext, and Fill opens and closes it. If an open or Fill fails, Exit Function
    ''' returns the Integer default 0, so the caller sees no existing user.
    ''' </summary>
    Function ex_usu(usuario As String) As Integer

        If Form1.dbCon_ext IsNot Nothing Then

            Form1.dbCon_ext.Close()
        End If
        Try
            Form1.dbCon_ext.Open()
        Catch
            Exit Function
        End Try

        Dim Command As String
        Command = "select * from usuariosbdc946111b3 where usuario =@usuario;"
        Dim adapter As New MySql.Data.MySqlClient.MySqlDataAdapter(Command, Form1.constr_Ext)
        adapter.SelectCommand.Parameters.AddWithValue("@usuario", usuario)
        Dim dataSet As New DataSet
        Dim cuantos_reg As Integer

        Try
            adapter.Fill(dataSet)
        Catch osqlE As Exception
            MsgBox("Error " & osqlE.ToString)
            Exit Function
        End Try
        cuantos_reg = dataSet.Tables(0).Rows.Count
        adapter = Nothing
        dataSet = Nothing
        Form1.dbCon_ext.Close()
        Return cuantos_reg
    End Function

    ''' <summary>
    ''' Same pattern as ex_usu, keyed on the email column, with 0 returned when an open or Fill
    ''' fails.
    ''' </summary>
    Function ex_email(email As String) As Integer

        If Form1.dbCon_ext IsNot Nothing Then

            Form1.dbCon_ext.Close()
        End If
        Try
            Form1.dbCon_ext.Open()
        Catch
            Exit Function
        End Try

        Dim Command As String
        Command = "select * from usuariosbdc946111b3 where email =@email;"
        Dim adapter As New MySql.Data.MySqlClient.MySqlDataAdapter(Command, Form1.constr_Ext)
        adapter.SelectCommand.Parameters.AddWithValue("@email", email)
        Dim dataSet As New DataSet
        Dim cuantos_reg As Integer

        Try
            adapter.Fill(dataSet)
        Catch osqlE As Exception
            MsgBox("Error " & osqlE.ToString)
            Exit Function
        End Try
        cuantos_reg = dataSet.Tables(0).Rows.Count
        adapter = Nothing
        dataSet = Nothing
        Form1.dbCon_ext.Close()
        Return cuantos_reg
    End Function

    Private Sub Password2_TextChanged(sender As Object, e As EventArgs) Handles Password2.TextChanged

    End Sub

    Private Sub Password2_Validated(sender As Object, e As EventArgs) Handles Password2.Validated
        ' Validated fires after focus leaves Password2, so the comparison uses both finished
        ' entries.
        If password.Text <> Password2.Text Then
            Label14.Visible = True
        Else
            Label14.Visible = False
        End If
    End Sub

    Private Sub email2_TextChanged(sender As Object, e As EventArgs) Handles email2.TextChanged

    End Sub

    Private Sub email2_Validated(sender As Object, e As EventArgs) Handles email2.Validated
        ' The email is checked for existence only when both entries match. A mismatch leaves
        ' Label13 as it was.
        If email.Text <> email2.Text Then
            Label15.Visible = True
        Else
            Label15.Visible = False
            If ex_email(email.Text) > 0 Then
                Label13.Visible = True
            Else
                Label13.Visible = False
            End If
        End If
    End Sub

    Private Sub Timer11_Tick(sender As Object, e As EventArgs) Handles Timer11.Tick
        ' One-shot: the first tick hides the notice and disables the timer that Label5_Click
        ' started.
        avi_inter.Visible = False
        Timer11.Enabled = False
    End Sub
End Class
