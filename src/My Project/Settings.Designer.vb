Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property newitem() As String
            Get
                Return CType(Me("newitem"), String)
            End Get
            Set(ByVal value As String)
                Me("newitem") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property icon() As String
            Get
                Return CType(Me("icon"), String)
            End Get
            Set(ByVal value As String)
                Me("icon") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property autoup() As String
            Get
                Return CType(Me("autoup"), String)
            End Get
            Set(ByVal value As String)
                Me("autoup") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property visible() As String
            Get
                Return CType(Me("visible"), String)
            End Get
            Set(ByVal value As String)
                Me("visible") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("1")> _
        Public Property show() As String
            Get
                Return CType(Me("show"), String)
            End Get
            Set(ByVal value As String)
                Me("show") = value
            End Set
        End Property

    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.BS_Multi_Clipboard.My.MySettings
            Get
                Return Global.BS_Multi_Clipboard.My.MySettings.Default
            End Get
        End Property

    End Module

End Namespace
