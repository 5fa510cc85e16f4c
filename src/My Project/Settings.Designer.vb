Imports System.Configuration

Namespace My
    ''' <summary>
    ''' Settings bound to the main form's Show Page and Remember Me boxes, saved per user on exit,
    ''' and to the site's address.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits ApplicationSettingsBase

        Public Shared ReadOnly Property [Default] As MySettings = CType(Synchronized(New MySettings()), MySettings)

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property DisplayWebPageSetting As Boolean
            Get
                Return CType(Me("DisplayWebPageSetting"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DisplayWebPageSetting") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("True")>
        Public Property RememberMeSetting As Boolean
            Get
                Return CType(Me("RememberMeSetting"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("RememberMeSetting") = value
            End Set
        End Property

        ''' <summary>
        ''' Application-scoped, so that Pretweet.exe.config can point the program at another site:
        ''' Mono reads application settings from it, but not the defaults of user settings.
        ''' </summary>
        <ApplicationScopedSetting(), DefaultSettingValue("https://twitter.com/")>
        Public ReadOnly Property TwitterForumUrlSetting As String
            Get
                Return CType(Me("TwitterForumUrlSetting"), String)
            End Get
        End Property
    End Class
End Namespace
