'------------------------------------------------------------------------------
' The program's user settings (My.Settings), as listed in Settings.settings.
'------------------------------------------------------------------------------

Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property updateRequired() As Boolean
            Get
                Return CType(Me("updateRequired"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("updateRequired") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property keepOnTop() As Boolean
            Get
                Return CType(Me("keepOnTop"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("keepOnTop") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("-2")> _
        Public Property audChk() As String
            Get
                Return CType(Me("audChk"), String)
            End Get
            Set(ByVal value As String)
                Me("audChk") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property orgName() As String
            Get
                Return CType(Me("orgName"), String)
            End Get
            Set(ByVal value As String)
                Me("orgName") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property keyNum() As String
            Get
                Return CType(Me("keyNum"), String)
            End Get
            Set(ByVal value As String)
                Me("keyNum") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property showToolTips() As Boolean
            Get
                Return CType(Me("showToolTips"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("showToolTips") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property eulaOK() As Boolean
            Get
                Return CType(Me("eulaOK"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("eulaOK") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property selectedMixer() As String
            Get
                Return CType(Me("selectedMixer"), String)
            End Get
            Set(ByVal value As String)
                Me("selectedMixer") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("<?xml version=""1.0"" encoding=""utf-16""?>" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "<ArrayOfString xmlns:xsi=""http://www.w3.org/2001/XMLSchema-instance"" xmlns:xsd=""http://www.w3.org/2001/XMLSchema"" />")> _
        Public Property recent() As Global.System.Collections.Specialized.StringCollection
            Get
                Return CType(Me("recent"), Global.System.Collections.Specialized.StringCollection)
            End Get
            Set(ByVal value As Global.System.Collections.Specialized.StringCollection)
                Me("recent") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property sfxCymbal() As Boolean
            Get
                Return CType(Me("sfxCymbal"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("sfxCymbal") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property sfxPath() As String
            Get
                Return CType(Me("sfxPath"), String)
            End Get
            Set(ByVal value As String)
                Me("sfxPath") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("100")> _
        Public Property sfxVol() As Integer
            Get
                Return CType(Me("sfxVol"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("sfxVol") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.Lesson_Timer_3.My.MySettings
            Get
                Return Global.Lesson_Timer_3.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
