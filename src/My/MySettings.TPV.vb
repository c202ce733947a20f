Namespace My
    ''' <summary>
    ''' Where the sales screen sends its TicketBAI records (url_tbai_gipuzkoa, url_tbai_araba: here
    ''' the tax authority stand-in on this machine) and the certificate (a .p12/.pfx file and its
    ''' password) that signs them.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:9202/tbai/gipuzkoa/")>
        Public Property url_tbai_gipuzkoa() As String
            Get
                Return CType(Me("url_tbai_gipuzkoa"), String)
            End Get
            Set
                Me("url_tbai_gipuzkoa") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:9202/tbai/araba/")>
        Public Property url_tbai_araba() As String
            Get
                Return CType(Me("url_tbai_araba"), String)
            End Get
            Set
                Me("url_tbai_araba") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property cert_tbai() As String
            Get
                Return CType(Me("cert_tbai"), String)
            End Get
            Set
                Me("cert_tbai") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property pass_cert_tbai() As String
            Get
                Return CType(Me("pass_cert_tbai"), String)
            End Get
            Set
                Me("pass_cert_tbai") = Value
            End Set
        End Property
    End Class
End Namespace
