Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "10.0.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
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
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0, 0")>  _
        Public Property frmMain_Location() As Global.System.Drawing.Point
            Get
                Return CType(Me("frmMain_Location"),Global.System.Drawing.Point)
            End Get
            Set
                Me("frmMain_Location") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("MadAppLauncher files (*.mal)|*.mal")>  _
        Public ReadOnly Property fileType() As String
            Get
                Return CType(Me("fileType"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property mnuViewAlwaysontop() As Boolean
            Get
                Return CType(Me("mnuViewAlwaysontop"),Boolean)
            End Get
            Set
                Me("mnuViewAlwaysontop") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property mnuViewAlwayscenteronscreen() As Boolean
            Get
                Return CType(Me("mnuViewAlwayscenteronscreen"),Boolean)
            End Get
            Set
                Me("mnuViewAlwayscenteronscreen") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("tbp0")>  _
        Public Property tbcMainSelectedtab() As String
            Get
                Return CType(Me("tbcMainSelectedtab"),String)
            End Get
            Set
                Me("tbcMainSelectedtab") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property lastOpenFile() As String
            Get
                Return CType(Me("lastOpenFile"),String)
            End Get
            Set
                Me("lastOpenFile") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property HotKeyCtrl() As Boolean
            Get
                Return CType(Me("HotKeyCtrl"),Boolean)
            End Get
            Set
                Me("HotKeyCtrl") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property HotKeyShift() As Boolean
            Get
                Return CType(Me("HotKeyShift"),Boolean)
            End Get
            Set
                Me("HotKeyShift") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property HotKeyAlt() As Boolean
            Get
                Return CType(Me("HotKeyAlt"),Boolean)
            End Get
            Set
                Me("HotKeyAlt") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property HotKeyWin() As Boolean
            Get
                Return CType(Me("HotKeyWin"),Boolean)
            End Get
            Set
                Me("HotKeyWin") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Oemtilde")>  _
        Public Property HotKeyKey() As String
            Get
                Return CType(Me("HotKeyKey"),String)
            End Get
            Set
                Me("HotKeyKey") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://updates.example/version/info.txt")>  _
        Public ReadOnly Property webVersionFile() As String
            Get
                Return CType(Me("webVersionFile"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://updates.example")>  _
        Public ReadOnly Property appWebsite() As String
            Get
                Return CType(Me("appWebsite"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property mnuHelpCheckfornewversion() As Boolean
            Get
                Return CType(Me("mnuHelpCheckfornewversion"),Boolean)
            End Get
            Set
                Me("mnuHelpCheckfornewversion") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1000, 500")>  _
        Public Property frmMain_Size() As Global.System.Drawing.Size
            Get
                Return CType(Me("frmMain_Size"),Global.System.Drawing.Size)
            End Get
            Set
                Me("frmMain_Size") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property UpgradeSettings() As Boolean
            Get
                Return CType(Me("UpgradeSettings"),Boolean)
            End Get
            Set
                Me("UpgradeSettings") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property mnuSettingsOptionschkGeneralDoublekeypress() As Boolean
            Get
                Return CType(Me("mnuSettingsOptionschkGeneralDoublekeypress"),Boolean)
            End Get
            Set
                Me("mnuSettingsOptionschkGeneralDoublekeypress") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property mnuSettingsOptionsrbtAutoselecttabOnmouseover() As Boolean
            Get
                Return CType(Me("mnuSettingsOptionsrbtAutoselecttabOnmouseover"),Boolean)
            End Get
            Set
                Me("mnuSettingsOptionsrbtAutoselecttabOnmouseover") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property mnuSettingsOptionschkAutosavefile() As Boolean
            Get
                Return CType(Me("mnuSettingsOptionschkAutosavefile"),Boolean)
            End Get
            Set
                Me("mnuSettingsOptionschkAutosavefile") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property mnuViewAccessibilityFeature() As Boolean
            Get
                Return CType(Me("mnuViewAccessibilityFeature"),Boolean)
            End Get
            Set
                Me("mnuViewAccessibilityFeature") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property mnuSettingsOptionschkShowWindowOnStartup() As Boolean
            Get
                Return CType(Me("mnuSettingsOptionschkShowWindowOnStartup"),Boolean)
            End Get
            Set
                Me("mnuSettingsOptionschkShowWindowOnStartup") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("512")>  _
        Public Property txtMaximumbuttontextdisplayed() As UShort
            Get
                Return CType(Me("txtMaximumbuttontextdisplayed"),UShort)
            End Get
            Set
                Me("txtMaximumbuttontextdisplayed") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property mnuViewShowFavoritesBar() As Boolean
            Get
                Return CType(Me("mnuViewShowFavoritesBar"),Boolean)
            End Get
            Set
                Me("mnuViewShowFavoritesBar") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("95")>  _
        Public Property splitterDistance1() As Integer
            Get
                Return CType(Me("splitterDistance1"),Integer)
            End Get
            Set
                Me("splitterDistance1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property mnuSettingsOptionsrbtAutoselecttabOnMouseShake() As Boolean
            Get
                Return CType(Me("mnuSettingsOptionsrbtAutoselecttabOnMouseShake"),Boolean)
            End Get
            Set
                Me("mnuSettingsOptionsrbtAutoselecttabOnMouseShake") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property mnuSettingsOptionschkAutoselecttab() As Boolean
            Get
                Return CType(Me("mnuSettingsOptionschkAutoselecttab"),Boolean)
            End Get
            Set
                Me("mnuSettingsOptionschkAutoselecttab") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("500")>  _
        Public Property mnuSettingsOptionstxtDnDtabactivationdelay() As UShort
            Get
                Return CType(Me("mnuSettingsOptionstxtDnDtabactivationdelay"),UShort)
            End Get
            Set
                Me("mnuSettingsOptionstxtDnDtabactivationdelay") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property mnuSettingsOptionschkShowInTaskbar() As Boolean
            Get
                Return CType(Me("mnuSettingsOptionschkShowInTaskbar"),Boolean)
            End Get
            Set
                Me("mnuSettingsOptionschkShowInTaskbar") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("Last used")>  _
        Public Property HotKeyActivateTab() As String
            Get
                Return CType(Me("HotKeyActivateTab"),String)
            End Get
            Set
                Me("HotKeyActivateTab") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://updates.example/version/ga_version.txt")>  _
        Public ReadOnly Property GAVersionFile() As String
            Get
                Return CType(Me("GAVersionFile"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://updates.example/version/beta_version.txt")>  _
        Public ReadOnly Property BetaVersionFile() As String
            Get
                Return CType(Me("BetaVersionFile"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("True")>  _
        Public Property mnuSettingsOptionschkMinimizeOnClose() As Boolean
            Get
                Return CType(Me("mnuSettingsOptionschkMinimizeOnClose"),Boolean)
            End Get
            Set
                Me("mnuSettingsOptionschkMinimizeOnClose") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property mnuViewHideEmptyTabButtons() As Boolean
            Get
                Return CType(Me("mnuViewHideEmptyTabButtons"),Boolean)
            End Get
            Set
                Me("mnuViewHideEmptyTabButtons") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property mnuViewShowTabNumbers() As Boolean
            Get
                Return CType(Me("mnuViewShowTabNumbers"),Boolean)
            End Get
            Set
                Me("mnuViewShowTabNumbers") = value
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
        Friend ReadOnly Property Settings() As Global.MadAppLauncher.My.MySettings
            Get
                Return Global.MadAppLauncher.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
