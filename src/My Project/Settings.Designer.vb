Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(), _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "11.0.0.0"), _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cod_Admin() As String
            Get
                Return CType(Me("cod_Admin"), String)
            End Get
            Set(ByVal value As String)
                Me("cod_Admin") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property cod_usu() As String
            Get
                Return CType(Me("cod_usu"), String)
            End Get
            Set(ByVal value As String)
                Me("cod_usu") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property email() As String
            Get
                Return CType(Me("email"), String)
            End Get
            Set(ByVal value As String)
                Me("email") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property email_pendiente() As String
            Get
                Return CType(Me("email_pendiente"), String)
            End Get
            Set(ByVal value As String)
                Me("email_pendiente") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property identificaciones() As String
            Get
                Return CType(Me("identificaciones"), String)
            End Get
            Set(ByVal value As String)
                Me("identificaciones") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property id_iae() As String
            Get
                Return CType(Me("id_iae"), String)
            End Get
            Set(ByVal value As String)
                Me("id_iae") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property n_serie() As String
            Get
                Return CType(Me("n_serie"), String)
            End Get
            Set(ByVal value As String)
                Me("n_serie") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property prueba() As String
            Get
                Return CType(Me("prueba"), String)
            End Get
            Set(ByVal value As String)
                Me("prueba") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property registrado() As String
            Get
                Return CType(Me("registrado"), String)
            End Get
            Set(ByVal value As String)
                Me("registrado") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property ult_Version_autorizada() As String
            Get
                Return CType(Me("ult_Version_autorizada"), String)
            End Get
            Set(ByVal value As String)
                Me("ult_Version_autorizada") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property ult_com_iad() As String
            Get
                Return CType(Me("ult_com_iad"), String)
            End Get
            Set(ByVal value As String)
                Me("ult_com_iad") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property enviado_email() As Boolean
            Get
                Return CType(Me("enviado_email"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("enviado_email") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("2000-01-01")> _
        Public Property f_prueba() As Date
            Get
                Return CType(Me("f_prueba"), Date)
            End Get
            Set(ByVal value As Date)
                Me("f_prueba") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("2000-01-01")> _
        Public Property fecha_hasta_Asistencia() As Date
            Get
                Return CType(Me("fecha_hasta_Asistencia"), Date)
            End Get
            Set(ByVal value As Date)
                Me("fecha_hasta_Asistencia") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Unchecked")> _
        Public Property Hamster2() As Global.System.Windows.Forms.CheckState
            Get
                Return CType(Me("Hamster2"), Global.System.Windows.Forms.CheckState)
            End Get
            Set(ByVal value As Global.System.Windows.Forms.CheckState)
                Me("Hamster2") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.BELREZA.My.MySettings
            Get
                Return Global.BELREZA.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
