Namespace My

    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Synchronized(New MySettings()), MySettings)

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSetting(), Global.System.Configuration.DefaultSettingValue("")> _
        Public Property Text() As String
            Get
                Return CStr(Me("Text"))
            End Get
            Set(ByVal value As String)
                Me("Text") = value
            End Set
        End Property
    End Class

    Partial Friend Class MyApplication

        Private Sub AutoSaveSettings(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shutdown
            If SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub
    End Class

    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As MySettings
            Get
                Return MySettings.Default
            End Get
        End Property
    End Module
End Namespace
