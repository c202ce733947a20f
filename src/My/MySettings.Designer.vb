Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.8.1.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Puerto_cajon() As String
            Get
                Return CType(Me("Puerto_cajon"),String)
            End Get
            Set
                Me("Puerto_cajon") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("127.0.0.1")>  _
        Public Property ip_servidor_principal() As String
            Get
                Return CType(Me("ip_servidor_principal"),String)
            End Get
            Set
                Me("ip_servidor_principal") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("lanmeto")>  _
        Public Property pass_servidor_principal() As String
            Get
                Return CType(Me("pass_servidor_principal"),String)
            End Get
            Set
                Me("pass_servidor_principal") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ruta_comp_servidor_principal() As String
            Get
                Return CType(Me("ruta_comp_servidor_principal"),String)
            End Get
            Set
                Me("ruta_comp_servidor_principal") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("127.0.0.2")>  _
        Public Property ip_servidor_local() As String
            Get
                Return CType(Me("ip_servidor_local"),String)
            End Get
            Set
                Me("ip_servidor_local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("lanmeto")>  _
        Public Property pass_Servidor_local() As String
            Get
                Return CType(Me("pass_Servidor_local"),String)
            End Get
            Set
                Me("pass_Servidor_local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ruta_comp_servidor_local() As String
            Get
                Return CType(Me("ruta_comp_servidor_local"),String)
            End Get
            Set
                Me("ruta_comp_servidor_local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property n_local() As String
            Get
                Return CType(Me("n_local"),String)
            End Get
            Set
                Me("n_local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property n_tpv() As String
            Get
                Return CType(Me("n_tpv"),String)
            End Get
            Set
                Me("n_tpv") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property empresa() As String
            Get
                Return CType(Me("empresa"),String)
            End Get
            Set
                Me("empresa") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property maquina() As String
            Get
                Return CType(Me("maquina"),String)
            End Get
            Set
                Me("maquina") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property n_serie() As String
            Get
                Return CType(Me("n_serie"),String)
            End Get
            Set
                Me("n_serie") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property prueba() As String
            Get
                Return CType(Me("prueba"),String)
            End Get
            Set
                Me("prueba") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property F_prueba() As Date
            Get
                Return CType(Me("F_prueba"),Date)
            End Get
            Set
                Me("F_prueba") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property registrado() As String
            Get
                Return CType(Me("registrado"),String)
            End Get
            Set
                Me("registrado") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property impr_ticket_auto() As String
            Get
                Return CType(Me("impr_ticket_auto"),String)
            End Get
            Set
                Me("impr_ticket_auto") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property impr_arqueo_auto() As String
            Get
                Return CType(Me("impr_arqueo_auto"),String)
            End Get
            Set
                Me("impr_arqueo_auto") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property cajon_conectado() As String
            Get
                Return CType(Me("cajon_conectado"),String)
            End Get
            Set
                Me("cajon_conectado") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property impresora_cocina() As String
            Get
                Return CType(Me("impresora_cocina"),String)
            End Get
            Set
                Me("impresora_cocina") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property impr_cocina_Auto() As String
            Get
                Return CType(Me("impr_cocina_Auto"),String)
            End Get
            Set
                Me("impr_cocina_Auto") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property tiene_impre_cocina() As String
            Get
                Return CType(Me("tiene_impre_cocina"),String)
            End Get
            Set
                Me("tiene_impre_cocina") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property correo_desde() As String
            Get
                Return CType(Me("correo_desde"),String)
            End Get
            Set
                Me("correo_desde") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property nombre_correo_desde() As String
            Get
                Return CType(Me("nombre_correo_desde"),String)
            End Get
            Set
                Me("nombre_correo_desde") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property email() As String
            Get
                Return CType(Me("email"),String)
            End Get
            Set
                Me("email") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Enviado_email() As Boolean
            Get
                Return CType(Me("Enviado_email"),Boolean)
            End Get
            Set
                Me("Enviado_email") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property email_pendiente() As String
            Get
                Return CType(Me("email_pendiente"),String)
            End Get
            Set
                Me("email_pendiente") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property controlar_stock() As String
            Get
                Return CType(Me("controlar_stock"),String)
            End Get
            Set
                Me("controlar_stock") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property no_ident_cama_tpv() As String
            Get
                Return CType(Me("no_ident_cama_tpv"),String)
            End Get
            Set
                Me("no_ident_cama_tpv") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property modo_domiciliacion() As Boolean
            Get
                Return CType(Me("modo_domiciliacion"),Boolean)
            End Get
            Set
                Me("modo_domiciliacion") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property iva_defecto() As String
            Get
                Return CType(Me("iva_defecto"),String)
            End Get
            Set
                Me("iva_defecto") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("lanmeto")>  _
        Public Property n_bd() As String
            Get
                Return CType(Me("n_bd"),String)
            End Get
            Set
                Me("n_bd") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ID_licencia() As String
            Get
                Return CType(Me("ID_licencia"),String)
            End Get
            Set
                Me("ID_licencia") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Serie_facturas() As String
            Get
                Return CType(Me("Serie_facturas"),String)
            End Get
            Set
                Me("Serie_facturas") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property forzar_forma_de_pago() As String
            Get
                Return CType(Me("forzar_forma_de_pago"),String)
            End Get
            Set
                Me("forzar_forma_de_pago") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property impresora_facturas() As String
            Get
                Return CType(Me("impresora_facturas"),String)
            End Get
            Set
                Me("impresora_facturas") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property tipo_impr_fact() As String
            Get
                Return CType(Me("tipo_impr_fact"),String)
            End Get
            Set
                Me("tipo_impr_fact") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property obligatoria_factura() As String
            Get
                Return CType(Me("obligatoria_factura"),String)
            End Get
            Set
                Me("obligatoria_factura") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("€")>  _
        Public Property Simbolo_moneda() As String
            Get
                Return CType(Me("Simbolo_moneda"),String)
            End Get
            Set
                Me("Simbolo_moneda") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property text_def_p_f() As String
            Get
                Return CType(Me("text_def_p_f"),String)
            End Get
            Set
                Me("text_def_p_f") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property empre_x() As String
            Get
                Return CType(Me("empre_x"),String)
            End Get
            Set
                Me("empre_x") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property empre_y() As String
            Get
                Return CType(Me("empre_y"),String)
            End Get
            Set
                Me("empre_y") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property visi_empre() As Boolean
            Get
                Return CType(Me("visi_empre"),Boolean)
            End Get
            Set
                Me("visi_empre") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property tama_fuen_empre() As String
            Get
                Return CType(Me("tama_fuen_empre"),String)
            End Get
            Set
                Me("tama_fuen_empre") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property t_fuen_empre() As String
            Get
                Return CType(Me("t_fuen_empre"),String)
            End Get
            Set
                Me("t_fuen_empre") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property cif_empre_x() As String
            Get
                Return CType(Me("cif_empre_x"),String)
            End Get
            Set
                Me("cif_empre_x") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("16")>  _
        Public Property cif_empre_y() As String
            Get
                Return CType(Me("cif_empre_y"),String)
            End Get
            Set
                Me("cif_empre_y") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property visi_cif_empre() As Boolean
            Get
                Return CType(Me("visi_cif_empre"),Boolean)
            End Get
            Set
                Me("visi_cif_empre") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property tama_fuen_cif_empre() As String
            Get
                Return CType(Me("tama_fuen_cif_empre"),String)
            End Get
            Set
                Me("tama_fuen_cif_empre") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property t_fuen_cif_empre() As String
            Get
                Return CType(Me("t_fuen_cif_empre"),String)
            End Get
            Set
                Me("t_fuen_cif_empre") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property direcc_empre_x() As String
            Get
                Return CType(Me("direcc_empre_x"),String)
            End Get
            Set
                Me("direcc_empre_x") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("49")>  _
        Public Property direcc_empre_y() As String
            Get
                Return CType(Me("direcc_empre_y"),String)
            End Get
            Set
                Me("direcc_empre_y") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property visi_direcc_empre() As Boolean
            Get
                Return CType(Me("visi_direcc_empre"),Boolean)
            End Get
            Set
                Me("visi_direcc_empre") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property tama_fuen_direcc_empre() As String
            Get
                Return CType(Me("tama_fuen_direcc_empre"),String)
            End Get
            Set
                Me("tama_fuen_direcc_empre") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property t_fuen_direcc_empre() As String
            Get
                Return CType(Me("t_fuen_direcc_empre"),String)
            End Get
            Set
                Me("t_fuen_direcc_empre") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property telefono_empre_x() As String
            Get
                Return CType(Me("telefono_empre_x"),String)
            End Get
            Set
                Me("telefono_empre_x") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("32")>  _
        Public Property telefono_empre_y() As String
            Get
                Return CType(Me("telefono_empre_y"),String)
            End Get
            Set
                Me("telefono_empre_y") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property visi_telefono_empre() As Boolean
            Get
                Return CType(Me("visi_telefono_empre"),Boolean)
            End Get
            Set
                Me("visi_telefono_empre") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property tama_fuen_telefono_empre() As String
            Get
                Return CType(Me("tama_fuen_telefono_empre"),String)
            End Get
            Set
                Me("tama_fuen_telefono_empre") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property t_fuen_telefono_empre() As String
            Get
                Return CType(Me("t_fuen_telefono_empre"),String)
            End Get
            Set
                Me("t_fuen_telefono_empre") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("203")>  _
        Public Property nombre_cli_x() As String
            Get
                Return CType(Me("nombre_cli_x"),String)
            End Get
            Set
                Me("nombre_cli_x") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Nombre_cli_y() As String
            Get
                Return CType(Me("Nombre_cli_y"),String)
            End Get
            Set
                Me("Nombre_cli_y") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property visi_nom_cli() As Boolean
            Get
                Return CType(Me("visi_nom_cli"),Boolean)
            End Get
            Set
                Me("visi_nom_cli") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property tama_fuen_nom_cli() As String
            Get
                Return CType(Me("tama_fuen_nom_cli"),String)
            End Get
            Set
                Me("tama_fuen_nom_cli") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property t_fuen_nom_cli() As String
            Get
                Return CType(Me("t_fuen_nom_cli"),String)
            End Get
            Set
                Me("t_fuen_nom_cli") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("203")>  _
        Public Property direcc_cli_x() As String
            Get
                Return CType(Me("direcc_cli_x"),String)
            End Get
            Set
                Me("direcc_cli_x") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("49")>  _
        Public Property direcc_cli_y() As String
            Get
                Return CType(Me("direcc_cli_y"),String)
            End Get
            Set
                Me("direcc_cli_y") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property visi_direcc_cli() As Boolean
            Get
                Return CType(Me("visi_direcc_cli"),Boolean)
            End Get
            Set
                Me("visi_direcc_cli") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property tama_fuen_direcc_cli() As String
            Get
                Return CType(Me("tama_fuen_direcc_cli"),String)
            End Get
            Set
                Me("tama_fuen_direcc_cli") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property t_fuen_direcc_cli() As String
            Get
                Return CType(Me("t_fuen_direcc_cli"),String)
            End Get
            Set
                Me("t_fuen_direcc_cli") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("203")>  _
        Public Property cif_clie_x() As String
            Get
                Return CType(Me("cif_clie_x"),String)
            End Get
            Set
                Me("cif_clie_x") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("16")>  _
        Public Property cif_clie_y() As String
            Get
                Return CType(Me("cif_clie_y"),String)
            End Get
            Set
                Me("cif_clie_y") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property visi_cif_clie() As Boolean
            Get
                Return CType(Me("visi_cif_clie"),Boolean)
            End Get
            Set
                Me("visi_cif_clie") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property tama_fuen_cif_clie() As String
            Get
                Return CType(Me("tama_fuen_cif_clie"),String)
            End Get
            Set
                Me("tama_fuen_cif_clie") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property t_fuen_cif_clie() As String
            Get
                Return CType(Me("t_fuen_cif_clie"),String)
            End Get
            Set
                Me("t_fuen_cif_clie") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("203")>  _
        Public Property telefono_cli_x() As String
            Get
                Return CType(Me("telefono_cli_x"),String)
            End Get
            Set
                Me("telefono_cli_x") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("32")>  _
        Public Property telefono_cli_y() As String
            Get
                Return CType(Me("telefono_cli_y"),String)
            End Get
            Set
                Me("telefono_cli_y") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property visi_telefono_cli() As Boolean
            Get
                Return CType(Me("visi_telefono_cli"),Boolean)
            End Get
            Set
                Me("visi_telefono_cli") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property tama_fuen_telefono_cli() As String
            Get
                Return CType(Me("tama_fuen_telefono_cli"),String)
            End Get
            Set
                Me("tama_fuen_telefono_cli") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property t_fuen_telefono_cli() As String
            Get
                Return CType(Me("t_fuen_telefono_cli"),String)
            End Get
            Set
                Me("t_fuen_telefono_cli") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property id_d_t() As String
            Get
                Return CType(Me("id_d_t"),String)
            End Get
            Set
                Me("id_d_t") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property n_d_T() As String
            Get
                Return CType(Me("n_d_T"),String)
            End Get
            Set
                Me("n_d_T") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("414")>  _
        Public Property fecha_hora_x() As String
            Get
                Return CType(Me("fecha_hora_x"),String)
            End Get
            Set
                Me("fecha_hora_x") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property fecha_hora_y() As String
            Get
                Return CType(Me("fecha_hora_y"),String)
            End Get
            Set
                Me("fecha_hora_y") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property visi_fecha_hora() As Boolean
            Get
                Return CType(Me("visi_fecha_hora"),Boolean)
            End Get
            Set
                Me("visi_fecha_hora") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property tama_fuen_fecha_hora() As String
            Get
                Return CType(Me("tama_fuen_fecha_hora"),String)
            End Get
            Set
                Me("tama_fuen_fecha_hora") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property t_fuen_fecha_hora() As String
            Get
                Return CType(Me("t_fuen_fecha_hora"),String)
            End Get
            Set
                Me("t_fuen_fecha_hora") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("414")>  _
        Public Property n_fact_x() As String
            Get
                Return CType(Me("n_fact_x"),String)
            End Get
            Set
                Me("n_fact_x") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("16")>  _
        Public Property n_fact_y() As String
            Get
                Return CType(Me("n_fact_y"),String)
            End Get
            Set
                Me("n_fact_y") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property visi_n_fact() As Boolean
            Get
                Return CType(Me("visi_n_fact"),Boolean)
            End Get
            Set
                Me("visi_n_fact") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property tama_fuen_n_fact() As String
            Get
                Return CType(Me("tama_fuen_n_fact"),String)
            End Get
            Set
                Me("tama_fuen_n_fact") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property t_fuen_n_fact() As String
            Get
                Return CType(Me("t_fuen_n_fact"),String)
            End Get
            Set
                Me("t_fuen_n_fact") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("414")>  _
        Public Property loc_x() As String
            Get
                Return CType(Me("loc_x"),String)
            End Get
            Set
                Me("loc_x") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("32")>  _
        Public Property loc_y() As String
            Get
                Return CType(Me("loc_y"),String)
            End Get
            Set
                Me("loc_y") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property visi_loc() As Boolean
            Get
                Return CType(Me("visi_loc"),Boolean)
            End Get
            Set
                Me("visi_loc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property tama_fuen_loc() As String
            Get
                Return CType(Me("tama_fuen_loc"),String)
            End Get
            Set
                Me("tama_fuen_loc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property t_fuen_loc() As String
            Get
                Return CType(Me("t_fuen_loc"),String)
            End Get
            Set
                Me("t_fuen_loc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("414")>  _
        Public Property mesa_x() As String
            Get
                Return CType(Me("mesa_x"),String)
            End Get
            Set
                Me("mesa_x") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("49")>  _
        Public Property mesa_y() As String
            Get
                Return CType(Me("mesa_y"),String)
            End Get
            Set
                Me("mesa_y") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property visi_mesa() As Boolean
            Get
                Return CType(Me("visi_mesa"),Boolean)
            End Get
            Set
                Me("visi_mesa") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property tama_fuen_mesa() As String
            Get
                Return CType(Me("tama_fuen_mesa"),String)
            End Get
            Set
                Me("tama_fuen_mesa") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property t_fuen_mesa() As String
            Get
                Return CType(Me("t_fuen_mesa"),String)
            End Get
            Set
                Me("t_fuen_mesa") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property dise_per() As String
            Get
                Return CType(Me("dise_per"),String)
            End Get
            Set
                Me("dise_per") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("414")>  _
        Public Property n_comen_x() As String
            Get
                Return CType(Me("n_comen_x"),String)
            End Get
            Set
                Me("n_comen_x") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("65")>  _
        Public Property n_comen_y() As String
            Get
                Return CType(Me("n_comen_y"),String)
            End Get
            Set
                Me("n_comen_y") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property visi_n_comen() As Boolean
            Get
                Return CType(Me("visi_n_comen"),Boolean)
            End Get
            Set
                Me("visi_n_comen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property t_fuen_n_comen() As String
            Get
                Return CType(Me("t_fuen_n_comen"),String)
            End Get
            Set
                Me("t_fuen_n_comen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property tama_fuen_n_comen() As String
            Get
                Return CType(Me("tama_fuen_n_comen"),String)
            End Get
            Set
                Me("tama_fuen_n_comen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property colaborador_obvitix() As Boolean
            Get
                Return CType(Me("colaborador_obvitix"),Boolean)
            End Get
            Set
                Me("colaborador_obvitix") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property dig_c_b_esp() As String
            Get
                Return CType(Me("dig_c_b_esp"),String)
            End Get
            Set
                Me("dig_c_b_esp") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property controlar_ofertas() As String
            Get
                Return CType(Me("controlar_ofertas"),String)
            End Get
            Set
                Me("controlar_ofertas") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property cod_barr_def() As String
            Get
                Return CType(Me("cod_barr_def"),String)
            End Get
            Set
                Me("cod_barr_def") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property usar_boton_varios() As Boolean
            Get
                Return CType(Me("usar_boton_varios"),Boolean)
            End Get
            Set
                Me("usar_boton_varios") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property impr_ticket_enri() As Boolean
            Get
                Return CType(Me("impr_ticket_enri"),Boolean)
            End Get
            Set
                Me("impr_ticket_enri") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property agrupar_lineas_iguales() As String
            Get
                Return CType(Me("agrupar_lineas_iguales"),String)
            End Get
            Set
                Me("agrupar_lineas_iguales") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property intro_imp_caja() As String
            Get
                Return CType(Me("intro_imp_caja"),String)
            End Get
            Set
                Me("intro_imp_caja") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ID_IAE() As String
            Get
                Return CType(Me("ID_IAE"),String)
            End Get
            Set
                Me("ID_IAE") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ult_com_IAD() As String
            Get
                Return CType(Me("ult_com_IAD"),String)
            End Get
            Set
                Me("ult_com_IAD") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property resolucion() As Boolean
            Get
                Return CType(Me("resolucion"),Boolean)
            End Get
            Set
                Me("resolucion") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("7")>  _
        Public Property nom_x() As String
            Get
                Return CType(Me("nom_x"),String)
            End Get
            Set
                Me("nom_x") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property nom_y() As String
            Get
                Return CType(Me("nom_y"),String)
            End Get
            Set
                Me("nom_y") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property apell_x() As String
            Get
                Return CType(Me("apell_x"),String)
            End Get
            Set
                Me("apell_x") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("16")>  _
        Public Property apell_y() As String
            Get
                Return CType(Me("apell_y"),String)
            End Get
            Set
                Me("apell_y") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("7")>  _
        Public Property id_cli_x() As String
            Get
                Return CType(Me("id_cli_x"),String)
            End Get
            Set
                Me("id_cli_x") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("48")>  _
        Public Property id_cli_y() As String
            Get
                Return CType(Me("id_cli_y"),String)
            End Get
            Set
                Me("id_cli_y") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property n_soc_x() As String
            Get
                Return CType(Me("n_soc_x"),String)
            End Get
            Set
                Me("n_soc_x") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("32")>  _
        Public Property n_soc_y() As String
            Get
                Return CType(Me("n_soc_y"),String)
            End Get
            Set
                Me("n_soc_y") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property f_alta_x() As String
            Get
                Return CType(Me("f_alta_x"),String)
            End Get
            Set
                Me("f_alta_x") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("64")>  _
        Public Property f_alta_y() As String
            Get
                Return CType(Me("f_alta_y"),String)
            End Get
            Set
                Me("f_alta_y") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property email_x() As String
            Get
                Return CType(Me("email_x"),String)
            End Get
            Set
                Me("email_x") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("80")>  _
        Public Property email_y() As String
            Get
                Return CType(Me("email_y"),String)
            End Get
            Set
                Me("email_y") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("7")>  _
        Public Property tele_x() As String
            Get
                Return CType(Me("tele_x"),String)
            End Get
            Set
                Me("tele_x") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("96")>  _
        Public Property tele_y() As String
            Get
                Return CType(Me("tele_y"),String)
            End Get
            Set
                Me("tele_y") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property t_cli_x() As String
            Get
                Return CType(Me("t_cli_x"),String)
            End Get
            Set
                Me("t_cli_x") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("112")>  _
        Public Property t_cli_y() As String
            Get
                Return CType(Me("t_cli_y"),String)
            End Get
            Set
                Me("t_cli_y") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property esta_x() As String
            Get
                Return CType(Me("esta_x"),String)
            End Get
            Set
                Me("esta_x") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("144")>  _
        Public Property esta_y() As String
            Get
                Return CType(Me("esta_y"),String)
            End Get
            Set
                Me("esta_y") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property visi_nom() As Boolean
            Get
                Return CType(Me("visi_nom"),Boolean)
            End Get
            Set
                Me("visi_nom") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property visi_apell() As Boolean
            Get
                Return CType(Me("visi_apell"),Boolean)
            End Get
            Set
                Me("visi_apell") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property visi_n_soc() As Boolean
            Get
                Return CType(Me("visi_n_soc"),Boolean)
            End Get
            Set
                Me("visi_n_soc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property visi_f_alta() As Boolean
            Get
                Return CType(Me("visi_f_alta"),Boolean)
            End Get
            Set
                Me("visi_f_alta") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property visi_email() As Boolean
            Get
                Return CType(Me("visi_email"),Boolean)
            End Get
            Set
                Me("visi_email") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property visi_tele() As Boolean
            Get
                Return CType(Me("visi_tele"),Boolean)
            End Get
            Set
                Me("visi_tele") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property visi_t_cli() As Boolean
            Get
                Return CType(Me("visi_t_cli"),Boolean)
            End Get
            Set
                Me("visi_t_cli") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property visi_esta() As Boolean
            Get
                Return CType(Me("visi_esta"),Boolean)
            End Get
            Set
                Me("visi_esta") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property tama_fuen_nom() As String
            Get
                Return CType(Me("tama_fuen_nom"),String)
            End Get
            Set
                Me("tama_fuen_nom") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property t_fuen_tele() As String
            Get
                Return CType(Me("t_fuen_tele"),String)
            End Get
            Set
                Me("t_fuen_tele") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property tama_fuen_tele() As String
            Get
                Return CType(Me("tama_fuen_tele"),String)
            End Get
            Set
                Me("tama_fuen_tele") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property tama_fuen_t_cli() As String
            Get
                Return CType(Me("tama_fuen_t_cli"),String)
            End Get
            Set
                Me("tama_fuen_t_cli") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property t_fuen_esta() As String
            Get
                Return CType(Me("t_fuen_esta"),String)
            End Get
            Set
                Me("t_fuen_esta") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property impresora() As String
            Get
                Return CType(Me("impresora"),String)
            End Get
            Set
                Me("impresora") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property t_fuen_nom() As String
            Get
                Return CType(Me("t_fuen_nom"),String)
            End Get
            Set
                Me("t_fuen_nom") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property t_fuen_apell() As String
            Get
                Return CType(Me("t_fuen_apell"),String)
            End Get
            Set
                Me("t_fuen_apell") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property visi_id_cli() As Boolean
            Get
                Return CType(Me("visi_id_cli"),Boolean)
            End Get
            Set
                Me("visi_id_cli") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property tama_fuen_apell() As String
            Get
                Return CType(Me("tama_fuen_apell"),String)
            End Get
            Set
                Me("tama_fuen_apell") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property tama_fuen_id_cli() As String
            Get
                Return CType(Me("tama_fuen_id_cli"),String)
            End Get
            Set
                Me("tama_fuen_id_cli") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property t_fuen_n_soc() As String
            Get
                Return CType(Me("t_fuen_n_soc"),String)
            End Get
            Set
                Me("t_fuen_n_soc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property t_fuen_f_alat() As String
            Get
                Return CType(Me("t_fuen_f_alat"),String)
            End Get
            Set
                Me("t_fuen_f_alat") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property tama_fuen_n_soc() As String
            Get
                Return CType(Me("tama_fuen_n_soc"),String)
            End Get
            Set
                Me("tama_fuen_n_soc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property t_fuen_emal() As String
            Get
                Return CType(Me("t_fuen_emal"),String)
            End Get
            Set
                Me("t_fuen_emal") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property tama_fuen_email() As String
            Get
                Return CType(Me("tama_fuen_email"),String)
            End Get
            Set
                Me("tama_fuen_email") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property tama_fuen_f_alta() As String
            Get
                Return CType(Me("tama_fuen_f_alta"),String)
            End Get
            Set
                Me("tama_fuen_f_alta") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property t_fuen_t_cli() As String
            Get
                Return CType(Me("t_fuen_t_cli"),String)
            End Get
            Set
                Me("t_fuen_t_cli") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property tama_fuen_esta() As String
            Get
                Return CType(Me("tama_fuen_esta"),String)
            End Get
            Set
                Me("tama_fuen_esta") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property t_fuen_id_cli() As String
            Get
                Return CType(Me("t_fuen_id_cli"),String)
            End Get
            Set
                Me("t_fuen_id_cli") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property t_fuen_f_alta() As String
            Get
                Return CType(Me("t_fuen_f_alta"),String)
            End Get
            Set
                Me("t_fuen_f_alta") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property t_fuen_email() As String
            Get
                Return CType(Me("t_fuen_email"),String)
            End Get
            Set
                Me("t_fuen_email") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property dig_c_b_esp_Art() As String
            Get
                Return CType(Me("dig_c_b_esp_Art"),String)
            End Get
            Set
                Me("dig_c_b_esp_Art") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property colaborador_beldaro() As Boolean
            Get
                Return CType(Me("colaborador_beldaro"),Boolean)
            End Get
            Set
                Me("colaborador_beldaro") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property usa_carta_virtual() As Boolean
            Get
                Return CType(Me("usa_carta_virtual"),Boolean)
            End Get
            Set
                Me("usa_carta_virtual") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property carta_virtual_Ext() As Boolean
            Get
                Return CType(Me("carta_virtual_Ext"),Boolean)
            End Get
            Set
                Me("carta_virtual_Ext") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property pass_cv() As String
            Get
                Return CType(Me("pass_cv"),String)
            End Get
            Set
                Me("pass_cv") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property impr_imagen() As String
            Get
                Return CType(Me("impr_imagen"),String)
            End Get
            Set
                Me("impr_imagen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property impr_imagen_200() As String
            Get
                Return CType(Me("impr_imagen_200"),String)
            End Get
            Set
                Me("impr_imagen_200") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property m_sup() As String
            Get
                Return CType(Me("m_sup"),String)
            End Get
            Set
                Me("m_sup") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property m_izq() As String
            Get
                Return CType(Me("m_izq"),String)
            End Get
            Set
                Me("m_izq") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("45")>  _
        Public Property seo_entr_eti() As String
            Get
                Return CType(Me("seo_entr_eti"),String)
            End Get
            Set
                Me("seo_entr_eti") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("               GRACIAS POR SU VISITA")>  _
        Public Property tp1() As String
            Get
                Return CType(Me("tp1"),String)
            End Get
            Set
                Me("tp1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property tp2() As String
            Get
                Return CType(Me("tp2"),String)
            End Get
            Set
                Me("tp2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property tp3() As String
            Get
                Return CType(Me("tp3"),String)
            End Get
            Set
                Me("tp3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property tp4() As String
            Get
                Return CType(Me("tp4"),String)
            End Get
            Set
                Me("tp4") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property tp5() As String
            Get
                Return CType(Me("tp5"),String)
            End Get
            Set
                Me("tp5") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property tp6() As String
            Get
                Return CType(Me("tp6"),String)
            End Get
            Set
                Me("tp6") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property tp7() As String
            Get
                Return CType(Me("tp7"),String)
            End Get
            Set
                Me("tp7") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property tp8() As String
            Get
                Return CType(Me("tp8"),String)
            End Get
            Set
                Me("tp8") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property ticket_ivas() As Boolean
            Get
                Return CType(Me("ticket_ivas"),Boolean)
            End Get
            Set
                Me("ticket_ivas") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property automatizar_crear_ingrediente() As String
            Get
                Return CType(Me("automatizar_crear_ingrediente"),String)
            End Get
            Set
                Me("automatizar_crear_ingrediente") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
        Public Property Fecha_hasta_asistencia() As Date
            Get
                Return CType(Me("Fecha_hasta_asistencia"),Date)
            End Get
            Set
                Me("Fecha_hasta_asistencia") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property autogenerar_cb() As String
            Get
                Return CType(Me("autogenerar_cb"),String)
            End Get
            Set
                Me("autogenerar_cb") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property esta_tpv_usa_promo_imp() As String
            Get
                Return CType(Me("esta_tpv_usa_promo_imp"),String)
            End Get
            Set
                Me("esta_tpv_usa_promo_imp") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property chequear_aparcados() As String
            Get
                Return CType(Me("chequear_aparcados"),String)
            End Get
            Set
                Me("chequear_aparcados") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("64, 64, 64")>  _
        Public Property color_fondo_tpv() As Global.System.Drawing.Color
            Get
                Return CType(Me("color_fondo_tpv"),Global.System.Drawing.Color)
            End Get
            Set
                Me("color_fondo_tpv") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("White")>  _
        Public Property color_texto_fijo_tpv() As Global.System.Drawing.Color
            Get
                Return CType(Me("color_texto_fijo_tpv"),Global.System.Drawing.Color)
            End Get
            Set
                Me("color_texto_fijo_tpv") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("LightGray")>  _
        Public Property color_Text_valores_tpv() As Global.System.Drawing.Color
            Get
                Return CType(Me("color_Text_valores_tpv"),Global.System.Drawing.Color)
            End Get
            Set
                Me("color_Text_valores_tpv") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("White")>  _
        Public Property color_texto_importe_total_tpv() As Global.System.Drawing.Color
            Get
                Return CType(Me("color_texto_importe_total_tpv"),Global.System.Drawing.Color)
            End Get
            Set
                Me("color_texto_importe_total_tpv") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ult_version_Autorizada() As String
            Get
                Return CType(Me("ult_version_Autorizada"),String)
            End Get
            Set
                Me("ult_version_Autorizada") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property No_ver_mejoras() As String
            Get
                Return CType(Me("No_ver_mejoras"),String)
            End Get
            Set
                Me("No_ver_mejoras") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property No_modificar_Resolucion() As Boolean
            Get
                Return CType(Me("No_modificar_Resolucion"),Boolean)
            End Get
            Set
                Me("No_modificar_Resolucion") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property usar_boton_impri_ticket() As Boolean
            Get
                Return CType(Me("usar_boton_impri_ticket"),Boolean)
            End Get
            Set
                Me("usar_boton_impri_ticket") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property usar_display() As String
            Get
                Return CType(Me("usar_display"),String)
            End Get
            Set
                Me("usar_display") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property guardar_Aperturas_cajon() As String
            Get
                Return CType(Me("guardar_Aperturas_cajon"),String)
            End Get
            Set
                Me("guardar_Aperturas_cajon") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property iniciar_con_windows() As String
            Get
                Return CType(Me("iniciar_con_windows"),String)
            End Get
            Set
                Me("iniciar_con_windows") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Standart")>  _
        Public Property Tipo_licencia() As String
            Get
                Return CType(Me("Tipo_licencia"),String)
            End Get
            Set
                Me("Tipo_licencia") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("c:\infoDtpv_copias")>  _
        Public Property rut_cop_seg() As String
            Get
                Return CType(Me("rut_cop_seg"),String)
            End Get
            Set
                Me("rut_cop_seg") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property hacer_copia_Automatica() As String
            Get
                Return CType(Me("hacer_copia_Automatica"),String)
            End Get
            Set
                Me("hacer_copia_Automatica") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property imprimir_saldo_clientes_al_arquear() As String
            Get
                Return CType(Me("imprimir_saldo_clientes_al_arquear"),String)
            End Get
            Set
                Me("imprimir_saldo_clientes_al_arquear") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property mostrar_resumen_ventas() As String
            Get
                Return CType(Me("mostrar_resumen_ventas"),String)
            End Get
            Set
                Me("mostrar_resumen_ventas") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property colaborador_norlevio() As Boolean
            Get
                Return CType(Me("colaborador_norlevio"),Boolean)
            End Get
            Set
                Me("colaborador_norlevio") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property necesita_credencial() As Boolean
            Get
                Return CType(Me("necesita_credencial"),Boolean)
            End Get
            Set
                Me("necesita_credencial") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property smpt_serv() As String
            Get
                Return CType(Me("smpt_serv"),String)
            End Get
            Set
                Me("smpt_serv") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property smpt_port() As String
            Get
                Return CType(Me("smpt_port"),String)
            End Get
            Set
                Me("smpt_port") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property smpt_usu() As String
            Get
                Return CType(Me("smpt_usu"),String)
            End Get
            Set
                Me("smpt_usu") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property smpt_pass() As String
            Get
                Return CType(Me("smpt_pass"),String)
            End Get
            Set
                Me("smpt_pass") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property usa_puntos() As String
            Get
                Return CType(Me("usa_puntos"),String)
            End Get
            Set
                Me("usa_puntos") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property no_usa_huella() As String
            Get
                Return CType(Me("no_usa_huella"),String)
            End Get
            Set
                Me("no_usa_huella") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property solo_encargado_restar() As String
            Get
                Return CType(Me("solo_encargado_restar"),String)
            End Get
            Set
                Me("solo_encargado_restar") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property solo_encargado_descuentos() As String
            Get
                Return CType(Me("solo_encargado_descuentos"),String)
            End Get
            Set
                Me("solo_encargado_descuentos") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property solo_encargado_invitaciones() As String
            Get
                Return CType(Me("solo_encargado_invitaciones"),String)
            End Get
            Set
                Me("solo_encargado_invitaciones") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property solo_encargado_modificar() As String
            Get
                Return CType(Me("solo_encargado_modificar"),String)
            End Get
            Set
                Me("solo_encargado_modificar") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property solo_encargado_eliminar() As String
            Get
                Return CType(Me("solo_encargado_eliminar"),String)
            End Get
            Set
                Me("solo_encargado_eliminar") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property impr_cocina_Auto_barra() As String
            Get
                Return CType(Me("impr_cocina_Auto_barra"),String)
            End Get
            Set
                Me("impr_cocina_Auto_barra") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")>  _
        Public Property color_texto_boton_tpv() As Global.System.Drawing.Color
            Get
                Return CType(Me("color_texto_boton_tpv"),Global.System.Drawing.Color)
            End Get
            Set
                Me("color_texto_boton_tpv") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property IMPR_TICK_REC() As Boolean
            Get
                Return CType(Me("IMPR_TICK_REC"),Boolean)
            End Get
            Set
                Me("IMPR_TICK_REC") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Puerto_visor() As Integer
            Get
                Return CType(Me("Puerto_visor"),Integer)
            End Get
            Set
                Me("Puerto_visor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property emular_lpt1() As String
            Get
                Return CType(Me("emular_lpt1"),String)
            End Get
            Set
                Me("emular_lpt1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("lanmeto")>  _
        Public Property usuario_principal() As String
            Get
                Return CType(Me("usuario_principal"),String)
            End Get
            Set
                Me("usuario_principal") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("lanmeto")>  _
        Public Property usuario_local() As String
            Get
                Return CType(Me("usuario_local"),String)
            End Get
            Set
                Me("usuario_local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property id_usu_licencia() As String
            Get
                Return CType(Me("id_usu_licencia"),String)
            End Get
            Set
                Me("id_usu_licencia") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property identificador_melrotro() As String
            Get
                Return CType(Me("identificador_melrotro"),String)
            End Get
            Set
                Me("identificador_melrotro") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property contrasena_melrotro() As String
            Get
                Return CType(Me("contrasena_melrotro"),String)
            End Get
            Set
                Me("contrasena_melrotro") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property añadir_recargas() As String
            Get
                Return CType(Me("añadir_recargas"),String)
            End Get
            Set
                Me("añadir_recargas") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property idioma() As String
            Get
                Return CType(Me("idioma"),String)
            End Get
            Set
                Me("idioma") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property controlar_tags() As String
            Get
                Return CType(Me("controlar_tags"),String)
            End Get
            Set
                Me("controlar_tags") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property usa_bolsa() As String
            Get
                Return CType(Me("usa_bolsa"),String)
            End Get
            Set
                Me("usa_bolsa") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property es_Serv_bolsa() As String
            Get
                Return CType(Me("es_Serv_bolsa"),String)
            End Get
            Set
                Me("es_Serv_bolsa") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property bolsa_iniciada() As String
            Get
                Return CType(Me("bolsa_iniciada"),String)
            End Get
            Set
                Me("bolsa_iniciada") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property seg_entre_imagenes() As String
            Get
                Return CType(Me("seg_entre_imagenes"),String)
            End Get
            Set
                Me("seg_entre_imagenes") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property min_entre_revisiones() As String
            Get
                Return CType(Me("min_entre_revisiones"),String)
            End Get
            Set
                Me("min_entre_revisiones") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("90")>  _
        Public Property segundos_duracion_crack() As String
            Get
                Return CType(Me("segundos_duracion_crack"),String)
            End Get
            Set
                Me("segundos_duracion_crack") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property seg_entre_imagenes_crack() As String
            Get
                Return CType(Me("seg_entre_imagenes_crack"),String)
            End Get
            Set
                Me("seg_entre_imagenes_crack") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property audio_Crack() As String
            Get
                Return CType(Me("audio_Crack"),String)
            End Get
            Set
                Me("audio_Crack") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property en_Crack() As String
            Get
                Return CType(Me("en_Crack"),String)
            End Get
            Set
                Me("en_Crack") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property solo_encargado_recargar() As String
            Get
                Return CType(Me("solo_encargado_recargar"),String)
            End Get
            Set
                Me("solo_encargado_recargar") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property usa_rec_Grat() As String
            Get
                Return CType(Me("usa_rec_Grat"),String)
            End Get
            Set
                Me("usa_rec_Grat") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property n_copias() As String
            Get
                Return CType(Me("n_copias"),String)
            End Get
            Set
                Me("n_copias") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property n_m_mas() As String
            Get
                Return CType(Me("n_m_mas"),String)
            End Get
            Set
                Me("n_m_mas") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property usar_pirotecnia() As String
            Get
                Return CType(Me("usar_pirotecnia"),String)
            End Get
            Set
                Me("usar_pirotecnia") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property usar_promo3x2() As String
            Get
                Return CType(Me("usar_promo3x2"),String)
            End Get
            Set
                Me("usar_promo3x2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property usar_lotes() As String
            Get
                Return CType(Me("usar_lotes"),String)
            End Get
            Set
                Me("usar_lotes") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property solo_encargado_arquear() As String
            Get
                Return CType(Me("solo_encargado_arquear"),String)
            End Get
            Set
                Me("solo_encargado_arquear") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property no_mos_anot_ini() As String
            Get
                Return CType(Me("no_mos_anot_ini"),String)
            End Get
            Set
                Me("no_mos_anot_ini") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property usar_boton_cierre_rapido() As Boolean
            Get
                Return CType(Me("usar_boton_cierre_rapido"),Boolean)
            End Get
            Set
                Me("usar_boton_cierre_rapido") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property texto_ticket() As String
            Get
                Return CType(Me("texto_ticket"),String)
            End Get
            Set
                Me("texto_ticket") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property no_not_int() As String
            Get
                Return CType(Me("no_not_int"),String)
            End Get
            Set
                Me("no_not_int") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property t_bolsa() As String
            Get
                Return CType(Me("t_bolsa"),String)
            End Get
            Set
                Me("t_bolsa") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property n_bolsa() As String
            Get
                Return CType(Me("n_bolsa"),String)
            End Get
            Set
                Me("n_bolsa") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property f_bolsa() As String
            Get
                Return CType(Me("f_bolsa"),String)
            End Get
            Set
                Me("f_bolsa") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property op_vent() As String
            Get
                Return CType(Me("op_vent"),String)
            End Get
            Set
                Me("op_vent") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property op_fam() As String
            Get
                Return CType(Me("op_fam"),String)
            End Get
            Set
                Me("op_fam") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property nom_loc_arq() As String
            Get
                Return CType(Me("nom_loc_arq"),String)
            End Get
            Set
                Me("nom_loc_arq") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property nom_sum_cont_y_rec() As String
            Get
                Return CType(Me("nom_sum_cont_y_rec"),String)
            End Get
            Set
                Me("nom_sum_cont_y_rec") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property no_00_100() As String
            Get
                Return CType(Me("no_00_100"),String)
            End Get
            Set
                Me("no_00_100") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property alta_Stock_Alta() As String
            Get
                Return CType(Me("alta_Stock_Alta"),String)
            End Get
            Set
                Me("alta_Stock_Alta") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property insertar_etiquetas_lista_a_Stock() As String
            Get
                Return CType(Me("insertar_etiquetas_lista_a_Stock"),String)
            End Get
            Set
                Me("insertar_etiquetas_lista_a_Stock") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property op_line() As String
            Get
                Return CType(Me("op_line"),String)
            End Get
            Set
                Me("op_line") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property no_mesas() As String
            Get
                Return CType(Me("no_mesas"),String)
            End Get
            Set
                Me("no_mesas") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property no_rec_saldo_Alta() As String
            Get
                Return CType(Me("no_rec_saldo_Alta"),String)
            End Get
            Set
                Me("no_rec_saldo_Alta") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property usa_cash_cube() As String
            Get
                Return CType(Me("usa_cash_cube"),String)
            End Get
            Set
                Me("usa_cash_cube") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property visi_c_b_ns() As Boolean
            Get
                Return CType(Me("visi_c_b_ns"),Boolean)
            End Get
            Set
                Me("visi_c_b_ns") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property c_b_ns_x() As String
            Get
                Return CType(Me("c_b_ns_x"),String)
            End Get
            Set
                Me("c_b_ns_x") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("163")>  _
        Public Property c_b_ns_y() As String
            Get
                Return CType(Me("c_b_ns_y"),String)
            End Get
            Set
                Me("c_b_ns_y") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property reconstruir_huellas() As String
            Get
                Return CType(Me("reconstruir_huellas"),String)
            End Get
            Set
                Me("reconstruir_huellas") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ul_usu() As String
            Get
                Return CType(Me("ul_usu"),String)
            End Get
            Set
                Me("ul_usu") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property usar_balanza() As String
            Get
                Return CType(Me("usar_balanza"),String)
            End Get
            Set
                Me("usar_balanza") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Puerto_Balanza() As String
            Get
                Return CType(Me("Puerto_Balanza"),String)
            End Get
            Set
                Me("Puerto_Balanza") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property pantalla_bolsa_best() As String
            Get
                Return CType(Me("pantalla_bolsa_best"),String)
            End Get
            Set
                Me("pantalla_bolsa_best") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("227")>  _
        Public Property foto_x() As String
            Get
                Return CType(Me("foto_x"),String)
            End Get
            Set
                Me("foto_x") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3")>  _
        Public Property foto_y() As String
            Get
                Return CType(Me("foto_y"),String)
            End Get
            Set
                Me("foto_y") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property visi_foto() As Boolean
            Get
                Return CType(Me("visi_foto"),Boolean)
            End Get
            Set
                Me("visi_foto") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property nombre_fondo() As String
            Get
                Return CType(Me("nombre_fondo"),String)
            End Get
            Set
                Me("nombre_fondo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Sep_superior() As String
            Get
                Return CType(Me("Sep_superior"),String)
            End Get
            Set
                Me("Sep_superior") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Impri_total_Abajo() As String
            Get
                Return CType(Me("Impri_total_Abajo"),String)
            End Get
            Set
                Me("Impri_total_Abajo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property No_int() As String
            Get
                Return CType(Me("No_int"),String)
            End Get
            Set
                Me("No_int") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TP_tpv_n() As String
            Get
                Return CType(Me("TP_tpv_n"),String)
            End Get
            Set
                Me("TP_tpv_n") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TP_NIF() As String
            Get
                Return CType(Me("TP_NIF"),String)
            End Get
            Set
                Me("TP_NIF") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TP_Telefono() As String
            Get
                Return CType(Me("TP_Telefono"),String)
            End Get
            Set
                Me("TP_Telefono") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TP_le_atendio() As String
            Get
                Return CType(Me("TP_le_atendio"),String)
            End Get
            Set
                Me("TP_le_atendio") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TP_cliente() As String
            Get
                Return CType(Me("TP_cliente"),String)
            End Get
            Set
                Me("TP_cliente") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TP_contado() As String
            Get
                Return CType(Me("TP_contado"),String)
            End Get
            Set
                Me("TP_contado") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TP_Articulo() As String
            Get
                Return CType(Me("TP_Articulo"),String)
            End Get
            Set
                Me("TP_Articulo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TP_cant() As String
            Get
                Return CType(Me("TP_cant"),String)
            End Get
            Set
                Me("TP_cant") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TP_importe() As String
            Get
                Return CType(Me("TP_importe"),String)
            End Get
            Set
                Me("TP_importe") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TP_importe_sin_descuento() As String
            Get
                Return CType(Me("TP_importe_sin_descuento"),String)
            End Get
            Set
                Me("TP_importe_sin_descuento") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TP_dto() As String
            Get
                Return CType(Me("TP_dto"),String)
            End Get
            Set
                Me("TP_dto") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TP_importe_Ahorrado() As String
            Get
                Return CType(Me("TP_importe_Ahorrado"),String)
            End Get
            Set
                Me("TP_importe_Ahorrado") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TP_dto_de_lineas() As String
            Get
                Return CType(Me("TP_dto_de_lineas"),String)
            End Get
            Set
                Me("TP_dto_de_lineas") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TP_dto_maximo() As String
            Get
                Return CType(Me("TP_dto_maximo"),String)
            End Get
            Set
                Me("TP_dto_maximo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TP_importe_ahorrado_en_dto_linea() As String
            Get
                Return CType(Me("TP_importe_ahorrado_en_dto_linea"),String)
            End Get
            Set
                Me("TP_importe_ahorrado_en_dto_linea") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TP_importe_sin_dto_de_lineas() As String
            Get
                Return CType(Me("TP_importe_sin_dto_de_lineas"),String)
            End Get
            Set
                Me("TP_importe_sin_dto_de_lineas") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TP_saldo() As String
            Get
                Return CType(Me("TP_saldo"),String)
            End Get
            Set
                Me("TP_saldo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TP_consiguio() As String
            Get
                Return CType(Me("TP_consiguio"),String)
            End Get
            Set
                Me("TP_consiguio") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TP_puntos_con_la_compra_Actual() As String
            Get
                Return CType(Me("TP_puntos_con_la_compra_Actual"),String)
            End Get
            Set
                Me("TP_puntos_con_la_compra_Actual") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TP_saldo_Actual() As String
            Get
                Return CType(Me("TP_saldo_Actual"),String)
            End Get
            Set
                Me("TP_saldo_Actual") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TP_puntos() As String
            Get
                Return CType(Me("TP_puntos"),String)
            End Get
            Set
                Me("TP_puntos") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TP_total_importe() As String
            Get
                Return CType(Me("TP_total_importe"),String)
            End Get
            Set
                Me("TP_total_importe") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TP_importe_entregado() As String
            Get
                Return CType(Me("TP_importe_entregado"),String)
            End Get
            Set
                Me("TP_importe_entregado") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TP_vueltas() As String
            Get
                Return CType(Me("TP_vueltas"),String)
            End Get
            Set
                Me("TP_vueltas") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property TP_IVA_incluido() As String
            Get
                Return CType(Me("TP_IVA_incluido"),String)
            End Get
            Set
                Me("TP_IVA_incluido") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property redondear_5cent() As String
            Get
                Return CType(Me("redondear_5cent"),String)
            End Get
            Set
                Me("redondear_5cent") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property multi_combi() As String
            Get
                Return CType(Me("multi_combi"),String)
            End Get
            Set
                Me("multi_combi") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ocultar_ayuda_tpv() As String
            Get
                Return CType(Me("ocultar_ayuda_tpv"),String)
            End Get
            Set
                Me("ocultar_ayuda_tpv") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ocultar_ayuda_tpv_2() As String
            Get
                Return CType(Me("ocultar_ayuda_tpv_2"),String)
            End Get
            Set
                Me("ocultar_ayuda_tpv_2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property usa_lotes() As String
            Get
                Return CType(Me("usa_lotes"),String)
            End Get
            Set
                Me("usa_lotes") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property usa_fecha_caducidad() As String
            Get
                Return CType(Me("usa_fecha_caducidad"),String)
            End Get
            Set
                Me("usa_fecha_caducidad") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property impr_rece() As String
            Get
                Return CType(Me("impr_rece"),String)
            End Get
            Set
                Me("impr_rece") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property no_teclado_en_pantalla() As String
            Get
                Return CType(Me("no_teclado_en_pantalla"),String)
            End Get
            Set
                Me("no_teclado_en_pantalla") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Impri_n_cuenta() As String
            Get
                Return CType(Me("Impri_n_cuenta"),String)
            End Get
            Set
                Me("Impri_n_cuenta") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3306")>  _
        Public Property port_servidor_principal() As String
            Get
                Return CType(Me("port_servidor_principal"),String)
            End Get
            Set
                Me("port_servidor_principal") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("3306")>  _
        Public Property port_servidor_local() As String
            Get
                Return CType(Me("port_servidor_local"),String)
            End Get
            Set
                Me("port_servidor_local") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property LIC_DK() As String
            Get
                Return CType(Me("LIC_DK"),String)
            End Get
            Set
                Me("LIC_DK") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ip_paytef() As String
            Get
                Return CType(Me("ip_paytef"),String)
            End Get
            Set
                Me("ip_paytef") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("8888")>  _
        Public Property port_paytef() As String
            Get
                Return CType(Me("port_paytef"),String)
            End Get
            Set
                Me("port_paytef") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property cod_term_paytef() As String
            Get
                Return CType(Me("cod_term_paytef"),String)
            End Get
            Set
                Me("cod_term_paytef") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property tcod_paytef() As String
            Get
                Return CType(Me("tcod_paytef"),String)
            End Get
            Set
                Me("tcod_paytef") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property usar_paytef() As String
            Get
                Return CType(Me("usar_paytef"),String)
            End Get
            Set
                Me("usar_paytef") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property impri_paytef() As String
            Get
                Return CType(Me("impri_paytef"),String)
            End Get
            Set
                Me("impri_paytef") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property n_copias_recibo() As String
            Get
                Return CType(Me("n_copias_recibo"),String)
            End Get
            Set
                Me("n_copias_recibo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property impri_logo_paytef() As String
            Get
                Return CType(Me("impri_logo_paytef"),String)
            End Get
            Set
                Me("impri_logo_paytef") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property impr_ticket_separado_grupo() As String
            Get
                Return CType(Me("impr_ticket_separado_grupo"),String)
            End Get
            Set
                Me("impr_ticket_separado_grupo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property impresora_cocina_2() As String
            Get
                Return CType(Me("impresora_cocina_2"),String)
            End Get
            Set
                Me("impresora_cocina_2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property impr_num_ped() As Boolean
            Get
                Return CType(Me("impr_num_ped"),Boolean)
            End Get
            Set
                Me("impr_num_ped") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property impr_58mm() As String
            Get
                Return CType(Me("impr_58mm"),String)
            End Get
            Set
                Me("impr_58mm") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property setting() As Boolean
            Get
                Return CType(Me("setting"),Boolean)
            End Get
            Set
                Me("setting") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property usa_sub() As String
            Get
                Return CType(Me("usa_sub"),String)
            End Get
            Set
                Me("usa_sub") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property impr_direc_tel() As Boolean
            Get
                Return CType(Me("impr_direc_tel"),Boolean)
            End Get
            Set
                Me("impr_direc_tel") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property imp_mov_caja() As String
            Get
                Return CType(Me("imp_mov_caja"),String)
            End Get
            Set
                Me("imp_mov_caja") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property no_imp_ano_caja() As String
            Get
                Return CType(Me("no_imp_ano_caja"),String)
            End Get
            Set
                Me("no_imp_ano_caja") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property usar_boton_ult_ticket() As Boolean
            Get
                Return CType(Me("usar_boton_ult_ticket"),Boolean)
            End Get
            Set
                Me("usar_boton_ult_ticket") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property usar_firma() As Boolean
            Get
                Return CType(Me("usar_firma"),Boolean)
            End Get
            Set
                Me("usar_firma") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property texto_firma() As String
            Get
                Return CType(Me("texto_firma"),String)
            End Get
            Set
                Me("texto_firma") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property impresora_etiquetas() As String
            Get
                Return CType(Me("impresora_etiquetas"),String)
            End Get
            Set
                Me("impresora_etiquetas") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property impri_hoja_alta() As String
            Get
                Return CType(Me("impri_hoja_alta"),String)
            End Get
            Set
                Me("impri_hoja_alta") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ruta_anexo() As String
            Get
                Return CType(Me("ruta_anexo"),String)
            End Get
            Set
                Me("ruta_anexo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property usar_dni() As String
            Get
                Return CType(Me("usar_dni"),String)
            End Get
            Set
                Me("usar_dni") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property puerto_dni() As String
            Get
                Return CType(Me("puerto_dni"),String)
            End Get
            Set
                Me("puerto_dni") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property np() As String
            Get
                Return CType(Me("np"),String)
            End Get
            Set
                Me("np") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Zenbera")>  _
        Public Property clave_np() As String
            Get
                Return CType(Me("clave_np"),String)
            End Get
            Set
                Me("clave_np") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property vent_emer() As String
            Get
                Return CType(Me("vent_emer"),String)
            End Get
            Set
                Me("vent_emer") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property puerto_pcr() As String
            Get
                Return CType(Me("puerto_pcr"),String)
            End Get
            Set
                Me("puerto_pcr") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("8")>  _
        Public Property tam_tarj() As String
            Get
                Return CType(Me("tam_tarj"),String)
            End Get
            Set
                Me("tam_tarj") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property USAR_PCR() As String
            Get
                Return CType(Me("USAR_PCR"),String)
            End Get
            Set
                Me("USAR_PCR") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property mandar_pass() As String
            Get
                Return CType(Me("mandar_pass"),String)
            End Get
            Set
                Me("mandar_pass") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property asun_email() As String
            Get
                Return CType(Me("asun_email"),String)
            End Get
            Set
                Me("asun_email") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property text_email() As String
            Get
                Return CType(Me("text_email"),String)
            End Get
            Set
                Me("text_email") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property puerto_bm() As String
            Get
                Return CType(Me("puerto_bm"),String)
            End Get
            Set
                Me("puerto_bm") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("50")>  _
        Public Property tam_tarj_bm() As String
            Get
                Return CType(Me("tam_tarj_bm"),String)
            End Get
            Set
                Me("tam_tarj_bm") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property USAR_bm_tc() As String
            Get
                Return CType(Me("USAR_bm_tc"),String)
            End Get
            Set
                Me("USAR_bm_tc") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property V_E_X() As String
            Get
                Return CType(Me("V_E_X"),String)
            End Get
            Set
                Me("V_E_X") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10")>  _
        Public Property V_E_Y() As String
            Get
                Return CType(Me("V_E_Y"),String)
            End Get
            Set
                Me("V_E_Y") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property sara_real() As String
            Get
                Return CType(Me("sara_real"),String)
            End Get
            Set
                Me("sara_real") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property no_usa_tarj() As String
            Get
                Return CType(Me("no_usa_tarj"),String)
            End Get
            Set
                Me("no_usa_tarj") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property url_sara() As String
            Get
                Return CType(Me("url_sara"),String)
            End Get
            Set
                Me("url_sara") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("C:\Program Files (x86)\BioIdenti-Cell\BioIdenti^Enrolment\GEYCE.Biometrics"& _ 
            ".BioIdentiEnrolment.exe")>  _
        Public Property rut_reg_bio() As String
            Get
                Return CType(Me("rut_reg_bio"),String)
            End Get
            Set
                Me("rut_reg_bio") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("C:\Program Files (x86)\BioIdenti-Cell\OneClick Taquilla\OneClick-Client.Taquilla"& _ 
            ".exe")>  _
        Public Property rut_ide_bio() As String
            Get
                Return CType(Me("rut_ide_bio"),String)
            End Get
            Set
                Me("rut_ide_bio") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property usa_Ticketbai() As String
            Get
                Return CType(Me("usa_Ticketbai"),String)
            End Get
            Set
                Me("usa_Ticketbai") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ant_serie_fact_ant_tbai() As String
            Get
                Return CType(Me("ant_serie_fact_ant_tbai"),String)
            End Get
            Set
                Me("ant_serie_fact_ant_tbai") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ant_tick_fact_ant_tbai() As String
            Get
                Return CType(Me("ant_tick_fact_ant_tbai"),String)
            End Get
            Set
                Me("ant_tick_fact_ant_tbai") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ant_fecha_fact_ant_tbai() As String
            Get
                Return CType(Me("ant_fecha_fact_ant_tbai"),String)
            End Get
            Set
                Me("ant_fecha_fact_ant_tbai") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ant_firma_fact_ant_tbai() As String
            Get
                Return CType(Me("ant_firma_fact_ant_tbai"),String)
            End Get
            Set
                Me("ant_firma_fact_ant_tbai") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property clase_Reg_iva() As String
            Get
                Return CType(Me("clase_Reg_iva"),String)
            End Get
            Set
                Me("clase_Reg_iva") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property hacienda_foral() As String
            Get
                Return CType(Me("hacienda_foral"),String)
            End Get
            Set
                Me("hacienda_foral") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property IngresoAComputarIRPFDiferenteBaseImpoIVA() As String
            Get
                Return CType(Me("IngresoAComputarIRPFDiferenteBaseImpoIVA"),String)
            End Get
            Set
                Me("IngresoAComputarIRPFDiferenteBaseImpoIVA") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("30")>  _
        Public Property d_val_t_def() As String
            Get
                Return CType(Me("d_val_t_def"),String)
            End Get
            Set
                Me("d_val_t_def") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property s1_serie() As String
            Get
                Return CType(Me("s1_serie"),String)
            End Get
            Set
                Me("s1_serie") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property s1_epi() As String
            Get
                Return CType(Me("s1_epi"),String)
            End Get
            Set
                Me("s1_epi") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property s2_serie() As String
            Get
                Return CType(Me("s2_serie"),String)
            End Get
            Set
                Me("s2_serie") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property s2_epi() As String
            Get
                Return CType(Me("s2_epi"),String)
            End Get
            Set
                Me("s2_epi") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property s3_serie() As String
            Get
                Return CType(Me("s3_serie"),String)
            End Get
            Set
                Me("s3_serie") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property s3_epi() As String
            Get
                Return CType(Me("s3_epi"),String)
            End Get
            Set
                Me("s3_epi") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property s4_serie() As String
            Get
                Return CType(Me("s4_serie"),String)
            End Get
            Set
                Me("s4_serie") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property s4_epi() As String
            Get
                Return CType(Me("s4_epi"),String)
            End Get
            Set
                Me("s4_epi") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property epigrafe() As String
            Get
                Return CType(Me("epigrafe"),String)
            End Get
            Set
                Me("epigrafe") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property IngresoAComputarIRPFDiferenteBaseImpoIVA1() As String
            Get
                Return CType(Me("IngresoAComputarIRPFDiferenteBaseImpoIVA1"),String)
            End Get
            Set
                Me("IngresoAComputarIRPFDiferenteBaseImpoIVA1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property IngresoAComputarIRPFDiferenteBaseImpoIVA2() As String
            Get
                Return CType(Me("IngresoAComputarIRPFDiferenteBaseImpoIVA2"),String)
            End Get
            Set
                Me("IngresoAComputarIRPFDiferenteBaseImpoIVA2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property IngresoAComputarIRPFDiferenteBaseImpoIVA3() As String
            Get
                Return CType(Me("IngresoAComputarIRPFDiferenteBaseImpoIVA3"),String)
            End Get
            Set
                Me("IngresoAComputarIRPFDiferenteBaseImpoIVA3") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property controlar_empenos() As String
            Get
                Return CType(Me("controlar_empenos"),String)
            End Get
            Set
                Me("controlar_empenos") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property tipo_etiqueta() As String
            Get
                Return CType(Me("tipo_etiqueta"),String)
            End Get
            Set
                Me("tipo_etiqueta") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property causa_no_exenta() As String
            Get
                Return CType(Me("causa_no_exenta"),String)
            End Get
            Set
                Me("causa_no_exenta") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property pass_ew() As String
            Get
                Return CType(Me("pass_ew"),String)
            End Get
            Set
                Me("pass_ew") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property cod_ew() As String
            Get
                Return CType(Me("cod_ew"),String)
            End Get
            Set
                Me("cod_ew") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property usar_skin_hostal() As Boolean
            Get
                Return CType(Me("usar_skin_hostal"),Boolean)
            End Get
            Set
                Me("usar_skin_hostal") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property codcom() As String
            Get
                Return CType(Me("codcom"),String)
            End Get
            Set
                Me("codcom") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property impr_tick_como_fact() As String
            Get
                Return CType(Me("impr_tick_como_fact"),String)
            End Get
            Set
                Me("impr_tick_como_fact") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property usar_api() As String
            Get
                Return CType(Me("usar_api"),String)
            End Get
            Set
                Me("usar_api") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property r_in() As String
            Get
                Return CType(Me("r_in"),String)
            End Get
            Set
                Me("r_in") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property r_out() As String
            Get
                Return CType(Me("r_out"),String)
            End Get
            Set
                Me("r_out") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property t_empre() As String
            Get
                Return CType(Me("t_empre"),String)
            End Get
            Set
                Me("t_empre") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property crear_img_qr_tbai() As String
            Get
                Return CType(Me("crear_img_qr_tbai"),String)
            End Get
            Set
                Me("crear_img_qr_tbai") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property importar_ventas_laguna() As String
            Get
                Return CType(Me("importar_ventas_laguna"),String)
            End Get
            Set
                Me("importar_ventas_laguna") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ult_n_f_la() As String
            Get
                Return CType(Me("ult_n_f_la"),String)
            End Get
            Set
                Me("ult_n_f_la") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ser_lag() As String
            Get
                Return CType(Me("ser_lag"),String)
            End Get
            Set
                Me("ser_lag") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property bd_lag() As String
            Get
                Return CType(Me("bd_lag"),String)
            End Get
            Set
                Me("bd_lag") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property usu_lag() As String
            Get
                Return CType(Me("usu_lag"),String)
            End Get
            Set
                Me("usu_lag") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property pas_lag() As String
            Get
                Return CType(Me("pas_lag"),String)
            End Get
            Set
                Me("pas_lag") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property por_lag() As String
            Get
                Return CType(Me("por_lag"),String)
            End Get
            Set
                Me("por_lag") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property tipo_display_secundario() As String
            Get
                Return CType(Me("tipo_display_secundario"),String)
            End Get
            Set
                Me("tipo_display_secundario") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property r_i_v() As String
            Get
                Return CType(Me("r_i_v"),String)
            End Get
            Set
                Me("r_i_v") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property r_i_e() As String
            Get
                Return CType(Me("r_i_e"),String)
            End Get
            Set
                Me("r_i_e") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.LANMETO.My.MySettings
            Get
                Return Global.LANMETO.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
