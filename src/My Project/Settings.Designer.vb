Namespace My

    ''' <summary>
    ''' The user's settings, saved in user.config by My.Settings.Save() and read back at the next start.
    ''' </summary>
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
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
        Public Property FirstTime() As Boolean
            Get
                Return CType(Me("FirstTime"), Boolean)
            End Get
            Set(value As Boolean)
                Me("FirstTime") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property CurrentFolder() As String
            Get
                Return CType(Me("CurrentFolder"), String)
            End Get
            Set(value As String)
                Me("CurrentFolder") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("10000")> _
        Public Property DisplayInterval() As Integer
            Get
                Return CType(Me("DisplayInterval"), Integer)
            End Get
            Set(value As Integer)
                Me("DisplayInterval") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Black")> _
        Public Property FrameColor() As Global.System.Drawing.Color
            Get
                Return CType(Me("FrameColor"), Global.System.Drawing.Color)
            End Get
            Set(value As Global.System.Drawing.Color)
                Me("FrameColor") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("Times New Roman, 15.75pt, style=Bold")> _
        Public Property PhotoFrameFont() As Global.System.Drawing.Font
            Get
                Return CType(Me("PhotoFrameFont"), Global.System.Drawing.Font)
            End Get
            Set(value As Global.System.Drawing.Font)
                Me("PhotoFrameFont") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property IsTopMost() As Boolean
            Get
                Return CType(Me("IsTopMost"), Boolean)
            End Get
            Set(value As Boolean)
                Me("IsTopMost") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(), _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.PhotoFrame.My.MySettings
            Get
                Return Global.PhotoFrame.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
