Namespace My
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Public Shared ReadOnly Property [Default] As MySettings = Synchronized(New MySettings())

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property BamId() As String
            Get
                Return CType(Me("BamId"), String)
            End Get
            Set
                Me("BamId") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property LastSchool() As String
            Get
                Return CType(Me("LastSchool"), String)
            End Get
            Set
                Me("LastSchool") = Value
            End Set
        End Property

        ' Saved as XML to keep the fractions of a second that CheckForUpdates compares; Date.MinValue when unset.
        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.SettingsSerializeAsAttribute(Global.System.Configuration.SettingsSerializeAs.Xml)>
        Public Property LastUpdate() As Date
            Get
                Return CType(Me("LastUpdate"), Date)
            End Get
            Set
                Me("LastUpdate") = Value
            End Set
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Schools")>
        Public ReadOnly Property SchoolsFolder() As String
            Get
                Return CType(Me("SchoolsFolder"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Zalnevel")>
        Public ReadOnly Property ZalnevelFolder() As String
            Get
                Return CType(Me("ZalnevelFolder"), String)
            End Get
        End Property

        <Global.System.Configuration.ApplicationScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Updates")>
        Public ReadOnly Property UpdateFolder() As String
            Get
                Return CType(Me("UpdateFolder"), String)
            End Get
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.VallaZa.My.MySettings
            Get
                Return Global.VallaZa.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
