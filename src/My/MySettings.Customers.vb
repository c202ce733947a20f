Namespace My
    ''' <summary>
    ''' Where listclie sends its guest data (Form1.rest_post3); here the stand-in on this machine.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:9202/")>
        Public Property url_registro_viajeros() As String
            Get
                Return CType(Me("url_registro_viajeros"), String)
            End Get
            Set
                Me("url_registro_viajeros") = Value
            End Set
        End Property
    End Class
End Namespace
