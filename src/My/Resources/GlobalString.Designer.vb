Option Strict On
Option Explicit On

Imports System

Namespace My.Resources
    
    '''<summary>
    '''  A strongly-typed resource class, for looking up localized strings, etc.
    '''</summary>
    <Global.System.CodeDom.Compiler.GeneratedCodeAttribute("System.Resources.Tools.StronglyTypedResourceBuilder", "16.0.0.0"),  _
     Global.System.Diagnostics.DebuggerNonUserCodeAttribute()>  _
    Friend Class GlobalString
        
        Private Shared resourceMan As Global.System.Resources.ResourceManager
        
        Private Shared resourceCulture As Global.System.Globalization.CultureInfo
        
        <Global.System.Diagnostics.CodeAnalysis.SuppressMessageAttribute("Microsoft.Performance", "CA1811:AvoidUncalledPrivateCode")>  _
        Friend Sub New()
            MyBase.New
        End Sub
        
        '''<summary>
        '''  Returns the cached ResourceManager instance used by this class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    Dim temp As Global.System.Resources.ResourceManager = New Global.System.Resources.ResourceManager("DJMusicMixer.GlobalString", GetType(GlobalString).Assembly)
                    resourceMan = temp
                End If
                Return resourceMan
            End Get
        End Property
        
        '''<summary>
        '''  Overrides the current thread's CurrentUICulture property for all
        '''  resource lookups using this strongly typed resource class.
        '''</summary>
        <Global.System.ComponentModel.EditorBrowsableAttribute(Global.System.ComponentModel.EditorBrowsableState.Advanced)>  _
        Friend Shared Property Culture() As Global.System.Globalization.CultureInfo
            Get
                Return resourceCulture
            End Get
            Set
                resourceCulture = value
            End Set
        End Property
        
        Friend Shared ReadOnly Property AllSupportedMediaFiles() As String
            Get
                Return ResourceManager.GetString("AllSupportedMediaFiles", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AppNonActivated() As String
            Get
                Return ResourceManager.GetString("AppNonActivated", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Audio_Tab_Comment() As String
            Get
                Return ResourceManager.GetString("Audio_Tab_Comment", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property AudioFiles() As String
            Get
                Return ResourceManager.GetString("AudioFiles", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CheckUpdate_CheckForUpdates() As String
            Get
                Return ResourceManager.GetString("CheckUpdate_CheckForUpdates", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CheckUpdate_ThereIsANewVersionOfDJMusicMixerAvailable() As String
            Get
                Return ResourceManager.GetString("CheckUpdate_ThereIsANewVersionOfDJMusicMixerAvailable", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CheckUpdate_WouldYouLikeToDownloadItNow() As String
            Get
                Return ResourceManager.GetString("CheckUpdate_WouldYouLikeToDownloadItNow", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CheckUpdate_YourSoftwareIsUpToDate() As String
            Get
                Return ResourceManager.GetString("CheckUpdate_YourSoftwareIsUpToDate", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property CHOOSE_BEAT_TIME_01_32() As String
            Get
                Return ResourceManager.GetString("CHOOSE_BEAT_TIME_01_32", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ComboBox3_Items_1_16() As String
            Get
                Return ResourceManager.GetString("ComboBox3_Items_1_16", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ComboBox3_Items_1_32() As String
            Get
                Return ResourceManager.GetString("ComboBox3_Items_1_32", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ComboBox3_Items_1_4() As String
            Get
                Return ResourceManager.GetString("ComboBox3_Items_1_4", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ComboBox3_Items_1_8() As String
            Get
                Return ResourceManager.GetString("ComboBox3_Items_1_8", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ComboBox3_Items_Beat() As String
            Get
                Return ResourceManager.GetString("ComboBox3_Items_Beat", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ComboBox3_Items_Beats_16() As String
            Get
                Return ResourceManager.GetString("ComboBox3_Items_Beats_16", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ComboBox3_Items_Beats_2() As String
            Get
                Return ResourceManager.GetString("ComboBox3_Items_Beats_2", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ComboBox3_Items_Beats_32() As String
            Get
                Return ResourceManager.GetString("ComboBox3_Items_Beats_32", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ComboBox3_Items_Beats_4() As String
            Get
                Return ResourceManager.GetString("ComboBox3_Items_Beats_4", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ComboBox3_Items_Beats_8() As String
            Get
                Return ResourceManager.GetString("ComboBox3_Items_Beats_8", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property ComboBox3_Items_HalfBeat() As String
            Get
                Return ResourceManager.GetString("ComboBox3_Items_HalfBeat", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FileListControl_Add_Audio() As String
            Get
                Return ResourceManager.GetString("FileListControl_Add_Audio", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Font_StringArial() As String
            Get
                Return ResourceManager.GetString("Font_StringArial", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Font_StringAriblk() As String
            Get
                Return ResourceManager.GetString("Font_StringAriblk", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmAbout_Button_FaceBook_Name() As String
            Get
                Return ResourceManager.GetString("FrmAbout_Button_FaceBook_Name", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmAbout_Button_FaceBook_Text() As String
            Get
                Return ResourceManager.GetString("FrmAbout_Button_FaceBook_Text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmAbout_Button_Site_Name() As String
            Get
                Return ResourceManager.GetString("FrmAbout_Button_Site_Name", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmAbout_Button_Site_Text() As String
            Get
                Return ResourceManager.GetString("FrmAbout_Button_Site_Text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmAbout_Button_Twitter_Name() As String
            Get
                Return ResourceManager.GetString("FrmAbout_Button_Twitter_Name", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmAbout_Button_Twitter_Text() As String
            Get
                Return ResourceManager.GetString("FrmAbout_Button_Twitter_Text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmAbout_FrmAbout_Load_2018EvlaRixIncAllRightsReserved() As String
            Get
                Return ResourceManager.GetString("FrmAbout_FrmAbout_Load_2018EvlaRixIncAllRightsReserved", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmAbout_FrmAbout_Load_Version() As String
            Get
                Return ResourceManager.GetString("frmAbout_FrmAbout_Load_Version", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmAbout_FrmAbout_Panel1_Name() As String
            Get
                Return ResourceManager.GetString("FrmAbout_FrmAbout_Panel1_Name", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmAbout_FrmAbout_Panel_Bottom_Name() As String
            Get
                Return ResourceManager.GetString("FrmAbout_FrmAbout_Panel_Bottom_Name", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmAbout_FrmAbout_pictureBox_Logo_Name() As String
            Get
                Return ResourceManager.GetString("FrmAbout_FrmAbout_pictureBox_Logo_Name", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmAbout_Label1_Name() As String
            Get
                Return ResourceManager.GetString("FrmAbout_Label1_Name", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmAbout_Label_Copyright_Name() As String
            Get
                Return ResourceManager.GetString("FrmAbout_Label_Copyright_Name", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmAbout_Label_Copyright_Text() As String
            Get
                Return ResourceManager.GetString("FrmAbout_Label_Copyright_Text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmAbout_Label_EULA_Name() As String
            Get
                Return ResourceManager.GetString("FrmAbout_Label_EULA_Name", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmAbout_Label_EULA_Text() As String
            Get
                Return ResourceManager.GetString("FrmAbout_Label_EULA_Text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmAbout_Label_Ver_Name() As String
            Get
                Return ResourceManager.GetString("FrmAbout_Label_Ver_Name", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmAbout_Label_Version_Name() As String
            Get
                Return ResourceManager.GetString("FrmAbout_Label_Version_Name", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmAbout_Name() As String
            Get
                Return ResourceManager.GetString("FrmAbout_Name", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmAbout_pictureBox_PictureBox_Name() As String
            Get
                Return ResourceManager.GetString("FrmAbout_pictureBox_PictureBox_Name", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmAbout_TableLayoutPanel1_Name() As String
            Get
                Return ResourceManager.GetString("FrmAbout_TableLayoutPanel1_Name", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmActivate_ActivateApp_Finish() As String
            Get
                Return ResourceManager.GetString("FrmActivate_ActivateApp_Finish", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmActivate_FrmActivateKey_Load_() As String
            Get
                Return ResourceManager.GetString("FrmActivate_FrmActivateKey_Load_", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmActivate_FrmActivateKey_Load_Activation() As String
            Get
                Return ResourceManager.GetString("FrmActivate_FrmActivateKey_Load_Activation", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmActivate_FrmActivateKey_Load_ActivationCompletedSuccessfully() As String
            Get
                Return ResourceManager.GetString("FrmActivate_FrmActivateKey_Load_ActivationCompletedSuccessfully", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmActivate_FrmActivateKey_Load_BuyNow() As String
            Get
                Return ResourceManager.GetString("FrmActivate_FrmActivateKey_Load_BuyNow", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmActivate_FrmActivateKey_Load_Cancel() As String
            Get
                Return ResourceManager.GetString("FrmActivate_FrmActivateKey_Load_Cancel", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmActivate_FrmActivateKey_Load_PleaseEnterYourActivationCode() As String
            Get
                Return ResourceManager.GetString("FrmActivate_FrmActivateKey_Load_PleaseEnterYourActivationCode", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmActivate_FrmActivateKey_Load_ThankYouForChoosingAEvlaRixApplication() As String
            Get
                Return ResourceManager.GetString("FrmActivate_FrmActivateKey_Load_ThankYouForChoosingAEvlaRixApplication", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmAudioRecorder_AudioSoundRecorder1_RecordingPaused_Resume() As String
            Get
                Return ResourceManager.GetString("frmAudioRecorder_AudioSoundRecorder1_RecordingPaused_Resume", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmAudioRecorder_AudioSoundRecorder1_RecordingStarted_Pause() As String
            Get
                Return ResourceManager.GetString("frmAudioRecorder_AudioSoundRecorder1_RecordingStarted_Pause", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmAudioRecorder_AudioSoundRecorder1_RecordingStopped_RecordingSessionWasTerminated() As String
            Get
                Return ResourceManager.GetString("frmAudioRecorder_AudioSoundRecorder1_RecordingStopped_RecordingSessionWasTerminate" & _ 
                        "d", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmAudioRecorder_Button_Rec_Click_Size() As String
            Get
                Return ResourceManager.GetString("frmAudioRecorder_Button_Rec_Click_Size", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmAudioRecorder_ComboBox_InputDevices_SelectedIndexChanged_TheSelectedDeviceIsNotAccessible() As String
            Get
                Return ResourceManager.GetString("frmAudioRecorder_ComboBox_InputDevices_SelectedIndexChanged_TheSelectedDeviceIsNotA" & _ 
                        "ccessible", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmAudioRecorder_frmAudioRecorder_Activated_Recorded() As String
            Get
                Return ResourceManager.GetString("frmAudioRecorder_frmAudioRecorder_Activated_Recorded", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmAudioRecorder_SetFormCtrlText_REC() As String
            Get
                Return ResourceManager.GetString("frmAudioRecorder_SetFormCtrlText_REC", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmAudioRecorder_SetupRecorder_NoDeviceFound() As String
            Get
                Return ResourceManager.GetString("frmAudioRecorder_SetupRecorder_NoDeviceFound", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmAudioRecorder_SetupRecorder_NoSuitableDevicesWereFoundPleaseConnectARecordingDeviceToStartRecording() As String
            Get
                Return ResourceManager.GetString("frmAudioRecorder_SetupRecorder_NoSuitableDevicesWereFoundPleaseConnectARecordingDev" & _ 
                        "iceToS", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmAudioRecorderPreferences_CreateOutputFileNameEx_Example() As String
            Get
                Return ResourceManager.GetString("frmAudioRecorderPreferences_CreateOutputFileNameEx_Example", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmAudioRecorderPreferences_frmAudioRecorderPreferences_Load_AfterName() As String
            Get
                Return ResourceManager.GetString("frmAudioRecorderPreferences_frmAudioRecorderPreferences_Load_AfterName", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmAudioRecorderPreferences_frmAudioRecorderPreferences_Load_BeforeName() As String
            Get
                Return ResourceManager.GetString("frmAudioRecorderPreferences_frmAudioRecorderPreferences_Load_BeforeName", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmAudioRecorderPreferences_frmAudioRecorderPreferences_Load_Date() As String
            Get
                Return ResourceManager.GetString("frmAudioRecorderPreferences_frmAudioRecorderPreferences_Load_Date", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmAudioRecorderPreferences_frmAudioRecorderPreferences_Load_DateAndTime() As String
            Get
                Return ResourceManager.GetString("frmAudioRecorderPreferences_frmAudioRecorderPreferences_Load_DateAndTime", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmAudioRecorderPreferences_frmAudioRecorderPreferences_Load_OriginalName() As String
            Get
                Return ResourceManager.GetString("frmAudioRecorderPreferences_frmAudioRecorderPreferences_Load_OriginalName", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmAudioRecorderPreferences_frmAudioRecorderPreferences_Load_Time() As String
            Get
                Return ResourceManager.GetString("frmAudioRecorderPreferences_frmAudioRecorderPreferences_Load_Time", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmDownload_StartDownload_YouNeedToBeConnectedToTheInternet() As String
            Get
                Return ResourceManager.GetString("frmDownload_StartDownload_YouNeedToBeConnectedToTheInternet", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmDVDFormatSetting_Button_OpenOutput_Click_PleaseSelectAFolder() As String
            Get
                Return ResourceManager.GetString("frmDVDFormatSetting_Button_OpenOutput_Click_PleaseSelectAFolder", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmEdit_Sampler_Button_OK_Click_CannotLoadFile() As String
            Get
                Return ResourceManager.GetString("FrmEdit_Sampler_Button_OK_Click_CannotLoadFile", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmEdit_Sampler_FrmEdit_Sampler_Load_Color() As String
            Get
                Return ResourceManager.GetString("FrmEdit_Sampler_FrmEdit_Sampler_Load_Color", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmEdit_Sampler_FrmEdit_Sampler_Load_Sampler() As String
            Get
                Return ResourceManager.GetString("FrmEdit_Sampler_FrmEdit_Sampler_Load_Sampler", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmEditVideo_frmEdit_Load_Subtitle() As String
            Get
                Return ResourceManager.GetString("frmEditVideo_frmEdit_Load_Subtitle", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmFeedback_Button_Send_Click_ThankYouForTakingTheTimeToSendUsFeedback() As String
            Get
                Return ResourceManager.GetString("FrmFeedback_Button_Send_Click_ThankYouForTakingTheTimeToSendUsFeedback", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmFeedback_FrmFeedback_Load_EmailAddressOptional() As String
            Get
                Return ResourceManager.GetString("FrmFeedback_FrmFeedback_Load_EmailAddressOptional", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmFeedback_FrmFeedback_Load_Feedback() As String
            Get
                Return ResourceManager.GetString("FrmFeedback_FrmFeedback_Load_Feedback", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmFeedback_FrmFeedback_Load_Send() As String
            Get
                Return ResourceManager.GetString("FrmFeedback_FrmFeedback_Load_Send", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmFeedback_FrmFeedback_Load_TellUsWhatYouDidnTLikeOrWhatWentWrong() As String
            Get
                Return ResourceManager.GetString("FrmFeedback_FrmFeedback_Load_TellUsWhatYouDidnTLikeOrWhatWentWrong", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmFeedback_FrmFeedback_Load_TellUsWhatYouLiked() As String
            Get
                Return ResourceManager.GetString("FrmFeedback_FrmFeedback_Load_TellUsWhatYouLiked", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmFeedback_FrmFeedback_Load_WeAppreciateYourFeedback() As String
            Get
                Return ResourceManager.GetString("FrmFeedback_FrmFeedback_Load_WeAppreciateYourFeedback", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmFinished_frmFinished_Load_Close() As String
            Get
                Return ResourceManager.GetString("frmFinished_frmFinished_Load_Close", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_Button_AutoMix_Loop_Click_RepeatOff() As String
            Get
                Return ResourceManager.GetString("FrmMain_Button_AutoMix_Loop_Click_RepeatOff", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_Button_AutoMix_Loop_Click_RepeatOn() As String
            Get
                Return ResourceManager.GetString("FrmMain_Button_AutoMix_Loop_Click_RepeatOn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_Button_AutoMixPlaylist_Click_Play() As String
            Get
                Return ResourceManager.GetString("FrmMain_Button_AutoMixPlaylist_Click_Play", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_Button_Sampler_MouseEnter_DragFileHere() As String
            Get
                Return ResourceManager.GetString("FrmMain_Button_Sampler_MouseEnter_DragFileHere", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_DJStudio_SoundSyncLoaded_CannotLoadFile() As String
            Get
                Return ResourceManager.GetString("FrmMain_DJStudio_SoundSyncLoaded_CannotLoadFile", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_DJStudio_SoundSyncLoaded_TheRelatedCodecIsProbablyMissingInsideTheSystemOrTheFileDoesnTContainAVideoStream() As String
            Get
                Return ResourceManager.GetString("FrmMain_DJStudio_SoundSyncLoaded_TheRelatedCodecIsProbablyMissingInsideTheSystemOrT" & _ 
                        "heFileDoesnTContainAVideoStream", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_FrmMain_FormClosing_AreYouSureYouWantToExit() As String
            Get
                Return ResourceManager.GetString("FrmMain_FrmMain_FormClosing_AreYouSureYouWantToExit", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_FrmMain_FormClosing_ASongIsStillPlaying() As String
            Get
                Return ResourceManager.GetString("FrmMain_FrmMain_FormClosing_ASongIsStillPlaying", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_FrmMain_Load_About() As String
            Get
                Return ResourceManager.GetString("FrmMain_FrmMain_Load_About", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_FrmMain_Load_Activate() As String
            Get
                Return ResourceManager.GetString("FrmMain_FrmMain_Load_Activate", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_FrmMain_Load_File() As String
            Get
                Return ResourceManager.GetString("FrmMain_FrmMain_Load_File", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_FrmMain_Load_Normal() As String
            Get
                Return ResourceManager.GetString("FrmMain_FrmMain_Load_Normal", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_FrmMain_Load_Tempo() As String
            Get
                Return ResourceManager.GetString("FrmMain_FrmMain_Load_Tempo", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_Loop_Play_Loop() As String
            Get
                Return ResourceManager.GetString("FrmMain_Loop_Play_Loop", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_ManageCuePoint() As String
            Get
                Return ResourceManager.GetString("FrmMain_ManageCuePoint", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_ManageCuePoint_btnCue_1_PLAYER1() As String
            Get
                Return ResourceManager.GetString("FrmMain_ManageCuePoint_btnCue_1_PLAYER1", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_ManageCuePoint_btnCue_1_PLAYER2() As String
            Get
                Return ResourceManager.GetString("FrmMain_ManageCuePoint_btnCue_1_PLAYER2", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_ManageCuePoint_btnCue_2_PLAYER1() As String
            Get
                Return ResourceManager.GetString("FrmMain_ManageCuePoint_btnCue_2_PLAYER1", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_ManageCuePoint_btnCue_2_PLAYER2() As String
            Get
                Return ResourceManager.GetString("FrmMain_ManageCuePoint_btnCue_2_PLAYER2", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_ManageCuePoint_btnCue_3_PLAYER1() As String
            Get
                Return ResourceManager.GetString("FrmMain_ManageCuePoint_btnCue_3_PLAYER1", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_ManageCuePoint_btnCue_3_PLAYER2() As String
            Get
                Return ResourceManager.GetString("FrmMain_ManageCuePoint_btnCue_3_PLAYER2", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_ManageCuePoint_btnCue_4_PLAYER1() As String
            Get
                Return ResourceManager.GetString("FrmMain_ManageCuePoint_btnCue_4_PLAYER1", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_ManageCuePoint_btnCue_4_PLAYER2() As String
            Get
                Return ResourceManager.GetString("FrmMain_ManageCuePoint_btnCue_4_PLAYER2", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_ManageCuePoint_btnCue_5_PLAYER1() As String
            Get
                Return ResourceManager.GetString("FrmMain_ManageCuePoint_btnCue_5_PLAYER1", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_ManageCuePoint_btnCue_5_PLAYER2() As String
            Get
                Return ResourceManager.GetString("FrmMain_ManageCuePoint_btnCue_5_PLAYER2", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_ManageCuePoint_btnCue_6_PLAYER1() As String
            Get
                Return ResourceManager.GetString("FrmMain_ManageCuePoint_btnCue_6_PLAYER1", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_ManageCuePoint_btnCue_6_PLAYER2() As String
            Get
                Return ResourceManager.GetString("FrmMain_ManageCuePoint_btnCue_6_PLAYER2", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_ManageCuePoint_btnCue_7_PLAYER1() As String
            Get
                Return ResourceManager.GetString("FrmMain_ManageCuePoint_btnCue_7_PLAYER1", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_ManageCuePoint_btnCue_7_PLAYER2() As String
            Get
                Return ResourceManager.GetString("FrmMain_ManageCuePoint_btnCue_7_PLAYER2", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_ManageCuePoint_btnCue_8_PLAYER1() As String
            Get
                Return ResourceManager.GetString("FrmMain_ManageCuePoint_btnCue_8_PLAYER1", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_ManageCuePoint_btnCue_8_PLAYER2() As String
            Get
                Return ResourceManager.GetString("FrmMain_ManageCuePoint_btnCue_8_PLAYER2", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_ManageCuePoint_Cue() As String
            Get
                Return ResourceManager.GetString("FrmMain_ManageCuePoint_Cue", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_Player_AreYouSureYouWantToStopIt() As String
            Get
                Return ResourceManager.GetString("FrmMain_Player_AreYouSureYouWantToStopIt", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_Player_ASongIsAlreadyPlayingOnThisDeck() As String
            Get
                Return ResourceManager.GetString("FrmMain_Player_ASongIsAlreadyPlayingOnThisDeck", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_Players_Init_DJMusicMixerWillNowCloseIfYouAreSureThatASoundCardIsInstalledTryToPlugACoupleOfSpeakersIntoTheSoundCardBeforeLaunchingAgainThisProgram() As String
            Get
                Return ResourceManager.GetString("FrmMain_Players_Init_DJMusicMixerWillNowCloseIfYouAreSureThatASoundCardIsInstalledT" & _ 
                        "ryToPlugACoupleOfSpeakersIntoTheSoundCardBeforeLaunchingAgainThisProgram", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_Players_Init_NoOutputDeviceDetected() As String
            Get
                Return ResourceManager.GetString("FrmMain_Players_Init_NoOutputDeviceDetected", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_Playlist_ShowPlayerIcon_DeckA() As String
            Get
                Return ResourceManager.GetString("FrmMain_Playlist_ShowPlayerIcon_DeckA", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_PlayListView_Add_No() As String
            Get
                Return ResourceManager.GetString("FrmMain_PlayListView_Add_No", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_PlayListView_Add_Yes() As String
            Get
                Return ResourceManager.GetString("FrmMain_PlayListView_Add_Yes", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_PlayListView_Open_Open() As String
            Get
                Return ResourceManager.GetString("FrmMain_PlayListView_Open_Open", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_PlayListView_OpenPlaylist_AllFiles() As String
            Get
                Return ResourceManager.GetString("FrmMain_PlayListView_OpenPlaylist_AllFiles", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_PlayListView_OpenPlaylist_Error() As String
            Get
                Return ResourceManager.GetString("FrmMain_PlayListView_OpenPlaylist_Error", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_PlayListView_OpenPlaylist_OpenPlaylist() As String
            Get
                Return ResourceManager.GetString("FrmMain_PlayListView_OpenPlaylist_OpenPlaylist", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_PlayListView_OpenPlaylist_PlaylistFormats() As String
            Get
                Return ResourceManager.GetString("FrmMain_PlayListView_OpenPlaylist_PlaylistFormats", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_PlayListView_OpenPlaylist_UnableToLoadPlaylistFileMayBeCorrupt() As String
            Get
                Return ResourceManager.GetString("FrmMain_PlayListView_OpenPlaylist_UnableToLoadPlaylistFileMayBeCorrupt", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_PlayListView_RemoveAll_AreYouSureYouWantToRemoveAllItemsInThePlaylist() As String
            Get
                Return ResourceManager.GetString("FrmMain_PlayListView_RemoveAll_AreYouSureYouWantToRemoveAllItemsInThePlaylist", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_PlayListView_SavePlaylist_CanNotSavePlaylistFile() As String
            Get
                Return ResourceManager.GetString("FrmMain_PlayListView_SavePlaylist_CanNotSavePlaylistFile", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_PlayListView_SavePlaylist_SavePlaylist() As String
            Get
                Return ResourceManager.GetString("FrmMain_PlayListView_SavePlaylist_SavePlaylist", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_PlayListView_ShowTotalItems_Item() As String
            Get
                Return ResourceManager.GetString("FrmMain_PlayListView_ShowTotalItems_Item", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_PlayListView_ShowTotalItems_Items() As String
            Get
                Return ResourceManager.GetString("FrmMain_PlayListView_ShowTotalItems_Items", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_PlayListView_ShowTotalItems_ItemsSelected() As String
            Get
                Return ResourceManager.GetString("FrmMain_PlayListView_ShowTotalItems_ItemsSelected", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_PlayListView_ShowTotalItems_SelectedItems() As String
            Get
                Return ResourceManager.GetString("FrmMain_PlayListView_ShowTotalItems_SelectedItems", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_PlayListView_ShowTotalTimes_TotalTime() As String
            Get
                Return ResourceManager.GetString("FrmMain_PlayListView_ShowTotalTimes_TotalTime", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Add() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Add", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_At() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_At", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_AutomixPlaylist() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_AutomixPlaylist", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Backspin() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Backspin", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Brake() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Brake", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_CheckForUpdates() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_CheckForUpdates", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Chorus() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Chorus", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Column() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Column", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_ContactSupport() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_ContactSupport", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Cue() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Cue", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Distortion() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Distortion", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_DragASongOnThisDeckToLoadIt() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_DragASongOnThisDeckToLoadIt", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Echo() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Echo", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Elapsed() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Elapsed", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Feedback() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Feedback", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Filter() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Filter", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Flanger() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Flanger", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_FX() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_FX", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Gargle() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Gargle", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_GetMoreEvlaRixSoftware() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_GetMoreEvlaRixSoftware", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Help() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Help", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_High() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_High", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_In() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_In", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Link() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Link", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Low() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Low", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Menu() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Menu", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Mid() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Mid", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Mixer() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Mixer", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Monitor() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Monitor", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Out() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Out", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Phaser() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Phaser", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Pitch() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Pitch", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Playlist() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Playlist", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Playlist2() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Playlist2", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Recorder() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Recorder", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Remain() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Remain", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Remove() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Remove", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_RemoveAll() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_RemoveAll", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Reverse() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Reverse", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Sampler() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Sampler", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_ScanningBPM() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_ScanningBPM", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Settings() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Settings", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Stop() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Stop", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Sync() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Sync", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Tag() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Tag", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Tools() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Tools", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Video() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Video", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_View() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_View", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Vocal() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Vocal", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_Wah() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_Wah", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_SetFormCtrlText_WaitingForSoundToBeginRecording() As String
            Get
                Return ResourceManager.GetString("FrmMain_SetFormCtrlText_WaitingForSoundToBeginRecording", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_Timer_Trial_Stop_Tick_YouCanContinueToUseDJMusicMixerByPurchasingTheSoftware() As String
            Get
                Return ResourceManager.GetString("FrmMain_Timer_Trial_Stop_Tick_YouCanContinueToUseDJMusicMixerByPurchasingTheSoftwar" & _ 
                        "e", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_Timer_Trial_Stop_Tick_YourTrialPeriodHasExpired() As String
            Get
                Return ResourceManager.GetString("FrmMain_Timer_Trial_Stop_Tick_YourTrialPeriodHasExpired", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_UpdateInputFormats_Enumerating() As String
            Get
                Return ResourceManager.GetString("FrmMain_UpdateInputFormats_Enumerating", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMain_UpdateInputFormats_None() As String
            Get
                Return ResourceManager.GetString("FrmMain_UpdateInputFormats_None", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMessageBox_Abort() As String
            Get
                Return ResourceManager.GetString("FrmMessageBox_Abort", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMessageBox_Cancel() As String
            Get
                Return ResourceManager.GetString("FrmMessageBox_Cancel", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMessageBox_FrmMessageBox_Load_OK() As String
            Get
                Return ResourceManager.GetString("FrmMessageBox_FrmMessageBox_Load_OK", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMessageBox_Ignore() As String
            Get
                Return ResourceManager.GetString("FrmMessageBox_Ignore", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMessageBox_No() As String
            Get
                Return ResourceManager.GetString("FrmMessageBox_No", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMessageBox_Retry() As String
            Get
                Return ResourceManager.GetString("FrmMessageBox_Retry", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmMessageBox_Yes() As String
            Get
                Return ResourceManager.GetString("FrmMessageBox_Yes", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmNewFormatSetting_frmNewFormatSetting_Load_Channels() As String
            Get
                Return ResourceManager.GetString("frmNewFormatSetting_frmNewFormatSetting_Load_Channels", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmNewFormatSetting_frmNewFormatSetting_Load_Title() As String
            Get
                Return ResourceManager.GetString("frmNewFormatSetting_frmNewFormatSetting_Load_Title", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmNewPreset_frmNewPreset_Load_Name() As String
            Get
                Return ResourceManager.GetString("frmNewPreset_frmNewPreset_Load_Name", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmOSD_Button_Center_Click() As String
            Get
                Return ResourceManager.GetString("FrmOSD_Button_Center_Click", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmOSD_Button_LeftBottom_Click() As String
            Get
                Return ResourceManager.GetString("FrmOSD_Button_LeftBottom_Click", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmOSD_Button_LeftCenter_Click() As String
            Get
                Return ResourceManager.GetString("FrmOSD_Button_LeftCenter_Click", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmOSD_Button_RightBottom_Click() As String
            Get
                Return ResourceManager.GetString("FrmOSD_Button_RightBottom_Click", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmOSD_Button_Top_Click() As String
            Get
                Return ResourceManager.GetString("FrmOSD_Button_Top_Click", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmOSD_FrmOSD_Load_Transparency() As String
            Get
                Return ResourceManager.GetString("FrmOSD_FrmOSD_Load_Transparency", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProperties_AddLine_NotAvailable() As String
            Get
                Return ResourceManager.GetString("frmProperties_AddLine_NotAvailable", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProperties_AddLine_Property() As String
            Get
                Return ResourceManager.GetString("frmProperties_AddLine_Property", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProperties_AddLine_Value() As String
            Get
                Return ResourceManager.GetString("frmProperties_AddLine_Value", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProperties_frmProperties_Load_Copy() As String
            Get
                Return ResourceManager.GetString("frmProperties_frmProperties_Load_Copy", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProperties_frmProperties_Load_CopyAll() As String
            Get
                Return ResourceManager.GetString("frmProperties_frmProperties_Load_CopyAll", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProperties_GetFileAttribute_Archive() As String
            Get
                Return ResourceManager.GetString("frmProperties_GetFileAttribute_Archive", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProperties_GetFileAttribute_Hidden() As String
            Get
                Return ResourceManager.GetString("frmProperties_GetFileAttribute_Hidden", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProperties_GetFileAttribute_ReadOnly() As String
            Get
                Return ResourceManager.GetString("frmProperties_GetFileAttribute_ReadOnly", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProperties_GetFileAttribute_System() As String
            Get
                Return ResourceManager.GetString("frmProperties_GetFileAttribute_System", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProperties_GetFileAttribute_Unknown() As String
            Get
                Return ResourceManager.GetString("frmProperties_GetFileAttribute_Unknown", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProperties_Show_AudioChannels_Name_1ChannelMono() As String
            Get
                Return ResourceManager.GetString("frmProperties_Show_AudioChannels_Name_1ChannelMono", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProperties_Show_AudioChannels_Name_2ChannelsStereo() As String
            Get
                Return ResourceManager.GetString("frmProperties_Show_AudioChannels_Name_2ChannelsStereo", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProperties_Show_AudioChannels_Name_Channels() As String
            Get
                Return ResourceManager.GetString("frmProperties_Show_AudioChannels_Name_Channels", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProperties_ShowImageInfo_Copyright() As String
            Get
                Return ResourceManager.GetString("frmProperties_ShowImageInfo_Copyright", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProperties_ShowInfo_Attributes() As String
            Get
                Return ResourceManager.GetString("frmProperties_ShowInfo_Attributes", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProperties_ShowInfo_DateCreated() As String
            Get
                Return ResourceManager.GetString("frmProperties_ShowInfo_DateCreated", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProperties_ShowInfo_Extention() As String
            Get
                Return ResourceManager.GetString("frmProperties_ShowInfo_Extention", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProperties_ShowInfo_FolderPath() As String
            Get
                Return ResourceManager.GetString("frmProperties_ShowInfo_FolderPath", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProperties_ShowInfo_Length() As String
            Get
                Return ResourceManager.GetString("frmProperties_ShowInfo_Length", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProperties_ShowInfo_SampleRate() As String
            Get
                Return ResourceManager.GetString("frmProperties_ShowInfo_SampleRate", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProperties_ShowInfo_Size() As String
            Get
                Return ResourceManager.GetString("frmProperties_ShowInfo_Size", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property frmProperties_ShowInfo_Type() As String
            Get
                Return ResourceManager.GetString("frmProperties_ShowInfo_Type", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_Apply() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_Apply", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_Arabic() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_Arabic", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_AutomaticallyCheckForUpdates() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_AutomaticallyCheckForUpdates", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_AutomaticallySendErrorInfoToEvlaRix() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_AutomaticallySendErrorInfoToEvlaRix", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_Automix() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_Automix", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_BitrateBps() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_BitrateBps", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_Bulgarian() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_Bulgarian", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_Danish_Denmark() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_Danish_Denmark", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_Dutch_Netherlands() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_Dutch_Netherlands", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_English_UnitedStates() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_English_UnitedStates", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_FileName() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_FileName", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_FileRenaming() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_FileRenaming", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_Finnish_Finland() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_Finnish_Finland", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_FormatQuality() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_FormatQuality", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_French_France() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_French_France", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_General() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_General", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_German_Germany() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_German_Germany", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_Greek_Greece() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_Greek_Greece", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_Hebrew_Israel() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_Hebrew_Israel", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_Indonesian_Indonesia() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_Indonesian_Indonesia", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_Input() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_Input", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_InputChannels() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_InputChannels", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_InputDevices() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_InputDevices", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_Irish() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_Irish", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_Italian_Italy() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_Italian_Italy", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_Japanese_Japan() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_Japanese_Japan", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_Korean_Korea() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_Korean_Korea", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_Languages() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_Languages", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_OutputDeviceForDecksMasterForUseWithYourSpeakers() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_OutputDeviceForDecksMasterForUseWithYourSpeakers", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_OutputDeviceForMonitorForUseWithYourHeadphones() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_OutputDeviceForMonitorForUseWithYourHeadphones", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_OutputFile() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_OutputFile", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_Playback() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_Playback", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_Portuguese_Portugal() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_Portuguese_Portugal", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_Recording() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_Recording", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_RemainingTime() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_RemainingTime", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_SaveFilesTo() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_SaveFilesTo", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_Settings() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_Settings", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_Spanish_Spain() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_Spanish_Spain", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_Thai_Thailand() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_Thai_Thailand", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_Turkish_Turkey() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_Turkish_Turkey", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_Ukrainian_Ukraine() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_Ukrainian_Ukraine", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_Updates() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_Updates", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_Where() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_Where", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_WindowsPlaybackControl2() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_WindowsPlaybackControl2", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_FrmSettings_Load_WindowsRecordingControl() As String
            Get
                Return ResourceManager.GetString("FrmSettings_FrmSettings_Load_WindowsRecordingControl", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_TrackBar_AutoMixTriggerEndofSong_ValueChanged_Seconds() As String
            Get
                Return ResourceManager.GetString("FrmSettings_TrackBar_AutoMixTriggerEndofSong_ValueChanged_Seconds", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmSettings_UpdateInputFormats_NotAvailable() As String
            Get
                Return ResourceManager.GetString("FrmSettings_UpdateInputFormats_NotAvailable", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_AddComment_FormCommentAdd_Load() As String
            Get
                Return ResourceManager.GetString("FrmTag_AddComment_FormCommentAdd_Load", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_AddComment_FormCommentAdd_Load_AddANewComment() As String
            Get
                Return ResourceManager.GetString("FrmTag_AddComment_FormCommentAdd_Load_AddANewComment", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_AddComment_FormCommentAdd_Load_Edit() As String
            Get
                Return ResourceManager.GetString("FrmTag_AddComment_FormCommentAdd_Load_Edit", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_AddComment_FormCommentAdd_Load_Text() As String
            Get
                Return ResourceManager.GetString("FrmTag_AddComment_FormCommentAdd_Load_Text", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_AddPicture_FormPictureAdd_Load_AddANewPicture() As String
            Get
                Return ResourceManager.GetString("FrmTag_AddPicture_FormPictureAdd_Load_AddANewPicture", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_AddPicture_FormPictureAdd_Load_ImageFile() As String
            Get
                Return ResourceManager.GetString("FrmTag_AddPicture_FormPictureAdd_Load_ImageFile", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_Album() As String
            Get
                Return ResourceManager.GetString("FrmTag_Album", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_AlbumArtist() As String
            Get
                Return ResourceManager.GetString("FrmTag_AlbumArtist", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_AlbumSort() As String
            Get
                Return ResourceManager.GetString("FrmTag_AlbumSort", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_AnalyzeTags_FlacTag() As String
            Get
                Return ResourceManager.GetString("FrmTag_AnalyzeTags_FlacTag", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_AnalyzeTags_ID3v1Tag() As String
            Get
                Return ResourceManager.GetString("FrmTag_AnalyzeTags_ID3v1Tag", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_AnalyzeTags_ID3v2Tag() As String
            Get
                Return ResourceManager.GetString("FrmTag_AnalyzeTags_ID3v2Tag", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_AnalyzeTags_MP4Tag() As String
            Get
                Return ResourceManager.GetString("FrmTag_AnalyzeTags_MP4Tag", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_AnalyzeTags_OggTag() As String
            Get
                Return ResourceManager.GetString("FrmTag_AnalyzeTags_OggTag", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_AnalyzeTags_WmaTag() As String
            Get
                Return ResourceManager.GetString("FrmTag_AnalyzeTags_WmaTag", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_Artist() As String
            Get
                Return ResourceManager.GetString("FrmTag_Artist", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_AudioSoundEditor1_SoundLoadingDone_BitPerSample() As String
            Get
                Return ResourceManager.GetString("FrmTag_AudioSoundEditor1_SoundLoadingDone_BitPerSample", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_Author() As String
            Get
                Return ResourceManager.GetString("FrmTag_Author", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_AuthorURL() As String
            Get
                Return ResourceManager.GetString("FrmTag_AuthorURL", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_BPM() As String
            Get
                Return ResourceManager.GetString("FrmTag_BPM", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_Button_Form_Click_AreYouSureYouWantToRemoveTagFromThisFile() As String
            Get
                Return ResourceManager.GetString("FrmTag_Button_Form_Click_AreYouSureYouWantToRemoveTagFromThisFile", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_ButtonPicture_Click_ErrorExtractingPictureToFile() As String
            Get
                Return ResourceManager.GetString("FrmTag_ButtonPicture_Click_ErrorExtractingPictureToFile", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_ButtonPicture_Click_OriginalFormat() As String
            Get
                Return ResourceManager.GetString("FrmTag_ButtonPicture_Click_OriginalFormat", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_ButtonPicture_Click_Save() As String
            Get
                Return ResourceManager.GetString("FrmTag_ButtonPicture_Click_Save", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_CannotLoadFile() As String
            Get
                Return ResourceManager.GetString("FrmTag_CannotLoadFile", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_Category() As String
            Get
                Return ResourceManager.GetString("FrmTag_Category", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_CDSetNo() As String
            Get
                Return ResourceManager.GetString("FrmTag_CDSetNo", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_Comment() As String
            Get
                Return ResourceManager.GetString("FrmTag_Comment", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_Compilation() As String
            Get
                Return ResourceManager.GetString("FrmTag_Compilation", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_Composer() As String
            Get
                Return ResourceManager.GetString("FrmTag_Composer", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_Conductor() As String
            Get
                Return ResourceManager.GetString("FrmTag_Conductor", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_Contact() As String
            Get
                Return ResourceManager.GetString("FrmTag_Contact", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_Copyright() As String
            Get
                Return ResourceManager.GetString("FrmTag_Copyright", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_Day() As String
            Get
                Return ResourceManager.GetString("FrmTag_Day", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_Description() As String
            Get
                Return ResourceManager.GetString("FrmTag_Description", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_Director() As String
            Get
                Return ResourceManager.GetString("FrmTag_Director", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_Disclaimer() As String
            Get
                Return ResourceManager.GetString("FrmTag_Disclaimer", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_DiscNo() As String
            Get
                Return ResourceManager.GetString("FrmTag_DiscNo", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_DisplayPicture_Buttons_Click() As String
            Get
                Return ResourceManager.GetString("FrmTag_DisplayPicture_Buttons_Click", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_DisplayPicture_Description() As String
            Get
                Return ResourceManager.GetString("FrmTag_DisplayPicture_Description", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_DisplayPicture_Dimention() As String
            Get
                Return ResourceManager.GetString("FrmTag_DisplayPicture_Dimention", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_DisplayPicture_Format() As String
            Get
                Return ResourceManager.GetString("FrmTag_DisplayPicture_Format", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_DisplayPicture_Pixels() As String
            Get
                Return ResourceManager.GetString("FrmTag_DisplayPicture_Pixels", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_Encoder() As String
            Get
                Return ResourceManager.GetString("FrmTag_Encoder", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_FrmTag_FormClosed_DoYouWantToSaveChanges() As String
            Get
                Return ResourceManager.GetString("FrmTag_FrmTag_FormClosed_DoYouWantToSaveChanges", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_FrmTag_FormClosed_TagsEditor() As String
            Get
                Return ResourceManager.GetString("FrmTag_FrmTag_FormClosed_TagsEditor", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_FrmTag_Load_Add() As String
            Get
                Return ResourceManager.GetString("FrmTag_FrmTag_Load_Add", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_FrmTag_Load_AvailableTags() As String
            Get
                Return ResourceManager.GetString("FrmTag_FrmTag_Load_AvailableTags", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_FrmTag_Load_Edit() As String
            Get
                Return ResourceManager.GetString("FrmTag_FrmTag_Load_Edit", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_FrmTag_Load_PleaseWait() As String
            Get
                Return ResourceManager.GetString("FrmTag_FrmTag_Load_PleaseWait", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_FrmTag_Load_Remove() As String
            Get
                Return ResourceManager.GetString("FrmTag_FrmTag_Load_Remove", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_FrmTag_Load_RemoveTag() As String
            Get
                Return ResourceManager.GetString("FrmTag_FrmTag_Load_RemoveTag", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_FrmTag_Load_WriteTag() As String
            Get
                Return ResourceManager.GetString("FrmTag_FrmTag_Load_WriteTag", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_Genre() As String
            Get
                Return ResourceManager.GetString("FrmTag_Genre", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_Grouping() As String
            Get
                Return ResourceManager.GetString("FrmTag_Grouping", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_Information() As String
            Get
                Return ResourceManager.GetString("FrmTag_Information", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_Keyword() As String
            Get
                Return ResourceManager.GetString("FrmTag_Keyword", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_License() As String
            Get
                Return ResourceManager.GetString("FrmTag_License", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_Location() As String
            Get
                Return ResourceManager.GetString("FrmTag_Location", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_Lyrics() As String
            Get
                Return ResourceManager.GetString("FrmTag_Lyrics", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_Organization() As String
            Get
                Return ResourceManager.GetString("FrmTag_Organization", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_OriginalArtistS() As String
            Get
                Return ResourceManager.GetString("FrmTag_OriginalArtistS", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_OriginalFormat() As String
            Get
                Return ResourceManager.GetString("FrmTag_OriginalFormat", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_OriginalSource() As String
            Get
                Return ResourceManager.GetString("FrmTag_OriginalSource", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_Performer() As String
            Get
                Return ResourceManager.GetString("FrmTag_Performer", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_PictureAdd_SupportedGraphicFormats() As String
            Get
                Return ResourceManager.GetString("FrmTag_PictureAdd_SupportedGraphicFormats", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_Producer() As String
            Get
                Return ResourceManager.GetString("FrmTag_Producer", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_Rating() As String
            Get
                Return ResourceManager.GetString("FrmTag_Rating", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_SimpleComment() As String
            Get
                Return ResourceManager.GetString("FrmTag_SimpleComment", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_Title() As String
            Get
                Return ResourceManager.GetString("FrmTag_Title", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_TitleSortOrder() As String
            Get
                Return ResourceManager.GetString("FrmTag_TitleSortOrder", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_Track() As String
            Get
                Return ResourceManager.GetString("FrmTag_Track", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_URL() As String
            Get
                Return ResourceManager.GetString("FrmTag_URL", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_Vendor() As String
            Get
                Return ResourceManager.GetString("FrmTag_Vendor", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_VerReplace() As String
            Get
                Return ResourceManager.GetString("FrmTag_VerReplace", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_Version() As String
            Get
                Return ResourceManager.GetString("FrmTag_Version", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_VersionNumber() As String
            Get
                Return ResourceManager.GetString("FrmTag_VersionNumber", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_Warning() As String
            Get
                Return ResourceManager.GetString("FrmTag_Warning", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTag_Year() As String
            Get
                Return ResourceManager.GetString("FrmTag_Year", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTagAddPic_ABrightColouredFish() As String
            Get
                Return ResourceManager.GetString("FrmTagAddPic_ABrightColouredFish", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTagAddPic_Artist() As String
            Get
                Return ResourceManager.GetString("FrmTagAddPic_Artist", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTagAddPic_BackCover() As String
            Get
                Return ResourceManager.GetString("FrmTagAddPic_BackCover", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTagAddPic_Band() As String
            Get
                Return ResourceManager.GetString("FrmTagAddPic_Band", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTagAddPic_Composer() As String
            Get
                Return ResourceManager.GetString("FrmTagAddPic_Composer", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTagAddPic_Conductor() As String
            Get
                Return ResourceManager.GetString("FrmTagAddPic_Conductor", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTagAddPic_DuringPerformance() As String
            Get
                Return ResourceManager.GetString("FrmTagAddPic_DuringPerformance", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTagAddPic_DuringRecording() As String
            Get
                Return ResourceManager.GetString("FrmTagAddPic_DuringRecording", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTagAddPic_FrontCover() As String
            Get
                Return ResourceManager.GetString("FrmTagAddPic_FrontCover", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTagAddPic_Icon() As String
            Get
                Return ResourceManager.GetString("FrmTagAddPic_Icon", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTagAddPic_Illustration() As String
            Get
                Return ResourceManager.GetString("FrmTagAddPic_Illustration", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTagAddPic_LabelSideOfCD() As String
            Get
                Return ResourceManager.GetString("FrmTagAddPic_LabelSideOfCD", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTagAddPic_LeadArtist() As String
            Get
                Return ResourceManager.GetString("FrmTagAddPic_LeadArtist", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTagAddPic_LeafletPage() As String
            Get
                Return ResourceManager.GetString("FrmTagAddPic_LeafletPage", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTagAddPic_Logo() As String
            Get
                Return ResourceManager.GetString("FrmTagAddPic_Logo", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTagAddPic_Lyricist() As String
            Get
                Return ResourceManager.GetString("FrmTagAddPic_Lyricist", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTagAddPic_Movie() As String
            Get
                Return ResourceManager.GetString("FrmTagAddPic_Movie", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTagAddPic_Other() As String
            Get
                Return ResourceManager.GetString("FrmTagAddPic_Other", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTagAddPic_OtherIcon() As String
            Get
                Return ResourceManager.GetString("FrmTagAddPic_OtherIcon", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTagAddPic_Publisher() As String
            Get
                Return ResourceManager.GetString("FrmTagAddPic_Publisher", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTagAddPic_RecordingLocation() As String
            Get
                Return ResourceManager.GetString("FrmTagAddPic_RecordingLocation", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTrialReminder_FrmTrialReminder_Load_Activate() As String
            Get
                Return ResourceManager.GetString("FrmTrialReminder_FrmTrialReminder_Load_Activate", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTrialReminder_FrmTrialReminder_Load_After30MinutesTheSoftwareWillTerminateAndYouNeedToRestartDJMusicMixer() As String
            Get
                Return ResourceManager.GetString("FrmTrialReminder_FrmTrialReminder_Load_After30MinutesTheSoftwareWillTerminateAndYou" & _ 
                        "NeedToRestartDJMusicMixer", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTrialReminder_FrmTrialReminder_Load_ThisIsANonActivatedVersion() As String
            Get
                Return ResourceManager.GetString("FrmTrialReminder_FrmTrialReminder_Load_ThisIsANonActivatedVersion", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property FrmTrialReminder_FrmTrialReminder_Load_TrialReminder() As String
            Get
                Return ResourceManager.GetString("FrmTrialReminder_FrmTrialReminder_Load_TrialReminder", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property LogsForm_Add_Internal_Error() As String
            Get
                Return ResourceManager.GetString("LogsForm_Add_Internal_Error", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property NameUnit() As String
            Get
                Return ResourceManager.GetString("NameUnit", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PlayList_Album() As String
            Get
                Return ResourceManager.GetString("PlayList_Album", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PlayList_Artist() As String
            Get
                Return ResourceManager.GetString("PlayList_Artist", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PlayList_Comment() As String
            Get
                Return ResourceManager.GetString("PlayList_Comment", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PlayList_Composer() As String
            Get
                Return ResourceManager.GetString("PlayList_Composer", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PlayList_Details() As String
            Get
                Return ResourceManager.GetString("PlayList_Details", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PlayList_Drive() As String
            Get
                Return ResourceManager.GetString("PlayList_Drive", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PlayList_Duration() As String
            Get
                Return ResourceManager.GetString("PlayList_Duration", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PlayList_Exists() As String
            Get
                Return ResourceManager.GetString("PlayList_Exists", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PlayList_FileDate() As String
            Get
                Return ResourceManager.GetString("PlayList_FileDate", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PlayList_FileName() As String
            Get
                Return ResourceManager.GetString("PlayList_FileName", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PlayList_FilePath() As String
            Get
                Return ResourceManager.GetString("PlayList_FilePath", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PlayList_FileSize() As String
            Get
                Return ResourceManager.GetString("PlayList_FileSize", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PlayList_FileType() As String
            Get
                Return ResourceManager.GetString("PlayList_FileType", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PlayList_Genre() As String
            Get
                Return ResourceManager.GetString("PlayList_Genre", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PlayList_Length() As String
            Get
                Return ResourceManager.GetString("PlayList_Length", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PlayList_List() As String
            Get
                Return ResourceManager.GetString("PlayList_List", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PlayList_LoadedOn() As String
            Get
                Return ResourceManager.GetString("PlayList_LoadedOn", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PlayList_Title() As String
            Get
                Return ResourceManager.GetString("PlayList_Title", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PlayList_Track() As String
            Get
                Return ResourceManager.GetString("PlayList_Track", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PlayList_Type() As String
            Get
                Return ResourceManager.GetString("PlayList_Type", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property PlayList_Year() As String
            Get
                Return ResourceManager.GetString("PlayList_Year", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property RoundObjectSize_Bytes() As String
            Get
                Return ResourceManager.GetString("RoundObjectSize_Bytes", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property RoundObjectSize_GB() As String
            Get
                Return ResourceManager.GetString("RoundObjectSize_GB", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property RoundObjectSize_KB() As String
            Get
                Return ResourceManager.GetString("RoundObjectSize_KB", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property RoundObjectSize_MB() As String
            Get
                Return ResourceManager.GetString("RoundObjectSize_MB", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property RoundObjectSize_PB() As String
            Get
                Return ResourceManager.GetString("RoundObjectSize_PB", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property RoundObjectSize_TB() As String
            Get
                Return ResourceManager.GetString("RoundObjectSize_TB", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Sampler_ApplyDeckEffects() As String
            Get
                Return ResourceManager.GetString("Sampler_ApplyDeckEffects", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Sampler_DeckA() As String
            Get
                Return ResourceManager.GetString("Sampler_DeckA", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Sampler_DeckB() As String
            Get
                Return ResourceManager.GetString("Sampler_DeckB", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Sampler_Master() As String
            Get
                Return ResourceManager.GetString("Sampler_Master", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property SamplerDeckB() As String
            Get
                Return ResourceManager.GetString("SamplerDeckB", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property SelectedAudioFormat_Beat() As String
            Get
                Return ResourceManager.GetString("SelectedAudioFormat_Beat", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Abkhazian() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Abkhazian", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Afrikaans() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Afrikaans", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Albanian() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Albanian", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Album() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Album", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_AlbumSortOrder() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_AlbumSortOrder", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Amharic() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Amharic", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Arabic() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Arabic", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Armenian() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Armenian", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Artist() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Artist", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Assamese() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Assamese", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_AttachedPicture() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_AttachedPicture", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_AudioEncryption() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_AudioEncryption", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_AudioSeekPointIndex() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_AudioSeekPointIndex", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Aymara() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Aymara", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Azerbaijani() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Azerbaijani", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Band() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Band", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Bashkir() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Bashkir", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Basque() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Basque", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Bengali() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Bengali", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Bhutani() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Bhutani", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Bihari() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Bihari", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Bislama() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Bislama", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_BPM() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_BPM", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Breton() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Breton", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Bulgarian() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Bulgarian", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Burmese() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Burmese", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Byelorussian() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Byelorussian", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Cambodian() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Cambodian", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Catalan() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Catalan", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Chinese() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Chinese", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Comments() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Comments", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_CommercialFrame() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_CommercialFrame", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_CommercialInformation() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_CommercialInformation", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Composer() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Composer", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Conductor() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Conductor", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_ContentGroupDescription() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_ContentGroupDescription", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_ContentType() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_ContentType", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_CopyrightMessage() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_CopyrightMessage", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Corsican() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Corsican", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Croatian() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Croatian", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Czech() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Czech", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Danish() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Danish", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Dutch() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Dutch", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_EncodedBy() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_EncodedBy", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_EncodingTime() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_EncodingTime", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_EncryptionMethodRegistration() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_EncryptionMethodRegistration", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_English() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_English", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Equalisation() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Equalisation", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Esperanto() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Esperanto", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Estonian() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Estonian", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_EventTimingCodes() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_EventTimingCodes", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Faeroese() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Faeroese", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Fiji() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Fiji", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_FileType() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_FileType", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Finnish() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Finnish", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_French() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_French", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Frisian() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Frisian", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Gaelic() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Gaelic", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Galician() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Galician", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_GeneralEncapsulatedObject() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_GeneralEncapsulatedObject", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Georgian() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Georgian", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_German() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_German", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Greek() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Greek", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Greenlandic() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Greenlandic", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_GroupIdentificationRegistration() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_GroupIdentificationRegistration", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Guarani() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Guarani", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Gujarati() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Gujarati", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Hausa() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Hausa", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Hebrew() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Hebrew", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Hindi() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Hindi", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Hungarian() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Hungarian", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Icelandic() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Icelandic", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Indonesian() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Indonesian", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_InitialKey() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_InitialKey", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Interlingua() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Interlingua", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Interlingue() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Interlingue", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_InternetRadioStationName() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_InternetRadioStationName", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_InternetRadioStationOwner() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_InternetRadioStationOwner", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Interpreted() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Interpreted", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Inupiak() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Inupiak", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_InvolvedPeopleList() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_InvolvedPeopleList", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Irish() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Irish", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_ISRC() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_ISRC", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Italian() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Italian", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Japanese() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Japanese", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Javanese() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Javanese", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Kannada() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Kannada", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Kashmiri() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Kashmiri", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Kazakh() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Kazakh", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Kinyarwanda() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Kinyarwanda", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Kirghiz() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Kirghiz", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Kirundi() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Kirundi", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Korean() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Korean", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Kurdish() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Kurdish", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_LanguageS() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_LanguageS", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Laothian() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Laothian", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Latin() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Latin", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Latvian() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Latvian", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Licensee() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Licensee", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Lingala() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Lingala", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_LinkedInformation() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_LinkedInformation", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Lithuanian() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Lithuanian", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Lyricist() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Lyricist", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Macedonian() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Macedonian", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Malagasy() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Malagasy", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Malay() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Malay", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Malayalam() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Malayalam", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Maltese() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Maltese", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Maori() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Maori", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Marathi() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Marathi", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_MediaType() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_MediaType", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Moldavian() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Moldavian", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Mongolian() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Mongolian", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Mood() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Mood", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_MPEGLocationLookupTable() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_MPEGLocationLookupTable", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_MusicCDIdentifier() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_MusicCDIdentifier", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_MusicianCreditsList() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_MusicianCreditsList", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Nauru() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Nauru", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Nepali() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Nepali", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Norwegian() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Norwegian", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Occitan() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Occitan", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_OfficialArtistPerformerWebpage() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_OfficialArtistPerformerWebpage", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_OfficialAudioFileWebpage() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_OfficialAudioFileWebpage", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_OfficialAudioSourceWebpage() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_OfficialAudioSourceWebpage", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_OfficialInternetRadioStationHomepage() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_OfficialInternetRadioStationHomepage", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_OriginalAlbum() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_OriginalAlbum", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_OriginalArtistS() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_OriginalArtistS", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_OriginalFilename() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_OriginalFilename", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_OriginalLyricistS() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_OriginalLyricistS", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_OriginalReleaseTime() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_OriginalReleaseTime", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Oriya() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Oriya", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Oromo() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Oromo", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_OwnershipFrame() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_OwnershipFrame", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_PartOfASet() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_PartOfASet", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Pashto() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Pashto", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Payment() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Payment", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_PerformerSortOrder() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_PerformerSortOrder", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Persian() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Persian", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_PlayCounter() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_PlayCounter", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_PlaylistDelay() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_PlaylistDelay", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Polish() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Polish", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Popularimeter() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Popularimeter", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Portuguese() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Portuguese", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_PositionSynchronisationFrame() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_PositionSynchronisationFrame", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_PrivateFrame() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_PrivateFrame", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_ProducedNotice() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_ProducedNotice", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Publisher() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Publisher", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_PublishersOfficialWebpage() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_PublishersOfficialWebpage", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Punjabi() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Punjabi", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Quechua() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Quechua", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_RecommendedBufferSize() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_RecommendedBufferSize", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_RecordingTime() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_RecordingTime", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_RelativeVolumeAdjustment() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_RelativeVolumeAdjustment", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_ReleaseTime() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_ReleaseTime", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Reverb() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Reverb", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_RhaetoRomance() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_RhaetoRomance", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Romanian() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Romanian", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Russian() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Russian", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Samoan() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Samoan", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Sangro() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Sangro", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Sanskrit() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Sanskrit", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_SeekFrame() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_SeekFrame", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Serbian() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Serbian", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_SerboCroatian() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_SerboCroatian", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Sesotho() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Sesotho", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_SetSubtitle() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_SetSubtitle", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Setswana() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Setswana", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Shona() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Shona", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_SignatureFrame() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_SignatureFrame", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Sindhi() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Sindhi", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Singhalese() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Singhalese", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Siswati() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Siswati", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Slovak() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Slovak", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Slovenian() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Slovenian", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_SoftwareHardwareAndSettingsUsedForEncoding() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_SoftwareHardwareAndSettingsUsedForEncoding", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Somali() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Somali", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Spanish() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Spanish", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Sudanese() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Sudanese", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Swahili() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Swahili", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Swedish() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Swedish", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_SynchronisedLyricText() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_SynchronisedLyricText", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_SynchronisedTempoCodes() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_SynchronisedTempoCodes", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Tagalog() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Tagalog", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_TaggingTime() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_TaggingTime", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Tajik() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Tajik", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Tamil() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Tamil", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Tatar() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Tatar", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Tegulu() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Tegulu", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_TermsOfUse() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_TermsOfUse", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Thai() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Thai", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Tibetan() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Tibetan", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Tigrinya() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Tigrinya", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_TitleSortOrder() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_TitleSortOrder", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Tonga() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Tonga", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_TrackNumber() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_TrackNumber", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Tsonga() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Tsonga", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Turkish() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Turkish", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Turkmen() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Turkmen", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Twi() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Twi", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Ukrainian() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Ukrainian", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_UniqueFileIdentifier() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_UniqueFileIdentifier", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Unknown() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Unknown", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_UnsynchronisedLyric() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_UnsynchronisedLyric", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Urdu() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Urdu", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_URL() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_URL", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_UserDefinedTextInformationFrame() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_UserDefinedTextInformationFrame", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Uzbek() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Uzbek", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Vietnamese() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Vietnamese", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Volapuk() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Volapuk", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Welsh() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Welsh", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Wolof() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Wolof", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Xhosa() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Xhosa", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Year() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Year", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Yiddish() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Yiddish", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Yoruba() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Yoruba", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property Setup_DataDictionary_Zulu() As String
            Get
                Return ResourceManager.GetString("Setup_DataDictionary_Zulu", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property SplashScreen_SplashScreen_Load_Copyright() As String
            Get
                Return ResourceManager.GetString("SplashScreen_SplashScreen_Load_Copyright", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property UserActivate_Attention() As String
            Get
                Return ResourceManager.GetString("UserActivate_Attention", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property UserActivate_DoYouWantToContactEvlaRixSupportTeamForFurtherAssistance() As String
            Get
                Return ResourceManager.GetString("UserActivate_DoYouWantToContactEvlaRixSupportTeamForFurtherAssistance", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property UserActivate_TheActivationKeyIsIncorrect() As String
            Get
                Return ResourceManager.GetString("UserActivate_TheActivationKeyIsIncorrect", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property UserActivate_YouNeedToBeConnectedToTheInternetToActivateYourKey() As String
            Get
                Return ResourceManager.GetString("UserActivate_YouNeedToBeConnectedToTheInternetToActivateYourKey", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property UserActivate_YourActivationKeyHasBeenDisabledDueToSecurityReasonsSomeoneMightHaveAttemptedToUseTheSameActivationKey() As String
            Get
                Return ResourceManager.GetString("UserActivate_YourActivationKeyHasBeenDisabledDueToSecurityReasonsSomeoneMightHaveAt" & _ 
                        "temptedToUseTheSameActivationKey", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property UserActivate_YourInternetConnectionIsNotValid() As String
            Get
                Return ResourceManager.GetString("UserActivate_YourInternetConnectionIsNotValid", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property VBMessageBox_Info_AddLineHas() As String
            Get
                Return ResourceManager.GetString("VBMessageBox_Info_AddLineHas", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property VBMessageBox_Info_AddLineThe() As String
            Get
                Return ResourceManager.GetString("VBMessageBox_Info_AddLineThe", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property VBMessageBox_Info_AudioSoundEditor1_SoundLoadingDone() As String
            Get
                Return ResourceManager.GetString("VBMessageBox_Info_AudioSoundEditor1_SoundLoadingDone", resourceCulture)
            End Get
        End Property
        
        Friend Shared ReadOnly Property VideoFiles() As String
            Get
                Return ResourceManager.GetString("VideoFiles", resourceCulture)
            End Get
        End Property
    End Class
End Namespace
