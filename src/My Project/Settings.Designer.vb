Namespace My

    ' User-scoped settings, saved between runs by My.Settings.Save().
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("30")> _
        Public Property WarningMinutes() As Integer
            Get
                Return CType(Me("WarningMinutes"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("WarningMinutes") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property StartUpMinimized() As Boolean
            Get
                Return CType(Me("StartUpMinimized"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("StartUpMinimized") = value
            End Set
        End Property

        ' "-1" means that no language has been chosen yet.
        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("-1")> _
        Public Property Language() As String
            Get
                Return CType(Me("Language"), String)
            End Get
            Set(ByVal value As String)
                Me("Language") = value
            End Set
        End Property

        ' 0 Nudge, 1 Shy, 2 CatchMe, as the items of ComboBoxAlertMode.
        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property AlertMode() As Integer
            Get
                Return CType(Me("AlertMode"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("AlertMode") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.BeberAgua.My.MySettings
            Get
                Return Global.BeberAgua.My.MySettings.Default
            End Get
        End Property
    End Module

End Namespace
