Imports System.Configuration

Namespace My
    ''' <summary>
    ''' The user settings: the Web Store login that Credentials keeps. They are saved when the
    ''' program shuts down, as My.Application's SaveMySettingsOnExit asks.
    ''' </summary>
    Partial Friend NotInheritable Class MySettings
        Inherits ApplicationSettingsBase

        ''' <summary>
        ''' The only instance, since the constructor is private. It is wrapped by Synchronized so
        ''' that threads can share it, and all code reaches it through Default or My.Settings.
        ''' </summary>
        Private Shared ReadOnly defaultInstance As MySettings = CType(Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default] As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        Private Sub New()
            ' Writes the values back when the application shuts down, but only while
            ' SaveMySettingsOnExit is on.
            AddHandler My.Application.Shutdown, Sub() If My.Application.SaveMySettingsOnExit Then Save()
        End Sub

        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property EmailAddress As String
            Get
                ' The key must equal the property's name, because ApplicationSettingsBase finds
                ' settings by property names. A value never saved reads as the empty string.
                Return CStr(Me("EmailAddress"))
            End Get
            Set(value As String)
                Me("EmailAddress") = value
            End Set
        End Property

        <UserScopedSetting(), DefaultSettingValue("")>
        Public Property Password As String
            Get
                Return CStr(Me("Password"))
            End Get
            Set(value As String)
                Me("Password") = value
            End Set
        End Property
    End Class

    <HideModuleName()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings As MySettings
            Get
                Return MySettings.Default
            End Get
        End Property
    End Module
End Namespace
