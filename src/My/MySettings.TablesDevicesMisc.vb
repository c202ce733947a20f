Namespace My
    ''' <summary>
    ''' Where the program reaches the S3 storage
    ''' (url_s3) and the establishment web service (url_melrotro). Empty means the address written
    ''' in the code; here they point at the stand-ins on this machine.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:9200/")>
        Public Property url_s3() As String
            Get
                Return CType(Me("url_s3"), String)
            End Get
            Set
                Me("url_s3") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:9201/ws")>
        Public Property url_melrotro() As String
            Get
                Return CType(Me("url_melrotro"), String)
            End Get
            Set
                Me("url_melrotro") = Value
            End Set
        End Property
    End Class
End Namespace
