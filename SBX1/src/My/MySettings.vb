' Gives typed, per-user access to the program's settings through one shared
' ApplicationSettingsBase instance that callers reach as My.Settings. Each property reads or
' writes a named entry through the base class indexer and converts it with CType, falling back to
' the value in its DefaultSettingValue attribute when nothing has been stored for the user. In a
' Windows Forms build, the first read of Default attaches a Shutdown handler once, so settings are
' saved at exit when SaveMySettingsOnExit is on. The MySettingsProperty module forwards to Default
' so code can write My.Settings.Name without naming the class.
Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "12.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        ''' <summary>
        ''' Synchronized wraps the instance so property reads and writes on the base class are
        ''' thread-safe. The instance is built when the class is first used, and every caller then
        ''' shares it.
        ''' </summary>
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    ''' <summary>
    ''' Becomes True once AutoSaveSettings has been attached to Shutdown, so later reads of Default
    ''' do not attach it again and the settings are not saved twice at exit.
    ''' </summary>
    Private Shared addedHandler As Boolean

    ''' <summary>
    ''' Only used to serialize the one-time handler attach in Default.
    ''' </summary>
    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(ByVal sender As Global.System.Object, ByVal e As Global.System.EventArgs)
        ' Saves only while the application's SaveMySettingsOnExit flag is set. Otherwise, values
        ' changed at run time are kept only if other code calls Save.
        If My.Application.SaveMySettingsOnExit Then
            My.Settings.Save()
        End If
    End Sub
#End If
#End Region
        
        Public Shared ReadOnly Property [Default]() As MySettings
            Get
                
#If _MyType = "WindowsForms" Then
               ' The outer test lets every call after the first skip the lock. The inner test,
               ' made while holding the lock, stops two threads that both passed the outer test
               ' from each adding the handler.
               If Not addedHandler Then
                    SyncLock addedHandlerLockObject
                        If Not addedHandler Then
                            AddHandler My.Application.Shutdown, AddressOf AutoSaveSettings
                            addedHandler = True
                        End If
                    End SyncLock
                End If
#End If
                ' The same shared instance is returned whether or not the handler code is compiled
                ' in.
                Return defaultInstance
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("20")>  _
        Public Property VATRate() As String
            Get
                ' The indexer is keyed by the setting name and returns Object, so the key must
                ' match the declared property name exactly. A misspelt key raises
                ' SettingsPropertyNotFoundException rather than returning Nothing.
                Return CType(Me("VATRate"),String)
            End Get
            Set
                ' A write changes only the in-memory value. Because the setting is user-scoped, it
                ' reaches the user's config file only when Save runs, for example from
                ' AutoSaveSettings at shutdown.
                Me("VATRate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("OrderData.xml")>  _
        Public Property FileName() As String
            Get
                ' The default is a bare file name with no folder, so it resolves against the
                ' working directory of whatever code opens it.
                Return CType(Me("FileName"),String)
            End Get
            Set
                Me("FileName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property SingleScreen() As Boolean
            Get
                ' The stored text, "True" by default, is converted to Boolean by the settings
                ' system before this cast. A user value that cannot be converted falls back to the
                ' default.
                Return CType(Me("SingleScreen"),Boolean)
            End Get
            Set
                Me("SingleScreen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("c:\vpro\work\sb\temp")>  _
        Public Property ReturnFilePath() As String
            Get
                Return CType(Me("ReturnFilePath"),String)
            End Get
            Set
                Me("ReturnFilePath") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1.0")>  _
        Public Property Zoom() As Decimal
            Get
                ' A Decimal with a default of 1.0. Code that applies it as a scale factor receives
                ' exactly 1 unless the user has changed it.
                Return CType(Me("Zoom"),Decimal)
            End Get
            Set
                Me("Zoom") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("YOUR_PASSWORD")>  _
        Public Property SBPassword() As String
            Get
                ' Like every property here, this is user-scoped, so each Windows user profile
                ' keeps its own value.
                Return CType(Me("SBPassword"),String)
            End Get
            Set
                Me("SBPassword") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("demouser")>  _
        Public Property SBUserName() As String
            Get
                Return CType(Me("SBUserName"),String)
            End Get
            Set
                Me("SBUserName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://club.booking.example/dashboard/")>  _
        Public Property SportsBookerAddress() As String
            Get
                Return CType(Me("SportsBookerAddress"),String)
            End Get
            Set
                Me("SportsBookerAddress") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ProxyServerPort() As String
            Get
                ' Kept as a String with an empty default, so "no port set" is the empty string,
                ' not zero. Callers must parse it before using it as a number.
                Return CType(Me("ProxyServerPort"),String)
            End Get
            Set
                Me("ProxyServerPort") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ProxyServerUserName() As String
            Get
                Return CType(Me("ProxyServerUserName"),String)
            End Get
            Set
                Me("ProxyServerUserName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ProxyServerPassword() As String
            Get
                Return CType(Me("ProxyServerPassword"),String)
            End Get
            Set
                Me("ProxyServerPassword") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property ProxyServerAddress() As String
            Get
                ' All four proxy settings default to empty, so code that builds a proxy can test
                ' this address for empty before using the port and credentials.
                Return CType(Me("ProxyServerAddress"),String)
            End Get
            Set
                Me("ProxyServerAddress") = value
            End Set
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.SBX1.My.MySettings
            Get
                ' Goes through Default rather than defaultInstance, so the first use of
                ' My.Settings also triggers the one-time Shutdown handler attach.
                Return Global.SBX1.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
