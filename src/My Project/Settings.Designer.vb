Namespace My

    ''' <summary>
    ''' The user's settings, read at start and saved by Form1 on exit.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        ''' <summary>
        ''' Milliseconds between two reads of the chat.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("1000")>
        Public Property ConnectionSpeed() As Integer
            Get
                Return CType(Me("ConnectionSpeed"), Integer)
            End Get
            Set(value As Integer)
                Me("ConnectionSpeed") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>
        Public Property WindowPosition() As Global.System.Drawing.Point
            Get
                Return CType(Me("WindowPosition"), Global.System.Drawing.Point)
            End Get
            Set(value As Global.System.Drawing.Point)
                Me("WindowPosition") = value
            End Set
        End Property

        ''' <summary>
        ''' "Yes" or "No".
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("No")>
        Public Property AlwaysOnTop() As String
            Get
                Return CType(Me("AlwaysOnTop"), String)
            End Get
            Set(value As String)
                Me("AlwaysOnTop") = value
            End Set
        End Property

        ''' <summary>
        ''' Black, Blue, Green, Orange or Purple.
        ''' </summary>
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Purple")>
        Public Property ColorTheme() As String
            Get
                Return CType(Me("ColorTheme"), String)
            End Get
            Set(value As String)
                Me("ColorTheme") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.Bingo_Card.My.MySettings
            Get
                Return Global.Bingo_Card.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
