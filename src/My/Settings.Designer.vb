Namespace My
    
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "8.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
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
        
        <Global.System.Configuration.DefaultSettingValueAttribute("True"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.UserScopedSettingAttribute()>  _
        Public Property FirstRun() As Boolean
            Get
                Return CType(Me("FirstRun"),Boolean)
            End Get
            Set
                Me("FirstRun") = value
            End Set
        End Property
        
        <Global.System.Configuration.DefaultSettingValueAttribute("0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.UserScopedSettingAttribute()>  _
        Public Property Network() As Integer
            Get
                Return CType(Me("Network"),Integer)
            End Get
            Set
                Me("Network") = value
            End Set
        End Property
        
        <Global.System.Configuration.DefaultSettingValueAttribute(""),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.UserScopedSettingAttribute()>  _
        Public Property Proxy_Server() As String
            Get
                Return CType(Me("Proxy_Server"),String)
            End Get
            Set
                Me("Proxy_Server") = value
            End Set
        End Property
        
        <Global.System.Configuration.DefaultSettingValueAttribute(""),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.UserScopedSettingAttribute()>  _
        Public Property Proxy_User() As String
            Get
                Return CType(Me("Proxy_User"),String)
            End Get
            Set
                Me("Proxy_User") = value
            End Set
        End Property
        
        <Global.System.Configuration.DefaultSettingValueAttribute(""),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.UserScopedSettingAttribute()>  _
        Public Property Proxy_Pwd() As String
            Get
                Return CType(Me("Proxy_Pwd"),String)
            End Get
            Set
                Me("Proxy_Pwd") = value
            End Set
        End Property
        
        <Global.System.Configuration.DefaultSettingValueAttribute("8080"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.UserScopedSettingAttribute()>  _
        Public Property Proxy_Port() As Integer
            Get
                Return CType(Me("Proxy_Port"),Integer)
            End Get
            Set
                Me("Proxy_Port") = value
            End Set
        End Property
        
        <Global.System.Configuration.DefaultSettingValueAttribute("0"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.UserScopedSettingAttribute()>  _
        Public Property ColorVariation() As Integer
            Get
                Return CType(Me("ColorVariation"),Integer)
            End Get
            Set
                Me("ColorVariation") = value
            End Set
        End Property
        
        <Global.System.Configuration.DefaultSettingValueAttribute("False"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.UserScopedSettingAttribute()>  _
        Public Property AutoUpdate() As Boolean
            Get
                Return CType(Me("AutoUpdate"),Boolean)
            End Get
            Set
                Me("AutoUpdate") = value
            End Set
        End Property
        
        <Global.System.Configuration.DefaultSettingValueAttribute("300000"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.UserScopedSettingAttribute()>  _
        Public Property AutoUpdateTime() As Integer
            Get
                Return CType(Me("AutoUpdateTime"),Integer)
            End Get
            Set
                Me("AutoUpdateTime") = value
            End Set
        End Property
        
        <Global.System.Configuration.DefaultSettingValueAttribute("False"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.UserScopedSettingAttribute()>  _
        Public Property WindowActive() As Boolean
            Get
                Return CType(Me("WindowActive"),Boolean)
            End Get
            Set
                Me("WindowActive") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property WindowMinimized() As Boolean
            Get
                Return CType(Me("WindowMinimized"),Boolean)
            End Get
            Set
                Me("WindowMinimized") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("10000")>  _
        Public Property PowerResume() As Integer
            Get
                Return CType(Me("PowerResume"),Integer)
            End Get
            Set
                Me("PowerResume") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property PowerResumeEnable() As Boolean
            Get
                Return CType(Me("PowerResumeEnable"),Boolean)
            End Get
            Set
                Me("PowerResumeEnable") = value
            End Set
        End Property
        
        <Global.System.Configuration.DefaultSettingValueAttribute("False"),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.UserScopedSettingAttribute()>  _
        Public Property DisableGlobalHost() As Boolean
            Get
                Return CType(Me("DisableGlobalHost"),Boolean)
            End Get
            Set
                Me("DisableGlobalHost") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://checkip.dyndns.org/")>  _
        Public ReadOnly Property IPCheckServer() As String
            Get
                Return CType(Me("IPCheckServer"),String)
            End Get
        End Property
        
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.IPチェッカー.My.MySettings
            Get
                Return Global.IPチェッカー.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
