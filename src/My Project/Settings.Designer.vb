Namespace My

    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()> _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase

        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings), MySettings)

#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
        Private Shared addedHandler As Boolean

        Private Shared addedHandlerLockObject As New Object

        <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
        Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
            If My.Application.SaveMySettingsOnExit Then
                My.Settings.Save()
            End If
        End Sub
#End If
#End Region

        Public Shared ReadOnly Property [Default]() As MySettings
            Get

#If _MyType = "WindowsForms" Then
                If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                Return defaultInstance
            End Get
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("30")> _
        Public Property connectiontimeout() As Integer
            Get
                Return CType(Me("connectiontimeout"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("connectiontimeout") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("30")> _
        Public Property readtimeout() As Integer
            Get
                Return CType(Me("readtimeout"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("readtimeout") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property Processlog() As Boolean
            Get
                Return CType(Me("Processlog"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Processlog") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property processheader() As Boolean
            Get
                Return CType(Me("processheader"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("processheader") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("True")> _
        Public Property Automatic() As Boolean
            Get
                Return CType(Me("Automatic"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("Automatic") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property proxy() As Boolean
            Get
                Return CType(Me("proxy"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("proxy") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property proxyaddress() As String
            Get
                Return CType(Me("proxyaddress"), String)
            End Get
            Set(ByVal value As String)
                Me("proxyaddress") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("0")> _
        Public Property proxyport() As Integer
            Get
                Return CType(Me("proxyport"), Integer)
            End Get
            Set(ByVal value As Integer)
                Me("proxyport") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("False")> _
        Public Property proxyauth() As Boolean
            Get
                Return CType(Me("proxyauth"), Boolean)
            End Get
            Set(ByVal value As Boolean)
                Me("proxyauth") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property ProxyUser() As String
            Get
                Return CType(Me("ProxyUser"), String)
            End Get
            Set(ByVal value As String)
                Me("ProxyUser") = value
            End Set
        End Property

        <Global.System.Configuration.UserScopedSettingAttribute(), _
         Global.System.Configuration.DefaultSettingValueAttribute("")> _
        Public Property ProxyPass() As String
            Get
                Return CType(Me("ProxyPass"), String)
            End Get
            Set(ByVal value As String)
                Me("ProxyPass") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My

    <Global.Microsoft.VisualBasic.HideModuleNameAttribute()> _
    Friend Module MySettingsProperty

        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")> _
        Friend ReadOnly Property Settings() As Global.BounceDetector.My.MySettings
            Get
                Return Global.BounceDetector.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
