Namespace My

    'The six fields of Form1, kept per user between runs.
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        'Saves the settings when the application framework shuts the program down.
        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property txtUserID() As String
            Get
                Return CType(Me("txtUserID"), String)
            End Get
            Set(ByVal value As String)
                Me("txtUserID") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property txtPassword() As String
            Get
                Return CType(Me("txtPassword"), String)
            End Get
            Set(ByVal value As String)
                Me("txtPassword") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property txtSID() As String
            Get
                Return CType(Me("txtSID"), String)
            End Get
            Set(ByVal value As String)
                Me("txtSID") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property txtFileSave() As String
            Get
                Return CType(Me("txtFileSave"), String)
            End Get
            Set(ByVal value As String)
                Me("txtFileSave") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property txtLogFile() As String
            Get
                Return CType(Me("txtLogFile"), String)
            End Get
            Set(ByVal value As String)
                Me("txtLogFile") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property chkFullDMP() As Boolean
            Get
                Return CType(Me("chkFullDMP"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("chkFullDMP") = value
            End Set
        End Property
    End Class

    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.WindowsApplication1.My.MySettings
            Get
                Return Global.WindowsApplication1.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
