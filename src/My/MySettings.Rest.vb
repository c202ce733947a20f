Namespace My
    ''' <summary>
    ''' Where the program reaches the maker's services of the licence windows: the payment page
    ''' (url_cobro; empty means the address written in the code) and the web accounts database
    ''' (constr_licencias); and the ferry operator's booking service of Venta de billetes (url_ferry:
    ''' scheme and host, the code adds the path). Here they point at the stand-ins on this machine.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:9210/")>
        Public Property url_cobro() As String
            Get
                Return CType(Me("url_cobro"), String)
            End Get
            Set
                Me("url_cobro") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("server=127.0.0.1;port=1;user id=lanmeto;database=licencias;Connection Timeout=2")>
        Public Property constr_licencias() As String
            Get
                Return CType(Me("constr_licencias"), String)
            End Get
            Set
                Me("constr_licencias") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:9203")>
        Public Property url_ferry() As String
            Get
                Return CType(Me("url_ferry"), String)
            End Get
            Set
                Me("url_ferry") = Value
            End Set
        End Property
    End Class
End Namespace
