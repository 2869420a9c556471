Namespace My

    ''' <summary>
    ''' The program's settings (Settings.settings): the database connection, the user who signs in,
    ''' and the main screen's saved layout.
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("server=127.0.0.1;port=3306;user id=gansik;password=gansik;database=gansik;charset=utf8mb4;SslMode=None;Allow User Variables=True")>
        Public Property DBConnection() As String
            Get
                Return CType(Me("DBConnection"), String)
            End Get
            Set(value As String)
                Me("DBConnection") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("admin")>
        Public Property UserID() As String
            Get
                Return CType(Me("UserID"), String)
            End Get
            Set(value As String)
                Me("UserID") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0, 0, 0")>
        Public Property MainBounds() As Global.System.Drawing.Rectangle
            Get
                Return CType(Me("MainBounds"), Global.System.Drawing.Rectangle)
            End Get
            Set(value As Global.System.Drawing.Rectangle)
                Me("MainBounds") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property MainMaximized() As Boolean
            Get
                Return CType(Me("MainMaximized"), Boolean)
            End Get
            Set(value As Boolean)
                Me("MainMaximized") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property PastHistoryRepeat() As Boolean
            Get
                Return CType(Me("PastHistoryRepeat"), Boolean)
            End Get
            Set(value As Boolean)
                Me("PastHistoryRepeat") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>
    Friend Module MySettingsProperty
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>
        Friend ReadOnly Property Settings() As Global.mimeVia.My.MySettings
            Get
                Return Global.mimeVia.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
