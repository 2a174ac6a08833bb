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

        'Mono saves a setting that still holds its default value as an empty string. Marking every
        'value as set before the save keeps the defaults.
        Private Sub MySettings_SettingsSaving(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.SettingsSaving
            For Each value As Global.System.Configuration.SettingsPropertyValue In PropertyValues
                value.PropertyValue = value.PropertyValue
            Next
        End Sub

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("en-US")> _
        Public Property language() As String
            Get
                Return CType(Me("language"), String)
            End Get
            Set(ByVal value As String)
                Me("language") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("yes")> _
        Public Property firstrun() As String
            Get
                Return CType(Me("firstrun"), String)
            End Get
            Set(ByVal value As String)
                Me("firstrun") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("no")> _
        Public Property monitor() As String
            Get
                Return CType(Me("monitor"), String)
            End Get
            Set(ByVal value As String)
                Me("monitor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("no")> _
        Public Property checkupdate() As String
            Get
                Return CType(Me("checkupdate"), String)
            End Get
            Set(ByVal value As String)
                Me("checkupdate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("processlibrary.com")> _
        Public Property searchengine() As String
            Get
                Return CType(Me("searchengine"), String)
            End Get
            Set(ByVal value As String)
                Me("searchengine") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("http://updates.example")> _
        Public Property updateserver() As String
            Get
                Return CType(Me("updateserver"), String)
            End Get
            Set(ByVal value As String)
                Me("updateserver") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.My.MySettings
            Get
                Return Global.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
