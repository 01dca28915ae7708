Namespace My
    ' The user-scoped settings the program reads; Save keeps them per user.
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()), MySettings)

        Private Shared addedHandler As Boolean

        ' SaveMySettingsOnExit: the settings are saved when the application shuts down.
        Private Shared Sub AutoSaveSettings(sender As Object, e As EventArgs)
            If My.Application.SaveMySettingsOnExit Then My.Settings.Save()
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

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property upgradesettings() As Boolean
            Get
                Return CType(Me("upgradesettings"), Boolean)
            End Get
            Set
                Me("upgradesettings") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property username() As String
            Get
                Return CType(Me("username"), String)
            End Get
            Set
                Me("username") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property password() As String
            Get
                Return CType(Me("password"), String)
            End Get
            Set
                Me("password") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property recordingfolder() As String
            Get
                Return CType(Me("recordingfolder"), String)
            End Get
            Set
                Me("recordingfolder") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("False")>
        Public Property clearsearch() As Boolean
            Get
                Return CType(Me("clearsearch"), Boolean)
            End Get
            Set
                Me("clearsearch") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("True")>
        Public Property usesecure() As Boolean
            Get
                Return CType(Me("usesecure"), Boolean)
            End Get
            Set
                Me("usesecure") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("ts")>
        Public Property recordingtype() As String
            Get
                Return CType(Me("recordingtype"), String)
            End Get
            Set
                Me("recordingtype") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("ts")>
        Public Property streamtype() As String
            Get
                Return CType(Me("streamtype"), String)
            End Get
            Set
                Me("streamtype") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("")>
        Public Property aspectratio() As String
            Get
                Return CType(Me("aspectratio"), String)
            End Get
            Set
                Me("aspectratio") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("100")>
        Public Property volume() As String
            Get
                Return CType(Me("volume"), String)
            End Get
            Set
                Me("volume") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property popoutwidth() As Integer
            Get
                Return CType(Me("popoutwidth"), Integer)
            End Get
            Set
                Me("popoutwidth") = Value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), Global.System.Configuration.DefaultSettingValueAttribute("0")>
        Public Property popoutheight() As Integer
            Get
                Return CType(Me("popoutheight"), Integer)
            End Get
            Set
                Me("popoutheight") = Value
            End Set
        End Property
    End Class

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()>
    Friend Module MySettingsProperty
        Friend ReadOnly Property Settings() As Global.ValvaTro.My.MySettings
            Get
                Return Global.ValvaTro.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
