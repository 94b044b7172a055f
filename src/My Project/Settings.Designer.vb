Namespace My

    ''' <summary>
    ''' The program's user settings: the locations chosen in the panels and the Settings dialog.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property ContentLoadLocation() As String
            Get
                Return CType(Me("ContentLoadLocation"), String)
            End Get
            Set(value As String)
                Me("ContentLoadLocation") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property DitavalsLocation() As String
            Get
                Return CType(Me("DitavalsLocation"), String)
            End Get
            Set(value As String)
                Me("DitavalsLocation") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property DITAOTLocation() As String
            Get
                Return CType(Me("DITAOTLocation"), String)
            End Get
            Set(value As String)
                Me("DITAOTLocation") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property DevFolderLocation() As String
            Get
                Return CType(Me("DevFolderLocation"), String)
            End Get
            Set(value As String)
                Me("DevFolderLocation") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property ZipArchiveLocation() As String
            Get
                Return CType(Me("ZipArchiveLocation"), String)
            End Get
            Set(value As String)
                Me("ZipArchiveLocation") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property DitamapLocation() As String
            Get
                Return CType(Me("DitamapLocation"), String)
            End Get
            Set(value As String)
                Me("DitamapLocation") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property OnStartup_CheckUpdates() As String
            Get
                Return CType(Me("OnStartup_CheckUpdates"), String)
            End Get
            Set(value As String)
                Me("OnStartup_CheckUpdates") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.RalleVan.My.MySettings
            Get
                Return Global.RalleVan.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
