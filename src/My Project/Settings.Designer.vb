Namespace My

    ''' <summary>
    ''' The user's choices, kept between runs; Reset brings back the defaults below.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property OutputFolder() As String
            Get
                Return CType(Me("OutputFolder"), String)
            End Get
            Set(ByVal value As String)
                Me("OutputFolder") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property InputFolder() As String
            Get
                Return CType(Me("InputFolder"), String)
            End Get
            Set(ByVal value As String)
                Me("InputFolder") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property LastExtension() As String
            Get
                Return CType(Me("LastExtension"), String)
            End Get
            Set(ByVal value As String)
                Me("LastExtension") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property LastProfile() As String
            Get
                Return CType(Me("LastProfile"), String)
            End Get
            Set(ByVal value As String)
                Me("LastProfile") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property LastProfileName() As String
            Get
                Return CType(Me("LastProfileName"), String)
            End Get
            Set(ByVal value As String)
                Me("LastProfileName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property ShowProgressWindow() As Boolean
            Get
                Return CType(Me("ShowProgressWindow"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("ShowProgressWindow") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property Multithread() As Boolean
            Get
                Return CType(Me("Multithread"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Multithread") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("2")> _
        Public Property Threads() As Integer
            Get
                Return CType(Me("Threads"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("Threads") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("DejaVu Sans, 9pt")> _
        Public Property TextFont() As Global.System.Drawing.Font
            Get
                Return CType(Me("TextFont"), Global.System.Drawing.Font)
            End Get
            Set(ByVal value As Global.System.Drawing.Font)
                Me("TextFont") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("DejaVu Sans, 9pt")> _
        Public Property ListFont() As Global.System.Drawing.Font
            Get
                Return CType(Me("ListFont"), Global.System.Drawing.Font)
            End Get
            Set(ByVal value As Global.System.Drawing.Font)
                Me("ListFont") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("DejaVu Sans Mono, 9pt")> _
        Public Property MonoFont() As Global.System.Drawing.Font
            Get
                Return CType(Me("MonoFont"), Global.System.Drawing.Font)
            End Get
            Set(ByVal value As Global.System.Drawing.Font)
                Me("MonoFont") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Normal")> _
        Public Property TabStyles() As String
            Get
                Return CType(Me("TabStyles"), String)
            End Get
            Set(ByVal value As String)
                Me("TabStyles") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("Normal")> _
        Public Property ButtonStyles() As String
            Get
                Return CType(Me("ButtonStyles"), String)
            End Get
            Set(ByVal value As String)
                Me("ButtonStyles") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.MELTEDOR.My.MySettings
            Get
                Return Global.MELTEDOR.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
