Namespace My
    ''' <summary>
    ''' The user-scoped settings that Form1's controls are bound to, saved when the form closes.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("E12")> _
        Public Property TXT_COMBO_LIB() As String
            Get
                Return CType(Me("TXT_COMBO_LIB"), String)
            End Get
            Set(ByVal value As String)
                Me("TXT_COMBO_LIB") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("E6")> _
        Public Property TXT_COMBO_LIB_CAP() As String
            Get
                Return CType(Me("TXT_COMBO_LIB_CAP"), String)
            End Get
            Set(ByVal value As String)
                Me("TXT_COMBO_LIB_CAP") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("5%")> _
        Public Property TXT_MAX_ERRRATE() As String
            Get
                Return CType(Me("TXT_MAX_ERRRATE"), String)
            End Get
            Set(ByVal value As String)
                Me("TXT_MAX_ERRRATE") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("5%")> _
        Public Property TXT_MAX_ERRRATE_CAP() As String
            Get
                Return CType(Me("TXT_MAX_ERRRATE_CAP"), String)
            End Get
            Set(ByVal value As String)
                Me("TXT_MAX_ERRRATE_CAP") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property TXT_DESIREDRESISTANCE() As String
            Get
                Return CType(Me("TXT_DESIREDRESISTANCE"), String)
            End Get
            Set(ByVal value As String)
                Me("TXT_DESIREDRESISTANCE") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property TXT_DESIRED_CAP() As String
            Get
                Return CType(Me("TXT_DESIRED_CAP"), String)
            End Get
            Set(ByVal value As String)
                Me("TXT_DESIRED_CAP") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property CHK_SINGLE() As Boolean
            Get
                Return CType(Me("CHK_SINGLE"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CHK_SINGLE") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property CHK_SERIAL() As Boolean
            Get
                Return CType(Me("CHK_SERIAL"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CHK_SERIAL") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property CHK_PARALLEL() As Boolean
            Get
                Return CType(Me("CHK_PARALLEL"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CHK_PARALLEL") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property CHK_SERIALANDPARALLEL() As Boolean
            Get
                Return CType(Me("CHK_SERIALANDPARALLEL"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CHK_SERIALANDPARALLEL") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property CHK_TYPE_RES() As Boolean
            Get
                Return CType(Me("CHK_TYPE_RES"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CHK_TYPE_RES") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property CHK_TYPE_CAP() As Boolean
            Get
                Return CType(Me("CHK_TYPE_CAP"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("CHK_TYPE_CAP") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.ResCapCalculator.My.MySettings
            Get
                Return Global.ResCapCalculator.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
