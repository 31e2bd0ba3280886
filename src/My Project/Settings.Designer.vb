Namespace My

    'The user settings of the program: window layout, the recently opened file and the language.
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("Normal")>
        Public Property formstate() As Global.System.Windows.Forms.FormWindowState
            Get
                Return CType(Me("formstate"), Global.System.Windows.Forms.FormWindowState)
            End Get
            Set(ByVal value As Global.System.Windows.Forms.FormWindowState)
                Me("formstate") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("1105, 800")>
        Public Property formsize() As Global.System.Drawing.Size
            Get
                Return CType(Me("formsize"), Global.System.Drawing.Size)
            End Get
            Set(ByVal value As Global.System.Drawing.Size)
                Me("formsize") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>
        Public Property formpos() As Global.System.Drawing.Point
            Get
                Return CType(Me("formpos"), Global.System.Drawing.Point)
            End Get
            Set(ByVal value As Global.System.Drawing.Point)
                Me("formpos") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("(none)")>
        Public Property zuletztgeopend() As String
            Get
                Return CType(Me("zuletztgeopend"), String)
            End Get
            Set(ByVal value As String)
                Me("zuletztgeopend") = value
            End Set
        End Property

        'language: 0 English, 1 German
        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property language() As Integer
            Get
                Return CType(Me("language"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("language") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.Foto_Editor.My.MySettings
            Get
                Return Global.Foto_Editor.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
