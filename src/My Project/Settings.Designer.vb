Option Strict On
Option Explicit On


Namespace My
    
    <Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute(),  _
     Global.System.CodeDom.Compiler.GeneratedCodeAttribute("Microsoft.VisualStudio.Editors.SettingsDesigner.SettingsSingleFileGenerator", "16.10.0.0"),  _
     Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
    Partial Friend NotInheritable Class MySettings
        Inherits Global.System.Configuration.ApplicationSettingsBase
        
        Private Shared defaultInstance As MySettings = CType(Global.System.Configuration.ApplicationSettingsBase.Synchronized(New MySettings()),MySettings)
        
#Region "My.Settings Auto-Save Functionality"
#If _MyType = "WindowsForms" Then
    Private Shared addedHandler As Boolean

    Private Shared addedHandlerLockObject As New Object

    <Global.System.Diagnostics.DebuggerNonUserCodeAttribute(), Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)> _
    Private Shared Sub AutoSaveSettings(sender As Global.System.Object, e As Global.System.EventArgs)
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
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("DJ Music Mixer")>  _
        Public ReadOnly Property App_Activated_Title() As String
            Get
                Return CType(Me("App_Activated_Title"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("2000")>  _
        Public Property AutoMix_TriggerEndofSongMS() As Integer
            Get
                Return CType(Me("AutoMix_TriggerEndofSongMS"),Integer)
            End Get
            Set
                Me("AutoMix_TriggerEndofSongMS") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property ClockTimeMode() As Integer
            Get
                Return CType(Me("ClockTimeMode"),Integer)
            End Get
            Set
                Me("ClockTimeMode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Current_PlaylistPath() As String
            Get
                Return CType(Me("Current_PlaylistPath"),String)
            End Get
            Set
                Me("Current_PlaylistPath") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Current_Sampler_Project() As String
            Get
                Return CType(Me("Current_Sampler_Project"),String)
            End Get
            Set
                Me("Current_Sampler_Project") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property FeedBack_Time() As String
            Get
                Return CType(Me("FeedBack_Time"),String)
            End Get
            Set
                Me("FeedBack_Time") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property History_OpenImageFolder() As String
            Get
                Return CType(Me("History_OpenImageFolder"),String)
            End Get
            Set
                Me("History_OpenImageFolder") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property History_PlayList_OpenFile() As String
            Get
                Return CType(Me("History_PlayList_OpenFile"),String)
            End Get
            Set
                Me("History_PlayList_OpenFile") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property History_RecordFolder() As String
            Get
                Return CType(Me("History_RecordFolder"),String)
            End Get
            Set
                Me("History_RecordFolder") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property History_Sampler_OpenFile() As String
            Get
                Return CType(Me("History_Sampler_OpenFile"),String)
            End Get
            Set
                Me("History_Sampler_OpenFile") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property History_SaveImageFolder() As String
            Get
                Return CType(Me("History_SaveImageFolder"),String)
            End Get
            Set
                Me("History_SaveImageFolder") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public ReadOnly Property libmedia_pass() As String
            Get
                Return CType(Me("libmedia_pass"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property OutputDevice_Master() As Short
            Get
                Return CType(Me("OutputDevice_Master"),Short)
            End Get
            Set
                Me("OutputDevice_Master") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property OutputDevice_Monitor() As Short
            Get
                Return CType(Me("OutputDevice_Monitor"),Short)
            End Get
            Set
                Me("OutputDevice_Monitor") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property PitchVolRange_PLAYER1() As Short
            Get
                Return CType(Me("PitchVolRange_PLAYER1"),Short)
            End Get
            Set
                Me("PitchVolRange_PLAYER1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property PitchVolRange_PLAYER2() As Short
            Get
                Return CType(Me("PitchVolRange_PLAYER2"),Short)
            End Get
            Set
                Me("PitchVolRange_PLAYER2") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Playlist_ViewColumnNo() As String
            Get
                Return CType(Me("Playlist_ViewColumnNo"),String)
            End Get
            Set
                Me("Playlist_ViewColumnNo") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Recorder_FileRenaimingFileName() As String
            Get
                Return CType(Me("Recorder_FileRenaimingFileName"),String)
            End Get
            Set
                Me("Recorder_FileRenaimingFileName") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Recorder_FileRenaimingType() As String
            Get
                Return CType(Me("Recorder_FileRenaimingType"),String)
            End Get
            Set
                Me("Recorder_FileRenaimingType") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Recorder_FileRenaimingWhere() As String
            Get
                Return CType(Me("Recorder_FileRenaimingWhere"),String)
            End Get
            Set
                Me("Recorder_FileRenaimingWhere") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("HKEY_CURRENT_USER\Software\DJ Music Mixer")>  _
        Public ReadOnly Property RegistryPath() As String
            Get
                Return CType(Me("RegistryPath"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Samplers_1To8_Effect() As Boolean
            Get
                Return CType(Me("Samplers_1To8_Effect"),Boolean)
            End Get
            Set
                Me("Samplers_1To8_Effect") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Samplers_1To8_Output() As Integer
            Get
                Return CType(Me("Samplers_1To8_Output"),Integer)
            End Get
            Set
                Me("Samplers_1To8_Output") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Samplers_1To8_TriggerMode() As Integer
            Get
                Return CType(Me("Samplers_1To8_TriggerMode"),Integer)
            End Get
            Set
                Me("Samplers_1To8_TriggerMode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Samplers_9To16_Effect() As Boolean
            Get
                Return CType(Me("Samplers_9To16_Effect"),Boolean)
            End Get
            Set
                Me("Samplers_9To16_Effect") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Samplers_9To16_Output() As Integer
            Get
                Return CType(Me("Samplers_9To16_Output"),Integer)
            End Get
            Set
                Me("Samplers_9To16_Output") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Samplers_9To16_TriggerMode() As Integer
            Get
                Return CType(Me("Samplers_9To16_TriggerMode"),Integer)
            End Get
            Set
                Me("Samplers_9To16_TriggerMode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Samplers_17To24_Effect() As Boolean
            Get
                Return CType(Me("Samplers_17To24_Effect"),Boolean)
            End Get
            Set
                Me("Samplers_17To24_Effect") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Samplers_17To24_Output() As Integer
            Get
                Return CType(Me("Samplers_17To24_Output"),Integer)
            End Get
            Set
                Me("Samplers_17To24_Output") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Samplers_17To24_TriggerMode() As Integer
            Get
                Return CType(Me("Samplers_17To24_TriggerMode"),Integer)
            End Get
            Set
                Me("Samplers_17To24_TriggerMode") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property Samplers_25To32_Effect() As Boolean
            Get
                Return CType(Me("Samplers_25To32_Effect"),Boolean)
            End Get
            Set
                Me("Samplers_25To32_Effect") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property Samplers_25To32_Output() As Integer
            Get
                Return CType(Me("Samplers_25To32_Output"),Integer)
            End Get
            Set
                Me("Samplers_25To32_Output") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("1")>  _
        Public Property Samplers_25To32_TriggerMode() As Integer
            Get
                Return CType(Me("Samplers_25To32_TriggerMode"),Integer)
            End Get
            Set
                Me("Samplers_25To32_TriggerMode") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8765/settings.htm")>  _
        Public ReadOnly Property SendEmailSettingLink() As String
            Get
                Return CType(Me("SendEmailSettingLink"),String)
            End Get
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("TRUE")>  _
        Public Property SendReport() As String
            Get
                Return CType(Me("SendReport"),String)
            End Get
            Set
                Me("SendReport") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("")>  _
        Public Property Setting_AutomaticallyCheckUpdate() As String
            Get
                Return CType(Me("Setting_AutomaticallyCheckUpdate"),String)
            End Get
            Set
                Me("Setting_AutomaticallyCheckUpdate") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("0")>  _
        Public Property ShowMessageTime() As Integer
            Get
                Return CType(Me("ShowMessageTime"),Integer)
            End Get
            Set
                Me("ShowMessageTime") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property TempoLock_PLAYER1() As Boolean
            Get
                Return CType(Me("TempoLock_PLAYER1"),Boolean)
            End Get
            Set
                Me("TempoLock_PLAYER1") = value
            End Set
        End Property
        
        <Global.System.Configuration.UserScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("False")>  _
        Public Property TempoLock_PLAYER2() As Boolean
            Get
                Return CType(Me("TempoLock_PLAYER2"),Boolean)
            End Get
            Set
                Me("TempoLock_PLAYER2") = value
            End Set
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8765/buy.htm")>  _
        Public ReadOnly Property URL_Buy_App() As String
            Get
                Return CType(Me("URL_Buy_App"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8765/facebook.htm")>  _
        Public ReadOnly Property URL_Facebook() As String
            Get
                Return CType(Me("URL_Facebook"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8765/help.htm")>  _
        Public ReadOnly Property URL_Help() As String
            Get
                Return CType(Me("URL_Help"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8765/index.htm")>  _
        Public ReadOnly Property URL_Home() As String
            Get
                Return CType(Me("URL_Home"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8765/more.htm")>  _
        Public ReadOnly Property URL_MoreProduct() As String
            Get
                Return CType(Me("URL_MoreProduct"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8765/policy.htm")>  _
        Public ReadOnly Property URL_Policy() As String
            Get
                Return CType(Me("URL_Policy"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8765/support.htm")>  _
        Public ReadOnly Property URL_Support() As String
            Get
                Return CType(Me("URL_Support"),String)
            End Get
        End Property
        
        <Global.System.Configuration.ApplicationScopedSettingAttribute(),  _
         Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
         Global.System.Configuration.DefaultSettingValueAttribute("http://127.0.0.1:8765/twitter.htm")>  _
        Public ReadOnly Property URL_Twitter() As String
            Get
                Return CType(Me("URL_Twitter"),String)
            End Get
        End Property
    End Class
End Namespace

Namespace My
    
    <Global.Microsoft.VisualBasic.HideModuleNameAttribute(),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute(),  _
     Global.System.Runtime.CompilerServices.CompilerGeneratedAttribute()>  _
    Friend Module MySettingsProperty
        
        <Global.System.ComponentModel.Design.HelpKeywordAttribute("My.Settings")>  _
        Friend ReadOnly Property Settings() As Global.DJMusicMixer.My.MySettings
            Get
                Return Global.DJMusicMixer.My.MySettings.Default
            End Get
        End Property
    End Module
End Namespace
