Namespace My

    ' The user settings of My Project/Settings.settings; the user's copy is saved on exit by
    ' MyApplication (SaveMySettingsOnExit).
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Private Shared addedHandler As Boolean

        ' Saves the settings when the program exits, as MyApplication.SaveMySettingsOnExit asks.
        Private Shared Sub AutoSaveSettings(sender As Object, e As EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub

        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                If Not addedHandler Then
                    AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                    addedHandler = True
                End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property FTPserver() As String
            Get
                Return CType(Me("FTPserver"), String)
            End Get
            Set(ByVal value As String)
                Me("FTPserver") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property FTPfolder() As String
            Get
                Return CType(Me("FTPfolder"), String)
            End Get
            Set(ByVal value As String)
                Me("FTPfolder") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property FTPname() As String
            Get
                Return CType(Me("FTPname"), String)
            End Get
            Set(ByVal value As String)
                Me("FTPname") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property FTPpassword() As String
            Get
                Return CType(Me("FTPpassword"), String)
            End Get
            Set(ByVal value As String)
                Me("FTPpassword") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property WindGraph() As Boolean
            Get
                Return CType(Me("WindGraph"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("WindGraph") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property WindProx() As Boolean
            Get
                Return CType(Me("WindProx"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("WindProx") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property WindCP() As Boolean
            Get
                Return CType(Me("WindCP"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("WindCP") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(),
         Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property DownLoad() As Boolean
            Get
                Return CType(Me("DownLoad"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("DownLoad") = value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty

        Friend ReadOnly Property Settings() As Global.EvnoTor.My.MySettings
            Get
                Return Global.EvnoTor.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
