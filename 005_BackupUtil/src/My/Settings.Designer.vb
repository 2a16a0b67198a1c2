Namespace My

    ''' <summary>Settings.settings: the backup destinations, kept per user.</summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property UpgradeRequired() As Boolean
            Get
                Return CType(Me("UpgradeRequired"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("UpgradeRequired") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property BackupDestDir_DB() As String
            Get
                Return CType(Me("BackupDestDir_DB"), String)
            End Get
            Set(ByVal value As String)
                Me("BackupDestDir_DB") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property BackupDestDir_Files() As String
            Get
                Return CType(Me("BackupDestDir_Files"), String)
            End Get
            Set(ByVal value As String)
                Me("BackupDestDir_Files") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.BackupUtil.My.MySettings
            Get
                Return Global.BackupUtil.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
